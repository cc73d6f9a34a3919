Partial Class Frm_OptionsParametres
    Inherits System.Windows.Forms.Form

    Friend WithEvents txt_ProductionSteelSectionPEC As System.Windows.Forms.TextBox
    Friend WithEvents etq_IFProductionSteelSection As System.Windows.Forms.Label
    Friend WithEvents txt_ProductionSteelSectionGWP As System.Windows.Forms.TextBox
    Friend WithEvents etq_GWP As System.Windows.Forms.Label
    Friend WithEvents Pan_GWP As System.Windows.Forms.Panel
    Friend WithEvents etq_UnitGWP As System.Windows.Forms.Label
    Friend WithEvents Pan_PEC As System.Windows.Forms.Panel
    Friend WithEvents etq_PEC As System.Windows.Forms.Label
    Friend WithEvents etq_UnitPEC As System.Windows.Forms.Label
    Friend WithEvents txt_ProductionSteelHotDipPEC As System.Windows.Forms.TextBox
    Friend WithEvents etq_IFProductionSteelHotDip As System.Windows.Forms.Label
    Friend WithEvents txt_ProductionSteelHotDipGWP As System.Windows.Forms.TextBox
    Friend WithEvents txt_ProductionSteelPlatesPEC As System.Windows.Forms.TextBox
    Friend WithEvents etq_IFProductionSteelPlates As System.Windows.Forms.Label
    Friend WithEvents txt_ProductionSteelPlatesGWP As System.Windows.Forms.TextBox
    Friend WithEvents txt_ProductionSteelRebarPEC As System.Windows.Forms.TextBox
    Friend WithEvents etq_IFProductionSteelRebar As System.Windows.Forms.Label
    Friend WithEvents txt_ProductionSteelRebarGWP As System.Windows.Forms.TextBox
    Friend WithEvents txt_IFProductionElectricPowerPEC As System.Windows.Forms.TextBox
    Friend WithEvents etq_IFProductionElectricPowerGWP As System.Windows.Forms.Label
    Friend WithEvents txt_IFProductionElectricPowerGWP As System.Windows.Forms.TextBox
    Friend WithEvents txt_IFDieselProductionPEC As System.Windows.Forms.TextBox
    Friend WithEvents etq_IFDieselProduction As System.Windows.Forms.Label
    Friend WithEvents txt_IFDieselProductionGWP As System.Windows.Forms.TextBox
    Friend WithEvents txt_IFTranportAveragePEC As System.Windows.Forms.TextBox
    Friend WithEvents etq_IFTranportAverage As System.Windows.Forms.Label
    Friend WithEvents txt_IFTranportAverageGWP As System.Windows.Forms.TextBox
    Friend WithEvents etq_UnitsIFProdElectricPowerPEC As System.Windows.Forms.Label
    Friend WithEvents etq_UnitsIFProdElectricPowerGWP As System.Windows.Forms.Label
    Friend WithEvents etq_IFProductionElectricPowerPEC As System.Windows.Forms.Label
    Friend WithEvents etq_IFDieselCombustion As System.Windows.Forms.Label

End Class
