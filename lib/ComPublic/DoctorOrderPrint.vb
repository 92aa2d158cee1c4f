' The day's in-house order sheet (당일원내약 출력) of a visit: its drug (hCode 03) and injection (04) orders of the day
' (table jy<yyyyMM> in JinryoDir<saup>, MisDir<saup> for the oriental side) printed on one page, or shown in a preview.
' 전체 prints both kinds, 퇴원약 the drugs given for more than one day, 주사 the injections.
Imports MySql.Data.MySqlClient
Imports System.Drawing.Printing
Imports pelnodexModCommon.modCommon
Imports pelnodexCalculateStructure.clsCalculateStructure

Namespace ComPublic
    ''' <summary>
    ''' The order of these members is significant: OrderPrintReady picks its SQL condition with
    ''' Choose(PrintType + 1, …), so 전체 (0) takes the first condition, 퇴원약 (1) the second and 주사 (2)
    ''' the third. Reordering or inserting a member changes which orders get printed.
    ''' </summary>
    Public Enum DoctorOrderPrintType
        전체
        퇴원약
        주사
    End Enum

    Public Class DoctorOrderPrint
        Public PrintType As DoctorOrderPrintType, Preview As Boolean
        ''' <summary>
        ''' Set once in the constructor. jr supplies the site and chart, wj's name wins over jr's
        ''' when it is not Nothing, and it adds the admission day when its Ibymd is non-empty.
        ''' </summary>
        ReadOnly jr As jrRecord, it As ittRecord, wj As wjtRecord, hanbang As Boolean
        ''' <summary>
        ''' Filled by OrderPrintReady before printing and read by the PrintPage lambda at print
        ''' time, so the page shows the lines of the latest call.
        ''' </summary>
        Dim lines As New List(Of String)

        Sub New(JR As jrRecord, It As ittRecord, Wj As wjtRecord, HanBang As Boolean)
            Me.jr = JR : Me.it = It : Me.wj = Wj : Me.hanbang = HanBang
        End Sub

        Public Sub OrderPrintReady(Ymd As String)
            ' The database is the site's visit or oriental directory plus jr.Saup. The table takes
            ' only Ymd's first six characters (year and month), so a day's orders are looked up in
            ' that month's table.
            Dim db As String = If(hanbang, WSREC.MisDir, WSREC.JinryoDir) & jr.Saup, table As String = "jy" & Strings.Left(Ymd, 6)
            ' A month with no table ends here with the message, so nothing is printed or
            ' previewed.
            If Not TableExist(myCon, "", db, table) Then Msg("출력할 처방이 없습니다.") : Exit Sub
            Dim cond As String = Choose(PrintType + 1, "jy_hcode IN ('03', '04')", "jy_hcode = '03' AND jy_chongto > 1", "jy_hcode = '04'")
            ' Cancelled orders (jy_dc = '1') are left out. Sorting by jy_hcode puts drugs (03)
            ' before injections (04) in 전체, then keeps the entry order jy_dup.
            Dim dt As DataTable = My_SELECT(myCon, "SELECT jy_yscode, jy_myung, jy_ilto, jy_haesu, jy_chongto, jy_yongbup FROM `" & table & "` WHERE jy_saup = @saup AND jy_chart = @chart AND jy_ymd = @ymd AND jy_dc <> '1' AND " & cond & " ORDER BY jy_hcode, jy_dup",
                                            db, New MySqlParameter("@saup", jr.Saup & ""), New MySqlParameter("@chart", jr.Chart & ""), New MySqlParameter("@ymd", Ymd))
            If dt.Rows.Count = 0 Then Msg("출력할 처방이 없습니다.") : Exit Sub
            ' The four header lines are the title, a blank line, the patient line and another
            ' blank line. The order rows follow below them.
            lines = New List(Of String) From {"당일원내약 (" & PrintType.ToString() & ")  " & WSREC.HosName, "", "차트 " & jr.Chart & "   " & If(wj.Suname, jr.Suname) & "   " & Dtrim(Ymd) & If(it.Ibymd & "" <> "", "   입원 " & Dtrim(it.Ibymd), ""), ""}
            For Each r As DataRow In dt.Rows
                ' The fixed widths hold columns in line only because the page font is monospaced:
                ' code left-aligned in 10, name left-aligned in 30, then daily dose, times and
                ' total days right-aligned in 6, 4 and 4, then the usage text.
                lines.Add(String.Format("{0,-10} {1,-30} {2,6} {3,4} {4,4}  {5}", r(0), r(1), r(2), r(3), r(4), r(5)))
            Next
            Using doc As New PrintDocument
                ' Every line is drawn on a single page, each one font height below the last,
                ' starting at the top-left of the margin bounds.
                AddHandler doc.PrintPage, Sub(s, e)
                                              Using f As New Font(FontFamily.GenericMonospace, 10)
                                                  For i As Integer = 0 To lines.Count - 1
                                                      e.Graphics.DrawString(lines(i), f, Brushes.Black, e.MarginBounds.Left, e.MarginBounds.Top + i * f.GetHeight(e.Graphics))
                                                  Next
                                              End Using
                                          End Sub
                If Preview Then
                    Using dlg As New PrintPreviewDialog With {.Document = doc}
                        dlg.ShowDialog()
                    End Using
                Else
                    ' A print failure is only traced, so the caller gets no error and no message.
                    Try
                        doc.Print()
                    Catch ex As Exception
                        Trace.WriteLine("OrderPrintReady: " & ex.Message)
                    End Try
                End If
            End Using
        End Sub
    End Class
End Namespace
