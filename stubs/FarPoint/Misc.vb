' Stand-in for FarPoint Spread (commercial, not available here): enums, borders, check box
' pictures, styles, renderers, skins and scroll bar settings the calviNo designers and logic use.
' Appearance settings are kept as plain values; borders and grid lines are drawn by FpSpread.
Imports System.Drawing

Namespace FarPoint.Win

    Public Enum ButtonAlign
        Left = 0
        Right = 1
    End Enum

    Public Enum CheckBoxPictureIndex
        Unchecked = 0
        Checked = 1
        Indeterminate = 2
        IndeterminateChecked = 3
        Hot_Indeterminate = 4
        Hot_IndeterminateChecked = 5
    End Enum

    Public Enum ComplexBorderSideStyle
        None = 0
        Thin = 1
        Medium = 2
        Dashed = 3
        Dotted = 4
        ThickLine = 5
        ThinLine = 6
        DoubleLine = 7
        MediumDashDotDot = 8
        MediumLine = 12
    End Enum

    Public Enum HorizontalAlignment
        Left = 0
        Center = 1
        Right = 2
    End Enum

    Public Enum VerticalAlignment
        Top = 0
        Center = 1
        Bottom = 2
    End Enum

    Public Enum RenderStyle
        Normal = 0
        Stretch = 1
        StretchAndScale = 2
        Tile = 3
    End Enum

    Public Enum VisualStyles
        Auto = 0
        [On] = 1
        Off = 2
    End Enum

    ''' <summary>Images a check box cell may show; kept by index.</summary>
    Public Class CheckBoxPicture
        Private ReadOnly _pics As New Dictionary(Of String, Image)

        Private Property Pic(key As String) As Image
            Get
                Dim img As Image = Nothing
                _pics.TryGetValue(key, img)
                Return img
            End Get
            Set(value As Image)
                _pics(key) = value
            End Set
        End Property

        Default Public Property Item(index As CheckBoxPictureIndex) As Image
            Get
                Return Pic(index.ToString())
            End Get
            Set(value As Image)
                Pic(index.ToString()) = value
            End Set
        End Property

        Public Property [True] As Image
            Get
                Return Pic("True")
            End Get
            Set(value As Image)
                Pic("True") = value
            End Set
        End Property
        Public Property [False] As Image
            Get
                Return Pic("False")
            End Get
            Set(value As Image)
                Pic("False") = value
            End Set
        End Property
        Public Property TruePressed As Image
            Get
                Return Pic("TruePressed")
            End Get
            Set(value As Image)
                Pic("TruePressed") = value
            End Set
        End Property
        Public Property FalsePressed As Image
            Get
                Return Pic("FalsePressed")
            End Get
            Set(value As Image)
                Pic("FalsePressed") = value
            End Set
        End Property
        Public Property TrueDisabled As Image
            Get
                Return Pic("TrueDisabled")
            End Get
            Set(value As Image)
                Pic("TrueDisabled") = value
            End Set
        End Property
        Public Property FalseDisabled As Image
            Get
                Return Pic("FalseDisabled")
            End Get
            Set(value As Image)
                Pic("FalseDisabled") = value
            End Set
        End Property
        Public Property Indeterminate As Image
            Get
                Return Pic("Indeterminate")
            End Get
            Set(value As Image)
                Pic("Indeterminate") = value
            End Set
        End Property
        Public Property IndeterminatePressed As Image
            Get
                Return Pic("IndeterminatePressed")
            End Get
            Set(value As Image)
                Pic("IndeterminatePressed") = value
            End Set
        End Property
        Public Property IndeterminateDisabled As Image
            Get
                Return Pic("IndeterminateDisabled")
            End Get
            Set(value As Image)
                Pic("IndeterminateDisabled") = value
            End Set
        End Property
    End Class

    Public Interface IBorder
    End Interface

    ''' <summary>One side of a cell border.</summary>
    Public Class ComplexBorderSide
        Public Property Style As ComplexBorderSideStyle
        Public Property Color As Color = Color.Black
        Public Property Width As Integer = 1

        Public Sub New(style As ComplexBorderSideStyle)
            Me.Style = style
        End Sub

        Public Sub New(style As ComplexBorderSideStyle, color As Color)
            Me.Style = style
            Me.Color = color
        End Sub

        Public Sub New(color As Color, width As Integer)
            Me.Style = If(width > 0, ComplexBorderSideStyle.ThinLine, ComplexBorderSideStyle.None)
            Me.Color = color
            Me.Width = width
        End Sub
    End Class

    ''' <summary>Border of a cell: left, top, right, bottom (and a diagonal that is not drawn).</summary>
    Public Class ComplexBorder
        Implements IBorder

        Public ReadOnly Property Left As ComplexBorderSide
        Public ReadOnly Property Top As ComplexBorderSide
        Public ReadOnly Property Right As ComplexBorderSide
        Public ReadOnly Property Bottom As ComplexBorderSide

        Public Sub New(left As ComplexBorderSide, top As ComplexBorderSide, right As ComplexBorderSide, bottom As ComplexBorderSide)
            Me.Left = left
            Me.Top = top
            Me.Right = right
            Me.Bottom = bottom
        End Sub

        Public Sub New(left As ComplexBorderSide, top As ComplexBorderSide, right As ComplexBorderSide, bottom As ComplexBorderSide,
                       diagonal As ComplexBorderSide, diagonalUp As Boolean, diagonalDown As Boolean)
            Me.New(left, top, right, bottom)
        End Sub
    End Class

    ''' <summary>A background picture setting.</summary>
    Public Class Picture
        Public ReadOnly Property Image As Object
        Public ReadOnly Property Style As RenderStyle

        ''' <summary>
        ''' Only the image and render style are kept. The transparency color, the tolerance and both
        ''' alignments are dropped, whereas FarPoint's Picture keeps them as properties that affect
        ''' how the picture is drawn.
        ''' </summary>
        Public Sub New(image As Object, style As RenderStyle, transparencyColor As Color, transparencyTolerance As Integer,
                       alignHorz As HorizontalAlignment, alignVert As VerticalAlignment)
            Me.Image = image
            Me.Style = style
        End Sub
    End Class

End Namespace

Namespace GrapeCity.Spreadsheet.Win

    ''' <summary>Base of the style records (StyleInfo derives from it).</summary>
    Public Class BaseStyleInfo
        Public Property BackColor As Color = Color.Empty
        Public Property ForeColor As Color = Color.Empty
        Public Property Locked As Boolean
    End Class

End Namespace

Namespace FarPoint.Win.Spread

    Public Enum CellHorizontalAlignment
        General = 0
        Left = 1
        Center = 2
        Right = 3
        Justify = 4
        Distributed = 5
        [Default] = 6
    End Enum

    Public Enum CellVerticalAlignment
        General = 0
        Top = 1
        Center = 2
        Bottom = 3
        Justify = 4
        Distributed = 5
        [Default] = 6
    End Enum

    Public Enum GridLineType
        None = 0
        Flat = 1
    End Enum

    Public Enum LegacyBehaviors
        None = 0
    End Enum

    <Flags>
    Public Enum NonEmptyItemFlag
        Data = 1
        Style = 2
    End Enum

    Public Enum OperationMode
        Normal = 0
        [ReadOnly] = 1
        RowMode = 2
        SingleSelect = 3
        MultiSelect = 4
        ExtendedSelect = 5
    End Enum

    Public Enum ScrollBarPolicy
        AsNeeded = 0
        Always = 1
        Never = 2
    End Enum

    Public Enum ResetOption
        None = 0
        All = 1
    End Enum

    ''' <summary>Grid line setting of a sheet; GridLineType.None hides the lines.</summary>
    Public Class GridLine
        Public ReadOnly Property Type As GridLineType

        Public Sub New(type As GridLineType)
            Me.Type = type
        End Sub
    End Class

    ''' <summary>A style record of a sheet area.</summary>
    Public Class StyleInfo
        Inherits GrapeCity.Spreadsheet.Win.BaseStyleInfo

        Public Property HorizontalAlignment As CellHorizontalAlignment
        Public Property VerticalAlignment As CellVerticalAlignment
        Public Property NoteIndicatorColor As Color
        Public Property Parent As String
        Public Property Renderer As Object
        Public Property VisualStyles As FarPoint.Win.VisualStyles
    End Class

    Public Class EnhancedFocusIndicatorRenderer
    End Class

    Public Class EnhancedScrollBarRenderer
    End Class

    Public Class FlatScrollBarRenderer
        Public Property ArrowColor As Color
        Public Property BackColor As Color
        Public Property BorderActiveColor As Color
        Public Property TrackBarBackColor As Color
    End Class

    Public Class FpScrollBarButtonCollection
        Public ReadOnly Property Buttons As String

        Public Sub New(buttons As String)
            Me.Buttons = buttons
        End Sub
    End Class

    Public Class HorizontalScrollBar
        Public Property Buttons As FpScrollBarButtonCollection
        Public Property Name As String
        Public Property Renderer As Object
        Public Property TabIndex As Integer
    End Class

    Public Class VerticalScrollBar
        Public Property Buttons As FpScrollBarButtonCollection
        Public Property Name As String
        Public Property Renderer As Object
        Public Property TabIndex As Integer
    End Class

    Public Class SpreadSkin
    End Class

    Public Class SheetSkin
    End Class

    Public NotInheritable Class DefaultSpreadSkins
        Public Shared ReadOnly Property Office2007 As New SpreadSkin
    End Class

    Public NotInheritable Class DefaultSkins
        Public Shared ReadOnly Property [Default] As New SheetSkin
    End Class

End Namespace

Namespace FarPoint.Win.Spread.Model

    Public Enum ReferenceStyle
        A1 = 0
        R1C1 = 1
    End Enum

    Public Enum SelectionPolicy
        [Single] = 0
        Range = 1
        MultiRange = 2
    End Enum

    Public Enum SelectionUnit
        Cell = 0
        Row = 1
        Column = 2
    End Enum

    ''' <summary>A block of cells; Row or Column -1 means whole columns or rows.</summary>
    Public Class CellRange
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
        Public ReadOnly Property RowCount As Integer
        Public ReadOnly Property ColumnCount As Integer

        Public Sub New(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer)
            Me.Row = row
            Me.Column = column
            Me.RowCount = rowCount
            Me.ColumnCount = columnCount
        End Sub

        Friend Function Contains(r As Integer, c As Integer) As Boolean
            Dim rowOk As Boolean = Row < 0 OrElse (r >= Row AndAlso r < Row + RowCount)
            Dim colOk As Boolean = Column < 0 OrElse (c >= Column AndAlso c < Column + ColumnCount)
            Return rowOk AndAlso colOk
        End Function
    End Class

End Namespace
