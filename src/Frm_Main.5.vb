' Loads the main window's texts from the "#FRMAMECO" section of the language file and sets up the
' window's starting state. GestionLangue reads that section into one dictionary and uses it to set
' menu, button, label and panel texts. It also stores strings in form fields for later use, and it
' fills BlocMainInfo and BlocInfo through AddInfoInBloc, keyed by control name without its last
' character. It then passes the same dictionary to each panel initialiser. InitialiseFenetre holds
' lBuild at True while it sets display defaults, wires the recent-files menu, runs the
' initialisers and opens the project panel, then sets lBuild back to False.
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class Frm_Main
    Inherits System.Windows.Forms.Form

#Region "Initialisation de la fenêtre"


    ''' <summary>
    ''' A single lookup failure ends the rest of the Try block, because the dictionary indexer
    ''' throws on a key the language block lacks. The Init* calls after the Try still run with
    ''' whatever the dictionary holds, so a partly read file leaves only the texts after the failing
    ''' key untouched.
    ''' </summary>
    Private Sub GestionLangue()
        ' The section name is fixed, so every key read below must come from that one block of the
        ' language file.
        Dim MyBloc As New cls_LinesOfFile(FileLogiciel.Langue, "#FRMAMECO")
        Dim dic As New Dictionary(Of String, String)

        ' Both collections are emptied before AddInfoInBloc refills them. A second run of this
        ' method therefore starts from nothing instead of adding the same control names again.
        BlocInfo.Clear()
        BlocMainInfo.Clear()
        ' Runs before any caption changes. Its counterpart GestionSizeButtons runs only at the
        ' very end, after the Try block and all panel initialisers, so every text update falls
        ' between the two calls.
        InitAutoSizeButtons()

        ' Fills dic in place with the key/value pairs of the block. Everything below only reads
        ' from dic.
        MyBloc.CreationBloc(dic)

        ' Each dic(...) lookup, and each Items(n) write further down, can throw. The single Catch
        ' turns any of these into one generic error report.
        Try

            'Texte formulaire principal
            Me.Text = dic("TITLE") : strTitreFrm = dic("TITLE")

            'Menu fichier
            MnuFile.Text = dic("MENUFILE")
            MnuFileNew.Text = dic("MENUFILENEW")
            ' The trailing " ..." is added in code, so the language entries hold only the bare
            ' words. The same holds for the other items built this way.
            MnuFileOpen.Text = dic("MENUFILEOPEN") & " ..."
            MnuFileSave.Text = dic("MENUFILESAVE")
            MunFileSaveAs.Text = dic("MENUFILESAVEAS") & " ..."
            MnuFileExit.Text = dic("MENUFILEEXIT")
            'Menu édition
            MnuEdit.Text = dic("MENUEDIT")
            MnuEditDataBase.Text = dic("MENUEDITSSHEET")
            'Titre des Configurations
            MnuOptions.Text = dic("MENUOPTIONS")
            MnuOptionsConfiguration.Text = dic("MENUOPCONFIG") & " ..."
            MnuOptionsParametres.Text = dic("MENUOPPARAM") & " ..."
            'Titre de l'aide
            MnuHelp.Text = "?"
            MnuHelpHelp.Text = dic("MNUHELPHELP")
            MnuHelpAbout.Text = dic("MNUHELPABOUT") & " ..."
            'Affichage
            MnuAffichage.Text = dic("MNUDISPLAY")
            MnuAffichageToolBar.Text = dic("MNUDISPLAYTB")
            MnuAffichageZoneInfo.Text = dic("MNUDISPLAYZI")

            'Introduction
            btn_Projet.Text = dic("BTNPROJET")
            btn_Building.Text = dic("BTNBUILDING")
            Btn_Planchers.Text = dic("BTNFLOORS")
            Btn_Structure.Text = dic("BTNSTRUCTURE")
            Btn_Transport.Text = dic("BTNTRANSPORT")
            Btn_Post.Text = dic("BTNPOST")

            'Tooltip
            Btn_Nouveau.ToolTipText = dic("BTNNEW")
            Btn_Save.ToolTipText = dic("BTNSAVE")
            Btn_Ouvrir.ToolTipText = dic("BTNOPEN")
            Btn_NoteCalcul.ToolTipText = dic("BTNNOTE")

            'Titre des panel (projet, enveloppe, etc...
            Pan_Projet.Tag = dic("PANPROJECT")
            ' Unlike the panels around them, the building and bridge titles go into fields rather
            ' than a Tag. They can then be chosen later depending on the structure type, while the
            ' other panels keep their titles in Tag.
            strBuilding = dic("PANBUILDING")
            strBridge = dic("PANBRIDGE")
            Pan_Floors.Tag = dic("PANFLOORS")
            Pan_Structure.Tag = dic("PANSTRUCTURE")
            Pan_StructureBridge.Tag = dic("PANSTRUCBRID")
            Pan_Transport.Tag = dic("PANTRANSPORT")

            '++++++++++++++++++++++++++++++++++++++++++++
            'Nombre de solutions pour les structures
            '++++++++++++++++++++++++++++++++++++++++++++
            Btn_UneSolution.Text = dic("ONESOL")
            Btn_DeuxSolutions.Text = dic("TWOSOL")

            '++++++++++++++++++++++++++++++++++++++++++++
            'Panel d'identification du projet
            '++++++++++++++++++++++++++++++++++++++++++++
            etq_Identification.Text = dic("IDENTIFICATION")

            'Projet
            etq_ProjetProjet.Text = dic("PROJECTPROJECT")
            etq_ProjetLabel.Text = dic("PROJECTBUILD")
            etq_ProjetSociete.Text = dic("PROJECTCOMP")
            etq_ProjetUser.Text = dic("PROJECTUSER")
            etq_ProjetCommentaire.Text = dic("PROJECTCOMMENT")
            ' The solution letter is appended in code, so one SOLUTION entry serves both columns
            ' of every panel below.
            etq_ProjetSolutionA.Text = dic("SOLUTION") & " A"
            etq_ProjetSolutionB.Text = dic("SOLUTION") & " B"
            ' Uses the same PROJECTBUILD key as etq_ProjetLabel above. strBridgeN keeps the bridge
            ' wording beside it.
            strBuildingN = dic("PROJECTBUILD")
            strBridgeN = dic("PROJECTBRIDGE")

            '+++++++++++++++++++++++++++++++++++++++++++++
            'Caracteristique du Batiment
            '+++++++++++++++++++++++++++++++++++++++++++++

            etq_BuildingGeneral.Text = dic("BUILDINGGENERAL")
            etq_Longueur.Text = dic("LENGTH")
            etq_lb0.Text = dic("ETQLB0")
            etq_Width.Text = dic("WIDTH")
            etq_wb0.Text = dic("ETQWB0")
            etq_hfloor.Text = dic("ETQHFLOOR")
            etq_hfloorceiling.Text = dic("ETQHFLOORCEILING")
            etq_NbFloor.Text = dic("FLOORNUMBER")
            etq_SurfacePlancherDefs.Text = dic("FLOORAREADEF")
            etq_SurfacePlanchers.Text = dic("FLOORAREA")
            etq_UsePhaseOn.Text = dic("ETQUSEPHASEON")
            etq_BuildingSolutionA.Text = dic("SOLUTION") & " A"
            etq_BuildingSolutionB.Text = dic("SOLUTION") & " B"

            ' strCustom first takes the CUSTOM text for the floor-surface combos. It is reassigned
            ' further down, so these combos keep the CUSTOM wording even after the field changes.
            strCustom = dic("CUSTOM")
            strDefaut = dic("DEFAUT")
            ' Assigning Items(0) and Items(1) replaces existing entries. Each combo must already
            ' hold at least two items, otherwise the index throws and the Catch ends the block.
            Cmb_BuildingFloorSurfaceA.Items(0) = strDefaut
            Cmb_BuildingFloorSurfaceA.Items(1) = strCustom
            Cmb_BuildingFloorSurfaceB.Items(0) = strDefaut
            Cmb_BuildingFloorSurfaceB.Items(1) = strCustom

            '+++++++++++++++++++++++++++++++++++++++++++++
            'Planchers Controls
            '+++++++++++++++++++++++++++++++++++++++++++++

            etq_FloorSteel.Text = dic("FLOORSTEEL")
            etq_FloorConcrete.Text = dic("FLOORCONCRETE")
            etq_PlanchersSolutionA.Text = dic("SOLUTION") & " A"
            etq_PlanchersSolutionB.Text = dic("SOLUTION") & " B"

            'plancher structure acier
            etq_FloorType.Text = dic("FLOORTYPE")
            etq_SteelDeck.Text = dic("STEELDECK")
            etq_FloorSteelEpaisseur.Text = dic("FLOORDECKTHICK")
            etq_FloorSteelMassU.Text = dic("FLOORDECKMASSU")
            etq_FloorSteelMassT.Text = dic("FLOORDECKMASST")
            etq_FloorSteelMinDepth.Text = dic("FLOORMINDEPTH")
            ' These floor-type names are kept in fields rather than shown at once, so code
            ' elsewhere in the form can fill lists or compare with them in the current language.
            strNoSteelDeck = dic("NOSTEELDECK")
            strPlainSlab = dic("PLAINSLAB")
            strCompositeSlab = dic("COMPOSITESLAB")
            strPermanentFormwork = dic("PERMANENTFWORK")
            strPrefabricated = dic("PREFABRICATED")
            strDryfloor = dic("DRYFLOOR")
            strInSitu = dic("INSITU")
            strPrefab = dic("PREFAB")

            'plancher structure beton
            etq_FloorConcreteType.Text = dic("CONCRETETYPE")
            etq_FloorConcreteGrade.Text = dic("CONCRETEGRADE")
            etq_FloorDepth.Text = dic("FLOORDEPTH")
            etq_FloorTotalConcretePoids.Text = dic("FLOORTCONW")
            etq_FloorArmatures.Text = dic("FLOORREINF")
            etq_FloorTotalMass.Text = dic("FLOORTMASS")


            '++++++++++++++++++++++++++++++++++++++++++++
            'Structure Batiment PANEL
            '++++++++++++++++++++++++++++++++++++++++++++
            'Structure Pont
            etq_StructureBridgeConcrete.Text = dic("STRUCTCONCRETE")       'Concrete
            ' The bridge panel reuses the STRUCTCONCRETE and STRUCTURESTEEL keys that the building
            ' panel uses further down. Changing either entry changes both panels.
            etq_StructureBridgeSteel.Text = dic("STRUCTURESTEEL")      '"Structure Acier"

            'solution A et B
            etq_StructureBridgeSolutionA.Text = dic("SOLUTION") & " A"
            etq_StructureBridgeSolutionB.Text = dic("SOLUTION") & " B"

            'Contenu
            etq_StructureBridgeSteelProfile.Text = dic("STRBRIDGEPROF")            '"Profile"
            etq_StructureBridgeSteelStuds.Text = dic("STRBRIDGESTUD")            '"Tiges d'ancrage"
            etq_StructureBridgeSteelEndPlates.Text = dic("STRBRIDGEENDP")          '"Platine d'about"
            etq_StructureBridgeSteelOSections.Text = dic("STRBRIDGEOPRO")
            etq_StructureBridgeSteelORebar.Text = dic("STRBRIDGEOREB")           '"Barre d'armature"
            etq_StructureBridgeConcType.Text = dic("STRBRIDGECCIM")
            etq_StructureBridgeConcGrade.Text = dic("STRBRIDGECMVO")
            etq_StructureBridgeConcArmatures.Text = dic("STRBRIDGECARM")       '"Armatures"

            'Legende
            etq_StructureBridgeConcMass.Text = dic("CONCRETEMASS")        '"Masse Béton"
            etq_StructureBridgeTotal.Text = dic("TSTRUCTURE")          '"Masse Total Structure"

            etq_StructureConcrete.Text = dic("STRUCTCONCRETE")       'Concrete
            etq_StructureSteel.Text = dic("STRUCTURESTEEL")      '"Structure Acier"
            etq_StructureWood.Text = dic("STRUCTUREWOOD")      '"Structure Bois"

            etq_StructureSolutionA.Text = dic("SOLUTION") & " A"
            etq_StructureSolutionB.Text = dic("SOLUTION") & " B"

            'Acier
            etq_StructureSteelBeams.Text = dic("BEAMS")            '"Poutres"
            etq_StructureSteelColumns.Text = dic("COLUMNS")            '"Colonnes"
            etq_StructureSteelStuds.Text = dic("STUDS")            '"Tiges d'ancrage"
            etq_StructureSteelParts.Text = dic("PLATE")            '"Plaques"
            etq_StructureSteelBolts.Text = dic("BOLTS")            '"Boulons"


            etq_StructureConcreteType.Text = dic("CONCRETETYPE")
            etq_StructureConcreteGrade.Text = dic("CONCRETEGRADE")

            'Béton
            etq_StructureConcreteBeams.Text = dic("CBEAMS")          '"Poutres"
            etq_StructureConcreteColumns.Text = dic("CCOLUMNS")         '"Colonnes"
            etq_StructureConcreteArmatures.Text = dic("CREINFORCEMENT")      '"Armatures"

            'Bois
            etq_StructureWoodBeams.Text = dic("WOODBEAMS")            '"Poutres"
            etq_StructureWoodColumns.Text = dic("WOODCOLUMNS")            '"Colonnes"

            'Total
            etq_StructureTotal.Text = dic("TSTRUCTURE")
            '----------------------------------------------------------------------

            '++++++++++++++++++++++++++++++++++++++++++++
            'Panel Transports
            '++++++++++++++++++++++++++++++++++++++++++++
            'Solutions A et B
            etq_TransportSolutionA.Text = dic("SOLUTION") & " A"
            etq_TransportSolutionB.Text = dic("SOLUTION") & " B"

            'Total Transport
            etq_TransportConcrete.Text = dic("TRANSCONCRETE")
            etq_TransportSteel.Text = dic("TRANSSTEEL")
            etq_TransportWood.Text = dic("TRANSWOOD")

            'Transport Structure Acier
            etq_TransportTotalSteel.Text = dic("TRANSTOTALSTEEL")
            etq_TransportSteelMethod.Text = dic("TRANSSTEELMETH")          '"Méthode"
            etq_TransportSteelElectricTrain.Text = dic("TRANSSTTRAIN")           '"Train électrique"
            etq_TransportSteelDistanceTrain.Text = dic("TRANSSTDTRAIN")           '"Distance parcourus"
            etq_TransportSteelTruck.Text = dic("TRANSSTTRUCK")           '"Camion"
            etq_TransportSteelDistanceTruck.Text = dic("TRANSSTDTRUCK")           '"Distance parcourus"
            etq_TransportSteelAverageDistance.Text = dic("TRANSSTAVARAGED")

            'valeur moyennes / Utilisateur
            strAverageV = dic("AVERAGEVALUES")
            ' Overwrites the CUSTOM text set earlier. After this method, strCustom holds the
            ' USERVALUES wording, while the floor-surface combos still show CUSTOM.
            strCustom = dic("USERVALUES")

            'Methodes de transport des Structures acier 
            RemplirComboTransportSteelMethod(cmb_TransportSteelMethodA)
            ' Called only after strAverageV and the second strCustom value are assigned. Anything
            ' these calls read from those fields therefore sees this language's texts.
            RemplirComboTransportSteelMethod(cmb_TransportSteelMethodB)

            'Structure Transport Concrete
            etq_TransportTotalConcrete.Text = dic("TRANSTOTALCONC")
            etq_TransportConcreteMMixer.Text = dic("TRANSCONMMIXER")          '"Masse"
            etq_TransportConcreteDMixer.Text = dic("TRANSCONDMIXER")          '"Distance parcourus"
            etq_TransportConcreteMRegular.Text = dic("TRANSCONMREG")          '"Masse"
            etq_TransportConcreteDRegular.Text = dic("TRANSCONDREG")          '"Distance parcourus"

            'Structure Transport Bois
            etq_TransportTotalWood.Text = dic("TRANSTOTALWOOD")
            etq_TransportWoodTrain.Text = dic("TRANSWOODTRAIN")
            etq_TransportWoodDistanceTrain.Text = dic("TRANSWOODDTRAIN")
            etq_TransportWoodTruck.Text = dic("TRANSWOODTRUCK")
            etq_TransportWoodDistanceTruck.Text = dic("TRANSWOODDTRUCK")
            '-------------------------------------------------------
            '-------------------------------------------------------


            '++++++++++++++++++++++++++++++++++++++++++++
            'Le Tooltip du layout pour le projet
            '++++++++++++++++++++++++++++++++++++++++++++
            AddInfoInBloc(txt_ProjetProjetA.Name, dic("DEMPROJECT"), dic("DEFPROJECT") & "|" & dic("DEFOPTIONAL") & "|" & dic("DEFCSHEADER"))
            ' Tooltip data is registered by control name. Several detail texts for one control are
            ' joined with "|" into a single string, so a "|" inside a language entry would look
            ' like an extra separator.
            AddInfoInBloc(txt_ProjetUserA.Name, dic("DEMUSER"), dic("DEFUSER") & "|" & dic("DEFOPTIONAL") & "|" & dic("DEFCSHEADER"))
            AddInfoInBloc(txt_ProjetSocieteA.Name, dic("DEMCOMPANY"), dic("DEFCOMPANY") & "|" & dic("DEFOPTIONAL") & "|" & dic("DEFCSHEADER"))
            AddInfoInBloc(txt_ProjetLabelA.Name, dic("DEMLABELB"), dic("DEFLABELB") & "|" & dic("DEFOPTIONAL") & "|" & dic("DEFCSHEADER"))
            AddInfoInBloc(txt_ProjetCommentaireA.Name, dic("DEMCOMMENT"), dic("DEFCOMMENT") & "|" & dic("DEFOPTIONAL") & "|" & dic("DEFCSHEADER"))

            ' Only the A controls are registered. AddInfoInBloc drops the last character of the
            ' name, so one entry covers every lettered copy of the same field.
            AddInfoInBloc(txt_BuildingLongueurA.Name, dic("DEMLENGTH"), dic("DEFLENGTH") & "|" & dic("DEFUSENOAREA"))
            AddInfoInBloc(txt_lb0A.Name, dic("DEMLB0"), dic("DEFLB0") & "|" & dic("DEFUSENOAREA"))
            AddInfoInBloc(txt_BuildingWidthA.Name, dic("DEMWIDTH"), dic("DEFWIDTH") & "|" & dic("DEFUSENOAREA"))
            AddInfoInBloc(txt_wb0A.Name, dic("DEMWB0"), dic("DEFWB0") & "|" & dic("DEFUSENOAREA"))
            AddInfoInBloc(txt_BuildingNbFloorA.Name, dic("DEMFLOORNB"), dic("DEFFLOORNB"))
            ' This name has no letter suffix. Dropping its last character gives the key
            ' "cmb_UsePhaseO", and a lookup for this combo has to use that trimmed form.
            AddInfoInBloc(cmb_UsePhaseOn.Name, dic("DEMUSEPHASEON"), dic("DEFUSEPHASEON"))
            AddInfoInBloc(txt_BuildingAreaDefA.Name, dic("DEMAREADEF"), dic("DEFAREADEF"))
            ' Shares the DEFAREADEF detail text with the default-area field above. Only the short
            ' MainInfo text differs.
            AddInfoInBloc(txt_BuildingFloorSurfaceA.Name, dic("DEMAREA"), dic("DEFAREADEF"))

            ' Panel plancher 
            AddInfoInBloc(txt_FloorDepthA.Name, dic("DEMFLOORDEPTH"), dic("DEFFLOORDEPTH1"))
            AddInfoInBloc(txt_FloorTotalConcretePoidsA.Name, dic("DEMFLOORTCONW"), dic("DEFFLOORTCONW1"))
            AddInfoInBloc(txt_FloorArmaturesA.Name, dic("DEMFLOORREINF"), dic("DEFFLOORREINF1"))
            AddInfoInBloc(txt_FloorTotalMassA.Name, dic("DEMFLOORTMASS"), dic("DEFFLOORTMASS1"))

            'Panel Structure Acier du bâtiment
            AddInfoInBloc(txt_StructureSteelBeamsA.Name, dic("DEMSTEELBEAM"), dic("DEFSTEELBEAM1"))
            AddInfoInBloc(txt_StructureSteelColumnsA.Name, dic("DEMSTEELCOLUMN"), dic("DEFSTEELCOLUMN1"))
            AddInfoInBloc(txt_StructureSteelStudsA.Name, dic("DEMSTEELSTUDS"), dic("DEFSTEELSTUDS1"))
            AddInfoInBloc(txt_StructureSteelPartsA.Name, dic("DEMSTEELPARTS"), dic("DEFSTEELPARTS1"))
            AddInfoInBloc(txt_StructureSteelBoltsA.Name, dic("DEMSTEELBOLTS"), dic("DEFSTEELBOLTS1"))

            'Panel Structure Béton du bâtiment
            AddInfoInBloc(txt_StructureConcreteBeamsA.Name, dic("DEMCBEAMS"), dic("DEFCBEAMS1"))
            AddInfoInBloc(txt_StructureConcreteColumnsA.Name, dic("DEMCCOLUMNS"), dic("DEFCCOLUMNS1"))
            AddInfoInBloc(txt_StructureConcreteArmaturesA.Name, dic("DEMCREINF"), dic("DEFCREINF1"))

            'Panel Structure Bois du bâtiment
            AddInfoInBloc(txt_StructureWoodBeamsA.Name, dic("DEMWOODBEAMS"), dic("DEFWOODBEAMS"))
            AddInfoInBloc(txt_StructureWoodColumnsA.Name, dic("DEMWOODCOLUMNS"), dic("DEFWOODCOLUMNS"))


            'Panel Transport du bâtiment
            AddInfoInBloc(txt_TransportTotalSteelA.Name, dic("DEMTRANSSTTOT"), dic("DEFTRANSSTTOT1") & "|" & dic("DEFTRANSSTTOT2"))
            ' Steel and wood transport totals get two detail texts joined by "|". Most other
            ' transport fields get a single one.
            AddInfoInBloc(txt_TransportSteelElectricTrainA.Name, dic("DEMTRSTTRAIN"), dic("DEFTRSTTRAIN1") & "|" & dic("DEFTRSTTRAIN2"))
            AddInfoInBloc(txt_TransportSteelDistanceTrainA.Name, dic("DEMTRSTDTRAIN"), dic("DEFTRSTDTRAIN1"))
            AddInfoInBloc(txt_TransportSteelTruckA.Name, dic("DEMTRSTTRUCK"), dic("DEFTRSTTRUCK1") & "|" & dic("DEFTRSTTRUCK2"))
            AddInfoInBloc(txt_TransportSteelDistanceTruckA.Name, dic("DEMTRSTDTRUCK"), dic("DEFTRSTDTRUCK1"))

            AddInfoInBloc(txt_TransportConcreteTotalA.Name, dic("DEMTRSTOTCONC"), dic("DEFTRSTOTCONC1"))
            AddInfoInBloc(txt_TransportConcreteMMixerA.Name, dic("DEMTRSCMMIXER"), dic("DEFTRSCMMIXER1"))
            AddInfoInBloc(txt_TransportConcreteDMixerA.Name, dic("DEMTRSCDMIXER"), dic("DEFTRSCDMIXER1"))
            AddInfoInBloc(txt_TransportConcreteMRegularA.Name, dic("DEMTRSCMREG"), dic("DEFTRSCMREG1"))
            AddInfoInBloc(txt_TransportConcreteDRegularA.Name, dic("DEMTRSCDREG"), dic("DEFTRSCDREG1"))


            AddInfoInBloc(txt_TransportTotalWoodA.Name, dic("DEMTRANSWOTOT"), dic("DEFTRANSWOTOT1") & "|" & dic("DEFTRANSWOTOT2"))
            AddInfoInBloc(txt_TransportWoodTrainA.Name, dic("DEMTRWOTRAIN"), dic("DEFTRWOTRAIN1"))
            AddInfoInBloc(txt_TransportWoodDistanceTrainA.Name, dic("DEMTRWODTRAIN"), dic("DEFTRWODTRAIN1"))
            AddInfoInBloc(txt_TransportWoodTruckA.Name, dic("DEMTRWOTRUCK"), dic("DEFTRWOTRUCK1"))
            AddInfoInBloc(txt_TransportWoodDistanceTruckA.Name, dic("DEMTRWODTRUCK"), dic("DEFTRWODTRUCK1"))

            '++++++++++++++++++++++++++++++++++++++++++++
            'Message d'erreur des limites des valeurs
            '++++++++++++++++++++++++++++++++++++++++++++
            strSaisirNum = dic("ENTERNUM")
            ' These messages are kept in fields for the value-limit checks, so they change with
            ' the language file like the labels.
            strSaisirVal = dic("ENTERVAL")
            strSaisirInt = dic("ENTERINT")
            strValSup = dic("ENTERSUP")
            strValInf = dic("ENTERINF")
            strValEntre = dic("ENTERBETWEEN")

            '++++++++++++++++++++++++++++++++++++++++++++
            'Combo type d'impact
            '++++++++++++++++++++++++++++++++++++++++++++
            Dim TypeEtape As Enu_TypeImpact

            ' Cleared first so a second call does not append a second copy of every impact label.
            lst_type_ComboBox.Items.Clear() 'clear all the items

            ' [Enum].GetValues returns the members in ascending order of their values, so the list
            ' order follows the enum, not the language file.
            For Each TypeEtape In [Enum].GetValues(GetType(Enu_TypeImpact))
                ' GWP and PEC are left out of this list. The list index therefore does not equal
                ' the enum value: the first listed item is whichever member comes first after
                ' skipping those two.
                If TypeEtape <> Enu_TypeImpact.GWP And TypeEtape <> Enu_TypeImpact.PEC Then
                    ' Labels come from the first structure's impact list, not from dic.
                    ' tabStructures must hold at least one entry, and ListImpact must accept every
                    ' listed enum value as a key.
                    lst_type_ComboBox.Items.Add(tabStructures.Item(0).ListImpact.Item(TypeEtape).parametre.LabelAbbreviation)
                End If
            Next
            ' Needs at least one item to remain after the filter. Setting SelectedIndex on an
            ' empty list throws, and the Catch then skips every assignment below.
            lst_type_ComboBox.SelectedIndex = 0

            ' Replaces four existing entries in place, so lst_Phase must already hold at least
            ' four items.
            lst_Phase.Items(0) = dic("RESPRODUCTION")
            lst_Phase.Items(1) = dic("RESTRANSPORT")
            lst_Phase.Items(2) = dic("RESENDOFLIFE")
            lst_Phase.Items(3) = dic("RESGLOBAL")


            '++++++++++++++++++++++++++++++++++++++++++++
            'Panel Résultat
            '++++++++++++++++++++++++++++++++++++++++++++

            'Titre des Frames
            etq_Options.Text = dic("RESOPTIONS")
            etq_OptionsT.Text = dic("RESOPTIONS")
            etq_OptionsGraphRadial.Text = dic("RESOPTIONS")
            etq_ClipBoard.Text = dic("RESCLIPBOARD")
            etq_Affichage.Text = dic("RESDISPLAY")
            etq_NDC.Text = dic("RESCALSHEET")
            etq_GraphRadial.Text = dic("RESDISPLAY")
            'Check & Option button
            chk_TotalAtoC.Text = dic("DISPTOTALATOC")
            chk_TotalAtoD.Text = dic("DISPTOTALATOD")
            chk_DispTransport.Text = dic("DISTRANSPORT")
            chk_DispEOL.Text = dic("DISEOL")
            chk_DispGlobal.Text = dic("DISGLOBAL")
            ' These three boxes get captions but are hidden again on every call, whatever their
            ' earlier state.
            chk_DispTransport.Visible = False
            chk_DispEOL.Visible = False
            chk_DispGlobal.Visible = False
            chk_DispModuleA.Text = dic("DISPMODULEA")
            chk_DispModuleB.Text = dic("DISPMODULEB")
            chk_DispModuleC.Text = dic("DISPMODULEC")
            chk_DispModuleD.Text = dic("DISPMODULED")
            chk_DispTotalAtoC.Text = dic("DISPTOTALATOC")
            chk_DispTotalAtoD.Text = dic("DISPTOTALATOD")
            Chk_Legend.Text = dic("DISLEGEND")
            chk_Axe.Text = dic("DISAXE")
            chk_Cadre.Text = dic("DISFRAME")
            chk_Legende.Text = dic("DISLEGEND")
            chk_Quadrillage.Text = dic("DISGRID")
            chk_Etiquette.Text = dic("DISETIQ")
            chk_Exterieur.Text = dic("DISEXTERNE")
            chk_InfoBulle.Text = dic("DISINFOB")
            chk_FondColor.Text = dic("DISBACKG")
            ' The two display options are shown without captions, whatever the language.
            opt_Graphe.Text = ""
            opt_Tableau.Text = ""
            'Lien
            lnk_CopierImage.Text = dic("RESCOPY")
            lnk_Imprimer.Text = dic("RESPRINT")
            lnk_Export.Text = dic("RESEXPORT")

            'Récupère les strings dans le fichier langage pour les graphiques
            '=================================================================
            strResProd = dic("RESPRODUCTION")
            ' The strRes* fields are read by the chart and table code for legends and tooltips.
            ' They change only when this method runs again.
            strResTransport = dic("RESTRANSPORT")
            strResEOL = dic("RESENDOFLIFE")
            strResTTProd = dic("RESTTPRODUCTION")
            strResTTTransport = dic("RESTTTRANSPORT")
            strResTTEOL = dic("RESTTEOL")
            strResTTBilan = dic("RESTTBILAN")
            strResModA = dic("RESMODA")
            strResModB = dic("RESMODB")
            strResModC = dic("RESMODC")
            strResModD = dic("RESMODD")
            strResTotalAtoC = dic("RESTOTATOC")
            strResTotalAtoD = dic("RESTOTATOD")
            strResSolution = dic("RESSOLUTION")
            strResPhaseProd = dic("RESPPRODUCTION")
            strResPhaseTransport = dic("RESPTRANSPORT")
            strResPhaseEOL = dic("RESPEOL")

            ' A new dictionary replaces the previous one on each call, so stale texts from an
            ' earlier language cannot remain. Each enum key is added once, since Add would throw
            ' on a repeated key.
            strCategorieAff = New Dictionary(Of Enu_CategorieAffichage, String)
            strCategorieAff.Add(Enu_CategorieAffichage.AcierBeams, dic("RESSTEELBEAMS"))
            strCategorieAff.Add(Enu_CategorieAffichage.AcierColumns, dic("RESSTEELCOLUMNS"))
            ' AcierReinforcement and BridgeAcierReinforcement both take the RESSREINFORC text, so
            ' the two categories show the same caption.
            strCategorieAff.Add(Enu_CategorieAffichage.AcierReinforcement, dic("RESSREINFORC"))
            strCategorieAff.Add(Enu_CategorieAffichage.AcierSheets, dic("RESSTEELSHEET"))
            strCategorieAff.Add(Enu_CategorieAffichage.AcierStudsAndBolts, dic("RESSSTUDSANDB"))
            strCategorieAff.Add(Enu_CategorieAffichage.BetonFloors, dic("RESCONCRETEFL"))
            strCategorieAff.Add(Enu_CategorieAffichage.BetonStructure, dic("RESCONCRETEST"))
            strCategorieAff.Add(Enu_CategorieAffichage.AcierOthers, dic("RESPLATES"))
            strCategorieAff.Add(Enu_CategorieAffichage.BridgeAcierORebar, dic("RESBROREINF"))
            strCategorieAff.Add(Enu_CategorieAffichage.BridgeAcierOSections, dic("RESBROSECTIONS"))
            strCategorieAff.Add(Enu_CategorieAffichage.BridgeAcierPlates, dic("RESBRPLATES"))
            strCategorieAff.Add(Enu_CategorieAffichage.BridgeAcierProfiles, dic("RESBRPROFILES"))
            strCategorieAff.Add(Enu_CategorieAffichage.BridgeAcierReinforcement, dic("RESSREINFORC"))
            strCategorieAff.Add(Enu_CategorieAffichage.BridgeAcierStuds, dic("RESBRSTUDS"))
            strCategorieAff.Add(Enu_CategorieAffichage.BridgeBetonStructure, dic("RESBRCONCRETE"))
            strCategorieAff.Add(Enu_CategorieAffichage.WoodBeams, dic("RESWOODBEAMS"))
            strCategorieAff.Add(Enu_CategorieAffichage.WoodColumns, dic("RESWOODCOLUMNS"))
            strCategorieAff.Add(Enu_CategorieAffichage.Transport, dic("TRANSPORT"))
            strCategorieAff.Add(Enu_CategorieAffichage.Macrocomponent, dic("RESMACROCOMPONENT"))
            strCategorieAff.Add(Enu_CategorieAffichage.UsePhaseHeating, dic("RESUSEPHASEHEATING"))
            strCategorieAff.Add(Enu_CategorieAffichage.UsePhaseCooling, dic("RESUSEPHASECOOLING"))
            strCategorieAff.Add(Enu_CategorieAffichage.UsePhaseDHW, dic("RESUSEPHASEDHW"))
            ' The message box title comes from the program information, not from the language
            ' file, so it stays the same in every language.
            strMsgBoxTitle = InfoLogiciel.Titre

            strPictureToClipboard = dic("IMGTOCB")
            strDataToClipboard = dic("DATATOCB")

            strChangeLanguage = dic("CHANGELANG")

        Catch ex As Exception
            ' Reported in fixed English because the language texts themselves may be what failed
            ' to load.
            GestionErreursDRATATIA("Software malfunction", Me.Name & " - GestionLangue", "Failure in the reading of langage files")
        End Try

        ' These run outside the Try, so they run even after a failed lookup above. An exception
        ' thrown inside them is not caught here.
        Call InitComboList(dic)
        Call InitPanelBuildingLocation(dic)
        Call InitPanelEnveloppe(dic)
        Call InitPanelRoof(dic)
        Call InitPanelFloor(dic)
        Call InitPanelOccupancy(dic)
        Call InitPanelSystem(dic)

        ' Runs last so it follows every caption change, including those made by the panel
        ' initialisers.
        GestionSizeButtons()

    End Sub

    ''' <summary>
    ''' Stores the short and detailed help texts for one control under a shared key. For example,
    ''' "txt_BuildingWidthA" becomes "txt_BuildingWidth". An empty name makes Substring(0, -1)
    ''' throw, and a repeated trimmed name is added to both collections again.
    ''' </summary>
    Private Sub AddInfoInBloc(ObjectName As String, MainInfo As String, DetailInfo As String)
        'Enleve le A,B,C ou D à la fin du NomObjet 
        'pour ne garder que les noms dans la table normalisé
        Dim NomObjet As String = ObjectName.Substring(0, ObjectName.Length - 1)

        ' Both collections get the same trimmed key, so a lookup by control name finds the short
        ' text and the detail text together.
        BlocMainInfo.Add(NomObjet, MainInfo)
        BlocInfo.Add(NomObjet, DetailInfo)
    End Sub

    ''' <summary>
    ''' Prepares the main window for first display. The order matters: lBuild is set first and
    ''' cleared last, and the recent-files menu array is filled before it is used or wired.
    ''' </summary>
    Private Sub InitialiseFenetre()

        ' The splash window is closed and disposed once the main window starts its setup.
        My.Forms.Frm_SplashScreen.Close() : My.Forms.Frm_SplashScreen.Dispose()

        ' Copies the expert flag once here. InitialiseModeExpert further down runs after this
        ' copy.
        lVis = InfoLogiciel.lExpert

        ' lBuild stays True through every call below until the last line. If any initialiser
        ' throws, it stays True.
        lBuild = True   'Empeche l'execution des routines qui sont appellés en cascades

        ' Default view: the GWP impact for the production phase, shown as a graph. GWP is not
        ' offered in lst_type_ComboBox, so this default is set only here.
        AffType = Enu_TypeImpact.GWP
        AffPhase = Enu_Phase.Production

        AffShow = Enu_ShowResult.Graphique

        ' Starts with an empty list of comment rectangles, and the comment images and lComment
        ' flag start hidden and off.
        ComRect = New List(Of Cls_ComRectangle)

        img_Comment.Visible = False
        img_Shadow.Visible = False
        lComment = False

        'Dossier de l'aide
        HelpProvider.HelpNamespace = FileLogiciel.Help

        'Police de caractere par defaut 
        FontName = MnuAffichage.Font.Name

        ' The table's vertical start is reset to zero before any drawing.
        yTopTable = 0.0F

        InitialiseExpand()

        InitialiseDivers()
        InitialiseAffichage()

        'initialisation des options de dessin des bar charts 
        'et du menu d'option
        Mod_Dessins.InitialiseOptionsDessins(OptionsBarChart)

        ' Fits the window to the first structure's type, so tabStructures must already hold an
        ' entry at this point.
        AdapteFenetreType(tabStructures(0).Type)

        'Affichage des fichiers ouverts
        MenuListeROF(0) = MnuMemoire01
        ' The ten recent-file menu items are put into the array before
        ' AffichageMenuFichiersOuverts and the handler loop below read it.
        MenuListeROF(1) = MnuMemoire02
        MenuListeROF(2) = MnuMemoire03
        MenuListeROF(3) = MnuMemoire04
        MenuListeROF(4) = MnuMemoire05
        MenuListeROF(5) = MnuMemoire06
        MenuListeROF(6) = MnuMemoire07
        MenuListeROF(7) = MnuMemoire08
        MenuListeROF(8) = MnuMemoire09
        MenuListeROF(9) = MnuMemoire10

        ' Loads the recent-files list from the file named by FileLogiciel.MemFile before the menu
        ' is displayed.
        ROFOpenFile.Initialise(FileLogiciel.MemFile)

        Call AffichageMenuFichiersOuverts()

        ' All ten items share one handler. Running this method a second time would attach it
        ' again, and one click would then open the file twice.
        For i As Integer = 0 To 9
            'Gestion Menu Liste des 10 derniers fichiers ouverts
            AddHandler MenuListeROF(i).Click, AddressOf OuvertureFichierMemorise
        Next

        InitialiseStyle()
        InitialiseUnites()


        InitialiseObjets()

        InitialiseObjetsUsePhase()

        ' Runs after lVis was set from InfoLogiciel.lExpert at the start of this method.
        InitialiseModeExpert()

        InitialiseTabStop()
        InitialisePanels()


        ' The current panel is set before AffichePanelEnCours, which shows the panel given by
        ' PanelEnCours. The project button is then marked as the selected one.
        PanelEnCours = Enu_Panel.Projet
        AffichePanelEnCours()

        GereSelectBouton(btn_Projet, True)

        'autorise les routines à fonctionner
        lBuild = False

    End Sub


#End Region
End Class
