Partial Class ClinicMenu
    Inherits System.Windows.Forms.MenuStrip

    Friend WithEvents tsmi기타_건강보험공단연계_일차의료만성질환_바우처청구내역조회 As ToolStripMenuItem
    Friend WithEvents tsmi기타_건강보험공단연계_일차의료만성질환_포괄평가케어플랜 As ToolStripMenuItem
    Friend WithEvents tsmi기타_건강보험공단연계_일차의료만성질환_교육상담 As ToolStripMenuItem
    Friend WithEvents tsmi기타_건강보험공단연계_일차의료만성질환_소그룹교육 As ToolStripMenuItem
    Friend WithEvents tsmi기타_건강보험공단연계_일차의료만성질환_환자모니터링 As ToolStripMenuItem
    Friend WithEvents tsmi기타_건강보험공단연계_일차의료만성질환_비대면서비스문자상담 As ToolStripMenuItem
    Friend WithEvents tsmi기타_건강보험공단연계_일차의료만성질환_비대면서비스전화상담 As ToolStripMenuItem
    Friend WithEvents tsmi기타_건강보험공단연계_일차의료만성질환_비대면서비스혈압혈당등록 As ToolStripMenuItem
    Friend WithEvents tsmi기타_건강보험공단연계_일차의료만성질환_비대면서비스신체활동 As ToolStripMenuItem
    Friend WithEvents tsmi기타_건강보험공단연계_일차의료만성질환_비대면서비스영양식생활 As ToolStripMenuItem
    Friend WithEvents tsmi기타_건강보험공단연계_일차의료만성질환_중간점검 As ToolStripMenuItem
    Friend WithEvents tsmi기타_건강보험공단연계_일차의료만성질환_청구내역조회 As ToolStripMenuItem
    Friend WithEvents tsmi정신과_격리강박리스트 As ToolStripMenuItem
    Friend WithEvents tsmi정신과_정신치료통계 As ToolStripMenuItem
    Friend WithEvents tsmi기타_지시오더일괄종료 As ToolStripMenuItem
    Friend WithEvents tsmi기타_진료정보교류사업_진료회신서작성 As ToolStripMenuItem
    Friend WithEvents tsmi정신과_인지행동치료_집단 As ToolStripMenuItem
    Friend WithEvents tsmi통계 As ToolStripMenuItem
    Friend WithEvents tsmi통계_청구상병별통계 As ToolStripMenuItem
    Friend WithEvents tsmi통계_청구행위별통계 As ToolStripMenuItem
    Friend WithEvents tsmi통계_청구과목별통계 As ToolStripMenuItem
    Friend WithEvents tsmi통계_상병별통계 As ToolStripMenuItem
    Friend WithEvents tsmi통계_약수가통계 As ToolStripMenuItem
    Friend WithEvents tsmi통계_특정약품소모대장 As ToolStripMenuItem
    Friend WithEvents tsmi통계_지역별통계 As ToolStripMenuItem
    Friend WithEvents tsmi통계_연령별통계 As ToolStripMenuItem
    Friend WithEvents tsmi통계_진료비현황 As ToolStripMenuItem
    Friend WithEvents tsmi통계_외래진료현황 As ToolStripMenuItem
    Friend WithEvents tsmi통계_시설기호별통계 As ToolStripMenuItem
    Friend WithEvents tsmi통계_정신현황조사표 As ToolStripMenuItem
    Friend WithEvents tsmi통계_수납현황 As ToolStripMenuItem
    Friend WithEvents tsmi통계_미수금현황 As ToolStripMenuItem
    Friend WithEvents tsmi통계_수납집계 As ToolStripMenuItem
    Friend WithEvents tsmi통계_일일진료실적보고서 As ToolStripMenuItem

End Class
