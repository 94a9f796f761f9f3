' Builds the form-choice screen of frmHMChange and saves the editable item texts of two of its
' forms into the baselist table. On load it fills the choice combo with eight entries whose
' positions map one-to-one to the tabs tcn1 to tcn8, taking two entry labels from baselist
' configuration rows, and the combo's change handler then shows only the matching tab. The A1 save
' handler reads item texts from one of two spread sheets, picked by chkA1_1 or chkA1_2, refuses to
' write if any item is blank, then writes one choice-marker row followed by one row per item. The
' A2 save handler writes ten texts, each falling back to its label when its text box is empty.
' Every path that writes data closes the form and sets changeSave to True.
Imports MySql.Data.MySqlClient
Imports cspModCommon.modCommon
Imports cspModComSpread.modComSpread
Imports cspVarSetup.clsVarSetup
Partial Public Class frmHMChange
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Reads two configuration rows to pick the labels of combo entries 2 and 3, fills the combo,
    ''' syncs it with the current tab, and shows or hides the controls tied to WSREC.UseMMSE.
    ''' </summary>
    Private Sub frmHMChange_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim SQL As String
        ' Default labels, used whenever the configuration rows are missing or give no usable
        ' value.
        Dim OccR욕창위험도평가도구 As String = "욕창위험도 평가도구"
        Dim OccR통증정도평가도구 As String = "통증정도평가도구"

        ' The C1_2 row's bl_etc1 chooses the label of combo entry 3.
        SQL = " SELECT * FROM baselist where bl_gubun = 'CF' AND bl_code = 'C1_2' "
        Dim DDTT As DataTable = My_SELECT(myCon, SQL, WSREC.DBDir)
        If DDTT.Rows.Count <> 0 Then
            ' Appending "" turns a DBNull column into an empty string, so the comparisons cannot
            ' fail on null. Value "1" or "2" picks a fixed label and "3" uses the row's bl_myung.
            ' Any other value, or no row at all, keeps the default set above.
            If (DDTT.Rows(0)("bl_etc1") & "") = "1" Then
                OccR통증정도평가도구 = "통증정도평가도구"
            ElseIf (DDTT.Rows(0)("bl_etc1") & "") = "2" Then
                OccR통증정도평가도구 = "통증정도평가기록지"
            ElseIf (DDTT.Rows(0)("bl_etc1") & "") = "3" Then
                OccR통증정도평가도구 = DDTT.Rows(0)("bl_myung")
            End If
        End If

        ' The B1 row's bl_etc2 gives the label of combo entry 2, replacing the default only when
        ' it is non-blank after trimming.
        SQL = "Select * FROM baselist WHERE bl_gubun = 'CF' AND bl_code = 'B1' "
        Dim DDTT_B1 As DataTable = My_SELECT(myCon, SQL, WSREC.DBDir)
        If DDTT_B1.Rows.Count <> 0 Then
            If Trim(DDTT_B1.Rows(0)("bl_etc2") & "") <> "" Then
                OccR욕창위험도평가도구 = DDTT_B1.Rows(0)("bl_etc2")
            Else
                OccR욕창위험도평가도구 = "욕창위험도 평가도구"
            End If
        Else
            OccR욕창위험도평가도구 = "욕창위험도 평가도구"
        End If

        ' The order of these Add calls fixes the index-to-tab mapping used in
        ' cmbFormChoice_SelectedIndexChanged. For example, index 3 is the label chosen from the
        ' C1_2 row and shows tcn4, so inserting or reordering entries requires changing that
        ' handler too.
        With cmbFormChoice
            .Items.Add("낙상위험도평가도구")
            .Items.Add("낙상사고발생보고서")
            .Items.Add(OccR욕창위험도평가도구)
            .Items.Add(OccR통증정도평가도구)
            .Items.Add("MMSE")
            .Items.Add("GDS")
            .Items.Add("CDR")
            .Items.Add("중증도판정도구")
        End With

        ' Runs after the items exist. Moving from the initial -1 to the current tab index raises
        ' SelectedIndexChanged, which leaves only that tab visible.
        cmbFormChoice.SelectedIndex = FormTabControl.SelectedTabIndex

        ' With UseMMSE off, both option checkboxes and both panels are hidden. Otherwise they are
        ' all made visible again.
        If WSREC.UseMMSE = False Then
            CheckOption3.Visible = False
            CheckOption4.Visible = False
            B02Panel.Visible = False
            B03Panel.Visible = False
        Else
            CheckOption3.Visible = True
            CheckOption4.Visible = True
            B02Panel.Visible = True
            B03Panel.Visible = True
        End If

        SpreadSetCursor(Me)
    End Sub

    ''' <summary>
    ''' Shows exactly one tab, tcn1 to tcn8, for combo indexes 0 to 7 and hides the other seven. For
    ''' example, index 4 shows tcn5 only. An index outside 0 to 7, such as -1 after clearing the
    ''' selection, matches no case and leaves tab visibility as it was.
    ''' </summary>
    Private Sub cmbFormChoice_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbFormChoice.SelectedIndexChanged
        With cmbFormChoice
            Select Case .SelectedIndex
                Case 0
                    FormTabControl.Tabs("tcn1").Visible = True
                    FormTabControl.Tabs("tcn2").Visible = False
                    FormTabControl.Tabs("tcn3").Visible = False
                    FormTabControl.Tabs("tcn4").Visible = False
                    FormTabControl.Tabs("tcn5").Visible = False
                    FormTabControl.Tabs("tcn6").Visible = False
                    FormTabControl.Tabs("tcn7").Visible = False
                    FormTabControl.Tabs("tcn8").Visible = False
                Case 1
                    FormTabControl.Tabs("tcn1").Visible = False
                    FormTabControl.Tabs("tcn2").Visible = True
                    FormTabControl.Tabs("tcn3").Visible = False
                    FormTabControl.Tabs("tcn4").Visible = False
                    FormTabControl.Tabs("tcn5").Visible = False
                    FormTabControl.Tabs("tcn6").Visible = False
                    FormTabControl.Tabs("tcn7").Visible = False
                    FormTabControl.Tabs("tcn8").Visible = False
                Case 2
                    FormTabControl.Tabs("tcn1").Visible = False
                    FormTabControl.Tabs("tcn2").Visible = False
                    FormTabControl.Tabs("tcn3").Visible = True
                    FormTabControl.Tabs("tcn4").Visible = False
                    FormTabControl.Tabs("tcn5").Visible = False
                    FormTabControl.Tabs("tcn6").Visible = False
                    FormTabControl.Tabs("tcn7").Visible = False
                    FormTabControl.Tabs("tcn8").Visible = False
                Case 3
                    FormTabControl.Tabs("tcn1").Visible = False
                    FormTabControl.Tabs("tcn2").Visible = False
                    FormTabControl.Tabs("tcn3").Visible = False
                    FormTabControl.Tabs("tcn4").Visible = True
                    FormTabControl.Tabs("tcn5").Visible = False
                    FormTabControl.Tabs("tcn6").Visible = False
                    FormTabControl.Tabs("tcn7").Visible = False
                    FormTabControl.Tabs("tcn8").Visible = False
                Case 4
                    FormTabControl.Tabs("tcn1").Visible = False
                    FormTabControl.Tabs("tcn2").Visible = False
                    FormTabControl.Tabs("tcn3").Visible = False
                    FormTabControl.Tabs("tcn4").Visible = False
                    FormTabControl.Tabs("tcn5").Visible = True
                    FormTabControl.Tabs("tcn6").Visible = False
                    FormTabControl.Tabs("tcn7").Visible = False
                    FormTabControl.Tabs("tcn8").Visible = False
                Case 5
                    FormTabControl.Tabs("tcn1").Visible = False
                    FormTabControl.Tabs("tcn2").Visible = False
                    FormTabControl.Tabs("tcn3").Visible = False
                    FormTabControl.Tabs("tcn4").Visible = False
                    FormTabControl.Tabs("tcn5").Visible = False
                    FormTabControl.Tabs("tcn6").Visible = True
                    FormTabControl.Tabs("tcn7").Visible = False
                    FormTabControl.Tabs("tcn8").Visible = False
                Case 6
                    FormTabControl.Tabs("tcn1").Visible = False
                    FormTabControl.Tabs("tcn2").Visible = False
                    FormTabControl.Tabs("tcn3").Visible = False
                    FormTabControl.Tabs("tcn4").Visible = False
                    FormTabControl.Tabs("tcn5").Visible = False
                    FormTabControl.Tabs("tcn6").Visible = False
                    FormTabControl.Tabs("tcn7").Visible = True
                    FormTabControl.Tabs("tcn8").Visible = False
                Case 7
                    FormTabControl.Tabs("tcn1").Visible = False
                    FormTabControl.Tabs("tcn2").Visible = False
                    FormTabControl.Tabs("tcn3").Visible = False
                    FormTabControl.Tabs("tcn4").Visible = False
                    FormTabControl.Tabs("tcn5").Visible = False
                    FormTabControl.Tabs("tcn6").Visible = False
                    FormTabControl.Tabs("tcn7").Visible = False
                    FormTabControl.Tabs("tcn8").Visible = True
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Saves the item texts of one form variant. chkA1_1 selects 21 items from sprNS01 and chkA1_2
    ''' selects 49 items from sprNS02. Nothing is written unless every item is non-blank.
    ''' </summary>
    Private Sub btnA1save_Click(sender As System.Object, e As System.EventArgs) Handles btnA1save.Click
        Dim myArr() As String
        Dim SS1 As FarPoint.Win.Spread.SheetView
        Dim Sql As String

        ' chkA1_1 is tested first, so if both boxes are checked only the first variant is saved.
        If chkA1_1.Checked Then
            ' Called before any cell is read, because the reads below locate their cells through
            ' NSdanger01's A1_1_n cell references.
            Call GetNSdanger01chgTag()
            SS1 = sprNS01.Sheets(0)
            ' ReDim Preserve on the still-unassigned array simply allocates slots 0 to 21. Slot 0
            ' holds the variant marker and slots 1 to 21 hold the cell texts.
            ReDim Preserve myArr(21)

            myArr(0) = "1번"
            myArr(1) = SS1.Cells(NSdanger01.A1_1_1.Row.Index, NSdanger01.A1_1_1.Column.Index).Text
            myArr(2) = SS1.Cells(NSdanger01.A1_1_2.Row.Index, NSdanger01.A1_1_2.Column.Index).Text
            myArr(3) = SS1.Cells(NSdanger01.A1_1_3.Row.Index, NSdanger01.A1_1_3.Column.Index).Text
            myArr(4) = SS1.Cells(NSdanger01.A1_1_4.Row.Index, NSdanger01.A1_1_4.Column.Index).Text
            myArr(5) = SS1.Cells(NSdanger01.A1_1_5.Row.Index, NSdanger01.A1_1_5.Column.Index).Text
            myArr(6) = SS1.Cells(NSdanger01.A1_1_6.Row.Index, NSdanger01.A1_1_6.Column.Index).Text
            myArr(7) = SS1.Cells(NSdanger01.A1_1_7.Row.Index, NSdanger01.A1_1_7.Column.Index).Text
            myArr(8) = SS1.Cells(NSdanger01.A1_1_8.Row.Index, NSdanger01.A1_1_8.Column.Index).Text
            myArr(9) = SS1.Cells(NSdanger01.A1_1_9.Row.Index, NSdanger01.A1_1_9.Column.Index).Text
            myArr(10) = SS1.Cells(NSdanger01.A1_1_10.Row.Index, NSdanger01.A1_1_10.Column.Index).Text
            myArr(11) = SS1.Cells(NSdanger01.A1_1_11.Row.Index, NSdanger01.A1_1_11.Column.Index).Text
            myArr(12) = SS1.Cells(NSdanger01.A1_1_12.Row.Index, NSdanger01.A1_1_12.Column.Index).Text
            myArr(13) = SS1.Cells(NSdanger01.A1_1_13.Row.Index, NSdanger01.A1_1_13.Column.Index).Text
            myArr(14) = SS1.Cells(NSdanger01.A1_1_14.Row.Index, NSdanger01.A1_1_14.Column.Index).Text
            myArr(15) = SS1.Cells(NSdanger01.A1_1_15.Row.Index, NSdanger01.A1_1_15.Column.Index).Text
            myArr(16) = SS1.Cells(NSdanger01.A1_1_16.Row.Index, NSdanger01.A1_1_16.Column.Index).Text
            myArr(17) = SS1.Cells(NSdanger01.A1_1_17.Row.Index, NSdanger01.A1_1_17.Column.Index).Text
            myArr(18) = SS1.Cells(NSdanger01.A1_1_18.Row.Index, NSdanger01.A1_1_18.Column.Index).Text
            myArr(19) = SS1.Cells(NSdanger01.A1_1_19.Row.Index, NSdanger01.A1_1_19.Column.Index).Text
            myArr(20) = SS1.Cells(NSdanger01.A1_1_20.Row.Index, NSdanger01.A1_1_20.Column.Index).Text
            myArr(21) = SS1.Cells(NSdanger01.A1_1_21.Row.Index, NSdanger01.A1_1_21.Column.Index).Text

            ' Checks slots 1 to 21 only, since slot 0 is the constant marker. The first blank or
            ' whitespace-only text shows a message and exits before any database write, so a
            ' rejected save leaves baselist untouched.
            For jj = 1 To 21
                If Trim(myArr(jj)) = "" Then
                    Msg("입력이 안된 부분이 있습니다. 텍스트 입력을 완료하고 저장해주세요!!", MessageBoxButtons.OK, 1, "")
                    Exit Sub
                End If
            Next

            SS1 = Nothing

            ' REPLACE INTO overwrites any existing row that collides on the table's primary or
            ' unique key, so saving again updates rather than duplicates. The marker in slot 0 is
            ' a literal and is inserted without escaping. The user ID is escaped.
            Sql = String.Format(" REPLACE INTO baselist(bl_gubun, bl_code, bl_myung, bl_user, bl_etc1)
             VALUES('CF', 'A1', 'A1Choice', '{0}', '{1}' ) ", MySqlHelper.EscapeString(mUsrR.ID & ""), myArr(0))
            My_EXECUTE(myCon, Sql, WSREC.DBDir)
            Sql = Nothing

            ' Writes one row per item, with bl_code built from the loop index. For example, ii = 5
            ' gives 'A1_1_5', holding the escaped text of slot 5. Each row is executed separately,
            ' so a failure partway through leaves the earlier rows already written.
            For ii = 1 To 21
                Sql = String.Format(" REPLACE INTO baselist(bl_gubun, bl_code, bl_myung, bl_user, bl_etc1) 
                VALUES('CF','A1_1_{0}', 'A1_1', '{1}', '{2}')", ii, MySqlHelper.EscapeString(mUsrR.ID & ""), MySqlHelper.EscapeString(myArr(ii) & ""))
                My_EXECUTE(myCon, Sql, WSREC.DBDir)
            Next ii

            ' The message box appears after Close is requested, and changeSave is assigned after
            ' that. The handler still runs to its end, so the flag is set on this form object.
            Me.Close()
            Msg("낙상위험도구 항목이 저장되었습니다!!", MessageBoxButtons.OK, 1, "")

            Me.changeSave = True
        ElseIf chkA1_2.Checked Then
            ' Same flow as the first variant, using sprNS02 and the NSdanger02 cell references.
            Call GetNSdanger02chgTag()
            SS1 = sprNS02.Sheets(0)
            ' Allocates slots 0 to 49: the marker plus 49 item texts.
            ReDim Preserve myArr(49)

            myArr(0) = "2번"
            myArr(1) = SS1.Cells(NSdanger02.A1_2_1.Row.Index, NSdanger02.A1_2_1.Column.Index).Text
            myArr(2) = SS1.Cells(NSdanger02.A1_2_2.Row.Index, NSdanger02.A1_2_2.Column.Index).Text
            myArr(3) = SS1.Cells(NSdanger02.A1_2_3.Row.Index, NSdanger02.A1_2_3.Column.Index).Text
            myArr(4) = SS1.Cells(NSdanger02.A1_2_4.Row.Index, NSdanger02.A1_2_4.Column.Index).Text
            myArr(5) = SS1.Cells(NSdanger02.A1_2_5.Row.Index, NSdanger02.A1_2_5.Column.Index).Text
            myArr(6) = SS1.Cells(NSdanger02.A1_2_6.Row.Index, NSdanger02.A1_2_6.Column.Index).Text
            myArr(7) = SS1.Cells(NSdanger02.A1_2_7.Row.Index, NSdanger02.A1_2_7.Column.Index).Text
            myArr(8) = SS1.Cells(NSdanger02.A1_2_8.Row.Index, NSdanger02.A1_2_8.Column.Index).Text
            myArr(9) = SS1.Cells(NSdanger02.A1_2_9.Row.Index, NSdanger02.A1_2_9.Column.Index).Text
            myArr(10) = SS1.Cells(NSdanger02.A1_2_10.Row.Index, NSdanger02.A1_2_10.Column.Index).Text
            myArr(11) = SS1.Cells(NSdanger02.A1_2_11.Row.Index, NSdanger02.A1_2_11.Column.Index).Text
            myArr(12) = SS1.Cells(NSdanger02.A1_2_12.Row.Index, NSdanger02.A1_2_12.Column.Index).Text
            myArr(13) = SS1.Cells(NSdanger02.A1_2_13.Row.Index, NSdanger02.A1_2_13.Column.Index).Text
            myArr(14) = SS1.Cells(NSdanger02.A1_2_14.Row.Index, NSdanger02.A1_2_14.Column.Index).Text
            myArr(15) = SS1.Cells(NSdanger02.A1_2_15.Row.Index, NSdanger02.A1_2_15.Column.Index).Text
            myArr(16) = SS1.Cells(NSdanger02.A1_2_16.Row.Index, NSdanger02.A1_2_16.Column.Index).Text
            myArr(17) = SS1.Cells(NSdanger02.A1_2_17.Row.Index, NSdanger02.A1_2_17.Column.Index).Text
            myArr(18) = SS1.Cells(NSdanger02.A1_2_18.Row.Index, NSdanger02.A1_2_18.Column.Index).Text
            myArr(19) = SS1.Cells(NSdanger02.A1_2_19.Row.Index, NSdanger02.A1_2_19.Column.Index).Text
            myArr(20) = SS1.Cells(NSdanger02.A1_2_20.Row.Index, NSdanger02.A1_2_20.Column.Index).Text
            myArr(21) = SS1.Cells(NSdanger02.A1_2_21.Row.Index, NSdanger02.A1_2_21.Column.Index).Text
            myArr(22) = SS1.Cells(NSdanger02.A1_2_22.Row.Index, NSdanger02.A1_2_22.Column.Index).Text
            myArr(23) = SS1.Cells(NSdanger02.A1_2_23.Row.Index, NSdanger02.A1_2_23.Column.Index).Text
            myArr(24) = SS1.Cells(NSdanger02.A1_2_24.Row.Index, NSdanger02.A1_2_24.Column.Index).Text
            myArr(25) = SS1.Cells(NSdanger02.A1_2_25.Row.Index, NSdanger02.A1_2_25.Column.Index).Text
            myArr(26) = SS1.Cells(NSdanger02.A1_2_26.Row.Index, NSdanger02.A1_2_26.Column.Index).Text
            myArr(27) = SS1.Cells(NSdanger02.A1_2_27.Row.Index, NSdanger02.A1_2_27.Column.Index).Text
            myArr(28) = SS1.Cells(NSdanger02.A1_2_28.Row.Index, NSdanger02.A1_2_28.Column.Index).Text
            myArr(29) = SS1.Cells(NSdanger02.A1_2_29.Row.Index, NSdanger02.A1_2_29.Column.Index).Text
            myArr(30) = SS1.Cells(NSdanger02.A1_2_30.Row.Index, NSdanger02.A1_2_30.Column.Index).Text
            myArr(31) = SS1.Cells(NSdanger02.A1_2_31.Row.Index, NSdanger02.A1_2_31.Column.Index).Text
            myArr(32) = SS1.Cells(NSdanger02.A1_2_32.Row.Index, NSdanger02.A1_2_32.Column.Index).Text
            myArr(33) = SS1.Cells(NSdanger02.A1_2_33.Row.Index, NSdanger02.A1_2_33.Column.Index).Text
            myArr(34) = SS1.Cells(NSdanger02.A1_2_34.Row.Index, NSdanger02.A1_2_34.Column.Index).Text
            myArr(35) = SS1.Cells(NSdanger02.A1_2_35.Row.Index, NSdanger02.A1_2_35.Column.Index).Text
            myArr(36) = SS1.Cells(NSdanger02.A1_2_36.Row.Index, NSdanger02.A1_2_36.Column.Index).Text
            myArr(37) = SS1.Cells(NSdanger02.A1_2_37.Row.Index, NSdanger02.A1_2_37.Column.Index).Text
            myArr(38) = SS1.Cells(NSdanger02.A1_2_38.Row.Index, NSdanger02.A1_2_38.Column.Index).Text
            myArr(39) = SS1.Cells(NSdanger02.A1_2_39.Row.Index, NSdanger02.A1_2_39.Column.Index).Text
            myArr(40) = SS1.Cells(NSdanger02.A1_2_40.Row.Index, NSdanger02.A1_2_40.Column.Index).Text
            myArr(41) = SS1.Cells(NSdanger02.A1_2_41.Row.Index, NSdanger02.A1_2_41.Column.Index).Text
            myArr(42) = SS1.Cells(NSdanger02.A1_2_42.Row.Index, NSdanger02.A1_2_42.Column.Index).Text
            myArr(43) = SS1.Cells(NSdanger02.A1_2_43.Row.Index, NSdanger02.A1_2_43.Column.Index).Text
            myArr(44) = SS1.Cells(NSdanger02.A1_2_44.Row.Index, NSdanger02.A1_2_44.Column.Index).Text
            myArr(45) = SS1.Cells(NSdanger02.A1_2_45.Row.Index, NSdanger02.A1_2_45.Column.Index).Text
            myArr(46) = SS1.Cells(NSdanger02.A1_2_46.Row.Index, NSdanger02.A1_2_46.Column.Index).Text
            myArr(47) = SS1.Cells(NSdanger02.A1_2_47.Row.Index, NSdanger02.A1_2_47.Column.Index).Text
            myArr(48) = SS1.Cells(NSdanger02.A1_2_48.Row.Index, NSdanger02.A1_2_48.Column.Index).Text
            myArr(49) = SS1.Cells(NSdanger02.A1_2_49.Row.Index, NSdanger02.A1_2_49.Column.Index).Text

            ' Same all-or-nothing blank check over the 49 items. Any blank item aborts before the
            ' marker row is written.
            For jj = 1 To 49
                If Trim(myArr(jj)) = "" Then
                    Msg("입력이 안된 부분이 있습니다. 텍스트 입력을 완료하고 저장해주세요!!", MessageBoxButtons.OK, 1, "")
                    Exit Sub
                End If
            Next

            SS1 = Nothing

            ' Writes the same CF/A1 key as the first variant, so the stored marker now names the
            ' second variant.
            Sql = String.Format(" REPLACE INTO baselist(bl_gubun, bl_code, bl_myung, bl_user, bl_etc1)
              VALUES('CF', 'A1', 'A1Choice', '{0}', '{1}' ) ", MySqlHelper.EscapeString(mUsrR.ID & ""), myArr(0))
            My_EXECUTE(myCon, Sql, WSREC.DBDir)
            Sql = Nothing

            ' Keys run from A1_2_1 to A1_2_49. Rows written earlier for the other variant (A1_1_n)
            ' are not deleted here.
            For ii = 1 To 49
                Sql = String.Format(" REPLACE INTO baselist(bl_gubun, bl_code, bl_myung, bl_user, bl_etc1)
                VALUES('CF', 'A1_2_{0}', 'A1_2', '{1}', '{2}' ) ", ii, MySqlHelper.EscapeString(mUsrR.ID & ""), MySqlHelper.EscapeString(myArr(ii) & ""))
                My_EXECUTE(myCon, Sql, WSREC.DBDir)
            Next ii
            Me.Close()
            Msg("낙상위험도구 항목이 저장되었습니다.!!", MessageBoxButtons.OK, 1, "")

            Me.changeSave = True
        Else
            ' Neither checkbox is checked. The user is prompted, changeSave is set to False, and
            ' nothing is written.
            Msg("서식을 선택한 후 저장해주세요!!", MessageBoxButtons.OK, 1, "")

            Me.changeSave = False

            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Saves ten texts under keys A2_0 to A2_9, with no blank check. Each value is the text box
    ''' content, or the paired label's text when the box is exactly empty.
    ''' </summary>
    Private Sub btnA2Save_Click(sender As System.Object, e As System.EventArgs) Handles btnA2Save.Click
        Dim myArr(9) As String
        Dim Sql As String

        ' Only an exactly empty string triggers the fallback. A box containing only spaces is
        ' saved as spaces, not replaced by the label.
        myArr(0) = If(txtA2_0.Text = "", lblA2_0.Text, txtA2_0.Text)
        myArr(1) = If(txtA2_1.Text = "", lblA2_1.Text, txtA2_1.Text)
        myArr(2) = If(txtA2_2.Text = "", lblA2_2.Text, txtA2_2.Text)
        myArr(3) = If(txtA2_3.Text = "", lblA2_3.Text, txtA2_3.Text)
        myArr(4) = If(txtA2_4.Text = "", lblA2_4.Text, txtA2_4.Text)
        myArr(5) = If(txtA2_5.Text = "", lblA2_5.Text, txtA2_5.Text)
        myArr(6) = If(txtA2_6.Text = "", lblA2_6.Text, txtA2_6.Text)
        myArr(7) = If(txtA2_7.Text = "", lblA2_7.Text, txtA2_7.Text)
        myArr(8) = If(txtA2_8.Text = "", lblA2_8.Text, txtA2_8.Text)
        myArr(9) = If(txtA2_9.Text = "", lblA2_9.Text, txtA2_9.Text)

        ' Unlike the A1 keys, these start at 0. For example, ii = 0 writes 'A2_0' from txtA2_0 or
        ' lblA2_0, and ii = 9 writes 'A2_9'.
        For ii = 0 To 9
            Sql = String.Format(" REPLACE INTO baselist(bl_gubun, bl_code, bl_myung, bl_user, bl_etc1)
                VALUES('CF', 'A2_{0}', 'A2', '{1}', '{2}' ) ", ii, MySqlHelper.EscapeString(mUsrR.ID & ""), MySqlHelper.EscapeString(myArr(ii) & ""))
            My_EXECUTE(myCon, Sql, WSREC.DBDir)
        Next ii
        ' Always closes and reports success after the loop, then sets changeSave to True,
        ' following the same ordering as the A1 handler.
        Me.Close()
        Msg("낙상발생보고서 낙상유형 텍스트가 저장되었습니다.!!", MessageBoxButtons.OK, 1, "")

        Me.changeSave = True
    End Sub
End Class
