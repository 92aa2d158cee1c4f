' Shows one user's hotkey entries in a read-only spread grid, with Excel export and printing. The
' constructor fills the user combo and closes the form when the query returns no users. Otherwise
' it shows or hides the columns from 침술 to 혈3 according to Hanbang. The Load event fills the grid
' and then sets LoadChk, so later combo changes reload the list for the newly chosen user.
Imports pelnodexModCommon
Imports pelnodexModComSpread

Public Class frmHotKey_Print
    ''' <summary>
    ''' Hot_id of the user selected in the combo when the form opens.
    ''' </summary>
    Private ReadOnly ID As String
    ''' <summary>
    ''' Passed to both queries as a filter and also controls whether the 침술 to 혈3 columns are
    ''' visible.
    ''' </summary>
    Private ReadOnly Hanbang As Boolean

    Public Sub New(ID As String, Hanbang As Boolean)

        ' 디자이너에서 이 호출이 필요합니다.
        InitializeComponent()

        Me.ID = ID
        Me.Hanbang = Hanbang

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        If ComboSetUser() = False Then
            Me.Close()
            Exit Sub
        End If

        With spr.Sheets(0)
            .Columns(.Columns.Item("침술").Index, .Columns.Item("혈3").Index).Visible = Hanbang
        End With

        modComSpread.SpreadSetCursor(Me)
    End Sub
#Region "변수"
    ''' <summary>
    ''' Stays False until the first ListLoad finishes, so selection changes made while the combo is
    ''' being filled do not query the list early.
    ''' </summary>
    Dim LoadChk As Boolean
#End Region

    Private Sub frmHotKey_Print_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ListLoad()
        LoadChk = True
    End Sub

    Private Function ComboSetUser() As Boolean
        Dim SQL As String = clsHotKey.HotkeyUserQuery(Hanbang, "")
        Dim DT As DataTable = modCommon.My_SELECT(modCommon.myCon, SQL, modCommon.WSREC.DBDir)
        ' The return value is True only when at least one user row came back.
        Dim loadOK As Boolean = DT.Rows.Count > 0

        If loadOK Then
            For Each DR As DataRow In DT.Rows
                Dim hot_id As String = DR("hot_id")
                Dim user_name As String = Trim(DR("user_name") & "")
                Call csCombo.ItemsAdd(cmbTop_User, $"{user_name}({hot_id})", hot_id)
            Next
            ' Selects the combo item whose value equals ID.
            csCombo.SelectedValue(cmbTop_User, 0) = ID
        End If
        DT.Dispose()
        Return loadOK
    End Function

    Private Sub ListLoad()
        ' Clears the previous rows so that switching users does not append to the old list.
        spr.Sheets(0).RowCount = 0
        Dim user As String = csCombo.SelectedValue(cmbTop_User, 0)
        ' The ORDER BY keeps rows with the same tab and button next to each other, which the
        ' grouping loop below depends on.
        Dim SQL As String = $"
        SELECT * FROM hotkeylist
        WHERE hotl_id = '{MySql.Data.MySqlClient.MySqlHelper.EscapeString(user & "")}'
        AND hotl_hanbang = '{If(Hanbang, "1", "0")}'
        ORDER BY hotl_tab, hotl_button, hotl_gubun, hotl_seq "

        Dim DT As DataTable = modCommon.My_SELECT(modCommon.myCon, SQL, modCommon.WSREC.DBDir)
        If DT.Rows.Count > 0 Then
            With spr.Sheets(0)
                ' Holds the row index of the current record and starts at -1, so the first record
                ' lands in row 0.
                Dim cnt As Integer = -1
                Dim TabButton As String = ""
                Dim Gubun As String = ""
                For Each DR As DataRow In DT.Rows
                    Dim R As clsHotKey.HotkeyListRecord = clsHotKey.HotkeyList_Read(DR)
                    Dim TB As String = $"{R.Tab}  /  {R.Button}"
                    cnt += 1
                    .RowCount += 1
                    ' A new tab/button pair starts a group: a border goes on the row before it,
                    ' Tab and Button are written, and Gubun is reset. For example, records
                    ' (A/1,상병), (A/1,상병), (A/2,상병) show the group cells on rows 0 and 2, with the
                    ' border on row 1.
                    If TabButton <> TB Then
                        If cnt > 0 Then
                            modComSpread.BorderSet(spr.Sheets(0), cnt - 1, 0, cnt - 1, .ColumnCount - 1, New FarPoint.Win.ComplexBorderSide(Color.SkyBlue, 2), False, False, False, True)
                        End If
                        .Cells(cnt, .Columns("Tab").Index).Value = R.Tab
                        .Cells(cnt, .Columns("Button").Index).Value = R.Button
                        Gubun = ""
                    End If
                    ' Within a group, the category is written only on the first row of each run of
                    ' equal values.
                    If Gubun <> R.Gubun Then
                        .Cells(cnt, .Columns("구분").Index).Value = R.Gubun
                    End If
                    TabButton = TB
                    Gubun = R.Gubun
                    .Cells(cnt, .Columns("코드").Index).Value = R.Code
                    .Cells(cnt, .Columns("명칭").Index).Value = R.Myung
                    Select Case R.Gubun
                        Case "상병"
                            ' 상병 rows merge the cells from 예 to the last column to hold the
                            ' English name.
                            .AddSpanCell(cnt, .Columns("예").Index, 1, .ColumnCount - .Columns("예").Index)
                            .Cells(cnt, .Columns("예").Index).Value = R.EngMyung
                        Case "약수가"
                            .Cells(cnt, .Columns("G").Index).Value = R.Gu
                            .Cells(cnt, .Columns("예").Index).Value = R.weCode
                            .Cells(cnt, .Columns("일투").Index).Value = R.ilto
                            .Cells(cnt, .Columns("D").Index).Value = R.Haesu
                            .Cells(cnt, .Columns("총").Index).Value = R.Chongto
                            .Cells(cnt, .Columns("용법").Index).Value = R.Yongbup
                            .Cells(cnt, .Columns("참고사항").Index).Value = R.Chamgo

                            ' A drug row with an empty code has its name shown in green.
                            If R.Code = "" Then
                                .Cells(cnt, .Columns("명칭").Index).ForeColor = Color.Green
                            End If
                    End Select
                Next
            End With
        End If
        DT.Dispose()
    End Sub

    Private Sub cmbTop_User_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTop_User.SelectedIndexChanged
        ' Ignores selection changes that occur before the first load.
        If LoadChk Then
            ListLoad()
        End If
    End Sub

    Private Sub btnTop_엑셀_Click(sender As Object, e As EventArgs) Handles btnTop_엑셀.Click
        ' The export file name includes the selected user's combo text.
        modComSpread.SaveExcel($"핫키 리스트_{cmbTop_User.Text}", spr, True)
    End Sub

    Private Sub btnTop_종료_Click(sender As Object, e As EventArgs) Handles btnTop_종료.Click
        Me.Close()
    End Sub

    Private Sub btnTop_출력_Click(sender As Object, e As EventArgs) Handles btnTop_출력.Click
        Dim TFonts As String = clsSpreadPrint.TitleFont
        Dim HFonts As String = clsSpreadPrint.HeaderFont
        ' Spread header codes are used here: /c centers, /l and /r align left and right, /p
        ' inserts the page number, and /n breaks the line.
        Dim HeaderTitle As String = $"/c{TFonts}핫키 리스트/n /n "
        Dim HeaderString As String = $"/l{HFonts}사용자 : {cmbTop_User.Text}/r#page : /p /n "
        clsSpreadPrint.SpreadPrint(spr, 0, HeaderTitle, HeaderString, False,
                                   FarPoint.Win.Spread.PrintHeader.Hide, FarPoint.Win.Spread.PrintHeader.Hide)

    End Sub

End Class
