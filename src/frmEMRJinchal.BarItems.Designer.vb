Imports DevExpress.XtraBars

Partial Class frmEMRJinchal
    Inherits DevComponents.DotNetBar.OfficeForm

    Friend WithEvents bBtn청구사전점검 As BarButtonItem
    Friend WithEvents BarManager1 As BarManager
    Friend WithEvents barDockControlTop As BarDockControl
    Friend WithEvents barDockControlBottom As BarDockControl
    Friend WithEvents barDockControlLeft As BarDockControl
    Friend WithEvents barDockControlRight As BarDockControl
    Friend WithEvents bBtn월삭제 As BarButtonItem
    Friend WithEvents bBtn처방 As BarButtonItem
    Friend WithEvents bBtn예방접종 As BarButtonItem
    Friend WithEvents bBtn일괄전자서명 As BarButtonItem
    Friend WithEvents bBtn전자서명내역조회 As BarButtonItem
    Friend WithEvents bBtn똑딱어드민웹뷰 As BarButtonItem
    Friend WithEvents bBtnHbA1c As BarButtonItem
    Friend WithEvents bBtn마약류의료쇼핑방지조회 As BarButtonItem
    Friend WithEvents bBtn마약류의료쇼핑방지키등록 As BarButtonItem
    Friend WithEvents bBtn유형변환 As BarButtonItem
    Friend WithEvents bBtn처방코드변환 As BarButtonItem
    Friend WithEvents bBtn입원환자약정수납 As BarButtonItem
    Friend WithEvents bBtn케어약정수납 As BarButtonItem
    Friend WithEvents bBtn위탁진료관리 As BarButtonItem
    Friend WithEvents bBtn수납대장 As BarButtonItem
    Friend WithEvents bBtn발행번호 As BarButtonItem
    Friend WithEvents bBtn처방전출력 As BarButtonItem
    Friend WithEvents bBtn의무기록출력 As BarButtonItem
    Friend WithEvents bBtn청구명단출력 As BarButtonItem
    Friend WithEvents bBtn진료비내역서출력 As BarButtonItem
    Friend WithEvents bBtn진료비납입확인서 As BarButtonItem
    Friend WithEvents bBtn채혈업무 As BarButtonItem
    Friend WithEvents bBtn산재후유증상등록 As BarButtonItem
    Friend WithEvents bBtn진료명단일괄변경 As BarButtonItem
    Friend WithEvents bBtn자보산재환자리스트 As BarButtonItem
    Friend WithEvents bBtn수액바코드출력 As BarButtonItem
    Friend WithEvents bBtn입퇴원기록지 As BarButtonItem
    Friend WithEvents bBtn상급병실일괄미적용 As BarButtonItem
End Class
