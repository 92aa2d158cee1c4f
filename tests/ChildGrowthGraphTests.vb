Imports MySql.Data.MySqlClient
Imports DevExpress.XtraCharts
Imports pelnodexModCommon.modCommon
Imports melriLin

' Reference rows of a made-up boys' growth table (the program ships none), the base-list rows naming the kc columns,
' and four boys: GRW10A (born 2020-01-15, records at 12, 25 and 38 months, the 25-month one without head size),
' GRW10B (born 2022-01-10, one record at 9 months), GRW10C (born 2018-01-01, records at 50 and 62 months, one
' between them without a weight and a latest one at 65 months without a height) and GRW10D (no records).
Public Class GrowthFixture
    Implements IDisposable
    ''' <summary>
    ''' These are standard normal z-scores for the 1st to 99th percentiles, in the same order as the
    ''' grow_ columns; index 6 (z = 0) is the 50th.
    ''' </summary>
    Public Shared ReadOnly Z As Double() = {-2.33, -1.88, -1.64, -1.28, -1.04, -0.67, 0, 0.67, 1.04, 1.28, 1.64, 1.88, 2.33}

    ' The 50th value and its spread for a group at x (months, or cm for groups 3 to 5).
    Public Shared Function P(gubun As String, x As Double, zi As Integer) As Double
        Dim m As Double
        Select Case gubun
            Case "0" : m = 50 + 30 * (1 - Math.Exp(-x / 12)) + 0.45 * x
            Case "1" : m = 3.3 + 7 * (1 - Math.Exp(-x / 8)) + 0.17 * x
            Case "6" : m = 35 + 12 * (1 - Math.Exp(-x / 10)) + 0.03 * x
            Case "2" : m = 16.5 - 0.02 * (x - 24)
            Case Else : m = 0.0000165 * x ^ 3
        End Select
        Return Math.Round(m * (1 + Z(zi) * 0.06), 3)
    End Function

    Public Sub New()
        Session()
        ' Rows left by an earlier failed run are removed before seeding.
        Dispose()
        Dim cols = "grow_1st, grow_3rd, grow_5th, grow_10th, grow_15th, grow_25th, grow_50th, grow_75th, grow_85th, grow_90th, grow_95th, grow_97th, grow_99th"
        ' The insert names the table without a database, so the connection must be switched to
        ' cs2002 before the transaction starts.
        myCon.ChangeDatabase("cs2002")
        Using tr = myCon.BeginTransaction(), cmd As New MySqlCommand($"INSERT INTO growthtable (grow_gubun, grow_sex, grow_value1, grow_value2, {cols}) VALUES (@g, 'M', @v1, @v2, @p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p12)", myCon, tr)
            ' Each entry is {group, from, to, step}. Group 0 gives 73 rows (months 0 to 72), group
            ' 3 gives 131 (45 to 110 cm by 0.5), and group 5 gives 97 (90 to 186 cm).
            For Each grp In {({"0", 0, 72, 1}), ({"1", 0, 72, 1}), ({"6", 0, 72, 1}), ({"2", 24, 72, 1}), ({"3", 45, 110, 0.5}), ({"4", 65, 120, 0.5}), ({"5", 90, 186, 1})}
                For x As Double = grp(1) To grp(2) Step grp(3)
                    cmd.Parameters.Clear()
                    cmd.Parameters.AddWithValue("@g", grp(0))
                    ' Groups stepped by 0.5, and group 5, keep x in grow_value1 as centimetres;
                    ' the age groups keep it in grow_value2 as months.
                    cmd.Parameters.AddWithValue("@v1", If(grp(3) = 0.5 Or grp(0) = "5", x, 0))
                    cmd.Parameters.AddWithValue("@v2", If(grp(3) = 0.5 Or grp(0) = "5", 0, x))
                    For i = 0 To 12
                        cmd.Parameters.AddWithValue("@p" & i, P(grp(0), x, i))
                    Next
                    cmd.ExecuteNonQuery()
                Next
            Next
            ' A single commit writes the several hundred reference rows together.
            tr.Commit()
        End Using
        Sql("cs2002", "REPLACE INTO baselist (bl_gubun, bl_code, bl_myung) VALUES ('소아과성장곡선신장', '신장', 'height'), ('소아과성장곡선체중', '체중', 'weight'), ('소아과성장곡선머리둘레', '머리둘레', 'head')")
        Sql("cs2002", "INSERT INTO wj (wj_chart, wj_suname, wj_sex, wj_birthday) VALUES ('GRW10A', '성장가', 'M', '20200115'), ('GRW10B', '성장나', 'M', '20220110'), ('GRW10C', '성장다', 'M', '20180101'), ('GRW10D', '성장라', 'M', '20230101')")
        Sql("cs2002", "INSERT INTO kc (kc_chart, kc_ymd, kc_height, kc_weight, kc_head) VALUES ('GRW10A', '20210115', '75.2', '9.6', '46'), ('GRW10A', '20220215', '86', '12.5', ''), ('GRW10A', '20230315', '98.4', '15.1', '49.8'), " &
            "('GRW10B', '20221010', '71.3', '8.7', '45'), ('GRW10C', '20220301', '104.2', '17', '50.5'), ('GRW10C', '20220601', '106', '', ''), ('GRW10C', '20230301', '110.6', '19.1', '51'), ('GRW10C', '20230601', '', '19.5', '')")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' This removes every boys' row in growthtable, not only the rows made here.
        Sql("cs2002", "DELETE FROM growthtable WHERE grow_sex = 'M'")
        Sql("cs2002", "DELETE FROM baselist WHERE bl_gubun LIKE '소아과성장곡선%'")
        Sql("cs2002", "DELETE FROM wj WHERE wj_chart LIKE 'GRW10%'")
        Sql("cs2002", "DELETE FROM kc WHERE kc_chart LIKE 'GRW10%'")
    End Sub
End Class

''' <summary>
''' IClassFixture builds GrowthFixture once for the whole class. Growth and Pnl are new for each
''' test, because xUnit makes a new instance per test.
''' </summary>
Public Class ChildGrowthGraphTests
    Implements IClassFixture(Of GrowthFixture)

    Private ReadOnly Growth As New ChildGrowthGraphController
    Private ReadOnly Pnl As New DevExpress.XtraEditors.PanelControl

    ' The chart the controller put in the panel, as series name -> (category, value) points.
    Private Function Drawn() As Dictionary(Of String, List(Of KeyValuePair(Of String, Double)))
        ' Single() expects the controller to leave exactly one chart in the panel. The point items
        ' are read late bound through their Category and Value members.
        Dim cc = Pnl.Controls.OfType(Of ChartControl)().Single()
        Return cc.Series.ToDictionary(Function(s) s.Name, Function(s) CType(s.DataSource, IEnumerable).Cast(Of Object)().Select(Function(d) New KeyValuePair(Of String, Double)(d.Category, d.Value)).ToList())
    End Function

    <Fact>
    Public Sub WindowDrawsTheHeightCurvesWithTheLatestPointInItsBand()
        Using frm As New frmChildGrowthGraph("GRW10A")
            frm.Show()
            Dim f = Function(name As String) frm.GetType().GetField(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(frm)
            ' The age range opens on the ages of the first and last visits, 12 and 38 months.
            Assert.Equal({"12", "38"}, {f("txtSage").Text, f("txtEage").Text})
            Dim cc = CType(f("pnlGraph"), Control).Controls.OfType(Of ChartControl)().Single()
            Dim pts = cc.Series.ToDictionary(Function(s) s.Name, Function(s) CType(s.DataSource, IEnumerable).Cast(Of Object)().ToList())
            ' There are 13 percentile series plus 환자기록, and the 50th has one point per month from
            ' 0 to 72, so index 38 is month 38.
            Assert.Equal(14, pts.Count)
            Assert.Equal("3세2개월", pts("환자기록").Single().Category)
            Assert.Equal(98.4, pts("환자기록").Single().Value)
            Assert.Equal(73, pts("50th").Count)
            Assert.Equal(GrowthFixture.P("0", 38, 6), pts("50th")(38).Value)
            ' 98.4 cm at 38 months lies between the 50th and 75th lines: those two are drawn thick.
            Assert.Equal({"75th", "50th"}, cc.Series.Where(Function(s) TypeOf s.View Is LineSeriesView AndAlso CType(s.View, LineSeriesView).LineStyle.Thickness = 3).Select(Function(s) s.Name))
        End Using
    End Sub

    <Fact>
    Public Sub WeightCurveWithAllRecordsInAnAgeRange()
        ' The weight chart over 12 to 30 months has 19 points. Only the 12-month and 25-month
        ' visits fall inside it; the visit at 38 months does not.
        Growth.GraphByDev(Pnl, "02", "GRW10A", 12, 30, True, "1")
        Dim d = Drawn()
        Assert.Equal("1세", d("50th")(0).Key)
        Assert.Equal(19, d("50th").Count)
        Assert.Equal({"1세", "25개월"}, d("환자기록").Select(Function(p) p.Key))
        Assert.Equal({9.6, 12.5}, d("환자기록").Select(Function(p) p.Value))
    End Sub

    <Fact>
    Public Sub HeadCurveSkipsTheRecordWithoutHeadSize()
        ' The 25-month visit has an empty head size and gets no point.
        Growth.GraphByDev(Pnl, "03", "GRW10A", 0, 0, False, "1")
        Dim d = Drawn()("환자기록")
        Assert.Equal({"1세", "3세2개월"}, d.Select(Function(p) p.Key))
        Assert.Equal({46.0, 49.8}, d.Select(Function(p) p.Value))
    End Sub

    <Fact>
    Public Sub BmiCurveFromTwoYears()
        ' The BMI table starts at 24 months, so the 12-month visit is left out. At 38 months BMI
        ' is 15.1 / 0.984² ≈ 15.595.
        Growth.GraphByDev(Pnl, "04", "GRW10A", 0, 0, False, "1")
        Dim d = Drawn()
        Assert.Equal("2세", d("50th")(0).Key)
        Assert.Equal({"25개월", "3세2개월"}, d("환자기록").Select(Function(p) p.Key))
        Assert.Equal(Math.Round(15.1 / 0.984 ^ 2, 3), Math.Round(d("환자기록")(1).Value, 3))
        ' The visits without a height or a weight are left out, not a failure; a latest one gets the message.
        Growth.GraphByDev(Pnl, "04", "GRW10C", 0, 0, False, "1")
        ' GRW10C's visits at 53 months (no weight) and 65 months (no height) get no point, leaving
        ' those at 50 and 62 months.
        Assert.Equal({"4세2개월", "5세2개월"}, Drawn()("환자기록").Select(Function(p) p.Key))
        ' Called with only the chart, the message is expected, because the latest visit (65
        ' months) has no height.
        Assert.Contains("등록된 데이터가 없습니다.", Assert.Single(Answering(DialogResult.OK, Sub() Growth.GraphByDev(Pnl, "04", "GRW10C"))))
    End Sub

    <Fact>
    Public Sub WeightForHeightOfAnInfantUsesTheUnderTwoTable()
        ' The 9-month-old is charted on group 3's table, which runs from 45 to 110 cm in 0.5 steps
        ' (131 points). His 71.3 cm is labelled 71cm.
        Growth.GraphWeightByHeight(Pnl, "GRW10B")
        Dim d = Drawn()
        Assert.Equal(131, d("50th").Count)
        Assert.Equal(New KeyValuePair(Of String, Double)("110cm", GrowthFixture.P("3", 110, 6)), d("50th").Last())
        Assert.Equal(New KeyValuePair(Of String, Double)("71cm", 8.7), d("환자기록").Single())
    End Sub

    <Fact>
    Public Sub WeightForHeightInARangeOf96Rows()
        ' 90 to 185 cm inclusive is 96 rows; the 98.4 cm visit is labelled 98cm.
        Growth.GraphWeightByHeight(Pnl, "GRW10A", 90, 185, True, "0")
        Dim d = Drawn()
        Assert.Equal(96, d("50th").Count)
        Assert.Equal(New KeyValuePair(Of String, Double)("98cm", 15.1), d("환자기록").Single())
    End Sub

    <Fact>
    Public Sub WeightForHeightWithAllRecordsFromThreeYearsStepsByOneCentimetre()
        Growth.GraphWeightByHeight(Pnl, "GRW10C", 0, 0, False, "1")
        Dim d = Drawn()
        ' Index 14 of a table starting at 90 cm is 104 cm, where the 50th is 0.0000165 × 104³ ≈
        ' 18.560. The heights 104.2 and 110.6 show as 104cm and 111cm.
        Assert.Equal(New KeyValuePair(Of String, Double)("104cm", GrowthFixture.P("5", 104, 6)), d("50th")(14))
        ' The visits without a weight or a height get no point; such a latest one gets the message and no chart.
        Assert.Equal({"104cm", "111cm"}, d("환자기록").Select(Function(p) p.Key))
        Assert.Contains("등록된 데이터가 없습니다.", Assert.Single(Answering(DialogResult.OK, Sub() Growth.GraphWeightByHeight(Pnl, "GRW10C"))))
        Assert.Empty(Pnl.Controls)
    End Sub

    <Fact>
    Public Sub ChildWithoutMeasurementsGetsTheCurvesAlone()
        ' GRW10D has no kc rows. The message is shown, yet the 73-point curves are still drawn
        ' with an empty 환자기록 series.
        Dim shown = Answering(DialogResult.OK, Sub() Growth.GraphByDev(Pnl, "01", "GRW10D"))
        Assert.Contains("환자의 검사기록이 없습니다.", Assert.Single(shown))
        Assert.Equal(73, Drawn()("1st").Count)
        Assert.Empty(Drawn()("환자기록"))
    End Sub

    <Fact>
    Public Sub MroundRoundsToTheMultipleAndMround1ToWholeNumbers()
        ' MROUND goes to the nearest multiple, 87.3 → 87.5, with a half going up, 87.5 → 88.
        ' MROUND1 gives the whole number, 86.5 → 87.
        Assert.Equal(87.5, Growth.MROUND(87.3, 0.5))
        Assert.Equal(88.0, Growth.MROUND(87.5, 1))
        Assert.Equal(87.0, Growth.MROUND1(86.5, 0.5))
    End Sub
End Class
