' Helpers of the ComPublic sub-forms (frmJdIb, frmCalendar, frmSkCodes, frmHistorys, frmJinryoImage …): what they
' read from the screen that hosts them (Public_Main). The three screens name their visit record differently
' (JR, JrRecord, _mainRecord); the rest (Schedule, txt_Chart, com_Jinchal …) they all hold as public members.
Imports pelnodexCalculateStructure.clsCalculateStructure
Imports pelnodexModCommon.modCommon

Namespace ComPublic
    Friend Module MainLink
        Function MainJr(main As Object) As jrRecord
            Dim o = pelnodexModCommon.modCommon.HostValue(main, HostJrNames)
            If TypeOf o Is jrRecord Then Return CType(o, jrRecord)
            Dim jr As New jrRecord
            jr.Saup = "" : jr.Chart = "" : jr.Weibgu = "" : jr.Yuhyung = "" : jr.Jinchal = "" : jr.Ymd = ""
            Return jr
        End Function

        Function MainYmd(main As Object) As String
            If main Is Nothing Then Return Format(Now, "yyyyMMdd")
            Return Format(CDate(main.Schedule), "yyyyMMdd")
        End Function

        ' The doctor (room) picked in the screen's com_Jinchal.
        Function MainJinchal(main As Object) As String
            If main Is Nothing Then Return ""
            Return main.com_Jinchal.SelectedValue & ""
        End Function

        ' A field of the screen, public or not (the oriental screen keeps HANBANG, DbName and its table names private).
        Function MainField(main As Object, name As String) As Object
            Return pelnodexModCommon.modCommon.HostValue(main, name)
        End Function

        ' A table or database name: the sub-form's own when the screen set it, else the screen's, else the default.
        Function Pick(own As String, main As Object, name As String, dflt As String) As String
            If own <> "" Then Return own
            Return Def(MainField(main, name) & "", dflt)
        End Function

        ' The visit database of a site: the screen's DbName & saup, by default the site's visit database.
        Function VisitDb(db As String, saup As String, Optional main As Object = Nothing) As String
            Return Pick(db, main, "DbName", WSREC.JinryoDir) & If(saup <> "", saup, "1")
        End Function

        Function IsHanbang(main As Object) As Boolean
            Return CBool(If(MainField(main, "HANBANG"), False))
        End Function

        Function Def(v As String, d As String) As String
            Return If(String.IsNullOrEmpty(v), d, v)
        End Function

        ' A read-only grid with the given column titles (kept in Tag, which the screens look columns up by).
        Function NewGrid(ParamArray titles As String()) As FarPoint.Win.Spread.FpSpread
            Dim spr As New FarPoint.Win.Spread.FpSpread With {.Dock = DockStyle.Fill}
            spr.Sheets.Add(New FarPoint.Win.Spread.SheetView)
            With spr.Sheets(0)
                .ColumnCount = titles.Length : .RowCount = 0
                .OperationMode = FarPoint.Win.Spread.OperationMode.SingleSelect
                For i As Integer = 0 To titles.Length - 1
                    .Columns(i).Label = titles(i) : .Columns(i).Tag = titles(i)
                Next
            End With
            Return spr
        End Function
    End Module
End Namespace
