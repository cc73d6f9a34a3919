Partial Class Frm_OptionsParametres
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Pan_General = New System.Windows.Forms.Panel
        Me.Pan_UsePhase = New System.Windows.Forms.Panel
        Me.Text_biomass = New System.Windows.Forms.TextBox
        Me.Text_gas = New System.Windows.Forms.TextBox
        Me.Text_liquid = New System.Windows.Forms.TextBox
        Me.Text_solid = New System.Windows.Forms.TextBox
        Me.Text_electricity = New System.Windows.Forms.TextBox
        Me.etq_biomass = New System.Windows.Forms.Label
        Me.etq_gas = New System.Windows.Forms.Label
        Me.etq_liquid = New System.Windows.Forms.Label
        Me.etq_solid = New System.Windows.Forms.Label
        Me.etq_electricity = New System.Windows.Forms.Label
        Me.etq_efficiencyfactor = New System.Windows.Forms.Label
        Me.etq_dependentparameter = New System.Windows.Forms.Label
        Me.etq_independentparameter = New System.Windows.Forms.Label
        Me.cmb_UsePhase = New System.Windows.Forms.ComboBox
        Me.Text_bred = New System.Windows.Forms.TextBox
        Me.Text_tau0 = New System.Windows.Forms.TextBox
        Me.Text_a0 = New System.Windows.Forms.TextBox
        Me.Text_kcor = New System.Windows.Forms.TextBox
        Me.Text_kcor_int = New System.Windows.Forms.TextBox
        Me.Text_kcor_ve = New System.Windows.Forms.TextBox
        Me.Text_kDcor = New System.Windows.Forms.TextBox
        Me.Text_Frh = New System.Windows.Forms.TextBox
        Me.Text_Frv = New System.Windows.Forms.TextBox
        Me.Text_btr_U = New System.Windows.Forms.TextBox
        Me.etq_mode = New System.Windows.Forms.Label
        Me.etq_bred = New System.Windows.Forms.Label
        Me.etq_tau0 = New System.Windows.Forms.Label
        Me.etq_a0 = New System.Windows.Forms.Label
        Me.etq_kcor = New System.Windows.Forms.Label
        Me.etq_kcor_int = New System.Windows.Forms.Label
        Me.etq_kcor_ve = New System.Windows.Forms.Label
        Me.etq_kDcor = New System.Windows.Forms.Label
        Me.etq_Frh = New System.Windows.Forms.Label
        Me.etq_Frv = New System.Windows.Forms.Label
        Me.etq_btr_U = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.etq_fwSuspendedFloor = New System.Windows.Forms.Label
        Me.Text_fwSuspendedFloor = New System.Windows.Forms.TextBox
        Me.etq_Fw = New System.Windows.Forms.Label
        Me.Text_Fw = New System.Windows.Forms.TextBox
        Me.etq_UsePhase = New System.Windows.Forms.Label
        Me.Pan_BrRecyclingValorisation = New System.Windows.Forms.Panel
        Me.Label12 = New System.Windows.Forms.Label
        Me.etq_BrReuseOSections = New System.Windows.Forms.Label
        Me.Text_BrReuseOSections = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.etq_BrValStruc = New System.Windows.Forms.Label
        Me.Text_BrValStruc = New System.Windows.Forms.TextBox
        Me.etq_BrRecyReinf = New System.Windows.Forms.Label
        Me.Text_BrRecyReinf = New System.Windows.Forms.TextBox
        Me.etq_BrRecyORebars = New System.Windows.Forms.Label
        Me.Text_BrRecyORebars = New System.Windows.Forms.TextBox
        Me.etq_BrRecyOSections = New System.Windows.Forms.Label
        Me.Text_BrRecyOSections = New System.Windows.Forms.TextBox
        Me.etq_BrRecyPlate = New System.Windows.Forms.Label
        Me.Text_BrRecyPlate = New System.Windows.Forms.TextBox
        Me.etq_BrRecyStuds = New System.Windows.Forms.Label
        Me.Text_BrRecyStuds = New System.Windows.Forms.TextBox
        Me.etq_BrReuseProf = New System.Windows.Forms.Label
        Me.Text_BrReuseProf = New System.Windows.Forms.TextBox
        Me.etq_BrRecyProf = New System.Windows.Forms.Label
        Me.Text_BrRecyProf = New System.Windows.Forms.TextBox
        Me.Pan_RecyclingValorisation = New System.Windows.Forms.Panel
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Text_IncWood = New System.Windows.Forms.TextBox
        Me.etq_IncWood = New System.Windows.Forms.Label
        Me.etq_ValStruc = New System.Windows.Forms.Label
        Me.Text_ValStruc = New System.Windows.Forms.TextBox
        Me.etq_ValFloors = New System.Windows.Forms.Label
        Me.Text_ValFloors = New System.Windows.Forms.TextBox
        Me.etq_RecyPlate = New System.Windows.Forms.Label
        Me.Text_RecyPlate = New System.Windows.Forms.TextBox
        Me.etq_RecyStuds = New System.Windows.Forms.Label
        Me.Text_RecyStuds = New System.Windows.Forms.TextBox
        Me.etq_ReuseBeam = New System.Windows.Forms.Label
        Me.Text_ReuseBeam = New System.Windows.Forms.TextBox
        Me.etq_RecyBeam = New System.Windows.Forms.Label
        Me.Text_RecyBeam = New System.Windows.Forms.TextBox
        Me.etq_RecyDeck = New System.Windows.Forms.Label
        Me.Text_RecyDeck = New System.Windows.Forms.TextBox
        Me.etq_RecyReinf = New System.Windows.Forms.Label
        Me.Text_RecyReinf = New System.Windows.Forms.TextBox
        Me.Pan_Gen = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.etq_ConcreteRho = New System.Windows.Forms.Label
        Me.Text_ConcreteRho = New System.Windows.Forms.TextBox
        Me.etq_RatioSteelLosses = New System.Windows.Forms.Label
        Me.Text_RatioSteelLosses = New System.Windows.Forms.TextBox
        Me.etq_Gen = New System.Windows.Forms.Label
        Me.etq_Recycl = New System.Windows.Forms.Label
        Me.etq_Scrap = New System.Windows.Forms.Label
        Me.Pan_Global = New System.Windows.Forms.Panel
        Me.etq_GLOValueScrapWorldsteel = New System.Windows.Forms.Label
        Me.Text_GLOValueScrapWorldsteel = New System.Windows.Forms.TextBox
        Me.etq_GLOSteelRebar = New System.Windows.Forms.Label
        Me.Text_GLOSteelRebar = New System.Windows.Forms.TextBox
        Me.Pan_European = New System.Windows.Forms.Panel
        Me.Text_AverageEuropeanTransportationSteel = New System.Windows.Forms.TextBox
        Me.etq_AverageEuropeanTransportationSteel = New System.Windows.Forms.Label
        Me.etq_RERArticulatedLorryTransport = New System.Windows.Forms.Label
        Me.Text_RERArticulatedLorryTransport = New System.Windows.Forms.TextBox
        Me.etq_EU_27ElectricityGridMix = New System.Windows.Forms.Label
        Me.Text_EU_27ElectricityGridMix = New System.Windows.Forms.TextBox
        Me.etq_EU_27LandfillWoodProducts = New System.Windows.Forms.Label
        Me.Text_EU_27LandfillWoodProducts = New System.Windows.Forms.TextBox
        Me.etq_EU_27WasteIncinerationWood = New System.Windows.Forms.Label
        Me.Text_EU_27WasteIncinerationWood = New System.Windows.Forms.TextBox
        Me.etq_RERLandfillInertMatter = New System.Windows.Forms.Label
        Me.Text_RERLandfillInertMatter = New System.Windows.Forms.TextBox
        Me.etq_RERSteelHotDipGalvanizedWorldsteel = New System.Windows.Forms.Label
        Me.Text_RERSteelHotDipGalvanizedWorldsteel = New System.Windows.Forms.TextBox
        Me.etq_RERSteelSections = New System.Windows.Forms.Label
        Me.Text_RERSteelSections = New System.Windows.Forms.TextBox
        Me.etq_RERSteelPlate = New System.Windows.Forms.Label
        Me.Text_RERSteelPlate = New System.Windows.Forms.TextBox
        Me.Pan_German = New System.Windows.Forms.Panel
        Me.etq_DEGluedLaminatedTimberPE = New System.Windows.Forms.Label
        Me.etq_DEConcreteC20_25PE = New System.Windows.Forms.Label
        Me.Text_DEConcreteC20_25PE = New System.Windows.Forms.TextBox
        Me.Text_DEConcreteC30_37PE = New System.Windows.Forms.TextBox
        Me.Text_DEGluedLaminatedTimberPE = New System.Windows.Forms.TextBox
        Me.etq_DEConcreteC30_37PE = New System.Windows.Forms.Label
        Me.Pan_Other = New System.Windows.Forms.Panel
        Me.etq_TransportConcreteTruck = New System.Windows.Forms.Label
        Me.text_TransportConcreteTruck = New System.Windows.Forms.TextBox
        Me.etq_TransportTrain = New System.Windows.Forms.Label
        Me.Text_TransportTrain = New System.Windows.Forms.TextBox
        Me.etq_CorrLCIA = New System.Windows.Forms.Label
        Me.Text_CorrLCIA = New System.Windows.Forms.TextBox
        Me.etq_CreditWasteIncineration = New System.Windows.Forms.Label
        Me.Text_CreditWasteIncineration = New System.Windows.Forms.TextBox
        Me.etq_SteelBuildingDemolitionImpact = New System.Windows.Forms.Label
        Me.Text_SteelBuildingDemolitionImpact = New System.Windows.Forms.TextBox
        Me.Pan_Scrap = New System.Windows.Forms.Panel
        Me.etq_GLOSteelRebarScrapInput = New System.Windows.Forms.Label
        Me.Text_GLOSteelRebarScrapInput = New System.Windows.Forms.TextBox
        Me.etq_RERSteelHotDipGalvanizedWorldsteelScrapInput = New System.Windows.Forms.Label
        Me.Text_RERSteelHotDipGalvanizedWorldsteelScrapInput = New System.Windows.Forms.TextBox
        Me.etq_RERSteelSectionsScrapInput = New System.Windows.Forms.Label
        Me.Text_RERSteelSectionsScrapInput = New System.Windows.Forms.TextBox
        Me.etq_RERSteelPlateScrapInput = New System.Windows.Forms.Label
        Me.Text_RERSteelPlateScrapInput = New System.Windows.Forms.TextBox
        Me.etq_ElectricityOutputRecovery = New System.Windows.Forms.Label
        Me.Text_ElectricityOutputRecovery = New System.Windows.Forms.TextBox
        Me.Pan_Swiss = New System.Windows.Forms.Panel
        Me.etq_CHDisposalInertMaterial = New System.Windows.Forms.Label
        Me.Text_CHDisposalInertMaterial = New System.Windows.Forms.TextBox
        Me.etq_CHGravelUnspecified = New System.Windows.Forms.Label
        Me.Text_CHGravelUnspecified = New System.Windows.Forms.TextBox
        Me.etq_CHDisposalBuildingReinforcementSteelPlant = New System.Windows.Forms.Label
        Me.Text_CHDisposalBuildingReinforcementSteelPlant = New System.Windows.Forms.TextBox
        Me.etq_CHDisposalBuildingConcretePlant = New System.Windows.Forms.Label
        Me.Text_CHDisposalBuildingConcretePlant = New System.Windows.Forms.TextBox
        Me.etq_CHDisposalConcrete = New System.Windows.Forms.Label
        Me.Text_CHDisposalConcrete = New System.Windows.Forms.TextBox
        Me.etq_CHDisposalBuildingReinforcementSteelDisposal = New System.Windows.Forms.Label
        Me.Text_CHDisposalBuildingReinforcementSteelDisposal = New System.Windows.Forms.TextBox
        Me.etq_CHDisposalBuildingConcrete = New System.Windows.Forms.Label
        Me.Text_CHDisposalBuildingConcrete = New System.Windows.Forms.TextBox
        Me.etq_Other = New System.Windows.Forms.Label
        Me.etq_European = New System.Windows.Forms.Label
        Me.etq_German = New System.Windows.Forms.Label
        Me.etq_Global = New System.Windows.Forms.Label
        Me.etq_Swiss = New System.Windows.Forms.Label
        Me.Pan_Secondaire = New System.Windows.Forms.Panel
        Me.etq_IFConcrete = New System.Windows.Forms.Label
        Me.Pan_IFConcrete = New System.Windows.Forms.Panel
        Me.txt_IFConcreteSanitaryPEC = New System.Windows.Forms.TextBox
        Me.etq_IFConcreteSanitaryLandFill = New System.Windows.Forms.Label
        Me.txt_IFConcreteSanitaryGWP = New System.Windows.Forms.TextBox
        Me.txt_IFConcreteDirectLandPEC = New System.Windows.Forms.TextBox
        Me.etq_IFConcreteDirectLand = New System.Windows.Forms.Label
        Me.txt_IFConcreteDirectLandGWP = New System.Windows.Forms.TextBox
        Me.Pan_PEC2 = New System.Windows.Forms.Panel
        Me.etq_PEC2 = New System.Windows.Forms.Label
        Me.etq_UnitPEC2 = New System.Windows.Forms.Label
        Me.Pan_GWP2 = New System.Windows.Forms.Panel
        Me.etq_GWP2 = New System.Windows.Forms.Label
        Me.etq_UnitGWP2 = New System.Windows.Forms.Label
        Me.txt_IFConcreteSortLandPEC = New System.Windows.Forms.TextBox
        Me.etq_IFConcreteSortLand = New System.Windows.Forms.Label
        Me.txt_IFConcreteSortLandGWP = New System.Windows.Forms.TextBox
        Me.txt_IFConcreteSortingPEC = New System.Windows.Forms.TextBox
        Me.etq_IFConcreteSorting = New System.Windows.Forms.Label
        Me.txt_IFConcreteSortingGWP = New System.Windows.Forms.TextBox
        Me.txt_IFConcreteValorisationPEC = New System.Windows.Forms.TextBox
        Me.etq_IFConcreteValorisation = New System.Windows.Forms.Label
        Me.txt_IFConcreteValorisationGWP = New System.Windows.Forms.TextBox
        Me.etq_Concrete = New System.Windows.Forms.Label
        Me.Pan_Concrete = New System.Windows.Forms.Panel
        Me.etq_ConcreteFactorB_Rho = New System.Windows.Forms.Label
        Me.etq_UnitsBConcreteRho = New System.Windows.Forms.Label
        Me.txt_BConcreteRho = New System.Windows.Forms.TextBox
        Me.etq_ConcreteFactorA_Rho = New System.Windows.Forms.Label
        Me.etq_ConcreteLinearFforRho = New System.Windows.Forms.Label
        Me.etq_UnitsAConcreteRho = New System.Windows.Forms.Label
        Me.txt_AConcreteRho = New System.Windows.Forms.TextBox
        Me.etq_ConcreteFactorB_PEC = New System.Windows.Forms.Label
        Me.etq_UnitsBConcretePEC = New System.Windows.Forms.Label
        Me.txt_BConcretePEC = New System.Windows.Forms.TextBox
        Me.etq_ConcreteFactorA_PEC = New System.Windows.Forms.Label
        Me.etq_ConcreteLinearFforPEC = New System.Windows.Forms.Label
        Me.etq_UnitsAConcretePEC = New System.Windows.Forms.Label
        Me.txt_AConcretePEC = New System.Windows.Forms.TextBox
        Me.etq_ConcreteFactorB_GWP = New System.Windows.Forms.Label
        Me.etq_UnitsBConcreteGWP = New System.Windows.Forms.Label
        Me.txt_BConcreteGWP = New System.Windows.Forms.TextBox
        Me.etq_ConcreteExplain2 = New System.Windows.Forms.Label
        Me.etq_ConcreteExplain1 = New System.Windows.Forms.Label
        Me.etq_ConcreteFactorA_GWP = New System.Windows.Forms.Label
        Me.etq_ConcreteLinearFforGWP = New System.Windows.Forms.Label
        Me.etq_UnitsAConcreteGWP = New System.Windows.Forms.Label
        Me.txt_AConcreteGWP = New System.Windows.Forms.TextBox
        Me.Pan_MixerTrucks = New System.Windows.Forms.Panel
        Me.etq_unitsMixerEmptyConso = New System.Windows.Forms.Label
        Me.etq_MixerEmptyConso = New System.Windows.Forms.Label
        Me.txt_MixerEmptyConso = New System.Windows.Forms.TextBox
        Me.etq_MixerRatioConso = New System.Windows.Forms.Label
        Me.txt_MixerRatioConso = New System.Windows.Forms.TextBox
        Me.etq_MixerRatioEmptyReturn = New System.Windows.Forms.Label
        Me.txt_MixerRatioEmptyReturn = New System.Windows.Forms.TextBox
        Me.etq_UnitsMixerFullConso = New System.Windows.Forms.Label
        Me.etq_MixerFullConso = New System.Windows.Forms.Label
        Me.txt_MixerFullConso = New System.Windows.Forms.TextBox
        Me.etq_UnitsMixerCapacity = New System.Windows.Forms.Label
        Me.etq_MixerCapacity = New System.Windows.Forms.Label
        Me.txt_MixerCapacity = New System.Windows.Forms.TextBox
        Me.Pan_RegularTrucks = New System.Windows.Forms.Panel
        Me.etq_UnitsDieselDensity = New System.Windows.Forms.Label
        Me.etq_DieselDensity = New System.Windows.Forms.Label
        Me.txt_DieselDensity = New System.Windows.Forms.TextBox
        Me.etq_UnitsRegularEmptyConso = New System.Windows.Forms.Label
        Me.etq_RegularEmptyConso = New System.Windows.Forms.Label
        Me.txt_RegularEmptyConso = New System.Windows.Forms.TextBox
        Me.etq_RegularRatioConsommation = New System.Windows.Forms.Label
        Me.txt_RegularRatioConsommation = New System.Windows.Forms.TextBox
        Me.etq_RegularRatioEmptyReturn = New System.Windows.Forms.Label
        Me.txt_RegularRatioEmptyReturn = New System.Windows.Forms.TextBox
        Me.etq_UnitsRegularFullConso = New System.Windows.Forms.Label
        Me.etq_RegularFullConso = New System.Windows.Forms.Label
        Me.txt_RegularFullConso = New System.Windows.Forms.TextBox
        Me.etq_UnitsRegularStandartPayLoad = New System.Windows.Forms.Label
        Me.etq_RegularStandartPayLoad = New System.Windows.Forms.Label
        Me.txt_RegularStandartPayLoad = New System.Windows.Forms.TextBox
        Me.etq_ImpactFactors = New System.Windows.Forms.Label
        Me.Pan_ImpactFactors = New System.Windows.Forms.Panel
        Me.txt_IFSteelDementPEC = New System.Windows.Forms.TextBox
        Me.txt_IFSteelDementGWP = New System.Windows.Forms.TextBox
        Me.etq_IF_EOLSteelDementelement = New System.Windows.Forms.Label
        Me.txt_IF_EOLScrapWorldPEC = New System.Windows.Forms.TextBox
        Me.txt_IF_EOLScrapWorldGWP = New System.Windows.Forms.TextBox
        Me.etq_IF_EOLScrapWorld = New System.Windows.Forms.Label
        Me.txt_IF_EOLScrapPEC = New System.Windows.Forms.TextBox
        Me.etq_IF_EOLScrapEurope = New System.Windows.Forms.Label
        Me.txt_IF_EOLScrapGWP = New System.Windows.Forms.TextBox
        Me.etq_IFDieselCombustion = New System.Windows.Forms.Label
        Me.txt_IFDieselCombustionGWP = New System.Windows.Forms.TextBox
        Me.txt_IFDieselProductionPEC = New System.Windows.Forms.TextBox
        Me.etq_IFDieselProduction = New System.Windows.Forms.Label
        Me.txt_IFDieselProductionGWP = New System.Windows.Forms.TextBox
        Me.txt_IFTranportAveragePEC = New System.Windows.Forms.TextBox
        Me.etq_IFTranportAverage = New System.Windows.Forms.Label
        Me.txt_IFTranportAverageGWP = New System.Windows.Forms.TextBox
        Me.txt_ProductionSteelPlatesPEC = New System.Windows.Forms.TextBox
        Me.etq_IFProductionSteelPlates = New System.Windows.Forms.Label
        Me.txt_ProductionSteelPlatesGWP = New System.Windows.Forms.TextBox
        Me.txt_ProductionSteelRebarPEC = New System.Windows.Forms.TextBox
        Me.etq_IFProductionSteelRebar = New System.Windows.Forms.Label
        Me.txt_ProductionSteelRebarGWP = New System.Windows.Forms.TextBox
        Me.txt_ProductionSteelHotDipPEC = New System.Windows.Forms.TextBox
        Me.etq_IFProductionSteelHotDip = New System.Windows.Forms.Label
        Me.txt_ProductionSteelHotDipGWP = New System.Windows.Forms.TextBox
        Me.Pan_PEC = New System.Windows.Forms.Panel
        Me.etq_PEC = New System.Windows.Forms.Label
        Me.etq_UnitPEC = New System.Windows.Forms.Label
        Me.Pan_GWP = New System.Windows.Forms.Panel
        Me.etq_GWP = New System.Windows.Forms.Label
        Me.etq_UnitGWP = New System.Windows.Forms.Label
        Me.txt_ProductionSteelSectionPEC = New System.Windows.Forms.TextBox
        Me.etq_IFProductionSteelSection = New System.Windows.Forms.Label
        Me.txt_ProductionSteelSectionGWP = New System.Windows.Forms.TextBox
        Me.Pan_RecyclingAndValorisation = New System.Windows.Forms.Panel
        Me.etq_UnitsProfilesLossRate = New System.Windows.Forms.Label
        Me.etq_ProfilesLossRate = New System.Windows.Forms.Label
        Me.txt_ProfilesLossRate = New System.Windows.Forms.TextBox
        Me.etq_UnitsConcreteValorisation = New System.Windows.Forms.Label
        Me.etq_ConcreteValorisation = New System.Windows.Forms.Label
        Me.txt_ConcreteValorisation = New System.Windows.Forms.TextBox
        Me.etq_UnitsScrapRateEndPlates = New System.Windows.Forms.Label
        Me.etq_ScrapRateEndPlates = New System.Windows.Forms.Label
        Me.txt_ScrapRateEndPlates = New System.Windows.Forms.TextBox
        Me.etq_UnitsScrapRateRebar = New System.Windows.Forms.Label
        Me.etq_ScrapRateRebar = New System.Windows.Forms.Label
        Me.txt_ScrapRateRebar = New System.Windows.Forms.TextBox
        Me.etq_UnitsScrapRateHotDip = New System.Windows.Forms.Label
        Me.etq_ScrapRateHotDip = New System.Windows.Forms.Label
        Me.txt_ScrapRateHotDip = New System.Windows.Forms.TextBox
        Me.etq_UnitsScrapRateSections = New System.Windows.Forms.Label
        Me.etq_ScrapRateSections = New System.Windows.Forms.Label
        Me.txt_ScrapRateSections = New System.Windows.Forms.TextBox
        Me.etq_UnitsRecycleRateEndPlates = New System.Windows.Forms.Label
        Me.etq_RecycleRateEndPlates = New System.Windows.Forms.Label
        Me.txt_RecycleRateEndPlates = New System.Windows.Forms.TextBox
        Me.etq_UnitsRecycleRateRebar = New System.Windows.Forms.Label
        Me.etq_RecycleRateRebar = New System.Windows.Forms.Label
        Me.txt_RecycleRateRebar = New System.Windows.Forms.TextBox
        Me.etq_UnitsRecycleRateHotDip = New System.Windows.Forms.Label
        Me.etq_RecycleRateHotDip = New System.Windows.Forms.Label
        Me.txt_RecycleRateHotDip = New System.Windows.Forms.TextBox
        Me.etq_UnitsRecycleRateSections = New System.Windows.Forms.Label
        Me.etq_RecycleRateSections = New System.Windows.Forms.Label
        Me.txt_RecycleRateSections = New System.Windows.Forms.TextBox
        Me.etq_RecyclingAndValorisation = New System.Windows.Forms.Label
        Me.Pan_ElectricTrain = New System.Windows.Forms.Panel
        Me.etq_IFProductionElectricPowerPEC = New System.Windows.Forms.Label
        Me.etq_UnitsIFProdElectricPowerPEC = New System.Windows.Forms.Label
        Me.etq_UnitsIFProdElectricPowerGWP = New System.Windows.Forms.Label
        Me.etq_UnitsTrainRequiredPower = New System.Windows.Forms.Label
        Me.etq_TrainRequiredPower = New System.Windows.Forms.Label
        Me.txt_TrainRequiredPower = New System.Windows.Forms.TextBox
        Me.txt_IFProductionElectricPowerGWP = New System.Windows.Forms.TextBox
        Me.txt_IFProductionElectricPowerPEC = New System.Windows.Forms.TextBox
        Me.etq_IFProductionElectricPowerGWP = New System.Windows.Forms.Label
        Me.etq_ElectricTrain = New System.Windows.Forms.Label
        Me.etq_MixerTrucks = New System.Windows.Forms.Label
        Me.etq_RegularTrucks = New System.Windows.Forms.Label
        Me.cmd_Annuler = New System.Windows.Forms.Button
        Me.cmd_Valider = New System.Windows.Forms.Button
        Me.img_Expert = New System.Windows.Forms.PictureBox
        Me.Pan_Info = New System.Windows.Forms.Panel
        Me.Img_Bug = New System.Windows.Forms.PictureBox
        Me.img_Erreur = New System.Windows.Forms.PictureBox
        Me.etq_MainInfo = New System.Windows.Forms.Label
        Me.txt_Info = New System.Windows.Forms.TextBox
        Me.img_Info = New System.Windows.Forms.PictureBox
        Me.VerticalScroll = New System.Windows.Forms.VScrollBar
        Me.MenuMain = New System.Windows.Forms.MenuStrip
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuFile = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuFileOpen = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuFileSave = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuSeparator_1 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuRAZToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RAZToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuConfiguration = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog
        Me.etq_Test = New System.Windows.Forms.Label
        Me.HelpProvider = New System.Windows.Forms.HelpProvider
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.LabelImpact = New System.Windows.Forms.Label
        Me.Pan_General.SuspendLayout()
        Me.Pan_UsePhase.SuspendLayout()
        Me.Pan_BrRecyclingValorisation.SuspendLayout()
        Me.Pan_RecyclingValorisation.SuspendLayout()
        Me.Pan_Gen.SuspendLayout()
        Me.Pan_Global.SuspendLayout()
        Me.Pan_European.SuspendLayout()
        Me.Pan_German.SuspendLayout()
        Me.Pan_Other.SuspendLayout()
        Me.Pan_Scrap.SuspendLayout()
        Me.Pan_Swiss.SuspendLayout()
        Me.Pan_IFConcrete.SuspendLayout()
        Me.Pan_PEC2.SuspendLayout()
        Me.Pan_GWP2.SuspendLayout()
        Me.Pan_Concrete.SuspendLayout()
        Me.Pan_MixerTrucks.SuspendLayout()
        Me.Pan_RegularTrucks.SuspendLayout()
        Me.Pan_ImpactFactors.SuspendLayout()
        Me.Pan_PEC.SuspendLayout()
        Me.Pan_GWP.SuspendLayout()
        Me.Pan_RecyclingAndValorisation.SuspendLayout()
        Me.Pan_ElectricTrain.SuspendLayout()
        CType(Me.img_Expert, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pan_Info.SuspendLayout()
        CType(Me.Img_Bug, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.img_Erreur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.img_Info, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'Pan_General
        '
        Me.Pan_General.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pan_General.Controls.Add(Me.Pan_UsePhase)
        Me.Pan_General.Controls.Add(Me.etq_UsePhase)
        Me.Pan_General.Controls.Add(Me.Pan_BrRecyclingValorisation)
        Me.Pan_General.Controls.Add(Me.Pan_RecyclingValorisation)
        Me.Pan_General.Controls.Add(Me.Pan_Gen)
        Me.Pan_General.Controls.Add(Me.etq_Gen)
        Me.Pan_General.Controls.Add(Me.etq_Recycl)
        Me.Pan_General.Controls.Add(Me.etq_Scrap)
        Me.Pan_General.Controls.Add(Me.Pan_Global)
        Me.Pan_General.Controls.Add(Me.Pan_European)
        Me.Pan_General.Controls.Add(Me.Pan_German)
        Me.Pan_General.Controls.Add(Me.Pan_Other)
        Me.Pan_General.Controls.Add(Me.Pan_Scrap)
        Me.Pan_General.Controls.Add(Me.Pan_Swiss)
        Me.Pan_General.Controls.Add(Me.etq_Other)
        Me.Pan_General.Controls.Add(Me.etq_European)
        Me.Pan_General.Controls.Add(Me.etq_German)
        Me.Pan_General.Controls.Add(Me.etq_Global)
        Me.Pan_General.Controls.Add(Me.etq_Swiss)
        Me.Pan_General.Controls.Add(Me.Pan_Secondaire)
        Me.Pan_General.Location = New System.Drawing.Point(115, 38)
        Me.Pan_General.Name = "Pan_General"
        Me.Pan_General.Size = New System.Drawing.Size(529, 606)
        Me.Pan_General.TabIndex = 0
        '
        'Pan_UsePhase
        '
        Me.Pan_UsePhase.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pan_UsePhase.BackColor = System.Drawing.Color.Tan
        Me.Pan_UsePhase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_UsePhase.Controls.Add(Me.Text_biomass)
        Me.Pan_UsePhase.Controls.Add(Me.Text_gas)
        Me.Pan_UsePhase.Controls.Add(Me.Text_liquid)
        Me.Pan_UsePhase.Controls.Add(Me.Text_solid)
        Me.Pan_UsePhase.Controls.Add(Me.Text_electricity)
        Me.Pan_UsePhase.Controls.Add(Me.etq_biomass)
        Me.Pan_UsePhase.Controls.Add(Me.etq_gas)
        Me.Pan_UsePhase.Controls.Add(Me.etq_liquid)
        Me.Pan_UsePhase.Controls.Add(Me.etq_solid)
        Me.Pan_UsePhase.Controls.Add(Me.etq_electricity)
        Me.Pan_UsePhase.Controls.Add(Me.etq_efficiencyfactor)
        Me.Pan_UsePhase.Controls.Add(Me.etq_dependentparameter)
        Me.Pan_UsePhase.Controls.Add(Me.etq_independentparameter)
        Me.Pan_UsePhase.Controls.Add(Me.cmb_UsePhase)
        Me.Pan_UsePhase.Controls.Add(Me.Text_bred)
        Me.Pan_UsePhase.Controls.Add(Me.Text_tau0)
        Me.Pan_UsePhase.Controls.Add(Me.Text_a0)
        Me.Pan_UsePhase.Controls.Add(Me.Text_kcor)
        Me.Pan_UsePhase.Controls.Add(Me.Text_kcor_int)
        Me.Pan_UsePhase.Controls.Add(Me.Text_kcor_ve)
        Me.Pan_UsePhase.Controls.Add(Me.Text_kDcor)
        Me.Pan_UsePhase.Controls.Add(Me.Text_Frh)
        Me.Pan_UsePhase.Controls.Add(Me.Text_Frv)
        Me.Pan_UsePhase.Controls.Add(Me.Text_btr_U)
        Me.Pan_UsePhase.Controls.Add(Me.etq_mode)
        Me.Pan_UsePhase.Controls.Add(Me.etq_bred)
        Me.Pan_UsePhase.Controls.Add(Me.etq_tau0)
        Me.Pan_UsePhase.Controls.Add(Me.etq_a0)
        Me.Pan_UsePhase.Controls.Add(Me.etq_kcor)
        Me.Pan_UsePhase.Controls.Add(Me.etq_kcor_int)
        Me.Pan_UsePhase.Controls.Add(Me.etq_kcor_ve)
        Me.Pan_UsePhase.Controls.Add(Me.etq_kDcor)
        Me.Pan_UsePhase.Controls.Add(Me.etq_Frh)
        Me.Pan_UsePhase.Controls.Add(Me.etq_Frv)
        Me.Pan_UsePhase.Controls.Add(Me.etq_btr_U)
        Me.Pan_UsePhase.Controls.Add(Me.Label22)
        Me.Pan_UsePhase.Controls.Add(Me.etq_fwSuspendedFloor)
        Me.Pan_UsePhase.Controls.Add(Me.Text_fwSuspendedFloor)
        Me.Pan_UsePhase.Controls.Add(Me.etq_Fw)
        Me.Pan_UsePhase.Controls.Add(Me.Text_Fw)
        Me.Pan_UsePhase.Location = New System.Drawing.Point(5, 22)
        Me.Pan_UsePhase.Name = "Pan_UsePhase"
        Me.Pan_UsePhase.Size = New System.Drawing.Size(491, 561)
        Me.Pan_UsePhase.TabIndex = 65
        '
        'Text_biomass
        '
        Me.Text_biomass.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_biomass.Location = New System.Drawing.Point(306, 441)
        Me.Text_biomass.Name = "Text_biomass"
        Me.Text_biomass.Size = New System.Drawing.Size(83, 20)
        Me.Text_biomass.TabIndex = 99
        Me.Text_biomass.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Text_biomass.Visible = False
        '
        'Text_gas
        '
        Me.Text_gas.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_gas.Location = New System.Drawing.Point(306, 420)
        Me.Text_gas.Name = "Text_gas"
        Me.Text_gas.Size = New System.Drawing.Size(83, 20)
        Me.Text_gas.TabIndex = 98
        Me.Text_gas.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_liquid
        '
        Me.Text_liquid.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_liquid.Location = New System.Drawing.Point(306, 399)
        Me.Text_liquid.Name = "Text_liquid"
        Me.Text_liquid.Size = New System.Drawing.Size(83, 20)
        Me.Text_liquid.TabIndex = 97
        Me.Text_liquid.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_solid
        '
        Me.Text_solid.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_solid.Location = New System.Drawing.Point(306, 378)
        Me.Text_solid.Name = "Text_solid"
        Me.Text_solid.Size = New System.Drawing.Size(83, 20)
        Me.Text_solid.TabIndex = 96
        Me.Text_solid.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_electricity
        '
        Me.Text_electricity.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_electricity.Location = New System.Drawing.Point(306, 357)
        Me.Text_electricity.Name = "Text_electricity"
        Me.Text_electricity.Size = New System.Drawing.Size(83, 20)
        Me.Text_electricity.TabIndex = 95
        Me.Text_electricity.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'etq_biomass
        '
        Me.etq_biomass.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_biomass.Location = New System.Drawing.Point(3, 440)
        Me.etq_biomass.Name = "etq_biomass"
        Me.etq_biomass.Size = New System.Drawing.Size(295, 18)
        Me.etq_biomass.TabIndex = 94
        Me.etq_biomass.Text = "etq_biomass"
        Me.etq_biomass.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.etq_biomass.Visible = False
        '
        'etq_gas
        '
        Me.etq_gas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_gas.Location = New System.Drawing.Point(5, 419)
        Me.etq_gas.Name = "etq_gas"
        Me.etq_gas.Size = New System.Drawing.Size(295, 18)
        Me.etq_gas.TabIndex = 93
        Me.etq_gas.Text = "etq_gas"
        Me.etq_gas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_liquid
        '
        Me.etq_liquid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_liquid.Location = New System.Drawing.Point(5, 398)
        Me.etq_liquid.Name = "etq_liquid"
        Me.etq_liquid.Size = New System.Drawing.Size(295, 18)
        Me.etq_liquid.TabIndex = 92
        Me.etq_liquid.Text = "etq_liquid"
        Me.etq_liquid.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_solid
        '
        Me.etq_solid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_solid.Location = New System.Drawing.Point(3, 378)
        Me.etq_solid.Name = "etq_solid"
        Me.etq_solid.Size = New System.Drawing.Size(295, 18)
        Me.etq_solid.TabIndex = 91
        Me.etq_solid.Text = "etq_solid"
        Me.etq_solid.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_electricity
        '
        Me.etq_electricity.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_electricity.Location = New System.Drawing.Point(3, 357)
        Me.etq_electricity.Name = "etq_electricity"
        Me.etq_electricity.Size = New System.Drawing.Size(295, 18)
        Me.etq_electricity.TabIndex = 90
        Me.etq_electricity.Text = "etq_electricity"
        Me.etq_electricity.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_efficiencyfactor
        '
        Me.etq_efficiencyfactor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_efficiencyfactor.Location = New System.Drawing.Point(3, 334)
        Me.etq_efficiencyfactor.Name = "etq_efficiencyfactor"
        Me.etq_efficiencyfactor.Size = New System.Drawing.Size(295, 18)
        Me.etq_efficiencyfactor.TabIndex = 89
        Me.etq_efficiencyfactor.Text = "etq_efficiencyfactor"
        Me.etq_efficiencyfactor.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_dependentparameter
        '
        Me.etq_dependentparameter.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_dependentparameter.Location = New System.Drawing.Point(5, 314)
        Me.etq_dependentparameter.Name = "etq_dependentparameter"
        Me.etq_dependentparameter.Size = New System.Drawing.Size(295, 18)
        Me.etq_dependentparameter.TabIndex = 88
        Me.etq_dependentparameter.Text = "etq_dependentparameter"
        Me.etq_dependentparameter.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_independentparameter
        '
        Me.etq_independentparameter.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_independentparameter.Location = New System.Drawing.Point(8, 2)
        Me.etq_independentparameter.Name = "etq_independentparameter"
        Me.etq_independentparameter.Size = New System.Drawing.Size(295, 18)
        Me.etq_independentparameter.TabIndex = 87
        Me.etq_independentparameter.Text = "etq_independentparameter"
        Me.etq_independentparameter.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmb_UsePhase
        '
        Me.cmb_UsePhase.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmb_UsePhase.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cmb_UsePhase.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_UsePhase.FormattingEnabled = True
        Me.cmb_UsePhase.Location = New System.Drawing.Point(306, 129)
        Me.cmb_UsePhase.Name = "cmb_UsePhase"
        Me.cmb_UsePhase.Size = New System.Drawing.Size(82, 21)
        Me.cmb_UsePhase.TabIndex = 86
        '
        'Text_bred
        '
        Me.Text_bred.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_bred.Location = New System.Drawing.Point(306, 281)
        Me.Text_bred.Name = "Text_bred"
        Me.Text_bred.Size = New System.Drawing.Size(83, 20)
        Me.Text_bred.TabIndex = 85
        Me.Text_bred.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_tau0
        '
        Me.Text_tau0.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_tau0.Location = New System.Drawing.Point(306, 259)
        Me.Text_tau0.Name = "Text_tau0"
        Me.Text_tau0.Size = New System.Drawing.Size(83, 20)
        Me.Text_tau0.TabIndex = 84
        Me.Text_tau0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_a0
        '
        Me.Text_a0.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_a0.Location = New System.Drawing.Point(306, 238)
        Me.Text_a0.Name = "Text_a0"
        Me.Text_a0.Size = New System.Drawing.Size(83, 20)
        Me.Text_a0.TabIndex = 83
        Me.Text_a0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_kcor
        '
        Me.Text_kcor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_kcor.Location = New System.Drawing.Point(306, 217)
        Me.Text_kcor.Name = "Text_kcor"
        Me.Text_kcor.Size = New System.Drawing.Size(83, 20)
        Me.Text_kcor.TabIndex = 82
        Me.Text_kcor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_kcor_int
        '
        Me.Text_kcor_int.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_kcor_int.Location = New System.Drawing.Point(306, 196)
        Me.Text_kcor_int.Name = "Text_kcor_int"
        Me.Text_kcor_int.Size = New System.Drawing.Size(83, 20)
        Me.Text_kcor_int.TabIndex = 81
        Me.Text_kcor_int.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_kcor_ve
        '
        Me.Text_kcor_ve.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_kcor_ve.Location = New System.Drawing.Point(306, 175)
        Me.Text_kcor_ve.Name = "Text_kcor_ve"
        Me.Text_kcor_ve.Size = New System.Drawing.Size(83, 20)
        Me.Text_kcor_ve.TabIndex = 80
        Me.Text_kcor_ve.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_kDcor
        '
        Me.Text_kDcor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_kDcor.Location = New System.Drawing.Point(306, 154)
        Me.Text_kDcor.Name = "Text_kDcor"
        Me.Text_kDcor.Size = New System.Drawing.Size(83, 20)
        Me.Text_kDcor.TabIndex = 79
        Me.Text_kDcor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_Frh
        '
        Me.Text_Frh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_Frh.Location = New System.Drawing.Point(306, 105)
        Me.Text_Frh.Name = "Text_Frh"
        Me.Text_Frh.Size = New System.Drawing.Size(83, 20)
        Me.Text_Frh.TabIndex = 78
        Me.Text_Frh.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_Frv
        '
        Me.Text_Frv.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_Frv.Location = New System.Drawing.Point(306, 85)
        Me.Text_Frv.Name = "Text_Frv"
        Me.Text_Frv.Size = New System.Drawing.Size(83, 20)
        Me.Text_Frv.TabIndex = 77
        Me.Text_Frv.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_btr_U
        '
        Me.Text_btr_U.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_btr_U.Location = New System.Drawing.Point(306, 64)
        Me.Text_btr_U.Name = "Text_btr_U"
        Me.Text_btr_U.Size = New System.Drawing.Size(83, 20)
        Me.Text_btr_U.TabIndex = 76
        Me.Text_btr_U.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'etq_mode
        '
        Me.etq_mode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_mode.Location = New System.Drawing.Point(1, 133)
        Me.etq_mode.Name = "etq_mode"
        Me.etq_mode.Size = New System.Drawing.Size(295, 18)
        Me.etq_mode.TabIndex = 75
        Me.etq_mode.Text = "etq_mode"
        Me.etq_mode.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_bred
        '
        Me.etq_bred.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_bred.Location = New System.Drawing.Point(3, 281)
        Me.etq_bred.Name = "etq_bred"
        Me.etq_bred.Size = New System.Drawing.Size(295, 18)
        Me.etq_bred.TabIndex = 74
        Me.etq_bred.Text = "etq_bred"
        Me.etq_bred.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_tau0
        '
        Me.etq_tau0.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_tau0.Location = New System.Drawing.Point(3, 260)
        Me.etq_tau0.Name = "etq_tau0"
        Me.etq_tau0.Size = New System.Drawing.Size(295, 18)
        Me.etq_tau0.TabIndex = 73
        Me.etq_tau0.Text = "etq_tau0"
        Me.etq_tau0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_a0
        '
        Me.etq_a0.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_a0.Location = New System.Drawing.Point(3, 237)
        Me.etq_a0.Name = "etq_a0"
        Me.etq_a0.Size = New System.Drawing.Size(295, 18)
        Me.etq_a0.TabIndex = 72
        Me.etq_a0.Text = "etq_a0"
        Me.etq_a0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_kcor
        '
        Me.etq_kcor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_kcor.Location = New System.Drawing.Point(5, 216)
        Me.etq_kcor.Name = "etq_kcor"
        Me.etq_kcor.Size = New System.Drawing.Size(295, 18)
        Me.etq_kcor.TabIndex = 71
        Me.etq_kcor.Text = "etq_kcor"
        Me.etq_kcor.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_kcor_int
        '
        Me.etq_kcor_int.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_kcor_int.Location = New System.Drawing.Point(5, 195)
        Me.etq_kcor_int.Name = "etq_kcor_int"
        Me.etq_kcor_int.Size = New System.Drawing.Size(295, 18)
        Me.etq_kcor_int.TabIndex = 70
        Me.etq_kcor_int.Text = "etq_kcor_int"
        Me.etq_kcor_int.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_kcor_ve
        '
        Me.etq_kcor_ve.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_kcor_ve.Location = New System.Drawing.Point(3, 175)
        Me.etq_kcor_ve.Name = "etq_kcor_ve"
        Me.etq_kcor_ve.Size = New System.Drawing.Size(295, 18)
        Me.etq_kcor_ve.TabIndex = 69
        Me.etq_kcor_ve.Text = "etq_kcor_ve"
        Me.etq_kcor_ve.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_kDcor
        '
        Me.etq_kDcor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_kDcor.Location = New System.Drawing.Point(3, 154)
        Me.etq_kDcor.Name = "etq_kDcor"
        Me.etq_kDcor.Size = New System.Drawing.Size(295, 18)
        Me.etq_kDcor.TabIndex = 68
        Me.etq_kDcor.Text = "etq_kDcor"
        Me.etq_kDcor.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_Frh
        '
        Me.etq_Frh.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_Frh.Location = New System.Drawing.Point(3, 104)
        Me.etq_Frh.Name = "etq_Frh"
        Me.etq_Frh.Size = New System.Drawing.Size(295, 18)
        Me.etq_Frh.TabIndex = 67
        Me.etq_Frh.Text = "etq_Frh"
        Me.etq_Frh.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_Frv
        '
        Me.etq_Frv.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_Frv.Location = New System.Drawing.Point(5, 84)
        Me.etq_Frv.Name = "etq_Frv"
        Me.etq_Frv.Size = New System.Drawing.Size(295, 18)
        Me.etq_Frv.TabIndex = 66
        Me.etq_Frv.Text = "etq_Frv"
        Me.etq_Frv.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_btr_U
        '
        Me.etq_btr_U.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_btr_U.Location = New System.Drawing.Point(5, 63)
        Me.etq_btr_U.Name = "etq_btr_U"
        Me.etq_btr_U.Size = New System.Drawing.Size(295, 18)
        Me.etq_btr_U.TabIndex = 65
        Me.etq_btr_U.Text = "etq_btr_U"
        Me.etq_btr_U.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(395, 264)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(13, 13)
        Me.Label22.TabIndex = 63
        Me.Label22.Text = "h"
        '
        'etq_fwSuspendedFloor
        '
        Me.etq_fwSuspendedFloor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_fwSuspendedFloor.Location = New System.Drawing.Point(5, 43)
        Me.etq_fwSuspendedFloor.Name = "etq_fwSuspendedFloor"
        Me.etq_fwSuspendedFloor.Size = New System.Drawing.Size(295, 18)
        Me.etq_fwSuspendedFloor.TabIndex = 62
        Me.etq_fwSuspendedFloor.Text = "etq_fwSuspendedFloor"
        Me.etq_fwSuspendedFloor.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Text_fwSuspendedFloor
        '
        Me.Text_fwSuspendedFloor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_fwSuspendedFloor.Location = New System.Drawing.Point(306, 43)
        Me.Text_fwSuspendedFloor.Name = "Text_fwSuspendedFloor"
        Me.Text_fwSuspendedFloor.Size = New System.Drawing.Size(83, 20)
        Me.Text_fwSuspendedFloor.TabIndex = 61
        Me.Text_fwSuspendedFloor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'etq_Fw
        '
        Me.etq_Fw.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_Fw.Location = New System.Drawing.Point(5, 22)
        Me.etq_Fw.Name = "etq_Fw"
        Me.etq_Fw.Size = New System.Drawing.Size(295, 18)
        Me.etq_Fw.TabIndex = 59
        Me.etq_Fw.Text = "etq_Fw"
        Me.etq_Fw.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Text_Fw
        '
        Me.Text_Fw.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_Fw.Location = New System.Drawing.Point(306, 22)
        Me.Text_Fw.Name = "Text_Fw"
        Me.Text_Fw.Size = New System.Drawing.Size(83, 20)
        Me.Text_Fw.TabIndex = 58
        Me.Text_Fw.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'etq_UsePhase
        '
        Me.etq_UsePhase.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_UsePhase.BackColor = System.Drawing.Color.YellowGreen
        Me.etq_UsePhase.Location = New System.Drawing.Point(254, 533)
        Me.etq_UsePhase.Name = "etq_UsePhase"
        Me.etq_UsePhase.Size = New System.Drawing.Size(109, 23)
        Me.etq_UsePhase.TabIndex = 53
        Me.etq_UsePhase.Text = "etq_UsePhase"
        Me.etq_UsePhase.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pan_BrRecyclingValorisation
        '
        Me.Pan_BrRecyclingValorisation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pan_BrRecyclingValorisation.BackColor = System.Drawing.Color.Silver
        Me.Pan_BrRecyclingValorisation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_BrRecyclingValorisation.Controls.Add(Me.Label12)
        Me.Pan_BrRecyclingValorisation.Controls.Add(Me.etq_BrReuseOSections)
        Me.Pan_BrRecyclingValorisation.Controls.Add(Me.Text_BrReuseOSections)
        Me.Pan_BrRecyclingValorisation.Controls.Add(Me.Label13)
        Me.Pan_BrRecyclingValorisation.Controls.Add(Me.Label14)
        Me.Pan_BrRecyclingValorisation.Controls.Add(Me.Label15)
        Me.Pan_BrRecyclingValorisation.Controls.Add(Me.Label16)
        Me.Pan_BrRecyclingValorisation.Controls.Add(Me.Label17)
        Me.Pan_BrRecyclingValorisation.Controls.Add(Me.Label18)
        Me.Pan_BrRecyclingValorisation.Controls.Add(Me.Label19)
        Me.Pan_BrRecyclingValorisation.Controls.Add(Me.Label20)
        Me.Pan_BrRecyclingValorisation.Controls.Add(Me.etq_BrValStruc)
        Me.Pan_BrRecyclingValorisation.Controls.Add(Me.Text_BrValStruc)
        Me.Pan_BrRecyclingValorisation.Controls.Add(Me.etq_BrRecyReinf)
        Me.Pan_BrRecyclingValorisation.Controls.Add(Me.Text_BrRecyReinf)
        Me.Pan_BrRecyclingValorisation.Controls.Add(Me.etq_BrRecyORebars)
        Me.Pan_BrRecyclingValorisation.Controls.Add(Me.Text_BrRecyORebars)
        Me.Pan_BrRecyclingValorisation.Controls.Add(Me.etq_BrRecyOSections)
        Me.Pan_BrRecyclingValorisation.Controls.Add(Me.Text_BrRecyOSections)
        Me.Pan_BrRecyclingValorisation.Controls.Add(Me.etq_BrRecyPlate)
        Me.Pan_BrRecyclingValorisation.Controls.Add(Me.Text_BrRecyPlate)
        Me.Pan_BrRecyclingValorisation.Controls.Add(Me.etq_BrRecyStuds)
        Me.Pan_BrRecyclingValorisation.Controls.Add(Me.Text_BrRecyStuds)
        Me.Pan_BrRecyclingValorisation.Controls.Add(Me.etq_BrReuseProf)
        Me.Pan_BrRecyclingValorisation.Controls.Add(Me.Text_BrReuseProf)
        Me.Pan_BrRecyclingValorisation.Controls.Add(Me.etq_BrRecyProf)
        Me.InitializeComponentPart2()

        Me.InitializeComponentPart3()

        Me.InitializeComponentPart4()

        Me.InitializeComponentPart5()

        Me.InitializeComponentPart6()

    End Sub

End Class
