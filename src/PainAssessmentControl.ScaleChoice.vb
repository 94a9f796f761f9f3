' Keeps the VAS, FPS and FLACC pain-scale grids on this control mutually exclusive, and moves
' focus between the extra-entry controls on Enter. Each scale's check box handler has three paths.
' Unchecked resets that scale's grid and score. Checked with NotT true disables the grid and posts
' a zero score. Checked otherwise enables only that grid and clears the other two. Setting a
' sibling box to False raises that sibling's own CheckedChanged when its value changes, so its
' reset path runs before the caller's explicit clearing, and only the checked scale's score label
' on public_Main is left visible.
Option Strict Off
Option Explicit On

Partial Public Class PainAssessmentControl
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Enter in the text box or the first two check boxes moves into the VAS grid.
    ''' </summary>
    Private Sub chkPainEx01_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPainEx.KeyDown, chkPainEx02.KeyDown, chkPainEx01.KeyDown
        If e.KeyCode = Keys.Enter Then

            With VasSpread.Sheets(0)
                VasSpread.Focus()
                ' Row 2 is the VAS selection row that the scale handlers clear, so input resumes
                ' at its first column.
                .SetActiveCell(2, 0)
            End With

        End If
    End Sub

    ''' <summary>
    ''' Enter here goes to txtPainEx, whose own Enter handler above then moves on to the VAS grid,
    ''' giving a two-step chain.
    ''' </summary>
    Private Sub chkPainEx03_KeyDown(sender As Object, e As KeyEventArgs) Handles chkPainEx03.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtPainEx.Focus()
        End If
    End Sub

    Private Sub chkVAS_CheckedChanged(sender As Object, e As EventArgs) Handles VasCheckBox.CheckedChanged
        Dim i As Integer

        If VasCheckBox.Checked = True Then
            ' Strings.Left returns the whole text when it is shorter than 9 characters, so a
            ' shorter label never matches and the grid keeps its plain colors.
            If Strings.Left(lblVASname1.Text, 9) = "   1) NRS" Then

                With VasSpread.Sheets(0)
                    ' Three colour bands cover columns 1-3, 4-6 and 7-10, applied to the row 0
                    ' cells, the whole columns and the column header alike; column 0 stays
                    ' uncoloured.
                    .Cells(0, 1).BackColor = Color.FromArgb(255, 230, 138)
                    .Cells(0, 4).BackColor = Color.FromArgb(255, 145, 97)
                    .Cells(0, 7).BackColor = Color.FromArgb(255, 192, 192)
                    .Columns(1, 3).BackColor = Color.FromArgb(255, 230, 138)
                    .Columns(4, 6).BackColor = Color.FromArgb(255, 145, 97)
                    .Columns(7, 10).BackColor = Color.FromArgb(255, 192, 192)
                    .ColumnHeader.Columns(1, 3).BackColor = Color.FromArgb(255, 230, 138)
                    .ColumnHeader.Columns(4, 6).BackColor = Color.FromArgb(255, 145, 97)
                    .ColumnHeader.Columns(7, 10).BackColor = Color.FromArgb(255, 192, 192)

                    ' Row 0 holds the band cells and is locked across all 11 columns (0 to 10).
                    For i = 0 To 10
                        .Cells(0, i).Locked = True
                    Next
                End With
            End If

            ' When NotT is true, checking the scale records a fixed zero score with the grid
            ' closed instead of opening the grid for input.
            If NotT Then
                ' These assignments fire the siblings' unchecked paths only if they were checked,
                ' which clears their grids and score labels.
                chkFPS.Checked = False
                chkFLACC.Checked = False

                lblVASname1.Font = New Font("gulim", 9, FontStyle.Regular)
                lblVASname2.Font = New Font("gulim", 9, FontStyle.Regular)

                With VasSpread.Sheets(0)
                    For i = 0 To 10
                        ' All 11 selections in row 2 are cleared so the grid agrees with the "0"
                        ' score set below.
                        .Cells(2, i).Value = False
                    Next
                    .LockForeColor = Color.Gray
                End With

                ' With the grid disabled no selection can be made, so the zero score cannot change
                ' until the box is toggled.
                VasSpread.Enabled = False

                lblVASscore.Text = "0"
                public_Main.lblScoreVAS.visible = True
                public_Main.lblScoreFPS.visible = False
                public_Main.lblScoreFLACC.visible = False
                ' Built from the first three characters of lblVASname2; a name beginning "NRS"
                ' gives "NRS 경도 (0) ".
                public_Main.lblScoreVAS.text = Strings.Left(lblVASname2.Text, 3) & " 경도 (0) "
            Else
                ' Input path: bold labels mark the active scale, and only VasSpread is enabled.
                lblVASname1.Font = New Font("gulim", 9, FontStyle.Bold)
                lblVASname2.Font = New Font("gulim", 9, FontStyle.Bold)

                chkFPS.Checked = False
                chkFLACC.Checked = False

                VasSpread.Enabled = True
                sprFPS.Enabled = False
                sprFLACC.Enabled = False

                ' LockForeColor is black for the enabled grid and gray for disabled ones, matching
                ' each Enabled state.
                VasSpread.Sheets(0).LockForeColor = Color.Black
                With sprFPS.Sheets(0)
                    For i = 0 To 5
                        .Cells(3, i).Value = False
                    Next
                    .LockForeColor = Color.Gray
                End With

                ' Sets this control's default indexed property for the FPS sheet, one call per key
                ' fps0 to fps5; the _G values are used on every path that leaves FPS inactive,
                ' while chkFPS's input path uses the unsuffixed ones.
                Me(sprFPS.Sheets(0), "fps0", "FPS0_G") = True
                Me(sprFPS.Sheets(0), "fps1", "FPS1_G") = True
                Me(sprFPS.Sheets(0), "fps2", "FPS2_G") = True
                Me(sprFPS.Sheets(0), "fps3", "FPS3_G") = True
                Me(sprFPS.Sheets(0), "fps4", "FPS4_G") = True
                Me(sprFPS.Sheets(0), "fps5", "FPS5_G") = True

                With sprFLACC.Sheets(0)
                    ' FLACC column 3, rows 0 to 14, holds the selections, and the column 2 fonts
                    ' go back to regular.
                    For i = 0 To 14
                        .Cells(i, 3).Value = False
                        .Cells(i, 2).Font = New Font("굴림", 9, FontStyle.Regular)
                    Next
                    ' Row 15 of column 3 is cleared to an empty string, not False like the rows
                    ' above it.
                    .Cells(15, 3).Value = ""
                    .LockForeColor = Color.Gray
                End With

                ' Other scales' scores are cleared to "", distinguishing "not scored" from the "0"
                ' of the NotT path.
                lblFPSsore.Text = ""
                lblFLACCscore.Text = ""
                public_Main.lblScoreVAS.visible = True
                public_Main.lblScoreFPS.visible = False
                public_Main.lblScoreFLACC.visible = False
                public_Main.lblScoreFPS.text = ""
                public_Main.lblScoreFLACC.text = ""
            End If
        Else
            ' Unchecked path: the same NRS test decides whether the colour bands are removed.
            If Strings.Left(lblVASname1.Text, 9) = "   1) NRS" Then
                With VasSpread.Sheets(0)
                    .Cells(0, 1).BackColor = Color.Transparent
                    .Cells(0, 4).BackColor = Color.Transparent
                    .Cells(0, 7).BackColor = Color.Transparent
                    .Columns(1, 3).BackColor = Color.Transparent
                    .Columns(4, 6).BackColor = Color.Transparent
                    .Columns(7, 10).BackColor = Color.Transparent
                    .ColumnHeader.Columns(1, 3).BackColor = Color.Transparent
                    .ColumnHeader.Columns(4, 6).BackColor = Color.Transparent
                    .ColumnHeader.Columns(7, 10).BackColor = Color.Transparent

                    For i = 0 To 10
                        ' Row 0 is locked again here, so it stays locked whether the box is
                        ' checked or not.
                        .Cells(0, i).Locked = True
                    Next
                End With
            End If


            lblVASname1.Font = New Font("gulim", 9, FontStyle.Regular)
            lblVASname2.Font = New Font("gulim", 9, FontStyle.Regular)

            With VasSpread.Sheets(0)
                For i = 0 To 10
                    .Cells(2, i).Value = False
                Next
                .LockForeColor = Color.Gray
            End With

            VasSpread.Enabled = False

            ' An empty score, not "0", marks VAS as not in use.
            lblVASscore.Text = ""
        End If
    End Sub

    Private Sub chkFPS_CheckedChanged(sender As Object, e As EventArgs) Handles chkFPS.CheckedChanged
        Dim i As Integer

        If chkFPS.Checked = True Then
            ' Same NotT rule as for VAS: a zero score with the FPS grid left disabled.
            If NotT Then
                VasCheckBox.Checked = False
                chkFLACC.Checked = False

                ' The _G values are applied because the FPS grid stays disabled on this path.
                Me(sprFPS.Sheets(0), "fps0", "FPS0_G") = True
                Me(sprFPS.Sheets(0), "fps1", "FPS1_G") = True
                Me(sprFPS.Sheets(0), "fps2", "FPS2_G") = True
                Me(sprFPS.Sheets(0), "fps3", "FPS3_G") = True
                Me(sprFPS.Sheets(0), "fps4", "FPS4_G") = True
                Me(sprFPS.Sheets(0), "fps5", "FPS5_G") = True

                lblFPSname1.Font = New Font("gulim", 9, FontStyle.Regular)
                lblFPSname2.Font = New Font("gulim", 9, FontStyle.Regular)

                With sprFPS.Sheets(0)
                    For i = 0 To 5
                        .Cells(3, i).Value = False
                    Next
                    .LockForeColor = Color.Gray
                End With

                sprFPS.Enabled = False

                ' Both the score and lblFPSStep start at "0"; the unchecked path clears both to
                ' "".
                lblFPSsore.Text = "0"
                lblFPSStep.Text = "0"
                public_Main.lblScoreVAS.visible = False
                public_Main.lblScoreFPS.visible = True
                public_Main.lblScoreFLACC.visible = False
                public_Main.lblScoreFPS.text = "FPS 경도 (0) "
            Else
                ' Input path: the unsuffixed values are set for all six keys while the FPS grid is
                ' open for input; every other path sets the _G values.
                Me(sprFPS.Sheets(0), "fps0", "FPS0") = True
                Me(sprFPS.Sheets(0), "fps1", "FPS1") = True
                Me(sprFPS.Sheets(0), "fps2", "FPS2") = True
                Me(sprFPS.Sheets(0), "fps3", "FPS3") = True
                Me(sprFPS.Sheets(0), "fps4", "FPS4") = True
                Me(sprFPS.Sheets(0), "fps5", "FPS5") = True

                lblFPSname1.Font = New Font("gulim", 9, FontStyle.Bold)
                lblFPSname2.Font = New Font("gulim", 9, FontStyle.Bold)

                ' Unchecking VAS here runs its unchecked path, which already disables and clears
                ' VasSpread; the lines below repeat that reset regardless.
                VasCheckBox.Checked = False
                chkFLACC.Checked = False


                VasSpread.Enabled = False
                sprFPS.Enabled = True
                sprFLACC.Enabled = False
                sprFPS.Sheets(0).LockForeColor = Color.Black

                ' The VAS and FLACC grids are cleared explicitly, even when their boxes were
                ' already unchecked and no event fired.
                With VasSpread.Sheets(0)
                    For i = 0 To 10
                        .Cells(2, i).Value = False
                    Next
                    .LockForeColor = Color.Gray
                End With

                With sprFLACC.Sheets(0)
                    For i = 0 To 14
                        .Cells(i, 3).Value = False
                        .Cells(i, 2).Font = New Font("굴림", 9, FontStyle.Regular)
                    Next
                    .Cells(15, 3).Value = ""
                    .LockForeColor = Color.Gray
                End With


                lblVASscore.Text = ""
                lblFLACCscore.Text = ""

                public_Main.lblScoreVAS.visible = False
                public_Main.lblScoreFPS.visible = True
                public_Main.lblScoreFLACC.visible = False
                public_Main.lblScoreVAS.text = ""
                public_Main.lblScoreFLACC.text = ""
            End If
        Else
            ' Unchecked path: the _G values go back on and all six FPS selections in row 3 are
            ' cleared.
            Me(sprFPS.Sheets(0), "fps0", "FPS0_G") = True
            Me(sprFPS.Sheets(0), "fps1", "FPS1_G") = True
            Me(sprFPS.Sheets(0), "fps2", "FPS2_G") = True
            Me(sprFPS.Sheets(0), "fps3", "FPS3_G") = True
            Me(sprFPS.Sheets(0), "fps4", "FPS4_G") = True
            Me(sprFPS.Sheets(0), "fps5", "FPS5_G") = True

            lblFPSname1.Font = New Font("gulim", 9, FontStyle.Regular)
            lblFPSname2.Font = New Font("gulim", 9, FontStyle.Regular)

            With sprFPS.Sheets(0)
                For i = 0 To 5
                    .Cells(3, i).Value = False
                Next
                .LockForeColor = Color.Gray
            End With

            sprFPS.Enabled = False

            lblFPSsore.Text = ""
            lblFPSStep.Text = ""
        End If
    End Sub

    Private Sub chkFLACC_CheckedChanged(sender As Object, e As EventArgs) Handles chkFLACC.CheckedChanged
        Dim i As Integer

        If chkFLACC.Checked = True Then
            ' Same NotT rule: the FLACC grid stays disabled and the score is fixed at "0".
            If NotT Then
                VasCheckBox.Checked = False
                chkFPS.Checked = False

                lblFLACCname1.Font = New Font("gulim", 9, FontStyle.Regular)
                lblFLACCname2.Font = New Font("gulim", 9, FontStyle.Regular)

                With sprFLACC.Sheets(0)
                    ' Resets all 15 FLACC item rows and the row 15 cell, exactly as the other
                    ' handlers do.
                    For i = 0 To 14
                        .Cells(i, 3).Value = False
                        .Cells(i, 2).Font = New Font("굴림", 9, FontStyle.Regular)
                    Next
                    .Cells(15, 3).Value = ""
                    .LockForeColor = Color.Gray
                End With

                sprFLACC.Enabled = False

                lblFLACCscore.Text = "0"
                public_Main.lblScoreVAS.visible = False
                public_Main.lblScoreFPS.visible = False
                public_Main.lblScoreFLACC.visible = True
                public_Main.lblScoreFLACC.text = "FLACC 경도 (0) "
            Else
                ' Input path: only sprFLACC is enabled, and the bold labels mark FLACC as the
                ' active scale.
                lblFLACCname1.Font = New Font("gulim", 9, FontStyle.Bold)
                lblFLACCname2.Font = New Font("gulim", 9, FontStyle.Bold)

                VasCheckBox.Checked = False
                chkFPS.Checked = False

                VasSpread.Enabled = False
                sprFPS.Enabled = False
                sprFLACC.Enabled = True
                sprFLACC.Sheets(0).LockForeColor = Color.Black

                ' FPS row 3 and the _G values are reset directly, because chkFPS may already have
                ' been unchecked and then raises no event.
                With sprFPS.Sheets(0)
                    For i = 0 To 5
                        .Cells(3, i).Value = False
                    Next
                    .LockForeColor = Color.Gray
                End With

                Me(sprFPS.Sheets(0), "fps0", "FPS0_G") = True
                Me(sprFPS.Sheets(0), "fps1", "FPS1_G") = True
                Me(sprFPS.Sheets(0), "fps2", "FPS2_G") = True
                Me(sprFPS.Sheets(0), "fps3", "FPS3_G") = True
                Me(sprFPS.Sheets(0), "fps4", "FPS4_G") = True
                Me(sprFPS.Sheets(0), "fps5", "FPS5_G") = True

                With VasSpread.Sheets(0)
                    For i = 0 To 10
                        .Cells(2, i).Value = False
                    Next
                    .LockForeColor = Color.Gray
                End With

                lblFPSsore.Text = ""
                lblVASscore.Text = ""

                public_Main.lblScoreVAS.visible = False
                public_Main.lblScoreFPS.visible = False
                public_Main.lblScoreFLACC.visible = True
                public_Main.lblScoreFPS.text = ""
                public_Main.lblScoreVAS.text = ""
            End If
        Else
            ' Unchecked path: the FLACC labels, grid and score return to their inactive state; the
            ' public_Main labels are left as they are.
            lblFLACCname1.Font = New Font("gulim", 9, FontStyle.Regular)
            lblFLACCname2.Font = New Font("gulim", 9, FontStyle.Regular)

            With sprFLACC.Sheets(0)
                For i = 0 To 14
                    .Cells(i, 3).Value = False
                    .Cells(i, 2).Font = New Font("굴림", 9, FontStyle.Regular)
                Next
                .Cells(15, 3).Value = ""
                .LockForeColor = Color.Gray
            End With

            sprFLACC.Enabled = False

            ' The score becomes "", matching the inactive-scale convention used by the other two
            ' handlers.
            lblFLACCscore.Text = ""
        End If
    End Sub

End Class
