' Stand-in for the maker's common library pelnodexModCommon: the shared connection and settings
' (myCon, WSREC, BaseListR, filled by the host), SQL helpers over MySql.Data, the DDL of the
' module's own tables, the change log (CsLog), name lookups over the host tables, and small
' format, image and message helpers.
Imports System.Drawing
Imports System.IO
Imports System.Reflection
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Windows.Forms
Imports MySql.Data.MySqlClient
Imports pelnodexVarSetup.clsVarSetup

Namespace pelnodexModCommon

    ''' <summary>Kind of change written to a log table. The Korean and English names are the same kinds.</summary>
    Public Enum SaveLogKind
        Add = 0
        Update = 1
        Delete = 2
        User_Define = 3
        입력 = Add
        수정 = Update
        삭제 = Delete
    End Enum

    ''' <summary>Change log: copies the changed rows of a table into its log table.</summary>
    Public Class CsLog

        ''' <summary>
        ''' Copies the rows of dbName.tableName matching whereSql ("AND …") into
        ''' (dbName &amp; "log").(tableName &amp; "log") with the kind, time and user.
        ''' </summary>
        Public Shared Sub Save(dbName As String, tableName As String, kind As SaveLogKind, userId As String, whereSql As String)
            Dim logDb As String = dbName & "log"
            Dim logTable As String = tableName & "log"
            If Not modCommon.TableExist(modCommon.myCon, "", logDb, logTable) Then
                modCommon.TableCreate(modCommon.myCon, "", logDb, logTable)
            End If

            ' Columns of the source table: the first is its auto number (ff_auto, ffs_auto).
            Dim cols As New List(Of String)
            Dim sql As String = "SELECT column_name FROM information_schema.columns WHERE table_schema = @db AND table_name = @tbl ORDER BY ordinal_position"
            Using cmd As New MySqlCommand(sql, OpenCon(modCommon.myCon))
                cmd.Parameters.AddWithValue("@db", dbName)
                cmd.Parameters.AddWithValue("@tbl", LCase(tableName))
                Using r = cmd.ExecuteReader()
                    While r.Read()
                        cols.Add(r.GetString(0))
                    End While
                End Using
            End Using
            If cols.Count = 0 Then Return

            Dim autoCol As String = cols(0)
            Dim prefix As String = autoCol.Substring(0, autoCol.IndexOf("_"c))
            Dim rest = cols.Skip(1).ToList()
            Dim kindCode As String
            Select Case kind
                Case SaveLogKind.Add : kindCode = "A"
                Case SaveLogKind.Update : kindCode = "U"
                Case SaveLogKind.Delete : kindCode = "D"
                Case Else : kindCode = "E"
            End Select

            Dim sb As New StringBuilder
            sb.AppendFormat("INSERT INTO `{0}`.`{1}` ({2}_auto, {2}_loggubun, {2}_logdatetime, {2}_loguser, {2}_{2}auto, {3}) ",
                            logDb, logTable, prefix, String.Join(", ", rest))
            sb.AppendFormat("SELECT NULL, @kind, DATE_FORMAT(now(),'%Y%m%d%H%i%s'), @user, {0}, {1} FROM `{2}`.`{3}` WHERE 1=1 {4}",
                            autoCol, String.Join(", ", rest), dbName, tableName, whereSql)
            Using cmd As New MySqlCommand(sb.ToString(), OpenCon(modCommon.myCon))
                cmd.Parameters.AddWithValue("@kind", kindCode)
                cmd.Parameters.AddWithValue("@user", If(userId, ""))
                cmd.ExecuteNonQuery()
            End Using
        End Sub

        Private Shared Function OpenCon(con As MySqlConnection) As MySqlConnection
            If con.State <> ConnectionState.Open Then con.Open()
            Return con
        End Function

    End Class

    Public Module modCommon

        Private mCon As MySqlConnection
        Private mConString As String

        ''' <summary>
        ''' The application's connection (set and opened by the host). Its connection string is
        ''' kept when it is set, for DatabaseConnection: an opened connection no longer shows the
        ''' password.
        ''' </summary>
        Public Property myCon As MySqlConnection
            Get
                Return mCon
            End Get
            Set(value As MySqlConnection)
                mCon = value
                mConString = value?.ConnectionString
            End Set
        End Property

        ''' <summary>Site settings (filled by the host).</summary>
        Public WSREC As New WorkStationRecord

        Private mBaseList As BaseListRecord

        ''' <summary>baselist settings; read from WSREC.DBDir on first use.</summary>
        Public Property BaseListR As BaseListRecord
            Get
                If mBaseList Is Nothing Then mBaseList = BaseListRead(myCon, WSREC.DBDir)
                Return mBaseList
            End Get
            Set(value As BaseListRecord)
                mBaseList = value
            End Set
        End Property

        ''' <summary>
        ''' Reads the form switches: rows bl_gubun 'CFuse' (bl_code A1…G1, bl_etc2 '0' = not used;
        ''' no row = used) and the user forms, rows bl_gubun 'CFuseAdd' (bl_code P&lt;n&gt;,
        ''' bl_etc2 '1' = used), numbered 1..n in code order among the used ones.
        ''' </summary>
        Public Function BaseListRead(con As MySqlConnection, dbName As String) As BaseListRecord
            Dim rec As New BaseListRecord
            With rec.공통서식사용여부
                Dim dt = My_SELECT(con, "SELECT bl_code, bl_etc2 FROM baselist WHERE bl_gubun = 'CFuse'", dbName)
                For Each dr As DataRow In dt.Rows
                    Dim used As Boolean = Trim(dr("bl_etc2") & "") <> "0"
                    Select Case UCase(Trim(dr("bl_code") & ""))
                        Case "A1" : .Use낙상위험도평가도구 = used
                        Case "A2" : .Use낙상사고발생보고서 = used
                        Case "B1" : .Use욕창위험도평가기록지 = used
                        Case "C1" : .Use통증평가기록지 = used
                        Case "D1" : .UseMMSE = used
                        Case "E1" : .UseGDS = used
                        Case "F1" : .UseCDR = used
                        Case "G1" : .Use중증도판정도구 = used
                    End Select
                Next

                dt = My_SELECT(con, "SELECT bl_code, bl_etc2 FROM baselist WHERE bl_gubun = 'CFuseAdd' ORDER BY substring_index(bl_code, 'P', -1) + 0", dbName)
                Dim n As Integer = dt.Rows.Count
                .cfAddForm = New String(n - 1) {}
                .cfAddNum = New Integer(n - 1) {}
                .cfAddUse = New String(n - 1) {}
                Dim num As Integer = 0
                For i As Integer = 0 To n - 1
                    .cfAddForm(i) = Trim(dt.Rows(i)("bl_code") & "")
                    .cfAddUse(i) = Trim(dt.Rows(i)("bl_etc2") & "")
                    If .cfAddUse(i) = "1" Then
                        num += 1
                        .cfAddNum(i) = num
                    End If
                Next
            End With
            Return rec
        End Function

#Region "Database"

        Private Function Prepare(con As MySqlConnection, dbName As String) As MySqlConnection
            If con.State <> ConnectionState.Open Then con.Open()
            If Not String.IsNullOrEmpty(dbName) AndAlso Not String.Equals(con.Database, dbName, StringComparison.OrdinalIgnoreCase) Then
                con.ChangeDatabase(dbName)
            End If
            Return con
        End Function

        ''' <summary>Runs a query in dbName; an empty result is an empty table, never Nothing.</summary>
        Public Function My_SELECT(con As MySqlConnection, sql As String, dbName As String) As DataTable
            Dim dt As New DataTable
            Using cmd As New MySqlCommand(sql, Prepare(con, dbName))
                Using da As New MySqlDataAdapter(cmd)
                    da.Fill(dt)
                End Using
            End Using
            Return dt
        End Function

        ''' <summary>Runs a statement in dbName; lastInsertId receives LAST_INSERT_ID.</summary>
        Public Function My_EXECUTE(con As MySqlConnection, sql As String, dbName As String, Optional ByRef lastInsertId As Long = 0) As Integer
            Using cmd As New MySqlCommand(sql, Prepare(con, dbName))
                Dim n As Integer = cmd.ExecuteNonQuery()
                lastInsertId = cmd.LastInsertedId
                Return n
            End Using
        End Function

        ''' <summary>Opens a reader on con in dbName; the caller disposes it.</summary>
        Public Function My_Reader(con As MySqlConnection, sql As String, dbName As String) As MySqlDataReader
            Using cmd As New MySqlCommand(sql, Prepare(con, dbName))
                Return cmd.ExecuteReader()
            End Using
        End Function

        Public Function MyReader(con As MySqlConnection, sql As String, dbName As String) As MySqlDataReader
            Return My_Reader(con, sql, dbName)
        End Function

        ''' <summary>
        ''' First column of the first row as T (Default(T) when there is none); the public
        ''' properties of param give the values of the @-parameters of the same names.
        ''' </summary>
        Public Function DpQueryFirst(Of T)(con As MySqlConnection, sql As String, param As Object, dbName As String) As T
            Using cmd As New MySqlCommand(sql, Prepare(con, dbName))
                If param IsNot Nothing Then
                    For Each p As PropertyInfo In param.GetType().GetProperties()
                        cmd.Parameters.AddWithValue("@" & p.Name, If(p.GetValue(param), DBNull.Value))
                    Next
                End If
                Dim v = cmd.ExecuteScalar()
                If v Is Nothing OrElse v Is DBNull.Value Then Return Nothing
                Return CType(Convert.ChangeType(v, GetType(T)), T)
            End Using
        End Function

        ''' <summary>Runs sql with ?1, ?2, … bound to the blobs in order (Nothing = NULL); returns LAST_INSERT_ID.</summary>
        Public Function BlobExecute(con As MySqlConnection, sql As String, dbName As String, ParamArray blobs As Byte()()) As Integer
            Dim text As String = Regex.Replace(sql, "\?(\d+)", "@blob$1")
            Using cmd As New MySqlCommand(text, Prepare(con, dbName))
                For i As Integer = 0 To blobs.Length - 1
                    Dim p = cmd.Parameters.Add("@blob" & (i + 1), MySqlDbType.LongBlob)
                    p.Value = If(blobs(i) Is Nothing, CObj(DBNull.Value), blobs(i))
                Next
                cmd.ExecuteNonQuery()
                Return CInt(cmd.LastInsertedId)
            End Using
        End Function

        ''' <summary>True when dbName.tableName exists.</summary>
        Public Function TableExist(con As MySqlConnection, baseCode As String, dbName As String, tableName As String, Optional flag As Boolean = False) As Boolean
            Const sql As String = "SELECT COUNT(*) FROM information_schema.tables WHERE table_schema = @db AND table_name = @tbl"
            Using cmd As New MySqlCommand(sql, Prepare(con, ""))
                cmd.Parameters.AddWithValue("@db", dbName)
                cmd.Parameters.AddWithValue("@tbl", LCase(tableName))
                Return CLng(cmd.ExecuteScalar()) > 0
            End Using
        End Function

        ''' <summary>Creates one of the module's own tables in dbName (and dbName itself when missing).</summary>
        Public Sub TableCreate(con As MySqlConnection, baseCode As String, dbName As String, tableName As String)
            Dim ddl As String = TableDDL(LCase(tableName))
            If ddl Is Nothing Then Throw New ArgumentException("unknown table: " & tableName)
            Dim engine As String = If(WSREC.DBEtc = "4", " ENGINE=Aria", "")
            Using cmd As New MySqlCommand(String.Format("CREATE DATABASE IF NOT EXISTS `{0}` DEFAULT CHARACTER SET utf8mb4 COLLATE utf8mb4_general_ci", dbName), Prepare(con, ""))
                cmd.ExecuteNonQuery()
            End Using
            Using cmd As New MySqlCommand(String.Format("CREATE TABLE IF NOT EXISTS `{0}`.`{1}` ({2}){3} DEFAULT CHARSET=utf8mb4", dbName, LCase(tableName), ddl, engine), con)
                cmd.ExecuteNonQuery()
            End Using
        End Sub

        Private Function FixedFormColumns() As String
            Dim sb As New StringBuilder
            sb.Append("ff_chart VARCHAR(20) NOT NULL DEFAULT '', ff_weibgu VARCHAR(1) NOT NULL DEFAULT '', ")
            sb.Append("ff_yuhyung VARCHAR(10) NOT NULL DEFAULT '', ff_jinchal VARCHAR(10) NOT NULL DEFAULT '', ")
            sb.Append("ff_ibymd VARCHAR(8) NOT NULL DEFAULT '', ff_ibtime VARCHAR(4) NOT NULL DEFAULT '', ")
            sb.Append("ff_ymd VARCHAR(8) NOT NULL DEFAULT '', ff_time VARCHAR(6) NOT NULL DEFAULT '', ")
            sb.Append("ff_balymd VARCHAR(8) NOT NULL DEFAULT '', ff_baltime VARCHAR(6) NOT NULL DEFAULT '', ")
            sb.Append("ff_gubun VARCHAR(30) NOT NULL DEFAULT '', ff_sebugubun VARCHAR(10) NOT NULL DEFAULT '', ")
            sb.Append("ff_painfps VARCHAR(1) NOT NULL DEFAULT '', ff_score VARCHAR(10) NOT NULL DEFAULT '', ")
            For i As Integer = 1 To 100
                sb.AppendFormat("ff_field{0} TEXT NOT NULL DEFAULT '', ", i)
            Next
            For i As Integer = 1 To 5
                sb.AppendFormat("ff_text{0} TEXT NOT NULL DEFAULT '', ", i)
            Next
            sb.Append("ff_inuser VARCHAR(30) NOT NULL DEFAULT '', ff_indate VARCHAR(14) NOT NULL DEFAULT '', ff_insign MEDIUMBLOB NULL, ")
            sb.Append("ff_upuser VARCHAR(30) NOT NULL DEFAULT '', ff_update VARCHAR(14) NOT NULL DEFAULT '', ff_upsign MEDIUMBLOB NULL, ")
            sb.Append("ff_dcuser VARCHAR(30) NOT NULL DEFAULT '', ff_dcdate VARCHAR(14) NOT NULL DEFAULT '', ff_dcsign MEDIUMBLOB NULL, ")
            sb.Append("ff_sign5 MEDIUMBLOB NULL, ff_dc VARCHAR(1) NOT NULL DEFAULT '0', ff_end VARCHAR(1) NOT NULL DEFAULT '0', ")
            sb.Append("ff_etc1 VARCHAR(50) NOT NULL DEFAULT '', ff_etc2 VARCHAR(50) NOT NULL DEFAULT '', ff_etc3 VARCHAR(50) NOT NULL DEFAULT ''")
            Return sb.ToString()
        End Function

        Private Function FixedFormSignColumns() As String
            Dim sb As New StringBuilder
            sb.Append("ffs_ffauto INT NOT NULL DEFAULT 0, ")
            For i As Integer = 1 To 10
                sb.AppendFormat("ffs_sign{0} MEDIUMBLOB NULL, ", i)
            Next
            sb.Append("ffs_insign MEDIUMBLOB NULL, ffs_upsign MEDIUMBLOB NULL, ffs_dcsign MEDIUMBLOB NULL, ")
            sb.Append("ffs_etc1 VARCHAR(50) NOT NULL DEFAULT '', ffs_etc2 VARCHAR(50) NOT NULL DEFAULT '', ffs_etc3 VARCHAR(50) NOT NULL DEFAULT ''")
            Return sb.ToString()
        End Function

        Private Function TableDDL(tableName As String) As String
            Select Case tableName
                Case "fixedform"
                    Return "ff_auto INT NOT NULL AUTO_INCREMENT, " & FixedFormColumns() &
                        ", PRIMARY KEY (ff_auto), KEY ix_ff_chart (ff_chart, ff_gubun, ff_ymd), KEY ix_ff_gubun (ff_gubun, ff_ymd)"
                Case "fixedformlog"
                    Return "ff_auto INT NOT NULL AUTO_INCREMENT, ff_loggubun VARCHAR(1) NOT NULL DEFAULT '', " &
                        "ff_logdatetime VARCHAR(14) NOT NULL DEFAULT '', ff_loguser VARCHAR(30) NOT NULL DEFAULT '', " &
                        "ff_ffauto INT NOT NULL DEFAULT 0, " & FixedFormColumns() &
                        ", PRIMARY KEY (ff_auto), KEY ix_ffl_ffauto (ff_ffauto)"
                Case "fixedformsign"
                    Return "ffs_auto INT NOT NULL AUTO_INCREMENT, " & FixedFormSignColumns() &
                        ", PRIMARY KEY (ffs_auto), KEY ix_ffs_ffauto (ffs_ffauto)"
                Case "fixedformsignlog"
                    Return "ffs_auto INT NOT NULL AUTO_INCREMENT, ffs_loggubun VARCHAR(1) NOT NULL DEFAULT '', " &
                        "ffs_logdatetime VARCHAR(14) NOT NULL DEFAULT '', ffs_loguser VARCHAR(30) NOT NULL DEFAULT '', " &
                        "ffs_ffsauto INT NOT NULL DEFAULT 0, " & FixedFormSignColumns() &
                        ", PRIMARY KEY (ffs_auto), KEY ix_ffsl_ffauto (ffs_ffauto)"
                Case "fixedformauth"
                    Return "ffa_id VARCHAR(20) NOT NULL, ffa_formcode VARCHAR(30) NOT NULL, ffa_formname VARCHAR(100) NOT NULL DEFAULT '', " &
                        "ffa_auth VARCHAR(1) NOT NULL DEFAULT '0', ffa_read VARCHAR(1) NOT NULL DEFAULT '0', ffa_insert VARCHAR(1) NOT NULL DEFAULT '0', " &
                        "ffa_delete VARCHAR(1) NOT NULL DEFAULT '0', ffa_print VARCHAR(1) NOT NULL DEFAULT '0', ffa_dc VARCHAR(1) NOT NULL DEFAULT '0', " &
                        "ffa_inuser VARCHAR(20) NOT NULL DEFAULT '', ffa_upuser VARCHAR(20) NOT NULL DEFAULT '', ffa_dcuser VARCHAR(20) NOT NULL DEFAULT '', " &
                        "ffa_indate VARCHAR(14) NOT NULL DEFAULT '', ffa_update VARCHAR(14) NOT NULL DEFAULT '', ffa_dcdate VARCHAR(14) NOT NULL DEFAULT '', " &
                        "ffa_etc1 VARCHAR(50) NOT NULL DEFAULT '', ffa_etc2 VARCHAR(50) NOT NULL DEFAULT '', ffa_etc3 VARCHAR(50) NOT NULL DEFAULT '', " &
                        "ffa_etc4 VARCHAR(50) NOT NULL DEFAULT '', ffa_etc5 VARCHAR(50) NOT NULL DEFAULT '', " &
                        "PRIMARY KEY (ffa_id, ffa_formcode)"
                Case "naksangyewelist"
                    Return "nsy_ymd VARCHAR(8) NOT NULL, nsy_code VARCHAR(10) NOT NULL, nsy_content VARCHAR(1000) NOT NULL DEFAULT '', " &
                        "nsy_user VARCHAR(20) NOT NULL DEFAULT '', nsy_etc1 VARCHAR(50) NOT NULL DEFAULT '', " &
                        "nsy_etc2 VARCHAR(50) NOT NULL DEFAULT '', nsy_etc3 VARCHAR(50) NOT NULL DEFAULT '', " &
                        "PRIMARY KEY (nsy_ymd, nsy_code)"
                Case "makefixform"
                    Return "mff_code VARCHAR(20) NOT NULL, mff_num INT NOT NULL, mff_typecode VARCHAR(1) NOT NULL DEFAULT '', " &
                        "mff_typesebucode VARCHAR(10) NOT NULL DEFAULT '', mff_name VARCHAR(100) NOT NULL DEFAULT '', " &
                        "mff_bigcode VARCHAR(30) NOT NULL DEFAULT '', mff_bigname VARCHAR(200) NOT NULL DEFAULT '', " &
                        "mff_midcode VARCHAR(30) NOT NULL DEFAULT '', mff_midname VARCHAR(200) NOT NULL DEFAULT '', " &
                        "mff_smlcode VARCHAR(30) NOT NULL DEFAULT '', mff_smlname VARCHAR(200) NOT NULL DEFAULT '', " &
                        "mff_sayonggubun VARCHAR(1) NOT NULL DEFAULT '', mff_user VARCHAR(20) NOT NULL DEFAULT '', " &
                        "mff_madedate VARCHAR(12) NOT NULL DEFAULT '', mff_cell VARCHAR(10) NOT NULL DEFAULT '', " &
                        "mff_celltype VARCHAR(10) NOT NULL DEFAULT '', mff_period VARCHAR(10) NOT NULL DEFAULT '', " &
                        "mff_combolist VARCHAR(255) NOT NULL DEFAULT '', mff_backcolor VARCHAR(20) NOT NULL DEFAULT '', " &
                        "mff_fontcolor VARCHAR(20) NOT NULL DEFAULT '', mff_chkexcept VARCHAR(1) NOT NULL DEFAULT '', " &
                        "mff_etc1 VARCHAR(255) NOT NULL DEFAULT '', PRIMARY KEY (mff_code, mff_num)"
                Case "makefixedform"
                    Return "mff_code VARCHAR(30) NOT NULL, mff_num INT NOT NULL, mff_name VARCHAR(100) NOT NULL DEFAULT '', " &
                        "mff_bigcode VARCHAR(30) NOT NULL DEFAULT '', mff_bigname VARCHAR(200) NOT NULL DEFAULT '', " &
                        "mff_midcode VARCHAR(30) NOT NULL DEFAULT '', mff_midname VARCHAR(200) NOT NULL DEFAULT '', " &
                        "mff_smlcode VARCHAR(30) NOT NULL DEFAULT '', mff_smlname VARCHAR(200) NOT NULL DEFAULT '', " &
                        "mff_gubun VARCHAR(10) NOT NULL DEFAULT '', mff_user VARCHAR(20) NOT NULL DEFAULT '', " &
                        "mff_madedate VARCHAR(14) NOT NULL DEFAULT '', mff_cell VARCHAR(20) NOT NULL DEFAULT '', " &
                        "mff_celltype VARCHAR(10) NOT NULL DEFAULT '', mff_combolist VARCHAR(1000) NOT NULL DEFAULT '', " &
                        "mff_backcolor VARCHAR(20) NOT NULL DEFAULT '', PRIMARY KEY (mff_code, mff_num)"
            End Select
            Return Nothing
        End Function

        ''' <summary>Sets the application's connection string on a new connection and opens it.</summary>
        Public Sub DatabaseConnection(con As MySqlConnection, Optional openNow As Boolean = True, Optional flag As Boolean = False)
            con.ConnectionString = mConString
            If openNow AndAlso con.State <> ConnectionState.Open Then con.Open()
        End Sub

        ''' <summary>Appends text to the error log in the temp folder.</summary>
        Public Sub ErrLog2(text As String, Optional flag As Boolean = False)
            File.AppendAllText(Path.Combine(Path.GetTempPath(), "calviNo_err.log"),
                               Format(Now, "yyyy-MM-dd HH:mm:ss") & " " & text & Environment.NewLine)
        End Sub

#End Region

#Region "Text and values"

        ''' <summary>Escapes a value for use inside '…' in SQL; Nothing and DBNull give "".</summary>
        Public Function SqlStr(value As Object, Optional mode As Integer = 0) As String
            If value Is Nothing OrElse value Is DBNull.Value Then Return ""
            Return MySqlHelper.EscapeString(value.ToString())
        End Function

        ''' <summary>Escapes free text for use inside '…' in SQL.</summary>
        Public Function GetStrNew(text As String, Optional mode As Integer = 0) As String
            Return SqlStr(text, mode)
        End Function

        ''' <summary>"R,G,B" (or "A,R,G,B") to a Color; anything else gives Color.Empty.</summary>
        Public Function ColorFromArgb_Str(rgb As String) As Color
            Dim parts = If(rgb, "").Split(","c)
            Dim v As New List(Of Integer)
            For Each p In parts
                Dim n As Integer
                If Not Integer.TryParse(p.Trim(), n) OrElse n < 0 OrElse n > 255 Then Return Color.Empty
                v.Add(n)
            Next
            Select Case v.Count
                Case 3 : Return Color.FromArgb(v(0), v(1), v(2))
                Case 4 : Return Color.FromArgb(v(0), v(1), v(2), v(3))
            End Select
            Return Color.Empty
        End Function

        Public Function Bytes_To_Hex(data As Byte()) As String
            If data Is Nothing Then Return ""
            Dim sb As New StringBuilder(data.Length * 2)
            For Each b In data
                sb.Append(b.ToString("X2"))
            Next
            Return sb.ToString()
        End Function

        Public Function Hex_To_Bytes(hex As String) As Byte()
            hex = If(hex, "").Trim()
            If hex.StartsWith("0x", StringComparison.OrdinalIgnoreCase) Then hex = hex.Substring(2)
            Dim data(hex.Length \ 2 - 1) As Byte
            For i As Integer = 0 To data.Length - 1
                data(i) = Convert.ToByte(hex.Substring(i * 2, 2), 16)
            Next
            Return data
        End Function

        ''' <summary>A blob as a complete SQL literal: 0x… , '' when empty, NULL when Nothing.</summary>
        Public Function Blob_To_Str(data As Byte()) As String
            If data Is Nothing Then Return "NULL"
            If data.Length = 0 Then Return "''"
            Return "0x" & Bytes_To_Hex(data)
        End Function

        ''' <summary>Image from encoded bytes (or a DataRow value); Nothing when empty or unreadable.</summary>
        Public Function ImgLoad(data As Object) As Image
            Dim bytes = TryCast(data, Byte())
            If bytes Is Nothing OrElse bytes.Length = 0 Then Return Nothing
            Try
                Using ms As New MemoryStream(bytes)
                    Using img = Image.FromStream(ms)
                        Return New Bitmap(img)
                    End Using
                End Using
            Catch ex As ArgumentException
                Return Nothing
            End Try
        End Function

        Private Function AgeYears(todayYmd As String, birthYmd As String) As Integer?
            Dim today, birth As Date
            If Not Date.TryParseExact(Trim(todayYmd), "yyyyMMdd", Nothing, Globalization.DateTimeStyles.None, today) Then Return Nothing
            If Not Date.TryParseExact(Trim(birthYmd), "yyyyMMdd", Nothing, Globalization.DateTimeStyles.None, birth) Then Return Nothing
            Dim age As Integer = today.Year - birth.Year
            If today.Month < birth.Month OrElse (today.Month = birth.Month AndAlso today.Day < birth.Day) Then age -= 1
            Return age
        End Function

        ''' <summary>Age on todayYmd of someone born on birthYmd, as "72세" ("" when a date is invalid).</summary>
        Public Function AgeCalculate(todayYmd As String, birthYmd As String) As String
            Dim age = AgeYears(todayYmd, birthYmd)
            Return If(age.HasValue, age.Value & "세", "")
        End Function

        ''' <summary>Age for a grid cell: the number of years ("" when a date is invalid).</summary>
        Public Function AgeCalculate2(todayYmd As String, birthYmd As String) As String
            Dim age = AgeYears(todayYmd, birthYmd)
            Return If(age.HasValue, CStr(age.Value), "")
        End Function

        ''' <summary>Room text of a bed code: "0" at position 4 gives positions 5-7, else 4-7, plus "호".</summary>
        Public Function Bstrim(bsCode As String, mode As Integer) As String
            bsCode = If(bsCode, "")
            If Mid(bsCode, 4, 1) = "0" Then Return Mid(bsCode, 5, 3) & "호"
            Return Mid(bsCode, 4, 4) & "호"
        End Function

#End Region

#Region "Name lookups over the host tables"

        Private Function FirstText(sql As String, ParamArray values() As Object) As String
            Using cmd As New MySqlCommand(sql, Prepare(myCon, WSREC.DBDir))
                For i As Integer = 0 To values.Length - 1
                    cmd.Parameters.AddWithValue("@p" & i, values(i))
                Next
                Dim v = cmd.ExecuteScalar()
                Return If(v Is Nothing OrElse v Is DBNull.Value, "", Trim(v.ToString()))
            End Using
        End Function

        ''' <summary>Name of a code from the host's code table kt (kt_code = kind &amp; code, e.g. "18" &amp; department).</summary>
        Public Function ktMyungSeek(code As String) As String
            Return FirstText("SELECT kt_myung FROM kt WHERE kt_code = @p0", code)
        End Function

        ''' <summary>Name of a consulting room (doctor table) as valid on ymd.</summary>
        Public Function jinchalMyungSeek(jinchal As String, ymd As String, Optional extra As String = "") As String
            Return FirstText("SELECT doctor_myung FROM doctor WHERE doctor_code = @p0 AND doctor_ymd <= @p1 ORDER BY doctor_ymd DESC LIMIT 1",
                             jinchal, Left(If(ymd, "") & "99999999", 8))
        End Function

        ''' <summary>Name from bsbase: rows bsb_index = index, bsb_station = code, bsb_ward = name.</summary>
        Public Function bsBaseNameSeek(index As String, code As String) As String
            Return FirstText("SELECT bsb_ward FROM bsbase WHERE bsb_index = @p0 AND bsb_station = @p1 LIMIT 1", index, code)
        End Function

        ''' <summary>Fills a combo with "NN name" wards (bsbase index '1'); addAll puts "00 전체" first.</summary>
        Public Sub ComboSet_Ward(cmb As ComboBox, Optional addAll As Boolean = False)
            cmb.Items.Clear()
            If addAll Then cmb.Items.Add("00 전체")
            Using cmd As New MySqlCommand("SELECT bsb_station, bsb_ward FROM bsbase WHERE bsb_index = '1' ORDER BY bsb_station", Prepare(myCon, WSREC.DBDir))
                Using r = cmd.ExecuteReader()
                    While r.Read()
                        cmb.Items.Add(Trim(r(0) & "") & " " & Trim(r(1) & ""))
                    End While
                End Using
            End Using
        End Sub

#End Region

#Region "UI"

        ''' <summary>Set only by tests: answers Msg in place of the user.</summary>
        Public MsgAnswer As Func(Of String, MessageBoxButtons, DialogResult)

        ''' <summary>Message box; icon 1 = information.</summary>
        Public Function Msg(text As String, Optional buttons As MessageBoxButtons = MessageBoxButtons.OK, Optional icon As Integer = 1, Optional title As String = "") As DialogResult
            If MsgAnswer IsNot Nothing Then Return MsgAnswer(text, buttons)
            Dim mbIcon As MessageBoxIcon = If(icon = 1, MessageBoxIcon.Information, MessageBoxIcon.None)
            Return MessageBox.Show(text, title, buttons, mbIcon)
        End Function

        ''' <summary>
        ''' Creates className from dllFile: the class of that name in the namespace named like the
        ''' file (e.g. pelnodexSeek.clsSeek) in this library, else the file in the application folder.
        ''' </summary>
        Public Function DllReflection(dllFile As String, className As String) As Object
            Dim fullName As String = Path.GetFileNameWithoutExtension(dllFile) & "." & className
            Dim t As Type = GetType(modCommon).Assembly.GetType(fullName)
            If t Is Nothing Then
                Dim asm = Assembly.LoadFrom(Path.Combine(Application.StartupPath, dllFile))
                t = asm.GetType(fullName)
                If t Is Nothing Then t = asm.GetTypes().First(Function(x) x.Name = className)
            End If
            Return Activator.CreateInstance(t)
        End Function

#End Region

    End Module

End Namespace
