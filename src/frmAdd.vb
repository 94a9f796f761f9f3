' Declares the controls and caller-set state of a Windows Forms entry form, and releases its
' component container on disposal. Callers construct it with New, which only runs
' InitializeComponent, then assign the public fields directly. Dispose frees components only when
' managed cleanup is requested, and the Finally block lets the base form finish even if that
' fails.
Imports FarPoint.Win.Spread
Imports System.Windows.Forms
Imports DevExpress
Imports DevExpress.Utils.Frames
Imports DevExpress.XtraEditors
Imports FarPoint.Win.Spread.CellType
Imports System.Linq.Enumerable
Imports cspVarSetup
Imports ConvenientLib
Imports cspCalculateStructure.clsCalculateStructure

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmAdd
    Inherits System.Windows.Forms.Form

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Designer-managed controls; WithEvents lets handlers bind to them with Handles clauses.
    ''' </summary>
    Friend WithEvents pnlTop As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlMain As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Spread As FarPoint.Win.Spread.FpSpread
    Friend WithEvents dtpIbTime As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents lblIbTime As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX17 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblIbYmd As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents spr_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents IbweCheckBox As CheckBox
    Friend WithEvents Label1 As Label
    Friend WithEvents CMShistory As ContextMenuStrip
    Friend WithEvents 삭제ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 리피트ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CMSh_Repeat As ContextMenuStrip
    Friend WithEvents 반복ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CMS_Del As ContextMenuStrip
    Friend WithEvents 삭제ToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents 삭제ToolStripMenuItem2 As ToolStripMenuItem
    Friend WithEvents LabelX14 As DevComponents.DotNetBar.LabelX
    Friend WithEvents dtpWrTime As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX

    ''' <summary>
    ''' Typed Object, so the compiler enforces no particular type on what callers assign here.
    ''' </summary>
    Public Public_Main As Object
    ''' <summary>
    ''' Context values are held as plain strings and are not checked or parsed in this declaration.
    ''' </summary>
    Public Doctor As String
    Public Yuhyung As String
    Public Byungsil As String
    Public IbDate As String
    Public IbTime As String
    Public WriteDate As String
    Public WriteTime As String
    Public FormCode As String
    Public TypeCode As String
    Public TypeSebuCode As String
    ''' <summary>
    ''' The New initializer gives each form its own instance, created before the constructor body
    ''' runs InitializeComponent.
    ''' </summary>
    Private Property FFsaves As New FFsaves
    Public UserRecord As cspVarSetup.clsVarSetup.userRecord
    Public CommonForm As CommonformRecord
    ''' <summary>
    ''' Stays 0 until a caller assigns it.
    ''' </summary>
    Public SavedAuto As Integer
    ''' <summary>
    ''' Class-level Dim makes these four Private, and each starts at 0.
    ''' </summary>
    Dim Scol As Integer
    Dim Lcol As Integer
    Dim Srow As Integer
    Dim Lrow As Integer
    Private _SignImg As Image
    ''' <summary>
    ''' Like FFsaves, created once per form during construction.
    ''' </summary>
    Dim _CfAuthController As New CFauthController

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Skips cleanup when called from the finalizer or when no components were ever
            ' created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs even if components.Dispose throws, so the base form is still disposed.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
