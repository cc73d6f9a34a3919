Partial Class Frm_Main
    Inherits System.Windows.Forms.Form

    Friend WithEvents txt_hendheating As System.Windows.Forms.TextBox
    Friend WithEvents txt_hbegheating As System.Windows.Forms.TextBox
    Friend WithEvents Pan_HeatingSystemLabel As System.Windows.Forms.Panel
    Friend WithEvents etq_energyTypeheating As System.Windows.Forms.Label
    Friend WithEvents etq_heatingTypeSystem As System.Windows.Forms.Label
    Friend WithEvents etq_NbDayWorkingheating As System.Windows.Forms.Label
    Friend WithEvents etq_hendheating As System.Windows.Forms.Label
    Friend WithEvents etq_hbegheating As System.Windows.Forms.Label
    Friend WithEvents etq_HeatingSystem As System.Windows.Forms.Label
    Friend WithEvents Pan_DHWUnit As System.Windows.Forms.Panel
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Pan_VentilationSystemUnit As System.Windows.Forms.Panel
    Friend WithEvents Pan_CoolingSystemUnit As System.Windows.Forms.Panel
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Pan_DHWVariables As System.Windows.Forms.Panel
    Friend WithEvents txt_energyTypeDHW As System.Windows.Forms.TextBox
    Friend WithEvents cmb_DHWTypeSystem As System.Windows.Forms.ComboBox
    Friend WithEvents txt_DHWTypeSystem As System.Windows.Forms.TextBox
    Friend WithEvents txt_DHWenergyReduction As System.Windows.Forms.TextBox
    Friend WithEvents txt_thetaoutside As System.Windows.Forms.TextBox
    Friend WithEvents txt_thetawt As System.Windows.Forms.TextBox
    Friend WithEvents Pan_VentilationSystemVariables As System.Windows.Forms.Panel
    Friend WithEvents txt_etaHru As System.Windows.Forms.TextBox
    Friend WithEvents Pan_DHWLabel As System.Windows.Forms.Panel
    Friend WithEvents etq_energyTypeDHW As System.Windows.Forms.Label
    Friend WithEvents etq_DHWTypeSystem As System.Windows.Forms.Label
    Friend WithEvents etq_DHWenergyReduction As System.Windows.Forms.Label
    Friend WithEvents etq_thetawoutside As System.Windows.Forms.Label
    Friend WithEvents etq_thetawt As System.Windows.Forms.Label
    Friend WithEvents Pan_VentilationSystemLabel As System.Windows.Forms.Panel
    Friend WithEvents etq_HeatRecovery As System.Windows.Forms.Label
    Friend WithEvents etq_etaHru As System.Windows.Forms.Label
    Friend WithEvents etq_HeatRecoveryPercentage As System.Windows.Forms.Label
    Friend WithEvents Pan_CoolingSystemVariables As System.Windows.Forms.Panel
    Friend WithEvents cmb_coolingTypeSystem As System.Windows.Forms.ComboBox
    Friend WithEvents txt_energyTypecooling As System.Windows.Forms.TextBox
    Friend WithEvents txt_coolingTypeSystem As System.Windows.Forms.TextBox
    Friend WithEvents txt_NbDayworkingcooling As System.Windows.Forms.TextBox
    Friend WithEvents etq_DHW As System.Windows.Forms.Label
    Friend WithEvents Pan_CoolingSystemLabel As System.Windows.Forms.Panel
    Friend WithEvents etq_energyTypecooling As System.Windows.Forms.Label
End Class
