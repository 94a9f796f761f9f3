' Migrates the signature images stored in fixedform rows into the fixedformsign table, then clears
' the originals. FFSignConv drives it in passes: GetFixedFormAutos fetches up to 100 rows not yet
' marked, GetReSizeImages copies each row's four signatures (shrunk when larger than 100 pixels,
' then GZip-compressed) into fixedformsign, and SetSignNull blanks the source columns and marks
' the row with ff_field100 = '1'. Because a marked row no longer matches the fetch query, each
' pass picks up fresh rows. A REPAIR TABLE on fixedform runs once all passes finish.
Imports System.IO
Imports ConvenientLib.Utils
Imports cspModCommon

Public Class FFConv
    Implements IFFConv

    Public Function FFSignConv() As Boolean Implements IFFConv.FFSignConv
        Dim progressForm As frmConvProgress = Nothing
        Try
            ' The target table and its log table are created together, and only when fixedformsign
            ' is missing.
            If (Not TableExist(myCon, "", WSREC.DBDir, "fixedformsign", False)) Then
                TableCreate(myCon, "", WSREC.DBDir, "fixedformsign")
                TableCreate(myCon, "", "cs2002log", "fixedformsignlog")
            End If

            progressForm = New frmConvProgress()
            progressForm.Show()
            progressForm.lblCaption.Refresh()

            ' Each pass re-queries rather than paging by ii, since processed rows drop out of the
            ' query; once every row is marked, the remaining passes fetch nothing and do no work.
            For ii As Integer = 0 To 10000
                ' The count shown is the cumulative upper bound, e.g. ii = 0 shows 100 and ii = 4
                ' shows 500, not the number of rows actually converted.
                progressForm.lblCaption2.Text = String.Format("{0} 개의 데이터를 변환하고 있습니다. ", (ii + 1) * 100)
                progressForm.lblCaption2.Refresh()

                Dim datas As List(Of Long) = GetFixedFormAutos(ii)
                If datas.Count = 0 Then
                Else
                    For Each item As Long In datas
                        ' The copy must happen before SetSignNull, which blanks the same columns
                        ' this call reads.
                        Call GetReSizeImages(item)
                        Call SetSignNull(item)
                    Next
                End If
            Next

            progressForm.lblCaption2.Text = ""
            progressForm.lblCaption2.Refresh()

            progressForm.lblCaption2.Text = "최적화 작업 중입니다."
            progressForm.lblCaption2.Refresh()
            DataReorganization()

            progressForm.Dispose()
            progressForm = Nothing
            Return True
        Catch ex As Exception
            If progressForm IsNot Nothing Then progressForm.Dispose()
            Msg(ex.Message, MessageBoxButtons.OK, 1, "")
            Return False
        End Try
    End Function

    Private Sub DataReorganization()

        Dim sSQL As String = " REPAIR TABLE fixedform"
        My_EXECUTE(myCon, sSQL, WSREC.DBDir)

    End Sub

    ''' <summary>
    ''' Setting ff_field100 to '1' is what removes the row from GetFixedFormAutos' result, so it
    ''' also ends that row's processing.
    ''' </summary>
    Private Sub SetSignNull(auto As Long)

        Dim sSQL As String = String.Format(" UPDATE fixedform SET ff_field100 = '1', ff_insign = '', ff_upsign = '', ff_dcsign = '', ff_sign5 = ''
             WHERE ff_auto = {0} ", auto)

        My_EXECUTE(myCon, sSQL, WSREC.DBDir)

    End Sub

    Private Sub GetReSizeImages(auto As Long)
        Dim sSQL As String = String.Format(" SELECT ff_auto, ff_insign, ff_upsign, ff_dcsign, ff_sign5 FROM fixedform WHERE ff_auto = {0}", auto)

        Using dt As DataTable = My_SELECT(myCon, sSQL, WSREC.DBDir)
            If dt.Rows.Count > 0 Then
                Dim dr As DataRow = dt.Rows(0)

                Dim sign5 As Byte() = If(dr("ff_sign5") Is DBNull.Value, Nothing, dr("ff_sign5"))
                Dim insign As Byte() = If(dr("ff_insign") Is DBNull.Value, Nothing, dr("ff_insign"))
                Dim upsign As Byte() = If(dr("ff_upsign") Is DBNull.Value, Nothing, dr("ff_upsign"))
                Dim dcsign As Byte() = If(dr("ff_dcsign") Is DBNull.Value, Nothing, dr("ff_dcsign"))

                Dim conv5 As Byte() = SignToBytes(sign5)

                Dim convin As Byte() = SignToBytes(insign)
                Dim convup As Byte() = SignToBytes(upsign)
                Dim convdc As Byte() = SignToBytes(dcsign)

                ' Missing data counts as length 0.
                Dim inLen As Integer = If(insign Is Nothing, 0, insign.Length)
                Dim inconvLen As Integer = If(convin Is Nothing, 0, convin.Length)

                Dim upLen As Integer = If(upsign Is Nothing, 0, upsign.Length)
                Dim upconvLen As Integer = If(convup Is Nothing, 0, convup.Length)

                Dim dcLen As Integer = If(dcsign Is Nothing, 0, dcsign.Length)
                Dim dcconvLen As Integer = If(convdc Is Nothing, 0, convdc.Length)

                Dim sign5Len As Integer = If(sign5 Is Nothing, 0, sign5.Length)
                Dim conv5Len As Integer = If(conv5 Is Nothing, 0, conv5.Length)

                ' A row is written only when some converted length differs from its source; when
                ' all four columns are null or empty, every pair is 0 = 0 and no fixedformsign row
                ' is inserted.
                If (inLen <> inconvLen) OrElse (upLen <> upconvLen) OrElse (dcLen <> dcconvLen) OrElse (sign5Len <> conv5Len) Then
                    sSQL = String.Format(" INSERT INTO fixedformsign (ffs_auto, ffs_ffauto, ffs_sign1, ffs_sign2, ffs_sign3, ffs_sign4, ffs_sign5,
                    ffs_sign6, ffs_sign7, ffs_sign8, ffs_sign9, ffs_sign10, ffs_insign, ffs_upsign, ffs_dcsign, 
                    ffs_etc1, ffs_etc2, ffs_etc3 ) VALUES ( NULL, {0}, '', '', '', '', ?1,
                    '', '', '', '', '', ?2, ?3, ?4,
                    '', '', '' ) ", auto)

                    ' conv5, convin, convup and convdc are passed in the order of placeholders ?1
                    ' to ?4, matching ffs_sign5, ffs_insign, ffs_upsign and ffs_dcsign.
                    BlobExecute(myCon, sSQL, WSREC.DBDir, conv5, convin, convup, convdc)
                End If
            End If
        End Using


    End Sub

    ''' <summary>
    ''' Returns GZip data, or Nothing for null or 0-byte input. A 1-byte input and data ImgLoad
    ''' cannot read are kept as they are, compressed, since the source column is cleared after.
    ''' </summary>
    Private Function SignToBytes(sign As Byte()) As Byte()

        ' For example, a 300x200 image is resized and stored as compressed PNG, while an 80x60
        ' image has its original bytes compressed unchanged.
        If (sign IsNot Nothing AndAlso sign.Length > 1) Then
            Using img As Image = ImgLoad(sign)
                If img IsNot Nothing Then
                    If (img.Width > 100 OrElse img.Height > 100) Then
                        Using resized As Bitmap = CType(ImageUtils.Resize(img, 100, 100, True, True), Bitmap)
                            Return ConvenientLib.Compressions.Utils.GZipUtils.Compress(BitmapToBytes(resized))
                        End Using
                    Else
                        If (img IsNot Nothing) Then
                            Return ConvenientLib.Compressions.Utils.GZipUtils.Compress(sign)
                        Else
                            Return sign
                        End If
                    End If
                End If
            End Using
        End If

        Return If(sign Is Nothing OrElse sign.Length = 0, Nothing, ConvenientLib.Compressions.Utils.GZipUtils.Compress(sign))
    End Function

    Private Function GetFixedFormAutos(loopIndex As Int32) As List(Of Long)
        ' Rows whose ff_field100 is NULL do not satisfy <> '1' in SQL and are never selected.
        Dim sSQL As String = "SELECT ff_auto FROM fixedform WHERE ff_field100 <> '1' LIMIT 100"

        Using dt As DataTable = My_SELECT(myCon, sSQL, WSREC.DBDir)
            Dim autos As New List(Of Int64)

            If dt.Rows.Count > 0 Then
                For Each item As DataRow In dt.Rows
                    autos.Add(CType(item("ff_auto"), Int64))
                Next
            End If

            Return autos
        End Using
    End Function

    ''' <summary>
    ''' Re-encodes the resized bitmap as PNG so the stored bytes no longer depend on the source
    ''' image format.
    ''' </summary>
    Private Function BitmapToBytes(bmp As Bitmap) As Byte()
        Using ms As New MemoryStream()
            bmp.Save(ms, System.Drawing.Imaging.ImageFormat.Png)
            Return ms.ToArray()
        End Using
    End Function


End Class
