' Shows the results of a search in a spreadsheet grid and lets the user pick rows from it. On
' load, the controller behind IJsSeek searches with Info, and ListLoad writes the code, name and
' posting date of each result into a row. The user ticks the "C" check column by clicking a row,
' or all rows at once through its header. The input button copies up to six ticked rows into
' ChoiceList and disposes the form; the exit button disposes it without building ChoiceList.
Imports pelnodexRefInterface
Imports pelnodexModels
Imports pelnodexModComSpread

Public Class frmJsSeek

    Public Property _SkSearchModel As New SkSearchModel
    Private _view As IJsSeek

    Public Property Info As InfoDto

    Public Property ChoiceList As List(Of SkSearchModel)

    Sub New()
        ' 디자이너에서 이 호출이 필요합니다.
        InitializeComponent()

        ' InitializeComponent()를 호출한 다음 초기화 코드를 추가하세요.
        modComSpread.SpreadSetCursor(Me)
        ' The controller does the actual search in the Load handler.
        _view = New JsSeekController()
    End Sub

    Private ReadOnly Property sv As FarPoint.Win.Spread.SheetView
        Get
            Return sprJs.ActiveSheet
        End Get
    End Property

    Private Sub frmJsSeek_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim lst = New List(Of SkSearchModel)

        ' Info must be set before the form loads, since it is handed straight to the search.
        lst = _view.Search(Info)

        ListLoad(sv, lst)
    End Sub

    Private Sub ListLoad(sv As FarPoint.Win.Spread.SheetView, skList As List(Of SkSearchModel))
        With sv
            If skList IsNot Nothing Then

                ' Rows are sized to the list first so that CellX writes into existing rows; a
                ' Nothing result empties the grid instead.
                .RowCount = skList.Count

                For i As Integer = 0 To skList.Count - 1
                    CellX(sv, i, "코드").Value = skList(i).Code
                    CellX(sv, i, "명칭").Value = skList(i).KorMyung
                    CellX(sv, i, "게시일자").Value = skList(i).Ymd
                Next
            Else

                .RowCount = 0
            End If
        End With
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Dispose()
    End Sub

    Private Sub btnInput_Click(sender As Object, e As EventArgs) Handles btnInput.Click

        ChoiceList = New List(Of SkSearchModel)
        With sprJs.Sheets(0)
            For i As Integer = 0 To .RowCount - 1
                Dim sm As New SkSearchModel
                ' Only rows whose "C" cell holds True are kept, rebuilt as new models from the
                ' cell values.
                If CellX(sprJs.Sheets(0), i, "C").Value = True Then
                    sm.Code = CellX(sprJs.Sheets(0), i, "코드").Value
                    sm.KorMyung = CellX(sprJs.Sheets(0), i, "명칭").Value
                    sm.Ymd = CellX(sprJs.Sheets(0), i, "게시일자").Value
                    ChoiceList.Add(sm)
                    ' Selection stops at six, taken in row order: with eight ticked rows, rows
                    ' beyond the sixth ticked one are ignored.
                    If ChoiceList.Count = 6 Then
                        Exit For
                    End If
                End If

            Next
        End With

        Me.Dispose()
    End Sub

    Private Sub sprJs_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprJs.CellClick
        With sprJs.Sheets(0)
            If (e.Button = System.Windows.Forms.MouseButtons.Left And e.ColumnHeader = True) Then  '헤더
                If e.Column = .Columns("C").Index Then
                    Dim iSel As Integer
                    For i = 0 To .RowCount - 1
                        ' iSel counts unticked rows in the "C" column.
                        If .Cells(i, .Columns("C").Index).Value = False Then
                            iSel = iSel + 1
                        End If
                    Next
                    ' Any unticked row ticks them all, otherwise all are cleared: with three rows
                    ' and one unticked, a click ticks all three and the next click clears them.
                    If iSel > 0 Then
                        For i = 0 To .RowCount - 1
                            If .Cells(i, .Columns("C").Index).Value = False Then
                                .Cells(i, .Columns("C").Index).Value = True
                            End If
                        Next
                    ElseIf iSel = 0 Then
                        For i = 0 To .RowCount - 1
                            .Cells(i, .Columns("C").Index).Value = False
                        Next
                    ElseIf iSel = .RowCount - 1 Then
                        For i = 0 To .RowCount - 1
                            .Cells(i, .Columns("C").Index).Value = True
                        Next
                    End If
                End If
            ElseIf (e.Button = System.Windows.Forms.MouseButtons.Left And e.ColumnHeader = False) Then
                With sprJs.Sheets(0)
                    ' A left click on any cell of a row flips that row's tick.
                    If CellX(sprJs.Sheets(0), e.Row, "C").Value = False Then
                        CellX(sprJs.Sheets(0), e.Row, "C").Value = True
                    Else
                        CellX(sprJs.Sheets(0), e.Row, "C").Value = False
                    End If
                End With
            End If
        End With
    End Sub

End Class
