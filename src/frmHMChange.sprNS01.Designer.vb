Partial Class frmHMChange
    Inherits DevComponents.DotNetBar.OfficeForm

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim ScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim ScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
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
        Dim ScrollBarRenderer3 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim ScrollBarRenderer4 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim ComplexBorder4 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None),
                                                                                          New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)),
                                                                                          New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)),
                                                                                          New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)),
                                                                                          New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None),
                                                                                          False,
                                                                                          False)
        Dim TextCellType20 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType21 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType22 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType23 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType24 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType25 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType26 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        sprNS02_Sheet1.ColumnFooter.DefaultStyle.BackColor = Color.Empty
        sprNS02_Sheet1.ColumnFooter.DefaultStyle.ForeColor = Color.Empty
        sprNS02_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        sprNS02_Sheet1.ColumnFooterSheetCornerStyle.BackColor = Color.Empty
        sprNS02_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = Color.Empty
        sprNS02_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        sprNS02_Sheet1.ColumnHeader.Cells.Get(0, 0).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        sprNS02_Sheet1.ColumnHeader.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        sprNS02_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "분 류"
        sprNS02_Sheet1.ColumnHeader.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        sprNS02_Sheet1.ColumnHeader.Cells.Get(0, 1).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        sprNS02_Sheet1.ColumnHeader.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        sprNS02_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "낙 상 위 험 요 인 사 정"
        sprNS02_Sheet1.ColumnHeader.Cells.Get(0, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        sprNS02_Sheet1.ColumnHeader.DefaultStyle.BackColor = Color.Empty
        sprNS02_Sheet1.ColumnHeader.DefaultStyle.ForeColor = Color.Empty
        sprNS02_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        sprNS02_Sheet1.Columns.Get(0).Label = "분 류"
        sprNS02_Sheet1.Columns.Get(0).Width = 121.0!
        sprNS02_Sheet1.Columns.Get(1).Label = "낙 상 위 험 요 인 사 정"
        sprNS02_Sheet1.Columns.Get(1).Width = 432.0!
        sprNS02_Sheet1.DefaultStyle.BackColor = Color.Empty
        sprNS02_Sheet1.DefaultStyle.ForeColor = Color.Empty
        sprNS02_Sheet1.DefaultStyle.Locked = False
        sprNS02_Sheet1.FilterBar.DefaultStyle.BackColor = Color.Empty
        sprNS02_Sheet1.FilterBar.DefaultStyle.ForeColor = Color.Empty
        sprNS02_Sheet1.FilterBar.DefaultStyle.Locked = False
        sprNS02_Sheet1.FilterBarHeaderStyle.BackColor = Color.Empty
        sprNS02_Sheet1.FilterBarHeaderStyle.ForeColor = Color.Empty
        sprNS02_Sheet1.FilterBarHeaderStyle.Locked = False
        sprNS02_Sheet1.Protect = True
        sprNS02_Sheet1.RowHeader.Columns.Default.Resizable = False
        sprNS02_Sheet1.RowHeader.DefaultStyle.BackColor = Color.Empty
        sprNS02_Sheet1.RowHeader.DefaultStyle.ForeColor = Color.Empty
        sprNS02_Sheet1.RowHeader.DefaultStyle.Locked = False
        sprNS02_Sheet1.Rows.Get(40).Height = 70.0!
        sprNS02_Sheet1.SheetCornerStyle.BackColor = Color.Empty
        sprNS02_Sheet1.SheetCornerStyle.ForeColor = Color.Empty
        sprNS02_Sheet1.SheetCornerStyle.Locked = False
        sprNS02_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        sprNS02_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'pnlA_chk2
        '
        Me.pnlA_chk2.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlA_chk2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.pnlA_chk2.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlA_chk2.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlA_chk2.Location = New System.Drawing.Point(0, 0)
        Me.pnlA_chk2.Name = "pnlA_chk2"
        Me.pnlA_chk2.Size = New System.Drawing.Size(560, 40)
        Me.pnlA_chk2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlA_chk2.Style.BackColor1.Color = System.Drawing.Color.LightSteelBlue
        Me.pnlA_chk2.Style.BackColor2.Color = System.Drawing.Color.LightSteelBlue
        Me.pnlA_chk2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlA_chk2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlA_chk2.Style.GradientAngle = 90
        Me.pnlA_chk2.TabIndex = 16
        Me.pnlA_chk2.Text = "2번"
        '
        'pnlNS01
        '
        Me.pnlNS01.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlNS01.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.pnlNS01.Controls.Add(Me.sprNS01)
        Me.pnlNS01.Controls.Add(Me.pnlA_chk1)
        Me.pnlNS01.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlNS01.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlNS01.Location = New System.Drawing.Point(0, 0)
        Me.pnlNS01.Name = "pnlNS01"
        Me.pnlNS01.Size = New System.Drawing.Size(584, 762)
        Me.pnlNS01.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlNS01.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.pnlNS01.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnlNS01.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlNS01.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlNS01.Style.GradientAngle = 90
        Me.pnlNS01.TabIndex = 1
        '
        'sprNS01
        '
        Me.sprNS01.AccessibleDescription = "sprNS01, Sheet1, Row 0, Column 0"
        Me.sprNS01.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprNS01.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprNS01.HorizontalScrollBar.Name = ""
        ScrollBarRenderer1.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        ScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        ScrollBarRenderer1.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        ScrollBarRenderer1.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprNS01.HorizontalScrollBar.Renderer = ScrollBarRenderer1
        Me.sprNS01.Location = New System.Drawing.Point(0, 40)
        Me.sprNS01.Name = "sprNS01"
        Me.sprNS01.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprNS01_Sheet1})
        Me.sprNS01.Size = New System.Drawing.Size(584, 722)
        Me.sprNS01.TabIndex = 0
        Me.sprNS01.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprNS01.VerticalScrollBar.Name = ""
        ScrollBarRenderer2.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        ScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        ScrollBarRenderer2.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        ScrollBarRenderer2.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprNS01.VerticalScrollBar.Renderer = ScrollBarRenderer2
        '
        'sprNS01_Sheet1
        '
        Me.sprNS01_Sheet1.Reset()
        Me.sprNS01_Sheet1.SheetName = "Sheet1"
        Me.sprNS01_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprNS01_Sheet1.ColumnCount = 2
        Me.sprNS01_Sheet1.RowCount = 15
        Me.sprNS01_Sheet1.RowHeader.ColumnCount = 0
        TextCellType3.Multiline = True
        TextCellType3.WordWrap = True
        Me.sprNS01_Sheet1.Cells.Get(0, 0).CellType = TextCellType3
        Me.sprNS01_Sheet1.Cells.Get(0, 0).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sprNS01_Sheet1.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprNS01_Sheet1.Cells.Get(0, 0).RowSpan = 2
        Me.sprNS01_Sheet1.Cells.Get(0, 0).Tag = "A1_1_1"
        Me.sprNS01_Sheet1.Cells.Get(0, 0).Value = "1. 과거 낙상 경험 (3개월 이내)"
        Me.sprNS01_Sheet1.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS01_Sheet1.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprNS01_Sheet1.Cells.Get(0, 1).Tag = "A1_1_7"
        Me.sprNS01_Sheet1.Cells.Get(0, 1).Value = "있음"
        Me.sprNS01_Sheet1.Cells.Get(0, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType4.Multiline = True
        TextCellType4.WordWrap = True
        Me.sprNS01_Sheet1.Cells.Get(1, 0).CellType = TextCellType4
        Me.sprNS01_Sheet1.Cells.Get(1, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprNS01_Sheet1.Cells.Get(1, 1).Tag = "A1_1_8"
        Me.sprNS01_Sheet1.Cells.Get(1, 1).Value = "없음"
        Me.sprNS01_Sheet1.Cells.Get(1, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType5.Multiline = True
        TextCellType5.WordWrap = True
        Me.sprNS01_Sheet1.Cells.Get(2, 0).CellType = TextCellType5
        Me.sprNS01_Sheet1.Cells.Get(2, 0).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sprNS01_Sheet1.Cells.Get(2, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprNS01_Sheet1.Cells.Get(2, 0).RowSpan = 2
        Me.sprNS01_Sheet1.Cells.Get(2, 0).Tag = "A1_1_2"
        Me.sprNS01_Sheet1.Cells.Get(2, 0).Value = "2. 이차진단(부진단, 주진단 이외 치료중인) 확정된 질병 2가지 이상"
        Me.sprNS01_Sheet1.Cells.Get(2, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS01_Sheet1.Cells.Get(2, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprNS01_Sheet1.Cells.Get(2, 1).Tag = "A1_1_9"
        Me.sprNS01_Sheet1.Cells.Get(2, 1).Value = "있음"
        Me.sprNS01_Sheet1.Cells.Get(2, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType6.Multiline = True
        TextCellType6.WordWrap = True
        Me.sprNS01_Sheet1.Cells.Get(3, 0).CellType = TextCellType6
        Me.sprNS01_Sheet1.Cells.Get(3, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprNS01_Sheet1.Cells.Get(3, 1).Tag = "A1_1_10"
        Me.sprNS01_Sheet1.Cells.Get(3, 1).Value = "없음"
        Me.sprNS01_Sheet1.Cells.Get(3, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType7.Multiline = True
        TextCellType7.WordWrap = True
        Me.sprNS01_Sheet1.Cells.Get(4, 0).CellType = TextCellType7
        Me.sprNS01_Sheet1.Cells.Get(4, 0).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sprNS01_Sheet1.Cells.Get(4, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprNS01_Sheet1.Cells.Get(4, 0).RowSpan = 3
        Me.sprNS01_Sheet1.Cells.Get(4, 0).Tag = "A1_1_3"
        Me.sprNS01_Sheet1.Cells.Get(4, 0).Value = "3. 보행보조"
        Me.sprNS01_Sheet1.Cells.Get(4, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS01_Sheet1.Cells.Get(4, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprNS01_Sheet1.Cells.Get(4, 1).Tag = "A1_1_11"
        Me.sprNS01_Sheet1.Cells.Get(4, 1).Value = "이동 보조 가구(Furniture)를 잡고 보행"
        Me.sprNS01_Sheet1.Cells.Get(4, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType8.Multiline = True
        TextCellType8.WordWrap = True
        Me.sprNS01_Sheet1.Cells.Get(5, 0).CellType = TextCellType8
        Me.sprNS01_Sheet1.Cells.Get(5, 0).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sprNS01_Sheet1.Cells.Get(5, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprNS01_Sheet1.Cells.Get(5, 1).Tag = "A1_1_12"
        Me.sprNS01_Sheet1.Cells.Get(5, 1).Value = "목발 / 지팡이 / 보행기 사용"
        Me.sprNS01_Sheet1.Cells.Get(5, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType9.Multiline = True
        TextCellType9.WordWrap = True
        Me.sprNS01_Sheet1.Cells.Get(6, 0).CellType = TextCellType9
        Me.sprNS01_Sheet1.Cells.Get(6, 0).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sprNS01_Sheet1.Cells.Get(6, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprNS01_Sheet1.Cells.Get(6, 1).Tag = "A1_1_13"
        Me.sprNS01_Sheet1.Cells.Get(6, 1).Value = "보조기 사용안함 / 침상안정 / 휠체어 / 간호사 도와줌"
        Me.sprNS01_Sheet1.Cells.Get(6, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType10.Multiline = True
        TextCellType10.WordWrap = True
        Me.sprNS01_Sheet1.Cells.Get(7, 0).CellType = TextCellType10
        Me.sprNS01_Sheet1.Cells.Get(7, 0).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sprNS01_Sheet1.Cells.Get(7, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprNS01_Sheet1.Cells.Get(7, 0).RowSpan = 2
        Me.sprNS01_Sheet1.Cells.Get(7, 0).Tag = "A1_1_4"
        Me.sprNS01_Sheet1.Cells.Get(7, 0).Value = "4. 정맥수액요법 / HepainLock"
        Me.sprNS01_Sheet1.Cells.Get(7, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS01_Sheet1.Cells.Get(7, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprNS01_Sheet1.Cells.Get(7, 1).Tag = "A1_1_14"
        Me.sprNS01_Sheet1.Cells.Get(7, 1).Value = "있음"
        Me.sprNS01_Sheet1.Cells.Get(7, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType11.Multiline = True
        TextCellType11.WordWrap = True
        Me.sprNS01_Sheet1.Cells.Get(8, 0).CellType = TextCellType11
        Me.sprNS01_Sheet1.Cells.Get(8, 0).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sprNS01_Sheet1.Cells.Get(8, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprNS01_Sheet1.Cells.Get(8, 1).Tag = "A1_1_15"
        Me.sprNS01_Sheet1.Cells.Get(8, 1).Value = "없음"
        Me.sprNS01_Sheet1.Cells.Get(8, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType12.Multiline = True
        TextCellType12.WordWrap = True
        Me.sprNS01_Sheet1.Cells.Get(9, 0).CellType = TextCellType12
        Me.sprNS01_Sheet1.Cells.Get(9, 0).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sprNS01_Sheet1.Cells.Get(9, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprNS01_Sheet1.Cells.Get(9, 0).RowSpan = 3
        Me.sprNS01_Sheet1.Cells.Get(9, 0).Tag = "A1_1_5"
        Me.sprNS01_Sheet1.Cells.Get(9, 0).Value = "5. 걸음걸이 / 이동"
        Me.sprNS01_Sheet1.Cells.Get(9, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS01_Sheet1.Cells.Get(9, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprNS01_Sheet1.Cells.Get(9, 1).Tag = "A1_1_16"
        Me.sprNS01_Sheet1.Cells.Get(9, 1).Value = "장애가 있음"
        Me.sprNS01_Sheet1.Cells.Get(9, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType13.Multiline = True
        TextCellType13.WordWrap = True
        Me.sprNS01_Sheet1.Cells.Get(10, 0).CellType = TextCellType13
        Me.sprNS01_Sheet1.Cells.Get(10, 0).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sprNS01_Sheet1.Cells.Get(10, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprNS01_Sheet1.Cells.Get(10, 1).Tag = "A1_1_17"
        Me.sprNS01_Sheet1.Cells.Get(10, 1).Value = "허약함"
        Me.sprNS01_Sheet1.Cells.Get(10, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType14.Multiline = True
        TextCellType14.WordWrap = True
        Me.sprNS01_Sheet1.Cells.Get(11, 0).CellType = TextCellType14
        Me.sprNS01_Sheet1.Cells.Get(11, 0).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sprNS01_Sheet1.Cells.Get(11, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprNS01_Sheet1.Cells.Get(11, 1).Tag = "A1_1_18"
        Me.sprNS01_Sheet1.Cells.Get(11, 1).Value = "정상 / 침상안정 / 부동"
        Me.sprNS01_Sheet1.Cells.Get(11, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType15.Multiline = True
        TextCellType15.WordWrap = True
        Me.sprNS01_Sheet1.Cells.Get(12, 0).CellType = TextCellType15
        Me.sprNS01_Sheet1.Cells.Get(12, 0).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sprNS01_Sheet1.Cells.Get(12, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprNS01_Sheet1.Cells.Get(12, 0).RowSpan = 2
        Me.sprNS01_Sheet1.Cells.Get(12, 0).Tag = "A1_1_6"
        Me.sprNS01_Sheet1.Cells.Get(12, 0).Value = "6. 의식 / 정신상태"
        Me.sprNS01_Sheet1.Cells.Get(12, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS01_Sheet1.Cells.Get(12, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprNS01_Sheet1.Cells.Get(12, 1).Tag = "A1_1_19"
        Me.sprNS01_Sheet1.Cells.Get(12, 1).Value = "자신의 기능 수준을 과대평가 하거나 잊어버림"
        Me.sprNS01_Sheet1.Cells.Get(12, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType16.Multiline = True
        TextCellType16.WordWrap = True
        Me.sprNS01_Sheet1.Cells.Get(13, 0).CellType = TextCellType16
        Me.sprNS01_Sheet1.Cells.Get(13, 0).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sprNS01_Sheet1.Cells.Get(13, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprNS01_Sheet1.Cells.Get(13, 1).Tag = "A1_1_20"
        Me.sprNS01_Sheet1.Cells.Get(13, 1).Value = "자신의 기능 수준에 대해 잘 알고 있음"
        Me.sprNS01_Sheet1.Cells.Get(13, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType17.Multiline = True
        Me.sprNS01_Sheet1.Cells.Get(14, 0).CellType = TextCellType17
        Me.sprNS01_Sheet1.Cells.Get(14, 0).ColumnSpan = 2
        Me.sprNS01_Sheet1.Cells.Get(14, 0).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprNS01_Sheet1.Cells.Get(14, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprNS01_Sheet1.Cells.Get(14, 0).Tag = "A1_1_21"
        Me.sprNS01_Sheet1.Cells.Get(14, 0).Value = "MFS <= 24 [정상] / 25 <= MFS <= 50 [낙상 저위험 환자] / MFS >= 51 [낙상 고위험 환자]"
        Me.sprNS01_Sheet1.Cells.Get(14, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS01_Sheet1.ColumnFooter.DefaultStyle.BackColor = Color.Empty
        Me.sprNS01_Sheet1.ColumnFooter.DefaultStyle.ForeColor = Color.Empty
        Me.sprNS01_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprNS01_Sheet1.ColumnFooterSheetCornerStyle.BackColor = Color.Empty
        Me.sprNS01_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = Color.Empty
        Me.sprNS01_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprNS01_Sheet1.ColumnHeader.Cells.Get(0, 0).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprNS01_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "구 분"
        Me.sprNS01_Sheet1.ColumnHeader.Cells.Get(0, 1).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprNS01_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "척 도"
        Me.sprNS01_Sheet1.ColumnHeader.DefaultStyle.BackColor = Color.Empty
        Me.sprNS01_Sheet1.ColumnHeader.DefaultStyle.ForeColor = Color.Empty
        Me.sprNS01_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        TextCellType18.Multiline = True
        Me.sprNS01_Sheet1.Columns.Get(0).CellType = TextCellType18
        Me.sprNS01_Sheet1.Columns.Get(0).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sprNS01_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprNS01_Sheet1.Columns.Get(0).Label = "구 분"
        Me.sprNS01_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS01_Sheet1.Columns.Get(0).Width = 200.0!
        TextCellType19.Multiline = True
        TextCellType19.WordWrap = True
        Me.sprNS01_Sheet1.Columns.Get(1).CellType = TextCellType19
        Me.sprNS01_Sheet1.Columns.Get(1).Label = "척 도"
        Me.sprNS01_Sheet1.Columns.Get(1).Width = 357.0!
        Me.sprNS01_Sheet1.DefaultStyle.BackColor = Color.Empty
        Me.sprNS01_Sheet1.DefaultStyle.ForeColor = Color.Empty
        Me.sprNS01_Sheet1.DefaultStyle.Locked = False
        Me.sprNS01_Sheet1.FilterBar.DefaultStyle.BackColor = Color.Empty
        Me.sprNS01_Sheet1.FilterBar.DefaultStyle.ForeColor = Color.Empty
        Me.sprNS01_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprNS01_Sheet1.FilterBarHeaderStyle.BackColor = Color.Empty
        Me.sprNS01_Sheet1.FilterBarHeaderStyle.ForeColor = Color.Empty
        Me.sprNS01_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprNS01_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprNS01_Sheet1.Protect = True
        Me.sprNS01_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprNS01_Sheet1.RowHeader.DefaultStyle.BackColor = Color.Empty
        Me.sprNS01_Sheet1.RowHeader.DefaultStyle.ForeColor = Color.Empty
        Me.sprNS01_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprNS01_Sheet1.Rows.Get(0).Height = 32.0!
        Me.sprNS01_Sheet1.Rows.Get(1).Height = 32.0!
        Me.sprNS01_Sheet1.Rows.Get(2).Height = 32.0!
        Me.sprNS01_Sheet1.Rows.Get(3).Height = 32.0!
        Me.sprNS01_Sheet1.Rows.Get(4).Height = 32.0!
        Me.sprNS01_Sheet1.Rows.Get(5).Height = 32.0!
        Me.sprNS01_Sheet1.Rows.Get(6).Height = 32.0!
        Me.sprNS01_Sheet1.Rows.Get(7).Height = 32.0!
        Me.sprNS01_Sheet1.Rows.Get(8).Height = 32.0!
        Me.sprNS01_Sheet1.Rows.Get(9).Height = 32.0!
        Me.sprNS01_Sheet1.Rows.Get(10).Height = 32.0!
        Me.sprNS01_Sheet1.Rows.Get(11).Height = 32.0!
        Me.sprNS01_Sheet1.Rows.Get(12).Height = 32.0!
        Me.sprNS01_Sheet1.Rows.Get(13).Height = 32.0!
        Me.sprNS01_Sheet1.Rows.Get(14).Height = 70.0!
        Me.sprNS01_Sheet1.SheetCornerStyle.BackColor = Color.Empty
        Me.sprNS01_Sheet1.SheetCornerStyle.ForeColor = Color.Empty
        Me.sprNS01_Sheet1.SheetCornerStyle.Locked = False
        Me.sprNS01_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNS01_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'pnlA_chk1
        '
        Me.pnlA_chk1.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlA_chk1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.pnlA_chk1.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlA_chk1.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlA_chk1.Location = New System.Drawing.Point(0, 0)
        Me.pnlA_chk1.Name = "pnlA_chk1"
        Me.pnlA_chk1.Size = New System.Drawing.Size(584, 40)
        Me.pnlA_chk1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlA_chk1.Style.BackColor1.Color = System.Drawing.Color.LightSteelBlue
        Me.pnlA_chk1.Style.BackColor2.Color = System.Drawing.Color.LightSteelBlue
        Me.pnlA_chk1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlA_chk1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlA_chk1.Style.GradientAngle = 90
        Me.pnlA_chk1.TabIndex = 12
        Me.pnlA_chk1.Text = "1번"
        '
        'PanelEx3
        '
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx3.Controls.Add(Me.chkA1_2)
        Me.PanelEx3.Controls.Add(Me.chkA1_1)
        Me.PanelEx3.Controls.Add(Me.LabelX5)
        Me.PanelEx3.Controls.Add(Me.btnA1Cancel)
        Me.PanelEx3.Controls.Add(Me.btnA1save)
        Me.PanelEx3.Controls.Add(Me.LabelX6)
        Me.PanelEx3.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx3.Location = New System.Drawing.Point(1, 1)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(1144, 63)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx3.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 526
        '
        'chkA1_2
        '
        Me.chkA1_2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkA1_2.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkA1_2.Location = New System.Drawing.Point(269, 8)
        Me.chkA1_2.Name = "chkA1_2"
        Me.chkA1_2.Size = New System.Drawing.Size(59, 23)
        Me.chkA1_2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.chkA1_2.TabIndex = 508
        Me.chkA1_2.Text = "2번"
        '
        'chkA1_1
        '
        Me.chkA1_1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkA1_1.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkA1_1.Location = New System.Drawing.Point(193, 8)
        Me.chkA1_1.Name = "chkA1_1"
        Me.chkA1_1.Size = New System.Drawing.Size(70, 23)
        Me.chkA1_1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.chkA1_1.TabIndex = 507
        Me.chkA1_1.Text = "1번"
        '
        'LabelX5
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX5.ForeColor = System.Drawing.Color.Red
        Me.LabelX5.Location = New System.Drawing.Point(12, 37)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(494, 23)
        Me.LabelX5.TabIndex = 513
        Me.LabelX5.Text = "(항목 변경 : 변경할 항목을 더블클릭하여 텍스트 입력 후 저장하시면 됩니다.)"
        '
        'btnA1Cancel
        '
        Me.btnA1Cancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnA1Cancel.BackColor = System.Drawing.Color.HotPink
        Me.btnA1Cancel.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.btnA1Cancel.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnA1Cancel.Location = New System.Drawing.Point(1075, 5)
        Me.btnA1Cancel.Name = "btnA1Cancel"
        Me.btnA1Cancel.Size = New System.Drawing.Size(61, 54)
        Me.btnA1Cancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.btnA1Cancel.SymbolColor = System.Drawing.Color.White
        Me.btnA1Cancel.TabIndex = 512
        Me.btnA1Cancel.TabStop = False
        Me.btnA1Cancel.Text = "취소"
        Me.btnA1Cancel.TextColor = System.Drawing.Color.White
        '
        'btnA1save
        '
        Me.btnA1save.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnA1save.BackColor = System.Drawing.Color.SteelBlue
        Me.btnA1save.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.btnA1save.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnA1save.Location = New System.Drawing.Point(1012, 5)
        Me.btnA1save.Name = "btnA1save"
        Me.btnA1save.Size = New System.Drawing.Size(61, 54)
        Me.btnA1save.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.btnA1save.SymbolColor = System.Drawing.Color.White
        Me.btnA1save.TabIndex = 511
        Me.btnA1save.TabStop = False
        Me.btnA1save.Text = "저장"
        Me.btnA1save.TextColor = System.Drawing.Color.White
        '
        'LabelX6
        '
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX6.Location = New System.Drawing.Point(12, 10)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(175, 23)
        Me.LabelX6.TabIndex = 509
        Me.LabelX6.Text = "낙상위험도 평가도구 설정 "
        '
        'tcn1
        '
        Me.tcn1.AttachedControl = Me.TabControlPanel1
        Me.tcn1.Name = "tcn1"
        Me.tcn1.Text = "낙상위험도평가도구"
        '
        'TabControlPanel3
        '
        Me.TabControlPanel3.Controls.Add(Me.PanelEx5)
        Me.TabControlPanel3.Controls.Add(Me.PanelEx9)
        Me.TabControlPanel3.Controls.Add(Me.PanelEx11)
        Me.TabControlPanel3.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel3.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel3.Name = "TabControlPanel3"
        Me.TabControlPanel3.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel3.Size = New System.Drawing.Size(1146, 827)
        Me.TabControlPanel3.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel3.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel3.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel3.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel3.Style.GradientAngle = 90
        Me.TabControlPanel3.TabIndex = 9
        Me.TabControlPanel3.TabItem = Me.tcn3
        '
        'PanelEx5
        '
        Me.PanelEx5.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx5.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx5.Controls.Add(Me.SprYokchang2)
        Me.PanelEx5.Controls.Add(Me.pnlB_chk2)
        Me.PanelEx5.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx5.Location = New System.Drawing.Point(585, 64)
        Me.PanelEx5.Name = "PanelEx5"
        Me.PanelEx5.Size = New System.Drawing.Size(560, 762)
        Me.PanelEx5.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx5.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx5.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelEx5.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx5.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx5.Style.GradientAngle = 90
        Me.PanelEx5.TabIndex = 538
        '
        'SprYokchang2
        '
        Me.SprYokchang2.AccessibleDescription = "SprYokchang2, Sheet1, Row 0, Column 0"
        Me.SprYokchang2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SprYokchang2.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.SprYokchang2.HorizontalScrollBar.Name = ""
        ScrollBarRenderer3.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        ScrollBarRenderer3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        ScrollBarRenderer3.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        ScrollBarRenderer3.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.SprYokchang2.HorizontalScrollBar.Renderer = ScrollBarRenderer3
        Me.SprYokchang2.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.SprYokchang2.Location = New System.Drawing.Point(0, 40)
        Me.SprYokchang2.Name = "SprYokchang2"
        Me.SprYokchang2.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.SprYokchang2_Sheet1})
        Me.SprYokchang2.Size = New System.Drawing.Size(560, 722)
        Me.SprYokchang2.TabIndex = 21
        Me.SprYokchang2.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.SprYokchang2.VerticalScrollBar.Name = ""
        ScrollBarRenderer4.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        ScrollBarRenderer4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        ScrollBarRenderer4.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        ScrollBarRenderer4.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.SprYokchang2.VerticalScrollBar.Renderer = ScrollBarRenderer4
        Me.SprYokchang2.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.SprYokchang2.SetViewportTopRow(0, 0, 8)
        '
        'SprYokchang2_Sheet1
        '
        Me.SprYokchang2_Sheet1.Reset()
        Me.SprYokchang2_Sheet1.SheetName = "Sheet1"
        Me.SprYokchang2_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.SprYokchang2_Sheet1.ColumnCount = 3
        Me.SprYokchang2_Sheet1.RowCount = 42
        Me.SprYokchang2_Sheet1.Cells.Get(0, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SprYokchang2_Sheet1.Cells.Get(0, 0).Border = ComplexBorder4
        Me.SprYokchang2_Sheet1.Cells.Get(0, 0).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.SprYokchang2_Sheet1.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.SprYokchang2_Sheet1.Cells.Get(0, 0).Locked = True
        Me.SprYokchang2_Sheet1.Cells.Get(0, 0).Tag = ""
        Me.SprYokchang2_Sheet1.Cells.Get(0, 0).Value = "항 목"
        Me.SprYokchang2_Sheet1.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SprYokchang2_Sheet1.Cells.Get(0, 1).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SprYokchang2_Sheet1.Cells.Get(0, 1).Border = ComplexBorder4
        Me.SprYokchang2_Sheet1.Cells.Get(0, 1).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.SprYokchang2_Sheet1.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.SprYokchang2_Sheet1.Cells.Get(0, 1).Locked = True
        Me.SprYokchang2_Sheet1.Cells.Get(0, 1).Tag = ""
        Me.SprYokchang2_Sheet1.Cells.Get(0, 1).Value = "점수 - 척도"
        Me.SprYokchang2_Sheet1.Cells.Get(0, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SprYokchang2_Sheet1.Cells.Get(0, 2).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SprYokchang2_Sheet1.Cells.Get(0, 2).Border = ComplexBorder4
        Me.SprYokchang2_Sheet1.Cells.Get(0, 2).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.SprYokchang2_Sheet1.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.SprYokchang2_Sheet1.Cells.Get(0, 2).Locked = True
        Me.SprYokchang2_Sheet1.Cells.Get(0, 2).Tag = ""
        Me.SprYokchang2_Sheet1.Cells.Get(0, 2).Value = "내          용"
        Me.SprYokchang2_Sheet1.Cells.Get(0, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SprYokchang2_Sheet1.Cells.Get(1, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(179, Byte), Integer))
        TextCellType20.Multiline = True
        TextCellType20.WordWrap = True
        Me.SprYokchang2_Sheet1.Cells.Get(1, 0).CellType = TextCellType20
        Me.SprYokchang2_Sheet1.Cells.Get(1, 0).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.SprYokchang2_Sheet1.Cells.Get(1, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.SprYokchang2_Sheet1.Cells.Get(1, 0).Locked = False
        Me.SprYokchang2_Sheet1.Cells.Get(1, 0).RowSpan = 8
        Me.SprYokchang2_Sheet1.Cells.Get(1, 0).Tag = "B2_1_T1"
        Me.SprYokchang2_Sheet1.Cells.Get(1, 0).Value = "감 각" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "인 지" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "정 도"
        Me.SprYokchang2_Sheet1.Cells.Get(1, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SprYokchang2_Sheet1.Cells.Get(1, 1).CellType = TextCellType21
        Me.SprYokchang2_Sheet1.Cells.Get(1, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.SprYokchang2_Sheet1.Cells.Get(1, 1).RowSpan = 2
        Me.SprYokchang2_Sheet1.Cells.Get(1, 1).Tag = "B2_1_1"
        Me.SprYokchang2_Sheet1.Cells.Get(1, 1).Value = "1. 감각 완전 제한됨"
        Me.SprYokchang2_Sheet1.Cells.Get(1, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SprYokchang2_Sheet1.Cells.Get(1, 2).BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.SprYokchang2_Sheet1.Cells.Get(1, 2).CellType = TextCellType22
        Me.SprYokchang2_Sheet1.Cells.Get(1, 2).Tag = "B2_1_27"
        Me.SprYokchang2_Sheet1.Cells.Get(1, 2).Value = "의식수준이 떨어지거나 진정/안정제 복용/투여 등으로 통증 자극에 반응이 없음."
        Me.SprYokchang2_Sheet1.Cells.Get(2, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SprYokchang2_Sheet1.Cells.Get(2, 0).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.SprYokchang2_Sheet1.Cells.Get(2, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.SprYokchang2_Sheet1.Cells.Get(2, 0).Locked = True
        Me.SprYokchang2_Sheet1.Cells.Get(2, 0).Tag = ""
        Me.SprYokchang2_Sheet1.Cells.Get(2, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SprYokchang2_Sheet1.Cells.Get(2, 1).CellType = TextCellType23
        Me.SprYokchang2_Sheet1.Cells.Get(2, 2).BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.SprYokchang2_Sheet1.Cells.Get(2, 2).CellType = TextCellType24
        Me.SprYokchang2_Sheet1.Cells.Get(2, 2).Tag = "B2_1_28"
        Me.SprYokchang2_Sheet1.Cells.Get(2, 2).Value = "(통증자극에 대해 신음하거나 주먹을 쥔다거나 할 수 없음)"
        Me.SprYokchang2_Sheet1.Cells.Get(3, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        TextCellType25.Multiline = True
        Me.SprYokchang2_Sheet1.Cells.Get(3, 0).CellType = TextCellType25
        Me.SprYokchang2_Sheet1.Cells.Get(3, 0).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.SprYokchang2_Sheet1.Cells.Get(3, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.SprYokchang2_Sheet1.Cells.Get(3, 0).Locked = True
        Me.SprYokchang2_Sheet1.Cells.Get(3, 0).Tag = ""
        Me.SprYokchang2_Sheet1.Cells.Get(3, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SprYokchang2_Sheet1.Cells.Get(3, 1).CellType = TextCellType26
    End Sub
End Class
