Partial Class frmNewJinchal
    Inherits DevComponents.DotNetBar.OfficeForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNewJinchal))
        CType(Me.bBtn입원으로저장, DevExpress.XtraBars.BarItem).Name = "bBtn입원으로저장"
        Me.bBtn청구사전점검.Caption = "청구사전점검"
        CType(Me.bBtn청구사전점검, DevExpress.XtraBars.BarItem).CategoryGuid = New System.Guid("f239ccc3-ea15-4d0e-b4db-bbf04b4a5d41")
        CType(Me.bBtn청구사전점검, DevExpress.XtraBars.BarItem).Id = 1
        CType(CType(Me.bBtn청구사전점검, DevExpress.XtraBars.BarItem).ItemAppearance, DevExpress.XtraBars.StateAppearances).Normal.Options.UseFont = True
        CType(Me.bBtn청구사전점검, DevExpress.XtraBars.BarItem).Name = "bBtn청구사전점검"
        Me.bBtn월삭제.Caption = "월삭제"
        CType(Me.bBtn월삭제, DevExpress.XtraBars.BarItem).CategoryGuid = New System.Guid("ff401d3c-9ee6-4980-bed1-4d22be095c04")
        CType(Me.bBtn월삭제, DevExpress.XtraBars.BarItem).Id = 2
        CType(CType(Me.bBtn월삭제, DevExpress.XtraBars.BarItem).ItemAppearance, DevExpress.XtraBars.StateAppearances).Normal.Options.UseFont = True
        CType(Me.bBtn월삭제, DevExpress.XtraBars.BarItem).Name = "bBtn월삭제"
        Me.bBtn처방.Caption = "처방"
        CType(Me.bBtn처방, DevExpress.XtraBars.BarItem).CategoryGuid = New System.Guid("3967be0c-9bc6-4415-ae2d-15b37377ffb5")
        CType(Me.bBtn처방, DevExpress.XtraBars.BarItem).Id = 3
        CType(CType(Me.bBtn처방, DevExpress.XtraBars.BarItem).ItemAppearance, DevExpress.XtraBars.StateAppearances).Normal.Options.UseFont = True
        CType(Me.bBtn처방, DevExpress.XtraBars.BarItem).Name = "bBtn처방"
        Me.bBtn예방접종.Caption = "예방접종"
        CType(Me.bBtn예방접종, DevExpress.XtraBars.BarItem).CategoryGuid = New System.Guid("3967be0c-9bc6-4415-ae2d-15b37377ffb5")
        CType(Me.bBtn예방접종, DevExpress.XtraBars.BarItem).Id = 4
        CType(CType(Me.bBtn예방접종, DevExpress.XtraBars.BarItem).ItemAppearance, DevExpress.XtraBars.StateAppearances).Normal.Options.UseFont = True
        CType(Me.bBtn예방접종, DevExpress.XtraBars.BarItem).Name = "bBtn예방접종"
        Me.bBtn일괄전자서명.Caption = "일괄전자서명"
        CType(Me.bBtn일괄전자서명, DevExpress.XtraBars.BarItem).CategoryGuid = New System.Guid("3967be0c-9bc6-4415-ae2d-15b37377ffb5")
        CType(Me.bBtn일괄전자서명, DevExpress.XtraBars.BarItem).Id = 5
        CType(CType(Me.bBtn일괄전자서명, DevExpress.XtraBars.BarItem).ItemAppearance, DevExpress.XtraBars.StateAppearances).Normal.Options.UseFont = True
        CType(Me.bBtn일괄전자서명, DevExpress.XtraBars.BarItem).Name = "bBtn일괄전자서명"
        Me.bBtn전자서명내역조회.Caption = "전자서명내역조회"
        CType(Me.bBtn전자서명내역조회, DevExpress.XtraBars.BarItem).CategoryGuid = New System.Guid("3967be0c-9bc6-4415-ae2d-15b37377ffb5")
        CType(Me.bBtn전자서명내역조회, DevExpress.XtraBars.BarItem).Id = 6
        CType(CType(Me.bBtn전자서명내역조회, DevExpress.XtraBars.BarItem).ItemAppearance, DevExpress.XtraBars.StateAppearances).Normal.Options.UseFont = True
        CType(Me.bBtn전자서명내역조회, DevExpress.XtraBars.BarItem).Name = "bBtn전자서명내역조회"
        Me.bBtn진료수정이력조회.Caption = "진료수정이력조회"
        CType(Me.bBtn진료수정이력조회, DevExpress.XtraBars.BarItem).CategoryGuid = New System.Guid("3967be0c-9bc6-4415-ae2d-15b37377ffb5")
        CType(Me.bBtn진료수정이력조회, DevExpress.XtraBars.BarItem).Id = 7
        CType(CType(Me.bBtn진료수정이력조회, DevExpress.XtraBars.BarItem).ItemAppearance, DevExpress.XtraBars.StateAppearances).Normal.Options.UseFont = True
        CType(Me.bBtn진료수정이력조회, DevExpress.XtraBars.BarItem).Name = "bBtn진료수정이력조회"
        Me.bBtn똑딱어드민웹뷰.Caption = "똑딱어드민웹뷰"
        CType(Me.bBtn똑딱어드민웹뷰, DevExpress.XtraBars.BarItem).CategoryGuid = New System.Guid("3967be0c-9bc6-4415-ae2d-15b37377ffb5")
        CType(Me.bBtn똑딱어드민웹뷰, DevExpress.XtraBars.BarItem).Id = 9
        CType(CType(Me.bBtn똑딱어드민웹뷰, DevExpress.XtraBars.BarItem).ItemAppearance, DevExpress.XtraBars.StateAppearances).Normal.Options.UseFont = True
        CType(Me.bBtn똑딱어드민웹뷰, DevExpress.XtraBars.BarItem).Name = "bBtn똑딱어드민웹뷰"
        Me.bBtnHbA1c.Caption = "HbA1c 조회"
        CType(Me.bBtnHbA1c, DevExpress.XtraBars.BarItem).CategoryGuid = New System.Guid("3967be0c-9bc6-4415-ae2d-15b37377ffb5")
        CType(Me.bBtnHbA1c, DevExpress.XtraBars.BarItem).Id = 10
        CType(CType(Me.bBtnHbA1c, DevExpress.XtraBars.BarItem).ItemAppearance, DevExpress.XtraBars.StateAppearances).Normal.Options.UseFont = True
        CType(Me.bBtnHbA1c, DevExpress.XtraBars.BarItem).Name = "bBtnHbA1c"
        Me.bBtn마약류의료쇼핑방지조회.Caption = "마약류 의료 쇼핑 방지 조회"
        CType(Me.bBtn마약류의료쇼핑방지조회, DevExpress.XtraBars.BarItem).CategoryGuid = New System.Guid("3967be0c-9bc6-4415-ae2d-15b37377ffb5")
        CType(Me.bBtn마약류의료쇼핑방지조회, DevExpress.XtraBars.BarItem).Id = 11
        CType(CType(Me.bBtn마약류의료쇼핑방지조회, DevExpress.XtraBars.BarItem).ItemAppearance, DevExpress.XtraBars.StateAppearances).Normal.Options.UseFont = True
        CType(Me.bBtn마약류의료쇼핑방지조회, DevExpress.XtraBars.BarItem).Name = "bBtn마약류의료쇼핑방지조회"
        Me.bBtn마약류의료쇼핑방지키등록.Caption = "마약류 의료 쇼핑 방지 키 등록"
        CType(Me.bBtn마약류의료쇼핑방지키등록, DevExpress.XtraBars.BarItem).CategoryGuid = New System.Guid("3967be0c-9bc6-4415-ae2d-15b37377ffb5")
        CType(Me.bBtn마약류의료쇼핑방지키등록, DevExpress.XtraBars.BarItem).Id = 12
        CType(CType(Me.bBtn마약류의료쇼핑방지키등록, DevExpress.XtraBars.BarItem).ItemAppearance, DevExpress.XtraBars.StateAppearances).Normal.Options.UseFont = True
        CType(Me.bBtn마약류의료쇼핑방지키등록, DevExpress.XtraBars.BarItem).Name = "bBtn마약류의료쇼핑방지키등록"
        Me.bBtn유형변환.Caption = "유형변환"
        CType(Me.bBtn유형변환, DevExpress.XtraBars.BarItem).CategoryGuid = New System.Guid("ff401d3c-9ee6-4980-bed1-4d22be095c04")
        CType(Me.bBtn유형변환, DevExpress.XtraBars.BarItem).Id = 13
        CType(CType(Me.bBtn유형변환, DevExpress.XtraBars.BarItem).ItemAppearance, DevExpress.XtraBars.StateAppearances).Normal.Options.UseFont = True
        CType(Me.bBtn유형변환, DevExpress.XtraBars.BarItem).Name = "bBtn유형변환"
        Me.bBtn처방코드변환.Caption = "처방코드변환"
        CType(Me.bBtn처방코드변환, DevExpress.XtraBars.BarItem).CategoryGuid = New System.Guid("ff401d3c-9ee6-4980-bed1-4d22be095c04")
        CType(Me.bBtn처방코드변환, DevExpress.XtraBars.BarItem).Id = 14
        CType(CType(Me.bBtn처방코드변환, DevExpress.XtraBars.BarItem).ItemAppearance, DevExpress.XtraBars.StateAppearances).Normal.Options.UseFont = True
        CType(Me.bBtn처방코드변환, DevExpress.XtraBars.BarItem).Name = "bBtn처방코드변환"
        Me.bBtn입원환자약정수납.Caption = "입원환자약정수납"
        CType(Me.bBtn입원환자약정수납, DevExpress.XtraBars.BarItem).CategoryGuid = New System.Guid("ff401d3c-9ee6-4980-bed1-4d22be095c04")
        CType(Me.bBtn입원환자약정수납, DevExpress.XtraBars.BarItem).Id = 15
        CType(CType(Me.bBtn입원환자약정수납, DevExpress.XtraBars.BarItem).ItemAppearance, DevExpress.XtraBars.StateAppearances).Normal.Options.UseFont = True
        CType(Me.bBtn입원환자약정수납, DevExpress.XtraBars.BarItem).Name = "bBtn입원환자약정수납"
        Me.bBtn케어약정수납.Caption = "케어약정수납"
        CType(Me.bBtn케어약정수납, DevExpress.XtraBars.BarItem).CategoryGuid = New System.Guid("ff401d3c-9ee6-4980-bed1-4d22be095c04")
        CType(Me.bBtn케어약정수납, DevExpress.XtraBars.BarItem).Id = 16
        CType(CType(Me.bBtn케어약정수납, DevExpress.XtraBars.BarItem).ItemAppearance, DevExpress.XtraBars.StateAppearances).Normal.Options.UseFont = True
        CType(Me.bBtn케어약정수납, DevExpress.XtraBars.BarItem).Name = "bBtn케어약정수납"
        Me.bBtn위탁진료관리.Caption = "위탁진료관리"
        CType(Me.bBtn위탁진료관리, DevExpress.XtraBars.BarItem).CategoryGuid = New System.Guid("ff401d3c-9ee6-4980-bed1-4d22be095c04")
        CType(Me.bBtn위탁진료관리, DevExpress.XtraBars.BarItem).Id = 17
        CType(CType(Me.bBtn위탁진료관리, DevExpress.XtraBars.BarItem).ItemAppearance, DevExpress.XtraBars.StateAppearances).Normal.Options.UseFont = True
        CType(Me.bBtn위탁진료관리, DevExpress.XtraBars.BarItem).Name = "bBtn위탁진료관리"
        Me.bBtn미비기록관리.Caption = "미비기록관리"
        CType(Me.bBtn미비기록관리, DevExpress.XtraBars.BarItem).Id = 44
        CType(CType(Me.bBtn미비기록관리, DevExpress.XtraBars.BarItem).ItemAppearance, DevExpress.XtraBars.StateAppearances).Normal.Options.UseFont = True
        CType(Me.bBtn미비기록관리, DevExpress.XtraBars.BarItem).Name = "bBtn미비기록관리"
        CType(Me.RepositoryItemTextEdit1, DevExpress.XtraEditors.Repository.RepositoryItem).AutoHeight = False
        CType(Me.RepositoryItemTextEdit1, DevExpress.XtraEditors.Repository.RepositoryItem).Name = "RepositoryItemTextEdit1"
        CType(Me.RepositoryItemButtonEdit1, DevExpress.XtraEditors.Repository.RepositoryItem).AutoHeight = False
        Me.RepositoryItemButtonEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        CType(Me.RepositoryItemButtonEdit1, DevExpress.XtraEditors.Repository.RepositoryItem).Name = "RepositoryItemButtonEdit1"
        Me.btnTop영수증.DropDownControl = Me.popTop영수증
        CType(Me.btnTop영수증, DevExpress.XtraEditors.SimpleButton).ImageOptions.Image = CType(resources.GetObject("btnTop영수증.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTop영수증.Location = New System.Drawing.Point(547, 0)
        Me.btnTop영수증.Margin = New System.Windows.Forms.Padding(0)
        Me.btnTop영수증.MenuManager = Me.BarManager1
        Me.btnTop영수증.Name = "btnTop영수증"
        CType(Me.btnTop영수증, DevExpress.XtraEditors.BaseButton).PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.btnTop영수증.Size = New System.Drawing.Size(80, 28)
        Me.btnTop영수증.TabIndex = 347
        CType(Me.btnTop영수증, DevExpress.XtraEditors.SimpleButton).Text = "영수증"
        CType(Me.popTop영수증, DevExpress.XtraBars.PopupMenuBase).LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn유형변환), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn처방코드변환), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn입원환자약정수납), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn케어약정수납), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn위탁진료관리)})
        CType(Me.popTop영수증, DevExpress.XtraBars.PopupMenuBase).Manager = Me.BarManager1
        CType(Me.popTop영수증, DevExpress.XtraBars.PopupMenuBase).Name = "popTop영수증"
        Me.btnTop조회.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Hide
        Me.btnTop조회.DropDownControl = Me.popTop조회
        CType(Me.btnTop조회, DevExpress.XtraEditors.SimpleButton).ImageOptions.Image = CType(resources.GetObject("btnTop조회.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTop조회.Location = New System.Drawing.Point(472, 0)
        Me.btnTop조회.Margin = New System.Windows.Forms.Padding(0)
        Me.btnTop조회.MenuManager = Me.BarManager1
        Me.btnTop조회.Name = "btnTop조회"
        CType(Me.btnTop조회, DevExpress.XtraEditors.BaseButton).PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.btnTop조회.Size = New System.Drawing.Size(75, 28)
        Me.btnTop조회.TabIndex = 346
        CType(Me.btnTop조회, DevExpress.XtraEditors.SimpleButton).Text = "조회"
        CType(Me.popTop조회, DevExpress.XtraBars.PopupMenuBase).LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn처방), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn예방접종), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn일괄전자서명), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn전자서명내역조회), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn진료수정이력조회), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtnHbA1c), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn똑딱어드민웹뷰, True), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn마약류의료쇼핑방지조회, True), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn마약류의료쇼핑방지키등록), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn미비기록관리, True)})
        CType(Me.popTop조회, DevExpress.XtraBars.PopupMenuBase).Manager = Me.BarManager1
        CType(Me.popTop조회, DevExpress.XtraBars.PopupMenuBase).Name = "popTop조회"
        Me.btnTop취소.Appearance.ForeColor = System.Drawing.Color.Black
        Me.btnTop취소.Appearance.Options.UseForeColor = True
        Me.btnTop취소.ImageOptions.Image = CType(resources.GetObject("btnTop취소.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTop취소.Location = New System.Drawing.Point(412, 0)
        Me.btnTop취소.Margin = New System.Windows.Forms.Padding(0)
        Me.btnTop취소.Name = "btnTop취소"
        Me.btnTop취소.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.btnTop취소.Size = New System.Drawing.Size(60, 28)
        Me.btnTop취소.TabIndex = 344
        Me.btnTop취소.Text = "취소"
        Me.btnTop삭제.DropDownControl = Me.popTop삭제
        CType(Me.btnTop삭제, DevExpress.XtraEditors.SimpleButton).ImageOptions.Image = CType(resources.GetObject("btnTop삭제.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTop삭제.Location = New System.Drawing.Point(337, 0)
        Me.btnTop삭제.Margin = New System.Windows.Forms.Padding(0)
        Me.btnTop삭제.MenuManager = Me.BarManager1
        Me.btnTop삭제.Name = "btnTop삭제"
        CType(Me.btnTop삭제, DevExpress.XtraEditors.BaseButton).PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.btnTop삭제.Size = New System.Drawing.Size(75, 28)
        Me.btnTop삭제.TabIndex = 345
        CType(Me.btnTop삭제, DevExpress.XtraEditors.SimpleButton).Text = "삭제"
        CType(Me.popTop삭제, DevExpress.XtraBars.PopupMenuBase).LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn월삭제)})
        CType(Me.popTop삭제, DevExpress.XtraBars.PopupMenuBase).Manager = Me.BarManager1
        CType(Me.popTop삭제, DevExpress.XtraBars.PopupMenuBase).Name = "popTop삭제"
        Me.btnTop검안저장.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnTop검안저장.Appearance.ForeColor = System.Drawing.Color.Purple
        Me.btnTop검안저장.Appearance.Options.UseFont = True
        Me.btnTop검안저장.Appearance.Options.UseForeColor = True
        Me.btnTop검안저장.ImageOptions.Image = CType(resources.GetObject("btnTop검안저장.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTop검안저장.Location = New System.Drawing.Point(257, 0)
        Me.btnTop검안저장.Margin = New System.Windows.Forms.Padding(0)
        Me.btnTop검안저장.Name = "btnTop검안저장"
        Me.btnTop검안저장.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.btnTop검안저장.Size = New System.Drawing.Size(80, 28)
        Me.btnTop검안저장.TabIndex = 343
        Me.btnTop검안저장.Text = "검안저장"
        Me.btn청구사전점검.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn청구사전점검.Appearance.ForeColor = System.Drawing.Color.ForestGreen
        Me.btn청구사전점검.Appearance.Options.UseFont = True
        Me.btn청구사전점검.Appearance.Options.UseForeColor = True
        Me.btn청구사전점검.Appearance.Options.UseTextOptions = True
        Me.btn청구사전점검.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.btn청구사전점검.ImageOptions.Image = CType(resources.GetObject("btn청구사전점검.ImageOptions.Image"), System.Drawing.Image)
        Me.btn청구사전점검.Location = New System.Drawing.Point(177, 0)
        Me.btn청구사전점검.Margin = New System.Windows.Forms.Padding(0)
        Me.btn청구사전점검.Name = "btn청구사전점검"
        Me.btn청구사전점검.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.btn청구사전점검.Size = New System.Drawing.Size(80, 28)
        Me.btn청구사전점검.TabIndex = 352
        Me.btn청구사전점검.Text = "청구사전점검"
        Me.btnTop재저장.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnTop재저장.Appearance.ForeColor = System.Drawing.Color.Purple
        Me.btnTop재저장.Appearance.Options.UseFont = True
        Me.btnTop재저장.Appearance.Options.UseForeColor = True
        Me.btnTop재저장.ImageOptions.Image = CType(resources.GetObject("btnTop재저장.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTop재저장.Location = New System.Drawing.Point(97, 0)
        Me.btnTop재저장.Margin = New System.Windows.Forms.Padding(0)
        Me.btnTop재저장.Name = "btnTop재저장"
        Me.btnTop재저장.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.btnTop재저장.Size = New System.Drawing.Size(80, 28)
        Me.btnTop재저장.TabIndex = 342
        Me.btnTop재저장.Text = "재저장&R"
        Me.btnTop저장.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnTop저장.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.btnTop저장.Appearance.Options.UseFont = True
        Me.btnTop저장.Appearance.Options.UseForeColor = True
        Me.btnTop저장.DropDownControl = Me.popTop저장
        CType(Me.btnTop저장, DevExpress.XtraEditors.SimpleButton).ImageOptions.Image = CType(resources.GetObject("btnTop저장.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTop저장.Location = New System.Drawing.Point(17, 0)
        Me.btnTop저장.Margin = New System.Windows.Forms.Padding(0)
        Me.btnTop저장.Name = "btnTop저장"
        CType(Me.btnTop저장, DevExpress.XtraEditors.BaseButton).PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.btnTop저장.Size = New System.Drawing.Size(80, 28)
        Me.btnTop저장.TabIndex = 341
        CType(Me.btnTop저장, DevExpress.XtraEditors.SimpleButton).Text = "저장&S"
        CType(Me.popTop저장, DevExpress.XtraBars.PopupMenuBase).LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn입원으로저장), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn청구사전점검)})
        CType(Me.popTop저장, DevExpress.XtraBars.PopupMenuBase).Manager = Me.BarManager1
        CType(Me.popTop저장, DevExpress.XtraBars.PopupMenuBase).Name = "popTop저장"
        Me.btnTop_Forum.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnTop_Forum.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnTop_Forum.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnTop_Forum.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnTop_Forum.Location = New System.Drawing.Point(805, 0)
        Me.btnTop_Forum.Margin = New System.Windows.Forms.Padding(1, 2, 0, 0)
        Me.btnTop_Forum.Name = "btnTop_Forum"
        Me.btnTop_Forum.Size = New System.Drawing.Size(65, 29)
        Me.btnTop_Forum.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnForum로그인})
        Me.btnTop_Forum.TabIndex = 338
        Me.btnTop_Forum.Text = "Forum(&Q)"
        Me.btnTop_Forum.TextColor = System.Drawing.Color.Green
        Me.btnForum로그인.GlobalItem = False
        Me.btnForum로그인.Name = "btnForum로그인"
        Me.btnForum로그인.Text = "로그인설정"
        Me.btnTop_안과검사.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnTop_안과검사.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnTop_안과검사.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnTop_안과검사.Location = New System.Drawing.Point(764, 0)
        Me.btnTop_안과검사.Margin = New System.Windows.Forms.Padding(1, 2, 0, 0)
        Me.btnTop_안과검사.Name = "btnTop_안과검사"
        Me.btnTop_안과검사.Size = New System.Drawing.Size(41, 29)
        Me.btnTop_안과검사.TabIndex = 339
        Me.btnTop_안과검사.Text = "안과" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "검사"
        Me.btnTop_안과검사.TextColor = System.Drawing.Color.Black
        Me.btnTop_검안결과.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnTop_검안결과.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnTop_검안결과.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnTop_검안결과.Location = New System.Drawing.Point(723, 0)
        Me.btnTop_검안결과.Margin = New System.Windows.Forms.Padding(1, 2, 0, 0)
        Me.btnTop_검안결과.Name = "btnTop_검안결과"
        Me.btnTop_검안결과.Size = New System.Drawing.Size(41, 29)
        Me.btnTop_검안결과.TabIndex = 334
        Me.btnTop_검안결과.Text = "검안" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "결과"
        Me.btnTop_검안결과.TextColor = System.Drawing.Color.Black
        Me.btnTop_검안결과.Tooltip = "Ctrl + Alt"
        Me.btnTop_src.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnTop_src.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnTop_src.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnTop_src.Location = New System.Drawing.Point(678, 0)
        Me.btnTop_src.Margin = New System.Windows.Forms.Padding(1, 2, 0, 0)
        Me.btnTop_src.Name = "btnTop_src"
        Me.btnTop_src.Size = New System.Drawing.Size(45, 29)
        Me.btnTop_src.TabIndex = 340
        Me.btnTop_src.Text = "Scr(&Z)"
        Me.btnTop_src.TextColor = System.Drawing.Color.Black
        Me.btnTop_호출.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnTop_호출.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnTop_호출.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnTop_호출.Font = New System.Drawing.Font("굴림", 8.5!)
        Me.btnTop_호출.Location = New System.Drawing.Point(642, 0)
        Me.btnTop_호출.Margin = New System.Windows.Forms.Padding(1, 2, 0, 0)
        Me.btnTop_호출.Name = "btnTop_호출"
        Me.btnTop_호출.Size = New System.Drawing.Size(36, 29)
        Me.btnTop_호출.Symbol = Global.Microsoft.VisualBasic.ChrW(61480)
        Me.btnTop_호출.SymbolColor = System.Drawing.Color.RoyalBlue
        Me.btnTop_호출.SymbolSize = 13.0!
        Me.btnTop_호출.TabIndex = 337
        Me.btnTop_호출.TextColor = System.Drawing.Color.Black
        Me.btnTop_호출.Visible = False
        Me.btnTop_화상진료.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnTop_화상진료.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnTop_화상진료.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnTop_화상진료.Location = New System.Drawing.Point(610, 0)
        Me.btnTop_화상진료.Margin = New System.Windows.Forms.Padding(1, 2, 0, 0)
        Me.btnTop_화상진료.Name = "btnTop_화상진료"
        Me.btnTop_화상진료.Size = New System.Drawing.Size(32, 29)
        Me.btnTop_화상진료.TabIndex = 330
        Me.btnTop_화상진료.Text = "화상진료"
        Me.btnTop_화상진료.TextColor = System.Drawing.Color.Black
        Me.btnTop_당직일지.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnTop_당직일지.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnTop_당직일지.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnTop_당직일지.Location = New System.Drawing.Point(542, 0)
        Me.btnTop_당직일지.Margin = New System.Windows.Forms.Padding(1, 2, 0, 0)
        Me.btnTop_당직일지.Name = "btnTop_당직일지"
        Me.btnTop_당직일지.Size = New System.Drawing.Size(68, 29)
        Me.btnTop_당직일지.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnTop_당직인계사항입력, Me.bBtn당직일지작성리스트})
        Me.btnTop_당직일지.TabIndex = 329
        Me.btnTop_당직일지.Text = "당직일지"
        Me.btnTop_당직일지.TextColor = System.Drawing.Color.Black
        Me.btnTop_당직인계사항입력.GlobalItem = False
        Me.btnTop_당직인계사항입력.Name = "btnTop_당직인계사항입력"
        Me.btnTop_당직인계사항입력.Text = "당직인계사항입력"
        Me.bBtn당직일지작성리스트.GlobalItem = False
        Me.bBtn당직일지작성리스트.Name = "bBtn당직일지작성리스트"
        Me.bBtn당직일지작성리스트.Text = "당직일지 작성 리스트"
        Me.btnTop_수술예약.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnTop_수술예약.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnTop_수술예약.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnTop_수술예약.Location = New System.Drawing.Point(505, 0)
        Me.btnTop_수술예약.Margin = New System.Windows.Forms.Padding(1, 2, 0, 0)
        Me.btnTop_수술예약.Name = "btnTop_수술예약"
        Me.btnTop_수술예약.Size = New System.Drawing.Size(37, 29)
        Me.btnTop_수술예약.TabIndex = 319
        Me.btnTop_수술예약.Text = "수술예약"
        Me.btnTop_수술예약.TextColor = System.Drawing.Color.Black
        Me.btnTop_Pacs.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnTop_Pacs.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnTop_Pacs.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnTop_Pacs.Location = New System.Drawing.Point(467, 0)
        Me.btnTop_Pacs.Margin = New System.Windows.Forms.Padding(1, 2, 0, 0)
        Me.btnTop_Pacs.Name = "btnTop_Pacs"
        Me.btnTop_Pacs.Size = New System.Drawing.Size(38, 29)
        Me.btnTop_Pacs.TabIndex = 318
        Me.btnTop_Pacs.Text = "Pacs" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.btnTop_Pacs.TextColor = System.Drawing.Color.Black
        Me.btnTop_초진차트.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnTop_초진차트.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnTop_초진차트.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnTop_초진차트.Location = New System.Drawing.Point(428, 0)
        Me.btnTop_초진차트.Margin = New System.Windows.Forms.Padding(1, 2, 0, 0)
        Me.btnTop_초진차트.Name = "btnTop_초진차트"
        Me.btnTop_초진차트.Size = New System.Drawing.Size(39, 29)
        Me.btnTop_초진차트.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.btnTop_초진차트.TabIndex = 317
        Me.btnTop_초진차트.Text = "초진차트"
        Me.btnTop_초진차트.TextColor = System.Drawing.Color.Black
        Me.btnTop_서식관리.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnTop_서식관리.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnTop_서식관리.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnTop_서식관리.Location = New System.Drawing.Point(388, 0)
        Me.btnTop_서식관리.Margin = New System.Windows.Forms.Padding(1, 2, 0, 0)
        Me.btnTop_서식관리.Name = "btnTop_서식관리"
        Me.btnTop_서식관리.Size = New System.Drawing.Size(40, 29)
        Me.btnTop_서식관리.TabIndex = 316
        Me.btnTop_서식관리.Text = "서식관리"
        Me.btnTop_서식관리.TextColor = System.Drawing.Color.Black
        Me.btnTop_Consult.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnTop_Consult.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnTop_Consult.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnTop_Consult.Location = New System.Drawing.Point(333, 0)
        Me.btnTop_Consult.Margin = New System.Windows.Forms.Padding(1, 2, 0, 0)
        Me.btnTop_Consult.Name = "btnTop_Consult"
        Me.btnTop_Consult.Size = New System.Drawing.Size(55, 29)
        Me.btnTop_Consult.TabIndex = 315
        Me.btnTop_Consult.Text = "Consult"
        Me.btnTop_Consult.TextColor = System.Drawing.Color.Black
        Me.btnTop_지참약.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnTop_지참약.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnTop_지참약.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnTop_지참약.Location = New System.Drawing.Point(290, 0)
        Me.btnTop_지참약.Margin = New System.Windows.Forms.Padding(1, 2, 0, 0)
        Me.btnTop_지참약.Name = "btnTop_지참약"
        Me.btnTop_지참약.Size = New System.Drawing.Size(43, 29)
        Me.btnTop_지참약.TabIndex = 314
        Me.btnTop_지참약.Text = "지참약"
        Me.btnTop_지참약.TextColor = System.Drawing.Color.Black
        Me.btnTop_차트.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnTop_차트.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnTop_차트.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnTop_차트.Location = New System.Drawing.Point(258, 0)
        Me.btnTop_차트.Margin = New System.Windows.Forms.Padding(1, 2, 0, 0)
        Me.btnTop_차트.Name = "btnTop_차트"
        Me.btnTop_차트.Size = New System.Drawing.Size(32, 29)
        Me.btnTop_차트.TabIndex = 313
        Me.btnTop_차트.Text = "차트"
        Me.btnTop_차트.TextColor = System.Drawing.Color.Black
        Me.btnTop_캡쳐.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnTop_캡쳐.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnTop_캡쳐.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnTop_캡쳐.Location = New System.Drawing.Point(226, 0)
        Me.btnTop_캡쳐.Margin = New System.Windows.Forms.Padding(1, 2, 0, 0)
        Me.btnTop_캡쳐.Name = "btnTop_캡쳐"
        Me.btnTop_캡쳐.Size = New System.Drawing.Size(32, 29)
        Me.btnTop_캡쳐.TabIndex = 312
        Me.btnTop_캡쳐.Text = "캡쳐"
        Me.btnTop_캡쳐.TextColor = System.Drawing.Color.Black
        Me.btnTop_수혈.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnTop_수혈.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnTop_수혈.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnTop_수혈.Location = New System.Drawing.Point(194, 0)
        Me.btnTop_수혈.Margin = New System.Windows.Forms.Padding(1, 2, 0, 0)
        Me.btnTop_수혈.Name = "btnTop_수혈"
        Me.btnTop_수혈.Size = New System.Drawing.Size(32, 29)
        Me.btnTop_수혈.TabIndex = 311
        Me.btnTop_수혈.Text = "수혈"
        Me.btnTop_수혈.TextColor = System.Drawing.Color.Black
        Me.btnTop_판독.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnTop_판독.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnTop_판독.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnTop_판독.Location = New System.Drawing.Point(162, 0)
        Me.btnTop_판독.Margin = New System.Windows.Forms.Padding(1, 2, 0, 0)
        Me.btnTop_판독.Name = "btnTop_판독"
        Me.btnTop_판독.Size = New System.Drawing.Size(32, 29)
        Me.btnTop_판독.TabIndex = 310
        Me.btnTop_판독.Text = "판독"
        Me.btnTop_판독.TextColor = System.Drawing.Color.Black
        Me.btnTop_방사.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnTop_방사.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnTop_방사.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnTop_방사.Location = New System.Drawing.Point(130, 0)
        Me.btnTop_방사.Margin = New System.Windows.Forms.Padding(1, 2, 0, 0)
        Me.btnTop_방사.Name = "btnTop_방사"
        Me.btnTop_방사.Size = New System.Drawing.Size(32, 29)
        Me.btnTop_방사.TabIndex = 309
        Me.btnTop_방사.Text = "방사"
        Me.btnTop_방사.TextColor = System.Drawing.Color.Black
        Me.btnTop_검사.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnTop_검사.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnTop_검사.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnTop_검사.Location = New System.Drawing.Point(98, 0)
        Me.btnTop_검사.Margin = New System.Windows.Forms.Padding(1, 2, 0, 0)
        Me.btnTop_검사.Name = "btnTop_검사"
        Me.btnTop_검사.Size = New System.Drawing.Size(32, 29)
        Me.btnTop_검사.TabIndex = 308
        Me.btnTop_검사.Text = "검사"
        Me.btnTop_검사.TextColor = System.Drawing.Color.Black
        Me.btnTop_공통서식.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnTop_공통서식.Appearance.ForeColor = System.Drawing.Color.Green
        Me.btnTop_공통서식.Appearance.Options.UseFont = True
        Me.btnTop_공통서식.Appearance.Options.UseForeColor = True
        Me.btnTop_공통서식.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnTop_공통서식.DropDownControl = Me.popTop공통서식
        Me.btnTop_공통서식.Location = New System.Drawing.Point(43, 0)
        Me.btnTop_공통서식.MenuManager = Me.BarManager1
        Me.btnTop_공통서식.Name = "btnTop_공통서식"
        CType(Me.btnTop_공통서식, DevExpress.XtraEditors.BaseButton).PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.btnTop_공통서식.Size = New System.Drawing.Size(55, 29)
        Me.btnTop_공통서식.TabIndex = 341
        CType(Me.btnTop_공통서식, DevExpress.XtraEditors.SimpleButton).Text = "공통" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "서식"
        CType(Me.popTop공통서식, DevExpress.XtraBars.PopupMenuBase).LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn서식메인), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtnMMSE), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtnGDS), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtnCDR), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn통증평가기록지), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn중증도판정도구)})
        CType(Me.popTop공통서식, DevExpress.XtraBars.PopupMenuBase).Manager = Me.BarManager1
        CType(Me.popTop공통서식, DevExpress.XtraBars.PopupMenuBase).Name = "popTop공통서식"
        Me.btnTop_EMR뷰어.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnTop_EMR뷰어.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnTop_EMR뷰어.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnTop_EMR뷰어.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnTop_EMR뷰어.Location = New System.Drawing.Point(0, 0)
        Me.btnTop_EMR뷰어.Margin = New System.Windows.Forms.Padding(1, 2, 0, 0)
        Me.btnTop_EMR뷰어.Name = "btnTop_EMR뷰어"
        Me.btnTop_EMR뷰어.Size = New System.Drawing.Size(43, 29)
        Me.btnTop_EMR뷰어.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnTop_EMR뷰어.TabIndex = 273
        Me.btnTop_EMR뷰어.Text = "EMR" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "뷰어"
        Me.btnTop_EMR뷰어.TextColor = System.Drawing.Color.Green
        CType(Me.popTop출력_공통서식, DevExpress.XtraBars.PopupMenuBase).LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn서식메인), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtnGDS), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtnCDR), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn통증평가기록지)})
        CType(Me.popTop출력_공통서식, DevExpress.XtraBars.PopupMenuBase).Manager = Me.BarManager1
        CType(Me.popTop출력_공통서식, DevExpress.XtraBars.PopupMenuBase).Name = "popTop출력_공통서식"
        Me.pnl_Top1.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnl_Top1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnl_Top1.Controls.Add(Me.txt_tdbTime)
        Me.pnl_Top1.Controls.Add(Me.txt_SmartCheck)
        Me.pnl_Top1.Controls.Add(Me.LabelX2)
        Me.pnl_Top1.Controls.Add(Me.UserPatientBunryu1)
        Me.pnl_Top1.Controls.Add(Me.com_Consult)
        Me.pnl_Top1.Controls.Add(Me.lblTop_적용)
        Me.pnl_Top1.Controls.Add(Me.txt_HD)
        Me.pnl_Top1.Controls.Add(Me.com_SjGubun)
        Me.pnl_Top1.Controls.Add(Me.com_Mansung)
        Me.pnl_Top1.Controls.Add(Me.LabelX13)
        Me.pnl_Top1.Controls.Add(Me.LabelX12)
        Me.pnl_Top1.Controls.Add(Me.btnTop2_일수)
        Me.pnl_Top1.Controls.Add(Me.chkTop2_추가)
        Me.pnl_Top1.Controls.Add(Me.com_Gyobu)
        Me.pnl_Top1.Controls.Add(Me.LabelX11)
        Me.pnl_Top1.Controls.Add(Me.txt_Gigan)
        Me.pnl_Top1.Controls.Add(Me.LabelX10)
        Me.pnl_Top1.Controls.Add(Me.txt_Yewe)
        Me.pnl_Top1.Controls.Add(Me.LabelX9)
        Me.pnl_Top1.Controls.Add(Me.txt_Kwamyung)
        Me.pnl_Top1.Controls.Add(Me.LabelX8)
        Me.pnl_Top1.Controls.Add(Me.txt_Byungsil)
        Me.pnl_Top1.Controls.Add(Me.txt_Ibymd)
        Me.pnl_Top1.Controls.Add(Me.LabelX7)
        Me.pnl_Top1.Controls.Add(Me.LabelX6)
        Me.pnl_Top1.Controls.Add(Me.com_InOut)
        Me.pnl_Top1.Controls.Add(Me.com_Gongsang)
        Me.pnl_Top1.Controls.Add(Me.LabelX5)
        Me.pnl_Top1.Controls.Add(Me.LabelX4)
        Me.pnl_Top1.Controls.Add(Me.LabelX3)
        Me.pnl_Top1.Controls.Add(Me.com_Jinchal)
        Me.pnl_Top1.Controls.Add(Me.LabelX1)
        Me.pnl_Top1.Controls.Add(Me.com_ExamIndex)
        Me.pnl_Top1.Controls.Add(Me.com_Chojae)
        Me.pnl_Top1.Controls.Add(Me.lblTop_초재진)
        Me.pnl_Top1.Controls.Add(Me.txt_Sexage)
        Me.pnl_Top1.Controls.Add(Me.txt_Suname)
        Me.pnl_Top1.Controls.Add(Me.com_Yuhyung)
        Me.pnl_Top1.Controls.Add(Me.txt_Chart)
        Me.pnl_Top1.Controls.Add(Me.lblTop2_차트)
        Me.pnl_Top1.Controls.Add(Me.FlowLayoutPanel1)
        Me.pnl_Top1.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnl_Top1.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnl_Top1.Location = New System.Drawing.Point(0, 29)
        Me.pnl_Top1.Name = "pnl_Top1"
        Me.pnl_Top1.Size = New System.Drawing.Size(1898, 53)
        Me.pnl_Top1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnl_Top1.Style.BackColor1.Color = System.Drawing.Color.Azure
        Me.pnl_Top1.Style.BackColor2.Color = System.Drawing.Color.Azure
        Me.pnl_Top1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnl_Top1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnl_Top1.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
        Me.pnl_Top1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnl_Top1.Style.GradientAngle = 90
        Me.pnl_Top1.TabIndex = 16
        Me.txt_tdbTime.Location = New System.Drawing.Point(351, 3)
        Me.txt_tdbTime.MenuManager = Me.BarManager1
        Me.txt_tdbTime.Name = "txt_tdbTime"
        Me.txt_tdbTime.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.txt_tdbTime.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.txt_tdbTime.Properties.Appearance.Options.UseBorderColor = True
        Me.txt_tdbTime.Properties.Appearance.Options.UseFont = True
        Me.txt_tdbTime.Properties.AppearanceDisabled.BorderColor = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.txt_tdbTime.Properties.AppearanceDisabled.Options.UseBorderColor = True
        Me.txt_tdbTime.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.txt_tdbTime.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txt_tdbTime.Properties.AutoHeight = False
        Me.txt_tdbTime.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txt_tdbTime.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.SimpleMaskManager))
        Me.txt_tdbTime.Properties.MaskSettings.Set("mask", "90:00")
        Me.txt_tdbTime.Properties.UseMaskAsDisplayFormat = True
        Me.txt_tdbTime.Size = New System.Drawing.Size(36, 22)
        Me.txt_tdbTime.TabIndex = 187
        Me.txt_SmartCheck.Border.Class = "TextBoxBorder"
        Me.txt_SmartCheck.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_SmartCheck.Location = New System.Drawing.Point(927, 5)
        Me.txt_SmartCheck.Name = "txt_SmartCheck"
        Me.txt_SmartCheck.PreventEnterBeep = True
        Me.txt_SmartCheck.Size = New System.Drawing.Size(51, 21)
        Me.txt_SmartCheck.TabIndex = 186
        Me.txt_SmartCheck.Visible = False
        Me.LabelX2.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX2.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX2.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX2.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX2.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX2.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX2.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX2.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX2.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX2.ForeColor = System.Drawing.Color.Black
        Me.LabelX2.Location = New System.Drawing.Point(1614, 2)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(34, 48)
        Me.LabelX2.TabIndex = 185
        Me.LabelX2.Text = "환자" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "분류"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Center
        Me.UserPatientBunryu1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UserPatientBunryu1.BackColor = System.Drawing.Color.Transparent
        Me.UserPatientBunryu1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UserPatientBunryu1.Location = New System.Drawing.Point(1651, 2)
        Me.UserPatientBunryu1.Name = "UserPatientBunryu1"
        Me.UserPatientBunryu1.Size = New System.Drawing.Size(244, 48)
        Me.UserPatientBunryu1.TabIndex = 184
        Me.com_Consult.DisplayMember = "Text"
        Me.com_Consult.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_Consult.DropDownWidth = 350
        Me.com_Consult.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.com_Consult.FormattingEnabled = True
        Me.com_Consult.ItemHeight = 16
        Me.com_Consult.Location = New System.Drawing.Point(926, 28)
        Me.com_Consult.Name = "com_Consult"
        Me.com_Consult.Size = New System.Drawing.Size(51, 22)
        Me.com_Consult.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.com_Consult.TabIndex = 183
        Me.lblTop_적용.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblTop_적용.BackgroundStyle.BorderBottomWidth = 1
        Me.lblTop_적용.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.lblTop_적용.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblTop_적용.BackgroundStyle.BorderLeftWidth = 1
        Me.lblTop_적용.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblTop_적용.BackgroundStyle.BorderRightWidth = 1
        Me.lblTop_적용.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblTop_적용.BackgroundStyle.BorderTopWidth = 1
        Me.lblTop_적용.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTop_적용.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblTop_적용.ForeColor = System.Drawing.Color.Black
    End Sub

End Class
