' Looks up tagged spreadsheet cells into holder fields, and handles the change form's Cancel
' buttons, checkbox toggles and question-text actions. The three Get…Tag methods search the first
' sheet of their spreads by tag and store the cells in GDScellChg, CDRcellChg and JJDcellChg, so
' those fields hold cells only after the matching method has run. Each Cancel button clears
' changeSave and then closes the form. Each checkbox handler rebuilds the look and enabled state
' of its whole group from every checkbox in the group, not only the one that fired. The Go labels
' copy one label's text into its text box, and the Origin button refills all ten boxes at once.
Imports FarPoint.Win.Spread
Partial Public Class frmHMChange
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Resolves each tagged cell on the first sheet of GdsChangeSpread into GDScellChg, tags E1_1
    ''' through E1_54. A tag that is renamed or removed in the designer is not reported here. The
    ''' matching field simply gets no cell, and that only shows up where the field is used.
    ''' </summary>
    Sub GetGDSChgTag()
        With Me.GdsChangeSpread.Sheets(0)
            ' Nothing as the start cell makes every lookup search the sheet from its beginning. No
            ' lookup depends on the one before it, so these lines can be reordered or removed one
            ' at a time without affecting the others.
            GDScellChg.E1_1 = .GetCellFromTag(Nothing, "E1_1")
            GDScellChg.E1_2 = .GetCellFromTag(Nothing, "E1_2")
            GDScellChg.E1_3 = .GetCellFromTag(Nothing, "E1_3")
            GDScellChg.E1_4 = .GetCellFromTag(Nothing, "E1_4")
            GDScellChg.E1_5 = .GetCellFromTag(Nothing, "E1_5")
            GDScellChg.E1_6 = .GetCellFromTag(Nothing, "E1_6")
            GDScellChg.E1_7 = .GetCellFromTag(Nothing, "E1_7")
            GDScellChg.E1_8 = .GetCellFromTag(Nothing, "E1_8")
            GDScellChg.E1_9 = .GetCellFromTag(Nothing, "E1_9")
            GDScellChg.E1_10 = .GetCellFromTag(Nothing, "E1_10")
            GDScellChg.E1_11 = .GetCellFromTag(Nothing, "E1_11")
            GDScellChg.E1_12 = .GetCellFromTag(Nothing, "E1_12")
            GDScellChg.E1_13 = .GetCellFromTag(Nothing, "E1_13")
            GDScellChg.E1_14 = .GetCellFromTag(Nothing, "E1_14")
            GDScellChg.E1_15 = .GetCellFromTag(Nothing, "E1_15")
            GDScellChg.E1_16 = .GetCellFromTag(Nothing, "E1_16")
            GDScellChg.E1_17 = .GetCellFromTag(Nothing, "E1_17")
            GDScellChg.E1_18 = .GetCellFromTag(Nothing, "E1_18")
            GDScellChg.E1_19 = .GetCellFromTag(Nothing, "E1_19")
            GDScellChg.E1_20 = .GetCellFromTag(Nothing, "E1_20")
            GDScellChg.E1_21 = .GetCellFromTag(Nothing, "E1_21")
            GDScellChg.E1_22 = .GetCellFromTag(Nothing, "E1_22")
            GDScellChg.E1_23 = .GetCellFromTag(Nothing, "E1_23")
            GDScellChg.E1_24 = .GetCellFromTag(Nothing, "E1_24")
            GDScellChg.E1_25 = .GetCellFromTag(Nothing, "E1_25")
            GDScellChg.E1_26 = .GetCellFromTag(Nothing, "E1_26")
            GDScellChg.E1_27 = .GetCellFromTag(Nothing, "E1_27")
            GDScellChg.E1_28 = .GetCellFromTag(Nothing, "E1_28")
            GDScellChg.E1_29 = .GetCellFromTag(Nothing, "E1_29")
            GDScellChg.E1_30 = .GetCellFromTag(Nothing, "E1_30")
            GDScellChg.E1_31 = .GetCellFromTag(Nothing, "E1_31")
            GDScellChg.E1_32 = .GetCellFromTag(Nothing, "E1_32")
            GDScellChg.E1_33 = .GetCellFromTag(Nothing, "E1_33")
            GDScellChg.E1_34 = .GetCellFromTag(Nothing, "E1_34")
            GDScellChg.E1_35 = .GetCellFromTag(Nothing, "E1_35")
            GDScellChg.E1_36 = .GetCellFromTag(Nothing, "E1_36")
            GDScellChg.E1_37 = .GetCellFromTag(Nothing, "E1_37")
            GDScellChg.E1_38 = .GetCellFromTag(Nothing, "E1_38")
            GDScellChg.E1_39 = .GetCellFromTag(Nothing, "E1_39")
            GDScellChg.E1_40 = .GetCellFromTag(Nothing, "E1_40")
            GDScellChg.E1_41 = .GetCellFromTag(Nothing, "E1_41")
            GDScellChg.E1_42 = .GetCellFromTag(Nothing, "E1_42")
            GDScellChg.E1_43 = .GetCellFromTag(Nothing, "E1_43")
            GDScellChg.E1_44 = .GetCellFromTag(Nothing, "E1_44")
            GDScellChg.E1_45 = .GetCellFromTag(Nothing, "E1_45")
            GDScellChg.E1_46 = .GetCellFromTag(Nothing, "E1_46")
            GDScellChg.E1_47 = .GetCellFromTag(Nothing, "E1_47")
            GDScellChg.E1_48 = .GetCellFromTag(Nothing, "E1_48")
            GDScellChg.E1_49 = .GetCellFromTag(Nothing, "E1_49")
            GDScellChg.E1_50 = .GetCellFromTag(Nothing, "E1_50")
            GDScellChg.E1_51 = .GetCellFromTag(Nothing, "E1_51")
            GDScellChg.E1_52 = .GetCellFromTag(Nothing, "E1_52")
            GDScellChg.E1_53 = .GetCellFromTag(Nothing, "E1_53")
            GDScellChg.E1_54 = .GetCellFromTag(Nothing, "E1_54")
        End With
    End Sub

    ''' <summary>
    ''' Works the same way as GetGDSChgTag, for CdrChangeSpread and tags F1_1 through F1_42 into
    ''' CDRcellChg. Only Sheets(0) is searched, so a tagged cell moved to another sheet leaves its
    ''' field without a cell.
    ''' </summary>
    Sub GetCDRChgTag()
        With Me.CdrChangeSpread.Sheets(0)
            CDRcellChg.F1_1 = .GetCellFromTag(Nothing, "F1_1")
            CDRcellChg.F1_2 = .GetCellFromTag(Nothing, "F1_2")
            CDRcellChg.F1_3 = .GetCellFromTag(Nothing, "F1_3")
            CDRcellChg.F1_4 = .GetCellFromTag(Nothing, "F1_4")
            CDRcellChg.F1_5 = .GetCellFromTag(Nothing, "F1_5")
            CDRcellChg.F1_6 = .GetCellFromTag(Nothing, "F1_6")
            CDRcellChg.F1_7 = .GetCellFromTag(Nothing, "F1_7")
            CDRcellChg.F1_8 = .GetCellFromTag(Nothing, "F1_8")
            CDRcellChg.F1_9 = .GetCellFromTag(Nothing, "F1_9")
            CDRcellChg.F1_10 = .GetCellFromTag(Nothing, "F1_10")
            CDRcellChg.F1_11 = .GetCellFromTag(Nothing, "F1_11")
            CDRcellChg.F1_12 = .GetCellFromTag(Nothing, "F1_12")
            CDRcellChg.F1_13 = .GetCellFromTag(Nothing, "F1_13")
            CDRcellChg.F1_14 = .GetCellFromTag(Nothing, "F1_14")
            CDRcellChg.F1_15 = .GetCellFromTag(Nothing, "F1_15")
            CDRcellChg.F1_16 = .GetCellFromTag(Nothing, "F1_16")
            CDRcellChg.F1_17 = .GetCellFromTag(Nothing, "F1_17")
            CDRcellChg.F1_18 = .GetCellFromTag(Nothing, "F1_18")
            CDRcellChg.F1_19 = .GetCellFromTag(Nothing, "F1_19")
            CDRcellChg.F1_20 = .GetCellFromTag(Nothing, "F1_20")
            CDRcellChg.F1_21 = .GetCellFromTag(Nothing, "F1_21")
            CDRcellChg.F1_22 = .GetCellFromTag(Nothing, "F1_22")
            CDRcellChg.F1_23 = .GetCellFromTag(Nothing, "F1_23")
            CDRcellChg.F1_24 = .GetCellFromTag(Nothing, "F1_24")
            CDRcellChg.F1_25 = .GetCellFromTag(Nothing, "F1_25")
            CDRcellChg.F1_26 = .GetCellFromTag(Nothing, "F1_26")
            CDRcellChg.F1_27 = .GetCellFromTag(Nothing, "F1_27")
            CDRcellChg.F1_28 = .GetCellFromTag(Nothing, "F1_28")
            CDRcellChg.F1_29 = .GetCellFromTag(Nothing, "F1_29")
            CDRcellChg.F1_30 = .GetCellFromTag(Nothing, "F1_30")
            CDRcellChg.F1_31 = .GetCellFromTag(Nothing, "F1_31")
            CDRcellChg.F1_32 = .GetCellFromTag(Nothing, "F1_32")
            CDRcellChg.F1_33 = .GetCellFromTag(Nothing, "F1_33")
            CDRcellChg.F1_34 = .GetCellFromTag(Nothing, "F1_34")
            CDRcellChg.F1_35 = .GetCellFromTag(Nothing, "F1_35")
            CDRcellChg.F1_36 = .GetCellFromTag(Nothing, "F1_36")
            CDRcellChg.F1_37 = .GetCellFromTag(Nothing, "F1_37")
            CDRcellChg.F1_38 = .GetCellFromTag(Nothing, "F1_38")
            CDRcellChg.F1_39 = .GetCellFromTag(Nothing, "F1_39")
            CDRcellChg.F1_40 = .GetCellFromTag(Nothing, "F1_40")
            CDRcellChg.F1_41 = .GetCellFromTag(Nothing, "F1_41")
            CDRcellChg.F1_42 = .GetCellFromTag(Nothing, "F1_42")
        End With
    End Sub

    ''' <summary>
    ''' Fills JJDcellChg from two spreads. G1_1 to G1_24 come from JjdSpread1 and G1_25 to G1_29
    ''' come from JjdSpread2. Each tag is stored twice: once in its own named field and once in the
    ''' G1 array. Code can therefore reach a cell either by name or by index. The two copies stay in
    ''' step only if the tag lists in both places are kept the same.
    ''' </summary>
    Sub GetJJDChgTag()
        Dim i As Integer

        ' The upper bound of 28 gives 29 slots, indices 0 to 28, which is one slot for each tag
        ' G1_1 to G1_29. Preserve keeps any existing contents, but the two loops below overwrite
        ' every slot. If a tag is added, this bound must grow with the second loop's upper limit,
        ' or the last assignment goes out of range.
        ReDim Preserve JJDcellChg.G1(28)
        With Me.JjdSpread1.Sheets(0)
            ' These named-field lookups repeat the work of the loop below for the same tags.
            ' Removing either set leaves the other form of access unset.
            JJDcellChg.G1_1 = .GetCellFromTag(Nothing, "G1_1")
            JJDcellChg.G1_2 = .GetCellFromTag(Nothing, "G1_2")
            JJDcellChg.G1_3 = .GetCellFromTag(Nothing, "G1_3")
            JJDcellChg.G1_4 = .GetCellFromTag(Nothing, "G1_4")
            JJDcellChg.G1_5 = .GetCellFromTag(Nothing, "G1_5")
            JJDcellChg.G1_6 = .GetCellFromTag(Nothing, "G1_6")
            JJDcellChg.G1_7 = .GetCellFromTag(Nothing, "G1_7")
            JJDcellChg.G1_8 = .GetCellFromTag(Nothing, "G1_8")
            JJDcellChg.G1_9 = .GetCellFromTag(Nothing, "G1_9")
            JJDcellChg.G1_10 = .GetCellFromTag(Nothing, "G1_10")
            JJDcellChg.G1_11 = .GetCellFromTag(Nothing, "G1_11")
            JJDcellChg.G1_12 = .GetCellFromTag(Nothing, "G1_12")
            JJDcellChg.G1_13 = .GetCellFromTag(Nothing, "G1_13")
            JJDcellChg.G1_14 = .GetCellFromTag(Nothing, "G1_14")
            JJDcellChg.G1_15 = .GetCellFromTag(Nothing, "G1_15")
            JJDcellChg.G1_16 = .GetCellFromTag(Nothing, "G1_16")
            JJDcellChg.G1_17 = .GetCellFromTag(Nothing, "G1_17")
            JJDcellChg.G1_18 = .GetCellFromTag(Nothing, "G1_18")
            JJDcellChg.G1_19 = .GetCellFromTag(Nothing, "G1_19")
            JJDcellChg.G1_20 = .GetCellFromTag(Nothing, "G1_20")
            JJDcellChg.G1_21 = .GetCellFromTag(Nothing, "G1_21")
            JJDcellChg.G1_22 = .GetCellFromTag(Nothing, "G1_22")
            JJDcellChg.G1_23 = .GetCellFromTag(Nothing, "G1_23")
            JJDcellChg.G1_24 = .GetCellFromTag(Nothing, "G1_24")
            ' The index is shifted down by one so that tag numbers starting at 1 fill slots
            ' starting at 0. For example, i = 1 builds "G1_1" and stores it in G1(0), and i = 24
            ' stores "G1_24" in G1(23).
            For i = 1 To 24
                JJDcellChg.G1(i - 1) = .GetCellFromTag(Nothing, String.Format("G1_{0}", i))
            Next
        End With


        ' The second spread continues the same tag numbering, so its array slots continue directly
        ' after the first spread's. Looking up G1_25 to G1_29 on JjdSpread1 instead would not find
        ' them there.
        With Me.JjdSpread2.Sheets(0)
            JJDcellChg.G1_25 = .GetCellFromTag(Nothing, "G1_25")
            JJDcellChg.G1_26 = .GetCellFromTag(Nothing, "G1_26")
            JJDcellChg.G1_27 = .GetCellFromTag(Nothing, "G1_27")
            JJDcellChg.G1_28 = .GetCellFromTag(Nothing, "G1_28")
            JJDcellChg.G1_29 = .GetCellFromTag(Nothing, "G1_29")
            ' The loop continues the same mapping. For example, i = 25 builds "G1_25" and stores
            ' it in G1(24), and i = 29 fills the last slot, G1(28).
            For i = 25 To 29
                JJDcellChg.G1(i - 1) = .GetCellFromTag(Nothing, String.Format("G1_{0}", i))
            Next
        End With
    End Sub

    ''' <summary>
    ''' changeSave is cleared before Close is called. Any handler that runs while the form is
    ''' closing, and any code that checks the flag after the form is shown, therefore already sees
    ''' False.
    ''' </summary>
    Private Sub btnA1Cancel_Click(sender As Object, e As EventArgs) Handles btnA1Cancel.Click
        changeSave = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' Identical to btnA1Cancel_Click. Each of the eight Cancel buttons has its own copy of this
    ''' body, so a change to cancel behaviour must be made in every one of them.
    ''' </summary>
    Private Sub btnA2Cancel_Click(sender As Object, e As EventArgs) Handles btnA2Cancel.Click
        changeSave = False
        Me.Close()
    End Sub

    Private Sub btnB1Cancel_Click(sender As Object, e As EventArgs) Handles btnB1Cancel.Click
        changeSave = False
        Me.Close()
    End Sub

    Private Sub btnC1Cancel_Click(sender As Object, e As EventArgs) Handles btnC1Cancel.Click
        changeSave = False
        Me.Close()
    End Sub

    Private Sub btnD1Cancel_Click(sender As Object, e As EventArgs) Handles btnD1Cancel.Click
        changeSave = False
        Me.Close()
    End Sub

    Private Sub btnE1cancel_Click(sender As Object, e As EventArgs) Handles btnE1cancel.Click
        changeSave = False
        Me.Close()
    End Sub

    Private Sub btnF1Cancel_Click(sender As Object, e As EventArgs) Handles btnF1Cancel.Click
        changeSave = False
        Me.Close()
    End Sub

    Private Sub btnG1Cancel_Click(sender As Object, e As EventArgs) Handles btnG1Cancel.Click
        changeSave = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' Handles both chkA1_1 and chkA1_2, and always re-evaluates both of them. Each panel and
    ''' spread pair depends only on its own checkbox. For example, checking chkA1_2 while chkA1_1 is
    ''' clear leaves pnlA_chk1 in the regular style and sprNS01 disabled, while it turns pnlA_chk2
    ''' yellow and enables sprNS02.
    ''' </summary>
    Private Sub chkA1_1_CheckedChanged(sender As Object, e As EventArgs) Handles chkA1_2.CheckedChanged, chkA1_1.CheckedChanged
        ' A checked box sets the panel to bold text, yellow in both gradient colours, and an
        ' enabled spread. A cleared box restores regular text and LightSteelBlue, and disables the
        ' spread so its cells cannot be edited.
        If Me.chkA1_1.Checked = True Then
            Me.pnlA_chk1.Font = New System.Drawing.Font("gulim", CType(9, Global.System.Single), Global.System.Drawing.FontStyle.Bold)
            Me.pnlA_chk1.Style.BackColor1.Color = Drawing.Color.Yellow
            Me.pnlA_chk1.Style.BackColor2.Color = Drawing.Color.Yellow
            Me.sprNS01.Enabled = True
        Else
            Me.pnlA_chk1.Font = New System.Drawing.Font("gulim", CType(9, Global.System.Single), Global.System.Drawing.FontStyle.Regular)
            Me.pnlA_chk1.Style.BackColor1.Color = Drawing.Color.LightSteelBlue
            Me.pnlA_chk1.Style.BackColor2.Color = Drawing.Color.LightSteelBlue
            Me.sprNS01.Enabled = False
        End If

        ' The second block is independent of the first, so both options can be active at once.
        If Me.chkA1_2.Checked = True Then
            Me.pnlA_chk2.Font = New System.Drawing.Font("gulim", CType(9, Global.System.Single), Global.System.Drawing.FontStyle.Bold)
            Me.pnlA_chk2.Style.BackColor1.Color = Drawing.Color.Yellow
            Me.pnlA_chk2.Style.BackColor2.Color = Drawing.Color.Yellow
            Me.sprNS02.Enabled = True
        Else
            Me.pnlA_chk2.Font = New System.Drawing.Font("gulim", CType(9, Global.System.Single), Global.System.Drawing.FontStyle.Regular)
            Me.pnlA_chk2.Style.BackColor1.Color = Drawing.Color.LightSteelBlue
            Me.pnlA_chk2.Style.BackColor2.Color = Drawing.Color.LightSteelBlue
            Me.sprNS02.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Follows the same pattern as chkA1_1_CheckedChanged, using ChkB1Option1 and ChkB1Option2 to
    ''' drive pnlB_chk1/SprYokchang and pnlB_chk2/SprYokchang2. Both pairs are recomputed whenever
    ''' either checkbox changes.
    ''' </summary>
    Private Sub chkB1_1_CheckedChanged(sender As Object, e As EventArgs) Handles ChkB1Option2.CheckedChanged, ChkB1Option1.CheckedChanged
        If Me.ChkB1Option1.Checked = True Then
            Me.pnlB_chk1.Font = New System.Drawing.Font("gulim", CType(9, Global.System.Single), Global.System.Drawing.FontStyle.Bold)
            Me.pnlB_chk1.Style.BackColor1.Color = Drawing.Color.Yellow
            Me.pnlB_chk1.Style.BackColor2.Color = Drawing.Color.Yellow
            Me.SprYokchang.Enabled = True
        Else
            Me.pnlB_chk1.Font = New System.Drawing.Font("gulim", CType(9, Global.System.Single), Global.System.Drawing.FontStyle.Regular)
            Me.pnlB_chk1.Style.BackColor1.Color = Drawing.Color.LightSteelBlue
            Me.pnlB_chk1.Style.BackColor2.Color = Drawing.Color.LightSteelBlue
            Me.SprYokchang.Enabled = False
        End If

        If Me.ChkB1Option2.Checked = True Then
            Me.pnlB_chk2.Font = New System.Drawing.Font("gulim", CType(9, Global.System.Single), Global.System.Drawing.FontStyle.Bold)
            Me.pnlB_chk2.Style.BackColor1.Color = Drawing.Color.Yellow
            Me.pnlB_chk2.Style.BackColor2.Color = Drawing.Color.Yellow
            Me.SprYokchang2.Enabled = True
        Else
            Me.pnlB_chk2.Font = New System.Drawing.Font("gulim", CType(9, Global.System.Single), Global.System.Drawing.FontStyle.Regular)
            Me.pnlB_chk2.Style.BackColor1.Color = Drawing.Color.LightSteelBlue
            Me.pnlB_chk2.Style.BackColor2.Color = Drawing.Color.LightSteelBlue
            Me.SprYokchang2.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Enables exactly one of the three MMSE spreads and highlights its label, with the checkboxes
    ''' taking priority in this order: chk1 or chk2, then CheckOption3, then CheckOption4. For
    ''' example, if chk2 and CheckOption4 are both checked, MmseChangeSpread wins and sprMMSEblue
    ''' stays disabled. If none of the four is checked, no branch runs and the spreads and labels
    ''' keep their previous state.
    ''' </summary>
    Private Sub chk1_CheckedChanged(sender As Object, e As EventArgs) Handles chk2.CheckedChanged, chk1.CheckedChanged, CheckOption4.CheckedChanged, CheckOption3.CheckedChanged
        ' The order of this array fixes the meaning of the indexes below. Indexes 0 and 1 select
        ' the first spread, index 2 selects the red one, and index 3 selects the blue one.
        Dim chks As DevComponents.DotNetBar.Controls.CheckBoxX() = New DevComponents.DotNetBar.Controls.CheckBoxX() {chk1, chk2, CheckOption3, CheckOption4}
        ' chk1 and chk2 lead to the same result: MmseChangeSpread enabled and Spr01Label shown in
        ' black. The branch only needs one of them to be checked.
        If chks(0).Checked = True Or chks(1).Checked = True Then
            Me.MmseChangeSpread.Enabled = True
            Me.sprMMSEred.Enabled = False
            Me.sprMMSEblue.Enabled = False
            Me.Spr01Label.BackColor = Drawing.Color.Black
            Me.Spr02Label.BackColor = Drawing.Color.LightGray
            Me.Spr03Label.BackColor = Drawing.Color.LightGray
        ElseIf chks(2).Checked = True Then
            Me.MmseChangeSpread.Enabled = False
            Me.sprMMSEred.Enabled = True
            Me.sprMMSEblue.Enabled = False
            Me.Spr01Label.BackColor = Drawing.Color.LightGray
            Me.Spr02Label.BackColor = Drawing.Color.Red
            Me.Spr03Label.BackColor = Drawing.Color.LightGray
        ElseIf chks(3).Checked = True Then
            Me.MmseChangeSpread.Enabled = False
            Me.sprMMSEred.Enabled = False
            Me.sprMMSEblue.Enabled = True
            Me.Spr01Label.BackColor = Drawing.Color.LightGray
            Me.Spr02Label.BackColor = Drawing.Color.LightGray
            Me.Spr03Label.BackColor = Drawing.Color.Blue
        End If
    End Sub

    ''' <summary>
    ''' Each Go label copies the text of its matching lblA2_n into txtA2_n, for n from 0 to 9. Any
    ''' edit already in the box is replaced. The handler copies text only and does not touch
    ''' changeSave.
    ''' </summary>
    Private Sub lblA0Go_Click(sender As Object, e As EventArgs) Handles lblA0Go.Click
        Me.txtA2_0.Text = Me.lblA2_0.Text
    End Sub

    Private Sub lblA1Go_Click(sender As Object, e As EventArgs) Handles lblA1Go.Click
        Me.txtA2_1.Text = Me.lblA2_1.Text
    End Sub

    Private Sub lblA2Go_Click(sender As Object, e As EventArgs) Handles lblA2Go.Click
        Me.txtA2_2.Text = Me.lblA2_2.Text
    End Sub

    Private Sub lblA3Go_Click(sender As Object, e As EventArgs) Handles lblA3Go.Click
        Me.txtA2_3.Text = Me.lblA2_3.Text
    End Sub

    Private Sub lblA4Go_Click(sender As Object, e As EventArgs) Handles lblA4Go.Click
        Me.txtA2_4.Text = Me.lblA2_4.Text
    End Sub

    Private Sub lblA5Go_Click(sender As Object, e As EventArgs) Handles lblA5Go.Click
        Me.txtA2_5.Text = Me.lblA2_5.Text
    End Sub

    Private Sub lblA6Go_Click(sender As Object, e As EventArgs) Handles lblA6Go.Click
        Me.txtA2_6.Text = Me.lblA2_6.Text
    End Sub

    Private Sub lblA7Go_Click(sender As Object, e As EventArgs) Handles lblA7Go.Click
        Me.txtA2_7.Text = Me.lblA2_7.Text
    End Sub

    Private Sub lblA8Go_Click(sender As Object, e As EventArgs) Handles lblA8Go.Click
        Me.txtA2_8.Text = Me.lblA2_8.Text
    End Sub

    Private Sub lblA9Go_Click(sender As Object, e As EventArgs) Handles lblA9Go.Click
        Me.txtA2_9.Text = Me.lblA2_9.Text
    End Sub

    ''' <summary>
    ''' Overwrites all ten txtA2 boxes with fixed built-in question texts, discarding any edits or
    ''' Go copies. The Go labels restore a single row from its label, while this button resets the
    ''' whole set in one step.
    ''' </summary>
    Private Sub btnA2Origin_Click(sender As Object, e As EventArgs) Handles btnA2Origin.Click
        Me.txtA2_0.Text = "보조 난간은 올려져 있는가?"
        Me.txtA2_1.Text = "침대 바퀴는 고정되어 있는가?"
        Me.txtA2_2.Text = "침상위의 물건에 걸려 넘어졌는가?"
        Me.txtA2_3.Text = "침상에서 옷을 갈아 입었는가?"
        Me.txtA2_4.Text = "억제대는 사용하고 있는가?"
        Me.txtA2_5.Text = "바닥에 수액이나 물이 있었는가?"
        Me.txtA2_6.Text = "주변의 물건에 걸려서 넘어졌는가?"
        Me.txtA2_7.Text = "발에 맞는 신발을 신고 있었는가?"
        Me.txtA2_8.Text = "바지는 흘러 내리지 않았는가?"
        Me.txtA2_9.Text = "주머니에 손을 넣지 않았는가?"
    End Sub

End Class
