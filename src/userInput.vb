' Wraps InputTab: DataLoad stores the user record, chart and ymd and loads the tab with them, and
' history text raised by the tab is forwarded to the host.
Imports pelnodexControls
Imports pelnodexModCommon
Imports pelnodexVarSetup

Public Class userInput
    Private mUsrR As clsVarSetup.userRecord
    Private chart As String
    Private ymd As String

    ' Delegate 형태로 정의
    Public historyToTextAction As Action(Of String)

    Public Sub New()
        ' 디자이너 지원에 필요합니다.
        InitializeComponent()

    End Sub

    Public Sub DataLoad(mUsrR As clsVarSetup.userRecord, chart As String, ymd As String, showHistoryTitle As Boolean)
        Me.mUsrR = mUsrR
        Me.chart = chart
        Me.ymd = ymd
        InputTab.ListLoad(mUsrR, chart, ymd, True, showHistoryTitle)
    End Sub

    ''' <summary>
    ''' 과거력 입력 마무리
    ''' </summary>
    Private Sub InputTab_HistroyToTextEvent(text As String) Handles InputTab.HistroyToTextEvent
        ' The host must assign historyToTextAction before the tab raises this event, or the call
        ' throws.
        historyToTextAction.Invoke(text)
    End Sub

    Public Sub SetGroup()
        InputTab.SetGroup()
    End Sub

End Class
