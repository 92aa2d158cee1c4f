Imports System.Reflection
Imports FarPoint.Win.Spread
Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon
Imports pelnodexVarSetup.clsVarSetup
Imports melriLin

' The prescription hotkeys: the editor (frmHotKey), the import (frmHotKey_Bring, frmHotKeyPreview), the print list and the
' pickers (hotkey bar, frmHotkeyList, frmHotkeyList2). Test users hk7user (own) and hk7src (source of an import).
Public Class HotkeyTests
    Implements IDisposable
    ''' <summary>
    ''' U owns the hotkeys the editor and pickers work on; SRC owns the hotkeys the import screens
    ''' copy from.
    ''' </summary>
    Const U As String = "hk7user", SRC As String = "hk7src"

    Public Sub New()
        ' Dispose runs first to clear hotkey rows left by a run that stopped early. The master
        ' rows below use REPLACE so that seeding them again on every test never fails on an
        ' existing key.
        Dispose()
        ' The member row gives SRC a name, which the print header later shows as 원본의사(hk7src). It
        ' also gives the import grid a row whose ID column is SRC.
        Sql("cs2002", "REPLACE INTO member (user_id, user_name) VALUES (@p0, '원본의사')", SRC)
        Sql("cs2002", "REPLACE INTO sk (sk_code, sk_ymd, sk_kormyung, sk_engmyung) VALUES ('K7A01', '20000101', '감기7', 'cold7')")
        Sql("cs2002", "REPLACE INTO ys (ys_code, ys_kormyung, ys_gu, ys_ilto, ys_haesu, ys_chongto, ys_yongbup) VALUES ('HK7Y1', '해열제7', '1', 1, 3, 3, 'TID')")
        Sql("cs2002", "REPLACE INTO hys (ys_code, ys_kormyung, ys_gu, ys_ilto, ys_haesu, ys_chongto) VALUES ('HK7H1', '침술7', '0', 1, 1, 1)")
        ' mc_etc5 starts empty; saving with the fixed total checked is expected to set it to 1 for
        ' this bundle.
        Sql("cs2002", "REPLACE INTO mc (mc_code, mc_myung, mc_hmcode, mc_jungji, mc_etc5) VALUES ('HK7M1', '감기세트7', '12', '', '')")
        Sql("cs2002", "REPLACE INTO kt (kt_code, kt_myung, kt_kita) VALUES ('1912', '지원실', '')")
        Sql("cs2002", "REPLACE INTO hyul (hy_code, hy_myung) VALUES ('HK7P1', '합곡7'), ('HK7P2', '족삼리7')")
        ' This herbal set belongs to U, so the 첩약 viewer later lists exactly one row for U.
        Sql("cs2002", "REPLACE INTO hchoep (hc_id, hc_code, hc_myung) VALUES (@p0, 'HK7C1', '쌍화탕7')", U)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Only the two test users' hotkey and list rows are removed; the shared master rows stay
        ' for the next test.
        Sql("cs2002", "DELETE FROM hotkey WHERE hot_id IN (@p0, @p1); DELETE FROM hotkeylist WHERE hotl_id IN (@p0, @p1)", U, SRC)
    End Sub

    ' ---- helpers: reach the forms' own members ----
    Private Shared Function Mem(o As Object, name As String) As Object
        Dim t = o.GetType()
        ' DeclaredOnly limits each lookup to one type, and the loop climbs BaseType, so private
        ' members declared on a base class are still found. Without the climb, GetField on the
        ' derived type does not return them. A name found nowhere ends in MissingMemberException.
        Const B = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.DeclaredOnly
        While t IsNot Nothing
            Dim p = t.GetProperty(name, B)
            If p IsNot Nothing Then Return p.GetValue(o)
            Dim fi = t.GetField(name, B)
            If fi IsNot Nothing Then Return fi.GetValue(o)
            t = t.BaseType
        End While
        Throw New MissingMemberException(name)
    End Function

    Private Shared Function Run(o As Object, name As String, ParamArray args() As Object) As Object
        ' This calls private event handlers directly by name, passing the sender and event
        ' arguments the handler expects.
        Return o.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).Invoke(o, args)
    End Function

    Private Shared Function Cnt(sqlText As String, ParamArray values() As Object) As Integer
        Return CInt(Scalar("cs2002", sqlText, values))
    End Function

    Private Shared Function Cell(sv As SheetView, row As Integer, tag As String) As Object
        Return sv.Cells(row, sv.Columns(tag).Index).Value
    End Function

    ' Runs action while the first modal window (not a message box) that opens is handled by pick.
    Private Shared Sub Picking(pick As Action(Of Form), action As Action)
        ' This is a WinForms timer, so Tick runs on the UI thread inside the message loop that
        ' ShowDialog pumps. That lets pick act on the dialog while action is still blocked in it.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   ' Message boxes are skipped so that Answering, not pick,
                                   ' handles them; only the first other modal form is taken.
                                   Dim fm = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.Modal AndAlso x.GetType().Name <> "MessageBoxForm")
                                   If fm Is Nothing Then Return
                                   ' The timer stops before pick runs, so a later tick cannot hand
                                   ' the same dialog to pick a second time.
                                   timer.Stop()
                                   pick(fm)
                               End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Stop()
            timer.Dispose()
        End Try
    End Sub

    Private Shared Sub SeedButton(id As String, tab As String, button As String, Optional hb As String = "0", Optional details As String = "")
        ' INSERT IGNORE lets several buttons share one tab row (gubun 1, empty button). The three
        ' SeedButton calls for tab T in SeedImport leave a single tab row, which is why the full
        ' import later counts 6 rows: tabs T and U plus buttons B1, B2, B3 and C.
        Sql("cs2002", "INSERT IGNORE INTO hotkey (hot_id, hot_tab, hot_button, hot_hanbang, hot_gubun, hot_seq) VALUES (@p0, @p1, '', @p2, '1', 1)", id, tab, hb)
        Sql("cs2002", "INSERT INTO hotkey (hot_id, hot_tab, hot_button, hot_hanbang, hot_gubun, hot_seq, hot_details) VALUES (@p0, @p1, @p2, @p3, '2', 1, @p4)", id, tab, button, hb, details)
    End Sub

    Private Shared Sub SeedItem(id As String, tab As String, button As String, gubun As String, seq As Integer, code As String, myung As String, Optional hb As String = "0")
        ' Only a 상병 item gets the English name cold7. Every item is seeded with quantities 1, 2
        ' and 3 and a fixed total of 1.
        Sql("cs2002", "INSERT INTO hotkeylist (hotl_id, hotl_tab, hotl_button, hotl_hanbang, hotl_gubun, hotl_seq, hotl_code, hotl_myung, hotl_engmyung, hotl_ilto, hotl_haesu, hotl_chongto, hotl_chongtofix)
                       VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, IF(@p4 = '상병', 'cold7', ''), 1, 2, 3, '1')", id, tab, button, hb, gubun, seq, code, myung)
    End Sub

    Private Shared Function Editor(hanbang As Boolean) As frmHotKey
        Session()
        Dim f As New frmHotKey(hanbang)
        ' CurrentUser is set after construction but before Show, so the hotkeys loaded when the
        ' form appears are U's.
        GetType(frmHotKey).GetField("CurrentUser", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(f, New userRecord With {.ID = U})
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    Private Shared Sub ClickHotkey(f As frmHotKey, panel As String, text As String)
        ' pnl1 holds the tab buttons and pnl2 the buttons of the selected tab; First throws if no
        ' button has that caption.
        CType(Mem(f, panel), Panel).Controls.OfType(Of Button)().First(Function(b) b.Text = text).PerformClick()
    End Sub

    Private Shared Function YsSheet(f As frmHotKey) As SheetView
        Return CType(Mem(f, "spr약수가"), FpSpread).Sheets(0)
    End Function

    Private Shared Function SkSheet(f As frmHotKey) As SheetView
        Return CType(Mem(f, "spr상병"), FpSpread).Sheets(0)
    End Function

    ' ---- the editor ----
    <Fact>
    Public Sub TabIsAddedAndRenamed_ADuplicateIsRefused()
        SeedButton(U, "기존", "버튼")
        SeedItem(U, "기존", "버튼", "상병", 1, "K7A01", "감기7")
        Dim f = Editor(False)
        Try
            Dim txt As TextBox = Mem(f, "txt1_tab")
            txt.Text = "진료"
            CType(Mem(f, "btn1_추가"), Button).PerformClick()
            ' Adding a tab writes only its tab row: an empty button, gubun 1, and hanbang 0
            ' because the editor was opened without hanbang.
            Assert.Equal(1, Cnt("SELECT COUNT(*) FROM hotkey WHERE hot_id = @p0 AND hot_tab = '진료' AND hot_button = '' AND hot_gubun = '1' AND hot_hanbang = '0'", U))
            txt.Text = "진료"
            ' Answering returns the texts of the message boxes shown while the action runs; a
            ' duplicate tab name is refused with a message and no second row.
            Dim shown = Answering(DialogResult.OK, Sub() CType(Mem(f, "btn1_추가"), Button).PerformClick())
            Assert.Contains("이미 존재", shown.Single())
            Assert.Equal(1, Cnt("SELECT COUNT(*) FROM hotkey WHERE hot_id = @p0 AND hot_tab = '진료'", U))

            ' Selecting tab 기존 makes 수정 rename that tab, and renaming it to the existing 진료 is
            ' refused the same way as adding.
            ClickHotkey(f, "pnl1", "기존")
            txt.Text = "진료"
            Assert.Contains("이미 존재", Answering(DialogResult.OK, Sub() CType(Mem(f, "btn1_수정"), Button).PerformClick()).Single())
            txt.Text = "검사"
            CType(Mem(f, "btn1_수정"), Button).PerformClick()
            Assert.Equal(0, Cnt("SELECT COUNT(*) FROM hotkey WHERE hot_id = @p0 AND hot_tab = '기존'", U))
            ' The rename moves both of the tab's hotkey rows, the tab row and the button row, and
            ' its list rows to 검사.
            Assert.Equal(2, Cnt("SELECT COUNT(*) FROM hotkey WHERE hot_id = @p0 AND hot_tab = '검사'", U))
            Assert.Equal(1, Cnt("SELECT COUNT(*) FROM hotkeylist WHERE hotl_id = @p0 AND hotl_tab = '검사' AND hotl_button = '버튼'", U))
            Assert.Contains(CType(Mem(f, "pnl1"), Panel).Controls.Cast(Of Control)(), Function(b) b.Text = "검사")
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ButtonIsAddedAndEdited_ADuplicateIsRefused()
        SeedButton(U, "탭", "기존")
        SeedItem(U, "탭", "기존", "약수가", 1, "HK7Y1", "해열제7")
        Dim f = Editor(False)
        Try
            Dim txt As TextBox = Mem(f, "txt2_item")
            txt.Text = "감기"
            ' With no tab selected yet, adding a button is refused with a message.
            Assert.Contains("탭을 먼저", Answering(DialogResult.OK, Sub() CType(Mem(f, "btn2_추가"), Button).PerformClick()).Single())
            ClickHotkey(f, "pnl1", "탭")
            txt.Text = "감기"
            CType(Mem(f, "cpFont"), DevComponents.DotNetBar.ColorPickerButton).SelectedColor = Color.Red
            CType(Mem(f, "chk2_세부항목만표시"), CheckBox).Checked = True
            CType(Mem(f, "btn2_추가"), Button).PerformClick()
            ' The font colour is stored as the ARGB integer in text: Color.Red gives -65536. The
            ' details checkbox is stored as hot_details 1.
            Assert.Equal(Color.Red.ToArgb().ToString(), Scalar("cs2002", "SELECT hot_forecolor FROM hotkey WHERE hot_id = @p0 AND hot_tab = '탭' AND hot_button = '감기' AND hot_gubun = '2' AND hot_details = '1'", U))
            txt.Text = "감기"
            Assert.Contains("이미 존재", Answering(DialogResult.OK, Sub() CType(Mem(f, "btn2_추가"), Button).PerformClick()).Single())

            ClickHotkey(f, "pnl2", "기존")
            ' Clicking a button loads its caption into the text box, and 수정 then renames that
            ' button.
            Assert.Equal("기존", txt.Text)
            txt.Text = "몸살"
            CType(Mem(f, "btn2_수정"), Button).PerformClick()
            Assert.Equal(0, Cnt("SELECT COUNT(*) FROM hotkey WHERE hot_id = @p0 AND hot_button = '기존'", U))
            ' The rename carries the button's list rows to 몸살 as well.
            Assert.Equal(1, Cnt("SELECT COUNT(*) FROM hotkeylist WHERE hotl_id = @p0 AND hotl_tab = '탭' AND hotl_button = '몸살'", U))
            ' The captions are sorted first, so only the set of buttons is checked, not the
            ' panel's control order.
            Assert.Equal({"감기", "몸살"}, CType(Mem(f, "pnl2"), Panel).Controls.Cast(Of Control)().Select(Function(b) b.Text).OrderBy(Function(s) s).ToArray())

            ' The top button dragged below the other one goes after it.
            Dim first = CType(Mem(f, "pnl2"), Panel).Controls.OfType(Of Button)().OrderBy(Function(b) b.Top).First()
            For Each ev In {"OnMouseDown", "OnMouseMove", "OnMouseUp"}
                ' OnMouseDown, OnMouseMove and OnMouseUp are protected on Control, so they are
                ' invoked through reflection. This raises the events the form's drag handlers
                ' listen to, a drag from y 5 to y 45.
                GetType(Control).GetMethod(ev, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(first, {New MouseEventArgs(MouseButtons.Left, 1, 5, If(ev = "OnMouseDown", 5, 45), 0)})
            Next
            Assert.Equal(1, Cnt("SELECT COUNT(*) FROM hotkey WHERE hot_id = @p0 AND hot_button = @p1 AND hot_seq = 2", U, first.Text))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub SelectingAButtonLoadsItsList()
        ' These rows use hanbang 1 and the editor is opened with hanbang True, so they are the
        ' rows it reads.
        SeedButton(U, "탭", "감기", "1")
        SeedItem(U, "탭", "감기", "상병", 1, "K7A01", "감기7", "1")
        SeedItem(U, "탭", "감기", "약수가", 1, "HK7H1", "침술7", "1")
        SeedItem(U, "탭", "감기", "첩약", 2, "HK7C1", "쌍화탕7", "1")
        ' The fixed-total flag on the button row is what the chkChongtoFix assertion below reads
        ' back.
        Sql("cs2002", "UPDATE hotkey SET hot_chongtofix = '1' WHERE hot_id = @p0 AND hot_button = '감기'", U)
        Dim f = Editor(True)
        Try
            ClickHotkey(f, "pnl1", "탭")
            ClickHotkey(f, "pnl2", "감기")
            Assert.Equal("K7A01", Cell(SkSheet(f), 0, "코드"))
            Assert.Equal("HK7H1", Cell(YsSheet(f), 0, "코드"))
            ' A herbal set is listed in the same drug sheet as a 첩약 row, and that row is locked.
            Assert.Equal("첩약", Cell(YsSheet(f), 1, "Type"))
            Assert.True(YsSheet(f).Rows(1).Locked)
            Assert.True(CType(Mem(f, "chkChongtoFix"), CheckBox).Checked)
            ' In hanbang mode the 혈1 acupoint column and the 첩약 tab show while the 1회용량 column is
            ' hidden. The non-hanbang editor hides the 첩약 tab.
            Assert.True(YsSheet(f).Columns(YsSheet(f).Columns("혈1").Index).Visible)
            Assert.False(YsSheet(f).Columns(YsSheet(f).Columns("1회용량").Index).Visible)
            Assert.True(CType(Mem(f, "tabi첩약"), DevComponents.DotNetBar.TabItem).Visible)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub TypedCodesAreRead_AnUnknownCodeLeavesTheRowBlank_DeleteRemovesARow()
        Dim f = Editor(False)
        Try
            Dim sk = SkSheet(f), ys = YsSheet(f)
            ' Each tuple gives the sheet, its grid name, the typed code and the row. A code is
            ' read on Enter, which reaches the 상병 grid through DialogKey and the 약수가 grid through
            ' KeyDown.
            For Each t In {(sk, "spr상병", "K7A01", 0), (sk, "spr상병", "NOPE7", 1), (ys, "spr약수가", "HK7Y1", 0), (ys, "spr약수가", "NOPE7", 1)}
                t.Item1.Cells(t.Item4, t.Item1.Columns("코드").Index).Value = t.Item3
                ' The typed cell is made active because the handlers read the active cell.
                t.Item1.SetActiveCell(t.Item4, t.Item1.Columns("코드").Index)
                If t.Item2 = "spr상병" Then
                    Run(f, "spr상병_DialogKey", Mem(f, "spr상병"), New DialogKeyEventArgs(Keys.Enter))
                Else
                    Run(f, "spr약수가_KeyDown", Mem(f, "spr약수가"), New KeyEventArgs(Keys.Enter))
                End If
            Next
            Assert.Equal("감기7", Cell(sk, 0, "명칭"))
            Assert.Equal("해열제7", Cell(ys, 0, "명칭"))
            Assert.Equal(3.0, CDbl(Cell(ys, 0, "D")))
            ' The unknown code NOPE7 leaves its row's code empty rather than keeping the typed
            ' text.
            Assert.True(String.IsNullOrEmpty(Cell(sk, 1, "코드")))
            Assert.True(String.IsNullOrEmpty(Cell(ys, 1, "코드")))

            sk.SetActiveCell(0, 0)
            Run(f, "spr상병_KeyDown", Mem(f, "spr상병"), New KeyEventArgs(Keys.Delete))
            ys.SetActiveCell(0, 0)
            Run(f, "spr약수가_KeyDown", Mem(f, "spr약수가"), New KeyEventArgs(Keys.Delete))
            ' After Delete on row 0 of each sheet, GetLastNonEmptyRow returns -1, so no data row
            ' is left in either.
            Assert.Equal(-1, sk.GetLastNonEmptyRow(NonEmptyItemFlag.Data))
            Assert.Equal(-1, ys.GetLastNonEmptyRow(NonEmptyItemFlag.Data))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub SearchPanesInsertOrdersBundlesAndDiagnoses_ADuplicateAsks()
        Dim f = Editor(False)
        Try
            ' The search panes' double-click handlers take just the picked record, so Run passes
            ' that one argument.
            Run(f, "UserYsSearch1_CellDoubleClick", New pelnodexControls.UserYsSearch.ysStruct With {.Code = "HK7Y1"})
            Run(f, "UserMcSearch1_CellDoubleClick", New pelnodexControls.UserMcSearch.mcStruct With {.DataGubun = "묶음", .Code = "HK7M1"})
            Run(f, "UserSkSearch1_CellDoubleClick", New pelnodexControls.UserSkSearch.skStruct With {.Code = "K7A01"})
            ' Picking HK7Y1 a second time asks first; the No answer keeps the sheet at the first
            ' HK7Y1 row and the bundle, last non-empty row 1.
            Dim asked = Answering(DialogResult.No, Sub() Run(f, "UserYsSearch1_CellDoubleClick", New pelnodexControls.UserYsSearch.ysStruct With {.Code = "HK7Y1"}))
            Assert.Contains("이미 등록", asked.Single())
            Assert.Equal("HK7Y1", Cell(YsSheet(f), 0, "코드"))
            Assert.Equal("감기세트7", Cell(YsSheet(f), 1, "명칭"))
            ' A bundle row is marked M in column G.
            Assert.Equal("M", Cell(YsSheet(f), 1, "G"))
            Assert.Equal(1, YsSheet(f).GetLastNonEmptyRow(NonEmptyItemFlag.Data))
            ' The diagnosis row takes its English name from the sk master row.
            Assert.Equal("cold7", Cell(SkSheet(f), 0, "영문명칭"))
            Assert.False(CType(Mem(f, "tabi첩약"), DevComponents.DotNetBar.TabItem).Visible)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub SaveWritesTheList_FixedTotalMarksBundles_DeleteClearsOnlyTheList()
        SeedButton(U, "탭", "감기")
        ' A comma in the bundle's name must not keep its fixed total from being marked.
        Sql("cs2002", "UPDATE mc SET mc_myung = '감기,몸살세트7' WHERE mc_code = 'HK7M1'")
        Dim f = Editor(False)
        Try
            ClickHotkey(f, "pnl1", "탭")
            ClickHotkey(f, "pnl2", "감기")
            Run(f, "UserYsSearch1_CellDoubleClick", New pelnodexControls.UserYsSearch.ysStruct With {.Code = "HK7Y1"})
            Run(f, "UserMcSearch1_CellDoubleClick", New pelnodexControls.UserMcSearch.mcStruct With {.DataGubun = "묶음", .Code = "HK7M1"})
            ' The code is typed lower case with a dot and is saved as K7A01, so save upper-cases
            ' codes and drops the dot.
            SkSheet(f).Cells(0, SkSheet(f).Columns("코드").Index).Value = "k7a.01"
            CType(Mem(f, "chkChongtoFix"), CheckBox).Checked = True
            ' The Yes answer confirms the save question.
            Answering(DialogResult.Yes, Sub() CType(Mem(f, "btnSave"), Button).PerformClick())
            ' Three list rows are saved for the button: the diagnosis, the drug and the bundle.
            Assert.Equal(3, Cnt("SELECT COUNT(*) FROM hotkeylist WHERE hotl_id = @p0 AND hotl_tab = '탭' AND hotl_button = '감기' AND hotl_hanbang = '0'", U))
            Assert.Equal(1, Cnt("SELECT COUNT(*) FROM hotkeylist WHERE hotl_id = @p0 AND hotl_gubun = '상병' AND hotl_code = 'K7A01' AND hotl_seq = 1", U))
            ' hotl_haesu 3 comes from the HK7Y1 master row, and checking chkChongtoFix marks the
            ' drug row's fixed total.
            Assert.Equal(1, Cnt("SELECT COUNT(*) FROM hotkeylist WHERE hotl_id = @p0 AND hotl_gubun = '약수가' AND hotl_code = 'HK7Y1' AND hotl_seq = 1 AND hotl_haesu = 3 AND hotl_chongtofix = '1'", U))
            Assert.Equal("1", Scalar("cs2002", "SELECT mc_etc5 FROM mc WHERE mc_code = 'HK7M1'"))
            Assert.Equal("1", Scalar("cs2002", "SELECT hot_chongtofix FROM hotkey WHERE hot_id = @p0 AND hot_button = '감기'", U))

            ' Delete, once confirmed, clears the selected button's list but keeps its hotkey row.
            Answering(DialogResult.Yes, Sub() CType(Mem(f, "btnDelete"), Button).PerformClick())
            Assert.Equal(0, Cnt("SELECT COUNT(*) FROM hotkeylist WHERE hotl_id = @p0", U))
            Assert.Equal(1, Cnt("SELECT COUNT(*) FROM hotkey WHERE hot_id = @p0 AND hot_button = '감기'", U))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub TagMenuMovesAButtonToAnotherTabAndDeletesATab()
        SeedButton(U, "가", "감기")
        SeedItem(U, "가", "감기", "상병", 1, "K7A01", "감기7")
        SeedButton(U, "나", "두통")
        Dim f = Editor(False)
        Try
            ClickHotkey(f, "pnl1", "가")
            ClickHotkey(f, "pnl2", "감기")
            Dim menu As ContextMenuStrip = Mem(f, "TagMenu")
            ' The menu handlers take their target from TagMenu.Tag, which is set directly here to
            ' the 감기 record of tab 가.
            menu.Tag = clsHotKey.GetHotkeyList(U, "0", "가").First(Function(h) h.Button = "감기")
            Picking(Sub(fm)
                        Dim lst = fm.Controls.OfType(Of ListBox)().First()
                        ' The dialog lists tab names; choosing 나 with OK makes it the target tab.
                        lst.SelectedIndex = lst.Items.IndexOf("나")
                        fm.DialogResult = DialogResult.OK
                    End Sub, Sub() Run(f, "탭이동_Click", Nothing, EventArgs.Empty))
            Assert.Equal(1, Cnt("SELECT COUNT(*) FROM hotkey WHERE hot_id = @p0 AND hot_tab = '나' AND hot_button = '감기'", U))
            ' Moving a button carries its list rows to the new tab.
            Assert.Equal(1, Cnt("SELECT COUNT(*) FROM hotkeylist WHERE hotl_id = @p0 AND hotl_tab = '나' AND hotl_button = '감기'", U))
            ' After the move no button is selected, so saving asks for a button first.
            Assert.Contains("버튼을 먼저", Answering(DialogResult.OK, Sub() CType(Mem(f, "btnSave"), Button).PerformClick()).Single())

            ' A record with only Tab set makes 삭제 delete the whole tab. Tab 나 holds the moved 감기,
            ' so every list row of U goes with it. Tab 가 keeps only its tab row.
            menu.Tag = New clsHotKey.HotkeyRecord With {.Tab = "나"}
            Answering(DialogResult.Yes, Sub() Run(f, "삭제_Click", Nothing, EventArgs.Empty))
            Assert.Equal(0, Cnt("SELECT COUNT(*) FROM hotkey WHERE hot_id = @p0 AND hot_tab = '나'", U))
            Assert.Equal(0, Cnt("SELECT COUNT(*) FROM hotkeylist WHERE hotl_id = @p0", U))
            Assert.Equal(1, Cnt("SELECT COUNT(*) FROM hotkey WHERE hot_id = @p0 AND hot_tab = '가'", U))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub OrderRowMenus_AcupointsSubstituteNameAndDialysisFlag()
        Dim f = Editor(True)
        Try
            Dim ys = YsSheet(f)
            Run(f, "UserYsSearch1_CellDoubleClick", New pelnodexControls.UserYsSearch.ysStruct With {.Code = "HK7H1"})
            ' A right click on the 혈2 column of a hanbang row opens cms_HanbangYaksuga with the
            ' second acupoint item shown and the substitute-name item hidden.
            Run(f, "spr약수가_CellClick", Mem(f, "spr약수가"), New CellClickEventArgs(0, ys.Columns("혈2").Index, 5, 5, MouseButtons.Right, False, False))
            Dim cms As ContextMenuStrip = Mem(f, "cms_HanbangYaksuga")
            Assert.True(cms.Visible, "cms")
            Assert.True(CType(Mem(f, "처방경혈선택추가2"), ToolStripMenuItem).Visible, "hyul2")
            Assert.False(CType(Mem(f, "준용명칭등록ToolStripMenuItem"), ToolStripMenuItem).Visible)
            ' The menu is closed so it is not left open while the dialogs that follow run.
            cms.Close()
            Picking(Sub(fm)
                        Dim lst = fm.Controls.OfType(Of CheckedListBox)().First()
                        ' The two seeded acupoints are checked. Filling from 혈2 puts the first
                        ' name, 합곡7, in 혈2 and the second code, HK7P2, in the tag of 혈3.
                        lst.SetItemChecked(0, True) : lst.SetItemChecked(1, True)
                        fm.DialogResult = DialogResult.OK
                    End Sub, Sub() Run(f, "경혈선택입력혈2부터ToolStripMenuItem_Click", Nothing, EventArgs.Empty))
            Assert.Equal("합곡7", Cell(ys, 0, "혈2"))
            Assert.Equal("HK7P2", ys.Cells(0, ys.Columns("혈3").Index).Tag)

            ' The substitute name goes into the active row's 준용산술 cell, so that cell is made
            ' active first.
            ys.SetActiveCell(0, ys.Columns("준용산술").Index)
            Picking(Sub(fm)
                        ' The dialog's text box takes the name and its first button accepts it.
                        fm.Controls.OfType(Of TextBox)().First().Text = "준용7"
                        fm.Controls.OfType(Of Button)().First().PerformClick()
                    End Sub, Sub() Run(f, "준용명칭등록ToolStripMenuItem_Click", Nothing, EventArgs.Empty))
            Assert.Equal("준용7", Cell(ys, 0, "준용산술"))
        Finally
            f.Close()
        End Try

        f = Editor(False)
        Dim old = BaseListR.투석실.투석오더사용여부
        ' The dialysis flag is a shared setting, so its old value is kept and restored in Finally,
        ' leaving other tests unaffected.
        BaseListR.투석실.투석오더사용여부 = True
        Try
            Dim ys = YsSheet(f)
            Run(f, "UserYsSearch1_CellDoubleClick", New pelnodexControls.UserYsSearch.ysStruct With {.Code = "HK7Y1"})
            ' A right click on a non-hanbang row opens ctmsYaksuga instead.
            Run(f, "spr약수가_CellClick", Mem(f, "spr약수가"), New CellClickEventArgs(0, 1, 5, 5, MouseButtons.Right, False, False))
            Dim cms As ContextMenuStrip = Mem(f, "ctmsYaksuga")
            Assert.True(cms.Visible)
            cms.Close()
            Run(f, "투석실입력_Click", Nothing, EventArgs.Empty)
            ' Dialysis input marks the row's jGubun as di, and cancelling it empties it again.
            Assert.Equal("di", Cell(ys, 0, "jGubun"))
            Run(f, "투석실입력취소_Click", Nothing, EventArgs.Empty)
            Assert.Equal("", Cell(ys, 0, "jGubun"))
        Finally
            f.Close()
            BaseListR.투석실.투석오더사용여부 = old
        End Try
    End Sub

    <Fact>
    Public Sub RowsMoveUpAndDown_FixedTotalMarksRows_HerbalSetIsAdded_CancelClears()
        Dim f = Editor(True)
        Try
            Dim ys = YsSheet(f)
            CType(Mem(f, "tab약수가"), DevComponents.DotNetBar.TabControl).SelectedTab = Mem(f, "tabi첩약")
            ' Choosing the 첩약 tab fills the herbal set viewer with U's one seeded set.
            Assert.Equal(1, CType(Mem(Mem(f, "HChoepDataViewer1"), "grid"), DataGridView).Rows.Count)
            Run(f, "UserYsSearch1_CellDoubleClick", New pelnodexControls.UserYsSearch.ysStruct With {.Code = "HK7H1"})
            ' Picking a set appends a locked 첩약 row after the HK7H1 row.
            Run(f, "HChoepDataViewer1_Selected", Nothing, New HChopDataSelectedEventArgs With {.Cd = New HChopDataSelectedEventArgs.ChoepData With {.chCode = "HK7C1", .Myung = "쌍화탕7"}})
            Assert.Equal("첩약", Cell(ys, 1, "Type"))
            Assert.True(ys.Rows(1).Locked)

            ys.SetActiveCell(1, 0)
            ' btnUp swaps the active row with the one above, so the set moves to row 0.
            CType(Mem(f, "btnUp"), Button).PerformClick()
            Assert.Equal("HK7C1", Cell(ys, 0, "코드"))
            Assert.Equal("HK7H1", Cell(ys, 1, "코드"))

            CType(Mem(f, "chkChongtoFix"), CheckBox).Checked = True
            ' Checking chkChongtoFix sets 총투고정 to 1 on every row, the locked 첩약 row included.
            Assert.Equal("1", Cell(ys, 0, "총투고정"))
            Assert.Equal("1", Cell(ys, 1, "총투고정"))

            CType(Mem(f, "txt1_tab"), TextBox).Text = "아무"
            ' Cancel empties the sheet and the tab text box.
            CType(Mem(f, "btnCancel"), Button).PerformClick()
            Assert.Equal(-1, ys.GetLastNonEmptyRow(NonEmptyItemFlag.Data))
            Assert.Equal("", CType(Mem(f, "txt1_tab"), TextBox).Text)
        Finally
            f.Close()
        End Try
    End Sub

    ' ---- import, preview, print ----
    Private Shared Sub SeedImport()
        ' SRC gets tab T with B1, B2 and B3, and tab U with C; each button has one item.
        SeedButton(SRC, "T", "B1") : SeedItem(SRC, "T", "B1", "상병", 1, "K7A01", "감기7")
        SeedButton(SRC, "T", "B2") : SeedItem(SRC, "T", "B2", "약수가", 1, "HK7Y1", "해열제7")
        SeedButton(SRC, "T", "B3") : SeedItem(SRC, "T", "B3", "약수가", 1, "HK7Y1", "해열제7")
        SeedButton(SRC, "U", "C") : SeedItem(SRC, "U", "C", "약수가", 1, "HK7Y1", "해열제7")
        ' This hanbang copy of B1 lets the checks below show that an import from a non-hanbang
        ' screen leaves hanbang rows behind.
        SeedButton(SRC, "T", "B1", "1")
        ' U starts with its own B1 under T, holding OLD7, plus tab X with button Y, so a replace
        ' and a keep can both be observed.
        SeedButton(U, "T", "B1") : SeedItem(U, "T", "B1", "상병", 1, "OLD7", "옛것")
        SeedButton(U, "X", "Y")
    End Sub

    Private Shared Function Bring(Optional setTab As String = Nothing) As frmHotKey_Bring
        Session()
        ' SetTab is set before Show; with it the button import goes straight into that tab instead
        ' of asking.
        Dim f As New frmHotKey_Bring(U, False) With {.SetTab = setTab}
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ' Clicks column col of the source user's row, with the tab and button cells set first.
    Private Shared Sub Press(f As frmHotKey_Bring, col As String, tab As String, button As String)
        Dim sv = CType(Mem(f, "spr"), FpSpread).Sheets(0)
        ' The source row is found by its ID column, which lists SRC because of the member row
        ' seeded in the constructor.
        Dim row = Enumerable.Range(0, sv.RowCount).First(Function(r) CStr(Cell(sv, r, "ID")) = SRC)
        If tab <> "" Then sv.Cells(row, sv.Columns("탭").Index).Value = tab
        If button <> "" Then sv.Cells(row, sv.Columns("버튼").Index).Value = button
        ' EditorNotifyEventArgs at that cell stands for a click on the column's button cell.
        Run(f, "spr_ButtonClicked", Mem(f, "spr"), New EditorNotifyEventArgs(row, sv.Columns(col).Index, Nothing))
    End Sub

    <Fact>
    Public Sub ImportAll_ReplacesEverything_OrOnlyTheChosenButton()
        SeedImport()
        Dim f = Bring()
        ' With tab T and button B2 set, the full import copies only B2. B1 keeps OLD7, and tab U
        ' and button B3 are not copied.
        Answering(DialogResult.Yes, Sub() Press(f, "전체가져오기", "T", "B2"))
        Assert.Equal(1, Cnt("SELECT COUNT(*) FROM hotkeylist WHERE hotl_id = @p0 AND hotl_tab = 'T' AND hotl_button = 'B2'", U))
        Assert.Equal("OLD7", Scalar("cs2002", "SELECT hotl_code FROM hotkeylist WHERE hotl_id = @p0 AND hotl_button = 'B1'", U))
        Assert.Equal(0, Cnt("SELECT COUNT(*) FROM hotkey WHERE hot_id = @p0 AND (hot_tab = 'U' OR hot_button = 'B3')", U))

        f = Bring()
        ' With both cells blank the import replaces everything. Tab X goes, 6 non-hanbang rows
        ' arrive and no hanbang row does, and B1 now holds K7A01.
        Answering(DialogResult.Yes, Sub() Press(f, "전체가져오기", "", ""))
        Assert.Equal(0, Cnt("SELECT COUNT(*) FROM hotkey WHERE hot_id = @p0 AND hot_tab = 'X'", U))
        Assert.Equal(6, Cnt("SELECT COUNT(*) FROM hotkey WHERE hot_id = @p0 AND hot_hanbang = '0'", U))
        Assert.Equal(0, Cnt("SELECT COUNT(*) FROM hotkey WHERE hot_id = @p0 AND hot_hanbang = '1'", U))
        Assert.Equal("K7A01", Scalar("cs2002", "SELECT hotl_code FROM hotkeylist WHERE hotl_id = @p0 AND hotl_button = 'B1'", U))
    End Sub

    <Fact>
    Public Sub ImportTabAndButton_DuplicatesAreRefused_PreviewShowsTheSource()
        SeedImport()
        Dim f = Bring()
        ' Last is used because a Yes/No question comes before the refusal; tab T already exists
        ' for U.
        Assert.Contains("중복된 탭명칭(T)", Answering(DialogResult.Yes, Sub() Press(f, "탭가져오기", "T", "")).Last())
        Answering(DialogResult.Yes, Sub() Press(f, "탭가져오기", "U", ""))
        ' Importing tab U brings its tab row and C's button row, 2 rows, and C's one list item.
        Assert.Equal(2, Cnt("SELECT COUNT(*) FROM hotkey WHERE hot_id = @p0 AND hot_tab = 'U'", U))
        Assert.Equal(1, Cnt("SELECT COUNT(*) FROM hotkeylist WHERE hotl_id = @p0 AND hotl_tab = 'U'", U))

        f = Bring("T")
        ' SetTab T already holds B1, so importing B1 there is refused.
        Assert.Contains("중복된 버튼명칭(B1)", Answering(DialogResult.Yes, Sub() Press(f, "버튼가져오기", "T", "B1")).Last())
        f.Close()
        f = Bring()
        ' Without SetTab the button import opens a tab list. Its button handler is run on the row
        ' of the first three whose 탭 is X, so B1 lands in tab X.
        Picking(Sub(fm) Run(fm, "sprList_ButtonClicked", Mem(fm, "sprList"),
                            New EditorNotifyEventArgs(Enumerable.Range(0, 3).First(Function(r) CStr(Cell(CType(Mem(fm, "sprList"), FpSpread).Sheets(0), r, "탭")) = "X"), 0, Nothing)),
                Sub() Answering(DialogResult.Yes, Sub() Press(f, "버튼가져오기", "T", "B1")))
        Assert.Equal(1, Cnt("SELECT COUNT(*) FROM hotkey WHERE hot_id = @p0 AND hot_tab = 'X' AND hot_button = 'B1' AND hot_hanbang = '0'", U))
        Assert.Equal(0, Cnt("SELECT COUNT(*) FROM hotkey WHERE hot_id = @p0 AND hot_hanbang = '1'", U))
        Assert.Equal("K7A01", Scalar("cs2002", "SELECT hotl_code FROM hotkeylist WHERE hotl_id = @p0 AND hotl_tab = 'X'", U))

        f = Bring()
        Press(f, "미리보기", "T", "B1")
        Dim pv = Application.OpenForms.OfType(Of frmHotKeyPreview)().Single()
        Try
            ' The preview shows SRC's stored K7A01 as K7A.01, with a dot after the third
            ' character.
            Assert.Equal("K7A.01", Cell(CType(Mem(pv, "DiagnosisSpread"), FpSpread).Sheets(0), 0, "코드"))
        Finally
            pv.Close()
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub PrintListGroupsAUsersItemsByButton_SavesToExcel_NoListOpensNothing()
        Dim ed = Editor(True)
        Try
            ' U has no hotkeys at this point, so print opens no print form.
            CType(Mem(ed, "btnPrint"), Button).PerformClick()
            Assert.Empty(Application.OpenForms.OfType(Of frmHotKey_Print)())
        Finally
            ed.Close()
        End Try

        SeedImport()
        Dim f As New frmHotKey_Print(SRC, False)
        f.Show()
        Try
            Dim sv = CType(Mem(f, "spr"), FpSpread).Sheets(0)
            ' SRC's four buttons give one row each, ordered T B1, B2, B3, then U C. Row 0 shows
            ' cold7 in the 예 column.
            Assert.Equal(4, sv.RowCount)
            Assert.Equal({"T", "T", "T", "U"}, {0, 1, 2, 3}.Select(Function(r) CStr(Cell(sv, r, "Tab"))).ToArray())
            Assert.Equal({"B1", "B2", "B3", "C"}, {0, 1, 2, 3}.Select(Function(r) CStr(Cell(sv, r, "Button"))).ToArray())
            Assert.Equal("cold7", Cell(sv, 0, "예"))
            CType(Mem(f, "btnTop_출력"), Button).PerformClick()
            ' The header names the user as name(id).
            Assert.Contains("원본의사(hk7src)", sv.PrintInfo.Header)
            Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "hk7list.xls")
            ' The old file is deleted so that ReadAllText reads only this run's output.
            IO.File.Delete(file)
            Picking(Sub(fm)
                        ' The save dialog's file-name combo and Save button are nested, so the
                        ' whole control tree is walked breadth first.
                        Dim q As New Queue(Of Control)({fm}), all As New List(Of Control)
                        While q.Count > 0
                            Dim c = q.Dequeue()
                            all.Add(c)
                            For Each k As Control In c.Controls : q.Enqueue(k) : Next
                        End While
                        ' The default file name contains hk7src and ends in .xls; it is swapped
                        ' for the temp path.
                        all.OfType(Of ComboBox)().First(Function(c) c.Text.EndsWith(".xls") AndAlso c.Text.Contains("hk7src")).Text = file
                        all.OfType(Of Button)().First(Function(b) b.Text = "Save").PerformClick()
                    End Sub, Sub() CType(Mem(f, "btnTop_엑셀"), Button).PerformClick())
            Assert.Contains("해열제7", IO.File.ReadAllText(file))
        Finally
            f.Close()
        End Try
    End Sub

    ' ---- the pickers ----
    Private Class Screen
        Implements INewJinchal
        ''' <summary>
        ''' Only the user U and the hanbang flag matter to the bar; GetJR and GetFrmSkCodes return
        ''' Nothing.
        ''' </summary>
        Public Hanbang As Boolean
        Public Function GetMUsrR() As userRecord Implements INewJinchal.GetMUsrR
            Return New userRecord With {.ID = U}
        End Function
        Public Function GetHanBang() As Boolean Implements INewJinchal.GetHanBang
            Return Hanbang
        End Function
        Public Function GetJR() As pelnodexCalculateStructure.clsCalculateStructure.jrRecord Implements INewJinchal.GetJR
            Return Nothing
        End Function
        Public Function GetFrmSkCodes() As ComPublic.frmSkCodes Implements INewJinchal.GetFrmSkCodes
            Return Nothing
        End Function
    End Class

    <Fact>
    Public Sub HotkeyBarSendsAButtonsItems_DetailsButtonOpensThePickList()
        SeedButton(U, "탭", "감기")
        SeedItem(U, "탭", "감기", "상병", 1, "K7A01", "감기7")
        SeedItem(U, "탭", "감기", "약수가", 1, "HK7Y1", "해열제7")
        ' details 1 marks 세부 as a button that opens a pick list instead of sending its items.
        SeedButton(U, "탭", "세부", details:="1")
        SeedItem(U, "탭", "세부", "약수가", 1, "HK7Y1", "해열제7")
        Session()
        ' The bar sits in a shown host form so its buttons can be clicked.
        Dim host As New Form, bar As New HotKey With {.Dock = DockStyle.Fill}
        host.Controls.Add(bar)
        host.Show()
        Try
            Dim got As New List(Of String)
            ' Each click is recorded as drug codes, a bar, then diagnosis codes, matching the
            ' expected HK7Y1|K7A01.
            AddHandler bar.ButtonClicked, Sub(y, s) got.Add(String.Join(",", y.Select(Function(r) r.Code)) & "|" & String.Join(",", s.Select(Function(r) r.Code)))
            bar.DataLoad(New Screen)
            Dim buttons = CType(Mem(bar, "HotkeyTab1"), Control).Controls.Find("pnl탭", True).Single().Controls.OfType(Of Button)().ToList()
            buttons.First(Function(b) b.Text = "감기").PerformClick()
            Assert.Equal("HK7Y1|K7A01", got.Single())

            Picking(Sub(fm)
                        ' Row 1 of the pick list is double-clicked through its handler with that
                        ' cell's Tag; only that item's drug code is sent, giving HK7Y1|.
                        Run(fm, "Hotkeylist1_CellDoubleClicked", CType(Mem(Mem(fm, "Hotkeylist1"), "spr"), FpSpread).Sheets(0).Cells(1, 0).Tag)
                        fm.Close()
                    End Sub, Sub() buttons.First(Function(b) b.Text = "세부").PerformClick())
            Assert.Equal("HK7Y1|", got.Last())
        Finally
            host.Close()
        End Try
    End Sub

    <Fact>
    Public Sub PickerWindowListsAButtonAllChecked_InputSendsThem_LayoutIsSavedAndCleared()
        SeedButton(U, "탭", "빈것")
        SeedButton(U, "탭", "감기")
        SeedItem(U, "탭", "감기", "상병", 1, "K7A01", "감기7")
        SeedItem(U, "탭", "감기", "약수가", 1, "HK7Y1", "해열제7")
        Session()
        Dim sent As New List(Of String)
        Dim f As New frmHotkeyList2(New userRecord With {.ID = U}, False,
                                    New hotkeyTab.DlgSend(Sub(y, s) sent.Add(y.Length & "|" & s.Length)))
        f.Show()
        Application.DoEvents()
        Try
            Dim tab As hotkeyTab = Mem(f, "HotkeyTab1")
            Dim buttons = tab.Controls.Find("pnl탭", True).Single().Controls.OfType(Of Button)().ToList()
            Dim empty = buttons.First(Function(b) b.Text = "빈것")
            ' A button with no items answers with a 등록된 message and sends nothing.
            Assert.Contains("등록된", Answering(DialogResult.OK, Sub() empty.PerformClick()).Single())
            Run(tab, "Event_MouseUp", empty, New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
            buttons.First(Function(b) b.Text = "감기").PerformClick()
            Dim list As hotkeylist = Mem(f, "Hotkeylist1")
            ' Clicking 감기 lists its one drug and one diagnosis, and 입력 sends both.
            Assert.Equal(1, list.Get_ysList().Count)
            Assert.Equal(1, list.Get_skList().Count)
            CType(Mem(f, "btnTop_입력"), Button).PerformClick()
            Assert.Equal("1|1", sent.Single())

            f.Bounds = New Rectangle(31, 42, 700, 500)
            ' The link saves the window's bounds for U.
            Run(f, "lnkDispSave_LinkClicked", Nothing, Nothing)
        Finally
            f.Close()
        End Try
        Dim again As New frmHotkeyList2(New userRecord With {.ID = U}, False, Nothing)
        ' A fresh, never-shown form reads the saved bounds back through DisplaySettingLoad.
        Run(again, "DisplaySettingLoad")
        Assert.Equal(New Rectangle(31, 42, 700, 500), again.Bounds)
        ' The clear link removes the saved layout, so the next fresh form no longer lands at 31,
        ' 42.
        Run(again, "lnkDispClear_LinkClicked", Nothing, Nothing)
        Dim cleared As New frmHotkeyList2(New userRecord With {.ID = U}, False, Nothing)
        Run(cleared, "DisplaySettingLoad")
        Assert.NotEqual(New Point(31, 42), cleared.Location)
        ' The two extra forms were never shown, so they are disposed directly.
        again.Dispose() : cleared.Dispose()
    End Sub
End Class
