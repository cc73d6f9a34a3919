' Fills and lays out the building, envelope, roof and systems panels of the main form from the
' first structure in tabStructures. The flag lVis drives most choices: it shows or hides the extra
' controls, switches text-box and panel sizes, and picks a plan image. The fill routines save
' lBuild, hold it True while controls are written, and restore the saved value before returning.
' PreparePanelUsePhaseSys only positions controls and reads no data. Btn_Location_Click opens a
' location form built from a language-specific text block.
Option Strict Off
Option Explicit On

Partial Public Class Frm_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Makes the four section titles span the panel, less HLPIDXGENERAL. Sizes the label, variable
    ''' and unit panels of each system, then stacks every element top-down.
    ''' </summary>
    Private Sub PreparePanelUsePhaseSys()
        etq_HeatingSystem.Left = 10
        etq_HeatingSystem.Width = Pan_UsePhaseSys.ClientRectangle.Width - HLPIDXGENERAL
        etq_CoolingSystem.Left = 10
        etq_CoolingSystem.Width = Pan_UsePhaseSys.ClientRectangle.Width - HLPIDXGENERAL
        etq_VentilationSystem.Left = 10
        etq_VentilationSystem.Width = Pan_UsePhaseSys.ClientRectangle.Width - HLPIDXGENERAL
        etq_DHW.Left = 10
        etq_DHW.Width = Pan_UsePhaseSys.ClientRectangle.Width - HLPIDXGENERAL

        ' With lVis the heating and cooling panels grow to 156 and 119 so their extra rows fit.
        ' Without it they shrink to 32. Ventilation stays at 77 either way.
        If lVis Then
            Pan_HeatingSystemLabel.Height = 156
            Pan_HeatingSystemVariables.Height = 156
            Pan_HeatingSystemUnit.Height = 156

            Pan_CoolingSystemLabel.Height = 119
            Pan_CoolingSystemVariables.Height = 119
            Pan_CoolingSystemUnit.Height = 119

            Pan_VentilationSystemLabel.Height = 77
            Pan_VentilationSystemVariables.Height = 77
            Pan_VentilationSystemUnit.Height = 77
        Else
            Pan_HeatingSystemLabel.Height = 32
            Pan_HeatingSystemVariables.Height = 32
            Pan_HeatingSystemUnit.Height = 32

            Pan_CoolingSystemLabel.Height = 32
            Pan_CoolingSystemVariables.Height = 32
            Pan_CoolingSystemUnit.Height = 32

            Pan_VentilationSystemLabel.Height = 77
            Pan_VentilationSystemVariables.Height = 77
            Pan_VentilationSystemUnit.Height = 77
        End If

        ' Running vertical cursor starting at 29. Each title or panel row is placed at h, then h
        ' moves past it by its height plus a 2-pixel gap. With lVis, the heating panels push h
        ' down by 156 + 2 = 158.
        Dim h As Double = 29
        etq_HeatingSystem.Top = h : h += etq_HeatingSystem.Height + 2
        ' The label, variable and unit panels of one system share the same Top. Only the label
        ' panel's height advances h, which works because the three heights were set equal above.
        Pan_HeatingSystemLabel.Top = h : Pan_HeatingSystemVariables.Top = h : Pan_HeatingSystemUnit.Top = h : h += Pan_HeatingSystemLabel.Height + 2
        etq_CoolingSystem.Top = h : h += etq_CoolingSystem.Height + 2
        Pan_CoolingSystemLabel.Top = h : Pan_CoolingSystemVariables.Top = h : Pan_CoolingSystemUnit.Top = h : h += Pan_CoolingSystemLabel.Height + 2
        etq_VentilationSystem.Top = h : h += etq_VentilationSystem.Height + 2
        Pan_VentilationSystemLabel.Top = h : Pan_VentilationSystemVariables.Top = h : Pan_VentilationSystemUnit.Top = h : h += Pan_VentilationSystemLabel.Height + 2
        etq_DHW.Top = h : h += etq_DHW.Height + 2
        ' The DHW panels come last, so h is not advanced after them. Their heights are not changed
        ' here.
        Pan_DHWLabel.Top = h : Pan_DHWVariables.Top = h : Pan_DHWUnit.Top = h
    End Sub

    'Ajout le 07/06/2021 liaison avec le formulaire formlocation
    Private Sub Btn_Location_Click(sender As Object, e As EventArgs) Handles Btn_Location.Click
        ' Loads the "#FRMAMECO" block of text lines for the current language into a new
        ' dictionary. That dictionary is passed to the location form.
        Dim dic As Generic.Dictionary(Of String, String)
        Dim c As New cls_LinesOfFile(FileLogiciel.Langue, "#FRMAMECO")
        dic = New Generic.Dictionary(Of String, String)
        c.CreationBloc(dic)

        ' The form is opened with Show rather than ShowDialog, so this handler returns at once and
        ' the main form stays usable.
        Dim frm As New Frm_Location(1, WPANVARIABLESMONTH, 6, WPANLABEL, TOPSOLUTION, 8, dic)
        frm.Show()

    End Sub

    ''' <summary>
    ''' Copies building dimensions, use-phase state and location from tabStructures(0) into the
    ''' building panel. It also lays out the paired A/B text boxes and picks the plan image
    ''' according to lVis.
    ''' </summary>
    Private Sub AffichervariablesPanelBuildingLocation()
        ' Keeps the caller's lBuild value so it can be restored at the end rather than forced back
        ' to False.
        Dim lbuildmemo As Boolean = lBuild
        lBuild = True

        Dim Variable2 As Single
        Dim listedepaysunique As List(Of String)

        ' Usable width for a value box: the variables panel width minus a margin of
        ' txt_BuildingAreaDefA.Left on each side.
        Variable2 = WPANVARIABLES - 2 * txt_BuildingAreaDefA.Left

        ' With lVis, each floor-surface text box is narrowed by DROPW. A 19-pixel combo sits just
        ' to its right, with the text box brought to the front.
        If lVis Then
            txt_BuildingFloorSurfaceA.Width = Variable2 - DROPW
            txt_BuildingFloorSurfaceB.Width = Variable2 - DROPW
            Cmb_BuildingFloorSurfaceA.Width = Variable2 - DROPW
            Cmb_BuildingFloorSurfaceA.Left = txt_BuildingFloorSurfaceA.Left + txt_BuildingFloorSurfaceA.Width
            Cmb_BuildingFloorSurfaceA.Width = 19
            txt_BuildingFloorSurfaceA.BringToFront()

            'Ajout le 3/10/2021
            Cmb_BuildingFloorSurfaceA.DropDownWidth = txt_BuildingFloorSurfaceA.Width

            Cmb_BuildingFloorSurfaceB.Width = Variable2 - DROPW
            Cmb_BuildingFloorSurfaceB.Left = txt_BuildingFloorSurfaceB.Left + txt_BuildingFloorSurfaceB.Width
            Cmb_BuildingFloorSurfaceB.Width = 19
            txt_BuildingFloorSurfaceB.BringToFront()

            'Ajout le 3/10/2021
            Cmb_BuildingFloorSurfaceB.DropDownWidth = txt_BuildingFloorSurfaceB.Width

            Cmb_BuildingFloorSurfaceA.Visible = lVis
            Cmb_BuildingFloorSurfaceB.Visible = lVis


        Else

            ' Without lVis the combos are hidden, and the text boxes take the full usable width.
            txt_BuildingFloorSurfaceA.Width = Variable2
            txt_BuildingFloorSurfaceB.Width = Variable2
            Cmb_BuildingFloorSurfaceA.Visible = lVis
            Cmb_BuildingFloorSurfaceB.Visible = lVis
        End If

        ' Each value is written to both its A and B text box so the two copies show the same data.
        txt_lb0A.Text = tabStructures(0).UsePhase.Data.lb0
        txt_lb0B.Text = tabStructures(0).UsePhase.Data.lb0

        txt_wb0A.Text = tabStructures(0).UsePhase.Data.wb0
        txt_wb0B.Text = tabStructures(0).UsePhase.Data.wb0

        txt_hfloorA.Text = tabStructures(0).UsePhase.Data.hfloor
        txt_hfloorB.Text = tabStructures(0).UsePhase.Data.hfloor

        txt_hfloorceilingA.Text = tabStructures(0).UsePhase.Data.hfloorceiling
        txt_hfloorceilingB.Text = tabStructures(0).UsePhase.Data.hfloorceiling

        ' The building type is stored as an index into the combo's items.
        cmb_BuildingType.SelectedIndex = tabStructures(0).UsePhase.Data.Building
        cmb_BuildingType.Invalidate()

        ' When the use phase is on, the location menu and the five use-phase buttons are shown.
        ' GereUsePhaseON is then called with the same state. When it is off, all of them are
        ' hidden.
        If tabStructures(0).UsePhaseON Then
            cmb_UsePhaseOn.SelectedItem = strYES
            etq_LocationMenu.Visible = True
            Pan_LocationLabel1.Visible = True
            Pan_LocationVariables1.Visible = True
            Btn_UsePhaseEnv.Visible = True
            Btn_UsePhaseRoof.Visible = True
            Btn_UsePhaseFloor.Visible = True
            Btn_UsePhaseOcc.Visible = True
            Btn_UsePhaseSys.Visible = True

            GereUsePhaseON(True)
        Else
            cmb_UsePhaseOn.SelectedItem = strNO
            etq_LocationMenu.Visible = False
            Pan_LocationLabel1.Visible = False
            Pan_LocationVariables1.Visible = False
            Btn_UsePhaseEnv.Visible = False
            Btn_UsePhaseRoof.Visible = False
            Btn_UsePhaseFloor.Visible = False
            Btn_UsePhaseOcc.Visible = False
            Btn_UsePhaseSys.Visible = False

            GereUsePhaseON(False)
        End If


        txt_Aconditionedareas.Text = tabStructures(0).UsePhase.Data.Aconditionedarea
        txt_Akitch.Text = tabStructures(0).UsePhase.Data.AkitchenPercentage
        txt_Aotherconditionedarea.Text = tabStructures(0).UsePhase.Data.AotherconditionedareaPercentage


        cmb_UsePhaseOn.Invalidate()

        ' The country must be selected before the location list is built, because the filter below
        ' compares against cmb_Country.SelectedItem.
        cmb_Country.SelectedItem = tabStructures(0).UsePhase.Data.Location.Country

        'Ajout le 01/10/2021
        listedepaysunique = New List(Of String)
        listedepaysunique.Clear()
        ' Keeps only the locations whose Country equals the selected country, in the order they
        ' appear in ListeLocation. With Option Strict Off, the String-to-Object comparison is
        ' allowed.
        For Each cl As Class_Location In tabStructures(0).UsePhase.Data.ListeLocation
            If cl.Country = cmb_Country.SelectedItem Then
                listedepaysunique.Add(cl.Location)
            End If
        Next

        ' The filtered list becomes the combo's data source before the stored location is
        ' selected. The stored location can only be selected if it is in that list.
        cmb_Location.DataSource = listedepaysunique
        cmb_Location.SelectedItem = tabStructures(0).UsePhase.Data.Location.Location

        ' The lVis layout puts the plan image right of the variables and units panels. The normal
        ' layout puts it just right of the units panel, using a separate image resource.
        If lVis Then
            PictureBox2.Image = My.Resources.PlanBuilding
            PictureBox2.Left = Pan_BuildingVariables2.Left + Pan_BuildingVariables2.Width + Pan_UnitsBuilding.Width + 2
        Else
            PictureBox2.Image = My.Resources.PlanBuildingNormal
            PictureBox2.Left = Pan_UnitsBuilding.Left + Pan_UnitsBuilding.Width + 1
        End If

        cmb_Country.Invalidate()
        cmb_Location.Invalidate()

        lBuild = lbuildmemo

    End Sub

    ''' <summary>
    ''' Fills the envelope panel from tabStructures(0). It shows the per-side facade inputs and
    ''' expert factors only when lVis is set. Each dependent text box is made read-only unless the
    ''' choice it depends on allows editing.
    ''' </summary>
    Private Sub AffichervariablesPanelUsePhaseEnv()
        Dim lbuildmemo As Boolean = lBuild
        lBuild = True

        Dim lexpert As Boolean = InfoLogiciel.lExpert

        etq_FacadePropertiesExpert.Visible = lVis
        Pan_FacadePropertiesExpertLabel.Visible = lVis
        Pan_FacadePropertiesExpertVariables.Visible = lVis
        Pan_FacadePropertiesExpertUnit.Visible = lVis

        etq_Fwall.Visible = lVis
        txt_FwallN.Visible = lVis
        txt_FwallS.Visible = lVis
        txt_FwallE.Visible = lVis
        txt_FwallW.Visible = lVis

        etq_Fglazing.Visible = lVis
        txt_FglazingN.Visible = lVis
        txt_FglazingS.Visible = lVis
        txt_FglazingE.Visible = lVis
        txt_FglazingW.Visible = lVis

        ' The four sides are written in the order west, south, east, north. Each array is indexed
        ' by Enu_Sides.
        txt_FwallW.Text = tabStructures(0).UsePhase.Data.Fwall_sh(Enu_Sides.Ouest)
        txt_AlatopeningW.Text = tabStructures(0).UsePhase.Data.AlatPercentage_opening(Enu_Sides.Ouest)
        txt_FglazingW.Text = tabStructures(0).UsePhase.Data.Fglazing_sh(Enu_Sides.Ouest)
        txt_AlatW.Text = tabStructures(0).UsePhase.Data.Alat(Enu_Sides.Ouest)

        txt_FwallS.Text = tabStructures(0).UsePhase.Data.Fwall_sh(Enu_Sides.Sud)
        txt_AlatopeningS.Text = tabStructures(0).UsePhase.Data.AlatPercentage_opening(Enu_Sides.Sud)
        txt_FglazingS.Text = tabStructures(0).UsePhase.Data.Fglazing_sh(Enu_Sides.Sud)
        txt_AlatS.Text = tabStructures(0).UsePhase.Data.Alat(Enu_Sides.Sud)

        txt_FwallE.Text = tabStructures(0).UsePhase.Data.Fwall_sh(Enu_Sides.Est)
        txt_AlatopeningE.Text = tabStructures(0).UsePhase.Data.AlatPercentage_opening(Enu_Sides.Est)
        txt_FglazingE.Text = tabStructures(0).UsePhase.Data.Fglazing_sh(Enu_Sides.Est)
        txt_AlatE.Text = tabStructures(0).UsePhase.Data.Alat(Enu_Sides.Est)

        txt_FwallN.Text = tabStructures(0).UsePhase.Data.Fwall_sh(Enu_Sides.Nord)
        txt_AlatopeningN.Text = tabStructures(0).UsePhase.Data.AlatPercentage_opening(Enu_Sides.Nord)
        txt_FglazingN.Text = tabStructures(0).UsePhase.Data.Fglazing_sh(Enu_Sides.Nord)
        txt_AlatN.Text = tabStructures(0).UsePhase.Data.Alat(Enu_Sides.Nord)

        ' The lateral areas can be edited only when lVis is set.
        PutReadOnly(txt_AlatN, Not lVis)
        PutReadOnly(txt_AlatS, Not lVis)
        PutReadOnly(txt_AlatE, Not lVis)
        PutReadOnly(txt_AlatW, Not lVis)

        ' Finds the combo index of the stored facade by its name inside ListeMacroComponentFacade.
        ' The opening type below uses the same lookup.
        cmb_WallType.SelectedIndex = Class_MacroComponent.Index(tabStructures(0).UsePhase.Data.ListeMacroComponentFacade, tabStructures(0).UsePhase.Data.Facade.Name)
        cmb_WallType.Invalidate()

        txt_UWalls.Text = tabStructures(0).UsePhase.Data.Uwall
        cmb_OpeningType.SelectedIndex = Class_MacroComponent.Index(tabStructures(0).UsePhase.Data.ListeMacroComponentOpening, tabStructures(0).UsePhase.Data.OpeningType.Name)
        cmb_OpeningType.Invalidate()

        txt_Umeanopening.Text = tabStructures(0).UsePhase.Data.Umean_opening

        cmb_ShadingColor.Visible = lVis


        txt_gn.Text = tabStructures(0).UsePhase.Data.gn

        ' Boolean settings are shown as strYES or strNO items in their combos.
        If tabStructures(0).UsePhase.Data.NightHeatingActivation Then
            cmb_nightheating.SelectedItem = strYES
        Else
            cmb_nightheating.SelectedItem = strNO
        End If
        cmb_nightheating.Invalidate()

        If tabStructures(0).UsePhase.Data.DayCoolingActivation Then
            cmb_Daycooling.SelectedItem = strYES
        Else
            cmb_Daycooling.SelectedItem = strNO
        End If
        cmb_Daycooling.Invalidate()

        txt_frameareafraction.Text = tabStructures(0).UsePhase.Data.FrameAreaFraction

        ' The stored shading type and colour are used as indexes into ListeShaderType and
        ' ListeShaderColor to get the item to select.
        cmb_ShadingType.SelectedItem = ListeShaderType(tabStructures(0).UsePhase.Data.ShadingType)
        cmb_ShadingType.Invalidate()
        cmb_ShadingColor.SelectedItem = ListeShaderColor(tabStructures(0).UsePhase.Data.ShadingColor)
        cmb_ShadingColor.Invalidate()


        ' ff is editable only when the shading type is User_Defined. Any other type makes it
        ' read-only.
        Dim lh As Boolean = tabStructures(0).UsePhase.Data.ShadingType <> Class_Data.ShaderType.User_Defined
        PutReadOnly(txt_ff, lh)
        txt_ff.Text = tabStructures(0).UsePhase.Data.ff

        cmb_ShutterType.SelectedItem = ListeShutterType(tabStructures(0).UsePhase.Data.Shutter)
        cmb_ShutterType.Invalidate()

        ' lh is reused for the shutter. Rsh and the three delta-R boxes are editable only for a
        ' User_Defined shutter.
        lh = tabStructures(0).UsePhase.Data.Shutter <> Class_Data.ShutterType.User_Defined
        txt_Rsh.Text = tabStructures(0).UsePhase.Data.Rsh
        txt_RatioInternWall.Text = tabStructures(0).UsePhase.Data.Ratio_intern_walls
        txt_deltaRhigh.Text = tabStructures(0).UsePhase.Data.DeltaRhigh
        txt_deltaRavg.Text = tabStructures(0).UsePhase.Data.DeltaRavg
        txt_deltaRlow.Text = tabStructures(0).UsePhase.Data.DeltaRlow
        PutReadOnly(txt_Rsh, lh)
        PutReadOnly(txt_deltaRhigh, lh)
        PutReadOnly(txt_deltaRavg, lh)
        PutReadOnly(txt_deltaRlow, lh)

        ' Rse is read-only while the default is chosen (strDefaut) and editable for strCustom.
        If tabStructures(0).UsePhase.Data.DefaultRse Then
            cmb_DefaultRse.SelectedItem = strDefaut
        Else
            cmb_DefaultRse.SelectedItem = strCustom
        End If
        cmb_DefaultRse.Invalidate()

        txt_Rse.Text = tabStructures(0).UsePhase.Data.Rse
        PutReadOnly(txt_Rse, tabStructures(0).UsePhase.Data.DefaultRse)

        cmb_Color.SelectedItem = ListeShaderColor(tabStructures(0).UsePhase.Data.Color)
        cmb_Color.Invalidate()

        txt_alphasc.Text = tabStructures(0).UsePhase.Data.alphas_c

        txt_Cm.Text = tabStructures(0).UsePhase.Data.Cm
        txt_hr.Text = tabStructures(0).UsePhase.Data.hr

        ' The climate is read from the location data, not from the envelope fields, and is mapped
        ' through ListeClimat.
        cmb_Climat.SelectedItem = ListeClimat(tabStructures(0).UsePhase.Data.Location.Climat)
        cmb_Climat.Invalidate()

        txt_deltathetaer.Text = tabStructures(0).UsePhase.Data.deltathetaer
        lBuild = lbuildmemo

    End Sub

    ''' <summary>
    ''' Fills the roof and floor panel from tabStructures(0). The roof component is chosen by name,
    ''' and the expert title and panels are shown only when lVis is set.
    ''' </summary>
    Private Sub AffichervariablesPanelUsePhaseRoof()
        Dim lbuildmemo As Boolean = lBuild
        lBuild = True
        Dim lexpert As Boolean = InfoLogiciel.lExpert

        ' The combo index is the position of the stored roof's name in ListeMacroComponentRoof.
        Cmb_MacroRoof.SelectedIndex = Class_MacroComponent.Index(tabStructures(0).UsePhase.Data.ListeMacroComponentRoof, tabStructures(0).UsePhase.Data.Roof.Name)
        Cmb_MacroRoof.Invalidate()

        txt_Uroof.Text = tabStructures(0).UsePhase.Data.Uroof

        etq_RoofExpert.Visible = lVis
        Pan_RoofExpertLabel.Visible = lVis
        Pan_RoofExpertVariables.Visible = lVis
        Pan_RoofExpertUnit.Visible = lVis

        ' These area and glazing values are filled whether or not the expert panels are visible.
        txt_AextFloor.Text = tabStructures(0).UsePhase.Data.Aext_floor
        txt_Aroof.Text = tabStructures(0).UsePhase.Data.Aroof
        txt_Aslopedroof.Text = tabStructures(0).UsePhase.Data.Aslopedroof
        txt_Aroofopening.Text = tabStructures(0).UsePhase.Data.Aroof_opening
        txt_Fglazingroof.Text = tabStructures(0).UsePhase.Data.Fglazing_sh_roof


        txt_Uextfloor.Text = tabStructures(0).UsePhase.Data.Uext_floor
        txt_Uslopedroof.Text = tabStructures(0).UsePhase.Data.Uslopedroof
        txt_Ufloorunconditionedarea.Text = tabStructures(0).UsePhase.Data.Ufloorunconditionedspace
        txt_kmextfloor.Text = tabStructures(0).UsePhase.Data.KmExtFloor
        ' Puts back the lBuild value saved on entry.
        lBuild = lbuildmemo

    End Sub

End Class
