Partial Class frmHMChange
    Inherits DevComponents.DotNetBar.OfficeForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim FlatScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim ComplexBorder1 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.DoubleLine), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType8 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType9 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType10 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType11 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType12 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType13 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType14 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType15 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType16 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType17 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType18 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType19 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType20 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType21 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType22 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType23 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType24 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType25 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType26 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType27 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType28 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType29 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType30 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType31 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType32 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType33 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType34 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType35 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType36 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType37 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType38 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Me.lblA2_1.Location = New System.Drawing.Point(190, 82)
        Me.lblA2_1.Name = "lblA2_1"
        Me.lblA2_1.Size = New System.Drawing.Size(187, 18)
        Me.lblA2_1.TabIndex = 514
        Me.lblA2_1.Text = "침대 바퀴는 고정되어 있는가?"
        '
        'lblA2_0
        '
        Me.lblA2_0.AutoSize = true
        '
        '
        '
        Me.lblA2_0.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblA2_0.Location = New System.Drawing.Point(190, 53)
        Me.lblA2_0.Name = "lblA2_0"
        Me.lblA2_0.Size = New System.Drawing.Size(173, 18)
        Me.lblA2_0.TabIndex = 513
        Me.lblA2_0.Text = "보조 난간은 올려져 있는가?"
        '
        'LabelX21
        '
        '
        '
        '
        Me.LabelX21.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX21.Location = New System.Drawing.Point(65, 211)
        Me.LabelX21.Name = "LabelX21"
        Me.LabelX21.Size = New System.Drawing.Size(101, 23)
        Me.LabelX21.TabIndex = 512
        Me.LabelX21.Text = "▣ 기립/보행시"
        '
        'LabelX26
        '
        '
        '
        '
        Me.LabelX26.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX26.Location = New System.Drawing.Point(65, 50)
        Me.LabelX26.Name = "LabelX26"
        Me.LabelX26.Size = New System.Drawing.Size(101, 23)
        Me.LabelX26.TabIndex = 511
        Me.LabelX26.Text = "▣ 침대사용시"
        '
        'LabelX20
        '
        '
        '
        '
        Me.LabelX20.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX20.Font = New System.Drawing.Font("굴림", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129,Byte))
        Me.LabelX20.Location = New System.Drawing.Point(25, 24)
        Me.LabelX20.Name = "LabelX20"
        Me.LabelX20.Size = New System.Drawing.Size(175, 23)
        Me.LabelX20.TabIndex = 510
        Me.LabelX20.Text = "낙상유형 텍스트 수정"
        '
        'tcn2
        '
        Me.tcn2.AttachedControl = Me.TabControlPanel2
        Me.tcn2.Name = "tcn2"
        Me.tcn2.Text = "낙상사고발생보고서"
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.PanelEx2)
        Me.TabControlPanel1.Controls.Add(Me.PanelEx3)
        Me.TabControlPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(1146, 827)
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.GradientAngle = 90
        Me.TabControlPanel1.TabIndex = 1
        Me.TabControlPanel1.TabItem = Me.tcn1
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.OfficeMobile2014
        Me.PanelEx2.Controls.Add(Me.pnlNS02)
        Me.PanelEx2.Controls.Add(Me.pnlNS01)
        Me.PanelEx2.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx2.Location = New System.Drawing.Point(1, 64)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(1144, 762)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx2.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 525
        '
        'pnlNS02
        '
        Me.pnlNS02.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlNS02.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.OfficeMobile2014
        Me.pnlNS02.Controls.Add(Me.sprNS02)
        Me.pnlNS02.Controls.Add(Me.pnlA_chk2)
        Me.pnlNS02.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlNS02.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlNS02.Location = New System.Drawing.Point(584, 0)
        Me.pnlNS02.Name = "pnlNS02"
        Me.pnlNS02.Size = New System.Drawing.Size(560, 762)
        Me.pnlNS02.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlNS02.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.pnlNS02.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnlNS02.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlNS02.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlNS02.Style.GradientAngle = 90
        Me.pnlNS02.TabIndex = 8
        '
        'sprNS02
        '
        Me.sprNS02.AccessibleDescription = "sprNS02, Sheet1, Row 0, Column 0"
        Me.sprNS02.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprNS02.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprNS02.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer1.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121,Byte),Integer),CType(CType(121,Byte),Integer),CType(CType(121,Byte),Integer))
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer),CType(CType(255,Byte),Integer),CType(CType(255,Byte),Integer))
        FlatScrollBarRenderer1.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171,Byte),Integer),CType(CType(171,Byte),Integer),CType(CType(171,Byte),Integer))
        FlatScrollBarRenderer1.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219,Byte),Integer),CType(CType(219,Byte),Integer),CType(CType(219,Byte),Integer))
        Me.sprNS02.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.sprNS02.Location = New System.Drawing.Point(0, 40)
        Me.sprNS02.Name = "sprNS02"
        Me.sprNS02.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprNS02_Sheet1})
        Me.sprNS02.Size = New System.Drawing.Size(560, 722)
        Me.sprNS02.TabIndex = 17
        Me.sprNS02.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprNS02.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer2.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121,Byte),Integer),CType(CType(121,Byte),Integer),CType(CType(121,Byte),Integer))
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer),CType(CType(255,Byte),Integer),CType(CType(255,Byte),Integer))
        FlatScrollBarRenderer2.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171,Byte),Integer),CType(CType(171,Byte),Integer),CType(CType(171,Byte),Integer))
        FlatScrollBarRenderer2.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219,Byte),Integer),CType(CType(219,Byte),Integer),CType(CType(219,Byte),Integer))
        Me.sprNS02.VerticalScrollBar.Renderer = FlatScrollBarRenderer2
        Me.sprNS02.SetViewportTopRow(0, 0, 10)
        '
        'sprNS02_Sheet1
        '
        Me.sprNS02_Sheet1.Reset()
        Me.sprNS02_Sheet1.SheetName = "Sheet1"
        Me.sprNS02_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        Me.sprNS02_Sheet1.ColumnCount = 2
        Me.sprNS02_Sheet1.RowCount = 41
        Me.sprNS02_Sheet1.RowHeader.ColumnCount = 0
        Me.sprNS02_Sheet1.Cells.Get(0, 0).Border = ComplexBorder1
        Me.sprNS02_Sheet1.Cells.Get(0, 0).Font = New System.Drawing.Font("굴림", 9!, System.Drawing.FontStyle.Bold)
        Me.sprNS02_Sheet1.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(0, 0).RowSpan = 4
        Me.sprNS02_Sheet1.Cells.Get(0, 0).Tag = "A1_2_1"
        Me.sprNS02_Sheet1.Cells.Get(0, 0).Value = "나    이"
        Me.sprNS02_Sheet1.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(0, 1).CellType = TextCellType1
        Me.sprNS02_Sheet1.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprNS02_Sheet1.Cells.Get(0, 1).Tag = "A1_2_9"
        Me.sprNS02_Sheet1.Cells.Get(0, 1).Value = "60세 미만"
        Me.sprNS02_Sheet1.Cells.Get(0, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(1, 0).Font = New System.Drawing.Font("굴림", 9!, System.Drawing.FontStyle.Bold)
        Me.sprNS02_Sheet1.Cells.Get(1, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(1, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(1, 1).CellType = TextCellType2
        Me.sprNS02_Sheet1.Cells.Get(1, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprNS02_Sheet1.Cells.Get(1, 1).Tag = "A1_2_10"
        Me.sprNS02_Sheet1.Cells.Get(1, 1).Value = "60 ~ 69세"
        Me.sprNS02_Sheet1.Cells.Get(1, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(2, 0).Font = New System.Drawing.Font("굴림", 9!, System.Drawing.FontStyle.Bold)
        Me.sprNS02_Sheet1.Cells.Get(2, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(2, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(2, 1).CellType = TextCellType3
        Me.sprNS02_Sheet1.Cells.Get(2, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprNS02_Sheet1.Cells.Get(2, 1).Tag = "A1_2_11"
        Me.sprNS02_Sheet1.Cells.Get(2, 1).Value = "70 ~ 79세"
        Me.sprNS02_Sheet1.Cells.Get(2, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(3, 0).Border = ComplexBorder1
        Me.sprNS02_Sheet1.Cells.Get(3, 0).Font = New System.Drawing.Font("굴림", 9!, System.Drawing.FontStyle.Bold)
        Me.sprNS02_Sheet1.Cells.Get(3, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(3, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(3, 1).Border = ComplexBorder1
        Me.sprNS02_Sheet1.Cells.Get(3, 1).CellType = TextCellType4
        Me.sprNS02_Sheet1.Cells.Get(3, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprNS02_Sheet1.Cells.Get(3, 1).Tag = "A1_2_12"
        Me.sprNS02_Sheet1.Cells.Get(3, 1).Value = "80세 이상"
        Me.sprNS02_Sheet1.Cells.Get(3, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(4, 0).Border = ComplexBorder1
        Me.sprNS02_Sheet1.Cells.Get(4, 0).Font = New System.Drawing.Font("굴림", 9!, System.Drawing.FontStyle.Bold)
        Me.sprNS02_Sheet1.Cells.Get(4, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(4, 0).RowSpan = 4
        Me.sprNS02_Sheet1.Cells.Get(4, 0).Tag = "A1_2_2"
        Me.sprNS02_Sheet1.Cells.Get(4, 0).Value = "낙상 과거력"
        Me.sprNS02_Sheet1.Cells.Get(4, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(4, 1).CellType = TextCellType5
        Me.sprNS02_Sheet1.Cells.Get(4, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprNS02_Sheet1.Cells.Get(4, 1).Tag = "A1_2_13"
        Me.sprNS02_Sheet1.Cells.Get(4, 1).Value = "없음"
        Me.sprNS02_Sheet1.Cells.Get(4, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(5, 0).Font = New System.Drawing.Font("굴림", 9!, System.Drawing.FontStyle.Bold)
        Me.sprNS02_Sheet1.Cells.Get(5, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(5, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(5, 1).CellType = TextCellType6
        Me.sprNS02_Sheet1.Cells.Get(5, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprNS02_Sheet1.Cells.Get(5, 1).Tag = "A1_2_14"
        Me.sprNS02_Sheet1.Cells.Get(5, 1).Value = "지난 1년 이내 낙상"
        Me.sprNS02_Sheet1.Cells.Get(5, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(6, 0).Font = New System.Drawing.Font("굴림", 9!, System.Drawing.FontStyle.Bold)
        Me.sprNS02_Sheet1.Cells.Get(6, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(6, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(6, 1).CellType = TextCellType7
        Me.sprNS02_Sheet1.Cells.Get(6, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprNS02_Sheet1.Cells.Get(6, 1).Tag = "A1_2_15"
        Me.sprNS02_Sheet1.Cells.Get(6, 1).Value = "지난 1 ~ 5개월 이내 낙상"
        Me.sprNS02_Sheet1.Cells.Get(6, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(7, 0).Border = ComplexBorder1
        Me.sprNS02_Sheet1.Cells.Get(7, 0).Font = New System.Drawing.Font("굴림", 9!, System.Drawing.FontStyle.Bold)
        Me.sprNS02_Sheet1.Cells.Get(7, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(7, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(7, 1).Border = ComplexBorder1
        Me.sprNS02_Sheet1.Cells.Get(7, 1).CellType = TextCellType8
        Me.sprNS02_Sheet1.Cells.Get(7, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprNS02_Sheet1.Cells.Get(7, 1).Tag = "A1_2_16"
        Me.sprNS02_Sheet1.Cells.Get(7, 1).Value = "지난 4주 이내 낙상"
        Me.sprNS02_Sheet1.Cells.Get(7, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(8, 0).Border = ComplexBorder1
        Me.sprNS02_Sheet1.Cells.Get(8, 0).Font = New System.Drawing.Font("굴림", 9!, System.Drawing.FontStyle.Bold)
        Me.sprNS02_Sheet1.Cells.Get(8, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(8, 0).RowSpan = 6
        Me.sprNS02_Sheet1.Cells.Get(8, 0).Tag = "A1_2_3"
        Me.sprNS02_Sheet1.Cells.Get(8, 0).Value = "활 동 수 준"
        Me.sprNS02_Sheet1.Cells.Get(8, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(8, 1).CellType = TextCellType9
        Me.sprNS02_Sheet1.Cells.Get(8, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprNS02_Sheet1.Cells.Get(8, 1).Tag = "A1_2_17"
        Me.sprNS02_Sheet1.Cells.Get(8, 1).Value = "와상상태"
        Me.sprNS02_Sheet1.Cells.Get(8, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(9, 0).Font = New System.Drawing.Font("굴림", 9!, System.Drawing.FontStyle.Bold)
        Me.sprNS02_Sheet1.Cells.Get(9, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(9, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(9, 1).BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(170, Byte), Integer))
        TextCellType10.Multiline = true
        TextCellType10.WordWrap = true
        Me.sprNS02_Sheet1.Cells.Get(9, 1).CellType = TextCellType10
        Me.sprNS02_Sheet1.Cells.Get(9, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprNS02_Sheet1.Cells.Get(9, 1).Tag = "A1_2_18"
        Me.sprNS02_Sheet1.Cells.Get(9, 1).Value = "1명 이상의 많은 도움으로 휠체어 이동 가능"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)
        Me.sprNS02_Sheet1.Cells.Get(9, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(10, 0).Font = New System.Drawing.Font("굴림", 9!, System.Drawing.FontStyle.Bold)
        Me.sprNS02_Sheet1.Cells.Get(10, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(10, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(10, 1).BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.sprNS02_Sheet1.Cells.Get(10, 1).CellType = TextCellType11
        Me.sprNS02_Sheet1.Cells.Get(10, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprNS02_Sheet1.Cells.Get(10, 1).Tag = "A1_2_19"
        Me.sprNS02_Sheet1.Cells.Get(10, 1).Value = "(지속적인  sitting 유지 어려움)"
        Me.sprNS02_Sheet1.Cells.Get(10, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(11, 0).Font = New System.Drawing.Font("굴림", 9!, System.Drawing.FontStyle.Bold)
        Me.sprNS02_Sheet1.Cells.Get(11, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(11, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(11, 1).BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(210, Byte), Integer))
        TextCellType12.Multiline = true
        TextCellType12.WordWrap = true
        Me.sprNS02_Sheet1.Cells.Get(11, 1).CellType = TextCellType12
        Me.sprNS02_Sheet1.Cells.Get(11, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprNS02_Sheet1.Cells.Get(11, 1).Tag = "A1_2_20"
        Me.sprNS02_Sheet1.Cells.Get(11, 1).Value = "1명의 약간의 도움으로 휠체어 이동이 가능"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)
        Me.sprNS02_Sheet1.Cells.Get(11, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(12, 0).Font = New System.Drawing.Font("굴림", 9!, System.Drawing.FontStyle.Bold)
        Me.sprNS02_Sheet1.Cells.Get(12, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(12, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(12, 1).BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.sprNS02_Sheet1.Cells.Get(12, 1).CellType = TextCellType13
        Me.sprNS02_Sheet1.Cells.Get(12, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprNS02_Sheet1.Cells.Get(12, 1).Tag = "A1_2_21"
        Me.sprNS02_Sheet1.Cells.Get(12, 1).Value = "(static standing 이 가능)"
        Me.sprNS02_Sheet1.Cells.Get(12, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(13, 0).Border = ComplexBorder1
        Me.sprNS02_Sheet1.Cells.Get(13, 0).Font = New System.Drawing.Font("굴림", 9!, System.Drawing.FontStyle.Bold)
        Me.sprNS02_Sheet1.Cells.Get(13, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(13, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(13, 1).Border = ComplexBorder1
        Me.sprNS02_Sheet1.Cells.Get(13, 1).CellType = TextCellType14
        Me.sprNS02_Sheet1.Cells.Get(13, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprNS02_Sheet1.Cells.Get(13, 1).Tag = "A1_2_22"
        Me.sprNS02_Sheet1.Cells.Get(13, 1).Value = "보조기나 한 사람의 도움으로 보행 가능"
        Me.sprNS02_Sheet1.Cells.Get(13, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(14, 0).Border = ComplexBorder1
        Me.sprNS02_Sheet1.Cells.Get(14, 0).Font = New System.Drawing.Font("굴림", 9!, System.Drawing.FontStyle.Bold)
        Me.sprNS02_Sheet1.Cells.Get(14, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(14, 0).RowSpan = 5
        Me.sprNS02_Sheet1.Cells.Get(14, 0).Tag = "A1_2_4"
        Me.sprNS02_Sheet1.Cells.Get(14, 0).Value = "지남력 장애"
        Me.sprNS02_Sheet1.Cells.Get(14, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(14, 1).CellType = TextCellType15
        Me.sprNS02_Sheet1.Cells.Get(14, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprNS02_Sheet1.Cells.Get(14, 1).Tag = "A1_2_23"
        Me.sprNS02_Sheet1.Cells.Get(14, 1).Value = "지남력 있음 * 3 (사람, 장소, 시간)"
        Me.sprNS02_Sheet1.Cells.Get(14, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(15, 0).Font = New System.Drawing.Font("굴림", 9!, System.Drawing.FontStyle.Bold)
        Me.sprNS02_Sheet1.Cells.Get(15, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(15, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(15, 1).CellType = TextCellType16
        Me.sprNS02_Sheet1.Cells.Get(15, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprNS02_Sheet1.Cells.Get(15, 1).Tag = "A1_2_24"
        Me.sprNS02_Sheet1.Cells.Get(15, 1).Value = "평가하기 어려움(uncheckable)"
        Me.sprNS02_Sheet1.Cells.Get(15, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(16, 0).Font = New System.Drawing.Font("굴림", 9!, System.Drawing.FontStyle.Bold)
        Me.sprNS02_Sheet1.Cells.Get(16, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(16, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(16, 1).CellType = TextCellType17
        Me.sprNS02_Sheet1.Cells.Get(16, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprNS02_Sheet1.Cells.Get(16, 1).Tag = "A1_2_25"
        Me.sprNS02_Sheet1.Cells.Get(16, 1).Value = "지남력 있음 * 2 (사람, 장소)"
        Me.sprNS02_Sheet1.Cells.Get(16, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(17, 0).Font = New System.Drawing.Font("굴림", 9!, System.Drawing.FontStyle.Bold)
        Me.sprNS02_Sheet1.Cells.Get(17, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(17, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(17, 1).CellType = TextCellType18
        Me.sprNS02_Sheet1.Cells.Get(17, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprNS02_Sheet1.Cells.Get(17, 1).Tag = "A1_2_26"
        Me.sprNS02_Sheet1.Cells.Get(17, 1).Value = "지남력 있음 * 1 (사람)"
        Me.sprNS02_Sheet1.Cells.Get(17, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(18, 0).Border = ComplexBorder1
        Me.sprNS02_Sheet1.Cells.Get(18, 0).Font = New System.Drawing.Font("굴림", 9!, System.Drawing.FontStyle.Bold)
        Me.sprNS02_Sheet1.Cells.Get(18, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(18, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(18, 1).Border = ComplexBorder1
        Me.sprNS02_Sheet1.Cells.Get(18, 1).CellType = TextCellType19
        Me.sprNS02_Sheet1.Cells.Get(18, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprNS02_Sheet1.Cells.Get(18, 1).Tag = "A1_2_27"
        Me.sprNS02_Sheet1.Cells.Get(18, 1).Value = "지남력 없음"
        Me.sprNS02_Sheet1.Cells.Get(18, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(19, 0).Border = ComplexBorder1
        Me.sprNS02_Sheet1.Cells.Get(19, 0).Font = New System.Drawing.Font("굴림", 9!, System.Drawing.FontStyle.Bold)
        Me.sprNS02_Sheet1.Cells.Get(19, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(19, 0).RowSpan = 4
        Me.sprNS02_Sheet1.Cells.Get(19, 0).Tag = "A1_2_5"
        Me.sprNS02_Sheet1.Cells.Get(19, 0).Value = "의 사 소 통"
        Me.sprNS02_Sheet1.Cells.Get(19, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(19, 1).CellType = TextCellType20
        Me.sprNS02_Sheet1.Cells.Get(19, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprNS02_Sheet1.Cells.Get(19, 1).Tag = "A1_2_28"
        Me.sprNS02_Sheet1.Cells.Get(19, 1).Value = "정상"
        Me.sprNS02_Sheet1.Cells.Get(19, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(20, 0).Font = New System.Drawing.Font("굴림", 9!, System.Drawing.FontStyle.Bold)
        Me.sprNS02_Sheet1.Cells.Get(20, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(20, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(20, 1).CellType = TextCellType21
        Me.sprNS02_Sheet1.Cells.Get(20, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprNS02_Sheet1.Cells.Get(20, 1).Tag = "A1_2_29"
        Me.sprNS02_Sheet1.Cells.Get(20, 1).Value = "청력장애"
        Me.sprNS02_Sheet1.Cells.Get(20, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(21, 0).Font = New System.Drawing.Font("굴림", 9!, System.Drawing.FontStyle.Bold)
        Me.sprNS02_Sheet1.Cells.Get(21, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(21, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(21, 1).CellType = TextCellType22
        Me.sprNS02_Sheet1.Cells.Get(21, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprNS02_Sheet1.Cells.Get(21, 1).Tag = "A1_2_30"
        Me.sprNS02_Sheet1.Cells.Get(21, 1).Value = "언어장애"
        Me.sprNS02_Sheet1.Cells.Get(21, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(22, 0).Border = ComplexBorder1
        Me.sprNS02_Sheet1.Cells.Get(22, 0).Font = New System.Drawing.Font("굴림", 9!, System.Drawing.FontStyle.Bold)
        Me.sprNS02_Sheet1.Cells.Get(22, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(22, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(22, 1).Border = ComplexBorder1
        Me.sprNS02_Sheet1.Cells.Get(22, 1).CellType = TextCellType23
        Me.sprNS02_Sheet1.Cells.Get(22, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprNS02_Sheet1.Cells.Get(22, 1).Tag = "A1_2_31"
        Me.sprNS02_Sheet1.Cells.Get(22, 1).Value = "청력과 언어장애"
        Me.sprNS02_Sheet1.Cells.Get(22, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(23, 0).Border = ComplexBorder1
        Me.sprNS02_Sheet1.Cells.Get(23, 0).Font = New System.Drawing.Font("굴림", 9!, System.Drawing.FontStyle.Bold)
        Me.sprNS02_Sheet1.Cells.Get(23, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(23, 0).RowSpan = 5
        Me.sprNS02_Sheet1.Cells.Get(23, 0).Tag = "A1_2_6"
        Me.sprNS02_Sheet1.Cells.Get(23, 0).Value = "위 험 요 인"
        Me.sprNS02_Sheet1.Cells.Get(23, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(23, 1).BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(210, Byte), Integer))
        TextCellType24.Multiline = true
        TextCellType24.WordWrap = true
        Me.sprNS02_Sheet1.Cells.Get(23, 1).CellType = TextCellType24
        Me.sprNS02_Sheet1.Cells.Get(23, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprNS02_Sheet1.Cells.Get(23, 1).Tag = "A1_2_32"
        Me.sprNS02_Sheet1.Cells.Get(23, 1).Value = "수면장애, 배뇨장애, 설사, 시력장애, 어지러움, 우울, 흥분, 불안"
        Me.sprNS02_Sheet1.Cells.Get(23, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(24, 0).Font = New System.Drawing.Font("굴림", 9!, System.Drawing.FontStyle.Bold)
        Me.sprNS02_Sheet1.Cells.Get(24, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(24, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(24, 1).CellType = TextCellType25
        Me.sprNS02_Sheet1.Cells.Get(24, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprNS02_Sheet1.Cells.Get(24, 1).Tag = "A1_2_33"
        Me.sprNS02_Sheet1.Cells.Get(24, 1).Value = "없음"
        Me.sprNS02_Sheet1.Cells.Get(24, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(25, 0).Font = New System.Drawing.Font("굴림", 9!, System.Drawing.FontStyle.Bold)
        Me.sprNS02_Sheet1.Cells.Get(25, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(25, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(25, 1).CellType = TextCellType26
        Me.sprNS02_Sheet1.Cells.Get(25, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprNS02_Sheet1.Cells.Get(25, 1).Tag = "A1_2_34"
        Me.sprNS02_Sheet1.Cells.Get(25, 1).Value = "1~2개"
        Me.sprNS02_Sheet1.Cells.Get(25, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(26, 0).Font = New System.Drawing.Font("굴림", 9!, System.Drawing.FontStyle.Bold)
        Me.sprNS02_Sheet1.Cells.Get(26, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(26, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(26, 1).CellType = TextCellType27
        Me.sprNS02_Sheet1.Cells.Get(26, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprNS02_Sheet1.Cells.Get(26, 1).Tag = "A1_2_35"
        Me.sprNS02_Sheet1.Cells.Get(26, 1).Value = "3개"
        Me.sprNS02_Sheet1.Cells.Get(26, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(27, 0).Border = ComplexBorder1
        Me.sprNS02_Sheet1.Cells.Get(27, 0).Font = New System.Drawing.Font("굴림", 9!, System.Drawing.FontStyle.Bold)
        Me.sprNS02_Sheet1.Cells.Get(27, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(27, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(27, 1).Border = ComplexBorder1
        Me.sprNS02_Sheet1.Cells.Get(27, 1).CellType = TextCellType28
        Me.sprNS02_Sheet1.Cells.Get(27, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprNS02_Sheet1.Cells.Get(27, 1).Tag = "A1_2_36"
        Me.sprNS02_Sheet1.Cells.Get(27, 1).Value = "4개 이상"
        Me.sprNS02_Sheet1.Cells.Get(27, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(28, 0).Border = ComplexBorder1
        Me.sprNS02_Sheet1.Cells.Get(28, 0).Font = New System.Drawing.Font("굴림", 9!, System.Drawing.FontStyle.Bold)
        Me.sprNS02_Sheet1.Cells.Get(28, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(28, 0).RowSpan = 6
        Me.sprNS02_Sheet1.Cells.Get(28, 0).Tag = "A1_2_7"
        Me.sprNS02_Sheet1.Cells.Get(28, 0).Value = "관 련 질 환"
        Me.sprNS02_Sheet1.Cells.Get(28, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(28, 1).BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(210, Byte), Integer))
        TextCellType29.Multiline = true
        TextCellType29.WordWrap = true
        Me.sprNS02_Sheet1.Cells.Get(28, 1).CellType = TextCellType29
        Me.sprNS02_Sheet1.Cells.Get(28, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprNS02_Sheet1.Cells.Get(28, 1).Tag = "A1_2_37"
        Me.sprNS02_Sheet1.Cells.Get(28, 1).Value = "뇌졸증, 고혈압이나 저혈압, 치매, 파킨슨질환, 골다공증, 신장장애, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)
        Me.sprNS02_Sheet1.Cells.Get(28, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(29, 0).Font = New System.Drawing.Font("굴림", 9!, System.Drawing.FontStyle.Bold)
        Me.sprNS02_Sheet1.Cells.Get(29, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(29, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(29, 1).BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.sprNS02_Sheet1.Cells.Get(29, 1).Tag = "A1_2_38"
        Me.sprNS02_Sheet1.Cells.Get(29, 1).Value = "근골격계질환(관절염 포함), 발작장애"
        Me.sprNS02_Sheet1.Cells.Get(30, 0).Font = New System.Drawing.Font("굴림", 9!, System.Drawing.FontStyle.Bold)
        Me.sprNS02_Sheet1.Cells.Get(30, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(30, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(30, 1).CellType = TextCellType30
        Me.sprNS02_Sheet1.Cells.Get(30, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprNS02_Sheet1.Cells.Get(30, 1).Tag = "A1_2_39"
        Me.sprNS02_Sheet1.Cells.Get(30, 1).Value = "없음"
        Me.sprNS02_Sheet1.Cells.Get(30, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(31, 0).Font = New System.Drawing.Font("굴림", 9!, System.Drawing.FontStyle.Bold)
        Me.sprNS02_Sheet1.Cells.Get(31, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(31, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(31, 1).CellType = TextCellType31
        Me.sprNS02_Sheet1.Cells.Get(31, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprNS02_Sheet1.Cells.Get(31, 1).Tag = "A1_2_40"
        Me.sprNS02_Sheet1.Cells.Get(31, 1).Value = "1~2개"
        Me.sprNS02_Sheet1.Cells.Get(31, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(32, 0).Font = New System.Drawing.Font("굴림", 9!, System.Drawing.FontStyle.Bold)
        Me.sprNS02_Sheet1.Cells.Get(32, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(32, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(32, 1).CellType = TextCellType32
        Me.sprNS02_Sheet1.Cells.Get(32, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprNS02_Sheet1.Cells.Get(32, 1).Tag = "A1_2_41"
        Me.sprNS02_Sheet1.Cells.Get(32, 1).Value = "3개"
        Me.sprNS02_Sheet1.Cells.Get(32, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(33, 0).Border = ComplexBorder1
        Me.sprNS02_Sheet1.Cells.Get(33, 0).Font = New System.Drawing.Font("굴림", 9!, System.Drawing.FontStyle.Bold)
        Me.sprNS02_Sheet1.Cells.Get(33, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(33, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(33, 1).Border = ComplexBorder1
        Me.sprNS02_Sheet1.Cells.Get(33, 1).CellType = TextCellType33
        Me.sprNS02_Sheet1.Cells.Get(33, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprNS02_Sheet1.Cells.Get(33, 1).Tag = "A1_2_42"
        Me.sprNS02_Sheet1.Cells.Get(33, 1).Value = "4개 이상"
        Me.sprNS02_Sheet1.Cells.Get(33, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(34, 0).Border = ComplexBorder1
        Me.sprNS02_Sheet1.Cells.Get(34, 0).Font = New System.Drawing.Font("굴림", 9!, System.Drawing.FontStyle.Bold)
        Me.sprNS02_Sheet1.Cells.Get(34, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(34, 0).RowSpan = 6
        Me.sprNS02_Sheet1.Cells.Get(34, 0).Tag = "A1_2_8"
        Me.sprNS02_Sheet1.Cells.Get(34, 0).Value = "약  물"
        Me.sprNS02_Sheet1.Cells.Get(34, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(34, 1).BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(210, Byte), Integer))
        TextCellType34.Multiline = true
        TextCellType34.WordWrap = true
        Me.sprNS02_Sheet1.Cells.Get(34, 1).CellType = TextCellType34
        Me.sprNS02_Sheet1.Cells.Get(34, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprNS02_Sheet1.Cells.Get(34, 1).Tag = "A1_2_43"
        Me.sprNS02_Sheet1.Cells.Get(34, 1).Value = "A : 고혈압제, 이뇨제, 강심제"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)
        Me.sprNS02_Sheet1.Cells.Get(34, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(35, 0).Font = New System.Drawing.Font("굴림", 9!, System.Drawing.FontStyle.Bold)
        Me.sprNS02_Sheet1.Cells.Get(35, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(35, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(35, 1).BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.sprNS02_Sheet1.Cells.Get(35, 1).Tag = "A1_2_44"
        Me.sprNS02_Sheet1.Cells.Get(35, 1).Value = "B : 최면진정제, 항우울제, 항불안제, 항정신치료제, 항파키슨제, 항전간제"
        Me.sprNS02_Sheet1.Cells.Get(36, 0).Font = New System.Drawing.Font("굴림", 9!, System.Drawing.FontStyle.Bold)
        Me.sprNS02_Sheet1.Cells.Get(36, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(36, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(36, 1).CellType = TextCellType35
        Me.sprNS02_Sheet1.Cells.Get(36, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprNS02_Sheet1.Cells.Get(36, 1).Tag = "A1_2_45"
        Me.sprNS02_Sheet1.Cells.Get(36, 1).Value = "A : 0개               B : 0 ~ 2개"
        Me.sprNS02_Sheet1.Cells.Get(36, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(37, 0).Font = New System.Drawing.Font("굴림", 9!, System.Drawing.FontStyle.Bold)
        Me.sprNS02_Sheet1.Cells.Get(37, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(37, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(37, 1).CellType = TextCellType36
        Me.sprNS02_Sheet1.Cells.Get(37, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprNS02_Sheet1.Cells.Get(37, 1).Tag = "A1_2_46"
        Me.sprNS02_Sheet1.Cells.Get(37, 1).Value = "A : 1 ~ 3개         B : 0 ~ 2개"
        Me.sprNS02_Sheet1.Cells.Get(37, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(38, 0).Font = New System.Drawing.Font("굴림", 9!, System.Drawing.FontStyle.Bold)
        Me.sprNS02_Sheet1.Cells.Get(38, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(38, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(38, 1).CellType = TextCellType37
        Me.sprNS02_Sheet1.Cells.Get(38, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprNS02_Sheet1.Cells.Get(38, 1).Tag = "A1_2_47"
        Me.sprNS02_Sheet1.Cells.Get(38, 1).Value = "A : 0개               B : 3 ~ 6개"
        Me.sprNS02_Sheet1.Cells.Get(38, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(39, 0).Border = ComplexBorder1
        Me.sprNS02_Sheet1.Cells.Get(39, 0).Font = New System.Drawing.Font("굴림", 9!, System.Drawing.FontStyle.Bold)
        Me.sprNS02_Sheet1.Cells.Get(39, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(39, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(39, 1).Border = ComplexBorder1
        Me.sprNS02_Sheet1.Cells.Get(39, 1).Tag = "A1_2_48"
        Me.sprNS02_Sheet1.Cells.Get(39, 1).Value = "A : 1 ~ 3개         B : 3 ~ 6개"
        Me.sprNS02_Sheet1.Cells.Get(40, 0).Border = ComplexBorder1
        TextCellType38.Multiline = true
        TextCellType38.WordWrap = true
        Me.sprNS02_Sheet1.Cells.Get(40, 0).CellType = TextCellType38
        Me.sprNS02_Sheet1.Cells.Get(40, 0).ColumnSpan = 2
        Me.sprNS02_Sheet1.Cells.Get(40, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(40, 0).Tag = "A1_2_49"
        Me.sprNS02_Sheet1.Cells.Get(40, 0).Value = "(고위험군 : 15점 이상 / 개인간병고려 20점 이상)"
        Me.sprNS02_Sheet1.Cells.Get(40, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS02_Sheet1.Cells.Get(40, 1).Border = ComplexBorder1
    End Sub

End Class
