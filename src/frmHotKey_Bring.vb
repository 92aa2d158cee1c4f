' Lists other users' saved hotkey setups in a spread grid and copies a chosen user's settings into
' the current user's ID: all of them, one tab, or one button. The constructor stores the current
' ID and the hanbang flag, and Load fills one row per user. Clicks on a row's 탭 and 버튼 cells
' narrow the scope through a list dialog before a bring button is pressed. The bring handlers read
' that scope back from the row, turn the allText marker into an empty filter, and run one batch of
' DELETE/REPLACE statements on the hotkey and hotkeylist tables in a single My_EXECUTE call. Every
' query also filters on the hanbang column, so settings under the two hanbang modes stay apart.
Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread

Public Class frmHotKey_Bring

    ''' <summary>
    ''' 사용자선택
    ''' </summary>
    Public SetButton As String
    ''' <summary>
    ''' Destination tab for a button bring, set by the caller. When it is empty, the button handler
    ''' asks for a tab through frmBringAnother.
    ''' </summary>
    Public SetTab As String

    ''' <summary>
    ''' Current user's ID. It receives every copy, and it owns the rows that the full bring deletes.
    ''' </summary>
    Dim ID As String
    Dim _hanbang As Boolean
    ''' <summary>
    ''' Marker shown in the 탭 and 버튼 cells meaning no narrowing. The handlers turn it into an empty
    ''' string, which the WHERE builders read as no filter.
    ''' </summary>
    Const allText As String = "▒ 전체 ▒"

    ''' <summary>
    ''' Turns the flag into the "0" or "1" text that is compared with hot_hanbang and hotl_hanbang
    ''' in every query and passed to the other hotkey forms.
    ''' </summary>
    ReadOnly Property hanbang As String
        Get
            If _hanbang = False Then Return "0"
            Return "1"
        End Get
    End Property
    Sub New(ID As String, Hanbang As Boolean)

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        Me.ID = ID
        _hanbang = Hanbang

        modComSpread.SpreadSetCursor(Me)

        '스프레드 초기화
        With spr.Sheets(0)
            ' Rows start empty; ListLoad fills them on Load.
            .RowCount = 0
        End With

    End Sub
    ''' <summary>
    ''' Runs after the constructor has set ID and _hanbang, which the list query needs.
    ''' </summary>
    Private Sub frmHotKey_Bring_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ListLoad()
    End Sub
    ''' <summary>
    ''' Rebuilds the grid from scratch with one row per record from HotkeyUserQuery, so calling it
    ''' again does not append duplicates. Each row starts with the whole scope (allText in both 탭
    ''' and 버튼) and gets its own 미리보기 button cell type. Columns are looked up by name, so renaming a
    ''' grid column breaks this fill.
    ''' </summary>
    Private Sub ListLoad()

        spr.Sheets(0).RowCount = 0
        Dim SQL As String = clsHotKey.HotkeyUserQuery(_hanbang, ID)
        Dim dt As DataTable = modCommon.My_SELECT(modCommon.myCon, SQL, WSREC.DBDir)

        If dt.Rows.Count > 0 Then
            With spr.Sheets(0)
                Dim row = -1
                .RowCount = dt.Rows.Count
                For Each dr As DataRow In dt.Rows
                    row += 1
                    .Cells(row, .Columns("ID").Index).Value = dr("hot_id")
                    ' Appending "" turns a DBNull name into an empty string before Trim.
                    .Cells(row, .Columns("이름").Index).Value = Trim(dr("user_name") & "")
                    .Cells(row, .Columns("탭").Index).Value = allText
                    .Cells(row, .Columns("버튼").Index).Value = allText

                    Dim CellType As New FarPoint.Win.Spread.CellType.ButtonCellType
                    With CellType
                        .Text = "미리보기"
                    End With
                    modComSpread.CellX(spr.Sheets(0), row, "미리보기").CellType = CellType

                Next
            End With
        End If
        dt.Dispose()
    End Sub

    ''' <summary>
    ''' Handles every button column of a row. 미리보기 only opens a preview. Every other column ends in
    ''' one SQL batch, a confirmation message and closing this form.
    ''' </summary>
    Private Sub spr_ButtonClicked(sender As Object, e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles spr.ButtonClicked
        With spr.Sheets(0)
            Dim SelectID As String = Trim(.Cells(e.Row, .Columns("ID").Index).Value)
            ' Rows without an ID are ignored, so no statement is built with an empty source ID.
            If SelectID = "" Then Exit Sub

            Dim SelectName As String = Trim(.Cells(e.Row, .Columns("이름").Index).Value)

            Dim Xstr As String = Me.Location.X
            Dim Ystr As String = Me.Location.Y


            If e.Column = .Columns("미리보기").Index Then

                ' Only one preview is kept: an open frmHotKeyPreview is disposed before the new
                ' one is built.
                Dim f = Application.OpenForms("frmHotKeyPreview")
                If (f IsNot Nothing) Then
                    f.Dispose()
                End If

                Dim fm As New frmHotKeyPreview(hanbang)
                fm.ID = Trim(modComSpread.CellX(spr.Sheets(0), e.Row, "ID").Value)
                If SelectID = "" Then Exit Sub
                ' The tab and button cells may still hold allText; they are passed on unchanged.
                fm.hotTab = Trim(modComSpread.CellX(spr.Sheets(0), e.Row, "탭").Value)
                fm.hotButton = Trim(modComSpread.CellX(spr.Sheets(0), e.Row, "버튼").Value)
                fm.Hanbang = hanbang

                ' Places both forms side by side at the current vertical position, this one at x
                ' 300 and the preview at x 900.
                Me.Location = New Point(300, Ystr)

                fm.Location = New Point(900, Ystr)

                fm.Show()
                fm = Nothing
            Else

                Dim SQL As String = ""
                ' Column lists of both tables. Each copy below uses them as the INSERT target list
                ' and, with the ID column replaced, as the SELECT list.
                Dim columns = GetFieldStr_FromTable(WSREC.DBDir, "hotkey")
                Dim listcolumns = GetFieldStr_FromTable(WSREC.DBDir, "hotkeylist")

                ' Builds the WHERE clause for hotkey rows of one ID under the current hanbang. The
                ' button filter is added only inside the tab filter, so ("A01", "", "x") matches
                ' every row of A01. Example: ("A01", "T1", "") with hanbang on gives hot_id =
                ' 'A01' AND hot_hanbang = '1' AND hot_tab = 'T1'.
                Dim deleteSql As Func(Of String, String, String, String) = Function(_id, _tab, _button)
                                                                               Dim whereStr As String = $" 
                                        WHERE hot_id = '{SqlText(_id)}' 
                                        AND hot_hanbang = '{hanbang}' "
                                                                               If _tab <> "" Then
                                                                                   whereStr &= $"
                                        AND hot_tab = '{SqlText(_tab)}'"
                                                                                   If _button <> "" Then
                                                                                       whereStr &= $"
                                        AND hot_button = '{SqlText(_button)}'"
                                                                                   End If
                                                                               End If
                                                                               Return whereStr
                                                                           End Function


                ' Same scope rules as deleteSql, applied to the hotl_ columns of hotkeylist, so
                ' both tables are cut to the same tab and button.
                Dim deleteListSql As Func(Of String, String, String, String) = Function(_id, _tab, _button)
                                                                                   Dim whereStr As String = $" 
                                        WHERE hotl_id = '{SqlText(_id)}' 
                                        AND hotl_hanbang = '{hanbang}' "
                                                                                   If _tab <> "" Then
                                                                                       whereStr &= $"
                                        AND hotl_tab = '{SqlText(_tab)}'"
                                                                                       If _button <> "" Then
                                                                                           whereStr &= $"
                                        AND hotl_button = '{SqlText(_button)}'"
                                                                                       End If
                                                                                   End If
                                                                                   Return whereStr
                                                                               End Function

                '전체 가져오기 버튼을 클릭했을 때 

                If e.Column = .Columns("전체가져오기").Index Then
                    If Msg("`" + SelectID + "(" + SelectName + ")`님의 정보를 가져오시겠습니까?" + vbCrLf + vbCrLf + " ※ 본인의 저장정보는 모두 사라집니다. ", MessageBoxButtons.YesNo, 1, "") = Windows.Forms.DialogResult.No Then Exit Sub
                    Dim tabStr As String = Trim(.Cells(e.Row, .Columns("탭").Index).Value)
                    If tabStr = allText Then tabStr = ""
                    Dim buttonStr As String = Trim(.Cells(e.Row, .Columns("버튼").Index).Value)
                    If buttonStr = allText Then buttonStr = ""
                    ' The full bring first clears the current user's rows in the chosen scope from
                    ' both tables, so inside that scope the copied data replaces the user's data
                    ' rather than merging with it.
                    SQL = $" DELETE FROM hotkey {deleteSql.Invoke(ID, tabStr, buttonStr)}; "
                    SQL &= $" DELETE FROM hotkeylist {deleteListSql.Invoke(ID, tabStr, buttonStr)}; "

                    ' Replace with start 1 and count 1 swaps only the first hot_id in the column
                    ' list for the quoted current ID, so every other column is copied as is.
                    ' Example: with ID A01, hot_id,hot_hanbang,hot_tab becomes
                    ' 'A01',hot_hanbang,hot_tab. This statement copies the tab-level rows whose
                    ' hot_button is empty; with no tab chosen, it takes those rows from every tab.
                    SQL &= $" REPLACE INTO hotkey({columns}) SELECT {Replace(columns, "hot_id", "'" + SqlText(ID) + "'", 1, 1)} FROM hotkey {deleteSql.Invoke(SelectID, tabStr, "")} AND hot_button = ''; "            'hotkey 테이블 데이터 Insert
                    ' Then copies the rows of the chosen button, or of the whole tab or all tabs
                    ' when no button is chosen. REPLACE overwrites a row with the same key, so
                    ' rows already copied by the statement above do not stop the batch.
                    SQL &= $" REPLACE INTO hotkey({columns}) SELECT {Replace(columns, "hot_id", "'" + SqlText(ID) + "'", 1, 1)} FROM hotkey {deleteSql.Invoke(SelectID, tabStr, buttonStr)}; "            'hotkey 테이블 데이터 Insert

                    ' The same copy for hotkeylist, with hotl_id swapped for the current ID.
                    SQL &= $" REPLACE INTO hotkeylist({listcolumns})  SELECT {Replace(listcolumns, "hotl_id", "'" + SqlText(ID) + "'", 1, 1)} FROM hotkeylist {deleteListSql.Invoke(SelectID, tabStr, buttonStr)}; "       'hotkeylist 테이블 데이터 Insert

                    '탭 가져오기 버튼을 클릭했을때
                ElseIf e.Column = .Columns("탭가져오기").Index Then
                    Dim tabStr As String = Trim(.Cells(e.Row, .Columns("탭").Index).Value)
                    If tabStr = allText Then tabStr = ""
                    Dim buttonStr As String = ""

                    ' A tab bring needs a concrete tab; allText was already turned into "" above.
                    If tabStr = "" Then
                        Msg("가져올 탭을 선택해주세요!!", MessageBoxButtons.OK, 1, "")
                        Exit Sub
                    End If

                    If Msg("`" + SelectID + "(" + SelectName + ")`님의 탭 정보를 추가하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = Windows.Forms.DialogResult.No Then Exit Sub

                    ' Gubun "1" checks by tab name. A tab with the same name that the current user
                    ' already owns blocks the copy instead of being merged.
                    Dim dupTemp As String = DupChk(ID, SelectID, hanbang, "1", tabStr, "", "")
                    If dupTemp <> "" Then
                        Msg($"중복된 탭명칭({dupTemp})이 있습니다. 기존명칭을 변경한 후 가져와주세요!!", MessageBoxButtons.OK, 1, "")
                        Exit Sub
                    End If

                    ' No DELETE here: the tab is added next to the user's own tabs, and the
                    ' duplicate check above keeps their names distinct.
                    SQL &= $" REPLACE INTO hotkey({columns}) SELECT {Replace(columns, "hot_id", "'" + SqlText(ID) + "'", 1, 1)} FROM hotkey {deleteSql.Invoke(SelectID, tabStr, "")}; "            'hotkey 테이블 데이터 Insert
                    SQL &= $" REPLACE INTO hotkey({columns}) SELECT {Replace(columns, "hot_id", "'" + SqlText(ID) + "'", 1, 1)} FROM hotkey {deleteSql.Invoke(SelectID, tabStr, buttonStr)}; "            'hotkey 테이블 데이터 Insert


                    SQL &= $" REPLACE INTO hotkeylist({listcolumns})  SELECT {Replace(listcolumns, "hotl_id", "'" + SqlText(ID) + "'", 1, 1)} FROM hotkeylist {deleteListSql.Invoke(SelectID, tabStr, buttonStr)}; "       'hotkeylist 테이블 데이터 Insert

                ElseIf e.Column = .Columns("버튼가져오기").Index Then '버튼 불러오겠다 
                    ' The destination tab comes from SetTab, so the source tab (tabStr) and the
                    ' destination tab can differ.
                    Dim tab As String = SetTab

                    Dim tabStr As String = Trim(.Cells(e.Row, .Columns("탭").Index).Value)
                    If tabStr = allText Then tabStr = ""

                    Dim buttonStr As String = Trim(.Cells(e.Row, .Columns("버튼").Index).Value)
                    If buttonStr = allText Then buttonStr = ""

                    If tab = "" Then
                        ' frmBringAnother is shown modally, and its TabName is read after it
                        ' closes. An empty name means no tab was given, and nothing is copied.
                        Dim fm As New frmBringAnother
                        fm.Hanbang = hanbang
                        fm.ID = ID
                        fm.ShowDialog()
                        tab = fm.TabName

                        If tab = "" Then
                            Msg("버튼을 저장할 탭을 먼저 추가해주세요!!", MessageBoxButtons.OK, 1, "")
                            Exit Sub
                        End If

                    End If

                    If buttonStr = "" Then
                        Msg("가져올 버튼을 선택해주세요!!", MessageBoxButtons.OK, 1, "")
                        Exit Sub
                    End If

                    If Msg("`" + SelectID + "(" + SelectName + ")`님의 버튼 정보를 추가하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = Windows.Forms.DialogResult.No Then
                        Exit Sub
                    End If

                    ' Gubun "2" compares the button name in the current user's destination tab
                    ' with the same button in the source user's tab.
                    Dim dupTemp As String = DupChk(ID, SelectID, hanbang, "2", tab, tabStr, buttonStr)
                    If dupTemp <> "" Then
                        Msg($"중복된 버튼명칭({dupTemp})이 있습니다. 기존명칭을 변경한 후 가져와주세요!!", MessageBoxButtons.OK, 1, "")
                        Exit Sub
                    End If

                    ' Both the ID and the tab column are swapped for literals, so the source
                    ' button's rows are written under the current user and the destination tab.
                    ' Example: with tab T2, hot_id,hot_tab,hot_button becomes
                    ' 'A01','T2',hot_button.
                    Dim insertStr As String = Replace(Replace(columns, "hot_id", "'" + SqlText(ID) + "'", 1, 1), "hot_tab", "'" + SqlText(tab) + "'", 1, 1)
                    Dim listInsertStr As String = Replace(Replace(listcolumns, "hotl_id", "'" + SqlText(ID) + "'", 1, 1), "hotl_tab", "'" + SqlText(tab) + "'", 1, 1)

                    ' Unlike the other modes, the hotkey rows here are matched by exact tab and
                    ' button.
                    SQL = $" REPLACE INTO hotkey({columns}) SELECT {insertStr} FROM hotkey WHERE hot_id = '{SqlText(SelectID)}' AND hot_tab = '{SqlText(tabStr)}' AND hot_button = '{SqlText(buttonStr)}' AND hot_hanbang = '{hanbang}'; "
                    SQL &= $" REPLACE INTO  hotkeylist({listcolumns}) SELECT {listInsertStr} FROM hotkeylist {deleteListSql.Invoke(SelectID, tabStr, buttonStr)};" 'hotkeylist 테이블 데이터 Insert


                End If

                ' All statements go to the database in one call; the message and Close follow
                ' after it returns.
                My_EXECUTE(myCon, SQL, WSREC.DBDir)
                Msg("적용되었습니다.", MessageBoxButtons.OK, 1, "")
                Me.Close()
            End If
        End With

    End Sub
    ''' <summary>
    ''' Returns a name that exists both for the current user and for the source user in the scope
    ''' being copied, or Nothing when there is none. Gubun "1" compares tab names, and both queries
    ''' use Tab. Other values compare button names, reading the current user's Tab and the source
    ''' user's BringTab. The caller compares the result with "", which in VB also matches Nothing.
    ''' </summary>
    Private Function DupChk(ID As String, BringID As String, Hanbang As String, Gubun As String, Tab As String, BringTab As String, Button As String) As String
        Dim tabList As New List(Of String)
        Dim SQL As String

        SQL = $" SELECT hot_tab, hot_button FROM hotkey WHERE hot_hanbang = '{SqlText(Hanbang)}' AND hot_id = '{SqlText(ID)}' "
        If Gubun = "1" Then
            SQL += $" And hot_tab = '{SqlText(Tab)}' GROUP BY hot_tab"
        Else
            SQL += $" And hot_tab = '{SqlText(Tab)}' AND hot_button = '{SqlText(Button)}'"
        End If

        Dim dt As DataTable = modCommon.My_SELECT(modCommon.myCon, SQL, WSREC.DBDir)

        ' Collects the current user's tab names or button names, depending on Gubun.
        If dt.Rows.Count <> 0 Then
            If Gubun = "1" Then
                For Each dr As DataRow In dt.Rows
                    tabList.Add(dr("hot_tab"))
                Next
            Else
                For Each dr As DataRow In dt.Rows
                    tabList.Add(dr("hot_button"))
                Next
            End If
        End If

        SQL = Nothing
        dt = Nothing



        ' The same query for the source user. In button mode it uses the source tab, not the
        ' destination tab.
        SQL = $" SELECT hot_tab, hot_button FROM hotkey WHERE hot_hanbang = '{SqlText(Hanbang)}' AND hot_id = '{SqlText(BringID)}' "
        If Gubun = "1" Then
            SQL += $" And hot_tab = '{SqlText(Tab)}' GROUP BY hot_tab"
        Else
            SQL += $" And hot_tab = '{SqlText(BringTab)}' AND hot_button = '{SqlText(Button)}'"
        End If

        dt = modCommon.My_SELECT(modCommon.myCon, SQL, WSREC.DBDir)

        ' Each of the current user's names is checked against every source row. The first match,
        ' in the order of the current user's list, is returned.
        If dt.Rows.Count <> 0 Then
            If Gubun = "1" Then
                For j = 0 To tabList.Count - 1
                    For Each dr As DataRow In dt.Rows
                        If tabList(j) = dr("hot_tab") Then
                            Return tabList(j)
                        End If
                    Next
                Next
            Else
                For j = 0 To tabList.Count - 1
                    For Each dr As DataRow In dt.Rows
                        If tabList(j) = dr("hot_button") Then
                            Return tabList(j)
                        End If
                    Next
                Next
            End If

        Else

            Return Nothing

        End If
        Return Nothing


    End Function

    ''' <summary>
    ''' Escapes quotes and other special characters through MySqlHelper.EscapeString for the
    ''' single-quoted literals built in this form. Nothing becomes an empty string.
    ''' </summary>
    Private Shared Function SqlText(value As String) As String
        If value Is Nothing Then Return ""
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(value)
    End Function

    Private Sub btnTop_종료_Click(sender As Object, e As EventArgs) Handles btnTop_종료.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Header clicks are ignored. A click on 탭 offers the row user's tabs. A click on 버튼 offers the
    ''' buttons of the tab already chosen, so a tab must be chosen first.
    ''' </summary>
    Private Sub spr_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles spr.CellClick
        If e.ColumnHeader Then Exit Sub
        If e.RowHeader Then Exit Sub

        With spr.Sheets(0)
            Dim SelectID As String = Trim(.Cells(e.Row, .Columns("ID").Index).Value)

            ' Loads the row user's hotkeys for the given tab ("" means all tabs) and, if any
            ' exist, lets the user pick one value. The list starts with the "" to 전체 entry.
            ' ContainsKey skips repeats, since Dictionary.Add throws on a duplicate key, and a tab
            ' or button with an empty name folds into the 전체 entry.
            Dim showFunc As Action(Of String) = Sub(_tab As String)


                                                    '탭클릭이진행(등록이 진행되어 있지않는 상태)
                                                    Dim ls = clsHotKey.GetHotkeyList(SelectID, hanbang, _tab)
                                                    If ls.Count > 0 Then
                                                        Dim mode As String = If(_tab = "", "탭", "버튼")
                                                        Dim l As New Dictionary(Of String, String)
                                                        l.Add("", "전체")
                                                        For Each h In ls

                                                            If mode = "탭" Then
                                                                If Not l.ContainsKey(h.Tab) Then
                                                                    l.Add(h.Tab, h.Tab)
                                                                End If
                                                            Else
                                                                If Not l.ContainsKey(h.Button) Then
                                                                    l.Add(h.Button, h.Button)
                                                                End If
                                                            End If

                                                        Next

                                                        Dim resultTxt = myDialog.ShowList(l, mode & "을 선택하세요.")
                                                        ' An empty result is stored as allText, meaning the
                                                        ' whole scope.
                                                        If resultTxt = "" Then resultTxt = allText
                                                        .Cells(e.Row, .Columns(mode).Index).Value = resultTxt
                                                        ' Choosing a tab resets the button to allText,
                                                        ' because a button picked before belongs to the old
                                                        ' tab.
                                                        If mode = "탭" Then
                                                            .Cells(e.Row, .Columns("버튼").Index).Value = allText
                                                        End If
                                                    End If


                                                End Sub


            Select Case e.Column
                Case .Columns("탭").Index
                    showFunc("")
                Case .Columns("버튼").Index
                    Dim tabSelect As String = Trim(.Cells(e.Row, .Columns("탭").Index).Value)
                    ' Without a concrete tab, GetHotkeyList would return all tabs, so the button
                    ' list is refused until a tab is set.
                    If tabSelect = "" OrElse tabSelect = allText Then
                        Msg("탭 항목을 먼저 지정하세요.!!", MessageBoxButtons.OK, 1, "")
                        Exit Sub
                    End If

                    showFunc(tabSelect)

            End Select


        End With
    End Sub


End Class
