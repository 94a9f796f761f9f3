' Event handlers for the common-form permission screen, which connects four spreads: users (SvSu),
' available forms (SvForm), the forms to be granted (SvList) and a batch list of users
' (SvUserList). A double-click on a user stores its CFAuthModel in the shared _CFAuthModel field
' and then either loads that user's forms into SvList with the ID in txtUsID, or appends the user
' to SvUserList, depending on tabList. Save and Delete then read txtUsID or SvUserList together
' with SvList, according to the tab, and finish with UsersClear. In SvList, column 2 acts as an
' "all" flag kept equal to the AND of columns 3 to 6, and columns 4 and 5 are always set together.
' Handlers tied to sheet or tab changes wait for FormLoadChk.
Imports cspModCommon
Imports cspModComSpread

Partial Public Class frmCFAuth
    Inherits System.Windows.Forms.Form

    Private Sub sprSUser_ButtonClicked(sender As Object, e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles sprSUser.ButtonClicked
        ' On the "부서별" sheet, rows whose column C holds a checkbox act as group headers for the
        ' rows below them.
        If SvSu.SheetName <> "부서별" Then Exit Sub

        With SvSu
            If e.Column = .Columns("C").Index Then
                Dim isCheck As Boolean = modComSpread.CellX(SvSu, e.Row, e.Column).Value

                ' Copies the header's check state into the "아이디" column of the following rows,
                ' stopping at the next header row. For example, with headers at rows 3 and 7, a
                ' click on row 3 sets rows 4 to 6.
                For i As Integer = e.Row + 1 To SvSu.RowCount - 1
                    If TypeOf modComSpread.CellX(SvSu, i, "C").CellType Is FarPoint.Win.Spread.CellType.CheckBoxCellType Then Exit For
                    modComSpread.CellX(SvSu, i, "아이디").Value = isCheck
                Next

            End If
        End With
    End Sub

    Private Sub sprSUser_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprSUser.CellDoubleClick
        With SvSu

            ' Only rows tagged with a CFAuthModel represent users; header rows and untagged rows
            ' are ignored.
            If TypeOf modComSpread.CellX(SvSu, e.Row, 0).Tag Is CFAuthModel Then
                _CFAuthModel = CType(modComSpread.CellX(SvSu, e.Row, 0).Tag, CFAuthModel)
            Else
                Exit Sub
            End If

            If _CFAuthModel.ID = "" Then Exit Sub

            ' Tab 0 replaces SvList with this user's current forms and fills txtUsID and
            ' txtUsName, which cmdSave_Click and cmdDelete_Click read. Tab 1 only appends the user
            ' to the batch list.
            Select Case tabList.SelectedTabIndex
                Case 0
                    _CFAuthController.UserFormsLoad(SvList, _CFAuthModel.ID)

                    txtUsID.Text = _CFAuthModel.ID
                    txtUsName.Text = _CFAuthModel.Name

                Case 1
                    _CFAuthController.UserAdd(SvUserList, _CFAuthModel.ID, _CFAuthModel.Name, _CFAuthModel.Bu, _CFAuthModel.Sebu, _CFAuthModel.Jungji)
            End Select

        End With
    End Sub

    Private Sub 일괄추가ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 일괄추가ToolStripMenuItem.Click
        With SvSu
            For i As Integer = 0 To .RowCount - 1
                ' On the "사용자별" sheet, tabList is switched to TabItem5 before the selected rows
                ' are processed. Each double-click then takes the branch for that tab's index.
                If .SheetName = "사용자별" Then tabList.SelectedTab = TabItem5
                ' Selection is checked only in the active column, so rows selected in other
                ' columns are not added.
                If .IsSelected(i, .ActiveColumnIndex) Then
                    sprSUser_CellDoubleClick(sprSUser, New FarPoint.Win.Spread.CellClickEventArgs(sprSUser.GetRootWorkbook, i, 0, 0, 0, MouseButtons.Left, False, False))
                End If
            Next

        End With
    End Sub


    Private Sub sprForms_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprForms.CellClick
        ' Left-clicking a header toggles the whole column in three states: mixed turns only the
        ' unchecked cells on, all checked turns all off, and all unchecked turns all on. For
        ' example, with 5 rows of which 2 are unchecked, values = 2 and those 2 become checked.
        If e.Button = MouseButtons.Left And e.ColumnHeader = True Then
            With SvForm

                Dim values As Integer
                For r As Integer = 0 To .RowCount - 1
                    If .Cells(r, e.Column).Value = False Then
                        values = values + 1
                    End If
                Next

                If values > 0 And values <> .RowCount Then
                    For r As Integer = 0 To .RowCount - 1
                        If .Cells(r, e.Column).Value = False Then
                            .Cells(r, e.Column).Value = True
                        End If
                    Next
                ElseIf values = 0 Then
                    For r As Integer = 0 To .RowCount - 1
                        .Cells(r, e.Column).Value = False
                    Next
                ElseIf values = .RowCount Then
                    For r As Integer = 0 To .RowCount - 1
                        .Cells(r, e.Column).Value = True
                    Next
                End If

            End With

            Exit Sub
        End If

        ' Column 0 has no search popup; any other header opens one filtered on that column's
        ' header text.
        If e.Button = MouseButtons.Right And e.ColumnHeader = True And e.Column <> 0 Then
            Dim spr As FarPoint.Win.Spread.FpSpread = CType(sender, FarPoint.Win.Spread.FpSpread)
            modCommon.SprSearchShow(spr, spr.ActiveSheetIndex, e.Column, spr.ActiveSheet.ColumnHeader.Cells(0, e.Column).Text)
            Exit Sub
        End If

        If e.Button = MouseButtons.Right And e.ColumnHeader = False Then
            ' The context menu opens at the mouse position and offers the two move items below.
            mnuSub.Show(MousePosition, ToolStripDropDownDirection.BelowRight)
        End If
    End Sub

    Private Sub 선택이동ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 선택이동ToolStripMenuItem.Click
        ' The two move commands differ only in the flag passed to FormBatchAdd, "0" here and "1"
        ' in the next handler.
        _CFAuthController.FormBatchAdd(SvForm, SvList, "0")
    End Sub

    Private Sub 모두이동ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 모두이동ToolStripMenuItem.Click
        _CFAuthController.FormBatchAdd(SvForm, SvList, "1")
    End Sub

    Private Sub sprList_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprList.CellClick
        ' Columns 0 and 1 are not checkbox columns and ignore clicks.
        If e.Column < 2 Then Exit Sub

        With SvList
            If e.Button = MouseButtons.Left And e.ColumnHeader = True Then
                Dim values As Integer
                For r As Integer = 0 To .RowCount - 1
                    If .Cells(r, e.Column).Value = False Then
                        values = values + 1
                    End If
                Next

                ' When rows are mixed, a newly checked column 2 cascades to columns 3 to 6. A
                ' newly checked column 3 to 6 sets column 2 only if that row's four detail flags
                ' are now all checked.
                If values > 0 And values <> .RowCount Then
                    For r As Integer = 0 To .RowCount - 1
                        If .Cells(r, e.Column).Value = False Then
                            .Cells(r, e.Column).Value = True
                            If e.Column = 2 Then
                                For c As Integer = 3 To 6
                                    modComSpread.CellX(SvList, r, c).Value = True
                                Next
                            Else
                                Dim boolAll As Boolean = True
                                For c As Integer = 3 To 6
                                    If modComSpread.CellX(SvList, r, c).Value = False Then boolAll = False
                                Next
                                If boolAll Then modComSpread.CellX(SvList, r, 2).Value = True
                            End If
                        End If
                    Next
                ElseIf values = 0 Then
                    ' When clearing any column, column 2 is also cleared for every row, because a
                    ' row missing one detail flag can no longer be "all".
                    For r As Integer = 0 To .RowCount - 1
                        .Cells(r, e.Column).Value = False
                        .Cells(r, 2).Value = False
                        If e.Column = 2 Then
                            For c As Integer = 3 To 6
                                modComSpread.CellX(SvList, r, c).Value = False
                            Next
                        End If
                    Next
                ElseIf values = .RowCount Then
                    For r As Integer = 0 To .RowCount - 1
                        .Cells(r, e.Column).Value = True
                        If e.Column = 2 Then
                            For c As Integer = 3 To 6
                                modComSpread.CellX(SvList, r, c).Value = True
                            Next
                        End If

                        ' After checking the whole column, column 2 is recomputed for each row.
                        ' For example, a row with 3 to 5 already checked gets column 2 checked
                        ' once column 6 is turned on.
                        Dim boolAll As Boolean = True

                        For c As Integer = 3 To 6
                            If modComSpread.CellX(SvList, r, c).Value = False Then
                                boolAll = False
                            End If
                        Next

                        If boolAll Then
                            modComSpread.CellX(SvList, r, 2).Value = True
                        End If
                    Next
                End If

            End If


        End With
    End Sub

    Private Sub sprList_ButtonClicked(sender As Object, e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles sprList.ButtonClicked
        Dim chkAll As Boolean = True

        With SvList
            ' Column 2 cascades its new value to columns 3 to 6 without recomputing itself.
            If e.Column = 2 Then
                If modComSpread.CellX(SvList, e.Row, e.Column).Value = True Then
                    For i As Integer = 3 To 6
                        modComSpread.CellX(SvList, e.Row, i).Value = True
                    Next
                Else
                    For i As Integer = 3 To 6
                        modComSpread.CellX(SvList, e.Row, i).Value = False
                    Next
                End If

            ElseIf e.Column > 2 Then
                ' Columns 4 and 5 are mirrored, so checking either one checks both.
                If e.Column = 4 Then
                    If modComSpread.CellX(SvList, e.Row, e.Column).Value = True Then
                        modComSpread.CellX(SvList, e.Row, 5).Value = True
                    Else
                        modComSpread.CellX(SvList, e.Row, 5).Value = False
                    End If
                ElseIf e.Column = 5 Then
                    If modComSpread.CellX(SvList, e.Row, e.Column).Value = True Then
                        modComSpread.CellX(SvList, e.Row, 4).Value = True
                    Else
                        modComSpread.CellX(SvList, e.Row, 4).Value = False
                    End If
                End If

                ' Column 2 is rebuilt from columns 3 to 6 after the mirroring, so it reflects the
                ' linked pair.
                For i As Integer = 3 To 6
                    If modComSpread.CellX(SvList, e.Row, i).Value = False Then chkAll = False
                Next

                If chkAll Then
                    modComSpread.CellX(SvList, e.Row, 2).Value = True
                Else
                    modComSpread.CellX(SvList, e.Row, 2).Value = False
                End If

            End If
        End With
    End Sub

    Private Sub sprList_KeyDown(sender As Object, e As KeyEventArgs) Handles sprList.KeyDown
        With SvList
            If .RowCount <= 0 Then Exit Sub
            Dim iRow As Integer = .ActiveRowIndex

            If e.KeyCode = Keys.Delete Then
                If .RowCount = 0 Then Exit Sub
                ' Delete does not remove a row directly; SelectedAllVisible on SvList determines
                ' the effect.
                _CFAuthController.SelectedAllVisible(SvList)
            End If

        End With
    End Sub

    Private Sub sprUserList_KeyDown(sender As Object, e As KeyEventArgs) Handles sprUserList.KeyDown
        With SvUserList
            Dim iRow As Integer = .ActiveRowIndex

            If e.KeyCode = Keys.Delete Then
                If .RowCount = 0 Then Exit Sub
                ' Removes only the active row from the batch user list.
                .RemoveRows(iRow, 1)
            End If

        End With
    End Sub

    Private Sub sprForms_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprForms.CellDoubleClick
        If e.ColumnHeader Then Exit Sub
        Dim iRow As Integer = SvForm.ActiveRowIndex
        ' Adds the form at SvForm's active row to SvList; header double-clicks were excluded
        ' above.
        _CFAuthController.FormAdd(SvForm, SvList, iRow)

    End Sub

    Private Sub sprSUser_ActiveSheetChanged(sender As Object, e As EventArgs) Handles sprSUser.ActiveSheetChanged
        If Not FormLoadChk Then Exit Sub

        btnChkAddShown()
        ' ListLoad is called with 1 whenever the user sheet changes after loading.
        _CFAuthController.ListLoad(SvSu, 1)
    End Sub

    Private Function btnChkAddShown() As Boolean
        ' The button appears only when all three sheet and tab names match, compared by their
        ' displayed text, so renaming a tab or sheet hides it.
        Dim isVisible As Boolean = IIf(sprSUser.ActiveSheet.SheetName = "부서별" AndAlso tabUser.SelectedTab.Text = "사용자조회" AndAlso tabList.SelectedTab.Text = "일괄추가", True, False)

        btnChkAdd.Visible = isVisible
        Return isVisible
    End Function

    Private Sub tabList_SelectedTabChanged(sender As Object, e As DevComponents.DotNetBar.TabStripTabChangedEventArgs) Handles tabList.SelectedTabChanged
        If FormLoadChk = False Then Return

        btnChkAddShown()
    End Sub

    Private Sub btnChkAdd_Click(sender As Object, e As EventArgs) Handles btnChkAdd.Click
        ' The visibility test is repeated here, so a click made when the conditions no longer hold
        ' adds nothing.
        If Not btnChkAddShown() Then Exit Sub

        With SvSu
            For i As Integer = 0 To .RowCount - 1

                If TypeOf modComSpread.CellX(SvSu, i, 0).Tag Is CFAuthModel Then
                    _CFAuthModel = CType(modComSpread.CellX(SvSu, i, 0).Tag, CFAuthModel)

                    ' Reads the "아이디" flag set by the group-header checkboxes in
                    ' sprSUser_ButtonClicked. Each matching row also overwrites _CFAuthModel.
                    If modComSpread.CellX(SvSu, i, "아이디").Value = "True" Then
                        _CFAuthController.UserAdd(SvUserList, _CFAuthModel.ID, _CFAuthModel.Name, _CFAuthModel.Bu, _CFAuthModel.Sebu, _CFAuthModel.Jungji)
                    End If
                End If

            Next
        End With
    End Sub

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        ' Save dispatches on tab index, whereas Delete dispatches on tab text. Any other index
        ' saves nothing, but UsersClear still runs.
        Select Case tabList.SelectedTabIndex
            Case 0
                Dim usid As String = txtUsID.Text
                Dim usname As String = txtUsName.Text

                ' txtUsID is filled only by a tab-0 double-click on a user, so an empty ID means
                ' no user was chosen.
                If usid = "" Then
                    modCommon.Msg("권한부여를 할 사용자를 선택하세요!!", MessageBoxButtons.OK, 1, "")
                    Exit Sub
                End If

                ' Granting is refused for IDs that UserExist does not find, even when they came
                ' from the user list.
                If Not _CFAuthController.UserExist(usid) Then
                    modCommon.Msg("사용자관리에 등록되지 않은 사용자 입니다." & vbCrLf & vbCrLf & "사용자관리에 사용자를 등록하세요.!!!", MessageBoxButtons.OK, 1, "")
                    Exit Sub
                End If

                If modCommon.Msg(usid & "(" & usname & ")에게 공통서식 권한을 부여하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = Windows.Forms.DialogResult.No Then Exit Sub

                _CFAuthController.UserSave(uUsrR, SvList, usid, usname)
            Case 1
                If modCommon.Msg("권한을 일괄부여 하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = Windows.Forms.DialogResult.No Then Exit Sub

                ' Batch save pairs every user in SvUserList with the forms in SvList.
                _CFAuthController.UserSaveBatch(uUsrR, SvUserList, SvList)
        End Select

        ' Reached only after a save call, because every No answer or validation failure exits
        ' first.
        UsersClear()
    End Sub

    Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click
        ' An empty SvList blocks deletion in both modes, including single-user deletion, which
        ' does not pass SvList.
        If SvList.RowCount = 0 Then
            modCommon.Msg("추가된 서식이 없습니다!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        Select Case tabList.SelectedTab.Text
            Case "단일"
                Dim usid As String = txtUsID.Text
                Dim usname As String = txtUsName.Text

                If usid = "" Then
                    modCommon.Msg("권한부여를 삭제할 사용자를 선택하세요!!", MessageBoxButtons.OK, 1, "")
                    Exit Sub
                End If

                _CFAuthController.UserDelete(uUsrR, usid, usname)

            Case "일괄추가"
                _CFAuthController.UserDelBatch(uUsrR, SvUserList, SvList)
        End Select
        UsersClear()
    End Sub


End Class
