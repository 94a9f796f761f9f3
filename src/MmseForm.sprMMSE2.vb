Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports FarPoint.Win.Spread.CellType
Imports DevExpress.Utils.Menu

Partial Public Class MmseForm
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' This runs for every button click on the sprMMSE2 sheet, not only on answer cells. After
    ''' the click is applied to its question, the whole score is recomputed, stored and shown
    ''' again. A click whose row or column matches no question falls through the Case Else
    ''' branches unchanged but is still re-scored.
    ''' </summary>
    Friend Sub sprMMSE2_ButtonClicked(sender As Object, e As EditorNotifyEventArgs) Handles sprMMSE2.ButtonClicked
        ' Row cursor for the scoring loop below. The click dispatch does not use it; it reads the
        ' clicked position straight from e.Row and e.Column.
        Dim iRow As Integer
        ' Holds the running score. As a local it starts at 0 on each call.
        Dim i As Integer

        ' Only the first sheet is read and written, for both the answer cells and the total.
        With sprMMSE2.Sheets(0)
            ' Dispatch matches the row of each question's 0 cell, then the column. The other
            ' cells of the question are reached through their own Row.Index, so all cells of
            ' one question must share one row. Each question also needs a row of its own,
            ' because Select Case acts only on the first Case that matches.
            Select Case e.Row
                ' Each Case value is read from an MMSE2Cell member at run time instead of being
                ' written as a literal, so the dispatch follows whatever row index that member
                ' reports when the click arrives.
                Case MMSE2Cell.MemoryRegA0.Row.Index
                    ' The inner Select compares only the column, because the outer Case has
                    ' already fixed the row to the first registration question.
                    Select Case e.Column
                        ' Click on the no-point cell of the first registration question. Every
                        ' read and write in this branch goes through the MemoryRegA0 row index.
                        Case MMSE2Cell.MemoryRegA0.Column.Index
                            ' In a two-choice question the partner cell is always set to the
                            ' opposite of the clicked cell's current value. After any click on
                            ' the pair, exactly one of the two cells is True. The scoring loop
                            ' gives the point only for the 1 cell, so the 0 cell is the
                            ' no-point answer.
                            If .Cells(MMSE2Cell.MemoryRegA0.Row.Index, MMSE2Cell.MemoryRegA0.Column.Index).Value = False Then
                                ' Worked case: A0 reads False, so A1 is set True. The loop then
                                ' adds 1 for this row, even though the clicked cell was the
                                ' no-point one.
                                .Cells(MMSE2Cell.MemoryRegA0.Row.Index, MMSE2Cell.MemoryRegA1.Column.Index).Value = True
                            Else
                                ' Worked case: A0 reads True, so A1 is set False and this row adds
                                ' 0 to the total.
                                .Cells(MMSE2Cell.MemoryRegA0.Row.Index, MMSE2Cell.MemoryRegA1.Column.Index).Value = False
                            End If
                            ' Focus moves to the 0 cell of the next question in form order.
                            ' Adding or reordering questions means repointing both
                            ' SetActiveCell calls of the question before it.
                            .SetActiveCell(MMSE2Cell.MemoryRegB0.Row.Index, MMSE2Cell.MemoryRegB0.Column.Index)
                        ' Same pairing rule from the 1-cell side: the 0 cell takes the
                        ' opposite of the clicked cell's value.
                        Case MMSE2Cell.MemoryRegA1.Column.Index
                            ' Here the pair is tested from the point cell, and the only write goes
                            ' to A0. The value the loop reads for this row is A1's own, which this
                            ' branch does not change.
                            If .Cells(MMSE2Cell.MemoryRegA1.Row.Index, MMSE2Cell.MemoryRegA1.Column.Index).Value = False Then
                                ' Worked case: A1 reads False, so A0 becomes True, and the row
                                ' still adds 0.
                                .Cells(MMSE2Cell.MemoryRegA1.Row.Index, MMSE2Cell.MemoryRegA0.Column.Index).Value = True
                            Else
                                ' Worked case: A1 reads True, so A0 is cleared and the row adds 1
                                ' through A1.
                                .Cells(MMSE2Cell.MemoryRegA1.Row.Index, MMSE2Cell.MemoryRegA0.Column.Index).Value = False
                            End If
                            ' Same target as the A0 branch, so the second registration question
                            ' gets focus whichever cell of the pair was clicked.
                            .SetActiveCell(MMSE2Cell.MemoryRegB0.Row.Index, MMSE2Cell.MemoryRegB0.Column.Index)
                        ' Other columns on this row make no write and no focus change.
                        Case Else
                    End Select
                ' Second registration question. The loop scores it by the generic rule through the
                ' MemoryRegA1 column, so MemoryRegB1 has to sit in that column for its point to
                ' count.
                Case MMSE2Cell.MemoryRegB0.Row.Index
                    Select Case e.Column
                        Case MMSE2Cell.MemoryRegB0.Column.Index
                            ' Tested on B0: False leads to B1 True, which is one point. True leads
                            ' to B1 False, which is no point.
                            If .Cells(MMSE2Cell.MemoryRegB0.Row.Index, MMSE2Cell.MemoryRegB0.Column.Index).Value = False Then
                                .Cells(MMSE2Cell.MemoryRegB0.Row.Index, MMSE2Cell.MemoryRegB1.Column.Index).Value = True
                            Else
                                .Cells(MMSE2Cell.MemoryRegB0.Row.Index, MMSE2Cell.MemoryRegB1.Column.Index).Value = False
                            End If
                            ' Registration focus runs A0, B0, C0 before leaving the section.
                            .SetActiveCell(MMSE2Cell.MemoryRegC0.Row.Index, MMSE2Cell.MemoryRegC0.Column.Index)
                        Case MMSE2Cell.MemoryRegB1.Column.Index
                            ' Tested on B1: False sets B0 True, and True clears B0. In both cases
                            ' B1's own value decides the point.
                            If .Cells(MMSE2Cell.MemoryRegB1.Row.Index, MMSE2Cell.MemoryRegB1.Column.Index).Value = False Then
                                .Cells(MMSE2Cell.MemoryRegB1.Row.Index, MMSE2Cell.MemoryRegB0.Column.Index).Value = True
                            Else
                                .Cells(MMSE2Cell.MemoryRegB1.Row.Index, MMSE2Cell.MemoryRegB0.Column.Index).Value = False
                            End If
                            ' Matches the B0 branch's target, so both answers advance to
                            ' MemoryRegC0.
                            .SetActiveCell(MMSE2Cell.MemoryRegC0.Row.Index, MMSE2Cell.MemoryRegC0.Column.Index)
                        Case Else
                    End Select
                ' Third and last registration question. It uses the same one-column scoring rule
                ' as the two before it.
                Case MMSE2Cell.MemoryRegC0.Row.Index
                    Select Case e.Column
                        Case MMSE2Cell.MemoryRegC0.Column.Index
                            ' Example: C0 reads True, so C1 becomes False and the row adds
                            ' nothing.
                            If .Cells(MMSE2Cell.MemoryRegC0.Row.Index, MMSE2Cell.MemoryRegC0.Column.Index).Value = False Then
                                .Cells(MMSE2Cell.MemoryRegC0.Row.Index, MMSE2Cell.MemoryRegC1.Column.Index).Value = True
                            Else
                                .Cells(MMSE2Cell.MemoryRegC0.Row.Index, MMSE2Cell.MemoryRegC1.Column.Index).Value = False
                            End If
                            ' The last memory-registration answer hands focus to the first
                            ' time question, so the sections are visited in the same
                            ' top-to-bottom order the loop scores them.
                            .SetActiveCell(MMSE2Cell.TimeintelA0.Row.Index, MMSE2Cell.TimeintelA0.Column.Index)
                        Case MMSE2Cell.MemoryRegC1.Column.Index
                            ' Example: C1 reads True, so C0 is cleared and the row adds 1.
                            If .Cells(MMSE2Cell.MemoryRegC1.Row.Index, MMSE2Cell.MemoryRegC1.Column.Index).Value = False Then
                                .Cells(MMSE2Cell.MemoryRegC1.Row.Index, MMSE2Cell.MemoryRegC0.Column.Index).Value = True
                            Else
                                .Cells(MMSE2Cell.MemoryRegC1.Row.Index, MMSE2Cell.MemoryRegC0.Column.Index).Value = False
                            End If
                            ' Both cells of this pair leave the registration section for
                            ' TimeintelA0.
                            .SetActiveCell(MMSE2Cell.TimeintelA0.Row.Index, MMSE2Cell.TimeintelA0.Column.Index)
                        Case Else
                    End Select
                ' First of five time questions, A through E, each a pair worth one point. The
                ' cells are written here through TimeintelA1's column index but read in the loop
                ' through MemoryRegA1's, so both indexes must name the same column.
                Case MMSE2Cell.TimeintelA0.Row.Index
                    Select Case e.Column
                        Case MMSE2Cell.TimeintelA0.Column.Index
                            ' Same two-way rule as the registration pairs: A1 takes the opposite
                            ' of A0's current value.
                            If .Cells(MMSE2Cell.TimeintelA0.Row.Index, MMSE2Cell.TimeintelA0.Column.Index).Value = False Then
                                .Cells(MMSE2Cell.TimeintelA0.Row.Index, MMSE2Cell.TimeintelA1.Column.Index).Value = True
                            Else
                                .Cells(MMSE2Cell.TimeintelA0.Row.Index, MMSE2Cell.TimeintelA1.Column.Index).Value = False
                            End If
                            ' The time focus chain starts here and runs A0, B0, C0, D0, E0.
                            .SetActiveCell(MMSE2Cell.TimeintelB0.Row.Index, MMSE2Cell.TimeintelB0.Column.Index)
                        Case MMSE2Cell.TimeintelA1.Column.Index
                            ' From the point cell: A1 False sets A0 True, and A1 True clears A0.
                            If .Cells(MMSE2Cell.TimeintelA1.Row.Index, MMSE2Cell.TimeintelA1.Column.Index).Value = False Then
                                .Cells(MMSE2Cell.TimeintelA1.Row.Index, MMSE2Cell.TimeintelA0.Column.Index).Value = True
                            Else
                                .Cells(MMSE2Cell.TimeintelA1.Row.Index, MMSE2Cell.TimeintelA0.Column.Index).Value = False
                            End If
                            ' Advances to TimeintelB0, matching the A0 branch.
                            .SetActiveCell(MMSE2Cell.TimeintelB0.Row.Index, MMSE2Cell.TimeintelB0.Column.Index)
                        Case Else
                    End Select
                ' Second time question, one point through the MemoryRegA1 column in the loop.
                Case MMSE2Cell.TimeintelB0.Row.Index
                    Select Case e.Column
                        Case MMSE2Cell.TimeintelB0.Column.Index
                            ' Example: B0 reads False, so B1 is set True and the time section
                            ' gains 1.
                            If .Cells(MMSE2Cell.TimeintelB0.Row.Index, MMSE2Cell.TimeintelB0.Column.Index).Value = False Then
                                .Cells(MMSE2Cell.TimeintelB0.Row.Index, MMSE2Cell.TimeintelB1.Column.Index).Value = True
                            Else
                                .Cells(MMSE2Cell.TimeintelB0.Row.Index, MMSE2Cell.TimeintelB1.Column.Index).Value = False
                            End If
                            ' Focus moves on to TimeintelC0.
                            .SetActiveCell(MMSE2Cell.TimeintelC0.Row.Index, MMSE2Cell.TimeintelC0.Column.Index)
                        Case MMSE2Cell.TimeintelB1.Column.Index
                            ' Example: B1 reads True, so B0 is cleared and the row adds 1.
                            If .Cells(MMSE2Cell.TimeintelB1.Row.Index, MMSE2Cell.TimeintelB1.Column.Index).Value = False Then
                                .Cells(MMSE2Cell.TimeintelB1.Row.Index, MMSE2Cell.TimeintelB0.Column.Index).Value = True
                            Else
                                .Cells(MMSE2Cell.TimeintelB1.Row.Index, MMSE2Cell.TimeintelB0.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSE2Cell.TimeintelC0.Row.Index, MMSE2Cell.TimeintelC0.Column.Index)
                        Case Else
                    End Select
                ' Third time question, one point through the generic rule.
                Case MMSE2Cell.TimeintelC0.Row.Index
                    Select Case e.Column
                        Case MMSE2Cell.TimeintelC0.Column.Index
                            ' C0 False sets C1 True, and C0 True clears C1.
                            If .Cells(MMSE2Cell.TimeintelC0.Row.Index, MMSE2Cell.TimeintelC0.Column.Index).Value = False Then
                                .Cells(MMSE2Cell.TimeintelC0.Row.Index, MMSE2Cell.TimeintelC1.Column.Index).Value = True
                            Else
                                .Cells(MMSE2Cell.TimeintelC0.Row.Index, MMSE2Cell.TimeintelC1.Column.Index).Value = False
                            End If
                            ' Focus moves on to TimeintelD0.
                            .SetActiveCell(MMSE2Cell.TimeintelD0.Row.Index, MMSE2Cell.TimeintelD0.Column.Index)
                        Case MMSE2Cell.TimeintelC1.Column.Index
                            ' C1 False sets C0 True, and C1 True clears C0.
                            If .Cells(MMSE2Cell.TimeintelC1.Row.Index, MMSE2Cell.TimeintelC1.Column.Index).Value = False Then
                                .Cells(MMSE2Cell.TimeintelC1.Row.Index, MMSE2Cell.TimeintelC0.Column.Index).Value = True
                            Else
                                .Cells(MMSE2Cell.TimeintelC1.Row.Index, MMSE2Cell.TimeintelC0.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSE2Cell.TimeintelD0.Row.Index, MMSE2Cell.TimeintelD0.Column.Index)
                        Case Else
                    End Select
                ' Fourth time question, one point through the generic rule.
                Case MMSE2Cell.TimeintelD0.Row.Index
                    Select Case e.Column
                        Case MMSE2Cell.TimeintelD0.Column.Index
                            ' D0 False sets D1 True, and D0 True clears D1.
                            If .Cells(MMSE2Cell.TimeintelD0.Row.Index, MMSE2Cell.TimeintelD0.Column.Index).Value = False Then
                                .Cells(MMSE2Cell.TimeintelD0.Row.Index, MMSE2Cell.TimeintelD1.Column.Index).Value = True
                            Else
                                .Cells(MMSE2Cell.TimeintelD0.Row.Index, MMSE2Cell.TimeintelD1.Column.Index).Value = False
                            End If
                            ' Focus moves on to TimeintelE0.
                            .SetActiveCell(MMSE2Cell.TimeintelE0.Row.Index, MMSE2Cell.TimeintelE0.Column.Index)
                        Case MMSE2Cell.TimeintelD1.Column.Index
                            ' D1 False sets D0 True, and D1 True clears D0.
                            If .Cells(MMSE2Cell.TimeintelD1.Row.Index, MMSE2Cell.TimeintelD1.Column.Index).Value = False Then
                                .Cells(MMSE2Cell.TimeintelD1.Row.Index, MMSE2Cell.TimeintelD0.Column.Index).Value = True
                            Else
                                .Cells(MMSE2Cell.TimeintelD1.Row.Index, MMSE2Cell.TimeintelD0.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSE2Cell.TimeintelE0.Row.Index, MMSE2Cell.TimeintelE0.Column.Index)
                        Case Else
                    End Select
                ' Fifth and last time question. Its answers lead out of the section.
                Case MMSE2Cell.TimeintelE0.Row.Index
                    Select Case e.Column
                        Case MMSE2Cell.TimeintelE0.Column.Index
                            ' E0 False sets E1 True, and E0 True clears E1.
                            If .Cells(MMSE2Cell.TimeintelE0.Row.Index, MMSE2Cell.TimeintelE0.Column.Index).Value = False Then
                                .Cells(MMSE2Cell.TimeintelE0.Row.Index, MMSE2Cell.TimeintelE1.Column.Index).Value = True
                            Else
                                .Cells(MMSE2Cell.TimeintelE0.Row.Index, MMSE2Cell.TimeintelE1.Column.Index).Value = False
                            End If
                            ' Leaving the time section, focus goes to the first place question,
                            ' PlaceintelA0.
                            .SetActiveCell(MMSE2Cell.PlaceintelA0.Row.Index, MMSE2Cell.PlaceintelA0.Column.Index)
                        Case MMSE2Cell.TimeintelE1.Column.Index
                            If .Cells(MMSE2Cell.TimeintelE1.Row.Index, MMSE2Cell.TimeintelE1.Column.Index).Value = False Then
                                .Cells(MMSE2Cell.TimeintelE1.Row.Index, MMSE2Cell.TimeintelE0.Column.Index).Value = True
                            Else
                                .Cells(MMSE2Cell.TimeintelE1.Row.Index, MMSE2Cell.TimeintelE0.Column.Index).Value = False
                            End If
                            ' Same exit target as the E0 branch.
                            .SetActiveCell(MMSE2Cell.PlaceintelA0.Row.Index, MMSE2Cell.PlaceintelA0.Column.Index)
                        Case Else
                    End Select
                ' First of five place questions, A through E. Each is a pair worth one point, read
                ' through the MemoryRegA1 column in the loop.
                Case MMSE2Cell.PlaceintelA0.Row.Index
                    Select Case e.Column
                        Case MMSE2Cell.PlaceintelA0.Column.Index
                            ' A0 False sets A1 True, and A0 True clears A1.
                            If .Cells(MMSE2Cell.PlaceintelA0.Row.Index, MMSE2Cell.PlaceintelA0.Column.Index).Value = False Then
                                .Cells(MMSE2Cell.PlaceintelA0.Row.Index, MMSE2Cell.PlaceintelA1.Column.Index).Value = True
                            Else
                                .Cells(MMSE2Cell.PlaceintelA0.Row.Index, MMSE2Cell.PlaceintelA1.Column.Index).Value = False
                            End If
                            ' The place focus chain runs A0, B0, C0, D0, E0.
                            .SetActiveCell(MMSE2Cell.PlaceintelB0.Row.Index, MMSE2Cell.PlaceintelB0.Column.Index)
                        Case MMSE2Cell.PlaceintelA1.Column.Index
                            ' A1 False sets A0 True, and A1 True clears A0.
                            If .Cells(MMSE2Cell.PlaceintelA1.Row.Index, MMSE2Cell.PlaceintelA1.Column.Index).Value = False Then
                                .Cells(MMSE2Cell.PlaceintelA1.Row.Index, MMSE2Cell.PlaceintelA0.Column.Index).Value = True
                            Else
                                .Cells(MMSE2Cell.PlaceintelA1.Row.Index, MMSE2Cell.PlaceintelA0.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSE2Cell.PlaceintelB0.Row.Index, MMSE2Cell.PlaceintelB0.Column.Index)
                        Case Else
                    End Select
                ' Second place question, one point through the generic rule.
                Case MMSE2Cell.PlaceintelB0.Row.Index
                    Select Case e.Column
                        Case MMSE2Cell.PlaceintelB0.Column.Index
                            ' Example: B0 reads True, so B1 is set False and the row adds 0.
                            If .Cells(MMSE2Cell.PlaceintelB0.Row.Index, MMSE2Cell.PlaceintelB0.Column.Index).Value = False Then
                                .Cells(MMSE2Cell.PlaceintelB0.Row.Index, MMSE2Cell.PlaceintelB1.Column.Index).Value = True
                            Else
                                .Cells(MMSE2Cell.PlaceintelB0.Row.Index, MMSE2Cell.PlaceintelB1.Column.Index).Value = False
                            End If
                            ' Focus moves on to PlaceintelC0.
                            .SetActiveCell(MMSE2Cell.PlaceintelC0.Row.Index, MMSE2Cell.PlaceintelC0.Column.Index)
                        Case MMSE2Cell.PlaceintelB1.Column.Index
                            If .Cells(MMSE2Cell.PlaceintelB1.Row.Index, MMSE2Cell.PlaceintelB1.Column.Index).Value = False Then
                                .Cells(MMSE2Cell.PlaceintelB1.Row.Index, MMSE2Cell.PlaceintelB0.Column.Index).Value = True
                            Else
                                .Cells(MMSE2Cell.PlaceintelB1.Row.Index, MMSE2Cell.PlaceintelB0.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSE2Cell.PlaceintelC0.Row.Index, MMSE2Cell.PlaceintelC0.Column.Index)
                        Case Else
                    End Select
                ' Third place question, one point through the generic rule.
                Case MMSE2Cell.PlaceintelC0.Row.Index
                    Select Case e.Column
                        Case MMSE2Cell.PlaceintelC0.Column.Index
                            If .Cells(MMSE2Cell.PlaceintelC0.Row.Index, MMSE2Cell.PlaceintelC0.Column.Index).Value = False Then
                                .Cells(MMSE2Cell.PlaceintelC0.Row.Index, MMSE2Cell.PlaceintelC1.Column.Index).Value = True
                            Else
                                .Cells(MMSE2Cell.PlaceintelC0.Row.Index, MMSE2Cell.PlaceintelC1.Column.Index).Value = False
                            End If
                            ' Focus moves on to PlaceintelD0.
                            .SetActiveCell(MMSE2Cell.PlaceintelD0.Row.Index, MMSE2Cell.PlaceintelD0.Column.Index)
                        Case MMSE2Cell.PlaceintelC1.Column.Index
                            If .Cells(MMSE2Cell.PlaceintelC1.Row.Index, MMSE2Cell.PlaceintelC1.Column.Index).Value = False Then
                                .Cells(MMSE2Cell.PlaceintelC1.Row.Index, MMSE2Cell.PlaceintelC0.Column.Index).Value = True
                            Else
                                .Cells(MMSE2Cell.PlaceintelC1.Row.Index, MMSE2Cell.PlaceintelC0.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSE2Cell.PlaceintelD0.Row.Index, MMSE2Cell.PlaceintelD0.Column.Index)
                        Case Else
                    End Select
                ' Fourth place question, one point through the generic rule.
                Case MMSE2Cell.PlaceintelD0.Row.Index
                    Select Case e.Column
                        Case MMSE2Cell.PlaceintelD0.Column.Index
                            If .Cells(MMSE2Cell.PlaceintelD0.Row.Index, MMSE2Cell.PlaceintelD0.Column.Index).Value = False Then
                                .Cells(MMSE2Cell.PlaceintelD0.Row.Index, MMSE2Cell.PlaceintelD1.Column.Index).Value = True
                            Else
                                .Cells(MMSE2Cell.PlaceintelD0.Row.Index, MMSE2Cell.PlaceintelD1.Column.Index).Value = False
                            End If
                            ' Focus moves on to PlaceintelE0.
                            .SetActiveCell(MMSE2Cell.PlaceintelE0.Row.Index, MMSE2Cell.PlaceintelE0.Column.Index)
                        Case MMSE2Cell.PlaceintelD1.Column.Index
                            If .Cells(MMSE2Cell.PlaceintelD1.Row.Index, MMSE2Cell.PlaceintelD1.Column.Index).Value = False Then
                                .Cells(MMSE2Cell.PlaceintelD1.Row.Index, MMSE2Cell.PlaceintelD0.Column.Index).Value = True
                            Else
                                .Cells(MMSE2Cell.PlaceintelD1.Row.Index, MMSE2Cell.PlaceintelD0.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSE2Cell.PlaceintelE0.Row.Index, MMSE2Cell.PlaceintelE0.Column.Index)
                        Case Else
                    End Select
                ' Fifth and last place question. Its answers lead to the MemoryFB section.
                Case MMSE2Cell.PlaceintelE0.Row.Index
                    Select Case e.Column
                        Case MMSE2Cell.PlaceintelE0.Column.Index
                            If .Cells(MMSE2Cell.PlaceintelE0.Row.Index, MMSE2Cell.PlaceintelE0.Column.Index).Value = False Then
                                .Cells(MMSE2Cell.PlaceintelE0.Row.Index, MMSE2Cell.PlaceintelE1.Column.Index).Value = True
                            Else
                                .Cells(MMSE2Cell.PlaceintelE0.Row.Index, MMSE2Cell.PlaceintelE1.Column.Index).Value = False
                            End If
                            ' Leaving the place section, focus goes to MemoryFBA0.
                            .SetActiveCell(MMSE2Cell.MemoryFBA0.Row.Index, MMSE2Cell.MemoryFBA0.Column.Index)
                        Case MMSE2Cell.PlaceintelE1.Column.Index
                            If .Cells(MMSE2Cell.PlaceintelE1.Row.Index, MMSE2Cell.PlaceintelE1.Column.Index).Value = False Then
                                .Cells(MMSE2Cell.PlaceintelE1.Row.Index, MMSE2Cell.PlaceintelE0.Column.Index).Value = True
                            Else
                                .Cells(MMSE2Cell.PlaceintelE1.Row.Index, MMSE2Cell.PlaceintelE0.Column.Index).Value = False
                            End If
                            ' Same exit target as the E0 branch.
                            .SetActiveCell(MMSE2Cell.MemoryFBA0.Row.Index, MMSE2Cell.MemoryFBA0.Column.Index)
                        Case Else
                    End Select
                ' First of three MemoryFB questions, A to C. Each is a pair scored one point by
                ' the generic rule.
                Case MMSE2Cell.MemoryFBA0.Row.Index
                    Select Case e.Column
                        Case MMSE2Cell.MemoryFBA0.Column.Index
                            ' A0 False sets A1 True, and A0 True clears A1.
                            If .Cells(MMSE2Cell.MemoryFBA0.Row.Index, MMSE2Cell.MemoryFBA0.Column.Index).Value = False Then
                                .Cells(MMSE2Cell.MemoryFBA0.Row.Index, MMSE2Cell.MemoryFBA1.Column.Index).Value = True
                            Else
                                .Cells(MMSE2Cell.MemoryFBA0.Row.Index, MMSE2Cell.MemoryFBA1.Column.Index).Value = False
                            End If
                            ' The MemoryFB focus chain runs A0, B0, C0.
                            .SetActiveCell(MMSE2Cell.MemoryFBB0.Row.Index, MMSE2Cell.MemoryFBB0.Column.Index)
                        Case MMSE2Cell.MemoryFBA1.Column.Index
                            If .Cells(MMSE2Cell.MemoryFBA1.Row.Index, MMSE2Cell.MemoryFBA1.Column.Index).Value = False Then
                                .Cells(MMSE2Cell.MemoryFBA1.Row.Index, MMSE2Cell.MemoryFBA0.Column.Index).Value = True
                            Else
                                .Cells(MMSE2Cell.MemoryFBA1.Row.Index, MMSE2Cell.MemoryFBA0.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSE2Cell.MemoryFBB0.Row.Index, MMSE2Cell.MemoryFBB0.Column.Index)
                        Case Else
                    End Select
                ' Second MemoryFB question, one point through the MemoryRegA1 column.
                Case MMSE2Cell.MemoryFBB0.Row.Index
                    Select Case e.Column
                        Case MMSE2Cell.MemoryFBB0.Column.Index
                            If .Cells(MMSE2Cell.MemoryFBB0.Row.Index, MMSE2Cell.MemoryFBB0.Column.Index).Value = False Then
                                .Cells(MMSE2Cell.MemoryFBB0.Row.Index, MMSE2Cell.MemoryFBB1.Column.Index).Value = True
                            Else
                                .Cells(MMSE2Cell.MemoryFBB0.Row.Index, MMSE2Cell.MemoryFBB1.Column.Index).Value = False
                            End If
                            ' Focus moves on to MemoryFBC0.
                            .SetActiveCell(MMSE2Cell.MemoryFBC0.Row.Index, MMSE2Cell.MemoryFBC0.Column.Index)
                        Case MMSE2Cell.MemoryFBB1.Column.Index
                            If .Cells(MMSE2Cell.MemoryFBB1.Row.Index, MMSE2Cell.MemoryFBB1.Column.Index).Value = False Then
                                .Cells(MMSE2Cell.MemoryFBB1.Row.Index, MMSE2Cell.MemoryFBB0.Column.Index).Value = True
                            Else
                                .Cells(MMSE2Cell.MemoryFBB1.Row.Index, MMSE2Cell.MemoryFBB0.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSE2Cell.MemoryFBC0.Row.Index, MMSE2Cell.MemoryFBC0.Column.Index)
                        Case Else
                    End Select
                ' Third and last MemoryFB question. Its answers lead to the Calc section.
                Case MMSE2Cell.MemoryFBC0.Row.Index
                    Select Case e.Column
                        Case MMSE2Cell.MemoryFBC0.Column.Index
                            If .Cells(MMSE2Cell.MemoryFBC0.Row.Index, MMSE2Cell.MemoryFBC0.Column.Index).Value = False Then
                                .Cells(MMSE2Cell.MemoryFBC0.Row.Index, MMSE2Cell.MemoryFBC1.Column.Index).Value = True
                            Else
                                .Cells(MMSE2Cell.MemoryFBC0.Row.Index, MMSE2Cell.MemoryFBC1.Column.Index).Value = False
                            End If
                            ' Leaving the MemoryFB section, focus goes to CalcA0.
                            .SetActiveCell(MMSE2Cell.CalcA0.Row.Index, MMSE2Cell.CalcA0.Column.Index)
                        Case MMSE2Cell.MemoryFBC1.Column.Index
                            If .Cells(MMSE2Cell.MemoryFBC1.Row.Index, MMSE2Cell.MemoryFBC1.Column.Index).Value = False Then
                                .Cells(MMSE2Cell.MemoryFBC1.Row.Index, MMSE2Cell.MemoryFBC0.Column.Index).Value = True
                            Else
                                .Cells(MMSE2Cell.MemoryFBC1.Row.Index, MMSE2Cell.MemoryFBC0.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSE2Cell.CalcA0.Row.Index, MMSE2Cell.CalcA0.Column.Index)
                        Case Else
                    End Select
                ' First of five Calc questions, A to E. Each is a pair worth one point, so these
                ' five rows together add 0 to 5 in the loop.
                Case MMSE2Cell.CalcA0.Row.Index
                    Select Case e.Column
                        Case MMSE2Cell.CalcA0.Column.Index
                            ' A0 False sets A1 True, and A0 True clears A1.
                            If .Cells(MMSE2Cell.CalcA0.Row.Index, MMSE2Cell.CalcA0.Column.Index).Value = False Then
                                .Cells(MMSE2Cell.CalcA0.Row.Index, MMSE2Cell.CalcA1.Column.Index).Value = True
                            Else
                                .Cells(MMSE2Cell.CalcA0.Row.Index, MMSE2Cell.CalcA1.Column.Index).Value = False
                            End If
                            ' The Calc focus chain runs A0, B0, C0, D0, E0.
                            .SetActiveCell(MMSE2Cell.CalcB0.Row.Index, MMSE2Cell.CalcB0.Column.Index)
                        Case MMSE2Cell.CalcA1.Column.Index
                            If .Cells(MMSE2Cell.CalcA1.Row.Index, MMSE2Cell.CalcA1.Column.Index).Value = False Then
                                .Cells(MMSE2Cell.CalcA1.Row.Index, MMSE2Cell.CalcA0.Column.Index).Value = True
                            Else
                                .Cells(MMSE2Cell.CalcA1.Row.Index, MMSE2Cell.CalcA0.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSE2Cell.CalcB0.Row.Index, MMSE2Cell.CalcB0.Column.Index)
                        Case Else
                    End Select
                ' Second Calc question, one point through the generic rule.
                Case MMSE2Cell.CalcB0.Row.Index
                    Select Case e.Column
                        Case MMSE2Cell.CalcB0.Column.Index
                            If .Cells(MMSE2Cell.CalcB0.Row.Index, MMSE2Cell.CalcB0.Column.Index).Value = False Then
                                .Cells(MMSE2Cell.CalcB0.Row.Index, MMSE2Cell.CalcB1.Column.Index).Value = True
                            Else
                                .Cells(MMSE2Cell.CalcB0.Row.Index, MMSE2Cell.CalcB1.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSE2Cell.CalcC0.Row.Index, MMSE2Cell.CalcC0.Column.Index)
                        Case MMSE2Cell.CalcB1.Column.Index
                            If .Cells(MMSE2Cell.CalcB1.Row.Index, MMSE2Cell.CalcB1.Column.Index).Value = False Then
                                .Cells(MMSE2Cell.CalcB1.Row.Index, MMSE2Cell.CalcB0.Column.Index).Value = True
                            Else
                                .Cells(MMSE2Cell.CalcB1.Row.Index, MMSE2Cell.CalcB0.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSE2Cell.CalcC0.Row.Index, MMSE2Cell.CalcC0.Column.Index)
                        Case Else
                    End Select
                ' Third Calc question, one point through the generic rule.
                Case MMSE2Cell.CalcC0.Row.Index
                    Select Case e.Column
                        Case MMSE2Cell.CalcC0.Column.Index
                            If .Cells(MMSE2Cell.CalcC0.Row.Index, MMSE2Cell.CalcC0.Column.Index).Value = False Then
                                .Cells(MMSE2Cell.CalcC0.Row.Index, MMSE2Cell.CalcC1.Column.Index).Value = True
                            Else
                                .Cells(MMSE2Cell.CalcC0.Row.Index, MMSE2Cell.CalcC1.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSE2Cell.CalcD0.Row.Index, MMSE2Cell.CalcD0.Column.Index)
                        Case MMSE2Cell.CalcC1.Column.Index
                            If .Cells(MMSE2Cell.CalcC1.Row.Index, MMSE2Cell.CalcC1.Column.Index).Value = False Then
                                .Cells(MMSE2Cell.CalcC1.Row.Index, MMSE2Cell.CalcC0.Column.Index).Value = True
                            Else
                                .Cells(MMSE2Cell.CalcC1.Row.Index, MMSE2Cell.CalcC0.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSE2Cell.CalcD0.Row.Index, MMSE2Cell.CalcD0.Column.Index)
                        Case Else
                    End Select
                ' Fourth Calc question, one point through the generic rule.
                Case MMSE2Cell.CalcD0.Row.Index
                    Select Case e.Column
                        Case MMSE2Cell.CalcD0.Column.Index
                            If .Cells(MMSE2Cell.CalcD0.Row.Index, MMSE2Cell.CalcD0.Column.Index).Value = False Then
                                .Cells(MMSE2Cell.CalcD0.Row.Index, MMSE2Cell.CalcD1.Column.Index).Value = True
                            Else
                                .Cells(MMSE2Cell.CalcD0.Row.Index, MMSE2Cell.CalcD1.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSE2Cell.CalcE0.Row.Index, MMSE2Cell.CalcE0.Column.Index)
                        Case MMSE2Cell.CalcD1.Column.Index
                            If .Cells(MMSE2Cell.CalcD1.Row.Index, MMSE2Cell.CalcD1.Column.Index).Value = False Then
                                .Cells(MMSE2Cell.CalcD1.Row.Index, MMSE2Cell.CalcD0.Column.Index).Value = True
                            Else
                                .Cells(MMSE2Cell.CalcD1.Row.Index, MMSE2Cell.CalcD0.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSE2Cell.CalcE0.Row.Index, MMSE2Cell.CalcE0.Column.Index)
                        Case Else
                    End Select
                ' Fifth and last Calc question. Its answers lead to the first language row.
                Case MMSE2Cell.CalcE0.Row.Index
                    Select Case e.Column
                        Case MMSE2Cell.CalcE0.Column.Index
                            If .Cells(MMSE2Cell.CalcE0.Row.Index, MMSE2Cell.CalcE0.Column.Index).Value = False Then
                                .Cells(MMSE2Cell.CalcE0.Row.Index, MMSE2Cell.CalcE1.Column.Index).Value = True
                            Else
                                .Cells(MMSE2Cell.CalcE0.Row.Index, MMSE2Cell.CalcE1.Column.Index).Value = False
                            End If
                            ' Leaving the Calc section, focus goes to LanguageA0, the first
                            ' multi-choice row.
                            .SetActiveCell(MMSE2Cell.LanguageA0.Row.Index, MMSE2Cell.LanguageA0.Column.Index)
                        Case MMSE2Cell.CalcE1.Column.Index
                            If .Cells(MMSE2Cell.CalcE1.Row.Index, MMSE2Cell.CalcE1.Column.Index).Value = False Then
                                .Cells(MMSE2Cell.CalcE1.Row.Index, MMSE2Cell.CalcE0.Column.Index).Value = True
                            Else
                                .Cells(MMSE2Cell.CalcE1.Row.Index, MMSE2Cell.CalcE0.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSE2Cell.LanguageA0.Row.Index, MMSE2Cell.LanguageA0.Column.Index)
                        Case Else
                    End Select
                ' The LanguageA row has three answer cells instead of a pair. The loop checks this
                ' row by its index before the generic rule, so it is never scored through the
                ' MemoryRegA1 column.
                Case MMSE2Cell.LanguageA0.Row.Index
                    Select Case e.Column
                        Case MMSE2Cell.LanguageA0.Column.Index
                            ' In this three-choice row the clicked cell always ends True and
                            ' the other two end False. If it was False it is set True; if it
                            ' was True it is left as is. Clicking therefore never clears the
                            ' row to no selection, unlike a pair. A0, A1 and A2 score 0, 1 and
                            ' 2 points.
                            If .Cells(MMSE2Cell.LanguageA0.Row.Index, MMSE2Cell.LanguageA0.Column.Index).Value = False Then
                                ' Worked case: A0 reads False and A2 was True. A0 becomes True and
                                ' A2 is cleared, so the row drops from 2 points to 0.
                                .Cells(MMSE2Cell.LanguageA0.Row.Index, MMSE2Cell.LanguageA0.Column.Index).Value = True
                                .Cells(MMSE2Cell.LanguageA0.Row.Index, MMSE2Cell.LanguageA1.Column.Index).Value = False
                                .Cells(MMSE2Cell.LanguageA0.Row.Index, MMSE2Cell.LanguageA2.Column.Index).Value = False
                            Else
                                ' A0 already True: it is not written, and A1 and A2 are set False.
                                .Cells(MMSE2Cell.LanguageA0.Row.Index, MMSE2Cell.LanguageA1.Column.Index).Value = False
                                .Cells(MMSE2Cell.LanguageA0.Row.Index, MMSE2Cell.LanguageA2.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSE2Cell.LanguageB0.Row.Index, MMSE2Cell.LanguageB0.Column.Index)
                        Case MMSE2Cell.LanguageA1.Column.Index
                            ' The clicked A1 cell becomes the only selection in the row, worth
                            ' 1 point.
                            If .Cells(MMSE2Cell.LanguageA1.Row.Index, MMSE2Cell.LanguageA1.Column.Index).Value = False Then
                                ' All three cells of the row are written in this branch, so the
                                ' result does not depend on which cell was True before.
                                .Cells(MMSE2Cell.LanguageA1.Row.Index, MMSE2Cell.LanguageA0.Column.Index).Value = False
                                .Cells(MMSE2Cell.LanguageA1.Row.Index, MMSE2Cell.LanguageA1.Column.Index).Value = True
                                .Cells(MMSE2Cell.LanguageA1.Row.Index, MMSE2Cell.LanguageA2.Column.Index).Value = False
                            Else
                                ' A1 already True: it is not written, and only A0 and A2 are
                                ' cleared.
                                .Cells(MMSE2Cell.LanguageA1.Row.Index, MMSE2Cell.LanguageA0.Column.Index).Value = False
                                .Cells(MMSE2Cell.LanguageA1.Row.Index, MMSE2Cell.LanguageA2.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSE2Cell.LanguageB0.Row.Index, MMSE2Cell.LanguageB0.Column.Index)
                        Case MMSE2Cell.LanguageA2.Column.Index
                            ' The clicked A2 cell becomes the only selection in the row, worth
                            ' 2 points.
                            If .Cells(MMSE2Cell.LanguageA2.Row.Index, MMSE2Cell.LanguageA2.Column.Index).Value = False Then
                                ' Worked case: A1 was True and A2 is clicked while False. A1 is
                                ' cleared and A2 is set, so the loop's A1 test fails and the A2
                                ' test adds 2.
                                .Cells(MMSE2Cell.LanguageA2.Row.Index, MMSE2Cell.LanguageA0.Column.Index).Value = False
                                .Cells(MMSE2Cell.LanguageA2.Row.Index, MMSE2Cell.LanguageA1.Column.Index).Value = False
                                .Cells(MMSE2Cell.LanguageA2.Row.Index, MMSE2Cell.LanguageA2.Column.Index).Value = True
                            Else
                                .Cells(MMSE2Cell.LanguageA2.Row.Index, MMSE2Cell.LanguageA0.Column.Index).Value = False
                                .Cells(MMSE2Cell.LanguageA2.Row.Index, MMSE2Cell.LanguageA1.Column.Index).Value = False
                            End If
                            ' All three branches of this row move focus to LanguageB0.
                            .SetActiveCell(MMSE2Cell.LanguageB0.Row.Index, MMSE2Cell.LanguageB0.Column.Index)
                        Case Else
                    End Select
                ' LanguageB is a plain pair, scored by the generic one-point rule.
                Case MMSE2Cell.LanguageB0.Row.Index
                    Select Case e.Column
                        Case MMSE2Cell.LanguageB0.Column.Index
                            ' B0 False sets B1 True, and B0 True clears B1.
                            If .Cells(MMSE2Cell.LanguageB0.Row.Index, MMSE2Cell.LanguageB0.Column.Index).Value = False Then
                                .Cells(MMSE2Cell.LanguageB0.Row.Index, MMSE2Cell.LanguageB1.Column.Index).Value = True
                            Else
                                .Cells(MMSE2Cell.LanguageB0.Row.Index, MMSE2Cell.LanguageB1.Column.Index).Value = False
                            End If
                            ' Focus moves on to LanguageC0, the four-choice row.
                            .SetActiveCell(MMSE2Cell.LanguageC0.Row.Index, MMSE2Cell.LanguageC0.Column.Index)
                        Case MMSE2Cell.LanguageB1.Column.Index
                            If .Cells(MMSE2Cell.LanguageB1.Row.Index, MMSE2Cell.LanguageB1.Column.Index).Value = False Then
                                .Cells(MMSE2Cell.LanguageB1.Row.Index, MMSE2Cell.LanguageB0.Column.Index).Value = True
                            Else
                                .Cells(MMSE2Cell.LanguageB1.Row.Index, MMSE2Cell.LanguageB0.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSE2Cell.LanguageC0.Row.Index, MMSE2Cell.LanguageC0.Column.Index)
                        Case Else
                    End Select
                ' Four-choice row. It has its own branch in the scoring loop, which is checked
                ' before the generic rule.
                Case MMSE2Cell.LanguageC0.Row.Index
                    Select Case e.Column
                        Case MMSE2Cell.LanguageC0.Column.Index
                            ' This four-choice row follows the same rule as the LanguageA row:
                            ' the clicked cell ends as the only True cell. C0 through C3 score
                            ' 0 through 3 points.
                            If .Cells(MMSE2Cell.LanguageC0.Row.Index, MMSE2Cell.LanguageC0.Column.Index).Value = False Then
                                ' Worked case: C3 was True and C0 is clicked while False. C0 is
                                ' set and C3 cleared, so the row drops from 3 points to 0.
                                .Cells(MMSE2Cell.LanguageC0.Row.Index, MMSE2Cell.LanguageC0.Column.Index).Value = True
                                .Cells(MMSE2Cell.LanguageC0.Row.Index, MMSE2Cell.LanguageC1.Column.Index).Value = False
                                .Cells(MMSE2Cell.LanguageC0.Row.Index, MMSE2Cell.LanguageC2.Column.Index).Value = False
                                .Cells(MMSE2Cell.LanguageC0.Row.Index, MMSE2Cell.LanguageC3.Column.Index).Value = False
                            Else
                                ' C0 already True: it is left as is, and C1 to C3 are cleared.
                                .Cells(MMSE2Cell.LanguageC0.Row.Index, MMSE2Cell.LanguageC1.Column.Index).Value = False
                                .Cells(MMSE2Cell.LanguageC0.Row.Index, MMSE2Cell.LanguageC2.Column.Index).Value = False
                                .Cells(MMSE2Cell.LanguageC0.Row.Index, MMSE2Cell.LanguageC3.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSE2Cell.LanguageD0.Row.Index, MMSE2Cell.LanguageD0.Column.Index)
                        Case MMSE2Cell.LanguageC1.Column.Index
                            ' The clicked C1 cell becomes the only selection in the row, worth
                            ' 1 point.
                            If .Cells(MMSE2Cell.LanguageC1.Row.Index, MMSE2Cell.LanguageC1.Column.Index).Value = False Then
                                ' All four cells of the row are written here, so a previous
                                ' selection anywhere in the row is replaced.
                                .Cells(MMSE2Cell.LanguageC1.Row.Index, MMSE2Cell.LanguageC0.Column.Index).Value = False
                                .Cells(MMSE2Cell.LanguageC1.Row.Index, MMSE2Cell.LanguageC1.Column.Index).Value = True
                                .Cells(MMSE2Cell.LanguageC1.Row.Index, MMSE2Cell.LanguageC2.Column.Index).Value = False
                                .Cells(MMSE2Cell.LanguageC1.Row.Index, MMSE2Cell.LanguageC3.Column.Index).Value = False
                            Else
                                ' C1 already True: it is left as is, and the three other cells are
                                ' cleared.
                                .Cells(MMSE2Cell.LanguageC1.Row.Index, MMSE2Cell.LanguageC0.Column.Index).Value = False
                                .Cells(MMSE2Cell.LanguageC1.Row.Index, MMSE2Cell.LanguageC2.Column.Index).Value = False
                                .Cells(MMSE2Cell.LanguageC1.Row.Index, MMSE2Cell.LanguageC3.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSE2Cell.LanguageD0.Row.Index, MMSE2Cell.LanguageD0.Column.Index)
                        Case MMSE2Cell.LanguageC2.Column.Index
                            ' The clicked C2 cell becomes the only selection in the row, worth
                            ' 2 points.
                            If .Cells(MMSE2Cell.LanguageC2.Row.Index, MMSE2Cell.LanguageC2.Column.Index).Value = False Then
                                ' Worked case: C1 was True and C2 is clicked while False. C1 is
                                ' cleared, so the loop's first test fails and the second adds 2.
                                .Cells(MMSE2Cell.LanguageC2.Row.Index, MMSE2Cell.LanguageC0.Column.Index).Value = False
                                .Cells(MMSE2Cell.LanguageC2.Row.Index, MMSE2Cell.LanguageC1.Column.Index).Value = False
                                .Cells(MMSE2Cell.LanguageC2.Row.Index, MMSE2Cell.LanguageC2.Column.Index).Value = True
                                .Cells(MMSE2Cell.LanguageC2.Row.Index, MMSE2Cell.LanguageC3.Column.Index).Value = False
                            Else
                                .Cells(MMSE2Cell.LanguageC2.Row.Index, MMSE2Cell.LanguageC0.Column.Index).Value = False
                                .Cells(MMSE2Cell.LanguageC2.Row.Index, MMSE2Cell.LanguageC1.Column.Index).Value = False
                                .Cells(MMSE2Cell.LanguageC2.Row.Index, MMSE2Cell.LanguageC3.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSE2Cell.LanguageD0.Row.Index, MMSE2Cell.LanguageD0.Column.Index)
                        Case MMSE2Cell.LanguageC3.Column.Index
                            ' The clicked C3 cell becomes the only selection in the row, worth
                            ' 3 points.
                            If .Cells(MMSE2Cell.LanguageC3.Row.Index, MMSE2Cell.LanguageC3.Column.Index).Value = False Then
                                ' Worked case: C3 is clicked while False. C0, C1 and C2 are
                                ' cleared, so the loop reaches its third test and adds 3, the
                                ' row's maximum.
                                .Cells(MMSE2Cell.LanguageC3.Row.Index, MMSE2Cell.LanguageC0.Column.Index).Value = False
                                .Cells(MMSE2Cell.LanguageC3.Row.Index, MMSE2Cell.LanguageC1.Column.Index).Value = False
                                .Cells(MMSE2Cell.LanguageC3.Row.Index, MMSE2Cell.LanguageC2.Column.Index).Value = False
                                .Cells(MMSE2Cell.LanguageC3.Row.Index, MMSE2Cell.LanguageC3.Column.Index).Value = True
                            Else
                                .Cells(MMSE2Cell.LanguageC3.Row.Index, MMSE2Cell.LanguageC0.Column.Index).Value = False
                                .Cells(MMSE2Cell.LanguageC3.Row.Index, MMSE2Cell.LanguageC1.Column.Index).Value = False
                                .Cells(MMSE2Cell.LanguageC3.Row.Index, MMSE2Cell.LanguageC2.Column.Index).Value = False
                            End If
                            ' All four branches of this row move focus to LanguageD0.
                            .SetActiveCell(MMSE2Cell.LanguageD0.Row.Index, MMSE2Cell.LanguageD0.Column.Index)
                        Case Else
                    End Select
                ' LanguageD is a plain pair, scored by the generic one-point rule.
                Case MMSE2Cell.LanguageD0.Row.Index
                    Select Case e.Column
                        Case MMSE2Cell.LanguageD0.Column.Index
                            ' D0 False sets D1 True, and D0 True clears D1.
                            If .Cells(MMSE2Cell.LanguageD0.Row.Index, MMSE2Cell.LanguageD0.Column.Index).Value = False Then
                                .Cells(MMSE2Cell.LanguageD0.Row.Index, MMSE2Cell.LanguageD1.Column.Index).Value = True
                            Else
                                .Cells(MMSE2Cell.LanguageD0.Row.Index, MMSE2Cell.LanguageD1.Column.Index).Value = False
                            End If
                            ' Focus moves on to LanguageE0.
                            .SetActiveCell(MMSE2Cell.LanguageE0.Row.Index, MMSE2Cell.LanguageE0.Column.Index)
                        Case MMSE2Cell.LanguageD1.Column.Index
                            ' D1 False sets D0 True, and D1 True clears D0.
                            If .Cells(MMSE2Cell.LanguageD1.Row.Index, MMSE2Cell.LanguageD1.Column.Index).Value = False Then
                                .Cells(MMSE2Cell.LanguageD1.Row.Index, MMSE2Cell.LanguageD0.Column.Index).Value = True
                            Else
                                .Cells(MMSE2Cell.LanguageD1.Row.Index, MMSE2Cell.LanguageD0.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSE2Cell.LanguageE0.Row.Index, MMSE2Cell.LanguageE0.Column.Index)
                        Case Else
                    End Select
                ' LanguageE is the last language pair, scored by the generic one-point rule.
                Case MMSE2Cell.LanguageE0.Row.Index
                    Select Case e.Column
                        Case MMSE2Cell.LanguageE0.Column.Index
                            ' E0 False sets E1 True, and E0 True clears E1.
                            If .Cells(MMSE2Cell.LanguageE0.Row.Index, MMSE2Cell.LanguageE0.Column.Index).Value = False Then
                                .Cells(MMSE2Cell.LanguageE0.Row.Index, MMSE2Cell.LanguageE1.Column.Index).Value = True
                            Else
                                .Cells(MMSE2Cell.LanguageE0.Row.Index, MMSE2Cell.LanguageE1.Column.Index).Value = False
                            End If
                            ' The drawing row is the last question. It is also the bottom
                            ' limit of the scoring loop below.
                            .SetActiveCell(MMSE2Cell.Drawing0.Row.Index, MMSE2Cell.Drawing0.Column.Index)
                        Case MMSE2Cell.LanguageE1.Column.Index
                            If .Cells(MMSE2Cell.LanguageE1.Row.Index, MMSE2Cell.LanguageE1.Column.Index).Value = False Then
                                .Cells(MMSE2Cell.LanguageE1.Row.Index, MMSE2Cell.LanguageE0.Column.Index).Value = True
                            Else
                                .Cells(MMSE2Cell.LanguageE1.Row.Index, MMSE2Cell.LanguageE0.Column.Index).Value = False
                            End If
                            ' Same target as the E0 branch.
                            .SetActiveCell(MMSE2Cell.Drawing0.Row.Index, MMSE2Cell.Drawing0.Column.Index)
                        Case Else
                    End Select
                ' Drawing is a plain pair worth one point. Its row is also where the scoring loop
                ' ends.
                Case MMSE2Cell.Drawing0.Row.Index
                    Select Case e.Column
                        Case MMSE2Cell.Drawing0.Column.Index
                            ' Drawing0 False sets Drawing1 True, and Drawing0 True clears
                            ' Drawing1.
                            If .Cells(MMSE2Cell.Drawing0.Row.Index, MMSE2Cell.Drawing0.Column.Index).Value = False Then
                                .Cells(MMSE2Cell.Drawing0.Row.Index, MMSE2Cell.Drawing1.Column.Index).Value = True
                            Else
                                .Cells(MMSE2Cell.Drawing0.Row.Index, MMSE2Cell.Drawing1.Column.Index).Value = False
                            End If
                            ' After the last question, focus goes to the save button on
                            ' public_Main instead of another cell, so saving is the next step
                            ' after the drawing item.
                            public_Main.btnSave.Focus()
                        Case MMSE2Cell.Drawing1.Column.Index
                            If .Cells(MMSE2Cell.Drawing1.Row.Index, MMSE2Cell.Drawing1.Column.Index).Value = False Then
                                .Cells(MMSE2Cell.Drawing1.Row.Index, MMSE2Cell.Drawing0.Column.Index).Value = True
                            Else
                                .Cells(MMSE2Cell.Drawing1.Row.Index, MMSE2Cell.Drawing0.Column.Index).Value = False
                            End If
                            ' Both Drawing branches hand focus to the save button rather than to a
                            ' sheet cell.
                            public_Main.btnSave.Focus()
                        Case Else
                    End Select
                ' A row that matches no question row leads to no write and no focus change. The
                ' recomputed total then reflects the grid as it already stands.
                Case Else
            End Select

            ' The loop reads every row from the MemoryRegA0 row through the Drawing0 row,
            ' including any row between them that is not a question. A row placed inside that
            ' range is scored like a one-point question at the MemoryRegA1 column. The range
            ' assumes MemoryRegA0 is the top row and Drawing0 the bottom row.
            For iRow = MMSE2Cell.MemoryRegA0.Row.Index To MMSE2Cell.Drawing0.Row.Index
                ' The two multi-point rows are tested before the generic rule. Their point
                ' cells sit in other columns, so the one-point check would misread them.
                ' Within each row the ElseIf chain stops at the first True it finds, which is
                ' the lowest-scoring one. The click handling above keeps at most one cell True
                ' per row.
                If iRow = MMSE2Cell.LanguageA0.Row.Index Then
                    ' A True A1 adds 1 and a True A2 adds 2. A row with only A0 True adds
                    ' nothing.
                    If .Cells(iRow, MMSE2Cell.LanguageA1.Column.Index).Value = True Then
                        ' Example: A1 True adds 1, and the A2 test is not reached.
                        i = i + 1
                    ' Reached only when A1 is not True.
                    ElseIf .Cells(iRow, MMSE2Cell.LanguageA2.Column.Index).Value = True Then
                        ' Example: only A2 True adds 2, the most this row can give.
                        i = i + 2
                    End If
                ElseIf iRow = MMSE2Cell.LanguageC0.Row.Index Then
                    ' C1, C2 and C3 add 1, 2 and 3. A row with only C0 True adds nothing.
                    If .Cells(iRow, MMSE2Cell.LanguageC1.Column.Index).Value = True Then
                        ' Example: C1 True adds 1, and the C2 and C3 tests are skipped.
                        i = i + 1
                    ' Reached only when C1 is not True.
                    ElseIf .Cells(iRow, MMSE2Cell.LanguageC2.Column.Index).Value = True Then
                        i = i + 2
                    ' Reached only when neither C1 nor C2 is True.
                    ElseIf .Cells(iRow, MMSE2Cell.LanguageC3.Column.Index).Value = True Then
                        ' Example: only C3 True adds 3.
                        i = i + 3
                    End If
                Else
                    ' Any row not handled above is scored through the MemoryRegA1 column.
                    ' Every one-point question must therefore keep its point cell in that same
                    ' column. A True there adds 1, and the other cell of the pair adds
                    ' nothing.
                    If .Cells(iRow, MMSE2Cell.MemoryRegA1.Column.Index).Value = True Then
                        ' The 25 one-point rows are 3 MemoryReg, 5 Timeintel, 5 Placeintel, 3
                        ' MemoryFB, 5 Calc, 3 Language (B, D and E) and 1 Drawing: 3 + 5 + 5 + 3 +
                        ' 5 + 3 + 1 = 25.
                        i = i + 1
                    End If
                End If
            Next

            ' The total is rebuilt from the cell values on every click, so it depends only on
            ' the current grid and not on the order of clicks. With one row per question, the
            ' highest total is 25 one-point rows plus 2 from LanguageA and 3 from LanguageC,
            ' which is 30.
            .Cells(MMSE2Cell.TotalScore.Row.Index, MMSE2Cell.TotalScore.Column.Index).Value = i
            ' A total of 0 goes to the Else branch and shows the definite-dementia label with
            ' (0).
            If i <> 0 Then
                ' The score bands are 24 and above for the normal result, 20 to 23 for
                ' suspected dementia, and 19 or below for definite dementia. For example, 23
                ' gives the suspected label and 24 gives the normal label. The normal and
                ' definite labels put the score on a second line with vbLf, while the
                ' suspected label keeps it on the same line.
                If i > 23 Then
                    ' i starts at 0 and is only ever increased, so the i <> 0 test plus these
                    ' three branches cover every possible total. Example: a full 30 gives the
                    ' normal label followed by "(30)" on the next line.
                    public_Main.lblScoreAll.Text = "확정적 정상" & vbLf & "(" & i & ")"
                ElseIf i < 24 And i > 19 Then
                    ' Reached only for totals from 20 to 23.
                    public_Main.lblScoreAll.Text = "치매 의심" & "(" & i & ")"
                ElseIf i < 20 Then
                    ' Covers totals from 1 to 19. A total of 0 is handled by the outer Else.
                    public_Main.lblScoreAll.Text = "확정적 치매" & vbLf & "(" & i & ")"
                End If
            Else
                ' Same text as the definite band, so a zero total reads as definite dementia.
                public_Main.lblScoreAll.Text = "확정적 치매" & vbLf & "(" & i & ")"
            End If
        End With
    End Sub
End Class
