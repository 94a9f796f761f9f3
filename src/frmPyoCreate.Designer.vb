Partial Class frmPyoCreate
    Inherits System.Windows.Forms.Form

    'Windows Form 디자이너에 필요합니다.
    'Windows Form 디자이너를 사용하여 수정할 수 있습니다.  
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPyoCreate))
        Dim FlatScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Me.pnlLeft = New DevExpress.XtraEditors.PanelControl()
        Me.pnlLBottom = New DevExpress.XtraEditors.PanelControl()
        Me.btnPreview = New DevComponents.DotNetBar.ButtonX()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.ColorPicker = New DevExpress.XtraEditors.ColorEdit()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCombox = New DevExpress.XtraEditors.TextEdit()
        Me.LBC_cmbT = New DevExpress.XtraEditors.ListBoxControl()
        Me.cms_Lbc = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.삭제ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.CheckEdit2 = New DevExpress.XtraEditors.CheckEdit()
        Me.btnCTcomb = New DevComponents.DotNetBar.ButtonX()
        Me.btnCTtxt = New DevComponents.DotNetBar.ButtonX()
        Me.btnAdd = New DevComponents.DotNetBar.ButtonX()
        Me.btnReset = New DevComponents.DotNetBar.ButtonX()
        Me.TreeView = New System.Windows.Forms.TreeView()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.btnDel = New DevComponents.DotNetBar.ButtonX()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtHangmok = New DevExpress.XtraEditors.TextEdit()
        Me.txtNum = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.pnlLTop = New DevExpress.XtraEditors.PanelControl()
        Me.chkTime04 = New DevExpress.XtraEditors.CheckEdit()
        Me.txtDate = New System.Windows.Forms.TextBox()
        Me.chkTime03 = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbTIntervalTime = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.chkTime01 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkTime02 = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.chkTimeInput = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbPsSearch = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.btnSdel = New DevComponents.DotNetBar.ButtonX()
        Me.btnSSave = New DevComponents.DotNetBar.ButtonX()
        Me.txtSsName = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.pnlRight = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.SpreadSheet = New FarPoint.Win.Spread.FpSpread(CType(29, FarPoint.Win.Spread.LegacyBehaviors))
        Me.spr_Sheet1 = New FarPoint.Win.Spread.SheetView()
        CType(Me.pnlLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlLeft.SuspendLayout()
        CType(Me.pnlLBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlLBottom.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.ColorPicker.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCombox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LBC_cmbT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cms_Lbc.SuspendLayout()
        CType(Me.CheckEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHangmok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlLTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlLTop.SuspendLayout()
        CType(Me.chkTime04.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTime03.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTIntervalTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTime01.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTime02.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTimeInput.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPsSearch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSsName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlRight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRight.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.SpreadSheet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlLeft
        '
        Me.pnlLeft.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlLeft.Controls.Add(Me.pnlLBottom)
        Me.pnlLeft.Controls.Add(Me.pnlLTop)
        Me.pnlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlLeft.Location = New System.Drawing.Point(0, 0)
        Me.pnlLeft.Name = "pnlLeft"
        Me.pnlLeft.Size = New System.Drawing.Size(440, 786)
        Me.pnlLeft.TabIndex = 0
        '
        'pnlLBottom
        '
        Me.pnlLBottom.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlLBottom.Controls.Add(Me.btnPreview)
        Me.pnlLBottom.Controls.Add(Me.PanelControl1)
        Me.pnlLBottom.Controls.Add(Me.btnAdd)
        Me.pnlLBottom.Controls.Add(Me.btnReset)
        Me.pnlLBottom.Controls.Add(Me.TreeView)
        Me.pnlLBottom.Controls.Add(Me.btnDel)
        Me.pnlLBottom.Controls.Add(Me.LabelControl2)
        Me.pnlLBottom.Controls.Add(Me.txtHangmok)
        Me.pnlLBottom.Controls.Add(Me.txtNum)
        Me.pnlLBottom.Controls.Add(Me.LabelControl1)
        Me.pnlLBottom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlLBottom.Location = New System.Drawing.Point(0, 236)
        Me.pnlLBottom.Name = "pnlLBottom"
        Me.pnlLBottom.Size = New System.Drawing.Size(440, 550)
        Me.pnlLBottom.TabIndex = 2
        '
        'btnPreview
        '
        Me.btnPreview.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnPreview.BackColor = System.Drawing.Color.SteelBlue
        Me.btnPreview.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnPreview.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnPreview.Location = New System.Drawing.Point(28, 10)
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.Size = New System.Drawing.Size(382, 27)
        Me.btnPreview.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnPreview.SymbolColor = System.Drawing.Color.White
        Me.btnPreview.TabIndex = 538
        Me.btnPreview.TabStop = False
        Me.btnPreview.Text = "스프레드 생성 (미리보기)"
        Me.btnPreview.TextColor = System.Drawing.Color.White
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.ColorPicker)
        Me.PanelControl1.Controls.Add(Me.LabelControl14)
        Me.PanelControl1.Controls.Add(Me.txtCombox)
        Me.PanelControl1.Controls.Add(Me.LBC_cmbT)
        Me.PanelControl1.Controls.Add(Me.LabelControl12)
        Me.PanelControl1.Controls.Add(Me.LabelControl13)
        Me.PanelControl1.Controls.Add(Me.CheckEdit2)
        Me.PanelControl1.Controls.Add(Me.btnCTcomb)
        Me.PanelControl1.Controls.Add(Me.btnCTtxt)
        Me.PanelControl1.Location = New System.Drawing.Point(28, 103)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(382, 174)
        Me.PanelControl1.TabIndex = 567
        '
        'ColorPicker
        '
        Me.ColorPicker.EditValue = System.Drawing.Color.Empty
        Me.ColorPicker.Location = New System.Drawing.Point(116, 55)
        Me.ColorPicker.Name = "ColorPicker"
        Me.ColorPicker.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ColorPicker.Size = New System.Drawing.Size(117, 20)
        Me.ColorPicker.TabIndex = 578
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl14.Appearance.Options.UseFont = True
        Me.LabelControl14.Appearance.Options.UseTextOptions = True
        Me.LabelControl14.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl14.Location = New System.Drawing.Point(12, 24)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(169, 15)
        Me.LabelControl14.TabIndex = 570
        Me.LabelControl14.Text = "※ 셀타입 선택(기본 체크박스) :"
        '
        'txtCombox
        '
        Me.txtCombox.Location = New System.Drawing.Point(116, 81)
        Me.txtCombox.Name = "txtCombox"
        Me.txtCombox.Size = New System.Drawing.Size(117, 20)
        Me.txtCombox.TabIndex = 544
        '
        'LBC_cmbT
        '
        Me.LBC_cmbT.ContextMenuStrip = Me.cms_Lbc
        Me.LBC_cmbT.Location = New System.Drawing.Point(244, 80)
        Me.LBC_cmbT.Name = "LBC_cmbT"
        Me.LBC_cmbT.Size = New System.Drawing.Size(118, 79)
        Me.LBC_cmbT.TabIndex = 543
        '
        'cms_Lbc
        '
        Me.cms_Lbc.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.삭제ToolStripMenuItem})
        Me.cms_Lbc.Name = "cms_Lbc"
        Me.cms_Lbc.Size = New System.Drawing.Size(99, 26)
        '
        '삭제ToolStripMenuItem
        '
        Me.삭제ToolStripMenuItem.Name = "삭제ToolStripMenuItem"
        Me.삭제ToolStripMenuItem.Size = New System.Drawing.Size(98, 22)
        Me.삭제ToolStripMenuItem.Text = "삭제"
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.Appearance.Options.UseTextOptions = True
        Me.LabelControl12.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl12.Location = New System.Drawing.Point(11, 84)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(97, 15)
        Me.LabelControl12.TabIndex = 542
        Me.LabelControl12.Text = "※ 콤보박스 입력 :"
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl13.Appearance.Options.UseFont = True
        Me.LabelControl13.Appearance.Options.UseTextOptions = True
        Me.LabelControl13.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl13.Location = New System.Drawing.Point(12, 58)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(97, 15)
        Me.LabelControl13.TabIndex = 569
        Me.LabelControl13.Text = "※ 배경컬러 추가 :"
        '
        'CheckEdit2
        '
        Me.CheckEdit2.EditValue = True
        Me.CheckEdit2.Location = New System.Drawing.Point(243, 55)
        Me.CheckEdit2.Name = "CheckEdit2"
        Me.CheckEdit2.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckEdit2.Properties.Appearance.Options.UseFont = True
        Me.CheckEdit2.Properties.Caption = "전체선택 체크여부"
        Me.CheckEdit2.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgCheckBox1
        Me.CheckEdit2.Size = New System.Drawing.Size(120, 20)
        Me.CheckEdit2.TabIndex = 566
        '
        'btnCTcomb
        '
        Me.btnCTcomb.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCTcomb.BackColor = System.Drawing.Color.SeaGreen
        Me.btnCTcomb.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnCTcomb.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnCTcomb.Location = New System.Drawing.Point(277, 19)
        Me.btnCTcomb.Name = "btnCTcomb"
        Me.btnCTcomb.Size = New System.Drawing.Size(85, 27)
        Me.btnCTcomb.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnCTcomb.SymbolColor = System.Drawing.Color.White
        Me.btnCTcomb.TabIndex = 540
        Me.btnCTcomb.TabStop = False
        Me.btnCTcomb.Text = "콤보박스"
        Me.btnCTcomb.TextColor = System.Drawing.Color.White
        '
        'btnCTtxt
        '
        Me.btnCTtxt.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCTtxt.BackColor = System.Drawing.Color.DarkMagenta
        Me.btnCTtxt.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnCTtxt.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnCTtxt.Location = New System.Drawing.Point(190, 19)
        Me.btnCTtxt.Name = "btnCTtxt"
        Me.btnCTtxt.Size = New System.Drawing.Size(85, 27)
        Me.btnCTtxt.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnCTtxt.SymbolColor = System.Drawing.Color.White
        Me.btnCTtxt.TabIndex = 546
        Me.btnCTtxt.TabStop = False
        Me.btnCTtxt.Text = "텍스트박스"
        Me.btnCTtxt.TextColor = System.Drawing.Color.White
        '
        'btnAdd
        '
        Me.btnAdd.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnAdd.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.btnAdd.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnAdd.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnAdd.Location = New System.Drawing.Point(209, 50)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(70, 20)
        Me.btnAdd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnAdd.SymbolColor = System.Drawing.Color.White
        Me.btnAdd.TabIndex = 537
        Me.btnAdd.TabStop = False
        Me.btnAdd.Text = "추가"
        Me.btnAdd.TextColor = System.Drawing.Color.White
        '
        'btnReset
        '
        Me.btnReset.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnReset.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.btnReset.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnReset.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnReset.Location = New System.Drawing.Point(355, 50)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(55, 20)
        Me.btnReset.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnReset.SymbolColor = System.Drawing.Color.White
        Me.btnReset.TabIndex = 539
        Me.btnReset.TabStop = False
        Me.btnReset.Text = "리셋"
        Me.btnReset.TextColor = System.Drawing.Color.White
        '
        'TreeView
        '
        Me.TreeView.ImageIndex = 0
        Me.TreeView.ImageList = Me.ImageList1
        Me.TreeView.Location = New System.Drawing.Point(28, 293)
        Me.TreeView.Name = "TreeView"
        Me.TreeView.SelectedImageIndex = 0
        Me.TreeView.Size = New System.Drawing.Size(382, 236)
        Me.TreeView.TabIndex = 2
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "imgChk1.png")
        Me.ImageList1.Images.SetKeyName(1, "imgTxt1.png")
        Me.ImageList1.Images.SetKeyName(2, "imgComb1.png")
        '
        'btnDel
        '
        Me.btnDel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnDel.BackColor = System.Drawing.Color.HotPink
        Me.btnDel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnDel.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnDel.Location = New System.Drawing.Point(282, 50)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(70, 20)
        Me.btnDel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnDel.SymbolColor = System.Drawing.Color.White
        Me.btnDel.TabIndex = 538
        Me.btnDel.TabStop = False
        Me.btnDel.Text = "삭제"
        Me.btnDel.TextColor = System.Drawing.Color.White
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(64, 78)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(87, 15)
        Me.LabelControl2.TabIndex = 4
        Me.LabelControl2.Text = "항목 내용 입력 :"
        '
        'txtHangmok
        '
        Me.txtHangmok.Location = New System.Drawing.Point(160, 76)
        Me.txtHangmok.Name = "txtHangmok"
        Me.txtHangmok.Size = New System.Drawing.Size(250, 20)
        Me.txtHangmok.TabIndex = 3
        '
        'txtNum
        '
        Me.txtNum.Location = New System.Drawing.Point(160, 50)
        Me.txtNum.Name = "txtNum"
        Me.txtNum.Size = New System.Drawing.Size(37, 20)
        Me.txtNum.TabIndex = 1
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(28, 52)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(123, 15)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "항목 수 (대분류) 입력 :"
        '
        'pnlLTop
        '
        Me.pnlLTop.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlLTop.Controls.Add(Me.chkTime04)
        Me.pnlLTop.Controls.Add(Me.txtDate)
        Me.pnlLTop.Controls.Add(Me.chkTime03)
        Me.pnlLTop.Controls.Add(Me.LabelControl11)
        Me.pnlLTop.Controls.Add(Me.LabelControl6)
        Me.pnlLTop.Controls.Add(Me.LabelControl3)
        Me.pnlLTop.Controls.Add(Me.cmbTIntervalTime)
        Me.pnlLTop.Controls.Add(Me.LabelControl10)
        Me.pnlLTop.Controls.Add(Me.chkTime01)
        Me.pnlLTop.Controls.Add(Me.chkTime02)
        Me.pnlLTop.Controls.Add(Me.LabelControl4)
        Me.pnlLTop.Controls.Add(Me.chkTimeInput)
        Me.pnlLTop.Controls.Add(Me.LabelControl5)
        Me.pnlLTop.Controls.Add(Me.LabelControl7)
        Me.pnlLTop.Controls.Add(Me.cmbPsSearch)
        Me.pnlLTop.Controls.Add(Me.LabelControl9)
        Me.pnlLTop.Controls.Add(Me.btnSdel)
        Me.pnlLTop.Controls.Add(Me.btnSSave)
        Me.pnlLTop.Controls.Add(Me.txtSsName)
        Me.pnlLTop.Controls.Add(Me.LabelControl8)
        Me.pnlLTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlLTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlLTop.Name = "pnlLTop"
        Me.pnlLTop.Size = New System.Drawing.Size(440, 236)
        Me.pnlLTop.TabIndex = 1
        '
        'chkTime04
        '
        Me.chkTime04.Location = New System.Drawing.Point(22, 210)
        Me.chkTime04.Name = "chkTime04"
        Me.chkTime04.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTime04.Properties.Appearance.Options.UseFont = True
        Me.chkTime04.Properties.Caption = "하루에 여러 번 체크"
        Me.chkTime04.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.CheckBox
        Me.chkTime04.Properties.RadioGroupIndex = 1
        Me.chkTime04.Size = New System.Drawing.Size(146, 20)
        Me.chkTime04.TabIndex = 577
        Me.chkTime04.TabStop = False
        '
        'txtDate
        '
        Me.txtDate.Location = New System.Drawing.Point(247, 82)
        Me.txtDate.Name = "txtDate"
        Me.txtDate.Size = New System.Drawing.Size(54, 22)
        Me.txtDate.TabIndex = 576
        Me.txtDate.Visible = False
        '
        'chkTime03
        '
        Me.chkTime03.Location = New System.Drawing.Point(22, 185)
        Me.chkTime03.Name = "chkTime03"
        Me.chkTime03.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTime03.Properties.Appearance.Options.UseFont = True
        Me.chkTime03.Properties.Caption = "하루에 한 번만 체크"
        Me.chkTime03.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.CheckBox
        Me.chkTime03.Properties.RadioGroupIndex = 1
        Me.chkTime03.Size = New System.Drawing.Size(146, 20)
        Me.chkTime03.TabIndex = 575
        Me.chkTime03.TabStop = False
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Location = New System.Drawing.Point(22, 114)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(97, 15)
        Me.LabelControl11.TabIndex = 574
        Me.LabelControl11.Text = "※ 시간구분 입력 :"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Location = New System.Drawing.Point(252, 136)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(4, 15)
        Me.LabelControl6.TabIndex = 572
        Me.LabelControl6.Text = ")"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(137, 136)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(5, 15)
        Me.LabelControl3.TabIndex = 571
        Me.LabelControl3.Text = "("
        '
        'cmbTIntervalTime
        '
        Me.cmbTIntervalTime.Enabled = False
        Me.cmbTIntervalTime.Location = New System.Drawing.Point(221, 159)
        Me.cmbTIntervalTime.Name = "cmbTIntervalTime"
        Me.cmbTIntervalTime.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbTIntervalTime.Properties.Items.AddRange(New Object() {"1", "2", "3", "4", "6", "8"})
        Me.cmbTIntervalTime.Size = New System.Drawing.Size(35, 20)
        Me.cmbTIntervalTime.TabIndex = 570
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Location = New System.Drawing.Point(288, 161)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(4, 15)
        Me.LabelControl10.TabIndex = 569
        Me.LabelControl10.Text = ")"
        '
        'chkTime01
        '
        Me.chkTime01.Location = New System.Drawing.Point(22, 134)
        Me.chkTime01.Name = "chkTime01"
        Me.chkTime01.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTime01.Properties.Appearance.Options.UseFont = True
        Me.chkTime01.Properties.Caption = "D/E/N으로 표시"
        Me.chkTime01.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.CheckBox
        Me.chkTime01.Properties.RadioGroupIndex = 1
        Me.chkTime01.Size = New System.Drawing.Size(114, 20)
        Me.chkTime01.TabIndex = 568
        Me.chkTime01.TabStop = False
        '
        'chkTime02
        '
        Me.chkTime02.Location = New System.Drawing.Point(22, 160)
        Me.chkTime02.Name = "chkTime02"
        Me.chkTime02.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTime02.Properties.Appearance.Options.UseFont = True
        Me.chkTime02.Properties.Caption = "시간 간격으로 표시"
        Me.chkTime02.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.CheckBox
        Me.chkTime02.Properties.RadioGroupIndex = 1
        Me.chkTime02.Size = New System.Drawing.Size(125, 20)
        Me.chkTime02.TabIndex = 560
        Me.chkTime02.TabStop = False
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New System.Drawing.Point(161, 162)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(55, 15)
        Me.LabelControl4.TabIndex = 564
        Me.LabelControl4.Text = "시간간격 :"
        '
        'chkTimeInput
        '
        Me.chkTimeInput.Enabled = False
        Me.chkTimeInput.Location = New System.Drawing.Point(146, 134)
        Me.chkTimeInput.Name = "chkTimeInput"
        Me.chkTimeInput.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTimeInput.Properties.Appearance.Options.UseFont = True
        Me.chkTimeInput.Properties.Caption = "시간 입력 추가"
        Me.chkTimeInput.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgCheckBox1
        Me.chkTimeInput.Size = New System.Drawing.Size(105, 20)
        Me.chkTimeInput.TabIndex = 565
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Location = New System.Drawing.Point(153, 161)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(5, 15)
        Me.LabelControl5.TabIndex = 566
        Me.LabelControl5.Text = "("
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Location = New System.Drawing.Point(260, 162)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(24, 15)
        Me.LabelControl7.TabIndex = 567
        Me.LabelControl7.Text = "시간"
        '
        'cmbPsSearch
        '
        Me.cmbPsSearch.Location = New System.Drawing.Point(22, 38)
        Me.cmbPsSearch.Name = "cmbPsSearch"
        Me.cmbPsSearch.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPsSearch.Size = New System.Drawing.Size(194, 20)
        Me.cmbPsSearch.TabIndex = 552
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Location = New System.Drawing.Point(22, 21)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(66, 15)
        Me.LabelControl9.TabIndex = 551
        Me.LabelControl9.Text = "※ 서식 찾기"
        '
        'btnSdel
        '
        Me.btnSdel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSdel.BackColor = System.Drawing.Color.DeepPink
        Me.btnSdel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnSdel.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnSdel.Location = New System.Drawing.Point(336, 21)
        Me.btnSdel.Name = "btnSdel"
        Me.btnSdel.Size = New System.Drawing.Size(84, 49)
        Me.btnSdel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnSdel.SymbolColor = System.Drawing.Color.White
        Me.btnSdel.TabIndex = 550
        Me.btnSdel.TabStop = False
        Me.btnSdel.Text = "서식 삭제"
        Me.btnSdel.TextColor = System.Drawing.Color.White
        '
        'btnSSave
        '
        Me.btnSSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSSave.BackColor = System.Drawing.Color.CadetBlue
        Me.btnSSave.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnSSave.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnSSave.Location = New System.Drawing.Point(247, 21)
        Me.btnSSave.Name = "btnSSave"
        Me.btnSSave.Size = New System.Drawing.Size(84, 49)
        Me.btnSSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnSSave.SymbolColor = System.Drawing.Color.White
        Me.btnSSave.TabIndex = 549
        Me.btnSSave.TabStop = False
        Me.btnSSave.Text = "서식 저장"
        Me.btnSSave.TextColor = System.Drawing.Color.White
        '
        'txtSsName
        '
        Me.txtSsName.Location = New System.Drawing.Point(22, 82)
        Me.txtSsName.Name = "txtSsName"
        Me.txtSsName.Size = New System.Drawing.Size(194, 20)
        Me.txtSsName.TabIndex = 540
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Location = New System.Drawing.Point(22, 65)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(85, 15)
        Me.LabelControl8.TabIndex = 539
        Me.LabelControl8.Text = "※ 서식명 입력 :"
        '
        'pnlRight
        '
        Me.pnlRight.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlRight.Controls.Add(Me.PanelControl3)
        Me.pnlRight.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlRight.Location = New System.Drawing.Point(440, 0)
        Me.pnlRight.Name = "pnlRight"
        Me.pnlRight.Size = New System.Drawing.Size(1130, 786)
        Me.pnlRight.TabIndex = 1
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.SpreadSheet)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl3.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(1130, 786)
        Me.PanelControl3.TabIndex = 2
        '
        'SpreadSheet
        '
        Me.SpreadSheet.AccessibleDescription = "spr, Sheet1, Row 0, Column 0"
        Me.SpreadSheet.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SpreadSheet.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.SpreadSheet.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.SpreadSheet.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer1.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer1.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer1.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.SpreadSheet.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.SpreadSheet.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.SpreadSheet.Location = New System.Drawing.Point(0, 0)
        Me.SpreadSheet.Name = "SpreadSheet"
        Me.SpreadSheet.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr_Sheet1})
        Me.SpreadSheet.Size = New System.Drawing.Size(1130, 786)
        Me.SpreadSheet.TabIndex = 0
        Me.SpreadSheet.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.SpreadSheet.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer2.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer2.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer2.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.SpreadSheet.VerticalScrollBar.Renderer = FlatScrollBarRenderer2
        '
        'spr_Sheet1
        '
        Me.spr_Sheet1.Reset()
        Me.spr_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.spr_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr_Sheet1.ColumnCount = 0
        Me.spr_Sheet1.RowCount = 0
        Me.spr_Sheet1.ActiveColumnIndex = -1
        Me.spr_Sheet1.ActiveRowIndex = -1
        Me.spr_Sheet1.ColumnFooter.Columns.Default.Width = 72.0!
        Me.spr_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.spr_Sheet1.ColumnFooter.Rows.Get(0).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.spr_Sheet1.ColumnFooter.Rows.Get(0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spr_Sheet1.ColumnFooter.Rows.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Sheet1.ColumnFooter.Rows.Get(0).Locked = False
        Me.spr_Sheet1.ColumnFooter.Rows.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.spr_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.spr_Sheet1.ColumnHeader.Visible = False
        Me.spr_Sheet1.Columns.Default.Width = 72.0!
        Me.spr_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.DefaultStyle.Locked = False
        Me.spr_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.spr_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.spr_Sheet1.Protect = True
        Me.spr_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spr_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.spr_Sheet1.Rows.Default.Height = 26.0!
        Me.spr_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.SheetCornerStyle.Locked = False
        Me.spr_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'frmPyoCreate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1570, 786)
        Me.Controls.Add(Me.pnlRight)
        Me.Controls.Add(Me.pnlLeft)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmPyoCreate"
        Me.Text = "점검표 및 기록지 생성"
        CType(Me.pnlLeft, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlLeft.ResumeLayout(False)
        CType(Me.pnlLBottom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlLBottom.ResumeLayout(False)
        Me.pnlLBottom.PerformLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.ColorPicker.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCombox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LBC_cmbT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cms_Lbc.ResumeLayout(False)
        CType(Me.CheckEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHangmok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlLTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlLTop.ResumeLayout(False)
        Me.pnlLTop.PerformLayout()
        CType(Me.chkTime04.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTime03.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTIntervalTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTime01.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTime02.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTimeInput.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPsSearch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSsName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlRight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlRight.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.SpreadSheet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
