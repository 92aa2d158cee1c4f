' Stands in for the in-house library's e-signature (Setup30 Y): a user signs with the certificate registered for him
' in usercert (uc_serial, valid to uc_expire yyyyMMdd); a visit (jr<yyyyMM>) is signed when jr_incert holds the
' signature. The certificate's signing itself is outside code: the stand-in signature is the serial and the time.
' Also EMRSignRequest, the handwritten signature asked for on saving.
Imports System.IO
Imports MySql.Data.MySqlClient
Imports pelnodexVarSetup

Namespace pelnodexModCommon
    Public Class clsCert
        ' Whether the user may save records: always when e-signature is off, else with a valid certificate.
        Public Shared Function Permission(user As clsVarSetup.userRecord) As Boolean
            If UCase(WSREC.Setup30) <> "Y" OrElse CertSerial(user) <> "" Then Return True
            Msg(user.Name & "님의 전자서명 인증서가 없거나 유효기간이 지났습니다.!!", MessageBoxButtons.OK, 2, "")
            Return False
        End Function

        ' Whether the doctor still has unsigned records of kind (01: the visits of this month).
        Public Shared Function certExistSeek(user As clsVarSetup.userRecord, kind As String, jinchal As String) As Boolean
            If UCase(WSREC.Setup30) <> "Y" OrElse kind <> "01" Then Return False
            Return Unsigned(jinchal).Rows.Count > 0
        End Function

        ' Lists the doctor's unsigned visits of the month and signs them all: a window of its own from the menu
        ' (fromMenu), a dialog the screen waits on when it closes.
        Public Shared Sub batchCertList(user As clsVarSetup.userRecord, jinchal As String, fromMenu As Boolean)
            If Not Permission(user) Then Return
            Dim f As New Form With {.Text = "일괄 전자서명 - " & user.Name, .Size = New Size(560, 420), .StartPosition = FormStartPosition.CenterScreen}
            Dim grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .DataSource = Unsigned(jinchal)}
            Dim sign As New Button With {.Text = "전자서명", .Dock = DockStyle.Bottom, .Height = 32}
            AddHandler sign.Click, Sub()
                                       Dim n As Integer = SignAll(user, jinchal)
                                       Msg(n & "건을 전자서명 하였습니다.!!", MessageBoxButtons.OK, 1, "")
                                       grid.DataSource = Unsigned(jinchal)
                                   End Sub
            f.Controls.Add(grid)
            f.Controls.Add(sign)
            If fromMenu Then f.Show() Else f.ShowDialog()
        End Sub

        Private Shared Function CertSerial(user As clsVarSetup.userRecord) As String
            Dim dt As DataTable = My_SELECT(myCon, "SELECT uc_serial FROM usercert WHERE uc_id = @id AND uc_expire >= @ymd", WSREC.DBDir,
                                            New MySqlParameter("@id", user.ID & ""), New MySqlParameter("@ymd", Format(Now, "yyyyMMdd")))
            Return If(dt.Rows.Count > 0, Trim(dt.Rows(0)(0) & ""), "")
        End Function

        ' The database and table of the doctor's visits this month (the oriental side's from kwamok 80 on).
        Private Shared Function VisitTable(jinchal As String, ByRef db As String) As String
            Dim ymd As String = Format(Now, "yyyyMMdd")
            Dim dm As DoctorModel = DoctorData.GetModel("doctor_saup, doctor_kwamok", DoctorData.GetWhereSql_InDoctor(ymd, jinchal))
            db = If(dm.kwamok & "" >= "80", WSREC.MisDir, WSREC.JinryoDir) & dm.saup
            Return "jr" & Strings.Left(ymd, 6)
        End Function

        Private Shared Function Unsigned(jinchal As String) As DataTable
            Dim db As String = "", tbl As String = VisitTable(jinchal, db)
            If Not TableExist(myCon, "", db, tbl) Then Return New DataTable
            Return My_SELECT(myCon, "SELECT jr_ymd AS 일자, jr_chart AS 차트, jr_suname AS 성명, jr_yuhyung AS 유형 FROM " & tbl &
                                    " WHERE jr_jinchal = @j AND jr_incert = '' ORDER BY jr_ymd, jr_auto", db, New MySqlParameter("@j", jinchal & ""))
        End Function

        Private Shared Function SignAll(user As clsVarSetup.userRecord, jinchal As String) As Integer
            Dim db As String = "", tbl As String = VisitTable(jinchal, db)
            If Not TableExist(myCon, "", db, tbl) Then Return 0
            Return DpExecute(myCon, "UPDATE " & tbl & " SET jr_incert = @c WHERE jr_jinchal = @j AND jr_incert = ''",
                             New With {.c = CertSerial(user) & " " & Format(Now, "yyyyMMddHHmmss"), .j = jinchal & ""}, db)
        End Function
    End Class

    Partial Public Module modCommon
        ' Asks the user to sign on a pad (with the mouse or a pen): the signature is saved as a PNG under ChartImgDir\sign\
        ' and its path given in signFile; False when he does not sign.
        Public Function EMRSignRequest(user As clsVarSetup.userRecord, ByRef signFile As String, pgName As String, ymd As String, jinchal As String,
                                       emrSignAuto As String, emrDocSignAuto As String) As Boolean
            Dim bmp As New Bitmap(400, 160), drawn As Boolean = False, last As Point? = Nothing
            Graphics.FromImage(bmp).Clear(Color.White)
            Dim f As New Form With {.Text = pgName & " 서명 - " & user.Name, .ClientSize = New Size(400, 196), .FormBorderStyle = FormBorderStyle.FixedDialog,
                                    .StartPosition = FormStartPosition.CenterScreen, .MaximizeBox = False, .MinimizeBox = False}
            Dim pad As New PictureBox With {.Image = bmp, .Dock = DockStyle.Top, .Height = 160}
            AddHandler pad.MouseDown, Sub(s, e) last = e.Location
            AddHandler pad.MouseMove, Sub(s, e)
                                          If e.Button <> MouseButtons.Left OrElse last Is Nothing Then Return
                                          Using g As Graphics = Graphics.FromImage(bmp), p As New Pen(Color.Black, 2)
                                              g.DrawLine(p, last.Value, e.Location)
                                          End Using
                                          last = e.Location : drawn = True : pad.Invalidate()
                                      End Sub
            Dim ok As New Button With {.Text = "확인", .DialogResult = DialogResult.OK, .Location = New Point(150, 165)}
            Dim clear As New Button With {.Text = "지우기", .Location = New Point(235, 165)}
            Dim cancel As New Button With {.Text = "취소", .DialogResult = DialogResult.Cancel, .Location = New Point(320, 165)}
            AddHandler clear.Click, Sub()
                                        Graphics.FromImage(bmp).Clear(Color.White)
                                        drawn = False : pad.Invalidate()
                                    End Sub
            f.Controls.AddRange({pad, ok, clear, cancel})
            f.AcceptButton = ok : f.CancelButton = cancel
            If f.ShowDialog() <> DialogResult.OK OrElse Not drawn Then Return False
            Dim dir As String = Path.Combine(BasePath, Trim(WSREC.ChartImgDir & "").Replace("\", "/").TrimEnd("/"c), "sign")
            Directory.CreateDirectory(dir)
            signFile = Path.Combine(dir, ymd & "_" & jinchal & "_" & user.ID & "_" & Format(Now, "HHmmssfff") & ".png")
            bmp.Save(signFile, Imaging.ImageFormat.Png)
            Return True
        End Function
    End Module
End Namespace
