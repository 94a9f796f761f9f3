' Maintains a list of numbered text entries grouped by day, stored in the naksangyewelist table.
' Two sheets drive it: svy lists each distinct day, and sv lists the entries of the day in
' dti_ymd. Each action ends the same way. It reloads the affected sheets and refills txtCode
' through CodeSeek with the next free number for that day. Because the date control and the entry
' sheet are always reloaded together, a row shown in sv always belongs to the day shown in
' dti_ymd.
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread

Public Class frmYeweChg
    Public UserRecord As pelnodexVarSetup.clsVarSetup.userRecord

    ''' <summary>
    ''' Sheet of entries (code and content) for the selected day.
    ''' </summary>
    Private ReadOnly Property sv As FarPoint.Win.Spread.SheetView
        Get
            Return sprList.ActiveSheet
        End Get
    End Property

    ''' <summary>
    ''' Sheet of distinct days that have at least one entry.
    ''' </summary>
    Private ReadOnly Property svy As FarPoint.Win.Spread.SheetView
        Get
            Return sprYmd.ActiveSheet
        End Get
    End Property

    ''' <summary>
    ''' Doubles backslashes and single quotes so a value stays inside its quoted SQL literal. For
    ''' example, O'Neil becomes O''Neil and a\b becomes a\\b.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As String) As String
        Return Replace(Replace(value, "\", "\\"), "'", "''")
    End Function

    Private Sub frmYeweChg_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call SpreadSetCursor(Me)

        ' Today is set first, so the code and the list are those of the date shown (the designer's
        ' date was read before).
        dti_ymd.DateTime = Date.Now
        Dim dti_ymd_yyyyMMdd As String = dti_ymd.DateTime.ToString("yyyyMMdd")

        txtCode.Text = CodeSeek(dti_ymd_yyyyMMdd)

        ListLoad(dti_ymd_yyyyMMdd)

        YmdLoad()
    End Sub

    ''' <summary>
    ''' Lists every day that has entries, newest first, with one row per day because of the GROUP
    ''' BY.
    ''' </summary>
    Private Sub YmdLoad()
        Dim strSel As String =
            " SELECT nsy_ymd FROM naksangyewelist GROUP BY nsy_ymd ORDER BY nsy_ymd DESC"

        Dim Data_Table As DataTable = My_SELECT(myCon, strSel, WSREC.DBDir)

        Dim RowCnt As Integer

        With svy
            .RowCount = 0

            If Data_Table.Rows.Count <> 0 Then
                .RowCount = Data_Table.Rows.Count

                For Each r As DataRow In Data_Table.Rows
                    ' Val turns the stored yyyyMMdd text into a number, and the "0000-00-00"
                    ' pattern inserts dashes after the fourth and sixth digits.
                    ' sprYmd_CellDoubleClick and the day delete remove these dashes again.
                    .CellX(RowCnt, "적용날짜").Value = Format(Val(r("nsy_ymd")), "0000-00-00")

                    .Rows(RowCnt).Font = New Font("맑은고딕", 9, FontStyle.Regular)

                    RowCnt += 1
                Next
            End If
        End With
    End Sub

    ''' <summary>
    ''' Clears the sheet first, so a day with no entries leaves it empty rather than showing the
    ''' previous day's rows.
    ''' </summary>
    Private Sub ListLoad(ByVal Ymd As String)
        sv.RowCount = 0

        Dim strSel As String =
            String.Format(" SELECT * FROM naksangyewelist 
             WHERE nsy_ymd = '{0}' ORDER BY nsy_code ", SqlText(Ymd))

        Dim Data_Table As DataTable = My_SELECT(myCon, strSel, WSREC.DBDir)

        Dim RowCnt As Integer

        If Data_Table.Rows.Count <> 0 Then
            sv.RowCount = Data_Table.Rows.Count

            For Each r As DataRow In Data_Table.Rows
                With sv
                    .CellX(RowCnt, "코드").Value = r("nsy_code")
                    .CellX(RowCnt, "내용").Value = r("nsy_content")

                    RowCnt += 1
                End With
            Next
        End If
    End Sub

    ''' <summary>
    ''' Finds the next entry number for a day from the highest existing code.
    ''' </summary>
    Private Function CodeSeek(ByVal Ymd As String) As String
        Dim strSel As String =
            String.Format(" SELECT nsy_code FROM naksangyewelist 
             WHERE nsy_ymd = '{0}' ORDER BY CAST(nsy_code AS UNSIGNED) DESC ", SqlText(Ymd))

        Dim Data_Table As DataTable = My_SELECT(myCon, strSel, WSREC.DBDir)

        If Data_Table.Rows.Count <> 0 Then
            CodeSeek = Val(Data_Table.Rows(0)("nsy_code")) + 1
        Else
            ' A day with no entries starts at 1.
            CodeSeek = "1"
        End If
    End Function

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Dim strIns As String

        Dim dti_ymd_yyyyMMdd As String = dti_ymd.DateTime.ToString("yyyyMMdd")

        Dim txtCodeStr As String = txtCode.Text
        Dim txtContentStr As String = txtContent.Text

        ' An empty content is refused before anything is written.
        If txtContentStr = "" Then
            Msg("내용을 입력해주세요!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        strIns =
            String.Format(" REPLACE INTO naksangyewelist(nsy_code, nsy_content, nsy_user, nsy_ymd, nsy_etc1, nsy_etc2, nsy_etc3) VALUES (
             '{0}', '{1}', '{2}', '{3}', '', '', '' ) ", SqlText(txtCodeStr), SqlText(txtContentStr), SqlText(UserRecord.ID), SqlText(dti_ymd_yyyyMMdd))

        My_EXECUTE(myCon, strIns, WSREC.DBDir)

        txtCode.Text = CodeSeek(dti_ymd_yyyyMMdd)
        txtContent.Text = ""

        ListLoad(dti_ymd_yyyyMMdd)

        ' The day list is reloaded because the saved day may be new to it.
        YmdLoad()

        Msg("저장이 완료되었습니다.", MessageBoxButtons.OK, 1, "")
    End Sub

    ''' <summary>
    ''' Reloads only the entry sheet and discards the typed content. The day list is left as it is.
    ''' </summary>
    Private Sub btnReset_Click(sender As Object, e As EventArgs) Handles btnReset.Click
        Dim dti_ymd_yyyyMMdd As String = dti_ymd.DateTime.ToString("yyyyMMdd")

        ListLoad(dti_ymd_yyyyMMdd)

        txtCode.Text = CodeSeek(dti_ymd_yyyyMMdd)
        txtContent.Text = ""
    End Sub

    ''' <summary>
    ''' Copies the row into the edit boxes, so the next save writes under that row's code.
    ''' </summary>
    Private Sub sprList_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprList.CellDoubleClick
        With sv
            txtCode.Text = .CellX(e.Row, "코드").Value
            txtContent.Text = .CellX(e.Row, "내용").Value
        End With
    End Sub

    Private Sub sprYmd_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprYmd.CellDoubleClick
        Dim ymdString As String

        With svy
            ' Removes the dashes that YmdLoad added, giving the yyyyMMdd text that ParseExact and
            ' the queries expect.
            ymdString = Replace(.CellX(e.Row, "적용날짜").Value, "-", "")

            Dim ymdFormat As String = "yyyyMMdd"

            dti_ymd.DateTime =
                Date.ParseExact(ymdString, ymdFormat, Globalization.CultureInfo.InvariantCulture)


            ListLoad(ymdString)

            txtCode.Text = CodeSeek(ymdString)
            txtContent.Text = ""

            ' Finds the row whose shown day matches the parsed date and makes it the active cell,
            ' so the day list marks the chosen day.
            For i As Integer = 0 To svy.RowCount - 1
                If dti_ymd.DateTime.ToString("yyyy-MM-dd") = .CellX(i, "적용날짜").Value Then
                    .SetActiveCell(i, 0)

                End If
            Next

        End With

    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        ' Close ends the opener's ShowDialog (a Dispose inside it left the opener disabled under
        ' mono); the opener disposes the form.
        Me.Close()
    End Sub

    Private Sub 항목삭제ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 항목삭제ToolStripMenuItem.Click
        With sv
            ' The entry to delete is the active row of the entry sheet, paired with the day in the
            ' date control.
            Dim Code As String = .CellX(.ActiveRowIndex, "코드").Value
            Dim strDel As String

            Dim Ymd As String = dti_ymd.DateTime.ToString("yyyyMMdd")

            If Msg(Ymd & "날짜의 [" & Code & "] 항목을 삭제하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.Yes Then
                strDel =
                    String.Format(" DELETE FROM naksangyewelist WHERE nsy_code = '{0}' AND nsy_ymd = '{1}' ", SqlText(Code), SqlText(Ymd))

                My_EXECUTE(myCon, strDel, WSREC.DBDir)

                Msg("삭제되었습니다.", MessageBoxButtons.OK, 1, "")

                ListLoad(Ymd)

                YmdLoad()

                txtCode.Text = CodeSeek(Ymd)
                txtContent.Text = ""
            End If
        End With
    End Sub

    ''' <summary>
    ''' Deletes every entry of the day in the active row of the day list.
    ''' </summary>
    Private Sub 해당날짜항목삭제ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 해당날짜항목삭제ToolStripMenuItem.Click
        With svy
            Dim Ymd As String = Replace(.CellX(.ActiveRowIndex, "적용날짜").Value, "-", "")
            Dim strDel As String

            If Msg(Ymd & "날짜의 모든 항목을 삭제하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.Yes Then
                strDel =
                    String.Format(" DELETE FROM naksangyewelist WHERE nsy_ymd = '{0}' ", SqlText(Ymd))

                My_EXECUTE(myCon, strDel, WSREC.DBDir)

                Msg("삭제되었습니다.", MessageBoxButtons.OK, 1, "")

                ' The deleted day no longer has entries, so the entry sheet and the next code
                ' switch to today.
                Ymd = Date.Now.ToString("yyyyMMdd")

                ListLoad(Ymd)

                YmdLoad()

                txtCode.Text = CodeSeek(Ymd)
                txtContent.Text = ""
            End If
        End With
    End Sub

    ''' <summary>
    ''' A new date only renumbers and clears the input. The entry sheet is not reloaded here.
    ''' </summary>
    Private Sub dti_ymd_EditValueChanged(sender As Object, e As EventArgs) Handles dti_ymd.EditValueChanged
        Dim ymd As String = dti_ymd.DateTime.ToString("yyyyMMdd")

        txtCode.Text = CodeSeek(ymd)
        txtContent.Text = ""
    End Sub
End Class
