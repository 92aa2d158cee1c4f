Imports pelnodexCalculateStructure.clsCalculateStructure
Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon

Partial Public Class JinModule
    Inherits JinModuleInfo
    Implements IDisposable

    Partial Public Class DeleteLib
        Inherits JinModuleInfo
        ''' <summary>
        ''' OneDay and AllDay name the two delete scopes: one visit day, or every day of the month,
        ''' which WolDelete deletes one day at a time.
        ''' </summary>
        Public Enum Kind
            OneDay
            AllDay
        End Enum
    End Class

    ''' <summary>
    ''' Saves notes for the current visit and carries out the steps that turn an outpatient visit
    ''' into an inpatient one. Every method reads the visit from JR.
    ''' </summary>
    Public Class SaveLib
        Inherits JinModuleInfo
        Public Sub New(publicMain As Object)
            MyBase.New(publicMain)
        End Sub

        ''' <summary>
        ''' Jujung stores the text with index "0" and WardMemo with index "1". Both go through the
        ''' same SaveSjc insert and differ only in that index.
        ''' </summary>
        Public Function Jujung(ByVal text As String, ByVal rtf As String)
            Return SaveSjc("0", text, rtf)
        End Function

        Public Function WardMemo(ByVal text As String, ByVal rtf As String)
            Return SaveSjc("1", text, rtf)
        End Function

        ''' <summary>
        ''' Builds one SjcModel for the visit's chart and returns whatever SjcData.Insert gives
        ''' back. HanBang is passed on with it. With no As clause, the three functions are typed
        ''' Object.
        ''' </summary>
        Public Function SaveSjc(ByVal index As String, ByVal text As String, ByVal rtf As String)
            Dim model As New SjcModel With {
                .index = index,
                .chart = JR.Chart,
                .jc = text,
                .rtf = rtf
            }
            Return SjcData.Insert(model, HanBang)
        End Function

        ''' <summary>
        ''' Resolves the admission time in this order: the first jd_time of this chart, day,
        ''' insurance type and doctor room; then JR.Time; then the current HHmm. If an open
        ''' admission exists, its own it_ibtime wins. With no open admission, nothing is written.
        ''' </summary>
        Public Sub ItSave(ByVal Ymd As String, ByVal Chojae As String)
            Dim jdList = JdData.GetList("jd_time", Nothing, JR.Chart, Ymd, JR.Yuhyung, JR.Jinchal, Nothing)
            Dim STR_IBTIME As String = If(jdList.Count = 0, "", jdList(0).time)
            If Trim(STR_IBTIME) = "" Then
                STR_IBTIME = If(JR.Time = "", Format(Date.Now, "HHmm"), JR.Time)
            End If
            ' An open admission is one with an empty it_teymd whose it_ibymd is on or before Ymd.
            Dim ItM = ItData.GetModel("it_ibymd, it_ibtime, it_ibload, it_doload", $"AND it_chart = '{JR.Chart}' AND it_ibymd <= '{Ymd}' AND it_teymd = ''")

            ' An auto above 0 is taken to mean such an admission row was found.
            If ItM.auto > 0 Then
                If ItM.ibtime <> "" Then STR_IBTIME = ItM.ibtime
                ' An empty it_ibload defaults by the user's department: Bu "10" gives "2", any
                ' other gives "1". An empty it_doload becomes "3". Stored values are kept as they
                ' are.
                Dim STR_IBLOAD = If(ItM.ibload = "", If(Trim(mUsrR.Bu) = "10", "2", "1"), ItM.ibload)
                Dim STR_DOLOAD = If(ItM.doload = "", "3", ItM.doload)
                ' The update is keyed on chart and the found admission date only. Every it row of
                ' that chart with that ibymd is therefore updated.
                Dim SqlErr = $"
UPDATE it SET 
  it_ibtime = '{STR_IBTIME}'
, it_chojae = '{Chojae}'
, it_ibload = '{STR_IBLOAD}'
, it_doload = '{STR_DOLOAD}'
WHERE it_chart = '{JR.Chart}'
AND it_ibymd = '{ItM.ibymd}'"
                My_EXECUTE(myCon, SqlErr, WSREC.DBDir)
            End If
        End Sub

        ''' <summary>
        ''' Writes the day's jsd row (gubun "1") only when no ich coverage row covers the visit. A
        ''' covering row has the visit's insurance type, no ch_jabo of "2", and either ch_gubun "0"
        ''' already started or a start/end range around the day. When such a row exists, nothing is
        ''' written.
        ''' </summary>
        Public Sub JsdSave()
            Dim SqlErr = $"
SELECT it_chart FROM it, ich
WHERE it_auto = ch_itauto
AND it_chart = '{JR.Chart}' 
AND it_ibymd <= '{JR.Ymd}' 
AND ch_yuhyung = '{JR.Yuhyung}' 
AND ((ch_gubun = '0' AND ch_startymd <= '{JR.Ymd}') 
      OR (ch_startymd <= '{JR.Ymd}' AND ch_endymd >= '{JR.Ymd}' )
    ) 
AND ch_jabo <> '2' 
ORDER BY ch_startymd DESC "
            Dim Dt = My_SELECT(myCon, SqlErr, WSREC.DBDir)
            If Dt.Rows.Count = 0 Then
                Dim SJsdTime = Format(Now, "HHmmss")
                ' With an empty chart, no row is written even when nothing matched.
                If JR.Chart <> "" Then
                    ' Clears any earlier gubun "1" row of this patient for the day, whatever its
                    ' other columns are. This way, the REPLACE that follows leaves just this
                    ' visit's row.
                    SqlErr = $"
DELETE FROM jsd 
WHERE jsd_saup = '{JR.Saup}' 
AND jsd_ymd = '{JR.Ymd}'
AND jsd_gubun = '1' 
AND jsd_chart = '{JR.Chart}' "
                    My_EXECUTE(myCon, SqlErr, WSREC.DBDir)

                    ' jsd_chk starts at "0". The time carries seconds (HHmmss). jsd_jumin and the
                    ' three etc columns are left empty.
                    SqlErr = $"
REPLACE INTO jsd (
  jsd_saup, jsd_ymd, jsd_gubun, jsd_chk, jsd_time, jsd_chart,
  jsd_yuhyung, jsd_jongbl, jsd_jinchal, jsd_suname, jsd_jumin,
  jsd_sex, jsd_nai, jsd_etc1, jsd_etc2, jsd_etc3 
) VALUES ( 
  '{SqlText(JR.Saup)}', '{SqlText(JR.Ymd)}', '1', '0', '{SJsdTime}', '{SqlText(JR.Chart)}',
  '{SqlText(JR.Yuhyung)}', '{SqlText(JN.Jongbl)}', '{SqlText(JR.Jinchal)}',  '{SqlText(JR.Suname)}', '',
  '{SqlText(JR.Sex)}', '{SqlText(JR.Age)}', '', '', '' 
) "
                    My_EXECUTE(myCon, SqlErr, WSREC.DBDir)
                End If
            End If
            ' Disposed on both paths, matched or not.
            Dt.Dispose()
        End Sub

        ''' <summary>
        ''' Uses the year table named sn plus the first four characters of the yyyyMMdd Ymd.
        ''' Counting first and updating with the same filter means nothing runs when no outpatient
        ''' payment of this patient, insurance type, doctor room and day exists.
        ''' </summary>
        Public Sub SunapSave(ByVal Ymd As String)
            Dim TableName As String = $"sn{Mid(Ymd, 1, 4)}"
            ' sn_sunapgu < '5' is a string compare. "3" or "4" pass; "5" to "9" do not.
            Dim SunapCount = SnData.GetList(TableName, "1", $"AND sn_saup = '{JR.Saup}' 
                          AND sn_weibgu = '2' 
                          AND sn_chart = '{JR.Chart}' 
                          AND sn_yuhyung = '{JR.Yuhyung}'
                          AND sn_jinchal = '{JR.Jinchal}' 
                          AND sn_jymd = '{Ymd}' 
                          AND sn_sunapgu < '5' ").Count
            If SunapCount > 0 Then
                ' Matching outpatient payments become inpatient ("1") with sunapgu "3". As a
                ' result, a second call finds nothing left to change.
                Dim SqlErr = $"
UPDATE {TableName} SET 
  sn_weibgu = '1'
, sn_sunapgu = '3' 
WHERE sn_saup = '{JR.Saup}'
AND sn_weibgu = '2' 
AND sn_chart = '{JR.Chart}'
AND sn_yuhyung = '{JR.Yuhyung}'
AND sn_jinchal = '{JR.Jinchal}' 
AND sn_jymd = '{Ymd}' 
AND sn_sunapgu < '5' "
                My_EXECUTE(myCon, SqlErr, WSREC.DBDir)
            End If

        End Sub

        ''' <summary>
        ''' Moves the day's outpatient progress notes to the visit's current Weibgu. Notes already
        ''' under another Weibgu are untouched.
        ''' </summary>
        Public Sub ProgressReSave()
            Dim PJinchal = JR.Jinchal
            ' The local PJinchal shadows the inherited member, so Me.PJinchal reads the member.
            ' The member is used only when Setup229 is not Y, PassYn is set and the member is not
            ' blank. Otherwise, the visit's own doctor room is used.
            If UCase(WSREC.Setup229) <> "Y" And WSREC.PassYn And Trim(Me.PJinchal) <> "" Then PJinchal = Me.PJinchal
            Dim SqlErr = $"
UPDATE progressnote SET 
  prog_weibgu = '{JR.Weibgu}' 
WHERE prog_saup = '{JR.Saup}' 
AND prog_weibgu = '2' 
AND prog_chart = '{JR.Chart}' 
AND prog_yuhyung = '{JR.Yuhyung}' 
AND prog_jinchal = '{PJinchal}' 
AND prog_ymd = '{JR.Ymd}' "
            My_EXECUTE(myCon, SqlErr, WSREC.DBDir)
        End Sub

        ' 입원으로저장: the medical-benefit check and the order grid's conversion, then the screen's own save (save), and
        ' after it the admission, the day's list, the payments and the progress notes; False when a step stops it.
        Public Function IbwonSave(ymd As String, save As Func(Of Boolean)) As Boolean
            ' A No here stops everything before the grid or any table is touched.
            If Not IbwonSave_CheckMedicalBenefit() Then Return False
            ' This must run before save(), so that the rows marked for conversion are the ones
            ' that get saved.
            IbwonSave_SetSpread(IbwonSave_GetInOut())
            ' The follow-up writes run only after the screen's save succeeds. They run in this
            ' order: admission with chojae "1", day list, payments, progress notes.
            If Not save() Then Return False
            ItSave(ymd, "1")
            JsdSave()
            SunapSave(ymd)
            ProgressReSave()
            Return True
        End Function

        ''' <summary>
        ''' The question is asked only when CareR.Gubun is "1". Any answer but No lets the save go
        ''' on.
        ''' </summary>
        Public Function IbwonSave_CheckMedicalBenefit() As Boolean
            If Trim(CareR.Gubun) = "1" Then
                If Msg("의료급여 승인내역이 존재합니다.!!" & vbCrLf & "그래도 계속하시겠습니까?",
                       MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then
                    Return False

                End If
            End If
            Return True
        End Function

        ''' <summary>
        ''' Returns True only when the visit has Jr10 "1" with Cherbang "Y" and the user answers
        ''' Yes. Every other case returns False.
        ''' </summary>
        Public Function IbwonSave_GetInOut() As Boolean
            If Trim(JR.Jr10) = "1" And UCase(JR.Cherbang) = "Y" Then
                If Msg("원외처방이 존재합니다.!!" & vbCrLf & "원내처방으로 변환하시겠습니까?",
                           MessageBoxButtons.YesNo, 1, "") = DialogResult.Yes Then
                    Return True
                Else
                    Return False
                End If
            End If
            Return False
        End Function

        ''' <summary>
        ''' Walks rows 0 through the last row holding data. Any row with a positive 번호 and an empty
        ''' 예 gets 예 "*" and 번호 0, and 전송 "Y" when 부서 is "01". For a Jr10 "1" visit, this happens
        ''' only when inOut is True; otherwise it always happens. For example, 번호 5, empty 예, 부서
        ''' "01" becomes "*", 0, "Y". A row already marked is skipped, so a second pass changes
        ''' nothing.
        ''' </summary>
        Public Sub IbwonSave_SetSpread(ByVal inOut As Boolean)
            With FrmPrescription.sprCb.Sheets("진료내역")
                For i = 0 To .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                    Dim STR_ARROW As String = Trim(.Cells(i, .Columns("예").Index).Value)        '처방명
                    ' A non-numeric 번호 counts as 0, so that row is never converted.
                    Dim STR_IDX As Integer = If(IsNumeric(.Cells(i, .Columns("번호").Index).Value), .Cells(i, .Columns("번호").Index).Value, 0)        '인덱스
                    Dim threes As String = Trim(.Cells(i, .Columns("부서").Index).Value)      '처방부서
                    If Trim(JR.Jr10) = "1" Then
                        If (STR_IDX > 0) And Trim(STR_ARROW) = "" Then
                            If inOut = True Then
                                .Cells(i, .Columns("예").Index).Value = "*"
                                .Cells(i, .Columns("번호").Index).Value = 0
                                If Trim(threes) = "01" Then .Cells(i, .Columns("전송").Index).Value = "Y"
                            End If
                        End If
                    Else
                        If (STR_IDX > 0) And Trim(STR_ARROW) = "" Then
                            .Cells(i, .Columns("예").Index).Value = "*"
                            .Cells(i, .Columns("번호").Index).Value = 0
                            If Trim(threes) = "01" Then .Cells(i, .Columns("전송").Index).Value = "Y"
                        End If
                    End If
                Next i
            End With
        End Sub
    End Class

    ''' <summary>
    ''' Decides whether, and to which day, a re-save moves on after saving.
    ''' </summary>
    Public Class ReSaveLib
        Inherits JinModuleInfo
        Public Sub New(publicMain As Object)
            MyBase.New(publicMain)
        End Sub

        ''' <summary>
        ''' Returns False only when all four hold: not inpatient; not an outpatient with Prop외래재저장리뷰
        ''' set; a screen not ending in 처방등록; and JinSu set. Any other combination returns True.
        ''' </summary>
        Public Function GetReLoading(ByVal setting As JinchalSetting) As Boolean
            If WeIbGu <> "1" AndAlso Not (WeIbGu = "2" AndAlso setting.Prop외래재저장리뷰) AndAlso Right(PgName, 4) <> "처방등록" AndAlso JinSu Then
                Return False
            End If
            Return True
        End Function

        ''' <summary>
        ''' With prop저장시현재일 set, the answer is today in yyyyMMdd. Otherwise, inpatients move to the
        ''' next day except on a consultation-room screen whose button text is not "Next".
        ''' Outpatients move only on 처방등록 screens. jinchal can come back changed through
        ''' WereNextYmd.
        ''' </summary>
        Public Function GetNextYmd(ByVal ymd As String, ByRef jinchal As String, ByVal reSaveButtonText As String, ByVal setting As JinchalSetting) As String
            If setting.prop저장시현재일 Then
                Return DateTime.Now.ToString("yyyyMMdd")
            Else
                If WeIbGu = "1" Then
                    ' The empty branch falls through to returning ymd unchanged.
                    If reSaveButtonText <> "Next" AndAlso Right(PgName, 3) = "진료실" Then
                    Else
                        Return nextYmdSeek(ymd, jinchal)
                    End If
                Else
                    If Right(PgName, 4) = "처방등록" Then
                        Return nextYmdSeek(ymd, jinchal)
                    End If
                End If
                Return ymd
            End If

        End Function

        ''' <summary>
        ''' On an outpatient 처방등록 screen, the next visit day is looked up. Everywhere else, the
        ''' answer is simply the calendar day after Ymd.
        ''' </summary>
        Private Function nextYmdSeek(ByVal Ymd As String, ByRef Jinchal As String) As String
            Dim NextYmd As String
            If WeIbGu = "2" AndAlso Right(PgName, 4) = "처방등록" Then
                NextYmd = WereNextYmd(Ymd, Jinchal)
            Else
                Dim sjsd_date = getDate(Ymd, Date.MinValue)
                NextYmd = sjsd_date.AddDays(1).ToString("yyyyMMdd")
                ' The question comes only for an admission with a discharge day, It.Gubun "2", and
                ' a next day past that discharge. A No keeps the current day.
                If Trim(It.Teymd) <> "" And Trim(It.Gubun) = "2" And Trim(It.Teymd) < Trim(NextYmd) Then
                    ' Val turns the yyyyMMdd discharge day into a number, which the 0000년 00월 00일
                    ' pattern splits into year, month and day digits.
                    If Msg($"차트번호 {JR.Chart}번 {Wj.Suname}님의 퇴원일자는 {Val(It.Teymd):0000년 00월 00일} 입니다.!!! {vbCrLf}그래도 계속 입력하시겠습니까?",
                           MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then
                        Return Trim(Ymd)
                    End If
                End If
            End If
            Return Trim(NextYmd)
        End Function

        ''' <summary>
        ''' Searches only the month table of Ymd (JRTABLE plus yyyyMM) in the saup's database. A
        ''' later visit in the next month is therefore not found. When none is found, the message
        ''' shows and both Ymd and Jinchal come back unchanged.
        ''' </summary>
        Private Function WereNextYmd(ByVal Ymd As String, ByRef Jinchal As String) As String
            Dim NextYmd As String = Ymd
            Dim SqlErr As String

            SqlErr = $"
            SELECT jr_ymd, jr_jinchal FROM {JRTABLE & Mid(Ymd, 1, 6)} 
            WHERE jr_saup = '{JR.Saup}' 
            AND jr_weibgu = '{JR.Weibgu}' 
            AND jr_chart = '{JR.Chart}' 
            AND jr_yuhyung = '{JR.Yuhyung}' 
            AND jr_ymd > '{Ymd}' 
            AND jr_dc <> '1' 
            ORDER BY jr_ymd, jr_jinchal "

            Dim Dt = My_SELECT(myCon, SqlErr, Me.DBName & JR.Saup)

            If Dt.Rows.Count = 0 Then
                Msg("더이상 " & JR.Suname & "(" & JR.Chart & ")님의 " & Format(myVal(Left(Ymd, 6)), "0000년 00월") & "진료내역이 없습니다.!!", MessageBoxButtons.OK, 1, "")
            Else
                ' The rows are ordered by day, then doctor room, so row 0 is the earliest later
                ' day.
                NextYmd = Trim(Dt.Rows(0)("jr_ymd") & "")

                Dim JinList As New List(Of String)
                For Each row In Dt.Select($"jr_ymd = '{NextYmd}'")
                    Dim Jin = Trim(row("jr_jinchal") & "")
                    JinList.Add(Jin)
                Next

                ' The current doctor room is kept if it has a visit that day. Otherwise, the first
                ' room in sort order is taken. JinList cannot be empty, since NextYmd came from a
                ' row.
                If Not JinList.Contains(Jinchal) Then
                    Jinchal = JinList(0)
                End If
            End If
            Dt.Dispose()

            Return NextYmd

        End Function
    End Class

    ''' <summary>
    ''' Loads the chosen panel of the consultation screen for the current visit. Each Kind maps to
    ''' one form's setup and search.
    ''' </summary>
    Public Class UserControlLib
        Inherits JinModuleInfo
        ''' <summary>
        ''' The values run 0 to 10 from 진료이미지 to 투석실경과기록, with 인슐린 at 7. 약수가 restarts at 51, so 분류별
        ''' through 증상 are 52 to 55.
        ''' </summary>
        Public Enum Kind
            진료이미지
            VitalSign
            간호기록
            간호및처치
            임상관찰기록지
            PT경과기록
            IOSheet
            인슐린
            경과기록
            의사지시기록
            투석실경과기록

            약수가 = 51
            분류별
            상병별
            묶음별
            증상
        End Enum
        Public Sub New(publicMain As Object)
            MyBase.New(publicMain)
        End Sub

        Public Sub DataLoad(ByVal kind As Kind)
            Select Case kind
                Case Kind.진료이미지 : DataLoad_진료이미지()
                Case Kind.VitalSign : DataLoad_VitalSign()
                Case Kind.간호기록 : DataLoad_간호기록()
                Case Kind.간호및처치 : DataLoad_간호및처치()
                Case Kind.임상관찰기록지 : DataLoad_임상관찰기록지()
                Case Kind.PT경과기록 : DataLoad_PT경과기록()
                Case Kind.IOSheet : DataLoad_IOSheet()
                Case Kind.경과기록 : DataLoad_경과기록()
                Case Kind.의사지시기록 : DataLoad_의사지시기록()

                Case Kind.약수가 : DataLoad_약수가()
                Case Kind.분류별 : DataLoad_분류별()
                Case Kind.상병별 : DataLoad_상병별()
                Case Kind.묶음별 : DataLoad_묶음별()
                Case Kind.증상 : DataLoad_증상()

                Case Kind.투석실경과기록 : DataLoad_투석실경과기록()
                ' 인슐린 loads nothing, and neither does any value without a case.
                Case Kind.인슐린

            End Select
        End Sub

        Private Sub DataLoad_진료이미지()
            ' notShow True keeps ChartFormShow from opening the chart window; the False converts
            ' to a ctAuto of 0. When it reports the EMR form list as shown, the image panel is
            ' disabled and not loaded.
            If New JinModule.FormsLib(publicMain).ChartFormShow(True, False) Then
                FrmJinryoImage.Enabled = False
                Exit Sub
            End If

            ' The chart image directory for the saup and day is made before the images are loaded.
            Call MakeDir_ChartImage(JR.Saup, JR.Ymd)

            FrmJinryoImage.Enabled = True
            FrmJinryoImage.ImageLoad(JR.Ymd, True)
            FrmJinryoImage.mCancel(True)
        End Sub

        Private Sub DataLoad_경과기록()
            FrmElapsedRecord.Environment_Setting()
            FrmElapsedRecord.mSearch("A")
        End Sub

        Private Sub DataLoad_의사지시기록()
            FrmDoctorRecord.Environment_Setting()
            FrmDoctorRecord.mSearch("B")
        End Sub

        Private Sub DataLoad_간호기록()
            FrmNurseRecord.SetData(mUsrR, JR.Chart, JR.Ymd, WeIbGu)
            FrmNurseRecord.MSearch()
        End Sub

        Private Sub DataLoad_VitalSign()
            FrmVital.Environment_Setting(mUsrR, EMRSIGN, EMRSignAuto, JR.Saup, JR.Ymd, JR.Chart, JR.Suname, JR.Yuhyung, JR.Jinchal, It.It10, It.Bscode, JR.Age, JR.Sex,
                                         PgName)
            FrmVital.History(JR.Ymd, False)
        End Sub

        Private Sub DataLoad_간호및처치()
            FrmTreatment.Environment_Setting()
            FrmTreatment.mSearch()
        End Sub

        Public Sub DataLoad_임상관찰기록지()
            FrmTPR.Environment_Setting()
            FrmTPR.mSearch()
        End Sub

        Public Sub DataLoad_IOSheet()
            FrmIOSheet.Environment_Setting(mUsrR, JR.Saup, JR.Ymd, JR.Chart, JR.Suname, JR.Yuhyung, JR.Jinchal, It.It10, It.Bscode, JR.Age, JR.Sex, PgName)
            FrmIOSheet.IOSheetLoad_History("", False)
        End Sub

        Public Sub DataLoad_PT경과기록()
            FrmPTresult.Environment_Setting()
            FrmPTresult.mSearch()
        End Sub

        Public Sub DataLoad_약수가()
            FrmYsCode.mUsrR = mUsrR
            FrmYsCode.Hanbang = HanBang
            FrmYsCode.Weibgu = JR.Weibgu
            FrmYsCode.Jinchal = JR.Jinchal
            ' An inpatient's code list uses the admission's It.Chungymd. An outpatient's uses the
            ' visit day.
            If Trim(FrmYsCode.Weibgu) = "1" Then

                FrmYsCode.Ymd = It.Chungymd
            Else
                FrmYsCode.Ymd = JR.Ymd

            End If
            FrmYsCode.PGName = PgName
            FrmYsCode.Saup = JR.Saup

            FrmYsCode.textFocus()
            FrmYsCode.Tab_Click()
        End Sub

        Public Sub DataLoad_분류별()
            ' 분류별 passes "1" and 묶음별 passes "3" to both the setup and the cancel of their forms.
            FrmCodeBR.Environment_Setting("1")
            FrmCodeBR.mCancle("1")
            FrmCodeBR.CodeSearch()
        End Sub

        Public Sub DataLoad_상병별()
            FrmCodeSK.Environment_Setting()
            FrmCodeSK.mCancle()
            FrmCodeSK.CodeSearch()
        End Sub

        Public Sub DataLoad_묶음별()
            FrmCodeMC.Environment_Setting("3")
            FrmCodeMC.mCancle("3")
            FrmCodeMC.CodeSearch()
        End Sub

        Public Sub DataLoad_증상()
            FrmSymptom.ccLoad()
        End Sub

        Public Sub DataLoad_투석실경과기록()
            Call FrmTsProgressNote.ProgressClear()
            Call FrmTsProgressNote.FirstSetting(mUsrR, JR.Saup, JR.Chart, JR.Ymd, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
            ' HanI is the first of 1 to 3 for which GetHanbangBySaup is False; for example, 2
            ' gives "02". If all three are True, HanI stays 0 and "00" is read.
            Dim HanI As Integer
            For i As Integer = 1 To 3
                If Not GetHanbangBySaup(i) Then
                    HanI = i
                    Exit For
                End If
            Next i
            Call FrmTsProgressNote.ProgressRead("0" & CStr(HanI), JR.Chart, JR.Ymd)

        End Sub
    End Class

    ''' <summary>
    ''' Repeats a past record into the current visit, routed by what was picked.
    ''' </summary>
    Public Class RepeatLib
        Inherits JinModuleInfo
        Public Sub New(publicMain As Object)
            MyBase.New(publicMain)
        End Sub

        Public Sub History(ByVal ddR As ddRecord, Optional ByRef Allcancel As Boolean = False, Optional ByVal dd As Boolean = False, Optional ByRef AllYes As Boolean = False)
            Dim Sheetname As String = FrmPrescription.sprCb.ActiveSheet.SheetName

            ' Past records cannot be repeated onto the PRN or 인슐린처방 sheets.
            If Sheetname = "PRN" Or Sheetname = "인슐린처방" Then
                Msg("PRN이나 인슐인처방 상태에서 과거력을 반복할수 없습니다.!!")
                Exit Sub
            End If

            ' The disease tab inserts the past diseases with code "00". A non-"1" cell of Gubun
            ' "C" goes to the disease form's record. Everything else goes to the prescription
            ' grid, which may set Allcancel and AllYes.
            If ddR.SkTabSelected Then
                FrmSkCodes.historySkInsert(ddR.Saup, ddR.Weibgu, JR.Chart, ddR.Yuhyung, ddR.Jinchal, ddR.Ymd, ddR.Chojae, "00", HanBang)
            ElseIf ddR.CellGubun <> "1" And ddR.Gubun = "C" Then
                FrmSkCodes.HistoryRecord(ddR)
            Else
                FrmPrescription.HistoryRecord(ddR, Allcancel, dd, AllYes)
            End If
        End Sub
    End Class

    Partial Public Class SaveRtnLib
        Inherits JinModuleInfo

        Public Sub New(publicMain As Object)
            MyBase.New(publicMain)
        End Sub
        ''' <summary>
        ''' The combo's value is kept only when it matches "1" To "9" or A through I. As a string
        ''' range, text such as "12" falls inside "1" To "9". Empty, "0", "J" or any other value
        ''' becomes "0".
        ''' </summary>
        Public Sub SetJr1(ByVal com_inOut As DevComponents.DotNetBar.Controls.ComboBoxEx, ByRef jr As jrRecord)
            jr.Jr1 = com_inOut.SelectedValue
            Select Case jr.Jr1
                Case "1" To "9", "A", "B", "C", "D", "E", "F", "G", "H", "I"
                Case Else
                    jr.Jr1 = "0"
            End Select
        End Sub
    End Class
End Class
