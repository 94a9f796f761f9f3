Option Explicit On

Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model
Imports Microsoft.VisualBasic.ApplicationServices
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.Editors
Imports DevComponents.DotNetBar
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread
Imports pelnodexModComSpread.modComSpread
Imports pelnodexCalculateStructure.clsCalculateStructure
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Data.Common

Partial Public Class frmPrint00
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Builds the printable screening sheet on sheet nSheet of Spread and fills it through
    ''' DataLoad. When Print is True it then sends the sheet to fprint. gubun and cf are passed on
    ''' to DataLoad, and cf also goes to SetSuname. Muhak changes only the layout of the total box.
    ''' Every cell position below is fixed.
    ''' </summary>
    Public Sub D1PrintLoad(Spread As FpSpread, nSheet As Integer, gubun As String, cf As CommonformRecord _
                           , Optional Print As Boolean = False, Optional gongPrint As Boolean = False, Optional Muhak As Boolean = False)

        '평가명칭찾기....
        Dim DS1 As DataTable
        ' The sheet title comes from the baselist row with code D1_43. The literal title in the
        ' Else branch is used only when that row is missing.
        Dim SQL1 As String = "  select * from baselist where bl_gubun = 'CF' and bl_myung = 'D1' and bl_code = 'D1_43' "
        ' My_SELECT gets the connection, this SQL text and WSREC.DBDir, and its result is used as
        ' a DataTable with no check for Nothing. The query has no ORDER BY, so if several baselist
        ' rows carried code D1_43, the database would decide which one becomes row 0 and supplies
        ' the title.
        DS1 = My_SELECT(myCon, SQL1, WSREC.DBDir)

        Dim pyungaMyung As String
        ' Zero rows is the only case that falls back to the literal title. One or more rows always
        ' take row 0, and any other rows are ignored.
        If DS1.Rows.Count <> 0 Then
            ' A NULL bl_etc1 cannot be converted to String and throws here instead of falling back
            ' to the default title.
            pyungaMyung = DS1.Rows(0)("bl_etc1")
        Else
            ' The literal title goes into the same cell, span and 20-point bold font as a title
            ' read from the table, so the layout below does not depend on where the title came
            ' from.
            pyungaMyung = "MMSE-K"
        End If


        ' Holds 44 labels, indexes 0 to 43, one for each baselist row read below.
        Dim D0() As String
        ' D0 is declared without bounds, so Preserve has nothing to keep here and the statement
        ' just allocates 44 slots that all start as Nothing. They stay Nothing unless the
        ' row-count test below passes. The layout reads D0 only under that same test, so an
        ' unfilled slot never reaches a cell.
        ReDim Preserve D0(43)

        ' DSs drives two decisions: filling D0 here, and later choosing between the database
        ' labels and the literal ones. Both rest on the same row count, so they always agree.
        Dim DSs As DataTable
        ' Rows are sorted by the number after 'D1_', not by the text, so D1_10 comes after D1_9;
        ' in text order it would follow D1_1. The '+ 0' turns the suffix into a number, e.g.
        ' 'D1_10' gives '10' and then 10. If the codes run D1_0 to D1_43 without gaps, D0(n) holds
        ' the label of D1_n.
        Dim SQLs As String = " select * from baselist where bl_gubun = 'CF' and bl_myung = 'D1' order by substring_index(bl_code, 'D1_', -1) + 0 "
        ' This query has no bl_code filter and returns every D1 row. That includes the D1_43 row
        ' that also supplied the title above.
        DSs = My_SELECT(myCon, SQLs, WSREC.DBDir)
        ' The test counts rows, not codes. With 50 rows, D0 takes the first 44 in sort order and
        ' the other 6 are ignored. With 43 rows, the loop is skipped and the layout later uses the
        ' literal labels.
        If DSs.Rows.Count >= 44 Then
            ' 44 rows are read. With fewer D1 rows, D0 stays empty. A NULL bl_etc1 throws on the
            ' conversion to String.
            For ii As Integer = 0 To 43
                ' Slot ii takes the row at position ii in the sorted result, not the row whose
                ' code ends in ii. If D1_5 were missing and D1_44 present, the count would still
                ' be 44. D0(5) would then hold the D1_6 label, and every later slot would be
                ' shifted by one.
                D0(ii) = DSs.Rows(ii)("bl_etc1")
            Next
        End If

        ' With no spread given, a single-sheet spread is built here and nSheet is forced to 0.
        ' Spread is passed ByVal, so this new control never reaches the caller; it only matters
        ' when Print is True.
        If Spread Is Nothing Then
            Spread = New FpSpread
            ' The added SheetView starts out empty. Its row and column counts are set only by the
            ' assignments inside the With block below.
            Spread.Sheets.Add(New FarPoint.Win.Spread.SheetView)
            nSheet = 0
        End If

        ' SetSuname is called with cf before any cell of the sheet is laid out. The same cf is
        ' passed again to DataLoad after the layout is finished.
        SetSuname(cf)

        ' Spread.Sheets(nSheet) must already exist. Its size, spans and cells are set over
        ' whatever it holds.
        Dim MySheet As SheetView = Spread.Sheets(nSheet)
        ' Grid lines are turned off so that only the borders drawn by BorderSet at the end outline
        ' the form.
        Dim myGrid As GridLine = New GridLine(GridLineType.None)
        ' A single GridLine object of type None is assigned to both directions. This hides the
        ' sheet's own grid lines in both directions at once.
        MySheet.HorizontalGridLine = myGrid
        MySheet.VerticalGridLine = myGrid


        ' Inside this block, every .Cells, .AddSpanCell, .Rows and .Columns call acts on MySheet,
        ' the sheet at index nSheet. The BorderSet calls pass MySheet explicitly instead.
        With MySheet

            ' The layout addresses rows 0 to 62 and columns 0 to 35, and the title span alone
            ' needs all 36 columns, so these counts cannot shrink without moving cells. Every
            ' column is 23 wide and every row 18 high, so cells grow only through spans; a 2-row
            ' item, for example, is 36 high.
            .RowCount = 63
            .ColumnCount = 36

            ' Since every column is 23 wide, a span is 23 times its column count wide. A 4-column
            ' header value is 92 units and a 26-column language item is 598. The whole sheet is 36
            ' × 23 = 828 units wide and 63 × 18 = 1134 high.
            .Columns(0, 35).Width = 23
            ' Rows(0, 62) covers all 63 rows in one call. If RowCount is raised, the new rows keep
            ' the sheet's default height unless this range is widened as well.
            .Rows(0, 62).Height = 18

            ' The title spans rows 0 to 2 across all 36 columns.
            CellSet(.Cells(0, 0), pyungaMyung, 2, 2, New Font("돋움", 20, FontStyle.Bold))
            ' AddSpanCell takes the top-left row and column, then the number of rows and columns
            ' to merge. So (0, 0, 3, 36) merges rows 0 to 2 and columns 0 to 35. Alignment 2, 2
            ' from CellSet centres the title in that 54-unit-high block.
            Call .AddSpanCell(0, 0, 3, 36)

            ' Patient header: rows 4 to 6 each hold three label/value pairs. Each label spans 3
            ' columns and its value 4, so the pairs sit at columns 13-19, 20-26 and 27-33.
            CellSet(.Cells(4, 13), "등록번호 : ", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            ' The labels use alignment 1 (left), and each value cell starts in the column right
            ' after its label, so a label and its value read as one run of text. Columns 0 to 12
            ' of rows 4 to 6 hold nothing, which pushes the header block to the right of the page.
            Call .AddSpanCell(4, 13, 1, 3)
            ' DataCellSet leaves this value cell empty and tags it 등록번호. The default InfoSet
            ' property reaches it through GetCellFromTag with the same string, so renaming the tag
            ' here breaks every caller that fills the cell by its old name.
            DataCellSet(.Cells(4, 16), "등록번호", 1, 2, New Font("돋움", 9, FontStyle.Bold), False)
            Call .AddSpanCell(4, 16, 1, 4)

            ' The second label/value pair of each header row starts at column 20. It lines up
            ' under the same column in rows 4, 5 and 6.
            CellSet(.Cells(4, 20), "이    름 : ", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            Call .AddSpanCell(4, 20, 1, 3)
            DataCellSet(.Cells(4, 23), "이름", 1, 2, New Font("돋움", 9, FontStyle.Bold), False)
            Call .AddSpanCell(4, 23, 1, 4)

            CellSet(.Cells(4, 27), "성별/나이 : ", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            Call .AddSpanCell(4, 27, 1, 3)
            DataCellSet(.Cells(4, 30), "성별나이", 1, 2, New Font("돋움", 9, FontStyle.Bold), False)
            Call .AddSpanCell(4, 30, 1, 4)

            CellSet(.Cells(5, 13), "진 료 과 : ", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            Call .AddSpanCell(5, 13, 1, 3)
            ' Every header value is 9-point bold text in a single 18-unit row with word wrap off.
            ' A value longer than its 92-unit span therefore never moves onto a second line.
            DataCellSet(.Cells(5, 16), "진료과", 1, 2, New Font("돋움", 9, FontStyle.Bold), False)
            Call .AddSpanCell(5, 16, 1, 4)

            CellSet(.Cells(5, 20), "입원일자 : ", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            Call .AddSpanCell(5, 20, 1, 3)
            DataCellSet(.Cells(5, 23), "입원일자", 1, 2, New Font("돋움", 9, FontStyle.Bold), False)
            Call .AddSpanCell(5, 23, 1, 4)

            CellSet(.Cells(5, 27), "작성일자 : ", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            Call .AddSpanCell(5, 27, 1, 3)
            DataCellSet(.Cells(5, 30), "작성일자", 1, 2, New Font("돋움", 9, FontStyle.Bold), False)
            Call .AddSpanCell(5, 30, 1, 4)

            CellSet(.Cells(6, 13), "입원병실 : ", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            Call .AddSpanCell(6, 13, 1, 3)
            DataCellSet(.Cells(6, 16), "병실", 1, 2, New Font("돋움", 9, FontStyle.Bold), False)
            Call .AddSpanCell(6, 16, 1, 4)

            CellSet(.Cells(6, 20), "입원시간 : ", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            Call .AddSpanCell(6, 20, 1, 3)
            DataCellSet(.Cells(6, 23), "입원시간", 1, 2, New Font("돋움", 9, FontStyle.Bold), False)
            Call .AddSpanCell(6, 23, 1, 4)

            CellSet(.Cells(6, 27), "작성시간 : ", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            Call .AddSpanCell(6, 27, 1, 3)
            ' The third pair ends at column 33, one column short of the table's right edge at 34.
            ' That is why the header rules and the last header vertical stop at 33.
            DataCellSet(.Cells(6, 30), "작성시간", 1, 2, New Font("돋움", 9, FontStyle.Bold), False)
            Call .AddSpanCell(6, 30, 1, 4)

            ' Underlining row 3 gives the top edge of the header block. Rows 4 to 6 each get a
            ' rule underneath, all across columns 13 to 33.
            For ii = 3 To 6
                modComSpread.BorderSet(MySheet, ii, 13, ii, 33, Nothing, False, False, False, True)
            Next


            ' Vertical edges of the header block. The last column of each range (12, 19, 26 and
            ' 33) is the column just left of the first pair or the right end of one pair.
            modComSpread.BorderSet(MySheet, 4, 0, 6, 12, Nothing, False, False, True, False)
            modComSpread.BorderSet(MySheet, 4, 0, 6, 19, Nothing, False, False, True, False)
            modComSpread.BorderSet(MySheet, 4, 0, 6, 26, Nothing, False, False, True, False)
            modComSpread.BorderSet(MySheet, 4, 0, 6, 33, Nothing, False, False, True, False)


            ' The table has two halves. The left half has item text in columns 1-13 and scores in
            ' 14-17; the right half has item text in 18-30 and scores in 31-34. The column
            ' headings span rows 8 and 9.
            CellSet(.Cells(8, 1), "항 목", 2, 2, New Font("돋움", 9, FontStyle.Bold))
            ' The left item heading covers columns 1 to 13, which includes both the category
            ' columns 1 to 4 and the item text columns 5 to 13. The right heading does the same
            ' for columns 18 to 21 and 22 to 30. Columns 0 and 35 stay outside the table as
            ' margins.
            Call .AddSpanCell(8, 1, 2, 13)
            CellSet(.Cells(8, 14), "점 수", 2, 2, New Font("돋움", 9, FontStyle.Bold))
            ' Each score heading spans the four score columns of its half: the two empty marker
            ' cells and the two printed digits.
            Call .AddSpanCell(8, 14, 2, 4)
            CellSet(.Cells(8, 18), "항 목", 2, 2, New Font("돋움", 9, FontStyle.Bold))
            Call .AddSpanCell(8, 18, 2, 13)
            CellSet(.Cells(8, 31), "점 수", 2, 2, New Font("돋움", 9, FontStyle.Bold))
            Call .AddSpanCell(8, 31, 2, 4)


            ' One TextCellType instance is shared by all twelve cells below, so a change to ctp
            ' changes all of them. They are the category cells whose labels break over several
            ' lines (see the default texts), plus the score legend at row 57. A new multi-line
            ' label cell needs the same cell type.
            Dim ctp As New FarPoint.Win.Spread.CellType.TextCellType
            ctp.Multiline = True
            ctp.WordWrap = True

            ' CellSet writes only text, alignment and font, so ctp stays in place when the later
            ' CellSet calls fill these twelve cells. A CellSetTxt or ImgCellset call on one of
            ' them would replace ctp, because both assign a new cell type.
            .Cells(10, 1).CellType = ctp
            .Cells(10, 3).CellType = ctp
            .Cells(10, 18).CellType = ctp
            .Cells(16, 18).CellType = ctp
            .Cells(22, 3).CellType = ctp
            .Cells(26, 18).CellType = ctp
            .Cells(32, 1).CellType = ctp
            .Cells(32, 3).CellType = ctp
            .Cells(36, 3).CellType = ctp
            .Cells(42, 3).CellType = ctp
            .Cells(45, 3).CellType = ctp
            ' The legend at row 57 needs ctp so that its two vbCrLf breaks show the three score
            ' bands on separate lines.
            .Cells(57, 1).CellType = ctp

            '예전 디비와의 호환성 때문에....
            If DSs.Rows.Count >= 44 Then

                ' In this branch labels come from D0; the Else branch uses literals. Positions,
                ' spans and DataCellSet keys must match exactly between the two. D0(0) to D0(12)
                ' are the category labels in the order they are placed. D0(13) onward are item
                ' texts in sheet order: time 13-17, place 18-22, registration 23-25, attention
                ' 26-30, recall 31-33, naming 34-35, commands 36-38, repetition 39, reading 41,
                ' writing 42.
                CellSet(.Cells(10, 1), D0(0), 2, 2, New Font("돋움", 9, FontStyle.Bold))
                ' The orientation category spans rows 10 to 31, covering both the time and place
                ' blocks and the empty rows between them.
                Call .AddSpanCell(10, 1, 22, 2)
                ' The time subcategory spans rows 10 to 19: ten rows for five items of two rows
                ' each. Item n starts at row 10 + 2 × (n − 1), so item 5 starts at row 18.
                CellSet(.Cells(10, 3), D0(1), 2, 2, New Font("돋움", 9, FontStyle.Bold))
                Call .AddSpanCell(10, 3, 10, 2)
                ' Item text is left-aligned in a 2-row by 9-column span, columns 5 to 13. It ends
                ' just before the left score columns 14 to 17.
                CellSet(.Cells(10, 5), D0(13), 1, 2, Nothing)
                Call .AddSpanCell(10, 5, 2, 9)
                ' Every item follows one pattern: a keyed data cell before the printed '0' and
                ' another before the printed '1', so each item scores 0 or 1. The items add up to
                ' 5 + 5 + 3 + 5 + 3 + 9 = 30, the maximum shown in the total label.
                DataCellSet(.Cells(10, 14), "시간1_0", 2, 2, Nothing, False)
                ' Each score cell spans the same two rows as its item, and the four cells sit in
                ' fixed columns. Column 14 is the empty marker tagged _0, 15 the printed 0, 16 the
                ' marker tagged _1, and 17 the printed 1. So 시간3_1 is the column-16 marker at row
                ' 14.
                Call .AddSpanCell(10, 14, 2, 1)
                ' The printed digits come from CellSet and carry no tag, so nothing written by tag
                ' can land on them.
                CellSet(.Cells(10, 15), "0", 2, 2, Nothing)
                Call .AddSpanCell(10, 15, 2, 1)
                DataCellSet(.Cells(10, 16), "시간1_1", 2, 2, Nothing, False)
                Call .AddSpanCell(10, 16, 2, 1)
                CellSet(.Cells(10, 17), "1", 2, 2, Nothing)
                Call .AddSpanCell(10, 17, 2, 1)

                ' In this branch the item text is whatever baselist holds at this position. Its
                ' cell, span and tags stay fixed, so changing a label in baselist changes what
                ' prints beside 시간2 without moving its score cells.
                CellSet(.Cells(12, 5), D0(14), 1, 2, Nothing)
                Call .AddSpanCell(12, 5, 2, 9)
                DataCellSet(.Cells(12, 14), "시간2_0", 2, 2, Nothing, False)
                Call .AddSpanCell(12, 14, 2, 1)
                CellSet(.Cells(12, 15), "0", 2, 2, Nothing)
                Call .AddSpanCell(12, 15, 2, 1)
                DataCellSet(.Cells(12, 16), "시간2_1", 2, 2, Nothing, False)
                Call .AddSpanCell(12, 16, 2, 1)
                CellSet(.Cells(12, 17), "1", 2, 2, Nothing)
                Call .AddSpanCell(12, 17, 2, 1)


                CellSet(.Cells(14, 5), D0(15), 1, 2, Nothing)
                Call .AddSpanCell(14, 5, 2, 9)
                DataCellSet(.Cells(14, 14), "시간3_0", 2, 2, Nothing, False)
                Call .AddSpanCell(14, 14, 2, 1)
                CellSet(.Cells(14, 15), "0", 2, 2, Nothing)
                Call .AddSpanCell(14, 15, 2, 1)
                DataCellSet(.Cells(14, 16), "시간3_1", 2, 2, Nothing, False)
                Call .AddSpanCell(14, 16, 2, 1)
                CellSet(.Cells(14, 17), "1", 2, 2, Nothing)
                Call .AddSpanCell(14, 17, 2, 1)


                CellSet(.Cells(16, 5), D0(16), 1, 2, Nothing)
                Call .AddSpanCell(16, 5, 2, 9)
                DataCellSet(.Cells(16, 14), "시간4_0", 2, 2, Nothing, False)
                Call .AddSpanCell(16, 14, 2, 1)
                CellSet(.Cells(16, 15), "0", 2, 2, Nothing)
                Call .AddSpanCell(16, 15, 2, 1)
                DataCellSet(.Cells(16, 16), "시간4_1", 2, 2, Nothing, False)
                Call .AddSpanCell(16, 16, 2, 1)
                CellSet(.Cells(16, 17), "1", 2, 2, Nothing)
                Call .AddSpanCell(16, 17, 2, 1)


                ' Row 18 holds the last time item. Its two rows end at row 19, the bottom of the
                ' 10-row time span that starts at row 10.
                CellSet(.Cells(18, 5), D0(17), 1, 2, Nothing)
                Call .AddSpanCell(18, 5, 2, 9)
                DataCellSet(.Cells(18, 14), "시간5_0", 2, 2, Nothing, False)
                Call .AddSpanCell(18, 14, 2, 1)
                CellSet(.Cells(18, 15), "0", 2, 2, Nothing)
                Call .AddSpanCell(18, 15, 2, 1)
                DataCellSet(.Cells(18, 16), "시간5_1", 2, 2, Nothing, False)
                Call .AddSpanCell(18, 16, 2, 1)
                CellSet(.Cells(18, 17), "1", 2, 2, Nothing)
                Call .AddSpanCell(18, 17, 2, 1)


                ' Place starts at row 22, not 20. Rows 20 and 21 of the left half stay empty so
                ' that both halves end at row 31, the row where the right half's recall block
                ' ends.
                CellSet(.Cells(22, 3), D0(2), 2, 2, New Font("돋움", 9, FontStyle.Bold))
                Call .AddSpanCell(22, 3, 10, 2)
                ' Place items start at row 22 + 2 × (n − 1), so 장소5 starts at row 30 and ends at
                ' 31. Row 31 is the bottom of both the place span (rows 22 to 31) and the
                ' orientation span (rows 10 to 31).
                CellSet(.Cells(22, 5), D0(18), 1, 2, Nothing)
                Call .AddSpanCell(22, 5, 2, 9)
                ' Place markers use the same columns 14 and 16 as the time markers. Only the tag
                ' prefix and the row differ.
                DataCellSet(.Cells(22, 14), "장소1_0", 2, 2, Nothing, False)
                Call .AddSpanCell(22, 14, 2, 1)
                CellSet(.Cells(22, 15), "0", 2, 2, Nothing)
                Call .AddSpanCell(22, 15, 2, 1)
                DataCellSet(.Cells(22, 16), "장소1_1", 2, 2, Nothing, False)
                Call .AddSpanCell(22, 16, 2, 1)
                CellSet(.Cells(22, 17), "1", 2, 2, Nothing)
                Call .AddSpanCell(22, 17, 2, 1)


                CellSet(.Cells(24, 5), D0(19), 1, 2, Nothing)
                Call .AddSpanCell(24, 5, 2, 9)
                DataCellSet(.Cells(24, 14), "장소2_0", 2, 2, Nothing, False)
                Call .AddSpanCell(24, 14, 2, 1)
                CellSet(.Cells(24, 15), "0", 2, 2, Nothing)
                Call .AddSpanCell(24, 15, 2, 1)
                DataCellSet(.Cells(24, 16), "장소2_1", 2, 2, Nothing, False)
                Call .AddSpanCell(24, 16, 2, 1)
                CellSet(.Cells(24, 17), "1", 2, 2, Nothing)
                Call .AddSpanCell(24, 17, 2, 1)


                CellSet(.Cells(26, 5), D0(20), 1, 2, Nothing)
                Call .AddSpanCell(26, 5, 2, 9)
                DataCellSet(.Cells(26, 14), "장소3_0", 2, 2, Nothing, False)
                Call .AddSpanCell(26, 14, 2, 1)
                CellSet(.Cells(26, 15), "0", 2, 2, Nothing)
                Call .AddSpanCell(26, 15, 2, 1)
                DataCellSet(.Cells(26, 16), "장소3_1", 2, 2, Nothing, False)
                Call .AddSpanCell(26, 16, 2, 1)
                CellSet(.Cells(26, 17), "1", 2, 2, Nothing)
                Call .AddSpanCell(26, 17, 2, 1)


                CellSet(.Cells(28, 5), D0(21), 1, 2, Nothing)
                Call .AddSpanCell(28, 5, 2, 9)
                DataCellSet(.Cells(28, 14), "장소4_0", 2, 2, Nothing, False)
                Call .AddSpanCell(28, 14, 2, 1)
                CellSet(.Cells(28, 15), "0", 2, 2, Nothing)
                Call .AddSpanCell(28, 15, 2, 1)
                DataCellSet(.Cells(28, 16), "장소4_1", 2, 2, Nothing, False)
                Call .AddSpanCell(28, 16, 2, 1)
                CellSet(.Cells(28, 17), "1", 2, 2, Nothing)
                Call .AddSpanCell(28, 17, 2, 1)


                CellSet(.Cells(30, 5), D0(22), 1, 2, Nothing)
                Call .AddSpanCell(30, 5, 2, 9)
                DataCellSet(.Cells(30, 14), "장소5_0", 2, 2, Nothing, False)
                Call .AddSpanCell(30, 14, 2, 1)
                CellSet(.Cells(30, 15), "0", 2, 2, Nothing)
                Call .AddSpanCell(30, 15, 2, 1)
                DataCellSet(.Cells(30, 16), "장소5_1", 2, 2, Nothing, False)
                Call .AddSpanCell(30, 16, 2, 1)
                CellSet(.Cells(30, 17), "1", 2, 2, Nothing)
                Call .AddSpanCell(30, 17, 2, 1)


                ' Right-half blocks are registration (rows 10-15), attention (rows 16-25) and
                ' recall (rows 26-31). Together they fill 22 rows, the same height as the
                ' orientation span on the left.
                CellSet(.Cells(10, 18), D0(3), 2, 2, New Font("돋움", 9, FontStyle.Bold))
                ' Registration is one 6-row by 4-column cell in columns 18 to 21. It fills the
                ' same width as the two left category levels together (columns 1 to 4), because
                ' the right half has a single category level.
                Call .AddSpanCell(10, 18, 6, 4)
                ' Right-half item text spans nine columns, 22 to 30, like the left half's 5 to 13.
                ' Its score cells move to columns 31 to 34.
                CellSet(.Cells(10, 22), D0(23), 1, 2, Nothing)
                Call .AddSpanCell(10, 22, 2, 9)
                ' Right-half markers sit in columns 31 and 33 and the printed digits in 32 and 34.
                ' This mirrors columns 14 to 17 on the left, shifted 17 columns to the right.
                DataCellSet(.Cells(10, 31), "기억등록1_0", 2, 2, Nothing, False)
                Call .AddSpanCell(10, 31, 2, 1)
                CellSet(.Cells(10, 32), "0", 2, 2, Nothing)
                Call .AddSpanCell(10, 32, 2, 1)
                DataCellSet(.Cells(10, 33), "기억등록1_1", 2, 2, Nothing, False)
                Call .AddSpanCell(10, 33, 2, 1)
                CellSet(.Cells(10, 34), "1", 2, 2, Nothing)
                Call .AddSpanCell(10, 34, 2, 1)


                CellSet(.Cells(12, 22), D0(24), 1, 2, Nothing)
                Call .AddSpanCell(12, 22, 2, 9)
                DataCellSet(.Cells(12, 31), "기억등록2_0", 2, 2, Nothing, False)
                Call .AddSpanCell(12, 31, 2, 1)
                CellSet(.Cells(12, 32), "0", 2, 2, Nothing)
                Call .AddSpanCell(12, 32, 2, 1)
                DataCellSet(.Cells(12, 33), "기억등록2_1", 2, 2, Nothing, False)
                Call .AddSpanCell(12, 33, 2, 1)
                CellSet(.Cells(12, 34), "1", 2, 2, Nothing)
                Call .AddSpanCell(12, 34, 2, 1)


                CellSet(.Cells(14, 22), D0(25), 1, 2, Nothing)
                Call .AddSpanCell(14, 22, 2, 9)
                DataCellSet(.Cells(14, 31), "기억등록3_0", 2, 2, Nothing, False)
                Call .AddSpanCell(14, 31, 2, 1)
                CellSet(.Cells(14, 32), "0", 2, 2, Nothing)
                Call .AddSpanCell(14, 32, 2, 1)
                DataCellSet(.Cells(14, 33), "기억등록3_1", 2, 2, Nothing, False)
                Call .AddSpanCell(14, 33, 2, 1)
                CellSet(.Cells(14, 34), "1", 2, 2, Nothing)
                Call .AddSpanCell(14, 34, 2, 1)


                ' Attention runs rows 16 to 25 for five items, the same 10-row shape as the time
                ' block. Item n starts at row 16 + 2 × (n − 1).
                CellSet(.Cells(16, 18), D0(4), 2, 2, New Font("돋움", 9, FontStyle.Bold))
                Call .AddSpanCell(16, 18, 10, 4)
                ' Here the five attention texts come from D0(26) to D0(30). The literal branch
                ' puts "100 - 7" in this cell and "    - 7" in the four below it.
                CellSet(.Cells(16, 22), D0(26), 1, 2, Nothing)
                Call .AddSpanCell(16, 22, 2, 9)
                DataCellSet(.Cells(16, 31), "주의1_0", 2, 2, Nothing, False)
                Call .AddSpanCell(16, 31, 2, 1)
                CellSet(.Cells(16, 32), "0", 2, 2, Nothing)
                Call .AddSpanCell(16, 32, 2, 1)
                DataCellSet(.Cells(16, 33), "주의1_1", 2, 2, Nothing, False)
                Call .AddSpanCell(16, 33, 2, 1)
                CellSet(.Cells(16, 34), "1", 2, 2, Nothing)
                Call .AddSpanCell(16, 34, 2, 1)

                CellSet(.Cells(18, 22), D0(27), 1, 2, Nothing)
                Call .AddSpanCell(18, 22, 2, 9)
                DataCellSet(.Cells(18, 31), "주의2_0", 2, 2, Nothing, False)
                Call .AddSpanCell(18, 31, 2, 1)
                CellSet(.Cells(18, 32), "0", 2, 2, Nothing)
                Call .AddSpanCell(18, 32, 2, 1)
                DataCellSet(.Cells(18, 33), "주의2_1", 2, 2, Nothing, False)
                Call .AddSpanCell(18, 33, 2, 1)
                CellSet(.Cells(18, 34), "1", 2, 2, Nothing)
                Call .AddSpanCell(18, 34, 2, 1)


                CellSet(.Cells(20, 22), D0(28), 1, 2, Nothing)
                Call .AddSpanCell(20, 22, 2, 9)
                DataCellSet(.Cells(20, 31), "주의3_0", 2, 2, Nothing, False)
                Call .AddSpanCell(20, 31, 2, 1)
                CellSet(.Cells(20, 32), "0", 2, 2, Nothing)
                Call .AddSpanCell(20, 32, 2, 1)
                DataCellSet(.Cells(20, 33), "주의3_1", 2, 2, Nothing, False)
                Call .AddSpanCell(20, 33, 2, 1)
                CellSet(.Cells(20, 34), "1", 2, 2, Nothing)
                Call .AddSpanCell(20, 34, 2, 1)


                CellSet(.Cells(22, 22), D0(29), 1, 2, Nothing)
                Call .AddSpanCell(22, 22, 2, 9)
                DataCellSet(.Cells(22, 31), "주의4_0", 2, 2, Nothing, False)
                Call .AddSpanCell(22, 31, 2, 1)
                CellSet(.Cells(22, 32), "0", 2, 2, Nothing)
                Call .AddSpanCell(22, 32, 2, 1)
                DataCellSet(.Cells(22, 33), "주의4_1", 2, 2, Nothing, False)
                Call .AddSpanCell(22, 33, 2, 1)
                CellSet(.Cells(22, 34), "1", 2, 2, Nothing)
                Call .AddSpanCell(22, 34, 2, 1)

                CellSet(.Cells(24, 22), D0(30), 1, 2, Nothing)
                Call .AddSpanCell(24, 22, 2, 9)
                DataCellSet(.Cells(24, 31), "주의5_0", 2, 2, Nothing, False)
                Call .AddSpanCell(24, 31, 2, 1)
                CellSet(.Cells(24, 32), "0", 2, 2, Nothing)
                Call .AddSpanCell(24, 32, 2, 1)
                DataCellSet(.Cells(24, 33), "주의5_1", 2, 2, Nothing, False)
                Call .AddSpanCell(24, 33, 2, 1)
                CellSet(.Cells(24, 34), "1", 2, 2, Nothing)
                Call .AddSpanCell(24, 34, 2, 1)

                ' Recall has the same shape as registration: 6 rows at columns 18 to 21 with three
                ' items. Its rows 26, 28 and 30 are sixteen rows below the registration rows 10,
                ' 12 and 14.
                CellSet(.Cells(26, 18), D0(5), 2, 2, New Font("돋움", 9, FontStyle.Bold))
                Call .AddSpanCell(26, 18, 6, 4)
                CellSet(.Cells(26, 22), D0(31), 1, 2, Nothing)
                Call .AddSpanCell(26, 22, 2, 9)
                DataCellSet(.Cells(26, 31), "기억회상1_0", 2, 2, Nothing, False)
                Call .AddSpanCell(26, 31, 2, 1)
                CellSet(.Cells(26, 32), "0", 2, 2, Nothing)
                Call .AddSpanCell(26, 32, 2, 1)
                DataCellSet(.Cells(26, 33), "기억회상1_1", 2, 2, Nothing, False)
                Call .AddSpanCell(26, 33, 2, 1)
                CellSet(.Cells(26, 34), "1", 2, 2, Nothing)
                Call .AddSpanCell(26, 34, 2, 1)


                CellSet(.Cells(28, 22), D0(32), 1, 2, Nothing)
                Call .AddSpanCell(28, 22, 2, 9)
                DataCellSet(.Cells(28, 31), "기억회상2_0", 2, 2, Nothing, False)
                Call .AddSpanCell(28, 31, 2, 1)
                CellSet(.Cells(28, 32), "0", 2, 2, Nothing)
                Call .AddSpanCell(28, 32, 2, 1)
                DataCellSet(.Cells(28, 33), "기억회상2_1", 2, 2, Nothing, False)
                Call .AddSpanCell(28, 33, 2, 1)
                CellSet(.Cells(28, 34), "1", 2, 2, Nothing)
                Call .AddSpanCell(28, 34, 2, 1)


                CellSet(.Cells(30, 22), D0(33), 1, 2, Nothing)
                Call .AddSpanCell(30, 22, 2, 9)
                DataCellSet(.Cells(30, 31), "기억회상3_0", 2, 2, Nothing, False)
                Call .AddSpanCell(30, 31, 2, 1)
                CellSet(.Cells(30, 32), "0", 2, 2, Nothing)
                Call .AddSpanCell(30, 32, 2, 1)
                DataCellSet(.Cells(30, 33), "기억회상3_1", 2, 2, Nothing, False)
                Call .AddSpanCell(30, 33, 2, 1)
                CellSet(.Cells(30, 34), "1", 2, 2, Nothing)
                Call .AddSpanCell(30, 34, 2, 1)


                ' This category label is the one cell that names the font gulim. Every other bold
                ' label in the table uses 돋움, and the literal branch makes the same choice.
                CellSet(.Cells(32, 1), D0(6), 2, 2, New Font("gulim", 9, FontStyle.Bold))
                ' The language block runs from row 32 to 56. Its parts are naming 4 rows, commands
                ' 6, repetition 3, pentagon 5, reading 3 and writing 4, which makes 25, the height
                ' of this span. Item texts here span 26 columns, 5 to 30, so each one crosses the
                ' middle of the sheet.
                Call .AddSpanCell(32, 1, 25, 2)
                ' Naming is the first language subcategory. It spans 4 rows at columns 3 and 4 and
                ' holds two items, at rows 32 and 34.
                CellSet(.Cells(32, 3), D0(7), 2, 2, New Font("돋움", 9, FontStyle.Bold))
                Call .AddSpanCell(32, 3, 4, 2)
                CellSet(.Cells(32, 5), D0(34), 1, 2, Nothing)
                ' From row 32 the left score columns are no longer used. Item text runs 26
                ' columns, 5 to 30, and every language tag sits in the right score columns 31 to
                ' 34.
                Call .AddSpanCell(32, 5, 2, 26)
                DataCellSet(.Cells(32, 31), "언어1_0", 2, 2, Nothing, False)
                Call .AddSpanCell(32, 31, 2, 1)
                CellSet(.Cells(32, 32), "0", 2, 2, Nothing)
                Call .AddSpanCell(32, 32, 2, 1)
                DataCellSet(.Cells(32, 33), "언어1_1", 2, 2, Nothing, False)
                Call .AddSpanCell(32, 33, 2, 1)
                CellSet(.Cells(32, 34), "1", 2, 2, Nothing)
                Call .AddSpanCell(32, 34, 2, 1)


                CellSet(.Cells(34, 5), D0(35), 1, 2, Nothing)
                Call .AddSpanCell(34, 5, 2, 26)
                DataCellSet(.Cells(34, 31), "언어2_0", 2, 2, Nothing, False)
                Call .AddSpanCell(34, 31, 2, 1)
                CellSet(.Cells(34, 32), "0", 2, 2, Nothing)
                Call .AddSpanCell(34, 32, 2, 1)
                DataCellSet(.Cells(34, 33), "언어2_1", 2, 2, Nothing, False)
                Call .AddSpanCell(34, 33, 2, 1)
                CellSet(.Cells(34, 34), "1", 2, 2, Nothing)
                Call .AddSpanCell(34, 34, 2, 1)


                ' Commands take 6 rows, 36 to 41, for three 2-row items at rows 36, 38 and 40.
                CellSet(.Cells(36, 3), D0(8), 2, 2, New Font("돋움", 9, FontStyle.Bold))
                Call .AddSpanCell(36, 3, 6, 2)
                CellSet(.Cells(36, 5), D0(36), 1, 2, Nothing)
                Call .AddSpanCell(36, 5, 2, 26)
                DataCellSet(.Cells(36, 31), "언어3_0", 2, 2, Nothing, False)
                Call .AddSpanCell(36, 31, 2, 1)
                CellSet(.Cells(36, 32), "0", 2, 2, Nothing)
                Call .AddSpanCell(36, 32, 2, 1)
                DataCellSet(.Cells(36, 33), "언어3_1", 2, 2, Nothing, False)
                Call .AddSpanCell(36, 33, 2, 1)
                CellSet(.Cells(36, 34), "1", 2, 2, Nothing)
                Call .AddSpanCell(36, 34, 2, 1)


                CellSet(.Cells(38, 5), D0(37), 1, 2, Nothing)
                Call .AddSpanCell(38, 5, 2, 26)
                DataCellSet(.Cells(38, 31), "언어4_0", 2, 2, Nothing, False)
                Call .AddSpanCell(38, 31, 2, 1)
                CellSet(.Cells(38, 32), "0", 2, 2, Nothing)
                Call .AddSpanCell(38, 32, 2, 1)
                DataCellSet(.Cells(38, 33), "언어4_1", 2, 2, Nothing, False)
                Call .AddSpanCell(38, 33, 2, 1)
                CellSet(.Cells(38, 34), "1", 2, 2, Nothing)
                Call .AddSpanCell(38, 34, 2, 1)


                CellSet(.Cells(40, 5), D0(38), 1, 2, Nothing)
                Call .AddSpanCell(40, 5, 2, 26)
                DataCellSet(.Cells(40, 31), "언어5_0", 2, 2, Nothing, False)
                Call .AddSpanCell(40, 31, 2, 1)
                CellSet(.Cells(40, 32), "0", 2, 2, Nothing)
                Call .AddSpanCell(40, 32, 2, 1)
                DataCellSet(.Cells(40, 33), "언어5_1", 2, 2, Nothing, False)
                Call .AddSpanCell(40, 33, 2, 1)
                CellSet(.Cells(40, 34), "1", 2, 2, Nothing)
                Call .AddSpanCell(40, 34, 2, 1)


                CellSet(.Cells(42, 3), D0(9), 2, 2, New Font("돋움", 9, FontStyle.Bold))
                Call .AddSpanCell(42, 3, 3, 2)
                ' This text is 20-point bold and sits in a 3-row span, 54 units high. The 9-point
                ' items above it get 2 rows, 36 units.
                CellSet(.Cells(42, 5), D0(39), 1, 2, New Font("돋움", 20, FontStyle.Bold))
                ' Taller items use the same row count for the text and for all four score cells;
                ' here it is 3 rows. A mismatch leaves score cells misaligned with their item.
                Call .AddSpanCell(42, 5, 3, 26)
                DataCellSet(.Cells(42, 31), "언어6_0", 2, 2, Nothing, False)
                Call .AddSpanCell(42, 31, 3, 1)
                CellSet(.Cells(42, 32), "0", 2, 2, Nothing)
                Call .AddSpanCell(42, 32, 3, 1)
                DataCellSet(.Cells(42, 33), "언어6_1", 2, 2, Nothing, False)
                Call .AddSpanCell(42, 33, 3, 1)
                CellSet(.Cells(42, 34), "1", 2, 2, Nothing)
                Call .AddSpanCell(42, 34, 3, 1)


                ' Pentagon spans 5 rows, 45 to 49, the tallest item. ImgCellset uses stretch style
                ' 2, so the image is drawn over the whole span, 5 × 18 = 90 units high by 26 × 23
                ' = 598 wide.
                CellSet(.Cells(45, 3), D0(10), 2, 2, New Font("돋움", 9, FontStyle.Bold))
                Call .AddSpanCell(45, 3, 5, 2)
                ' This item shows an image cell set by ImgCellset with the name "pentagon" instead
                ' of a text label, in both branches.
                ImgCellset(.Cells(45, 5), "pentagon", 1, 2)
                Call .AddSpanCell(45, 5, 5, 26)
                DataCellSet(.Cells(45, 31), "언어7_0", 2, 2, Nothing, False)
                Call .AddSpanCell(45, 31, 5, 1)
                CellSet(.Cells(45, 32), "0", 2, 2, Nothing)
                Call .AddSpanCell(45, 32, 5, 1)
                DataCellSet(.Cells(45, 33), "언어7_1", 2, 2, Nothing, False)
                Call .AddSpanCell(45, 33, 5, 1)
                CellSet(.Cells(45, 34), "1", 2, 2, Nothing)
                Call .AddSpanCell(45, 34, 5, 1)


                CellSet(.Cells(50, 3), D0(11), 2, 2, New Font("돋움", 9, FontStyle.Bold))
                Call .AddSpanCell(50, 3, 3, 2)
                ' Reading follows the same pattern as repetition: 20-point text in a 3-row span,
                ' rows 50 to 52. Each score cell spans the same 3 rows.
                CellSet(.Cells(50, 5), D0(41), 1, 2, New Font("돋움", 20, FontStyle.Bold))
                Call .AddSpanCell(50, 5, 3, 26)
                DataCellSet(.Cells(50, 31), "언어8_0", 2, 2, Nothing, False)
                Call .AddSpanCell(50, 31, 3, 1)
                CellSet(.Cells(50, 32), "0", 2, 2, Nothing)
                Call .AddSpanCell(50, 32, 3, 1)
                DataCellSet(.Cells(50, 33), "언어8_1", 2, 2, Nothing, False)
                Call .AddSpanCell(50, 33, 3, 1)
                CellSet(.Cells(50, 34), "1", 2, 2, Nothing)
                Call .AddSpanCell(50, 34, 3, 1)


                CellSet(.Cells(53, 3), D0(12), 2, 2, New Font("돋움", 9, FontStyle.Bold))
                ' Writing spans rows 53 to 56 and is the last item. Row 56 is where the language
                ' block and the right score columns end.
                Call .AddSpanCell(53, 3, 4, 2)
                ' Each of the three appended lines holds a single space, so the text has four
                ' lines, one for each row of its span (rows 53 to 56).
                CellSetTxt(.Cells(53, 5), D0(42) & vbCrLf & " " & vbCrLf & " " & vbCrLf & " ", 1, 1, Nothing, True)
                Call .AddSpanCell(53, 5, 4, 26)
                DataCellSet(.Cells(53, 31), "언어9_0", 2, 2, Nothing, False)
                Call .AddSpanCell(53, 31, 4, 1)
                CellSet(.Cells(53, 32), "0", 2, 2, Nothing)
                Call .AddSpanCell(53, 32, 4, 1)
                DataCellSet(.Cells(53, 33), "언어9_1", 2, 2, Nothing, False)
                Call .AddSpanCell(53, 33, 4, 1)
                ' CellSetTxt with MultiLine False gives this printed 1 a single-line TextCellType.
                ' The other printed digits get no cell type of their own, because CellSet assigns
                ' none.
                CellSetTxt(.Cells(53, 34), "1", 2, 2, Nothing, False)
                Call .AddSpanCell(53, 34, 4, 1)


                ' The score bands are fixed text in both branches and are not read from baselist.
                ' Nothing in this method compares the total with them. The bands are 24-30, 20-23,
                ' and 19 and below.
                CellSet(.Cells(57, 1), "24~30점 : 확정적 정상" & vbCrLf & "20~23점 : 치매의심" & vbCrLf & "19점 이하 : 확정적 치매", 2, 2, Nothing)
                ' The legend takes 6 rows by 10 columns, rows 57 to 62 and columns 1 to 10. That
                ' is the full height of the footer.
                Call .AddSpanCell(57, 1, 6, 10)
                ' The evaluator row starts at 57 and the doctor row at 60, each 3 rows high, so
                ' together they fill rows 57 to 62. They sit in columns 11 to 26, between the
                ' legend (columns 1-10) and the total box (columns 27-34).
                CellSet(.Cells(57, 11), "평가자 :", 2, 2, New Font("돋움", 9, FontStyle.Bold))
                Call .AddSpanCell(57, 11, 3, 4)
                ' The evaluator value is bold like the header values. Its span is 3 rows by 4
                ' columns, 54 by 92 units.
                DataCellSet(.Cells(57, 15), "평가자", 2, 2, New Font("돋움", 9, FontStyle.Bold), False)
                Call .AddSpanCell(57, 15, 3, 4)
                CellSet(.Cells(57, 19), "서 명 :", 2, 2, New Font("돋움", 9, FontStyle.Bold))
                Call .AddSpanCell(57, 19, 3, 4)
                ' The signature cell gets no font. If a signature image is written to a tagged
                ' cell through infosetSign or infosetSign2, the TextCellType set here is replaced
                ' by an ImageCellType in stretch style 2, which fills this 3-by-4 span.
                DataCellSet(.Cells(57, 23), "서명", 2, 2, Nothing, False)
                Call .AddSpanCell(57, 23, 3, 4)


                CellSet(.Cells(60, 11), "의사 :", 2, 2, New Font("돋움", 9, FontStyle.Bold))
                Call .AddSpanCell(60, 11, 3, 4)
                DataCellSet(.Cells(60, 15), "의사", 2, 2, New Font("돋움", 9, FontStyle.Bold), False)
                Call .AddSpanCell(60, 15, 3, 4)
                CellSet(.Cells(60, 19), "서 명 :", 2, 2, New Font("돋움", 9, FontStyle.Bold))
                Call .AddSpanCell(60, 19, 3, 4)
                ' 의사서명 mirrors 서명 three rows lower, in the same columns, and both are left empty
                ' here.
                DataCellSet(.Cells(60, 23), "의사서명", 2, 2, Nothing, False)
                Call .AddSpanCell(60, 23, 3, 4)


                ' With Muhak the total label and value shrink to row 58 alone, and row 60 gets the
                ' 4-point note across columns 27 to 34. Otherwise both span rows 58 to 60. This
                ' method only prints the note; it does not change the total or the 30 shown in its
                ' label.
                If Muhak = True Then
                    ' With Muhak, the label and the total value shrink to row 58 alone. The
                    ' 9-point bold text then sits in an 18-unit-high cell instead of a 54-unit
                    ' one.
                    CellSet(.Cells(58, 27), "총점(30점) :", 2, 2, New Font("돋움", 9, FontStyle.Bold))
                    Call .AddSpanCell(58, 27, 1, 4)
                    ' The 총점 tag is the same in both layouts, so filling it by tag works whether
                    ' or not Muhak is set.
                    DataCellSet(.Cells(58, 31), "총점", 2, 2, New Font("돋움", 9, FontStyle.Bold), False)
                    Call .AddSpanCell(58, 31, 1, 4)
                    ' The note spans one row by eight columns, 27 to 34. That is exactly the width
                    ' of the label and value above it together (4 + 4).
                    CellSet(.Cells(60, 27), "- 무학가산(4점)추가 ", 2, 2, New Font("돋움", 9, FontStyle.Bold))
                    Call .AddSpanCell(60, 27, 1, 8)

                Else
                    ' Without Muhak, the label and value each take rows 58 to 60. Rows 57, 61 and
                    ' 62 of columns 27 to 34 stay empty.
                    CellSet(.Cells(58, 27), "총점(30점) :", 2, 2, New Font("돋움", 9, FontStyle.Bold))
                    Call .AddSpanCell(58, 27, 3, 4)
                    DataCellSet(.Cells(58, 31), "총점", 2, 2, New Font("돋움", 9, FontStyle.Bold), False)
                    Call .AddSpanCell(58, 31, 3, 4)

                End If


            Else


                ' Default labels, used when baselist has fewer than 44 D1 rows. They take the place
                ' of D0(0) onward from the other branch and must keep the same cells, spans and keys.
                CellSet(.Cells(10, 1), "지남력", 2, 2, New Font("돋움", 9, FontStyle.Bold))
                ' The literal branch builds the same cells in the same order as the branch above.
                ' The two differ only in the text argument of each label call.
                Call .AddSpanCell(10, 1, 22, 2)
                ' The vbCrLf splits this label into a name line and a points line. Cell (10, 3)
                ' carries ctp, so the break is shown.
                CellSet(.Cells(10, 3), "시간" & vbCrLf & "(5점)", 2, 2, New Font("돋움", 9, FontStyle.Bold))
                Call .AddSpanCell(10, 3, 10, 2)
                ' The five literal time texts stand where D0(13) to D0(17) stand in the other
                ' branch, one per 2-row item.
                CellSet(.Cells(10, 5), "년", 1, 2, Nothing)
                Call .AddSpanCell(10, 5, 2, 9)
                DataCellSet(.Cells(10, 14), "시간1_0", 2, 2, Nothing, False)
                Call .AddSpanCell(10, 14, 2, 1)
                CellSet(.Cells(10, 15), "0", 2, 2, Nothing)
                Call .AddSpanCell(10, 15, 2, 1)
                DataCellSet(.Cells(10, 16), "시간1_1", 2, 2, Nothing, False)
                Call .AddSpanCell(10, 16, 2, 1)
                CellSet(.Cells(10, 17), "1", 2, 2, Nothing)
                Call .AddSpanCell(10, 17, 2, 1)

                CellSet(.Cells(12, 5), "월", 1, 2, Nothing)
                Call .AddSpanCell(12, 5, 2, 9)
                DataCellSet(.Cells(12, 14), "시간2_0", 2, 2, Nothing, False)
                Call .AddSpanCell(12, 14, 2, 1)
                CellSet(.Cells(12, 15), "0", 2, 2, Nothing)
                Call .AddSpanCell(12, 15, 2, 1)
                DataCellSet(.Cells(12, 16), "시간2_1", 2, 2, Nothing, False)
                Call .AddSpanCell(12, 16, 2, 1)
                CellSet(.Cells(12, 17), "1", 2, 2, Nothing)
                Call .AddSpanCell(12, 17, 2, 1)


                CellSet(.Cells(14, 5), "일", 1, 2, Nothing)
                Call .AddSpanCell(14, 5, 2, 9)
                DataCellSet(.Cells(14, 14), "시간3_0", 2, 2, Nothing, False)
                Call .AddSpanCell(14, 14, 2, 1)
                CellSet(.Cells(14, 15), "0", 2, 2, Nothing)
                Call .AddSpanCell(14, 15, 2, 1)
                DataCellSet(.Cells(14, 16), "시간3_1", 2, 2, Nothing, False)
                Call .AddSpanCell(14, 16, 2, 1)
                CellSet(.Cells(14, 17), "1", 2, 2, Nothing)
                Call .AddSpanCell(14, 17, 2, 1)


                CellSet(.Cells(16, 5), "요일", 1, 2, Nothing)
                Call .AddSpanCell(16, 5, 2, 9)
                DataCellSet(.Cells(16, 14), "시간4_0", 2, 2, Nothing, False)
                Call .AddSpanCell(16, 14, 2, 1)
                CellSet(.Cells(16, 15), "0", 2, 2, Nothing)
                Call .AddSpanCell(16, 15, 2, 1)
                DataCellSet(.Cells(16, 16), "시간4_1", 2, 2, Nothing, False)
                Call .AddSpanCell(16, 16, 2, 1)
                CellSet(.Cells(16, 17), "1", 2, 2, Nothing)
                Call .AddSpanCell(16, 17, 2, 1)


                CellSet(.Cells(18, 5), "계절", 1, 2, Nothing)
                Call .AddSpanCell(18, 5, 2, 9)
                DataCellSet(.Cells(18, 14), "시간5_0", 2, 2, Nothing, False)
                Call .AddSpanCell(18, 14, 2, 1)
                CellSet(.Cells(18, 15), "0", 2, 2, Nothing)
                Call .AddSpanCell(18, 15, 2, 1)
                DataCellSet(.Cells(18, 16), "시간5_1", 2, 2, Nothing, False)
                Call .AddSpanCell(18, 16, 2, 1)
                CellSet(.Cells(18, 17), "1", 2, 2, Nothing)
                Call .AddSpanCell(18, 17, 2, 1)


                CellSet(.Cells(22, 3), "장소" & vbCrLf & "(5점)", 2, 2, New Font("돋움", 9, FontStyle.Bold))
                Call .AddSpanCell(22, 3, 10, 2)
                ' The literal place texts fill rows 22 to 31 in the same order as D0(18) to
                ' D0(22).
                CellSet(.Cells(22, 5), "시(도)", 1, 2, Nothing)
                Call .AddSpanCell(22, 5, 2, 9)
                DataCellSet(.Cells(22, 14), "장소1_0", 2, 2, Nothing, False)
                Call .AddSpanCell(22, 14, 2, 1)
                CellSet(.Cells(22, 15), "0", 2, 2, Nothing)
                Call .AddSpanCell(22, 15, 2, 1)
                DataCellSet(.Cells(22, 16), "장소1_1", 2, 2, Nothing, False)
                Call .AddSpanCell(22, 16, 2, 1)
                CellSet(.Cells(22, 17), "1", 2, 2, Nothing)
                Call .AddSpanCell(22, 17, 2, 1)


                CellSet(.Cells(24, 5), "구(군)", 1, 2, Nothing)
                Call .AddSpanCell(24, 5, 2, 9)
                DataCellSet(.Cells(24, 14), "장소2_0", 2, 2, Nothing, False)
                Call .AddSpanCell(24, 14, 2, 1)
                CellSet(.Cells(24, 15), "0", 2, 2, Nothing)
                Call .AddSpanCell(24, 15, 2, 1)
                DataCellSet(.Cells(24, 16), "장소2_1", 2, 2, Nothing, False)
                Call .AddSpanCell(24, 16, 2, 1)
                CellSet(.Cells(24, 17), "1", 2, 2, Nothing)
                Call .AddSpanCell(24, 17, 2, 1)


                CellSet(.Cells(26, 5), "동(면)", 1, 2, Nothing)
                Call .AddSpanCell(26, 5, 2, 9)
                DataCellSet(.Cells(26, 14), "장소3_0", 2, 2, Nothing, False)
                Call .AddSpanCell(26, 14, 2, 1)
                CellSet(.Cells(26, 15), "0", 2, 2, Nothing)
                Call .AddSpanCell(26, 15, 2, 1)
                DataCellSet(.Cells(26, 16), "장소3_1", 2, 2, Nothing, False)
                Call .AddSpanCell(26, 16, 2, 1)
                CellSet(.Cells(26, 17), "1", 2, 2, Nothing)
                Call .AddSpanCell(26, 17, 2, 1)


                CellSet(.Cells(28, 5), "동.호(리)", 1, 2, Nothing)
                Call .AddSpanCell(28, 5, 2, 9)
                DataCellSet(.Cells(28, 14), "장소4_0", 2, 2, Nothing, False)
                Call .AddSpanCell(28, 14, 2, 1)
                CellSet(.Cells(28, 15), "0", 2, 2, Nothing)
                Call .AddSpanCell(28, 15, 2, 1)
                DataCellSet(.Cells(28, 16), "장소4_1", 2, 2, Nothing, False)
                Call .AddSpanCell(28, 16, 2, 1)
                CellSet(.Cells(28, 17), "1", 2, 2, Nothing)
                Call .AddSpanCell(28, 17, 2, 1)


                CellSet(.Cells(30, 5), "병원", 1, 2, Nothing)
                Call .AddSpanCell(30, 5, 2, 9)
                DataCellSet(.Cells(30, 14), "장소5_0", 2, 2, Nothing, False)
                Call .AddSpanCell(30, 14, 2, 1)
                CellSet(.Cells(30, 15), "0", 2, 2, Nothing)
                Call .AddSpanCell(30, 15, 2, 1)
                DataCellSet(.Cells(30, 16), "장소5_1", 2, 2, Nothing, False)
                Call .AddSpanCell(30, 16, 2, 1)
                CellSet(.Cells(30, 17), "1", 2, 2, Nothing)
                Call .AddSpanCell(30, 17, 2, 1)


                ' Registration and recall (rows 26 to 31) list the same three literal words in the
                ' same order.
                CellSet(.Cells(10, 18), "기억등록" & vbCrLf & "(3점)", 2, 2, New Font("돋움", 9, FontStyle.Bold))
                Call .AddSpanCell(10, 18, 6, 4)
                CellSet(.Cells(10, 22), "나무", 1, 2, Nothing)
                Call .AddSpanCell(10, 22, 2, 9)
                DataCellSet(.Cells(10, 31), "기억등록1_0", 2, 2, Nothing, False)
                Call .AddSpanCell(10, 31, 2, 1)
                CellSet(.Cells(10, 32), "0", 2, 2, Nothing)
                Call .AddSpanCell(10, 32, 2, 1)
                DataCellSet(.Cells(10, 33), "기억등록1_1", 2, 2, Nothing, False)
                Call .AddSpanCell(10, 33, 2, 1)
                CellSet(.Cells(10, 34), "1", 2, 2, Nothing)
                Call .AddSpanCell(10, 34, 2, 1)


                CellSet(.Cells(12, 22), "자동차", 1, 2, Nothing)
                Call .AddSpanCell(12, 22, 2, 9)
                DataCellSet(.Cells(12, 31), "기억등록2_0", 2, 2, Nothing, False)
                Call .AddSpanCell(12, 31, 2, 1)
                CellSet(.Cells(12, 32), "0", 2, 2, Nothing)
                Call .AddSpanCell(12, 32, 2, 1)
                DataCellSet(.Cells(12, 33), "기억등록2_1", 2, 2, Nothing, False)
                Call .AddSpanCell(12, 33, 2, 1)
                CellSet(.Cells(12, 34), "1", 2, 2, Nothing)
                Call .AddSpanCell(12, 34, 2, 1)


                CellSet(.Cells(14, 22), "모자", 1, 2, Nothing)
                Call .AddSpanCell(14, 22, 2, 9)
                DataCellSet(.Cells(14, 31), "기억등록3_0", 2, 2, Nothing, False)
                Call .AddSpanCell(14, 31, 2, 1)
                CellSet(.Cells(14, 32), "0", 2, 2, Nothing)
                Call .AddSpanCell(14, 32, 2, 1)
                DataCellSet(.Cells(14, 33), "기억등록3_1", 2, 2, Nothing, False)
                Call .AddSpanCell(14, 33, 2, 1)
                CellSet(.Cells(14, 34), "1", 2, 2, Nothing)
                Call .AddSpanCell(14, 34, 2, 1)


                CellSet(.Cells(16, 18), "주의 집중 및" & vbCrLf & "계산(5점)", 2, 2, New Font("돋움", 9, FontStyle.Bold))
                Call .AddSpanCell(16, 18, 10, 4)
                ' Only the first attention text prints the starting number. The four below it
                ' begin with four spaces, which indent the "- 7" inside their left-aligned cells.
                CellSet(.Cells(16, 22), "100 - 7", 1, 2, Nothing)
                Call .AddSpanCell(16, 22, 2, 9)
                DataCellSet(.Cells(16, 31), "주의1_0", 2, 2, Nothing, False)
                Call .AddSpanCell(16, 31, 2, 1)
                CellSet(.Cells(16, 32), "0", 2, 2, Nothing)
                Call .AddSpanCell(16, 32, 2, 1)
                DataCellSet(.Cells(16, 33), "주의1_1", 2, 2, Nothing, False)
                Call .AddSpanCell(16, 33, 2, 1)
                CellSet(.Cells(16, 34), "1", 2, 2, Nothing)
                Call .AddSpanCell(16, 34, 2, 1)

                CellSet(.Cells(18, 22), "    - 7", 1, 2, Nothing)
                Call .AddSpanCell(18, 22, 2, 9)
                DataCellSet(.Cells(18, 31), "주의2_0", 2, 2, Nothing, False)
                Call .AddSpanCell(18, 31, 2, 1)
                CellSet(.Cells(18, 32), "0", 2, 2, Nothing)
                Call .AddSpanCell(18, 32, 2, 1)
                DataCellSet(.Cells(18, 33), "주의2_1", 2, 2, Nothing, False)
                Call .AddSpanCell(18, 33, 2, 1)
                CellSet(.Cells(18, 34), "1", 2, 2, Nothing)
                Call .AddSpanCell(18, 34, 2, 1)


                CellSet(.Cells(20, 22), "    - 7", 1, 2, Nothing)
                Call .AddSpanCell(20, 22, 2, 9)
                DataCellSet(.Cells(20, 31), "주의3_0", 2, 2, Nothing, False)
                Call .AddSpanCell(20, 31, 2, 1)
                CellSet(.Cells(20, 32), "0", 2, 2, Nothing)
                Call .AddSpanCell(20, 32, 2, 1)
                DataCellSet(.Cells(20, 33), "주의3_1", 2, 2, Nothing, False)
                Call .AddSpanCell(20, 33, 2, 1)
                CellSet(.Cells(20, 34), "1", 2, 2, Nothing)
                Call .AddSpanCell(20, 34, 2, 1)


                CellSet(.Cells(22, 22), "    - 7", 1, 2, Nothing)
                Call .AddSpanCell(22, 22, 2, 9)
                DataCellSet(.Cells(22, 31), "주의4_0", 2, 2, Nothing, False)
                Call .AddSpanCell(22, 31, 2, 1)
                CellSet(.Cells(22, 32), "0", 2, 2, Nothing)
                Call .AddSpanCell(22, 32, 2, 1)
                DataCellSet(.Cells(22, 33), "주의4_1", 2, 2, Nothing, False)
                Call .AddSpanCell(22, 33, 2, 1)
                CellSet(.Cells(22, 34), "1", 2, 2, Nothing)
                Call .AddSpanCell(22, 34, 2, 1)

                CellSet(.Cells(24, 22), "    - 7", 1, 2, Nothing)
                Call .AddSpanCell(24, 22, 2, 9)
                DataCellSet(.Cells(24, 31), "주의5_0", 2, 2, Nothing, False)
                Call .AddSpanCell(24, 31, 2, 1)
                CellSet(.Cells(24, 32), "0", 2, 2, Nothing)
                Call .AddSpanCell(24, 32, 2, 1)
                DataCellSet(.Cells(24, 33), "주의5_1", 2, 2, Nothing, False)
                Call .AddSpanCell(24, 33, 2, 1)
                CellSet(.Cells(24, 34), "1", 2, 2, Nothing)
                Call .AddSpanCell(24, 34, 2, 1)

                CellSet(.Cells(26, 18), "기억회상" & vbCrLf & "(3점)", 2, 2, New Font("돋움", 9, FontStyle.Bold))
                Call .AddSpanCell(26, 18, 6, 4)
                CellSet(.Cells(26, 22), "나무", 1, 2, Nothing)
                Call .AddSpanCell(26, 22, 2, 9)
                DataCellSet(.Cells(26, 31), "기억회상1_0", 2, 2, Nothing, False)
                Call .AddSpanCell(26, 31, 2, 1)
                CellSet(.Cells(26, 32), "0", 2, 2, Nothing)
                Call .AddSpanCell(26, 32, 2, 1)
                DataCellSet(.Cells(26, 33), "기억회상1_1", 2, 2, Nothing, False)
                Call .AddSpanCell(26, 33, 2, 1)
                CellSet(.Cells(26, 34), "1", 2, 2, Nothing)
                Call .AddSpanCell(26, 34, 2, 1)


                CellSet(.Cells(28, 22), "자동차", 1, 2, Nothing)
                Call .AddSpanCell(28, 22, 2, 9)
                DataCellSet(.Cells(28, 31), "기억회상2_0", 2, 2, Nothing, False)
                Call .AddSpanCell(28, 31, 2, 1)
                CellSet(.Cells(28, 32), "0", 2, 2, Nothing)
                Call .AddSpanCell(28, 32, 2, 1)
                DataCellSet(.Cells(28, 33), "기억회상2_1", 2, 2, Nothing, False)
                Call .AddSpanCell(28, 33, 2, 1)
                CellSet(.Cells(28, 34), "1", 2, 2, Nothing)
                Call .AddSpanCell(28, 34, 2, 1)


                CellSet(.Cells(30, 22), "모자", 1, 2, Nothing)
                Call .AddSpanCell(30, 22, 2, 9)
                DataCellSet(.Cells(30, 31), "기억회상3_0", 2, 2, Nothing, False)
                Call .AddSpanCell(30, 31, 2, 1)
                CellSet(.Cells(30, 32), "0", 2, 2, Nothing)
                Call .AddSpanCell(30, 32, 2, 1)
                DataCellSet(.Cells(30, 33), "기억회상3_1", 2, 2, Nothing, False)
                Call .AddSpanCell(30, 33, 2, 1)
                CellSet(.Cells(30, 34), "1", 2, 2, Nothing)
                Call .AddSpanCell(30, 34, 2, 1)


                ' The five lines split by vbCrLf fill the 25-row language category. Cell (32, 1)
                ' carries ctp, so each line shows on its own.
                CellSet(.Cells(32, 1), "언어" & vbCrLf & "및" & vbCrLf & "시공간" & vbCrLf & "구성" & vbCrLf & "(9점)", 2, 2, New Font("gulim", 9, FontStyle.Bold))
                Call .AddSpanCell(32, 1, 25, 2)
                CellSet(.Cells(32, 3), "이름" & vbCrLf & "대기", 2, 2, New Font("돋움", 9, FontStyle.Bold))
                Call .AddSpanCell(32, 3, 4, 2)
                CellSet(.Cells(32, 5), "연필", 1, 2, Nothing)
                Call .AddSpanCell(32, 5, 2, 26)
                DataCellSet(.Cells(32, 31), "언어1_0", 2, 2, Nothing, False)
                Call .AddSpanCell(32, 31, 2, 1)
                CellSet(.Cells(32, 32), "0", 2, 2, Nothing)
                Call .AddSpanCell(32, 32, 2, 1)
                DataCellSet(.Cells(32, 33), "언어1_1", 2, 2, Nothing, False)
                Call .AddSpanCell(32, 33, 2, 1)
                CellSet(.Cells(32, 34), "1", 2, 2, Nothing)
                Call .AddSpanCell(32, 34, 2, 1)


                CellSet(.Cells(34, 5), "열쇠", 1, 2, Nothing)
                Call .AddSpanCell(34, 5, 2, 26)
                DataCellSet(.Cells(34, 31), "언어2_0", 2, 2, Nothing, False)
                Call .AddSpanCell(34, 31, 2, 1)
                CellSet(.Cells(34, 32), "0", 2, 2, Nothing)
                Call .AddSpanCell(34, 32, 2, 1)
                DataCellSet(.Cells(34, 33), "언어2_1", 2, 2, Nothing, False)
                Call .AddSpanCell(34, 33, 2, 1)
                CellSet(.Cells(34, 34), "1", 2, 2, Nothing)
                Call .AddSpanCell(34, 34, 2, 1)


                CellSet(.Cells(36, 3), "명령" & vbCrLf & "시행", 2, 2, New Font("돋움", 9, FontStyle.Bold))
                Call .AddSpanCell(36, 3, 6, 2)
                ' The three literal command texts read as consecutive parts of one sentence. Each
                ' part is scored in its own row pair.
                CellSet(.Cells(36, 5), "오른손으로 종이를 뒤집고", 1, 2, Nothing)
                Call .AddSpanCell(36, 5, 2, 26)
                DataCellSet(.Cells(36, 31), "언어3_0", 2, 2, Nothing, False)
                Call .AddSpanCell(36, 31, 2, 1)
                CellSet(.Cells(36, 32), "0", 2, 2, Nothing)
                Call .AddSpanCell(36, 32, 2, 1)
                DataCellSet(.Cells(36, 33), "언어3_1", 2, 2, Nothing, False)
                Call .AddSpanCell(36, 33, 2, 1)
                CellSet(.Cells(36, 34), "1", 2, 2, Nothing)
                Call .AddSpanCell(36, 34, 2, 1)


                CellSet(.Cells(38, 5), "반으로 접어서", 1, 2, Nothing)
                Call .AddSpanCell(38, 5, 2, 26)
                DataCellSet(.Cells(38, 31), "언어4_0", 2, 2, Nothing, False)
                Call .AddSpanCell(38, 31, 2, 1)
                CellSet(.Cells(38, 32), "0", 2, 2, Nothing)
                Call .AddSpanCell(38, 32, 2, 1)
                DataCellSet(.Cells(38, 33), "언어4_1", 2, 2, Nothing, False)
                Call .AddSpanCell(38, 33, 2, 1)
                CellSet(.Cells(38, 34), "1", 2, 2, Nothing)
                Call .AddSpanCell(38, 34, 2, 1)


                CellSet(.Cells(40, 5), "무릎 위에 올려놓으세요", 1, 2, Nothing)
                Call .AddSpanCell(40, 5, 2, 26)
                DataCellSet(.Cells(40, 31), "언어5_0", 2, 2, Nothing, False)
                Call .AddSpanCell(40, 31, 2, 1)
                CellSet(.Cells(40, 32), "0", 2, 2, Nothing)
                Call .AddSpanCell(40, 32, 2, 1)
                DataCellSet(.Cells(40, 33), "언어5_1", 2, 2, Nothing, False)
                Call .AddSpanCell(40, 33, 2, 1)
                CellSet(.Cells(40, 34), "1", 2, 2, Nothing)
                Call .AddSpanCell(40, 34, 2, 1)


                CellSet(.Cells(42, 3), "따라" & vbCrLf & "말하기", 2, 2, New Font("돋움", 9, FontStyle.Bold))
                Call .AddSpanCell(42, 3, 3, 2)
                ' This text uses 20-point bold like D0(39) in the other branch. The 3-row span
                ' applies to the text and to all four score cells.
                CellSet(.Cells(42, 5), "간장공장 공장장", 1, 2, New Font("돋움", 20, FontStyle.Bold))
                Call .AddSpanCell(42, 5, 3, 26)
                DataCellSet(.Cells(42, 31), "언어6_0", 2, 2, Nothing, False)
                Call .AddSpanCell(42, 31, 3, 1)
                CellSet(.Cells(42, 32), "0", 2, 2, Nothing)
                Call .AddSpanCell(42, 32, 3, 1)
                DataCellSet(.Cells(42, 33), "언어6_1", 2, 2, Nothing, False)
                Call .AddSpanCell(42, 33, 3, 1)
                CellSet(.Cells(42, 34), "1", 2, 2, Nothing)
                Call .AddSpanCell(42, 34, 3, 1)


                CellSet(.Cells(45, 3), "오각형", 2, 2, New Font("돋움", 9, FontStyle.Bold))
                Call .AddSpanCell(45, 3, 5, 2)
                ' ImgCellset also sets the tag of cell (45, 5) to "pentagon". The cell can be
                ' found by that tag even though it holds no text.
                ImgCellset(.Cells(45, 5), "pentagon", 1, 2)
                Call .AddSpanCell(45, 5, 5, 26)
                DataCellSet(.Cells(45, 31), "언어7_0", 2, 2, Nothing, False)
                Call .AddSpanCell(45, 31, 5, 1)
                CellSet(.Cells(45, 32), "0", 2, 2, Nothing)
                Call .AddSpanCell(45, 32, 5, 1)
                DataCellSet(.Cells(45, 33), "언어7_1", 2, 2, Nothing, False)
                Call .AddSpanCell(45, 33, 5, 1)
                CellSet(.Cells(45, 34), "1", 2, 2, Nothing)
                Call .AddSpanCell(45, 34, 5, 1)


                CellSet(.Cells(50, 3), "읽 기", 2, 2, New Font("돋움", 9, FontStyle.Bold))
                Call .AddSpanCell(50, 3, 3, 2)
                CellSet(.Cells(50, 5), "옷은 왜 빨아입습니까?", 1, 2, New Font("돋움", 20, FontStyle.Bold))
                Call .AddSpanCell(50, 5, 3, 26)
                DataCellSet(.Cells(50, 31), "언어8_0", 2, 2, Nothing, False)
                Call .AddSpanCell(50, 31, 3, 1)
                CellSet(.Cells(50, 32), "0", 2, 2, Nothing)
                Call .AddSpanCell(50, 32, 3, 1)
                DataCellSet(.Cells(50, 33), "언어8_1", 2, 2, Nothing, False)
                Call .AddSpanCell(50, 33, 3, 1)
                CellSet(.Cells(50, 34), "1", 2, 2, Nothing)
                Call .AddSpanCell(50, 34, 3, 1)


                CellSet(.Cells(53, 3), "쓰 기", 2, 2, New Font("돋움", 9, FontStyle.Bold))
                Call .AddSpanCell(53, 3, 4, 2)
                ' The three extra single-space lines give the text four lines, one for each row of
                ' its span, as with D0(42) in the other branch.
                CellSetTxt(.Cells(53, 5), "쉽게 주인에게 돌려줄 수 있습니까?" & vbCrLf & " " & vbCrLf & " " & vbCrLf & " ", 1, 1, Nothing, True)
                Call .AddSpanCell(53, 5, 4, 26)
                DataCellSet(.Cells(53, 31), "언어9_0", 2, 2, Nothing, False)
                Call .AddSpanCell(53, 31, 4, 1)
                CellSet(.Cells(53, 32), "0", 2, 2, Nothing)
                Call .AddSpanCell(53, 32, 4, 1)
                DataCellSet(.Cells(53, 33), "언어9_1", 2, 2, Nothing, False)
                Call .AddSpanCell(53, 33, 4, 1)
                CellSetTxt(.Cells(53, 34), "1", 2, 2, Nothing, False)
                Call .AddSpanCell(53, 34, 4, 1)


                CellSet(.Cells(57, 1), "24~30점 : 확정적 정상" & vbCrLf & "20~23점 : 치매의심" & vbCrLf & "19점 이하 : 확정적 치매", 2, 2, Nothing)
                Call .AddSpanCell(57, 1, 6, 10)
                CellSet(.Cells(57, 11), "평가자 :", 2, 2, New Font("돋움", 9, FontStyle.Bold))
                Call .AddSpanCell(57, 11, 3, 4)
                DataCellSet(.Cells(57, 15), "평가자", 2, 2, New Font("돋움", 9, FontStyle.Bold), False)
                Call .AddSpanCell(57, 15, 3, 4)
                CellSet(.Cells(57, 19), "서 명 :", 2, 2, New Font("돋움", 9, FontStyle.Bold))
                Call .AddSpanCell(57, 19, 3, 4)
                DataCellSet(.Cells(57, 23), "서명", 2, 2, Nothing, False)
                Call .AddSpanCell(57, 23, 3, 4)


                CellSet(.Cells(60, 11), "의사 :", 2, 2, New Font("돋움", 9, FontStyle.Bold))
                Call .AddSpanCell(60, 11, 3, 4)
                DataCellSet(.Cells(60, 15), "의사", 2, 2, New Font("돋움", 9, FontStyle.Bold), False)
                Call .AddSpanCell(60, 15, 3, 4)
                CellSet(.Cells(60, 19), "서 명 :", 2, 2, New Font("돋움", 9, FontStyle.Bold))
                Call .AddSpanCell(60, 19, 3, 4)
                DataCellSet(.Cells(60, 23), "의사서명", 2, 2, Nothing, False)
                Call .AddSpanCell(60, 23, 3, 4)


                ' Must keep the same layout as the Muhak block in the settings branch above.
                If Muhak = True Then
                    CellSet(.Cells(58, 27), "총점(30점) :", 2, 2, New Font("돋움", 9, FontStyle.Bold))
                    Call .AddSpanCell(58, 27, 1, 4)
                    DataCellSet(.Cells(58, 31), "총점", 2, 2, New Font("돋움", 9, FontStyle.Bold), False)
                    Call .AddSpanCell(58, 31, 1, 4)
                    CellSet(.Cells(60, 27), "- 무학가산(4점)추가 ", 2, 2, New Font("돋움", 9, FontStyle.Bold))
                    Call .AddSpanCell(60, 27, 1, 8)

                Else
                    CellSet(.Cells(58, 27), "총점(30점) :", 2, 2, New Font("돋움", 9, FontStyle.Bold))
                    Call .AddSpanCell(58, 27, 3, 4)

                    DataCellSet(.Cells(58, 31), "총점", 2, 2, New Font("돋움", 9, FontStyle.Bold), False)
                    Call .AddSpanCell(58, 31, 3, 4)

                End If


            End If


            ' Horizontal rules: each call in this block spans one row and sets only the last flag.
            ' A rule stops at column 17 and resumes at 22 wherever a right-half category cell
            ' (columns 18-21) continues below it. It crosses those columns only where a right-half
            ' category ends, at rows 15, 25 and 31. On the left, a rule starts at column 5 inside
            ' a subcategory, at 3 where a subcategory ends, and at 1 where the whole domain ends
            ' (rows 31 and 56).
            modComSpread.BorderSet(MySheet, 7, 1, 7, 34, Nothing, False, False, False, True)
            ' Row 9's underline closes the two-row heading band and is the top edge of the first
            ' items.
            modComSpread.BorderSet(MySheet, 9, 1, 9, 34, Nothing, False, False, False, True)

            ' Items start on even rows and span two rows, so the rules fall on odd rows. The rule
            ' under row 11 closes the first time item (rows 10 and 11) on the left and, from
            ' column 22, the first registration item.
            modComSpread.BorderSet(MySheet, 11, 5, 11, 17, Nothing, False, False, False, True)
            modComSpread.BorderSet(MySheet, 11, 22, 11, 34, Nothing, False, False, False, True)
            modComSpread.BorderSet(MySheet, 13, 5, 13, 17, Nothing, False, False, False, True)
            modComSpread.BorderSet(MySheet, 13, 22, 13, 34, Nothing, False, False, False, True)
            ' In the upper table this rule crosses columns 18 to 21 because registration (rows 10
            ' to 15) ends here. On the left it only separates time items 3 and 4, so it starts at
            ' column 5.
            modComSpread.BorderSet(MySheet, 15, 5, 15, 34, Nothing, False, False, False, True)
            modComSpread.BorderSet(MySheet, 17, 5, 17, 17, Nothing, False, False, False, True)
            modComSpread.BorderSet(MySheet, 17, 22, 17, 34, Nothing, False, False, False, True)
            ' This rule starts at column 3 because the time subcategory ends at row 19. The
            ' orientation category in columns 1 and 2 runs on to row 31.
            modComSpread.BorderSet(MySheet, 19, 3, 19, 17, Nothing, False, False, False, True)
            modComSpread.BorderSet(MySheet, 19, 22, 19, 34, Nothing, False, False, False, True)
            ' Row 21 is the bottom of the empty rows 20 and 21. Together with the rule at row 19,
            ' it frames that gap from column 3 and gives the place subcategory its top edge.
            modComSpread.BorderSet(MySheet, 21, 3, 21, 17, Nothing, False, False, False, True)
            modComSpread.BorderSet(MySheet, 21, 22, 21, 34, Nothing, False, False, False, True)
            modComSpread.BorderSet(MySheet, 23, 5, 23, 17, Nothing, False, False, False, True)
            modComSpread.BorderSet(MySheet, 23, 22, 23, 34, Nothing, False, False, False, True)
            ' Attention (rows 16 to 25) ends here on the right, so this rule crosses columns 18 to
            ' 21. On the left, row 25 lies between place items 2 and 3.
            modComSpread.BorderSet(MySheet, 25, 5, 25, 34, Nothing, False, False, False, True)
            modComSpread.BorderSet(MySheet, 27, 5, 27, 17, Nothing, False, False, False, True)
            modComSpread.BorderSet(MySheet, 27, 22, 27, 34, Nothing, False, False, False, True)
            modComSpread.BorderSet(MySheet, 29, 5, 29, 17, Nothing, False, False, False, True)
            modComSpread.BorderSet(MySheet, 29, 22, 29, 34, Nothing, False, False, False, True)
            ' Orientation, place and recall all end at row 31, so this rule spans columns 1 to 34.
            modComSpread.BorderSet(MySheet, 31, 1, 31, 34, Nothing, False, False, False, True)
            ' Below row 31 the rules run straight through to column 34, because the language items
            ' span both halves.
            modComSpread.BorderSet(MySheet, 33, 5, 33, 34, Nothing, False, False, False, True)
            ' Row 35 starts at column 3 because naming (rows 32 to 35) ends there. Rows 33, 37 and
            ' 39 start at 5 because they fall inside a subcategory.
            modComSpread.BorderSet(MySheet, 35, 3, 35, 34, Nothing, False, False, False, True)
            modComSpread.BorderSet(MySheet, 37, 5, 37, 34, Nothing, False, False, False, True)
            modComSpread.BorderSet(MySheet, 39, 5, 39, 34, Nothing, False, False, False, True)
            modComSpread.BorderSet(MySheet, 41, 3, 41, 34, Nothing, False, False, False, True)
            ' Rows 44, 49 and 52 close repetition, pentagon and reading, which are 3, 5 and 3 rows
            ' high. Each of these items is a subcategory of its own, so their rules start at
            ' column 3.
            modComSpread.BorderSet(MySheet, 44, 3, 44, 34, Nothing, False, False, False, True)
            modComSpread.BorderSet(MySheet, 49, 3, 49, 34, Nothing, False, False, False, True)
            modComSpread.BorderSet(MySheet, 52, 3, 52, 34, Nothing, False, False, False, True)
            ' Row 56 closes the language category and the whole scored table, so it starts at
            ' column 1. Row 62 is the bottom of the footer, which holds the legend, the signatures
            ' and the total.
            modComSpread.BorderSet(MySheet, 56, 1, 56, 34, Nothing, False, False, False, True)
            modComSpread.BorderSet(MySheet, 62, 1, 62, 34, Nothing, False, False, False, True)

            ' This is the only call that sets the first flag. It runs down column 1, the first
            ' column of the table.
            modComSpread.BorderSet(MySheet, 8, 1, 59, 1, Nothing, True, False, False, False)

            ' These vertical rules set only the third flag; each range names one column and the
            ' rows it runs over. Column 4 and columns 13 to 16 skip rows 20 and 21, the empty gap
            ' in the left half, while column 17 runs through it.
            modComSpread.BorderSet(MySheet, 10, 2, 56, 2, Nothing, False, False, True, False)
            ' Column 4 is closed in two pieces: rows 10 to 19 for time and 22 to 31 for place. The
            ' language part, rows 32 to 56, is drawn by the last call in this block.
            modComSpread.BorderSet(MySheet, 10, 4, 19, 4, Nothing, False, False, True, False)
            modComSpread.BorderSet(MySheet, 22, 4, 31, 4, Nothing, False, False, True, False)

            ' Column 13 starts at row 8, where the 항 목 and 점 수 headings meet. Marker columns 14 to
            ' 16 start at row 10, below the heading band that spans them.
            modComSpread.BorderSet(MySheet, 8, 13, 19, 13, Nothing, False, False, True, False)
            modComSpread.BorderSet(MySheet, 10, 14, 19, 14, Nothing, False, False, True, False)
            modComSpread.BorderSet(MySheet, 10, 15, 19, 15, Nothing, False, False, True, False)
            modComSpread.BorderSet(MySheet, 10, 16, 19, 16, Nothing, False, False, True, False)
            ' Column 17 runs from row 8 to row 31 without a break, between the left scores and the
            ' right half. It stops at 31 because language item text crosses it from row 32.
            modComSpread.BorderSet(MySheet, 8, 17, 31, 17, Nothing, False, False, True, False)

            ' These four calls repeat the rules for columns 13 to 16 over the place rows 22 to 31,
            ' leaving out the gap at rows 20 and 21.
            modComSpread.BorderSet(MySheet, 22, 13, 31, 13, Nothing, False, False, True, False)
            modComSpread.BorderSet(MySheet, 22, 14, 31, 14, Nothing, False, False, True, False)
            modComSpread.BorderSet(MySheet, 22, 15, 31, 15, Nothing, False, False, True, False)
            modComSpread.BorderSet(MySheet, 22, 16, 31, 16, Nothing, False, False, True, False)

            ' Column 21 bounds the right category cells from row 10 down. Rows 8 and 9 are skipped
            ' because the right 항 목 heading spans columns 18 to 30.
            modComSpread.BorderSet(MySheet, 10, 21, 31, 21, Nothing, False, False, True, False)

            ' The right score columns run to row 56, where the items end. Column 34 continues to
            ' row 62 and bounds the signature and total area.
            modComSpread.BorderSet(MySheet, 8, 30, 56, 30, Nothing, False, False, True, False)
            ' The inner right score rules start at row 10, as columns 14 to 16 do on the left, so
            ' they do not cut through the 점 수 heading.
            modComSpread.BorderSet(MySheet, 10, 31, 56, 31, Nothing, False, False, True, False)
            modComSpread.BorderSet(MySheet, 10, 32, 56, 32, Nothing, False, False, True, False)
            modComSpread.BorderSet(MySheet, 10, 33, 56, 33, Nothing, False, False, True, False)
            ' Column 34 is the right edge of both the table and the footer, down to row 62.
            modComSpread.BorderSet(MySheet, 8, 34, 62, 34, Nothing, False, False, True, False)

            ' This rule bounds the score legend, which spans columns 1 to 10 and rows 57 to 62.
            modComSpread.BorderSet(MySheet, 57, 10, 62, 10, Nothing, False, False, True, False)

            ' This call draws column 4 for the language subcategories, rows 32 to 56, so every
            ' language item text starts after a rule.
            modComSpread.BorderSet(MySheet, 32, 4, 56, 4, Nothing, False, False, True, False)

        End With


        ' Data is loaded only after every span and border exists. The two calls differ only in the
        ' last argument, which carries the value of gongPrint.
        If gongPrint = True Then
            DataLoad(Spread, nSheet, cf, gubun, True)
        Else
            DataLoad(Spread, nSheet, cf, gubun, False)
        End If

        ' Printing comes last so that the printed sheet carries the loaded data.
        If Print = True Then
            ' fprint receives both the spread and the sheet. When Spread was Nothing on entry, the
            ' local Spread now points to the control built above, so that control is what gets
            ' printed.
            fprint(Spread, MySheet, False, False, "")
        End If

    End Sub


End Class
