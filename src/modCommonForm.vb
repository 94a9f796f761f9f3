' Provides shared lookups and sheet helpers for the fixed assessment forms: patient, doctor, ward,
' form-title and form-code queries against MySQL tables, Cell-holder structures for each form
' layout, record and permission checks, and routines that fill FarPoint sheets. Most lookups build
' SQL text with every quoted value passed through SqlEsc, run it with My_SELECT on the shared
' myCon connection and WSREC.DBDir, and read only the first row, returning an empty string or zero
' when nothing matches. WeListLoad fills a sheet with visit rows and tags column 0 of each row
' with a WeChartStruct. SetFixedFormDataToWe then reads those tags for visible rows that are not
' yet loaded, writes their latest form results, and stores the struct back with isLoaded_FixedForm
' set, so the tags must exist before it runs. uaReadFromRs and DeleteUserType turn permission
' flags into joined "0"/"1" strings so old and new authority can be compared as text.
Imports DevComponents.DotNetBar2
Imports pelnodexModCommon.modCommon
Imports FarPoint.Win.Spread
Imports pelnodexCalculateStructure.clsCalculateStructure
Imports pelnodexVarSetup.clsVarSetup
Imports FarPoint.Win
Imports pelnodexModComSpread.modComSpread
Imports System.Drawing
Imports pelnodexModCommon

''' <summary>
''' Members of a VB module are shared and can be called from anywhere in the project without a
''' qualifier. The lookups below therefore act as global helpers that depend on the shared myCon
''' connection and WSREC settings.
''' </summary>
Module modCommonForm

    ''' <summary>
    ''' Makes a value safe to place inside a single-quoted SQL literal. Nothing becomes an empty
    ''' string, so the literal becomes ''. Any other value goes through MySqlHelper.EscapeString,
    ''' which escapes quotes and backslashes so the value cannot end the literal early. This only
    ''' helps where the result is placed between quotes, and every call in this module does that.
    ''' </summary>
    Private Function SqlEsc(value As String) As String
        If value Is Nothing Then Return ""
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(value)
    End Function

    ''' <summary>
    ''' Reads the patient row for a chart number from wj and returns its name, sex, birthday and age
    ''' through the ByRef arguments. The function result is True when a row was found. If several
    ''' rows match, only the first is used.
    ''' </summary>
    Public Function injukRead(Chart As String, Optional ByRef Suname As String = "", Optional ByRef Sex As String = "", Optional ByRef Age As String = "", Optional ByRef birthday As String = "") As Boolean
        Dim Query As String = " SELECT * from wj "
        Query += " WHERE wj_chart = '" & SqlEsc(Chart) & "' "

        Dim DR As DataTable = My_SELECT(myCon, Query, WSREC.DBDir)

        ' When nothing matches, every output is blanked before returning False. This stops a
        ' caller that reuses its variables from seeing values left over from an earlier patient.
        If DR.Rows.Count = 0 Then
            Suname = ""
            Sex = ""
            Age = ""
            birthday = ""
            DR = Nothing
            Return False
        End If
        ' Appending "" turns a DBNull column into an empty string before Trim, so a null name, sex
        ' or birthday reads as blank instead of throwing.
        Suname = Trim(DR.Rows(0)("wj_suname") & "")
        Sex = Trim(DR.Rows(0)("wj_sex") & "")
        birthday = Trim(DR.Rows(0)("wj_birthday") & "")
        ' AgeCalculate is given today's date as yyyyMMdd and the stored birthday. Only the first
        ' three characters of its text are kept, and Val reads their leading number, so a result
        ' starting with "45 " gives 45. Text that does not start with a digit gives 0. The number
        ' is then stored back into the String argument.
        Age = Val(Strings.Left(AgeCalculate(Format(Date.Now, "yyyyMMdd"), birthday), 3))

        DR = Nothing

        Return True
    End Function
    ''' <summary>
    ''' Returns the name of the doctor with this code who is still active today. A doctor counts as
    ''' active when doctor_jungji is empty or later than today. Returns an empty string when no such
    ''' doctor exists.
    ''' </summary>
    Public Function doctorNameSeeks(ByVal Jinchal As String) As String
        Dim DR As DataTable
        Dim Query As String = ""

        ' Today's date is written as yyyyMMdd because the query compares it to doctor_jungji as
        ' text. Text order matches date order only when the column holds the same eight-digit
        ' form.
        Dim toDay As String = DateTime.Now.ToString("yyyyMMdd")

        ' The empty-string test is inside parentheses so that the OR applies only to the end-date
        ' condition and not to the code match.
        Query = String.Format(" SELECT * from doctor WHERE doctor_code = '{0}' AND (doctor_jungji = '' or doctor_jungji > '{1}') ", SqlEsc(Jinchal), toDay)

        DR = My_SELECT(myCon, Query, WSREC.DBDir)

        If DR.Rows.Count <> 0 Then
            Return Trim(DR.Rows(0)("doctor_name") & "")
        End If

        Return ""
    End Function
    ''' <summary>
    ''' Returns the name from the doctor row with the greatest doctor_ymd that is not after Ymd.
    ''' With rows dated 20200101 and 20230301 and Ymd 20220615, the 20200101 row is chosen. Returns
    ''' an empty string when every row is later than Ymd.
    ''' </summary>
    Public Function doctorNameSeekByYmd(Jinchal As String, Ymd As String) As String
        Dim Query = String.Format(" SELECT * from doctor WHERE doctor_code = '{0}' and doctor_ymd <= '{1}' order by doctor_ymd desc limit 1", SqlEsc(Jinchal), SqlEsc(Ymd))

        Dim DR As DataTable = My_SELECT(myCon, Query, WSREC.DBDir)

        If DR.Rows.Count <> 0 Then
            Return Trim(DR.Rows(0)("doctor_name") & "")
        End If

        Return ""

    End Function

    ''' <summary>
    ''' Collects the wards of a station from bsbase rows whose bsb_index is '2'. They come back
    ''' sorted and joined as quoted, comma-separated text, so wards 301 and 302 give '301', '302',
    ''' which fits directly inside an SQL IN list. Returns an empty string when the station has no
    ''' wards.
    ''' </summary>
    Public Function stationSeek(Station As String) As String
        Dim DR As New DataTable
        Dim Query As String
        Dim sWard As String = ""

        Query = ""
        Query += vbLf & "SELECT bsb_ward FROM bsbase "
        Query += vbLf & "WHERE bsb_index = '2' "
        Query += vbLf & "  AND bsb_station = '" & SqlEsc(Station) & "' "
        Query += vbLf & "ORDER BY bsb_ward ASC "

        DR = My_SELECT(myCon, Query, WSREC.DBDir)

        If DR.Rows.Count > 0 Then
            sWard = ""
            For ix As Integer = 0 To DR.Rows.Count - 1
                ' The first ward starts the list without a leading comma and every later ward is
                ' appended after ", ". This avoids a trailing separator that would break an IN
                ' clause.
                If Trim(sWard) = "" Then
                    sWard = "'" & Trim(DR.Rows(ix)("bsb_ward") & "") & "'"
                Else
                    sWard = sWard & ", '" & Trim(DR.Rows(ix)("bsb_ward") & "") & "'"
                End If
            Next ix
        Else
            DR = Nothing
            Return ""
        End If

        DR = Nothing
        Return sWard

    End Function
    ''' <summary>
    ''' Returns the trimmed wj_etc17 value for the chart, or an empty string when the chart has no
    ''' wj row or the column is null.
    ''' </summary>
    Public Function wjetc17Check(chart As String) As String

        Dim Query As String = String.Format(" SELECT wj_etc17 FROM wj WHERE wj_chart = '{0}'", SqlEsc(chart))

        Dim DR As DataTable = My_SELECT(myCon, Query, WSREC.DBDir)

        If DR.Rows.Count <> 0 Then
            Return Trim(DR.Rows(0)("wj_etc17") & "")
        End If
        Return ""
    End Function

    ''' <summary>
    ''' Per-row data for the visit sheet, stored in the Tag of column 0 of each row. It is a value
    ''' type, so code that changes a copy must assign it back to the Tag, as SetFixedFormDataToWe
    ''' does, or the change is lost.
    ''' </summary>
    Structure WeChartStruct
        Public Chart As String
        Public Sex As String
        ''' <summary>
        ''' Age is an Integer here, so the record's age is converted when the constructor copies it.
        ''' </summary>
        Public Age As Integer
        Public jinchal As String
        Public SuName As String
        Public Saup As String
        Public Yuhyung As String
        ''' <summary>
        ''' Filled by GetDisplayChartStructList with the sheet row the struct was read from. The
        ''' constructor never sets it, so it stays 0 until then.
        ''' </summary>
        Public row As Integer
        ''' <summary>
        ''' Starts as False and is set to True once SetFixedFormDataToWe has written form results
        ''' for the row. This flag stops the same row from being queried again.
        ''' </summary>
        Public isLoaded_FixedForm As Boolean
        ''' <summary>
        ''' Copies the visit fields from the list entry at index. An index outside the list throws.
        ''' The row and isLoaded_FixedForm fields keep their default values.
        ''' </summary>
        Public Sub New(jrList As List(Of jrRecord), index As Integer)
            Chart = jrList(index).Chart
            Sex = jrList(index).Sex
            Age = jrList(index).Age
            jinchal = jrList(index).Jinchal
            SuName = jrList(index).Suname
            Saup = jrList(index).Saup
            Yuhyung = jrList(index).Yuhyung
        End Sub
    End Structure

    ''' <summary>
    ''' Returns the display title for a form code, chosen by its first letter. B and C titles come
    ''' from baselist settings with a fixed Korean fallback, A1, A2 and D through G have fixed
    ''' titles, and any other code is looked up by mff_code in makefixform.
    ''' </summary>
    Public Function FormNameSearch(ByVal Code As String) As String
        Dim Query As String
        Dim DR As DataTable
        Dim TabName As String = ""
        Dim result As String


        ' The B and C settings are read before the Select Case. TabName is only used by the B and
        ' C branches below, so for every other code it stays empty.
        If Strings.Left(Code, 1) = "B" Then
            Query = "  SELECT bl_etc1, bl_etc2 FROM baselist where bl_gubun = 'CF' AND bl_code = 'B1' and bl_myung = 'B1Choice' "
            DR = My_SELECT(myCon, Query, WSREC.DBDir)
            If DR.Rows.Count <> 0 Then
                ' A B setting whose bl_etc2 is blank falls back to the default title in the same
                ' way as a missing setting row.
                If Trim(DR.Rows(0)("bl_etc2") & "") <> "" Then
                    TabName = DR.Rows(0)("bl_etc2")
                Else
                    TabName = "욕창위험도 평가도구"
                End If
            Else
                TabName = "욕창위험도 평가도구"
            End If
        ElseIf Strings.Left(Code, 1) = "C" Then
            Query = " SELECT bl_myung, bl_etc1 FROM baselist where bl_gubun = 'CF' and bl_code = 'C1_2' "
            DR = My_SELECT(myCon, Query, WSREC.DBDir)
            If DR.Rows.Count <> 0 Then
                ' For C codes the title comes from bl_myung of the first matching settings row.
                TabName = DR.Rows(0)("bl_myung")
            Else
                TabName = "통증정도평가도구"
            End If
        End If

        Select Case Strings.Left(Code, 1)
            Case "A"
                ' For A codes the first two characters pick between the two fixed titles.
                If Strings.Left(Code, 2) = "A1" Then
                    result = "낙상위험도 평가도구"
                ElseIf Strings.Left(Code, 2) = "A2" Then
                    result = "낙상사고 발생보고서"
                End If
            Case "B"
                result = TabName
            Case "C"
                result = TabName
            Case "D"
                result = "MMSE"
            Case "E"
                result = "GDS"
            Case "F"
                result = "CDR"
            Case "G"
                result = "중증도 판정도구"
            Case Else
                ' The numeric cast of mid(mff_code, 2) orders codes by the number after their
                ' first character, so X9 sorts before X10, which plain text order would reverse.
                ' With the equality filter and GROUP BY there is at most one group here, so the
                ' row read is that code's name.
                Query = String.Format(" SELECT mff_name FROM makefixform 
                 WHERE  mff_code = '{0}' 
                 GROUP BY mff_code order by cast(mid(mff_code, 2) as signed)  ", SqlEsc(Code))
                DR = My_SELECT(myCon, Query, WSREC.DBDir)
                If DR.Rows.Count <> 0 Then
                    result = DR.Rows(0)("mff_name")
                Else
                    result = ""
                End If
        End Select

        Return result
    End Function

    ''' <summary>
    ''' Reverse lookup from a form name to its makefixform code. Returns an empty string when the
    ''' name is unknown.
    ''' </summary>
    Public Function AddFormCodeSearch(ByVal Name As String) As String
        Dim Query As String
        Dim DR As DataTable

        ' If several codes share the same name, the numeric ordering returns the one with the
        ' smallest number, so of U2 and U10 the result is U2.
        Query = String.Format(" SELECT mff_code FROM makefixform 
                 WHERE  mff_name = '{0}' 
                 GROUP BY mff_code order by cast(mid(mff_code, 2) as signed)  ", SqlEsc(Name))

        DR = My_SELECT(myCon, Query, WSREC.DBDir)

        If DR.Rows.Count <> 0 Then
            Return DR.Rows(0)("mff_code")
        Else
            Return ""
        End If
    End Function
    ''' <summary>
    ''' Same lookup as the final branch of FormNameSearch, but without the built-in titles for A to
    ''' G, so it only finds forms defined in makefixform.
    ''' </summary>
    Public Function AddFormNameSearch(code As String) As String
        Dim Query As String
        Dim DR As DataTable

        Query = String.Format(" SELECT mff_name FROM makefixform 
                 WHERE  mff_code = '{0}' 
                 GROUP BY mff_code order by cast(mid(mff_code, 2) as signed)  ", SqlEsc(code))

        DR = My_SELECT(myCon, Query, WSREC.DBDir)

        If DR.Rows.Count <> 0 Then
            Return DR.Rows(0)("mff_name")
        Else
            Return ""
        End If
    End Function
    ''' <summary>
    ''' Checks that a code exists in makefixform and returns the code itself, or an empty string
    ''' when it does not exist.
    ''' </summary>
    Public Function AddFormCodeAllSearch(code As String) As String
        Dim Query As String
        Query = String.Format(" SELECT mff_code FROM makefixform 
                 WHERE  mff_code = '{0}' 
                 GROUP BY mff_code ", SqlEsc(code))

        Dim DR As DataTable = My_SELECT(myCon, Query, WSREC.DBDir)

        If DR.Rows.Count <> 0 Then
            Return DR.Rows(0)("mff_code")
        Else
            Return ""
        End If
    End Function

    Structure MffModel
        Dim Code As String
        Dim TypeCode As String
        Dim TypeSebucode As String
        Dim Num As Integer
        Dim FormName As String
        Dim BigCode As String
        Dim BigName As String
        Dim MidCode As String
        Dim MidName As String
        Dim SmlCode As String
        Dim SmlName As String
        Dim Gubun As String
        Dim User As String
        Dim Madedate As String
        Dim CellSu As String
        Dim CellType As String
        Dim Period As String
        Dim ComboList As String
        Dim BackColor As String
        Dim FontColor As String
        Dim ChkExcept As String
        Dim CellHeight As String
        Dim TimeChoice As String
    End Structure
#Region "A"
#Region "A1_1"

    ''' <summary>
    ''' Holds FarPoint Cell references for the fields numbered A1_1_1 to A1_1_21. Each field is
    ''' Nothing until it is assigned, and setting a bound Cell's Value writes straight into the
    ''' sheet.
    ''' </summary>
    Structure NSdanger01
        Public A1_1_1 As Cell
        Public A1_1_2 As Cell
        Public A1_1_3 As Cell
        Public A1_1_4 As Cell
        Public A1_1_5 As Cell
        Public A1_1_6 As Cell
        Public A1_1_7 As Cell
        Public A1_1_8 As Cell
        Public A1_1_9 As Cell
        Public A1_1_10 As Cell
        Public A1_1_11 As Cell
        Public A1_1_12 As Cell
        Public A1_1_13 As Cell
        Public A1_1_14 As Cell
        Public A1_1_15 As Cell
        Public A1_1_16 As Cell
        Public A1_1_17 As Cell
        Public A1_1_18 As Cell
        Public A1_1_19 As Cell
        Public A1_1_20 As Cell
        Public A1_1_21 As Cell
    End Structure

#End Region

#Region "A1_2"

    ''' <summary>
    ''' Holds Cell references for the A1_2 numbered fields plus one writer field. All fields stay
    ''' Nothing until assigned, so reading one first throws.
    ''' </summary>
    Structure NSdanger02
        Public A1_2_1 As Cell
        Public A1_2_2 As Cell
        Public A1_2_3 As Cell
        Public A1_2_4 As Cell
        Public A1_2_5 As Cell
        Public A1_2_6 As Cell
        Public A1_2_7 As Cell
        Public A1_2_8 As Cell
        Public A1_2_9 As Cell
        Public A1_2_10 As Cell
        Public A1_2_11 As Cell
        Public A1_2_12 As Cell
        Public A1_2_13 As Cell
        Public A1_2_14 As Cell
        Public A1_2_15 As Cell
        Public A1_2_16 As Cell
        Public A1_2_17 As Cell
        Public A1_2_18 As Cell
        Public A1_2_19 As Cell
        Public A1_2_20 As Cell
        Public A1_2_21 As Cell
        Public A1_2_22 As Cell
        Public A1_2_23 As Cell
        Public A1_2_24 As Cell
        Public A1_2_25 As Cell
        Public A1_2_26 As Cell
        Public A1_2_27 As Cell
        Public A1_2_28 As Cell
        Public A1_2_29 As Cell
        Public A1_2_30 As Cell
        Public A1_2_31 As Cell
        Public A1_2_32 As Cell
        Public A1_2_33 As Cell
        Public A1_2_34 As Cell
        Public A1_2_35 As Cell
        Public A1_2_36 As Cell
        Public A1_2_37 As Cell
        Public A1_2_38 As Cell
        Public A1_2_39 As Cell
        Public A1_2_40 As Cell
        Public A1_2_41 As Cell
        Public A1_2_42 As Cell
        Public A1_2_43 As Cell
        Public A1_2_44 As Cell
        Public A1_2_45 As Cell
        Public A1_2_46 As Cell
        Public A1_2_47 As Cell
        Public A1_2_48 As Cell
        Public A1_2_49 As Cell
        Public A1_2_작성자 As Cell
    End Structure

#End Region

#End Region

#Region "C1"
    ''' <summary>
    ''' Holds Cell references for a B1 layout. Each scoring group has base items and three further
    ''' numbered sets, alongside evaluator, total-score, date and sign cells with three Kwa-prefixed
    ''' variants each, then the B1_1 item cells.
    ''' </summary>
    Structure YokchangCell
        Public Kidong1 As Cell
        Public Kidong2 As Cell
        Public Kidong3 As Cell
        Public Kidong4 As Cell
        Public kidong11 As Cell
        Public Kidong12 As Cell
        Public Kidong13 As Cell
        Public Kidong14 As Cell
        Public Kidong21 As Cell
        Public Kidong22 As Cell
        Public Kidong23 As Cell
        Public Kidong24 As Cell
        Public Kidong31 As Cell
        Public Kidong32 As Cell
        Public Kidong33 As Cell
        Public Kidong34 As Cell

        Public Youngyang1 As Cell
        Public Youngyang2 As Cell
        Public Youngyang3 As Cell
        Public Youngyang4 As Cell
        Public Youngyang11 As Cell
        Public Youngyang12 As Cell
        Public Youngyang13 As Cell
        Public Youngyang14 As Cell
        Public Youngyang21 As Cell
        Public Youngyang22 As Cell
        Public Youngyang23 As Cell
        Public Youngyang24 As Cell
        Public Youngyang31 As Cell
        Public Youngyang32 As Cell
        Public Youngyang33 As Cell
        Public Youngyang34 As Cell

        Public Machal1 As Cell
        Public Machal2 As Cell
        Public Machal3 As Cell
        Public Machal11 As Cell
        Public Machal12 As Cell
        Public Machal13 As Cell
        Public Machal21 As Cell
        Public Machal22 As Cell
        Public Machal23 As Cell
        Public Machal31 As Cell
        Public Machal32 As Cell
        Public Machal33 As Cell

        Public Gamgak1 As Cell
        Public Gamgak2 As Cell
        Public Gamgak3 As Cell
        Public Gamgak4 As Cell
        Public Gamgak11 As Cell
        Public Gamgak12 As Cell
        Public Gamgak13 As Cell
        Public Gamgak14 As Cell
        Public Gamgak21 As Cell
        Public Gamgak22 As Cell
        Public Gamgak23 As Cell
        Public Gamgak24 As Cell
        Public Gamgak31 As Cell
        Public Gamgak32 As Cell
        Public Gamgak33 As Cell
        Public Gamgak34 As Cell

        Public Seubki1 As Cell
        Public Seubki2 As Cell
        Public Seubki3 As Cell
        Public Seubki4 As Cell
        Public Seubki11 As Cell
        Public Seubki12 As Cell
        Public Seubki13 As Cell
        Public Seubki14 As Cell
        Public Seubki21 As Cell
        Public Seubki22 As Cell
        Public Seubki23 As Cell
        Public Seubki24 As Cell
        Public Seubki31 As Cell
        Public Seubki32 As Cell
        Public Seubki33 As Cell
        Public Seubki34 As Cell

        Public Hwaldong1 As Cell
        Public Hwaldong2 As Cell
        Public Hwaldong3 As Cell
        Public Hwaldong4 As Cell
        Public Hwaldong11 As Cell
        Public Hwaldong12 As Cell
        Public Hwaldong13 As Cell
        Public Hwaldong14 As Cell
        Public Hwaldong21 As Cell
        Public Hwaldong22 As Cell
        Public Hwaldong23 As Cell
        Public Hwaldong24 As Cell
        Public Hwaldong31 As Cell
        Public Hwaldong32 As Cell
        Public Hwaldong33 As Cell
        Public Hwaldong34 As Cell

        Public Valuer As Cell
        Public Kwavaluer1 As Cell
        Public Kwavaluer2 As Cell
        Public Kwavaluer3 As Cell
        Public TotalScore As Cell
        Public KwaTotalscore1 As Cell
        Public KwaTotalscore2 As Cell
        Public KwaTotalscore3 As Cell
        Public KwaYmd1 As Cell
        Public KwaYmd2 As Cell
        Public KwaYmd3 As Cell
        Public Sign As Cell
        Public KwaSign1 As Cell
        Public KwaSign2 As Cell
        Public KwaSign3 As Cell

        Public B1_1_T1 As Cell
        Public B1_1_T2 As Cell
        Public B1_1_T3 As Cell
        Public B1_1_T4 As Cell
        Public B1_1_T5 As Cell
        Public B1_1_T6 As Cell
        Public B1_1_1 As Cell
        Public B1_1_2 As Cell
        Public B1_1_3 As Cell
        Public B1_1_4 As Cell
        Public B1_1_5 As Cell
        Public B1_1_6 As Cell
        Public B1_1_7 As Cell
        Public B1_1_8 As Cell
        Public B1_1_9 As Cell
        Public B1_1_10 As Cell
        Public B1_1_11 As Cell
        Public B1_1_12 As Cell
        Public B1_1_13 As Cell
        Public B1_1_14 As Cell
        Public B1_1_15 As Cell

        Public B1_1_16 As Cell
        Public B1_1_17 As Cell
        Public B1_1_18 As Cell
        Public B1_1_19 As Cell
        Public B1_1_20 As Cell
        Public B1_1_21 As Cell
        Public B1_1_22 As Cell
        Public B1_1_23 As Cell
        Public B1_1_24 As Cell
        Public B1_1_25 As Cell
        Public B1_1_26 As Cell
        Public B1_1_27 As Cell
        Public B1_1_28 As Cell
        Public B1_1_29 As Cell
        Public B1_1_30 As Cell
        Public B1_1_31 As Cell
        Public B1_1_32 As Cell
        Public B1_1_33 As Cell
        Public B1_1_34 As Cell
        Public B1_1_35 As Cell
        Public B1_1_36 As Cell
        Public B1_1_37 As Cell
        Public B1_1_38 As Cell
        Public B1_1_39 As Cell
        Public B1_1_40 As Cell
        Public B1_1_41 As Cell
        Public B1_1_42 As Cell
        Public B1_1_43 As Cell
        Public B1_1_44 As Cell
        Public B1_1_45 As Cell
        Public B1_1_46 As Cell
        Public B1_1_47 As Cell
    End Structure

    ''' <summary>
    ''' A smaller version of YokchangCell for the B2 layout. Each scoring group has only its base
    ''' items, followed by the same evaluator, total, date and sign cells and the B2_1 item cells.
    ''' </summary>
    Structure YokchangCell02

        Public Kidong1 As Cell
        Public Kidong2 As Cell
        Public Kidong3 As Cell
        Public Kidong4 As Cell
        Public Youngyang1 As Cell
        Public Youngyang2 As Cell
        Public Youngyang3 As Cell
        Public Youngyang4 As Cell

        Public Machal1 As Cell
        Public Machal2 As Cell
        Public Machal3 As Cell

        Public Gamgak1 As Cell
        Public Gamgak2 As Cell
        Public Gamgak3 As Cell
        Public Gamgak4 As Cell

        Public Seubki1 As Cell
        Public Seubki2 As Cell
        Public Seubki3 As Cell
        Public Seubki4 As Cell

        Public Hwaldong1 As Cell
        Public Hwaldong2 As Cell
        Public Hwaldong3 As Cell
        Public Hwaldong4 As Cell

        Public Valuer As Cell
        Public Kwavaluer1 As Cell
        Public Kwavaluer2 As Cell
        Public Kwavaluer3 As Cell
        Public TotalScore As Cell
        Public KwaTotalscore1 As Cell
        Public KwaTotalscore2 As Cell
        Public KwaTotalscore3 As Cell
        Public KwaYmd1 As Cell
        Public KwaYmd2 As Cell
        Public KwaYmd3 As Cell
        Public Sign As Cell
        Public KwaSign1 As Cell
        Public KwaSign2 As Cell
        Public KwaSign3 As Cell

        Public B2_1_T1 As Cell
        Public B2_1_T2 As Cell
        Public B2_1_T3 As Cell
        Public B2_1_T4 As Cell
        Public B2_1_T5 As Cell
        Public B2_1_T6 As Cell
        Public B2_1_1 As Cell
        Public B2_1_2 As Cell
        Public B2_1_3 As Cell
        Public B2_1_4 As Cell
        Public B2_1_5 As Cell
        Public B2_1_6 As Cell
        Public B2_1_7 As Cell
        Public B2_1_8 As Cell
        Public B2_1_9 As Cell
        Public B2_1_10 As Cell
        Public B2_1_11 As Cell
        Public B2_1_12 As Cell
        Public B2_1_13 As Cell
        Public B2_1_14 As Cell
        Public B2_1_15 As Cell

        Public B2_1_16 As Cell
        Public B2_1_17 As Cell
        Public B2_1_18 As Cell
        Public B2_1_19 As Cell
        Public B2_1_20 As Cell
        Public B2_1_21 As Cell
        Public B2_1_22 As Cell
        Public B2_1_23 As Cell
        Public B2_1_24 As Cell
        Public B2_1_25 As Cell
        Public B2_1_26 As Cell
        Public B2_1_27 As Cell
        Public B2_1_28 As Cell
        Public B2_1_29 As Cell
        Public B2_1_30 As Cell
        Public B2_1_31 As Cell
        Public B2_1_32 As Cell
        Public B2_1_33 As Cell
        Public B2_1_34 As Cell
        Public B2_1_35 As Cell
        Public B2_1_36 As Cell
        Public B2_1_37 As Cell
        Public B2_1_38 As Cell
        Public B2_1_39 As Cell
        Public B2_1_40 As Cell
        Public B2_1_41 As Cell
        Public B2_1_42 As Cell
        Public B2_1_43 As Cell
        Public B2_1_44 As Cell
        Public B2_1_45 As Cell
        Public B2_1_46 As Cell
        Public B2_1_47 As Cell
        Public B2_1_48 As Cell
        Public B2_1_49 As Cell
        Public B2_1_50 As Cell
        Public B2_1_51 As Cell
        Public B2_1_52 As Cell
        Public B2_1_53 As Cell
        Public B2_1_54 As Cell
        Public B2_1_55 As Cell
        Public B2_1_56 As Cell
        Public B2_1_57 As Cell
        Public B2_1_58 As Cell
        Public B2_1_59 As Cell
        Public B2_1_60 As Cell
        Public B2_1_61 As Cell
        Public B2_1_62 As Cell
        Public B2_1_63 As Cell
        Public B2_1_64 As Cell
        Public B2_1_65 As Cell
        Public B2_1_66 As Cell
        Public B2_1_67 As Cell

    End Structure
#End Region

#Region "D1"

    ''' <summary>
    ''' Holds Cell references for the E1 items and GDS cells, with a set of seven cells for each of
    ''' the three Kwa prefixes, plus the shared evaluator, total, date and sign cells.
    ''' </summary>
    Structure GDSCell
        Public E1_1 As Cell
        Public E1_2 As Cell
        Public E1_3 As Cell
        Public E1_4 As Cell
        Public E1_5 As Cell
        Public E1_6 As Cell
        Public E1_7 As Cell
        Public E1_8 As Cell
        Public E1_9 As Cell
        Public E1_10 As Cell
        Public E1_11 As Cell
        Public E1_12 As Cell
        Public E1_13 As Cell
        Public E1_14 As Cell
        Public GDS1 As Cell
        Public GDS2 As Cell
        Public GDS3 As Cell
        Public GDS4 As Cell
        Public GDS5 As Cell
        Public GDS6 As Cell
        Public GDS7 As Cell
        Public Kwa1GDS1 As Cell
        Public Kwa1GDS2 As Cell
        Public Kwa1GDS3 As Cell
        Public Kwa1GDS4 As Cell
        Public Kwa1GDS5 As Cell
        Public Kwa1GDS6 As Cell
        Public Kwa1GDS7 As Cell
        Public Kwa2GDS1 As Cell
        Public Kwa2GDS2 As Cell
        Public Kwa2GDS3 As Cell
        Public Kwa2GDS4 As Cell
        Public Kwa2GDS5 As Cell
        Public Kwa2GDS6 As Cell
        Public Kwa2GDS7 As Cell
        Public Kwa3GDS1 As Cell
        Public Kwa3GDS2 As Cell
        Public Kwa3GDS3 As Cell
        Public Kwa3GDS4 As Cell
        Public Kwa3GDS5 As Cell
        Public Kwa3GDS6 As Cell
        Public Kwa3GDS7 As Cell
        Public Valuer As Cell
        Public Kwavaluer1 As Cell
        Public Kwavaluer2 As Cell
        Public Kwavaluer3 As Cell
        Public TotalScore As Cell
        Public KwaTotalscore1 As Cell
        Public KwaTotalscore2 As Cell
        Public KwaTotalscore3 As Cell
        Public KwaYmd1 As Cell
        Public KwaYmd2 As Cell
        Public KwaYmd3 As Cell
        Public Sign As Cell
        Public KwaSign1 As Cell
        Public KwaSign2 As Cell
        Public KwaSign3 As Cell
    End Structure

    ''' <summary>
    ''' Holds Cell references for the E1_1 to E1_54 fields only, with no score or sign cells.
    ''' </summary>
    Structure GDSCellchg
        Public E1_1 As Cell
        Public E1_2 As Cell
        Public E1_3 As Cell
        Public E1_4 As Cell
        Public E1_5 As Cell
        Public E1_6 As Cell
        Public E1_7 As Cell
        Public E1_8 As Cell
        Public E1_9 As Cell
        Public E1_10 As Cell
        Public E1_11 As Cell
        Public E1_12 As Cell
        Public E1_13 As Cell
        Public E1_14 As Cell
        Public E1_15 As Cell
        Public E1_16 As Cell
        Public E1_17 As Cell
        Public E1_18 As Cell
        Public E1_19 As Cell
        Public E1_20 As Cell
        Public E1_21 As Cell
        Public E1_22 As Cell
        Public E1_23 As Cell
        Public E1_24 As Cell
        Public E1_25 As Cell
        Public E1_26 As Cell
        Public E1_27 As Cell
        Public E1_28 As Cell
        Public E1_29 As Cell
        Public E1_30 As Cell
        Public E1_31 As Cell
        Public E1_32 As Cell
        Public E1_33 As Cell
        Public E1_34 As Cell
        Public E1_35 As Cell
        Public E1_36 As Cell
        Public E1_37 As Cell
        Public E1_38 As Cell
        Public E1_39 As Cell
        Public E1_40 As Cell
        Public E1_41 As Cell
        Public E1_42 As Cell
        Public E1_43 As Cell
        Public E1_44 As Cell
        Public E1_45 As Cell
        Public E1_46 As Cell
        Public E1_47 As Cell
        Public E1_48 As Cell
        Public E1_49 As Cell
        Public E1_50 As Cell
        Public E1_51 As Cell
        Public E1_52 As Cell
        Public E1_53 As Cell
        Public E1_54 As Cell

    End Structure

    ''' <summary>
    ''' Holds Cell references for the D1 layout. Most answer cells come in 0 and 1 pairs, with
    ''' Kwa-prefixed copies numbered 1 to 3, followed by the evaluator, total, date, sign and doctor
    ''' cells.
    ''' </summary>
    Structure MMSEKCell
        Public D1_0 As Cell
        Public D1_1 As Cell
        Public D1_2 As Cell
        Public D1_3 As Cell
        Public D1_4 As Cell
        Public D1_5 As Cell
        Public D1_6 As Cell
        Public D1_7 As Cell
        Public D1_8 As Cell
        Public D1_9 As Cell
        Public D1_10 As Cell
        Public D1_11 As Cell
        Public D1_12 As Cell
        Public D1_13 As Cell
        Public D1_14 As Cell
        Public D1_15 As Cell
        Public D1_16 As Cell
        Public D1_17 As Cell
        Public D1_18 As Cell
        Public D1_19 As Cell
        Public D1_20 As Cell
        Public D1_21 As Cell
        Public D1_22 As Cell
        Public D1_23 As Cell
        Public D1_24 As Cell
        Public D1_25 As Cell
        Public D1_26 As Cell
        Public D1_27 As Cell
        Public D1_28 As Cell
        Public D1_29 As Cell
        Public D1_30 As Cell
        Public D1_31 As Cell
        Public D1_32 As Cell
        Public D1_33 As Cell
        Public D1_34 As Cell
        Public D1_35 As Cell
        Public D1_36 As Cell
        Public D1_37 As Cell
        Public D1_38 As Cell
        Public D1_39 As Cell
        Public D1_40 As Cell
        Public D1_41 As Cell
        Public D1_42 As Cell
        Public SiganYY0 As Cell
        Public SiganYY1 As Cell
        Public SiganMM0 As Cell
        Public SiganMM1 As Cell
        Public SiganDD0 As Cell
        Public SiganDD1 As Cell
        Public SiganDay0 As Cell
        Public SiganDay1 As Cell
        Public SiganWeather0 As Cell
        Public SiganWeather1 As Cell
        Public KwaSiganYY1 As Cell
        Public KwaSiganMM1 As Cell
        Public KwaSiganDD1 As Cell
        Public KwaSiganDay1 As Cell
        Public KwaSiganWeather1 As Cell
        Public KwaSiganYY2 As Cell
        Public KwaSiganMM2 As Cell
        Public KwaSiganDD2 As Cell
        Public KwaSiganDay2 As Cell
        Public KwaSiganWeather2 As Cell
        Public KwaSiganYY3 As Cell
        Public KwaSiganMM3 As Cell
        Public KwaSiganDD3 As Cell
        Public KwaSiganDay3 As Cell
        Public KwaSiganWeather3 As Cell
        Public JusoSi0 As Cell
        Public JusoSi1 As Cell
        Public JusoKu0 As Cell
        Public JusoKu1 As Cell
        Public JusoDong0 As Cell
        Public JusoDong1 As Cell
        Public JusoHo0 As Cell
        Public JusoHo1 As Cell
        Public JusoByungwon0 As Cell
        Public JusoByungwon1 As Cell
        Public KwaJusoSi1 As Cell
        Public KwaJusoKu1 As Cell
        Public KwaJusoDong1 As Cell
        Public KwaJusoHo1 As Cell
        Public KwaJusoByungwon1 As Cell
        Public KwaJusoSi2 As Cell
        Public KwaJusoKu2 As Cell
        Public KwaJusoDong2 As Cell
        Public KwaJusoHo2 As Cell
        Public KwaJusoByungwon2 As Cell
        Public KwaJusoSi3 As Cell
        Public KwaJusoKu3 As Cell
        Public KwaJusoDong3 As Cell
        Public KwaJusoHo3 As Cell
        Public KwaJusoByungwon3 As Cell
        Public Namu0 As Cell
        Public Namu1 As Cell
        Public Car0 As Cell
        Public Car1 As Cell
        Public Hat0 As Cell
        Public Hat1 As Cell
        Public KwaNamu1 As Cell
        Public KwaNamu2 As Cell
        Public KwaNamu3 As Cell
        Public KwaCar1 As Cell
        Public KwaCar2 As Cell
        Public KwaCar3 As Cell
        Public KwaHat1 As Cell
        Public KwaHat2 As Cell
        Public KwaHat3 As Cell
        Public Cal930 As Cell
        Public Cal931 As Cell
        Public Cal860 As Cell
        Public Cal861 As Cell
        Public Cal790 As Cell
        Public Cal791 As Cell
        Public Cal720 As Cell
        Public Cal721 As Cell
        Public Cal650 As Cell
        Public Cal651 As Cell
        Public KwaCal931 As Cell
        Public KwaCal861 As Cell
        Public KwaCal791 As Cell
        Public KwaCal721 As Cell
        Public KwaCal651 As Cell
        Public KwaCal932 As Cell
        Public KwaCal862 As Cell
        Public KwaCal792 As Cell
        Public KwaCal722 As Cell
        Public KwaCal652 As Cell
        Public KwaCal933 As Cell
        Public KwaCal863 As Cell
        Public KwaCal793 As Cell
        Public KwaCal723 As Cell
        Public KwaCal653 As Cell
        Public Airport0 As Cell
        Public Airport1 As Cell
        Public Pencil0 As Cell
        Public Pencil1 As Cell
        Public Sonamu0 As Cell
        Public Sonamu1 As Cell
        Public KwaAirport1 As Cell
        Public KwaAirport2 As Cell
        Public KwaAirport3 As Cell
        Public KwaPencil1 As Cell
        Public KwaPencil2 As Cell
        Public KwaPencil3 As Cell
        Public KwaSonamu1 As Cell
        Public KwaSonamu2 As Cell
        Public KwaSonamu3 As Cell
        Public Yunpil0 As Cell
        Public Yunpil1 As Cell
        Public Key0 As Cell
        Public Key1 As Cell
        Public RHand0 As Cell
        Public RHand1 As Cell
        Public Ban0 As Cell
        Public Ban1 As Cell
        Public Knee0 As Cell
        Public Knee1 As Cell
        Public Ganjang0 As Cell
        Public Ganjang1 As Cell
        Public Ogakhyung0 As Cell
        Public Ogakhyung1 As Cell
        Public Clothes0 As Cell
        Public Clothes1 As Cell
        Public Return0 As Cell
        Public Return1 As Cell
        Public KwaYunpil1 As Cell
        Public KwaYunpil2 As Cell
        Public KwaYunpil3 As Cell
        Public KwaKey1 As Cell
        Public KwaKey2 As Cell
        Public KwaKey3 As Cell
        Public KwaRhand1 As Cell
        Public KwaRhand2 As Cell
        Public KwaRhand3 As Cell
        Public KwaBan1 As Cell
        Public KwaBan2 As Cell
        Public KwaBan3 As Cell
        Public KwaKnee1 As Cell
        Public KwaKnee2 As Cell
        Public KwaKnee3 As Cell
        Public KwaGanjang1 As Cell
        Public KwaGanjang2 As Cell
        Public KwaGanjang3 As Cell
        Public KwaOgakhyung1 As Cell
        Public KwaOgakhyung2 As Cell
        Public KwaOgakhyung3 As Cell
        Public KwaClothes1 As Cell
        Public KwaClothes2 As Cell
        Public KwaClothes3 As Cell
        Public KwaReturn1 As Cell
        Public KwaReturn2 As Cell
        Public KwaReturn3 As Cell
        Public Valuer As Cell
        Public Kwavaluer1 As Cell
        Public Kwavaluer2 As Cell
        Public Kwavaluer3 As Cell
        Public TotalScore As Cell
        Public KwaTotalscore1 As Cell
        Public KwaTotalscore2 As Cell
        Public KwaTotalscore3 As Cell
        Public KwaYmd1 As Cell
        Public KwaYmd2 As Cell
        Public KwaYmd3 As Cell
        Public Sign As Cell
        Public KwaSign1 As Cell
        Public KwaSign2 As Cell
        Public KwaSign3 As Cell
        Public Doctor As Cell
        Public KwaDoctor1 As Cell
        Public KwaDoctor2 As Cell
        Public KwaDoctor3 As Cell
        Public DoctorSign As Cell
        Public kwaDsign1 As Cell
        Public kwaDsign2 As Cell
        Public kwaDsign3 As Cell

    End Structure

    ''' <summary>
    ''' Holds Cell references for the D1_0 to D1_42 fields only, the same numbered range that
    ''' MMSEKCell starts with.
    ''' </summary>
    Structure MMSEKCellChg

        Public D1_0 As Cell
        Public D1_1 As Cell
        Public D1_2 As Cell
        Public D1_3 As Cell
        Public D1_4 As Cell
        Public D1_5 As Cell
        Public D1_6 As Cell
        Public D1_7 As Cell
        Public D1_8 As Cell
        Public D1_9 As Cell
        Public D1_10 As Cell
        Public D1_11 As Cell
        Public D1_12 As Cell
        Public D1_13 As Cell
        Public D1_14 As Cell
        Public D1_15 As Cell
        Public D1_16 As Cell
        Public D1_17 As Cell
        Public D1_18 As Cell
        Public D1_19 As Cell
        Public D1_20 As Cell
        Public D1_21 As Cell
        Public D1_22 As Cell
        Public D1_23 As Cell
        Public D1_24 As Cell
        Public D1_25 As Cell
        Public D1_26 As Cell
        Public D1_27 As Cell
        Public D1_28 As Cell
        Public D1_29 As Cell
        Public D1_30 As Cell
        Public D1_31 As Cell
        Public D1_32 As Cell
        Public D1_33 As Cell
        Public D1_34 As Cell
        Public D1_35 As Cell
        Public D1_36 As Cell
        Public D1_37 As Cell
        Public D1_38 As Cell
        Public D1_39 As Cell
        Public D1_40 As Cell
        Public D1_41 As Cell
        Public D1_42 As Cell
    End Structure

#End Region

#Region "D2"

    ''' <summary>
    ''' Holds Cell references for the D2 layout. Each item has a Reaction cell and 0/1 answer cells,
    ''' the kwa-prefixed copies are numbered 1 to 3, and the evaluator, total, date, sign and doctor
    ''' cells close the structure.
    ''' </summary>
    Structure MMSE2Cell
        Public D2_0 As Cell
        Public D2_1 As Cell
        Public D2_2 As Cell
        Public D2_3 As Cell
        Public D2_4 As Cell
        Public D2_5 As Cell
        Public D2_6 As Cell
        Public D2_7 As Cell
        Public D2_8 As Cell
        Public D2_9 As Cell
        Public D2_10 As Cell
        Public D2_11 As Cell
        Public D2_12 As Cell
        Public D2_13 As Cell
        Public D2_14 As Cell
        Public D2_15 As Cell
        Public D2_16 As Cell
        Public D2_17 As Cell
        Public D2_18 As Cell
        Public D2_19 As Cell
        Public D2_20 As Cell
        Public D2_21 As Cell
        Public D2_22 As Cell
        Public D2_23 As Cell
        Public D2_24 As Cell
        Public D2_25 As Cell
        Public D2_26 As Cell
        Public D2_27 As Cell
        Public D2_28 As Cell
        Public D2_29 As Cell
        Public D2_30 As Cell
        Public D2_31 As Cell
        Public D2_32 As Cell
        Public D2_33 As Cell
        Public D2_34 As Cell
        Public D2_35 As Cell
        Public D2_36 As Cell
        Public D2_37 As Cell
        Public D2_38 As Cell
        Public D2_39 As Cell
        Public D2_40 As Cell
        Public D2_41 As Cell

        ''' <summary>
        ''' Each item below has a Reaction cell followed by 0 and 1 cells. LanguageA and LanguageC
        ''' have extra answer cells.
        ''' </summary>
        Public MemoryRegAReaction As Cell
        Public MemoryRegA0 As Cell
        Public MemoryRegA1 As Cell
        Public MemoryRegBReaction As Cell
        Public MemoryRegB0 As Cell
        Public MemoryRegB1 As Cell
        Public MemoryRegCReaction As Cell
        Public MemoryRegC0 As Cell
        Public MemoryRegC1 As Cell
        Public TimeintelAReaction As Cell
        Public TimeintelA0 As Cell
        Public TimeintelA1 As Cell
        Public TimeintelBReaction As Cell
        Public TimeintelB0 As Cell
        Public TimeintelB1 As Cell
        Public TimeintelCReaction As Cell
        Public TimeintelC0 As Cell
        Public TimeintelC1 As Cell
        Public TimeintelDReaction As Cell
        Public TimeintelD0 As Cell
        Public TimeintelD1 As Cell
        Public TimeintelEReaction As Cell
        Public TimeintelE0 As Cell
        Public TimeintelE1 As Cell
        Public PlaceintelAReaction As Cell
        Public PlaceintelA0 As Cell
        Public PlaceintelA1 As Cell
        Public PlaceintelBReaction As Cell
        Public PlaceintelB0 As Cell
        Public PlaceintelB1 As Cell
        Public PlaceintelCReaction As Cell
        Public PlaceintelC0 As Cell
        Public PlaceintelC1 As Cell
        Public PlaceintelDReaction As Cell
        Public PlaceintelD0 As Cell
        Public PlaceintelD1 As Cell
        Public PlaceintelEReaction As Cell
        Public PlaceintelE0 As Cell
        Public PlaceintelE1 As Cell
        Public MemoryFBAReaction As Cell
        Public MemoryFBA0 As Cell
        Public MemoryFBA1 As Cell
        Public MemoryFBBReaction As Cell
        Public MemoryFBB0 As Cell
        Public MemoryFBB1 As Cell
        Public MemoryFBCReaction As Cell
        Public MemoryFBC0 As Cell
        Public MemoryFBC1 As Cell
        Public CalcAReaction As Cell
        Public CalcA0 As Cell
        Public CalcA1 As Cell
        Public CalcBReaction As Cell
        Public CalcB0 As Cell
        Public CalcB1 As Cell
        Public CalcCReaction As Cell
        Public CalcC0 As Cell
        Public CalcC1 As Cell
        Public CalcDReaction As Cell
        Public CalcD0 As Cell
        Public CalcD1 As Cell
        Public CalcEReaction As Cell
        Public CalcE0 As Cell
        Public CalcE1 As Cell
        Public LanguageAReaction As Cell
        Public LanguageA0 As Cell
        Public LanguageA1 As Cell
        Public LanguageA2 As Cell
        Public LanguageBReaction As Cell
        Public LanguageB0 As Cell
        Public LanguageB1 As Cell
        Public LanguageCReaction As Cell
        Public LanguageC0 As Cell
        Public LanguageC1 As Cell
        Public LanguageC2 As Cell
        Public LanguageC3 As Cell
        Public LanguageDReaction As Cell
        Public LanguageD0 As Cell
        Public LanguageD1 As Cell
        Public LanguageEReaction As Cell
        Public LanguageE0 As Cell
        Public LanguageE1 As Cell
        Public DrawingReaction As Cell
        Public Drawing0 As Cell
        Public Drawing1 As Cell

        Public kwaMemoryRegA1 As Cell
        Public kwaMemoryRegA2 As Cell
        Public kwaMemoryRegA3 As Cell
        Public kwaMemoryRegB1 As Cell
        Public kwaMemoryRegB2 As Cell
        Public kwaMemoryRegB3 As Cell
        Public kwaMemoryRegC1 As Cell
        Public kwaMemoryRegC2 As Cell
        Public kwaMemoryRegC3 As Cell
        Public kwaTimeintelA1 As Cell
        Public kwaTimeintelA2 As Cell
        Public kwaTimeintelA3 As Cell
        Public kwaTimeintelB1 As Cell
        Public kwaTimeintelB2 As Cell
        Public kwaTimeintelB3 As Cell
        Public kwaTimeintelC1 As Cell
        Public kwaTimeintelC2 As Cell
        Public kwaTimeintelC3 As Cell
        Public kwaTimeintelD1 As Cell
        Public kwaTimeintelD2 As Cell
        Public kwaTimeintelD3 As Cell
        Public kwaTimeintelE1 As Cell
        Public kwaTimeintelE2 As Cell
        Public kwaTimeintelE3 As Cell
        Public kwaPlaceintelA1 As Cell
        Public kwaPlaceintelA2 As Cell
        Public kwaPlaceintelA3 As Cell
        Public kwaPlaceintelB1 As Cell
        Public kwaPlaceintelB2 As Cell
        Public kwaPlaceintelB3 As Cell
        Public kwaPlaceintelC1 As Cell
        Public kwaPlaceintelC2 As Cell
        Public kwaPlaceintelC3 As Cell
        Public kwaPlaceintelD1 As Cell
        Public kwaPlaceintelD2 As Cell
        Public kwaPlaceintelD3 As Cell
        Public kwaPlaceintelE1 As Cell
        Public kwaPlaceintelE2 As Cell
        Public kwaPlaceintelE3 As Cell
        Public kwaMemoryFBA1 As Cell
        Public kwaMemoryFBA2 As Cell
        Public kwaMemoryFBA3 As Cell
        Public kwaMemoryFBB1 As Cell
        Public kwaMemoryFBB2 As Cell
        Public kwaMemoryFBB3 As Cell
        Public kwaMemoryFBC1 As Cell
        Public kwaMemoryFBC2 As Cell
        Public kwaMemoryFBC3 As Cell
        Public kwaCalcA1 As Cell
        Public kwaCalcA2 As Cell
        Public kwaCalcA3 As Cell
        Public kwaCalcB1 As Cell
        Public kwaCalcB2 As Cell
        Public kwaCalcB3 As Cell
        Public kwaCalcC1 As Cell
        Public kwaCalcC2 As Cell
        Public kwaCalcC3 As Cell
        Public kwaCalcD1 As Cell
        Public kwaCalcD2 As Cell
        Public kwaCalcD3 As Cell
        Public kwaCalcE1 As Cell
        Public kwaCalcE2 As Cell
        Public kwaCalcE3 As Cell
        Public kwaLanguageA1 As Cell
        Public kwaLanguageA2 As Cell
        Public kwaLanguageA3 As Cell
        Public kwaLanguageB1 As Cell
        Public kwaLanguageB2 As Cell
        Public kwaLanguageB3 As Cell
        Public kwaLanguageC1 As Cell
        Public kwaLanguageC2 As Cell
        Public kwaLanguageC3 As Cell
        Public kwaLanguageD1 As Cell
        Public kwaLanguageD2 As Cell
        Public kwaLanguageD3 As Cell
        Public kwaLanguageE1 As Cell
        Public kwaLanguageE2 As Cell
        Public kwaLanguageE3 As Cell
        Public kwaDrawing1 As Cell
        Public kwaDrawing2 As Cell
        Public kwaDrawing3 As Cell

        Public Valuer As Cell
        Public Kwavaluer1 As Cell
        Public Kwavaluer2 As Cell
        Public Kwavaluer3 As Cell
        Public TotalScore As Cell
        Public KwaTotalscore1 As Cell
        Public KwaTotalscore2 As Cell
        Public KwaTotalscore3 As Cell
        Public KwaYmd1 As Cell
        Public KwaYmd2 As Cell
        Public KwaYmd3 As Cell
        Public Sign As Cell
        Public KwaSign1 As Cell
        Public KwaSign2 As Cell
        Public KwaSign3 As Cell
        Public Doctor As Cell
        Public KwaDoctor1 As Cell
        Public KwaDoctor2 As Cell
        Public KwaDoctor3 As Cell
        Public DoctorSign As Cell
        Public kwaDsign1 As Cell
        Public kwaDsign2 As Cell
        Public kwaDsign3 As Cell

    End Structure

    ''' <summary>
    ''' Holds Cell references for the D2_0 to D2_41 fields only.
    ''' </summary>
    Structure MMSE2CellChg
        Public D2_0 As Cell
        Public D2_1 As Cell
        Public D2_2 As Cell
        Public D2_3 As Cell
        Public D2_4 As Cell
        Public D2_5 As Cell
        Public D2_6 As Cell
        Public D2_7 As Cell
        Public D2_8 As Cell
        Public D2_9 As Cell
        Public D2_10 As Cell
        Public D2_11 As Cell
        Public D2_12 As Cell
        Public D2_13 As Cell
        Public D2_14 As Cell
        Public D2_15 As Cell
        Public D2_16 As Cell
        Public D2_17 As Cell
        Public D2_18 As Cell
        Public D2_19 As Cell
        Public D2_20 As Cell
        Public D2_21 As Cell
        Public D2_22 As Cell
        Public D2_23 As Cell
        Public D2_24 As Cell
        Public D2_25 As Cell
        Public D2_26 As Cell
        Public D2_27 As Cell
        Public D2_28 As Cell
        Public D2_29 As Cell
        Public D2_30 As Cell
        Public D2_31 As Cell
        Public D2_32 As Cell
        Public D2_33 As Cell
        Public D2_34 As Cell
        Public D2_35 As Cell
        Public D2_36 As Cell
        Public D2_37 As Cell
        Public D2_38 As Cell
        Public D2_39 As Cell
        Public D2_40 As Cell
        Public D2_41 As Cell
    End Structure

#End Region

    ''' <summary>
    ''' Reports whether a record that is not marked ff_dc = '1' exists in fixedform for this date,
    ''' chart and form code.
    ''' </summary>
    Public Function chkSaveExist(Ymd As String, Chart As String, Gubun As String) As Boolean
        ' Uses named parameters instead of concatenated text, so the values need no SqlEsc
        ' escaping.
        Const Query As String = " SELECT 1 FROM fixedform WHERE ff_ymd = @Ymd AND ff_chart = @Chart AND ff_gubun = @Gubun AND ff_dc <> '1' "
        ' The anonymous object takes its property names from the variable names Ymd, Chart and
        ' Gubun, and these bind to @Ymd, @Chart and @Gubun. Renaming the method's parameters would
        ' break that binding.
        Dim result = DpQueryFirst(Of Integer)(myCon, Query, New With {Ymd, Chart, Gubun}, WSREC.DBDir)
        ' Only a returned value of 1 counts as found. Any other result, including when no row
        ' matched, returns False.
        If result = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Holds Cell references for the G1 layout. The G1 array field is Nothing until it is sized,
    ''' and the scalar fields cover the numbered items, the U18 set, the Psangtae set and the P18
    ''' set.
    ''' </summary>
    Structure JJDcellChg
        Public G1() As Cell
        Public G1_1 As Cell
        Public G1_2 As Cell
        Public G1_3 As Cell
        Public G1_4 As Cell
        Public G1_5 As Cell
        Public G1_6 As Cell
        Public G1_7 As Cell
        Public G1_8 As Cell
        Public G1_9 As Cell
        Public G1_10 As Cell
        Public G1_11 As Cell
        Public G1_12 As Cell
        Public G1_13 As Cell
        Public G1_14 As Cell
        Public G1_15 As Cell
        Public G1_16 As Cell
        Public G1_17 As Cell
        Public G1_18 As Cell
        Public G1_19 As Cell
        Public G1_20 As Cell
        Public G1_21 As Cell
        Public G1_22 As Cell
        Public G1_23 As Cell
        Public G1_24 As Cell
        Public G1_U18_1 As Cell
        Public G1_U18_2 As Cell
        Public G1_U18_3 As Cell
        Public G1_U18_4 As Cell
        Public G1_U18_5 As Cell
        Public G1_U18_6 As Cell
        Public G1_25 As Cell
        Public G1_26 As Cell
        Public G1_27 As Cell
        Public G1_28 As Cell
        Public G1_29 As Cell
        Public G1_30 As Cell
        Public G1_Psangtae1 As Cell
        Public G1_Psangtae2 As Cell
        Public G1_Psangtae3 As Cell
        Public G1_Psangtae4 As Cell
        Public G1_Psangtae5 As Cell
        Public G1_Psangtae6 As Cell
        Public G1_P18_1 As Cell
        Public G1_P18_2 As Cell
        Public G1_P18_3 As Cell
        Public G1_P18_4 As Cell
        Public G1_P18_5 As Cell
        Public G1_P18_6 As Cell
    End Structure

    ''' <summary>
    ''' Holds Cell references for the F1_1 to F1_42 fields.
    ''' </summary>
    Structure CDRcellchg
        Public F1_1 As Cell
        Public F1_2 As Cell
        Public F1_3 As Cell
        Public F1_4 As Cell
        Public F1_5 As Cell
        Public F1_6 As Cell
        Public F1_7 As Cell
        Public F1_8 As Cell
        Public F1_9 As Cell
        Public F1_10 As Cell
        Public F1_11 As Cell
        Public F1_12 As Cell
        Public F1_13 As Cell
        Public F1_14 As Cell
        Public F1_15 As Cell
        Public F1_16 As Cell
        Public F1_17 As Cell
        Public F1_18 As Cell
        Public F1_19 As Cell
        Public F1_20 As Cell
        Public F1_21 As Cell
        Public F1_22 As Cell
        Public F1_23 As Cell
        Public F1_24 As Cell
        Public F1_25 As Cell
        Public F1_26 As Cell
        Public F1_27 As Cell
        Public F1_28 As Cell
        Public F1_29 As Cell
        Public F1_30 As Cell
        Public F1_31 As Cell
        Public F1_32 As Cell
        Public F1_33 As Cell
        Public F1_34 As Cell
        Public F1_35 As Cell
        Public F1_36 As Cell
        Public F1_37 As Cell
        Public F1_38 As Cell
        Public F1_39 As Cell
        Public F1_40 As Cell
        Public F1_41 As Cell
        Public F1_42 As Cell
    End Structure


    ''' <summary>
    ''' Maps a form code to its certification request kind and submits the request through
    ''' clsCert.RequestE, returning that call's result.
    ''' </summary>
    Public Function CertRequest(saveKind As pelnodexModCommon.SaveLogKind, Gubun As String, Weibgu As String, Ymd As String, WrTime As String, Jinchal As String, Yuhyung As String, Chart As String, SuName As String, Gender As String, Age As String, mUsrR As userRecord, Optional delAutoList As List(Of String) = Nothing) As Boolean
        Dim MyaKey As RequestKind

        Select Case Gubun
            ' A1 and A1_2 share one request kind, as do B1 and B2, and D1 and D2. Those variants
            ' are told apart only by the Gubun value placed in the key.
            Case "A1", "A1_2"
                MyaKey = RequestKind.낙상위험도평가도구
            Case "A2"
                MyaKey = RequestKind.낙상사고발생보고서
            Case "B1", "B2"
                MyaKey = RequestKind.욕창위험도평가도구
            Case "C1"
                MyaKey = RequestKind.통증정도평가
            Case "D1", "D2"
                MyaKey = RequestKind.MMSE_K
            Case "E1"
                MyaKey = RequestKind.GDS
            Case "F1"
                MyaKey = RequestKind.CDR
            Case "G1"
                MyaKey = RequestKind.중증도판정도구
            ' Any code not listed counts as a user-defined form. Gubun is replaced by that fixed
            ' label before the key is built, so the key carries the label instead of the original
            ' code.
            Case Else
                MyaKey = RequestKind.사용자서식
                Gubun = "사용자서식"
        End Select

        ' delAutoList is passed on only when saveKind is Delete. For every other kind autoList is
        ' Nothing, so a list passed in is ignored.
        Return clsCert.RequestE(mUsrR, saveKind, MyaKey, New Cert.RequestKey(Chart, Weibgu, Yuhyung, Jinchal, Ymd, WrTime, Gubun) With {.suname = SuName, .sex = Gender, .age = Age, .autoList = If(saveKind = SaveLogKind.Delete, delAutoList, Nothing)}, Nothing, Nothing)

    End Function

    Structure CommonJR
        Dim JRauto As String
        Dim ITauto As String
        Dim saup As String
        Dim Weibgu As String
        Dim Suname As String
        Dim Sex As String
        Dim Age As String
        Dim Bscode As String
    End Structure

    ''' <summary>
    ''' Returns the ff_inuser value of the fixedform record with the given auto number, or an empty
    ''' string when there is none. The Integer is written into the SQL directly, so it needs no
    ''' quoting or escaping.
    ''' </summary>
    Public Function WriterName(auto As Integer) As String
        Dim Query As String = String.Format(" SELECT ff_inuser FROM fixedform where ff_auto = {0} ", auto)
        Dim DR As DataTable = My_SELECT(myCon, Query, WSREC.DBDir)
        If DR.Rows.Count <> 0 Then
            Return DR.Rows(0)("ff_inuser")
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Checks whether the user has an auth_index '1' row in authnew for the program code. When one
    ''' exists, oldAuth is returned as the joined flag string built by uaReadFromRs. When none
    ''' exists, oldAuth is cleared and the result is False.
    ''' </summary>
    Public Function userAuthExist(uID As String, code As String, Optional ByRef oldAuth As String = "") As Boolean
        Dim uaR As New UserAuthModel
        Dim Query As String

        Query = " SELECT * FROM authnew "
        Query += " WHERE auth_index = '1' "
        Query += " AND auth_user = '" & SqlEsc(uID) & "' "
        Query += " AND auth_procode = '" & SqlEsc(code) & "' "

        Dim DR As DataTable = My_SELECT(myCon, Query, WSREC.DBDir)

        If DR.Rows.Count = 0 Then
            oldAuth = ""
            Return False
        End If

        ' Only the first matching row is used, even if several exist.
        uaR = uaReadFromRs(DR.Select()(0))
        oldAuth = uaR.oldAuth

        Return True

    End Function

    ''' <summary>
    ''' Builds a UserAuthModel from an authnew row and converts each permission to exactly "0" or
    ''' "1".
    ''' </summary>
    Public Function uaReadFromRs(dR As DataRow) As UserAuthModel
        Dim uaR As New UserAuthModel
        With uaR
            .Index = Trim(dR("auth_index") & "")
            .User = Trim(dR("auth_user") & "")
            .ProCode = Trim(dR("auth_procode") & "")
            .ProMyung = Trim(dR("auth_promyung") & "")
            .ProSeq = Val(dR("auth_proseq"))
            .Auth = Trim(dR("auth_auth") & "")
            ' The main permission accepts "YES" in any letter case or "1". Anything else,
            ' including a blank value, becomes "0".
            If UCase(.Auth) = "YES" Or Trim(.Auth) = "1" Then
                .Auth = "1"
            Else
                .Auth = "0"
            End If
            .Search = Trim(dR("auth_select") & "")
            ' The other five flags count as granted only when they are exactly "1" after trimming.
            ' For example, "Y" becomes "0".
            If Trim(.Search) <> "1" Then
                .Search = "0"
            End If
            .Insert = Trim(dR("auth_insert") & "")
            If Trim(.Insert) <> "1" Then
                .Insert = "0"
            End If
            .Update = Trim(dR("auth_update") & "")
            If Trim(.Update) <> "1" Then
                .Update = "0"
            End If
            .Delete = Trim(dR("auth_delete") & "")
            If Trim(.Delete) <> "1" Then
                .Delete = "0"
            End If
            .Printed = Trim(dR("auth_print") & "")
            If Trim(.Printed) <> "1" Then
                .Printed = "0"
            End If
            .InUser = Trim(dR("auth_inuser") & "")
            .Etc1 = Trim(dR("auth_etc1") & "")
            .Etc2 = Trim(dR("auth_etc2") & "")
            .Etc3 = Trim(dR("auth_etc3") & "")
            ' Slot 0 is left empty, so the joined string holds just the six flags in the order
            ' main, select, insert, update, delete, print. Flags 1, 1, 0, 1, 0, 1 give "110101".
            ' This depends on proAuth having an index 6.
            .proAuth(0) = ""
            .proAuth(1) = .Auth
            .proAuth(2) = .Search
            .proAuth(3) = .Insert
            .proAuth(4) = .Update
            .proAuth(5) = .Delete
            .proAuth(6) = .Printed
            .oldAuth = Join(.proAuth, "")
        End With
        Return uaR
    End Function

    ''' <summary>
    ''' Builds a permission model with every flag set to "0", so newAuth is six zeros in the same
    ''' layout as the oldAuth from uaReadFromRs. Comparing the two strings then shows what was
    ''' removed.
    ''' </summary>
    Public Function DeleteUserType(userID As String, inUser As String, code As String, myung As String, seq As Integer) As UserAuthModel
        Dim uaR As New UserAuthModel
        With uaR
            .User = userID
            .ProMyung = myung
            .ProCode = code
            .ProSeq = seq
            .InUser = inUser
            .Auth = "0"
            .Search = "0"
            .Insert = "0"
            .Update = "0"
            .Delete = "0"
            .Printed = "0"
            ' Slot 0 is not set here, so it keeps whatever value the model already holds.
            .proAuth(1) = .Auth
            .proAuth(2) = .Search
            .proAuth(3) = .Insert
            .proAuth(4) = .Update
            .proAuth(5) = .Delete
            .proAuth(6) = .Printed
            .newAuth = Join(.proAuth, "")
        End With
        Return uaR
    End Function

    ''' <summary>
    ''' Returns True when any flag from index 1 upward is "1". Index 0 is skipped to match the
    ''' proAuth layout. For example, {"", "0", "0", "1"} returns True, and an array with no slot
    ''' past index 0 returns False because the loop never runs.
    ''' </summary>
    Public Function progAuthChecked(progAuth() As String) As Boolean
        Dim Bf As Boolean = False
        For uix As Integer = 1 To UBound(progAuth)
            If Trim(progAuth(uix)) = "1" Then
                Bf = True
                Exit For
            End If
        Next uix
        Return Bf
    End Function

    ''' <summary>
    ''' Builds and runs the fixedform history query for one chart and one inpatient/outpatient
    ''' value. It can narrow the results to one form code and a date range, exclude certain codes
    ''' depending on the tab, and add an OR group of allowed codes. Codes starting with P and
    ''' records marked ff_dc = '1' are always excluded, and the newest date comes first.
    ''' </summary>
    Public Function PFormListDT(Chart As String, weibgu As String, gubun As String, Symd As String, Eymd As String, tabindex As String, gubunExcept As String, gubunExceptA As String, gubunExceptB As String, gubunExceptD As String, gubunExceptNew() As String, CFuseChk() As String, chkPFromAllCheck As Boolean) As DataTable
        Dim Query As String

        Query = " SELECT * FROM fixedform "

        ' An empty gubun means every form code. Otherwise the query is limited to that one code.
        If gubun = "" Then
            Query += String.Format(" WHERE ff_Chart = '{0}' and ff_weibgu = '{1}' ", SqlEsc(Chart), SqlEsc(weibgu))
        Else
            Query += String.Format(" WHERE ff_gubun = '{2}' AND ff_Chart = '{0}' and ff_weibgu = '{1}' ", SqlEsc(Chart), SqlEsc(weibgu), SqlEsc(gubun))
        End If

        ' When the all-dates option is off, the range includes both Symd and Eymd and is compared
        ' as text, so both must use the same format as ff_ymd.
        If chkPFromAllCheck = False Then
            Query += String.Format(" AND ff_ymd >= '{0}' AND ff_ymd <= '{1}' ", SqlEsc(Symd), SqlEsc(Eymd))
        End If

        ' A specific tab excludes only gubunExcept. The "전체" tab or an empty tab excludes the
        ' three codes in gubunExceptA, gubunExceptB and gubunExceptD instead.
        If tabindex <> "" And tabindex <> "전체" Then
            Query += String.Format(" AND ff_gubun <> '{0}' ", SqlEsc(gubunExcept))
        ElseIf tabindex = "전체" Or tabindex = "" Then
            Query += String.Format(" AND ff_gubun <> '{0}' AND ff_gubun <> '{1}' AND ff_gubun <> '{2}' ", SqlEsc(gubunExceptA), SqlEsc(gubunExceptB), SqlEsc(gubunExceptD))
        End If

        ' Adds the allowed-code group. Three entries give " AND (ff_gubun = a  or ff_gubun = b  or
        ' ff_gubun = c) ", and a single entry gives " AND ff_gubun = a " only when CFuseChk(0) is
        ' not empty. The loop length comes from CFuseChk but the values come from gubunExceptNew,
        ' so gubunExceptNew must be at least as long. These values are inserted without quotes or
        ' SqlEsc, so callers must pass them already quoted.
        For ix As Integer = 0 To CFuseChk.Count - 1
            If ix = CFuseChk.Count - 1 And ix = 0 Then
                If CFuseChk(0) <> "" Then Query += String.Format(" AND ff_gubun = {0} ", gubunExceptNew(ix))
            ElseIf ix <> CFuseChk.Count - 1 And ix = 0 Then
                Query += String.Format(" AND (ff_gubun = {0} ", gubunExceptNew(ix))
            ElseIf ix = CFuseChk.Count - 1 And ix <> 0 Then
                Query += String.Format(" or ff_gubun = {0}) ", gubunExceptNew(ix))
            Else
                Query += String.Format(" or ff_gubun = {0} ", gubunExceptNew(ix))
            End If
        Next

        ' The string spans two lines, and the line break and spaces are harmless whitespace in
        ' SQL.
        Query += " AND left(ff_gubun, 1) <> 'P'
              AND ff_dc <> '1' ORDER BY ff_ymd DESC "

        Return My_SELECT(myCon, Query, WSREC.DBDir)
    End Function

    ''' <summary>
    ''' Fills a history sheet with one row per fixedform record. Each row gets the auto number, a
    ''' formatted date and time, a form title for the code, the writer, a completion checkbox, an
    ''' inpatient or outpatient label, the admission date, the type and the raw code. The sheet must
    ''' have columns with these names.
    ''' </summary>
    Public Sub SprHisory(sv As SheetView, sheetGubun As String, dT As DataTable, BTitle As String, C1Title As String)
        With sv
            ' Clearing the rows first means records from a previous call never stay under the new
            ' ones. RowCount then grows by one per record so that ix always points to the row just
            ' added.
            .RowCount = 0
            Dim ix As Integer = 0
            For Each dR As DataRow In dT.Rows
                .RowCount += 1
                .Cells(ix, .Columns("auto").Index).Value = dR("ff_auto")
                ' A yyyyMMdd value becomes yyyy-MM-dd by taking characters 1 to 4, 5 to 6 and 7 to
                ' 8. The next line turns an hhmm time into hours and minutes with Korean unit
                ' labels.
                .Cells(ix, .Columns("작성일자").Index).Value = Strings.Left(dR("ff_ymd"), 4) & "-" & Strings.Mid(dR("ff_ymd"), 5, 2) & "-" & Strings.Mid(dR("ff_ymd"), 7, 2)
                .Cells(ix, .Columns("작성시간").Index).Value = Strings.Left(dR("ff_time"), 2) & "시 " & Strings.Mid(dR("ff_time"), 3, 2) & "분"
                Select Case dR("ff_gubun")
                    Case "A1"
                        .Cells(ix, .Columns("서식명칭").Index).Value = "낙상위험도 평가도구"
                    Case "A1_2"
                        .Cells(ix, .Columns("서식명칭").Index).Value = "낙상위험도 평가도구(보바스)"
                    Case "A2"
                        .Cells(ix, .Columns("서식명칭").Index).Value = "낙상사고 발생보고서"
                    ' B titles come from the caller. B2 adds V2 to the same title.
                    Case "B1"
                        .Cells(ix, .Columns("서식명칭").Index).Value = BTitle
                    Case "B2"
                        .Cells(ix, .Columns("서식명칭").Index).Value = BTitle & "V2"
                    Case "C1"
                        .Cells(ix, .Columns("서식명칭").Index).Value = C1Title
                    Case "D1"
                        ' The D1 title is read from baselist again for every D1 record, with a
                        ' fixed fallback when no setting exists. D2 below works the same way,
                        ' using its own setting code.
                        Dim Query As String = "select bl_etc1 from baselist where bl_gubun = 'CF' and bl_myung = 'D1' and bl_code = 'D1_43' "
                        Dim dR1 As DataTable = My_SELECT(myCon, Query, WSREC.DBDir)
                        Dim ImsiTitle As String
                        If dR1.Rows.Count <> 0 Then
                            ImsiTitle = dR1.Rows(0)("bl_etc1")
                        Else
                            ImsiTitle = "MMSE-K"
                        End If
                        .Cells(ix, .Columns("서식명칭").Index).Value = ImsiTitle
                    Case "D2"
                        Dim Query As String = "select bl_etc1 from baselist where bl_gubun = 'CF' and bl_myung = 'D2' and bl_code = 'D2_42' "
                        Dim dR1 As DataTable = My_SELECT(myCon, Query, WSREC.DBDir)
                        Dim ImsiTitle As String
                        If dR1.Rows.Count <> 0 Then
                            ImsiTitle = dR1.Rows(0)("bl_etc1")
                        Else
                            ImsiTitle = "MMSE-K"
                        End If
                        .Cells(ix, .Columns("서식명칭").Index).Value = ImsiTitle
                    Case "E1"
                        .Cells(ix, .Columns("서식명칭").Index).Value = "GDS"
                    Case "F1"
                        .Cells(ix, .Columns("서식명칭").Index).Value = "CDR"
                    Case "G1"
                        CellX(sv, ix, "서식명칭").Value = "중증도 판정도구"
                End Select
                .Cells(ix, .Columns("작성자").Index).Value = dR("ff_inuser")
                ' Only an ff_end value of "1" shows as completed. The same rule applies to
                ' ff_weibgu "1" for the inpatient label on the next lines. Any other value gets
                ' the outpatient label.
                If dR("ff_end") = "1" Then
                    .Cells(ix, .Columns("완료").Index).Value = True
                Else
                    .Cells(ix, .Columns("완료").Index).Value = False
                End If
                If dR("ff_weibgu") = "1" Then
                    .Cells(ix, .Columns("외입").Index).Value = "입원"
                Else
                    .Cells(ix, .Columns("외입").Index).Value = "외래"
                End If
                .Cells(ix, .Columns("입원일자").Index).Value = dR("ff_ibymd")
                .Cells(ix, .Columns("유형").Index).Value = dR("ff_yuhyung")
                ' The raw code is stored beside the title so later handlers can tell the form
                ' variant without parsing the title.
                CellX(sv, ix, "서식구분").Value = dR("ff_gubun")
                ix = ix + 1
            Next dR
        End With
    End Sub


    ''' <summary>
    ''' Lists the visits for NowYmd with jr_weibgu '2' from every business unit that has a doctor on
    ''' that date, optionally limited to one doctor. It writes them to the sheet and then loads the
    ''' form results for the rows on screen.
    ''' </summary>
    Public Sub WeListLoad(sv As SheetView, id As String, NowYmd As String, Optional DocJinchal As String = "")
        Dim weList As New List(Of jrRecord)
        Dim whereSql, myaDir, tbl As String
        Dim dList = GetDocList(NowYmd)
        For Each doc In dList
            ' A kwamok compared as text at or above "80" reads from MisDir, and anything else
            ' reads from JinryoDir. Each choice is followed by the unit code. Because this is text
            ' order, both "85" and "9" pick MisDir.
            myaDir = If(doc.kwamok >= "80", WSREC.MisDir, WSREC.JinryoDir) & doc.saup
            ' Visit data is split into monthly tables, so for a date in yyyyMMdd form the table
            ' name is jr followed by its first six characters.
            tbl = String.Format("jr{0}", Left(NowYmd, 6))
            whereSql = String.Format("
AND jr_weibgu = '2'
AND jr_ymd = '{0}'
AND jr_dc <> '1'", SqlEsc(NowYmd))

            If DocJinchal <> "" Then
                whereSql += String.Format(" AND jr_jinchal = '{0}' ", SqlEsc(DocJinchal))
            End If

            Dim myaList = JrData.GetList(myaDir, tbl, "jr_saup, jr_chart, jr_jinchal, jr_suname, jr_age, jr_sex, jr_yuhyung, jr_ymd, jr_time, jr_jy, jr_etc21", whereSql)
            weList.AddRange(myaList)
        Next
        ' Setting RowCount to 0 before the new count drops any cell values and tags left from an
        ' earlier load.
        sv.RowCount = 0
        sv.RowCount = weList.Count
        For ix As Integer = 0 To weList.Count - 1
            With sv
                Dim wStruct As New WeChartStruct(weList, ix)
                ' The struct in column 0's Tag is what GetDisplayChartStructList reads later, so
                ' it must be set before SetFixedFormDataToWe runs.
                .CellX(ix, 0).Tag = wStruct
                .CellX(ix, "차트번호").Value = wStruct.Chart
                .CellX(ix, "수진자").Value = wStruct.SuName
                .CellX(ix, "성").Value = wStruct.Sex
                .CellX(ix, "나이").Value = wStruct.Age
                .CellX(ix, "유형").Value = wStruct.Yuhyung
                .CellX(ix, "진료실").Value = wStruct.jinchal
                .Rows(ix).Font = New Font("gulim", 9)
            End With
        Next ix
        ' Only the rows currently on screen get form results here. Calling SetFixedFormDataToWe
        ' again after scrolling fills in the rows that became visible.
        SetFixedFormDataToWe(sv, NowYmd)
        sv.FpSpread.ResumeLayout()
    End Sub

    ''' <summary>
    ''' Returns doctors in service on ymd, grouped by business unit so there is one entry per unit.
    ''' This lets WeListLoad query each unit's visit table once.
    ''' </summary>
    Private Function GetDocList(ymd As String) As List(Of DoctorModel)
        Return DoctorData.GetList("doctor_saup, doctor_kwamok, doctor_code, doctor_myung", DoctorData.GetWhereSql_InDoctor(ymd, Nothing) & " GROUP BY doctor_saup ORDER BY doctor_saup")
    End Function
    ''' <summary>
    ''' For each visible row not yet loaded, fetches the chart's latest form results for Ymd and
    ''' writes each result into the column keyed by its form code, with text from Item1 and colour
    ''' from Item2. Each form code returned needs a sheet column with that key.
    ''' </summary>
    Public Sub SetFixedFormDataToWe(sv As SheetView, Ymd As String)
        Dim csList = GetDisplayChartStructList(sv)
        ' Nothing to do when every visible row is already loaded or the sheet is empty.
        If csList.Count = 0 Then Return
        For Each cs In csList
            Dim formDic = FixedFormRepository.GetLatestDictbyWe(cs.Chart, Ymd)
            For Each fCode In formDic.Keys
                Dim Model = formDic(fCode)
                Dim vt = clsFixedForm.GetVTpByModel(fCode, Model)
                sv.Cells(cs.row, sv.Columns(fCode).Index).Value = vt.Item1
                sv.Cells(cs.row, sv.Columns(fCode).Index).ForeColor = vt.Item2
            Next
            Dim cell = sv.Cells(cs.row, 0)
            ' A row whose tag is not a WeChartStruct is skipped. The struct is a copy, so the flag
            ' only sticks once it is assigned back to the Tag.
            If cell.Tag?.GetType() = GetType(WeChartStruct) Then
                Dim ws = CType(cell.Tag, WeChartStruct)
                ws.isLoaded_FixedForm = True
                cell.Tag = ws
            End If
        Next
    End Sub

    ''' <summary>
    ''' Returns the first and last row indexes to process: every row when allDisplay is True,
    ''' otherwise the rows in the first viewport. The end index is clamped to the last row, so an
    ''' empty sheet gives an end of -1.
    ''' </summary>
    Private Function GetDisplayRows(spread As FpSpread, allDisplay As Boolean) As Integer()
        Dim startRow = If(allDisplay = True, 0, spread.GetViewportTopRow(0))
        Dim endRow = If(allDisplay = True, spread.ActiveSheet.RowCount - 1, spread.GetViewportBottomRow(0))
        endRow = If(endRow >= spread.ActiveSheet.RowCount, spread.ActiveSheet.RowCount - 1, endRow)
        Return {startRow, endRow}
    End Function

    ''' <summary>
    ''' Collects the tagged structs for the chosen rows that still need form results. Each struct's
    ''' row field is set to its sheet index, because the struct itself does not record where it came
    ''' from.
    ''' </summary>
    Private Function GetDisplayChartStructList(sv As SheetView, Optional Alldisplay As Boolean = False) As List(Of WeChartStruct)
        Dim result As New List(Of WeChartStruct)
        Dim displayRows = GetDisplayRows(sv.FpSpread, Alldisplay)
        ' An end index of -1 triggers one more read of the viewport before giving up. If it is
        ' still -1, the list comes back empty.
        If displayRows(1) = -1 Then displayRows = GetDisplayRows(sv.FpSpread, Alldisplay)
        If displayRows(1) > -1 Then
            For ix As Integer = displayRows(0) To displayRows(1)
                Dim wStruct As WeChartStruct
                wStruct = CType(sv.Cells(ix, 0).Tag, WeChartStruct)
                wStruct.row = ix
                If wStruct.isLoaded_FixedForm = False Then result.Add(wStruct)
            Next
        End If
        Return result
    End Function

    ''' <summary>
    ''' Chooses between the two fall-risk form codes from the A1Choice setting. A bl_etc1 value of
    ''' "1번" selects A1, any other value selects A1_2, and A1 is the default when no setting row
    ''' exists.
    ''' </summary>
    Friend Function AGubunSeek() As String
        Dim Query As String = " SELECT * from baselist WHERE bl_gubun = 'CF' and bl_myung = 'A1Choice'"

        Dim DR As DataTable = My_SELECT(myCon, Query, WSREC.DBDir)

        If DR.Rows.Count <> 0 Then
            If DR.Rows(0)("bl_etc1") = "1번" Then
                Return "A1"
            Else
                Return "A1_2"
            End If
        Else
            Return "A1"
        End If
    End Function

    ''' <summary>
    ''' Returns the ff_auto of the first record not marked ff_dc = '1' for this chart, form code and
    ''' date. Returns 0 when there is none, so callers can treat 0 as meaning no saved record.
    ''' </summary>
    Public Function CFAutoSeek(Chart As String, gubun As String, Ymd As String) As Integer
        Dim Query As String = String.Format(" SELECT ff_auto FROM fixedform WHERE ff_chart = '{0}' AND ff_gubun = '{1}' AND ff_ymd = '{2}' AND ff_dc <> '1' ", SqlEsc(Chart), SqlEsc(gubun), SqlEsc(Ymd))

        Dim DR As DataTable = My_SELECT(myCon, Query, WSREC.DBDir)

        If DR.Rows.Count <> 0 Then
            Return DR.Rows(0)("ff_auto")
        Else
            Return 0
        End If
    End Function

End Module
