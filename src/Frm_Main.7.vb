' Sizes and positions the main form's input controls and sets their initial state. Each section
' has a row of panels side by side: labels, solution A variables, solution B variables and units.
' Every column left is derived from the label column, and each section is stacked downward from
' TOPSOLUTION. InitialiseObjets fixes the geometry that PreparePanelProjet and PreparePanelFloor
' later read, such as etq_BuildingGeneral.Top and Pan_FloorConcreteLabels.Top, so it has to run
' before them. The Prepare routines treat only NbSolutions = 2 as two solutions: they show and
' colour the B column then, and otherwise use one neutral-coloured column. InitialiseModeExpert
' forces NbSolutions to 1 outside expert mode, then refreshes the project panel and the language.
Option Strict Off
Option Explicit On

Imports System.Math
Imports System.Data.OleDb
Imports VB = Microsoft.VisualBasic
Imports Microsoft
Imports System.Resources

Partial Public Class Frm_Main
    Inherits System.Windows.Forms.Form

#Region "Initialisation des objets graphiques"

    ''' <summary>
    ''' Initialisation des proprietes calculées 
    ''' </summary>
    ''' <remarks>Les autres proprietes des controles sont affectées par le designer</remarks>
    Private Sub InitialiseObjets()

        'Largeurs par défaut des zones de saisie
        txt_FloorSteelMassTB.Width = cmb_FloorTypeB.Width
        ' The floor-steel result boxes of column B take the width of the B floor-type combo, so
        ' that the column's boxes line up under it.
        txt_FloorSteelMassUB.Width = cmb_FloorTypeB.Width
        txt_FloorSteelMinDepthB.Width = cmb_FloorTypeB.Width


        'MAJ Hauteurs panneau d'etiquettes
        Pan_TransportSteelLabels.Height = 154
        ' The transport label panels get fixed heights. The variable and unit panels copy them, so
        ' each row of four panels ends at the same bottom edge.
        Pan_TransportSteelVariables1.Height = Pan_TransportSteelLabels.Height
        Pan_TransportSteelVariables2.Height = Pan_TransportSteelLabels.Height
        Pan_UnitsTransportSteel.Height = Pan_TransportSteelLabels.Height

        Pan_TransportConcreteLabels.Height = 123
        Pan_TransportConcreteVariables1.Height = Pan_TransportConcreteLabels.Height
        Pan_TransportConcreteVariables2.Height = Pan_TransportConcreteLabels.Height
        Pan_UnitsTransportConcrete.Height = Pan_TransportConcreteLabels.Height

        'Largeur panneau des labels
        Pan_ProjetLabels.Width = WPANLABEL
        Pan_BuildingLabels.Width = WPANLABEL
        Pan_FloorSteelLabels.Width = WPANLABEL
        Pan_FloorConcreteLabels.Width = WPANLABEL
        Pan_StructureBridgeSteelLabels.Width = WPANLABEL
        Pan_StructureBridgeConcreteLabels.Width = WPANLABEL
        Pan_StructureSteelLabels.Width = WPANLABEL
        Pan_StructureConcreteLabels.Width = WPANLABEL
        Pan_StructureWoodLabels.Width = WPANLABEL
        Pan_TransportSteelLabels.Width = WPANLABEL
        Pan_TransportConcreteLabels.Width = WPANLABEL
        Pan_TransportWoodLabels.Width = WPANLABEL

        ' The label width is kept in a local so that the data column offset below is computed from
        ' the same value that was just applied to every label panel.
        Dim WAllLabelsPan As Integer = WPANLABEL

        'Position horizontale panneau d'éttiquettes
        Dim MyLeft As Integer = 12
        ' The label column starts at x = 12. With WPANLABEL = 200, for instance, MyLeft becomes 12
        ' + 200 + 6 = 218 for the first variable column, leaving a 6 px gap.
        Pan_ProjetLabels.Left = MyLeft
        Pan_BuildingLabels.Left = MyLeft
        Pan_FloorSteelLabels.Left = MyLeft
        Pan_FloorConcreteLabels.Left = MyLeft
        Pan_StructureBridgeSteelLabels.Left = MyLeft
        Pan_StructureBridgeConcreteLabels.Left = MyLeft
        Pan_StructureSteelLabels.Left = MyLeft
        Pan_StructureConcreteLabels.Left = MyLeft
        Pan_StructureWoodLabels.Left = MyLeft
        Pan_TransportSteelLabels.Left = MyLeft
        Pan_TransportConcreteLabels.Left = MyLeft
        Pan_TransportWoodLabels.Left = MyLeft

        'Position horizontale début panneau saisie
        MyLeft = Pan_ProjetLabels.Left + WAllLabelsPan + 6

        'Largeur et position horizontale des panneaux des variables de saisie
        Pan_ProjetVariables1.Left = MyLeft
        ' Every solution A variable panel shares the same left edge, so any section's panel can
        ' serve as a horizontal reference for another.
        Pan_BuildingVariables1.Left = MyLeft
        Pan_FloorSteelVariables1.Left = MyLeft
        Pan_FloorConcreteVariables1.Left = MyLeft
        Pan_StructureConcreteVariables1.Left = MyLeft
        Pan_StructureSteelVariables1.Left = MyLeft
        Pan_StructureWoodVariables1.Left = MyLeft
        Pan_StructureBridgeSteelVariables1.Left = MyLeft
        Pan_StructureBridgeConcreteVariables1.Left = MyLeft
        Pan_TransportSteelVariables1.Left = MyLeft
        Pan_TransportConcreteVariables1.Left = MyLeft
        Pan_TransportWoodVariables1.Left = MyLeft

        ' The project panel uses its own width, WPANVARIDENT, while every other section uses
        ' WPANVARIABLES. That is why the project's B column gets its own left edge.
        Pan_ProjetVariables1.Width = WPANVARIDENT

        Pan_BuildingVariables1.Width = WPANVARIABLES
        Pan_FloorSteelVariables1.Width = WPANVARIABLES
        Pan_FloorConcreteVariables1.Width = WPANVARIABLES
        Pan_StructureConcreteVariables1.Width = WPANVARIABLES
        Pan_StructureSteelVariables1.Width = WPANVARIABLES
        Pan_StructureWoodVariables1.Width = WPANVARIABLES
        Pan_StructureBridgeSteelVariables1.Width = WPANVARIABLES
        Pan_StructureBridgeConcreteVariables1.Width = WPANVARIABLES
        Pan_TransportSteelVariables1.Width = WPANVARIABLES
        Pan_TransportConcreteVariables1.Width = WPANVARIABLES
        Pan_TransportWoodVariables1.Width = WPANVARIABLES

        'Position horizontale début panneau d'affichage
        Pan_ProjetVariables2.Left = MyLeft + WPANVARIDENT + 6 '6 pour la largeur de 2 panneaux

        ''Largeur et position horizontale des panneaux d'affichage
        MyLeft += 146
        ' The B column of every section except the project sits a fixed 146 px right of the A
        ' column, not WPANVARIABLES plus a gap. Changing WPANVARIABLES therefore widens the panels
        ' without moving the B column.
        Pan_BuildingVariables2.Left = MyLeft
        Pan_FloorSteelVariables2.Left = MyLeft
        Pan_FloorConcreteVariables2.Left = MyLeft
        Pan_StructureConcreteVariables2.Left = MyLeft
        Pan_StructureSteelVariables2.Left = MyLeft
        Pan_StructureWoodVariables2.Left = MyLeft
        Pan_StructureBridgeSteelVariables2.Left = MyLeft
        Pan_StructureBridgeConcreteVariables2.Left = MyLeft
        Pan_TransportSteelVariables2.Left = MyLeft
        Pan_TransportConcreteVariables2.Left = MyLeft
        Pan_TransportWoodVariables2.Left = MyLeft


        ' The project B panel is as wide as its A panel, so the two identification columns are
        ' symmetrical.
        Pan_ProjetVariables2.Width = WPANVARIDENT

        Pan_BuildingVariables2.Width = WPANVARIABLES
        Pan_FloorSteelVariables2.Width = WPANVARIABLES
        Pan_FloorConcreteVariables2.Width = WPANVARIABLES
        Pan_StructureConcreteVariables2.Width = WPANVARIABLES
        Pan_StructureSteelVariables2.Width = WPANVARIABLES
        Pan_StructureWoodVariables2.Width = WPANVARIABLES
        Pan_StructureBridgeSteelVariables2.Width = WPANVARIABLES
        Pan_StructureBridgeConcreteVariables2.Width = WPANVARIABLES
        Pan_TransportSteelVariables2.Width = WPANVARIABLES
        Pan_TransportConcreteVariables2.Width = WPANVARIABLES
        Pan_TransportWoodVariables2.Width = WPANVARIABLES

        ' The editable combo area is the panel width minus twice the left margin of
        ' txt_BuildingAreaDefA, giving equal margins on both sides. With a 140 px panel and a 4 px
        ' margin this is 140 - 8 = 132.
        Dim WCmbModif As Single = WPANVARIABLES - 2 * txt_BuildingAreaDefA.Left

        ' Each surface combo is paired with its text box here, before
        ' PrepareComboPourSaiseValeurNew runs on the same combo, so that routine sees the final
        ' combo geometry.
        InitialiseComboModifiable(Cmb_BuildingFloorSurfaceA, txt_BuildingFloorSurfaceA, WCmbModif)
        InitialiseComboModifiable(Cmb_BuildingFloorSurfaceB, txt_BuildingFloorSurfaceB, WCmbModif)

        PrepareComboPourSaiseValeurNew(Cmb_BuildingFloorSurfaceA)
        PrepareComboPourSaiseValeurNew(Cmb_BuildingFloorSurfaceB)

        ' These three values are captured only after the A combo and text box have been resized
        ' above. Reading them earlier would record the designer positions instead.
        DropLeftClose = Cmb_BuildingFloorSurfaceA.Left
        DropLeftDeploy = txt_BuildingFloorSurfaceA.Left
        DropLWidthDeploy = txt_BuildingAreaDefA.Width

        'Mise en Reados Only des champs de saisie non modifiables

        PutReadOnly(txt_BuildingAreaDefA, True)
        ' Both the A and B copies of each non-editable field are locked, so the two solution
        ' columns accept input in the same places.
        PutReadOnly(txt_BuildingAreaDefB, True)

        PutReadOnly(txt_FloorSteelMassTA, True)
        PutReadOnly(txt_FloorSteelMassTB, True)

        PutReadOnly(txt_FloorSteelMassUA, True)
        PutReadOnly(txt_FloorSteelMassUB, True)

        PutReadOnly(txt_FloorSteelMinDepthA, True)
        PutReadOnly(txt_FloorSteelMinDepthB, True)

        PutReadOnly(txt_FloorTotalConcretePoidsA, True)
        PutReadOnly(txt_FloorTotalConcretePoidsB, True)
        PutReadOnly(txt_FloorTotalMassA, True)
        PutReadOnly(txt_FloorTotalMassB, True)

        PutReadOnly(txt_StructureTotalA, True)
        PutReadOnly(txt_StructureTotalB, True)

        PutReadOnly(txt_StructureBridgeTotalA, True)
        PutReadOnly(txt_StructureBridgeTotalB, True)

        PutReadOnly(txt_TransportTotalSteelA, True)
        PutReadOnly(txt_TransportTotalSteelB, True)
        PutReadOnly(txt_TransportSteelAverageDistA, True)
        PutReadOnly(txt_TransportSteelAverageDistB, True)

        PutReadOnly(txt_TransportConcreteTotalA, True)
        PutReadOnly(txt_TransportConcreteTotalB, True)

        PutReadOnly(txt_TransportTotalWoodA, True)
        PutReadOnly(txt_TransportTotalWoodB, True)

        PutReadOnly(txt_TransportConcreteMMixerA, True)
        PutReadOnly(txt_TransportConcreteMMixerB, True)
        PutReadOnly(txt_TransportConcreteMRegularA, True)
        PutReadOnly(txt_TransportConcreteMRegularB, True)

        ' Each solution heading takes the left and width of its variable column, so the heading
        ' sits exactly over the values it names.
        etq_ProjetSolutionA.Left = Pan_ProjetVariables1.Left
        etq_ProjetSolutionA.Width = Pan_ProjetVariables1.Width

        etq_ProjetSolutionB.Left = Pan_ProjetVariables2.Left
        etq_ProjetSolutionB.Width = Pan_ProjetVariables2.Width

        etq_BuildingSolutionA.Left = Pan_BuildingVariables1.Left
        etq_BuildingSolutionA.Width = Pan_BuildingVariables1.Width
        etq_BuildingSolutionB.Left = Pan_BuildingVariables2.Left
        etq_BuildingSolutionB.Width = Pan_BuildingVariables2.Width

        etq_PlanchersSolutionA.Left = Pan_FloorSteelVariables1.Left
        etq_PlanchersSolutionA.Width = Pan_FloorSteelVariables1.Width
        etq_PlanchersSolutionB.Left = Pan_FloorSteelVariables2.Left
        etq_PlanchersSolutionB.Width = Pan_FloorSteelVariables2.Width

        etq_StructureSolutionA.Left = Pan_StructureSteelVariables1.Left
        etq_StructureSolutionA.Width = Pan_StructureSteelVariables1.Width
        etq_StructureSolutionB.Left = Pan_StructureSteelVariables2.Left
        etq_StructureSolutionB.Width = Pan_StructureSteelVariables2.Width

        etq_StructureBridgeSolutionA.Left = Pan_StructureBridgeSteelVariables1.Left
        etq_StructureBridgeSolutionA.Width = Pan_StructureBridgeSteelVariables1.Width
        etq_StructureBridgeSolutionB.Left = Pan_StructureBridgeSteelVariables2.Left
        etq_StructureBridgeSolutionB.Width = Pan_StructureBridgeSteelVariables2.Width


        ' The transport headings borrow the structure steel panels' geometry. This gives the same
        ' result as the transport panels, because all A panels share one left and width, as do all
        ' B panels.
        etq_TransportSolutionA.Left = Pan_StructureSteelVariables1.Left
        etq_TransportSolutionA.Width = Pan_StructureSteelVariables1.Width
        etq_TransportSolutionB.Left = Pan_StructureSteelVariables2.Left
        etq_TransportSolutionB.Width = Pan_StructureSteelVariables2.Width

        ' Every section's A/B headings sit at the same height, TOPSOLUTION, so switching between
        ' menus keeps them in place.
        etq_BuildingSolutionA.Top = TOPSOLUTION
        etq_BuildingSolutionB.Top = TOPSOLUTION

        etq_PlanchersSolutionA.Top = TOPSOLUTION
        etq_PlanchersSolutionB.Top = TOPSOLUTION

        etq_StructureSolutionA.Top = TOPSOLUTION
        etq_StructureSolutionB.Top = TOPSOLUTION

        etq_StructureBridgeSolutionA.Top = TOPSOLUTION
        etq_StructureBridgeSolutionB.Top = TOPSOLUTION

        etq_TransportSolutionA.Top = TOPSOLUTION
        etq_TransportSolutionB.Top = TOPSOLUTION

        ' MyTop is a Double, but every term added to it is an integer. Under Option Strict Off
        ' each Top assignment converts it back without a fractional part.
        Dim MyTop As Double

        ' The section titles go 2 px below the solution headings. The transport heading's height
        ' stands in for all headings, so the headings are expected to share one height.
        MyTop = TOPSOLUTION + etq_TransportSolutionA.Height + 2
        etq_BuildingGeneral.Top = MyTop
        etq_FloorSteel.Top = MyTop
        etq_StructureSteel.Top = MyTop
        etq_StructureBridgeSteel.Top = MyTop
        etq_TransportSteel.Top = MyTop
        MyTop += etq_TransportSteel.Height + 2

        ' In each section the labels, A, B and units panels share one top, so their rows line up
        ' horizontally.
        Pan_BuildingLabels.Top = MyTop
        Pan_BuildingVariables1.Top = MyTop
        Pan_BuildingVariables2.Top = MyTop
        Pan_UnitsBuilding.Top = MyTop

        Pan_FloorSteelLabels.Top = MyTop
        Pan_FloorSteelVariables1.Top = MyTop
        Pan_FloorSteelVariables2.Top = MyTop
        Pan_UnitsFloorSteel.Top = MyTop

        Pan_StructureSteelLabels.Top = MyTop
        Pan_StructureSteelVariables1.Top = MyTop
        Pan_StructureSteelVariables2.Top = MyTop
        Pan_UnitsStructureSteel.Top = MyTop

        Pan_StructureBridgeSteelLabels.Top = MyTop
        Pan_StructureBridgeSteelVariables1.Top = MyTop
        Pan_StructureBridgeSteelVariables2.Top = MyTop
        Pan_UnitsStructureBridgeSteel.Top = MyTop

        Pan_TransportSteelLabels.Top = MyTop
        Pan_TransportSteelVariables1.Top = MyTop
        Pan_TransportSteelVariables2.Top = MyTop
        Pan_UnitsTransportSteel.Top = MyTop

        ' The concrete block is chained below the steel panel: its title goes at steel top + steel
        ' height + 2, and its panels go 2 px below that title. A change to the steel panel height
        ' therefore shifts everything under it.
        MyTop = Pan_StructureSteelLabels.Top + Pan_StructureSteelLabels.Height + 2
        etq_StructureConcrete.Top = MyTop
        MyTop += etq_StructureConcrete.Height + 2

        Pan_StructureConcreteLabels.Top = MyTop
        Pan_StructureConcreteVariables1.Top = MyTop
        Pan_StructureConcreteVariables2.Top = MyTop
        Pan_UnitsStructureConcrete.Top = MyTop

        ' Wood follows concrete with the same rule: a 2 px gap, the title, another 2 px gap, then
        ' the panel row.
        MyTop += Pan_StructureConcreteLabels.Height + 2
        etq_StructureWood.Top = MyTop
        MyTop += etq_StructureWood.Height + 2

        Pan_StructureWoodLabels.Top = MyTop
        Pan_StructureWoodVariables1.Top = MyTop
        Pan_StructureWoodVariables2.Top = MyTop
        Pan_UnitsStructureWood.Top = MyTop
        MyTop += Pan_StructureWoodLabels.Height + 2

        ' The structure total panel closes the structure menu directly under the wood row.
        Pan_StructureTotal.Top = MyTop


        ' The bridge menu has its own chain starting from the bridge steel panel, independent of
        ' the building structure chain above.
        MyTop = Pan_StructureBridgeSteelLabels.Top + Pan_StructureBridgeSteelLabels.Height + 2
        etq_StructureBridgeConcrete.Top = MyTop
        MyTop += etq_StructureBridgeConcrete.Height + 2

        Pan_StructureBridgeConcreteLabels.Top = MyTop
        Pan_StructureBridgeConcreteVariables1.Top = MyTop
        Pan_StructureBridgeConcreteVariables2.Top = MyTop
        Pan_UnitsStructureBridgeConcrete.Top = MyTop

        MyTop += Pan_StructureBridgeConcreteLabels.Height + 2
        Pan_StructureBridgeTotal.Top = MyTop

        ' The floor concrete block follows floor steel. The floor total-mass panel below it is
        ' placed later by PreparePanelFloor, which reads Pan_FloorConcreteLabels.Top as set here.
        MyTop = Pan_FloorSteelLabels.Top + Pan_FloorSteelLabels.Height + 2
        etq_FloorConcrete.Top = MyTop
        MyTop += etq_FloorConcrete.Height + 2

        Pan_FloorConcreteLabels.Top = MyTop
        Pan_FloorConcreteVariables1.Top = MyTop
        Pan_FloorConcreteVariables2.Top = MyTop
        Pan_UnitsFloorConcrete.Top = MyTop

        ' The four message icons lose their border and start hidden, together with the main info
        ' label and text.
        img_Info.BorderStyle = BorderStyle.None
        img_Erreur.BorderStyle = BorderStyle.None
        Img_Warning.BorderStyle = BorderStyle.None
        Img_Bug.BorderStyle = BorderStyle.None

        img_Info.Visible = False
        img_Erreur.Visible = False
        Img_Warning.Visible = False
        Img_Bug.Visible = False
        ' All icons share img_Info's top, so whichever one is shown appears in the same spot.
        img_Erreur.Top = img_Info.Top
        Img_Warning.Top = img_Info.Top
        Img_Bug.Top = img_Info.Top
        etq_MainInfo.Visible = False
        txt_Info.Visible = False

        ' lst_Phase is reset to exactly four empty items. Clearing first means a repeated call
        ' does not grow the list.
        lst_Phase.Items.Clear()
        lst_Phase.Items.Add("")
        lst_Phase.Items.Add("")
        lst_Phase.Items.Add("")
        lst_Phase.Items.Add("")

    End Sub

    ''' <summary>
    ''' Builds the two working structures the form edits, one per solution, from the current
    ''' tabStructures entries. It also records a reference position used for the transport steel
    ''' layout.
    ''' </summary>
    Private Sub InitialiseVariablesLocales()

        'Creation des objets structures locaux et copie à partir des structures en cours
        For i As Integer = 0 To 1
            ' The local objects are named "Local 0" and "Local 1", and each takes its data from
            ' the tabStructures entry with the same index.
            MyStructures(i) = New Cls_Structure("Local " & i)
            MyStructures(i).TransfertFrom(tabStructures(i))
            ' Both local structures take their use-phase data from tabStructures(0), so solution B
            ' starts with solution A's use-phase values, not its own.
            MyStructures(i).UsePhase.Data = tabStructures(0).UsePhase.Data
        Next


        ' The current Top of the average steel distance box is stored in SteelAverageRefTop before
        ' any later layout code moves that box.
        SteelAverageRefTop = txt_TransportSteelAverageDistA.Top

    End Sub

    ''' <summary>
    ''' Switches the form between expert and standard mode, then re-lays out the project panel and
    ''' reapplies the language. Call it after any change to InfoLogiciel.lExpert.
    ''' </summary>
    Public Sub InitialiseModeExpert()

        img_Expert.Visible = InfoLogiciel.lExpert
        tlb_NbSolutions.Visible = InfoLogiciel.lExpert
        ' lVis follows the expert flag exactly: it is True only in expert mode.
        lVis = InfoLogiciel.lExpert  'Affichage issues alternatives... provisoire?

        If InfoLogiciel.lExpert Then
            'Correction des valeurs initiales mais on laisse les boutons actifs
            'Et on met à jour le nombre de solutions
            MAJ_BouttonsSolutions()
        Else
            'On sort d'expert
            'Pas de correction de valeurs déjà saisies
            'Et on force le mode mono-solutions
            NbSolutions = 1
        End If

        'MAJ des objets sensibles à l'affichage
        '--------------------------------------
        PreparePanelProjet()
        ' PreparePanelProjet runs after NbSolutions may have been forced to 1, so the B column is
        ' hidden when leaving expert mode. GestionLangue follows so texts are set on the final
        ' layout.
        GestionLangue()
    End Sub

    ''' <summary>
    ''' Gives each top-level menu panel the same 3D border and ClrBackPanel background, then
    ''' prepares the info panel last.
    ''' </summary>
    Private Sub InitialisePanels()

        Pan_Projet.BorderStyle = BorderStyle.Fixed3D
        Pan_Projet.BackColor = ClrBackPanel

        Pan_Building.BorderStyle = BorderStyle.Fixed3D
        Pan_Building.BackColor = ClrBackPanel

        Pan_UsePhaseEnv.BorderStyle = BorderStyle.Fixed3D
        Pan_UsePhaseEnv.BackColor = ClrBackPanel

        Pan_UsePhaseRoof.BorderStyle = BorderStyle.Fixed3D
        Pan_UsePhaseRoof.BackColor = ClrBackPanel

        Pan_UsePhaseFloor.BorderStyle = BorderStyle.Fixed3D
        Pan_UsePhaseFloor.BackColor = ClrBackPanel

        Pan_UsePhaseOcc.BorderStyle = BorderStyle.Fixed3D
        Pan_UsePhaseOcc.BackColor = ClrBackPanel

        Pan_UsePhaseSys.BorderStyle = BorderStyle.Fixed3D
        Pan_UsePhaseSys.BackColor = ClrBackPanel

        Pan_Floors.BorderStyle = BorderStyle.Fixed3D
        Pan_Floors.BackColor = ClrBackPanel

        Pan_Structure.BorderStyle = BorderStyle.Fixed3D
        Pan_Structure.BackColor = ClrBackPanel

        Pan_StructureBridge.BorderStyle = BorderStyle.Fixed3D
        Pan_StructureBridge.BackColor = ClrBackPanel

        Pan_Transport.BorderStyle = BorderStyle.Fixed3D
        Pan_Transport.BackColor = ClrBackPanel

        Pan_Post.BorderStyle = BorderStyle.Fixed3D
        Pan_Post.BackColor = ClrBackPanel
        Pan_Info.BorderStyle = BorderStyle.Fixed3D
        Pan_Info.BackColor = ClrBackPanel

        ' PreparePanelInfos is called after Pan_Info gets its border and colour.
        PreparePanelInfos()

    End Sub


    ''' <summary>Mise en forme de la zone d'affichage d'une cmbox modifiable</summary>
    Private Sub InitialiseComboModifiable(ByVal MyCmb As ComboBox, ByVal TxtSaisie As TextBox, ByVal WRef As Single)

        'MAJ Largeur et position zone de saisie
        TxtSaisie.Width = WRef - DROPW
        ' The text box shrinks by DROPW and the combo is placed right after it. With WRef = 132
        ' and DROPW = 19, the box is 113 px wide and the combo starts 113 px right of the box's
        ' left edge.
        MyCmb.Left = TxtSaisie.Left + TxtSaisie.Width

        ' The combo is narrowed to 19 px and the text box is brought to the front, so on the form
        ' the pair looks like one text box with a drop arrow.
        MyCmb.Width = 19
        TxtSaisie.BringToFront()

        ' The drop-down list is as wide as the text box, so the open list lines up under the
        ' typing area rather than the narrow arrow.
        MyCmb.DropDownWidth = TxtSaisie.Width

    End Sub

    ''' <summary>
    ''' Sets which phases are displayed at startup: the older
    ''' production/transport/end-of-life/balance phases are off, and modules A to D and both totals
    ''' are on.
    ''' </summary>
    Private Sub InitialiseOptionsAffichage()

        'Definition des phases affichées à la mise en route
        '--------------------------------------------------
        lDisplay.Clear()

        ' lDisplay is keyed by Enu_Phase. Clearing it first means a repeated call starts empty
        ' instead of adding the same phase keys a second time.
        lDisplay.Add(Enu_Phase.Production, False)
        lDisplay.Add(Enu_Phase.Transport, False)
        lDisplay.Add(Enu_Phase.EndOfLife, False)
        lDisplay.Add(Enu_Phase.Bilan, False)

        ' Modules A to D are enabled by default.
        lDisplay.Add(Enu_Phase.ModuleA, True)
        lDisplay.Add(Enu_Phase.ModuleB, True)
        lDisplay.Add(Enu_Phase.ModuleC, True)
        lDisplay.Add(Enu_Phase.ModuleD, True)

        lDisplay.Add(Enu_Phase.TotalAtoC, True)
        lDisplay.Add(Enu_Phase.TotalAtoD, True)

        ' The current displayed phase is set to Bilan, although its lDisplay entry above is False.
        AffPhase = Enu_Phase.Bilan

        ' The phase list starts hidden.
        lst_Phase.Visible = False

    End Sub


    ''' <summary>
    ''' Lays out the identification menu for one or two solutions. In non-expert mode it reads
    ''' etq_BuildingGeneral.Top, so InitialiseObjets must have run first.
    ''' </summary>
    Private Sub PreparePanelProjet()

        ' Only NbSolutions = 2 counts as two solutions. Any other value, including 0, gives the
        ' single-column layout.
        Dim lBSolutionsA As Boolean = (NbSolutions = 2)

        etq_Identification.Left = 10
        ' The identification title spans the panel's client width minus HLPIDXGENERAL, leaving
        ' room on the right.
        etq_Identification.Width = Pan_Projet.ClientRectangle.Width - HLPIDXGENERAL

        tlb_NbSolutions.Visible = InfoLogiciel.lExpert

        etq_ProjetSolutionA.Visible = lBSolutionsA
        etq_ProjetSolutionB.Visible = lBSolutionsA

        Pan_ProjetVariables2.Visible = lBSolutionsA

        If lBSolutionsA Then

            ' In two-solution mode each column gets its solution colour and a single border,
            ' matching the solution headings.
            Pan_ProjetVariables1.BackColor = ClrSolutionA
            Pan_ProjetVariables2.BackColor = ClrSolutionB

            Pan_ProjetVariables1.BorderStyle = BorderStyle.FixedSingle
            Pan_ProjetVariables2.BorderStyle = BorderStyle.FixedSingle
        Else

            ' In single mode both columns take the label panel's colour and the shared
            ' PanStyleBorder. The hidden B panel is reset too, so showing it later does not bring
            ' back stale colours.
            Pan_ProjetVariables1.BackColor = Pan_BuildingLabels.BackColor
            Pan_ProjetVariables2.BackColor = Pan_BuildingLabels.BackColor
            Pan_ProjetVariables1.BorderStyle = PanStyleBorder
            Pan_ProjetVariables2.BorderStyle = PanStyleBorder
        End If

        '' ''VPosition identification
        If InfoLogiciel.lExpert Then
            ' In expert mode the solution headings go 2 px under the solution-count toolbar, and
            ' the identification title goes 2 px under them.
            etq_ProjetSolutionA.Top = tlb_NbSolutions.Top + tlb_NbSolutions.Height + 2
            etq_ProjetSolutionB.Top = etq_ProjetSolutionA.Top

            etq_Identification.Top = etq_ProjetSolutionA.Top + etq_ProjetSolutionA.Height + 2

        Else
            'On utilise l'espace normalement prévu pour les numéros de solutions
            etq_Identification.Top = etq_BuildingGeneral.Top
        End If

        ' The project label and variable panels start 2 px below the identification title,
        ' wherever that title ended up.
        Pan_ProjetLabels.Top = etq_Identification.Top + etq_Identification.Height + 2
        Pan_ProjetVariables1.Top = Pan_ProjetLabels.Top
        Pan_ProjetVariables2.Top = Pan_ProjetLabels.Top

    End Sub

    ''' <summary>
    ''' Mise en place des etiquettes et zones de saisie du menu 2
    ''' </summary>
    Private Sub PreparePanelBuilding()

        'Position verticale des étiquettes gauches
        etq_BuildingGeneral.Left = 10
        ' Both building titles start at x = 10 and span the client width minus HLPIDXGENERAL, like
        ' the other menu titles.
        etq_BuildingGeneral.Width = Pan_Building.ClientRectangle.Width - HLPIDXGENERAL
        etq_LocationMenu.Left = 10
        etq_LocationMenu.Width = Pan_Building.ClientRectangle.Width - HLPIDXGENERAL

        ''MAJ panneaux des unites
        Dim lBSolutionsB As Boolean = (NbSolutions = 2)

        'Position verticale des étiquettes gauches
        etq_BuildingSolutionA.Visible = lBSolutionsB
        etq_BuildingSolutionB.Visible = lBSolutionsB

        Pan_BuildingVariables2.Visible = lBSolutionsB

        If lBSolutionsB Then

            ' The units panel goes 1 px right of the last visible variable column: after B in
            ' two-solution mode, otherwise after A, so no gap is left where B is hidden.
            Pan_UnitsBuilding.Left = Pan_BuildingVariables2.Left + Pan_BuildingVariables2.Width + 1

            Pan_BuildingVariables1.BackColor = ClrSolutionA
            Pan_BuildingVariables2.BackColor = ClrSolutionB
            Pan_BuildingVariables1.BorderStyle = BorderStyle.FixedSingle
            Pan_BuildingVariables2.BorderStyle = BorderStyle.FixedSingle

        Else
            ' In single mode the units panel moves in next to column A, and B takes neutral
            ' colours.
            Pan_UnitsBuilding.Left = Pan_BuildingVariables1.Left + Pan_BuildingVariables1.Width + 1

            Pan_BuildingVariables1.BackColor = Pan_BuildingLabels.BackColor
            Pan_BuildingVariables2.BackColor = Pan_BuildingLabels.BackColor
            Pan_BuildingVariables1.BorderStyle = PanStyleBorder
            Pan_BuildingVariables2.BorderStyle = PanStyleBorder

        End If


    End Sub

    ''' <summary>Mise en forme de la zone d'affichage du menu Floor</summary>
    Private Sub PreparePanelFloor()


        ' Owner-draw variable mode makes these combos rely on DrawItem/MeasureItem handlers to
        ' paint and size their items.
        cmb_FloorTypeA.DrawMode = DrawMode.OwnerDrawVariable
        Cmb_SteelDeckA.DrawMode = DrawMode.OwnerDrawVariable
        Cmb_FloorSteelEpA.DrawMode = DrawMode.OwnerDrawVariable
        Cmb_FGradeA.DrawMode = DrawMode.OwnerDrawVariable
        Cmb_FTypeA.DrawMode = DrawMode.OwnerDrawVariable

        cmb_FloorTypeB.DrawMode = DrawMode.OwnerDrawVariable
        Cmb_SteelDeckB.DrawMode = DrawMode.OwnerDrawVariable
        Cmb_FloorSteelEpB.DrawMode = DrawMode.OwnerDrawVariable
        Cmb_FGradeB.DrawMode = DrawMode.OwnerDrawVariable
        Cmb_FTypeB.DrawMode = DrawMode.OwnerDrawVariable

        etq_FloorSteel.Left = 10
        etq_FloorSteel.Width = Pan_Floors.ClientRectangle.Width - HLPIDXGENERAL

        etq_FloorConcrete.Left = etq_FloorSteel.Left
        etq_FloorConcrete.Width = etq_FloorSteel.Width

        ' The total-mass strip takes the concrete title's left, width and height plus 1, so it
        ' reads as a footer line of the floor menu.
        Pan_FloorTotalMass.Left = etq_FloorConcrete.Left
        Pan_FloorTotalMass.Width = etq_FloorConcrete.Width
        Pan_FloorTotalMass.Height = etq_FloorConcrete.Height + 1

        ' Vertical centring uses (client height - control height) / 2. The Double result is
        ' rounded on assignment, so 20 - 13 = 7 gives 3.5, which rounds to 4.
        etq_FloorTotalMass.Top = (Pan_FloorTotalMass.ClientRectangle.Height - etq_FloorTotalMass.Height) / 2
        etq_UnitsFloorTotalMass.Top = (Pan_FloorTotalMass.ClientRectangle.Height - etq_UnitsFloorTotalMass.Height) / 2

        ' The label is placed at the same x as etq_FloorConcreteType, converted into the strip's
        ' coordinates. With a labels panel at 12, the type label at 5 and the strip at 10, it gets
        ' Left = 12 + 5 - 10 = 7.
        etq_FloorTotalMass.Left = Pan_FloorConcreteLabels.Left + etq_FloorConcreteType.Left - Pan_FloorTotalMass.Left
        etq_FloorTotalMass.Width = etq_FloorConcreteType.Width

        ' The A total box reuses the inner offset and width of txt_StructureConcreteColumnsA,
        ' applied to the floor concrete A column, so it aligns with that column's input boxes.
        txt_FloorTotalMassA.Left = Pan_FloorConcreteVariables1.Left + txt_StructureConcreteColumnsA.Left - Pan_FloorTotalMass.Left
        txt_FloorTotalMassA.Width = txt_StructureConcreteColumnsA.Width
        txt_FloorTotalMassA.Top = (Pan_FloorTotalMass.ClientRectangle.Height - txt_FloorTotalMassA.Height) / 2

        txt_FloorTotalMassB.Top = txt_FloorTotalMassA.Top
        txt_FloorTotalMassB.Width = txt_FloorTotalMassA.Width
        ' Box B uses the same conversion as box A with the B column, and shares A's top and width.
        txt_FloorTotalMassB.Left = Pan_FloorConcreteVariables2.Left + txt_StructureConcreteColumnsB.Left - Pan_FloorTotalMass.Left

        'MAJ panneaux des variables de saisie et d'affichange
        Dim lBSolutionsB As Boolean = (NbSolutions = 2)

        ' In single mode the B floor panels and the B total box are all hidden together.
        etq_PlanchersSolutionA.Visible = lBSolutionsB
        etq_PlanchersSolutionB.Visible = lBSolutionsB
        Pan_FloorSteelVariables2.Visible = lBSolutionsB
        Pan_FloorConcreteVariables2.Visible = lBSolutionsB
        txt_FloorTotalMassB.Visible = lBSolutionsB

        If lBSolutionsB Then

            Pan_UnitsFloorSteel.Left = Pan_FloorSteelVariables2.Left + Pan_FloorSteelVariables2.Width + 1
            Pan_UnitsFloorConcrete.Left = Pan_FloorConcreteVariables2.Left + Pan_FloorConcreteVariables2.Width + 1

            Pan_FloorSteelVariables1.BackColor = ClrSolutionA
            Pan_FloorSteelVariables1.BorderStyle = BorderStyle.FixedSingle
            Pan_FloorSteelVariables2.BackColor = ClrSolutionB
            Pan_FloorSteelVariables2.BorderStyle = BorderStyle.FixedSingle

            Pan_FloorConcreteVariables1.BackColor = ClrSolutionA
            Pan_FloorConcreteVariables1.BorderStyle = BorderStyle.FixedSingle
            Pan_FloorConcreteVariables2.BackColor = ClrSolutionB
            Pan_FloorConcreteVariables2.BorderStyle = BorderStyle.FixedSingle


        Else

            Pan_UnitsFloorSteel.Left = Pan_FloorSteelVariables1.Left + Pan_FloorSteelVariables1.Width + 1
            Pan_UnitsFloorConcrete.Left = Pan_FloorConcreteVariables1.Left + Pan_FloorConcreteVariables1.Width + 1

            Pan_FloorSteelVariables1.BackColor = Pan_BuildingLabels.BackColor
            Pan_FloorSteelVariables1.BorderStyle = PanStyleBorder
            Pan_FloorSteelVariables2.BackColor = Pan_BuildingLabels.BackColor
            Pan_FloorSteelVariables2.BorderStyle = PanStyleBorder

            Pan_FloorConcreteVariables1.BackColor = Pan_BuildingLabels.BackColor
            Pan_FloorConcreteVariables1.BorderStyle = PanStyleBorder
            Pan_FloorConcreteVariables2.BackColor = Pan_BuildingLabels.BackColor
            Pan_FloorConcreteVariables2.BorderStyle = PanStyleBorder

        End If

        'Remplissage des listes déroulantes
        RemplirComboGrade(Cmb_FGradeA)
        ' The B combos are filled only in two-solution mode. Combos filled in an earlier
        ' two-solution layout keep their items.
        If lBSolutionsB Then RemplirComboGrade(Cmb_FGradeB)
        RemplirComboType(Cmb_FTypeA)
        If lBSolutionsB Then RemplirComboType(Cmb_FTypeB)
        RemplirComboTypeFloor(cmb_FloorTypeA)
        If lBSolutionsB Then RemplirComboTypeFloor(cmb_FloorTypeB)

        ' The total-mass unit label aligns with the concrete units column and is converted into
        ' the strip's coordinates. It comes after the units panel's Left is set above for the
        ' current solution count.
        etq_UnitsFloorTotalMass.Left = Pan_UnitsFloorConcrete.Left + etq_UnitsFloorTotalConcretePoids.Left - Pan_FloorTotalMass.Left

        ' The total-mass strip goes 2 px under the floor concrete panels, using the Top that
        ' InitialiseObjets set for them.
        Pan_FloorTotalMass.Top = Pan_FloorConcreteLabels.Top + Pan_FloorConcreteLabels.Height + 2
    End Sub


#End Region

End Class
