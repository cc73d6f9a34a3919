' Sets up the options and parameters window: InitialisationFenetre runs the whole start-up
' sequence, and the other routines here are steps within it. The routines seed StructureLocale
' from the first entry of tabStructures and fill ListBox1 with impact labels. InitialiseBlocsInfo
' fills two help-text dictionaries keyed by control name, choosing between expert and non-expert
' texts. lBuild stays True while the form is being assembled. The order of calls matters, because
' the display routines read ListBox1.SelectedIndex and the local structure that earlier steps
' prepare.
Imports System.Drawing.Color
Imports System.Windows.Forms
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class Frm_OptionsParametres
    Inherits Form

#Region "Initialisations"


    ''' <summary>
    ''' Builds, for each parameter text box, a short heading (the DEM... entry) and a longer
    ''' explanation (the DEF... entry), both read from Bloc. InfoLogiciel.lExpert selects which
    ''' family of explanation keys is read. Every Bloc(...) lookup uses the Dictionary indexer, so a
    ''' key missing from Bloc raises KeyNotFoundException and stops the whole fill partway through.
    ''' </summary>
    Private Sub InitialiseBlocsInfo(ByVal Bloc As Dictionary(Of String, String))

        ' Unit lines start with "|" so they join the explanation as a separate segment, the same
        ' separator used further down to append shared texts such as DEFCONSDEF. RemplaceDollar
        ' receives the unit label picked by the current index into tabUnitGWP or tabUnitPEC.
        Dim InfoGWP As String = "|" & Mod_Outils.RemplaceDollar(Bloc("DEFGWP"), tabUnitGWP(indUnitGWP))
        Dim InfoPEC As String = "|" & Mod_Outils.RemplaceDollar(Bloc("DEFPEC"), tabUnitPEC(indUnitPEC))
        ' Reference quantity passed to the per-mass explanations: if tabUnitMasse(indUnitMasse)
        ' held "t", this would be "1 t".
        Dim InfoUnitMasse As String = "1 " & tabUnitMasse(indUnitMasse)

        ' Both branches register mostly the same controls, but they read different DEF keys,
        ' mostly ending in 1 for expert mode and in 2 for non-expert mode.
        If InfoLogiciel.lExpert Then

            ' Each call pairs a control's Name with its heading and its explanation. The Name
            ' string is the dictionary key, so renaming a control in the designer changes the key
            ' that lookups must use.
            AddInfoInBloc(txt_RegularStandartPayLoad.Name, Bloc("DEMREGPAYLOAD"), _
            Bloc("DEFREGPAYLOAD1"))
            ' Fuel-consumption fields add the shared DEFCONSDEF text after their own explanation,
            ' separated by "|".
            AddInfoInBloc(txt_RegularFullConso.Name, Bloc("DEMREGFULLCONS"), _
                          Bloc("DEFREGFULLCONS1") & "|" & Bloc("DEFCONSDEF"))
            AddInfoInBloc(txt_RegularRatioConsommation.Name, Bloc("DEMREGRCONS"), _
                          Bloc("DEFREGRCONS1"))
            AddInfoInBloc(txt_RegularEmptyConso.Name, Bloc("DEMREGEMPCONS"), _
            Bloc("DEFREGEMPCONS1") & "|" & Bloc("DEFCONSDEF"))
            ' The regular and mixer empty-return fields share the DEMEMPTYRETURN heading and
            ' DEFEMPTYRETURN1 explanation. They still get separate entries because their control
            ' names differ.
            AddInfoInBloc(txt_RegularRatioEmptyReturn.Name, Bloc("DEMEMPTYRETURN"), _
            Bloc("DEFEMPTYRETURN1"))
            AddInfoInBloc(txt_DieselDensity.Name, Bloc("DEMDIESELDENS"), _
            Bloc("DEFDIESELDENS1"))
            AddInfoInBloc(txt_MixerCapacity.Name, Bloc("DEMMIXCAPACITY"), _
            Bloc("DEFMIXCAPACITY1"))
            AddInfoInBloc(txt_MixerFullConso.Name, Bloc("DEMMIXFULLCONS"), _
            Bloc("DEFMIXFULLCONS1") & "|" & Bloc("DEFCONSDEF"))
            AddInfoInBloc(txt_MixerRatioConso.Name, Bloc("DEMMIXRCONS"), _
            Bloc("DEFMIXRCONS1"))
            AddInfoInBloc(txt_MixerEmptyConso.Name, Bloc("DEMMIXEMPCONS"), _
            Bloc("DEFMIXEMPCONS1") & "|" & Bloc("DEFCONSDEF"))
            AddInfoInBloc(txt_MixerRatioEmptyReturn.Name, Bloc("DEMEMPTYRETURN"), _
            Bloc("DEFEMPTYRETURN1"))
            AddInfoInBloc(txt_TrainRequiredPower.Name, Bloc("DEMTRAINPOWER"), _
            Bloc("DEFTRAINPOWER1"))
            ' Electric power explanations are given per a fixed "1 GJ" rather than per the
            ' selected mass unit, and then the GWP unit line is appended.
            AddInfoInBloc(txt_IFProductionElectricPowerGWP.Name, Bloc("DEMELPGWP"), _
            RemplaceDollar(Bloc("DEFELPGWP"), "1 GJ") & InfoGWP)
            AddInfoInBloc(txt_IFProductionElectricPowerPEC.Name, Bloc("DEMELPPEC"), _
            RemplaceDollar(Bloc("DEFELPPEC"), "1 GJ") & InfoPEC)
            ' Steel production factors are expressed per one unit of the chosen mass, so changing
            ' indUnitMasse changes the wording of these explanations.
            AddInfoInBloc(txt_ProductionSteelSectionGWP.Name, Bloc("DEMIFPRODSECT"), _
            Mod_Outils.RemplaceDollar(Bloc("DEFGWPPRODSECT1"), InfoUnitMasse) & InfoGWP)
            AddInfoInBloc(txt_ProductionSteelSectionPEC.Name, Bloc("DEMIFPRODSECT"), _
            Mod_Outils.RemplaceDollar(Bloc("DEFPECPRODSECT1"), InfoUnitMasse) & InfoPEC)
            AddInfoInBloc(txt_ProductionSteelHotDipGWP.Name, Bloc("DEMIFPRODHOTD"), _
            Mod_Outils.RemplaceDollar(Bloc("DEFGWPPRODHOTD"), InfoUnitMasse) & InfoGWP)
            AddInfoInBloc(txt_ProductionSteelHotDipPEC.Name, Bloc("DEMIFPRODHOTD"), _
            Mod_Outils.RemplaceDollar(Bloc("DEFPECPRODHOTD"), InfoUnitMasse) & InfoPEC)
            AddInfoInBloc(txt_ProductionSteelRebarGWP.Name, Bloc("DEMIFPRODREBAR"), _
            Mod_Outils.RemplaceDollar(Bloc("DEFGWPPRODREBAR"), InfoUnitMasse) & InfoGWP)
            AddInfoInBloc(txt_ProductionSteelRebarPEC.Name, Bloc("DEMIFPRODREBAR"), _
            Mod_Outils.RemplaceDollar(Bloc("DEFPECPRODREBAR"), InfoUnitMasse) & InfoPEC)
            AddInfoInBloc(txt_ProductionSteelPlatesGWP.Name, Bloc("DEMIFPRODPLATE"), _
            Mod_Outils.RemplaceDollar(Bloc("DEFGWPPRODPLATE"), InfoUnitMasse) & InfoGWP)
            AddInfoInBloc(txt_ProductionSteelPlatesPEC.Name, Bloc("DEMIFPRODPLATE"), _
            Mod_Outils.RemplaceDollar(Bloc("DEFPECPRODPLATE"), InfoUnitMasse) & InfoPEC)
            ' End-of-life scrap explanations go through no RemplaceDollar step; only the impact
            ' unit line is appended.
            AddInfoInBloc(txt_IF_EOLScrapGWP.Name, Bloc("DEMIFEOLSCRAP"), _
            Bloc("DEFGWPEOLSCRAP") & InfoGWP)
            AddInfoInBloc(txt_IF_EOLScrapPEC.Name, Bloc("DEMIFEOLSCRAP"), _
            Bloc("DEFPECEOLSCRAP") & InfoPEC)
            AddInfoInBloc(txt_IF_EOLScrapWorldGWP.Name, Bloc("DEMIFEOLSCRAP"), _
            Bloc("DEFGWPEOLSCRAPW") & InfoGWP)
            AddInfoInBloc(txt_IF_EOLScrapWorldPEC.Name, Bloc("DEMIFEOLSCRAP"), _
            Bloc("DEFPECEOLSCRAPW") & InfoPEC)
            AddInfoInBloc(txt_IFTranportAverageGWP.Name, Bloc("DEMIFTRANAV"), _
            Bloc("DEFIFTRANAVGWP") & InfoGWP)
            AddInfoInBloc(txt_IFTranportAveragePEC.Name, Bloc("DEMIFTRANAV"), _
            Bloc("DEFIFTRANAVPEC") & InfoPEC)
            AddInfoInBloc(txt_IFDieselProductionGWP.Name, Bloc("DEMIFDIESELPROD"), _
            Bloc("DEFIFDPRODGWP") & InfoGWP)
            AddInfoInBloc(txt_IFDieselProductionPEC.Name, Bloc("DEMIFDIESELPROD"), _
            Bloc("DEFIFDPRODPEC") & InfoPEC)
            AddInfoInBloc(txt_IFDieselCombustionGWP.Name, Bloc("DEMIFDIESELCOMB"), _
            Bloc("DEFIFDCOMBGWP") & InfoGWP)
            AddInfoInBloc(txt_IFConcreteValorisationGWP.Name, Bloc("DEMICVALORISAT"), _
            RemplaceDollar(Bloc("DEFCVALGWP1"), InfoUnitMasse) & InfoGWP)
            AddInfoInBloc(txt_IFConcreteSortingGWP.Name, Bloc("DEMICSORTING"), _
            RemplaceDollar(Bloc("DEFCSORTGWP1"), InfoUnitMasse) & InfoGWP)
            AddInfoInBloc(txt_IFConcreteSortLandGWP.Name, Bloc("DEMICSORTDISP"), _
            RemplaceDollar(Bloc("DEFCSDISPGWP1"), InfoUnitMasse) & InfoGWP)
            AddInfoInBloc(txt_IFConcreteDirectLandGWP.Name, Bloc("DEMICDIRECTDISP"), _
            RemplaceDollar(Bloc("DEFCDDISPGWP1"), InfoUnitMasse) & InfoGWP)
            AddInfoInBloc(txt_IFConcreteValorisationPEC.Name, Bloc("DEMICVALORISAT"), _
            RemplaceDollar(Bloc("DEFCVALPEC1"), InfoUnitMasse) & InfoPEC)
            AddInfoInBloc(txt_IFConcreteSortingPEC.Name, Bloc("DEMICSORTING"), _
            RemplaceDollar(Bloc("DEFCSORTPEC1"), InfoUnitMasse) & InfoPEC)
            AddInfoInBloc(txt_IFConcreteSortLandPEC.Name, Bloc("DEMICSORTDISP"), _
            RemplaceDollar(Bloc("DEFCSDISPPEC1"), InfoUnitMasse) & InfoPEC)
            AddInfoInBloc(txt_IFConcreteDirectLandPEC.Name, Bloc("DEMICDIRECTDISP"), _
            RemplaceDollar(Bloc("DEFCDDISPPEC1"), InfoUnitMasse) & InfoPEC)
            ' Concrete A and B impact fields get the text unchanged, followed by the impact unit
            ' line.
            AddInfoInBloc(txt_AConcreteGWP.Name, Bloc("DEMCONAGWP"), _
            Bloc("DEFCONAGWP") & InfoGWP)
            AddInfoInBloc(txt_BConcreteGWP.Name, Bloc("DEMCONBGWP"), _
            Bloc("DEFCONBGWP") & InfoGWP)

            AddInfoInBloc(txt_AConcretePEC.Name, Bloc("DEMCONAPEC"), _
            Bloc("DEFCONAPEC") & InfoPEC)
            AddInfoInBloc(txt_BConcretePEC.Name, Bloc("DEMCONBPEC"), _
            Bloc("DEFCONBPEC") & InfoPEC)

            ' Density fields carry no unit suffix; their explanation is the Bloc text alone.
            AddInfoInBloc(txt_AConcreteRho.Name, Bloc("DEMCONARHO"), _
            Bloc("DEFCONARHO"))
            AddInfoInBloc(txt_BConcreteRho.Name, Bloc("DEMCONBRHO"), _
            Bloc("DEFCONBRHO"))
            ' Recycle-rate and scrap-rate fields add the shared DEFRECYR or DEFSCRAR text after
            ' their specific explanation.
            AddInfoInBloc(txt_RecycleRateEndPlates.Name, Bloc("DEMRECYRPLATES"), _
            Bloc("DEFRECYRPLATES1") & "|" & Bloc("DEFRECYR"))
            AddInfoInBloc(txt_RecycleRateHotDip.Name, Bloc("DEMRECYRHOTD"), _
            Bloc("DEFRECYRHOTD1") & "|" & Bloc("DEFRECYR"))
            AddInfoInBloc(txt_RecycleRateRebar.Name, Bloc("DEMRECYRREBAR"), _
            Bloc("DEFRECYRREBAR1") & "|" & Bloc("DEFRECYR"))
            AddInfoInBloc(txt_RecycleRateSections.Name, Bloc("DEMRECYRSECT"), _
            Bloc("DEFRECYRSECT1") & "|" & Bloc("DEFRECYR"))
            AddInfoInBloc(txt_ScrapRateEndPlates.Name, Bloc("DEMSCRARPLATES"), _
            Bloc("DEFSCRARPLATES1") & "|" & Bloc("DEFSCRAR"))
            AddInfoInBloc(txt_ScrapRateHotDip.Name, Bloc("DEMSCRARHOTD"), _
            Bloc("DEFSCRARHOTD1") & "|" & Bloc("DEFSCRAR"))
            AddInfoInBloc(txt_ScrapRateRebar.Name, Bloc("DEMSCRARREBAR"), _
            Bloc("DEFSCRARREBAR1") & "|" & Bloc("DEFSCRAR"))
            AddInfoInBloc(txt_ScrapRateSections.Name, Bloc("DEMSCRARSECT"), _
            Bloc("DEFSCRARSECT1") & "|" & Bloc("DEFSCRAR"))
            AddInfoInBloc(txt_ConcreteValorisation.Name, Bloc("DEMCONVALORISED"), _
            Bloc("DEFCONVALORISE1"))

        Else

            ' Non-expert keys mostly end in 2. Unlike the expert branch, this branch adds no entry
            ' for txt_RegularRatioConsommation, so that name has no key in either dictionary in
            ' this mode.
            AddInfoInBloc(txt_RegularStandartPayLoad.Name, Bloc("DEMREGPAYLOAD"), _
            Bloc("DEFREGPAYLOAD2"))
            AddInfoInBloc(txt_RegularFullConso.Name, Bloc("DEMREGFULLCONS"), _
            Bloc("DEFREGFULLCONS2") & "|" & Bloc("DEFCONSDEF"))
            AddInfoInBloc(txt_RegularEmptyConso.Name, Bloc("DEMREGEMPCONS"), _
            Bloc("DEFREGEMPCONS2") & "|" & Bloc("DEFCONSDEF"))
            AddInfoInBloc(txt_RegularRatioEmptyReturn.Name, Bloc("DEMEMPTYRETURN"), _
            Bloc("DEFEMPTYRETURN2"))
            AddInfoInBloc(txt_DieselDensity.Name, Bloc("DEMDIESELDENS"), _
            Bloc("DEFDIESELDENS2"))
            AddInfoInBloc(txt_MixerCapacity.Name, Bloc("DEMMIXCAPACITY"), _
            Bloc("DEFMIXCAPACITY2"))
            AddInfoInBloc(txt_MixerFullConso.Name, Bloc("DEMMIXFULLCONS"), _
            Bloc("DEFMIXFULLCONS2") & "|" & Bloc("DEFCONSDEF"))
            AddInfoInBloc(txt_MixerRatioConso.Name, Bloc("DEMMIXRCONS"), _
            Bloc("DEFMIXRCONS2"))
            AddInfoInBloc(txt_MixerEmptyConso.Name, Bloc("DEMMIXEMPCONS"), _
            Bloc("DEFMIXEMPCONS2") & "|" & Bloc("DEFCONSDEF"))
            AddInfoInBloc(txt_MixerRatioEmptyReturn.Name, Bloc("DEMEMPTYRETURN"), _
            Bloc("DEFEMPTYRETURN2"))
            AddInfoInBloc(txt_TrainRequiredPower.Name, Bloc("DEMTRAINPOWER"), _
            Bloc("DEFTRAINPOWER2"))
            ' Same "1 GJ" substitution as in expert mode, but read from the DEFELPGWP2 and
            ' DEFELPPEC2 variants.
            AddInfoInBloc(txt_IFProductionElectricPowerGWP.Name, Bloc("DEMELPGWP"), _
            RemplaceDollar(Bloc("DEFELPGWP2"), "1 GJ") & InfoGWP)
            AddInfoInBloc(txt_IFProductionElectricPowerPEC.Name, Bloc("DEMELPPEC"), _
            RemplaceDollar(Bloc("DEFELPPEC2"), "1 GJ") & InfoPEC)
            AddInfoInBloc(txt_AConcreteGWP.Name, Bloc("DEMCONAGWP"), _
            Bloc("DEFCONAGWP2") & InfoGWP)
            AddInfoInBloc(txt_BConcreteGWP.Name, Bloc("DEMCONBGWP"), _
            Bloc("DEFCONBGWP2") & InfoGWP)
            AddInfoInBloc(txt_AConcretePEC.Name, Bloc("DEMCONAPEC"), _
            Bloc("DEFCONAPEC2") & InfoPEC)
            AddInfoInBloc(txt_BConcretePEC.Name, Bloc("DEMCONBPEC"), _
            Bloc("DEFCONBPEC2") & InfoPEC)
            AddInfoInBloc(txt_AConcreteRho.Name, Bloc("DEMCONARHO"), _
            Bloc("DEFCONARHO2"))
            AddInfoInBloc(txt_BConcreteRho.Name, Bloc("DEMCONBRHO"), _
            Bloc("DEFCONBRHO2"))
            AddInfoInBloc(txt_ProductionSteelSectionGWP.Name, Bloc("DEMIFPRODSECT"), _
            RemplaceDollar(Bloc("DEFGWPPRODSECT2"), InfoUnitMasse) & InfoGWP)
            AddInfoInBloc(txt_ProductionSteelSectionPEC.Name, Bloc("DEMIFPRODSECT"), _
            RemplaceDollar(Bloc("DEFPECPRODSECT2"), InfoUnitMasse) & InfoPEC)
            AddInfoInBloc(txt_ProductionSteelHotDipGWP.Name, Bloc("DEMIFPRODHOTD"), _
            RemplaceDollar(Bloc("DEFGWPPRODHOTD2"), InfoUnitMasse) & InfoGWP)
            AddInfoInBloc(txt_ProductionSteelHotDipPEC.Name, Bloc("DEMIFPRODHOTD"), _
            RemplaceDollar(Bloc("DEFPECPRODHOTD2"), InfoUnitMasse) & InfoPEC)
            ' Key spellings differ from the expert ones beyond the suffix (DEFGWPPRODREBA2 against
            ' DEFGWPPRODREBAR, DEFGWPPRODPLAT2 against DEFGWPPRODPLATE). They must match the
            ' entries in Bloc exactly.
            AddInfoInBloc(txt_ProductionSteelRebarGWP.Name, Bloc("DEMIFPRODREBAR"), _
            RemplaceDollar(Bloc("DEFGWPPRODREBA2"), InfoUnitMasse) & InfoGWP)
            AddInfoInBloc(txt_ProductionSteelRebarPEC.Name, Bloc("DEMIFPRODREBAR"), _
            RemplaceDollar(Bloc("DEFPECPRODREBA2"), InfoUnitMasse) & InfoPEC)
            AddInfoInBloc(txt_ProductionSteelPlatesGWP.Name, Bloc("DEMIFPRODPLATE"), _
            RemplaceDollar(Bloc("DEFGWPPRODPLAT2"), InfoUnitMasse) & InfoGWP)
            AddInfoInBloc(txt_ProductionSteelPlatesPEC.Name, Bloc("DEMIFPRODPLATE"), _
            RemplaceDollar(Bloc("DEFPECPRODPLAT2"), InfoUnitMasse) & InfoPEC)
            AddInfoInBloc(txt_IF_EOLScrapGWP.Name, Bloc("DEMIFEOLSCRAP"), _
            Bloc("DEFGWPEOLSCRAP2") & InfoGWP)
            AddInfoInBloc(txt_IF_EOLScrapPEC.Name, Bloc("DEMIFEOLSCRAP"), _
            Bloc("DEFPECEOLSCRAP2") & InfoPEC)
            ' The world scrap fields read the variants ending in 3, while the non-world scrap
            ' fields just above read those ending in 2.
            AddInfoInBloc(txt_IF_EOLScrapWorldGWP.Name, Bloc("DEMIFEOLSCRAP"), _
            Bloc("DEFGWPEOLSCRAP3") & InfoGWP)
            AddInfoInBloc(txt_IF_EOLScrapWorldPEC.Name, Bloc("DEMIFEOLSCRAP"), _
            Bloc("DEFPECEOLSCRAP3") & InfoPEC)
            AddInfoInBloc(txt_IFTranportAverageGWP.Name, Bloc("DEMIFTRANAV"), _
            Bloc("DEFIFTRANAVGWP2") & InfoGWP)
            AddInfoInBloc(txt_IFTranportAveragePEC.Name, Bloc("DEMIFTRANAV"), _
            Bloc("DEFIFTRANAVPEC2") & InfoPEC)
            AddInfoInBloc(txt_IFDieselProductionGWP.Name, Bloc("DEMIFDIESELPROD"), _
            Bloc("DEFIFDPRODGWP2") & InfoGWP)
            AddInfoInBloc(txt_IFDieselProductionPEC.Name, Bloc("DEMIFDIESELPROD"), _
            Bloc("DEFIFDPRODPEC2") & InfoPEC)
            AddInfoInBloc(txt_IFDieselCombustionGWP.Name, Bloc("DEMIFDIESELCOMB"), _
            Bloc("DEFIFDCOMBGWP2") & InfoGWP)
            AddInfoInBloc(txt_IFConcreteValorisationGWP.Name, Bloc("DEMICVALORISAT"), _
            RemplaceDollar(Bloc("DEFCVALGWP2"), InfoUnitMasse) & InfoGWP)
            AddInfoInBloc(txt_IFConcreteSortingGWP.Name, Bloc("DEMICSORTING"), _
            RemplaceDollar(Bloc("DEFCSORTGWP2"), InfoUnitMasse) & InfoGWP)
            AddInfoInBloc(txt_IFConcreteSortLandGWP.Name, Bloc("DEMICSORTDISP"), _
            RemplaceDollar(Bloc("DEFCSDISPGWP2"), InfoUnitMasse) & InfoGWP)
            AddInfoInBloc(txt_IFConcreteDirectLandGWP.Name, Bloc("DEMICDIRECTDISP"), _
            RemplaceDollar(Bloc("DEFCDDISPGWP2"), InfoUnitMasse) & InfoGWP)
            ' These four concrete PEC fields read the same keys ending in 1 as the expert branch,
            ' so their explanation is identical in both modes.
            AddInfoInBloc(txt_IFConcreteValorisationPEC.Name, Bloc("DEMICVALORISAT"), _
            RemplaceDollar(Bloc("DEFCVALPEC1"), InfoUnitMasse) & InfoPEC)
            AddInfoInBloc(txt_IFConcreteSortingPEC.Name, Bloc("DEMICSORTING"), _
            RemplaceDollar(Bloc("DEFCSORTPEC1"), InfoUnitMasse) & InfoPEC)
            AddInfoInBloc(txt_IFConcreteSortLandPEC.Name, Bloc("DEMICSORTDISP"), _
            RemplaceDollar(Bloc("DEFCSDISPPEC1"), InfoUnitMasse) & InfoPEC)
            AddInfoInBloc(txt_IFConcreteDirectLandPEC.Name, Bloc("DEMICDIRECTDISP"), _
            RemplaceDollar(Bloc("DEFCDDISPPEC1"), InfoUnitMasse) & InfoPEC)
            AddInfoInBloc(txt_RecycleRateEndPlates.Name, Bloc("DEMRECYRPLATES"), _
            Bloc("DEFRECYRPLATES2") & "|" & Bloc("DEFRECYR"))
            AddInfoInBloc(txt_RecycleRateHotDip.Name, Bloc("DEMRECYRHOTD"), _
            Bloc("DEFRECYRHOTD2") & "|" & Bloc("DEFRECYR"))
            AddInfoInBloc(txt_RecycleRateRebar.Name, Bloc("DEMRECYRREBAR"), _
            Bloc("DEFRECYRREBAR2") & "|" & Bloc("DEFRECYR"))
            AddInfoInBloc(txt_RecycleRateSections.Name, Bloc("DEMRECYRSECT"), _
            Bloc("DEFRECYRSECT2") & "|" & Bloc("DEFRECYR"))
            AddInfoInBloc(txt_ScrapRateEndPlates.Name, Bloc("DEMSCRARPLATES"), _
            Bloc("DEFSCRARPLATES2") & "|" & Bloc("DEFSCRAR"))
            AddInfoInBloc(txt_ScrapRateHotDip.Name, Bloc("DEMSCRARHOTD"), _
            Bloc("DEFSCRARHOTD2") & "|" & Bloc("DEFSCRAR"))
            AddInfoInBloc(txt_ScrapRateRebar.Name, Bloc("DEMSCRARREBAR"), _
            Bloc("DEFSCRARREBAR2") & "|" & Bloc("DEFSCRAR"))
            AddInfoInBloc(txt_ScrapRateSections.Name, Bloc("DEMSCRARSECT"), _
            Bloc("DEFSCRARSECT2") & "|" & Bloc("DEFSCRAR"))
            ' Last entry of the non-expert set; the order of calls has no effect on lookups
            ' because both targets are dictionaries.
            AddInfoInBloc(txt_ConcreteValorisation.Name, Bloc("DEMCONVALORISED"), _
            Bloc("DEFCONVALORISE2"))

        End If
    End Sub

    ''' <summary>
    ''' Adds one entry to BlocMainInfo and one to BlocInfo under the same key, keeping the two
    ''' dictionaries aligned. Dictionary.Add throws ArgumentException on a duplicate key, so a given
    ''' control name can be registered only once unless the dictionaries are cleared first.
    ''' </summary>
    Private Sub AddInfoInBloc(ByVal ObjectName As String, ByVal MainInfo As String, ByVal DetailInfo As String)
        Dim Str As String = ObjectName
        BlocMainInfo.Add(Str, MainInfo)
        BlocInfo.Add(Str, DetailInfo)
    End Sub

    ''' <summary>
    ''' Runs the form's start-up sequence: appearance, then data preparation, then display, then
    ''' mode-specific menus. Each display step depends on state set by the steps before it.
    ''' </summary>
    Private Sub InitialisationFenetre()

        ' lBuild is True for the whole sequence so that code reading it can tell the form is still
        ' being built. It is set back to False only as the last step, so an exception partway
        ' through leaves it True.
        lBuild = True

        Icon = Frm_Main.Icon

        ' Captures the text boxes' default background before any other step recolours controls, so
        ' that colour can be restored later.
        ClrSystemWindow = txt_RegularStandartPayLoad.BackColor

        etq_Test.Visible = False

        ' Points F1 help at the application's help file and assigns this form a keyword within it.
        HelpProvider.HelpNamespace = FileLogiciel.Help
        HelpProvider.SetHelpKeyword(Me, "170")

        ' Both recycling and valorisation panels start hidden.
        Pan_BrRecyclingValorisation.Visible = False
        Pan_RecyclingValorisation.Visible = False

        ' The form, the two panels, the impact label and the menu take their colours from the
        ' shared ClrBackG, ClrBackPanel and ClrBordPanel values.
        BackColor = ClrBackG

        Pan_General.BackColor = ClrBackPanel
        Pan_General.BorderStyle = BorderStyle.Fixed3D

        Pan_Info.BackColor = ClrBackPanel
        Pan_Info.BorderStyle = BorderStyle.Fixed3D

        LabelImpact.BackColor = ClrBordPanel
        LabelImpact.ForeColor = White

        MenuMain.BackColor = ClrBackG

        ' Must run before the display calls, because it sets ListBox1.SelectedIndex to 0, the
        ' index that AfficherVariablesImpact and AfficherVariablesUsePhase2 receive below.
        InitialiseListImpact()
        ' Seeds StructureLocale from tabStructures(0) before anything reads or displays the local
        ' values.
        InitialiseStructureLocale()
        InitialiseDictionnaries()
        InitialiseGroups()
        InitialiseObjets()
        DispositionExpand()
        ' The same Constantes object is passed here and to AfficherVariables, so the values set up
        ' are the ones shown.
        InitialiseVariablesLocales(Constantes)
        InitialiseUnites()
        InitialiseTabStop()

        ' Display steps run only after every initialisation above, so they see the prepared
        ' structure, units and selection.
        AfficherVariables(Constantes)
        AfficherVariablesImpact(ListBox1.SelectedIndex)
        AfficherVariablesGenAndRecyl()
        AfficherVariablesUsePhase()
        AfficherVariablesUsePhase2(ListBox1.SelectedIndex)

        ' Runs after the display calls and before the expert-only menu setup.
        InitialiseExpert()

        ' Only expert mode gets the recent-files menu. The count 5 is passed both when building
        ' the list and when showing it, so the two calls agree on its size.
        If InfoLogiciel.lExpert Then
            InitialiseMemFiles(5, MenuListeROF, MnuFile, ROFOpenFile)
            ' Loads the remembered file list from FileLogiciel.MemFileParameters after the menu
            ' entries exist, so AffichageMenuFichiersOuverts can show them.
            ROFOpenFile.Initialise(FileLogiciel.MemFileParameters)
            AffichageMenuFichiersOuverts(5)
        Else
            InitialiseEtiquetteNonExpert()
        End If


        ' From here on, the form counts as built.
        lBuild = False

    End Sub

    ''' <summary>
    ''' Fills StructureLocale from tabStructures(0), so that index must already exist. Impact
    ''' parameters go through Transfert, and every other listed field is assigned directly.
    ''' </summary>
    Private Sub InitialiseStructureLocale()

        ' Same filter as InitialiseListImpact: GWP and PEC are skipped, and every other impact
        ' type takes its parameters from the first structure.
        For Each Cle As Enu_TypeImpact In [Enum].GetValues(GetType(Enu_TypeImpact))
            If (Cle <> Enu_TypeImpact.GWP) And (Cle <> Enu_TypeImpact.PEC) Then
                StructureLocale.ListImpact(Cle).parametre.Transfert(tabStructures(0).ListImpact(Cle).parametre)
            End If
        Next

        ' Structure type and steel-loss ratio come from the same source as the impact parameters.
        StructureLocale.Type = tabStructures(0).Type

        StructureLocale.ratioSteelLosses = tabStructures(0).ratioSteelLosses

        ' Only the default densities of the floor and structural concrete are taken, not the other
        ' concrete fields.
        StructureLocale.BetonPlancher.RhoBetonDefaut = tabStructures(0).BetonPlancher.RhoBetonDefaut
        StructureLocale.BetonStructure.RhoBetonDefaut = tabStructures(0).BetonStructure.RhoBetonDefaut

        ' End-of-life and reuse settings are assigned one by one for steel, concrete and wood, in
        ' both the main and the Br groups. A new setting added to the structure must be added here
        ' too, or the local value keeps whatever it held before.
        StructureLocale.EolSteelArmatures = tabStructures(0).EolSteelArmatures

        StructureLocale.EolSteelDecking = tabStructures(0).EolSteelDecking

        StructureLocale.EolSteelBeamsColumns = tabStructures(0).EolSteelBeamsColumns
        StructureLocale.ReuseSteelBeamsColumns = tabStructures(0).ReuseSteelBeamsColumns
        StructureLocale.EolSteelStudsBolts = tabStructures(0).EolSteelStudsBolts
        StructureLocale.EolSteelPlates = tabStructures(0).EolSteelPlates

        StructureLocale.EolConcreteFloor = tabStructures(0).EolConcreteFloor
        StructureLocale.EolConcreteStructure = tabStructures(0).EolConcreteStructure

        StructureLocale.EolWood = tabStructures(0).EolWood

        StructureLocale.EolSteelBrProfiles = tabStructures(0).EolSteelBrProfiles
        StructureLocale.ReuseSteelBrProfiles = tabStructures(0).ReuseSteelBrProfiles

        StructureLocale.EolSteelBrStuds = tabStructures(0).EolSteelBrStuds
        StructureLocale.EolSteelBrPlates = tabStructures(0).EolSteelBrPlates
        StructureLocale.EolSteelBrOSections = tabStructures(0).EolSteelBrOSections
        StructureLocale.ReuseSteelBrOSections = tabStructures(0).ReuseSteelBrOSections
        StructureLocale.EolSteelBrORebars = tabStructures(0).EolSteelBrORebars

        StructureLocale.EolConcreteBrStructure = tabStructures(0).EolConcreteBrStructure

        StructureLocale.EolConcreteBrArmatures = tabStructures(0).EolConcreteBrArmatures

        ' Use-phase coefficients are assigned field by field from tabStructures(0).UsePhase.Data.
        StructureLocale.UsePhase.Data.Fw = tabStructures(0).UsePhase.Data.Fw

        StructureLocale.UsePhase.Data.fwSuspendedFloor = tabStructures(0).UsePhase.Data.fwSuspendedFloor

        ' The fields with _H and H in their names are set here as one group.
        StructureLocale.UsePhase.Data.btr_U = tabStructures(0).UsePhase.Data.btr_U
        StructureLocale.UsePhase.Data.Fr_v = tabStructures(0).UsePhase.Data.Fr_v
        StructureLocale.UsePhase.Data.Fr_h = tabStructures(0).UsePhase.Data.Fr_h
        StructureLocale.UsePhase.Data.kD_cor_H = tabStructures(0).UsePhase.Data.kD_cor_H
        StructureLocale.UsePhase.Data.kcor_ve_H = tabStructures(0).UsePhase.Data.kcor_ve_H
        StructureLocale.UsePhase.Data.kcor_int_H = tabStructures(0).UsePhase.Data.kcor_int_H
        StructureLocale.UsePhase.Data.kcor_H = tabStructures(0).UsePhase.Data.kcor_H
        StructureLocale.UsePhase.Data.aH0 = tabStructures(0).UsePhase.Data.aH0
        StructureLocale.UsePhase.Data.TauH0 = tabStructures(0).UsePhase.Data.TauH0
        StructureLocale.UsePhase.Data.bH_red = tabStructures(0).UsePhase.Data.bH_red

        ' The parallel group of fields with _C and C in their names is set field by field in the
        ' same way.
        StructureLocale.UsePhase.Data.kD_cor_C = tabStructures(0).UsePhase.Data.kD_cor_C
        StructureLocale.UsePhase.Data.kcor_ve_C = tabStructures(0).UsePhase.Data.kcor_ve_C
        StructureLocale.UsePhase.Data.kcor_int_C = tabStructures(0).UsePhase.Data.kcor_int_C
        StructureLocale.UsePhase.Data.kcor_C = tabStructures(0).UsePhase.Data.kcor_C
        StructureLocale.UsePhase.Data.aC0 = tabStructures(0).UsePhase.Data.aC0
        StructureLocale.UsePhase.Data.TauC0 = tabStructures(0).UsePhase.Data.TauC0
        StructureLocale.UsePhase.Data.bC_red = tabStructures(0).UsePhase.Data.bC_red

    End Sub

    ''' <summary>
    ''' Rebuilds the list of impact types shown in ListBox1, clearing it first so that repeated
    ''' calls do not duplicate items.
    ''' </summary>
    Private Sub InitialiseListImpact()
        ListBox1.Items.Clear()
        ' Items follow the order Enum.GetValues returns, without GWP and PEC. A list index
        ' therefore counts only the remaining types and does not equal the enum value.
        For Each Cle As Enu_TypeImpact In [Enum].GetValues(GetType(Enu_TypeImpact))
            If (Cle <> Enu_TypeImpact.GWP) And (Cle <> Enu_TypeImpact.PEC) Then
                ' Each item's text is the abbreviation held in tabStructures(0)'s parameters, not
                ' in StructureLocale.
                ListBox1.Items.Add(tabStructures(0).ListImpact(Cle).parametre.LabelAbbreviation)
            End If
        Next
        ' Selects the first item; this raises ArgumentOutOfRangeException if no impact type other
        ' than GWP and PEC exists.
        ListBox1.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Called only from the non-expert branch of InitialisationFenetre.
    ''' </summary>
    Private Sub InitialiseEtiquetteNonExpert()
        ' Returns at once in expert mode, so the routine does nothing there whoever calls it.
        If InfoLogiciel.lExpert Then
            Exit Sub
        End If

    End Sub

#End Region

End Class
