' Fills the form's grids from the search controls and from outside order links. Double-clicks in
' the ys, mc and sk search controls send codes to Insert_ys, Insert_sk or Insert_Jungsang, and
' OrderLink copies a jyRecord into the next empty row of spr약수가 through SetSheetViewValues.
' Insert_sk looks up names in the sk or hsk table, depending on Hanbang, and writes them into
' spr상병. SetCellType then turns the 명칭 cell into a combo box when sknames holds several names for
' the newest date. Context-menu handlers edit the active spr약수가 row in place, and the tab-change
' and chkChongtoFix handlers do nothing while FormLoadChk is False.
Imports pelnodexControls
Imports pelnodexModCommon
Imports pelnodexModComSpread
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon.ClickColor

Partial Public Class frmHotKey
    Inherits DevExpress.XtraEditors.XtraForm
    Implements pelnodexModCommon.OrderLink.IOrderLink

    ''' <summary>
    ''' While this is False, tab changes load no search lists and chkChongtoFix changes leave the
    ''' grid untouched.
    ''' </summary>
    Private FormLoadChk As Boolean

    ''' <summary>
    ''' Declared WithEvents so HChoepDataViewer1_Selected can handle its Selected event; its list is
    ''' loaded when tabi첩약 becomes selected.
    ''' </summary>
    Friend WithEvents HChoepDataViewer1 As HChoepDataViewer

    ''' <summary>
    ''' Adds an sk code to spr상병, or fills row tRow in place when one is given. If the lookup finds
    ''' the code, the code and both names are written. If it finds nothing and tRow was given, that
    ''' row's code is cleared; with tRow = -1 nothing is added.
    ''' </summary>
    Private Sub Insert_sk(skCode As String, Optional tRow As Integer = -1)
        ''상병
        With spr상병.Sheets(0)

            Dim lastRow = .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
            Dim i As Integer = 0
            For i = 0 To lastRow
                Dim Code As String = Trim(.Cells(i, .Columns("코드").Index).Value)
                ' Skips the target row itself, so re-entering a code in the same row does not
                ' count as a duplicate.
                If i = tRow Then Continue For
                ' Codes are compared ignoring dots and case, so A01.0 matches a010; the user may
                ' still accept the duplicate.
                If UCase(Replace(Code, ".", "")) = UCase(Replace(skCode, ".", "")) Then
                    If modCommon.Msg("`" + skCode + "` 코드는 이미 등록되어있습니다. 그래도 추가하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then
                        ' Declining clears the typed code from the target row so the grid does not
                        ' keep a code whose names were never looked up.
                        If tRow > -1 Then
                            .Cells(tRow, .Columns("코드").Index).Value = Nothing
                        End If
                        Return
                    End If
                End If
            Next


            ' Hanbang picks the hsk table instead of sk; both are queried with the same column
            ' names.
            Dim ClassName As String = If(Hanbang, "hsk", "sk")
            Dim SqlQuery As String = " SELECT sk_kormyung, sk_engmyung FROM " + ClassName
            SqlQuery += " WHERE sk_code = '" + MySqlHelper.EscapeString(skCode & "") + "' "
            ' Only entries effective on or before today count, and ordering by sk_ymd descending
            ' puts the most recent in row 0, the only row read.
            SqlQuery += " AND sk_ymd <= '" + Format(Date.Now, "yyyyMMdd") + "' "
            SqlQuery += " ORDER BY sk_ymd DESC "

            Dim sdt As DataTable = modCommon.My_SELECT(modCommon.myCon, SqlQuery, modCommon.WSREC.DBDir)
            If sdt.Rows.Count > 0 Then
                If tRow = -1 Then
                    ' With no target row the code goes just below the last row holding data, e.g.
                    ' last data row 4 gives row 5.
                    tRow = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
                End If
                ' Grows the sheet in blocks of ten when the target row falls past the end.
                If tRow >= .RowCount Then
                    .RowCount += 10
                End If
                .Cells(tRow, .Columns("코드").Index).Value = skCode
                .Cells(tRow, .Columns("명칭").Index).Value = Trim(sdt.Rows(0)("sk_kormyung") & "")
                .Cells(tRow, .Columns("영문명칭").Index).Value = Trim(sdt.Rows(0)("sk_engmyung") & "")
            ElseIf tRow > -1 Then
                .Cells(tRow, .Columns("코드").Index).Value = Nothing
            End If
            sdt.Dispose()
            ' After a full loop i equals lastRow + 1, the row an appended code lands in.
            SetCellType(i)
        End With
    End Sub
    ''' <summary>
    ''' Sets the 명칭 cell type for one row from its dot-stripped code and today's date. An empty
    ''' sheet or blank code returns before any lookup. A Nothing result from GetCellType is assigned
    ''' as is.
    ''' </summary>
    Private Sub SetCellType(row As Integer)
        With spr상병.Sheets(0)
            If .RowCount = 0 Then Return
            Dim Code As String = Trim(.Cells(row, .Columns("코드").Index).Value).Replace(".", "")
            If Code = "" Then Return
            Dim myung As String = Date.Now.ToString("yyyyMMdd")
            .Cells(row, .Columns("명칭").Index).CellType = GetCellType(Code, myung)
        End With
    End Sub
    ''' <summary>
    ''' Builds the name choices for a 명칭 cell from sknames. Only rows sharing the newest skn_ymd on
    ''' or before Ymd are used, in skn_ilyun order, behind a leading empty item. Setup84 set to Y
    ''' selects English names; any other value selects Korean.
    ''' </summary>
    Public Function GetCellType(Code As String, Ymd As String) As BaseCellType
        With spr상병.Sheets(0)
            Dim preYmd As String = ""
            Dim myung As String

            Dim rst As New List(Of String)
            rst.Add("")

            Dim SqlQuery As String = String.Format(" 
SELECT skn_code, skn_ymd, skn_kormyung, skn_engmyung FROM sknames 
WHERE skn_code = '{0}' 
AND skn_ymd <= '{1}' 
ORDER BY skn_ymd DESC, skn_ilyun ASC ", MySqlHelper.EscapeString(Replace(Code, ".", "") & ""), MySqlHelper.EscapeString(Ymd & ""))
            Dim dt = modCommon.My_SELECT(modCommon.myCon, SqlQuery, modCommon.WSREC.DBDir)
            ' With fewer than two rows there is no choice to offer, so Nothing is returned and no
            ' combo box is built.
            If dt.Rows.Count < 2 Then
                dt.Dispose()
                Return Nothing
            End If

            For Each dr As DataRow In dt.Rows
                Dim curYmd = Trim(dr("skn_ymd") & "")
                ' preYmd starts blank, so the first row always sets it; the loop stops at the
                ' first row with an older date, e.g. ymd values A, A, B keep the first two names.
                If (Trim(preYmd) <> "") And (Trim(curYmd) <> Trim(preYmd)) Then Exit For
                preYmd = Trim(curYmd)
                If UCase(Trim(WSREC.Setup84)) = "Y" Then
                    myung = Trim(dr("skn_engmyung") & "")
                Else
                    myung = Trim(dr("skn_kormyung") & "")
                End If
                rst.Add(myung)
            Next
            If rst.Count = 1 Then
                Return New TextCellType
            Else
                ' Editable lets the user type a name not in the list, and the blank first item
                ' allows choosing none.
                Dim CellType1 As ComboBoxCellType = New ComboBoxCellType With {
                    .Editable = True,
                    .Items = rst.ToArray,
                    .ListWidth = 250
                }
                Return CellType1
            End If
        End With
    End Function
    ''' <summary>
    ''' Appends only a name, with no code, in the row after the last data row of spr약수가, growing the
    ''' sheet by ten rows when needed.
    ''' </summary>
    Private Sub Insert_Jungsang(Myung As String)
        ''약수가
        Dim sv = spr약수가.Sheets(0)
        Dim lastRow As Integer = sv.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
        If lastRow >= sv.RowCount Then
            sv.RowCount += 10
        End If
        sv.Cells(lastRow, sv.Columns("명칭").Index).Value = Myung

    End Sub

    Private Sub UserYsSearch1_CellDoubleClick(ys As UserYsSearch.ysStruct) Handles UserYsSearch1.CellDoubleClick
        Insert_ys(ys.Code, -1, Nothing)
    End Sub

    Private Sub UserMcSearch1_CellDoubleClick(mc As UserMcSearch.mcStruct) Handles UserMcSearch1.CellDoubleClick
        ' DataGubun routes the item: 약수가 and 묶음 go to Insert_ys with the whole struct, 상병 is
        ' appended through Insert_sk, 증상 adds only its name, and other values are ignored.
        Select Case mc.DataGubun
            Case "약수가", "묶음"
                Insert_ys(mc.Code, -1, mc)
            Case "상병"
                Insert_sk(mc.Code)
            Case "증상"
                Insert_Jungsang(mc.Myung)
            Case Else
                Return
        End Select
    End Sub

    Private Sub UserSkSearch1_CellDoubleClick(sk As UserSkSearch.skStruct) Handles UserSkSearch1.CellDoubleClick
        Insert_sk(sk.Code)
    End Sub


    Private Sub btn종료_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnTop_취소_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        SelClear()
        SebuClear()
    End Sub

    Private Sub btnTop_다른사용자설정가져오기_Click(sender As Object, e As EventArgs) Handles btnImportSettings.Click
        Dim fr As New frmHotKey_Bring(CurrentUser.ID, Hanbang)
        fr.SetTab = Selection.Tab
        fr.ShowDialog()
        ' Reuses the Cancel handler to clear the form after the import dialog closes.
        btnCancel.PerformClick()
    End Sub

    Private Sub btnTop_출력_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        Dim fr As New frmHotKey_Print(CurrentUser.ID, Hanbang)
        ' If the print form is already disposed once constructed, nothing is shown.
        If fr.IsDisposed Then Return
        fr.Show()
    End Sub

    Private Sub tab약수가_SelectedTabChanged(sender As Object, e As DevComponents.DotNetBar.TabStripTabChangedEventArgs) Handles tab약수가.SelectedTabChanged
        ' Search lists load per tab when the tab is selected, each with today's date and the
        ' Hanbang flag.
        If Not FormLoadChk Then Return
        Select Case True
            Case tabi약수가.IsSelected
                UserYsSearch1.ListLoad(Format(Date.Now, "yyyyMMdd"), Hanbang)
            Case tabi상병.IsSelected
                UserSkSearch1.ListLoad(Format(Date.Now, "yyyyMMdd"), Hanbang, 0)
            Case tabi묶음.IsSelected
                UserMcSearch1.ListLoad(Format(Date.Now, "yyyyMMdd"), Hanbang)
            Case tabi첩약.IsSelected
                Me.HChoepDataViewer1.LoadList(CurrentUser.ID)
        End Select
    End Sub

    Private Sub btnUp_Click(sender As Object, e As EventArgs) Handles btnUp.Click, btnDown.Click
        ' Both buttons share this handler; comparing the sender's name with btnUp's gives True for
        ' up and False for down.
        Dim dir As Boolean = (sender.Name = btnUp.Name)
        Call modComSpread.SpreadRow_UPandDown(spr약수가.Sheets(0), dir)
    End Sub

    Private Sub spr상병_CellClick(sender As Object, e As CellClickEventArgs) Handles spr상병.CellClick

        ' Refreshes the clicked row's 명칭 cell type so its choices follow sknames as of today.
        SetCellType(e.Row)
    End Sub

    Public Sub OrderLink(jy As pelnodexCalculateStructure.clsCalculateStructure.jyRecord, isHanbang As Boolean) Implements pelnodexModCommon.OrderLink.IOrderLink.OrderLink

        ' Records whose mode differs from this form's Hanbang setting are ignored.
        If Me.Hanbang <> isHanbang Then Return
        With spr약수가.Sheets(0)
            ' The row count is raised before the target row is computed, so the row after the last
            ' data row always exists.
            .RowCount += 1
            Dim row As Integer = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
            SetSheetViewValues(row, jy)
        End With
    End Sub

    ''' <summary>
    ''' Copies a jyRecord into one spr약수가 row; Haesu or Chongto of zero or less is stored as 1. In
    ''' Hanbang mode the hyul codes go into the cell Tags while the cells show names from
    ''' hyulNameSeek, and a non-empty JunyongMyung highlights the 준용산술 cell.
    ''' </summary>
    Private Sub SetSheetViewValues(row As Integer, jy As pelnodexCalculateStructure.clsCalculateStructure.jyRecord)
        With spr약수가.Sheets(0)
            .Cells(row, .Columns("코드").Index).Value = jy.ysCode
            .Cells(row, .Columns("명칭").Index).Value = jy.Myung
            .Cells(row, .Columns("G").Index).Value = jy.Gu
            .Cells(row, .Columns("예").Index).Value = jy.Wecode
            .Cells(row, .Columns("일투").Index).Value = jy.Ilto
            .Cells(row, .Columns("D").Index).Value = If(jy.Haesu <= 0, 1, jy.Haesu)
            .Cells(row, .Columns("총").Index).Value = If(jy.Chongto <= 0, 1, jy.Chongto)
            .Cells(row, .Columns("용법").Index).Value = jy.Yongbup
            .Cells(row, .Columns("참고사항").Index).Value = jy.Chamgo
            .Cells(row, .Columns("jGubun").Index).Value = jy.JGubun
            .Cells(row, .Columns("총투고정").Index).Value = jy.HotkeyChontoFix
            If Me.Hanbang Then
                .Cells(row, .Columns("침술").Index).Value = jy.Chim
                .Cells(row, .Columns("침술").Index).Tag = jy.Chim
                .Cells(row, .Columns("혈1").Index).Tag = jy.Hyul1
                .Cells(row, .Columns("혈2").Index).Tag = jy.Hyul2
                .Cells(row, .Columns("혈3").Index).Tag = jy.Hyul3
                .Cells(row, .Columns("혈1").Index).Value = hyulNameSeek(jy.Hyul1)
                .Cells(row, .Columns("혈2").Index).Value = hyulNameSeek(jy.Hyul2)
                .Cells(row, .Columns("혈3").Index).Value = hyulNameSeek(jy.Hyul3)
                .Cells(row, .Columns("준용산술").Index).Value = jy.JunyongMyung
                If jy.JunyongMyung <> "" Then
                    .Cells(row, .Columns("준용산술").Index).BackColor = Color.DarkCyan
                    .Cells(row, .Columns("준용산술").Index).ForeColor = Color.White
                End If
            End If
        End With
    End Sub
    ''' <summary>
    ''' Locks the row and colors it with HCheopHotkeyColor, so 첩약 entries stand apart and cannot be
    ''' edited in the grid.
    ''' </summary>
    Private Sub InputHCheop(row As Integer, code As String, myung As String)
        ChoepSheet.Rows(row).Locked = True
        ChoepSheet.Rows(row).ForeColor = HCheopHotkeyColor
        CellX(ChoepSheet, row, "코드").Value = code
        CellX(ChoepSheet, row, "명칭").Value = myung
        CellX(ChoepSheet, row, "Type").Value = "첩약"
    End Sub

    Private Sub HChoepDataViewer1_Selected(sender As Object, e As HChopDataSelectedEventArgs) Handles HChoepDataViewer1.Selected

        ' A row is added before writing so the sheet has room for the new entry.
        ChoepSheet.RowCount += 1
        InputHCheop(NextRow, e.Cd.chCode, e.Cd.Myung)
    End Sub

    Private Sub 경혈선택입력ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 처방경혈선택추가.Click
        InputHyul(0)
    End Sub

    Private Sub 경혈선택입력혈2부터ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 처방경혈선택추가2.Click
        ' Starts filling at the hyul column under the cursor rather than at 혈1.
        Dim StartIndex As Integer = GetHyulIndex()
        InputHyul(StartIndex)

    End Sub

    ''' <summary>
    ''' Opens the hyul picker for the active row's code and fills consecutive 혈 columns from 혈(1 +
    ''' sIndex), with names shown and codes kept in Tag. Codes with no matching column are dropped,
    ''' e.g. sIndex 1 with three codes fills 혈2 and 혈3 and skips the third if there is no 혈4.
    ''' </summary>
    Private Sub InputHyul(sIndex As Integer)
        With spr약수가.Sheets(0)
            Dim hyulSelected As String = ""
            Dim lastRow As Integer = .ActiveRowIndex
            Dim ysCode As String = Trim(CellX(spr약수가.Sheets(0), lastRow, "코드").Value)

            ' Nothing is written unless the call returns True and the selection is non-blank.
            If DllReflection("cspSeek.dll", "clsSeek").hyulAdd(WSREC, myCon, ysCode, hyulSelected) AndAlso Trim(hyulSelected) <> "" Then
                ' The picker returns the hyul codes as one tab-separated string.
                Dim sR() As String = Split(hyulSelected, vbTab)
                For i As Integer = 0 To UBound(sR)                '혈자리 값이 넘어온다.
                    Dim hyulName As String = hyulNameSeek(sR(i))  '혈자리 이름 구한다.
                    Dim col = .Columns($"혈{i + 1 + sIndex}")
                    If col Is Nothing Then Continue For
                    Dim cell = CellX(spr약수가.Sheets(0), lastRow, col.Index)
                    cell.Value = hyulName
                    cell.Tag = sR(i)
                Next
            End If
        End With
    End Sub

    ''' <summary>
    ''' Maps the active column to an offset: any column up to and including 혈1 gives 0, 혈2 gives 1,
    ''' 혈3 gives 2, and any other column falls back to 0.
    ''' </summary>
    Private Function GetHyulIndex() As Integer
        With spr약수가.Sheets(0)
            Dim rslt = 0
            Dim idx = .ActiveColumnIndex
            Dim 혈1Index As Integer = .Columns("혈1").Index
            If 0 <= idx AndAlso idx <= 혈1Index Then
                rslt = 0
            ElseIf idx = .Columns("혈2").Index Then
                rslt = 1
            ElseIf idx = .Columns("혈3").Index Then
                rslt = 2
            End If
            Return rslt
        End With
    End Function
    Private Sub 준용명칭등록ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 준용명칭등록ToolStripMenuItem.Click
        With spr약수가.Sheets(0)
            Dim JunyongMyung As String = Trim(.Cells(.ActiveRowIndex, .Columns("준용산술").Index).Value)
            ' The dialog starts from the active row's current 준용산술 name, and whatever it holds
            ' after closing is written back.
            Dim fr As New ComPublic.frmJunYongName
            fr.JunyongMyung = JunyongMyung
            fr.ID = CurrentUser.ID
            fr.ShowDialog()
            Dim rst As String = fr.JunyongMyung

            .Cells(.ActiveRowIndex, .Columns("준용산술").Index).Value = rst
            ' An empty result clears the highlight and restores black text; a non-empty one gets
            ' white on dark cyan.
            .Cells(.ActiveRowIndex, .Columns("준용산술").Index).BackColor =
            If(rst <> "", Color.DarkCyan, Color.Empty)

            .Cells(.ActiveRowIndex, .Columns("준용산술").Index).ForeColor =
            If(rst = "", Color.Black, Color.White)
        End With
    End Sub

    Private Sub 투석실입력_Click(sender As Object, e As EventArgs) Handles 투석실입력.Click
        With spr약수가.Sheets(0)
            ' Marks the active row with jGubun di and colors its 예 cell with
            ' ClickColor.ToosukOrder.
            .Cells(.ActiveRowIndex, .Columns("jGubun").Index).Value = "di"
            .Cells(.ActiveRowIndex, .Columns("예").Index).BackColor =
            ClickColor.ToosukOrder
        End With
    End Sub

    Private Sub 투석실입력취소_Click(sender As Object, e As EventArgs) Handles 투석실입력취소.Click
        With spr약수가.Sheets(0)
            ' The 예 cell gets back the jGubun cell's background, read before the value is cleared.
            Dim BackColor As Color = .Cells(.ActiveRowIndex, .Columns("jGubun").Index).BackColor
            .Cells(.ActiveRowIndex, .Columns("jGubun").Index).Value = ""
            .Cells(.ActiveRowIndex, .Columns("예").Index).BackColor = BackColor
        End With
    End Sub

    ''' <summary>
    ''' Stores the fixed-total flag for the one hotkey identified by user, tab, button and mode. The
    ''' anonymous object's property names match the @ parameters, which is how the values are bound.
    ''' </summary>
    Private Sub HotkeyChongtoSave(Gubun As String, Id As String, Tab As String, Btn As String, Hanbang As String)

        Dim SqlQuery As String = " UPDATE hotkey SET hot_chongtofix = @Gubun
             WHERE hot_id = @Id 
             AND hot_tab = @Tab    
             AND hot_button = @Btn
             AND hot_hanbang = @Hanbang "

        DpExecute(myCon, SqlQuery, New With {Gubun, Id, Tab, Btn, Hanbang}, WSREC.DBDir)
    End Sub

    Private Sub HotKeyChongtoFixSeek(Id As String, Tab As String, Btn As String, Hanbang As String)
        Dim Sql As String =
            " SELECT hot_chongtofix FROM hotkey 
             WHERE hot_id = @Id
             AND hot_tab = @Tab    
             AND hot_button = @Btn
             AND hot_hanbang = @Hanbang"

        Dim result = DpQueryFirst(Of String)(myCon, Sql, New With {Id, Tab, Btn, Hanbang}, WSREC.DBDir)
        ' An empty result leaves the box unchecked.
        If result.Count > 0 Then
            chkChongtoFix.Checked = result(0) = "1"
        Else
            chkChongtoFix.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Checking sets every blank or 0 총투고정 cell, from row 0 to the last data row, to 1; unchecking
    ''' turns every 1 back to 0. Other values are left alone in both directions.
    ''' </summary>
    Private Sub chkChongtoFix_CheckedChanged(sender As Object, e As EventArgs) Handles chkChongtoFix.CheckedChanged
        If Not FormLoadChk Then Return

        With spr약수가.Sheets(0)
            If chkChongtoFix.Checked Then
                Dim lastRow = .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                For idx = 0 To lastRow
                    If CellX(spr약수가.Sheets(0), idx, "총투고정").Value = "" Or
                            CellX(spr약수가.Sheets(0), idx, "총투고정").Value = "0" Then
                        CellX(spr약수가.Sheets(0), idx, "총투고정").Value = "1"
                    End If
                Next
            Else
                Dim lastRow = .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                For idx = 0 To lastRow
                    If CellX(spr약수가.Sheets(0), idx, "총투고정").Value = "1" Then
                        CellX(spr약수가.Sheets(0), idx, "총투고정").Value = "0"
                    End If
                Next
            End If
        End With
    End Sub

    ''' <summary>
    ''' Pairs a tab with a button, the same two keys the hotkey table uses besides user and mode.
    ''' </summary>
    Friend Structure SelectedRecord
        Public Tab As String
        Public Button As String
    End Structure
End Class
