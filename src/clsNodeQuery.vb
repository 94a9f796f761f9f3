''' <summary>
''' Runs two lookups over the shared pelnodexModCommon connection: fetching the makefixedform rows
''' for one code in mff_num order, and deriving the next P-prefixed code from the most recent
''' utvnode row.
''' </summary>
Public Class clsNodeQuery : Inherits clsNodeController
    '전체 노드코드 또는 선택된 노드코드로 검색.
    Public Function GetNodeElementData(Code As String, Optional WhereTxt As String = "") As DataTable
        Dim Sqlstr As String

        Sqlstr = String.Format(" SELECT * FROM makefixedform 
                     WHERE mff_code = '{0}' ", MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(Code, "")))
        ' WhereTxt goes after the code filter and before ORDER BY, so it must begin with a
        ' connector such as AND.
        If WhereTxt <> "" Then
            Sqlstr &= String.Format(" {0} ", WhereTxt)
        End If
        Sqlstr &= " ORDER BY mff_num "
        Return pelnodexModCommon.My_SELECT(pelnodexModCommon.myCon, Sqlstr, pelnodexModCommon.WSREC.DBDir)
    End Function

    Public Function LastUtvCodeSearch() As String
        Dim Sqlstr As String
        Dim R As DataTable

        Sqlstr = " SELECT utv_gubun FROM utvnode order by utv_auto desc limit 1"
        R = pelnodexModCommon.My_SELECT(pelnodexModCommon.myCon, Sqlstr, pelnodexModCommon.WSREC.DBDir)
        If R.Rows.Count <> 0 Then
            ' Drops the first character and adds one, so a last gubun of "P12" yields "P13"; an
            ' empty table yields "P1".
            LastUtvCodeSearch = "P" & Val(CDbl(Mid(R.Rows(0)("utv_gubun"), 2)) + 1)
        Else
            LastUtvCodeSearch = "P" & "1"
        End If

    End Function

End Class
