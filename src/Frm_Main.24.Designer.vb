Partial Class Frm_Main
    Inherits System.Windows.Forms.Form

    Friend WithEvents txt_lambdavert As System.Windows.Forms.TextBox
    Friend WithEvents txt_dnvert As System.Windows.Forms.TextBox
    Friend WithEvents txt_whor As System.Windows.Forms.TextBox
    Friend WithEvents txt_lambdahor As System.Windows.Forms.TextBox
    Friend WithEvents txt_dnhor As System.Windows.Forms.TextBox
    Friend WithEvents txt_Peri As System.Windows.Forms.TextBox
    Friend WithEvents txt_Aground As System.Windows.Forms.TextBox
    Friend WithEvents txt_hr As System.Windows.Forms.TextBox
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents txt_deltaRlow As System.Windows.Forms.TextBox
    Friend WithEvents txt_deltaRavg As System.Windows.Forms.TextBox
    Friend WithEvents cmb_Daycooling As System.Windows.Forms.ComboBox
    Friend WithEvents txt_Uslopedroof As System.Windows.Forms.TextBox
    Friend WithEvents txt_Uroof As System.Windows.Forms.TextBox
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Pan_UsePhaseOcc As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Pan_UsePhaseSys As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Pan_HeatingSystemUnit As System.Windows.Forms.Panel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Pan_HeatingSystemVariables As System.Windows.Forms.Panel
    Friend WithEvents txt_energyTypeheating As System.Windows.Forms.TextBox
    Friend WithEvents cmb_heatingTypeSystem As System.Windows.Forms.ComboBox
    Friend WithEvents txt_NbDayWorkingheating As System.Windows.Forms.TextBox

End Class
