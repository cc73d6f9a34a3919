' Sets up the main form's state and appearance. It fills name-keyed collections for the toolbar
' buttons (selected, touched, already active) and for the collapsible section labels (hovered,
' expanded). It syncs the display menu with its flags and shows the panel chosen by PanelEnCours.
' It also applies background colours and writes unit captions from the unit tables at their
' current indices. Some routines chain: InitialiseDivers ends by rebuilding the already-active
' set, InitialiseAffichage hands off to MAJ_Affichage, and InitialiseStyle finishes with
' InitialiseStyleUsePhase.
Partial Public Class Frm_Main
    Inherits System.Windows.Forms.Form

#Region " Déclaration "

#Region "Propriétés"

#End Region

#Region "Objets"

#End Region

#End Region

#Region "Divers"
    ''' <summary>
    ''' Resets the per-button state, keyed by each button's Name string, so other code can look a
    ''' button up by name. Each collection is cleared before it is refilled, so a repeated call
    ''' starts empty instead of adding the same names a second time.
    ''' </summary>
    Private Sub InitialiseDivers()
        lBtnSelected.Clear()
        ' Only the single-solution button and the project button start selected; every other entry
        ' starts False.
        lBtnSelected.Add(Btn_UneSolution.Name, True) 'Sélection automatique
        lBtnSelected.Add(Btn_DeuxSolutions.Name, False)
        lBtnSelected.Add(btn_Projet.Name, True) 'Sélection automatique
        lBtnSelected.Add(btn_Building.Name, False)
        lBtnSelected.Add(Btn_UsePhaseEnv.Name, False)
        lBtnSelected.Add(Btn_UsePhaseRoof.Name, False)
        lBtnSelected.Add(Btn_UsePhaseFloor.Name, False)
        lBtnSelected.Add(Btn_UsePhaseOcc.Name, False)
        lBtnSelected.Add(Btn_UsePhaseSys.Name, False)
        lBtnSelected.Add(Btn_Planchers.Name, False)
        lBtnSelected.Add(Btn_Structure.Name, False)
        lBtnSelected.Add(Btn_Transport.Name, False)
        lBtnSelected.Add(Btn_Post.Name, False)

        ' No button counts as touched after a reset, including the two that start selected.
        lBtnTouched.Clear()
        lBtnTouched.Add(Btn_UneSolution.Name, False)
        lBtnTouched.Add(Btn_DeuxSolutions.Name, False)
        lBtnTouched.Add(btn_Projet.Name, False)
        lBtnTouched.Add(btn_Building.Name, False)
        lBtnTouched.Add(Btn_UsePhaseEnv.Name, False)
        lBtnTouched.Add(Btn_UsePhaseRoof.Name, False)
        lBtnTouched.Add(Btn_UsePhaseFloor.Name, False)
        lBtnTouched.Add(Btn_UsePhaseOcc.Name, False)
        lBtnTouched.Add(Btn_UsePhaseSys.Name, False)
        lBtnTouched.Add(Btn_Planchers.Name, False)
        lBtnTouched.Add(Btn_Structure.Name, False)
        lBtnTouched.Add(Btn_Transport.Name, False)
        lBtnTouched.Add(Btn_Post.Name, False)

        ' The already-active set is rebuilt as part of the same reset, so all three collections
        ' stay in step.
        InitialiseBtnDejaActive()
    End Sub
    ''' <summary>
    ''' Covers only the project and phase buttons, not the one-solution and two-solution buttons,
    ''' with the project marked active. It can also be called on its own to reset just this set.
    ''' </summary>
    Private Sub InitialiseBtnDejaActive()
        lBtnDejaActive.Clear()
        lBtnDejaActive.Add(btn_Projet.Name, True)
        lBtnDejaActive.Add(btn_Building.Name, False)
        lBtnDejaActive.Add(Btn_UsePhaseEnv.Name, False)
        lBtnDejaActive.Add(Btn_UsePhaseRoof.Name, False)
        lBtnDejaActive.Add(Btn_UsePhaseFloor.Name, False)
        lBtnDejaActive.Add(Btn_UsePhaseOcc.Name, False)
        lBtnDejaActive.Add(Btn_UsePhaseSys.Name, False)
        lBtnDejaActive.Add(Btn_Planchers.Name, False)
        lBtnDejaActive.Add(Btn_Structure.Name, False)
        lBtnDejaActive.Add(Btn_Transport.Name, False)
        lBtnDejaActive.Add(Btn_Post.Name, False)
    End Sub
    ''' <summary>
    ''' Clears the selection of every button on the second toolbar, then puts it back on the project
    ''' button.
    ''' </summary>
    Private Sub InvalidateAllBoutons()
        'sélection disparait
        For Each but As ToolStripItem In ToolStripSecond.Items
            ' Separators and other non-button items on the strip are skipped, so only real buttons
            ' get a selection entry.
            If TypeOf but Is ToolStripButton Then
                ' The flag is changed before the repaint request so the button is drawn with the
                ' new value.
                lBtnSelected(CType(but, ToolStripButton).Name) = False
                CType(but, ToolStripButton).Invalidate()
            End If
        Next
        'Projet
        lBtnSelected(btn_Projet.Name) = True
        ' Invalidate only queues a repaint, so the project button is drawn later with its final
        ' True state even though the loop first set it False.
        btn_Projet.Invalidate()
    End Sub
#End Region

#Region "Expand"

    ''' <summary>
    ''' Pairs each section label with a hover flag and an expanded flag. The option and clipboard
    ''' sections start collapsed, while the display, radial-graph and NDC sections start expanded.
    ''' Unlike the button collections these are not cleared first, so this expects to run once on
    ''' collections that don't yet hold these names.
    ''' </summary>
    Private Sub InitialiseExpand()
        lMouseOnLab.Add(etq_Options.Name, False) 'Options/définition phase
        lPanExpand.Add(etq_Options.Name, False)
        lMouseOnLab.Add(etq_OptionsT.Name, False) 'Options/définition autres panels
        lPanExpand.Add(etq_OptionsT.Name, False)
        lMouseOnLab.Add(etq_ClipBoard.Name, False) 'ClipBoard
        lPanExpand.Add(etq_ClipBoard.Name, False)
        lMouseOnLab.Add(etq_Affichage.Name, False) 'Affichage
        lPanExpand.Add(etq_Affichage.Name, True)
        lMouseOnLab.Add(etq_GraphRadial.Name, False) 'GraphRadial
        lPanExpand.Add(etq_GraphRadial.Name, True)
        lMouseOnLab.Add(etq_NDC.Name, False)
        lPanExpand.Add(etq_NDC.Name, True)

        ' etq_OptionsGraphRadial is coloured here but has no hover or expand entry above.
        etq_Options.BackColor = AMLightGreenAM
        etq_OptionsT.BackColor = AMLightGreenAM
        etq_OptionsGraphRadial.BackColor = AMLightGreenAM
        etq_ClipBoard.BackColor = AMLightGreenAM
        etq_Affichage.BackColor = AMLightGreenAM
        etq_GraphRadial.BackColor = AMLightGreenAM
        etq_NDC.BackColor = AMLightGreenAM
    End Sub
#End Region

#Region "Affichage"
    ''' <summary>
    ''' Copies the two display flags into the menu check marks before applying them, so the menu and
    ''' the layout agree from the start.
    ''' </summary>
    Private Sub InitialiseAffichage()
        MnuAffichageZoneInfo.Checked = lDisplayZoneInfo
        MnuAffichageToolBar.Checked = lDisplayToolBar
        MAJ_Affichage()
    End Sub
    Private Sub MAJ_Affichage()
        ToolStripMain.Visible = lDisplayToolBar
        ' The info zone needs lDisplayZoneInfo, and on the Post panel it also needs
        ' lDisplayZIPost. For example, with ZoneInfo True and ZIPost False it is hidden on Post
        ' but shown on Projet.
        Pan_Info.Visible = lDisplayZoneInfo And (lDisplayZIPost Or PanelEnCours <> Enu_Panel.Post)
        ' The second toolbar sits directly below the main one when that one is visible; otherwise
        ' it moves up to take its place. For example, main Top 24 and Height 25 puts the second
        ' strip at 49.
        If lDisplayToolBar Then
            ToolStripSecond.Top = ToolStripMain.Top + ToolStripMain.Height
        Else
            ToolStripSecond.Top = ToolStripMain.Top
        End If

        ' Shows the panel matching PanelEnCours and requests a repaint. Batiment maps to
        ' Pan_Building and Planchers to Pan_Floors. An enum value not listed here leaves the
        ' panels as they are.
        Select Case PanelEnCours
            Case Enu_Panel.Projet
                AffichePanel(Pan_Projet)
                Pan_Projet.Invalidate()
            Case Enu_Panel.Batiment
                AffichePanel(Pan_Building)
                Pan_Building.Invalidate()
            Case Enu_Panel.UsePhaseEnv
                AffichePanel(Pan_UsePhaseEnv)
                Pan_UsePhaseEnv.Invalidate()
            ' The roof and floor use-phase cases call AffichePanel without a following Invalidate.
            Case Enu_Panel.UsePhaseRoof
                AffichePanel(Pan_UsePhaseRoof)
            Case Enu_Panel.UsePhaseFloor
                AffichePanel(Pan_UsePhaseFloor)
            Case Enu_Panel.UsePhaseOcc
                AffichePanel(Pan_UsePhaseOcc)
                Pan_UsePhaseOcc.Invalidate()
            Case Enu_Panel.UsePhaseSys
                AffichePanel(Pan_UsePhaseSys)
                Pan_UsePhaseSys.Invalidate()
            Case Enu_Panel.Planchers
                AffichePanel(Pan_Floors)
                Pan_Floors.Invalidate()
            Case Enu_Panel.StructureBuilding
                AffichePanel(Pan_Structure)
                Pan_Structure.Invalidate()
            Case Enu_Panel.StructureBridge
                AffichePanel(Pan_StructureBridge)
                Pan_StructureBridge.Invalidate()
            Case Enu_Panel.Transport
                AffichePanel(Pan_Transport)
                Pan_Transport.Invalidate()
            Case Enu_Panel.Post
                AffichePanel(Pan_Post)
                Pan_Post.Invalidate()
        End Select
    End Sub


#End Region

#Region "Styles"

    Private Sub InitialiseStyle()
        'FORM
        Dim ClrBackDummy As Color = Me.BackColor
        ClrBackDummy = Color.White
        ' The form background uses ClrBackG, the same colour given to the second toolbar below.
        Me.BackColor = ClrBackG

        'Couleur expand
        ClrExpandTransportSteel = ClrBackPanel

        'Récupération différentes couleurs
        ClrTxtBoxActiv = txt_FloorDepthA.BackColor
        ' Both colours are read from the designer values of these two text boxes. This must happen
        ' before anything recolours those boxes, or the stored colours would change too.
        ClrLeaveObject = txt_ProjetCommentaireA.BackColor

        'Toolstrip
        ToolStripSecond.GripStyle = ToolStripGripStyle.Hidden
        ' Grips are hidden on all four strips, so the user can't drag them out of place.
        ToolStripMain.GripStyle = ToolStripGripStyle.Hidden
        MainMenuStrip.GripStyle = ToolStripGripStyle.Hidden
        tlb_NbSolutions.GripStyle = ToolStripGripStyle.Hidden
        ToolStripSecond.BackColor = ClrBackG
        tlb_NbSolutions.BackColor = ClrBackPanel


        'Etiquettes
        etq_Identification.BackColor = ClrEtiquette

        'Building
        etq_BuildingGeneral.BackColor = ClrEtiquette
        'Planchers
        'Beton
        etq_FloorConcrete.BackColor = ClrEtiquette
        'Acier
        etq_FloorSteel.BackColor = ClrEtiquette


        'Structure
        etq_StructureSteel.BackColor = ClrEtiquette
        etq_StructureConcrete.BackColor = ClrEtiquette
        etq_StructureWood.BackColor = ClrEtiquette

        'Pont
        etq_StructureBridgeSteel.BackColor = ClrEtiquette
        etq_StructureBridgeConcrete.BackColor = ClrEtiquette

        'Transport
        etq_TransportSteel.BackColor = ClrEtiquette
        etq_TransportConcrete.BackColor = ClrEtiquette
        etq_TransportWood.BackColor = ClrEtiquette

        'Post
        Pan_FloorTotalMass.BackColor = ClrTotal
        Pan_FloorTotalMass.BorderStyle = BorderStyle.FixedSingle
        Pan_StructureTotal.BackColor = ClrTotal
        Pan_StructureTotal.BorderStyle = BorderStyle.FixedSingle
        Pan_StructureBridgeTotal.BackColor = ClrTotal
        Pan_StructureBridgeTotal.BorderStyle = BorderStyle.FixedSingle
        CALAGET = 26

        'Quantité A et B
        'Projet
        etq_ProjetSolutionA.BackColor = ClrSolutionA
        etq_ProjetSolutionB.BackColor = ClrSolutionB
        'Building
        etq_BuildingSolutionA.BackColor = ClrSolutionA
        etq_BuildingSolutionB.BackColor = ClrSolutionB
        'Planchers
        etq_PlanchersSolutionA.BackColor = ClrSolutionA
        etq_PlanchersSolutionB.BackColor = ClrSolutionB
        'Structure
        etq_StructureSolutionA.BackColor = ClrSolutionA
        etq_StructureSolutionB.BackColor = ClrSolutionB
        'Pont
        etq_StructureBridgeSolutionA.BackColor = ClrSolutionA
        etq_StructureBridgeSolutionB.BackColor = ClrSolutionB
        'Transport
        etq_TransportSolutionA.BackColor = ClrSolutionA
        etq_TransportSolutionB.BackColor = ClrSolutionB

        ' Use-phase styling runs last, after the shared colours above are set.
        InitialiseStyleUsePhase()
    End Sub

#End Region

#Region "Unites"
    ''' <summary>
    ''' Writes each unit caption from a table indexed by the current unit choice: length, dimension,
    ''' mass or distance. Calling it again after an index changes rewrites every caption listed
    ''' here.
    ''' </summary>
    Private Sub InitialiseUnites()
        'Building
        etq_UnitsBuildingLongueur.Text = tabUnitLongueur(indUnitLongueur)
        etq_UnitsBuildingWidth.Text = tabUnitLongueur(indUnitLongueur)
        ' Area captions are the length unit with "²" appended; a length unit of "m" gives "m²".
        etq_UnitsDefaultArea.Text = tabUnitLongueur(indUnitLongueur) & "²"
        etq_UnitsArea.Text = tabUnitLongueur(indUnitLongueur) & "²"

        'Planchers
        'Acier
        etq_UnitsFloorDeckEp.Text = tabUnitDimensions(indUnitDimensions)
        ' The steel mass per area caption is fixed as kg per square metre, built with ChrW(178),
        ' and does not follow the chosen mass or length unit.
        etq_UnitsFloorSteelMassU.Text = "kg/" & "m" & ChrW(178)
        ' The steel total uses the selected mass unit, unlike the fixed per-area caption just
        ' above.
        etq_UnitsFloorSteelMassT.Text = tabUnitMasse(indUnitMasse)
        etq_UnitsFloorSteelMinDepth.Text = tabUnitDimensions(indUnitDimensions)
        'Beton
        etq_UnitsFloorDepth.Text = tabUnitDimensions(indUnitDimensions)
        etq_UnitsFloorArmatures.Text = tabUnitMasse(indUnitMasse)
        etq_UnitsFloorTotalConcretePoids.Text = tabUnitMasse(indUnitMasse)
        'Post
        etq_UnitsFloorTotalMass.Text = tabUnitMasse(indUnitMasse)

        'Structure
        'Acier
        etq_UnitStructureSteelBeams.Text = tabUnitMasse(indUnitMasse)
        etq_UnitStructureSteelBolts.Text = tabUnitMasse(indUnitMasse)
        etq_UnitStructureSteelColumns.Text = tabUnitMasse(indUnitMasse)
        etq_UnitStructureSteelParts.Text = tabUnitMasse(indUnitMasse)
        etq_UnitStructureSteelStuds.Text = tabUnitMasse(indUnitMasse)
        'Beton
        etq_UnitsStructureConcreteBeams.Text = tabUnitMasse(indUnitMasse)
        etq_UnitsStructureConcreteColumns.Text = tabUnitMasse(indUnitMasse)
        etq_UnitsStructureConcreteArmatures.Text = tabUnitMasse(indUnitMasse)
        'Bois
        etq_UnitsStructureWoodBeams.Text = tabUnitMasse(indUnitMasse)
        etq_UnitsStructureWoodColumns.Text = tabUnitMasse(indUnitMasse)
        'Post
        etq_UnitsStructureTotal.Text = tabUnitMasse(indUnitMasse)

        'Pont
        'Acier
        etq_UnitsStructureBridgeSteelProfile.Text = tabUnitMasse(indUnitMasse)
        etq_UnitsStructureBridgeStuds.Text = tabUnitMasse(indUnitMasse)
        etq_UnitsStructureBridgeSteelEndPlates.Text = tabUnitMasse(indUnitMasse)
        etq_UnitsStructureBridgeSteelOSections.Text = tabUnitMasse(indUnitMasse)
        etq_UnitsStructureBridgeSteelORebar.Text = tabUnitMasse(indUnitMasse)
        'Beton
        etq_UnitsStructureBridgeConcreteMasse.Text = tabUnitMasse(indUnitMasse)
        etq_UnitsStructureBridgeConcreteArmatures.Text = tabUnitMasse(indUnitMasse)
        'Post
        etq_UnitsStructureBridgeTotal.Text = tabUnitMasse(indUnitMasse)

        'Transport
        'Acier
        etq_UnitsTransportSteelTotal.Text = tabUnitMasse(indUnitMasse)
        etq_UnitsTranportSteelTrain.Text = tabUnitMasse(indUnitMasse)
        ' Transport distances come from the distance table, while the loads beside them come from
        ' the mass table.
        etq_UnitsTransportSteelDistanceTrain.Text = tabUnitDistance(indUnitDistance)
        etq_UnitsTransportSteelTruck.Text = tabUnitMasse(indUnitMasse)
        etq_UnitsTransportSteelDistanceTruck.Text = tabUnitDistance(indUnitDistance)
        etq_UnitsTransportSteelAverageDistance.Text = tabUnitDistance(indUnitDistance)
        'Beton
        etq_UnitsTransportConcreteTotal.Text = tabUnitMasse(indUnitMasse)
        etq_UnitsTransportConcreteMMixer.Text = tabUnitMasse(indUnitMasse)
        etq_UnitsTransportConcreteDMixer.Text = tabUnitDistance(indUnitDistance)
        etq_UnitsTransportConcreteMRegular.Text = tabUnitMasse(indUnitMasse)
        etq_UnitsTransportConcreteDRegular.Text = tabUnitDistance(indUnitDistance)
        'Bois
        etq_UnitsTransportWoodTotal.Text = tabUnitMasse(indUnitMasse)
        etq_UnitsTransportWoodTrain.Text = tabUnitMasse(indUnitMasse)
        etq_UnitsTransportWoodDistanceTrain.Text = tabUnitDistance(indUnitDistance)
        etq_UnitsTransportWoodTruck.Text = tabUnitMasse(indUnitMasse)
        etq_UnitsTransportWoodDistanceTruck.Text = tabUnitDistance(indUnitDistance)
    End Sub
#End Region
End Class
