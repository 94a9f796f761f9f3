' Stand-in for FarPoint Spread (commercial, not available here): print settings and PrintSheet.
' A printer is a device that is not here: PrintSheet draws the sheet (headers, cells, spans,
' borders, the print header and footer text) to a PNG image file in the temp folder instead
' (Path.GetTempPath(), named calviNo-print-<sheet>-<time>.png).
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Text.RegularExpressions

Namespace FarPoint.Win.Spread

    Public Enum PrintHeader
        Inherit = 0
        Show = 1
        Hide = 2
    End Enum

    Public Enum PrintOrientation
        Auto = 0
        Portrait = 1
        Landscape = 2
    End Enum

    Public Enum Centering
        None = 0
        Horizontal = 1
        Vertical = 2
        Both = 3
    End Enum

    Public Class PrintMargin
        Public Property Top As Integer
        Public Property Bottom As Integer
        Public Property Left As Integer
        Public Property Right As Integer
    End Class

    Public Class NoPrinterPrintInfo
        Public Property Bounds As Rectangle
        Public Property HardMarginX As Single
        Public Property HardMarginY As Single
        Public Property SupportColor As Boolean
    End Class

    Public MustInherit Class SmartPrintRule
    End Class

    Public Class ScaleRule
        Inherits SmartPrintRule

        Public ReadOnly Property ResetOption As ResetOption
        Public ReadOnly Property StartFactor As Single
        Public ReadOnly Property EndFactor As Single
        Public ReadOnly Property Interval As Single

        Public Sub New(resetOption As ResetOption, startFactor As Single, endFactor As Single, interval As Single)
            Me.ResetOption = resetOption
            Me.StartFactor = startFactor
            Me.EndFactor = endFactor
            Me.Interval = interval
        End Sub
    End Class

    Public Class BestFitColumnRule
        Inherits SmartPrintRule

        Public ReadOnly Property ResetOption As ResetOption

        Public Sub New(resetOption As ResetOption)
            Me.ResetOption = resetOption
        End Sub
    End Class

    Public Class SmartPrintRulesCollection
        Inherits System.Collections.ObjectModel.Collection(Of SmartPrintRule)
    End Class

    Public Class PrintInfo
        Public Property Centering As Centering
        Public Property Header As String
        Public Property Footer As String
        Public Property JobName As String
        Public Property Margin As New PrintMargin
        Public Property NoPrinterSetting As NoPrinterPrintInfo
        Public Property Orientation As PrintOrientation
        Public Property Preview As Boolean
        Public Property Printer As String
        Public Property ShowBorder As Boolean = True
        Public Property ShowColor As Boolean = True
        Public Property ShowColumnHeader As PrintHeader
        Public Property ShowRowHeader As PrintHeader
        Public Property SmartPrintPagesTall As Integer = 1
        Public Property SmartPrintPagesWide As Integer = 1
        Public Property SmartPrintRules As New SmartPrintRulesCollection
        Public Property UseSmartPrint As Boolean
        Public Property ZoomFactor As Single = 1
    End Class

    Partial Public Class FpSpread

        ''' <summary>Draws the sheet to a PNG file in the temp folder (no printer here).</summary>
        Public Sub PrintSheet(sheet As Integer)
            Dim sv = If(sheet < 0, ActiveSheet, Sheets(sheet))
            If sv Is Nothing Then Return
            ' Of these settings, PrintSheet itself reads only ShowColumnHeader, ShowRowHeader,
            ' Header, Footer, JobName and Margin.Top. Preview, Printer, Orientation, ZoomFactor
            ' and the smart print rules are not read here, whereas FarPoint uses them to preview
            ' or print pages.
            Dim info = If(sv.PrintInfo, New PrintInfo)
            Dim showColHeader = info.ShowColumnHeader <> PrintHeader.Hide AndAlso sv.ColumnHeader.Visible
            Dim showRowHeader = info.ShowRowHeader <> PrintHeader.Hide AndAlso sv.RowHeader.Visible
            Dim lastRow = Math.Max(sv.GetLastNonEmptyRow(NonEmptyItemFlag.Data), -1)
            For Each s In sv.Data.Spans
                lastRow = Math.Max(lastRow, s.Row + s.RowCount - 1)
            Next
            lastRow = Math.Min(If(lastRow < 0, sv.RowCount - 1, lastRow), sv.RowCount - 1)

            Dim lay = New SheetLayout(sv, showColHeader, showRowHeader, 0, 0, Integer.MaxValue, Integer.MaxValue, lastRow)
            Dim headerText = StripCodes(info.Header)
            Dim footerText = StripCodes(info.Footer)
            Dim band = 30
            Dim top = info.Margin.Top \ 4 + If(headerText = "", 10, band)
            Dim width = Math.Max(50, Math.Min(lay.Right + 20, 16000))
            Dim height = Math.Max(50, Math.Min(lay.Bottom + top + If(footerText = "", 10, band), 30000))

            Using bmp As New Bitmap(width, height), g = Graphics.FromImage(bmp)
                g.Clear(Color.White)
                Using f As New Font(Font.FontFamily, 12, FontStyle.Bold)
                    If headerText <> "" Then
                        g.DrawString(headerText, f, Brushes.Black, New RectangleF(0, 4, width, band), New StringFormat With {.Alignment = StringAlignment.Center})
                    End If
                    If footerText <> "" Then
                        g.DrawString(footerText, Font, Brushes.Black, New RectangleF(0, height - band + 4, width, band), New StringFormat With {.Alignment = StringAlignment.Center})
                    End If
                End Using
                g.TranslateTransform(10, top)
                PaintSheet(g, sv, lay, False)
                Dim name = Regex.Replace(If(info.JobName, If(sv.SheetName, "sheet")), "[^\w\-]", "_")
                Dim file = Path.Combine(Path.GetTempPath(), "calviNo-print-" & name & "-" & DateTime.Now.ToString("yyyyMMddHHmmssfff") & ".png")
                bmp.Save(file, ImageFormat.Png)
            End Using
        End Sub

        ''' <summary>Header/footer text without the /c /fn"…" /fz"…" /fb1 /n style codes.</summary>
        Private Shared Function StripCodes(s As String) As String
            If String.IsNullOrEmpty(s) Then Return ""
            ' Header codes are removed rather than applied. /n gives a space where FarPoint starts
            ' a new line, and /l, /c and /r are dropped, so the text is always drawn centered.
            ' Codes not matched here, such as /p for the page number, stay as literal text.
            s = Regex.Replace(s, "/f[nzbiu]""[^""]*""", "")
            s = Regex.Replace(s, "/f[nzbiu]\d", "")
            s = Regex.Replace(s, "/n", " ")
            s = Regex.Replace(s, "/[clr]", "")
            Return s.Trim()
        End Function
    End Class

End Namespace
