''' <summary>
''' Shared enumerations and two small value structures used across the program, naming climates,
''' display categories, impact indicators, life-cycle phases, input-check results and truck
''' parameters. Every enumeration is backed by Integer and gives each member an explicit value, so
''' the numbers stay fixed if members are reordered and can be stored or used as indexes.
''' </summary>
Public Enum Climate As Integer
    SubPolar = 0
    Intermediate = 1
    Tropics = 2
End Enum

Public Enum Enu_Alignement As Integer
    Centre = 0
    Gauche = 1
    Droite = 2
End Enum

Public Enum Enu_BetonTraite As Integer
    Plancher = 0
    StructurePorteuse = 1
    Tous = 2
End Enum

''' <summary>
''' Values run from 0 to 30 with no gaps: building steel and concrete items 0 to 12, bridge items 13
''' to 20, totals 21 to 23, then wood, transport, macrocomponent and three use-phase items. A
''' 31-element array indexed 0 to 30 covers every member.
''' </summary>
Public Enum Enu_CategorieAffichage As Integer
    BetonFloors = 0
    BetonStructure = 1
    BetonStructureBeams = 2
    BetonStructureColumns = 3
    AcierSheets = 4
    AcierReinforcement = 5
    AcierBeams = 6
    AcierBeamsGlobal = 7
    AcierColumns = 8
    AcierStudsAndBolts = 9
    AcierStuds = 10
    AcierBolts = 11
    AcierOthers = 12
    BridgeAcierProfiles = 13
    BridgeAcierStuds = 14
    BridgeAcierPlates = 15
    BridgeBetonStructure = 16
    BridgeAcierReinforcement = 17
    BridgeAcierOSections = 18
    BridgeAcierORebar = 19
    BridgeAcierTousRebar = 20
    TotalAcier = 21
    TotalBeton = 22
    Total = 23
    WoodBeams = 24
    WoodColumns = 25
    Transport = 26
    Macrocomponent = 27
    UsePhaseHeating = 28
    UsePhaseCooling = 29
    UsePhaseDHW = 30
End Enum

''' <summary>
''' Members sit in contiguous ranges by name prefix: production 0 to 18, transport 19 to 32 and end
''' of life 33 to 49. A range test on the value therefore tells which of the three groups a member
''' belongs to.
''' </summary>
Public Enum Enu_Impact As Integer
    ProductionAcierBeams = 0
    ProductionAcierColumns = 1
    ProductionAcierBolts = 2
    ProductionAcierStuds = 3
    ProductionAcierStudsAndBolts = 4
    ProductionAcierOtherParts = 5
    ProductionAcierOtherSections = 6
    ProductionAcierOtherRebar = 7
    ProductionAcierReinforcement = 8
    ProductionAcierSheets = 9
    ProductionAcierProfiles = 10
    ProductionAcierPlates = 11
    ProductionAcier = 12
    ProductionBeton = 13
    ProductionBetonFloors = 14
    ProductionBetonBeams = 15
    ProductionBetonColumns = 16
    ProductionBetonStructure = 17
    ProductionTotal = 18
    TransportAcier = 19
    TransportAcierTrain = 20
    TransportAcierTruk = 21
    TransportBeton = 22
    TransportBetonMixer = 23
    TransportBetonRegular = 24
    TransportTotal = 25
    TransportAcierBeams = 26
    TransportAcierColumns = 27
    TransportAcierSheets = 28
    TransportAcierStudsAndBolts = 29
    TransportAcierReinforcement = 30
    TransportBetonFloors = 31
    TransportBetonStructure = 32
    EOLAcier = 33
    EOLAcierBeams = 34
    EOLAcierColumns = 35
    EOLAcierBolts = 36
    EOLAcierStuds = 37
    EOLAcierStudsAndBolts = 38
    EOLAcierReinforcement = 39
    EOLAcierBacs = 40
    EOLAcierOtherParts = 41
    EOLBeton = 42
    EOLBetonValorise = 43
    EOLBetonSortingProcess = 44
    EOLBetonSortedAndDisposed = 45
    EOLBetonDirectDisposal = 46
    EOLBetonFloors = 47
    EOLBetonStructure = 48
    EOLBetonAdditionalDisposed = 49
End Enum

''' <summary>
''' The first four members are Production, Transport, EndOfLife and Bilan at 0 to 3. ModuleA to
''' ModuleD follow at 4 to 7, and the two totals come last at 8 and 9.
''' </summary>
Public Enum Enu_Phase As Integer
    Production = 0
    Transport = 1
    EndOfLife = 2
    Bilan = 3
    ModuleA = 4
    ModuleB = 5
    ModuleC = 6
    ModuleD = 7
    TotalAtoC = 8
    TotalAtoD = 9
End Enum

Public Enum Enu_PhaseEOLBeton As Integer
    Total = 0
    SortingProcess = 1
    Valorisation = 2
    DechargeApresTri = 3
    DechargeDirecte = 4
    Additional = 5
End Enum

''' <summary>
''' The four sides of the building, as indexes 1 to 4 of Alat, Fwall_sh, Fglazing_sh and of the
''' (12, 4) arrays of Class_Location.
''' </summary>
Public Enum Enu_Sides As Integer
    ''' <summary>
    ''' Numbering starts at 1, not 0, so a side can index those arrays directly. Casting 0 to
    ''' Enu_Sides gives a value that matches no named member.
    ''' </summary>
    Nord = 1
    Est = 2
    Sud = 3
    Ouest = 4
End Enum

Public Enum Enu_Start As Integer
    OpenProject = 0
    NewProject = 1
    PreviousProject = 2
End Enum

Public Enum Enu_TypeAction As Integer
    AjouterBac = 0
    GestionBac = 1
    GestionEp = 2
End Enum

Public Enum Enu_TypeFloor As Integer
    PlainSlab = 0
    Composite = 1
    PermanentFormwork = 2
    PreFabricated = 3
    DryFloor = 4
End Enum

''' <summary>
''' Holds 26 indicators numbered 0 to 25 without gaps.
''' </summary>
Public Enum Enu_TypeImpact As Integer
    GWP = 0
    PEC = 1
    GWP2 = 2
    ODP = 3
    AP = 4
    EP = 5
    POCP = 6
    APD_ELEM = 7
    APD_FOSSIL = 8
    REN_PED_EXCL_RAW = 9
    REN_PED_RAW = 10
    REN_PED = 11
    NON_REN_PED_EXCL_RAW = 12
    NON_REN_PED_RAW = 13
    NON_REN_PED = 14
    SEC_MAT = 15
    REN_SEC_FUELS = 16
    NON_REN_SEC_FUELS = 17
    NET_WATER = 18
    HAZARD_WASTE = 19
    NON_HAZARD_WASTE = 20
    RAD_WASTE = 21
    COMP_REUSE = 22
    MAT_RECYCL = 23
    MAT_ENRG = 24
    EXP_ENERG = 25
End Enum

Public Enum Enu_TypeInfo As Integer
    Bug = 0
    Information = 1
    Warning = 2
End Enum

Public Enum Enu_TypeStructure As Integer
    Building = 0
    Bridge = 1
End Enum

Public Enum Enu_TypeZoneSaisie As Integer
    Label = 0
    Epaisseur = 1
    MasseSurfacique = 2
    SlabEpaisseurMin = 3
    ConcreteVolume = 4
    Fixe = 5
End Enum

Public Enum Enu_ValueImpact As Integer
    ProdSteelSections = 0
    ProdSteelHotDip = 1
    ProdSteelRebar = 2
    ProdSteelPlates = 3
    AverageTransportAcier = 4
    ElectricPowerUnit = 5
    DieselProduction = 6
    DieselCombustion = 7
    EOLScrapWorld = 8
    EOLScrapEurope = 9
    EOLSortingProcess = 10
    EOLDisposalRebar = 11
    EOLConcreteValorisation = 12
    EOLConcreteSorting = 13
    EOLConcreteSortedDisposed = 14
    EOLConcreteDirectDisposal = 15
    EOLSteelDemolition = 16
    EOLConcreteSanitaryLandfill = 17
    EOLConcreteAdditionalLandfill = 18
End Enum

''' <summary>
''' The members are Köppen-Geiger climate codes, numbered 0 to 4 independently of Climate above.
''' </summary>
Public Enum GeigerClimate As Integer
    Csa = 0
    Csb = 1
    Cfb = 2
    Dfb = 3
    Dfc = 4
End Enum

''' <summary>
''' Result codes of ValideSaisieTextBoxForm.
''' </summary>
Public Enum ValRet As Integer
    ''' <summary>
    ''' OK is the only non-negative code and every failure is negative, so a test for a value below
    ''' zero catches any rejection.
    ''' </summary>
    OK = 0
    Vide = -1
    NonNumerique = -2
    InfMin = -3
    SupMax = -4
    NonEntier = -5
End Enum

''' <summary>
''' Holds six Double fields. As a Structure it is copied on assignment and when passed ByVal, so
''' changing a copy leaves the original unchanged.
''' </summary>
Public Structure struc_Affichage
    Public uOri As Double
    Public vOri As Double
    Public CRed As Double
    Public CRedY As Double
    Public XpMin As Double
    Public YpMin As Double
End Structure

''' <summary>
''' Holds three Double fields, all zero until set; like struc_Affichage it is a value type copied on
''' assignment.
''' </summary>
Public Structure struc_Camion
    Public ConsoFull As Double
    Public RatioConso As Double
    Public RatioEmptyReturn As Double
End Structure
