' Builds the options form: it stacks collapsible section panels and their header labels inside a
' scrolling container, fills the keyed lookup tables, and sets text boxes to editable or read-only
' according to expert mode. It also writes unit captions and copies values from StructureLocale
' into the text boxes. InitialiseObjets reads Ordre, Panels and Etiquettes, so it produces the
' expected sections only after InitialiseDictionnaries has filled them. With an empty Ordre it
' adds nothing. Pan_Secondaire's size is taken from Pan_General's client size at the moment
' InitialiseObjets runs, and Pan_General's top and height are set in InitialiseExpert.
Partial Public Class Frm_OptionsParametres
    Inherits Form

    Private Sub InitialiseObjets()

        'sous-objets selectionnables
        Pan_GWP.BackColor = Color.LightGray
        Pan_PEC.BackColor = Color.LightGray
        Pan_GWP2.BackColor = Color.LightGray
        Pan_PEC2.BackColor = Color.LightGray

        'panneau Pan_Secondaire (fond)
        Pan_General.Left = 8 + ListBox1.Right
        ' Pan_General starts 8 px right of ListBox1 and stops 8 px short of the form's right edge.
        ' For example, with client width 800 and ListBox1.Right 200, Left is 208 and Width is 584,
        ' so the right edge is at 792.
        Pan_General.Width = Me.ClientRectangle.Width - 16 - ListBox1.Right

        ' Pan_Info spans the whole client width with an 8 px margin on each side.
        Pan_Info.Left = 8
        Pan_Info.Width = Me.ClientRectangle.Width - 16

        'Pan_Secondaire
        Pan_Secondaire.Left = 5
        ' Leaves a 5 px margin on both sides of Pan_General's client area. For example, a client
        ' width of 580 gives 570.
        Pan_Secondaire.Width = Pan_General.ClientRectangle.Width - (2 * Pan_Secondaire.Left)

        'Pan_Secondaire
        Pan_Secondaire.Top = 21
        ' The height removes the 21 px top offset plus a 5 px bottom margin. For example, a client
        ' height of 400 gives 374.
        Pan_Secondaire.Height = Pan_General.ClientRectangle.Height - Pan_Secondaire.Top - 4 - 1
        Pan_Secondaire.BorderStyle = BorderStyle.None

        'affichage des objets
        For i As Integer = 0 To Ordre.Count - 1

            ' Every key in Ordre must also exist in Panels and Etiquettes. RECYCLE goes into
            ' Panels only when the first structure is a Bridge or a Building.
            Pan_Secondaire.Controls.Add(Panels(Ordre(i)))
            Pan_Secondaire.Controls.Add(Etiquettes(Ordre(i)))

            ' BringToFront is applied in Ordre sequence, so each later section ends up above the
            ' earlier ones in the z-order.
            Panels(Ordre(i)).BringToFront()
            Etiquettes(Ordre(i)).BringToFront()

        Next i

        'etiquettes des panneaux
        PrepareEtiquette(etq_Global)
        ' The labels and panels are sized only after Pan_Secondaire's width is set above, because
        ' PrepareEtiquette and PreparePanel read its client width.
        PrepareEtiquette(etq_European)
        PrepareEtiquette(etq_German)
        PrepareEtiquette(etq_Swiss)
        PrepareEtiquette(etq_Other)
        PrepareEtiquette(etq_Scrap)
        PrepareEtiquette(etq_Gen)
        PrepareEtiquette(etq_Recycl)
        PrepareEtiquette(etq_UsePhase)

        'multiples panneaux du pannau Pan_Secondaire
        PreparePanel(Pan_Global)
        PreparePanel(Pan_European)
        PreparePanel(Pan_German)
        PreparePanel(Pan_Swiss)
        PreparePanel(Pan_Other)
        PreparePanel(Pan_Scrap)
        PreparePanel(Pan_Gen)

        ' Both recycling panels are prepared even though Panels holds only one of them, so the
        ' panel picked by structure type is already sized.
        PreparePanel(Pan_RecyclingValorisation)
        PreparePanel(Pan_BrRecyclingValorisation)
        PreparePanel(Pan_UsePhase)

        'information

        img_Info.BorderStyle = BorderStyle.None
        img_Erreur.BorderStyle = BorderStyle.None
        Img_Bug.BorderStyle = BorderStyle.None

        img_Info.Visible = False
        txt_Info.Visible = False
        etq_MainInfo.Visible = False

        ' The error and bug images are moved onto img_Info's position, so the three share one spot
        ' and all start hidden.
        img_Erreur.Top = img_Info.Top
        img_Erreur.Left = img_Info.Left
        img_Erreur.Visible = False

        Img_Bug.Top = img_Info.Top
        Img_Bug.Left = img_Info.Left
        Img_Bug.Visible = False

    End Sub

    ''' <summary>
    ''' Insets the label 5 px on each side of Pan_Secondaire. For example, a client width of 570
    ''' gives Left 5 and Width 560.
    ''' </summary>
    Private Sub PrepareEtiquette(ByVal MyEtq As Label)

        MyEtq.Left = 5
        MyEtq.Width = Pan_Secondaire.ClientRectangle.Width - 10
        MyEtq.BackColor = ClrEtiquette

    End Sub

    ''' <summary>
    ''' Uses the same 5 px inset as the labels, adds a single border and copies Pan_General's
    ''' background so the panel blends with it.
    ''' </summary>
    Private Sub PreparePanel(ByVal MyPan As Panel)

        MyPan.Left = 5
        MyPan.Width = Pan_Secondaire.ClientRectangle.Width - 10
        MyPan.BorderStyle = BorderStyle.FixedSingle
        MyPan.BackColor = Pan_General.BackColor

    End Sub

    ''' <summary>
    ''' Fills the keyed tables that describe the sections. Each table is cleared first, so a
    ''' repeated call does not add the same key twice.
    ''' </summary>
    Private Sub InitialiseDictionnaries()

        'liste de panneaux
        Panels.Clear()
        Panels.Add(GLOBALP, Pan_Global)
        Panels.Add(EUROPEAN, Pan_European)
        Panels.Add(GERMAN, Pan_German)
        Panels.Add(SWISS, Pan_Swiss)
        Panels.Add(OTHER, Pan_Other)
        Panels.Add(SCRAP, Pan_Scrap)
        Panels.Add(GENERAL, Pan_Gen)
        ' Picks the recycling panel from the type of tabStructures(0). For any other type no
        ' RECYCLE panel is added, although Ordre still lists RECYCLE.
        Select Case tabStructures(0).Type
            Case Enu_TypeStructure.Bridge
                Panels.Add(RECYCLE, Pan_BrRecyclingValorisation)
            Case Enu_TypeStructure.Building
                Panels.Add(RECYCLE, Pan_RecyclingValorisation)
        End Select
        Panels.Add(USEPHASE, Pan_UsePhase)

        'liste des étiquettes
        Etiquettes.Clear()
        Etiquettes.Add(GLOBALP, etq_Global)
        Etiquettes.Add(EUROPEAN, etq_European)
        Etiquettes.Add(GERMAN, etq_German)
        Etiquettes.Add(SWISS, etq_Swiss)
        Etiquettes.Add(OTHER, etq_Other)
        Etiquettes.Add(SCRAP, etq_Scrap)
        Etiquettes.Add(GENERAL, etq_Gen)
        ' etq_Recycl is added under RECYCLE whatever the structure type.
        Etiquettes.Add(RECYCLE, etq_Recycl)
        Etiquettes.Add(USEPHASE, etq_UsePhase)

        'ordre d'affichage
        Ordre.Clear()
        ' This sequence is the top-to-bottom order that InitialiseObjets uses to add and stack the
        ' sections.
        Ordre.Add(GLOBALP)
        Ordre.Add(EUROPEAN)
        Ordre.Add(GERMAN)
        Ordre.Add(SWISS)
        Ordre.Add(OTHER)
        Ordre.Add(SCRAP)
        Ordre.Add(GENERAL)
        Ordre.Add(RECYCLE)
        Ordre.Add(USEPHASE)

        'liste expand / not expand
        lExpandPan.Clear()
        ' Every section key starts with False.
        lExpandPan.Add(GLOBALP, False)
        lExpandPan.Add(EUROPEAN, False)
        lExpandPan.Add(GERMAN, False)
        lExpandPan.Add(SWISS, False)
        lExpandPan.Add(OTHER, False)
        lExpandPan.Add(SCRAP, False)
        lExpandPan.Add(GENERAL, False)
        lExpandPan.Add(RECYCLE, False)
        lExpandPan.Add(USEPHASE, False)

        ' Every section key starts with False for the mouse-on-label state.
        lMouseOnLab.Clear()
        lMouseOnLab.Add(GLOBALP, False)
        lMouseOnLab.Add(EUROPEAN, False)
        lMouseOnLab.Add(GERMAN, False)
        lMouseOnLab.Add(SWISS, False)
        lMouseOnLab.Add(OTHER, False)
        lMouseOnLab.Add(SCRAP, False)
        lMouseOnLab.Add(GENERAL, False)
        lMouseOnLab.Add(RECYCLE, False)
        lMouseOnLab.Add(USEPHASE, False)

        'liste des hauteurs ?
        hPanels.Clear()
        ' Fixed per-section height values, ranging from 50 for GLOBALP and GENERAL up to 480 for
        ' USEPHASE.
        hPanels.Add(GLOBALP, 50)
        hPanels.Add(EUROPEAN, 210)
        hPanels.Add(GERMAN, 80)
        hPanels.Add(SWISS, 160)
        hPanels.Add(OTHER, 125)
        hPanels.Add(SCRAP, 120)
        hPanels.Add(GENERAL, 50)
        hPanels.Add(RECYCLE, 200)
        hPanels.Add(USEPHASE, 480)

        'initialisation des tags des page panel
        etq_Global.Tag = GLOBALP
        etq_European.Tag = EUROPEAN
        etq_German.Tag = GERMAN
        etq_Swiss.Tag = SWISS
        etq_Other.Tag = OTHER
        etq_Scrap.Tag = SCRAP
        etq_Gen.Tag = GENERAL
        etq_Recycl.Tag = RECYCLE
        etq_UsePhase.Tag = USEPHASE

    End Sub

    ''' <summary>
    ''' Applies expert mode to the parameter text boxes, then positions the main panel, list box and
    ''' scroll bar depending on whether the menu is shown.
    ''' </summary>
    Private Sub InitialiseExpert()

        ' The expert icon is shown only in expert mode.
        img_Expert.Visible = InfoLogiciel.lExpert

        ' Each listed parameter box is editable only in expert mode, through PrepareTextBox.
        PrepareTextBox(Text_GLOSteelRebar)
        PrepareTextBox(Text_GLOValueScrapWorldsteel)

        PrepareTextBox(Text_RERSteelPlate)
        PrepareTextBox(Text_RERSteelSections)
        PrepareTextBox(Text_RERSteelHotDipGalvanizedWorldsteel)

        PrepareTextBox(Text_RERLandfillInertMatter)
        PrepareTextBox(Text_EU_27WasteIncinerationWood)
        PrepareTextBox(Text_EU_27LandfillWoodProducts)
        PrepareTextBox(Text_EU_27ElectricityGridMix)
        PrepareTextBox(Text_RERArticulatedLorryTransport)
        PrepareTextBox(Text_AverageEuropeanTransportationSteel)

        PrepareTextBox(Text_DEConcreteC20_25PE)
        PrepareTextBox(Text_DEConcreteC30_37PE)
        PrepareTextBox(Text_DEGluedLaminatedTimberPE)
        PrepareTextBox(Text_CHDisposalBuildingConcrete)
        PrepareTextBox(Text_CHDisposalBuildingReinforcementSteelDisposal)
        PrepareTextBox(Text_CHDisposalBuildingConcretePlant)
        PrepareTextBox(Text_CHDisposalBuildingReinforcementSteelPlant)
        PrepareTextBox(Text_CHDisposalConcrete)
        PrepareTextBox(Text_CHGravelUnspecified)
        PrepareTextBox(Text_CHDisposalInertMaterial)

        PrepareTextBox(Text_SteelBuildingDemolitionImpact)
        PrepareTextBox(Text_CreditWasteIncineration)

        PrepareTextBox(Text_CorrLCIA)
        PrepareTextBox(Text_TransportTrain)
        PrepareTextBox(text_TransportConcreteTruck)

        PrepareTextBox(Text_ElectricityOutputRecovery)
        PrepareTextBox(Text_RERSteelPlateScrapInput)
        PrepareTextBox(Text_RERSteelSectionsScrapInput)
        PrepareTextBox(Text_RERSteelHotDipGalvanizedWorldsteelScrapInput)
        PrepareTextBox(Text_GLOSteelRebarScrapInput)

        PrepareTextBox(Text_RatioSteelLosses)

        PrepareTextBox(Text_ConcreteRho)


        PrepareTextBox(Text_RecyReinf)
        PrepareTextBox(Text_RecyDeck)
        PrepareTextBox(Text_RecyBeam)
        PrepareTextBox(Text_ReuseBeam)

        PrepareTextBox(Text_RecyStuds)
        PrepareTextBox(Text_RecyPlate)

        PrepareTextBox(Text_ValFloors)
        PrepareTextBox(Text_ValStruc)
        PrepareTextBox(Text_IncWood)

        PrepareTextBox(Text_BrRecyProf)
        PrepareTextBox(Text_BrReuseProf)
        PrepareTextBox(Text_BrRecyStuds)
        PrepareTextBox(Text_BrRecyPlate)
        PrepareTextBox(Text_BrRecyOSections)
        PrepareTextBox(Text_BrReuseOSections)
        PrepareTextBox(Text_BrRecyORebars)
        PrepareTextBox(Text_BrRecyReinf)
        PrepareTextBox(Text_BrValStruc)

        PrepareTextBox(Text_Fw)
        PrepareTextBox(Text_fwSuspendedFloor)
        PrepareTextBox(Text_btr_U)
        PrepareTextBox(Text_Frv)
        PrepareTextBox(Text_Frh)
        PrepareTextBox(Text_kDcor)
        PrepareTextBox(Text_kcor_ve)
        PrepareTextBox(Text_kcor_int)
        PrepareTextBox(Text_kcor)
        PrepareTextBox(Text_a0)
        PrepareTextBox(Text_tau0)
        PrepareTextBox(Text_bred)

        PrepareTextBox(Text_electricity)
        PrepareTextBox(Text_solid)
        PrepareTextBox(Text_liquid)
        PrepareTextBox(Text_gas)
        PrepareTextBox(Text_biomass)

        ' The menu is visible only in expert mode, and in that mode the controls below it are
        ' shifted down by its height.
        MenuMain.Visible = InfoLogiciel.lExpert

        If InfoLogiciel.lExpert Then
            Pan_General.Top = 8 + MenuMain.Height
            ' ListBox1 stays 20 px below Pan_General's top in both modes: 8 + 20 = 28.
            ListBox1.Top = 8 + MenuMain.Height + 20
            LabelImpact.Top = 8 + MenuMain.Height
        Else
            Pan_General.Top = 8
            ListBox1.Top = 28
            LabelImpact.Top = 8
        End If
        ' Pan_General fills the space down to 8 px above Pan_Info. For example, with Pan_Info.Top
        ' 500 and a 24 px menu, Top is 32 and Height is 460.
        Pan_General.Height = Pan_Info.Top - Pan_General.Top - 8
        ' The scroll bar is aligned to the top of Pan_General and given the same height.
        VerticalScroll.Top = Pan_General.Top
        VerticalScroll.Height = Pan_General.Height

    End Sub

    ''' <summary>
    ''' Outside expert mode a box is read-only, disabled, skipped by Tab and colored ClrReadOnly. In
    ''' expert mode it is editable with the system window color.
    ''' </summary>
    Private Sub PrepareTextBox(ByVal MyTxtBox As TextBox)

        MyTxtBox.ReadOnly = Not InfoLogiciel.lExpert
        MyTxtBox.TabStop = InfoLogiciel.lExpert
        If InfoLogiciel.lExpert Then
            MyTxtBox.BackColor = ClrSystemWindow
            MyTxtBox.Enabled = True
        Else
            MyTxtBox.BackColor = Mod_Style.ClrReadOnly
            MyTxtBox.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Builds unit captions from the unit-name arrays, each indexed by its current unit index.
    ''' </summary>
    Private Sub InitialiseUnites()

        etq_UnitsRegularStandartPayLoad.Text = tabUnitMasse(indUnitMasse)
        etq_UnitsRegularFullConso.Text = tabUnitConsommation(indUnitConsommation)
        etq_UnitsRegularEmptyConso.Text = tabUnitConsommation(indUnitConsommation)

        ' The mixer capacity unit is the length unit followed by "3", giving a volume.
        etq_UnitsMixerCapacity.Text = tabUnitLongueur(indUnitLongueur) & "3"
        etq_UnitsMixerFullConso.Text = tabUnitConsommation(indUnitConsommation)
        etq_unitsMixerEmptyConso.Text = tabUnitConsommation(indUnitConsommation)
        etq_UnitsDieselDensity.Text = "kg/l"

        etq_UnitsTrainRequiredPower.Text = "GJ/t/100 km"
        etq_UnitsRecycleRateSections.Text = "%"
        etq_UnitsRecycleRateRebar.Text = "%"
        etq_UnitsRecycleRateHotDip.Text = "%"
        etq_UnitsRecycleRateEndPlates.Text = "%"
        etq_UnitsScrapRateSections.Text = "%"
        etq_UnitsScrapRateRebar.Text = "%"
        etq_UnitsScrapRateHotDip.Text = "%"
        etq_UnitsScrapRateEndPlates.Text = "%"
        etq_UnitsConcreteValorisation.Text = "%"
        etq_UnitsProfilesLossRate.Text = "%"


        ' GWP and PEC are shown per mass unit in parentheses, in the form "(GWP unit/mass unit)".
        etq_UnitGWP.Text = "(" & tabUnitGWP(indUnitGWP) & "/" & tabUnitMasse(indUnitMasse) & ")"
        etq_UnitPEC.Text = "(" & tabUnitPEC(indUnitPEC) & "/" & tabUnitMasse(indUnitMasse) & ")"

        etq_UnitsIFProdElectricPowerGWP.Text = tabUnitGWP(indUnitGWP) & "/GJ"
        etq_UnitsIFProdElectricPowerPEC.Text = tabUnitPEC(indUnitPEC) & "/GJ"

        etq_UnitGWP2.Text = "(" & tabUnitGWP(indUnitGWP) & "/" & tabUnitMasse(indUnitMasse) & ")"
        etq_UnitPEC2.Text = "(" & tabUnitPEC(indUnitPEC) & "/" & tabUnitMasse(indUnitMasse) & ")"

        ' The A coefficients are shown per density unit and the B coefficients per tonne. The A
        ' coefficient of Rho is a ratio of density units.
        etq_UnitsAConcreteGWP.Text = "tCO2eq/t/(" & tabUnitDensite(indUnitDensite) & ")"
        etq_UnitsBConcreteGWP.Text = "tCO2eq/t"
        etq_UnitsAConcretePEC.Text = "GJ/t/(" & tabUnitDensite(indUnitDensite) & ")"
        etq_UnitsBConcretePEC.Text = "GJ/t"
        etq_UnitsAConcreteRho.Text = "(" & tabUnitDensite(indUnitDensite) & ")/(" & tabUnitDensite(indUnitDensite) & ")"
        etq_UnitsBConcreteRho.Text = tabUnitDensite(indUnitDensite)

    End Sub

    ''' <summary>
    ''' The "##0.00" format keeps at least one integer digit and two decimals. For example, 3.14159
    ''' shows as "3.14" and 0.5 as "0.50".
    ''' </summary>
    Private Sub AfficherVariablesUsePhase()

        Text_Fw.Text = Format(StructureLocale.UsePhase.Data.Fw, "##0.00")
        Text_fwSuspendedFloor.Text = Format(StructureLocale.UsePhase.Data.fwSuspendedFloor, "##0.00")
        Text_btr_U.Text = Format(StructureLocale.UsePhase.Data.btr_U, "##0.00")
        Text_Frv.Text = Format(StructureLocale.UsePhase.Data.Fr_v, "##0.00")
        Text_Frh.Text = Format(StructureLocale.UsePhase.Data.Fr_h, "##0.00")
        ' Index 0 shows the _H / H set of coefficients and index 1 the _C / C set. Any other
        ' index, such as -1 when nothing is selected, leaves these seven boxes unchanged.
        Select Case cmb_UsePhase.SelectedIndex
            Case 0
                Text_kDcor.Text = Format(StructureLocale.UsePhase.Data.kD_cor_H, "##0.00")
                Text_kcor_ve.Text = Format(StructureLocale.UsePhase.Data.kcor_ve_H, "##0.00")
                Text_kcor_int.Text = Format(StructureLocale.UsePhase.Data.kcor_int_H, "##0.00")
                Text_kcor.Text = Format(StructureLocale.UsePhase.Data.kcor_H, "##0.00")
                Text_a0.Text = Format(StructureLocale.UsePhase.Data.aH0, "##0.00")
                Text_tau0.Text = Format(StructureLocale.UsePhase.Data.TauH0, "##0.00")
                Text_bred.Text = Format(StructureLocale.UsePhase.Data.bH_red, "##0.00")
            Case 1
                Text_kDcor.Text = Format(StructureLocale.UsePhase.Data.kD_cor_C, "##0.00")
                Text_kcor_ve.Text = Format(StructureLocale.UsePhase.Data.kcor_ve_C, "##0.00")
                Text_kcor_int.Text = Format(StructureLocale.UsePhase.Data.kcor_int_C, "##0.00")
                Text_kcor.Text = Format(StructureLocale.UsePhase.Data.kcor_C, "##0.00")
                Text_a0.Text = Format(StructureLocale.UsePhase.Data.aC0, "##0.00")
                Text_tau0.Text = Format(StructureLocale.UsePhase.Data.TauC0, "##0.00")
                Text_bred.Text = Format(StructureLocale.UsePhase.Data.bC_red, "##0.00")
        End Select

    End Sub

    ''' <summary>
    ''' Index selects both a format from MyData and an impact type, so it must lie in 0..23, the 24
    ''' entries of MyData.
    ''' </summary>
    Private Sub AfficherVariablesUsePhase2(ByVal Index As Integer)

        Dim MyData As List(Of String) = New List(Of String)

        MyData.Clear()

        ' Each entry's position matches an Index value. "0.0E00" gives scientific notation, for
        ' example 0.000123 shows as "1.2E-04".
        MyData.Add("0.00") 'Tot
        MyData.Add("0.0E00") 'Abio
        MyData.Add("0.0E00") 'TAc
        MyData.Add("0.0E00") 'Eut
        MyData.Add("0.0E00") 'Photochem
        MyData.Add("0.0E00") 'Odp
        MyData.Add("0.00") 'Eq1
        MyData.Add("0.00") 'Eq2
        MyData.Add("0.00") 'Eq3
        MyData.Add("0.00") 'Eq4
        MyData.Add("0.00") 'Eq5
        MyData.Add("0.00") 'arenux
        MyData.Add("0.00") 'arecla
        MyData.Add("0.00") 'NRE
        MyData.Add("0.00") 'ICE
        MyData.Add("0.00") 'Bau 94
        MyData.Add("0.0E00") 'Bau 01
        MyData.Add("0.0E00") 'Ber
        MyData.Add("0.00") 'Ecs
        MyData.Add("0.0E00") 'Pen
        MyData.Add("0.0") 'IGC
        MyData.Add("0.0") 'CSG
        MyData.Add("0.0") 'UBP
        MyData.Add("0.0") 'Carbone

        ' The impact type is offset by two from Index. For example, Index 0 reads impact value 2
        ' with "0.00", and Index 1 reads value 3 with "0.0E00".
        Text_electricity.Text = Format(StructureLocale.ListImpact(CType(Index + 2, Enu_TypeImpact)).parametre.Electricity, MyData(Index))
        Text_solid.Text = Format(StructureLocale.ListImpact(CType(Index + 2, Enu_TypeImpact)).parametre.Solid, MyData(Index))
        Text_liquid.Text = Format(StructureLocale.ListImpact(CType(Index + 2, Enu_TypeImpact)).parametre.Liquid, MyData(Index))
        Text_gas.Text = Format(StructureLocale.ListImpact(CType(Index + 2, Enu_TypeImpact)).parametre.Gas, MyData(Index))

    End Sub

    ''' <summary>
    ''' Shows the loss and end-of-life ratios, which are stored as fractions, as percentages.
    ''' </summary>
    Private Sub AfficherVariablesGenAndRecyl()

        ' The "00.0" format pads to two integer digits. For example, 0.05 shows as "05.0", 0.955
        ' as "95.5" and 1 as "100.0".
        Text_RatioSteelLosses.Text = Format((StructureLocale.ratioSteelLosses * 100), "00.0")
        ' CStr converts the default concrete density using the current culture's number format.
        Text_ConcreteRho.Text = CStr(StructureLocale.BetonPlancher.RhoBetonDefaut)

        ' Only the box set that matches StructureLocale.Type is filled. The boxes for the other
        ' structure type keep their contents.
        Select Case StructureLocale.Type
            Case Enu_TypeStructure.Bridge
                Text_BrRecyProf.Text = Format(StructureLocale.EolSteelBrProfiles * 100, "00.0")
                Text_BrReuseProf.Text = Format(StructureLocale.ReuseSteelBrProfiles * 100, "00.0")
                Text_BrRecyStuds.Text = Format(StructureLocale.EolSteelBrStuds * 100, "00.0")
                Text_BrRecyPlate.Text = Format(StructureLocale.EolSteelBrPlates * 100, "00.0")
                Text_BrRecyOSections.Text = Format(StructureLocale.EolSteelBrOSections * 100, "00.0")
                Text_BrReuseOSections.Text = Format(StructureLocale.ReuseSteelBrOSections * 100, "00.0")
                Text_BrRecyORebars.Text = Format(StructureLocale.EolSteelBrORebars * 100, "00.0")
                Text_BrRecyReinf.Text = Format(StructureLocale.EolConcreteBrArmatures * 100, "00.0")
                Text_BrValStruc.Text = Format(StructureLocale.EolConcreteBrStructure * 100, "00.0")
            Case Enu_TypeStructure.Building
                Text_RecyReinf.Text = Format(StructureLocale.EolSteelArmatures * 100, "00.0")
                Text_RecyDeck.Text = Format(StructureLocale.EolSteelDecking * 100, "00.0")
                Text_RecyBeam.Text = Format(StructureLocale.EolSteelBeamsColumns * 100, "00.0")
                Text_ReuseBeam.Text = Format(StructureLocale.ReuseSteelBeamsColumns * 100, "00.0")
                Text_RecyStuds.Text = Format(StructureLocale.EolSteelStudsBolts * 100, "00.0")
                Text_RecyPlate.Text = Format(StructureLocale.EolSteelPlates * 100, "00.0")
                Text_ValFloors.Text = Format(StructureLocale.EolConcreteFloor * 100, "00.0")
                Text_ValStruc.Text = Format(StructureLocale.EolConcreteStructure * 100, "00.0")
                Text_IncWood.Text = Format(StructureLocale.EolWood * 100, "00.0")
        End Select

    End Sub

End Class
