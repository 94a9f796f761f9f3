' Event handlers for a form that builds fixed forms stored in the makefixedform table. They check
' whether a name is taken, delete a chosen form, toggle the time options and mark tree items. The
' search combo's text decides whether the time controls unlock, so those controls are editable
' only while no existing form is chosen. Database calls go through modCommon's shared connection,
' and each string value is passed through EscapeSql before it is placed in SQL text.
Imports DevExpress.XtraEditors
Imports pelnodexModCommon
Imports MySql.Data.MySqlClient

Partial Public Class frmPyoCreate
	Inherits Form

	''' <summary>
	''' Returns an empty string for Nothing, so callers can format the result straight into a quoted
	''' SQL literal.
	''' </summary>
	Private Shared Function EscapeSql(ByVal Value As String) As String
		If Value Is Nothing Then Return ""
		Return MySqlHelper.EscapeString(Value)
	End Function

	Private Function SameNameChk(ByVal Name As String) As Boolean
		Dim SQL As String
		SQL = String.Format(" SELECT 1 FROM makefixedform  WHERE mff_name = '{0}' ", EscapeSql(Name))
		' True when any row matches, meaning the name is already in use.
		If modCommon.My_SELECT(modCommon.myCon, SQL, modCommon.WSREC.DBDir).Rows.Count <> 0 Then Return True Else Return False
	End Function

	'양식 삭제
	Private Sub btnSdel_Click(sender As Object, e As EventArgs) Handles btnSdel.Click
		' Combo items are expected as "name - code", e.g. "Intake - F01" gives "Intake" for the
		' prompt and "F01" for the delete.
		Dim strArray() As String = Split(cmbPsSearch.SelectedItem, " - ")
		' An item without the separator yields fewer than two parts and is ignored.
		If strArray.Length < 2 Then Return
		If modCommon.Msg(strArray(0) & " 서식을 삭제하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.Yes Then deleteForm(strArray(1))
	End Sub
	Private Sub deleteForm(ByVal Code As String)
		Dim SQL As String

		SQL = String.Format(" DELETE FROM makefixedform WHERE mff_code = '{0}' ", EscapeSql(Code))
		modCommon.My_EXECUTE(modCommon.myCon, SQL, modCommon.WSREC.DBDir)

		modCommon.Msg("삭제되었습니다", MessageBoxButtons.OK, 1, "")
	End Sub

	''' <summary>
	''' Time input unlocks only while this box is checked and no existing form is chosen; unchecking
	''' also clears it.
	''' </summary>
	Private Sub chkTime01_CheckedChanged(sender As Object, e As EventArgs) Handles chkTime01.CheckedChanged
		If chkTime01.Checked Then
			If cmbPsSearch.Text = "" Then
				chkTimeInput.Enabled = True
			Else
				chkTimeInput.Enabled = False
			End If
		Else
			chkTimeInput.Checked = False
			chkTimeInput.Enabled = False
		End If
	End Sub

	''' <summary>
	''' The interval combo follows the same rule and is emptied when the box is unchecked.
	''' </summary>
	Private Sub chkTime02_CheckedChanged(sender As Object, e As EventArgs) Handles chkTime02.CheckedChanged
		If chkTime02.Checked Then
			If cmbPsSearch.Text = "" Then
				cmbTIntervalTime.Enabled = True
			Else
				cmbTIntervalTime.Enabled = False
			End If
		Else
			cmbTIntervalTime.Text = ""
			cmbTIntervalTime.Enabled = False
		End If
	End Sub

	Private Sub TreeView_DoubleClick(sender As Object, e As EventArgs) Handles TreeView.DoubleClick
		If TreeView.SelectedNode Is Nothing Then Return
		txtHangmok.Text = TreeView.SelectedNode.Text
		ColorPicker.Color = Nothing
	End Sub

	Private Sub txtCombox_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCombox.KeyDown
		If e.KeyCode = Keys.Enter Then
			Dim strText As String = txtCombox.Text

			' Enter appends the typed text as a choice, even if blank, and clears the box for the
			' next entry.
			LBC_cmbT.Items.Add(strText)
			txtCombox.Text = ""
		End If
	End Sub

	Private Sub 삭제ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 삭제ToolStripMenuItem.Click
		With Me.LBC_cmbT
			.Items.Remove(.SelectedItem)
		End With
	End Sub

	Private Sub btnCTtxt_Click(sender As Object, e As EventArgs) Handles btnCTtxt.Click
		With TreeView
			.ImageList = ImageList1

			' Only leaf nodes are marked; image index 1 here and 2 in btnCTcomb_Click distinguish
			' the two item kinds.
			If .SelectedNode IsNot Nothing AndAlso .SelectedNode.Nodes.Count = 0 Then
				.SelectedNode.ImageIndex = 1
				.SelectedNode.SelectedImageIndex = 1
			End If
		End With
	End Sub
	Private Sub btnCTcomb_Click(sender As Object, e As EventArgs) Handles btnCTcomb.Click
		With TreeView
			.ImageList = ImageList1

			If .SelectedNode IsNot Nothing AndAlso .SelectedNode.Nodes.Count = 0 Then
				.SelectedNode.ImageIndex = 2
				.SelectedNode.SelectedImageIndex = 2
			End If
		End With
	End Sub

	Private Sub CE_ColorChanged(sender As Object, e As EventArgs) Handles ColorPicker.ColorChanged
		If Me.TreeView.SelectedNode Is Nothing Then Return
		' Paints the selected node with the picked color.
		Me.TreeView.SelectedNode.BackColor = ColorPicker.EditValue
	End Sub
End Class
