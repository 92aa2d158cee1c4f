' Stands in for the in-house pelnodexControls.userProgressNote (the files also name it cspControls), of which the
' screens name only the kind of note, and userProgressNoteOnlyHistory: the read-only list of the patient's notes of
' one kind (table progressnote, prog_gubun 'A' 경과기록, 'B' 의사지시기록, … 'F' 검안실경과), newest first.
Imports FarPoint.Win.Spread
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon.modCommon

Namespace pelnodexControls
    Public Class userProgressNote
        Public Enum Kind
            경과기록 = 0
            의사지시기록 = 1
            검안실경과 = 5
        End Enum
    End Class

    Public Class userProgressNoteOnlyHistory
        Inherits UserControl

        Public Property Kind_ProgressNote As userProgressNote.Kind
        ReadOnly spr As New FpSpread With {.Dock = DockStyle.Fill}

        Sub New()
            spr.Sheets.Add(New SheetView With {.OperationMode = OperationMode.ReadOnly, .RowCount = 0, .ColumnCount = 2})
            spr.ActiveSheet.Columns(0).Label = "일자"
            spr.ActiveSheet.Columns(1).Label = "내용"
            spr.ActiveSheet.Columns(1).Width = 500
            Controls.Add(spr)
        End Sub

        ' The width of the date column.
        Public Property Column1Width As Integer
            Get
                Return CInt(spr.ActiveSheet.Columns(0).Width)
            End Get
            Set(value As Integer)
                spr.ActiveSheet.Columns(0).Width = value
            End Set
        End Property

        Public Sub DataLoad(chart As String)
            Dim dt = My_SELECT(myCon, "SELECT prog_ymd, prog_memo FROM progressnote WHERE prog_chart = @c AND prog_gubun = @g ORDER BY prog_ymd DESC, prog_auto DESC", WSREC.DBDir,
                               New MySqlParameter("@c", chart & ""), New MySqlParameter("@g", Chr(65 + Kind_ProgressNote)))
            With spr.ActiveSheet
                .RowCount = dt.Rows.Count
                For r = 0 To dt.Rows.Count - 1
                    .Cells(r, 0).Value = Dtrim(dt.Rows(r)(0) & "")
                    .Cells(r, 1).Value = dt.Rows(r)(1) & ""
                Next
            End With
        End Sub
    End Class
End Namespace
