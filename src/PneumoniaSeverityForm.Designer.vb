<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class PneumoniaSeverityForm
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PneumoniaSeverityForm))
        Dim ItemTextCellType As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim SeverityComboCellType As FarPoint.Win.Spread.CellType.ComboBoxCellType = New FarPoint.Win.Spread.CellType.ComboBoxCellType()
        Dim ScoreComboCellType As FarPoint.Win.Spread.CellType.ComboBoxCellType = New FarPoint.Win.Spread.CellType.ComboBoxCellType()
        Me.RootPanel = New DevExpress.XtraEditors.PanelControl()
        Me.SeverityPanel = New DevExpress.XtraEditors.PanelControl()
        Me.xTabControl = New DevExpress.XtraTab.XtraTabControl()
        Me.성인 = New DevExpress.XtraTab.XtraTabPage()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.LabelControl70 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl69 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl68 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl67 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl66 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl65 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl64 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl63 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl62 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl61 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl60 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl59 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl58 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl57 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl56 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl55 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl54 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl53 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl51 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl52 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl49 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl50 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl47 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl48 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl46 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl45 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl44 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl43 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl42 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl41 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl40 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl35 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl36 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl37 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl38 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl39 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl31 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl32 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl34 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl27 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl28 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl29 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl33 = New DevExpress.XtraEditors.LabelControl()
        Me.소아 = New DevExpress.XtraTab.XtraTabPage()
        Me.HiddenDateBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.G1auto = New System.Windows.Forms.TextBox()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.ScorePanel = New DevExpress.XtraEditors.PanelControl()
        Me.ScoreSpread = New FarPoint.Win.Spread.FpSpread(CType(32, FarPoint.Win.Spread.LegacyBehaviors), resources.GetObject("pnlB.Controls"))
        Me.sprJJD_소아 = Me.ScoreSpread.GetSheet(0)
        Me.sprJJD_성인 = Me.ScoreSpread.GetSheet(1)
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.HeaderPanel = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl8 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.pb_sign = New System.Windows.Forms.PictureBox()
        Me.txtAppraiser = New System.Windows.Forms.TextBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.LabelControl73 = New DevExpress.XtraEditors.LabelControl()
        Me.txtAllscore = New System.Windows.Forms.TextBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.LabelControl72 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl71 = New DevExpress.XtraEditors.LabelControl()
        Me.pnlA_Right = New DevExpress.XtraEditors.PanelControl()
        Me.txtOxygen = New System.Windows.Forms.TextBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl7 = New DevExpress.XtraEditors.PanelControl()
        Me.pnlA_Left = New DevExpress.XtraEditors.PanelControl()
        Me.chkA_gita = New DevExpress.XtraEditors.CheckEdit()
        Me.CommunityPneumoniaCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        CType(Me.RootPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RootPanel.SuspendLayout()
        CType(Me.SeverityPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SeverityPanel.SuspendLayout()
        CType(Me.xTabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xTabControl.SuspendLayout()
        Me.성인.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.소아.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.ScorePanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ScorePanel.SuspendLayout()
        CType(Me.ScoreSpread, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.HeaderPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HeaderPanel.SuspendLayout()
        CType(Me.PanelControl8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.pb_sign, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        CType(Me.pnlA_Right, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlA_Right.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlA_Left, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlA_Left.SuspendLayout()
        CType(Me.chkA_gita.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CommunityPneumoniaCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'RootPanel
        '
        Me.RootPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RootPanel.Controls.Add(Me.SeverityPanel)
        Me.RootPanel.Controls.Add(Me.ScorePanel)
        Me.RootPanel.Controls.Add(Me.HeaderPanel)
        Me.RootPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RootPanel.Location = New System.Drawing.Point(0, 0)
        Me.RootPanel.Name = "RootPanel"
        Me.RootPanel.Size = New System.Drawing.Size(1000, 840)
        Me.RootPanel.TabIndex = 0
        '
        'SeverityPanel
        '
        Me.SeverityPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SeverityPanel.Controls.Add(Me.xTabControl)
        Me.SeverityPanel.Controls.Add(Me.PanelControl4)
        Me.SeverityPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SeverityPanel.Location = New System.Drawing.Point(0, 511)
        Me.SeverityPanel.Name = "SeverityPanel"
        Me.SeverityPanel.Size = New System.Drawing.Size(1000, 329)
        Me.SeverityPanel.TabIndex = 3
        '
        'xTabControl
        '
        Me.xTabControl.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xTabControl.Appearance.Options.UseFont = True
        Me.xTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.xTabControl.Location = New System.Drawing.Point(0, 27)
        Me.xTabControl.Name = "xTabControl"
        Me.xTabControl.SelectedTabPage = Me.성인
        Me.xTabControl.Size = New System.Drawing.Size(1000, 302)
        Me.xTabControl.TabIndex = 2
        Me.xTabControl.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.소아, Me.성인})
        '
        '성인
        '
        Me.성인.Controls.Add(Me.TableLayoutPanel1)
        Me.성인.Controls.Add(Me.LabelControl49)
        Me.성인.Controls.Add(Me.LabelControl50)
        Me.성인.Controls.Add(Me.LabelControl47)
        Me.성인.Controls.Add(Me.LabelControl48)
        Me.성인.Controls.Add(Me.LabelControl46)
        Me.성인.Controls.Add(Me.LabelControl45)
        Me.성인.Controls.Add(Me.LabelControl44)
        Me.성인.Controls.Add(Me.LabelControl43)
        Me.성인.Controls.Add(Me.LabelControl42)
        Me.성인.Controls.Add(Me.LabelControl41)
        Me.성인.Controls.Add(Me.LabelControl40)
        Me.성인.Controls.Add(Me.LabelControl35)
        Me.성인.Controls.Add(Me.LabelControl36)
        Me.성인.Controls.Add(Me.LabelControl37)
        Me.성인.Controls.Add(Me.LabelControl38)
        Me.성인.Controls.Add(Me.LabelControl39)
        Me.성인.Controls.Add(Me.LabelControl30)
        Me.성인.Controls.Add(Me.LabelControl31)
        Me.성인.Controls.Add(Me.LabelControl32)
        Me.성인.Controls.Add(Me.LabelControl34)
        Me.성인.Controls.Add(Me.LabelControl15)
        Me.성인.Controls.Add(Me.LabelControl27)
        Me.성인.Controls.Add(Me.LabelControl28)
        Me.성인.Controls.Add(Me.LabelControl29)
        Me.성인.Controls.Add(Me.LabelControl16)
        Me.성인.Controls.Add(Me.LabelControl22)
        Me.성인.Controls.Add(Me.LabelControl23)
        Me.성인.Controls.Add(Me.LabelControl24)
        Me.성인.Controls.Add(Me.LabelControl25)
        Me.성인.Controls.Add(Me.LabelControl21)
        Me.성인.Controls.Add(Me.LabelControl20)
        Me.성인.Controls.Add(Me.LabelControl19)
        Me.성인.Controls.Add(Me.LabelControl18)
        Me.성인.Controls.Add(Me.LabelControl17)
        Me.성인.Controls.Add(Me.LabelControl26)
        Me.성인.Controls.Add(Me.LabelControl33)
        Me.성인.Name = "성인"
        Me.성인.Size = New System.Drawing.Size(998, 276)
        Me.성인.Text = "성인"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel1.ColumnCount = 5
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 22.10526!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 13.92111!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 21.34571!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.61717!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 28.53828!))
        Me.TableLayoutPanel1.Controls.Add(Me.LabelControl70, 4, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelControl69, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelControl68, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelControl67, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelControl66, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelControl65, 4, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelControl64, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelControl63, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelControl62, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelControl61, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelControl60, 4, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelControl59, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelControl58, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelControl57, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelControl56, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelControl55, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelControl54, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelControl53, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelControl51, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelControl52, 1, 0)
        Me.TableLayoutPanel1.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(468, 86)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(479, 153)
        Me.TableLayoutPanel1.TabIndex = 299
        '
        'LabelControl70
        '
        Me.LabelControl70.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl70.Appearance.Options.UseFont = True
        Me.LabelControl70.Appearance.Options.UseTextOptions = True
        Me.LabelControl70.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl70.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl70.Location = New System.Drawing.Point(345, 118)
        Me.LabelControl70.Name = "LabelControl70"
        Me.LabelControl70.Size = New System.Drawing.Size(130, 31)
        Me.LabelControl70.TabIndex = 19
        Me.LabelControl70.Text = "빠른 입원치료 필요"
        '
        'LabelControl69
        '
        Me.LabelControl69.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl69.Appearance.Options.UseFont = True
        Me.LabelControl69.Appearance.Options.UseTextOptions = True
        Me.LabelControl69.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl69.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl69.Location = New System.Drawing.Point(276, 118)
        Me.LabelControl69.Name = "LabelControl69"
        Me.LabelControl69.Size = New System.Drawing.Size(62, 31)
        Me.LabelControl69.TabIndex = 18
        Me.LabelControl69.Text = "3 또는 4"
        '
        'LabelControl68
        '
        Me.LabelControl68.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl68.Appearance.Options.UseFont = True
        Me.LabelControl68.Appearance.Options.UseTextOptions = True
        Me.LabelControl68.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl68.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl68.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl68.Location = New System.Drawing.Point(175, 118)
        Me.LabelControl68.Name = "LabelControl68"
        Me.LabelControl68.Size = New System.Drawing.Size(94, 31)
        Me.LabelControl68.TabIndex = 17
        Me.LabelControl68.Text = "중증 폐렴으로" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "치료"
        '
        'LabelControl67
        '
        Me.LabelControl67.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl67.Appearance.Options.UseFont = True
        Me.LabelControl67.Appearance.Options.UseTextOptions = True
        Me.LabelControl67.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl67.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl67.Location = New System.Drawing.Point(109, 118)
        Me.LabelControl67.Name = "LabelControl67"
        Me.LabelControl67.Size = New System.Drawing.Size(59, 31)
        Me.LabelControl67.TabIndex = 16
        Me.LabelControl67.Text = "3 ~ 5"
        '
        'LabelControl66
        '
        Me.LabelControl66.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl66.Appearance.Options.UseFont = True
        Me.LabelControl66.Appearance.Options.UseTextOptions = True
        Me.LabelControl66.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl66.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl66.Location = New System.Drawing.Point(4, 118)
        Me.LabelControl66.Name = "LabelControl66"
        Me.LabelControl66.Size = New System.Drawing.Size(98, 31)
        Me.LabelControl66.TabIndex = 15
        Me.LabelControl66.Text = "높음"
        '
        'LabelControl65
        '
        Me.LabelControl65.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl65.Appearance.Options.UseFont = True
        Me.LabelControl65.Appearance.Options.UseTextOptions = True
        Me.LabelControl65.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl65.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl65.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl65.Location = New System.Drawing.Point(345, 80)
        Me.LabelControl65.Name = "LabelControl65"
        Me.LabelControl65.Size = New System.Drawing.Size(130, 31)
        Me.LabelControl65.TabIndex = 14
        Me.LabelControl65.Text = "입원 가능한 병원으로" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "의뢰 및 평가 필요"
        '
        'LabelControl64
        '
        Me.LabelControl64.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl64.Appearance.Options.UseFont = True
        Me.LabelControl64.Appearance.Options.UseTextOptions = True
        Me.LabelControl64.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl64.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl64.Location = New System.Drawing.Point(276, 80)
        Me.LabelControl64.Name = "LabelControl64"
        Me.LabelControl64.Size = New System.Drawing.Size(62, 31)
        Me.LabelControl64.TabIndex = 13
        Me.LabelControl64.Text = "1 또는 2"
        '
        'LabelControl63
        '
        Me.LabelControl63.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl63.Appearance.Options.UseFont = True
        Me.LabelControl63.Appearance.Options.UseTextOptions = True
        Me.LabelControl63.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl63.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl63.Location = New System.Drawing.Point(175, 80)
        Me.LabelControl63.Name = "LabelControl63"
        Me.LabelControl63.Size = New System.Drawing.Size(94, 31)
        Me.LabelControl63.TabIndex = 12
        Me.LabelControl63.Text = "입원치료"
        '
        'LabelControl62
        '
        Me.LabelControl62.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl62.Appearance.Options.UseFont = True
        Me.LabelControl62.Appearance.Options.UseTextOptions = True
        Me.LabelControl62.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl62.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl62.Location = New System.Drawing.Point(109, 80)
        Me.LabelControl62.Name = "LabelControl62"
        Me.LabelControl62.Size = New System.Drawing.Size(59, 31)
        Me.LabelControl62.TabIndex = 11
        Me.LabelControl62.Text = "2"
        '
        'LabelControl61
        '
        Me.LabelControl61.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl61.Appearance.Options.UseFont = True
        Me.LabelControl61.Appearance.Options.UseTextOptions = True
        Me.LabelControl61.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl61.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl61.Location = New System.Drawing.Point(4, 80)
        Me.LabelControl61.Name = "LabelControl61"
        Me.LabelControl61.Size = New System.Drawing.Size(98, 31)
        Me.LabelControl61.TabIndex = 10
        Me.LabelControl61.Text = "중등도"
        '
        'LabelControl60
        '
        Me.LabelControl60.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl60.Appearance.Options.UseFont = True
        Me.LabelControl60.Appearance.Options.UseTextOptions = True
        Me.LabelControl60.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl60.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl60.Location = New System.Drawing.Point(345, 42)
        Me.LabelControl60.Name = "LabelControl60"
        Me.LabelControl60.Size = New System.Drawing.Size(130, 31)
        Me.LabelControl60.TabIndex = 9
        Me.LabelControl60.Text = "집에서 치료가능"
        '
        'LabelControl59
        '
        Me.LabelControl59.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl59.Appearance.Options.UseFont = True
        Me.LabelControl59.Appearance.Options.UseTextOptions = True
        Me.LabelControl59.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl59.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl59.Location = New System.Drawing.Point(276, 42)
        Me.LabelControl59.Name = "LabelControl59"
        Me.LabelControl59.Size = New System.Drawing.Size(62, 31)
        Me.LabelControl59.TabIndex = 8
        Me.LabelControl59.Text = "0"
        '
        'LabelControl58
        '
        Me.LabelControl58.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl58.Appearance.Options.UseFont = True
        Me.LabelControl58.Appearance.Options.UseTextOptions = True
        Me.LabelControl58.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl58.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl58.Location = New System.Drawing.Point(175, 42)
        Me.LabelControl58.Name = "LabelControl58"
        Me.LabelControl58.Size = New System.Drawing.Size(94, 31)
        Me.LabelControl58.TabIndex = 7
        Me.LabelControl58.Text = "집에서 치료"
        '
        'LabelControl57
        '
        Me.LabelControl57.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl57.Appearance.Options.UseFont = True
        Me.LabelControl57.Appearance.Options.UseTextOptions = True
        Me.LabelControl57.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl57.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl57.Location = New System.Drawing.Point(109, 42)
        Me.LabelControl57.Name = "LabelControl57"
        Me.LabelControl57.Size = New System.Drawing.Size(59, 31)
        Me.LabelControl57.TabIndex = 6
        Me.LabelControl57.Text = "0 또는 1"
        '
        'LabelControl56
        '
        Me.LabelControl56.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl56.Appearance.Options.UseFont = True
        Me.LabelControl56.Appearance.Options.UseTextOptions = True
        Me.LabelControl56.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl56.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl56.Location = New System.Drawing.Point(4, 42)
        Me.LabelControl56.Name = "LabelControl56"
        Me.LabelControl56.Size = New System.Drawing.Size(98, 31)
        Me.LabelControl56.TabIndex = 5
        Me.LabelControl56.Text = "낮음"
        '
        'LabelControl55
        '
        Me.LabelControl55.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl55.Appearance.Options.UseFont = True
        Me.LabelControl55.Appearance.Options.UseTextOptions = True
        Me.LabelControl55.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl55.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl55.Location = New System.Drawing.Point(345, 4)
        Me.LabelControl55.Name = "LabelControl55"
        Me.LabelControl55.Size = New System.Drawing.Size(130, 31)
        Me.LabelControl55.TabIndex = 4
        Me.LabelControl55.Text = "권고사항"
        '
        'LabelControl54
        '
        Me.LabelControl54.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl54.Appearance.Options.UseFont = True
        Me.LabelControl54.Appearance.Options.UseTextOptions = True
        Me.LabelControl54.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl54.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl54.Location = New System.Drawing.Point(276, 4)
        Me.LabelControl54.Name = "LabelControl54"
        Me.LabelControl54.Size = New System.Drawing.Size(62, 31)
        Me.LabelControl54.TabIndex = 3
        Me.LabelControl54.Text = "CRB-65"
        '
        'LabelControl53
        '
        Me.LabelControl53.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl53.Appearance.Options.UseFont = True
        Me.LabelControl53.Appearance.Options.UseTextOptions = True
        Me.LabelControl53.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl53.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl53.Location = New System.Drawing.Point(175, 4)
        Me.LabelControl53.Name = "LabelControl53"
        Me.LabelControl53.Size = New System.Drawing.Size(94, 31)
        Me.LabelControl53.TabIndex = 2
        Me.LabelControl53.Text = "권고사항"
        '
        'LabelControl51
        '
        Me.LabelControl51.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl51.Appearance.Options.UseFont = True
        Me.LabelControl51.Appearance.Options.UseTextOptions = True
        Me.LabelControl51.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl51.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl51.Location = New System.Drawing.Point(4, 4)
        Me.LabelControl51.Name = "LabelControl51"
        Me.LabelControl51.Size = New System.Drawing.Size(98, 31)
        Me.LabelControl51.TabIndex = 0
        Me.LabelControl51.Text = "폐렴 사망위험도"
        '
        'LabelControl52
        '
        Me.LabelControl52.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl52.Appearance.Options.UseFont = True
        Me.LabelControl52.Appearance.Options.UseTextOptions = True
        Me.LabelControl52.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl52.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl52.Location = New System.Drawing.Point(109, 4)
        Me.LabelControl52.Name = "LabelControl52"
        Me.LabelControl52.Size = New System.Drawing.Size(59, 31)
        Me.LabelControl52.TabIndex = 1
        Me.LabelControl52.Text = "CURB-65"
        '
        'LabelControl49
        '
        Me.LabelControl49.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl49.Appearance.Options.UseFont = True
        Me.LabelControl49.Location = New System.Drawing.Point(8, 44)
        Me.LabelControl49.Name = "LabelControl49"
        Me.LabelControl49.Size = New System.Drawing.Size(10, 15)
        Me.LabelControl49.TabIndex = 298
        Me.LabelControl49.Text = "※"
        '
        'LabelControl50
        '
        Me.LabelControl50.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl50.Appearance.Options.UseFont = True
        Me.LabelControl50.Location = New System.Drawing.Point(25, 44)
        Me.LabelControl50.Name = "LabelControl50"
        Me.LabelControl50.Size = New System.Drawing.Size(433, 15)
        Me.LabelControl50.TabIndex = 297
        Me.LabelControl50.Text = "입원 당시 환자상태를 기준으로 담당의사가 병원도착 24시간 이내에 작성합니다."
        '
        'LabelControl47
        '
        Me.LabelControl47.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl47.Appearance.Options.UseFont = True
        Me.LabelControl47.Location = New System.Drawing.Point(8, 25)
        Me.LabelControl47.Name = "LabelControl47"
        Me.LabelControl47.Size = New System.Drawing.Size(10, 15)
        Me.LabelControl47.TabIndex = 296
        Me.LabelControl47.Text = "※"
        '
        'LabelControl48
        '
        Me.LabelControl48.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl48.Appearance.Options.UseFont = True
        Me.LabelControl48.Location = New System.Drawing.Point(25, 25)
        Me.LabelControl48.Name = "LabelControl48"
        Me.LabelControl48.Size = New System.Drawing.Size(767, 15)
        Me.LabelControl48.TabIndex = 295
        Me.LabelControl48.Text = "중증도 판정도구는 환자의 입원여부 및 중환자실 치료 등 치료방향 설정 시 담당의사의 임상적 치료결정에 도" &
    "움을 주는 객관적 판단도구입니다."
        '
        'LabelControl46
        '
        Me.LabelControl46.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl46.Appearance.Options.UseFont = True
        Me.LabelControl46.Location = New System.Drawing.Point(27, 229)
        Me.LabelControl46.Name = "LabelControl46"
        Me.LabelControl46.Size = New System.Drawing.Size(10, 15)
        Me.LabelControl46.TabIndex = 294
        Me.LabelControl46.Text = "※"
        '
        'LabelControl45
        '
        Me.LabelControl45.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl45.Appearance.Options.UseFont = True
        Me.LabelControl45.Location = New System.Drawing.Point(25, 204)
        Me.LabelControl45.Name = "LabelControl45"
        Me.LabelControl45.Size = New System.Drawing.Size(12, 15)
        Me.LabelControl45.TabIndex = 293
        Me.LabelControl45.Text = "⑤"
        '
        'LabelControl44
        '
        Me.LabelControl44.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl44.Appearance.Options.UseFont = True
        Me.LabelControl44.Location = New System.Drawing.Point(25, 160)
        Me.LabelControl44.Name = "LabelControl44"
        Me.LabelControl44.Size = New System.Drawing.Size(12, 15)
        Me.LabelControl44.TabIndex = 292
        Me.LabelControl44.Text = "④"
        '
        'LabelControl43
        '
        Me.LabelControl43.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl43.Appearance.Options.UseFont = True
        Me.LabelControl43.Location = New System.Drawing.Point(25, 134)
        Me.LabelControl43.Name = "LabelControl43"
        Me.LabelControl43.Size = New System.Drawing.Size(12, 15)
        Me.LabelControl43.TabIndex = 291
        Me.LabelControl43.Text = "③"
        '
        'LabelControl42
        '
        Me.LabelControl42.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl42.Appearance.Options.UseFont = True
        Me.LabelControl42.Location = New System.Drawing.Point(25, 108)
        Me.LabelControl42.Name = "LabelControl42"
        Me.LabelControl42.Size = New System.Drawing.Size(12, 15)
        Me.LabelControl42.TabIndex = 290
        Me.LabelControl42.Text = "②"
        '
        'LabelControl41
        '
        Me.LabelControl41.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl41.Appearance.Options.UseFont = True
        Me.LabelControl41.Location = New System.Drawing.Point(25, 83)
        Me.LabelControl41.Name = "LabelControl41"
        Me.LabelControl41.Size = New System.Drawing.Size(12, 15)
        Me.LabelControl41.TabIndex = 289
        Me.LabelControl41.Text = "①"
        '
        'LabelControl40
        '
        Me.LabelControl40.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl40.Appearance.Options.UseFont = True
        Me.LabelControl40.Location = New System.Drawing.Point(44, 229)
        Me.LabelControl40.Name = "LabelControl40"
        Me.LabelControl40.Size = New System.Drawing.Size(322, 15)
        Me.LabelControl40.TabIndex = 288
        Me.LabelControl40.Text = "① ~ ⑤ 의 해당점수를 합산하여 총점 기재 (총점은 0 ~ 5점)"
        '
        'LabelControl35
        '
        Me.LabelControl35.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl35.Appearance.Options.UseFont = True
        Me.LabelControl35.Location = New System.Drawing.Point(142, 204)
        Me.LabelControl35.Name = "LabelControl35"
        Me.LabelControl35.Size = New System.Drawing.Size(6, 15)
        Me.LabelControl35.TabIndex = 286
        Me.LabelControl35.Text = "/"
        '
        'LabelControl36
        '
        Me.LabelControl36.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl36.Appearance.Options.UseFont = True
        Me.LabelControl36.Location = New System.Drawing.Point(157, 204)
        Me.LabelControl36.Name = "LabelControl36"
        Me.LabelControl36.Size = New System.Drawing.Size(65, 15)
        Me.LabelControl36.TabIndex = 285
        Me.LabelControl36.Text = "65세 이상 : "
        '
        'LabelControl37
        '
        Me.LabelControl37.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl37.Appearance.Options.UseFont = True
        Me.LabelControl37.Location = New System.Drawing.Point(225, 204)
        Me.LabelControl37.Name = "LabelControl37"
        Me.LabelControl37.Size = New System.Drawing.Size(19, 15)
        Me.LabelControl37.TabIndex = 284
        Me.LabelControl37.Text = "1점"
        '
        'LabelControl38
        '
        Me.LabelControl38.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl38.Appearance.Options.UseFont = True
        Me.LabelControl38.Location = New System.Drawing.Point(112, 204)
        Me.LabelControl38.Name = "LabelControl38"
        Me.LabelControl38.Size = New System.Drawing.Size(19, 15)
        Me.LabelControl38.TabIndex = 283
        Me.LabelControl38.Text = "0점"
        '
        'LabelControl39
        '
        Me.LabelControl39.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl39.Appearance.Options.UseFont = True
        Me.LabelControl39.Location = New System.Drawing.Point(44, 204)
        Me.LabelControl39.Name = "LabelControl39"
        Me.LabelControl39.Size = New System.Drawing.Size(65, 15)
        Me.LabelControl39.TabIndex = 282
        Me.LabelControl39.Text = "65세 미만 : "
        '
        'LabelControl30
        '
        Me.LabelControl30.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl30.Appearance.Options.UseFont = True
        Me.LabelControl30.Location = New System.Drawing.Point(47, 181)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(6, 15)
        Me.LabelControl30.TabIndex = 280
        Me.LabelControl30.Text = "/"
        '
        'LabelControl31
        '
        Me.LabelControl31.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl31.Appearance.Options.UseFont = True
        Me.LabelControl31.Location = New System.Drawing.Point(321, 181)
        Me.LabelControl31.Name = "LabelControl31"
        Me.LabelControl31.Size = New System.Drawing.Size(19, 15)
        Me.LabelControl31.TabIndex = 278
        Me.LabelControl31.Text = "1점"
        '
        'LabelControl32
        '
        Me.LabelControl32.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl32.Appearance.Options.UseFont = True
        Me.LabelControl32.Location = New System.Drawing.Point(310, 160)
        Me.LabelControl32.Name = "LabelControl32"
        Me.LabelControl32.Size = New System.Drawing.Size(19, 15)
        Me.LabelControl32.TabIndex = 277
        Me.LabelControl32.Text = "0점"
        '
        'LabelControl34
        '
        Me.LabelControl34.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl34.Appearance.Options.UseFont = True
        Me.LabelControl34.Location = New System.Drawing.Point(56, 181)
        Me.LabelControl34.Name = "LabelControl34"
        Me.LabelControl34.Size = New System.Drawing.Size(259, 15)
        Me.LabelControl34.TabIndex = 279
        Me.LabelControl34.Text = "수술기 혈압 90 미만 또는 이완기 혈압 60 이하 :"
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl15.Appearance.Options.UseFont = True
        Me.LabelControl15.Location = New System.Drawing.Point(211, 134)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(6, 15)
        Me.LabelControl15.TabIndex = 274
        Me.LabelControl15.Text = "/"
        '
        'LabelControl27
        '
        Me.LabelControl27.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl27.Appearance.Options.UseFont = True
        Me.LabelControl27.Location = New System.Drawing.Point(362, 134)
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Size = New System.Drawing.Size(19, 15)
        Me.LabelControl27.TabIndex = 272
        Me.LabelControl27.Text = "1점"
        '
        'LabelControl28
        '
        Me.LabelControl28.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl28.Appearance.Options.UseFont = True
        Me.LabelControl28.Location = New System.Drawing.Point(181, 134)
        Me.LabelControl28.Name = "LabelControl28"
        Me.LabelControl28.Size = New System.Drawing.Size(19, 15)
        Me.LabelControl28.TabIndex = 271
        Me.LabelControl28.Text = "0점"
        '
        'LabelControl29
        '
        Me.LabelControl29.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl29.Appearance.Options.UseFont = True
        Me.LabelControl29.Location = New System.Drawing.Point(44, 134)
        Me.LabelControl29.Name = "LabelControl29"
        Me.LabelControl29.Size = New System.Drawing.Size(133, 15)
        Me.LabelControl29.TabIndex = 270
        Me.LabelControl29.Text = "분당 호흡수 30회 미만 : "
        '
        'LabelControl16
        '
        Me.LabelControl16.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl16.Appearance.Options.UseFont = True
        Me.LabelControl16.Location = New System.Drawing.Point(183, 109)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(6, 15)
        Me.LabelControl16.TabIndex = 269
        Me.LabelControl16.Text = "/"
        '
        'LabelControl22
        '
        Me.LabelControl22.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl22.Appearance.Options.UseFont = True
        Me.LabelControl22.Location = New System.Drawing.Point(198, 109)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(105, 15)
        Me.LabelControl22.TabIndex = 268
        Me.LabelControl22.Text = "BUN결과 19 초과 : "
        '
        'LabelControl23
        '
        Me.LabelControl23.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl23.Appearance.Options.UseFont = True
        Me.LabelControl23.Location = New System.Drawing.Point(306, 109)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(19, 15)
        Me.LabelControl23.TabIndex = 267
        Me.LabelControl23.Text = "1점"
        '
        'LabelControl24
        '
        Me.LabelControl24.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl24.Appearance.Options.UseFont = True
        Me.LabelControl24.Location = New System.Drawing.Point(153, 109)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(19, 15)
        Me.LabelControl24.TabIndex = 266
        Me.LabelControl24.Text = "0점"
        '
        'LabelControl25
        '
        Me.LabelControl25.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl25.Appearance.Options.UseFont = True
        Me.LabelControl25.Location = New System.Drawing.Point(44, 109)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(105, 15)
        Me.LabelControl25.TabIndex = 265
        Me.LabelControl25.Text = "BUN결과 19 이하 : "
        '
        'LabelControl21
        '
        Me.LabelControl21.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl21.Appearance.Options.UseFont = True
        Me.LabelControl21.Location = New System.Drawing.Point(186, 84)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(6, 15)
        Me.LabelControl21.TabIndex = 264
        Me.LabelControl21.Text = "/"
        '
        'LabelControl20
        '
        Me.LabelControl20.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl20.Appearance.Options.UseFont = True
        Me.LabelControl20.Location = New System.Drawing.Point(201, 84)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(134, 15)
        Me.LabelControl20.TabIndex = 263
        Me.LabelControl20.Text = "Confusion(지남력 없음) :"
        '
        'LabelControl19
        '
        Me.LabelControl19.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl19.Appearance.Options.UseFont = True
        Me.LabelControl19.Location = New System.Drawing.Point(341, 84)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(19, 15)
        Me.LabelControl19.TabIndex = 262
        Me.LabelControl19.Text = "1점"
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl18.Appearance.Options.UseFont = True
        Me.LabelControl18.Location = New System.Drawing.Point(156, 84)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(19, 15)
        Me.LabelControl18.TabIndex = 261
        Me.LabelControl18.Text = "0점"
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl17.Appearance.Options.UseFont = True
        Me.LabelControl17.Location = New System.Drawing.Point(44, 84)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(108, 15)
        Me.LabelControl17.TabIndex = 256
        Me.LabelControl17.Text = "Alert(지남력 있음) : "
        '
        'LabelControl26
        '
        Me.LabelControl26.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl26.Appearance.Options.UseFont = True
        Me.LabelControl26.Location = New System.Drawing.Point(226, 134)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(129, 15)
        Me.LabelControl26.TabIndex = 273
        Me.LabelControl26.Text = "분당 호흡수 30회 이상 :"
        '
        'LabelControl33
        '
        Me.LabelControl33.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl33.Appearance.Options.UseFont = True
        Me.LabelControl33.Location = New System.Drawing.Point(44, 160)
        Me.LabelControl33.Name = "LabelControl33"
        Me.LabelControl33.Size = New System.Drawing.Size(259, 15)
        Me.LabelControl33.TabIndex = 276
        Me.LabelControl33.Text = "수술기 혈압 90 이상 또는 이완기 혈압 60 초과 :"
        '
        '소아
        '
        Me.소아.Controls.Add(Me.HiddenDateBox)
        Me.소아.Controls.Add(Me.G1auto)
        Me.소아.Controls.Add(Me.LabelControl14)
        Me.소아.Controls.Add(Me.LabelControl13)
        Me.소아.Controls.Add(Me.LabelControl12)
        Me.소아.Controls.Add(Me.LabelControl11)
        Me.소아.Controls.Add(Me.LabelControl10)
        Me.소아.Controls.Add(Me.LabelControl9)
        Me.소아.Controls.Add(Me.LabelControl8)
        Me.소아.Controls.Add(Me.PictureBox4)
        Me.소아.Controls.Add(Me.LabelControl7)
        Me.소아.Controls.Add(Me.PictureBox3)
        Me.소아.Controls.Add(Me.LabelControl6)
        Me.소아.Controls.Add(Me.PictureBox1)
        Me.소아.Name = "소아"
        Me.소아.Size = New System.Drawing.Size(998, 276)
        Me.소아.Text = "소아"
        '
        'HiddenDateBox
        '
        Me.HiddenDateBox.Border.Class = "TextBoxBorder"
        Me.HiddenDateBox.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.HiddenDateBox.Location = New System.Drawing.Point(881, 41)
        Me.HiddenDateBox.Name = "HiddenDateBox"
        Me.HiddenDateBox.PreventEnterBeep = True
        Me.HiddenDateBox.Size = New System.Drawing.Size(100, 22)
        Me.HiddenDateBox.TabIndex = 262
        Me.HiddenDateBox.Visible = False
        '
        'G1auto
        '
        Me.G1auto.Location = New System.Drawing.Point(881, 13)
        Me.G1auto.Name = "G1auto"
        Me.G1auto.Size = New System.Drawing.Size(100, 22)
        Me.G1auto.TabIndex = 261
        Me.G1auto.Visible = False
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl14.Appearance.Options.UseFont = True
        Me.LabelControl14.Location = New System.Drawing.Point(436, 130)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(19, 15)
        Me.LabelControl14.TabIndex = 260
        Me.LabelControl14.Text = "2점"
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl13.Appearance.Options.UseFont = True
        Me.LabelControl13.Location = New System.Drawing.Point(436, 97)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(19, 15)
        Me.LabelControl13.TabIndex = 259
        Me.LabelControl13.Text = "3점"
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.Location = New System.Drawing.Point(436, 63)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(19, 15)
        Me.LabelControl12.TabIndex = 258
        Me.LabelControl12.Text = "1점"
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Location = New System.Drawing.Point(385, 96)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(40, 15)
        Me.LabelControl11.TabIndex = 257
        Me.LabelControl11.Text = "--------"
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Location = New System.Drawing.Point(316, 129)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(110, 15)
        Me.LabelControl10.TabIndex = 256
        Me.LabelControl10.Text = "----------------------"
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Location = New System.Drawing.Point(349, 63)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(75, 15)
        Me.LabelControl9.TabIndex = 255
        Me.LabelControl9.Text = "---------------"
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Location = New System.Drawing.Point(50, 129)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(252, 15)
        Me.LabelControl8.TabIndex = 254
        Me.LabelControl8.Text = "위의 두 경우를 제외한 나머지는 중등도로 판정"
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(31, 131)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(10, 10)
        Me.PictureBox4.TabIndex = 253
        Me.PictureBox4.TabStop = False
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Location = New System.Drawing.Point(50, 96)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(323, 15)
        Me.LabelControl7.TabIndex = 252
        Me.LabelControl7.Text = "(중증) 중증에 속하는 지표결과 중 1가지 이상 만족하는 경우"
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(31, 98)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(10, 10)
        Me.PictureBox3.TabIndex = 251
        Me.PictureBox3.TabStop = False
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Location = New System.Drawing.Point(50, 63)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(284, 15)
        Me.LabelControl6.TabIndex = 250
        Me.LabelControl6.Text = "(경도) 경도에 속하는 지표결과를 모두 만족하는 경우"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(31, 65)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(10, 10)
        Me.PictureBox1.TabIndex = 249
        Me.PictureBox1.TabStop = False
        '
        'PanelControl4
        '
        Me.PanelControl4.Appearance.BackColor = System.Drawing.Color.SlateGray
        Me.PanelControl4.Appearance.Options.UseBackColor = True
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Controls.Add(Me.LabelControl4)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl4.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(1000, 27)
        Me.PanelControl4.TabIndex = 1
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Appearance.Options.UseForeColor = True
        Me.LabelControl4.Location = New System.Drawing.Point(3, 3)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(135, 20)
        Me.LabelControl4.TabIndex = 1
        Me.LabelControl4.Text = "D. 중증도 판정 평가"
        '
        'ScorePanel
        '
        Me.ScorePanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.ScorePanel.Controls.Add(Me.ScoreSpread)
        Me.ScorePanel.Controls.Add(Me.PanelControl3)
        Me.ScorePanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.ScorePanel.Location = New System.Drawing.Point(0, 100)
        Me.ScorePanel.Name = "ScorePanel"
        Me.ScorePanel.Size = New System.Drawing.Size(1000, 411)
        Me.ScorePanel.TabIndex = 2
        '
        'ScoreSpread
        '
        ItemTextCellType.Multiline = True
        SeverityComboCellType.Items = New String() {"경도", "중등도", "중증"}
        ScoreComboCellType.Items = New String() {"0", "1"}
        Me.ScoreSpread.AccessibleDescription = "ScoreSpread, 성인, Row 0, Column 0"
        Me.ScoreSpread.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ScoreSpread.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.ScoreSpread.Location = New System.Drawing.Point(0, 27)
        Me.ScoreSpread.Name = "ScoreSpread"
        Me.ScoreSpread.Size = New System.Drawing.Size(1000, 384)
        Me.ScoreSpread.TabIndex = 2
        '
        'sprJJD_소아
        '
        Me.sprJJD_소아.SheetName = "소아"
        Me.sprJJD_소아.Protect = True
        Me.sprJJD_소아.ColumnCount = 5
        Me.sprJJD_소아.RowCount = 7
        Me.sprJJD_소아.Columns.Get(0).Label = "평가지표"
        Me.sprJJD_소아.Columns.Get(0).Tag = "평가지표"
        Me.sprJJD_소아.Columns.Get(0).Width = 205.0!
        Me.sprJJD_소아.Columns.Get(0).Locked = True
        Me.sprJJD_소아.Columns.Get(0).CellType = ItemTextCellType
        Me.sprJJD_소아.Columns.Get(1).Label = "경 도"
        Me.sprJJD_소아.Columns.Get(1).Tag = "경도"
        Me.sprJJD_소아.Columns.Get(1).Width = 147.0!
        Me.sprJJD_소아.Columns.Get(1).Locked = True
        Me.sprJJD_소아.Columns.Get(1).CellType = ItemTextCellType
        Me.sprJJD_소아.Columns.Get(2).Label = "중등도"
        Me.sprJJD_소아.Columns.Get(2).Tag = "중등도"
        Me.sprJJD_소아.Columns.Get(2).Width = 147.0!
        Me.sprJJD_소아.Columns.Get(2).Locked = True
        Me.sprJJD_소아.Columns.Get(2).CellType = ItemTextCellType
        Me.sprJJD_소아.Columns.Get(3).Label = "중 증"
        Me.sprJJD_소아.Columns.Get(3).Tag = "중증"
        Me.sprJJD_소아.Columns.Get(3).Width = 147.0!
        Me.sprJJD_소아.Columns.Get(3).Locked = True
        Me.sprJJD_소아.Columns.Get(3).CellType = ItemTextCellType
        Me.sprJJD_소아.Columns.Get(4).Label = "중증도"
        Me.sprJJD_소아.Columns.Get(4).Tag = "중증도"
        Me.sprJJD_소아.Columns.Get(4).Width = 100.0!
        Me.sprJJD_소아.Columns.Get(4).Locked = False
        Me.sprJJD_소아.Columns.Get(4).CellType = SeverityComboCellType
        Me.sprJJD_소아.Rows.Get(0).Height = 41.0!
        Me.sprJJD_소아.Rows.Get(1).Height = 78.0!
        Me.sprJJD_소아.Rows.Get(2).Height = 37.0!
        Me.sprJJD_소아.Rows.Get(3).Height = 41.0!
        Me.sprJJD_소아.Rows.Get(4).Height = 55.0!
        Me.sprJJD_소아.Rows.Get(5).Height = 46.0!
        Me.sprJJD_소아.Rows.Get(6).Height = 30.0!
        Me.sprJJD_소아.Cells.Get(0, 0).Tag = "G1_1"
        Me.sprJJD_소아.Cells.Get(0, 0).Value = "정신상태" & Global.Microsoft.VisualBasic.ChrW(10) & "(의식수준, 수유량, 활동, 탈수 등)"
        Me.sprJJD_소아.Cells.Get(0, 1).Tag = "G1_7"
        Me.sprJJD_소아.Cells.Get(0, 1).Value = "좋음"
        Me.sprJJD_소아.Cells.Get(0, 2).Tag = "G1_13"
        Me.sprJJD_소아.Cells.Get(0, 3).Tag = "G1_19"
        Me.sprJJD_소아.Cells.Get(0, 3).Value = "나쁨"
        Me.sprJJD_소아.Cells.Get(0, 4).Tag = "G1_U18_1"
        Me.sprJJD_소아.Cells.Get(1, 0).Tag = "G1_2"
        Me.sprJJD_소아.Cells.Get(1, 0).Value = "호흡수" & Global.Microsoft.VisualBasic.ChrW(10) & "2 ~ 12개월" & Global.Microsoft.VisualBasic.ChrW(10) & "1 ~ 5세" & Global.Microsoft.VisualBasic.ChrW(10) & "> 5세"
        Me.sprJJD_소아.Cells.Get(1, 1).Tag = "G1_8"
        Me.sprJJD_소아.Cells.Get(1, 1).Value = Global.Microsoft.VisualBasic.ChrW(10) & "< 50" & Global.Microsoft.VisualBasic.ChrW(10) & "< 40" & Global.Microsoft.VisualBasic.ChrW(10) & "< 20"
        Me.sprJJD_소아.Cells.Get(1, 2).Tag = "G1_14"
        Me.sprJJD_소아.Cells.Get(1, 3).Tag = "G1_20"
        Me.sprJJD_소아.Cells.Get(1, 3).Value = Global.Microsoft.VisualBasic.ChrW(10) & "> 60" & Global.Microsoft.VisualBasic.ChrW(10) & "> 50" & Global.Microsoft.VisualBasic.ChrW(10) & "> 30"
        Me.sprJJD_소아.Cells.Get(1, 4).Tag = "G1_U18_2"
        Me.sprJJD_소아.Cells.Get(2, 0).Tag = "G1_3"
        Me.sprJJD_소아.Cells.Get(2, 0).Value = "호흡곤란" & Global.Microsoft.VisualBasic.ChrW(10) & "(그렁거림, 비익호흡, 흉곽함몰 등)"
        Me.sprJJD_소아.Cells.Get(2, 1).Tag = "G1_9"
        Me.sprJJD_소아.Cells.Get(2, 1).Value = "없음"
        Me.sprJJD_소아.Cells.Get(2, 2).Tag = "G1_15"
        Me.sprJJD_소아.Cells.Get(2, 2).Value = "경도"
        Me.sprJJD_소아.Cells.Get(2, 3).Tag = "G1_21"
        Me.sprJJD_소아.Cells.Get(2, 3).Value = "중등도 ~ 심함"
        Me.sprJJD_소아.Cells.Get(2, 4).Tag = "G1_U18_3"
        Me.sprJJD_소아.Cells.Get(3, 0).Tag = "G1_4"
        Me.sprJJD_소아.Cells.Get(3, 0).Value = "청색증 또는" & Global.Microsoft.VisualBasic.ChrW(10) & "SpO2 at room air"
        Me.sprJJD_소아.Cells.Get(3, 1).Tag = "G1_10"
        Me.sprJJD_소아.Cells.Get(3, 1).Value = "없음 또는 ≥95%"
        Me.sprJJD_소아.Cells.Get(3, 2).Tag = "G1_16"
        Me.sprJJD_소아.Cells.Get(3, 3).Tag = "G1_22"
        Me.sprJJD_소아.Cells.Get(3, 3).Value = "있음 또는 < 90%"
        Me.sprJJD_소아.Cells.Get(3, 4).Tag = "G1_U18_4"
        Me.sprJJD_소아.Cells.Get(4, 0).Tag = "G1_5"
        Me.sprJJD_소아.Cells.Get(4, 0).Value = "흉막삼출" & Global.Microsoft.VisualBasic.ChrW(10) & "(Pleural effusion)"
        Me.sprJJD_소아.Cells.Get(4, 1).Tag = "G1_11"
        Me.sprJJD_소아.Cells.Get(4, 1).Value = "< 10mm on lateral" & Global.Microsoft.VisualBasic.ChrW(10) & "decubitus" & Global.Microsoft.VisualBasic.ChrW(10) & "혹은 흉곽의 1/4 미만"
        Me.sprJJD_소아.Cells.Get(4, 2).Tag = "G1_17"
        Me.sprJJD_소아.Cells.Get(4, 2).Value = "흉곽의 1/4 ~ 1/2"
        Me.sprJJD_소아.Cells.Get(4, 3).Tag = "G1_23"
        Me.sprJJD_소아.Cells.Get(4, 3).Value = "흉곽의 1/2 이상"
        Me.sprJJD_소아.Cells.Get(4, 4).Tag = "G1_U18_5"
        Me.sprJJD_소아.Cells.Get(5, 0).Tag = "G1_6"
        Me.sprJJD_소아.Cells.Get(5, 0).Value = "엽 폐렴" & Global.Microsoft.VisualBasic.ChrW(10) & "(Lobar pneumonia)"
        Me.sprJJD_소아.Cells.Get(5, 1).Tag = "G1_12"
        Me.sprJJD_소아.Cells.Get(5, 1).Value = "없음"
        Me.sprJJD_소아.Cells.Get(5, 2).Tag = "G1_18"
        Me.sprJJD_소아.Cells.Get(5, 2).Value = "1엽"
        Me.sprJJD_소아.Cells.Get(5, 3).Tag = "G1_24"
        Me.sprJJD_소아.Cells.Get(5, 3).Value = "2엽 이상"
        Me.sprJJD_소아.Cells.Get(5, 4).Tag = "G1_U18_6"
        Me.sprJJD_소아.Cells.Get(6, 0).ColumnSpan = 4
        Me.sprJJD_소아.Cells.Get(6, 0).Value = "중증도 판정"
        Me.sprJJD_소아.Cells.Get(6, 4).CellType = ItemTextCellType
        Me.sprJJD_소아.Cells.Get(6, 4).Locked = True
        '
        'sprJJD_성인
        '
        Me.sprJJD_성인.SheetName = "성인"
        Me.sprJJD_성인.Protect = True
        Me.sprJJD_성인.ColumnCount = 3
        Me.sprJJD_성인.RowCount = 6
        Me.sprJJD_성인.Columns.Get(0).Label = "조 건"
        Me.sprJJD_성인.Columns.Get(0).Tag = "조건"
        Me.sprJJD_성인.Columns.Get(0).Width = 385.0!
        Me.sprJJD_성인.Columns.Get(0).Locked = True
        Me.sprJJD_성인.Columns.Get(0).CellType = ItemTextCellType
        Me.sprJJD_성인.Columns.Get(1).Label = "입원시 환자상태"
        Me.sprJJD_성인.Columns.Get(1).Tag = "환자상태"
        Me.sprJJD_성인.Columns.Get(1).Width = 200.0!
        Me.sprJJD_성인.Columns.Get(1).Locked = False
        Me.sprJJD_성인.Columns.Get(2).Label = "점수"
        Me.sprJJD_성인.Columns.Get(2).Tag = "점수"
        Me.sprJJD_성인.Columns.Get(2).Width = 100.0!
        Me.sprJJD_성인.Columns.Get(2).Locked = False
        Me.sprJJD_성인.Columns.Get(2).CellType = ScoreComboCellType
        Me.sprJJD_성인.Rows.Get(3).Height = 41.0!
        Me.sprJJD_성인.Cells.Get(0, 0).Tag = "G1_25"
        Me.sprJJD_성인.Cells.Get(0, 0).Value = "C(Confusion)"
        Me.sprJJD_성인.Cells.Get(0, 1).Tag = "G1_Psangtae1"
        Me.sprJJD_성인.Cells.Get(0, 2).Tag = "G1_P18_1"
        Me.sprJJD_성인.Cells.Get(1, 0).Tag = "G1_26"
        Me.sprJJD_성인.Cells.Get(1, 0).Value = "U(BUN, Blood urea nitrogen) : > 19mg/dL"
        Me.sprJJD_성인.Cells.Get(1, 1).Tag = "G1_Psangtae2"
        Me.sprJJD_성인.Cells.Get(1, 2).Tag = "G1_P18_2"
        Me.sprJJD_성인.Cells.Get(2, 0).Tag = "G1_27"
        Me.sprJJD_성인.Cells.Get(2, 0).Value = "R(Respiratory rate) : ≥ 30회/min"
        Me.sprJJD_성인.Cells.Get(2, 1).Tag = "G1_Psangtae3"
        Me.sprJJD_성인.Cells.Get(2, 2).Tag = "G1_P18_3"
        Me.sprJJD_성인.Cells.Get(3, 0).Tag = "G1_28"
        Me.sprJJD_성인.Cells.Get(3, 0).Value = "B(Blood pressure)" & Global.Microsoft.VisualBasic.ChrW(10) & "Systolic pressure < 90 mmHg or Diastolic pressure ≤ 60 mmHg"
        Me.sprJJD_성인.Cells.Get(3, 1).Tag = "G1_Psangtae4"
        Me.sprJJD_성인.Cells.Get(3, 2).Tag = "G1_P18_4"
        Me.sprJJD_성인.Cells.Get(4, 0).Tag = "G1_29"
        Me.sprJJD_성인.Cells.Get(4, 0).Value = "65 : ≥ 65 years"
        Me.sprJJD_성인.Cells.Get(4, 1).Tag = "G1_Psangtae5"
        Me.sprJJD_성인.Cells.Get(4, 2).Tag = "G1_P18_5"
        Me.sprJJD_성인.Cells.Get(5, 0).Tag = "G1_30"
        Me.sprJJD_성인.Cells.Get(5, 0).Value = "총 점"
        Me.sprJJD_성인.Cells.Get(5, 1).Tag = "G1_Psangtae6"
        Me.sprJJD_성인.Cells.Get(5, 2).Tag = "G1_P18_6"
        Me.sprJJD_성인.Cells.Get(5, 1).Locked = True
        Me.sprJJD_성인.Cells.Get(5, 2).Locked = True
        '
        'PanelControl3
        '
        Me.PanelControl3.Appearance.BackColor = System.Drawing.Color.SlateGray
        Me.PanelControl3.Appearance.Options.UseBackColor = True
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.LabelControl3)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(1000, 27)
        Me.PanelControl3.TabIndex = 1
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseForeColor = True
        Me.LabelControl3.Location = New System.Drawing.Point(3, 3)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(129, 20)
        Me.LabelControl3.TabIndex = 1
        Me.LabelControl3.Text = "C. 중증도 판정도구"
        '
        'HeaderPanel
        '
        Me.HeaderPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.HeaderPanel.Controls.Add(Me.PanelControl8)
        Me.HeaderPanel.Controls.Add(Me.PanelControl5)
        Me.HeaderPanel.Controls.Add(Me.pnlA_Right)
        Me.HeaderPanel.Controls.Add(Me.PanelControl7)
        Me.HeaderPanel.Controls.Add(Me.pnlA_Left)
        Me.HeaderPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.HeaderPanel.Location = New System.Drawing.Point(0, 0)
        Me.HeaderPanel.Name = "HeaderPanel"
        Me.HeaderPanel.Size = New System.Drawing.Size(1000, 100)
        Me.HeaderPanel.TabIndex = 1
        '
        'PanelControl8
        '
        Me.PanelControl8.Appearance.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.PanelControl8.Appearance.Options.UseBackColor = True
        Me.PanelControl8.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl8.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl8.Location = New System.Drawing.Point(669, 0)
        Me.PanelControl8.Name = "PanelControl8"
        Me.PanelControl8.Size = New System.Drawing.Size(1, 100)
        Me.PanelControl8.TabIndex = 4
        '
        'PanelControl5
        '
        Me.PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl5.Controls.Add(Me.pb_sign)
        Me.PanelControl5.Controls.Add(Me.txtAppraiser)
        Me.PanelControl5.Controls.Add(Me.PictureBox6)
        Me.PanelControl5.Controls.Add(Me.LabelControl73)
        Me.PanelControl5.Controls.Add(Me.txtAllscore)
        Me.PanelControl5.Controls.Add(Me.PictureBox5)
        Me.PanelControl5.Controls.Add(Me.LabelControl72)
        Me.PanelControl5.Controls.Add(Me.PanelControl6)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl5.Location = New System.Drawing.Point(669, 0)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(331, 100)
        Me.PanelControl5.TabIndex = 2
        '
        'pb_sign
        '
        Me.pb_sign.Location = New System.Drawing.Point(247, 45)
        Me.pb_sign.Name = "pb_sign"
        Me.pb_sign.Size = New System.Drawing.Size(66, 38)
        Me.pb_sign.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_sign.TabIndex = 256
        Me.pb_sign.TabStop = False
        '
        'txtAppraiser
        '
        Me.txtAppraiser.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAppraiser.Location = New System.Drawing.Point(188, 53)
        Me.txtAppraiser.Name = "txtAppraiser"
        Me.txtAppraiser.Size = New System.Drawing.Size(50, 23)
        Me.txtAppraiser.TabIndex = 255
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(123, 58)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(10, 10)
        Me.PictureBox6.TabIndex = 254
        Me.PictureBox6.TabStop = False
        '
        'LabelControl73
        '
        Me.LabelControl73.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl73.Appearance.Options.UseFont = True
        Me.LabelControl73.Location = New System.Drawing.Point(139, 56)
        Me.LabelControl73.Name = "LabelControl73"
        Me.LabelControl73.Size = New System.Drawing.Size(43, 15)
        Me.LabelControl73.TabIndex = 253
        Me.LabelControl73.Text = "평가자 :"
        '
        'txtAllscore
        '
        Me.txtAllscore.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAllscore.Location = New System.Drawing.Point(73, 53)
        Me.txtAllscore.Name = "txtAllscore"
        Me.txtAllscore.Size = New System.Drawing.Size(36, 23)
        Me.txtAllscore.TabIndex = 252
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(16, 58)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(10, 10)
        Me.PictureBox5.TabIndex = 251
        Me.PictureBox5.TabStop = False
        '
        'LabelControl72
        '
        Me.LabelControl72.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl72.Appearance.Options.UseFont = True
        Me.LabelControl72.Location = New System.Drawing.Point(32, 56)
        Me.LabelControl72.Name = "LabelControl72"
        Me.LabelControl72.Size = New System.Drawing.Size(35, 15)
        Me.LabelControl72.TabIndex = 250
        Me.LabelControl72.Text = "총 점 :"
        '
        'PanelControl6
        '
        Me.PanelControl6.Appearance.BackColor = System.Drawing.Color.SlateGray
        Me.PanelControl6.Appearance.Options.UseBackColor = True
        Me.PanelControl6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl6.Controls.Add(Me.LabelControl71)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl6.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(331, 27)
        Me.PanelControl6.TabIndex = 2
        '
        'LabelControl71
        '
        Me.LabelControl71.Appearance.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl71.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl71.Appearance.Options.UseFont = True
        Me.LabelControl71.Appearance.Options.UseForeColor = True
        Me.LabelControl71.Location = New System.Drawing.Point(4, 3)
        Me.LabelControl71.Name = "LabelControl71"
        Me.LabelControl71.Size = New System.Drawing.Size(40, 20)
        Me.LabelControl71.TabIndex = 1
        Me.LabelControl71.Text = "[결과]"
        '
        'pnlA_Right
        '
        Me.pnlA_Right.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlA_Right.Controls.Add(Me.txtOxygen)
        Me.pnlA_Right.Controls.Add(Me.PictureBox2)
        Me.pnlA_Right.Controls.Add(Me.LabelControl5)
        Me.pnlA_Right.Controls.Add(Me.PanelControl2)
        Me.pnlA_Right.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlA_Right.Location = New System.Drawing.Point(368, 0)
        Me.pnlA_Right.Name = "pnlA_Right"
        Me.pnlA_Right.Size = New System.Drawing.Size(301, 100)
        Me.pnlA_Right.TabIndex = 1
        '
        'txtOxygen
        '
        Me.txtOxygen.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOxygen.Location = New System.Drawing.Point(214, 53)
        Me.txtOxygen.Name = "txtOxygen"
        Me.txtOxygen.Size = New System.Drawing.Size(50, 23)
        Me.txtOxygen.TabIndex = 249
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(34, 58)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(10, 10)
        Me.PictureBox2.TabIndex = 248
        Me.PictureBox2.TabStop = False
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Location = New System.Drawing.Point(53, 56)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(151, 15)
        Me.LabelControl5.TabIndex = 2
        Me.LabelControl5.Text = "산소포화도 수치 (0 ~ 100) :"
        '
        'PanelControl2
        '
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.SlateGray
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.LabelControl2)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(301, 27)
        Me.PanelControl2.TabIndex = 1
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseForeColor = True
        Me.LabelControl2.Location = New System.Drawing.Point(4, 3)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(129, 20)
        Me.LabelControl2.TabIndex = 1
        Me.LabelControl2.Text = "B. 산소포화도 검사"
        '
        'PanelControl7
        '
        Me.PanelControl7.Appearance.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.PanelControl7.Appearance.Options.UseBackColor = True
        Me.PanelControl7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl7.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl7.Location = New System.Drawing.Point(367, 0)
        Me.PanelControl7.Name = "PanelControl7"
        Me.PanelControl7.Size = New System.Drawing.Size(1, 100)
        Me.PanelControl7.TabIndex = 3
        '
        'pnlA_Left
        '
        Me.pnlA_Left.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlA_Left.Controls.Add(Me.chkA_gita)
        Me.pnlA_Left.Controls.Add(Me.CommunityPneumoniaCheck)
        Me.pnlA_Left.Controls.Add(Me.PanelControl1)
        Me.pnlA_Left.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlA_Left.Location = New System.Drawing.Point(0, 0)
        Me.pnlA_Left.Name = "pnlA_Left"
        Me.pnlA_Left.Size = New System.Drawing.Size(367, 100)
        Me.pnlA_Left.TabIndex = 0
        '
        'chkA_gita
        '
        Me.chkA_gita.Location = New System.Drawing.Point(179, 53)
        Me.chkA_gita.Name = "chkA_gita"
        Me.chkA_gita.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkA_gita.Properties.Appearance.Options.UseFont = True
        Me.chkA_gita.Properties.Caption = "기타폐렴(병원 내 폐렴 등)"
        Me.chkA_gita.Properties.CheckBoxOptions.Style = CType(2, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.chkA_gita.Properties.RadioGroupIndex = 1
        Me.chkA_gita.Size = New System.Drawing.Size(185, 20)
        Me.chkA_gita.TabIndex = 2
        Me.chkA_gita.TabStop = False
        '
        'CommunityPneumoniaCheck
        '
        Me.CommunityPneumoniaCheck.Location = New System.Drawing.Point(32, 53)
        Me.CommunityPneumoniaCheck.Name = "CommunityPneumoniaCheck"
        Me.CommunityPneumoniaCheck.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommunityPneumoniaCheck.Properties.Appearance.Options.UseFont = True
        Me.CommunityPneumoniaCheck.Properties.Caption = "지역사회 획득폐렴"
        Me.CommunityPneumoniaCheck.Properties.CheckBoxOptions.Style = CType(2, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.CommunityPneumoniaCheck.Properties.RadioGroupIndex = 1
        Me.CommunityPneumoniaCheck.Size = New System.Drawing.Size(122, 20)
        Me.CommunityPneumoniaCheck.TabIndex = 1
        Me.CommunityPneumoniaCheck.TabStop = False
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.SlateGray
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(367, 27)
        Me.PanelControl1.TabIndex = 0
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.Location = New System.Drawing.Point(3, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(80, 20)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "A. 폐렴구분"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
        '
        'PneumoniaSeverityForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.RootPanel)
        Me.Name = "PneumoniaSeverityForm"
        Me.Size = New System.Drawing.Size(1000, 840)
        CType(Me.RootPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RootPanel.ResumeLayout(False)
        CType(Me.SeverityPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SeverityPanel.ResumeLayout(False)
        CType(Me.xTabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xTabControl.ResumeLayout(False)
        Me.성인.ResumeLayout(False)
        Me.성인.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.소아.ResumeLayout(False)
        Me.소아.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        Me.PanelControl4.PerformLayout()
        CType(Me.ScorePanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ScorePanel.ResumeLayout(False)
        CType(Me.ScoreSpread, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.HeaderPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HeaderPanel.ResumeLayout(False)
        CType(Me.PanelControl8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        Me.PanelControl5.PerformLayout()
        CType(Me.pb_sign, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        Me.PanelControl6.PerformLayout()
        CType(Me.pnlA_Right, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlA_Right.ResumeLayout(False)
        Me.pnlA_Right.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlA_Left, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlA_Left.ResumeLayout(False)
        CType(Me.chkA_gita.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CommunityPneumoniaCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RootPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents SeverityPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ScorePanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents HeaderPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlA_Right As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlA_Left As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkA_gita As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CommunityPneumoniaCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtOxygen As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents xTabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents 소아 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents 성인 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LabelControl70 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl69 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl68 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl67 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl66 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl65 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl64 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl63 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl62 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl61 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl60 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl59 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl58 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl57 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl56 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl55 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl54 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl53 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl51 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl52 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl49 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl50 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl47 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl48 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl46 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl45 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl44 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl43 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl42 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl41 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl40 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl35 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl36 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl37 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl38 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl39 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl30 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl31 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl32 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl34 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl27 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl28 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl29 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl26 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl33 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ScoreSpread As FarPoint.Win.Spread.FpSpread
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Public WithEvents G1auto As TextBox
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pb_sign As PictureBox
    Friend WithEvents txtAppraiser As TextBox
    Friend WithEvents PictureBox6 As PictureBox
    Friend WithEvents LabelControl73 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAllscore As TextBox
    Friend WithEvents PictureBox5 As PictureBox
    Friend WithEvents LabelControl72 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl6 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl71 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl8 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl7 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents sprJJD_소아 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprJJD_성인 As FarPoint.Win.Spread.SheetView
    Friend WithEvents HiddenDateBox As DevComponents.DotNetBar.Controls.TextBoxX
End Class
