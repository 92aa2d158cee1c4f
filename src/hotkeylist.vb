' A user control that shows hotkey records in a Spread grid, with diagnoses (상병) first and drug
' items (약수가) second, each group under a spanned title row. Callers use Setting to pick which
' column group is visible, ListLoad to fill the grid, and Get_ysList or Get_skList to read back
' the checked records. Each data row keeps its record in the Tag of column 0. Retrieval and the
' double-click event both depend on that Tag, and title rows have none.
Imports pelnodexModCommon.modCommon.clsHotKey
Imports pelnodexModCommon
Imports pelnodexModComSpread.modComSpread
Imports FarPoint.Win.Spread

Public Class hotkeylist
    ''' <summary>
    ''' Raised only for rows that carry a record, so title rows and header clicks never raise it.
    ''' </summary>
    Public Event CellDoubleClicked(hotKeyR As HotkeyListRecord)

    Sub New()
        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()
        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        With spr.Sheets(0)
            .RowCount = 0
            .RowHeader.Visible = False
        End With
        SpreadSetCursor(Me)
    End Sub

    Public Sub Setting(Hanbang As Boolean)
        With spr.Sheets(0)
            ' Each call shows one column range and hides the other. Each range runs between two
            ' named columns, so it depends on the column order set in the designer.
            .Columns(.Columns("침술").Index, .Columns("혈3").Index).Visible = Hanbang
            .Columns(.Columns("1회용량").Index, .Columns("1일최대사용량").Index).Visible = Not Hanbang
        End With
    End Sub

    Public Sub ListLoad(Ys As HotkeyListRecord(), Sk As HotkeyListRecord(), Optional Checking As Boolean = False)
        With spr.Sheets(0)
            ' Clearing to zero first drops the old rows and spans before the new size is set.
            .RowCount = 0
            ' Each non-empty group adds one title row. For example, 3 drug records and 2 diagnoses
            ' give 4 + 3 = 7 rows, and an empty array adds no title row at all.
            .RowCount = If(Ys.Count = 0, 0, Ys.Count + 1) + If(Sk.Count = 0, 0, Sk.Count + 1)
            If .RowCount = 0 Then Exit Sub
            Dim TextType As New CellType.TextCellType
            Dim idx As Integer = -1
            ' Writes a title row. It advances the same idx as the data loops and spans column 0
            ' across every column, but sets no Tag.
            Dim Sub_Add = Sub(Text As String)
                              idx += 1
                              .Rows(idx).Height = 30
                              .Cells(idx, 0).Locked = True
                              .Cells(idx, 0).CellType = TextType
                              .Cells(idx, 0).Value = Text
                              .Cells(idx, 0).Font = New Font("맑은 고딕", 11, FontStyle.Bold)
                              .Cells(idx, 0).ForeColor = Color.SteelBlue
                              .Cells(idx, 0).HorizontalAlignment = CellHorizontalAlignment.Left
                              .AddSpanCell(idx, 0, 1, .ColumnCount)
                          End Sub
            If Sk.Count > 0 Then
                Sub_Add("♣상병♣")
                For Each ss In Sk
                    idx += 1
                    .Cells(idx, 0).Tag = ss
                    ' Every row starts in the same check state, given by Checking.
                    .Cells(idx, .Columns("C").Index).Value = Checking
                    .Cells(idx, .Columns("코드").Index).Value = ss.Code
                    .Cells(idx, .Columns("명칭").Index).Value = ss.Myung
                Next
            End If
            If Ys.Count > 0 Then
                Sub_Add("♣약수가♣")
                For Each ss In Ys
                    idx += 1
                    .Cells(idx, 0).Tag = ss
                    .Cells(idx, .Columns("C").Index).Value = Checking
                    .Cells(idx, .Columns("코드").Index).Value = ss.Code
                    .Cells(idx, .Columns("명칭").Index).Value = ss.Myung
                    .Cells(idx, .Columns("G").Index).Value = ss.Gu
                    .Cells(idx, .Columns("예").Index).Value = ss.weCode
                    .Cells(idx, .Columns("일투").Index).Value = ss.ilto
                    .Cells(idx, .Columns("D").Index).Value = ss.Haesu
                    .Cells(idx, .Columns("총").Index).Value = ss.Chongto
                    .Cells(idx, .Columns("용법").Index).Value = ss.Yongbup
                    .Cells(idx, .Columns("참고사항").Index).Value = ss.Chamgo
                    ' When Hanbang is "1", the 침술 and 혈 columns are filled, with 혈 values passed
                    ' through hyulNameSeek. Otherwise the dose columns are filled.
                    If ss.Hanbang = "1" Then
                        .Cells(idx, .Columns("침술").Index).Value = ss.Chim
                        .Cells(idx, .Columns("혈1").Index).Value = modDataSeek.hyulNameSeek(ss.Hyul1)
                        .Cells(idx, .Columns("혈2").Index).Value = modDataSeek.hyulNameSeek(ss.Hyul2)
                        .Cells(idx, .Columns("혈3").Index).Value = modDataSeek.hyulNameSeek(ss.Hyul3)
                    Else
                        .Cells(idx, .Columns("1회용량").Index).Value = ss.oneDose
                        .Cells(idx, .Columns("최소투여간격").Index).Value = ss.interval
                        ' Leaves 1일최대사용량 blank when maxHaesu is zero or negative.
                        If ss.maxHaesu > 0 Then .Cells(idx, .Columns("1일최대사용량").Index).Value = ss.maxHaesu
                    End If
                    ' A record with a name but an empty code shows its name in green.
                    If ss.Code = "" AndAlso ss.Myung <> "" Then .Cells(idx, .Columns("명칭").Index).ForeColor = Color.Green
                    ' Gu is compared case-insensitively, so "m" also shades columns 1 through the
                    ' last.
                    If UCase(ss.Gu) = "M" Then .Cells(idx, 1, idx, .ColumnCount - 1).BackColor = Color.FromArgb(255, 224, 192)
                    '최초사용일_임시기간_20200528
                    If ss.Gubun = "첩약" Then .Rows(idx).ForeColor = ClickColor.HCheopHotkeyColor

                    If ss.Jgubun = "di" AndAlso BaseListR.투석실.투석오더사용여부 Then .Cells(idx, .Columns("예").Index).BackColor = ClickColor.ToosukOrder

                Next
            End If
        End With
    End Sub

    Public Function Get_ysList() As List(Of HotkeyListRecord)
        ' Filters by each record's Gubun, not by grid section, so only checked rows whose Gubun is
        ' 약수가 or 첩약 are returned.
        Return ListReturn("약수가", "첩약")
    End Function

    Public Function Get_skList() As List(Of HotkeyListRecord)
        Return ListReturn("상병")
    End Function

    Private Function ListReturn(gubun As String, Optional gubun2 As String = Nothing) As List(Of HotkeyListRecord)
        Dim tempList As New List(Of HotkeyListRecord)
        With spr.Sheets(0)
            For row As Integer = 0 To .RowCount - 1
                ' Title rows fail the TypeOf test, so only checked data rows get through.
                If TypeOf .Cells(row, 0).Tag Is HotkeyListRecord AndAlso .Cells(row, .Columns("C").Index).Value = True Then
                    Dim hotKeyR = CType(.Cells(row, 0).Tag, HotkeyListRecord)
                    If hotKeyR.Gubun = gubun OrElse (gubun2 IsNot Nothing AndAlso hotKeyR.Gubun = gubun2) Then tempList.Add(hotKeyR)
                End If
            Next
        End With
        Return tempList
    End Function

    Private Sub spr_CellClick(sender As Object, e As CellClickEventArgs) Handles spr.CellClick
        ' Only column-header clicks are handled here.
        If e.ColumnHeader = False Then Exit Sub
        With spr.Sheets(0)
            If .RowCount = 0 Then Exit Sub
            If e.Column = .Columns("C").Index Then
                CheckAll_SpreadHeader(spr, e)
            End If
        End With
    End Sub

    Private Sub spr_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles spr.CellDoubleClick
        If e.ColumnHeader Then Exit Sub
        With spr.Sheets(0)
            If TypeOf .Cells(e.Row, 0).Tag Is HotkeyListRecord Then
                Dim hotKeyR = CType(.Cells(e.Row, 0).Tag, HotkeyListRecord)
                RaiseEvent CellDoubleClicked(hotKeyR)
            End If
        End With
    End Sub
End Class
