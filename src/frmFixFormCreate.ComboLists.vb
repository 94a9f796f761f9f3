' Deletes saved forms, manages numbered groups of dropdown items kept in the mffcombo table, and
' edits a list of time entries. A delete removes the form's makefixform row and its cfuseadd rows
' in baselist, then reinitialises the form. A save creates mffcombo if needed, writes the LBC_cmbT
' items under the number chosen in cmbMCnum or under a new number, then reloads the number list.
' Choosing a number reloads LBC_cmbT from that group's rows.
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon
Partial Public Class frmFixFormCreate
    Inherits System.Windows.Forms.Form

    Private Sub btnSdel_Click(sender As Object, e As EventArgs) Handles btnSdel.Click
        Dim sPsCode As String()

        If cmbPsSearch.Text = "" Then Call Msg("미리보기할 폼을 먼저 선택해주세요!!", MessageBoxButtons.OK, 1, "") : Exit Sub
        ' The selected text is split on " / ": index 0 is shown in the prompt and index 1 is the
        ' code that gets deleted.
        sPsCode = Split(cmbPsSearch.SelectedItem, " / ")

        ' Only a Yes answer deletes, but initall runs in either case, so cancelling still resets
        ' the form.
        If Msg(sPsCode(0) & " 서식을 삭제하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.Yes Then
            Call deleteForm(sPsCode(1))
        End If

        initall()
    End Sub
    Private Sub deleteForm(Code As String)
        Dim mySql As String
        ' The form definition is removed first, then its baselist rows under the fixed group
        ' cfuseadd with the same code.
        mySql = String.Format(" DELETE FROM makefixform WHERE mff_code = '{0}' ", MySqlHelper.EscapeString(Code))
        My_EXECUTE(myCon, mySql, WSREC.DBDir)

        mySql = String.Format(" DELETE FROM baselist WHERE bl_gubun = '{0}' AND bl_code = '{1}' ", "cfuseadd", MySqlHelper.EscapeString(Code))
        My_EXECUTE(myCon, mySql, WSREC.DBDir)

        Call Msg("삭제되었습니다", MessageBoxButtons.OK, 1, "")
    End Sub
#Region "항목선택 콤보 등록"
    Private Sub btnCombSave_Click(sender As Object, e As EventArgs) Handles btnCombSave.Click
        ' Creates mffcombo on first use so the save below has a table to write to.
        If TableExist(myCon, "", WSREC.DBDir, "mffcombo", False) = False Then
            Call mffComboCreate(myCon)
        End If

        Call comboListSave()
        Call cmbMCnumReset()
    End Sub

    Private Sub cmbMCnumReset()
        Dim mySql As String
        Dim rtable As DataTable
        Dim rRow As DataRow

        cmbMCnum.Properties.Items.Clear()
        ' GROUP BY lists each group number once, however many items the group holds.
        mySql = " SELECT mc_num from mffcombo GROUP BY mc_num"

        rtable = My_SELECT(myCon, mySql, WSREC.DBDir)
        If rtable.Rows.Count Then
            For Each rRow In rtable.Rows
                cmbMCnum.Properties.Items.Add(rRow("mc_num"))
            Next
        End If
        ' Clearing the number and the item list leaves the editor ready to start a new group after
        ' a save.
        cmbMCnum.Text = ""

        LBC_cmbT.Items.Clear()

    End Sub

    Private Sub comboListSave()
        Dim mySql As String
        Dim rtable As DataTable

        Dim i As Integer
        Dim sMcNum As String = ""
        Dim sCombo As String() = Nothing
        Dim comboNum As String

        ' Copies the list items into an array in display order; with an empty list sCombo stays
        ' Nothing.
        For i = 0 To Me.LBC_cmbT.Items.Count - 1
            ReDim Preserve sCombo(i)
            sCombo(i) = CType(LBC_cmbT.Items(i), String)
        Next

        mySql = Nothing
        If cmbMCnum.Text <> "" Then
            comboNum = cmbMCnum.Text
        Else
            comboNum = ""
            ' A blank number starts a new group: the highest existing number, sorted as unsigned
            ' integers so "10" ranks above "9", plus one. For example, a top of "9" gives "10",
            ' and an empty table gives "1".
            mySql = " SELECT mc_num FROM mffcombo GROUP BY mc_num ORDER BY CAST(mc_num AS UNSIGNED) DESC LIMIT 1"
            rtable = My_SELECT(myCon, mySql, WSREC.DBDir)
            If rtable.Rows.Count Then
                sMcNum = rtable.Rows(0).Item("mc_num") + 1
            Else
                sMcNum = "1"
            End If
        End If

        If comboNum = "" Then
            For j As Integer? = 0 To sCombo?.Count - 1
                mySql = String.Format(" Insert INTO mffcombo (mc_num, mc_combolist) VALUES (
                     '{0}', '{1}') ", MySqlHelper.EscapeString(sMcNum), MySqlHelper.EscapeString(sCombo(j)))
                My_EXECUTE(myCon, mySql, WSREC.DBDir)
            Next
        Else
            ' An existing group is replaced as a whole: all its rows are deleted, then the current
            ' items are inserted again.
            mySql = String.Format(" DELETE FROM mffcombo WHERE mc_num = '{0}' ", MySqlHelper.EscapeString(comboNum))
            My_EXECUTE(myCon, mySql, WSREC.DBDir)

            For k As Integer? = 0 To sCombo?.Count - 1
                mySql = String.Format(" INSERT INTO mffcombo (mc_num, mc_combolist) VALUES ('{0}', '{1}') ", MySqlHelper.EscapeString(comboNum), MySqlHelper.EscapeString(sCombo(k)))
                My_EXECUTE(myCon, mySql, WSREC.DBDir)
            Next
        End If


    End Sub
    Sub mffComboCreate(myCon)
        ' mc_num is VARCHAR(5), so group numbers are stored as text, which is why the query above
        ' casts them for ordering.
        Dim mySql As String = " CREATE TABLE mffcombo ( 
                mc_num VARCHAR(5) NOT NULL, 
                mc_combolist VARCHAR(255) NOT NULL ) "


        ' When DBEtc is "4" the table gets Aria engine options; otherwise the server's default
        ' engine applies.
        If WSREC.DBEtc = "4" Then
            mySql = mySql & " ENGINE=Aria, Row_Format=Page, Transactional=0 "
        End If

        My_EXECUTE(myCon, mySql, WSREC.DBDir)
    End Sub

    Private Sub cmbMCnum_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbMCnum.SelectedIndexChanged
        Dim sMcNum As String, mySql As String
        Dim rtable As DataTable
        Dim RRow As DataRow

        sMcNum = cmbMCnum.Text
        mySql = String.Format(" SELECT mc_combolist FROM mffcombo WHERE mc_num = '{0}' ", MySqlHelper.EscapeString(sMcNum))
        rtable = My_SELECT(myCon, mySql, WSREC.DBDir)

        If rtable.Rows.Count Then
            LBC_cmbT.Items.Clear()
            For Each RRow In rtable.Rows
                LBC_cmbT.Items.Add(RRow("mc_combolist"))
            Next
        Else
            LBC_cmbT.Items.Clear()
        End If
    End Sub
#End Region

#Region "Time항목 선택"
    Private Sub chkTimeChoice1_CheckedChanged(sender As Object, e As EventArgs) Handles chkTimeChoice1.CheckedChanged
        ' Checking option 1 unchecks option 2, then empties and disables the text box and clears
        ' the time list.
        If chkTimeChoice1.Checked = True Then
            chkTimeChoice2.Checked = False
            txtTimeChoice.Text = ""
            txtTimeChoice.Enabled = False
            Me.lbc_TimeChoice.Items.Clear()
        End If
    End Sub

    Private Sub chkTimeChoice2_CheckedChanged(sender As Object, e As EventArgs) Handles chkTimeChoice2.CheckedChanged
        If Me.chkTimeChoice2.Checked = True Then
            Me.chkTimeChoice1.Checked = False
            Me.txtTimeChoice.Text = ""
            Me.txtTimeChoice.Enabled = True
        End If
    End Sub

    Private Sub 삭제ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles 삭제ToolStripMenuItem1.Click
        With Me.lbc_TimeChoice
            .Items.Remove(.SelectedItem)
        End With
    End Sub

    Private Sub txtTimeChoice_KeyDown(sender As Object, e As KeyEventArgs) Handles txtTimeChoice.KeyDown
        Dim sHour As String

        ' Enter adds the typed text unchanged as a new entry, then empties the box for the next
        ' one.
        If e.KeyCode = Keys.Enter Then
            sHour = Me.txtTimeChoice.Text
            Me.lbc_TimeChoice.Items.Add(sHour)
            txtTimeChoice.Text = ""
        End If
    End Sub

    Private Sub btnTimeListReset_Click(sender As Object, e As EventArgs) Handles btnTimeListReset.Click
        lbc_TimeChoice.Items.Clear()
    End Sub
#End Region
End Class
