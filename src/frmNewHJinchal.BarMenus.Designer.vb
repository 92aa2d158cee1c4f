Partial Class frmNewHJinchal
    Inherits DevComponents.DotNetBar.OfficeForm

    Friend WithEvents bBtn진료비내역서출력 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtn진료비납입확인서 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtn산재후유증상등록 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtn자보산재환자리스트 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtn공통서식 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents bBtnMMSE As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtnGDS As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtnCDR As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtn통증평가기록지 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents bBtn입원으로저장 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtn청구사전점검 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtn월삭제 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtn처방 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtn일괄전자서명 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtn전자서명내역조회 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtn진료수정이력조회 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtn유형변환 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtn처방코드변환 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtn입원환자약정수납 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents popTop영수증 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents popTop조회 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents popTop삭제 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents popTop저장 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents popTop출력_공통서식 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents btnHerbs As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents bBtn첩약처방리스트 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents pop첩약처방 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents bBtn미비기록관리 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtn중증도평가도구 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Splitter1 As Splitter
    Friend WithEvents popTop공통서식 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents btnTop_공통서식 As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents bBtn당직일지작성리스트 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents bBtn서식메인 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnTop환자안전사고보고 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents bBtn첩약약재단가등록 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtn첩약기준처방등록 As DevExpress.XtraBars.BarButtonItem
End Class
