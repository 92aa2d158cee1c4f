' Fills and resets the controls of the patient history form. pSetting copies patient header data
' from _SSAADModel and works out the admission date, discharge date and day count through _view.
' pRecordSetting loads a saved record from the first list item into the date editors, combos, the
' SvSk and SvYs grids and the checkboxes. Init resets the record section, and the header too when
' asked. Dates arrive as dashed or compact strings and are split by character position into
' DateTime values, with a year of "0001" treated as no date. The grid button handlers fill the
' clicked row from a lookup, while Cancel and Exit reset or dispose the form.
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread
Imports pelnodexModels
Partial Public Class PatientHistoryForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the patient header from _SSAADModel into the controls, fetching missing admission
    ''' data through _view first. It then derives the discharge date from today's date and the day
    ''' count, and pre-fills the guardian boxes with the patient's own address and phone.
    ''' </summary>
    Private Sub pSetting()
        Dim ii As String
        Dim i As Integer

        txtChart.Text = _SSAADModel.pChart
        ' Combo items are matched by their first two characters against the stored code. If no
        ' item matches, the previous selection stays.
        For i = 0 To UsageComboBox.Properties.Items.Count - 1
            If Strings.Left(UsageComboBox.Properties.Items(i), 2) = _SSAADModel.PatientType Then
                UsageComboBox.SelectedItem = UsageComboBox.Properties.Items(i)
                Exit For
            End If
        Next
        txtSuname.Text = _SSAADModel.pName
        txtGender.Text = _SSAADModel.pGender
        txtAge.Text = _SSAADModel.pAge
        txtTel.Text = _view.TelDisplay(_SSAADModel.PatientPhone)

        For i = 0 To TreatmentComboBox.Properties.Items.Count - 1
            If Strings.Left(TreatmentComboBox.Properties.Items(i), 2) = _SSAADModel.pJinchal Then
                TreatmentComboBox.SelectedItem = TreatmentComboBox.Properties.Items(i)
                Exit For
            End If
        Next
        txtJuso.Text = _SSAADModel.pJuso
        ' AdmissionDate is only looked up when it is empty. The parsing below reads it after this
        ' call, so it must hold the dashed yyyy-MM-dd layout by then.
        If _SSAADModel.AdmissionDate = "" Then _view.ibYmdSeek(_SSAADModel.pChart, _SSAADModel.AdmissionDate, _SSAADModel.DischargeDate, _SSAADModel.BirthDate)

        Dim ibYY, ibMM, ibDD As Integer
        ' Characters 1-4, 6-7 and 9-10 of the dashed form give year, month and day, so
        ' "YYYY-MM-DD" yields YYYY, MM and DD. A non-date string gives Val results of 0, and New
        ' DateTime then throws.
        ibYY = Val(Strings.Left(_SSAADModel.AdmissionDate, 4))
        ibMM = Val(Strings.Mid(_SSAADModel.AdmissionDate, 6, 2))
        ibDD = Val(Strings.Mid(_SSAADModel.AdmissionDate, 9, 2))
        txtBs.Text = _SSAADModel.BirthDate
        AdmissionDateEdit.DateTime = New System.DateTime(ibYY, ibMM, ibDD)

        ' Rebuilds the admission date in compact yyyyMMdd form, because IlsuChk receives it
        ' alongside TeY, which is also compact.
        ii = Strings.Left(_SSAADModel.AdmissionDate, 4) & Strings.Mid(_SSAADModel.AdmissionDate, 6, 2) & Strings.Mid(_SSAADModel.AdmissionDate, 9, 2)
        ' Today's date is passed in compact form. The returned discharge date is read below as
        ' yyyyMMdd, split at positions 1-4, 5-6 and 7-8.
        Dim TeY As String = _view.GetDischargeDate(Date.Now.ToString("yyyyMMdd"), _SSAADModel)

        If TeY <> "" Then
            TeDateEdit.DateTime = New System.DateTime(Val(Strings.Left(TeY, 4)), Val(Mid(TeY, 5, 2)), Val(Mid(TeY, 7, 2)))
        Else
            ' An empty result clears the discharge editor, and IlsuChk then receives an empty end
            ' date.
            TeDateEdit.EditValue = Nothing
            TeY = ""
        End If
        Dim i_Ilsu As Integer
        i_Ilsu = _view.IlsuChk(ii, TeY)
        txtIlsu.Text = i_Ilsu

        ' The guardian name comes from a lookup by chart number. Address and phone default to the
        ' patient's, and pRecordSetting overwrites them only with non-empty saved values.
        txtBoName.Text = _view.PiboNameSeek(_SSAADModel.pChart)
        txtBoJuso.Text = _SSAADModel.pJuso
        txtBoTel.Text = txtTel.Text
    End Sub
    ''' <summary>
    ''' Loads a saved record into the form using only pList(0); a Nothing list returns without
    ''' changes. Empty date or text fields leave the current control values in place rather than
    ''' clearing them.
    ''' </summary>
    Private Sub pRecordSetting(pList As List(Of EMRSsAadModel))
        Dim ib As String
        Dim te As String
        Dim jun1, jun2, fol, rec, noc As String
        Dim string_value As Integer
        Dim YY, MM, DD As Integer
        If pList Is Nothing = True Then Exit Sub

        ' Dashes are stripped so that the positions 1-4, 5-6 and 7-8 used below work whether a
        ' date was stored dashed or compact.
        ib = Replace(pList(0).AdmissionDate, "-", "")
        te = Replace(pList(0).DischargeDate, "-", "")
        jun1 = Replace(pList(0).TransferDate1, "-", "")
        jun2 = Replace(pList(0).TransferDate2, "-", "")
        fol = Replace(pList(0).Folymd, "-", "")
        rec = Replace(pList(0).Recymd, "-", "")
        noc = Replace(pList(0).NowYmd, "-", "")

        txtJuso.Text = pList(0).pJuso

        If pList(0).ReadmissionFlag = "1" Then
            ReVisitCheckBox.Checked = True
        Else
            ReVisitCheckBox.Checked = False
        End If

        ' An empty NowYmd keeps whatever the editor already shows, for example today's date set by
        ' Init. A year of "0001" clears it.
        If pList(0).NowYmd <> "" Then
            If Strings.Left(pList(0).NowYmd, 4) <> "0001" Then
                YY = Val(Strings.Left(noc, 4))
                MM = Val(Strings.Mid(noc, 5, 2))
                DD = Val(Strings.Mid(noc, 7, 2))
                VisitDateEdit.DateTime = New System.DateTime(YY, MM, DD)
            Else
                VisitDateEdit.EditValue = Nothing
            End If
        End If

        If pList(0).DischargeDate <> "" Then
            If Strings.Left(pList(0).DischargeDate, 4) <> "0001" Then
                YY = Val(Strings.Left(te, 4))
                MM = Val(Strings.Mid(te, 5, 2))
                DD = Val(Strings.Mid(te, 7, 2))
                TeDateEdit.DateTime = New System.DateTime(YY, MM, DD)
            Else
                TeDateEdit.EditValue = Nothing
            End If
        End If
        ' The day count is recalculated from the compact admission and discharge strings, even
        ' when the discharge date was empty or cleared above.
        string_value = _view.IlsuChk(ib, te)
        txtIlsu.Text = string_value

        If pList(0).TransferDate1 <> "" Then
            If Strings.Left(pList(0).TransferDate1, 4) <> "0001" Then
                YY = Val(Strings.Left(jun1, 4))
                MM = Val(Strings.Mid(jun1, 5, 2))
                DD = Val(Strings.Mid(jun1, 7, 2))
                ReferralDate1.DateTime = New System.DateTime(YY, MM, DD)
            Else
                ReferralDate1.EditValue = Nothing
            End If
        End If

        If pList(0).TransferDate2 <> "" Then
            If Strings.Left(pList(0).TransferDate2, 4) <> "0001" Then
                YY = Val(Strings.Left(jun2, 4))
                MM = Val(Strings.Mid(jun2, 5, 2))
                DD = Val(Strings.Mid(jun2, 7, 2))
                ReferralDate2.DateTime = New System.DateTime(YY, MM, DD)
            Else
                ReferralDate2.EditValue = Nothing
            End If
        End If

        ' An empty transfer code blanks the combo text. A code that matches no item's first two
        ' characters leaves the combo unchanged.
        If pList(0).TransferExam1 <> "" Then
            For i As Integer = 0 To cmbJunjin1.Properties.Items.Count - 1
                If Strings.Left(cmbJunjin1.Properties.Items(i), 2) = pList(0).TransferExam1 Then
                    cmbJunjin1.SelectedItem = cmbJunjin1.Properties.Items(i)
                    Exit For
                End If
            Next
        Else
            cmbJunjin1.Text = ""
        End If
        If pList(0).TransferExam2 <> "" Then
            For i As Integer = 0 To cmbJunjin2.Properties.Items.Count - 1
                If Strings.Left(cmbJunjin2.Properties.Items(i), 2) = pList(0).TransferExam2 Then
                    cmbJunjin2.SelectedItem = cmbJunjin2.Properties.Items(i)
                    Exit For
                End If
            Next
        Else
            cmbJunjin2.Text = ""
        End If

        ' Each guardian box is overwritten only when the saved value is non-empty. Otherwise the
        ' patient-based defaults from pSetting remain.
        If pList(0).BoName <> "" Then txtBoName.Text = pList(0).BoName
        If pList(0).BoJuso <> "" Then txtBoJuso.Text = pList(0).BoJuso
        If pList(0).GuardianPhone <> "" Then txtBoTel.Text = _view.TelDisplay(pList(0).GuardianPhone)

        ' SvSk rows 0 to 5 mirror the numbered SkCode/SkMyung pairs. A row is filled only when its
        ' code is non-empty; otherwise both cells are blanked, so no stale entry survives. Init
        ' creates exactly these six rows.
        If pList(0).SkCode1 <> "" Then
            CellX(SvSk, 0, "명칭").Value = pList(0).SkMyung1
            CellX(SvSk, 0, "코드").Value = pList(0).SkCode1
        Else
            CellX(SvSk, 0, "명칭").Value = ""
            CellX(SvSk, 0, "코드").Value = ""
        End If
        If pList(0).SkCode2 <> "" Then
            CellX(SvSk, 1, "명칭").Value = pList(0).SkMyung2
            CellX(SvSk, 1, "코드").Value = pList(0).SkCode2
        Else
            CellX(SvSk, 1, "명칭").Value = ""
            CellX(SvSk, 1, "코드").Value = ""
        End If
        If pList(0).SkCode3 <> "" Then
            CellX(SvSk, 2, "명칭").Value = pList(0).SkMyung3
            CellX(SvSk, 2, "코드").Value = pList(0).SkCode3
        Else
            CellX(SvSk, 2, "명칭").Value = ""
            CellX(SvSk, 2, "코드").Value = ""
        End If
        If pList(0).SkCode4 <> "" Then
            CellX(SvSk, 3, "명칭").Value = pList(0).SkMyung4
            CellX(SvSk, 3, "코드").Value = pList(0).SkCode4
        Else
            CellX(SvSk, 3, "명칭").Value = ""
            CellX(SvSk, 3, "코드").Value = ""
        End If
        If pList(0).SkCode5 <> "" Then
            CellX(SvSk, 4, "명칭").Value = pList(0).SkMyung5
            CellX(SvSk, 4, "코드").Value = pList(0).SkCode5
        Else
            CellX(SvSk, 4, "명칭").Value = ""
            CellX(SvSk, 4, "코드").Value = ""
        End If
        If pList(0).SkCode6 <> "" Then
            CellX(SvSk, 5, "명칭").Value = pList(0).SkMyung6
            CellX(SvSk, 5, "코드").Value = pList(0).SkCode6
        Else
            CellX(SvSk, 5, "명칭").Value = ""
            CellX(SvSk, 5, "코드").Value = ""
        End If

        ' The two SvYs rows are written unconditionally, so empty saved values blank them.
        CellX(SvYs, 0, "명칭").Value = pList(0).SuMyung1
        CellX(SvYs, 0, "코드").Value = pList(0).SuCode1
        CellX(SvYs, 1, "명칭").Value = pList(0).SuMyung2
        CellX(SvYs, 1, "코드").Value = pList(0).SuCode2

        ' Each flag counts as set only when it equals "1". Any other value, including empty,
        ' unchecks the box.
        If pList(0).Recov = "1" Then
            chkRe.Checked = True
        Else
            chkRe.Checked = False
        End If
        If pList(0).Impro = "1" Then
            chkIm.Checked = True
        Else
            chkIm.Checked = False
        End If
        If pList(0).Notimpro = "1" Then
            chkNoIm.Checked = True
        Else
            chkNoIm.Checked = False
        End If
        If pList(0).Nottrea = "1" Then
            chkNoTr.Checked = True
        Else
            chkNoTr.Checked = False
        End If
        If pList(0).Disagain = "1" Then
            chkDiAg.Checked = True
        Else
            chkDiAg.Checked = False
        End If
        If pList(0).Dismori = "1" Then
            chkDiMo.Checked = True
        Else
            chkDiMo.Checked = False
        End If
        If pList(0).Infehos = "1" Then
            chkInHo.Checked = True
        Else
            chkInHo.Checked = False
        End If
        If pList(0).Post = "1" Then
            chkPoin.Checked = True
        Else
            chkPoin.Checked = False
        End If
        If pList(0).Infeadmi = "1" Then
            chkInAd.Checked = True
        Else
            chkInAd.Checked = False
        End If
        If pList(0).Under48 = "1" Then
            chkUn.Checked = True
        Else
            chkUn.Checked = False
        End If
        If pList(0).Over48 = "1" Then
            chkOv.Checked = True
        Else
            chkOv.Checked = False
        End If
        If pList(0).Neon = "1" Then
            chkNe.Checked = True
        Else
            chkNe.Checked = False
        End If
        If pList(0).Mater = "1" Then
            chkMa.Checked = True
        Else
            chkMa.Checked = False
        End If
        If pList(0).Within = "1" Then
            chkWi.Checked = True
        Else
            chkWi.Checked = False
        End If
        If pList(0).Anest = "1" Then
            chkAn.Checked = True
        Else
            chkAn.Checked = False
        End If
        If pList(0).After = "1" Then
            chkAf.Checked = True
        Else
            chkAf.Checked = False
        End If
        ' The Yes/No options are only set while the autopsy box is checked. When it is not, both
        ' are unchecked and disabled; this branch is the only place here that changes their
        ' Enabled state.
        If pList(0).Autopsy = "1" Then
            chkAu.Checked = True
            If pList(0).YesNoAnswer = "1" Then
                optYes.Checked = True
            Else
                optNo.Checked = True
            End If
        Else
            chkAu.Checked = False
            optYes.Checked = False
            optNo.Checked = False
            optYes.Enabled = False
            optNo.Enabled = False
        End If

        If pList(0).Folymd <> "" Then
            If Strings.Left(pList(0).Folymd, 4) <> "0001" Then
                YY = Val(Strings.Left(fol, 4))
                MM = Val(Strings.Mid(fol, 5, 2))
                DD = Val(Strings.Mid(fol, 7, 2))
                dteFolymd.DateTime = New System.DateTime(YY, MM, DD)
            Else
                dteFolymd.EditValue = Nothing
            End If
        End If

        If pList(0).Recymd <> "" Then
            If Strings.Left(pList(0).Recymd, 4) <> "0001" Then
                YY = Val(Strings.Left(rec, 4))
                MM = Val(Strings.Mid(rec, 5, 2))
                DD = Val(Strings.Mid(rec, 7, 2))
                dteRecymd.DateTime = New System.DateTime(YY, MM, DD)
            Else
                dteRecymd.EditValue = Nothing
            End If
        End If

        ' Staff and ResultRecord overwrite the boxes only when non-empty, so the current user's ID
        ' placed by Init stays as the staff default.
        If pList(0).Staff <> "" Then txtStaf.Text = pList(0).Staff
        If pList(0).ResultRecord <> "" Then txtRra.Text = pList(0).ResultRecord
    End Sub
    ''' <summary>
    ''' Delegates history loading to _view, which fills the SvHis grid from the given model.
    ''' </summary>
    Private Sub HistoryLoad(_EMRSsAadModel As EMRSsAadModel)
        Call _view.HistoryLoad(_EMRSsAadModel, SvHis)
    End Sub
    ''' <summary>
    ''' Resets the record section to defaults. With InitAll it also blanks the patient header and
    ''' guardian boxes, while the default False, as used by Cancel, keeps them.
    ''' </summary>
    Private Sub Init(Optional InitAll As Boolean = False)
        Dim i As Integer
        Dim zYY1 As Double
        Dim zMM1, zDD1 As Double

        If InitAll = True Then
            txtChart.Text = ""
            UsageComboBox.Text = ""
            txtSuname.Text = ""
            txtGender.Text = ""
            txtAge.Text = ""
            txtTel.Text = ""
            TreatmentComboBox.Text = ""
            ReVisitCheckBox.Checked = False
            txtBs.Text = ""
            txtJuso.Text = ""
            AdmissionDateEdit.EditValue = Nothing
            TeDateEdit.EditValue = Nothing
            txtIlsu.Text = ""
            ReferralDate1.EditValue = Nothing
            ReferralDate2.EditValue = Nothing
            cmbJunjin1.Text = ""
            cmbJunjin2.Text = ""
            txtBoName.Text = ""
            txtBoJuso.Text = ""
            txtBoTel.Text = ""
        End If
        ' Setting Auto to 0 and the visit date to today gives a fresh record its defaults.
        ' pRecordSetting overwrites the visit date only when a saved one exists.
        _SSAADModel.Auto = 0
        VisitDateEdit.EditValue = Date.Now

        ' An empty admission date triggers the lookup. A numeric value, meaning compact digits, is
        ' reformatted as dashed: Format with "0000-00-00" turns YYYYMMDD into "YYYY-MM-DD". An
        ' already dashed string is not numeric, so it skips this branch, and the admission and
        ' discharge editors are left as they are.
        If _SSAADModel.AdmissionDate = "" Then
            _view.ibYmdSeek(_SSAADModel.pChart, _SSAADModel.AdmissionDate, _SSAADModel.DischargeDate, _SSAADModel.BirthDate)
        ElseIf (Strings.Left(_SSAADModel.AdmissionDate, 4) <> "0001") AndAlso IsNumeric(_SSAADModel.AdmissionDate) Then
            _SSAADModel.AdmissionDate = Format(Val(_SSAADModel.AdmissionDate), "0000-00-00")
            zYY1 = Val(Strings.Left(_SSAADModel.AdmissionDate, 4))
            zMM1 = Val(Strings.Mid(_SSAADModel.AdmissionDate, 6, 2))
            zDD1 = Val(Strings.Mid(_SSAADModel.AdmissionDate, 9, 2))
            txtBs.Text = _SSAADModel.BirthDate
            AdmissionDateEdit.DateTime = New System.DateTime(zYY1, zMM1, zDD1)

            ' Derives the discharge date as pSetting does: compact today's date in, compact
            ' yyyyMMdd out, and an empty result clears the editor.
            Dim TeY As String = _view.GetDischargeDate(Date.Now.ToString("yyyyMMdd"), _SSAADModel)

            If TeY <> "" Then
                TeDateEdit.DateTime = New System.DateTime(Val(Strings.Left(TeY, 4)), Val(Mid(TeY, 5, 2)), Val(Mid(TeY, 7, 2)))
            Else
                TeDateEdit.EditValue = Nothing
                TeY = ""
            End If
        End If

        ' Setting RowCount to 0 before the target count discards earlier rows and their cells, so
        ' the grid restarts with six blank rows of height 20. pRecordSetting writes into rows 0 to
        ' 5.
        SvSk.RowCount = 0
        SvSk.RowCount = 6
        For i = 0 To 5
            SvSk.Rows(i).Height = 20
        Next
        ' SvYs is rebuilt the same way with the two rows that pRecordSetting fills.
        SvYs.RowCount = 0
        SvYs.RowCount = 2
        For i = 0 To 1
            SvYs.Rows(i).Height = 20
        Next
        chkRe.Checked = False
        chkIm.Checked = False
        chkNoIm.Checked = False
        chkNoTr.Checked = False
        chkDiAg.Checked = False
        chkDiMo.Checked = False
        chkInHo.Checked = False
        chkPoin.Checked = False
        chkInAd.Checked = False
        chkUn.Checked = False
        chkOv.Checked = False
        chkNe.Checked = False
        chkMa.Checked = False
        chkWi.Checked = False
        chkAn.Checked = False
        chkAf.Checked = False
        chkAu.Checked = False
        optYes.Checked = False
        optNo.Checked = False
        dteFolymd.EditValue = Nothing
        dteRecymd.EditValue = Nothing
        ' The staff box defaults to the current user's ID rather than being blanked.
        txtStaf.Text = sUsrR.ID
        txtRra.Text = ""
    End Sub
    ''' <summary>
    ''' Fills the clicked SvSk row from a search in a class loaded at run time by DllReflection.
    ''' Because the object is typed Object, SkSearch is bound late. Seek and Myung are read after
    ''' the call, and the row changes only when Seek comes back non-empty.
    ''' </summary>
    Private Sub sprSk_ButtonClicked(sender As Object, e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles sprSk.ButtonClicked
        Dim sysadCls As Object
        sysadCls = DllReflection("cspSeek.dll", "clsSeek")
        Dim Seek As String = ""
        Dim Myung As String = ""
        Dim HorY As String = ""
        ' The search mode passed to SkSearch is "H" when the model's Hanbang flag is set and "Y"
        ' otherwise.
        If _SSAADModel.Hanbang = True Then
            HorY = "H"
        Else
            HorY = "Y"
        End If

        sysadCls.SkSearch(WSREC, myCon, HorY, Seek, Myung)
        If Seek <> "" Then
            CellX(SvSk, e.Row, "명칭").Value = Myung
            CellX(SvSk, e.Row, "코드").Value = Seek
        End If
    End Sub
    ''' <summary>
    ''' Fills the clicked SvYs row from a modal frmDnTpSave dialog. Code and Myung are read after
    ''' ShowDialog returns and before Dispose, and an empty Code leaves the row unchanged.
    ''' </summary>
    Private Sub sprYs_ButtonClicked(sender As Object, e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles sprYs.ButtonClicked
        Dim cDn As New frmDnTpSave()
        cDn.CurrentUser = sUsrR
        cDn.ShowDialog()
        If cDn.Code <> "" Then
            CellX(SvYs, e.Row, "명칭").Value = cDn.Myung
            CellX(SvYs, e.Row, "코드").Value = cDn.Code
        End If
        cDn.Dispose()
        cDn = Nothing

    End Sub
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' Init runs with InitAll False, so the patient header stays while the record section
        ' returns to its defaults.
        Init()
    End Sub
    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        ' Disposing the form closes it and releases its controls.
        Me.Dispose()
    End Sub
End Class
