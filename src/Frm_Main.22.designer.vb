Partial Class Frm_Main
    Inherits System.Windows.Forms.Form

    Friend WithEvents Btn_UsePhaseOcc As System.Windows.Forms.ToolStripButton
    Friend WithEvents Btn_UsePhaseSys As System.Windows.Forms.ToolStripButton

    Friend WithEvents etq_Fglazingroof As System.Windows.Forms.Label
    Friend WithEvents etq_Aroofopening As System.Windows.Forms.Label
    Friend WithEvents etq_Aotherconditionedarea As System.Windows.Forms.Label
    Friend WithEvents Pan_FacadePropertiesExpertUnit As System.Windows.Forms.Panel
    Friend WithEvents Pan_FacadePropertiessUnit As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Pan_FacadePropertiesExpertVariables As System.Windows.Forms.Panel
    Friend WithEvents cmb_nightheating As System.Windows.Forms.ComboBox
    Friend WithEvents txt_frameareafraction As System.Windows.Forms.TextBox
    Friend WithEvents txt_deltaRhigh As System.Windows.Forms.TextBox
    Friend WithEvents txt_ff As System.Windows.Forms.TextBox
    Friend WithEvents txt_gn As System.Windows.Forms.TextBox
    Friend WithEvents Pan_FacadePropertiesExpertLabel As System.Windows.Forms.Panel
    Friend WithEvents etq_deltaRavg As System.Windows.Forms.Label
    Friend WithEvents etq_deltaRhigh As System.Windows.Forms.Label
    Friend WithEvents etq_shutterType As System.Windows.Forms.Label
    Friend WithEvents etq_ff As System.Windows.Forms.Label
    Friend WithEvents etq_frameareafraction As System.Windows.Forms.Label
    Friend WithEvents etq_Daycooling As System.Windows.Forms.Label
    Friend WithEvents etq_nightheating As System.Windows.Forms.Label
    Friend WithEvents etq_gn As System.Windows.Forms.Label
    Friend WithEvents etq_FacadePropertiesExpert As System.Windows.Forms.Label
    Friend WithEvents Pan_FacadePropertiesVariables As System.Windows.Forms.Panel
    Friend WithEvents cmb_WallType As System.Windows.Forms.ComboBox
    Friend WithEvents txt_Uextfloor As System.Windows.Forms.TextBox
    Friend WithEvents txt_Uf As System.Windows.Forms.TextBox
    Friend WithEvents txt_Umeanopening As System.Windows.Forms.TextBox
    Friend WithEvents txt_UWalls As System.Windows.Forms.TextBox
    Friend WithEvents Pan_FacadePropertiesLabel As System.Windows.Forms.Panel
    Friend WithEvents etq_Ufloorunconditionedarea As System.Windows.Forms.Label
    Friend WithEvents etq_Uslopedroof As System.Windows.Forms.Label
    Friend WithEvents etq_Uroof As System.Windows.Forms.Label
    Friend WithEvents etq_Uextfloor As System.Windows.Forms.Label
    Friend WithEvents etq_Uf As System.Windows.Forms.Label
    Friend WithEvents etq_Umeanopening As System.Windows.Forms.Label
    Friend WithEvents etq_Uwalls As System.Windows.Forms.Label
    Friend WithEvents etq_FacadeProperties As System.Windows.Forms.Label
    Friend WithEvents Pan_AddInputUnit As System.Windows.Forms.Panel
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Pan_AddInputVariable As System.Windows.Forms.Panel
End Class
