Partial Class Frm_Main
    Inherits System.Windows.Forms.Form

    Friend WithEvents chk_DispTotalAtoD As System.Windows.Forms.CheckBox
    Friend WithEvents chk_DispTotalAtoC As System.Windows.Forms.CheckBox
    Friend WithEvents chk_DispModuleD As System.Windows.Forms.CheckBox
    Friend WithEvents chk_DispModuleC As System.Windows.Forms.CheckBox
    Friend WithEvents chk_DispModuleA As System.Windows.Forms.CheckBox
    Friend WithEvents Cmb_StructureBridgeTypeA As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_StructureBridgeTypeB As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_StructureBridgeGradeB As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_StructureBridgeGradeA As System.Windows.Forms.ComboBox
    Friend WithEvents etq_UnitsStructureBridgeConcreteMasse As System.Windows.Forms.Label
    Friend WithEvents txt_StructureBridgeMassB As System.Windows.Forms.TextBox
    Friend WithEvents txt_StructureBridgeMassA As System.Windows.Forms.TextBox
    Friend WithEvents etq_StructureBridgeConcMass As System.Windows.Forms.Label
    Friend WithEvents etq_GraphRadial As System.Windows.Forms.Label
    Friend WithEvents Pan_GraphRadial As System.Windows.Forms.Panel
    Friend WithEvents chk_TotalAtoC As System.Windows.Forms.CheckBox
    Friend WithEvents chk_TotalAtoD As System.Windows.Forms.CheckBox
    Friend WithEvents Pan_OptionsGraphRadial As System.Windows.Forms.Panel
    Friend WithEvents Chk_Legend As System.Windows.Forms.CheckBox
    Friend WithEvents etq_OptionsGraphRadial As System.Windows.Forms.Label
    Friend WithEvents opt_NdC As System.Windows.Forms.RadioButton
    Friend WithEvents Btn_UsePhaseEnv As System.Windows.Forms.ToolStripButton
    Friend WithEvents Pan_UsePhaseEnv As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Pan_RoofUnit As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Pan_RoofVariables As System.Windows.Forms.Panel
    Friend WithEvents txt_Aconditionedareas As System.Windows.Forms.TextBox
    Friend WithEvents txt_Aslopedroof As System.Windows.Forms.TextBox
    Friend WithEvents txt_Aroof As System.Windows.Forms.TextBox
    Friend WithEvents txt_AextFloor As System.Windows.Forms.TextBox
    Friend WithEvents Pan_RoofLabel As System.Windows.Forms.Panel
    Friend WithEvents etq_Akitch As System.Windows.Forms.Label
    Friend WithEvents etq_Aconditionedareas As System.Windows.Forms.Label
    Friend WithEvents etq_Aslopedroof As System.Windows.Forms.Label
    Friend WithEvents etq_Aroof As System.Windows.Forms.Label
    Friend WithEvents etq_AextFloor As System.Windows.Forms.Label
    Friend WithEvents etq_Roof As System.Windows.Forms.Label
End Class
