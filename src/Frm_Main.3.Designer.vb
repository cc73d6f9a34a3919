Partial Class Frm_Main
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Me.etq_UnitsArea.Location = New System.Drawing.Point(3, 138)
        Me.etq_UnitsArea.Name = "etq_UnitsArea"
        Me.etq_UnitsArea.Size = New System.Drawing.Size(15, 13)
        Me.etq_UnitsArea.TabIndex = 8
        Me.etq_UnitsArea.Text = "m"
        '
        'etq_UnitsDefaultArea
        '
        Me.etq_UnitsDefaultArea.AutoSize = True
        Me.etq_UnitsDefaultArea.Location = New System.Drawing.Point(3, 117)
        Me.etq_UnitsDefaultArea.Name = "etq_UnitsDefaultArea"
        Me.etq_UnitsDefaultArea.Size = New System.Drawing.Size(15, 13)
        Me.etq_UnitsDefaultArea.TabIndex = 7
        Me.etq_UnitsDefaultArea.Text = "m"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(3, 50)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(15, 13)
        Me.Label58.TabIndex = 6
        Me.Label58.Text = "m"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(1, 246)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(15, 13)
        Me.Label73.TabIndex = 5
        Me.Label73.Text = "%"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(1, 270)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(15, 13)
        Me.Label54.TabIndex = 5
        Me.Label54.Text = "m"
        Me.Label54.Visible = False
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(2, 289)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(15, 13)
        Me.Label53.TabIndex = 4
        Me.Label53.Text = "m"
        Me.Label53.Visible = False
        '
        'etq_UnitsBuildingWidth
        '
        Me.etq_UnitsBuildingWidth.AutoSize = True
        Me.etq_UnitsBuildingWidth.Location = New System.Drawing.Point(2, 28)
        Me.etq_UnitsBuildingWidth.Name = "etq_UnitsBuildingWidth"
        Me.etq_UnitsBuildingWidth.Size = New System.Drawing.Size(21, 13)
        Me.etq_UnitsBuildingWidth.TabIndex = 1
        Me.etq_UnitsBuildingWidth.Text = "dm"
        '
        'etq_UnitsBuildingLongueur
        '
        Me.etq_UnitsBuildingLongueur.AutoSize = True
        Me.etq_UnitsBuildingLongueur.Location = New System.Drawing.Point(3, 6)
        Me.etq_UnitsBuildingLongueur.Name = "etq_UnitsBuildingLongueur"
        Me.etq_UnitsBuildingLongueur.Size = New System.Drawing.Size(15, 13)
        Me.etq_UnitsBuildingLongueur.TabIndex = 0
        Me.etq_UnitsBuildingLongueur.Text = "m"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(1, 227)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(15, 13)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "%"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(1, 206)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(18, 13)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "m²"
        '
        'etq_BuildingGeneral
        '
        Me.etq_BuildingGeneral.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_BuildingGeneral.Location = New System.Drawing.Point(16, 52)
        Me.etq_BuildingGeneral.Name = "etq_BuildingGeneral"
        Me.etq_BuildingGeneral.Size = New System.Drawing.Size(572, 23)
        Me.etq_BuildingGeneral.TabIndex = 2
        Me.etq_BuildingGeneral.Text = "etq_BuildingGeneral"
        Me.etq_BuildingGeneral.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pan_BuildingVariables1
        '
        Me.Pan_BuildingVariables1.Controls.Add(Me.txt_hfloorceilingA)
        Me.Pan_BuildingVariables1.Controls.Add(Me.cmb_BuildingType)
        Me.Pan_BuildingVariables1.Controls.Add(Me.cmb_UsePhaseOn)
        Me.Pan_BuildingVariables1.Controls.Add(Me.txt_hfloorA)
        Me.Pan_BuildingVariables1.Controls.Add(Me.txt_wb0A)
        Me.Pan_BuildingVariables1.Controls.Add(Me.txt_lb0A)
        Me.Pan_BuildingVariables1.Controls.Add(Me.txt_Aotherconditionedarea)
        Me.Pan_BuildingVariables1.Controls.Add(Me.txt_BuildingFloorSurfaceA)
        Me.Pan_BuildingVariables1.Controls.Add(Me.Cmb_BuildingFloorSurfaceA)
        Me.Pan_BuildingVariables1.Controls.Add(Me.txt_Akitch)
        Me.Pan_BuildingVariables1.Controls.Add(Me.txt_BuildingAreaDefA)
        Me.Pan_BuildingVariables1.Controls.Add(Me.txt_Aconditionedareas)
        Me.Pan_BuildingVariables1.Controls.Add(Me.txt_BuildingNbFloorA)
        Me.Pan_BuildingVariables1.Controls.Add(Me.txt_BuildingWidthA)
        Me.Pan_BuildingVariables1.Controls.Add(Me.txt_BuildingLongueurA)
        Me.Pan_BuildingVariables1.Location = New System.Drawing.Point(202, 83)
        Me.Pan_BuildingVariables1.Name = "Pan_BuildingVariables1"
        Me.Pan_BuildingVariables1.Size = New System.Drawing.Size(100, 327)
        Me.Pan_BuildingVariables1.TabIndex = 1
        '
        'txt_hfloorceilingA
        '
        Me.txt_hfloorceilingA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_hfloorceilingA.Location = New System.Drawing.Point(3, 70)
        Me.txt_hfloorceilingA.Name = "txt_hfloorceilingA"
        Me.txt_hfloorceilingA.Size = New System.Drawing.Size(94, HLPIDXGENERAL)
        Me.txt_hfloorceilingA.TabIndex = 11
        Me.txt_hfloorceilingA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmb_BuildingType
        '
        Me.cmb_BuildingType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmb_BuildingType.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cmb_BuildingType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_BuildingType.FormattingEnabled = True
        Me.cmb_BuildingType.Location = New System.Drawing.Point(3, 177)
        Me.cmb_BuildingType.Name = "cmb_BuildingType"
        Me.cmb_BuildingType.Size = New System.Drawing.Size(94, 21)
        Me.cmb_BuildingType.TabIndex = 10
        '
        'cmb_UsePhaseOn
        '
        Me.cmb_UsePhaseOn.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmb_UsePhaseOn.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cmb_UsePhaseOn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_UsePhaseOn.FormattingEnabled = True
        Me.cmb_UsePhaseOn.Location = New System.Drawing.Point(3, 154)
        Me.cmb_UsePhaseOn.Name = "cmb_UsePhaseOn"
        Me.cmb_UsePhaseOn.Size = New System.Drawing.Size(94, 21)
        Me.cmb_UsePhaseOn.TabIndex = 9
        '
        'txt_hfloorA
        '
        Me.txt_hfloorA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_hfloorA.Location = New System.Drawing.Point(3, 47)
        Me.txt_hfloorA.Name = "txt_hfloorA"
        Me.txt_hfloorA.Size = New System.Drawing.Size(94, HLPIDXGENERAL)
        Me.txt_hfloorA.TabIndex = 7
        Me.txt_hfloorA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_wb0A
        '
        Me.txt_wb0A.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_wb0A.Location = New System.Drawing.Point(3, 265)
        Me.txt_wb0A.Name = "txt_wb0A"
        Me.txt_wb0A.Size = New System.Drawing.Size(94, HLPIDXGENERAL)
        Me.txt_wb0A.TabIndex = 8
        Me.txt_wb0A.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt_wb0A.Visible = False
        '
        'txt_lb0A
        '
        Me.txt_lb0A.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_lb0A.Location = New System.Drawing.Point(3, 288)
        Me.txt_lb0A.Name = "txt_lb0A"
        Me.txt_lb0A.Size = New System.Drawing.Size(94, HLPIDXGENERAL)
        Me.txt_lb0A.TabIndex = 6
        Me.txt_lb0A.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt_lb0A.Visible = False
        '
        'txt_Aotherconditionedarea
        '
        Me.txt_Aotherconditionedarea.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_Aotherconditionedarea.Location = New System.Drawing.Point(3, 244)
        Me.txt_Aotherconditionedarea.Name = "txt_Aotherconditionedarea"
        Me.txt_Aotherconditionedarea.Size = New System.Drawing.Size(94, HLPIDXGENERAL)
        Me.txt_Aotherconditionedarea.TabIndex = 5
        Me.txt_Aotherconditionedarea.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_BuildingFloorSurfaceA
        '
        Me.txt_BuildingFloorSurfaceA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_BuildingFloorSurfaceA.Location = New System.Drawing.Point(3, 112)
        Me.txt_BuildingFloorSurfaceA.Name = "txt_BuildingFloorSurfaceA"
        Me.txt_BuildingFloorSurfaceA.Size = New System.Drawing.Size(63, HLPIDXGENERAL)
        Me.txt_BuildingFloorSurfaceA.TabIndex = 5
        Me.txt_BuildingFloorSurfaceA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Cmb_BuildingFloorSurfaceA
        '
        Me.Cmb_BuildingFloorSurfaceA.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmb_BuildingFloorSurfaceA.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.Cmb_BuildingFloorSurfaceA.FormattingEnabled = True
        Me.Cmb_BuildingFloorSurfaceA.Location = New System.Drawing.Point(64, 112)
        Me.Cmb_BuildingFloorSurfaceA.Name = "Cmb_BuildingFloorSurfaceA"
        Me.Cmb_BuildingFloorSurfaceA.Size = New System.Drawing.Size(33, 21)
        Me.Cmb_BuildingFloorSurfaceA.TabIndex = 4
        '
        'txt_Akitch
        '
        Me.txt_Akitch.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_Akitch.Location = New System.Drawing.Point(3, 223)
        Me.txt_Akitch.Name = "txt_Akitch"
        Me.txt_Akitch.Size = New System.Drawing.Size(94, HLPIDXGENERAL)
        Me.txt_Akitch.TabIndex = 4
        Me.txt_Akitch.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_BuildingAreaDefA
        '
        Me.txt_BuildingAreaDefA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_BuildingAreaDefA.BackColor = System.Drawing.SystemColors.Control
        Me.txt_BuildingAreaDefA.Location = New System.Drawing.Point(3, 133)
        Me.txt_BuildingAreaDefA.Name = "txt_BuildingAreaDefA"
        Me.txt_BuildingAreaDefA.ReadOnly = True
        Me.txt_BuildingAreaDefA.Size = New System.Drawing.Size(94, HLPIDXGENERAL)
        Me.txt_BuildingAreaDefA.TabIndex = 3
        Me.txt_BuildingAreaDefA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_Aconditionedareas
        '
        Me.txt_Aconditionedareas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_Aconditionedareas.Location = New System.Drawing.Point(3, 201)
        Me.txt_Aconditionedareas.Name = "txt_Aconditionedareas"
        Me.txt_Aconditionedareas.Size = New System.Drawing.Size(94, HLPIDXGENERAL)
        Me.txt_Aconditionedareas.TabIndex = 3
        Me.txt_Aconditionedareas.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_BuildingNbFloorA
        '
        Me.txt_BuildingNbFloorA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_BuildingNbFloorA.Location = New System.Drawing.Point(3, 91)
        Me.txt_BuildingNbFloorA.Name = "txt_BuildingNbFloorA"
        Me.txt_BuildingNbFloorA.Size = New System.Drawing.Size(94, HLPIDXGENERAL)
        Me.txt_BuildingNbFloorA.TabIndex = 2
        Me.txt_BuildingNbFloorA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_BuildingWidthA
        '
        Me.txt_BuildingWidthA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_BuildingWidthA.Location = New System.Drawing.Point(3, 25)
        Me.txt_BuildingWidthA.Name = "txt_BuildingWidthA"
        Me.txt_BuildingWidthA.Size = New System.Drawing.Size(94, HLPIDXGENERAL)
        Me.txt_BuildingWidthA.TabIndex = 1
        Me.txt_BuildingWidthA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_BuildingLongueurA
        '
        Me.txt_BuildingLongueurA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_BuildingLongueurA.Location = New System.Drawing.Point(3, 3)
        Me.txt_BuildingLongueurA.Name = "txt_BuildingLongueurA"
        Me.txt_BuildingLongueurA.Size = New System.Drawing.Size(94, HLPIDXGENERAL)
        Me.txt_BuildingLongueurA.TabIndex = 0
        Me.txt_BuildingLongueurA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Pan_BuildingLabels
        '
        Me.Pan_BuildingLabels.Controls.Add(Me.etq_hfloorceiling)
        Me.Pan_BuildingLabels.Controls.Add(Me.etq_BuildingType)
        Me.Pan_BuildingLabels.Controls.Add(Me.etq_UsePhaseOn)
        Me.Pan_BuildingLabels.Controls.Add(Me.etq_wb0)
        Me.Pan_BuildingLabels.Controls.Add(Me.etq_hfloor)
        Me.Pan_BuildingLabels.Controls.Add(Me.etq_Aotherconditionedarea)
        Me.Pan_BuildingLabels.Controls.Add(Me.etq_lb0)
        Me.Pan_BuildingLabels.Controls.Add(Me.etq_Akitch)
        Me.Pan_BuildingLabels.Controls.Add(Me.etq_SurfacePlanchers)
        Me.Pan_BuildingLabels.Controls.Add(Me.etq_SurfacePlancherDefs)
        Me.Pan_BuildingLabels.Controls.Add(Me.etq_Aconditionedareas)
        Me.Pan_BuildingLabels.Controls.Add(Me.etq_NbFloor)
        Me.Pan_BuildingLabels.Controls.Add(Me.etq_Width)
        Me.Pan_BuildingLabels.Controls.Add(Me.etq_Longueur)
        Me.Pan_BuildingLabels.Location = New System.Drawing.Point(16, 83)
        Me.Pan_BuildingLabels.Name = "Pan_BuildingLabels"
        Me.Pan_BuildingLabels.Size = New System.Drawing.Size(180, 327)
        Me.Pan_BuildingLabels.TabIndex = 0
        '
        'etq_hfloorceiling
        '
        Me.etq_hfloorceiling.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_hfloorceiling.Location = New System.Drawing.Point(4, 71)
        Me.etq_hfloorceiling.Name = "etq_hfloorceiling"
        Me.etq_hfloorceiling.Size = New System.Drawing.Size(173, 18)
        Me.etq_hfloorceiling.TabIndex = 11
        Me.etq_hfloorceiling.Text = "etq_hfloorceiling"
        Me.etq_hfloorceiling.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_BuildingType
        '
        Me.etq_BuildingType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_BuildingType.Location = New System.Drawing.Point(4, 181)
        Me.etq_BuildingType.Name = "etq_BuildingType"
        Me.etq_BuildingType.Size = New System.Drawing.Size(173, 18)
        Me.etq_BuildingType.TabIndex = 10
        Me.etq_BuildingType.Text = "etq_BuildingType"
        Me.etq_BuildingType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_UsePhaseOn
        '
        Me.etq_UsePhaseOn.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_UsePhaseOn.Location = New System.Drawing.Point(6, 158)
        Me.etq_UsePhaseOn.Name = "etq_UsePhaseOn"
        Me.etq_UsePhaseOn.Size = New System.Drawing.Size(173, 18)
        Me.etq_UsePhaseOn.TabIndex = 9
        Me.etq_UsePhaseOn.Text = "etq_UsePhaseOn"
        Me.etq_UsePhaseOn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_wb0
        '
        Me.etq_wb0.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_wb0.Location = New System.Drawing.Point(6, 270)
        Me.etq_wb0.Name = "etq_wb0"
        Me.etq_wb0.Size = New System.Drawing.Size(173, 18)
        Me.etq_wb0.TabIndex = 8
        Me.etq_wb0.Text = "etq_wb0"
        Me.etq_wb0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.etq_wb0.Visible = False
        '
        'etq_hfloor
        '
        Me.etq_hfloor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_hfloor.Location = New System.Drawing.Point(4, 48)
        Me.etq_hfloor.Name = "etq_hfloor"
        Me.etq_hfloor.Size = New System.Drawing.Size(173, 18)
        Me.etq_hfloor.TabIndex = 7
        Me.etq_hfloor.Text = "etq_hfloor"
        Me.etq_hfloor.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_Aotherconditionedarea
        '
        Me.etq_Aotherconditionedarea.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_Aotherconditionedarea.Location = New System.Drawing.Point(6, 247)
        Me.etq_Aotherconditionedarea.Name = "etq_Aotherconditionedarea"
        Me.etq_Aotherconditionedarea.Size = New System.Drawing.Size(173, 18)
        Me.etq_Aotherconditionedarea.TabIndex = 6
        Me.etq_Aotherconditionedarea.Text = "etq_Aotherconditionedarea"
        Me.etq_Aotherconditionedarea.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_lb0
        '
        Me.etq_lb0.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_lb0.Location = New System.Drawing.Point(6, 294)
        Me.etq_lb0.Name = "etq_lb0"
        Me.etq_lb0.Size = New System.Drawing.Size(173, 18)
        Me.etq_lb0.TabIndex = 6
        Me.etq_lb0.Text = "etq_lb0"
        Me.etq_lb0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.etq_lb0.Visible = False
        '
        'etq_Akitch
        '
        Me.etq_Akitch.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_Akitch.Location = New System.Drawing.Point(6, 225)
        Me.etq_Akitch.Name = "etq_Akitch"
        Me.etq_Akitch.Size = New System.Drawing.Size(173, 18)
        Me.etq_Akitch.TabIndex = 5
        Me.etq_Akitch.Text = "etq_Akitch"
        Me.etq_Akitch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_SurfacePlanchers
        '
        Me.etq_SurfacePlanchers.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_SurfacePlanchers.Location = New System.Drawing.Point(4, 114)
        Me.etq_SurfacePlanchers.Name = "etq_SurfacePlanchers"
        Me.etq_SurfacePlanchers.Size = New System.Drawing.Size(173, 18)
        Me.etq_SurfacePlanchers.TabIndex = 5
        Me.etq_SurfacePlanchers.Text = "etq_SurfacePlanchers"
        Me.etq_SurfacePlanchers.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_SurfacePlancherDefs
        '
        Me.etq_SurfacePlancherDefs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_SurfacePlancherDefs.Location = New System.Drawing.Point(5, 136)
        Me.etq_SurfacePlancherDefs.Name = "etq_SurfacePlancherDefs"
        Me.etq_SurfacePlancherDefs.Size = New System.Drawing.Size(173, 18)
        Me.etq_SurfacePlancherDefs.TabIndex = 4
        Me.etq_SurfacePlancherDefs.Text = "etq_SurfacePlanchersDef"
        Me.etq_SurfacePlancherDefs.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_Aconditionedareas
        '
        Me.etq_Aconditionedareas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_Aconditionedareas.Location = New System.Drawing.Point(6, 203)
        Me.etq_Aconditionedareas.Name = "etq_Aconditionedareas"
        Me.etq_Aconditionedareas.Size = New System.Drawing.Size(173, 18)
        Me.etq_Aconditionedareas.TabIndex = 4
        Me.etq_Aconditionedareas.Text = "etq_Aconditionedareas"
        Me.etq_Aconditionedareas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_NbFloor
        '
        Me.etq_NbFloor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_NbFloor.Location = New System.Drawing.Point(5, 91)
        Me.etq_NbFloor.Name = "etq_NbFloor"
        Me.etq_NbFloor.Size = New System.Drawing.Size(173, 18)
        Me.etq_NbFloor.TabIndex = 3
        Me.etq_NbFloor.Text = "etq_NbFloor"
        Me.etq_NbFloor.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_Width
        '
        Me.etq_Width.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_Width.Location = New System.Drawing.Point(5, 24)
        Me.etq_Width.Name = "etq_Width"
        Me.etq_Width.Size = New System.Drawing.Size(173, 18)
        Me.etq_Width.TabIndex = 2
        Me.etq_Width.Text = "etq_Width"
        Me.etq_Width.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_Longueur
        '
        Me.etq_Longueur.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_Longueur.Location = New System.Drawing.Point(5, 2)
        Me.etq_Longueur.Name = "etq_Longueur"
        Me.etq_Longueur.Size = New System.Drawing.Size(173, 18)
        Me.etq_Longueur.TabIndex = 1
        Me.etq_Longueur.Text = "etq_Longueur"
        Me.etq_Longueur.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Pan_StructureBridge
        '
        Me.Pan_StructureBridge.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pan_StructureBridge.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.Pan_StructureBridge.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_StructureBridge.Controls.Add(Me.Pan_StructureBridgeTotal)
        Me.Pan_StructureBridge.Controls.Add(Me.Pan_UnitsStructureBridgeConcrete)
        Me.Pan_StructureBridge.Controls.Add(Me.Pan_StructureBridgeConcreteVariables2)
        Me.Pan_StructureBridge.Controls.Add(Me.Pan_StructureBridgeConcreteVariables1)
        Me.Pan_StructureBridge.Controls.Add(Me.Pan_StructureBridgeConcreteLabels)
        Me.Pan_StructureBridge.Controls.Add(Me.Pan_UnitsStructureBridgeSteel)
        Me.Pan_StructureBridge.Controls.Add(Me.Pan_StructureBridgeSteelVariables2)
        Me.Pan_StructureBridge.Controls.Add(Me.Pan_StructureBridgeSteelVariables1)
        Me.Pan_StructureBridge.Controls.Add(Me.Pan_StructureBridgeSteelLabels)
        Me.Pan_StructureBridge.Controls.Add(Me.etq_StructureBridgeConcrete)
        Me.Pan_StructureBridge.Controls.Add(Me.etq_StructureBridgeSolutionB)
        Me.Pan_StructureBridge.Controls.Add(Me.etq_StructureBridgeSolutionA)
        Me.Pan_StructureBridge.Controls.Add(Me.etq_StructureBridgeSteel)
        Me.Pan_StructureBridge.Controls.Add(Me.Label5)
        Me.Pan_StructureBridge.Location = New System.Drawing.Point(626, 210)
        Me.Pan_StructureBridge.Name = "Pan_StructureBridge"
        Me.Pan_StructureBridge.Size = New System.Drawing.Size(291, 201)
        Me.Pan_StructureBridge.TabIndex = 12
        '
        'Pan_StructureBridgeTotal
        '
        Me.Pan_StructureBridgeTotal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pan_StructureBridgeTotal.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Pan_StructureBridgeTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_StructureBridgeTotal.Controls.Add(Me.txt_StructureBridgeTotalB)
        Me.Pan_StructureBridgeTotal.Controls.Add(Me.txt_StructureBridgeTotalA)
        Me.Pan_StructureBridgeTotal.Controls.Add(Me.etq_UnitsStructureBridgeTotal)
        Me.Pan_StructureBridgeTotal.Controls.Add(Me.etq_StructureBridgeTotal)
        Me.Pan_StructureBridgeTotal.Location = New System.Drawing.Point(6, 314)
        Me.Pan_StructureBridgeTotal.Name = "Pan_StructureBridgeTotal"
        Me.Pan_StructureBridgeTotal.Size = New System.Drawing.Size(265, 30)
        Me.Pan_StructureBridgeTotal.TabIndex = 35
        '
        'txt_StructureBridgeTotalB
        '
        Me.txt_StructureBridgeTotalB.Location = New System.Drawing.Point(337, 5)
        Me.txt_StructureBridgeTotalB.Name = "txt_StructureBridgeTotalB"
        Me.txt_StructureBridgeTotalB.Size = New System.Drawing.Size(134, HLPIDXGENERAL)
        Me.txt_StructureBridgeTotalB.TabIndex = 17
        Me.txt_StructureBridgeTotalB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_StructureBridgeTotalA
        '
        Me.txt_StructureBridgeTotalA.Location = New System.Drawing.Point(191, 5)
        Me.txt_StructureBridgeTotalA.Name = "txt_StructureBridgeTotalA"
        Me.txt_StructureBridgeTotalA.Size = New System.Drawing.Size(134, HLPIDXGENERAL)
        Me.txt_StructureBridgeTotalA.TabIndex = 16
        Me.txt_StructureBridgeTotalA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'etq_UnitsStructureBridgeTotal
        '
        Me.etq_UnitsStructureBridgeTotal.AutoSize = True
        Me.etq_UnitsStructureBridgeTotal.Location = New System.Drawing.Point(501, 8)
        Me.etq_UnitsStructureBridgeTotal.Name = "etq_UnitsStructureBridgeTotal"
        Me.etq_UnitsStructureBridgeTotal.Size = New System.Drawing.Size(39, 13)
        Me.etq_UnitsStructureBridgeTotal.TabIndex = 6
        Me.etq_UnitsStructureBridgeTotal.Text = "Label1"
        '
        'etq_StructureBridgeTotal
        '
        Me.etq_StructureBridgeTotal.Location = New System.Drawing.Point(4, 5)
        Me.etq_StructureBridgeTotal.Name = "etq_StructureBridgeTotal"
        Me.etq_StructureBridgeTotal.Size = New System.Drawing.Size(173, 18)
        Me.etq_StructureBridgeTotal.TabIndex = 4
        Me.etq_StructureBridgeTotal.Text = "etq_StructureBridgeTotal"
        Me.etq_StructureBridgeTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Pan_UnitsStructureBridgeConcrete
        '
        Me.Pan_UnitsStructureBridgeConcrete.Controls.Add(Me.etq_UnitsStructureBridgeConcreteMasse)
        Me.Pan_UnitsStructureBridgeConcrete.Controls.Add(Me.etq_UnitsStructureBridgeConcreteArmatures)
        Me.Pan_UnitsStructureBridgeConcrete.Location = New System.Drawing.Point(494, 219)
        Me.Pan_UnitsStructureBridgeConcrete.Name = "Pan_UnitsStructureBridgeConcrete"
        Me.Pan_UnitsStructureBridgeConcrete.Size = New System.Drawing.Size(65, 89)
        Me.Pan_UnitsStructureBridgeConcrete.TabIndex = 34
        '
        'etq_UnitsStructureBridgeConcreteMasse
        '
        Me.etq_UnitsStructureBridgeConcreteMasse.AutoSize = True
        Me.etq_UnitsStructureBridgeConcreteMasse.Location = New System.Drawing.Point(4, 49)
        Me.etq_UnitsStructureBridgeConcreteMasse.Name = "etq_UnitsStructureBridgeConcreteMasse"
        Me.etq_UnitsStructureBridgeConcreteMasse.Size = New System.Drawing.Size(39, 13)
        Me.etq_UnitsStructureBridgeConcreteMasse.TabIndex = 3
        Me.etq_UnitsStructureBridgeConcreteMasse.Text = "Label1"
        '
        'etq_UnitsStructureBridgeConcreteArmatures
        '
        Me.etq_UnitsStructureBridgeConcreteArmatures.AutoSize = True
        Me.etq_UnitsStructureBridgeConcreteArmatures.Location = New System.Drawing.Point(3, 70)
        Me.etq_UnitsStructureBridgeConcreteArmatures.Name = "etq_UnitsStructureBridgeConcreteArmatures"
        Me.etq_UnitsStructureBridgeConcreteArmatures.Size = New System.Drawing.Size(39, 13)
        Me.etq_UnitsStructureBridgeConcreteArmatures.TabIndex = 2
        Me.etq_UnitsStructureBridgeConcreteArmatures.Text = "Label1"
        '
        'Pan_StructureBridgeConcreteVariables2
        '
        Me.Pan_StructureBridgeConcreteVariables2.Controls.Add(Me.Cmb_StructureBridgeTypeB)
        Me.Pan_StructureBridgeConcreteVariables2.Controls.Add(Me.txt_StructureBridgeMassB)
        Me.Pan_StructureBridgeConcreteVariables2.Controls.Add(Me.txt_StructureBridgeArmaturesB)
        Me.Pan_StructureBridgeConcreteVariables2.Controls.Add(Me.Cmb_StructureBridgeGradeB)
        Me.Pan_StructureBridgeConcreteVariables2.Location = New System.Drawing.Point(335, 219)
        Me.Pan_StructureBridgeConcreteVariables2.Name = "Pan_StructureBridgeConcreteVariables2"
        Me.Pan_StructureBridgeConcreteVariables2.Size = New System.Drawing.Size(WPANVARIABLES, 89)
        Me.Pan_StructureBridgeConcreteVariables2.TabIndex = 33
        '
        'Cmb_StructureBridgeTypeB
        '
        Me.Cmb_StructureBridgeTypeB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmb_StructureBridgeTypeB.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cmb_StructureBridgeTypeB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_StructureBridgeTypeB.FormattingEnabled = True
        Me.Cmb_StructureBridgeTypeB.Location = New System.Drawing.Point(3, 3)
        Me.Cmb_StructureBridgeTypeB.Name = "Cmb_StructureBridgeTypeB"
        Me.Cmb_StructureBridgeTypeB.Size = New System.Drawing.Size(133, 21)
        Me.Cmb_StructureBridgeTypeB.TabIndex = 39
        '
        'txt_StructureBridgeMassB
        '
        Me.txt_StructureBridgeMassB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_StructureBridgeMassB.Location = New System.Drawing.Point(3, 45)
        Me.txt_StructureBridgeMassB.Name = "txt_StructureBridgeMassB"
        Me.txt_StructureBridgeMassB.Size = New System.Drawing.Size(134, HLPIDXGENERAL)
        Me.txt_StructureBridgeMassB.TabIndex = 4
        Me.txt_StructureBridgeMassB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_StructureBridgeArmaturesB
        '
        Me.txt_StructureBridgeArmaturesB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_StructureBridgeArmaturesB.Location = New System.Drawing.Point(3, 66)
        Me.txt_StructureBridgeArmaturesB.Name = "txt_StructureBridgeArmaturesB"
        Me.txt_StructureBridgeArmaturesB.Size = New System.Drawing.Size(134, HLPIDXGENERAL)
        Me.txt_StructureBridgeArmaturesB.TabIndex = 3
        Me.txt_StructureBridgeArmaturesB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Cmb_StructureBridgeGradeB
        '
        Me.Cmb_StructureBridgeGradeB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmb_StructureBridgeGradeB.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cmb_StructureBridgeGradeB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_StructureBridgeGradeB.FormattingEnabled = True
        Me.Cmb_StructureBridgeGradeB.Location = New System.Drawing.Point(3, 24)
        Me.Cmb_StructureBridgeGradeB.Name = "Cmb_StructureBridgeGradeB"
        Me.Cmb_StructureBridgeGradeB.Size = New System.Drawing.Size(133, 21)
        Me.Cmb_StructureBridgeGradeB.TabIndex = 38
        '
        'Pan_StructureBridgeConcreteVariables1
        '
        Me.Pan_StructureBridgeConcreteVariables1.Controls.Add(Me.Cmb_StructureBridgeGradeA)
        Me.Pan_StructureBridgeConcreteVariables1.Controls.Add(Me.txt_StructureBridgeMassA)
        Me.Pan_StructureBridgeConcreteVariables1.Controls.Add(Me.txt_StructureBridgeArmaturesA)
        Me.Pan_StructureBridgeConcreteVariables1.Controls.Add(Me.Cmb_StructureBridgeTypeA)
        Me.Pan_StructureBridgeConcreteVariables1.Location = New System.Drawing.Point(192, 219)
        Me.Pan_StructureBridgeConcreteVariables1.Name = "Pan_StructureBridgeConcreteVariables1"
        Me.Pan_StructureBridgeConcreteVariables1.Size = New System.Drawing.Size(WPANVARIABLES, 89)
        Me.Pan_StructureBridgeConcreteVariables1.TabIndex = 32
        '
        'Cmb_StructureBridgeGradeA
        '
        Me.Cmb_StructureBridgeGradeA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmb_StructureBridgeGradeA.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cmb_StructureBridgeGradeA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_StructureBridgeGradeA.FormattingEnabled = True
        Me.Cmb_StructureBridgeGradeA.Location = New System.Drawing.Point(3, 24)
        Me.Cmb_StructureBridgeGradeA.Name = "Cmb_StructureBridgeGradeA"
        Me.Cmb_StructureBridgeGradeA.Size = New System.Drawing.Size(133, 21)
        Me.Cmb_StructureBridgeGradeA.TabIndex = 37
        '
        'txt_StructureBridgeMassA
        '
        Me.txt_StructureBridgeMassA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_StructureBridgeMassA.Location = New System.Drawing.Point(3, 45)
        Me.txt_StructureBridgeMassA.Name = "txt_StructureBridgeMassA"
        Me.txt_StructureBridgeMassA.Size = New System.Drawing.Size(134, HLPIDXGENERAL)
        Me.txt_StructureBridgeMassA.TabIndex = 4
        Me.txt_StructureBridgeMassA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_StructureBridgeArmaturesA
        '
        Me.txt_StructureBridgeArmaturesA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_StructureBridgeArmaturesA.Location = New System.Drawing.Point(3, 66)
        Me.txt_StructureBridgeArmaturesA.Name = "txt_StructureBridgeArmaturesA"
        Me.txt_StructureBridgeArmaturesA.Size = New System.Drawing.Size(134, HLPIDXGENERAL)
        Me.txt_StructureBridgeArmaturesA.TabIndex = 3
        Me.txt_StructureBridgeArmaturesA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Cmb_StructureBridgeTypeA
        '
        Me.Cmb_StructureBridgeTypeA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmb_StructureBridgeTypeA.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cmb_StructureBridgeTypeA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_StructureBridgeTypeA.FormattingEnabled = True
        Me.Cmb_StructureBridgeTypeA.Location = New System.Drawing.Point(3, 3)
        Me.Cmb_StructureBridgeTypeA.Name = "Cmb_StructureBridgeTypeA"
        Me.Cmb_StructureBridgeTypeA.Size = New System.Drawing.Size(133, 21)
        Me.Cmb_StructureBridgeTypeA.TabIndex = 36
        '
        'Pan_StructureBridgeConcreteLabels
        '
        Me.Pan_StructureBridgeConcreteLabels.Controls.Add(Me.etq_StructureBridgeConcMass)
        Me.Pan_StructureBridgeConcreteLabels.Controls.Add(Me.etq_StructureBridgeConcArmatures)
        Me.Pan_StructureBridgeConcreteLabels.Controls.Add(Me.etq_StructureBridgeConcGrade)
        Me.Pan_StructureBridgeConcreteLabels.Controls.Add(Me.etq_StructureBridgeConcType)
        Me.Pan_StructureBridgeConcreteLabels.Location = New System.Drawing.Point(6, 219)
        Me.Pan_StructureBridgeConcreteLabels.Name = "Pan_StructureBridgeConcreteLabels"
        Me.Pan_StructureBridgeConcreteLabels.Size = New System.Drawing.Size(180, 89)
        Me.Pan_StructureBridgeConcreteLabels.TabIndex = 31
        '
        'etq_StructureBridgeConcMass
        '
        Me.etq_StructureBridgeConcMass.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_StructureBridgeConcMass.Location = New System.Drawing.Point(4, 47)
        Me.etq_StructureBridgeConcMass.Name = "etq_StructureBridgeConcMass"
        Me.etq_StructureBridgeConcMass.Size = New System.Drawing.Size(173, 18)
        Me.etq_StructureBridgeConcMass.TabIndex = 11
        Me.etq_StructureBridgeConcMass.Text = "etq_StructureBridgeConcMass"
        Me.etq_StructureBridgeConcMass.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_StructureBridgeConcArmatures
        '
        Me.etq_StructureBridgeConcArmatures.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_StructureBridgeConcArmatures.Location = New System.Drawing.Point(4, 65)
        Me.etq_StructureBridgeConcArmatures.Name = "etq_StructureBridgeConcArmatures"
        Me.etq_StructureBridgeConcArmatures.Size = New System.Drawing.Size(173, 18)
        Me.etq_StructureBridgeConcArmatures.TabIndex = 10
        Me.etq_StructureBridgeConcArmatures.Text = "etq_StructureBridgeConcArmatures"
        Me.etq_StructureBridgeConcArmatures.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_StructureBridgeConcGrade
        '
        Me.etq_StructureBridgeConcGrade.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_StructureBridgeConcGrade.Location = New System.Drawing.Point(3, 24)
        Me.etq_StructureBridgeConcGrade.Name = "etq_StructureBridgeConcGrade"
        Me.etq_StructureBridgeConcGrade.Size = New System.Drawing.Size(173, 18)
        Me.etq_StructureBridgeConcGrade.TabIndex = 9
        Me.etq_StructureBridgeConcGrade.Text = "etq_StructureBridgeConcGrade"
        Me.etq_StructureBridgeConcGrade.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_StructureBridgeConcType
        '
        Me.etq_StructureBridgeConcType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_StructureBridgeConcType.Location = New System.Drawing.Point(4, 3)
        Me.etq_StructureBridgeConcType.Name = "etq_StructureBridgeConcType"
        Me.etq_StructureBridgeConcType.Size = New System.Drawing.Size(173, 18)
        Me.etq_StructureBridgeConcType.TabIndex = 2
        Me.etq_StructureBridgeConcType.Text = "etq_StructureBridgeConcType"
        Me.etq_StructureBridgeConcType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Pan_UnitsStructureBridgeSteel
        '
        Me.Pan_UnitsStructureBridgeSteel.Controls.Add(Me.etq_UnitsStructureBridgeSteelORebar)
        Me.Pan_UnitsStructureBridgeSteel.Controls.Add(Me.etq_UnitsStructureBridgeSteelOSections)
        Me.Pan_UnitsStructureBridgeSteel.Controls.Add(Me.etq_UnitsStructureBridgeSteelEndPlates)
        Me.Pan_UnitsStructureBridgeSteel.Controls.Add(Me.etq_UnitsStructureBridgeStuds)
        Me.Pan_UnitsStructureBridgeSteel.Controls.Add(Me.etq_UnitsStructureBridgeSteelProfile)
        Me.Pan_UnitsStructureBridgeSteel.Location = New System.Drawing.Point(494, 75)
        Me.Pan_UnitsStructureBridgeSteel.Name = "Pan_UnitsStructureBridgeSteel"
        Me.Pan_UnitsStructureBridgeSteel.Size = New System.Drawing.Size(65, 112)
        Me.Pan_UnitsStructureBridgeSteel.TabIndex = 30
        '
        'etq_UnitsStructureBridgeSteelORebar
        '
        Me.etq_UnitsStructureBridgeSteelORebar.AutoSize = True
        Me.etq_UnitsStructureBridgeSteelORebar.Location = New System.Drawing.Point(3, 87)
        Me.etq_UnitsStructureBridgeSteelORebar.Name = "etq_UnitsStructureBridgeSteelORebar"
        Me.etq_UnitsStructureBridgeSteelORebar.Size = New System.Drawing.Size(39, 13)
        Me.etq_UnitsStructureBridgeSteelORebar.TabIndex = 4
        Me.etq_UnitsStructureBridgeSteelORebar.Text = "Label1"
        '
        'etq_UnitsStructureBridgeSteelOSections
        '
        Me.etq_UnitsStructureBridgeSteelOSections.AutoSize = True
        Me.etq_UnitsStructureBridgeSteelOSections.Location = New System.Drawing.Point(3, 69)
        Me.etq_UnitsStructureBridgeSteelOSections.Name = "etq_UnitsStructureBridgeSteelOSections"
        Me.etq_UnitsStructureBridgeSteelOSections.Size = New System.Drawing.Size(39, 13)
        Me.etq_UnitsStructureBridgeSteelOSections.TabIndex = 3
        Me.etq_UnitsStructureBridgeSteelOSections.Text = "Label1"
        '
        'etq_UnitsStructureBridgeSteelEndPlates
        '
        Me.etq_UnitsStructureBridgeSteelEndPlates.AutoSize = True
        Me.etq_UnitsStructureBridgeSteelEndPlates.Location = New System.Drawing.Point(3, 48)
        Me.etq_UnitsStructureBridgeSteelEndPlates.Name = "etq_UnitsStructureBridgeSteelEndPlates"
        Me.etq_UnitsStructureBridgeSteelEndPlates.Size = New System.Drawing.Size(39, 13)
        Me.etq_UnitsStructureBridgeSteelEndPlates.TabIndex = 2
        Me.etq_UnitsStructureBridgeSteelEndPlates.Text = "Label1"
        '
        'etq_UnitsStructureBridgeStuds
        '
        Me.etq_UnitsStructureBridgeStuds.AutoSize = True
        Me.etq_UnitsStructureBridgeStuds.Location = New System.Drawing.Point(3, TOPSOLUTION)
        Me.etq_UnitsStructureBridgeStuds.Name = "etq_UnitsStructureBridgeStuds"
        Me.etq_UnitsStructureBridgeStuds.Size = New System.Drawing.Size(39, 13)
        Me.etq_UnitsStructureBridgeStuds.TabIndex = 1
        Me.etq_UnitsStructureBridgeStuds.Text = "Label1"
        '
        'etq_UnitsStructureBridgeSteelProfile
        '
        Me.etq_UnitsStructureBridgeSteelProfile.AutoSize = True
        Me.etq_UnitsStructureBridgeSteelProfile.Location = New System.Drawing.Point(3, 6)
        Me.etq_UnitsStructureBridgeSteelProfile.Name = "etq_UnitsStructureBridgeSteelProfile"
        Me.etq_UnitsStructureBridgeSteelProfile.Size = New System.Drawing.Size(39, 13)
        Me.etq_UnitsStructureBridgeSteelProfile.TabIndex = 0
        Me.etq_UnitsStructureBridgeSteelProfile.Text = "Label1"
        '
        'Pan_StructureBridgeSteelVariables2
        '
        Me.Pan_StructureBridgeSteelVariables2.Controls.Add(Me.txt_StructureBridgeSteelORebarB)
        Me.Pan_StructureBridgeSteelVariables2.Controls.Add(Me.txt_StructureBridgeSteelOSectionsB)
        Me.Pan_StructureBridgeSteelVariables2.Controls.Add(Me.txt_StructureBridgeSteelEndPlatesB)
        Me.Pan_StructureBridgeSteelVariables2.Controls.Add(Me.txt_StructureBridgeSteelStudsB)
        Me.Pan_StructureBridgeSteelVariables2.Controls.Add(Me.txt_StructureBridgeSteelProfileB)
        Me.Pan_StructureBridgeSteelVariables2.Location = New System.Drawing.Point(335, 75)
        Me.Pan_StructureBridgeSteelVariables2.Name = "Pan_StructureBridgeSteelVariables2"
        Me.Pan_StructureBridgeSteelVariables2.Size = New System.Drawing.Size(WPANVARIABLES, 112)
        Me.Pan_StructureBridgeSteelVariables2.TabIndex = 29
        '
        'txt_StructureBridgeSteelORebarB
        '
        Me.txt_StructureBridgeSteelORebarB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_StructureBridgeSteelORebarB.Location = New System.Drawing.Point(3, 87)
        Me.txt_StructureBridgeSteelORebarB.Name = "txt_StructureBridgeSteelORebarB"
        Me.txt_StructureBridgeSteelORebarB.Size = New System.Drawing.Size(134, HLPIDXGENERAL)
        Me.txt_StructureBridgeSteelORebarB.TabIndex = 5
        Me.txt_StructureBridgeSteelORebarB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_StructureBridgeSteelOSectionsB
        '
        Me.txt_StructureBridgeSteelOSectionsB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_StructureBridgeSteelOSectionsB.Location = New System.Drawing.Point(3, 66)
        Me.txt_StructureBridgeSteelOSectionsB.Name = "txt_StructureBridgeSteelOSectionsB"
        Me.txt_StructureBridgeSteelOSectionsB.Size = New System.Drawing.Size(134, HLPIDXGENERAL)
        Me.txt_StructureBridgeSteelOSectionsB.TabIndex = 4
        Me.txt_StructureBridgeSteelOSectionsB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_StructureBridgeSteelEndPlatesB
        '
        Me.txt_StructureBridgeSteelEndPlatesB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_StructureBridgeSteelEndPlatesB.Location = New System.Drawing.Point(3, 45)
        Me.txt_StructureBridgeSteelEndPlatesB.Name = "txt_StructureBridgeSteelEndPlatesB"
        Me.txt_StructureBridgeSteelEndPlatesB.Size = New System.Drawing.Size(134, HLPIDXGENERAL)
        Me.txt_StructureBridgeSteelEndPlatesB.TabIndex = 3
        Me.txt_StructureBridgeSteelEndPlatesB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_StructureBridgeSteelStudsB
        '
        Me.txt_StructureBridgeSteelStudsB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_StructureBridgeSteelStudsB.Location = New System.Drawing.Point(3, 24)
        Me.txt_StructureBridgeSteelStudsB.Name = "txt_StructureBridgeSteelStudsB"
        Me.txt_StructureBridgeSteelStudsB.Size = New System.Drawing.Size(134, HLPIDXGENERAL)
        Me.txt_StructureBridgeSteelStudsB.TabIndex = 2
        Me.txt_StructureBridgeSteelStudsB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_StructureBridgeSteelProfileB
        '
        Me.txt_StructureBridgeSteelProfileB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_StructureBridgeSteelProfileB.Location = New System.Drawing.Point(3, 3)
        Me.txt_StructureBridgeSteelProfileB.Name = "txt_StructureBridgeSteelProfileB"
        Me.txt_StructureBridgeSteelProfileB.Size = New System.Drawing.Size(134, HLPIDXGENERAL)
        Me.txt_StructureBridgeSteelProfileB.TabIndex = 1
        Me.txt_StructureBridgeSteelProfileB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Pan_StructureBridgeSteelVariables1
        '
        Me.Pan_StructureBridgeSteelVariables1.Controls.Add(Me.txt_StructureBridgeSteelORebarA)
        Me.Pan_StructureBridgeSteelVariables1.Controls.Add(Me.txt_StructureBridgeSteelOSectionsA)
        Me.Pan_StructureBridgeSteelVariables1.Controls.Add(Me.txt_StructureBridgeSteelEndPlatesA)
        Me.Pan_StructureBridgeSteelVariables1.Controls.Add(Me.txt_StructureBridgeSteelStudsA)
        Me.Pan_StructureBridgeSteelVariables1.Controls.Add(Me.txt_StructureBridgeSteelProfileA)
        Me.Pan_StructureBridgeSteelVariables1.Location = New System.Drawing.Point(192, 74)
        Me.Pan_StructureBridgeSteelVariables1.Name = "Pan_StructureBridgeSteelVariables1"
        Me.Pan_StructureBridgeSteelVariables1.Size = New System.Drawing.Size(WPANVARIABLES, 112)
        Me.Pan_StructureBridgeSteelVariables1.TabIndex = 28
        '
        'txt_StructureBridgeSteelORebarA
        '
        Me.txt_StructureBridgeSteelORebarA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_StructureBridgeSteelORebarA.Location = New System.Drawing.Point(3, 87)
        Me.txt_StructureBridgeSteelORebarA.Name = "txt_StructureBridgeSteelORebarA"
        Me.txt_StructureBridgeSteelORebarA.Size = New System.Drawing.Size(134, HLPIDXGENERAL)
        Me.txt_StructureBridgeSteelORebarA.TabIndex = 5
        Me.txt_StructureBridgeSteelORebarA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_StructureBridgeSteelOSectionsA
        '
        Me.txt_StructureBridgeSteelOSectionsA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_StructureBridgeSteelOSectionsA.Location = New System.Drawing.Point(3, 66)
        Me.txt_StructureBridgeSteelOSectionsA.Name = "txt_StructureBridgeSteelOSectionsA"
        Me.txt_StructureBridgeSteelOSectionsA.Size = New System.Drawing.Size(134, HLPIDXGENERAL)
        Me.txt_StructureBridgeSteelOSectionsA.TabIndex = 4
        Me.txt_StructureBridgeSteelOSectionsA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_StructureBridgeSteelEndPlatesA
        '
        Me.txt_StructureBridgeSteelEndPlatesA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_StructureBridgeSteelEndPlatesA.Location = New System.Drawing.Point(3, 45)
        Me.txt_StructureBridgeSteelEndPlatesA.Name = "txt_StructureBridgeSteelEndPlatesA"
        Me.txt_StructureBridgeSteelEndPlatesA.Size = New System.Drawing.Size(134, HLPIDXGENERAL)
        Me.txt_StructureBridgeSteelEndPlatesA.TabIndex = 3
        Me.txt_StructureBridgeSteelEndPlatesA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_StructureBridgeSteelStudsA
        '
        Me.txt_StructureBridgeSteelStudsA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_StructureBridgeSteelStudsA.Location = New System.Drawing.Point(3, 24)
        Me.txt_StructureBridgeSteelStudsA.Name = "txt_StructureBridgeSteelStudsA"
        Me.txt_StructureBridgeSteelStudsA.Size = New System.Drawing.Size(134, HLPIDXGENERAL)
        Me.txt_StructureBridgeSteelStudsA.TabIndex = 2
    End Sub
End Class
