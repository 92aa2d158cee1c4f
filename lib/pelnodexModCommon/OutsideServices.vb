' Stands in for the in-house library's links to outside services: the DUR session (modEMRDurModule, CsDUR), the
' tablet PCs (CsTablet), the patient-call link (ZalriLixNetworks, earlier SungMinNetworks), the PACS viewer (clsPacs),
' the statistics (clsStat), CsForm, and StandIn, which shows what a stand-in of outside code was asked.
Imports System.IO
Imports MySql.Data.MySqlClient
Imports HiraDur
Imports pelnodexVarSetup

Namespace pelnodexModCommon
    Public Module StandIn
        ' A window titled what, listing the arguments the stand-in got (a user as his ID).
        Public Sub ShowAsked(what As String, ParamArray args As Object())
            Dim f As New Form With {.Text = what, .Size = New Size(460, 240), .StartPosition = FormStartPosition.CenterScreen}
            f.Controls.Add(New Label With {.Dock = DockStyle.Fill, .Padding = New Padding(8),
                .Text = what & vbCrLf & String.Join(vbCrLf, args.Select(Function(a) If(TypeOf a Is clsVarSetup.userRecord, CType(a, clsVarSetup.userRecord).ID, CStr(If(a, "")))))})
            f.Show()
        End Sub
    End Module

    Public Module modEMRDurModule
        ' Opens the DUR session of the doctor's site for the day (none when Setup64 is Y: the site does not check).
        Public Sub DUR_Start(ByRef client As IHIRAClient, ByRef pres As IHIRAPrescription, ByRef rltSet As IHIRAResultSet, fromEntry As Boolean,
                             hanbang As Boolean, ymd As String, jinchal As String, pharmacy As String)
            If UCase(WSREC.Setup64) = "Y" Then Return
            If client Is Nothing Then client = New HIRAClient
            client.Open(WKSREC(CInt(Val(DoctorData.GetSaup(jinchal, ymd)))).Yoyangno, jinchal, ymd)
            pres = client.CreatePrescription()
            rltSet = client.CreateResultSet()
        End Sub

        Public Sub HIRADURClose(ByRef client As IHIRAClient, ByRef pres As IHIRAPrescription, ByRef rltSet As IHIRAResultSet)
            pres?.Clear()
            rltSet?.Clear()
            client?.Close()
            client = Nothing : pres = Nothing : rltSet = Nothing
        End Sub
    End Module

    ' One DUR session of its own (the oriental screen's patient notices).
    Public Class CsDUR
        Implements IDisposable
        Private _client As IHIRAClient, _pres As IHIRAPrescription, _rlt As IHIRAResultSet

        Public Sub Create()
            _client = New HIRAClient
        End Sub

        Public Sub Start(ymd As String, jinchal As String)
            DUR_Start(_client, _pres, _rlt, False, True, ymd, jinchal, "")
        End Sub

        ' Asks for the patient's DUR notices and, when show, shows them (nothing when there are none).
        Public Sub HIRADURPaitentInfo(user As clsVarSetup.userRecord, saup As String, ymd As String, suname As String, jumin As String, show As Boolean)
            If _client Is Nothing Then Return
            Dim info As String = _client.PatientInfo(suname, jumin, ymd)
            If show AndAlso info <> "" Then Msg(info, MessageBoxButtons.OK, 1, "DUR")
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            HIRADURClose(_client, _pres, _rlt)
        End Sub
    End Class

    ' The tablet PCs, reached through the table tabletcall: a row 'P' is a chart this PC sends to the tablets, a row 'T'
    ' a chart a tablet asks this PC (tc_pc, the computer's name) to open.
    Public Class CsTablet
        Implements IDisposable
        Public Class TabletChart
            Public Property Auto As Integer
            Public Property Chart As String
            Public Property Ymd As String
            Public Property Yuhyung As String
            Public Property Jinchal As String
        End Class
        Private WithEvents _timer As Timer
        Private _called As Action(Of TabletChart)

        Public Sub CallChart(chart As String, ymd As String, yuhyung As String, jinchal As String)
            DpExecute(myCon, "INSERT INTO tabletcall (tc_pc, tc_gubun, tc_chart, tc_ymd, tc_yuhyung, tc_jinchal, tc_time, tc_read) " &
                             "VALUES (@pc, 'P', @chart, @ymd, @yuhyung, @jinchal, DATE_FORMAT(NOW(), '%Y%m%d%H%i%s'), '0')",
                      New With {.pc = Environment.MachineName, chart, ymd, yuhyung, jinchal}, WSREC.DBDir)
        End Sub

        ' The viewer of what the tablets wrote for the chart (an outside program).
        Public Sub ShowViewer(owner As Object, chart As String, ymd As String)
            ShowAsked("태블릿 뷰어", chart, ymd)
        End Sub

        ' Hands each chart a tablet asks for to called, as it comes.
        Public Sub LoadChartFromTabletCalled(called As Action(Of TabletChart))
            _called = called
            _timer = New Timer With {.Interval = 1000}
            _timer.Start()
        End Sub

        ' (The shared connection may be busy with a reader of the screen's: the next tick asks again.)
        Private Sub Poll(sender As Object, e As EventArgs) Handles _timer.Tick
            Dim tc As TabletChart
            Try
                tc = DpQuery(Of TabletChart)(myCon, "SELECT tc_auto, tc_chart, tc_ymd, tc_yuhyung, tc_jinchal FROM tabletcall " &
                    "WHERE tc_pc = @pc AND tc_gubun = 'T' AND tc_read = '0' ORDER BY tc_auto LIMIT 1", New With {.pc = Environment.MachineName}, WSREC.DBDir).FirstOrDefault()
                If tc Is Nothing Then Return
                DpExecute(myCon, "UPDATE tabletcall SET tc_read = '1' WHERE tc_auto = @Auto", tc, WSREC.DBDir)
            Catch ex As MySqlException
                Return
            End Try
            _called(tc)
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            _timer?.Dispose()
        End Sub
    End Class

    ' The patient-call link (Setup194): the outside system hands this PC the chart to open, in the file smnet.txt beside
    ' the program (KindOfWrite.Read) or as a row of the table smnet for this PC (KindOfWrite.Database); each chart goes
    ' to the screen's load.
    Public Class ZalriLixNetworks
        Implements IDisposable
        Public Enum KindOfWrite
            Read
            Database
        End Enum
        Private ReadOnly _kind As KindOfWrite, _load As Action(Of String)
        Private WithEvents _timer As New Timer With {.Interval = 1000}

        Public Sub New(kind As KindOfWrite, load As Action(Of String))
            _kind = kind : _load = load
            _timer.Start()
        End Sub

        Private Sub Poll(sender As Object, e As EventArgs) Handles _timer.Tick
            Dim chart As String
            If _kind = KindOfWrite.Read Then
                Dim f As String = Path.Combine(BasePath, "smnet.txt")
                If Not File.Exists(f) Then Return
                chart = File.ReadAllText(f).Trim()
                File.Delete(f)
            Else
                Try ' (as CsTablet's poll)
                    Dim dt As DataTable = My_SELECT(myCon, "SELECT sm_auto, sm_chart FROM smnet WHERE sm_pc = @pc AND sm_read = '0' ORDER BY sm_auto LIMIT 1",
                                                    WSREC.DBDir, New MySqlParameter("@pc", Environment.MachineName))
                    If dt.Rows.Count = 0 Then Return
                    DpExecute(myCon, "UPDATE smnet SET sm_read = '1' WHERE sm_auto = @a", New With {.a = dt.Rows(0)!sm_auto}, WSREC.DBDir)
                    chart = Trim(dt.Rows(0)!sm_chart & "")
                Catch ex As MySqlException
                    Return
                End Try
            End If
            If chart <> "" Then _load(chart)
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            _timer.Dispose()
        End Sub
    End Class

    Public Class SungMinNetworks
        Inherits ZalriLixNetworks
        Public Sub New(kind As KindOfWrite, load As Action(Of String))
            MyBase.New(kind, load)
        End Sub
    End Class

    ' The PACS viewer (an outside program) on the patient's images.
    Public Module clsPacs
        Public Sub ViewerCallFromChart(chart As String, ymd As String, sex As String, suname As String, userId As String)
            ShowAsked("PACS", chart, ymd, sex, suname, userId)
        End Sub
    End Module

    ' The statistics, a module of the product no file here holds: the report opens through cspModules.dll.
    Public Class clsStat
        Public Shared Sub FormLoad(user As clsVarSetup.userRecord, report As String, hanbang As Boolean)
            Dim m As Object = DllReflection("cspModules.dll", "clsModules")
            If m IsNot Nothing Then m.Show(If(hanbang, "한방 ", "") & report, user, "")
        End Sub
    End Class

    Public Class CsForm
        ' Closes the open windows of that name.
        Public Shared Sub CloseByName(name As String)
            For Each f As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Name = name).ToList()
                f.Close()
            Next
        End Sub
    End Class
End Namespace
