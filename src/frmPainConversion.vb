' Converts rows of the painlist table into fixedform records once, with a baselist row under
' bl_gubun '14' recording whether the conversion is running ('P') or finished ('Y'). The Shown
' handler starts PainConvert, which adds a pl_convert flag column if needed and loads every row
' still flagged 'N'. Each row is copied into the cf record, inserted into fixedform and then
' flagged 'Y', while the progress bar advances. The form closes itself when the work ends.
Imports pelnodexModCommon.modCommon

Public Class frmPainConversion
    Dim cf As pelnodexCalculateStructure.clsCalculateStructure.CommonformRecord
    Private Sub PainConvert()
        Dim sSql As String = ""
        Dim j_Sql As String = ""
        Dim PainDt, dT As DataTable
        Dim PainMax As Integer = 0
        Dim Paincnt As Integer = 0
        Dim BaseCode As String = ""
        Dim TableName As String = "painlist"
        ' All conversion work is skipped when painlist is absent, but the form still closes at the
        ' end.
        If TableExist(myCon, BaseCode, WSREC.DBDir, TableName, False) Then
            lbltxt.Text = "테이블 변환중 입니다!!"
            ' Lets the status label repaint before the long-running database work blocks the UI
            ' thread.
            Application.DoEvents()
            sSql = " SELECT 1 FROM baselist "
            sSql += " WHERE bl_gubun = '14' "
            dT = My_SELECT(myCon, sSql, WSREC.DBDir)
            ' Updates the existing status row if there is one, otherwise creates it, so exactly
            ' one status value is kept under '14'.
            If dT.Rows.Count > 0 Then
                sSql = " UPDATE baselist SET "
                sSql += " bl_code = 'P', "
                sSql += " bl_myung = '통증서식변환진행중' "
                sSql += " WHERE bl_gubun = '14' "
                My_EXECUTE(myCon, sSql, WSREC.DBDir)
            Else
                sSql = " REPLACE INTO baselist (bl_gubun, bl_code, bl_myung) VALUES ('14', 'P', '통증서식변환진행중') "
                My_EXECUTE(myCon, sSql, WSREC.DBDir)
            End If
            dT = Nothing
            sSql = " SELECT * from painlist "
            dT = My_SELECT(myCon, sSql, WSREC.DBDir)
            ' A newly added column defaults to 'N', so every row already in the table becomes
            ' eligible for conversion.
            If Not FieldExist(dT, "pl_convert") Then
                sSql = " ALTER TABLE " & WSREC.DBDir & ".painlist "
                sSql += " ADD pl_convert VARCHAR(1) DEFAULT 'N' AFTER pl_etc3 "
                My_EXECUTE(myCon, sSql, WSREC.DBDir)
            End If
            sSql = Nothing
            j_Sql = " SELECT * from painlist WHERE pl_convert = 'N' "
            PainDt = My_SELECT(myCon, j_Sql, WSREC.DBDir)
            j_Sql = Nothing
            Bar.Value = 0
            PainMax = PainDt.Rows.Count
            If PainDt.Rows.Count > 0 Then

                ' PainDt is loaded once before the loop, so rows flagged 'Y' during the loop are
                ' still visited.
                For I As Integer = 0 To PainDt.Rows.Count - 1
                    Paincnt += 1
                    With Me.cf
                        .Saup = Trim(PainDt.Rows(I)("pl_saup"))
                        ' Appending "" turns a DBNull field into an empty string before Trim.
                        .Chart = Trim(PainDt.Rows(I)("pl_chart") & "")
                        .WriteYmd = Trim(PainDt.Rows(I)("pl_ymd") & "")
                        .Ibymd = Trim(PainDt.Rows(I)("pl_ibymd") & "")
                        .SuName = Trim(PainDt.Rows(I)("pl_suname") & "")
                        .bsCode = Trim(PainDt.Rows(I)("pl_bscode") & "")
                        .Score = Trim(PainDt.Rows(I)("pl_pain") & "")
                        .InUser = Trim(PainDt.Rows(I)("pl_username") & "")
                        ' These values are the same for every converted record, as is the '1'
                        ' written to ff_weibgu below.
                        .Sebugubun = "2"
                        .gubun = "C1"
                        ' The memo is copied without trimming, unlike the other fields.
                        .fftext1 = PainDt.Rows(I)("pl_memo") & ""
                    End With
                    sSql = " INSERT INTO fixedform(ff_chart, ff_weibgu, ff_ibymd, ff_ymd, ff_gubun, ff_sebugubun, ff_score, ff_text1, ff_inuser) "
                    sSql += " VALUES ( '" & SqlText(Me.cf.Chart) & "', '1', '" & SqlText(Me.cf.Ibymd) & "', '" & SqlText(Me.cf.WriteYmd) & "', '" & SqlText(Me.cf.gubun) & "', '" & SqlText(Me.cf.Sebugubun) & "', '" & SqlText(Me.cf.Score) & "', '" & SqlText(Me.cf.fftext1) & "', '" & SqlText(Me.cf.InUser) & "' ) "
                    My_EXECUTE(myCon, sSql, WSREC.DBDir)

                    ' IFNULL(...,'') matches the empty strings the loop stored for NULL fields,
                    ' and the row matches if either the chart or the name agrees. Every still-'N'
                    ' row that matches these values is flagged 'Y'.
                    j_Sql = " UPDATE painlist SET pl_convert = 'Y' WHERE pl_saup = '" & SqlText(Me.cf.Saup) & "' AND (IFNULL(pl_chart, '') = '" & SqlText(Me.cf.Chart) & "' Or IFNULL(pl_suname, '') = '" & SqlText(Me.cf.SuName) & "') AND IFNULL(pl_ymd, '') = '" & SqlText(Me.cf.WriteYmd) & "' AND "
                    j_Sql += " IFNULL(pl_ibymd, '') = '" & SqlText(Me.cf.Ibymd) & "' AND IFNULL(pl_bscode, '') = '" & SqlText(Me.cf.bsCode) & "' AND IFNULL(pl_pain, '') = '" & SqlText(Me.cf.Score) & "' AND "
                    j_Sql += " IFNULL(pl_username, '') = '" & SqlText(Me.cf.InUser) & "' AND pl_convert = 'N' "
                    My_EXECUTE(myCon, j_Sql, WSREC.DBDir)
                    ' Assigning the Double to the integer Value rounds it; for example, 1 of 3
                    ' rows gives 33.33, which becomes 33, and 3 of 4 gives 75.
                    Bar.Value = (Paincnt / PainMax) * 100
                Next
                sSql = Nothing
                ' When there is nothing to convert, the Else branch writes the same finished
                ' status.
                sSql = " UPDATE baselist SET bl_code = 'Y', bl_myung = '통증서식변환완료' WHERE bl_gubun = '14' "
                My_EXECUTE(myCon, sSql, WSREC.DBDir)

            Else
                sSql = Nothing
                sSql = " UPDATE baselist SET bl_code = 'Y', bl_myung = '통증서식변환완료' WHERE bl_gubun = '14' "
                My_EXECUTE(myCon, sSql, WSREC.DBDir)

            End If
            lbltxt.Text = "테이블 변환 완료!!"
            dT = Nothing
            PainDt = Nothing
        End If
        Me.Close()
    End Sub
    ''' <summary>
    ''' Doubles backslashes and single quotes so values can sit inside quoted SQL literals; Nothing
    ''' becomes "".
    ''' </summary>
    Private Function SqlText(value As String) As String
        If value Is Nothing Then Return ""
        Return value.Replace("\", "\\").Replace("'", "''")
    End Function
    ''' <summary>
    ''' Ignores the contents of the table passed in and asks information_schema whether the column
    ''' exists on painlist in the current schema. The COUNT query always returns one row, so Rows(0)
    ''' is present.
    ''' </summary>
    Private Function FieldExist(dT As DataTable, FieldName As String) As Boolean
        Dim rtn As Boolean
        Dim sSql As String = " SELECT count(*) cnt from information_schema.columns where table_schema = '" & WSREC.DBDir & "' AND "
        sSql += "table_name = 'painlist' AND column_name = '" & FieldName & "' "
        dT = My_SELECT(myCon, sSql, WSREC.DBDir)
        If dT.Rows(0)("cnt") = 0 Then
            rtn = False
        Else
            rtn = True
        End If
        Return rtn
    End Function
    ''' <summary>
    ''' Runs the conversion only after the form is on screen, so the label and progress bar can be
    ''' seen.
    ''' </summary>
    Private Sub frmPainConversion_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        PainConvert()
    End Sub
End Class
