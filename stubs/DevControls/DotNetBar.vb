' Stand-in for DevComponents DotNetBar (commercial, not available here): OfficeForm, LabelX, ButtonX,
' PanelEx, CheckBoxX, TextBoxX, ComboBoxEx, DateTimeInput and the style objects and enums the calviNo
' designers set. Each control is the WinForms control that does its work; style settings are kept
' as plain values, except the few that map onto the WinForms control (colors, alignment, format).
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace DevComponents.DotNetBar

    <Flags>
    Public Enum eBorderSide
        None = 0
        Left = 1
        Right = 2
        Top = 4
        Bottom = 8
    End Enum

    Public Enum eBorderType
        None = 0
        SingleLine = 1
    End Enum

    Public Enum eButtonColor
        None = 0
        BlueOrb = 1
        Orange = 2
        OrangeWithBackground = 3
        Office2007WithBackground = 4
    End Enum

    Public Enum eCheckBoxStyle
        CheckBox = 0
        RadioButton = 1
    End Enum

    Public Enum eColorSchemePart
        None = 0
        PanelText = 1
        PanelBorder = 2
        PanelBackground = 3
        PanelBackground2 = 4
        ItemPressedBackground = 5
        ItemPressedBackground2 = 6
        BarDockedBorder = 7
        BarBackground = 8
        BarBackground2 = 9
        ItemText = 10
    End Enum

    Public Enum eCornerType
        Square = 0
    End Enum

    Public Enum eDotNetBarStyle
        VS2005 = 1
        Office2007 = 2
        Office2010 = 3
        OfficeMobile2014 = 4
        StyleManagerControlled = 5
    End Enum

    Public Enum eShortcut
        None = 0
        AltDown = Keys.Alt Or Keys.Down
    End Enum

    Public Enum eStyleBorderType
        None = 0
        Solid = 1
    End Enum

    Public Enum eTabLayoutType
        FixedWithNavigationBox = 1
    End Enum

    Public Enum eTabStripStyle
        Office2007Document = 1
    End Enum

    ''' <summary>A color given directly or by its part of the color scheme; a new color repaints the owner.</summary>
    Public Class ColorEx
        Private mColor As Color = Color.Empty
        Friend Owner As Control

        ''' <summary>
        ''' ColorSchemePart is only stored: PaintBackground and OnPaint read Color alone, so a part
        ''' given without a Color paints nothing here, while DotNetBar takes that color from the
        ''' active color scheme.
        ''' </summary>
        Public Property ColorSchemePart As eColorSchemePart

        Public Property Color As Color
            Get
                Return mColor
            End Get
            Set(value As Color)
                mColor = value
                If Owner IsNot Nothing Then Owner.Invalidate()
            End Set
        End Property
    End Class

    ''' <summary>Background and border settings of a control part.</summary>
    Public Class ElementStyle
        ''' <summary>
        ''' No control here reads these values, so a BackgroundStyle or Border set by a designer has
        ''' no visible effect; in DotNetBar they paint the element's background and border.
        ''' </summary>
        Public Property [Class] As String = ""
        Public Property CornerType As eCornerType
        Public Property BackColorSchemePart As eColorSchemePart
        Public Property BackColor2SchemePart As eColorSchemePart
        Public Property BackColorGradientAngle As Integer
        Public Property BorderTop As eStyleBorderType
        Public Property BorderTopColorSchemePart As eColorSchemePart
        Public Property BorderTopWidth As Integer
    End Class

    ''' <summary>Colors, border and text alignment of a panel; the owner repaints when it changes.</summary>
    Public Class ItemStyle
        Friend Sub New(owner As Control)
            For Each c As ColorEx In {BackColor1, BackColor2, BorderColor, ForeColor}
                c.Owner = owner
            Next
        End Sub

        Public Property Alignment As StringAlignment = StringAlignment.Near
        Public ReadOnly Property BackColor1 As New ColorEx
        Public ReadOnly Property BackColor2 As New ColorEx
        Public ReadOnly Property BorderColor As New ColorEx
        Public ReadOnly Property ForeColor As New ColorEx
        Public Property Border As eBorderType
        Public Property BorderSide As eBorderSide = eBorderSide.Left Or eBorderSide.Right Or eBorderSide.Top Or eBorderSide.Bottom
        Public Property GradientAngle As Integer

        ''' <summary>Fills the background with BackColor1 (to BackColor2 when given) and draws the border sides.</summary>
        Friend Sub PaintBackground(g As Graphics, r As Rectangle)
            If r.Width <= 0 OrElse r.Height <= 0 OrElse BackColor1.Color.IsEmpty Then Return
            Dim c1 As Color = BackColor1.Color
            Dim c2 As Color = If(BackColor2.Color.IsEmpty, c1, BackColor2.Color)
            If c1 = c2 Then
                Using b As New SolidBrush(c1)
                    g.FillRectangle(b, r)
                End Using
            Else
                Using b As New Drawing2D.LinearGradientBrush(r, c1, c2, CSng(GradientAngle))
                    g.FillRectangle(b, r)
                End Using
            End If
            If Border = eBorderType.None OrElse BorderColor.Color.IsEmpty Then Return
            Using p As New Pen(BorderColor.Color)
                If (BorderSide And eBorderSide.Left) <> 0 Then g.DrawLine(p, r.Left, r.Top, r.Left, r.Bottom - 1)
                If (BorderSide And eBorderSide.Right) <> 0 Then g.DrawLine(p, r.Right - 1, r.Top, r.Right - 1, r.Bottom - 1)
                If (BorderSide And eBorderSide.Top) <> 0 Then g.DrawLine(p, r.Left, r.Top, r.Right - 1, r.Top)
                If (BorderSide And eBorderSide.Bottom) <> 0 Then g.DrawLine(p, r.Left, r.Bottom - 1, r.Right - 1, r.Bottom - 1)
            End Using
        End Sub
    End Class

    ''' <summary>Rounded corners of a button (kept as a setting).</summary>
    Public Class RoundRectangleShapeDescriptor
    End Class

    Public Class OfficeForm
        Inherits Form

        ''' <summary>
        ''' EnableGlass is only stored and the form draws as a plain WinForms Form, whereas
        ''' DotNetBar's OfficeForm uses it to turn Windows glass support on or off.
        ''' </summary>
        Public Property EnableGlass As Boolean = True
    End Class

    Public Class LabelX
        Inherits Label

        Private mTextAlignment As StringAlignment = StringAlignment.Near
        Private mTextLineAlignment As StringAlignment = StringAlignment.Center

        Public Sub New()
            MyBase.TextAlign = ContentAlignment.MiddleLeft
            BackColor = Color.Transparent
        End Sub

        Public ReadOnly Property BackgroundStyle As New ElementStyle
        ''' <summary>
        ''' WordWrap is only stored and the Label keeps its WinForms layout, whereas DotNetBar's
        ''' LabelX uses it to choose whether the text wraps.
        ''' </summary>
        Public Property WordWrap As Boolean

        Public Property TextAlignment As StringAlignment
            Get
                Return mTextAlignment
            End Get
            Set(value As StringAlignment)
                mTextAlignment = value
                ApplyAlignment()
            End Set
        End Property

        Public Property TextLineAlignment As StringAlignment
            Get
                Return mTextLineAlignment
            End Get
            Set(value As StringAlignment)
                mTextLineAlignment = value
                ApplyAlignment()
            End Set
        End Property

        Private Sub ApplyAlignment()
            Dim h As Integer = CInt(mTextAlignment)      ' Near 0, Center 1, Far 2
            Dim v As Integer = CInt(mTextLineAlignment)
            Dim table(,) As ContentAlignment = {
                {ContentAlignment.TopLeft, ContentAlignment.TopCenter, ContentAlignment.TopRight},
                {ContentAlignment.MiddleLeft, ContentAlignment.MiddleCenter, ContentAlignment.MiddleRight},
                {ContentAlignment.BottomLeft, ContentAlignment.BottomCenter, ContentAlignment.BottomRight}}
            MyBase.TextAlign = table(v, h)
        End Sub
    End Class

    Public Class ButtonX
        Inherits Button

        ''' <summary>
        ''' ColorTable, Shape, Style and the Symbol settings are only stored, so the button paints
        ''' as a plain WinForms Button; in DotNetBar they choose its color scheme, its rounded shape
        ''' and the symbol drawn with the text.
        ''' </summary>
        Public Property ColorTable As eButtonColor
        Public Property ImageFixedSize As Size
        Public Property ImageTextSpacing As Integer
        Public Property Shape As RoundRectangleShapeDescriptor
        Public Property Style As eDotNetBarStyle
        Public Property SubItemsExpandWidth As Integer
        Public Property Symbol As String = ""
        Public Property SymbolColor As Color
        Public Property SymbolSize As Single

        Public Property TextColor As Color
            Get
                Return ForeColor
            End Get
            Set(value As Color)
                ForeColor = value
            End Set
        End Property
    End Class

    Public Class PanelEx
        Inherits Panel

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
            Style = New ItemStyle(Me)
        End Sub

        ''' <summary>
        ''' These three values are only stored and do not change how the panel paints.
        ''' </summary>
        Public Property CanvasColor As Color
        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public Property DisabledBackColor As Color
        Public ReadOnly Property Style As ItemStyle

        Protected Overrides Sub OnPaintBackground(e As PaintEventArgs)
            MyBase.OnPaintBackground(e)
            Style.PaintBackground(e.Graphics, ClientRectangle)
        End Sub

        ''' <summary>Draws the panel's own Text, aligned as Style.Alignment says.</summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If String.IsNullOrEmpty(Text) Then Return
            Using sf As New StringFormat With {.Alignment = Style.Alignment, .LineAlignment = StringAlignment.Center}
                Using b As New SolidBrush(If(Style.ForeColor.Color.IsEmpty, ForeColor, Style.ForeColor.Color))
                    e.Graphics.DrawString(Text, Font, b, ClientRectangle, sf)
                End Using
            End Using
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Controls

    ''' <summary>
    ''' A check box. With CheckBoxStyle RadioButton it acts as a radio button among the RadioButton
    ''' check boxes of the same parent: checking it clears the others, and clicking a checked one
    ''' keeps it checked.
    ''' </summary>
    Public Class CheckBoxX
        Inherits CheckBox

        Private mCheckBoxStyle As eCheckBoxStyle = eCheckBoxStyle.CheckBox

        Public Sub New()
            BackColor = Color.Transparent
        End Sub

        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property CheckValue As Object
        Public Property Style As eDotNetBarStyle

        Public Property CheckBoxStyle As eCheckBoxStyle
            Get
                Return mCheckBoxStyle
            End Get
            Set(value As eCheckBoxStyle)
                mCheckBoxStyle = value
                AutoCheck = (value <> eCheckBoxStyle.RadioButton)
            End Set
        End Property

        Protected Overrides Sub OnClick(e As EventArgs)
            If mCheckBoxStyle = eCheckBoxStyle.RadioButton AndAlso Enabled Then Checked = True
            MyBase.OnClick(e)
        End Sub

        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            If Checked AndAlso mCheckBoxStyle = eCheckBoxStyle.RadioButton AndAlso Parent IsNot Nothing Then
                For Each c As Control In Parent.Controls
                    Dim other As CheckBoxX = TryCast(c, CheckBoxX)
                    If other IsNot Nothing AndAlso other IsNot Me AndAlso other.CheckBoxStyle = eCheckBoxStyle.RadioButton Then
                        other.Checked = False
                    End If
                Next
            End If
            MyBase.OnCheckedChanged(e)
        End Sub
    End Class

    Public Class TextBoxX
        Inherits TextBox

        Public ReadOnly Property Border As New ElementStyle
        ''' <summary>
        ''' DisabledBackColor and WatermarkColor are only stored; in DotNetBar they color the
        ''' disabled box and its watermark text.
        ''' </summary>
        Public Property DisabledBackColor As Color
        Public Property WatermarkColor As Color
        Public Property PreventEnterBeep As Boolean

        ''' <summary>With PreventEnterBeep, Enter on a single-line box is taken as handled (no beep).</summary>
        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If PreventEnterBeep AndAlso Not Multiline AndAlso e.KeyChar = ChrW(13) Then e.Handled = True
        End Sub
    End Class

    Public Class ComboBoxEx
        Inherits ComboBox

        Public Property Style As eDotNetBarStyle

        ''' <summary>Draws the item text when the designer has set an owner-draw mode.</summary>
        Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
            e.DrawBackground()
            If e.Index >= 0 AndAlso e.Index < Items.Count Then
                Using b As New SolidBrush(e.ForeColor)
                    e.Graphics.DrawString(GetItemText(Items(e.Index)), e.Font, b, e.Bounds)
                End Using
            End If
            e.DrawFocusRectangle()
            MyBase.OnDrawItem(e)
        End Sub
    End Class

End Namespace

Namespace DevComponents.Editors

    Public Enum eDateTimePickerFormat
        Time = 1
        Custom = 2
    End Enum

    Public Enum eHorizontalAlignment
        Left = 0
        Center = 1
    End Enum

    ''' <summary>Settings of the drop-down button of an input control.</summary>
    Public Class InputButtonSettings
        Public Property Shortcut As DotNetBar.eShortcut
        Public Property Visible As Boolean
    End Class

End Namespace

Namespace DevComponents.Editors.DateTimeAdv

    Public Enum eTimeSelectorFormat
        h24 = 1
    End Enum

    Public Enum eTimeSelectorType
        [Single] = 1
    End Enum

    ''' <summary>Settings of the drop-down calendar (kept as settings).</summary>
    Public Class MonthCalendarItem
        ''' <summary>
        ''' These calendar settings are only stored; the drop-down is the WinForms DateTimePicker
        ''' calendar, which reads none of them.
        ''' </summary>
        Public ReadOnly Property BackgroundStyle As New DotNetBar.ElementStyle
        Public ReadOnly Property CommandsBackgroundStyle As New DotNetBar.ElementStyle
        Public ReadOnly Property NavigationBackgroundStyle As New DotNetBar.ElementStyle
        Public Property CalendarDimensions As Size
        Public Property ClearButtonVisible As Boolean
        Public Property TodayButtonVisible As Boolean
        Public Property DisplayMonth As Date
        Public Property Visible As Boolean = True
    End Class

    ''' <summary>
    ''' A date/time input: the WinForms DateTimePicker. Setting Value to a date before the picker's
    ''' range (Nothing, Date.MinValue) leaves it empty: it shows no date and Value reads Date.MinValue
    ''' until a date is set or picked.
    ''' </summary>
    Public Class DateTimeInput
        Inherits DateTimePicker
        Implements ISupportInitialize

        Private mFormat As eDateTimePickerFormat
        Private mCustomFormat As String
        Private mEmpty As Boolean

        Public Sub New()
            ApplyFormat()
        End Sub

        ''' <summary>
        ''' AllowEmptyState is only stored: the Value setter enters the empty state whatever it
        ''' holds, while in DotNetBar this property decides whether the input may be empty at all.
        ''' </summary>
        Public Property AllowEmptyState As Boolean = True
        Public ReadOnly Property BackgroundStyle As New DotNetBar.ElementStyle
        Public ReadOnly Property ButtonDropDown As New InputButtonSettings
        Public ReadOnly Property MonthCalendar As New MonthCalendarItem
        Public Property DisabledBackColor As Color
        Public Property DisabledForeColor As Color
        Public Property InputHorizontalAlignment As eHorizontalAlignment
        ''' <summary>
        ''' Setting IsPopupCalendarOpen only stores the value and opens nothing, unlike DotNetBar,
        ''' where it opens or closes the calendar drop-down.
        ''' </summary>
        Public Property IsPopupCalendarOpen As Boolean
        Public Property Style As DotNetBar.eDotNetBarStyle
        Public Property TimeSelectorTimeFormat As eTimeSelectorFormat
        Public Property TimeSelectorType As eTimeSelectorType

        Public Shadows Property Format As eDateTimePickerFormat
            Get
                Return mFormat
            End Get
            Set(value As eDateTimePickerFormat)
                mFormat = value
                ApplyFormat()
            End Set
        End Property

        Public Shadows Property CustomFormat As String
            Get
                Return mCustomFormat
            End Get
            Set(value As String)
                mCustomFormat = value
                ApplyFormat()
            End Set
        End Property

        Public Shadows Property Value As Date
            Get
                Return If(mEmpty, Date.MinValue, MyBase.Value)
            End Get
            Set(v As Date)
                mEmpty = v < MinimumDateTime
                ApplyFormat()
                If Not mEmpty Then MyBase.Value = v
            End Set
        End Property

        Private Sub ApplyFormat()
            If mEmpty Then
                MyBase.Format = DateTimePickerFormat.Custom
                MyBase.CustomFormat = " "
                Return
            End If
            Select Case mFormat
                Case eDateTimePickerFormat.Time
                    MyBase.Format = DateTimePickerFormat.Time
                    ShowUpDown = True
                Case eDateTimePickerFormat.Custom
                    MyBase.Format = DateTimePickerFormat.Custom
                    MyBase.CustomFormat = mCustomFormat
                Case Else
                    MyBase.Format = DateTimePickerFormat.Short
            End Select
        End Sub

        ''' <summary>Picking a date from the calendar ends the empty state.</summary>
        Protected Overrides Sub OnCloseUp(e As EventArgs)
            If mEmpty Then
                mEmpty = False
                ApplyFormat()
            End If
            MyBase.OnCloseUp(e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
