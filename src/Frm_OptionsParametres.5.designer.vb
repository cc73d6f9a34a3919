Partial Class Frm_OptionsParametres
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_OptionsParametres))
        '
        'etq_IFProductionSteelRebar
        '
        Me.etq_IFProductionSteelRebar.TabIndex = 30
        Me.etq_IFProductionSteelRebar.Text = "etq_IFProductionSteelRebar"
        Me.etq_IFProductionSteelRebar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_ProductionSteelRebarGWP
        '
        Me.txt_ProductionSteelRebarGWP.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_ProductionSteelRebarGWP.Location = New System.Drawing.Point(306, 90)
        Me.txt_ProductionSteelRebarGWP.Name = "txt_ProductionSteelRebarGWP"
        Me.txt_ProductionSteelRebarGWP.Size = New System.Drawing.Size(83, 20)
        Me.txt_ProductionSteelRebarGWP.TabIndex = 29
        Me.txt_ProductionSteelRebarGWP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_ProductionSteelHotDipPEC
        '
        Me.txt_ProductionSteelHotDipPEC.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_ProductionSteelHotDipPEC.Location = New System.Drawing.Point(390, 69)
        Me.txt_ProductionSteelHotDipPEC.Name = "txt_ProductionSteelHotDipPEC"
        Me.txt_ProductionSteelHotDipPEC.Size = New System.Drawing.Size(83, 20)
        Me.txt_ProductionSteelHotDipPEC.TabIndex = 28
        Me.txt_ProductionSteelHotDipPEC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'etq_IFProductionSteelHotDip
        '
        Me.etq_IFProductionSteelHotDip.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_IFProductionSteelHotDip.Location = New System.Drawing.Point(3, 69)
        Me.etq_IFProductionSteelHotDip.Name = "etq_IFProductionSteelHotDip"
        Me.etq_IFProductionSteelHotDip.Size = New System.Drawing.Size(297, 18)
        Me.etq_IFProductionSteelHotDip.TabIndex = TOPSOLUTION
        Me.etq_IFProductionSteelHotDip.Text = "etq_IFProductionSteelHotDip"
        Me.etq_IFProductionSteelHotDip.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_ProductionSteelHotDipGWP
        '
        Me.txt_ProductionSteelHotDipGWP.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_ProductionSteelHotDipGWP.Location = New System.Drawing.Point(306, 69)
        Me.txt_ProductionSteelHotDipGWP.Name = "txt_ProductionSteelHotDipGWP"
        Me.txt_ProductionSteelHotDipGWP.Size = New System.Drawing.Size(83, 20)
        Me.txt_ProductionSteelHotDipGWP.TabIndex = 26
        Me.txt_ProductionSteelHotDipGWP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Pan_PEC
        '
        Me.Pan_PEC.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pan_PEC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_PEC.Controls.Add(Me.etq_PEC)
        Me.Pan_PEC.Controls.Add(Me.etq_UnitPEC)
        Me.Pan_PEC.Location = New System.Drawing.Point(390, 2)
        Me.Pan_PEC.Name = "Pan_PEC"
        Me.Pan_PEC.Size = New System.Drawing.Size(83, 44)
        Me.Pan_PEC.TabIndex = 25
        '
        'etq_PEC
        '
        Me.etq_PEC.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_PEC.Location = New System.Drawing.Point(0, 0)
        Me.etq_PEC.Name = "etq_PEC"
        Me.etq_PEC.Size = New System.Drawing.Size(81, 21)
        Me.etq_PEC.TabIndex = 21
        Me.etq_PEC.Text = "etq_PEC"
        Me.etq_PEC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'etq_UnitPEC
        '
        Me.etq_UnitPEC.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_UnitPEC.Location = New System.Drawing.Point(0, 21)
        Me.etq_UnitPEC.Name = "etq_UnitPEC"
        Me.etq_UnitPEC.Size = New System.Drawing.Size(81, 21)
        Me.etq_UnitPEC.TabIndex = 23
        Me.etq_UnitPEC.Text = "etq_UnitPEC"
        Me.etq_UnitPEC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pan_GWP
        '
        Me.Pan_GWP.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pan_GWP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_GWP.Controls.Add(Me.etq_GWP)
        Me.Pan_GWP.Controls.Add(Me.etq_UnitGWP)
        Me.Pan_GWP.Location = New System.Drawing.Point(306, 2)
        Me.Pan_GWP.Name = "Pan_GWP"
        Me.Pan_GWP.Size = New System.Drawing.Size(83, 44)
        Me.Pan_GWP.TabIndex = 24
        '
        'etq_GWP
        '
        Me.etq_GWP.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_GWP.Location = New System.Drawing.Point(0, 0)
        Me.etq_GWP.Name = "etq_GWP"
        Me.etq_GWP.Size = New System.Drawing.Size(81, 21)
        Me.etq_GWP.TabIndex = 21
        Me.etq_GWP.Text = "etq_GWP"
        Me.etq_GWP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'etq_UnitGWP
        '
        Me.etq_UnitGWP.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_UnitGWP.Location = New System.Drawing.Point(0, 21)
        Me.etq_UnitGWP.Name = "etq_UnitGWP"
        Me.etq_UnitGWP.Size = New System.Drawing.Size(81, 21)
        Me.etq_UnitGWP.TabIndex = 23
        Me.etq_UnitGWP.Text = "etq_UnitGWP"
        Me.etq_UnitGWP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_ProductionSteelSectionPEC
        '
        Me.txt_ProductionSteelSectionPEC.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_ProductionSteelSectionPEC.Location = New System.Drawing.Point(390, 48)
        Me.txt_ProductionSteelSectionPEC.Name = "txt_ProductionSteelSectionPEC"
        Me.txt_ProductionSteelSectionPEC.Size = New System.Drawing.Size(83, 20)
        Me.txt_ProductionSteelSectionPEC.TabIndex = 20
        Me.txt_ProductionSteelSectionPEC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'etq_IFProductionSteelSection
        '
        Me.etq_IFProductionSteelSection.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_IFProductionSteelSection.Location = New System.Drawing.Point(3, 48)
        Me.etq_IFProductionSteelSection.Name = "etq_IFProductionSteelSection"
        Me.etq_IFProductionSteelSection.Size = New System.Drawing.Size(297, 18)
        Me.etq_IFProductionSteelSection.TabIndex = 19
        Me.etq_IFProductionSteelSection.Text = "etq_IFProductionSteelSection"
        Me.etq_IFProductionSteelSection.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_ProductionSteelSectionGWP
        '
        Me.txt_ProductionSteelSectionGWP.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_ProductionSteelSectionGWP.Location = New System.Drawing.Point(306, 48)
        Me.txt_ProductionSteelSectionGWP.Name = "txt_ProductionSteelSectionGWP"
        Me.txt_ProductionSteelSectionGWP.Size = New System.Drawing.Size(83, 20)
        Me.txt_ProductionSteelSectionGWP.TabIndex = 18
        Me.txt_ProductionSteelSectionGWP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Pan_RecyclingAndValorisation
        '
        Me.Pan_RecyclingAndValorisation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pan_RecyclingAndValorisation.BackColor = System.Drawing.Color.Peru
        Me.Pan_RecyclingAndValorisation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_RecyclingAndValorisation.Controls.Add(Me.etq_UnitsProfilesLossRate)
        Me.Pan_RecyclingAndValorisation.Controls.Add(Me.etq_ProfilesLossRate)
        Me.Pan_RecyclingAndValorisation.Controls.Add(Me.txt_ProfilesLossRate)
        Me.Pan_RecyclingAndValorisation.Controls.Add(Me.etq_UnitsConcreteValorisation)
        Me.Pan_RecyclingAndValorisation.Controls.Add(Me.etq_ConcreteValorisation)
        Me.Pan_RecyclingAndValorisation.Controls.Add(Me.txt_ConcreteValorisation)
        Me.Pan_RecyclingAndValorisation.Controls.Add(Me.etq_UnitsScrapRateEndPlates)
        Me.Pan_RecyclingAndValorisation.Controls.Add(Me.etq_ScrapRateEndPlates)
        Me.Pan_RecyclingAndValorisation.Controls.Add(Me.txt_ScrapRateEndPlates)
        Me.Pan_RecyclingAndValorisation.Controls.Add(Me.etq_UnitsScrapRateRebar)
        Me.Pan_RecyclingAndValorisation.Controls.Add(Me.etq_ScrapRateRebar)
        Me.Pan_RecyclingAndValorisation.Controls.Add(Me.txt_ScrapRateRebar)
        Me.Pan_RecyclingAndValorisation.Controls.Add(Me.etq_UnitsScrapRateHotDip)
        Me.Pan_RecyclingAndValorisation.Controls.Add(Me.etq_ScrapRateHotDip)
        Me.Pan_RecyclingAndValorisation.Controls.Add(Me.txt_ScrapRateHotDip)
        Me.Pan_RecyclingAndValorisation.Controls.Add(Me.etq_UnitsScrapRateSections)
        Me.Pan_RecyclingAndValorisation.Controls.Add(Me.etq_ScrapRateSections)
        Me.Pan_RecyclingAndValorisation.Controls.Add(Me.txt_ScrapRateSections)
        Me.Pan_RecyclingAndValorisation.Controls.Add(Me.etq_UnitsRecycleRateEndPlates)
        Me.Pan_RecyclingAndValorisation.Controls.Add(Me.etq_RecycleRateEndPlates)
        Me.Pan_RecyclingAndValorisation.Controls.Add(Me.txt_RecycleRateEndPlates)
        Me.Pan_RecyclingAndValorisation.Controls.Add(Me.etq_UnitsRecycleRateRebar)
        Me.Pan_RecyclingAndValorisation.Controls.Add(Me.etq_RecycleRateRebar)
        Me.Pan_RecyclingAndValorisation.Controls.Add(Me.txt_RecycleRateRebar)
        Me.Pan_RecyclingAndValorisation.Controls.Add(Me.etq_UnitsRecycleRateHotDip)
        Me.Pan_RecyclingAndValorisation.Controls.Add(Me.etq_RecycleRateHotDip)
        Me.Pan_RecyclingAndValorisation.Controls.Add(Me.txt_RecycleRateHotDip)
        Me.Pan_RecyclingAndValorisation.Controls.Add(Me.etq_UnitsRecycleRateSections)
        Me.Pan_RecyclingAndValorisation.Controls.Add(Me.etq_RecycleRateSections)
        Me.Pan_RecyclingAndValorisation.Controls.Add(Me.txt_RecycleRateSections)
        Me.Pan_RecyclingAndValorisation.Location = New System.Drawing.Point(653, 255)
        Me.Pan_RecyclingAndValorisation.Name = "Pan_RecyclingAndValorisation"
        Me.Pan_RecyclingAndValorisation.Size = New System.Drawing.Size(491, 36)
        Me.Pan_RecyclingAndValorisation.TabIndex = 20
        Me.Pan_RecyclingAndValorisation.Visible = False
        '
        'etq_UnitsProfilesLossRate
        '
        Me.etq_UnitsProfilesLossRate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_UnitsProfilesLossRate.AutoSize = True
        Me.etq_UnitsProfilesLossRate.Location = New System.Drawing.Point(395, 185)
        Me.etq_UnitsProfilesLossRate.Name = "etq_UnitsProfilesLossRate"
        Me.etq_UnitsProfilesLossRate.Size = New System.Drawing.Size(39, 13)
        Me.etq_UnitsProfilesLossRate.TabIndex = 48
        Me.etq_UnitsProfilesLossRate.Text = "Label1"
        '
        'etq_ProfilesLossRate
        '
        Me.etq_ProfilesLossRate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_ProfilesLossRate.Location = New System.Drawing.Point(3, 182)
        Me.etq_ProfilesLossRate.Name = "etq_ProfilesLossRate"
        Me.etq_ProfilesLossRate.Size = New System.Drawing.Size(297, 18)
        Me.etq_ProfilesLossRate.TabIndex = 47
        Me.etq_ProfilesLossRate.Text = "etq_ProfilesLossRate"
        Me.etq_ProfilesLossRate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_ProfilesLossRate
        '
        Me.txt_ProfilesLossRate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_ProfilesLossRate.Location = New System.Drawing.Point(306, 182)
        Me.txt_ProfilesLossRate.Name = "txt_ProfilesLossRate"
        Me.txt_ProfilesLossRate.Size = New System.Drawing.Size(83, 20)
        Me.txt_ProfilesLossRate.TabIndex = 46
        Me.txt_ProfilesLossRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'etq_UnitsConcreteValorisation
        '
        Me.etq_UnitsConcreteValorisation.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_UnitsConcreteValorisation.AutoSize = True
        Me.etq_UnitsConcreteValorisation.Location = New System.Drawing.Point(395, 211)
        Me.etq_UnitsConcreteValorisation.Name = "etq_UnitsConcreteValorisation"
        Me.etq_UnitsConcreteValorisation.Size = New System.Drawing.Size(39, 13)
        Me.etq_UnitsConcreteValorisation.TabIndex = 45
        Me.etq_UnitsConcreteValorisation.Text = "Label1"
        '
        'etq_ConcreteValorisation
        '
        Me.etq_ConcreteValorisation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_ConcreteValorisation.Location = New System.Drawing.Point(3, 208)
        Me.etq_ConcreteValorisation.Name = "etq_ConcreteValorisation"
        Me.etq_ConcreteValorisation.Size = New System.Drawing.Size(297, 18)
        Me.etq_ConcreteValorisation.TabIndex = 44
        Me.etq_ConcreteValorisation.Text = "etq_ConcreteValorisation"
        Me.etq_ConcreteValorisation.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_ConcreteValorisation
        '
        Me.txt_ConcreteValorisation.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_ConcreteValorisation.Location = New System.Drawing.Point(306, 208)
        Me.txt_ConcreteValorisation.Name = "txt_ConcreteValorisation"
        Me.txt_ConcreteValorisation.Size = New System.Drawing.Size(83, 20)
        Me.txt_ConcreteValorisation.TabIndex = 43
        Me.txt_ConcreteValorisation.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'etq_UnitsScrapRateEndPlates
        '
        Me.etq_UnitsScrapRateEndPlates.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_UnitsScrapRateEndPlates.AutoSize = True
        Me.etq_UnitsScrapRateEndPlates.Location = New System.Drawing.Point(395, 159)
        Me.etq_UnitsScrapRateEndPlates.Name = "etq_UnitsScrapRateEndPlates"
        Me.etq_UnitsScrapRateEndPlates.Size = New System.Drawing.Size(39, 13)
        Me.etq_UnitsScrapRateEndPlates.TabIndex = 42
        Me.etq_UnitsScrapRateEndPlates.Text = "Label1"
        '
        'etq_ScrapRateEndPlates
        '
        Me.etq_ScrapRateEndPlates.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_ScrapRateEndPlates.Location = New System.Drawing.Point(3, 156)
        Me.etq_ScrapRateEndPlates.Name = "etq_ScrapRateEndPlates"
        Me.etq_ScrapRateEndPlates.Size = New System.Drawing.Size(297, 18)
        Me.etq_ScrapRateEndPlates.TabIndex = 41
        Me.etq_ScrapRateEndPlates.Text = "etq_ScrapRateEndPlates"
        Me.etq_ScrapRateEndPlates.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_ScrapRateEndPlates
        '
        Me.txt_ScrapRateEndPlates.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_ScrapRateEndPlates.Location = New System.Drawing.Point(306, 156)
        Me.txt_ScrapRateEndPlates.Name = "txt_ScrapRateEndPlates"
        Me.txt_ScrapRateEndPlates.Size = New System.Drawing.Size(83, 20)
        Me.txt_ScrapRateEndPlates.TabIndex = 40
        Me.txt_ScrapRateEndPlates.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'etq_UnitsScrapRateRebar
        '
        Me.etq_UnitsScrapRateRebar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_UnitsScrapRateRebar.AutoSize = True
        Me.etq_UnitsScrapRateRebar.Location = New System.Drawing.Point(395, 138)
        Me.etq_UnitsScrapRateRebar.Name = "etq_UnitsScrapRateRebar"
        Me.etq_UnitsScrapRateRebar.Size = New System.Drawing.Size(39, 13)
        Me.etq_UnitsScrapRateRebar.TabIndex = 39
        Me.etq_UnitsScrapRateRebar.Text = "Label1"
        '
        'etq_ScrapRateRebar
        '
        Me.etq_ScrapRateRebar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_ScrapRateRebar.Location = New System.Drawing.Point(3, 135)
        Me.etq_ScrapRateRebar.Name = "etq_ScrapRateRebar"
        Me.etq_ScrapRateRebar.Size = New System.Drawing.Size(297, 18)
        Me.etq_ScrapRateRebar.TabIndex = 38
        Me.etq_ScrapRateRebar.Text = "etq_ScrapRateRebar"
        Me.etq_ScrapRateRebar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_ScrapRateRebar
        '
        Me.txt_ScrapRateRebar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_ScrapRateRebar.Location = New System.Drawing.Point(306, 135)
        Me.txt_ScrapRateRebar.Name = "txt_ScrapRateRebar"
        Me.txt_ScrapRateRebar.Size = New System.Drawing.Size(83, 20)
        Me.txt_ScrapRateRebar.TabIndex = 37
        Me.txt_ScrapRateRebar.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'etq_UnitsScrapRateHotDip
        '
        Me.etq_UnitsScrapRateHotDip.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_UnitsScrapRateHotDip.AutoSize = True
        Me.etq_UnitsScrapRateHotDip.Location = New System.Drawing.Point(395, 117)
        Me.etq_UnitsScrapRateHotDip.Name = "etq_UnitsScrapRateHotDip"
        Me.etq_UnitsScrapRateHotDip.Size = New System.Drawing.Size(39, 13)
        Me.etq_UnitsScrapRateHotDip.TabIndex = 36
        Me.etq_UnitsScrapRateHotDip.Text = "Label1"
        '
        'etq_ScrapRateHotDip
        '
        Me.etq_ScrapRateHotDip.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_ScrapRateHotDip.Location = New System.Drawing.Point(3, 114)
        Me.etq_ScrapRateHotDip.Name = "etq_ScrapRateHotDip"
        Me.etq_ScrapRateHotDip.Size = New System.Drawing.Size(297, 18)
        Me.etq_ScrapRateHotDip.TabIndex = 35
        Me.etq_ScrapRateHotDip.Text = "etq_ScrapRateHotDip"
        Me.etq_ScrapRateHotDip.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_ScrapRateHotDip
        '
        Me.txt_ScrapRateHotDip.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_ScrapRateHotDip.Location = New System.Drawing.Point(306, 114)
        Me.txt_ScrapRateHotDip.Name = "txt_ScrapRateHotDip"
        Me.txt_ScrapRateHotDip.Size = New System.Drawing.Size(83, 20)
        Me.txt_ScrapRateHotDip.TabIndex = 34
        Me.txt_ScrapRateHotDip.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'etq_UnitsScrapRateSections
        '
        Me.etq_UnitsScrapRateSections.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_UnitsScrapRateSections.AutoSize = True
        Me.etq_UnitsScrapRateSections.Location = New System.Drawing.Point(395, 96)
        Me.etq_UnitsScrapRateSections.Name = "etq_UnitsScrapRateSections"
        Me.etq_UnitsScrapRateSections.Size = New System.Drawing.Size(39, 13)
        Me.etq_UnitsScrapRateSections.TabIndex = 33
        Me.etq_UnitsScrapRateSections.Text = "Label1"
        '
        'etq_ScrapRateSections
        '
        Me.etq_ScrapRateSections.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_ScrapRateSections.Location = New System.Drawing.Point(3, 93)
        Me.etq_ScrapRateSections.Name = "etq_ScrapRateSections"
        Me.etq_ScrapRateSections.Size = New System.Drawing.Size(297, 18)
        Me.etq_ScrapRateSections.TabIndex = 32
        Me.etq_ScrapRateSections.Text = "etq_ScrapRateSections"
        Me.etq_ScrapRateSections.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_ScrapRateSections
        '
        Me.txt_ScrapRateSections.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_ScrapRateSections.Location = New System.Drawing.Point(306, 93)
        Me.txt_ScrapRateSections.Name = "txt_ScrapRateSections"
        Me.txt_ScrapRateSections.Size = New System.Drawing.Size(83, 20)
        Me.txt_ScrapRateSections.TabIndex = 31
        Me.txt_ScrapRateSections.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'etq_UnitsRecycleRateEndPlates
        '
        Me.etq_UnitsRecycleRateEndPlates.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_UnitsRecycleRateEndPlates.AutoSize = True
        Me.etq_UnitsRecycleRateEndPlates.Location = New System.Drawing.Point(395, 70)
        Me.etq_UnitsRecycleRateEndPlates.Name = "etq_UnitsRecycleRateEndPlates"
        Me.etq_UnitsRecycleRateEndPlates.Size = New System.Drawing.Size(39, 13)
        Me.etq_UnitsRecycleRateEndPlates.TabIndex = 30
        Me.etq_UnitsRecycleRateEndPlates.Text = "Label1"
        '
        'etq_RecycleRateEndPlates
        '
        Me.etq_RecycleRateEndPlates.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_RecycleRateEndPlates.Location = New System.Drawing.Point(3, 67)
        Me.etq_RecycleRateEndPlates.Name = "etq_RecycleRateEndPlates"
        Me.etq_RecycleRateEndPlates.Size = New System.Drawing.Size(297, 18)
        Me.etq_RecycleRateEndPlates.TabIndex = 29
        Me.etq_RecycleRateEndPlates.Text = "etq_RecycleRateEndPlates"
        Me.etq_RecycleRateEndPlates.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_RecycleRateEndPlates
        '
        Me.txt_RecycleRateEndPlates.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_RecycleRateEndPlates.Location = New System.Drawing.Point(306, 67)
        Me.txt_RecycleRateEndPlates.Name = "txt_RecycleRateEndPlates"
        Me.txt_RecycleRateEndPlates.Size = New System.Drawing.Size(83, 20)
        Me.txt_RecycleRateEndPlates.TabIndex = 28
        Me.txt_RecycleRateEndPlates.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'etq_UnitsRecycleRateRebar
        '
        Me.etq_UnitsRecycleRateRebar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_UnitsRecycleRateRebar.AutoSize = True
        Me.etq_UnitsRecycleRateRebar.Location = New System.Drawing.Point(395, 49)
        Me.etq_UnitsRecycleRateRebar.Name = "etq_UnitsRecycleRateRebar"
        Me.etq_UnitsRecycleRateRebar.Size = New System.Drawing.Size(39, 13)
        Me.etq_UnitsRecycleRateRebar.TabIndex = TOPSOLUTION
        Me.etq_UnitsRecycleRateRebar.Text = "Label1"
        '
        'etq_RecycleRateRebar
        '
        Me.etq_RecycleRateRebar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_RecycleRateRebar.Location = New System.Drawing.Point(3, 46)
        Me.etq_RecycleRateRebar.Name = "etq_RecycleRateRebar"
        Me.etq_RecycleRateRebar.Size = New System.Drawing.Size(297, 18)
        Me.etq_RecycleRateRebar.TabIndex = 26
        Me.etq_RecycleRateRebar.Text = "etq_RecycleRateRebar"
        Me.etq_RecycleRateRebar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_RecycleRateRebar
        '
        Me.txt_RecycleRateRebar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_RecycleRateRebar.Location = New System.Drawing.Point(306, 46)
        Me.txt_RecycleRateRebar.Name = "txt_RecycleRateRebar"
        Me.txt_RecycleRateRebar.Size = New System.Drawing.Size(83, 20)
        Me.txt_RecycleRateRebar.TabIndex = 25
        Me.txt_RecycleRateRebar.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'etq_UnitsRecycleRateHotDip
        '
        Me.etq_UnitsRecycleRateHotDip.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_UnitsRecycleRateHotDip.AutoSize = True
        Me.etq_UnitsRecycleRateHotDip.Location = New System.Drawing.Point(395, 28)
        Me.etq_UnitsRecycleRateHotDip.Name = "etq_UnitsRecycleRateHotDip"
        Me.etq_UnitsRecycleRateHotDip.Size = New System.Drawing.Size(39, 13)
        Me.etq_UnitsRecycleRateHotDip.TabIndex = 24
        Me.etq_UnitsRecycleRateHotDip.Text = "Label1"
        '
        'etq_RecycleRateHotDip
        '
        Me.etq_RecycleRateHotDip.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_RecycleRateHotDip.Location = New System.Drawing.Point(3, 25)
        Me.etq_RecycleRateHotDip.Name = "etq_RecycleRateHotDip"
        Me.etq_RecycleRateHotDip.Size = New System.Drawing.Size(297, 18)
        Me.etq_RecycleRateHotDip.TabIndex = 23
        Me.etq_RecycleRateHotDip.Text = "etq_RecycleRateHotDip"
        Me.etq_RecycleRateHotDip.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_RecycleRateHotDip
        '
        Me.txt_RecycleRateHotDip.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_RecycleRateHotDip.Location = New System.Drawing.Point(306, 25)
        Me.txt_RecycleRateHotDip.Name = "txt_RecycleRateHotDip"
        Me.txt_RecycleRateHotDip.Size = New System.Drawing.Size(83, 20)
        Me.txt_RecycleRateHotDip.TabIndex = 22
        Me.txt_RecycleRateHotDip.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'etq_UnitsRecycleRateSections
        '
        Me.etq_UnitsRecycleRateSections.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_UnitsRecycleRateSections.AutoSize = True
        Me.etq_UnitsRecycleRateSections.Location = New System.Drawing.Point(395, 7)
        Me.etq_UnitsRecycleRateSections.Name = "etq_UnitsRecycleRateSections"
        Me.etq_UnitsRecycleRateSections.Size = New System.Drawing.Size(39, 13)
        Me.etq_UnitsRecycleRateSections.TabIndex = 21
        Me.etq_UnitsRecycleRateSections.Text = "Label1"
        '
        'etq_RecycleRateSections
        '
        Me.etq_RecycleRateSections.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_RecycleRateSections.Location = New System.Drawing.Point(3, 4)
        Me.etq_RecycleRateSections.Name = "etq_RecycleRateSections"
        Me.etq_RecycleRateSections.Size = New System.Drawing.Size(297, 18)
        Me.etq_RecycleRateSections.TabIndex = 20
        Me.etq_RecycleRateSections.Text = "etq_RecycleRateSections"
        Me.etq_RecycleRateSections.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_RecycleRateSections
        '
        Me.txt_RecycleRateSections.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_RecycleRateSections.Location = New System.Drawing.Point(306, 4)
        Me.txt_RecycleRateSections.Name = "txt_RecycleRateSections"
        Me.txt_RecycleRateSections.Size = New System.Drawing.Size(83, 20)
        Me.txt_RecycleRateSections.TabIndex = 19
        Me.txt_RecycleRateSections.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'etq_RecyclingAndValorisation
        '
        Me.etq_RecyclingAndValorisation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_RecyclingAndValorisation.BackColor = System.Drawing.Color.Peru
        Me.etq_RecyclingAndValorisation.Location = New System.Drawing.Point(931, 529)
        Me.etq_RecyclingAndValorisation.Name = "etq_RecyclingAndValorisation"
        Me.etq_RecyclingAndValorisation.Size = New System.Drawing.Size(114, 23)
        Me.etq_RecyclingAndValorisation.TabIndex = 19
        Me.etq_RecyclingAndValorisation.Text = "etq_RecyclingAndValorisation"
        Me.etq_RecyclingAndValorisation.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.etq_RecyclingAndValorisation.Visible = False
        '
        'Pan_ElectricTrain
        '
        Me.Pan_ElectricTrain.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pan_ElectricTrain.BackColor = System.Drawing.Color.MediumTurquoise
        Me.Pan_ElectricTrain.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_ElectricTrain.Controls.Add(Me.etq_IFProductionElectricPowerPEC)
        Me.Pan_ElectricTrain.Controls.Add(Me.etq_UnitsIFProdElectricPowerPEC)
        Me.Pan_ElectricTrain.Controls.Add(Me.etq_UnitsIFProdElectricPowerGWP)
        Me.Pan_ElectricTrain.Controls.Add(Me.etq_UnitsTrainRequiredPower)
        Me.Pan_ElectricTrain.Controls.Add(Me.etq_TrainRequiredPower)
        Me.Pan_ElectricTrain.Controls.Add(Me.txt_TrainRequiredPower)
        Me.Pan_ElectricTrain.Controls.Add(Me.txt_IFProductionElectricPowerGWP)
        Me.Pan_ElectricTrain.Controls.Add(Me.txt_IFProductionElectricPowerPEC)
        Me.Pan_ElectricTrain.Controls.Add(Me.etq_IFProductionElectricPowerGWP)
        Me.Pan_ElectricTrain.Location = New System.Drawing.Point(653, 114)
        Me.Pan_ElectricTrain.Name = "Pan_ElectricTrain"
        Me.Pan_ElectricTrain.Size = New System.Drawing.Size(491, 16)
        Me.Pan_ElectricTrain.TabIndex = 18
        '
        'etq_IFProductionElectricPowerPEC
        '
        Me.etq_IFProductionElectricPowerPEC.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_IFProductionElectricPowerPEC.Location = New System.Drawing.Point(5, 52)
        Me.etq_IFProductionElectricPowerPEC.Name = "etq_IFProductionElectricPowerPEC"
        Me.etq_IFProductionElectricPowerPEC.Size = New System.Drawing.Size(295, 18)
        Me.etq_IFProductionElectricPowerPEC.TabIndex = 40
        Me.etq_IFProductionElectricPowerPEC.Text = "etq_IFProductionElectricPowerPEC"
        Me.etq_IFProductionElectricPowerPEC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_UnitsIFProdElectricPowerPEC
        '
        Me.etq_UnitsIFProdElectricPowerPEC.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_UnitsIFProdElectricPowerPEC.AutoSize = True
        Me.etq_UnitsIFProdElectricPowerPEC.Location = New System.Drawing.Point(395, 55)
        Me.etq_UnitsIFProdElectricPowerPEC.Name = "etq_UnitsIFProdElectricPowerPEC"
        Me.etq_UnitsIFProdElectricPowerPEC.Size = New System.Drawing.Size(39, 13)
        Me.etq_UnitsIFProdElectricPowerPEC.TabIndex = 39
        Me.etq_UnitsIFProdElectricPowerPEC.Text = "Label1"
        '
        'etq_UnitsIFProdElectricPowerGWP
        '
        Me.etq_UnitsIFProdElectricPowerGWP.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_UnitsIFProdElectricPowerGWP.AutoSize = True
        Me.etq_UnitsIFProdElectricPowerGWP.Location = New System.Drawing.Point(395, 33)
        Me.etq_UnitsIFProdElectricPowerGWP.Name = "etq_UnitsIFProdElectricPowerGWP"
        Me.etq_UnitsIFProdElectricPowerGWP.Size = New System.Drawing.Size(39, 13)
        Me.etq_UnitsIFProdElectricPowerGWP.TabIndex = 38
        Me.etq_UnitsIFProdElectricPowerGWP.Text = "Label1"
        '
        'etq_UnitsTrainRequiredPower
        '
        Me.etq_UnitsTrainRequiredPower.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_UnitsTrainRequiredPower.AutoSize = True
        Me.etq_UnitsTrainRequiredPower.Location = New System.Drawing.Point(395, 7)
        Me.etq_UnitsTrainRequiredPower.Name = "etq_UnitsTrainRequiredPower"
        Me.etq_UnitsTrainRequiredPower.Size = New System.Drawing.Size(39, 13)
        Me.etq_UnitsTrainRequiredPower.TabIndex = 21
        Me.etq_UnitsTrainRequiredPower.Text = "Label1"
        '
        'etq_TrainRequiredPower
        '
        Me.etq_TrainRequiredPower.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_TrainRequiredPower.Location = New System.Drawing.Point(3, 4)
        Me.etq_TrainRequiredPower.Name = "etq_TrainRequiredPower"
        Me.etq_TrainRequiredPower.Size = New System.Drawing.Size(297, 18)
        Me.etq_TrainRequiredPower.TabIndex = 20
        Me.etq_TrainRequiredPower.Text = "etq_TrainRequiredPower"
        Me.etq_TrainRequiredPower.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_TrainRequiredPower
        '
        Me.txt_TrainRequiredPower.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_TrainRequiredPower.Location = New System.Drawing.Point(306, 4)
        Me.txt_TrainRequiredPower.Name = "txt_TrainRequiredPower"
        Me.txt_TrainRequiredPower.Size = New System.Drawing.Size(83, 20)
        Me.txt_TrainRequiredPower.TabIndex = 19
        Me.txt_TrainRequiredPower.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_IFProductionElectricPowerGWP
        '
        Me.txt_IFProductionElectricPowerGWP.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_IFProductionElectricPowerGWP.Location = New System.Drawing.Point(306, 30)
        Me.txt_IFProductionElectricPowerGWP.Name = "txt_IFProductionElectricPowerGWP"
        Me.txt_IFProductionElectricPowerGWP.Size = New System.Drawing.Size(83, 20)
        Me.txt_IFProductionElectricPowerGWP.TabIndex = 35
        Me.txt_IFProductionElectricPowerGWP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_IFProductionElectricPowerPEC
        '
        Me.txt_IFProductionElectricPowerPEC.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_IFProductionElectricPowerPEC.Location = New System.Drawing.Point(306, 52)
        Me.txt_IFProductionElectricPowerPEC.Name = "txt_IFProductionElectricPowerPEC"
        Me.txt_IFProductionElectricPowerPEC.Size = New System.Drawing.Size(83, 20)
        Me.txt_IFProductionElectricPowerPEC.TabIndex = 37
        Me.txt_IFProductionElectricPowerPEC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'etq_IFProductionElectricPowerGWP
        '
        Me.etq_IFProductionElectricPowerGWP.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_IFProductionElectricPowerGWP.Location = New System.Drawing.Point(5, 31)
        Me.etq_IFProductionElectricPowerGWP.Name = "etq_IFProductionElectricPowerGWP"
        Me.etq_IFProductionElectricPowerGWP.Size = New System.Drawing.Size(295, 18)
        Me.etq_IFProductionElectricPowerGWP.TabIndex = 36
        Me.etq_IFProductionElectricPowerGWP.Text = "etq_IFProductionElectricPowerGWP"
        Me.etq_IFProductionElectricPowerGWP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_ElectricTrain
        '
        Me.etq_ElectricTrain.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_ElectricTrain.BackColor = System.Drawing.Color.Cyan
        Me.etq_ElectricTrain.Location = New System.Drawing.Point(779, 529)
        Me.etq_ElectricTrain.Name = "etq_ElectricTrain"
        Me.etq_ElectricTrain.Size = New System.Drawing.Size(94, 23)
        Me.etq_ElectricTrain.TabIndex = 17
        Me.etq_ElectricTrain.Text = "etq_ElectricTrain"
        Me.etq_ElectricTrain.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.etq_ElectricTrain.Visible = False
        '
        'etq_MixerTrucks
        '
        Me.etq_MixerTrucks.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_MixerTrucks.BackColor = System.Drawing.Color.LightYellow
        Me.etq_MixerTrucks.Location = New System.Drawing.Point(683, 529)
        Me.etq_MixerTrucks.Name = "etq_MixerTrucks"
        Me.etq_MixerTrucks.Size = New System.Drawing.Size(102, 23)
        Me.etq_MixerTrucks.TabIndex = 14
        Me.etq_MixerTrucks.Text = "etq_MixerTrucks"
        Me.etq_MixerTrucks.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.etq_MixerTrucks.Visible = False
        '
        'etq_RegularTrucks
        '
        Me.etq_RegularTrucks.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_RegularTrucks.BackColor = System.Drawing.Color.YellowGreen
        Me.etq_RegularTrucks.Location = New System.Drawing.Point(841, 529)
        Me.etq_RegularTrucks.Name = "etq_RegularTrucks"
        Me.etq_RegularTrucks.Size = New System.Drawing.Size(109, 23)
        Me.etq_RegularTrucks.TabIndex = 13
        Me.etq_RegularTrucks.Text = "etq_RegularTrucks"
        Me.etq_RegularTrucks.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.etq_RegularTrucks.Visible = False
        '
        'cmd_Annuler
        '
        Me.cmd_Annuler.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd_Annuler.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmd_Annuler.Location = New System.Drawing.Point(1059, 717)
        Me.cmd_Annuler.Name = "cmd_Annuler"
        Me.cmd_Annuler.Size = New System.Drawing.Size(82, 24)
        Me.cmd_Annuler.TabIndex = 36
        Me.cmd_Annuler.Text = "cmd_Annuler"
        Me.cmd_Annuler.UseVisualStyleBackColor = True
        '
        'cmd_Valider
        '
        Me.cmd_Valider.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd_Valider.Location = New System.Drawing.Point(971, 717)
        Me.cmd_Valider.Name = "cmd_Valider"
        Me.cmd_Valider.Size = New System.Drawing.Size(82, 24)
        Me.cmd_Valider.TabIndex = 35
        Me.cmd_Valider.Text = "cmd_Valider"
        Me.cmd_Valider.UseVisualStyleBackColor = True
        '
        'img_Expert
        '
        Me.img_Expert.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.img_Expert.Image = CType(resources.GetObject("img_Expert.Image"), System.Drawing.Image)
        Me.img_Expert.Location = New System.Drawing.Point(12, 717)
        Me.img_Expert.Name = "img_Expert"
        Me.img_Expert.Size = New System.Drawing.Size(25, 26)
        Me.img_Expert.TabIndex = 37
        Me.img_Expert.TabStop = False
    End Sub

End Class
