' Windows Forms designer half of a form that lays out panels, DotNetBar tab controls, FarPoint
' Spread grids, text boxes, buttons and two context menus, declaring them WithEvents so handlers
' elsewhere in the partial class can bind with Handles. It also holds a public user record, a load
' flag, and a controller and model that are created as field initializers, so both exist before
' the constructor body runs. The constructor only calls InitializeComponent, which must run before
' any declared control is used, since until then each control field is Nothing.
Imports cspVarSetup
Imports cspCalculateStructure
Imports ConvenientLib.clsConv

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmCFAuth
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base-class Dispose run even if disposing the component
        ' container throws.
        Try
            ' Components are disposed only on an explicit Dispose call (disposing True), not from
            ' finalization, and the container stays Nothing when no components were added to it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents pnlTop As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlMain As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlRight As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlLeft As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlR02 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlR01 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents tabUser As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel2 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents sprRUser As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprRUser_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents tabItem1 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel3 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents sprForms As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprForms_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents tabItem3 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents sprSUser As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprSUser_Sheet1 As FarPoint.Win.Spread.SheetView
    ''' <summary>
    ''' sprSUser is the only grid here declared with two sheet views; every other grid has one.
    ''' </summary>
    Friend WithEvents sprSUser_Sheet2 As FarPoint.Win.Spread.SheetView
    Friend WithEvents tabItem2 As DevComponents.DotNetBar.TabItem
    Friend WithEvents sprList As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprList_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents tabList As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel4 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents txtUsName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtUsID As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TabItem4 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel5 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents sprUserList As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprUserList_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents TabItem5 As DevComponents.DotNetBar.TabItem
    Friend WithEvents cmdSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdDelete As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnChkAdd As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BatchAddMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 일괄추가ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSub As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 선택이동ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 모두이동ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' No value is assigned here, so the record stays at its type's default until a caller sets it.
    ''' </summary>
    Public uUsrR As clsVarSetup.userRecord
    ''' <summary>
    ''' Starts False on every new instance of the form.
    ''' </summary>
    Dim FormLoadChk As Boolean = False

    ''' <summary>
    ''' These WithEvents fields are created with New, so any Handles clauses on their events take
    ''' effect from construction.
    ''' </summary>
    Private WithEvents _CFAuthController As New CFauthController
    Private WithEvents _CFAuthModel As New CFAuthModel

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
