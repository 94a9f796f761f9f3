' Lays out, fills and optionally prints a scored assessment form with a 30-point total on one
' sheet of a FarPoint spreadsheet. The form heading and 42 item texts come from the baselist
' table's CF/D2 rows. D2PrintLoad builds the whole 72 by 36 grid through the shared helpers
' CellSet, DataCellSet, ImgCellset and BorderSet. Only after the layout is in place does it hand
' the same sheet to DataLoad and, if asked, to fprint.
Option Strict Off
Option Explicit On
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model
Imports FarPoint.CalcEngine
Imports FarPoint.Win
Imports pelnodexModCommon
Imports pelnodexModComSpread

Partial Public Class frmPrint00
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Spread may be Nothing, and a private control is then created. gubun is used only by
    ''' DataLoad. cf feeds SetSuname and DataLoad, and also supplies fields 28 to 30 when Muhak is
    ''' True. gongPrint chooses which DataLoad call runs. Print adds a final fprint call.
    ''' </summary>
    Public Sub D2PrintLoad(ByVal Spread As FarPoint.Win.Spread.FpSpread, ByVal nSheet As Integer, ByVal gubun As String, ByVal cf As pelnodexCalculateStructure.clsCalculateStructure.CommonformRecord, Optional ByVal Print As Boolean = False, Optional ByVal gongPrint As Boolean = False, Optional ByVal Muhak As Boolean = False)
        Dim SQL As String
        Dim SQL1 As String
        Dim SelectDt As DataTable
        Dim SelectDt1 As DataTable
        ' Holds 42 slots. Indexes 0 to 6 are the seven section headings in column 1. Indexes 7 to
        ' 41 are the item texts, consumed strictly in row order down the sheet.
        Dim strTitle(41) As String
        Dim SheetView As FarPoint.Win.Spread.SheetView
        Dim GridLine As FarPoint.Win.Spread.GridLine
        Dim texttln As New TextCellType
        Dim formName As String

        ' The bl_etc1 of the D2_42 row becomes the big heading. It also decides which image goes
        ' in row 56. Without that row the heading falls back to "MMSE-K", which matches neither
        ' image branch.
        SQL = " SELECT * FROM baselist WHERE bl_gubun = 'CF' AND bl_myung = 'D2' AND bl_code = 'D2_42' "
        SelectDt = modCommon.My_SELECT(modCommon.myCon, SQL, modCommon.WSREC.DBDir)
        If SelectDt.Rows.Count <> 0 Then
            formName = SelectDt.Rows(0).Item("bl_etc1")
        Else
            formName = "MMSE-K"
        End If

        ' substring_index keeps the text after the last 'D2_', and "+ 0" turns it into a number.
        ' This makes the order numeric: D2_2 sorts before D2_10, where plain text order would put
        ' D2_10 first. Positions in strTitle therefore follow code numbers.
        SQL = " SELECT * FROM baselist WHERE bl_gubun = 'CF' AND bl_myung = 'D2'
                ORDER BY substring_index(bl_code, 'D2_', -1) + 0 "
        SelectDt = modCommon.My_SELECT(modCommon.myCon, SQL, modCommon.WSREC.DBDir)
        If SelectDt.Rows.Count >= 42 Then
            ' Exactly 42 rows are read by position. With fewer D2 rows, strTitle stays empty.
            For i As Integer = 0 To 41
                strTitle(i) = SelectDt.Rows(i).Item("bl_etc1")
            Next
        End If

        ' Because Spread is ByVal, the new control stays local to this call and is what DataLoad
        ' and fprint receive. nSheet is forced to 0 because the new control has exactly one sheet,
        ' so any index the caller passed is ignored.
        If Spread Is Nothing Then
            Spread = New FarPoint.Win.Spread.FpSpread
            Spread.Sheets.Add(New FarPoint.Win.Spread.SheetView())
            nSheet = 0
        End If

        SetSuname(cf)
        SheetView = Spread.Sheets(nSheet)
        ' One GridLine of type None is shared by both directions, so the only lines on the printed
        ' form are the ones BorderSet draws below.
        GridLine = New FarPoint.Win.Spread.GridLine(GridLineType.None)
        SheetView.HorizontalGridLine = GridLine
        SheetView.VerticalGridLine = GridLine

        SheetView = Spread.Sheets(nSheet)

        With SheetView
            ' The grid has 36 columns of width 23 (828 in all) and 72 rows of height 18 (1296 in
            ' all). Every span below is placed on this fixed grid. Content uses columns 1 to 34,
            ' and column 35 only takes a border.
            .RowCount = 72
            .ColumnCount = 36
            .Columns(0, 35).Width = 23
            .Rows(0, 71).Height = 18
            ' The heading covers rows 0 to 2 across all 36 columns.
            CellSet(.Cells(0, 0), formName, 2, 2, New Font("돋움", 20, FontStyle.Bold))
            .AddSpanCell(0, 0, 3, 36)
            ' The optional education block occupies columns 1 to 10 of rows 4 to 6, left of the
            ' patient block that starts at column 13.
            If Muhak = True Then
                CellSet(.Cells(4, 1), "학력 : ", 1, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(4, 1, 1, 3)
                Dim edu As String = ""
                ' Only the codes "1" to "6" map to a text. Any other value, including an empty
                ' field, leaves edu as an empty string, so the cell prints blank.
                Select Case cf.field(28)
                    Case "1"
                        edu = "비문해자"
                    Case "2"
                        edu = "무학(문해) ~ 초중퇴"
                    Case "3"
                        edu = "초졸 ~ 중중퇴"
                    Case "4"
                        edu = "중졸 ~ 고중퇴"
                    Case "5"
                        edu = "고졸 ~ 대중퇴"
                    Case "6"
                        edu = "대졸 이상"
                End Select
                CellSet(.Cells(4, 4), edu, 1, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(4, 4, 1, 7)

                CellSet(.Cells(5, 1), "교육년수 : ", 1, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(5, 1, 1, 3)
                ' Years of education and occupation are printed as stored in cf, with no mapping.
                CellSet(.Cells(5, 4), cf.field(29), 1, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(5, 4, 1, 3)

                CellSet(.Cells(6, 1), "직업 : ", 1, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(6, 1, 1, 3)
                CellSet(.Cells(6, 4), cf.field(30), 1, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(6, 4, 1, 7)

            End If

            ' Each patient row holds three groups, each a 3-column label followed by a 4-column
            ' value, starting at columns 13, 20 and 27. For example, 13 + 3 gives the value at 16,
            ' which ends at 19. The next label starts at 20, and the last value ends at column 33.
            CellSet(.Cells(4, 13), "등록번호 : ", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(4, 13, 1, 3)
            DataCellSet(.Cells(4, 16), "등록번호", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(4, 16, 1, 4)

            CellSet(.Cells(4, 20), "이    름 : ", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(4, 20, 1, 3)
            DataCellSet(.Cells(4, 23), "이름", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(4, 23, 1, 4)

            CellSet(.Cells(4, 27), "성별/나이 : ", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(4, 27, 1, 3)
            DataCellSet(.Cells(4, 30), "성별나이", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(4, 30, 1, 4)

            CellSet(.Cells(5, 13), "진 료 과 : ", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(5, 13, 1, 3)
            DataCellSet(.Cells(5, 16), "진료과", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(5, 16, 1, 4)

            CellSet(.Cells(5, 20), "입원일자 : ", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(5, 20, 1, 3)
            DataCellSet(.Cells(5, 23), "입원일자", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(5, 23, 1, 4)

            CellSet(.Cells(5, 27), "작성일자 : ", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(5, 27, 1, 3)
            DataCellSet(.Cells(5, 30), "작성일자", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(5, 30, 1, 4)

            CellSet(.Cells(6, 13), "입원병실 : ", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(6, 13, 1, 3)
            DataCellSet(.Cells(6, 16), "병실", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(6, 16, 1, 4)

            CellSet(.Cells(6, 20), "입원시간 : ", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(6, 20, 1, 3)
            DataCellSet(.Cells(6, 23), "입원시간", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(6, 23, 1, 4)

            CellSet(.Cells(6, 27), "작성시간 : ", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(6, 27, 1, 3)
            DataCellSet(.Cells(6, 30), "작성시간", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(6, 30, 1, 4)

            ' Covers rows 3 through 6 across columns 13 to 33, the row just above the patient
            ' block through its last row.
            For i As Integer = 3 To 6
                BorderSet(SheetView, i, 13, i, 33, Nothing, False, False, False, True)
            Next
            ' The end columns 12, 19, 26 and 33 fall just before the first label and at the right
            ' edge of each of the three value cells laid out above.
            BorderSet(SheetView, 4, 0, 6, 12, Nothing, False, False, True, False)
            BorderSet(SheetView, 4, 0, 6, 19, Nothing, False, False, True, False)
            BorderSet(SheetView, 4, 0, 6, 26, Nothing, False, False, True, False)
            BorderSet(SheetView, 4, 0, 6, 33, Nothing, False, False, True, False)

            ' These rows 8 and 9 fix the column bands every item row reuses: item text in columns
            ' 1 to 25, response in 26 to 30, and score in 31 to 34.
            CellSet(.Cells(8, 1), "항 목", 2, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(8, 1, 2, 25)
            CellSet(.Cells(8, 26), "반 응", 2, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(8, 26, 2, 5)
            CellSet(.Cells(8, 31), "점 수(0~3)", 2, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(8, 31, 2, 4)


            ' One multiline, word-wrapping text type is assigned to the seven section heading
            ' cells, the legend and the total label. These are the cells that span many rows or
            ' contain line breaks.
            texttln.Multiline = True
            texttln.WordWrap = True

            .Cells(10, 1).CellType = texttln
            .Cells(16, 1).CellType = texttln
            .Cells(26, 1).CellType = texttln
            .Cells(36, 1).CellType = texttln
            .Cells(42, 1).CellType = texttln
            .Cells(52, 1).CellType = texttln
            .Cells(62, 1).CellType = texttln
            .Cells(64, 1).CellType = texttln
            .Cells(64, 31).CellType = texttln

            ' Everything from the items down, including the legend, signatures and total, is drawn
            ' only when the D2 query returned rows. With no rows the sheet keeps just the header,
            ' the column titles and the borders.
            If SelectDt.Rows.Count <> 0 Then
                ' A section heading spans as many rows as its items take, at 2 rows per item. Here
                ' 6 rows cover three items at rows 10, 12 and 14, using strTitle 7 to 9. Each item
                ' row has text in columns 4 to 25, an empty response cell in 26 to 30, and two
                ' 2-column score cells at 31 and 33 whose keys end in 0 and 1.
                CellSet(.Cells(10, 1), strTitle(0), 2, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(10, 1, 6, 3)
                CellSet(.Cells(10, 4), strTitle(7), 2, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(10, 4, 2, 22)
                CellSet(.Cells(10, 26), "", 2, 2, Nothing)
                .AddSpanCell(10, 26, 2, 5)
                DataCellSet(.Cells(10, 31), "기억등록A0", 2, 2, Nothing)
                .AddSpanCell(10, 31, 2, 2)
                DataCellSet(.Cells(10, 33), "기억등록A1", 2, 2, Nothing)
                .AddSpanCell(10, 33, 2, 2)

                CellSet(.Cells(12, 4), strTitle(8), 2, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(12, 4, 2, 22)
                CellSet(.Cells(12, 26), "", 2, 2, Nothing)
                .AddSpanCell(12, 26, 2, 5)
                DataCellSet(.Cells(12, 31), "기억등록B0", 2, 2, Nothing)
                .AddSpanCell(12, 31, 2, 2)
                DataCellSet(.Cells(12, 33), "기억등록B1", 2, 2, Nothing)
                .AddSpanCell(12, 33, 2, 2)

                CellSet(.Cells(14, 4), strTitle(9), 2, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(14, 4, 2, 22)
                CellSet(.Cells(14, 26), "", 2, 2, Nothing)
                .AddSpanCell(14, 26, 2, 5)
                DataCellSet(.Cells(14, 31), "기억등록C0", 2, 2, Nothing)
                .AddSpanCell(14, 31, 2, 2)
                DataCellSet(.Cells(14, 33), "기억등록C1", 2, 2, Nothing)
                .AddSpanCell(14, 33, 2, 2)

                ' Spans 10 rows, which gives five items at rows 16 to 24 with strTitle 10 to 14.
                CellSet(.Cells(16, 1), strTitle(1), 2, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(16, 1, 10, 3)
                CellSet(.Cells(16, 4), strTitle(10), 2, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(16, 4, 2, 22)
                CellSet(.Cells(16, 26), "", 2, 2, Nothing)
                .AddSpanCell(16, 26, 2, 5)
                DataCellSet(.Cells(16, 31), "시간지남력A0", 2, 2, Nothing)
                .AddSpanCell(16, 31, 2, 2)
                DataCellSet(.Cells(16, 33), "시간지남력A1", 2, 2, Nothing)
                .AddSpanCell(16, 33, 2, 2)

                CellSet(.Cells(18, 4), strTitle(11), 2, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(18, 4, 2, 22)
                CellSet(.Cells(18, 26), "", 2, 2, Nothing)
                .AddSpanCell(18, 26, 2, 5)
                DataCellSet(.Cells(18, 31), "시간지남력B0", 2, 2, Nothing)
                .AddSpanCell(18, 31, 2, 2)
                DataCellSet(.Cells(18, 33), "시간지남력B1", 2, 2, Nothing)
                .AddSpanCell(18, 33, 2, 2)
                CellSet(.Cells(20, 4), strTitle(12), 2, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(20, 4, 2, 22)
                CellSet(.Cells(20, 26), "", 2, 2, Nothing)
                .AddSpanCell(20, 26, 2, 5)
                DataCellSet(.Cells(20, 31), "시간지남력C0", 2, 2, Nothing)
                .AddSpanCell(20, 31, 2, 2)
                DataCellSet(.Cells(20, 33), "시간지남력C1", 2, 2, Nothing)
                .AddSpanCell(20, 33, 2, 2)

                CellSet(.Cells(22, 4), strTitle(13), 2, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(22, 4, 2, 22)
                CellSet(.Cells(22, 26), "", 2, 2, Nothing)
                .AddSpanCell(22, 26, 2, 5)
                DataCellSet(.Cells(22, 31), "시간지남력D0", 2, 2, Nothing)
                .AddSpanCell(22, 31, 2, 2)
                DataCellSet(.Cells(22, 33), "시간지남력D1", 2, 2, Nothing)
                .AddSpanCell(22, 33, 2, 2)

                CellSet(.Cells(24, 4), strTitle(14), 2, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(24, 4, 2, 22)
                CellSet(.Cells(24, 26), "", 2, 2, Nothing)
                .AddSpanCell(24, 26, 2, 5)
                DataCellSet(.Cells(24, 31), "시간지남력E0", 2, 2, Nothing)
                .AddSpanCell(24, 31, 2, 2)
                DataCellSet(.Cells(24, 33), "시간지남력E1", 2, 2, Nothing)
                .AddSpanCell(24, 33, 2, 2)

                ' Spans rows 26 to 35 but uses eight titles, 15 to 22, over five rows. Rows 28, 30
                ' and 34 are split into two 11-column halves (columns 4 to 14 and 15 to 25), while
                ' row 32 stays full width.
                CellSet(.Cells(26, 1), strTitle(2), 2, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(26, 1, 10, 3)
                CellSet(.Cells(26, 4), strTitle(15), 2, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(26, 4, 2, 22)
                CellSet(.Cells(26, 26), "", 2, 2, Nothing)
                .AddSpanCell(26, 26, 2, 5)
                DataCellSet(.Cells(26, 31), "장소지남력A0", 2, 2, Nothing)
                .AddSpanCell(26, 31, 2, 2)
                DataCellSet(.Cells(26, 33), "장소지남력A1", 2, 2, Nothing)
                .AddSpanCell(26, 33, 2, 2)

                ' This split at column 15 matches the column-15 border ranges drawn after the
                ' block for rows 28 to 32 and 34 to 36.
                CellSet(.Cells(28, 4), strTitle(16), 2, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(28, 4, 2, 11)
                CellSet(.Cells(28, 15), strTitle(17), 2, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(28, 15, 2, 11)
                CellSet(.Cells(28, 26), "", 2, 2, Nothing)
                .AddSpanCell(28, 26, 2, 5)
                DataCellSet(.Cells(28, 31), "장소지남력B0", 2, 2, Nothing)
                .AddSpanCell(28, 31, 2, 2)
                DataCellSet(.Cells(28, 33), "장소지남력B1", 2, 2, Nothing)
                .AddSpanCell(28, 33, 2, 2)

                CellSet(.Cells(30, 4), strTitle(18), 2, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(30, 4, 2, 11)
                CellSet(.Cells(30, 15), strTitle(19), 2, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(30, 15, 2, 11)
                CellSet(.Cells(30, 26), "", 2, 2, Nothing)
                .AddSpanCell(30, 26, 2, 5)
                DataCellSet(.Cells(30, 31), "장소지남력C0", 2, 2, Nothing)
                .AddSpanCell(30, 31, 2, 2)
                DataCellSet(.Cells(30, 33), "장소지남력C1", 2, 2, Nothing)
                .AddSpanCell(30, 33, 2, 2)

                CellSet(.Cells(32, 4), strTitle(20), 2, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(32, 4, 2, 22)
                CellSet(.Cells(32, 26), "", 2, 2, Nothing)
                .AddSpanCell(32, 26, 2, 5)
                DataCellSet(.Cells(32, 31), "장소지남력D0", 2, 2, Nothing)
                .AddSpanCell(32, 31, 2, 2)
                DataCellSet(.Cells(32, 33), "장소지남력D1", 2, 2, Nothing)
                .AddSpanCell(32, 33, 2, 2)

                CellSet(.Cells(34, 4), strTitle(21), 2, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(34, 4, 2, 11)
                CellSet(.Cells(34, 15), strTitle(22), 2, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(34, 15, 2, 11)
                CellSet(.Cells(34, 26), "", 2, 2, Nothing)
                .AddSpanCell(34, 26, 2, 5)
                DataCellSet(.Cells(34, 31), "장소지남력E0", 2, 2, Nothing)
                .AddSpanCell(34, 31, 2, 2)
                DataCellSet(.Cells(34, 33), "장소지남력E1", 2, 2, Nothing)
                .AddSpanCell(34, 33, 2, 2)

                ' Spans 6 rows for three items at rows 36, 38 and 40, using strTitle 23 to 25.
                CellSet(.Cells(36, 1), strTitle(3), 2, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(36, 1, 6, 3)
                CellSet(.Cells(36, 4), strTitle(23), 2, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(36, 4, 2, 22)
                CellSet(.Cells(36, 26), "", 2, 2, Nothing)
                .AddSpanCell(36, 26, 2, 5)
                DataCellSet(.Cells(36, 31), "기억회상A0", 2, 2, Nothing)
                .AddSpanCell(36, 31, 2, 2)
                DataCellSet(.Cells(36, 33), "기억회상A1", 2, 2, Nothing)
                .AddSpanCell(36, 33, 2, 2)

                CellSet(.Cells(38, 4), strTitle(24), 2, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(38, 4, 2, 22)
                CellSet(.Cells(38, 26), "", 2, 2, Nothing)
                .AddSpanCell(38, 26, 2, 5)
                DataCellSet(.Cells(38, 31), "기억회상B0", 2, 2, Nothing)
                .AddSpanCell(38, 31, 2, 2)
                DataCellSet(.Cells(38, 33), "기억회상B1", 2, 2, Nothing)
                .AddSpanCell(38, 33, 2, 2)

                CellSet(.Cells(40, 4), strTitle(25), 2, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(40, 4, 2, 22)
                CellSet(.Cells(40, 26), "", 2, 2, Nothing)
                .AddSpanCell(40, 26, 2, 5)
                DataCellSet(.Cells(40, 31), "기억회상C0", 2, 2, Nothing)
                .AddSpanCell(40, 31, 2, 2)
                DataCellSet(.Cells(40, 33), "기억회상C1", 2, 2, Nothing)
                .AddSpanCell(40, 33, 2, 2)

                ' Spans 10 rows for five items at rows 42 to 50, using strTitle 26 to 30.
                CellSet(.Cells(42, 1), strTitle(4), 2, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(42, 1, 10, 3)
                CellSet(.Cells(42, 4), strTitle(26), 2, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(42, 4, 2, 22)
                CellSet(.Cells(42, 26), "", 2, 2, Nothing)
                .AddSpanCell(42, 26, 2, 5)
                DataCellSet(.Cells(42, 31), "주의집중A0", 2, 2, Nothing)
                .AddSpanCell(42, 31, 2, 2)
                DataCellSet(.Cells(42, 33), "주의집중A1", 2, 2, Nothing)
                .AddSpanCell(42, 33, 2, 2)

                CellSet(.Cells(44, 4), strTitle(27), 2, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(44, 4, 2, 22)
                CellSet(.Cells(44, 26), "", 2, 2, Nothing)
                .AddSpanCell(44, 26, 2, 5)
                DataCellSet(.Cells(44, 31), "주의집중B0", 2, 2, Nothing)
                .AddSpanCell(44, 31, 2, 2)
                DataCellSet(.Cells(44, 33), "주의집중B1", 2, 2, Nothing)
                .AddSpanCell(44, 33, 2, 2)

                CellSet(.Cells(46, 4), strTitle(28), 2, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(46, 4, 2, 22)
                CellSet(.Cells(46, 26), "", 2, 2, Nothing)
                .AddSpanCell(46, 26, 2, 5)
                DataCellSet(.Cells(46, 31), "주의집중C0", 2, 2, Nothing)
                .AddSpanCell(46, 31, 2, 2)
                DataCellSet(.Cells(46, 33), "주의집중C1", 2, 2, Nothing)
                .AddSpanCell(46, 33, 2, 2)

                CellSet(.Cells(48, 4), strTitle(29), 2, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(48, 4, 2, 22)
                CellSet(.Cells(48, 26), "", 2, 2, Nothing)
                .AddSpanCell(48, 26, 2, 5)
                DataCellSet(.Cells(48, 31), "주의집중D0", 2, 2, Nothing)
                .AddSpanCell(48, 31, 2, 2)
                DataCellSet(.Cells(48, 33), "주의집중D1", 2, 2, Nothing)
                .AddSpanCell(48, 33, 2, 2)

                CellSet(.Cells(50, 4), strTitle(30), 2, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(50, 4, 2, 22)
                CellSet(.Cells(50, 26), "", 2, 2, Nothing)
                .AddSpanCell(50, 26, 2, 5)
                DataCellSet(.Cells(50, 31), "주의집중E0", 2, 2, Nothing)
                .AddSpanCell(50, 31, 2, 2)
                DataCellSet(.Cells(50, 33), "주의집중E1", 2, 2, Nothing)
                .AddSpanCell(50, 33, 2, 2)

                ' Every row of this section is split into a 6-column part (4 to 9) and a 16-column
                ' part (10 to 25). Five rows therefore consume ten titles, 31 to 40. Row 52's
                ' score area has three cells instead of two: column 31, columns 32 to 33, and
                ' column 34.
                CellSet(.Cells(52, 1), strTitle(5), 2, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(52, 1, 10, 3)
                CellSet(.Cells(52, 4), strTitle(31), 2, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(52, 4, 2, 6)
                CellSet(.Cells(52, 10), strTitle(32), 2, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(52, 10, 2, 16)
                CellSet(.Cells(52, 26), "", 2, 2, Nothing)
                .AddSpanCell(52, 26, 2, 5)
                DataCellSet(.Cells(52, 31), "언어A0", 2, 2, Nothing)
                .AddSpanCell(52, 31, 2, 1)
                DataCellSet(.Cells(52, 32), "언어A1", 2, 2, Nothing)
                .AddSpanCell(52, 32, 2, 2)
                DataCellSet(.Cells(52, 34), "언어A2", 2, 2, Nothing)
                .AddSpanCell(52, 34, 2, 1)

                CellSet(.Cells(54, 4), strTitle(33), 2, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(54, 4, 2, 6)
                CellSet(.Cells(54, 10), strTitle(34), 2, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(54, 10, 2, 16)
                CellSet(.Cells(54, 26), "", 2, 2, Nothing)
                .AddSpanCell(54, 26, 2, 5)
                DataCellSet(.Cells(54, 31), "언어B0", 2, 2, Nothing)
                .AddSpanCell(54, 31, 2, 2)
                DataCellSet(.Cells(54, 33), "언어B1", 2, 2, Nothing)
                .AddSpanCell(54, 33, 2, 2)

                CellSet(.Cells(56, 4), strTitle(35), 2, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(56, 4, 2, 6)
                CellSet(.Cells(56, 10), strTitle(36), 2, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(56, 10, 2, 16)
                ' Only the two named forms get an image in the response cell. For any other
                ' heading, including the "MMSE-K" fallback, cell (56, 26) receives neither content
                ' nor a span.
                If formName = "MMSE-BLUE" Then
                    ImgCellset(.Cells(56, 26), "mmseLang", 2, 2)
                    .AddSpanCell(56, 26, 2, 5)
                ElseIf formName = "MMSE-RED" Then
                    ImgCellset(.Cells(56, 26), "mmseLangRed", 2, 2)
                    .AddSpanCell(56, 26, 2, 5)
                End If
                ' This row's score area is four single-column cells, 31 to 34, keyed with suffixes
                ' 0 to 3.
                DataCellSet(.Cells(56, 31), "언어C0", 2, 2, Nothing)
                .AddSpanCell(56, 31, 2, 1)
                DataCellSet(.Cells(56, 32), "언어C1", 2, 2, Nothing)
                .AddSpanCell(56, 32, 2, 1)
                DataCellSet(.Cells(56, 33), "언어C2", 2, 2, Nothing)
                .AddSpanCell(56, 33, 2, 1)
                DataCellSet(.Cells(56, 34), "언어C3", 2, 2, Nothing)
                .AddSpanCell(56, 34, 2, 1)

                CellSet(.Cells(58, 4), strTitle(37), 2, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(58, 4, 2, 6)
                CellSet(.Cells(58, 10), strTitle(38), 2, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(58, 10, 2, 16)
                CellSet(.Cells(58, 26), "", 2, 2, Nothing)
                .AddSpanCell(58, 26, 2, 5)
                DataCellSet(.Cells(58, 31), "언어D0", 2, 2, Nothing)
                .AddSpanCell(58, 31, 2, 2)
                DataCellSet(.Cells(58, 33), "언어D1", 2, 2, Nothing)
                .AddSpanCell(58, 33, 2, 2)

                CellSet(.Cells(60, 4), strTitle(39), 2, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(60, 4, 2, 6)
                CellSet(.Cells(60, 10), strTitle(40), 2, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(60, 10, 2, 16)
                CellSet(.Cells(60, 26), "", 2, 2, Nothing)
                .AddSpanCell(60, 26, 2, 5)
                DataCellSet(.Cells(60, 31), "언어E0", 2, 2, Nothing)
                .AddSpanCell(60, 31, 2, 2)
                DataCellSet(.Cells(60, 33), "언어E1", 2, 2, Nothing)
                .AddSpanCell(60, 33, 2, 2)


                ' The last section spans only 2 rows with a single item, which uses strTitle 41,
                ' the final slot of the array.
                CellSet(.Cells(62, 1), strTitle(6), 2, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(62, 1, 2, 3)
                CellSet(.Cells(62, 4), strTitle(41), 2, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(62, 4, 2, 22)
                CellSet(.Cells(62, 26), "", 2, 2, Nothing)
                .AddSpanCell(62, 26, 2, 5)
                DataCellSet(.Cells(62, 31), "그리기A0", 2, 2, Nothing)
                .AddSpanCell(62, 31, 2, 2)
                DataCellSet(.Cells(62, 33), "그리기A1", 2, 2, Nothing)
                .AddSpanCell(62, 33, 2, 2)


                ' The legend covers rows 64 to 69 and columns 1 to 14. Its three lines are joined
                ' with vbCrLf and depend on the multiline, wrapping type given to cell (64, 1)
                ' earlier.
                CellSet(.Cells(64, 1), "24~30점 : 확정적 정상" + vbCrLf + "20~23점 : 치매의심" + vbCrLf + "19점 이하 : 확정적 치매", 2, 2, Nothing)
                .AddSpanCell(64, 1, 6, 14)

                ' The signature area uses columns 15 to 30 in two 3-row bands, the evaluator at
                ' rows 64 to 66 and the doctor at rows 67 to 69. Each band runs label 3, name 5,
                ' label 3 and signature 5: 15 + 3 = 18, 18 + 5 = 23, 23 + 3 = 26, 26 + 5 = 31.
                CellSet(.Cells(64, 15), "평가자 :", 2, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(64, 15, 3, 3)
                DataCellSet(.Cells(64, 18), "평가자", 2, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(64, 18, 3, 5)
                CellSet(.Cells(64, 23), "서명 :", 2, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(64, 23, 3, 3)
                DataCellSet(.Cells(64, 26), "서명", 2, 2, Nothing)
                .AddSpanCell(64, 26, 3, 5)
                CellSet(.Cells(67, 15), "의사 : ", 2, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(67, 15, 3, 3)
                DataCellSet(.Cells(67, 18), "의사", 2, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(67, 18, 3, 5)
                CellSet(.Cells(67, 23), "의사서명 :", 2, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(67, 23, 3, 3)
                DataCellSet(.Cells(67, 26), "의사서명", 2, 2, Nothing)
                .AddSpanCell(67, 26, 3, 5)

                ' The total label and value each span rows 64 to 69 and two columns (31 to 32 and
                ' 33 to 34), lining up with the score columns above. The label cell received the
                ' wrapping type earlier.
                CellSet(.Cells(64, 31), "총점(30) : ", 2, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(64, 31, 6, 2)
                DataCellSet(.Cells(64, 33), "총점", 2, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(64, 33, 6, 2)


            End If

            ' Step 2 from 7 visits only odd rows, 7 through 63, which is 29 calls. Each odd row
            ' from 9 on is the second row of a 2-row band (the header at 8 and 9, the items from
            ' 10 and 11 on). Row 7 sits just above the column titles.
            For i As Integer = 7 To 64 Step 2
                BorderSet(SheetView, i, 1, i, 34, Nothing, False, False, False, True)
            Next
            ' Each call covers one column over a row range. Columns 1, 31 and 35 run through the
            ' whole table, rows 8 to 69. Column 4 marks where item text starts, and column 10
            ' marks the split in rows 52 to 62. Column 26 stops at 62 because the signature cell
            ' takes column 26 from row 64.
            BorderSet(SheetView, 8, 1, 69, 1, Nothing, True)
            BorderSet(SheetView, 10, 4, 64, 4, Nothing, True)
            BorderSet(SheetView, 28, 15, 32, 15, Nothing, True)
            BorderSet(SheetView, 34, 15, 36, 15, Nothing, True)
            BorderSet(SheetView, 8, 26, 62, 26, Nothing, True)
            BorderSet(SheetView, 8, 31, 69, 31, Nothing, True)
            BorderSet(SheetView, 8, 35, 69, 35, Nothing, True)
            BorderSet(SheetView, 52, 10, 62, 10, Nothing, True)

            ' Column 15 separates the legend from the signature area over rows 64 to 69.
            BorderSet(SheetView, 64, 15, 69, 15, Nothing, True)
            ' Row 69 is the last row of the legend, doctor band and total, so this range closes
            ' the bottom of the form across columns 1 to 34.
            BorderSet(SheetView, 69, 1, 69, 34, Nothing, False, False, False, True)
        End With
        ' DataLoad must come after the layout because it works on the same Spread and sheet index
        ' whose cells were just built. The gongPrint variant differs only by the extra True
        ' argument.
        If gongPrint = True Then
            DataLoad(Spread, nSheet, cf, gubun, True)
        Else
            DataLoad(Spread, nSheet, cf, gubun)
        End If
        ' SheetView still refers to Spread.Sheets(nSheet), so the sheet printed is the one just
        ' laid out and filled.
        If Print = True Then
            Me.fprint(Spread, SheetView, False, False, "")
        End If

    End Sub


End Class
