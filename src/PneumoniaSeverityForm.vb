' Shows a scored severity sheet for the patient selected on a linked main form, picks a child
' sheet or an adult sheet by that patient's age, and writes the computed result back to the main
' form. On load, tagged cells are looked up first, then stock phrases from the baselist table are
' written into them, and then the sheet and tab matching the age are shown. The tag lookup must
' come first because the phrase step reads the cell references it fills. Each time a combo on the
' spread closes, the active sheet is rescored, and once every item is answered the result goes to
' txtAllscore, the sheet's total cell and the main form's lblScoreAll.
Imports FarPoint.Win.Spread
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread

Public Class PneumoniaSeverityForm
    ''' <summary>
    ''' Declared without a type, so its members are resolved at run time. It must be set before the
    ''' form loads, because SpreadSet reads txtAge from it, and the scoring handler writes
    ''' lblScoreAll on it.
    ''' </summary>
    Public public_Main 'WardSick과 연결
    ''' <summary>
    ''' Holds the spread cells found by tag in GetGTag, so that G1ChangeLoad can address cells by
    ''' their designed tag rather than by fixed positions.
    ''' </summary>
    Private JJDcell As modCommonForm.JJDcellChg

    ''' <summary>
    ''' GetGTag must run before G1ChangeLoad, which dereferences the cells it stores.
    ''' </summary>
    Private Sub PneumoniaSeverityForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        SpreadSetCursor(Me, True)
        GetGTag()
        G1ChangeLoad()
        SpreadSet()
    End Sub
    ''' <summary>
    ''' Returns False with a message when the main form has no age, and in that case it leaves the
    ''' sheets and tabs as designed.
    ''' </summary>
    Public Function SpreadSet() As Boolean
        Dim iAge As Integer
        Dim textCellType = New FarPoint.Win.Spread.CellType.TextCellType
        If public_Main.txtAge.text <> "" Then
            ' The age text is converted implicitly, so text that is not a number raises a
            ' conversion error here.
            iAge = public_Main.txtAge.text
        Else
            Msg("환자를 선택한 후 폼을 열어주세요!!", MessageBoxButtons.OK, 1, "")
            Return False
        End If

        '점수합계 초기화
        txtAllscore.Text = ""

        '성인 18세이상(생일지난후)
        If iAge >= 18 Then
            ' An age of exactly 18 already takes the adult branch. It shows sheet 1 and tab 1 and
            ' hides the child sheet and tab, so the scoring handler sees ActiveSheetIndex 1.
            ScoreSpread.ActiveSheetIndex = 1
            ScoreSpread.Sheets(0).Visible = False
            ScoreSpread.Sheets(1).Visible = True
            xTabControl.SelectedTabPageIndex = 1
            xTabControl.TabPages(0).Visible = False
            xTabControl.TabPages(1).Visible = True
            ' Row 5 of the 점수 column is the adult total cell that the scoring handler fills.
            CellX(ScoreSpread.Sheets(1), 5, "점수").CellType = textCellType
            textCellType.ReadOnly = True
        Else '소아
            ' For ages under 18, the child sheet and tab are shown and the adult ones are hidden.
            ScoreSpread.ActiveSheetIndex = 0
            ScoreSpread.Sheets(0).Visible = True
            ScoreSpread.Sheets(1).Visible = False
            xTabControl.SelectedTabPageIndex = 0
            xTabControl.TabPages(0).Visible = True
            xTabControl.TabPages(1).Visible = False
        End If
        Return True

    End Function

    Public Sub G1ChangeLoad() '경과기록지 상용구를 바로 적용

        Dim strSQL As String
        Dim RecordSet As DataTable

        Dim Asfc() As String

        ' The +0 turns the suffix after 'G1_' into a number, so the sort is numeric: G1_2 sorts
        ' before G1_10 instead of after it, as a text sort would place it.
        strSQL = " SELECT * FROM baselist " &
              "WHERE bl_gubun = 'CF' and bl_myung = 'G1' " &
              "order by substring_index(bl_code, 'G1_', -1) + 0 "

        RecordSet = My_SELECT(myCon, strSQL, WSREC.DBDir)
        If RecordSet.Rows.Count > 28 Then
            ' Rows 0 to 28 are read. Rows 0 to 23 go to the 소아 sheet and rows 24 to 28 go to the
            ' 성인 sheet. With fewer than 29 rows, the sheets keep their designed text.
            ReDim Preserve Asfc(28)
            '추가선언된 배열에 상용구 값 넣기
            For i As Integer = 0 To 28
                ' Because of the numeric sort, Asfc(i) normally holds the bl_etc1 text of code
                ' G1_(i+1), which is what pairs it with the tag of the same number below.
                Asfc(i) = CType(RecordSet.Rows(i)("bl_etc1"), String)
            Next i
            With ScoreSpread.Sheets(0)
                ' Each phrase is written at the row and column of the cell found for its tag, so
                ' moving a tagged cell in the designer needs no change here.
                .Cells(JJDcell.G1_1.Row.Index, JJDcell.G1_1.Column.Index).Text = Asfc(0)
                .Cells(JJDcell.G1_2.Row.Index, JJDcell.G1_2.Column.Index).Text = Asfc(1)
                .Cells(JJDcell.G1_3.Row.Index, JJDcell.G1_3.Column.Index).Text = Asfc(2)
                .Cells(JJDcell.G1_4.Row.Index, JJDcell.G1_4.Column.Index).Text = Asfc(3)
                .Cells(JJDcell.G1_5.Row.Index, JJDcell.G1_5.Column.Index).Text = Asfc(4)
                .Cells(JJDcell.G1_6.Row.Index, JJDcell.G1_6.Column.Index).Text = Asfc(5)
                .Cells(JJDcell.G1_7.Row.Index, JJDcell.G1_7.Column.Index).Text = Asfc(6)
                .Cells(JJDcell.G1_8.Row.Index, JJDcell.G1_8.Column.Index).Text = Asfc(7)
                .Cells(JJDcell.G1_9.Row.Index, JJDcell.G1_9.Column.Index).Text = Asfc(8)
                .Cells(JJDcell.G1_10.Row.Index, JJDcell.G1_10.Column.Index).Text = Asfc(9)
                .Cells(JJDcell.G1_11.Row.Index, JJDcell.G1_11.Column.Index).Text = Asfc(10)
                .Cells(JJDcell.G1_12.Row.Index, JJDcell.G1_12.Column.Index).Text = Asfc(11)
                .Cells(JJDcell.G1_13.Row.Index, JJDcell.G1_13.Column.Index).Text = Asfc(12)
                .Cells(JJDcell.G1_14.Row.Index, JJDcell.G1_14.Column.Index).Text = Asfc(13)
                .Cells(JJDcell.G1_15.Row.Index, JJDcell.G1_15.Column.Index).Text = Asfc(14)
                .Cells(JJDcell.G1_16.Row.Index, JJDcell.G1_16.Column.Index).Text = Asfc(15)
                .Cells(JJDcell.G1_17.Row.Index, JJDcell.G1_17.Column.Index).Text = Asfc(16)
                .Cells(JJDcell.G1_18.Row.Index, JJDcell.G1_18.Column.Index).Text = Asfc(17)
                .Cells(JJDcell.G1_19.Row.Index, JJDcell.G1_19.Column.Index).Text = Asfc(18)
                .Cells(JJDcell.G1_20.Row.Index, JJDcell.G1_20.Column.Index).Text = Asfc(19)
                .Cells(JJDcell.G1_21.Row.Index, JJDcell.G1_21.Column.Index).Text = Asfc(20)
                .Cells(JJDcell.G1_22.Row.Index, JJDcell.G1_22.Column.Index).Text = Asfc(21)
                .Cells(JJDcell.G1_23.Row.Index, JJDcell.G1_23.Column.Index).Text = Asfc(22)
                .Cells(JJDcell.G1_24.Row.Index, JJDcell.G1_24.Column.Index).Text = Asfc(23)
            End With
            With ScoreSpread.Sheets(1)
                ' Phrases 25 to 29 (Asfc 24 to 28) belong to the adult sheet, so they are looked
                ' up on sheet 1.
                .Cells(JJDcell.G1_25.Row.Index, JJDcell.G1_25.Column.Index).Text = Asfc(24)
                .Cells(JJDcell.G1_26.Row.Index, JJDcell.G1_26.Column.Index).Text = Asfc(25)
                .Cells(JJDcell.G1_27.Row.Index, JJDcell.G1_27.Column.Index).Text = Asfc(26)
                .Cells(JJDcell.G1_28.Row.Index, JJDcell.G1_28.Column.Index).Text = Asfc(27)
                .Cells(JJDcell.G1_29.Row.Index, JJDcell.G1_29.Column.Index).Text = Asfc(28)
            End With
        End If
        Exit Sub

    End Sub
    ''' <summary>
    ''' Finds each tagged cell on its own sheet, with child tags on sheet 0 and adult tags on sheet
    ''' 1, and stores it in JJDcell for the later steps.
    ''' </summary>
    Private Sub GetGTag()
        '소아
        With ScoreSpread.Sheets(0)
            JJDcell.G1_1 = .GetCellFromTag(Nothing, "G1_1")
            JJDcell.G1_2 = .GetCellFromTag(Nothing, "G1_2")
            JJDcell.G1_3 = .GetCellFromTag(Nothing, "G1_3")
            JJDcell.G1_4 = .GetCellFromTag(Nothing, "G1_4")
            JJDcell.G1_5 = .GetCellFromTag(Nothing, "G1_5")
            JJDcell.G1_6 = .GetCellFromTag(Nothing, "G1_6")
            JJDcell.G1_7 = .GetCellFromTag(Nothing, "G1_7")
            JJDcell.G1_8 = .GetCellFromTag(Nothing, "G1_8")
            JJDcell.G1_9 = .GetCellFromTag(Nothing, "G1_9")
            JJDcell.G1_10 = .GetCellFromTag(Nothing, "G1_10")
            JJDcell.G1_11 = .GetCellFromTag(Nothing, "G1_11")
            JJDcell.G1_12 = .GetCellFromTag(Nothing, "G1_12")
            JJDcell.G1_13 = .GetCellFromTag(Nothing, "G1_13")
            JJDcell.G1_14 = .GetCellFromTag(Nothing, "G1_14")
            JJDcell.G1_15 = .GetCellFromTag(Nothing, "G1_15")
            JJDcell.G1_16 = .GetCellFromTag(Nothing, "G1_16")
            JJDcell.G1_17 = .GetCellFromTag(Nothing, "G1_17")
            JJDcell.G1_18 = .GetCellFromTag(Nothing, "G1_18")
            JJDcell.G1_19 = .GetCellFromTag(Nothing, "G1_19")
            JJDcell.G1_20 = .GetCellFromTag(Nothing, "G1_20")
            JJDcell.G1_21 = .GetCellFromTag(Nothing, "G1_21")
            JJDcell.G1_22 = .GetCellFromTag(Nothing, "G1_22")
            JJDcell.G1_23 = .GetCellFromTag(Nothing, "G1_23")
            JJDcell.G1_24 = .GetCellFromTag(Nothing, "G1_24")
            JJDcell.G1_U18_1 = .GetCellFromTag(Nothing, "G1_U18_1")
            JJDcell.G1_U18_2 = .GetCellFromTag(Nothing, "G1_U18_2")
            JJDcell.G1_U18_3 = .GetCellFromTag(Nothing, "G1_U18_3")
            JJDcell.G1_U18_4 = .GetCellFromTag(Nothing, "G1_U18_4")
            JJDcell.G1_U18_5 = .GetCellFromTag(Nothing, "G1_U18_5")
            JJDcell.G1_U18_6 = .GetCellFromTag(Nothing, "G1_U18_6")
        End With
        '성인
        With ScoreSpread.Sheets(1)
            JJDcell.G1_25 = .GetCellFromTag(Nothing, "G1_25")
            JJDcell.G1_26 = .GetCellFromTag(Nothing, "G1_26")
            JJDcell.G1_27 = .GetCellFromTag(Nothing, "G1_27")
            JJDcell.G1_28 = .GetCellFromTag(Nothing, "G1_28")
            JJDcell.G1_29 = .GetCellFromTag(Nothing, "G1_29")
            JJDcell.G1_30 = .GetCellFromTag(Nothing, "G1_30")
            JJDcell.G1_Psangtae1 = .GetCellFromTag(Nothing, "G1_Psangtae1")
            JJDcell.G1_Psangtae2 = .GetCellFromTag(Nothing, "G1_Psangtae2")
            JJDcell.G1_Psangtae3 = .GetCellFromTag(Nothing, "G1_Psangtae3")
            JJDcell.G1_Psangtae4 = .GetCellFromTag(Nothing, "G1_Psangtae4")
            JJDcell.G1_Psangtae5 = .GetCellFromTag(Nothing, "G1_Psangtae5")
            JJDcell.G1_Psangtae6 = .GetCellFromTag(Nothing, "G1_Psangtae6")
            JJDcell.G1_P18_1 = .GetCellFromTag(Nothing, "G1_P18_1")
            JJDcell.G1_P18_2 = .GetCellFromTag(Nothing, "G1_P18_2")
            JJDcell.G1_P18_3 = .GetCellFromTag(Nothing, "G1_P18_3")
            JJDcell.G1_P18_4 = .GetCellFromTag(Nothing, "G1_P18_4")
            JJDcell.G1_P18_5 = .GetCellFromTag(Nothing, "G1_P18_5")
            JJDcell.G1_P18_6 = .GetCellFromTag(Nothing, "G1_P18_6")
        End With
    End Sub

    ''' <summary>
    ''' Rescores only the active sheet, which SpreadSet chose by age, so switching sheets elsewhere
    ''' changes which rules apply.
    ''' </summary>
    Friend Sub ScoreSpread_ComboCloseUp(sender As Object, e As EditorNotifyEventArgs) Handles ScoreSpread.ComboCloseUp

        Dim nSumScore As Integer = 0 '해당시트 점수만
        Dim nSumScore2 As Integer = 0 '해당시트 점수만
        Dim bOk As Boolean = True
        Dim i As Integer, j As Integer

        ' The total box is cleared first, so it stays empty while any item is unanswered.
        txtAllscore.Text = ""
        '소아
        If ScoreSpread.ActiveSheetIndex = 0 Then
            With ScoreSpread.Sheets(0)
                ' Rows 0 to 5 are the six child items. 경도 adds 1 and 중등도 adds 2, so six 경도 answers
                ' sum to 6, and five 경도 answers plus one 중등도 sum to 7.
                For i = 0 To 5
                    If CellX(ScoreSpread.Sheets(0), i, "중증도").Value = "경도" Then
                        nSumScore = nSumScore + 1
                    ElseIf CellX(ScoreSpread.Sheets(0), i, "중증도").Value = "중등도" Then
                        nSumScore = nSumScore + 2
                    ElseIf CellX(ScoreSpread.Sheets(0), i, "중증도").Value = "중증" Then
                        ' A single 중증 answer discards whatever was summed so far and stops the
                        ' loop, so the sum becomes 0 whatever the other rows hold.
                        nSumScore = 0
                        Exit For
                    End If
                Next
                ' Any blank item leaves bOk False, which keeps nSumScore2 at 0.
                For j = 0 To 5
                    If CellX(ScoreSpread.Sheets(0), j, "중증도").Value = "" Then
                        bOk = False
                        Exit For
                    End If
                Next
                If bOk = True Then
                    ' Sum 0 gives 3, which is the 중증 case or six answers outside the three scored
                    ' values. Exactly 6 gives 1, which means all 경도. Above 6 gives 2, which means
                    ' at least one 중등도. Any other sum gives 0.
                    If nSumScore = 0 Then
                        nSumScore2 = 3
                    ElseIf nSumScore = 6 Then
                        nSumScore2 = 1
                    ElseIf nSumScore > 6 Then
                        nSumScore2 = 2
                    Else
                        nSumScore2 = 0
                    End If
                End If
                ' A result of 0 clears the main form's label and leaves the row 6 cell as it was.
                If nSumScore2 = 0 Then
                    public_Main.lblScoreAll.Text = ""
                Else
                    public_Main.lblScoreAll.Text = nSumScore2
                    txtAllscore.Text = nSumScore2
                    CellX(ScoreSpread.Sheets(0), 6, "중증도").Value = nSumScore2
                End If
            End With
        Else '성인
            With ScoreSpread.Sheets(1)
                ' Val turns each 점수 value into a number and gives 0 for text with no leading
                ' digits, so scores of 1, 0, 1, 1 and 0 sum to 3.
                For j = 0 To 4
                    nSumScore = nSumScore + Val(CellX(ScoreSpread.Sheets(1), j, "점수").Value)
                Next
                ' The five adult items must all be filled before any total is published.
                For i = 0 To 4
                    If CellX(ScoreSpread.Sheets(1), i, "점수").Value = "" Then
                        bOk = False
                        Exit For
                    End If
                Next
                If bOk = True Then
                    ' With all five filled, the plain sum is written to the row 5 total cell, to
                    ' the text box and to the main form's label.
                    nSumScore2 = nSumScore
                    CellX(ScoreSpread.Sheets(1), 5, "점수").Value = nSumScore2
                    txtAllscore.Text = nSumScore2
                    public_Main.lblScoreAll.text = nSumScore2
                End If
            End With
        End If

    End Sub


End Class
