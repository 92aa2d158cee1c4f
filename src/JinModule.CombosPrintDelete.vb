' Fills option lists for appointment combo boxes, prints a doctor order sheet, and deletes a
' patient's month or day of records. The three nested classes inherit JinModuleInfo and read
' shared state from it, such as JR, WeIbGu, Schedule, the setup records and publicMain. Each combo
' filler builds a Dictionary and binds it through a BindingSource, with Key as the stored value
' and Value as the shown text, then restores the earlier selection where it can. Printing and
' deleting both run the same way: check permission, ask the user to confirm, change the data, then
' reset the screen through publicMain.
Imports ComPublic
Imports pelnodexModCommon
Imports cspModels

Partial Public Class JinModule
    Inherits JinModuleInfo
    Implements IDisposable

    Partial Public Class ComboLib
        Inherits JinModuleInfo

        ''' <summary>
        ''' The current value is read before rebinding, because replacing DataSource discards the
        ''' old items. Key "0" is always present; the other entries depend on WeIbGu, the setup
        ''' flags and the visit date.
        ''' </summary>
        Public Sub SetConsult(ByVal cmb As DevComponents.DotNetBar.Controls.ComboBoxEx)
            Dim va As String = cmb.SelectedValue

            Dim hash As New Dictionary(Of String, String) From {
                {"0", "0 없음"}
            }

            If Trim(WeIbGu) = "1" Then
                hash.Add("1", "1 타유형협진")
                hash.Add("2", "2 정신과협진")
                hash.Add("4", "4 한방협진")
                hash.Add("9", "9 일반협진")
            Else
                If UCase(WSREC.Setup122) = "Y" Then
                    hash.Add("5", "5 보훈일반질환")
                    hash.Add("6", "6 보훈감면X")
                End If

                If Not HanBang Then
                    ' JR.Ymd is compared as text, which orders correctly only for eight-digit
                    ' yyyyMMdd strings. The Saup check also keeps Val from indexing WKSREC with an
                    ' empty value.
                    If JR.Ymd >= "20200713" And JR.Saup <> "" Then
                        Dim Buse = GetFoodStaffEtc5()

                        If UCase(WKSREC(Val(JR.Saup)).kSetup4) <> "Y" And Buse = "1" Then
                            hash.Add("A", "A 일반격리-호흡기전담클리닉")
                            hash.Add("B", "B 음압격리-호흡기전담클리닉")
                        End If
                    End If

                    '2022.07.11 코로나19 진료비지원
                    If JR.Ymd >= "20220711" Then hash.Add("C", "C 코로나19진료비지원대상")
                End If

                If JR.Ymd >= "20230101" And UCase(JR.Jr1) = "C" Then hash.Add("D", "D 대면진료관리료 산정 안함")
            End If

            cmb.DataSource = New BindingSource(hash, Nothing)

            ' Display and value members are set, and the selection cleared to -1, only when
            ' nothing was selected before.
            If va <> Nothing Then
                cmb.SelectedValue = va
            Else
                cmb.DisplayMember = "Value"
                cmb.ValueMember = "Key"
                cmb.SelectedIndex = -1
            End If

            cmb.Enabled = True
        End Sub
        ''' <summary>
        ''' Ymd defaults to the Schedule date. The query returns doctors with kwamok '80' or above;
        ''' GROUP BY doctor_code gives each code once, so the Dictionary Add cannot meet a duplicate
        ''' key.
        ''' </summary>
        Public Sub SetJinchal(ByVal cmb As DevComponents.DotNetBar.Controls.ComboBoxEx, Optional ByVal PJinChal As String = "", Optional ByVal Ymd As String = "")
            Dim myval As String = Trim(cmb.SelectedValue)

            If Ymd = "" Then Ymd = Format(Schedule, "yyyyMMdd")
            Dim DoctorRecs = DoctorData.GetList("doctor_code, doctor_myung", $"{DoctorData.GetWhereSql_InDoctor(Ymd, Nothing)} AND doctor_kwamok >= '80' GROUP BY doctor_code ORDER BY doctor_code ASC, doctor_ymd DESC")

            ' When no doctor matches, the combo keeps its previous items and selection.
            If DoctorRecs.Count <> 0 Then
                Dim hash As New Dictionary(Of String, String)

                For Each doctor In DoctorRecs
                    hash.Add(doctor.code, $"{doctor.code} {doctor.myung}")
                Next

                cmb.DataSource = New BindingSource(hash, Nothing)
                cmb.DisplayMember = "Value"
                cmb.ValueMember = "Key"

                ' An explicit PJinChal wins over the prior selection, and the combo is locked when
                ' the user's Bu is not "99" and Local is "M".
                If PJinChal <> "" Then
                    cmb.SelectedValue = PJinChal

                    If mUsrR.Bu <> "99" AndAlso Trim(PJinChal) <> "" AndAlso WSREC.Local = "M" Then cmb.Enabled = False
                Else
                    cmb.SelectedValue = myval
                End If

                ' If neither value matched an item, the first doctor is selected.
                If cmb.Items.Count > 0 AndAlso cmb.SelectedIndex < 0 Then cmb.SelectedIndex = 0
            End If
        End Sub
        ''' <summary>
        ''' Under WeIbGu "2" the checkup categories are listed, with "A" only when chojae is "7".
        ''' Any other WeIbGu gets the two-item list. The earlier value is restored, or the selection
        ''' is cleared.
        ''' </summary>
        Friend Sub Exam(cmb As DevComponents.DotNetBar.Controls.ComboBoxEx, chojae As String)
            Dim hash As New Dictionary(Of String, String)
            Dim myval = cmb.SelectedValue

            If WeIbGu = "2" Then
                hash.Add("0", "0 해당없음")
                hash.Add("1", "1 영유아검진")
                hash.Add("2", "2 일반건강검진")
                hash.Add("3", "3 생애전환기건강검진")
                hash.Add("4", "4 암검진")
                If chojae = "7" Then hash.Add("A", "A 의사본인진료")
            Else
                hash.Add("0", "0 보조활동포함")
                hash.Add("1", "1 보조활동미포함")
            End If

            cmb.DataSource = New BindingSource(hash, Nothing)
            cmb.DisplayMember = "Value"
            cmb.ValueMember = "Key"

            If Not myval Is Nothing Then
                cmb.SelectedValue = myval
            Else
                cmb.SelectedIndex = -1
            End If
        End Sub
    End Class

#Region "PrintLibrary"
    Public Class PrintLib
        Inherits JinModuleInfo

        Public Sub New(publicMain As Object)
            MyBase.New(publicMain)
        End Sub

        ''' <summary>
        ''' Without a chart or print permission this returns at once. The confirmation prompt is
        ''' skipped in preview mode.
        ''' </summary>
        Public Sub DoctorOrderSheet(printType As ComPublic.DoctorOrderPrintType, Optional preview As Boolean = False)
            If JR.Chart = "" Then Exit Sub
            If Not AuthChk(mUsrR, PgName, "P", True) Then Exit Sub
            If Not preview Then If Msg("출력하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then Exit Sub

            Dim myYmd As String = Format(Schedule, "yyyyMMdd")
            Dim b As Boolean

            ' b stays False when the user declines to save or the save fails, so the entry screen
            ' is left untouched. On success the IB and Sub areas are cleared before printing, and
            ' Clear_Data runs only after printing.
            If Msg(Wj.Suname & "님의 진료 자료를 저장하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.Yes Then
                b = publicMain.SaveRtn(1)

                If b Then
                    publicMain.Clear_IB
                    publicMain.Clear_Sub
                End If
            End If

            ' The printer gets the current JR, It and Wj records and prints for the Schedule date.
            Dim myJinId As New DoctorOrderPrint(JR, It, Wj, HanBang) With {.PrintType = printType, .Preview = preview}
            myJinId.OrderPrintReady(myYmd)

            If b Then publicMain.Clear_Data()
        End Sub

    End Class
#End Region

    Partial Public Class DeleteLib
        Inherits JinModuleInfo

        ''' <summary>
        ''' Supplied by the owner and shown for the length of a delete.
        ''' </summary>
        Private ReadOnly waitControl As WaitControlLib

        Public Sub New(publicMain As Object, waitControl As WaitControlLib)
            MyBase.New(publicMain)

            Me.waitControl = waitControl
        End Sub
        ''' <summary>
        ''' Permission is checked against the fixed program name with the "D" right. AllDay builds
        ''' its prompt from the first six digits of the Schedule date, shown as year and month.
        ''' Otherwise the full date is shown, and IlDelete removes the JR.Ymd day.
        ''' </summary>
        Public Sub Delete(kind As DeleteLib.Kind, JrSet As Action(Of String, String, String, String))
            If Not pelnodexModCommon.modCommon.AuthChk(mUsrR, "한방진료실", "D", True) Then Exit Sub
            If JR.Chart = "" Then Exit Sub

            Dim myYmd As String = Format(Schedule, "yyyyMMdd")
            Dim MsgInfo As String

            If kind = DeleteLib.Kind.AllDay Then
                MsgInfo = $"{JR.Suname}님의 {Format(Val(Mid(myYmd, 1, 6)), "0000년 00월")} 자료를 삭제하시겠습니까?"
            Else
                MsgInfo = $"{JR.Suname}님의 {Format(Val(myYmd), "0000년 00월 00일")} 자료를 삭제하시겠습니까?"
            End If

            If Msg(MsgInfo, MessageBoxButtons.YesNo, 2, "") <> DialogResult.Yes Then Exit Sub

            waitControl.Show("삭제 중입니다.")

            Dim tf As Boolean

            If kind = DeleteLib.Kind.AllDay Then
                tf = WolDelete()
            Else
                tf = FrmPrescription.IlDelete(JR, JR.Weibgu, JR.Ymd, False, "", "00", False)
            End If

            ' A failed delete skips all screen resets and goes straight to hiding the wait
            ' control.
            If Not tf Then GoTo LastStep

            ' The name is copied before the screen is cleared, for use in the re-entry prompt.
            Dim myName As String = Trim(JR.Suname)

            publicMain.Clear_IB()
            publicMain.Clear_Sub()

            ' With opt_Ib checked, the user may reopen the patient through the JrSet callback,
            ' with the chart, type, doctor and Schedule date.
            If Not FrmCalendar.opt_Ib.Checked Then
                publicMain.Clear_Data()
                publicMain.txt_Chart.Focus()
            Else
                If Msg(myName & "님을 다시 입력하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.Yes Then
                    JrSet(JR.Chart, JR.Yuhyung, JR.Jinchal, myYmd)
                    FrmPrescription.LastFocus(Nothing, False)
                Else
                    publicMain.Clear_Data()
                    publicMain.txt_Chart.Focus()
                End If
            End If

            ' The list is refreshed only after a successful delete.
            FrmJd_Ib.mSearch()
' Both the success and failure paths arrive here, so the wait control is always hidden.
LastStep:
            waitControl.Hide()
        End Sub

    End Class
End Class
