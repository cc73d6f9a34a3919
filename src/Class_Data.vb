''' <summary>
''' Données de la phase d'utilisation d'un bâtiment (méthode mensuelle EN ISO 13790) : géométrie,
''' localisation, composants, occultations, sol, horaires, conditions intérieures et systèmes.
''' Une instance par structure ; Class_LVS3 la crée et la lit.
''' </summary>
Public Class Class_Data

#Region "Enumérations"
    ''' <summary>
    ''' The ordinals of Fonction, Place and Dates index the nested scenario arrays that
    ''' NouveauScenario allocates with two slots per level, so each of these enums must keep exactly
    ''' two members in this order.
    ''' </summary>
    Public Enum Fonction
        Occupancy
        Light
    End Enum
    Public Enum Place
        Kitchen
        Other
    End Enum
    Public Enum Dates
        MtoF
        StoS
    End Enum
    ''' <summary>
    ''' BuildingType drives every Init routine of the class. In InitOccupancyLightning and
    ''' InitHeatingCoolingSystem the residential values sit in Case Else, so a new member would take
    ''' them there, while InitArea would give it 70 %.
    ''' </summary>
    Public Enum BuildingType
        Residential
        Office
        Commercial
        Industrial
    End Enum
    Public Enum FloorType
        SlabonGroundFloor
        SuspendedFloor
        Basement
    End Enum
    Public Enum Heat
        Heated
        Unheated
    End Enum
    Public Enum Insulation
        None
        Horizontal
        Vertical
        Both
    End Enum
    ''' <summary>
    ''' The ordinal is the index into kEnergie, so the order must stay aligned with that table:
    ''' Electricity 2.5, the three fuels 1.1 and NoEnergy 0.
    ''' </summary>
    Public Enum EnergyType
        Electricity
        GasFuel
        LiquidFuel
        SolidFuel
        NoEnergy
    End Enum
    ''' <summary>
    ''' One enum serves two purposes: the colour of the shading device (ShadingColor, which picks a
    ''' column of ShaderTypeDictionary) and the colour of opaque walls (Color, read by alphas_c).
    ''' </summary>
    Public Enum ShaderColor
        Light
        Intermediate
        Dark
    End Enum
    ''' <summary>
    ''' Each ordinal indexes the first efficiency array of the constructor and EnergieChauffage.
    ''' User_Defined, being last, has an efficiency but no carrier entry, and InitHeatingnergyUsed
    ''' never looks it up.
    ''' </summary>
    Public Enum HeatSystem
        GasCondensingBoiler
        GasStandardBoiler
        OilBoiler
        WoodBoiler
        ElectricHeater
        HeatPump
        User_Defined
    End Enum
    ''' <summary>
    ''' Ordinals index the cooling efficiency array of the constructor and EnergieFroid, whose four
    ''' entries stop before User_Defined.
    ''' </summary>
    Public Enum CoolSystem
        SplitAirConditioner
        AirCooledChiller
        WaterCooledChiller
        AbsorptionChiller
        User_Defined
    End Enum
    ''' <summary>
    ''' Ordinals index the DHW efficiency array of the constructor and EnergieECS, whose five
    ''' entries stop before User_Defined.
    ''' </summary>
    Public Enum DHWSystem
        ElectricWaterHeater
        GasInstantaneousHeater
        GasStorageHeater
        OilBoiler
        HeatPumpWaterHeater
        User_Defined
    End Enum
    ''' <summary>
    ''' The ordinal is the row of the shading table filled in the constructor, so these sixteen
    ''' members must stay in the order of its sixteen rows.
    ''' </summary>
    Public Enum ShaderType
        NoShading
        InternalVenetianBlind
        InternalRollerBlind
        InternalCurtain
        InternalReflectiveBlind
        IntegratedVenetianBlind
        IntegratedRollerBlind
        ExternalVenetianBlind45
        ExternalVenetianBlind10
        ExternalRollerShutter
        ExternalFixedLouvres
        ExternalAwning
        ExternalScreen
        ExternalFoldingShutter
        Overhang
        User_Defined
    End Enum
    ''' <summary>
    ''' The ordinal indexes the sixteen Rsh values of the constructor. NoShutter and
    ''' ExternalVenetianBlind get their deltaR values outside the general formula.
    ''' </summary>
    Public Enum ShutterType
        NoShutter
        AluminiumRollerShutter
        AluminiumRollerShutterFoamFilled
        SteelRollerShutter
        PlasticRollerShutter
        PlasticRollerShutterFoamFilled
        WoodenRollerShutter
        WoodenShutter20mm
        WoodenShutter25mm
        WoodenShutter30mm
        WoodenShutter40mm
        PlasticFoldingShutter
        AluminiumFoldingShutter
        InsulatedShutter
        ExternalVenetianBlind
        User_Defined
    End Enum
    ''' <summary>
    ''' The ordinal is the row of the soil table in the constructor. Unknown and User_Defined start
    ''' with the same values as SandOrGravel.
    ''' </summary>
    Public Enum SoilType
        ClayOrSilt
        SandOrGravel
        HomogeneousRock
        Unknown
        User_Defined
    End Enum
#End Region

#Region "Structures"
    ''' <summary>Conductivité (W/(m.K)) et capacité thermique volumique (J/(m3.K)) d'un sol</summary>
    Public Structure CoupleLambdaRho
        Public Lambda As Double
        Public Rho As Double
    End Structure
    ''' <summary>Résistance d'un volet et résistances additionnelles selon sa perméabilité (EN ISO 10077-1, annexe G)</summary>
    Public Structure ShutterStucture
        Public Rsh As Double
        Public DeltaRhigh As Double
        Public DeltaRavg As Double
        Public DeltaRlow As Double
    End Structure
    ''' <summary>Facteur de réduction d'une occultation selon sa couleur</summary>
    Public Structure ShaderStructure
        Public Light As Double
        Public Intermediate As Double
        Public Dark As Double
        Public Sub New(ByVal vLight As Double, ByVal vIntermediate As Double, ByVal vDark As Double)
            Light = vLight : Intermediate = vIntermediate : Dark = vDark
        End Sub
    End Structure
#End Region

#Region "Déclarations"
    ' Nom du fichier climatique, livré à côté de l'exécutable
    Private Const FICHIERCLIMAT As String = "Locations.csv"
    ''' <summary>
    ''' The constructor searches the list read from Locations.csv for this name. When there is no
    ''' match, it falls back to the first location read, or to a blank Class_Location if the list is
    ''' empty.
    ''' </summary>
    Private Const LIEUDEFAUT As String = "Brussels"

    'Géométrie (m, m²) ; les tableaux par façade sont indexés 1 à 4 (Enu_Sides)
    Public lb, wb, lb0, wb0, hfloor, hfloorceiling As Double
    Public nbfl As Integer
    Public lAreaDefaut As Boolean
    Public AreaFloor As Double
    Public Building As BuildingType
    ''' <summary>
    ''' Aext_floor is never given a default here, so it stays 0 and contributes nothing to Cm until
    ''' assigned.
    ''' </summary>
    Public Aext_floor, Aroof, Aslopedroof, Aconditionedarea, Aroof_opening, Fglazing_sh_roof As Double
    Public AkitchenPercentage, AotherconditionedareaPercentage As Double
    ''' <summary>
    ''' Declared with upper bound 4, so index 0 is left unused. InitGeometry gives odd sides the
    ''' length lb and even sides the width wb.
    ''' </summary>
    Public Alat(4), AlatPercentage_opening(4), Fglazing_sh(4), Fwall_sh(4) As Double

    'Localisation : chaque instance lit sa propre liste, Location pointe sur l'un de ses éléments
    Public ListeLocation As New List(Of Class_Location)
    ''' <summary>
    ''' Must be non-null before ShadingType is assigned, because the setter reads its climate and
    ''' rewrites its fsh_with.
    ''' </summary>
    Public Location As Class_Location

    'Macro-composants : Facade, Roof et OpeningType pointent sur des éléments des listes
    Public ListeMacroComponentFacade As New List(Of Class_MacroComponent)
    Public ListeMacroComponentRoof As New List(Of Class_MacroComponent)
    Public ListeMacroComponentOpening As New List(Of Class_MacroComponent)
    ''' <summary>
    ''' Dereferenced by Uwall, Uroof, Umean_opening, gn and Cm. OpeningType's Name must also be a
    ''' key of gnOuverture.
    ''' </summary>
    Public Facade, Roof, OpeningType As Class_MacroComponent
    Public Uext_floor, Uslopedroof, Ufloorunconditionedspace, Uf As Double

    'Occultations et volets
    Public NightHeatingActivation, DayCoolingActivation As Boolean
    ''' <summary>
    ''' Ratio_intern_walls multiplies the conditioned area to give the internal wall area used in
    ''' Cm. With the default 0.5 and 400 m², that is 200 m².
    ''' </summary>
    Public FrameAreaFraction, Ratio_intern_walls As Double
    ''' <summary>
    ''' Backing field of ShadingType. Writing it directly skips the recomputation of fsh_with done
    ''' by the property setter.
    ''' </summary>
    Private mShadingType As ShaderType
    Public ShadingColor As ShaderColor
    Public Shutter As ShutterType
    ''' <summary>
    ''' Filled in the constructor with one entry for each enum value. The properties read these
    ''' entries at each call, so editing an entry changes every later result.
    ''' </summary>
    Public ShaderTypeDictionary As New Dictionary(Of ShaderType, ShaderStructure)
    Public ShutterTypeDictionary As New Dictionary(Of ShutterType, ShutterStucture)

    'Sol et plancher bas (EN ISO 13370) ; dn_hor et dn_vert en mm
    Public Soil As SoilType
    Public SoilTypeDictionary As New Dictionary(Of SoilType, CoupleLambdaRho)
    Public ConcreteFloorThickness, ConcreteFloorSteel As Double
    ''' <summary>
    ''' DefaultPeri switches both Peri and Aground between the derived values and PeriCustom /
    ''' AgroundCustom.
    ''' </summary>
    Public DefaultPeri As Boolean
    Public PeriCustom, AgroundCustom, wground As Double
    Public GroundFloorType As FloorType
    Public EdgeInsulation As Insulation
    Public dn_hor, dn_vert, Lambdahor, Lambdavert, whor, wvert As Double
    Public BasementType As Heat
    Public h, hz, Airflow As Double

    'Rayonnement et inertie (Km en kJ/(m².K))
    Public DefaultRse As Boolean
    Public RseCustom As Double
    Public Color As ShaderColor
    ''' <summary>
    ''' KmInternalWall is set once in the constructor from the initial façade. It is not re-derived
    ''' when Facade is changed afterwards.
    ''' </summary>
    Public KmExtFloor, KmIntermFloor, KmInternalWall, KmGround, hr As Double

    'Scénarios (W/m²) : (Fonction)(Place)(Dates)(période 0 à 2)
    Public hfunction_beg_place_date, hfunction_end_place_date, Gainfunction_place_date As Double()()()()

    'Conditions intérieures et systèmes
    Public thetaint_sec_H, thetaint_sec_C, nH, nC, hbeg_heating, hend_heating As Double
    ''' <summary>
    ''' Copied from the heating value by InitHeatingCoolingSystem, so the cooling days follow the
    ''' heating days unless set afterwards.
    ''' </summary>
    Public NbDayworking_heating, NbDayworking_cooling As Double
    Public etaheatingType_system As HeatSystem
    Public etacoolingType_system As CoolSystem
    Public etaTypeDHW As DHWSystem
    Public kenergytype_heating, kenergytype_cooling, kenergytype_DHW As EnergyType
    Public HeatSystemDictionary As New Dictionary(Of HeatSystem, Double)
    Public CoolSystemDictionary As New Dictionary(Of CoolSystem, Double)
    ''' <summary>
    ''' Each dictionary holds one efficiency per enum member, User_Defined included (1.0 for heating
    ''' and DHW, 3.0 for cooling), and can be edited in place.
    ''' </summary>
    Public DHWSystemDictionary As New Dictionary(Of DHWSystem, Double)
    Public HeatRecovery As Boolean
    ''' <summary>
    ''' Defaults are set in the constructor to 100 % and 0.75. HeatRecovery itself is switched on
    ''' only for Office and Commercial.
    ''' </summary>
    Public HeatRecoveryPercentage, etahru As Double

    'Eau chaude sanitaire : volume journalier (l/m²) = (X.ln(A) - Y)/A au-delà de 30 m², Z en deçà
    Public thetaw_t, thetaw_outside, DHWenergyreduction, X, Y, Z As Double

    'Calendrier, mois 1 à 12 : jours, durée en Ms, jours ouvrés
    Public MonthDay(12), MonthLength(12), NbDayWorking(12) As Double

    'Coefficients de la méthode mensuelle (EN ISO 13790), relus dans le fichier de paramètres
    Public Fw, fwSuspendedFloor, btr_U, Fr_v, Fr_h As Double
    Public kD_cor_H, kcor_ve_H, kcor_int_H, kcor_H, aH0, TauH0, bH_red As Double
    Public kD_cor_C, kcor_ve_C, kcor_int_C, kcor_C, aC0, TauC0, bC_red As Double

    'Facteur solaire des ouvertures, par nom de composant
    Private gnOuverture As New Dictionary(Of String, Double)
    'fsh_with du fichier climatique (occultation mobile), par lieu
    Private FshFichier As New Dictionary(Of String, Double(,))
    'Facteurs d'énergie primaire par vecteur (EN 15603)
    Private Shared ReadOnly kEnergie() As Double = {2.5, 1.1, 1.1, 1.1, 0.0}
    ''' <summary>
    ''' kEnergie above is indexed by EnergyType ordinal. EnergieChauffage gives the carrier of each
    ''' HeatSystem by position: both gas boilers use gas, the oil boiler liquid fuel, the wood
    ''' boiler solid fuel, and the electric heater and heat pump electricity.
    ''' </summary>
    Private Shared ReadOnly EnergieChauffage() As EnergyType = {EnergyType.GasFuel, EnergyType.GasFuel, EnergyType.LiquidFuel, EnergyType.SolidFuel, EnergyType.Electricity, EnergyType.Electricity}
    ''' <summary>
    ''' By CoolSystem position: the split unit and both chillers use electricity, the absorption
    ''' chiller gas.
    ''' </summary>
    Private Shared ReadOnly EnergieFroid() As EnergyType = {EnergyType.Electricity, EnergyType.Electricity, EnergyType.Electricity, EnergyType.GasFuel}
    ''' <summary>
    ''' By DHWSystem position: electric water heater, gas instantaneous, gas storage, oil boiler,
    ''' heat-pump water heater.
    ''' </summary>
    Private Shared ReadOnly EnergieECS() As EnergyType = {EnergyType.Electricity, EnergyType.GasFuel, EnergyType.GasFuel, EnergyType.LiquidFuel, EnergyType.Electricity}
#End Region

#Region "Propriétés calculées"
    ''' <summary>Type d'occultation ; le changer recalcule les fractions d'utilisation du lieu (GetConstant)</summary>
    Public Property ShadingType As ShaderType
        Get
            Return mShadingType
        End Get
        Set(value As ShaderType)
            mShadingType = value
            ' Only the current Location's fsh_with is rewritten. Other entries of ListeLocation
            ' keep whatever fractions they last had, and assigning Location alone does not rerun
            ' this.
            GetConstant(Location.GeigerClimat, value)
        End Set
    End Property
    Public ReadOnly Property Akitchen As Double
        Get
            ' Residential defaults give 400 m² × 40 / 100 = 160 m², leaving 240 m² to
            ' Aotherconditionedarea.
            Return Aconditionedarea * AkitchenPercentage / 100
        End Get
    End Property
    Public ReadOnly Property Aotherconditionedarea As Double
        Get
            Return Aconditionedarea * AotherconditionedareaPercentage / 100
        End Get
    End Property
    Public ReadOnly Property Alat_opening(ByVal i As Integer) As Double
        Get
            ' Default side 1 gives 120 m² × 20 / 100 = 24 m² of openings, so AlatNet(1) is 96 m².
            Return Alat(i) * AlatPercentage_opening(i) / 100
        End Get
    End Property
    Public ReadOnly Property AlatNet(ByVal i As Integer) As Double
        Get
            Return Alat(i) - Alat_opening(i)
        End Get
    End Property
    Public ReadOnly Property Alat_opening_sum As Double
        Get
            ' With the defaults: 24 + 12 + 24 + 12 = 72 m² of openings, and 288 m² of net wall for
            ' AlatNet_sum.
            Return Alat_opening(1) + Alat_opening(2) + Alat_opening(3) + Alat_opening(4)
        End Get
    End Property
    Public ReadOnly Property AlatNet_sum As Double
        Get
            Return AlatNet(1) + AlatNet(2) + AlatNet(3) + AlatNet(4)
        End Get
    End Property

    Public ReadOnly Property Uwall As Double
        Get
            Return Facade.UValue
        End Get
    End Property
    Public ReadOnly Property Uroof As Double
        Get
            Return Roof.UValue
        End Get
    End Property
    Public ReadOnly Property Umean_opening As Double
        Get
            Return OpeningType.UValue
        End Get
    End Property
    Public ReadOnly Property gn As Double
        Get
            ' Looked up by component name, so OpeningType must be a component registered in
            ' InitComposants. The default Double_glazing_low_emissivity gives 0.63.
            Return gnOuverture(OpeningType.Name)
        End Get
    End Property

    ''' <summary>Facteur solaire du vitrage avec l'occultation baissée, selon sa couleur</summary>
    Public ReadOnly Property ff As Double
        Get
            ' Takes the row of the current ShadingType and the column chosen by ShadingColor. The
            ' defaults InternalRollerBlind and Light give 0.3, and Dark falls into Case Else.
            Select Case ShadingColor
                Case ShaderColor.Light : Return ShaderTypeDictionary(ShadingType).Light
                Case ShaderColor.Intermediate : Return ShaderTypeDictionary(ShadingType).Intermediate
                Case Else : Return ShaderTypeDictionary(ShadingType).Dark
            End Select
        End Get
    End Property
    Public ReadOnly Property Rsh As Double
        Get
            ' The default PlasticRollerShutter gives Rsh 0.1.
            Return ShutterTypeDictionary(Shutter).Rsh
        End Get
    End Property
    Public ReadOnly Property DeltaRhigh As Double
        Get
            ' With Rsh 0.1, the constructor derives 0.115, 0.165 and 0.22 for the high, average
            ' and low permeability cases.
            Return ShutterTypeDictionary(Shutter).DeltaRhigh
        End Get
    End Property
    Public ReadOnly Property DeltaRavg As Double
        Get
            Return ShutterTypeDictionary(Shutter).DeltaRavg
        End Get
    End Property
    Public ReadOnly Property DeltaRlow As Double
        Get
            Return ShutterTypeDictionary(Shutter).DeltaRlow
        End Get
    End Property

    Public ReadOnly Property Lambda As Double
        Get
            ' The default Unknown soil gives λ 2.0 W/(m.K) and ρc 2 000 000 J/(m3.K).
            Return SoilTypeDictionary(Soil).Lambda
        End Get
    End Property
    Public ReadOnly Property RhoC As Double
        Get
            Return SoilTypeDictionary(Soil).Rho
        End Get
    End Property
    ''' <summary>Périmètre exposé : contour du bâtiment plus celui du patio (lb0 x wb0)</summary>
    Public ReadOnly Property Peri As Double
        Get
            If Not DefaultPeri Then Return PeriCustom
            ' The patio perimeter is added only when lb0·wb0 > 0. Example: a 20 × 10 building
            ' gives 60 m, and with a 4 × 3 patio 60 + 14 = 74 m.
            Return 2 * (lb + wb) + If(lb0 * wb0 > 0, 2 * (lb0 + wb0), 0)
        End Get
    End Property
    Public ReadOnly Property Aground As Double
        Get
            If Not DefaultPeri Then Return AgroundCustom
            ' Same example: 200 − 12 = 188 m². Without a patio the ground area equals the
            ' footprint, 200 m².
            Return lb * wb - lb0 * wb0
        End Get
    End Property

    Public ReadOnly Property Rse As Double
        Get
            Return If(DefaultRse, 0.04, RseCustom)
        End Get
    End Property
    ''' <summary>Absorption solaire des parois opaques (EN ISO 13790, 11.4.5)</summary>
    Public ReadOnly Property alphas_c As Double
        Get
            Select Case Color
                ' The default Color is Intermediate, giving 0.6. Dark and any other value take
                ' 0.9.
                Case ShaderColor.Light : Return 0.3
                Case ShaderColor.Intermediate : Return 0.6
                Case Else : Return 0.9
            End Select
        End Get
    End Property
    ''' <summary>Ecart entre air extérieur et ciel (EN ISO 13790, 11.4.6)</summary>
    Public ReadOnly Property deltathetaer As Double
        Get
            Select Case Location.Climat
                Case Climate.SubPolar : Return 9
                Case Climate.Tropics : Return 13
                Case Else : Return 11
            End Select
        End Get
    End Property
    ''' <summary>
    ''' Capacité thermique interne en J/K (EN ISO 13790, 12.3.1) : Km (kJ/(m².K)) des parois
    ''' multipliés par leurs aires ; planchers intermédiaires = surface conditionnée - plancher bas,
    ''' murs intérieurs = Ratio_intern_walls x surface conditionnée.
    ''' </summary>
    Public ReadOnly Property Cm As Double
        Get
            ' With the defaults: façade 150 × 288 = 43 200, roof 150 × 200 = 30 000, ext. floor 0,
            ' ground 110 × 200 = 22 000, intermediate floors 150 × (400 − 200) = 30 000, internal
            ' walls 300 × 0.5 × 400 = 60 000. The total is 185 200 kJ/K, i.e. Cm = 1.852e8 J/K.
            ' Math.Max keeps the intermediate-floor term at 0 when Aground exceeds the conditioned
            ' area.
            Return 1000 * (Facade.km * AlatNet_sum + Roof.km * Aroof + KmExtFloor * Aext_floor + KmGround * Aground _
                + KmIntermFloor * Math.Max(0, Aconditionedarea - Aground) + KmInternalWall * Ratio_intern_walls * Aconditionedarea)
        End Get
    End Property

    Public ReadOnly Property etaheatingefficiency_system As Double
        Get
            ' The residential default, a gas condensing boiler, gives 0.92. The HeatPump entry
            ' (3.0) is a COP, not a fraction.
            Return HeatSystemDictionary(etaheatingType_system)
        End Get
    End Property
    Public ReadOnly Property etacoolingefficiency_system As Double
        Get
            Return CoolSystemDictionary(etacoolingType_system)
        End Get
    End Property
    Public ReadOnly Property etaDHWefficiency As Double
        Get
            Return DHWSystemDictionary(etaTypeDHW)
        End Get
    End Property
    Public ReadOnly Property kenergyHeatingValue As Double
        Get
            ' Example: GasFuel (ordinal 1) returns 1.1 and Electricity returns 2.5.
            Return kEnergie(kenergytype_heating)
        End Get
    End Property
    Public ReadOnly Property kenergyCoolingValue As Double
        Get
            Return kEnergie(kenergytype_cooling)
        End Get
    End Property
    Public ReadOnly Property kenergyDHWValue As Double
        Get
            Return kEnergie(kenergytype_DHW)
        End Get
    End Property
#End Region

#Region "Constructeur"
    ''' <summary>
    ''' The order of steps matters. Components must exist before Facade, Roof and OpeningType are
    ''' picked. Location must be set before ShadingType is assigned. Facade must be set before
    ''' KmInternalWall. The scenarios must be allocated before InitOccupancyLightning. Shutter and
    ''' ShadingType must be set before InitIndoorConditions reads them.
    ''' </summary>
    Public Sub New()
        'Calendrier
        Dim Jours() As Double = {0, 31, 28, 31, 30, 31, 30, 31, 31, 30, 31, 30, 31}
        ' Index 0 of the day table is a placeholder so months run 1 to 12. February is always 28
        ' days.
        For m As Integer = 1 To 12
            MonthDay(m) = Jours(m)
            ' One day is 86 400 s = 0.0864 Ms, so January is 31 × 0.0864 = 2.6784 Ms.
            MonthLength(m) = Jours(m) * 0.0864
            ' Math.Round uses banker's rounding by default: January 31 × 5/7 = 22.14 gives 22,
            ' June 30 × 5/7 = 21.43 gives 21, and February gives 20.
            NbDayWorking(m) = Math.Round(Jours(m) * 5 / 7)
        Next

        'Lieux : l'absence du fichier laisse la liste vide et un lieu vierge
        Dim Fichier As String = IO.Path.Combine(IO.Path.GetDirectoryName(GetType(Class_Data).Assembly.Location), FICHIERCLIMAT)
        ' The path is resolved next to the assembly rather than in the current directory. Without
        ' the file, the list stays empty.
        If IO.File.Exists(Fichier) Then Class_Location.ReadInFile(Fichier, ListeLocation)
        For Each Lieu As Class_Location In ListeLocation
            ' Clone gives an independent copy of the Double array. This matters because
            ' GetConstant overwrites Location.fsh_with in place and must be able to restore the
            ' file values after NoShading or fixed shading.
            FshFichier(Lieu.Location) = CType(Lieu.fsh_with.Clone, Double(,))
        Next
        Location = Class_Location.Element(ListeLocation, LIEUDEFAUT)
        If Location Is Nothing Then Location = If(ListeLocation.Count > 0, ListeLocation(0), New Class_Location)

        InitComposants()
        Facade = ListeMacroComponentFacade(0)
        Roof = ListeMacroComponentRoof(0)
        ' Facade and Roof take the first entries, but the opening takes index 1:
        ' Double_glazing_low_emissivity, U 1.8.
        OpeningType = ListeMacroComponentOpening(1)

        'Rendements (saisonniers ; COP / EER pour pompes à chaleur et groupes froids)
        Dim Rend() As Double = {0.92, 0.8, 0.78, 0.7, 0.95, 3.0, 1.0}
        ' Rend(Sys) uses the enum ordinal, so each array must have as many values as the enum has
        ' members. Example: HeatPump is ordinal 5, giving 3.0.
        For Each Sys As HeatSystem In [Enum].GetValues(GetType(HeatSystem)) : HeatSystemDictionary(Sys) = Rend(Sys) : Next
        Rend = {3.0, 2.8, 4.0, 0.7, 3.0}
        For Each Sys As CoolSystem In [Enum].GetValues(GetType(CoolSystem)) : CoolSystemDictionary(Sys) = Rend(Sys) : Next
        Rend = {0.9, 0.85, 0.75, 0.75, 2.5, 1.0}
        For Each Sys As DHWSystem In [Enum].GetValues(GetType(DHWSystem)) : DHWSystemDictionary(Sys) = Rend(Sys) : Next

        'Facteur solaire avec occultation (clair, moyen, foncé), vitrage double courant
        Dim Occ(,) As Double = {{0, 0, 0}, {0.33, 0.38, 0.43}, {0.3, 0.36, 0.42}, {0.35, 0.4, 0.44}, {0.28, 0.32, 0.36},
            {0.25, 0.3, 0.36}, {0.27, 0.32, 0.38}, {0.1, 0.12, 0.14}, {0.06, 0.07, 0.08}, {0.05, 0.06, 0.07},
            {0.15, 0.17, 0.19}, {0.15, 0.18, 0.21}, {0.1, 0.13, 0.16}, {0.05, 0.06, 0.07}, {0.3, 0.3, 0.3}, {0.3, 0.3, 0.3}}
        ' The row is the ShaderType ordinal, and the columns are light, intermediate and dark. The
        ' NoShading row is all zeros.
        For Each Sh As ShaderType In [Enum].GetValues(GetType(ShaderType))
            ShaderTypeDictionary(Sh) = New ShaderStructure(Occ(Sh, 0), Occ(Sh, 1), Occ(Sh, 2))
        Next

        'Volets (EN ISO 10077-1, annexe G) : Rsh, puis deltaR selon la perméabilité à l'air
        Dim R() As Double = {0, 0.01, 0.05, 0.01, 0.1, 0.15, 0.1, 0.15, 0.2, 0.23, 0.3, 0.1, 0.01, 0.4, 0.01, 0.15}
        For Each Sht As ShutterType In [Enum].GetValues(GetType(ShutterType))
            ' A new ShutterStucture starts with all fields zero, which is what NoShutter keeps.
            Dim V As New ShutterStucture
            V.Rsh = R(Sht)
            If Sht = ShutterType.ExternalVenetianBlind Then
                'perméabilité très élevée
                V.DeltaRhigh = 0.08 : V.DeltaRavg = 0.08 : V.DeltaRlow = 0.08
            ElseIf Sht <> ShutterType.NoShutter Then
                ' Example for PlasticRollerShutter (Rsh 0.1): 0.025 + 0.09 = 0.115, 0.055 + 0.11 =
                ' 0.165, 0.08 + 0.14 = 0.22.
                V.DeltaRhigh = 0.25 * V.Rsh + 0.09 : V.DeltaRavg = 0.55 * V.Rsh + 0.11 : V.DeltaRlow = 0.8 * V.Rsh + 0.14
            End If
            ShutterTypeDictionary(Sht) = V
        Next

        'Sols (EN ISO 13370, tableau 7) : lambda W/(m.K), rho.c J/(m3.K)
        Dim Sols(,) As Double = {{1.5, 3000000.0}, {2.0, 2000000.0}, {3.5, 2000000.0}, {2.0, 2000000.0}, {2.0, 2000000.0}}
        For Each S As SoilType In [Enum].GetValues(GetType(SoilType))
            Dim C As New CoupleLambdaRho
            C.Lambda = Sols(S, 0) : C.Rho = Sols(S, 1)
            SoilTypeDictionary(S) = C
        Next

        'Scénarios
        hfunction_beg_place_date = NouveauScenario()
        hfunction_end_place_date = NouveauScenario()
        Gainfunction_place_date = NouveauScenario()

        ' Must run before PeriCustom and AgroundCustom are seeded, because Peri and Aground read
        ' lb and wb.
        InitGeometry()
        Fglazing_sh_roof = 1
        Uext_floor = 0.3 : Uslopedroof = 0.25 : Ufloorunconditionedspace = 0.3 : Uf = 0.5

        ' Assigning the property rather than the field runs GetConstant for the chosen location.
        ShadingType = ShaderType.InternalRollerBlind : ShadingColor = ShaderColor.Light
        Shutter = ShutterType.PlasticRollerShutter
        FrameAreaFraction = 0.3 : Ratio_intern_walls = 0.5

        Soil = SoilType.Unknown
        ' The custom values are seeded with the derived 60 m and 200 m², so turning DefaultPeri
        ' off starts from the same numbers.
        DefaultPeri = True : PeriCustom = Peri : AgroundCustom = Aground
        wground = 0.3
        GroundFloorType = FloorType.SlabonGroundFloor : EdgeInsulation = Insulation.None
        dn_hor = 50 : dn_vert = 50 : Lambdahor = 0.035 : Lambdavert = 0.035 : whor = 1 : wvert = 1
        BasementType = Heat.Heated : h = 0.5 : hz = 1 : Airflow = 4

        DefaultRse = True : RseCustom = 0.04 : Color = ShaderColor.Intermediate
        ' 2 × Facade.km with the first façade gives 300 kJ/(m².K).
        KmExtFloor = 110 : KmIntermFloor = 150 : KmInternalWall = 2 * Facade.km : KmGround = 110 : hr = 4.5

        thetaw_t = 55 : thetaw_outside = 10 : DHWenergyreduction = 0
        X = 40.71 : Y = 111.3 : Z = 0.9
        HeatRecoveryPercentage = 100 : etahru = 0.75

        Fw = 0.9 : fwSuspendedFloor = 0.05 : btr_U = 0.9 : Fr_v = 0.5 : Fr_h = 1
        kD_cor_H = 1 : kcor_ve_H = 1 : kcor_int_H = 1 : kcor_H = 1 : aH0 = 1 : TauH0 = 15 : bH_red = 3
        kD_cor_C = 1 : kcor_ve_C = 1 : kcor_int_C = 1 : kcor_C = 1 : aC0 = 1 : TauC0 = 15 : bC_red = 3

        ' Each Init routine below can be called again later with another type to reset its part of
        ' the defaults.
        Building = BuildingType.Residential
        InitArea(Building)
        InitOccupancyLightning(Building)
        InitIndoorConditions(Building)
        InitHeatingCoolingSystem(Building)
        InitDHWSystemType(Building)
    End Sub

    'Géométrie par défaut
    Public Sub InitGeometry()
        ' The defaults describe a 20 × 10 m footprint with nbfl = 1 and 3 m storeys.
        lb = 20 : wb = 10 : nbfl = 1 : hfloor = 3 : hfloorceiling = 2.7
        lAreaDefaut = True
        Aroof = lb * wb
        ' Counts nbfl + 1 levels: 2 × 200 = 400 m².
        Aconditionedarea = (nbfl + 1) * lb * wb
        For i As Integer = 1 To 4
            ' The height is (nbfl + 1) × hfloor = 6 m, giving 120 m² on sides 1 and 3 and 60 m² on
            ' sides 2 and 4.
            Alat(i) = (nbfl + 1) * If(i Mod 2 = 1, lb, wb) * hfloor
            AlatPercentage_opening(i) = 20
            Fglazing_sh(i) = 1
            Fwall_sh(i) = 1
        Next
    End Sub

    Private Shared Function NouveauScenario() As Double()()()()
        ' Builds a 2 × 2 × 2 jagged array of three-period arrays, all zero. The sizes match the
        ' two members each of Fonction, Place and Dates.
        Dim S(1)()()() As Double
        For f As Integer = 0 To 1
            S(f) = New Double(1)()() {}
            For p As Integer = 0 To 1
                S(f)(p) = New Double(1)() {New Double(2) {}, New Double(2) {}}
            Next
        Next
        Return S
    End Function
#End Region

#Region "Initialisations par type de bâtiment"
    ''' <summary>Part de la surface conditionnée : séjour+cuisine, bureaux, vente ou production / autres locaux</summary>
    Public Sub InitArea(ByVal Bat As BuildingType)
        ' Residential 40 %, Office 60 %, Commercial and Industrial 70 %.
        AkitchenPercentage = If(Bat = BuildingType.Residential, 40, If(Bat = BuildingType.Office, 60, 70))
        AotherconditionedareaPercentage = 100 - AkitchenPercentage
    End Sub

    ''' <summary>
    ''' Apports internes (W/m²) sur trois périodes : 7-17 h, 17-23 h, puis 23-7 h (occupation) ou
    ''' 0-7 h (éclairage). Logements et bureaux selon EN ISO 13790, tableaux G.8 et G.9.
    ''' Ordre des valeurs : occupation puis éclairage ; lundi-vendredi puis samedi-dimanche ;
    ''' Kitchen puis Other.
    ''' </summary>
    Public Sub InitOccupancyLightning(ByVal Bat As BuildingType)
        Dim G() As Double
        Select Case Bat
            Case BuildingType.Office
                G = {20, 2, 2, 8, 1, 1, 2, 2, 2, 1, 1, 1, 10, 2, 0, 5, 1, 0, 0, 0, 0, 1, 1, 0}
            Case BuildingType.Commercial
                G = {15, 8, 1, 5, 2, 1, 15, 4, 1, 5, 1, 1, 15, 8, 0, 5, 2, 0, 15, 2, 0, 5, 1, 0}
            Case BuildingType.Industrial
                G = {15, 8, 2, 5, 2, 1, 2, 2, 2, 1, 1, 1, 8, 8, 0, 4, 2, 0, 0, 0, 0, 1, 1, 0}
            Case Else
                G = {8, 20, 2, 1, 1, 6, 8, 20, 2, 2, 4, 6, 1, 4, 0, 0, 1, 0, 2, 4, 0, 0.5, 1, 0}
        End Select
        ' k advances through G three values at a time. The loops run F outermost, then D, then P,
        ' while the arrays are indexed F, P, D. Example: residential Light, StoS, Other is the
        ' last triple, G(21..23) = 0.5, 1, 0.
        Dim k As Integer = 0
        For Each F As Fonction In {Fonction.Occupancy, Fonction.Light}
            For Each D As Dates In {Dates.MtoF, Dates.StoS}
                For Each P As Place In {Place.Kitchen, Place.Other}
                    Dim Debut() As Double = {7, 17, If(F = Fonction.Occupancy, 23, 0)}
                    Dim Fin() As Double = {17, 23, 7}
                    For i As Integer = 0 To 2
                        hfunction_beg_place_date(F)(P)(D)(i) = Debut(i)
                        hfunction_end_place_date(F)(P)(D)(i) = Fin(i)
                        Gainfunction_place_date(F)(P)(D)(i) = G(k + i)
                    Next
                    k += 3
                Next
            Next
        Next
    End Sub

    ''' <summary>Consignes (°C), renouvellement d'air (vol/h) ; volets fermés la nuit dans les logements</summary>
    Public Sub InitIndoorConditions(ByVal Bat As BuildingType)
        thetaint_sec_H = If(Bat = BuildingType.Industrial, 18, 20)
        thetaint_sec_C = 26
        ' Residential 0.5, Commercial 1.5, Office and Industrial 1.0. nC then copies nH.
        nH = If(Bat = BuildingType.Residential, 0.5, If(Bat = BuildingType.Commercial, 1.5, 1.0))
        nC = nH
        ' Reads the current Shutter, so the shutter must be chosen before this call. A
        ' non-residential building never gets night activation here.
        NightHeatingActivation = Bat = BuildingType.Residential And Shutter <> ShutterType.NoShutter
        ' Reads the current ShadingType, which must be set before this call.
        DayCoolingActivation = ShadingType <> ShaderType.NoShading
    End Sub

    ''' <summary>Horaires et jours de chauffage / refroidissement, systèmes et récupération de chaleur</summary>
    Public Sub InitHeatingCoolingSystem(ByVal Bat As BuildingType)
        Select Case Bat
            Case BuildingType.Office
                hbeg_heating = 7 : hend_heating = 19 : NbDayworking_heating = 5
                etaheatingType_system = HeatSystem.GasCondensingBoiler : etacoolingType_system = CoolSystem.AirCooledChiller
            Case BuildingType.Commercial
                hbeg_heating = 8 : hend_heating = 20 : NbDayworking_heating = 6
                etaheatingType_system = HeatSystem.GasCondensingBoiler : etacoolingType_system = CoolSystem.AirCooledChiller
            Case BuildingType.Industrial
                hbeg_heating = 6 : hend_heating = 22 : NbDayworking_heating = 5
                etaheatingType_system = HeatSystem.GasStandardBoiler : etacoolingType_system = CoolSystem.AirCooledChiller
            Case Else
                ' Residential heating runs 0 to 24 h on all seven days.
                hbeg_heating = 0 : hend_heating = 24 : NbDayworking_heating = 7
                etaheatingType_system = HeatSystem.GasCondensingBoiler : etacoolingType_system = CoolSystem.SplitAirConditioner
        End Select
        NbDayworking_cooling = NbDayworking_heating
        HeatRecovery = Bat = BuildingType.Office Or Bat = BuildingType.Commercial
        ' Runs after the system types are chosen, so the energy carriers follow them.
        InitHeatingnergyUsed(etaheatingType_system)
        InitCoolingnergyUsed(etacoolingType_system)
    End Sub

    Public Sub InitDHWSystemType(ByVal Bat As BuildingType)
        Select Case Bat
            ' Office and Commercial fall into Case Else and get an electric water heater.
            Case BuildingType.Residential : etaTypeDHW = DHWSystem.GasInstantaneousHeater
            Case BuildingType.Industrial : etaTypeDHW = DHWSystem.GasStorageHeater
            Case Else : etaTypeDHW = DHWSystem.ElectricWaterHeater
        End Select
        InitDHWEnergyUsed(etaTypeDHW)
    End Sub
#End Region

#Region "Initialisations par équipement"
    ''' <summary>L'occultation n'est utilisée en refroidissement que si elle existe</summary>
    Public Sub InitShadingDevice(ByVal Sh As ShaderType)
        ' Unlike InitIndoorConditions, this ignores the building type.
        DayCoolingActivation = Sh <> ShaderType.NoShading
    End Sub
    Public Sub InitShutterDevice(ByVal Sht As ShutterType)
        ' Unlike InitIndoorConditions, a shutter switches night activation on for any building
        ' type.
        NightHeatingActivation = Sht <> ShutterType.NoShutter
    End Sub

    ''' <summary>Vecteur énergétique du système ; un système User_Defined garde le vecteur choisi</summary>
    Public Sub InitHeatingnergyUsed(ByVal Sys As HeatSystem)
        ' User_Defined keeps whatever carrier was set before. Other systems take their carrier
        ' from EnergieChauffage by ordinal.
        If Sys <> HeatSystem.User_Defined Then kenergytype_heating = EnergieChauffage(Sys)
    End Sub
    Public Sub InitCoolingnergyUsed(ByVal Sys As CoolSystem)
        If Sys <> CoolSystem.User_Defined Then kenergytype_cooling = EnergieFroid(Sys)
    End Sub
    Public Sub InitDHWEnergyUsed(ByVal Sys As DHWSystem)
        If Sys <> DHWSystem.User_Defined Then kenergytype_DHW = EnergieECS(Sys)
    End Sub

    ''' <summary>
    ''' Constantes du lieu selon l'occultation : fraction du temps où elle est baissée (fsh_with).
    ''' Une occultation mobile suit le fichier climatique (baissée au-delà de 300 W/m² sur la
    ''' fenêtre), une occultation fixe est toujours en place, l'absence d'occultation vaut 0. La
    ''' classe climatique est celle du lieu : les fractions du fichier en tiennent déjà compte.
    ''' </summary>
    Public Sub GetConstant(ByVal Climat As GeigerClimate, ByVal Sh As ShaderType)
        ' When the current location was not read from the file, as with the blank Class_Location
        ' used when Locations.csv is absent, fsh_with is left untouched.
        If Not FshFichier.ContainsKey(Location.Location) Then Exit Sub
        Dim Ref As Double(,) = FshFichier(Location.Location)
        For m As Integer = 1 To 12
            For s As Integer = 1 To 4
                Select Case Sh
                    Case ShaderType.NoShading : Location.fsh_with(m, s) = 0
                    ' Fixed devices are counted as lowered in every month and on every side,
                    ' movable devices as in the stored file copy.
                    Case ShaderType.ExternalFixedLouvres, ShaderType.Overhang : Location.fsh_with(m, s) = 1
                    Case Else : Location.fsh_with(m, s) = Ref(m, s)
                End Select
            Next
        Next
    End Sub
#End Region

#Region "Macro-composants"
    ''' <summary>
    ''' The Materiau ordinal is the row of ProfilA1A3 and the index into Recyclage and Credit, so
    ''' the order must match those tables.
    ''' </summary>
    Private Enum Materiau
        Concrete
        Brick
        MineralWool
        EPS
        Steel
        Timber
        Gypsum
        Glass
        PVC
        Bitumen
    End Enum

    ''' <summary>
    ''' Impacts A1-A3 par kg de matériau, dans l'ordre de Class_MacroComponent.Remplir : GWP, ODP,
    ''' AP, EP, POCP, ADP_e, ADP_ff, RPE, RER, RPE_total, Non_RPE, Non_RER, NonRPE_total, SM, RSF,
    ''' Non_RSF, NFW, HWD, Non_HWD, RWD, CR, MR, MER, EE (valeurs génériques de déclarations
    ''' environnementales).
    ''' </summary>
    Private Shared ReadOnly ProfilA1A3()() As Double = {
        New Double() {0.1, 0.000000003, 0.00023, 0.000035, 0.000018, 0.00000004, 0.45, 0.03, 0, 0.03, 0.48, 0, 0.48, 0.005, 0, 0.01, 0.0003, 0.000001, 0.001, 0.000002, 0, 0, 0, 0},
        New Double() {0.17, 0.000000006, 0.0003, 0.00005, 0.00003, 0.00000003, 2.2, 0.25, 0, 0.25, 2.4, 0, 2.4, 0.02, 0, 0, 0.0005, 0.000002, 0.002, 0.00003, 0, 0, 0, 0},
        New Double() {1.25, 0.00000005, 0.008, 0.001, 0.0006, 0.000002, 14.5, 1.6, 0, 1.6, 16, 0, 16, 0.1, 0, 0, 0.004, 0.00001, 0.05, 0.0005, 0, 0, 0, 0},
        New Double() {3.3, 0.00000001, 0.009, 0.0009, 0.008, 0.000001, 85, 1, 0, 1, 46, 42, 88, 0, 0, 0, 0.008, 0.00001, 0.02, 0.0001, 0, 0, 0, 0},
        New Double() {2.5, 0.0000001, 0.008, 0.0008, 0.001, 0.0001, 25, 1.4, 0, 1.4, 27, 0, 27, 0.15, 0, 0, 0.006, 0.00003, 0.1, 0.0001, 0, 0, 0, 0},
        New Double() {0.12, 0.00000001, 0.0009, 0.0002, 0.0002, 0.0000001, 1.6, 2, 17, 19, 1.8, 0, 1.8, 0, 0, 0, 0.0006, 0.000001, 0.005, 0.00001, 0, 0, 0, 0},
        New Double() {0.25, 0.000000015, 0.0004, 0.00006, 0.00005, 0.0000001, 3.5, 0.3, 0, 0.3, 3.8, 0, 3.8, 0.05, 0, 0, 0.001, 0.000001, 0.005, 0.00002, 0, 0, 0, 0},
        New Double() {1.3, 0.0000001, 0.009, 0.0012, 0.0004, 0.000002, 15, 1, 0, 1, 17, 0, 17, 0.2, 0, 0, 0.004, 0.00001, 0.05, 0.0003, 0, 0, 0, 0},
        New Double() {2.6, 0.00000002, 0.007, 0.0007, 0.0006, 0.000001, 55, 2, 0, 2, 32, 25, 57, 0, 0, 0, 0.008, 0.00002, 0.03, 0.0004, 0, 0, 0, 0},
        New Double() {0.9, 0.00000002, 0.004, 0.0005, 0.0005, 0.0000001, 48, 0.5, 0, 0.5, 10, 38, 48, 0, 0, 0, 0.002, 0.000005, 0.01, 0.0001, 0, 0, 0, 0}}
    'Part recyclée en fin de vie, et part de la charge de production évitée par le recyclage (module D)
    Private Shared ReadOnly Recyclage() As Double = {0.7, 0.5, 0, 0, 0.95, 0, 0, 0.3, 0.3, 0}
    ''' <summary>
    ''' Recyclage and Credit are indexed by Materiau. Example for steel: 95 % is recycled, and 60 %
    ''' of its A1-A3 burden is credited in module D.
    ''' </summary>
    Private Shared ReadOnly Credit() As Double = {0.05, 0.05, 0, 0, 0.6, 0, 0, 0.2, 0.5, 0}
    'Transport par camion, par t.km ; mise en décharge de déchets inertes, par kg
    Private Shared ReadOnly Camion() As Double = {0.09, 0.000000017, 0.00035, 0.00008, 0.00004, 0.000000003, 1.3, 0.05, 0, 0.05, 1.35, 0, 1.35, 0, 0, 0, 0.00015, 0.000001, 0.0001, 0.000002, 0, 0, 0, 0}
    ''' <summary>
    ''' Camion and Decharge use the same 24-indicator order as ProfilA1A3, so their element k adds
    ''' to the same indicator.
    ''' </summary>
    Private Shared ReadOnly Decharge() As Double = {0.016, 0.0000000006, 0.00011, 0.000025, 0.000008, 0.000000001, 0.21, 0.02, 0, 0.02, 0.22, 0, 0.22, 0, 0, 0, 0.00005, 0, 1, 0.000002, 0, 0, 0, 0}
    'Distances de transport (km) vers le chantier (A4) et vers le traitement des déchets (C2)
    Private Const DISTANCEA4 As Double = 100
    Private Const DISTANCEC2 As Double = 50

    ''' <summary>
    ''' Façades, toitures et ouvertures : U (W/(m².K)), km (kJ/(m².K)), couches en kg/m². Les quatre
    ''' premières ouvertures sont celles du mode normal.
    ''' </summary>
    Private Sub InitComposants()
        ' Masses are in kg/m² and pair with the materials by position. Composant turns them into
        ' the life-cycle stages.
        ListeMacroComponentFacade.Add(Composant("Concrete_wall_ETICS", 0.25, 150, {Materiau.Concrete, Materiau.EPS}, {480, 2.8}))
        ListeMacroComponentFacade.Add(Composant("Brick_wall_insulated", 0.26, 100, {Materiau.Brick, Materiau.MineralWool}, {160, 6}))
        ListeMacroComponentFacade.Add(Composant("Steel_sandwich_panel", 0.3, 10, {Materiau.Steel, Materiau.MineralWool}, {7.9, 15}))
        ListeMacroComponentFacade.Add(Composant("Timber_frame_wall", 0.22, 25, {Materiau.Timber, Materiau.MineralWool, Materiau.Gypsum}, {12, 4.8, 20}))

        ListeMacroComponentRoof.Add(Composant("Concrete_roof", 0.18, 150, {Materiau.Concrete, Materiau.EPS, Materiau.Bitumen}, {480, 3.6, 5}))
        ListeMacroComponentRoof.Add(Composant("Steel_deck_roof", 0.21, 10, {Materiau.Steel, Materiau.MineralWool, Materiau.Bitumen}, {8, 27, 5}))
        ListeMacroComponentRoof.Add(Composant("Timber_roof", 0.17, 20, {Materiau.Timber, Materiau.MineralWool, Materiau.Gypsum, Materiau.Bitumen}, {20, 6.6, 10, 5}))

        Dim Fen() As Materiau = {Materiau.Glass, Materiau.PVC, Materiau.Steel}
        ListeMacroComponentOpening.Add(Composant("double_glazing", 2.8, 0, Fen, {20, 12, 4}))
        ListeMacroComponentOpening.Add(Composant("Double_glazing_low_emissivity", 1.8, 0, Fen, {20, 12, 4}))
        ListeMacroComponentOpening.Add(Composant("Double_glazing_low_emissivity2", 1.4, 0, Fen, {20, 12, 4}))
        ListeMacroComponentOpening.Add(Composant("Double_glazing_low_emissivity3", 1.1, 0, Fen, {20, 12, 4}))
        ListeMacroComponentOpening.Add(Composant("Triple_glazing", 0.8, 0, Fen, {30, 13, 4}))
        ' Pairs by list position with the five openings. gn then reads the factor back by
        ' component name, so names must be unique.
        Dim Facteurs() As Double = {0.75, 0.63, 0.6, 0.5, 0.5}
        For i As Integer = 0 To ListeMacroComponentOpening.Count - 1
            gnOuverture(ListeMacroComponentOpening(i).Name) = Facteurs(i)
        Next
    End Sub

    ''' <summary>
    ''' Builds one component and fills five stages of 24 indicators each: 0 A1-A3, 1 A4, 2 C2, 3 C4
    ''' and 4 D, summed over its material layers.
    ''' </summary>
    Private Shared Function Composant(ByVal Nom As String, ByVal U As Double, ByVal km As Double, ByVal Mat() As Materiau, ByVal Masse() As Double) As Class_MacroComponent
        Dim C As New Class_MacroComponent
        C.Name = Nom : C.UValue = U : C.km = km
        Dim Etapes(4)() As Double
        For e As Integer = 0 To 4 : Etapes(e) = New Double(23) {} : Next
        For j As Integer = 0 To Mat.Length - 1
            'en t/m², les impacts des résultats étant par t de matériau (t CO2 eq)
            Dim m As Double = Masse(j) / 1000
            ' r is the recycled share. After the indicator loop, index 21 (MR in the Remplir
            ' order) of the C4 stage also receives m·r, e.g. 0.336 t for 480 kg of concrete.
            Dim r As Double = Recyclage(Mat(j))
            For k As Integer = 0 To 23
                ' Example for 480 kg of concrete (m = 0.48), GWP: A1-A3 is 0.48 × 0.1 = 0.048 and
                ' A4 is 0.48 × 100 × 0.09 / 1000 = 0.00432.
                Etapes(0)(k) += m * ProfilA1A3(Mat(j))(k)
                Etapes(1)(k) += m * DISTANCEA4 * Camion(k) / 1000
                Etapes(2)(k) += m * DISTANCEC2 * Camion(k) / 1000
                ' Only the non-recycled share is landfilled: 0.48 × 0.3 × 0.016 = 0.002304. Module
                ' D credits −0.48 × 0.7 × 0.05 × 0.1 = −0.00168.
                Etapes(3)(k) += m * (1 - r) * Decharge(k)
                Etapes(4)(k) -= m * r * Credit(Mat(j)) * ProfilA1A3(Mat(j))(k)
            Next
            'matériaux destinés au recyclage
            Etapes(3)(21) += m * r
        Next
        Dim Noms() As String = {"RemplirA1A3", "RemplirA4", "RemplirC2", "RemplirC4", "RemplirD"}
        For e As Integer = 0 To 4
            ' CallByName resolves the Remplir methods by name at run time, so renaming one fails
            ' only when this runs. The Object array expands into 24 separate ParamArray arguments.
            CallByName(C, Noms(e), CallType.Method, Etapes(e).Cast(Of Object).ToArray)
        Next
        Return C
    End Function
#End Region

End Class
