Imports pelnodexCalculateStructure.clsCalculateStructure
Imports ComPublic
Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon

' The root part of JinModule: the helper libraries a consultation screen holds (jMod.Combo, Forms, ComEvents, uCtrl,
' SaveRtn, Tablet) and the settings it writes back into the screen (tables, schedule, in/outpatient).
Partial Public Class JinModule
    Inherits JinModuleInfo
    Implements IDisposable

    Public ReadOnly Property Combo As ComboLib
    Public ReadOnly Property Forms As FormsLib
    Public ReadOnly Property ComEvents As ComEventsLib
    Public ReadOnly Property uCtrl As UserControlLib
    Public ReadOnly Property SaveRtn As SaveRtnLib
    Public ReadOnly Property Tablet As TabletLib

    Public Sub New(publicMain As Object)
        MyBase.New(publicMain)
        Combo = New ComboLib(publicMain)
        Forms = New FormsLib(publicMain)
        ComEvents = New ComEventsLib(publicMain)
        uCtrl = New UserControlLib(publicMain)
        SaveRtn = New SaveRtnLib(publicMain)
        Tablet = New TabletLib(publicMain)
    End Sub

    ' Whether the screen is a consultation room (진료실, 한방진료실 …) rather than a reception or order-entry one.
    Public ReadOnly Property IsJinryo As Boolean
        Get
            Return Strings.Right(PgName, 3) = "진료실"
        End Get
    End Property

    ' The referral request (AR code 의뢰, jr Etc15) exists for visits since 20150715.
    Public ReadOnly Property CheckJinryoRequest As Boolean
        Get
            Return Trim(JR.Ymd) >= "20150715"
        End Get
    End Property

    ' Marks the visit as carrying a referral request.
    Public Sub SetJr13()
        Dim j As jrRecord = JR
        j.Jr13 = "1"
        JR = j
    End Sub

    ' The visit tables the screen reads and writes: the c-prefixed copies for a screen opened from reception when
    ' Setup4 is Y, else jr/jy/js/jn/jc/kb, in the visit database (oriental medicine: MisDir).
    Public Sub SetTableName(hanbang As Boolean)
        Dim c As String = If(CBool(If(GetValue("FromEntry"), False)) AndAlso UCase(WSREC.Setup4) = "Y", "c", "")
        SetValue(If(c = "c", "chung", "jinryo"), "JITEM")
        For Each n In {"jr", "jy", "jn", "jc", "kb"}
            SetValue(c & n, UCase(n) & "TABLE")
        Next
        SetValue(If(c = "c" AndAlso UCase(WSREC.JungmyungPrt) = "Y", "cjs", "js"), "JSTABLE")
        For Each n In {"ji", "sy", "ch", "la", "sn", "sk"}
            SetValue(n, UCase(n) & "TABLE")
        Next
        SetValue(If(hanbang, WSREC.MisDir, WSREC.JinryoDir), "DbName")
    End Sub

    Public Sub SetSchedule(d As Date)
        SetValue(d, "Schedule")
    End Sub

    ' In/outpatient of the screen: "1" selects the calendar's inpatient option, any other value the outpatient one;
    ' with none given it follows the calendar's choice.
    Public Sub SetWeibgu(weibgu As String)
        If Trim(weibgu & "") <> "" Then
            If weibgu = "1" Then FrmCalendar.opt_Ib.Checked = True Else FrmCalendar.opt_We.Checked = True
        Else
            weibgu = If(FrmCalendar.opt_Ib.Checked, "1", "2")
        End If
        SetValue(weibgu, "Weibgu")
    End Sub

    ' Makes sure the month of ymd has the visit tables at doctor room jinchal's site.
    Public Sub TableCheck(jinchal As String, ymd As String, chart As String)
        Dim saup As String = DoctorSaupSeek3(jinchal & "", ymd)
        If saup = "" Then Exit Sub
        jinryoTableCheck(CBool(If(GetValue("FromEntry"), False)), saup, ymd, HanBang, chart)
    End Sub

    ' The name of the inpatient's department: the admission's (table ich) or else the doctor's.
    Public Function GetIbwonKwamokName() As String
        Dim kw As String = ""
        Dim dt As DataTable = My_SELECT(myCon, "SELECT ch_kwamok FROM ich WHERE ch_chart = @c AND ch_ibymd = @i ORDER BY ch_startymd DESC LIMIT 1", WSREC.DBDir,
                                        New MySql.Data.MySqlClient.MySqlParameter("@c", JR.Chart), New MySql.Data.MySqlClient.MySqlParameter("@i", It.Ibymd))
        If dt.Rows.Count > 0 Then kw = Trim(dt.Rows(0)(0) & "")
        If kw = "" Then kw = Trim(JinchalKwamokSeek(JR.Jinchal, JR.Ymd))
        If kw = "" Then Return ""
        Dim nm As String = CodeMyungSeek("진료과", kw)
        Return If(nm = "", kw, nm)
    End Function

    ' JinModule holds nothing of its own to release; the tablet link is disposed by the screen that uses it
    ' (jMod.Tablet.Dispose), so the lazily made tablet is not created here only to be disposed.
    Public Sub Dispose() Implements IDisposable.Dispose
        GC.SuppressFinalize(Me)
    End Sub

    Public Class ComEventsLib
        Inherits JinModuleInfo
        Public Sub New(publicMain As Object)
            MyBase.New(publicMain)
        End Sub

        ' Enter in the exception-code box keeps the code on the visit and moves on to the next field.
        Public Sub SetKeyDownEvents(txt As Control)
            AddHandler txt.KeyDown, Sub(sender As Object, e As KeyEventArgs)
                                        If e.KeyCode <> Keys.Enter Then Exit Sub
                                        Dim j As jrRecord = JR
                                        j.Yewe = Trim(txt.Text)
                                        JR = j
                                        e.SuppressKeyPress = True
                                        txt.FindForm()?.SelectNextControl(txt, True, True, True, True)
                                    End Sub
        End Sub
    End Class

    Partial Public Class FormsLib
        Inherits JinModuleInfo

        Public Sub New(publicMain As Object)
            MyBase.New(publicMain)
        End Sub

        ' A module of the product no file here holds (the common forms, payment, DRG), for the visit's patient.
        Private Sub ShowModule(name As String)
            If Trim(JR.Chart) = "" Then Msg("환자를 선택후 작업하세요.!!", MessageBoxButtons.OK, 1, "") : Exit Sub
            Dim m As Object = DllReflection("cspModules.dll", "clsModules")
            If m IsNot Nothing Then m.Show(name, mUsrR, JR.Chart)
        End Sub

        ' The common forms (공통서식): the sub-menu shows when the site uses them; each item opens its form.
        Public Sub SetEventButtonsCommonForm(commonForm As DevExpress.XtraBars.BarItem, Optional mmse As DevExpress.XtraBars.BarItem = Nothing,
                                             Optional gds As DevExpress.XtraBars.BarItem = Nothing, Optional cdr As DevExpress.XtraBars.BarItem = Nothing,
                                             Optional item5 As DevExpress.XtraBars.BarItem = Nothing, Optional pain As DevExpress.XtraBars.BarItem = Nothing,
                                             Optional item7 As DevExpress.XtraBars.BarItem = Nothing, Optional item8 As DevExpress.XtraBars.BarItem = Nothing,
                                             Optional severity As DevExpress.XtraBars.BarItem = Nothing)
            If commonForm IsNot Nothing Then commonForm.Visibility = If(WSREC.UseCommonForm, DevExpress.XtraBars.BarItemVisibility.Always, DevExpress.XtraBars.BarItemVisibility.Never)
            For Each bi In {mmse, gds, cdr, item5, pain, item7, item8, severity}
                If bi Is Nothing Then Continue For
                Dim nm As String = bi.Caption
                AddHandler bi.ItemClick, Sub(s, e) ShowModule("공통서식 " & nm)
            Next
        End Sub

        Public Sub SetCommonFormButtons(ParamArray buttons As DevComponents.DotNetBar.ButtonItem())
            For Each b In buttons
                If b Is Nothing Then Continue For
                Dim btn = b
                AddHandler b.Click, Sub(s, e) ShowModule("공통서식 " & btn.Text)
            Next
        End Sub

        ' Whether the insurance type yuhyung is among the patient's registered types up to ymd (table bh; a patient with
        ' none registered, and 06 일반, pass); chymd gets the date that type was registered.
        Public Function CheckYuhyungList(chart As String, ymd As String, yuhyung As String, ByRef chymd As String) As Boolean
            Dim dt As DataTable = My_SELECT(myCon, "SELECT bh_yuhyung, bh_chymd FROM bh WHERE bh_chart = @c AND bh_chymd <= @y ORDER BY bh_chymd DESC", WSREC.DBDir,
                                            New MySql.Data.MySqlClient.MySqlParameter("@c", chart), New MySql.Data.MySqlClient.MySqlParameter("@y", ymd))
            If dt.Rows.Count = 0 OrElse Trim(yuhyung) = "" OrElse Trim(yuhyung) = "06" Then Return True
            Dim r As DataRow = dt.Rows.Cast(Of DataRow).FirstOrDefault(Function(x) Trim(x("bh_yuhyung") & "") = Trim(yuhyung))
            If r Is Nothing Then
                Msg("차트번호 " & chart & "번 환자의 보험유형(" & yuhyung & ")이 등록되어 있지 않습니다.!!", MessageBoxButtons.OK, 1, "")
                Return False
            End If
            chymd = Trim(r("bh_chymd") & "")
            Return True
        End Function

        ' The EMR viewer of the patient (pelnodexEMRNewViewer.dll).
        Public Sub Show_EMRViewerLoad(owner As Object, isAuto As Boolean, weibgu As String)
            If Trim(JR.Chart) = "" Then Exit Sub
            Dim v As Object = DllReflection("pelnodexEMRNewViewer.dll", "clsEMRNewViewer")
            If v Is Nothing Then Exit Sub
            Try
                v.EMRViewerLoad(WSREC, WKSREC, myCon, mUsrR, JR.Chart, JR.Ymd, weibgu, isAuto)
            Catch ex As MissingMemberException
            End Try
        End Sub

        ' The visit's reference notes (참고사항), a separate window beside the screen.
        Public Sub Show_참고사항(loc As Point)
            Dim f As ComPublic.frmConsultation = TryCast(GetValue("frmChamgo"), ComPublic.frmConsultation)
            If f Is Nothing Then Exit Sub
            f.StartPosition = FormStartPosition.Manual
            f.Location = New Point(loc.X + 100, loc.Y + 100)
            f.Tab_Display(1)
            f.Show()
            f.BringToFront()
        End Sub

        ' After a save on a reception screen (…수납등록): the visit's payment.
        Public Sub Show_Sunap(jr As jrRecord, ymd As String, daegiYn As Boolean, saveGubun As Integer)
            If Strings.Right(PgName, 4) <> "수납등록" Then Exit Sub
            ShowModule("수납")
        End Sub

        ' After an inpatient save: the DRG check sheet.
        Public Sub Show_WDrg()
            If Trim(JR.Weibgu) <> "1" Then Exit Sub
            ShowModule("DRG점검표")
        End Sub

        ' The chart form by client setup 0002/120 (Y/T/F/C and the site's ByungAllPrt: the EMR form list), else the
        ' chart window; False when nothing was shown.
        Public Function ChartFormShow(Optional notShow As Boolean = False, Optional ctAuto As Double = 0) As Boolean
            Dim clientS As String = clientSetupRead("0002", "120")
            Dim wEmrAuto As String = UCase(Mid(clientS, 1, 1)), wEmrGubun As String = Mid(clientS, 3, 1), wEmrSetup As String = Trim(Mid(clientS, 5))
            If wEmrGubun = "2" AndAlso wEmrSetup = "" AndAlso (wEmrAuto = "Y" OrElse wEmrAuto = "T" OrElse wEmrAuto = "C") Then
                Msg("환경설정(클라이언트 120번)을 확인하세요.!!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            If wEmrAuto = "Y" OrElse wEmrAuto = "T" OrElse wEmrAuto = "F" OrElse wEmrAuto = "C" OrElse UCase(WSREC.ByungAllPrt) = "Y" Then
                Call New EMRForm(publicMain).Show_FormList()
                Return True
            End If
            If notShow Then Return False
            Dim ff As New frmJinryoChart
            ff.Public_Main = publicMain
            ff.Environment_Setting(0)
            ff.Show()
            Return True
        End Function
    End Class

    Partial Public Class DeleteLib
        ' Deletes every day of the month the patient has under this visit's doctor room (jr of the month), one day at a
        ' time as the day delete does.
        Private Function WolDelete() As Boolean
            Dim ym As String = Strings.Left(Format(Schedule, "yyyyMMdd"), 6)
            Dim db As String = DBName & JR.Saup
            If Not TableExist(myCon, "", db, JRTABLE & ym) Then Return False
            Dim dt As DataTable = My_SELECT(myCon, "SELECT DISTINCT jr_ymd FROM " & JRTABLE & ym & " WHERE jr_saup = @s AND jr_weibgu = @w AND jr_chart = @c" &
                                            " AND jr_yuhyung = @h AND jr_jinchal = @j AND jr_dc <> '1' ORDER BY jr_ymd", db,
                                            New MySql.Data.MySqlClient.MySqlParameter("@s", JR.Saup), New MySql.Data.MySqlClient.MySqlParameter("@w", JR.Weibgu),
                                            New MySql.Data.MySqlClient.MySqlParameter("@c", JR.Chart), New MySql.Data.MySqlClient.MySqlParameter("@h", JR.Yuhyung),
                                            New MySql.Data.MySqlClient.MySqlParameter("@j", JR.Jinchal))
            If dt.Rows.Count = 0 Then Return False
            Dim j As jrRecord = JR
            For Each r As DataRow In dt.Rows
                j.Ymd = r(0) & ""
                If Not FrmPrescription.IlDelete(j, j.Weibgu, j.Ymd, False, "", "00", False) Then Return False
            Next
            Return True
        End Function
    End Class

    Partial Public Class SaveRtnLib
        ' The consult kind of an inpatient visit left unset is taken from the admission (ConsultCheck).
        Public Sub SetJr2(ymd As String, jinchal As String, ByRef jr As jrRecord)
            jr.Jr2 = Trim(jr.Jr2 & "")
            If jr.Jr2 = "" Then jr.Jr2 = "0"
            If Trim(jr.Weibgu) = "1" AndAlso jr.Jr2 < "1" Then jr.Jr2 = ConsultCheck(jr.Saup, jr.Weibgu, jr.Chart, jr.Yuhyung, jinchal, ymd, It.Ibymd)
        End Sub
    End Class
End Class
