' Event handlers for a pain-assessment user control. Three spreadsheet grids score pain: a 0–10
' visual scale, a faces scale, and the five-item FLACC scale. Each grid handler keeps its check
' cells single-choice and derives a score. It writes the score to a local label and to a severity
' label on public_Main in mild, moderate or severe bands. It then moves the user to tab 1 and
' chkPainLo01. The checkbox handlers enable a paired free-text box only while its "other" option
' is ticked, and the pain-presence handler resets or re-enables the form through clearChkE02,
' while the Enter-key handlers move focus through the fields.
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors

Imports pelnodexModCommon.CommonModule
Imports pelnodexModCommon.JavisModule
Imports pelnodexModComSpread.SpreadModule
Imports pelnodexCalculateStructure
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports System.Data.OleDb
Imports ConvenientLib.StringClass

Partial Public Class PainAssessmentControl
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Runs when any check cell in the VAS grid is clicked. Row 2 holds one checkbox per score 0–10
    ''' in columns 0–10, and the clicked column e.Column is the score. When the clicked box ends up
    ''' ticked, every other box in row 2 is cleared so only one score stays selected. The test reads
    ''' the named column vasN but clearing uses positional columns 0–10, so vasN must sit at column
    ''' N.
    ''' </summary>
    Friend Sub sprVAS_ButtonClicked(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles VasSpread.ButtonClicked
        ' i stays 0 when the click leaves its box unticked, so the labels then show a score of 0
        ' in the mild band.
        Dim i As Integer
        Dim sheet As SheetView = VasSpread.Sheets(0)

        '-- 단일 선택 ( chkPainLo01 ~ chkPainLo10 )
        Select Case e.Column
            ' Score 0 is the first column, so the loop starts at 1 and never touches the clicked
            ' box.
            Case 0
                If sheet.Cells(2, sheet.Columns("vas0").Index).Value = True Then
                    i = 0
                    For s = 1 To 10
                        sheet.Cells(2, s).Value = False
                    Next
                    ' After a choice the tab control switches to tab 1 and focus moves to the
                    ' first pain-location checkbox; every branch repeats this step.
                    Pain_TC.SelectedTabIndex = 1
                    chkPainLo01.Focus()
                End If
            ' Cases 1 to 9 share one pattern: loop over all 11 columns and skip only the clicked
            ' one.
            Case 1
                If sheet.Cells(2, sheet.Columns("vas1").Index).Value = True Then
                    i = 1
                    For s = 0 To 10
                        If s <> 1 Then
                            sheet.Cells(2, s).Value = False
                        End If

                    Next
                    Pain_TC.SelectedTabIndex = 1
                    chkPainLo01.Focus()
                End If
            Case 2
                If sheet.Cells(2, sheet.Columns("vas2").Index).Value = True Then
                    i = 2
                    For s = 0 To 10
                        If s <> 2 Then
                            sheet.Cells(2, s).Value = False
                        End If
                    Next
                    Pain_TC.SelectedTabIndex = 1
                    chkPainLo01.Focus()
                End If
            Case 3
                If sheet.Cells(2, sheet.Columns("vas3").Index).Value = True Then
                    i = 3
                    For s = 0 To 10
                        If s <> 3 Then
                            sheet.Cells(2, s).Value = False
                        End If
                    Next
                    Pain_TC.SelectedTabIndex = 1
                    chkPainLo01.Focus()
                End If
            Case 4
                If sheet.Cells(2, sheet.Columns("vas4").Index).Value = True Then
                    i = 4
                    For s = 0 To 10
                        If s <> 4 Then
                            sheet.Cells(2, s).Value = False
                        End If
                    Next
                    Pain_TC.SelectedTabIndex = 1
                    chkPainLo01.Focus()
                End If
            Case 5
                If sheet.Cells(2, sheet.Columns("vas5").Index).Value = True Then
                    i = 5
                    For s = 0 To 10
                        If s <> 5 Then
                            sheet.Cells(2, s).Value = False
                        End If
                    Next
                    Pain_TC.SelectedTabIndex = 1
                    chkPainLo01.Focus()
                End If
            Case 6
                If sheet.Cells(2, sheet.Columns("vas6").Index).Value = True Then
                    i = 6
                    For s = 0 To 10
                        If s <> 6 Then
                            sheet.Cells(2, s).Value = False
                        End If
                    Next
                    Pain_TC.SelectedTabIndex = 1
                    chkPainLo01.Focus()
                End If
            Case 7
                If sheet.Cells(2, sheet.Columns("vas7").Index).Value = True Then
                    i = 7
                    For s = 0 To 10
                        If s <> 7 Then
                            sheet.Cells(2, s).Value = False
                        End If
                    Next
                    Pain_TC.SelectedTabIndex = 1
                    chkPainLo01.Focus()
                End If
            Case 8
                If sheet.Cells(2, sheet.Columns("vas8").Index).Value = True Then
                    i = 8
                    For s = 0 To 10
                        If s <> 8 Then
                            sheet.Cells(2, s).Value = False
                        End If
                    Next
                    Pain_TC.SelectedTabIndex = 1
                    chkPainLo01.Focus()
                End If
            Case 9
                If sheet.Cells(2, sheet.Columns("vas9").Index).Value = True Then
                    i = 9
                    For s = 0 To 10
                        If s <> 9 Then
                            sheet.Cells(2, s).Value = False
                        End If
                    Next
                    Pain_TC.SelectedTabIndex = 1
                    chkPainLo01.Focus()
                End If
            ' Score 10 is the last column, so the loop stops at 9.
            Case 10
                If sheet.Cells(2, sheet.Columns("vas10").Index).Value = True Then
                    i = 10
                    For s = 0 To 9
                        sheet.Cells(2, s).Value = False
                    Next
                    Pain_TC.SelectedTabIndex = 1
                    chkPainLo01.Focus()
                End If
        End Select

        ' Bands are 0–3 mild (경도), 4–6 moderate (중등도), and 7 or more severe (중증). For example,
        ' ticking column 5 gives i = 5, and the summary reads the first three characters of
        ' lblVASname2 followed by " 중등도 (5) ".
        lblVASscore.Text = i
        If i <= 3 Then
            public_Main.lblScoreVas.text = Strings.Left(lblVASname2.Text, 3) & " 경도 (" & i & ") "

        ElseIf i >= 4 And i <= 6 Then
            public_Main.lblScoreVas.text = Strings.Left(lblVASname2.Text, 3) & " 중등도 (" & i & ") "

        ElseIf i >= 7 Then
            public_Main.lblScoreVas.text = Strings.Left(lblVASname2.Text, 3) & " 중증 (" & i & ") "

        End If
        sheet = Nothing
    End Sub

    ''' <summary>
    ''' Handles clicks in the faces-scale grid. Row 3 holds six checkboxes in columns 0–5, and row 2
    ''' holds the numeric score of each face. The score is therefore read from the grid, not taken
    ''' from the column index. As with VAS, a ticked box clears the other five by position, so fpsN
    ''' must be column N.
    ''' </summary>
    Friend Sub sprFPS_ButtonClicked(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles sprFPS.ButtonClicked
        '--
        Dim i As Integer
        Dim sheet As SheetView = sprFPS.Sheets(0)

        Select Case e.Column
            Case 0
                If sheet.Cells(3, sheet.Columns("fps0").Index).Value = True Then

                    ' Val parses the leading numeric part of the row-2 cell under the ticked face.
                    i = Val(sheet.Cells(2, sheet.Columns("fps0").Index).Value)
                    For s = 1 To 5
                        sheet.Cells(3, s).Value = False
                    Next
                    Pain_TC.SelectedTabIndex = 1
                    chkPainLo01.Focus()
                End If
            Case 1
                If sheet.Cells(3, sheet.Columns("fps1").Index).Value = True Then

                    i = Val(sheet.Cells(2, sheet.Columns("fps1").Index).Value)
                    For s = 0 To 5
                        If s <> 1 Then
                            sheet.Cells(3, s).Value = False
                        End If
                    Next
                    Pain_TC.SelectedTabIndex = 1
                    chkPainLo01.Focus()
                End If
            Case 2
                If sheet.Cells(3, sheet.Columns("fps2").Index).Value = True Then

                    i = Val(sheet.Cells(2, sheet.Columns("fps2").Index).Value)
                    For s = 0 To 5
                        If s <> 2 Then
                            sheet.Cells(3, s).Value = False
                        End If
                    Next
                    Pain_TC.SelectedTabIndex = 1
                    chkPainLo01.Focus()
                End If
            Case 3
                If sheet.Cells(3, sheet.Columns("fps3").Index).Value = True Then

                    i = Val(sheet.Cells(2, sheet.Columns("fps3").Index).Value)
                    For s = 0 To 5
                        If s <> 3 Then
                            sheet.Cells(3, s).Value = False
                        End If
                    Next
                    Pain_TC.SelectedTabIndex = 1
                    chkPainLo01.Focus()
                End If
            Case 4
                If sheet.Cells(3, sheet.Columns("fps4").Index).Value = True Then

                    i = Val(sheet.Cells(2, sheet.Columns("fps4").Index).Value)
                    For s = 0 To 5
                        If s <> 4 Then
                            sheet.Cells(3, s).Value = False
                        End If
                    Next
                    Pain_TC.SelectedTabIndex = 1
                    chkPainLo01.Focus()
                End If
            Case 5
                If sheet.Cells(3, sheet.Columns("fps5").Index).Value = True Then

                    i = Val(sheet.Cells(2, sheet.Columns("fps5").Index).Value)
                    For s = 0 To 4
                        sheet.Cells(3, s).Value = False
                    Next
                    Pain_TC.SelectedTabIndex = 1
                    chkPainLo01.Focus()
                End If
        End Select
        lblFPSsore.Text = i
        ' The value under the last face decides which scale row 2 carries. A value of 5 means
        ' faces score 0–5, and 10 means they score 0–10 in steps of two. Any other value leaves
        ' the summary and step labels unchanged.
        If Val(sheet.Cells(2, sheet.Columns("fps5").Index).Value) = 5 Then
            ' Bands on the 0–5 scale are 0–1 mild, 2–3 moderate, and 4–5 severe.
            If i <= 1 Then
                public_Main.lblScoreFPS.text = "FPS 경도 (" & i & ") "
            ElseIf i >= 2 And i <= 3 Then
                public_Main.lblScoreFPS.text = "FPS 중등도 (" & i & ") "
            ElseIf i >= 4 Then
                public_Main.lblScoreFPS.text = "FPS 중증 (" & i & ") "
            End If
            ' On the 0–5 scale the step shown equals the score.
            lblFPSStep.Text = i

        ElseIf Val(sheet.Cells(2, sheet.Columns("fps5").Index).Value) = 10 Then
            ' Bands on the 0–10 scale are up to 2 mild, 4–7 moderate, and 8 or more severe.
            If i <= 2 Then
                public_Main.lblScoreFPS.text = "FPS 경도 (" & i & ") "
            ElseIf i >= 4 And i <= 7 Then
                public_Main.lblScoreFPS.text = "FPS 중등도 (" & i & ") "
            ElseIf i >= 8 Then
                public_Main.lblScoreFPS.text = "FPS 중증 (" & i & ") "
            End If
            ' Integer division turns the 0–10 score back into a face step: a score of 8 gives step
            ' 4, and 10 gives step 5.
            lblFPSStep.Text = i \ 2
        End If
        sheet = Nothing
    End Sub
    ''' <summary>
    ''' Handles clicks in the FLACC grid. Rows 0–14 form five groups of three (0–2, 3–5, 6–8, 9–11,
    ''' 12–14). Each row has a label in column 2 and a checkbox in column 3, and a row's position
    ''' within its group is its points: 0, 1 or 2. The clicked row e.Row picks the group. The branch
    ''' then clears the other two boxes of that group and moves the active cell to the first row of
    ''' the next group.
    ''' </summary>
    Friend Sub sprFLACC_ButtonClicked(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles sprFLACC.ButtonClicked
        ' a, b, c, d and r hold the points of the five groups. Each starts at 0, so a group with
        ' nothing ticked adds nothing.
        Dim i, a, b, c, d, r As Integer
        Dim sheet As SheetView = sprFLACC.Sheets(0)
        ' Every label is reset to regular weight first, so only rows ticked now end up bold in the
        ' loop below.
        For t = 0 To 14
            sheet.Cells(t, 2).Font = New Font("gulim", 9, FontStyle.Regular)
        Next

        '-- 단일 선택
        Dim LaneNo As Integer = e.Row       '-- 선택한 셀의 ROW Index
        ' The clicked box keeps whatever the user set; only its two siblings are cleared, so a
        ' group can also end up with nothing ticked.
        Select Case LaneNo
            Case 0
                sheet.Cells(1, 3).Value = False
                sheet.Cells(2, 3).Value = False
                sheet.SetActiveCell(3, 3)
            Case 1
                sheet.Cells(0, 3).Value = False
                sheet.Cells(2, 3).Value = False
                sheet.SetActiveCell(3, 3)
            Case 2
                sheet.Cells(0, 3).Value = False
                sheet.Cells(1, 3).Value = False
                sheet.SetActiveCell(3, 3)
            Case 3
                sheet.Cells(4, 3).Value = False
                sheet.Cells(5, 3).Value = False
                sheet.SetActiveCell(6, 3)
            Case 4
                sheet.Cells(3, 3).Value = False
                sheet.Cells(5, 3).Value = False
                sheet.SetActiveCell(6, 3)
            Case 5
                sheet.Cells(3, 3).Value = False
                sheet.Cells(4, 3).Value = False
                sheet.SetActiveCell(6, 3)

            Case 6
                sheet.Cells(7, 3).Value = False
                sheet.Cells(8, 3).Value = False
                sheet.SetActiveCell(9, 3)
            Case 7
                sheet.Cells(6, 3).Value = False
                sheet.Cells(8, 3).Value = False
                sheet.SetActiveCell(9, 3)
            Case 8
                sheet.Cells(6, 3).Value = False
                sheet.Cells(7, 3).Value = False
                sheet.SetActiveCell(9, 3)
            Case 9
                sheet.Cells(10, 3).Value = False
                sheet.Cells(11, 3).Value = False
                sheet.SetActiveCell(12, 3)
            Case 10
                sheet.Cells(9, 3).Value = False
                sheet.Cells(11, 3).Value = False
                sheet.SetActiveCell(12, 3)
            Case 11
                sheet.Cells(9, 3).Value = False
                sheet.Cells(10, 3).Value = False
                sheet.SetActiveCell(12, 3)
            Case 12
                ' The last group has no next group to move to, so focus jumps to tab 1 as in the
                ' other grids.
                sheet.Cells(13, 3).Value = False
                sheet.Cells(14, 3).Value = False
                Pain_TC.SelectedTabIndex = 1
                chkPainLo01.Focus()
            Case 13
                sheet.Cells(12, 3).Value = False
                sheet.Cells(14, 3).Value = False
                Pain_TC.SelectedTabIndex = 1
                chkPainLo01.Focus()
            Case 14
                sheet.Cells(12, 3).Value = False
                sheet.Cells(13, 3).Value = False
                Pain_TC.SelectedTabIndex = 1
                chkPainLo01.Focus()
        End Select

        ' Recounts the total from every ticked row. With no row ticked, the total cell and the
        ' labels show 0.
        sheet.Cells(15, 3).Value = i
        lblFLACCscore.Text = i
        public_Main.lblScoreFLACC.text = "FLACC 경도 (" & i & ") "
        ' This second pass over all 15 rows builds the total from everything ticked now, not from
        ' the click alone, and bolds the label of each ticked row.
        For s = 0 To 14
            If sheet.Cells(s, 3).Value = True Then
                sheet.Cells(s, 2).Font = New Font("gulim", 9, FontStyle.Bold)
                '-------------------------------------------------------------
                Select Case s
                    Case 0
                        a = 0
                    Case 1
                        a = 1
                    Case 2
                        a = 2
                    Case 3
                        b = 0
                    Case 4
                        b = 1
                    Case 5
                        b = 2
                    Case 6
                        c = 0
                    Case 7
                        c = 1
                    Case 8
                        c = 2
                    Case 9
                        d = 0
                    Case 10
                        d = 1
                    Case 11
                        d = 2
                    Case 12
                        r = 0
                    Case 13
                        r = 1
                    Case 14
                        r = 2

                End Select
                '----------------------------------------------
                i = a + b + c + d + r

                ' The total, the score label and the band are rewritten on each ticked row, so the
                ' values from the last ticked row stand. For example, rows 1, 5, 6, 10 and 14
                ' ticked give 1 + 2 + 0 + 1 + 2 = 6, shown in row 15 and as moderate.
                sheet.Cells(15, 3).Value = i
                lblFLACCscore.Text = i

                ' Bands match VAS: 0–3 mild, 4–6 moderate, and 7–10 severe.
                If i <= 3 Then
                    public_Main.lblScoreFLACC.text = "FLACC 경도 (" & i & ") "
                ElseIf i >= 4 And i <= 6 Then
                    public_Main.lblScoreFLACC.text = "FLACC 중등도 (" & i & ") "
                ElseIf i >= 7 Then
                    public_Main.lblScoreFLACC.text = "FLACC 중증 (" & i & ") "
                End If
            End If
        Next
        sheet = Nothing
    End Sub

    ''' <summary>
    ''' Shared Enter handler for most form fields. It sends a Tab keystroke so focus follows the
    ''' controls' tab order. chkPainLo05 is not in this list because its own handler routes Enter
    ''' depending on its text box.
    ''' </summary>
    Private Sub chkPainLo01_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _
        chkPainLo01.KeyDown, chkPainLo02.KeyDown, chkPainLo03.KeyDown, chkPainLo04.KeyDown,
        chkPainYS01.KeyDown, chkPainYS02.KeyDown, chkPainYS03.KeyDown, chkPainYS04.KeyDown,
        chkPainYS05.KeyDown, chkPainYS06.KeyDown, chkPainYS07.KeyDown, chkPainYS08.KeyDown,
        chkPainYS09.KeyDown, chkPainYS10.KeyDown, chkPainYS11.KeyDown, chkPainYS12.KeyDown,
        chkPainYS13.KeyDown, chkPainYS14.KeyDown, txtPainYS.KeyDown, chkPeriod01.KeyDown,
        chkPeriod02.KeyDown, chkPeriod03.KeyDown, chkPeriod04.KeyDown, chkPeriod05.KeyDown,
        chkPeriod06.KeyDown, txtPainPeriod.KeyDown, chkGanhoJJA01.KeyDown, chkGanhoJJA02.KeyDown,
        chkGanhoJJA03.KeyDown, chkGanhoJJA04.KeyDown, chkGanhoJJA05.KeyDown, txtGanhoJJA.KeyDown,
        chkGanhoJJB01.KeyDown, chkGanhoJJB02.KeyDown, chkGanhoJJB03.KeyDown, chkGanhoJJB04.KeyDown,
        chkGanhoJJB05.KeyDown, chkGanhoJJB06.KeyDown, GanhoJjbTextBox.KeyDown, GanhoJjbYakTextBox.KeyDown,
        GanhoJjcTextBox.KeyDown

        If e.KeyCode = Keys.Enter Then SendKeys.Send("{tab}")

    End Sub

    ''' <summary>
    ''' Enter goes to the free-text location box when chkPainLo05 has enabled it; otherwise it skips
    ''' to the first symptom checkbox.
    ''' </summary>
    Private Sub chkPainLo05_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles chkPainLo05.KeyDown

        Dim KeyCode As Keys = e.KeyCode
        Select Case KeyCode
            Case Keys.Enter
                If txtPainLo.Enabled Then
                    txtPainLo.Focus()
                Else
                    chkPainYS01.Focus()
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Leaving the location text box by Tab or Enter moves focus to chkPainYS01.
    ''' </summary>
    Private Sub txtPainLo_KeyDown(ByVal sendes As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPainLo.KeyDown

        Select Case e.KeyCode
            Case Keys.Tab
                chkPainYS01.Focus()
            Case Keys.Enter
                chkPainYS01.Focus()
        End Select

    End Sub

    ''' <summary>
    ''' The text box is usable only while its option is ticked. Unticking empties it, so no leftover
    ''' text stays with a cleared option. The handlers below follow the same pattern for their own
    ''' checkbox and text-box pairs.
    ''' </summary>
    Private Sub chkPainLo05_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPainLo05.CheckedChanged
        If chkPainLo05.Checked Then
            txtPainLo.Enabled = True

        Else
            txtPainLo.Enabled = False
            txtPainLo.Text = ""

        End If

    End Sub

    Private Sub chkPainYS14_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPainYS14.CheckedChanged

        If chkPainYS14.Checked Then
            txtPainYS.Enabled = True

        Else
            txtPainYS.Enabled = False
            txtPainYS.Text = ""

        End If

    End Sub
    Private Sub chkPainFreq04_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPainFreq04.CheckedChanged
        If chkPainFreq04.Checked Then
            txtPainFreq.Enabled = True

        Else
            txtPainFreq.Enabled = False
            txtPainFreq.Text = ""

        End If
    End Sub

    Private Sub chkGanhoJJA05_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkGanhoJJA05.CheckedChanged
        If chkGanhoJJA05.Checked Then
            txtGanhoJJA.Enabled = True

        Else
            txtGanhoJJA.Enabled = False
            txtGanhoJJA.Text = ""

        End If
    End Sub
    Private Sub chkGanhoJJB06_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkGanhoJJB06.CheckedChanged
        If chkGanhoJJB06.Checked Then
            GanhoJjbTextBox.Enabled = True

        Else
            GanhoJjbTextBox.Enabled = False
            GanhoJjbTextBox.Text = ""

        End If
    End Sub
    Private Sub chkPReAction04_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPReAction04.CheckedChanged
        If chkPReAction04.Checked Then
            txtPReAction.Enabled = True

        Else
            txtPReAction.Enabled = False
            txtPReAction.Text = ""

        End If

    End Sub

    ''' <summary>
    ''' Shared by the three pain-presence options. The first ticked box in the order 01, 02, 03
    ''' wins, and nothing changes when none is ticked. Every branch unticks and re-enables the VAS,
    ''' FPS and FLACC selectors, so a scale must be chosen again. NotT is True only for option 02.
    ''' </summary>
    Private Sub chkPainEx01_CheckedChanged(sender As Object, e As EventArgs) Handles chkPainEx01.CheckedChanged, chkPainEx02.CheckedChanged, chkPainEx03.CheckedChanged
        If chkPainEx01.Checked Then
            NotT = False
            txtPainEx.Enabled = False
            ' Options 01 and 02 empty and disable the reason text. Option 03 enables it and keeps
            ' whatever was typed.
            txtPainEx.Text = ""
            VasCheckBox.Enabled = True
            VasCheckBox.Checked = False
            chkFPS.Enabled = True
            chkFPS.Checked = False
            chkFLACC.Enabled = True
            chkFLACC.Checked = False
            TabControlPanel2.Enabled = True
        ElseIf chkPainEx02.Checked Then
            NotT = True
            txtPainEx.Enabled = False
            txtPainEx.Text = ""
            ' clearChkE02 unticks everything and disables the three selectors and
            ' TabControlPanel2. The lines after it re-enable only the selectors, so
            ' TabControlPanel2 stays disabled under option 02 until option 01 or 03 is chosen.
            clearChkE02()
            VasCheckBox.Enabled = True
            VasCheckBox.Checked = False
            chkFPS.Enabled = True
            chkFPS.Checked = False
            chkFLACC.Enabled = True
            chkFLACC.Checked = False

        ElseIf chkPainEx03.Checked Then
            NotT = False
            txtPainEx.Enabled = True
            VasCheckBox.Enabled = True
            VasCheckBox.Checked = False
            chkFPS.Enabled = True
            chkFPS.Checked = False
            chkFLACC.Enabled = True
            chkFLACC.Checked = False
            TabControlPanel2.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Resets every assessment checkbox and text field, then disables the scale selectors and
    ''' TabControlPanel2. Unticking a box that was ticked raises its CheckedChanged handler. That
    ''' handler also disables and empties the linked text box, such as txtPainLo, which this method
    ''' does not clear itself.
    ''' </summary>
    Private Sub clearChkE02()
        VasCheckBox.Checked = False
        chkFPS.Checked = False
        chkFLACC.Checked = False

        chkPainLo01.Checked = False
        chkPainLo02.Checked = False
        chkPainLo03.Checked = False
        chkPainLo04.Checked = False
        chkPainLo05.Checked = False

        chkPainYS01.Checked = False
        chkPainYS02.Checked = False
        chkPainYS03.Checked = False
        chkPainYS04.Checked = False
        chkPainYS05.Checked = False
        chkPainYS06.Checked = False
        chkPainYS07.Checked = False
        chkPainYS08.Checked = False
        chkPainYS09.Checked = False
        chkPainYS10.Checked = False
        chkPainYS11.Checked = False
        chkPainYS12.Checked = False
        chkPainYS13.Checked = False
        chkPainYS14.Checked = False
        txtPainYS.Text = ""

        chkPainFreq01.Checked = False
        chkPainFreq02.Checked = False
        chkPainFreq03.Checked = False
        chkPainFreq04.Checked = False
        txtPainFreq.Text = ""

        chkPeriod01.Checked = False
        chkPeriod02.Checked = False
        chkPeriod03.Checked = False
        chkPeriod04.Checked = False
        chkPeriod05.Checked = False
        chkPeriod06.Checked = False
        txtPainPeriod.Text = ""

        chkGanhoJJA01.Checked = False
        chkGanhoJJA02.Checked = False
        chkGanhoJJA03.Checked = False
        chkGanhoJJA04.Checked = False
        chkGanhoJJA05.Checked = False
        txtGanhoJJA.Text = ""

        chkGanhoJJB01.Checked = False
        chkGanhoJJB02.Checked = False
        chkGanhoJJB03.Checked = False
        chkGanhoJJB04.Checked = False
        chkGanhoJJB05.Checked = False
        chkGanhoJJB06.Checked = False
        GanhoJjbTextBox.Text = ""

        ' These two text fields have no controlling checkbox here, so they are emptied directly.
        GanhoJjbYakTextBox.Text = ""
        GanhoJjcTextBox.Text = ""

        chkPReAction01.Checked = False
        chkPReAction02.Checked = False
        chkPReAction03.Checked = False
        chkPReAction04.Checked = False

        txtPReAction.Text = ""

        ' Disabling the selectors and the second panel leaves only the pain-presence options
        ' usable until one of them re-enables the rest.
        VasCheckBox.Enabled = False
        chkFPS.Enabled = False
        chkFLACC.Enabled = False
        TabControlPanel2.Enabled = False
    End Sub


End Class
