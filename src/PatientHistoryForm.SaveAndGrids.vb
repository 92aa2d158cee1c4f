' Handles saving, deleting and printing of a patient record form, reloading it from its history
' grid, and editing two grids of name/code pairs (SvSk and SvYs). Saving runs RecordHasChk to see
' whether anything was entered, then SaveRecord copies the controls into a new EMRSsAadModel for
' _view.Save. After that, _view.pDataList is called with _SSAADModel and the returned list is
' handed to pRecordSetting, and HistoryLoad refreshes the history. _SSAADModel is the shared
' current-record state: a history double-click replaces it, and delete, print and the SK search
' read chart, patient type and dates from it.
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.SheetView
Imports DevExpress.XtraEditors
Imports pelnodexVarSetup
Imports pelnodexModCommon
Imports pelnodexModComSpread

Partial Public Class PatientHistoryForm
    Inherits Form

    Private Sub sprSk_DialogKey(sender As Object, e As FarPoint.Win.Spread.DialogKeyEventArgs) Handles sprSk.DialogKey
        Dim myGubun As String

        ' Enter in column 1 sends that cell's value to _view.skResult and writes the answer into
        ' column 0 of the same row; Enter in any other column does nothing here.
        If SvSk.ActiveColumnIndex = 1 And e.KeyCode = Keys.Enter Then
            myGubun = CellX(SvSk, SvSk.ActiveRowIndex, 1).Value
            CellX(SvSk, SvSk.ActiveRowIndex, 0).Value = _view.skResult(myGubun)
        End If

        ' Delete clears both the 명칭 and 코드 cells of the active row whatever column is active, the
        ' same effect as the row-delete menu item.
        If e.KeyCode = Keys.Delete Then
            With SvSk
                CellX(SvSk, SvSk.ActiveRowIndex, "명칭").Value = ""
                CellX(SvSk, SvSk.ActiveRowIndex, "코드").Value = ""
            End With
        End If
    End Sub

    Private Sub sprYs_DialogKey(sender As Object, e As FarPoint.Win.Spread.DialogKeyEventArgs) Handles sprYs.DialogKey
        Dim myGubun As String

        ' Same handling as the SK grid, but the lookup goes through _view.ysResult.
        If SvYs.ActiveColumnIndex = 1 And e.KeyCode = Keys.Enter Then
            myGubun = CellX(SvYs, SvYs.ActiveRowIndex, 1).Value
            CellX(SvYs, SvYs.ActiveRowIndex, 0).Value = _view.ysResult(myGubun)
        End If

        If e.KeyCode = Keys.Delete Then
            With SvYs
                CellX(SvYs, SvYs.ActiveRowIndex, "명칭").Value = ""
                CellX(SvYs, SvYs.ActiveRowIndex, "코드").Value = ""
            End With
        End If
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Dim EditList As List(Of EMRSsAadModel)
        ' SaveRecord returns False when the two procedure rows duplicate each other or _view.Save
        ' fails; in that case the reload is skipped and the screen keeps the unsaved input.
        If RecordHasChk() Then
            If Not SaveRecord() Then Exit Sub
            ' SaveRecord builds its own model and never assigns _SSAADModel, so this reload and
            ' HistoryLoad use the record that was current before the save.
            EditList = _view.pDataList(_SSAADModel)
            pRecordSetting(EditList)
            HistoryLoad(_SSAADModel)
        Else
            modCommon.Msg("저장할 내용이 없습니다.", MessageBoxButtons.OK, 1, "")
        End If
    End Sub

    Private Sub btnDel_Click(sender As Object, e As EventArgs) Handles btnDel.Click
        Dim myNalja = CDate(VisitDateEdit.EditValue).ToString("yyyyMMdd")
        Dim mySuname = txtSuname.Text

        ' The existence check passes the visit date, the chart and the patient type, while the
        ' delete call receives only the date and the chart.
        If _view.ssaadSeek(myNalja, _SSAADModel.pChart, _SSAADModel.PatientType) = True Then
            ' Val turns the eight-digit yyyyMMdd string into a number, and the mask inserts
            ' hyphens so the prompt shows yyyy-MM-dd.
            If modCommon.Msg(mySuname & " 환자의 " & Format(Val(myNalja), "0000-00-00") & " 자료를 삭제하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.Yes Then
                _view.SsAadDel(myNalja, _SSAADModel.pChart)

                modCommon.Msg("자료가 삭제되었습니다.", MessageBoxButtons.OK, 1, "")
                ' The form is cleared before the history grid is refreshed, so no deleted values
                ' stay on screen.
                Init(False)

                HistoryLoad(_SSAADModel)
            End If
        Else
            modCommon.Msg("삭제할 자료가 없습니다.", MessageBoxButtons.OK, 1, "")
        End If
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        Dim EditList As List(Of EMRSsAadModel)

        Dim myReport As New frmEMRSsAadPrint

        ' An Auto of 0 means the current record has no stored key yet, so it must be saved before
        ' printing; with a nonzero Auto, printing goes ahead without saving any on-screen edits.
        If _SSAADModel.Auto = 0 Then
            If RecordHasChk() Then
                If Not SaveRecord() Then Exit Sub
                EditList = _view.pDataList(_SSAADModel)
                pRecordSetting(EditList)
                HistoryLoad(_SSAADModel)
            Else
                modCommon.Msg("출력할 내용이 없습니다.", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If
        End If

        ' Only the sprPrint control of the new report form is passed in; the data comes from
        ' _SSAADModel, which the save branch above leaves unchanged.
        _view.PrintSsAaD(myReport.sprPrint, _SSAADModel)
    End Sub

    Private Function RecordHasChk() As Boolean

        ' Returns True at the first non-blank grid cell or the first checked box in the list
        ' below. Text boxes and date edits are not checked, so a form with only typed text counts
        ' as empty.
        RecordHasChk = False

        'Spread Table에 입력된 값이 있는 경우 True 반환
        With SvSk
            For i As Integer = 0 To .RowCount - 1
                ' Appending "" turns a Nothing cell value into an empty string before Trim, so
                ' unfilled cells count as blank.
                If Trim(CellX(SvSk, i, "명칭").Value & "") <> "" Then
                    Return True
                End If

                If Trim(CellX(SvSk, i, "코드").Value & "") <> "" Then
                    Return True
                End If
            Next
        End With

        'Spread Table에 입력된 값이 있는 경우 True 반환
        With SvYs
            For i As Integer = 0 To .RowCount - 1
                If Trim(CellX(SvYs, i, "명칭").Value & "") <> "" Then
                    Return True
                End If

                If Trim(CellX(SvYs, i, "코드").Value & "") <> "" Then
                    Return True
                End If
            Next
        End With

        'CHECKBOX에 선택되어있는 경우 True 반환
        If chkRe.Checked = True Then Return True
        If chkIm.Checked = True Then Return True
        If chkNoIm.Checked = True Then Return True
        If chkNoTr.Checked = True Then Return True

        If chkDiAg.Checked = True Then Return True
        If chkDiMo.Checked = True Then Return True
        If chkInHo.Checked = True Then Return True
        If chkPoin.Checked = True Then Return True

        If chkInAd.Checked = True Then Return True

        If chkUn.Checked = True Then Return True
        If chkOv.Checked = True Then Return True
        If chkNe.Checked = True Then Return True
        If chkMa.Checked = True Then Return True
        If chkWi.Checked = True Then Return True
        If chkAn.Checked = True Then Return True
        If chkAf.Checked = True Then Return True
        If chkAu.Checked = True Then Return True

    End Function

    Private Function SaveRecord() As Boolean
        ' Returns False without saving when the procedure rows are duplicates; otherwise it
        ' returns the result of _view.Save. Exit Function leaves the return value at its default
        ' of False.
        Dim NewRecord As New EMRSsAadModel

        '화면의 Control에 입력된 값을 변수에 담음(Model에 담음)
        With NewRecord
            .NowYmd = CDate(VisitDateEdit.EditValue).ToString("yyyyMMdd")
            .pChart = txtChart.Text
            ' Only the first two characters of the selected item are stored, e.g. an item "01 ..."
            ' becomes "01".
            .PatientType = Microsoft.VisualBasic.Left(UsageComboBox.SelectedItem, 2)

            .pName = txtSuname.Text     '성명
            .pGender = txtGender.Text
            .pAge = txtAge.Text             '나이
            .pJinchal = Microsoft.VisualBasic.Left(TreatmentComboBox.SelectedItem, 2)     '진료과

            If ReVisitCheckBox.Checked = True Then                 '재입원
                .ReadmissionFlag = "1"
            Else
                .ReadmissionFlag = "0"
            End If

            .BirthDate = txtBs.Text                   '혈액형
            .PatientPhone = RemoveNonNumericChar(txtTel.Text) '전화번호
            .pJuso = txtJuso.Text                               '주소

            ' CDate of an empty EditValue yields Date's default value, so an empty date edit is
            ' stored as "00010101" rather than as an empty string.
            .AdmissionDate = CDate(AdmissionDateEdit.EditValue).ToString("yyyyMMdd")
            .DischargeDate = CDate(TeDateEdit.EditValue).ToString("yyyyMMdd")

            .TransferDate1 = CDate(ReferralDate1.EditValue).ToString("yyyyMMdd")
            .TransferDate2 = CDate(ReferralDate2.EditValue).ToString("yyyyMMdd")

            .TransferExam1 = Microsoft.VisualBasic.Left(cmbJunjin1.SelectedItem, 2)
            .TransferExam2 = Microsoft.VisualBasic.Left(cmbJunjin2.SelectedItem, 2)

            .pJaeWonilsu = txtIlsu.Text

            .BoName = txtBoName.Text                    '보호자 성명
            .BoJuso = txtBoJuso.Text                    '보호자 주소
            .GuardianPhone = RemoveNonNumericChar(txtBoTel.Text)    '보호자 연락처

            '[SK 그리드뷰 DATA]
            .SkMyung1 = CellX(SvSk, 0, "명칭").Value
            ' Only rows 0 to 5 of the SK grid are read, into fields numbered 1 to 6; anything
            ' below row 5 is not saved.
            .SkCode1 = CellX(SvSk, 0, "코드").Value
            .SkMyung2 = CellX(SvSk, 1, "명칭").Value
            .SkCode2 = CellX(SvSk, 1, "코드").Value
            .SkMyung3 = CellX(SvSk, 2, "명칭").Value
            .SkCode3 = CellX(SvSk, 2, "코드").Value
            .SkMyung4 = CellX(SvSk, 3, "명칭").Value
            .SkCode4 = CellX(SvSk, 3, "코드").Value
            .SkMyung5 = CellX(SvSk, 4, "명칭").Value
            .SkCode5 = CellX(SvSk, 4, "코드").Value
            .SkMyung6 = CellX(SvSk, 5, "명칭").Value
            .SkCode6 = CellX(SvSk, 5, "코드").Value

            '[진료절차 코드]
            .SuMyung1 = CellX(SvYs, 0, "명칭").Value
            ' Only the first two rows of the procedure grid are saved.
            .SuCode1 = CellX(SvYs, 0, "코드").Value
            .SuMyung2 = CellX(SvYs, 1, "명칭").Value
            .SuCode2 = CellX(SvYs, 1, "코드").Value

            ' When either row has a code, the codes are compared; only when both codes are blank
            ' are the names compared. For example, codes "A1" and "A1" block the save, and names
            ' "X" and "X" with no codes also block it. Code "A1" against an empty second row
            ' passes because "A1" <> "".
            If .SuMyung1 <> "" Or .SuMyung2 <> "" Then
                If .SuCode1 <> "" Or .SuCode2 <> "" Then
                    If .SuCode1 = .SuCode2 Then
                        modCommon.Msg("진단 및 치료절차 코드가 같습니다. 같은 내용은 삭제해주세요!", MessageBoxButtons.OK, 1, "")
                        ' Leaving here returns False with nothing saved, so btnSave_Click stops
                        ' before reloading.
                        Exit Function
                    End If
                Else
                    If .SuMyung1 = .SuMyung2 Then
                        modCommon.Msg("진단 및 치료절차 코드가 같습니다. 같은 내용은 삭제해주세요!", MessageBoxButtons.OK, 1, "")
                        Exit Function
                    End If
                End If
            End If

            ' Each check box is stored as "1" when checked and "0" otherwise.
            .Recov = IIf(chkRe.Checked = True, "1", "0")         'CHECK BOX              '회복된 상태
            .Impro = IIf(chkIm.Checked = True, "1", "0")         'CHECK BOX              '호전된 상태
            .Notimpro = IIf(chkNoIm.Checked = True, "1", "0")    'CHECK BOX              '호전되지 않은 상태
            .Nottrea = IIf(chkNoTr.Checked = True, "1", "0")     'CHECK BOX              '치료하지 않은 상태
            .Disagain = IIf(chkDiAg.Checked = True, "1", "0")    'CHECK BOX              '재원경과 - 미상
            .Dismori = IIf(chkDiMo.Checked = True, "1", "0")     'CHECK BOX              '재원경과 - 사망
            .Infehos = IIf(chkInHo.Checked = True, "1", "0")     'CHECK BOX              '병원감염
            .Post = IIf(chkPoin.Checked = True, "1", "0")        'CHECK BOX              '후유증
            .Infeadmi = IIf(chkInAd.Checked = True, "1", "0")    'CHECK BOX              '사망입원시 있었던 감염
            .Under48 = IIf(chkUn.Checked = True, "1", "0")       'CHECK BOX
            .Over48 = IIf(chkOv.Checked = True, "1", "0")        'CHECK BOX
            .Neon = IIf(chkNe.Checked = True, "1", "0")          'CHECK BOX
            .Mater = IIf(chkMa.Checked = True, "1", "0")         'CHECK BOX
            .Within = IIf(chkWi.Checked = True, "1", "0")        'CHECK BOX              '발병후 48시간 이내 사망
            .Anest = IIf(chkAn.Checked = True, "1", "0")         'CHECK BOX
            .After = IIf(chkAf.Checked = True, "1", "0")         'CHECK BOX
            .Autopsy = IIf(chkAu.Checked = True, "1", "0")       'CHECK BOX

            ' Only optYes is read, so "0" covers both an explicit No and no choice at all.
            .YesNoAnswer = IIf(optYes.Checked = True, "1", "0")
            .Folymd = CDate(dteFolymd.EditValue).ToString("yyyyMMdd")
            .Recymd = CDate(dteRecymd.EditValue).ToString("yyyyMMdd")
            .Staff = txtStaf.Text
            .ResultRecord = txtRra.Text

            .UserName = sUsrR.Name
            ' The key is looked up by visit date and chart before saving and is stored in the
            ' model sent to _view.Save.
            .Auto = _view.GetSsaadAuto(.NowYmd, .pChart)
        End With

        SaveRecord = _view.Save(NewRecord)
        If SaveRecord Then
            modCommon.Msg("저장이 완료되었습니다.", MessageBoxButtons.OK, 1, "")
        End If
    End Function

    Private Sub chkAu_CheckedChanged(sender As Object, e As EventArgs) Handles chkAu.CheckedChanged
        ' The yes/no options are usable only while chkAu is checked; unchecking clears both, so
        ' SaveRecord then stores "0" for YesNoAnswer.
        If chkAu.Checked = True Then
            optYes.Enabled = True
            optNo.Enabled = True
        Else
            optYes.Checked = False
            optNo.Checked = False
            optYes.Enabled = False
            optNo.Enabled = False
        End If
    End Sub

    Private Sub sprHistory_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprHistory.CellDoubleClick
        Dim EditList As List(Of EMRSsAadModel)
        Dim myAuto As New EMRSsAadModel

        ' The new model gets only the Auto value of the clicked history row before it is passed to
        ' _view.pDataList.
        myAuto.Auto = CellX(SvHis, e.Row, "Auto").Value

        EditList = _view.pDataList(myAuto)
        ' From here on, btnDel, btnPrint and btnSkSeek read their chart, patient type and dates
        ' from this model instead of the previous one.
        _SSAADModel = myAuto
        pRecordSetting(EditList)
    End Sub

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '______________________SPREAD관련______________________
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub sprSk_CellClick(sender As Object, e As CellClickEventArgs) Handles sprSk.CellClick
        If e.Button = MouseButtons.Right Then
            ' The menu items act on ActiveRowIndex, not on the cell under the mouse.
            CMS_SK.Show(Cursor.Position)
        End If
    End Sub

    Private Sub 줄삭제ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 줄삭제ToolStripMenuItem.Click
        With SvSk
            CellX(SvSk, SvSk.ActiveRowIndex, "명칭").Value = ""
            CellX(SvSk, SvSk.ActiveRowIndex, "코드").Value = ""
        End With
    End Sub

    Private Sub 전체삭제ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 전체삭제ToolStripMenuItem.Click
        With SvSk
            ' Clears every row of the SK grid, not just the six that SaveRecord reads.
            For i = 0 To .RowCount - 1
                CellX(SvSk, i, "명칭").Value = ""
                CellX(SvSk, i, "코드").Value = ""
            Next
        End With
    End Sub

    Private Sub sprYs_CellClick(sender As Object, e As CellClickEventArgs) Handles sprYs.CellClick
        If e.Button = MouseButtons.Right Then
            CMS_YS.Show(Cursor.Position)
        End If
    End Sub

    Private Sub 줄삭제ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles 줄삭제ToolStripMenuItem1.Click
        With SvYs
            CellX(SvYs, SvYs.ActiveRowIndex, "명칭").Value = ""
            CellX(SvYs, SvYs.ActiveRowIndex, "코드").Value = ""
        End With
    End Sub

    Private Sub 전체삭제ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles 전체삭제ToolStripMenuItem1.Click
        With SvYs
            For i = 0 To .RowCount - 1
                CellX(SvYs, i, "명칭").Value = ""
                CellX(SvYs, i, "코드").Value = ""
            Next
        End With
    End Sub

    Private Sub frmEMRSsAad_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The staff box defaults to the user's ID; SaveRecord stores this box as Staff and the
        ' user's Name separately as UserName.
        txtStaf.Text = sUsrR.ID
    End Sub

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '____Sk 검색관련___
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub btnSkSeek_Click(sender As Object, e As EventArgs) Handles btnSkSeek.Click
        ' Search criteria come from _SSAADModel. Saup and Weibgu are fixed, and the date falls
        ' back to today when the model has no visit date.
        Dim Info = New InfoDto
        Dim sF As frmJsSeek
        Dim ChoiceList As List(Of SkSearchModel)

        sF = New frmJsSeek
        ChoiceList = New List(Of SkSearchModel)

        With Info
            .Chart = _SSAADModel.pChart
            .IbYmd = _SSAADModel.AdmissionDate

            .Jinchal = _SSAADModel.pJinchal
            .Saup = "01"

            If _SSAADModel.NowYmd <> "" Then
                .Ymd = _SSAADModel.NowYmd
            Else
                .Ymd = Date.Now.ToString("yyyyMMdd")
            End If

            .Yuhyung = _SSAADModel.PatientType
            .Weibgu = "1"
        End With

        sF.Info = Info
        ' The dialog is modal, so ChoiceList is read only after it closes and before it is
        ' disposed.
        sF.ShowDialog()

        ChoiceList = sF.ChoiceList
        sF.Dispose()

        ' The grid is cleared only when something was chosen, so cancelling or an empty selection
        ' leaves the existing rows as they were.
        If Not ChoiceList Is Nothing AndAlso ChoiceList.Count > 0 Then
            With SvSk
                For i As Integer = 0 To .RowCount - 1
                    CellX(SvSk, i, "명칭").Value = ""
                    CellX(SvSk, i, "코드").Value = ""
                Next
            End With
            inPutDataSk(ChoiceList)
        End If
    End Sub

    Private Sub inPutDataSk(ChoiceList As List(Of SkSearchModel))
        With SvSk

            ' Choices are written from row 0 down in list order, so only the first six are later
            ' picked up by SaveRecord.
            For i As Integer = 0 To ChoiceList.Count - 1
                CellX(SvSk, i, "명칭").Value = ChoiceList(i).KorMyung
                CellX(SvSk, i, "코드").Value = ChoiceList(i).Code
            Next

        End With
    End Sub
End Class
