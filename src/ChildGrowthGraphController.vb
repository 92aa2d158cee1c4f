' Draws child growth charts on a DevExpress panel: percentile reference curves read from
' growthtable, and the child's own measurements read from the kc table. GraphWeightByHeight plots
' weight against height categories in centimetres and picks the reference table by the child's age
' in months. GraphByDev plots height, weight, head circumference or BMI against age labels. Both
' follow one path: PatientData loads the records (only the latest when TypeGubun is "0", all in
' date order otherwise), DataOfGrowth loads the thirteen percentile lists, and a category list is
' built. PLocGetValue or PLocGetValueWbyH then finds the band holding the latest value so its
' bounding curves can be highlighted. AddSeries binds each list to a new ChartControl that
' replaces whatever the panel held; WbHGraph and BMIGraph fill the label list through a ByRef
' parameter, so labels and values must be added in pairs.
Imports pelnodexModCommon
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors
Imports MySql.Data.MySqlClient
Imports System.Text.RegularExpressions

''' <summary>
''' Keeps no fields, so every call queries the database again and builds a new chart; nothing
''' carries over between calls except what the caller passes in.
''' </summary>
Public Class ChildGrowthGraphController
    Implements IChildGrowthGraph

    ''' <summary>
    ''' Chart identifies the patient for both WjData.GetModel and PatientData. Sage and Eage bound
    ''' grow_value1 when DataOfGrowth loads the reference rows. TypeGubun "0" draws only the latest
    ''' record as a point, with the percentile band around it highlighted. Any other value draws the
    ''' whole history as a line over plain curves.
    ''' </summary>
    Public Sub GraphWeightByHeight(pnlGraph As PanelControl, Chart As String, Optional Sage As Double = 0.0, Optional Eage As Double = 0.0, Optional RangeSelect As Boolean = False, Optional TypeGubun As String = "0") Implements IChildGrowthGraph.GraphWeightByHeight '정해진 Range

        Dim Gender As String
        Dim AgeGub As String = ""
        Dim BaseMinValueY As Double = 0.0
        Dim BaseMaxValueY As Double = 0.0

        Dim ServerDate As String = Date.Now.ToString("yyyyMMdd")
        Dim Wm As New WjModel

        ' Only the sex and birthday fields of this model are used: sex selects the reference rows
        ' and the axis bounds, and birthday turns record dates into ages.
        Wm = WjData.GetModel(Chart, " * ", Nothing, False)


        Gender = Wm.sex



        Dim CateogoryData As New List(Of String)
        Dim PDic As New Dictionary(Of Integer, List(Of String))
        PDic = PatientData(Chart, TypeGubun)
        ' This return happens before the panel is cleared, so whatever chart was shown before
        ' stays visible.
        If PDic.Count = 0 Then
            Msg("환자의 검사기록이 없습니다.", MessageBoxButtons.OK, 1, "")
            Return
        End If

        ' The age comes from PDic(0), which is the latest record in mode "0" but the earliest in
        ' history mode, so in history mode the first visit picks the table. The first two
        ' space-separated tokens of the AgeCalculate result are read as years and months: tokens 2
        ' and 6 give 2 × 12 + 6 = 30 months.
        Dim NowAge() As String = Split(modCommon.AgeCalculate(Replace(PDic(0)(0), "-", ""), Wm.birthday), " ")
        Dim AgeY As String = NowAge(0)
        Dim AgeM As String = NowAge(1)
        Dim AgeAll As Double = (Val(AgeY) * 12) + Val(NowAge(1))

        '만 2세 미만 (출생~24개월)
        'P3
        '만 2세 이상 3세 미만 (24개월~36개월)
        'P4
        '만 3세 이상 (36개월 이상)
        'P5
        If AgeAll < 24 Then
            ' The codes "3", "4" and "5" are grow_gubun values; DataOfGrowth and PLocGetValueWbyH
            ' both query by them. A child of 30 months gets "4".
            AgeGub = "3"
        ElseIf AgeAll >= 24 And AgeAll < 36 Then
            AgeGub = "4"
        ElseIf AgeAll >= 36 Then
            AgeGub = "5"
        End If

        Dim GrowthDic As New Dictionary(Of String, List(Of Double))
        ' The thirteen lists come back index-aligned, so element i of every list belongs to the
        ' same reference row. The category labels built below pair with these lists by position.
        GrowthDic = DataOfGrowth(AgeGub, Gender, Sage, Eage)
        ' This is the last valid index of the 99th list. It is used for the upper bound whenever
        ' the table holds fewer rows than the cap checked below.
        Dim I99Max As Integer = GrowthDic("99P").Count - 1 '사이즈 제거
        ' From here on, any early return leaves the panel empty, because the new chart is added
        ' only at the end.
        pnlGraph.Controls.Clear()

        '만2세 미만 Height
        If AgeAll < 24 Then
            ' The Y range runs from one below the first 1st-percentile value to one above the
            ' 99th-percentile value at the last index, capped at index 130. For example, 1P(0) =
            ' 2.0 gives a minimum of 1.0, and a 100-row table takes 99P(99) + 1 as the maximum.
            If GrowthDic("1P").Count < 131 Then
                BaseMinValueY = GrowthDic("1P")(0) - 1
                BaseMaxValueY = GrowthDic("99P")(I99Max) + 1
            Else
                BaseMinValueY = GrowthDic("1P")(0) - 1
                BaseMaxValueY = GrowthDic("99P")(130) + 1
            End If
            '만2세 이상 만3세미만
        ElseIf AgeAll >= 24 And AgeAll < 36 Then
            If GrowthDic("1P").Count < 111 Then
                BaseMinValueY = GrowthDic("1P")(0) - 1
                BaseMaxValueY = GrowthDic("99P")(I99Max) + 1
            Else
                BaseMinValueY = GrowthDic("1P")(0) - 1
                BaseMaxValueY = GrowthDic("99P")(110) + 1
            End If
            '만 3세 이상
        ElseIf AgeAll >= 36 Then
            ' Over 36 months the cap also depends on sex: index 96 when sex is "M", and index 84
            ' for any other value.
            If Wm.sex = "M" Then
                If GrowthDic("1P").Count < 97 Then
                    BaseMinValueY = GrowthDic("1P")(0) - 1
                    BaseMaxValueY = GrowthDic("99P")(I99Max) + 1
                Else
                    BaseMinValueY = GrowthDic("1P")(0) - 1
                    BaseMaxValueY = GrowthDic("99P")(96) + 1
                End If
            Else
                If GrowthDic("1P").Count < 85 Then
                    BaseMinValueY = GrowthDic("1P")(0) - 1
                    BaseMaxValueY = GrowthDic("99P")(I99Max) + 1
                Else
                    BaseMinValueY = GrowthDic("1P")(0) - 1
                    BaseMaxValueY = GrowthDic("99P")(84) + 1
                End If
            End If
        End If

        Dim CateList As New List(Of String)

        ' A zero Sage is replaced with a per-group start for the category labels. DataOfGrowth has
        ' already run with the caller's value, so this default changes only the labels, not which
        ' reference rows were loaded.
        If Sage = 0.0 Then
            If AgeAll < 24 Then ' 24개월 미만은 45
                Sage = 45 '90cm
            ElseIf AgeAll >= 24 And AgeAll < 36 Then
                Sage = 65 ' '110cm
            ElseIf AgeAll >= 36 Then
                If Wm.sex = "M" Then
                    Sage = 90 '150cm
                Else
                    Sage = 88 '150cm
                End If

            End If
        End If
        ' The loops below start from this copy, so Sage itself keeps the start value that is later
        ' passed to WbHGraph and AddSeries.
        Dim SaveSage As Double = Sage

        If TypeGubun = "0" Then
            ' The category count follows the row count of the age group's table for this sex.
            ' Under 36 months the step is 0.5: Sage 45 with 131 rows gives
            ' "45cm", "45.5cm" … "110cm". 0.5 is exact in binary, so the running Double does not
            ' drift.
            Dim WeightData As List(Of Double) = DataOfValue1(AgeGub, Gender)
            '만 3세 미만
            If AgeAll < 36 Then
                'Weight 0.5 범위 
                For I As Double = SaveSage To SaveSage + (WeightData.Count - 1) * 0.5 Step 0.5

                    ' Concatenating a Double drops a zero fraction: 46 becomes "46cm" and 45.5
                    ' becomes "45.5cm". This matches the text AddSeries builds from its rounded
                    ' patient values, so patient points fall on these same categories.
                    CateList.Add(I & "cm")
                    SaveSage += 1
                Next
                '만3세 이상
            ElseIf AgeAll >= 36 Then
                ' Over 36 months the step is 1: Sage 90 with N rows gives the labels "90cm"
                ' through (89 + N)"cm".
                For I As Double = SaveSage To SaveSage + (WeightData.Count - 1)

                    CateList.Add(I & "cm")
                    SaveSage += 1
                Next
            End If
        Else
            ' In the all-records mode the branches step as above and take their count from the
            ' 1P series just loaded, so the labels track the filtered reference rows.
            If AgeAll < 36 Then

                'Weight 0.5 범위 
                For I As Double = SaveSage To SaveSage + (GrowthDic("1P").Count - 1) * 0.5 Step 0.5

                    CateList.Add(I & "cm")
                    SaveSage += 1
                Next
                '만3세 이상
            ElseIf AgeAll >= 36 Then
                For I As Double = SaveSage To SaveSage + (GrowthDic("1P").Count - 1)

                    CateList.Add(I & "cm")
                    SaveSage += 1
                Next
            End If
        End If

        ' A new chart is built on every call. It replaces the panel's contents only at the end,
        ' after all series have been added.
        Dim cc As New ChartControl
        '차트 크기를 패널에 맞춤
        cc.Dock = DockStyle.Fill
        ' "Weight" makes AddSeries label the Y axis in kg.
        Dim Gubun As String = "Weight"
        'Yvalue
        Dim PatientValue As Double = Val(PDic(0)(2))
        Dim XTickGubun As String = ""
        Dim PatientXList As New List(Of String)
        Dim PatientYList As New List(Of Double)
        Dim ParseValue As Double
        Dim ConvertXValue As String
        ' A blank or unparsable height leaves ParseValue at 0.
        Double.TryParse(PDic(0)(1), ParseValue)
        ' The height is rounded to whole centimetres and kept as text, because it becomes the
        ' exact grow_value1 key in PLocGetValueWbyH. For example, 82.6 gives MROUND(82.6, 1) = 83,
        ' so the key is "83".
        ConvertXValue = MROUND(ParseValue, 1)
        If TypeGubun = "0" Then
            ' In mode "0" a record without height or weight cannot be placed. The method shows a
            ' message and returns, and the panel stays empty because it was already cleared.
            If PDic(0)(1) = "" Or PDic(0)(2) = "" Then
                Msg("등록된 데이터가 없습니다.", MessageBoxButtons.OK, 1, "")
                Return
            End If
            ' If no reference row matches the rounded height, the lookup returns Nothing and the
            ' band becomes just "P".
            XTickGubun = "P" & PLocGetValueWbyH(PatientValue, ConvertXValue, Gender, AgeAll)

            ' The percentiles are listed from highest to lowest. The index of each entry is what
            ' the colour rules below test, so reordering this array changes which lines are
            ' highlighted.
            Dim XTickValues() As String = {"99", "97", "95", "90", "85", "75", "50", "25", "15", "10", "5", "3", "1"}
            ' Index 0 is the highlight colour, 1 is for inner lines and 2 is for the outermost
            ' lines. AddSeries also draws any series with the highlight colour three units thick.
            Dim LineColor() As Color = {Color.FromArgb(204, 90, 90), Color.LightGray, Color.Gray}
            Dim GetColor As Color

            '퍼센트일 데이터
            If XTickValues.Contains(XTickGubun.Substring(1)) Then
                Dim WeightRow As Integer = 0
                '퍼센트일마다 시리즈 생성
                For WTickIndex As Integer = 0 To XTickValues.Length - 1 Step 1
                    ' This loop runs only when the band is one of the thirteen listed values. With
                    ' no matching row, Substring(1) of "P" is "", which is not listed, so no
                    ' percentile curve is drawn but the patient point still is.
                    Dim XTick As String = XTickValues(WTickIndex)

                    ' Each band highlights the two lines that bound it, paints the outer 99 and 1
                    ' lines gray, and paints the rest light gray. For example, "P50" (between the
                    ' 25th and 50th percentiles) highlights indexes 6 and 7, the "50" and "25"
                    ' lines. "P99" here also covers values above the 99th, so only index 0 is
                    ' highlighted. "P1" highlights index 12 and paints index 0 gray.
                    Select Case XTickGubun
                        Case "P99"
                            If WTickIndex <= 0 Then
                                GetColor = LineColor(0)
                            ElseIf WTickIndex = XTickValues.Length - 1 Then
                                GetColor = LineColor(2)
                            Else
                                GetColor = LineColor(1)
                            End If
                        Case "P97"
                            If WTickIndex = 1 Or WTickIndex = 2 Then
                                GetColor = LineColor(0)
                            ElseIf WTickIndex = 0 Or WTickIndex = XTickValues.Length - 1 Then
                                GetColor = LineColor(2)
                            Else
                                GetColor = LineColor(1)
                            End If
                        Case "P95"
                            If WTickIndex = 2 Or WTickIndex = 3 Then
                                GetColor = LineColor(0)
                            ElseIf WTickIndex = 0 Or WTickIndex = XTickValues.Length - 1 Then
                                GetColor = LineColor(2)
                            Else
                                GetColor = LineColor(1)
                            End If
                        Case "P90"
                            If WTickIndex = 3 Or WTickIndex = 4 Then
                                GetColor = LineColor(0)
                            ElseIf WTickIndex = 0 Or WTickIndex = XTickValues.Length - 1 Then
                                GetColor = LineColor(2)
                            Else
                                GetColor = LineColor(1)
                            End If
                        Case "P85"
                            If WTickIndex = 4 Or WTickIndex = 5 Then
                                GetColor = LineColor(0)
                            ElseIf WTickIndex = 0 Or WTickIndex = XTickValues.Length - 1 Then
                                GetColor = LineColor(2)
                            Else
                                GetColor = LineColor(1)
                            End If
                        Case "P75"
                            If WTickIndex = 5 Or WTickIndex = 6 Then
                                GetColor = LineColor(0)
                            ElseIf WTickIndex = 0 Or WTickIndex = XTickValues.Length - 1 Then
                                GetColor = LineColor(2)
                            Else
                                GetColor = LineColor(1)
                            End If
                        Case "P50"
                            If WTickIndex = 6 Or WTickIndex = 7 Then
                                GetColor = LineColor(0)
                            ElseIf WTickIndex = 0 Or WTickIndex = XTickValues.Length - 1 Then
                                GetColor = LineColor(2)
                            Else
                                GetColor = LineColor(1)
                            End If
                        Case "P25"
                            If WTickIndex = 7 Or WTickIndex = 8 Then
                                GetColor = LineColor(0)
                            ElseIf WTickIndex = 0 Or WTickIndex = XTickValues.Length - 1 Then
                                GetColor = LineColor(2)
                            Else
                                GetColor = LineColor(1)
                            End If
                        Case "P15"
                            If WTickIndex = 8 Or WTickIndex = 9 Then
                                GetColor = LineColor(0)
                            ElseIf WTickIndex = 0 Or WTickIndex = XTickValues.Length - 1 Then
                                GetColor = LineColor(2)
                            Else
                                GetColor = LineColor(1)
                            End If
                        Case "P10"
                            If WTickIndex = 9 Or WTickIndex = 10 Then
                                GetColor = LineColor(0)
                            ElseIf WTickIndex = 0 Or WTickIndex = XTickValues.Length - 1 Then
                                GetColor = LineColor(2)
                            Else
                                GetColor = LineColor(1)
                            End If
                        Case "P5"
                            If WTickIndex = 10 Or WTickIndex = 11 Then
                                GetColor = LineColor(0)
                            ElseIf WTickIndex = 0 Or WTickIndex = XTickValues.Length - 1 Then
                                GetColor = LineColor(2)
                            Else
                                GetColor = LineColor(1)
                            End If
                        Case "P3"
                            If WTickIndex = 11 Or WTickIndex = 12 Then
                                GetColor = LineColor(0)
                            ElseIf WTickIndex = 0 Or WTickIndex = XTickValues.Length - 1 Then
                                GetColor = LineColor(2)
                            Else
                                GetColor = LineColor(1)
                            End If
                        Case "P1"
                            If WTickIndex >= 12 Then
                                GetColor = LineColor(0)
                            ElseIf WTickIndex = 0 Then
                                GetColor = LineColor(2)
                            Else
                                GetColor = LineColor(1)
                            End If
                    End Select

                    ' The key "{XTick}P", such as "50P", matches the keys DataOfGrowth creates,
                    ' and the series is named "50th".
                    AddPercentileSeries(cc, XTick, GetColor, CateList, GrowthDic($"{XTick}P"), Gubun, BaseMinValueY, BaseMaxValueY)


                Next
            End If
        End If

        ' WbHGraph fills PatientXList with "cm" labels in step with the weights it returns. In
        ' mode "0" the single label comes from a fresh query of the latest height.
        PatientYList = WbHGraph(TypeGubun, Chart, PDic, PatientXList, RangeSelect, Sage, Eage)

        '환자 시리즈 생성
        If TypeGubun = "0" Then
            ' With PatientBool True and a Point view, AddSeries rounds each label to whole
            ' centimetres before plotting. For example, "82.5cm" becomes 83.
            AddSeries(cc, PatientXList, PatientYList, "환자기록", Color.Red, ViewType.Point, Gubun, BaseMinValueY, BaseMaxValueY, True, 0, 0, "", "")
        Else
            ' In history mode no band is highlighted: the 99th and 1st lines are gray and the
            ' inner lines are light gray, in the same top-to-bottom order.
            AddSeries(cc, CateList, GrowthDic("99P"), "99th", Color.Gray, ViewType.Line, Gubun, BaseMinValueY, BaseMaxValueY, False, 0, 0, "", "")
            AddSeries(cc, CateList, GrowthDic("97P"), "97th", Color.LightGray, ViewType.Line, Gubun, BaseMinValueY, BaseMaxValueY, False, 0, 0, "", "")
            AddSeries(cc, CateList, GrowthDic("95P"), "95th", Color.LightGray, ViewType.Line, Gubun, BaseMinValueY, BaseMaxValueY, False, 0, 0, "", "")
            AddSeries(cc, CateList, GrowthDic("90P"), "90th", Color.LightGray, ViewType.Line, Gubun, BaseMinValueY, BaseMaxValueY, False, 0, 0, "", "")
            AddSeries(cc, CateList, GrowthDic("85P"), "85th", Color.LightGray, ViewType.Line, Gubun, BaseMinValueY, BaseMaxValueY, False, 0, 0, "", "")
            AddSeries(cc, CateList, GrowthDic("75P"), "75th", Color.LightGray, ViewType.Line, Gubun, BaseMinValueY, BaseMaxValueY, False, 0, 0, "", "")
            AddSeries(cc, CateList, GrowthDic("50P"), "50th", Color.LightGray, ViewType.Line, Gubun, BaseMinValueY, BaseMaxValueY, False, 0, 0, "", "")
            AddSeries(cc, CateList, GrowthDic("25P"), "25th", Color.LightGray, ViewType.Line, Gubun, BaseMinValueY, BaseMaxValueY, False, 0, 0, "", "")
            AddSeries(cc, CateList, GrowthDic("15P"), "15th", Color.LightGray, ViewType.Line, Gubun, BaseMinValueY, BaseMaxValueY, False, 0, 0, "", "")
            AddSeries(cc, CateList, GrowthDic("10P"), "10th", Color.LightGray, ViewType.Line, Gubun, BaseMinValueY, BaseMaxValueY, False, 0, 0, "", "")
            AddSeries(cc, CateList, GrowthDic("5P"), "5th", Color.LightGray, ViewType.Line, Gubun, BaseMinValueY, BaseMaxValueY, False, 0, 0, "", "")
            AddSeries(cc, CateList, GrowthDic("3P"), "3rd", Color.LightGray, ViewType.Line, Gubun, BaseMinValueY, BaseMaxValueY, False, 0, 0, "", "")
            AddSeries(cc, CateList, GrowthDic("1P"), "1st", Color.Gray, ViewType.Line, Gubun, BaseMinValueY, BaseMaxValueY, False, 0, 0, "", "")
            ' Zeroing both bounds turns off AddSeries' range filter, so the patient line is
            ' instead clipped by the fixed per-group height limits chosen from Gender and AgeGub.
            If Not RangeSelect Then
                Sage = 0
                Eage = 0
            End If
            ' This is the only call that passes Gender and AgeGub. AddSeries needs them only for
            ' the per-group clipping.
            AddSeries(cc, PatientXList, PatientYList, "환자기록", Color.Red, ViewType.Line, Gubun, BaseMinValueY, BaseMaxValueY, True, Sage, Eage, Gender, AgeGub)
        End If

        ' Adding the chart after all series are in means an early return never leaves a half-built
        ' chart in the panel.
        pnlGraph.Controls.Add(cc)
    End Sub

    ''' <summary>
    ''' Gubun selects the measure: "01" height, "02" weight, "03" head circumference, "04" BMI. Sage
    ''' and Eage are month bounds on grow_value2 in DataOfGrowth, and also the first category label
    ''' under RangeSelect. TypeGubun "0" plots the latest record as one point with its band
    ''' highlighted; any other value plots every record as a line.
    ''' </summary>
    Public Sub GraphByDev(pnlGraph As PanelControl, Gubun As String, Chart As String, Optional Sage As Double = 0.0, Optional Eage As Double = 0.0, Optional RangeSelect As Boolean = False, Optional TypeGubun As String = "0") Implements IChildGrowthGraph.GraphByDev
        Dim GetColor As Color
        Dim Gender As String
        Dim GrowGubun As String = ""
        Dim GraphGubun As String = ""
        Dim BaseMinValueY As Double = 0.0
        Dim BaseMaxValueY As Double = 0.0
        Dim Wm As New WjModel

        Wm = WjData.GetModel(Chart, " * ", Nothing, False)
        Gender = Wm.sex

        '01 신장, 02 체중, 03 머리둘레, 04 BMI
        Select Case Gubun
            ' GrowGubun holds the grow_gubun code passed to DataOfGrowth and PLocGetValue.
            ' GraphGubun picks the Y-axis unit, so head circumference ("03") is labelled in cm. An
            ' unknown Gubun leaves both empty.
            Case "01"
                GrowGubun = "0"
                GraphGubun = "Height"
            Case "02"
                GrowGubun = "1"
                GraphGubun = "Weight"
            Case "03"
                GrowGubun = "6"
                GraphGubun = "Height"
            Case "04"
                GrowGubun = "2"
                GraphGubun = "Bmi"
        End Select

        Dim PDic As New Dictionary(Of Integer, List(Of String))
        PDic = PatientData(Chart, TypeGubun)
        If PDic.Count = 0 Then
            Msg("환자의 검사기록이 없습니다.", MessageBoxButtons.OK, 1, "")
            ' Without records the curves are drawn alone (the all-records way, over no records).
            TypeGubun = "1"
        End If

        Dim GrowthDic As New Dictionary(Of String, List(Of Double))
        ' For these groups DataOfGrowth filters on grow_value2, and only when Eage > 0; otherwise
        ' every row of the group and sex is loaded.
        GrowthDic = DataOfGrowth(GrowGubun, Gender, Sage, Eage)
        ' This is the offset of the upper bound within the filtered list: Sage 24 and Eage 60 give
        ' 36, so the maximum is read from 99P(36).
        Dim RangeIndex As Integer = CInt(Eage - Sage)
        pnlGraph.Controls.Clear()

        ' A fixed Y range is set only under RangeSelect. Otherwise both bounds stay 0 and
        ' AddSeries leaves the axis on automatic. When the list has 228 rows or more, index 227 is
        ' used instead of the offset.
        If RangeSelect Then
            If GrowthDic("1P").Count < 228 Then
                BaseMinValueY = GrowthDic("1P")(0) - 1
                BaseMaxValueY = GrowthDic("99P")(RangeIndex) + 1
            Else
                BaseMinValueY = GrowthDic("1P")(0) - 1
                BaseMaxValueY = GrowthDic("99P")(227) + 1
            End If
        End If

        '나이(개월) 카테고리 생성
        Dim CateList As New List(Of String)
        ' CInt rounds Sage to a whole month, and one label is made per loaded row, counting up
        ' from that month.
        Dim AgeMonth As Integer = CInt(Sage)
        If RangeSelect Then
            For I As Integer = 0 To GrowthDic("1P").Count - 1
                ' Labels follow one scheme throughout: a multiple of 12 gives years only, 30
                ' months and over gives years plus months, and anything else gives months only.
                ' For example, 24 gives "2세", 25 gives "25개월", 30 gives "2세6개월" and 41 gives
                ' "3세5개월".
                If AgeMonth Mod 12 = 0 Then
                    CateList.Add((AgeMonth \ 12) & "세")
                ElseIf AgeMonth >= 30 Then
                    CateList.Add((AgeMonth \ 12) & "세" & AgeMonth Mod 12 & "개월")
                Else
                    CateList.Add(AgeMonth & "개월")
                End If
                AgeMonth += 1
            Next
        ElseIf GrowGubun = "2" Then
            ' Without a range, the BMI categories are always months 24 to 227, which is 204
            ' labels, whatever the number of rows DataOfGrowth returned.
            For I As Integer = 24 To 227
                If I Mod 12 = 0 Then
                    CateList.Add((I \ 12) & "세")
                ElseIf I >= 30 Then
                    CateList.Add((I \ 12) & "세" & I Mod 12 & "개월")
                Else
                    CateList.Add(I & "개월")
                End If
            Next
        Else
            ' The default axis gives one label per row starting at month 0; that first label is
            ' "출생시" instead of a number.
            For I As Integer = 0 To GrowthDic("1P").Count - 1
                If I = 0 Then
                    CateList.Add("출생시")
                ElseIf I Mod 12 = 0 Then
                    CateList.Add((I \ 12) & "세")
                ElseIf I >= 30 Then
                    CateList.Add((I \ 12) & "세" & I Mod 12 & "개월")
                Else
                    CateList.Add(I & "개월")
                End If
            Next
        End If

        Dim cc As New ChartControl
        '차트 크기를 패널에 맞춤
        cc.Dock = DockStyle.Fill
        Dim PatientXList As New List(Of String)

        ' Height, weight and head circumference share this branch because each is read straight
        ' from a record column. BMI is derived from two columns and has its own branch.
        If GrowGubun = "0" Or GrowGubun = "1" Or GrowGubun = "6" Then
            If TypeGubun = "0" Then
                Dim PatientList As New List(Of String)
                Dim PatientYList As New List(Of Double)
                ' In mode "0" PDic holds only the latest record.
                PatientList = PDic(0)
                Dim NowAge() As String = Split(modCommon.AgeCalculate(PatientList(0), Wm.birthday), " ")
                Dim AgeY As String = NowAge(0)
                Dim AgeM As String = NowAge(1)
                Dim AgeAll As Double = (Val(AgeY) * 12) + Val(NowAge(1))
                ' The patient label uses the same scheme as the categories. Because the series is
                ' not flagged as a patient series, AddSeries plots it under this exact text, so it
                ' must match a category label to line up with the curves.
                If AgeAll Mod 12 = 0 Then
                    PatientXList.Add((AgeAll \ 12) & "세")
                ElseIf AgeAll >= 30 Then
                    PatientXList.Add((AgeAll \ 12) & "세" & AgeAll Mod 12 & "개월")
                Else
                    PatientXList.Add(AgeAll & "개월")
                End If

                ' The record column read here is 1 for height, 2 for weight and 3 for head
                ' circumference. An empty value shows a message and returns, leaving the cleared
                ' panel empty.
                Select Case Gubun
                    Case "01"
                        If PatientList(1) <> "" Then
                            PatientYList.Add(PatientList(1))
                        Else
                            Msg("등록된 데이터가 없습니다.", MessageBoxButtons.OK, 1, "")
                            Return
                        End If
                    Case "02"
                        If PatientList(2) <> "" Then
                            PatientYList.Add(PatientList(2))
                        Else
                            Msg("등록된 데이터가 없습니다.", MessageBoxButtons.OK, 1, "")
                            Return
                        End If
                    Case "03"
                        If PatientList(3) <> "" Then
                            PatientYList.Add(PatientList(3))
                        Else
                            Msg("등록된 데이터가 없습니다.", MessageBoxButtons.OK, 1, "")
                            Return
                        End If
                End Select

                Dim PatientValue As Double = Val(PatientYList(0))
                Dim AgeLabel As String = PatientXList(0)
                Dim XTickGubun As String = ""
                ' PLocGetValue matches the reference row by the exact month count and returns
                ' "100" for values above the 99th percentile.
                XTickGubun = "P" & PLocGetValue(PatientValue, AgeAll, GrowGubun, Gender)
                Dim XTickValues() As String = Nothing
                ' The 14-entry list is used only for "P100", so for every other band the index
                ' positions match the 13-entry list in GraphWeightByHeight.
                If XTickGubun = "P100" Then
                    XTickValues = {"100", "99", "97", "95", "90", "85", "75", "50", "25", "15", "10", "5", "3", "1"}
                Else
                    XTickValues = {"99", "97", "95", "90", "85", "75", "50", "25", "15", "10", "5", "3", "1"}
                End If
                Dim LineColor() As Color = {Color.FromArgb(204, 90, 90), Color.LightGray, Color.Gray}

                '퍼센트일 데이터
                If XTickValues.Contains(XTickGubun.Substring(1)) Then
                    '퍼센트일마다 시리즈 생성
                    For WTickIndex As Integer = 0 To XTickValues.Length - 1
                        Dim XTick As String = XTickValues(WTickIndex)

                        Select Case XTickGubun
                            Case "P100"
                                ' For "P100", index 0 is swapped to "99" and the loop index is
                                ' advanced, so the 99 line is drawn once, highlighted, and no
                                ' "100P" key is ever looked up. DataOfGrowth creates no such key.
                                If WTickIndex = 0 Then
                                    GetColor = LineColor(0)
                                    XTick = XTickValues(WTickIndex + 1)
                                    WTickIndex += 1
                                ElseIf WTickIndex = XTickValues.Length - 1 Then
                                    GetColor = LineColor(2)
                                Else
                                    GetColor = LineColor(1)
                                End If
                            ' Here "P99" means between the 97th and 99th percentiles, so both
                            ' bounding lines (indexes 0 and 1) are highlighted. Values above the
                            ' 99th take the "P100" case instead.
                            Case "P99"
                                If WTickIndex = 0 Or WTickIndex = 1 Then
                                    GetColor = LineColor(0)
                                ElseIf WTickIndex = XTickValues.Length - 1 Then
                                    GetColor = LineColor(2)
                                Else
                                    GetColor = LineColor(1)
                                End If
                            Case "P97"
                                If WTickIndex = 1 Or WTickIndex = 2 Then
                                    GetColor = LineColor(0)
                                ElseIf WTickIndex = 0 Or WTickIndex = XTickValues.Length - 1 Then
                                    GetColor = LineColor(2)
                                Else
                                    GetColor = LineColor(1)
                                End If
                            Case "P95"
                                If WTickIndex = 2 Or WTickIndex = 3 Then
                                    GetColor = LineColor(0)
                                ElseIf WTickIndex = 0 Or WTickIndex = XTickValues.Length - 1 Then
                                    GetColor = LineColor(2)
                                Else
                                    GetColor = LineColor(1)
                                End If
                            Case "P90"
                                If WTickIndex = 3 Or WTickIndex = 4 Then
                                    GetColor = LineColor(0)
                                ElseIf WTickIndex = 0 Or WTickIndex = XTickValues.Length - 1 Then
                                    GetColor = LineColor(2)
                                Else
                                    GetColor = LineColor(1)
                                End If
                            Case "P85"
                                If WTickIndex = 4 Or WTickIndex = 5 Then
                                    GetColor = LineColor(0)
                                ElseIf WTickIndex = 0 Or WTickIndex = XTickValues.Length - 1 Then
                                    GetColor = LineColor(2)
                                Else
                                    GetColor = LineColor(1)
                                End If
                            Case "P75"
                                If WTickIndex = 5 Or WTickIndex = 6 Then
                                    GetColor = LineColor(0)
                                ElseIf WTickIndex = 0 Or WTickIndex = XTickValues.Length - 1 Then
                                    GetColor = LineColor(2)
                                Else
                                    GetColor = LineColor(1)
                                End If
                            Case "P50"
                                If WTickIndex = 6 Or WTickIndex = 7 Then
                                    GetColor = LineColor(0)
                                ElseIf WTickIndex = 0 Or WTickIndex = XTickValues.Length - 1 Then
                                    GetColor = LineColor(2)
                                Else
                                    GetColor = LineColor(1)
                                End If
                            Case "P25"
                                If WTickIndex = 7 Or WTickIndex = 8 Then
                                    GetColor = LineColor(0)
                                ElseIf WTickIndex = 0 Or WTickIndex = XTickValues.Length - 1 Then
                                    GetColor = LineColor(2)
                                Else
                                    GetColor = LineColor(1)
                                End If
                            Case "P15"
                                If WTickIndex = 8 Or WTickIndex = 9 Then
                                    GetColor = LineColor(0)
                                ElseIf WTickIndex = 0 Or WTickIndex = XTickValues.Length - 1 Then
                                    GetColor = LineColor(2)
                                Else
                                    GetColor = LineColor(1)
                                End If
                            Case "P10"
                                If WTickIndex = 9 Or WTickIndex = 10 Then
                                    GetColor = LineColor(0)
                                ElseIf WTickIndex = 0 Or WTickIndex = XTickValues.Length - 1 Then
                                    GetColor = LineColor(2)
                                Else
                                    GetColor = LineColor(1)
                                End If
                            Case "P5"
                                If WTickIndex = 10 Or WTickIndex = 11 Then
                                    GetColor = LineColor(0)
                                ElseIf WTickIndex = 0 Or WTickIndex = XTickValues.Length - 1 Then
                                    GetColor = LineColor(2)
                                Else
                                    GetColor = LineColor(1)
                                End If
                            Case "P3"
                                If WTickIndex = 11 Or WTickIndex = 12 Then
                                    GetColor = LineColor(0)
                                ElseIf WTickIndex = 0 Or WTickIndex = XTickValues.Length - 1 Then
                                    GetColor = LineColor(2)
                                Else
                                    GetColor = LineColor(1)
                                End If
                            ' A value below the 1st percentile highlights only the "1" line at
                            ' index 12 and paints the "99" line gray.
                            Case "P1"
                                If WTickIndex >= 12 Then
                                    GetColor = LineColor(0)
                                ElseIf WTickIndex = 0 Then
                                    GetColor = LineColor(2)
                                Else
                                    GetColor = LineColor(1)
                                End If
                        End Select

                        ' Every percentile series shares the age category list, so element i of
                        ' each reference list is plotted at category i.
                        AddPercentileSeries(cc, XTick, GetColor, CateList, GrowthDic($"{XTick}P"), GraphGubun, BaseMinValueY, BaseMaxValueY)
                    Next
                End If

                '환자 시리즈 생성
                AddSeries(cc, PatientXList, PatientYList, "환자기록", Color.Red, ViewType.Point, GraphGubun, BaseMinValueY, BaseMaxValueY, False, 0, 0, "", "")
            Else
                ' In history mode the curves are drawn plain in fixed colours, and the patient
                ' line is added after them.
                AddSeries(cc, CateList, GrowthDic("99P"), "99th", Color.Gray, ViewType.Line, GraphGubun, BaseMinValueY, BaseMaxValueY, False, 0, 0, "", "")
                AddSeries(cc, CateList, GrowthDic("97P"), "97th", Color.LightGray, ViewType.Line, GraphGubun, BaseMinValueY, BaseMaxValueY, False, 0, 0, "", "")
                AddSeries(cc, CateList, GrowthDic("95P"), "95th", Color.LightGray, ViewType.Line, GraphGubun, BaseMinValueY, BaseMaxValueY, False, 0, 0, "", "")
                AddSeries(cc, CateList, GrowthDic("90P"), "90th", Color.LightGray, ViewType.Line, GraphGubun, BaseMinValueY, BaseMaxValueY, False, 0, 0, "", "")
                AddSeries(cc, CateList, GrowthDic("85P"), "85th", Color.LightGray, ViewType.Line, GraphGubun, BaseMinValueY, BaseMaxValueY, False, 0, 0, "", "")
                AddSeries(cc, CateList, GrowthDic("75P"), "75th", Color.LightGray, ViewType.Line, GraphGubun, BaseMinValueY, BaseMaxValueY, False, 0, 0, "", "")
                AddSeries(cc, CateList, GrowthDic("50P"), "50th", Color.LightGray, ViewType.Line, GraphGubun, BaseMinValueY, BaseMaxValueY, False, 0, 0, "", "")
                AddSeries(cc, CateList, GrowthDic("25P"), "25th", Color.LightGray, ViewType.Line, GraphGubun, BaseMinValueY, BaseMaxValueY, False, 0, 0, "", "")
                AddSeries(cc, CateList, GrowthDic("15P"), "15th", Color.LightGray, ViewType.Line, GraphGubun, BaseMinValueY, BaseMaxValueY, False, 0, 0, "", "")
                AddSeries(cc, CateList, GrowthDic("10P"), "10th", Color.LightGray, ViewType.Line, GraphGubun, BaseMinValueY, BaseMaxValueY, False, 0, 0, "", "")
                AddSeries(cc, CateList, GrowthDic("5P"), "5th", Color.LightGray, ViewType.Line, GraphGubun, BaseMinValueY, BaseMaxValueY, False, 0, 0, "", "")
                AddSeries(cc, CateList, GrowthDic("3P"), "3rd", Color.LightGray, ViewType.Line, GraphGubun, BaseMinValueY, BaseMaxValueY, False, 0, 0, "", "")
                AddSeries(cc, CateList, GrowthDic("1P"), "1st", Color.Gray, ViewType.Line, GraphGubun, BaseMinValueY, BaseMaxValueY, False, 0, 0, "", "")

                Dim PatientList As List(Of String)
                Dim PatientYList As New List(Of Double)
                ' Records arrive oldest first, so the patient line runs forward in time.
                For I As Integer = 0 To PDic.Count - 1
                    PatientList = New List(Of String)
                    PatientList = PDic(I)
                    ' Dashes are stripped from the record date before AgeCalculate here.
                    Dim NowAge() As String = Split(modCommon.AgeCalculate(Replace(PatientList(0), "-", ""), Wm.birthday), " ")
                    Dim AgeY As String = NowAge(0)
                    Dim AgeM As String = NowAge(1)
                    Dim AgeAll As Double = (Val(AgeY) * 12) + Val(NowAge(1))
                    ' A record without this measurement gets no age label either, so the lists stay paired.
                    If PatientList(CInt(Gubun)) = "" Then Continue For
                    ' Under RangeSelect only ages from Sage to Eage inclusive are kept. With 24 to
                    ' 60, a visit at 36 months is plotted and one at 61 is skipped.
                    If RangeSelect Then
                        If Not (AgeAll >= Sage And AgeAll <= Eage) Then
                            Continue For
                        End If
                        If AgeAll Mod 12 = 0 Then
                            PatientXList.Add((AgeAll \ 12) & "세")
                        ElseIf AgeAll >= 30 Then
                            PatientXList.Add((AgeAll \ 12) & "세" & AgeAll Mod 12 & "개월")
                        Else
                            PatientXList.Add(AgeAll & "개월")
                        End If
                    Else
                        If AgeAll Mod 12 = 0 Then
                            PatientXList.Add((AgeAll \ 12) & "세")
                        ElseIf AgeAll >= 30 Then
                            PatientXList.Add((AgeAll \ 12) & "세" & AgeAll Mod 12 & "개월")
                        Else
                            PatientXList.Add(AgeAll & "개월")
                        End If
                    End If

                    ' The check above has already made sure the value is non-empty, so each label
                    ' added earlier gets exactly one value here.
                    Select Case Gubun
                        Case "01"
                            If PatientList(1) <> "" Then
                                PatientYList.Add(PatientList(1))
                            End If
                        Case "02"
                            If PatientList(2) <> "" Then
                                PatientYList.Add(PatientList(2))
                            End If
                        Case "03"
                            If PatientList(3) <> "" Then
                                PatientYList.Add(PatientList(3))
                            End If
                    End Select
                Next
                ' The message is shown, but the curves are still drawn and the patient line is
                ' simply empty.
                If PatientYList.Count = 0 And PDic.Count > 0 Then
                    Msg("등록된 데이터가 없습니다.", MessageBoxButtons.OK, 1, "")
                End If
                ' The labels pass through AddSeries unchanged, so each one plots at the category
                ' with the same text.
                AddSeries(cc, PatientXList, PatientYList, "환자기록", Color.Red, ViewType.Line, GraphGubun, BaseMinValueY, BaseMaxValueY, False, 0, 0, "", "")
            End If
        ElseIf GrowGubun = "2" Then
            ' BMI needs height and weight from the same record, so each case below adds a value
            ' only after checking the columns it uses.
            If TypeGubun = "0" Then
                Dim PatientList As New List(Of String)
                Dim PatientYList As New List(Of Double)
                PatientList = PDic(0)
                Dim NowAge() As String = Split(modCommon.AgeCalculate(PatientList(0), Wm.birthday), " ")
                Dim AgeY As String = NowAge(0)
                Dim AgeM As String = NowAge(1)
                Dim AgeAll As Double = (Val(AgeY) * 12) + Val(NowAge(1))
                If AgeAll Mod 12 = 0 Then
                    PatientXList.Add((AgeAll \ 12) & "세")
                ElseIf AgeAll >= 30 Then
                    PatientXList.Add((AgeAll \ 12) & "세" & AgeAll Mod 12 & "개월")
                Else
                    PatientXList.Add(AgeAll & "개월")
                End If

                Select Case Gubun
                    Case "01"
                        If PatientList(1) <> "" Then
                            PatientYList.Add(PatientList(1))
                        Else
                            Msg("등록된 데이터가 없습니다.", MessageBoxButtons.OK, 1, "")
                            Return
                        End If
                    Case "02"
                        If PatientList(2) <> "" Then
                            PatientYList.Add(PatientList(2))
                        Else
                            Msg("등록된 데이터가 없습니다.", MessageBoxButtons.OK, 1, "")
                            Return
                        End If
                    Case "03"
                        If PatientList(3) <> "" Then
                            PatientYList.Add(PatientList(3))
                        Else
                            Msg("등록된 데이터가 없습니다.", MessageBoxButtons.OK, 1, "")
                            Return
                        End If
                    Case "04"
                        If PatientList(1) = "" Or PatientList(2) = "" Then
                            Msg("등록된 데이터가 없습니다.", MessageBoxButtons.OK, 1, "")
                            Return
                        End If
                        Dim HeightText As String = PatientList(1)
                        Dim WeightText As String = PatientList(2)
                        ' BMI is kilograms over metres squared: 15 kg at 100 cm gives 15 / 1.0² =
                        ' 15. A height of 0 gives Infinity.
                        Dim Height As Double = CDbl(HeightText) / 100 '(cm -> m로 변환)
                        Dim BMI As Double = CDbl(WeightText) / (Height * Height)
                        PatientYList.Add(BMI)
                End Select

                ' Converting the Double back through Val leaves the value unchanged. The BMI value
                ' is matched against group "2" rows for the same month count.
                Dim PatientValue As Double = Val(PatientYList(0))
                Dim AgeLabel As String = PatientXList(0)
                Dim XTickGubun As String = ""
                XTickGubun = "P" & PLocGetValue(PatientValue, AgeAll, GrowGubun, Gender)
                Dim XTickValues() As String
                If XTickGubun = "P100" Then
                    XTickValues = {"100", "99", "97", "95", "90", "85", "75", "50", "25", "15", "10", "5", "3", "1"}
                Else
                    XTickValues = {"99", "97", "95", "90", "85", "75", "50", "25", "15", "10", "5", "3", "1"}
                End If
                Dim LineColor() As Color = {Color.FromArgb(204, 90, 90), Color.LightGray, Color.Gray}

                '퍼센트일 데이터
                If XTickValues.Contains(XTickGubun.Substring(1)) Then
                    '퍼센트일마다 시리즈 생성
                    For WTickIndex As Integer = 0 To XTickValues.Length - 1
                        Dim XTick As String = XTickValues(WTickIndex)

                        Select Case XTickGubun
                            Case "P100"
                                If WTickIndex = 0 Then
                                    GetColor = LineColor(0)
                                    XTick = XTickValues(WTickIndex + 1)
                                    WTickIndex += 1
                                ElseIf WTickIndex = XTickValues.Length - 1 Then
                                    GetColor = LineColor(2)
                                Else
                                    GetColor = LineColor(1)
                                End If
                            Case "P99"
                                If WTickIndex = 0 Or WTickIndex = 1 Then
                                    GetColor = LineColor(0)
                                ElseIf WTickIndex = XTickValues.Length - 1 Then
                                    GetColor = LineColor(2)
                                Else
                                    GetColor = LineColor(1)
                                End If
                            Case "P97"
                                If WTickIndex = 1 Or WTickIndex = 2 Then
                                    GetColor = LineColor(0)
                                ElseIf WTickIndex = 0 Or WTickIndex = XTickValues.Length - 1 Then
                                    GetColor = LineColor(2)
                                Else
                                    GetColor = LineColor(1)
                                End If
                            Case "P95"
                                If WTickIndex = 2 Or WTickIndex = 3 Then
                                    GetColor = LineColor(0)
                                ElseIf WTickIndex = 0 Or WTickIndex = XTickValues.Length - 1 Then
                                    GetColor = LineColor(2)
                                Else
                                    GetColor = LineColor(1)
                                End If
                            Case "P90"
                                If WTickIndex = 3 Or WTickIndex = 4 Then
                                    GetColor = LineColor(0)
                                ElseIf WTickIndex = 0 Or WTickIndex = XTickValues.Length - 1 Then
                                    GetColor = LineColor(2)
                                Else
                                    GetColor = LineColor(1)
                                End If
                            Case "P85"
                                If WTickIndex = 4 Or WTickIndex = 5 Then
                                    GetColor = LineColor(0)
                                ElseIf WTickIndex = 0 Or WTickIndex = XTickValues.Length - 1 Then
                                    GetColor = LineColor(2)
                                Else
                                    GetColor = LineColor(1)
                                End If
                            Case "P75"
                                If WTickIndex = 5 Or WTickIndex = 6 Then
                                    GetColor = LineColor(0)
                                ElseIf WTickIndex = 0 Or WTickIndex = XTickValues.Length - 1 Then
                                    GetColor = LineColor(2)
                                Else
                                    GetColor = LineColor(1)
                                End If
                            Case "P50"
                                If WTickIndex = 6 Or WTickIndex = 7 Then
                                    GetColor = LineColor(0)
                                ElseIf WTickIndex = 0 Or WTickIndex = XTickValues.Length - 1 Then
                                    GetColor = LineColor(2)
                                Else
                                    GetColor = LineColor(1)
                                End If
                            Case "P25"
                                If WTickIndex = 7 Or WTickIndex = 8 Then
                                    GetColor = LineColor(0)
                                ElseIf WTickIndex = 0 Or WTickIndex = XTickValues.Length - 1 Then
                                    GetColor = LineColor(2)
                                Else
                                    GetColor = LineColor(1)
                                End If
                            Case "P15"
                                If WTickIndex = 8 Or WTickIndex = 9 Then
                                    GetColor = LineColor(0)
                                ElseIf WTickIndex = 0 Or WTickIndex = XTickValues.Length - 1 Then
                                    GetColor = LineColor(2)
                                Else
                                    GetColor = LineColor(1)
                                End If
                            Case "P10"
                                If WTickIndex = 9 Or WTickIndex = 10 Then
                                    GetColor = LineColor(0)
                                ElseIf WTickIndex = 0 Or WTickIndex = XTickValues.Length - 1 Then
                                    GetColor = LineColor(2)
                                Else
                                    GetColor = LineColor(1)
                                End If
                            Case "P5"
                                If WTickIndex = 10 Or WTickIndex = 11 Then
                                    GetColor = LineColor(0)
                                ElseIf WTickIndex = 0 Or WTickIndex = XTickValues.Length - 1 Then
                                    GetColor = LineColor(2)
                                Else
                                    GetColor = LineColor(1)
                                End If
                            Case "P3"
                                If WTickIndex = 11 Or WTickIndex = 12 Then
                                    GetColor = LineColor(0)
                                ElseIf WTickIndex = 0 Or WTickIndex = XTickValues.Length - 1 Then
                                    GetColor = LineColor(2)
                                Else
                                    GetColor = LineColor(1)
                                End If
                            Case "P1"
                                If WTickIndex >= 12 Then
                                    GetColor = LineColor(0)
                                ElseIf WTickIndex = 0 Then
                                    GetColor = LineColor(2)
                                Else
                                    GetColor = LineColor(1)
                                End If
                        End Select

                        AddPercentileSeries(cc, XTick, GetColor, CateList, GrowthDic($"{XTick}P"), GraphGubun, BaseMinValueY, BaseMaxValueY)
                    Next
                End If

                ' BMIGraph recomputes the latest BMI from PDic(0) for the point series and appends
                ' its age label to PatientXList.
                Dim BmiList As New List(Of Double)
                BmiList = BMIGraph(TypeGubun, Chart, PDic, PatientXList, RangeSelect, Sage, Eage)
                AddSeries(cc, PatientXList, BmiList, "환자기록", Color.Red, ViewType.Point, GraphGubun, BaseMinValueY, BaseMaxValueY, False, 0, 0, "", "")
            Else
                ' History-mode BMI draws plain curves over the 24–227 month axis, or over the
                ' range axis when RangeSelect is set.
                AddSeries(cc, CateList, GrowthDic("99P"), "99th", Color.Gray, ViewType.Line, GraphGubun, BaseMinValueY, BaseMaxValueY, False, 0, 0, "", "")
                AddSeries(cc, CateList, GrowthDic("97P"), "97th", Color.LightGray, ViewType.Line, GraphGubun, BaseMinValueY, BaseMaxValueY, False, 0, 0, "", "")
                AddSeries(cc, CateList, GrowthDic("95P"), "95th", Color.LightGray, ViewType.Line, GraphGubun, BaseMinValueY, BaseMaxValueY, False, 0, 0, "", "")
                AddSeries(cc, CateList, GrowthDic("90P"), "90th", Color.LightGray, ViewType.Line, GraphGubun, BaseMinValueY, BaseMaxValueY, False, 0, 0, "", "")
                AddSeries(cc, CateList, GrowthDic("85P"), "85th", Color.LightGray, ViewType.Line, GraphGubun, BaseMinValueY, BaseMaxValueY, False, 0, 0, "", "")
                AddSeries(cc, CateList, GrowthDic("75P"), "75th", Color.LightGray, ViewType.Line, GraphGubun, BaseMinValueY, BaseMaxValueY, False, 0, 0, "", "")
                AddSeries(cc, CateList, GrowthDic("50P"), "50th", Color.LightGray, ViewType.Line, GraphGubun, BaseMinValueY, BaseMaxValueY, False, 0, 0, "", "")
                AddSeries(cc, CateList, GrowthDic("25P"), "25th", Color.LightGray, ViewType.Line, GraphGubun, BaseMinValueY, BaseMaxValueY, False, 0, 0, "", "")
                AddSeries(cc, CateList, GrowthDic("15P"), "15th", Color.LightGray, ViewType.Line, GraphGubun, BaseMinValueY, BaseMaxValueY, False, 0, 0, "", "")
                AddSeries(cc, CateList, GrowthDic("10P"), "10th", Color.LightGray, ViewType.Line, GraphGubun, BaseMinValueY, BaseMaxValueY, False, 0, 0, "", "")
                AddSeries(cc, CateList, GrowthDic("5P"), "5th", Color.LightGray, ViewType.Line, GraphGubun, BaseMinValueY, BaseMaxValueY, False, 0, 0, "", "")
                AddSeries(cc, CateList, GrowthDic("3P"), "3rd", Color.LightGray, ViewType.Line, GraphGubun, BaseMinValueY, BaseMaxValueY, False, 0, 0, "", "")
                AddSeries(cc, CateList, GrowthDic("1P"), "1st", Color.Gray, ViewType.Line, GraphGubun, BaseMinValueY, BaseMaxValueY, False, 0, 0, "", "")
                Dim BmiList As New List(Of Double)
                ' BMIGraph skips records under 24 months, records missing height or weight, and,
                ' under RangeSelect, ages outside Sage to Eage.
                BmiList = BMIGraph(TypeGubun, Chart, PDic, PatientXList, RangeSelect, Sage, Eage)
                AddSeries(cc, PatientXList, BmiList, "환자기록", Color.Red, ViewType.Line, GraphGubun, BaseMinValueY, BaseMaxValueY, False, 0, 0, "", "")
            End If
        End If

        ' The chart reaches the panel only here, so each return above leaves the panel empty.
        pnlGraph.Controls.Add(cc)
    End Sub

    ''' <summary>
    ''' Forwards one reference curve to AddSeries as a plain line named after its percentile, such
    ''' as "3th". It passes no patient flag and no range, so AddSeries plots the labels as given and
    ''' skips only non-positive values.
    ''' </summary>
    Private Sub AddPercentileSeries(TargetChart As ChartControl, percentile As String, lineColor As Color, XList As List(Of String), DicList As List(Of Double), GGubun As String, MinY As Double, Maxy As Double)
        AddSeries(TargetChart, XList, DicList, $"{percentile}th", lineColor, ViewType.Line, GGubun, MinY, Maxy, False, 0, 0, "", "")
    End Sub
    ''' <summary>
    ''' Finds which percentile band a weight falls in for one height. The age group is derived with
    ''' the same thresholds as in GraphWeightByHeight. The AgeAll argument is converted to Integer
    ''' on the way in.
    ''' </summary>
    Private Function PLocGetValueWbyH(PValue As Double, Height As Double, Gender As String, Age As Integer) As String
        Dim AgeGubun As String = ""
        Dim GubunAge As String
        If Age < 24 Then
            AgeGubun = "3"
        ElseIf Age >= 24 And Age < 36 Then
            AgeGubun = "4"
        ElseIf Age >= 36 Then
            AgeGubun = "5"
        End If
        Dim SafeGender As String = MySqlHelper.EscapeString(If(Gender, ""))
        ' The height is compared as text against grow_value1, so only a row whose stored value
        ' reads exactly like the rounded height matches, for example '83'.
        GubunAge = $" SELECT * FROM growthtable
             WHERE grow_gubun = '{AgeGubun}'
             AND grow_sex = '{SafeGender}'
             AND grow_value1 = '{Height}' "
        Dim ReadTable As DataTable =
                                My_SELECT(myCon, GubunAge, WSREC.DBDir)
        ' The first matching row decides, because every branch returns. Bands include both ends
        ' and earlier branches win: with a 1st value of 9.0 and a 3rd value of 9.4, a weight of
        ' 9.4 returns "3".
        If Not ReadTable.Rows.Count = 0 Then
            For Each Row As DataRow In ReadTable.Rows
                '1st이상 ~ 3rd미만은 3
                If PValue < Row("grow_1st") Then
                    Return "1"
                ElseIf PValue >= Row("grow_1st") And PValue <= Row("grow_3rd") Then
                    Return "3"
                ElseIf PValue >= Row("grow_3rd") And PValue <= Row("grow_5th") Then
                    Return "5"
                ElseIf PValue >= Row("grow_5th") And PValue <= Row("grow_10th") Then
                    Return "10"
                ElseIf PValue >= Row("grow_10th") And PValue <= Row("grow_15th") Then
                    Return "15"
                ElseIf PValue >= Row("grow_15th") And PValue <= Row("grow_25th") Then
                    Return "25"
                ElseIf PValue >= Row("grow_25th") And PValue <= Row("grow_50th") Then
                    Return "50"
                ElseIf PValue >= Row("grow_50th") And PValue <= Row("grow_75th") Then
                    Return "75"
                ElseIf PValue >= Row("grow_75th") And PValue <= Row("grow_85th") Then
                    Return "85"
                ElseIf PValue >= Row("grow_85th") And PValue <= Row("grow_90th") Then
                    Return "90"
                ElseIf PValue >= Row("grow_90th") And PValue <= Row("grow_95th") Then
                    Return "95"
                ElseIf PValue >= Row("grow_95th") And PValue <= Row("grow_97th") Then
                    Return "97"
                ElseIf PValue >= Row("grow_97th") And PValue <= Row("grow_99th") Then
                    Return "99"
                ElseIf PValue > Row("grow_99th") Then
                    ' Values above the 99th percentile also return "99", so the caller's "P99"
                    ' covers everything at or above the 97th percentile.
                    Return "99"
                End If
            Next
        Else
            ' No matching row returns Nothing, which the caller turns into "P", and then no
            ' percentile curves are drawn.
            Return Nothing
        End If
        Return Nothing
    End Function
    ''' <summary>
    ''' Finds the percentile band for a value at a given age. The row is matched by group, sex and
    ''' an exact grow_value2 equal to the age in months.
    ''' </summary>
    Private Function PLocGetValue(PValue As Double, AgeAll As Double, GrowGubun As String, Gender As String) As String

        Dim GubunAge As String
        Dim SafeGrowGubun As String = MySqlHelper.EscapeString(If(GrowGubun, ""))
        Dim SafeGender As String = MySqlHelper.EscapeString(If(Gender, ""))
        ' The age goes into the query unquoted, as a number: 30 months yields grow_value2 = 30.
        GubunAge = $" SELECT * FROM growthtable 
             WHERE grow_gubun = '{SafeGrowGubun}' 
             AND grow_sex = '{SafeGender}'
             AND grow_value2 = {AgeAll} "
        Dim ReadTable As DataTable =
                                My_SELECT(myCon, GubunAge, WSREC.DBDir)
        If Not ReadTable.Rows.Count = 0 Then

            ' As in PLocGetValueWbyH, the first row returns the result and band edges go to the
            ' lower band. For example, a value equal to the 50th percentile returns "50".
            For Each Row As DataRow In ReadTable.Rows
                '1st이상 ~ 3rd미만은 3
                If PValue < Row("grow_1st") Then
                    Return "1"
                ElseIf PValue >= Row("grow_1st") And PValue <= Row("grow_3rd") Then
                    Return "3"
                ElseIf PValue >= Row("grow_3rd") And PValue <= Row("grow_5th") Then
                    Return "5"
                ElseIf PValue >= Row("grow_5th") And PValue <= Row("grow_10th") Then
                    Return "10"
                ElseIf PValue >= Row("grow_10th") And PValue <= Row("grow_15th") Then
                    Return "15"
                ElseIf PValue >= Row("grow_15th") And PValue <= Row("grow_25th") Then
                    Return "25"
                ElseIf PValue >= Row("grow_25th") And PValue <= Row("grow_50th") Then
                    Return "50"
                ElseIf PValue >= Row("grow_50th") And PValue <= Row("grow_75th") Then
                    Return "75"
                ElseIf PValue >= Row("grow_75th") And PValue <= Row("grow_85th") Then
                    Return "85"
                ElseIf PValue >= Row("grow_85th") And PValue <= Row("grow_90th") Then
                    Return "90"
                ElseIf PValue >= Row("grow_90th") And PValue <= Row("grow_95th") Then
                    Return "95"
                ElseIf PValue >= Row("grow_95th") And PValue <= Row("grow_97th") Then
                    Return "97"
                ElseIf PValue >= Row("grow_97th") And PValue <= Row("grow_99th") Then
                    Return "99"
                ElseIf PValue > Row("grow_99th") Then
                    ' Unlike the weight-by-height lookup, this returns "100" above the 99th
                    ' percentile, which triggers the P100 colour case in GraphByDev.
                    Return "100"
                End If
            Next
        Else
            ' Without a row for that exact month, the caller's band is "P" and only the patient
            ' series is drawn.
            Return Nothing
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Returns the weights to plot for weight-by-height and fills YList with matching "cm" labels.
    ''' Mode "0" gives one pair for the latest record; otherwise it gives one pair per visit that
    ''' has both height and weight, oldest first.
    ''' </summary>
    Private Function WbHGraph(TypeGubun As String, Chart As String, Pdic As Dictionary(Of Integer, List(Of String)), ByRef YList As List(Of String), RangeSelect As Boolean, Optional Sage As Double = 0.0, Optional Eage As Double = 0.0) As List(Of Double) Implements IChildGrowthGraph.WbHGraph

        Dim WModel As New WjModel

        WModel = WjData.GetModel(Chart, " * ", Nothing, False)
        '현재 리스트 Data
        If TypeGubun = "0" Then
            Dim PatientList As New List(Of String)
            Dim PatientYList As New List(Of Double)
            ' The label comes from RecordRangeWeight, which queries the latest height again and
            ' normalises it through CDbl, so "82.50" becomes "82.5cm". The caller has already
            ' returned if height or weight was empty.
            PatientList = Pdic(0)
            YList.Add(RecordRangeWeight(Chart, "0") & "cm")
            ' Adding the text to a List(Of Double) converts it to a number.
            PatientYList.Add(PatientList(2))


            Return PatientYList
        Else
            Dim PatientList As List(Of String)
            Dim PatientYList As New List(Of Double)
            Dim ParseRange() As String = Split(RecordRangeWeight(Chart, "1"), "/")
            Dim MinRange As Double = ParseRange(0)
            Dim MaxRange As Double = ParseRange(1)
            Dim ParseValue As Double
            Dim ConvertXValue As Double
            ' Pdic is used in the order the caller loaded it, oldest first in history mode.
            For I As Integer = 0 To Pdic.Count - 1
                PatientList = New List(Of String)
                PatientList = Pdic(I)
                ' A visit without both measurements has no point here and gets no label either.
                If PatientList(1) = "" Or PatientList(2) = "" Then Continue For
                Double.TryParse(PatientList(1), ParseValue)
                ' Heights are rounded to the nearest half centimetre: 83.3 → 166.6 halves → 167 →
                ' 83.5. AddSeries later rounds that label again to a whole centimetre, giving 84.
                ConvertXValue = MROUND(ParseValue, 0.5)
                YList.Add(ConvertXValue & "cm")
                PatientYList.Add(PatientList(2))

            Next

            Return PatientYList
        End If

    End Function
    ''' <summary>
    ''' Returns BMI values with age labels added to YList in step. Mode "0" uses only the latest
    ''' record; otherwise it uses every qualifying record, oldest first.
    ''' </summary>
    Private Function BMIGraph(TypeGubun As String, Chart As String, Pdic As Dictionary(Of Integer, List(Of String)), ByRef YList As List(Of String), RangeSelect As Boolean, Optional Sage As Double = 0.0, Optional Eage As Double = 0.0) As List(Of Double) Implements IChildGrowthGraph.BMIGraph
        Dim Wm As New WjModel

        Wm = WjData.GetModel(Chart, " * ", Nothing, False)
        '현재 리스트 Data
        If TypeGubun = "0" Then
            Dim CateogoryData As New List(Of String)
            Dim PatientYList As New List(Of Double)
            Dim PatientList As List(Of String) = Pdic(0)
            Dim HeightCm As Double
            Dim NowAge() As String = Split(modCommon.AgeCalculate(PatientList(0), Wm.birthday), " ")
            Dim AgeY As String = NowAge(0)
            Dim AgeM As String = NowAge(1)
            Dim AgeAll As Double = (Val(AgeY) * 12) + Val(NowAge(1))

            ' The labels use the same years/months scheme as the BMI categories in GraphByDev, so
            ' each point sits on its month.
            If AgeAll Mod 12 = 0 Then
                YList.Add((AgeAll \ 12) & "세")
            Else
                If AgeAll >= 30 Then
                    YList.Add((AgeAll \ 12) & "세" & AgeAll Mod 12 & "개월")
                Else
                    YList.Add(AgeAll & "개월")
                End If
            End If

            ' Mode "0" reads height and weight without checking them. GraphByDev has already
            ' returned if either was empty for "04".
            HeightCm = PatientList(1) 'cm
            Dim Weight As Double = PatientList(2) 'kg
            Dim Height As Double = HeightCm / 100 '(cm -> m로 변환)
            ' BMI is weight over height in metres squared: 12 kg at 85 cm gives 12 / 0.7225 ≈
            ' 16.6.
            Dim BMI As Double = Weight / (Height * Height)
            PatientYList.Add(BMI)


            Return PatientYList
        Else
            Dim PatientList As List(Of String)
            Dim PatientYList As New List(Of Double)
            For I As Integer = 0 To Pdic.Count - 1
                PatientList = New List(Of String)
                PatientList = Pdic(I)
                Dim NowAge() As String = Split(modCommon.AgeCalculate(Replace(PatientList(0), "-", ""), Wm.birthday), " ")
                Dim AgeY As String = NowAge(0)
                Dim AgeM As String = NowAge(1)
                Dim AgeAll As Double = (Val(AgeY) * 12) + Val(NowAge(1))
                Dim HeightCm As Double = 0

                ' Records under 24 months, or without a height or weight, add neither a label nor a
                ' value. This keeps the two lists aligned and matches BMI categories that start at
                ' 24 months.
                If PatientList(1) = "" Or PatientList(2) = "" Then Continue For
                If AgeAll < 24 Then

                Else
                    ' Under RangeSelect only ages from Sage to Eage inclusive keep their label and
                    ' value. A record outside the range is skipped entirely, so the two lists stay
                    ' the same length.
                    If RangeSelect Then
                        If AgeAll >= Sage And AgeAll <= Eage Then
                            If AgeAll Mod 12 = 0 Then
                                YList.Add((AgeAll \ 12) & "세")
                            Else
                                If AgeAll >= 30 Then
                                    YList.Add((AgeAll \ 12) & "세" & AgeAll Mod 12 & "개월")
                                Else
                                    YList.Add(AgeAll & "개월")
                                End If
                            End If
                        Else
                            Continue For
                        End If
                    Else
                        If AgeAll Mod 12 = 0 Then
                            YList.Add((AgeAll \ 12) & "세")
                        Else
                            If AgeAll >= 30 Then
                                YList.Add((AgeAll \ 12) & "세" & AgeAll Mod 12 & "개월")
                            Else
                                YList.Add(AgeAll & "개월")
                            End If
                        End If
                    End If

                    ' The value is added after its label, at the same position, so AddSeries can
                    ' pair them by index.
                    HeightCm = PatientList(1) 'cm
                    Dim Weight As Double = PatientList(2) 'kg
                    Dim Height As Double = HeightCm / 100 '(cm -> m로 변환)
                    Dim BMI As Double = Weight / (Height * Height)
                    PatientYList.Add(BMI)
                End If
            Next
            Return PatientYList

        End If


    End Function

    ''' <summary>
    ''' Counts the characters after the first "." of the value's string form: 1.25 gives 2, and 3
    ''' gives 0. The string comes from ToString with the current culture, so a culture that writes
    ''' another separator also gives 0.
    ''' </summary>
    Public Function GetDecimalPlaces(value As Double) As Integer
        ' 숫자를 문자열로 변환 후 소수점 아래 자리 수 추출

        Dim strValue As String = value.ToString()
        Dim decimalPointIndex As Integer = strValue.IndexOf(".")
        If decimalPointIndex >= 0 Then
            Return strValue.Length - decimalPointIndex - 1
        Else
            Return 0
        End If
    End Function
    ''' <summary>
    ''' Rounds to the nearest multiple, with halves rounded away from zero: MROUND(83.3, 0.5) =
    ''' round(166.6) × 0.5 = 83.5, and MROUND(82.5, 1) = 83.
    ''' </summary>
    Public Function MROUND(Number As Double, Multiple As Double) As Double Implements IChildGrowthGraph.MROUND
        Dim Num As Double = Math.Round(Number / Multiple, 0, MidpointRounding.AwayFromZero) * Multiple
        Return Num
    End Function

    ''' <summary>
    ''' Multiple is not used; the number is rounded to a whole value with halves away from zero, so
    ''' 82.5 gives 83 and 82.4 gives 82.
    ''' </summary>
    Public Function MROUND1(Number As Double, Multiple As Double) As Double Implements IChildGrowthGraph.MROUND1

        Dim Num As Double = Math.Round(Number, MidpointRounding.AwayFromZero)
        Return Num
    End Function
    ''' <summary>
    ''' Adds one series to the chart and reapplies the shared axis settings, so the last call
    ''' decides the Y range and unit label. XList and data are paired by index, and only the first
    ''' data.Count labels are read. PatientBool switches on label parsing and rounding for "cm"
    ''' labels; MinRange and MaxRange, or else Gender and GrowGubun, decide which patient points are
    ''' kept.
    ''' </summary>
    Public Sub AddSeries(ChartControl As ChartControl, XList As List(Of String), data As List(Of Double), seriesName As String, seriesColor As Color, seriesType As ViewType,
                         Gubun As String, Optional MinY As Double = 0.0, Optional MaxY As Double = 0.0, Optional PatientBool As Boolean = False, Optional MinRange As Double = 0.0, Optional MaxRange As Double = 0.0,
                         Optional Gender As String = "", Optional GrowGubun As String = "") Implements IChildGrowthGraph.AddSeries
        Dim ChartSeries As New Series(seriesName, seriesType) '시리즈 생성
        Dim SeriesList As New List(Of DataPoint)
        '환자 0.5Cm 0.0kg 로 round
        'Height 142.75 mround1 로 round
        Dim ChangeXValue As Double = 0.0
        Dim ParseValue As Double
        Dim ConvertXLabel As Double
        Dim SeriesXTicLabel As String
        ' Patient series arrive with "cm" labels only in weight-by-height. Age-labelled patient
        ' series are passed with PatientBool False and plot their labels as they are.
        If PatientBool = True Then
            If seriesType = ViewType.Point Then
                For I As Integer = 0 To data.Count - 1
                    ' Everything except digits and dots is stripped before parsing, so "83.5cm"
                    ' becomes 83.5. A label that fails to parse becomes 0 and is then rounded like
                    ' any other value.
                    Double.TryParse(Regex.Replace(XList(I), "[^0-9.]", ""), ParseValue)
                    ' A point series is rounded to the nearest whole centimetre, so it lands on a
                    ' label that exists among the categories.
                    ConvertXLabel = MROUND1(ParseValue, 0.5)
                    SeriesXTicLabel = ConvertXLabel & "cm"
                    If data(I) > 0 Then
                        SeriesList.Add(New DataPoint(SeriesXTicLabel, data(I)))
                    End If
                Next
            Else
                For I As Integer = 0 To data.Count - 1
                    Double.TryParse(Regex.Replace(XList(I), "[^0-9.]", ""), ParseValue)
                    ConvertXLabel = MROUND(ParseValue, 1)
                    ' The range filter applies only when both bounds are positive and includes
                    ' both ends: 60 to 90 keeps 60 and 90 and drops 91.
                    If MinRange > 0 And MaxRange > 0 Then
                        If ConvertXLabel >= MinRange And ConvertXLabel <= MaxRange Then
                            SeriesXTicLabel = ConvertXLabel & "cm"
                            If data(I) > 0 Then
                                SeriesList.Add(New DataPoint(SeriesXTicLabel, data(I)))
                            End If
                        End If
                    Else
                        ' Without a range, points are clipped to fixed height limits per group:
                        ' 45–110 for "3", 65–120 for "4", and for "5" 90–186 when Gender is "M"
                        ' and 88–172 otherwise. Any other GrowGubun keeps every point.
                        Select Case GrowGubun
                            Case "3"
                                If ConvertXLabel < 45 Or ConvertXLabel > 110 Then
                                    Continue For
                                End If
                            Case "4"
                                If ConvertXLabel < 65 Or ConvertXLabel > 120 Then
                                    Continue For
                                End If
                            Case "5"
                                If Gender = "M" Then
                                    If ConvertXLabel < 90 Or ConvertXLabel > 186 Then
                                        Continue For
                                    End If
                                Else
                                    If ConvertXLabel < 88 Or ConvertXLabel > 172 Then
                                        Continue For
                                    End If
                                End If
                        End Select
                        SeriesXTicLabel = ConvertXLabel & "cm"
                        If data(I) > 0 Then
                            SeriesList.Add(New DataPoint(SeriesXTicLabel, data(I)))
                        End If
                    End If


                Next
            End If

        Else
            ' Non-patient series are plotted under their labels unchanged. Values of 0 or less are
            ' skipped, so a missing reference value leaves a gap instead of a drop to zero.
            For I As Integer = 0 To data.Count - 1
                '0값과 음수값은 표시안함
                If data(I) > 0 Then
                    SeriesList.Add(New DataPoint(XList(I), data(I))) '시리즈에 값 추가
                    ' The thickness is set only for the highlight colour that callers use for band
                    ' edges, so bounding curves stand out from the light gray ones.
                    If seriesColor = Color.FromArgb(204, 90, 90) Then
                        TryCast(ChartSeries.View, LineSeriesView).LineStyle.Thickness = 3
                    End If
                End If
            Next
        End If
        ' The series binds to each DataPoint through the members named Category and Value, and the
        ' list of points is its data source.
        ChartSeries.ArgumentDataMember = "Category"
        ChartSeries.ValueDataMembers.AddRange(New String() {"Value"})
        ChartSeries.View.Color = seriesColor

        ChartSeries.DataSource = SeriesList
        ChartControl.Series.Add(ChartSeries) '차트 컨트롤에 시리즈 추가
        ' Every series on a chart shares this diagram. Each call reapplies the axis settings, and
        ' the unit label follows the Gubun of the latest call.
        Dim ChartDiagram As XYDiagram = ChartControl.Diagram
        ' Fixed bounds, scrolling and wheel zoom are set only when both limits are positive. With
        ' zeros the axis keeps its automatic range.
        If MinY > 0 And MaxY > 0 Then
            ChartDiagram.AxisY.VisualRange.Auto = False
            ChartDiagram.AxisY.VisualRange.SetMinMaxValues(MinY, MaxY)
            ChartDiagram.AxisX.Label.TextPattern = "{V:F1}"
            ChartDiagram.EnableAxisXScrolling = True
            ChartDiagram.ZoomingOptions.UseMouseWheel = True
        End If


        ' Any other Gubun, such as the empty value from an unknown measure code, leaves the axis
        ' label pattern unchanged.
        If Gubun = "Height" Then
            ChartDiagram.AxisY.Label.TextPattern = "{V:F1} cm"
        ElseIf Gubun = "Weight" Then
            ChartDiagram.AxisY.Label.TextPattern = "{V:F1} kg"
        ElseIf Gubun = "Bmi" Then
            ChartDiagram.AxisY.Label.TextPattern = "{V:F1} kg/m²"
        End If

    End Sub

    ''' <summary>
    ''' Returns the patient's kc records keyed 0, 1, 2 … in read order. Gubun "0" gives only the
    ''' latest record, so PDic(0) is the newest; any other value gives all records oldest first, so
    ''' PDic(0) is the earliest. Each list holds the date, then height, weight and head
    ''' circumference.
    ''' </summary>
    Public Function PatientData(Chart As String, Gubun As String) As Dictionary(Of Integer, List(Of String)) Implements IChildGrowthGraph.PatientData
        '0번째 ymd, 1번째 Height, 2번째 Weight, 3번째 Head
        Dim SQL As String

        Dim _DicList As New Dictionary(Of Integer, List(Of String))
        Dim PatientList As List(Of String)
        ' Each lookup gives the column suffix appended to "kc_". An empty result means that column
        ' is not read and "" is stored instead, so the positions 1–3 that every caller indexes
        ' stay fixed.
        Dim HeightItem As String = clsBaseList.Seeks("소아과성장곡선신장", "신장", "bl_myung")
        Dim WeightItem As String = clsBaseList.Seeks("소아과성장곡선체중", "체중", "bl_myung")
        Dim HeadItem As String = clsBaseList.Seeks("소아과성장곡선머리둘레", "머리둘레", "bl_myung")

        ' The chart value is escaped and quoted before it goes into the query; a Nothing chart
        ' becomes an empty string first.
        Dim SafeChart As String = MySqlHelper.EscapeString(If(Chart, ""))
        SQL = $" SELECT * FROM kc WHERE kc_chart = '{SafeChart}'"
        '매일마다 진행할 수 있어서 2개 이상의 기록이 들어갈 수 있음 마지막 기록만 생성
        If Gubun = "0" Then
            ' Sorting newest first with LIMIT 1 keeps a single record even when several were
            ' entered on the same day.
            SQL += "  ORDER by kc_ymd DESC LIMIT 1"
        Else
            SQL += "  ORDER by kc_ymd"
        End If
        Dim Reader As MySqlDataReader = My_Reader(myCon, SQL, WSREC.DBDir)
        Dim I As Integer
        Using Reader
            While (Reader.Read())
                PatientList = New List(Of String)
                PatientList.Add(Reader("kc_ymd"))
                If Not HeightItem = "" Then
                    PatientList.Add(Reader("kc_" & HeightItem))
                Else
                    PatientList.Add("")
                End If
                If Not WeightItem = "" Then PatientList.Add(Reader("kc_" & WeightItem)) Else PatientList.Add("")
                If Not HeadItem = "" Then PatientList.Add(Reader("kc_" & HeadItem)) Else PatientList.Add("")
                ' The counter starts at 0, so the keys match list positions. Callers reach the
                ' first and last records through PDic(0) and PDic(Count − 1).
                _DicList.Add(I, PatientList)
                I += 1
            End While
        End Using
        Return _DicList
    End Function

    ''' <summary>
    ''' Gubun "0" returns the latest height as text. Any other value returns the heights of the
    ''' first and last visits that have a height, joined as "min/max".
    ''' </summary>
    Public Function RecordRangeWeight(Chart As String, Gubun As String) As String Implements IChildGrowthGraph.RecordRangeWeight

        Dim PDic As New Dictionary(Of Integer, List(Of String))
        If Gubun = "0" Then
            Dim PatientList As New List(Of String)
            Dim Wm As New WjModel

            Wm = WjData.GetModel(Chart, " * ", Nothing, False)
            PDic = PatientData(Chart, "0")
            If PDic.Count = 0 Then
                Return Nothing
            End If

            ' The round trip through CDbl normalises the number's text, so "82.50" is returned as
            ' "82.5".
            Return CStr(CDbl(PDic(0)(1)))
        Else
            Dim PatientList As New List(Of String)
            Dim Wm As New WjModel

            Wm = WjData.GetModel(Chart, " * ", Nothing, False)
            PDic = PatientData(Chart, "1")
            If PDic.Count = 0 Then
                ' No records returns "" here, while mode "0" returns Nothing.
                Return ""
            End If

            ' Returns the first and last stored heights by date, not the minimum and maximum, e.g.
            ' "80/95"; visits without a height are passed over.
            PatientList = PDic.Values.First(Function(p) p(1) <> "")
            Dim PatientList1 As List(Of String) = PDic.Values.Last(Function(p) p(1) <> "")
            Dim MinRange As Double = PatientList(1)
            Dim MaxRange As Double = PatientList1(1)


            Return MinRange & "/" & MaxRange

        End If

    End Function

    ''' <summary>
    ''' Gubun "0" returns, for the latest record, the age in months when GraphGubun is "0" and the
    ''' height text otherwise. Any other Gubun returns the ages of the first and last records as
    ''' "first/last".
    ''' </summary>
    Public Function RecordRange(Chart As String, Gubun As String, Optional GraphGubun As String = "0") As String Implements IChildGrowthGraph.RecordRange

        Dim PDic As New Dictionary(Of Integer, List(Of String))
        If Gubun = "0" Then
            Dim PatientList As New List(Of String)
            Dim Wm As New WjModel

            Wm = WjData.GetModel(Chart, " * ", Nothing, False)
            PDic = PatientData(Chart, "0")
            If PDic.Count = 0 Then
                Return Nothing
            End If
            PatientList = PDic(0)
            If GraphGubun = "0" Then
                Dim NowAge() As String = Split(modCommon.AgeCalculate(Replace(PatientList(0), "-", ""), Wm.birthday), " ")
                Dim AgeY As String = NowAge(0)
                Dim AgeM As String = NowAge(1)
                Dim AgeAll As Double = (Val(AgeY) * 12) + Val(NowAge(1))
                ' The Double age is returned as text, so 30 months becomes "30".
                Return AgeAll
            End If
            Return PatientList(1)
        Else
            Dim PatientList As New List(Of String)
            Dim Wm As New WjModel

            Wm = WjData.GetModel(Chart, " * ", Nothing, False)
            PDic = PatientData(Chart, "1")
            If PDic.Count = 0 Then
                Return Nothing
            End If
            PatientList = PDic(0)
            ' Uses the oldest and newest records by date whether or not they hold measurements.
            ' For example, visits at 12 and 30 months give "12/30".
            Dim PatientList1 As List(Of String) = PDic(PDic.Count - 1)
            Dim NowAge() As String = Split(modCommon.AgeCalculate(Replace(PatientList(0), "-", ""), Wm.birthday), " ")
            Dim AgeY As String = NowAge(0)
            Dim AgeM As String = NowAge(1)
            Dim AgeAll As Double = (Val(AgeY) * 12) + Val(NowAge(1))

            Dim NowAge1() As String = Split(modCommon.AgeCalculate(Replace(PatientList1(0), "-", ""), Wm.birthday), " ")
            Dim AgeY1 As String = NowAge1(0)
            Dim AgeM1 As String = NowAge1(1)
            Dim AgeAll1 As Double = (Val(AgeY1) * 12) + Val(NowAge1(1))

            Return AgeAll & "/" & AgeAll1
        End If
    End Function

    ''' <summary>
    ''' Reads the values of the age group (3, 4 or 5) for the sex; Sage and Eage are not applied.
    ''' Callers use only the row count.
    ''' </summary>
    Private Function DataOfValue1(AgeGub As String, Gender As String, Optional Sage As Double = 0.0, Optional Eage As Double = 0.0) As List(Of Double)
        Dim YList As New List(Of Double)
        Dim WhereGubun As String = ""
        Dim SafeGender As String = MySqlHelper.EscapeString(If(Gender, ""))
        WhereGubun = $" SELECT grow_value1 FROM growthtable WHERE grow_gubun = '{AgeGub}'
             And grow_sex = '{SafeGender}' "
        Dim ReadTable As DataTable = My_SELECT(myCon, WhereGubun, WSREC.DBDir)
        If Not ReadTable.Rows.Count = 0 Then
            For Each Row As DataRow In ReadTable.Rows
                YList.Add(Row("grow_value1"))
            Next
        End If
        ' An empty list makes the category loop in GraphWeightByHeight run to an end below its
        ' start, so no height categories are made.
        Return YList
    End Function

    ''' <summary>
    ''' Loads the reference rows for one group and sex into thirteen lists keyed "1P" to "99P", each
    ''' in the order the rows come back. Groups "3", "4" and "5" filter on grow_value1 and all
    ''' others on grow_value2; no filter is applied unless Eage &gt; 0.
    ''' </summary>
    Private Function DataOfGrowth(Gubun As String, Gender As String, Optional Sage As Double = 0.0, Optional Eage As Double = 0.0) As Dictionary(Of String, List(Of Double)) Implements IChildGrowthGraph.DataOfGrowth
        'Gubun : 성장 종류 및 나이그룹
        'Gender : 성별
        'Sage : 시작기준(만 몇 개월 이상 ) 기본 2세(24개월)
        'Eage : 끝나는 Gubun 기준
        Dim WhereGubun As String = ""

        Dim List1th As New List(Of Double)
        Dim List3th As New List(Of Double)
        Dim List5th As New List(Of Double)
        Dim List10th As New List(Of Double)
        Dim List15th As New List(Of Double)
        Dim List25th As New List(Of Double)
        Dim List50th As New List(Of Double)
        Dim List75th As New List(Of Double)
        Dim List85th As New List(Of Double)
        Dim List90th As New List(Of Double)
        Dim List95th As New List(Of Double)
        Dim List97th As New List(Of Double)
        Dim List99th As New List(Of Double)
        Dim GrowthDic As New Dictionary(Of String, List(Of Double))

        Dim SafeGubun As String = MySqlHelper.EscapeString(If(Gubun, ""))
        Dim SafeGender As String = MySqlHelper.EscapeString(If(Gender, ""))
        WhereGubun = $" SELECT * FROM growthtable WHERE grow_gubun = '{SafeGubun}'
             And grow_sex = '{SafeGender}'"

        '값은 그룹마다 다른 기준점(value1 or 2)에서 시작
        If Gubun = "3" Or Gubun = "4" Or Gubun = "5" Then 'value1
            ' For example, Sage 45 and Eage 80 keep rows with grow_value1 from 45 to 80 inclusive.
            ' Sage 0 with a positive Eage starts from 0.
            If Eage > 0 Then WhereGubun += $" And (grow_value1 >= {Sage} And grow_value1 <= {Eage}) "
        Else
            If Eage > 0 Then WhereGubun += $" And (grow_value2 >= {Sage} And grow_value2 <= {Eage}) "
        End If
        Dim ReadTable As DataTable = My_SELECT(myCon, WhereGubun, WSREC.DBDir)
        ' Every list is filled from the same table in the same order, so position i across all
        ' thirteen lists is one reference row. Callers build their categories from these counts
        ' and rely on that alignment.
        If Not ReadTable.Rows.Count = 0 Then
            For Each Row As DataRow In ReadTable.Rows
                List1th.Add(Row("grow_1st"))
            Next
            GrowthDic.Add("1P", List1th)
            For Each Row As DataRow In ReadTable.Rows
                List3th.Add(Row("grow_3rd"))
            Next
            GrowthDic.Add("3P", List3th)
            For Each Row As DataRow In ReadTable.Rows
                List5th.Add(Row("grow_5th"))
            Next
            GrowthDic.Add("5P", List5th)
            For Each Row As DataRow In ReadTable.Rows
                List10th.Add(Row("grow_10th"))
            Next
            GrowthDic.Add("10P", List10th)
            For Each Row As DataRow In ReadTable.Rows
                List15th.Add(Row("grow_15th"))
            Next
            GrowthDic.Add("15P", List15th)
            For Each Row As DataRow In ReadTable.Rows
                List25th.Add(Row("grow_25th"))
            Next
            GrowthDic.Add("25P", List25th)
            For Each Row As DataRow In ReadTable.Rows
                List50th.Add(Row("grow_50th"))
            Next
            GrowthDic.Add("50P", List50th)
            For Each Row As DataRow In ReadTable.Rows
                List75th.Add(Row("grow_75th"))
            Next
            GrowthDic.Add("75P", List75th)
            For Each Row As DataRow In ReadTable.Rows
                List85th.Add(Row("grow_85th"))
            Next
            GrowthDic.Add("85P", List85th)
            For Each Row As DataRow In ReadTable.Rows
                List90th.Add(Row("grow_90th"))
            Next
            GrowthDic.Add("90P", List90th)
            For Each Row As DataRow In ReadTable.Rows
                List95th.Add(Row("grow_95th"))
            Next
            GrowthDic.Add("95P", List95th)
            For Each Row As DataRow In ReadTable.Rows
                List97th.Add(Row("grow_97th"))
            Next
            GrowthDic.Add("97P", List97th)
            For Each Row As DataRow In ReadTable.Rows
                List99th.Add(Row("grow_99th"))
            Next
            GrowthDic.Add("99P", List99th)
            Return GrowthDic
        Else
            ' When no rows match, Nothing is returned instead of an empty dictionary.
            Return Nothing
        End If
    End Function
End Class
