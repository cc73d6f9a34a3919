' Computes the end-of-life (module C) and beyond-life (module D) environmental impacts of a
' building structure, the A-to-C and A-to-D totals, and modules A, C and D for a bridge. Each
' function multiplies component masses held in class fields by per-unit factors from
' Impact.parametre, splits each mass by its end-of-life and reuse shares, sums the terms, writes a
' per-component breakdown into the matching result object on Impact and returns the total. The
' total functions only read results already stored on Impact, so the module functions must run
' first. Every module D variant overwrites Impact.ResModuleD, so the variant that runs last is the
' one GetImpactModuleAtoD sums. Facade, opening and roof terms come from UsePhase data only when
' UsePhaseON is set, and are read at index Type - 2.
Imports System.Math

Partial Public Class Cls_Structure


#Region " Attributes "
    'Wood


    'END OF LIFE


    'END OF LIFE BRIDGE

#End Region

#Region " Functions - Module C "
    ''' <summary>
    ''' Building end-of-life impact for one impact category. Each steel component is charged
    ''' demolition on its full mass, lorry transport on its full mass, and landfill on the share
    ''' that is neither recycled nor reused. Concrete and rebar are split between a processing route
    ''' and two disposal routes, and wood is split between incineration and landfill. The
    ''' per-component result goes to Impact.ResModuleC.
    ''' </summary>
    Private Function GetImpactModuleC(Impact As Class_Impact, Type As Enu_TypeImpact) As Double
        Dim mSteelAttachment, mSteelCon, ImpactModuleC As Double
        ' Plain slabs have no steel decking, so the attachment mass is 0 and every decking term
        ' below (demolition, transport, landfill) becomes 0. Other floor types read a per-area
        ' decking mass from Bac.mSurf(0).
        If Me.Floor.Type = Enu_TypeFloor.PlainSlab Then
            mSteelAttachment = 0
        Else
            mSteelAttachment = Me.Bac.mSurf(0)
        End If

        ' Scales the per-area mass to the whole floor area, e.g. mSurf(0) = 12 and AirePlanchers()
        ' = 500 give 12 * 500 * 0.001 = 6. GetImpactModuleD and GetImpactModuleD_MAT_RECYCL repeat
        ' this scaling, so modules C and D work on the same decking mass.
        mSteelAttachment = mSteelAttachment * AirePlanchers() * 0.001   'poids d'acier ton 'des tôles d'acier 
        ' Studs and bolts are treated as one mass throughout, and module D sums them the same way.
        mSteelCon = mSteelStuds + mSteelBolts


        Dim ConcreteMass As Double = MasseTotaleBetonPlancher()
        ' Share of wood that is not incinerated. Here it is sent to landfill, and in
        ' GetImpactModuleD it earns the electricity credit instead. For example, EolWood = 0.7
        ' gives 0.3.
        Dim UnitFactor As Double = 1 - EolWood
        ' Demolition is charged on the full mass of each steel component, whatever its later
        ' route.
        Dim ImpactDSteel = mSteelAttachment * Impact.parametre.SteelBuildingDemolitionImpact
        Dim ImpactDSteelBeams = mSteelBeam * Impact.parametre.SteelBuildingDemolitionImpact
        Dim ImpactDSteelColumns = mSteelColumns * Impact.parametre.SteelBuildingDemolitionImpact
        Dim ImpactDSteelCon = mSteelCon * Impact.parametre.SteelBuildingDemolitionImpact
        Dim ImpactDSteelParts = mSteelParts * Impact.parametre.SteelBuildingDemolitionImpact

        ' Transport is charged as mass times the lorry factor divided by 10. Wood beams and
        ' columns get this transport term but no demolition term.
        Dim ImpactTSteel = mSteelAttachment * Impact.parametre.RERArticulatedLorryTransport / 10
        Dim ImpactTSteelBeams = mSteelBeam * Impact.parametre.RERArticulatedLorryTransport / 10
        Dim ImpactTSteelColumns = mSteelColumns * Impact.parametre.RERArticulatedLorryTransport / 10
        Dim ImpactTSteelCon = mSteelCon * Impact.parametre.RERArticulatedLorryTransport / 10
        Dim ImpactTSteelParts = mSteelParts * Impact.parametre.RERArticulatedLorryTransport / 10

        Dim ImpactTWoodBeam = mWoodBeams * Impact.parametre.RERArticulatedLorryTransport / 10
        Dim ImpactTWoodColumn = mWoodColumns * Impact.parametre.RERArticulatedLorryTransport / 10

        ' The slab and structure concrete terms take the EolSteelArmatures share of the concrete
        ' mass at CorrLCIA. The rebar term sends the same share of the combined rebar mass (floor
        ' reinforcement, concrete beam and column rebar, and use-phase floor steel) to the
        ' reinforcement steel plant.
        Dim ImpactDeConSlab = EolSteelArmatures * ConcreteMass * Impact.parametre.CorrLCIA  ' tonnes total - armatures pour les dalles de béton 
        Dim ImpactDeConStructure = EolSteelArmatures * (mConcreteBeams + mConcreteColumns) * Impact.parametre.CorrLCIA      ' tonnes total - armatures pour les poutres et poteaux de béton
        Dim ImpactDeConRebar = EolSteelArmatures * (Floor.MasseArmatures + mConcreteArmatures + UsePhase.Data.ConcreteFloorSteel) * Impact.parametre.CHDisposalBuildingReinforcementSteelPlant


        ' Landfill takes what is left after recycling and reuse. For example, EolSteelBeamsColumns
        ' = 0.8 and ReuseSteelBeamsColumns = 0.1 leave 1 - 0.8 - 0.1 = 0.1 of the mass. Decking,
        ' studs and bolts, and plates have no reuse share.
        Dim ImpactWSteelAttachment = (1 - EolSteelDecking) * mSteelAttachment * Impact.parametre.RERLandfillInertMatter
        Dim ImpactWSteelBeam = (1 - EolSteelBeamsColumns - ReuseSteelBeamsColumns) * mSteelBeam * Impact.parametre.RERLandfillInertMatter  'Tonnes
        Dim ImpactWSteelColumn = (1 - EolSteelBeamsColumns - ReuseSteelBeamsColumns) * mSteelColumns * Impact.parametre.RERLandfillInertMatter  'Tonnes
        Dim ImpactWSteelCon = (1 - EolSteelStudsBolts) * mSteelCon * Impact.parametre.RERLandfillInertMatter
        Dim ImpactWSteelParts = (1 - EolSteelPlates) * mSteelParts * Impact.parametre.RERLandfillInertMatter
        ' Three-way split of the concrete mass. With EolSteelArmatures = 0.9 and EolConcreteFloor
        ' = 0.6, 0.1 goes at the building concrete disposal factor and 0.3 at the plain concrete
        ' disposal factor. The remaining 0.6 is credited as gravel in GetImpactModuleD, which uses
        ' the same EolConcreteFloor share.
        Dim ImpactDi_BCSlab = ConcreteMass * ((1 - EolSteelArmatures) * Impact.parametre.CHDisposalBuildingConcrete + (EolSteelArmatures - EolConcreteFloor) * Impact.parametre.CHDisposalConcrete)  'parts of armatures concrete in floor
        Dim ImpactDi_BCStructure = (mConcreteBeams + mConcreteColumns) * ((1 - EolSteelArmatures) * Impact.parametre.CHDisposalBuildingConcrete + (EolSteelArmatures - EolConcreteStructure) * Impact.parametre.CHDisposalConcrete)   'parts of armatures concrete in structure
        ' The rebar share not sent to the plant (1 - EolSteelArmatures) takes the disposal factor,
        ' so together with the plant term the full rebar mass is covered once.
        Dim ImpactDi_BCRebar = (1 - EolSteelArmatures) * (Floor.MasseArmatures + mConcreteArmatures + UsePhase.Data.ConcreteFloorSteel) * Impact.parametre.CHDisposalBuildingReinforcementSteelDisposal

        ' Wood is charged as the EolWood share times the incineration factor plus the UnitFactor
        ' share times the landfill factor. With EolWood = 1 the landfill part drops out.
        Dim ImpactWoodBeam = mWoodBeams * (EolWood * Impact.parametre.EU_27WasteIncinerationWood + UnitFactor * Impact.parametre.EU_27LandfillWoodProducts)
        Dim ImpactWoodColumn = mWoodColumns * (EolWood * Impact.parametre.EU_27WasteIncinerationWood + UnitFactor * Impact.parametre.EU_27LandfillWoodProducts)

        Dim ImpactDeMac As Double
        Dim ImpactWMac As Double
        ' Macro-component terms multiply the net facade area, the opening area and the roof area
        ' by each component's ImpactC2 and ImpactC4 arrays at index Type - 2, so the first Type
        ' above 1 reads index 0. For Type 0 or 1, or with UsePhaseON off, both terms stay at 0.
        If UsePhaseON = True Then
            If Type > 1 Then
                ImpactDeMac = UsePhase.Data.AlatNet_sum * UsePhase.Data.Facade.ImpactC2(Type - 2) + (UsePhase.Data.Alat_opening_sum * UsePhase.Data.OpeningType.ImpactC2(Type - 2)) + (UsePhase.Data.Aroof * UsePhase.Data.Roof.ImpactC2(Type - 2))
                ImpactWMac = UsePhase.Data.AlatNet_sum * UsePhase.Data.Facade.ImpactC4(Type - 2) + (UsePhase.Data.Alat_opening_sum * UsePhase.Data.OpeningType.ImpactC4(Type - 2)) + (UsePhase.Data.Aroof * UsePhase.Data.Roof.ImpactC4(Type - 2))
            End If
        Else
            ImpactDeMac = 0 : ImpactWMac = 0
        End If

        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        ImpactModuleC = ImpactDSteel + ImpactDSteelBeams + ImpactDSteelColumns + ImpactDSteelCon + ImpactDSteelParts _
        + ImpactTSteel + ImpactTSteelBeams + ImpactTSteelColumns + ImpactTSteelCon + ImpactTSteelParts + ImpactTWoodBeam + ImpactTWoodColumn _
        + ImpactDeConSlab + ImpactDeConStructure + ImpactDeConRebar + ImpactWSteelAttachment + ImpactWSteelBeam + ImpactWSteelColumn _
        + ImpactWSteelCon + ImpactWSteelParts + ImpactDi_BCSlab + ImpactDi_BCStructure + ImpactDi_BCRebar + ImpactWoodBeam + ImpactWoodColumn _
        + ImpactDeMac + ImpactWMac


        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~PASSAGE VARIABLE VERS OBJET
        Impact.ResModuleC.ConcreteFloors = ImpactDeConSlab + ImpactDi_BCSlab
        ' Each term in the total above is assigned to exactly one of these breakdown lines, so the
        ' component lines add up to ResModuleC.Total.
        Impact.ResModuleC.SteelSheets = ImpactDSteel + ImpactTSteel + ImpactWSteelAttachment
        Impact.ResModuleC.ConcreteStructure = ImpactDeConStructure + ImpactDi_BCStructure
        Impact.ResModuleC.SteelReinforcement = ImpactDeConRebar + ImpactDi_BCRebar
        Impact.ResModuleC.SteelBeams = ImpactDSteelBeams + ImpactTSteelBeams + ImpactWSteelBeam
        Impact.ResModuleC.SteelColumns = ImpactDSteelColumns + ImpactTSteelColumns + ImpactWSteelColumn
        Impact.ResModuleC.SteelStudsBolts = ImpactDSteelCon + ImpactTSteelCon + ImpactWSteelCon
        Impact.ResModuleC.PlateConnections = ImpactDSteelParts + ImpactTSteelParts + ImpactWSteelParts
        Impact.ResModuleC.WoodBeams = ImpactTWoodBeam + ImpactWoodBeam
        Impact.ResModuleC.WoodColumns = ImpactTWoodColumn + ImpactWoodColumn
        ' Transport is 0 here because each component's lorry transport is already included in its
        ' own line.
        Impact.ResModuleC.Transport = 0
        Impact.ResModuleC.MacroComponent = ImpactDeMac + ImpactWMac
        Impact.ResModuleC.Total = ImpactModuleC
        Return ImpactModuleC
    End Function
#End Region

#Region " Functions - Module D "
    ''' <summary>
    ''' Building module D credits, signed negative so that they lower the total. A recycled steel
    ''' component is credited for its net scrap: (end-of-life share minus the scrap input share of
    ''' the new product) times mass times the scrap value. Reused beams and columns are credited
    ''' with the avoided new sections less European transport, recycled concrete with avoided
    ''' gravel, and wood with incineration and electricity output.
    ''' </summary>
    Private Function GetImpactModuleD(Impact As Class_Impact, Type As Enu_TypeImpact) As Double
        Dim ImpactModuleD, mSteelAttachment As Double

        Dim UnitFactor As Double = 1 - EolWood
        ' Same decking mass as in GetImpactModuleC: 0 for plain slabs, otherwise Bac.mSurf(0)
        ' scaled by floor area.
        If Me.Floor.Type <> Enu_TypeFloor.PlainSlab Then
            mSteelAttachment = Bac.mSurf(0)
        Else
            mSteelAttachment = 0
        End If

        mSteelAttachment = mSteelAttachment * AirePlanchers() * 0.001   'poids d'acier ton 'des tôles d'acier 

        Dim ConcreteMass As Double = MasseTotaleBetonPlancher()
        ' Only the EolConcreteFloor share is credited, which is the part GetImpactModuleC sent to
        ' neither disposal route.
        Dim ImpactREConCarbonate = -EolConcreteFloor * ConcreteMass * Impact.parametre.CHGravelUnspecified
        ' Net scrap example: EolSteelDecking = 0.9 with a scrap input of 0.2 credits 0.7 of the
        ' decking mass. If the scrap input is larger than EolSteelDecking, the bracket turns
        ' negative and the term becomes a charge.
        Dim ImpactREConSteel = -(EolSteelDecking - Impact.parametre.RERSteelHotDipGalvanizedWorldsteelScrapInput) * mSteelAttachment * Impact.parametre.GLOValueScrapWorldsteel
        Dim ImpactREConStructure = -EolConcreteStructure * (mConcreteBeams + mConcreteColumns) * Impact.parametre.CHGravelUnspecified
        ' Uses the same combined rebar mass as module C, including the use-phase floor steel.
        Dim ImpactREConRebar = -(EolSteelArmatures - Impact.parametre.GLOSteelRebarScrapInput) * (Floor.MasseArmatures + mConcreteArmatures + UsePhase.Data.ConcreteFloorSteel) * Impact.parametre.GLOValueScrapWorldsteel
        ' Two parts: the recycled share earns the net scrap credit, and the reused share is
        ' credited with RERSteelSections minus AverageEuropeanTransportationSteel / 1000 per unit
        ' mass. For example, reuse 0.1 of 50 t credits 5 t at that difference.
        Dim ImpactRESteelBeams = -(EolSteelBeamsColumns - Impact.parametre.RERSteelSectionsScrapInput) * mSteelBeam * Impact.parametre.GLOValueScrapWorldsteel - ReuseSteelBeamsColumns * mSteelBeam * (Impact.parametre.RERSteelSections - Impact.parametre.AverageEuropeanTransportationSteel / 1000)
        Dim ImpactRESteelColumns = -(EolSteelBeamsColumns - Impact.parametre.RERSteelSectionsScrapInput) * mSteelColumns * Impact.parametre.GLOValueScrapWorldsteel - ReuseSteelBeamsColumns * mSteelColumns * (Impact.parametre.RERSteelSections - Impact.parametre.AverageEuropeanTransportationSteel / 1000)
        ' Studs and bolts use the rebar scrap input share, not the section or plate share.
        Dim ImpactRESteelCon = -(EolSteelStudsBolts - Impact.parametre.GLOSteelRebarScrapInput) * (mSteelStuds + mSteelBolts) * Impact.parametre.GLOValueScrapWorldsteel
        Dim ImpactREParts = -(EolSteelPlates - Impact.parametre.RERSteelPlateScrapInput) * mSteelParts * Impact.parametre.GLOValueScrapWorldsteel
        ' The incinerated share is credited at CreditWasteIncineration, and the remaining
        ' UnitFactor share at ElectricityOutputRecovery / 3.6 times the grid-mix factor. The whole
        ' bracket is scaled by the wood mass and negated.
        Dim ImpactREWoodB = -mWoodBeams * (EolWood * Impact.parametre.CreditWasteIncineration + UnitFactor * Impact.parametre.ElectricityOutputRecovery / 3.6 * Impact.parametre.EU_27ElectricityGridMix)
        Dim ImpactREWoodC = -mWoodColumns * (EolWood * Impact.parametre.CreditWasteIncineration + UnitFactor * Impact.parametre.ElectricityOutputRecovery / 3.6 * Impact.parametre.EU_27ElectricityGridMix)

        Dim ImpactREMac As Double
        ' Same macro-component indexing as module C, here using the ImpactD arrays. Type 0 or 1
        ' leaves the term at 0.
        If UsePhaseON = True Then
            If Type > 1 Then
                ImpactREMac = UsePhase.Data.AlatNet_sum * UsePhase.Data.Facade.ImpactD(Type - 2) + (UsePhase.Data.Alat_opening_sum * UsePhase.Data.OpeningType.ImpactD(Type - 2)) + (UsePhase.Data.Aroof * UsePhase.Data.Roof.ImpactD(Type - 2))
            End If
        Else
            ImpactREMac = 0
        End If

        ' Plain sum of the credits. The breakdown lines below assign each term once, so they add
        ' up to ResModuleD.Total.
        ImpactModuleD = ImpactREConCarbonate + ImpactREConSteel + ImpactREConStructure + ImpactREConRebar + ImpactRESteelBeams + ImpactRESteelColumns + _
        ImpactRESteelCon + ImpactREParts + ImpactREWoodB + ImpactREWoodC + ImpactREMac
        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~PASSAGE VARIABLE VERS OBJET
        Impact.ResModuleD.ConcreteFloors = ImpactREConCarbonate
        Impact.ResModuleD.SteelSheets = ImpactREConSteel
        Impact.ResModuleD.ConcreteStructure = ImpactREConStructure
        Impact.ResModuleD.SteelReinforcement = ImpactREConRebar
        Impact.ResModuleD.SteelBeams = ImpactRESteelBeams
        Impact.ResModuleD.SteelColumns = ImpactRESteelColumns
        Impact.ResModuleD.SteelStudsBolts = ImpactRESteelCon
        Impact.ResModuleD.PlateConnections = ImpactREParts
        Impact.ResModuleD.WoodBeams = ImpactREWoodB
        Impact.ResModuleD.WoodColumns = ImpactREWoodC
        Impact.ResModuleD.Transport = 0
        Impact.ResModuleD.MacroComponent = ImpactREMac
        Impact.ResModuleD.Total = ImpactModuleD

        Return ImpactModuleD
    End Function
#End Region

#Region " Functions - Impact Total A to C "
    ''' <summary>
    ''' Adds the stored module results for Impact. Each material line is ResModuleA plus ResModuleC,
    ''' and nothing is taken from ResModuleB for these lines. ResModuleA, ResModuleB and ResModuleC
    ''' must already hold this run's values, otherwise older values are summed.
    ''' </summary>
    Private Function GetImpactModuleAtoC(Impact As Class_Impact) As Double
        Dim Total As Double
        Impact.ResTotalAtoC.ConcreteFloors = Impact.ResModuleA.ConcreteFloors + Impact.ResModuleC.ConcreteFloors
        Impact.ResTotalAtoC.SteelSheets = Impact.ResModuleA.SteelSheets + Impact.ResModuleC.SteelSheets
        Impact.ResTotalAtoC.ConcreteStructure = Impact.ResModuleA.ConcreteStructure + Impact.ResModuleC.ConcreteStructure
        Impact.ResTotalAtoC.SteelReinforcement = Impact.ResModuleA.SteelReinforcement + Impact.ResModuleC.SteelReinforcement
        Impact.ResTotalAtoC.SteelBeams = Impact.ResModuleA.SteelBeams + Impact.ResModuleC.SteelBeams
        Impact.ResTotalAtoC.SteelColumns = Impact.ResModuleA.SteelColumns + Impact.ResModuleC.SteelColumns
        Impact.ResTotalAtoC.SteelStudsBolts = Impact.ResModuleA.SteelStudsBolts + Impact.ResModuleC.SteelStudsBolts
        Impact.ResTotalAtoC.PlateConnections = Impact.ResModuleA.PlateConnections + Impact.ResModuleC.PlateConnections
        Impact.ResTotalAtoC.WoodBeams = Impact.ResModuleA.WoodBeams + Impact.ResModuleC.WoodBeams
        Impact.ResTotalAtoC.WoodColumns = Impact.ResModuleA.WoodColumns + Impact.ResModuleC.WoodColumns
        Impact.ResTotalAtoC.Transport = Impact.ResModuleA.Transport + Impact.ResModuleC.Transport
        Impact.ResTotalAtoC.MacroComponent = Impact.ResModuleA.MacroComponent + Impact.ResModuleC.MacroComponent


        ' Heating, cooling and DHW are copied from ResModuleB alone. The total still adds all
        ' three module totals, so it is the sum of the per-material lines plus B's total.
        Impact.ResTotalAtoC.Heating = Impact.ResModuleB.Heating
        Impact.ResTotalAtoC.Cooling = Impact.ResModuleB.Cooling
        Impact.ResTotalAtoC.DHW = Impact.ResModuleB.DHW
        Impact.ResTotalAtoC.Total = Impact.ResModuleA.Total + Impact.ResModuleB.Total + Impact.ResModuleC.Total

        Total = Impact.ResTotalAtoC.Total
        Return Total

    End Function

    ''' <summary>
    ''' Same as GetImpactModuleAtoC with ResModuleD added to each material line and to the total.
    ''' ResModuleD holds whichever module D function last ran on this Impact, so the caller's order
    ''' of calls decides what is summed here.
    ''' </summary>
    Private Function GetImpactModuleAtoD(Impact As Class_Impact) As Double
        Dim Total As Double
        Impact.ResTotalAtoD.ConcreteFloors = Impact.ResModuleA.ConcreteFloors + Impact.ResModuleC.ConcreteFloors + Impact.ResModuleD.ConcreteFloors
        Impact.ResTotalAtoD.SteelSheets = Impact.ResModuleA.SteelSheets + Impact.ResModuleC.SteelSheets + Impact.ResModuleD.SteelSheets
        Impact.ResTotalAtoD.ConcreteStructure = Impact.ResModuleA.ConcreteStructure + Impact.ResModuleC.ConcreteStructure + Impact.ResModuleD.ConcreteStructure
        Impact.ResTotalAtoD.SteelReinforcement = Impact.ResModuleA.SteelReinforcement + Impact.ResModuleC.SteelReinforcement + Impact.ResModuleD.SteelReinforcement
        Impact.ResTotalAtoD.SteelBeams = Impact.ResModuleA.SteelBeams + Impact.ResModuleC.SteelBeams + Impact.ResModuleD.SteelBeams
        Impact.ResTotalAtoD.SteelColumns = Impact.ResModuleA.SteelColumns + Impact.ResModuleC.SteelColumns + Impact.ResModuleD.SteelColumns
        Impact.ResTotalAtoD.SteelStudsBolts = Impact.ResModuleA.SteelStudsBolts + Impact.ResModuleC.SteelStudsBolts + Impact.ResModuleD.SteelStudsBolts
        Impact.ResTotalAtoD.PlateConnections = Impact.ResModuleA.PlateConnections + Impact.ResModuleC.PlateConnections + Impact.ResModuleD.PlateConnections
        Impact.ResTotalAtoD.WoodBeams = Impact.ResModuleA.WoodBeams + Impact.ResModuleC.WoodBeams + Impact.ResModuleD.WoodBeams
        Impact.ResTotalAtoD.WoodColumns = Impact.ResModuleA.WoodColumns + Impact.ResModuleC.WoodColumns + Impact.ResModuleD.WoodColumns
        Impact.ResTotalAtoD.Transport = Impact.ResModuleA.Transport + Impact.ResModuleC.Transport + Impact.ResModuleD.Transport
        Impact.ResTotalAtoD.MacroComponent = Impact.ResModuleA.MacroComponent + Impact.ResModuleC.MacroComponent + Impact.ResModuleD.MacroComponent

        Impact.ResTotalAtoD.Heating = Impact.ResModuleB.Heating
        Impact.ResTotalAtoD.Cooling = Impact.ResModuleB.Cooling
        Impact.ResTotalAtoD.DHW = Impact.ResModuleB.DHW
        Impact.ResTotalAtoD.Total = Impact.ResModuleA.Total + Impact.ResModuleB.Total + Impact.ResModuleC.Total + Impact.ResModuleD.Total
        Total = Impact.ResTotalAtoD.Total
        Return Total
    End Function
#End Region

#Region " Functions - Module D - Composantes réutilisées pour le recyclage "
    ''' <summary>
    ''' Module D for reused components. It reports the reused share of steel beam and column mass
    ''' (ReuseSteelBeamsColumns times mass, without any impact factor) plus the macro-component
    ''' term, and sets every other ResModuleD line to 0. For example, reuse 0.1 of 50 t of beams
    ''' gives 5. Whatever GetImpactModuleD stored before is replaced.
    ''' </summary>
    Private Function GetImpactModuleD_COMP_REUSE(Impact As Class_Impact) As Double
        Dim ImpactModuleD, ImpactREMac, REsteelBeams, REsteelColumn As Double

        REsteelBeams = ReuseSteelBeamsColumns * mSteelBeam
        REsteelColumn = ReuseSteelBeamsColumns * mSteelColumns
        If UsePhaseON = True Then
            ' Type is fixed locally to COMP_REUSE, so the macro-component arrays are read at
            ' COMP_REUSE - 2. The term is added whatever that index is, with no Type > 1 test.
            Dim Type As Enu_TypeImpact = Enu_TypeImpact.COMP_REUSE
            ImpactREMac = UsePhase.Data.AlatNet_sum * UsePhase.Data.Facade.ImpactD(Type - 2) + (UsePhase.Data.Alat_opening_sum * UsePhase.Data.OpeningType.ImpactD(Type - 2)) + (UsePhase.Data.Aroof * UsePhase.Data.Roof.ImpactD(Type - 2))
        Else
            ImpactREMac = 0
        End If


        ImpactModuleD = REsteelBeams + REsteelColumn + ImpactREMac
        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~PASSAGE VARIABLE VERS OBJET
        Impact.ResModuleD.ConcreteFloors = 0
        Impact.ResModuleD.SteelSheets = 0
        Impact.ResModuleD.ConcreteStructure = 0
        Impact.ResModuleD.SteelReinforcement = 0
        Impact.ResModuleD.SteelBeams = REsteelBeams
        Impact.ResModuleD.SteelColumns = REsteelColumn
        Impact.ResModuleD.SteelStudsBolts = 0
        Impact.ResModuleD.PlateConnections = 0
        Impact.ResModuleD.WoodBeams = 0
        Impact.ResModuleD.WoodColumns = 0
        Impact.ResModuleD.Transport = 0
        Impact.ResModuleD.MacroComponent = ImpactREMac
        Impact.ResModuleD.Total = ImpactModuleD

        Return ImpactModuleD
    End Function
#End Region

#Region " Functions - Module D - matériaux recyclés "
    ''' <summary>
    ''' Module D for recycled materials. It reports net recycled steel masses, using the same
    ''' brackets (end-of-life share minus scrap input share) as the steel credits in
    ''' GetImpactModuleD, but without negation or scrap value. Concrete and wood lines are set to 0.
    ''' </summary>
    Private Function GetImpactModuleD_MAT_RECYCL(Impact As Class_Impact) As Double
        Dim REConSteel, REConRebar, ImpactREMac, REsteelBeams, REsteelColumn, REsteelStud, REsteelParts As Double
        Dim ImpactModuleD, mSteelAttachment As Double
        ' Same decking mass rule as modules C and D, so the three functions agree on the sheet
        ' steel quantity.
        If Floor.Type <> Enu_TypeFloor.PlainSlab Then
            mSteelAttachment = Bac.mSurf(0)
        Else
            mSteelAttachment = 0
        End If

        mSteelAttachment = mSteelAttachment * AirePlanchers() * 0.001   'poids d'acier ton 'des tôles d'acier 

        ' Example: EolSteelDecking = 0.9, a scrap input of 0.2 and 6 t of decking give 0.7 * 6 =
        ' 4.2. A scrap input above the end-of-life share makes the value negative.
        REConSteel = (EolSteelDecking - Impact.parametre.RERSteelHotDipGalvanizedWorldsteelScrapInput) * mSteelAttachment
        ' Same combined rebar mass as modules C and D, including the use-phase floor steel.
        REConRebar = (EolSteelArmatures - Impact.parametre.GLOSteelRebarScrapInput) * (Floor.MasseArmatures + mConcreteArmatures + UsePhase.Data.ConcreteFloorSteel)
        REsteelBeams = (EolSteelBeamsColumns - Impact.parametre.RERSteelSectionsScrapInput) * mSteelBeam
        REsteelColumn = (EolSteelBeamsColumns - Impact.parametre.RERSteelSectionsScrapInput) * mSteelColumns
        ' As in GetImpactModuleD, studs and bolts use the rebar scrap input share.
        REsteelStud = (EolSteelStudsBolts - Impact.parametre.GLOSteelRebarScrapInput) * (mSteelStuds + mSteelBolts)
        REsteelParts = (EolSteelPlates - Impact.parametre.RERSteelPlateScrapInput) * mSteelParts
        If UsePhaseON = True Then
            Dim Type As Enu_TypeImpact = Enu_TypeImpact.MAT_RECYCL
            ImpactREMac = UsePhase.Data.AlatNet_sum * UsePhase.Data.Facade.ImpactD(Type - 2) + (UsePhase.Data.Alat_opening_sum * UsePhase.Data.OpeningType.ImpactD(Type - 2)) + (UsePhase.Data.Aroof * UsePhase.Data.Roof.ImpactD(Type - 2))
        Else
            ImpactREMac = 0
        End If
        ImpactModuleD = REConSteel + REConRebar + REsteelBeams + REsteelColumn + REsteelStud + REsteelParts + ImpactREMac
        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~PASSAGE VARIABLE VERS OBJET
        Impact.ResModuleD.ConcreteFloors = 0
        Impact.ResModuleD.SteelSheets = REConSteel
        Impact.ResModuleD.ConcreteStructure = 0
        Impact.ResModuleD.SteelReinforcement = REConRebar
        Impact.ResModuleD.SteelBeams = REsteelBeams
        Impact.ResModuleD.SteelColumns = REsteelColumn
        Impact.ResModuleD.SteelStudsBolts = REsteelStud
        Impact.ResModuleD.PlateConnections = REsteelParts
        Impact.ResModuleD.WoodBeams = 0
        Impact.ResModuleD.WoodColumns = 0
        Impact.ResModuleD.Transport = 0
        Impact.ResModuleD.MacroComponent = ImpactREMac
        Impact.ResModuleD.Total = ImpactModuleD

        Return ImpactModuleD
    End Function
#End Region

#Region " Functions - Module D - matériaux incinérés "
    ''' <summary>
    ''' Module D for incinerated materials. It reports the incinerated wood mass only, EolWood times
    ''' the beam and column masses (10 t of beams at EolWood = 0.7 gives 7), plus the
    ''' macro-component term for MAT_ENRG. All steel and concrete lines are 0.
    ''' </summary>
    Private Function GetImpactModuleD_MAT_ENRG(Impact As Class_Impact) As Double
        Dim REWoodB, REWoodC, ImpactREMac, ImpactModuleD As Double

        REWoodB = mWoodBeams * EolWood
        REWoodC = mWoodColumns * EolWood
        If UsePhaseON = True Then
            Dim Type As Enu_TypeImpact = Enu_TypeImpact.MAT_ENRG
            ImpactREMac = UsePhase.Data.AlatNet_sum * UsePhase.Data.Facade.ImpactD(Type - 2) + (UsePhase.Data.Alat_opening_sum * UsePhase.Data.OpeningType.ImpactD(Type - 2)) + (UsePhase.Data.Aroof * UsePhase.Data.Roof.ImpactD(Type - 2))
        Else
            ImpactREMac = 0
        End If
        ImpactModuleD = REWoodB + REWoodC + ImpactREMac

        Impact.ResModuleD.ConcreteFloors = 0
        Impact.ResModuleD.SteelSheets = 0
        Impact.ResModuleD.ConcreteStructure = 0
        Impact.ResModuleD.SteelReinforcement = 0
        Impact.ResModuleD.SteelBeams = 0
        Impact.ResModuleD.SteelColumns = 0
        Impact.ResModuleD.SteelStudsBolts = 0
        Impact.ResModuleD.PlateConnections = 0
        Impact.ResModuleD.WoodBeams = REWoodB
        Impact.ResModuleD.WoodColumns = REWoodC
        Impact.ResModuleD.Transport = 0
        Impact.ResModuleD.MacroComponent = ImpactREMac
        Impact.ResModuleD.Total = ImpactModuleD
        Return ImpactModuleD
    End Function
#End Region

#Region " Functions - Module D - Energie exportée "
    ''' <summary>
    ''' Module D for exported energy. It carries only the macro-component term for EXP_ENERG, so
    ''' every material line is 0, and with UsePhaseON off the total is 0 as well.
    ''' </summary>
    Private Function GetImpactModuleD_EXP_ENERG(Impact As Class_Impact) As Double
        Dim ImpactREMac, ImpactModuleD As Double
        If UsePhaseON = True Then
            Dim Type As Enu_TypeImpact = Enu_TypeImpact.EXP_ENERG
            ImpactREMac = UsePhase.Data.AlatNet_sum * UsePhase.Data.Facade.ImpactD(Type - 2) + (UsePhase.Data.Alat_opening_sum * UsePhase.Data.OpeningType.ImpactD(Type - 2)) + (UsePhase.Data.Aroof * UsePhase.Data.Roof.ImpactD(Type - 2))
        Else
            ImpactREMac = 0
        End If
        ImpactModuleD = ImpactREMac
        Impact.ResModuleD.ConcreteFloors = 0
        Impact.ResModuleD.SteelSheets = 0
        Impact.ResModuleD.ConcreteStructure = 0
        Impact.ResModuleD.SteelReinforcement = 0
        Impact.ResModuleD.SteelBeams = 0
        Impact.ResModuleD.SteelColumns = 0
        Impact.ResModuleD.SteelStudsBolts = 0
        Impact.ResModuleD.PlateConnections = 0
        Impact.ResModuleD.WoodBeams = 0
        Impact.ResModuleD.WoodColumns = 0
        Impact.ResModuleD.Transport = 0
        Impact.ResModuleD.MacroComponent = ImpactREMac
        Impact.ResModuleD.Total = ImpactModuleD

        Return ImpactModuleD
    End Function
#End Region

#Region " Functions - Bridge Module A "
    ''' <summary>
    ''' Bridge production and transport impact. It covers concrete by grade, rebar, steel profiles
    ''' and other sections with a loss surcharge, other rebars, studs and end plates, plus concrete
    ''' transport by concrete type and steel transport by the chosen mode. The breakdown goes to
    ''' Impact.ResBrModuleA.
    ''' </summary>
    Private Function GetImpactBridgeModuleA(Impact As Class_Impact) As Double
        Dim ImpactBrModuleA As Double
        Dim brConcreteEI, brConcretePrefab As Double
        Dim ImpactBrConcrete As Double

        ' The concrete grade picks the factor. Any grade other than the two listed leaves
        ' ImpactBrConcrete at 0, so the concrete is left out of the total.
        Select Case BetonStructure.ConcreteGrade
            Case Cls_Beton.Enu_ConcreteGrade.C20_25
                ImpactBrConcrete = mBrConcrete * Impact.parametre.DEConcreteC20_25PE
            Case Cls_Beton.Enu_ConcreteGrade.C30_37
                ImpactBrConcrete = mBrConcrete * Impact.parametre.DEConcreteC30_37PE
        End Select

        ' Bridge rebar reads mConcreteArmatures, the same field the building module C and D
        ' functions add into their rebar mass.
        Dim ImpactBrArmatures = mConcreteArmatures * Impact.parametre.GLOSteelRebar
        ' Losses inflate the charged mass, e.g. ratioSteelLosses = 0.05 on 80 t of profiles
        ' charges 84 t. Only the lost tonnage is trucked in ImpactBrTruck: 0.05 times the profile
        ' plus other-section mass times the lorry factor / 10.
        Dim ImpactBrSteelProfiles = mBrSteelProfiles * Impact.parametre.RERSteelSections * (1 + ratioSteelLosses)
        Dim ImpactBrSteelOSections = mBrSteelOSections * Impact.parametre.RERSteelSections * (1 + ratioSteelLosses)
        Dim ImpactBrSteelORebar = mBrSteelORebar * Impact.parametre.GLOSteelRebar
        Dim ImpactBrTruck = ratioSteelLosses * (mBrSteelProfiles + mBrSteelOSections) * Impact.parametre.RERArticulatedLorryTransport / 10
        Dim ImpactBrSteelStuds = mBrSteelStuds * Impact.parametre.GLOSteelRebar
        Dim ImpactBrSteelEndPlates = mBrSteelEndPlates * Impact.parametre.RERSteelPlate

        'poids de béton de fondation
        brConcreteEI = 0
        brConcretePrefab = 0

        ' The concrete mass goes to exactly one transport route by type. An unlisted type leaves
        ' both masses at 0, so there is no concrete transport. In-situ concrete uses the mixer
        ' distance and factor / 100, prefabricated concrete the regular distance and the lorry
        ' factor / 1000.
        Select Case BetonStructure.ConcreteType
            Case Cls_Beton.Enu_ConcreteType.InSitu_Poured
                brConcreteEI = mBrConcrete
            Case Cls_Beton.Enu_ConcreteType.Prefabricated
                brConcretePrefab = mBrConcrete
        End Select

        'Impact Transport
        Dim ImpactBrTransConcreteMixer = brConcreteEI * dConcreteMixer * Impact.parametre.TransportConcreteTruck / 100
        Dim ImpactBrTransConcreteTruck = brConcretePrefab * dConcreteRegular * Impact.parametre.RERArticulatedLorryTransport / 1000
        Dim mSteel As Double
        ' Total bridge steel mass, used only by the European-average transport option below.
        mSteel = mBrSteelProfiles + mBrSteelStuds + mBrSteelEndPlates + mBrSteelOSections + mBrSteelORebar + mConcreteArmatures
        Dim ImpactBrTransSteelTruck As Double
        Dim ImpactBrTransSteelTrain As Double
        Dim ImpactBrSteelTransEU As Double
        ' Either the average per-tonne European steel transport on the total steel mass, or the
        ' explicit train and truck legs using MasseAcierTrain and MasseAcierCamion with their
        ' distances. The other option's terms are set to 0, so both are never counted together.
        If lSteelTransportAverage = True Then   'transport acier européen
            ImpactBrTransSteelTrain = 0
            ImpactBrTransSteelTruck = 0
            ImpactBrSteelTransEU = mSteel * Impact.parametre.AverageEuropeanTransportationSteel * 0.001
        Else                                    'transport maximal, avec le camion et le train
            ImpactBrTransSteelTrain = MasseAcierTrain * dSteelTrain * Impact.parametre.TransportTrain * 0.001
            ImpactBrTransSteelTruck = MasseAcierCamion * dSteelTruck * Impact.parametre.RERArticulatedLorryTransport * 0.001
            ImpactBrSteelTransEU = 0
        End If

        '	Total pour le module A du pont
        '	Total for bridge module A
        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        ImpactBrModuleA = ImpactBrConcrete + ImpactBrArmatures + ImpactBrSteelProfiles + ImpactBrSteelOSections + ImpactBrSteelORebar _
        + ImpactBrTruck + ImpactBrSteelStuds + ImpactBrSteelEndPlates + ImpactBrTransConcreteMixer + ImpactBrTransConcreteTruck + ImpactBrTransSteelTruck + ImpactBrTransSteelTrain + ImpactBrSteelTransEU
        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        '	Passage variable vers objet
        '	Pass value to object
        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        Impact.ResBrModuleA.ConcreteStructure = ImpactBrConcrete
        ' The transport legs stay out of the material lines and go to the Transport line. Once the
        ' loss transport is split as below, the breakdown lines add up to ResBrModuleA.Total.
        Impact.ResBrModuleA.SteelReinforcement = ImpactBrArmatures
        ' The loss transport is split in proportion to mass: 80 t of profiles and 20 t of other
        ' sections take 80% and 20% of ImpactBrTruck. If both masses are 0, these two lines take
        ' no share, as that term adds 0 to the total.
        Impact.ResBrModuleA.SteelProfiles = ImpactBrSteelProfiles + If(mBrSteelProfiles + mBrSteelOSections = 0, 0, mBrSteelProfiles / (mBrSteelProfiles + mBrSteelOSections)) * ImpactBrTruck
        Impact.ResBrModuleA.SteelOtherSections = ImpactBrSteelOSections + If(mBrSteelProfiles + mBrSteelOSections = 0, 0, mBrSteelOSections / (mBrSteelProfiles + mBrSteelOSections)) * ImpactBrTruck
        Impact.ResBrModuleA.SteelOtherRebars = ImpactBrSteelORebar
        Impact.ResBrModuleA.SteelStuds = ImpactBrSteelStuds
        Impact.ResBrModuleA.SteelPlates = ImpactBrSteelEndPlates
        ' Holds all five transport terms. Of the steel terms, either the train and truck pair or
        ' the European average is nonzero.
        Impact.ResBrModuleA.Transport = ImpactBrTransConcreteMixer + ImpactBrTransConcreteTruck + ImpactBrTransSteelTruck + ImpactBrTransSteelTrain + ImpactBrSteelTransEU
        Impact.ResBrModuleA.Total = ImpactBrModuleA

        Return ImpactBrModuleA
    End Function
#End Region

#Region " Functions - Bridge Module C "
    ''' <summary>
    ''' Bridge end-of-life impact. Other sections, profiles, studs and end plates each get
    ''' demolition, lorry transport / 10 and landfill of the share not recycled or reused. Other
    ''' rebars, deck rebar and concrete are split between processing and disposal. There are no wood
    ''' or macro-component terms, and Transport is 0 because transport sits in the steel lines.
    ''' </summary>
    Private Function GetImpactBridgeModuleC(Impact As Class_Impact) As Double
        Dim ImpactBrModuleC As Double
        Dim ImpactBrWOSections, ImpactBrWProfiles, ImpactBrWStuds, ImpactBrWPlates As Double
        Dim ImpactBrTOSections, ImpactBrTProfiles, ImpactBrTStuds, ImpactBrTPlates As Double
        Dim ImpactBrORebars, ImpactBrConcrete, ImpactBrArmatures As Double
        Dim ImpactBrWSOSections, ImpactBrWSProfiles, ImpactBrWSStuds, ImpactBrWSEndPlates As Double
        Dim ImpactWBrConcrete, ImpactWBrArmatures, ImpactWBrORebar As Double

        ImpactBrWOSections = mBrSteelOSections * Impact.parametre.SteelBuildingDemolitionImpact
        ImpactBrWProfiles = mBrSteelProfiles * Impact.parametre.SteelBuildingDemolitionImpact
        ImpactBrWStuds = mBrSteelStuds * Impact.parametre.SteelBuildingDemolitionImpact
        ImpactBrWPlates = mBrSteelEndPlates * Impact.parametre.SteelBuildingDemolitionImpact
        ImpactBrTOSections = mBrSteelOSections * Impact.parametre.RERArticulatedLorryTransport / 10
        ImpactBrTProfiles = mBrSteelProfiles * Impact.parametre.RERArticulatedLorryTransport / 10
        ImpactBrTStuds = mBrSteelStuds * Impact.parametre.RERArticulatedLorryTransport / 10
        ImpactBrTPlates = mBrSteelEndPlates * Impact.parametre.RERArticulatedLorryTransport / 10
        ' The EolSteelBrORebars share of the other rebars goes to the plant, and the rest is
        ' disposed of in ImpactWBrORebar, so the full mass is covered once.
        ImpactBrORebars = EolSteelBrORebars * mBrSteelORebar * Impact.parametre.CHDisposalBuildingReinforcementSteelPlant
        ' This line scales the bridge concrete mass by EolConcreteBrArmatures and CorrLCIA, and
        ' the next line sends that share of mConcreteArmatures to the reinforcement plant. The
        ' breakdown books the first under ConcreteStructure and the second under
        ' SteelReinforcement, following the masses rather than the variable names.
        ImpactBrArmatures = EolConcreteBrArmatures * mBrConcrete * Impact.parametre.CorrLCIA
        ImpactBrConcrete = EolConcreteBrArmatures * mConcreteArmatures * Impact.parametre.CHDisposalBuildingReinforcementSteelPlant

        ' Landfill takes what is left, e.g. EolSteelBrOSections = 0.85 and ReuseSteelBrOSections =
        ' 0.05 leave 0.1 of the mass. Studs and plates have no reuse share.
        ImpactBrWSOSections = (1 - EolSteelBrOSections - ReuseSteelBrOSections) * mBrSteelOSections * Impact.parametre.RERLandfillInertMatter
        ImpactBrWSProfiles = (1 - EolSteelBrProfiles - ReuseSteelBrProfiles) * mBrSteelProfiles * Impact.parametre.RERLandfillInertMatter
        ImpactBrWSStuds = (1 - EolSteelBrStuds) * mBrSteelStuds * Impact.parametre.RERLandfillInertMatter
        ImpactBrWSEndPlates = (1 - EolSteelBrPlates) * mBrSteelEndPlates * Impact.parametre.RERLandfillInertMatter

        ImpactWBrORebar = (1 - EolSteelBrORebars) * mBrSteelORebar * Impact.parametre.CHDisposalBuildingReinforcementSteelDisposal
        ' Same three-way concrete split as the building. EolConcreteBrArmatures = 0.9 and
        ' EolConcreteBrStructure = 0.6 put 0.1 at the building concrete disposal factor and 0.3 at
        ' the plain concrete factor, and the 0.6 is credited as gravel in GetImpactBridgeModuleD.
        ImpactWBrConcrete = mBrConcrete * ((1 - EolConcreteBrArmatures) * Impact.parametre.CHDisposalBuildingConcrete + (EolConcreteBrArmatures - EolConcreteBrStructure) * Impact.parametre.CHDisposalConcrete)
        ImpactWBrArmatures = (1 - EolConcreteBrArmatures) * mConcreteArmatures * Impact.parametre.CHDisposalBuildingReinforcementSteelDisposal

        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        ImpactBrModuleC = ImpactBrWOSections + ImpactBrWProfiles + ImpactBrWStuds + ImpactBrWPlates + ImpactBrTOSections + ImpactBrTProfiles + ImpactBrTStuds + ImpactBrTPlates _
        + ImpactBrORebars + ImpactBrArmatures + ImpactBrConcrete + ImpactBrWSOSections + ImpactBrWSProfiles + ImpactBrWSStuds + ImpactBrWSEndPlates _
        + ImpactWBrORebar + ImpactWBrConcrete + ImpactWBrArmatures
        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        'Passage of value from variable to property of object
        'Passage de variable à attribut de l'objet
        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        Impact.ResBrModuleC.ConcreteStructure = ImpactBrArmatures + ImpactWBrConcrete
        Impact.ResBrModuleC.SteelReinforcement = ImpactBrConcrete + ImpactWBrArmatures
        Impact.ResBrModuleC.SteelProfiles = ImpactBrWProfiles + ImpactBrTProfiles + ImpactBrWSProfiles
        Impact.ResBrModuleC.SteelOtherSections = ImpactBrWOSections + ImpactBrTOSections + ImpactBrWSOSections
        Impact.ResBrModuleC.SteelOtherRebars = ImpactBrORebars + ImpactWBrORebar
        Impact.ResBrModuleC.SteelStuds = ImpactBrWStuds + ImpactBrTStuds + ImpactBrWSStuds
        Impact.ResBrModuleC.SteelPlates = ImpactBrWPlates + ImpactBrTPlates + ImpactBrWSEndPlates
        Impact.ResBrModuleC.Transport = 0
        Impact.ResBrModuleC.Total = ImpactBrModuleC

        Return ImpactBrModuleC
    End Function
#End Region

#Region " Functions - Bridge Module D "
    ''' <summary>
    ''' Bridge module D credits, signed negative. They follow the building module D formulas: net
    ''' scrap credit per steel element, a reuse credit for profiles and other sections only, and an
    ''' avoided-gravel credit for concrete.
    ''' </summary>
    Private Function GetImpactBridgeModuleD(Impact As Class_Impact) As Double
        Dim ImpactBrRESOSections, ImpactBrREORebars As Double
        Dim ImpactBrREConcrete As Double
        Dim ImpactBrREArmatures As Double
        Dim ImpactBrREProfiles, ImpactBrRESteelStuds As Double
        Dim ImpactBrREPlates As Double
        Dim ImpactBrModuleD As Double

        ' The reused share of other sections is credited at RERSteelSections minus
        ' AverageEuropeanTransportationSteel / 1000, as for the building beams and columns.
        ImpactBrRESOSections = -(EolSteelBrOSections - Impact.parametre.RERSteelSectionsScrapInput) * mBrSteelOSections * Impact.parametre.GLOValueScrapWorldsteel - ReuseSteelBrOSections * mBrSteelOSections * (Impact.parametre.RERSteelSections - Impact.parametre.AverageEuropeanTransportationSteel / 1000)
        ImpactBrREORebars = -(EolSteelBrORebars - Impact.parametre.GLOSteelRebarScrapInput) * mBrSteelORebar * Impact.parametre.GLOValueScrapWorldsteel
        ' Only the EolConcreteBrStructure share of concrete is credited, matching what bridge
        ' module C sent to neither disposal route.
        ImpactBrREConcrete = -EolConcreteBrStructure * mBrConcrete * Impact.parametre.CHGravelUnspecified
        ImpactBrREArmatures = -(EolConcreteBrArmatures - Impact.parametre.GLOSteelRebarScrapInput) * mConcreteArmatures * Impact.parametre.GLOValueScrapWorldsteel
        ImpactBrREProfiles = -(EolSteelBrProfiles - Impact.parametre.RERSteelSectionsScrapInput) * mBrSteelProfiles * Impact.parametre.GLOValueScrapWorldsteel - ReuseSteelBrProfiles * mBrSteelProfiles * (Impact.parametre.RERSteelSections - Impact.parametre.AverageEuropeanTransportationSteel / 1000)
        ImpactBrRESteelStuds = -(EolSteelBrStuds - Impact.parametre.GLOSteelRebarScrapInput) * mBrSteelStuds * Impact.parametre.GLOValueScrapWorldsteel
        ImpactBrREPlates = -(EolSteelBrPlates - Impact.parametre.RERSteelPlateScrapInput) * mBrSteelEndPlates * Impact.parametre.GLOValueScrapWorldsteel

        '	Total pour le module D pour le pont
        '	Total for bridge module D
        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        ImpactBrModuleD = ImpactBrRESOSections + ImpactBrREORebars + ImpactBrREConcrete + ImpactBrREArmatures + ImpactBrREProfiles + ImpactBrRESteelStuds + ImpactBrREPlates

        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        '	Passage de variable à attribut de l'objet
        '	Passage variable vers objet
        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        Impact.ResBrModuleD.ConcreteStructure = ImpactBrREConcrete
        Impact.ResBrModuleD.SteelReinforcement = ImpactBrREArmatures
        Impact.ResBrModuleD.SteelProfiles = ImpactBrREProfiles
        Impact.ResBrModuleD.SteelOtherSections = ImpactBrRESOSections
        Impact.ResBrModuleD.SteelOtherRebars = ImpactBrREORebars
        Impact.ResBrModuleD.SteelStuds = ImpactBrRESteelStuds
        Impact.ResBrModuleD.SteelPlates = ImpactBrREPlates
        ' No transport credit is given in module D, so the Transport line is 0 and the remaining
        ' lines add up to ResBrModuleD.Total.
        Impact.ResBrModuleD.Transport = 0
        Impact.ResBrModuleD.Total = ImpactBrModuleD

        Return ImpactBrModuleD
    End Function
#End Region

End Class
