Partial Class Frm_Main
    Inherits System.Windows.Forms.Form

    Friend WithEvents etq_coolingTypeSystem As System.Windows.Forms.Label
    Friend WithEvents etq_NbDayworkingcooling As System.Windows.Forms.Label
    Friend WithEvents etq_VentilationSystem As System.Windows.Forms.Label
    Friend WithEvents etq_CoolingSystem As System.Windows.Forms.Label
    Friend WithEvents cmb_energyTypeheating As System.Windows.Forms.ComboBox
    Friend WithEvents txt_heatingTypeSystem As System.Windows.Forms.TextBox
    Friend WithEvents cmb_energyTypecooling As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_energyTypeDHW As System.Windows.Forms.ComboBox
    Friend WithEvents etq_Occupancy As System.Windows.Forms.Label
    Friend WithEvents ControlGroupbox_OccKitchStoS As DRATATIA.ControlGroupbox
    Friend WithEvents ControlGroupbox_OccKitchMtoF As DRATATIA.ControlGroupbox
    Friend WithEvents GroupBox_Occupancy As System.Windows.Forms.GroupBox
    Friend WithEvents Rad_AvgOcc As System.Windows.Forms.RadioButton
    Friend WithEvents Rad_UserOcc As System.Windows.Forms.RadioButton
    Friend WithEvents ControlGroupbox_OccOtherStoS As DRATATIA.ControlGroupbox
    Friend WithEvents ControlGroupbox_OccOtherMtoF As DRATATIA.ControlGroupbox
    Friend WithEvents Pan_FacadeGeometryVariables2 As System.Windows.Forms.Panel
    Friend WithEvents txt_FwallW As System.Windows.Forms.TextBox
    Friend WithEvents txt_AlatopeningW As System.Windows.Forms.TextBox
    Friend WithEvents txt_FglazingW As System.Windows.Forms.TextBox
    Friend WithEvents txt_AlatW As System.Windows.Forms.TextBox
    Friend WithEvents txt_FwallS As System.Windows.Forms.TextBox
    Friend WithEvents txt_AlatopeningS As System.Windows.Forms.TextBox
    Friend WithEvents txt_FglazingS As System.Windows.Forms.TextBox
    Friend WithEvents txt_AlatS As System.Windows.Forms.TextBox
    Friend WithEvents txt_FwallE As System.Windows.Forms.TextBox
    Friend WithEvents txt_AlatopeningE As System.Windows.Forms.TextBox
    Friend WithEvents txt_FglazingE As System.Windows.Forms.TextBox
    Friend WithEvents txt_AlatE As System.Windows.Forms.TextBox
    Friend WithEvents txt_FwallN As System.Windows.Forms.TextBox
End Class
