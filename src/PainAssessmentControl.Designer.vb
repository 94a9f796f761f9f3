Partial Class PainAssessmentControl
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim FpFlatScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FpFlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim ImageCellType1 As FarPoint.Win.Spread.CellType.ImageCellType = New FarPoint.Win.Spread.CellType.ImageCellType()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PainAssessmentControl))
        Dim ImageCellType2 As FarPoint.Win.Spread.CellType.ImageCellType = New FarPoint.Win.Spread.CellType.ImageCellType()
        Dim ImageCellType3 As FarPoint.Win.Spread.CellType.ImageCellType = New FarPoint.Win.Spread.CellType.ImageCellType()
        Dim ImageCellType4 As FarPoint.Win.Spread.CellType.ImageCellType = New FarPoint.Win.Spread.CellType.ImageCellType()
        Dim ImageCellType5 As FarPoint.Win.Spread.CellType.ImageCellType = New FarPoint.Win.Spread.CellType.ImageCellType()
        Dim ImageCellType6 As FarPoint.Win.Spread.CellType.ImageCellType = New FarPoint.Win.Spread.CellType.ImageCellType()
        Dim CheckBoxCellType1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType2 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType3 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType4 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType5 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType6 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Me.Pain_TC = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabTwoPanel = New DevComponents.DotNetBar.PanelEx()
        Me.FpsPanel = New DevComponents.DotNetBar.PanelEx()
        Me.sprFPS = New FarPoint.Win.Spread.FpSpread()
        Me.sprFPS_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.pnlLbl2 = New DevComponents.DotNetBar.PanelEx()
        Me.lblFPSexp = New DevComponents.DotNetBar.LabelX()
        Me.lblFPSname1 = New DevComponents.DotNetBar.LabelX()
        Me.lblFPSStepName2 = New DevComponents.DotNetBar.LabelX()
        Me.lblFPSStep = New DevComponents.DotNetBar.LabelX()
        Me.lblFPSname2 = New DevComponents.DotNetBar.LabelX()
        Me.lblFPSsore = New DevComponents.DotNetBar.LabelX()
        Me.chkFPS = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.pnlSpaceW02 = New DevExpress.XtraEditors.PanelControl()
        Me.MainPanel = New DevComponents.DotNetBar.PanelEx()
        Me.pnlFLACC = New DevComponents.DotNetBar.PanelEx()
        Me.pnlLb3 = New DevComponents.DotNetBar.PanelEx()
        Me.lblFLACCexp = New DevComponents.DotNetBar.LabelX()
        Me.lblFLACCname2 = New DevComponents.DotNetBar.LabelX()
        Me.lblFLACCscore = New DevComponents.DotNetBar.LabelX()
        Me.chkFLACC = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.lblFLACCname1 = New DevComponents.DotNetBar.LabelX()
        Me.sprFLACC = New FarPoint.Win.Spread.FpSpread()
        Me.sprFLACC_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.TabOnePanel = New DevComponents.DotNetBar.PanelEx()
        Me.C1auto = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.VasPanel = New DevComponents.DotNetBar.PanelEx()
        Me.VasSpread = New FarPoint.Win.Spread.FpSpread()
        Me.sprVAS_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.pnlLb1 = New DevComponents.DotNetBar.PanelEx()
        Me.lblVASexp = New DevComponents.DotNetBar.LabelX()
        Me.lblVASname1 = New DevComponents.DotNetBar.LabelX()
        Me.lblVASname2 = New DevComponents.DotNetBar.LabelX()
        Me.lblVASscore = New DevComponents.DotNetBar.LabelX()
        Me.VasCheckBox = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx9 = New DevComponents.DotNetBar.PanelEx()
        Me.C1YMD = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtPainEx = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.chkPainEx03 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkPainEx02 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX()
        Me.chkPainEx01 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.Pain_TCi1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel()
        Me.pnlBottom = New DevComponents.DotNetBar.PanelEx()
        Me.PanelEx8 = New DevComponents.DotNetBar.PanelEx()
        Me.txtPainLo = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.chkPainLo05 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkPainLo04 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkPainLo03 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkPainLo02 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX16 = New DevComponents.DotNetBar.LabelX()
        Me.chkPainLo01 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.DetailPanel = New DevComponents.DotNetBar.PanelEx()
        Me.pb_sign = New System.Windows.Forms.PictureBox()
        Me.lblSign = New DevComponents.DotNetBar.LabelX()
        Me.BogojaTextBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX15 = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx6 = New DevComponents.DotNetBar.PanelEx()
        Me.txtPReAction = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.chkPReAction04 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkPReAction03 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkPReAction02 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.chkPReAction01 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.GanhoJjcTextBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.GanhoJjbYakTextBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.chkGanhoJJB06 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.GanhoJjbTextBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.chkGanhoJJB05 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkGanhoJJB04 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkGanhoJJB03 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkGanhoJJB02 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkGanhoJJB01 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.txtGanhoJJA = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.chkGanhoJJA05 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkGanhoJJA04 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkGanhoJJA03 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkGanhoJJA02 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkGanhoJJA01 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx4 = New DevComponents.DotNetBar.PanelEx()
        Me.txtPainPeriod = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.chkPeriod05 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkPeriod04 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkPeriod03 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkPeriod02 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkPeriod01 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkPeriod06 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        Me.txtPainFreq = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.chkPainFreq04 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkPainFreq03 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkPainFreq02 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.chkPainFreq01 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.txtPainYS = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.chkPainYS14 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkPainYS13 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkPainYS12 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkPainYS11 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkPainYS10 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkPainYS09 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkPainYS08 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkPainYS07 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkPainYS06 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkPainYS05 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkPainYS04 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkPainYS03 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkPainYS02 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX()
        Me.chkPainYS01 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.PanelEx7 = New DevComponents.DotNetBar.PanelEx()
        Me.Pain_TCi2 = New DevComponents.DotNetBar.TabItem(Me.components)
        CType(Me.Pain_TC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pain_TC.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        Me.TabTwoPanel.SuspendLayout()
        Me.FpsPanel.SuspendLayout()
        CType(Me.sprFPS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprFPS_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlLbl2.SuspendLayout()
        CType(Me.pnlSpaceW02, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainPanel.SuspendLayout()
        Me.pnlFLACC.SuspendLayout()
        Me.pnlLb3.SuspendLayout()
        CType(Me.sprFLACC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprFLACC_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabOnePanel.SuspendLayout()
        Me.VasPanel.SuspendLayout()
        CType(Me.VasSpread, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprVAS_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlLb1.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx9.SuspendLayout()
        Me.TabControlPanel2.SuspendLayout()
        Me.pnlBottom.SuspendLayout()
        Me.PanelEx8.SuspendLayout()
        Me.DetailPanel.SuspendLayout()
        CType(Me.pb_sign, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx6.SuspendLayout()
        Me.PanelEx1.SuspendLayout()
        Me.PanelEx4.SuspendLayout()
        Me.PanelEx3.SuspendLayout()
        Me.PanelEx2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Pain_TC
        '
        Me.Pain_TC.BackColor = System.Drawing.Color.White
        Me.Pain_TC.CanReorderTabs = False
        Me.Pain_TC.Controls.Add(Me.TabControlPanel1)
        Me.Pain_TC.Controls.Add(Me.TabControlPanel2)
        Me.Pain_TC.Location = New System.Drawing.Point(0, 0)
        Me.Pain_TC.Name = "Pain_TC"
        Me.Pain_TC.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Pain_TC.SelectedTabIndex = 0
        Me.Pain_TC.Size = New System.Drawing.Size(947, 860)
        Me.Pain_TC.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007Document
        Me.Pain_TC.TabIndex = 1
        Me.Pain_TC.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.Pain_TC.Tabs.Add(Me.Pain_TCi1)
        Me.Pain_TC.Tabs.Add(Me.Pain_TCi2)
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.TabTwoPanel)
        Me.TabControlPanel1.Controls.Add(Me.pnlSpaceW02)
        Me.TabControlPanel1.Controls.Add(Me.MainPanel)
        Me.TabControlPanel1.Controls.Add(Me.TabOnePanel)
        Me.TabControlPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(947, 834)
        Me.TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.GradientAngle = 90
        Me.TabControlPanel1.TabIndex = 1
        Me.TabControlPanel1.TabItem = Me.Pain_TCi1
        '
        'TabTwoPanel
        '
        Me.TabTwoPanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.TabTwoPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.TabTwoPanel.Controls.Add(Me.FpsPanel)
        Me.TabTwoPanel.Controls.Add(Me.pnlLbl2)
        Me.TabTwoPanel.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabTwoPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TabTwoPanel.Location = New System.Drawing.Point(1, 187)
        Me.TabTwoPanel.Name = "pnlT2"
        Me.TabTwoPanel.Size = New System.Drawing.Size(945, 205)
        Me.TabTwoPanel.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.TabTwoPanel.Style.BackColor1.Color = System.Drawing.Color.White
        Me.TabTwoPanel.Style.BackColor2.Color = System.Drawing.Color.White
        Me.TabTwoPanel.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabTwoPanel.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.TabTwoPanel.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.None
        Me.TabTwoPanel.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.TabTwoPanel.Style.GradientAngle = 90
        Me.TabTwoPanel.TabIndex = 8
        '
        'FpsPanel
        '
        Me.FpsPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.FpsPanel.Controls.Add(Me.sprFPS)
        Me.FpsPanel.DisabledBackColor = System.Drawing.Color.Empty
        Me.FpsPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.FpsPanel.Location = New System.Drawing.Point(0, 16)
        Me.FpsPanel.Name = "pnlFPS"
        Me.FpsPanel.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.FpsPanel.Size = New System.Drawing.Size(945, 196)
        Me.FpsPanel.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.FpsPanel.Style.BackColor1.Color = System.Drawing.Color.White
        Me.FpsPanel.Style.BackColor2.Color = System.Drawing.Color.White
        Me.FpsPanel.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.FpsPanel.Style.BorderColor.Color = System.Drawing.Color.Silver
        Me.FpsPanel.Style.BorderSide = CType(DevComponents.DotNetBar.eBorderSide.Top, DevComponents.DotNetBar.eBorderSide)
        Me.FpsPanel.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.FpsPanel.Style.GradientAngle = 90
        Me.FpsPanel.TabIndex = 43
        '
        'sprFPS
        '
        Me.sprFPS.AccessibleDescription = "sprFPS, Sheet1, Row 0, Column 0, "
        Me.sprFPS.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.sprFPS.Dock = System.Windows.Forms.DockStyle.Top
        Me.sprFPS.Enabled = False
        Me.sprFPS.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprFPS.HorizontalScrollBar.Name = ""
        FpFlatScrollBarRenderer1.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FpFlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FpFlatScrollBarRenderer1.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FpFlatScrollBarRenderer1.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprFPS.HorizontalScrollBar.Renderer = FpFlatScrollBarRenderer1
        Me.sprFPS.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.sprFPS.Location = New System.Drawing.Point(0, 1)
        Me.sprFPS.Name = "sprFPS"
        Me.sprFPS.RetainSelectionBlock = False
        Me.sprFPS.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprFPS_Sheet1})
        Me.sprFPS.Size = New System.Drawing.Size(945, 190)
        Me.sprFPS.TabIndex = 2
        Me.sprFPS.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprFPS.VerticalScrollBar.Name = ""
        FpFlatScrollBarRenderer2.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FpFlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FpFlatScrollBarRenderer2.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FpFlatScrollBarRenderer2.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprFPS.VerticalScrollBar.Renderer = FpFlatScrollBarRenderer2
        Me.sprFPS.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        '
        'sprFPS_Sheet1
        '
        Me.sprFPS_Sheet1.Reset()
        Me.sprFPS_Sheet1.SheetName = "Sheet1"
        Me.sprFPS_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprFPS_Sheet1.ColumnCount = 6
        Me.sprFPS_Sheet1.ColumnHeader.RowCount = 0
        Me.sprFPS_Sheet1.RowCount = 4
        Me.sprFPS_Sheet1.RowHeader.ColumnCount = 0
        ImageCellType1.Style = FarPoint.Win.RenderStyle.Normal
        ImageCellType1.TransparencyColor = System.Drawing.Color.Empty
        ImageCellType1.TransparencyTolerance = 0
        Me.sprFPS_Sheet1.Cells.Get(0, 0).CellType = ImageCellType1
        Me.sprFPS_Sheet1.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprFPS_Sheet1.Cells.Get(0, 0).Locked = True
        Me.sprFPS_Sheet1.Cells.Get(0, 0).Tag = "fps0"
        Me.sprFPS_Sheet1.Cells.Get(0, 0).Value = resources.GetObject("resource.Value")
        Me.sprFPS_Sheet1.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        ImageCellType2.Style = FarPoint.Win.RenderStyle.Normal
        ImageCellType2.TransparencyColor = System.Drawing.Color.Empty
        ImageCellType2.TransparencyTolerance = 0
        Me.sprFPS_Sheet1.Cells.Get(0, 1).CellType = ImageCellType2
        Me.sprFPS_Sheet1.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprFPS_Sheet1.Cells.Get(0, 1).Locked = True
        Me.sprFPS_Sheet1.Cells.Get(0, 1).Tag = "fps1"
        Me.sprFPS_Sheet1.Cells.Get(0, 1).Value = resources.GetObject("resource.Value1")
        Me.sprFPS_Sheet1.Cells.Get(0, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        ImageCellType3.Style = FarPoint.Win.RenderStyle.Normal
        ImageCellType3.TransparencyColor = System.Drawing.Color.Empty
        ImageCellType3.TransparencyTolerance = 0
        Me.sprFPS_Sheet1.Cells.Get(0, 2).CellType = ImageCellType3
        Me.sprFPS_Sheet1.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprFPS_Sheet1.Cells.Get(0, 2).Locked = True
        Me.sprFPS_Sheet1.Cells.Get(0, 2).Tag = "fps2"
        Me.sprFPS_Sheet1.Cells.Get(0, 2).Value = resources.GetObject("resource.Value2")
        Me.sprFPS_Sheet1.Cells.Get(0, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        ImageCellType4.Style = FarPoint.Win.RenderStyle.Normal
        ImageCellType4.TransparencyColor = System.Drawing.Color.Empty
        ImageCellType4.TransparencyTolerance = 0
        Me.sprFPS_Sheet1.Cells.Get(0, 3).CellType = ImageCellType4
        Me.sprFPS_Sheet1.Cells.Get(0, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprFPS_Sheet1.Cells.Get(0, 3).Locked = True
        Me.sprFPS_Sheet1.Cells.Get(0, 3).Tag = "fps3"
        Me.sprFPS_Sheet1.Cells.Get(0, 3).Value = resources.GetObject("resource.Value3")
        Me.sprFPS_Sheet1.Cells.Get(0, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        ImageCellType5.Style = FarPoint.Win.RenderStyle.Normal
        ImageCellType5.TransparencyColor = System.Drawing.Color.Empty
        ImageCellType5.TransparencyTolerance = 0
        Me.sprFPS_Sheet1.Cells.Get(0, 4).CellType = ImageCellType5
        Me.sprFPS_Sheet1.Cells.Get(0, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprFPS_Sheet1.Cells.Get(0, 4).Locked = True
        Me.sprFPS_Sheet1.Cells.Get(0, 4).Tag = "fps4"
        Me.sprFPS_Sheet1.Cells.Get(0, 4).Value = resources.GetObject("resource.Value4")
        Me.sprFPS_Sheet1.Cells.Get(0, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        ImageCellType6.Style = FarPoint.Win.RenderStyle.Normal
        ImageCellType6.TransparencyColor = System.Drawing.Color.Empty
        ImageCellType6.TransparencyTolerance = 0
        Me.sprFPS_Sheet1.Cells.Get(0, 5).CellType = ImageCellType6
        Me.sprFPS_Sheet1.Cells.Get(0, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprFPS_Sheet1.Cells.Get(0, 5).Locked = True
        Me.sprFPS_Sheet1.Cells.Get(0, 5).Tag = "fps5"
        Me.sprFPS_Sheet1.Cells.Get(0, 5).Value = resources.GetObject("resource.Value5")
        Me.sprFPS_Sheet1.Cells.Get(0, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprFPS_Sheet1.Cells.Get(1, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprFPS_Sheet1.Cells.Get(1, 0).Locked = True
        Me.sprFPS_Sheet1.Cells.Get(1, 0).Value = "통증이 없음"
        Me.sprFPS_Sheet1.Cells.Get(1, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprFPS_Sheet1.Cells.Get(1, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprFPS_Sheet1.Cells.Get(1, 1).Locked = True
        Me.sprFPS_Sheet1.Cells.Get(1, 1).Value = "조금 아프다"
        Me.sprFPS_Sheet1.Cells.Get(1, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprFPS_Sheet1.Cells.Get(1, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprFPS_Sheet1.Cells.Get(1, 2).Locked = True
        Me.sprFPS_Sheet1.Cells.Get(1, 2).Value = "아프다"
        Me.sprFPS_Sheet1.Cells.Get(1, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprFPS_Sheet1.Cells.Get(1, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprFPS_Sheet1.Cells.Get(1, 3).Locked = True
        Me.sprFPS_Sheet1.Cells.Get(1, 3).Value = "많이 아프다"
        Me.sprFPS_Sheet1.Cells.Get(1, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprFPS_Sheet1.Cells.Get(1, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprFPS_Sheet1.Cells.Get(1, 4).Locked = True
        Me.sprFPS_Sheet1.Cells.Get(1, 4).Value = "매우 아프다"
        Me.sprFPS_Sheet1.Cells.Get(1, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprFPS_Sheet1.Cells.Get(1, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprFPS_Sheet1.Cells.Get(1, 5).Locked = True
        Me.sprFPS_Sheet1.Cells.Get(1, 5).Value = "가장 심한정도로 아프다"
        Me.sprFPS_Sheet1.Cells.Get(1, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprFPS_Sheet1.Cells.Get(2, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprFPS_Sheet1.Cells.Get(2, 0).Locked = True
        Me.sprFPS_Sheet1.Cells.Get(2, 0).Tag = "FPSscore0"
        Me.sprFPS_Sheet1.Cells.Get(2, 0).Value = 0
        Me.sprFPS_Sheet1.Cells.Get(2, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprFPS_Sheet1.Cells.Get(2, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprFPS_Sheet1.Cells.Get(2, 1).Locked = True
        Me.sprFPS_Sheet1.Cells.Get(2, 1).Tag = "FPSscore1"
        Me.sprFPS_Sheet1.Cells.Get(2, 1).Value = 2
        Me.sprFPS_Sheet1.Cells.Get(2, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprFPS_Sheet1.Cells.Get(2, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprFPS_Sheet1.Cells.Get(2, 2).Locked = True
        Me.sprFPS_Sheet1.Cells.Get(2, 2).Tag = "FPSscore2"
        Me.sprFPS_Sheet1.Cells.Get(2, 2).Value = 4
        Me.sprFPS_Sheet1.Cells.Get(2, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprFPS_Sheet1.Cells.Get(2, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprFPS_Sheet1.Cells.Get(2, 3).Locked = True
        Me.sprFPS_Sheet1.Cells.Get(2, 3).Tag = "FPSscore3"
        Me.sprFPS_Sheet1.Cells.Get(2, 3).Value = 6
        Me.sprFPS_Sheet1.Cells.Get(2, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprFPS_Sheet1.Cells.Get(2, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprFPS_Sheet1.Cells.Get(2, 4).Locked = True
        Me.sprFPS_Sheet1.Cells.Get(2, 4).Tag = "FPSscore4"
        Me.sprFPS_Sheet1.Cells.Get(2, 4).Value = 8
        Me.sprFPS_Sheet1.Cells.Get(2, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprFPS_Sheet1.Cells.Get(2, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprFPS_Sheet1.Cells.Get(2, 5).Locked = True
        Me.sprFPS_Sheet1.Cells.Get(2, 5).Tag = "FPSscore5"
        Me.sprFPS_Sheet1.Cells.Get(2, 5).Value = 10
        Me.sprFPS_Sheet1.Cells.Get(2, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        CheckBoxCellType1.Picture.False = CType(resources.GetObject("resource.False"), System.Drawing.Image)
        CheckBoxCellType1.Picture.FalseDisabled = CType(resources.GetObject("resource.FalseDisabled"), System.Drawing.Image)
        CheckBoxCellType1.Picture.FalsePressed = CType(resources.GetObject("resource.FalsePressed"), System.Drawing.Image)
        CheckBoxCellType1.Picture.True = CType(resources.GetObject("resource.True"), System.Drawing.Image)
        CheckBoxCellType1.Picture.TrueDisabled = CType(resources.GetObject("resource.TrueDisabled"), System.Drawing.Image)
        CheckBoxCellType1.Picture.TruePressed = CType(resources.GetObject("resource.TruePressed"), System.Drawing.Image)
        Me.sprFPS_Sheet1.Cells.Get(3, 0).CellType = CheckBoxCellType1
        Me.sprFPS_Sheet1.Cells.Get(3, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprFPS_Sheet1.Cells.Get(3, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        CheckBoxCellType2.Picture.False = CType(resources.GetObject("resource.False1"), System.Drawing.Image)
        CheckBoxCellType2.Picture.FalseDisabled = CType(resources.GetObject("resource.FalseDisabled1"), System.Drawing.Image)
        CheckBoxCellType2.Picture.FalsePressed = CType(resources.GetObject("resource.FalsePressed1"), System.Drawing.Image)
        CheckBoxCellType2.Picture.True = CType(resources.GetObject("resource.True1"), System.Drawing.Image)
        CheckBoxCellType2.Picture.TrueDisabled = CType(resources.GetObject("resource.TrueDisabled1"), System.Drawing.Image)
        CheckBoxCellType2.Picture.TruePressed = CType(resources.GetObject("resource.TruePressed1"), System.Drawing.Image)
        Me.sprFPS_Sheet1.Cells.Get(3, 1).CellType = CheckBoxCellType2
        Me.sprFPS_Sheet1.Cells.Get(3, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprFPS_Sheet1.Cells.Get(3, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        CheckBoxCellType3.Picture.False = CType(resources.GetObject("resource.False2"), System.Drawing.Image)
        CheckBoxCellType3.Picture.FalseDisabled = CType(resources.GetObject("resource.FalseDisabled2"), System.Drawing.Image)
        CheckBoxCellType3.Picture.FalsePressed = CType(resources.GetObject("resource.FalsePressed2"), System.Drawing.Image)
        CheckBoxCellType3.Picture.True = CType(resources.GetObject("resource.True2"), System.Drawing.Image)
        CheckBoxCellType3.Picture.TrueDisabled = CType(resources.GetObject("resource.TrueDisabled2"), System.Drawing.Image)
        CheckBoxCellType3.Picture.TruePressed = CType(resources.GetObject("resource.TruePressed2"), System.Drawing.Image)
        Me.sprFPS_Sheet1.Cells.Get(3, 2).CellType = CheckBoxCellType3
        Me.sprFPS_Sheet1.Cells.Get(3, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprFPS_Sheet1.Cells.Get(3, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        CheckBoxCellType4.Picture.False = CType(resources.GetObject("resource.False3"), System.Drawing.Image)
        CheckBoxCellType4.Picture.FalseDisabled = CType(resources.GetObject("resource.FalseDisabled3"), System.Drawing.Image)
        CheckBoxCellType4.Picture.FalsePressed = CType(resources.GetObject("resource.FalsePressed3"), System.Drawing.Image)
        CheckBoxCellType4.Picture.True = CType(resources.GetObject("resource.True3"), System.Drawing.Image)
        CheckBoxCellType4.Picture.TrueDisabled = CType(resources.GetObject("resource.TrueDisabled3"), System.Drawing.Image)
        CheckBoxCellType4.Picture.TruePressed = CType(resources.GetObject("resource.TruePressed3"), System.Drawing.Image)
        Me.sprFPS_Sheet1.Cells.Get(3, 3).CellType = CheckBoxCellType4
        Me.sprFPS_Sheet1.Cells.Get(3, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprFPS_Sheet1.Cells.Get(3, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        CheckBoxCellType5.Picture.False = CType(resources.GetObject("resource.False4"), System.Drawing.Image)
        CheckBoxCellType5.Picture.FalseDisabled = CType(resources.GetObject("resource.FalseDisabled4"), System.Drawing.Image)
        CheckBoxCellType5.Picture.FalsePressed = CType(resources.GetObject("resource.FalsePressed4"), System.Drawing.Image)
        CheckBoxCellType5.Picture.True = CType(resources.GetObject("resource.True4"), System.Drawing.Image)
        CheckBoxCellType5.Picture.TrueDisabled = CType(resources.GetObject("resource.TrueDisabled4"), System.Drawing.Image)
        CheckBoxCellType5.Picture.TruePressed = CType(resources.GetObject("resource.TruePressed4"), System.Drawing.Image)
        Me.sprFPS_Sheet1.Cells.Get(3, 4).CellType = CheckBoxCellType5
        Me.sprFPS_Sheet1.Cells.Get(3, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprFPS_Sheet1.Cells.Get(3, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        CheckBoxCellType6.Picture.False = CType(resources.GetObject("resource.False5"), System.Drawing.Image)
        CheckBoxCellType6.Picture.FalseDisabled = CType(resources.GetObject("resource.FalseDisabled5"), System.Drawing.Image)
        CheckBoxCellType6.Picture.FalsePressed = CType(resources.GetObject("resource.FalsePressed5"), System.Drawing.Image)
        CheckBoxCellType6.Picture.True = CType(resources.GetObject("resource.True5"), System.Drawing.Image)
        CheckBoxCellType6.Picture.TrueDisabled = CType(resources.GetObject("resource.TrueDisabled5"), System.Drawing.Image)
        CheckBoxCellType6.Picture.TruePressed = CType(resources.GetObject("resource.TruePressed5"), System.Drawing.Image)
        Me.sprFPS_Sheet1.Cells.Get(3, 5).CellType = CheckBoxCellType6
        Me.sprFPS_Sheet1.Cells.Get(3, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprFPS_Sheet1.Cells.Get(3, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprFPS_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprFPS_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprFPS_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprFPS_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprFPS_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprFPS_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprFPS_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprFPS_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.sprFPS_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprFPS_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprFPS_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprFPS_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprFPS_Sheet1.Columns.Get(0).Tag = "fps0"
        Me.sprFPS_Sheet1.Columns.Get(0).Width = 154.0!
        Me.sprFPS_Sheet1.Columns.Get(1).Tag = "fps1"
        Me.sprFPS_Sheet1.Columns.Get(1).Width = 154.0!
        Me.sprFPS_Sheet1.Columns.Get(2).Tag = "fps2"
        Me.sprFPS_Sheet1.Columns.Get(2).Width = 154.0!
        Me.sprFPS_Sheet1.Columns.Get(3).Tag = "fps3"
        Me.sprFPS_Sheet1.Columns.Get(3).Width = 154.0!
        Me.sprFPS_Sheet1.Columns.Get(4).Tag = "fps4"
        Me.sprFPS_Sheet1.Columns.Get(4).Width = 154.0!
        Me.sprFPS_Sheet1.Columns.Get(5).Tag = "fps5"
        Me.sprFPS_Sheet1.Columns.Get(5).Width = 154.0!
        Me.sprFPS_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprFPS_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprFPS_Sheet1.DefaultStyle.Locked = False
        Me.sprFPS_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprFPS_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprFPS_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprFPS_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprFPS_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprFPS_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprFPS_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprFPS_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprFPS_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprFPS_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprFPS_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprFPS_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprFPS_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprFPS_Sheet1.Rows.Get(0).Height = 101.0!
        Me.sprFPS_Sheet1.Rows.Get(3).Height = 45.0!
        Me.sprFPS_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprFPS_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprFPS_Sheet1.SheetCornerStyle.Locked = False
        Me.sprFPS_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprFPS_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'pnlLbl2
        '
        Me.pnlLbl2.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlLbl2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnlLbl2.Controls.Add(Me.lblFPSexp)
        Me.pnlLbl2.Controls.Add(Me.lblFPSname1)
        Me.pnlLbl2.Controls.Add(Me.lblFPSStepName2)
        Me.pnlLbl2.Controls.Add(Me.lblFPSStep)
        Me.pnlLbl2.Controls.Add(Me.lblFPSname2)
        Me.pnlLbl2.Controls.Add(Me.lblFPSsore)
        Me.pnlLbl2.Controls.Add(Me.chkFPS)
        Me.pnlLbl2.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlLbl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlLbl2.Location = New System.Drawing.Point(0, 0)
        Me.pnlLbl2.Name = "pnlLbl2"
        Me.pnlLbl2.Size = New System.Drawing.Size(945, 16)
        Me.pnlLbl2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlLbl2.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnlLbl2.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnlLbl2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlLbl2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlLbl2.Style.GradientAngle = 90
        Me.pnlLbl2.TabIndex = 47
        '
        'lblFPSexp
        '
        '
        '
        '
        Me.lblFPSexp.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblFPSexp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblFPSexp.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.lblFPSexp.Location = New System.Drawing.Point(170, 0)
        Me.lblFPSexp.Name = "lblFPSexp"
        Me.lblFPSexp.Size = New System.Drawing.Size(440, 16)
        Me.lblFPSexp.TabIndex = 7
        '
        'lblFPSname1
        '
        '
        '
        '
        Me.lblFPSname1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblFPSname1.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblFPSname1.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.lblFPSname1.Location = New System.Drawing.Point(0, 0)
        Me.lblFPSname1.Name = "lblFPSname1"
        Me.lblFPSname1.Size = New System.Drawing.Size(170, 16)
        Me.lblFPSname1.TabIndex = 4
        Me.lblFPSname1.Text = "   2) FPS(Faces Pain Scale)"
        '
        'lblFPSStepName2
        '
        '
        '
        '
        Me.lblFPSStepName2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblFPSStepName2.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblFPSStepName2.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.lblFPSStepName2.Location = New System.Drawing.Point(610, 0)
        Me.lblFPSStepName2.Name = "lblFPSStepName2"
        Me.lblFPSStepName2.Size = New System.Drawing.Size(77, 16)
        Me.lblFPSStepName2.TabIndex = 9
        Me.lblFPSStepName2.Text = "FPS 단계 : "
        Me.lblFPSStepName2.TextLineAlignment = System.Drawing.StringAlignment.Far
        '
        'lblFPSStep
        '
        '
        '
        '
        Me.lblFPSStep.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblFPSStep.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblFPSStep.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblFPSStep.Location = New System.Drawing.Point(687, 0)
        Me.lblFPSStep.Name = "lblFPSStep"
        Me.lblFPSStep.Size = New System.Drawing.Size(65, 16)
        Me.lblFPSStep.TabIndex = 8
        Me.lblFPSStep.TextLineAlignment = System.Drawing.StringAlignment.Far
        '
        'lblFPSname2
        '
        '
        '
        '
        Me.lblFPSname2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblFPSname2.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblFPSname2.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.lblFPSname2.Location = New System.Drawing.Point(752, 0)
        Me.lblFPSname2.Name = "lblFPSname2"
        Me.lblFPSname2.Size = New System.Drawing.Size(77, 16)
        Me.lblFPSname2.TabIndex = 6
        Me.lblFPSname2.Text = "FPS 점수 : "
        Me.lblFPSname2.TextLineAlignment = System.Drawing.StringAlignment.Far
        '
        'lblFPSsore
        '
        '
        '
        '
        Me.lblFPSsore.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblFPSsore.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblFPSsore.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblFPSsore.Location = New System.Drawing.Point(829, 0)
        Me.lblFPSsore.Name = "lblFPSsore"
        Me.lblFPSsore.Size = New System.Drawing.Size(65, 16)
        Me.lblFPSsore.TabIndex = 5
        Me.lblFPSsore.TextLineAlignment = System.Drawing.StringAlignment.Far
        '
        'chkFPS
        '
        '
        '
        '
        Me.chkFPS.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkFPS.Dock = System.Windows.Forms.DockStyle.Right
        Me.chkFPS.Location = New System.Drawing.Point(894, 0)
        Me.chkFPS.Name = "chkFPS"
        Me.chkFPS.Size = New System.Drawing.Size(51, 16)
        Me.chkFPS.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkFPS.TabIndex = 2
        Me.chkFPS.Tag = "1"
        Me.chkFPS.Text = "선택"
        '
        'pnlSpaceW02
        '
        Me.pnlSpaceW02.Appearance.BackColor = System.Drawing.Color.White
        Me.pnlSpaceW02.Appearance.Options.UseBackColor = True
        Me.pnlSpaceW02.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlSpaceW02.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSpaceW02.Location = New System.Drawing.Point(1, 182)
        Me.pnlSpaceW02.Name = "pnlSpaceW02"
        Me.pnlSpaceW02.Size = New System.Drawing.Size(945, 5)
        Me.pnlSpaceW02.TabIndex = 22
        '
        'MainPanel
        '
        Me.MainPanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.MainPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.MainPanel.Controls.Add(Me.pnlFLACC)
        Me.MainPanel.DisabledBackColor = System.Drawing.Color.Empty
        Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainPanel.Location = New System.Drawing.Point(1, 182)
        Me.MainPanel.Name = "pnlM"
        Me.MainPanel.Size = New System.Drawing.Size(945, 651)
        Me.MainPanel.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.MainPanel.Style.BackColor1.Color = System.Drawing.Color.White
        Me.MainPanel.Style.BackColor2.Color = System.Drawing.Color.White
        Me.MainPanel.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.MainPanel.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.MainPanel.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.None
        Me.MainPanel.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.MainPanel.Style.GradientAngle = 90
        Me.MainPanel.TabIndex = 12
        '
        'pnlFLACC
        '
        Me.pnlFLACC.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnlFLACC.Controls.Add(Me.pnlLb3)
        Me.pnlFLACC.Controls.Add(Me.sprFLACC)
        Me.pnlFLACC.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlFLACC.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlFLACC.Location = New System.Drawing.Point(0, 206)
        Me.pnlFLACC.Name = "pnlFLACC"
        Me.pnlFLACC.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.pnlFLACC.Size = New System.Drawing.Size(945, 445)
        Me.pnlFLACC.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlFLACC.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnlFLACC.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnlFLACC.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlFLACC.Style.BorderColor.Color = System.Drawing.Color.Silver
        Me.pnlFLACC.Style.BorderSide = CType(DevComponents.DotNetBar.eBorderSide.Top, DevComponents.DotNetBar.eBorderSide)
        Me.pnlFLACC.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlFLACC.Style.GradientAngle = 90
        Me.pnlFLACC.TabIndex = 43
        '
        'pnlLb3
        '
        Me.pnlLb3.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlLb3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnlLb3.Controls.Add(Me.lblFLACCexp)
        Me.pnlLb3.Controls.Add(Me.lblFLACCname2)
        Me.pnlLb3.Controls.Add(Me.lblFLACCscore)
        Me.pnlLb3.Controls.Add(Me.chkFLACC)
        Me.pnlLb3.Controls.Add(Me.lblFLACCname1)
        Me.pnlLb3.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlLb3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlLb3.Location = New System.Drawing.Point(0, 7)
        Me.pnlLb3.Name = "pnlLb3"
        Me.pnlLb3.Size = New System.Drawing.Size(945, 16)
        Me.pnlLb3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlLb3.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnlLb3.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnlLb3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlLb3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlLb3.Style.GradientAngle = 90
        Me.pnlLb3.TabIndex = 51
        '
        'lblFLACCexp
        '
        '
        '
        '
        Me.lblFLACCexp.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblFLACCexp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblFLACCexp.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.lblFLACCexp.Location = New System.Drawing.Point(295, 0)
        Me.lblFLACCexp.Name = "lblFLACCexp"
        Me.lblFLACCexp.Size = New System.Drawing.Size(441, 16)
        Me.lblFLACCexp.TabIndex = 7
        '
        'lblFLACCname2
        '
        '
        '
        '
        Me.lblFLACCname2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblFLACCname2.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblFLACCname2.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.lblFLACCname2.Location = New System.Drawing.Point(736, 0)
        Me.lblFLACCname2.Name = "lblFLACCname2"
        Me.lblFLACCname2.Size = New System.Drawing.Size(93, 16)
        Me.lblFLACCname2.TabIndex = 6
        Me.lblFLACCname2.Text = "FLACC 점수 : "
        Me.lblFLACCname2.TextLineAlignment = System.Drawing.StringAlignment.Far
        '
        'lblFLACCscore
        '
        '
        '
        '
        Me.lblFLACCscore.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblFLACCscore.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblFLACCscore.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblFLACCscore.Location = New System.Drawing.Point(829, 0)
        Me.lblFLACCscore.Name = "lblFLACCscore"
        Me.lblFLACCscore.Size = New System.Drawing.Size(65, 16)
        Me.lblFLACCscore.TabIndex = 5
        Me.lblFLACCscore.TextLineAlignment = System.Drawing.StringAlignment.Far
        '
        'chkFLACC
        '
        '
        '
        '
        Me.chkFLACC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkFLACC.Dock = System.Windows.Forms.DockStyle.Right
        Me.chkFLACC.Location = New System.Drawing.Point(894, 0)
        Me.chkFLACC.Name = "chkFLACC"
        Me.chkFLACC.Size = New System.Drawing.Size(51, 16)
        Me.chkFLACC.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkFLACC.TabIndex = 3
        Me.chkFLACC.Tag = "1"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub
End Class
