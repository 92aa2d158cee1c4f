Partial Class ClinicMenu
    Inherits System.Windows.Forms.MenuStrip

    Friend WithEvents tsmi기초 As ToolStripMenuItem
    Friend WithEvents tsmi기타업무 As ToolStripMenuItem
    Friend WithEvents tsmi접수 As ToolStripMenuItem
    Friend WithEvents tsmi지원 As ToolStripMenuItem
    Friend WithEvents tsmi서식 As ToolStripMenuItem
    Friend WithEvents tsmi정신과 As ToolStripMenuItem
    Friend WithEvents tsmi제증명 As ToolStripMenuItem
    Friend WithEvents tsmi기타 As ToolStripMenuItem
    Friend WithEvents tsmi쪽지 As ToolStripMenuItem

#Region "기초"

    Friend WithEvents tsmi기초_공휴일등록 As ToolStripMenuItem
    Friend WithEvents tsmi기초_약수가등록 As ToolStripMenuItem
    Friend WithEvents tsmi기초_상병등록 As ToolStripMenuItem
    Friend WithEvents tsmi기초_묶음등록 As ToolStripMenuItem
    Friend WithEvents tsmi기초_사업장기호등록 As ToolStripMenuItem
    Friend WithEvents tsmi기초_우편번호등록 As ToolStripMenuItem
    Friend WithEvents tsmi기초_기타코드등록 As ToolStripMenuItem
    Friend WithEvents tsmi기초_분류코드등록 As ToolStripMenuItem
    Friend WithEvents tsmi기초_EDI코드등록 As ToolStripMenuItem
    Friend WithEvents tsmi기초_DRG코드등록 As ToolStripMenuItem
    Friend WithEvents tsmi기초_의뢰기관등록 As ToolStripMenuItem
    Friend WithEvents tsmi기초_병원관련등록 As ToolStripMenuItem
    Friend WithEvents tsmi기초_증상등록 As ToolStripMenuItem
    Friend WithEvents tsmi기초_식이기초등록 As ToolStripMenuItem
    Friend WithEvents tsmi기초_의사등록 As ToolStripMenuItem
    Friend WithEvents tsmi기초_병실등록 As ToolStripMenuItem

#End Region

#Region "기타업무"

    Friend WithEvents tsmi기타업무_위탁검사접수 As ToolStripMenuItem
    Friend WithEvents tsmi기타업무_위탁검사결과조회 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents tsmi기타업무_처방일괄입력 As ToolStripMenuItem
    Friend WithEvents tsmi기타업무_버발오더일괄확인 As ToolStripMenuItem
    Friend WithEvents tsmi기타업무_장기요양점검표일괄확인 As ToolStripMenuItem
    Friend WithEvents tsmi기타업무_오더일자별리스트 As ToolStripMenuItem
    Friend WithEvents tsmi기타업무_오더월별리스트 As ToolStripMenuItem
    Friend WithEvents tsmi기타업무_병실현황판 As ToolStripMenuItem
    Friend WithEvents tsmi기타업무_일자별물리치료스케줄 As ToolStripMenuItem
    Friend WithEvents tsmi기타업무_환자별물리치료스케줄현황 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents tsmi기타업무_특정처방조회 As ToolStripMenuItem
    Friend WithEvents tsmi기타업무_환자체크리스트 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
    Friend WithEvents tsmi기타업무_의료급여진료확인리스트 As ToolStripMenuItem

#End Region

End Class
