' Fills the options form's text boxes with parameter values and arranges its collapsible groups of
' fields. Selecting an entry in ListBox1 shows the impact parameters of the
' StructureLocale.ListImpact entry two places further on, then runs the other display routines.
' AfficherVariables writes the fields of a Cls_Constantes through GetStringInUnit. The group
' routines share Ordre, the display order of group ids: InitialiseGroups restores which groups are
' expanded into lExpandPan, InitialiseTabStop numbers the text boxes in that order, and
' DispositionExpand stacks each label and expanded panel inside Pan_Secondaire, stores the
' resulting bottom in yLast and then calls MAJ_VerticalScroll.
Partial Public Class Frm_OptionsParametres
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows every impact parameter of one ListImpact entry, all with the single number format
    ''' chosen by Index, so fields of one entry share a format while entries differ. Index is the
    ''' list-box position: the entry read is ListImpact(Index + 2) and the format is
    ''' TabFormat(Index). TabFormat holds 24 patterns, so Index must be 0 to 23 and ListImpact must
    ''' hold at least Index + 3 entries, or the indexer throws.
    ''' </summary>
    Private Sub AfficherVariablesImpact(ByVal Index As Integer)
        Dim TabFormat As New List(Of String)
        TabFormat.Clear()

        ' Position in this list is the list-box index: 0 uses two decimals, 1 to 5 scientific
        ' notation, 6 to 15 two decimals, 16 and 17 scientific, 18 two decimals, 19 scientific and
        ' 20 to 23 one decimal.
        TabFormat.Add("0.00")
        ' With "0.0E00" a value of 0.0042 shows as 4.2E-03 and 1234.5 as 1.2E03; with "0.00" the
        ' same 1234.5 shows as 1234.50.
        TabFormat.Add("0.0E00")
        TabFormat.Add("0.0E00")
        TabFormat.Add("0.0E00")
        TabFormat.Add("0.0E00")
        TabFormat.Add("0.0E00")
        TabFormat.Add("0.00")
        TabFormat.Add("0.00")
        TabFormat.Add("0.00")
        TabFormat.Add("0.00")
        TabFormat.Add("0.00")
        TabFormat.Add("0.00")
        TabFormat.Add("0.00")
        TabFormat.Add("0.00")
        TabFormat.Add("0.00")
        TabFormat.Add("0.00")
        TabFormat.Add("0.0E00")
        TabFormat.Add("0.0E00")
        TabFormat.Add("0.00")
        TabFormat.Add("0.0E00")
        ' The last four entries keep one decimal, so 12.34 appears as 12.3.
        TabFormat.Add("0.0")
        TabFormat.Add("0.0")
        TabFormat.Add("0.0")
        TabFormat.Add("0.0")

        'AFFICHAGE DES PARAMETRES IMPACT 2000
        Text_GLOSteelRebar.Text = Format(StructureLocale.ListImpact(Index + 2).parametre.GLOSteelRebar, TabFormat(Index))
        ' Every box here repeats the same lookup, ListImpact(Index + 2).parametre, with the same
        ' TabFormat(Index); adding a field needs no change to TabFormat, but each extra list-box
        ' entry needs one more format appended.
        Text_GLOValueScrapWorldsteel.Text = Format(StructureLocale.ListImpact(Index + 2).parametre.GLOValueScrapWorldsteel, TabFormat(Index))
        Text_RERSteelPlate.Text = Format(StructureLocale.ListImpact(Index + 2).parametre.RERSteelPlate, TabFormat(Index))
        Text_RERSteelSections.Text = Format(StructureLocale.ListImpact(Index + 2).parametre.RERSteelSections, TabFormat(Index))
        Text_RERSteelHotDipGalvanizedWorldsteel.Text = Format(StructureLocale.ListImpact(Index + 2).parametre.RERSteelHotDipGalvanizedWorldsteel, TabFormat(Index))
        Text_RERLandfillInertMatter.Text = Format(StructureLocale.ListImpact(Index + 2).parametre.RERLandfillInertMatter, TabFormat(Index))
        Text_EU_27WasteIncinerationWood.Text = Format(StructureLocale.ListImpact(Index + 2).parametre.EU_27WasteIncinerationWood, TabFormat(Index))
        Text_EU_27LandfillWoodProducts.Text = Format(StructureLocale.ListImpact(Index + 2).parametre.EU_27LandfillWoodProducts, TabFormat(Index))
        Text_EU_27ElectricityGridMix.Text = Format(StructureLocale.ListImpact(Index + 2).parametre.EU_27ElectricityGridMix, TabFormat(Index))
        Text_RERArticulatedLorryTransport.Text = Format(StructureLocale.ListImpact(Index + 2).parametre.RERArticulatedLorryTransport, TabFormat(Index))
        Text_AverageEuropeanTransportationSteel.Text = Format(StructureLocale.ListImpact(Index + 2).parametre.AverageEuropeanTransportationSteel, TabFormat(Index))
        Text_DEConcreteC20_25PE.Text = Format(StructureLocale.ListImpact(Index + 2).parametre.DEConcreteC20_25PE, TabFormat(Index))
        Text_DEConcreteC30_37PE.Text = Format(StructureLocale.ListImpact(Index + 2).parametre.DEConcreteC30_37PE, TabFormat(Index))
        Text_DEGluedLaminatedTimberPE.Text = Format(StructureLocale.ListImpact(Index + 2).parametre.DEGluedLaminatedTimberPE, TabFormat(Index))
        Text_CHDisposalBuildingConcrete.Text = Format(StructureLocale.ListImpact(Index + 2).parametre.CHDisposalBuildingConcrete, TabFormat(Index))
        Text_CHDisposalBuildingReinforcementSteelDisposal.Text = Format(StructureLocale.ListImpact(Index + 2).parametre.CHDisposalBuildingReinforcementSteelDisposal, TabFormat(Index))
        Text_CHDisposalBuildingConcretePlant.Text = Format(StructureLocale.ListImpact(Index + 2).parametre.CHDisposalBuildingConcretePlant, TabFormat(Index))
        Text_CHDisposalBuildingReinforcementSteelPlant.Text = Format(StructureLocale.ListImpact(Index + 2).parametre.CHDisposalBuildingReinforcementSteelPlant, TabFormat(Index))
        Text_CHDisposalConcrete.Text = Format(StructureLocale.ListImpact(Index + 2).parametre.CHDisposalConcrete, TabFormat(Index))
        Text_CHGravelUnspecified.Text = Format(StructureLocale.ListImpact(Index + 2).parametre.CHGravelUnspecified, TabFormat(Index))
        Text_CHDisposalInertMaterial.Text = Format(StructureLocale.ListImpact(Index + 2).parametre.CHDisposalInertMaterial, TabFormat(Index))
        Text_SteelBuildingDemolitionImpact.Text = Format(StructureLocale.ListImpact(Index + 2).parametre.SteelBuildingDemolitionImpact, TabFormat(Index))
        Text_CreditWasteIncineration.Text = Format(StructureLocale.ListImpact(Index + 2).parametre.CreditWasteIncineration, TabFormat(Index))
        Text_CorrLCIA.Text = Format(StructureLocale.ListImpact(Index + 2).parametre.CorrLCIA, TabFormat(Index))
        Text_TransportTrain.Text = Format(StructureLocale.ListImpact(Index + 2).parametre.TransportTrain, TabFormat(Index))
        text_TransportConcreteTruck.Text = Format(StructureLocale.ListImpact(Index + 2).parametre.TransportConcreteTruck, TabFormat(Index))
        Text_ElectricityOutputRecovery.Text = Format(StructureLocale.ListImpact(Index + 2).parametre.ElectricityOutputRecovery, TabFormat(Index))
        Text_RERSteelPlateScrapInput.Text = Format(StructureLocale.ListImpact(Index + 2).parametre.RERSteelPlateScrapInput, TabFormat(Index))
        Text_RERSteelSectionsScrapInput.Text = Format(StructureLocale.ListImpact(Index + 2).parametre.RERSteelSectionsScrapInput, TabFormat(Index))
        Text_RERSteelHotDipGalvanizedWorldsteelScrapInput.Text = Format(StructureLocale.ListImpact(Index + 2).parametre.RERSteelHotDipGalvanizedWorldsteelScrapInput, TabFormat(Index))
        Text_GLOSteelRebarScrapInput.Text = Format(StructureLocale.ListImpact(Index + 2).parametre.GLOSteelRebarScrapInput, TabFormat(Index))
    End Sub


    ''' <summary>
    ''' Runs on every selection change; one that leaves SelectedIndex at -1 shows nothing.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        If ListBox1.SelectedIndex < 0 Then Exit Sub
        ' EtatInfo is reset to Vide before AfficheInfoListbox runs, so that call starts from the
        ' emptied state.
        EtatInfo = Enu_EtatInfo.Vide
        AfficheInfoListbox()
        ' Only this call and AfficherVariablesUsePhase2 receive the selected index; the two calls
        ' between them take no argument.
        AfficherVariablesImpact(ListBox1.SelectedIndex)
        AfficherVariablesGenAndRecyl()
        AfficherVariablesUsePhase()
        AfficherVariablesUsePhase2(ListBox1.SelectedIndex)
    End Sub
    ''' <summary>
    ''' Writes each field of MyConst into its text box through GetStringInUnit, passing the kind of
    ''' quantity (mass, consumption, volume, percentage or dimensionless) and a pair of numeric
    ''' arguments that stays the same within each group: 3, 2 for truck and mixer figures, 4, 4 for
    ''' diesel density, 3, 1 for percentages, and 4, 8 for train power and all impact and concrete
    ''' coefficients.
    ''' </summary>
    Private Sub AfficherVariables(ByVal MyConst As Cls_Constantes)

        txt_RegularStandartPayLoad.Text = GetStringInUnit(MyConst.TruckStandartPayLoad, Enu_TypeVariable.Masse, 3, 2, False, False)
        txt_RegularFullConso.Text = GetStringInUnit(MyConst.TruckRegular.ConsoFull, Enu_TypeVariable.Consommation, 3, 2, False, False)
        txt_RegularRatioConsommation.Text = GetStringInUnit(MyConst.TruckRegular.RatioConso, Enu_TypeVariable.SansDimension, 3, 2, False, False)
        txt_RegularRatioEmptyReturn.Text = GetStringInUnit(MyConst.TruckRegular.RatioEmptyReturn, Enu_TypeVariable.SansDimension, 3, 2, False, False)
        txt_DieselDensity.Text = GetStringInUnit(MyConst.DieselDensity, Enu_TypeVariable.SansDimension, 4, 4, False, False)
        ' The empty-load consumption box is filled by MAJ_EmptyConso from MyConstLoc, the form's
        ' local copy set by InitialiseVariablesLocales, not from the MyConst argument, so it
        ' reflects whatever that copy holds at call time.
        MAJ_EmptyConso(MyConstLoc.TruckRegular, txt_RegularEmptyConso)

        txt_MixerCapacity.Text = GetStringInUnit(MyConst.MixerCapacity, Enu_TypeVariable.Volume, 3, 2, False, False)
        txt_MixerFullConso.Text = GetStringInUnit(MyConst.TruckMixer.ConsoFull, Enu_TypeVariable.Consommation, 3, 2, False, False)
        txt_MixerRatioConso.Text = GetStringInUnit(MyConst.TruckMixer.RatioConso, Enu_TypeVariable.SansDimension, 3, 2, False, False)
        txt_MixerRatioEmptyReturn.Text = GetStringInUnit(MyConst.TruckMixer.RatioEmptyReturn, Enu_TypeVariable.SansDimension, 3, 2, False, False)
        ' The mixer's empty-load box likewise reads MyConstLoc.TruckMixer rather than MyConst.
        MAJ_EmptyConso(MyConstLoc.TruckMixer, txt_MixerEmptyConso)

        txt_TrainRequiredPower.Text = GetStringInUnit(MyConst.TrainRequiredPower, Enu_TypeVariable.SansDimension, 4, 8, False, False)

        ' RecyclingRate and ScrapRate are indexed by element type; the same four types, Sections,
        ' Rebar, HotDipGalva and EndPlates, appear for both rates.
        txt_RecycleRateSections.Text = GetStringInUnit(MyConst.RecyclingRate(Cls_Constantes.Enu_TypElements.Sections), Enu_TypeVariable.Pourcentage, 3, 1, False, False)
        txt_RecycleRateRebar.Text = GetStringInUnit(MyConst.RecyclingRate(Cls_Constantes.Enu_TypElements.Rebar), Enu_TypeVariable.Pourcentage, 3, 1, False, False)
        txt_RecycleRateHotDip.Text = GetStringInUnit(MyConst.RecyclingRate(Cls_Constantes.Enu_TypElements.HotDipGalva), Enu_TypeVariable.Pourcentage, 3, 1, False, False)
        txt_RecycleRateEndPlates.Text = GetStringInUnit(MyConst.RecyclingRate(Cls_Constantes.Enu_TypElements.EndPlates), Enu_TypeVariable.Pourcentage, 3, 1, False, False)

        txt_ScrapRateSections.Text = GetStringInUnit(MyConst.ScrapRate(Cls_Constantes.Enu_TypElements.Sections), Enu_TypeVariable.Pourcentage, 3, 1, False, False)
        txt_ScrapRateRebar.Text = GetStringInUnit(MyConst.ScrapRate(Cls_Constantes.Enu_TypElements.Rebar), Enu_TypeVariable.Pourcentage, 3, 1, False, False)
        txt_ScrapRateHotDip.Text = GetStringInUnit(MyConst.ScrapRate(Cls_Constantes.Enu_TypElements.HotDipGalva), Enu_TypeVariable.Pourcentage, 3, 1, False, False)
        txt_ScrapRateEndPlates.Text = GetStringInUnit(MyConst.ScrapRate(Cls_Constantes.Enu_TypElements.EndPlates), Enu_TypeVariable.Pourcentage, 3, 1, False, False)

        txt_ProfilesLossRate.Text = GetStringInUnit(MyConst.ProfilsLossRate, Enu_TypeVariable.Pourcentage, 3, 1, False, False)

        txt_ConcreteValorisation.Text = GetStringInUnit(MyConst.RatioEOLValorisationBeton, Enu_TypeVariable.Pourcentage, 3, 1, False, False)
        ' ImpactFactors is indexed first by impact category (GWP or PEC) and then by item; each
        ' item below gets a GWP and a PEC box, except DieselCombustion, which shows only GWP.
        txt_ProductionSteelSectionGWP.Text = GetStringInUnit(MyConst.ImpactFactors(Enu_TypeImpact.GWP)(Enu_ValueImpact.ProdSteelSections), Enu_TypeVariable.SansDimension, 4, 8, False, False)
        txt_ProductionSteelSectionPEC.Text = GetStringInUnit(MyConst.ImpactFactors(Enu_TypeImpact.PEC)(Enu_ValueImpact.ProdSteelSections), Enu_TypeVariable.SansDimension, 4, 8, False, False)
        txt_ProductionSteelHotDipGWP.Text = GetStringInUnit(MyConst.ImpactFactors(Enu_TypeImpact.GWP)(Enu_ValueImpact.ProdSteelHotDip), Enu_TypeVariable.SansDimension, 4, 8, False, False)
        txt_ProductionSteelHotDipPEC.Text = GetStringInUnit(MyConst.ImpactFactors(Enu_TypeImpact.PEC)(Enu_ValueImpact.ProdSteelHotDip), Enu_TypeVariable.SansDimension, 4, 8, False, False)
        txt_ProductionSteelRebarGWP.Text = GetStringInUnit(MyConst.ImpactFactors(Enu_TypeImpact.GWP)(Enu_ValueImpact.ProdSteelRebar), Enu_TypeVariable.SansDimension, 4, 8, False, False)
        txt_ProductionSteelRebarPEC.Text = GetStringInUnit(MyConst.ImpactFactors(Enu_TypeImpact.PEC)(Enu_ValueImpact.ProdSteelRebar), Enu_TypeVariable.SansDimension, 4, 8, False, False)
        txt_ProductionSteelPlatesGWP.Text = GetStringInUnit(MyConst.ImpactFactors(Enu_TypeImpact.GWP)(Enu_ValueImpact.ProdSteelPlates), Enu_TypeVariable.SansDimension, 4, 8, False, False)
        txt_ProductionSteelPlatesPEC.Text = GetStringInUnit(MyConst.ImpactFactors(Enu_TypeImpact.PEC)(Enu_ValueImpact.ProdSteelPlates), Enu_TypeVariable.SansDimension, 4, 8, False, False)
        txt_IFProductionElectricPowerGWP.Text = GetStringInUnit(MyConst.ImpactFactors(Enu_TypeImpact.GWP)(Enu_ValueImpact.ElectricPowerUnit), Enu_TypeVariable.SansDimension, 4, 8, False, False)
        txt_IFProductionElectricPowerPEC.Text = GetStringInUnit(MyConst.ImpactFactors(Enu_TypeImpact.PEC)(Enu_ValueImpact.ElectricPowerUnit), Enu_TypeVariable.SansDimension, 4, 8, False, False)
        txt_IFTranportAverageGWP.Text = GetStringInUnit(MyConst.ImpactFactors(Enu_TypeImpact.GWP)(Enu_ValueImpact.AverageTransportAcier), Enu_TypeVariable.SansDimension, 4, 8, False, False)
        txt_IFTranportAveragePEC.Text = GetStringInUnit(MyConst.ImpactFactors(Enu_TypeImpact.PEC)(Enu_ValueImpact.AverageTransportAcier), Enu_TypeVariable.SansDimension, 4, 8, False, False)
        txt_IFDieselProductionGWP.Text = GetStringInUnit(MyConst.ImpactFactors(Enu_TypeImpact.GWP)(Enu_ValueImpact.DieselProduction), Enu_TypeVariable.SansDimension, 4, 8, False, False)
        txt_IFDieselProductionPEC.Text = GetStringInUnit(MyConst.ImpactFactors(Enu_TypeImpact.PEC)(Enu_ValueImpact.DieselProduction), Enu_TypeVariable.SansDimension, 4, 8, False, False)
        txt_IFDieselCombustionGWP.Text = GetStringInUnit(MyConst.ImpactFactors(Enu_TypeImpact.GWP)(Enu_ValueImpact.DieselCombustion), Enu_TypeVariable.SansDimension, 4, 8, False, False)
        txt_IF_EOLScrapGWP.Text = GetStringInUnit(MyConst.ImpactFactors(Enu_TypeImpact.GWP)(Enu_ValueImpact.EOLScrapEurope), Enu_TypeVariable.SansDimension, 4, 8, False, False)
        txt_IF_EOLScrapPEC.Text = GetStringInUnit(MyConst.ImpactFactors(Enu_TypeImpact.PEC)(Enu_ValueImpact.EOLScrapEurope), Enu_TypeVariable.SansDimension, 4, 8, False, False)
        txt_IF_EOLScrapWorldGWP.Text = GetStringInUnit(MyConst.ImpactFactors(Enu_TypeImpact.GWP)(Enu_ValueImpact.EOLScrapWorld), Enu_TypeVariable.SansDimension, 4, 8, False, False)
        txt_IF_EOLScrapWorldPEC.Text = GetStringInUnit(MyConst.ImpactFactors(Enu_TypeImpact.PEC)(Enu_ValueImpact.EOLScrapWorld), Enu_TypeVariable.SansDimension, 4, 8, False, False)
        txt_IFSteelDementGWP.Text = GetStringInUnit(MyConst.ImpactFactors(Enu_TypeImpact.GWP)(Enu_ValueImpact.EOLSteelDemolition), Enu_TypeVariable.SansDimension, 4, 8, False, False)
        txt_IFSteelDementPEC.Text = GetStringInUnit(MyConst.ImpactFactors(Enu_TypeImpact.PEC)(Enu_ValueImpact.EOLSteelDemolition), Enu_TypeVariable.SansDimension, 4, 8, False, False)
        txt_IFConcreteValorisationGWP.Text = GetStringInUnit(MyConst.ImpactFactors(Enu_TypeImpact.GWP)(Enu_ValueImpact.EOLConcreteValorisation), Enu_TypeVariable.SansDimension, 4, 8, False, False)
        txt_IFConcreteValorisationPEC.Text = GetStringInUnit(MyConst.ImpactFactors(Enu_TypeImpact.PEC)(Enu_ValueImpact.EOLConcreteValorisation), Enu_TypeVariable.SansDimension, 4, 8, False, False)
        txt_IFConcreteSortingGWP.Text = GetStringInUnit(MyConst.ImpactFactors(Enu_TypeImpact.GWP)(Enu_ValueImpact.EOLConcreteSorting), Enu_TypeVariable.SansDimension, 4, 8, False, False)
        txt_IFConcreteSortingPEC.Text = GetStringInUnit(MyConst.ImpactFactors(Enu_TypeImpact.PEC)(Enu_ValueImpact.EOLConcreteSorting), Enu_TypeVariable.SansDimension, 4, 8, False, False)
        txt_IFConcreteSortLandGWP.Text = GetStringInUnit(MyConst.ImpactFactors(Enu_TypeImpact.GWP)(Enu_ValueImpact.EOLConcreteSortedDisposed), Enu_TypeVariable.SansDimension, 4, 8, False, False)
        txt_IFConcreteSortLandPEC.Text = GetStringInUnit(MyConst.ImpactFactors(Enu_TypeImpact.PEC)(Enu_ValueImpact.EOLConcreteSortedDisposed), Enu_TypeVariable.SansDimension, 4, 8, False, False)
        txt_IFConcreteDirectLandGWP.Text = GetStringInUnit(MyConst.ImpactFactors(Enu_TypeImpact.GWP)(Enu_ValueImpact.EOLConcreteDirectDisposal), Enu_TypeVariable.SansDimension, 4, 8, False, False)
        txt_IFConcreteDirectLandPEC.Text = GetStringInUnit(MyConst.ImpactFactors(Enu_TypeImpact.PEC)(Enu_ValueImpact.EOLConcreteDirectDisposal), Enu_TypeVariable.SansDimension, 4, 8, False, False)
        txt_IFConcreteSanitaryGWP.Text = GetStringInUnit(MyConst.ImpactFactors(Enu_TypeImpact.GWP)(Enu_ValueImpact.EOLConcreteSanitaryLandfill), Enu_TypeVariable.SansDimension, 4, 8, False, False)
        txt_IFConcreteSanitaryPEC.Text = GetStringInUnit(MyConst.ImpactFactors(Enu_TypeImpact.PEC)(Enu_ValueImpact.EOLConcreteSanitaryLandfill), Enu_TypeVariable.SansDimension, 4, 8, False, False)
        ' The concrete coefficients come in A and B pairs for GWP, PEC and Rho, read from their
        ' own fields rather than from ImpactFactors.
        txt_AConcreteGWP.Text = GetStringInUnit(MyConst.AGWPBeton, Enu_TypeVariable.SansDimension, 4, 8, False, False)
        txt_BConcreteGWP.Text = GetStringInUnit(MyConst.BGWPBeton, Enu_TypeVariable.SansDimension, 4, 8, False, False)
        txt_AConcretePEC.Text = GetStringInUnit(MyConst.APECBeton, Enu_TypeVariable.SansDimension, 4, 8, False, False)
        txt_BConcretePEC.Text = GetStringInUnit(MyConst.BPECBeton, Enu_TypeVariable.SansDimension, 4, 8, False, False)
        txt_AConcreteRho.Text = GetStringInUnit(MyConst.ARhoBeton, Enu_TypeVariable.SansDimension, 4, 8, False, False)
        txt_BConcreteRho.Text = GetStringInUnit(MyConst.BRhoBeton, Enu_TypeVariable.SansDimension, 4, 8, False, False)

    End Sub
    ''' <summary>
    ''' Fills MyConstLoc from MyConst through TransfertFrom; AfficherVariables reads MyConstLoc for
    ''' the empty-consumption boxes, so those boxes show what this call last transferred.
    ''' </summary>
    Private Sub InitialiseVariablesLocales(ByVal MyConst As Cls_Constantes)
        MyConstLoc.TransfertFrom(MyConst)
    End Sub

    ''' <summary>
    ''' Restores which groups are expanded: lOpenGroups is in display order while lExpandPan is
    ''' keyed by group id, so position i maps to id Ordre(i). For Ordre = {2, 0, 1} and lOpenGroups
    ''' = {True, False, True}, groups 2 and 1 open and group 0 closes.
    ''' </summary>
    Private Sub InitialiseGroups()
        ' A saved list whose length differs from Ordre is ignored as a whole, and lExpandPan keeps
        ' its current values.
        If lOpenGroups.Count = Ordre.Count Then
            For i As Integer = 0 To Ordre.Count - 1 ' sur tous les groupes
                lExpandPan(Ordre(i)) = lOpenGroups(i)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Gives the text boxes consecutive TabIndex values starting at 0, walking the groups in
    ''' display order so tabbing follows the order the groups appear in. With Ordre starting
    ''' REGULARTRUCK then IMPACTF, the six regular-truck boxes get 0 to 5 and the fifteen impact
    ''' boxes 6 to 20. A group id matching no case gets no numbers.
    ''' </summary>
    Private Sub InitialiseTabStop()
        Dim lTabStop As Integer = -1
        For i As Integer = 0 To Ordre.Count - 1
            Select Case Ordre(i)
                Case IMPACTF
                    'Production des profilés en acier
                    lTabStop += 1 : txt_ProductionSteelSectionGWP.TabIndex = lTabStop
                    lTabStop += 1 : txt_ProductionSteelHotDipGWP.TabIndex = lTabStop
                    lTabStop += 1 : txt_ProductionSteelRebarGWP.TabIndex = lTabStop
                    lTabStop += 1 : txt_ProductionSteelPlatesGWP.TabIndex = lTabStop
                    lTabStop += 1 : txt_IFTranportAverageGWP.TabIndex = lTabStop
                    lTabStop += 1 : txt_IFDieselProductionGWP.TabIndex = lTabStop
                    lTabStop += 1 : txt_IFDieselCombustionGWP.TabIndex = lTabStop
                    lTabStop += 1 : txt_IF_EOLScrapGWP.TabIndex = lTabStop
                    lTabStop += 1 : txt_ProductionSteelSectionPEC.TabIndex = lTabStop
                    lTabStop += 1 : txt_ProductionSteelHotDipPEC.TabIndex = lTabStop
                    lTabStop += 1 : txt_ProductionSteelRebarPEC.TabIndex = lTabStop
                    lTabStop += 1 : txt_ProductionSteelPlatesPEC.TabIndex = lTabStop
                    lTabStop += 1 : txt_IFTranportAveragePEC.TabIndex = lTabStop
                    lTabStop += 1 : txt_IFDieselProductionPEC.TabIndex = lTabStop
                    lTabStop += 1 : txt_IF_EOLScrapPEC.TabIndex = lTabStop

                Case REGULARTRUCK
                    lTabStop += 1 : txt_RegularStandartPayLoad.TabIndex = lTabStop
                    lTabStop += 1 : txt_RegularFullConso.TabIndex = lTabStop
                    lTabStop += 1 : txt_RegularRatioConsommation.TabIndex = lTabStop
                    lTabStop += 1 : txt_RegularEmptyConso.TabIndex = lTabStop
                    lTabStop += 1 : txt_RegularRatioEmptyReturn.TabIndex = lTabStop
                    lTabStop += 1 : txt_DieselDensity.TabIndex = lTabStop
                Case MIXERTRUCK
                    lTabStop += 1 : txt_MixerCapacity.TabIndex = lTabStop
                    lTabStop += 1 : txt_MixerFullConso.TabIndex = lTabStop
                    lTabStop += 1 : txt_MixerRatioConso.TabIndex = lTabStop
                    lTabStop += 1 : txt_MixerEmptyConso.TabIndex = lTabStop
                    lTabStop += 1 : txt_MixerRatioEmptyReturn.TabIndex = lTabStop
                Case ELECTRICTRAIN
                    lTabStop += 1 : txt_TrainRequiredPower.TabIndex = lTabStop
                    lTabStop += 1 : txt_IFProductionElectricPowerGWP.TabIndex = lTabStop
                    lTabStop += 1 : txt_IFProductionElectricPowerPEC.TabIndex = lTabStop
                ' RECYCLE assigns nothing, so its boxes keep their existing TabIndex and the
                ' counter does not advance.
                Case RECYCLE
                Case CONCRETE
                    lTabStop += 1 : txt_AConcreteGWP.TabIndex = lTabStop
                    lTabStop += 1 : txt_BConcreteGWP.TabIndex = lTabStop
                    lTabStop += 1 : txt_AConcretePEC.TabIndex = lTabStop
                    lTabStop += 1 : txt_BConcretePEC.TabIndex = lTabStop
                    lTabStop += 1 : txt_AConcreteRho.TabIndex = lTabStop
                    lTabStop += 1 : txt_BConcreteRho.TabIndex = lTabStop
            End Select

        Next
        ' txt_Info is taken out of the tab cycle altogether.
        txt_Info.TabStop = False
    End Sub

    ''' <summary>
    ''' Stacks each group's label and, when expanded, its panel from the top of Pan_Secondaire
    ''' downward in Ordre order, hiding whatever would not fit in the client height. Positions
    ''' advance by the full layout size even when an item is hidden or clipped, so the final
    ''' position is the bottom of the complete layout, not of its visible part.
    ''' </summary>
    Private Sub DispositionExpand()
        Dim lTop As Single
        Dim lHeight As Single

        ' The start is TOPSOLUTION made relative to Pan_Secondaire and shifted by yZero; only the
        ' bottom edge is tested below, so an item placed above the top edge stays visible.
        lTop = TOPSOLUTION - Pan_Secondaire.Top + yZero
        lHeight = Pan_Secondaire.ClientRectangle.Height


        For i As Integer = 0 To Ordre.Count - 1
            'Affichage de l'étiquette
            If lTop + HETQREF > lHeight Then
                Etiquettes(Ordre(i)).Visible = False
            Else
                Etiquettes(Ordre(i)).Top = CInt(lTop)
                Etiquettes(Ordre(i)).Visible = True
            End If

            ' Each label takes 25 units whether it is shown or hidden.
            lTop += 25

            'Affichage du panneau
            If lExpandPan(Ordre(i)) Then
                ' A panel is shown only if more than 11.5 units remain below lTop, and its height
                ' is then clipped to the remaining space. Example: with lHeight 300, lTop 35 and
                ' hPanels 400, the panel sits at 35 with height min(265, 400) = 265, and lTop
                ' becomes 437, so every later label and panel is hidden.
                If lTop + 11.5 > lHeight Then 'Pas assez de place pour afficher le panel
                    Panels(Ordre(i)).Visible = False
                Else
                    Panels(Ordre(i)).Visible = True
                    Panels(Ordre(i)).Top = CInt(lTop)
                    Panels(Ordre(i)).Height = CInt((Math.Min(lHeight - lTop, hPanels(Ordre(i)))))
                End If
                ' The step uses the full hPanels plus a 2-unit gap, not the clipped height.
                lTop += hPanels(Ordre(i)) + 2
            Else
                ' Collapsed groups are hidden and take no vertical space beyond their label.
                Panels(Ordre(i)).Visible = False ' on supprimer de la vue l'ensemble des panels non voulus
            End If
        Next
        ' yLast holds the bottom of the whole stack, hidden and clipped parts included, and is set
        ' before MAJ_VerticalScroll runs.
        yLast = lTop

        MAJ_VerticalScroll()
    End Sub

End Class
