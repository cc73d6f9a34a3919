' Lays out and fills the variable-entry panels of the main form. AffichePanelEnCours hides every
' input panel and shows the one chosen by PanelEnCours. AffichePanel sizes it, a Prepare routine
' arranges its controls, and an Afficher routine copies values from tabStructures into them. The
' structure, bridge and transport Prepare routines share one scheme: section headings are 10
' pixels from the left and as wide as the panel's client width minus HLPIDXGENERAL. When
' NbSolutions = 2 they also show a second column, colour the two columns with ClrSolutionA and
' ClrSolutionB, and move the units panel to the right of column 2. InfoLogiciel.lExpert further
' hides or shows the concrete and wood sections. The project panel also has a transfer path that
' writes the text boxes back into tabStructures with the same index-to-control pairing used for
' display.
Imports System.Math
Imports DRATATIA.Mod_Outils
Imports DRATATIA.Mod_Declarations
Imports DRATATIA.Mod_Sauvegarde

Partial Public Class Frm_Main
    Inherits System.Windows.Forms.Form


#Region "Variables Panel"

    ''' <summary>
    ''' Lays out the bridge structure page from the current control sizes. It reads
    ''' Pan_StructureBridge.ClientRectangle.Width, so the panel must already have its final width,
    ''' which AffichePanel sets just before this call. The total strip is made one pixel taller than
    ''' the steel heading, and its contents are centred vertically inside it.
    ''' </summary>
    Private Sub PreparePanelStructureBridge()

        ' Page de saisie des variables : structures => pont
        ' Panneaux Béton et Acier
        etq_StructureBridgeSteel.Left = 10
        etq_StructureBridgeSteel.Width = Pan_StructureBridge.ClientRectangle.Width - HLPIDXGENERAL
        etq_StructureBridgeConcrete.Left = etq_StructureBridgeSteel.Left
        etq_StructureBridgeConcrete.Width = etq_StructureBridgeSteel.Width
        Pan_StructureBridgeTotal.Left = etq_StructureBridgeSteel.Left
        Pan_StructureBridgeTotal.Width = etq_StructureBridgeSteel.Width
        Pan_StructureBridgeTotal.Height = etq_StructureBridgeSteel.Height + 1
        ' CInt rounds a half to the nearest even number: with a 25-pixel client height and a
        ' 20-pixel label, (25 - 20) / 2 = 2.5 becomes 2.
        etq_StructureBridgeTotal.Top = CInt((Pan_StructureBridgeTotal.ClientRectangle.Height - etq_StructureBridgeTotal.Height) / 2)
        etq_UnitsStructureBridgeTotal.Top = CInt((Pan_StructureBridgeTotal.ClientRectangle.Height - etq_UnitsStructureBridgeTotal.Height) / 2)
        ' The child's Left is added to its container's Left, and Pan_StructureBridgeTotal.Left is
        ' then subtracted, so the total label lines up under the etq_StructureBridgeSteelProfile
        ' column when both panels share one parent.
        etq_StructureBridgeTotal.Left = Pan_StructureBridgeConcreteLabels.Left + etq_StructureBridgeSteelProfile.Left - Pan_StructureBridgeTotal.Left
        etq_StructureBridgeTotal.Width = etq_StructureBridgeSteelProfile.Width
        ' Total box A takes the same horizontal offset and width as the armature box in the first
        ' concrete column, so the total reads under that column.
        txt_StructureBridgeTotalA.Left = Pan_StructureBridgeConcreteVariables1.Left + txt_StructureBridgeArmaturesA.Left - Pan_StructureBridgeTotal.Left
        txt_StructureBridgeTotalA.Width = txt_StructureBridgeArmaturesA.Width
        txt_StructureBridgeTotalA.Top = CInt((Pan_StructureBridgeTotal.ClientRectangle.Height - txt_StructureBridgeTotalA.Height) / 2)
        txt_StructureBridgeTotalB.Top = txt_StructureBridgeTotalA.Top
        txt_StructureBridgeTotalB.Width = txt_StructureBridgeTotalA.Width
        ' Total box B uses the second concrete column as its reference container; its top and
        ' width are copied from box A so both totals sit on one row.
        txt_StructureBridgeTotalB.Left = Pan_StructureBridgeConcreteVariables2.Left + txt_StructureBridgeArmaturesA.Left - Pan_StructureBridgeTotal.Left
        ' Gestion de 1 ou 2 solutions
        Dim lSave As Boolean = (NbSolutions = 2)

        ' The second-solution controls are visible only when NbSolutions is exactly 2; any other
        ' value hides them.
        etq_StructureBridgeSolutionA.Visible = lSave
        etq_StructureBridgeSolutionB.Visible = lSave
        Pan_StructureBridgeSteelVariables2.Visible = lSave
        Pan_StructureBridgeConcreteVariables2.Visible = lSave
        txt_StructureBridgeTotalB.Visible = lSave

        ' Combo grade
        Cmb_StructureBridgeGradeA.Items.Clear()
        ' Each combo is cleared before it is filled, so calling this routine again never
        ' duplicates entries; column A always gets the two grade strings and the strInSitu and
        ' strPrefab types.
        Cmb_StructureBridgeGradeA.Items.Add("C20/25")
        Cmb_StructureBridgeGradeA.Items.Add("C30/37")
        ' Combo type d'ouvrage béton
        Cmb_StructureBridgeTypeA.Items.Clear()
        Cmb_StructureBridgeTypeA.Items.Add(strInSitu)
        Cmb_StructureBridgeTypeA.Items.Add(strPrefab)

        ' The B combos are rebuilt only in two-solution mode; otherwise they keep whatever items
        ' they already had.
        If lSave Then
            ' Combo grade
            Cmb_StructureBridgeGradeB.Items.Clear()
            Cmb_StructureBridgeGradeB.Items.Add("C20/25")
            Cmb_StructureBridgeGradeB.Items.Add("C30/37")
            ' Combo type d'ouvrage béton
            Cmb_StructureBridgeTypeB.Items.Clear()
            Cmb_StructureBridgeTypeB.Items.Add(strInSitu)
            Cmb_StructureBridgeTypeB.Items.Add(strPrefab)
            ' Positionnement des variables
            Pan_UnitsStructureBridgeSteel.Left = Pan_StructureBridgeSteelVariables2.Left + Pan_StructureBridgeSteelVariables2.Width + 1
            ' The units panels are placed one pixel to the right of the last visible variables
            ' column, which is column 2 here.
            Pan_UnitsStructureBridgeConcrete.Left = Pan_StructureBridgeConcreteVariables2.Left + Pan_StructureBridgeConcreteVariables2.Width + 1
            ' Gestion des couleurs de fond
            Pan_StructureBridgeSteelVariables1.BackColor = ClrSolutionA
            ' In two-solution mode each column gets its solution colour and a single border, so
            ' the A and B values are visually separated.
            Pan_StructureBridgeSteelVariables1.BorderStyle = BorderStyle.FixedSingle
            Pan_StructureBridgeSteelVariables2.BackColor = ClrSolutionB
            Pan_StructureBridgeSteelVariables2.BorderStyle = BorderStyle.FixedSingle
            Pan_StructureBridgeConcreteVariables2.BackColor = ClrSolutionB
            Pan_StructureBridgeConcreteVariables2.BorderStyle = BorderStyle.FixedSingle
            Pan_StructureBridgeConcreteVariables1.BackColor = ClrSolutionA
            Pan_StructureBridgeConcreteVariables1.BorderStyle = BorderStyle.FixedSingle
        Else
            ' Positionnement des variables
            Pan_UnitsStructureBridgeSteel.Left = Pan_StructureBridgeSteelVariables1.Left + Pan_StructureBridgeSteelVariables1.Width + 1
            ' With one solution, the units panels follow column 1, and the columns take the
            ' background of Pan_BuildingLabels and the border style in PanStyleBorder.
            Pan_UnitsStructureBridgeConcrete.Left = Pan_StructureBridgeConcreteVariables1.Left + Pan_StructureBridgeConcreteVariables1.Width + 1
            ' Gestion des couleurs de fond
            Pan_StructureBridgeSteelVariables1.BackColor = Pan_BuildingLabels.BackColor
            Pan_StructureBridgeSteelVariables1.BorderStyle = PanStyleBorder
            Pan_StructureBridgeSteelVariables2.BackColor = Pan_BuildingLabels.BackColor
            Pan_StructureBridgeSteelVariables2.BorderStyle = PanStyleBorder
            Pan_StructureBridgeConcreteVariables1.BackColor = Pan_BuildingLabels.BackColor
            Pan_StructureBridgeConcreteVariables1.BorderStyle = PanStyleBorder
            Pan_StructureBridgeConcreteVariables1.BackColor = Pan_BuildingLabels.BackColor
            Pan_StructureBridgeConcreteVariables1.BorderStyle = PanStyleBorder
        End If
        ' This must run after the If block, because it reads Pan_UnitsStructureBridgeConcrete.Left
        ' as set in one of the two branches; the result is then converted into total-strip
        ' coordinates.
        etq_UnitsStructureBridgeTotal.Left = Pan_UnitsStructureBridgeConcrete.Left + etq_UnitsStructureBridgeConcreteArmatures.Left - Pan_StructureBridgeTotal.Left
    End Sub
    ''' <summary>
    ''' Lays out the building structure page, using the same scheme as the bridge page plus a wood
    ''' section. The concrete and wood sections appear only in expert mode, and the total strip's
    ''' vertical position depends on which sections are visible.
    ''' </summary>
    Private Sub PreparePanelStructure()

        ' Page de saisie des variables : structures
        ' Panneaux Béton, Acier
        etq_StructureSteel.Left = 10
        etq_StructureSteel.Width = Pan_Structure.ClientRectangle.Width - HLPIDXGENERAL
        etq_StructureConcrete.Left = etq_StructureSteel.Left
        etq_StructureConcrete.Width = etq_StructureSteel.Width
        etq_StructureWood.Left = etq_StructureSteel.Left
        etq_StructureWood.Width = etq_StructureSteel.Width
        Pan_StructureTotal.Left = etq_StructureSteel.Left
        Pan_StructureTotal.Width = etq_StructureSteel.Width
        Pan_StructureTotal.Height = etq_StructureSteel.Height + 1
        ' The total label and its units label are centred in the strip, with CInt rounding a half
        ' to the nearest even number.
        etq_StructureTotal.Top = CInt((Pan_StructureTotal.ClientRectangle.Height - etq_StructureTotal.Height) / 2)
        etq_UnitsStructureTotal.Top = CInt((Pan_StructureTotal.ClientRectangle.Height - etq_UnitsStructureTotal.Height) / 2)
        ' The total label is aligned with the etq_StructureSteelBeams column, offset by the
        ' concrete labels container and shifted into Pan_StructureTotal coordinates.
        etq_StructureTotal.Left = Pan_StructureConcreteLabels.Left + etq_StructureSteelBeams.Left - Pan_StructureTotal.Left
        etq_StructureTotal.Width = etq_StructureSteelBeams.Width
        ' Total box A follows the concrete columns box of column 1, so the total lines up with
        ' that column.
        txt_StructureTotalA.Left = Pan_StructureConcreteVariables1.Left + txt_StructureConcreteColumnsA.Left - Pan_StructureTotal.Left
        txt_StructureTotalA.Width = txt_StructureConcreteColumnsA.Width
        txt_StructureTotalA.Top = CInt((Pan_StructureTotal.ClientRectangle.Height - txt_StructureTotalA.Height) / 2)
        txt_StructureTotalB.Top = txt_StructureTotalA.Top
        txt_StructureTotalB.Width = txt_StructureTotalA.Width
        ' Total box B follows the concrete columns box of column 2 and shares box A's top and
        ' width.
        txt_StructureTotalB.Left = Pan_StructureConcreteVariables2.Left + txt_StructureConcreteColumnsB.Left - Pan_StructureTotal.Left
        ' Gestion de symboles de 1 ou 2 solutions
        Dim lSave As Boolean = (NbSolutions = 2)

        etq_StructureSolutionA.Visible = lSave
        etq_StructureSolutionB.Visible = lSave
        Pan_StructureSteelVariables2.Visible = lSave
        ' The second concrete and wood columns need both two solutions and expert mode, while
        ' steel column 2 needs only two solutions; for example, NbSolutions = 2 without expert
        ' mode shows steel A and B but neither concrete nor wood.
        Pan_StructureConcreteVariables2.Visible = (lSave And InfoLogiciel.lExpert)
        Pan_StructureWoodVariables2.Visible = (lSave And InfoLogiciel.lExpert)
        ' Outside expert mode the whole concrete and wood sections (headings, labels, column 1 and
        ' units) are hidden, leaving only the steel section.
        Pan_StructureConcreteLabels.Visible = InfoLogiciel.lExpert
        Pan_StructureConcreteVariables1.Visible = InfoLogiciel.lExpert
        Pan_UnitsStructureConcrete.Visible = InfoLogiciel.lExpert
        etq_StructureConcrete.Visible = InfoLogiciel.lExpert
        Pan_StructureWoodLabels.Visible = InfoLogiciel.lExpert
        Pan_StructureWoodVariables1.Visible = InfoLogiciel.lExpert
        Pan_UnitsStructureWood.Visible = InfoLogiciel.lExpert
        etq_StructureWood.Visible = InfoLogiciel.lExpert
        txt_StructureTotalB.Visible = lSave
        ' Combo grade
        Cmb_StructureGradeA.Items.Clear()
        ' Column A's grade and type combos are always rebuilt from empty with two fixed entries
        ' each.
        Cmb_StructureGradeA.Items.Add("C20/25")
        Cmb_StructureGradeA.Items.Add("C30/37")
        ' Combo type d'ouvrage béton
        Cmb_StructureTypeA.Items.Clear()
        Cmb_StructureTypeA.Items.Add(strInSitu)
        Cmb_StructureTypeA.Items.Add(strPrefab)

        ' The B combos and the second-column layout are set only when two solutions are active.
        If lSave Then
            ' Combo grade
            Cmb_StructureGradeB.Items.Clear()
            Cmb_StructureGradeB.Items.Add("C20/25")
            Cmb_StructureGradeB.Items.Add("C30/37")
            ' Combo type d'ouvrage béton
            Cmb_StructureTypeB.Items.Clear()
            Cmb_StructureTypeB.Items.Add(strInSitu)
            Cmb_StructureTypeB.Items.Add(strPrefab)
            ' Positionnement des variables
            Pan_UnitsStructureSteel.Left = Pan_StructureSteelVariables2.Left + Pan_StructureSteelVariables2.Width + 1
            ' The units panels sit one pixel right of column 2 in each section, whether or not
            ' that section is currently visible.
            Pan_UnitsStructureConcrete.Left = Pan_StructureConcreteVariables2.Left + Pan_StructureConcreteVariables2.Width + 1
            Pan_UnitsStructureWood.Left = Pan_StructureWoodVariables2.Left + Pan_StructureWoodVariables2.Width + 1
            ' Gestion des couleurs de fond
            Pan_StructureSteelVariables1.BackColor = ClrSolutionA
            ' Each column gets its solution colour and a fixed single border in two-solution mode.
            Pan_StructureSteelVariables1.BorderStyle = BorderStyle.FixedSingle
            Pan_StructureSteelVariables2.BackColor = ClrSolutionB
            Pan_StructureSteelVariables2.BorderStyle = BorderStyle.FixedSingle
            Pan_StructureConcreteVariables1.BackColor = ClrSolutionA
            Pan_StructureConcreteVariables1.BorderStyle = BorderStyle.FixedSingle
            Pan_StructureConcreteVariables2.BackColor = ClrSolutionB
            Pan_StructureConcreteVariables2.BorderStyle = BorderStyle.FixedSingle
            Pan_StructureWoodVariables1.BackColor = ClrSolutionA
            Pan_StructureWoodVariables1.BorderStyle = BorderStyle.FixedSingle
            Pan_StructureWoodVariables2.BackColor = ClrSolutionB
            Pan_StructureWoodVariables2.BorderStyle = BorderStyle.FixedSingle

        Else
            ' Positionnement des variables
            Pan_UnitsStructureSteel.Left = Pan_StructureSteelVariables1.Left + Pan_StructureSteelVariables1.Width + 1
            ' In single-solution mode the units panels move next to column 1.
            Pan_UnitsStructureConcrete.Left = Pan_StructureConcreteVariables1.Left + Pan_StructureConcreteVariables1.Width + 1
            Pan_UnitsStructureWood.Left = Pan_StructureWoodVariables1.Left + Pan_StructureWoodVariables1.Width + 1
            ' Gestion des couleurs de fond
            Pan_StructureSteelVariables1.BackColor = Pan_BuildingLabels.BackColor
            ' All six columns return to the neutral background of Pan_BuildingLabels and the
            ' PanStyleBorder style.
            Pan_StructureSteelVariables1.BorderStyle = PanStyleBorder
            Pan_StructureSteelVariables2.BackColor = Pan_BuildingLabels.BackColor
            Pan_StructureSteelVariables2.BorderStyle = PanStyleBorder
            Pan_StructureConcreteVariables1.BackColor = Pan_BuildingLabels.BackColor
            Pan_StructureConcreteVariables1.BorderStyle = PanStyleBorder
            Pan_StructureConcreteVariables2.BackColor = Pan_BuildingLabels.BackColor
            Pan_StructureConcreteVariables2.BorderStyle = PanStyleBorder
            Pan_StructureWoodVariables1.BackColor = Pan_BuildingLabels.BackColor
            Pan_StructureWoodVariables1.BorderStyle = PanStyleBorder
            Pan_StructureWoodVariables2.BackColor = Pan_BuildingLabels.BackColor
            Pan_StructureWoodVariables2.BorderStyle = PanStyleBorder
        End If
        ' En Expert, si structure en bois, le panel total structure est placé à une hauteur spécifique
        If InfoLogiciel.lExpert Then
            ' In expert mode the total strip sits 4 pixels below the wood labels. Otherwise it
            ' takes the top of the concrete heading, which is hidden in that mode, so the total
            ' takes the concrete section's place.
            Pan_StructureTotal.Top = Pan_StructureWoodLabels.Top + Pan_StructureWoodLabels.Height + 4
        Else
            Pan_StructureTotal.Top = etq_StructureConcrete.Top
        End If

        ' This depends on Pan_UnitsStructureConcrete.Left and Pan_StructureTotal.Left as set
        ' above, so it must stay at the end of the routine.
        etq_UnitsStructureTotal.Left = Pan_UnitsStructureConcrete.Left + etq_UnitsStructureConcreteBeams.Left - Pan_StructureTotal.Left
    End Sub
    ''' <summary>
    ''' Lays out the transport page. There is no total strip here; instead the concrete and wood
    ''' sections are stacked vertically below the steel labels, and the wood section appears only
    ''' for building structures in expert mode.
    ''' </summary>
    Private Sub PreparePanelTransports()

        ' Page de saisie des variables : transports
        ' Panneaux Béton et Acier
        etq_TransportSteel.Left = 10
        etq_TransportSteel.Width = Pan_Transport.ClientRectangle.Width - HLPIDXGENERAL
        etq_TransportConcrete.Left = etq_TransportSteel.Left
        etq_TransportConcrete.Width = etq_TransportSteel.Width
        etq_TransportWood.Left = etq_TransportSteel.Left
        etq_TransportWood.Width = etq_TransportSteel.Width
        ' Gestion de symboles de 1 ou 2 solutions
        Dim lSave As Boolean = (NbSolutions = 2)

        ' The wood section is decided from entry 0 of tabStructures, not from iEnCours. For any
        ' type other than Building it is hidden regardless of expert mode, and its column 2 also
        ' needs two solutions.
        If tabStructures(0).Type = Enu_TypeStructure.Building Then
            etq_TransportWood.Visible = InfoLogiciel.lExpert
            Pan_TransportWoodLabels.Visible = InfoLogiciel.lExpert
            Pan_TransportWoodVariables1.Visible = InfoLogiciel.lExpert
            Pan_TransportWoodVariables2.Visible = (lSave And InfoLogiciel.lExpert)
            Pan_UnitsTransportWood.Visible = InfoLogiciel.lExpert
        Else
            etq_TransportWood.Visible = False
            Pan_TransportWoodLabels.Visible = False
            Pan_TransportWoodVariables1.Visible = False
            Pan_TransportWoodVariables2.Visible = False
            Pan_UnitsTransportWood.Visible = False
        End If
        etq_TransportSolutionA.Visible = lSave
        etq_TransportSolutionB.Visible = lSave
        Pan_TransportSteelVariables2.Visible = lSave
        Pan_TransportConcreteVariables2.Visible = lSave
        ' Positionnement des variables en fonction du bâtiment bois
        etq_TransportConcrete.Top = Pan_TransportSteelLabels.Top + Pan_TransportSteelLabels.Height + 2
        Pan_TransportConcreteLabels.Top = etq_TransportConcrete.Top + etq_TransportConcrete.Height + 2
        Pan_TransportConcreteVariables1.Top = Pan_TransportConcreteLabels.Top
        Pan_TransportConcreteVariables2.Top = Pan_TransportConcreteLabels.Top
        Pan_UnitsTransportConcrete.Top = Pan_TransportConcreteLabels.Top
        ' The wood controls are positioned even when hidden, so their layout is already correct
        ' whenever they are shown.
        etq_TransportWood.Top = Pan_TransportConcreteLabels.Top + Pan_TransportConcreteLabels.Height + 2
        Pan_TransportWoodLabels.Top = etq_TransportWood.Top + etq_TransportWood.Height + 2
        Pan_TransportWoodVariables1.Top = etq_TransportWood.Top + etq_TransportWood.Height + 2
        Pan_TransportWoodVariables2.Top = etq_TransportWood.Top + etq_TransportWood.Height + 2
        Pan_UnitsTransportWood.Top = etq_TransportWood.Top + etq_TransportWood.Height + 2

        ' The two-solution branch mirrors the structure pages: units panels go after column 2, and
        ' each column gets its solution colour and a single border.
        If lSave Then
            ' Positionnement des variables
            Pan_UnitsTransportSteel.Left = Pan_TransportSteelVariables2.Left + Pan_TransportSteelVariables2.Width + 1
            ' Concrete and wood units panels follow their own column 2, each one pixel to the
            ' right.
            Pan_UnitsTransportConcrete.Left = Pan_TransportConcreteVariables2.Left + Pan_TransportConcreteVariables2.Width + 1
            Pan_UnitsTransportWood.Left = Pan_TransportWoodVariables2.Left + Pan_TransportWoodVariables2.Width + 1
            ' Gestion des couleurs de fond
            Pan_TransportSteelVariables1.BackColor = ClrSolutionA
            Pan_TransportSteelVariables1.BorderStyle = BorderStyle.FixedSingle
            Pan_TransportSteelVariables2.BackColor = ClrSolutionB
            Pan_TransportSteelVariables2.BorderStyle = BorderStyle.FixedSingle
            Pan_TransportConcreteVariables1.BackColor = ClrSolutionA
            Pan_TransportConcreteVariables1.BorderStyle = BorderStyle.FixedSingle
            Pan_TransportConcreteVariables2.BackColor = ClrSolutionB
            Pan_TransportConcreteVariables2.BorderStyle = BorderStyle.FixedSingle
            Pan_TransportWoodVariables1.BackColor = ClrSolutionA
            Pan_TransportWoodVariables1.BorderStyle = BorderStyle.FixedSingle
            Pan_TransportWoodVariables2.BackColor = ClrSolutionB
            Pan_TransportWoodVariables2.BorderStyle = BorderStyle.FixedSingle
        Else
            ' Positionnement des variables
            Pan_UnitsTransportSteel.Left = Pan_TransportSteelVariables1.Left + Pan_TransportSteelVariables1.Width + 1
            ' With one solution, every units panel follows its column 1.
            Pan_UnitsTransportConcrete.Left = Pan_TransportConcreteVariables1.Left + Pan_TransportConcreteVariables1.Width + 1
            Pan_UnitsTransportWood.Left = Pan_TransportWoodVariables1.Left + Pan_TransportWoodVariables1.Width + 1
            ' Gestion des couleurs de fond
            Pan_TransportSteelVariables1.BackColor = Pan_BuildingLabels.BackColor
            ' Neutral colours and PanStyleBorder are applied to both columns of each of the three
            ' sections.
            Pan_TransportSteelVariables1.BorderStyle = PanStyleBorder
            Pan_TransportSteelVariables2.BackColor = Pan_BuildingLabels.BackColor
            Pan_TransportSteelVariables2.BorderStyle = PanStyleBorder
            Pan_TransportConcreteVariables1.BackColor = Pan_BuildingLabels.BackColor
            Pan_TransportConcreteVariables1.BorderStyle = PanStyleBorder
            Pan_TransportConcreteVariables2.BackColor = Pan_BuildingLabels.BackColor
            Pan_TransportConcreteVariables2.BorderStyle = PanStyleBorder
            Pan_TransportWoodVariables1.BackColor = Pan_BuildingLabels.BackColor
            Pan_TransportWoodVariables1.BorderStyle = PanStyleBorder
            Pan_TransportWoodVariables2.BackColor = Pan_BuildingLabels.BackColor
            Pan_TransportWoodVariables2.BorderStyle = PanStyleBorder
        End If
    End Sub

    ''' <summary>
    ''' The post page has no fixed layout of its own here; its preparation is entirely delegated to
    ''' AffichePanOptionsPost.
    ''' </summary>
    Private Sub PreparePanelPost()
        AffichePanOptionsPost()
    End Sub
    ''' <summary>
    ''' Shows the panel selected by PanelEnCours. All twelve panels are hidden first, so at most one
    ''' is visible afterwards. For the selected case, AffichePanel sizes the panel before its
    ''' Prepare routine reads its client width, and the Afficher routine then fills values into the
    ''' laid-out controls. If PanelEnCours matches no case, every panel stays hidden, but tab stops
    ''' and the info zone are still updated.
    ''' </summary>
    Private Sub AffichePanelEnCours()
        ' Layout is suspended while panels are hidden, resized and filled, and the building panel
        ' and the form are resumed once at the end.
        Me.SuspendLayout()
        Pan_Building.SuspendLayout()

        ' Hiding every panel first means switching pages never leaves the previous page visible
        ' underneath the new one.
        Pan_Projet.Visible = False
        Pan_Building.Visible = False
        Pan_UsePhaseEnv.Visible = False
        Pan_UsePhaseRoof.Visible = False
        Pan_UsePhaseFloor.Visible = False
        Pan_UsePhaseOcc.Visible = False
        Pan_UsePhaseSys.Visible = False
        Pan_Floors.Visible = False
        Pan_Structure.Visible = False
        Pan_StructureBridge.Visible = False
        Pan_Transport.Visible = False
        Pan_Post.Visible = False

        ' Each case follows the same order: show and size the panel, lay it out, then fill it with
        ' values.
        Select Case PanelEnCours
            Case Enu_Panel.Projet
                AffichePanel(Pan_Projet)
                PreparePanelProjet()
                AfficherVariablesPanelProjet()

            Case Enu_Panel.Batiment
                AffichePanel(Pan_Building)
                PreparePanelBuilding()
                AfficherVariablesPanelBuilding()
                ' The building page also fills its location fields after the main building values.
                AffichervariablesPanelBuildingLocation()

            Case Enu_Panel.UsePhaseEnv
                AffichePanel(Pan_UsePhaseEnv)
                PreparePanelUsePhaseEnv()
                AffichervariablesPanelUsePhaseEnv()

            Case Enu_Panel.UsePhaseRoof
                AffichePanel(Pan_UsePhaseRoof)
                PreparePanelUsePhaseRoof()
                AffichervariablesPanelUsePhaseRoof()

            Case Enu_Panel.UsePhaseFloor
                AffichePanel(Pan_UsePhaseFloor)
                PreparePanelUsePhaseFloor()
                AffichervariablesPanelUsePhaseFloor()

            Case Enu_Panel.UsePhaseOcc
                AffichePanel(Pan_UsePhaseOcc)
                PreparePanelUsePhaseOcc()
                AffichervariablesPanelUsePhaseOcc()

            Case Enu_Panel.UsePhaseSys
                AffichePanel(Pan_UsePhaseSys)
                PreparePanelUsePhaseSys()
                AffichervariablesPanelUsePhaseSys()

            Case Enu_Panel.Planchers
                AffichePanel(Pan_Floors)
                PreparePanelFloor()
                AfficherVariablesPanelFloor()

            Case Enu_Panel.StructureBuilding
                AffichePanel(Pan_Structure)
                PreparePanelStructure()
                AfficherVariablesPanelStructures()

            Case Enu_Panel.StructureBridge
                AffichePanel(Pan_StructureBridge)
                PreparePanelStructureBridge()
                AfficherVariablesPanelStructuresPont()

            Case Enu_Panel.Transport
                AffichePanel(Pan_Transport)
                PreparePanelTransports()
                AfficherVariablesPanelTransports()

            Case Enu_Panel.Post
                AffichePanel(Pan_Post)
                PreparePanelPost()
                AfficherVariablesPanelPost()
                ' The post panel is invalidated after filling, so it is repainted with the new
                ' options.
                Pan_Post.Invalidate()
        End Select
        ' Gestion de la tabulation pour le panneau en cours
        GestionTabStop()
        ' The info zone is prepared after the selected panel is shown, so it sees the current
        ' panel state.
        PreparePanelInfos()
        ' Both layouts are resumed in reverse order of suspension, so the pending size and
        ' position changes are applied once.
        Pan_Building.ResumeLayout()
        Me.ResumeLayout()
    End Sub
    ''' <summary>
    ''' Places a panel 8 pixels below ToolStripSecond with an 8-pixel margin on each side. When the
    ''' info zone is shown, the panel stops 8 pixels above Pan_Info, except on the post page, where
    ''' this happens only if lDisplayZIPost is set. For example, a toolstrip at top 25 with height
    ''' 25 gives top 58; Pan_Info at 500 then gives height 434, while a 600-pixel client height
    ''' gives 534.
    ''' </summary>
    Private Sub AffichePanel(ByVal MyPanel As Panel)

        MyPanel.Visible = True
        MyPanel.Left = 8
        MyPanel.Top = ToolStripSecond.Top + ToolStripSecond.Height + 8
        MyPanel.Width = Me.ClientRectangle.Width - 16
        ' And and Or here evaluate both operands; the result is the same as with the short-circuit
        ' forms, because every operand is a simple Boolean read.
        If lDisplayZoneInfo And (lDisplayZIPost Or PanelEnCours <> Enu_Panel.Post) Then
            MyPanel.Height = Pan_Info.Top - 8 - MyPanel.Top
        Else
            MyPanel.Height = Me.ClientRectangle.Height - 8 - MyPanel.Top
        End If
    End Sub

    ''' <summary>
    ''' Fills the project page. The solution toggle buttons are marked through lBtnSelected, keyed
    ''' by button Name; if NbSolutions is neither 1 nor 2, both entries are set to False.
    ''' </summary>
    Private Sub AfficherVariablesPanelProjet()
        'Mise à jour des boutons de sélection du nombre de solutions
        lBtnSelected.Item(Btn_DeuxSolutions.Name) = (NbSolutions = 2)
        lBtnSelected.Item(Btn_UneSolution.Name) = (NbSolutions = 1)

        ' Solution A systématique, le drapeau est mis pour être sur d'afficher la structure de l'étude
        txt_ProjetProjetA.Text = tabStructures(iEnCours).IDProjet
        ' The A boxes are first filled from entry iEnCours, and then overwritten with entry 0 by
        ' the call below.
        txt_ProjetSocieteA.Text = tabStructures(iEnCours).IDSociete
        txt_ProjetUserA.Text = tabStructures(iEnCours).IDUtilisateur

        ' Entry 0 always fills column A and entry 1 always fills column B, whatever NbSolutions
        ' is, so tabStructures must hold at least two entries.
        AfficherVariablesProjetSolution(0, txt_ProjetProjetA, txt_ProjetSocieteA, txt_ProjetUserA, txt_ProjetLabelA, txt_ProjetCommentaireA)
        AfficherVariablesProjetSolution(1, txt_ProjetProjetB, txt_ProjetSocieteB, txt_ProjetUserB, txt_ProjetLabelB, txt_ProjetCommentaireB)

        ' Button sizes are set before the expert-only update of the solution buttons that follows.
        InitialiseDimBtnSolutions()

        ' The solution buttons are refreshed only in expert mode.
        If InfoLogiciel.lExpert Then
            MAJ_BouttonsSolutions()
        End If
    End Sub
    ''' <summary>
    ''' Copies the five identification fields of one tabStructures entry into the given boxes. Its
    ''' parameter order matches TransfertVariableProjetSolution, so display and write-back use the
    ''' same fields.
    ''' </summary>
    Private Sub AfficherVariablesProjetSolution(ByVal Indice As Integer, ByVal TxtProjet As TextBox, ByVal TxtSociete As TextBox, ByVal TxtUser As TextBox, ByVal TxtIdent As TextBox, ByVal TxtComment As TextBox)
        TxtProjet.Text = tabStructures(Indice).IDProjet
        TxtSociete.Text = tabStructures(Indice).IDSociete
        TxtUser.Text = tabStructures(Indice).IDUtilisateur
        TxtIdent.Text = tabStructures(Indice).IDLabel
        TxtComment.Text = tabStructures(Indice).IDCommentaire
    End Sub
    ''' <summary>
    ''' Entry 0 is always written back; entry 1 only with two solutions, so edits to the B boxes are
    ''' ignored in single-solution mode.
    ''' </summary>
    Private Sub TransfertVariablesPanelProjet()
        TransfertVariableProjetSolution(0, txt_ProjetProjetA, txt_ProjetSocieteA, txt_ProjetUserA, txt_ProjetLabelA, txt_ProjetCommentaireA)
        If NbSolutions = 2 Then
            TransfertVariableProjetSolution(1, txt_ProjetProjetB, txt_ProjetSocieteB, txt_ProjetUserB, txt_ProjetLabelB, txt_ProjetCommentaireB)
        End If
    End Sub
    ''' <summary>
    ''' Compares each of the five fields with its text box, writes all five back, and calls
    ''' EstModifiee only if at least one differed. A panel transferred without edits therefore
    ''' leaves the entry's modification state untouched.
    ''' </summary>
    Private Sub TransfertVariableProjetSolution(ByVal Indice As Integer, ByVal TxtProjet As TextBox, ByVal TxtSociete As TextBox, ByVal TxtUser As TextBox, ByVal TxtLabel As TextBox, ByVal TxtComment As TextBox)
        ' Remplace les informations de tabStructures par celles des texts puis met à jour le drapeau de modification
        ' Mise à jour volontairement après les tests pour capter les informations issues d'un clic "Avancer" (sauvegarde dans réactivation du drapeau KO)
        Dim bStructureModifiee As Boolean = False
        ' The VB string operators treat Nothing as an empty string, so a field that is Nothing and
        ' an empty box do not count as a change.
        If tabStructures(Indice).IDProjet <> TxtProjet.Text Then
            bStructureModifiee = True
        End If
        If tabStructures(Indice).IDSociete <> TxtSociete.Text Then
            bStructureModifiee = True
        End If
        If tabStructures(Indice).IDUtilisateur <> TxtUser.Text Then
            bStructureModifiee = True
        End If
        If tabStructures(Indice).IDCommentaire <> TxtComment.Text Then
            bStructureModifiee = True
        End If
        If tabStructures(Indice).IDLabel <> TxtLabel.Text Then
            bStructureModifiee = True
        End If

        ' The values are written back even when nothing changed, which is harmless because they
        ' are then identical.
        tabStructures(Indice).IDProjet = TxtProjet.Text
        tabStructures(Indice).IDSociete = TxtSociete.Text
        tabStructures(Indice).IDUtilisateur = TxtUser.Text
        tabStructures(Indice).IDCommentaire = TxtComment.Text
        tabStructures(Indice).IDLabel = TxtLabel.Text
        ' EstModifiee is called once at most per entry, however many fields changed.
        If bStructureModifiee Then
            tabStructures(Indice).EstModifiee()
        End If
    End Sub
    ''' <summary>
    ''' Fills the building page. lBuild is set to True while the controls are assigned and then
    ''' restored to its previous value, so any code that reads lBuild during these assignments sees
    ''' it set, and a caller that already had it set keeps that state.
    ''' </summary>
    Private Sub AfficherVariablesPanelBuilding()

        Dim lSave As Boolean = lBuild
        lBuild = True

        AfficherVariablesBuildingSolution(0, txt_BuildingLongueurA, txt_BuildingWidthA, txt_BuildingNbFloorA, Cmb_BuildingFloorSurfaceA, txt_BuildingFloorSurfaceA)
        ' Column B is filled only when both expert mode and two solutions are active.
        If InfoLogiciel.lExpert And (NbSolutions = 2) Then
            AfficherVariablesBuildingSolution(1, txt_BuildingLongueurB, txt_BuildingWidthB, txt_BuildingNbFloorB, Cmb_BuildingFloorSurfaceB, txt_BuildingFloorSurfaceB)

        End If

        ' MAJ_AreaDefault runs after both columns are filled, so it sees the final combo and area
        ' values.
        MAJ_AreaDefault()

        lBuild = lSave
    End Sub
    ''' <summary>
    ''' Formats the dimensions, the number of floors and the floor area of one entry with
    ''' GetStringInUnit. The area combo and read-only state are driven by lAreaDefaut.
    ''' </summary>
    Private Sub AfficherVariablesBuildingSolution(ByVal Indice As Integer, _
                                                  ByVal txtLongueur As TextBox, ByVal txtLargeur As TextBox, ByVal txtNbFloor As TextBox, _
                                                  ByVal CmbArea As ComboBox, ByVal txtArea As TextBox)

        txtLongueur.Text = GetStringInUnit(tabStructures(Indice).Longueur, Enu_TypeVariable.Longueur, False, False)
        txtLargeur.Text = GetStringInUnit(tabStructures(Indice).Largeur, Enu_TypeVariable.Longueur, False, False)

        txtNbFloor.Text = GetStringInUnit(tabStructures(Indice).NbFloor, Enu_TypeVariable.SansDimension, 1, 0, False, False)
        ' lAreaDefaut selects item 0 and any other value selects item 1. The combo must already
        ' hold two items, as built by PrepareComboPourSaiseValeur or
        ' PrepareComboPourSaiseValeurNew; setting SelectedIndex also raises its
        ' SelectedIndexChanged event.
        If tabStructures(Indice).lAreaDefaut Then
            CmbArea.SelectedIndex = 0
        Else
            CmbArea.SelectedIndex = 1
        End If
        txtArea.Text = GetStringInUnit(tabStructures(Indice).AirePlanchers, Enu_TypeVariable.Surface, False, False)
        ' The area box is read-only exactly when the default area is used, so only a user-chosen
        ' area can be typed in.
        PutReadOnly(txtArea, tabStructures(Indice).lAreaDefaut)

    End Sub
    ''' <summary>
    ''' Rebuilds the combo with two empty placeholder items whose captions are set elsewhere.
    ''' DropDownList allows only a choice from the list, never free text.
    ''' </summary>
    Private Sub PrepareComboPourSaiseValeurNew(ByVal CmbArea As ComboBox)

        ' Initialisation du combo selon la valeur utilisateur ou valeur par défaut (1 compartiment)
        ' Les 2 items du combo sont créés avec leur contenu qui sera configuré dans la procedure de lecture
        ' au niveau du CmbArea_IndexChanged
        CmbArea.Items.Clear()
        CmbArea.Items.Add("")
        CmbArea.Items.Add("")
        CmbArea.DropDownStyle = ComboBoxStyle.DropDownList
    End Sub
    ''' <summary>
    ''' Same two placeholders as PrepareComboPourSaiseValeurNew, but the combo's DropDownStyle is
    ''' left as it is.
    ''' </summary>
    Private Sub PrepareComboPourSaiseValeur(ByVal CmbArea As ComboBox)

        ' Initialisation du combo selon la valeur utilisateur ou valeur par défaut (1 compartiment)
        ' Les 2 items du combo sont créés avec leur contenu qui sera configuré dans la procedure de lecture
        ' au niveau du CmbArea_IndexChanged
        CmbArea.Items.Clear()
        CmbArea.Items.Add("")
        CmbArea.Items.Add("")
    End Sub
#End Region


End Class
