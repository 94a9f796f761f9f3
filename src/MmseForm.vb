' A Windows Forms user control that holds a spreadsheet grid, a sheet view, text boxes, a nested
' set of panels with labels, six check edits and two text edits, each kept as a field so code in
' the class can reach them and attach event handlers. The constructor must build these controls
' through InitializeComponent before anything reads them, and Dispose frees the shared components
' container before handing control to the base class. Two further fields keep state with no value
' set here: a cell descriptor and a late-bound object reference.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MmseForm
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#Disable Warning IDE1006 ' Benennungsstile
    ''' <summary>
    ''' WithEvents lets any method of this class handle the grid's events with a Handles clause, and
    ''' re-binds those handlers automatically if the field is assigned a different grid.
    ''' </summary>
    Friend WithEvents sprMMSE2 As FarPoint.Win.Spread.FpSpread
#Enable Warning IDE1006 ' Benennungsstile
#Disable Warning IDE1006 ' Benennungsstile
    ''' <summary>
    ''' Held as its own field, separate from the grid above, so code can address this sheet view
    ''' directly.
    ''' </summary>
    Friend WithEvents sprMMSE2_Sheet1 As FarPoint.Win.Spread.SheetView
#Enable Warning IDE1006 ' Benennungsstile
#Disable Warning IDE1006 ' Benennungsstile
    Friend WithEvents D2auto As DevComponents.DotNetBar.Controls.TextBoxX
#Enable Warning IDE1006 ' Benennungsstile
#Disable Warning IDE1006 ' Benennungsstile
    Friend WithEvents D2YMD As DevComponents.DotNetBar.Controls.TextBoxX
#Enable Warning IDE1006 ' Benennungsstile
#Disable Warning IDE1006 ' Benennungsstile
    Friend WithEvents pnlTop As DevExpress.XtraEditors.PanelControl
#Enable Warning IDE1006 ' Benennungsstile
#Disable Warning IDE1006 ' Benennungsstile
    Friend WithEvents pnlT01 As DevExpress.XtraEditors.PanelControl
#Enable Warning IDE1006 ' Benennungsstile
#Disable Warning IDE1006 ' Benennungsstile
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
#Enable Warning IDE1006 ' Benennungsstile
#Disable Warning IDE1006 ' Benennungsstile
    Friend WithEvents pnlT02 As DevExpress.XtraEditors.PanelControl
#Enable Warning IDE1006 ' Benennungsstile
#Disable Warning IDE1006 ' Benennungsstile
    ''' <summary>
    ''' The six education-level check edits are declared from 06 down to 01. Nothing here makes them
    ''' exclusive, so any number may be checked at once unless code that reads them enforces
    ''' otherwise.
    ''' </summary>
    Friend WithEvents chkEduLevel06 As DevExpress.XtraEditors.CheckEdit
#Enable Warning IDE1006 ' Benennungsstile
#Disable Warning IDE1006 ' Benennungsstile
    Friend WithEvents chkEduLevel05 As DevExpress.XtraEditors.CheckEdit
#Enable Warning IDE1006 ' Benennungsstile
#Disable Warning IDE1006 ' Benennungsstile
    Friend WithEvents chkEduLevel04 As DevExpress.XtraEditors.CheckEdit
#Enable Warning IDE1006 ' Benennungsstile
#Disable Warning IDE1006 ' Benennungsstile
    Friend WithEvents chkEduLevel03 As DevExpress.XtraEditors.CheckEdit
#Enable Warning IDE1006 ' Benennungsstile
#Disable Warning IDE1006 ' Benennungsstile
    Friend WithEvents chkEduLevel02 As DevExpress.XtraEditors.CheckEdit
#Enable Warning IDE1006 ' Benennungsstile
#Disable Warning IDE1006 ' Benennungsstile
    Friend WithEvents chkEduLevel01 As DevExpress.XtraEditors.CheckEdit
#Enable Warning IDE1006 ' Benennungsstile
#Disable Warning IDE1006 ' Benennungsstile
    Friend WithEvents pnlT03 As DevExpress.XtraEditors.PanelControl
#Enable Warning IDE1006 ' Benennungsstile
#Disable Warning IDE1006 ' Benennungsstile
    Friend WithEvents pnlTBar01 As DevExpress.XtraEditors.PanelControl
#Enable Warning IDE1006 ' Benennungsstile
#Disable Warning IDE1006 ' Benennungsstile
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
#Enable Warning IDE1006 ' Benennungsstile
#Disable Warning IDE1006 ' Benennungsstile
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
#Enable Warning IDE1006 ' Benennungsstile
#Disable Warning IDE1006 ' Benennungsstile
    Friend WithEvents PanelControl6 As DevExpress.XtraEditors.PanelControl
#Enable Warning IDE1006 ' Benennungsstile
#Disable Warning IDE1006 ' Benennungsstile
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
#Enable Warning IDE1006 ' Benennungsstile
#Disable Warning IDE1006 ' Benennungsstile
    Friend WithEvents pnlT04 As DevExpress.XtraEditors.PanelControl
#Enable Warning IDE1006 ' Benennungsstile
#Disable Warning IDE1006 ' Benennungsstile
    Friend WithEvents pnlTBar02 As DevExpress.XtraEditors.PanelControl
#Enable Warning IDE1006 ' Benennungsstile
#Disable Warning IDE1006 ' Benennungsstile
    Friend WithEvents PanelControl9 As DevExpress.XtraEditors.PanelControl
#Enable Warning IDE1006 ' Benennungsstile
#Disable Warning IDE1006 ' Benennungsstile
    Friend WithEvents txtJob As DevExpress.XtraEditors.TextEdit
#Enable Warning IDE1006 ' Benennungsstile
#Disable Warning IDE1006 ' Benennungsstile
    Friend WithEvents PanelControl10 As DevExpress.XtraEditors.PanelControl
#Enable Warning IDE1006 ' Benennungsstile
#Disable Warning IDE1006 ' Benennungsstile
    Friend WithEvents txtEduYear As DevExpress.XtraEditors.TextEdit
#Enable Warning IDE1006 ' Benennungsstile
#Disable Warning IDE1006 ' Benennungsstile
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
#Enable Warning IDE1006 ' Benennungsstile
#Disable Warning IDE1006 ' Benennungsstile
    Friend WithEvents pnlTop5 As DevExpress.XtraEditors.PanelControl
#Enable Warning IDE1006 ' Benennungsstile

    ''' <summary>
    ''' Dim at class level makes this field Private. It is not given a value here, so it keeps its
    ''' type's default until some other code in the class assigns it.
    ''' </summary>
    Dim MMSE2Cell As modCommonForm.MMSE2Cell

    ''' <summary>
    ''' Typed as Object, so member calls on it are late-bound and resolved only at run time. Because
    ''' it is Public, any holder of this control can replace it.
    ''' </summary>
    Public public_Main As Object

    ''' <summary>
    ''' InitializeComponent creates and lays out every control field, so all of them stay Nothing
    ''' until it has run.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally guarantees that the base control is still disposed even if disposing the
        ' components container throws.
        Try
            ' disposing is False on the finalizer path, where managed objects must not be touched.
            ' components is Nothing when no container was ever created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base call releases the control's window handle and its child controls, and must
            ' run on both the disposing and the finalizer paths.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
