Imports pelnodexCalculateStructure.clsCalculateStructure
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon
''' <summary>
''' Writes fixedform rows and their fixedformsign signature images through the shared myCon
''' connection. The EnumFixedFormSaves value picks the SQL, and each write is recorded with
''' CsLog.Save.
''' </summary>
Public Class FFsaves : Implements IFFSaves

    'Fixedform 저장
    Sub ffSaves(CF As CommonformRecord, ByRef CfAuto As Integer, Enums As EnumFixedFormSaves, Optional wrYmd As String = "", Optional wrTime As String = "") Implements IFFSaves.ffSaves
        Dim SqlTxt As String
        ' Sized 99 so that slots 1 to 98 line up with field1..field98 and ff_field1..ff_field98;
        ' slot 0 is never filled.
        Dim IpField(98) As String
        Dim Auto As Integer
        Dim i As Integer

        '라이브러리에서 Role.Field 에 값 가져오기
        '라이브 러리 기존의 값을 빼내어 놔둡니다.
        For i = 1 To 98
            Dim Code As String = "field" & i
            ' Reads the public fields field1, field2 and so on by reflection, so CommonformRecord
            ' must declare all 98: GetField returns Nothing for a missing name and GetValue then
            ' throws.
            IpField(i) = CF.GetType().GetField(Code).GetValue(CF)?.ToString
            If IpField(i) Is Nothing Then IpField(i) = ""
            ' Escaped once here so that both the insert and update loops can splice these values
            ' straight into quoted literals.
            IpField(i) = Esc(IpField(i))
        Next
        If Enums = EnumFixedFormSaves.입력 Then     'Insert
            ' REPLACE deletes any row holding the same key before inserting, so an existing
            ' CF.Auto has its whole row rewritten.
            SqlTxt = " REPLACE INTO fixedform (
             ff_auto, ff_chart, ff_weibgu, ff_yuhyung, ff_jinchal, ff_ibymd, ff_ibtime, ff_ymd, ff_time, 
             ff_balymd, ff_baltime, ff_gubun, ff_sebugubun,"

            ' Only gubun values starting with "C" get ff_painfps. The value list further down must
            ' take the same branch, or the column and value counts will differ.
            If Left(CF.gubun, 1) = "C" Then
                SqlTxt &= " ff_painfps, ff_score, "
            Else
                SqlTxt &= " ff_score, "
            End If

            ' ff_field99 is never listed, so it keeps its column default, while ff_field100 is
            ' always written as '1'.
            For i = 1 To 98
                SqlTxt &= String.Format(" ff_field{0}, ", i)
            Next

            SqlTxt &= String.Format(" ff_field100, ff_text1, ff_text2, ff_text3, ff_text4, ff_text5, 
                ff_inuser, ff_indate, ff_upuser, ff_update, ff_dcuser, ff_dcdate, ff_end, ff_etc1, ff_etc2, ff_etc3) VALUES (
             {0}, '{1}', '{2}', '{3}', '{4}', 
             '{5}', '{6}', '{7}', '{8}', 
             '{9}', '{10}', '{11}', '{12}',", CF.Auto, Esc(CF.Chart), Esc(CF.weibgu), Esc(CF.Yuhyung), Esc(CF.Jinchal),
            Esc(CF.Ibymd), Esc(CF.Ibtime), Esc(CF.WriteYmd), Esc(CF.WriteTime), Esc(CF.Balymd), Esc(CF.Baltime), Esc(CF.gubun), Esc(CF.Sebugubun))

            If Left(CF.gubun, 1) = "C" Then
                SqlTxt &= String.Format(" '{0}', '{1}',",
                                        Esc(CF.PainFps), Esc(CF.Score))
            Else
                SqlTxt &= String.Format(" '{0}', ", Esc(CF.Score))
            End If

            'RoleUti의 값 가져오기
            If Left(CF.gubun, 1) = "G" Or Left(CF.gubun, 1) = "P" Then
                For i = 1 To 98
                    SqlTxt &= String.Format(" '{0}', ", Esc(CF.field(i - 1)))
                Next
            Else '라이브러리의 기존값.
                For i = 1 To 98
                    SqlTxt &= String.Format(" '{0}', ", IpField(i))
                Next
            End If

            ' Must mirror the column order. ff_indate is stamped by the server clock as
            ' yyyyMMddHHmmss, the update and discard columns start empty, and ff_end takes
            ' CF.Complete.
            SqlTxt &= String.Format(" '1', '{0}', '{1}', '{2}', '{3}', '{4}', 
              '{5}', DATE_FORMAT(now(),'%Y%m%d%H%i%s'), '', '', '', '', '{6}', '{7}', '{8}', '{9}' ) ",
                Esc(CF.fftext1), Esc(CF.fftext2), Esc(CF.fftext3), Esc(CF.fftext4), Esc(CF.fftext5), Esc(CF.InUser), Esc(CF.Complete), Esc(CF.ffetc01), Esc(CF.ffetc02), Esc(CF.ffetc03))
            ' Auto starts at 0; whatever it holds after My_EXECUTE becomes the log key and is
            ' handed back through CfAuto.
            My_EXECUTE(myCon, SqlTxt, WSREC.DBDir, Auto)
            CsLog.Save(WSREC.DBDir, "fixedform", SaveLogKind.입력, CF.UserID, String.Format("AND ff_auto = {0}", Auto))
            CfAuto = Auto
        ElseIf Enums = EnumFixedFormSaves.수정 Then     'Update
            ' The date and time come from wrYmd and wrTime, not from CF.WriteYmd or CF.WriteTime
            ' as on insert.
            SqlTxt = String.Format(" UPDATE fixedform SET
             ff_ymd = '{0}', ff_time = '{1}', ff_sebugubun = '{2}', ff_score = '{3}',", Esc(wrYmd), Esc(wrTime), Esc(CF.Sebugubun), Esc(CF.Score))
            If Left(CF.gubun, 1) = "C" Then SqlTxt &= String.Format(" ff_painfps = '{0}', ", Esc(CF.PainFps))
            'RoleUti의 값 가져오기
            If Left(CF.gubun, 1) = "G" Or Left(CF.gubun, 1) = "P" Then
                For i = 1 To 98
                    SqlTxt &= String.Format(" ff_field{0} = '{1}', ", i, Esc(CF.field(i - 1)))
                Next
            Else '라이브러리의 기존값.
                For i = 1 To 98
                    SqlTxt &= String.Format(" ff_field{0} = '{1}', ", i, IpField(i))
                Next
            End If
            ' Sets only the update user and time, so ff_inuser and ff_indate keep their insert
            ' values. The log below is keyed by CF.Auto, the same key the WHERE uses.
            SqlTxt &= String.Format(" ff_field100 = '1', ff_text1 = '{0}', ff_text2 = '{1}', ff_text3 = '{2}', ff_text4 = '{3}', ff_text5 = '{4}',
                ff_upuser = '{5}', ff_update = DATE_FORMAT(now(),'%Y%m%d%H%i%s'), ff_end = '{6}',                 
                ff_etc1 = '{7}', ff_etc2 = '{8}', ff_etc3 = '{9}'
             WHERE ff_auto = {10} ",
                Esc(CF.fftext1), Esc(CF.fftext2), Esc(CF.fftext3), Esc(CF.fftext4), Esc(CF.fftext5), Esc(CF.UpUser), Esc(CF.Complete), Esc(CF.ffetc01), Esc(CF.ffetc02), Esc(CF.ffetc03), CF.Auto)
            My_EXECUTE(myCon, SqlTxt, WSREC.DBDir, Auto)
            CsLog.Save(WSREC.DBDir, "fixedform", SaveLogKind.수정, CF.UserID, String.Format("AND ff_auto = {0}", CF.Auto))
        ElseIf Enums = EnumFixedFormSaves.삭제 Then     'Delete
            ' Soft delete: the row stays and gets ff_dc plus the discarding user and time.
            SqlTxt = String.Format(" UPDATE fixedform SET
               ff_dc = '1',
               ff_field100 = '1',
               ff_dcuser = '{0}',
               ff_dcdate = DATE_FORMAT(now(),'%Y%m%d%H%i%s')
               WHERE ff_auto = {1}", Esc(CF.DcUser), CF.Auto)
            My_EXECUTE(myCon, SqlTxt, WSREC.DBDir)
            CsLog.Save(WSREC.DBDir, "fixedform", SaveLogKind.삭제, CF.UserID, String.Format("AND ff_auto = {0}", CF.Auto))
        ElseIf Enums = EnumFixedFormSaves.의사 Then

            ' Same field rewrite as 수정, but without ff_painfps, ff_text1 to ff_text4 or ff_upuser.
            SqlTxt = String.Format(" UPDATE fixedform SET
             ff_ymd = '{0}', ff_time = '{1}', ff_sebugubun = '{2}', ff_score = '{3}',", Esc(wrYmd), Esc(wrTime), Esc(CF.Sebugubun), Esc(CF.Score))

            'RoleUti의 값 가져오기
            If Left(CF.gubun, 1) = "G" Or Left(CF.gubun, 1) = "P" Then
                For i = 1 To 98
                    SqlTxt &= String.Format(" ff_field{0} = '{1}', ", i, Esc(CF.field(i - 1)))
                Next
            Else '라이브러리의 기존값.
                For i = 1 To 98
                    SqlTxt &= String.Format(" ff_field{0} = '{1}', ", i, IpField(i))
                Next
            End If

            SqlTxt &= String.Format(" ff_field100 = '1', ff_text5 = '{0}', ff_update = DATE_FORMAT(now(),'%Y%m%d%H%i%s'), ff_end = '{1}', 
                ff_etc1 = '{2}', ff_etc2 = '{3}', ff_etc3 = '{4}'
             WHERE ff_auto = {5} ",
                Esc(CF.fftext5), Esc(CF.Complete), Esc(CF.ffetc01), Esc(CF.ffetc02), Esc(CF.ffetc03), CF.Auto)
            My_EXECUTE(myCon, SqlTxt, WSREC.DBDir, Auto)
            CsLog.Save(WSREC.DBDir, "fixedform", SaveLogKind.수정, CF.UserID, String.Format("AND ff_auto = {0}", CF.Auto))
        ElseIf Enums = EnumFixedFormSaves.시간수정 Then
            ' Takes the time from CF.WriteTime rather than the wrTime argument.
            SqlTxt = String.Format(" UPDATE fixedform SET ff_time = '{0}' WHERE ff_auto = '{1}' ", Esc(CF.WriteTime), Esc(CF.Auto))
            My_EXECUTE(myCon, SqlTxt, WSREC.DBDir, Auto)
            CsLog.Save(WSREC.DBDir, "fixedform", SaveLogKind.수정, CF.UserID, String.Format("AND ff_auto = {0}", CF.Auto))
        End If
    End Sub

    '서명을 fixedformsign테이블에 저장
    Sub ffSignSaves(CF As CommonformRecord, Enums As EnumFixedFormSaves, Optional Doctor As Boolean = False) Implements IFFSaves.ffSignSaves
        Dim SqlText As String
        Dim Auto As Integer
        Dim LogKind As pelnodexModCommon.SaveLogKind

        ' Nothing becomes the two-character text '' so that, spliced unquoted, it reads as an
        ' empty SQL string literal.
        If CF.ffsign1 Is Nothing Then CF.ffsign1 = "''"
        If CF.ffsign2 Is Nothing Then CF.ffsign2 = "''"
        If CF.ffsign3 Is Nothing Then CF.ffsign3 = "''"
        If CF.ffsign4 Is Nothing Then CF.ffsign4 = "''"
        If CF.ffsign5 Is Nothing Then CF.ffsign5 = "''"
        If CF.ffsign6 Is Nothing Then CF.ffsign6 = "''"
        If CF.ffsign7 Is Nothing Then CF.ffsign7 = "''"
        If CF.ffsign8 Is Nothing Then CF.ffsign8 = "''"
        If CF.ffsign9 Is Nothing Then CF.ffsign9 = "''"
        If CF.ffsign10 Is Nothing Then CF.ffsign10 = "''"

        If CF.ffinSign Is Nothing Then CF.ffinSign = "''"
        If CF.ffupSign Is Nothing Then CF.ffupSign = "''"
        If CF.DcSign Is Nothing Then CF.DcSign = "''"

        If Enums = EnumFixedFormSaves.입력 Then
            ' ffs_auto NULL lets the table assign the key. CF.ffsign5 is never used; that column
            ' takes ?1 (CF.ITBDoctor) for Doctor, otherwise an empty string. ffs_insign takes ?2
            ' (CF.ITB).
            SqlText = String.Format(" REPLACE INTO fixedformsign (
             ffs_auto, ffs_ffauto, ffs_sign1, ffs_sign2, ffs_sign3, ffs_sign4, ffs_sign5,
             ffs_sign6, ffs_sign7, ffs_sign8, ffs_sign9, ffs_sign10, 
             ffs_insign, ffs_upsign, ffs_dcsign, ffs_etc1, ffs_etc2, ffs_etc3) VALUES (
             NULL, {0}, {1}, {2}, {3}, {4},", CF.Auto, CF.ffsign1, CF.ffsign2, CF.ffsign3, CF.ffsign4)
            If Doctor Then
                SqlText &= " ?1, "
            Else
                SqlText &= " '', "
            End If
            SqlText &= String.Format(" {0}, {1}, {2}, {3}, {4}, 
                ?2, '', '', '', '', '') ", CF.ffsign6, CF.ffsign7, CF.ffsign8, CF.ffsign9, CF.ffsign10)

            ' The value BlobExecute returns becomes the ffs_auto written to the log.
            Auto = BlobExecute(myCon, SqlText, WSREC.DBDir, {CF.ITBDoctor, CF.ITB})

            LogKind = SaveLogKind.입력
        ElseIf Enums = EnumFixedFormSaves.수정 Then
            SqlText = " UPDATE fixedformsign SET "
            If Doctor Then
                SqlText &= " ffs_sign5 = ?1, "
            End If
            ' CF.ITBDoctor is always passed first even when ?1 is absent, so ffs_upsign still
            ' takes CF.ITB.
            SqlText &= String.Format(" ffs_upsign = ?2
               WHERE ffs_ffauto = {0} ", CF.Auto)
            Auto = BlobExecute(myCon, SqlText, WSREC.DBDir, {CF.ITBDoctor, CF.ITB})
            LogKind = SaveLogKind.수정
        ElseIf Enums = EnumFixedFormSaves.시간수정 Then
            ' With a single image in the array the placeholder is ?1, since the index follows
            ' array position, not the column.
            SqlText = String.Format(" UPDATE fixedformsign SET 
               ffs_upsign = ?1
               WHERE ffs_ffauto = {0}", CF.Auto)
            Auto = BlobExecute(myCon, SqlText, WSREC.DBDir, {CF.ITB})
            LogKind = SaveLogKind.수정
        ElseIf Enums = EnumFixedFormSaves.삭제 Then
            SqlText = String.Format(" UPDATE fixedformsign SET              
               ffs_dcsign = ?1
               WHERE ffs_ffauto = {0} ", CF.Auto)
            Auto = BlobExecute(myCon, SqlText, WSREC.DBDir, {CF.ITB})
            LogKind = SaveLogKind.삭제
        ElseIf Enums = EnumFixedFormSaves.의사 Then
            SqlText = String.Format(" UPDATE fixedformsign SET 
               ffs_sign5 = ?1  
               WHERE ffs_ffauto = {0} ", CF.Auto)
            Auto = BlobExecute(myCon, SqlText, WSREC.DBDir, {CF.ITBDoctor})
            LogKind = SaveLogKind.수정
        End If
        ' Runs for every mode; if none matched, Auto is 0 and LogKind keeps its default.
        CsLog.Save(WSREC.DBDir, "fixedformsign", LogKind, CF.UserID, String.Format("AND ffs_auto = {0}", Auto))
    End Sub

    '서명을 불러온다.
    Function ffSetSign(Auto As Integer, Enums As EnumFixedFormSaves) As Byte() Implements IFFSaves.ffSetSign
        Dim Sqltext As String
        Dim R As DataTable
        Dim RtnString As Byte() = Nothing

        Sqltext = String.Format(" SELECT ffs_sign5, ffs_insign, ffs_upsign, ffs_dcsign FROM fixedformsign WHERE ffs_ffauto = {0} ", Auto)

        R = My_SELECT(myCon, Sqltext, WSREC.DBDir)

        If R.Rows.Count <> 0 Then
            If Enums = EnumFixedFormSaves.입력 Then
                RtnString = If(R.Rows(0)("ffs_insign") Is DBNull.Value, Nothing, R.Rows(0)("ffs_insign"))
            ElseIf Enums = EnumFixedFormSaves.수정 Then
                RtnString = If(R.Rows(0)("ffs_upsign") Is DBNull.Value, Nothing, R.Rows(0)("ffs_upsign"))
            ElseIf Enums = EnumFixedFormSaves.삭제 Then
                RtnString = If(R.Rows(0)("ffs_dcsign") Is DBNull.Value, Nothing, R.Rows(0)("ffs_dcsign"))
            ElseIf Enums = EnumFixedFormSaves.의사 Then
                RtnString = If(R.Rows(0)("ffs_sign5") Is DBNull.Value, Nothing, R.Rows(0)("ffs_sign5"))
            End If
            Return RtnString
        Else
            Return RtnString
        End If

    End Function

    '서명 이미지를 직접 변경한다.
    Sub ffSignModify(Auto As Integer, ID As String, signImg As Byte()) Implements IFFSaves.ffSignModify
        Dim SqlText As String
        Dim Rtn As Integer

        SqlText = String.Format(" UPDATE fixedformsign SET ffs_insign = ?1 WHERE ffs_ffauto = {0}", Auto)
        Rtn = BlobExecute(myCon, SqlText, WSREC.DBDir, {signImg})

        CsLog.Save(WSREC.DBDir, "fixedformsign", SaveLogKind.입력, ID, String.Format("AND ffs_auto = {0}", Rtn))
    End Sub

    ''' <summary>
    ''' Convert.ToString turns Nothing into an empty string, and EscapeString escapes quotes and
    ''' backslashes so the result fits inside a single-quoted literal.
    ''' </summary>
    Private Shared Function Esc(value As Object) As String
        Return MySqlHelper.EscapeString(Convert.ToString(value))
    End Function

End Class
