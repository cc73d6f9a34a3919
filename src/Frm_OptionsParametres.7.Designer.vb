Partial Class Frm_OptionsParametres
    Inherits System.Windows.Forms.Form

    Friend WithEvents Pan_General As System.Windows.Forms.Panel
    Friend WithEvents cmd_Annuler As System.Windows.Forms.Button
    Friend WithEvents cmd_Valider As System.Windows.Forms.Button

    Friend WithEvents etq_MixerTrucks As System.Windows.Forms.Label
    Friend WithEvents etq_RegularTrucks As System.Windows.Forms.Label
    Friend WithEvents Pan_RegularTrucks As System.Windows.Forms.Panel
    Friend WithEvents Pan_MixerTrucks As System.Windows.Forms.Panel

    Friend WithEvents img_Expert As System.Windows.Forms.PictureBox

    Friend WithEvents txt_RegularStandartPayLoad As System.Windows.Forms.TextBox

    Friend WithEvents etq_RegularStandartPayLoad As System.Windows.Forms.Label
    Friend WithEvents etq_UnitsRegularStandartPayLoad As System.Windows.Forms.Label
    Friend WithEvents etq_UnitsRegularFullConso As System.Windows.Forms.Label
    Friend WithEvents etq_RegularFullConso As System.Windows.Forms.Label
    Friend WithEvents txt_RegularFullConso As System.Windows.Forms.TextBox
    Friend WithEvents etq_RegularRatioEmptyReturn As System.Windows.Forms.Label
    Friend WithEvents txt_RegularRatioEmptyReturn As System.Windows.Forms.TextBox
    Friend WithEvents Pan_Info As System.Windows.Forms.Panel
    Friend WithEvents etq_UnitsRegularEmptyConso As System.Windows.Forms.Label
    Friend WithEvents etq_RegularEmptyConso As System.Windows.Forms.Label
    Friend WithEvents txt_RegularEmptyConso As System.Windows.Forms.TextBox
    Friend WithEvents etq_RegularRatioConsommation As System.Windows.Forms.Label
    Friend WithEvents txt_RegularRatioConsommation As System.Windows.Forms.TextBox
    Friend WithEvents VerticalScroll As System.Windows.Forms.VScrollBar
    Friend WithEvents etq_unitsMixerEmptyConso As System.Windows.Forms.Label
    Friend WithEvents etq_MixerEmptyConso As System.Windows.Forms.Label
    Friend WithEvents txt_MixerEmptyConso As System.Windows.Forms.TextBox
    Friend WithEvents etq_MixerRatioConso As System.Windows.Forms.Label
    Friend WithEvents txt_MixerRatioConso As System.Windows.Forms.TextBox
    Friend WithEvents etq_MixerRatioEmptyReturn As System.Windows.Forms.Label
    Friend WithEvents txt_MixerRatioEmptyReturn As System.Windows.Forms.TextBox
    Friend WithEvents etq_UnitsMixerFullConso As System.Windows.Forms.Label
    Friend WithEvents etq_MixerFullConso As System.Windows.Forms.Label
    Friend WithEvents txt_MixerFullConso As System.Windows.Forms.TextBox
    Friend WithEvents etq_UnitsMixerCapacity As System.Windows.Forms.Label
    Friend WithEvents etq_MixerCapacity As System.Windows.Forms.Label
    Friend WithEvents txt_MixerCapacity As System.Windows.Forms.TextBox
    Friend WithEvents img_Info As System.Windows.Forms.PictureBox
    Friend WithEvents etq_MainInfo As System.Windows.Forms.Label
    Friend WithEvents txt_Info As System.Windows.Forms.TextBox
    Friend WithEvents Pan_ElectricTrain As System.Windows.Forms.Panel
    Friend WithEvents etq_ElectricTrain As System.Windows.Forms.Label
    Friend WithEvents etq_UnitsTrainRequiredPower As System.Windows.Forms.Label
    Friend WithEvents etq_TrainRequiredPower As System.Windows.Forms.Label
End Class
