Partial Class ClinicMenu
    Inherits System.Windows.Forms.MenuStrip

    Friend WithEvents tsmi지원_검안실 As ToolStripMenuItem
    Friend WithEvents tsmi동의서 As ToolStripMenuItem
    Friend WithEvents ctmsTabletCall As pelnodexControls.ContextMenuTabletPcCall
    Friend WithEvents tss기타업무_추나요법관리시스템 As ToolStripSeparator
    Friend WithEvents tsmi기타업무_추나요법관리시스템 As ToolStripMenuItem
    Friend WithEvents tsmi지원_탕제실 As ToolStripMenuItem
    Friend WithEvents tsmi지원_한방물리치료실 As ToolStripMenuItem
    Friend WithEvents tsmi지원_한방검사실 As ToolStripMenuItem
    Friend WithEvents tsmi기타업무_전과리스트 As ToolStripMenuItem
    Friend WithEvents EmrFormContextMenuStrip1 As pelnodexControls.EMRFormContextMenuStrip
    Friend WithEvents tsmi정신과_정신의학적재활요법 As ToolStripMenuItem
    Friend WithEvents tsmi지원_침구실 As ToolStripMenuItem
    Friend WithEvents tsmi정신과_응급치료 As ToolStripMenuItem
    Friend WithEvents tsmi지원_AIVIS안구이미지 As ToolStripMenuItem
    Friend WithEvents sep지원_AIVIS As ToolStripSeparator
    Friend WithEvents tsmi지원_AIVIS연동 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents tsmi접수_환자분류리스트 As ToolStripMenuItem
    Friend WithEvents tsmi기타업무_환자별특정기호체크리스트 As ToolStripMenuItem
    Friend WithEvents tsmi기타업무_명세서참고사항일괄입력 As ToolStripMenuItem
    Friend WithEvents tsmi지원_지원실별집계 As ToolStripMenuItem
    Friend WithEvents tsmi기타업무_Kardex As ToolStripMenuItem
    Friend WithEvents tsmi정신과_정신치료일괄서명 As ToolStripMenuItem
    Friend WithEvents tsmi기타_일차의료만성질환 As ToolStripMenuItem
    Friend WithEvents tsmi기타_일차의료만성질환_대상자등록 As ToolStripMenuItem
    Friend WithEvents tsmi기타_일차의료만성질환_포괄평가계획수립 As ToolStripMenuItem
    Friend WithEvents tsmi기타_일차의료만성질환_점검및평가 As ToolStripMenuItem
    Friend WithEvents tsmi기타_일차의료만성질환_환자관리 As ToolStripMenuItem
    Friend WithEvents tsmi기타_일차의료만성질환_교육상담 As ToolStripMenuItem
    Friend WithEvents tsmi기타_일차의료만성질환_모니터링 As ToolStripMenuItem
    Friend WithEvents tsmi기타업무_첩약관리시스템 As ToolStripMenuItem
    Friend WithEvents tsmi기타업무_첩약관리시스템_첩약내역조회 As ToolStripMenuItem
    Friend WithEvents tsmi기타업무_첩약관리시스템_첩약내역등록 As ToolStripMenuItem
    Friend WithEvents tsmi기타업무_첩약관리시스템_첩약관리시스템 As ToolStripMenuItem
    Friend WithEvents tsmi기타업무_첩약관리시스템_첩약동의서 As ToolStripMenuItem
    Friend WithEvents tsmi기타업무_첩약관리시스템_첩약동의리스트 As ToolStripMenuItem
    Friend WithEvents tss기타업무_마약류투약내역 As ToolStripSeparator
    Friend WithEvents tsmi기타업무_마약류투약내역조회약품리스트 As ToolStripMenuItem
    Friend WithEvents tsmi기타_건강보험공단연계_진료지원정보조회 As ToolStripMenuItem
End Class
