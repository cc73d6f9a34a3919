Partial Class Frm_Main
    Inherits System.Windows.Forms.Form

    Friend WithEvents txt_FglazingN As System.Windows.Forms.TextBox

    Friend WithEvents txt_AlatopeningN As System.Windows.Forms.TextBox
    Friend WithEvents txt_AlatN As System.Windows.Forms.TextBox
    Friend WithEvents Pan_FacadeGeometryLabel2 As System.Windows.Forms.Panel
    Friend WithEvents etq_Direction As System.Windows.Forms.Label
    Friend WithEvents etq_Fwall As System.Windows.Forms.Label
    Friend WithEvents etq_Fglazing As System.Windows.Forms.Label
    Friend WithEvents etq_Alatopening As System.Windows.Forms.Label
    Friend WithEvents etq_Alat As System.Windows.Forms.Label
    Friend WithEvents Pan_FacadeGeometryUnit2 As System.Windows.Forms.Panel
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents txt_DirW As System.Windows.Forms.TextBox
    Friend WithEvents txt_DirS As System.Windows.Forms.TextBox
    Friend WithEvents txt_DirE As System.Windows.Forms.TextBox
    Friend WithEvents txt_DirN As System.Windows.Forms.TextBox
    Friend WithEvents cmb_HeatRecovery As System.Windows.Forms.ComboBox
    Friend WithEvents txt_HeatRecoveryPercentage As System.Windows.Forms.TextBox
    Friend WithEvents etq_LocationMenu As System.Windows.Forms.Label
    Friend WithEvents etq_Location As System.Windows.Forms.Label
    Friend WithEvents txt_lb0B As System.Windows.Forms.TextBox
    Friend WithEvents txt_lb0A As System.Windows.Forms.TextBox
    Friend WithEvents etq_lb0 As System.Windows.Forms.Label
    Friend WithEvents txt_wb0B As System.Windows.Forms.TextBox
    Friend WithEvents txt_hfloorB As System.Windows.Forms.TextBox
    Friend WithEvents txt_wb0A As System.Windows.Forms.TextBox
    Friend WithEvents txt_hfloorA As System.Windows.Forms.TextBox
    Friend WithEvents etq_wb0 As System.Windows.Forms.Label
    Friend WithEvents etq_hfloor As System.Windows.Forms.Label
    Friend WithEvents etq_UsePhaseOn As System.Windows.Forms.Label
    Friend WithEvents cmb_UsePhaseOn As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_Location As System.Windows.Forms.ComboBox
    Friend WithEvents Pan_LocationLabel1 As System.Windows.Forms.Panel
    Friend WithEvents Pan_LocationVariables1 As System.Windows.Forms.Panel
    Friend WithEvents txt_deltathetaer As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents cmb_SoilType As System.Windows.Forms.ComboBox
    Friend WithEvents etq_DefaultPeri As System.Windows.Forms.Label
    Friend WithEvents etq_SoilType As System.Windows.Forms.Label
    Friend WithEvents etq_Climat As System.Windows.Forms.Label
    Friend WithEvents etq_coolingtype As System.Windows.Forms.Label

End Class
