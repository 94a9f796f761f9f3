Partial Class AssessmentForm
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents chkThreat04 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkThreat03 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkThreat02 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
    Friend WithEvents chkThreat01 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents Panel14 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents chkbdInjury05 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkbdInjury04 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkbdInjury03 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkbdInjury02 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX16 As DevComponents.DotNetBar.LabelX
    Friend WithEvents chkbdInjury01 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents Panel13 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents chkNsResult04 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkNsResult03 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkNsResult02 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX17 As DevComponents.DotNetBar.LabelX
    Friend WithEvents chkNsResult01 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents Panel12 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents chkNaksangjj04 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkNaksangjj03 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkNaksangjj02 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX18 As DevComponents.DotNetBar.LabelX
    Friend WithEvents chkNaksangjj01 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents Panel11 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents chkGanhojj03 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkGanhojj02 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkGanhojj01 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX20 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Panel10 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents chkNSYuhyung04_E As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkNSYuhyung04_D As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkNSYuhyung04_C As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkNSYuhyung04_B As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX14 As DevComponents.DotNetBar.LabelX
    Friend WithEvents chkNSYuhyung04_A As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkNSYuhyung01_E As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkNSYuhyung01_D As DevComponents.DotNetBar.Controls.CheckBoxX

End Class
