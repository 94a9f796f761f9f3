' Partial form class that only declares state: a late-bound object reference, a Boolean flag,
' fields of several modCommonForm types, title strings, a user record and a label array, none
' assigned here.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmHMChange : Inherits DevComponents.DotNetBar.OfficeForm

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Typed as Object, so calls made through it bind late, at run time.
    ''' </summary>
    Public public_Main As Object

    Public changeSave As Boolean

    Dim NSdanger01 As modCommonForm.NSdanger01
    Dim NSdanger02 As modCommonForm.NSdanger02
    Dim MMSEKCellChg As modCommonForm.MMSEKCellChg
    Dim MMSE2CellChg As modCommonForm.MMSE2CellChg
    Dim Yokchang01 As modCommonForm.YokchangCell
    Dim Yokchang02 As modCommonForm.YokchangCell02
    Dim GDScellChg As modCommonForm.GDSCellchg
    Dim CDRcellChg As modCommonForm.CDRcellchg
    Dim JJDcellChg As modCommonForm.JJDcellChg

    Public C1Title As String
    Public BTitle As String

    Public mUsrR As pelnodexVarSetup.clsVarSetup.userRecord

    ''' <summary>
    ''' Declared without bounds, so it stays Nothing until some code allocates it.
    ''' </summary>
    Dim lblA2() As DevComponents.DotNetBar.LabelX

End Class
