Partial Class Frm_Main
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        'txt_FwallN
        '
        Me.txt_FwallN.TabIndex = 39
        Me.txt_FwallN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_FglazingN
        '
        Me.txt_FglazingN.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txt_FglazingN.Location = New System.Drawing.Point(9, 67)
        Me.txt_FglazingN.Name = "txt_FglazingN"
        Me.txt_FglazingN.Size = New System.Drawing.Size(94, HLPIDXGENERAL)
        Me.txt_FglazingN.TabIndex = 38
        Me.txt_FglazingN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_AlatopeningN
        '
        Me.txt_AlatopeningN.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txt_AlatopeningN.Location = New System.Drawing.Point(9, 46)
        Me.txt_AlatopeningN.Name = "txt_AlatopeningN"
        Me.txt_AlatopeningN.Size = New System.Drawing.Size(94, HLPIDXGENERAL)
        Me.txt_AlatopeningN.TabIndex = 37
        Me.txt_AlatopeningN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_AlatN
        '
        Me.txt_AlatN.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txt_AlatN.Location = New System.Drawing.Point(9, 24)
        Me.txt_AlatN.Name = "txt_AlatN"
        Me.txt_AlatN.ReadOnly = True
        Me.txt_AlatN.Size = New System.Drawing.Size(94, HLPIDXGENERAL)
        Me.txt_AlatN.TabIndex = 36
        Me.txt_AlatN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Pan_FacadePropertiesExpertUnit
        '
        Me.Pan_FacadePropertiesExpertUnit.Controls.Add(Me.Label21)
        Me.Pan_FacadePropertiesExpertUnit.Controls.Add(Me.Label17)
        Me.Pan_FacadePropertiesExpertUnit.Controls.Add(Me.Label29)
        Me.Pan_FacadePropertiesExpertUnit.Controls.Add(Me.Label27)
        Me.Pan_FacadePropertiesExpertUnit.Controls.Add(Me.Label28)
        Me.Pan_FacadePropertiesExpertUnit.Location = New System.Drawing.Point(311, 397)
        Me.Pan_FacadePropertiesExpertUnit.Name = "Pan_FacadePropertiesExpertUnit"
        Me.Pan_FacadePropertiesExpertUnit.Size = New System.Drawing.Size(100, 228)
        Me.Pan_FacadePropertiesExpertUnit.TabIndex = 32
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(6, 159)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(15, 13)
        Me.Label21.TabIndex = 13
        Me.Label21.Text = "%"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(1, 203)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(44, 13)
        Me.Label17.TabIndex = 12
        Me.Label17.Text = "m².K/W"
        Me.Label17.Visible = False
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(3, 138)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(44, 13)
        Me.Label29.TabIndex = 11
        Me.Label29.Text = "m².K/W"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(1, 182)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(44, 13)
        Me.Label27.TabIndex = 3
        Me.Label27.Text = "m².K/W"
        Me.Label27.Visible = False
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(3, 117)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(44, 13)
        Me.Label28.TabIndex = 2
        Me.Label28.Text = "m².K/W"
        '
        'Pan_FacadePropertiesExpertVariables
        '
        Me.Pan_FacadePropertiesExpertVariables.Controls.Add(Me.txt_RatioInternWall)
        Me.Pan_FacadePropertiesExpertVariables.Controls.Add(Me.txt_Rsh)
        Me.Pan_FacadePropertiesExpertVariables.Controls.Add(Me.txt_deltaRavg)
        Me.Pan_FacadePropertiesExpertVariables.Controls.Add(Me.txt_deltaRlow)
        Me.Pan_FacadePropertiesExpertVariables.Controls.Add(Me.cmb_Daycooling)
        Me.Pan_FacadePropertiesExpertVariables.Controls.Add(Me.cmb_nightheating)
        Me.Pan_FacadePropertiesExpertVariables.Controls.Add(Me.txt_frameareafraction)
        Me.Pan_FacadePropertiesExpertVariables.Controls.Add(Me.txt_ff)
        Me.Pan_FacadePropertiesExpertVariables.Controls.Add(Me.txt_gn)
        Me.Pan_FacadePropertiesExpertVariables.Controls.Add(Me.txt_deltaRhigh)
        Me.Pan_FacadePropertiesExpertVariables.Location = New System.Drawing.Point(205, 397)
        Me.Pan_FacadePropertiesExpertVariables.Name = "Pan_FacadePropertiesExpertVariables"
        Me.Pan_FacadePropertiesExpertVariables.Size = New System.Drawing.Size(100, 228)
        Me.Pan_FacadePropertiesExpertVariables.TabIndex = 30
        '
        'txt_RatioInternWall
        '
        Me.txt_RatioInternWall.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_RatioInternWall.Location = New System.Drawing.Point(3, 156)
        Me.txt_RatioInternWall.Name = "txt_RatioInternWall"
        Me.txt_RatioInternWall.Size = New System.Drawing.Size(94, HLPIDXGENERAL)
        Me.txt_RatioInternWall.TabIndex = 9
        Me.txt_RatioInternWall.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_Rsh
        '
        Me.txt_Rsh.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_Rsh.Location = New System.Drawing.Point(3, 114)
        Me.txt_Rsh.Name = "txt_Rsh"
        Me.txt_Rsh.Size = New System.Drawing.Size(94, HLPIDXGENERAL)
        Me.txt_Rsh.TabIndex = 8
        Me.txt_Rsh.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_deltaRavg
        '
        Me.txt_deltaRavg.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_deltaRavg.Location = New System.Drawing.Point(3, 135)
        Me.txt_deltaRavg.Name = "txt_deltaRavg"
        Me.txt_deltaRavg.Size = New System.Drawing.Size(94, HLPIDXGENERAL)
        Me.txt_deltaRavg.TabIndex = 6
        Me.txt_deltaRavg.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_deltaRlow
        '
        Me.txt_deltaRlow.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_deltaRlow.Location = New System.Drawing.Point(3, WPANVARIDENT)
        Me.txt_deltaRlow.Name = "txt_deltaRlow"
        Me.txt_deltaRlow.Size = New System.Drawing.Size(94, HLPIDXGENERAL)
        Me.txt_deltaRlow.TabIndex = 7
        Me.txt_deltaRlow.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt_deltaRlow.Visible = False
        '
        'cmb_Daycooling
        '
        Me.cmb_Daycooling.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmb_Daycooling.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cmb_Daycooling.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Daycooling.FormattingEnabled = True
        Me.cmb_Daycooling.Location = New System.Drawing.Point(3, 49)
        Me.cmb_Daycooling.Name = "cmb_Daycooling"
        Me.cmb_Daycooling.Size = New System.Drawing.Size(94, 21)
        Me.cmb_Daycooling.TabIndex = 5
        '
        'cmb_nightheating
        '
        Me.cmb_nightheating.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmb_nightheating.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cmb_nightheating.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_nightheating.FormattingEnabled = True
        Me.cmb_nightheating.Location = New System.Drawing.Point(3, 26)
        Me.cmb_nightheating.Name = "cmb_nightheating"
        Me.cmb_nightheating.Size = New System.Drawing.Size(94, 21)
        Me.cmb_nightheating.TabIndex = 4
        '
        'txt_frameareafraction
        '
        Me.txt_frameareafraction.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_frameareafraction.Location = New System.Drawing.Point(3, 72)
        Me.txt_frameareafraction.Name = "txt_frameareafraction"
        Me.txt_frameareafraction.Size = New System.Drawing.Size(94, HLPIDXGENERAL)
        Me.txt_frameareafraction.TabIndex = 3
        Me.txt_frameareafraction.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_ff
        '
        Me.txt_ff.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_ff.Location = New System.Drawing.Point(3, 93)
        Me.txt_ff.Name = "txt_ff"
        Me.txt_ff.Size = New System.Drawing.Size(94, HLPIDXGENERAL)
        Me.txt_ff.TabIndex = 1
        Me.txt_ff.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_gn
        '
        Me.txt_gn.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_gn.Location = New System.Drawing.Point(3, 3)
        Me.txt_gn.Name = "txt_gn"
        Me.txt_gn.ReadOnly = True
        Me.txt_gn.Size = New System.Drawing.Size(94, HLPIDXGENERAL)
        Me.txt_gn.TabIndex = 0
        Me.txt_gn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_deltaRhigh
        '
        Me.txt_deltaRhigh.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_deltaRhigh.Location = New System.Drawing.Point(3, 179)
        Me.txt_deltaRhigh.Name = "txt_deltaRhigh"
        Me.txt_deltaRhigh.Size = New System.Drawing.Size(94, HLPIDXGENERAL)
        Me.txt_deltaRhigh.TabIndex = 2
        Me.txt_deltaRhigh.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt_deltaRhigh.Visible = False
        '
        'Pan_FacadePropertiesExpertLabel
        '
        Me.Pan_FacadePropertiesExpertLabel.Controls.Add(Me.etq_RatioInternWall)
        Me.Pan_FacadePropertiesExpertLabel.Controls.Add(Me.etq_Rsh)
        Me.Pan_FacadePropertiesExpertLabel.Controls.Add(Me.etq_deltaRlow)
        Me.Pan_FacadePropertiesExpertLabel.Controls.Add(Me.etq_deltaRavg)
        Me.Pan_FacadePropertiesExpertLabel.Controls.Add(Me.etq_deltaRhigh)
        Me.Pan_FacadePropertiesExpertLabel.Controls.Add(Me.etq_ff)
        Me.Pan_FacadePropertiesExpertLabel.Controls.Add(Me.etq_frameareafraction)
        Me.Pan_FacadePropertiesExpertLabel.Controls.Add(Me.etq_Daycooling)
        Me.Pan_FacadePropertiesExpertLabel.Controls.Add(Me.etq_nightheating)
        Me.Pan_FacadePropertiesExpertLabel.Controls.Add(Me.etq_gn)
        Me.Pan_FacadePropertiesExpertLabel.Location = New System.Drawing.Point(19, 397)
        Me.Pan_FacadePropertiesExpertLabel.Name = "Pan_FacadePropertiesExpertLabel"
        Me.Pan_FacadePropertiesExpertLabel.Size = New System.Drawing.Size(180, 228)
        Me.Pan_FacadePropertiesExpertLabel.TabIndex = 29
        '
        'etq_RatioInternWall
        '
        Me.etq_RatioInternWall.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_RatioInternWall.Location = New System.Drawing.Point(5, 159)
        Me.etq_RatioInternWall.Name = "etq_RatioInternWall"
        Me.etq_RatioInternWall.Size = New System.Drawing.Size(173, 18)
        Me.etq_RatioInternWall.TabIndex = 12
        Me.etq_RatioInternWall.Text = "etq_RatioInternWall"
        Me.etq_RatioInternWall.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_Rsh
        '
        Me.etq_Rsh.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_Rsh.Location = New System.Drawing.Point(5, 112)
        Me.etq_Rsh.Name = "etq_Rsh"
        Me.etq_Rsh.Size = New System.Drawing.Size(173, 18)
        Me.etq_Rsh.TabIndex = 11
        Me.etq_Rsh.Text = "etq_Rsh"
        Me.etq_Rsh.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_deltaRlow
        '
        Me.etq_deltaRlow.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_deltaRlow.Location = New System.Drawing.Point(5, 201)
        Me.etq_deltaRlow.Name = "etq_deltaRlow"
        Me.etq_deltaRlow.Size = New System.Drawing.Size(173, 18)
        Me.etq_deltaRlow.TabIndex = 10
        Me.etq_deltaRlow.Text = "etq_deltaRlow"
        Me.etq_deltaRlow.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.etq_deltaRlow.Visible = False
        '
        'etq_deltaRavg
        '
        Me.etq_deltaRavg.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_deltaRavg.Location = New System.Drawing.Point(6, 137)
        Me.etq_deltaRavg.Name = "etq_deltaRavg"
        Me.etq_deltaRavg.Size = New System.Drawing.Size(173, 18)
        Me.etq_deltaRavg.TabIndex = 8
        Me.etq_deltaRavg.Text = "etq_deltaRavg"
        Me.etq_deltaRavg.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_deltaRhigh
        '
        Me.etq_deltaRhigh.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_deltaRhigh.Location = New System.Drawing.Point(4, 181)
        Me.etq_deltaRhigh.Name = "etq_deltaRhigh"
        Me.etq_deltaRhigh.Size = New System.Drawing.Size(173, 18)
        Me.etq_deltaRhigh.TabIndex = 7
        Me.etq_deltaRhigh.Text = "etq_deltaRhigh"
        Me.etq_deltaRhigh.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.etq_deltaRhigh.Visible = False
        '
        'etq_ff
        '
        Me.etq_ff.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_ff.Location = New System.Drawing.Point(3, 89)
        Me.etq_ff.Name = "etq_ff"
        Me.etq_ff.Size = New System.Drawing.Size(173, 18)
        Me.etq_ff.TabIndex = 5
        Me.etq_ff.Text = "etq_ff"
        Me.etq_ff.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_frameareafraction
        '
        Me.etq_frameareafraction.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_frameareafraction.Location = New System.Drawing.Point(4, 68)
        Me.etq_frameareafraction.Name = "etq_frameareafraction"
        Me.etq_frameareafraction.Size = New System.Drawing.Size(173, 18)
        Me.etq_frameareafraction.TabIndex = 4
        Me.etq_frameareafraction.Text = "etq_frameareafraction"
        Me.etq_frameareafraction.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_Daycooling
        '
        Me.etq_Daycooling.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_Daycooling.Location = New System.Drawing.Point(4, 47)
        Me.etq_Daycooling.Name = "etq_Daycooling"
        Me.etq_Daycooling.Size = New System.Drawing.Size(173, 18)
        Me.etq_Daycooling.TabIndex = 3
        Me.etq_Daycooling.Text = "etq_Daycooling"
        Me.etq_Daycooling.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_nightheating
        '
        Me.etq_nightheating.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_nightheating.Location = New System.Drawing.Point(5, 26)
        Me.etq_nightheating.Name = "etq_nightheating"
        Me.etq_nightheating.Size = New System.Drawing.Size(173, 18)
        Me.etq_nightheating.TabIndex = 2
        Me.etq_nightheating.Text = "etq_nightheating"
        Me.etq_nightheating.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_gn
        '
        Me.etq_gn.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_gn.Location = New System.Drawing.Point(5, 4)
        Me.etq_gn.Name = "etq_gn"
        Me.etq_gn.Size = New System.Drawing.Size(173, 18)
        Me.etq_gn.TabIndex = 1
        Me.etq_gn.Text = "etq_gn"
        Me.etq_gn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_FacadePropertiesExpert
        '
        Me.etq_FacadePropertiesExpert.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_FacadePropertiesExpert.Location = New System.Drawing.Point(16, 362)
        Me.etq_FacadePropertiesExpert.Name = "etq_FacadePropertiesExpert"
        Me.etq_FacadePropertiesExpert.Size = New System.Drawing.Size(362, 23)
        Me.etq_FacadePropertiesExpert.TabIndex = 31
        Me.etq_FacadePropertiesExpert.Text = "etq_FacadePropertiesExpert"
        Me.etq_FacadePropertiesExpert.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pan_FacadePropertiesVariables
        '
        Me.Pan_FacadePropertiesVariables.Controls.Add(Me.cmb_ShutterType)
        Me.Pan_FacadePropertiesVariables.Controls.Add(Me.cmb_OpeningType)
        Me.Pan_FacadePropertiesVariables.Controls.Add(Me.cmb_ShadingType)
        Me.Pan_FacadePropertiesVariables.Controls.Add(Me.cmb_WallType)
        Me.Pan_FacadePropertiesVariables.Controls.Add(Me.txt_Umeanopening)
        Me.Pan_FacadePropertiesVariables.Controls.Add(Me.txt_UWalls)
        Me.Pan_FacadePropertiesVariables.Location = New System.Drawing.Point(205, 219)
        Me.Pan_FacadePropertiesVariables.Name = "Pan_FacadePropertiesVariables"
        Me.Pan_FacadePropertiesVariables.Size = New System.Drawing.Size(100, 137)
        Me.Pan_FacadePropertiesVariables.TabIndex = 26
        '
        'cmb_ShutterType
        '
        Me.cmb_ShutterType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmb_ShutterType.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cmb_ShutterType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_ShutterType.FormattingEnabled = True
        Me.cmb_ShutterType.Location = New System.Drawing.Point(3, 113)
        Me.cmb_ShutterType.Name = "cmb_ShutterType"
        Me.cmb_ShutterType.Size = New System.Drawing.Size(94, 21)
        Me.cmb_ShutterType.TabIndex = 9
        '
        'cmb_OpeningType
        '
        Me.cmb_OpeningType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmb_OpeningType.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cmb_OpeningType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_OpeningType.FormattingEnabled = True
        Me.cmb_OpeningType.Location = New System.Drawing.Point(3, 48)
        Me.cmb_OpeningType.Name = "cmb_OpeningType"
        Me.cmb_OpeningType.Size = New System.Drawing.Size(94, 21)
        Me.cmb_OpeningType.TabIndex = 8
        '
        'cmb_ShadingType
        '
        Me.cmb_ShadingType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmb_ShadingType.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cmb_ShadingType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_ShadingType.FormattingEnabled = True
        Me.cmb_ShadingType.Location = New System.Drawing.Point(3, 91)
        Me.cmb_ShadingType.Name = "cmb_ShadingType"
        Me.cmb_ShadingType.Size = New System.Drawing.Size(94, 21)
        Me.cmb_ShadingType.TabIndex = 8
        '
        'cmb_WallType
        '
        Me.cmb_WallType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmb_WallType.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cmb_WallType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_WallType.FormattingEnabled = True
        Me.cmb_WallType.Location = New System.Drawing.Point(3, 5)
        Me.cmb_WallType.Name = "cmb_WallType"
        Me.cmb_WallType.Size = New System.Drawing.Size(94, 21)
        Me.cmb_WallType.TabIndex = 4
        '
        'txt_Umeanopening
        '
        Me.txt_Umeanopening.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_Umeanopening.Location = New System.Drawing.Point(3, 70)
        Me.txt_Umeanopening.Name = "txt_Umeanopening"
        Me.txt_Umeanopening.ReadOnly = True
        Me.txt_Umeanopening.Size = New System.Drawing.Size(94, HLPIDXGENERAL)
        Me.txt_Umeanopening.TabIndex = 1
        Me.txt_Umeanopening.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_UWalls
        '
        Me.txt_UWalls.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_UWalls.Location = New System.Drawing.Point(3, TOPSOLUTION)
        Me.txt_UWalls.Name = "txt_UWalls"
        Me.txt_UWalls.ReadOnly = True
        Me.txt_UWalls.Size = New System.Drawing.Size(94, HLPIDXGENERAL)
        Me.txt_UWalls.TabIndex = 0
        Me.txt_UWalls.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Pan_FacadePropertiesLabel
        '
        Me.Pan_FacadePropertiesLabel.Controls.Add(Me.etq_OpeningType)
        Me.Pan_FacadePropertiesLabel.Controls.Add(Me.etq_shadingDevice)
        Me.Pan_FacadePropertiesLabel.Controls.Add(Me.etq_WallType)
        Me.Pan_FacadePropertiesLabel.Controls.Add(Me.etq_shutterType)
        Me.Pan_FacadePropertiesLabel.Controls.Add(Me.etq_Umeanopening)
        Me.Pan_FacadePropertiesLabel.Controls.Add(Me.etq_Uwalls)
        Me.Pan_FacadePropertiesLabel.Location = New System.Drawing.Point(19, 219)
        Me.Pan_FacadePropertiesLabel.Name = "Pan_FacadePropertiesLabel"
        Me.Pan_FacadePropertiesLabel.Size = New System.Drawing.Size(180, 137)
        Me.Pan_FacadePropertiesLabel.TabIndex = 25
        '
        'etq_OpeningType
        '
        Me.etq_OpeningType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_OpeningType.Location = New System.Drawing.Point(4, 50)
        Me.etq_OpeningType.Name = "etq_OpeningType"
        Me.etq_OpeningType.Size = New System.Drawing.Size(173, 18)
        Me.etq_OpeningType.TabIndex = 9
        Me.etq_OpeningType.Text = "etq_OpeningType"
        Me.etq_OpeningType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_shadingDevice
        '
        Me.etq_shadingDevice.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_shadingDevice.Location = New System.Drawing.Point(5, 92)
        Me.etq_shadingDevice.Name = "etq_shadingDevice"
        Me.etq_shadingDevice.Size = New System.Drawing.Size(173, 18)
        Me.etq_shadingDevice.TabIndex = 9
        Me.etq_shadingDevice.Text = "etq_shadingDevice"
        Me.etq_shadingDevice.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_WallType
        '
        Me.etq_WallType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_WallType.Location = New System.Drawing.Point(3, 6)
        Me.etq_WallType.Name = "etq_WallType"
        Me.etq_WallType.Size = New System.Drawing.Size(173, 18)
        Me.etq_WallType.TabIndex = 8
        Me.etq_WallType.Text = "etq_WallType"
        Me.etq_WallType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_shutterType
        '
        Me.etq_shutterType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_shutterType.Location = New System.Drawing.Point(4, 112)
        Me.etq_shutterType.Name = "etq_shutterType"
        Me.etq_shutterType.Size = New System.Drawing.Size(173, 18)
        Me.etq_shutterType.TabIndex = 6
        Me.etq_shutterType.Text = "etq_shutterType"
        Me.etq_shutterType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_Umeanopening
        '
        Me.etq_Umeanopening.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_Umeanopening.Location = New System.Drawing.Point(5, 72)
        Me.etq_Umeanopening.Name = "etq_Umeanopening"
        Me.etq_Umeanopening.Size = New System.Drawing.Size(173, 18)
        Me.etq_Umeanopening.TabIndex = 2
        Me.etq_Umeanopening.Text = "etq_Umeanopening"
        Me.etq_Umeanopening.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_Uwalls
        '
        Me.etq_Uwalls.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_Uwalls.Location = New System.Drawing.Point(4, 28)
        Me.etq_Uwalls.Name = "etq_Uwalls"
        Me.etq_Uwalls.Size = New System.Drawing.Size(173, 18)
        Me.etq_Uwalls.TabIndex = 1
        Me.etq_Uwalls.Text = "etq_Uwalls"
        Me.etq_Uwalls.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(3, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(107, 13)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "UsePhaseEnveloppe"
        Me.Label6.Visible = False
        '
        'Pan_FacadePropertiessUnit
        '
        Me.Pan_FacadePropertiessUnit.Controls.Add(Me.Label25)
        Me.Pan_FacadePropertiessUnit.Controls.Add(Me.cmb_ShadingColor)
        Me.Pan_FacadePropertiessUnit.Controls.Add(Me.Label26)
        Me.Pan_FacadePropertiessUnit.Location = New System.Drawing.Point(311, 219)
        Me.Pan_FacadePropertiessUnit.Name = "Pan_FacadePropertiessUnit"
        Me.Pan_FacadePropertiessUnit.Size = New System.Drawing.Size(97, 137)
        Me.Pan_FacadePropertiessUnit.TabIndex = 28
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(3, 74)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(50, 13)
        Me.Label25.TabIndex = 1
        Me.Label25.Text = "W/(m².K)"
        '
        'cmb_ShadingColor
        '
        Me.cmb_ShadingColor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmb_ShadingColor.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cmb_ShadingColor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_ShadingColor.FormattingEnabled = True
        Me.cmb_ShadingColor.Location = New System.Drawing.Point(2, 91)
        Me.cmb_ShadingColor.Name = "cmb_ShadingColor"
        Me.cmb_ShadingColor.Size = New System.Drawing.Size(94, 21)
        Me.cmb_ShadingColor.TabIndex = 10
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(3, 31)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(50, 13)
        Me.Label26.TabIndex = 0
        Me.Label26.Text = "W/(m².K)"
        '
        'txt_Ufloorunconditionedarea
        '
        Me.txt_Ufloorunconditionedarea.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_Ufloorunconditionedarea.Location = New System.Drawing.Point(3, 149)
        Me.txt_Ufloorunconditionedarea.Name = "txt_Ufloorunconditionedarea"
        Me.txt_Ufloorunconditionedarea.Size = New System.Drawing.Size(94, HLPIDXGENERAL)
        Me.txt_Ufloorunconditionedarea.TabIndex = 7
        Me.txt_Ufloorunconditionedarea.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_Uslopedroof
        '
        Me.txt_Uslopedroof.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_Uslopedroof.Location = New System.Drawing.Point(3, 128)
        Me.txt_Uslopedroof.Name = "txt_Uslopedroof"
        Me.txt_Uslopedroof.Size = New System.Drawing.Size(94, HLPIDXGENERAL)
        Me.txt_Uslopedroof.TabIndex = 6
        Me.txt_Uslopedroof.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_Uroof
        '
        Me.txt_Uroof.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_Uroof.Location = New System.Drawing.Point(3, 26)
        Me.txt_Uroof.Name = "txt_Uroof"
        Me.txt_Uroof.ReadOnly = True
        Me.txt_Uroof.Size = New System.Drawing.Size(94, HLPIDXGENERAL)
        Me.txt_Uroof.TabIndex = 5
        Me.txt_Uroof.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_Uextfloor
        '
        Me.txt_Uextfloor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_Uextfloor.Location = New System.Drawing.Point(3, 107)
        Me.txt_Uextfloor.Name = "txt_Uextfloor"
        Me.txt_Uextfloor.Size = New System.Drawing.Size(94, HLPIDXGENERAL)
        Me.txt_Uextfloor.TabIndex = 3
        Me.txt_Uextfloor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_Uf
        '
        Me.txt_Uf.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_Uf.Location = New System.Drawing.Point(3, 1)
        Me.txt_Uf.Name = "txt_Uf"
        Me.txt_Uf.Size = New System.Drawing.Size(94, HLPIDXGENERAL)
        Me.txt_Uf.TabIndex = 2
        Me.txt_Uf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'etq_Ufloorunconditionedarea
        '
        Me.etq_Ufloorunconditionedarea.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_Ufloorunconditionedarea.Location = New System.Drawing.Point(4, 149)
        Me.etq_Ufloorunconditionedarea.Name = "etq_Ufloorunconditionedarea"
        Me.etq_Ufloorunconditionedarea.Size = New System.Drawing.Size(173, 18)
        Me.etq_Ufloorunconditionedarea.TabIndex = 7
        Me.etq_Ufloorunconditionedarea.Text = "etq_Ufloorunconditionedarea"
        Me.etq_Ufloorunconditionedarea.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_Uslopedroof
        '
        Me.etq_Uslopedroof.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_Uslopedroof.Location = New System.Drawing.Point(3, 128)
        Me.etq_Uslopedroof.Name = "etq_Uslopedroof"
        Me.etq_Uslopedroof.Size = New System.Drawing.Size(173, 18)
        Me.etq_Uslopedroof.TabIndex = 6
        Me.etq_Uslopedroof.Text = "etq_Uslopedroof"
        Me.etq_Uslopedroof.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_Uroof
        '
        Me.etq_Uroof.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_Uroof.Location = New System.Drawing.Point(3, 29)
        Me.etq_Uroof.Name = "etq_Uroof"
        Me.etq_Uroof.Size = New System.Drawing.Size(173, 18)
        Me.etq_Uroof.TabIndex = 5
        Me.etq_Uroof.Text = "etq_Uroof"
        Me.etq_Uroof.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_Uextfloor
        '
        Me.etq_Uextfloor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_Uextfloor.Location = New System.Drawing.Point(4, 109)
        Me.etq_Uextfloor.Name = "etq_Uextfloor"
        Me.etq_Uextfloor.Size = New System.Drawing.Size(173, 18)
        Me.etq_Uextfloor.TabIndex = 4
        Me.etq_Uextfloor.Text = "etq_Uextfloor"
        Me.etq_Uextfloor.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_Uf
        '
        Me.etq_Uf.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_Uf.Location = New System.Drawing.Point(3, 3)
        Me.etq_Uf.Name = "etq_Uf"
        Me.etq_Uf.Size = New System.Drawing.Size(173, 18)
        Me.etq_Uf.TabIndex = 3
        Me.etq_Uf.Text = "etq_Uf"
        Me.etq_Uf.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(2, 156)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(50, 13)
        Me.Label77.TabIndex = 6
        Me.Label77.Text = "W/(m².K)"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(2, 135)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(50, 13)
        Me.Label78.TabIndex = 5
        Me.Label78.Text = "W/(m².K)"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(3, 30)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(50, 13)
        Me.Label79.TabIndex = 4
        Me.Label79.Text = "W/(m².K)"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(3, 115)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(50, 13)
        Me.Label13.TabIndex = 3
        Me.Label13.Text = "W/(m².K)"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(2, 5)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(50, 13)
        Me.Label24.TabIndex = 2
        Me.Label24.Text = "W/(m².K)"
        '
        'Pan_SuspendedUnit
        '
        Me.Pan_SuspendedUnit.Controls.Add(Me.Label23)
        Me.Pan_SuspendedUnit.Controls.Add(Me.Label35)
        Me.Pan_SuspendedUnit.Controls.Add(Me.Label39)
        Me.Pan_SuspendedUnit.Location = New System.Drawing.Point(681, 394)
        Me.Pan_SuspendedUnit.Name = "Pan_SuspendedUnit"
        Me.Pan_SuspendedUnit.Size = New System.Drawing.Size(55, 70)
        Me.Pan_SuspendedUnit.TabIndex = 45
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(3, 49)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(30, 13)
        Me.Label23.TabIndex = 11
        Me.Label23.Text = "ac/h"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(3, 10)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(15, 13)
        Me.Label35.TabIndex = 9
        Me.Label35.Text = "m"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(3, 28)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(15, 13)
        Me.Label39.TabIndex = 8
        Me.Label39.Text = "m"
        '
        'Pan_BasementUnit
        '
        Me.Pan_BasementUnit.Controls.Add(Me.Label40)
        Me.Pan_BasementUnit.Controls.Add(Me.Label41)
        Me.Pan_BasementUnit.Location = New System.Drawing.Point(323, 570)
        Me.Pan_BasementUnit.Name = "Pan_BasementUnit"
        Me.Pan_BasementUnit.Size = New System.Drawing.Size(55, 69)
        Me.Pan_BasementUnit.TabIndex = 48
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(4, 28)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(15, 13)
        Me.Label40.TabIndex = 9
        Me.Label40.Text = "m"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(4, 46)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(15, 13)
        Me.Label41.TabIndex = 8
        Me.Label41.Text = "m"
        '
        'Pan_BasementVariables
        '
        Me.Pan_BasementVariables.Controls.Add(Me.cmb_heated)
        Me.Pan_BasementVariables.Controls.Add(Me.txt_hz)
        Me.Pan_BasementVariables.Controls.Add(Me.txt_hbase)
        Me.Pan_BasementVariables.Location = New System.Drawing.Point(217, 571)
        Me.Pan_BasementVariables.Name = "Pan_BasementVariables"
        Me.Pan_BasementVariables.Size = New System.Drawing.Size(100, 68)
        Me.Pan_BasementVariables.TabIndex = 47
        '
        'cmb_heated
        '
        Me.cmb_heated.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmb_heated.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cmb_heated.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_heated.FormattingEnabled = True
        Me.cmb_heated.Location = New System.Drawing.Point(3, 2)
        Me.cmb_heated.Name = "cmb_heated"
        Me.cmb_heated.Size = New System.Drawing.Size(94, 21)
        Me.cmb_heated.TabIndex = 16
        '
        'txt_hz
        '
        Me.txt_hz.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_hz.Location = New System.Drawing.Point(3, 45)
        Me.txt_hz.Name = "txt_hz"
        Me.txt_hz.Size = New System.Drawing.Size(94, HLPIDXGENERAL)
        Me.txt_hz.TabIndex = 9
        Me.txt_hz.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_hbase
        '
        Me.txt_hbase.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_hbase.Location = New System.Drawing.Point(3, 24)
        Me.txt_hbase.Name = "txt_hbase"
        Me.txt_hbase.Size = New System.Drawing.Size(94, HLPIDXGENERAL)
        Me.txt_hbase.TabIndex = 8
        Me.txt_hbase.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Pan_SlabonGroundFloorUnit
        '
        Me.Pan_SlabonGroundFloorUnit.Controls.Add(Me.Label31)
        Me.Pan_SlabonGroundFloorUnit.Controls.Add(Me.Label87)
        Me.Pan_SlabonGroundFloorUnit.Controls.Add(Me.Label32)
        Me.Pan_SlabonGroundFloorUnit.Controls.Add(Me.Label84)
        Me.Pan_SlabonGroundFloorUnit.Controls.Add(Me.Label88)
        Me.Pan_SlabonGroundFloorUnit.Controls.Add(Me.Label33)
        Me.Pan_SlabonGroundFloorUnit.Location = New System.Drawing.Point(324, 407)
        Me.Pan_SlabonGroundFloorUnit.Name = "Pan_SlabonGroundFloorUnit"
        Me.Pan_SlabonGroundFloorUnit.Size = New System.Drawing.Size(55, 154)
        Me.Pan_SlabonGroundFloorUnit.TabIndex = 42
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(1, 134)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(15, 13)
        Me.Label31.TabIndex = 14
        Me.Label31.Text = "m"
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(2, 49)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(15, 13)
        Me.Label87.TabIndex = 11
        Me.Label87.Text = "m"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(1, 91)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(23, 13)
        Me.Label32.TabIndex = 13
        Me.Label32.Text = "mm"
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(2, 28)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(23, 13)
        Me.Label84.TabIndex = 8
        Me.Label84.Text = "mm"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(2, 70)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(15, 13)
        Me.Label88.TabIndex = 10
        Me.Label88.Text = "m"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(1, 112)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(15, 13)
        Me.Label33.TabIndex = 12
        Me.Label33.Text = "m"
        '
        'Pan_SuspendedVariables
        '
        Me.Pan_SuspendedVariables.Controls.Add(Me.txt_wavgspeed)
        Me.Pan_SuspendedVariables.Controls.Add(Me.txt_Awind)
        Me.Pan_SuspendedVariables.Controls.Add(Me.txt_hsusp)
        Me.Pan_SuspendedVariables.Location = New System.Drawing.Point(575, 395)
        Me.Pan_SuspendedVariables.Name = "Pan_SuspendedVariables"
        Me.Pan_SuspendedVariables.Size = New System.Drawing.Size(100, 69)
        Me.Pan_SuspendedVariables.TabIndex = 44
        '
        'txt_wavgspeed
        '
        Me.txt_wavgspeed.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_wavgspeed.Location = New System.Drawing.Point(3, 46)
        Me.txt_wavgspeed.Name = "txt_wavgspeed"
        Me.txt_wavgspeed.Size = New System.Drawing.Size(94, HLPIDXGENERAL)
        Me.txt_wavgspeed.TabIndex = 10
        Me.txt_wavgspeed.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_Awind
        '
        Me.txt_Awind.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_Awind.Location = New System.Drawing.Point(3, 25)
        Me.txt_Awind.Name = "txt_Awind"
        Me.txt_Awind.Size = New System.Drawing.Size(94, HLPIDXGENERAL)
        Me.txt_Awind.TabIndex = 9
        Me.txt_Awind.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_hsusp
        '
        Me.txt_hsusp.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_hsusp.Location = New System.Drawing.Point(3, 4)
        Me.txt_hsusp.Name = "txt_hsusp"
        Me.txt_hsusp.Size = New System.Drawing.Size(94, HLPIDXGENERAL)
        Me.txt_hsusp.TabIndex = 8
        Me.txt_hsusp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Pan_SlabonGroundFloorVariables
        '
        Me.Pan_SlabonGroundFloorVariables.Controls.Add(Me.cmb_insulation)
        Me.Pan_SlabonGroundFloorVariables.Controls.Add(Me.txt_dnvert)
        Me.Pan_SlabonGroundFloorVariables.Controls.Add(Me.txt_whor)
        Me.Pan_SlabonGroundFloorVariables.Controls.Add(Me.txt_lambdahor)
        Me.Pan_SlabonGroundFloorVariables.Controls.Add(Me.txt_wvert)
        Me.Pan_SlabonGroundFloorVariables.Controls.Add(Me.txt_dnhor)
        Me.Pan_SlabonGroundFloorVariables.Controls.Add(Me.txt_lambdavert)
        Me.Pan_SlabonGroundFloorVariables.Location = New System.Drawing.Point(218, 408)
        Me.Pan_SlabonGroundFloorVariables.Name = "Pan_SlabonGroundFloorVariables"
        Me.Pan_SlabonGroundFloorVariables.Size = New System.Drawing.Size(100, 153)
        Me.Pan_SlabonGroundFloorVariables.TabIndex = 41
        '
        'cmb_insulation
        '
        Me.cmb_insulation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmb_insulation.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cmb_insulation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_insulation.FormattingEnabled = True
        Me.cmb_insulation.Location = New System.Drawing.Point(3, 2)
        Me.cmb_insulation.Name = "cmb_insulation"
        Me.cmb_insulation.Size = New System.Drawing.Size(94, 21)
        Me.cmb_insulation.TabIndex = 15
        '
        'txt_dnvert
        '
        Me.txt_dnvert.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_dnvert.Location = New System.Drawing.Point(3, 87)
        Me.txt_dnvert.Name = "txt_dnvert"
        Me.txt_dnvert.Size = New System.Drawing.Size(94, HLPIDXGENERAL)
        Me.txt_dnvert.TabIndex = 11
        Me.txt_dnvert.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_whor
        '
        Me.txt_whor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_whor.Location = New System.Drawing.Point(3, 66)
        Me.txt_whor.Name = "txt_whor"
        Me.txt_whor.Size = New System.Drawing.Size(94, HLPIDXGENERAL)
        Me.txt_whor.TabIndex = 10
        Me.txt_whor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_lambdahor
        '
        Me.txt_lambdahor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_lambdahor.Location = New System.Drawing.Point(3, 45)
        Me.txt_lambdahor.Name = "txt_lambdahor"
        Me.txt_lambdahor.Size = New System.Drawing.Size(94, HLPIDXGENERAL)
        Me.txt_lambdahor.TabIndex = 9
        Me.txt_lambdahor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_wvert
        '
        Me.txt_wvert.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_wvert.Location = New System.Drawing.Point(3, 129)
        Me.txt_wvert.Name = "txt_wvert"
        Me.txt_wvert.Size = New System.Drawing.Size(94, HLPIDXGENERAL)
        Me.txt_wvert.TabIndex = 13
        Me.txt_wvert.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_dnhor
        '
        Me.txt_dnhor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_dnhor.Location = New System.Drawing.Point(3, 24)
        Me.txt_dnhor.Name = "txt_dnhor"
        Me.txt_dnhor.Size = New System.Drawing.Size(94, HLPIDXGENERAL)
        Me.txt_dnhor.TabIndex = 8
        Me.txt_dnhor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_lambdavert
        '
        Me.txt_lambdavert.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_lambdavert.Location = New System.Drawing.Point(3, 108)
        Me.txt_lambdavert.Name = "txt_lambdavert"
        Me.txt_lambdavert.Size = New System.Drawing.Size(94, HLPIDXGENERAL)
        Me.txt_lambdavert.TabIndex = 12
        Me.txt_lambdavert.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Pan_BasementLabel
        '
        Me.Pan_BasementLabel.Controls.Add(Me.etq_heated)
        Me.Pan_BasementLabel.Controls.Add(Me.etq_hz)
        Me.Pan_BasementLabel.Controls.Add(Me.etq_hbase)
    End Sub

End Class
