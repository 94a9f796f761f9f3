Partial Class frmCFAuth
    Inherits System.Windows.Forms.Form

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim EnhancedFocusIndicatorRenderer4 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim EnhancedScrollBarRenderer4 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim CheckBoxCellType14 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType15 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType16 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType17 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType18 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim EnhancedRowHeaderRenderer23 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedScrollBarRenderer5 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedRowHeaderRenderer21 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedFocusIndicatorRenderer1 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim EnhancedScrollBarRenderer2 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedScrollBarRenderer3 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedRowHeaderRenderer25 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim EnhancedRowHeaderRenderer26 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedScrollBarRenderer6 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedRowHeaderRenderer27 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedScrollBarRenderer1 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim CheckBoxCellType1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim EnhancedRowHeaderRenderer28 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCFAuth))
        Me.pnlTop = New DevExpress.XtraEditors.PanelControl()
        Me.btnChkAdd = New DevComponents.DotNetBar.ButtonX()
        Me.cmdSave = New DevComponents.DotNetBar.ButtonX()
        Me.cmdDelete = New DevComponents.DotNetBar.ButtonX()
        Me.cmdCancel = New DevComponents.DotNetBar.ButtonX()
        Me.cmdExit = New DevComponents.DotNetBar.ButtonX()
        Me.pnlMain = New DevExpress.XtraEditors.PanelControl()
        Me.pnlRight = New DevExpress.XtraEditors.PanelControl()
        Me.pnlR02 = New DevExpress.XtraEditors.PanelControl()
        Me.sprList = New FarPoint.Win.Spread.FpSpread()
        Me.sprList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.pnlR01 = New DevExpress.XtraEditors.PanelControl()
        Me.tabList = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel5 = New DevComponents.DotNetBar.TabControlPanel()
        Me.sprUserList = New FarPoint.Win.Spread.FpSpread()
        Me.sprUserList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.TabItem5 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel4 = New DevComponents.DotNetBar.TabControlPanel()
        Me.txtUsName = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtUsID = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.TabItem4 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.pnlLeft = New DevExpress.XtraEditors.PanelControl()
        Me.tabUser = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel()
        Me.sprSUser = New FarPoint.Win.Spread.FpSpread()
        Me.sprSUser_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sprSUser_Sheet2 = New FarPoint.Win.Spread.SheetView()
        Me.tabItem2 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel()
        Me.sprRUser = New FarPoint.Win.Spread.FpSpread()
        Me.sprRUser_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.tabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel()
        Me.sprForms = New FarPoint.Win.Spread.FpSpread()
        Me.sprForms_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.tabItem3 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.BatchAddMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.일괄추가ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSub = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.선택이동ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.모두이동ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.pnlTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTop.SuspendLayout()
        CType(Me.pnlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMain.SuspendLayout()
        CType(Me.pnlRight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRight.SuspendLayout()
        CType(Me.pnlR02, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlR02.SuspendLayout()
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlR01, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlR01.SuspendLayout()
        CType(Me.tabList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabList.SuspendLayout()
        Me.TabControlPanel5.SuspendLayout()
        CType(Me.sprUserList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprUserList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel4.SuspendLayout()
        CType(Me.pnlLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlLeft.SuspendLayout()
        CType(Me.tabUser, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabUser.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        CType(Me.sprSUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprSUser_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprSUser_Sheet2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel2.SuspendLayout()
        CType(Me.sprRUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprRUser_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel3.SuspendLayout()
        CType(Me.sprForms, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprForms_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BatchAddMenu.SuspendLayout()
        Me.mnuSub.SuspendLayout()
        Me.SuspendLayout()
        'pnlTop
        Me.pnlTop.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlTop.Controls.Add(Me.btnChkAdd)
        Me.pnlTop.Controls.Add(Me.cmdSave)
        Me.pnlTop.Controls.Add(Me.cmdDelete)
        Me.pnlTop.Controls.Add(Me.cmdCancel)
        Me.pnlTop.Controls.Add(Me.cmdExit)
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(777, 35)
        Me.pnlTop.TabIndex = 0
        'btnChkAdd
        Me.btnChkAdd.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnChkAdd.ColorTable = CType(3, DevComponents.DotNetBar.eButtonColor)
        Me.btnChkAdd.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChkAdd.Location = New System.Drawing.Point(220, 3)
        Me.btnChkAdd.Name = "btnChkAdd"
        Me.btnChkAdd.Size = New System.Drawing.Size(100, 29)
        Me.btnChkAdd.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.btnChkAdd.Symbol = ChrW(&HF061)
        Me.btnChkAdd.SymbolSize = 12.0!
        Me.btnChkAdd.TabIndex = 386
        Me.btnChkAdd.Text = "부서별 추가"
        Me.btnChkAdd.Visible = False
        'cmdSave
        Me.cmdSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdSave.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdSave.Location = New System.Drawing.Point(495, 3)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.cmdSave.Size = New System.Drawing.Size(69, 29)
        Me.cmdSave.Style = CType(7, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmdSave.Symbol = ChrW(&HF0C7)
        Me.cmdSave.SymbolSize = 15.0!
        Me.cmdSave.TabIndex = 382
        Me.cmdSave.Text = "저장"
        'cmdDelete
        Me.cmdDelete.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdDelete.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdDelete.Location = New System.Drawing.Point(565, 3)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.cmdDelete.Size = New System.Drawing.Size(69, 29)
        Me.cmdDelete.Style = CType(7, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmdDelete.Symbol = ChrW(&HF014)
        Me.cmdDelete.SymbolSize = 15.0!
        Me.cmdDelete.TabIndex = 385
        Me.cmdDelete.Text = "삭제"
        'cmdCancel
        Me.cmdCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdCancel.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdCancel.Location = New System.Drawing.Point(635, 3)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.cmdCancel.Size = New System.Drawing.Size(69, 29)
        Me.cmdCancel.Style = CType(7, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmdCancel.Symbol = ChrW(&HF021)
        Me.cmdCancel.SymbolSize = 15.0!
        Me.cmdCancel.TabIndex = 384
        Me.cmdCancel.Text = "취소"
        'cmdExit
        Me.cmdExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExit.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(705, 3)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.cmdExit.Size = New System.Drawing.Size(69, 29)
        Me.cmdExit.Style = CType(6, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmdExit.Symbol = ChrW(&HF011)
        Me.cmdExit.SymbolColor = System.Drawing.Color.Red
        Me.cmdExit.SymbolSize = 15.0!
        Me.cmdExit.TabIndex = 383
        Me.cmdExit.Text = "종료"
        'pnlMain
        Me.pnlMain.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlMain.Controls.Add(Me.pnlRight)
        Me.pnlMain.Controls.Add(Me.pnlLeft)
        Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMain.Location = New System.Drawing.Point(0, 35)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(777, 625)
        Me.pnlMain.TabIndex = 1
        'pnlRight
        Me.pnlRight.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlRight.Controls.Add(Me.pnlR02)
        Me.pnlRight.Controls.Add(Me.pnlR01)
        Me.pnlRight.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlRight.Location = New System.Drawing.Point(321, 0)
        Me.pnlRight.Name = "pnlRight"
        Me.pnlRight.Size = New System.Drawing.Size(456, 625)
        Me.pnlRight.TabIndex = 1
        'pnlR02
        Me.pnlR02.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlR02.Controls.Add(Me.sprList)
        Me.pnlR02.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlR02.Location = New System.Drawing.Point(0, 185)
        Me.pnlR02.Name = "pnlR02"
        Me.pnlR02.Size = New System.Drawing.Size(456, 440)
        Me.pnlR02.TabIndex = 1
        'sprList
        Me.sprList.AccessibleDescription = ""
        Me.sprList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprList.FocusRenderer = EnhancedFocusIndicatorRenderer4
        Me.sprList.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprList.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprList.HorizontalScrollBar.Name = ""
        Me.sprList.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer4
        Me.sprList.Location = New System.Drawing.Point(0, 0)
        Me.sprList.Name = "sprList"
        Me.sprList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprList_Sheet1})
        Me.sprList.Size = New System.Drawing.Size(456, 440)
        Me.sprList.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprList.TabIndex = 391
        'sprList_Sheet1
        Me.sprList_Sheet1.Reset()
        Me.sprList_Sheet1.SheetName = "Sheet1"
        Me.sprList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprList_Sheet1.ColumnCount = 7
        Me.sprList_Sheet1.RowCount = 0
        Me.sprList_Sheet1.ActiveColumnIndex = -1
        Me.sprList_Sheet1.ActiveRowIndex = -1
        Me.sprList_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprList_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "서식명칭"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "서식코드"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "전체"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "조회"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "입력"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "삭제"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "인쇄"
        Me.sprList_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.Columns.Get(0).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprList_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(0).Label = "서식명칭"
        Me.sprList_Sheet1.Columns.Get(0).Tag = "서식명칭"
        Me.sprList_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(0).Width = 160.0!
        Me.sprList_Sheet1.Columns.Get(1).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprList_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(1).Label = "서식코드"
        Me.sprList_Sheet1.Columns.Get(1).Tag = "서식코드"
        Me.sprList_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(2).CellType = CheckBoxCellType14
        Me.sprList_Sheet1.Columns.Get(2).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprList_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(2).Label = "전체"
        Me.sprList_Sheet1.Columns.Get(2).Tag = "전체"
        Me.sprList_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(2).Width = 35.0!
        Me.sprList_Sheet1.Columns.Get(3).CellType = CheckBoxCellType15
        Me.sprList_Sheet1.Columns.Get(3).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprList_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(3).Label = "조회"
        Me.sprList_Sheet1.Columns.Get(3).Tag = "조회"
        Me.sprList_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(3).Width = 35.0!
        Me.sprList_Sheet1.Columns.Get(4).CellType = CheckBoxCellType16
        Me.sprList_Sheet1.Columns.Get(4).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprList_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(4).Label = "입력"
        Me.sprList_Sheet1.Columns.Get(4).Tag = "저장"
        Me.sprList_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(4).Width = 35.0!
        Me.sprList_Sheet1.Columns.Get(5).CellType = CheckBoxCellType17
        Me.sprList_Sheet1.Columns.Get(5).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprList_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(5).Label = "삭제"
        Me.sprList_Sheet1.Columns.Get(5).Tag = "삭제"
        Me.sprList_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(5).Width = 35.0!
        Me.sprList_Sheet1.Columns.Get(6).CellType = CheckBoxCellType18
        Me.sprList_Sheet1.Columns.Get(6).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprList_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(6).Label = "인쇄"
        Me.sprList_Sheet1.Columns.Get(6).Tag = "인쇄"
        Me.sprList_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(6).Width = 35.0!
        Me.sprList_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.DefaultStyle.Locked = False
        Me.sprList_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprList_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprList_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprList_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprList_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprList_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprList_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer23.BackColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer23.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer23.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer23.Font = Nothing
        EnhancedRowHeaderRenderer23.ForeColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer23.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer23.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer23.Name = Nothing
        EnhancedRowHeaderRenderer23.TextRotationAngle = 0.0R
        EnhancedRowHeaderRenderer23.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprList_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer23
        Me.sprList_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprList_Sheet1.Protect = True
        Me.sprList_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprList_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprList_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprList_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.SheetCornerStyle.Locked = False
        Me.sprList_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprList_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        'pnlR01
        Me.pnlR01.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlR01.Controls.Add(Me.tabList)
        Me.pnlR01.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlR01.Location = New System.Drawing.Point(0, 0)
        Me.pnlR01.Name = "pnlR01"
        Me.pnlR01.Size = New System.Drawing.Size(456, 185)
        Me.pnlR01.TabIndex = 0
        'tabList
        Me.tabList.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.tabList.CanReorderTabs = True
        Me.tabList.Controls.Add(Me.TabControlPanel4)
        Me.tabList.Controls.Add(Me.TabControlPanel5)
        Me.tabList.Dock = System.Windows.Forms.DockStyle.Top
        Me.tabList.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tabList.Location = New System.Drawing.Point(0, 0)
        Me.tabList.Name = "tabList"
        Me.tabList.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tabList.SelectedTabIndex = 1
        Me.tabList.Size = New System.Drawing.Size(456, 185)
        Me.tabList.Style = CType(9, DevComponents.DotNetBar.eTabStripStyle)
        Me.tabList.TabIndex = 389
        Me.tabList.TabLayoutType = CType(1, DevComponents.DotNetBar.eTabLayoutType)
        Me.tabList.Tabs.Add(Me.TabItem4)
        Me.tabList.Tabs.Add(Me.TabItem5)
        Me.tabList.Text = "TabControl2"
        'TabControlPanel5
        Me.TabControlPanel5.Controls.Add(Me.sprUserList)
        Me.TabControlPanel5.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel5.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel5.Name = "TabControlPanel5"
        Me.TabControlPanel5.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel5.Size = New System.Drawing.Size(456, 159)
        Me.TabControlPanel5.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel5.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel5.Style.Border = CType(1, DevComponents.DotNetBar.eBorderType)
        Me.TabControlPanel5.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel5.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel5.Style.GradientAngle = 90
        Me.TabControlPanel5.TabIndex = 5
        Me.TabControlPanel5.TabItem = Me.TabItem5
        'sprUserList
        Me.sprUserList.AccessibleDescription = ""
        Me.sprUserList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprUserList.FocusRenderer = EnhancedFocusIndicatorRenderer4
        Me.sprUserList.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprUserList.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprUserList.HorizontalScrollBar.Name = ""
        Me.sprUserList.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer5
        Me.sprUserList.Location = New System.Drawing.Point(1, 1)
        Me.sprUserList.Name = "sprUserList"
        Me.sprUserList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprUserList_Sheet1})
        Me.sprUserList.Size = New System.Drawing.Size(454, 157)
        Me.sprUserList.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprUserList.TabIndex = 0
        'sprUserList_Sheet1
        Me.sprUserList_Sheet1.Reset()
        Me.sprUserList_Sheet1.SheetName = "Sheet1"
        Me.sprUserList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprUserList_Sheet1.ColumnCount = 5
        Me.sprUserList_Sheet1.RowCount = 0
        Me.sprUserList_Sheet1.ActiveColumnIndex = -1
        Me.sprUserList_Sheet1.ActiveRowIndex = -1
        Me.sprUserList_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprUserList_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUserList_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprUserList_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprUserList_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprUserList_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprUserList_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprUserList_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprUserList_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUserList_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUserList_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprUserList_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprUserList_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprUserList_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprUserList_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprUserList_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprUserList_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUserList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "아이디"
        Me.sprUserList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "사용자명"
        Me.sprUserList_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "부서"
        Me.sprUserList_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "세부부서"
        Me.sprUserList_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "중지일자"
        Me.sprUserList_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUserList_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprUserList_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprUserList_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprUserList_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprUserList_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprUserList_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprUserList_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUserList_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUserList_Sheet1.Columns.Get(0).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprUserList_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprUserList_Sheet1.Columns.Get(0).Label = "아이디"
        Me.sprUserList_Sheet1.Columns.Get(0).Tag = "아이디"
        Me.sprUserList_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprUserList_Sheet1.Columns.Get(0).Width = 70.0!
        Me.sprUserList_Sheet1.Columns.Get(1).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprUserList_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprUserList_Sheet1.Columns.Get(1).Label = "사용자명"
        Me.sprUserList_Sheet1.Columns.Get(1).Tag = "사용자명"
        Me.sprUserList_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprUserList_Sheet1.Columns.Get(1).Width = 80.0!
        Me.sprUserList_Sheet1.Columns.Get(2).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprUserList_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprUserList_Sheet1.Columns.Get(2).Label = "부서"
        Me.sprUserList_Sheet1.Columns.Get(2).Tag = "부서"
        Me.sprUserList_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprUserList_Sheet1.Columns.Get(2).Width = 70.0!
        Me.sprUserList_Sheet1.Columns.Get(3).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprUserList_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprUserList_Sheet1.Columns.Get(3).Label = "세부부서"
        Me.sprUserList_Sheet1.Columns.Get(3).Tag = "세부부서"
        Me.sprUserList_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprUserList_Sheet1.Columns.Get(3).Width = 85.0!
        Me.sprUserList_Sheet1.Columns.Get(4).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprUserList_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprUserList_Sheet1.Columns.Get(4).Label = "중지일자"
        Me.sprUserList_Sheet1.Columns.Get(4).Tag = "중지일자"
        Me.sprUserList_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprUserList_Sheet1.Columns.Get(4).Width = 80.0!
        Me.sprUserList_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprUserList_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprUserList_Sheet1.DefaultStyle.Locked = False
        Me.sprUserList_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprUserList_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprUserList_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprUserList_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprUserList_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprUserList_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprUserList_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprUserList_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUserList_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprUserList_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprUserList_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprUserList_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprUserList_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer21.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer21.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer21.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer21.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer21.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer21.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer21.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer21.Name = "EnhancedRowHeaderRenderer21"
        EnhancedRowHeaderRenderer21.TextRotationAngle = 0.0R
        EnhancedRowHeaderRenderer21.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprUserList_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer21
        Me.sprUserList_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprUserList_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUserList_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprUserList_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprUserList_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprUserList_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUserList_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprUserList_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprUserList_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprUserList_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprUserList_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprUserList_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprUserList_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUserList_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUserList_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprUserList_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprUserList_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprUserList_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprUserList_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprUserList_Sheet1.SheetCornerStyle.Locked = False
        Me.sprUserList_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprUserList_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprUserList_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUserList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        'TabItem5
        Me.TabItem5.AttachedControl = Me.TabControlPanel5
        Me.TabItem5.Name = "TabItem5"
        Me.TabItem5.Text = "일괄추가"
        'TabControlPanel4
        Me.TabControlPanel4.Controls.Add(Me.txtUsName)
        Me.TabControlPanel4.Controls.Add(Me.txtUsID)
        Me.TabControlPanel4.Controls.Add(Me.LabelX1)
        Me.TabControlPanel4.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel4.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel4.Name = "TabControlPanel4"
        Me.TabControlPanel4.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel4.Size = New System.Drawing.Size(456, 159)
        Me.TabControlPanel4.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel4.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel4.Style.Border = CType(1, DevComponents.DotNetBar.eBorderType)
        Me.TabControlPanel4.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel4.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel4.Style.GradientAngle = 90
        Me.TabControlPanel4.TabIndex = 1
        Me.TabControlPanel4.TabItem = Me.TabItem4
        'txtUsName
        Me.txtUsName.Border.Class = "TextBoxBorder"
        Me.txtUsName.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtUsName.DisabledBackColor = System.Drawing.Color.White
        Me.txtUsName.Enabled = False
        Me.txtUsName.Location = New System.Drawing.Point(219, 63)
        Me.txtUsName.Name = "txtUsName"
        Me.txtUsName.PreventEnterBeep = True
        Me.txtUsName.Size = New System.Drawing.Size(133, 22)
        Me.txtUsName.TabIndex = 2
        Me.txtUsName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'txtUsID
        Me.txtUsID.Border.Class = "TextBoxBorder"
        Me.txtUsID.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtUsID.DisabledBackColor = System.Drawing.Color.White
        Me.txtUsID.Location = New System.Drawing.Point(136, 63)
        Me.txtUsID.Name = "txtUsID"
        Me.txtUsID.PreventEnterBeep = True
        Me.txtUsID.Size = New System.Drawing.Size(77, 22)
        Me.txtUsID.TabIndex = 1
        Me.txtUsID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'LabelX1
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(64, 63)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(66, 23)
        Me.LabelX1.TabIndex = 0
        Me.LabelX1.Text = "사용자"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Center
        'TabItem4
        Me.TabItem4.AttachedControl = Me.TabControlPanel4
        Me.TabItem4.Name = "TabItem4"
        Me.TabItem4.Text = "단일"
        'pnlLeft
        Me.pnlLeft.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlLeft.Controls.Add(Me.tabUser)
        Me.pnlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlLeft.Location = New System.Drawing.Point(0, 0)
        Me.pnlLeft.Name = "pnlLeft"
        Me.pnlLeft.Size = New System.Drawing.Size(321, 625)
        Me.pnlLeft.TabIndex = 0
        'tabUser
        Me.tabUser.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.tabUser.CanReorderTabs = False
        Me.tabUser.Controls.Add(Me.TabControlPanel2)
        Me.tabUser.Controls.Add(Me.TabControlPanel1)
        Me.tabUser.Controls.Add(Me.TabControlPanel3)
        Me.tabUser.Dock = System.Windows.Forms.DockStyle.Left
        Me.tabUser.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tabUser.Location = New System.Drawing.Point(0, 0)
        Me.tabUser.Name = "tabUser"
        Me.tabUser.SelectedTabFont = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tabUser.SelectedTabIndex = 0
        Me.tabUser.Size = New System.Drawing.Size(321, 625)
        Me.tabUser.Style = CType(9, DevComponents.DotNetBar.eTabStripStyle)
        Me.tabUser.TabIndex = 387
        Me.tabUser.TabLayoutType = CType(1, DevComponents.DotNetBar.eTabLayoutType)
        Me.tabUser.Tabs.Add(Me.tabItem1)
        Me.tabUser.Tabs.Add(Me.tabItem2)
        Me.tabUser.Tabs.Add(Me.tabItem3)
        Me.tabUser.Text = "TabControl1"
        'TabControlPanel1
        Me.TabControlPanel1.Controls.Add(Me.sprSUser)
        Me.TabControlPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(321, 599)
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel1.Style.Border = CType(1, DevComponents.DotNetBar.eBorderType)
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.GradientAngle = 90
        Me.TabControlPanel1.TabIndex = 5
        Me.TabControlPanel1.TabItem = Me.tabItem2
        'sprSUser
        Me.sprSUser.AccessibleDescription = "sprSUser, 부서별, Row 0, Column 0"
        Me.sprSUser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprSUser.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.sprSUser.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprSUser.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprSUser.HorizontalScrollBar.Name = ""
        Me.sprSUser.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer2
        Me.sprSUser.Location = New System.Drawing.Point(1, 1)
        Me.sprSUser.Name = "sprSUser"
        Me.sprSUser.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprSUser_Sheet1, Me.sprSUser_Sheet2})
        Me.sprSUser.Size = New System.Drawing.Size(319, 597)
        Me.sprSUser.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprSUser.TabIndex = 0
        Me.sprSUser.TabStripInsertTab = False
        Me.sprSUser.TabStripRatio = 0.819655521783181R
        Me.sprSUser.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprSUser.VerticalScrollBar.Name = ""
        Me.sprSUser.VerticalScrollBar.Renderer = EnhancedScrollBarRenderer3
        'sprSUser_Sheet1
        Me.sprSUser_Sheet1.Reset()
        Me.sprSUser_Sheet1.SheetName = "사용자별"
        Me.sprSUser_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprSUser_Sheet1.ColumnCount = 5
        Me.sprSUser_Sheet1.RowCount = 1
        Me.sprSUser_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprSUser_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSUser_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSUser_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSUser_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSUser_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprSUser_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprSUser_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSUser_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSUser_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSUser_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSUser_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSUser_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSUser_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprSUser_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprSUser_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSUser_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSUser_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "아이디"
        Me.sprSUser_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "사용자명"
        Me.sprSUser_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "부서"
        Me.sprSUser_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "세부부서"
        Me.sprSUser_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "중지일자"
        Me.sprSUser_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSUser_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSUser_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSUser_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSUser_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprSUser_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprSUser_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSUser_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSUser_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSUser_Sheet1.Columns.Get(0).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprSUser_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSUser_Sheet1.Columns.Get(0).Label = "아이디"
        Me.sprSUser_Sheet1.Columns.Get(0).Tag = "아이디"
        Me.sprSUser_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSUser_Sheet1.Columns.Get(0).Width = 70.0!
        Me.sprSUser_Sheet1.Columns.Get(1).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprSUser_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSUser_Sheet1.Columns.Get(1).Label = "사용자명"
        Me.sprSUser_Sheet1.Columns.Get(1).Tag = "사용자명"
        Me.sprSUser_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSUser_Sheet1.Columns.Get(1).Width = 80.0!
        Me.sprSUser_Sheet1.Columns.Get(2).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprSUser_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSUser_Sheet1.Columns.Get(2).Label = "부서"
        Me.sprSUser_Sheet1.Columns.Get(2).Tag = "부서"
        Me.sprSUser_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSUser_Sheet1.Columns.Get(2).Width = 70.0!
        Me.sprSUser_Sheet1.Columns.Get(3).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprSUser_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSUser_Sheet1.Columns.Get(3).Label = "세부부서"
        Me.sprSUser_Sheet1.Columns.Get(3).Tag = "세부부서"
        Me.sprSUser_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSUser_Sheet1.Columns.Get(3).Width = 85.0!
        Me.sprSUser_Sheet1.Columns.Get(4).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprSUser_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSUser_Sheet1.Columns.Get(4).Label = "중지일자"
        Me.sprSUser_Sheet1.Columns.Get(4).Tag = "중지일자"
        Me.sprSUser_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSUser_Sheet1.Columns.Get(4).Width = 80.0!
        Me.sprSUser_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSUser_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSUser_Sheet1.DefaultStyle.Locked = False
        Me.sprSUser_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprSUser_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSUser_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSUser_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSUser_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprSUser_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprSUser_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSUser_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSUser_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprSUser_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprSUser_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSUser_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprSUser_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer25.BackColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer25.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer25.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer25.Font = Nothing
        EnhancedRowHeaderRenderer25.ForeColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer25.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer25.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer25.Name = Nothing
        EnhancedRowHeaderRenderer25.TextRotationAngle = 0.0R
        EnhancedRowHeaderRenderer25.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprSUser_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer25
        Me.sprSUser_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSUser_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSUser_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprSUser_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprSUser_Sheet1.Protect = True
        Me.sprSUser_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprSUser_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSUser_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSUser_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSUser_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSUser_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprSUser_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprSUser_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSUser_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSUser_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSUser_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprSUser_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprSUser_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSUser_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSUser_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSUser_Sheet1.SheetCornerStyle.Locked = False
        Me.sprSUser_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprSUser_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSUser_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSUser_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        'sprSUser_Sheet2
        Me.sprSUser_Sheet2.Reset()
        Me.sprSUser_Sheet2.SheetName = "부서별"
        Me.sprSUser_Sheet2.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprSUser_Sheet2.ColumnCount = 6
        Me.sprSUser_Sheet2.RowCount = 1
        Me.sprSUser_Sheet2.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprSUser_Sheet2.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSUser_Sheet2.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSUser_Sheet2.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSUser_Sheet2.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSUser_Sheet2.ColumnFooter.DefaultStyle.Locked = False
        Me.sprSUser_Sheet2.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprSUser_Sheet2.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSUser_Sheet2.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSUser_Sheet2.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSUser_Sheet2.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSUser_Sheet2.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSUser_Sheet2.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSUser_Sheet2.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprSUser_Sheet2.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprSUser_Sheet2.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSUser_Sheet2.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSUser_Sheet2.ColumnHeader.Cells.Get(0, 0).Value = "C"
        Me.sprSUser_Sheet2.ColumnHeader.Cells.Get(0, 1).Value = "아이디"
        Me.sprSUser_Sheet2.ColumnHeader.Cells.Get(0, 2).Value = "사용자명"
        Me.sprSUser_Sheet2.ColumnHeader.Cells.Get(0, 3).Value = "세부부서"
        Me.sprSUser_Sheet2.ColumnHeader.Cells.Get(0, 4).Value = "중지일자"
        Me.sprSUser_Sheet2.ColumnHeader.Cells.Get(0, 5).Value = "부서"
        Me.sprSUser_Sheet2.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSUser_Sheet2.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSUser_Sheet2.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSUser_Sheet2.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSUser_Sheet2.ColumnHeader.DefaultStyle.Locked = False
        Me.sprSUser_Sheet2.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprSUser_Sheet2.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSUser_Sheet2.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSUser_Sheet2.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        TextCellType4.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Me.sprSUser_Sheet2.Columns.Get(0).CellType = TextCellType4
        Me.sprSUser_Sheet2.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSUser_Sheet2.Columns.Get(0).Label = "C"
        Me.sprSUser_Sheet2.Columns.Get(0).Locked = False
        Me.sprSUser_Sheet2.Columns.Get(0).Tag = "C"
        Me.sprSUser_Sheet2.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSUser_Sheet2.Columns.Get(0).Width = 18.0!
        TextCellType5.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Me.sprSUser_Sheet2.Columns.Get(1).CellType = TextCellType5
        Me.sprSUser_Sheet2.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSUser_Sheet2.Columns.Get(1).Label = "아이디"
        Me.sprSUser_Sheet2.Columns.Get(1).Locked = False
        Me.sprSUser_Sheet2.Columns.Get(1).Tag = "아이디"
        Me.sprSUser_Sheet2.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSUser_Sheet2.Columns.Get(1).Width = 79.0!
        TextCellType6.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Me.sprSUser_Sheet2.Columns.Get(2).CellType = TextCellType6
        Me.sprSUser_Sheet2.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSUser_Sheet2.Columns.Get(2).Label = "사용자명"
        Me.sprSUser_Sheet2.Columns.Get(2).Locked = True
        Me.sprSUser_Sheet2.Columns.Get(2).Tag = "사용자명"
        Me.sprSUser_Sheet2.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSUser_Sheet2.Columns.Get(2).Width = 70.0!
        Me.sprSUser_Sheet2.Columns.Get(3).CellType = TextCellType6
        Me.sprSUser_Sheet2.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSUser_Sheet2.Columns.Get(3).Label = "세부부서"
        Me.sprSUser_Sheet2.Columns.Get(3).Locked = True
        Me.sprSUser_Sheet2.Columns.Get(3).Tag = "세부부서"
        Me.sprSUser_Sheet2.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSUser_Sheet2.Columns.Get(3).Width = 70.0!
        Me.sprSUser_Sheet2.Columns.Get(4).CellType = TextCellType6
        Me.sprSUser_Sheet2.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSUser_Sheet2.Columns.Get(4).Label = "중지일자"
        Me.sprSUser_Sheet2.Columns.Get(4).Locked = True
        Me.sprSUser_Sheet2.Columns.Get(4).Tag = "중지일자"
        Me.sprSUser_Sheet2.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSUser_Sheet2.Columns.Get(4).Width = 70.0!
        Me.sprSUser_Sheet2.Columns.Get(5).CellType = TextCellType6
        Me.sprSUser_Sheet2.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSUser_Sheet2.Columns.Get(5).Label = "부서"
        Me.sprSUser_Sheet2.Columns.Get(5).Locked = True
        Me.sprSUser_Sheet2.Columns.Get(5).Tag = "부서"
        Me.sprSUser_Sheet2.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSUser_Sheet2.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSUser_Sheet2.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSUser_Sheet2.DefaultStyle.Locked = False
        Me.sprSUser_Sheet2.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprSUser_Sheet2.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSUser_Sheet2.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSUser_Sheet2.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSUser_Sheet2.FilterBar.DefaultStyle.Locked = False
        Me.sprSUser_Sheet2.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprSUser_Sheet2.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSUser_Sheet2.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSUser_Sheet2.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprSUser_Sheet2.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprSUser_Sheet2.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSUser_Sheet2.FilterBarHeaderStyle.Locked = False
        Me.sprSUser_Sheet2.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer26.BackColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer26.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer26.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer26.Font = Nothing
        EnhancedRowHeaderRenderer26.ForeColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer26.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer26.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer26.Name = Nothing
        EnhancedRowHeaderRenderer26.TextRotationAngle = 0.0R
        EnhancedRowHeaderRenderer26.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprSUser_Sheet2.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer26
        Me.sprSUser_Sheet2.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSUser_Sheet2.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSUser_Sheet2.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprSUser_Sheet2.Protect = True
        Me.sprSUser_Sheet2.RowHeader.Columns.Default.Resizable = False
        Me.sprSUser_Sheet2.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSUser_Sheet2.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSUser_Sheet2.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSUser_Sheet2.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSUser_Sheet2.RowHeader.DefaultStyle.Locked = False
        Me.sprSUser_Sheet2.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprSUser_Sheet2.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSUser_Sheet2.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSUser_Sheet2.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSUser_Sheet2.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSUser_Sheet2.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSUser_Sheet2.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSUser_Sheet2.SheetCornerStyle.Locked = False
        Me.sprSUser_Sheet2.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprSUser_Sheet2.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSUser_Sheet2.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSUser_Sheet2.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        'tabItem2
        Me.tabItem2.AttachedControl = Me.TabControlPanel1
        Me.tabItem2.Name = "tabItem2"
        Me.tabItem2.Text = "사용자조회"
        'TabControlPanel2
        Me.TabControlPanel2.Controls.Add(Me.sprRUser)
        Me.TabControlPanel2.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(321, 599)
        Me.TabControlPanel2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel2.Style.Border = CType(1, DevComponents.DotNetBar.eBorderType)
        Me.TabControlPanel2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel2.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel2.Style.GradientAngle = 90
        Me.TabControlPanel2.TabIndex = 16
        Me.TabControlPanel2.TabItem = Me.tabItem1
        'sprRUser
        Me.sprRUser.AccessibleDescription = ""
        Me.sprRUser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprRUser.FocusRenderer = EnhancedFocusIndicatorRenderer4
        Me.sprRUser.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprRUser.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprRUser.HorizontalScrollBar.Name = ""
        Me.sprRUser.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer6
        Me.sprRUser.Location = New System.Drawing.Point(1, 1)
        Me.sprRUser.Name = "sprRUser"
        Me.sprRUser.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprRUser_Sheet1})
        Me.sprRUser.Size = New System.Drawing.Size(319, 597)
        Me.sprRUser.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprRUser.TabIndex = 387
        'sprRUser_Sheet1
        Me.sprRUser_Sheet1.Reset()
        Me.sprRUser_Sheet1.SheetName = "Sheet1"
        Me.sprRUser_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprRUser_Sheet1.ColumnCount = 5
        Me.sprRUser_Sheet1.RowCount = 0
        Me.sprRUser_Sheet1.ActiveColumnIndex = -1
        Me.sprRUser_Sheet1.ActiveRowIndex = -1
        Me.sprRUser_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprRUser_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprRUser_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprRUser_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprRUser_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprRUser_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprRUser_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprRUser_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprRUser_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprRUser_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprRUser_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprRUser_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprRUser_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprRUser_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprRUser_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprRUser_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprRUser_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprRUser_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "아이디"
        Me.sprRUser_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "사용자명"
        Me.sprRUser_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "부서"
        Me.sprRUser_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "세부부서"
        Me.sprRUser_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "중지일자"
        Me.sprRUser_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprRUser_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprRUser_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprRUser_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprRUser_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprRUser_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprRUser_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprRUser_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprRUser_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprRUser_Sheet1.Columns.Get(0).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprRUser_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprRUser_Sheet1.Columns.Get(0).Label = "아이디"
        Me.sprRUser_Sheet1.Columns.Get(0).Tag = "아이디"
        Me.sprRUser_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprRUser_Sheet1.Columns.Get(0).Width = 70.0!
        Me.sprRUser_Sheet1.Columns.Get(1).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprRUser_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprRUser_Sheet1.Columns.Get(1).Label = "사용자명"
        Me.sprRUser_Sheet1.Columns.Get(1).Tag = "사용자명"
        Me.sprRUser_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprRUser_Sheet1.Columns.Get(1).Width = 80.0!
        Me.sprRUser_Sheet1.Columns.Get(2).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprRUser_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprRUser_Sheet1.Columns.Get(2).Label = "부서"
        Me.sprRUser_Sheet1.Columns.Get(2).Tag = "부서"
        Me.sprRUser_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprRUser_Sheet1.Columns.Get(2).Width = 70.0!
        Me.sprRUser_Sheet1.Columns.Get(3).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprRUser_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprRUser_Sheet1.Columns.Get(3).Label = "세부부서"
        Me.sprRUser_Sheet1.Columns.Get(3).Tag = "세부부서"
        Me.sprRUser_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprRUser_Sheet1.Columns.Get(3).Width = 85.0!
        Me.sprRUser_Sheet1.Columns.Get(4).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprRUser_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprRUser_Sheet1.Columns.Get(4).Label = "중지일자"
        Me.sprRUser_Sheet1.Columns.Get(4).Tag = "중지일자"
        Me.sprRUser_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprRUser_Sheet1.Columns.Get(4).Width = 80.0!
        Me.sprRUser_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprRUser_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprRUser_Sheet1.DefaultStyle.Locked = False
        Me.sprRUser_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprRUser_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprRUser_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprRUser_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprRUser_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprRUser_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprRUser_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprRUser_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprRUser_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprRUser_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprRUser_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprRUser_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprRUser_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer28.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer28.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer28.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer28.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer28.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer28.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer28.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer28.Name = "EnhancedRowHeaderRenderer25"
        EnhancedRowHeaderRenderer28.TextRotationAngle = 0.0R
        EnhancedRowHeaderRenderer28.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprRUser_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer28
        Me.sprRUser_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprRUser_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprRUser_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprRUser_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprRUser_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprRUser_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprRUser_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprRUser_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprRUser_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprRUser_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprRUser_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprRUser_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprRUser_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprRUser_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprRUser_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprRUser_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprRUser_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprRUser_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprRUser_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprRUser_Sheet1.SheetCornerStyle.Locked = False
        Me.sprRUser_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprRUser_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprRUser_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprRUser_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        'tabItem1
        Me.tabItem1.AttachedControl = Me.TabControlPanel2
        Me.tabItem1.Name = "tabItem1"
        Me.tabItem1.Text = "등록사용자"
        'TabControlPanel3
        Me.TabControlPanel3.Controls.Add(Me.sprForms)
        Me.TabControlPanel3.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel3.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel3.Name = "TabControlPanel3"
        Me.TabControlPanel3.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel3.Size = New System.Drawing.Size(321, 599)
        Me.TabControlPanel3.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel3.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel3.Style.Border = CType(1, DevComponents.DotNetBar.eBorderType)
        Me.TabControlPanel3.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel3.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel3.Style.GradientAngle = 90
        Me.TabControlPanel3.TabIndex = 12
        Me.TabControlPanel3.TabItem = Me.tabItem3
        'sprForms
        Me.sprForms.AccessibleDescription = "sprForms, Sheet1, Row 0, Column 0"
        Me.sprForms.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprForms.FocusRenderer = EnhancedFocusIndicatorRenderer4
        Me.sprForms.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprForms.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprForms.HorizontalScrollBar.Name = ""
        Me.sprForms.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer1
        Me.sprForms.Location = New System.Drawing.Point(1, 1)
        Me.sprForms.Name = "sprForms"
        Me.sprForms.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprForms_Sheet1})
        Me.sprForms.Size = New System.Drawing.Size(319, 597)
        Me.sprForms.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprForms.TabIndex = 0
        'sprForms_Sheet1
        Me.sprForms_Sheet1.Reset()
        Me.sprForms_Sheet1.SheetName = "Sheet1"
        Me.sprForms_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprForms_Sheet1.ColumnCount = 3
        Me.sprForms_Sheet1.RowCount = 1
        Me.sprForms_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprForms_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprForms_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprForms_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprForms_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprForms_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprForms_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprForms_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprForms_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprForms_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprForms_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprForms_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprForms_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprForms_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprForms_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprForms_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprForms_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprForms_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "Chk"
        Me.sprForms_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "서식명"
        Me.sprForms_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "서식코드"
        Me.sprForms_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprForms_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprForms_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprForms_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprForms_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprForms_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprForms_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprForms_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprForms_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprForms_Sheet1.Columns.Get(0).CellType = CheckBoxCellType1
        Me.sprForms_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprForms_Sheet1.Columns.Get(0).Label = "Chk"
        Me.sprForms_Sheet1.Columns.Get(0).Tag = "C"
        Me.sprForms_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprForms_Sheet1.Columns.Get(0).Width = 35.0!
        Me.sprForms_Sheet1.Columns.Get(1).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprForms_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprForms_Sheet1.Columns.Get(1).Label = "서식명"
        Me.sprForms_Sheet1.Columns.Get(1).Tag = "서식명"
        Me.sprForms_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprForms_Sheet1.Columns.Get(1).Width = 200.0!
        Me.sprForms_Sheet1.Columns.Get(2).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprForms_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprForms_Sheet1.Columns.Get(2).Label = "서식코드"
        Me.sprForms_Sheet1.Columns.Get(2).Tag = "서식코드"
        Me.sprForms_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprForms_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprForms_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprForms_Sheet1.DefaultStyle.Locked = False
        Me.sprForms_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprForms_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprForms_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprForms_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprForms_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprForms_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprForms_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprForms_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprForms_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprForms_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprForms_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprForms_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprForms_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer27.BackColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer27.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer27.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer27.Font = Nothing
        EnhancedRowHeaderRenderer27.ForeColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer27.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer27.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer27.Name = Nothing
        EnhancedRowHeaderRenderer27.TextRotationAngle = 0.0R
        EnhancedRowHeaderRenderer27.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprForms_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer27
        Me.sprForms_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprForms_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprForms_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprForms_Sheet1.Protect = True
        Me.sprForms_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprForms_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprForms_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprForms_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprForms_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprForms_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprForms_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprForms_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprForms_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprForms_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprForms_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprForms_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprForms_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprForms_Sheet1.SheetCornerStyle.Locked = False
        Me.sprForms_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprForms_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprForms_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprForms_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        'tabItem3
        Me.tabItem3.AttachedControl = Me.TabControlPanel3
        Me.tabItem3.Name = "tabItem3"
        Me.tabItem3.Text = "서식조회"
        'BatchAddMenu
        Me.BatchAddMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.일괄추가ToolStripMenuItem})
        Me.BatchAddMenu.Name = "BatchAddMenu"
        Me.BatchAddMenu.Size = New System.Drawing.Size(123, 26)
        '일괄추가ToolStripMenuItem
        Me.일괄추가ToolStripMenuItem.Name = "일괄추가ToolStripMenuItem"
        Me.일괄추가ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.일괄추가ToolStripMenuItem.Text = "일괄추가"
        'mnuSub
        Me.mnuSub.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.선택이동ToolStripMenuItem, Me.모두이동ToolStripMenuItem})
        Me.mnuSub.Name = "mnuSub"
        Me.mnuSub.Size = New System.Drawing.Size(123, 48)
        '선택이동ToolStripMenuItem
        Me.선택이동ToolStripMenuItem.Name = "선택이동ToolStripMenuItem"
        Me.선택이동ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.선택이동ToolStripMenuItem.Text = "선택이동"
        '모두이동ToolStripMenuItem
        Me.모두이동ToolStripMenuItem.Name = "모두이동ToolStripMenuItem"
        Me.모두이동ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.모두이동ToolStripMenuItem.Text = "모두이동"
        'frmCFAuth
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(182, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(777, 660)
        Me.Controls.Add(Me.pnlMain)
        Me.Controls.Add(Me.pnlTop)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(2500, 1500)
        Me.Name = "frmCFAuth"
        Me.Text = "공통서식 사용자권한 관리"
        CType(Me.pnlTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTop.ResumeLayout(False)
        CType(Me.pnlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMain.ResumeLayout(False)
        CType(Me.pnlRight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlRight.ResumeLayout(False)
        CType(Me.pnlR02, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlR02.ResumeLayout(False)
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlR01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlR01.ResumeLayout(False)
        CType(Me.tabList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabList.ResumeLayout(False)
        Me.TabControlPanel5.ResumeLayout(False)
        CType(Me.sprUserList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprUserList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel4.ResumeLayout(False)
        CType(Me.pnlLeft, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlLeft.ResumeLayout(False)
        CType(Me.tabUser, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabUser.ResumeLayout(False)
        Me.TabControlPanel1.ResumeLayout(False)
        CType(Me.sprSUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSUser_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSUser_Sheet2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel2.ResumeLayout(False)
        CType(Me.sprRUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprRUser_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel3.ResumeLayout(False)
        CType(Me.sprForms, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprForms_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BatchAddMenu.ResumeLayout(False)
        Me.mnuSub.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
