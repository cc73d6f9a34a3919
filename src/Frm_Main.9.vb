' Moves per-solution data back and forth between the main form's input panels and two parallel
' arrays of structure objects: MyStructures, which the panels edit, and tabStructures, which the
' rest of the form reads. The Afficher methods read tabStructures for solution 0, and for solution
' 1 when a second solution is active, and write the values into combo boxes and text boxes, with
' quantities formatted by GetStringInUnit. The Transfert methods go the other way: for each
' solution they compare MyStructures fields against tabStructures, call EstModifiee on the target
' once a difference is seen, and then copy the values across. Several display methods set lBuild
' to True while they fill controls and then restore its previous value, so nested display calls
' leave an outer caller's flag in place.
Option Explicit On
Option Strict On

Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class Frm_Main
    Inherits Form

    ''' <summary>
    ''' Copies the building dimensions, floor count and floor area from MyStructures into
    ''' tabStructures. Every field is compared first and assigned afterwards, because the
    ''' comparisons need the old tabStructures values to decide whether to call EstModifiee.
    ''' </summary>
    Private Sub TransfertVariablesPanelBuilding()

        Dim lAreaDefaut As Boolean
        Dim lDefaut As Boolean
        lDefaut = False
        Dim Indice As Integer = 0

        ' A second solution is transferred only in expert mode with two solutions. For example,
        ' with NbSolutions = 2 but lExpert False, Indice stays 0 and only solution 0 is copied.
        If InfoLogiciel.lExpert = True And NbSolutions = 2 Then Indice = 1

        For i = 0 To Indice

            If tabStructures(i).Longueur <> MyStructures(i).Longueur Then lDefaut = True
            If tabStructures(i).Largeur <> MyStructures(i).Largeur Then lDefaut = True
            If tabStructures(i).NbFloor <> MyStructures(i).NbFloor Then lDefaut = True

            ' The default-area flag is True when the first entry of Cmb_BuildingFloorSurfaceA is
            ' selected. That flag is stored on the structure and also compared against the stored
            ' one.
            lAreaDefaut = (Cmb_BuildingFloorSurfaceA.SelectedIndex = 0)
            If tabStructures(i).AreaFloor <> MyStructures(i).AreaFloor Then lDefaut = True
            If tabStructures(i).lAreaDefaut <> lAreaDefaut Then lDefaut = True

            ' EstModifiee runs here before the assignments below. The comparisons above have
            ' already read the old values, so moving the assignments above this point would hide
            ' every change.
            If lDefaut = True Then tabStructures(i).EstModifiee()
            tabStructures(i).Longueur = MyStructures(i).Longueur
            tabStructures(i).Largeur = MyStructures(i).Largeur
            tabStructures(i).NbFloor = MyStructures(i).NbFloor
            tabStructures(i).lAreaDefaut = lAreaDefaut
            tabStructures(i).AreaFloor = MyStructures(i).AreaFloor


        Next


    End Sub

#Region "Panel Dalles et Plancher"

    ''' <summary>
    ''' Fills the floor panel for solution A and, when two solutions exist, for solution B. It shows
    ''' the deck columns first and the concrete columns second, then refreshes the concrete-related
    ''' elements using both floor types.
    ''' </summary>
    Private Sub AfficherVariablesPanelFloor()

        AfficherVariablesFloorSolution(0, Me.cmb_FloorTypeA, Me.Cmb_SteelDeckA, Me.Cmb_FloorSteelEpA, Me.txt_FloorSteelMassUA, Me.txt_FloorSteelMassTA, Me.txt_FloorSteelMinDepthA)
        AfficherVariablesFloorConcreteSolution(0, Me.Cmb_FTypeA, Me.Cmb_FGradeA, Me.txt_FloorDepthA, Me.txt_FloorTotalConcretePoidsA, Me.txt_FloorArmaturesA, Me.txt_FloorTotalMassA)

        ' The second solution is gated on NbSolutions alone here, whereas the building transfer
        ' and the transport display also require expert mode.
        If NbSolutions = 2 Then
            AfficherVariablesFloorSolution(1, Me.cmb_FloorTypeB, Me.Cmb_SteelDeckB, Me.Cmb_FloorSteelEpB, Me.txt_FloorSteelMassUB, Me.txt_FloorSteelMassTB, Me.txt_FloorSteelMinDepthB)
            AfficherVariablesFloorConcreteSolution(1, Me.Cmb_FTypeB, Me.Cmb_FGradeB, Me.txt_FloorDepthB, Me.txt_FloorTotalConcretePoidsB, Me.txt_FloorArmaturesB, Me.txt_FloorTotalMassB)
        End If

        ' Both tabStructures(0) and tabStructures(1) are read whatever NbSolutions is, so the
        ' array must hold two structures even when only one solution is in use.
        MAJ_FloorConcreteElements(tabStructures(0).Floor.Type, tabStructures(1).Floor.Type)

    End Sub

    ''' <summary>
    ''' Shows one solution's floor type, steel deck and deck thickness, then the deck's unit mass,
    ''' total mass and minimum depth. The combo boxes and text boxes are passed in, so the same code
    ''' serves column A and column B.
    ''' </summary>
    Private Sub AfficherVariablesFloorSolution(ByVal Indice As Integer,
                                               ByVal MyCmbTypeFloor As ComboBox, _
                                               ByVal MyCmbBac As ComboBox,
                                               ByVal MyCmbBacEp As ComboBox,
                                               ByVal TxtMassU As TextBox,
                                               ByVal TxtMassT As TextBox,
                                               ByVal TxtMinDepth As TextBox)

        ' The caller's lBuild value is saved and restored at the end rather than reset to False,
        ' so a caller that already set it keeps it set.
        Dim lTempoRemplirCombo As Boolean = lBuild
        Dim lDalle As Boolean = False
        lBuild = True

        'type floor
        Select Case tabStructures(Indice).Floor.Type
            ' The enum values map to combo positions 0 to 4 in this fixed order. A floor type not
            ' listed leaves the current selection untouched, and only PlainSlab marks the floor as
            ' a slab without a deck.
            Case Enu_TypeFloor.PlainSlab
                MyCmbTypeFloor.SelectedIndex = 0
                lDalle = True
            Case Enu_TypeFloor.Composite
                MyCmbTypeFloor.SelectedIndex = 1
            Case Enu_TypeFloor.PermanentFormwork
                MyCmbTypeFloor.SelectedIndex = 2
            Case Enu_TypeFloor.PreFabricated
                MyCmbTypeFloor.SelectedIndex = 3
            Case Enu_TypeFloor.DryFloor
                MyCmbTypeFloor.SelectedIndex = 4
        End Select
        ' Invalidate asks the combo to repaint after its selection was set from code.
        MyCmbTypeFloor.Invalidate()

        'Steel sheet bacs and bac depth
        Dim Ep As Integer = -1
        ' Ep is the index of the deck thickness to select. A plain slab has no deck, so 0 is used
        ' without looking anything up.
        If lDalle = True Then
            Ep = 0
        Else
            ' The thickness index is found in the BacsAcier entry keyed by the deck label, using
            ' the first value of the structure's Epaisseur list. The label must therefore exist in
            ' BacsAcier for every floor type other than a plain slab.
            Ep = BacsAcier(tabStructures(Indice).Bac.Label).GetIndiceEpaisseur(tabStructures(Indice).Bac.Epaisseur(0))
        End If

        ' The deck combo is filled before the thickness combo, which receives the deck label and
        ' Ep. The mass and depth fields are computed from the same label and index, and the labels
        ' are refreshed last.
        RemplirComboBacs(tabStructures(Indice).Floor.Type, MyCmbBac, True, Indice)
        RemplirComboEpBacs(tabStructures(Indice).Floor.Type, MyCmbBacEp, tabStructures(Indice).Bac.Label, Ep)
        MAJ_InfoSteelSheeting(Indice, tabStructures(Indice).Floor.Type, tabStructures(Indice).Bac.Label, Ep, TxtMassU, TxtMassT, TxtMinDepth)
        MAJ_FloorSteelDecksLabels()

        ' Restores lBuild to the value saved on entry.
        lBuild = lTempoRemplirCombo

    End Sub

    ''' <summary>
    ''' Shows one solution's floor concrete: grade, concrete type, slab depth, slab concrete mass,
    ''' reinforcement mass and total floor mass, written into the controls passed in.
    ''' </summary>
    Private Sub AfficherVariablesFloorConcreteSolution(ByVal Indice As Integer, _
                                                   ByVal MyCmbType As ComboBox, _
                                                   ByVal MyCmbGrade As ComboBox, _
                                                   ByVal TxtEpDalle As TextBox, _
                                                   ByVal TxtMasseDalle As TextBox, _
                                                   ByVal TxtArmatures As TextBox, _
                                                   ByVal TxtMassePlancher As TextBox)

        Dim lTempoRemplirCombo As Boolean = lBuild
        lBuild = True

        'CombosConcrete
        Select Case tabStructures(Indice).BetonPlancher.ConcreteGrade
            ' Only the grades C20_25 and C30_37 are mapped, to positions 0 and 1. Any other grade
            ' leaves the grade combo's selection as it was.
            Case Cls_Beton.Enu_ConcreteGrade.C20_25
                MyCmbGrade.SelectedIndex = 0
            Case Cls_Beton.Enu_ConcreteGrade.C30_37
                MyCmbGrade.SelectedIndex = 1
        End Select
        MyCmbGrade.Invalidate()

        Select Case tabStructures(Indice).BetonPlancher.ConcreteType
            ' InSitu_Poured maps to position 0 and Prefabricated to position 1. Any other value
            ' leaves the selection unchanged.
            Case Cls_Beton.Enu_ConcreteType.InSitu_Poured
                MyCmbType.SelectedIndex = 0
            Case Cls_Beton.Enu_ConcreteType.Prefabricated
                MyCmbType.SelectedIndex = 1
        End Select
        MyCmbType.Invalidate()

        'floor slab depth
        TxtEpDalle.Text = GetStringInUnit(tabStructures(Indice).Floor.Depth, Enu_TypeVariable.Dimension, 4, 3, False, False)

        'Masses Concrete
        MAJ_MasseBetonPlancher(Indice, TxtMasseDalle)

        'floor reinforcement
        TxtArmatures.Text = GetStringInUnit(tabStructures(Indice).Floor.MasseArmatures, Enu_TypeVariable.Masse, False, False)

        'masse totale béton plancher
        MAJ_MasseTotalePlancher(Indice, TxtMassePlancher)

        ' Restores lBuild to the value it had before this method ran.
        lBuild = lTempoRemplirCombo

    End Sub

    ''' <summary>
    ''' Copies the floor type, steel deck and floor concrete settings of every active solution from
    ''' MyStructures into tabStructures. A structure is flagged with EstModifiee after its values
    ''' are copied.
    ''' </summary>
    Private Sub TransfertVariablesPanelFloor()

        ' The loop bound is NbSolutions - 1, so one solution gives index 0 only and two give 0 and
        ' 1. There is no expert-mode condition here.
        Dim MaxIndice As Integer = NbSolutions - 1
        Dim lDefaut As Boolean = False

        For i = 0 To MaxIndice

            ' The floor type is compared before it is overwritten on the next line. Swapping the
            ' two lines would always report no change.
            If tabStructures(i).Floor.Type <> MyStructures(i).Floor.Type Then lDefaut = True
            tabStructures(i).Floor.Type = MyStructures(i).Floor.Type
            ' The deck label is assigned directly. TransfertFrom then receives the source deck and
            ' the current lDefaut value.
            tabStructures(i).Bac.Label = MyStructures(i).Bac.Label
            tabStructures(i).Bac.TransfertFrom(MyStructures(i).Bac, lDefaut)

            ' The density settings, slab depth, reinforcement mass, grade and type are all
            ' compared first. The copies follow in a separate block, so each comparison still sees
            ' the old tabStructures value.
            If tabStructures(i).BetonPlancher.RhoCement <> MyStructures(i).BetonPlancher.RhoCement Then lDefaut = True
            If tabStructures(i).BetonPlancher.lDensityDefaut <> MyStructures(i).BetonPlancher.lDensityDefaut Then lDefaut = True
            If tabStructures(i).BetonPlancher.Density <> MyStructures(i).BetonPlancher.Density Then lDefaut = True
            If tabStructures(i).Floor.Depth <> MyStructures(i).Floor.Depth Then lDefaut = True
            If tabStructures(i).Floor.MasseArmatures <> MyStructures(i).Floor.MasseArmatures Then lDefaut = True
            If tabStructures(i).BetonPlancher.ConcreteGrade <> MyStructures(i).BetonPlancher.ConcreteGrade Then lDefaut = True
            If tabStructures(i).BetonPlancher.ConcreteType <> MyStructures(i).BetonPlancher.ConcreteType Then lDefaut = True

            tabStructures(i).BetonPlancher.RhoCement = MyStructures(i).BetonPlancher.RhoCement
            tabStructures(i).BetonPlancher.lDensityDefaut = MyStructures(i).BetonPlancher.lDensityDefaut
            tabStructures(i).BetonPlancher.Density = MyStructures(i).BetonPlancher.Density
            tabStructures(i).Floor.Depth = MyStructures(i).Floor.Depth
            tabStructures(i).Floor.MasseArmatures = MyStructures(i).Floor.MasseArmatures
            tabStructures(i).BetonPlancher.ConcreteGrade = MyStructures(i).BetonPlancher.ConcreteGrade
            tabStructures(i).BetonPlancher.ConcreteType = MyStructures(i).BetonPlancher.ConcreteType

            ' Unlike the building transfer, EstModifiee is called here after the new values are
            ' stored.
            If lDefaut Then tabStructures(i).EstModifiee()

        Next

    End Sub

#End Region

#Region "Panel Pont"

    ''' <summary>
    ''' Fills the bridge structure panel: steel masses, then concrete grade, type and masses, then
    ''' the total structure mass for solution A. Solution B follows the same order when two
    ''' solutions exist.
    ''' </summary>
    Private Sub AfficherVariablesPanelStructuresPont()

        Dim lLastBuild As Boolean = lBuild
        ' lBuild stays True while all bridge controls, including the concrete combos, are set. The
        ' value saved just above is put back at the end.
        lBuild = True

        'SteelStructures
        AfficherVariablesSteelStructuresBridge(0, _
                                               txt_StructureBridgeSteelProfileA, _
                                               txt_StructureBridgeSteelStudsA, _
                                               txt_StructureBridgeSteelEndPlatesA, _
                                               txt_StructureBridgeSteelOSectionsA, _
                                               txt_StructureBridgeSteelORebarA)
        'ConcreteStructure
        AfficherVariablesConcreteStructuresBridge(0, _
                                                  Cmb_StructureBridgeTypeA,
                                                  Cmb_StructureBridgeGradeA, _
                                                  txt_StructureBridgeMassA, _
                                                  txt_StructureBridgeArmaturesA)
        ' The total is written only after the steel and concrete fields for the same solution have
        ' been displayed.
        MAJ_MasseTotaleStructure(0, txt_StructureBridgeTotalA)

        ' The second column is shown whenever two solutions exist, without an expert-mode check.
        If NbSolutions = 2 Then

            'SteelStructures
            AfficherVariablesSteelStructuresBridge(1, _
                                                   txt_StructureBridgeSteelProfileB, _
                                                   txt_StructureBridgeSteelStudsB, _
                                                   txt_StructureBridgeSteelEndPlatesB, _
                                                   txt_StructureBridgeSteelOSectionsB, _
                                                   txt_StructureBridgeSteelORebarB)
            'ConcreteStructure
            AfficherVariablesConcreteStructuresBridge(1, _
                                                      Cmb_StructureBridgeTypeB,
                                                      Cmb_StructureBridgeGradeB, _
                                                      txt_StructureBridgeMassB, _
                                                      txt_StructureBridgeArmaturesB)
            MAJ_MasseTotaleStructure(1, txt_StructureBridgeTotalB)
        End If

        ' Restores the lBuild value saved on entry.
        lBuild = lLastBuild

    End Sub

    ''' <summary>
    ''' Writes the five bridge steel masses of one solution as mass strings. This method does not
    ''' change lBuild and touches only text boxes.
    ''' </summary>
    Private Sub AfficherVariablesSteelStructuresBridge(ByVal Indice As Integer, _
                                                       ByVal TxtProfile As TextBox, _
                                                       ByVal TxtStuds As TextBox, _
                                                       ByVal TxtEndPlates As TextBox, _
                                                       ByVal TxtOSections As TextBox, _
                                                       ByVal TxtORebar As TextBox)

        TxtProfile.Text = GetStringInUnit(tabStructures(Indice).mBrSteelProfiles, Enu_TypeVariable.Masse, False, False)
        TxtStuds.Text = GetStringInUnit(tabStructures(Indice).mBrSteelStuds, Enu_TypeVariable.Masse, False, False)
        TxtEndPlates.Text = GetStringInUnit(tabStructures(Indice).mBrSteelEndPlates, Enu_TypeVariable.Masse, False, False)
        TxtOSections.Text = GetStringInUnit(tabStructures(Indice).mBrSteelOSections, Enu_TypeVariable.Masse, False, False)
        TxtORebar.Text = GetStringInUnit(tabStructures(Indice).mBrSteelORebar, Enu_TypeVariable.Masse, False, False)

    End Sub

    ''' <summary>
    ''' Shows the bridge concrete grade and type with the same index mapping as the floor concrete.
    ''' It reads BetonStructure and mConcreteArmatures, the same fields that the building structure
    ''' panel displays.
    ''' </summary>
    Private Sub AfficherVariablesConcreteStructuresBridge(ByVal Indice As Integer, _
                                                          ByVal MyCmbType As ComboBox, _
                                                          ByVal MyCmbGrade As ComboBox, _
                                                          ByVal TxtMass As TextBox, _
                                                          ByVal TxtArmatures As TextBox)
        Select Case tabStructures(Indice).BetonStructure.ConcreteGrade
            Case Cls_Beton.Enu_ConcreteGrade.C20_25
                MyCmbGrade.SelectedIndex = 0
            Case Cls_Beton.Enu_ConcreteGrade.C30_37
                MyCmbGrade.SelectedIndex = 1
        End Select
        MyCmbGrade.Invalidate()

        Select Case tabStructures(Indice).BetonStructure.ConcreteType
            Case Cls_Beton.Enu_ConcreteType.InSitu_Poured
                MyCmbType.SelectedIndex = 0
            Case Cls_Beton.Enu_ConcreteType.Prefabricated
                MyCmbType.SelectedIndex = 1
        End Select
        MyCmbType.Invalidate()

        ' The concrete mass shown is the bridge-specific mBrConcrete. The reinforcement mass comes
        ' from the shared mConcreteArmatures.
        TxtMass.Text = GetStringInUnit(tabStructures(Indice).mBrConcrete, Enu_TypeVariable.Masse, False, False)
        TxtArmatures.Text = GetStringInUnit(tabStructures(Indice).mConcreteArmatures, Enu_TypeVariable.Masse, False, False)

    End Sub

    ''' <summary>
    ''' Copies the five bridge steel masses of each active solution into tabStructures, calling
    ''' EstModifiee before the copy once a difference has been found.
    ''' </summary>
    Private Sub TransfertVariablesPanelStructureBridgeSteel()

        Dim lDefaut As Boolean = False
        Dim MaxIndice As Integer = NbSolutions - 1

        For i = 0 To MaxIndice

            ' These are plain inequality tests on the stored values. An exact match is required
            ' for a field to count as unchanged.
            If MyStructures(i).mBrSteelEndPlates <> tabStructures(i).mBrSteelEndPlates Then lDefaut = True
            If MyStructures(i).mBrSteelORebar <> tabStructures(i).mBrSteelORebar Then lDefaut = True
            If MyStructures(i).mBrSteelOSections <> tabStructures(i).mBrSteelOSections Then lDefaut = True
            If MyStructures(i).mBrSteelProfiles <> tabStructures(i).mBrSteelProfiles Then lDefaut = True
            If MyStructures(i).mBrSteelStuds <> tabStructures(i).mBrSteelStuds Then lDefaut = True

            ' The flag has to be tested before the assignments below, because after them the two
            ' arrays hold equal values.
            If lDefaut Then tabStructures(i).EstModifiee()

            tabStructures(i).mBrSteelEndPlates = MyStructures(i).mBrSteelEndPlates
            tabStructures(i).mBrSteelORebar = MyStructures(i).mBrSteelORebar
            tabStructures(i).mBrSteelOSections = MyStructures(i).mBrSteelOSections
            tabStructures(i).mBrSteelProfiles = MyStructures(i).mBrSteelProfiles
            tabStructures(i).mBrSteelStuds = MyStructures(i).mBrSteelStuds

        Next

    End Sub

    ''' <summary>
    ''' Copies the bridge concrete mass, the reinforcement mass and the BetonStructure grade and
    ''' type for each active solution.
    ''' </summary>
    Private Sub TransfertVariablesPanelStructureBridgeConcrete()

        Dim lDefaut As Boolean = False
        Dim MaxIndice As Integer = NbSolutions - 1

        For i = 0 To MaxIndice

            ' Grade and type are written into BetonStructure, and the reinforcement into
            ' mConcreteArmatures, which the building concrete transfer also writes. Whichever
            ' transfer runs last leaves its values in place.
            If MyStructures(i).mBrConcrete <> tabStructures(i).mBrConcrete Then lDefaut = True
            If MyStructures(i).mConcreteArmatures <> tabStructures(i).mConcreteArmatures Then lDefaut = True
            If MyStructures(i).BetonStructure.ConcreteGrade <> tabStructures(i).BetonStructure.ConcreteGrade Then lDefaut = True
            If MyStructures(i).BetonStructure.ConcreteType <> tabStructures(i).BetonStructure.ConcreteType Then lDefaut = True

            ' EstModifiee is called before the copy, while the compared values still differ.
            If lDefaut Then tabStructures(i).EstModifiee()

            tabStructures(i).mBrConcrete = MyStructures(i).mBrConcrete
            tabStructures(i).mConcreteArmatures = MyStructures(i).mConcreteArmatures
            tabStructures(i).BetonStructure.ConcreteGrade = MyStructures(i).BetonStructure.ConcreteGrade
            tabStructures(i).BetonStructure.ConcreteType = MyStructures(i).BetonStructure.ConcreteType

        Next

    End Sub

#End Region

#Region "Panel Structures"

    ''' <summary>
    ''' Fills the building structure panel. For each solution it shows the steel, concrete and wood
    ''' masses in that order, and the wood step also writes the total.
    ''' </summary>
    Private Sub AfficherVariablesPanelStructures()

        Dim lLastBuild As Boolean = lBuild
        lBuild = True

        'SteelStructures
        AfficherVariablesSteelStructuresSolution(0, _
                                                 txt_StructureSteelBeamsA, _
                                                 txt_StructureSteelColumnsA, _
                                                 txt_StructureSteelStudsA, _
                                                 txt_StructureSteelPartsA, _
                                                 txt_StructureSteelBoltsA)
        'ConcreteStructure
        AfficherVariablesConcreteStructureSolution(0, Cmb_StructureTypeA, _
                                      Cmb_StructureGradeA, _
                                      txt_StructureConcreteBeamsA, _
                                      txt_StructureConcreteColumnsA, _
                                      txt_StructureConcreteArmaturesA)

        'WoodStructure
        AfficherVariablesWoodStructureSolution(0, txt_StructureWoodBeamsA, txt_StructureWoodColumnsA, txt_StructureTotalA)

        ' Solution B is shown only when NbSolutions is 2.
        If NbSolutions = 2 Then

            'SteelStructures
            AfficherVariablesSteelStructuresSolution(1, txt_StructureSteelBeamsB, _
                                                   txt_StructureSteelColumnsB, _
                                                   txt_StructureSteelStudsB, _
                                                   txt_StructureSteelPartsB, _
                                                   txt_StructureSteelBoltsB)

            'ConcreteStructure
            AfficherVariablesConcreteStructureSolution(1, Cmb_StructureTypeB, _
                                      Cmb_StructureGradeB, _
                                      txt_StructureConcreteBeamsB, _
                                      txt_StructureConcreteColumnsB, _
                                      txt_StructureConcreteArmaturesB)

            'WoodStructure
            AfficherVariablesWoodStructureSolution(1, txt_StructureWoodBeamsB, txt_StructureWoodColumnsB, txt_StructureTotalB)

        End If

        ' Restores the lBuild value captured on entry.
        lBuild = lLastBuild

    End Sub

    ''' <summary>
    ''' Writes one solution's steel masses for beams, columns, parts, studs and bolts. Each value is
    ''' formatted as a mass by GetStringInUnit.
    ''' </summary>
    Private Sub AfficherVariablesSteelStructuresSolution(ByVal Indice As Integer, _
                                                         ByVal txtBeams As TextBox, _
                                                         ByVal txtColumns As TextBox, _
                                                         ByVal txtStuds As TextBox, _
                                                         ByVal txtParts As TextBox, _
                                                         ByVal txtBolts As TextBox)

        txtBeams.Text = GetStringInUnit(tabStructures(Indice).mSteelBeam, Enu_TypeVariable.Masse, False, False)
        txtColumns.Text = GetStringInUnit(tabStructures(Indice).mSteelColumns, Enu_TypeVariable.Masse, False, False)
        txtParts.Text = GetStringInUnit(tabStructures(Indice).mSteelParts, Enu_TypeVariable.Masse, False, False)
        txtStuds.Text = GetStringInUnit(tabStructures(Indice).mSteelStuds, Enu_TypeVariable.Masse, False, False)
        txtBolts.Text = GetStringInUnit(tabStructures(Indice).mSteelBolts, Enu_TypeVariable.Masse, False, False)

    End Sub

    ''' <summary>
    ''' Shows the structural concrete grade, type, beam and column masses and reinforcement mass for
    ''' one solution. The grade and type mapping matches the one used for floors.
    ''' </summary>
    Private Sub AfficherVariablesConcreteStructureSolution(ByVal Indice As Integer, _
                                                  ByVal MyCmbType As ComboBox, _
                                                  ByVal MyCmbGrade As ComboBox, _
                                                  ByVal TxtMBeams As TextBox, _
                                                  ByVal TxtMColumns As TextBox, _
                                                  ByVal TxtMArmatures As TextBox)

        ' This saves and sets lBuild even though AfficherVariablesPanelStructures has already set
        ' it. Restoring the saved value at the end keeps the outer True in place.
        Dim lLastBuild As Boolean = lBuild
        lBuild = True

        Select Case tabStructures(Indice).BetonStructure.ConcreteGrade
            Case Cls_Beton.Enu_ConcreteGrade.C20_25
                MyCmbGrade.SelectedIndex = 0
            Case Cls_Beton.Enu_ConcreteGrade.C30_37
                MyCmbGrade.SelectedIndex = 1
        End Select
        MyCmbGrade.Invalidate()

        Select Case tabStructures(Indice).BetonStructure.ConcreteType
            Case Cls_Beton.Enu_ConcreteType.InSitu_Poured
                MyCmbType.SelectedIndex = 0
            Case Cls_Beton.Enu_ConcreteType.Prefabricated
                MyCmbType.SelectedIndex = 1
        End Select
        MyCmbType.Invalidate()

        TxtMBeams.Text = GetStringInUnit(tabStructures(Indice).mConcreteBeams, Enu_TypeVariable.Masse, False, False)
        TxtMColumns.Text = GetStringInUnit(tabStructures(Indice).mConcreteColumns, Enu_TypeVariable.Masse, False, False)
        TxtMArmatures.Text = GetStringInUnit(tabStructures(Indice).mConcreteArmatures, Enu_TypeVariable.Masse, False, False)

        lBuild = lLastBuild

    End Sub

    ''' <summary>
    ''' Writes the wood beam and column masses, then the total structure mass. It is always called
    ''' last for a solution, so the total is the final field updated.
    ''' </summary>
    Private Sub AfficherVariablesWoodStructureSolution(ByVal Indice As Integer, _
                                                       ByVal TxtMBeams As TextBox, _
                                                       ByVal TxtMColumns As TextBox, _
                                                       ByVal TxtTotal As TextBox)

        TxtMBeams.Text = GetStringInUnit(tabStructures(Indice).mWoodBeams, Enu_TypeVariable.Masse, False, False)
        TxtMColumns.Text = GetStringInUnit(tabStructures(Indice).mWoodColumns, Enu_TypeVariable.Masse, False, False)

        ' Because this total update sits inside the wood method, skipping the wood call for a
        ' solution would leave that solution's total unrefreshed.
        MAJ_MasseTotaleStructure(Indice, TxtTotal)


    End Sub

    ''' <summary>Transfert des variables Acier des panels d'Interface vers les variables globales (tabStructures)</summary>
    Private Sub TransfertVariablesPanelStructureSteel()

        Dim lDefaut As Boolean = True
        Dim MaxIndice As Integer = NbSolutions - 1
        lDefaut = False

        ' Each active solution is handled in turn: its five steel masses are compared, EstModifiee
        ' is called if needed, and then the masses are copied.
        For i = 0 To MaxIndice

            If MyStructures(i).mSteelBeam <> tabStructures(i).mSteelBeam Then lDefaut = True
            If MyStructures(i).mSteelBolts <> tabStructures(i).mSteelBolts Then lDefaut = True
            If MyStructures(i).mSteelColumns <> tabStructures(i).mSteelColumns Then lDefaut = True
            If MyStructures(i).mSteelParts <> tabStructures(i).mSteelParts Then lDefaut = True
            If MyStructures(i).mSteelStuds <> tabStructures(i).mSteelStuds Then lDefaut = True

            ' EstModifiee runs before the copy; once the values are assigned, the arrays would
            ' match and the change would no longer be detectable.
            If lDefaut Then tabStructures(i).EstModifiee()

            tabStructures(i).mSteelBeam = MyStructures(i).mSteelBeam
            tabStructures(i).mSteelBolts = MyStructures(i).mSteelBolts
            tabStructures(i).mSteelColumns = MyStructures(i).mSteelColumns
            tabStructures(i).mSteelParts = MyStructures(i).mSteelParts
            tabStructures(i).mSteelStuds = MyStructures(i).mSteelStuds

        Next

    End Sub

    ''' <summary>Transfert des variables Béton des panels d'Interface vers les variables globales (tabStructures)</summary>
    Private Sub TransfertVariablesPanelStructureConcrete()

        Dim lDefaut As Boolean = True
        Dim MaxIndice As Integer = NbSolutions - 1
        lDefaut = False

        For i = 0 To MaxIndice

            ' The BetonStructure density settings are compared along with the structure masses, so
            ' a change to the cement density or the default-density flag alone is enough to
            ' trigger EstModifiee.
            If tabStructures(i).BetonStructure.RhoCement <> MyStructures(i).BetonStructure.RhoCement Then lDefaut = True
            If tabStructures(i).BetonStructure.lDensityDefaut <> MyStructures(i).BetonStructure.lDensityDefaut Then lDefaut = True
            If tabStructures(i).BetonStructure.Density <> MyStructures(i).BetonStructure.Density Then lDefaut = True
            If tabStructures(i).mConcreteArmatures <> MyStructures(i).mConcreteArmatures Then lDefaut = True
            If tabStructures(i).mConcreteBeams <> MyStructures(i).mConcreteBeams Then lDefaut = True
            If tabStructures(i).mConcreteColumns <> MyStructures(i).mConcreteColumns Then lDefaut = True
            If tabStructures(i).BetonStructure.ConcreteGrade <> MyStructures(i).BetonStructure.ConcreteGrade Then lDefaut = True
            If tabStructures(i).BetonStructure.ConcreteType <> MyStructures(i).BetonStructure.ConcreteType Then lDefaut = True

            ' The flag is checked before the copy block, which overwrites the values the
            ' comparisons depend on.
            If lDefaut Then tabStructures(i).EstModifiee()

            ' The density, masses, grade and type are copied unconditionally, whether or not a
            ' difference was detected.
            tabStructures(i).BetonStructure.RhoCement = MyStructures(i).BetonStructure.RhoCement
            tabStructures(i).BetonStructure.lDensityDefaut = MyStructures(i).BetonStructure.lDensityDefaut
            tabStructures(i).BetonStructure.Density = MyStructures(i).BetonStructure.Density
            tabStructures(i).mConcreteArmatures = MyStructures(i).mConcreteArmatures
            tabStructures(i).mConcreteBeams = MyStructures(i).mConcreteBeams
            tabStructures(i).mConcreteColumns = MyStructures(i).mConcreteColumns
            tabStructures(i).BetonStructure.ConcreteGrade = MyStructures(i).BetonStructure.ConcreteGrade
            tabStructures(i).BetonStructure.ConcreteType = MyStructures(i).BetonStructure.ConcreteType

        Next

    End Sub

    ''' <summary>Transfert des variables Bois des panels d'Interface vers les variables globales (tabStructures)</summary>
    Private Sub TransfertVariablesPanelStructureWood()

        Dim lDefaut As Boolean = True
        Dim MaxIndice As Integer = NbSolutions - 1
        lDefaut = False

        For i = 0 To MaxIndice

            ' Only the wood beam and column masses are compared and copied.
            If MyStructures(i).mWoodBeams <> tabStructures(i).mWoodBeams Then lDefaut = True
            If MyStructures(i).mWoodColumns <> tabStructures(i).mWoodColumns Then lDefaut = True

            ' As in the other transfers, EstModifiee is called before the copy.
            If lDefaut Then tabStructures(i).EstModifiee()

            tabStructures(i).mWoodBeams = MyStructures(i).mWoodBeams
            tabStructures(i).mWoodColumns = MyStructures(i).mWoodColumns

        Next

    End Sub

#End Region

    ''' <summary>
    ''' Places the info panel along the bottom of the client area with 8-pixel margins. For example,
    ''' a 600 by 400 client with HINFO = 80 gives Left 8, Width 584, Height 80 and Top 312.
    ''' </summary>
    Private Sub PreparePanelInfos()

        Pan_Info.Left = 8
        ' Subtracting 16 leaves an 8-pixel gap on each side, matching the Left of 8.
        Pan_Info.Width = Me.ClientRectangle.Width - 16
        Pan_Info.Height = CInt(80)
        ' The top is measured up from the client bottom by HINFO plus an 8-pixel margin, while the
        ' height itself is fixed at 80.
        Pan_Info.Top = CInt(Me.ClientRectangle.Height - HINFO - 8)

    End Sub

    ''' <summary>
    ''' Fills the transport panel with steel, concrete and wood transport values for solution A, and
    ''' for solution B in expert mode with two solutions. It then refreshes the steel transport
    ''' panels while lBuild is still True.
    ''' </summary>
    Private Sub AfficherVariablesPanelTransports()

        Dim lTempoRemplirCombo As Boolean = lBuild
        lBuild = True

        'Steel      
        AfficherVariableTransportsSolution(0, Me.txt_TransportTotalSteelA, Me.cmb_TransportSteelMethodA, _
                                           Me.txt_TransportSteelElectricTrainA, _
                                           Me.txt_TransportSteelDistanceTrainA, _
                                           Me.txt_TransportSteelTruckA, Me.txt_TransportSteelDistanceTruckA)
        'Béton
        AfficherVariablesTransportConcreteSolution(0, Me.txt_TransportConcreteTotalA, _
                                        Me.txt_TransportConcreteMMixerA, _
                                        Me.txt_TransportConcreteDMixerA, _
                                        Me.txt_TransportConcreteMRegularA, _
                                        Me.txt_TransportConcreteDRegularA)
        'Bois
        AfficherVariablesTransportWoodSolution(0, Me.txt_TransportTotalWoodA, Me.txt_TransportWoodTrainA, Me.txt_TransportWoodDistanceTrainA, _
                                            Me.txt_TransportWoodTruckA, Me.txt_TransportWoodDistanceTruckA)

        ' Solution B is shown only when expert mode is on and two solutions exist, the same
        ' condition the building transfer uses.
        If InfoLogiciel.lExpert = True And NbSolutions = 2 Then

            'Steel      
            AfficherVariableTransportsSolution(1, Me.txt_TransportTotalSteelB, Me.cmb_TransportSteelMethodB, _
                                               Me.txt_TransportSteelElectricTrainB, _
                                               Me.txt_TransportSteelDistanceTrainB, _
                                               Me.txt_TransportSteelTruckB, Me.txt_TransportSteelDistanceTruckB)
            'Béton
            AfficherVariablesTransportConcreteSolution(1, Me.txt_TransportConcreteTotalB, _
                                        Me.txt_TransportConcreteMMixerB, _
                                        Me.txt_TransportConcreteDMixerB, _
                                        Me.txt_TransportConcreteMRegularB, _
                                        Me.txt_TransportConcreteDRegularB)
            'Bois
            AfficherVariablesTransportWoodSolution(1, Me.txt_TransportTotalWoodB, Me.txt_TransportWoodTrainB, Me.txt_TransportWoodDistanceTrainB, _
                                            Me.txt_TransportWoodTruckB, Me.txt_TransportWoodDistanceTruckB)
        End If

        ' This runs after both columns are filled and before lBuild is restored, so any control
        ' changes it makes still happen with lBuild set.
        MAJ_AffichagePanelsTransportSteel()

        ' Restores the lBuild value saved at the start of the method.
        lBuild = lTempoRemplirCombo

    End Sub

End Class
