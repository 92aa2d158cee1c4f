Partial Class frmEMRJinchal
    Inherits DevComponents.DotNetBar.OfficeForm
    Implements ComPublic.IPublicMainJin, ComPublic.IPublicMain, ComPublic.IPublicNewJinchal

    Friend WithEvents bBtn외래마약향정출력 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtn투석마약향정출력 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtnGDS As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtnCDR As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtn통증평가기록지 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtn공통서식 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents bBtnMMSE As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents popTop출력 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents popTop영수증 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents popTop조회 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents popTop삭제 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents popTop출력_공통서식 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents bBtn당직일지 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtn당직인계사항입력 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents popTop종료 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents bBtn설정 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtn단축키 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtn안경처방전출력 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtn미비기록관리 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtn중증도판정도구 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSelf As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents bBtn당직일지작성리스트 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtn서식메인 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents TabPl_opHistory As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents stabi_opHistory As DevComponents.DotNetBar.TabItem
    Friend WithEvents uOpHistory As pelnodexControls.userProgressNoteOnlyHistory
    Friend WithEvents TabControlPanel12 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents stabi_opHistory1 As DevComponents.DotNetBar.TabItem
    Friend WithEvents uOpHistory1 As pelnodexControls.userProgressNoteOnlyHistory
    Friend WithEvents chkPatientIndex As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents bbtn환자안전사고보고 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnCommonForm_Main As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnCommonForm_MMSE As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnCommonForm_GDS As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnCommonForm_CDR As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnCommonForm_통증평가기록 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnCommonForm_중증도판정도구 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents tsmi2일차의료만성질환 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi3대상자등록 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi3포괄평가계획수립 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi3점검및평가 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi3환자관리 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi3교육상담 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi3모니터링 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabPl_PsyList As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents stabi_정신치료내역 As DevComponents.DotNetBar.TabItem
    Friend WithEvents btn출생신고 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnChildGrowthGraph As DevComponents.DotNetBar.ButtonX
    Friend WithEvents chkdiff As DevComponents.DotNetBar.Controls.CheckBoxX
    Public WithEvents txt_tdbTime As DevExpress.XtraEditors.TextEdit
End Class
