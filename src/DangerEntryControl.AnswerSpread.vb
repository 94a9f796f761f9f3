' Handles clicks on the check boxes in column 3 of the first sheet of AnswerSpread. It keeps one
' answer per question group, moves the cursor to the next group and scores the whole form. The
' click handler first resets fonts and applies the one-per-group rule for the clicked row. It then
' walks every answer row to bold the checked answers, write the summed group points into row 40
' and show a score label on the object held in public_Main. public_Main must be set before any
' button is clicked, because the handler reaches the save button and score label through it. A
' second routine copies tagged cells of the same sheet into the NSdanger02 fields.
Imports FarPoint.Win.Spread

Partial Public Class DangerEntryControl
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Late-bound holder for the owning form. The handler calls btnSave.Focus() and sets
    ''' lblScoreAll's text and font through it, so these members are resolved at run time. A missing
    ''' member or an unset field fails only when a click reaches those lines.
    ''' </summary>
    Public public_Main As Object

    ''' <summary>
    ''' Runs on every button click in AnswerSpread, whatever its row. Rows with no Case below (10,
    ''' 12, 23, 28, 29, 34, 35 and anything past 39) skip the group rule but still trigger the full
    ''' rescore.
    ''' </summary>
    Friend Sub sprNS02_ButtonClicked(ByVal sender As System.Object, ByVal e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles AnswerSpread.ButtonClicked
        ' Sheet 0 holds all answer rows: column 3 has the check boxes, column 2 their labels, and
        ' row 40 of column 3 receives the total.
        Dim _vSheet As SheetView = AnswerSpread.Sheets(0)
        Dim max As Integer
        ' One score holder per question group, each starting at 0: i for rows 0-3, o for 4-7, r
        ' for 8, 9, 11 and 13, s for 14-18, t for 19-22, x for 24-27, array_1 for 30-33 and
        ' array_2 for 36-39. total is their sum.
        Dim i As Integer, o As Integer, r As Integer, s As Integer, t As Integer, x As Integer, array_1 As Integer, array_2 As Integer, total As Integer
        ' Last row index holding an answer check box; the total is written one row below, in row
        ' 40.
        max = 39
        ' Column 3 goes back to regular font for every answer row before the rules below run.
        For i1 As Integer = 0 To max 'Max는 Row 의숫자
            _vSheet.Cells(i1, 3).Font = New Font("gulim", 9, FontStyle.Regular)
        Next
        ' One-per-group rule: when the clicked box has just become checked, the other boxes of its
        ' group are cleared and the active cell jumps to the first row of the next group.
        ' Unchecking a box changes nothing else here, so a group can end up with no answer.
        ' Example: checking row 5 clears rows 4, 6 and 7 and moves the cursor to row 8.
        Select Case e.Row
            Case 0
                If _vSheet.Cells(0, 3).Value = True Then
                    _vSheet.Cells(1, 3).Value = False
                    _vSheet.Cells(2, 3).Value = False
                    _vSheet.Cells(3, 3).Value = False
                    ' SetActiveCell only moves the grid cursor; it does not check or change the
                    ' target box.
                    _vSheet.SetActiveCell(4, 3)
                End If
            Case 1
                If _vSheet.Cells(1, 3).Value = True Then
                    _vSheet.Cells(0, 3).Value = False
                    _vSheet.Cells(2, 3).Value = False
                    _vSheet.Cells(3, 3).Value = False
                    _vSheet.SetActiveCell(4, 3)
                End If
            Case 2
                If _vSheet.Cells(2, 3).Value = True Then
                    _vSheet.Cells(0, 3).Value = False
                    _vSheet.Cells(1, 3).Value = False
                    _vSheet.Cells(3, 3).Value = False
                    _vSheet.SetActiveCell(4, 3)
                End If
            Case 3
                If _vSheet.Cells(3, 3).Value = True Then
                    _vSheet.Cells(0, 3).Value = False
                    _vSheet.Cells(1, 3).Value = False
                    _vSheet.Cells(2, 3).Value = False
                    _vSheet.SetActiveCell(4, 3)
                End If
            Case 4
                If _vSheet.Cells(4, 3).Value = True Then
                    _vSheet.Cells(5, 3).Value = False
                    _vSheet.Cells(6, 3).Value = False
                    _vSheet.Cells(7, 3).Value = False
                    _vSheet.SetActiveCell(8, 3)
                End If
            Case 5
                If _vSheet.Cells(5, 3).Value = True Then
                    _vSheet.Cells(4, 3).Value = False
                    _vSheet.Cells(6, 3).Value = False
                    _vSheet.Cells(7, 3).Value = False
                    _vSheet.SetActiveCell(8, 3)
                End If
            Case 6
                If _vSheet.Cells(6, 3).Value = True Then
                    _vSheet.Cells(4, 3).Value = False
                    _vSheet.Cells(5, 3).Value = False
                    _vSheet.Cells(7, 3).Value = False
                    _vSheet.SetActiveCell(8, 3)
                End If
            Case 7
                If _vSheet.Cells(7, 3).Value = True Then
                    _vSheet.Cells(4, 3).Value = False
                    _vSheet.Cells(5, 3).Value = False
                    _vSheet.Cells(6, 3).Value = False
                    _vSheet.SetActiveCell(8, 3)
                End If
            ' This group uses rows 8, 9, 11 and 13 only. Rows 10 and 12 are neither cleared here
            ' nor scored below.
            Case 8
                If _vSheet.Cells(8, 3).Value = True Then
                    _vSheet.Cells(9, 3).Value = False
                    _vSheet.Cells(11, 3).Value = False
                    _vSheet.Cells(13, 3).Value = False
                    _vSheet.SetActiveCell(14, 3)
                End If
            Case 9
                If _vSheet.Cells(9, 3).Value = True Then
                    _vSheet.Cells(8, 3).Value = False
                    _vSheet.Cells(11, 3).Value = False
                    _vSheet.Cells(13, 3).Value = False
                    _vSheet.SetActiveCell(14, 3)
                End If
            Case 11
                If _vSheet.Cells(11, 3).Value = True Then
                    _vSheet.Cells(8, 3).Value = False
                    _vSheet.Cells(9, 3).Value = False
                    _vSheet.Cells(13, 3).Value = False
                    _vSheet.SetActiveCell(14, 3)
                End If
            Case 13
                If _vSheet.Cells(13, 3).Value = True Then
                    _vSheet.Cells(8, 3).Value = False
                    _vSheet.Cells(9, 3).Value = False
                    _vSheet.Cells(11, 3).Value = False
                    _vSheet.SetActiveCell(14, 3)
                End If
            ' The only five-answer group, rows 14 to 18, so each of its cases clears four other
            ' rows before jumping to row 19.
            Case 14
                If _vSheet.Cells(14, 3).Value = True Then
                    _vSheet.Cells(15, 3).Value = False
                    _vSheet.Cells(16, 3).Value = False
                    _vSheet.Cells(17, 3).Value = False
                    _vSheet.Cells(18, 3).Value = False
                    _vSheet.SetActiveCell(19, 3)
                End If
            Case 15
                If _vSheet.Cells(15, 3).Value = True Then
                    _vSheet.Cells(14, 3).Value = False
                    _vSheet.Cells(16, 3).Value = False
                    _vSheet.Cells(17, 3).Value = False
                    _vSheet.Cells(18, 3).Value = False
                    _vSheet.SetActiveCell(19, 3)
                End If
            Case 16
                If _vSheet.Cells(16, 3).Value = True Then
                    _vSheet.Cells(14, 3).Value = False
                    _vSheet.Cells(15, 3).Value = False
                    _vSheet.Cells(17, 3).Value = False
                    _vSheet.Cells(18, 3).Value = False
                    _vSheet.SetActiveCell(19, 3)
                End If
            Case 17
                If _vSheet.Cells(17, 3).Value = True Then
                    _vSheet.Cells(14, 3).Value = False
                    _vSheet.Cells(15, 3).Value = False
                    _vSheet.Cells(16, 3).Value = False
                    _vSheet.Cells(18, 3).Value = False
                    _vSheet.SetActiveCell(19, 3)
                End If
            Case 18
                If _vSheet.Cells(18, 3).Value = True Then
                    _vSheet.Cells(15, 3).Value = False
                    _vSheet.Cells(16, 3).Value = False
                    _vSheet.Cells(17, 3).Value = False
                    _vSheet.Cells(14, 3).Value = False
                    _vSheet.SetActiveCell(19, 3)
                End If
            ' The next group starts at row 24, so the jump passes over row 23. In the same way,
            ' rows 28-29 and 34-35 lie between later groups and are never targets.
            Case 19
                If _vSheet.Cells(19, 3).Value = True Then
                    _vSheet.Cells(20, 3).Value = False
                    _vSheet.Cells(21, 3).Value = False
                    _vSheet.Cells(22, 3).Value = False
                    _vSheet.SetActiveCell(24, 3)
                End If
            Case 20
                If _vSheet.Cells(20, 3).Value = True Then
                    _vSheet.Cells(19, 3).Value = False
                    _vSheet.Cells(21, 3).Value = False
                    _vSheet.Cells(22, 3).Value = False
                    _vSheet.SetActiveCell(24, 3)
                End If
            Case 21
                If _vSheet.Cells(21, 3).Value = True Then
                    _vSheet.Cells(19, 3).Value = False
                    _vSheet.Cells(20, 3).Value = False
                    _vSheet.Cells(22, 3).Value = False
                    _vSheet.SetActiveCell(24, 3)
                End If
            Case 22
                If _vSheet.Cells(22, 3).Value = True Then
                    _vSheet.Cells(19, 3).Value = False
                    _vSheet.Cells(20, 3).Value = False
                    _vSheet.Cells(21, 3).Value = False
                    _vSheet.SetActiveCell(24, 3)
                End If
            Case 24
                If _vSheet.Cells(24, 3).Value = True Then
                    _vSheet.Cells(25, 3).Value = False
                    _vSheet.Cells(26, 3).Value = False
                    _vSheet.Cells(27, 3).Value = False
                    _vSheet.SetActiveCell(30, 3)
                End If
            Case 25
                If _vSheet.Cells(25, 3).Value = True Then
                    _vSheet.Cells(24, 3).Value = False
                    _vSheet.Cells(26, 3).Value = False
                    _vSheet.Cells(27, 3).Value = False
                    _vSheet.SetActiveCell(30, 3)
                End If
            Case 26
                If _vSheet.Cells(26, 3).Value = True Then
                    _vSheet.Cells(24, 3).Value = False
                    _vSheet.Cells(25, 3).Value = False
                    _vSheet.Cells(27, 3).Value = False
                    _vSheet.SetActiveCell(30, 3)
                End If
            Case 27
                If _vSheet.Cells(27, 3).Value = True Then
                    _vSheet.Cells(24, 3).Value = False
                    _vSheet.Cells(25, 3).Value = False
                    _vSheet.Cells(26, 3).Value = False
                    _vSheet.SetActiveCell(30, 3)
                End If
            Case 30
                If _vSheet.Cells(30, 3).Value = True Then
                    _vSheet.Cells(31, 3).Value = False
                    _vSheet.Cells(32, 3).Value = False
                    _vSheet.Cells(33, 3).Value = False
                    _vSheet.SetActiveCell(36, 3)
                End If
            Case 31
                If _vSheet.Cells(31, 3).Value = True Then
                    _vSheet.Cells(30, 3).Value = False
                    _vSheet.Cells(32, 3).Value = False
                    _vSheet.Cells(33, 3).Value = False
                    _vSheet.SetActiveCell(36, 3)
                End If
            Case 32
                If _vSheet.Cells(32, 3).Value = True Then
                    _vSheet.Cells(30, 3).Value = False
                    _vSheet.Cells(31, 3).Value = False
                    _vSheet.Cells(33, 3).Value = False
                    _vSheet.SetActiveCell(36, 3)
                End If
            Case 33
                If _vSheet.Cells(33, 3).Value = True Then
                    _vSheet.Cells(30, 3).Value = False
                    _vSheet.Cells(31, 3).Value = False
                    _vSheet.Cells(32, 3).Value = False
                    _vSheet.SetActiveCell(36, 3)
                End If
            ' Last group: instead of moving to another cell, focus goes to the save button on the
            ' form held in public_Main.
            Case 36
                If _vSheet.Cells(36, 3).Value = True Then
                    _vSheet.Cells(37, 3).Value = False
                    _vSheet.Cells(38, 3).Value = False
                    _vSheet.Cells(39, 3).Value = False
                    public_Main.btnSave.Focus()
                End If
            Case 37
                If _vSheet.Cells(37, 3).Value = True Then
                    _vSheet.Cells(36, 3).Value = False
                    _vSheet.Cells(38, 3).Value = False
                    _vSheet.Cells(39, 3).Value = False
                    public_Main.btnSave.Focus()
                End If
            Case 38
                If _vSheet.Cells(38, 3).Value = True Then
                    _vSheet.Cells(36, 3).Value = False
                    _vSheet.Cells(37, 3).Value = False
                    _vSheet.Cells(39, 3).Value = False
                    public_Main.btnSave.Focus()
                End If
            Case 39
                If _vSheet.Cells(39, 3).Value = True Then
                    _vSheet.Cells(36, 3).Value = False
                    _vSheet.Cells(37, 3).Value = False
                    _vSheet.Cells(38, 3).Value = False
                    public_Main.btnSave.Focus()
                End If
        End Select

        ' Rescore pass over all answer rows in ascending order. A checked box bolds its label in
        ' column 2 and sets its group's points; an unchecked one sets that label back to regular.
        ' The group variables are only ever assigned, so a group with no checked row adds 0. If
        ' two rows of a group are checked, the higher row's points win.
        For j As Integer = 0 To max
            ' Cell values are compared late-bound against True and then False. Only a value
            ' matching one of them changes the label font.
            If _vSheet.Cells(j, 3).Value = True Then
                _vSheet.Cells(j, 2).Font = New Font("gulim", 9, FontStyle.Bold)
                ' Points per answer: most groups give 0 to 3, but r gives 0, 1, 5 or 8 and s gives
                ' 0, 2, 4, 6 or 8. The largest possible total is therefore 3+3+8+8+3+3+3+3 = 34.
                Select Case j
                    Case 0
                        i = 0
                    Case 1
                        i = 1
                    Case 2
                        i = 2
                    Case 3
                        i = 3
                    Case 4
                        o = 0
                    Case 5
                        o = 1
                    Case 6
                        o = 2
                    Case 7
                        o = 3
                    Case 8
                        r = 0
                    Case 9
                        r = 1
                    Case 11
                        r = 5
                    Case 13
                        r = 8
                    Case 14
                        s = 0
                    Case 15
                        s = 2
                    Case 16
                        s = 4
                    Case 17
                        s = 6
                    Case 18
                        s = 8
                    Case 19
                        t = 0
                    Case 20
                        t = 1
                    Case 21
                        t = 2
                    Case 22
                        t = 3
                    Case 24
                        x = 0
                    Case 25
                        x = 1
                    Case 26
                        x = 2
                    Case 27
                        x = 3
                    Case 30
                        array_1 = 0
                    Case 31
                        array_1 = 1
                    Case 32
                        array_1 = 2
                    Case 33
                        array_1 = 3
                    Case 36
                        array_2 = 0
                    Case 37
                        array_2 = 1
                    Case 38
                        array_2 = 2
                    Case 39
                        array_2 = 3
                End Select
                ' The total is recomputed after every checked row, so the value left in row 40 and
                ' on the label comes from the last checked row. By then, every earlier group's
                ' points are already in place. Example: rows 3, 7, 13 and 18 checked gives 3+3+8+8
                ' = 22. If no box is checked, neither row 40 nor the label is touched, and both
                ' keep their previous values.
                total = i + o + r + s + t + x + array_1 + array_2
                ' final total score
                _vSheet.Cells(40, 3).Value = total
                ' Three bands: 15 to 19 shows the first label text with the total in brackets at
                ' 18 point bold, and 20 and above shows the second text at 13 point bold. Below 15
                ' the text is cleared but the font set last is kept. The example total of 22 takes
                ' the second branch.
                If total >= 15 And total < 20 Then
                    public_Main.lblScoreAll.text = "고위험군(" & total & ")"
                    public_Main.lblScoreAll.Font = New Font("gulim", 18, FontStyle.Bold)
                ElseIf total >= 20 Then
                    ' lblScoreall and lblScoreAll differ only in case. Visual Basic late binding
                    ' matches member names without regard to case, so both reach the same label.
                    public_Main.lblScoreall.text = "개인간병고려(" & total & ")"
                    public_Main.lblScoreAll.Font = New Font("gulim", 13, FontStyle.Bold)
                ElseIf total < 15 Then
                    public_Main.lblScoreall.text = ""
                End If
            ElseIf _vSheet.Cells(j, 3).Value = False Then
                _vSheet.Cells(j, 2).Font = New Font("gulim", 9, FontStyle.Regular)
            End If
        Next

        ' Only the local reference is dropped; the sheet itself stays with AnswerSpread.
        _vSheet = Nothing
    End Sub

    ''' <summary>
    ''' Fills the NSdanger02 fields from the first sheet of AnswerSpread by cell tag. Tags A1_2_1 to
    ''' A1_2_49, plus A1_2_작성자, are each stored in the field of the same name. The lookup goes only
    ''' by tag, so moving a tagged cell to another row or column does not change what lands in each
    ''' field, while renaming a tag does.
    ''' </summary>
    Private Sub GetNSdanger02()
        Dim _vSheet As SheetView
        _vSheet = AnswerSpread.Sheets(0)
        ' The first argument of GetCellFromTag gives no starting cell for the search; the tag
        ' string names the cell wanted.
        NSdanger02.A1_2_1 = _vSheet.GetCellFromTag(Nothing, "A1_2_1")
        NSdanger02.A1_2_2 = _vSheet.GetCellFromTag(Nothing, "A1_2_2")
        NSdanger02.A1_2_3 = _vSheet.GetCellFromTag(Nothing, "A1_2_3")
        NSdanger02.A1_2_4 = _vSheet.GetCellFromTag(Nothing, "A1_2_4")
        NSdanger02.A1_2_5 = _vSheet.GetCellFromTag(Nothing, "A1_2_5")
        NSdanger02.A1_2_6 = _vSheet.GetCellFromTag(Nothing, "A1_2_6")
        NSdanger02.A1_2_7 = _vSheet.GetCellFromTag(Nothing, "A1_2_7")
        NSdanger02.A1_2_8 = _vSheet.GetCellFromTag(Nothing, "A1_2_8")
        NSdanger02.A1_2_9 = _vSheet.GetCellFromTag(Nothing, "A1_2_9")
        NSdanger02.A1_2_10 = _vSheet.GetCellFromTag(Nothing, "A1_2_10")
        NSdanger02.A1_2_11 = _vSheet.GetCellFromTag(Nothing, "A1_2_11")
        NSdanger02.A1_2_12 = _vSheet.GetCellFromTag(Nothing, "A1_2_12")
        NSdanger02.A1_2_13 = _vSheet.GetCellFromTag(Nothing, "A1_2_13")
        NSdanger02.A1_2_14 = _vSheet.GetCellFromTag(Nothing, "A1_2_14")
        NSdanger02.A1_2_15 = _vSheet.GetCellFromTag(Nothing, "A1_2_15")
        NSdanger02.A1_2_16 = _vSheet.GetCellFromTag(Nothing, "A1_2_16")
        NSdanger02.A1_2_17 = _vSheet.GetCellFromTag(Nothing, "A1_2_17")
        NSdanger02.A1_2_18 = _vSheet.GetCellFromTag(Nothing, "A1_2_18")
        NSdanger02.A1_2_19 = _vSheet.GetCellFromTag(Nothing, "A1_2_19")
        NSdanger02.A1_2_20 = _vSheet.GetCellFromTag(Nothing, "A1_2_20")
        NSdanger02.A1_2_21 = _vSheet.GetCellFromTag(Nothing, "A1_2_21")
        NSdanger02.A1_2_22 = _vSheet.GetCellFromTag(Nothing, "A1_2_22")
        NSdanger02.A1_2_23 = _vSheet.GetCellFromTag(Nothing, "A1_2_23")
        NSdanger02.A1_2_24 = _vSheet.GetCellFromTag(Nothing, "A1_2_24")
        NSdanger02.A1_2_25 = _vSheet.GetCellFromTag(Nothing, "A1_2_25")
        NSdanger02.A1_2_26 = _vSheet.GetCellFromTag(Nothing, "A1_2_26")
        NSdanger02.A1_2_27 = _vSheet.GetCellFromTag(Nothing, "A1_2_27")
        NSdanger02.A1_2_28 = _vSheet.GetCellFromTag(Nothing, "A1_2_28")
        NSdanger02.A1_2_29 = _vSheet.GetCellFromTag(Nothing, "A1_2_29")
        NSdanger02.A1_2_30 = _vSheet.GetCellFromTag(Nothing, "A1_2_30")
        NSdanger02.A1_2_31 = _vSheet.GetCellFromTag(Nothing, "A1_2_31")
        NSdanger02.A1_2_32 = _vSheet.GetCellFromTag(Nothing, "A1_2_32")
        NSdanger02.A1_2_33 = _vSheet.GetCellFromTag(Nothing, "A1_2_33")
        NSdanger02.A1_2_34 = _vSheet.GetCellFromTag(Nothing, "A1_2_34")
        NSdanger02.A1_2_35 = _vSheet.GetCellFromTag(Nothing, "A1_2_35")
        NSdanger02.A1_2_36 = _vSheet.GetCellFromTag(Nothing, "A1_2_36")
        NSdanger02.A1_2_37 = _vSheet.GetCellFromTag(Nothing, "A1_2_37")
        NSdanger02.A1_2_38 = _vSheet.GetCellFromTag(Nothing, "A1_2_38")
        NSdanger02.A1_2_39 = _vSheet.GetCellFromTag(Nothing, "A1_2_39")
        NSdanger02.A1_2_40 = _vSheet.GetCellFromTag(Nothing, "A1_2_40")
        NSdanger02.A1_2_41 = _vSheet.GetCellFromTag(Nothing, "A1_2_41")
        NSdanger02.A1_2_42 = _vSheet.GetCellFromTag(Nothing, "A1_2_42")
        NSdanger02.A1_2_43 = _vSheet.GetCellFromTag(Nothing, "A1_2_43")
        NSdanger02.A1_2_44 = _vSheet.GetCellFromTag(Nothing, "A1_2_44")
        NSdanger02.A1_2_45 = _vSheet.GetCellFromTag(Nothing, "A1_2_45")
        NSdanger02.A1_2_46 = _vSheet.GetCellFromTag(Nothing, "A1_2_46")
        NSdanger02.A1_2_47 = _vSheet.GetCellFromTag(Nothing, "A1_2_47")
        NSdanger02.A1_2_48 = _vSheet.GetCellFromTag(Nothing, "A1_2_48")
        NSdanger02.A1_2_49 = _vSheet.GetCellFromTag(Nothing, "A1_2_49")
        ' The last tag ends in a Korean word instead of a number and fills the field with the same
        ' suffix.
        NSdanger02.A1_2_작성자 = _vSheet.GetCellFromTag(Nothing, "A1_2_작성자")

        _vSheet = Nothing
    End Sub

End Class
