' Declares the child controls of a Windows Forms user control (check boxes, text boxes, labels, a
' panel and a picture box) as Friend WithEvents fields, so that methods with Handles clauses can
' bind to their events, plus one public Object field that outside code can set.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class AssessmentForm
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Stays Nothing until assigned, so any code that disposes it must check for Nothing first.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Because the field is WithEvents, assigning a different control to it moves every
    ''' Handles-bound handler to the new instance.
    ''' </summary>
    Friend WithEvents chkTreatment02 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkTreatment01 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents pnl17 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents txtbogoja As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX15 As DevComponents.DotNetBar.LabelX
    Friend WithEvents chkDanger14 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkDanger13 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkDanger12 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkDanger11 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkDanger10 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkDanger09 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkDanger08 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkDanger07 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkDanger06 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkDanger05 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents txtThreat As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX21 As DevComponents.DotNetBar.LabelX
    Friend WithEvents pb_sign As PictureBox
    Friend WithEvents A2YMD As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblSign As DevComponents.DotNetBar.LabelX
    Friend WithEvents A2auto As DevComponents.DotNetBar.Controls.TextBoxX

    ''' <summary>
    ''' Typed as Object, so member calls through it are late-bound: they compile only with Option
    ''' Strict Off and are checked only at run time.
    ''' </summary>
    Public public_Main As Object
End Class
