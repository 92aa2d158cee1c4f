Partial Class frmNewJinchal
    Inherits DevComponents.DotNetBar.OfficeForm

    Friend WithEvents bBtn케어약정수납 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtn위탁진료관리 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnTop영수증 As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents popTop영수증 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents bBtn수납대장 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtn발행번호 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtn처방전출력 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtn의무기록출력 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtn청구명단출력 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtn진료비내역서출력 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtn진료비납입확인서 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtn채혈업무 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtn산재후유증상등록 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtn진료명단일괄변경 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtn자보산재환자리스트 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtn수액바코드출력 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtn입퇴원기록지 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtn상급병실일괄미적용 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtn외래마약향정출력 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtn투석마약향정출력 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents popTop출력_공통서식 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents bBtnGDS As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtnCDR As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtn통증평가기록지 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnTopPrint As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents popTop출력 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents btnTop설정 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnTop단축키 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnTop종료 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents bBtn공통서식 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents bBtnMMSE As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtn미비기록관리 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtn당일원내약전체출력 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtn당일원내약퇴원약출력 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemButtonEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents bBtn당일원내약전체출력미리보기 As DevExpress.XtraBars.BarButtonItem
End Class
