' The nursing and record panels the consultation screens embed (frmDoctorRecords, frmNurseRecords2, frmVital, frmIOSheet,
' frmTPR, frmTreatment, frmPTresult, frmFoods, frmPsyList, frmInsulinData, frmTsProg) share this: a read-only grid of the
' panel's rows (the first column of a query is the row's key, kept in the row's Tag), an input strip below it, and the
' visit the host screen holds (its public jrRecord/ittRecord field).
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon.modCommon
Imports pelnodexCalculateStructure.clsCalculateStructure

Namespace ComPublic
    Public Class RecordPanel
        Inherits UserControl

        Public Public_Main As Object
        Protected ReadOnly spr As New FarPoint.Win.Spread.FpSpread With {.Dock = DockStyle.Fill}
        Protected ReadOnly pnlInput As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 30, .WrapContents = False}

        Sub New()
            spr.Sheets.Add(New FarPoint.Win.Spread.SheetView With {.RowCount = 0, .ColumnCount = 0, .OperationMode = FarPoint.Win.Spread.OperationMode.RowMode})
            Controls.Add(spr) : Controls.Add(pnlInput)
        End Sub

        ' The grid shows the query's columns after the first, headed by their names.
        Protected Sub Fill(sql As String, db As String, ParamArray prms As MySqlParameter())
            FillRows(False, sql, db, prms)
        End Sub

        ' As Fill; with append the rows go below those already shown.
        Protected Sub FillRows(append As Boolean, sql As String, db As String, ParamArray prms As MySqlParameter())
            Dim dt As DataTable = My_SELECT(myCon, sql, db, prms)
            With spr.Sheets(0)
                If Not append Then .RowCount = 0
                .ColumnCount = dt.Columns.Count - 1
                For c As Integer = 1 To dt.Columns.Count - 1
                    .Columns(c - 1).Label = dt.Columns(c).ColumnName
                    .Columns(c - 1).Width = If(dt.Rows.Cast(Of DataRow)().Any(Function(x) (x(c) & "").Length > 12), 300, 70)
                Next
                Dim r0 As Integer = .RowCount
                .RowCount = r0 + dt.Rows.Count
                For r As Integer = 0 To dt.Rows.Count - 1
                    .Rows(r0 + r).Tag = dt.Rows(r)(0)
                    For c As Integer = 1 To dt.Columns.Count - 1
                        .Cells(r0 + r, c - 1).Value = dt.Rows(r)(c) & ""
                    Next
                Next
            End With
        End Sub

        ' The key of the selected row, or Nothing.
        Protected Function SelectedKey() As Object
            With spr.Sheets(0)
                If .ActiveRowIndex < 0 OrElse .ActiveRowIndex >= .RowCount Then Return Nothing
                Return .Rows(.ActiveRowIndex).Tag
            End With
        End Function

        Protected Function AddBox(caption As String, width As Integer) As TextBox
            pnlInput.Controls.Add(New Label With {.Text = caption, .AutoSize = True, .Margin = New Padding(3, 7, 0, 0)})
            Dim t As New TextBox With {.Width = width}
            pnlInput.Controls.Add(t)
            Return t
        End Function

        Protected Function AddButton(caption As String, click As EventHandler) As Button
            Dim b As New Button With {.Text = caption, .AutoSize = True}
            AddHandler b.Click, click
            pnlInput.Controls.Add(b)
            Return b
        End Function

        ' The host screen's public field of type T (its visit jrRecord, its admission ittRecord); an empty T without one.
        Protected Function HostField(Of T)() As T
            Dim host As Object = If(Public_Main, FindForm())
            If host Is Nothing Then Return Nothing
            Dim f = host.GetType().GetFields().FirstOrDefault(Function(x) x.FieldType Is GetType(T))
            If f Is Nothing Then Return Nothing
            Return CType(f.GetValue(host), T)
        End Function

        Protected Function HostJR() As jrRecord
            Return HostField(Of jrRecord)()
        End Function

        Protected Shared Function Now14() As String
            Return Format(Date.Now, "yyyyMMddHHmmss")
        End Function
    End Class
End Namespace
