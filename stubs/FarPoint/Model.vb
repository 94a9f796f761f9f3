' Stand-in for FarPoint Spread (commercial, not available here): the in-memory store behind a
' sheet. Cells, rows and columns are kept sparse (only what was set), keyed by their index; row
' inserts, removals, moves and sorts shift the stored data with them.
Imports System.Drawing
Imports FarPoint.Win.Spread.CellType

Namespace FarPoint.Win.Spread

    ''' <summary>What was set on one cell.</summary>
    Friend Class CellData
        Public Value As Object
        Public Tag As Object
        Public CellType As BaseCellType
        Public Locked As Boolean?
        Public BackColor As Color?
        Public ForeColor As Color?
        Public Font As Font
        Public HAlign As CellHorizontalAlignment?
        Public VAlign As CellVerticalAlignment?
        Public Border As FarPoint.Win.IBorder
        Public ParseFormatString As String
        Public TextIndent As Integer
        Public TabStop As Boolean = True
        Public VisualStyles As FarPoint.Win.VisualStyles

        Public Function Copy() As CellData
            Return DirectCast(MemberwiseClone(), CellData)
        End Function
    End Class

    ''' <summary>What was set on one row or column.</summary>
    Friend Class LineData
        Public Size As Single?
        Public Visible As Boolean = True
        Public Tag As Object
        Public Label As String
        Public CellType As BaseCellType
        Public Locked As Boolean?
        Public BackColor As Color?
        Public ForeColor As Color?
        Public Font As Font
        Public HAlign As CellHorizontalAlignment?
        Public VAlign As CellVerticalAlignment?
        Public Border As FarPoint.Win.IBorder
        Public PageBreak As Boolean
        Public Resizable As Boolean = True
        Public VisualStyles As FarPoint.Win.VisualStyles
    End Class

    ''' <summary>Row or column settings of an area, plus its default (template) line.</summary>
    Friend Class LineStore
        Public ReadOnly Sheet As SheetView
        Public ReadOnly Lines As New Dictionary(Of Integer, LineData)
        Public ReadOnly DefaultLine As New LineData

        Public Sub New(sheet As SheetView, defaultSize As Single)
            Me.Sheet = sheet
            DefaultLine.Size = defaultSize
        End Sub

        Public Function Peek(i As Integer) As LineData
            Dim d As LineData = Nothing
            Lines.TryGetValue(i, d)
            Return d
        End Function

        Public Function Ensure(i As Integer) As LineData
            Dim d As LineData = Nothing
            If Not Lines.TryGetValue(i, d) Then
                d = New LineData
                Lines(i) = d
            End If
            Return d
        End Function

        Public Function SizeOf(i As Integer) As Single
            Dim d = Peek(i)
            If d IsNot Nothing AndAlso Not d.Visible Then Return 0
            If d IsNot Nothing AndAlso d.Size.HasValue Then Return d.Size.Value
            Return DefaultLine.Size.GetValueOrDefault(20)
        End Function

        Public Function IsVisible(i As Integer) As Boolean
            Dim d = Peek(i)
            Return d Is Nothing OrElse d.Visible
        End Function

        Public Sub Clear()
            Lines.Clear()
        End Sub

        ''' <summary>Renumbers the lines: newIndex(old) gives the new index, -1 drops the line.</summary>
        Public Sub Remap(newIndex As Func(Of Integer, Integer))
            Dim old = Lines.ToList()
            Lines.Clear()
            For Each kv In old
                Dim n = newIndex(kv.Key)
                If n >= 0 Then Lines(n) = kv.Value
            Next
        End Sub
    End Class

    ''' <summary>A span of cells anchored at (Row, Column).</summary>
    Friend Class SpanData
        Public Row As Integer
        Public Column As Integer
        Public RowCount As Integer
        Public ColumnCount As Integer

        Public Function Contains(r As Integer, c As Integer) As Boolean
            Return r >= Row AndAlso r < Row + RowCount AndAlso c >= Column AndAlso c < Column + ColumnCount
        End Function
    End Class

    ''' <summary>The cells of one area of a sheet (data area, column header, row header, footer).</summary>
    Friend Class GridModel
        Public ReadOnly Sheet As SheetView
        Public ReadOnly CellMap As New Dictionary(Of Long, CellData)
        Public RowStore As LineStore
        Public ColStore As LineStore
        Public ReadOnly Spans As New List(Of SpanData)
        Public ReadOnly Style As New StyleInfo

        Public Sub New(sheet As SheetView, rows As LineStore, cols As LineStore)
            Me.Sheet = sheet
            RowStore = rows
            ColStore = cols
        End Sub

        Public Shared Function Key(r As Integer, c As Integer) As Long
            Return CLng(r) * 65536L + c
        End Function

        Public Shared Function RowOf(k As Long) As Integer
            Return CInt(Math.Floor(k / 65536.0))
        End Function

        Public Shared Function ColOf(k As Long) As Integer
            Return CInt(k - CLng(RowOf(k)) * 65536L)
        End Function

        Public Function Peek(r As Integer, c As Integer) As CellData
            Dim d As CellData = Nothing
            CellMap.TryGetValue(Key(r, c), d)
            Return d
        End Function

        Public Function Ensure(r As Integer, c As Integer) As CellData
            Dim k = Key(r, c)
            Dim d As CellData = Nothing
            If Not CellMap.TryGetValue(k, d) Then
                d = New CellData
                CellMap(k) = d
            End If
            Return d
        End Function

        Public Function SpanAt(r As Integer, c As Integer) As SpanData
            For Each s In Spans
                If s.Contains(r, c) Then Return s
            Next
            Return Nothing
        End Function

        Public Function SpanAnchoredAt(r As Integer, c As Integer) As SpanData
            For Each s In Spans
                If s.Row = r AndAlso s.Column = c Then Return s
            Next
            Return Nothing
        End Function

        Public Sub SetSpan(r As Integer, c As Integer, rowCount As Integer, columnCount As Integer)
            Spans.RemoveAll(Function(s) s.Row = r AndAlso s.Column = c)
            If rowCount > 1 OrElse columnCount > 1 Then
                Spans.Add(New SpanData With {.Row = r, .Column = c, .RowCount = Math.Max(1, rowCount), .ColumnCount = Math.Max(1, columnCount)})
            End If
        End Sub

        ''' <summary>Renumbers the rows of cells and spans: newRow(old) gives the new row, -1 drops it.</summary>
        Public Sub RemapRows(newRow As Func(Of Integer, Integer))
            Dim old = CellMap.ToList()
            CellMap.Clear()
            For Each kv In old
                Dim n = newRow(RowOf(kv.Key))
                If n >= 0 Then CellMap(Key(n, ColOf(kv.Key))) = kv.Value
            Next
            For Each s In Spans.ToList()
                Dim n = newRow(s.Row)
                If n < 0 Then Spans.Remove(s) Else s.Row = n
            Next
        End Sub

        Public Sub RemapColumns(newCol As Func(Of Integer, Integer))
            Dim old = CellMap.ToList()
            CellMap.Clear()
            For Each kv In old
                Dim n = newCol(ColOf(kv.Key))
                If n >= 0 Then CellMap(Key(RowOf(kv.Key), n)) = kv.Value
            Next
            For Each s In Spans.ToList()
                Dim n = newCol(s.Column)
                If n < 0 Then Spans.Remove(s) Else s.Column = n
            Next
        End Sub

        Public Sub Clear()
            CellMap.Clear()
            Spans.Clear()
        End Sub

        ' Effective settings: cell, else row, else column, else the area's style.

        Public Function CellTypeOf(r As Integer, c As Integer) As BaseCellType
            Dim d = Peek(r, c)
            If d IsNot Nothing AndAlso d.CellType IsNot Nothing Then Return d.CellType
            Dim rl = RowStore.Peek(r)
            If rl IsNot Nothing AndAlso rl.CellType IsNot Nothing Then Return rl.CellType
            Dim cl = ColStore.Peek(c)
            If cl IsNot Nothing AndAlso cl.CellType IsNot Nothing Then Return cl.CellType
            If RowStore.DefaultLine.CellType IsNot Nothing Then Return RowStore.DefaultLine.CellType
            Return ColStore.DefaultLine.CellType
        End Function

        Public Function LockedOf(r As Integer, c As Integer) As Boolean
            Dim d = Peek(r, c)
            If d IsNot Nothing AndAlso d.Locked.HasValue Then Return d.Locked.Value
            Dim rl = RowStore.Peek(r)
            If rl IsNot Nothing AndAlso rl.Locked.HasValue Then Return rl.Locked.Value
            Dim cl = ColStore.Peek(c)
            If cl IsNot Nothing AndAlso cl.Locked.HasValue Then Return cl.Locked.Value
            Return Style.Locked
        End Function

        Public Function BackColorOf(r As Integer, c As Integer) As Color
            Dim d = Peek(r, c)
            If d IsNot Nothing AndAlso d.BackColor.HasValue AndAlso Not d.BackColor.Value.IsEmpty Then Return d.BackColor.Value
            Dim rl = RowStore.Peek(r)
            If rl IsNot Nothing AndAlso rl.BackColor.HasValue AndAlso Not rl.BackColor.Value.IsEmpty Then Return rl.BackColor.Value
            Dim cl = ColStore.Peek(c)
            If cl IsNot Nothing AndAlso cl.BackColor.HasValue AndAlso Not cl.BackColor.Value.IsEmpty Then Return cl.BackColor.Value
            Return Style.BackColor
        End Function

        Public Function ForeColorOf(r As Integer, c As Integer) As Color
            Dim d = Peek(r, c)
            If d IsNot Nothing AndAlso d.ForeColor.HasValue AndAlso Not d.ForeColor.Value.IsEmpty Then Return d.ForeColor.Value
            Dim rl = RowStore.Peek(r)
            If rl IsNot Nothing AndAlso rl.ForeColor.HasValue AndAlso Not rl.ForeColor.Value.IsEmpty Then Return rl.ForeColor.Value
            Dim cl = ColStore.Peek(c)
            If cl IsNot Nothing AndAlso cl.ForeColor.HasValue AndAlso Not cl.ForeColor.Value.IsEmpty Then Return cl.ForeColor.Value
            Return Style.ForeColor
        End Function

        Public Function FontOf(r As Integer, c As Integer) As Font
            Dim d = Peek(r, c)
            If d IsNot Nothing AndAlso d.Font IsNot Nothing Then Return d.Font
            Dim rl = RowStore.Peek(r)
            If rl IsNot Nothing AndAlso rl.Font IsNot Nothing Then Return rl.Font
            Dim cl = ColStore.Peek(c)
            If cl IsNot Nothing AndAlso cl.Font IsNot Nothing Then Return cl.Font
            Return Nothing
        End Function

        Public Function HAlignOf(r As Integer, c As Integer) As CellHorizontalAlignment
            Dim d = Peek(r, c)
            If d IsNot Nothing AndAlso d.HAlign.HasValue Then Return d.HAlign.Value
            Dim rl = RowStore.Peek(r)
            If rl IsNot Nothing AndAlso rl.HAlign.HasValue Then Return rl.HAlign.Value
            Dim cl = ColStore.Peek(c)
            If cl IsNot Nothing AndAlso cl.HAlign.HasValue Then Return cl.HAlign.Value
            Return Style.HorizontalAlignment
        End Function

        Public Function VAlignOf(r As Integer, c As Integer) As CellVerticalAlignment
            Dim d = Peek(r, c)
            If d IsNot Nothing AndAlso d.VAlign.HasValue Then Return d.VAlign.Value
            Dim rl = RowStore.Peek(r)
            If rl IsNot Nothing AndAlso rl.VAlign.HasValue Then Return rl.VAlign.Value
            Dim cl = ColStore.Peek(c)
            If cl IsNot Nothing AndAlso cl.VAlign.HasValue Then Return cl.VAlign.Value
            Return Style.VerticalAlignment
        End Function

        Public Function BorderOf(r As Integer, c As Integer) As FarPoint.Win.IBorder
            Dim d = Peek(r, c)
            If d IsNot Nothing AndAlso d.Border IsNot Nothing Then Return d.Border
            Dim rl = RowStore.Peek(r)
            If rl IsNot Nothing AndAlso rl.Border IsNot Nothing Then Return rl.Border
            Dim cl = ColStore.Peek(c)
            If cl IsNot Nothing Then Return cl.Border
            Return Nothing
        End Function
    End Class

End Namespace
