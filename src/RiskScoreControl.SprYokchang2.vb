' Keeps the SprYokchang2 checkbox sheet working as a single-choice scoring form, and turns its
' checks into a total score and a risk label. The option rows fall into groups: Gamgak, Seubki,
' Hwaldong, Kidong and Youngyang have four options each, and Machal has three, all in one checkbox
' column. One click handler first clears the other options in the clicked row's group and moves
' the cursor to the next group, or to the main form's save button after Machal. It then rescans
' every option row to total the checked weights. The total goes to the TotalScore cell and is
' banded into a Korean label on public_Main.lblScoreAll, so both rely on the row layout that
' YkCell describes.
Partial Public Class RiskScoreControl
    Inherits System.Windows.Forms.UserControl

    '// 서식지 관련

    Friend Sub SprYokchang2_ButtonClicked(sender As Object, e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles SprYokchang2.ButtonClicked
        ' Score is a local that starts at 0 on every click, so the total is rebuilt from the whole
        ' sheet each time rather than adjusted by the clicked option. While this handler has kept
        ' at most one check per group, the total ranges from 0 to 23: five groups weigh up to 4
        ' and Machal up to 3, so 5×4+3 = 23.
        Dim Score As Integer
        ' All reads and writes use the first sheet of SprYokchang2, and YkCell supplies the row
        ' and column index of each named cell.
        With SprYokchang2.Sheets(0)
            ' Only e.Row picks the branch and the column is never compared, so a button anywhere
            ' in an option's row lands in that option's branch. A click on a row that is not an
            ' option row matches no Case and goes straight to the rescoring below.
            Select Case e.Row
                Case YkCell.Gamgak1.Row.Index
                    ' Each option branch acts only when the clicked cell now reads True. It
                    ' unchecks the other options of its group, which gives radio-button behaviour
                    ' within the group, and moves the active cell to the first option of the next
                    ' group so entry runs top to bottom. Unchecking an option leaves its group
                    ' with no check and does not move the cursor.
                    If .Cells(YkCell.Gamgak1.Row.Index, YkCell.Gamgak1.Column.Index).Value = True Then
                        .Cells(YkCell.Gamgak2.Row.Index, YkCell.Gamgak2.Column.Index).Value = False
                        .Cells(YkCell.Gamgak3.Row.Index, YkCell.Gamgak3.Column.Index).Value = False
                        .Cells(YkCell.Gamgak4.Row.Index, YkCell.Gamgak4.Column.Index).Value = False
                        .SetActiveCell(YkCell.Seubki1.Row.Index, YkCell.Seubki1.Column.Index)
                    End If
                Case YkCell.Gamgak2.Row.Index
                    If .Cells(YkCell.Gamgak2.Row.Index, YkCell.Gamgak2.Column.Index).Value = True Then
                        .Cells(YkCell.Gamgak1.Row.Index, YkCell.Gamgak1.Column.Index).Value = False
                        .Cells(YkCell.Gamgak3.Row.Index, YkCell.Gamgak3.Column.Index).Value = False
                        .Cells(YkCell.Gamgak4.Row.Index, YkCell.Gamgak4.Column.Index).Value = False
                        .SetActiveCell(YkCell.Seubki1.Row.Index, YkCell.Seubki1.Column.Index)
                    End If
                Case YkCell.Gamgak3.Row.Index
                    If .Cells(YkCell.Gamgak3.Row.Index, YkCell.Gamgak3.Column.Index).Value = True Then
                        .Cells(YkCell.Gamgak1.Row.Index, YkCell.Gamgak1.Column.Index).Value = False
                        .Cells(YkCell.Gamgak2.Row.Index, YkCell.Gamgak2.Column.Index).Value = False
                        .Cells(YkCell.Gamgak4.Row.Index, YkCell.Gamgak4.Column.Index).Value = False
                        .SetActiveCell(YkCell.Seubki1.Row.Index, YkCell.Seubki1.Column.Index)
                    End If
                Case YkCell.Gamgak4.Row.Index
                    If .Cells(YkCell.Gamgak4.Row.Index, YkCell.Gamgak4.Column.Index).Value = True Then
                        .Cells(YkCell.Gamgak1.Row.Index, YkCell.Gamgak1.Column.Index).Value = False
                        .Cells(YkCell.Gamgak2.Row.Index, YkCell.Gamgak2.Column.Index).Value = False
                        .Cells(YkCell.Gamgak3.Row.Index, YkCell.Gamgak3.Column.Index).Value = False
                        .SetActiveCell(YkCell.Seubki1.Row.Index, YkCell.Seubki1.Column.Index)
                    End If

                ' Seubki options repeat the same single-choice pattern and advance the cursor to
                ' Hwaldong1.
                Case YkCell.Seubki1.Row.Index
                    If .Cells(YkCell.Seubki1.Row.Index, YkCell.Seubki1.Column.Index).Value = True Then
                        .Cells(YkCell.Seubki2.Row.Index, YkCell.Seubki2.Column.Index).Value = False
                        .Cells(YkCell.Seubki3.Row.Index, YkCell.Seubki3.Column.Index).Value = False
                        .Cells(YkCell.Seubki4.Row.Index, YkCell.Seubki4.Column.Index).Value = False
                        .SetActiveCell(YkCell.Hwaldong1.Row.Index, YkCell.Hwaldong1.Column.Index)
                    End If
                Case YkCell.Seubki2.Row.Index
                    If .Cells(YkCell.Seubki2.Row.Index, YkCell.Seubki2.Column.Index).Value = True Then
                        .Cells(YkCell.Seubki1.Row.Index, YkCell.Seubki1.Column.Index).Value = False
                        .Cells(YkCell.Seubki3.Row.Index, YkCell.Seubki3.Column.Index).Value = False
                        .Cells(YkCell.Seubki4.Row.Index, YkCell.Seubki4.Column.Index).Value = False
                        .SetActiveCell(YkCell.Hwaldong1.Row.Index, YkCell.Hwaldong1.Column.Index)
                    End If
                Case YkCell.Seubki3.Row.Index
                    If .Cells(YkCell.Seubki3.Row.Index, YkCell.Seubki3.Column.Index).Value = True Then
                        .Cells(YkCell.Seubki1.Row.Index, YkCell.Seubki1.Column.Index).Value = False
                        .Cells(YkCell.Seubki2.Row.Index, YkCell.Seubki2.Column.Index).Value = False
                        .Cells(YkCell.Seubki4.Row.Index, YkCell.Seubki4.Column.Index).Value = False
                        .SetActiveCell(YkCell.Hwaldong1.Row.Index, YkCell.Hwaldong1.Column.Index)
                    End If
                Case YkCell.Seubki4.Row.Index
                    If .Cells(YkCell.Seubki4.Row.Index, YkCell.Seubki4.Column.Index).Value = True Then
                        .Cells(YkCell.Seubki1.Row.Index, YkCell.Seubki1.Column.Index).Value = False
                        .Cells(YkCell.Seubki2.Row.Index, YkCell.Seubki2.Column.Index).Value = False
                        .Cells(YkCell.Seubki3.Row.Index, YkCell.Seubki3.Column.Index).Value = False
                        .SetActiveCell(YkCell.Hwaldong1.Row.Index, YkCell.Hwaldong1.Column.Index)
                    End If

                ' Hwaldong options follow the same pattern and advance the cursor to Kidong1.
                Case YkCell.Hwaldong1.Row.Index
                    If .Cells(YkCell.Hwaldong1.Row.Index, YkCell.Hwaldong1.Column.Index).Value = True Then
                        .Cells(YkCell.Hwaldong2.Row.Index, YkCell.Hwaldong2.Column.Index).Value = False
                        .Cells(YkCell.Hwaldong3.Row.Index, YkCell.Hwaldong3.Column.Index).Value = False
                        .Cells(YkCell.Hwaldong4.Row.Index, YkCell.Hwaldong4.Column.Index).Value = False
                        .SetActiveCell(YkCell.Kidong1.Row.Index, YkCell.Kidong1.Column.Index)
                    End If
                Case YkCell.Hwaldong2.Row.Index
                    If .Cells(YkCell.Hwaldong2.Row.Index, YkCell.Hwaldong2.Column.Index).Value = True Then
                        .Cells(YkCell.Hwaldong1.Row.Index, YkCell.Hwaldong1.Column.Index).Value = False
                        .Cells(YkCell.Hwaldong3.Row.Index, YkCell.Hwaldong3.Column.Index).Value = False
                        .Cells(YkCell.Hwaldong4.Row.Index, YkCell.Hwaldong4.Column.Index).Value = False
                        .SetActiveCell(YkCell.Kidong1.Row.Index, YkCell.Kidong1.Column.Index)
                    End If
                Case YkCell.Hwaldong3.Row.Index
                    If .Cells(YkCell.Hwaldong3.Row.Index, YkCell.Hwaldong3.Column.Index).Value = True Then
                        .Cells(YkCell.Hwaldong1.Row.Index, YkCell.Hwaldong1.Column.Index).Value = False
                        .Cells(YkCell.Hwaldong2.Row.Index, YkCell.Hwaldong2.Column.Index).Value = False
                        .Cells(YkCell.Hwaldong4.Row.Index, YkCell.Hwaldong4.Column.Index).Value = False
                        .SetActiveCell(YkCell.Kidong1.Row.Index, YkCell.Kidong1.Column.Index)
                    End If
                Case YkCell.Hwaldong4.Row.Index
                    If .Cells(YkCell.Hwaldong4.Row.Index, YkCell.Hwaldong4.Column.Index).Value = True Then
                        .Cells(YkCell.Hwaldong1.Row.Index, YkCell.Hwaldong1.Column.Index).Value = False
                        .Cells(YkCell.Hwaldong2.Row.Index, YkCell.Hwaldong2.Column.Index).Value = False
                        .Cells(YkCell.Hwaldong3.Row.Index, YkCell.Hwaldong3.Column.Index).Value = False
                        .SetActiveCell(YkCell.Kidong1.Row.Index, YkCell.Kidong1.Column.Index)
                    End If

                ' Kidong options follow the same pattern and advance the cursor to Youngyang1.
                Case YkCell.Kidong1.Row.Index
                    If .Cells(YkCell.Kidong1.Row.Index, YkCell.Kidong1.Column.Index).Value = True Then
                        .Cells(YkCell.Kidong2.Row.Index, YkCell.Kidong2.Column.Index).Value = False
                        .Cells(YkCell.Kidong3.Row.Index, YkCell.Kidong3.Column.Index).Value = False
                        .Cells(YkCell.Kidong4.Row.Index, YkCell.Kidong4.Column.Index).Value = False
                        .SetActiveCell(YkCell.Youngyang1.Row.Index, YkCell.Youngyang1.Column.Index)
                    End If
                Case YkCell.Kidong2.Row.Index
                    If .Cells(YkCell.Kidong2.Row.Index, YkCell.Kidong2.Column.Index).Value = True Then
                        .Cells(YkCell.Kidong1.Row.Index, YkCell.Kidong1.Column.Index).Value = False
                        .Cells(YkCell.Kidong3.Row.Index, YkCell.Kidong3.Column.Index).Value = False
                        .Cells(YkCell.Kidong4.Row.Index, YkCell.Kidong4.Column.Index).Value = False
                        .SetActiveCell(YkCell.Youngyang1.Row.Index, YkCell.Youngyang1.Column.Index)
                    End If
                Case YkCell.Kidong3.Row.Index
                    If .Cells(YkCell.Kidong3.Row.Index, YkCell.Kidong3.Column.Index).Value = True Then
                        .Cells(YkCell.Kidong1.Row.Index, YkCell.Kidong1.Column.Index).Value = False
                        .Cells(YkCell.Kidong2.Row.Index, YkCell.Kidong2.Column.Index).Value = False
                        .Cells(YkCell.Kidong4.Row.Index, YkCell.Kidong4.Column.Index).Value = False
                        .SetActiveCell(YkCell.Youngyang1.Row.Index, YkCell.Youngyang1.Column.Index)
                    End If
                Case YkCell.Kidong4.Row.Index
                    If .Cells(YkCell.Kidong4.Row.Index, YkCell.Kidong4.Column.Index).Value = True Then
                        .Cells(YkCell.Kidong1.Row.Index, YkCell.Kidong1.Column.Index).Value = False
                        .Cells(YkCell.Kidong2.Row.Index, YkCell.Kidong2.Column.Index).Value = False
                        .Cells(YkCell.Kidong3.Row.Index, YkCell.Kidong3.Column.Index).Value = False
                        .SetActiveCell(YkCell.Youngyang1.Row.Index, YkCell.Youngyang1.Column.Index)
                    End If

                ' Youngyang options follow the same pattern and advance the cursor to the first
                ' Machal option.
                Case YkCell.Youngyang1.Row.Index
                    If .Cells(YkCell.Youngyang1.Row.Index, YkCell.Youngyang1.Column.Index).Value = True Then
                        .Cells(YkCell.Youngyang2.Row.Index, YkCell.Youngyang2.Column.Index).Value = False
                        .Cells(YkCell.Youngyang3.Row.Index, YkCell.Youngyang3.Column.Index).Value = False
                        .Cells(YkCell.Youngyang4.Row.Index, YkCell.Youngyang4.Column.Index).Value = False
                        .SetActiveCell(YkCell.Machal1.Row.Index, YkCell.Machal1.Column.Index)
                    End If
                Case YkCell.Youngyang2.Row.Index
                    If .Cells(YkCell.Youngyang2.Row.Index, YkCell.Youngyang2.Column.Index).Value = True Then
                        .Cells(YkCell.Youngyang1.Row.Index, YkCell.Youngyang1.Column.Index).Value = False
                        .Cells(YkCell.Youngyang3.Row.Index, YkCell.Youngyang3.Column.Index).Value = False
                        .Cells(YkCell.Youngyang4.Row.Index, YkCell.Youngyang4.Column.Index).Value = False
                        .SetActiveCell(YkCell.Machal1.Row.Index, YkCell.Machal1.Column.Index)
                    End If
                Case YkCell.Youngyang3.Row.Index
                    If .Cells(YkCell.Youngyang3.Row.Index, YkCell.Youngyang3.Column.Index).Value = True Then
                        .Cells(YkCell.Youngyang1.Row.Index, YkCell.Youngyang1.Column.Index).Value = False
                        .Cells(YkCell.Youngyang2.Row.Index, YkCell.Youngyang2.Column.Index).Value = False
                        .Cells(YkCell.Youngyang4.Row.Index, YkCell.Youngyang4.Column.Index).Value = False
                        .SetActiveCell(YkCell.Machal1.Row.Index, YkCell.Machal1.Column.Index)
                    End If
                Case YkCell.Youngyang4.Row.Index
                    If .Cells(YkCell.Youngyang4.Row.Index, YkCell.Youngyang4.Column.Index).Value = True Then
                        .Cells(YkCell.Youngyang1.Row.Index, YkCell.Youngyang1.Column.Index).Value = False
                        .Cells(YkCell.Youngyang2.Row.Index, YkCell.Youngyang2.Column.Index).Value = False
                        .Cells(YkCell.Youngyang3.Row.Index, YkCell.Youngyang3.Column.Index).Value = False
                        .SetActiveCell(YkCell.Machal1.Row.Index, YkCell.Machal1.Column.Index)
                    End If

                ' Machal has only three options, so each branch clears two cells. As the last
                ' group, it moves focus to btnSave on public_Main instead of another sheet cell,
                ' which makes this handler depend on that form and button.
                Case YkCell.Machal1.Row.Index
                    If .Cells(YkCell.Machal1.Row.Index, YkCell.Machal1.Column.Index).Value = True Then
                        .Cells(YkCell.Machal2.Row.Index, YkCell.Machal2.Column.Index).Value = False
                        .Cells(YkCell.Machal3.Row.Index, YkCell.Machal3.Column.Index).Value = False
                        public_Main.btnSave.Focus()
                    End If
                Case YkCell.Machal2.Row.Index
                    If .Cells(YkCell.Machal2.Row.Index, YkCell.Machal2.Column.Index).Value = True Then
                        .Cells(YkCell.Machal1.Row.Index, YkCell.Machal1.Column.Index).Value = False
                        .Cells(YkCell.Machal3.Row.Index, YkCell.Machal3.Column.Index).Value = False
                        public_Main.btnSave.Focus()
                    End If
                Case YkCell.Machal3.Row.Index
                    If .Cells(YkCell.Machal3.Row.Index, YkCell.Machal3.Column.Index).Value = True Then
                        .Cells(YkCell.Machal1.Row.Index, YkCell.Machal1.Column.Index).Value = False
                        .Cells(YkCell.Machal2.Row.Index, YkCell.Machal2.Column.Index).Value = False
                        public_Main.btnSave.Focus()
                    End If
            End Select
            ' The rescan walks every row from Gamgak1 to Machal3 inclusive and reads only the
            ' Gamgak1 column. All option rows must therefore lie inside that row range and share
            ' that one column; an option placed outside the range or in another column would drop
            ' out of the total without any error. Rows inside the range that are not options match
            ' no Case and add nothing.
            For i As Integer = YkCell.Gamgak1.Row.Index To YkCell.Machal3.Row.Index
                If .Cells(i, YkCell.Gamgak1.Column.Index).Value = True Then
                    ' An option's weight is its number within its group: option n adds n points.
                    ' For example, Gamgak3 + Seubki2 + Hwaldong4 + Kidong3 + Youngyang2 + Machal2
                    ' gives 3+2+4+3+2+2 = 16.
                    Select Case i
                        Case YkCell.Gamgak1.Row.Index
                            Score += 1
                        Case YkCell.Gamgak2.Row.Index
                            Score += 2
                        Case YkCell.Gamgak3.Row.Index
                            Score += 3
                        Case YkCell.Gamgak4.Row.Index
                            Score += 4
                        Case YkCell.Seubki1.Row.Index
                            Score += 1
                        Case YkCell.Seubki2.Row.Index
                            Score += 2
                        Case YkCell.Seubki3.Row.Index
                            Score += 3
                        Case YkCell.Seubki4.Row.Index
                            Score += 4
                        Case YkCell.Hwaldong1.Row.Index
                            Score += 1
                        Case YkCell.Hwaldong2.Row.Index
                            Score += 2
                        Case YkCell.Hwaldong3.Row.Index
                            Score += 3
                        Case YkCell.Hwaldong4.Row.Index
                            Score += 4
                        Case YkCell.Kidong1.Row.Index
                            Score += 1
                        Case YkCell.Kidong2.Row.Index
                            Score += 2
                        Case YkCell.Kidong3.Row.Index
                            Score += 3
                        Case YkCell.Kidong4.Row.Index
                            Score += 4
                        Case YkCell.Youngyang1.Row.Index
                            Score += 1
                        Case YkCell.Youngyang2.Row.Index
                            Score += 2
                        Case YkCell.Youngyang3.Row.Index
                            Score += 3
                        Case YkCell.Youngyang4.Row.Index
                            Score += 4
                        ' Machal tops out at 3 points, which is why the overall maximum is 23 and
                        ' not 24.
                        Case YkCell.Machal1.Row.Index
                            Score += 1
                        Case YkCell.Machal2.Row.Index
                            Score += 2
                        Case YkCell.Machal3.Row.Index
                            Score += 3
                    End Select
                End If
            Next
            ' The raw total is written to the TotalScore cell even when it is 0, so the cell
            ' always mirrors the current checks. Only the label below treats 0 specially.
            .Cells(YkCell.TotalScore.Row.Index, YkCell.TotalScore.Column.Index).Value = Score
            ' If Score converts the Integer to Boolean, so any nonzero total goes into the banding
            ' and 0 (nothing checked) clears the label. A partly filled sheet is banded on the
            ' checks made so far: Gamgak4 alone gives 4, which falls in the lowest band.
            If Score Then
                ' The bands run from high score to low: 19–23 is no risk, 15–18 low risk, 13–14
                ' moderate, 10–12 high and 9 or less highest, so a higher score means lower risk.
                ' The ranges meet without gaps. A total above 23 would match no band and leave the
                ' previous label text in place.
                If Score <= 23 And Score >= 19 Then
                    public_Main.lblScoreAll.Text = "위험없음(" & Score & ")"
                ElseIf Score <= 18 And Score >= 15 Then
                    public_Main.lblScoreAll.Text = "저위험군(" & Score & ")"
                ElseIf Score <= 14 And Score >= 13 Then
                    ' vbLf splits this label over two lines in lblScoreAll.
                    public_Main.lblScoreAll.Text = "중정도" & vbLf & "위험군(" & Score & ")"
                ElseIf Score <= 12 And Score >= 10 Then
                    public_Main.lblScoreAll.Text = "고위험군(" & Score & ")"
                ElseIf Score <= 9 Then
                    ' This band has no lower bound, so every total from 1 to 9 lands here.
                    public_Main.lblScoreAll.Text = "최고위험군(" & Score & ")"
                End If
            Else
                ' Setting the label to an empty string hides the band when nothing is checked,
                ' while TotalScore still shows 0.
                public_Main.lblScoreAll.Text = ""
            End If
        End With
    End Sub
End Class
