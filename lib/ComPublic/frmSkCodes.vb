' Stands in for the in-house ComPublic.frmSkCodes, the diagnosis sub-form the consultation screens host: the visit's
' diagnoses (grid sprCBSk: 코드, 명칭, 과목, 특정기호; the first row is the main diagnosis) loaded from the visit's
' table js<yyyyMM> (mSearch), named from the code table sk/hsk (KcRead), typed in by code, added from an earlier visit
' (historySkInsert/HistoryRecord), and handed to the save as jsRecords (SkExists).
Imports MySql.Data.MySqlClient
Imports pelnodexCalculateStructure.clsCalculateStructure
Imports pelnodexModCommon.modCommon

Namespace ComPublic
    Public Class frmSkCodes
        Inherits UserControl

        Public DBNAME As String = "", JITEM As String = "", JRTABLE As String = "", JSTABLE As String = "", SKTABLE As String = ""
        Public Property Public_Main As Object
        ' After a code is typed in, the focus goes down to the grid (else it stays in the code box for the next code).
        Public Property KeyEnter_SelectDown As Boolean
        Public WithEvents sprCBSk As FarPoint.Win.Spread.FpSpread = NewGrid("코드", "명칭", "과목", "특정기호")
        Public WithEvents txtCode As New TextBox With {.Dock = DockStyle.Top}

        Sub New()
            sprCBSk.Sheets(0).Columns(1).Width = 220
            Controls.Add(sprCBSk) : Controls.Add(txtCode)
        End Sub

        Private ReadOnly Property CodeTable As String
            Get
                Return If(SKTABLE <> "" AndAlso Not IsHanbang(Public_Main), SKTABLE, If(IsHanbang(Public_Main), "hsk", "sk"))
            End Get
        End Property

        Public Sub mCancel()
            sprCBSk.Sheets(0).RowCount = 0
            txtCode.Text = ""
        End Sub

        ' The visit's diagnoses (the screen's record) of date ymd.
        Public Sub mSearch(ymd As String)
            mCancel()
            Dim jr = MainJr(Public_Main)
            historySkInsert(jr.Saup, jr.Weibgu, jr.Chart, jr.Yuhyung, jr.Jinchal, ymd, jr.Chojae, "00", IsHanbang(Public_Main))
        End Sub

        ' Adds the diagnoses of that visit that the grid lacks.
        Public Sub historySkInsert(saup As String, weibgu As String, chart As String, yuhyung As String, jinchal As String, ymd As String, chojae As String, bohunGubun As String, hanbang As Boolean)
            Dim db As String = VisitDb(DBNAME, saup, Public_Main), table As String = Pick(JSTABLE, Public_Main, "JSTABLE", "js") & Strings.Left(ymd, 6)
            If chart = "" OrElse Not TableExist(myCon, "", db, table) Then Return
            Dim dt = My_SELECT(myCon, "SELECT js_skcode, js_kwamok, js_spcode FROM " & table & " WHERE js_saup = @s AND js_weibgu = @w AND js_chart = @c AND js_yuhyung = @u" &
                               " AND js_jinchal = @j AND js_ymd = @y AND IFNULL(js_dc, '') <> '1' ORDER BY js_dup", db,
                               New MySqlParameter("@s", saup), New MySqlParameter("@w", weibgu), New MySqlParameter("@c", chart), New MySqlParameter("@u", yuhyung),
                               New MySqlParameter("@j", jinchal), New MySqlParameter("@y", ymd))
            For Each r As DataRow In dt.Rows
                AddRow(r!js_skcode & "", "", r!js_kwamok & "", r!js_spcode & "")
            Next
            KcRead()
        End Sub

        ' An earlier visit's diagnoses picked in the history (the current patient).
        Public Sub HistoryRecord(ddR As ddRecord)
            historySkInsert(ddR.Saup, ddR.Weibgu, MainJr(Public_Main).Chart, ddR.Yuhyung, ddR.Jinchal, ddR.Ymd, ddR.Chojae, "00", IsHanbang(Public_Main))
        End Sub

        ' Names the rows from the code table, as valid on the visit's date.
        Public Sub KcRead()
            Dim ymd As String = MainYmd(Public_Main)
            With sprCBSk.Sheets(0)
                For i As Integer = 0 To .RowCount - 1
                    Dim dt = My_SELECT(myCon, "SELECT sk_kormyung FROM " & CodeTable & " WHERE sk_code = @c AND sk_ymd <= @y ORDER BY sk_ymd DESC LIMIT 1", WSREC.DBDir,
                                       New MySqlParameter("@c", Replace(.Cells(i, 0).Value & "", ".", "")), New MySqlParameter("@y", ymd))
                    If dt.Rows.Count > 0 Then .Cells(i, 1).Value = dt.Rows(0)(0) & ""
                Next
            End With
        End Sub

        Friend Function AddRow(code As String, myung As String, kwamok As String, spCode As String) As Integer
            With sprCBSk.Sheets(0)
                For i As Integer = 0 To .RowCount - 1
                    If UCase(.Cells(i, 0).Value & "") = UCase(code) Then Return i
                Next
                Dim row As Integer = .RowCount
                .RowCount = row + 1
                .Cells(row, 0).Value = code : .Cells(row, 1).Value = myung : .Cells(row, 2).Value = kwamok : .Cells(row, 3).Value = spCode
                Return row
            End With
        End Function

        ' A code typed in: added when the code table knows it.
        Private Sub txtCode_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCode.KeyDown
            If e.KeyCode <> Keys.Enter OrElse Trim(txtCode.Text) = "" Then Return
            e.SuppressKeyPress = True
            Dim dt = My_SELECT(myCon, "SELECT sk_code, sk_kormyung FROM " & CodeTable & " WHERE sk_code = @c AND sk_ymd <= @y ORDER BY sk_ymd DESC LIMIT 1", WSREC.DBDir,
                               New MySqlParameter("@c", Replace(Trim(txtCode.Text), ".", "")), New MySqlParameter("@y", MainYmd(Public_Main)))
            If dt.Rows.Count = 0 Then Msg("등록되지 않은 상병코드입니다.") : Return
            Dim row As Integer = AddRow(dt.Rows(0)(0) & "", dt.Rows(0)(1) & "", "", "")
            txtCode.Text = ""
            If KeyEnter_SelectDown Then sprCBSk.Focus() : sprCBSk.Sheets(0).SetActiveCell(row, 0)
        End Sub

        ' Delete drops the active row.
        Private Sub sprCBSk_KeyDown(sender As Object, e As KeyEventArgs) Handles sprCBSk.KeyDown
            Dim s = sprCBSk.Sheets(0)
            If e.KeyCode = Keys.Delete AndAlso s.ActiveRowIndex >= 0 AndAlso s.ActiveRowIndex < s.RowCount Then s.RemoveRows(s.ActiveRowIndex, 1)
        End Sub

        ' The grid's diagnoses as records 1..n for the save; none is refused.
        Public Function SkExists(ymd As String, yuhyung As String, ibGubun As String, ByRef jsRecords() As jsRecord) As Boolean
            With sprCBSk.Sheets(0)
                Dim n As Integer = 0
                ReDim jsRecords(0)
                jsRecords(0).Initialize()
                For i As Integer = 0 To .RowCount - 1
                    If Trim(.Cells(i, 0).Value & "") = "" Then Continue For
                    n += 1
                    ReDim Preserve jsRecords(n)
                    jsRecords(n).skCode = Trim(.Cells(i, 0).Value & "") : jsRecords(n).Kwamok = .Cells(i, 2).Value & "" : jsRecords(n).SpecialCode = .Cells(i, 3).Value & ""
                Next
                If n = 0 Then Msg("상병을 입력하세요.!!") : Return False
            End With
            Return True
        End Function

        ' An inpatient's visit doctor whose licence differs from that of the admitting doctor: the user is told.
        Public Sub DocLicenceDifrCheck()
            Dim jr = MainJr(Public_Main), ymd As String = MainYmd(Public_Main)
            Dim q As String = "SELECT doctor_meonheo FROM doctor WHERE doctor_code = @d AND doctor_ymd <= @y ORDER BY doctor_ymd DESC LIMIT 1"
            Dim it = My_SELECT(myCon, "SELECT it_jinchal FROM it WHERE it_chart = @c AND it_ibymd <= @y AND (it_teymd = '' OR it_teymd >= @y) ORDER BY it_ibymd DESC LIMIT 1", WSREC.DBDir,
                               New MySqlParameter("@c", jr.Chart), New MySqlParameter("@y", ymd))
            If it.Rows.Count = 0 OrElse it.Rows(0)(0) & "" = jr.Jinchal Then Return
            Dim a = My_SELECT(myCon, q, WSREC.DBDir, New MySqlParameter("@d", it.Rows(0)(0) & ""), New MySqlParameter("@y", ymd))
            Dim b = My_SELECT(myCon, q, WSREC.DBDir, New MySqlParameter("@d", jr.Jinchal), New MySqlParameter("@y", ymd))
            If a.Rows.Count > 0 AndAlso b.Rows.Count > 0 AndAlso a.Rows(0)(0) & "" <> b.Rows(0)(0) & "" Then
                Msg("입원 주치의와 진료의의 면허번호가 다릅니다. 상병을 확인하세요.!!")
            End If
        End Sub
    End Class
End Namespace
