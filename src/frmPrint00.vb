Option Explicit On

Imports ConvenientLib
Imports cspModCommon

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPrint00
    Inherits DevComponents.DotNetBar.OfficeForm

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Grid laid out as 36 columns by 71 rows, with every column 23 wide and rows 0 to 62 set to
    ''' height 18; it is docked to fill the whole form.
    ''' </summary>
    Friend WithEvents sprTest As FarPoint.Win.Spread.FpSpread
    ''' <summary>
    ''' The only sheet added to sprTest.
    ''' </summary>
    Friend WithEvents sprTest_Sheet1 As FarPoint.Win.Spread.SheetView

    Public public_Main As Object
    ''' <summary>
    ''' 電子章圖片
    ''' </summary>
    Public EMRSignImage As Image
    ''' <summary>
    ''' 主治醫師電子章圖片
    ''' </summary>
    Public EMRDoctorSignImage As Image
    ''' <summary>
    ''' Only the designer controls are built here, so both signature images stay Nothing until a
    ''' caller assigns them.
    ''' </summary>
    Sub New()

        ' 此為設計工具所需的呼叫。
        InitializeComponent()
    End Sub

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on an explicit Dispose, not when the finalizer passes
            ' disposing as False.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs even if disposing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim TextCellType9 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType10 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NoPrinterPrintInfo17 As FarPoint.Win.Spread.NoPrinterPrintInfo = New FarPoint.Win.Spread.NoPrinterPrintInfo()
        Me.sprTest = New FarPoint.Win.Spread.FpSpread()
        Me.sprTest_Sheet1 = New FarPoint.Win.Spread.SheetView()
        CType(Me.sprTest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprTest_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'sprTest
        Me.sprTest.AccessibleDescription = "sprTest, Sheet1, Row 0, Column 0, "
        Me.sprTest.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprTest.Location = New System.Drawing.Point(0, 0)
        Me.sprTest.Name = "sprTest"
        Me.sprTest.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprTest_Sheet1})
        Me.sprTest.Size = New System.Drawing.Size(1099, 812)
        Me.sprTest.TabIndex = 0
        'sprTest_Sheet1
        Me.sprTest_Sheet1.Reset()
        Me.sprTest_Sheet1.SheetName = "Sheet1"
        Me.sprTest_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprTest_Sheet1.ColumnCount = 36
        Me.sprTest_Sheet1.RowCount = 71
        Me.sprTest_Sheet1.Cells.Get(5, 13).Value = " "
        Me.sprTest_Sheet1.Cells.Get(8, 1).Value = " "
        Me.sprTest_Sheet1.Cells.Get(9, 1).Value = " "
        TextCellType9.Multiline = True
        TextCellType9.WordWrap = True
        Me.sprTest_Sheet1.Cells.Get(9, 31).CellType = TextCellType9
        Me.sprTest_Sheet1.Cells.Get(9, 31).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprTest_Sheet1.Cells.Get(9, 31).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprTest_Sheet1.Cells.Get(65, 1).Value = " "
        TextCellType10.Multiline = True
        Me.sprTest_Sheet1.Cells.Get(65, 31).CellType = TextCellType10
        Me.sprTest_Sheet1.Cells.Get(65, 31).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprTest_Sheet1.Cells.Get(65, 31).Value = " "
        Me.sprTest_Sheet1.Cells.Get(65, 31).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprTest_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprTest_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprTest_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprTest_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprTest_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprTest_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprTest_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprTest_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprTest_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprTest_Sheet1.Columns.Get(0).Width = 23.0!
        Me.sprTest_Sheet1.Columns.Get(1).Width = 23.0!
        Me.sprTest_Sheet1.Columns.Get(2).Width = 23.0!
        Me.sprTest_Sheet1.Columns.Get(3).Width = 23.0!
        Me.sprTest_Sheet1.Columns.Get(4).Width = 23.0!
        Me.sprTest_Sheet1.Columns.Get(5).Width = 23.0!
        Me.sprTest_Sheet1.Columns.Get(6).Width = 23.0!
        Me.sprTest_Sheet1.Columns.Get(7).Width = 23.0!
        Me.sprTest_Sheet1.Columns.Get(8).Width = 23.0!
        Me.sprTest_Sheet1.Columns.Get(9).Width = 23.0!
        Me.sprTest_Sheet1.Columns.Get(10).Width = 23.0!
        Me.sprTest_Sheet1.Columns.Get(11).Width = 23.0!
        Me.sprTest_Sheet1.Columns.Get(12).Width = 23.0!
        Me.sprTest_Sheet1.Columns.Get(13).Width = 23.0!
        Me.sprTest_Sheet1.Columns.Get(14).Width = 23.0!
        Me.sprTest_Sheet1.Columns.Get(15).Width = 23.0!
        Me.sprTest_Sheet1.Columns.Get(16).Width = 23.0!
        Me.sprTest_Sheet1.Columns.Get(17).Width = 23.0!
        Me.sprTest_Sheet1.Columns.Get(18).Width = 23.0!
        Me.sprTest_Sheet1.Columns.Get(19).Width = 23.0!
        Me.sprTest_Sheet1.Columns.Get(20).Width = 23.0!
        Me.sprTest_Sheet1.Columns.Get(21).Width = 23.0!
        Me.sprTest_Sheet1.Columns.Get(22).Width = 23.0!
        Me.sprTest_Sheet1.Columns.Get(23).Width = 23.0!
        Me.sprTest_Sheet1.Columns.Get(24).Width = 23.0!
        Me.sprTest_Sheet1.Columns.Get(25).Width = 23.0!
        Me.sprTest_Sheet1.Columns.Get(26).Width = 23.0!
        Me.sprTest_Sheet1.Columns.Get(27).Width = 23.0!
        Me.sprTest_Sheet1.Columns.Get(28).Width = 23.0!
        Me.sprTest_Sheet1.Columns.Get(29).Width = 23.0!
        Me.sprTest_Sheet1.Columns.Get(30).Width = 23.0!
        Me.sprTest_Sheet1.Columns.Get(31).Width = 23.0!
        Me.sprTest_Sheet1.Columns.Get(32).Width = 23.0!
        Me.sprTest_Sheet1.Columns.Get(33).Width = 23.0!
        Me.sprTest_Sheet1.Columns.Get(34).Width = 23.0!
        Me.sprTest_Sheet1.Columns.Get(35).Width = 23.0!
        Me.sprTest_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprTest_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprTest_Sheet1.DefaultStyle.Locked = False
        Me.sprTest_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprTest_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprTest_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprTest_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprTest_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprTest_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprTest_Sheet1.PrintInfo.JobName = ""
        NoPrinterPrintInfo17.Bounds = New System.Drawing.Rectangle(0, 0, 816, 11)
        NoPrinterPrintInfo17.HardMarginX = 0.0!
        NoPrinterPrintInfo17.HardMarginY = 0.0!
        NoPrinterPrintInfo17.SupportColor = True
        Me.sprTest_Sheet1.PrintInfo.NoPrinterSetting = NoPrinterPrintInfo17
        Me.sprTest_Sheet1.PrintInfo.Printer = ""
        Me.sprTest_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprTest_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprTest_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprTest_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprTest_Sheet1.Rows.Get(0).Height = 18.0!
        Me.sprTest_Sheet1.Rows.Get(1).Height = 18.0!
        Me.sprTest_Sheet1.Rows.Get(2).Height = 18.0!
        Me.sprTest_Sheet1.Rows.Get(3).Height = 18.0!
        Me.sprTest_Sheet1.Rows.Get(4).Height = 18.0!
        Me.sprTest_Sheet1.Rows.Get(5).Height = 18.0!
        Me.sprTest_Sheet1.Rows.Get(6).Height = 18.0!
        Me.sprTest_Sheet1.Rows.Get(7).Height = 18.0!
        Me.sprTest_Sheet1.Rows.Get(8).Height = 18.0!
        Me.sprTest_Sheet1.Rows.Get(9).Height = 18.0!
        Me.sprTest_Sheet1.Rows.Get(10).Height = 18.0!
        Me.sprTest_Sheet1.Rows.Get(11).Height = 18.0!
        Me.sprTest_Sheet1.Rows.Get(12).Height = 18.0!
        Me.sprTest_Sheet1.Rows.Get(13).Height = 18.0!
        Me.sprTest_Sheet1.Rows.Get(14).Height = 18.0!
        Me.sprTest_Sheet1.Rows.Get(15).Height = 18.0!
        Me.sprTest_Sheet1.Rows.Get(16).Height = 18.0!
        Me.sprTest_Sheet1.Rows.Get(17).Height = 18.0!
        Me.sprTest_Sheet1.Rows.Get(18).Height = 18.0!
        Me.sprTest_Sheet1.Rows.Get(19).Height = 18.0!
        Me.sprTest_Sheet1.Rows.Get(20).Height = 18.0!
        Me.sprTest_Sheet1.Rows.Get(21).Height = 18.0!
        Me.sprTest_Sheet1.Rows.Get(22).Height = 18.0!
        Me.sprTest_Sheet1.Rows.Get(23).Height = 18.0!
        Me.sprTest_Sheet1.Rows.Get(24).Height = 18.0!
        Me.sprTest_Sheet1.Rows.Get(25).Height = 18.0!
        Me.sprTest_Sheet1.Rows.Get(26).Height = 18.0!
        Me.sprTest_Sheet1.Rows.Get(27).Height = 18.0!
        Me.sprTest_Sheet1.Rows.Get(28).Height = 18.0!
        Me.sprTest_Sheet1.Rows.Get(29).Height = 18.0!
        Me.sprTest_Sheet1.Rows.Get(30).Height = 18.0!
        Me.sprTest_Sheet1.Rows.Get(31).Height = 18.0!
        Me.sprTest_Sheet1.Rows.Get(32).Height = 18.0!
        Me.sprTest_Sheet1.Rows.Get(33).Height = 18.0!
        Me.sprTest_Sheet1.Rows.Get(34).Height = 18.0!
        Me.sprTest_Sheet1.Rows.Get(35).Height = 18.0!
        Me.sprTest_Sheet1.Rows.Get(36).Height = 18.0!
        Me.sprTest_Sheet1.Rows.Get(37).Height = 18.0!
        Me.sprTest_Sheet1.Rows.Get(38).Height = 18.0!
        Me.sprTest_Sheet1.Rows.Get(39).Height = 18.0!
        Me.sprTest_Sheet1.Rows.Get(40).Height = 18.0!
        Me.sprTest_Sheet1.Rows.Get(41).Height = 18.0!
        Me.sprTest_Sheet1.Rows.Get(42).Height = 18.0!
        Me.sprTest_Sheet1.Rows.Get(43).Height = 18.0!
        Me.sprTest_Sheet1.Rows.Get(44).Height = 18.0!
        Me.sprTest_Sheet1.Rows.Get(45).Height = 18.0!
        Me.sprTest_Sheet1.Rows.Get(46).Height = 18.0!
        Me.sprTest_Sheet1.Rows.Get(47).Height = 18.0!
        Me.sprTest_Sheet1.Rows.Get(48).Height = 18.0!
        Me.sprTest_Sheet1.Rows.Get(49).Height = 18.0!
        Me.sprTest_Sheet1.Rows.Get(50).Height = 18.0!
        Me.sprTest_Sheet1.Rows.Get(51).Height = 18.0!
        Me.sprTest_Sheet1.Rows.Get(52).Height = 18.0!
        Me.sprTest_Sheet1.Rows.Get(53).Height = 18.0!
        Me.sprTest_Sheet1.Rows.Get(54).Height = 18.0!
        Me.sprTest_Sheet1.Rows.Get(55).Height = 18.0!
        Me.sprTest_Sheet1.Rows.Get(56).Height = 18.0!
        Me.sprTest_Sheet1.Rows.Get(57).Height = 18.0!
        Me.sprTest_Sheet1.Rows.Get(58).Height = 18.0!
        Me.sprTest_Sheet1.Rows.Get(59).Height = 18.0!
        Me.sprTest_Sheet1.Rows.Get(60).Height = 18.0!
        Me.sprTest_Sheet1.Rows.Get(61).Height = 18.0!
        Me.sprTest_Sheet1.Rows.Get(62).Height = 18.0!
        Me.sprTest_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprTest_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprTest_Sheet1.SheetCornerStyle.Locked = False
        Me.sprTest_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprTest_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        'frmPrint00
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1099, 812)
        Me.Controls.Add(Me.sprTest)
        Me.DoubleBuffered = True
        Me.Name = "frmPrint00"
        Me.Text = "frmPrint00"
        CType(Me.sprTest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprTest_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub


#Region "副程式"

    ''' <summary>
    ''' 填入受試者姓名
    ''' </summary>
    Public Sub SetSuname(ByRef cf As cspCalculateStructure.clsCalculateStructure.CommonformRecord)
        ' VB string "=" treats Nothing as "", so a null name also triggers the lookup.
        If cf.SuName = "" Then
            ' The chart number is escaped before it goes inside the quotes, because it is
            ' interpolated straight into the SQL text.
            Dim mySql As String
            ' Appending "" turns a Nothing chart into "" before escaping.
            mySql = $" SELECT wj_suname FROM wj where wj_chart = '{Global.MySql.Data.MySqlClient.MySqlHelper.EscapeString(cf.Chart & "")}'"
            Dim dtx As DataTable
            ' Because cf is passed ByRef, the name set below is visible in the caller's record.
            dtx = My_SELECT(myCon, mySql, WSREC.DBDir)
            ' Only the first matching row is used, and appending "" turns a DBNull name into "".
            ' With no match, SuName stays empty.
            If dtx.Rows.Count <> 0 Then cf.SuName = Trim(dtx.Rows(0).Item("wj_suname") & "")
        End If
    End Sub

#End Region

End Class
