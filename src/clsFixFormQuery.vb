' Reads and deletes form definitions stored in makefixform. Each method builds SQL text, escapes
' the code value with EscapeSql and appends any extra WhereTxt unchanged. It then runs the text
' through My_SELECT or My_EXECUTE on the shared connection.
Imports pelnodexVarSetup.clsVarSetup
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon.modCommon

Public Class clsFixFormQuery

    ''' <summary>
    ''' Nothing becomes an empty string, so the query compares against ''. Other text has quotes and
    ''' backslashes escaped by MySqlHelper.
    ''' </summary>
    Private Shared Function EscapeSql(value As String) As String
        If value Is Nothing Then Return ""
        Return MySqlHelper.EscapeString(value)
    End Function

    ''' <summary>
    ''' WhereTxt follows the code condition, so it must begin with AND or OR. Rows come back in
    ''' mff_num order.
    ''' </summary>
    Public Function GetElementData(Code As String, Optional WhereTxt As String = "") As DataTable
        'makefixform을 참고
        Dim Query As String = String.Format(" SELECT * FROM makefixform 
                     WHERE mff_code = '{0}' ", EscapeSql(Code))

        If WhereTxt <> "" Then
            Query &= String.Format(" {0} ", WhereTxt)
        End If

        Query &= " ORDER BY mff_num "

        Return My_SELECT(myCon, Query, WSREC.DBDir)

    End Function

    Public Function GetFormData(Optional WhereTxt As String = "", Optional OrderTxt As String = "") As DataTable
        'makefixform 을 참조
        'mff_code 로 그룹으로 출력
        Dim Query As String = " SELECT * FROM makefixform
                 WHERE 1=1 "

        If WhereTxt <> "" Then
            Query &= String.Format(" {0} ", WhereTxt)
        End If

        ' Grouping returns one row per mff_code. OrderTxt is added after GROUP BY because SQL
        ' requires that order.
        Query &= " GROUP BY mff_code "

        If OrderTxt <> "" Then
            Query &= String.Format(" ORDER BY {0} ", OrderTxt)
        End If

        Return My_SELECT(myCon, Query, WSREC.DBDir)

    End Function
    ''' <summary>
    ''' Deletes every row of the code, narrowed by WhereTxt. On failure it shows the error through
    ''' Msg and returns False instead of rethrowing.
    ''' </summary>
    Public Function SetFormDelete(Code As String, Optional WhereTxt As String = "") As Boolean
        Dim Query As String = String.Format(" DELETE FROM makefixform WHERE mff_code = '{0}' ", EscapeSql(Code))
        If WhereTxt <> "" Then
            Query &= String.Format(" {0} ", WhereTxt)
        End If
        Try
            My_EXECUTE(myCon, Query, WSREC.DBDir)
        Catch ex As Exception
            Msg(ex.Message, MessageBoxButtons.OK, 1, "")
            Return False
        End Try
        Return True
    End Function

End Class
