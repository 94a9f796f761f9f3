Imports FarPoint.Win.Spread

Partial Public Class MmseD1Form
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Counts every row from the 시간년0 row to the 쓰기0 row, inclusive, whose cell in the 시간년1 column
    ''' equals True. Any row added between those two tags is scored too. It reads cells found by
    ''' GetMMSETag, so that has to have run first.
    ''' </summary>
    Public Sub AllScoreCalc()
        ' totalscore starts at 0, so if no cell in the span holds True the total stays 0 and,
        ' without MuhakChk, the label shows the zero branch below.
        Dim totalscore As Integer
        ' Both this method and GetMMSETag use Sheets(0), so the row and column indexes taken from
        ' MMSECell point into the same sheet being read here.
        Dim sprsheet As SheetView = SprMMSE.Sheets(0)
        ' Row indexes are read from the stored cells on each call, so the span follows the tagged
        ' rows wherever they sit at the time of the call.
        Dim BegRow As Integer = MMSECell.SiganYY0.Row.Index
        Dim EndRow As Integer = MMSECell.Return0.Row.Index

        ' For loop bounds are inclusive, so both tagged rows are scored; if EndRow were above
        ' BegRow the loop would not run and the total would be 0.
        For i As Integer = BegRow To EndRow
            ' The column index comes from SiganYY1 and stays fixed while the row changes, so every
            ' item's answer must sit in that one column to count.
            If sprsheet.Cells(i, MMSECell.SiganYY1.Column.Index).Value = True Then
                ' Each matching row adds exactly one, so the count can never exceed EndRow -
                ' BegRow + 1 and is never negative.
                totalscore = totalscore + 1
            End If
        Next
        ' For MuhakChk this nest works out to Min(totalscore + 4, 30). For example, 25 becomes 29,
        ' and 27 or 29 become 30. A count already above 30 is also pulled down to 30, while
        ' without MuhakChk no cap applies at all.
        If MuhakChk = True Then
            ' Each deeper test is reached only when the previous sum stayed at or below 30; for
            ' example 28 passes +1 (29) and +2 (30) but fails +3 (31), so it becomes 30 at the
            ' third level.
            If totalscore + 1 > 30 Then
                ' Any count of 30 or more stops here, because 30 + 1 is already over 30.
                totalscore = 30
            Else
                If totalscore + 2 > 30 Then
                    totalscore = 30
                Else
                    If totalscore + 3 > 30 Then
                        totalscore = 30
                    Else
                        If totalscore + 4 > 30 Then
                            totalscore = 30
                        Else
                            ' Reached only when totalscore + 4 is at most 30, that is a count of
                            ' 26 or less; for example 26 passes all four tests and becomes exactly
                            ' 30 here.
                            totalscore = totalscore + 4
                        End If
                    End If
                End If
            End If
        End If

        ' The stored total already includes the MuhakChk points, so the sheet and the label show
        ' the same number.
        sprsheet.Cells(MMSECell.TotalScore.Row.Index, MMSECell.TotalScore.Column.Index).Value = totalscore

        ' Zero is tested first, so an untouched sheet reads as dementia. The branches below cover
        ' every other count: 24 and up, 20 to 23, and under 20.
        If totalscore = 0 Then
            '모두 0점일때
            public_Main.lblScoreAll.Text = "확정적 치매" & vbLf & "(" & totalscore & ")"
        Else
            ' Counts of 24 and up take this branch; with MuhakChk, any count of 20 or more has
            ' already become 24 or more before this test.
            If totalscore > 23 Then
                '경도~정상일때
                public_Main.lblScoreAll.Text = "확정적 정상" & vbLf & "(" & totalscore & ")"
            Else
                ' The < 24 half always holds at this point because 24 and up went to the branch
                ' above, so this reduces to 20 to 23; unlike the other two texts this one has no
                ' vbLf, so the number stays on the same line.
                If totalscore < 24 And totalscore > 19 Then
                    '경도 치매
                    public_Main.lblScoreAll.Text = "치매 의심" & "(" & totalscore & ")"
                Else
                    ' Always true here, since zero and every count of 20 and up were taken by
                    ' earlier branches, so every nonzero total sets the label.
                    If totalscore < 20 Then
                        '경증~치매
                        public_Main.lblScoreAll.Text = "확정적 치매" & vbLf & "(" & totalscore & ")"
                    End If
                End If
            End If
        End If

        ' This only clears the local reference; the sheet itself stays with SprMMSE.
        sprsheet = Nothing
    End Sub

    ''' <summary>
    ''' Looks up each cell by its tag and keeps it in MMSECell. The tag strings here have to match
    ''' the tags set on the sheet's cells.
    ''' </summary>
    Private Sub GetMMSETag()
        ' Each lookup below is a separate call with its own tag, and every field is overwritten on
        ' each run, so calling this again refreshes every cell in MMSECell.
        Dim sprsheet As SheetView = SprMMSE.Sheets(0)
        ' D1_0 to D1_42 are stored here but AllScoreCalc reads none of them; changing their tags
        ' does not affect the total.
        MMSECell.D1_0 = sprsheet.GetCellFromTag(Nothing, "D1_0")
        MMSECell.D1_1 = sprsheet.GetCellFromTag(Nothing, "D1_1")
        MMSECell.D1_2 = sprsheet.GetCellFromTag(Nothing, "D1_2")
        MMSECell.D1_3 = sprsheet.GetCellFromTag(Nothing, "D1_3")
        MMSECell.D1_4 = sprsheet.GetCellFromTag(Nothing, "D1_4")
        MMSECell.D1_5 = sprsheet.GetCellFromTag(Nothing, "D1_5")
        MMSECell.D1_6 = sprsheet.GetCellFromTag(Nothing, "D1_6")
        MMSECell.D1_7 = sprsheet.GetCellFromTag(Nothing, "D1_7")
        MMSECell.D1_8 = sprsheet.GetCellFromTag(Nothing, "D1_8")
        MMSECell.D1_9 = sprsheet.GetCellFromTag(Nothing, "D1_9")
        MMSECell.D1_10 = sprsheet.GetCellFromTag(Nothing, "D1_10")
        MMSECell.D1_11 = sprsheet.GetCellFromTag(Nothing, "D1_11")
        MMSECell.D1_12 = sprsheet.GetCellFromTag(Nothing, "D1_12")
        MMSECell.D1_13 = sprsheet.GetCellFromTag(Nothing, "D1_13")
        MMSECell.D1_14 = sprsheet.GetCellFromTag(Nothing, "D1_14")
        MMSECell.D1_15 = sprsheet.GetCellFromTag(Nothing, "D1_15")
        MMSECell.D1_16 = sprsheet.GetCellFromTag(Nothing, "D1_16")
        MMSECell.D1_17 = sprsheet.GetCellFromTag(Nothing, "D1_17")
        MMSECell.D1_18 = sprsheet.GetCellFromTag(Nothing, "D1_18")

        MMSECell.D1_19 = sprsheet.GetCellFromTag(Nothing, "D1_19")
        MMSECell.D1_20 = sprsheet.GetCellFromTag(Nothing, "D1_20")
        MMSECell.D1_21 = sprsheet.GetCellFromTag(Nothing, "D1_21")
        MMSECell.D1_22 = sprsheet.GetCellFromTag(Nothing, "D1_22")
        MMSECell.D1_23 = sprsheet.GetCellFromTag(Nothing, "D1_23")
        MMSECell.D1_24 = sprsheet.GetCellFromTag(Nothing, "D1_24")
        MMSECell.D1_25 = sprsheet.GetCellFromTag(Nothing, "D1_25")
        MMSECell.D1_26 = sprsheet.GetCellFromTag(Nothing, "D1_26")
        MMSECell.D1_27 = sprsheet.GetCellFromTag(Nothing, "D1_27")

        MMSECell.D1_28 = sprsheet.GetCellFromTag(Nothing, "D1_28")
        MMSECell.D1_29 = sprsheet.GetCellFromTag(Nothing, "D1_29")
        MMSECell.D1_30 = sprsheet.GetCellFromTag(Nothing, "D1_30")
        MMSECell.D1_31 = sprsheet.GetCellFromTag(Nothing, "D1_31")
        MMSECell.D1_32 = sprsheet.GetCellFromTag(Nothing, "D1_32")
        MMSECell.D1_33 = sprsheet.GetCellFromTag(Nothing, "D1_33")
        MMSECell.D1_34 = sprsheet.GetCellFromTag(Nothing, "D1_34")
        MMSECell.D1_35 = sprsheet.GetCellFromTag(Nothing, "D1_35")
        MMSECell.D1_36 = sprsheet.GetCellFromTag(Nothing, "D1_36")
        MMSECell.D1_37 = sprsheet.GetCellFromTag(Nothing, "D1_37")
        MMSECell.D1_38 = sprsheet.GetCellFromTag(Nothing, "D1_38")
        MMSECell.D1_39 = sprsheet.GetCellFromTag(Nothing, "D1_39")

        MMSECell.D1_40 = sprsheet.GetCellFromTag(Nothing, "D1_40")
        MMSECell.D1_41 = sprsheet.GetCellFromTag(Nothing, "D1_41")
        MMSECell.D1_42 = sprsheet.GetCellFromTag(Nothing, "D1_42")

        ' The row of 시간년0 opens the scoring span in AllScoreCalc, and the column of 시간년1 is where
        ' each answer is checked.
        MMSECell.SiganYY0 = sprsheet.GetCellFromTag(Nothing, "시간년0")
        ' The other tags ending in 1 are stored too, but AllScoreCalc takes the answer column only
        ' from this one, so their columns matter to the total only if they equal it.
        MMSECell.SiganYY1 = sprsheet.GetCellFromTag(Nothing, "시간년1")
        ' Only the first pair and the 쓰기 pair bound the span; the pairs in between count toward
        ' the total only because their rows lie between those two rows.
        MMSECell.SiganMM0 = sprsheet.GetCellFromTag(Nothing, "시간월0")
        MMSECell.SiganMM1 = sprsheet.GetCellFromTag(Nothing, "시간월1")
        MMSECell.SiganDD0 = sprsheet.GetCellFromTag(Nothing, "시간일0")
        MMSECell.SiganDD1 = sprsheet.GetCellFromTag(Nothing, "시간일1")
        MMSECell.SiganDay0 = sprsheet.GetCellFromTag(Nothing, "시간요일0")
        MMSECell.SiganDay1 = sprsheet.GetCellFromTag(Nothing, "시간요일1")
        MMSECell.SiganWeather0 = sprsheet.GetCellFromTag(Nothing, "시간계절0")
        MMSECell.SiganWeather1 = sprsheet.GetCellFromTag(Nothing, "시간계절1")
        MMSECell.JusoSi0 = sprsheet.GetCellFromTag(Nothing, "주소시0")
        MMSECell.JusoSi1 = sprsheet.GetCellFromTag(Nothing, "주소시1")
        MMSECell.JusoKu0 = sprsheet.GetCellFromTag(Nothing, "주소구0")
        MMSECell.JusoKu1 = sprsheet.GetCellFromTag(Nothing, "주소구1")
        MMSECell.JusoDong0 = sprsheet.GetCellFromTag(Nothing, "주소동0")
        MMSECell.JusoDong1 = sprsheet.GetCellFromTag(Nothing, "주소동1")
        MMSECell.JusoHo0 = sprsheet.GetCellFromTag(Nothing, "주소동호0")
        MMSECell.JusoHo1 = sprsheet.GetCellFromTag(Nothing, "주소동호1")
        MMSECell.JusoByungwon0 = sprsheet.GetCellFromTag(Nothing, "주소병원0")
        MMSECell.JusoByungwon1 = sprsheet.GetCellFromTag(Nothing, "주소병원1")
        MMSECell.Namu0 = sprsheet.GetCellFromTag(Nothing, "나무0")

        MMSECell.Namu1 = sprsheet.GetCellFromTag(Nothing, "나무1")
        MMSECell.Car0 = sprsheet.GetCellFromTag(Nothing, "자동차0")
        MMSECell.Car1 = sprsheet.GetCellFromTag(Nothing, "자동차1")
        MMSECell.Hat0 = sprsheet.GetCellFromTag(Nothing, "모자0")
        MMSECell.Hat1 = sprsheet.GetCellFromTag(Nothing, "모자1")

        ' These lookups follow the same 0 and 1 pattern; what the total relies on is that their
        ' rows lie inside the span and their answers sit in the shared answer column.
        MMSECell.Cal930 = sprsheet.GetCellFromTag(Nothing, "93계산0")
        MMSECell.Cal931 = sprsheet.GetCellFromTag(Nothing, "93계산1")
        MMSECell.Cal860 = sprsheet.GetCellFromTag(Nothing, "86계산0")
        MMSECell.Cal861 = sprsheet.GetCellFromTag(Nothing, "86계산1")
        MMSECell.Cal790 = sprsheet.GetCellFromTag(Nothing, "79계산0")
        MMSECell.Cal791 = sprsheet.GetCellFromTag(Nothing, "79계산1")
        MMSECell.Cal720 = sprsheet.GetCellFromTag(Nothing, "72계산0")
        MMSECell.Cal721 = sprsheet.GetCellFromTag(Nothing, "72계산1")
        MMSECell.Cal650 = sprsheet.GetCellFromTag(Nothing, "65계산0")
        MMSECell.Cal651 = sprsheet.GetCellFromTag(Nothing, "65계산1")

        MMSECell.Airport0 = sprsheet.GetCellFromTag(Nothing, "비행기0")
        MMSECell.Airport1 = sprsheet.GetCellFromTag(Nothing, "비행기1")
        MMSECell.Pencil0 = sprsheet.GetCellFromTag(Nothing, "연필0")
        MMSECell.Pencil1 = sprsheet.GetCellFromTag(Nothing, "연필1")
        MMSECell.Sonamu0 = sprsheet.GetCellFromTag(Nothing, "소나무0")
        MMSECell.Sonamu1 = sprsheet.GetCellFromTag(Nothing, "소나무1")

        ' Tag text and field name differ here, as in several lines below, so a search by field
        ' name will not find the sheet tag; the string passed is what must match the sheet.
        MMSECell.Yunpil0 = sprsheet.GetCellFromTag(Nothing, "이름대기연필0")
        MMSECell.Yunpil1 = sprsheet.GetCellFromTag(Nothing, "이름대기연필1")

        MMSECell.Key0 = sprsheet.GetCellFromTag(Nothing, "열쇠0")
        MMSECell.Key1 = sprsheet.GetCellFromTag(Nothing, "열쇠1")
        MMSECell.RHand0 = sprsheet.GetCellFromTag(Nothing, "오른손0")
        MMSECell.RHand1 = sprsheet.GetCellFromTag(Nothing, "오른손1")

        MMSECell.Ban0 = sprsheet.GetCellFromTag(Nothing, "반으로0")
        MMSECell.Ban1 = sprsheet.GetCellFromTag(Nothing, "반으로1")

        MMSECell.Knee0 = sprsheet.GetCellFromTag(Nothing, "무릎0")
        MMSECell.Knee1 = sprsheet.GetCellFromTag(Nothing, "무릎1")

        MMSECell.Ganjang0 = sprsheet.GetCellFromTag(Nothing, "따라말하기0")
        MMSECell.Ganjang1 = sprsheet.GetCellFromTag(Nothing, "따라말하기1")

        MMSECell.Ogakhyung0 = sprsheet.GetCellFromTag(Nothing, "오각형0")
        MMSECell.Ogakhyung1 = sprsheet.GetCellFromTag(Nothing, "오각형1")

        MMSECell.Clothes0 = sprsheet.GetCellFromTag(Nothing, "읽기0")
        MMSECell.Clothes1 = sprsheet.GetCellFromTag(Nothing, "읽기1")
        ' The row of 쓰기0 closes the scoring span in AllScoreCalc, so it has to sit at or below the
        ' 시간년0 row.
        MMSECell.Return0 = sprsheet.GetCellFromTag(Nothing, "쓰기0")
        ' Only Return0's row closes the span, so Return1 has no effect on which rows are scored.
        MMSECell.Return1 = sprsheet.GetCellFromTag(Nothing, "쓰기1")

        ' Groups numbered 1 to 3, here and below, are fetched the same way as the items above but
        ' are not read or written by AllScoreCalc.
        MMSECell.KwaYmd1 = sprsheet.GetCellFromTag(Nothing, "과거력1")
        MMSECell.KwaYmd2 = sprsheet.GetCellFromTag(Nothing, "과거력2")
        MMSECell.KwaYmd3 = sprsheet.GetCellFromTag(Nothing, "과거력3")

        MMSECell.Valuer = sprsheet.GetCellFromTag(Nothing, "평가자")
        MMSECell.Kwavaluer1 = sprsheet.GetCellFromTag(Nothing, "평가자과거력1")
        MMSECell.Kwavaluer2 = sprsheet.GetCellFromTag(Nothing, "평가자과거력2")
        MMSECell.Kwavaluer3 = sprsheet.GetCellFromTag(Nothing, "평가자과거력3")

        MMSECell.Sign = sprsheet.GetCellFromTag(Nothing, "서명")
        MMSECell.KwaSign1 = sprsheet.GetCellFromTag(Nothing, "서명과거력1")
        MMSECell.KwaSign2 = sprsheet.GetCellFromTag(Nothing, "서명과거력2")
        MMSECell.KwaSign3 = sprsheet.GetCellFromTag(Nothing, "서명과거력3")

        MMSECell.Doctor = sprsheet.GetCellFromTag(Nothing, "의사")
        MMSECell.KwaDoctor1 = sprsheet.GetCellFromTag(Nothing, "의사과거력1")
        MMSECell.KwaDoctor2 = sprsheet.GetCellFromTag(Nothing, "의사과거력2")
        MMSECell.KwaDoctor3 = sprsheet.GetCellFromTag(Nothing, "의사과거력3")

        MMSECell.DoctorSign = sprsheet.GetCellFromTag(Nothing, "의사서명")
        MMSECell.kwaDsign1 = sprsheet.GetCellFromTag(Nothing, "의사서명과거력1")
        MMSECell.kwaDsign2 = sprsheet.GetCellFromTag(Nothing, "의사서명과거력2")
        MMSECell.kwaDsign3 = sprsheet.GetCellFromTag(Nothing, "의사서명과거력3")

        ' AllScoreCalc writes the computed total into this cell.
        MMSECell.TotalScore = sprsheet.GetCellFromTag(Nothing, "총점")
        ' AllScoreCalc writes only to TotalScore; these three cells keep whatever they held before
        ' a recalculation.
        MMSECell.KwaTotalscore1 = sprsheet.GetCellFromTag(Nothing, "총점과거력1")
        MMSECell.KwaTotalscore2 = sprsheet.GetCellFromTag(Nothing, "총점과거력2")
        MMSECell.KwaTotalscore3 = sprsheet.GetCellFromTag(Nothing, "총점과거력3")

        ' As in AllScoreCalc, only the local reference is cleared; the cells stored in MMSECell
        ' remain in place for later calls.
        sprsheet = Nothing
    End Sub

End Class
