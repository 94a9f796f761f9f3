' Stand-in for DevExpress WinForms controls (commercial, not available here): the XtraEditors
' controls, their Properties (repository item) objects, XtraTab, XtraWaitForm.ProgressPanel and the
' Utils appearance types, as the calviNo designers and forms use them. Each control is the WinForms
' control that does its work; Appearance font, colors and horizontal alignment are applied to it.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace DevExpress.Utils

    Public Enum HorzAlignment
        [Default] = 0
        Near = 1
        Center = 2
        Far = 3
    End Enum

    Public Enum WordWrap
        [Default] = 0
        Wrap = 1
        NoWrap = 2
    End Enum

    Public Class AppearanceOptions
        Public Property UseBackColor As Boolean
        Public Property UseBorderColor As Boolean
        Public Property UseFont As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseTextOptions As Boolean
    End Class

    Public Class TextOptions
        Private ReadOnly mOwner As AppearanceObject
        Private mHAlignment As HorzAlignment

        Friend Sub New(owner As AppearanceObject)
            mOwner = owner
        End Sub

        ''' <summary>
        ''' WordWrap is only stored, and no control's text wrapping changes. DevExpress wraps or
        ''' clips appearance text according to this setting.
        ''' </summary>
        Public Property WordWrap As WordWrap

        Public Property HAlignment As HorzAlignment
            Get
                Return mHAlignment
            End Get
            Set(value As HorzAlignment)
                mHAlignment = value
                mOwner.ApplyAlignment()
            End Set
        End Property
    End Class

    ''' <summary>Font, colors and text options of a control; font and colors go straight to the control.</summary>
    Public Class AppearanceObject
        Private ReadOnly mOwner As Control
        Private mFont As Font
        Private mForeColor As Color = Color.Empty
        Private mBackColor As Color = Color.Empty

        Public Sub New(owner As Control)
            mOwner = owner
            TextOptions = New TextOptions(Me)
        End Sub

        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As TextOptions
        Public Property BorderColor As Color

        Public Property Font As Font
            Get
                Return If(mFont, mOwner?.Font)
            End Get
            Set(value As Font)
                mFont = value
                If mOwner IsNot Nothing AndAlso value IsNot Nothing Then mOwner.Font = value
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return mForeColor
            End Get
            Set(value As Color)
                mForeColor = value
                If mOwner IsNot Nothing Then mOwner.ForeColor = value
            End Set
        End Property

        Public Property BackColor As Color
            Get
                Return mBackColor
            End Get
            Set(value As Color)
                mBackColor = value
                If mOwner IsNot Nothing Then mOwner.BackColor = value
            End Set
        End Property

        ''' <summary>
        ''' Only Label and TextBox get HAlignment. On any other owner control the alignment is
        ''' stored but changes nothing on screen, unlike DevExpress editors, which honour it.
        ''' </summary>
        Friend Sub ApplyAlignment()
            Dim h As HorzAlignment = TextOptions.HAlignment
            Dim lbl As Label = TryCast(mOwner, Label)
            If lbl IsNot Nothing Then
                lbl.TextAlign = If(h = HorzAlignment.Center, ContentAlignment.MiddleCenter,
                                If(h = HorzAlignment.Far, ContentAlignment.MiddleRight, ContentAlignment.MiddleLeft))
            End If
            Dim tb As TextBox = TryCast(mOwner, TextBox)
            If tb IsNot Nothing Then
                tb.TextAlign = If(h = HorzAlignment.Center, HorizontalAlignment.Center,
                               If(h = HorzAlignment.Far, HorizontalAlignment.Right, HorizontalAlignment.Left))
            End If
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Controls

    Public Enum BorderStyles
        [Default] = 0
        NoBorder = 1
        Simple = 2
    End Enum

    Public Enum ButtonPredefines
        Combo = 0
    End Enum

    Public Enum CheckBoxStyle
        [Default] = 0
        CheckBox = 1
        Office2003 = 2
        SvgCheckBox1 = 3
    End Enum

    Public Class CheckBoxOptions
        Public Property Style As CheckBoxStyle
    End Class

    ''' <summary>A drop-down button of an editor (kept as a setting).</summary>
    Public Class EditorButton
        Public Sub New(kind As ButtonPredefines)
            Me.Kind = kind
        End Sub

        Public ReadOnly Property Kind As ButtonPredefines
    End Class

    Public Class EditorButtonCollection
        Inherits List(Of EditorButton)
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Repository

    ''' <summary>Base of the Properties objects: the owner's appearance and buttons.</summary>
    Public Class RepositoryItem
        Implements ISupportInitialize

        Protected ReadOnly Owner As Control

        Public Sub New(owner As Control)
            Me.Owner = owner
            Appearance = New Utils.AppearanceObject(owner)
        End Sub

        Public ReadOnly Property Appearance As Utils.AppearanceObject
        Public ReadOnly Property Buttons As New Controls.EditorButtonCollection

        ''' <summary>
        ''' This body is empty, and so is EndInit below, so each setting applies as soon as it is
        ''' assigned. DevExpress instead holds property-change updates from BeginInit until EndInit.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem

        Public Sub New(owner As Control)
            MyBase.New(owner)
        End Sub
    End Class

    ''' <summary>CheckEdit settings; Caption is the check box text, RadioGroupIndex groups radio-like boxes.</summary>
    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem

        Public Sub New(owner As Control)
            MyBase.New(owner)
        End Sub

        ''' <summary>
        ''' Style is only stored, and the check box keeps the standard WinForms look. DevExpress
        ''' draws the check glyph according to this style.
        ''' </summary>
        Public ReadOnly Property CheckBoxOptions As New Controls.CheckBoxOptions
        Public Property RadioGroupIndex As Integer = -1

        Public Property Caption As String
            Get
                Return Owner.Text
            End Get
            Set(value As String)
                Owner.Text = value
            End Set
        End Property
    End Class

    ''' <summary>ComboBoxEdit settings; Items is the list of the combo box itself.</summary>
    Public Class RepositoryItemComboBox
        Inherits RepositoryItem

        Public Sub New(owner As ComboBox)
            MyBase.New(owner)
        End Sub

        Public ReadOnly Property Items As ComboBox.ObjectCollection
            Get
                Return DirectCast(Owner, ComboBox).Items
            End Get
        End Property
    End Class

    Public Class RepositoryItemTimeEdit
        Inherits RepositoryItem

        Public Sub New(owner As Control)
            MyBase.New(owner)
        End Sub
    End Class

    Public Class RepositoryItemDateEdit
        Inherits RepositoryItem

        Public Sub New(owner As Control)
            MyBase.New(owner)
            CalendarTimeProperties = New RepositoryItemTimeEdit(owner)
        End Sub

        Public ReadOnly Property CalendarTimeProperties As RepositoryItemTimeEdit
    End Class

    Public Class RepositoryItemColorEdit
        Inherits RepositoryItem

        Public Sub New(owner As Control)
            MyBase.New(owner)
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraEditors

    Public Class LabelControl
        Inherits Label

        Public Sub New()
            Appearance = New Utils.AppearanceObject(Me)
        End Sub

        Public ReadOnly Property Appearance As Utils.AppearanceObject
    End Class

    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize

        Private mBorderStyle As Global.DevExpress.XtraEditors.Controls.BorderStyles

        Public Sub New()
            Appearance = New Utils.AppearanceObject(Me)
            MyBase.BorderStyle = Windows.Forms.BorderStyle.FixedSingle
        End Sub

        Public ReadOnly Property Appearance As Utils.AppearanceObject

        Public Shadows Property BorderStyle As Global.DevExpress.XtraEditors.Controls.BorderStyles
            Get
                Return mBorderStyle
            End Get
            Set(value As Global.DevExpress.XtraEditors.Controls.BorderStyles)
                mBorderStyle = value
                MyBase.BorderStyle = If(value = Global.DevExpress.XtraEditors.Controls.BorderStyles.NoBorder, Windows.Forms.BorderStyle.None, Windows.Forms.BorderStyle.FixedSingle)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>
    ''' A check box. Check boxes of the same parent with the same RadioGroupIndex (0 or more) act as
    ''' radio buttons: checking one clears the others, and clicking a checked one keeps it checked.
    ''' </summary>
    Public Class CheckEdit
        Inherits CheckBox

        Public Sub New()
            Properties = New Repository.RepositoryItemCheckEdit(Me)
        End Sub

        Public ReadOnly Property Properties As Repository.RepositoryItemCheckEdit

        Public Property EditValue As Object
            Get
                Return Checked
            End Get
            Set(value As Object)
                Checked = CBool(If(value, False))
            End Set
        End Property

        Private ReadOnly Property InRadioGroup As Boolean
            Get
                Return Properties.RadioGroupIndex >= 0
            End Get
        End Property

        Protected Overrides Sub OnClick(e As EventArgs)
            If InRadioGroup Then
                AutoCheck = False
                If Enabled Then Checked = True
            End If
            MyBase.OnClick(e)
        End Sub

        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            If Checked AndAlso InRadioGroup AndAlso Parent IsNot Nothing Then
                For Each c As Control In Parent.Controls
                    Dim other As CheckEdit = TryCast(c, CheckEdit)
                    If other IsNot Nothing AndAlso other IsNot Me AndAlso other.Properties.RadioGroupIndex = Properties.RadioGroupIndex Then
                        other.Checked = False
                    End If
                Next
            End If
            MyBase.OnCheckedChanged(e)
        End Sub
    End Class

    Public Class TextEdit
        Inherits TextBox

        Public Sub New()
            Properties = New Repository.RepositoryItemTextEdit(Me)
        End Sub

        Public ReadOnly Property Properties As Repository.RepositoryItemTextEdit

        Public Property EditValue As Object
            Get
                ' This returns the Text string, so a value of 5 assigned to EditValue reads back
                ' as "5". DevExpress TextEdit keeps the assigned object in EditValue.
                Return Text
            End Get
            Set(value As Object)
                Text = If(value Is Nothing, "", value.ToString())
            End Set
        End Property
    End Class

    Public Class ComboBoxEdit
        Inherits ComboBox

        Public Sub New()
            Properties = New Repository.RepositoryItemComboBox(Me)
        End Sub

        Public ReadOnly Property Properties As Repository.RepositoryItemComboBox

        ''' <summary>An index outside the list selects nothing instead of throwing.</summary>
        Public Overrides Property SelectedIndex As Integer
            Get
                Return MyBase.SelectedIndex
            End Get
            Set(value As Integer)
                MyBase.SelectedIndex = If(value >= 0 AndAlso value < Items.Count, value, -1)
            End Set
        End Property
    End Class

    Public Class SimpleButtonImageOptions
        Private ReadOnly mOwner As Button

        Friend Sub New(owner As Button)
            mOwner = owner
        End Sub

        Public Property Image As Image
            Get
                Return mOwner.Image
            End Get
            Set(value As Image)
                mOwner.Image = value
                mOwner.ImageAlign = ContentAlignment.MiddleLeft
            End Set
        End Property
    End Class

    Public Class SimpleButton
        Inherits Button

        Public Sub New()
            Appearance = New Utils.AppearanceObject(Me)
            ImageOptions = New SimpleButtonImageOptions(Me)
        End Sub

        Public ReadOnly Property Appearance As Utils.AppearanceObject
        Public ReadOnly Property ImageOptions As SimpleButtonImageOptions
    End Class

    Public Class ListBoxControl
        Inherits ListBox
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A date editor: the WinForms DateTimePicker; EditValueChanged follows ValueChanged.</summary>
    Public Class DateEdit
        Inherits DateTimePicker

        Public Event EditValueChanged As EventHandler

        Public Sub New()
            Properties = New Repository.RepositoryItemDateEdit(Me)
            Format = DateTimePickerFormat.Short
        End Sub

        Public ReadOnly Property Properties As Repository.RepositoryItemDateEdit

        Public Property DateTime As Date
            Get
                Return Value
            End Get
            Set(v As Date)
                Value = v
            End Set
        End Property

        Public Property EditValue As Object
            Get
                Return Value
            End Get
            Set(v As Object)
                ' Nothing is ignored here, and the picker keeps its previous date. DevExpress
                ' DateEdit accepts a null EditValue and shows an empty editor.
                If v IsNot Nothing Then Value = CDate(v)
            End Set
        End Property

        Protected Overrides Sub OnValueChanged(e As EventArgs)
            MyBase.OnValueChanged(e)
            RaiseEvent EditValueChanged(Me, e)
        End Sub
    End Class

    ''' <summary>A color editor: a button showing the color that opens the color dialog.</summary>
    Public Class ColorEdit
        Inherits Button

        Private mColor As Color = Color.Empty

        Public Event ColorChanged As EventHandler

        Public Sub New()
            Properties = New Repository.RepositoryItemColorEdit(Me)
        End Sub

        Public ReadOnly Property Properties As Repository.RepositoryItemColorEdit

        Public Property Color As Color
            Get
                Return mColor
            End Get
            Set(value As Color)
                If value = mColor Then Return
                mColor = value
                BackColor = If(value.IsEmpty OrElse value.A = 0, SystemColors.Control, Color.FromArgb(255, value))
                RaiseEvent ColorChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property EditValue As Object
            Get
                Return mColor
            End Get
            Set(value As Object)
                Color = If(value Is Nothing, Color.Empty, DirectCast(value, Color))
            End Set
        End Property

        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            Using dlg As New ColorDialog With {.Color = mColor}
                If dlg.ShowDialog(FindForm()) = DialogResult.OK Then Color = dlg.Color
            End Using
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraTab

    ''' <summary>A page of an XtraTabControl; Visible hides or shows its tab.</summary>
    Public Class XtraTabPage
        Inherits Panel

        Private mPageVisible As Boolean = True
        Friend Owner As XtraTabControl

        Public Shadows Property Visible As Boolean
            Get
                Return mPageVisible
            End Get
            Set(value As Boolean)
                If mPageVisible = value Then Return
                mPageVisible = value
                If Owner IsNot Nothing Then Owner.PagesChanged()
            End Set
        End Property

        Friend Sub ShowPanel(show As Boolean)
            MyBase.Visible = show
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            If Owner IsNot Nothing Then Owner.Invalidate()
        End Sub
    End Class

    Public Class XtraTabPageCollection
        Implements IEnumerable

        Private ReadOnly mOwner As XtraTabControl
        Private ReadOnly mList As New List(Of XtraTabPage)

        Friend Sub New(owner As XtraTabControl)
            mOwner = owner
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return mList.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As XtraTabPage
            Get
                Return mList(index)
            End Get
        End Property

        Public Function IndexOf(page As XtraTabPage) As Integer
            Return mList.IndexOf(page)
        End Function

        Public Sub AddRange(pages As XtraTabPage())
            For Each p As XtraTabPage In pages
                mList.Add(p)
                p.Owner = mOwner
                p.Dock = DockStyle.Fill
                If Not mOwner.Controls.Contains(p) Then mOwner.Controls.Add(p)
            Next
            mOwner.PagesChanged()
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return mList.GetEnumerator()
        End Function
    End Class

    ''' <summary>Tab pages under a strip of tabs for the visible pages; only the selected page is shown.</summary>
    Public Class XtraTabControl
        Inherits Control
        Implements ISupportInitialize

        Private Const StripHeight As Integer = 24
        Private mSelected As XtraTabPage

        Public Sub New()
            Appearance = New Utils.AppearanceObject(Me)
            TabPages = New XtraTabPageCollection(Me)
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
        End Sub

        Public ReadOnly Property Appearance As Utils.AppearanceObject
        Public ReadOnly Property TabPages As XtraTabPageCollection

        Public Property SelectedTabPage As XtraTabPage
            Get
                Return mSelected
            End Get
            Set(value As XtraTabPage)
                mSelected = value
                PagesChanged()
            End Set
        End Property

        Public Property SelectedTabPageIndex As Integer
            Get
                Return TabPages.IndexOf(mSelected)
            End Get
            Set(value As Integer)
                If value >= 0 AndAlso value < TabPages.Count Then SelectedTabPage = TabPages(value)
            End Set
        End Property

        Public Overrides ReadOnly Property DisplayRectangle As Rectangle
            Get
                Dim r As Rectangle = ClientRectangle
                Return New Rectangle(r.X, r.Y + StripHeight, r.Width, Math.Max(0, r.Height - StripHeight))
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            PagesChanged()
        End Sub

        ''' <summary>Keeps the selection on a visible page and shows only that page.</summary>
        Friend Sub PagesChanged()
            If mSelected Is Nothing OrElse Not mSelected.Visible Then
                For Each p As XtraTabPage In TabPages
                    If p.Visible Then mSelected = p : Exit For
                Next
            End If
            For Each p As XtraTabPage In TabPages
                p.ShowPanel(p Is mSelected AndAlso p.Visible)
            Next
            Invalidate()
        End Sub

        Private Function TabBounds() As List(Of KeyValuePair(Of XtraTabPage, Rectangle))
            Dim result As New List(Of KeyValuePair(Of XtraTabPage, Rectangle))
            Dim x As Integer = 2
            For Each p As XtraTabPage In TabPages
                If Not p.Visible Then Continue For
                Dim w As Integer = TextRenderer.MeasureText(p.Text, Font).Width + 16
                result.Add(New KeyValuePair(Of XtraTabPage, Rectangle)(p, New Rectangle(x, 2, w, StripHeight - 2)))
                x += w + 1
            Next
            Return result
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            g.FillRectangle(SystemBrushes.Control, New Rectangle(0, 0, Width, StripHeight))
            For Each kv As KeyValuePair(Of XtraTabPage, Rectangle) In TabBounds()
                g.FillRectangle(If(kv.Key Is mSelected, Brushes.White, SystemBrushes.ControlLight), kv.Value)
                g.DrawRectangle(SystemPens.ControlDark, kv.Value)
                TextRenderer.DrawText(g, kv.Key.Text, Font, kv.Value, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
            Next
            g.DrawLine(SystemPens.ControlDark, 0, StripHeight - 1, Width, StripHeight - 1)
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            For Each kv As KeyValuePair(Of XtraTabPage, Rectangle) In TabBounds()
                If kv.Value.Contains(e.Location) Then SelectedTabPage = kv.Key : Exit For
            Next
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraWaitForm

    ''' <summary>A "please wait" panel showing a caption and a description.</summary>
    Public Class ProgressPanel
        Inherits Panel

        Private mCaption As String = ""
        Private mDescription As String = ""

        Public Sub New()
            Appearance = New Utils.AppearanceObject(Me)
            ' These two appearances have no owner control, so their colors reach nothing. Only
            ' their Font is read, in OnPaint below.
            AppearanceCaption = New Utils.AppearanceObject(Nothing)
            AppearanceDescription = New Utils.AppearanceObject(Nothing)
            SetStyle(ControlStyles.ResizeRedraw, True)
        End Sub

        Public ReadOnly Property Appearance As Utils.AppearanceObject
        Public ReadOnly Property AppearanceCaption As Utils.AppearanceObject
        Public ReadOnly Property AppearanceDescription As Utils.AppearanceObject
        Public Property CaptionToDescriptionDistance As Integer

        Public Shadows Property BorderStyle As XtraEditors.Controls.BorderStyles
            Get
                Return If(MyBase.BorderStyle = Windows.Forms.BorderStyle.None, XtraEditors.Controls.BorderStyles.NoBorder, XtraEditors.Controls.BorderStyles.Simple)
            End Get
            Set(value As XtraEditors.Controls.BorderStyles)
                MyBase.BorderStyle = If(value = XtraEditors.Controls.BorderStyles.NoBorder, Windows.Forms.BorderStyle.None, Windows.Forms.BorderStyle.FixedSingle)
            End Set
        End Property

        Public Property Caption As String
            Get
                Return mCaption
            End Get
            Set(value As String)
                mCaption = If(value, "")
                Invalidate()
            End Set
        End Property

        Public Property Description As String
            Get
                Return mDescription
            End Get
            Set(value As String)
                mDescription = If(value, "")
                Invalidate()
            End Set
        End Property

        ''' <summary>
        ''' Only the caption and description text are drawn, in the panel's ForeColor. DevExpress's
        ''' ProgressPanel also shows an animated wait indicator and uses the caption and description
        ''' appearance colors.
        ''' </summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim capFont As Font = If(AppearanceCaption.Font, Font)
            Dim descFont As Font = If(AppearanceDescription.Font, Font)
            Dim y As Integer = 6
            TextRenderer.DrawText(e.Graphics, mCaption, capFont, New Point(8, y), ForeColor)
            y += TextRenderer.MeasureText(mCaption, capFont).Height + CaptionToDescriptionDistance
            TextRenderer.DrawText(e.Graphics, mDescription, descFont, New Point(8, y), ForeColor)
        End Sub
    End Class

End Namespace
