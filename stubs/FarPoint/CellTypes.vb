' Stand-in for FarPoint Spread (commercial, not available here): the cell types. The class names
' are the ones the calviNo code tests with CellType.GetType().Name; FpSpread paints and edits a
' cell by its type (check box toggles, combo list drops, text is typed, image is drawn).
Imports System.Drawing

Namespace FarPoint.Win.Spread.CellType

    ''' <summary>Common base of all cell types.</summary>
    Public MustInherit Class BaseCellType
        ''' <summary>The class name, as the calviNo code compares CellType.ToString with it.</summary>
        Public Overrides Function ToString() As String
            Return Me.GetType().Name
        End Function
    End Class

    ''' <summary>Cell types edited through a text box.</summary>
    Public MustInherit Class EditBaseCellType
        Inherits BaseCellType

        Public Property WordWrap As Boolean
        Public Property MaxLength As Integer = 255
        Public Property [ReadOnly] As Boolean
    End Class

    Public Class TextCellType
        Inherits EditBaseCellType

        Public Property Multiline As Boolean
        Public Property NullDisplay As String
        Public Property BackgroundImage As FarPoint.Win.Picture
    End Class

    Public Class GeneralCellType
        Inherits EditBaseCellType
    End Class

    ''' <summary>Text with a mask; '#' accepts a digit, other mask characters are literals.</summary>
    Public Class MaskCellType
        Inherits EditBaseCellType

        Public Property Mask As String
    End Class

    ''' <summary>Boolean cell drawn as a check box; a click toggles the value.</summary>
    Public Class CheckBoxCellType
        Inherits BaseCellType

        Public Property Caption As String
        Public ReadOnly Property Picture As New FarPoint.Win.CheckBoxPicture
        Public Property TextTrue As String
        Public Property TextFalse As String
        Public Property TextIndeterminate As String
    End Class

    ''' <summary>Drop-down list; the cell value is the chosen item text.</summary>
    Public Class ComboBoxCellType
        Inherits BaseCellType

        Public Property Items As String() = New String() {}
        Public Property Editable As Boolean
        Public Property AllowEditorVerticalAlign As Boolean
        Public Property ButtonAlign As FarPoint.Win.ButtonAlign

        Public Sub Clear()
            Items = New String() {}
        End Sub
    End Class

    ''' <summary>Shows the Image held as the cell value.</summary>
    Public Class ImageCellType
        Inherits BaseCellType

        Public Property Style As FarPoint.Win.RenderStyle
        Public Property TransparencyColor As Color
        Public Property TransparencyTolerance As Integer
    End Class

    Public Class ColorPickerCellType
        Inherits BaseCellType

        Public Property BoxWidth As Integer
        Public Property Caption As String
        Public Property UnknownText As String
    End Class

    Public Class EnhancedRowHeaderRenderer
        Public Property BackColor As Color
        Public Property BackColor2 As Color
        Public Property DarkColor As Color
        Public Property LightColor As Color
        Public Property ForeColor As Color
        Public Property Font As Font
        Public Property HorizontalAlignment As FarPoint.Win.HorizontalAlignment
        Public Property VerticalAlignment As FarPoint.Win.VerticalAlignment
        Public Property Name As String
        Public Property TextRotationAngle As Double
    End Class

End Namespace
