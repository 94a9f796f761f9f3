' Designer-side half of a Windows Forms form: it declares the form's DevExpress editors and
' context menu, a public user record and two private points, and overrides Dispose to release the
' designer's component container before base disposal.
Imports pelnodexVarSetup.clsVarSetup
Imports pelnodexModComSpread.modComSpread
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmFixFormCreate
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components stays Nothing when the designer added no components, and it is only
            ' disposed on an explicit Dispose, not during finalization.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Finally guarantees base Dispose still runs if disposing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents cmbMCnum As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl6 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtTimeChoice As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lbc_TimeChoice As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents chkTimeChoice1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkTimeChoice2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCellHeight As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Despite the cmb prefix, this field is a ContextMenuStrip, not a combo box.
    ''' </summary>
    Friend WithEvents cmb_timechoice As ContextMenuStrip
    Friend WithEvents 삭제ToolStripMenuItem1 As ToolStripMenuItem

    ''' <summary>
    ''' Public, so code outside the form can read or assign it.
    ''' </summary>
    Public mUsrR As userRecord

    ''' <summary>
    ''' Dim at class level makes these points Private; as Point structures they hold (0,0) until
    ''' assigned.
    ''' </summary>
    Dim M_UpPt As Point
    Dim M_DownPt As Point

End Class
