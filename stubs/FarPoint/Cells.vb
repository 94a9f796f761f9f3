' Stand-in for FarPoint Spread (commercial, not available here): Cell, Cells, Row(s), Column(s),
' handles onto the in-memory store of a sheet area. A Cell knows its Row.Index/Column.Index;
' Value is Nothing until set; CellType, Locked, colours, font and alignment read back the
' effective setting (cell, else row, else column).
Imports System.Drawing
Imports FarPoint.Win.Spread.CellType

Namespace FarPoint.Win.Spread

    Public Class Cell
        Friend ReadOnly Model As GridModel
        Private ReadOnly _row As Integer
        Private ReadOnly _col As Integer

        Private ReadOnly _row2 As Integer
        Private ReadOnly _col2 As Integer

        Friend Sub New(model As GridModel, row As Integer, column As Integer, Optional row2 As Integer = -1, Optional column2 As Integer = -1)
            Me.Model = model
            _row = row
            _col = column
            _row2 = If(row2 < 0, row, row2)
            _col2 = If(column2 < 0, column, column2)
        End Sub

        Private Function Data() As CellData
            Return Model.Ensure(_row, _col)
        End Function

        Private Sub Changed()
            Model.Sheet.Changed()
        End Sub

        Public ReadOnly Property Row As Row
            Get
                Return New Row(Model.RowStore, _row, _row)
            End Get
        End Property

        Public ReadOnly Property Column As Column
            Get
                Return New Column(Model.ColStore, _col, _col)
            End Get
        End Property

        Public Property Value As Object
            Get
                Dim d = Model.Peek(_row, _col)
                Return If(d Is Nothing, Nothing, d.Value)
            End Get
            Set(value As Object)
                Data().Value = value
                Changed()
            End Set
        End Property

        ''' <summary>The value as shown; setting it parses the text for the cell's type.</summary>
        Public Property Text As String
            Get
                Return SheetView.FormatValue(Value, CellType)
            End Get
            Set(value As String)
                Data().Value = SheetView.ParseText(value, CellType)
                Changed()
            End Set
        End Property

        Public Property Tag As Object
            Get
                Dim d = Model.Peek(_row, _col)
                Return If(d Is Nothing, Nothing, d.Tag)
            End Get
            Set(value As Object)
                Data().Tag = value
            End Set
        End Property

        Public Property CellType As BaseCellType
            Get
                Return Model.CellTypeOf(_row, _col)
            End Get
            Set(value As BaseCellType)
                Data().CellType = value
                Changed()
            End Set
        End Property

        Public Property Locked As Boolean
            Get
                Return Model.LockedOf(_row, _col)
            End Get
            Set(value As Boolean)
                Data().Locked = value
            End Set
        End Property

        Public Property BackColor As Color
            Get
                Return Model.BackColorOf(_row, _col)
            End Get
            Set(value As Color)
                Data().BackColor = value
                Changed()
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return Model.ForeColorOf(_row, _col)
            End Get
            Set(value As Color)
                For r = _row To _row2
                    For c = _col To _col2
                        Model.Ensure(r, c).ForeColor = value
                    Next
                Next
                Changed()
            End Set
        End Property

        Public Property Font As Font
            Get
                Return Model.FontOf(_row, _col)
            End Get
            Set(value As Font)
                Data().Font = value
                Changed()
            End Set
        End Property

        Public Property HorizontalAlignment As CellHorizontalAlignment
            Get
                Return Model.HAlignOf(_row, _col)
            End Get
            Set(value As CellHorizontalAlignment)
                Data().HAlign = value
                Changed()
            End Set
        End Property

        Public Property VerticalAlignment As CellVerticalAlignment
            Get
                Return Model.VAlignOf(_row, _col)
            End Get
            Set(value As CellVerticalAlignment)
                Data().VAlign = value
                Changed()
            End Set
        End Property

        Public Property Border As FarPoint.Win.IBorder
            Get
                Return Model.BorderOf(_row, _col)
            End Get
            Set(value As FarPoint.Win.IBorder)
                Data().Border = value
                Changed()
            End Set
        End Property

        Public Property RowSpan As Integer
            Get
                Dim s = Model.SpanAnchoredAt(_row, _col)
                Return If(s Is Nothing, 1, s.RowCount)
            End Get
            Set(value As Integer)
                Model.SetSpan(_row, _col, value, ColumnSpan)
                Changed()
            End Set
        End Property

        Public Property ColumnSpan As Integer
            Get
                Dim s = Model.SpanAnchoredAt(_row, _col)
                Return If(s Is Nothing, 1, s.ColumnCount)
            End Get
            Set(value As Integer)
                Model.SetSpan(_row, _col, RowSpan, value)
                Changed()
            End Set
        End Property

        Public Property ParseFormatString As String
            Get
                Dim d = Model.Peek(_row, _col)
                Return If(d Is Nothing, Nothing, d.ParseFormatString)
            End Get
            Set(value As String)
                Data().ParseFormatString = value
            End Set
        End Property

        Public Property TextIndent As Integer
            Get
                Dim d = Model.Peek(_row, _col)
                Return If(d Is Nothing, 0, d.TextIndent)
            End Get
            Set(value As Integer)
                Data().TextIndent = value
            End Set
        End Property

        Public Property TabStop As Boolean
            Get
                Dim d = Model.Peek(_row, _col)
                Return d Is Nothing OrElse d.TabStop
            End Get
            Set(value As Boolean)
                Data().TabStop = value
            End Set
        End Property

        Public Property VisualStyles As FarPoint.Win.VisualStyles
            Get
                Dim d = Model.Peek(_row, _col)
                Return If(d Is Nothing, FarPoint.Win.VisualStyles.Auto, d.VisualStyles)
            End Get
            Set(value As FarPoint.Win.VisualStyles)
                Data().VisualStyles = value
            End Set
        End Property
    End Class

    Public Class Cells
        Friend ReadOnly Model As GridModel

        Friend Sub New(model As GridModel)
            Me.Model = model
        End Sub

        Default Public ReadOnly Property Item(row As Integer, column As Integer) As Cell
            Get
                Return New Cell(Model, row, column)
            End Get
        End Property

        ''' <summary>The range (row, column)-(row2, column2); ForeColor applies to each cell.</summary>
        Default Public ReadOnly Property Item(row As Integer, column As Integer, row2 As Integer, column2 As Integer) As Cell
            Get
                ' On the range Cell this returns, only the ForeColor setter loops over every cell.
                ' Value, Text, Tag, CellType, Locked, BackColor, Font, alignment, Border, span and
                ' the other setters write only the top-left cell (row, column), because they go
                ' through Data(). FarPoint Spread applies a range cell's settings to every cell in
                ' the range.
                Return New Cell(Model, row, column, row2, column2)
            End Get
        End Property

        Public Function [Get](row As Integer, column As Integer) As Cell
            Return New Cell(Model, row, column)
        End Function
    End Class

    ''' <summary>
    ''' What a row and a column have alike: one line, a range of lines (setters apply to each), or
    ''' the default line.
    ''' </summary>
    Public MustInherit Class RowOrColumn
        Friend ReadOnly Store As LineStore
        Protected ReadOnly _first As Integer
        Protected ReadOnly _last As Integer
        Protected ReadOnly _isDefault As Boolean

        Friend Sub New(store As LineStore, first As Integer, last As Integer, Optional isDefault As Boolean = False)
            Me.Store = store
            _first = first
            _last = last
            _isDefault = isDefault
        End Sub

        Public ReadOnly Property Index As Integer
            Get
                Return _first
            End Get
        End Property

        Friend Function Peek() As LineData
            If _isDefault Then Return Store.DefaultLine
            Return Store.Peek(_first)
        End Function

        Friend Sub Apply(setter As Action(Of LineData))
            If _isDefault Then
                setter(Store.DefaultLine)
            Else
                For i = _first To _last
                    setter(Store.Ensure(i))
                Next
            End If
            Store.Sheet.Changed()
        End Sub

        Public Property Visible As Boolean
            Get
                Dim d = Peek()
                Return d Is Nothing OrElse d.Visible
            End Get
            Set(value As Boolean)
                Apply(Sub(d) d.Visible = value)
            End Set
        End Property

        Public Property Tag As Object
            Get
                Dim d = Peek()
                Return If(d Is Nothing, Nothing, d.Tag)
            End Get
            Set(value As Object)
                Apply(Sub(d) d.Tag = value)
            End Set
        End Property

        Public Property Label As String
            Get
                Dim d = Peek()
                Return If(d Is Nothing, Nothing, d.Label)
            End Get
            Set(value As String)
                Apply(Sub(d) d.Label = value)
            End Set
        End Property

        Public Property CellType As BaseCellType
            Get
                Dim d = Peek()
                Return If(d Is Nothing, Nothing, d.CellType)
            End Get
            Set(value As BaseCellType)
                Apply(Sub(d) d.CellType = value)
            End Set
        End Property

        Public Property Locked As Boolean
            Get
                Dim d = Peek()
                Return d IsNot Nothing AndAlso d.Locked.GetValueOrDefault
            End Get
            Set(value As Boolean)
                Apply(Sub(d) d.Locked = value)
            End Set
        End Property

        Public Property Font As Font
            Get
                Dim d = Peek()
                Return If(d Is Nothing, Nothing, d.Font)
            End Get
            Set(value As Font)
                Apply(Sub(d) d.Font = value)
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Dim d = Peek()
                Return If(d Is Nothing, Color.Empty, d.ForeColor.GetValueOrDefault)
            End Get
            Set(value As Color)
                Apply(Sub(d) d.ForeColor = value)
            End Set
        End Property

        Public Property BackColor As Color
            Get
                Dim d = Peek()
                Return If(d Is Nothing, Color.Empty, d.BackColor.GetValueOrDefault)
            End Get
            Set(value As Color)
                Apply(Sub(d) d.BackColor = value)
            End Set
        End Property

        Public Property HorizontalAlignment As CellHorizontalAlignment
            Get
                Dim d = Peek()
                Return If(d Is Nothing, CellHorizontalAlignment.General, d.HAlign.GetValueOrDefault)
            End Get
            Set(value As CellHorizontalAlignment)
                Apply(Sub(d) d.HAlign = value)
            End Set
        End Property

        Public Property VerticalAlignment As CellVerticalAlignment
            Get
                Dim d = Peek()
                Return If(d Is Nothing, CellVerticalAlignment.General, d.VAlign.GetValueOrDefault)
            End Get
            Set(value As CellVerticalAlignment)
                Apply(Sub(d) d.VAlign = value)
            End Set
        End Property

        Public Property Border As FarPoint.Win.ComplexBorder
            Get
                Dim d = Peek()
                Return If(d Is Nothing, Nothing, TryCast(d.Border, FarPoint.Win.ComplexBorder))
            End Get
            Set(value As FarPoint.Win.ComplexBorder)
                Apply(Sub(d) d.Border = value)
            End Set
        End Property

        Public Property Resizable As Boolean
            Get
                Dim d = Peek()
                Return d Is Nothing OrElse d.Resizable
            End Get
            Set(value As Boolean)
                Apply(Sub(d) d.Resizable = value)
            End Set
        End Property

        Public Property VisualStyles As FarPoint.Win.VisualStyles
            Get
                Dim d = Peek()
                Return If(d Is Nothing, FarPoint.Win.VisualStyles.Auto, d.VisualStyles)
            End Get
            Set(value As FarPoint.Win.VisualStyles)
                Apply(Sub(d) d.VisualStyles = value)
            End Set
        End Property
    End Class

    ''' <summary>One row, a range of rows (setters apply to each), or the default row.</summary>
    Public Class Row
        Inherits RowOrColumn

        Friend Sub New(store As LineStore, first As Integer, last As Integer, Optional isDefault As Boolean = False)
            MyBase.New(store, first, last, isDefault)
        End Sub

        Public Property Height As Single
            Get
                If _isDefault Then Return Store.DefaultLine.Size.GetValueOrDefault(20)
                Dim d = Peek()
                If d IsNot Nothing AndAlso d.Size.HasValue Then Return d.Size.Value
                Return Store.DefaultLine.Size.GetValueOrDefault(20)
            End Get
            Set(value As Single)
                Apply(Sub(d) d.Size = value)
            End Set
        End Property
    End Class

    ''' <summary>One column, a range of columns (setters apply to each), or the default column.</summary>
    Public Class Column
        Inherits RowOrColumn

        Friend Sub New(store As LineStore, first As Integer, last As Integer, Optional isDefault As Boolean = False)
            MyBase.New(store, first, last, isDefault)
        End Sub

        Public Property Width As Single
            Get
                If _isDefault Then Return Store.DefaultLine.Size.GetValueOrDefault(60)
                Dim d = Peek()
                If d IsNot Nothing AndAlso d.Size.HasValue Then Return d.Size.Value
                Return Store.DefaultLine.Size.GetValueOrDefault(60)
            End Get
            Set(value As Single)
                Apply(Sub(d) d.Size = value)
            End Set
        End Property

        ''' <summary>Width that fits the widest text of the column.</summary>
        Public Function GetPreferredWidth() As Single
            Return Store.Sheet.PreferredColumnWidth(_first)
        End Function

        Public Property PageBreak As Boolean
            Get
                Dim d = Peek()
                Return d IsNot Nothing AndAlso d.PageBreak
            End Get
            Set(value As Boolean)
                Apply(Sub(d) d.PageBreak = value)
            End Set
        End Property
    End Class

    Public Class Rows
        Friend ReadOnly Store As LineStore
        Private ReadOnly _count As Func(Of Integer)

        Friend Sub New(store As LineStore, count As Func(Of Integer))
            Me.Store = store
            _count = count
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As Row
            Get
                Return New Row(Store, index, index)
            End Get
        End Property

        Default Public ReadOnly Property Item(first As Integer, last As Integer) As Row
            Get
                Return New Row(Store, first, last)
            End Get
        End Property

        Public Function [Get](index As Integer) As Row
            Return New Row(Store, index, index)
        End Function

        Public ReadOnly Property [Default] As Row
            Get
                Return New Row(Store, -1, -1, True)
            End Get
        End Property
    End Class

    Public Class Columns
        Implements IEnumerable

        Friend ReadOnly Store As LineStore
        Private ReadOnly _count As Func(Of Integer)

        Friend Sub New(store As LineStore, count As Func(Of Integer))
            Me.Store = store
            _count = count
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As Column
            Get
                Return New Column(Store, index, index)
            End Get
        End Property

        Default Public ReadOnly Property Item(first As Integer, last As Integer) As Column
            Get
                Return New Column(Store, first, last)
            End Get
        End Property

        ''' <summary>The column whose Tag equals the given tag, else Nothing.</summary>
        Default Public ReadOnly Property Item(tag As String) As Column
            Get
                For i = 0 To _count() - 1
                    Dim d = Store.Peek(i)
                    If d IsNot Nothing AndAlso d.Tag IsNot Nothing AndAlso String.Equals(d.Tag.ToString(), tag) Then
                        Return New Column(Store, i, i)
                    End If
                Next
                Return Nothing
            End Get
        End Property

        Public Function [Get](index As Integer) As Column
            Return New Column(Store, index, index)
        End Function

        Public ReadOnly Property [Default] As Column
            Get
                Return New Column(Store, -1, -1, True)
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Dim list As New List(Of Column)
            For i = 0 To _count() - 1
                list.Add(New Column(Store, i, i))
            Next
            Return list.GetEnumerator()
        End Function
    End Class

End Namespace
