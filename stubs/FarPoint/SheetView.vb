' Stand-in for FarPoint Spread (commercial, not available here): SheetView, one sheet of an
' FpSpread, with its cells in memory, its header areas, spans, selection and the active cell.
Imports System.ComponentModel
Imports System.Drawing
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model

Namespace FarPoint.Win.Spread

    Public Class ColumnHeader
        Private ReadOnly _sheet As SheetView
        Friend ReadOnly Model As GridModel
        Friend RowCountValue As Integer = 1

        Friend Sub New(sheet As SheetView)
            _sheet = sheet
            Model = New GridModel(sheet, New LineStore(sheet, 20), sheet.Data.ColStore)
            Model.Style.BackColor = SystemColors.Control
            Model.Style.HorizontalAlignment = CellHorizontalAlignment.Center
            Model.Style.VerticalAlignment = CellVerticalAlignment.Center
        End Sub

        Public ReadOnly Property Cells As Cells
            Get
                Return New Cells(Model)
            End Get
        End Property

        Public ReadOnly Property Rows As Rows
            Get
                Return New Rows(Model.RowStore, Function() RowCountValue)
            End Get
        End Property

        Public ReadOnly Property Columns As Columns
            Get
                Return _sheet.Columns
            End Get
        End Property

        Public ReadOnly Property DefaultStyle As StyleInfo
            Get
                Return Model.Style
            End Get
        End Property

        Public Property RowCount As Integer
            Get
                Return RowCountValue
            End Get
            Set(value As Integer)
                RowCountValue = Math.Max(0, value)
                _sheet.Changed()
            End Set
        End Property

        Public Property Visible As Boolean = True
    End Class

    Public Class RowHeader
        Private ReadOnly _sheet As SheetView
        Friend ReadOnly Model As GridModel
        Friend ColumnCountValue As Integer = 1

        Friend Sub New(sheet As SheetView)
            _sheet = sheet
            Model = New GridModel(sheet, sheet.Data.RowStore, New LineStore(sheet, 40))
            Model.Style.BackColor = SystemColors.Control
            Model.Style.HorizontalAlignment = CellHorizontalAlignment.Center
            Model.Style.VerticalAlignment = CellVerticalAlignment.Center
        End Sub

        Public ReadOnly Property Cells As Cells
            Get
                Return New Cells(Model)
            End Get
        End Property

        Public ReadOnly Property Rows As Rows
            Get
                Return _sheet.Rows
            End Get
        End Property

        Public ReadOnly Property Columns As Columns
            Get
                Return New Columns(Model.ColStore, Function() ColumnCountValue)
            End Get
        End Property

        Public ReadOnly Property DefaultStyle As StyleInfo
            Get
                Return Model.Style
            End Get
        End Property

        Public Property ColumnCount As Integer
            Get
                Return ColumnCountValue
            End Get
            Set(value As Integer)
                ColumnCountValue = Math.Max(0, value)
                _sheet.Changed()
            End Set
        End Property

        Public Property Visible As Boolean = True
    End Class

    ''' <summary>
    ''' This stub keeps the footer's cells in its model, but its FpSpread never paints them, whereas
    ''' Spread draws the column footer below the data when the footer is made visible.
    ''' </summary>
    Public Class ColumnFooter
        Private ReadOnly _sheet As SheetView
        Friend ReadOnly Model As GridModel

        Friend Sub New(sheet As SheetView)
            _sheet = sheet
            Model = New GridModel(sheet, New LineStore(sheet, 20), sheet.Data.ColStore)
        End Sub

        Public ReadOnly Property Rows As Rows
            Get
                Return New Rows(Model.RowStore, Function() 1)
            End Get
        End Property

        Public ReadOnly Property Columns As Columns
            Get
                Return _sheet.Columns
            End Get
        End Property

        Public ReadOnly Property DefaultStyle As StyleInfo
            Get
                Return Model.Style
            End Get
        End Property
    End Class

    Public Class FilterBar
        Public ReadOnly Property DefaultStyle As New StyleInfo
    End Class

    Public Class SheetView
        Implements ISupportInitialize

        Friend ReadOnly Data As GridModel
        Private _colHeader As ColumnHeader
        Private _rowHeader As RowHeader
        Private _colFooter As ColumnFooter
        Private _rowCount As Integer
        Private _colCount As Integer
        Private _activeRow As Integer
        Private _activeCol As Integer
        Friend ReadOnly Selections As New List(Of CellRange)
        Friend ReadOnly RowPageBreaks As New HashSet(Of Integer)
        Friend Owner As FpSpread

        Public Sub New()
            Data = New GridModel(Me, New LineStore(Me, 20), New LineStore(Me, 60))
            Reset()
        End Sub

        ''' <summary>Back to an empty sheet of 500 rows and 26 columns.</summary>
        Public Sub Reset()
            Data.Clear()
            Data.RowStore.Clear()
            Data.ColStore.Clear()
            Data.RowStore.DefaultLine.Size = 20
            Data.ColStore.DefaultLine.Size = 60
            Data.Style.BackColor = Color.White
            Data.Style.ForeColor = Color.Black
            Data.Style.Locked = False
            _rowCount = 500
            _colCount = 26
            _activeRow = 0
            _activeCol = 0
            Selections.Clear()
            RowPageBreaks.Clear()
            _colHeader = New ColumnHeader(Me)
            _rowHeader = New RowHeader(Me)
            _colFooter = New ColumnFooter(Me)
            Protect = True
            Visible = True
            Changed()
        End Sub

        Friend Sub Changed()
            If Owner IsNot Nothing Then Owner.SheetChanged(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Changed()
        End Sub

        ' ---- shape ----

        Public Property RowCount As Integer
            Get
                Return _rowCount
            End Get
            Set(value As Integer)
                value = Math.Max(0, value)
                If value < _rowCount Then
                    Dim n = value
                    Data.RemapRows(Function(r) If(r < n, r, -1))
                    Data.RowStore.Remap(Function(r) If(r < n, r, -1))
                    _rowHeader.Model.RemapRows(Function(r) If(r < n, r, -1))
                End If
                _rowCount = value
                Changed()
            End Set
        End Property

        Public Property ColumnCount As Integer
            Get
                Return _colCount
            End Get
            Set(value As Integer)
                value = Math.Max(0, value)
                If value < _colCount Then
                    Dim n = value
                    Data.RemapColumns(Function(c) If(c < n, c, -1))
                    Data.ColStore.Remap(Function(c) If(c < n, c, -1))
                    _colHeader.Model.RemapColumns(Function(c) If(c < n, c, -1))
                End If
                _colCount = value
                Changed()
            End Set
        End Property

        Public ReadOnly Property Cells As Cells
            Get
                Return New Cells(Data)
            End Get
        End Property

        Public ReadOnly Property Rows As Rows
            Get
                Return New Rows(Data.RowStore, Function() _rowCount)
            End Get
        End Property

        Public ReadOnly Property Columns As Columns
            Get
                Return New Columns(Data.ColStore, Function() _colCount)
            End Get
        End Property

        Public ReadOnly Property ColumnHeader As ColumnHeader
            Get
                Return _colHeader
            End Get
        End Property

        Public ReadOnly Property RowHeader As RowHeader
            Get
                Return _rowHeader
            End Get
        End Property

        Public ReadOnly Property ColumnFooter As ColumnFooter
            Get
                Return _colFooter
            End Get
        End Property

        Public ReadOnly Property FilterBar As New FilterBar

        Public Property RowHeaderVisible As Boolean
            Get
                Return _rowHeader.Visible
            End Get
            Set(value As Boolean)
                _rowHeader.Visible = value
                Changed()
            End Set
        End Property

        ''' <summary>Inserts rows at row, shifting the rows below down.</summary>
        Public Sub AddRows(row As Integer, count As Integer)
            If count <= 0 Then Return
            Dim shift As Func(Of Integer, Integer) = Function(r) If(r >= row, r + count, r)
            Data.RemapRows(shift)
            Data.RowStore.Remap(shift)
            _rowHeader.Model.RemapRows(shift)
            For Each s In Data.Spans
                If s.Row < row AndAlso s.Row + s.RowCount > row Then s.RowCount += count
            Next
            _rowCount += count
            Changed()
        End Sub

        ''' <summary>Deletes rows, shifting the rows below up.</summary>
        Public Sub RemoveRows(row As Integer, count As Integer)
            If count <= 0 Then Return
            Dim shift As Func(Of Integer, Integer) = Function(r) If(r < row, r, If(r < row + count, -1, r - count))
            Data.RemapRows(shift)
            Data.RowStore.Remap(shift)
            _rowHeader.Model.RemapRows(shift)
            _rowCount = Math.Max(0, _rowCount - count)
            If _activeRow >= _rowCount Then _activeRow = Math.Max(0, _rowCount - 1)
            Changed()
        End Sub

        Public Sub MoveRow(fromIndex As Integer, toIndex As Integer, moveSpans As Boolean)
            MoveRow(fromIndex, toIndex, 1, moveSpans)
        End Sub

        ''' <summary>Moves count rows from fromIndex so that they land beside row toIndex: above it when
        ''' moving up, below it when moving down.</summary>
        Public Sub MoveRow(fromIndex As Integer, toIndex As Integer, count As Integer, moveSpans As Boolean)
            If count <= 0 OrElse fromIndex = toIndex Then Return
            Dim order As New List(Of Integer)
            For i = 0 To _rowCount - 1
                order.Add(i)
            Next
            Dim block = order.GetRange(fromIndex, Math.Min(count, _rowCount - fromIndex))
            order.RemoveRange(fromIndex, block.Count)
            Dim dest = If(toIndex < fromIndex, toIndex, toIndex - block.Count + 1)
            dest = Math.Max(0, Math.Min(dest, order.Count))
            order.InsertRange(dest, block)
            Permute(order, moveSpans)
        End Sub

        ''' <summary>Sorts the rows by the values of one column.</summary>
        Public Sub SortRows(column As Integer, ascending As Boolean, showIndicator As Boolean)
            Dim order As New List(Of Integer)
            For i = 0 To _rowCount - 1
                order.Add(i)
            Next
            Dim sorted = If(ascending,
                order.OrderBy(Function(r) Data.Peek(r, column)?.Value, New ValueComparer).ToList(),
                order.OrderByDescending(Function(r) Data.Peek(r, column)?.Value, New ValueComparer).ToList())
            Permute(sorted, False)
        End Sub

        ''' <summary>order(newIndex) = old index.</summary>
        Private Sub Permute(order As List(Of Integer), moveSpans As Boolean)
            Dim newOf As New Dictionary(Of Integer, Integer)
            For i = 0 To order.Count - 1
                newOf(order(i)) = i
            Next
            Dim map As Func(Of Integer, Integer) = Function(r) If(newOf.ContainsKey(r), newOf(r), r)
            Dim keepSpans = Data.Spans.Select(Function(sp) New SpanData With {.Row = sp.Row, .Column = sp.Column, .RowCount = sp.RowCount, .ColumnCount = sp.ColumnCount}).ToList()
            Data.RemapRows(map)
            If Not moveSpans Then
                Data.Spans.Clear()
                Data.Spans.AddRange(keepSpans)
            End If
            Data.RowStore.Remap(map)
            _rowHeader.Model.RemapRows(map)
            Changed()
        End Sub

        Private Class ValueComparer
            Implements IComparer(Of Object)

            Public Function Compare(x As Object, y As Object) As Integer Implements IComparer(Of Object).Compare
                Dim xs = If(x Is Nothing, "", x.ToString())
                Dim ys = If(y Is Nothing, "", y.ToString())
                If xs = "" AndAlso ys = "" Then Return 0
                If xs = "" Then Return -1
                If ys = "" Then Return 1
                Dim xd, yd As Double
                If Double.TryParse(xs, xd) AndAlso Double.TryParse(ys, yd) Then Return xd.CompareTo(yd)
                Return String.CompareOrdinal(xs, ys)
            End Function
        End Class

        Public Sub AddSpanCell(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer)
            Data.SetSpan(row, column, rowCount, columnCount)
            Changed()
        End Sub

        Public Sub RemoveSpanCell(row As Integer, column As Integer)
            Data.Spans.RemoveAll(Function(s) s.Row = row AndAlso s.Column = column)
            Changed()
        End Sub

        Public Sub SetRowPageBreak(row As Integer, value As Boolean)
            If value Then RowPageBreaks.Add(row) Else RowPageBreaks.Remove(row)
        End Sub

        ' ---- lookups ----

        ''' <summary>First cell after startCell (row by row) whose Tag equals tag; Nothing if none.</summary>
        Public Function GetCellFromTag(startCell As Cell, tag As Object) As Cell
            Dim startKey As Long = -1
            If startCell IsNot Nothing Then startKey = GridModel.Key(startCell.Row.Index, startCell.Column.Index)
            Dim best As Long = Long.MaxValue
            For Each kv In Data.CellMap
                If kv.Key > startKey AndAlso kv.Key < best AndAlso kv.Value.Tag IsNot Nothing AndAlso TagEquals(kv.Value.Tag, tag) Then
                    best = kv.Key
                End If
            Next
            If best = Long.MaxValue Then Return Nothing
            Return New Cell(Data, GridModel.RowOf(best), GridModel.ColOf(best))
        End Function

        Private Shared Function TagEquals(a As Object, b As Object) As Boolean
            If b Is Nothing Then Return False
            If TypeOf a Is String OrElse TypeOf b Is String Then Return String.Equals(a.ToString(), b.ToString())
            Return a.Equals(b)
        End Function

        Public Function GetText(row As Integer, column As Integer) As String
            Return Cells(row, column).Text
        End Function

        Public Function GetRowVisible(row As Integer) As Boolean
            Return Data.RowStore.IsVisible(row)
        End Function

        Public Function GetColumnVisible(column As Integer) As Boolean
            Return Data.ColStore.IsVisible(column)
        End Function

        ''' <summary>Last row holding a value (Data) or any setting (Style); -1 when none.</summary>
        Public Function GetLastNonEmptyRow(flags As NonEmptyItemFlag) As Integer
            Dim last = -1
            For Each kv In Data.CellMap
                Dim r = GridModel.RowOf(kv.Key)
                Dim hasData = kv.Value.Value IsNot Nothing AndAlso Not (TypeOf kv.Value.Value Is String AndAlso CStr(kv.Value.Value) = "")
                If r > last AndAlso (((flags And NonEmptyItemFlag.Data) <> 0 AndAlso hasData) OrElse (flags And NonEmptyItemFlag.Style) <> 0) Then last = r
            Next
            Return last
        End Function

        ''' <summary>Height that shows the (wrapped) text of every cell of the row.</summary>
        Public Function GetPreferredRowHeight(row As Integer) As Single
            Dim best As Single = 0
            Using bmp As New Bitmap(1, 1), g = Graphics.FromImage(bmp)
                For c = 0 To _colCount - 1
                    If Not Data.ColStore.IsVisible(c) Then Continue For
                    Dim span = Data.SpanAt(row, c)
                    If span IsNot Nothing AndAlso (span.Row <> row OrElse span.Column <> c OrElse span.RowCount > 1) Then Continue For
                    Dim text = Cells(row, c).Text
                    If text = "" Then Continue For
                    Dim w As Single = Data.ColStore.SizeOf(c)
                    If span IsNot Nothing Then
                        For cc = c + 1 To c + span.ColumnCount - 1
                            w += Data.ColStore.SizeOf(cc)
                        Next
                    End If
                    Dim font = If(Data.FontOf(row, c), DefaultFont())
                    Dim sz = g.MeasureString(text, font, CInt(Math.Max(1, w - 4)))
                    best = Math.Max(best, sz.Height + 4)
                Next
            End Using
            If best = 0 Then best = Data.RowStore.DefaultLine.Size.GetValueOrDefault(20)
            Return best
        End Function

        Friend Function PreferredColumnWidth(column As Integer) As Single
            Dim best As Single = 0
            Using bmp As New Bitmap(1, 1), g = Graphics.FromImage(bmp)
                For Each kv In Data.CellMap
                    If GridModel.ColOf(kv.Key) <> column Then Continue For
                    Dim r = GridModel.RowOf(kv.Key)
                    Dim text = Cells(r, column).Text
                    If text = "" Then Continue For
                    Dim font = If(Data.FontOf(r, column), DefaultFont())
                    best = Math.Max(best, g.MeasureString(text, font).Width + 6)
                Next
            End Using
            If best = 0 Then best = Data.ColStore.DefaultLine.Size.GetValueOrDefault(60)
            Return best
        End Function

        Friend Function DefaultFont() As Font
            If Owner IsNot Nothing Then Return Owner.Font
            Return System.Windows.Forms.Control.DefaultFont
        End Function

        ' ---- text of a value ----

        Friend Shared Function FormatValue(value As Object, type As BaseCellType) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return ""
            If TypeOf value Is Image Then Return ""
            If TypeOf type Is CheckBoxCellType Then Return If(IsTrue(value), "True", "False")
            Return value.ToString()
        End Function

        Friend Shared Function ParseText(text As String, type As BaseCellType) As Object
            If text Is Nothing OrElse text = "" Then Return Nothing
            If TypeOf type Is CheckBoxCellType Then Return IsTrue(text)
            Return text
        End Function

        Friend Shared Function IsTrue(value As Object) As Boolean
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return False
            If TypeOf value Is Boolean Then Return CBool(value)
            Dim s = value.ToString().Trim()
            If String.Equals(s, "True", StringComparison.OrdinalIgnoreCase) Then Return True
            Dim d As Double
            Return Double.TryParse(s, d) AndAlso d <> 0
        End Function

        ' ---- active cell and selection ----

        Public Property ActiveRowIndex As Integer
            Get
                Return _activeRow
            End Get
            Set(value As Integer)
                _activeRow = value
                Changed()
            End Set
        End Property

        Public Property ActiveColumnIndex As Integer
            Get
                Return _activeCol
            End Get
            Set(value As Integer)
                _activeCol = value
                Changed()
            End Set
        End Property

        Public ReadOnly Property ActiveRow As Row
            Get
                Return Rows(_activeRow)
            End Get
        End Property

        Public Sub SetActiveCell(row As Integer, column As Integer)
            SetActiveCell(row, column, True)
        End Sub

        Public Sub SetActiveCell(row As Integer, column As Integer, clearSelection As Boolean)
            _activeRow = row
            _activeCol = column
            If clearSelection Then Selections.Clear()
            If Owner IsNot Nothing Then Owner.ShowActiveCell(Me)
            Changed()
        End Sub

        Public Sub AddSelection(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer)
            Selections.Add(New CellRange(row, column, rowCount, columnCount))
            Changed()
        End Sub

        Public Function GetSelection(index As Integer) As CellRange
            If index < 0 OrElse index >= Selections.Count Then Return Nothing
            Return Selections(index)
        End Function

        Public Function GetSelections() As CellRange()
            Return Selections.ToArray()
        End Function

        Public Function IsSelected(row As Integer, column As Integer) As Boolean
            For Each s In Selections
                If s.Contains(row, column) Then Return True
            Next
            Return False
        End Function

        ' ---- owner and settings ----

        Public ReadOnly Property FpSpread As FpSpread
            Get
                Return Owner
            End Get
        End Property

        ''' <summary>
        ''' SheetName stays Nothing until set in this stub, whereas Spread gives new sheets names
        ''' such as Sheet1; the tab strip here only builds such a name for painting.
        ''' </summary>
        Public Property SheetName As String

        Private _visible As Boolean = True
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                If Owner IsNot Nothing Then Owner.Invalidate()
            End Set
        End Property

        Public Property Protect As Boolean
        Public Property FrozenColumnCount As Integer
        Public Property LockForeColor As Color = Color.Empty
        Public Property GrayAreaBackColor As Color = SystemColors.ControlDark
        Public Property HorizontalGridLine As GridLine
        Public Property VerticalGridLine As GridLine
        ''' <summary>
        ''' This stub reads only SingleSelect, where it stops Shift from extending the selection;
        ''' any other mode changes nothing here, whereas in Spread a ReadOnly mode also stops the
        ''' cells from being edited.
        ''' </summary>
        Public Property OperationMode As OperationMode
        Public Property SelectionPolicy As SelectionPolicy
        Public Property SelectionUnit As SelectionUnit
        Public Property ReferenceStyle As ReferenceStyle
        ''' <summary>
        ''' This stub only stores the skin and never applies it, whereas Spread restyles the sheet
        ''' with the skin it is given.
        ''' </summary>
        Public Property ActiveSkin As SheetSkin
        Public Property PrintInfo As New PrintInfo

        Public ReadOnly Property DefaultStyle As StyleInfo
            Get
                Return Data.Style
            End Get
        End Property

        ''' <summary>
        ''' This stub never reads this style and always paints the corner in the system control
        ''' color, whereas Spread paints the sheet corner with this style.
        ''' </summary>
        Public ReadOnly Property SheetCornerStyle As New StyleInfo
        Public ReadOnly Property ColumnFooterSheetCornerStyle As New StyleInfo
        Public ReadOnly Property FilterBarHeaderStyle As New StyleInfo
    End Class

End Namespace
