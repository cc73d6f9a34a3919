' Computes the material masses of a building or bridge structure (concrete, steel, deck, wood) and
' turns them into life-cycle impacts per phase. The mass properties build on one another: floor
' concrete and deck mass depend on floor area and floor type, and steel, concrete and wood totals
' are summed per structure type. Ratio properties split those totals between mixer and regular
' concrete, or between train and truck transport. GetImpact chooses the building or bridge path by
' structure type, then the phase and impact type select a module calculation. That calculation
' writes its breakdown into the Class_Impact taken from ListImpact and returns the total. Module B
' calls UsePhase.Calcul before reading its heating, cooling and hot-water results.
Option Strict Off
Option Explicit On

Imports System.Math

Partial Public Class Cls_Structure

    ' End of Life

    Private Sub MAJ_DonneesBacs()
        ' Plain slabs have no steel deck, so the deck data is refreshed only for other floor
        ' types.
        If Floor.Type <> Enu_TypeFloor.PlainSlab Then
            ' BacsAcier is the deck catalogue keyed by label. The current deck's minimum concrete
            ' values, and the surface mass for its first thickness, are copied from the matching
            ' entry so the later mass calculations use catalogue values.
            If BacsAcier.ContainsKey(Bac.Label) Then
                'Mise à jour des données du bac
                Bac.vConSlabMin = BacsAcier(Bac.Label).vConSlabMin
                Bac.dSlabMin = BacsAcier(Bac.Label).dSlabMin
                Dim iEp As Integer
                ' The position of the deck's first thickness in the catalogue entry selects which
                ' mSurf value applies. A result of -1 is treated as no match and leaves
                ' Bac.mSurf(0) unchanged.
                iEp = BacsAcier(Bac.Label).GetIndiceEpaisseur(Bac.Epaisseur(0))
                If iEp > -1 Then
                    Bac.mSurf(0) = BacsAcier(Bac.Label).mSurf(iEp)
                End If
            Else
                ' An unknown label only raises a warning; the deck keeps whatever values it
                ' already held.
                UserWarning("Bac pas dans la base")
            End If
        End If
    End Sub

#Region "Masses"
    Public ReadOnly Property MasseTotalePlancher() As Double
        Get
            ' Sum of floor concrete, floor reinforcement and steel deck. Each part returns 0 when
            ' it does not apply; for example, a plain slab contributes no deck mass.
            MasseTotalePlancher = MasseTotaleBetonPlancher + Floor.MasseArmatures + MasseTotaleBac
        End Get
    End Property

    ''' <summary>
    ''' Obtient la masse totale de bacs d'acier dans le plancher [kg]
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property MasseTotaleBac() As Double
        Get
            Dim SurfBac As Double
            ' Deck mass is surface mass times total floor area, scaled by 0.001. For example,
            ' mSurf(0) = 12 and an area of 540 give 540 × 12 × 0.001 = 6.48. Plain slabs and decks
            ' with an empty label give 0.
            If Floor.Type <> Enu_TypeFloor.PlainSlab Then
                If Bac.Label <> "" Then
                    SurfBac = Bac.mSurf(0)
                    MasseTotaleBac = AirePlanchers * SurfBac * 0.001
                Else
                    Return 0
                End If
            Else
                Return 0
            End If
        End Get
    End Property

    ''' <summary>Obtient la masse totale de béton dans les planchers [kg]
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property MasseTotaleBetonPlancher() As Double
        Get
            Dim RhoBeton As Double
            Dim SurfPlancher As Double
            Dim Masse As Double
            RhoBeton = BetonPlancher.RhoBetonCalcul
            SurfPlancher = AirePlanchers()
            ' The floor type chooses the concrete quantity. A plain slab uses the full depth and a
            ' dry floor has no floor concrete. Any deck floor swaps the deck's minimum slab depth
            ' for its concrete volume: Depth − dSlabMin + vConSlabMin per unit area.
            Select Case Floor.Type
                Case Enu_TypeFloor.PlainSlab
                    Masse = RhoBeton * SurfPlancher * Floor.Depth
                Case Enu_TypeFloor.DryFloor
                    Masse = 0
                Case Else
                    Masse = RhoBeton * SurfPlancher * (Floor.Depth - Bac.dSlabMin + Bac.vConSlabMin)
            End Select
            ' The second term adds concrete from the use-phase data (ground area times concrete
            ' floor thickness) for every floor type, so even a dry floor can return a non-zero
            ' mass. Both terms are scaled by 0.001.
            Return Masse * 0.001 + BetonPlancher.RhoBetonCalcul * Me.UsePhase.Data.Aground * Me.UsePhase.Data.ConcreteFloorThickness * 0.001
        End Get
    End Property

    Public ReadOnly Property MasseTotaleAcierStructure() As Double
        Get
            ' Sums the steel components of the chosen structure type; buildings and bridges keep
            ' separate mass fields. Any other type returns 0, the Double default, because the
            ' getter ends without a Return.
            Select Case Type
                Case Enu_TypeStructure.Building
                    Return mSteelBeam + mSteelBolts + mSteelColumns + mSteelParts + mSteelStuds
                Case Enu_TypeStructure.Bridge
                    Return mBrSteelProfiles + mBrSteelStuds + mBrSteelOSections + mBrSteelORebar + mBrSteelEndPlates
                Case Else

            End Select
        End Get
    End Property

    Public ReadOnly Property MasseTotaleAcierPlancher() As Double
        Get
            ' Floor steel is the reinforcement plus the deck mass, which is 0 for plain slabs.
            Return Floor.MasseArmatures + MasseTotaleBac
        End Get
    End Property

    Public ReadOnly Property MasseTotaleAcier() As Double
        Get
            ' Buildings add floor steel and the use-phase concrete floor steel to structural steel
            ' and reinforcement; bridges have no floor part. Other types return 0.
            Select Case Type
                Case Enu_TypeStructure.Bridge
                    Return MasseTotaleAcierStructure() + mConcreteArmatures
                Case Enu_TypeStructure.Building
                    Return MasseTotaleAcierPlancher() + MasseTotaleAcierStructure() + mConcreteArmatures + Me.UsePhase.Data.ConcreteFloorSteel
                Case Else

            End Select
        End Get
    End Property

    ''' <summary>
    ''' Masse totale d'acier incluant les pertes de produit [kg]
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property MasseTotaleAcierProduit() As Double
        Get
            ' Same composition as MasseTotaleAcier, but structural steel includes product losses
            ' and the use-phase floor steel is left out.
            Select Case Type
                Case Enu_TypeStructure.Bridge
                    Return mConcreteArmatures + MasseTotaleAcierStructureProduit()
                Case Enu_TypeStructure.Building
                    Return MasseTotaleAcierPlancher() + MasseTotaleAcierStructureProduit() + mConcreteArmatures
                Case Else

            End Select
        End Get
    End Property
    Public ReadOnly Property RatioMasseConcreteMixer() As Double
        Get
            ' Exposes the mixer share of concrete read-only; the ratio itself is set through
            ' MasseBetonMixer or MasseBetonRegular.
            Return RatioConcreteMixer
        End Get
    End Property

    Public ReadOnly Property MasseTotaleAcierStructureProduit() As Double
        Get
            Select Case Type
                Case Enu_TypeStructure.Building
                    ' Only beams and columns, or bridge profiles and other sections, carry the
                    ' loss rate. For example, 800 kg of beams plus 200 kg of columns with
                    ' ProfilsLossRate 0.05 give 1050 kg, and bolts, parts and studs are then added
                    ' unchanged.
                    Return (mSteelBeam + mSteelColumns) * (1 + Constantes.ProfilsLossRate) + mSteelBolts + mSteelParts + mSteelStuds

                Case Enu_TypeStructure.Bridge
                    Return (mBrSteelProfiles + mBrSteelOSections) * (1 + Constantes.ProfilsLossRate) + mBrSteelEndPlates + mBrSteelORebar + mBrSteelStuds
                Case Else
            End Select

        End Get
    End Property

    Public ReadOnly Property MasseTotaleStructure() As Double
        Get
            ' Structure mass combines steel, reinforcement and structural concrete, and buildings
            ' also add wood members. Floor concrete and decks are not part of this total.
            Select Case Type

                Case Enu_TypeStructure.Bridge
                    Return MasseTotaleAcierStructure() + mConcreteArmatures + mBrConcrete
                Case Enu_TypeStructure.Building
                    Return MasseTotaleAcierStructure() + mConcreteArmatures + mConcreteBeams + mConcreteColumns + mWoodBeams + mWoodColumns
                Case Else

            End Select
        End Get
    End Property

    Public ReadOnly Property MasseTotaleBois() As Double
        Get
            ' Serves as the base for the wood train/truck split below.
            Return mWoodBeams + mWoodColumns
        End Get
    End Property

    ''' <summary>
    ''' Surface totale des bâtiments [m².etage]
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property AirePlanchers() As Double
        Get
            ' lAreaDefaut selects the area derived from the building dimensions instead of the
            ' entered AreaFloor.
            If Me.lAreaDefaut = True Then
                Return AirePlanchersDefaut()
            Else
                Return Me.AreaFloor
            End If


        End Get
    End Property

    Public ReadOnly Property AirePlanchersDefaut() As Double
        Get
            ' Each floor counts the footprint minus the lb0 × wb0 area from the use-phase data.
            ' For example, 3 floors of 20 × 10 with lb0 = 4 and wb0 = 5 give 3 × (200 − 20) = 540.
            Return Me.NbFloor * (Me.Longueur * Me.Largeur - Me.UsePhase.Data.lb0 * Me.UsePhase.Data.wb0)
        End Get
    End Property

    ''' <summary>Obtient la masse totale de béton de la structure
    ''' </summary>
    ''' <remarks></remarks>
    Public ReadOnly Property MasseTotaleBeton() As Double
        Get
            ' Bridge concrete is a single mass field, whereas building concrete adds floor
            ' concrete to beams and columns.
            Select Case Type
                Case Enu_TypeStructure.Bridge
                    Return mBrConcrete
                Case Enu_TypeStructure.Building
                    Return MasseTotaleBetonPlancher() + MasseTotaleBetonStructure()
                Case Else
            End Select

        End Get
    End Property

    ''' <summary>
    ''' Unlike MasseTotaleBeton for buildings, this excludes floor concrete; for bridges both
    ''' properties return mBrConcrete.
    ''' </summary>
    Public ReadOnly Property MasseTotaleBetonStructure() As Double
        Get
            Select Case Type
                Case Enu_TypeStructure.Bridge
                    Return mBrConcrete
                Case Enu_TypeStructure.Building
                    Return mConcreteBeams + mConcreteColumns
                Case Else

            End Select
        End Get
    End Property
    ''' <summary> Masse de béton coulé [kg]
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property MasseBetonPoured() As Double
        Get
            Dim mFloor As Double
            Dim mStructure As Double

            mFloor = 0
            ' Floor and structure concrete are classified separately by their own concrete type. A
            ' building can therefore report poured floors and prefabricated members at the same
            ' time.
            If BetonPlancher.ConcreteType = Cls_Beton.Enu_ConcreteType.InSitu_Poured Then
                mFloor = MasseTotaleBetonPlancher()
            End If

            mStructure = 0
            If BetonStructure.ConcreteType = Cls_Beton.Enu_ConcreteType.InSitu_Poured Then
                mStructure = MasseTotaleBetonStructure()
            End If

            Return mFloor + mStructure
        End Get
    End Property

    ''' <summary>
    ''' Masse de béton préfabriqué [kg]
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property MasseBetonPrefabricated() As Double
        Get
            Dim mFloor As Double
            Dim mStructure As Double

            mFloor = 0
            ' Mirror of MasseBetonPoured for prefabricated concrete; concrete of any other type
            ' falls in neither total.
            If BetonPlancher.ConcreteType = Cls_Beton.Enu_ConcreteType.Prefabricated Then
                mFloor = MasseTotaleBetonPlancher()
            End If

            mStructure = 0
            If BetonStructure.ConcreteType = Cls_Beton.Enu_ConcreteType.Prefabricated Then
                mStructure = MasseTotaleBetonStructure()
            End If

            Return mFloor + mStructure
        End Get
    End Property

    Public Property MasseBetonMixer() As Double
        Get
            Select Case BetonPlancher.ConcreteType
                Case Cls_Beton.Enu_ConcreteType.InSitu_Poured
            End Select

            ' The mixer share is total concrete times RatioConcreteMixer, and MasseBetonRegular
            ' returns the remainder, so the two sum to the total.
            Return Me.MasseTotaleBeton() * RatioConcreteMixer
        End Get
        Set(ByVal value As Double)
            ' The setter stores a ratio rather than a mass, so the split follows later changes to
            ' the total. With a total of 0 no ratio can be derived and it is left unchanged. For
            ' example, 250 on a total of 1000 sets the ratio to 0.25.
            If MasseTotaleBeton() = 0 Then Exit Property
            RatioConcreteMixer = value / MasseTotaleBeton()
        End Set
    End Property

    Public Property MasseBetonRegular() As Double
        Get
            Return Me.MasseTotaleBeton() * (1 - RatioConcreteMixer)
        End Get
        Set(ByVal value As Double)
            If MasseTotaleBeton() = 0 Then Exit Property
            ' Setting the regular mass stores the complement: 750 on a total of 1000 gives a mixer
            ' ratio of 1 − 0.75 = 0.25.
            RatioConcreteMixer = 1 - value / MasseTotaleBeton()
        End Set

    End Property

    ''' <summary>
    ''' Declared without a type, so under Option Strict Off the property is Object and its value is
    ''' converted late when used in arithmetic.
    ''' </summary>
    Public Property MasseAcierTrain()
        Get
            ' Train share of total steel; MasseAcierCamion returns the rest, so the two add up to
            ' MasseTotaleAcier.
            Return Me.MasseTotaleAcier * RatioSteelTrain
        End Get
        Set(ByVal value)
            Dim Masse As Double
            Masse = Me.MasseTotaleAcier

            ' No ratio can be derived from a zero or negative total, so the existing
            ' RatioSteelTrain is kept.
            If Masse <= 0 Then Exit Property
            RatioSteelTrain = value / Masse
        End Set
    End Property
    Public Property MasseAcierCamion()
        Get
            Return Me.MasseTotaleAcier * (1 - RatioSteelTrain)
        End Get
        Set(ByVal value)
            Dim Masse As Double
            Masse = Me.MasseTotaleAcier

            If Masse <= 0 Then Exit Property
            ' The truck mass is stored as the complement of the train ratio; for example, 300 of
            ' 1000 gives RatioSteelTrain = 0.7.
            RatioSteelTrain = 1 - value / Masse
        End Set
    End Property


    Public Property MasseWoodTrain()
        Get
            Return Me.MasseTotaleBois() * RatioWoodTrain
        End Get
        Set(ByVal value)
            Dim Masse As Double
            Masse = Me.MasseTotaleBois()
            ' Unlike the steel setters, a total of 0 resets the train ratio to 0 instead of
            ' keeping it.
            If Masse > 0 Then
                RatioWoodTrain = value / Masse
            Else
                RatioWoodTrain = 0
            End If
        End Set
    End Property

    Public Property MasseWoodTruck()
        Get
            Return Me.MasseTotaleBois() * (1 - RatioWoodTrain)
        End Get
        Set(ByVal value)
            Dim Masse As Double
            Masse = Me.MasseTotaleBois()
            If Masse > 0 Then
                ' Same complement rule as for steel: 400 of 1000 by truck gives RatioWoodTrain =
                ' 0.6.
                RatioWoodTrain = 1 - value / Masse
            Else
                RatioWoodTrain = 0
            End If
        End Set
    End Property
#End Region


    ''' <summary>
    ''' Indique que cette structure contient des variables non sauvegardées
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub EstModifiee()
        Me.DonneesSauvees = False
    End Sub

    ''' <summary>
    ''' Transfert le contenu de la structure MyStructure vers la copie de cette structure
    ''' </summary>
    ''' <param name="MyStructure"></param>
    ''' <remarks></remarks>
    Public Sub TransfertFrom(ByVal MyStructure As Cls_Structure)
        ' Copies the listed scalar fields one by one. The concrete and deck objects are handed to
        ' their own TransfertFrom, while Floor has only its type, depth and reinforcement mass
        ' copied. Fields not listed here, such as the use-phase data and the impact list, keep
        ' this instance's values.
        With MyStructure
            Me.FileName = .FileName

            Me.AreaFloor = .AreaFloor
            Me.dSteelTrain = .dSteelTrain
            Me.dSteelTruck = .dSteelTruck

            Me.IDCommentaire = .IDCommentaire
            Me.IDLabel = .IDLabel


            Me.IDProjet = .IDProjet
            Me.IDSociete = .IDSociete
            Me.IDUtilisateur = .IDUtilisateur


            Me.lAreaDefaut = .lAreaDefaut
            Me.Largeur = .Largeur

            Me.Longueur = .Longueur

            Me.lSteelTransportAverage = .lSteelTransportAverage

            Me.mConcreteArmatures = .mConcreteArmatures
            Me.mConcreteBeams = .mConcreteBeams

            Me.mConcreteColumns = .mConcreteColumns

            Me.mSteelBeam = .mSteelBeam
            Me.mSteelBolts = .mSteelBolts
            Me.mSteelColumns = .mSteelColumns
            Me.mSteelParts = .mSteelParts
            Me.mSteelStuds = .mSteelStuds

            Me.mBrSteelEndPlates = .mBrSteelEndPlates
            Me.mBrSteelORebar = .mBrSteelORebar
            Me.mBrSteelOSections = .mBrSteelOSections
            Me.mBrSteelProfiles = .mBrSteelProfiles
            Me.mBrSteelStuds = .mBrSteelStuds


            Me.mBrConcrete = .mBrConcrete
            Me.RatioSteelTrain = .RatioSteelTrain

            Me.NbFloor = .NbFloor
            Me.Type = .Type


            Me.BetonPlancher.TransfertFrom(.BetonPlancher)
            Me.BetonStructure.TransfertFrom(.BetonStructure)
            Me.Bac.TransfertFrom(.Bac)
            Me.Floor.Type = .Floor.Type
            Me.Floor.Depth = .Floor.Depth
            Me.Floor.MasseArmatures = .Floor.MasseArmatures
            ' The ratios are copied along with the masses, so the mixer and train splits on this
            ' structure match the source.
            Me.RatioConcreteMixer = .RatioConcreteMixer
            Me.dConcreteMixer = .dConcreteMixer
            Me.dConcreteRegular = .dConcreteRegular

            Me.ratioSteelLosses = .ratioSteelLosses
            Me.mWoodBeams = .mWoodBeams
            Me.mWoodColumns = .mWoodColumns
            Me.RatioWoodTrain = .RatioWoodTrain
            Me.dWoodTrain = .dWoodTrain
            Me.dWoodTruck = .dWoodTruck

            ' End-of-life and reuse settings for both building and bridge components are copied
            ' whatever the structure type.
            Me.EolSteelArmatures = .EolSteelArmatures
            Me.EolSteelDecking = .EolSteelDecking
            Me.EolSteelBeamsColumns = .EolSteelBeamsColumns
            Me.ReuseSteelBeamsColumns = .ReuseSteelBeamsColumns
            Me.EolSteelStudsBolts = .EolSteelStudsBolts
            Me.EolSteelPlates = .EolSteelPlates
            Me.EolConcreteFloor = .EolConcreteFloor
            Me.EolConcreteStructure = .EolConcreteStructure
            Me.EolWood = .EolWood
            Me.EolSteelBrProfiles = .EolSteelBrProfiles
            Me.ReuseSteelBrProfiles = .ReuseSteelBrProfiles
            Me.EolSteelBrStuds = .EolSteelBrStuds
            Me.EolSteelBrPlates = .EolSteelBrPlates
            Me.EolSteelBrOSections = .EolSteelBrOSections
            Me.EolSteelBrORebars = .EolSteelBrORebars
            Me.EolConcreteBrStructure = .EolConcreteBrStructure
            Me.EolConcreteBrArmatures = .EolConcreteBrArmatures
        End With



    End Sub

    ''' <summary>
    ''' Retourne la valeur de l'impact de la structure
    ''' </summary>
    ''' <param name="Type">Type de limpact visé</param>
    ''' <param name="Phase">Phase visée</param>
    ''' <remarks></remarks>
    Public Function GetImpact(ByVal Type As Enu_TypeImpact, ByVal Phase As Enu_Phase) As Double
        ' The parameter named Type is the impact type, so the structure type has to be read as
        ' Me.Type. Structure types other than bridge or building return 0.
        Select Case Me.Type
            Case Enu_TypeStructure.Bridge
                Return GetImpactNewBridge(Type, Phase)
            Case Enu_TypeStructure.Building
                Return GetImpactNewBatiment(Type, Phase)
            Case Else

        End Select
    End Function

    Public Function GetImpactNewBatiment(ByVal Type As Enu_TypeImpact, ByVal Phase As Enu_Phase) As Double

        ' Each phase works on the Class_Impact that ListImpact holds for this impact type, and the
        ' module methods write their breakdown into that object.
        Select Case Phase
            Case Enu_Phase.ModuleA
                Return GetImpactModuleA(ListImpact(Type), Type)
            Case Enu_Phase.ModuleB
                Return GetImpactModuleB(ListImpact(Type))
            Case Enu_Phase.ModuleC
                Return GetImpactModuleC(ListImpact(Type), Type)
            Case Enu_Phase.ModuleD
                ' Module D has dedicated calculations for the COMP_REUSE, MAT_RECYCL, MAT_ENRG and
                ' EXP_ENERG impact types; every other type goes through the general
                ' GetImpactModuleD.
                Select Case Type
                    Case Enu_TypeImpact.COMP_REUSE
                        Return GetImpactModuleD_COMP_REUSE(Me.ListImpact(Type))
                    Case Enu_TypeImpact.MAT_RECYCL
                        Return GetImpactModuleD_MAT_RECYCL(Me.ListImpact(Type))
                    Case Enu_TypeImpact.MAT_ENRG
                        Return GetImpactModuleD_MAT_ENRG(Me.ListImpact(Type))
                    Case Enu_TypeImpact.EXP_ENERG
                        Return GetImpactModuleD_EXP_ENERG(Me.ListImpact(Type))
                    Case Else
                        Return GetImpactModuleD(Me.ListImpact(Type), Type)
                End Select
            ' The A-to-C and A-to-D totals come from their own methods working on the same
            ' Class_Impact.
            Case Enu_Phase.TotalAtoC
                Return GetImpactModuleAtoC(Me.ListImpact(Type))
            Case Enu_Phase.TotalAtoD
                Return GetImpactModuleAtoD(Me.ListImpact(Type))
            Case Else

        End Select
    End Function

    Public Function GetImpactNewBridge(ByVal Type As Enu_TypeImpact, ByVal Phase As Enu_Phase) As Double

        ' Bridges have no Module B case, so that phase, or any unlisted one, returns 0.
        Select Case Phase
            Case Enu_Phase.ModuleA
                Return GetImpactBridgeModuleA(Me.ListImpact(Type))
            Case Enu_Phase.ModuleC
                Return GetImpactBridgeModuleC(Me.ListImpact(Type))
            Case Enu_Phase.ModuleD
                Select Case Type
                    Case Enu_TypeImpact.COMP_REUSE
                        Return GetImpactBridgeModuleD_COMP_REUSE(Me.ListImpact(Type))
                    Case Enu_TypeImpact.MAT_RECYCL
                        Return GetImpactBridgeModuleD_MAT_RECYCL(Me.ListImpact(Type))
                    Case Enu_TypeImpact.MAT_ENRG
                        Return GetImpactBridgeModuleD_MAT_ENRG(Me.ListImpact(Type))
                    Case Enu_TypeImpact.EXP_ENERG
                        Return GetImpactBridgeModuleD_EXP_ENERG(Me.ListImpact(Type))
                    Case Else
                        Return GetImpactBridgeModuleD(Me.ListImpact(Type))
                End Select

            Case Enu_Phase.TotalAtoC
                Return GetImpactBridgeModuleAtoC(Me.ListImpact(Type))
            Case Enu_Phase.TotalAtoD
                Return GetImpactBridgeModuleAtoD(Me.ListImpact(Type))
            Case Else

        End Select

    End Function

    Private Function GetImpactModuleA(ByVal Impact As Class_Impact, ByVal Type As Enu_TypeImpact) As Double

        ' Totals production and transport impacts. Each mass is multiplied by its factor from
        ' Impact.parametre, the parts are summed, and the breakdown is stored in
        ' Impact.ResModuleA.
        Dim MasseBetonTotal, MasseBetonPrefab, MasseBetonSurPlace, MasseBacTotal As Double
        Dim ManpowerEnergy, IndirectEnergy As Double
        Dim ConcreteFloors, SteelSheets, ConcreteStructure As Double
        Dim SteelReinforcement As Double
        Dim SteelBeam, SteelColumns As Double
        Dim WoodBeams, WoodColumns As Double
        Dim FactoryAccessories, WorksiteEnergy, SteelStructure, SteelTransport, DisposalEnergy, TotalImpact As Double
        Dim SteelStuds As Double
        Dim PlateConnections As Double
        Dim ImpactA1A3, ImpactA4, ImpactMac As Double
        Dim SurfBac As Double
        Dim TransportConcreteMixer, TransportConcretePrefab As Double
        Dim SteelTransportTruck, SteelTransportTrain As Double
        Dim MasseBoisTransportTrain, MasseBoisTransportTruck As Double

        ' The deck mass is computed here directly from mSurf(0) and the floor area, without the
        ' label check that MasseTotaleBac makes.
        If Me.Floor.Type <> Enu_TypeFloor.PlainSlab Then
            SurfBac = Me.Bac.mSurf(0)
        Else
            SurfBac = 0
        End If
        MasseBacTotal = SurfBac * AirePlanchers() * 0.001

        MasseBetonTotal = MasseTotaleBetonPlancher()
        MasseBetonPrefab = 0
        MasseBetonSurPlace = 0
        ' Floor concrete and beam/column concrete are sorted into in-situ and prefabricated
        ' masses, which later select mixer or lorry transport. A concrete type outside both cases
        ' contributes to neither transport term.
        Select Case Me.BetonPlancher.ConcreteType

            Case Cls_Beton.Enu_ConcreteType.InSitu_Poured
                MasseBetonSurPlace = MasseBetonTotal
            Case Cls_Beton.Enu_ConcreteType.Prefabricated
                MasseBetonPrefab = MasseBetonTotal
            Case Else

        End Select
        Select Case Me.BetonStructure.ConcreteType
            Case Cls_Beton.Enu_ConcreteType.InSitu_Poured
                MasseBetonSurPlace = MasseBetonSurPlace + Me.mConcreteBeams + Me.mConcreteColumns
            Case Cls_Beton.Enu_ConcreteType.Prefabricated
                MasseBetonPrefab = MasseBetonPrefab + Me.mConcreteBeams + Me.mConcreteColumns
            Case Else

        End Select

        ' SteelStructure gathers every steel mass of the building and is used only by the average
        ' transport option.
        SteelStructure = MasseBacTotal + Me.Floor.MasseArmatures + Me.mSteelBeam + Me.mSteelColumns + Me.mSteelStuds + Me.mSteelBolts + Me.mSteelParts + Me.mConcreteArmatures + Me.UsePhase.Data.ConcreteFloorSteel
        ' Floor concrete uses the factor matching its grade; a grade other than C20/25 or C30/37
        ' leaves ConcreteFloors at 0.
        Select Case Me.BetonPlancher.ConcreteGrade
            Case Cls_Beton.Enu_ConcreteGrade.C20_25
                ConcreteFloors = MasseBetonTotal * Impact.parametre.DEConcreteC20_25PE
            Case Cls_Beton.Enu_ConcreteGrade.C30_37
                ConcreteFloors = MasseBetonTotal * Impact.parametre.DEConcreteC30_37PE
            Case Else

        End Select
        SteelSheets = MasseBacTotal * Impact.parametre.RERSteelHotDipGalvanizedWorldsteel
        Select Case Me.BetonStructure.ConcreteGrade
            Case Cls_Beton.Enu_ConcreteGrade.C20_25
                ConcreteStructure = (Me.mConcreteBeams + Me.mConcreteColumns) * Impact.parametre.DEConcreteC20_25PE
            Case Cls_Beton.Enu_ConcreteGrade.C30_37
                ConcreteStructure = (Me.mConcreteBeams + Me.mConcreteColumns) * Impact.parametre.DEConcreteC30_37PE
            Case Else

        End Select
        ' All reinforcement (floor, structural and use-phase) shares the rebar factor.
        SteelReinforcement = (Me.Floor.MasseArmatures + Me.mConcreteArmatures + Me.UsePhase.Data.ConcreteFloorSteel) * Impact.parametre.GLOSteelRebar
        ' Sections are charged for their mass plus losses: 1000 kg with ratioSteelLosses 0.05 is
        ' charged as 1050 kg.
        SteelBeam = Me.mSteelBeam * Impact.parametre.RERSteelSections * (1 + Me.ratioSteelLosses)
        SteelColumns = Me.mSteelColumns * Impact.parametre.RERSteelSections * (1 + Me.ratioSteelLosses)
        WoodBeams = Me.mWoodBeams * Impact.parametre.DEGluedLaminatedTimberPE
        WoodColumns = Me.mWoodColumns * Impact.parametre.DEGluedLaminatedTimberPE

        FactoryAccessories = 0
        WorksiteEnergy = 0
        DisposalEnergy = 0
        ManpowerEnergy = 0
        ' IndirectEnergy charges lorry transport for the lost section mass, divided by 10; for
        ' example, losses of 0.05 on 1000 kg give 50 × factor / 10.
        IndirectEnergy = Me.ratioSteelLosses * (Me.mSteelBeam + Me.mSteelColumns) * Impact.parametre.RERArticulatedLorryTransport / 10

        ' Studs and bolts are charged with the rebar factor, and plates with the plate factor.
        SteelStuds = (mSteelStuds + mSteelBolts) * Impact.parametre.GLOSteelRebar
        PlateConnections = Me.mSteelParts * Impact.parametre.RERSteelPlate

        ' In-situ concrete travels by mixer over dConcreteMixer and prefabricated concrete by
        ' lorry over dConcreteRegular; the two terms use different divisors, 100 and 1000.
        TransportConcreteMixer = MasseBetonSurPlace * Me.dConcreteMixer * Impact.parametre.TransportConcreteTruck / 100

        ''Débuter le calcul du transport du béton prefab
        TransportConcretePrefab = MasseBetonPrefab * Me.dConcreteRegular * Impact.parametre.RERArticulatedLorryTransport / 1000

        ' With the average option, all steel is charged with one average factor and the
        ' train/truck terms are zeroed. Otherwise the train/truck split of MasseTotaleAcier is
        ' used with the two distances, so only one of the two approaches contributes.
        If Me.lSteelTransportAverage = True Then

            SteelTransportTruck = 0
            SteelTransportTrain = 0

            SteelTransport = SteelStructure * Impact.parametre.AverageEuropeanTransportationSteel * 0.001

        Else
            SteelTransportTruck = Me.MasseAcierCamion() * Me.dSteelTruck * Impact.parametre.RERArticulatedLorryTransport * 0.001
            SteelTransportTrain = Me.MasseAcierTrain() * Me.dSteelTrain * Impact.parametre.TransportTrain * 0.001
            SteelTransport = 0
        End If

        ' Wood always uses the train/truck split, with no average option.
        MasseBoisTransportTrain = Me.MasseWoodTrain * Me.dWoodTrain * Impact.parametre.TransportTrain / 1000 'impact/m².km
        MasseBoisTransportTruck = Me.MasseWoodTruck * Me.dWoodTruck * Impact.parametre.RERArticulatedLorryTransport / 1000 'impact/m².km

        ImpactMac = 0

        ' Macro-component impacts (facade, openings, roof) apply only when the use phase is active
        ' and the impact type is above 1. Type − 2 maps the impact type onto the components'
        ' arrays, so type 2 reads index 0. For lower types the locals keep their default of 0.
        If Me.UsePhaseON Then
            If Type > 1 Then
                ImpactA1A3 = Me.UsePhase.Data.AlatNet_sum * Me.UsePhase.Data.Facade.ImpactA1A3(Type - 2) + Me.UsePhase.Data.Alat_opening_sum * Me.UsePhase.Data.OpeningType.ImpactA1A3(Type - 2) + Me.UsePhase.Data.Aroof * Me.UsePhase.Data.Roof.ImpactA1A3(Type - 2)
                ImpactA4 = Me.UsePhase.Data.AlatNet_sum * Me.UsePhase.Data.Facade.ImpactA4(Type - 2) + Me.UsePhase.Data.Alat_opening_sum * Me.UsePhase.Data.OpeningType.ImpactA4(Type - 2) + Me.UsePhase.Data.Aroof * Me.UsePhase.Data.Roof.ImpactA4(Type - 2)
            End If
        Else
            ImpactA1A3 = 0
            ImpactA4 = 0
        End If

        ' FactoryAccessories, WorksiteEnergy, DisposalEnergy, ManpowerEnergy and ImpactMac are set
        ' to 0 above, so they add nothing to the total.
        TotalImpact = ConcreteFloors + SteelSheets + ConcreteStructure + SteelReinforcement + SteelBeam + SteelColumns + WoodBeams + WoodColumns + FactoryAccessories + WorksiteEnergy + DisposalEnergy + ManpowerEnergy + IndirectEnergy + SteelStuds + PlateConnections + TransportConcreteMixer + TransportConcretePrefab + SteelTransportTruck + SteelTransportTrain + SteelTransport + MasseBoisTransportTrain + MasseBoisTransportTruck + ImpactMac + ImpactA1A3 + ImpactA4
        'Retourner les resultats dans la class solutions
        Impact.ResModuleA.ConcreteFloors = ConcreteFloors
        Impact.ResModuleA.SteelSheets = SteelSheets
        Impact.ResModuleA.ConcreteStructure = ConcreteStructure
        Impact.ResModuleA.SteelReinforcement = SteelReinforcement
        ' IndirectEnergy is shared between beams and columns in proportion to mass: 300 kg of
        ' beams and 100 kg of columns give beams 75% and columns 25%. The guard avoids dividing by
        ' zero when neither has mass.
        If (Me.mSteelBeam + Me.mSteelColumns) > 0 Then
            Impact.ResModuleA.SteelBeams = SteelBeam + Me.mSteelBeam / (Me.mSteelBeam + Me.mSteelColumns) * IndirectEnergy
            Impact.ResModuleA.SteelColumns = SteelColumns + Me.mSteelColumns / (Me.mSteelBeam + Me.mSteelColumns) * IndirectEnergy
        Else
            Impact.ResModuleA.SteelBeams = SteelBeam
            Impact.ResModuleA.SteelColumns = SteelColumns
        End If
        Impact.ResModuleA.SteelStudsBolts = SteelStuds
        Impact.ResModuleA.PlateConnections = PlateConnections
        Impact.ResModuleA.WoodBeams = WoodBeams
        Impact.ResModuleA.WoodColumns = WoodColumns
        ' The transport result gathers every concrete, steel and wood transport term, so the
        ' stored parts add up to Total.
        Impact.ResModuleA.Transport = TransportConcreteMixer + TransportConcretePrefab + SteelTransportTruck + SteelTransportTrain + SteelTransport + MasseBoisTransportTrain + MasseBoisTransportTruck
        Impact.ResModuleA.MacroComponent = ImpactA1A3 + ImpactA4
        Impact.ResModuleA.Total = TotalImpact
        Return TotalImpact
    End Function

    Private Function GetImpactModuleB(ByVal Impact As Class_Impact) As Double
        Dim Res As Double
        ' Without the use phase, all three energy results are set to 0.
        If Me.UsePhaseON Then
            ' UsePhase.Calcul must run first, because the heating, cooling and hot-water results
            ' read below come from it.
            UsePhase.Calcul()
            '' Panels improvement without system (Heating)
            Select Case UsePhase.Data.kenergytype_heating
                ' Each delivered energy is multiplied by the factor of its energy type; a type
                ' matching none of the cases leaves that result field as it was.
                Case Class_Data.EnergyType.Electricity
                    Impact.ResModuleB.Heating = Me.UsePhase.ResultHeating.Qdelivered * Impact.parametre.Electricity
                Case Class_Data.EnergyType.GasFuel
                    Impact.ResModuleB.Heating = Me.UsePhase.ResultHeating.Qdelivered * Impact.parametre.Gas
                Case Class_Data.EnergyType.LiquidFuel
                    Impact.ResModuleB.Heating = Me.UsePhase.ResultHeating.Qdelivered * Impact.parametre.Liquid
                Case Class_Data.EnergyType.SolidFuel
                    Impact.ResModuleB.Heating = Me.UsePhase.ResultHeating.Qdelivered * Impact.parametre.Solid
                Case Class_Data.EnergyType.NoEnergy
                    Impact.ResModuleB.Heating = Me.UsePhase.ResultHeating.Qdelivered * Impact.parametre.NoEnergy
            End Select
            '' Panels improvement without system (Cooling)
            Select Case UsePhase.Data.kenergytype_cooling
                Case Class_Data.EnergyType.Electricity
                    Impact.ResModuleB.Cooling = Me.UsePhase.ResultCooling.Qdelivered * Impact.parametre.Electricity
                Case Class_Data.EnergyType.GasFuel
                    Impact.ResModuleB.Cooling = Me.UsePhase.ResultCooling.Qdelivered * Impact.parametre.Gas
                Case Class_Data.EnergyType.LiquidFuel
                    Impact.ResModuleB.Cooling = Me.UsePhase.ResultCooling.Qdelivered * Impact.parametre.Liquid
                Case Class_Data.EnergyType.SolidFuel
                    Impact.ResModuleB.Cooling = Me.UsePhase.ResultCooling.Qdelivered * Impact.parametre.Solid
                Case Class_Data.EnergyType.NoEnergy
                    Impact.ResModuleB.Cooling = Me.UsePhase.ResultCooling.Qdelivered * Impact.parametre.NoEnergy
            End Select
            '' Panels improvement without system (DHW)
            Select Case UsePhase.Data.kenergytype_DHW
                Case Class_Data.EnergyType.Electricity
                    Impact.ResModuleB.DHW = Me.UsePhase.QDHW_delivered * Impact.parametre.Electricity
                Case Class_Data.EnergyType.GasFuel
                    Impact.ResModuleB.DHW = Me.UsePhase.QDHW_delivered * Impact.parametre.Gas
                Case Class_Data.EnergyType.LiquidFuel
                    Impact.ResModuleB.DHW = Me.UsePhase.QDHW_delivered * Impact.parametre.Liquid
                Case Class_Data.EnergyType.SolidFuel
                    Impact.ResModuleB.DHW = Me.UsePhase.QDHW_delivered * Impact.parametre.Solid
                Case Class_Data.EnergyType.NoEnergy
                    Impact.ResModuleB.DHW = Me.UsePhase.QDHW_delivered * Impact.parametre.NoEnergy
            End Select


            ' Heating, cooling and hot water are summed; the sum is stored in ResModuleB.Total and
            ' returned.
            Res = Impact.ResModuleB.Heating + Impact.ResModuleB.Cooling + Impact.ResModuleB.DHW

        Else
            Impact.ResModuleB.Heating = 0
            Impact.ResModuleB.Cooling = 0
            Impact.ResModuleB.DHW = 0
            Res = Impact.ResModuleB.Heating + Impact.ResModuleB.Cooling + Impact.ResModuleB.DHW
        End If
        Impact.ResModuleB.Total = Res
        Return Res
    End Function


End Class
