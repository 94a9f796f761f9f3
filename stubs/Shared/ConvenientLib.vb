' Stand-in for the maker's utility library ConvenientLib: GZip compression, image resizing and
' the image-to-bytes extension.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.IO
Imports System.IO.Compression
Imports System.Runtime.CompilerServices

Namespace ConvenientLib.Compressions.Utils

    Public Class GZipUtils

        ''' <summary>GZip of the bytes; Nothing stays Nothing.</summary>
        Public Shared Function Compress(data As Byte()) As Byte()
            If data Is Nothing Then Return Nothing
            Using ms As New MemoryStream
                Using gz As New GZipStream(ms, CompressionMode.Compress)
                    gz.Write(data, 0, data.Length)
                End Using
                Return ms.ToArray()
            End Using
        End Function

        ''' <summary>Inverse of Compress; Nothing stays Nothing, empty stays empty, other non-GZip data throws.</summary>
        Public Shared Function Decompress(data As Byte()) As Byte()
            If data Is Nothing Then Return Nothing
            If data.Length = 0 Then Return data
            Using src As New MemoryStream(data)
                Using gz As New GZipStream(src, CompressionMode.Decompress)
                    Using dst As New MemoryStream
                        gz.CopyTo(dst)
                        Return dst.ToArray()
                    End Using
                End Using
            End Using
        End Function

    End Class

End Namespace

Namespace ConvenientLib.Utils

    Public Class ImageUtils

        ''' <summary>
        ''' A new Bitmap of img fitted into maxW x maxH; keepAspect keeps the width/height ratio.
        ''' </summary>
        Public Shared Function Resize(img As Image, maxW As Integer, maxH As Integer, keepAspect As Boolean, flag As Boolean) As Image
            Dim w As Integer = maxW, h As Integer = maxH
            If keepAspect Then
                Dim scale As Double = Math.Min(maxW / img.Width, maxH / img.Height)
                w = Math.Max(1, CInt(Math.Round(img.Width * scale)))
                h = Math.Max(1, CInt(Math.Round(img.Height * scale)))
            End If
            Dim bmp As New Bitmap(w, h)
            Using g = Graphics.FromImage(bmp)
                g.InterpolationMode = InterpolationMode.HighQualityBicubic
                g.DrawImage(img, 0, 0, w, h)
            End Using
            Return bmp
        End Function

    End Class

End Namespace

Namespace ConvenientLib.Common

    Public Module Extensions

        ''' <summary>The image encoded in format (PNG when Nothing).</summary>
        <Extension>
        Public Function ToBytes(img As Image, format As ImageFormat) As Byte()
            Using ms As New MemoryStream
                img.Save(ms, If(format, ImageFormat.Png))
                Return ms.ToArray()
            End Using
        End Function

    End Module

End Namespace
