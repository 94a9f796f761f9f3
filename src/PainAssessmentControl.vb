' Declares the fields and lifetime code of a WinForms user control for pain assessment, holding
' labels, check boxes, text boxes and panels for the VAS, FLACC and FPS groups plus six period
' check boxes. The constructor builds the controls, and Dispose frees the designer's component
' container before the base cleanup runs.
Imports FarPoint.Win.Spread.CellType
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class PainAssessmentControl
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Typed as Object, so any member access on it is late-bound and checked only at run time.
    ''' </summary>
    Public public_Main As Object
    Dim NotT As Boolean  ' T를 전부 변경할때 

    ''' <summary>
    ''' The WithEvents fields stay Nothing until InitializeComponent assigns them, so no control may
    ''' be touched before this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if freeing the container throws.
        Try
            ' The container is skipped when the finalizer calls this with disposing False, and
            ' when no container-owned components were created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, assigning a new control to one moves its Handles-clause
    ''' event handlers to that control.
    ''' </summary>
    Friend WithEvents lblFPSname2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblFPSsore As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblVASscore As DevComponents.DotNetBar.LabelX
    Friend WithEvents pnlLb1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents lblVASname1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblVASname2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents pnlLb3 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents lblFLACCname1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblFLACCname2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblFLACCscore As DevComponents.DotNetBar.LabelX
    Friend WithEvents chkPainLo05 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents txtPainLo As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents C1YMD As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents VasCheckBox As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkFLACC As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkFPS As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents C1auto As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents chkPeriod05 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkPeriod04 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkPeriod03 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkPeriod02 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkPeriod01 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkPeriod06 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents lblFLACCexp As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblFPSexp As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblVASexp As DevComponents.DotNetBar.LabelX
    ''' <summary>
    ''' These two panels are DevExpress controls, while the other panels and widgets come from
    ''' DotNetBar.
    ''' </summary>
    Friend WithEvents pnlSpaceW02 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblFPSStepName2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblFPSStep As DevComponents.DotNetBar.LabelX

End Class
