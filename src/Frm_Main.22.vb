' Fills the use-phase panels of the main form from the data of the first structure in
' tabStructures, and handles the combos and radio button that write user choices back into that
' data. The panels cover the ground floor, occupancy schedules, and the heating, cooling and
' hot-water systems. The three Afficher routines save lBuild, set it to True while they write to
' controls, and restore it at the end. Each event handler here returns at once while lBuild is
' True, so filling controls never feeds values back into the data. The handlers write into
' tabStructures(0).UsePhase.Data, or into both structures for the use-phase switch. Many fields
' show only when the shared flag lVis is True.
Option Explicit On

Imports System.Math

Partial Public Class Frm_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the ground-floor data of structure 0 into the floor panel, sets which fields are
    ''' editable, and shows only the panel group and picture that match the floor type.
    ''' </summary>
    Private Sub AffichervariablesPanelUsePhaseFloor()
        Dim LBuild_SAV As Boolean
        ' The previous lBuild is kept rather than forced back to False at the end, so a caller
        ' that was already filling the form still has handlers muted when this returns.
        LBuild_SAV = lBuild
        lBuild = True

        Dim lExpert As Boolean
        lExpert = InfoLogiciel.lExpert

        ' affichage en mode expert, facteur température et sols avancés
        etq_GroundFloorExpert.Visible = lVis
        ' The expert floor panels follow lVis alone; with lVis False they stay hidden whatever the
        ' floor type.
        Pan_GroundFloorExpertLabel.Visible = lVis
        Pan_GroundFloorExpertVariables.Visible = lVis
        Pan_GroundFloorExpertUnit.Visible = lVis


        txt_Uf.Text = tabStructures(0).UsePhase.Data.Uf
        ' ListeSoilType is indexed by the enum value, so its item order must follow the order of
        ' Class_Data.SoilType for the combo to show the stored soil.
        cmb_SoilType.SelectedItem = ListeSoilType(tabStructures(0).UsePhase.Data.Soil)
        cmb_SoilType.Invalidate()
        Dim lReadOnly As Boolean
        ' Density-heat capacity and conductivity are editable only for a user-defined soil; for
        ' any predefined soil lReadOnly is True and the boxes just display the stored values.
        lReadOnly = tabStructures(0).UsePhase.Data.Soil <> Class_Data.SoilType.User_Defined
        PutReadOnly(txt_Rhoc, lReadOnly)
        PutReadOnly(txt_lambda, lReadOnly)

        txt_Rhoc.Text = tabStructures(0).UsePhase.Data.RhoC
        txt_lambda.Text = tabStructures(0).UsePhase.Data.Lambda

        txt_wground.Text = tabStructures(0).UsePhase.Data.wground
        txt_ConcreteFloorThickness.Text = tabStructures(0).UsePhase.Data.ConcreteFloorThickness 'm 
        txt_ConcreteFloorSteel.Text = tabStructures(0).UsePhase.Data.ConcreteFloorSteel 'Kg/m²

        txt_kmground.Text = tabStructures(0).UsePhase.Data.KmGround
        txt_kmintermfloor.Text = tabStructures(0).UsePhase.Data.KmIntermFloor
        txt_kminternalwall.Text = tabStructures(0).UsePhase.Data.KmInternalWall


        ' The combo shows strDefaut or strCustom rather than a Boolean, so its items must contain
        ' those exact strings for SelectedItem to match.
        If tabStructures(0).UsePhase.Data.DefaultPeri = True Then
            cmb_DefaultPeri.SelectedItem = strDefaut
        Else
            cmb_DefaultPeri.SelectedItem = strCustom
        End If
        cmb_DefaultPeri.Invalidate()
        ' Read-only follows DefaultPeri directly: True locks perimeter and ground area, and False
        ' (custom) lets the user type them.
        PutReadOnly(txt_Peri, tabStructures(0).UsePhase.Data.DefaultPeri)
        PutReadOnly(txt_Aground, tabStructures(0).UsePhase.Data.DefaultPeri)
        txt_Peri.Text = tabStructures(0).UsePhase.Data.Peri
        txt_Aground.Text = tabStructures(0).UsePhase.Data.Aground

        ' As with soil, ListeFloorType, ListeInsulation and ListeHeat are indexed by the stored
        ' enum values, so each list's order must match its enum.
        cmb_GroundType.SelectedItem = ListeFloorType(tabStructures(0).UsePhase.Data.GroundFloorType)
        cmb_GroundType.Invalidate()
        cmb_insulation.SelectedItem = ListeInsulation(tabStructures(0).UsePhase.Data.EdgeInsulation)
        cmb_insulation.Invalidate()
        txt_wvert.Text = tabStructures(0).UsePhase.Data.wvert
        txt_lambdavert.Text = tabStructures(0).UsePhase.Data.Lambdavert
        txt_dnvert.Text = tabStructures(0).UsePhase.Data.dn_vert
        txt_whor.Text = tabStructures(0).UsePhase.Data.whor
        txt_lambdahor.Text = tabStructures(0).UsePhase.Data.Lambdahor
        txt_dnhor.Text = tabStructures(0).UsePhase.Data.dn_hor


        cmb_heated.SelectedItem = ListeHeat(tabStructures(0).UsePhase.Data.BasementType) 'chauffage
        cmb_heated.Invalidate()
        txt_hbase.Text = tabStructures(0).UsePhase.Data.h 'metre 
        txt_hz.Text = tabStructures(0).UsePhase.Data.hz 'metre 
        txt_hsusp.Text = tabStructures(0).UsePhase.Data.h 'metre 
        txt_Awind.Text = tabStructures(0).UsePhase.Data.hz 'metre 
        txt_wavgspeed.Text = tabStructures(0).UsePhase.Data.Airflow

        ' Only one of the three panel groups can end up visible, and only when lVis is True. A
        ' floor type other than these three cases leaves the panels and the picture as they were.
        Select Case tabStructures(0).UsePhase.Data.GroundFloorType

            Case Class_Data.FloorType.SlabonGroundFloor
                Pan_SlabonGroundFloorLabel.Visible = lVis
                Pan_SlabonGroundFloorVariables.Visible = lVis
                Pan_SlabonGroundFloorUnit.Visible = lVis

                Pan_BasementLabel.Visible = False
                Pan_BasementVariables.Visible = False
                Pan_BasementUnit.Visible = False

                Pan_SuspendedLabel.Visible = False
                Pan_SuspendedVariables.Visible = False
                Pan_SuspendedUnit.Visible = False

                PictureBox1.Image = My.Resources.SlabonGroundFloor
            Case Class_Data.FloorType.Basement
                Pan_SlabonGroundFloorLabel.Visible = False
                Pan_SlabonGroundFloorVariables.Visible = False
                Pan_SlabonGroundFloorUnit.Visible = False

                Pan_BasementLabel.Visible = lVis
                Pan_BasementVariables.Visible = lVis
                Pan_BasementUnit.Visible = lVis

                Pan_SuspendedLabel.Visible = False
                Pan_SuspendedVariables.Visible = False
                Pan_SuspendedUnit.Visible = False

                PictureBox1.Image = My.Resources.Basement

            Case Class_Data.FloorType.SuspendedFloor
                Pan_SlabonGroundFloorLabel.Visible = False
                Pan_SlabonGroundFloorVariables.Visible = False
                Pan_SlabonGroundFloorUnit.Visible = False

                Pan_BasementLabel.Visible = False
                Pan_BasementVariables.Visible = False
                Pan_BasementUnit.Visible = False

                Pan_SuspendedLabel.Visible = lVis
                Pan_SuspendedVariables.Visible = lVis
                Pan_SuspendedUnit.Visible = lVis

                PictureBox1.Image = My.Resources.Suspended
        End Select

        ' Restores the caller's lBuild so later user edits reach the handlers again.
        lBuild = LBuild_SAV
    End Sub

    ''' <summary>
    ''' Shows the occupancy group and copies each schedule control's three time slots and gains from
    ''' structure 0, then sets the area labels for the building type and the indoor setpoints.
    ''' </summary>
    Private Sub AffichervariablesPanelUsePhaseOcc()
        Dim lBuild_SAV As Boolean
        lBuild_SAV = lBuild
        lBuild = True

        etq_Occupancy.Visible = lVis
        GroupBox_Occupancy.Visible = lVis
        ControlGroupbox_OccKitchMtoF.Visible = lVis
        ControlGroupbox_OccKitchStoS.Visible = lVis
        ControlGroupbox_OccOtherMtoF.Visible = lVis
        ControlGroupbox_OccOtherStoS.Visible = lVis


        ' Each ControlGroupbox carries its own fonction, place and dates keys, so the loop needs
        ' no knowledge of which panel it is filling.
        Dim objControl As ControlGroupbox
        Dim curDates As Class_Data.Dates
        Dim curFonction As Class_Data.Fonction
        Dim curPlace As Class_Data.Place

        For Each objControl In ListeControl
            curFonction = objControl.fonction
            curPlace = objControl.place
            curDates = objControl.dates
            ' The data is a nested lookup by function, then place, then dates, ending in a
            ' sequence of at least three values. Slots 0 to 2 map to the from, until and gain
            ' boxes 1 to 3.
            objControl.txt_from1.Text = tabStructures(0).UsePhase.Data.hfunction_beg_place_date(curFonction)(curPlace)(curDates)(0)
            objControl.txt_from2.Text = tabStructures(0).UsePhase.Data.hfunction_beg_place_date(curFonction)(curPlace)(curDates)(1)
            objControl.txt_from3.Text = tabStructures(0).UsePhase.Data.hfunction_beg_place_date(curFonction)(curPlace)(curDates)(2)

            objControl.txt_until1.Text = tabStructures(0).UsePhase.Data.hfunction_end_place_date(curFonction)(curPlace)(curDates)(0)
            objControl.txt_until2.Text = tabStructures(0).UsePhase.Data.hfunction_end_place_date(curFonction)(curPlace)(curDates)(1)
            objControl.txt_until3.Text = tabStructures(0).UsePhase.Data.hfunction_end_place_date(curFonction)(curPlace)(curDates)(2)

            objControl.txt_gain1.Text = tabStructures(0).UsePhase.Data.Gainfunction_place_date(curFonction)(curPlace)(curDates)(0)
            objControl.txt_gain2.Text = tabStructures(0).UsePhase.Data.Gainfunction_place_date(curFonction)(curPlace)(curDates)(1)
            objControl.txt_gain3.Text = tabStructures(0).UsePhase.Data.Gainfunction_place_date(curFonction)(curPlace)(curDates)(2)
        Next

        ' Only the area labels change with building type. For example, an Office building puts
        ' strETQOBAREA1 on both kitchen groups and strETQOBAREA2 on both other-area groups; other
        ' building types leave the labels unchanged.
        Select Case tabStructures(0).UsePhase.Data.Building
            Case Class_Data.BuildingType.Residential
                ControlGroupbox_OccKitchMtoF.etq_kitch.Text = strETQRBAREA1
                ControlGroupbox_OccKitchStoS.etq_kitch.Text = strETQRBAREA1

                ControlGroupbox_OccOtherMtoF.etq_kitch.Text = strETQRBAREA2
                ControlGroupbox_OccOtherStoS.etq_kitch.Text = strETQRBAREA2
            Case Class_Data.BuildingType.Office

                ControlGroupbox_OccKitchMtoF.etq_kitch.Text = strETQOBAREA1
                ControlGroupbox_OccKitchStoS.etq_kitch.Text = strETQOBAREA1

                ControlGroupbox_OccOtherMtoF.etq_kitch.Text = strETQOBAREA2
                ControlGroupbox_OccOtherStoS.etq_kitch.Text = strETQOBAREA2

            Case Class_Data.BuildingType.Commercial

                ControlGroupbox_OccKitchMtoF.etq_kitch.Text = strETQCBAREA1
                ControlGroupbox_OccKitchStoS.etq_kitch.Text = strETQCBAREA1

                ControlGroupbox_OccOtherMtoF.etq_kitch.Text = strETQCBAREA2
                ControlGroupbox_OccOtherStoS.etq_kitch.Text = strETQCBAREA2
            Case Class_Data.BuildingType.Industrial

                ControlGroupbox_OccKitchMtoF.etq_kitch.Text = strETQIBAREA1
                ControlGroupbox_OccKitchStoS.etq_kitch.Text = strETQIBAREA1

                ControlGroupbox_OccOtherMtoF.etq_kitch.Text = strETQIBAREA2
                ControlGroupbox_OccOtherStoS.etq_kitch.Text = strETQIBAREA2
        End Select


        txt_thetaIntH.Text = tabStructures(0).UsePhase.Data.thetaint_sec_H
        txt_thetaIntC.Text = tabStructures(0).UsePhase.Data.thetaint_sec_C
        txt_nH.Text = tabStructures(0).UsePhase.Data.nH
        txt_nC.Text = tabStructures(0).UsePhase.Data.nC

        ' Setpoints and air-change values are editable only when lVis is True; with lVis False
        ' they are shown locked.
        PutReadOnly(txt_thetaIntH, Not lVis)
        PutReadOnly(txt_thetaIntC, Not lVis)
        PutReadOnly(txt_nH, Not lVis)
        PutReadOnly(txt_nC, Not lVis)

        lBuild = lBuild_SAV
    End Sub

    ''' <summary>
    ''' Shows the system fields and copies the heating, cooling, heat-recovery and hot-water data of
    ''' structure 0 into them.
    ''' </summary>
    Private Sub AffichervariablesPanelUsePhaseSys()
        Dim lBuild_Sav As Boolean
        lBuild_Sav = lBuild
        lBuild = True

        ' These visibility settings come first because the heat-recovery lines further down
        ' overwrite some of them.
        etq_hbegheating.Visible = lVis
        txt_hbegheating.Visible = lVis
        etq_hendheating.Visible = lVis
        txt_hendheating.Visible = lVis
        etq_NbDayWorkingheating.Visible = lVis
        txt_NbDayWorkingheating.Visible = lVis
        etq_heatingEfficiency.Visible = lVis
        txt_heatingTypeSystem.Visible = lVis
        etq_energyTypeheating.Visible = lVis
        cmb_energyTypeheating.Visible = lVis
        etq_heatingtype.Visible = lVis
        txt_energyTypeheating.Visible = lVis
        Pan_HeatingSystemUnit.Visible = lVis

        etq_NbDayworkingcooling.Visible = lVis
        txt_NbDayworkingcooling.Visible = lVis
        etq_coolingEfficiency.Visible = lVis
        txt_coolingTypeSystem.Visible = lVis
        etq_energyTypecooling.Visible = lVis
        cmb_energyTypecooling.Visible = lVis
        etq_coolingtype.Visible = lVis
        txt_energyTypecooling.Visible = lVis
        Pan_CoolingSystemUnit.Visible = lVis

        etq_HeatRecoveryPercentage.Visible = lVis
        txt_HeatRecoveryPercentage.Visible = lVis
        etq_etaHru.Visible = lVis
        txt_etaHru.Visible = lVis
        etq_thetawt.Visible = lVis
        txt_thetawt.Visible = lVis
        etq_thetawoutside.Visible = lVis
        txt_thetaoutside.Visible = lVis


        etq_DHWenergyReduction.Visible = lVis
        txt_DHWenergyReduction.Visible = lVis
        etq_DHWEfficiency.Visible = lVis
        txt_DHWTypeSystem.Visible = lVis
        etq_energyTypeDHW.Visible = lVis
        cmb_energyTypeDHW.Visible = lVis
        etq_DHWtype.Visible = lVis
        txt_energyTypeDHW.Visible = lVis
        Pan_DHWUnit.Visible = lVis

        'Systems: Heating and Cooling

        txt_hbegheating.Text = tabStructures(0).UsePhase.Data.hbeg_heating 'h
        txt_hendheating.Text = tabStructures(0).UsePhase.Data.hend_heating 'h
        txt_NbDayWorkingheating.Text = tabStructures(0).UsePhase.Data.NbDayworking_heating

        ' The terminal-system combos are indexed by the stored type, and the efficiency box beside
        ' each combo shows the stored efficiency value.
        cmb_heatingTypeSystem.SelectedItem = ListeHeatSystem(tabStructures(0).UsePhase.Data.etaheatingType_system) 'Terminal system
        cmb_heatingTypeSystem.Invalidate()
        txt_heatingTypeSystem.Text = tabStructures(0).UsePhase.Data.etaheatingefficiency_system
        cmb_energyTypeheating.SelectedItem = ListeEnergyHeatType(tabStructures(0).UsePhase.Data.kenergytype_heating) 'Energy source
        cmb_energyTypeheating.Invalidate()
        Dim lReadOnly As Boolean
        ' The energy factor boxes for heating, cooling and hot water are always read-only; they
        ' only display the kenergy values held in the data.
        lReadOnly = True
        PutReadOnly(txt_energyTypeheating, lReadOnly)
        txt_energyTypeheating.Text = tabStructures(0).UsePhase.Data.kenergyHeatingValue

        txt_NbDayworkingcooling.Text = tabStructures(0).UsePhase.Data.NbDayworking_cooling
        cmb_coolingTypeSystem.SelectedItem = ListeCoolSystem(tabStructures(0).UsePhase.Data.etacoolingType_system) 'Terminal system
        cmb_coolingTypeSystem.Invalidate()
        txt_coolingTypeSystem.Text = tabStructures(0).UsePhase.Data.etacoolingefficiency_system
        cmb_energyTypecooling.SelectedItem = ListeEnergyCoolType(tabStructures(0).UsePhase.Data.kenergytype_cooling) 'Energy source
        cmb_energyTypecooling.Invalidate()

        lReadOnly = True
        PutReadOnly(txt_energyTypecooling, lReadOnly)
        txt_energyTypecooling.Text = tabStructures(0).UsePhase.Data.kenergyCoolingValue

        'Heat Recovery
        If tabStructures(0).UsePhase.Data.HeatRecovery Then
            cmb_HeatRecovery.SelectedItem = strYES
        Else
            cmb_HeatRecovery.SelectedItem = strNO
        End If
        cmb_HeatRecovery.Invalidate()
        txt_HeatRecoveryPercentage.Text = tabStructures(0).UsePhase.Data.HeatRecoveryPercentage
        ' These lines run after the lVis settings above and take precedence. With HeatRecovery
        ' False the percentage and efficiency fields are hidden even when lVis is True, and with
        ' HeatRecovery True they show even when lVis is False.
        txt_HeatRecoveryPercentage.Visible = tabStructures(0).UsePhase.Data.HeatRecovery
        etq_HeatRecoveryPercentage.Visible = tabStructures(0).UsePhase.Data.HeatRecovery
        txt_etaHru.Text = tabStructures(0).UsePhase.Data.etahru

        txt_etaHru.Visible = tabStructures(0).UsePhase.Data.HeatRecovery
        etq_etaHru.Visible = tabStructures(0).UsePhase.Data.HeatRecovery

        txt_thetawt.Text = tabStructures(0).UsePhase.Data.thetaw_t 'thetawt
        txt_thetaoutside.Text = tabStructures(0).UsePhase.Data.thetaw_outside

        ' Domestic Hot Water
        txt_DHWenergyReduction.Text = tabStructures(0).UsePhase.Data.DHWenergyreduction

        cmb_DHWTypeSystem.SelectedItem = ListeDHWSystem(tabStructures(0).UsePhase.Data.etaTypeDHW)
        cmb_DHWTypeSystem.Invalidate()
        ' The hot-water efficiency is editable only for a user-defined system; any listed system
        ' locks it, as with soil type.
        lReadOnly = tabStructures(0).UsePhase.Data.etaTypeDHW <> Class_Data.DHWSystem.User_Defined
        PutReadOnly(txt_DHWTypeSystem, lReadOnly)
        txt_DHWTypeSystem.Text = tabStructures(0).UsePhase.Data.etaDHWefficiency
        cmb_energyTypeDHW.SelectedItem = ListeEnergyDHWType(tabStructures(0).UsePhase.Data.kenergytype_DHW)
        cmb_energyTypeDHW.Invalidate()
        lReadOnly = True
        PutReadOnly(txt_energyTypeDHW, lReadOnly)
        txt_energyTypeDHW.Text = tabStructures(0).UsePhase.Data.kenergyDHWValue

        ' Restores the caller's lBuild.
        lBuild = lBuild_Sav
    End Sub
    ''' <summary>
    ''' Switches every schedule control between occupancy and lighting schedules and reloads their
    ''' slots from structure 0.
    ''' </summary>
    Private Sub Rad_UserOcc_CheckedChanged(sender As Object, e As EventArgs) Handles Rad_UserOcc.CheckedChanged
        If lBuild Then Exit Sub

        Dim lChecked As Boolean

        Dim curFonction As Class_Data.Fonction
        lChecked = Rad_UserOcc.Checked
        ' Checked selects Occupancy. Unchecked selects Light, so the other radio button need not
        ' be read.
        If lChecked Then
            curFonction = Class_Data.Fonction.Occupancy
        Else
            curFonction = Class_Data.Fonction.Light
        End If

        Dim objControl As ControlGroupbox
        Dim curDates As Class_Data.Dates
        Dim curPlace As Class_Data.Place

        For Each objControl In ListeControl
            ' The chosen function is written into each control, so a later call to
            ' AffichervariablesPanelUsePhaseOcc keeps showing the same schedule set instead of
            ' reverting.
            objControl.fonction = curFonction
            curPlace = objControl.place
            curDates = objControl.dates

            objControl.txt_from1.Text = tabStructures(0).UsePhase.Data.hfunction_beg_place_date(curFonction)(curPlace)(curDates)(0)
            objControl.txt_from2.Text = tabStructures(0).UsePhase.Data.hfunction_beg_place_date(curFonction)(curPlace)(curDates)(1)
            objControl.txt_from3.Text = tabStructures(0).UsePhase.Data.hfunction_beg_place_date(curFonction)(curPlace)(curDates)(2)

            objControl.txt_until1.Text = tabStructures(0).UsePhase.Data.hfunction_end_place_date(curFonction)(curPlace)(curDates)(0)
            objControl.txt_until2.Text = tabStructures(0).UsePhase.Data.hfunction_end_place_date(curFonction)(curPlace)(curDates)(1)
            objControl.txt_until3.Text = tabStructures(0).UsePhase.Data.hfunction_end_place_date(curFonction)(curPlace)(curDates)(2)

            objControl.txt_gain1.Text = tabStructures(0).UsePhase.Data.Gainfunction_place_date(curFonction)(curPlace)(curDates)(0)
            objControl.txt_gain2.Text = tabStructures(0).UsePhase.Data.Gainfunction_place_date(curFonction)(curPlace)(curDates)(1)
            objControl.txt_gain3.Text = tabStructures(0).UsePhase.Data.Gainfunction_place_date(curFonction)(curPlace)(curDates)(2)

        Next

    End Sub


    ''' <summary>
    ''' Choosing strYES shows the location menu and the use-phase buttons and sets UsePhaseON on
    ''' both structures. Any other choice hides them. Both branches set the concrete floor thickness
    ''' back to 0.
    ''' </summary>
    Private Sub cmb_UsePhaseOn_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_UsePhaseOn.SelectedIndexChanged
        ' Ignored while the form is being filled, so loading a structure does not reset its floor
        ' values.
        If lBuild Then Exit Sub


        ' The comparison uses the selected text, so it depends on strYES matching the combo's item
        ' exactly.
        If cmb_UsePhaseOn.SelectedItem = strYES Then
            'afficher
            etq_LocationMenu.Visible = True
            Pan_LocationLabel1.Visible = True
            Pan_LocationVariables1.Visible = True
            Btn_UsePhaseEnv.Visible = True
            Btn_UsePhaseRoof.Visible = True
            Btn_UsePhaseFloor.Visible = True
            Btn_UsePhaseOcc.Visible = True
            Btn_UsePhaseSys.Visible = True
            ' True here makes the B-side dimension fields read-only and shows the building-type
            ' and area fields. Both structures are switched together so they stay in the same
            ' mode.
            GereUsePhaseON(True)
            tabStructures(0).UsePhaseON = True
            tabStructures(1).UsePhaseON = True
            ' Enabling only zeroes the thickness, while disabling zeroes both thickness and steel.
            ' For example, a floor with 0.2 m and 30 kg/m² keeps 30 kg/m² of steel when use phase
            ' is switched on.
            tabStructures(0).UsePhase.Data.ConcreteFloorThickness = 0.0
            tabStructures(1).UsePhase.Data.ConcreteFloorThickness = 0.0

        Else
            'ne pas afficher
            etq_LocationMenu.Visible = False
            Pan_LocationLabel1.Visible = False
            Pan_LocationVariables1.Visible = False
            Btn_UsePhaseEnv.Visible = False
            Btn_UsePhaseRoof.Visible = False
            Btn_UsePhaseFloor.Visible = False
            Btn_UsePhaseOcc.Visible = False
            Btn_UsePhaseSys.Visible = False
            GereUsePhaseON(False)
            tabStructures(0).UsePhaseON = False
            tabStructures(1).UsePhaseON = False
            tabStructures(0).UsePhase.Data.ConcreteFloorSteel = 0
            tabStructures(0).UsePhase.Data.ConcreteFloorThickness = 0.0
            tabStructures(1).UsePhase.Data.ConcreteFloorSteel = 0
            tabStructures(1).UsePhase.Data.ConcreteFloorThickness = 0.0
        End If
    End Sub

    ''' <summary>
    ''' lread True locks the B-side building dimensions and shows the use-phase building-type and
    ''' area fields; lread False does the reverse.
    ''' </summary>
    Private Sub GereUsePhaseON(lread As Boolean)

        PutReadOnly(txt_lb0B, lread)
        PutReadOnly(txt_wb0B, lread)
        PutReadOnly(txt_hfloorB, lread)
        PutReadOnly(txt_hfloorceilingB, lread)
        PutReadOnly(txt_BuildingAreaDefB, lread)
        PutReadOnly(txt_BuildingFloorSurfaceB, lread)
        PutReadOnly(txt_BuildingLongueurB, lread)
        PutReadOnly(txt_BuildingLongueurB, lread)
        PutReadOnly(txt_BuildingNbFloorB, lread)
        PutReadOnly(txt_BuildingWidthB, lread)

        ' The floor-surface combo is the one control shown when the rest are locked, so the user
        ' keeps a way to choose the surface only when the boxes are editable.
        Cmb_BuildingFloorSurfaceB.Visible = Not lread

        etq_BuildingType.Visible = lread
        ' Fields gated by lread And lVis need both flags. For example, lread True with lVis False
        ' shows the building-type label and combo but hides the area fields, dimensions and
        ' images.
        etq_Aconditionedareas.Visible = lread And lVis
        etq_Akitch.Visible = lread And lVis
        etq_Aotherconditionedarea.Visible = lread And lVis
        etq_wb0.Visible = lread And lVis
        etq_lb0.Visible = lread And lVis

        cmb_BuildingType.Visible = lread
        txt_Aconditionedareas.Visible = lread And lVis
        txt_Akitch.Visible = lread And lVis
        txt_Aotherconditionedarea.Visible = lread And lVis
        txt_wb0A.Visible = lread And lVis
        txt_lb0A.Visible = lread And lVis
        txt_wb0B.Visible = lread And lVis
        txt_lb0B.Visible = lread And lVis
        'images
        Label9.Visible = lread And lVis
        Label10.Visible = lread And lVis
        Label73.Visible = lread And lVis
    End Sub

    ''' <summary>
    ''' Reinitialises occupancy, indoor conditions, systems, hot water and areas of structure 0 for
    ''' the chosen building type.
    ''' </summary>
    Private Sub cmb_BuildingType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_BuildingType.SelectedIndexChanged
        If lBuild Then Exit Sub

        Dim i As Integer
        i = cmb_BuildingType.SelectedIndex

        ' The combo index is stored as the building type, so the combo's items must be in the
        ' order of Class_Data.BuildingType.
        tabStructures(0).UsePhase.Data.Building = i
        ' The Init calls run before the combos are synchronised because they set the night-heating
        ' and day-cooling flags that the next lines read.
        tabStructures(0).UsePhase.Data.InitOccupancyLightning(i)

        tabStructures(0).UsePhase.Data.InitIndoorConditions(i)
        tabStructures(0).UsePhase.Data.InitHeatingCoolingSystem(i)
        tabStructures(0).UsePhase.Data.InitDHWSystemType(i)
        cmb_DHWTypeSystem.Invalidate()
        ' These combos are set while lBuild is False, so their own change handlers can fire during
        ' this update.
        If tabStructures(0).UsePhase.Data.NightHeatingActivation = True Then
            cmb_nightheating.SelectedItem = strYES
        Else
            cmb_nightheating.SelectedItem = strNO
        End If
        If tabStructures(0).UsePhase.Data.DayCoolingActivation = True Then
            cmb_Daycooling.SelectedItem = strYES
        Else
            cmb_Daycooling.SelectedItem = strNO
        End If

        ' recalcul des surfaces
        tabStructures(0).UsePhase.Data.InitArea(i)
        txt_Akitch.Text = tabStructures(0).UsePhase.Data.AkitchenPercentage
        txt_Aotherconditionedarea.Text = tabStructures(0).UsePhase.Data.AotherconditionedareaPercentage

        ' Marks only structure 0 as modified, matching that only its data was changed here.
        tabStructures(0).EstModifiee()
    End Sub

    ''' <summary>
    ''' Looks up the selected location by name, then reloads the climate constants for it.
    ''' </summary>
    Private Sub cmb_Location_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_Location.SelectedIndexChanged
        If lBuild Then Exit Sub
        ' Element searches ListeLocation for the entry matching the selected text, so the combo
        ' items must be the same strings as the Location names in that list.
        tabStructures(0).UsePhase.Data.Location = Class_Location.Element(tabStructures(0).UsePhase.Data.ListeLocation, cmb_Location.SelectedItem) 'affecter location avec listelocation element par element
        ' Constants depend on both the location's climate class and the current shading type, so
        ' changing either needs this call again.
        tabStructures(0).UsePhase.Data.GetConstant(tabStructures(0).UsePhase.Data.Location.GeigerClimat, tabStructures(0).UsePhase.Data.ShadingType)
        tabStructures(0).EstModifiee()
    End Sub

    ''' <summary>
    ''' Rebuilds the location combo with only the locations of the chosen country and selects the
    ''' first one.
    ''' </summary>
    Private Sub cmb_Country_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_Country.SelectedIndexChanged
        If lBuild Then Exit Sub

        Dim ListLocation As New List(Of String)
        ListLocation.Clear()
        Dim mloc As Class_Location
        ' Countries are compared with the selected item as text, so a country spelled differently
        ' in the data than in the combo yields no locations.
        For Each mloc In tabStructures(0).UsePhase.Data.ListeLocation       'selon pays trier la liste lieu et mettre dans cmblocation
            If mloc.Country = cmb_Country.SelectedItem Then
                ListLocation.Add(mloc.Location)
            End If
        Next

        ' A new list is bound on each change, replacing the previous country's items. Because
        ' lBuild is not set here, binding and selecting can raise cmb_Location's change handler,
        ' which then updates Location and constants.
        cmb_Location.DataSource = ListLocation

        ' At least one location must match the selected country; with an empty list, reading item
        ' 0 throws.
        cmb_Location.SelectedItem = ListLocation(0)
        tabStructures(0).EstModifiee()
    End Sub


End Class
