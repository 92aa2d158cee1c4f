Partial Class ClinicMenu
    Inherits System.Windows.Forms.MenuStrip

    Friend WithEvents tsmi정신과_개인정신치료I As ToolStripMenuItem
    Friend WithEvents tsmi정신과_개인정신치료II As ToolStripMenuItem
    Friend WithEvents tsmi정신과_개인정신치료III As ToolStripMenuItem
    Friend WithEvents tsmi정신과_개인정신치료IV As ToolStripMenuItem
    Friend WithEvents tsmi정신과_개인정신치료V As ToolStripMenuItem
    Friend WithEvents tsmi정신과_개인정신치료기록일괄확인 As ToolStripMenuItem
    Friend WithEvents tsmi정신과_정신치료기록조회 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator13 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator14 As ToolStripSeparator
    Friend WithEvents tsmi기타_이미지 As ToolStripMenuItem
    Friend WithEvents tsmi기타_지시오더 As ToolStripMenuItem
    Friend WithEvents tsmi기타_지시오더리스트 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator15 As ToolStripSeparator
    Friend WithEvents tsmi기타_DRG분류별상병수술조회 As ToolStripMenuItem
    Friend WithEvents tsmi기타_Transfer요청리스트 As ToolStripMenuItem
    Friend WithEvents tsmi기타_일자별환자기록지 As ToolStripMenuItem
    Friend WithEvents tsmi기타_입원환자복약지도정보 As ToolStripMenuItem
    Friend WithEvents tsmi기타_외출외박리스트 As ToolStripMenuItem
    Friend WithEvents tsmi기타_치매검사결과리스트 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator16 As ToolStripSeparator
    Friend WithEvents tsmi기타_특정질병환자정보조회DUR As ToolStripMenuItem
    Friend WithEvents tsmi기타_환자특정정보기초등록 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator17 As ToolStripSeparator
    Friend WithEvents tsmi기타_감염병관리시스템 As ToolStripMenuItem
    Friend WithEvents tsmi기타_진료정보교류사업 As ToolStripMenuItem
    Friend WithEvents tsmi기타_진료정보교류사업_송수신리스트 As ToolStripMenuItem
    Friend WithEvents tsmi기타_진료정보교류사업_동의서작성 As ToolStripMenuItem
    Friend WithEvents tsmi기타_진료정보교류사업_철회서작성 As ToolStripMenuItem
    Friend WithEvents tsmi기타_진료정보교류사업_진료의뢰서작성 As ToolStripMenuItem
    Friend WithEvents tsmi기타_진료정보교류사업_진료회송서작성 As ToolStripMenuItem
    Friend WithEvents tsmi기타_진료정보교류사업_진료기록요약지작성 As ToolStripMenuItem
    Friend WithEvents tsmi기타_건강보험공단연계 As ToolStripMenuItem
    Friend WithEvents tsmi기타_건강보험공단연계_일차의료만성질환 As ToolStripMenuItem
    Friend WithEvents tsmi기타_건강보험공단연계_일차의료만성질환_환자등록 As ToolStripMenuItem
    Friend WithEvents tsmi기타_건강보험공단연계_일차의료만성질환_의원현황조회 As ToolStripMenuItem
    Friend WithEvents tsmi기타_건강보험공단연계_일차의료만성질환_개별환자조회 As ToolStripMenuItem
    Friend WithEvents tsmi기타_건강보험공단연계_일차의료만성질환_바우처조회및결과등록 As ToolStripMenuItem

End Class
