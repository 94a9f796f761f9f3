' Reads and soft-deletes filled-in form records in fixedform. Every read excludes rows whose ff_dc
' is '1', and that is the only mark the two delete methods write. Deleted records therefore
' disappear from all lookups while staying in the table. Lookups by chart, form code, date and
' time return ff_auto, which the delete methods then take as their key. Values are escaped with
' EscapeSql before being formatted into the SQL.
Imports pelnodexVarSetup.clsVarSetup
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon.modCommon

Public Class clsFixedFormQuery

    ''' <summary>
    ''' Nothing becomes an empty string. Other text has quotes and backslashes escaped by
    ''' MySqlHelper.
    ''' </summary>
    Private Shared Function EscapeSql(value As String) As String
        If value Is Nothing Then Return ""
        Return MySqlHelper.EscapeString(value)
    End Function

    ''' <summary>
    ''' Rows are limited to one code and one date. Because ff_ymd is fixed, the ordering is
    ''' effectively by ff_time.
    ''' </summary>
    Public Function GetElementData(Code As String, Ymd As String, Optional WhereTxt As String = "") As DataTable
        'makefixform을 참고
        Dim Query As String = String.Format(" SELECT * FROM fixedform 
                 WHERE ff_gubun = '{0}' 
                 AND ff_ymd = '{1}' 
                 AND ff_dc <> '1'", EscapeSql(Code), EscapeSql(Ymd))

        If WhereTxt <> "" Then
            Query &= String.Format(" {0} ", WhereTxt)
        End If

        Query &= " ORDER BY ff_ymd, ff_time "

        Return My_SELECT(myCon, Query, WSREC.DBDir)

    End Function
    ''' <summary>
    ''' ff_ymd is compared as text. The comparison runs chronologically only for fixed-width digit
    ''' dates such as the yyyyMMdd form written elsewhere. An empty Chart counts every chart.
    ''' </summary>
    Public Function GetCount(Gubun As String, ymd As String, Optional Chart As String = "") As Integer
        Dim query As String = String.Format("
SELECT COUNT(1) cnt FROM fixedform
WHERE ff_gubun = '{0}'
AND ff_ymd <= '{1}'
AND ff_dc <> '1' ", EscapeSql(Gubun), EscapeSql(ymd))
        If Chart <> "" Then
            query &= String.Format(" AND ff_chart = '{0}' ", EscapeSql(Chart))
        End If
        Dim cnt As Integer
        Using r As MySqlDataReader = MyReader(myCon, query, WSREC.DBDir)
            ' No result row yields 0.
            cnt = If(r.Read(), CInt(r("cnt")), 0)
        End Using
        Return cnt
    End Function

    ''' <summary>
    ''' Produces "ff_field1,ff_field2,…,ff_field100" with no spaces, for use in a SELECT list.
    ''' </summary>
    Private ReadOnly Property FieldsQuery As String
        Get
            Return String.Join(",", Enumerable.Range(1, 100).Select(Function(x) $"ff_field{x}"))
        End Get
    End Property
    Public Function GetFields(chart As String, eYmd As String, eTime As String, FormCode As String) As List(Of String)
        Dim fields As String = String.Join(",", Enumerable.Range(1, 100).Select(Function(x) $"ff_field{x}"))
        'makefixform을 참고

        Dim query As String = $"
                SELECT {FieldsQuery} FROM fixedform
                WHERE ff_chart = '{EscapeSql(chart)}' 
                AND ff_ymd = '{EscapeSql(eYmd)}' 
                AND ff_gubun = '{EscapeSql(FormCode)}'
                AND ff_dc <> '1'"

        ' An empty eTime drops the time filter. The time is matched on ff_etc1, not ff_time.
        If eTime <> "" Then query += $" AND ff_etc1 = '{EscapeSql(eTime)}' "

        Using r As MySqlDataReader = My_Reader(myCon, query, WSREC.DBDir)
            Dim temps As New List(Of String)
            ' Each matching row adds 100 values in field order. With two rows, the list holds 200
            ' entries, and row 2's ff_field1 is at index 100.
            While r.Read()
                For i As Integer = 1 To 100
                    temps.Add(r($"ff_field{i}"))
                Next
            End While
            Return temps
        End Using
    End Function

    ''' <summary>
    ''' Returns the DataTable from My_SELECT. With isTypeM, every record up to and including ymd is
    ''' listed, newest date first and then by ff_etc1. Otherwise only earlier dates are read,
    ''' grouped to one row per date.
    ''' </summary>
    Public Function GetHistorys(code As String, chart As String, ymd As String, LimitCount As Integer, isTypeM As Boolean)
        Dim query As String = $"
SELECT ff_auto, ff_ymd, ff_etc1, ff_inuser, ff_insign, ff_upuser, ff_upsign, {FieldsQuery}
FROM fixedform
WHERE ff_gubun = '{EscapeSql(code)}'
AND ff_chart = '{EscapeSql(chart)}'
AND ff_dc <> '1' "

        If isTypeM Then
            query &= $"
AND ff_ymd <= '{EscapeSql(ymd)}'
ORDER BY ff_ymd DESC, ff_etc1 DESC "
        Else
            query &= $"
AND ff_ymd < '{EscapeSql(ymd)}'
GROUP BY ff_ymd
ORDER BY ff_ymd DESC "
        End If

        ' A LimitCount of 0 or less returns all rows. A LimitCount of 5 keeps the five newest.
        If LimitCount > 0 Then query &= $"
LIMIT {LimitCount}"

        Return My_SELECT(myCon, query, WSREC.DBDir)

    End Function

    ''' <summary>
    ''' Covers every date of the form code, with no ORDER BY. WhereTxt must begin with AND.
    ''' </summary>
    Public Function GetElementHistoryData(Code As String, Optional WhereTxt As String = "") As DataTable
        'makefixform을 참고
        Dim Query As String = ""
        Query = String.Format(" SELECT * FROM fixedform 
                 WHERE ff_gubun = '{0}' And ff_dc <> '1'  ", EscapeSql(Code))

        If WhereTxt <> "" Then
            Query &= String.Format(" {0} ", WhereTxt)
        End If
        Return My_SELECT(myCon, Query, WSREC.DBDir)

    End Function

    ''' <summary>
    ''' Only the first four characters of ff_time are compared, so a Time of "0930" matches a stored
    ''' "093015". The first returned row's ff_auto is used, and 0 means no match.
    ''' </summary>
    Public Function GetFFautoValue(Code As String, Chart As String, sebugubun As String, Ymd As String, Time As String) As Integer
        Dim Query As String = ""
        Query = String.Format(" SELECT ff_auto FROM fixedform
                 WHERE ff_chart = '{0}'
                 AND ff_gubun = '{1}'
                 AND ff_ymd = '{2}' 
                 AND left(ff_time, 4) = '{3}'
                 AND ff_sebugubun = '{4}'
                 AND ff_dc <> '1' ", EscapeSql(Chart), EscapeSql(Code), EscapeSql(Ymd), EscapeSql(Time), EscapeSql(sebugubun))

        Dim dt As DataTable = My_SELECT(myCon, Query, WSREC.DBDir)
        If dt.Rows.Count <> 0 Then
            Return CInt(dt.Rows(0)("ff_auto"))
        Else
            Return 0
        End If

    End Function
    ''' <summary>
    ''' This lookup is fixed to sebugubun M and matches Time against ff_etc1 instead of ff_time.
    ''' </summary>
    Public Function GetMAutoValue(Code As String, Chart As String, Ymd As String, Time As String) As Integer
        Dim Query As String = ""
        Query = String.Format(" SELECT ff_auto FROM fixedform
                 WHERE ff_chart = '{0}'
                 AND ff_gubun = '{1}'
                 AND ff_ymd = '{2}'
                 AND ff_sebugubun = 'M'
                 AND ff_etc1 = '{3}' 
                 AND ff_dc <> '1' ", EscapeSql(Chart), EscapeSql(Code), EscapeSql(Ymd), EscapeSql(Time))

        Dim dt As DataTable = My_SELECT(myCon, Query, WSREC.DBDir)
        If dt.Rows.Count <> 0 Then
            Return CInt(dt.Rows(0)("ff_auto"))
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' Marks the row deleted rather than removing it. It records the user name, a yyyyMMddHHmmss
    ''' timestamp and the signature.
    ''' </summary>
    Public Sub SetDeleteRecord(Auto As Integer, mUsrR As userRecord, ByVal SignImg As Image)
        Dim Query As String = ""
        Dim strSignImageToBytes As String

        '서명
        If SignImg IsNot Nothing Then
            ' The signature is copied into a Bitmap and encoded as PNG. Blob_To_Str's result is
            ' placed unquoted into the SQL, so it must already be a complete value.
            Using bmpImage As Bitmap = New Bitmap(SignImg)
                strSignImageToBytes = Blob_To_Str(ImageToBytes(bmpImage, Imaging.ImageFormat.Png))
            End Using
        Else
            ' Without a signature, the literal '' keeps the SET clause valid and stores an empty
            ' value.
            strSignImageToBytes = "''"
        End If

        '해당 auto 삭제 
        Query = String.Format(" UPDATE fixedform SET ff_dc = '1', 
                 ff_dcuser = '{0}', ff_dcdate = DATE_FORMAT(now(),'%Y%m%d%H%i%s'), ff_dcsign = {1} 
                 WHERE ff_auto = {2} ", EscapeSql(mUsrR.Name), strSignImageToBytes, Auto)

        My_EXECUTE(myCon, Query, WSREC.DBDir)

    End Sub

    ''' <summary>
    ''' Writes the bitmap into a memory stream in the given format and returns the stream's bytes.
    ''' </summary>
    Private Shared Function ImageToBytes(ByVal bmp As Bitmap, ByVal imgFormat As System.Drawing.Imaging.ImageFormat) As Byte()
        Using memstr As New IO.MemoryStream
            bmp.Save(memstr, imgFormat)
            Return memstr.ToArray
        End Using
    End Function

    ''' <summary>
    ''' Runs the same update as SetDeleteRecord. Any exception becomes a False result with no
    ''' message shown.
    ''' </summary>
    Public Function SetHistoryDeleteM(Auto As Integer, mUsrR As userRecord, ByVal SignImg As Image) As Boolean
        Dim Query As String = ""
        Dim strSignImageToBytes As String

        '서명
        If SignImg IsNot Nothing Then
            Using bmpImage As Bitmap = New Bitmap(SignImg)
                strSignImageToBytes = Blob_To_Str(ImageToBytes(bmpImage, Imaging.ImageFormat.Png))
            End Using
        Else
            strSignImageToBytes = "''"
        End If

        '해당 auto 삭제 
        Query = String.Format(" UPDATE fixedform SET ff_dc = '1',
                 ff_dcuser = '{0}', ff_dcdate = DATE_FORMAT(now(),'%Y%m%d%H%i%s'), ff_dcsign = {1}
                 WHERE ff_auto = {2}", EscapeSql(mUsrR.Name), strSignImageToBytes, Auto)

        Try
            My_EXECUTE(myCon, Query, WSREC.DBDir)
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function


End Class
