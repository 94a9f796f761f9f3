Partial Class frmHMChange
    Inherits DevComponents.DotNetBar.OfficeForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New ComponentModel.Container()
        pnlBack = New DevComponents.DotNetBar.PanelEx()
        pnl00Main = New DevComponents.DotNetBar.PanelEx()
        FormTabControl = New DevComponents.DotNetBar.TabControl()
        TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel()
        PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        btnA2Cancel = New DevComponents.DotNetBar.ButtonX()
        btnA2Save = New DevComponents.DotNetBar.ButtonX()
        LabelX43 = New DevComponents.DotNetBar.LabelX()
        lblA9Go = New DevComponents.DotNetBar.LabelX()
        lblA8Go = New DevComponents.DotNetBar.LabelX()
        lblA7Go = New DevComponents.DotNetBar.LabelX()
        lblA6Go = New DevComponents.DotNetBar.LabelX()
        lblA5Go = New DevComponents.DotNetBar.LabelX()
        lblA4Go = New DevComponents.DotNetBar.LabelX()
        lblA3Go = New DevComponents.DotNetBar.LabelX()
        lblA2Go = New DevComponents.DotNetBar.LabelX()
        lblA1Go = New DevComponents.DotNetBar.LabelX()
        lblA0Go = New DevComponents.DotNetBar.LabelX()
        txtA2_9 = New DevExpress.XtraEditors.TextEdit()
        txtA2_8 = New DevExpress.XtraEditors.TextEdit()
        txtA2_7 = New DevExpress.XtraEditors.TextEdit()
        txtA2_6 = New DevExpress.XtraEditors.TextEdit()
        txtA2_5 = New DevExpress.XtraEditors.TextEdit()
        txtA2_4 = New DevExpress.XtraEditors.TextEdit()
        txtA2_3 = New DevExpress.XtraEditors.TextEdit()
        txtA2_2 = New DevExpress.XtraEditors.TextEdit()
        txtA2_1 = New DevExpress.XtraEditors.TextEdit()
        txtA2_0 = New DevExpress.XtraEditors.TextEdit()
        LabelX42 = New DevComponents.DotNetBar.LabelX()
        LabelX41 = New DevComponents.DotNetBar.LabelX()
        LabelX40 = New DevComponents.DotNetBar.LabelX()
        LabelX39 = New DevComponents.DotNetBar.LabelX()
        LabelX38 = New DevComponents.DotNetBar.LabelX()
        LabelX37 = New DevComponents.DotNetBar.LabelX()
        LabelX36 = New DevComponents.DotNetBar.LabelX()
        LabelX35 = New DevComponents.DotNetBar.LabelX()
        LabelX34 = New DevComponents.DotNetBar.LabelX()
        LabelX33 = New DevComponents.DotNetBar.LabelX()
        lblA2_9 = New DevComponents.DotNetBar.LabelX()
        lblA2_8 = New DevComponents.DotNetBar.LabelX()
        lblA2_7 = New DevComponents.DotNetBar.LabelX()
        lblA2_6 = New DevComponents.DotNetBar.LabelX()
        lblA2_5 = New DevComponents.DotNetBar.LabelX()
        lblA2_4 = New DevComponents.DotNetBar.LabelX()
        lblA2_3 = New DevComponents.DotNetBar.LabelX()
        lblA2_2 = New DevComponents.DotNetBar.LabelX()
        lblA2_1 = New DevComponents.DotNetBar.LabelX()
        lblA2_0 = New DevComponents.DotNetBar.LabelX()
        LabelX21 = New DevComponents.DotNetBar.LabelX()
        LabelX26 = New DevComponents.DotNetBar.LabelX()
        LabelX20 = New DevComponents.DotNetBar.LabelX()
        tcn2 = New DevComponents.DotNetBar.TabItem(components)
        TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel()
        PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        pnlNS02 = New DevComponents.DotNetBar.PanelEx()
        sprNS02 = New FarPoint.Win.Spread.FpSpread()
        sprNS02_Sheet1 = New FarPoint.Win.Spread.SheetView()
        pnlA_chk2 = New DevComponents.DotNetBar.PanelEx()
        pnlNS01 = New DevComponents.DotNetBar.PanelEx()
        sprNS01 = New FarPoint.Win.Spread.FpSpread()
        sprNS01_Sheet1 = New FarPoint.Win.Spread.SheetView()
        pnlA_chk1 = New DevComponents.DotNetBar.PanelEx()
        PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        chkA1_2 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        chkA1_1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        LabelX5 = New DevComponents.DotNetBar.LabelX()
        btnA1Cancel = New DevComponents.DotNetBar.ButtonX()
        btnA1save = New DevComponents.DotNetBar.ButtonX()
        LabelX6 = New DevComponents.DotNetBar.LabelX()
        tcn1 = New DevComponents.DotNetBar.TabItem(components)
        TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel()
        PanelEx5 = New DevComponents.DotNetBar.PanelEx()
        SprYokchang2 = New FarPoint.Win.Spread.FpSpread()
        SprYokchang2_Sheet1 = New FarPoint.Win.Spread.SheetView()
        pnlB_chk2 = New DevComponents.DotNetBar.PanelEx()
        PanelEx9 = New DevComponents.DotNetBar.PanelEx()
        SprYokchang = New FarPoint.Win.Spread.FpSpread()
        SprYokchang_Sheet1 = New FarPoint.Win.Spread.SheetView()
        pnlB_chk1 = New DevComponents.DotNetBar.PanelEx()
        PanelEx11 = New DevComponents.DotNetBar.PanelEx()
        PanelEx13 = New DevComponents.DotNetBar.PanelEx()
        LabelX18 = New DevComponents.DotNetBar.LabelX()
        chkTitleB01 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        chkTitleB02 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        ChkB1Option2 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        ChkB1Option1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        LabelX7 = New DevComponents.DotNetBar.LabelX()
        btnB1Cancel = New DevComponents.DotNetBar.ButtonX()
        btnB1Save = New DevComponents.DotNetBar.ButtonX()
        LabelX8 = New DevComponents.DotNetBar.LabelX()
        tcn3 = New DevComponents.DotNetBar.TabItem(components)
        TabControlPanel8 = New DevComponents.DotNetBar.TabControlPanel()
        PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        pnljjd_Right = New DevExpress.XtraEditors.PanelControl()
        JjdSpread2 = New FarPoint.Win.Spread.FpSpread()
        sprJJD2_성인 = New FarPoint.Win.Spread.SheetView()
        PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        pnljjd_Left = New DevExpress.XtraEditors.PanelControl()
        JjdSpread1 = New FarPoint.Win.Spread.FpSpread()
        sprJJD1_소아 = New FarPoint.Win.Spread.SheetView()
        PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        PanelEx10 = New DevComponents.DotNetBar.PanelEx()
        LabelX14 = New DevComponents.DotNetBar.LabelX()
        btnG1Cancel = New DevComponents.DotNetBar.ButtonX()
        btnG1save = New DevComponents.DotNetBar.ButtonX()
        LabelX15 = New DevComponents.DotNetBar.LabelX()
        TabItem8 = New DevComponents.DotNetBar.TabItem(components)
        TabControlPanel7 = New DevComponents.DotNetBar.TabControlPanel()
        PanelEx6 = New DevComponents.DotNetBar.PanelEx()
        CdrChangeSpread = New FarPoint.Win.Spread.FpSpread()
        sprCDRchg_Sheet1 = New FarPoint.Win.Spread.SheetView()
        PanelEx4 = New DevComponents.DotNetBar.PanelEx()
        LabelX11 = New DevComponents.DotNetBar.LabelX()
        btnF1Cancel = New DevComponents.DotNetBar.ButtonX()
        btnF1save = New DevComponents.DotNetBar.ButtonX()
        LabelX12 = New DevComponents.DotNetBar.LabelX()
        tcn7 = New DevComponents.DotNetBar.TabItem(components)
        TabControlPanel6 = New DevComponents.DotNetBar.TabControlPanel()
        pnlE1Main = New DevComponents.DotNetBar.PanelEx()
        GdsChangeSpread = New FarPoint.Win.Spread.FpSpread()
        sprGDSchg_Sheet1 = New FarPoint.Win.Spread.SheetView()
        pnlE1Top = New DevComponents.DotNetBar.PanelEx()
        LabelX9 = New DevComponents.DotNetBar.LabelX()
        btnE1cancel = New DevComponents.DotNetBar.ButtonX()
        btnE1save = New DevComponents.DotNetBar.ButtonX()
        LabelX10 = New DevComponents.DotNetBar.LabelX()
        tcn6 = New DevComponents.DotNetBar.TabItem(components)
        TabControlPanel5 = New DevComponents.DotNetBar.TabControlPanel()
        pnlD1Main = New DevComponents.DotNetBar.PanelEx()
        B03Panel = New DevComponents.DotNetBar.PanelEx()
        sprMMSEblue = New FarPoint.Win.Spread.FpSpread()
        sprMMSEblue_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Spr03Label = New DevComponents.DotNetBar.LabelX()
        LabelX16 = New DevComponents.DotNetBar.LabelX()
        B02Panel = New DevComponents.DotNetBar.PanelEx()
        sprMMSEred = New FarPoint.Win.Spread.FpSpread()
        sprMMSEred_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Spr02Label = New DevComponents.DotNetBar.LabelX()
        B01Panel = New DevComponents.DotNetBar.PanelEx()
        MmseChangeSpread = New FarPoint.Win.Spread.FpSpread()
        SprMMSEChg_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Spr01Label = New DevComponents.DotNetBar.LabelX()
        pnlD1Top = New DevComponents.DotNetBar.PanelEx()
        CheckOption4 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        CheckOption3 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        LabelX2 = New DevComponents.DotNetBar.LabelX()
        btnD1Cancel = New DevComponents.DotNetBar.ButtonX()
        btnD1save = New DevComponents.DotNetBar.ButtonX()
        LabelX1 = New DevComponents.DotNetBar.LabelX()
        chk2 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        chk1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        tcn5 = New DevComponents.DotNetBar.TabItem(components)
        TabControlPanel4 = New DevComponents.DotNetBar.TabControlPanel()
        PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        PanelEx14 = New DevComponents.DotNetBar.PanelEx()
        LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        txtFlaccExp = New DevExpress.XtraEditors.TextEdit()
        LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        txtFpsExp = New DevExpress.XtraEditors.TextEdit()
        LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        txtVasExp = New DevExpress.XtraEditors.TextEdit()
        LabelX19 = New DevComponents.DotNetBar.LabelX()
        PanelEx12 = New DevComponents.DotNetBar.PanelEx()
        txtPainTitle = New DevExpress.XtraEditors.TextEdit()
        chkTitleC03 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        LabelX17 = New DevComponents.DotNetBar.LabelX()
        chkTitleC01 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        chkTitleC02 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        PanelEx8 = New DevComponents.DotNetBar.PanelEx()
        ChkFPS2 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        ChkFPS1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        LabelX13 = New DevComponents.DotNetBar.LabelX()
        PanelEx7 = New DevComponents.DotNetBar.PanelEx()
        LabelX4 = New DevComponents.DotNetBar.LabelX()
        chkVAS = New DevComponents.DotNetBar.Controls.CheckBoxX()
        chkNRS = New DevComponents.DotNetBar.Controls.CheckBoxX()
        btnC1Cancel = New DevComponents.DotNetBar.ButtonX()
        btnC1Save = New DevComponents.DotNetBar.ButtonX()
        tcn4 = New DevComponents.DotNetBar.TabItem(components)
        pnl00Top = New DevComponents.DotNetBar.PanelEx()
        LabelX3 = New DevComponents.DotNetBar.LabelX()
        cmbFormChoice = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        btnA2Origin = New DevComponents.DotNetBar.ButtonX()
        pnlBack.SuspendLayout()
        pnl00Main.SuspendLayout()
        CType(FormTabControl, ComponentModel.ISupportInitialize).BeginInit()
        FormTabControl.SuspendLayout()
        TabControlPanel2.SuspendLayout()
        CType(PanelControl4, ComponentModel.ISupportInitialize).BeginInit()
        PanelControl4.SuspendLayout()
        CType(txtA2_9.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtA2_8.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtA2_7.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtA2_6.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtA2_5.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtA2_4.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtA2_3.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtA2_2.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtA2_1.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtA2_0.Properties, ComponentModel.ISupportInitialize).BeginInit()
        TabControlPanel1.SuspendLayout()
        PanelEx2.SuspendLayout()
        pnlNS02.SuspendLayout()
        CType(sprNS02, ComponentModel.ISupportInitialize).BeginInit()
        CType(sprNS02_Sheet1, ComponentModel.ISupportInitialize).BeginInit()
        pnlNS01.SuspendLayout()
        CType(sprNS01, ComponentModel.ISupportInitialize).BeginInit()
        CType(sprNS01_Sheet1, ComponentModel.ISupportInitialize).BeginInit()
        PanelEx3.SuspendLayout()
        TabControlPanel3.SuspendLayout()
        PanelEx5.SuspendLayout()
        CType(SprYokchang2, ComponentModel.ISupportInitialize).BeginInit()
        CType(SprYokchang2_Sheet1, ComponentModel.ISupportInitialize).BeginInit()
        PanelEx9.SuspendLayout()
        CType(SprYokchang, ComponentModel.ISupportInitialize).BeginInit()
        CType(SprYokchang_Sheet1, ComponentModel.ISupportInitialize).BeginInit()
        PanelEx11.SuspendLayout()
        PanelEx13.SuspendLayout()
        TabControlPanel8.SuspendLayout()
        CType(PanelControl3, ComponentModel.ISupportInitialize).BeginInit()
        CType(pnljjd_Right, ComponentModel.ISupportInitialize).BeginInit()
        pnljjd_Right.SuspendLayout()
        CType(JjdSpread2, ComponentModel.ISupportInitialize).BeginInit()
        CType(sprJJD2_성인, ComponentModel.ISupportInitialize).BeginInit()
        CType(PanelControl2, ComponentModel.ISupportInitialize).BeginInit()
        PanelControl2.SuspendLayout()
        CType(pnljjd_Left, ComponentModel.ISupportInitialize).BeginInit()
        pnljjd_Left.SuspendLayout()
        CType(JjdSpread1, ComponentModel.ISupportInitialize).BeginInit()
        CType(sprJJD1_소아, ComponentModel.ISupportInitialize).BeginInit()
        CType(PanelControl1, ComponentModel.ISupportInitialize).BeginInit()
        PanelControl1.SuspendLayout()
        PanelEx10.SuspendLayout()
        TabControlPanel7.SuspendLayout()
        PanelEx6.SuspendLayout()
        CType(CdrChangeSpread, ComponentModel.ISupportInitialize).BeginInit()
        CType(sprCDRchg_Sheet1, ComponentModel.ISupportInitialize).BeginInit()
        PanelEx4.SuspendLayout()
        TabControlPanel6.SuspendLayout()
        pnlE1Main.SuspendLayout()
        CType(GdsChangeSpread, ComponentModel.ISupportInitialize).BeginInit()
        CType(sprGDSchg_Sheet1, ComponentModel.ISupportInitialize).BeginInit()
        pnlE1Top.SuspendLayout()
        TabControlPanel5.SuspendLayout()
        pnlD1Main.SuspendLayout()
        B03Panel.SuspendLayout()
        CType(sprMMSEblue, ComponentModel.ISupportInitialize).BeginInit()
        CType(sprMMSEblue_Sheet1, ComponentModel.ISupportInitialize).BeginInit()
        B02Panel.SuspendLayout()
        CType(sprMMSEred, ComponentModel.ISupportInitialize).BeginInit()
        CType(sprMMSEred_Sheet1, ComponentModel.ISupportInitialize).BeginInit()
        B01Panel.SuspendLayout()
        CType(MmseChangeSpread, ComponentModel.ISupportInitialize).BeginInit()
        CType(SprMMSEChg_Sheet1, ComponentModel.ISupportInitialize).BeginInit()
        pnlD1Top.SuspendLayout()
        TabControlPanel4.SuspendLayout()
        PanelEx1.SuspendLayout()
        PanelEx14.SuspendLayout()
        CType(txtFlaccExp.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtFpsExp.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtVasExp.Properties, ComponentModel.ISupportInitialize).BeginInit()
        PanelEx12.SuspendLayout()
        CType(txtPainTitle.Properties, ComponentModel.ISupportInitialize).BeginInit()
        PanelEx8.SuspendLayout()
        PanelEx7.SuspendLayout()
        pnl00Top.SuspendLayout()
        SuspendLayout()
        ' pnlBack
        pnlBack.CanvasColor = SystemColors.Control
        pnlBack.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.OfficeMobile2014
        pnlBack.Controls.Add(pnl00Main)
        pnlBack.Controls.Add(pnl00Top)
        pnlBack.DisabledBackColor = Color.Empty
        pnlBack.Dock = DockStyle.Fill
        pnlBack.Location = New Point(0, 0)
        pnlBack.Name = "pnlBack"
        pnlBack.Size = New Size(1146, 893)
        pnlBack.Style.Alignment = StringAlignment.Center
        pnlBack.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        pnlBack.Style.BackColor2.Color = Color.FromArgb(CByte(227), CByte(239), CByte(255))
        pnlBack.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        pnlBack.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        pnlBack.Style.GradientAngle = 90
        pnlBack.TabIndex = 11
        ' pnl00Main
        pnl00Main.CanvasColor = SystemColors.Control
        pnl00Main.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.OfficeMobile2014
        pnl00Main.Controls.Add(FormTabControl)
        pnl00Main.DisabledBackColor = Color.Empty
        pnl00Main.Dock = DockStyle.Fill
        pnl00Main.Location = New Point(0, 40)
        pnl00Main.Name = "pnl00Main"
        pnl00Main.Size = New Size(1146, 853)
        pnl00Main.Style.Alignment = StringAlignment.Center
        pnl00Main.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        pnl00Main.Style.BackColor2.Color = Color.FromArgb(CByte(227), CByte(239), CByte(255))
        pnl00Main.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        pnl00Main.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        pnl00Main.Style.GradientAngle = 90
        pnl00Main.TabIndex = 8
        ' FormTabControl
        FormTabControl.BackColor = Color.Transparent
        FormTabControl.CanReorderTabs = True
        FormTabControl.Controls.Add(TabControlPanel2)
        FormTabControl.Controls.Add(TabControlPanel1)
        FormTabControl.Controls.Add(TabControlPanel8)
        FormTabControl.Controls.Add(TabControlPanel3)
        FormTabControl.Controls.Add(TabControlPanel7)
        FormTabControl.Controls.Add(TabControlPanel6)
        FormTabControl.Controls.Add(TabControlPanel5)
        FormTabControl.Controls.Add(TabControlPanel4)
        FormTabControl.Dock = DockStyle.Fill
        FormTabControl.Location = New Point(0, 0)
        FormTabControl.Name = "FormTabControl"
        FormTabControl.SelectedTabFont = New Font("굴림", 9F, FontStyle.Bold)
        FormTabControl.SelectedTabIndex = 4
        FormTabControl.Size = New Size(1146, 853)
        FormTabControl.TabIndex = 0
        FormTabControl.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        FormTabControl.Tabs.Add(tcn1)
        FormTabControl.Tabs.Add(tcn2)
        FormTabControl.Tabs.Add(tcn3)
        FormTabControl.Tabs.Add(tcn4)
        FormTabControl.Tabs.Add(tcn5)
        FormTabControl.Tabs.Add(tcn6)
        FormTabControl.Tabs.Add(tcn7)
        FormTabControl.Tabs.Add(TabItem8)
        ' TabControlPanel2
        TabControlPanel2.Controls.Add(PanelControl4)
        TabControlPanel2.DisabledBackColor = Color.Empty
        TabControlPanel2.Dock = DockStyle.Fill
        TabControlPanel2.Location = New Point(0, 26)
        TabControlPanel2.Name = "TabControlPanel2"
        TabControlPanel2.Padding = New Padding(1)
        TabControlPanel2.Size = New Size(1146, 827)
        TabControlPanel2.Style.BackColor1.Color = Color.FromArgb(CByte(142), CByte(179), CByte(231))
        TabControlPanel2.Style.BackColor2.Color = Color.FromArgb(CByte(223), CByte(237), CByte(254))
        TabControlPanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        TabControlPanel2.Style.BorderColor.Color = Color.FromArgb(CByte(59), CByte(97), CByte(156))
        TabControlPanel2.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right Or DevComponents.DotNetBar.eBorderSide.Bottom
        TabControlPanel2.Style.GradientAngle = 90
        TabControlPanel2.TabIndex = 5
        TabControlPanel2.TabItem = tcn2
        ' PanelControl4
        PanelControl4.Appearance.BackColor = Color.White
        PanelControl4.Appearance.Options.UseBackColor = True
        PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        PanelControl4.Controls.Add(btnA2Origin)
        PanelControl4.Controls.Add(btnA2Cancel)
        PanelControl4.Controls.Add(btnA2Save)
        PanelControl4.Controls.Add(LabelX43)
        PanelControl4.Controls.Add(lblA9Go)
        PanelControl4.Controls.Add(lblA8Go)
        PanelControl4.Controls.Add(lblA7Go)
        PanelControl4.Controls.Add(lblA6Go)
        PanelControl4.Controls.Add(lblA5Go)
        PanelControl4.Controls.Add(lblA4Go)
        PanelControl4.Controls.Add(lblA3Go)
        PanelControl4.Controls.Add(lblA2Go)
        PanelControl4.Controls.Add(lblA1Go)
        PanelControl4.Controls.Add(lblA0Go)
        PanelControl4.Controls.Add(txtA2_9)
        PanelControl4.Controls.Add(txtA2_8)
        PanelControl4.Controls.Add(txtA2_7)
        PanelControl4.Controls.Add(txtA2_6)
        PanelControl4.Controls.Add(txtA2_5)
        PanelControl4.Controls.Add(txtA2_4)
        PanelControl4.Controls.Add(txtA2_3)
        PanelControl4.Controls.Add(txtA2_2)
        PanelControl4.Controls.Add(txtA2_1)
        PanelControl4.Controls.Add(txtA2_0)
        PanelControl4.Controls.Add(LabelX42)
        PanelControl4.Controls.Add(LabelX41)
        PanelControl4.Controls.Add(LabelX40)
        PanelControl4.Controls.Add(LabelX39)
        PanelControl4.Controls.Add(LabelX38)
        PanelControl4.Controls.Add(LabelX37)
        PanelControl4.Controls.Add(LabelX36)
        PanelControl4.Controls.Add(LabelX35)
        PanelControl4.Controls.Add(LabelX34)
        PanelControl4.Controls.Add(LabelX33)
        PanelControl4.Controls.Add(lblA2_9)
        PanelControl4.Controls.Add(lblA2_8)
        PanelControl4.Controls.Add(lblA2_7)
        PanelControl4.Controls.Add(lblA2_6)
        PanelControl4.Controls.Add(lblA2_5)
        PanelControl4.Controls.Add(lblA2_4)
        PanelControl4.Controls.Add(lblA2_3)
        PanelControl4.Controls.Add(lblA2_2)
        PanelControl4.Controls.Add(lblA2_1)
        PanelControl4.Controls.Add(lblA2_0)
        PanelControl4.Controls.Add(LabelX21)
        PanelControl4.Controls.Add(LabelX26)
        PanelControl4.Controls.Add(LabelX20)
        PanelControl4.Dock = DockStyle.Fill
        PanelControl4.Location = New Point(1, 1)
        PanelControl4.Name = "PanelControl4"
        PanelControl4.Size = New Size(1144, 825)
        PanelControl4.TabIndex = 0
        ' btnA2Cancel
        btnA2Cancel.AccessibleRole = AccessibleRole.PushButton
        btnA2Cancel.BackColor = Color.HotPink
        btnA2Cancel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        btnA2Cancel.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        btnA2Cancel.Location = New Point(1065, 22)
        btnA2Cancel.Name = "btnA2Cancel"
        btnA2Cancel.Size = New Size(61, 54)
        btnA2Cancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        btnA2Cancel.SymbolColor = Color.White
        btnA2Cancel.TabIndex = 555
        btnA2Cancel.TabStop = False
        btnA2Cancel.Text = "취소"
        btnA2Cancel.TextColor = Color.White
        ' btnA2Save
        btnA2Save.AccessibleRole = AccessibleRole.PushButton
        btnA2Save.BackColor = Color.SteelBlue
        btnA2Save.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        btnA2Save.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        btnA2Save.Location = New Point(1002, 22)
        btnA2Save.Name = "btnA2Save"
        btnA2Save.Size = New Size(61, 54)
        btnA2Save.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        btnA2Save.SymbolColor = Color.White
        btnA2Save.TabIndex = 554
        btnA2Save.TabStop = False
        btnA2Save.Text = "저장"
        btnA2Save.TextColor = Color.White
        ' LabelX43
        LabelX43.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        LabelX43.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        LabelX43.Location = New Point(466, 24)
        LabelX43.Name = "LabelX43"
        LabelX43.Size = New Size(123, 23)
        LabelX43.TabIndex = 553
        LabelX43.Text = "변경할 텍스트입력"
        ' lblA9Go
        lblA9Go.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        lblA9Go.Location = New Point(444, 323)
        lblA9Go.Name = "lblA9Go"
        lblA9Go.Size = New Size(16, 23)
        lblA9Go.TabIndex = 552
        lblA9Go.Text = "▶"
        ' lblA8Go
        lblA8Go.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        lblA8Go.Location = New Point(444, 293)
        lblA8Go.Name = "lblA8Go"
        lblA8Go.Size = New Size(16, 23)
        lblA8Go.TabIndex = 551
        lblA8Go.Text = "▶"
        ' lblA7Go
        lblA7Go.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        lblA7Go.Location = New Point(444, 265)
        lblA7Go.Name = "lblA7Go"
        lblA7Go.Size = New Size(16, 23)
        lblA7Go.TabIndex = 550
        lblA7Go.Text = "▶"
        ' lblA6Go
        lblA6Go.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        lblA6Go.Location = New Point(444, 236)
        lblA6Go.Name = "lblA6Go"
        lblA6Go.Size = New Size(16, 23)
        lblA6Go.TabIndex = 549
        lblA6Go.Text = "▶"
        ' lblA5Go
        lblA5Go.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        lblA5Go.Location = New Point(444, 207)
        lblA5Go.Name = "lblA5Go"
        lblA5Go.Size = New Size(16, 23)
        lblA5Go.TabIndex = 548
        lblA5Go.Text = "▶"
        ' lblA4Go
        lblA4Go.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        lblA4Go.Location = New Point(446, 166)
        lblA4Go.Name = "lblA4Go"
        lblA4Go.Size = New Size(16, 23)
        lblA4Go.TabIndex = 547
        lblA4Go.Text = "▶"
        ' lblA3Go
        lblA3Go.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        lblA3Go.Location = New Point(446, 136)
        lblA3Go.Name = "lblA3Go"
        lblA3Go.Size = New Size(16, 23)
        lblA3Go.TabIndex = 546
        lblA3Go.Text = "▶"
        ' lblA2Go
        lblA2Go.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        lblA2Go.Location = New Point(446, 108)
        lblA2Go.Name = "lblA2Go"
        lblA2Go.Size = New Size(16, 23)
        lblA2Go.TabIndex = 545
        lblA2Go.Text = "▶"
        ' lblA1Go
        lblA1Go.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        lblA1Go.Location = New Point(446, 79)
        lblA1Go.Name = "lblA1Go"
        lblA1Go.Size = New Size(16, 23)
        lblA1Go.TabIndex = 544
        lblA1Go.Text = "▶"
        ' lblA0Go
        lblA0Go.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        lblA0Go.Location = New Point(446, 50)
        lblA0Go.Name = "lblA0Go"
        lblA0Go.Size = New Size(16, 23)
        lblA0Go.TabIndex = 543
        lblA0Go.Text = "▶"
        ' txtA2_9
        txtA2_9.Location = New Point(466, 325)
        txtA2_9.Name = "txtA2_9"
        txtA2_9.Size = New Size(436, 20)
        txtA2_9.TabIndex = 542
        ' txtA2_8
        txtA2_8.Location = New Point(466, 296)
        txtA2_8.Name = "txtA2_8"
        txtA2_8.Size = New Size(436, 20)
        txtA2_8.TabIndex = 541
        ' txtA2_7
        txtA2_7.Location = New Point(466, 267)
        txtA2_7.Name = "txtA2_7"
        txtA2_7.Size = New Size(436, 20)
        txtA2_7.TabIndex = 540
        ' txtA2_6
        txtA2_6.Location = New Point(466, 238)
        txtA2_6.Name = "txtA2_6"
        txtA2_6.Size = New Size(436, 20)
        txtA2_6.TabIndex = 539
        ' txtA2_5
        txtA2_5.Location = New Point(466, 210)
        txtA2_5.Name = "txtA2_5"
        txtA2_5.Size = New Size(436, 20)
        txtA2_5.TabIndex = 538
        ' txtA2_4
        txtA2_4.Location = New Point(466, 168)
        txtA2_4.Name = "txtA2_4"
        txtA2_4.Size = New Size(436, 20)
        txtA2_4.TabIndex = 537
        ' txtA2_3
        txtA2_3.Location = New Point(466, 139)
        txtA2_3.Name = "txtA2_3"
        txtA2_3.Size = New Size(436, 20)
        txtA2_3.TabIndex = 536
        ' txtA2_2
        txtA2_2.Location = New Point(466, 110)
        txtA2_2.Name = "txtA2_2"
        txtA2_2.Size = New Size(436, 20)
        txtA2_2.TabIndex = 535
        ' txtA2_1
        txtA2_1.Location = New Point(466, 81)
        txtA2_1.Name = "txtA2_1"
        txtA2_1.Size = New Size(436, 20)
        txtA2_1.TabIndex = 534
        ' txtA2_0
        txtA2_0.Location = New Point(466, 50)
        txtA2_0.Name = "txtA2_0"
        txtA2_0.Size = New Size(436, 20)
        txtA2_0.TabIndex = 533
        ' LabelX42
        LabelX42.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        LabelX42.Location = New Point(172, 324)
        LabelX42.Name = "LabelX42"
        LabelX42.Size = New Size(16, 23)
        LabelX42.TabIndex = 532
        LabelX42.Text = "⊙"
        ' LabelX41
        LabelX41.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        LabelX41.Location = New Point(172, 295)
        LabelX41.Name = "LabelX41"
        LabelX41.Size = New Size(16, 23)
        LabelX41.TabIndex = 531
        LabelX41.Text = "⊙"
        ' LabelX40
        LabelX40.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        LabelX40.Location = New Point(172, 266)
        LabelX40.Name = "LabelX40"
        LabelX40.Size = New Size(16, 23)
        LabelX40.TabIndex = 530
        LabelX40.Text = "⊙"
        ' LabelX39
        LabelX39.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        LabelX39.Location = New Point(172, 237)
        LabelX39.Name = "LabelX39"
        LabelX39.Size = New Size(16, 23)
        LabelX39.TabIndex = 529
        LabelX39.Text = "⊙"
        ' LabelX38
        LabelX38.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        LabelX38.Location = New Point(172, 208)
        LabelX38.Name = "LabelX38"
        LabelX38.Size = New Size(16, 23)
        LabelX38.TabIndex = 528
        LabelX38.Text = "⊙"
        ' LabelX37
        LabelX37.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        LabelX37.Location = New Point(172, 166)
        LabelX37.Name = "LabelX37"
        LabelX37.Size = New Size(16, 23)
        LabelX37.TabIndex = 527
        LabelX37.Text = "⊙"
        ' LabelX36
        LabelX36.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        LabelX36.Location = New Point(172, 137)
        LabelX36.Name = "LabelX36"
        LabelX36.Size = New Size(16, 23)
        LabelX36.TabIndex = 526
        LabelX36.Text = "⊙"
        ' LabelX35
        LabelX35.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        LabelX35.Location = New Point(172, 108)
        LabelX35.Name = "LabelX35"
        LabelX35.Size = New Size(16, 23)
        LabelX35.TabIndex = 525
        LabelX35.Text = "⊙"
        ' LabelX34
        LabelX34.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        LabelX34.Location = New Point(172, 79)
        LabelX34.Name = "LabelX34"
        LabelX34.Size = New Size(16, 23)
        LabelX34.TabIndex = 524
        LabelX34.Text = "⊙"
        ' LabelX33
        LabelX33.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        LabelX33.Location = New Point(172, 50)
        LabelX33.Name = "LabelX33"
        LabelX33.Size = New Size(16, 23)
        LabelX33.TabIndex = 523
        LabelX33.Text = "⊙"
        ' lblA2_9
        lblA2_9.AutoSize = True
        lblA2_9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        lblA2_9.Location = New Point(190, 328)
        lblA2_9.Name = "lblA2_9"
        lblA2_9.Size = New Size(187, 18)
        lblA2_9.TabIndex = 522
        lblA2_9.Text = "주머니에 손을 넣지 않았는가?"
        ' lblA2_8
        lblA2_8.AutoSize = True
        lblA2_8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        lblA2_8.Location = New Point(190, 299)
        lblA2_8.Name = "lblA2_8"
        lblA2_8.Size = New Size(187, 18)
        lblA2_8.TabIndex = 521
        lblA2_8.Text = "바지는 흘러 내리지 않았는가?"
        ' lblA2_7
        lblA2_7.AutoSize = True
        lblA2_7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        lblA2_7.Location = New Point(190, 270)
        lblA2_7.Name = "lblA2_7"
        lblA2_7.Size = New Size(205, 18)
        lblA2_7.TabIndex = 520
        lblA2_7.Text = "발에 맞는 신발을 신고 있었는가?"
        ' lblA2_6
        lblA2_6.AutoSize = True
        lblA2_6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        lblA2_6.Location = New Point(190, 241)
        lblA2_6.Name = "lblA2_6"
        lblA2_6.Size = New Size(214, 18)
        lblA2_6.TabIndex = 519
        lblA2_6.Text = "주변의 물건에 걸려서 넘어졌는가?"
        ' lblA2_5
        lblA2_5.AutoSize = True
        lblA2_5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        lblA2_5.Location = New Point(190, 211)
        lblA2_5.Name = "lblA2_5"
        lblA2_5.Size = New Size(201, 18)
        lblA2_5.TabIndex = 518
        lblA2_5.Text = "바닥에 수액이나 물이 있었는가?"
        ' lblA2_4
        lblA2_4.AutoSize = True
        lblA2_4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        lblA2_4.Location = New Point(190, 169)
        lblA2_4.Name = "lblA2_4"
        lblA2_4.Size = New Size(170, 18)
        lblA2_4.TabIndex = 517
        lblA2_4.Text = "억제대는 사용하고 있는가?"
        ' lblA2_3
        lblA2_3.AutoSize = True
        lblA2_3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        lblA2_3.Location = New Point(190, 140)
        lblA2_3.Name = "lblA2_3"
        lblA2_3.Size = New Size(187, 18)
        lblA2_3.TabIndex = 516
        lblA2_3.Text = "침상에서 옷을 갈아 입었는가?"
        ' lblA2_2
        lblA2_2.AutoSize = True
        lblA2_2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        lblA2_2.Location = New Point(190, 111)
        lblA2_2.Name = "lblA2_2"
        lblA2_2.Size = New Size(214, 18)
        lblA2_2.TabIndex = 515
        lblA2_2.Text = "침상위의 물건에 걸려 넘어졌는가?"
        ' lblA2_1
        lblA2_1.AutoSize = True
        lblA2_1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
        InitializeComponentPart8()
        InitializeComponentPart9()
        InitializeComponentPart10()
        InitializeComponentPart11()
        InitializeComponentPart12()
        InitializeComponentPart13()
        InitializeComponentPart14()
        InitializeComponentPart15()
    End Sub

End Class
