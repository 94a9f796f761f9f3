' Fills the item texts of a scored checklist, held in a Spread grid, from the baselist table, and
' totals the checked answers into a score. On load, the tagged grid cells are looked up first and
' kept in NSdanger01. Then the texts for bl_myung 'A1_1' are read and written into those cells by
' tag, so the designer layout can move as long as the tags stay. Each button click in the grid
' keeps the answers of one item mutually exclusive and moves focus onward. It also bolds the
' checked answers and recomputes the total into cell (22, 3) and into a label on the form held in
' public_Main.
Imports FarPoint.Win.Spread
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread

Public Class frmA1

    ''' <summary>
    ''' Holds cell references that GetNSdanger01 resolves from tags. A1ChangeLoad reads their
    ''' Row.Index and Column.Index, so this must be filled before that method runs.
    ''' </summary>
    Private NSdanger01 As modCommonForm.NSdanger01
    ''' <summary>
    ''' Late-bound reference to the hosting form. The click handler calls its btnSave and
    ''' lblScoreAll members, so it must be assigned before any button click that leaves a row
    ''' checked.
    ''' </summary>
    Public public_Main As Object

    Private Sub frmA1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SpreadSetCursor(Me, True)
        ' Runs before A1ChangeLoad, because that method places its texts using the cell references
        ' gathered here.
        GetNSdanger01()
        A1ChangeLoad()
    End Sub

    Private Sub A1ChangeLoad()
        Dim SQL As String
        Dim DT As DataTable
        Dim txt() As String
        ' Allocates indexes 0 to 21. Index 0 stays unused, so txt(n) lines up with tag A1_1_n.
        ReDim Preserve txt(21)

        ' The ORDER BY takes the number after 'A1_1_' and adds 0 so the sort is numeric: A1_1_10
        ' comes after A1_1_9, where text order would put it right after A1_1_1. The loop below
        ' depends on this order, since row i - 1 becomes item i.
        SQL = " SELECT * FROM baselist WHERE bl_gubun = 'CF' and bl_myung = 'A1_1' order by substring_index(bl_code, 'A1_1_', -1) + 0 "
        DT = My_SELECT(myCon, SQL, WSREC.DBDir)
        ' With fewer than the 20 item rows, the item texts set in the designer stay as they are.
        If DT.Rows.Count < 20 Then Return

        ' Only a table holding exactly the 20 item rows gets the summary row A1_1_21 added. It is
        ' added once, because afterwards the count is 21, which the loop below reads (rows 0 to 20).
        If DT.Rows.Count = 20 Then
            ' The inserted text states the same score bands (24 or less, 25 to 50, 51 or more)
            ' that sprMFS_ButtonClicked uses for its label.
            SQL = "INSERT INTO baselist (bl_gubun, bl_code, bl_myung, bl_etc1) 
                       VALUES (
                       'CF', 'A1_1_21', 'A1_1', 'MFS <= 24 [정상] / 25 <= MFS <= 50 [낙상 저위험 환자] / MFS >= 51 [낙상 고위험 환자]') "

            My_EXECUTE(myCon, SQL, WSREC.DBDir)

            SQL = " SELECT * FROM baselist WHERE bl_gubun = 'CF' and bl_myung = 'A1_1' order by substring_index(bl_code, 'A1_1_', -1) + 0 "
            DT = My_SELECT(myCon, SQL, WSREC.DBDir)
        End If

        With Me.sprMFS.Sheets(0)
            ' Result row 0 goes to txt(1) and row 20 (A1_1_21) to txt(21). Any rows past the 21st
            ' are ignored.
            For i = 1 To 21
                txt(i) = DT.Rows(i - 1).Item("bl_etc1")
            Next

            ' Each text is placed at the row and column of the cell that carries the matching tag.
            ' Moving cells in the designer therefore needs no change here as long as the tags
            ' stay.
            .Cells(NSdanger01.A1_1_1.Row.Index, NSdanger01.A1_1_1.Column.Index).Text = txt(1)
            .Cells(NSdanger01.A1_1_2.Row.Index, NSdanger01.A1_1_2.Column.Index).Text = txt(2)
            .Cells(NSdanger01.A1_1_3.Row.Index, NSdanger01.A1_1_3.Column.Index).Text = txt(3)
            .Cells(NSdanger01.A1_1_4.Row.Index, NSdanger01.A1_1_4.Column.Index).Text = txt(4)
            .Cells(NSdanger01.A1_1_5.Row.Index, NSdanger01.A1_1_5.Column.Index).Text = txt(5)
            .Cells(NSdanger01.A1_1_6.Row.Index, NSdanger01.A1_1_6.Column.Index).Text = txt(6)
            .Cells(NSdanger01.A1_1_7.Row.Index, NSdanger01.A1_1_7.Column.Index).Text = txt(7)
            .Cells(NSdanger01.A1_1_8.Row.Index, NSdanger01.A1_1_8.Column.Index).Text = txt(8)
            .Cells(NSdanger01.A1_1_9.Row.Index, NSdanger01.A1_1_9.Column.Index).Text = txt(9)
            .Cells(NSdanger01.A1_1_10.Row.Index, NSdanger01.A1_1_10.Column.Index).Text = txt(10)
            .Cells(NSdanger01.A1_1_11.Row.Index, NSdanger01.A1_1_11.Column.Index).Text = txt(11)
            .Cells(NSdanger01.A1_1_12.Row.Index, NSdanger01.A1_1_12.Column.Index).Text = txt(12)
            .Cells(NSdanger01.A1_1_13.Row.Index, NSdanger01.A1_1_13.Column.Index).Text = txt(13)
            .Cells(NSdanger01.A1_1_14.Row.Index, NSdanger01.A1_1_14.Column.Index).Text = txt(14)
            .Cells(NSdanger01.A1_1_15.Row.Index, NSdanger01.A1_1_15.Column.Index).Text = txt(15)
            .Cells(NSdanger01.A1_1_16.Row.Index, NSdanger01.A1_1_16.Column.Index).Text = txt(16)
            .Cells(NSdanger01.A1_1_17.Row.Index, NSdanger01.A1_1_17.Column.Index).Text = txt(17)
            .Cells(NSdanger01.A1_1_18.Row.Index, NSdanger01.A1_1_18.Column.Index).Text = txt(18)
            .Cells(NSdanger01.A1_1_19.Row.Index, NSdanger01.A1_1_19.Column.Index).Text = txt(19)
            .Cells(NSdanger01.A1_1_20.Row.Index, NSdanger01.A1_1_20.Column.Index).Text = txt(20)
            .Cells(NSdanger01.A1_1_21.Row.Index, NSdanger01.A1_1_21.Column.Index).Text = txt(21)
        End With
    End Sub

    ''' <summary>
    ''' Handles a click on a check button in the grid. It first applies the choice rules for the
    ''' clicked row, then walks rows 0 to 18 to restyle the answers and rebuild the total. Column 3
    ''' holds the check values, and column 2 holds the answer text whose font shows the choice.
    ''' </summary>
    Friend Sub sprMFS_ButtonClicked(sender As Object, e As EditorNotifyEventArgs) Handles sprMFS.ButtonClicked
        Dim s1 As Integer, s2 As Integer, s3 As Integer, s4 As Integer, s5 As Integer, s6 As Integer, s7 As Integer
        With Me.sprMFS.Sheets(0)
            ' Resets the answer fonts before the state changes. The loop at the end sets bold or
            ' regular again for rows 0 to 18 from the final check values.
            For i = 0 To 17
                .Cells(i, 2).Font = New System.Drawing.Font("gulim", 9, FontStyle.Regular)
            Next

            ' Two-answer items (rows 0/1, 3/4, 10/11, 17/18) set the partner to the opposite of
            ' the clicked value, so exactly one of the pair ends checked. Three-answer items (rows
            ' 6-8, 13-15) clear the others only when the clicked one becomes checked, so all three
            ' may end unchecked. Focus then moves to the first row of the next item.
            Select Case e.Row
                Case 0
                    If .Cells(0, 3).Value = False Then
                        .Cells(1, 3).Value = True
                    Else
                        .Cells(1, 3).Value = False
                    End If
                    .SetActiveCell(3, 3)
                Case 1
                    If .Cells(1, 3).Value = False Then
                        .Cells(0, 3).Value = True
                    Else
                        .Cells(0, 3).Value = False
                    End If
                    .SetActiveCell(3, 3)
                Case 3
                    If .Cells(3, 3).Value = False Then
                        .Cells(4, 3).Value = True
                    Else
                        .Cells(4, 3).Value = False
                    End If
                    .SetActiveCell(6, 3)
                Case 4
                    If .Cells(4, 3).Value = False Then
                        .Cells(3, 3).Value = True
                    Else
                        .Cells(3, 3).Value = False
                    End If
                    .SetActiveCell(6, 3)
                Case 6
                    If .Cells(6, 3).Value = True Then
                        .Cells(7, 3).Value = False
                        .Cells(8, 3).Value = False
                    End If
                    .SetActiveCell(10, 3)
                Case 7
                    If .Cells(7, 3).Value = True Then
                        .Cells(6, 3).Value = False
                        .Cells(8, 3).Value = False
                    End If
                    .SetActiveCell(10, 3)
                Case 8
                    If .Cells(8, 3).Value = True Then
                        .Cells(6, 3).Value = False
                        .Cells(7, 3).Value = False
                    End If
                    .SetActiveCell(10, 3)
                Case 10
                    If .Cells(10, 3).Value = False Then
                        .Cells(11, 3).Value = True
                    Else
                        .Cells(11, 3).Value = False
                    End If
                    .SetActiveCell(13, 3)
                Case 11
                    If .Cells(11, 3).Value = False Then
                        .Cells(10, 3).Value = True
                    Else
                        .Cells(10, 3).Value = False
                    End If
                    .SetActiveCell(13, 3)
                ' Unlike the rows 6 to 8 item, focus moves to row 17 here only when the clicked
                ' answer ends checked.
                Case 13
                    If .Cells(13, 3).Value = True Then
                        .Cells(14, 3).Value = False
                        .Cells(15, 3).Value = False
                        .SetActiveCell(17, 3)
                    End If
                Case 14
                    If .Cells(14, 3).Value = True Then
                        .Cells(13, 3).Value = False
                        .Cells(15, 3).Value = False
                        .SetActiveCell(17, 3)
                    End If
                Case 15
                    If .Cells(15, 3).Value = True Then
                        .Cells(13, 3).Value = False
                        .Cells(14, 3).Value = False
                        .SetActiveCell(17, 3)
                    End If
                Case 17
                    If .Cells(17, 3).Value = False Then
                        .Cells(18, 3).Value = True
                    Else
                        .Cells(18, 3).Value = False
                    End If
                    ' After the last item, focus goes to the hosting form's save button through
                    ' the late-bound public_Main.
                    public_Main.btnSave.Focus()
                Case 18
                    If .Cells(18, 3).Value = False Then
                        .Cells(17, 3).Value = True
                    Else
                        .Cells(17, 3).Value = False
                    End If
                    public_Main.btnSave.Focus()
            End Select

            ' Each checked row listed in the Select sets its item's score variable, while unlisted
            ' rows are only bolded. The s variables keep their values between iterations, so the
            ' total written after the last checked row includes every item. Example: with rows 0,
            ' 4, 7, 10, 15 and 18 checked, 25 + 0 + 15 + 20 + 0 + 0 = 60, which falls in the
            ' 51-or-more band.
            For Ro = 0 To 18
                If .Cells(Ro, 3).Value = True Then
                    .Cells(Ro, 2).Font = New System.Drawing.Font("gulim", 9, FontStyle.Bold)
                    Select Case Ro
                        Case 0
                            s1 = 25
                        Case 1
                            s1 = 0
                        Case 3
                            s2 = 15
                        Case 4
                            s2 = 0
                        Case 6
                            s3 = 30
                        Case 7
                            s3 = 15
                        Case 8
                            s3 = 0
                        Case 10
                            s4 = 20
                        Case 11
                            s4 = 0
                        Case 13
                            s5 = 20
                        Case 14
                            s5 = 10
                        Case 15
                            s5 = 0
                        Case 17
                            s6 = 15
                        Case 18
                            s6 = 0
                    End Select
                    ' The total and label are rewritten on every checked row, and the last write
                    ' wins. If no row is checked, neither cell (22, 3) nor the label is written.
                    s7 = s1 + s2 + s3 + s4 + s5 + s6
                    .Cells(22, 3).Value = s7
                    ' The three branches cover every integer, and an unanswered item counts 0.
                    ' Example: with only row 1 checked, s7 is 0, which lands in the first band.
                    If s7 <= 24 Then
                        public_Main.lblScoreAll.Text = "정상(" & s7 & ")"
                    ElseIf s7 >= 25 AndAlso s7 <= 50 Then
                        public_Main.lblScoreAll.Text = "저위험(" & s7 & ")"
                    ElseIf s7 >= 51 Then
                        public_Main.lblScoreAll.Text = "고위험(" & s7 & ")"
                    End If
                ElseIf .Cells(Ro, 3).Value = False Then
                    .Cells(Ro, 2).Font = New System.Drawing.Font("gulim", 9, FontStyle.Regular)
                End If
            Next
        End With
    End Sub

    ''' <summary>
    ''' Finds each cell tagged 'A1_1_1' to 'A1_1_21' and stores it in NSdanger01. This lets
    ''' A1ChangeLoad address the cells by tag rather than by fixed positions.
    ''' </summary>
    Private Sub GetNSdanger01()
        With sprMFS.Sheets(0)
            NSdanger01.A1_1_1 = .GetCellFromTag(Nothing, "A1_1_1")
            NSdanger01.A1_1_2 = .GetCellFromTag(Nothing, "A1_1_2")
            NSdanger01.A1_1_3 = .GetCellFromTag(Nothing, "A1_1_3")
            NSdanger01.A1_1_4 = .GetCellFromTag(Nothing, "A1_1_4")
            NSdanger01.A1_1_5 = .GetCellFromTag(Nothing, "A1_1_5")
            NSdanger01.A1_1_6 = .GetCellFromTag(Nothing, "A1_1_6")
            NSdanger01.A1_1_7 = .GetCellFromTag(Nothing, "A1_1_7")
            NSdanger01.A1_1_8 = .GetCellFromTag(Nothing, "A1_1_8")
            NSdanger01.A1_1_9 = .GetCellFromTag(Nothing, "A1_1_9")
            NSdanger01.A1_1_10 = .GetCellFromTag(Nothing, "A1_1_10")
            NSdanger01.A1_1_11 = .GetCellFromTag(Nothing, "A1_1_11")
            NSdanger01.A1_1_12 = .GetCellFromTag(Nothing, "A1_1_12")
            NSdanger01.A1_1_13 = .GetCellFromTag(Nothing, "A1_1_13")
            NSdanger01.A1_1_14 = .GetCellFromTag(Nothing, "A1_1_14")
            NSdanger01.A1_1_15 = .GetCellFromTag(Nothing, "A1_1_15")
            NSdanger01.A1_1_16 = .GetCellFromTag(Nothing, "A1_1_16")
            NSdanger01.A1_1_17 = .GetCellFromTag(Nothing, "A1_1_17")
            NSdanger01.A1_1_18 = .GetCellFromTag(Nothing, "A1_1_18")
            NSdanger01.A1_1_19 = .GetCellFromTag(Nothing, "A1_1_19")
            NSdanger01.A1_1_20 = .GetCellFromTag(Nothing, "A1_1_20")
            NSdanger01.A1_1_21 = .GetCellFromTag(Nothing, "A1_1_21")

        End With
    End Sub
End Class
