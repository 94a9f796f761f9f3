' Stand-in for the maker's data-access classes over the host tables (DoctorData, JrData,
' FixedFormRepository, clsFixedForm): plain queries through MySql.Data on modCommon.myCon.
Imports System.Drawing
Imports MySql.Data.MySqlClient
Imports pelnodexCalculateStructure.clsCalculateStructure

Namespace pelnodexModCommon

    ''' <summary>One doctor (consulting room) row.</summary>
    Public Class DoctorModel
        Public Property code As String
        Public Property myung As String
        Public Property saup As String
        Public Property kwamok As String
    End Class

    Public Class DoctorData

        ''' <summary>Rows of doctor (columns doctor_code/myung/saup/kwamok as selected) WHERE 1=1 whereSql.</summary>
        Public Shared Function GetList(columns As String, whereSql As String) As List(Of DoctorModel)
            Dim list As New List(Of DoctorModel)
            Dim dt = modCommon.My_SELECT(modCommon.myCon, String.Format("SELECT {0} FROM doctor WHERE 1=1 {1}", columns, whereSql), modCommon.WSREC.DBDir)
            For Each dr As DataRow In dt.Rows
                list.Add(New DoctorModel With {
                    .code = ColText(dr, "doctor_code"), .myung = ColText(dr, "doctor_myung"),
                    .saup = ColText(dr, "doctor_saup"), .kwamok = ColText(dr, "doctor_kwamok")})
            Next
            Return list
        End Function

        ''' <summary>Filter for rows in effect on ymd and not stopped by then; jinchal limits it to one room.</summary>
        Public Shared Function GetWhereSql_InDoctor(ymd As String, jinchal As String) As String
            Dim d As String = MySqlHelper.EscapeString(If(ymd, ""))
            Dim sql As String = String.Format(" AND doctor_ymd <= '{0}' AND (doctor_jungji = '' OR doctor_jungji > '{0}') ", d)
            If Not String.IsNullOrEmpty(jinchal) Then sql &= String.Format(" AND doctor_code = '{0}' ", MySqlHelper.EscapeString(jinchal))
            Return sql
        End Function

        Friend Shared Function ColText(dr As DataRow, name As String) As String
            If Not dr.Table.Columns.Contains(name) Then Return ""
            Return Trim(dr(name) & "")
        End Function

    End Class

    Public Class JrData

        ''' <summary>Reception rows of dbName.table WHERE 1=1 whereSql; none when the monthly table is missing.</summary>
        Public Shared Function GetList(dbName As String, table As String, columns As String, whereSql As String) As List(Of jrRecord)
            Dim list As New List(Of jrRecord)
            If Not modCommon.TableExist(modCommon.myCon, "", dbName, table) Then Return list
            Dim dt = modCommon.My_SELECT(modCommon.myCon, String.Format("SELECT {0} FROM {1} WHERE 1=1 {2}", columns, table, whereSql), dbName)
            For Each dr As DataRow In dt.Rows
                list.Add(New jrRecord With {
                    .Saup = DoctorData.ColText(dr, "jr_saup"), .Chart = DoctorData.ColText(dr, "jr_chart"),
                    .Jinchal = DoctorData.ColText(dr, "jr_jinchal"), .Suname = DoctorData.ColText(dr, "jr_suname"),
                    .Sex = DoctorData.ColText(dr, "jr_sex"), .Yuhyung = DoctorData.ColText(dr, "jr_yuhyung"),
                    .Age = CInt(Val(DoctorData.ColText(dr, "jr_age")))})
            Next
            Return list
        End Function

    End Class

    ''' <summary>The latest written form of one code for a patient.</summary>
    Public Class FixedFormModel
        Public Property Auto As Integer
        Public Property Gubun As String
        Public Property Ymd As String
        Public Property Time As String
        Public Property Score As String
    End Class

    Public Class FixedFormRepository

        ''' <summary>Latest outpatient form (ff_weibgu '2', not cancelled) of each form code written for chart up to ymd.</summary>
        Public Shared Function GetLatestDictbyWe(chart As String, ymd As String) As Dictionary(Of String, FixedFormModel)
            Dim dic As New Dictionary(Of String, FixedFormModel)(StringComparer.OrdinalIgnoreCase)
            Const sql As String = "SELECT ff_auto, ff_gubun, ff_ymd, ff_time, ff_score FROM fixedform " &
                "WHERE ff_chart = @chart AND ff_weibgu = '2' AND ff_ymd <= @ymd AND ff_dc <> '1' ORDER BY ff_ymd DESC, ff_time DESC, ff_auto DESC"
            Dim con = modCommon.myCon
            If con.State <> ConnectionState.Open Then con.Open()
            If Not String.Equals(con.Database, modCommon.WSREC.DBDir, StringComparison.OrdinalIgnoreCase) Then con.ChangeDatabase(modCommon.WSREC.DBDir)
            Using cmd As New MySqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@chart", chart)
                cmd.Parameters.AddWithValue("@ymd", ymd)
                Using r = cmd.ExecuteReader()
                    While r.Read()
                        Dim gubun As String = Trim(r("ff_gubun") & "")
                        If Not dic.ContainsKey(gubun) Then
                            dic.Add(gubun, New FixedFormModel With {
                                .Auto = CInt(r("ff_auto")), .Gubun = gubun, .Ymd = r("ff_ymd") & "",
                                .Time = r("ff_time") & "", .Score = Trim(r("ff_score") & "")})
                        End If
                    End While
                End Using
            End Using
            Return dic
        End Function

    End Class

    Public Class clsFixedForm

        ''' <summary>Cell text and colour of a form's latest record: its score (or date when it has none), blue.</summary>
        Public Shared Function GetVTpByModel(fCode As String, model As FixedFormModel) As Tuple(Of String, Color)
            Dim text As String = If(model.Score <> "", model.Score, Mid(model.Ymd, 5, 2) & "/" & Mid(model.Ymd, 7, 2))
            Return Tuple.Create(text, Color.Blue)
        End Function

    End Class

End Namespace
