' Signature conversion (clsCform.Conv → FFConv) and pain-data conversion
' (CommonFormOpen → frmPainConversion).
Imports System.Drawing.Imaging
Imports System.IO
Imports FarPoint.Win.Spread
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon

Public Class ConvTests

    ''' <summary>
    ''' Chart number of the painlist row these tests own. Its fixedform rows are deleted before and
    ''' after each test.
    ''' </summary>
    Private Const PainChart As String = "CONVT001"

    ''' <summary>
    ''' A white w×h PNG with one diagonal line. 300×150 is larger than the 100 px limit Conv shrinks
    ''' to, and 60×20 is smaller.
    ''' </summary>
    Private Shared Function Png(w As Integer, h As Integer) As Byte()
        Using bmp As New Bitmap(w, h), ms As New MemoryStream
            Using g = Graphics.FromImage(bmp)
                g.Clear(Color.White)
                g.DrawLine(Pens.Black, 0, 0, w - 1, h - 1)
            End Using
            bmp.Save(ms, ImageFormat.Png)
            Return ms.ToArray()
        End Using
    End Function

    Private Shared Function Sql(text As String, ParamArray values As Object()) As DataTable
        Dim dt As New DataTable
        Using cmd As New MySqlCommand(text, modCommon.myCon)
            For i As Integer = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            Using da As New MySqlDataAdapter(cmd)
                da.Fill(dt)
            End Using
        End Using
        Return dt
    End Function

    ' An old-style row: signatures in fixedform itself, ff_field100 not '1'. Returns ff_auto.
    Private Shared Function OldRow(chart As String, field100 As String, insign As Byte(), sign5 As Byte()) As Integer
        If Not modCommon.TableExist(modCommon.myCon, "", modCommon.WSREC.DBDir, "fixedform") Then modCommon.TableCreate(modCommon.myCon, "", modCommon.WSREC.DBDir, "fixedform")
        ' Deleting by chart first clears rows from a run that failed before its own cleanup.
        Sql("DELETE FROM fixedform WHERE ff_chart = @p0", chart)
        ' Nothing becomes DBNull, so a missing image is stored as NULL. LAST_INSERT_ID in the same
        ' command hands back the new ff_auto.
        Return CInt(Sql("INSERT INTO fixedform (ff_chart, ff_weibgu, ff_ibymd, ff_ymd, ff_time, ff_gubun, ff_sebugubun, ff_score, ff_inuser, ff_insign, ff_sign5, ff_field100) " &
                        "VALUES (@p0, '1', '20300101', '20300102', '0930', 'A1', '1', '10', 'admin', @p1, @p2, @p3); SELECT LAST_INSERT_ID()",
                        chart, If(insign, CObj(DBNull.Value)), If(sign5, CObj(DBNull.Value)), field100).Rows(0)(0))
    End Function

    Private Shared Function SignRows(auto As Integer) As DataTable
        ' If fixedformsign has not been created yet, this returns an empty table so the counts
        ' read 0 instead of failing.
        If Not modCommon.TableExist(modCommon.myCon, "", modCommon.WSREC.DBDir, "fixedformsign") Then Return New DataTable
        Return Sql("SELECT * FROM fixedformsign WHERE ffs_ffauto = @p0", auto)
    End Function

    <Fact>
    Public Sub Conv_MovesSignatureAndPrintStillShowsIt()
        TestHost.Start()
        Dim small As Byte() = Png(60, 20)
        ' 300×150 fits into 100×100 at the same 2:1 ratio, which gives the 100×50 checked below.
        Dim auto As Integer = OldRow("CONVS001", "", Png(300, 150), small)
        ' Bytes the image loader cannot read, and a single byte, are kept, not lost.
        Dim odd As Integer = OldRow("CONVS004", "", {1, 2, 3}, {9})

        Assert.True(clsCform.Conv())

        Dim ff As DataRow = Sql("SELECT * FROM fixedform WHERE ff_auto = @p0", auto).Rows(0)
        Assert.Equal("1", ff("ff_field100"))
        ' After conversion, ff_insign holds an empty byte array rather than NULL, since the CType
        ' to Byte() succeeds.
        Assert.Empty(CType(ff("ff_insign"), Byte()))
        Dim signs = SignRows(auto)
        Assert.Equal(1, signs.Rows.Count)
        ' Over 100 px: shrunk into 100x100 keeping the ratio; smaller: the same bytes, GZip.
        Using img = modCommon.ImgLoad(ConvenientLib.Compressions.Utils.GZipUtils.Decompress(signs.Rows(0)("ffs_insign")))
            Assert.Equal(New Size(100, 50), img.Size)
        End Using
        ' The image under 100 px comes back byte for byte once the GZip is decompressed, so it was
        ' not re-encoded.
        Assert.Equal(small, ConvenientLib.Compressions.Utils.GZipUtils.Decompress(signs.Rows(0)("ffs_sign5")))
        signs = SignRows(odd)
        Assert.Equal(New Byte() {1, 2, 3}, ConvenientLib.Compressions.Utils.GZipUtils.Decompress(signs.Rows(0)("ffs_insign")))
        Assert.Equal(New Byte() {9}, ConvenientLib.Compressions.Utils.GZipUtils.Decompress(signs.Rows(0)("ffs_sign5")))

        Dim host As New clsCform
        Dim spr As New FpSpread
        spr.Sheets.Add(New SheetView())
        ' Loading the converted row must still put an Image in the cell tagged 서명. ff_insign is
        ' now empty, so the signature can only have come from fixedformsign.
        host.CFormLoad(spr, 0, host.cfDataReadFromDR(ff), "A1")
        Assert.IsAssignableFrom(Of Image)(spr.Sheets(0).GetCellFromTag(Nothing, "서명").Value)
        ' Cleanup is not in a Finally block. Rows left by a failed assert are cleared the next
        ' time OldRow runs for the same chart.
        Sql("DELETE FROM fixedform WHERE ff_auto = @p0; DELETE FROM fixedformsign WHERE ffs_ffauto = @p0", auto)
        Sql("DELETE FROM fixedform WHERE ff_auto = @p0; DELETE FROM fixedformsign WHERE ffs_ffauto = @p0", odd)
    End Sub

    ' A row without images is only marked; a row already marked '1' is left as it is.
    <Fact>
    Public Sub Conv_SkipsRowsWithoutImagesAndRowsAlreadyDone()
        TestHost.Start()
        Dim bare As Integer = OldRow("CONVS002", "", Nothing, Nothing)
        Dim done As Integer = OldRow("CONVS003", "1", Png(300, 150), Nothing)

        Assert.True(clsCform.Conv())

        Assert.Equal("1", Sql("SELECT ff_field100 FROM fixedform WHERE ff_auto = @p0", bare).Rows(0)(0))
        Assert.Equal(0, SignRows(bare).Rows.Count)
        Assert.Equal(0, SignRows(done).Rows.Count)
        ' The row already marked '1' keeps its signature bytes in fixedform, showing Conv passed
        ' over it.
        Assert.NotEmpty(CType(Sql("SELECT ff_insign FROM fixedform WHERE ff_auto = @p0", done).Rows(0)(0), Byte()))
        Sql("DELETE FROM fixedform WHERE ff_chart IN ('CONVS002', 'CONVS003')")
    End Sub

    ' A painlist row of our own and the '14' flag at flag (Nothing = no row).
    Private Shared Sub PainSetup(flag As String)
        Sql("DELETE FROM painlist WHERE pl_chart = @p0", PainChart)
        Sql("INSERT INTO painlist (pl_saup, pl_chart, pl_suname, pl_ymd, pl_ibymd, pl_bscode, pl_pain, pl_username, pl_memo) " &
            "VALUES ('', @p0, '변환', '20300301', '20300228', '', '5', 'admin', 'it''s \\ sore')", PainChart)
        If modCommon.TableExist(modCommon.myCon, "", modCommon.WSREC.DBDir, "fixedform") Then Sql("DELETE FROM fixedform WHERE ff_chart = @p0", PainChart)
        ' All '14' rows are removed first, so the flag is exactly the value passed, or absent when
        ' it is Nothing.
        Sql("DELETE FROM baselist WHERE bl_gubun = '14'")
        If flag IsNot Nothing Then Sql("INSERT INTO baselist (bl_gubun, bl_code, bl_myung) VALUES ('14', @p0, '')", flag)
    End Sub

    Private Shared Function PainRows() As DataTable
        Return Sql("SELECT * FROM fixedform WHERE ff_chart = @p0", PainChart)
    End Function

    Private Shared Sub CloseForms()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
    End Sub

    <Fact>
    Public Sub CommonFormOpen_ConvertsPainListOnce()
        Dim user = TestHost.Start()
        PainSetup(Nothing)
        Try
            Assert.True(New clsCform().CommonFormOpen(user))
            CloseForms()
            Dim rows = PainRows()
            Assert.Equal(1, rows.Rows.Count)
            ' The painlist row becomes a C1 row with sebugubun 2. pl_pain supplies the score,
            ' pl_memo supplies ff_text1, and pl_ymd supplies ff_ymd.
            Assert.Equal("C1", rows.Rows(0)("ff_gubun"))
            Assert.Equal("2", rows.Rows(0)("ff_sebugubun"))
            Assert.Equal("5", rows.Rows(0)("ff_score"))
            Assert.Equal("it's \ sore", rows.Rows(0)("ff_text1"))
            Assert.Equal("20300301", rows.Rows(0)("ff_ymd"))
            Assert.Equal("Y", Sql("SELECT bl_code FROM baselist WHERE bl_gubun = '14'").Rows(0)(0))

            ' Flag Y: a row still marked 'N' is not converted again.
            Sql("UPDATE painlist SET pl_convert = 'N' WHERE pl_chart = @p0", PainChart)
            Assert.True(New clsCform().CommonFormOpen(user))
            CloseForms()
            Assert.Equal(1, PainRows().Rows.Count)
        Finally
            CloseForms()
            Sql("DELETE FROM painlist WHERE pl_chart = @p0; DELETE FROM fixedform WHERE ff_chart = @p0", PainChart)
            ' The Y flag row is restored so that later tests' CommonFormOpen calls do not convert
            ' again.
            Sql("REPLACE INTO baselist (bl_gubun, bl_code, bl_myung) VALUES ('14', 'Y', '통증서식변환완료')")
        End Try
    End Sub

    ' Flag P (another PC converting): Cancel leaves without converting, OK converts.
    <Fact>
    Public Sub CommonFormOpen_FlagP_AsksFirst()
        Dim user = TestHost.Start()
        PainSetup("P")
        Try
            ' MsgAnswer answers the prompt in place of a user. Cancel makes CommonFormOpen return
            ' False before any row is written.
            modCommon.MsgAnswer = Function(t, b) DialogResult.Cancel
            Assert.False(New clsCform().CommonFormOpen(user))
            Assert.Equal(0, PainRows().Rows.Count)

            modCommon.MsgAnswer = Function(t, b) DialogResult.OK
            Assert.True(New clsCform().CommonFormOpen(user))
            Assert.Equal(1, PainRows().Rows.Count)
        Finally
            CloseForms()
            Sql("DELETE FROM painlist WHERE pl_chart = @p0; DELETE FROM fixedform WHERE ff_chart = @p0", PainChart)
            Sql("REPLACE INTO baselist (bl_gubun, bl_code, bl_myung) VALUES ('14', 'Y', '통증서식변환완료')")
        End Try
    End Sub

End Class
