' Copies rows of fixedform into fixedformlog as a change-history entry. It builds one INSERT …
' SELECT statement in which the log row takes a one-letter kind code, a timestamp and the source
' row's ff_auto, followed by every data column in the same order. It then runs the statement
' through My_EXECUTE on the shared connection.
Imports pelnodexModCommon
Public Class clsCfAddLog

    Public Shared Function SaveLog(ByVal Database As String, ByVal TableName As String, ByVal kind As SaveLogKind, ByVal userId As String, whereQuery As String)
        Dim LogGubun As String = ""
        ' Add, Update and Delete map to A, U and D. Any other kind leaves LogGubun empty, and an
        ' empty kind value is stored.
        Select Case kind
            Case SaveLogKind.Add
                LogGubun = "A"
            Case SaveLogKind.Update
                LogGubun = "U"
            Case SaveLogKind.Delete
                LogGubun = "D"
        End Select
        '변경이력 테이블은 data테이블과 동일한 구조로 구성된다.

        Dim LogQuery As String = ""
        Dim logresult As Long
        ' The INSERT column list and the SELECT list below must stay in the same order. Both are
        ' built the same way, and both loops emit ff_field1 through ff_field100.
        LogQuery = " INSERT INTO fixedformlog(" & vbCrLf &
                    " ff_auto, ff_loggubun, ff_logdatetime, ff_ffauto, ff_chart, ff_weibgu, ff_yuhyung, ff_jinchal, ff_ibymd, ff_ibtime, " & vbCrLf &
                    " ff_ymd, ff_time, ff_gubun, ff_sebugubun, " '14
        Dim i = 0
        For i = 1 To 100
            LogQuery = LogQuery & " ff_field" & i & ", "
        Next
        ' NULL goes into the log's own ff_auto, and the source row's ff_auto goes into ff_ffauto.
        ' The timestamp is formatted as yyyyMMddHHmmss text.
        LogQuery = LogQuery & String.Format(" ff_inuser, ff_indate, ff_insign, ff_upuser, ff_update, ff_upsign, ff_dcuser, ff_dcdate, ff_dcsign, ff_dc, ff_etc1 )" & vbCrLf &
                    " SELECT NULL, '{0}', DATE_FORMAT(now(), '%Y%m%d%H%i%s'), ff_auto, ff_chart, ff_weibgu, ff_yuhyung, ff_jinchal, ff_ibymd, ff_ibtime, " & vbCrLf &
                    " ff_ymd, ff_time, ff_gubun, ff_sebugubun, ", LogGubun) '14
        For i = 1 To 100
            LogQuery = LogQuery & " ff_field" & i & ", "
        Next
        ' whereQuery is appended after "WHERE 1=1", so it must be empty or start with AND. An
        ' empty value logs every fixedform row.
        LogQuery = LogQuery & " ff_inuser, ff_indate, ff_insign, ff_upuser, ff_update, ff_upsign, ff_dcuser, ff_dcdate, ff_dcsign, ff_dc, ff_etc1 " & vbCrLf &
                    " FROM fixedform" & vbCrLf &
                    " WHERE 1=1 " & whereQuery

        Call My_EXECUTE(myCon, LogQuery, WSREC.DBDir, logresult)

        ' The function has no declared return type. It returns whatever My_EXECUTE left in
        ' logresult.
        Return logresult

    End Function


End Class
