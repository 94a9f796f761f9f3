Partial Class frmFixFormCreate
    Inherits System.Windows.Forms.Form

    'NOTE: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim FlatScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim CheckBoxCellType1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType2 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComboBoxCellType1 As FarPoint.Win.Spread.CellType.ComboBoxCellType = New FarPoint.Win.Spread.CellType.ComboBoxCellType()
        Dim CheckBoxCellType3 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim ColorPickerCellType1 As FarPoint.Win.Spread.CellType.ColorPickerCellType = New FarPoint.Win.Spread.CellType.ColorPickerCellType()
        Dim ColorPickerCellType2 As FarPoint.Win.Spread.CellType.ColorPickerCellType = New FarPoint.Win.Spread.CellType.ColorPickerCellType()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFixFormCreate))
        Me.pnlLeft = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.pnlArrow = New DevExpress.XtraEditors.PanelControl()
        Me.btnDown = New DevComponents.DotNetBar.ButtonX()
        Me.btnUp = New DevComponents.DotNetBar.ButtonX()
        Me.spr = New FarPoint.Win.Spread.FpSpread(CType(29, FarPoint.Win.Spread.LegacyBehaviors))
        Me.CMS = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.셀합치기ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.셀병합풀기ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.spr_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.txtCellHeight = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.btnUnmerge = New DevComponents.DotNetBar.ButtonX()
        Me.btnCellMerge = New DevComponents.DotNetBar.ButtonX()
        Me.btnReset = New DevComponents.DotNetBar.ButtonX()
        Me.btnCellDel = New DevComponents.DotNetBar.ButtonX()
        Me.btnBigAdd = New DevComponents.DotNetBar.ButtonX()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl7 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.chkTimeInput2 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkTime04 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkTime03 = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbTIntervalTime = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.chkTime01 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkTime02 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkTimeInput = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbMCnum = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.btnCombSave = New DevComponents.DotNetBar.ButtonX()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.btnTimeListReset = New DevComponents.DotNetBar.ButtonX()
        Me.txtTimeChoice = New DevExpress.XtraEditors.TextEdit()
        Me.lbc_TimeChoice = New DevExpress.XtraEditors.ListBoxControl()
        Me.CMSList = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.삭제ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.chkTimeChoice1 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkTimeChoice2 = New DevExpress.XtraEditors.CheckEdit()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.txtPeriod = New DevExpress.XtraEditors.TextEdit()
        Me.chkH01 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkH02 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkCopyNew = New DevExpress.XtraEditors.CheckEdit()
        Me.chkNoUse = New DevExpress.XtraEditors.CheckEdit()
        Me.btnListReset = New DevComponents.DotNetBar.ButtonX()
        Me.btnPreview = New DevComponents.DotNetBar.ButtonX()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCombox = New DevExpress.XtraEditors.TextEdit()
        Me.LBC_cmbT = New DevExpress.XtraEditors.ListBoxControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.btnSdel = New DevComponents.DotNetBar.ButtonX()
        Me.btnSSave = New DevComponents.DotNetBar.ButtonX()
        Me.cmbPsSearch = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSsName = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.cmb_timechoice = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.삭제ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.pnlLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlLeft.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.pnlArrow, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlArrow.SuspendLayout()
        CType(Me.spr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CMS.SuspendLayout()
        CType(Me.spr_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.txtCellHeight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl7.SuspendLayout()
        CType(Me.chkTimeInput2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTime04.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTime03.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTIntervalTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTime01.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTime02.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTimeInput.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbMCnum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        CType(Me.txtTimeChoice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbc_TimeChoice, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CMSList.SuspendLayout()
        CType(Me.chkTimeChoice1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTimeChoice2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.txtPeriod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkH01.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkH02.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCopyNew.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNoUse.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCombox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LBC_cmbT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPsSearch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSsName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmb_timechoice.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlLeft
        '
        Me.pnlLeft.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlLeft.Controls.Add(Me.PanelControl1)
        Me.pnlLeft.Controls.Add(Me.PanelControl3)
        Me.pnlLeft.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlLeft.Location = New System.Drawing.Point(0, 0)
        Me.pnlLeft.Name = "pnlLeft"
        Me.pnlLeft.Size = New System.Drawing.Size(822, 786)
        Me.pnlLeft.TabIndex = 0
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.PanelControl4)
        Me.PanelControl1.Controls.Add(Me.PanelControl2)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 271)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(822, 515)
        Me.PanelControl1.TabIndex = 3
        '
        'PanelControl4
        '
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Controls.Add(Me.pnlArrow)
        Me.PanelControl4.Controls.Add(Me.spr)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl4.Location = New System.Drawing.Point(0, 55)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(822, 460)
        Me.PanelControl4.TabIndex = 5
        '
        'pnlArrow
        '
        Me.pnlArrow.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlArrow.Controls.Add(Me.btnDown)
        Me.pnlArrow.Controls.Add(Me.btnUp)
        Me.pnlArrow.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlArrow.Location = New System.Drawing.Point(783, 0)
        Me.pnlArrow.Name = "pnlArrow"
        Me.pnlArrow.Size = New System.Drawing.Size(39, 460)
        Me.pnlArrow.TabIndex = 1
        '
        'btnDown
        '
        Me.btnDown.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnDown.BackColor = System.Drawing.Color.DarkCyan
        Me.btnDown.ColorTable = CType(0, DevComponents.DotNetBar.eButtonColor)
        Me.btnDown.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnDown.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnDown.Location = New System.Drawing.Point(0, 208)
        Me.btnDown.Name = "btnDown"
        Me.btnDown.Size = New System.Drawing.Size(39, 252)
        Me.btnDown.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnDown.Symbol = ChrW(&HF063)
        Me.btnDown.SymbolColor = System.Drawing.Color.White
        Me.btnDown.TabIndex = 615
        Me.btnDown.TabStop = False
        Me.btnDown.TextColor = System.Drawing.Color.White
        '
        'btnUp
        '
        Me.btnUp.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnUp.BackColor = System.Drawing.Color.DarkCyan
        Me.btnUp.ColorTable = CType(0, DevComponents.DotNetBar.eButtonColor)
        Me.btnUp.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnUp.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnUp.Location = New System.Drawing.Point(0, 0)
        Me.btnUp.Name = "btnUp"
        Me.btnUp.Size = New System.Drawing.Size(39, 252)
        Me.btnUp.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnUp.Symbol = ChrW(&HF062)
        Me.btnUp.SymbolColor = System.Drawing.Color.White
        Me.btnUp.TabIndex = 614
        Me.btnUp.TabStop = False
        Me.btnUp.TextColor = System.Drawing.Color.White
        '
        'spr
        '
        Me.spr.AccessibleDescription = "spr, Sheet1, Row 0, Column 0"
        Me.spr.ContextMenuStrip = Me.CMS
        Me.spr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.spr.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.spr.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.spr.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer1.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer1.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer1.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.spr.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.spr.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Always
        Me.spr.Location = New System.Drawing.Point(0, 0)
        Me.spr.Name = "spr"
        Me.spr.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr_Sheet1})
        Me.spr.Size = New System.Drawing.Size(822, 460)
        Me.spr.TabIndex = 0
        Me.spr.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.spr.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer2.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer2.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer2.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.spr.VerticalScrollBar.Renderer = FlatScrollBarRenderer2
        '
        'CMS
        '
        Me.CMS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.셀합치기ToolStripMenuItem, Me.셀병합풀기ToolStripMenuItem})
        Me.CMS.Name = "CMS"
        Me.CMS.Size = New System.Drawing.Size(171, 48)
        '
        '셀합치기ToolStripMenuItem
        '
        Me.셀합치기ToolStripMenuItem.Name = "셀합치기ToolStripMenuItem"
        Me.셀합치기ToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.셀합치기ToolStripMenuItem.Text = "셀 합치기(병합)"
        '
        '셀병합풀기ToolStripMenuItem
        '
        Me.셀병합풀기ToolStripMenuItem.Name = "셀병합풀기ToolStripMenuItem"
        Me.셀병합풀기ToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.셀병합풀기ToolStripMenuItem.Text = "셀 풀기(병합해제)"
        '
        'spr_Sheet1
        '
        Me.spr_Sheet1.Reset()
        Me.spr_Sheet1.SheetName = "Sheet1"
        '스프레드 디자이너로 수식을 삽입할 때 필요합니다. - TargetSpreadName, "Sheet1"
        Me.spr_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr_Sheet1.ColumnCount = 10
        Me.spr_Sheet1.RowCount = 1
        Me.spr_Sheet1.Cells.Get(0, 0).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.spr_Sheet1.Cells.Get(0, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spr_Sheet1.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Sheet1.Cells.Get(0, 0).Locked = False
        Me.spr_Sheet1.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Sheet1.Cells.Get(0, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Cells.Get(0, 2).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.spr_Sheet1.Cells.Get(0, 2).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spr_Sheet1.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_Sheet1.Cells.Get(0, 2).Locked = False
        Me.spr_Sheet1.Cells.Get(0, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Cells.Get(0, 3).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.spr_Sheet1.Cells.Get(0, 3).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spr_Sheet1.Cells.Get(0, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_Sheet1.Cells.Get(0, 3).Locked = False
        Me.spr_Sheet1.Cells.Get(0, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Cells.Get(0, 4).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.spr_Sheet1.Cells.Get(0, 4).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spr_Sheet1.Cells.Get(0, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_Sheet1.Cells.Get(0, 4).Locked = False
        Me.spr_Sheet1.Cells.Get(0, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Cells.Get(0, 5).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.spr_Sheet1.Cells.Get(0, 5).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spr_Sheet1.Cells.Get(0, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Sheet1.Cells.Get(0, 5).Locked = False
        Me.spr_Sheet1.Cells.Get(0, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Cells.Get(0, 7).CellType = CheckBoxCellType1
        Me.spr_Sheet1.Cells.Get(0, 7).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.spr_Sheet1.Cells.Get(0, 7).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spr_Sheet1.Cells.Get(0, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Sheet1.Cells.Get(0, 7).Locked = False
        Me.spr_Sheet1.Cells.Get(0, 7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Cells.Get(0, 8).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.spr_Sheet1.Cells.Get(0, 8).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spr_Sheet1.Cells.Get(0, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Sheet1.Cells.Get(0, 8).Locked = False
        Me.spr_Sheet1.Cells.Get(0, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Cells.Get(0, 9).Value = System.Drawing.Color.Black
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
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 0).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 0).Locked = False
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "폼코드"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "C"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 2).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 2).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 2).Locked = False
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "대항목"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 3).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 3).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 3).Locked = False
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "중항목"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 4).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 4).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 4).Locked = False
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "소항목"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 5).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 5).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 5).Locked = False
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "셀타입"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "콤보"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 7).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 7).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 7).Locked = False
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "전체제외"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 8).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 8).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 8).Locked = False
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "배경색"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "폰트색"
        Me.spr_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.spr_Sheet1.ColumnHeader.Rows.Get(0).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.spr_Sheet1.ColumnHeader.Rows.Get(0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spr_Sheet1.ColumnHeader.Rows.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Sheet1.ColumnHeader.Rows.Get(0).Locked = False
        Me.spr_Sheet1.ColumnHeader.Rows.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Default.Width = 72.0!
        Me.spr_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Sheet1.Columns.Get(0).Label = "폼코드"
        Me.spr_Sheet1.Columns.Get(0).Tag = "폼코드"
        Me.spr_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(0).Visible = False
        Me.spr_Sheet1.Columns.Get(0).Width = 52.0!
        CheckBoxCellType2.TextFalse = ""
        CheckBoxCellType2.TextIndeterminate = ""
        CheckBoxCellType2.TextTrue = ""
        Me.spr_Sheet1.Columns.Get(1).CellType = CheckBoxCellType2
        Me.spr_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Sheet1.Columns.Get(1).Label = "C"
        Me.spr_Sheet1.Columns.Get(1).Tag = "C"
        Me.spr_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(1).Width = 20.0!
        TextCellType1.Multiline = True
        TextCellType1.NullDisplay = ""
        Me.spr_Sheet1.Columns.Get(2).CellType = TextCellType1
        Me.spr_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_Sheet1.Columns.Get(2).Label = "대항목"
        Me.spr_Sheet1.Columns.Get(2).Tag = "대항목"
        Me.spr_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(2).Width = 150.0!
        Me.spr_Sheet1.Columns.Get(3).CellType = TextCellType1
        Me.spr_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_Sheet1.Columns.Get(3).Label = "중항목"
        Me.spr_Sheet1.Columns.Get(3).Tag = "중항목"
        Me.spr_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(3).Width = 150.0!
        Me.spr_Sheet1.Columns.Get(4).CellType = TextCellType1
        Me.spr_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_Sheet1.Columns.Get(4).Label = "소항목"
        Me.spr_Sheet1.Columns.Get(4).Tag = "소항목"
        Me.spr_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(4).Width = 150.0!
        ComboBoxCellType1.AllowEditorVerticalAlign = True
        ComboBoxCellType1.ButtonAlign = FarPoint.Win.ButtonAlign.Right
        ComboBoxCellType1.Items = New String() {"", "체크박스", "텍스트박스", "콤보박스"}
        Me.spr_Sheet1.Columns.Get(5).CellType = ComboBoxCellType1
        Me.spr_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Sheet1.Columns.Get(5).Label = "셀타입"
        Me.spr_Sheet1.Columns.Get(5).Tag = "셀타입"
        Me.spr_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(5).Width = 81.0!
        Me.spr_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Sheet1.Columns.Get(6).Label = "콤보"
        Me.spr_Sheet1.Columns.Get(6).Tag = "콤보"
        Me.spr_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(6).Width = 34.0!
        CheckBoxCellType3.TextFalse = ""
        CheckBoxCellType3.TextIndeterminate = ""
        CheckBoxCellType3.TextTrue = ""
        Me.spr_Sheet1.Columns.Get(7).CellType = CheckBoxCellType3
        Me.spr_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Sheet1.Columns.Get(7).Label = "전체제외"
        Me.spr_Sheet1.Columns.Get(7).Tag = "전체제외"
        Me.spr_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(7).Width = 60.0!
        ColorPickerCellType1.BoxWidth = -1
        ColorPickerCellType1.Caption = ""
        ColorPickerCellType1.UnknownText = ""
        Me.spr_Sheet1.Columns.Get(8).CellType = ColorPickerCellType1
        Me.spr_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Sheet1.Columns.Get(8).Label = "배경색"
        Me.spr_Sheet1.Columns.Get(8).Tag = "배경색"
        Me.spr_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(8).Width = 54.0!
        ColorPickerCellType2.BoxWidth = -1
        ColorPickerCellType2.Caption = ""
        ColorPickerCellType2.UnknownText = ""
        Me.spr_Sheet1.Columns.Get(9).CellType = ColorPickerCellType2
        Me.spr_Sheet1.Columns.Get(9).Label = "폰트색"
        Me.spr_Sheet1.Columns.Get(9).Tag = "폰트색"
        Me.spr_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(9).Width = 54.0!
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
        Me.spr_Sheet1.RowHeader.Columns.Get(0).Width = 24.0!
        Me.spr_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.spr_Sheet1.Rows.Default.Height = 21.0!
        Me.spr_Sheet1.Rows.Get(0).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.spr_Sheet1.Rows.Get(0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spr_Sheet1.Rows.Get(0).Height = 22.0!
        Me.spr_Sheet1.Rows.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Sheet1.Rows.Get(0).Locked = False
        Me.spr_Sheet1.Rows.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.spr_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.SheetCornerStyle.Locked = False
        Me.spr_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.txtCellHeight)
        Me.PanelControl2.Controls.Add(Me.LabelControl13)
        Me.PanelControl2.Controls.Add(Me.btnUnmerge)
        Me.PanelControl2.Controls.Add(Me.btnCellMerge)
        Me.PanelControl2.Controls.Add(Me.btnReset)
        Me.PanelControl2.Controls.Add(Me.btnCellDel)
        Me.PanelControl2.Controls.Add(Me.btnBigAdd)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(822, 55)
        Me.PanelControl2.TabIndex = 4
        '
        'txtCellHeight
        '
        Me.txtCellHeight.Location = New System.Drawing.Point(425, 19)
        Me.txtCellHeight.Name = "txtCellHeight"
        Me.txtCellHeight.Size = New System.Drawing.Size(35, 20)
        Me.txtCellHeight.TabIndex = 619
        Me.txtCellHeight.Visible = False
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl13.Appearance.Options.UseFont = True
        Me.LabelControl13.Location = New System.Drawing.Point(333, 22)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(82, 15)
        Me.LabelControl13.TabIndex = 560
        Me.LabelControl13.Text = "※ 셀 높이 일괄"
        Me.LabelControl13.Visible = False
        '
        'btnUnmerge
        '
        Me.btnUnmerge.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnUnmerge.BackColor = System.Drawing.Color.DodgerBlue
        Me.btnUnmerge.ColorTable = CType(0, DevComponents.DotNetBar.eButtonColor)
        Me.btnUnmerge.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnUnmerge.Image = CType(resources.GetObject("btnUnmerge.Image"), System.Drawing.Image)
        Me.btnUnmerge.ImageFixedSize = New System.Drawing.Size(14, 14)
        Me.btnUnmerge.ImageTextSpacing = 2
        Me.btnUnmerge.Location = New System.Drawing.Point(651, 10)
        Me.btnUnmerge.Name = "btnUnmerge"
        Me.btnUnmerge.Size = New System.Drawing.Size(126, 35)
        Me.btnUnmerge.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnUnmerge.SymbolColor = System.Drawing.Color.White
        Me.btnUnmerge.SymbolSize = 12.0!
        Me.btnUnmerge.TabIndex = 544
        Me.btnUnmerge.TabStop = False
        Me.btnUnmerge.Text = "전체 병합해제"
        Me.btnUnmerge.TextColor = System.Drawing.Color.White
        '
        'btnCellMerge
        '
        Me.btnCellMerge.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCellMerge.BackColor = System.Drawing.Color.DodgerBlue
        Me.btnCellMerge.ColorTable = CType(0, DevComponents.DotNetBar.eButtonColor)
        Me.btnCellMerge.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnCellMerge.Image = CType(resources.GetObject("btnCellMerge.Image"), System.Drawing.Image)
        Me.btnCellMerge.ImageFixedSize = New System.Drawing.Size(14, 14)
        Me.btnCellMerge.ImageTextSpacing = 2
        Me.btnCellMerge.Location = New System.Drawing.Point(509, 10)
        Me.btnCellMerge.Name = "btnCellMerge"
        Me.btnCellMerge.Size = New System.Drawing.Size(136, 35)
        Me.btnCellMerge.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnCellMerge.SymbolColor = System.Drawing.Color.White
        Me.btnCellMerge.SymbolSize = 12.0!
        Me.btnCellMerge.TabIndex = 543
        Me.btnCellMerge.TabStop = False
        Me.btnCellMerge.Text = "자동 셀 병합"
        Me.btnCellMerge.TextColor = System.Drawing.Color.White
        '
        'btnReset
        '
        Me.btnReset.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnReset.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.btnReset.ColorTable = CType(0, DevComponents.DotNetBar.eButtonColor)
        Me.btnReset.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnReset.Location = New System.Drawing.Point(256, 10)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(65, 35)
        Me.btnReset.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnReset.Symbol = ChrW(&HF021)
        Me.btnReset.SymbolColor = System.Drawing.Color.White
        Me.btnReset.SymbolSize = 12.0!
        Me.btnReset.TabIndex = 542
        Me.btnReset.TabStop = False
        Me.btnReset.Text = "리셋"
        Me.btnReset.TextColor = System.Drawing.Color.White
        '
        'btnCellDel
        '
        Me.btnCellDel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCellDel.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.btnCellDel.ColorTable = CType(0, DevComponents.DotNetBar.eButtonColor)
        Me.btnCellDel.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnCellDel.Location = New System.Drawing.Point(132, 10)
        Me.btnCellDel.Name = "btnCellDel"
        Me.btnCellDel.Size = New System.Drawing.Size(118, 35)
        Me.btnCellDel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnCellDel.Symbol = ChrW(&HF1F8)
        Me.btnCellDel.SymbolColor = System.Drawing.Color.White
        Me.btnCellDel.SymbolSize = 12.0!
        Me.btnCellDel.TabIndex = 540
        Me.btnCellDel.TabStop = False
        Me.btnCellDel.Text = "선택항목 삭제"
        Me.btnCellDel.TextColor = System.Drawing.Color.White
        '
        'btnBigAdd
        '
        Me.btnBigAdd.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnBigAdd.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.btnBigAdd.ColorTable = CType(0, DevComponents.DotNetBar.eButtonColor)
        Me.btnBigAdd.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnBigAdd.Location = New System.Drawing.Point(30, 10)
        Me.btnBigAdd.Name = "btnBigAdd"
        Me.btnBigAdd.Size = New System.Drawing.Size(96, 35)
        Me.btnBigAdd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnBigAdd.SubItemsExpandWidth = 5
        Me.btnBigAdd.Symbol = ChrW(&HF055)
        Me.btnBigAdd.SymbolColor = System.Drawing.Color.White
        Me.btnBigAdd.SymbolSize = 12.0!
        Me.btnBigAdd.TabIndex = 538
        Me.btnBigAdd.TabStop = False
        Me.btnBigAdd.Text = "항목 추가"
        Me.btnBigAdd.TextColor = System.Drawing.Color.White
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.PanelControl7)
        Me.PanelControl3.Controls.Add(Me.cmbMCnum)
        Me.PanelControl3.Controls.Add(Me.btnCombSave)
        Me.PanelControl3.Controls.Add(Me.LabelControl4)
        Me.PanelControl3.Controls.Add(Me.PanelControl6)
        Me.PanelControl3.Controls.Add(Me.PanelControl5)
        Me.PanelControl3.Controls.Add(Me.chkCopyNew)
        Me.PanelControl3.Controls.Add(Me.chkNoUse)
        Me.PanelControl3.Controls.Add(Me.btnListReset)
        Me.PanelControl3.Controls.Add(Me.btnPreview)
        Me.PanelControl3.Controls.Add(Me.LabelControl12)
        Me.PanelControl3.Controls.Add(Me.txtCombox)
        Me.PanelControl3.Controls.Add(Me.LBC_cmbT)
        Me.PanelControl3.Controls.Add(Me.LabelControl11)
        Me.PanelControl3.Controls.Add(Me.btnSdel)
        Me.PanelControl3.Controls.Add(Me.btnSSave)
        Me.PanelControl3.Controls.Add(Me.cmbPsSearch)
        Me.PanelControl3.Controls.Add(Me.LabelControl9)
        Me.PanelControl3.Controls.Add(Me.txtSsName)
        Me.PanelControl3.Controls.Add(Me.LabelControl8)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(822, 271)
        Me.PanelControl3.TabIndex = 2
        '
        'PanelControl7
        '
        Me.PanelControl7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl7.Controls.Add(Me.LabelControl1)
        Me.PanelControl7.Controls.Add(Me.LabelControl2)
        Me.PanelControl7.Controls.Add(Me.chkTimeInput2)
        Me.PanelControl7.Controls.Add(Me.chkTime04)
        Me.PanelControl7.Controls.Add(Me.chkTime03)
        Me.PanelControl7.Controls.Add(Me.LabelControl6)
        Me.PanelControl7.Controls.Add(Me.LabelControl3)
        Me.PanelControl7.Controls.Add(Me.cmbTIntervalTime)
        Me.PanelControl7.Controls.Add(Me.LabelControl10)
        Me.PanelControl7.Controls.Add(Me.chkTime01)
        Me.PanelControl7.Controls.Add(Me.chkTime02)
        Me.PanelControl7.Controls.Add(Me.chkTimeInput)
        Me.PanelControl7.Controls.Add(Me.LabelControl5)
        Me.PanelControl7.Controls.Add(Me.LabelControl7)
        Me.PanelControl7.Location = New System.Drawing.Point(23, 137)
        Me.PanelControl7.Name = "PanelControl7"
        Me.PanelControl7.Size = New System.Drawing.Size(230, 114)
        Me.PanelControl7.TabIndex = 624
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(218, 87)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(4, 15)
        Me.LabelControl1.TabIndex = 626
        Me.LabelControl1.Text = ")"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(136, 87)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(5, 15)
        Me.LabelControl2.TabIndex = 625
        Me.LabelControl2.Text = "("
        '
        'chkTimeInput2
        '
        Me.chkTimeInput2.Enabled = False
        Me.chkTimeInput2.Location = New System.Drawing.Point(144, 85)
        Me.chkTimeInput2.Name = "chkTimeInput2"
        Me.chkTimeInput2.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTimeInput2.Properties.Appearance.Options.UseFont = True
        Me.chkTimeInput2.Properties.Caption = "시간 입력"
        Me.chkTimeInput2.Properties.CheckBoxOptions.Style = CType(1, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.chkTimeInput2.Size = New System.Drawing.Size(81, 20)
        Me.chkTimeInput2.TabIndex = 624
        '
        'chkTime04
        '
        Me.chkTime04.Location = New System.Drawing.Point(4, 86)
        Me.chkTime04.Name = "chkTime04"
        Me.chkTime04.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTime04.Properties.Appearance.Options.UseFont = True
        Me.chkTime04.Properties.Caption = "하루에 여러 번 체크"
        Me.chkTime04.Properties.CheckBoxOptions.Style = CType(2, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.chkTime04.Properties.RadioGroupIndex = 1
        Me.chkTime04.Size = New System.Drawing.Size(146, 20)
        Me.chkTime04.TabIndex = 623
        Me.chkTime04.TabStop = False
        '
        'chkTime03
        '
        Me.chkTime03.Location = New System.Drawing.Point(4, 59)
        Me.chkTime03.Name = "chkTime03"
        Me.chkTime03.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTime03.Properties.Appearance.Options.UseFont = True
        Me.chkTime03.Properties.Caption = "하루에 한 번만 체크"
        Me.chkTime03.Properties.CheckBoxOptions.Style = CType(2, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.chkTime03.Properties.RadioGroupIndex = 1
        Me.chkTime03.Size = New System.Drawing.Size(146, 20)
        Me.chkTime03.TabIndex = 622
        Me.chkTime03.TabStop = False
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Location = New System.Drawing.Point(204, 6)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(4, 15)
        Me.LabelControl6.TabIndex = 621
        Me.LabelControl6.Text = ")"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(119, 6)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(5, 15)
        Me.LabelControl3.TabIndex = 620
        Me.LabelControl3.Text = "("
        '
        'cmbTIntervalTime
        '
        Me.cmbTIntervalTime.Enabled = False
        Me.cmbTIntervalTime.Location = New System.Drawing.Point(144, 31)
        Me.cmbTIntervalTime.Name = "cmbTIntervalTime"
        Me.cmbTIntervalTime.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbTIntervalTime.Properties.Items.AddRange(New Object() {"1", "2", "3", "4", "6", "8"})
        Me.cmbTIntervalTime.Size = New System.Drawing.Size(35, 20)
        Me.cmbTIntervalTime.TabIndex = 619
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Location = New System.Drawing.Point(211, 33)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(4, 15)
        Me.LabelControl10.TabIndex = 618
        Me.LabelControl10.Text = ")"
        '
        'chkTime01
        '
        Me.chkTime01.Location = New System.Drawing.Point(4, 4)
        Me.chkTime01.Name = "chkTime01"
        Me.chkTime01.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTime01.Properties.Appearance.Options.UseFont = True
        Me.chkTime01.Properties.Caption = "D/E/N으로 표시"
        Me.chkTime01.Properties.CheckBoxOptions.Style = CType(2, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.chkTime01.Properties.RadioGroupIndex = 1
        Me.chkTime01.Size = New System.Drawing.Size(114, 20)
        Me.chkTime01.TabIndex = 617
        Me.chkTime01.TabStop = False
        '
        'chkTime02
        '
        Me.chkTime02.Location = New System.Drawing.Point(4, 32)
        Me.chkTime02.Name = "chkTime02"
        Me.chkTime02.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTime02.Properties.Appearance.Options.UseFont = True
        Me.chkTime02.Properties.Caption = "시간 간격으로 표시"
        Me.chkTime02.Properties.CheckBoxOptions.Style = CType(2, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.chkTime02.Properties.RadioGroupIndex = 1
        Me.chkTime02.Size = New System.Drawing.Size(125, 20)
        Me.chkTime02.TabIndex = 613
        Me.chkTime02.TabStop = False
        '
        'chkTimeInput
        '
        Me.chkTimeInput.Enabled = False
        Me.chkTimeInput.Location = New System.Drawing.Point(127, 4)
        Me.chkTimeInput.Name = "chkTimeInput"
        Me.chkTimeInput.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTimeInput.Properties.Appearance.Options.UseFont = True
        Me.chkTimeInput.Properties.Caption = "시간 입력"
        Me.chkTimeInput.Properties.CheckBoxOptions.Style = CType(1, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.chkTimeInput.Size = New System.Drawing.Size(94, 20)
        Me.chkTimeInput.TabIndex = 614
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Location = New System.Drawing.Point(135, 33)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(5, 15)
        Me.LabelControl5.TabIndex = 615
        Me.LabelControl5.Text = "("
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Location = New System.Drawing.Point(183, 34)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(24, 15)
        Me.LabelControl7.TabIndex = 616
        Me.LabelControl7.Text = "시간"
        '
        'cmbMCnum
        '
        Me.cmbMCnum.Location = New System.Drawing.Point(483, 31)
        Me.cmbMCnum.Name = "cmbMCnum"
        Me.cmbMCnum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbMCnum.Size = New System.Drawing.Size(51, 20)
        Me.cmbMCnum.TabIndex = 622
        '
        'btnCombSave
        '
        Me.btnCombSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCombSave.BackColor = System.Drawing.Color.CadetBlue
        Me.btnCombSave.ColorTable = CType(0, DevComponents.DotNetBar.eButtonColor)
        Me.btnCombSave.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnCombSave.Location = New System.Drawing.Point(423, 194)
        Me.btnCombSave.Name = "btnCombSave"
        Me.btnCombSave.Size = New System.Drawing.Size(111, 26)
        Me.btnCombSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnCombSave.SymbolColor = System.Drawing.Color.White
        Me.btnCombSave.TabIndex = 621
        Me.btnCombSave.TabStop = False
        Me.btnCombSave.Text = "리스트저장"
        Me.btnCombSave.TextColor = System.Drawing.Color.White
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New System.Drawing.Point(273, 12)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(90, 15)
        Me.LabelControl4.TabIndex = 620
        Me.LabelControl4.Text = "※ 시간입력 선택"
        '
        'PanelControl6
        '
        Me.PanelControl6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl6.Controls.Add(Me.btnTimeListReset)
        Me.PanelControl6.Controls.Add(Me.txtTimeChoice)
        Me.PanelControl6.Controls.Add(Me.lbc_TimeChoice)
        Me.PanelControl6.Controls.Add(Me.chkTimeChoice1)
        Me.PanelControl6.Controls.Add(Me.chkTimeChoice2)
        Me.PanelControl6.Location = New System.Drawing.Point(273, 33)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(129, 232)
        Me.PanelControl6.TabIndex = 619
        '
        'btnTimeListReset
        '
        Me.btnTimeListReset.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnTimeListReset.BackColor = System.Drawing.Color.PaleVioletRed
        Me.btnTimeListReset.ColorTable = CType(0, DevComponents.DotNetBar.eButtonColor)
        Me.btnTimeListReset.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnTimeListReset.Location = New System.Drawing.Point(27, 192)
        Me.btnTimeListReset.Name = "btnTimeListReset"
        Me.btnTimeListReset.Size = New System.Drawing.Size(91, 26)
        Me.btnTimeListReset.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnTimeListReset.SymbolColor = System.Drawing.Color.White
        Me.btnTimeListReset.TabIndex = 620
        Me.btnTimeListReset.TabStop = False
        Me.btnTimeListReset.Text = "리스트리셋"
        Me.btnTimeListReset.TextColor = System.Drawing.Color.White
        '
        'txtTimeChoice
        '
        Me.txtTimeChoice.Location = New System.Drawing.Point(27, 50)
        Me.txtTimeChoice.Name = "txtTimeChoice"
        Me.txtTimeChoice.Size = New System.Drawing.Size(91, 20)
        Me.txtTimeChoice.TabIndex = 619
        '
        'lbc_TimeChoice
        '
        Me.lbc_TimeChoice.ContextMenuStrip = Me.CMSList
        Me.lbc_TimeChoice.Location = New System.Drawing.Point(27, 74)
        Me.lbc_TimeChoice.Name = "lbc_TimeChoice"
        Me.lbc_TimeChoice.Size = New System.Drawing.Size(91, 113)
        Me.lbc_TimeChoice.TabIndex = 618
        '
        'CMSList
        '
        Me.CMSList.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.삭제ToolStripMenuItem})
        Me.CMSList.Name = "CMSList"
        Me.CMSList.Size = New System.Drawing.Size(99, 26)
        '
        '삭제ToolStripMenuItem
        '
        Me.삭제ToolStripMenuItem.Name = "삭제ToolStripMenuItem"
        Me.삭제ToolStripMenuItem.Size = New System.Drawing.Size(98, 22)
        Me.삭제ToolStripMenuItem.Text = "삭제"
        '
        'chkTimeChoice1
        '
        Me.chkTimeChoice1.EditValue = True
        Me.chkTimeChoice1.Location = New System.Drawing.Point(12, 5)
        Me.chkTimeChoice1.Name = "chkTimeChoice1"
        Me.chkTimeChoice1.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTimeChoice1.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.chkTimeChoice1.Properties.Appearance.Options.UseFont = True
        Me.chkTimeChoice1.Properties.Appearance.Options.UseForeColor = True
        Me.chkTimeChoice1.Properties.Caption = "직접입력"
        Me.chkTimeChoice1.Properties.CheckBoxOptions.Style = CType(2, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.chkTimeChoice1.Size = New System.Drawing.Size(84, 20)
        Me.chkTimeChoice1.TabIndex = 616
        '
        'chkTimeChoice2
        '
        Me.chkTimeChoice2.Location = New System.Drawing.Point(12, 26)
        Me.chkTimeChoice2.Name = "chkTimeChoice2"
        Me.chkTimeChoice2.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTimeChoice2.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.chkTimeChoice2.Properties.Appearance.Options.UseFont = True
        Me.chkTimeChoice2.Properties.Appearance.Options.UseForeColor = True
        Me.chkTimeChoice2.Properties.Caption = "자주쓰는 시간 :"
        Me.chkTimeChoice2.Properties.CheckBoxOptions.Style = CType(2, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.chkTimeChoice2.Size = New System.Drawing.Size(106, 20)
        Me.chkTimeChoice2.TabIndex = 617
        '
        'PanelControl5
        '
        Me.PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl5.Controls.Add(Me.txtPeriod)
        Me.PanelControl5.Controls.Add(Me.chkH01)
        Me.PanelControl5.Controls.Add(Me.chkH02)
        Me.PanelControl5.Location = New System.Drawing.Point(554, 192)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(230, 30)
        Me.PanelControl5.TabIndex = 618
        '
        'txtPeriod
        '
        Me.txtPeriod.Location = New System.Drawing.Point(186, 5)
        Me.txtPeriod.Name = "txtPeriod"
        Me.txtPeriod.Size = New System.Drawing.Size(35, 20)
        Me.txtPeriod.TabIndex = 618
        '
        'chkH01
        '
        Me.chkH01.EditValue = True
        Me.chkH01.Location = New System.Drawing.Point(5, 5)
        Me.chkH01.Name = "chkH01"
        Me.chkH01.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkH01.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.chkH01.Properties.Appearance.Options.UseFont = True
        Me.chkH01.Properties.Appearance.Options.UseForeColor = True
        Me.chkH01.Properties.Caption = "과거력기본"
        Me.chkH01.Properties.CheckBoxOptions.Style = CType(2, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.chkH01.Size = New System.Drawing.Size(84, 20)
        Me.chkH01.TabIndex = 616
        '
        'chkH02
        '
        Me.chkH02.Location = New System.Drawing.Point(99, 5)
        Me.chkH02.Name = "chkH02"
        Me.chkH02.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkH02.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.chkH02.Properties.Appearance.Options.UseFont = True
        Me.chkH02.Properties.Appearance.Options.UseForeColor = True
        Me.chkH02.Properties.Caption = "과거력기간"
        Me.chkH02.Properties.CheckBoxOptions.Style = CType(2, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.chkH02.Size = New System.Drawing.Size(84, 20)
        Me.chkH02.TabIndex = 617
        '
        'chkCopyNew
        '
        Me.chkCopyNew.Location = New System.Drawing.Point(559, 137)
        Me.chkCopyNew.Name = "chkCopyNew"
        Me.chkCopyNew.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkCopyNew.Properties.Appearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.chkCopyNew.Properties.Appearance.Options.UseFont = True
        Me.chkCopyNew.Properties.Appearance.Options.UseForeColor = True
        Me.chkCopyNew.Properties.Caption = "기존 폼 복사하여 신규제작"
        Me.chkCopyNew.Properties.CheckBoxOptions.Style = CType(1, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.chkCopyNew.Size = New System.Drawing.Size(195, 20)
        Me.chkCopyNew.TabIndex = 615
        '
        'chkNoUse
        '
        Me.chkNoUse.Location = New System.Drawing.Point(559, 163)
        Me.chkNoUse.Name = "chkNoUse"
        Me.chkNoUse.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNoUse.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.chkNoUse.Properties.Appearance.Options.UseFont = True
        Me.chkNoUse.Properties.Appearance.Options.UseForeColor = True
        Me.chkNoUse.Properties.Caption = "사용 중지"
        Me.chkNoUse.Properties.CheckBoxOptions.Style = CType(1, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.chkNoUse.Size = New System.Drawing.Size(84, 20)
        Me.chkNoUse.TabIndex = 614
        '
        'btnListReset
        '
        Me.btnListReset.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnListReset.BackColor = System.Drawing.Color.PaleVioletRed
        Me.btnListReset.ColorTable = CType(0, DevComponents.DotNetBar.eButtonColor)
        Me.btnListReset.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnListReset.Location = New System.Drawing.Point(423, 223)
        Me.btnListReset.Name = "btnListReset"
        Me.btnListReset.Size = New System.Drawing.Size(111, 26)
        Me.btnListReset.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnListReset.SymbolColor = System.Drawing.Color.White
        Me.btnListReset.TabIndex = 613
        Me.btnListReset.TabStop = False
        Me.btnListReset.Text = "리스트리셋"
        Me.btnListReset.TextColor = System.Drawing.Color.White
        '
        'btnPreview
        '
        Me.btnPreview.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnPreview.BackColor = System.Drawing.Color.SteelBlue
        Me.btnPreview.ColorTable = CType(0, DevComponents.DotNetBar.eButtonColor)
        Me.btnPreview.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnPreview.Location = New System.Drawing.Point(559, 78)
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.Size = New System.Drawing.Size(216, 45)
        Me.btnPreview.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnPreview.SymbolColor = System.Drawing.Color.White
        Me.btnPreview.TabIndex = 541
        Me.btnPreview.TabStop = False
        Me.btnPreview.Text = "스프레드 생성 (미리보기)"
        Me.btnPreview.TextColor = System.Drawing.Color.White
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.Appearance.Options.UseTextOptions = True
        Me.LabelControl12.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl12.Location = New System.Drawing.Point(423, 12)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(102, 15)
        Me.LabelControl12.TabIndex = 607
        Me.LabelControl12.Text = "※ 콤보박스 리스트"
        '
        'txtCombox
        '
        Me.txtCombox.Location = New System.Drawing.Point(423, 54)
        Me.txtCombox.Name = "txtCombox"
        Me.txtCombox.Size = New System.Drawing.Size(111, 20)
        Me.txtCombox.TabIndex = 609
        '
        'LBC_cmbT
        '
        Me.LBC_cmbT.ContextMenuStrip = Me.CMSList
        Me.LBC_cmbT.Location = New System.Drawing.Point(423, 77)
        Me.LBC_cmbT.Name = "LBC_cmbT"
        Me.LBC_cmbT.Size = New System.Drawing.Size(111, 112)
        Me.LBC_cmbT.TabIndex = 608
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Location = New System.Drawing.Point(24, 114)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(97, 15)
        Me.LabelControl11.TabIndex = 604
        Me.LabelControl11.Text = "※ 시간구분 입력 :"
        '
        'btnSdel
        '
        Me.btnSdel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSdel.BackColor = System.Drawing.Color.DeepPink
        Me.btnSdel.ColorTable = CType(0, DevComponents.DotNetBar.eButtonColor)
        Me.btnSdel.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnSdel.Location = New System.Drawing.Point(670, 22)
        Me.btnSdel.Name = "btnSdel"
        Me.btnSdel.Size = New System.Drawing.Size(105, 49)
        Me.btnSdel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnSdel.SymbolColor = System.Drawing.Color.White
        Me.btnSdel.TabIndex = 594
        Me.btnSdel.TabStop = False
        Me.btnSdel.Text = "서식 삭제"
        Me.btnSdel.TextColor = System.Drawing.Color.White
        '
        'btnSSave
        '
        Me.btnSSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSSave.BackColor = System.Drawing.Color.CadetBlue
        Me.btnSSave.ColorTable = CType(0, DevComponents.DotNetBar.eButtonColor)
        Me.btnSSave.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnSSave.Location = New System.Drawing.Point(559, 22)
        Me.btnSSave.Name = "btnSSave"
        Me.btnSSave.Size = New System.Drawing.Size(105, 49)
        Me.btnSSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnSSave.SymbolColor = System.Drawing.Color.White
        Me.btnSSave.TabIndex = 593
        Me.btnSSave.TabStop = False
        Me.btnSSave.Text = "서식 저장"
        Me.btnSSave.TextColor = System.Drawing.Color.White
        '
        'cmbPsSearch
        '
        Me.cmbPsSearch.Location = New System.Drawing.Point(24, 31)
        Me.cmbPsSearch.Name = "cmbPsSearch"
        Me.cmbPsSearch.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPsSearch.Size = New System.Drawing.Size(204, 20)
        Me.cmbPsSearch.TabIndex = 560
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Location = New System.Drawing.Point(24, 12)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(66, 15)
        Me.LabelControl9.TabIndex = 559
        Me.LabelControl9.Text = "※ 서식 찾기"
        '
        'txtSsName
        '
        Me.txtSsName.Location = New System.Drawing.Point(24, 81)
        Me.txtSsName.Name = "txtSsName"
        Me.txtSsName.Size = New System.Drawing.Size(204, 20)
        Me.txtSsName.TabIndex = 558
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Location = New System.Drawing.Point(24, 63)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(85, 15)
        Me.LabelControl8.TabIndex = 557
        Me.LabelControl8.Text = "※ 서식명 입력 :"
        '
        'cmb_timechoice
        '
        Me.cmb_timechoice.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.삭제ToolStripMenuItem1})
        Me.cmb_timechoice.Name = "cmb_timechoice"
        Me.cmb_timechoice.Size = New System.Drawing.Size(99, 26)
        '
        '삭제ToolStripMenuItem1
        '
        Me.삭제ToolStripMenuItem1.Name = "삭제ToolStripMenuItem1"
        Me.삭제ToolStripMenuItem1.Size = New System.Drawing.Size(98, 22)
        Me.삭제ToolStripMenuItem1.Text = "삭제"
        '
        'frmFixFormCreate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(822, 786)
        Me.Controls.Add(Me.pnlLeft)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmFixFormCreate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "추가폼 생성"
        CType(Me.pnlLeft, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlLeft.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.pnlArrow, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlArrow.ResumeLayout(False)
        CType(Me.spr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CMS.ResumeLayout(False)
        CType(Me.spr_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.txtCellHeight.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl7.ResumeLayout(False)
        Me.PanelControl7.PerformLayout()
        CType(Me.chkTimeInput2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTime04.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTime03.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTIntervalTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTime01.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTime02.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTimeInput.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbMCnum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        CType(Me.txtTimeChoice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbc_TimeChoice, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CMSList.ResumeLayout(False)
        CType(Me.chkTimeChoice1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTimeChoice2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        CType(Me.txtPeriod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkH01.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkH02.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCopyNew.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNoUse.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCombox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LBC_cmbT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPsSearch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSsName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmb_timechoice.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
