' Writes one row to the authlog table for each call, recording a user's permission flags for a
' program from a UserAuthModel, plus two caller-supplied category strings. The timestamp is either
' the caller's inDate or the database server's current time. Every value is passed through SqlText
' and then concatenated into a single-quoted literal. REPLACE INTO overwrites any existing row
' that collides on a primary or unique key instead of failing.
Imports pelnodexModCommon
Imports MySql.Data.MySqlClient

Public Class AuthLogRepository

    Public Shared Sub authLogTableInsert(uaR As UserAuthModel, inGubun As String, Optional inDate As String = "", Optional gubun As String = "")
        Dim SQL As String
        With uaR
            ' A blank or whitespace-only inDate selects the server-clock branch, as does Nothing,
            ' since Trim returns "" for it. A non-blank value is stored untrimmed.
            If Trim(inDate) <> "" Then
                SQL = " REPLACE INTO authlog "
                ' The gubun parameter fills auth_type and inGubun fills auth_gubun, so callers
                ' must pass them in this order.
                SQL = SQL & " ( auth_date, auth_user, auth_pro, auth_promyung, auth_type, auth_proseq, auth_gubun, auth_auth, auth_select, auth_insert, auth_update, auth_delete, auth_print, "
                SQL = SQL & " auth_inuser,  auth_etc1, auth_etc2, auth_etc3) "
                SQL = SQL & " VALUES ( "
                SQL = SQL & " '" & SqlText(inDate) & "', '" & SqlText(.User) & "', '" & SqlText(.ProCode) & "', '" & SqlText(.ProMyung) & "', '" & SqlText(gubun) & "', '" & SqlText(.ProSeq) & "', '" & SqlText(inGubun) & "', '" & SqlText(.Auth) & "', '" & SqlText(.Search) & "', '" & SqlText(.Insert) & "', '" & SqlText(.Update) & "', '" & SqlText(.Delete) & "', "
                SQL = SQL & " '" & SqlText(.Printed) & "', '" & SqlText(.InUser) & "', '" & SqlText(.Etc1) & "', '" & SqlText(.Etc2) & "', '" & SqlText(.Etc3) & "' ) "
                Call My_EXECUTE(myCon, SQL, WSREC.DBDir)
            Else
                SQL = " REPLACE INTO authlog "
                SQL = SQL & " ( auth_date, auth_user, auth_pro, auth_promyung, auth_type, auth_proseq, auth_gubun, auth_auth, auth_select, auth_insert, auth_update, auth_delete, auth_print, "
                SQL = SQL & " auth_inuser,  auth_etc1, auth_etc2, auth_etc3) "
                SQL = SQL & " VALUES ( "
                ' DATE_FORMAT builds a 14-digit yyyyMMddHHmmss string from the database server's
                ' clock, not the client's.
                SQL = SQL & " DATE_FORMAT(now(),'%Y%m%d%H%i%s'), '" & SqlText(.User) & "', '" & SqlText(.ProCode) & "', '" & SqlText(.ProMyung) & "', '" & SqlText(gubun) & "', '" & SqlText(.ProSeq) & "', '" & SqlText(inGubun) & "', '" & SqlText(.Auth) & "', '" & SqlText(.Search) & "', '" & SqlText(.Insert) & "', '" & SqlText(.Update) & "', '" & SqlText(.Delete) & "', "
                SQL = SQL & " '" & SqlText(.Printed) & "', '" & SqlText(.InUser) & "', '" & SqlText(.Etc1) & "', '" & SqlText(.Etc2) & "', '" & SqlText(.Etc3) & "') "
                Call My_EXECUTE(myCon, SQL, WSREC.DBDir)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Nothing becomes an empty string, so a missing model field is stored as '' rather than
    ''' raising an error. Other values have quotes and backslashes escaped by
    ''' MySqlHelper.EscapeString so they stay inside the surrounding single quotes.
    ''' </summary>
    Private Shared Function SqlText(value As String) As String
        If value Is Nothing Then Return ""
        Return MySqlHelper.EscapeString(value)
    End Function

End Class
