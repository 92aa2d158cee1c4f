Imports pelnodexModCommon
Imports pelnodexModComSpread
Imports pelnodexCalculateStructure
Imports FarPoint.Win.Spread
Imports MySql.Data.MySqlClient

' The parts of the hotkey editor that the first commit calls but does not hold: the start, the designer items no field
' declares, the tab and button panels (pnl1/pnl2) and their list, and the handlers of the tab/button boxes and grids.
Partial Public Class frmHotKey
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' The right-click handler of the order grid shows cms_HanbangYaksuga when Hanbang is True, and
    ''' ctmsYaksuga otherwise, but only while dialysis orders are in use.
    ''' </summary>
    Friend WithEvents cms_HanbangYaksuga As ContextMenuStrip
    Friend WithEvents 처방경혈선택추가 As ToolStripMenuItem
    Friend WithEvents 처방경혈선택추가2 As ToolStripMenuItem
    Friend WithEvents 준용명칭등록ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ctmsYaksuga As ContextMenuStrip
    Friend WithEvents 투석실입력 As ToolStripMenuItem
    Friend WithEvents 투석실입력취소 As ToolStripMenuItem

    ''' <param name="Hanbang">True: Korean-medicine hotkeys, False: western. CurrentUser is set by the caller before Show.</param>
    Public Sub New(Hanbang As Boolean)
        InitializeComponent()
        ' This is set after InitializeComponent and before Load runs. Load reads it to pick the
        ' visible columns, and every hotkey query passes it, through Hb, to keep Korean-medicine
        ' and western rows apart.
        Me.Hanbang = Hanbang
    End Sub

    ''' <summary>
    ''' A new instance is built on every read, so it carries the tab and button selected at that
    ''' moment.
    ''' </summary>
    Private ReadOnly Property modSql As modSql
        Get
            Return New modSql(CurrentUser.ID, Selection.Tab, Selection.Button, Hanbang)
        End Get
    End Property

    ''' <summary>
    ''' Herbal prescription rows live on the same sheet as the orders, under a second name.
    ''' </summary>
    Private ReadOnly Property ChoepSheet As SheetView
        Get
            Return spr약수가.Sheets(0)
        End Get
    End Property

    ''' <summary>
    ''' This is recomputed on each read. HChoepDataViewer1_Selected grows the sheet by one row
    ''' first, so this row always exists when it is written.
    ''' </summary>
    Private ReadOnly Property NextRow As Integer
        Get
            Return ChoepSheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
        End Get
    End Property

    ''' <summary>
    ''' The text "1" or "0" is what hot_hanbang and hotl_hanbang hold.
    ''' </summary>
    Private Function Hb() As String
        Return If(Hanbang, "1", "0")
    End Function

    ''' <summary>
    ''' Order matters here. hkData and both tables come first, then columns and lists. FormLoadChk
    ''' is set last, so the tab-change and chkChongtoFix handlers do nothing while setup runs.
    ''' </summary>
    Private Sub frmHotKey_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        hkData = New HotkeyData(CurrentUser.ID, Hanbang)
        TableCreate(myCon, "", WSREC.DBDir, "hotkey")
        TableCreate(myCon, "", WSREC.DBDir, "hotkeylist")
        With spr약수가.Sheets(0)
            ' Acupuncture and acupoint columns show only in Korean-medicine mode. The dose-limit
            ' columns show only in western mode, and the substitute-name column follows Hanbang.
            .Columns(.Columns("침술").Index, .Columns("혈3").Index).Visible = Hanbang
            .Columns(.Columns("1회용량").Index, .Columns("1일최대사용량").Index).Visible = Not Hanbang
            .Columns(.Columns("준용산술").Index).Visible = Hanbang
        End With
        tabi첩약.Visible = Hanbang
        ' The order tab's list is loaded here because the tab-change handler ignores events until
        ' FormLoadChk is True.
        UserYsSearch1.ListLoad(Format(Date.Now, "yyyyMMdd"), Hanbang)
        ListLoad_Hotkey2()
        FormLoadChk = True
    End Sub

    ' The tabs in pnl1 and the selected tab's buttons in pnl2, stacked as ControlMoving lays them out.
    Private Sub ListLoad_Hotkey2()
        ' Both panels are rebuilt from scratch on each call. A record with an empty Button is a
        ' tab and goes to pnl1. A button goes to pnl2 only if it belongs to Selection.Tab, so with
        ' no tab selected pnl2 stays empty.
        pnl1.Controls.Clear()
        pnl2.Controls.Clear()
        For Each hotR In clsHotKey.GetHotkeyList(CurrentUser.ID, Hanbang, "")
            If hotR.Button = "" Then
                AddHotkeyButton(pnl1, hotR)
            ElseIf hotR.Tab = Selection.Tab Then
                AddHotkeyButton(pnl2, hotR)
            End If
        Next
    End Sub

    Private Sub AddHotkeyButton(pnl As Panel, hotR As clsHotKey.HotkeyRecord)
        ' Buttons are stacked 26 pixels apart. For example, a panel already holding two controls
        ' places the new one at Top 57.
        Dim btn As New myButton With {.Text = If(hotR.Button = "", hotR.Tab, hotR.Button), .hotR = hotR, .Left = 5, .Top = pnl.Controls.Count * 26 + 5,
            .ForeColor = ColorFromArgb_Str(hotR.ForeColor), .BackColor = ColorFromArgb_Str(hotR.BackColor)}
        ' For a tab record the button comparison is "" against "", so only the tab name decides.
        ' For a button record it must also match Selection.Button, so the selected tab and
        ' selected button both show in bold.
        If hotR.Tab = Selection.Tab AndAlso hotR.Button = If(hotR.Button = "", "", Selection.Button) Then btn.Font = New Font(btn.Font, FontStyle.Bold)
        pnl.Controls.Add(btn)
        ' ControlMoving gets the panel, the button, the mode and the user ID. No reference to it
        ' is kept here.
        Dim moving As New ControlMoving(pnl, btn, Hanbang, CurrentUser.ID)
        AddHandler btn.Click, AddressOf HotkeyButton_Click
        AddHandler btn.MouseUp, AddressOf HotkeyButton_MouseUp
    End Sub

    ''' <summary>
    ''' A tab click sets Selection.Button to "" and empties the grids. A button click loads its
    ''' colors, detail flag and list. Both then rebuild the panels to move the bold and show the
    ''' tab's buttons.
    ''' </summary>
    Private Sub HotkeyButton_Click(sender As Object, e As EventArgs)
        Dim hotR As clsHotKey.HotkeyRecord = CType(sender, myButton).hotR
        Selection.Tab = hotR.Tab
        Selection.Button = hotR.Button
        txt1_tab.Text = hotR.Tab
        txt2_item.Text = hotR.Button
        If hotR.Button = "" Then
            SebuClear()
        Else
            cpFont.SelectedColor = ColorFromArgb_Str(hotR.ForeColor)
            cpBack.SelectedColor = ColorFromArgb_Str(hotR.BackColor)
            chk2_세부항목만표시.Checked = (hotR.Details = "1")
            ListLoad_HotkeyList()
            ' This must follow ListLoad_HotkeyList, whose SebuClear unchecks the box. Because
            ' FormLoadChk is already True, checking it here also runs chkChongtoFix_CheckedChanged
            ' over the rows just loaded.
            HotKeyChongtoFixSeek(CurrentUser.ID, Selection.Tab, Selection.Button, Hb())
        End If
        ListLoad_Hotkey2()
    End Sub

    Private Sub HotkeyButton_MouseUp(sender As Object, e As MouseEventArgs)
        If e.Button <> MouseButtons.Right Then Return
        ' The menu's Tag carries the clicked record, so the menu handlers know which tab or button
        ' was chosen.
        TagMenu.Tag = CType(sender, myButton).hotR
        TagMenu.Show(CType(sender, Control), e.Location)
    End Sub

    ' The selected button's saved list into the two grids.
    Private Sub ListLoad_HotkeyList()
        ' Rows come in hotl_seq order. Diagnoses fill spr상병 with their own counter, and everything
        ' else fills the order grid. For example, order, diagnosis, order lands in order rows 0
        ' and 1 and diagnosis row 0.
        SebuClear()
        Dim dt = My_SELECT(myCon, "SELECT * FROM hotkeylist WHERE hotl_id = @i AND hotl_tab = @t AND hotl_button = @b AND hotl_hanbang = @h ORDER BY hotl_seq", WSREC.DBDir,
                           New MySqlParameter("@i", CurrentUser.ID), New MySqlParameter("@t", Selection.Tab), New MySqlParameter("@b", Selection.Button), New MySqlParameter("@h", Hb()))
        Dim ysRow As Integer = 0, skRow As Integer = 0
        For Each dr As DataRow In dt.Rows
            Dim rec = clsHotKey.HotkeyList_Read(dr)
            If rec.Gubun = "상병" Then
                Dim sv = spr상병.Sheets(0)
                If skRow >= sv.RowCount Then sv.RowCount += 10
                CellX(sv, skRow, "코드").Value = rec.Code
                CellX(sv, skRow, "명칭").Value = rec.Myung
                CellX(sv, skRow, "영문명칭").Value = rec.EngMyung
                ' This runs after the code is written, because SetCellType reads the code cell to
                ' build the name variant list.
                SetCellType(skRow)
                skRow += 1
                Continue For
            End If
            If ysRow >= ChoepSheet.RowCount Then ChoepSheet.RowCount += 10
            If rec.Gubun = "첩약" Then
                InputHCheop(ysRow, rec.Code, rec.Myung)
            Else
                ' Val turns empty or non-numeric counts into 0, which SetSheetViewValues then
                ' stores as 1. For example, a saved Haesu of "" shows as 1.
                SetSheetViewValues(ysRow, New clsCalculateStructure.jyRecord With {.ysCode = rec.Code, .Myung = rec.Myung, .Gu = rec.Gu, .Wecode = rec.weCode,
                    .Ilto = Val(rec.ilto), .Haesu = Val(rec.Haesu), .Chongto = Val(rec.Chongto), .Yongbup = rec.Yongbup, .Chamgo = rec.Chamgo, .Chim = rec.Chim,
                    .Hyul1 = rec.Hyul1, .Hyul2 = rec.Hyul2, .Hyul3 = rec.Hyul3, .JunyongMyung = rec.Junyong, .JGubun = rec.Jgubun, .HotkeyChontoFix = dr("hotl_chongtofix") & ""})
                CellX(ChoepSheet, ysRow, "1회용량").Value = rec.oneDose
                CellX(ChoepSheet, ysRow, "최소투여간격").Value = rec.interval
                ' A zero maximum leaves the cell blank instead of showing 0.
                If rec.maxHaesu > 0 Then CellX(ChoepSheet, ysRow, "1일최대사용량").Value = rec.maxHaesu
                CellX(ChoepSheet, ysRow, "Type").Value = rec.Gubun
                ' Rows with Gu "M" get the whole row shaded across every column.
                If rec.Gu = "M" Then ChoepSheet.Cells(ysRow, 0, ysRow, ChoepSheet.ColumnCount - 1).BackColor = Color.FromArgb(255, 224, 192)
                ' A saved dialysis order gets the same 예 color that the 투석실입력 menu item sets.
                If rec.Jgubun = "di" Then CellX(ChoepSheet, ysRow, "예").BackColor = ClickColor.ToosukOrder
            End If
            ysRow += 1
        Next
        dt.Dispose()
    End Sub

    ' No tab or button chosen.
    Private Sub SelClear()
        ' With an empty selection, the rebuild shows no buttons in pnl2 and no bold entry.
        Selection = New SelectedRecord With {.Tab = "", .Button = ""}
        txt1_tab.Text = ""
        txt2_item.Text = ""
        cpFont.SelectedColor = Color.Empty
        cpBack.SelectedColor = Color.Empty
        chk2_세부항목만표시.Checked = False
        ListLoad_Hotkey2()
    End Sub

    ' Both grids emptied.
    Private Sub SebuClear()
        ' Dropping to zero rows and restoring the count leaves the same number of rows with no
        ' values, locks or colors from before, including rows locked by InputHCheop.
        For Each sv In {spr약수가.Sheets(0), spr상병.Sheets(0)}
            Dim n As Integer = sv.RowCount
            sv.RowCount = 0
            sv.RowCount = n
        Next
        ' This fires chkChongtoFix_CheckedChanged only after the grids are already empty.
        chkChongtoFix.Checked = False
    End Sub

    Private Sub btn1_추가_Click(sender As Object, e As EventArgs) Handles btn1_추가.Click
        Dim tabName As String = Trim(txt1_tab.Text)
        If tabName = "" Then
            Msg("탭 이름을 입력하세요.")
            Return
        End If
        If hkData.Exists(tabName) Then
            Msg($"`{tabName}`탭이 이미 존재합니다.")
            Return
        End If
        ' The new tab's hot_seq is one past the highest among this user's tabs in this mode.
        ' IFNULL makes the first tab 1, and tabs at 1 and 3 give 4.
        DpExecute(myCon, "INSERT INTO hotkey (hot_id, hot_tab, hot_button, hot_hanbang, hot_gubun, hot_seq, hot_chongtofix)
            SELECT @Id, @Tab, '', @Hb, '1', IFNULL(MAX(hot_seq), 0) + 1, '0' FROM hotkey WHERE hot_id = @Id AND hot_hanbang = @Hb AND hot_button = ''",
            New With {.Id = CurrentUser.ID, .Tab = tabName, .Hb = Hb()}, WSREC.DBDir)
        txt1_tab.Text = ""
        ListLoad_Hotkey2()
    End Sub

    Private Sub btn1_수정_Click(sender As Object, e As EventArgs) Handles btn1_수정.Click
        Dim tabName As String = Trim(txt1_tab.Text)
        If Selection.Tab = "" Then
            Msg("수정할 탭을 먼저 선택하세요.")
            Return
        End If
        ' An empty name or an unchanged name returns without a message.
        If tabName = "" OrElse tabName = Selection.Tab Then Return
        If hkData.Exists(tabName) Then
            Msg($"`{tabName}`탭이 이미 존재합니다.")
            Return
        End If
        ' Both tables are renamed together so the saved list rows follow the tab. Selection.Tab is
        ' updated afterwards so later queries use the new name.
        DpExecute(myCon, "UPDATE hotkey SET hot_tab = @NewTab WHERE hot_id = @Id AND hot_tab = @Tab AND hot_hanbang = @Hb;
            UPDATE hotkeylist SET hotl_tab = @NewTab WHERE hotl_id = @Id AND hotl_tab = @Tab AND hotl_hanbang = @Hb",
            New With {.Id = CurrentUser.ID, .Tab = Selection.Tab, .NewTab = tabName, .Hb = Hb()}, WSREC.DBDir)
        Selection.Tab = tabName
        ListLoad_Hotkey2()
    End Sub

    Private Sub btn2_추가_Click(sender As Object, e As EventArgs) Handles btn2_추가.Click
        Dim buttonName As String = Trim(txt2_item.Text)
        If Selection.Tab = "" Then
            Msg("탭을 먼저 선택하세요.")
            Return
        End If
        If buttonName = "" Then
            Msg("버튼 이름을 입력하세요.")
            Return
        End If
        If hkData.Exists(Selection.Tab, buttonName) Then
            Msg($"`{Selection.Tab}`탭에 `{buttonName}`버튼이 이미 존재합니다.")
            Return
        End If
        ' The hot_seq here counts only the buttons of the selected tab. Colors are stored as
        ' ColorText strings, and an unpicked color is "".
        DpExecute(myCon, "INSERT INTO hotkey (hot_id, hot_tab, hot_button, hot_hanbang, hot_gubun, hot_seq, hot_chongtofix, hot_forecolor, hot_backcolor, hot_details)
            SELECT @Id, @Tab, @Btn, @Hb, '2', IFNULL(MAX(hot_seq), 0) + 1, '0', @Fore, @Back, @Details FROM hotkey WHERE hot_id = @Id AND hot_tab = @Tab AND hot_hanbang = @Hb AND hot_button <> ''",
            New With {.Id = CurrentUser.ID, .Tab = Selection.Tab, .Btn = buttonName, .Hb = Hb(), .Fore = ColorText(cpFont.SelectedColor), .Back = ColorText(cpBack.SelectedColor),
                      .Details = If(chk2_세부항목만표시.Checked, "1", "0")}, WSREC.DBDir)
        txt2_item.Text = ""
        ListLoad_Hotkey2()
    End Sub

    Private Sub btn2_수정_Click(sender As Object, e As EventArgs) Handles btn2_수정.Click
        Dim buttonName As String = Trim(txt2_item.Text)
        If Selection.Button = "" Then
            Msg("수정할 버튼을 먼저 선택하세요.")
            Return
        End If
        If buttonName = "" Then Return
        ' The duplicate check is skipped when the name is unchanged, so colors or the detail flag
        ' can be saved alone.
        If buttonName <> Selection.Button AndAlso hkData.Exists(Selection.Tab, buttonName) Then
            Msg($"`{Selection.Tab}`탭에 `{buttonName}`버튼이 이미 존재합니다.")
            Return
        End If
        ' The hotkeylist rows are renamed along with the button so its saved list stays attached.
        DpExecute(myCon, "UPDATE hotkey SET hot_button = @NewBtn, hot_forecolor = @Fore, hot_backcolor = @Back, hot_details = @Details
            WHERE hot_id = @Id AND hot_tab = @Tab AND hot_button = @Btn AND hot_hanbang = @Hb;
            UPDATE hotkeylist SET hotl_button = @NewBtn WHERE hotl_id = @Id AND hotl_tab = @Tab AND hotl_button = @Btn AND hotl_hanbang = @Hb",
            New With {.Id = CurrentUser.ID, .Tab = Selection.Tab, .Btn = Selection.Button, .NewBtn = buttonName, .Hb = Hb(), .Fore = ColorText(cpFont.SelectedColor),
                      .Back = ColorText(cpBack.SelectedColor), .Details = If(chk2_세부항목만표시.Checked, "1", "0")}, WSREC.DBDir)
        Selection.Button = buttonName
        ListLoad_Hotkey2()
    End Sub

    ' A colour as the ARGB number ColorFromArgb_Str reads back; no colour chosen is "".
    Private Shared Function ColorText(c As Color) As String
        ' For example, Color.Red is stored as "-65536".
        Return If(c.IsEmpty, "", CStr(c.ToArgb()))
    End Function

    ' Enter (or Tab) on a typed diagnosis code reads it into its row.
    Private Sub spr상병_DialogKey(sender As Object, e As DialogKeyEventArgs) Handles spr상병.DialogKey
        If e.KeyCode <> Keys.Enter AndAlso e.KeyCode <> Keys.Tab Then Return
        With spr상병.Sheets(0)
            ' This only acts in the 코드 column of an existing row.
            If .ActiveRowIndex < 0 OrElse .ActiveColumnIndex <> .Columns("코드").Index Then Return
            Dim code As String = Trim(.Cells(.ActiveRowIndex, .ActiveColumnIndex).Value & "")
            ' Passing the row makes Insert_sk fill that row, skip it in the duplicate check, and
            ' blank it when the code is unknown or refused.
            If code <> "" Then Insert_sk(code, .ActiveRowIndex)
        End With
    End Sub

    Private Sub spr상병_KeyDown(sender As Object, e As KeyEventArgs) Handles spr상병.KeyDown
        ' Delete removes the whole active row, not just the cell, and e.Handled stops the grid's
        ' own delete.
        If e.KeyCode <> Keys.Delete Then Return
        With spr상병.Sheets(0)
            If .ActiveRowIndex < 0 OrElse .ActiveRowIndex >= .RowCount Then Return
            .RemoveRows(.ActiveRowIndex, 1)
        End With
        e.Handled = True
    End Sub

    ' Enter on a typed order code reads it into its row; Delete removes the row.
    Private Sub spr약수가_KeyDown(sender As Object, e As KeyEventArgs) Handles spr약수가.KeyDown
        With spr약수가.Sheets(0)
            If .ActiveRowIndex < 0 OrElse .ActiveRowIndex >= .RowCount Then Return
            Select Case e.KeyCode
                Case Keys.Enter
                    ' Enter outside the 코드 column is left to the grid.
                    If .ActiveColumnIndex <> .Columns("코드").Index Then Return
                    Dim code As String = Trim(.Cells(.ActiveRowIndex, .ActiveColumnIndex).Value & "")
                    ' The active row is passed as the target for the typed code.
                    If code <> "" Then Insert_ys(code, .ActiveRowIndex)
                Case Keys.Delete
                    .RemoveRows(.ActiveRowIndex, 1)
                    e.Handled = True
            End Select
        End With
    End Sub

    ' The right-click menus: acupoints and substitute name (Korean medicine), dialysis order (western, when in use).
    Private Sub spr약수가_CellClick(sender As Object, e As CellClickEventArgs) Handles spr약수가.CellClick
        ' Left clicks, header clicks and clicks below the rows do nothing.
        If e.Button <> MouseButtons.Right OrElse e.ColumnHeader OrElse e.RowHeader OrElse e.Row < 0 Then Return
        With spr약수가.Sheets(0)
            ' The clicked cell is made active first, because GetHyulIndex and the menu handlers
            ' all read the active row and column.
            .SetActiveCell(e.Row, e.Column)
            ' The item that starts from a later acupoint shows only when the active column is 혈2
            ' or 혈3. The substitute-name item shows only on its own column.
            If Hanbang Then
                처방경혈선택추가2.Visible = GetHyulIndex() > 0
                준용명칭등록ToolStripMenuItem.Visible = (e.Column = .Columns("준용산술").Index)
                cms_HanbangYaksuga.Show(spr약수가, e.X, e.Y)
            ElseIf BaseListR.투석실.투석오더사용여부 Then
                ctmsYaksuga.Show(spr약수가, e.X, e.Y)
            End If
        End With
    End Sub
End Class
