' Builds a printable fall-incident report on one sheet of a FarPoint spreadsheet control, then
' fills it and optionally prints it. The sheet becomes a fixed 58-row by 36-column grid of
' equal-sized cells. CellSet writes the fixed label text, DataCellSet places a keyed placeholder
' cell for each field, and AddSpanCell merges cells so that field widths come from span lengths.
' BorderSet then draws the rules and the frame. The calls run in a fixed order: SetSuname with the
' record, layout, borders, DataLoad with the same record and gubun, and fprint last when Print is
' True.
Option Strict Off
Option Explicit On

Imports pelnodexModCommon.modConvenient
Imports pelnodexCalculateStructure.clsCalculateStructure

Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model
Imports pelnodexModComSpread.modComSpread

Partial Public Class frmPrint00
    Inherits DevComponents.DotNetBar.OfficeForm

    '<summary>
    '낙상사고 발생보고서
    '</summary>
    Public Sub A2PrintLoad(Spread As FarPoint.Win.Spread.FpSpread, nSheet As Integer, gubun As String, cf As CommonformRecord, Optional Print As Boolean = False, Optional gongPrint As Boolean = False)
        ' k is used only by the border loop that covers rows 3 to 6.
        Dim k As Integer

        ' With no control passed in, a new FpSpread with one new sheet is created and nSheet is
        ' forced to 0, so Sheets(nSheet) below resolves to that sheet. Spread is passed ByVal, so
        ' the caller's variable still holds Nothing afterwards, and only DataLoad and fprint below
        ' see the new control.
        If Spread Is Nothing Then
            Spread = New FarPoint.Win.Spread.FpSpread
            Spread.Sheets.Add(New SheetView)
            nSheet = 0
        End If

        ' Called with the same record that DataLoad receives later, and before any cell of the
        ' sheet is written.
        SetSuname(cf)

        ' nSheet must be a valid index into Spread.Sheets. Every call below works on this one
        ' sheet, and the layout overwrites whatever row and column counts it had.
        Dim sheet As SheetView = Spread.Sheets(nSheet)
        ' A single GridLine of type None is shared by both directions so the default grid is
        ' hidden, and only the lines drawn by BorderSet appear on the form.
        Dim Gridline1 As New GridLine(GridLineType.None)
        sheet.HorizontalGridLine = Gridline1
        sheet.VerticalGridLine = Gridline1

        With sheet

            ' These counts fix the coordinate space for every index below. Rows run 0 to 57 and
            ' columns 0 to 35. For example, the signature span at row 56 reaches row 57, and
            ' several closing ")" cells sit in column 35. Shrinking either count would push those
            ' cells out of range.
            .RowCount = 58
            .ColumnCount = 36

            ' Columns(0, 35) and Rows(0, 57) are inclusive ranges covering the whole sheet. With
            ' every cell the same size, each field's width is controlled by the column count
            ' passed to AddSpanCell, not by column widths.
            .Columns(0, 35).Width = 23
            .Rows(0, 57).Height = 20

            ' The title merges rows 0 to 2 across all 36 columns. Row 3 stays empty above the
            ' patient header block.
            CellSet(.Cells(0, 0), "낙상사고 발생보고서", 2, 2, New Font("돋움", 20, FontStyle.Bold))
            .AddSpanCell(0, 0, 3, 36)

            'Line---------------------------------------------------------------------------------------------------

            CellSet(.Cells(4, 13), "등록번호 : ", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            ' The header block spans rows 4 to 6 and columns 13 to 33, with three label/value
            ' pairs per row. Each label spans 3 columns and each value spans 4: 13-15/16-19,
            ' 20-22/23-26, 27-29/30-33. The value spans end at columns 19, 26 and 33, where the
            ' vertical header borders below are drawn.
            .AddSpanCell(4, 13, 1, 3)

            ' The string passed to DataCellSet is a field key, not display text. Every key in the
            ' form is distinct, so each field and each option gets its own cell. The final Boolean
            ' is False for every placeholder except the free-text block at row 52.
            DataCellSet(.Cells(4, 16), "등록번호", 1, 2, New Font("돋움", 9, FontStyle.Bold), False)
            .AddSpanCell(4, 16, 1, 4)

            CellSet(.Cells(4, 20), "이     름 : ", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(4, 20, 1, 3)

            DataCellSet(.Cells(4, 23), "이름", 1, 2, New Font("돋움", 9, FontStyle.Bold), False)
            .AddSpanCell(4, 23, 1, 4)

            CellSet(.Cells(4, 27), "성별/나이 : ", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(4, 27, 1, 3)

            DataCellSet(.Cells(4, 30), "성별나이", 1, 2, New Font("돋움", 9, FontStyle.Bold), False)
            .AddSpanCell(4, 30, 1, 4)

            '-----------------------------------------------------------------------------------------------------------------------

            CellSet(.Cells(5, 13), "진 료 과 : ", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(5, 13, 1, 3)

            DataCellSet(.Cells(5, 16), "진료과", 1, 2, New Font("돋움", 9, FontStyle.Bold), False)
            .AddSpanCell(5, 16, 1, 4)

            CellSet(.Cells(5, 20), "입원일자 : ", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(5, 20, 1, 3)

            DataCellSet(.Cells(5, 23), "입원일자", 1, 2, New Font("돋움", 9, FontStyle.Bold), False)
            .AddSpanCell(5, 23, 1, 4)

            CellSet(.Cells(5, 27), "작성일자 : ", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(5, 27, 1, 3)

            DataCellSet(.Cells(5, 30), "작성일자", 1, 2, New Font("돋움", 9, FontStyle.Bold), False)
            .AddSpanCell(5, 30, 1, 4)

            '-----------------------------------------------------------------------------------------------------------------------

            CellSet(.Cells(6, 13), "입원병실 : ", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(6, 13, 1, 3)

            DataCellSet(.Cells(6, 16), "병실", 1, 2, New Font("돋움", 9, FontStyle.Bold), False)
            .AddSpanCell(6, 16, 1, 4)

            CellSet(.Cells(6, 20), "입원시간 : ", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(6, 20, 1, 3)

            DataCellSet(.Cells(6, 23), "입원시간", 1, 2, New Font("돋움", 9, FontStyle.Bold), False)
            .AddSpanCell(6, 23, 1, 4)

            CellSet(.Cells(6, 27), "작성시간 : ", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(6, 27, 1, 3)

            DataCellSet(.Cells(6, 30), "작성시간", 1, 2, New Font("돋움", 9, FontStyle.Bold), False)
            .AddSpanCell(6, 30, 1, 4)

            '-----------------------------------------------------------------------------------------------------------------------

            CellSet(.Cells(8, 0), "◈ 환자 관련 사항", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            ' Each section heading uses 9pt bold and spans all 36 columns. Each heading row sits
            ' directly below a row that gets a full-width rule further down: 7/8, 19/20, 22/23,
            ' 31/32, 36/37, 39/40, 42/43, 46/47 and 50/51.
            .AddSpanCell(8, 0, 1, 36)

            '-----------------------------------------------------------------------------------------------------------------------

            CellSet(.Cells(9, 1), "1.체중 / 신장:", 1, 2, Nothing)
            ' Numbered item labels span columns 1 to 4 and their options start at column 5. Each
            ' option is a one-cell placeholder followed by a caption, and here the kg and cm unit
            ' cells follow two-column value spans (5-6 and 8-9).
            .AddSpanCell(9, 1, 1, 4)

            DataCellSet(.Cells(9, 5), "1체중", 2, 2, Nothing, False)
            .AddSpanCell(9, 5, 1, 2)

            CellSet(.Cells(9, 7), "kg", 1, 2, Nothing)

            DataCellSet(.Cells(9, 8), "1신장", 2, 2, Nothing, False)
            .AddSpanCell(9, 8, 1, 2)

            CellSet(.Cells(9, 10), "cm", 1, 2, Nothing)

            CellSet(.Cells(10, 1), "2.의 식 상 태:", 1, 2, Nothing)
            .AddSpanCell(10, 1, 1, 4)


            ' Options in this row step by 6 columns: a placeholder at 5, 11, 17, 23 and 29, each
            ' followed by a 5-column caption. For example, the last caption covers columns 30 to
            ' 34, leaving column 35 empty.
            DataCellSet(.Cells(10, 5), "2명료", 2, 2, Nothing, False)
            CellSet(.Cells(10, 6), "alert(명료)", 1, 2, Nothing)
            .AddSpanCell(10, 6, 1, 5)

            DataCellSet(.Cells(10, 11), "2졸음", 2, 2, Nothing, False)
            CellSet(.Cells(10, 12), "drowsy(졸음)", 1, 2, Nothing)
            .AddSpanCell(10, 12, 1, 5)

            DataCellSet(.Cells(10, 17), "2혼돈", 2, 2, Nothing, False)
            CellSet(.Cells(10, 18), "stupor(혼돈)", 1, 2, Nothing)
            .AddSpanCell(10, 18, 1, 5)

            DataCellSet(.Cells(10, 23), "2반혼수", 2, 2, Nothing, False)
            CellSet(.Cells(10, 24), "semi-coma(반혼수)", 1, 2, Nothing)
            .AddSpanCell(10, 24, 1, 5)

            DataCellSet(.Cells(10, 29), "2혼수", 2, 2, Nothing, False)
            CellSet(.Cells(10, 30), "coma(혼수)", 1, 2, Nothing)
            .AddSpanCell(10, 30, 1, 5)

            '-----------------------------------------------------------------------------------------------------------------------

            CellSet(.Cells(11, 1), "3.활동 및 기능:", 1, 2, Nothing)
            .AddSpanCell(11, 1, 1, 4)


            DataCellSet(.Cells(11, 5), "3독립적", 2, 2, Nothing, False)
            CellSet(.Cells(11, 6), "독립적", 1, 2, Nothing)
            .AddSpanCell(11, 6, 1, 5)

            DataCellSet(.Cells(11, 11), "3부분도움", 2, 2, Nothing, False)
            CellSet(.Cells(11, 12), "부분적인 도움필요", 1, 2, Nothing)
            .AddSpanCell(11, 12, 1, 5)

            DataCellSet(.Cells(11, 17), "3항상도움", 2, 2, Nothing, False)
            CellSet(.Cells(11, 18), "항상 도움 필요", 1, 2, Nothing)
            .AddSpanCell(11, 18, 1, 5)

            DataCellSet(.Cells(11, 23), "3의존적", 2, 2, Nothing, False)
            CellSet(.Cells(11, 24), "의존적", 1, 2, Nothing)
            .AddSpanCell(11, 24, 1, 5)

            DataCellSet(.Cells(11, 29), "3Bedbound", 2, 2, Nothing, False)
            CellSet(.Cells(11, 30), "Bed bound", 1, 2, Nothing)
            .AddSpanCell(11, 30, 1, 5)

            '-----------------------------------------------------------------------------------------------------------------------

            CellSet(.Cells(12, 1), "4.보조기구사용:", 1, 2, Nothing)
            .AddSpanCell(12, 1, 1, 4)

            DataCellSet(.Cells(12, 5), "4무", 2, 2, Nothing, False)
            CellSet(.Cells(12, 6), "무", 1, 2, Nothing)
            .AddSpanCell(12, 6, 1, 5)

            DataCellSet(.Cells(12, 11), "4유", 2, 2, Nothing, False)
            ' Unlike the other option captions, this "유(" caption is not spanned and passes 2
            ' rather than 1 as its third argument. Its free-text field covers columns 13 to 33
            ' (span 21) and is closed by ")" at column 34.
            CellSet(.Cells(12, 12), "유(", 2, 2, Nothing)

            DataCellSet(.Cells(12, 13), "4유텍스트", 1, 2, Nothing, False)
            .AddSpanCell(12, 13, 1, 21)

            CellSet(.Cells(12, 34), ")", 1, 2, Nothing)

            '-----------------------------------------------------------------------------------------------------------------------

            CellSet(.Cells(13, 1), "5.위험요인:", 1, 2, Nothing)
            .AddSpanCell(13, 1, 1, 4)

            ' Row 13 breaks the 6-column step. The three sub-options of the first factor are
            ' packed into columns 9 to 17, with 2-column captions at 10-11, 13-14 and 16-17.
            ' Column 18 is left empty, and the 3-column caption at 20-22 realigns the row, so the
            ' last two options fall back on columns 23 and 29. Rows 14 and 15 use the plain
            ' 5/11/17/23/29 step again.
            DataCellSet(.Cells(13, 5), "5정서장애", 2, 2, Nothing, False)
            CellSet(.Cells(13, 6), "정서장애 (", 1, 2, Nothing)
            .AddSpanCell(13, 6, 1, 3)

            DataCellSet(.Cells(13, 9), "5정서흥분", 2, 2, Nothing, False)
            CellSet(.Cells(13, 10), "흥분", 1, 2, Nothing)
            .AddSpanCell(13, 10, 1, 2)

            DataCellSet(.Cells(13, 12), "5정서불안", 2, 2, Nothing, False)
            CellSet(.Cells(13, 13), "불안", 1, 2, Nothing)
            .AddSpanCell(13, 13, 1, 2)

            DataCellSet(.Cells(13, 15), "5정서우울", 2, 2, Nothing, False)
            CellSet(.Cells(13, 16), "우울 )", 1, 2, Nothing)
            .AddSpanCell(13, 16, 1, 2)

            DataCellSet(.Cells(13, 19), "5어지러움", 2, 2, Nothing, False)
            CellSet(.Cells(13, 20), "어지러움", 1, 2, Nothing)
            .AddSpanCell(13, 20, 1, 3)

            DataCellSet(.Cells(13, 23), "5전신쇠약", 2, 2, Nothing, False)
            CellSet(.Cells(13, 24), "전신쇠약", 1, 2, Nothing)
            .AddSpanCell(13, 24, 1, 5)

            DataCellSet(.Cells(13, 29), "5마비", 2, 2, Nothing, False)
            CellSet(.Cells(13, 30), "마비", 1, 2, Nothing)
            .AddSpanCell(13, 30, 1, 5)

            DataCellSet(.Cells(14, 5), "5평형장애", 2, 2, Nothing, False)
            CellSet(.Cells(14, 6), "평형장애", 1, 2, Nothing)
            .AddSpanCell(14, 6, 1, 5)

            DataCellSet(.Cells(14, 11), "5체위성저혈압", 2, 2, Nothing, False)
            CellSet(.Cells(14, 12), "체위성 저혈압", 1, 2, Nothing)
            .AddSpanCell(14, 12, 1, 5)

            DataCellSet(.Cells(14, 17), "5보행장애", 2, 2, Nothing, False)
            CellSet(.Cells(14, 18), "보행장애", 1, 2, Nothing)
            .AddSpanCell(14, 18, 1, 5)

            DataCellSet(.Cells(14, 23), "5낙상과거력", 2, 2, Nothing, False)
            CellSet(.Cells(14, 24), "낙상과거력(1년이내)", 1, 2, Nothing)
            .AddSpanCell(14, 24, 1, 5)

            DataCellSet(.Cells(14, 29), "5수면장애", 2, 2, Nothing, False)
            CellSet(.Cells(14, 30), "수면장애", 1, 2, Nothing)
            .AddSpanCell(14, 30, 1, 5)

            DataCellSet(.Cells(15, 5), "5배변장애", 2, 2, Nothing, False)
            CellSet(.Cells(15, 6), "배변장애", 1, 2, Nothing)
            .AddSpanCell(15, 6, 1, 5)

            DataCellSet(.Cells(15, 11), "5배뇨장애", 2, 2, Nothing, False)
            CellSet(.Cells(15, 12), "배뇨장애", 1, 2, Nothing)
            .AddSpanCell(15, 12, 1, 5)

            DataCellSet(.Cells(15, 17), "5시력장애", 2, 2, Nothing, False)
            CellSet(.Cells(15, 18), "시력장애", 1, 2, Nothing)
            .AddSpanCell(15, 18, 1, 5)

            DataCellSet(.Cells(15, 23), "5환경", 2, 2, Nothing, False)
            CellSet(.Cells(15, 24), "환경", 1, 2, Nothing)
            .AddSpanCell(15, 24, 1, 5)

            DataCellSet(.Cells(15, 29), "5기타", 2, 2, Nothing, False)
            CellSet(.Cells(15, 30), "기타", 1, 2, Nothing)
            .AddSpanCell(15, 30, 1, 5)

            '-----------------------------------------------------------------------------------------------------------------------

            CellSet(.Cells(16, 1), "6.투약위협요인:", 1, 2, Nothing)
            .AddSpanCell(16, 1, 1, 4)


            ' The medication row uses the same 5/11/17/23/29 placeholder columns with 5-column
            ' captions as the consciousness and activity rows.
            DataCellSet(.Cells(16, 5), "6항우울제", 2, 2, Nothing, False)
            CellSet(.Cells(16, 6), "항우울제", 1, 2, Nothing)
            .AddSpanCell(16, 6, 1, 5)

            DataCellSet(.Cells(16, 11), "6항정신치료제", 2, 2, Nothing, False)
            CellSet(.Cells(16, 12), "항정신치료제", 1, 2, Nothing)
            .AddSpanCell(16, 12, 1, 5)

            DataCellSet(.Cells(16, 17), "6최면진정제", 2, 2, Nothing, False)
            CellSet(.Cells(16, 18), "최면진정제", 1, 2, Nothing)
            .AddSpanCell(16, 18, 1, 5)

            DataCellSet(.Cells(16, 23), "6항고혈압제", 2, 2, Nothing, False)
            CellSet(.Cells(16, 24), "항고혈압제", 1, 2, Nothing)
            .AddSpanCell(16, 24, 1, 5)

            DataCellSet(.Cells(16, 29), "6이뇨제", 2, 2, Nothing, False)
            CellSet(.Cells(16, 30), "이뇨제", 1, 2, Nothing)
            .AddSpanCell(16, 30, 1, 5)

            '-----------------------------------------------------------------------------------------------------------------------

            CellSet(.Cells(17, 3), "[약물]:", 1, 2, Nothing)
            ' The drug-name label is indented to columns 3 and 4 under the medication item. The
            ' "[" cell passes 3 as its third argument, and the text field spans columns 6 to 33
            ' (28 columns) before "]" at 34.
            .AddSpanCell(17, 3, 1, 2)

            CellSet(.Cells(17, 5), "[", 3, 2, Nothing)

            DataCellSet(.Cells(17, 6), "6약물", 1, 2, Nothing, False)
            .AddSpanCell(17, 6, 1, 28)

            CellSet(.Cells(17, 34), "]", 1, 2, Nothing)

            '-----------------------------------------------------------------------------------------------------------------------

            CellSet(.Cells(18, 1), "7.낙상평가점수:", 1, 2, Nothing)
            .AddSpanCell(18, 1, 1, 4)

            ' This row repeats the 무/유( layout of row 12, with the text field at 13 to 33 and ")"
            ' at 34. Here, though, the "유(" caption passes 1 as its third argument.
            DataCellSet(.Cells(18, 5), "7낙상평가1", 2, 2, Nothing, False)
            CellSet(.Cells(18, 6), "무", 1, 2, Nothing)
            .AddSpanCell(18, 6, 1, 5)

            DataCellSet(.Cells(18, 11), "7낙상평가2", 2, 2, Nothing, False)
            CellSet(.Cells(18, 12), "유(", 1, 2, Nothing)

            DataCellSet(.Cells(18, 13), "7낙상평가텍스트", 1, 2, Nothing, False)
            .AddSpanCell(18, 13, 1, 21)

            CellSet(.Cells(18, 34), ")", 1, 2, Nothing)

            '-----------------------------------------------------------------------------------------------------------------------

            CellSet(.Cells(20, 0), "◈ 낙상 장소", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(20, 0, 1, 36)

            '-----------------------------------------------------------------------------------------------------------------------

            DataCellSet(.Cells(21, 1), "낙상장소1", 2, 2, Nothing, False)
            ' Location options step by 4 columns: a placeholder at 1, 5, 9, ..., 29 with a
            ' 2-column caption, leaving one empty gap column each time. For example, the caption
            ' at 2-3 leaves column 4 free. The last option's text field fills 32 to 34, and ")"
            ' lands in column 35, the final column.
            CellSet(.Cells(21, 2), "병실", 1, 2, Nothing)
            .AddSpanCell(21, 2, 1, 2)

            DataCellSet(.Cells(21, 5), "낙상장소2", 2, 2, Nothing, False)
            CellSet(.Cells(21, 6), "화장실", 1, 2, Nothing)
            .AddSpanCell(21, 6, 1, 2)

            DataCellSet(.Cells(21, 9), "낙상장소3", 2, 2, Nothing, False)
            CellSet(.Cells(21, 10), "샤워실", 1, 2, Nothing)
            .AddSpanCell(21, 10, 1, 2)

            DataCellSet(.Cells(21, 13), "낙상장소4", 2, 2, Nothing, False)
            CellSet(.Cells(21, 14), "복도", 1, 2, Nothing)
            .AddSpanCell(21, 14, 1, 2)

            DataCellSet(.Cells(21, 17), "낙상장소5", 2, 2, Nothing, False)
            CellSet(.Cells(21, 18), "응급실", 1, 2, Nothing)
            .AddSpanCell(21, 18, 1, 2)

            DataCellSet(.Cells(21, 21), "낙상장소6", 2, 2, Nothing, False)
            CellSet(.Cells(21, 22), "검사실", 1, 2, Nothing)
            .AddSpanCell(21, 22, 1, 2)

            DataCellSet(.Cells(21, 25), "낙상장소7", 2, 2, Nothing, False)
            CellSet(.Cells(21, 26), "치료실", 1, 2, Nothing)
            .AddSpanCell(21, 26, 1, 2)

            DataCellSet(.Cells(21, 29), "낙상장소8", 2, 2, Nothing, False)
            CellSet(.Cells(21, 30), "기타 (", 1, 2, Nothing)
            .AddSpanCell(21, 30, 1, 2)

            DataCellSet(.Cells(21, 32), "낙상장소텍스트", 1, 2, Nothing, False)
            .AddSpanCell(21, 32, 1, 3)

            CellSet(.Cells(21, 35), ")", 1, 2, Nothing)
            '-----------------------------------------------------------------------------------------------------------------------

            CellSet(.Cells(23, 0), "◈ 낙상 유형", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(23, 0, 1, 36)

            '-----------------------------------------------------------------------------------------------------------------------

            DataCellSet(.Cells(24, 1), "낙상유형1", 2, 2, Nothing, False)
            ' Fall-type options step by 6 columns (1, 7, 13, 19, 25) with 4-column captions. The
            ' last option's caption is only 2 columns wide, so its text field can cover 28 to 34,
            ' with ")" at 35.
            CellSet(.Cells(24, 2), "침대사용시", 1, 2, Nothing)
            .AddSpanCell(24, 2, 1, 4)

            DataCellSet(.Cells(24, 7), "낙상유형2", 2, 2, Nothing, False)
            CellSet(.Cells(24, 8), "의료장비사용시", 1, 2, Nothing)
            .AddSpanCell(24, 8, 1, 4)

            DataCellSet(.Cells(24, 13), "낙상유형3", 2, 2, Nothing, False)
            CellSet(.Cells(24, 14), "의자사용시", 1, 2, Nothing)
            .AddSpanCell(24, 14, 1, 4)

            DataCellSet(.Cells(24, 19), "낙상유형4", 2, 2, Nothing, False)
            CellSet(.Cells(24, 20), "기립/보행시", 1, 2, Nothing)
            .AddSpanCell(24, 20, 1, 4)


            DataCellSet(.Cells(24, 25), "낙상유형5", 2, 2, Nothing, False)
            CellSet(.Cells(24, 26), "기타 (", 1, 2, Nothing)
            .AddSpanCell(24, 26, 1, 2)

            DataCellSet(.Cells(24, 28), "낙상유형텍스트", 1, 2, Nothing, False)
            .AddSpanCell(24, 28, 1, 7)

            CellSet(.Cells(24, 35), ")", 1, 2, Nothing)

            '-----------------------------------------------------------------------------------------------------------------------

            DataCellSet(.Cells(26, 6), "침대1", 2, 2, Nothing, False)
            ' The follow-up questions form two columns of five rows each (26 to 30). Questions for
            ' the first type have placeholders at column 6 with captions at 7-16. Questions for
            ' the fourth type have placeholders at column 23 with captions at 24-33.
            CellSet(.Cells(26, 7), "보조 난간은 올려져 있는가?", 1, 2, Nothing)
            .AddSpanCell(26, 7, 1, 10)


            DataCellSet(.Cells(26, 23), "기립1", 2, 2, Nothing, False)
            CellSet(.Cells(26, 24), "바닥에 수액이나 물이 있었는가?", 1, 2, Nothing)
            .AddSpanCell(26, 24, 1, 10)

            DataCellSet(.Cells(27, 6), "침대2", 2, 2, Nothing, False)
            CellSet(.Cells(27, 7), "침대 바퀴는 고정되어 있는가?", 1, 2, Nothing)
            .AddSpanCell(27, 7, 1, 10)


            DataCellSet(.Cells(27, 23), "기립2", 2, 2, Nothing, False)
            CellSet(.Cells(27, 24), "주변의 물건에 걸려져 넘어졌는가?", 1, 2, Nothing)
            .AddSpanCell(27, 24, 1, 10)

            ' The group label for the left column is placed in row 28, the middle of rows 26 to
            ' 30, spanning columns 1 to 5 so that it ends just before the placeholders at column
            ' 6.
            CellSet(.Cells(28, 1), "▣ 침대사용시", 1, 2, Nothing)
            .AddSpanCell(28, 1, 1, 5)

            DataCellSet(.Cells(28, 6), "침대3", 2, 2, Nothing, False)
            CellSet(.Cells(28, 7), "침상위의 물건에 걸려 넘어졌는가?", 1, 2, Nothing)
            .AddSpanCell(28, 7, 1, 10)

            ' The right group label also sits in row 28. It spans columns 18 to 22, ending just
            ' before the placeholders at column 23.
            CellSet(.Cells(28, 18), "▣ 기립/보행시", 1, 2, Nothing)
            .AddSpanCell(28, 18, 1, 5)

            DataCellSet(.Cells(28, 23), "기립3", 2, 2, Nothing, False)
            CellSet(.Cells(28, 24), "발에 맞는 신발을 신고 있었는가?", 1, 2, Nothing)
            .AddSpanCell(28, 24, 1, 10)


            DataCellSet(.Cells(29, 6), "침대4", 2, 2, Nothing, False)
            CellSet(.Cells(29, 7), "침상에서 옷을 갈아 입었는가?", 1, 2, Nothing)
            .AddSpanCell(29, 7, 1, 10)

            DataCellSet(.Cells(29, 23), "기립4", 2, 2, Nothing, False)
            CellSet(.Cells(29, 24), "바지는 흘러 내리지 않았는가?", 1, 2, Nothing)
            .AddSpanCell(29, 24, 1, 10)

            DataCellSet(.Cells(30, 6), "침대5", 2, 2, Nothing, False)
            CellSet(.Cells(30, 7), "억제대는 사용하고 있는가?", 1, 2, Nothing)
            .AddSpanCell(30, 7, 1, 10)

            DataCellSet(.Cells(30, 23), "기립5", 2, 2, Nothing, False)
            CellSet(.Cells(30, 24), "주머니에 손을 넣지 않았는가?", 1, 2, Nothing)
            .AddSpanCell(30, 24, 1, 10)

            '-----------------------------------------------------------------------------------------------------------------------

            CellSet(.Cells(32, 0), "◈ 간호 중재", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(32, 0, 1, 36)

            '-----------------------------------------------------------------------------------------------------------------------
            DataCellSet(.Cells(33, 1), "간호중재1", 2, 2, Nothing, False)
            ' The three nursing-intervention questions are stacked in rows 33 to 35. Each has a
            ' placeholder at column 1 and a caption spanning columns 2 to 16.
            CellSet(.Cells(33, 2), "낙상 위험도 평가를 하였는가?", 1, 2, Nothing)
            .AddSpanCell(33, 2, 1, 15)

            DataCellSet(.Cells(34, 1), "간호중재2", 2, 2, Nothing, False)
            CellSet(.Cells(34, 2), "환자 및 보호자에게 낙상예방교육을 하였는가?", 1, 2, Nothing)
            .AddSpanCell(34, 2, 1, 15)

            DataCellSet(.Cells(35, 1), "간호중재3", 2, 2, Nothing, False)
            CellSet(.Cells(35, 2), "낙상 시 보호자나 의료진이 옆에 있었는가?", 1, 2, Nothing)
            .AddSpanCell(35, 2, 1, 15)

            '-----------------------------------------------------------------------------------------------------------------------

            CellSet(.Cells(37, 0), "◈ 낙상 중재", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(37, 0, 1, 36)

            '--------------------------------------------------------------------------------------------------------------
            DataCellSet(.Cells(38, 1), "낙상중재1", 2, 2, Nothing, False)
            ' Options step by 7 columns (1, 8, 15, 22) with 5-column captions. The last caption is
            ' 2 columns wide, leaving its text field at 25 to 34 and ")" at 35.
            CellSet(.Cells(38, 2), "시행하지 않음", 1, 2, Nothing)
            .AddSpanCell(38, 2, 1, 5)

            DataCellSet(.Cells(38, 8), "낙상중재2", 2, 2, Nothing, False)
            CellSet(.Cells(38, 9), "X-ray", 1, 2, Nothing)
            .AddSpanCell(38, 9, 1, 5)

            DataCellSet(.Cells(38, 15), "낙상중재3", 2, 2, Nothing, False)
            CellSet(.Cells(38, 16), "CT", 1, 2, Nothing)
            .AddSpanCell(38, 16, 1, 5)

            DataCellSet(.Cells(38, 22), "낙상중재4", 2, 2, Nothing, False)
            CellSet(.Cells(38, 23), "기타 (", 1, 2, Nothing)
            .AddSpanCell(38, 23, 1, 2)

            DataCellSet(.Cells(38, 25), "낙상중재텍스트", 1, 2, Nothing, False)
            .AddSpanCell(38, 25, 1, 10)


            CellSet(.Cells(38, 35), ")", 1, 2, Nothing)


            '-----------------------------------------------------------------------------------------------------------------------

            CellSet(.Cells(40, 0), "◈ 낙상 결과", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(40, 0, 1, 36)


            '---------------------------------------------------------------------------------------------------
            DataCellSet(.Cells(41, 1), "낙상결과1", 2, 2, Nothing, False)
            ' The four result options use the same 7-column step and 5-column captions as the row
            ' above, and no free-text field follows.
            CellSet(.Cells(41, 2), "손실없음", 1, 2, Nothing)
            .AddSpanCell(41, 2, 1, 5)

            DataCellSet(.Cells(41, 8), "낙상결과2", 2, 2, Nothing, False)
            CellSet(.Cells(41, 9), "환자의 신체적 손상", 1, 2, Nothing)
            .AddSpanCell(41, 9, 1, 5)


            DataCellSet(.Cells(41, 15), "낙상결과3", 2, 2, Nothing, False)
            CellSet(.Cells(41, 16), "환자의 경제적 손실", 1, 2, Nothing)
            .AddSpanCell(41, 16, 1, 5)

            DataCellSet(.Cells(41, 22), "낙상결과4", 2, 2, Nothing, False)
            CellSet(.Cells(41, 23), "병원의 경제적 손실", 1, 2, Nothing)
            .AddSpanCell(41, 23, 1, 5)


            '-----------------------------------------------------------------------------------------------------------------------

            CellSet(.Cells(43, 0), "◈ 환자의 신체적 손상", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(43, 0, 1, 36)

            '--------------------------------------------------------------------------------------------------------------------
            DataCellSet(.Cells(44, 1), "손상1", 2, 2, Nothing, False)
            ' Injury options step by 6 columns (1, 7, ..., 31) with 4-column captions. For
            ' example, the sixth caption spans 32 to 35 and reaches the sheet edge. Row 45
            ' continues with the seventh option back at column 1.
            CellSet(.Cells(44, 2), "No Injury", 1, 2, Nothing)
            .AddSpanCell(44, 2, 1, 4)

            DataCellSet(.Cells(44, 7), "손상2", 2, 2, Nothing, False)
            CellSet(.Cells(44, 8), "abrasion", 1, 2, Nothing)
            .AddSpanCell(44, 8, 1, 4)


            DataCellSet(.Cells(44, 13), "손상3", 2, 2, Nothing, False)
            CellSet(.Cells(44, 14), "contusion", 1, 2, Nothing)
            .AddSpanCell(44, 14, 1, 4)

            DataCellSet(.Cells(44, 19), "손상4", 2, 2, Nothing, False)
            CellSet(.Cells(44, 20), "hematoma", 1, 2, Nothing)
            .AddSpanCell(44, 20, 1, 4)

            DataCellSet(.Cells(44, 25), "손상5", 2, 2, Nothing, False)
            CellSet(.Cells(44, 26), "laceration", 1, 2, Nothing)
            .AddSpanCell(44, 26, 1, 4)


            DataCellSet(.Cells(44, 31), "손상6", 2, 2, Nothing, False)
            CellSet(.Cells(44, 32), "fracture", 1, 2, Nothing)
            .AddSpanCell(44, 32, 1, 4)


            DataCellSet(.Cells(45, 1), "손상7", 2, 2, Nothing, False)
            CellSet(.Cells(45, 2), "head injury", 1, 2, Nothing)
            .AddSpanCell(45, 2, 1, 4)

            DataCellSet(.Cells(45, 7), "손상8", 2, 2, Nothing, False)
            CellSet(.Cells(45, 8), "기타 (", 1, 2, Nothing)
            .AddSpanCell(45, 8, 1, 2)

            DataCellSet(.Cells(45, 10), "손상텍스트", 1, 2, Nothing, False)
            .AddSpanCell(45, 10, 1, 25)

            CellSet(.Cells(45, 35), ")", 1, 2, Nothing)

            '-----------------------------------------------------------------------------------------------------------------------

            CellSet(.Cells(47, 0), "◈ 치료 내용", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(47, 0, 1, 36)

            '--------------------------------------------------------------------------------------------------------------------
            DataCellSet(.Cells(48, 1), "치료1", 2, 2, Nothing, False)
            ' Treatment options step by 6 columns, but the second caption spans 5 columns (8 to
            ' 12). The third option therefore starts at 14, and the rest follow at 20 and 26.
            CellSet(.Cells(48, 2), "observation", 1, 2, Nothing)
            .AddSpanCell(48, 2, 1, 4)

            DataCellSet(.Cells(48, 7), "치료2", 2, 2, Nothing, False)
            CellSet(.Cells(48, 8), "simple dressing", 1, 2, Nothing)
            .AddSpanCell(48, 8, 1, 5)


            DataCellSet(.Cells(48, 14), "치료3", 2, 2, Nothing, False)
            CellSet(.Cells(48, 15), "suture", 1, 2, Nothing)
            .AddSpanCell(48, 15, 1, 4)

            DataCellSet(.Cells(48, 20), "치료4", 2, 2, Nothing, False)
            CellSet(.Cells(48, 21), "cast", 1, 2, Nothing)
            .AddSpanCell(48, 21, 1, 4)

            DataCellSet(.Cells(48, 26), "치료5", 2, 2, Nothing, False)
            CellSet(.Cells(48, 27), "operation", 1, 2, Nothing)
            .AddSpanCell(48, 27, 1, 4)


            ' The last treatment option moves to row 49. Its text field spans 31 columns, 4 to 34,
            ' and ")" sits at column 35.
            DataCellSet(.Cells(49, 1), "치료6", 2, 2, Nothing, False)
            CellSet(.Cells(49, 2), "기타 (", 1, 2, Nothing)
            .AddSpanCell(49, 2, 1, 2)

            DataCellSet(.Cells(49, 4), "치료텍스트", 1, 2, Nothing, False)
            .AddSpanCell(49, 4, 1, 31)

            CellSet(.Cells(49, 35), ")", 1, 2, Nothing)


            '-----------------------------------------------------------------------------------------------------------------------

            CellSet(.Cells(51, 0), "◈ 낙상 발생 상황 및 조치사항", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(51, 0, 1, 36)

            '--------------------------------------------------------------------------------------------------------------------

            DataCellSet(.Cells(52, 0), "조치사항", 1, 2, Nothing, True)
            ' The free-text block merges rows 52 to 54 across all columns. It is the only
            ' DataCellSet call whose last argument is True. Row 54 is also the last row inside the
            ' outer frame and gets a bottom rule below.
            .AddSpanCell(52, 0, 3, 36)

            '-----------------------------------------------------------------------------------------------------------------------

            CellSet(.Cells(56, 26), "보 고 자 :", 1, 2, Nothing)
            ' The reporter line sits in row 56, outside the frame that ends at row 54. The
            ' signature placeholder merges rows 56 and 57 and columns 33 to 35, which uses the
            ' sheet's last two rows and last three columns.
            .AddSpanCell(56, 26, 1, 3)

            DataCellSet(.Cells(56, 29), "평가자", 1, 2, Nothing, False)
            .AddSpanCell(56, 29, 1, 4)

            DataCellSet(.Cells(56, 33), "서명", 2, 2, Nothing, False)
            .AddSpanCell(56, 33, 2, 3)


            ' Rows 3 to 6 across columns 13 to 33, the header block's extent, get the same flag
            ' combination (only the last flag set) that the full-width section rules use below.
            For k = 3 To 6
                BorderSet(sheet, k, 13, k, 33, Nothing, False, False, False, True)
            Next k

            ' These four calls set only the fourth flag, each for rows 4 to 6 starting at column
            ' 0. They end at column 12, just left of the header block, and at 19, 26 and 33, the
            ' last columns of the three value spans.
            BorderSet(sheet, 4, 0, 6, 12, Nothing, False, False, True, False)
            BorderSet(sheet, 4, 0, 6, 19, Nothing, False, False, True, False)
            BorderSet(sheet, 4, 0, 6, 26, Nothing, False, False, True, False)
            BorderSet(sheet, 4, 0, 6, 33, Nothing, False, False, True, False)


            ' Full-width rules on each row directly above a section heading, plus row 54 at the
            ' bottom of the free-text block. Moving or adding a section means moving the matching
            ' rule to keep headings aligned.
            BorderSet(sheet, 7, 0, 7, 35, Nothing, False, False, False, True)
            BorderSet(sheet, 19, 0, 19, 35, Nothing, False, False, False, True)
            BorderSet(sheet, 22, 0, 22, 35, Nothing, False, False, False, True)
            BorderSet(sheet, 31, 0, 31, 35, Nothing, False, False, False, True)
            BorderSet(sheet, 36, 0, 36, 35, Nothing, False, False, False, True)
            BorderSet(sheet, 39, 0, 39, 35, Nothing, False, False, False, True)
            BorderSet(sheet, 42, 0, 42, 35, Nothing, False, False, False, True)
            BorderSet(sheet, 46, 0, 46, 35, Nothing, False, False, False, True)
            BorderSet(sheet, 50, 0, 50, 35, Nothing, False, False, False, True)
            BorderSet(sheet, 54, 0, 54, 35, Nothing, False, False, False, True)

            ' Frames rows 8 to 54. The first call sets the first flag and ends at column 0, the
            ' sheet's first column. The second sets the fourth flag and ends at column 35, the
            ' last column.
            BorderSet(sheet, 8, 0, 54, 0, Nothing, True, False, False, False)
            BorderSet(sheet, 8, 0, 54, 35, Nothing, False, False, True, False)

            ' gongPrint is forwarded unchanged as DataLoad's last argument, so both branches
            ' amount to passing gongPrint directly. DataLoad runs only after every placeholder
            ' cell and span exists.
            If gongPrint = True Then
                DataLoad(Spread, nSheet, cf, gubun, True)
            Else
                DataLoad(Spread, nSheet, cf, gubun, False)
            End If

            ' Printing comes last, after the data load, so the printed form includes the loaded
            ' values. With Print left False, the sheet is only built and filled.
            If Print = True Then fprint(Spread, sheet, False, False, "")

        End With

    End Sub

End Class
