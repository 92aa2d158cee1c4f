' Shows a chart's change history in one tab per record kind, each tab holding a history control
' that does its own loading and printing. The constructor keeps the caller's context, fills the
' chart fields and sets the search window to one month ending on ymd. Load, the search button and
' later tab changes all call ListLoad, which hands this form to the active tab's control and asks
' it to load. Print also goes to the active tab's control.
Imports pelnodexVarSetup.clsVarSetup
Imports pelnodexModCommon.modCommon
Imports ComPublic
Imports DevComponents.DotNetBar
Imports cspModComRecord
Imports cspModComRecord.modCommonByMysql
Imports pelnodexModComSpread
Imports cspModComRecord.modCommonRecord
Imports ComDbB
Imports cspModCommon.common
Imports DevExpress.Utils.Behaviors.BehaviorManager
Imports FarPoint.Win.Spread
Imports pelnodexControls
Imports melriLin.frm간호기록장
Imports cspRefInterface
Imports cspHerbs

Public Class frm진료수정이력조회
    Friend ReadOnly mUsrR As userRecord
    Friend ReadOnly saup As String
    Friend ReadOnly weibgu As String
    Friend ReadOnly chart As String
    Friend ReadOnly yuhyung As String
    Friend ReadOnly jinchal As String
    Friend ReadOnly ymd As String
    Friend ReadOnly hanbang As Boolean

    Public Sub New(mUsrR As userRecord, saup As String, weibgu As String, chart As String, yuhyung As String, jinchal As String, ymd As String, hanbang As Boolean)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.mUsrR = mUsrR
        Me.saup = saup
        Me.weibgu = weibgu
        Me.chart = chart
        Me.yuhyung = yuhyung
        Me.jinchal = jinchal
        Me.ymd = ymd
        Me.hanbang = hanbang


        ' AddMonths clamps to the month's end, so an end on the 31st starts the window on the
        ' previous month's last day.
        dtiEymd.Value = getDate(ymd, Date.MinValue)
        dtiSymd.Value = dtiEymd.Value.AddMonths(-1)

        tab.SelectedTab = tabi진료정보

        ltxtChart.Text = chart
        ltxtSuname.Text = wjSunameSeek(chart)

        ' Both progress-note tabs use the same control type, told apart only by kind.
        User경과기록이력1.kind = User경과기록이력.ProgressNoteKind.경과기록
        User의사지시기록이력1.kind = User경과기록이력.ProgressNoteKind.의사지시기록
    End Sub

    ''' <summary>
    ''' The window is exposed as yyyyMMdd text for the form passed to each control as Mf.
    ''' </summary>
    Friend ReadOnly Property SYmd As String
        Get
            Return dtiSymd.Value.ToString("yyyyMMdd")
        End Get
    End Property

    Friend ReadOnly Property EYmd As String
        Get
            Return dtiEymd.Value.ToString("yyyyMMdd")
        End Get
    End Property

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub frm진료수정이력조회_Load(sender As Object, e As EventArgs) Handles Me.Load
        ListLoad()
        loadChk = True
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        ListLoad()
    End Sub

    ''' <summary>
    ''' The control is picked by matching the selected tab's Name, so a tab is reached only through
    ''' its case here.
    ''' </summary>
    Private ReadOnly Property UserRecord As IRecord
        Get
            Dim UserR As IRecord
            Select Case tab.SelectedTab.Name
                Case tabi진료정보.Name
                    UserR = User진료변경이력1
                Case tabi경과기록.Name
                    UserR = User경과기록이력1
                Case tabi의사지시기록.Name
                    UserR = User의사지시기록이력1
                Case tabi간호기록.Name
                    UserR = User간호기록이력1
                Case tabi초진차트.Name
                    UserR = User초진차트이력1
                Case tabi서식.Name
                    UserR = User서식이력1
                Case tabi투약주사기록.Name
                    UserR = User투약주사기록1
                Case Else
                    UserR = Nothing
            End Select
            Return UserR
        End Get
    End Property

    Private Sub ListLoad()
        ' Mf is set before each load so the control can reach this form.
        UserRecord.Mf = Me
        UserRecord.ListLoad()
    End Sub

    ''' <summary>
    ''' Stays False until the first Load, so selecting a tab in the constructor runs no query.
    ''' </summary>
    Private loadChk As Boolean
    Private Sub tab_SelectedTabChanged(sender As Object, e As TabStripTabChangedEventArgs) Handles tab.SelectedTabChanged
        If loadChk Then ListLoad()
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        UserRecord.Print()

    End Sub
End Class
