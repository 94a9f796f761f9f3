Partial Class AssessmentForm
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtWeight As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtHeight As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents pnl1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents pnl2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents chkConsc05 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkConsc04 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkConsc03 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkConsc02 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents chkConsc01 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents pnl3 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents chkActivity05 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkActivity04 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkActivity03 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkActivity02 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents chkActivity01 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents pnl4 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents txtBojo As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents chkBojo02 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents chkBojo01 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents pnl5 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents chkDanger01_C As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkDanger01_B As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkDanger04 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkDanger03 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkDanger02 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkDanger01_A As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents chkDanger01 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents pnl7 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents txtNsScore As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents chkNsScore02 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkNsScore01 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX10 As DevComponents.DotNetBar.LabelX
    Friend WithEvents pnl6 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents chkThreat05 As DevComponents.DotNetBar.Controls.CheckBoxX
End Class
