Imports System.Reflection
Imports pelnodexModCommon.modCommon
Imports pelnodexCalculateStructure.clsCalculateStructure
Imports melriLin

' The popups the consultation screens open, each made as its opener would make it.
Public Class PopupTests
    ''' <summary>
    ''' Calls a private instance event handler by name, with a Nothing sender and EventArgs.Empty,
    ''' the way a click would reach it. If no such method exists, GetMethod returns Nothing and the
    ''' Invoke call throws a NullReferenceException.
    ''' </summary>
    Private Shared Sub Handler(target As Object, name As String)
        target.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {Nothing, EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Finds the control by name anywhere under f, including nested containers, and takes the first
    ''' match. With no match the array is empty and indexing it throws; a match of another type
    ''' fails the cast.
    ''' </summary>
    Private Shared Function Chk(f As Control, name As String) As CheckBox
        Return CType(f.Controls.Find(name, True)(0), CheckBox)
    End Function
    Private Shared Function Txt(f As Control, name As String) As TextBox
        Return CType(f.Controls.Find(name, True)(0), TextBox)
    End Function

    ''' <summary>
    ''' Builds the visit record each popup receives. Every field is fixed except the chart, so each
    ''' test keeps its rows apart by chart. Tests that need another date or Weibgu change the record
    ''' after building it.
    ''' </summary>
    Private Shared Function Visit(chart As String) As jrRecord
        Dim jr As New jrRecord
        jr.Initialize()
        jr.Saup = "1" : jr.Weibgu = "2" : jr.Chart = chart : jr.Yuhyung = "00" : jr.Ymd = "20240115" : jr.Jinchal = "01" : jr.Suname = "참고환자"
        Return jr
    End Function

    ' 참고 tab → frmChamgoAdd (as JinModule.FormsLib.Show_참고사항 makes it): the saved JT018 note ticks its boxes,
    ' 저장 writes the joined note over the grid's JT018 row.
    <Fact>
    Public Sub ReferenceNoteLoadsSavedNoteAndWritesItToTheGrid()
        Session()
        Sql("csjinryo1", "CREATE TABLE IF NOT EXISTS jc202401 LIKE cstemplate.jc")
        Sql("csjinryo1", "DELETE FROM jc202401 WHERE jc_chart = 'I13C01'")
        ' The saved note splits on '/' into nine slots: A, B, C, D, E, F, F's reason, G, G's
        ' reason. Here A and F are ticked and F's reason is filled.
        Sql("csjinryo1", "INSERT INTO jc202401 (jc_saup, jc_weibgu, jc_chart, jc_yuhyung, jc_ymd, jc_chgubun, jc_spgubun, jc_spcode, jc_jydup, jc_chamgo) VALUES ('1','2','I13C01','00','20240115','1','2','JT018',0,'A/////F/사유에프//')")
        ' The name the popup shows for JT018 comes from the br row with code '07JT018'. REPLACE
        ' keeps that row single across runs.
        Sql("cs2002", "REPLACE INTO br (br_code, br_myung) VALUES ('07JT018', '특정내역 참고사항')")
        Dim cons As New ComPublic.frmConsultation
        Dim frm As New frmChamgoAdd With {.mUsrR = mUsrR, .DbName = "csjinryo", .JCTABLE = "jc"}
        Try
            ' Loading reads the saved note into the boxes and also ties the popup to cons, whose
            ' sprCham1 grid the save writes to.
            frm.ChamgoLoad(Visit("I13C01"), cons, "JT018")
            Assert.Equal("특정내역 참고사항", Txt(frm, "txtName").Text)
            Assert.True(Chk(frm, "chkA").Checked And Chk(frm, "chkF").Checked)
            Assert.False(Chk(frm, "chkB").Checked Or Chk(frm, "chkG").Checked)
            Assert.Equal("사유에프", Txt(frm, "txtF").Text)
            frm.Show()
            ' Ticking G with a reason fills the last two slots, so the joined note becomes the
            ' saved one with G and its reason added at the end.
            Chk(frm, "chkG").Checked = True : Txt(frm, "txtG").Text = "기타"
            Handler(frm, "btnSave_Click")
            Assert.True(frm.Added)
            With cons.sprCham1.Sheets(0)
                Assert.Equal(1, .RowCount)
                Assert.Equal("JT018", .Cells(0, .Columns("분류").Index).Value)
                ' Traced through the slots: A, four empty slots for B to E, then F, 사유에프, G and
                ' 기타, all joined by '/'.
                Assert.Equal("A/////F/사유에프/G/기타", .Cells(0, .Columns("참고사항").Index).Value)
                Assert.Equal("2", .Cells(0, .Columns("구분").Index).Value)
            End With
        Finally
            frm.Dispose() : cons.Dispose()
            Sql("csjinryo1", "DELETE FROM jc202401 WHERE jc_chart = 'I13C01'")
        End Try
    End Sub

    ' The note's rules: one of A–G, F and G each need a reason; a second save overwrites the JT018 row (Dup 0)
    ' and leaves the other rows.
    <Fact>
    Public Sub ReferenceNoteValidatesChoicesAndOverwritesItsRow()
        Session()
        Dim cons As New ComPublic.frmConsultation
        ' Row 0 holds another classification that must survive the save. Row 1 holds JT018 in
        ' lower case, so the save has to match it regardless of case and overwrite it rather than
        ' add a third row.
        With cons.sprCham1.Sheets(0)
            .RowCount = 2
            .Cells(0, 0).Value = "CT001" : .Cells(0, 2).Value = 0 : .Cells(0, 3).Value = "내복약 중복"
            .Cells(1, 0).Value = "jt018" : .Cells(1, 2).Value = 0 : .Cells(1, 3).Value = "B////////"
        End With
        Dim frm As New frmChamgoAdd With {.DbName = "csjinryo", .JCTABLE = "jc"}
        frm.ChamgoLoad(Visit("I13C02"), cons, "JT018")
        Try
            ' Each call clicks 저장 through Answering with OK. Its result is read as the messages
            ' raised, so Single() expects exactly one message per failed check.
            Dim save = Function() Answering(DialogResult.OK, Sub() Handler(frm, "btnSave_Click"))
            ' Nothing is ticked yet, so the first rule fires.
            Assert.Contains("A~G중 하나는", save().Single())
            Chk(frm, "chkF").Checked = True
            ' F is ticked but its reason is still empty.
            Assert.Contains("F.행위비급여", save().Single())
            Txt(frm, "txtF").Text = "사유" : Chk(frm, "chkG").Checked = True
            ' F now has its reason, but G is ticked without one, so the G rule fires. No save has
            ' happened yet, as the next two asserts confirm.
            Assert.Contains("G.A~F에", save().Single())
            Assert.False(frm.Added)
            Assert.Equal("B////////", cons.sprCham1.Sheets(0).Cells(1, 3).Value)
            Chk(frm, "chkF").Checked = False : Txt(frm, "txtG").Text = "그외"
            ' With F unticked and G's reason filled, every check passes and no message appears.
            Assert.Empty(save())
            With cons.sprCham1.Sheets(0)
                Assert.Equal(2, .RowCount)
                Assert.Equal("내복약 중복", .Cells(0, 3).Value)
                Assert.Equal("JT018", .Cells(1, 0).Value)
                ' Only G and its reason are set: seven empty slots for A to F and F's reason, then
                ' G and 그외, nine slots as in the saved form.
                Assert.Equal("///////G/그외", .Cells(1, 3).Value)
            End With
        Finally
            frm.Dispose() : cons.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Uses the same lookup as Chk and Txt but returns only the Text, so it works for any control
    ''' type.
    ''' </summary>
    Private Shared Function Text(f As Control, name As String) As String
        Return f.Controls.Find(name, True)(0).Text
    End Function

    ' 차트 label → wjForm for the current patient (as lblTop2_차트.Click makes it): the card shows the patient and
    ' the view is logged first.
    <Fact>
    Public Sub IdentityCardShowsThePatientAndLogsTheView()
        Session()
        Sql("cs2002", "DELETE FROM bh WHERE bh_chart = 'I13W01'")
        Sql("cs2002", "DELETE FROM bohoja WHERE bo_chart = 'I13W01'")
        Sql("cs2002", "DELETE FROM loginacclog WHERE lal_chart = 'I13W01'")
        ' The bh row's bh_etc2 is the date the card shows in txtJaboEnd, reformatted with dashes.
        Sql("cs2002", "INSERT INTO bh (bh_chart, bh_yuhyung, bh_etc2) VALUES ('I13W01', '07', '20240331')")
        ' Two guardians in seq order. The second has an empty relationship, and the expected list
        ' shows it without parentheses.
        Sql("cs2002", "INSERT INTO bohoja (bo_chart, bo_seq, bo_name, bo_kwange, bo_tel) VALUES ('I13W01', '1', '김보호', '부', '010-1'), ('I13W01', '2', '이보호', '', '010-2')")
        Sql("cs2002", "REPLACE INTO yj (ys_code, jk_ymd, jk_kormyung) VALUES ('I13YJ01', '20000101', '장기요양약')")
        Dim rec As New wjForm.WJR_Record With {.Chart = "I13W01", .Jumin = "9001011234567", .Suname = "인적환자", .CaseType = "07", .SagoYmd = "20240110",
            .ReferenceDate = New Date(2024, 1, 15), .DrugCodeType = "1", .DrugCodeFlag = "y", .DrugCode = "I13YJ01", .Gender = "M", .Birthday = "19900101"}
        ' LogAuto is written into the access log row, so the expected log string carries it.
        Dim frm As New wjForm With {.CurrentUser = mUsrR, .LogAuto = 7, .CurrentRecord = rec}
        Try
            ' The card fills its boxes and writes the log row on Show, so the asserts come after
            ' it.
            frm.Show()
            Assert.Equal("900101-1234567", Text(frm, "txtJumin"))
            Assert.Equal("2024-01-10", Text(frm, "txtSagoYmd"))
            ' The expected 6 equals the days from SagoYmd 2024-01-10 to ReferenceDate 2024-01-15,
            ' counting both ends.
            Assert.Equal("6", Text(frm, "txtSagoPeriod"))
            Assert.Equal("2024-03-31", Text(frm, "txtJaboEnd"))
            ' The drug name is read from yj by DrugCode.
            Assert.Equal("장기요양약", Text(frm, "txtJName"))
            ' Each guardian is one line ending in vbCrLf, including the last one. The relationship
            ' appears in parentheses only when it isn't empty.
            Assert.Equal(" > 김보호(부) / 010-1" & vbCrLf & " > 이보호 / 010-2" & vbCrLf, Text(frm, "Meboholist"))
            ' The log columns are joined with '|'. lal_logauto comes back as 7.0000, so that
            ' column prints four decimal places.
            Assert.Equal("doctor1|7.0000|진료실환자인적확인|열람|인적환자|M|19900101",
                         Scalar("cs2002", "SELECT CONCAT_WS('|', lal_id, lal_logauto, lal_screen, lal_action, lal_suname, lal_gender, lal_birthday) FROM loginacclog WHERE lal_chart = 'I13W01'"))
        Finally
            frm.Close() : frm.Dispose()
            Sql("cs2002", "DELETE FROM bh WHERE bh_chart = 'I13W01'")
            Sql("cs2002", "DELETE FROM bohoja WHERE bo_chart = 'I13W01'")
            Sql("cs2002", "DELETE FROM loginacclog WHERE lal_chart = 'I13W01'")
        End Try
    End Sub
    ' The screens' wait overlay (JinModule.DeleteLib, JrSet): the saving box shows the message over the middle of the
    ' screen and goes away on Hide.
    <Fact>
    Public Sub WaitOverlayShowsTheMessageOverTheScreenUntilHidden()
        ' The Fill panel gives the overlay a sibling to lie over.
        Using host As New Form With {.ClientSize = New Size(800, 600)}
            host.Controls.Add(New Panel With {.Dock = DockStyle.Fill})
            host.Show()
            Dim wait As New WaitControlLib(host)
            wait.Show("삭제 중입니다.")
            ' Show adds exactly one AlertBox directly to the host's Controls; Single() fails on
            ' none or on more than one.
            Dim box As AlertBox = host.Controls.OfType(Of AlertBox)().Single()
            Assert.True(box.Visible)
            ' Index 0 is the front of the z-order, so the box sits above the Fill panel.
            Assert.Equal(0, host.Controls.GetChildIndex(box))
            Assert.Equal("삭제 중입니다.", box.Controls(0).Text)
            ' The box is centred using integer division: a 300-wide box on the 800-wide client
            ' would land at x 250.
            Assert.Equal(New Point((800 - box.Width) \ 2, (600 - box.Height) \ 2), box.Location)
            wait.Hide()
            ' Hide leaves the box on the host but makes it invisible.
            Assert.False(box.Visible)
        End Using
    End Sub
    ' Ctrl+Alt / 검안결과 → InputController.Show (as frmEMRJinchal_KeyDown calls it): the input panel lies over the
    ' screen with the chart and date's history; 완료 saves it, hides the panel and hands the titled text back.
    <Fact>
    Public Sub InputPanelLoadsSavesAndHandsBackTheHistory()
        Session()
        ' Every inputtab row is deleted, so the panel builds just the two tabs inserted below, in
        ' it_seq order.
        Sql("cs2002", "DELETE FROM inputtab") : Sql("cs2002", "DELETE FROM inputhistory WHERE ih_chart = 'I13H01'")
        Sql("cs2002", "INSERT INTO inputtab (it_seq, it_name) VALUES (1, '과거력'), (2, '가족력')")
        ' Only the first tab has saved text for this chart and date, so the second tab starts
        ' empty.
        Sql("cs2002", "INSERT INTO inputhistory (ih_chart, ih_ymd, ih_tab, ih_text) VALUES ('I13H01', '20240115', '과거력', '고혈압')")
        Using host As New Form With {.ClientSize = New Size(900, 600)}
            host.Show()
            Dim handed As String = Nothing
            Dim ctl As New InputController(host)
            AddHandler ctl.HistoryToText, Sub(t) handed = t
            ' 100, 50, 700 and 300 become the panel's left, top, width and height, as asserted
            ' below.
            ctl.Show(mUsrR, "I13H01", "20240115", 100, 50, 700, 300, True)
            Dim panel As userInput = host.Controls.OfType(Of userInput)().Single()
            Assert.True(panel.Visible)
            Assert.Equal(New Rectangle(100, 50, 700, 300), panel.Bounds)
            ' The tabs sit in a TabControl on the panel's first child, and each page's first
            ' control holds that tab's text.
            Dim pages = panel.Controls(0).Controls.OfType(Of TabControl)().Single().TabPages
            Assert.Equal("고혈압", pages(0).Controls(0).Text)
            pages(1).Controls(0).Text = "부: 당뇨"
            ' 완료 lives in a Panel beside the TabControl. Clicking it saves, hides the panel and
            ' raises HistoryToText.
            panel.Controls(0).Controls.OfType(Of Panel)().Single().Controls.OfType(Of Button)().First(Function(b) b.Text = "완료").PerformClick()
            Assert.False(panel.Visible)
            ' Each tab becomes a "[name] text" line, and the lines are joined by vbCrLf with no
            ' break after the last.
            Assert.Equal("[과거력] 고혈압" & vbCrLf & "[가족력] 부: 당뇨", handed)
            ' The edited tab is stored as its own row, keyed by chart, date and tab name.
            Assert.Equal("부: 당뇨", Scalar("cs2002", "SELECT ih_text FROM inputhistory WHERE ih_chart = 'I13H01' AND ih_ymd = '20240115' AND ih_tab = '가족력'"))
        End Using
        Sql("cs2002", "DELETE FROM inputtab") : Sql("cs2002", "DELETE FROM inputhistory WHERE ih_chart = 'I13H01'")
    End Sub
    ' JinModule.FormsLib.ShowNonConfront → frmEMRNonConfront with its NonConfrontController: the visit's codes are
    ' ticked, 확인 hands the new choice to OnSubmit (which keeps it on the visit) and closes the window.
    <Fact>
    Public Sub NonConfrontChoiceIsHandedBackForTheVisit()
        Session()
        Dim jr = Visit("I13N01")
        jr.NonConfront = "A/D"
        Dim frm As New frmEMRNonConfront
        ' The controller turns the visit's current choice into ticks. The form holds no link to
        ' jr, so the OnSubmit handler below is how the answer gets back to the visit.
        Dim controller = New NonConfrontController(frm, jr.NonConfront)
        AddHandler controller.OnSubmit, Sub(result As String) jr.NonConfront = result
        frm.Show()
        Dim checks = frm.Controls(0).Controls.OfType(Of CheckBox)().ToList()
        ' The five boxes run in order A to E, so "A/D" ticks the first and the fourth.
        Assert.Equal({True, False, False, True, False}, checks.Select(Function(c) c.Checked).ToArray())
        checks(0).Checked = False : checks(4).Checked = True
        frm.Controls.OfType(Of Button)().Single().PerformClick()
        ' After A is unticked and E is ticked, the ticked letters D and E are joined by '/' in box
        ' order.
        Assert.Equal("D/E", jr.NonConfront)
        ' The button also closes the form, and since it was shown without a dialog, closing
        ' disposes it.
        Assert.True(frm.IsDisposed)
    End Sub
    ' MedinDataDialog.Show for an outpatient visit: the earlier orders still being taken on the visit's date, newest
    ' first, over the months; an inpatient visit shows nothing and closes the open list.
    <Fact>
    Public Sub MedicineStillTakenIsListedForOutpatients()
        Session()
        ' Orders are kept in one jy table per month, so each month the lookup spans needs its own
        ' table.
        For Each m In {"202401", "202402"}
            Sql("csjinryo1", "CREATE TABLE IF NOT EXISTS jy" & m & " LIKE cstemplate.jy")
            Sql("csjinryo1", "DELETE FROM jy" & m & " WHERE jy_chart = 'I13M01'")
        Next
        ' jy_chongto is the last value, and the expected list bears out that it counts days from
        ' jy_ymd.
        Dim ins = "INSERT INTO {0} (jy_saup, jy_weibgu, jy_chart, jy_yuhyung, jy_jinchal, jy_ymd, jy_yscode, jy_myung, jy_chongto) VALUES ('1','2','I13M01','00','01',@p0,@p1,@p2,@p3)"
        ' Started 2024-01-05 for 3 days, so it ended well before the visit date 2024-02-10 and is
        ' left out.
        Sql("csjinryo1", String.Format(ins, "jy202401"), "20240105", "Y1", "끝난약", 3)
        ' Thirty days from 2024-01-20 reach past 2024-02-10, so this order is still being taken.
        Sql("csjinryo1", String.Format(ins, "jy202401"), "20240120", "Y2", "한달약", 30)
        Sql("csjinryo1", String.Format(ins, "jy202402"), "20240205", "Y3", "일주약", 7)
        Dim jr = Visit("I13M01")
        jr.Ymd = "20240210"
        Try
            MedinDataDialog.Show(jr)
            Dim frm = Application.OpenForms("FrmMedinDataDialog")
            Dim grid = frm.Controls.OfType(Of DataGridView)().Single()
            ' The list runs newest first across both month tables: Y3 from February, then Y2 from
            ' January. Each row's date, code and name are joined by spaces.
            Assert.Equal({"2024-02-05 Y3 일주약", "2024-01-20 Y2 한달약"}, grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells(0).Value & " " & r.Cells(1).Value & " " & r.Cells(2).Value).ToArray())
            ' With Weibgu "1", the dialog shows nothing and closes the list already open.
            jr.Weibgu = "1"
            MedinDataDialog.Show(jr)
            Assert.Null(Application.OpenForms("FrmMedinDataDialog"))
        Finally
            ' Closes the list if an assert failed while it was still open.
            Application.OpenForms("FrmMedinDataDialog")?.Close()
            Sql("csjinryo1", "DELETE FROM jy202401 WHERE jy_chart = 'I13M01'") : Sql("csjinryo1", "DELETE FROM jy202402 WHERE jy_chart = 'I13M01'")
        End Try
    End Sub
    ' frmEMRJinchal's LegacyFontContextSpecial over txt_Special: 글꼴 keeps the font for its kind through
    ' LegacyFontManager (the next box of that kind opens with it, the other kind keeps its own), 저장 raises OnSave
    ' with the kind.
    <Fact>
    Public Sub NoteFontIsKeptPerKindAndSaveNamesTheKind()
        ' The font settings live in the melriLin assembly's settings class, reached through
        ' reflection.
        Dim settings = GetType(LegacyFontManager).Assembly.GetType("melriLin.My.MySettings")
        Dim reset = Sub()
                        ' Passing True allows the non-public constructor. Each reset writes empty
                        ' values for both kinds and saves them, so every run starts from the
                        ' default font.
                        Dim st = Activator.CreateInstance(settings, True)
                        For Each p In {"TxtSpecialFont", "TxtSpecialFontSize", "TxtSjcFont", "TxtSjcFontSize"}
                            settings.GetProperty(p).SetValue(st, "")
                        Next
                        settings.GetMethod("Save").Invoke(st, Nothing)
                    End Sub
        reset()
        Try
            Dim ctx As New LegacyFontContext With {.Name = "LegacyFontContextSpecial"}
            ctx.RichTextBox = New RichTextBoxEx
            Dim saved As New List(Of LegacyFontTextBoxType)
            AddHandler ctx.OnSave, Sub(kind) saved.Add(kind)
            ' ApplyFont is private. Calling it with a 14pt font does what choosing 글꼴 would and
            ' keeps the font for the Special kind.
            ctx.GetType().GetMethod("ApplyFont", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(ctx, {New Font(FontFamily.GenericSansSerif, 14)})
            Assert.Equal(14, ctx.RichTextBox.Font.Size)
            ' The kind follows the context's Name. A second Special context opens with the kept
            ' 14pt font, while the Cc context keeps the default 9pt.
            Dim again As New LegacyFontContext With {.Name = "LegacyFontContextSpecial", .RichTextBox = New RichTextBoxEx}
            Dim cc As New LegacyFontContext With {.Name = "LegacyFontContextCc", .RichTextBox = New RichTextBoxEx}
            Assert.Equal(14, again.RichTextBox.Font.Size)
            Assert.Equal(9, cc.RichTextBox.Font.Size)
            AddHandler cc.OnSave, Sub(kind) saved.Add(kind)
            ' Items(1) is 저장. Each click raises OnSave with its own context's kind, in click
            ' order.
            ctx.Items(1).PerformClick() : cc.Items(1).PerformClick()
            Assert.Equal({LegacyFontTextBoxType.Special, LegacyFontTextBoxType.Cc}, saved.ToArray())
        Finally
            ' Runs even when an assert fails, so the kept font does not carry into other runs.
            reset()
        End Try
    End Sub
End Class
