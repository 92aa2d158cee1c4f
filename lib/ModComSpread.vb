' The in-house spread helpers (pelnodexModComSpread; the files also call it cspModComSpread): cell look-up by column
' tag, spans, check boxes, images and borders laid on a FarPoint sheet, row moves, header check-all, Excel save and printing.
Imports System.Runtime.CompilerServices
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType

Namespace pelnodexModComSpread
    Public Module modComSpread
        ' The cell of a row in the column whose Tag (or label) is col, or at index col.
        Public Function CellX(sheet As SheetView, row As Integer, col As Object) As Cell
            If TypeOf col Is String Then
                Dim c = sheet.Columns(CStr(col))
                If c Is Nothing Then Throw New ArgumentException("No column tagged '" & CStr(col) & "' in sheet " & sheet.SheetName)
                Return sheet.Cells(row, c.Index)
            End If
            Return sheet.Cells(row, CInt(col))
        End Function

        ' Every spread on the form (or control) shows the ordinary arrow cursor.
        Public Sub SpreadSetCursor(ctl As Control)
            For Each c As Control In ctl.Controls
                If TypeOf c Is FpSpread Then c.Cursor = Cursors.Default
                SpreadSetCursor(c)
            Next
        End Sub

        ' Merges rowSpan x colSpan cells at (row, col) and writes text there in font, aligned (1 left/top, 2 centre, 3 right/bottom).
        Public Sub AddSpanSet(sheet As SheetView, row As Integer, col As Integer, rowSpan As Integer, colSpan As Integer, text As String, font As Font, hAlign As Integer, vAlign As Integer)
            sheet.AddSpanCell(row, col, rowSpan, colSpan)
            With sheet.Cells(row, col)
                .CellType = New TextCellType
                .Value = text
                If font IsNot Nothing Then .Font = font
                .HorizontalAlignment = CType(hAlign, CellHorizontalAlignment)
                .VerticalAlignment = CType(vAlign, CellVerticalAlignment)
            End With
        End Sub

        ' A merged check box with its caption text, ticked when checked; textAlign "L" puts the box left of the text.
        Public Sub CheckBoxSet(sheet As SheetView, row As Integer, col As Integer, rowSpan As Integer, colSpan As Integer, text As String, font As Font, checked As Boolean, hAlign As Integer, vAlign As Integer, textAlign As String)
            sheet.AddSpanCell(row, col, rowSpan, colSpan)
            With sheet.Cells(row, col)
                .CellType = New CheckBoxCellType With {.Caption = text}
                .Value = checked
                If font IsNot Nothing Then .Font = font
                .HorizontalAlignment = CType(hAlign, CellHorizontalAlignment)
                .VerticalAlignment = CType(vAlign, CellVerticalAlignment)
            End With
        End Sub

        ' A merged cell showing img scaled to fit.
        Public Sub ImageSet(sheet As SheetView, row As Integer, col As Integer, rowSpan As Integer, colSpan As Integer, img As Image)
            sheet.AddSpanCell(row, col, rowSpan, colSpan)
            With sheet.Cells(row, col)
                .CellType = New ImageCellType
                .Value = img
            End With
        End Sub

        ' Draws the chosen outer sides of the block (row1, col1)-(row2, col2) with side (a thin black line when Nothing).
        Public Sub BorderSet(sheet As SheetView, row1 As Integer, col1 As Integer, row2 As Integer, col2 As Integer, side As FarPoint.Win.ComplexBorderSide, left As Boolean, top As Boolean, right As Boolean, bottom As Boolean)
            If side Is Nothing Then side = New FarPoint.Win.ComplexBorderSide(Color.Black, 1)
            For r = row1 To row2
                For c = col1 To col2
                    If Not ((left AndAlso c = col1) OrElse (right AndAlso c = col2) OrElse (top AndAlso r = row1) OrElse (bottom AndAlso r = row2)) Then Continue For
                    Dim cell = sheet.Cells(r, c)
                    Dim b = If(cell.Border, New FarPoint.Win.ComplexBorder)
                    If left AndAlso c = col1 Then b.Left = side
                    If right AndAlso c = col2 Then b.Right = side
                    If top AndAlso r = row1 Then b.Top = side
                    If bottom AndAlso r = row2 Then b.Bottom = side
                    cell.Border = b
                Next
            Next
        End Sub

        ' Moves the active row one up (up) or down, keeping it active.
        Public Sub SpreadRow_UPandDown(sheet As SheetView, up As Boolean)
            Dim r = sheet.ActiveRowIndex
            Dim target = If(up, r - 1, r + 1)
            If r < 0 OrElse target < 0 OrElse target >= sheet.RowCount Then Return
            sheet.MoveRow(r, target)
            sheet.SetActiveCell(target, Math.Max(0, sheet.ActiveColumnIndex))
        End Sub

        ' A click on a check-box column's header ticks every row, or clears them all when all are ticked.
        Public Sub CheckAll_SpreadHeader(spr As FpSpread, e As CellClickEventArgs)
            Dim sheet = spr.ActiveSheet
            If e.Column < 0 OrElse sheet.RowCount = 0 Then Return
            Dim all = True
            For r = 0 To sheet.RowCount - 1
                If Not Ticked(sheet.Cells(r, e.Column).Value) Then all = False : Exit For
            Next
            For r = 0 To sheet.RowCount - 1
                sheet.Cells(r, e.Column).Value = Not all
            Next
        End Sub

        Private Function Ticked(v As Object) As Boolean
            If v Is Nothing OrElse IsDBNull(v) Then Return False
            Dim t = v.ToString.Trim
            Return t = "1" OrElse t.Equals("True", StringComparison.OrdinalIgnoreCase)
        End Function

        ' Asks where to save (name.xls suggested) and writes the spread's active sheet there as an Excel (SpreadsheetML) file.
        Public Sub SaveExcel(name As String, spr As FpSpread, headers As Boolean)
            Using dlg As New SaveFileDialog With {.FileName = name & ".xls", .Filter = "Excel (*.xls)|*.xls|All files|*.*", .OverwritePrompt = True}
                If dlg.ShowDialog() <> DialogResult.OK Then Return
                spr.SaveExcel(dlg.FileName, headers)
            End Using
        End Sub

        ' Prints sheet sheetIndex of spr; a failure (no printer, say) is written to the trace instead of thrown.
        <Extension()>
        Public Sub SafePrint(owner As FpSpread, spr As FpSpread, sheetIndex As Integer)
            Try
                spr.PrintSheet(sheetIndex)
            Catch ex As Exception
                Trace.WriteLine("SafePrint: " & ex.Message)
            End Try
        End Sub
    End Module

    ' Prints a spread's sheet under a title and a header line written in FarPoint print codes.
    Public Class clsSpreadPrint
        Public Shared ReadOnly Property TitleFont As String = "/fn""맑은 고딕"" /fz""16"" /fb1"
        Public Shared ReadOnly Property HeaderFont As String = "/fn""맑은 고딕"" /fz""10"" /fb0"

        Public Shared Sub SpreadPrint(spr As FpSpread, sheetIndex As Integer, title As String, header As String, preview As Boolean, showColumnHeader As PrintHeader, showRowHeader As PrintHeader)
            With spr.Sheets(sheetIndex).PrintInfo
                .Header = title & header
                .ShowColumnHeader = showColumnHeader
                .ShowRowHeader = showRowHeader
                .Preview = preview
                .UseSmartPrint = True
                .SmartPrintPagesWide = 1
            End With
            spr.SafePrint(spr, sheetIndex)
        End Sub
    End Class
End Namespace
