' Partial form class that localises the parameters window when it loads. The Load handler first
' runs GestionLangue, which fetches one text block from the language source into a dictionary. It
' then copies entries by key into captions, menu items, the use-phase combo box and several
' form-level message strings. After that, InitialisationFenetre runs. All lookups share one Try
' block, so the first missing key ends the caption pass early and leaves later captions as
' designed.
Partial Public Class Frm_OptionsParametres
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Captions are set before InitialisationFenetre runs. GestionLangue catches every exception
    ''' itself, so a missing translation key never stops InitialisationFenetre from running.
    ''' </summary>
    Private Sub Frm_OptionsParametres_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call GestionLangue()
        Call InitialisationFenetre()
    End Sub
    ''' <summary>
    ''' Fills every visible text on this form from the "#FRMPARAMETERS" block of the language source
    ''' selected by FileLogiciel.Langue. It also hands the same key/value table to
    ''' InitialiseBlocsInfo and keeps several prompt and message strings in form-level fields.
    ''' </summary>
    Private Sub GestionLangue()
        Dim o_LinesOfFile As cls_LinesOfFile
        Dim h_DictionaryBloc As Dictionary(Of String, String)

        ' The reader is tied to the current language source and to the block tag, so the entries
        ' it yields belong only to this form.
        o_LinesOfFile = New cls_LinesOfFile(FileLogiciel.Langue, "#FRMPARAMETERS")

        ' The dictionary is created empty here, so every key read below can only come from what
        ' CreationBloc puts into it.
        h_DictionaryBloc = New Dictionary(Of String, String)
        ' Both info collections are emptied outside the Try. They are therefore cleared even when
        ' a later lookup fails and InitialiseBlocsInfo is never reached.
        BlocInfo.Clear()
        BlocMainInfo.Clear()

        ' CreationBloc receives the dictionary by reference and fills it in place. No lookup is
        ' attempted until this call returns.
        o_LinesOfFile.CreationBloc(h_DictionaryBloc)

        ' Dictionary.Item throws KeyNotFoundException for an absent key. Control then jumps to the
        ' empty Catch, so every assignment after the failing key is skipped. That includes the
        ' combo items, InitialiseBlocsInfo and the message fields, while everything set before it
        ' keeps its translated text.
        Try

            Me.Text = h_DictionaryBloc.Item("TITLE")
            cmd_Annuler.Text = h_DictionaryBloc.Item("CANCEL")
            ' The same validation button is captioned "OK" in expert mode and "CLOSE" otherwise.
            ' Only its text changes here, not what the button does.
            If InfoLogiciel.lExpert Then
                cmd_Valider.Text = h_DictionaryBloc.Item("OK")
            Else
                cmd_Valider.Text = h_DictionaryBloc.Item("CLOSE")
            End If

            ' The panel's caption goes into Tag rather than Text, so the translated string is
            ' stored without being drawn on the panel itself.
            Pan_General.Tag = h_DictionaryBloc.Item("PANGENERAL")

            MnuFile.Text = h_DictionaryBloc.Item("MNUFILE")
            MnuFileOpen.Text = h_DictionaryBloc.Item("MNUFILEOPEN")
            MnuFileSave.Text = h_DictionaryBloc.Item("MNUFILESAVE")
            MnuRAZToolStripMenuItem.Text = h_DictionaryBloc.Item("MNURAZ")
            RAZToolStripMenuItem.Text = h_DictionaryBloc.Item("RAZ")

            etq_MixerTrucks.Text = h_DictionaryBloc.Item("MIXERTRUCKS")
            etq_RegularTrucks.Text = h_DictionaryBloc.Item("REGULARTRUCKS")
            etq_ElectricTrain.Text = h_DictionaryBloc.Item("ELECTRICTRAINS")
            etq_RecyclingAndValorisation.Text = h_DictionaryBloc.Item("STEELEOL")
            etq_ImpactFactors.Text = h_DictionaryBloc.Item("IMPACTFACTORS")
            ' This lookup uses the CONCRETE identifier instead of a string literal. The key
            ' actually read is whatever value that identifier holds, so it must match a key in the
            ' block.
            etq_Concrete.Text = h_DictionaryBloc.Item(CONCRETE)
            etq_IFConcrete.Text = h_DictionaryBloc.Item("IFCONCRETE")

            etq_RegularStandartPayLoad.Text = h_DictionaryBloc.Item("REGSTANDARTPL")
            etq_RegularFullConso.Text = h_DictionaryBloc.Item("REGFULLCONS")
            etq_RegularRatioConsommation.Text = h_DictionaryBloc.Item("REGCONSRATIO")
            etq_RegularEmptyConso.Text = h_DictionaryBloc.Item("REGEMPTYCONS")
            etq_RegularRatioEmptyReturn.Text = h_DictionaryBloc.Item("REGEMPTYRETURN")
            etq_DieselDensity.Text = h_DictionaryBloc.Item("DIESELDENSITY")

            etq_MixerCapacity.Text = h_DictionaryBloc.Item("MIXCAPACITY")
            etq_MixerFullConso.Text = h_DictionaryBloc.Item("MIXFULLCONS")
            etq_MixerRatioConso.Text = h_DictionaryBloc.Item("MIXCONSRATIO")
            etq_MixerEmptyConso.Text = h_DictionaryBloc.Item("MIXEMPTYCONS")
            etq_MixerRatioEmptyReturn.Text = h_DictionaryBloc.Item("MIXEMPTYRETURN")
            etq_TrainRequiredPower.Text = h_DictionaryBloc.Item("TRAINPOWER")

            etq_RecycleRateSections.Text = h_DictionaryBloc.Item("RECYCLERSECTION")
            etq_RecycleRateRebar.Text = h_DictionaryBloc.Item("RECYCLERREBAR")
            etq_RecycleRateHotDip.Text = h_DictionaryBloc.Item("RECYCLERHOTDIP")
            etq_RecycleRateEndPlates.Text = h_DictionaryBloc.Item("RECYCLERENDP")

            etq_ScrapRateSections.Text = h_DictionaryBloc.Item("SCRAPRSECTION")
            etq_ScrapRateRebar.Text = h_DictionaryBloc.Item("SCRAPRREBAR")
            etq_ScrapRateHotDip.Text = h_DictionaryBloc.Item("SCRAPRHOTDIP")
            etq_ScrapRateEndPlates.Text = h_DictionaryBloc.Item("SCRAPRENDP")
            etq_ProfilesLossRate.Text = h_DictionaryBloc.Item("LOSSRATE")
            etq_ConcreteValorisation.Text = h_DictionaryBloc.Item("CONVALORISED")

            etq_GWP.Text = h_DictionaryBloc.Item("GWP")
            etq_PEC.Text = h_DictionaryBloc.Item("PEC")

            etq_IFProductionSteelSection.Text = h_DictionaryBloc.Item("IFPRODSECTIONS")
            etq_IFProductionSteelHotDip.Text = h_DictionaryBloc.Item("IFPRODHOTDIP")
            etq_IFProductionSteelRebar.Text = h_DictionaryBloc.Item("IFPRODREBAR")
            etq_IFProductionSteelPlates.Text = h_DictionaryBloc.Item("IFPRODPLATES")

            etq_IFProductionElectricPowerGWP.Text = h_DictionaryBloc.Item("IFGWP1MJELPOW")
            etq_IFProductionElectricPowerPEC.Text = h_DictionaryBloc.Item("IFPEC1MJELPOW")

            etq_IFTranportAverage.Text = h_DictionaryBloc.Item("IFTRANAVERAGE")
            etq_IFDieselProduction.Text = h_DictionaryBloc.Item("IFDIESELPROD")
            etq_IFDieselCombustion.Text = h_DictionaryBloc.Item("IFDIESELCOMB")
            etq_IF_EOLScrapEurope.Text = h_DictionaryBloc.Item("IFEOLSCRAPEU")
            etq_IF_EOLScrapWorld.Text = h_DictionaryBloc.Item("IFEOLSCRAPW")

            etq_IF_EOLSteelDementelement.Text = h_DictionaryBloc.Item("IFEOLDEMENT")

            ' The second impact-factor table reuses the GWP and PEC keys, so both column headers
            ' always show the same wording as etq_GWP and etq_PEC.
            etq_GWP2.Text = h_DictionaryBloc.Item("GWP")
            etq_PEC2.Text = h_DictionaryBloc.Item("PEC")

            etq_IFConcreteValorisation.Text = h_DictionaryBloc.Item("CVALORISATION")
            etq_IFConcreteSorting.Text = h_DictionaryBloc.Item("CSORTING")
            etq_IFConcreteSortLand.Text = h_DictionaryBloc.Item("CSORTLAND")
            etq_IFConcreteDirectLand.Text = h_DictionaryBloc.Item("CDIRECTLAND")
            etq_IFConcreteSanitaryLandFill.Text = h_DictionaryBloc.Item("CSANITARY")

            etq_ConcreteExplain1.Text = h_DictionaryBloc.Item("CONEXPLAIN")
            ' The parameter label is followed by the fixed formula text " = A X + B". The six
            ' labels below describe the two coefficients of that linear form for GWP, PEC and
            ' density.
            etq_ConcreteExplain2.Text = h_DictionaryBloc.Item("PARAMETER") & " = A X + B"

            etq_ConcreteLinearFforGWP.Text = h_DictionaryBloc.Item("GWPFUNCTION")
            ' Each coefficient label is the fixed letter plus the translated FACTOR word. For
            ' example, if FACTOR maps to "factor", this label reads "A factor" and the next reads
            ' "B factor".
            etq_ConcreteFactorA_GWP.Text = "A " & h_DictionaryBloc.Item("FACTOR")
            etq_ConcreteFactorB_GWP.Text = "B " & h_DictionaryBloc.Item("FACTOR")
            etq_ConcreteLinearFforPEC.Text = h_DictionaryBloc.Item("PECFUNCTION")
            etq_ConcreteFactorA_PEC.Text = "A " & h_DictionaryBloc.Item("FACTOR")
            etq_ConcreteFactorB_PEC.Text = "B " & h_DictionaryBloc.Item("FACTOR")
            etq_ConcreteLinearFforRho.Text = h_DictionaryBloc.Item("RHOFUNCTION")
            etq_ConcreteFactorA_Rho.Text = "A " & h_DictionaryBloc.Item("FACTOR")
            etq_ConcreteFactorB_Rho.Text = "B " & h_DictionaryBloc.Item("FACTOR")

            etq_Global.Text = h_DictionaryBloc.Item("IFGLOBAL")
            etq_European.Text = h_DictionaryBloc.Item("IFEUROPE")
            etq_German.Text = h_DictionaryBloc.Item("IFGERMANY")
            etq_Swiss.Text = h_DictionaryBloc.Item("IFSWISS")
            etq_Other.Text = h_DictionaryBloc.Item("IFOTHER")
            etq_Scrap.Text = h_DictionaryBloc.Item("IFSCRAP")
            etq_Gen.Text = h_DictionaryBloc.Item("IFGEN")
            etq_Recycl.Text = h_DictionaryBloc.Item("IFRECY")

            ' The captions from here down to the scrap-input rows all use keys beginning with K.
            ' Each key is read once and matches exactly one label.
            etq_GLOSteelRebar.Text = h_DictionaryBloc.Item("KGLOST")
            etq_GLOValueScrapWorldsteel.Text = h_DictionaryBloc.Item("KGLO")
            etq_RERSteelPlate.Text = h_DictionaryBloc.Item("KRERSTPL")
            etq_RERSteelSections.Text = h_DictionaryBloc.Item("KRERSTSEC")
            etq_RERSteelHotDipGalvanizedWorldsteel.Text = h_DictionaryBloc.Item("KRERSTHDG")
            etq_RERLandfillInertMatter.Text = h_DictionaryBloc.Item("KRERSTLDF")
            etq_EU_27WasteIncinerationWood.Text = h_DictionaryBloc.Item("KEUWWA")
            etq_EU_27LandfillWoodProducts.Text = h_DictionaryBloc.Item("KEUWLDF")
            etq_EU_27ElectricityGridMix.Text = h_DictionaryBloc.Item("KEUELEC")
            etq_RERArticulatedLorryTransport.Text = h_DictionaryBloc.Item("KRERALT")
            etq_AverageEuropeanTransportationSteel.Text = h_DictionaryBloc.Item("KSTAVG")
            etq_DEConcreteC20_25PE.Text = h_DictionaryBloc.Item("KDECONC20")
            etq_DEConcreteC30_37PE.Text = h_DictionaryBloc.Item("KDECONC30")
            etq_DEGluedLaminatedTimberPE.Text = h_DictionaryBloc.Item("KDEW")
            etq_CHDisposalBuildingConcrete.Text = h_DictionaryBloc.Item("KCHCON")
            etq_CHDisposalBuildingReinforcementSteelDisposal.Text = h_DictionaryBloc.Item("KCHST")
            etq_CHDisposalBuildingConcretePlant.Text = h_DictionaryBloc.Item("KCHCONPLT")
            etq_CHDisposalBuildingReinforcementSteelPlant.Text = h_DictionaryBloc.Item("KCHSTPLT")
            etq_CHDisposalConcrete.Text = h_DictionaryBloc.Item("KCHCONLDF")
            etq_CHGravelUnspecified.Text = h_DictionaryBloc.Item("KCHGR")
            etq_CHDisposalInertMaterial.Text = h_DictionaryBloc.Item("KCHLDF")
            etq_SteelBuildingDemolitionImpact.Text = h_DictionaryBloc.Item("KSTBLDGDEM")
            etq_CreditWasteIncineration.Text = h_DictionaryBloc.Item("KWA")
            etq_CorrLCIA.Text = h_DictionaryBloc.Item("KCORR")
            etq_TransportTrain.Text = h_DictionaryBloc.Item("KTR")
            etq_TransportConcreteTruck.Text = h_DictionaryBloc.Item("KCONT")
            etq_ElectricityOutputRecovery.Text = h_DictionaryBloc.Item("KEOR")
            etq_RERSteelPlateScrapInput.Text = h_DictionaryBloc.Item("KRERSTPL0")
            etq_RERSteelSectionsScrapInput.Text = h_DictionaryBloc.Item("KRERSTSEC0")
            etq_RERSteelHotDipGalvanizedWorldsteelScrapInput.Text = h_DictionaryBloc.Item("KRERSTHDG0")
            etq_GLOSteelRebarScrapInput.Text = h_DictionaryBloc.Item("KGLOST0")
            etq_RatioSteelLosses.Text = h_DictionaryBloc.Item("RATIO")
            etq_ConcreteRho.Text = h_DictionaryBloc.Item("CONCRHO")
            etq_RecyReinf.Text = h_DictionaryBloc.Item("RECREINC")
            etq_RecyDeck.Text = h_DictionaryBloc.Item("RECDECK")
            etq_RecyBeam.Text = h_DictionaryBloc.Item("RECBEAM")
            etq_ReuseBeam.Text = h_DictionaryBloc.Item("REUSEBEAM")
            etq_RecyStuds.Text = h_DictionaryBloc.Item("RECSTUDS")
            etq_RecyPlate.Text = h_DictionaryBloc.Item("RECPLATE")
            etq_ValFloors.Text = h_DictionaryBloc.Item("RECFLOOR")
            etq_ValStruc.Text = h_DictionaryBloc.Item("RECSTRUC")
            etq_IncWood.Text = h_DictionaryBloc.Item("RECWOOD")

            etq_BrRecyProf.Text = h_DictionaryBloc.Item("RECBRPROF")
            etq_BrReuseProf.Text = h_DictionaryBloc.Item("REUSEBRPROF")
            ' The bridge rows reuse the building keys RECSTUDS, RECPLATE, RECREINC and RECSTRUC.
            ' Changing one of those entries therefore changes both the building and the bridge
            ' label.
            etq_BrRecyStuds.Text = h_DictionaryBloc.Item("RECSTUDS")
            etq_BrRecyPlate.Text = h_DictionaryBloc.Item("RECPLATE")
            etq_BrRecyOSections.Text = h_DictionaryBloc.Item("RECBROSEC")
            etq_BrReuseOSections.Text = h_DictionaryBloc.Item("REUSEBROSEC")
            etq_BrRecyORebars.Text = h_DictionaryBloc.Item("RECBROREBARS")
            etq_BrRecyReinf.Text = h_DictionaryBloc.Item("RECREINC")
            etq_BrValStruc.Text = h_DictionaryBloc.Item("RECSTRUC")

            etq_UsePhase.Text = h_DictionaryBloc.Item("ETQUSEPHASE")
            etq_independentparameter.Text = h_DictionaryBloc.Item("ETQINDEPENDPARAM")

            etq_Fw.Text = h_DictionaryBloc.Item("ETQFW")
            etq_fwSuspendedFloor.Text = h_DictionaryBloc.Item("ETQFWSUSPENDEDFLOOR")
            etq_btr_U.Text = h_DictionaryBloc.Item("ETQBTRU")
            etq_Frv.Text = h_DictionaryBloc.Item("ETQFRV")
            etq_Frh.Text = h_DictionaryBloc.Item("ETQFRH")

            etq_mode.Text = h_DictionaryBloc.Item("ETQMODE")

            etq_kDcor.Text = h_DictionaryBloc.Item("ETQKDCOR")
            etq_kcor_ve.Text = h_DictionaryBloc.Item("ETQKCORVE")
            etq_kcor_int.Text = h_DictionaryBloc.Item("ETQKCORINT")
            etq_kcor.Text = h_DictionaryBloc.Item("ETQKCOR")
            etq_a0.Text = h_DictionaryBloc.Item("ETQA0")
            etq_tau0.Text = h_DictionaryBloc.Item("ETQTAU0")
            etq_bred.Text = h_DictionaryBloc.Item("ETQBRED")

            etq_dependentparameter.Text = h_DictionaryBloc.Item("ETQDEPENDPARAM")
            etq_efficiencyfactor.Text = h_DictionaryBloc.Item("ETQEFFICIENCYFACTOR")
            etq_electricity.Text = h_DictionaryBloc.Item("ETQELECTRICITY")
            etq_solid.Text = h_DictionaryBloc.Item("ETQSOLID")
            etq_liquid.Text = h_DictionaryBloc.Item("ETQLIQUID")
            etq_gas.Text = h_DictionaryBloc.Item("ETQGAS")
            etq_biomass.Text = h_DictionaryBloc.Item("ETQBIOMASS")

            ' Items.Add appends entries, so HEATING ends up at index 0 and COOLING at index 1. Any
            ' code that reads SelectedIndex depends on this order.
            cmb_UsePhase.Items.Add(h_DictionaryBloc.Item("HEATING"))
            cmb_UsePhase.Items.Add(h_DictionaryBloc.Item("COOLING"))
            ' Index 0 is valid here only because both Add calls above succeeded. A missing key
            ' would already have jumped to the Catch, leaving the combo without this selection.
            cmb_UsePhase.SelectedIndex = 0

            ' InitialiseBlocsInfo receives the same filled dictionary, so it can read keys from
            ' this block. It runs only if every lookup above succeeded.
            Call InitialiseBlocsInfo(h_DictionaryBloc)

            ' The expand and collapse captions are kept in form-level fields rather than on a
            ' control, so other code in this form can swap them at run time.
            strExpand = h_DictionaryBloc.Item("EXPAND")
            strClose = h_DictionaryBloc.Item("COLLAPSE")

            ' This menu caption is a fixed literal and is not taken from the dictionary. It reads
            ' "Configuration" in every language.
            MnuConfiguration.Text = "Configuration"

            ' The input prompts are stored in fields for later messages. They are assigned only
            ' when every earlier key was found, and otherwise keep whatever value they already
            ' had.
            strSaisirNum = h_DictionaryBloc.Item("ENTERNUM")
            strSaisirVal = h_DictionaryBloc.Item("ENTERVAL")
            strSaisirInt = h_DictionaryBloc.Item("ENTERINT")

            ' These three strings hold the translated wording for values above, below and between
            ' limits. Like the prompts, they are set last, so any earlier missing key leaves them
            ' unassigned.
            strValSup = h_DictionaryBloc.Item("ENTERSUP")
            strValInf = h_DictionaryBloc.Item("ENTERINF")
            strValEntre = h_DictionaryBloc.Item("ENTERBETWEEN")

        Catch ex As Exception
        End Try

    End Sub

End Class
