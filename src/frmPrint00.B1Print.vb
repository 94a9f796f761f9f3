Partial Public Class frmPrint00
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Builds the Braden sheet on sheet nSheet of Spread: a fixed 62 by 35 grid with the patient
    ''' header, six scored items, then evaluator, signature and total. Afterwards it loads data into
    ''' the sheet and, if asked, prints it. Choice texts come from baselist rows when any exist,
    ''' else from the built-in defaults.
    ''' </summary>
    Public Sub B1PrintLoad(Spread As FarPoint.Win.Spread.FpSpread, nSheet As Integer, gubun As String, cf As pelnodexCalculateStructure.clsCalculateStructure.CommonformRecord, Optional Print As Boolean = False, Optional gongPrint As Boolean = False)
        ' Sheet0 is the sheet every later step writes to. It is bound from Spread.Sheets(nSheet)
        ' only after the title query, so the replacement Spread and the reset nSheet from the top
        ' are already in effect when it is read.
        Dim Sheet0 As FarPoint.Win.Spread.SheetView

        Dim Sql As String
        ' dt serves two queries in turn. It first holds the title lookup, then the B1_1 choice
        ' rows, which replace it before the item blocks are built.
        Dim dt As DataTable
        ' Every path below assigns strTitle before the title cell is written, so the empty initial
        ' value never reaches the sheet.
        Dim strTitle As String = ""

        ' Tmp holds texts only in the baselist branch. In the default branch it is sized but left
        ' empty and never read.
        Dim Tmp() As String

        ' With no spread given, a new one with a single sheet is made, so nSheet must become 0,
        ' its only valid index. Spread is passed ByVal, so the caller does not get this new
        ' control back.
        If Spread Is Nothing Then
            Spread = New FarPoint.Win.Spread.FpSpread
            Spread.Sheets.Add(New FarPoint.Win.Spread.SheetView)
            nSheet = 0
        End If
        ' SetSuname is called with cf before the title query and any layout work. The same cf
        ' record is later passed to DataLoad.
        Call SetSuname(cf)

        ' The title comes from bl_etc2 of the CF/B1 baselist row. A missing row or a blank value
        ' both fall back to the default title.
        Sql = "SELECT bl_etc2 FROM baselist WHERE bl_gubun = 'CF' AND bl_code = 'B1' "
        ' The query has no parameters. It runs through modCommon.myCon, and the row count of the
        ' returned table decides which title branch is taken below.
        dt = pelnodexModCommon.modCommon.My_SELECT(pelnodexModCommon.modCommon.myCon, Sql, pelnodexModCommon.modCommon.WSREC.DBDir)

        If dt.Rows.Count <> 0 Then
            ' Appending "" turns a null column into an empty string before Trim, so a null title
            ' falls back to the default as well.
            If Trim(dt.Rows(0)("bl_etc2") & "") <> "" Then
                ' When several rows match, only the first is read. The value is stored untrimmed,
                ' so blanks around a non-blank title reach the sheet as they are.
                strTitle = dt.Rows(0)("bl_etc2")
            Else
                ' This is the same default title as the no-row branch below. Both literals must
                ' change together to keep the two fallbacks alike.
                strTitle = "욕창위험도 평가도구"

            End If
        Else
            strTitle = "욕창위험도 평가도구"

        End If

        ' nSheet must be an existing sheet index of Spread.
        Sheet0 = Spread.Sheets(nSheet)
        ' Grid lines are turned off so the printout shows only the borders drawn explicitly below.
        Dim gridLine As New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        ' One GridLine instance of type None is assigned to both directions, so neither horizontal
        ' nor vertical grid lines remain.
        Sheet0.HorizontalGridLine = gridLine
        Sheet0.VerticalGridLine = gridLine

        With Sheet0
            ' The grid has rows 0–61 and columns 0–34. Every span below stays inside it, the
            ' lowest reaching row 61 (legend and total).
            .RowCount = 62
            ' Columns 0 and 34 are used only by the title span. The table runs from column 1 to 33
            ' and the header box from 11 to 32.
            .ColumnCount = 35

            ' All columns share one width, so span widths scale with column count. An 18-column
            ' description is 18 × 23 = 414 units, against 5 × 23 = 115 for a choice label.
            .Columns(0, 34).Width = 23
            ' Only rows 0–59 get height 18. Rows 60 and 61, the total score row, keep the sheet's
            ' default height.
            .Rows(0, 59).Height = 18

            ' Here col runs over rows 3 to 6, columns 11–32, drawing the lines around the three
            ' header rows 4–6.
            For col As Integer = 3 To 6
                ' Only the fourth border flag is set, the one this method uses for lines under a
                ' row. Row 3's line therefore forms the top edge of the header box and row 6's
                ' line its bottom.
                Call pelnodexModComSpread.modComSpread.BorderSet(Sheet0, col, 11, col, 32, Nothing, False, False, False, True)
            Next

            ' Vertical rules for rows 4–6 at columns 11, 18, 25 and 33 split the header into three
            ' fields of seven columns each.
            Call pelnodexModComSpread.modComSpread.BorderSet(Sheet0, 4, 11, 6, 11, Nothing, True, False, False, False)
            ' Column 18's left rule falls between the first value span (columns 14–17) and the
            ' second label at column 18.
            Call pelnodexModComSpread.modComSpread.BorderSet(Sheet0, 4, 18, 6, 18, Nothing, True, False, False, False)
            ' Column 25's left rule separates the value span 21–24 from the third label at 25.
            Call pelnodexModComSpread.modComSpread.BorderSet(Sheet0, 4, 25, 6, 25, Nothing, True, False, False, False)
            ' The closing rule sits on column 33's left edge, one column past the last value span
            ' (28–31). Column 32 stays an empty strip inside the frame, matching the horizontal
            ' lines that end at 32.
            Call pelnodexModComSpread.modComSpread.BorderSet(Sheet0, 4, 33, 6, 33, Nothing, True, False, False, False)

            ' The title spans rows 0–2 across all 35 columns.
            Call CellSet(.Cells(0, 0), strTitle, 2, 2, New Font("돋움", 20, FontStyle.Bold))
            ' The text goes into the anchor cell (0,0) first. The span then makes that cell cover
            ' rows 0–2 and columns 0–34. Row 3 carries no text, only the line drawn under it.
            .AddSpanCell(0, 0, 3, 35)

            Call CellSet(.Cells(4, 11), "등록번호 :", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            ' All nine header labels use this 1 × 3 span. Only their anchor columns change: 11, 18
            ' or 25.
            .AddSpanCell(4, 11, 1, 3)

            ' Each header field is a three-column label plus a four-column value, e.g. columns
            ' 11–13 and 14–17. Three fields per row therefore cover columns 11 to 31.
            Call DataCellSet(.Cells(4, 14), "등록번호", 1, 2, New Font("돋움", 9, FontStyle.Bold), False)
            ' Labels are written with CellSet and value cells with DataCellSet. At this point a
            ' value cell receives a key text such as this one, and DataLoad runs only after the
            ' whole layout is finished.
            .AddSpanCell(4, 14, 1, 4)

            Call CellSet(.Cells(4, 18), "이    름 : ", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(4, 18, 1, 3)

            Call DataCellSet(.Cells(4, 21), "이름", 1, 2, New Font("돋움", 9, FontStyle.Bold), False)
            .AddSpanCell(4, 21, 1, 4)

            Call CellSet(.Cells(4, 25), "성별/나이 : ", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(4, 25, 1, 3)

            Call DataCellSet(.Cells(4, 28), "성별나이", 1, 2, New Font("돋움", 9, FontStyle.Bold), False)
            .AddSpanCell(4, 28, 1, 4)

            ' Row 5 reuses row 4's label/value column pairs 11/14, 18/21 and 25/28 for its three
            ' fields.
            Call CellSet(.Cells(5, 11), "진 료 과 :", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(5, 11, 1, 3)

            Call DataCellSet(.Cells(5, 14), "진료과", 1, 2, New Font("돋움", 9, FontStyle.Bold), False)
            .AddSpanCell(5, 14, 1, 4)

            Call CellSet(.Cells(5, 18), "입원일자 : ", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(5, 18, 1, 3)

            Call DataCellSet(.Cells(5, 21), "입원일자", 1, 2, New Font("돋움", 9, FontStyle.Bold), False)
            .AddSpanCell(5, 21, 1, 4)

            Call CellSet(.Cells(5, 25), "작성일자 : ", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(5, 25, 1, 3)

            Call DataCellSet(.Cells(5, 28), "작성일자", 1, 2, New Font("돋움", 9, FontStyle.Bold), False)
            .AddSpanCell(5, 28, 1, 4)

            ' Row 6 completes the nine fields with the same column pairs, so every value span ends
            ' at column 31 or earlier.
            Call CellSet(.Cells(6, 11), "입원병실 :", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(6, 11, 1, 3)

            Call DataCellSet(.Cells(6, 14), "병실", 1, 2, New Font("돋움", 9, FontStyle.Bold), False)
            .AddSpanCell(6, 14, 1, 4)

            Call CellSet(.Cells(6, 18), "입원시간 : ", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(6, 18, 1, 3)

            Call DataCellSet(.Cells(6, 21), "입원시간", 1, 2, New Font("돋움", 9, FontStyle.Bold), False)
            .AddSpanCell(6, 21, 1, 4)

            Call CellSet(.Cells(6, 25), "작성시간 : ", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(6, 25, 1, 3)

            Call DataCellSet(.Cells(6, 28), "작성시간", 1, 2, New Font("돋움", 9, FontStyle.Bold), False)
            .AddSpanCell(6, 28, 1, 4)

            'Header
            Call CellSet(.Cells(8, 1), "항 목", 2, 2, New Font("돋움", 9, FontStyle.Bold))
            ' Column header widths are item 5 (columns 1–5), scale 23 (6–28), score 2 (29–30) and
            ' selection 3 (31–33). That gives 5+23+2+3 = 33 columns, 1 to 33.
            .AddSpanCell(8, 1, 2, 5)
            Call CellSet(.Cells(8, 6), "척 도", 2, 2, New Font("돋움", 9, FontStyle.Bold))
            ' The scale header's 23 columns equal the choice label span (5) plus the description
            ' span (18) used in every item row. Widening one of them without shrinking the other
            ' would misalign them with this header.
            .AddSpanCell(8, 6, 2, 23)

            Call CellSet(.Cells(8, 29), "점 수", 2, 2, New Font("돋움", 9, FontStyle.Bold))
            ' The score header covers columns 29–30, the same two columns that each literal point
            ' value spans below.
            .AddSpanCell(8, 29, 2, 2)
            Call CellSet(.Cells(8, 31), "선 택", 2, 2, New Font("돋움", 9, FontStyle.Bold))
            ' The selection header covers columns 31–33. This matches the DataCellSet value cells
            ' anchored at column 31 for every choice and for evaluator, signature and total.
            .AddSpanCell(8, 31, 2, 3)

            ' Only the six item-name cells, the legend cell at (56,1) and the description at
            ' (42,11) wrap. Other description cells stay on one line, so long text there is not
            ' wrapped. The default item names contain vbCrLf, which needs Multiline to break.
            Dim Text As New FarPoint.Win.Spread.CellType.TextCellType
            ' One TextCellType instance is shared by all eight cells below, so changing its
            ' properties later would change all of them at once.
            Text.Multiline = True
            Text.WordWrap = True
            ' Each of these cells later becomes the anchor of a span, so the wrapping applies to
            ' the whole merged area.
            .Cells(10, 1).CellType = Text
            .Cells(18, 1).CellType = Text
            .Cells(26, 1).CellType = Text
            .Cells(32, 1).CellType = Text
            .Cells(40, 1).CellType = Text
            .Cells(48, 1).CellType = Text
            ' (42,11) is the description anchor of the second moisture choice, covering rows 42–43
            ' and columns 11–28.
            .Cells(42, 11).CellType = Text
            ' (56,1) anchors the legend. In the default branch its text is one long literal that
            ' must wrap within columns 1–28.
            .Cells(56, 1).CellType = Text

            '기동력
            Sql = " select * from baselist where bl_gubun = 'CF' and bl_myung = 'B1_1' order by substring_index(bl_code, '_', -1) + 0, bl_code "
            ' Rows are sorted by the number after the last underscore in bl_code, with +0 turning
            ' it into a number. Codes ending _2 and _10 sort as 2 then 10, where text order would
            ' put _10 first, and bl_code breaks ties. This order alone decides which row fills
            ' which Tmp slot.
            dt = pelnodexModCommon.modCommon.My_SELECT(pelnodexModCommon.modCommon.myCon, Sql, pelnodexModCommon.modCommon.WSREC.DBDir)

            ' Tmp starts unallocated. This gives indexes 0 to 53, and index 0 is never used, so
            ' Tmp(n) holds the nth row.
            ReDim Preserve Tmp(53)

            ' Any row at all switches to configured texts. At least 53 rows with bl_etc1 set are
            ' then required, and rows past the 53rd are ignored.
            If dt.Rows.Count <> 0 Then
                ' i − 1 is the zero-based row index, so the first sorted row lands in Tmp(1) and
                ' the 53rd in Tmp(53). The assignment converts the column value to String, so a
                ' null bl_etc1 fails at that point.
                For i As Integer = 1 To 53
                    ' Slot layout: Tmp(1)–Tmp(6) hold the item names in sheet order,
                    ' Tmp(7)–Tmp(29) the 23 choice labels, Tmp(30)–Tmp(52) the matching
                    ' descriptions and Tmp(53) the legend. Label and description of one choice are
                    ' always 23 apart, e.g. Tmp(7) and Tmp(30).
                    Tmp(i) = dt.Rows(i - 1)("bl_etc1")
                Next

                ' Each item block starts with its name cell, spanning its block's rows in columns
                ' 1–5. Each choice takes two rows: a label in columns 6–10 and a description in
                ' columns 11–28, together the 23 columns under the scale header.
                Call CellSet(.Cells(10, 1), Tmp(1), 2, 2, Nothing)
                ' The name anchor (10,1) spans eight rows, 10–17, because mobility has four
                ' choices of two rows each. Here the configured name is written with Nothing as
                ' font, where the default branch uses bold 9-point.
                .AddSpanCell(10, 1, 8, 5)
                Call CellSet(.Cells(10, 6), Tmp(7), 1, 2, Nothing)
                ' The label span of 2 × 5 covers rows 10–11 and columns 6–10.
                .AddSpanCell(10, 6, 2, 5)
                Call CellSet(.Cells(10, 11), Tmp(30), 1, 2, Nothing)
                ' The description span of 2 × 18 covers rows 10–11 and columns 11–28, ending right
                ' before the score columns.
                .AddSpanCell(10, 11, 2, 18)
                ' The point values in column 29 are literals in both branches. Configuration
                ' changes only the texts, never the scores.
                Call CellSet(.Cells(10, 29), "1", 2, 2, Nothing)
                ' The score cell covers rows 10–11 and columns 29–30, under the score header.
                .AddSpanCell(10, 29, 2, 2)
                ' The selection key joins the item word with the choice's point value, here 1.
                ' Both branches use the same key for the same cell.
                Call DataCellSet(.Cells(10, 31), "기동력1", 2, 2, Nothing, False)
                .AddSpanCell(10, 31, 2, 3)

                ' Each further choice moves down two rows and one slot. The second choice uses row
                ' 12, Tmp(8) and Tmp(31).
                Call CellSet(.Cells(12, 6), Tmp(8), 1, 2, Nothing)
                .AddSpanCell(12, 6, 2, 5)
                Call CellSet(.Cells(12, 11), Tmp(31), 1, 2, Nothing)
                .AddSpanCell(12, 11, 2, 18)
                Call CellSet(.Cells(12, 29), "2", 2, 2, Nothing)
                .AddSpanCell(12, 29, 2, 2)
                Call DataCellSet(.Cells(12, 31), "기동력2", 2, 2, Nothing, False)
                .AddSpanCell(12, 31, 2, 3)

                ' The third choice uses row 14, Tmp(9) and Tmp(32), with score 3.
                Call CellSet(.Cells(14, 6), Tmp(9), 1, 2, Nothing)
                .AddSpanCell(14, 6, 2, 5)
                Call CellSet(.Cells(14, 11), Tmp(32), 1, 2, Nothing)
                .AddSpanCell(14, 11, 2, 18)
                Call CellSet(.Cells(14, 29), "3", 2, 2, Nothing)
                .AddSpanCell(14, 29, 2, 2)
                Call DataCellSet(.Cells(14, 31), "기동력3", 2, 2, Nothing, False)
                .AddSpanCell(14, 31, 2, 3)

                ' The last mobility choice uses row 16, Tmp(10) and Tmp(33). Its rows end at 17,
                ' where the block's closing line is drawn.
                Call CellSet(.Cells(16, 6), Tmp(10), 1, 2, Nothing)
                .AddSpanCell(16, 6, 2, 5)
                Call CellSet(.Cells(16, 11), Tmp(33), 1, 2, Nothing)
                .AddSpanCell(16, 11, 2, 18)
                Call CellSet(.Cells(16, 29), "4", 2, 2, Nothing)
                .AddSpanCell(16, 29, 2, 2)
                Call DataCellSet(.Cells(16, 31), "기동력4", 2, 2, Nothing, False)
                .AddSpanCell(16, 31, 2, 3)

                '영양
                Call CellSet(.Cells(18, 1), Tmp(2), 2, 2, Nothing)
                ' Nutrition starts at row 18, right after mobility's eight rows. Its name Tmp(2)
                ' spans rows 18–25.
                .AddSpanCell(18, 1, 8, 5)
                ' Mobility used labels 7–10, so nutrition's first label is Tmp(11) and its
                ' description is Tmp(11 + 23) = Tmp(34).
                Call CellSet(.Cells(18, 6), Tmp(11), 1, 2, Nothing)
                .AddSpanCell(18, 6, 2, 5)
                Call CellSet(.Cells(18, 11), Tmp(34), 1, 2, Nothing)
                .AddSpanCell(18, 11, 2, 18)
                Call CellSet(.Cells(18, 29), "1", 2, 2, Nothing)
                .AddSpanCell(18, 29, 2, 2)
                Call DataCellSet(.Cells(18, 31), "영양1", 2, 2, Nothing, False)
                .AddSpanCell(18, 31, 2, 3)

                Call CellSet(.Cells(20, 6), Tmp(12), 1, 2, Nothing)
                .AddSpanCell(20, 6, 2, 5)
                Call CellSet(.Cells(20, 11), Tmp(35), 1, 2, Nothing)
                .AddSpanCell(20, 11, 2, 18)
                Call CellSet(.Cells(20, 29), "2", 2, 2, Nothing)
                .AddSpanCell(20, 29, 2, 2)
                Call DataCellSet(.Cells(20, 31), "영양2", 2, 2, Nothing, False)
                .AddSpanCell(20, 31, 2, 3)

                Call CellSet(.Cells(22, 6), Tmp(13), 1, 2, Nothing)
                .AddSpanCell(22, 6, 2, 5)
                Call CellSet(.Cells(22, 11), Tmp(36), 1, 2, Nothing)
                .AddSpanCell(22, 11, 2, 18)
                Call CellSet(.Cells(22, 29), "3", 2, 2, Nothing)
                .AddSpanCell(22, 29, 2, 2)
                Call DataCellSet(.Cells(22, 31), "영양3", 2, 2, Nothing, False)
                .AddSpanCell(22, 31, 2, 3)

                ' The last nutrition choice uses row 24, Tmp(14) and Tmp(37).
                Call CellSet(.Cells(24, 6), Tmp(14), 1, 2, Nothing)
                .AddSpanCell(24, 6, 2, 5)
                Call CellSet(.Cells(24, 11), Tmp(37), 1, 2, Nothing)
                .AddSpanCell(24, 11, 2, 18)
                Call CellSet(.Cells(24, 29), "4", 2, 2, Nothing)
                .AddSpanCell(24, 29, 2, 2)
                Call DataCellSet(.Cells(24, 31), "영양4", 2, 2, Nothing, False)
                .AddSpanCell(24, 31, 2, 3)

                '마찰과 찰과상
                Call CellSet(.Cells(26, 1), Tmp(3), 2, 2, Nothing)
                ' Friction has only three choices, so its name Tmp(3) spans six rows, 26–31. The
                ' next block therefore starts at row 32 instead of 34.
                .AddSpanCell(26, 1, 6, 5)
                ' Friction uses labels Tmp(15)–Tmp(17) and descriptions Tmp(38)–Tmp(40).
                Call CellSet(.Cells(26, 6), Tmp(15), 1, 2, Nothing)
                .AddSpanCell(26, 6, 2, 5)
                Call CellSet(.Cells(26, 11), Tmp(38), 1, 2, Nothing)
                .AddSpanCell(26, 11, 2, 18)
                Call CellSet(.Cells(26, 29), "1", 2, 2, Nothing)
                .AddSpanCell(26, 29, 2, 2)
                Call DataCellSet(.Cells(26, 31), "마찰1", 2, 2, Nothing, False)
                .AddSpanCell(26, 31, 2, 3)

                Call CellSet(.Cells(28, 6), Tmp(16), 1, 2, Nothing)
                .AddSpanCell(28, 6, 2, 5)
                Call CellSet(.Cells(28, 11), Tmp(39), 1, 2, Nothing)
                .AddSpanCell(28, 11, 2, 18)
                Call CellSet(.Cells(28, 29), "2", 2, 2, Nothing)
                .AddSpanCell(28, 29, 2, 2)
                Call DataCellSet(.Cells(28, 31), "마찰2", 2, 2, Nothing, False)
                .AddSpanCell(28, 31, 2, 3)

                ' Friction's last choice scores 3, the highest value this item gives.
                Call CellSet(.Cells(30, 6), Tmp(17), 1, 2, Nothing)
                .AddSpanCell(30, 6, 2, 5)
                Call CellSet(.Cells(30, 11), Tmp(40), 1, 2, Nothing)
                .AddSpanCell(30, 11, 2, 18)
                Call CellSet(.Cells(30, 29), "3", 2, 2, Nothing)
                .AddSpanCell(30, 29, 2, 2)
                Call DataCellSet(.Cells(30, 31), "마찰3", 2, 2, Nothing, False)
                .AddSpanCell(30, 31, 2, 3)

                '감각지각능력
                Call CellSet(.Cells(32, 1), Tmp(4), 2, 2, Nothing)
                ' The sensory name Tmp(4) spans rows 32–39.
                .AddSpanCell(32, 1, 8, 5)
                ' Sensory uses labels Tmp(18)–Tmp(21) and descriptions Tmp(41)–Tmp(44).
                Call CellSet(.Cells(32, 6), Tmp(18), 1, 2, Nothing)
                .AddSpanCell(32, 6, 2, 5)
                Call CellSet(.Cells(32, 11), Tmp(41), 1, 2, Nothing)
                .AddSpanCell(32, 11, 2, 18)
                Call CellSet(.Cells(32, 29), "1", 2, 2, Nothing)
                .AddSpanCell(32, 29, 2, 2)
                Call DataCellSet(.Cells(32, 31), "감각1", 2, 2, Nothing, False)
                .AddSpanCell(32, 31, 2, 3)

                Call CellSet(.Cells(34, 6), Tmp(19), 1, 2, Nothing)
                .AddSpanCell(34, 6, 2, 5)
                Call CellSet(.Cells(34, 11), Tmp(42), 1, 2, Nothing)
                .AddSpanCell(34, 11, 2, 18)
                Call CellSet(.Cells(34, 29), "2", 2, 2, Nothing)
                .AddSpanCell(34, 29, 2, 2)
                Call DataCellSet(.Cells(34, 31), "감각2", 2, 2, Nothing, False)
                .AddSpanCell(34, 31, 2, 3)

                Call CellSet(.Cells(36, 6), Tmp(20), 1, 2, Nothing)
                .AddSpanCell(36, 6, 2, 5)
                Call CellSet(.Cells(36, 11), Tmp(43), 1, 2, Nothing)
                .AddSpanCell(36, 11, 2, 18)
                Call CellSet(.Cells(36, 29), "3", 2, 2, Nothing)
                .AddSpanCell(36, 29, 2, 2)
                Call DataCellSet(.Cells(36, 31), "감각3", 2, 2, Nothing, False)
                .AddSpanCell(36, 31, 2, 3)

                Call CellSet(.Cells(38, 6), Tmp(21), 1, 2, Nothing)
                .AddSpanCell(38, 6, 2, 5)
                Call CellSet(.Cells(38, 11), Tmp(44), 1, 2, Nothing)
                .AddSpanCell(38, 11, 2, 18)
                Call CellSet(.Cells(38, 29), "4", 2, 2, Nothing)
                .AddSpanCell(38, 29, 2, 2)
                Call DataCellSet(.Cells(38, 31), "감각4", 2, 2, Nothing, False)
                .AddSpanCell(38, 31, 2, 3)

                '습기
                Call CellSet(.Cells(40, 1), Tmp(5), 2, 2, Nothing)
                ' The moisture name Tmp(5) spans rows 40–47.
                .AddSpanCell(40, 1, 8, 5)
                ' Moisture uses labels Tmp(22)–Tmp(25) and descriptions Tmp(45)–Tmp(48). Its
                ' second description, Tmp(46) at (42,11), lands in the cell given the wrapping
                ' type.
                Call CellSet(.Cells(40, 6), Tmp(22), 1, 2, Nothing)
                .AddSpanCell(40, 6, 2, 5)
                Call CellSet(.Cells(40, 11), Tmp(45), 1, 2, Nothing)
                .AddSpanCell(40, 11, 2, 18)
                Call CellSet(.Cells(40, 29), "1", 2, 2, Nothing)
                .AddSpanCell(40, 29, 2, 2)
                Call DataCellSet(.Cells(40, 31), "습기1", 2, 2, Nothing, False)
                .AddSpanCell(40, 31, 2, 3)

                Call CellSet(.Cells(42, 6), Tmp(23), 1, 2, Nothing)
                .AddSpanCell(42, 6, 2, 5)
                Call CellSet(.Cells(42, 11), Tmp(46), 1, 2, Nothing)
                .AddSpanCell(42, 11, 2, 18)
                Call CellSet(.Cells(42, 29), "2", 2, 2, Nothing)
                .AddSpanCell(42, 29, 2, 2)
                Call DataCellSet(.Cells(42, 31), "습기2", 2, 2, Nothing, False)
                .AddSpanCell(42, 31, 2, 3)

                Call CellSet(.Cells(44, 6), Tmp(24), 1, 2, Nothing)
                .AddSpanCell(44, 6, 2, 5)
                Call CellSet(.Cells(44, 11), Tmp(47), 1, 2, Nothing)
                .AddSpanCell(44, 11, 2, 18)
                Call CellSet(.Cells(44, 29), "3", 2, 2, Nothing)
                .AddSpanCell(44, 29, 2, 2)
                Call DataCellSet(.Cells(44, 31), "습기3", 2, 2, Nothing, False)
                .AddSpanCell(44, 31, 2, 3)

                Call CellSet(.Cells(46, 6), Tmp(25), 1, 2, Nothing)
                .AddSpanCell(46, 6, 2, 5)
                Call CellSet(.Cells(46, 11), Tmp(48), 1, 2, Nothing)
                .AddSpanCell(46, 11, 2, 18)
                Call CellSet(.Cells(46, 29), "4", 2, 2, Nothing)
                .AddSpanCell(46, 29, 2, 2)
                Call DataCellSet(.Cells(46, 31), "습기4", 2, 2, Nothing, False)
                .AddSpanCell(46, 31, 2, 3)

                '활동
                Call CellSet(.Cells(48, 1), Tmp(6), 2, 2, Nothing)
                ' Activity is the last block and spans rows 48–55, so its closing line is the one
                ' under row 55.
                .AddSpanCell(48, 1, 8, 5)
                ' Activity uses labels Tmp(26)–Tmp(29) and descriptions Tmp(49)–Tmp(52).
                Call CellSet(.Cells(48, 6), Tmp(26), 1, 2, Nothing)
                .AddSpanCell(48, 6, 2, 5)
                Call CellSet(.Cells(48, 11), Tmp(49), 1, 2, Nothing)
                .AddSpanCell(48, 11, 2, 18)
                Call CellSet(.Cells(48, 29), "1", 2, 2, Nothing)
                .AddSpanCell(48, 29, 2, 2)
                Call DataCellSet(.Cells(48, 31), "활동1", 2, 2, Nothing, False)
                .AddSpanCell(48, 31, 2, 3)

                Call CellSet(.Cells(50, 6), Tmp(27), 1, 2, Nothing)
                .AddSpanCell(50, 6, 2, 5)
                Call CellSet(.Cells(50, 11), Tmp(50), 1, 2, Nothing)
                .AddSpanCell(50, 11, 2, 18)
                Call CellSet(.Cells(50, 29), "2", 2, 2, Nothing)
                .AddSpanCell(50, 29, 2, 2)
                Call DataCellSet(.Cells(50, 31), "활동2", 2, 2, Nothing, False)
                .AddSpanCell(50, 31, 2, 3)

                Call CellSet(.Cells(52, 6), Tmp(28), 1, 2, Nothing)
                .AddSpanCell(52, 6, 2, 5)
                Call CellSet(.Cells(52, 11), Tmp(51), 1, 2, Nothing)
                .AddSpanCell(52, 11, 2, 18)
                Call CellSet(.Cells(52, 29), "3", 2, 2, Nothing)
                .AddSpanCell(52, 29, 2, 2)
                Call DataCellSet(.Cells(52, 31), "활동3", 2, 2, Nothing, False)
                .AddSpanCell(52, 31, 2, 3)

                ' Row 54 takes the last label Tmp(29) and the last description Tmp(52), which
                ' leaves only Tmp(53) for the legend.
                Call CellSet(.Cells(54, 6), Tmp(29), 1, 2, Nothing)
                .AddSpanCell(54, 6, 2, 5)
                Call CellSet(.Cells(54, 11), Tmp(52), 1, 2, Nothing)
                .AddSpanCell(54, 11, 2, 18)
                Call CellSet(.Cells(54, 29), "4", 2, 2, Nothing)
                .AddSpanCell(54, 29, 2, 2)
                Call DataCellSet(.Cells(54, 31), "활동4", 2, 2, Nothing, False)
                .AddSpanCell(54, 31, 2, 3)

                ' The legend spans rows 56–61, columns 1–28, beside the evaluator, signature and
                ' total cells in columns 29–33.
                Call CellSet(.Cells(56, 1), Tmp(53), 2, 2, Nothing)
                ' The configured legend is the 53rd sorted row. Like the other configured texts,
                ' it is written with Nothing as font.
                .AddSpanCell(56, 1, 6, 28)
            Else
                '기동력
                Call CellSet(.Cells(10, 1), "기동력" & vbCrLf & "(Mobility)", 2, 2, New Font("돋움", 9, FontStyle.Bold))
                ' The default item names are bold 9-point and hold a vbCrLf between the Korean and
                ' English names. The multiline cell type set earlier shows them as two lines.
                .AddSpanCell(10, 1, 8, 5)
                Call CellSet(.Cells(10, 6), "완전히 못 움직임", 1, 2, Nothing)
                .AddSpanCell(10, 6, 2, 5)
                ' Default choice texts are literals. Their rows, spans, scores and keys match the
                ' configured branch cell for cell, so only the text differs.
                Call CellSet(.Cells(10, 11), "직원의 도움없이 전혀 자세교환 못함", 1, 2, Nothing)
                .AddSpanCell(10, 11, 2, 18)
                Call CellSet(.Cells(10, 29), "1", 2, 2, Nothing)
                .AddSpanCell(10, 29, 2, 2)
                Call DataCellSet(.Cells(10, 31), "기동력1", 2, 2, Nothing, False)
                .AddSpanCell(10, 31, 2, 3)

                Call CellSet(.Cells(12, 6), "매우 제한됨", 1, 2, Nothing)
                .AddSpanCell(12, 6, 2, 5)
                Call CellSet(.Cells(12, 11), "스스로 약간 가능하나 대부분 의지(뒤집기, 앉기 가능)", 1, 2, Nothing)
                .AddSpanCell(12, 11, 2, 18)
                Call CellSet(.Cells(12, 29), "2", 2, 2, Nothing)
                .AddSpanCell(12, 29, 2, 2)
                Call DataCellSet(.Cells(12, 31), "기동력2", 2, 2, Nothing, False)
                .AddSpanCell(12, 31, 2, 3)


                Call CellSet(.Cells(14, 6), "약간 제한됨", 1, 2, Nothing)
                .AddSpanCell(14, 6, 2, 5)
                Call CellSet(.Cells(14, 11), "스스로 체위변경 가능하나 원활하지 못해 간병인의 도움 필요", 1, 2, Nothing)
                .AddSpanCell(14, 11, 2, 18)
                Call CellSet(.Cells(14, 29), "3", 2, 2, Nothing)
                .AddSpanCell(14, 29, 2, 2)
                Call DataCellSet(.Cells(14, 31), "기동력3", 2, 2, Nothing, False)
                .AddSpanCell(14, 31, 2, 3)

                Call CellSet(.Cells(16, 6), "자유로움", 1, 2, Nothing)
                .AddSpanCell(16, 6, 2, 5)
                Call CellSet(.Cells(16, 11), "스스로 모든 신체 위치 변경 가능", 1, 2, Nothing)
                .AddSpanCell(16, 11, 2, 18)
                Call CellSet(.Cells(16, 29), "4", 2, 2, Nothing)
                .AddSpanCell(16, 29, 2, 2)
                Call DataCellSet(.Cells(16, 31), "기동력4", 2, 2, Nothing, False)
                .AddSpanCell(16, 31, 2, 3)


                '영양
                Call CellSet(.Cells(18, 1), "영양" & vbCrLf & "(Nutrition)", 2, 2, New Font("돋움", 9, FontStyle.Bold))
                ' This is the default nutrition block, rows 18–25, with the same layout as
                ' mobility.
                .AddSpanCell(18, 1, 8, 5)
                Call CellSet(.Cells(18, 6), "매우 나쁨", 1, 2, Nothing)
                .AddSpanCell(18, 6, 2, 5)
                Call CellSet(.Cells(18, 11), "제공된 음식 1/3이하 섭취. 몇 숟가락만 먹음. 수액치료는 못 받음", 1, 2, Nothing)
                .AddSpanCell(18, 11, 2, 18)
                Call CellSet(.Cells(18, 29), "1", 2, 2, Nothing)
                .AddSpanCell(18, 29, 2, 2)
                Call DataCellSet(.Cells(18, 31), "영양1", 2, 2, Nothing, False)
                .AddSpanCell(18, 31, 2, 3)


                Call CellSet(.Cells(20, 6), "부족한 섭취", 1, 2, Nothing)
                .AddSpanCell(20, 6, 2, 5)
                Call CellSet(.Cells(20, 11), "제공된 음식 1/2 정도 섭취", 1, 2, Nothing)
                .AddSpanCell(20, 11, 2, 18)
                Call CellSet(.Cells(20, 29), "2", 2, 2, Nothing)
                .AddSpanCell(20, 29, 2, 2)
                Call DataCellSet(.Cells(20, 31), "영양2", 2, 2, Nothing, False)
                .AddSpanCell(20, 31, 2, 3)

                Call CellSet(.Cells(22, 6), "적당한 섭취", 1, 2, Nothing)
                .AddSpanCell(22, 6, 2, 5)
                Call CellSet(.Cells(22, 11), "제공된 음식 1/2 이상 섭취", 1, 2, Nothing)
                .AddSpanCell(22, 11, 2, 18)
                Call CellSet(.Cells(22, 29), "3", 2, 2, Nothing)
                .AddSpanCell(22, 29, 2, 2)
                Call DataCellSet(.Cells(22, 31), "영양3", 2, 2, Nothing, False)
                .AddSpanCell(22, 31, 2, 3)

                Call CellSet(.Cells(24, 6), "좋음", 1, 2, Nothing)
                .AddSpanCell(24, 6, 2, 5)
                Call CellSet(.Cells(24, 11), "제공된 음식 대부분 잘 섭취", 1, 2, Nothing)
                .AddSpanCell(24, 11, 2, 18)
                Call CellSet(.Cells(24, 29), "4", 2, 2, Nothing)
                .AddSpanCell(24, 29, 2, 2)
                Call DataCellSet(.Cells(24, 31), "영양4", 2, 2, Nothing, False)
                .AddSpanCell(24, 31, 2, 3)


                '마찰과 찰과상
                Call CellSet(.Cells(26, 1), "마찰과 찰과상" & vbCrLf & "(Friction & shear)", 2, 2, New Font("돋움", 9, FontStyle.Bold))
                ' Friction again spans six rows. Adding a choice here would need the same change
                ' in the configured branch, in the Tmp slot numbering and in the borders below.
                .AddSpanCell(26, 1, 6, 5)
                Call CellSet(.Cells(26, 6), "문제 있음", 1, 2, Nothing)
                .AddSpanCell(26, 6, 2, 5)
                Call CellSet(.Cells(26, 11), "자주 침대나 의자에서 미끄러짐. 구축, 강직 등으로 항상 마찰부위 생김", 1, 2, Nothing)
                .AddSpanCell(26, 11, 2, 18)
                Call CellSet(.Cells(26, 29), "1", 2, 2, Nothing)
                .AddSpanCell(26, 29, 2, 2)
                Call DataCellSet(.Cells(26, 31), "마찰1", 2, 2, Nothing, False)
                .AddSpanCell(26, 31, 2, 3)

                Call CellSet(.Cells(28, 6), "잠정적 문제", 1, 2, Nothing)
                .AddSpanCell(28, 6, 2, 5)
                Call CellSet(.Cells(28, 11), "약간의 미끄러짐이 우려됨", 1, 2, Nothing)
                .AddSpanCell(28, 11, 2, 18)
                Call CellSet(.Cells(28, 29), "2", 2, 2, Nothing)
                .AddSpanCell(28, 29, 2, 2)
                Call DataCellSet(.Cells(28, 31), "마찰2", 2, 2, Nothing, False)
                .AddSpanCell(28, 31, 2, 3)

                Call CellSet(.Cells(30, 6), "문제 없음", 1, 2, Nothing)
                .AddSpanCell(30, 6, 2, 5)
                ' The third friction choice has only a dash as its description.
                Call CellSet(.Cells(30, 11), "-", 1, 2, Nothing)
                .AddSpanCell(30, 11, 2, 18)
                Call CellSet(.Cells(30, 29), "3", 2, 2, Nothing)
                .AddSpanCell(30, 29, 2, 2)
                Call DataCellSet(.Cells(30, 31), "마찰3", 2, 2, Nothing, False)
                .AddSpanCell(30, 31, 2, 3)


                '감각지각능력
                Call CellSet(.Cells(32, 1), "감각지각능력" & vbCrLf & "(Sensory)", 2, 2, New Font("돋움", 9, FontStyle.Bold))
                ' This is the default sensory block, rows 32–39.
                .AddSpanCell(32, 1, 8, 5)
                Call CellSet(.Cells(32, 6), "완전 못느낌", 1, 2, Nothing)
                .AddSpanCell(32, 6, 2, 5)
                Call CellSet(.Cells(32, 11), "통증에도 반응 없음", 1, 2, Nothing)
                .AddSpanCell(32, 11, 2, 18)
                Call CellSet(.Cells(32, 29), "1", 2, 2, Nothing)
                .AddSpanCell(32, 29, 2, 2)
                Call DataCellSet(.Cells(32, 31), "감각1", 2, 2, Nothing, False)
                .AddSpanCell(32, 31, 2, 3)

                Call CellSet(.Cells(34, 6), "매우 제한됨", 1, 2, Nothing)
                .AddSpanCell(34, 6, 2, 5)
                Call CellSet(.Cells(34, 11), "통증에만 반응하고 다른 자극에 반응없음", 1, 2, Nothing)
                .AddSpanCell(34, 11, 2, 18)
                Call CellSet(.Cells(34, 29), "2", 2, 2, Nothing)
                .AddSpanCell(34, 29, 2, 2)
                Call DataCellSet(.Cells(34, 31), "감각2", 2, 2, Nothing, False)
                .AddSpanCell(34, 31, 2, 3)

                Call CellSet(.Cells(36, 6), "약간 제한됨", 1, 2, Nothing)
                .AddSpanCell(36, 6, 2, 5)
                Call CellSet(.Cells(36, 11), "반응을 보이나 말로 표현 못함", 1, 2, Nothing)
                .AddSpanCell(36, 11, 2, 18)
                Call CellSet(.Cells(36, 29), "3", 2, 2, Nothing)
                .AddSpanCell(36, 29, 2, 2)
                Call DataCellSet(.Cells(36, 31), "감각3", 2, 2, Nothing, False)
                .AddSpanCell(36, 31, 2, 3)

                Call CellSet(.Cells(38, 6), "제한없음", 1, 2, Nothing)
                .AddSpanCell(38, 6, 2, 5)
                Call CellSet(.Cells(38, 11), "항상 본인의 불편과 통증을 호소함", 1, 2, Nothing)
                .AddSpanCell(38, 11, 2, 18)
                Call CellSet(.Cells(38, 29), "4", 2, 2, Nothing)
                .AddSpanCell(38, 29, 2, 2)
                Call DataCellSet(.Cells(38, 31), "감각4", 2, 2, Nothing, False)
                .AddSpanCell(38, 31, 2, 3)


                '습기
                Call CellSet(.Cells(40, 1), "습기" & vbCrLf & "(Moisture)", 2, 2, New Font("돋움", 9, FontStyle.Bold))
                ' This is the default moisture block, rows 40–47. Its second description at
                ' (42,11) goes into the cell given the wrapping type earlier.
                .AddSpanCell(40, 1, 8, 5)
                Call CellSet(.Cells(40, 6), "항상 젖어있음", 1, 2, Nothing)
                .AddSpanCell(40, 6, 2, 5)
                Call CellSet(.Cells(40, 11), "대, 소변 조절 못함", 1, 2, Nothing)
                .AddSpanCell(40, 11, 2, 18)
                Call CellSet(.Cells(40, 29), "1", 2, 2, Nothing)
                .AddSpanCell(40, 29, 2, 2)
                Call DataCellSet(.Cells(40, 31), "습기1", 2, 2, Nothing, False)
                .AddSpanCell(40, 31, 2, 3)

                Call CellSet(.Cells(42, 6), "자주 젖어있음", 1, 2, Nothing)
                .AddSpanCell(42, 6, 2, 5)
                Call CellSet(.Cells(42, 11), "자세 교환시마다 (2시간) 린넨 갈아야함. 대변이나 소변을 24시간에 적어도 한번 실금", 1, 2, Nothing)
                .AddSpanCell(42, 11, 2, 18)
                Call CellSet(.Cells(42, 29), "2", 2, 2, Nothing)
                .AddSpanCell(42, 29, 2, 2)
                Call DataCellSet(.Cells(42, 31), "습기2", 2, 2, Nothing, False)
                .AddSpanCell(42, 31, 2, 3)

                Call CellSet(.Cells(44, 6), "약간 젖어있음", 1, 2, Nothing)
                .AddSpanCell(44, 6, 2, 5)
                Call CellSet(.Cells(44, 11), "하루 한 번 이상 린넨 갈아야 함", 1, 2, Nothing)
                .AddSpanCell(44, 11, 2, 18)
                Call CellSet(.Cells(44, 29), "3", 2, 2, Nothing)
                .AddSpanCell(44, 29, 2, 2)
                Call DataCellSet(.Cells(44, 31), "습기3", 2, 2, Nothing, False)
                .AddSpanCell(44, 31, 2, 3)

                Call CellSet(.Cells(46, 6), "거의 없음", 1, 2, Nothing)
                .AddSpanCell(46, 6, 2, 5)
                Call CellSet(.Cells(46, 11), "정상적으로 린넨 교환", 1, 2, Nothing)
                .AddSpanCell(46, 11, 2, 18)
                Call CellSet(.Cells(46, 29), "4", 2, 2, Nothing)
                .AddSpanCell(46, 29, 2, 2)
                Call DataCellSet(.Cells(46, 31), "습기4", 2, 2, Nothing, False)
                .AddSpanCell(46, 31, 2, 3)


                '활동
                Call CellSet(.Cells(48, 1), "활동" & vbCrLf & "(Activity)", 2, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(48, 1, 8, 5)
                ' Some default labels, such as this one and "chair 의존", mix English words into the
                ' Korean text.
                Call CellSet(.Cells(48, 6), "bed ridden", 1, 2, Nothing)
                .AddSpanCell(48, 6, 2, 5)
                Call CellSet(.Cells(48, 11), "계속 침대에 누워 있어야 함", 1, 2, Nothing)
                .AddSpanCell(48, 11, 2, 18)
                Call CellSet(.Cells(48, 29), "1", 2, 2, Nothing)
                .AddSpanCell(48, 29, 2, 2)
                Call DataCellSet(.Cells(48, 31), "활동1", 2, 2, Nothing, False)
                .AddSpanCell(48, 31, 2, 3)

                Call CellSet(.Cells(50, 6), "chair 의존", 1, 2, Nothing)
                .AddSpanCell(50, 6, 2, 5)
                Call CellSet(.Cells(50, 11), "보행능력 거의 없음", 1, 2, Nothing)
                .AddSpanCell(50, 11, 2, 18)
                Call CellSet(.Cells(50, 29), "2", 2, 2, Nothing)
                .AddSpanCell(50, 29, 2, 2)
                Call DataCellSet(.Cells(50, 31), "활동2", 2, 2, Nothing, False)
                .AddSpanCell(50, 31, 2, 3)

                Call CellSet(.Cells(52, 6), "가끔 걸음", 1, 2, Nothing)
                .AddSpanCell(52, 6, 2, 5)
                Call CellSet(.Cells(52, 11), "때론 걸으나 짧은 거리만 가능", 1, 2, Nothing)
                .AddSpanCell(52, 11, 2, 18)
                Call CellSet(.Cells(52, 29), "3", 2, 2, Nothing)
                .AddSpanCell(52, 29, 2, 2)
                Call DataCellSet(.Cells(52, 31), "활동3", 2, 2, Nothing, False)
                .AddSpanCell(52, 31, 2, 3)

                Call CellSet(.Cells(54, 6), "걸어다님", 1, 2, Nothing)
                .AddSpanCell(54, 6, 2, 5)
                Call CellSet(.Cells(54, 11), "적어도 하루 2번 정도는 산책가능", 1, 2, Nothing)
                .AddSpanCell(54, 11, 2, 18)
                Call CellSet(.Cells(54, 29), "4", 2, 2, Nothing)
                .AddSpanCell(54, 29, 2, 2)
                Call DataCellSet(.Cells(54, 31), "활동4", 2, 2, Nothing, False)
                .AddSpanCell(54, 31, 2, 3)

                ' With six items scoring 1–4, except friction at 1–3, totals run from 6 (all
                ' lowest) to 23 (all highest).
                Call CellSet(.Cells(56, 1), "Braden Scale (15~18점 : 저위험군, 13~14점 : 중정도(중등도) 위험군, 10~12점 : 고위험군, 9점이하 : 최고위험군)", 2, 2, Nothing)
                ' The score bands appear only as text in this literal. Nothing in this method
                ' compares the total against them.
                .AddSpanCell(56, 1, 6, 28)
            End If

            ' Evaluator, signature and total sit two rows apart at rows 56, 58 and 60. Each is a
            ' two-column label and a three-column value.
            Call CellSet(.Cells(56, 29), "평가자", 2, 2, New Font("돋움", 9, FontStyle.Bold))
            ' These three label/value pairs follow the If, so both branches share them. Their
            ' spans in columns 29–33 sit beside the legend's columns 1–28.
            .AddSpanCell(56, 29, 2, 2)
            ' The evaluator value cell gets the key "평가자", the same text as its label. Unlike the
            ' choice selection cells, it is bold.
            Call DataCellSet(.Cells(56, 31), "평가자", 2, 2, New Font("돋움", 9, FontStyle.Bold), False)
            .AddSpanCell(56, 31, 2, 3)

            Call CellSet(.Cells(58, 29), "서 명", 2, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(58, 29, 2, 2)
            Call DataCellSet(.Cells(58, 31), "서명", 2, 2, New Font("돋움", 9, FontStyle.Bold), False)
            ' The signature value covers rows 58–59 and columns 31–33.
            .AddSpanCell(58, 31, 2, 3)

            Call CellSet(.Cells(60, 29), "총 점", 2, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(60, 29, 2, 2)
            Call DataCellSet(.Cells(60, 31), "총점", 2, 2, New Font("돋움", 9, FontStyle.Bold), False)
            ' The total value covers rows 60–61, the only rows left at the sheet's default height.
            .AddSpanCell(60, 31, 2, 3)

            ' The lines under rows 7 and 9 frame the two-row column header.
            Call pelnodexModComSpread.modComSpread.BorderSet(Sheet0, 7, 1, 7, 33, Nothing, False, False, False, True)
            ' Both lines run from column 1 to 33, the full table width. The column header text in
            ' rows 8–9 sits between them.
            Call pelnodexModComSpread.modComSpread.BorderSet(Sheet0, 9, 1, 9, 33, Nothing, False, False, False, True)

            ' Lines between choices begin at column 6 so the merged item name in columns 1–5 is
            ' not crossed. Lines closing a block (rows 17, 25, 31, 39, 47, 55) begin at column 1.
            Call pelnodexModComSpread.modComSpread.BorderSet(Sheet0, 11, 6, 11, 33, Nothing, False, False, False, True)
            ' Each choice takes two rows, so the dividing lines go under the second row of each
            ' pair: rows 11, 13 and 15 for mobility.
            Call pelnodexModComSpread.modComSpread.BorderSet(Sheet0, 13, 6, 13, 33, Nothing, False, False, False, True)
            Call pelnodexModComSpread.modComSpread.BorderSet(Sheet0, 15, 6, 15, 33, Nothing, False, False, False, True)

            ' Row 17 closes mobility across columns 1–33, including the item name column.
            Call pelnodexModComSpread.modComSpread.BorderSet(Sheet0, 17, 1, 17, 33, Nothing, False, False, False, True)

            ' Nutrition's inner lines fall under rows 19, 21 and 23.
            Call pelnodexModComSpread.modComSpread.BorderSet(Sheet0, 19, 6, 19, 33, Nothing, False, False, False, True)
            Call pelnodexModComSpread.modComSpread.BorderSet(Sheet0, 21, 6, 21, 33, Nothing, False, False, False, True)
            Call pelnodexModComSpread.modComSpread.BorderSet(Sheet0, 23, 6, 23, 33, Nothing, False, False, False, True)

            Call pelnodexModComSpread.modComSpread.BorderSet(Sheet0, 25, 1, 25, 33, Nothing, False, False, False, True)

            ' Friction needs only two inner lines, under rows 27 and 29, because it has three
            ' choices.
            Call pelnodexModComSpread.modComSpread.BorderSet(Sheet0, 27, 6, 27, 33, Nothing, False, False, False, True)
            Call pelnodexModComSpread.modComSpread.BorderSet(Sheet0, 29, 6, 29, 33, Nothing, False, False, False, True)

            ' Row 31 closes friction, six rows after the line under row 25.
            Call pelnodexModComSpread.modComSpread.BorderSet(Sheet0, 31, 1, 31, 33, Nothing, False, False, False, True)

            ' Sensory's inner lines fall under rows 33, 35 and 37, and row 39 closes the block.
            Call pelnodexModComSpread.modComSpread.BorderSet(Sheet0, 33, 6, 33, 33, Nothing, False, False, False, True)
            Call pelnodexModComSpread.modComSpread.BorderSet(Sheet0, 35, 6, 35, 33, Nothing, False, False, False, True)
            Call pelnodexModComSpread.modComSpread.BorderSet(Sheet0, 37, 6, 37, 33, Nothing, False, False, False, True)
            Call pelnodexModComSpread.modComSpread.BorderSet(Sheet0, 39, 1, 39, 33, Nothing, False, False, False, True)

            ' Moisture's inner lines fall under rows 41, 43 and 45, and row 47 closes the block.
            Call pelnodexModComSpread.modComSpread.BorderSet(Sheet0, 41, 6, 41, 33, Nothing, False, False, False, True)
            Call pelnodexModComSpread.modComSpread.BorderSet(Sheet0, 43, 6, 43, 33, Nothing, False, False, False, True)
            Call pelnodexModComSpread.modComSpread.BorderSet(Sheet0, 45, 6, 45, 33, Nothing, False, False, False, True)

            Call pelnodexModComSpread.modComSpread.BorderSet(Sheet0, 47, 1, 47, 33, Nothing, False, False, False, True)

            ' Activity's inner lines fall under rows 49, 51 and 53.
            Call pelnodexModComSpread.modComSpread.BorderSet(Sheet0, 49, 6, 49, 33, Nothing, False, False, False, True)
            Call pelnodexModComSpread.modComSpread.BorderSet(Sheet0, 51, 6, 51, 33, Nothing, False, False, False, True)
            Call pelnodexModComSpread.modComSpread.BorderSet(Sheet0, 53, 6, 53, 33, Nothing, False, False, False, True)

            ' Row 55 closes activity. It is the last line that crosses columns 1–10, because the
            ' legend merges them below.
            Call pelnodexModComSpread.modComSpread.BorderSet(Sheet0, 55, 1, 55, 33, Nothing, False, False, False, True)

            ' Rows 57 and 59 are divided only in columns 29–33. The legend to their left stays one
            ' box down to the line under row 61.
            Call pelnodexModComSpread.modComSpread.BorderSet(Sheet0, 57, 29, 57, 33, Nothing, False, False, False, True)
            ' The line under row 59 separates the signature rows from the total rows.
            Call pelnodexModComSpread.modComSpread.BorderSet(Sheet0, 59, 29, 59, 33, Nothing, False, False, False, True)

            ' The line under row 61 is the bottom of the whole table and of the legend box.
            Call pelnodexModComSpread.modComSpread.BorderSet(Sheet0, 61, 1, 61, 33, Nothing, False, False, False, True)

            ' This is the left edge of the table, rows 8–61.
            Call pelnodexModComSpread.modComSpread.BorderSet(Sheet0, 8, 1, 61, 1, Nothing, True, False, False, False)

            ' The dividers after columns 5 and 10 stop at row 55 because the legend merges columns
            ' 1–28 below. Those after columns 28, 30 and 33 run to row 61.
            Call pelnodexModComSpread.modComSpread.BorderSet(Sheet0, 8, 1, 55, 5, Nothing, False, False, True, False)
            ' The divider after column 10 separates choice labels from their descriptions.
            Call pelnodexModComSpread.modComSpread.BorderSet(Sheet0, 8, 1, 55, 10, Nothing, False, False, True, False)

            ' Column 28's right edge separates descriptions from scores. Below row 55 it also
            ' separates the legend from the evaluator, signature and total cells.
            Call pelnodexModComSpread.modComSpread.BorderSet(Sheet0, 8, 1, 61, 28, Nothing, False, False, True, False)
            ' Column 30's right edge separates scores from selection cells, and in rows 56–61 each
            ' lower label from its value.
            Call pelnodexModComSpread.modComSpread.BorderSet(Sheet0, 8, 1, 61, 30, Nothing, False, False, True, False)

            ' Column 33's right edge is the table's right border, pairing with the left border
            ' drawn at column 1.
            Call pelnodexModComSpread.modComSpread.BorderSet(Sheet0, 8, 1, 61, 33, Nothing, False, False, True, False)

        End With

        ' Data is loaded only after every span and cell type is set. gongPrint is passed through
        ' as DataLoad's last flag.
        If gongPrint Then
            ' When Spread was Nothing on entry, DataLoad receives the control created here with
            ' nSheet 0, not anything the caller holds.
            Call DataLoad(Spread, nSheet, cf, gubun, True)
        Else
            ' Spread, nSheet, cf and gubun reach DataLoad unchanged, apart from the replacements
            ' made at the top.
            Call DataLoad(Spread, nSheet, cf, gubun, False)
        End If

        ' Printing comes after DataLoad so the output carries the loaded values.
        If Print Then
            ' fprint gets the same Sheet0 the layout was drawn on. Because Print defaults to
            ' False, a call that omits it only builds and loads the sheet.
            Call fprint(Spread, Sheet0, False, False, "")
        End If

    End Sub

End Class
