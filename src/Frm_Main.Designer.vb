Partial Class Frm_Main
    Inherits System.Windows.Forms.Form

    'NOTE: THE FOLLOWING PROCEDURE IS REQUIRED BY THE WINDOWS FORM DESIGNER
    'IT CAN BE MODIFIED USING THE WINDOWS FORM DESIGNER.  
    'DO NOT MODIFY IT USING THE CODE EDITOR.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolStripMain = New System.Windows.Forms.ToolStrip
        Me.Btn_Nouveau = New System.Windows.Forms.ToolStripButton
        Me.BtnPriroNor = New System.Windows.Forms.ToolStripButton
        Me.Btn_Ouvrir = New System.Windows.Forms.ToolStripButton
        Me.Btn_Save = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.Btn_NoteCalcul = New System.Windows.Forms.ToolStripButton
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.MnuFile = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuFileNew = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuFileOpen = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuFileSave = New System.Windows.Forms.ToolStripMenuItem
        Me.MunFileSaveAs = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuFileSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuMemoire01 = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuMemoire02 = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuMemoire03 = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuMemoire04 = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuMemoire05 = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuMemoire06 = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuMemoire07 = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuMemoire08 = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuMemoire09 = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuMemoire10 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuFileSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuFileExit = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuEditDataBase = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAffichage = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAffichageToolBar = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAffichageZoneInfo = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuOptions = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuOptionsConfiguration = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuOptionsParametres = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuHelpHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuHelpAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSecond = New System.Windows.Forms.ToolStrip
        Me.btn_Projet = New System.Windows.Forms.ToolStripButton
        Me.btn_Building = New System.Windows.Forms.ToolStripButton
        Me.Btn_UsePhaseEnv = New System.Windows.Forms.ToolStripButton
        Me.Btn_UsePhaseFloor = New System.Windows.Forms.ToolStripButton
        Me.Btn_UsePhaseRoof = New System.Windows.Forms.ToolStripButton
        Me.Btn_UsePhaseOcc = New System.Windows.Forms.ToolStripButton
        Me.Btn_UsePhaseSys = New System.Windows.Forms.ToolStripButton
        Me.Btn_Structure = New System.Windows.Forms.ToolStripButton
        Me.Btn_Planchers = New System.Windows.Forms.ToolStripButton
        Me.Btn_Transport = New System.Windows.Forms.ToolStripButton
        Me.Btn_Post = New System.Windows.Forms.ToolStripButton
        Me.OpenFileDialogMain = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialogMain = New System.Windows.Forms.SaveFileDialog
        Me.Pan_Projet = New System.Windows.Forms.Panel
        Me.Label3 = New System.Windows.Forms.Label
        Me.Pan_ProjetVariables2 = New System.Windows.Forms.Panel
        Me.txt_ProjetCommentaireB = New System.Windows.Forms.TextBox
        Me.txt_ProjetLabelB = New System.Windows.Forms.TextBox
        Me.txt_ProjetUserB = New System.Windows.Forms.TextBox
        Me.txt_ProjetSocieteB = New System.Windows.Forms.TextBox
        Me.txt_ProjetProjetB = New System.Windows.Forms.TextBox
        Me.etq_Identification = New System.Windows.Forms.Label
        Me.img_Expert = New System.Windows.Forms.PictureBox
        Me.etq_ProjetSolutionB = New System.Windows.Forms.Label
        Me.etq_ProjetSolutionA = New System.Windows.Forms.Label
        Me.tlb_NbSolutions = New System.Windows.Forms.ToolStrip
        Me.Btn_UneSolution = New System.Windows.Forms.ToolStripButton
        Me.Btn_DeuxSolutions = New System.Windows.Forms.ToolStripButton
        Me.Pan_ProjetVariables1 = New System.Windows.Forms.Panel
        Me.txt_ProjetCommentaireA = New System.Windows.Forms.TextBox
        Me.txt_ProjetLabelA = New System.Windows.Forms.TextBox
        Me.txt_ProjetUserA = New System.Windows.Forms.TextBox
        Me.txt_ProjetSocieteA = New System.Windows.Forms.TextBox
        Me.txt_ProjetProjetA = New System.Windows.Forms.TextBox
        Me.Pan_ProjetLabels = New System.Windows.Forms.Panel
        Me.etq_ProjetCommentaire = New System.Windows.Forms.Label
        Me.etq_ProjetLabel = New System.Windows.Forms.Label
        Me.etq_ProjetUser = New System.Windows.Forms.Label
        Me.etq_ProjetSociete = New System.Windows.Forms.Label
        Me.etq_ProjetProjet = New System.Windows.Forms.Label
        Me.Pan_Building = New System.Windows.Forms.Panel
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Pan_LocationVariables1 = New System.Windows.Forms.Panel
        Me.Btn_Location = New System.Windows.Forms.Button
        Me.cmb_Country = New System.Windows.Forms.ComboBox
        Me.cmb_Location = New System.Windows.Forms.ComboBox
        Me.Pan_LocationLabel1 = New System.Windows.Forms.Panel
        Me.etq_Country = New System.Windows.Forms.Label
        Me.etq_Location = New System.Windows.Forms.Label
        Me.etq_LocationMenu = New System.Windows.Forms.Label
        Me.etq_POM1 = New System.Windows.Forms.Label
        Me.etq_BuildingSolutionB = New System.Windows.Forms.Label
        Me.etq_BuildingSolutionA = New System.Windows.Forms.Label
        Me.Pan_BuildingVariables2 = New System.Windows.Forms.Panel
        Me.txt_hfloorceilingB = New System.Windows.Forms.TextBox
        Me.txt_wb0B = New System.Windows.Forms.TextBox
        Me.txt_hfloorB = New System.Windows.Forms.TextBox
        Me.txt_lb0B = New System.Windows.Forms.TextBox
        Me.txt_BuildingFloorSurfaceB = New System.Windows.Forms.TextBox
        Me.Cmb_BuildingFloorSurfaceB = New System.Windows.Forms.ComboBox
        Me.txt_BuildingAreaDefB = New System.Windows.Forms.TextBox
        Me.txt_BuildingNbFloorB = New System.Windows.Forms.TextBox
        Me.txt_BuildingWidthB = New System.Windows.Forms.TextBox
        Me.txt_BuildingLongueurB = New System.Windows.Forms.TextBox
        Me.Pan_UnitsBuilding = New System.Windows.Forms.Panel
        Me.Label14 = New System.Windows.Forms.Label
        Me.etq_UnitsArea = New System.Windows.Forms.Label
        Me.etq_UnitsDefaultArea = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.etq_UnitsBuildingWidth = New System.Windows.Forms.Label
        Me.etq_UnitsBuildingLongueur = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.etq_BuildingGeneral = New System.Windows.Forms.Label
        Me.Pan_BuildingVariables1 = New System.Windows.Forms.Panel
        Me.txt_hfloorceilingA = New System.Windows.Forms.TextBox
        Me.cmb_BuildingType = New System.Windows.Forms.ComboBox
        Me.cmb_UsePhaseOn = New System.Windows.Forms.ComboBox
        Me.txt_hfloorA = New System.Windows.Forms.TextBox
        Me.txt_wb0A = New System.Windows.Forms.TextBox
        Me.txt_lb0A = New System.Windows.Forms.TextBox
        Me.txt_Aotherconditionedarea = New System.Windows.Forms.TextBox
        Me.txt_BuildingFloorSurfaceA = New System.Windows.Forms.TextBox
        Me.Cmb_BuildingFloorSurfaceA = New System.Windows.Forms.ComboBox
        Me.txt_Akitch = New System.Windows.Forms.TextBox
        Me.txt_BuildingAreaDefA = New System.Windows.Forms.TextBox
        Me.txt_Aconditionedareas = New System.Windows.Forms.TextBox
        Me.txt_BuildingNbFloorA = New System.Windows.Forms.TextBox
        Me.txt_BuildingWidthA = New System.Windows.Forms.TextBox
        Me.txt_BuildingLongueurA = New System.Windows.Forms.TextBox
        Me.Pan_BuildingLabels = New System.Windows.Forms.Panel
        Me.etq_hfloorceiling = New System.Windows.Forms.Label
        Me.etq_BuildingType = New System.Windows.Forms.Label
        Me.etq_UsePhaseOn = New System.Windows.Forms.Label
        Me.etq_wb0 = New System.Windows.Forms.Label
        Me.etq_hfloor = New System.Windows.Forms.Label
        Me.etq_Aotherconditionedarea = New System.Windows.Forms.Label
        Me.etq_lb0 = New System.Windows.Forms.Label
        Me.etq_Akitch = New System.Windows.Forms.Label
        Me.etq_SurfacePlanchers = New System.Windows.Forms.Label
        Me.etq_SurfacePlancherDefs = New System.Windows.Forms.Label
        Me.etq_Aconditionedareas = New System.Windows.Forms.Label
        Me.etq_NbFloor = New System.Windows.Forms.Label
        Me.etq_Width = New System.Windows.Forms.Label
        Me.etq_Longueur = New System.Windows.Forms.Label
        Me.Pan_StructureBridge = New System.Windows.Forms.Panel
        Me.Pan_StructureBridgeTotal = New System.Windows.Forms.Panel
        Me.txt_StructureBridgeTotalB = New System.Windows.Forms.TextBox
        Me.txt_StructureBridgeTotalA = New System.Windows.Forms.TextBox
        Me.etq_UnitsStructureBridgeTotal = New System.Windows.Forms.Label
        Me.etq_StructureBridgeTotal = New System.Windows.Forms.Label
        Me.Pan_UnitsStructureBridgeConcrete = New System.Windows.Forms.Panel
        Me.etq_UnitsStructureBridgeConcreteMasse = New System.Windows.Forms.Label
        Me.etq_UnitsStructureBridgeConcreteArmatures = New System.Windows.Forms.Label
        Me.Pan_StructureBridgeConcreteVariables2 = New System.Windows.Forms.Panel
        Me.Cmb_StructureBridgeTypeB = New System.Windows.Forms.ComboBox
        Me.txt_StructureBridgeMassB = New System.Windows.Forms.TextBox
        Me.txt_StructureBridgeArmaturesB = New System.Windows.Forms.TextBox
        Me.Cmb_StructureBridgeGradeB = New System.Windows.Forms.ComboBox
        Me.Pan_StructureBridgeConcreteVariables1 = New System.Windows.Forms.Panel
        Me.Cmb_StructureBridgeGradeA = New System.Windows.Forms.ComboBox
        Me.txt_StructureBridgeMassA = New System.Windows.Forms.TextBox
        Me.txt_StructureBridgeArmaturesA = New System.Windows.Forms.TextBox
        Me.Cmb_StructureBridgeTypeA = New System.Windows.Forms.ComboBox
        Me.Pan_StructureBridgeConcreteLabels = New System.Windows.Forms.Panel
        Me.etq_StructureBridgeConcMass = New System.Windows.Forms.Label
        Me.etq_StructureBridgeConcArmatures = New System.Windows.Forms.Label
        Me.etq_StructureBridgeConcGrade = New System.Windows.Forms.Label
        Me.etq_StructureBridgeConcType = New System.Windows.Forms.Label
        Me.Pan_UnitsStructureBridgeSteel = New System.Windows.Forms.Panel
        Me.etq_UnitsStructureBridgeSteelORebar = New System.Windows.Forms.Label
        Me.etq_UnitsStructureBridgeSteelOSections = New System.Windows.Forms.Label
        Me.etq_UnitsStructureBridgeSteelEndPlates = New System.Windows.Forms.Label
        Me.etq_UnitsStructureBridgeStuds = New System.Windows.Forms.Label
        Me.etq_UnitsStructureBridgeSteelProfile = New System.Windows.Forms.Label
        Me.Pan_StructureBridgeSteelVariables2 = New System.Windows.Forms.Panel
        Me.txt_StructureBridgeSteelORebarB = New System.Windows.Forms.TextBox
        Me.txt_StructureBridgeSteelOSectionsB = New System.Windows.Forms.TextBox
        Me.txt_StructureBridgeSteelEndPlatesB = New System.Windows.Forms.TextBox
        Me.txt_StructureBridgeSteelStudsB = New System.Windows.Forms.TextBox
        Me.txt_StructureBridgeSteelProfileB = New System.Windows.Forms.TextBox
        Me.Pan_StructureBridgeSteelVariables1 = New System.Windows.Forms.Panel
        Me.txt_StructureBridgeSteelORebarA = New System.Windows.Forms.TextBox
        Me.txt_StructureBridgeSteelOSectionsA = New System.Windows.Forms.TextBox
        Me.txt_StructureBridgeSteelEndPlatesA = New System.Windows.Forms.TextBox
        Me.txt_StructureBridgeSteelStudsA = New System.Windows.Forms.TextBox
        Me.txt_StructureBridgeSteelProfileA = New System.Windows.Forms.TextBox
        Me.Pan_StructureBridgeSteelLabels = New System.Windows.Forms.Panel
        Me.etq_StructureBridgeSteelORebar = New System.Windows.Forms.Label
        Me.etq_StructureBridgeSteelOSections = New System.Windows.Forms.Label
        Me.etq_StructureBridgeSteelEndPlates = New System.Windows.Forms.Label
        Me.etq_StructureBridgeSteelStuds = New System.Windows.Forms.Label
        Me.etq_StructureBridgeSteelProfile = New System.Windows.Forms.Label
        Me.etq_StructureBridgeConcrete = New System.Windows.Forms.Label
        Me.etq_StructureBridgeSolutionB = New System.Windows.Forms.Label
        Me.etq_StructureBridgeSolutionA = New System.Windows.Forms.Label
        Me.etq_StructureBridgeSteel = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Pan_Floors = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.Pan_FloorTotalMass = New System.Windows.Forms.Panel
        Me.txt_FloorTotalMassB = New System.Windows.Forms.TextBox
        Me.txt_FloorTotalMassA = New System.Windows.Forms.TextBox
        Me.etq_UnitsFloorTotalMass = New System.Windows.Forms.Label
        Me.etq_FloorTotalMass = New System.Windows.Forms.Label
        Me.Pan_UnitsFloorConcrete = New System.Windows.Forms.Panel
        Me.etq_UnitsFloorArmatures = New System.Windows.Forms.Label
        Me.etq_UnitsFloorTotalConcretePoids = New System.Windows.Forms.Label
        Me.etq_UnitsFloorDepth = New System.Windows.Forms.Label
        Me.Pan_FloorConcreteVariables2 = New System.Windows.Forms.Panel
        Me.Cmb_FGradeB = New System.Windows.Forms.ComboBox
        Me.Cmb_FTypeB = New System.Windows.Forms.ComboBox
        Me.txt_FloorArmaturesB = New System.Windows.Forms.TextBox
        Me.txt_FloorTotalConcretePoidsB = New System.Windows.Forms.TextBox
        Me.txt_FloorDepthB = New System.Windows.Forms.TextBox
        Me.Pan_FloorConcreteVariables1 = New System.Windows.Forms.Panel
        Me.Cmb_FTypeA = New System.Windows.Forms.ComboBox
        Me.Cmb_FGradeA = New System.Windows.Forms.ComboBox
        Me.txt_FloorArmaturesA = New System.Windows.Forms.TextBox
        Me.txt_FloorTotalConcretePoidsA = New System.Windows.Forms.TextBox
        Me.txt_FloorDepthA = New System.Windows.Forms.TextBox
        Me.Pan_FloorConcreteLabels = New System.Windows.Forms.Panel
        Me.etq_FloorArmatures = New System.Windows.Forms.Label
        Me.etq_FloorTotalConcretePoids = New System.Windows.Forms.Label
        Me.etq_FloorDepth = New System.Windows.Forms.Label
        Me.etq_FloorConcreteGrade = New System.Windows.Forms.Label
        Me.etq_FloorConcreteType = New System.Windows.Forms.Label
        Me.Pan_UnitsFloorSteel = New System.Windows.Forms.Panel
        Me.etq_UnitsFloorSteelMinDepth = New System.Windows.Forms.Label
        Me.etq_UnitsFloorSteelMassT = New System.Windows.Forms.Label
        Me.etq_UnitsFloorSteelMassU = New System.Windows.Forms.Label
        Me.etq_UnitsFloorDeckEp = New System.Windows.Forms.Label
        Me.Pan_FloorSteelVariables2 = New System.Windows.Forms.Panel
        Me.txt_FloorSteelMinDepthB = New System.Windows.Forms.TextBox
        Me.txt_FloorSteelMassTB = New System.Windows.Forms.TextBox
        Me.txt_FloorSteelMassUB = New System.Windows.Forms.TextBox
        Me.Cmb_FloorSteelEpB = New System.Windows.Forms.ComboBox
        Me.Cmb_SteelDeckB = New System.Windows.Forms.ComboBox
        Me.cmb_FloorTypeB = New System.Windows.Forms.ComboBox
        Me.Pan_FloorSteelVariables1 = New System.Windows.Forms.Panel
        Me.txt_FloorSteelMinDepthA = New System.Windows.Forms.TextBox
        Me.txt_FloorSteelMassTA = New System.Windows.Forms.TextBox
        Me.txt_FloorSteelMassUA = New System.Windows.Forms.TextBox
        Me.Cmb_FloorSteelEpA = New System.Windows.Forms.ComboBox
        Me.Cmb_SteelDeckA = New System.Windows.Forms.ComboBox
        Me.cmb_FloorTypeA = New System.Windows.Forms.ComboBox
        Me.Pan_FloorSteelLabels = New System.Windows.Forms.Panel
        Me.etq_FloorSteelMinDepth = New System.Windows.Forms.Label
        Me.etq_FloorSteelMassT = New System.Windows.Forms.Label
        Me.etq_FloorSteelMassU = New System.Windows.Forms.Label
        Me.etq_FloorSteelEpaisseur = New System.Windows.Forms.Label
        Me.etq_SteelDeck = New System.Windows.Forms.Label
        Me.etq_FloorType = New System.Windows.Forms.Label
        Me.etq_FloorConcrete = New System.Windows.Forms.Label
        Me.etq_PlanchersSolutionB = New System.Windows.Forms.Label
        Me.etq_PlanchersSolutionA = New System.Windows.Forms.Label
        Me.etq_FloorSteel = New System.Windows.Forms.Label
        Me.Pan_Structure = New System.Windows.Forms.Panel
        Me.Pan_UnitsStructureWood = New System.Windows.Forms.Panel
        Me.etq_UnitsStructureWoodColumns = New System.Windows.Forms.Label
        Me.etq_UnitsStructureWoodBeams = New System.Windows.Forms.Label
        Me.Pan_StructureWoodVariables2 = New System.Windows.Forms.Panel
        Me.txt_StructureWoodBeamsB = New System.Windows.Forms.TextBox
        Me.txt_StructureWoodColumnsB = New System.Windows.Forms.TextBox
        Me.Pan_StructureWoodVariables1 = New System.Windows.Forms.Panel
        Me.txt_StructureWoodBeamsA = New System.Windows.Forms.TextBox
        Me.txt_StructureWoodColumnsA = New System.Windows.Forms.TextBox
        Me.Pan_StructureWoodLabels = New System.Windows.Forms.Panel
        Me.etq_StructureWoodColumns = New System.Windows.Forms.Label
        Me.etq_StructureWoodBeams = New System.Windows.Forms.Label
        Me.etq_StructureWood = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Pan_StructureTotal = New System.Windows.Forms.Panel
        Me.txt_StructureTotalB = New System.Windows.Forms.TextBox
        Me.txt_StructureTotalA = New System.Windows.Forms.TextBox
        Me.etq_UnitsStructureTotal = New System.Windows.Forms.Label
        Me.etq_StructureTotal = New System.Windows.Forms.Label
        Me.Pan_UnitsStructureConcrete = New System.Windows.Forms.Panel
        Me.etq_UnitsStructureConcreteArmatures = New System.Windows.Forms.Label
        Me.etq_UnitsStructureConcreteColumns = New System.Windows.Forms.Label
        Me.etq_UnitsStructureConcreteBeams = New System.Windows.Forms.Label
        Me.Pan_StructureConcreteVariables2 = New System.Windows.Forms.Panel
        Me.Cmb_StructureGradeB = New System.Windows.Forms.ComboBox
        Me.Cmb_StructureTypeB = New System.Windows.Forms.ComboBox
        Me.txt_StructureConcreteArmaturesB = New System.Windows.Forms.TextBox
        Me.txt_StructureConcreteColumnsB = New System.Windows.Forms.TextBox
        Me.txt_StructureConcreteBeamsB = New System.Windows.Forms.TextBox
        Me.Pan_StructureConcreteVariables1 = New System.Windows.Forms.Panel
        Me.Cmb_StructureGradeA = New System.Windows.Forms.ComboBox
        Me.Cmb_StructureTypeA = New System.Windows.Forms.ComboBox
        Me.txt_StructureConcreteArmaturesA = New System.Windows.Forms.TextBox
        Me.txt_StructureConcreteColumnsA = New System.Windows.Forms.TextBox
        Me.txt_StructureConcreteBeamsA = New System.Windows.Forms.TextBox
        Me.Pan_StructureConcreteLabels = New System.Windows.Forms.Panel
        Me.etq_StructureConcreteArmatures = New System.Windows.Forms.Label
        Me.etq_StructureConcreteColumns = New System.Windows.Forms.Label
        Me.etq_StructureConcreteBeams = New System.Windows.Forms.Label
        Me.etq_StructureConcreteGrade = New System.Windows.Forms.Label
        Me.etq_StructureConcreteType = New System.Windows.Forms.Label
        Me.Pan_UnitsStructureSteel = New System.Windows.Forms.Panel
        Me.etq_UnitStructureSteelBolts = New System.Windows.Forms.Label
        Me.etq_UnitStructureSteelParts = New System.Windows.Forms.Label
        Me.etq_UnitStructureSteelStuds = New System.Windows.Forms.Label
        Me.etq_UnitStructureSteelColumns = New System.Windows.Forms.Label
        Me.etq_UnitStructureSteelBeams = New System.Windows.Forms.Label
        Me.Pan_StructureSteelVariables2 = New System.Windows.Forms.Panel
        Me.txt_StructureSteelBoltsB = New System.Windows.Forms.TextBox
        Me.txt_StructureSteelPartsB = New System.Windows.Forms.TextBox
        Me.txt_StructureSteelStudsB = New System.Windows.Forms.TextBox
        Me.txt_StructureSteelColumnsB = New System.Windows.Forms.TextBox
        Me.txt_StructureSteelBeamsB = New System.Windows.Forms.TextBox
        Me.Pan_StructureSteelVariables1 = New System.Windows.Forms.Panel
        Me.txt_StructureSteelBoltsA = New System.Windows.Forms.TextBox
        Me.txt_StructureSteelPartsA = New System.Windows.Forms.TextBox
        Me.txt_StructureSteelStudsA = New System.Windows.Forms.TextBox
        Me.txt_StructureSteelColumnsA = New System.Windows.Forms.TextBox
        Me.txt_StructureSteelBeamsA = New System.Windows.Forms.TextBox
        Me.Pan_StructureSteelLabels = New System.Windows.Forms.Panel
        Me.etq_StructureSteelBolts = New System.Windows.Forms.Label
        Me.etq_StructureSteelParts = New System.Windows.Forms.Label
        Me.etq_StructureSteelStuds = New System.Windows.Forms.Label
        Me.etq_StructureSteelColumns = New System.Windows.Forms.Label
        Me.etq_StructureSteelBeams = New System.Windows.Forms.Label
        Me.etq_StructureConcrete = New System.Windows.Forms.Label
        Me.etq_StructureSolutionB = New System.Windows.Forms.Label
        Me.etq_StructureSolutionA = New System.Windows.Forms.Label
        Me.etq_StructureSteel = New System.Windows.Forms.Label
        Me.Pan_Info = New System.Windows.Forms.Panel
        Me.Check_Expert = New System.Windows.Forms.CheckBox
        Me.Img_Warning = New System.Windows.Forms.PictureBox
        Me.Img_Bug = New System.Windows.Forms.PictureBox
        Me.img_Erreur = New System.Windows.Forms.PictureBox
        Me.etq_MainInfo = New System.Windows.Forms.Label
        Me.img_Info = New System.Windows.Forms.PictureBox
        Me.txt_Info = New System.Windows.Forms.TextBox
        Me.lst_Info = New System.Windows.Forms.ImageList(Me.components)
        Me.Pan_Transport = New System.Windows.Forms.Panel
        Me.Pan_UnitsTransportWood = New System.Windows.Forms.Panel
        Me.etq_UnitsTransportWoodDistanceTruck = New System.Windows.Forms.Label
        Me.etq_UnitsTransportWoodTruck = New System.Windows.Forms.Label
        Me.etq_UnitsTransportWoodDistanceTrain = New System.Windows.Forms.Label
        Me.etq_UnitsTransportWoodTrain = New System.Windows.Forms.Label
        Me.etq_UnitsTransportWoodTotal = New System.Windows.Forms.Label
        Me.Pan_TransportWoodVariables2 = New System.Windows.Forms.Panel
        Me.txt_TransportWoodDistanceTruckB = New System.Windows.Forms.TextBox
        Me.txt_TransportWoodTruckB = New System.Windows.Forms.TextBox
        Me.txt_TransportWoodDistanceTrainB = New System.Windows.Forms.TextBox
        Me.txt_TransportWoodTrainB = New System.Windows.Forms.TextBox
        Me.txt_TransportTotalWoodB = New System.Windows.Forms.TextBox
        Me.Pan_TransportWoodVariables1 = New System.Windows.Forms.Panel
        Me.txt_TransportWoodDistanceTruckA = New System.Windows.Forms.TextBox
        Me.txt_TransportWoodTruckA = New System.Windows.Forms.TextBox
        Me.txt_TransportWoodDistanceTrainA = New System.Windows.Forms.TextBox
        Me.txt_TransportWoodTrainA = New System.Windows.Forms.TextBox
        Me.txt_TransportTotalWoodA = New System.Windows.Forms.TextBox
        Me.Pan_TransportWoodLabels = New System.Windows.Forms.Panel
        Me.etq_TransportWoodDistanceTruck = New System.Windows.Forms.Label
        Me.etq_TransportWoodTruck = New System.Windows.Forms.Label
        Me.etq_TransportWoodDistanceTrain = New System.Windows.Forms.Label
        Me.etq_TransportWoodTrain = New System.Windows.Forms.Label
        Me.etq_TransportTotalWood = New System.Windows.Forms.Label
        Me.etq_TransportWood = New System.Windows.Forms.Label
        Me.Pan_UnitsTransportConcrete = New System.Windows.Forms.Panel
        Me.etq_UnitsTransportConcreteDRegular = New System.Windows.Forms.Label
        Me.etq_UnitsTransportConcreteMRegular = New System.Windows.Forms.Label
        Me.etq_UnitsTransportConcreteDMixer = New System.Windows.Forms.Label
        Me.etq_UnitsTransportConcreteMMixer = New System.Windows.Forms.Label
        Me.etq_UnitsTransportConcreteTotal = New System.Windows.Forms.Label
        Me.Pan_TransportConcreteVariables2 = New System.Windows.Forms.Panel
        Me.txt_TransportConcreteDRegularB = New System.Windows.Forms.TextBox
        Me.txt_TransportConcreteMRegularB = New System.Windows.Forms.TextBox
        Me.txt_TransportConcreteDMixerB = New System.Windows.Forms.TextBox
        Me.txt_TransportConcreteMMixerB = New System.Windows.Forms.TextBox
        Me.txt_TransportConcreteTotalB = New System.Windows.Forms.TextBox
        Me.Pan_TransportConcreteVariables1 = New System.Windows.Forms.Panel
        Me.txt_TransportConcreteDRegularA = New System.Windows.Forms.TextBox
        Me.txt_TransportConcreteMRegularA = New System.Windows.Forms.TextBox
        Me.txt_TransportConcreteDMixerA = New System.Windows.Forms.TextBox
        Me.txt_TransportConcreteMMixerA = New System.Windows.Forms.TextBox
        Me.txt_TransportConcreteTotalA = New System.Windows.Forms.TextBox
        Me.Pan_TransportConcreteLabels = New System.Windows.Forms.Panel
        Me.etq_TransportConcreteDRegular = New System.Windows.Forms.Label
        Me.etq_TransportConcreteMRegular = New System.Windows.Forms.Label
        Me.etq_TransportConcreteDMixer = New System.Windows.Forms.Label
        Me.etq_TransportConcreteMMixer = New System.Windows.Forms.Label
        Me.etq_TransportTotalConcrete = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Pan_TransportSteelVariables2 = New System.Windows.Forms.Panel
        Me.txt_TransportSteelAverageDistB = New System.Windows.Forms.TextBox
        Me.txt_TransportSteelDistanceTruckB = New System.Windows.Forms.TextBox
        Me.txt_TransportSteelTruckB = New System.Windows.Forms.TextBox
        Me.txt_TransportSteelDistanceTrainB = New System.Windows.Forms.TextBox
        Me.txt_TransportSteelElectricTrainB = New System.Windows.Forms.TextBox
        Me.cmb_TransportSteelMethodB = New System.Windows.Forms.ComboBox
        Me.txt_TransportTotalSteelB = New System.Windows.Forms.TextBox
        Me.Pan_UnitsTransportSteel = New System.Windows.Forms.Panel
        Me.etq_UnitsTransportSteelAverageDistance = New System.Windows.Forms.Label
        Me.etq_UnitsTransportSteelDistanceTruck = New System.Windows.Forms.Label
        Me.etq_UnitsTransportSteelTruck = New System.Windows.Forms.Label
        Me.etq_UnitsTransportSteelDistanceTrain = New System.Windows.Forms.Label
        Me.etq_UnitsTranportSteelTrain = New System.Windows.Forms.Label
        Me.etq_UnitsTransportSteelTotal = New System.Windows.Forms.Label
        Me.Pan_TransportSteelVariables1 = New System.Windows.Forms.Panel
        Me.txt_TransportSteelAverageDistA = New System.Windows.Forms.TextBox
        Me.txt_TransportSteelDistanceTruckA = New System.Windows.Forms.TextBox
        Me.txt_TransportSteelTruckA = New System.Windows.Forms.TextBox
        Me.txt_TransportSteelDistanceTrainA = New System.Windows.Forms.TextBox
        Me.txt_TransportSteelElectricTrainA = New System.Windows.Forms.TextBox
        Me.cmb_TransportSteelMethodA = New System.Windows.Forms.ComboBox
        Me.txt_TransportTotalSteelA = New System.Windows.Forms.TextBox
        Me.Pan_TransportSteelLabels = New System.Windows.Forms.Panel
        Me.etq_TransportSteelAverageDistance = New System.Windows.Forms.Label
        Me.etq_TransportSteelDistanceTruck = New System.Windows.Forms.Label
        Me.etq_TransportSteelTruck = New System.Windows.Forms.Label
        Me.etq_TransportSteelDistanceTrain = New System.Windows.Forms.Label
        Me.etq_TransportSteelElectricTrain = New System.Windows.Forms.Label
        Me.etq_TransportSteelMethod = New System.Windows.Forms.Label
        Me.etq_TransportTotalSteel = New System.Windows.Forms.Label
        Me.etq_TransportConcrete = New System.Windows.Forms.Label
        Me.etq_TransportSolutionB = New System.Windows.Forms.Label
        Me.etq_TransportSolutionA = New System.Windows.Forms.Label
        Me.etq_TransportSteel = New System.Windows.Forms.Label
        Me.Pan_Post = New System.Windows.Forms.Panel
        Me.Vscroll_Post = New System.Windows.Forms.VScrollBar
        Me.opt_NdC = New System.Windows.Forms.RadioButton
        Me.Pan_OptionsGraphRadial = New System.Windows.Forms.Panel
        Me.Chk_Legend = New System.Windows.Forms.CheckBox
        Me.etq_OptionsGraphRadial = New System.Windows.Forms.Label
        Me.etq_GraphRadial = New System.Windows.Forms.Label
        Me.Pan_GraphRadial = New System.Windows.Forms.Panel
        Me.chk_TotalAtoC = New System.Windows.Forms.CheckBox
        Me.chk_TotalAtoD = New System.Windows.Forms.CheckBox
        Me.Pan_Composante = New System.Windows.Forms.Panel
        Me.chk_DispTotalAtoD = New System.Windows.Forms.CheckBox
        Me.chk_DispTotalAtoC = New System.Windows.Forms.CheckBox
        Me.chk_DispModuleD = New System.Windows.Forms.CheckBox
        Me.chk_DispModuleC = New System.Windows.Forms.CheckBox
        Me.chk_DispModuleA = New System.Windows.Forms.CheckBox
        Me.chk_DispGlobal = New System.Windows.Forms.CheckBox
        Me.chk_DispEOL = New System.Windows.Forms.CheckBox
        Me.chk_DispTransport = New System.Windows.Forms.CheckBox
        Me.chk_DispModuleB = New System.Windows.Forms.CheckBox
        Me.opt_GraphRadial = New System.Windows.Forms.RadioButton
        Me.lst_type_ComboBox = New System.Windows.Forms.ComboBox
        Me.Pan_OptionsT = New System.Windows.Forms.Panel
        Me.chk_FondColor = New System.Windows.Forms.CheckBox
        Me.etq_OptionsT = New System.Windows.Forms.Label
        Me.Pan_NdC = New System.Windows.Forms.Panel
        Me.etq_NDC = New System.Windows.Forms.Label
        Me.etq_Affichage = New System.Windows.Forms.Label
        Me.Pan_ClipBoard = New System.Windows.Forms.Panel
        Me.lnk_Imprimer = New System.Windows.Forms.LinkLabel
        Me.lnk_Export = New System.Windows.Forms.LinkLabel
        Me.lnk_CopierImage = New System.Windows.Forms.LinkLabel
        Me.etq_ClipBoard = New System.Windows.Forms.Label
        Me.etq_Options = New System.Windows.Forms.Label
        Me.Pan_Options = New System.Windows.Forms.Panel
        Me.chk_Axe = New System.Windows.Forms.CheckBox
        Me.chk_Cadre = New System.Windows.Forms.CheckBox
        Me.chk_Etiquette = New System.Windows.Forms.CheckBox
        Me.chk_Exterieur = New System.Windows.Forms.CheckBox
        Me.chk_Quadrillage = New System.Windows.Forms.CheckBox
        Me.chk_InfoBulle = New System.Windows.Forms.CheckBox
        Me.chk_Legende = New System.Windows.Forms.CheckBox
        Me.img_Comment = New System.Windows.Forms.PictureBox
        Me.img_Shadow = New System.Windows.Forms.PictureBox
        Me.opt_Tableau = New System.Windows.Forms.RadioButton
        Me.opt_Graphe = New System.Windows.Forms.RadioButton
        Me.lst_Phase = New System.Windows.Forms.ListBox
        Me.img_Post = New System.Windows.Forms.PictureBox
        Me.HelpProvider = New System.Windows.Forms.HelpProvider
        Me.PdiaMain = New System.Windows.Forms.PrintDialog
        Me.PrintDoc = New System.Drawing.Printing.PrintDocument
        Me.Pan_UsePhaseEnv = New System.Windows.Forms.Panel
        Me.etq_FacadeGeometry = New System.Windows.Forms.Label
        Me.etq_AddInput = New System.Windows.Forms.Label
        Me.Pan_AddInputLabel = New System.Windows.Forms.Panel
        Me.etq_Color = New System.Windows.Forms.Label
        Me.etq_DefaultRse = New System.Windows.Forms.Label
        Me.etq_Climat = New System.Windows.Forms.Label
        Me.etq_deltathetaer = New System.Windows.Forms.Label
        Me.etq_hr = New System.Windows.Forms.Label
        Me.etq_Cm = New System.Windows.Forms.Label
        Me.etq_alphasc = New System.Windows.Forms.Label
        Me.etq_Rse = New System.Windows.Forms.Label
        Me.Pan_AddInputVariable = New System.Windows.Forms.Panel
        Me.cmb_Color = New System.Windows.Forms.ComboBox
        Me.cmb_DefaultRse = New System.Windows.Forms.ComboBox
        Me.txt_deltathetaer = New System.Windows.Forms.TextBox
        Me.txt_hr = New System.Windows.Forms.TextBox
        Me.cmb_Climat = New System.Windows.Forms.ComboBox
        Me.txt_Cm = New System.Windows.Forms.TextBox
        Me.txt_alphasc = New System.Windows.Forms.TextBox
        Me.txt_Rse = New System.Windows.Forms.TextBox
        Me.Pan_AddInputUnit = New System.Windows.Forms.Panel
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.etq_FacadeProperties = New System.Windows.Forms.Label
        Me.Pan_FacadeGeometryUnit2 = New System.Windows.Forms.Panel
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Pan_FacadeGeometryLabel2 = New System.Windows.Forms.Panel
        Me.etq_Direction = New System.Windows.Forms.Label
        Me.etq_Fwall = New System.Windows.Forms.Label
        Me.etq_Fglazing = New System.Windows.Forms.Label
        Me.etq_Alatopening = New System.Windows.Forms.Label
        Me.etq_Alat = New System.Windows.Forms.Label
        Me.Pan_FacadeGeometryVariables2 = New System.Windows.Forms.Panel
        Me.txt_DirW = New System.Windows.Forms.TextBox
        Me.txt_DirS = New System.Windows.Forms.TextBox
        Me.txt_DirE = New System.Windows.Forms.TextBox
        Me.txt_DirN = New System.Windows.Forms.TextBox
        Me.txt_FwallW = New System.Windows.Forms.TextBox
        Me.txt_AlatopeningW = New System.Windows.Forms.TextBox
        Me.txt_FglazingW = New System.Windows.Forms.TextBox
        Me.txt_AlatW = New System.Windows.Forms.TextBox
        Me.txt_FwallS = New System.Windows.Forms.TextBox
        Me.txt_AlatopeningS = New System.Windows.Forms.TextBox
        Me.txt_FglazingS = New System.Windows.Forms.TextBox
        Me.txt_AlatS = New System.Windows.Forms.TextBox
        Me.txt_FwallE = New System.Windows.Forms.TextBox
        Me.txt_AlatopeningE = New System.Windows.Forms.TextBox
        Me.txt_FglazingE = New System.Windows.Forms.TextBox
        Me.txt_AlatE = New System.Windows.Forms.TextBox
        Me.txt_FwallN = New System.Windows.Forms.TextBox
        Me.txt_FglazingN = New System.Windows.Forms.TextBox
        Me.txt_AlatopeningN = New System.Windows.Forms.TextBox
        Me.txt_AlatN = New System.Windows.Forms.TextBox
        Me.Pan_FacadePropertiesExpertUnit = New System.Windows.Forms.Panel
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Pan_FacadePropertiesExpertVariables = New System.Windows.Forms.Panel
        Me.txt_RatioInternWall = New System.Windows.Forms.TextBox
        Me.txt_Rsh = New System.Windows.Forms.TextBox
        Me.txt_deltaRavg = New System.Windows.Forms.TextBox
        Me.txt_deltaRlow = New System.Windows.Forms.TextBox
        Me.cmb_Daycooling = New System.Windows.Forms.ComboBox
        Me.cmb_nightheating = New System.Windows.Forms.ComboBox
        Me.txt_frameareafraction = New System.Windows.Forms.TextBox
        Me.txt_ff = New System.Windows.Forms.TextBox
        Me.txt_gn = New System.Windows.Forms.TextBox
        Me.txt_deltaRhigh = New System.Windows.Forms.TextBox
        Me.Pan_FacadePropertiesExpertLabel = New System.Windows.Forms.Panel
        Me.etq_RatioInternWall = New System.Windows.Forms.Label
        Me.etq_Rsh = New System.Windows.Forms.Label
        Me.etq_deltaRlow = New System.Windows.Forms.Label
        Me.etq_deltaRavg = New System.Windows.Forms.Label
        Me.etq_deltaRhigh = New System.Windows.Forms.Label
        Me.etq_ff = New System.Windows.Forms.Label
        Me.etq_frameareafraction = New System.Windows.Forms.Label
        Me.etq_Daycooling = New System.Windows.Forms.Label
        Me.etq_nightheating = New System.Windows.Forms.Label
        Me.etq_gn = New System.Windows.Forms.Label
        Me.etq_FacadePropertiesExpert = New System.Windows.Forms.Label
        Me.Pan_FacadePropertiesVariables = New System.Windows.Forms.Panel
        Me.cmb_ShutterType = New System.Windows.Forms.ComboBox
        Me.cmb_OpeningType = New System.Windows.Forms.ComboBox
        Me.cmb_ShadingType = New System.Windows.Forms.ComboBox
        Me.cmb_WallType = New System.Windows.Forms.ComboBox
        Me.txt_Umeanopening = New System.Windows.Forms.TextBox
        Me.txt_UWalls = New System.Windows.Forms.TextBox
        Me.Pan_FacadePropertiesLabel = New System.Windows.Forms.Panel
        Me.etq_OpeningType = New System.Windows.Forms.Label
        Me.etq_shadingDevice = New System.Windows.Forms.Label
        Me.etq_WallType = New System.Windows.Forms.Label
        Me.etq_shutterType = New System.Windows.Forms.Label
        Me.etq_Umeanopening = New System.Windows.Forms.Label
        Me.etq_Uwalls = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Pan_FacadePropertiessUnit = New System.Windows.Forms.Panel
        Me.Label25 = New System.Windows.Forms.Label
        Me.cmb_ShadingColor = New System.Windows.Forms.ComboBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.txt_Ufloorunconditionedarea = New System.Windows.Forms.TextBox
        Me.txt_Uslopedroof = New System.Windows.Forms.TextBox
        Me.txt_Uroof = New System.Windows.Forms.TextBox
        Me.txt_Uextfloor = New System.Windows.Forms.TextBox
        Me.txt_Uf = New System.Windows.Forms.TextBox
        Me.etq_Ufloorunconditionedarea = New System.Windows.Forms.Label
        Me.etq_Uslopedroof = New System.Windows.Forms.Label
        Me.etq_Uroof = New System.Windows.Forms.Label
        Me.etq_Uextfloor = New System.Windows.Forms.Label
        Me.etq_Uf = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.Label78 = New System.Windows.Forms.Label
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Pan_SuspendedUnit = New System.Windows.Forms.Panel
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Pan_BasementUnit = New System.Windows.Forms.Panel
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Pan_BasementVariables = New System.Windows.Forms.Panel
        Me.cmb_heated = New System.Windows.Forms.ComboBox
        Me.txt_hz = New System.Windows.Forms.TextBox
        Me.txt_hbase = New System.Windows.Forms.TextBox
        Me.Pan_SlabonGroundFloorUnit = New System.Windows.Forms.Panel
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label87 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label84 = New System.Windows.Forms.Label
        Me.Label88 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Pan_SuspendedVariables = New System.Windows.Forms.Panel
        Me.txt_wavgspeed = New System.Windows.Forms.TextBox
        Me.txt_Awind = New System.Windows.Forms.TextBox
        Me.txt_hsusp = New System.Windows.Forms.TextBox
        Me.Pan_SlabonGroundFloorVariables = New System.Windows.Forms.Panel
        Me.cmb_insulation = New System.Windows.Forms.ComboBox
        Me.txt_dnvert = New System.Windows.Forms.TextBox
        Me.txt_whor = New System.Windows.Forms.TextBox
        Me.txt_lambdahor = New System.Windows.Forms.TextBox
        Me.txt_wvert = New System.Windows.Forms.TextBox
        Me.txt_dnhor = New System.Windows.Forms.TextBox
        Me.txt_lambdavert = New System.Windows.Forms.TextBox
        Me.Pan_BasementLabel = New System.Windows.Forms.Panel
        Me.etq_heated = New System.Windows.Forms.Label
        Me.etq_hz = New System.Windows.Forms.Label
        Me.etq_hbase = New System.Windows.Forms.Label
        Me.Pan_SuspendedLabel = New System.Windows.Forms.Panel
        Me.etq_wavgspeed = New System.Windows.Forms.Label
        Me.etq_Awind = New System.Windows.Forms.Label
        Me.etq_hsusp = New System.Windows.Forms.Label
        Me.Pan_SlabonGroundFloorLabel = New System.Windows.Forms.Panel
        Me.etq_insulation = New System.Windows.Forms.Label
        Me.etq_dnvert = New System.Windows.Forms.Label
        Me.etq_lambdavert = New System.Windows.Forms.Label
        Me.etq_whor = New System.Windows.Forms.Label
        Me.etq_lambdahor = New System.Windows.Forms.Label
        Me.etq_wvert = New System.Windows.Forms.Label
        Me.etq_dnhor = New System.Windows.Forms.Label
        Me.Pan_GroundFloorUnit = New System.Windows.Forms.Panel
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label85 = New System.Windows.Forms.Label
        Me.Label82 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Pan_GroundFloorVariables = New System.Windows.Forms.Panel
        Me.txt_kminternalwall = New System.Windows.Forms.TextBox
        Me.txt_kmintermfloor = New System.Windows.Forms.TextBox
        Me.txt_kmground = New System.Windows.Forms.TextBox
        Me.txt_ConcreteFloorSteel = New System.Windows.Forms.TextBox
        Me.txt_ConcreteFloorThickness = New System.Windows.Forms.TextBox
        Me.cmb_GroundType = New System.Windows.Forms.ComboBox
        Me.cmb_SoilType = New System.Windows.Forms.ComboBox
        Me.txt_Peri = New System.Windows.Forms.TextBox
        Me.txt_Aground = New System.Windows.Forms.TextBox
        Me.cmb_DefaultPeri = New System.Windows.Forms.ComboBox
        Me.txt_wground = New System.Windows.Forms.TextBox
        Me.txt_lambda = New System.Windows.Forms.TextBox
        Me.txt_Rhoc = New System.Windows.Forms.TextBox
        Me.Pan_GroundFloorLabel = New System.Windows.Forms.Panel
        Me.etq_kminternalwall = New System.Windows.Forms.Label
        Me.etq_kmintermfloor = New System.Windows.Forms.Label
        Me.etq_kmground = New System.Windows.Forms.Label
        Me.etq_ConcreteFloorSteel = New System.Windows.Forms.Label
        Me.etq_ConcreteFloorThickness = New System.Windows.Forms.Label
        Me.etq_GroundType = New System.Windows.Forms.Label
        Me.etq_DefaultPeri = New System.Windows.Forms.Label
        Me.etq_SoilType = New System.Windows.Forms.Label
        Me.etq_Aground = New System.Windows.Forms.Label
        Me.etq_Peri = New System.Windows.Forms.Label
        Me.etq_wground = New System.Windows.Forms.Label
        Me.etq_lambda = New System.Windows.Forms.Label
        Me.etq_Rhoc = New System.Windows.Forms.Label
        Me.etq_GroundFloor = New System.Windows.Forms.Label
        Me.Pan_RoofUnit = New System.Windows.Forms.Panel
        Me.Label72 = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Pan_RoofVariables = New System.Windows.Forms.Panel
        Me.Cmb_MacroRoof = New System.Windows.Forms.ComboBox
        Me.txt_Fglazingroof = New System.Windows.Forms.TextBox
        Me.txt_Aroofopening = New System.Windows.Forms.TextBox
        Me.txt_Aslopedroof = New System.Windows.Forms.TextBox
        Me.txt_Aroof = New System.Windows.Forms.TextBox
        Me.txt_AextFloor = New System.Windows.Forms.TextBox
        Me.Pan_RoofLabel = New System.Windows.Forms.Panel
        Me.etq_MacroRoof = New System.Windows.Forms.Label
        Me.etq_Fglazingroof = New System.Windows.Forms.Label
        Me.etq_Aroofopening = New System.Windows.Forms.Label
        Me.etq_Aslopedroof = New System.Windows.Forms.Label
        Me.etq_Aroof = New System.Windows.Forms.Label
        Me.etq_AextFloor = New System.Windows.Forms.Label
        Me.etq_Roof = New System.Windows.Forms.Label
        Me.Pan_UsePhaseOcc = New System.Windows.Forms.Panel
        Me.Pan_IndorConditionsUnit = New System.Windows.Forms.Panel
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Pan_IndorConditionsVariables = New System.Windows.Forms.Panel
        Me.txt_thetaIntH = New System.Windows.Forms.TextBox
        Me.txt_nC = New System.Windows.Forms.TextBox
        Me.txt_nH = New System.Windows.Forms.TextBox
        Me.txt_thetaIntC = New System.Windows.Forms.TextBox
        Me.Pan_IndorConditionsLabel = New System.Windows.Forms.Panel
        Me.etq_thetaIntH = New System.Windows.Forms.Label
        Me.etq_nC = New System.Windows.Forms.Label
        Me.etq_nH = New System.Windows.Forms.Label
        Me.etq_thetaIntC = New System.Windows.Forms.Label
        Me.etq_IndoorConditions = New System.Windows.Forms.Label
        Me.GroupBox_Occupancy = New System.Windows.Forms.GroupBox
        Me.Rad_AvgOcc = New System.Windows.Forms.RadioButton
        Me.Rad_UserOcc = New System.Windows.Forms.RadioButton
        Me.etq_Occupancy = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Pan_UsePhaseSys = New System.Windows.Forms.Panel
        Me.Pan_DHWUnit = New System.Windows.Forms.Panel
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.Pan_VentilationSystemUnit = New System.Windows.Forms.Panel
        Me.Pan_CoolingSystemUnit = New System.Windows.Forms.Panel
        Me.Label91 = New System.Windows.Forms.Label
        Me.Pan_HeatingSystemUnit = New System.Windows.Forms.Panel
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Pan_DHWVariables = New System.Windows.Forms.Panel
        Me.cmb_energyTypeDHW = New System.Windows.Forms.ComboBox
        Me.txt_energyTypeDHW = New System.Windows.Forms.TextBox
        Me.cmb_DHWTypeSystem = New System.Windows.Forms.ComboBox
        Me.txt_DHWenergyReduction = New System.Windows.Forms.TextBox
        Me.txt_DHWTypeSystem = New System.Windows.Forms.TextBox
        Me.txt_thetaoutside = New System.Windows.Forms.TextBox
        Me.txt_thetawt = New System.Windows.Forms.TextBox
        Me.Pan_VentilationSystemVariables = New System.Windows.Forms.Panel
        Me.cmb_HeatRecovery = New System.Windows.Forms.ComboBox
        Me.txt_etaHru = New System.Windows.Forms.TextBox
        Me.txt_HeatRecoveryPercentage = New System.Windows.Forms.TextBox
        Me.Pan_DHWLabel = New System.Windows.Forms.Panel
        Me.etq_DHWtype = New System.Windows.Forms.Label
        Me.etq_DHWEfficiency = New System.Windows.Forms.Label
        Me.etq_energyTypeDHW = New System.Windows.Forms.Label
        Me.etq_DHWenergyReduction = New System.Windows.Forms.Label
        Me.etq_DHWTypeSystem = New System.Windows.Forms.Label
        Me.etq_thetawoutside = New System.Windows.Forms.Label
        Me.etq_thetawt = New System.Windows.Forms.Label
        Me.Pan_VentilationSystemLabel = New System.Windows.Forms.Panel
        Me.etq_HeatRecovery = New System.Windows.Forms.Label
        Me.etq_etaHru = New System.Windows.Forms.Label
        Me.etq_HeatRecoveryPercentage = New System.Windows.Forms.Label
        Me.Pan_CoolingSystemVariables = New System.Windows.Forms.Panel
        Me.cmb_energyTypecooling = New System.Windows.Forms.ComboBox
        Me.cmb_coolingTypeSystem = New System.Windows.Forms.ComboBox
        Me.txt_energyTypecooling = New System.Windows.Forms.TextBox
        Me.txt_NbDayworkingcooling = New System.Windows.Forms.TextBox
        Me.txt_coolingTypeSystem = New System.Windows.Forms.TextBox
        Me.etq_DHW = New System.Windows.Forms.Label
        Me.Pan_HeatingSystemVariables = New System.Windows.Forms.Panel
        Me.cmb_energyTypeheating = New System.Windows.Forms.ComboBox
        Me.txt_energyTypeheating = New System.Windows.Forms.TextBox
        Me.cmb_heatingTypeSystem = New System.Windows.Forms.ComboBox
        Me.txt_NbDayWorkingheating = New System.Windows.Forms.TextBox
        Me.txt_heatingTypeSystem = New System.Windows.Forms.TextBox
        Me.txt_hendheating = New System.Windows.Forms.TextBox
        Me.txt_hbegheating = New System.Windows.Forms.TextBox
        Me.Pan_CoolingSystemLabel = New System.Windows.Forms.Panel
        Me.etq_coolingtype = New System.Windows.Forms.Label
        Me.etq_coolingEfficiency = New System.Windows.Forms.Label
        Me.etq_energyTypecooling = New System.Windows.Forms.Label
        Me.etq_coolingTypeSystem = New System.Windows.Forms.Label
        Me.etq_NbDayworkingcooling = New System.Windows.Forms.Label
        Me.etq_VentilationSystem = New System.Windows.Forms.Label
        Me.etq_CoolingSystem = New System.Windows.Forms.Label
        Me.Pan_HeatingSystemLabel = New System.Windows.Forms.Panel
        Me.etq_heatingtype = New System.Windows.Forms.Label
        Me.etq_heatingEfficiency = New System.Windows.Forms.Label
        Me.etq_energyTypeheating = New System.Windows.Forms.Label
        Me.etq_heatingTypeSystem = New System.Windows.Forms.Label
        Me.etq_NbDayWorkingheating = New System.Windows.Forms.Label
        Me.etq_hbegheating = New System.Windows.Forms.Label
        Me.etq_hendheating = New System.Windows.Forms.Label
        Me.etq_HeatingSystem = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Pan_UsePhaseRoof = New System.Windows.Forms.Panel
        Me.Pan_RoofExpertUnit = New System.Windows.Forms.Panel
        Me.Label15 = New System.Windows.Forms.Label
        Me.Pan_RoofExpertLabel = New System.Windows.Forms.Panel
        Me.etq_kmextfloor = New System.Windows.Forms.Label
        Me.Pan_RoofExpertVariables = New System.Windows.Forms.Panel
        Me.txt_kmextfloor = New System.Windows.Forms.TextBox
        Me.etq_RoofExpert = New System.Windows.Forms.Label
        Me.Label150 = New System.Windows.Forms.Label
        Me.Pan_UsePhaseFloor = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.etq_GroundFloorExpert = New System.Windows.Forms.Label
        Me.Pan_GroundFloorExpertUnit = New System.Windows.Forms.Panel
        Me.Pan_GroundFloorExpertVariables = New System.Windows.Forms.Panel
        Me.Pan_GroundFloorExpertLabel = New System.Windows.Forms.Panel
        Me.Label256 = New System.Windows.Forms.Label
        Me.ControlGroupbox_OccOtherStoS = New ControlGroupbox
        Me.ControlGroupbox_OccOtherMtoF = New ControlGroupbox
        Me.ControlGroupbox_OccKitchStoS = New ControlGroupbox
        Me.ControlGroupbox_OccKitchMtoF = New ControlGroupbox
        Me.ToolStripMain.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStripSecond.SuspendLayout()
        Me.Pan_Projet.SuspendLayout()
        Me.Pan_ProjetVariables2.SuspendLayout()
        CType(Me.img_Expert, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlb_NbSolutions.SuspendLayout()
        Me.Pan_ProjetVariables1.SuspendLayout()
        Me.Pan_ProjetLabels.SuspendLayout()
        Me.Pan_Building.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pan_LocationVariables1.SuspendLayout()
        Me.Pan_LocationLabel1.SuspendLayout()
        Me.Pan_BuildingVariables2.SuspendLayout()
        Me.Pan_UnitsBuilding.SuspendLayout()
        Me.Pan_BuildingVariables1.SuspendLayout()
        Me.Pan_BuildingLabels.SuspendLayout()
        Me.Pan_StructureBridge.SuspendLayout()
        Me.Pan_StructureBridgeTotal.SuspendLayout()
        Me.Pan_UnitsStructureBridgeConcrete.SuspendLayout()
        Me.Pan_StructureBridgeConcreteVariables2.SuspendLayout()
        Me.Pan_StructureBridgeConcreteVariables1.SuspendLayout()
        Me.Pan_StructureBridgeConcreteLabels.SuspendLayout()
        Me.Pan_UnitsStructureBridgeSteel.SuspendLayout()
        Me.Pan_StructureBridgeSteelVariables2.SuspendLayout()
        Me.Pan_StructureBridgeSteelVariables1.SuspendLayout()
        Me.Pan_StructureBridgeSteelLabels.SuspendLayout()
        Me.Pan_Floors.SuspendLayout()
        Me.Pan_FloorTotalMass.SuspendLayout()
        Me.Pan_UnitsFloorConcrete.SuspendLayout()
        Me.Pan_FloorConcreteVariables2.SuspendLayout()
        Me.Pan_FloorConcreteVariables1.SuspendLayout()
        Me.Pan_FloorConcreteLabels.SuspendLayout()
        Me.Pan_UnitsFloorSteel.SuspendLayout()
        Me.Pan_FloorSteelVariables2.SuspendLayout()
        Me.Pan_FloorSteelVariables1.SuspendLayout()
        Me.Pan_FloorSteelLabels.SuspendLayout()
        Me.Pan_Structure.SuspendLayout()
        Me.Pan_UnitsStructureWood.SuspendLayout()
        Me.Pan_StructureWoodVariables2.SuspendLayout()
        Me.Pan_StructureWoodVariables1.SuspendLayout()
        Me.Pan_StructureWoodLabels.SuspendLayout()
        Me.Pan_StructureTotal.SuspendLayout()
        Me.Pan_UnitsStructureConcrete.SuspendLayout()
        Me.Pan_StructureConcreteVariables2.SuspendLayout()
        Me.Pan_StructureConcreteVariables1.SuspendLayout()
        Me.Pan_StructureConcreteLabels.SuspendLayout()
        Me.Pan_UnitsStructureSteel.SuspendLayout()
        Me.Pan_StructureSteelVariables2.SuspendLayout()
        Me.Pan_StructureSteelVariables1.SuspendLayout()
        Me.Pan_StructureSteelLabels.SuspendLayout()
        Me.Pan_Info.SuspendLayout()
        CType(Me.Img_Warning, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Img_Bug, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.img_Erreur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.img_Info, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pan_Transport.SuspendLayout()
        Me.Pan_UnitsTransportWood.SuspendLayout()
        Me.Pan_TransportWoodVariables2.SuspendLayout()
        Me.Pan_TransportWoodVariables1.SuspendLayout()
        Me.Pan_TransportWoodLabels.SuspendLayout()
        Me.Pan_UnitsTransportConcrete.SuspendLayout()
        Me.Pan_TransportConcreteVariables2.SuspendLayout()
        Me.Pan_TransportConcreteVariables1.SuspendLayout()
        Me.Pan_TransportConcreteLabels.SuspendLayout()
        Me.Pan_TransportSteelVariables2.SuspendLayout()
        Me.Pan_UnitsTransportSteel.SuspendLayout()
        Me.Pan_TransportSteelVariables1.SuspendLayout()
        Me.Pan_TransportSteelLabels.SuspendLayout()
        Me.Pan_Post.SuspendLayout()
        Me.Pan_OptionsGraphRadial.SuspendLayout()
        Me.Pan_GraphRadial.SuspendLayout()
        Me.Pan_Composante.SuspendLayout()
        Me.Pan_OptionsT.SuspendLayout()
        Me.Pan_ClipBoard.SuspendLayout()
        Me.Pan_Options.SuspendLayout()
        CType(Me.img_Comment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.img_Shadow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.img_Post, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pan_UsePhaseEnv.SuspendLayout()
        Me.Pan_AddInputLabel.SuspendLayout()
        Me.Pan_AddInputVariable.SuspendLayout()
        Me.Pan_AddInputUnit.SuspendLayout()
        Me.Pan_FacadeGeometryUnit2.SuspendLayout()
        Me.Pan_FacadeGeometryLabel2.SuspendLayout()
        Me.Pan_FacadeGeometryVariables2.SuspendLayout()
        Me.Pan_FacadePropertiesExpertUnit.SuspendLayout()
        Me.Pan_FacadePropertiesExpertVariables.SuspendLayout()
        Me.Pan_FacadePropertiesExpertLabel.SuspendLayout()
        Me.Pan_FacadePropertiesVariables.SuspendLayout()
        Me.Pan_FacadePropertiesLabel.SuspendLayout()
        Me.Pan_FacadePropertiessUnit.SuspendLayout()
        Me.Pan_SuspendedUnit.SuspendLayout()
        Me.Pan_BasementUnit.SuspendLayout()
        Me.Pan_BasementVariables.SuspendLayout()
        Me.Pan_SlabonGroundFloorUnit.SuspendLayout()
        Me.Pan_SuspendedVariables.SuspendLayout()
        Me.Pan_SlabonGroundFloorVariables.SuspendLayout()
        Me.Pan_BasementLabel.SuspendLayout()
        Me.Pan_SuspendedLabel.SuspendLayout()
        Me.Pan_SlabonGroundFloorLabel.SuspendLayout()
        Me.Pan_GroundFloorUnit.SuspendLayout()
        Me.Pan_GroundFloorVariables.SuspendLayout()
        Me.Pan_GroundFloorLabel.SuspendLayout()
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
        Me.InitializeComponentPart7()
        Me.InitializeComponentPart8()
        Me.InitializeComponentPart9()
        Me.InitializeComponentPart10()
        Me.InitializeComponentPart11()
    End Sub

End Class
