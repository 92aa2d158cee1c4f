Partial Class ClinicMenu
    Inherits System.Windows.Forms.MenuStrip

    Friend WithEvents tsmi기타업무_방사선판독점검리스트 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi기타업무_현금영수증승인리스트 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi기타업무_발병일자리스트 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmi기타업무_DUR사유리스트 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi기타업무_DUR조제점검 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmi기타업무_전동전실리스트 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi기타업무_특정기호환자리스트 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi접수_접수 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmi접수_인적사항조회 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi접수_입퇴원조회 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi접수_접수대기출력 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmi접수_예약대기자 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi접수_가족조회 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi지원_병동등록 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi지원_입퇴원등록 As Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi지원_DRG점검표 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmi지원_예약 As Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi지원_물리치료스케줄현황 As Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi지원_물리치료스케줄데이터체크 As Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmi지원_약국 As Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi지원_주사실 As Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi지원_검사실 As Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi지원_물리치료실 As Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi지원_방사선실 As Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi지원_방사선판독실 As Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi지원_수술실 As Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi지원_영양실 As Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmi지원_지원실결과리스트 As Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi지원_장기요양점검표 As Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi정신과_집단정신치료역동상호작용적 As Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi정신과_집단정신치료지지표현적 As Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi정신과_작업및오락요법기록지 As Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi정신과_집단정신치료정신치료극 As Windows.Forms.ToolStripMenuItem
End Class
