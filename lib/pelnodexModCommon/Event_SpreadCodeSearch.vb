' Stands in for the in-house Event_SpreadCodeSearch: in-cell code entry on an order grid. After an edit, a G (class),
' 예 (exception) or 침술 cell keeps its code upper-cased, and an acupoint cell (혈) keeps the code in Tag and shows its name.
Imports FarPoint.Win.Spread

Namespace pelnodexModCommon
    Public Class Event_SpreadCodeSearch
        Private WithEvents Spread As FpSpread
        Private ReadOnly SheetIndex As Integer
        Private ReadOnly CodeCols As New List(Of Integer), HyulCols As New List(Of Integer)
        Public Sub New(spread As FpSpread, sheetIndex As Integer)
            Me.Spread = spread : Me.SheetIndex = sheetIndex
        End Sub
        Public Sub SetEvent_Gu(col As Integer)
            CodeCols.Add(col)
        End Sub
        Public Sub SetEvent_Yewe(col As Integer, hanbang As Boolean)
            CodeCols.Add(col)
        End Sub
        Public Sub SetEvent_Chim(col As Integer, codeCol As Integer)
            CodeCols.Add(col)
        End Sub
        Public Sub SetEvent_Hyul(cols As Integer(), codeCol As Integer)
            HyulCols.AddRange(cols)
        End Sub
        Private Sub Spread_EditModeOff(sender As Object, e As EventArgs) Handles Spread.EditModeOff
            Dim sv = Spread.Sheets(SheetIndex)
            Dim r = sv.ActiveRowIndex, c = sv.ActiveColumnIndex
            If r < 0 OrElse c < 0 Then Return
            Dim cell = sv.Cells(r, c), text As String = Trim(cell.Value & "")
            If CodeCols.Contains(c) Then
                cell.Value = UCase(text)
            ElseIf HyulCols.Contains(c) Then
                cell.Tag = UCase(text)
                cell.Value = If(text = "", "", hyulNameSeek(UCase(text)))
            End If
        End Sub
    End Class
End Namespace
