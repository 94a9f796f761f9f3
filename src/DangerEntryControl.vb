' Fills the answer sheet of this control with label texts stored in the baselist table under
' bl_gubun 'CF' and bl_myung 'A1_2'. On load, the cell-position map NSdanger02 is filled first.
' A1_2ChangeLoad then reads the rows in numeric code order, adds a 49th row when only 48 exist,
' and writes the 49 texts into 45 cells at the positions the map gives. Four cells each receive
' two consecutive texts joined together, and those four cells plus the last cell are set to wrap.
Imports cspModComSpread.modComSpread
Imports cspModCommon
Imports cspModCommon.modCommon

Partial Public Class DangerEntryControl
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents AnswerSpread As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprNS02_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents A1_2Auto As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ymdTextBox As DevComponents.DotNetBar.Controls.TextBoxX

    ''' <summary>
    ''' Every target cell's row and column index is read from this map. It has to be filled by
    ''' GetNSdanger02 before A1_2ChangeLoad runs.
    ''' </summary>
    Private NSdanger02 As modCommonForm.NSdanger02

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub frmA1_2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SpreadSetCursor(Me, True)
        ' A1_2ChangeLoad runs after this and reads its cell positions from NSdanger02.
        GetNSdanger02()
        A1_2ChangeLoad()
    End Sub
    Private Sub A1_2ChangeLoad()
        Dim strSql As String
        Dim dt As DataTable

        Dim i As Integer

        ' Index 0 is never used, so A1_2(i) lines up with code suffix i.
        Dim A1_2(49) As String
        Dim style As FarPoint.Win.Spread.CellType.TextCellType

        ' The sort key takes the text after the last 'A1_2_' in bl_code and adds 0 to turn it into
        ' a number. This makes A1_2_10 sort after A1_2_9, rather than after A1_2_1 as a plain text
        ' sort would, so row position i-1 holds code suffix i.
        strSql = " SELECT * FROM baselist WHERE bl_gubun = 'CF' and bl_myung = 'A1_2' " & _
                 "order by substring_index(bl_code, 'A1_2_', -1) + 0 "
        dt = My_SELECT(myCon, strSql, WSREC.DBDir)

        ' With no rows the sheet keeps its designed contents and no cells are written.
        If dt.Rows.Count = 0 Then Exit Sub

        ' Only a table holding exactly 48 rows gets the A1_2_49 row added. Once the insert has
        ' run, the next load counts 49 and skips this block, so the insert happens once per
        ' database.
        If dt.Rows.Count = 48 Then
            strSql = "INSERT INTO baselist (bl_gubun, bl_code, bl_myung, bl_etc1) " & vbCrLf &
                     "                                   VALUES (" & vbCrLf &
                     "                                   'CF', 'A1_2_49', 'A1_2', '(고위험군 : 15점 이상 / 개인간병고려 20점 이상)') "
            My_EXECUTE(myCon, strSql, WSREC.DBDir)

            strSql = " SELECT * FROM baselist WHERE bl_gubun = 'CF' and bl_myung = 'A1_2' " & _
                     "order by substring_index(bl_code, 'A1_2_', -1) + 0 "
            ' The table is read again so that the new row appears in its sorted place as row 49.
            dt = My_SELECT(myCon, strSql, WSREC.DBDir)
        End If

        With AnswerSpread.Sheets(0)
            ' Rows are read by position, so at least 49 rows must be present at this point.
            For i = 1 To 49
                A1_2(i) = CStr(dt.Rows(i - 1)("bl_etc1"))
            Next i

            ' Texts 1 to 17 map one-to-one onto cells 1 to 17. From cell 18 onward the text index
            ' runs ahead of the cell number because some cells take two texts.
            .Cells(NSdanger02.A1_2_1.Row.Index, NSdanger02.A1_2_1.Column.Index).Text = A1_2(1)
            .Cells(NSdanger02.A1_2_2.Row.Index, NSdanger02.A1_2_2.Column.Index).Text = A1_2(2)
            .Cells(NSdanger02.A1_2_3.Row.Index, NSdanger02.A1_2_3.Column.Index).Text = A1_2(3)
            .Cells(NSdanger02.A1_2_4.Row.Index, NSdanger02.A1_2_4.Column.Index).Text = A1_2(4)
            .Cells(NSdanger02.A1_2_5.Row.Index, NSdanger02.A1_2_5.Column.Index).Text = A1_2(5)
            .Cells(NSdanger02.A1_2_6.Row.Index, NSdanger02.A1_2_6.Column.Index).Text = A1_2(6)
            .Cells(NSdanger02.A1_2_7.Row.Index, NSdanger02.A1_2_7.Column.Index).Text = A1_2(7)
            .Cells(NSdanger02.A1_2_8.Row.Index, NSdanger02.A1_2_8.Column.Index).Text = A1_2(8)
            .Cells(NSdanger02.A1_2_9.Row.Index, NSdanger02.A1_2_9.Column.Index).Text = A1_2(9)
            .Cells(NSdanger02.A1_2_10.Row.Index, NSdanger02.A1_2_10.Column.Index).Text = A1_2(10)
            .Cells(NSdanger02.A1_2_11.Row.Index, NSdanger02.A1_2_11.Column.Index).Text = A1_2(11)
            .Cells(NSdanger02.A1_2_12.Row.Index, NSdanger02.A1_2_12.Column.Index).Text = A1_2(12)
            .Cells(NSdanger02.A1_2_13.Row.Index, NSdanger02.A1_2_13.Column.Index).Text = A1_2(13)
            .Cells(NSdanger02.A1_2_14.Row.Index, NSdanger02.A1_2_14.Column.Index).Text = A1_2(14)
            .Cells(NSdanger02.A1_2_15.Row.Index, NSdanger02.A1_2_15.Column.Index).Text = A1_2(15)
            .Cells(NSdanger02.A1_2_16.Row.Index, NSdanger02.A1_2_16.Column.Index).Text = A1_2(16)
            .Cells(NSdanger02.A1_2_17.Row.Index, NSdanger02.A1_2_17.Column.Index).Text = A1_2(17)
            ' Cells 18, 19, 35 and 40 each join two consecutive texts with no separator. After
            ' each such cell the text index moves one further ahead. For example, cell 19 gets
            ' texts 20 and 21, cell 20 gets text 22, and cell 36 gets text 39.
            .Cells(NSdanger02.A1_2_18.Row.Index, NSdanger02.A1_2_18.Column.Index).Text = A1_2(18) & A1_2(19)
            .Cells(NSdanger02.A1_2_19.Row.Index, NSdanger02.A1_2_19.Column.Index).Text = A1_2(20) & A1_2(21)
            .Cells(NSdanger02.A1_2_20.Row.Index, NSdanger02.A1_2_20.Column.Index).Text = A1_2(22)
            .Cells(NSdanger02.A1_2_21.Row.Index, NSdanger02.A1_2_21.Column.Index).Text = A1_2(23)
            .Cells(NSdanger02.A1_2_22.Row.Index, NSdanger02.A1_2_22.Column.Index).Text = A1_2(24)
            .Cells(NSdanger02.A1_2_23.Row.Index, NSdanger02.A1_2_23.Column.Index).Text = A1_2(25)
            .Cells(NSdanger02.A1_2_24.Row.Index, NSdanger02.A1_2_24.Column.Index).Text = A1_2(26)
            .Cells(NSdanger02.A1_2_25.Row.Index, NSdanger02.A1_2_25.Column.Index).Text = A1_2(27)
            .Cells(NSdanger02.A1_2_26.Row.Index, NSdanger02.A1_2_26.Column.Index).Text = A1_2(28)
            .Cells(NSdanger02.A1_2_27.Row.Index, NSdanger02.A1_2_27.Column.Index).Text = A1_2(29)
            .Cells(NSdanger02.A1_2_28.Row.Index, NSdanger02.A1_2_28.Column.Index).Text = A1_2(30)
            .Cells(NSdanger02.A1_2_29.Row.Index, NSdanger02.A1_2_29.Column.Index).Text = A1_2(31)
            .Cells(NSdanger02.A1_2_30.Row.Index, NSdanger02.A1_2_30.Column.Index).Text = A1_2(32)
            .Cells(NSdanger02.A1_2_31.Row.Index, NSdanger02.A1_2_31.Column.Index).Text = A1_2(33)
            .Cells(NSdanger02.A1_2_32.Row.Index, NSdanger02.A1_2_32.Column.Index).Text = A1_2(34)
            .Cells(NSdanger02.A1_2_33.Row.Index, NSdanger02.A1_2_33.Column.Index).Text = A1_2(35)
            .Cells(NSdanger02.A1_2_34.Row.Index, NSdanger02.A1_2_34.Column.Index).Text = A1_2(36)
            .Cells(NSdanger02.A1_2_35.Row.Index, NSdanger02.A1_2_35.Column.Index).Text = A1_2(37) & A1_2(38)
            .Cells(NSdanger02.A1_2_36.Row.Index, NSdanger02.A1_2_36.Column.Index).Text = A1_2(39)
            .Cells(NSdanger02.A1_2_37.Row.Index, NSdanger02.A1_2_37.Column.Index).Text = A1_2(40)
            .Cells(NSdanger02.A1_2_38.Row.Index, NSdanger02.A1_2_38.Column.Index).Text = A1_2(41)
            .Cells(NSdanger02.A1_2_39.Row.Index, NSdanger02.A1_2_39.Column.Index).Text = A1_2(42)
            .Cells(NSdanger02.A1_2_40.Row.Index, NSdanger02.A1_2_40.Column.Index).Text = A1_2(43) & A1_2(44)
            .Cells(NSdanger02.A1_2_41.Row.Index, NSdanger02.A1_2_41.Column.Index).Text = A1_2(45)
            .Cells(NSdanger02.A1_2_42.Row.Index, NSdanger02.A1_2_42.Column.Index).Text = A1_2(46)
            .Cells(NSdanger02.A1_2_43.Row.Index, NSdanger02.A1_2_43.Column.Index).Text = A1_2(47)
            .Cells(NSdanger02.A1_2_44.Row.Index, NSdanger02.A1_2_44.Column.Index).Text = A1_2(48)
            ' By this point the text index is four ahead of the cell number, so the last cell, 45,
            ' gets text 49. Text 49 is the row that block 41 inserts when it is missing.
            .Cells(NSdanger02.A1_2_45.Row.Index, NSdanger02.A1_2_45.Column.Index).Text = A1_2(49)

            ' A single TextCellType instance is shared by all five cells. Multiline and word wrap
            ' let the joined texts and the last cell's text show on several lines within the cell
            ' width.
            style = New FarPoint.Win.Spread.CellType.TextCellType()
            style.Multiline = True
            style.WordWrap = True
            .Cells(NSdanger02.A1_2_18.Row.Index, NSdanger02.A1_2_18.Column.Index).CellType = style
            .Cells(NSdanger02.A1_2_19.Row.Index, NSdanger02.A1_2_19.Column.Index).CellType = style
            .Cells(NSdanger02.A1_2_35.Row.Index, NSdanger02.A1_2_35.Column.Index).CellType = style
            .Cells(NSdanger02.A1_2_40.Row.Index, NSdanger02.A1_2_40.Column.Index).CellType = style
            .Cells(NSdanger02.A1_2_45.Row.Index, NSdanger02.A1_2_45.Column.Index).CellType = style

        End With

    End Sub

End Class
