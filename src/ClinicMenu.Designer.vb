Partial Class ClinicMenu
    Inherits System.Windows.Forms.MenuStrip

    'Windows Form 디자이너를 사용하여 수정할 수 있습니다.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.tsmi기초 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기초_공휴일등록 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기초_약수가등록 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기초_상병등록 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기초_묶음등록 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기초_사업장기호등록 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기초_우편번호등록 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기초_기타코드등록 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기초_분류코드등록 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기초_EDI코드등록 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기초_DRG코드등록 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기초_의뢰기관등록 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기초_병원관련등록 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기초_증상등록 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기초_식이기초등록 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기초_의사등록 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기초_병실등록 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타업무 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타업무_위탁검사접수 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타업무_위탁검사결과조회 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmi기타업무_처방일괄입력 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타업무_버발오더일괄확인 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타업무_장기요양점검표일괄확인 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타업무_오더일자별리스트 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타업무_오더월별리스트 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타업무_병실현황판 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타업무_일자별물리치료스케줄 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타업무_환자별물리치료스케줄현황 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmi기타업무_특정처방조회 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타업무_환자체크리스트 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmi기타업무_의료급여진료확인리스트 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타업무_방사선판독점검리스트 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타업무_현금영수증승인리스트 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타업무_발병일자리스트 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmi기타업무_DUR사유리스트 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타업무_DUR조제점검 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmi기타업무_전동전실리스트 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타업무_전과리스트 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타업무_특정기호환자리스트 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타업무_환자별특정기호체크리스트 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타업무_명세서참고사항일괄입력 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타업무_Kardex = New System.Windows.Forms.ToolStripMenuItem()
        Me.tss기타업무_추나요법관리시스템 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmi기타업무_추나요법관리시스템 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타업무_첩약관리시스템 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타업무_첩약관리시스템_첩약내역조회 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타업무_첩약관리시스템_첩약내역등록 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타업무_첩약관리시스템_첩약관리시스템 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타업무_첩약관리시스템_첩약동의서 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타업무_첩약관리시스템_첩약동의리스트 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tss기타업무_마약류투약내역 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmi기타업무_마약류투약내역조회약품리스트 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi접수 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi접수_접수 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmi접수_인적사항조회 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi접수_입퇴원조회 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi접수_접수대기출력 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi접수_가족조회 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmi접수_예약대기자 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmi접수_환자분류리스트 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi지원 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi지원_병동등록 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi지원_입퇴원등록 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi지원_장기요양점검표 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi지원_DRG점검표 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmi지원_예약 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi지원_물리치료스케줄현황 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi지원_물리치료스케줄데이터체크 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmi지원_약국 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi지원_주사실 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi지원_검사실 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi지원_물리치료실 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi지원_방사선실 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi지원_방사선판독실 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi지원_수술실 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi지원_투석실 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi지원_탕제실 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi지원_한방물리치료실 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi지원_한방검사실 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi지원_침구실 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi지원_영양실 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi지원_검안실 = New System.Windows.Forms.ToolStripMenuItem()
        Me.sep지원_AIVIS = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmi지원_AIVIS연동 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi지원_AIVIS안구이미지 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmi지원_지원실결과리스트 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi지원_지원실별집계 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi서식 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi정신과 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi정신과_집단정신치료역동상호작용적 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi정신과_집단정신치료지지표현적 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi정신과_작업및오락요법기록지 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi정신과_집단정신치료정신치료극 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi정신과_인지행동치료_집단 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi정신과_정신의학적재활요법 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmi정신과_개인정신치료I = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi정신과_개인정신치료II = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi정신과_개인정신치료III = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi정신과_개인정신치료IV = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi정신과_개인정신치료V = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmi정신과_개인정신치료기록일괄확인 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi정신과_정신치료일괄서명 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmi정신과_정신치료기록조회 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi정신과_격리강박리스트 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi정신과_정신치료통계 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi정신과_응급치료 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi제증명 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타_이미지 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타_지시오더 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타_지시오더리스트 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타_지시오더일괄종료 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmi기타_DRG분류별상병수술조회 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타_Transfer요청리스트 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타_일자별환자기록지 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타_입원환자복약지도정보 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타_외출외박리스트 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타_치매검사결과리스트 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmi기타_특정질병환자정보조회DUR = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타_환자특정정보기초등록 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmi기타_감염병관리시스템 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타_진료정보교류사업 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타_진료정보교류사업_송수신리스트 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타_진료정보교류사업_동의서작성 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타_진료정보교류사업_철회서작성 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타_진료정보교류사업_진료의뢰서작성 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타_진료정보교류사업_진료회송서작성 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타_진료정보교류사업_진료회신서작성 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타_진료정보교류사업_진료기록요약지작성 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타_건강보험공단연계 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타_건강보험공단연계_일차의료만성질환 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타_건강보험공단연계_일차의료만성질환_환자등록 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타_건강보험공단연계_일차의료만성질환_의원현황조회 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타_건강보험공단연계_일차의료만성질환_개별환자조회 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타_건강보험공단연계_일차의료만성질환_바우처조회및결과등록 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타_건강보험공단연계_일차의료만성질환_바우처청구내역조회 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타_건강보험공단연계_일차의료만성질환_포괄평가케어플랜 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타_건강보험공단연계_일차의료만성질환_교육상담 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타_건강보험공단연계_일차의료만성질환_소그룹교육 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타_건강보험공단연계_일차의료만성질환_환자모니터링 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타_건강보험공단연계_일차의료만성질환_비대면서비스문자상담 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타_건강보험공단연계_일차의료만성질환_비대면서비스전화상담 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타_건강보험공단연계_일차의료만성질환_비대면서비스혈압혈당등록 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타_건강보험공단연계_일차의료만성질환_비대면서비스신체활동 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타_건강보험공단연계_일차의료만성질환_비대면서비스영양식생활 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타_건강보험공단연계_일차의료만성질환_중간점검 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타_건강보험공단연계_일차의료만성질환_청구내역조회 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타_건강보험공단연계_진료지원정보조회 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타_일차의료만성질환 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타_일차의료만성질환_대상자등록 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타_일차의료만성질환_포괄평가계획수립 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타_일차의료만성질환_점검및평가 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타_일차의료만성질환_환자관리 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타_일차의료만성질환_교육상담 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타_일차의료만성질환_모니터링 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi쪽지 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi통계 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi통계_청구상병별통계 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi통계_청구행위별통계 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi통계_청구과목별통계 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi통계_상병별통계 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi통계_약수가통계 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi통계_특정약품소모대장 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi통계_지역별통계 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi통계_연령별통계 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi통계_진료비현황 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi통계_외래진료현황 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi통계_시설기호별통계 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi통계_정신현황조사표 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi통계_수납현황 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi통계_미수금현황 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi통계_수납집계 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi통계_일일진료실적보고서 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi동의서 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctmsTabletCall = New pelnodexControls.ContextMenuTabletPcCall()
        Me.EmrFormContextMenuStrip1 = New pelnodexControls.EMRFormContextMenuStrip()
        Me.tsmiTnote = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타_진료의뢰회송시범사업 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi기타_진료의뢰회송시범사업_송신리스트 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SuspendLayout()
        '
        'tsmi기초
        '
        Me.tsmi기초.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi기초_공휴일등록, Me.tsmi기초_약수가등록, Me.tsmi기초_상병등록, Me.tsmi기초_묶음등록, Me.tsmi기초_사업장기호등록, Me.tsmi기초_우편번호등록, Me.tsmi기초_기타코드등록, Me.tsmi기초_분류코드등록, Me.tsmi기초_EDI코드등록, Me.tsmi기초_DRG코드등록, Me.tsmi기초_의뢰기관등록, Me.tsmi기초_병원관련등록, Me.tsmi기초_증상등록, Me.tsmi기초_식이기초등록, Me.tsmi기초_의사등록, Me.tsmi기초_병실등록})
        Me.tsmi기초.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tsmi기초.ForeColor = System.Drawing.Color.Maroon
        Me.tsmi기초.Name = "tsmi기초"
        Me.tsmi기초.Size = New System.Drawing.Size(26, 30)
        Me.tsmi기초.Text = "기" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "초"
        '
        'tsmi기초_공휴일등록
        '
        Me.tsmi기초_공휴일등록.Name = "tsmi기초_공휴일등록"
        Me.tsmi기초_공휴일등록.Size = New System.Drawing.Size(172, 22)
        Me.tsmi기초_공휴일등록.Text = "공휴일등록"
        '
        'tsmi기초_약수가등록
        '
        Me.tsmi기초_약수가등록.Name = "tsmi기초_약수가등록"
        Me.tsmi기초_약수가등록.Size = New System.Drawing.Size(172, 22)
        Me.tsmi기초_약수가등록.Text = "약수가등록"
        '
        'tsmi기초_상병등록
        '
        Me.tsmi기초_상병등록.Name = "tsmi기초_상병등록"
        Me.tsmi기초_상병등록.Size = New System.Drawing.Size(172, 22)
        Me.tsmi기초_상병등록.Text = "상병등록"
        '
        'tsmi기초_묶음등록
        '
        Me.tsmi기초_묶음등록.Name = "tsmi기초_묶음등록"
        Me.tsmi기초_묶음등록.Size = New System.Drawing.Size(172, 22)
        Me.tsmi기초_묶음등록.Text = "묶음등록"
        '
        'tsmi기초_사업장기호등록
        '
        Me.tsmi기초_사업장기호등록.Name = "tsmi기초_사업장기호등록"
        Me.tsmi기초_사업장기호등록.Size = New System.Drawing.Size(172, 22)
        Me.tsmi기초_사업장기호등록.Text = "사업장기호등록"
        '
        'tsmi기초_우편번호등록
        '
        Me.tsmi기초_우편번호등록.Name = "tsmi기초_우편번호등록"
        Me.tsmi기초_우편번호등록.Size = New System.Drawing.Size(172, 22)
        Me.tsmi기초_우편번호등록.Text = "우편번호등록"
        '
        'tsmi기초_기타코드등록
        '
        Me.tsmi기초_기타코드등록.Name = "tsmi기초_기타코드등록"
        Me.tsmi기초_기타코드등록.Size = New System.Drawing.Size(172, 22)
        Me.tsmi기초_기타코드등록.Text = "기타코드등록"
        '
        'tsmi기초_분류코드등록
        '
        Me.tsmi기초_분류코드등록.Name = "tsmi기초_분류코드등록"
        Me.tsmi기초_분류코드등록.Size = New System.Drawing.Size(172, 22)
        Me.tsmi기초_분류코드등록.Text = "분류코드등록"
        '
        'tsmi기초_EDI코드등록
        '
        Me.tsmi기초_EDI코드등록.Name = "tsmi기초_EDI코드등록"
        Me.tsmi기초_EDI코드등록.Size = New System.Drawing.Size(172, 22)
        Me.tsmi기초_EDI코드등록.Text = "EDI코드등록"
        '
        'tsmi기초_DRG코드등록
        '
        Me.tsmi기초_DRG코드등록.Name = "tsmi기초_DRG코드등록"
        Me.tsmi기초_DRG코드등록.Size = New System.Drawing.Size(172, 22)
        Me.tsmi기초_DRG코드등록.Text = "DRG코드등록"
        '
        'tsmi기초_의뢰기관등록
        '
        Me.tsmi기초_의뢰기관등록.Name = "tsmi기초_의뢰기관등록"
        Me.tsmi기초_의뢰기관등록.Size = New System.Drawing.Size(172, 22)
        Me.tsmi기초_의뢰기관등록.Text = "의뢰기관등록"
        '
        'tsmi기초_병원관련등록
        '
        Me.tsmi기초_병원관련등록.Name = "tsmi기초_병원관련등록"
        Me.tsmi기초_병원관련등록.Size = New System.Drawing.Size(172, 22)
        Me.tsmi기초_병원관련등록.Text = "병원관련등록"
        '
        'tsmi기초_증상등록
        '
        Me.tsmi기초_증상등록.Name = "tsmi기초_증상등록"
        Me.tsmi기초_증상등록.Size = New System.Drawing.Size(172, 22)
        Me.tsmi기초_증상등록.Text = "증상등록"
        '
        'tsmi기초_식이기초등록
        '
        Me.tsmi기초_식이기초등록.Name = "tsmi기초_식이기초등록"
        Me.tsmi기초_식이기초등록.Size = New System.Drawing.Size(172, 22)
        Me.tsmi기초_식이기초등록.Text = "식이기초등록"
        '
        'tsmi기초_의사등록
        '
        Me.tsmi기초_의사등록.Name = "tsmi기초_의사등록"
        Me.tsmi기초_의사등록.Size = New System.Drawing.Size(172, 22)
        Me.tsmi기초_의사등록.Text = "의사등록"
        '
        'tsmi기초_병실등록
        '
        Me.tsmi기초_병실등록.Name = "tsmi기초_병실등록"
        Me.tsmi기초_병실등록.Size = New System.Drawing.Size(172, 22)
        Me.tsmi기초_병실등록.Text = "병실등록"
        '
        'tsmi기타업무
        '
        Me.tsmi기타업무.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi기타업무_위탁검사접수, Me.tsmi기타업무_위탁검사결과조회, Me.ToolStripSeparator2, Me.tsmi기타업무_처방일괄입력, Me.tsmi기타업무_버발오더일괄확인, Me.tsmi기타업무_장기요양점검표일괄확인, Me.tsmi기타업무_오더일자별리스트, Me.tsmi기타업무_오더월별리스트, Me.tsmi기타업무_병실현황판, Me.tsmi기타업무_일자별물리치료스케줄, Me.tsmi기타업무_환자별물리치료스케줄현황, Me.ToolStripSeparator3, Me.tsmi기타업무_특정처방조회, Me.tsmi기타업무_환자체크리스트, Me.ToolStripSeparator4, Me.tsmi기타업무_의료급여진료확인리스트, Me.tsmi기타업무_방사선판독점검리스트, Me.tsmi기타업무_현금영수증승인리스트, Me.tsmi기타업무_발병일자리스트, Me.ToolStripSeparator5, Me.tsmi기타업무_DUR사유리스트, Me.tsmi기타업무_DUR조제점검, Me.ToolStripSeparator6, Me.tsmi기타업무_전동전실리스트, Me.tsmi기타업무_전과리스트, Me.tsmi기타업무_특정기호환자리스트, Me.tsmi기타업무_환자별특정기호체크리스트, Me.tsmi기타업무_명세서참고사항일괄입력, Me.tsmi기타업무_Kardex, Me.tss기타업무_추나요법관리시스템, Me.tsmi기타업무_추나요법관리시스템, Me.tsmi기타업무_첩약관리시스템, Me.tss기타업무_마약류투약내역, Me.tsmi기타업무_마약류투약내역조회약품리스트})
        Me.tsmi기타업무.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold)
        Me.tsmi기타업무.ForeColor = System.Drawing.Color.Maroon
        Me.tsmi기타업무.Name = "tsmi기타업무"
        Me.tsmi기타업무.Size = New System.Drawing.Size(26, 56)
        Me.tsmi기타업무.Text = "기" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "타" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "업" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "무"
        '
        'tsmi기타업무_위탁검사접수
        '
        Me.tsmi기타업무_위탁검사접수.Name = "tsmi기타업무_위탁검사접수"
        Me.tsmi기타업무_위탁검사접수.Size = New System.Drawing.Size(275, 22)
        Me.tsmi기타업무_위탁검사접수.Text = "위탁검사접수"
        '
        'tsmi기타업무_위탁검사결과조회
        '
        Me.tsmi기타업무_위탁검사결과조회.Name = "tsmi기타업무_위탁검사결과조회"
        Me.tsmi기타업무_위탁검사결과조회.Size = New System.Drawing.Size(275, 22)
        Me.tsmi기타업무_위탁검사결과조회.Text = "위탁검사결과조회"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(272, 6)
        '
        'tsmi기타업무_처방일괄입력
        '
        Me.tsmi기타업무_처방일괄입력.Name = "tsmi기타업무_처방일괄입력"
        Me.tsmi기타업무_처방일괄입력.Size = New System.Drawing.Size(275, 22)
        Me.tsmi기타업무_처방일괄입력.Text = "처방일괄입력"
        '
        'tsmi기타업무_버발오더일괄확인
        '
        Me.tsmi기타업무_버발오더일괄확인.Name = "tsmi기타업무_버발오더일괄확인"
        Me.tsmi기타업무_버발오더일괄확인.Size = New System.Drawing.Size(275, 22)
        Me.tsmi기타업무_버발오더일괄확인.Text = "버발오더일괄확인"
        '
        'tsmi기타업무_장기요양점검표일괄확인
        '
        Me.tsmi기타업무_장기요양점검표일괄확인.Name = "tsmi기타업무_장기요양점검표일괄확인"
        Me.tsmi기타업무_장기요양점검표일괄확인.Size = New System.Drawing.Size(275, 22)
        Me.tsmi기타업무_장기요양점검표일괄확인.Text = "장기요양점검표일괄확인"
        '
        'tsmi기타업무_오더일자별리스트
        '
        Me.tsmi기타업무_오더일자별리스트.Name = "tsmi기타업무_오더일자별리스트"
        Me.tsmi기타업무_오더일자별리스트.Size = New System.Drawing.Size(275, 22)
        Me.tsmi기타업무_오더일자별리스트.Text = "오더일자별리스트"
        '
        'tsmi기타업무_오더월별리스트
        '
        Me.tsmi기타업무_오더월별리스트.Name = "tsmi기타업무_오더월별리스트"
        Me.tsmi기타업무_오더월별리스트.Size = New System.Drawing.Size(275, 22)
        Me.tsmi기타업무_오더월별리스트.Text = "오더월별리스트"
        '
        'tsmi기타업무_병실현황판
        '
        Me.tsmi기타업무_병실현황판.Name = "tsmi기타업무_병실현황판"
        Me.tsmi기타업무_병실현황판.Size = New System.Drawing.Size(275, 22)
        Me.tsmi기타업무_병실현황판.Text = "병실현황판"
        '
        'tsmi기타업무_일자별물리치료스케줄
        '
        Me.tsmi기타업무_일자별물리치료스케줄.Name = "tsmi기타업무_일자별물리치료스케줄"
        Me.tsmi기타업무_일자별물리치료스케줄.Size = New System.Drawing.Size(275, 22)
        Me.tsmi기타업무_일자별물리치료스케줄.Text = "일자별 물리치료스케줄"
        '
        'tsmi기타업무_환자별물리치료스케줄현황
        '
        Me.tsmi기타업무_환자별물리치료스케줄현황.Name = "tsmi기타업무_환자별물리치료스케줄현황"
        Me.tsmi기타업무_환자별물리치료스케줄현황.Size = New System.Drawing.Size(275, 22)
        Me.tsmi기타업무_환자별물리치료스케줄현황.Text = "환자별물리치료스케줄현황"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(272, 6)
        '
        'tsmi기타업무_특정처방조회
        '
        Me.tsmi기타업무_특정처방조회.Name = "tsmi기타업무_특정처방조회"
        Me.tsmi기타업무_특정처방조회.Size = New System.Drawing.Size(275, 22)
        Me.tsmi기타업무_특정처방조회.Text = "특정처방조회"
        '
        'tsmi기타업무_환자체크리스트
        '
        Me.tsmi기타업무_환자체크리스트.Name = "tsmi기타업무_환자체크리스트"
        Me.tsmi기타업무_환자체크리스트.Size = New System.Drawing.Size(275, 22)
        Me.tsmi기타업무_환자체크리스트.Text = "환자체크리스트"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(272, 6)
        '
        'tsmi기타업무_의료급여진료확인리스트
        '
        Me.tsmi기타업무_의료급여진료확인리스트.Name = "tsmi기타업무_의료급여진료확인리스트"
        Me.tsmi기타업무_의료급여진료확인리스트.Size = New System.Drawing.Size(275, 22)
        Me.tsmi기타업무_의료급여진료확인리스트.Text = "의료급여진료확인리스트"
        '
        'tsmi기타업무_방사선판독점검리스트
        '
        Me.tsmi기타업무_방사선판독점검리스트.Name = "tsmi기타업무_방사선판독점검리스트"
        Me.tsmi기타업무_방사선판독점검리스트.Size = New System.Drawing.Size(275, 22)
        Me.tsmi기타업무_방사선판독점검리스트.Text = "방사선판독점검리스트"
        '
        'tsmi기타업무_현금영수증승인리스트
        '
        Me.tsmi기타업무_현금영수증승인리스트.Name = "tsmi기타업무_현금영수증승인리스트"
        Me.tsmi기타업무_현금영수증승인리스트.Size = New System.Drawing.Size(275, 22)
        Me.tsmi기타업무_현금영수증승인리스트.Text = "현금영수증승인리스트"
        '
        'tsmi기타업무_발병일자리스트
        '
        Me.tsmi기타업무_발병일자리스트.Name = "tsmi기타업무_발병일자리스트"
        Me.tsmi기타업무_발병일자리스트.Size = New System.Drawing.Size(275, 22)
        Me.tsmi기타업무_발병일자리스트.Text = "발병일자리스트"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(272, 6)
        '
        'tsmi기타업무_DUR사유리스트
        '
        Me.tsmi기타업무_DUR사유리스트.Name = "tsmi기타업무_DUR사유리스트"
        Me.tsmi기타업무_DUR사유리스트.Size = New System.Drawing.Size(275, 22)
        Me.tsmi기타업무_DUR사유리스트.Text = "DUR사유리스트"
        '
        'tsmi기타업무_DUR조제점검
        '
        Me.tsmi기타업무_DUR조제점검.Name = "tsmi기타업무_DUR조제점검"
        Me.tsmi기타업무_DUR조제점검.Size = New System.Drawing.Size(275, 22)
        Me.tsmi기타업무_DUR조제점검.Text = "DUR조제점검"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(272, 6)
        '
        'tsmi기타업무_전동전실리스트
        '
        Me.tsmi기타업무_전동전실리스트.Name = "tsmi기타업무_전동전실리스트"
        Me.tsmi기타업무_전동전실리스트.Size = New System.Drawing.Size(275, 22)
        Me.tsmi기타업무_전동전실리스트.Text = "전동/전실 리스트"
        '
        'tsmi기타업무_전과리스트
        '
        Me.tsmi기타업무_전과리스트.Name = "tsmi기타업무_전과리스트"
        Me.tsmi기타업무_전과리스트.Size = New System.Drawing.Size(275, 22)
        Me.tsmi기타업무_전과리스트.Text = "전과 리스트"
        '
        'tsmi기타업무_특정기호환자리스트
        '
        Me.tsmi기타업무_특정기호환자리스트.Name = "tsmi기타업무_특정기호환자리스트"
        Me.tsmi기타업무_특정기호환자리스트.Size = New System.Drawing.Size(275, 22)
        Me.tsmi기타업무_특정기호환자리스트.Text = "특정기호환자리스트"
        '
        'tsmi기타업무_환자별특정기호체크리스트
        '
        Me.tsmi기타업무_환자별특정기호체크리스트.Name = "tsmi기타업무_환자별특정기호체크리스트"
        Me.tsmi기타업무_환자별특정기호체크리스트.Size = New System.Drawing.Size(275, 22)
        Me.tsmi기타업무_환자별특정기호체크리스트.Text = "환자별특정기호체크리스트"
        '
        'tsmi기타업무_명세서참고사항일괄입력
        '
        Me.tsmi기타업무_명세서참고사항일괄입력.Name = "tsmi기타업무_명세서참고사항일괄입력"
        Me.tsmi기타업무_명세서참고사항일괄입력.Size = New System.Drawing.Size(275, 22)
        Me.tsmi기타업무_명세서참고사항일괄입력.Text = "명세서참고사항일괄입력"
        '
        'tsmi기타업무_Kardex
        '
        Me.tsmi기타업무_Kardex.Name = "tsmi기타업무_Kardex"
        Me.tsmi기타업무_Kardex.Size = New System.Drawing.Size(275, 22)
        Me.tsmi기타업무_Kardex.Text = "Kardex"
        '
        'tss기타업무_추나요법관리시스템
        '
        Me.tss기타업무_추나요법관리시스템.Name = "tss기타업무_추나요법관리시스템"
        Me.tss기타업무_추나요법관리시스템.Size = New System.Drawing.Size(272, 6)
        '
        'tsmi기타업무_추나요법관리시스템
        '
        Me.tsmi기타업무_추나요법관리시스템.Name = "tsmi기타업무_추나요법관리시스템"
        Me.tsmi기타업무_추나요법관리시스템.Size = New System.Drawing.Size(275, 22)
        Me.tsmi기타업무_추나요법관리시스템.Text = "추나요법관리시스템"
        '
        'tsmi기타업무_첩약관리시스템
        '
        Me.tsmi기타업무_첩약관리시스템.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi기타업무_첩약관리시스템_첩약내역조회, Me.tsmi기타업무_첩약관리시스템_첩약내역등록, Me.tsmi기타업무_첩약관리시스템_첩약관리시스템, Me.tsmi기타업무_첩약관리시스템_첩약동의서, Me.tsmi기타업무_첩약관리시스템_첩약동의리스트})
        Me.tsmi기타업무_첩약관리시스템.Name = "tsmi기타업무_첩약관리시스템"
        Me.tsmi기타업무_첩약관리시스템.Size = New System.Drawing.Size(275, 22)
        Me.tsmi기타업무_첩약관리시스템.Text = "자동차보험 첩약관리시스템"
        '
        'tsmi기타업무_첩약관리시스템_첩약내역조회
        '
        Me.tsmi기타업무_첩약관리시스템_첩약내역조회.Name = "tsmi기타업무_첩약관리시스템_첩약내역조회"
        Me.tsmi기타업무_첩약관리시스템_첩약내역조회.Size = New System.Drawing.Size(172, 22)
        Me.tsmi기타업무_첩약관리시스템_첩약내역조회.Tag = "BZ00000046"
        Me.tsmi기타업무_첩약관리시스템_첩약내역조회.Text = "첩약내역조회"
        '
        'tsmi기타업무_첩약관리시스템_첩약내역등록
        '
        Me.tsmi기타업무_첩약관리시스템_첩약내역등록.Name = "tsmi기타업무_첩약관리시스템_첩약내역등록"
        Me.tsmi기타업무_첩약관리시스템_첩약내역등록.Size = New System.Drawing.Size(172, 22)
        Me.tsmi기타업무_첩약관리시스템_첩약내역등록.Tag = "BZ00000047"
        Me.tsmi기타업무_첩약관리시스템_첩약내역등록.Text = "첩약내역등록"
        '
        'tsmi기타업무_첩약관리시스템_첩약관리시스템
        '
        Me.tsmi기타업무_첩약관리시스템_첩약관리시스템.Name = "tsmi기타업무_첩약관리시스템_첩약관리시스템"
        Me.tsmi기타업무_첩약관리시스템_첩약관리시스템.Size = New System.Drawing.Size(172, 22)
        Me.tsmi기타업무_첩약관리시스템_첩약관리시스템.Tag = "BZ00000048"
        Me.tsmi기타업무_첩약관리시스템_첩약관리시스템.Text = "첩약관리시스템"
        '
        'tsmi기타업무_첩약관리시스템_첩약동의서
        '
        Me.tsmi기타업무_첩약관리시스템_첩약동의서.Name = "tsmi기타업무_첩약관리시스템_첩약동의서"
        Me.tsmi기타업무_첩약관리시스템_첩약동의서.Size = New System.Drawing.Size(172, 22)
        Me.tsmi기타업무_첩약관리시스템_첩약동의서.Tag = "BZ00000049"
        Me.tsmi기타업무_첩약관리시스템_첩약동의서.Text = "첩약동의서"
        '
        'tsmi기타업무_첩약관리시스템_첩약동의리스트
        '
        Me.tsmi기타업무_첩약관리시스템_첩약동의리스트.Name = "tsmi기타업무_첩약관리시스템_첩약동의리스트"
        Me.tsmi기타업무_첩약관리시스템_첩약동의리스트.Size = New System.Drawing.Size(172, 22)
        Me.tsmi기타업무_첩약관리시스템_첩약동의리스트.Text = "첩약동의리스트"
        '
        'tss기타업무_마약류투약내역
        '
        Me.tss기타업무_마약류투약내역.Name = "tss기타업무_마약류투약내역"
        Me.tss기타업무_마약류투약내역.Size = New System.Drawing.Size(272, 6)
        '
        'tsmi기타업무_마약류투약내역조회약품리스트
        '
        Me.tsmi기타업무_마약류투약내역조회약품리스트.Name = "tsmi기타업무_마약류투약내역조회약품리스트"
        Me.tsmi기타업무_마약류투약내역조회약품리스트.Size = New System.Drawing.Size(275, 22)
        Me.tsmi기타업무_마약류투약내역조회약품리스트.Text = "마약류투약내역조회 약품리스트"
        '
        'tsmi접수
        '
        Me.tsmi접수.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi접수_접수, Me.ToolStripSeparator8, Me.tsmi접수_인적사항조회, Me.tsmi접수_입퇴원조회, Me.tsmi접수_접수대기출력, Me.tsmi접수_가족조회, Me.ToolStripSeparator7, Me.tsmi접수_예약대기자, Me.ToolStripSeparator1, Me.tsmi접수_환자분류리스트})
        Me.tsmi접수.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold)
        Me.tsmi접수.ForeColor = System.Drawing.Color.Maroon
        Me.tsmi접수.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.tsmi접수.Name = "tsmi접수"
        Me.tsmi접수.Size = New System.Drawing.Size(26, 30)
        Me.tsmi접수.Text = "접" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "수"
        '
        'tsmi접수_접수
        '
        Me.tsmi접수_접수.Name = "tsmi접수_접수"
        Me.tsmi접수_접수.Size = New System.Drawing.Size(205, 22)
        Me.tsmi접수_접수.Text = "접수"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(202, 6)
        '
        'tsmi접수_인적사항조회
        '
        Me.tsmi접수_인적사항조회.Name = "tsmi접수_인적사항조회"
        Me.tsmi접수_인적사항조회.Size = New System.Drawing.Size(205, 22)
        Me.tsmi접수_인적사항조회.Text = "인적사항조회"
        '
        'tsmi접수_입퇴원조회
        '
        Me.tsmi접수_입퇴원조회.Name = "tsmi접수_입퇴원조회"
        Me.tsmi접수_입퇴원조회.Size = New System.Drawing.Size(205, 22)
        Me.tsmi접수_입퇴원조회.Text = "입퇴원조회"
        '
        'tsmi접수_접수대기출력
        '
        Me.tsmi접수_접수대기출력.Name = "tsmi접수_접수대기출력"
        Me.tsmi접수_접수대기출력.Size = New System.Drawing.Size(205, 22)
        Me.tsmi접수_접수대기출력.Text = "접수대기출력"
        '
        'tsmi접수_가족조회
        '
        Me.tsmi접수_가족조회.Name = "tsmi접수_가족조회"
        Me.tsmi접수_가족조회.Size = New System.Drawing.Size(205, 22)
        Me.tsmi접수_가족조회.Text = "가족조회"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(202, 6)
        '
        'tsmi접수_예약대기자
        '
        Me.tsmi접수_예약대기자.Name = "tsmi접수_예약대기자"
        Me.tsmi접수_예약대기자.Size = New System.Drawing.Size(205, 22)
        Me.tsmi접수_예약대기자.Text = "예약대기자"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(202, 6)
        '
        'tsmi접수_환자분류리스트
        '
        Me.tsmi접수_환자분류리스트.Name = "tsmi접수_환자분류리스트"
        Me.tsmi접수_환자분류리스트.Size = New System.Drawing.Size(205, 22)
        Me.tsmi접수_환자분류리스트.Text = "환자분류리스트 조회"
        '
        'tsmi지원
        '
        Me.tsmi지원.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi지원_병동등록, Me.tsmi지원_입퇴원등록, Me.tsmi지원_장기요양점검표, Me.tsmi지원_DRG점검표, Me.ToolStripSeparator11, Me.tsmi지원_예약, Me.tsmi지원_물리치료스케줄현황, Me.tsmi지원_물리치료스케줄데이터체크, Me.ToolStripSeparator10, Me.tsmi지원_약국, Me.tsmi지원_주사실, Me.tsmi지원_검사실, Me.tsmi지원_물리치료실, Me.tsmi지원_방사선실, Me.tsmi지원_방사선판독실, Me.tsmi지원_수술실, Me.tsmi지원_투석실, Me.tsmi지원_탕제실, Me.tsmi지원_한방물리치료실, Me.tsmi지원_한방검사실, Me.tsmi지원_침구실, Me.tsmi지원_영양실, Me.tsmi지원_검안실, Me.sep지원_AIVIS, Me.tsmi지원_AIVIS연동, Me.tsmi지원_AIVIS안구이미지, Me.ToolStripSeparator9, Me.tsmi지원_지원실결과리스트, Me.tsmi지원_지원실별집계})
        Me.tsmi지원.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold)
        Me.tsmi지원.ForeColor = System.Drawing.Color.Maroon
        Me.tsmi지원.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.tsmi지원.Name = "tsmi지원"
        Me.tsmi지원.Size = New System.Drawing.Size(26, 30)
        Me.tsmi지원.Text = "지" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "원"
        '
        'tsmi지원_병동등록
        '
        Me.tsmi지원_병동등록.Name = "tsmi지원_병동등록"
        Me.tsmi지원_병동등록.Size = New System.Drawing.Size(251, 22)
        Me.tsmi지원_병동등록.Text = "병동등록"
        '
        'tsmi지원_입퇴원등록
        '
        Me.tsmi지원_입퇴원등록.Name = "tsmi지원_입퇴원등록"
        Me.tsmi지원_입퇴원등록.Size = New System.Drawing.Size(251, 22)
        Me.tsmi지원_입퇴원등록.Text = "입퇴원등록"
        '
        'tsmi지원_장기요양점검표
        '
        Me.tsmi지원_장기요양점검표.Name = "tsmi지원_장기요양점검표"
        Me.tsmi지원_장기요양점검표.Size = New System.Drawing.Size(251, 22)
        Me.tsmi지원_장기요양점검표.Text = "장기요양점검표"
        '
        'tsmi지원_DRG점검표
        '
        Me.tsmi지원_DRG점검표.Name = "tsmi지원_DRG점검표"
        Me.tsmi지원_DRG점검표.Size = New System.Drawing.Size(251, 22)
        Me.tsmi지원_DRG점검표.Text = "DRG점검표"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(248, 6)
        '
        'tsmi지원_예약
        '
        Me.tsmi지원_예약.Name = "tsmi지원_예약"
        Me.tsmi지원_예약.Size = New System.Drawing.Size(251, 22)
        Me.tsmi지원_예약.Text = "예약"
        '
        'tsmi지원_물리치료스케줄현황
        '
        Me.tsmi지원_물리치료스케줄현황.Name = "tsmi지원_물리치료스케줄현황"
        Me.tsmi지원_물리치료스케줄현황.Size = New System.Drawing.Size(251, 22)
        Me.tsmi지원_물리치료스케줄현황.Text = "물리치료스케줄현황"
        '
        'tsmi지원_물리치료스케줄데이터체크
        '
        Me.tsmi지원_물리치료스케줄데이터체크.Name = "tsmi지원_물리치료스케줄데이터체크"
        Me.tsmi지원_물리치료스케줄데이터체크.Size = New System.Drawing.Size(251, 22)
        Me.tsmi지원_물리치료스케줄데이터체크.Text = "물리치료스케줄데이터체크"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(248, 6)
        '
        'tsmi지원_약국
        '
        Me.tsmi지원_약국.Name = "tsmi지원_약국"
        Me.tsmi지원_약국.Size = New System.Drawing.Size(251, 22)
        Me.tsmi지원_약국.Text = "약국"
        '
        'tsmi지원_주사실
        '
        Me.tsmi지원_주사실.Name = "tsmi지원_주사실"
        Me.tsmi지원_주사실.Size = New System.Drawing.Size(251, 22)
        Me.tsmi지원_주사실.Text = "주사실"
        '
        'tsmi지원_검사실
        '
        Me.tsmi지원_검사실.Name = "tsmi지원_검사실"
        Me.tsmi지원_검사실.Size = New System.Drawing.Size(251, 22)
        Me.tsmi지원_검사실.Text = "검사실"
        '
        'tsmi지원_물리치료실
        '
        Me.tsmi지원_물리치료실.Name = "tsmi지원_물리치료실"
        Me.tsmi지원_물리치료실.Size = New System.Drawing.Size(251, 22)
        Me.tsmi지원_물리치료실.Text = "물리치료실"
        '
        'tsmi지원_방사선실
        '
        Me.tsmi지원_방사선실.Name = "tsmi지원_방사선실"
        Me.tsmi지원_방사선실.Size = New System.Drawing.Size(251, 22)
        Me.tsmi지원_방사선실.Text = "방사선실"
        '
        'tsmi지원_방사선판독실
        '
        Me.tsmi지원_방사선판독실.Name = "tsmi지원_방사선판독실"
        Me.tsmi지원_방사선판독실.Size = New System.Drawing.Size(251, 22)
        Me.tsmi지원_방사선판독실.Text = "방사선판독실"
        '
        'tsmi지원_수술실
        '
        Me.tsmi지원_수술실.Name = "tsmi지원_수술실"
        Me.tsmi지원_수술실.Size = New System.Drawing.Size(251, 22)
        Me.tsmi지원_수술실.Text = "수술실"
        '
        'tsmi지원_투석실
        '
        Me.tsmi지원_투석실.Name = "tsmi지원_투석실"
        Me.tsmi지원_투석실.Size = New System.Drawing.Size(251, 22)
        Me.tsmi지원_투석실.Text = "투석실"
        '
        'tsmi지원_탕제실
        '
        Me.tsmi지원_탕제실.Name = "tsmi지원_탕제실"
        Me.tsmi지원_탕제실.Size = New System.Drawing.Size(251, 22)
        Me.tsmi지원_탕제실.Text = "탕제실"
        '
        'tsmi지원_한방물리치료실
        '
        Me.tsmi지원_한방물리치료실.Name = "tsmi지원_한방물리치료실"
        Me.tsmi지원_한방물리치료실.Size = New System.Drawing.Size(251, 22)
        Me.tsmi지원_한방물리치료실.Text = "한방물리치료실"
        '
        'tsmi지원_한방검사실
        '
        Me.tsmi지원_한방검사실.Name = "tsmi지원_한방검사실"
        Me.tsmi지원_한방검사실.Size = New System.Drawing.Size(251, 22)
        Me.tsmi지원_한방검사실.Text = "한방검사실"
        '
        'tsmi지원_침구실
        '
        Me.tsmi지원_침구실.Name = "tsmi지원_침구실"
        Me.tsmi지원_침구실.Size = New System.Drawing.Size(251, 22)
        Me.tsmi지원_침구실.Text = "침구실"
        '
        'tsmi지원_영양실
        '
        Me.tsmi지원_영양실.Name = "tsmi지원_영양실"
        Me.tsmi지원_영양실.Size = New System.Drawing.Size(251, 22)
        Me.tsmi지원_영양실.Text = "영양실"
        '
        'tsmi지원_검안실
        '
        Me.tsmi지원_검안실.Name = "tsmi지원_검안실"
        Me.tsmi지원_검안실.Size = New System.Drawing.Size(251, 22)
        Me.tsmi지원_검안실.Text = "검안실"
        '
        'sep지원_AIVIS
        '
        Me.sep지원_AIVIS.Name = "sep지원_AIVIS"
        Me.sep지원_AIVIS.Size = New System.Drawing.Size(248, 6)
        '
        'tsmi지원_AIVIS연동
        '
        Me.tsmi지원_AIVIS연동.Name = "tsmi지원_AIVIS연동"
        Me.tsmi지원_AIVIS연동.Size = New System.Drawing.Size(251, 22)
        Me.tsmi지원_AIVIS연동.Text = "AIVIS 프로그램 실행"
        '
        'tsmi지원_AIVIS안구이미지
        '
        Me.tsmi지원_AIVIS안구이미지.Name = "tsmi지원_AIVIS안구이미지"
        Me.tsmi지원_AIVIS안구이미지.Size = New System.Drawing.Size(251, 22)
        Me.tsmi지원_AIVIS안구이미지.Text = "AIVIS 안구 이미지 다운로드"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(248, 6)
        '
        'tsmi지원_지원실결과리스트
        '
        Me.tsmi지원_지원실결과리스트.Name = "tsmi지원_지원실결과리스트"
        Me.tsmi지원_지원실결과리스트.Size = New System.Drawing.Size(251, 22)
        Me.tsmi지원_지원실결과리스트.Text = "지원실결과리스트"
        '
        'tsmi지원_지원실별집계
        '
        Me.tsmi지원_지원실별집계.Name = "tsmi지원_지원실별집계"
        Me.tsmi지원_지원실별집계.Size = New System.Drawing.Size(251, 22)
        Me.tsmi지원_지원실별집계.Text = "지원실별집계"
        '
        'tsmi서식
        '
        Me.tsmi서식.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold)
        Me.tsmi서식.ForeColor = System.Drawing.Color.Maroon
        Me.tsmi서식.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.tsmi서식.Name = "tsmi서식"
        Me.tsmi서식.Size = New System.Drawing.Size(26, 30)
        Me.tsmi서식.Text = "서" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "식"
        '
        'tsmi정신과
        '
        Me.tsmi정신과.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi정신과_집단정신치료역동상호작용적, Me.tsmi정신과_집단정신치료지지표현적, Me.tsmi정신과_작업및오락요법기록지, Me.tsmi정신과_집단정신치료정신치료극, Me.tsmi정신과_인지행동치료_집단, Me.tsmi정신과_정신의학적재활요법, Me.ToolStripSeparator12, Me.tsmi정신과_개인정신치료I, Me.tsmi정신과_개인정신치료II, Me.tsmi정신과_개인정신치료III, Me.tsmi정신과_개인정신치료IV, Me.tsmi정신과_개인정신치료V, Me.ToolStripSeparator13, Me.tsmi정신과_개인정신치료기록일괄확인, Me.tsmi정신과_정신치료일괄서명, Me.ToolStripSeparator14, Me.tsmi정신과_정신치료기록조회, Me.tsmi정신과_격리강박리스트, Me.tsmi정신과_정신치료통계, Me.tsmi정신과_응급치료})
        Me.tsmi정신과.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold)
        Me.tsmi정신과.ForeColor = System.Drawing.Color.Maroon
        Me.tsmi정신과.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.tsmi정신과.Name = "tsmi정신과"
        Me.tsmi정신과.Size = New System.Drawing.Size(26, 43)
        Me.tsmi정신과.Text = "정" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "신" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "과"
        '
        'tsmi정신과_집단정신치료역동상호작용적
        '
        Me.tsmi정신과_집단정신치료역동상호작용적.Name = "tsmi정신과_집단정신치료역동상호작용적"
        Me.tsmi정신과_집단정신치료역동상호작용적.Size = New System.Drawing.Size(264, 22)
        Me.tsmi정신과_집단정신치료역동상호작용적.Text = "집단정신치료-역동상호작용적"
        '
        'tsmi정신과_집단정신치료지지표현적
        '
        Me.tsmi정신과_집단정신치료지지표현적.Name = "tsmi정신과_집단정신치료지지표현적"
        Me.tsmi정신과_집단정신치료지지표현적.Size = New System.Drawing.Size(264, 22)
        Me.tsmi정신과_집단정신치료지지표현적.Text = "집단정신치료-지지표현적"
        '
        'tsmi정신과_작업및오락요법기록지
        '
        Me.tsmi정신과_작업및오락요법기록지.Name = "tsmi정신과_작업및오락요법기록지"
        Me.tsmi정신과_작업및오락요법기록지.Size = New System.Drawing.Size(264, 22)
        Me.tsmi정신과_작업및오락요법기록지.Text = "작업 및 오락요법기록지"
        '
        'tsmi정신과_집단정신치료정신치료극
        '
        Me.tsmi정신과_집단정신치료정신치료극.Name = "tsmi정신과_집단정신치료정신치료극"
        Me.tsmi정신과_집단정신치료정신치료극.Size = New System.Drawing.Size(264, 22)
        Me.tsmi정신과_집단정신치료정신치료극.Text = "집단정신치료-정신치료극"
        '
        'tsmi정신과_인지행동치료_집단
        '
        Me.tsmi정신과_인지행동치료_집단.Name = "tsmi정신과_인지행동치료_집단"
        Me.tsmi정신과_인지행동치료_집단.Size = New System.Drawing.Size(264, 22)
        Me.tsmi정신과_인지행동치료_집단.Text = "인지행동치료-집단"
        '
        'tsmi정신과_정신의학적재활요법
        '
        Me.tsmi정신과_정신의학적재활요법.Name = "tsmi정신과_정신의학적재활요법"
        Me.tsmi정신과_정신의학적재활요법.Size = New System.Drawing.Size(264, 22)
        Me.tsmi정신과_정신의학적재활요법.Text = "정신의학적재활요법"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(261, 6)
        '
        'tsmi정신과_개인정신치료I
        '
        Me.tsmi정신과_개인정신치료I.Name = "tsmi정신과_개인정신치료I"
        Me.tsmi정신과_개인정신치료I.Size = New System.Drawing.Size(264, 22)
        Me.tsmi정신과_개인정신치료I.Text = "개인정신치료I"
        '
        'tsmi정신과_개인정신치료II
        '
        Me.tsmi정신과_개인정신치료II.Name = "tsmi정신과_개인정신치료II"
        Me.tsmi정신과_개인정신치료II.Size = New System.Drawing.Size(264, 22)
        Me.tsmi정신과_개인정신치료II.Text = "개인정신치료II"
        '
        'tsmi정신과_개인정신치료III
        '
        Me.tsmi정신과_개인정신치료III.Name = "tsmi정신과_개인정신치료III"
        Me.tsmi정신과_개인정신치료III.Size = New System.Drawing.Size(264, 22)
        Me.tsmi정신과_개인정신치료III.Text = "개인정신치료III"
        '
        'tsmi정신과_개인정신치료IV
        '
        Me.tsmi정신과_개인정신치료IV.Name = "tsmi정신과_개인정신치료IV"
        Me.tsmi정신과_개인정신치료IV.Size = New System.Drawing.Size(264, 22)
        Me.tsmi정신과_개인정신치료IV.Text = "개인정신치료IV"
        '
        'tsmi정신과_개인정신치료V
        '
        Me.tsmi정신과_개인정신치료V.Name = "tsmi정신과_개인정신치료V"
        Me.tsmi정신과_개인정신치료V.Size = New System.Drawing.Size(264, 22)
        Me.tsmi정신과_개인정신치료V.Text = "개인정신치료V"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(261, 6)
        '
        'tsmi정신과_개인정신치료기록일괄확인
        '
        Me.tsmi정신과_개인정신치료기록일괄확인.Name = "tsmi정신과_개인정신치료기록일괄확인"
        Me.tsmi정신과_개인정신치료기록일괄확인.Size = New System.Drawing.Size(264, 22)
        Me.tsmi정신과_개인정신치료기록일괄확인.Text = "개인정신치료기록일괄확인"
        '
        'tsmi정신과_정신치료일괄서명
        '
        Me.tsmi정신과_정신치료일괄서명.Name = "tsmi정신과_정신치료일괄서명"
        Me.tsmi정신과_정신치료일괄서명.Size = New System.Drawing.Size(264, 22)
        Me.tsmi정신과_정신치료일괄서명.Text = "정신치료일괄서명"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(261, 6)
        '
        'tsmi정신과_정신치료기록조회
        '
        Me.tsmi정신과_정신치료기록조회.Name = "tsmi정신과_정신치료기록조회"
        Me.tsmi정신과_정신치료기록조회.Size = New System.Drawing.Size(264, 22)
        Me.tsmi정신과_정신치료기록조회.Text = "정신치료기록 조회"
        '
        'tsmi정신과_격리강박리스트
        '
        Me.tsmi정신과_격리강박리스트.Name = "tsmi정신과_격리강박리스트"
        Me.tsmi정신과_격리강박리스트.Size = New System.Drawing.Size(264, 22)
        Me.tsmi정신과_격리강박리스트.Text = "격리/강박리스트"
        '
        'tsmi정신과_정신치료통계
        '
        Me.tsmi정신과_정신치료통계.Name = "tsmi정신과_정신치료통계"
        Me.tsmi정신과_정신치료통계.Size = New System.Drawing.Size(264, 22)
        Me.tsmi정신과_정신치료통계.Text = "정신치료통계"
        '
        'tsmi정신과_응급치료
        '
        Me.tsmi정신과_응급치료.Name = "tsmi정신과_응급치료"
        Me.tsmi정신과_응급치료.Size = New System.Drawing.Size(264, 22)
        Me.tsmi정신과_응급치료.Text = "정신과 응급치료"
        '
        'tsmi제증명
        '
        Me.tsmi제증명.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold)
        Me.tsmi제증명.ForeColor = System.Drawing.Color.Maroon
        Me.tsmi제증명.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.tsmi제증명.Name = "tsmi제증명"
        Me.tsmi제증명.Size = New System.Drawing.Size(26, 43)
        Me.tsmi제증명.Text = "제" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "증" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "명"
        '
        'tsmi기타
        '
        Me.tsmi기타.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi기타_이미지, Me.tsmi기타_지시오더, Me.tsmi기타_지시오더리스트, Me.tsmi기타_지시오더일괄종료, Me.ToolStripSeparator15, Me.tsmi기타_DRG분류별상병수술조회, Me.tsmi기타_Transfer요청리스트, Me.tsmi기타_일자별환자기록지, Me.tsmi기타_입원환자복약지도정보, Me.tsmi기타_외출외박리스트, Me.tsmi기타_치매검사결과리스트, Me.ToolStripSeparator16, Me.tsmi기타_특정질병환자정보조회DUR, Me.tsmi기타_환자특정정보기초등록, Me.ToolStripSeparator17, Me.tsmi기타_감염병관리시스템, Me.tsmi기타_진료정보교류사업, Me.tsmi기타_건강보험공단연계, Me.tsmi기타_일차의료만성질환, Me.tsmi기타_진료의뢰회송시범사업})
        Me.tsmi기타.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold)
        Me.tsmi기타.ForeColor = System.Drawing.Color.Maroon
        Me.tsmi기타.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.tsmi기타.Name = "tsmi기타"
        Me.tsmi기타.Size = New System.Drawing.Size(26, 30)
        Me.tsmi기타.Text = "기" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "타"
        '
        'tsmi기타_이미지
        '
        Me.tsmi기타_이미지.Name = "tsmi기타_이미지"
        Me.tsmi기타_이미지.Size = New System.Drawing.Size(256, 22)
        Me.tsmi기타_이미지.Text = "이미지"
        '
        'tsmi기타_지시오더
        '
        Me.tsmi기타_지시오더.Name = "tsmi기타_지시오더"
        Me.tsmi기타_지시오더.Size = New System.Drawing.Size(256, 22)
        Me.tsmi기타_지시오더.Text = "지시오더"
        '
        'tsmi기타_지시오더리스트
        '
        Me.tsmi기타_지시오더리스트.Name = "tsmi기타_지시오더리스트"
        Me.tsmi기타_지시오더리스트.Size = New System.Drawing.Size(256, 22)
        Me.tsmi기타_지시오더리스트.Text = "지시오더리스트"
        '
        'tsmi기타_지시오더일괄종료
        '
        Me.tsmi기타_지시오더일괄종료.Name = "tsmi기타_지시오더일괄종료"
        Me.tsmi기타_지시오더일괄종료.Size = New System.Drawing.Size(256, 22)
        Me.tsmi기타_지시오더일괄종료.Text = "지시오더일괄종료"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(253, 6)
        '
        'tsmi기타_DRG분류별상병수술조회
        '
        Me.tsmi기타_DRG분류별상병수술조회.Name = "tsmi기타_DRG분류별상병수술조회"
        Me.tsmi기타_DRG분류별상병수술조회.Size = New System.Drawing.Size(256, 22)
        Me.tsmi기타_DRG분류별상병수술조회.Text = "DRG분류별상병수술조회"
        '
        'tsmi기타_Transfer요청리스트
        '
        Me.tsmi기타_Transfer요청리스트.Name = "tsmi기타_Transfer요청리스트"
        Me.tsmi기타_Transfer요청리스트.Size = New System.Drawing.Size(256, 22)
        Me.tsmi기타_Transfer요청리스트.Text = "Transfer요청리스트"
        '
        'tsmi기타_일자별환자기록지
        '
        Me.tsmi기타_일자별환자기록지.Name = "tsmi기타_일자별환자기록지"
        Me.tsmi기타_일자별환자기록지.Size = New System.Drawing.Size(256, 22)
        Me.tsmi기타_일자별환자기록지.Text = "일자별환자기록지"
        '
        'tsmi기타_입원환자복약지도정보
        '
        Me.tsmi기타_입원환자복약지도정보.Name = "tsmi기타_입원환자복약지도정보"
        Me.tsmi기타_입원환자복약지도정보.Size = New System.Drawing.Size(256, 22)
        Me.tsmi기타_입원환자복약지도정보.Text = "입원환자 복약지도 정보"
        '
        'tsmi기타_외출외박리스트
        '
        Me.tsmi기타_외출외박리스트.Name = "tsmi기타_외출외박리스트"
        Me.tsmi기타_외출외박리스트.Size = New System.Drawing.Size(256, 22)
        Me.tsmi기타_외출외박리스트.Text = "외출/외박리스트"
        '
        'tsmi기타_치매검사결과리스트
        '
        Me.tsmi기타_치매검사결과리스트.Name = "tsmi기타_치매검사결과리스트"
        Me.tsmi기타_치매검사결과리스트.Size = New System.Drawing.Size(256, 22)
        Me.tsmi기타_치매검사결과리스트.Text = "치매검사결과리스트"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(253, 6)
        '
        'tsmi기타_특정질병환자정보조회DUR
        '
        Me.tsmi기타_특정질병환자정보조회DUR.Name = "tsmi기타_특정질병환자정보조회DUR"
        Me.tsmi기타_특정질병환자정보조회DUR.Size = New System.Drawing.Size(256, 22)
        Me.tsmi기타_특정질병환자정보조회DUR.Text = "특정질병환자정보조회(DUR)"
        '
        'tsmi기타_환자특정정보기초등록
        '
        Me.tsmi기타_환자특정정보기초등록.Name = "tsmi기타_환자특정정보기초등록"
        Me.tsmi기타_환자특정정보기초등록.Size = New System.Drawing.Size(256, 22)
        Me.tsmi기타_환자특정정보기초등록.Text = "환자특정정보기초등록"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(253, 6)
        '
        'tsmi기타_감염병관리시스템
        '
        Me.tsmi기타_감염병관리시스템.Name = "tsmi기타_감염병관리시스템"
        Me.tsmi기타_감염병관리시스템.Size = New System.Drawing.Size(256, 22)
        Me.tsmi기타_감염병관리시스템.Text = "감염병관리시스템"
        '
        'tsmi기타_진료정보교류사업
        '
        Me.tsmi기타_진료정보교류사업.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi기타_진료정보교류사업_송수신리스트, Me.tsmi기타_진료정보교류사업_동의서작성, Me.tsmi기타_진료정보교류사업_철회서작성, Me.tsmi기타_진료정보교류사업_진료의뢰서작성, Me.tsmi기타_진료정보교류사업_진료회송서작성, Me.tsmi기타_진료정보교류사업_진료회신서작성, Me.tsmi기타_진료정보교류사업_진료기록요약지작성})
        Me.tsmi기타_진료정보교류사업.ForeColor = System.Drawing.Color.Maroon
        Me.tsmi기타_진료정보교류사업.Name = "tsmi기타_진료정보교류사업"
        Me.tsmi기타_진료정보교류사업.Size = New System.Drawing.Size(256, 22)
        Me.tsmi기타_진료정보교류사업.Text = "진료정보교류사업"
        '
        'tsmi기타_진료정보교류사업_송수신리스트
        '
        Me.tsmi기타_진료정보교류사업_송수신리스트.Name = "tsmi기타_진료정보교류사업_송수신리스트"
        Me.tsmi기타_진료정보교류사업_송수신리스트.Size = New System.Drawing.Size(200, 22)
        Me.tsmi기타_진료정보교류사업_송수신리스트.Text = "송수신리스트"
        '
        'tsmi기타_진료정보교류사업_동의서작성
        '
        Me.tsmi기타_진료정보교류사업_동의서작성.Name = "tsmi기타_진료정보교류사업_동의서작성"
        Me.tsmi기타_진료정보교류사업_동의서작성.Size = New System.Drawing.Size(200, 22)
        Me.tsmi기타_진료정보교류사업_동의서작성.Text = "동의서작성"
        '
        'tsmi기타_진료정보교류사업_철회서작성
        '
        Me.tsmi기타_진료정보교류사업_철회서작성.Name = "tsmi기타_진료정보교류사업_철회서작성"
        Me.tsmi기타_진료정보교류사업_철회서작성.Size = New System.Drawing.Size(200, 22)
        Me.tsmi기타_진료정보교류사업_철회서작성.Text = "철회서작성"
        '
        'tsmi기타_진료정보교류사업_진료의뢰서작성
        '
        Me.tsmi기타_진료정보교류사업_진료의뢰서작성.Name = "tsmi기타_진료정보교류사업_진료의뢰서작성"
        Me.tsmi기타_진료정보교류사업_진료의뢰서작성.Size = New System.Drawing.Size(200, 22)
        Me.tsmi기타_진료정보교류사업_진료의뢰서작성.Text = "진료의뢰서작성"
        '
        'tsmi기타_진료정보교류사업_진료회송서작성
        '
        Me.tsmi기타_진료정보교류사업_진료회송서작성.Name = "tsmi기타_진료정보교류사업_진료회송서작성"
        Me.tsmi기타_진료정보교류사업_진료회송서작성.Size = New System.Drawing.Size(200, 22)
        Me.tsmi기타_진료정보교류사업_진료회송서작성.Text = "진료회송서작성"
        '
        'tsmi기타_진료정보교류사업_진료회신서작성
        '
        Me.tsmi기타_진료정보교류사업_진료회신서작성.Name = "tsmi기타_진료정보교류사업_진료회신서작성"
        Me.tsmi기타_진료정보교류사업_진료회신서작성.Size = New System.Drawing.Size(200, 22)
        Me.tsmi기타_진료정보교류사업_진료회신서작성.Text = "진료회신서작성"
        '
        'tsmi기타_진료정보교류사업_진료기록요약지작성
        '
        Me.tsmi기타_진료정보교류사업_진료기록요약지작성.Name = "tsmi기타_진료정보교류사업_진료기록요약지작성"
        Me.tsmi기타_진료정보교류사업_진료기록요약지작성.Size = New System.Drawing.Size(200, 22)
        Me.tsmi기타_진료정보교류사업_진료기록요약지작성.Text = "진료기록요약지작성"
        '
        'tsmi기타_건강보험공단연계
        '
        Me.tsmi기타_건강보험공단연계.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi기타_건강보험공단연계_일차의료만성질환, Me.tsmi기타_건강보험공단연계_진료지원정보조회})
        Me.tsmi기타_건강보험공단연계.ForeColor = System.Drawing.Color.Maroon
        Me.tsmi기타_건강보험공단연계.Name = "tsmi기타_건강보험공단연계"
        Me.tsmi기타_건강보험공단연계.Size = New System.Drawing.Size(256, 22)
        Me.tsmi기타_건강보험공단연계.Text = "건강보험공단연계"
        '
        'tsmi기타_건강보험공단연계_일차의료만성질환
        '
        Me.tsmi기타_건강보험공단연계_일차의료만성질환.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi기타_건강보험공단연계_일차의료만성질환_환자등록, Me.tsmi기타_건강보험공단연계_일차의료만성질환_의원현황조회, Me.tsmi기타_건강보험공단연계_일차의료만성질환_개별환자조회, Me.tsmi기타_건강보험공단연계_일차의료만성질환_바우처조회및결과등록, Me.tsmi기타_건강보험공단연계_일차의료만성질환_바우처청구내역조회, Me.tsmi기타_건강보험공단연계_일차의료만성질환_포괄평가케어플랜, Me.tsmi기타_건강보험공단연계_일차의료만성질환_교육상담, Me.tsmi기타_건강보험공단연계_일차의료만성질환_소그룹교육, Me.tsmi기타_건강보험공단연계_일차의료만성질환_환자모니터링, Me.tsmi기타_건강보험공단연계_일차의료만성질환_비대면서비스문자상담, Me.tsmi기타_건강보험공단연계_일차의료만성질환_비대면서비스전화상담, Me.tsmi기타_건강보험공단연계_일차의료만성질환_비대면서비스혈압혈당등록, Me.tsmi기타_건강보험공단연계_일차의료만성질환_비대면서비스신체활동, Me.tsmi기타_건강보험공단연계_일차의료만성질환_비대면서비스영양식생활, Me.tsmi기타_건강보험공단연계_일차의료만성질환_중간점검, Me.tsmi기타_건강보험공단연계_일차의료만성질환_청구내역조회})
        Me.tsmi기타_건강보험공단연계_일차의료만성질환.ForeColor = System.Drawing.Color.Maroon
        Me.tsmi기타_건강보험공단연계_일차의료만성질환.Name = "tsmi기타_건강보험공단연계_일차의료만성질환"
        Me.tsmi기타_건강보험공단연계_일차의료만성질환.Size = New System.Drawing.Size(191, 22)
        Me.tsmi기타_건강보험공단연계_일차의료만성질환.Text = "일차의료만성질환"
        '
        'tsmi기타_건강보험공단연계_일차의료만성질환_환자등록
        '
        Me.tsmi기타_건강보험공단연계_일차의료만성질환_환자등록.Name = "tsmi기타_건강보험공단연계_일차의료만성질환_환자등록"
        Me.tsmi기타_건강보험공단연계_일차의료만성질환_환자등록.Size = New System.Drawing.Size(266, 22)
        Me.tsmi기타_건강보험공단연계_일차의료만성질환_환자등록.Text = "환자등록"
        '
        'tsmi기타_건강보험공단연계_일차의료만성질환_의원현황조회
        '
        Me.tsmi기타_건강보험공단연계_일차의료만성질환_의원현황조회.Name = "tsmi기타_건강보험공단연계_일차의료만성질환_의원현황조회"
        Me.tsmi기타_건강보험공단연계_일차의료만성질환_의원현황조회.Size = New System.Drawing.Size(266, 22)
        Me.tsmi기타_건강보험공단연계_일차의료만성질환_의원현황조회.Text = "의원현황조회"
        '
        'tsmi기타_건강보험공단연계_일차의료만성질환_개별환자조회
        '
        Me.tsmi기타_건강보험공단연계_일차의료만성질환_개별환자조회.Name = "tsmi기타_건강보험공단연계_일차의료만성질환_개별환자조회"
        Me.tsmi기타_건강보험공단연계_일차의료만성질환_개별환자조회.Size = New System.Drawing.Size(266, 22)
        Me.tsmi기타_건강보험공단연계_일차의료만성질환_개별환자조회.Text = "개별환자조회"
        '
        'tsmi기타_건강보험공단연계_일차의료만성질환_바우처조회및결과등록
        '
        Me.tsmi기타_건강보험공단연계_일차의료만성질환_바우처조회및결과등록.Name = "tsmi기타_건강보험공단연계_일차의료만성질환_바우처조회및결과등록"
        Me.tsmi기타_건강보험공단연계_일차의료만성질환_바우처조회및결과등록.Size = New System.Drawing.Size(266, 22)
        Me.tsmi기타_건강보험공단연계_일차의료만성질환_바우처조회및결과등록.Text = "바우처조회및결과등록"
        '
        'tsmi기타_건강보험공단연계_일차의료만성질환_바우처청구내역조회
        '
        Me.tsmi기타_건강보험공단연계_일차의료만성질환_바우처청구내역조회.Name = "tsmi기타_건강보험공단연계_일차의료만성질환_바우처청구내역조회"
        Me.tsmi기타_건강보험공단연계_일차의료만성질환_바우처청구내역조회.Size = New System.Drawing.Size(266, 22)
        Me.tsmi기타_건강보험공단연계_일차의료만성질환_바우처청구내역조회.Text = "바우처 청구내역 조회"
        '
        'tsmi기타_건강보험공단연계_일차의료만성질환_포괄평가케어플랜
        '
        Me.tsmi기타_건강보험공단연계_일차의료만성질환_포괄평가케어플랜.Name = "tsmi기타_건강보험공단연계_일차의료만성질환_포괄평가케어플랜"
        Me.tsmi기타_건강보험공단연계_일차의료만성질환_포괄평가케어플랜.Size = New System.Drawing.Size(266, 22)
        Me.tsmi기타_건강보험공단연계_일차의료만성질환_포괄평가케어플랜.Text = "포괄평가/케어플랜"
        '
        'tsmi기타_건강보험공단연계_일차의료만성질환_교육상담
        '
        Me.tsmi기타_건강보험공단연계_일차의료만성질환_교육상담.Name = "tsmi기타_건강보험공단연계_일차의료만성질환_교육상담"
        Me.tsmi기타_건강보험공단연계_일차의료만성질환_교육상담.Size = New System.Drawing.Size(266, 22)
        Me.tsmi기타_건강보험공단연계_일차의료만성질환_교육상담.Text = "교육상담"
        '
        'tsmi기타_건강보험공단연계_일차의료만성질환_소그룹교육
        '
        Me.tsmi기타_건강보험공단연계_일차의료만성질환_소그룹교육.Name = "tsmi기타_건강보험공단연계_일차의료만성질환_소그룹교육"
        Me.tsmi기타_건강보험공단연계_일차의료만성질환_소그룹교육.Size = New System.Drawing.Size(266, 22)
        Me.tsmi기타_건강보험공단연계_일차의료만성질환_소그룹교육.Text = "소그룹교육"
        '
        'tsmi기타_건강보험공단연계_일차의료만성질환_환자모니터링
        '
        Me.tsmi기타_건강보험공단연계_일차의료만성질환_환자모니터링.Name = "tsmi기타_건강보험공단연계_일차의료만성질환_환자모니터링"
        Me.tsmi기타_건강보험공단연계_일차의료만성질환_환자모니터링.Size = New System.Drawing.Size(266, 22)
        Me.tsmi기타_건강보험공단연계_일차의료만성질환_환자모니터링.Text = "환자모니터링"
        '
        'tsmi기타_건강보험공단연계_일차의료만성질환_비대면서비스문자상담
        '
        Me.tsmi기타_건강보험공단연계_일차의료만성질환_비대면서비스문자상담.Name = "tsmi기타_건강보험공단연계_일차의료만성질환_비대면서비스문자상담"
        Me.tsmi기타_건강보험공단연계_일차의료만성질환_비대면서비스문자상담.Size = New System.Drawing.Size(266, 22)
        Me.tsmi기타_건강보험공단연계_일차의료만성질환_비대면서비스문자상담.Text = "비대면서비스(문자상담)"
        '
        'tsmi기타_건강보험공단연계_일차의료만성질환_비대면서비스전화상담
        '
        Me.tsmi기타_건강보험공단연계_일차의료만성질환_비대면서비스전화상담.Name = "tsmi기타_건강보험공단연계_일차의료만성질환_비대면서비스전화상담"
        Me.tsmi기타_건강보험공단연계_일차의료만성질환_비대면서비스전화상담.Size = New System.Drawing.Size(266, 22)
        Me.tsmi기타_건강보험공단연계_일차의료만성질환_비대면서비스전화상담.Text = "비대면서비스(전화상담)"
        '
        'tsmi기타_건강보험공단연계_일차의료만성질환_비대면서비스혈압혈당등록
        '
        Me.tsmi기타_건강보험공단연계_일차의료만성질환_비대면서비스혈압혈당등록.Name = "tsmi기타_건강보험공단연계_일차의료만성질환_비대면서비스혈압혈당등록"
        Me.tsmi기타_건강보험공단연계_일차의료만성질환_비대면서비스혈압혈당등록.Size = New System.Drawing.Size(266, 22)
        Me.tsmi기타_건강보험공단연계_일차의료만성질환_비대면서비스혈압혈당등록.Text = "비대면서비스(혈압/혈당 등록)"
        '
        'tsmi기타_건강보험공단연계_일차의료만성질환_비대면서비스신체활동
        '
        Me.tsmi기타_건강보험공단연계_일차의료만성질환_비대면서비스신체활동.Name = "tsmi기타_건강보험공단연계_일차의료만성질환_비대면서비스신체활동"
        Me.tsmi기타_건강보험공단연계_일차의료만성질환_비대면서비스신체활동.Size = New System.Drawing.Size(266, 22)
        Me.tsmi기타_건강보험공단연계_일차의료만성질환_비대면서비스신체활동.Text = "비대면서비스(신체활동)"
        '
        'tsmi기타_건강보험공단연계_일차의료만성질환_비대면서비스영양식생활
        '
        Me.tsmi기타_건강보험공단연계_일차의료만성질환_비대면서비스영양식생활.Name = "tsmi기타_건강보험공단연계_일차의료만성질환_비대면서비스영양식생활"
        Me.tsmi기타_건강보험공단연계_일차의료만성질환_비대면서비스영양식생활.Size = New System.Drawing.Size(266, 22)
        Me.tsmi기타_건강보험공단연계_일차의료만성질환_비대면서비스영양식생활.Text = "비대면서비스(영양/식생활)"
        '
        'tsmi기타_건강보험공단연계_일차의료만성질환_중간점검
        '
        Me.tsmi기타_건강보험공단연계_일차의료만성질환_중간점검.Name = "tsmi기타_건강보험공단연계_일차의료만성질환_중간점검"
        Me.tsmi기타_건강보험공단연계_일차의료만성질환_중간점검.Size = New System.Drawing.Size(266, 22)
        Me.tsmi기타_건강보험공단연계_일차의료만성질환_중간점검.Text = "중간점검"
        '
        'tsmi기타_건강보험공단연계_일차의료만성질환_청구내역조회
        '
        Me.tsmi기타_건강보험공단연계_일차의료만성질환_청구내역조회.Name = "tsmi기타_건강보험공단연계_일차의료만성질환_청구내역조회"
        Me.tsmi기타_건강보험공단연계_일차의료만성질환_청구내역조회.Size = New System.Drawing.Size(266, 22)
        Me.tsmi기타_건강보험공단연계_일차의료만성질환_청구내역조회.Text = "청구내역조회"
        '
        'tsmi기타_건강보험공단연계_진료지원정보조회
        '
        Me.tsmi기타_건강보험공단연계_진료지원정보조회.Name = "tsmi기타_건강보험공단연계_진료지원정보조회"
        Me.tsmi기타_건강보험공단연계_진료지원정보조회.Size = New System.Drawing.Size(191, 22)
        Me.tsmi기타_건강보험공단연계_진료지원정보조회.Text = "진료지원 정보조회"
        '
        'tsmi기타_일차의료만성질환
        '
        Me.tsmi기타_일차의료만성질환.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi기타_일차의료만성질환_대상자등록, Me.tsmi기타_일차의료만성질환_포괄평가계획수립, Me.tsmi기타_일차의료만성질환_점검및평가, Me.tsmi기타_일차의료만성질환_환자관리, Me.tsmi기타_일차의료만성질환_교육상담, Me.tsmi기타_일차의료만성질환_모니터링})
        Me.tsmi기타_일차의료만성질환.ForeColor = System.Drawing.Color.Maroon
        Me.tsmi기타_일차의료만성질환.Name = "tsmi기타_일차의료만성질환"
        Me.tsmi기타_일차의료만성질환.Size = New System.Drawing.Size(256, 22)
        Me.tsmi기타_일차의료만성질환.Text = "일차의료만성질환"
        '
        'tsmi기타_일차의료만성질환_대상자등록
        '
        Me.tsmi기타_일차의료만성질환_대상자등록.Name = "tsmi기타_일차의료만성질환_대상자등록"
        Me.tsmi기타_일차의료만성질환_대상자등록.Size = New System.Drawing.Size(193, 22)
        Me.tsmi기타_일차의료만성질환_대상자등록.Tag = "BZ00000048"
        Me.tsmi기타_일차의료만성질환_대상자등록.Text = "대상자등록"
        '
        'tsmi기타_일차의료만성질환_포괄평가계획수립
        '
        Me.tsmi기타_일차의료만성질환_포괄평가계획수립.Name = "tsmi기타_일차의료만성질환_포괄평가계획수립"
        Me.tsmi기타_일차의료만성질환_포괄평가계획수립.Size = New System.Drawing.Size(193, 22)
        Me.tsmi기타_일차의료만성질환_포괄평가계획수립.Tag = "BZ00000049"
        Me.tsmi기타_일차의료만성질환_포괄평가계획수립.Text = "포괄평가/계획수립"
        '
        'tsmi기타_일차의료만성질환_점검및평가
        '
        Me.tsmi기타_일차의료만성질환_점검및평가.Name = "tsmi기타_일차의료만성질환_점검및평가"
        Me.tsmi기타_일차의료만성질환_점검및평가.Size = New System.Drawing.Size(193, 22)
        Me.tsmi기타_일차의료만성질환_점검및평가.Tag = "BZ00000051"
        Me.tsmi기타_일차의료만성질환_점검및평가.Text = "점검 및 평가"
        '
        'tsmi기타_일차의료만성질환_환자관리
        '
        Me.tsmi기타_일차의료만성질환_환자관리.Name = "tsmi기타_일차의료만성질환_환자관리"
        Me.tsmi기타_일차의료만성질환_환자관리.Size = New System.Drawing.Size(193, 22)
        Me.tsmi기타_일차의료만성질환_환자관리.Tag = "BZ00000053"
        Me.tsmi기타_일차의료만성질환_환자관리.Text = "환자관리"
        '
        'tsmi기타_일차의료만성질환_교육상담
        '
        Me.tsmi기타_일차의료만성질환_교육상담.Name = "tsmi기타_일차의료만성질환_교육상담"
        Me.tsmi기타_일차의료만성질환_교육상담.Size = New System.Drawing.Size(193, 22)
        Me.tsmi기타_일차의료만성질환_교육상담.Tag = "BZ00000052"
        Me.tsmi기타_일차의료만성질환_교육상담.Text = "교육상담"
        '
        'tsmi기타_일차의료만성질환_모니터링
        '
        Me.tsmi기타_일차의료만성질환_모니터링.Name = "tsmi기타_일차의료만성질환_모니터링"
        Me.tsmi기타_일차의료만성질환_모니터링.Size = New System.Drawing.Size(193, 22)
        Me.tsmi기타_일차의료만성질환_모니터링.Tag = "BZ00000050"
        Me.tsmi기타_일차의료만성질환_모니터링.Text = "모니터링"
        '
        'tsmi쪽지
        '
        Me.tsmi쪽지.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold)
        Me.tsmi쪽지.ForeColor = System.Drawing.Color.Maroon
        Me.tsmi쪽지.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.tsmi쪽지.Name = "tsmi쪽지"
        Me.tsmi쪽지.Size = New System.Drawing.Size(26, 30)
        Me.tsmi쪽지.Text = "쪽" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "지"
        '
        'tsmi통계
        '
        Me.tsmi통계.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi통계_청구상병별통계, Me.tsmi통계_청구행위별통계, Me.tsmi통계_청구과목별통계, Me.tsmi통계_상병별통계, Me.tsmi통계_약수가통계, Me.tsmi통계_특정약품소모대장, Me.tsmi통계_지역별통계, Me.tsmi통계_연령별통계, Me.tsmi통계_진료비현황, Me.tsmi통계_외래진료현황, Me.tsmi통계_시설기호별통계, Me.tsmi통계_정신현황조사표, Me.tsmi통계_수납현황, Me.tsmi통계_미수금현황, Me.tsmi통계_수납집계, Me.tsmi통계_일일진료실적보고서})
        Me.tsmi통계.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold)
        Me.tsmi통계.ForeColor = System.Drawing.Color.Maroon
        Me.tsmi통계.Name = "tsmi통계"
        Me.tsmi통계.Size = New System.Drawing.Size(26, 30)
        Me.tsmi통계.Text = "통" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "계"
        '
        'tsmi통계_청구상병별통계
        '
        Me.tsmi통계_청구상병별통계.Name = "tsmi통계_청구상병별통계"
        Me.tsmi통계_청구상병별통계.Size = New System.Drawing.Size(200, 22)
        Me.tsmi통계_청구상병별통계.Text = "청구상병별통계"
        '
        'tsmi통계_청구행위별통계
        '
        Me.tsmi통계_청구행위별통계.Name = "tsmi통계_청구행위별통계"
        Me.tsmi통계_청구행위별통계.Size = New System.Drawing.Size(200, 22)
        Me.tsmi통계_청구행위별통계.Text = "청구행위별통계"
        '
        'tsmi통계_청구과목별통계
        '
        Me.tsmi통계_청구과목별통계.Name = "tsmi통계_청구과목별통계"
        Me.tsmi통계_청구과목별통계.Size = New System.Drawing.Size(200, 22)
        Me.tsmi통계_청구과목별통계.Text = "청구과목별통계"
        '
        'tsmi통계_상병별통계
        '
        Me.tsmi통계_상병별통계.Name = "tsmi통계_상병별통계"
        Me.tsmi통계_상병별통계.Size = New System.Drawing.Size(200, 22)
        Me.tsmi통계_상병별통계.Text = "상병별통계"
        '
        'tsmi통계_약수가통계
        '
        Me.tsmi통계_약수가통계.Name = "tsmi통계_약수가통계"
        Me.tsmi통계_약수가통계.Size = New System.Drawing.Size(200, 22)
        Me.tsmi통계_약수가통계.Text = "약수가통계"
        '
        'tsmi통계_특정약품소모대장
        '
        Me.tsmi통계_특정약품소모대장.Name = "tsmi통계_특정약품소모대장"
        Me.tsmi통계_특정약품소모대장.Size = New System.Drawing.Size(200, 22)
        Me.tsmi통계_특정약품소모대장.Text = "특정약품소모대장"
        '
        'tsmi통계_지역별통계
        '
        Me.tsmi통계_지역별통계.Name = "tsmi통계_지역별통계"
        Me.tsmi통계_지역별통계.Size = New System.Drawing.Size(200, 22)
        Me.tsmi통계_지역별통계.Text = "지역별통계"
        '
        'tsmi통계_연령별통계
        '
        Me.tsmi통계_연령별통계.Name = "tsmi통계_연령별통계"
        Me.tsmi통계_연령별통계.Size = New System.Drawing.Size(200, 22)
        Me.tsmi통계_연령별통계.Text = "연령별통계"
        '
        'tsmi통계_진료비현황
        '
        Me.tsmi통계_진료비현황.Name = "tsmi통계_진료비현황"
        Me.tsmi통계_진료비현황.Size = New System.Drawing.Size(200, 22)
        Me.tsmi통계_진료비현황.Text = "진료비현황"
        '
        'tsmi통계_외래진료현황
        '
        Me.tsmi통계_외래진료현황.Name = "tsmi통계_외래진료현황"
        Me.tsmi통계_외래진료현황.Size = New System.Drawing.Size(200, 22)
        Me.tsmi통계_외래진료현황.Text = "외래진료현황"
        '
        'tsmi통계_시설기호별통계
        '
        Me.tsmi통계_시설기호별통계.Name = "tsmi통계_시설기호별통계"
        Me.tsmi통계_시설기호별통계.Size = New System.Drawing.Size(200, 22)
        Me.tsmi통계_시설기호별통계.Text = "시설기호별통계"
        '
        'tsmi통계_정신현황조사표
        '
        Me.tsmi통계_정신현황조사표.Name = "tsmi통계_정신현황조사표"
        Me.tsmi통계_정신현황조사표.Size = New System.Drawing.Size(200, 22)
        Me.tsmi통계_정신현황조사표.Text = "정신현황조사표"
        '
        'tsmi통계_수납현황
        '
        Me.tsmi통계_수납현황.Name = "tsmi통계_수납현황"
        Me.tsmi통계_수납현황.Size = New System.Drawing.Size(200, 22)
        Me.tsmi통계_수납현황.Text = "수납현황"
        '
        'tsmi통계_미수금현황
        '
        Me.tsmi통계_미수금현황.Name = "tsmi통계_미수금현황"
        Me.tsmi통계_미수금현황.Size = New System.Drawing.Size(200, 22)
        Me.tsmi통계_미수금현황.Text = "미수금현황"
        '
        'tsmi통계_수납집계
        '
        Me.tsmi통계_수납집계.Name = "tsmi통계_수납집계"
        Me.tsmi통계_수납집계.Size = New System.Drawing.Size(200, 22)
        Me.tsmi통계_수납집계.Text = "수납집계"
        '
        'tsmi통계_일일진료실적보고서
        '
        Me.tsmi통계_일일진료실적보고서.Name = "tsmi통계_일일진료실적보고서"
        Me.tsmi통계_일일진료실적보고서.Size = New System.Drawing.Size(200, 22)
        Me.tsmi통계_일일진료실적보고서.Text = "일일진료실적보고서"
        '
        'tsmi동의서
        '
        Me.tsmi동의서.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold)
        Me.tsmi동의서.ForeColor = System.Drawing.Color.DarkBlue
        Me.tsmi동의서.Name = "tsmi동의서"
        Me.tsmi동의서.Size = New System.Drawing.Size(26, 43)
        Me.tsmi동의서.Text = "동" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "의" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "서"
        '
        'ctmsTabletCall
        '
        Me.ctmsTabletCall.Name = "ctmsTabletCall"
        Me.ctmsTabletCall.Size = New System.Drawing.Size(61, 4)
        '
        'EmrFormContextMenuStrip1
        '
        Me.EmrFormContextMenuStrip1.Name = "EmrFormContextMenuStrip1"
        Me.EmrFormContextMenuStrip1.PointerComponent = Me.tsmi서식
        Me.EmrFormContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
        '
        'tsmiTnote
        '
        Me.tsmiTnote.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold)
        Me.tsmiTnote.ForeColor = System.Drawing.Color.DarkBlue
        Me.tsmiTnote.Name = "tsmiTnote"
        Me.tsmiTnote.Size = New System.Drawing.Size(26, 43)
        Me.tsmiTnote.Text = "T" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "노" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "트"
        '
        'tsmi기타_진료의뢰회송시범사업
        '
        Me.tsmi기타_진료의뢰회송시범사업.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi기타_진료의뢰회송시범사업_송신리스트})
        Me.tsmi기타_진료의뢰회송시범사업.ForeColor = System.Drawing.Color.Maroon
        Me.tsmi기타_진료의뢰회송시범사업.Name = "tsmi기타_진료의뢰회송시범사업"
        Me.tsmi기타_진료의뢰회송시범사업.Size = New System.Drawing.Size(256, 22)
        Me.tsmi기타_진료의뢰회송시범사업.Text = "진료의뢰회송시범사업"
        '
        'tsmi기타_진료의뢰회송시범사업_송신리스트
        '
        Me.tsmi기타_진료의뢰회송시범사업_송신리스트.Name = "tsmi기타_진료의뢰회송시범사업_송신리스트"
        Me.tsmi기타_진료의뢰회송시범사업_송신리스트.Size = New System.Drawing.Size(144, 22)
        Me.tsmi기타_진료의뢰회송시범사업_송신리스트.Text = "송신리스트"
        '
        'ClinicMenu
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Dock = System.Windows.Forms.DockStyle.Left
        Me.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi기초, Me.tsmi기타업무, Me.tsmi접수, Me.tsmi지원, Me.tsmi서식, Me.tsmi정신과, Me.tsmi제증명, Me.tsmi기타, Me.tsmi통계, Me.tsmi쪽지, Me.tsmi동의서, Me.tsmiTnote})
        Me.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.ResumeLayout(False)

    End Sub

End Class
