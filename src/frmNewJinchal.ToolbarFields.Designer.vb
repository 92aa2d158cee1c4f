Partial Class frmNewJinchal
    Inherits DevComponents.DotNetBar.OfficeForm

    Friend WithEvents TabControlPanel2 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents stabi_opHistory As DevComponents.DotNetBar.TabItem
    Friend WithEvents HotKey1 As HotKey
    Public WithEvents txt_Jungsang As System.Windows.Forms.RichTextBox
    Friend WithEvents btnTop_호출 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnTop_Forum As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnTop_안과검사 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnTop_src As DevComponents.DotNetBar.ButtonX
    Friend WithEvents pnl안과검사 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents User안과검사1 As pelnodexControls.안과검사.User안과검사
    Friend WithEvents stabi_안과검사 As DevComponents.DotNetBar.TabItem
    Friend WithEvents btnTop저장 As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents popTop저장 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents bBtn입원으로저장 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtn청구사전점검 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents btnTop삭제 As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents btnTop검안저장 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnTop재저장 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents bBtn월삭제 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents popTop삭제 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents btnTop조회 As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents StackPanel1 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents btnTop취소 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents bBtn처방 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtn예방접종 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtn일괄전자서명 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtn전자서명내역조회 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtn진료수정이력조회 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtn똑딱어드민웹뷰 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtnHbA1c As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtn마약류의료쇼핑방지조회 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtn마약류의료쇼핑방지키등록 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents popTop조회 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents bBtn유형변환 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtn처방코드변환 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtn입원환자약정수납 As DevExpress.XtraBars.BarButtonItem
End Class
