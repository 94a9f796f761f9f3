Partial Class MmseForm
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim CheckBoxCellType1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ImageCellType1 As FarPoint.Win.Spread.CellType.ImageCellType = New FarPoint.Win.Spread.CellType.ImageCellType()
        Me.pnlTop = New DevExpress.XtraEditors.PanelControl()
        Me.pnlT01 = New DevExpress.XtraEditors.PanelControl()
        Me.pnlT02 = New DevExpress.XtraEditors.PanelControl()
        Me.pnlTBar01 = New DevExpress.XtraEditors.PanelControl()
        Me.pnlT03 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.pnlTBar02 = New DevExpress.XtraEditors.PanelControl()
        Me.pnlT04 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl9 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl10 = New DevExpress.XtraEditors.PanelControl()
        Me.pnlTop5 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.chkEduLevel01 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkEduLevel02 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkEduLevel03 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkEduLevel04 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkEduLevel05 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkEduLevel06 = New DevExpress.XtraEditors.CheckEdit()
        Me.txtEduYear = New DevExpress.XtraEditors.TextEdit()
        Me.txtJob = New DevExpress.XtraEditors.TextEdit()
        Me.D2auto = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.D2YMD = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.sprMMSE2 = New FarPoint.Win.Spread.FpSpread()
        Me.sprMMSE2_Sheet1 = New FarPoint.Win.Spread.SheetView()
        CType(Me.pnlTop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlT01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlT02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlTBar01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlT03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlTBar02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlT04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlTop5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTop.SuspendLayout()
        Me.pnlT01.SuspendLayout()
        Me.pnlT02.SuspendLayout()
        Me.pnlTBar01.SuspendLayout()
        Me.pnlT03.SuspendLayout()
        Me.PanelControl5.SuspendLayout()
        Me.PanelControl6.SuspendLayout()
        Me.pnlTBar02.SuspendLayout()
        Me.pnlT04.SuspendLayout()
        Me.PanelControl9.SuspendLayout()
        Me.PanelControl10.SuspendLayout()
        Me.pnlTop5.SuspendLayout()
        CType(Me.chkEduLevel01.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEduLevel02.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEduLevel03.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEduLevel04.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEduLevel05.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEduLevel06.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEduYear.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtJob.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprMMSE2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprMMSE2_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlTop
        '
        Me.pnlTop.Controls.Add(Me.pnlTop5)
        Me.pnlTop.Controls.Add(Me.pnlT04)
        Me.pnlTop.Controls.Add(Me.pnlTBar02)
        Me.pnlTop.Controls.Add(Me.pnlT03)
        Me.pnlTop.Controls.Add(Me.pnlTBar01)
        Me.pnlTop.Controls.Add(Me.pnlT02)
        Me.pnlTop.Controls.Add(Me.pnlT01)
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(900, 34)
        Me.pnlTop.TabIndex = 1
        '
        'pnlT01
        '
        Me.pnlT01.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlT01.Controls.Add(Me.LabelControl1)
        Me.pnlT01.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlT01.Location = New System.Drawing.Point(2, 2)
        Me.pnlT01.Name = "pnlT01"
        Me.pnlT01.Size = New System.Drawing.Size(80, 30)
        Me.pnlT01.TabIndex = 0
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(10, 9)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(64, 14)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "교육 정도"
        '
        'pnlT02
        '
        Me.pnlT02.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlT02.Controls.Add(Me.chkEduLevel06)
        Me.pnlT02.Controls.Add(Me.chkEduLevel05)
        Me.pnlT02.Controls.Add(Me.chkEduLevel04)
        Me.pnlT02.Controls.Add(Me.chkEduLevel03)
        Me.pnlT02.Controls.Add(Me.chkEduLevel02)
        Me.pnlT02.Controls.Add(Me.chkEduLevel01)
        Me.pnlT02.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlT02.Location = New System.Drawing.Point(82, 2)
        Me.pnlT02.Name = "pnlT02"
        Me.pnlT02.Size = New System.Drawing.Size(470, 30)
        Me.pnlT02.TabIndex = 1
        '
        'chkEduLevel01
        '
        Me.chkEduLevel01.Location = New System.Drawing.Point(4, 5)
        Me.chkEduLevel01.Name = "chkEduLevel01"
        Me.chkEduLevel01.Properties.Caption = "무학(문맹)"
        Me.chkEduLevel01.Properties.RadioGroupIndex = 1
        Me.chkEduLevel01.Size = New System.Drawing.Size(75, 20)
        Me.chkEduLevel01.TabIndex = 0
        Me.chkEduLevel01.TabStop = False
        '
        'chkEduLevel02
        '
        Me.chkEduLevel02.Location = New System.Drawing.Point(81, 5)
        Me.chkEduLevel02.Name = "chkEduLevel02"
        Me.chkEduLevel02.Properties.Caption = "무학(비문맹)"
        Me.chkEduLevel02.Properties.RadioGroupIndex = 1
        Me.chkEduLevel02.Size = New System.Drawing.Size(75, 20)
        Me.chkEduLevel02.TabIndex = 1
        Me.chkEduLevel02.TabStop = False
        '
        'chkEduLevel03
        '
        Me.chkEduLevel03.Location = New System.Drawing.Point(158, 5)
        Me.chkEduLevel03.Name = "chkEduLevel03"
        Me.chkEduLevel03.Properties.Caption = "초등학교"
        Me.chkEduLevel03.Properties.RadioGroupIndex = 1
        Me.chkEduLevel03.Size = New System.Drawing.Size(75, 20)
        Me.chkEduLevel03.TabIndex = 2
        Me.chkEduLevel03.TabStop = False
        '
        'chkEduLevel04
        '
        Me.chkEduLevel04.Location = New System.Drawing.Point(235, 5)
        Me.chkEduLevel04.Name = "chkEduLevel04"
        Me.chkEduLevel04.Properties.Caption = "중학교"
        Me.chkEduLevel04.Properties.RadioGroupIndex = 1
        Me.chkEduLevel04.Size = New System.Drawing.Size(75, 20)
        Me.chkEduLevel04.TabIndex = 3
        Me.chkEduLevel04.TabStop = False
        '
        'chkEduLevel05
        '
        Me.chkEduLevel05.Location = New System.Drawing.Point(312, 5)
        Me.chkEduLevel05.Name = "chkEduLevel05"
        Me.chkEduLevel05.Properties.Caption = "고등학교"
        Me.chkEduLevel05.Properties.RadioGroupIndex = 1
        Me.chkEduLevel05.Size = New System.Drawing.Size(75, 20)
        Me.chkEduLevel05.TabIndex = 4
        Me.chkEduLevel05.TabStop = False
        '
        'chkEduLevel06
        '
        Me.chkEduLevel06.Location = New System.Drawing.Point(389, 5)
        Me.chkEduLevel06.Name = "chkEduLevel06"
        Me.chkEduLevel06.Properties.Caption = "대학 이상"
        Me.chkEduLevel06.Properties.RadioGroupIndex = 1
        Me.chkEduLevel06.Size = New System.Drawing.Size(75, 20)
        Me.chkEduLevel06.TabIndex = 5
        Me.chkEduLevel06.TabStop = False
        '
        'pnlTBar01
        '
        Me.pnlTBar01.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlTBar01.Location = New System.Drawing.Point(552, 2)
        Me.pnlTBar01.Name = "pnlTBar01"
        Me.pnlTBar01.Size = New System.Drawing.Size(2, 30)
        Me.pnlTBar01.TabIndex = 2
        '
        'pnlT03
        '
        Me.pnlT03.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlT03.Controls.Add(Me.PanelControl6)
        Me.pnlT03.Controls.Add(Me.PanelControl5)
        Me.pnlT03.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlT03.Location = New System.Drawing.Point(554, 2)
        Me.pnlT03.Name = "pnlT03"
        Me.pnlT03.Size = New System.Drawing.Size(150, 30)
        Me.pnlT03.TabIndex = 3
        '
        'PanelControl5
        '
        Me.PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl5.Controls.Add(Me.LabelControl2)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl5.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(70, 30)
        Me.PanelControl5.TabIndex = 0
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(8, 9)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(64, 14)
        Me.LabelControl2.TabIndex = 0
        Me.LabelControl2.Text = "교육 연수"
        '
        'PanelControl6
        '
        Me.PanelControl6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl6.Controls.Add(Me.LabelControl3)
        Me.PanelControl6.Controls.Add(Me.txtEduYear)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl6.Location = New System.Drawing.Point(70, 0)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(80, 30)
        Me.PanelControl6.TabIndex = 1
        '
        'txtEduYear
        '
        Me.txtEduYear.Location = New System.Drawing.Point(4, 5)
        Me.txtEduYear.Name = "txtEduYear"
        Me.txtEduYear.Size = New System.Drawing.Size(45, 20)
        Me.txtEduYear.TabIndex = 0
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(54, 9)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(16, 14)
        Me.LabelControl3.TabIndex = 1
        Me.LabelControl3.Text = "년"
        '
        'pnlTBar02
        '
        Me.pnlTBar02.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlTBar02.Location = New System.Drawing.Point(704, 2)
        Me.pnlTBar02.Name = "pnlTBar02"
        Me.pnlTBar02.Size = New System.Drawing.Size(2, 30)
        Me.pnlTBar02.TabIndex = 4
        '
        'pnlT04
        '
        Me.pnlT04.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlT04.Controls.Add(Me.PanelControl10)
        Me.pnlT04.Controls.Add(Me.PanelControl9)
        Me.pnlT04.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlT04.Location = New System.Drawing.Point(706, 2)
        Me.pnlT04.Name = "pnlT04"
        Me.pnlT04.Size = New System.Drawing.Size(190, 30)
        Me.pnlT04.TabIndex = 5
        '
        'PanelControl9
        '
        Me.PanelControl9.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl9.Controls.Add(Me.LabelControl4)
        Me.PanelControl9.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl9.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl9.Name = "PanelControl9"
        Me.PanelControl9.Size = New System.Drawing.Size(45, 30)
        Me.PanelControl9.TabIndex = 0
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(8, 9)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(28, 14)
        Me.LabelControl4.TabIndex = 0
        Me.LabelControl4.Text = "직업"
        '
        'PanelControl10
        '
        Me.PanelControl10.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl10.Controls.Add(Me.txtJob)
        Me.PanelControl10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl10.Location = New System.Drawing.Point(45, 0)
        Me.PanelControl10.Name = "PanelControl10"
        Me.PanelControl10.Size = New System.Drawing.Size(145, 30)
        Me.PanelControl10.TabIndex = 1
        '
        'txtJob
        '
        Me.txtJob.Location = New System.Drawing.Point(4, 5)
        Me.txtJob.Name = "txtJob"
        Me.txtJob.Size = New System.Drawing.Size(135, 20)
        Me.txtJob.TabIndex = 0
        '
        'pnlTop5
        '
        Me.pnlTop5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlTop5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlTop5.Location = New System.Drawing.Point(896, 2)
        Me.pnlTop5.Name = "pnlTop5"
        Me.pnlTop5.Size = New System.Drawing.Size(2, 30)
        Me.pnlTop5.TabIndex = 6
        '
        'D2auto
        '
        Me.D2auto.Location = New System.Drawing.Point(116, 850)
        Me.D2auto.Name = "D2auto"
        Me.D2auto.Size = New System.Drawing.Size(100, 21)
        Me.D2auto.TabIndex = 3
        Me.D2auto.Visible = False
        '
        'D2YMD
        '
        Me.D2YMD.Location = New System.Drawing.Point(10, 850)
        Me.D2YMD.Name = "D2YMD"
        Me.D2YMD.Size = New System.Drawing.Size(100, 21)
        Me.D2YMD.TabIndex = 2
        Me.D2YMD.Visible = False
        '
        'sprMMSE2
        '
        Me.sprMMSE2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprMMSE2.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.sprMMSE2.Location = New System.Drawing.Point(0, 34)
        Me.sprMMSE2.Name = "sprMMSE2"
        Me.sprMMSE2.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprMMSE2_Sheet1})
        Me.sprMMSE2.Size = New System.Drawing.Size(900, 846)
        Me.sprMMSE2.TabIndex = 0
        Me.sprMMSE2.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        '
        'sprMMSE2_Sheet1
        '
        Me.sprMMSE2_Sheet1.Reset()
        Me.sprMMSE2_Sheet1.SheetName = "Sheet1"
        Me.sprMMSE2_Sheet1.ColumnCount = 11
        Me.sprMMSE2_Sheet1.RowCount = 33
        TextCellType1.Multiline = True
        CType(TextCellType1, FarPoint.Win.Spread.CellType.EditBaseCellType).WordWrap = True
        TextCellType2.Multiline = True
        CType(TextCellType2, FarPoint.Win.Spread.CellType.EditBaseCellType).WordWrap = True
        ImageCellType1.Style = FarPoint.Win.RenderStyle.Stretch
        ImageCellType1.TransparencyColor = System.Drawing.Color.Empty
        ImageCellType1.TransparencyTolerance = 0
        Me.sprMMSE2_Sheet1.Cells.Get(0, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprMMSE2_Sheet1.Cells.Get(0, 0).ColumnSpan = 3
        Me.sprMMSE2_Sheet1.Cells.Get(0, 0).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sprMMSE2_Sheet1.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(0, 0).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(0, 0).Value = "항목"
        Me.sprMMSE2_Sheet1.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(0, 3).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprMMSE2_Sheet1.Cells.Get(0, 3).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sprMMSE2_Sheet1.Cells.Get(0, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(0, 3).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(0, 3).Value = "반응"
        Me.sprMMSE2_Sheet1.Cells.Get(0, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(0, 4).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprMMSE2_Sheet1.Cells.Get(0, 4).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sprMMSE2_Sheet1.Cells.Get(0, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(0, 4).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(0, 4).Value = "0점"
        Me.sprMMSE2_Sheet1.Cells.Get(0, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(0, 5).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprMMSE2_Sheet1.Cells.Get(0, 5).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sprMMSE2_Sheet1.Cells.Get(0, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(0, 5).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(0, 5).Value = "1점"
        Me.sprMMSE2_Sheet1.Cells.Get(0, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(0, 6).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprMMSE2_Sheet1.Cells.Get(0, 6).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sprMMSE2_Sheet1.Cells.Get(0, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(0, 6).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(0, 6).Value = "2점"
        Me.sprMMSE2_Sheet1.Cells.Get(0, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(0, 7).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprMMSE2_Sheet1.Cells.Get(0, 7).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sprMMSE2_Sheet1.Cells.Get(0, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(0, 7).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(0, 7).Value = "3점"
        Me.sprMMSE2_Sheet1.Cells.Get(0, 7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(0, 8).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprMMSE2_Sheet1.Cells.Get(0, 8).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sprMMSE2_Sheet1.Cells.Get(0, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(0, 8).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(0, 8).Tag = "과거력1"
        Me.sprMMSE2_Sheet1.Cells.Get(0, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(0, 9).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprMMSE2_Sheet1.Cells.Get(0, 9).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sprMMSE2_Sheet1.Cells.Get(0, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(0, 9).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(0, 9).Tag = "과거력2"
        Me.sprMMSE2_Sheet1.Cells.Get(0, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(0, 10).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprMMSE2_Sheet1.Cells.Get(0, 10).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sprMMSE2_Sheet1.Cells.Get(0, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(0, 10).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(0, 10).Tag = "과거력3"
        Me.sprMMSE2_Sheet1.Cells.Get(0, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(1, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.sprMMSE2_Sheet1.Cells.Get(1, 0).CellType = TextCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(1, 0).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sprMMSE2_Sheet1.Cells.Get(1, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(1, 0).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(1, 0).RowSpan = 3
        Me.sprMMSE2_Sheet1.Cells.Get(1, 0).Tag = "D2_0"
        Me.sprMMSE2_Sheet1.Cells.Get(1, 0).Value = "기억" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "등록"
        Me.sprMMSE2_Sheet1.Cells.Get(1, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(1, 1).CellType = TextCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(1, 1).ColumnSpan = 2
        Me.sprMMSE2_Sheet1.Cells.Get(1, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMMSE2_Sheet1.Cells.Get(1, 1).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(1, 1).Tag = "D2_7"
        Me.sprMMSE2_Sheet1.Cells.Get(1, 1).Value = "기차"
        Me.sprMMSE2_Sheet1.Cells.Get(1, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(1, 3).CellType = TextCellType2
        Me.sprMMSE2_Sheet1.Cells.Get(1, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMMSE2_Sheet1.Cells.Get(1, 3).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(1, 3).Tag = "기억등록A반응"
        Me.sprMMSE2_Sheet1.Cells.Get(1, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(1, 4).CellType = CheckBoxCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(1, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(1, 4).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(1, 4).Tag = "기억등록A0"
        Me.sprMMSE2_Sheet1.Cells.Get(1, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(1, 5).CellType = CheckBoxCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(1, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(1, 5).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(1, 5).Tag = "기억등록A1"
        Me.sprMMSE2_Sheet1.Cells.Get(1, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(1, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(1, 6).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(1, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(1, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(1, 7).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(1, 7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(1, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(1, 8).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(1, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(1, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(1, 9).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(1, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(1, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(1, 10).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(1, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(2, 1).CellType = TextCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(2, 1).ColumnSpan = 2
        Me.sprMMSE2_Sheet1.Cells.Get(2, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMMSE2_Sheet1.Cells.Get(2, 1).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(2, 1).Tag = "D2_8"
        Me.sprMMSE2_Sheet1.Cells.Get(2, 1).Value = "사과"
        Me.sprMMSE2_Sheet1.Cells.Get(2, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(2, 3).CellType = TextCellType2
        Me.sprMMSE2_Sheet1.Cells.Get(2, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMMSE2_Sheet1.Cells.Get(2, 3).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(2, 3).Tag = "기억등록B반응"
        Me.sprMMSE2_Sheet1.Cells.Get(2, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(2, 4).CellType = CheckBoxCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(2, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(2, 4).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(2, 4).Tag = "기억등록B0"
        Me.sprMMSE2_Sheet1.Cells.Get(2, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(2, 5).CellType = CheckBoxCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(2, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(2, 5).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(2, 5).Tag = "기억등록B1"
        Me.sprMMSE2_Sheet1.Cells.Get(2, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(2, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(2, 6).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(2, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(2, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(2, 7).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(2, 7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(2, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(2, 8).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(2, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(2, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(2, 9).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(2, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(2, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(2, 10).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(2, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(3, 1).CellType = TextCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(3, 1).ColumnSpan = 2
        Me.sprMMSE2_Sheet1.Cells.Get(3, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMMSE2_Sheet1.Cells.Get(3, 1).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(3, 1).Tag = "D2_9"
        Me.sprMMSE2_Sheet1.Cells.Get(3, 1).Value = "은행나무"
        Me.sprMMSE2_Sheet1.Cells.Get(3, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(3, 3).CellType = TextCellType2
        Me.sprMMSE2_Sheet1.Cells.Get(3, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMMSE2_Sheet1.Cells.Get(3, 3).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(3, 3).Tag = "기억등록C반응"
        Me.sprMMSE2_Sheet1.Cells.Get(3, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(3, 4).CellType = CheckBoxCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(3, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(3, 4).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(3, 4).Tag = "기억등록C0"
        Me.sprMMSE2_Sheet1.Cells.Get(3, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(3, 5).CellType = CheckBoxCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(3, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(3, 5).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(3, 5).Tag = "기억등록C1"
        Me.sprMMSE2_Sheet1.Cells.Get(3, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(3, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(3, 6).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(3, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(3, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(3, 7).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(3, 7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(3, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(3, 8).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(3, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(3, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(3, 9).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(3, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(3, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(3, 10).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(3, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(4, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.sprMMSE2_Sheet1.Cells.Get(4, 0).CellType = TextCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(4, 0).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sprMMSE2_Sheet1.Cells.Get(4, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(4, 0).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(4, 0).RowSpan = 5
        Me.sprMMSE2_Sheet1.Cells.Get(4, 0).Tag = "D2_1"
        Me.sprMMSE2_Sheet1.Cells.Get(4, 0).Value = "시간" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "지남력"
        Me.sprMMSE2_Sheet1.Cells.Get(4, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(4, 1).CellType = TextCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(4, 1).ColumnSpan = 2
        Me.sprMMSE2_Sheet1.Cells.Get(4, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMMSE2_Sheet1.Cells.Get(4, 1).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(4, 1).Tag = "D2_10"
        Me.sprMMSE2_Sheet1.Cells.Get(4, 1).Value = "년"
        Me.sprMMSE2_Sheet1.Cells.Get(4, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(4, 3).CellType = TextCellType2
        Me.sprMMSE2_Sheet1.Cells.Get(4, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMMSE2_Sheet1.Cells.Get(4, 3).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(4, 3).Tag = "시간지남력A반응"
        Me.sprMMSE2_Sheet1.Cells.Get(4, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(4, 4).CellType = CheckBoxCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(4, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(4, 4).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(4, 4).Tag = "시간지남력A0"
        Me.sprMMSE2_Sheet1.Cells.Get(4, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(4, 5).CellType = CheckBoxCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(4, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(4, 5).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(4, 5).Tag = "시간지남력A1"
        Me.sprMMSE2_Sheet1.Cells.Get(4, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(4, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(4, 6).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(4, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(4, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(4, 7).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(4, 7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(4, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(4, 8).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(4, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(4, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(4, 9).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(4, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(4, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(4, 10).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(4, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(5, 1).CellType = TextCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(5, 1).ColumnSpan = 2
        Me.sprMMSE2_Sheet1.Cells.Get(5, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMMSE2_Sheet1.Cells.Get(5, 1).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(5, 1).Tag = "D2_11"
        Me.sprMMSE2_Sheet1.Cells.Get(5, 1).Value = "월"
        Me.sprMMSE2_Sheet1.Cells.Get(5, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(5, 3).CellType = TextCellType2
        Me.sprMMSE2_Sheet1.Cells.Get(5, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMMSE2_Sheet1.Cells.Get(5, 3).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(5, 3).Tag = "시간지남력B반응"
        Me.sprMMSE2_Sheet1.Cells.Get(5, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(5, 4).CellType = CheckBoxCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(5, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(5, 4).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(5, 4).Tag = "시간지남력B0"
        Me.sprMMSE2_Sheet1.Cells.Get(5, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(5, 5).CellType = CheckBoxCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(5, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(5, 5).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(5, 5).Tag = "시간지남력B1"
        Me.sprMMSE2_Sheet1.Cells.Get(5, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(5, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(5, 6).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(5, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(5, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(5, 7).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(5, 7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(5, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(5, 8).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(5, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(5, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(5, 9).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(5, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(5, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(5, 10).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(5, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(6, 1).CellType = TextCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(6, 1).ColumnSpan = 2
        Me.sprMMSE2_Sheet1.Cells.Get(6, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMMSE2_Sheet1.Cells.Get(6, 1).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(6, 1).Tag = "D2_12"
        Me.sprMMSE2_Sheet1.Cells.Get(6, 1).Value = "일"
        Me.sprMMSE2_Sheet1.Cells.Get(6, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(6, 3).CellType = TextCellType2
        Me.sprMMSE2_Sheet1.Cells.Get(6, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMMSE2_Sheet1.Cells.Get(6, 3).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(6, 3).Tag = "시간지남력C반응"
        Me.sprMMSE2_Sheet1.Cells.Get(6, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(6, 4).CellType = CheckBoxCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(6, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(6, 4).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(6, 4).Tag = "시간지남력C0"
        Me.sprMMSE2_Sheet1.Cells.Get(6, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(6, 5).CellType = CheckBoxCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(6, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(6, 5).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(6, 5).Tag = "시간지남력C1"
        Me.sprMMSE2_Sheet1.Cells.Get(6, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(6, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(6, 6).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(6, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(6, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(6, 7).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(6, 7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(6, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(6, 8).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(6, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(6, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(6, 9).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(6, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(6, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(6, 10).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(6, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(7, 1).CellType = TextCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(7, 1).ColumnSpan = 2
        Me.sprMMSE2_Sheet1.Cells.Get(7, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMMSE2_Sheet1.Cells.Get(7, 1).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(7, 1).Tag = "D2_13"
        Me.sprMMSE2_Sheet1.Cells.Get(7, 1).Value = "요일"
        Me.sprMMSE2_Sheet1.Cells.Get(7, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(7, 3).CellType = TextCellType2
        Me.sprMMSE2_Sheet1.Cells.Get(7, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMMSE2_Sheet1.Cells.Get(7, 3).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(7, 3).Tag = "시간지남력D반응"
        Me.sprMMSE2_Sheet1.Cells.Get(7, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(7, 4).CellType = CheckBoxCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(7, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(7, 4).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(7, 4).Tag = "시간지남력D0"
        Me.sprMMSE2_Sheet1.Cells.Get(7, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(7, 5).CellType = CheckBoxCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(7, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(7, 5).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(7, 5).Tag = "시간지남력D1"
        Me.sprMMSE2_Sheet1.Cells.Get(7, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(7, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(7, 6).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(7, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(7, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(7, 7).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(7, 7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(7, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(7, 8).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(7, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(7, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(7, 9).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(7, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(7, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(7, 10).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(7, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(8, 1).CellType = TextCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(8, 1).ColumnSpan = 2
        Me.sprMMSE2_Sheet1.Cells.Get(8, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMMSE2_Sheet1.Cells.Get(8, 1).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(8, 1).Tag = "D2_14"
        Me.sprMMSE2_Sheet1.Cells.Get(8, 1).Value = "계절"
        Me.sprMMSE2_Sheet1.Cells.Get(8, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(8, 3).CellType = TextCellType2
        Me.sprMMSE2_Sheet1.Cells.Get(8, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMMSE2_Sheet1.Cells.Get(8, 3).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(8, 3).Tag = "시간지남력E반응"
        Me.sprMMSE2_Sheet1.Cells.Get(8, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(8, 4).CellType = CheckBoxCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(8, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(8, 4).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(8, 4).Tag = "시간지남력E0"
        Me.sprMMSE2_Sheet1.Cells.Get(8, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(8, 5).CellType = CheckBoxCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(8, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(8, 5).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(8, 5).Tag = "시간지남력E1"
        Me.sprMMSE2_Sheet1.Cells.Get(8, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(8, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(8, 6).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(8, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(8, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(8, 7).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(8, 7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(8, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(8, 8).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(8, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(8, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(8, 9).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(8, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(8, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(8, 10).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(8, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(9, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.sprMMSE2_Sheet1.Cells.Get(9, 0).CellType = TextCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(9, 0).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sprMMSE2_Sheet1.Cells.Get(9, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(9, 0).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(9, 0).RowSpan = 5
        Me.sprMMSE2_Sheet1.Cells.Get(9, 0).Tag = "D2_2"
        Me.sprMMSE2_Sheet1.Cells.Get(9, 0).Value = "장소" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "지남력"
        Me.sprMMSE2_Sheet1.Cells.Get(9, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(9, 1).CellType = TextCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(9, 1).ColumnSpan = 2
        Me.sprMMSE2_Sheet1.Cells.Get(9, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMMSE2_Sheet1.Cells.Get(9, 1).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(9, 1).Tag = "D2_15"
        Me.sprMMSE2_Sheet1.Cells.Get(9, 1).Value = "나라"
        Me.sprMMSE2_Sheet1.Cells.Get(9, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(9, 3).CellType = TextCellType2
        Me.sprMMSE2_Sheet1.Cells.Get(9, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMMSE2_Sheet1.Cells.Get(9, 3).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(9, 3).Tag = "장소지남력A반응"
        Me.sprMMSE2_Sheet1.Cells.Get(9, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(9, 4).CellType = CheckBoxCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(9, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(9, 4).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(9, 4).Tag = "장소지남력A0"
        Me.sprMMSE2_Sheet1.Cells.Get(9, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(9, 5).CellType = CheckBoxCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(9, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(9, 5).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(9, 5).Tag = "장소지남력A1"
        Me.sprMMSE2_Sheet1.Cells.Get(9, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(9, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(9, 6).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(9, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(9, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(9, 7).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(9, 7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(9, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(9, 8).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(9, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(9, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(9, 9).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(9, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(9, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(9, 10).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(9, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(10, 1).CellType = TextCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(10, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMMSE2_Sheet1.Cells.Get(10, 1).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(10, 1).Tag = "D2_16"
        Me.sprMMSE2_Sheet1.Cells.Get(10, 1).Value = "시 / 도"
        Me.sprMMSE2_Sheet1.Cells.Get(10, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(10, 2).CellType = TextCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(10, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMMSE2_Sheet1.Cells.Get(10, 2).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(10, 2).Tag = "D2_17"
        Me.sprMMSE2_Sheet1.Cells.Get(10, 2).Value = "특별시(광역시) / 동"
        Me.sprMMSE2_Sheet1.Cells.Get(10, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(10, 3).CellType = TextCellType2
        Me.sprMMSE2_Sheet1.Cells.Get(10, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMMSE2_Sheet1.Cells.Get(10, 3).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(10, 3).Tag = "장소지남력B반응"
        Me.sprMMSE2_Sheet1.Cells.Get(10, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(10, 4).CellType = CheckBoxCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(10, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(10, 4).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(10, 4).Tag = "장소지남력B0"
        Me.sprMMSE2_Sheet1.Cells.Get(10, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(10, 5).CellType = CheckBoxCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(10, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(10, 5).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(10, 5).Tag = "장소지남력B1"
        Me.sprMMSE2_Sheet1.Cells.Get(10, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(10, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(10, 6).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(10, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(10, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(10, 7).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(10, 7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(10, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(10, 8).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(10, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(10, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(10, 9).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(10, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(10, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(10, 10).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(10, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(11, 1).CellType = TextCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(11, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMMSE2_Sheet1.Cells.Get(11, 1).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(11, 1).Tag = "D2_18"
        Me.sprMMSE2_Sheet1.Cells.Get(11, 1).Value = "무엇하는 곳"
        Me.sprMMSE2_Sheet1.Cells.Get(11, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(11, 2).CellType = TextCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(11, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMMSE2_Sheet1.Cells.Get(11, 2).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(11, 2).Tag = "D2_19"
        Me.sprMMSE2_Sheet1.Cells.Get(11, 2).Value = "구 / 시 · 군"
        Me.sprMMSE2_Sheet1.Cells.Get(11, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(11, 3).CellType = TextCellType2
        Me.sprMMSE2_Sheet1.Cells.Get(11, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMMSE2_Sheet1.Cells.Get(11, 3).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(11, 3).Tag = "장소지남력C반응"
        Me.sprMMSE2_Sheet1.Cells.Get(11, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(11, 4).CellType = CheckBoxCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(11, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(11, 4).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(11, 4).Tag = "장소지남력C0"
        Me.sprMMSE2_Sheet1.Cells.Get(11, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(11, 5).CellType = CheckBoxCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(11, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(11, 5).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(11, 5).Tag = "장소지남력C1"
        Me.sprMMSE2_Sheet1.Cells.Get(11, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(11, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(11, 6).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(11, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(11, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(11, 7).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(11, 7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(11, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(11, 8).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(11, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(11, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(11, 9).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(11, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(11, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(11, 10).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(11, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(12, 1).CellType = TextCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(12, 1).ColumnSpan = 2
        Me.sprMMSE2_Sheet1.Cells.Get(12, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMMSE2_Sheet1.Cells.Get(12, 1).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(12, 1).Tag = "D2_20"
        Me.sprMMSE2_Sheet1.Cells.Get(12, 1).Value = "현재 장소명"
        Me.sprMMSE2_Sheet1.Cells.Get(12, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(12, 3).CellType = TextCellType2
        Me.sprMMSE2_Sheet1.Cells.Get(12, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMMSE2_Sheet1.Cells.Get(12, 3).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(12, 3).Tag = "장소지남력D반응"
        Me.sprMMSE2_Sheet1.Cells.Get(12, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(12, 4).CellType = CheckBoxCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(12, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(12, 4).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(12, 4).Tag = "장소지남력D0"
        Me.sprMMSE2_Sheet1.Cells.Get(12, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(12, 5).CellType = CheckBoxCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(12, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(12, 5).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(12, 5).Tag = "장소지남력D1"
        Me.sprMMSE2_Sheet1.Cells.Get(12, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(12, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(12, 6).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(12, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(12, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(12, 7).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(12, 7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(12, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(12, 8).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(12, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(12, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(12, 9).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(12, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(12, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(12, 10).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(12, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(13, 1).CellType = TextCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(13, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMMSE2_Sheet1.Cells.Get(13, 1).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(13, 1).Tag = "D2_21"
        Me.sprMMSE2_Sheet1.Cells.Get(13, 1).Value = "몇 층"
        Me.sprMMSE2_Sheet1.Cells.Get(13, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(13, 2).CellType = TextCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(13, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMMSE2_Sheet1.Cells.Get(13, 2).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(13, 2).Tag = "D2_22"
        Me.sprMMSE2_Sheet1.Cells.Get(13, 2).Value = "동(도로명) / 읍 · 면"
        Me.sprMMSE2_Sheet1.Cells.Get(13, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(13, 3).CellType = TextCellType2
        Me.sprMMSE2_Sheet1.Cells.Get(13, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMMSE2_Sheet1.Cells.Get(13, 3).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(13, 3).Tag = "장소지남력E반응"
        Me.sprMMSE2_Sheet1.Cells.Get(13, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(13, 4).CellType = CheckBoxCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(13, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(13, 4).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(13, 4).Tag = "장소지남력E0"
        Me.sprMMSE2_Sheet1.Cells.Get(13, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(13, 5).CellType = CheckBoxCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(13, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(13, 5).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(13, 5).Tag = "장소지남력E1"
        Me.sprMMSE2_Sheet1.Cells.Get(13, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(13, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(13, 6).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(13, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(13, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(13, 7).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(13, 7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(13, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(13, 8).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(13, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(13, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(13, 9).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(13, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(13, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(13, 10).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(13, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(14, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.sprMMSE2_Sheet1.Cells.Get(14, 0).CellType = TextCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(14, 0).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sprMMSE2_Sheet1.Cells.Get(14, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(14, 0).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(14, 0).RowSpan = 3
        Me.sprMMSE2_Sheet1.Cells.Get(14, 0).Tag = "D2_3"
        Me.sprMMSE2_Sheet1.Cells.Get(14, 0).Value = "기억" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "회상"
        Me.sprMMSE2_Sheet1.Cells.Get(14, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(14, 1).CellType = TextCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(14, 1).ColumnSpan = 2
        Me.sprMMSE2_Sheet1.Cells.Get(14, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMMSE2_Sheet1.Cells.Get(14, 1).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(14, 1).Tag = "D2_23"
        Me.sprMMSE2_Sheet1.Cells.Get(14, 1).Value = "기차"
        Me.sprMMSE2_Sheet1.Cells.Get(14, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(14, 3).CellType = TextCellType2
        Me.sprMMSE2_Sheet1.Cells.Get(14, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMMSE2_Sheet1.Cells.Get(14, 3).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(14, 3).Tag = "기억회상A반응"
        Me.sprMMSE2_Sheet1.Cells.Get(14, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(14, 4).CellType = CheckBoxCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(14, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(14, 4).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(14, 4).Tag = "기억회상A0"
        Me.sprMMSE2_Sheet1.Cells.Get(14, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(14, 5).CellType = CheckBoxCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(14, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(14, 5).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(14, 5).Tag = "기억회상A1"
        Me.sprMMSE2_Sheet1.Cells.Get(14, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(14, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(14, 6).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(14, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(14, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(14, 7).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(14, 7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(14, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(14, 8).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(14, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(14, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(14, 9).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(14, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(14, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(14, 10).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(14, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(15, 1).CellType = TextCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(15, 1).ColumnSpan = 2
        Me.sprMMSE2_Sheet1.Cells.Get(15, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMMSE2_Sheet1.Cells.Get(15, 1).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(15, 1).Tag = "D2_24"
        Me.sprMMSE2_Sheet1.Cells.Get(15, 1).Value = "사과"
        Me.sprMMSE2_Sheet1.Cells.Get(15, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(15, 3).CellType = TextCellType2
        Me.sprMMSE2_Sheet1.Cells.Get(15, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMMSE2_Sheet1.Cells.Get(15, 3).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(15, 3).Tag = "기억회상B반응"
        Me.sprMMSE2_Sheet1.Cells.Get(15, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(15, 4).CellType = CheckBoxCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(15, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(15, 4).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(15, 4).Tag = "기억회상B0"
        Me.sprMMSE2_Sheet1.Cells.Get(15, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(15, 5).CellType = CheckBoxCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(15, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(15, 5).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(15, 5).Tag = "기억회상B1"
        Me.sprMMSE2_Sheet1.Cells.Get(15, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(15, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(15, 6).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(15, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(15, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(15, 7).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(15, 7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(15, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(15, 8).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(15, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(15, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(15, 9).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(15, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(15, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(15, 10).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(15, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(16, 1).CellType = TextCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(16, 1).ColumnSpan = 2
        Me.sprMMSE2_Sheet1.Cells.Get(16, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMMSE2_Sheet1.Cells.Get(16, 1).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(16, 1).Tag = "D2_25"
        Me.sprMMSE2_Sheet1.Cells.Get(16, 1).Value = "은행나무"
        Me.sprMMSE2_Sheet1.Cells.Get(16, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(16, 3).CellType = TextCellType2
        Me.sprMMSE2_Sheet1.Cells.Get(16, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMMSE2_Sheet1.Cells.Get(16, 3).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(16, 3).Tag = "기억회상C반응"
        Me.sprMMSE2_Sheet1.Cells.Get(16, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(16, 4).CellType = CheckBoxCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(16, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(16, 4).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(16, 4).Tag = "기억회상C0"
        Me.sprMMSE2_Sheet1.Cells.Get(16, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(16, 5).CellType = CheckBoxCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(16, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(16, 5).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(16, 5).Tag = "기억회상C1"
        Me.sprMMSE2_Sheet1.Cells.Get(16, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(16, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(16, 6).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(16, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(16, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(16, 7).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(16, 7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(16, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(16, 8).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(16, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(16, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(16, 9).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(16, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(16, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(16, 10).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(16, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(17, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.sprMMSE2_Sheet1.Cells.Get(17, 0).CellType = TextCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(17, 0).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sprMMSE2_Sheet1.Cells.Get(17, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(17, 0).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(17, 0).RowSpan = 5
        Me.sprMMSE2_Sheet1.Cells.Get(17, 0).Tag = "D2_4"
        Me.sprMMSE2_Sheet1.Cells.Get(17, 0).Value = "주의집중" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " 및 계산"
        Me.sprMMSE2_Sheet1.Cells.Get(17, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(17, 1).CellType = TextCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(17, 1).ColumnSpan = 2
        Me.sprMMSE2_Sheet1.Cells.Get(17, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMMSE2_Sheet1.Cells.Get(17, 1).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(17, 1).Tag = "D2_26"
        Me.sprMMSE2_Sheet1.Cells.Get(17, 1).Value = "100 - 7"
        Me.sprMMSE2_Sheet1.Cells.Get(17, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(17, 3).CellType = TextCellType2
        Me.sprMMSE2_Sheet1.Cells.Get(17, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMMSE2_Sheet1.Cells.Get(17, 3).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(17, 3).Tag = "주의집중A반응"
        Me.sprMMSE2_Sheet1.Cells.Get(17, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(17, 4).CellType = CheckBoxCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(17, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(17, 4).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(17, 4).Tag = "주의집중A0"
        Me.sprMMSE2_Sheet1.Cells.Get(17, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(17, 5).CellType = CheckBoxCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(17, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(17, 5).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(17, 5).Tag = "주의집중A1"
        Me.sprMMSE2_Sheet1.Cells.Get(17, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(17, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(17, 6).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(17, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(17, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(17, 7).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(17, 7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(17, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(17, 8).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(17, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(17, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(17, 9).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(17, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(17, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(17, 10).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(17, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(18, 1).CellType = TextCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(18, 1).ColumnSpan = 2
        Me.sprMMSE2_Sheet1.Cells.Get(18, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMMSE2_Sheet1.Cells.Get(18, 1).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(18, 1).Tag = "D2_27"
        Me.sprMMSE2_Sheet1.Cells.Get(18, 1).Value = "- 7"
        Me.sprMMSE2_Sheet1.Cells.Get(18, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(18, 3).CellType = TextCellType2
        Me.sprMMSE2_Sheet1.Cells.Get(18, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMMSE2_Sheet1.Cells.Get(18, 3).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(18, 3).Tag = "주의집중B반응"
        Me.sprMMSE2_Sheet1.Cells.Get(18, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(18, 4).CellType = CheckBoxCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(18, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(18, 4).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(18, 4).Tag = "주의집중B0"
        Me.sprMMSE2_Sheet1.Cells.Get(18, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(18, 5).CellType = CheckBoxCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(18, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(18, 5).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(18, 5).Tag = "주의집중B1"
        Me.sprMMSE2_Sheet1.Cells.Get(18, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(18, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(18, 6).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(18, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(18, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(18, 7).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(18, 7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(18, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(18, 8).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(18, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(18, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(18, 9).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(18, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(18, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(18, 10).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(18, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(19, 1).CellType = TextCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(19, 1).ColumnSpan = 2
        Me.sprMMSE2_Sheet1.Cells.Get(19, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMMSE2_Sheet1.Cells.Get(19, 1).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(19, 1).Tag = "D2_28"
        Me.sprMMSE2_Sheet1.Cells.Get(19, 1).Value = "- 7"
        Me.sprMMSE2_Sheet1.Cells.Get(19, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(19, 3).CellType = TextCellType2
        Me.sprMMSE2_Sheet1.Cells.Get(19, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMMSE2_Sheet1.Cells.Get(19, 3).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(19, 3).Tag = "주의집중C반응"
        Me.sprMMSE2_Sheet1.Cells.Get(19, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(19, 4).CellType = CheckBoxCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(19, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(19, 4).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(19, 4).Tag = "주의집중C0"
        Me.sprMMSE2_Sheet1.Cells.Get(19, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(19, 5).CellType = CheckBoxCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(19, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(19, 5).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(19, 5).Tag = "주의집중C1"
        Me.sprMMSE2_Sheet1.Cells.Get(19, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(19, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(19, 6).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(19, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(19, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(19, 7).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(19, 7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(19, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(19, 8).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(19, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(19, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(19, 9).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(19, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(19, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(19, 10).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(19, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(20, 1).CellType = TextCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(20, 1).ColumnSpan = 2
        Me.sprMMSE2_Sheet1.Cells.Get(20, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMMSE2_Sheet1.Cells.Get(20, 1).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(20, 1).Tag = "D2_29"
        Me.sprMMSE2_Sheet1.Cells.Get(20, 1).Value = "- 7"
        Me.sprMMSE2_Sheet1.Cells.Get(20, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(20, 3).CellType = TextCellType2
        Me.sprMMSE2_Sheet1.Cells.Get(20, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMMSE2_Sheet1.Cells.Get(20, 3).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(20, 3).Tag = "주의집중D반응"
        Me.sprMMSE2_Sheet1.Cells.Get(20, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(20, 4).CellType = CheckBoxCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(20, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(20, 4).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(20, 4).Tag = "주의집중D0"
        Me.sprMMSE2_Sheet1.Cells.Get(20, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(20, 5).CellType = CheckBoxCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(20, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(20, 5).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(20, 5).Tag = "주의집중D1"
        Me.sprMMSE2_Sheet1.Cells.Get(20, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(20, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(20, 6).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(20, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(20, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(20, 7).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(20, 7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(20, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(20, 8).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(20, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(20, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(20, 9).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(20, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(20, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(20, 10).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(20, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(21, 1).CellType = TextCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(21, 1).ColumnSpan = 2
        Me.sprMMSE2_Sheet1.Cells.Get(21, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMMSE2_Sheet1.Cells.Get(21, 1).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(21, 1).Tag = "D2_30"
        Me.sprMMSE2_Sheet1.Cells.Get(21, 1).Value = "- 7"
        Me.sprMMSE2_Sheet1.Cells.Get(21, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(21, 3).CellType = TextCellType2
        Me.sprMMSE2_Sheet1.Cells.Get(21, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMMSE2_Sheet1.Cells.Get(21, 3).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(21, 3).Tag = "주의집중E반응"
        Me.sprMMSE2_Sheet1.Cells.Get(21, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(21, 4).CellType = CheckBoxCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(21, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(21, 4).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(21, 4).Tag = "주의집중E0"
        Me.sprMMSE2_Sheet1.Cells.Get(21, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(21, 5).CellType = CheckBoxCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(21, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(21, 5).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(21, 5).Tag = "주의집중E1"
        Me.sprMMSE2_Sheet1.Cells.Get(21, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(21, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(21, 6).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(21, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(21, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(21, 7).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(21, 7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(21, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(21, 8).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(21, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(21, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(21, 9).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(21, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(21, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(21, 10).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(21, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(22, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.sprMMSE2_Sheet1.Cells.Get(22, 0).CellType = TextCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(22, 0).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sprMMSE2_Sheet1.Cells.Get(22, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(22, 0).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(22, 0).RowSpan = 5
        Me.sprMMSE2_Sheet1.Cells.Get(22, 0).Tag = "D2_5"
        Me.sprMMSE2_Sheet1.Cells.Get(22, 0).Value = "언어"
        Me.sprMMSE2_Sheet1.Cells.Get(22, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(22, 1).CellType = TextCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(22, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMMSE2_Sheet1.Cells.Get(22, 1).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(22, 1).Tag = "D2_31"
        Me.sprMMSE2_Sheet1.Cells.Get(22, 1).Value = "이름대기"
        Me.sprMMSE2_Sheet1.Cells.Get(22, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(22, 2).CellType = TextCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(22, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMMSE2_Sheet1.Cells.Get(22, 2).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(22, 2).Tag = "D2_32"
        Me.sprMMSE2_Sheet1.Cells.Get(22, 2).Value = "입, 코"
        Me.sprMMSE2_Sheet1.Cells.Get(22, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(22, 3).CellType = TextCellType2
        Me.sprMMSE2_Sheet1.Cells.Get(22, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMMSE2_Sheet1.Cells.Get(22, 3).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(22, 3).Tag = "언어A반응"
        Me.sprMMSE2_Sheet1.Cells.Get(22, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(22, 4).CellType = CheckBoxCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(22, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(22, 4).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(22, 4).Tag = "언어A0"
        Me.sprMMSE2_Sheet1.Cells.Get(22, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(22, 5).CellType = CheckBoxCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(22, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(22, 5).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(22, 5).Tag = "언어A1"
        Me.sprMMSE2_Sheet1.Cells.Get(22, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(22, 6).CellType = CheckBoxCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(22, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(22, 6).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(22, 6).Tag = "언어A2"
        Me.sprMMSE2_Sheet1.Cells.Get(22, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(22, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(22, 7).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(22, 7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(22, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(22, 8).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(22, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(22, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(22, 9).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(22, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(22, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(22, 10).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(22, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(23, 1).CellType = TextCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(23, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMMSE2_Sheet1.Cells.Get(23, 1).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(23, 1).Tag = "D2_33"
        Me.sprMMSE2_Sheet1.Cells.Get(23, 1).Value = "따라 말하기"
        Me.sprMMSE2_Sheet1.Cells.Get(23, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(23, 2).CellType = TextCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(23, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMMSE2_Sheet1.Cells.Get(23, 2).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(23, 2).Tag = "D2_34"
        Me.sprMMSE2_Sheet1.Cells.Get(23, 2).Value = "정신일도 하사불성"
        Me.sprMMSE2_Sheet1.Cells.Get(23, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(23, 3).CellType = TextCellType2
        Me.sprMMSE2_Sheet1.Cells.Get(23, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMMSE2_Sheet1.Cells.Get(23, 3).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(23, 3).Tag = "언어B반응"
        Me.sprMMSE2_Sheet1.Cells.Get(23, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(23, 4).CellType = CheckBoxCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(23, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(23, 4).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(23, 4).Tag = "언어B0"
        Me.sprMMSE2_Sheet1.Cells.Get(23, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(23, 5).CellType = CheckBoxCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(23, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(23, 5).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(23, 5).Tag = "언어B1"
        Me.sprMMSE2_Sheet1.Cells.Get(23, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(23, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(23, 6).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(23, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(23, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(23, 7).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(23, 7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(23, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(23, 8).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(23, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(23, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(23, 9).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(23, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(23, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(23, 10).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(23, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(24, 1).CellType = TextCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(24, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMMSE2_Sheet1.Cells.Get(24, 1).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(24, 1).Tag = "D2_35"
        Me.sprMMSE2_Sheet1.Cells.Get(24, 1).Value = "이해"
        Me.sprMMSE2_Sheet1.Cells.Get(24, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(24, 2).CellType = TextCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(24, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMMSE2_Sheet1.Cells.Get(24, 2).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(24, 2).Tag = "D2_36"
        Me.sprMMSE2_Sheet1.Cells.Get(24, 2).Value = "세모를 가리키고, 네모를 가리킨 다음, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "동그라미를 가리키세요."
        Me.sprMMSE2_Sheet1.Cells.Get(24, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(24, 3).CellType = TextCellType2
        Me.sprMMSE2_Sheet1.Cells.Get(24, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMMSE2_Sheet1.Cells.Get(24, 3).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(24, 3).Tag = "언어C반응"
        Me.sprMMSE2_Sheet1.Cells.Get(24, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(24, 4).CellType = CheckBoxCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(24, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(24, 4).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(24, 4).Tag = "언어C0"
        Me.sprMMSE2_Sheet1.Cells.Get(24, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(24, 5).CellType = CheckBoxCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(24, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(24, 5).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(24, 5).Tag = "언어C1"
        Me.sprMMSE2_Sheet1.Cells.Get(24, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(24, 6).CellType = CheckBoxCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(24, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(24, 6).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(24, 6).Tag = "언어C2"
        Me.sprMMSE2_Sheet1.Cells.Get(24, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(24, 7).CellType = CheckBoxCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(24, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(24, 7).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(24, 7).Tag = "언어C3"
        Me.sprMMSE2_Sheet1.Cells.Get(24, 7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(24, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(24, 8).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(24, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(24, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(24, 9).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(24, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(24, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(24, 10).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(24, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(25, 1).CellType = TextCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(25, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMMSE2_Sheet1.Cells.Get(25, 1).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(25, 1).Tag = "D2_37"
        Me.sprMMSE2_Sheet1.Cells.Get(25, 1).Value = "읽기"
        Me.sprMMSE2_Sheet1.Cells.Get(25, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(25, 2).CellType = TextCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(25, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMMSE2_Sheet1.Cells.Get(25, 2).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(25, 2).Tag = "D2_38"
        Me.sprMMSE2_Sheet1.Cells.Get(25, 2).Value = "(입을 벌리세요)"
        Me.sprMMSE2_Sheet1.Cells.Get(25, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(25, 3).CellType = TextCellType2
        Me.sprMMSE2_Sheet1.Cells.Get(25, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMMSE2_Sheet1.Cells.Get(25, 3).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(25, 3).Tag = "언어D반응"
        Me.sprMMSE2_Sheet1.Cells.Get(25, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(25, 4).CellType = CheckBoxCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(25, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(25, 4).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(25, 4).Tag = "언어D0"
        Me.sprMMSE2_Sheet1.Cells.Get(25, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(25, 5).CellType = CheckBoxCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(25, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(25, 5).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(25, 5).Tag = "언어D1"
        Me.sprMMSE2_Sheet1.Cells.Get(25, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(25, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(25, 6).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(25, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(25, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(25, 7).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(25, 7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(25, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(25, 8).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(25, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(25, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(25, 9).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(25, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(25, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(25, 10).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(25, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(26, 1).CellType = TextCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(26, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMMSE2_Sheet1.Cells.Get(26, 1).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(26, 1).Tag = "D2_39"
        Me.sprMMSE2_Sheet1.Cells.Get(26, 1).Value = "쓰기"
        Me.sprMMSE2_Sheet1.Cells.Get(26, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(26, 2).CellType = TextCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(26, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMMSE2_Sheet1.Cells.Get(26, 2).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(26, 2).Tag = "D2_40"
        Me.sprMMSE2_Sheet1.Cells.Get(26, 2).Value = "오늘 날씨를 한 문장으로 써 보세요."
        Me.sprMMSE2_Sheet1.Cells.Get(26, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(26, 3).CellType = TextCellType2
        Me.sprMMSE2_Sheet1.Cells.Get(26, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMMSE2_Sheet1.Cells.Get(26, 3).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(26, 3).Tag = "언어E반응"
        Me.sprMMSE2_Sheet1.Cells.Get(26, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(26, 4).CellType = CheckBoxCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(26, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(26, 4).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(26, 4).Tag = "언어E0"
        Me.sprMMSE2_Sheet1.Cells.Get(26, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(26, 5).CellType = CheckBoxCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(26, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(26, 5).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(26, 5).Tag = "언어E1"
        Me.sprMMSE2_Sheet1.Cells.Get(26, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(26, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(26, 6).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(26, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(26, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(26, 7).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(26, 7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(26, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(26, 8).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(26, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(26, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(26, 9).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(26, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(26, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(26, 10).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(26, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(27, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.sprMMSE2_Sheet1.Cells.Get(27, 0).CellType = TextCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(27, 0).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sprMMSE2_Sheet1.Cells.Get(27, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(27, 0).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(27, 0).Tag = "D2_6"
        Me.sprMMSE2_Sheet1.Cells.Get(27, 0).Value = "그리기"
        Me.sprMMSE2_Sheet1.Cells.Get(27, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(27, 1).CellType = TextCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(27, 1).ColumnSpan = 2
        Me.sprMMSE2_Sheet1.Cells.Get(27, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMMSE2_Sheet1.Cells.Get(27, 1).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(27, 1).Tag = "D2_41"
        Me.sprMMSE2_Sheet1.Cells.Get(27, 1).Value = "오각형"
        Me.sprMMSE2_Sheet1.Cells.Get(27, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(27, 3).CellType = TextCellType2
        Me.sprMMSE2_Sheet1.Cells.Get(27, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMMSE2_Sheet1.Cells.Get(27, 3).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(27, 3).Tag = "그리기A반응"
        Me.sprMMSE2_Sheet1.Cells.Get(27, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(27, 4).CellType = CheckBoxCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(27, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(27, 4).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(27, 4).Tag = "그리기A0"
        Me.sprMMSE2_Sheet1.Cells.Get(27, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(27, 5).CellType = CheckBoxCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(27, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(27, 5).Locked = False
        Me.sprMMSE2_Sheet1.Cells.Get(27, 5).Tag = "그리기A1"
        Me.sprMMSE2_Sheet1.Cells.Get(27, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(27, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(27, 6).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(27, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(27, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(27, 7).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(27, 7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(27, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(27, 8).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(27, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(27, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(27, 9).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(27, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(27, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(27, 10).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(27, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(28, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprMMSE2_Sheet1.Cells.Get(28, 0).ColumnSpan = 4
        Me.sprMMSE2_Sheet1.Cells.Get(28, 0).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sprMMSE2_Sheet1.Cells.Get(28, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(28, 0).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(28, 0).Value = "총   점"
        Me.sprMMSE2_Sheet1.Cells.Get(28, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(28, 4).ColumnSpan = 4
        Me.sprMMSE2_Sheet1.Cells.Get(28, 4).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sprMMSE2_Sheet1.Cells.Get(28, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(28, 4).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(28, 4).Tag = "총점"
        Me.sprMMSE2_Sheet1.Cells.Get(28, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(28, 8).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sprMMSE2_Sheet1.Cells.Get(28, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(28, 8).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(28, 8).Tag = "총점과거1"
        Me.sprMMSE2_Sheet1.Cells.Get(28, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(28, 9).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sprMMSE2_Sheet1.Cells.Get(28, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(28, 9).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(28, 9).Tag = "총점과거2"
        Me.sprMMSE2_Sheet1.Cells.Get(28, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(28, 10).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sprMMSE2_Sheet1.Cells.Get(28, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(28, 10).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(28, 10).Tag = "총점과거3"
        Me.sprMMSE2_Sheet1.Cells.Get(28, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(29, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprMMSE2_Sheet1.Cells.Get(29, 0).ColumnSpan = 4
        Me.sprMMSE2_Sheet1.Cells.Get(29, 0).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sprMMSE2_Sheet1.Cells.Get(29, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(29, 0).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(29, 0).Value = "평 가 자"
        Me.sprMMSE2_Sheet1.Cells.Get(29, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(29, 4).ColumnSpan = 4
        Me.sprMMSE2_Sheet1.Cells.Get(29, 4).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sprMMSE2_Sheet1.Cells.Get(29, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(29, 4).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(29, 4).Tag = "평가자"
        Me.sprMMSE2_Sheet1.Cells.Get(29, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(29, 8).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sprMMSE2_Sheet1.Cells.Get(29, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(29, 8).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(29, 8).Tag = "평가자과거1"
        Me.sprMMSE2_Sheet1.Cells.Get(29, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(29, 9).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sprMMSE2_Sheet1.Cells.Get(29, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(29, 9).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(29, 9).Tag = "평가자과거2"
        Me.sprMMSE2_Sheet1.Cells.Get(29, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(29, 10).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sprMMSE2_Sheet1.Cells.Get(29, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(29, 10).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(29, 10).Tag = "평가자과거3"
        Me.sprMMSE2_Sheet1.Cells.Get(29, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(30, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprMMSE2_Sheet1.Cells.Get(30, 0).ColumnSpan = 4
        Me.sprMMSE2_Sheet1.Cells.Get(30, 0).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sprMMSE2_Sheet1.Cells.Get(30, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(30, 0).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(30, 0).Value = "서   명"
        Me.sprMMSE2_Sheet1.Cells.Get(30, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(30, 4).CellType = ImageCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(30, 4).ColumnSpan = 4
        Me.sprMMSE2_Sheet1.Cells.Get(30, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(30, 4).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(30, 4).Tag = "서명"
        Me.sprMMSE2_Sheet1.Cells.Get(30, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(30, 8).CellType = ImageCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(30, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(30, 8).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(30, 8).Tag = "평가자서명과거1"
        Me.sprMMSE2_Sheet1.Cells.Get(30, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(30, 9).CellType = ImageCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(30, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(30, 9).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(30, 9).Tag = "평가자서명과거2"
        Me.sprMMSE2_Sheet1.Cells.Get(30, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(30, 10).CellType = ImageCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(30, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(30, 10).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(30, 10).Tag = "평가자서명과거3"
        Me.sprMMSE2_Sheet1.Cells.Get(30, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(31, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprMMSE2_Sheet1.Cells.Get(31, 0).ColumnSpan = 4
        Me.sprMMSE2_Sheet1.Cells.Get(31, 0).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sprMMSE2_Sheet1.Cells.Get(31, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(31, 0).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(31, 0).Value = "의   사"
        Me.sprMMSE2_Sheet1.Cells.Get(31, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(31, 4).ColumnSpan = 4
        Me.sprMMSE2_Sheet1.Cells.Get(31, 4).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sprMMSE2_Sheet1.Cells.Get(31, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(31, 4).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(31, 4).Tag = "의사"
        Me.sprMMSE2_Sheet1.Cells.Get(31, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(31, 8).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sprMMSE2_Sheet1.Cells.Get(31, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(31, 8).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(31, 8).Tag = "의사과거1"
        Me.sprMMSE2_Sheet1.Cells.Get(31, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(31, 9).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sprMMSE2_Sheet1.Cells.Get(31, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(31, 9).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(31, 9).Tag = "의사과거2"
        Me.sprMMSE2_Sheet1.Cells.Get(31, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(31, 10).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sprMMSE2_Sheet1.Cells.Get(31, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(31, 10).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(31, 10).Tag = "의사과거3"
        Me.sprMMSE2_Sheet1.Cells.Get(31, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(32, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprMMSE2_Sheet1.Cells.Get(32, 0).ColumnSpan = 4
        Me.sprMMSE2_Sheet1.Cells.Get(32, 0).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sprMMSE2_Sheet1.Cells.Get(32, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(32, 0).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(32, 0).Value = "의사 서명"
        Me.sprMMSE2_Sheet1.Cells.Get(32, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(32, 4).CellType = ImageCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(32, 4).ColumnSpan = 4
        Me.sprMMSE2_Sheet1.Cells.Get(32, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(32, 4).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(32, 4).Tag = "의사서명"
        Me.sprMMSE2_Sheet1.Cells.Get(32, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(32, 8).CellType = ImageCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(32, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(32, 8).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(32, 8).Tag = "의사서명과거1"
        Me.sprMMSE2_Sheet1.Cells.Get(32, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(32, 9).CellType = ImageCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(32, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(32, 9).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(32, 9).Tag = "의사서명과거2"
        Me.sprMMSE2_Sheet1.Cells.Get(32, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(32, 10).CellType = ImageCellType1
        Me.sprMMSE2_Sheet1.Cells.Get(32, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMMSE2_Sheet1.Cells.Get(32, 10).Locked = True
        Me.sprMMSE2_Sheet1.Cells.Get(32, 10).Tag = "의사서명과거3"
        Me.sprMMSE2_Sheet1.Cells.Get(32, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMMSE2_Sheet1.ColumnHeader.Visible = False
        Me.sprMMSE2_Sheet1.RowHeader.Visible = False
        Me.sprMMSE2_Sheet1.Columns.Get(3).Tag = "reAction"
        Me.sprMMSE2_Sheet1.Columns.Get(0).Width = 70.0!
        Me.sprMMSE2_Sheet1.Columns.Get(1).Width = 110.0!
        Me.sprMMSE2_Sheet1.Columns.Get(2).Width = 230.0!
        Me.sprMMSE2_Sheet1.Columns.Get(3).Width = 150.0!
        Me.sprMMSE2_Sheet1.Columns.Get(4).Width = 45.0!
        Me.sprMMSE2_Sheet1.Columns.Get(5).Width = 45.0!
        Me.sprMMSE2_Sheet1.Columns.Get(6).Width = 45.0!
        Me.sprMMSE2_Sheet1.Columns.Get(7).Width = 45.0!
        Me.sprMMSE2_Sheet1.Columns.Get(8).Width = 80.0!
        Me.sprMMSE2_Sheet1.Columns.Get(9).Width = 80.0!
        Me.sprMMSE2_Sheet1.Columns.Get(10).Width = 80.0!
        Me.sprMMSE2_Sheet1.Rows.Get(0).Height = 24.0!
        Me.sprMMSE2_Sheet1.Rows.Get(24).Height = 60.0!
        Me.sprMMSE2_Sheet1.Rows.Get(30).Height = 36.0!
        Me.sprMMSE2_Sheet1.Rows.Get(32).Height = 36.0!
        '
        'MmseForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.D2YMD)
        Me.Controls.Add(Me.D2auto)
        Me.Controls.Add(Me.sprMMSE2)
        Me.Controls.Add(Me.pnlTop)
        Me.Name = "frmD2"
        Me.Size = New System.Drawing.Size(900, 880)
        CType(Me.pnlTop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlT01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlT02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlTBar01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlT03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlTBar02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlT04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlTop5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTop.ResumeLayout(False)
        Me.pnlT01.ResumeLayout(False)
        Me.pnlT02.ResumeLayout(False)
        Me.pnlTBar01.ResumeLayout(False)
        Me.pnlT03.ResumeLayout(False)
        Me.PanelControl5.ResumeLayout(False)
        Me.PanelControl6.ResumeLayout(False)
        Me.pnlTBar02.ResumeLayout(False)
        Me.pnlT04.ResumeLayout(False)
        Me.PanelControl9.ResumeLayout(False)
        Me.PanelControl10.ResumeLayout(False)
        Me.pnlTop5.ResumeLayout(False)
        CType(Me.chkEduLevel01.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEduLevel02.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEduLevel03.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEduLevel04.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEduLevel05.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEduLevel06.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEduYear.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtJob.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprMMSE2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprMMSE2_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
