Partial Public Class frmPrint00
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Builds the B2 Braden sheet (the RiskScoreControl layout) on sheet nSheet of Spread: the
    ''' B1 grid of 62 by 35 with the items in the B2 order 감각, 습기, 활동, 기동력, 영양, 마찰, then
    ''' evaluator, signature and total. Afterwards it loads data into the sheet and, if asked,
    ''' prints it.
    ''' </summary>
    Public Sub B2PrintLoad(Spread As FarPoint.Win.Spread.FpSpread, nSheet As Integer, gubun As String, cf As pelnodexCalculateStructure.clsCalculateStructure.CommonformRecord, Optional Print As Boolean = False, Optional gongPrint As Boolean = False)
        Dim Sheet0 As FarPoint.Win.Spread.SheetView
        Dim dt As DataTable
        Dim strTitle As String = "욕창위험도 평가도구"
        Dim bFont As New Font("돋움", 9, FontStyle.Bold)
        Dim Head() As String = {"등록번호 :", "등록번호", "이    름 : ", "이름", "성별/나이 : ", "성별나이",
                                "진 료 과 :", "진료과", "입원일자 : ", "입원일자", "작성일자 : ", "작성일자",
                                "입원병실 :", "병실", "입원시간 : ", "입원시간", "작성시간 : ", "작성시간"}
        Dim Items() As String = {"감각", "습기", "활동", "기동력", "영양", "마찰"}
        Dim ItemNames() As String = {"감각 인지 정도", "습기 여부", "활동 상태", "움직임", "영양 상태", "마찰력과 응전력"}
        Dim Choices()() As String = {
            New String() {"감각 완전 제한됨 (완전히 못 느낌)", "감각 매우 제한됨", "감각 약간 제한됨", "감각 손상 없음"},
            New String() {"항상 젖어있음", "자주 젖어있음", "가끔 젖어있음", "거의 젖어있지않음"},
            New String() {"항상 침대에만", "의자에 앉아 있을 수 있음", "가끔 걸을 수 있음", "자주 걸을 수 있음"},
            New String() {"완전히 못 움직임", "매우 제한됨", "약간 제한됨", "제한 없음"},
            New String() {"매우 나쁨", "부족함", "적당함", "우수함"},
            New String() {"문제 있음", "잠정적으로 문제 있음", "문제 없음"}}

        ' When no spread is passed, a new one with one sheet is created and nSheet is forced to 0,
        ' so that Spread.Sheets(nSheet) below always finds a sheet.
        If Spread Is Nothing Then
            Spread = New FarPoint.Win.Spread.FpSpread
            Spread.Sheets.Add(New FarPoint.Win.Spread.SheetView)
            nSheet = 0
        End If
        Call SetSuname(cf)

        ' The title comes from the CF/B2 row of baselist. The default title above stays when no
        ' row comes back or when bl_etc2 is blank or only spaces.
        dt = pelnodexModCommon.modCommon.My_SELECT(pelnodexModCommon.modCommon.myCon, "SELECT bl_etc2 FROM baselist WHERE bl_gubun = 'CF' AND bl_code = 'B2' ", pelnodexModCommon.modCommon.WSREC.DBDir)
        If dt.Rows.Count <> 0 AndAlso Trim(dt.Rows(0)("bl_etc2") & "") <> "" Then strTitle = dt.Rows(0)("bl_etc2")

        Sheet0 = Spread.Sheets(nSheet)
        ' A single GridLine of type None is used for both directions, so the sheet shows no grid
        ' and every visible line comes from the BorderSet calls.
        Dim gridLine As New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        Sheet0.HorizontalGridLine = gridLine
        Sheet0.VerticalGridLine = gridLine

        With Sheet0
            .RowCount = 62
            .ColumnCount = 35
            .Columns(0, 34).Width = 23
            ' Only rows 0 to 59 get height 18; rows 60 and 61, which hold the total, keep the
            ' sheet's default height.
            .Rows(0, 59).Height = 18

            Call CellSet(.Cells(0, 0), strTitle, 2, 2, New Font("돋움", 20, FontStyle.Bold))
            .AddSpanCell(0, 0, 3, 35)

            ' Header: three rows of three fields, each a three-column label and a four-column
            ' value, as on B1.
            For i As Integer = 0 To 8
                ' Integer division and Mod place nine fields in a 3 by 3 block. For example, i = 5
                ' gives row 4 + 1 = 5 and column 11 + 2 * 7 = 25, so the label takes columns 25 to
                ' 27 and the value takes 28 to 31.
                Dim r As Integer = 4 + i \ 3
                Dim c As Integer = 11 + (i Mod 3) * 7
                Call CellSet(.Cells(r, c), Head(i * 2), 1, 2, bFont)
                .AddSpanCell(r, c, 1, 3)
                Call DataCellSet(.Cells(r, c + 3), Head(i * 2 + 1), 1, 2, bFont, False)
                .AddSpanCell(r, c + 3, 1, 4)
                Call pelnodexModComSpread.modComSpread.BorderSet(Sheet0, r, c, r, c, Nothing, True, False, False, False)
            Next
            For r As Integer = 3 To 6
                Call pelnodexModComSpread.modComSpread.BorderSet(Sheet0, r, 11, r, 32, Nothing, False, False, False, True)
            Next
            Call pelnodexModComSpread.modComSpread.BorderSet(Sheet0, 4, 33, 6, 33, Nothing, True, False, False, False)

            ' The four column headings span columns 1–5, 6–28, 29–30 and 31–33. These are the same
            ' spans the choice rows use below, so the headings line up with the columns.
            Call CellSet(.Cells(8, 1), "항 목", 2, 2, bFont)
            .AddSpanCell(8, 1, 2, 5)
            Call CellSet(.Cells(8, 6), "척 도", 2, 2, bFont)
            .AddSpanCell(8, 6, 2, 23)
            Call CellSet(.Cells(8, 29), "점 수", 2, 2, bFont)
            .AddSpanCell(8, 29, 2, 2)
            Call CellSet(.Cells(8, 31), "선 택", 2, 2, bFont)
            .AddSpanCell(8, 31, 2, 3)
            Call pelnodexModComSpread.modComSpread.BorderSet(Sheet0, 7, 1, 7, 33, Nothing, False, False, False, True)
            Call pelnodexModComSpread.modComSpread.BorderSet(Sheet0, 9, 1, 9, 33, Nothing, False, False, False, True)

            ' Each choice takes two rows; the selection cell is tagged item name & score, the
            ' names DataLoad marks for B2.
            Dim Row As Integer = 10
            For i As Integer = 0 To 5
                ' Each item gets a new multiline, word-wrapping cell type, so the item name can
                ' wrap inside its five-column span.
                Dim Text As New FarPoint.Win.Spread.CellType.TextCellType
                Text.Multiline = True
                Text.WordWrap = True
                Call CellSet(.Cells(Row, 1), ItemNames(i), 2, 2, bFont)
                .Cells(Row, 1).CellType = Text
                ' The item name spans two rows per choice. Four choices give 8 rows; 마찰, with
                ' three choices, gives 6.
                .AddSpanCell(Row, 1, Choices(i).Length * 2, 5)
                For k As Integer = 1 To Choices(i).Length
                    Call CellSet(.Cells(Row, 6), k & ". " & Choices(i)(k - 1), 1, 2, Nothing)
                    .AddSpanCell(Row, 6, 2, 23)
                    Call CellSet(.Cells(Row, 29), CStr(k), 2, 2, Nothing)
                    .AddSpanCell(Row, 29, 2, 2)
                    ' The tag joins the item and the choice number, for example "감각1" for the
                    ' first choice of the first item.
                    Call DataCellSet(.Cells(Row, 31), Items(i) & k, 2, 2, Nothing, False)
                    .AddSpanCell(Row, 31, 2, 3)
                    ' The last choice of an item draws its border from column 1 instead of column
                    ' 6, so the line also closes the item-name block. For example, the fourth 감각
                    ' choice at Row 16 draws row 17 from column 1.
                    Call pelnodexModComSpread.modComSpread.BorderSet(Sheet0, Row + 1, IIf(k = Choices(i).Length, 1, 6), Row + 1, 33, Nothing, False, False, False, True)
                    ' Five items with four choices and one with three make 23 choices, using rows
                    ' 10 to 55. Row therefore ends at 56, where the footer starts.
                    Row += 2
                Next
            Next

            Call CellSet(.Cells(56, 1), "Braden Scale (15~18점 : 저위험군, 13~14점 : 중정도 위험군, 10~12점 : 고위험군, 9점이하 : 최고위험군)", 2, 2, Nothing)
            ' The Braden legend spans rows 56 to 61 and columns 1 to 28, beside the evaluator,
            ' signature and total block in columns 29 to 33.
            .AddSpanCell(56, 1, 6, 28)

            Call CellSet(.Cells(56, 29), "평가자", 2, 2, bFont)
            .AddSpanCell(56, 29, 2, 2)
            Call DataCellSet(.Cells(56, 31), "평가자", 2, 2, bFont, False)
            .AddSpanCell(56, 31, 2, 3)
            Call CellSet(.Cells(58, 29), "서 명", 2, 2, bFont)
            .AddSpanCell(58, 29, 2, 2)
            Call DataCellSet(.Cells(58, 31), "서명", 2, 2, bFont, False)
            .AddSpanCell(58, 31, 2, 3)
            Call CellSet(.Cells(60, 29), "총 점", 2, 2, bFont)
            .AddSpanCell(60, 29, 2, 2)
            Call DataCellSet(.Cells(60, 31), "총점", 2, 2, bFont, False)
            .AddSpanCell(60, 31, 2, 3)

            Call pelnodexModComSpread.modComSpread.BorderSet(Sheet0, 57, 29, 57, 33, Nothing, False, False, False, True)
            Call pelnodexModComSpread.modComSpread.BorderSet(Sheet0, 59, 29, 59, 33, Nothing, False, False, False, True)
            Call pelnodexModComSpread.modComSpread.BorderSet(Sheet0, 61, 1, 61, 33, Nothing, False, False, False, True)
            ' These calls draw the vertical rules at columns 1, 5, 28, 30 and 33. The rule at
            ' column 5 stops at row 55 because the item-name column ends there, while the others
            ' run to row 61.
            Call pelnodexModComSpread.modComSpread.BorderSet(Sheet0, 8, 1, 61, 1, Nothing, True, False, False, False)
            Call pelnodexModComSpread.modComSpread.BorderSet(Sheet0, 8, 1, 55, 5, Nothing, False, False, True, False)
            Call pelnodexModComSpread.modComSpread.BorderSet(Sheet0, 8, 1, 61, 28, Nothing, False, False, True, False)
            Call pelnodexModComSpread.modComSpread.BorderSet(Sheet0, 8, 1, 61, 30, Nothing, False, False, True, False)
            Call pelnodexModComSpread.modComSpread.BorderSet(Sheet0, 8, 1, 61, 33, Nothing, False, False, True, False)
        End With

        ' DataLoad runs only after the layout is complete, because it fills the data cells set up
        ' above.
        Call DataLoad(Spread, nSheet, cf, gubun, gongPrint)

        If Print Then
            ' Printing uses the sheet that was just built and loaded, and happens only when Print
            ' is True.
            Call fprint(Spread, Sheet0, False, False, "")
        End If

    End Sub

End Class
