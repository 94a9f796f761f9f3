' A saved fixedform record rendered through clsCform.CFormLoad (frmPrint00.*PrintLoad).
Imports System.Drawing.Imaging
Imports System.IO
Imports FarPoint.Win.Spread
Imports MySql.Data.MySqlClient
Imports pelnodexCalculateStructure.clsCalculateStructure
Imports pelnodexModCommon

''' <summary>
''' Each test saves or builds a record, renders it into a new spread and reads cells by their Tag.
''' </summary>
Public Class PrintTests

    ''' <summary>
    ''' Write date of every saved record.
    ''' </summary>
    Private Const Ymd As String = "20301231"

    ' Saves a record with FFsaves.ffSaves (fields "n=value;…", ff_field n) and its GZip signature
    ' with ffSignSaves (D1/D2 also as the doctor's), then does what the host's CFormLoad entry
    ' does: reads the row, cfDataReadFromDR, CFormLoad into a new spread.
    Private Function SaveAndRender(code As String, chart As String, fields As String, sign As Bitmap, ByRef auto As Integer) As SheetView
        TestHost.Start()
        If Not modCommon.TableExist(modCommon.myCon, "", modCommon.WSREC.DBDir, "fixedformsign") Then modCommon.TableCreate(modCommon.myCon, "", modCommon.WSREC.DBDir, "fixedformsign")
        ' CommonformRecord is a structure. It is boxed first so that FieldInfo.SetValue below
        ' changes this instance rather than a copy, and it is unboxed again after the fields are
        ' set.
        Dim box As ValueType = New CommonformRecord With {.Chart = chart, .gubun = code, .weibgu = "I", .WriteYmd = Ymd, .WriteTime = "0930",
                                                        .Ibymd = "20301201", .Ibtime = "1000", .Score = "17", .InUser = "PRINTTEST", .UserID = "admin"}
        ' 101 elements, indexes 0 to 100.
        Dim g(100) As String
        For Each kv In fields.Split(";"c).Select(Function(p) p.Split("="c))
            ' "2=158" sets g(1) for G codes and field2 otherwise; for non-G codes g stays all
            ' Nothing, yet it still replaces cf.field.
            If code.StartsWith("G") Then g(CInt(kv(0)) - 1) = kv(1) Else GetType(CommonformRecord).GetField("field" & kv(0)).SetValue(box, kv(1))
        Next
        Dim cf As CommonformRecord = box
        cf.field = g
        Dim saves As New FFsaves
        saves.ffSaves(cf, auto, EnumFixedFormSaves.입력)
        Using ms As New MemoryStream
            sign.Save(ms, ImageFormat.Png)
            cf.Auto = auto
            ' PNG bytes, GZip-compressed; the same bytes serve as the doctor's signature.
            cf.ITB = ConvenientLib.Compressions.Utils.GZipUtils.Compress(ms.ToArray())
            cf.ITBDoctor = cf.ITB
        End Using
        ' The last argument is True for D codes, which also store the doctor's signature.
        saves.ffSignSaves(cf, EnumFixedFormSaves.입력, code.StartsWith("D"))

        Dim dt As New DataTable
        ' wj supplies the name, sex and birthday, which are set on the record after it is read.
        Using cmd As New MySqlCommand("SELECT fixedform.*, wj_suname, wj_sex, wj_birthday FROM fixedform LEFT JOIN wj ON wj_chart = ff_chart WHERE ff_auto = @auto", modCommon.myCon)
            cmd.Parameters.AddWithValue("@auto", auto)
            Using da As New MySqlDataAdapter(cmd)
                da.Fill(dt)
            End Using
        End Using
        Dim host As New clsCform
        Dim rec = host.cfDataReadFromDR(dt.Rows(0))
        rec.SuName = dt.Rows(0)("wj_suname") & ""
        rec.Sex = dt.Rows(0)("wj_sex") & ""
        ' Age is counted up to today.
        rec.Age = modCommon.AgeCalculate2(Format(Now, "yyyyMMdd"), dt.Rows(0)("wj_birthday") & "")
        Dim spr As New FpSpread
        ' CFormLoad fills sheet 0, which is created here.
        spr.Sheets.Add(New SheetView())
        host.CFormLoad(spr, 0, rec, rec.gubun)
        Return spr.Sheets(0)
    End Function

    Private Shared Sub Remove(auto As Integer)
        ' Both statements share @a, so one parameter removes both the form and its signature.
        Using cmd As New MySqlCommand("DELETE FROM fixedform WHERE ff_auto = @a; DELETE FROM fixedformsign WHERE ffs_ffauto = @a", modCommon.myCon)
            cmd.Parameters.AddWithValue("@a", auto)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ' D2 is the form in use only while baselist holds the D2 texts (clsCform.MMSED2chk, saved by
    ' frmHMChange); its print layout is built from them. Adds them when missing: True if added.
    Private Shared Function D2Texts(add As Boolean) As Boolean
        ' NOT EXISTS adds the 43 rows only when no D2 text is stored, with seq 42 holding the
        ' title; the delete touches only PRINTTEST rows. ExecuteNonQuery's affected-row count
        ' tells whether anything changed.
        Dim sql = If(add, "INSERT INTO baselist (bl_gubun, bl_code, bl_myung, bl_user, bl_etc1) SELECT 'CF', CONCAT('D2_', seq), 'D2', 'PRINTTEST', IF(seq = 42, 'MMSE-K', CONCAT('항목', seq)) FROM seq_0_to_42 WHERE NOT EXISTS (SELECT 1 FROM baselist WHERE bl_gubun = 'CF' AND bl_myung = 'D2')",
                      "DELETE FROM baselist WHERE bl_myung = 'D2' AND bl_user = 'PRINTTEST'")
        Using cmd As New MySqlCommand(sql, modCommon.myCon)
            Return cmd.ExecuteNonQuery() > 0
        End Using
    End Function

    Private Shared Function Pixels(img As Object) As String
        Using ms As New MemoryStream
            ' Encodes to PNG and Base64 so that two images can be compared by content as strings.
            DirectCast(img, Image).Save(ms, ImageFormat.Png)
            Return Convert.ToBase64String(ms.ToArray())
        End Using
    End Function

    ' checks: "tag=text" must hold the text, "tag*other" must show a check image other than the
    ' unchecked box "other".
    <Theory>
    <InlineData("A1", "10000001", "1=1", "1A*1B", True)>
    <InlineData("A1_2", "10000001", "5=1", "B1*B2", True)>
    <InlineData("A2", "10000001", "1=62;2=158", "1체중=62;1신장=158", False)>
    <InlineData("B1", "10000001", "1=2;4=3", "기동력2*기동력1;감각3*감각1", True)>
    <InlineData("B2", "10000001", "1=3;4=2", "감각3*감각1;기동력2*기동력1", True)>
    <InlineData("C1", "10000001", "1=1;3=6", "VASscore=6;VAS6*VAS5;통증유*통증무", False)>
    <InlineData("D1", "10000001", "1=0", "시간1_0*시간1_1", True)>
    <InlineData("D2", "10000001", "1=0", "기억등록A0*기억등록A1", True)>
    <InlineData("E1", "10000001", "1=3", "GDS3*GDS1", True)>
    <InlineData("F1", "10000001", "1=2;2=1", "기억력점수=2;지남력점수=1", True)>
    <InlineData("G1", "10000001", "1=0;2=93;8=2", "폐렴구분= 지역사회 획득 폐렴 ;산소포화도=93;점수1=2", True)>
    <InlineData("G1", "10000003", "1=1;2=95;3=2", "폐렴구분= 기타폐렴(병원 내 폐렴 등) ;산소포화도=95;중증도1=중증", True)>
    Public Sub SavedRecordRendersItsValues(code As String, chart As String, fields As String, checks As String, total As Boolean)
        Dim auto As Integer
        Dim sign As New Bitmap(20, 10)
        ' One red pixel, looked for later in each rendered signature.
        sign.SetPixel(3, 3, Color.Red)
        TestHost.Start()
        ' AndAlso calls D2Texts only for D2, and added is True only if this run inserted the
        ' texts, so only then are they removed.
        Dim added = code = "D2" AndAlso D2Texts(True)
        Try
            Dim sv = SaveAndRender(code, chart, fields, sign, auto)
            ' Cells are found by Tag anywhere on the sheet.
            Dim cell = Function(tag As String) sv.GetCellFromTag(Nothing, tag)
            Assert.Equal(chart, cell("등록번호").Value & "")
            Assert.Equal(If(chart = "10000001", "김영희", "박지민"), cell("이름").Value & "")
            Assert.Equal("2030-12-31", cell("작성일자").Value & "")
            ' total is False for the A2 and C1 cases, which skip 총점.
            If total Then Assert.Equal("17", cell("총점").Value & "")
            For Each c In checks.Split(";"c)
                If c.Contains("*") Then
                    ' For example, "기동력2*기동력1" requires cell 기동력2's image to differ from the
                    ' unchecked box shown in 기동력1.
                    Dim t = c.Split("*"c)
                    Assert.NotEqual(Pixels(cell(t(1)).Value), Pixels(cell(t(0)).Value))
                Else
                    Dim t = c.Split("="c)
                    Assert.Equal(t(1), cell(t(0)).Value & "")
                End If
            Next
            ' D forms show the doctor's signature as well as the writer's.
            For Each tag In If(code.StartsWith("D"), {"서명", "의사서명"}, {"서명"})
                ' The red pixel at (3, 3) shows the stored image reached the cell unchanged at
                ' that point.
                Assert.Equal(Color.Red.ToArgb(), DirectCast(cell(tag).Value, Bitmap).GetPixel(3, 3).ToArgb())
            Next
        Finally
            Remove(auto)
            ' Removed only when this run added them.
            If added Then D2Texts(False)
        End Try
    End Sub

    ' An older A1_1 text set of 20 rows (frmA1 adds A1_1_21 when it opens) prints with the built-in
    ' texts.
    <Fact>
    Public Sub A1PrintsWithAnOlderTextSet()
        Dim auto As Integer
        TestHost.Start()
        ' Seeds an A1_1 set of 20 rows whose texts are just their numbers; the asserted cell shows
        ' the built-in text, not a seeded one.
        modCommon.My_EXECUTE(modCommon.myCon, "INSERT INTO baselist (bl_gubun, bl_code, bl_myung, bl_user, bl_etc1) SELECT 'CF', CONCAT('A1_1_', seq), 'A1_1', 'PRINTTEST', seq FROM seq_1_to_20", modCommon.WSREC.DBDir)
        Try
            Assert.Equal("있음", SaveAndRender("A1", "10000001", "1=1", New Bitmap(20, 10), auto).Cells(9, 10).Text)
        Finally
            Remove(auto)
            modCommon.My_EXECUTE(modCommon.myCon, "DELETE FROM baselist WHERE bl_myung = 'A1_1' AND bl_user = 'PRINTTEST'", modCommon.WSREC.DBDir)
        End Try
    End Sub

    ' Print=True draws the loaded sheet through fprint / SafePrint into a file in the temp folder.
    <Fact>
    Public Sub PrintTrueWritesTheSheetToAFile()
        TestHost.Start()
        ' Counted first, so only the one new file matters.
        Dim before = Directory.GetFiles(Path.GetTempPath(), "calviNo-print-*").Length
        Dim cf As New CommonformRecord With {.Chart = "10000001", .gubun = "B2", .WriteYmd = Ymd, .Score = "17", .field = New String(100) {}}
        cf.field(1) = "3"
        Dim spr As New FpSpread
        spr.Sheets.Add(New SheetView())
        Dim frm As New frmPrint00
        ' The True argument is Print, which writes one file.
        frm.B2PrintLoad(spr, 0, "B2", cf, True, False)
        Assert.Equal("김영희", spr.Sheets(0).GetCellFromTag(Nothing, "이름").Value & "")
        Assert.Equal(before + 1, Directory.GetFiles(Path.GetTempPath(), "calviNo-print-*").Length)
    End Sub

End Class
