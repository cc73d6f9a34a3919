' Keeps the floor, steel-deck, building-area and steel-transport inputs of the main form in step
' with the two solutions, index 0 for A and 1 for B in MyStructures. It also drives the hover info
' panel and the focus colours of the input boxes. A change of floor type, deck or deck thickness
' flows from the combo into MyStructures(i).Floor and MyStructures(i).Bac. The deck data is copied
' from the BacsAcier catalogue by label, and the mass text boxes are then reformatted. The shared
' flag lBuild is set while combos and boxes are filled from code, so the Selected/DropDown
' handlers that test it ignore those changes. Controls are reached through late binding on Object
' (sender.name, sender.selectedindex, MyObj.backcolor).
Imports System.Math
Imports System.Resources

Partial Public Class Frm_Main
    Inherits System.Windows.Forms.Form

#Region "Event related to Structures and Building definition"

#Region "Floors"

    ''' <summary>
    ''' Handles both floor-type combos. Floor.Type must be written before RemplirComboBacs runs,
    ''' because that call receives the type and refills the deck combo; the deck label is then read
    ''' back from the refilled combo. If the index is outside 0–4, Floor.Type keeps its previous
    ''' value but the rest of the refresh still runs.
    ''' </summary>
    Private Sub cmb_FloorType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_FloorTypeA.SelectedIndexChanged, cmb_FloorTypeB.SelectedIndexChanged
        ' lBuild is raised for the whole handler, so refilling Cmb_SteelDeck and Cmb_FloorSteelEp
        ' here does not re-enter their own SelectedIndexChanged handlers.
        If lBuild Then Exit Sub
        lBuild = True

        'Obtention de l'indice de la structure
        Dim IndFl As Integer, IndStruct As Integer
        ' A sender whose name matches neither combo leaves IndStruct at its default of 0.
        Select Case sender.name
            Case Me.cmb_FloorTypeA.Name : IndStruct = 0
            Case Me.cmb_FloorTypeB.Name : IndStruct = 1
        End Select

        'Selon le type de planchers
        IndFl = sender.selectedindex
        Select Case IndFl
            Case 0 'Dalle pleine
                ' Only the plain slab clears the deck label. The other types get a label from the
                ' refilled deck combo further down.
                MyStructures(IndStruct).Floor.Type = Enu_TypeFloor.PlainSlab
                MyStructures(IndStruct).Bac.Label = "" 'Aucun coffrage perdu
            Case 1 'Bacs acier collaborant
                MyStructures(IndStruct).Floor.Type = Enu_TypeFloor.Composite
            Case 2 'Bacs acier perdu
                MyStructures(IndStruct).Floor.Type = Enu_TypeFloor.PermanentFormwork
            Case 3 'Béton préfabriqué
                MyStructures(IndStruct).Floor.Type = Enu_TypeFloor.PreFabricated
            Case 4 'Plancher sec
                MyStructures(IndStruct).Floor.Type = Enu_TypeFloor.DryFloor
        End Select

        'Remplissage et affichage des éléments concernant les planchers selon le type de planchers
        Select Case IndStruct
            ' Solution A refreshes the concrete and total masses before the sheeting info, while
            ' solution B does it after. Both read only MyStructures, so the resulting texts are
            ' the same either way.
            Case 0 'Solution A
                'Remplissage combo-box type de bac
                RemplirComboBacs(MyStructures(IndStruct).Floor.Type, Me.Cmb_SteelDeckA, False, IndStruct)

                'Assignation du type de bac dans la structure et remplissage des données spécifiques 
                If MyStructures(IndStruct).Floor.Type <> Enu_TypeFloor.PlainSlab Then
                    ' The label must be set before TransfertFrom, because the catalogue lookup
                    ' BacsAcier(label) uses it to find the deck data to copy.
                    MyStructures(IndStruct).Bac.Label = Me.Cmb_SteelDeckA.Text
                    MyStructures(IndStruct).Bac.TransfertFrom(BacsAcier(MyStructures(IndStruct).Bac.Label))
                End If

                'Affichage des combo-box épaisseur bac
                RemplirComboEpBacs(MyStructures(IndStruct).Floor.Type, Me.Cmb_FloorSteelEpA, Me.Cmb_SteelDeckA.Text, 0)

                'Mise à jour de txt_FloorTotalConcretePoidsA 
                MAJ_MasseBetonPlancher(0, Me.txt_FloorTotalConcretePoidsA)

                'Mise à jour de txt_FloorTotalMassA
                Me.MAJ_MasseTotalePlancher(0, Me.txt_FloorTotalMassA)

                'Mise à jour de la masse unitaire des bacs
                MAJ_InfoSteelSheeting(IndStruct, MyStructures(IndStruct).Floor.Type, MyStructures(IndStruct).Bac.Label, 0, txt_FloorSteelMassUA, txt_FloorSteelMassTA, txt_FloorSteelMinDepthA)
            ' Same sequence as solution A, writing into the B controls and MyStructures(1).
            Case 1 'Solution B
                'Remplissage combo-box type de bac
                RemplirComboBacs(MyStructures(IndStruct).Floor.Type, Me.Cmb_SteelDeckB, False, IndStruct)

                'Assignation du type de bac dans la structure et remplissage des données spécifiques 
                If MyStructures(IndStruct).Floor.Type <> Enu_TypeFloor.PlainSlab Then
                    MyStructures(IndStruct).Bac.Label = Me.Cmb_SteelDeckB.Text
                    MyStructures(IndStruct).Bac.TransfertFrom(BacsAcier(MyStructures(IndStruct).Bac.Label))
                End If

                'Affichage des combo-box épaisseur bac
                RemplirComboEpBacs(MyStructures(IndStruct).Floor.Type, Me.Cmb_FloorSteelEpB, Me.Cmb_SteelDeckB.Text, 0)

                'Mise à jour de la masse unitaire des bacs
                MAJ_InfoSteelSheeting(IndStruct, MyStructures(IndStruct).Floor.Type, MyStructures(IndStruct).Bac.Label, 0, txt_FloorSteelMassUB, txt_FloorSteelMassTB, txt_FloorSteelMinDepthB)

                'Mise à jour de txt_FloorTotalConcretePoidsB 
                MAJ_MasseBetonPlancher(1, Me.txt_FloorTotalConcretePoidsB)

                'Mise à jour de txt_FloorTotalMassB
                Me.MAJ_MasseTotalePlancher(1, Me.txt_FloorTotalMassB)
        End Select

        'Mise à jour de l'information type de bac
        MyStructures(IndStruct).Bac.Type = MyStructures(IndStruct).Floor.Type

        'Mise à jour du label de la variable Label du bac acier
        MAJ_FloorSteelDecksLabels()

        'Mise à jour des éléments en béton selon le type de planchers 
        MAJ_FloorConcreteElements(MyStructures(0).Floor.Type, MyStructures(1).Floor.Type)

        ' Lowering the flag again lets later user selections in the deck and thickness combos be
        ' handled.
        lBuild = False
    End Sub

    ''' <summary>
    ''' Shows or hides the floor concrete panels. With expert mode and two solutions, the shared
    ''' label and unit panels stay visible while at least one solution is not a dry floor, and each
    ''' variable column follows its own solution. Otherwise only solution A decides and column B is
    ''' always hidden. Example: A = DryFloor, B = PlainSlab in expert mode gives labels visible,
    ''' column 1 hidden, column 2 visible.
    ''' </summary>
    Private Sub MAJ_FloorConcreteElements(ByVal TypeA As Enu_TypeFloor, ByVal TypeB As Enu_TypeFloor)
        If InfoLogiciel.lExpert And NbSolutions = 2 Then
            Me.Pan_FloorConcreteLabels.Visible = TypeA <> Enu_TypeFloor.DryFloor Or TypeB <> Enu_TypeFloor.DryFloor
            Me.Pan_FloorConcreteVariables1.Visible = TypeA <> Enu_TypeFloor.DryFloor
            Me.Pan_FloorConcreteVariables2.Visible = TypeB <> Enu_TypeFloor.DryFloor
            Me.Pan_UnitsFloorConcrete.Visible = Pan_FloorConcreteLabels.Visible
        Else
            Dim Visible As Boolean = TypeA <> Enu_TypeFloor.DryFloor
            Me.Pan_FloorConcreteLabels.Visible = Visible
            Me.Pan_FloorConcreteVariables1.Visible = Visible
            Me.Pan_FloorConcreteVariables2.Visible = False
            Me.Pan_UnitsFloorConcrete.Visible = Visible
        End If

    End Sub

    ''' <summary>
    ''' Handles a user's deck choice for solution A or B. The deck label and its catalogue data are
    ''' stored before lBuild is raised. The thickness combo is then refilled, the sheeting info is
    ''' shown for thickness index 0, and the concrete and total masses are reformatted.
    ''' </summary>
    Private Sub Cmb_SteelDeck_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb_SteelDeckA.SelectedIndexChanged, Cmb_SteelDeckB.SelectedIndexChanged
        If lBuild Then Exit Sub

        Dim indstruct As Integer
        Select Case sender.name
            Case Me.Cmb_SteelDeckA.Name : indstruct = 0
            Case Me.Cmb_SteelDeckB.Name : indstruct = 1
        End Select

        'Mise à jour de l'information concernant le bac utilisé
        MyStructures(indstruct).Bac.Label = sender.text
        ' TransfertFrom copies the catalogue entry named by the combo text into the structure's
        ' Bac. That text must therefore be a key of BacsAcier.
        MyStructures(indstruct).Bac.TransfertFrom(BacsAcier(sender.text))

        ' Raised only now, so refilling the thickness combo below does not trigger
        ' Cmb_FloorSteelEp_SelectedIndexChanged.
        lBuild = True
        'Mise à jour des combo-box épaisseur bac
        Select Case indstruct
            Case 0
                RemplirComboEpBacs(MyStructures(indstruct).Floor.Type, Me.Cmb_FloorSteelEpA, Me.Cmb_SteelDeckA.Text, 0)

                'Mise à jour de la masse unitaire des bacs
                MAJ_InfoSteelSheeting(indstruct, MyStructures(indstruct).Floor.Type, MyStructures(indstruct).Bac.Label, 0, txt_FloorSteelMassUA, txt_FloorSteelMassTA, txt_FloorSteelMinDepthA)

                'Mise à jour de txt_FloorTotalConcretePoidsA 
                Me.MAJ_MasseBetonPlancher(indstruct, Me.txt_FloorTotalConcretePoidsA)

                'Mise à jour de txt_FloorTotalMassA
                Me.MAJ_MasseTotalePlancher(indstruct, Me.txt_FloorTotalMassA)
            Case 1
                RemplirComboEpBacs(MyStructures(indstruct).Floor.Type, Me.Cmb_FloorSteelEpB, Me.Cmb_SteelDeckB.Text, 0)

                'Mise à jour de la masse unitaire des bacs
                MAJ_InfoSteelSheeting(indstruct, MyStructures(indstruct).Floor.Type, MyStructures(indstruct).Bac.Label, 0, txt_FloorSteelMassUB, txt_FloorSteelMassTB, txt_FloorSteelMinDepthB)

                'Mise à jour de txt_FloorTotalConcretePoidsB 
                MAJ_MasseBetonPlancher(indstruct, Me.txt_FloorTotalConcretePoidsB)

                'Mise à jour de txt_FloorTotalMassB
                Me.MAJ_MasseTotalePlancher(indstruct, Me.txt_FloorTotalMassB)
        End Select
        lBuild = False
    End Sub

    ''' <summary>
    ''' Handles a thickness choice. The thickness and surface mass at the selected index of the
    ''' catalogue deck go into slot 0 of the structure's Bac, which is the slot the mass displays
    ''' use. Concrete mass is not recalculated here, only the sheeting and total floor masses.
    ''' </summary>
    Private Sub Cmb_FloorSteelEp_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb_FloorSteelEpA.SelectedIndexChanged, Cmb_FloorSteelEpB.SelectedIndexChanged
        If lBuild Then Exit Sub

        Dim IndStruct As Integer
        Select Case sender.name
            Case Me.Cmb_FloorSteelEpA.Name : IndStruct = 0
            Case Me.Cmb_FloorSteelEpB.Name : IndStruct = 1
        End Select

        ' A plain slab has no deck label, so the catalogue lookup is skipped for it.
        If MyStructures(IndStruct).Floor.Type <> Enu_TypeFloor.PlainSlab Then
            MyStructures(IndStruct).Bac.Epaisseur(0) = BacsAcier(MyStructures(IndStruct).Bac.Label).Epaisseur(sender.selectedindex)
            MyStructures(IndStruct).Bac.mSurf(0) = BacsAcier(MyStructures(IndStruct).Bac.Label).mSurf(sender.selectedindex)
        End If

        lBuild = True
        'Mise à jour de la masse unitaire des bacs
        Select Case IndStruct
            Case 0
                MAJ_InfoSteelSheeting(IndStruct, MyStructures(IndStruct).Floor.Type, MyStructures(IndStruct).Bac.Label, sender.selectedindex, txt_FloorSteelMassUA, txt_FloorSteelMassTA, txt_FloorSteelMinDepthA)

                'Mise à jour de txt_FloorTotalMassA
                Me.MAJ_MasseTotalePlancher(0, Me.txt_FloorTotalMassA)
            Case 1
                MAJ_InfoSteelSheeting(IndStruct, MyStructures(IndStruct).Floor.Type, MyStructures(IndStruct).Bac.Label, sender.selectedindex, txt_FloorSteelMassUB, txt_FloorSteelMassTB, txt_FloorSteelMinDepthB)

                'Mise à jour de txt_FloorTotalMassB
                Me.MAJ_MasseTotalePlancher(1, Me.txt_FloorTotalMassB)
        End Select
        lBuild = False
    End Sub

    ''' <summary>
    ''' Shows the deck's surface mass, its total mass over the floor area and its minimum slab
    ''' depth. All three boxes are hidden when there is no deck (plain slab or empty label). For a
    ''' dry floor the minimum depth box is hidden but both masses stay visible.
    ''' </summary>
    Private Sub MAJ_InfoSteelSheeting(ByVal IndStruct As Integer, ByVal TypeFloor As Enu_TypeFloor, ByVal LabelBac As String, ByVal IndEp As Integer, ByVal TxtMassU As TextBox, ByVal TxtMassT As TextBox, ByVal TxtMinDepth As TextBox)
        If TypeFloor = Enu_TypeFloor.PlainSlab Or LabelBac = "" Then
            TxtMassU.Visible = False
            TxtMassT.Visible = False
            TxtMinDepth.Visible = False
        Else
            TxtMinDepth.Visible = TypeFloor <> Enu_TypeFloor.DryFloor
            TxtMassU.Visible = True
            TxtMassT.Visible = True

            ' IndEp is the thickness index within the catalogue deck. Callers pass 0 right after
            ' refilling the thickness combo, or the combo's selected index.
            Dim mSurf As Double = BacsAcier(LabelBac).mSurf(IndEp)
            TxtMassU.Text = GetStringInUnit(mSurf, Enu_TypeVariable.SansDimension, 3, 3, False, False)
            Dim Area As Double = tabStructures(IndStruct).AirePlanchers
            ' Worked example: an area of 1200 and a surface mass of 10 give 1200 × 10 / 1000 = 12,
            ' which is then formatted as a mass. The area comes from tabStructures, not from
            ' MyStructures.
            Dim MTot As Double = Area * mSurf / 1000
            TxtMassT.Text = GetStringInUnit(MTot, Enu_TypeVariable.Masse, 3, 3, False, False)

            TxtMinDepth.Text = GetStringInUnit(BacsAcier(LabelBac).dSlabMin, Enu_TypeVariable.Dimension, False, False)
        End If
    End Sub

    ''' <summary>
    ''' Called when a modifiable combo opens. It moves the combo to the deployed position and width
    ''' and brings it to the front, so the open list is drawn over the neighbouring text box.
    ''' </summary>
    Private Sub GestionDropDown(ByVal MyCmb As ComboBox)
        'Permet de remplir une liste 
        MyCmb.BringToFront()
        MyCmb.Left = DropLeftDeploy
        MyCmb.Width = DropLWidthDeploy
    End Sub

    ''' <summary>
    ''' Undoes GestionDropDown when the list closes. The text box comes back to the front, and the
    ''' combo is narrowed to 19 and shifted left by 2 when two solutions are shown. The text box is
    ''' passed to PutReadOnly with True only when the first entry (default area) is chosen.
    ''' </summary>
    Private Sub GestionDropDownClose(ByVal MyCmb As ComboBox, ByVal MyTextB As TextBox, ByVal Index As Integer)
        'Permet de se placer à la suite de la ligne de variable pour ne pas influer 
        'sur le rédaction
        MyTextB.BringToFront()
        MyCmb.Left = DropLeftClose - (NbSolutions - 1) * 2
        MyCmb.Width = 19
        PutReadOnly(MyTextB, Index = 0)
    End Sub

    ''' <summary>
    ''' Opening is handled for both area combos, but only the A combo has a close handler below.
    ''' </summary>
    Private Sub Cmb_Modifiable_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb_BuildingFloorSurfaceA.DropDown, Cmb_BuildingFloorSurfaceB.DropDown
        If lBuild Then Exit Sub
        Me.GestionDropDown(sender)
    End Sub

    ''' <summary>
    ''' Applies the default-or-entered area choice made in combo A. Both structures' lAreaDefaut are
    ''' set together, so the choice in A also governs solution B. Both area boxes are refreshed from
    ''' AirePlanchers after the flag changes.
    ''' </summary>
    Private Sub Cmb_BuildingFloorSurface_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb_BuildingFloorSurfaceA.DropDownClosed
        lBuild = True
        'Ajustement de la position de la combobox pour lui permettre d'être présentée dans le bon sens
        Dim IndStruct As Integer
        Select Case sender.name
            Case Me.Cmb_BuildingFloorSurfaceA.Name
                IndStruct = 0
                GestionDropDownClose(sender, txt_BuildingFloorSurfaceA, sender.selectedindex)
        End Select

        ' An index other than 0 or 1, such as -1 with nothing selected, leaves both flags
        ' unchanged.
        Select Case sender.selectedindex
            Case 0
                'L'utilisateur a décidé d'utiliser l'aire par défaut calculée par le logiciel
                MyStructures(0).lAreaDefaut = True
                MyStructures(1).lAreaDefaut = True
            Case 1
                'L'utilisateur a décidé d'utiliser l'aire réelle saisie par l'utilisateur
                MyStructures(0).lAreaDefaut = False
                MyStructures(1).lAreaDefaut = False
        End Select
        txt_BuildingFloorSurfaceA.Text = GetStringInUnit(MyStructures(0).AirePlanchers, Enu_TypeVariable.Surface, 4, 1, False, False)
        txt_BuildingFloorSurfaceB.Text = GetStringInUnit(MyStructures(1).AirePlanchers, Enu_TypeVariable.Surface, 4, 1, False, False)

        lBuild = False
    End Sub
#Region "SteelTruck"

    ''' <summary>
    ''' Both transport-method combos share one redraw of the steel transport rows, skipped while
    ''' lBuild is set.
    ''' </summary>
    Private Sub ChangedSteelTransportType(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_TransportSteelMethodA.SelectedIndexChanged, cmb_TransportSteelMethodB.SelectedIndexChanged
        If lBuild Then Exit Sub
        MAJ_AffichagePanelsTransportSteel()
    End Sub

    ''' <summary>
    ''' Works out which steel transport rows are visible. LVis(i) is True when solution i uses
    ''' method index 1, and lTruckA is True when any shown solution uses index 0. Example with two
    ''' solutions, A = 0 and B = 1: lTruckA = True, LVis = {False, True}, lVisibleTrain = True. The
    ''' shared labels are shown, only the B boxes are shown, and the average-distance row goes to
    ''' SteelAverageRefTop.
    ''' </summary>
    Private Sub MAJ_AffichagePanelsTransportSteel()
        Dim lTruckA As Boolean, lVisibleTrain As Boolean
        Dim LVis(1) As Boolean

        ' With one solution only combo A is read, and LVis(1) stays False, so the B boxes are
        ' hidden.
        If NbSolutions = 1 Then
            lTruckA = Me.cmb_TransportSteelMethodA.SelectedIndex = 0
            lVisibleTrain = Not lTruckA
            LVis(0) = lVisibleTrain
        Else
            lTruckA = Me.cmb_TransportSteelMethodA.SelectedIndex = 0 Or Me.cmb_TransportSteelMethodB.SelectedIndex = 0
            LVis(0) = Me.cmb_TransportSteelMethodA.SelectedIndex = 1
            LVis(1) = Me.cmb_TransportSteelMethodB.SelectedIndex = 1 And NbSolutions = 2
            lVisibleTrain = LVis(0) Or LVis(1)
        End If

        'Affichage des étiquettes
        Me.etq_TransportSteelElectricTrain.Visible = lVisibleTrain
        Me.etq_TransportSteelTruck.Visible = lVisibleTrain
        Me.etq_TransportSteelDistanceTrain.Visible = lVisibleTrain
        Me.etq_TransportSteelDistanceTruck.Visible = lVisibleTrain

        'Affichage de la solution A
        Me.txt_TransportSteelElectricTrainA.Visible = LVis(0)
        Me.txt_TransportSteelTruckA.Visible = LVis(0)
        Me.txt_TransportSteelDistanceTrainA.Visible = LVis(0)
        Me.txt_TransportSteelDistanceTruckA.Visible = LVis(0)

        'Affichage de la solution B
        Me.txt_TransportSteelElectricTrainB.Visible = LVis(1)
        Me.txt_TransportSteelTruckB.Visible = LVis(1)
        Me.txt_TransportSteelDistanceTrainB.Visible = LVis(1)
        Me.txt_TransportSteelDistanceTruckB.Visible = LVis(1)

        'Affichage des unités
        Me.etq_UnitsTransportSteelDistanceTrain.Visible = lVisibleTrain
        Me.etq_UnitsTransportSteelDistanceTruck.Visible = lVisibleTrain
        Me.etq_UnitsTranportSteelTrain.Visible = lVisibleTrain
        Me.etq_UnitsTransportSteelTruck.Visible = lVisibleTrain

        'Affichage de la distance moyenne
        Me.etq_TransportSteelAverageDistance.Visible = lTruckA And UseSteelAverageDistance
        Me.txt_TransportSteelAverageDistA.Visible = lTruckA And UseSteelAverageDistance
        Me.txt_TransportSteelAverageDistB.Visible = lTruckA And NbSolutions = 2 And UseSteelAverageDistance
        Me.etq_UnitsTransportSteelAverageDistance.Visible = lTruckA And UseSteelAverageDistance

        'Si l'utilisation de la distance moyenne est conservée : il faudra traiter le cas de visible ET l'utilisateur a retenu l'utilisation de la distance moyenne.
        If lTruckA And UseSteelAverageDistance Then
            ' When the train rows are visible, the average-distance row sits at its reference
            ' position. When they are hidden, it takes the vacated top of the first train row, so
            ' no gap is left.
            If lVisibleTrain Then
                Me.etq_TransportSteelAverageDistance.Top = SteelAverageRefTop
                Me.txt_TransportSteelAverageDistA.Top = SteelAverageRefTop
                Me.txt_TransportSteelAverageDistB.Top = SteelAverageRefTop
                Me.etq_UnitsTransportSteelAverageDistance.Top = SteelAverageRefTop + 3
            Else
                Me.etq_TransportSteelAverageDistance.Top = Me.etq_TransportSteelElectricTrain.Top
                Me.txt_TransportSteelAverageDistA.Top = Me.txt_TransportSteelElectricTrainA.Top
                Me.txt_TransportSteelAverageDistB.Top = Me.txt_TransportSteelElectricTrainB.Top
                Me.etq_UnitsTransportSteelAverageDistance.Top = Me.etq_UnitsTranportSteelTrain.Top
            End If
        End If
    End Sub

    ''' <summary>
    ''' lBuild brackets the text write, so any handler that checks the flag ignores this change made
    ''' from code. The flag is left False afterwards.
    ''' </summary>
    Private Sub MAJ_MasseComplementaire(ByVal Masse As Double, ByVal TxtMComp As TextBox)
        lBuild = True
        TxtMComp.Text = GetStringInUnit(Masse, Enu_TypeVariable.Masse, False, False)
        lBuild = False
    End Sub

    ''' <summary>
    ''' MasseTotalePlancher is computed by the structure. This only formats it as a mass into the
    ''' given box.
    ''' </summary>
    Private Sub MAJ_MasseTotalePlancher(ByVal Indice As Integer, ByRef TxtTotal As TextBox)
        TxtTotal.Text = GetStringInUnit(MyStructures(Indice).MasseTotalePlancher, Enu_TypeVariable.Masse, False, False)
    End Sub
    Private Sub MAJ_MasseTotaleStructure(ByVal Indice As Integer, ByVal TxtTotal As TextBox)
        TxtTotal.Text = GetStringInUnit(MyStructures(Indice).MasseTotaleStructure, Enu_TypeVariable.Masse, False, False)
    End Sub
    ''' <summary>
    ''' Solution B's default area is refreshed only in expert mode with two solutions. Otherwise
    ''' only A is updated.
    ''' </summary>
    Private Sub MAJ_AreaDefault()

        'Mise à jour dans l'entrée du bâtiment pour la solution A
        Me.MAJ_AreaSolution(0, Me.txt_BuildingAreaDefA, Me.txt_BuildingFloorSurfaceA)

        'Mise à jour dans l'entrée du bâtiment pour la solution B
        If InfoLogiciel.lExpert And NbSolutions = 2 Then Me.MAJ_AreaSolution(1, Me.txt_BuildingAreaDefB, Me.txt_BuildingFloorSurfaceB)

    End Sub
    ''' <summary>
    ''' Computes the default floor area as (NbFloor + 1) levels of footprint minus the lb0 × wb0
    ''' cut-out. Example: NbFloor 2, 30 × 20, cut-out 5 × 4 gives 3 × (600 − 20) = 1740. The
    ''' building dimensions are also copied into tabStructures(Indice).UsePhase.Data for the
    ''' use-phase estimate.
    ''' </summary>
    Private Sub MAJ_AreaSolution(ByVal Indice As Integer, ByVal TxtAreaDefaut As TextBox, ByVal TxtArea As TextBox)
        Dim SurfaceCalculee As Double = (MyStructures(Indice).NbFloor + 1) * (MyStructures(Indice).Longueur * MyStructures(Indice).Largeur - MyStructures(Indice).UsePhase.Data.lb0 * MyStructures(Indice).UsePhase.Data.wb0)
        tabStructures(Indice).UsePhase.Data.nbfl = MyStructures(Indice).NbFloor
        tabStructures(Indice).UsePhase.Data.wb = MyStructures(Indice).Largeur
        tabStructures(Indice).UsePhase.Data.wb0 = MyStructures(Indice).UsePhase.Data.wb0
        tabStructures(Indice).UsePhase.Data.lb = MyStructures(Indice).Longueur
        tabStructures(Indice).UsePhase.Data.lb0 = MyStructures(Indice).UsePhase.Data.lb0
        tabStructures(Indice).UsePhase.Data.hfloor = MyStructures(Indice).UsePhase.Data.hfloor

        ' Calcul appelé lorsque l'on a changé le nombre d'étages.
        ' L'accueil n'est pas encore visible. Le bouton d'option de l'entrée du bâtiment est Mono ou Multi, 
        ' ce n'est pas le résultat d'une lecture de fichier de données
        ' Valeurs permettant l'estimation de l'empreinte carbone de la phase usage
        If Not lVis Then
            tabStructures(0).UsePhase.Data.Aroof = tabStructures(0).UsePhase.Data.lb * tabStructures(0).UsePhase.Data.wb - tabStructures(0).UsePhase.Data.lb0 * tabStructures(0).UsePhase.Data.wb0
            tabStructures(0).UsePhase.Data.Aconditionedarea = (tabStructures(0).UsePhase.Data.nbfl + 1) * (tabStructures(0).UsePhase.Data.lb * tabStructures(0).UsePhase.Data.wb - tabStructures(0).UsePhase.Data.lb0 * tabStructures(0).UsePhase.Data.wb0)
        End If

        ' This box shows structure 0's conditioned area, so only solution A's value goes in it.
        ' The Double is converted implicitly and unformatted, unlike the line below.
        If Indice = 0 Then txt_Aconditionedareas.Text = SurfaceCalculee
        TxtAreaDefaut.text = GetStringInUnit(SurfaceCalculee, Enu_TypeVariable.Surface, 4, 1, False, False)
        ' The area box receives AirePlanchers through the same implicit conversion, not through
        ' GetStringInUnit, while the default box above is formatted.
        TxtArea.text = MyStructures(Indice).AirePlanchers
    End Sub
#End Region

    ''' <summary>
    ''' The default density is always shown. It is copied into the user density box only while the
    ''' concrete is flagged as using the default, so a density the user entered is kept.
    ''' </summary>
    Private Sub MAJ_RhoBetonDefaut(ByVal Beton As Cls_Beton, ByVal TxtRhoDefaut As TextBox, ByVal TxtBetonUser As TextBox)
        Dim MyRho As Double = Beton.RhoBetonDefaut

        TxtRhoDefaut.Text = GetStringInUnit(MyRho, Enu_TypeVariable.MasseVolumique, False, False)
        If Beton.lDensityDefaut Then TxtBetonUser.Text = TxtRhoDefaut.Text
    End Sub
    ''' <summary>
    ''' Formats the structure's total floor concrete mass into the given box. The callers run it
    ''' after a floor-type or deck change.
    ''' </summary>
    Private Sub MAJ_MasseBetonPlancher(ByVal Indice As Integer, ByVal TxtMasseBeton As TextBox)
        Dim MassePlancher As Double

        MassePlancher = MyStructures(Indice).MasseTotaleBetonPlancher
        TxtMasseBeton.Text = GetStringInUnit(MassePlancher, Enu_TypeVariable.Masse, False, False)
    End Sub


#End Region

#End Region

#Region "Info label"
    ''' <summary>
    ''' One handler shows the info panel for every listed control. The two concrete-transport total
    ''' boxes also route their Enter event here, so focusing them shows their info as well.
    ''' </summary>
    Private Sub MouseEnterObject(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_ProjetProjetA.MouseEnter, txt_ProjetSocieteA.MouseEnter, txt_BuildingLongueurA.MouseEnter, txt_BuildingWidthA.MouseEnter, txt_BuildingNbFloorA.MouseEnter, txt_BuildingNbFloorB.MouseEnter, txt_BuildingWidthB.MouseEnter, txt_BuildingLongueurB.MouseEnter, txt_BuildingAreaDefA.MouseEnter, txt_BuildingAreaDefB.MouseEnter, txt_StructureSteelBeamsA.MouseEnter, txt_StructureSteelBeamsB.MouseEnter, txt_StructureSteelBoltsB.MouseEnter, txt_StructureSteelPartsB.MouseEnter, txt_StructureSteelStudsB.MouseEnter, txt_StructureSteelColumnsB.MouseEnter, txt_StructureSteelBoltsA.MouseEnter, txt_StructureSteelPartsA.MouseEnter, txt_StructureSteelStudsA.MouseEnter, txt_StructureSteelColumnsA.MouseEnter, txt_StructureConcreteColumnsB.MouseEnter, txt_StructureConcreteBeamsB.MouseEnter, txt_StructureConcreteColumnsA.MouseEnter, txt_StructureConcreteBeamsA.MouseEnter, txt_ProjetUserA.MouseEnter, txt_TransportTotalSteelA.MouseEnter, txt_TransportSteelDistanceTrainA.MouseEnter, txt_TransportSteelElectricTrainA.MouseEnter, txt_TransportSteelDistanceTruckA.MouseEnter, txt_TransportSteelTruckA.MouseEnter, txt_TransportSteelDistanceTruckB.MouseEnter, txt_TransportSteelTruckB.MouseEnter, txt_TransportSteelDistanceTrainB.MouseEnter, txt_TransportSteelElectricTrainB.MouseEnter, txt_StructureConcreteArmaturesB.MouseEnter, txt_StructureConcreteArmaturesA.MouseEnter, txt_BuildingFloorSurfaceA.MouseEnter, txt_FloorDepthB.MouseEnter, txt_FloorDepthA.MouseEnter, txt_FloorArmaturesB.MouseEnter, txt_FloorTotalConcretePoidsB.MouseEnter, txt_FloorArmaturesA.MouseEnter, txt_FloorTotalConcretePoidsA.MouseEnter, txt_FloorTotalMassB.MouseEnter, txt_FloorTotalMassA.MouseEnter, txt_ProjetLabelA.MouseEnter, txt_ProjetCommentaireA.MouseEnter, txt_ProjetCommentaireB.MouseEnter, txt_ProjetLabelB.MouseEnter, txt_ProjetUserB.MouseEnter, txt_ProjetSocieteB.MouseEnter, txt_ProjetProjetB.MouseEnter, txt_TransportConcreteTotalB.Enter, txt_TransportConcreteTotalB.MouseEnter, txt_TransportConcreteTotalA.Enter, txt_TransportConcreteTotalA.MouseEnter, txt_TransportConcreteMMixerA.MouseEnter, txt_TransportConcreteDMixerB.MouseEnter, txt_TransportConcreteMMixerB.MouseEnter, txt_TransportConcreteDMixerA.MouseEnter, txt_TransportConcreteDRegularB.MouseEnter, txt_TransportConcreteMRegularB.MouseEnter, txt_TransportConcreteDRegularA.MouseEnter, txt_TransportConcreteMRegularA.MouseEnter, txt_StructureWoodBeamsB.MouseEnter, txt_StructureWoodColumnsB.MouseEnter, txt_StructureWoodBeamsA.MouseEnter, txt_StructureWoodColumnsA.MouseEnter, txt_TransportWoodTruckB.MouseEnter, txt_TransportWoodDistanceTrainB.MouseEnter, txt_TransportWoodTrainB.MouseEnter, txt_TransportTotalWoodB.MouseEnter, txt_TransportWoodTruckA.MouseEnter, txt_TransportWoodDistanceTrainA.MouseEnter, txt_TransportWoodTrainA.MouseEnter, txt_TransportTotalWoodA.MouseEnter, txt_TransportWoodDistanceTruckB.MouseEnter, txt_TransportWoodDistanceTruckA.MouseEnter, cmb_UsePhaseOn.MouseEnter
        AfficheInfoNew(sender)
    End Sub

    ''' <summary>
    ''' Mirror of MouseEnterObject: leaving any listed control hides the info panel and restores
    ''' that control's colour.
    ''' </summary>
    Private Sub MouseLeaveObject(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_ProjetProjetA.MouseLeave, txt_ProjetSocieteA.MouseLeave, txt_BuildingLongueurA.MouseLeave, txt_BuildingWidthA.MouseLeave, txt_BuildingNbFloorA.MouseLeave, txt_BuildingNbFloorB.MouseLeave, txt_BuildingWidthB.MouseLeave, txt_BuildingLongueurB.MouseLeave, txt_BuildingAreaDefA.MouseLeave, txt_BuildingAreaDefB.MouseLeave, txt_StructureSteelBeamsA.MouseLeave, txt_StructureSteelBeamsB.MouseLeave, txt_StructureSteelBoltsB.MouseLeave, txt_StructureSteelPartsB.MouseLeave, txt_StructureSteelStudsB.MouseLeave, txt_StructureSteelColumnsB.MouseLeave, txt_StructureSteelBoltsA.MouseLeave, txt_StructureSteelPartsA.MouseLeave, txt_StructureSteelStudsA.MouseLeave, txt_StructureSteelColumnsA.MouseLeave, txt_StructureConcreteColumnsB.MouseLeave, txt_StructureConcreteBeamsB.MouseLeave, txt_StructureConcreteColumnsA.MouseLeave, txt_StructureConcreteBeamsA.MouseLeave, txt_ProjetUserA.MouseLeave, txt_TransportTotalSteelA.MouseLeave, txt_TransportSteelDistanceTrainA.MouseLeave, txt_TransportSteelElectricTrainA.MouseLeave, txt_TransportSteelDistanceTruckA.MouseLeave, txt_TransportSteelTruckA.MouseLeave, txt_TransportSteelDistanceTruckB.MouseLeave, txt_TransportSteelTruckB.MouseLeave, txt_TransportSteelDistanceTrainB.MouseLeave, txt_TransportSteelElectricTrainB.MouseLeave, txt_StructureConcreteArmaturesB.MouseLeave, txt_StructureConcreteArmaturesA.MouseLeave, txt_BuildingFloorSurfaceA.MouseLeave, txt_FloorDepthB.MouseLeave, txt_FloorDepthA.MouseLeave, txt_FloorArmaturesB.MouseLeave, txt_FloorTotalConcretePoidsB.MouseLeave, txt_FloorArmaturesA.MouseLeave, txt_FloorTotalConcretePoidsA.MouseLeave, txt_FloorTotalMassB.MouseLeave, txt_FloorTotalMassA.MouseLeave, txt_ProjetLabelA.MouseLeave, txt_ProjetCommentaireA.MouseLeave, txt_ProjetCommentaireB.MouseLeave, txt_ProjetLabelB.MouseLeave, txt_ProjetUserB.MouseLeave, txt_ProjetSocieteB.MouseLeave, txt_ProjetProjetB.MouseLeave, txt_TransportConcreteTotalB.MouseLeave, txt_TransportConcreteTotalA.MouseLeave, txt_TransportConcreteMMixerA.MouseLeave, txt_TransportConcreteDMixerB.MouseLeave, txt_TransportConcreteMMixerB.MouseLeave, txt_TransportConcreteDMixerA.MouseLeave, txt_TransportConcreteDRegularB.MouseLeave, txt_TransportConcreteMRegularB.MouseLeave, txt_TransportConcreteDRegularA.MouseLeave, txt_TransportConcreteMRegularA.MouseLeave, txt_StructureWoodBeamsB.MouseLeave, txt_StructureWoodColumnsB.MouseLeave, txt_StructureWoodBeamsA.MouseLeave, txt_StructureWoodColumnsA.MouseLeave, txt_TransportWoodTruckB.MouseLeave, txt_TransportWoodDistanceTrainB.MouseLeave, txt_TransportWoodTrainB.MouseLeave, txt_TransportTotalWoodB.MouseLeave, txt_TransportWoodTruckA.MouseLeave, txt_TransportWoodDistanceTrainA.MouseLeave, txt_TransportWoodTrainA.MouseLeave, txt_TransportTotalWoodA.MouseLeave, txt_TransportWoodDistanceTruckB.MouseLeave, txt_TransportWoodDistanceTruckA.MouseLeave, cmb_UsePhaseOn.MouseLeave
        EffaceInfo(sender)
    End Sub

#End Region

#Region "Gestion des moments où l'utilisateur veut saisir des données"

    ''' <summary>
    ''' Focus colouring for editable inputs. The concrete-transport total boxes are not in this
    ''' list, since their Enter goes to MouseEnterObject.
    ''' </summary>
    Private Sub GestionEnterObject(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_ProjetProjetA.Enter, txt_ProjetSocieteA.Enter, txt_BuildingLongueurA.Enter, txt_BuildingWidthA.Enter, txt_BuildingNbFloorA.Enter, txt_BuildingNbFloorB.Enter, txt_BuildingWidthB.Enter, txt_BuildingLongueurB.Enter, txt_StructureSteelBeamsA.Enter, txt_StructureSteelBeamsB.Enter, txt_StructureSteelBoltsB.Enter, txt_StructureSteelPartsB.Enter, txt_StructureSteelStudsB.Enter, txt_StructureSteelColumnsB.Enter, txt_StructureSteelBoltsA.Enter, txt_StructureSteelPartsA.Enter, txt_StructureSteelStudsA.Enter, txt_StructureSteelColumnsA.Enter, txt_StructureConcreteColumnsB.Enter, txt_StructureConcreteBeamsB.Enter, txt_StructureConcreteColumnsA.Enter, txt_StructureConcreteBeamsA.Enter, txt_ProjetUserA.Enter, txt_TransportSteelDistanceTrainA.Enter, txt_TransportSteelElectricTrainA.Enter, txt_TransportSteelDistanceTruckA.Enter, txt_TransportSteelTruckA.Enter, txt_TransportSteelDistanceTruckB.Enter, txt_TransportSteelTruckB.Enter, txt_TransportSteelDistanceTrainB.Enter, txt_TransportSteelElectricTrainB.Enter, txt_StructureConcreteArmaturesB.Enter, txt_StructureConcreteArmaturesA.Enter, txt_BuildingFloorSurfaceA.Enter, txt_BuildingFloorSurfaceB.Enter, txt_FloorDepthB.Enter, txt_FloorDepthA.Enter, txt_FloorArmaturesB.Enter, txt_FloorTotalConcretePoidsB.Enter, txt_FloorArmaturesA.Enter, txt_FloorTotalConcretePoidsA.Enter, txt_ProjetLabelA.Enter, txt_ProjetCommentaireA.Enter, txt_ProjetCommentaireB.Enter, txt_ProjetLabelB.Enter, txt_ProjetUserB.Enter, txt_ProjetSocieteB.Enter, txt_ProjetProjetB.Enter, txt_TransportConcreteMMixerA.Enter, txt_TransportConcreteDMixerB.Enter, txt_TransportConcreteMMixerB.Enter, txt_TransportConcreteDMixerA.Enter, txt_TransportConcreteDRegularB.Enter, txt_TransportConcreteMRegularB.Enter, txt_TransportConcreteDRegularA.Enter, txt_TransportConcreteMRegularA.Enter, txt_StructureWoodBeamsB.Enter, txt_StructureWoodColumnsB.Enter, txt_StructureWoodBeamsA.Enter, txt_StructureWoodColumnsA.Enter, txt_TransportWoodTruckB.Enter, txt_TransportWoodDistanceTrainB.Enter, txt_TransportWoodTrainB.Enter, txt_TransportTotalWoodB.Enter, txt_TransportWoodTruckA.Enter, txt_TransportWoodDistanceTrainA.Enter, txt_TransportWoodTrainA.Enter, txt_TransportTotalWoodA.Enter, txt_TransportWoodDistanceTruckB.Enter, txt_TransportWoodDistanceTruckA.Enter
        GestionGotFocus(sender)
    End Sub

    Private Sub GestionLeaveObject(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_ProjetProjetA.Leave, txt_ProjetSocieteA.Leave, txt_BuildingLongueurA.Leave, txt_BuildingWidthA.Leave, txt_BuildingNbFloorA.Leave, txt_BuildingNbFloorB.Leave, txt_BuildingWidthB.Leave, txt_BuildingLongueurB.Leave, txt_StructureSteelBeamsA.Leave, txt_StructureSteelBeamsB.Leave, txt_StructureSteelBoltsB.Leave, txt_StructureSteelPartsB.Leave, txt_StructureSteelStudsB.Leave, txt_StructureSteelColumnsB.Leave, txt_StructureSteelBoltsA.Leave, txt_StructureSteelPartsA.Leave, txt_StructureSteelStudsA.Leave, txt_StructureSteelColumnsA.Leave, txt_StructureConcreteColumnsB.Leave, txt_StructureConcreteBeamsB.Leave, txt_StructureConcreteColumnsA.Leave, txt_StructureConcreteBeamsA.Leave, txt_ProjetUserA.Leave, txt_TransportSteelDistanceTrainA.Leave, txt_TransportSteelElectricTrainA.Leave, txt_TransportSteelDistanceTruckA.Leave, txt_TransportSteelTruckA.Leave, txt_TransportSteelDistanceTruckB.Leave, txt_TransportSteelTruckB.Leave, txt_TransportSteelDistanceTrainB.Leave, txt_TransportSteelElectricTrainB.Leave, txt_StructureConcreteArmaturesB.Leave, txt_StructureConcreteArmaturesA.Leave, txt_BuildingFloorSurfaceA.Leave, txt_BuildingFloorSurfaceB.Leave, txt_FloorDepthB.Leave, txt_FloorDepthA.Leave, txt_FloorArmaturesB.Leave, txt_FloorTotalConcretePoidsB.Leave, txt_FloorArmaturesA.Leave, txt_FloorTotalConcretePoidsA.Leave, txt_ProjetLabelA.Leave, txt_ProjetCommentaireA.Leave, txt_ProjetCommentaireB.Leave, txt_ProjetLabelB.Leave, txt_ProjetUserB.Leave, txt_ProjetSocieteB.Leave, txt_ProjetProjetB.Leave, txt_TransportConcreteTotalB.Leave, txt_TransportConcreteTotalA.Leave, txt_TransportConcreteMMixerA.Leave, txt_TransportConcreteDMixerB.Leave, txt_TransportConcreteMMixerB.Leave, txt_TransportConcreteDMixerA.Leave, txt_TransportConcreteDRegularB.Leave, txt_TransportConcreteMRegularB.Leave, txt_TransportConcreteDRegularA.Leave, txt_TransportConcreteMRegularA.Leave, txt_StructureWoodBeamsB.Leave, txt_StructureWoodColumnsB.Leave, txt_StructureWoodBeamsA.Leave, txt_StructureWoodColumnsA.Leave, txt_TransportWoodTruckB.Leave, txt_TransportWoodDistanceTrainB.Leave, txt_TransportWoodTrainB.Leave, txt_TransportTotalWoodB.Leave, txt_TransportWoodTruckA.Leave, txt_TransportWoodDistanceTrainA.Leave, txt_TransportWoodTrainA.Leave, txt_TransportTotalWoodA.Leave, txt_TransportWoodDistanceTruckB.Leave, txt_TransportWoodDistanceTruckA.Leave
        GestionLostFocus(sender)
    End Sub

#Region "Background des textbox concernant la saisie de l'utilisateur"
    ''' <summary>
    ''' Read-only text boxes keep their colour when focus leaves, while any other control always
    ''' gets ClrLeaveObject.
    ''' </summary>
    Private Sub GestionLostFocus(ByVal MyObj As Object)
        If TypeOf MyObj Is TextBox Then
            If Not MyObj.readonly Then MyObj.backcolor = ClrLeaveObject
        Else
            MyObj.backcolor = ClrLeaveObject
        End If
    End Sub

    ''' <summary>
    ''' Same rule as GestionLostFocus, with the entry colour.
    ''' </summary>
    Private Sub GestionGotFocus(ByVal MyObj As Object)
        If TypeOf MyObj Is TextBox Then
            If Not MyObj.readonly Then MyObj.backcolor = ClrEnterObject
        Else
            MyObj.backcolor = ClrEnterObject
        End If
    End Sub

#End Region

#Region "Image et message info"

    ''' <summary>
    ''' Shows the info icon and the texts for the hovered control. The key is the control name minus
    ''' its last character, so txt_FloorDepthA and txt_FloorDepthB both read the entry
    ''' txt_FloorDepth. The same text then serves both solutions.
    ''' </summary>
    Private Sub AfficheInfoNew(ByVal MyObj As Object)
        Dim prefixeName As String
        Dim NomObjet As String = MyObj.name
        prefixeName = NomObjet.Substring(0, NomObjet.Length - 1)
        img_Info.Visible = True
        img_Erreur.Visible = False
        Img_Warning.Visible = False
        Img_Bug.Visible = False

        img_Info.Visible = True
        img_Erreur.Visible = False

        ' EtatInfo records that the panel now shows information. EffaceInfo sets it back to Vide.
        EtatInfo = Enu_EtatInfo.Information

        ' A name with no entry in BlocMainInfo or BlocInfo is reported through
        ' GestionErreursDRATATIA; the mouse-over colour is then not applied.
        Try
            etq_MainInfo.Text = BlocMainInfo(prefixeName)
            etq_MainInfo.Visible = True

            Dim tabInfos() As String
            ' The detail text looked up under the same key is split into lines for the multi-line
            ' box.
            RecupereDetailInfo(BlocInfo(prefixeName), tabInfos)
            txt_Info.Lines = tabInfos
            txt_Info.Visible = True

            ' Set last, so the hover colour is applied only when both lookups succeeded.
            MyObj.backcolor = ClrMouseEnter
        Catch ex As Exception
            GestionErreursDRATATIA("Software malfunction", Me.Name & " - AfficheInfo", ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Hides the whole info panel and gives the control back its resting colour. Read-only boxes
    ''' get ClrReadOnly, and an editable box that still has focus gets ClrEnterObject, so moving the
    ''' mouse away does not erase the focus highlight. Everything else gets ClrTxtBoxActiv.
    ''' </summary>
    Private Sub EffaceInfo(ByVal MyObj As Object)
        txt_Info.Visible = False
        img_Info.Visible = False
        img_Erreur.Visible = False
        Img_Warning.Visible = False
        Img_Bug.Visible = False

        etq_MainInfo.Visible = False

        If TypeOf MyObj Is TextBox Then
            If MyObj.readonly Then
                MyObj.backcolor = ClrReadOnly
            Else
                If MyObj.focused Then
                    MyObj.backcolor = ClrEnterObject
                Else
                    MyObj.backcolor = ClrTxtBoxActiv
                End If
            End If
        Else
            MyObj.backcolor = ClrTxtBoxActiv
        End If
        EtatInfo = Enu_EtatInfo.Vide
    End Sub
    ''' <summary>
    ''' Overload that only hides the panel and resets EtatInfo, leaving every control's colour
    ''' untouched.
    ''' </summary>
    Private Sub EffaceInfo()
        txt_Info.Visible = False
        img_Info.Visible = False
        img_Erreur.Visible = False
        Img_Warning.Visible = False
        Img_Bug.Visible = False

        etq_MainInfo.Visible = False

        EtatInfo = Enu_EtatInfo.Vide
    End Sub
#End Region

#End Region

End Class
