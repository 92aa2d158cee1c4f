''' <summary>
''' Lets the user tick any of options A to G for one item, with a free-text reason for F and G, and
''' writes the choice as a row in the calling consultation form's grid. ChamgoLoad must run first:
''' it keeps the record and the grid form, shows the item name, reads the stored value and ticks the
''' matching boxes. btnSave_Click rebuilds a nine-field slash-separated value, checks it, then
''' updates or appends the grid row keyed "JT018" with Dup 0. Added tells the caller whether a save
''' happened, since both buttons close the form.
''' </summary>
Public Class frmChamgoAdd
    Public Added As Boolean

    Public mUsrR As pelnodexVarSetup.clsVarSetup.userRecord = Nothing
    Public Public_Main As New Object
    Public JR As New pelnodexCalculateStructure.clsCalculateStructure.jrRecord
    Public DbName As String = ""
    Public JCTABLE As String = ""

    ''' <summary>
    ''' Set only in ChamgoLoad; spCodeSeek and btnSave_Click use it, so saving before ChamgoLoad has
    ''' run would fail.
    ''' </summary>
    Dim FrmChamgo As ComPublic.frmConsultation

    Public Sub ChamgoLoad(ByVal tjR As pelnodexCalculateStructure.clsCalculateStructure.jrRecord, ByVal tfrmChamgo As ComPublic.frmConsultation, ByVal spCode As String)
        Dim strTemp As String

        JR = tjR 'JinRyo
        FrmChamgo = tfrmChamgo
        ' The name lookup key is "07" followed by spCode, so spCode "JT018" looks up "07JT018".
        txtName.Text = YongbupNameSeek("07" & spCode)

        strTemp = ChamgoRead(spCode)

        ' When nothing is stored, every box stays unchecked.
        If Trim(strTemp) = "" Then Exit Sub
        ChamgoDisplay(strTemp)
    End Sub

    Private Function SqlText(ByVal value As String) As String
        ' EscapeString escapes quote characters so the value can sit inside the single-quoted SQL
        ' literals built below; Nothing becomes an empty literal.
        If value Is Nothing Then Return ""
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(value)
    End Function

    '코드명을 찾아온다-------------------------------------
    Public Function YongbupNameSeek(ByVal Yongbup As String) As String
        Dim RecordSet As DataTable
        Dim strSql As String

        strSql = " SELECT br_myung FROM br "
        strSql = strSql & " WHERE br_code = '" & SqlText(Yongbup) & "' "

        RecordSet = pelnodexModCommon.modCommon.My_SELECT(pelnodexModCommon.modCommon.myCon, strSql, pelnodexModCommon.modCommon.WSREC.DBDir)

        If RecordSet.Rows.Count = 0 Then
            YongbupNameSeek = ""
        Else
            ' Appending "" turns a DBNull field into an empty string before trimming.
            YongbupNameSeek = Trim(RecordSet.Rows(0).Item("br_myung") & "")
        End If
        RecordSet = Nothing
    End Function

    Private Sub ChamgoDisplay(ByVal Chamgo As String)
        Dim tempS() As String

        tempS = Split(Chamgo, "/")
        ' A value with no slash is ignored; "A//C//////" splits into nine parts and ticks A and C.
        If UBound(tempS) > 0 Then
            If UCase(tempS(0)) = "A" Then chkA.Checked = True
            If UCase(tempS(1)) = "B" Then chkB.Checked = True
            If UCase(tempS(2)) = "C" Then chkC.Checked = True
            If UCase(tempS(3)) = "D" Then chkD.Checked = True
            If UCase(tempS(4)) = "E" Then chkE.Checked = True
            ' In a single-line If the colon keeps both statements under the condition, so the
            ' reason text at index 6 is loaded only when the F flag is set.
            If UCase(tempS(5)) = "F" Then chkF.Checked = True : txtF.Text = Trim(tempS(6))
            If UCase(tempS(7)) = "G" Then chkG.Checked = True : txtG.Text = Trim(tempS(8))
        End If
    End Sub

    Private Function ChamgoRead(ByVal spCode As String)
        Dim RecordSet As DataTable
        Dim strSql As String

        ' The table name is JCTABLE followed by the first six characters of JR.Ymd, so each
        ' six-character prefix of the date maps to its own table.
        strSql = " SELECT jc_chamgo FROM " & JCTABLE & Mid(JR.Ymd, 1, 6) & " "
        strSql = strSql & " WHERE jc_saup = '" & SqlText(JR.Saup) & "' "
        strSql = strSql & " AND jc_weibgu = '" & SqlText(JR.Weibgu) & "' "
        strSql = strSql & " AND jc_chart = '" & SqlText(JR.Chart) & "' "
        strSql = strSql & " AND jc_yuhyung = '" & SqlText(JR.Yuhyung) & "' "
        strSql = strSql & " AND jc_ymd = '" & SqlText(JR.Ymd) & "' "
        ' The chgubun, spgubun and jydup filters are fixed; only the first matching row is used.
        strSql = strSql & " AND jc_chgubun = '" & "1" & "' "
        strSql = strSql & " AND jc_spgubun = '" & "2" & "' "
        strSql = strSql & " AND jc_spcode = '" & SqlText(spCode) & "' "
        strSql = strSql & " AND jc_jydup = " & 0 & " "

        ' The database name is DbName followed by the record's Saup value.
        RecordSet = pelnodexModCommon.modCommon.My_SELECT(pelnodexModCommon.modCommon.myCon, strSql, DbName & JR.Saup)

        If RecordSet.Rows.Count = 0 Then
            ChamgoRead = ""
        Else
            ChamgoRead = Trim(RecordSet.Rows(0).Item("jc_chamgo") & "")
        End If
        RecordSet = Nothing
    End Function

    ''' <summary>
    ''' The reason box is usable only while its checkbox is ticked; this also runs when
    ''' ChamgoDisplay ticks the box.
    ''' </summary>
    Private Sub chkF_CheckedChanged(sender As Object, e As EventArgs) Handles chkF.CheckedChanged
        If chkF.Checked = True Then
            txtF.Enabled = True
        Else
            txtF.Enabled = False
        End If
    End Sub

    Private Sub chkG_CheckedChanged(sender As Object, e As EventArgs) Handles chkG.CheckedChanged
        If chkG.Checked = True Then
            txtG.Enabled = True
        Else
            txtG.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Scans from row 0 to the last row holding data and returns the first row whose 분류 matches
    ''' spCode ignoring case and whose Dup is 0, or -1 when none matches.
    ''' </summary>
    Private Function spCodeSeek(ByVal spCode As String) As Integer
        Dim iSeek As Integer = -1
        Dim findStr As String
        Dim findDup As Long
        With FrmChamgo.sprCham1.Sheets(0)
            For i As Integer = 0 To .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                findStr = UCase(.Cells(i, .Columns("분류").Index).Value)
                findDup = Val(.Cells(i, .Columns("Dup").Index).Value)

                If UCase(spCode) = UCase(findStr) And findDup = 0 Then
                    iSeek = i
                    Exit For
                End If
            Next
        End With

        Return iSeek
    End Function

    Private Sub btn_mExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Added = False
        Me.Close()
    End Sub

    Private Sub frmChamgoAdd_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Dim tVals(8) As String
        Dim tempVal As String
        Dim findSpecRow As Long


        tVals(0) = ""
        If chkA.Checked = True Then tVals(0) = "A"
        tVals(1) = ""
        If chkB.Checked = True Then tVals(1) = "B"
        tVals(2) = ""
        If chkC.Checked = True Then tVals(2) = "C"
        tVals(3) = ""
        If chkD.Checked = True Then tVals(3) = "D"
        tVals(4) = ""
        If chkE.Checked = True Then tVals(4) = "E"
        tVals(5) = ""
        tVals(6) = ""
        ' Slashes typed in the reason become full-width slashes, so the joined value keeps exactly
        ' nine fields when split again.
        If chkF.Checked = True Then tVals(5) = "F" : tVals(6) = Replace(pelnodexModCommon.modCommon.GetStr(txtF.Text, 0), "/", "／")
        tVals(7) = ""
        tVals(8) = ""
        If chkG.Checked = True Then tVals(7) = "G" : tVals(8) = Replace(pelnodexModCommon.modCommon.GetStr(txtG.Text, 0), "/", "／")

        ' The reason slots are not tested here because they are filled only together with the F or
        ' G flag.
        If Trim(tVals(0)) = "" And Trim(tVals(1)) = "" And Trim(tVals(2)) = "" And Trim(tVals(3)) = "" And Trim(tVals(4)) = "" And Trim(tVals(5)) = "" And Trim(tVals(7)) = "" Then
            MsgBox("A~G중 하나는 선택하셔야 합니다.!!", MsgBoxStyle.Information, "가 상 의 료 정 보")
            Exit Sub
        End If

        If Trim(tVals(5)) = "F" And Trim(tVals(6)) = "" Then
            MsgBox("F.행위비급여 목록 진료행위 선택시 사유를 입력하셔야 합니다.!!", MsgBoxStyle.Information, "가 상 의 료 정 보")
            Exit Sub
        End If

        If Trim(tVals(7)) = "G" And Trim(tVals(8)) = "" Then
            MsgBox("G.A~F에 해당하지 않는 사유 선택시 사유를 입력하셔야 합니다.!!", MsgBoxStyle.Information, "가 상 의 료 정 보")
            Exit Sub
        End If


        ' The result always has nine fields and eight separators; ticking only B gives
        ' "/B///////".
        tempVal = Join(tVals, "/")
        findSpecRow = spCodeSeek("JT018")
        With FrmChamgo.sprCham1.Sheets(0)
            ' With no existing row, the row after the last one holding data is used, and RowCount
            ' grows to include it.
            If findSpecRow = -1 Then
                findSpecRow = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
                .RowCount = findSpecRow + 1
            End If

            .Cells(findSpecRow, .Columns("분류").Index).Value = "JT018"
            .Cells(findSpecRow, .Columns("약수가코드").Index).Value = ""
            .Cells(findSpecRow, .Columns("Dup").Index).Value = 0
            .Cells(findSpecRow, .Columns("참고사항").Index).Value = tempVal
            .Cells(findSpecRow, .Columns("구분").Index).Value = "2" '처방참고사항
        End With
        ' Added becomes True only after the grid row has been written.
        Added = True
        Me.Close()
    End Sub
End Class
