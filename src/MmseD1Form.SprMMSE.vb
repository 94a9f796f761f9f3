Partial Public Class MmseD1Form
    Inherits UserControl

    ''' <summary>
    ''' Runs for every button-type cell clicked in SprMMSE, check boxes included. Each item sits on
    ''' its own row, with its two boxes in the columns named by the 0 and 1 cells. Clicking either
    ''' box forces the other to the opposite state, moves the cursor to the next item and refreshes
    ''' the total. Adding a new item needs its own row Case here, and the previous item's
    ''' SetActiveCell must point at it, or the cursor will skip it.
    ''' </summary>
    Private Sub SprMMSE_ButtonClicked(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles SprMMSE.ButtonClicked
        ' Every read, write and SetActiveCell below acts on the first sheet only. A pair placed on
        ' another sheet would not be kept in step by this handler.
        With SprMMSE.Sheets(0)
            ' Dispatch goes by row first, then by column inside that row. Select Case runs only
            ' the first Case that matches, so each item needs a distinct row index. If two items
            ' shared a row, the later one would never be reached. A click on a row or column that
            ' no Case lists changes no cell, but the score is still recalculated below.
            Select Case e.Row
                ' The chain of SetActiveCell targets fixes the entry order. It starts here and
                ' ends at Return, where focus moves to the Save button.
                Case MMSECell.SiganYY0.Row.Index
                    ' Both boxes of an item share the row, so the column alone tells which box was
                    ' clicked.
                    Select Case e.Column
                        ' The clicked box is found by comparing e.Column with each item's column
                        ' index in turn, top to bottom. If an item's 0 and 1 cells were ever given
                        ' the same column index, this first branch would take every click on that
                        ' row and the 1 branch below would never run, so the two columns of a pair
                        ' must stay distinct.
                        Case MMSECell.SiganYY0.Column.Index
                            ' The partner is set from the clicked box's value as read at this
                            ' point, so the two always end in opposite states. With late binding
                            ' an empty (Nothing) value compares equal to False. An untouched cell
                            ' therefore counts as unticked, and its partner gets ticked.
                            If .Cells(MMSECell.SiganYY0.Row.Index, MMSECell.SiganYY0.Column.Index).Value = False Then
                                ' Writing the partner cell from code keeps the pair mutually
                                ' exclusive without the user having to clear the other box by
                                ' hand.
                                .Cells(MMSECell.SiganYY0.Row.Index, MMSECell.SiganYY1.Column.Index).Value = True
                            Else
                                ' The Else side is reached whenever the 0 box holds a value that
                                ' does not compare equal to False, which for a check box means
                                ' True. For example, if the 0 box reads True when the handler
                                ' runs, its 1 partner is written False, and the 0 box is left
                                ' untouched.
                                .Cells(MMSECell.SiganYY0.Row.Index, MMSECell.SiganYY1.Column.Index).Value = False
                            End If
                            ' The cursor goes to the 0 column of the next item whichever box was
                            ' clicked, so entry always resumes on the same side.
                            .SetActiveCell(MMSECell.SiganMM0.Row.Index, MMSECell.SiganMM0.Column.Index)
                        ' This is the mirror of the branch above with the roles of the two boxes
                        ' swapped. The 1 box decides, and the 0 box receives the opposite value.
                        Case MMSECell.SiganYY1.Column.Index
                            ' Same rule as for the 0 box: an empty or False value here ticks the
                            ' partner, and anything else clears it.
                            If .Cells(MMSECell.SiganYY1.Row.Index, MMSECell.SiganYY1.Column.Index).Value = False Then
                                ' Here the row index is taken from the 1 cell, not the 0 cell.
                                ' Both boxes sit on one row, so the two numbers are equal and
                                ' either would address the same row. That equality is also what
                                ' lets the outer Case on e.Row, which tests only the 0 cell's row,
                                ' route clicks on the 1 box into this branch.
                                .Cells(MMSECell.SiganYY1.Row.Index, MMSECell.SiganYY0.Column.Index).Value = True
                            Else
                                ' When the 1 box reads True, its 0 partner is cleared. The
                                ' partner's own value is never read first, so this write happens
                                ' even if the 0 box was already False; it simply leaves it False.
                                .Cells(MMSECell.SiganYY1.Row.Index, MMSECell.SiganYY0.Column.Index).Value = False
                            End If
                            ' Both branches of an item must name the same next cell, or the cursor
                            ' would land in a different place depending on which box was clicked.
                            .SetActiveCell(MMSECell.SiganMM0.Row.Index, MMSECell.SiganMM0.Column.Index)
                    End Select
                ' The next item follows in the same order as the SetActiveCell targets above.
                ' Changing the order means editing the target in the previous item's two branches.
                Case MMSECell.SiganMM0.Row.Index
                    ' Each item row repeats one shape: test the clicked box against False, write
                    ' the opposite into the other box on the same row, then hand the cursor to the
                    ' next item's 0 box. Only the names change from row to row. When copying a row
                    ' for a new item, every use of the item's 0 and 1 names and of the next target
                    ' must be changed together in both branches.
                    Select Case e.Column
                        ' Worked case for MM: MM0 reads False when this runs. The test is true,
                        ' MM1 is written True, the cursor moves to DD0, and AllScoreCalc then runs
                        ' with MM0 False and MM1 True on the sheet.
                        Case MMSECell.SiganMM0.Column.Index
                            ' Cells are addressed through the item's stored row and column
                            ' indices, not through e.Row and e.Column. Inside this branch they
                            ' agree, because the outer and inner Case labels matched on exactly
                            ' these numbers.
                            If .Cells(MMSECell.SiganMM0.Row.Index, MMSECell.SiganMM0.Column.Index).Value = False Then
                                .Cells(MMSECell.SiganMM0.Row.Index, MMSECell.SiganMM1.Column.Index).Value = True
                            Else
                                .Cells(MMSECell.SiganMM0.Row.Index, MMSECell.SiganMM1.Column.Index).Value = False
                            End If
                            ' DD0 is the target named in both MM branches, so whichever MM box was
                            ' clicked, the next item to get the cursor is the DD row, on its 0
                            ' side.
                            .SetActiveCell(MMSECell.SiganDD0.Row.Index, MMSECell.SiganDD0.Column.Index)
                        ' Worked case for the 1 side of MM: MM1 already reads True. The test is
                        ' false, so the Else writes False into MM0, and the cursor still moves to
                        ' DD0, the same target as the 0 branch.
                        Case MMSECell.SiganMM1.Column.Index
                            If .Cells(MMSECell.SiganMM1.Row.Index, MMSECell.SiganMM1.Column.Index).Value = False Then
                                .Cells(MMSECell.SiganMM1.Row.Index, MMSECell.SiganMM0.Column.Index).Value = True
                            Else
                                .Cells(MMSECell.SiganMM1.Row.Index, MMSECell.SiganMM0.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSECell.SiganDD0.Row.Index, MMSECell.SiganDD0.Column.Index)
                    End Select
                ' Within the DD row, the 0 branch reads DD0 and writes DD1, and the 1 branch does
                ' the reverse. The read is always on the clicked box and the write always on the
                ' other, which is what keeps the pair opposite regardless of which one the user
                ' chose.
                Case MMSECell.SiganDD0.Row.Index
                    Select Case e.Column
                        ' Worked case: DD0 reads True and DD1 reads False when this runs. The Else
                        ' writes False to DD1, which changes nothing visible, the cursor moves to
                        ' Day0, and the total is recomputed from an unchanged pair.
                        Case MMSECell.SiganDD0.Column.Index
                            If .Cells(MMSECell.SiganDD0.Row.Index, MMSECell.SiganDD0.Column.Index).Value = False Then
                                .Cells(MMSECell.SiganDD0.Row.Index, MMSECell.SiganDD1.Column.Index).Value = True
                            Else
                                .Cells(MMSECell.SiganDD0.Row.Index, MMSECell.SiganDD1.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSECell.SiganDay0.Row.Index, MMSECell.SiganDay0.Column.Index)
                        ' If DD1 reads False when the handler runs, DD0 is ticked; if it reads
                        ' True, DD0 is cleared. With Boolean values in the clicked cell, one box
                        ' of the pair therefore reads True after any click on either of them.
                        Case MMSECell.SiganDD1.Column.Index
                            If .Cells(MMSECell.SiganDD1.Row.Index, MMSECell.SiganDD1.Column.Index).Value = False Then
                                .Cells(MMSECell.SiganDD1.Row.Index, MMSECell.SiganDD0.Column.Index).Value = True
                            Else
                                .Cells(MMSECell.SiganDD1.Row.Index, MMSECell.SiganDD0.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSECell.SiganDay0.Row.Index, MMSECell.SiganDay0.Column.Index)
                    End Select
                ' After this item, the cursor moves to the Weather row, and from there into the
                ' Juso group.
                Case MMSECell.SiganDay0.Row.Index
                    ' The Case labels here are read from MMSECell at run time rather than being
                    ' constants. The compiler therefore cannot warn about two labels with the same
                    ' value; a duplicate would silently send every click to whichever Case comes
                    ' first in this list.
                    Select Case e.Column
                        ' Worked case for Day: Day0 reads False. Day1 is written True, the cursor
                        ' goes to Weather0, and the score is recalculated with Day0 False and Day1
                        ' True.
                        Case MMSECell.SiganDay0.Column.Index
                            If .Cells(MMSECell.SiganDay0.Row.Index, MMSECell.SiganDay0.Column.Index).Value = False Then
                                .Cells(MMSECell.SiganDay0.Row.Index, MMSECell.SiganDay1.Column.Index).Value = True
                            Else
                                .Cells(MMSECell.SiganDay0.Row.Index, MMSECell.SiganDay1.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSECell.SiganWeather0.Row.Index, MMSECell.SiganWeather0.Column.Index)
                        ' Worked case for the 1 side of Day: Day1 reads True, so the Else writes
                        ' False into Day0 and the cursor goes to Weather0, as it does from the 0
                        ' branch.
                        Case MMSECell.SiganDay1.Column.Index
                            If .Cells(MMSECell.SiganDay1.Row.Index, MMSECell.SiganDay1.Column.Index).Value = False Then
                                .Cells(MMSECell.SiganDay1.Row.Index, MMSECell.SiganDay0.Column.Index).Value = True
                            Else
                                .Cells(MMSECell.SiganDay1.Row.Index, MMSECell.SiganDay0.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSECell.SiganWeather0.Row.Index, MMSECell.SiganWeather0.Column.Index)
                    End Select
                ' This is the last item before the Juso group. Both of its branches jump to
                ' JusoSi0.
                Case MMSECell.SiganWeather0.Row.Index
                    ' The inner Select on e.Column has no Case Else. A click on some other
                    ' button-type cell in this row matches neither column, so neither box is
                    ' written and the cursor stays where the user put it, while the recalculation
                    ' after the outer Select still runs.
                    Select Case e.Column
                        ' Worked case for Weather: Weather0 reads True. The Else clears Weather1,
                        ' and the cursor leaves the Sigan rows for the first Juso row.
                        Case MMSECell.SiganWeather0.Column.Index
                            If .Cells(MMSECell.SiganWeather0.Row.Index, MMSECell.SiganWeather0.Column.Index).Value = False Then
                                .Cells(MMSECell.SiganWeather0.Row.Index, MMSECell.SiganWeather1.Column.Index).Value = True
                            Else
                                .Cells(MMSECell.SiganWeather0.Row.Index, MMSECell.SiganWeather1.Column.Index).Value = False
                            End If
                            ' To insert an item between the Sigan rows and the Juso rows, this
                            ' call and the matching one in the Weather1 branch must both be
                            ' pointed at the new item's 0 cell, and the new item's branches must
                            ' then point at JusoSi0.
                            .SetActiveCell(MMSECell.JusoSi0.Row.Index, MMSECell.JusoSi0.Column.Index)

                        Case MMSECell.SiganWeather1.Column.Index
                            If .Cells(MMSECell.SiganWeather1.Row.Index, MMSECell.SiganWeather1.Column.Index).Value = False Then
                                .Cells(MMSECell.SiganWeather1.Row.Index, MMSECell.SiganWeather0.Column.Index).Value = True
                            Else
                                .Cells(MMSECell.SiganWeather1.Row.Index, MMSECell.SiganWeather0.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSECell.JusoSi0.Row.Index, MMSECell.JusoSi0.Column.Index)
                    End Select
                ' The Juso items are chained in the order Si, Ku, Dong, Ho, Byungwon, and Byungwon
                ' then leads to Namu.
                Case MMSECell.JusoSi0.Row.Index
                    ' For Si, as for every item, the value written depends only on the clicked
                    ' box. The partner's current value is never read, so even a pair that reads
                    ' True in both boxes before the click is brought back to opposite states by
                    ' it.
                    Select Case e.Column
                        Case MMSECell.JusoSi0.Column.Index
                            ' Worked case: JusoSi0 reads False. JusoSi1 becomes True and the
                            ' cursor moves to JusoKu0, the second link in the Juso chain.
                            If .Cells(MMSECell.JusoSi0.Row.Index, MMSECell.JusoSi0.Column.Index).Value = False Then
                                .Cells(MMSECell.JusoSi0.Row.Index, MMSECell.JusoSi1.Column.Index).Value = True
                            Else
                                .Cells(MMSECell.JusoSi0.Row.Index, MMSECell.JusoSi1.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSECell.JusoKu0.Row.Index, MMSECell.JusoKu0.Column.Index)
                        Case MMSECell.JusoSi1.Column.Index
                            ' Worked case for the 1 side of Si: JusoSi1 reads False. JusoSi0 is
                            ' written True, and the cursor goes to JusoKu0, matching the 0 branch.
                            If .Cells(MMSECell.JusoSi1.Row.Index, MMSECell.JusoSi1.Column.Index).Value = False Then
                                .Cells(MMSECell.JusoSi1.Row.Index, MMSECell.JusoSi0.Column.Index).Value = True
                            Else
                                .Cells(MMSECell.JusoSi1.Row.Index, MMSECell.JusoSi0.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSECell.JusoKu0.Row.Index, MMSECell.JusoKu0.Column.Index)
                    End Select
                ' The Ku row follows Si in the chain. Its 0 and 1 cells share the row index that
                ' this Case compares with e.Row.
                Case MMSECell.JusoKu0.Row.Index
                    Select Case e.Column
                        Case MMSECell.JusoKu0.Column.Index
                            ' Worked case: JusoKu0 reads True. The Else writes False into JusoKu1,
                            ' and the cursor moves on to JusoDong0.
                            If .Cells(MMSECell.JusoKu0.Row.Index, MMSECell.JusoKu0.Column.Index).Value = False Then
                                .Cells(MMSECell.JusoKu0.Row.Index, MMSECell.JusoKu1.Column.Index).Value = True
                            Else
                                .Cells(MMSECell.JusoKu0.Row.Index, MMSECell.JusoKu1.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSECell.JusoDong0.Row.Index, MMSECell.JusoDong0.Column.Index)
                        Case MMSECell.JusoKu1.Column.Index
                            ' Worked case for the 1 side of Ku: JusoKu1 reads False, so JusoKu0 is
                            ' ticked and the cursor goes to JusoDong0.
                            If .Cells(MMSECell.JusoKu1.Row.Index, MMSECell.JusoKu1.Column.Index).Value = False Then
                                .Cells(MMSECell.JusoKu1.Row.Index, MMSECell.JusoKu0.Column.Index).Value = True
                            Else
                                .Cells(MMSECell.JusoKu1.Row.Index, MMSECell.JusoKu0.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSECell.JusoDong0.Row.Index, MMSECell.JusoDong0.Column.Index)
                    End Select
                ' Both SetActiveCell calls in the Dong row name JusoHo0. If only one were changed,
                ' the next cell would depend on which box the user had clicked.
                Case MMSECell.JusoDong0.Row.Index
                    Select Case e.Column
                        Case MMSECell.JusoDong0.Column.Index
                            ' Worked case: JusoDong0 reads False. JusoDong1 is set True and the
                            ' cursor moves to JusoHo0.
                            If .Cells(MMSECell.JusoDong0.Row.Index, MMSECell.JusoDong0.Column.Index).Value = False Then
                                .Cells(MMSECell.JusoDong0.Row.Index, MMSECell.JusoDong1.Column.Index).Value = True
                            Else
                                .Cells(MMSECell.JusoDong0.Row.Index, MMSECell.JusoDong1.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSECell.JusoHo0.Row.Index, MMSECell.JusoHo0.Column.Index)
                        Case MMSECell.JusoDong1.Column.Index
                            If .Cells(MMSECell.JusoDong1.Row.Index, MMSECell.JusoDong1.Column.Index).Value = False Then
                                .Cells(MMSECell.JusoDong1.Row.Index, MMSECell.JusoDong0.Column.Index).Value = True
                            Else
                                .Cells(MMSECell.JusoDong1.Row.Index, MMSECell.JusoDong0.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSECell.JusoHo0.Row.Index, MMSECell.JusoHo0.Column.Index)
                    End Select
                ' The Ho row hands on to Byungwon, the last Juso item. Its two branches write the
                ' pair in opposite directions and share one target.
                Case MMSECell.JusoHo0.Row.Index
                    Select Case e.Column
                        Case MMSECell.JusoHo0.Column.Index
                            ' Worked case: JusoHo0 reads True. JusoHo1 is cleared and the cursor
                            ' moves to JusoByungwon0.
                            If .Cells(MMSECell.JusoHo0.Row.Index, MMSECell.JusoHo0.Column.Index).Value = False Then
                                .Cells(MMSECell.JusoHo0.Row.Index, MMSECell.JusoHo1.Column.Index).Value = True
                            Else
                                .Cells(MMSECell.JusoHo0.Row.Index, MMSECell.JusoHo1.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSECell.JusoByungwon0.Row.Index, MMSECell.JusoByungwon0.Column.Index)
                        Case MMSECell.JusoHo1.Column.Index
                            ' Worked case for the 1 side of Ho: JusoHo1 reads False. JusoHo0 is
                            ' ticked, and the cursor still goes to JusoByungwon0.
                            If .Cells(MMSECell.JusoHo1.Row.Index, MMSECell.JusoHo1.Column.Index).Value = False Then
                                .Cells(MMSECell.JusoHo1.Row.Index, MMSECell.JusoHo0.Column.Index).Value = True
                            Else
                                .Cells(MMSECell.JusoHo1.Row.Index, MMSECell.JusoHo0.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSECell.JusoByungwon0.Row.Index, MMSECell.JusoByungwon0.Column.Index)
                    End Select
                ' This closes the Juso group. Both branches send the cursor to Namu0.
                Case MMSECell.JusoByungwon0.Row.Index
                    Select Case e.Column
                        Case MMSECell.JusoByungwon0.Column.Index
                            ' Worked case: JusoByungwon0 reads False. JusoByungwon1 is written
                            ' True, and SetActiveCell below takes the cursor out of the Juso rows.
                            If .Cells(MMSECell.JusoByungwon0.Row.Index, MMSECell.JusoByungwon0.Column.Index).Value = False Then
                                .Cells(MMSECell.JusoByungwon0.Row.Index, MMSECell.JusoByungwon1.Column.Index).Value = True
                            Else
                                .Cells(MMSECell.JusoByungwon0.Row.Index, MMSECell.JusoByungwon1.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSECell.Namu0.Row.Index, MMSECell.Namu0.Column.Index)
                        Case MMSECell.JusoByungwon1.Column.Index
                            If .Cells(MMSECell.JusoByungwon1.Row.Index, MMSECell.JusoByungwon1.Column.Index).Value = False Then
                                .Cells(MMSECell.JusoByungwon1.Row.Index, MMSECell.JusoByungwon0.Column.Index).Value = True
                            Else
                                .Cells(MMSECell.JusoByungwon1.Row.Index, MMSECell.JusoByungwon0.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSECell.Namu0.Row.Index, MMSECell.Namu0.Column.Index)
                    End Select
                ' The Namu row is the first after the Juso group. Its Case value is Namu0's row,
                ' which also serves clicks on Namu1 because both share it.
                Case MMSECell.Namu0.Row.Index
                    Select Case e.Column
                        Case MMSECell.Namu0.Column.Index
                            ' Worked case: Namu0 reads True. The Else writes False into Namu1 and
                            ' the cursor moves to Car0.
                            If .Cells(MMSECell.Namu0.Row.Index, MMSECell.Namu0.Column.Index).Value = False Then
                                .Cells(MMSECell.Namu0.Row.Index, MMSECell.Namu1.Column.Index).Value = True
                            Else
                                .Cells(MMSECell.Namu0.Row.Index, MMSECell.Namu1.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSECell.Car0.Row.Index, MMSECell.Car0.Column.Index)
                        Case MMSECell.Namu1.Column.Index
                            ' Worked case for the 1 side of Namu: Namu1 reads False. Namu0 becomes
                            ' True and the cursor moves to Car0.
                            If .Cells(MMSECell.Namu1.Row.Index, MMSECell.Namu1.Column.Index).Value = False Then
                                .Cells(MMSECell.Namu1.Row.Index, MMSECell.Namu0.Column.Index).Value = True
                            Else
                                .Cells(MMSECell.Namu1.Row.Index, MMSECell.Namu0.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSECell.Car0.Row.Index, MMSECell.Car0.Column.Index)
                    End Select
                ' The Car row leads on to Hat. As in every row, the clicked cell is read before
                ' anything is written, so the partner's new value always reflects the clicked box.
                Case MMSECell.Car0.Row.Index
                    Select Case e.Column
                        Case MMSECell.Car0.Column.Index
                            ' Worked case: Car0 reads False. Car1 is set True and the cursor goes
                            ' to Hat0.
                            If .Cells(MMSECell.Car0.Row.Index, MMSECell.Car0.Column.Index).Value = False Then
                                .Cells(MMSECell.Car0.Row.Index, MMSECell.Car1.Column.Index).Value = True
                            Else
                                .Cells(MMSECell.Car0.Row.Index, MMSECell.Car1.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSECell.Hat0.Row.Index, MMSECell.Hat0.Column.Index)
                        Case MMSECell.Namu1.Column.Index
                            If .Cells(MMSECell.Car1.Row.Index, MMSECell.Car1.Column.Index).Value = False Then
                                .Cells(MMSECell.Car1.Row.Index, MMSECell.Car0.Column.Index).Value = True
                            Else
                                .Cells(MMSECell.Car1.Row.Index, MMSECell.Car0.Column.Index).Value = False
                            End If
                            ' This call names Hat0, the same target as the Car0 branch, so the
                            ' cursor moves on to Hat whichever of the two branches runs.
                            .SetActiveCell(MMSECell.Hat0.Row.Index, MMSECell.Hat0.Column.Index)
                    End Select
                ' After Hat, the cursor enters the Cal rows.
                Case MMSECell.Hat0.Row.Index
                    Select Case e.Column
                        Case MMSECell.Hat0.Column.Index
                            ' Worked case: Hat0 reads True. Hat1 is cleared and the cursor moves
                            ' to Cal930, the first Cal row.
                            If .Cells(MMSECell.Hat0.Row.Index, MMSECell.Hat0.Column.Index).Value = False Then
                                .Cells(MMSECell.Hat0.Row.Index, MMSECell.Hat1.Column.Index).Value = True
                            Else
                                .Cells(MMSECell.Hat0.Row.Index, MMSECell.Hat1.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSECell.Cal930.Row.Index, MMSECell.Cal930.Column.Index)
                        Case MMSECell.Hat1.Column.Index
                            If .Cells(MMSECell.Hat1.Row.Index, MMSECell.Hat1.Column.Index).Value = False Then
                                .Cells(MMSECell.Hat1.Row.Index, MMSECell.Hat0.Column.Index).Value = True
                            Else
                                .Cells(MMSECell.Hat1.Row.Index, MMSECell.Hat0.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSECell.Cal930.Row.Index, MMSECell.Cal930.Column.Index)
                    End Select
                ' The Cal rows are chained Cal930, Cal860, Cal790, Cal720, Cal650, and then
                ' Airport. Each link is written twice, once in each column branch, and both must
                ' be kept in step.
                Case MMSECell.Cal930.Row.Index
                    ' The Cal names end in digits, but the code uses them only as cell references;
                    ' the pair for each Cal row is told apart by the final 0 or 1, just as for the
                    ' other items.
                    Select Case e.Column
                        Case MMSECell.Cal930.Column.Index
                            ' Worked case: Cal930 reads False. Cal931 is written True and the
                            ' cursor moves to Cal860.
                            If .Cells(MMSECell.Cal930.Row.Index, MMSECell.Cal930.Column.Index).Value = False Then
                                .Cells(MMSECell.Cal930.Row.Index, MMSECell.Cal931.Column.Index).Value = True
                            Else
                                .Cells(MMSECell.Cal930.Row.Index, MMSECell.Cal931.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSECell.Cal860.Row.Index, MMSECell.Cal860.Column.Index)
                        Case MMSECell.Cal931.Column.Index
                            ' Worked case for the 1 side of Cal930: Cal931 reads True. Cal930 is
                            ' cleared and the cursor moves to Cal860, as it does from the 0
                            ' branch.
                            If .Cells(MMSECell.Cal931.Row.Index, MMSECell.Cal931.Column.Index).Value = False Then
                                .Cells(MMSECell.Cal931.Row.Index, MMSECell.Cal930.Column.Index).Value = True
                            Else
                                .Cells(MMSECell.Cal931.Row.Index, MMSECell.Cal930.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSECell.Cal860.Row.Index, MMSECell.Cal860.Column.Index)
                    End Select
                ' The Cal860 row follows Cal930 and hands on to Cal790. Both of its branches use
                ' Cal860's row for every read and write.
                Case MMSECell.Cal860.Row.Index
                    Select Case e.Column
                        Case MMSECell.Cal860.Column.Index
                            ' Worked case: Cal860 reads True. Cal861 is set False, and the cursor
                            ' moves to Cal790.
                            If .Cells(MMSECell.Cal860.Row.Index, MMSECell.Cal860.Column.Index).Value = False Then
                                .Cells(MMSECell.Cal860.Row.Index, MMSECell.Cal861.Column.Index).Value = True
                            Else
                                .Cells(MMSECell.Cal860.Row.Index, MMSECell.Cal861.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSECell.Cal790.Row.Index, MMSECell.Cal790.Column.Index)
                        Case MMSECell.Cal861.Column.Index
                            If .Cells(MMSECell.Cal861.Row.Index, MMSECell.Cal861.Column.Index).Value = False Then
                                .Cells(MMSECell.Cal861.Row.Index, MMSECell.Cal860.Column.Index).Value = True
                            Else
                                .Cells(MMSECell.Cal861.Row.Index, MMSECell.Cal860.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSECell.Cal790.Row.Index, MMSECell.Cal790.Column.Index)
                    End Select
                ' The Cal790 row hands on to Cal720 from both branches.
                Case MMSECell.Cal790.Row.Index
                    Select Case e.Column
                        Case MMSECell.Cal790.Column.Index
                            ' Worked case: Cal790 reads False. Cal791 becomes True and the cursor
                            ' moves to Cal720.
                            If .Cells(MMSECell.Cal790.Row.Index, MMSECell.Cal790.Column.Index).Value = False Then
                                .Cells(MMSECell.Cal790.Row.Index, MMSECell.Cal791.Column.Index).Value = True
                            Else
                                .Cells(MMSECell.Cal790.Row.Index, MMSECell.Cal791.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSECell.Cal720.Row.Index, MMSECell.Cal720.Column.Index)
                        Case MMSECell.Cal791.Column.Index
                            If .Cells(MMSECell.Cal791.Row.Index, MMSECell.Cal791.Column.Index).Value = False Then
                                .Cells(MMSECell.Cal791.Row.Index, MMSECell.Cal790.Column.Index).Value = True
                            Else
                                .Cells(MMSECell.Cal791.Row.Index, MMSECell.Cal790.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSECell.Cal720.Row.Index, MMSECell.Cal720.Column.Index)
                    End Select
                ' The Cal720 row leads to Cal650, the last of the Cal rows.
                Case MMSECell.Cal720.Row.Index
                    Select Case e.Column
                        Case MMSECell.Cal720.Column.Index
                            ' Worked case: Cal720 reads True. The Else clears Cal721 and the
                            ' cursor moves to Cal650.
                            If .Cells(MMSECell.Cal720.Row.Index, MMSECell.Cal720.Column.Index).Value = False Then
                                .Cells(MMSECell.Cal720.Row.Index, MMSECell.Cal721.Column.Index).Value = True
                            Else
                                .Cells(MMSECell.Cal720.Row.Index, MMSECell.Cal721.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSECell.Cal650.Row.Index, MMSECell.Cal650.Column.Index)
                        Case MMSECell.Cal721.Column.Index
                            If .Cells(MMSECell.Cal721.Row.Index, MMSECell.Cal721.Column.Index).Value = False Then
                                .Cells(MMSECell.Cal721.Row.Index, MMSECell.Cal720.Column.Index).Value = True
                            Else
                                .Cells(MMSECell.Cal721.Row.Index, MMSECell.Cal720.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSECell.Cal650.Row.Index, MMSECell.Cal650.Column.Index)
                    End Select
                ' This is the last Cal row. Both branches send the cursor on to Airport0.
                Case MMSECell.Cal650.Row.Index
                    Select Case e.Column
                        Case MMSECell.Cal650.Column.Index
                            ' Worked case: Cal650 reads False. Cal651 is ticked, and the cursor
                            ' leaves the Cal rows for the Airport row.
                            If .Cells(MMSECell.Cal650.Row.Index, MMSECell.Cal650.Column.Index).Value = False Then
                                .Cells(MMSECell.Cal650.Row.Index, MMSECell.Cal651.Column.Index).Value = True
                            Else
                                .Cells(MMSECell.Cal650.Row.Index, MMSECell.Cal651.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSECell.Airport0.Row.Index, MMSECell.Airport0.Column.Index)
                        Case MMSECell.Cal651.Column.Index
                            If .Cells(MMSECell.Cal651.Row.Index, MMSECell.Cal651.Column.Index).Value = False Then
                                .Cells(MMSECell.Cal651.Row.Index, MMSECell.Cal650.Column.Index).Value = True
                            Else
                                .Cells(MMSECell.Cal651.Row.Index, MMSECell.Cal650.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSECell.Airport0.Row.Index, MMSECell.Airport0.Column.Index)
                    End Select
                ' The Airport row starts the group that runs Airport, Pencil, Sonamu, Yunpil and
                ' Key before RHand.
                Case MMSECell.Airport0.Row.Index
                    Select Case e.Column
                        Case MMSECell.Airport0.Column.Index
                            ' Worked case: Airport0 reads True. Airport1 is cleared and the cursor
                            ' moves to Pencil0.
                            If .Cells(MMSECell.Airport0.Row.Index, MMSECell.Airport0.Column.Index).Value = False Then
                                .Cells(MMSECell.Airport0.Row.Index, MMSECell.Airport1.Column.Index).Value = True
                            Else
                                .Cells(MMSECell.Airport0.Row.Index, MMSECell.Airport1.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSECell.Pencil0.Row.Index, MMSECell.Pencil0.Column.Index)
                        Case MMSECell.Airport1.Column.Index
                            If .Cells(MMSECell.Airport1.Row.Index, MMSECell.Airport1.Column.Index).Value = False Then
                                .Cells(MMSECell.Airport1.Row.Index, MMSECell.Airport0.Column.Index).Value = True
                            Else
                                .Cells(MMSECell.Airport1.Row.Index, MMSECell.Airport0.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSECell.Pencil0.Row.Index, MMSECell.Pencil0.Column.Index)
                    End Select
                ' The Pencil row hands on to Sonamu from both branches.
                Case MMSECell.Pencil0.Row.Index
                    Select Case e.Column
                        Case MMSECell.Pencil0.Column.Index
                            ' Worked case: Pencil0 reads False. Pencil1 is set True and the cursor
                            ' moves to Sonamu0.
                            If .Cells(MMSECell.Pencil0.Row.Index, MMSECell.Pencil0.Column.Index).Value = False Then
                                .Cells(MMSECell.Pencil0.Row.Index, MMSECell.Pencil1.Column.Index).Value = True
                            Else
                                .Cells(MMSECell.Pencil0.Row.Index, MMSECell.Pencil1.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSECell.Sonamu0.Row.Index, MMSECell.Sonamu0.Column.Index)
                        Case MMSECell.Pencil1.Column.Index
                            If .Cells(MMSECell.Pencil1.Row.Index, MMSECell.Pencil1.Column.Index).Value = False Then
                                .Cells(MMSECell.Pencil1.Row.Index, MMSECell.Pencil0.Column.Index).Value = True
                            Else
                                .Cells(MMSECell.Pencil1.Row.Index, MMSECell.Pencil0.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSECell.Sonamu0.Row.Index, MMSECell.Sonamu0.Column.Index)
                    End Select
                ' The Sonamu row leads to Yunpil.
                Case MMSECell.Sonamu0.Row.Index
                    Select Case e.Column
                        Case MMSECell.Sonamu0.Column.Index
                            ' Worked case: Sonamu0 reads True. Sonamu1 is written False and the
                            ' cursor moves to Yunpil0.
                            If .Cells(MMSECell.Sonamu0.Row.Index, MMSECell.Sonamu0.Column.Index).Value = False Then
                                .Cells(MMSECell.Sonamu0.Row.Index, MMSECell.Sonamu1.Column.Index).Value = True
                            Else
                                .Cells(MMSECell.Sonamu0.Row.Index, MMSECell.Sonamu1.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSECell.Yunpil0.Row.Index, MMSECell.Yunpil0.Column.Index)
                        Case MMSECell.Pencil1.Column.Index
                            If .Cells(MMSECell.Sonamu1.Row.Index, MMSECell.Sonamu1.Column.Index).Value = False Then
                                .Cells(MMSECell.Sonamu1.Row.Index, MMSECell.Sonamu0.Column.Index).Value = True
                            Else
                                .Cells(MMSECell.Sonamu1.Row.Index, MMSECell.Sonamu0.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSECell.Yunpil0.Row.Index, MMSECell.Yunpil0.Column.Index)
                    End Select
                ' The Yunpil row leads to Key.
                Case MMSECell.Yunpil0.Row.Index
                    Select Case e.Column
                        Case MMSECell.Yunpil0.Column.Index
                            ' Worked case: Yunpil0 reads False. Yunpil1 is set True and the cursor
                            ' moves to Key0.
                            If .Cells(MMSECell.Yunpil0.Row.Index, MMSECell.Yunpil0.Column.Index).Value = False Then
                                .Cells(MMSECell.Yunpil0.Row.Index, MMSECell.Yunpil1.Column.Index).Value = True
                            Else
                                .Cells(MMSECell.Yunpil0.Row.Index, MMSECell.Yunpil1.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSECell.Key0.Row.Index, MMSECell.Key0.Column.Index)
                        Case MMSECell.Pencil1.Column.Index
                            If .Cells(MMSECell.Yunpil1.Row.Index, MMSECell.Yunpil1.Column.Index).Value = False Then
                                .Cells(MMSECell.Yunpil1.Row.Index, MMSECell.Yunpil0.Column.Index).Value = True
                            Else
                                .Cells(MMSECell.Yunpil1.Row.Index, MMSECell.Yunpil0.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSECell.Key0.Row.Index, MMSECell.Key0.Column.Index)
                    End Select
                ' The Key row is the last before RHand. Both branches name RHand0 as the next
                ' cell.
                Case MMSECell.Key0.Row.Index
                    Select Case e.Column
                        Case MMSECell.Key0.Column.Index
                            ' Worked case: Key0 reads True. The Else clears Key1 and the cursor
                            ' moves to RHand0.
                            If .Cells(MMSECell.Key0.Row.Index, MMSECell.Key0.Column.Index).Value = False Then
                                .Cells(MMSECell.Key0.Row.Index, MMSECell.Key1.Column.Index).Value = True
                            Else
                                .Cells(MMSECell.Key0.Row.Index, MMSECell.Key1.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSECell.RHand0.Row.Index, MMSECell.RHand0.Column.Index)
                        Case MMSECell.Key1.Column.Index
                            If .Cells(MMSECell.Key1.Row.Index, MMSECell.Key1.Column.Index).Value = False Then
                                .Cells(MMSECell.Key1.Row.Index, MMSECell.Key0.Column.Index).Value = True
                            Else
                                .Cells(MMSECell.Key1.Row.Index, MMSECell.Key0.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSECell.RHand0.Row.Index, MMSECell.RHand0.Column.Index)
                    End Select
                ' From here the cursor runs RHand, Ban, Knee, Ganjang, Ogakhyung, Clothes and then
                ' Return.
                Case MMSECell.RHand0.Row.Index
                    Select Case e.Column
                        Case MMSECell.RHand0.Column.Index
                            ' Worked case: RHand0 reads False. RHand1 is ticked and the cursor
                            ' moves to Ban0.
                            If .Cells(MMSECell.RHand0.Row.Index, MMSECell.RHand0.Column.Index).Value = False Then
                                .Cells(MMSECell.RHand0.Row.Index, MMSECell.RHand1.Column.Index).Value = True
                            Else
                                .Cells(MMSECell.RHand0.Row.Index, MMSECell.RHand1.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSECell.Ban0.Row.Index, MMSECell.Ban0.Column.Index)
                        Case MMSECell.RHand1.Column.Index
                            If .Cells(MMSECell.RHand1.Row.Index, MMSECell.RHand1.Column.Index).Value = False Then
                                .Cells(MMSECell.RHand1.Row.Index, MMSECell.RHand0.Column.Index).Value = True
                            Else
                                .Cells(MMSECell.RHand1.Row.Index, MMSECell.RHand0.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSECell.Ban0.Row.Index, MMSECell.Ban0.Column.Index)
                    End Select
                ' The Ban row leads to Knee. The pair is kept opposite here in the same way as in
                ' every earlier row.
                Case MMSECell.Ban0.Row.Index
                    Select Case e.Column
                        Case MMSECell.Ban0.Column.Index
                            ' Worked case: Ban0 reads True. Ban1 is cleared and the cursor moves
                            ' to Knee0.
                            If .Cells(MMSECell.Ban0.Row.Index, MMSECell.Ban0.Column.Index).Value = False Then
                                .Cells(MMSECell.Ban0.Row.Index, MMSECell.Ban1.Column.Index).Value = True
                            Else
                                .Cells(MMSECell.Ban0.Row.Index, MMSECell.Ban1.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSECell.Knee0.Row.Index, MMSECell.Knee0.Column.Index)
                        Case MMSECell.Ban1.Column.Index
                            If .Cells(MMSECell.Ban1.Row.Index, MMSECell.Ban1.Column.Index).Value = False Then
                                .Cells(MMSECell.Ban1.Row.Index, MMSECell.Ban0.Column.Index).Value = True
                            Else
                                .Cells(MMSECell.Ban1.Row.Index, MMSECell.Ban0.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSECell.Knee0.Row.Index, MMSECell.Knee0.Column.Index)
                    End Select
                ' The Knee row leads to Ganjang from both branches.
                Case MMSECell.Knee0.Row.Index
                    Select Case e.Column
                        Case MMSECell.Knee0.Column.Index
                            ' Worked case: Knee0 reads False. Knee1 becomes True and the cursor
                            ' moves to Ganjang0.
                            If .Cells(MMSECell.Knee0.Row.Index, MMSECell.Knee0.Column.Index).Value = False Then
                                .Cells(MMSECell.Knee0.Row.Index, MMSECell.Knee1.Column.Index).Value = True
                            Else
                                .Cells(MMSECell.Knee0.Row.Index, MMSECell.Knee1.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSECell.Ganjang0.Row.Index, MMSECell.Ganjang0.Column.Index)
                        Case MMSECell.Knee1.Column.Index
                            If .Cells(MMSECell.Knee1.Row.Index, MMSECell.Knee1.Column.Index).Value = False Then
                                .Cells(MMSECell.Knee1.Row.Index, MMSECell.Knee0.Column.Index).Value = True
                            Else
                                .Cells(MMSECell.Knee1.Row.Index, MMSECell.Knee0.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSECell.Ganjang0.Row.Index, MMSECell.Ganjang0.Column.Index)
                    End Select
                ' The Ganjang row leads to Ogakhyung.
                Case MMSECell.Ganjang0.Row.Index
                    Select Case e.Column
                        Case MMSECell.Ganjang0.Column.Index
                            ' Worked case: Ganjang0 reads True. Ganjang1 is written False and the
                            ' cursor moves to Ogakhyung0.
                            If .Cells(MMSECell.Ganjang0.Row.Index, MMSECell.Ganjang0.Column.Index).Value = False Then
                                .Cells(MMSECell.Ganjang0.Row.Index, MMSECell.Ganjang1.Column.Index).Value = True
                            Else
                                .Cells(MMSECell.Ganjang0.Row.Index, MMSECell.Ganjang1.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSECell.Ogakhyung0.Row.Index, MMSECell.Ogakhyung0.Column.Index)
                        Case MMSECell.Ganjang1.Column.Index
                            If .Cells(MMSECell.Ganjang1.Row.Index, MMSECell.Ganjang1.Column.Index).Value = False Then
                                .Cells(MMSECell.Ganjang1.Row.Index, MMSECell.Ganjang0.Column.Index).Value = True
                            Else
                                .Cells(MMSECell.Ganjang1.Row.Index, MMSECell.Ganjang0.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSECell.Ogakhyung0.Row.Index, MMSECell.Ogakhyung0.Column.Index)
                    End Select
                ' The Ogakhyung row leads to Clothes, the last item before Return.
                Case MMSECell.Ogakhyung0.Row.Index
                    Select Case e.Column
                        Case MMSECell.Ogakhyung0.Column.Index
                            ' Worked case: Ogakhyung0 reads False. Ogakhyung1 is set True and the
                            ' cursor moves to Clothes0.
                            If .Cells(MMSECell.Ogakhyung0.Row.Index, MMSECell.Ogakhyung0.Column.Index).Value = False Then
                                .Cells(MMSECell.Ogakhyung0.Row.Index, MMSECell.Ogakhyung1.Column.Index).Value = True
                            Else
                                .Cells(MMSECell.Ogakhyung0.Row.Index, MMSECell.Ogakhyung1.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSECell.Clothes0.Row.Index, MMSECell.Clothes0.Column.Index)
                        Case MMSECell.Ogakhyung1.Column.Index
                            If .Cells(MMSECell.Ogakhyung1.Row.Index, MMSECell.Ogakhyung1.Column.Index).Value = False Then
                                .Cells(MMSECell.Ogakhyung1.Row.Index, MMSECell.Ogakhyung0.Column.Index).Value = True
                            Else
                                .Cells(MMSECell.Ogakhyung1.Row.Index, MMSECell.Ogakhyung0.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSECell.Clothes0.Row.Index, MMSECell.Clothes0.Column.Index)
                    End Select
                ' The Clothes row hands the cursor to Return, the final item in the chain.
                Case MMSECell.Clothes0.Row.Index
                    Select Case e.Column
                        Case MMSECell.Clothes0.Column.Index
                            ' Worked case: Clothes0 reads True. Clothes1 is cleared and the cursor
                            ' moves to Return0.
                            If .Cells(MMSECell.Clothes0.Row.Index, MMSECell.Clothes0.Column.Index).Value = False Then
                                .Cells(MMSECell.Clothes0.Row.Index, MMSECell.Clothes1.Column.Index).Value = True
                            Else
                                .Cells(MMSECell.Clothes0.Row.Index, MMSECell.Clothes1.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSECell.Return0.Row.Index, MMSECell.Return0.Column.Index)
                        Case MMSECell.Clothes1.Column.Index
                            If .Cells(MMSECell.Clothes1.Row.Index, MMSECell.Clothes1.Column.Index).Value = False Then
                                .Cells(MMSECell.Clothes1.Row.Index, MMSECell.Clothes0.Column.Index).Value = True
                            Else
                                .Cells(MMSECell.Clothes1.Row.Index, MMSECell.Clothes0.Column.Index).Value = False
                            End If
                            .SetActiveCell(MMSECell.Return0.Row.Index, MMSECell.Return0.Column.Index)
                    End Select
                ' Return is the final item. No next row exists, so neither branch calls
                ' SetActiveCell.
                Case MMSECell.Return0.Row.Index
                    Select Case e.Column
                        Case MMSECell.Return0.Column.Index
                            ' Worked case: Return0 reads False. Return1 is written True, the Save
                            ' button then takes focus, and AllScoreCalc still runs afterwards, so
                            ' the total is current when focus reaches it.
                            If .Cells(MMSECell.Return0.Row.Index, MMSECell.Return0.Column.Index).Value = False Then
                                .Cells(MMSECell.Return0.Row.Index, MMSECell.Return1.Column.Index).Value = True
                            Else
                                .Cells(MMSECell.Return0.Row.Index, MMSECell.Return1.Column.Index).Value = False
                            End If
                            ' Focus leaves the grid for the Save button on public_Main, so the
                            ' user can save straight after the last answer. This ties the control
                            ' to that form's btnSave.
                            public_Main.btnSave.Focus()
                        Case MMSECell.Return1.Column.Index
                            ' Worked case for the 1 side of Return: Return1 reads True. Return0 is
                            ' cleared and focus goes to the Save button, the same result as in the
                            ' 0 branch.
                            If .Cells(MMSECell.Return1.Row.Index, MMSECell.Return1.Column.Index).Value = False Then
                                .Cells(MMSECell.Return1.Row.Index, MMSECell.Return0.Column.Index).Value = True
                            Else
                                .Cells(MMSECell.Return1.Row.Index, MMSECell.Return0.Column.Index).Value = False
                            End If
                            ' This keeps the same behaviour when the other box of the last item is
                            ' clicked.
                            public_Main.btnSave.Focus()
                    End Select
            End Select
            ' This sits outside both Select blocks, so it runs after every button click on the
            ' sheet, even one that matched no Case. It must stay after the partner cell is
            ' written, so the total reads both boxes of the pair in their final state. Moving it
            ' above the Select would score the partner's old value.
            AllScoreCalc()
        End With

    End Sub

End Class
