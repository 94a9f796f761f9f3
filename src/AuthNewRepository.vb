' Maintains the authnew table of current permission rows, keyed here by user, program code and the
' gubun category. authTableInsert first deletes the matching rows and then writes the model's row.
' authTableDelete removes only rows whose auth_index is '1'. GetauthNewDelete reads those same
' auth_index '1' rows for a user and category across all program codes and maps them into
' UserAuthModel objects. All statements go through myCon and WSREC.DBDir.
Imports pelnodexModCommon
Imports MySql.Data.MySqlClient

Public Class AuthNewRepository

    Public Shared Sub authTableInsert(uaR As UserAuthModel, Optional gubun As String = "")
        Dim SQL As String
        With uaR

            ' REPLACE only removes rows that collide on a key, so this delete is what clears every
            ' earlier row for this user, program and category, whatever its auth_index.
            SQL = " DELETE FROM authnew "
            SQL = SQL & " WHERE auth_user = '" & SqlText(.User) & "' "
            SQL = SQL & " AND auth_procode = '" & SqlText(.ProCode) & "'"
            SQL = SQL & " And auth_gubun = '" & SqlText(gubun) & "' "
            Call My_EXECUTE(myCon, SQL, WSREC.DBDir)

            SQL = " REPLACE INTO authnew "
            SQL = SQL & " ( auth_index, auth_user, auth_procode, auth_promyung, auth_gubun, auth_proseq, auth_auth, auth_select, auth_insert, auth_update, auth_delete, auth_print, "
            SQL = SQL & " auth_inuser, auth_etc1, auth_etc2, auth_etc3) "
            SQL = SQL & " VALUES ( "
            ' The gubun argument, not the model's Gubun property, is what gets stored in
            ' auth_gubun.
            SQL = SQL & " '" & SqlText(.Index) & "', '" & SqlText(.User) & "', '" & SqlText(uaR.ProCode) & "', '" & SqlText(.ProMyung) & "', '" & SqlText(gubun) & "', '" & SqlText(.ProSeq) & "', '" & SqlText(.Auth) & "', '" & SqlText(.Search) & "', '" & SqlText(.Insert) & "', "
            SQL = SQL & " '" & SqlText(.Update) & "', '" & SqlText(.Delete) & "', '" & SqlText(.Printed) & "', '" & SqlText(.InUser) & "','" & SqlText(.Etc1) & "', '" & SqlText(.Etc2) & "', '" & SqlText(.Etc3) & "') "
            Call My_EXECUTE(myCon, SQL, WSREC.DBDir)

        End With
    End Sub

    Public Shared Sub authTableDelete(uaR As UserAuthModel, Optional gubun As String = "")
        Dim SQL As String
        With uaR

            SQL = " DELETE FROM authnew "
            ' Rows with any other auth_index value for this user, program and category are left in
            ' place.
            SQL = SQL & " WHERE auth_index = '1' "
            SQL = SQL & " And auth_user = '" & SqlText(.User) & "' "
            SQL = SQL & " AND auth_procode = '" & SqlText(.ProCode) & "'"
            SQL = SQL & " And auth_gubun = '" & SqlText(gubun) & "' "
            Call My_EXECUTE(myCon, SQL, WSREC.DBDir)

        End With
    End Sub

    ''' <summary>
    ''' No return type is declared, so the List(Of UserAuthModel) is returned typed as Object. An
    ''' empty list comes back when no rows match.
    ''' </summary>
    Public Shared Function GetauthNewDelete(uid As String, Optional gubun As String = "")
        Dim SQL As String
        SQL = $"
        SELECT * From authnew
        WHERE auth_index = '1' 
        AND auth_user = '{SqlText(uid)}'
        AND auth_gubun = '{SqlText(gubun)}'"

        Dim itemlist As New List(Of UserAuthModel)
        Using dr = My_Reader(myCon, SQL, WSREC.DBDir)
            While dr.Read
                Dim item As New UserAuthModel
                ' Index and Etc1 to Etc3 are not read and keep the model's defaults. A NULL in any
                ' mapped column arrives as DBNull and fails the conversion.
                item.ProCode = dr("auth_procode")
                item.ProMyung = dr("auth_promyung")
                item.Gubun = dr("auth_gubun")
                item.User = dr("auth_user")
                item.ProSeq = dr("auth_proseq")
                item.Auth = dr("auth_auth")
                item.Search = dr("auth_select")
                item.Insert = dr("auth_insert")
                item.Update = dr("auth_update")
                item.Delete = dr("auth_delete")
                item.Printed = dr("auth_print")
                item.InUser = dr("auth_inuser")
                itemlist.Add(item)
            End While
        End Using
        Return itemlist
    End Function

    ''' <summary>
    ''' Same escaping as in AuthLogRepository: Nothing becomes '' and other values have quotes and
    ''' backslashes escaped.
    ''' </summary>
    Private Shared Function SqlText(value As String) As String
        If value Is Nothing Then Return ""
        Return MySqlHelper.EscapeString(value)
    End Function

End Class
