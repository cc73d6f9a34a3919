' Backs the options dialog: text-box handlers parse each numeric entry and write it into the
' working copy StructureLocale, either into the impact parameters of the impact chosen in ListBox1
' or into the use-phase coefficients for heating or cooling chosen in cmb_UsePhase. Nothing
' reaches the solutions until the validate button, where, in expert mode only, Transfer copies
' StructureLocale into every entry of tabStructures and the constants are handed over. Both exits
' record which groups are expanded before closing. Mouse enter and leave handlers drive a shared
' information panel and control background colours, and the same panel shows errors.
Option Explicit On

Imports Outils
Imports CRM.Controles

Partial Public Class Frm_OptionsParametres
    Inherits System.Windows.Forms.Form

#Region "Handles communes aux objets type textbox de l'interface"

    ''' <summary>
    ''' Shared TextChanged handler for every impact-parameter box: it validates the text, finds
    ''' which impact is selected in ListBox1, then writes the parsed value into that impact's
    ''' parameter set in StructureLocale. The box is matched by comparing the sender's name with
    ''' each known box name at run time, since sender is an untyped Object. A box added to the
    ''' Handles list also needs a Case below, or its valid input is coloured as accepted but stored
    ''' nowhere.
    ''' </summary>
    Private Sub ChangedImpactValue(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Text_GLOValueScrapWorldsteel.TextChanged, Text_GLOSteelRebar.TextChanged, Text_AverageEuropeanTransportationSteel.TextChanged, Text_RERArticulatedLorryTransport.TextChanged, Text_EU_27ElectricityGridMix.TextChanged, Text_EU_27LandfillWoodProducts.TextChanged, Text_EU_27WasteIncinerationWood.TextChanged, Text_RERLandfillInertMatter.TextChanged, Text_RERSteelHotDipGalvanizedWorldsteel.TextChanged, Text_RERSteelSections.TextChanged, Text_RERSteelPlate.TextChanged, Text_DEGluedLaminatedTimberPE.TextChanged, Text_DEConcreteC30_37PE.TextChanged, Text_DEConcreteC20_25PE.TextChanged, Text_CHGravelUnspecified.TextChanged, Text_CHDisposalBuildingReinforcementSteelPlant.TextChanged, Text_CHDisposalBuildingConcretePlant.TextChanged, Text_CHDisposalConcrete.TextChanged, Text_CHDisposalBuildingReinforcementSteelDisposal.TextChanged, Text_CHDisposalBuildingConcrete.TextChanged, Text_CHDisposalInertMaterial.TextChanged, text_TransportConcreteTruck.TextChanged, Text_TransportTrain.TextChanged, Text_CorrLCIA.TextChanged, Text_CreditWasteIncineration.TextChanged, Text_SteelBuildingDemolitionImpact.TextChanged, Text_GLOSteelRebarScrapInput.TextChanged, Text_RERSteelHotDipGalvanizedWorldsteelScrapInput.TextChanged, Text_RERSteelSectionsScrapInput.TextChanged, Text_RERSteelPlateScrapInput.TextChanged, Text_ElectricityOutputRecovery.TextChanged, Text_ConcreteRho.TextChanged
        'ici, je ne traite que les saisies

        'pas de traitement de cette maniere dans ces conditns
        If lBuild Then
            ' While lBuild is set, text changes are ignored, so text placed in the boxes by code
            ' under that flag is not parsed and written back into StructureLocale.
            Exit Sub
        End If

        Dim f As Double
        ' impact starts at the enum's zero-valued default; if no entry's abbreviation matches the
        ' selected list item, the value is written to that default entry.
        Dim impact As Enu_TypeImpact
        ' Only a return of 0 counts as valid input, and that branch then stores f, which the
        ' validation call is relied on to fill with the parsed number; any other return only
        ' recolours the box and leaves the stored value as it was.
        Select Case ValideSaisieTextBoxForm(sender.name, sender.text, False, False, Nothing, False, Nothing, 0, 0, " ", f, True)
            Case 0
                'l'utilisateur à saisit une valeur numérique, je considère donc que c'est une saisie concernant une des trois solutions
                sender.forecolor = ColorOK '(à partir du sender.text doublDouble value can be traité contrôl la conformité saisie)
                ' The loop does not stop at the first match, so if two impacts shared an
                ' abbreviation the last one in enum order would be chosen.
                For Each _TI As Enu_TypeImpact In [Enum].GetValues(impact.GetType)
                    If StructureLocale.ListImpact(_TI).parametre.LabelAbbreviation = ListBox1.SelectedItem Then
                        impact = _TI
                    End If
                Next
                Select Case sender.name
                    Case Text_GLOSteelRebar.name
                        StructureLocale.ListImpact(impact).parametre.GLOSteelRebar = f
                    Case Text_GLOValueScrapWorldsteel.name
                        StructureLocale.ListImpact(impact).parametre.GLOValueScrapWorldsteel = f
                    Case Text_RERSteelPlate.name
                        StructureLocale.ListImpact(impact).parametre.RERSteelPlate = f
                    Case Text_RERSteelSections.name
                        StructureLocale.ListImpact(impact).parametre.RERSteelSections = f
                    Case Text_RERSteelHotDipGalvanizedWorldsteel.name
                        StructureLocale.ListImpact(impact).parametre.RERSteelHotDipGalvanizedWorldsteel = f
                    Case Text_RERLandfillInertMatter.name
                        StructureLocale.ListImpact(impact).parametre.RERLandfillInertMatter = f
                    Case Text_EU_27WasteIncinerationWood.name
                        StructureLocale.ListImpact(impact).parametre.EU_27WasteIncinerationWood = f
                    Case Text_EU_27LandfillWoodProducts.name
                        StructureLocale.ListImpact(impact).parametre.EU_27LandfillWoodProducts = f
                    Case Text_EU_27ElectricityGridMix.name
                        StructureLocale.ListImpact(impact).parametre.EU_27ElectricityGridMix = f
                    Case Text_RERArticulatedLorryTransport.name
                        StructureLocale.ListImpact(impact).parametre.RERArticulatedLorryTransport = f
                    Case Text_AverageEuropeanTransportationSteel.name
                        StructureLocale.ListImpact(impact).parametre.AverageEuropeanTransportationSteel = f
                    Case Text_DEConcreteC20_25PE.name
                        StructureLocale.ListImpact(impact).parametre.DEConcreteC20_25PE = f
                    Case Text_DEConcreteC30_37PE.name
                        StructureLocale.ListImpact(impact).parametre.DEConcreteC30_37PE = f
                    Case Text_DEGluedLaminatedTimberPE.name
                        StructureLocale.ListImpact(impact).parametre.DEGluedLaminatedTimberPE = f
                    Case Text_CHDisposalBuildingConcrete.name
                        StructureLocale.ListImpact(impact).parametre.CHDisposalBuildingConcrete = f
                    Case Text_CHDisposalBuildingReinforcementSteelDisposal.name
                        StructureLocale.ListImpact(impact).parametre.CHDisposalBuildingReinforcementSteelDisposal = f
                    Case Text_CHDisposalBuildingConcretePlant.name
                        StructureLocale.ListImpact(impact).parametre.CHDisposalBuildingConcretePlant = f
                    Case Text_CHDisposalBuildingReinforcementSteelPlant.name
                        StructureLocale.ListImpact(impact).parametre.CHDisposalBuildingReinforcementSteelPlant = f
                    Case Text_CHDisposalConcrete.name
                        StructureLocale.ListImpact(impact).parametre.CHDisposalConcrete = f
                    Case Text_CHGravelUnspecified.name
                        StructureLocale.ListImpact(impact).parametre.CHGravelUnspecified = f
                    Case Text_CHDisposalInertMaterial.name
                        StructureLocale.ListImpact(impact).parametre.CHDisposalInertMaterial = f
                    Case Text_SteelBuildingDemolitionImpact.name
                        StructureLocale.ListImpact(impact).parametre.SteelBuildingDemolitionImpact = f
                    Case Text_CreditWasteIncineration.name
                        StructureLocale.ListImpact(impact).parametre.CreditWasteIncineration = f
                    Case Text_CorrLCIA.name
                        StructureLocale.ListImpact(impact).parametre.CorrLCIA = f
                    Case Text_TransportTrain.name
                        StructureLocale.ListImpact(impact).parametre.TransportTrain = f
                    Case text_TransportConcreteTruck.name
                        StructureLocale.ListImpact(impact).parametre.TransportConcreteTruck = f
                    Case Text_ElectricityOutputRecovery.name
                        StructureLocale.ListImpact(impact).parametre.ElectricityOutputRecovery = f
                    Case Text_RERSteelPlateScrapInput.name
                        StructureLocale.ListImpact(impact).parametre.RERSteelPlateScrapInput = f
                    Case Text_RERSteelSectionsScrapInput.name
                        StructureLocale.ListImpact(impact).parametre.RERSteelSectionsScrapInput = f
                    Case Text_RERSteelHotDipGalvanizedWorldsteelScrapInput.name
                        StructureLocale.ListImpact(impact).parametre.RERSteelHotDipGalvanizedWorldsteelScrapInput = f
                    Case Text_GLOSteelRebarScrapInput.name
                        StructureLocale.ListImpact(impact).parametre.GLOSteelRebarScrapInput = f
                    ' One density box drives both concrete objects, so floor concrete and
                    ' structural concrete always get the same default density from this form.
                    Case Text_ConcreteRho.Name
                        StructureLocale.BetonPlancher.RhoBetonDefaut = f
                        StructureLocale.BetonStructure.RhoBetonDefaut = f
                End Select
            ' Invalid text is kept in the box and flagged by colour only; the previous valid value
            ' stays in StructureLocale.
            Case Else
                sender.ForeColor = ColorError
        End Select
    End Sub

    ''' <summary>
    ''' Shared TextChanged handler for the use-phase boxes and the energy-carrier boxes, following
    ''' the same pattern: skip while lBuild is set, validate, then route the value by the sender's
    ''' name. The correction factors each have a heating and a cooling field, and the box writes to
    ''' whichever one cmb_UsePhase currently selects, so one set of boxes serves both modes.
    ''' </summary>
    Private Sub ChangedUsePhaseValue(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Text_fwSuspendedFloor.TextChanged, Text_Fw.TextChanged, Text_bred.TextChanged, Text_tau0.TextChanged, Text_a0.TextChanged, Text_kcor.TextChanged, Text_kcor_int.TextChanged, _
        Text_kcor_ve.TextChanged, Text_kDcor.TextChanged, Text_Frh.TextChanged, Text_Frv.TextChanged, Text_btr_U.TextChanged, Text_biomass.TextChanged, Text_gas.TextChanged, Text_liquid.TextChanged, _
        Text_solid.TextChanged, Text_electricity.TextChanged
        'ici, je ne traite que les informations saisies

        'pas de traitement de cette maniere dans ces conditns
        If lBuild Then
            Exit Sub
        End If

        Dim f As Double
        Select Case ValideSaisieTextBoxForm(sender.name, sender.text, False, True, Nothing, False, Nothing, 0, 0, " ", f, True)
            Case 0
                'l'utilisateur à saisit une valeur numérique, je considère donc que c'est une saisie concernant une des trois solutions
                sender.forecolor = ColorOK
                Select Case sender.name
                    Case Text_Fw.name
                        StructureLocale.UsePhase.Data.Fw = f
                    Case Text_fwSuspendedFloor.name
                        StructureLocale.UsePhase.Data.fwSuspendedFloor = f
                    Case Text_btr_U.name
                        StructureLocale.UsePhase.Data.btr_U = f
                    Case Text_Frv.name
                        StructureLocale.UsePhase.Data.Fr_v = f
                    Case Text_Frh.name
                        StructureLocale.UsePhase.Data.Fr_h = f
                    Case Text_kDcor.name
                        ' Index 0 of cmb_UsePhase is the heating case and sends values to the _H
                        ' fields; any other index sends them to the _C fields. The same test is
                        ' repeated in each of the following coefficient cases.
                        If cmb_UsePhase.SelectedIndex = 0 Then ' ie chauffage
                            StructureLocale.UsePhase.Data.kD_cor_H = f
                        Else
                            StructureLocale.UsePhase.Data.kD_cor_C = f
                        End If
                    Case Text_kcor_ve.name
                        If cmb_UsePhase.SelectedIndex = 0 Then 'ie chauffage
                            StructureLocale.UsePhase.Data.kcor_ve_H = f
                        Else
                            StructureLocale.UsePhase.Data.kcor_ve_C = f
                        End If
                    Case Text_kcor_int.name
                        If cmb_UsePhase.SelectedIndex = 0 Then 'ie chauffage
                            StructureLocale.UsePhase.Data.kcor_int_H = f
                        Else
                            StructureLocale.UsePhase.Data.kcor_int_C = f
                        End If
                    Case Text_kcor.name
                        If cmb_UsePhase.SelectedIndex = 0 Then 'ie chauffage
                            StructureLocale.UsePhase.Data.kcor_H = f
                        Else
                            StructureLocale.UsePhase.Data.kcor_C = f
                        End If
                    Case Text_a0.name
                        If cmb_UsePhase.SelectedIndex = 0 Then 'ie chauffage
                            StructureLocale.UsePhase.Data.aH0 = f
                        Else
                            StructureLocale.UsePhase.Data.aC0 = f
                        End If
                    Case Text_tau0.name
                        If cmb_UsePhase.SelectedIndex = 0 Then 'ie chauffage
                            StructureLocale.UsePhase.Data.TauH0 = f
                        Else
                            StructureLocale.UsePhase.Data.TauC0 = f
                        End If
                    Case Text_bred.name
                        If cmb_UsePhase.SelectedIndex = 0 Then 'ie chauffage
                            StructureLocale.UsePhase.Data.bH_red = f
                        Else
                            StructureLocale.UsePhase.Data.bC_red = f
                        End If
                    Case Text_electricity.name
                        ' ListBox1 positions are offset by two from ListImpact indices: selected
                        ' item 0 writes ListImpact(2), item 3 writes ListImpact(5). With no
                        ' selection SelectedIndex is -1 and the write goes to ListImpact(1).
                        StructureLocale.ListImpact(ListBox1.SelectedIndex + 2).parametre.Electricity = f
                    Case Text_solid.name
                        StructureLocale.ListImpact(ListBox1.SelectedIndex + 2).parametre.Solid = f
                    Case Text_liquid.name
                        StructureLocale.ListImpact(ListBox1.SelectedIndex + 2).parametre.Liquid = f
                    Case Text_gas.name
                        StructureLocale.ListImpact(ListBox1.SelectedIndex + 2).parametre.Gas = f
                    Case Text_biomass.name
                End Select
            Case Else
                sender.ForeColor = ColorError
        End Select
    End Sub

    Private Function ValideSaisie() As Boolean

        Return True

    End Function

#End Region

#Region "Gestion des elts transferer"

    ''' <summary>
    ''' Passes MyConstLoc to TransfertFrom on the given constants object, with bBilan fixed at
    ''' False; the validate button calls it once, after all solutions have been updated.
    ''' </summary>
    Private Sub TransfertSaisie(ByRef MyConst As Cls_Constantes)

        '//ici on récoupère l'ensemble des infos saisies par l'utilisateur
        '//on met à jour l'objet MyConstLoc
        Dim bBilan As Boolean = False
        MyConst.TransfertFrom(MyConstLoc, bBilan)

    End Sub

    ''' <summary>
    ''' Copies the working settings from StructureLocale into solution iSol of tabStructures: impact
    ''' parameters, steel loss ratio, concrete densities, end-of-life and backup end-of-life
    ''' choices, then the use-phase coefficients field by field. Because the use-phase values are
    ''' copied one by one, any field added to ChangedUsePhaseValue must also be added here, or edits
    ''' to it never reach the solutions.
    ''' </summary>
    Private Sub Transfer(ByVal iSol As Integer)

        For Each iImp As Enu_TypeImpact In [Enum].GetValues(GetType(Enu_TypeImpact))
            ' Impact parameters are delegated to Transfert on each parameter set, for every impact
            ' type except PEC and GWP, whose entries in the solutions are left as they are.
            If iImp <> Enu_TypeImpact.PEC And iImp <> Enu_TypeImpact.GWP Then
                tabStructures(iSol).ListImpact(iImp).parametre.Transfert(StructureLocale.ListImpact(iImp).parametre)
            End If
        Next

        tabStructures(iSol).ratioSteelLosses = StructureLocale.ratioSteelLosses

        tabStructures(iSol).BetonPlancher.RhoBetonDefaut = StructureLocale.BetonPlancher.RhoBetonDefaut
        tabStructures(iSol).BetonStructure.RhoBetonDefaut = StructureLocale.BetonStructure.RhoBetonDefaut

        'fin de vie
        'acier
        tabStructures(iSol).EolSteelArmatures = StructureLocale.EolSteelArmatures
        tabStructures(iSol).EolSteelDecking = StructureLocale.EolSteelDecking
        tabStructures(iSol).EolSteelBeamsColumns = StructureLocale.EolSteelBeamsColumns
        tabStructures(iSol).ReuseSteelBeamsColumns = StructureLocale.ReuseSteelBeamsColumns
        tabStructures(iSol).EolSteelStudsBolts = StructureLocale.EolSteelStudsBolts
        tabStructures(iSol).EolSteelPlates = StructureLocale.EolSteelPlates
        'beton
        tabStructures(iSol).EolConcreteFloor = StructureLocale.EolConcreteFloor
        tabStructures(iSol).EolConcreteStructure = StructureLocale.EolConcreteStructure
        'bois
        tabStructures(iSol).EolWood = StructureLocale.EolWood

        'EOL backup 01
        'acier
        tabStructures(iSol).EolSteelBrProfiles = StructureLocale.EolSteelBrProfiles
        tabStructures(iSol).ReuseSteelBrProfiles = StructureLocale.ReuseSteelBrProfiles
        tabStructures(iSol).EolSteelBrStuds = StructureLocale.EolSteelBrStuds
        tabStructures(iSol).EolSteelBrPlates = StructureLocale.EolSteelBrPlates
        tabStructures(iSol).EolSteelBrOSections = StructureLocale.EolSteelBrOSections
        tabStructures(iSol).ReuseSteelBrOSections = StructureLocale.ReuseSteelBrOSections
        tabStructures(iSol).EolSteelBrORebars = StructureLocale.EolSteelBrORebars
        'Beton
        tabStructures(iSol).EolConcreteBrStructure = StructureLocale.EolConcreteBrStructure
        tabStructures(iSol).EolConcreteBrArmatures = StructureLocale.EolConcreteBrArmatures


        'use phase
        tabStructures(iSol).UsePhase.Data.Fw = StructureLocale.UsePhase.Data.Fw
        tabStructures(iSol).UsePhase.Data.fwSuspendedFloor = StructureLocale.UsePhase.Data.fwSuspendedFloor
        tabStructures(iSol).UsePhase.Data.btr_U = StructureLocale.UsePhase.Data.btr_U
        tabStructures(iSol).UsePhase.Data.Fr_v = StructureLocale.UsePhase.Data.Fr_v
        tabStructures(iSol).UsePhase.Data.Fr_h = StructureLocale.UsePhase.Data.Fr_h

        tabStructures(iSol).UsePhase.Data.kD_cor_H = StructureLocale.UsePhase.Data.kD_cor_H
        tabStructures(iSol).UsePhase.Data.kcor_ve_H = StructureLocale.UsePhase.Data.kcor_ve_H
        tabStructures(iSol).UsePhase.Data.kcor_int_H = StructureLocale.UsePhase.Data.kcor_int_H
        tabStructures(iSol).UsePhase.Data.kcor_H = StructureLocale.UsePhase.Data.kcor_H
        tabStructures(iSol).UsePhase.Data.aH0 = StructureLocale.UsePhase.Data.aH0
        tabStructures(iSol).UsePhase.Data.TauH0 = StructureLocale.UsePhase.Data.TauH0
        tabStructures(iSol).UsePhase.Data.bH_red = StructureLocale.UsePhase.Data.bH_red

        tabStructures(iSol).UsePhase.Data.kD_cor_C = StructureLocale.UsePhase.Data.kD_cor_C
        tabStructures(iSol).UsePhase.Data.kcor_ve_C = StructureLocale.UsePhase.Data.kcor_ve_C
        tabStructures(iSol).UsePhase.Data.kcor_int_C = StructureLocale.UsePhase.Data.kcor_int_C
        tabStructures(iSol).UsePhase.Data.kcor_C = StructureLocale.UsePhase.Data.kcor_C
        tabStructures(iSol).UsePhase.Data.aC0 = StructureLocale.UsePhase.Data.aC0
        tabStructures(iSol).UsePhase.Data.TauC0 = StructureLocale.UsePhase.Data.TauC0
        tabStructures(iSol).UsePhase.Data.bC_red = StructureLocale.UsePhase.Data.bC_red

    End Sub

    ''' <summary>
    ''' Validate button. Expert users get their edits pushed to every solution and to the constants
    ''' before the form closes; for other users the form just records the group state and closes, so
    ''' anything typed into StructureLocale is not transferred.
    ''' </summary>
    Private Sub cmd_Valider_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles cmd_Valider.Click

        '//ici l'utiliasteur valide l'ensemble des informations saisies
        '//dans le formulaire d'options
        '//les objets doivent être modifier en conséquence

        If InfoLogiciel.lExpert Then
            If ValideSaisie() Then

                ' Both solutions receive the same values, even with one shown, so solution B does
                ' not keep older settings once two solutions are shown.
                For iSol As Integer = 0 To tabStructures.Count - 1
                    '//association des différentes informations saisies
                    '//pour la solution recalculée
                    Transfer(iSol)
                Next
                ' Runs after the per-solution loop, so the solutions and the constants are both
                ' updated before the form closes.
                TransfertSaisie(Constantes)

                ' Group state is saved before Close on every exit path, so the next opening can
                ' restore which panels were expanded.
                StockeEtatGroups()
                Me.Close()

            End If
        Else
            StockeEtatGroups()
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Cancel button. Closing without calling Transfer leaves tabStructures and the constants
    ''' unchanged; edits stay only in StructureLocale.
    ''' </summary>
    Private Sub cmd_Annuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles cmd_Annuler.Click

        '//ici l'utilisateur met fin à la session d'options
        '//on ne prend donc pas en compte les infos saisies 
        '//par l'utilisateur

        StockeEtatGroups()
        Me.Close()

    End Sub

    ''' <summary>
    ''' Rebuilds lOpenGroups from lExpandPan in the order given by Ordre, one entry per item: with
    ''' three entries in Ordre, lOpenGroups ends with three flags in that order.
    ''' </summary>
    Private Sub StockeEtatGroups()

        ' Clearing first keeps the list at exactly Ordre.Count entries, even when this runs more
        ' than once.
        lOpenGroups.Clear()
        For i As Integer = 0 To Ordre.Count - 1
            lOpenGroups.Add(lExpandPan(Ordre(i)))
        Next


    End Sub

#End Region

#Region "gestion des différents evnts survenant dans cette form"

    ''' <summary>
    ''' Hovering over the impact list shows the full label of the selected impact in the information
    ''' panel; leaving it hides the panel and resets the list's background.
    ''' </summary>
    Private Sub GestionMouseEnterListBox(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles ListBox1.MouseEnter
        AfficheInfoListbox()
    End Sub

    Private Sub GestionMouseLeaveListBox(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles ListBox1.MouseLeave
        EffaceInfo(sender)
    End Sub

    ''' <summary>
    ''' Hover help for the parameter boxes: entering shows that box's help text and highlights it,
    ''' and the matching leave handler below hides the panel and restores the colour. A box needs to
    ''' be listed in both handlers to get both effects.
    ''' </summary>
    Private Sub GestionMouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles txt_RegularStandartPayLoad.MouseEnter, txt_RegularFullConso.MouseEnter, txt_RegularRatioEmptyReturn.MouseEnter, txt_RegularEmptyConso.MouseEnter, txt_RegularRatioConsommation.MouseEnter, txt_MixerEmptyConso.MouseEnter, txt_MixerRatioConso.MouseEnter, txt_MixerRatioEmptyReturn.MouseEnter, txt_MixerFullConso.MouseEnter, txt_MixerCapacity.MouseEnter, txt_TrainRequiredPower.MouseEnter, txt_DieselDensity.MouseEnter, txt_RecycleRateSections.MouseEnter, txt_RecycleRateRebar.MouseEnter, txt_RecycleRateHotDip.MouseEnter, txt_RecycleRateEndPlates.MouseEnter, txt_ScrapRateEndPlates.MouseEnter, txt_ScrapRateRebar.MouseEnter, txt_ScrapRateHotDip.MouseEnter, txt_ScrapRateSections.MouseEnter, txt_ProductionSteelSectionPEC.MouseEnter, txt_ProductionSteelSectionGWP.MouseEnter, txt_ProductionSteelHotDipPEC.MouseEnter, txt_ProductionSteelHotDipGWP.MouseEnter, txt_ProductionSteelPlatesPEC.MouseEnter, txt_ProductionSteelPlatesGWP.MouseEnter, txt_ProductionSteelRebarPEC.MouseEnter, txt_ProductionSteelRebarGWP.MouseEnter, txt_IFProductionElectricPowerPEC.MouseEnter, txt_IFProductionElectricPowerGWP.MouseEnter, txt_IFDieselProductionPEC.MouseEnter, txt_IFDieselProductionGWP.MouseEnter, txt_IFTranportAveragePEC.MouseEnter, txt_IFTranportAverageGWP.MouseEnter, txt_IFDieselCombustionGWP.MouseEnter, txt_IF_EOLScrapPEC.MouseEnter, txt_IF_EOLScrapGWP.MouseEnter, txt_AConcreteGWP.MouseEnter, txt_BConcreteGWP.MouseEnter, txt_BConcretePEC.MouseEnter, txt_AConcretePEC.MouseEnter, txt_BConcreteRho.MouseEnter, txt_AConcreteRho.MouseEnter, txt_ConcreteValorisation.MouseEnter, txt_IFConcreteSortLandPEC.MouseEnter, txt_IFConcreteSortLandGWP.MouseEnter, txt_IFConcreteSortingPEC.MouseEnter, txt_IFConcreteSortingGWP.MouseEnter, txt_IFConcreteValorisationPEC.MouseEnter, txt_IFConcreteValorisationGWP.MouseEnter, txt_IFConcreteDirectLandPEC.MouseEnter, txt_IFConcreteDirectLandGWP.MouseEnter, txt_IF_EOLScrapWorldPEC.MouseEnter, txt_IF_EOLScrapWorldGWP.MouseEnter, txt_IFSteelDementPEC.MouseEnter, txt_IFSteelDementGWP.MouseEnter, txt_IFConcreteSanitaryPEC.MouseEnter, txt_IFConcreteSanitaryGWP.MouseEnter, txt_ProfilesLossRate.MouseEnter
        AfficheInfoNew(sender)
    End Sub


    Private Sub GestionMouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles txt_RegularStandartPayLoad.MouseLeave, txt_RegularFullConso.MouseLeave, txt_RegularRatioEmptyReturn.MouseLeave, txt_RegularEmptyConso.MouseLeave, txt_RegularRatioConsommation.MouseLeave, txt_MixerEmptyConso.MouseLeave, txt_MixerRatioConso.MouseLeave, txt_MixerRatioEmptyReturn.MouseLeave, txt_MixerFullConso.MouseLeave, txt_MixerCapacity.MouseLeave, txt_TrainRequiredPower.MouseLeave, txt_DieselDensity.MouseLeave, txt_RecycleRateSections.MouseLeave, txt_RecycleRateRebar.MouseLeave, txt_RecycleRateHotDip.MouseLeave, txt_RecycleRateEndPlates.MouseLeave, txt_ScrapRateEndPlates.MouseLeave, txt_ScrapRateRebar.MouseLeave, txt_ScrapRateHotDip.MouseLeave, txt_ScrapRateSections.MouseLeave, txt_ProductionSteelSectionPEC.MouseLeave, txt_ProductionSteelSectionGWP.MouseLeave, txt_ProductionSteelHotDipPEC.MouseLeave, txt_ProductionSteelHotDipGWP.MouseLeave, txt_ProductionSteelPlatesPEC.MouseLeave, txt_ProductionSteelPlatesGWP.MouseLeave, txt_ProductionSteelRebarPEC.MouseLeave, txt_ProductionSteelRebarGWP.MouseLeave, txt_IFProductionElectricPowerPEC.MouseLeave, txt_IFProductionElectricPowerGWP.MouseLeave, txt_IFDieselProductionPEC.MouseLeave, txt_IFDieselProductionGWP.MouseLeave, txt_IFTranportAveragePEC.MouseLeave, txt_IFTranportAverageGWP.MouseLeave, txt_IFDieselCombustionGWP.MouseLeave, txt_IF_EOLScrapPEC.MouseLeave, txt_IF_EOLScrapGWP.MouseLeave, txt_AConcreteGWP.MouseLeave, txt_BConcreteGWP.MouseLeave, txt_BConcretePEC.MouseLeave, txt_AConcretePEC.MouseLeave, txt_BConcreteRho.MouseLeave, txt_AConcreteRho.MouseLeave, txt_ConcreteValorisation.MouseLeave, txt_IFConcreteSortLandPEC.MouseLeave, txt_IFConcreteSortLandGWP.MouseLeave, txt_IFConcreteSortingPEC.MouseLeave, txt_IFConcreteSortingGWP.MouseLeave, txt_IFConcreteValorisationPEC.MouseLeave, txt_IFConcreteValorisationGWP.MouseLeave, txt_IFConcreteDirectLandPEC.MouseLeave, txt_IFConcreteDirectLandGWP.MouseLeave, txt_IF_EOLScrapWorldPEC.MouseLeave, txt_IF_EOLScrapWorldGWP.MouseLeave, txt_IFSteelDementPEC.MouseLeave, txt_IFSteelDementGWP.MouseLeave, txt_IFConcreteSanitaryPEC.MouseLeave, txt_IFConcreteSanitaryGWP.MouseLeave, txt_ProfilesLossRate.MouseLeave
        EffaceInfo(sender)
    End Sub
#End Region

#Region "gestion des infos affichés"

    ''' <summary>
    ''' Fills the information panel for the impact currently selected in ListBox1, using the same
    ''' plus-two index offset as the use-phase handler.
    ''' </summary>
    Private Sub AfficheInfoListbox()

        Dim _indexTabImpact As Integer = ListBox1.SelectedIndex
        img_Info.Visible = True
        txt_Info.Visible = True
        img_Erreur.Visible = False
        ' The full label is read from the first solution, not from StructureLocale.
        txt_Info.Text = tabStructures(0).ListImpact(_indexTabImpact + 2).parametre.LabelComplet
        etq_MainInfo.Text = ListBox1.SelectedItem.ToString


    End Sub

    ''' <summary>
    ''' Shows a titled multi-line message in the information panel with the information icon; the
    ''' caller gives the lines and the title.
    ''' </summary>
    Private Sub AfficheInfo(ByVal Type As Enu_TypeInfo, ByVal tabMessage() As String, ByVal MainT As String)

        img_Info.Visible = True
        etq_MainInfo.Text = MainT

        Dim tmp(tabMessage.GetUpperBound(0)) As String
        txt_Info.Lines = tmp

        txt_Info.Lines = tabMessage
        etq_MainInfo.Visible = True
        txt_Info.Visible = True

    End Sub

    ''' <summary>
    ''' Shows the help for the hovered control, using the control's name as the key into
    ''' BlocMainInfo for the title and into BlocInfo for the detail, which RecupereDetailInfo turns
    ''' into the lines of txt_Info. It also sets the panel state to Information and highlights the
    ''' control with ClrMouseEnter.
    ''' </summary>
    Private Sub AfficheInfoNew(ByVal MyObj As Object)

        'pour test
        Dim strTmp As String = MyObj.name
        Dim strMain As String = strTmp
        img_Info.Visible = True
        img_Erreur.Visible = False
        Img_Bug.Visible = False
        img_Info.Visible = True
        img_Erreur.Visible = False
        EtatInfo = Enu_EtatInfo.Information
        'on affiche, dans la zone MainInfo, l'info 
        'contenu dans le tableau
        Try
            ' A failed lookup or conversion anywhere in this block goes to the catch, so the panel
            ' can be left partly updated before the error message replaces it.
            etq_MainInfo.Text = BlocMainInfo(strMain)
            etq_MainInfo.Visible = True
            Dim tmp() As String

            RecupereDetailInfo(BlocInfo(strTmp), tmp)
            txt_Info.Lines = tmp
            txt_Info.Visible = True

            'on change aussi le background de l'objet
            MyObj.backcolor = ClrMouseEnter


        Catch ex As Exception
            ' Errors are reported in the same panel through the bug display, with this form's name
            ' and the routine name as context, instead of being thrown on.
            GestionErreursForm("Software malfunction", Me.Name & " - AfficheInfo", ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Switches the panel to error mode: hides the information icon, shows the error icon, sets the
    ''' state to Erreur, and puts the key as title and the given lines as detail.
    ''' </summary>
    Private Sub AfficheMessageErreur(ByVal Cle As String, ByVal MessageErreur() As String)

        img_Info.Visible = False
        etq_MainInfo.Visible = True
        txt_Info.Visible = True
        EtatInfo = Enu_EtatInfo.Erreur
        img_Erreur.Visible = True

        etq_MainInfo.Text = Cle
        txt_Info.Lines = MessageErreur

    End Sub

    ''' <summary>
    ''' Shows a message in the panel with the information and error icons hidden; the bug icon is
    ''' shown only when lWarning is False, so a warning appears as text alone.
    ''' </summary>
    Public Sub AfficheMessageBug(ByVal lWarning As Boolean, ByVal MainMsg As String, ByVal BugMessage() As String)
        Img_Bug.Visible = Not lWarning
        img_Info.Visible = False
        img_Erreur.Visible = False
        etq_MainInfo.Visible = True
        txt_Info.Visible = True
        txt_Info.Lines = BugMessage
        etq_MainInfo.Text = MainMsg
    End Sub

    ''' <summary>
    ''' Builds a three-line message (routine name, description, then a fixed support line) and shows
    ''' it with lWarning False, so the bug icon is visible and Origine becomes the title.
    ''' </summary>
    Public Sub GestionErreursForm(ByVal Origine As String, ByVal Routine As String, ByVal Description As String)
        Dim tmpDesc(2) As String
        tmpDesc(0) = Routine
        tmpDesc(1) = Description
        tmpDesc(2) = "Please do contact DRATATIA support"
        AfficheMessageBug(False, Origine, tmpDesc)
    End Sub

    ''' <summary>
    ''' Hides every part of the information panel and gives the control a background that fits its
    ''' state, undoing the highlight from AfficheInfoNew.
    ''' </summary>
    Private Sub EffaceInfo(ByVal MyObj As Object)

        txt_Info.Visible = False
        img_Info.Visible = False
        Img_Bug.Visible = False
        img_Erreur.Visible = False
        etq_MainInfo.Visible = False

        'on change aussi le background de l'objet
        If TypeOf (MyObj) Is TextBox Then
            ' A read-only box gets ClrReadOnly even when it has focus, a focused editable box
            ' keeps ClrEnterObject, and other boxes get ClrMouseLeave; a control that is not a
            ' TextBox, such as ListBox1, always gets ClrMouseLeave.
            If MyObj.readonly Then
                MyObj.backcolor = ClrReadOnly
            ElseIf MyObj.focused Then
                MyObj.backcolor = ClrEnterObject
            Else
                MyObj.backcolor = ClrMouseLeave
            End If
        Else
            MyObj.backcolor = ClrMouseLeave
        End If

    End Sub

#End Region

End Class
