Partial Class PainAssessmentControl
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PanelEx4 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents txtPainPeriod As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX10 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PanelEx3 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents txtPainFreq As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents chkPainFreq04 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkPainFreq03 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkPainFreq02 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
    Friend WithEvents chkPainFreq01 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents txtPainYS As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents chkPainYS14 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkPainYS13 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkPainYS12 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkPainYS11 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkPainYS10 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkPainYS09 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkPainYS08 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkPainYS07 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkPainYS06 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkPainYS05 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkPainYS04 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkPainYS03 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkPainYS02 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX12 As DevComponents.DotNetBar.LabelX
    Friend WithEvents chkPainYS01 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents PanelEx7 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx8 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents chkPainLo04 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkPainLo03 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkPainLo02 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX16 As DevComponents.DotNetBar.LabelX
    Friend WithEvents chkPainLo01 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX13 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PanelEx9 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents txtPainEx As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents chkPainEx03 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkPainEx02 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX14 As DevComponents.DotNetBar.LabelX
    Friend WithEvents chkPainEx01 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents pnlLbl2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents lblFPSname1 As DevComponents.DotNetBar.LabelX
End Class
