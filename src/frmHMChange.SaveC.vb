' Saves the pain-assessment form settings chosen on this dialog into baselist, then rescales the
' stored pain scores in fixedform to fit the chosen FPS scoring. The click handler checks its
' inputs, asks for confirmation, and then writes in a fixed order: form title, intensity scale,
' FPS mode, score conversion, and three explanation texts. Free text entered by the user passes
' through SqlText before it is built into the SQL strings. changeSave records the outcome: False
' when a check fails and the dialog closes, True only after every write has run.
Imports cspModCommon.modCommon
Imports cspVarSetup.clsVarSetup

Partial Public Class frmHMChange
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Doubles backslashes and single quotes so that text can sit inside a single-quoted SQL
    ''' literal. Nothing is passed through unchanged.
    ''' </summary>
    Private Shared Function SqlText(value As String) As String
        If value Is Nothing Then Return value
        ' Backslashes are doubled first, so the backslashes added for quotes are not doubled
        ' again. For example, it's becomes it''s and a\b becomes a\\b.
        Return value.Replace("\", "\\").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Each failed check shows a message, sets changeSave False, closes the form and stops. The
    ''' checks run in order: title, then VAS/NRS, then FPS. Answering No at the confirmation returns
    ''' without closing the form and leaves changeSave unchanged.
    ''' </summary>
    Private Sub btnC1Save_Click(sender As Object, e As EventArgs) Handles btnC1Save.Click
        Dim ls_Sql As String, ls_code As String, ls_title As String
        Dim dt As DataTable
        Dim ls_sql2 As String, ls_score As String = ""

        '--------------선택에 따른 오류체크
        If chkTitleC01.Checked = False And chkTitleC02.Checked = False And chkTitleC03.Checked = False Then
            Msg("서식 타이틀 항목 선택 후 저장해주세요!!", MessageBoxButtons.OK, 1, "")
            changeSave = False
            Me.Close()
            Exit Sub
        ElseIf chkTitleC03.Checked = True Then
            If txtPainTitle.Text = "" Then
                Msg("서식 타이틀을 직접 입력해주세요!!", MessageBoxButtons.OK, 1, "")
                changeSave = False
                Me.Close()
                Exit Sub
            End If
        End If

        If chkVAS.Checked = False And chkNRS.Checked = False Then
            Msg("통증강도 타이틀 항목 선택 후 저장해주세요!!", MessageBoxButtons.OK, 1, "")
            changeSave = False
            Me.Close()
            Exit Sub
        End If

        If ChkFPS1.Checked = False And ChkFPS2.Checked = False Then
            Msg("FPS 점수 선택 후 저장해주세요!!", MessageBoxButtons.OK, 1, "")
            changeSave = False
            Me.Close()
            Exit Sub
        End If
        '--------------선택에 따른 오류체크 끝

        If Msg("FPS 점수형태를 변경할 경우 기존 데이터도" & vbCrLf &
               "해당 점수에 맞춰서 변환됩니다. 저장하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then Exit Sub

        '--------------기존입력된 데이터 수정
        ls_Sql = " REPLACE INTO baselist(bl_gubun, bl_code, bl_myung, bl_user, bl_etc1) "
        ' bl_etc1 stores which title option was picked ('1', '2' or '3'). C1Title keeps the
        ' resulting title text.
        If chkTitleC01.Checked = True Then
            C1Title = "통증정도평가도구"
            ls_Sql = ls_Sql & String.Format(" VALUES( 'CF', 'C1_2', '통증정도평가도구', '{0}', '1') ", mUsrR.ID)
        ElseIf chkTitleC02.Checked = True Then
            C1Title = "통증정도평가기록지"
            ls_Sql = ls_Sql & String.Format(" VALUES( 'CF', 'C1_2', '통증정도평가기록지', '{0}', '2') ", mUsrR.ID)
        Else
            C1Title = txtPainTitle.Text
            ' Only the custom title is escaped, because the other two titles are fixed literals.
            ls_Sql = ls_Sql & String.Format(" VALUES( 'CF', 'C1_2', '{0}', '{1}', '3') ", SqlText(C1Title), mUsrR.ID)
        End If
        My_EXECUTE(myCon, ls_Sql, WSREC.DBDir)
        ls_Sql = Nothing

        ls_Sql = " REPLACE INTO baselist(bl_gubun, bl_code, bl_myung, bl_user, bl_etc1) "
        If chkVAS.Checked = True Then
            ls_title = chkVAS.Text
            ' bl_myung gets the first three characters of the checkbox caption, and bl_etc1 gets
            ' the full caption. The captions are not escaped.
            ls_code = Strings.Left(chkVAS.Text, 3)
            ls_Sql = ls_Sql & String.Format(" VALUES( 'CF', 'C1', '{0}', '{1}', '{2}') ",
                                             ls_code, mUsrR.ID, ls_title)
        Else
            ls_title = chkNRS.Text
            ls_code = Strings.Left(chkNRS.Text, 3)
            ls_Sql = ls_Sql & String.Format(" VALUES( 'CF', 'C1', '{0}', '{1}', '{2}') ",
                                             ls_code, mUsrR.ID, ls_title)
        End If
        My_EXECUTE(myCon, ls_Sql, WSREC.DBDir)
        ls_Sql = Nothing

        ls_Sql = " REPLACE INTO baselist(bl_gubun, bl_code, bl_myung, bl_user, bl_etc1) "
        ' The checks above guarantee that at least one FPS box is checked, so a VALUES clause is
        ' always appended. If both boxes are checked, ChkFPS1 wins and ls_score becomes "1".
        If ChkFPS1.Checked = True Then
            ls_Sql = ls_Sql & String.Format(" VALUES( 'CF', 'C1_1', 'FPSscore', '{0}', '1') ",
                                             mUsrR.ID)
            ls_score = "1"
        ElseIf ChkFPS2.Checked = True Then
            ls_Sql = ls_Sql & String.Format(" VALUES( 'CF', 'C1_1', 'FPSscore', '{0}', '2') ",
                                             mUsrR.ID)
            ls_score = "0"
        End If
        My_EXECUTE(myCon, ls_Sql, WSREC.DBDir)
        ls_Sql = Nothing


        ' Each branch selects only rows whose ff_painfps is not yet in the target state. Saving
        ' the same choice twice therefore does not halve or double the scores again.
        If ls_score = "1" Then
            ls_Sql = " SELECT * FROM fixedform WHERE ff_gubun = 'C1' AND ff_sebugubun = '2' "
            ls_Sql = ls_Sql & " AND (ff_painfps = '' OR ff_painfps = '0') "
            dt = My_SELECT(myCon, ls_Sql, WSREC.DBDir)
            If dt.Rows.Count <> 0 Then
                For Each row As DataRow In dt.Rows
                    ' A stored score of 10 becomes 5 and an odd score of 7 becomes 3.5. Val turns
                    ' non-numeric text into 0. Each row is updated on its own, matched by ff_auto.
                    ls_sql2 = String.Format(" UPDATE fixedform SET ff_field4 = '{0}', ff_score = '{1}', ff_painfps = '1' " & vbCrLf &
                            "                             WHERE ff_auto = '{2}' ", Val(row.Item("ff_field4")) / 2, Val(row.Item("ff_score")) / 2, row.Item("ff_auto"))
                    My_EXECUTE(myCon, ls_sql2, WSREC.DBDir)
                Next
            End If
        Else
            ls_Sql = " SELECT * FROM fixedform WHERE ff_gubun = 'C1' AND ff_sebugubun = '2' "
            ls_Sql = ls_Sql & " AND ff_painfps = '1' "
            dt = My_SELECT(myCon, ls_Sql, WSREC.DBDir)
            If dt.Rows.Count <> 0 Then
                For Each row As DataRow In dt.Rows
                    ' This reverses the halving: a row with ff_painfps '1' and score 5 goes back
                    ' to 10, and its flag is set to '0'.
                    ls_sql2 = String.Format(" UPDATE fixedform SET ff_field4 = '{0}', ff_score = '{1}', ff_painfps = '0' " & vbCrLf &
                            "                            WHERE ff_auto = '{2}' ", Val(row.Item("ff_field4")) * 2, Val(row.Item("ff_score")) * 2, row.Item("ff_auto"))
                    My_EXECUTE(myCon, ls_sql2, WSREC.DBDir)
                Next
            End If
        End If
        dt = Nothing


        Dim ls_title1 As String = ""
        ' Because the checks above require VAS or NRS, this value is never left empty. VAS takes
        ' priority if both are checked.
        If chkVAS.Checked = True Then
            ls_title1 = "VAS"
        ElseIf chkNRS.Checked = True Then
            ls_title1 = "NRS"
        End If

        '강도기준 설명문 저장
        If txtVasExp.Text <> "" Then
            ' REPLACE INTO overwrites any existing row with the same unique key, so the
            ' explanation is replaced rather than added to.
            ls_Sql = String.Format(" REPLACE INTO baselist(bl_gubun, bl_code, bl_myung, bl_user, bl_etc1) VALUES ( " & vbCrLf &
               "               'CF', 'C1VASexp', '{0}', '{1}', '{2}' ) ",
                ls_title1, mUsrR.ID, SqlText(txtVasExp.Text))
            My_EXECUTE(myCon, ls_Sql, WSREC.DBDir)
        Else
            ' An empty box still writes a row with an empty bl_etc1, so clearing the text removes
            ' the old explanation.
            ls_Sql = String.Format(" REPLACE INTO baselist(bl_gubun, bl_code, bl_myung, bl_user, bl_etc1) VALUES ( " & vbCrLf &
               "               'CF', 'C1VASexp', '{0}', '{1}', '' ) ",
                ls_title1, mUsrR.ID)
            My_EXECUTE(myCon, ls_Sql, WSREC.DBDir)
        End If

        If txtFpsExp.Text <> "" Then
            ls_Sql = String.Format(" REPLACE INTO baselist(bl_gubun, bl_code, bl_myung, bl_user, bl_etc1) VALUES ( " & vbCrLf &
               "               'CF', 'C1FPSexp', 'FPS', '{0}', '{1}' ) ",
                mUsrR.ID, SqlText(txtFpsExp.Text))
            My_EXECUTE(myCon, ls_Sql, WSREC.DBDir)
        Else
            ls_Sql = String.Format(" REPLACE INTO baselist(bl_gubun, bl_code, bl_myung, bl_user, bl_etc1) VALUES ( " & vbCrLf &
               "               'CF', 'C1FPSexp', 'FPS', '{0}', '' ) ",
                mUsrR.ID)
            My_EXECUTE(myCon, ls_Sql, WSREC.DBDir)
        End If

        If txtFlaccExp.Text <> "" Then
            ls_Sql = String.Format(" REPLACE INTO baselist(bl_gubun, bl_code, bl_myung, bl_user, bl_etc1) VALUES ( " & vbCrLf &
               "               'CF', 'C1FLACCexp', 'FLACC', '{0}', '{1}' ) ",
                mUsrR.ID, SqlText(txtFlaccExp.Text))
            My_EXECUTE(myCon, ls_Sql, WSREC.DBDir)
        Else
            ls_Sql = String.Format(" REPLACE INTO baselist(bl_gubun, bl_code, bl_myung, bl_user, bl_etc1) VALUES ( " & vbCrLf &
               "               'CF', 'C1FLACCexp', 'FLACC', '{0}', '' ) ",
                mUsrR.ID)
            My_EXECUTE(myCon, ls_Sql, WSREC.DBDir)
        End If


        ' The form closes before the success message is shown. changeSave turns True only after
        ' every write above has run.
        Me.Close()
        Msg("통증강도 항목이 저장되었습니다!!", MessageBoxButtons.OK, 1, "")

        changeSave = True
    End Sub

End Class
