' Serves as the entry point for the fixedform "common form" feature: it opens its windows, keeps
' the fixedform schema current, reads rows and signatures, and sends each record to a print
' layout. CommonFormOpen is the main path. It creates any missing tables, seeds auth data on first
' use, adds or retypes columns, checks the baselist conversion flag, and then hands the user,
' signature image, tab key and filters to frmCommonForm. cfDataReadFromDR turns one fixedform row
' into a CommonformRecord. CFormLoad passes that record to formPrint, which may swap in
' decompressed signatures from FFsaves and picks a frmPrint00 loader by gubun code. The shared
' nsyclist helpers rebuild and fill a table in the "test" schema from baselist thresholds and
' makefixform/fixedform lookups, all over the shared myCon.
Imports pelnodexModCommon

Public Class clsCform
    Public Public_Main As Object
    ''' <summary>
    ''' Made along with the instance; formPrint reads compressed signature bytes from it by record
    ''' auto number and signer kind.
    ''' </summary>
    Private Property FFsaves As FFsaves = New FFsaves()


    ''' <summary>
    ''' Fills in rows whose ff_time is blank. It sets ff_time to '000000' and appends '000000' to
    ''' ff_indate, and to ff_update and ff_dcdate when they hold a value, so a yyyyMMdd value
    ''' becomes yyyyMMdd000000.
    ''' </summary>
    Private Sub WriteTimeConvert()
        Dim SQL As String = ""


        Dim dataTable As DataTable
        Dim strWHERE As String

        strWHERE = " SELECT ff_auto, ff_time, ff_indate, ff_update, ff_dcdate from fixedform WHERE ff_time = '' "
        dataTable = My_SELECT(myCon, strWHERE, WSREC.DBDir)

        If dataTable.Rows.Count <> 0 Then
            For Each dr As DataRow In dataTable.Rows
                ' Checked again per row even though the SELECT already filtered on a blank
                ' ff_time.
                If dr("ff_time") = "" Then

                    SQL = " UPDATE fixedform SET ff_time = '000000' , ff_indate = '" & dr("ff_indate") & "000000' "

                    ' The three branches cover every case where at least one of ff_update and
                    ' ff_dcdate is filled. When both are blank, neither column is written, so a
                    ' blank never turns into '000000'.
                    If dr("ff_update") <> "" And dr("ff_dcdate") = "" Then
                        SQL &= ", ff_update = '" & dr("ff_update") & "000000' "

                    ElseIf dr("ff_update") = "" And dr("ff_dcdate") <> "" Then
                        SQL &= ", ff_dcdate = '" & dr("ff_dcdate") & "000000' "

                    ElseIf dr("ff_update") <> "" And dr("ff_dcdate") <> "" Then
                        SQL &= ", ff_update = '" & dr("ff_update") & "000000', ff_dcdate = '" & dr("ff_dcdate") & "000000'"
                    End If

                    ' ff_auto picks out the row, so each UPDATE changes a single record.
                    SQL &= " WHERE ff_auto = '" & dr("ff_auto") & "' "

                    My_EXECUTE(myCon, SQL, WSREC.DBDir)

                End If
            Next
        End If


    End Sub


    '''<summary>
    ''' 임상진단 테이블의 필드 속성 확인하는 함수
    ''' </summary>
    ''' <param name="tCon"></param>
    ''' <param name="dbName"></param>
    ''' <param name="tblname"></param>
    ''' <param name="fieldName"></param>
    ''' <returns></returns>
    Public Function fieldTypeSeek(tCon As MySql.Data.MySqlClient.MySqlConnection, dbName As String, tblname As String, fieldName As String) As Boolean
        Dim strWHERE As String
        Dim tDataTable As DataTable
        Dim arg2 As String = tblname
        ' Reads the declared column type from information_schema for that schema, table and
        ' column. The result is False only when the type is exactly 'varchar(12)'; any other type
        ' gives True, so CommonFormOpen's ALTER runs only for that one type.
        strWHERE = " select column_type from information_schema.columns WHERE table_name = '" & SqlText(arg2) & "' "
        strWHERE &= " AND table_schema = '" & SqlText(dbName) & "' "
        strWHERE &= " AND column_name = '" & SqlText(fieldName) & "' "

        tDataTable = My_SELECT(myCon, strWHERE, WSREC.DBDir)

        ' The comparison is on the full type text, so a case or length difference (for example
        ' varchar(8)) counts as not matching.
        If tDataTable.Rows(0)("column_type") = "varchar(12)" Then
            Return False
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' 통증 테이블에 필드가 존재하는지 확인하는 함수
    ''' </summary>
    ''' <param name="tCon"></param>
    ''' <param name="dbName"></param>
    ''' <param name="tblname"></param>
    ''' <param name="fieldName"></param>
    ''' <returns></returns>
    Public Function fieldStringSeek(tCon As MySql.Data.MySqlClient.MySqlConnection, dbName As String, tblname As String, fieldName As String) As Boolean
        Dim strWHERE As String
        Dim tDataTable As DataTable
        Dim arg2 As String = dbName & "." & tblname
        ' SHOW FIELDS filtered by field name returns one row when the column exists and none when
        ' it doesn't.
        strWHERE = " SHOW FIELDS FROM " & arg2 & " "
        strWHERE &= " WHERE field = '" & SqlText(fieldName) & "' "

        tDataTable = My_SELECT(myCon, strWHERE, WSREC.DBDir)

        ' CommonFormOpen adds the column when this returns False.
        If tDataTable.Rows.Count <> 0 Then
            Return True
        Else
            Return False
        End If

    End Function

    Public Sub FixFormCreateOpen(tUsrR As pelnodexVarSetup.clsVarSetup.userRecord)
        ' Opens the form-creation window modelessly and passes along the caller's user record.
        Dim frm As New frmFixFormCreate
        frm.mUsrR = tUsrR
        frm.Show()
    End Sub

    Public Sub PyoCreateOpen()
        ' Opened modelessly with no arguments.
        Dim frm As New frmPyoCreate
        frm.Show()

    End Sub

    Public Sub NsYcListOpen(Station As String)
        ' The station value is set before Show so the list window can use it when it loads.
        Dim frm As New NsYcHighList()
        frm.Station = Station
        frm.Show()
    End Sub

    ''' <summary>
    ''' Returns False when the user cancels at the conversion-in-progress prompt or when
    ''' frm.firstSetting rejects the inputs. Otherwise it shows the form modelessly and returns
    ''' True.
    ''' </summary>
    Public Function CommonFormOpen(ByVal tUsrR As pelnodexVarSetup.clsVarSetup.userRecord, Optional ByVal tab As String = "", Optional ByVal Chart As String = "", Optional ByVal tEMRSignAuto As String = "", Optional ByVal Searchdate As String = "", Optional ByVal weibgu As String = "", Optional ByVal Jinchal As String = "", Optional ByVal Ibymd As String = "") As Boolean

        ' An empty weibgu falls back to "1" before it reaches firstSetting.
        If weibgu = "" Then
            weibgu = "1"
        End If

        Dim dataTable As DataTable
        Dim authController As CFauthController

        ' The log table goes into the companion schema named WSREC.DBDir plus "log". It is created
        ' only together with a new fixedform table.
        If TableExist(myCon, "", WSREC.DBDir, "fixedform", False) = False Then
            TableCreate(myCon, "", WSREC.DBDir, "fixedform")
            TableCreate(myCon, "", WSREC.DBDir & "log", "fixedformlog")
        End If

        If TableExist(myCon, "", WSREC.DBDir, "fixedformauth", False) = False Then
            TableCreate(myCon, "", WSREC.DBDir, "fixedformauth")
        End If

        If TableExist(myCon, "", WSREC.DBDir, "naksangyewelist", False) = False Then
            TableCreate(myCon, "", WSREC.DBDir, "naksangyewelist")
        End If

        ' The controller is made on each open, but its seeding steps run only while no auth data
        ' exists yet.
        authController = New CFauthController()

        ' When no auth data exists, form sets are switched off and both grant calls receive the
        ' user who is opening the window.
        If authController.CFAuthDataExistchk() = False Then

            'FormSet 설정
            authController.UseFormSet(False)


            authController.GiveAuthToBD(tUsrR)
            authController.GiveAuthToJin(tUsrR)
        End If

        ' These schema steps run in order on every open. Each one checks first, so repeat opens
        ' change nothing. ff_end is placed after ff_dc and defaults to '0'.
        If fieldStringSeek(myCon, WSREC.DBDir, "fixedform", "ff_end") = False Then

            Dim SQL As String
            SQL = " ALTER TABLE fixedform "
            SQL &= " ADD COLUMN ff_end VARCHAR(1) NOT NULL DEFAULT '0' AFTER ff_dc "
            My_EXECUTE(myCon, SQL, WSREC.DBDir)
        End If

        ' A False result means the column is varchar(12); it is changed to VARCHAR(8) NOT NULL
        ' before ff_ibtime is added right after it.
        If fieldTypeSeek(myCon, WSREC.DBDir, "fixedform", "ff_ibymd") = False Then

            Dim SQL As String = Nothing
            SQL = " ALTER TABLE fixedform MODIFY ff_ibymd VARCHAR(8) NOT NULL"
            My_EXECUTE(myCon, SQL, WSREC.DBDir)
        End If

        'ff_ibtime 필드 추가
        If fieldStringSeek(myCon, WSREC.DBDir, "fixedform", "ff_ibtime") = False Then

            Dim SQL As String = Nothing
            SQL = " ALTER TABLE fixedform "
            SQL &= " ADD COLUMN ff_ibtime VARCHAR(4) NOT NULL AFTER ff_ibymd "
            My_EXECUTE(myCon, SQL, WSREC.DBDir)
        End If

#Region "통증테이블 변환 여부 확인"

        Dim PainSQL As String = Nothing
        Dim ShowConversion As Boolean = True

        ' The baselist row with bl_gubun '14' holds the conversion state in bl_code. 'Y' skips the
        ' dialog. 'P' asks whether to continue, and Cancel returns False. Any other code, or no
        ' row at all, leaves ShowConversion True.
        PainSQL = " SELECT * FROM baselist WHERE bl_gubun = '14' "
        dataTable = My_SELECT(myCon, PainSQL, WSREC.DBDir)
        If dataTable.Rows.Count <> 0 Then
            Dim TryYN As String = dataTable.Rows(0)("bl_code")
            If TryYN = "Y" Then
                '이미 통증테이블 변환 작업이 이루어진 상태
                ShowConversion = False
            ElseIf TryYN = "P" Then
                '통증테이블 변환 작업 중인 상태
                If Msg("통증테이블 변환이 아직 완료되지 않았거나 다른 PC에서 변환 진행 중입니다. 계속하시겠습니까?", MessageBoxButtons.OKCancel, 1, "") = Windows.Forms.DialogResult.Cancel Then
                    Return False
                End If
            End If
        Else
            '기록 없음. 변환 이루어지지 않았거나 공통서식 작성기능 이전임.

        End If

        ' The conversion dialog is modal, so the main form opens only after it closes.
        If ShowConversion Then
            Dim frmPCon As New frmPainConversion
            frmPCon.ShowDialog()
        End If

#End Region

        Dim frm As New frmCommonForm

        ' Maps the caller's tab caption to a frmCommonForm tab key. "전체" clears it, the two MMSE
        ' captions share tci5, and the two "폐렴" captions share tci8. An unknown caption passes
        ' through unchanged.
        Select Case tab
            Case "전체"
                tab = ""
            Case "낙상"
                tab = "tci1"
            Case "낙상사고"
                tab = "tci2"
            Case "욕창"
                tab = "tci3"
            Case "통증"
                tab = "tci4"
            Case "MMSE-K"
                tab = "tci5"
            Case "K-MMSE"
                tab = "tci5"
            Case "GDS"
                tab = "tci6"
            Case "CDR"
                tab = "tci7"
            Case "폐렴", "폐렴중증도"
                tab = "tci8"
            Case Else

        End Select

        '서명 저장 전환 여부 체크하여 불러오기
        If UCase(WSREC.Setup240) = "Y" Then
            ' With Setup240 'Y', the signature is read from the current year's emrsign table using
            ' tEMRSignAuto. Otherwise it comes from the user's member record.
            frm.EMRSignImage = EMRSignRead(tEMRSignAuto, Format(DateTime.Now, "yyyyMMdd"))
        Else
            frm.EMRSignImage = EMRSignReadID(tUsrR)
        End If

        ' firstSetting receives the normalized tab and weibgu. A False result skips Show and
        ' returns False.
        Dim Chk As Boolean = frm.firstSetting(tUsrR, Chart, tab, Searchdate, weibgu, Jinchal, Ibymd)
        If Chk Then
            frm.Show()
        Else
            Return False
        End If

        ' Only this local reference is dropped; the shown form stays open on its own.
        frm = Nothing

        Return True
    End Function

    Public Function AddFormFlow(tUsrR As pelnodexVarSetup.clsVarSetup.userRecord, Chart As String, Fname As String, Fcode As String, Optional tEMRSignAuto As String = "", Optional Searchdate As String = "")
        ' The form is filled in but not shown here. The form's own AddFormFlow takes over with a
        ' new spread named "newSpr".
        Dim frm As New frmCommonForm
        With frm
            Dim spr As FarPoint.Win.Spread.FpSpread = New FarPoint.Win.Spread.FpSpread
            spr.Name = "newSpr"

            '서명 저장 전환 여부 체크하여 불러오기
            If UCase(WSREC.Setup240) = "Y" Then
                ' Uses the same signature-source choice as CommonFormOpen, based on Setup240.
                .EMRSignImage = EMRSignRead(tEMRSignAuto, Format(DateTime.Now, "yyyyMMdd"))
            Else
                .EMRSignImage = EMRSignReadID(tUsrR)
            End If

            frm.mUsrR = tUsrR
            If Searchdate <> "" Then
                ' Searchdate is read as yyyyMMdd and rebuilt as yyyy-MM-dd text before conversion.
                ' An empty value leaves the date picker unchanged.
                frm.dtpWrYmd.Value = Convert.ToDateTime(Left(Searchdate, 4) + "-" + Mid(Searchdate, 5, 2) + "-" + Mid(Searchdate, 7, 2))
            End If

            ' Fcode is placed in txtSelectForm before AddFormFlow runs, so the form can see the
            ' selected code.
            .txtSelectForm.Text = Fcode

            .AddFormFlow(spr, Chart, Fname, Fcode)

        End With

    End Function


    Private Function EMRSignReadID(tUsrR As pelnodexVarSetup.clsVarSetup.userRecord) As Image
        EMRSignReadID = Nothing

        ' user_jungji is compared as yyyyMMdd text, so text order matches date order.
        Dim ymd As String = Format(DateTime.Now, "yyyyMMdd")

        ' Only members whose user_jungji is blank or later than today match the ID.
        Dim sqlQuery As String = " SELECT user_sign from member WHERE user_id = '" & SqlText(tUsrR.ID) & "' AND (user_jungji = '' or user_jungji > '" & ymd & "') "
        Dim dataTable As DataTable = My_SELECT(myCon, sqlQuery, WSREC.DBDir)

        '본인 정보가 username_sign에 등록되어 있을 경우 
        If dataTable.Rows.Count > 0 AndAlso IsDBNull(dataTable.Rows(0)("user_sign")) = False Then
            ' Returns Nothing when no member matches or when user_sign is NULL.
            Return ImgLoad(dataTable.Rows(0)("user_sign"))
        End If

    End Function

    Friend Function EMRSignRead(EMRSignAuto As String, Ymd As String) As Image

        EMRSignRead = Nothing

        'EMR Sign Auto 확인 후 EMRSignYYYY Table에서 읽어온다.
        Dim emrAuto As Integer = Val(Mid(EMRSignAuto, 7))

        ' The key is Val of everything from the 7th character of EMRSignAuto. Val stops at the
        ' first non-digit, so a short or non-numeric value gives 0, and the function returns
        ' Nothing without a query.
        If emrAuto > 0 Then
            Dim SQL As String
            ' The table name is emrsign followed by the first four characters of Ymd, so each
            ' year's signatures live in their own table.
            SQL = " SELECT es_sign FROM emrsign" & Left(Ymd, 4)
            SQL &= " WHERE es_auto = " & Val(emrAuto)

            Dim result As DataTable = My_SELECT(myCon, SQL, WSREC.DBDir)
            If result.Rows.Count > 0 Then

                ' A matching row with a NULL es_sign gives Nothing, the same as no row.
                If IsDBNull(result.Rows(0)("es_sign")) = True Then
                    Return Nothing
                End If

                Return ImgLoad(result.Rows(0)("es_sign"))
            End If
        End If

    End Function

    '공통서식 1개 row에 대한 데이터 세팅
    Public Function cfDataReadFromDR(dR As DataRow) As pelnodexCalculateStructure.clsCalculateStructure.CommonformRecord
        ' Columns are copied one for one. bsCode is looked up separately, and the field array
        ' holds ff_field1 to ff_field100.
        Dim rsC As pelnodexCalculateStructure.clsCalculateStructure.CommonformRecord = New pelnodexCalculateStructure.clsCalculateStructure.CommonformRecord

        ' Columns missing from the row yield Nothing, so rows from narrower SELECTs can still be
        ' loaded. A NULL (the signature blobs of a row saved by ffSaves) yields Nothing as well.
        Dim dataGet As Func(Of String, Object) = Function(Str As String)
                                                     If dR.Table.Columns.Contains(Str) AndAlso Not IsDBNull(dR.Item(Str)) Then
                                                         Return dR.Item(Str)
                                                     Else
                                                         Return Nothing
                                                     End If

                                                 End Function

        'commonform에 내장된 데이터를 로딩해준다.
        rsC.Auto = dataGet("ff_auto")
        rsC.Chart = dataGet("ff_chart")
        rsC.Yuhyung = dataGet("ff_yuhyung")

        rsC.Jinchal = dataGet("ff_jinchal")
        rsC.Ibymd = dataGet("ff_ibymd")
        rsC.Ibtime = dataGet("ff_ibtime")


        rsC.WriteYmd = dataGet("ff_ymd")
        rsC.WriteTime = dataGet("ff_time")

        ' Must come after Chart, WriteYmd and Ibymd are set, because the bsh lookup filters on all
        ' three.
        rsC.bsCode = GetBscode_Bsh(rsC.Chart, rsC.WriteYmd, rsC.Ibymd)

        rsC.gubun = dataGet("ff_gubun")
        rsC.Sebugubun = dataGet("ff_sebugubun")

        rsC.Score = dataGet("ff_score")

        ' An upper bound of 100 gives indices 0 to 100. Index 0 is left unset, so field(i) lines
        ' up with ff_field{i}.
        ReDim Preserve rsC.field(100)

        For i As Integer = 1 To 100
            rsC.field(i) = dataGet("ff_field" & i)
        Next

        rsC.fftext1 = dataGet("ff_text1")
        rsC.fftext2 = dataGet("ff_text2")
        rsC.fftext3 = dataGet("ff_text3")
        rsC.fftext4 = dataGet("ff_text4")
        rsC.fftext5 = dataGet("ff_text5")

        ' These hold the raw stored blobs. formPrint may replace them with decompressed copies
        ' from FFsaves.
        rsC.ITB = dataGet("ff_insign")
        rsC.ITBDoctor = dataGet("ff_sign5")    '서명 추가

        rsC.InUser = dataGet("ff_inuser")
        rsC.Dc = dataGet("ff_dc")

        Return rsC
    End Function


    Public Sub CFormLoad(sprObj As FarPoint.Win.Spread.FpSpread, nSheet As Integer, cfR As pelnodexCalculateStructure.clsCalculateStructure.CommonformRecord, gubun As String)
        If sprObj Is Nothing Then
            ' A Nothing spread is replaced by a local one with a single sheet so formPrint can
            ' still run. That spread does not reach the caller.
            sprObj = New FarPoint.Win.Spread.FpSpread
            sprObj.Sheets.Add(New FarPoint.Win.Spread.SheetView())
        End If

        formPrint(sprObj, nSheet, cfR, gubun, False)
    End Sub


    Private Sub formPrint(sprObj As FarPoint.Win.Spread.FpSpread, nSheet As Integer, cfR As pelnodexCalculateStructure.clsCalculateStructure.CommonformRecord, gubun As String, print As Boolean)
        Dim p_Str As String
        Dim p_doctorStr As String '의사 서명 추가

        ' When FFsaves has compressed input-signature bytes for this auto, they override cfR.ITB
        ' after GZip decompression. The doctor signature is checked only inside this branch.
        If FFsaves.ffSetSign(cfR.Auto, EnumFixedFormSaves.입력) IsNot Nothing Then
            Try
                ' If this decompression fails, the outer Catch shows a message and clears ITB. The
                ' doctor lookup below is skipped because it sits in the same Try.
                Dim _item = ConvenientLib.Compressions.Utils.GZipUtils.Decompress(FFsaves.ffSetSign(cfR.Auto, EnumFixedFormSaves.입력))
                cfR.ITB = _item

                If FFsaves.ffSetSign(cfR.Auto, EnumFixedFormSaves.의사) IsNot Nothing Then
                    Try
                        Dim _doctorItem = ConvenientLib.Compressions.Utils.GZipUtils.Decompress(FFsaves.ffSetSign(cfR.Auto, EnumFixedFormSaves.의사))
                        cfR.ITBDoctor = _doctorItem
                    Catch ex As Exception
                        ' A bad doctor signature clears only ITBDoctor and keeps the input
                        ' signature.
                        Msg("해당 서식의 의사사인 저장이 잘못되었습니다. 공통서식 삭제 후 다시 저장해주세요!!", MessageBoxButtons.OK, 1, "")
                        cfR.ITBDoctor = Nothing
                    End Try
                End If
            Catch ex As Exception
                Msg("해당 서식의 사인 저장이 잘못되었습니다. 공통서식 삭제 후 다시 저장해주세요!!", MessageBoxButtons.OK, 1, "")
                cfR.ITB = Nothing
            End Try
        End If

        If cfR.ITB IsNot Nothing Then
            ' Signatures go through hex text and back to bytes. When a signature is missing, the
            ' string stays Nothing, which compares equal to "" in VB, so no image is set.
            p_Str = Bytes_To_Hex(cfR.ITB)
        End If

        If cfR.ITBDoctor IsNot Nothing Then
            p_doctorStr = Bytes_To_Hex(cfR.ITBDoctor)
        End If

        ' Each known gubun code gets its own frmPrint00, with Me as public_Main and the input
        ' signature image, and loads sheet nSheet of sprObj. An unknown code loads nothing.
        Select Case gubun
            Case "A1"
                Dim frm1 As New frmPrint00
                frm1.public_Main = Me
                If p_Str <> "" Then
                    Dim buf As New Bitmap(ImgLoad(Hex_To_Bytes(p_Str)))
                    frm1.EMRSignImage = buf
                End If
                frm1.A1PrintLoad(sprObj, nSheet, gubun, cfR, False, False)
                ' Leaving here has the same effect as falling out of the Select.
                Exit Sub
            Case "A1_2"
                Dim frm1_2 As New frmPrint00
                frm1_2.public_Main = Me
                If p_Str <> "" Then
                    Dim buf As New Bitmap(ImgLoad(Hex_To_Bytes(p_Str)))
                    frm1_2.EMRSignImage = buf
                End If
                frm1_2.A1_2PrintLoad(sprObj, nSheet, gubun, cfR, False, False)
            Case "A2"
                Dim frm2 As New frmPrint00
                frm2.public_Main = Me
                If p_Str <> "" Then
                    Dim buf As New Bitmap(ImgLoad(Hex_To_Bytes(p_Str)))
                    frm2.EMRSignImage = buf
                End If
                frm2.A2PrintLoad(sprObj, nSheet, gubun, cfR, False, False)
            Case "B1"
                Dim frm3 As New frmPrint00
                frm3.public_Main = Me
                If p_Str <> "" Then
                    Dim buf As New Bitmap(ImgLoad(Hex_To_Bytes(p_Str)))
                    frm3.EMRSignImage = buf
                End If
                frm3.B1PrintLoad(sprObj, nSheet, gubun, cfR, False, False)
            Case "B2"
                Dim frm4 As New frmPrint00
                frm4.public_Main = Me
                If p_Str <> "" Then
                    Dim buf As New Bitmap(ImgLoad(Hex_To_Bytes(p_Str)))
                    frm4.EMRSignImage = buf
                End If
                frm4.B2PrintLoad(sprObj, nSheet, gubun, cfR, False, False)
            Case "C1"
                Dim frm5 As New frmPrint00
                frm5.public_Main = Me
                If p_Str <> "" Then
                    Dim buf As New Bitmap(ImgLoad(Hex_To_Bytes(p_Str)))
                    frm5.EMRSignImage = buf
                End If
                frm5.C1PrintLoad(sprObj, nSheet, gubun, cfR, False, False)
            Case "D1"
                Dim frm6 As New frmPrint00
                frm6.public_Main = Me

                If p_Str <> "" Then
                    Dim buf As New Bitmap(ImgLoad(Hex_To_Bytes(p_Str)))
                    frm6.EMRSignImage = buf
                End If

                ' D1 and D2 are the only layouts that attach a doctor signature image.
                If p_doctorStr <> "" Then


                    Dim DoctorBuf As New Bitmap(ImgLoad(Hex_To_Bytes(p_doctorStr)))
                    frm6.EMRDoctorSignImage = DoctorBuf
                End If

                frm6.D1PrintLoad(sprObj, nSheet, gubun, cfR, False, False, False)
            Case "D2"
                Dim frm7 As New frmPrint00
                frm7.public_Main = Me
                If p_Str <> "" Then
                    Dim buf As New Bitmap(ImgLoad(Hex_To_Bytes(p_Str)))
                    frm7.EMRSignImage = buf
                End If

                If p_doctorStr <> "" Then
                    Dim DoctorBuf As New Bitmap(ImgLoad(Hex_To_Bytes(p_doctorStr)))
                    frm7.EMRDoctorSignImage = DoctorBuf
                End If
                ' A baselist 'cf' row named D2 switches the last D2 loader flag to True.
                If MMSED2chk() Then
                    frm7.D2PrintLoad(sprObj, nSheet, gubun, cfR, False, False, True)
                Else
                    frm7.D2PrintLoad(sprObj, nSheet, gubun, cfR, False, False, False)
                End If

            Case "E1"
                Dim frm8 As New frmPrint00
                frm8.public_Main = Me
                If p_Str <> "" Then
                    Dim buf As New Bitmap(ImgLoad(Hex_To_Bytes(p_Str)))
                    frm8.EMRSignImage = buf
                End If
                frm8.E1PrintLoad(sprObj, nSheet, gubun, cfR, False, False)
            Case "F1"
                Dim frm9 As New frmPrint00
                frm9.public_Main = Me
                If p_Str <> "" Then
                    Dim buf As New Bitmap(ImgLoad(Hex_To_Bytes(p_Str)))
                    frm9.EMRSignImage = buf
                End If
                frm9.F1PrintLoad(sprObj, nSheet, gubun, cfR, False, False)
            Case "G1"
                Dim frm10 As New frmPrint00
                frm10.public_Main = Me
                If p_Str <> "" Then
                    Dim buf As New Bitmap(ImgLoad(Hex_To_Bytes(p_Str)))
                    frm10.EMRSignImage = buf
                End If

                ' Age 18 goes to the adult layout and 17 to the child layout.
                If cfR.Age >= 18 Then
                    frm10.G1AdultPrintLoad(sprObj, nSheet, gubun, cfR, False, False)
                Else
                    frm10.G1ChildPrintLoad(sprObj, nSheet, gubun, cfR, False, False)
                End If

            Case Else

        End Select

    End Sub

    Private Function GetBscode_Bsh(Chart As String, Ymd As String, IbYmd As String) As String
        Dim sqlQuery As String = ""

        ' Finds the bsh row for this chart and admission date with the latest bsh_ymd on or before
        ' Ymd. The dates compare as yyyyMMdd text.
        sqlQuery = " SELECT *  FROM bsh "
        sqlQuery &= " WHERE bsh_chart = '" & SqlText(Chart) & "' "
        sqlQuery &= " AND bsh_ibymd = '" & SqlText(IbYmd) & "' "
        sqlQuery &= " AND bsh_ymd <= '" & SqlText(Ymd) & "' "
        sqlQuery &= " ORDER BY bsh_ymd DESC "

        Dim dataTable As DataTable = My_SELECT(myCon, sqlQuery, WSREC.DBDir)

        If dataTable.Rows.Count = 0 Then
            Return ""
        Else
            ' Returns "" when no row matches. A NULL bsh_bscode also becomes "" because of the &
            ' "" concatenation, and Trim removes padding.
            Return Trim(dataTable.Select()(0)("bsh_bscode") & "")
        End If

    End Function

    Public Shared Sub GetNSYCTable()

        ' Drops and recreates nsyclist in the "test" schema, so every earlier row is gone after
        ' each call.
        If TableExist(myCon, "", "test", "nsyclist", False) Then
            Dim SQL As String = " Drop Table nsyclist "
            My_EXECUTE(myCon, SQL, "test")
        End If

        ' The primary key on (ny_chart, ny_gubun) lets SetNsYc's REPLACE INTO keep one row per
        ' chart and category.
        Dim SQL2 As String = " CREATE TABLE nsyclist ( 
    ny_chart Char(8) Not NULL, 
    ny_suname Char(12) Not NULL, 
    ny_gubun VARCHAR(1) Not NULL, 
    ny_writeyn varchar(1) Not NULL, 
    ny_ibymd varchar(8) Not NULL, 
    ny_teymd varchar(8) Not NULL, 
    ny_bscode VARCHAR(10) NOT NULL,
    PRIMARY KEY( ny_chart, ny_gubun ));"

        My_EXECUTE(myCon, SQL2, "test")

    End Sub


    Public Shared Function NsYcHighGubun(chart As String, Gubun As String) As Boolean
        ' The threshold comes from the baselist CF row whose code is Gubun plus '1'. For 'A',
        ' bl_etc1 "1번" gives 51 and anything else gives 15; 'B' gives 10.
        Dim SQL As String = " SELECT bl_code, bl_etc1 FROM baselist WHERE bl_gubun = 'CF' "
        Dim ChkScore As Integer

        ' An empty Gubun queries both A1 and B1, but the Select below matches neither, so ChkScore
        ' stays 0.
        If Gubun = "" Then
            SQL &= " And (bl_code = 'A1' or bl_code = 'B1') "
        Else
            SQL &= String.Format(" And bl_code = '{0}1' ", SqlText(Gubun))
        End If

        Dim dt As DataTable = My_SELECT(myCon, SQL, WSREC.DBDir)

        If dt.Rows.Count <> 0 Then
            Select Case Gubun
                Case "A"
                    If dt.Rows(0)("bl_etc1") = "1번" Then
                        ChkScore = 51
                    Else
                        ChkScore = 15
                    End If

                Case "B"
                    ChkScore = 10
                Case Else

            End Select

        End If

        SQL = Nothing
        dt = Nothing

        ' Matches fixedform rows for the chart whose gubun starts with the Gubun letter. For
        ' example, 'A' with threshold 51 counts a score of 51 or more, while 'B' with 10 counts 10
        ' or less. Other letters get no score filter.
        SQL = String.Format(" SELECT 1 FROM fixedform WHERE ff_chart = '{0}' 
             AND left(ff_gubun, 1) = '{1}' ", SqlText(chart), SqlText(Gubun))

        If Gubun = "A" Then
            SQL &= String.Format(" And ff_score >= {0} ", ChkScore)
        ElseIf Gubun = "B" Then
            SQL &= String.Format(" And ff_score <= {0} ", ChkScore)
        End If

        dt = My_SELECT(myCon, SQL, WSREC.DBDir)

        If dt.Rows.Count <> 0 Then
            Return True
        Else
            Return False
        End If

    End Function

    Public Shared Sub SetNsYc(Chart As String, Suname As String, Gubun As String, Ibymd As String, TeYmd As String, bsCode As String)
        ' Ymd is today, so ny_writeyn records whether the matching prevention form was written
        ' today.
        Dim Ymd As String = DateTime.Now.ToString("yyyyMMdd")
        Dim tSQL As String
        Dim Pwrite As String
        Dim HighGubun As Integer

        If PwriteYN(Chart, Gubun, Ymd) = True Then
            Pwrite = "Y"
        Else
            Pwrite = "N"
        End If

        ' "낙상" stores 1 and "욕창" stores 2. Any other category leaves the Integer at 0.
        If Gubun = "낙상" Then
            HighGubun = "1"
        ElseIf Gubun = "욕창" Then
            HighGubun = "2"
        End If

        ' The value order must match GetNSYCTable's column order: chart, suname, gubun, writeyn,
        ' ibymd, teymd, bscode.
        tSQL = String.Format(" REPLACE INTO nsyclist VALUES ('{0}', '{1}', '{2}', '{3}', '{4}', '{5}', '{6}' ) ", SqlText(Chart), SqlText(Suname), HighGubun, Pwrite, SqlText(Ibymd), SqlText(TeYmd), SqlText(bsCode))

        My_EXECUTE(myCon, tSQL, "test")

    End Sub

    Public Shared Function PwriteYN(Chart As String, Gubun As String, Ymd As String) As Boolean

        Dim SQL As String
        Dim tDT As DataTable
        Dim PwriteCode As String

        ' Picks one mff_code from makefixform whose name, with spaces removed, starts with "낙상예방"
        ' or "욕창예방", depending on Gubun. Other Gubun values add no name filter.
        SQL = " SELECT mff_code FROM makefixform WHERE 1=1"

        If Gubun = "낙상" Then
            SQL &= " AND replace(mff_name, ' ', '') like '낙상예방%' "
        ElseIf Gubun = "욕창" Then
            SQL &= " AND replace(mff_name, ' ', '') like '욕창예방%' "
        End If

        SQL &= " GROUP BY mff_code limit 1"

        tDT = My_SELECT(myCon, SQL, WSREC.DBDir)

        ' The first code returned becomes the ff_gubun that is searched in fixedform below.
        PwriteCode = tDT.Rows(0)("mff_code")

        SQL = Nothing
        tDT = Nothing

        ' Returns True when the chart has a fixedform row with that code on Ymd whose ff_dc is not
        ' '1'.
        SQL = String.Format(" SELECT * FROM fixedform WHERE 1=1
             AND ff_gubun = '{0}'
             AND ff_chart = '{1}'
             AND ff_dc <> '1'
             AND ff_ymd = '{2}' ", SqlText(PwriteCode), SqlText(Chart), SqlText(Ymd))

        tDT = My_SELECT(myCon, SQL, WSREC.DBDir)

        If tDT.Rows.Count <> 0 Then
            Return True
        End If

        Return False

    End Function

    Public Shared Function Conv()

        ' Returns the Boolean result of FFConv.FFSignConv as is.
        Dim ff As FFConv = New FFConv

        If ff.FFSignConv() Then
            Return True
        Else
            Return False
        End If

    End Function

    Public Shared Function MMSED2chk() As Boolean
        ' formPrint calls this for each D2 record to choose the loader's last flag.
        Dim SQL As String = " SELECT 1 FROM baselist WHERE bl_gubun = 'cf' AND bl_myung = 'D2' "
        Dim dt As DataTable = My_SELECT(myCon, SQL, WSREC.DBDir)

        If dt.Rows.Count <> 0 Then
            Return True
        Else
            Return False
        End If

    End Function

    Public Sub FixedFormAuthOpen(tUsrR As pelnodexVarSetup.clsVarSetup.userRecord)
        ' Opens the auth window modelessly with the caller's user record.
        Dim frm As New frmCFAuth
        frm.uUsrR = tUsrR
        frm.Show()
    End Sub

    Private Shared Function SqlText(value As String) As String
        ' Nothing becomes "". Any other value goes through MySqlHelper.EscapeString, which escapes
        ' quotes and backslashes so it can sit inside a single-quoted SQL literal.
        If value Is Nothing Then
            Return ""
        End If
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(value)
    End Function
End Class
