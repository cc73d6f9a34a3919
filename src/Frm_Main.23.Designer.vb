Partial Class Frm_Main
    Inherits System.Windows.Forms.Form

    Friend WithEvents cmb_Climat As System.Windows.Forms.ComboBox
    Friend WithEvents txt_Cm As System.Windows.Forms.TextBox
    Friend WithEvents txt_alphasc As System.Windows.Forms.TextBox
    Friend WithEvents txt_Rse As System.Windows.Forms.TextBox
    Friend WithEvents Pan_AddInputLabel As System.Windows.Forms.Panel
    Friend WithEvents etq_hr As System.Windows.Forms.Label
    Friend WithEvents etq_Cm As System.Windows.Forms.Label
    Friend WithEvents etq_alphasc As System.Windows.Forms.Label
    Friend WithEvents etq_Rse As System.Windows.Forms.Label
    Friend WithEvents etq_AddInput As System.Windows.Forms.Label
    Friend WithEvents etq_deltathetaer As System.Windows.Forms.Label
    Friend WithEvents Pan_GroundFloorUnit As System.Windows.Forms.Panel
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Pan_GroundFloorVariables As System.Windows.Forms.Panel
    Friend WithEvents cmb_DefaultPeri As System.Windows.Forms.ComboBox
    Friend WithEvents txt_wground As System.Windows.Forms.TextBox
    Friend WithEvents txt_lambda As System.Windows.Forms.TextBox
    Friend WithEvents txt_Rhoc As System.Windows.Forms.TextBox
    Friend WithEvents Pan_GroundFloorLabel As System.Windows.Forms.Panel
    Friend WithEvents etq_Aground As System.Windows.Forms.Label
    Friend WithEvents etq_Peri As System.Windows.Forms.Label
    Friend WithEvents etq_wground As System.Windows.Forms.Label
    Friend WithEvents etq_lambda As System.Windows.Forms.Label
    Friend WithEvents etq_Rhoc As System.Windows.Forms.Label
    Friend WithEvents etq_GroundFloor As System.Windows.Forms.Label
    Friend WithEvents cmb_GroundType As System.Windows.Forms.ComboBox
    Friend WithEvents etq_wvert As System.Windows.Forms.Label
    Friend WithEvents etq_lambdavert As System.Windows.Forms.Label
    Friend WithEvents etq_dnvert As System.Windows.Forms.Label
    Friend WithEvents etq_whor As System.Windows.Forms.Label
    Friend WithEvents etq_lambdahor As System.Windows.Forms.Label
    Friend WithEvents etq_dnhor As System.Windows.Forms.Label
    Friend WithEvents etq_GroundType As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents txt_Fglazingroof As System.Windows.Forms.TextBox
    Friend WithEvents txt_Aroofopening As System.Windows.Forms.TextBox
    Friend WithEvents txt_Aotherconditionedarea As System.Windows.Forms.TextBox
    Friend WithEvents txt_Akitch As System.Windows.Forms.TextBox
    Friend WithEvents txt_wvert As System.Windows.Forms.TextBox
End Class
