Partial Class Frm_Main
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart10()
        '
        'Label7
        '
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "UsePhaseOccupancy"
        Me.Label7.Visible = False
        '
        'Pan_UsePhaseSys
        '
        Me.Pan_UsePhaseSys.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pan_UsePhaseSys.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Pan_UsePhaseSys.Controls.Add(Me.Pan_DHWUnit)
        Me.Pan_UsePhaseSys.Controls.Add(Me.Pan_VentilationSystemUnit)
        Me.Pan_UsePhaseSys.Controls.Add(Me.Pan_CoolingSystemUnit)
        Me.Pan_UsePhaseSys.Controls.Add(Me.Pan_HeatingSystemUnit)
        Me.Pan_UsePhaseSys.Controls.Add(Me.Pan_DHWVariables)
        Me.Pan_UsePhaseSys.Controls.Add(Me.Pan_VentilationSystemVariables)
        Me.Pan_UsePhaseSys.Controls.Add(Me.Pan_DHWLabel)
        Me.Pan_UsePhaseSys.Controls.Add(Me.Pan_VentilationSystemLabel)
        Me.Pan_UsePhaseSys.Controls.Add(Me.Pan_CoolingSystemVariables)
        Me.Pan_UsePhaseSys.Controls.Add(Me.etq_DHW)
        Me.Pan_UsePhaseSys.Controls.Add(Me.Pan_HeatingSystemVariables)
        Me.Pan_UsePhaseSys.Controls.Add(Me.Pan_CoolingSystemLabel)
        Me.Pan_UsePhaseSys.Controls.Add(Me.etq_VentilationSystem)
        Me.Pan_UsePhaseSys.Controls.Add(Me.etq_CoolingSystem)
        Me.Pan_UsePhaseSys.Controls.Add(Me.Pan_HeatingSystemLabel)
        Me.Pan_UsePhaseSys.Controls.Add(Me.etq_HeatingSystem)
        Me.Pan_UsePhaseSys.Controls.Add(Me.Label8)
        Me.Pan_UsePhaseSys.Location = New System.Drawing.Point(9, 351)
        Me.Pan_UsePhaseSys.Name = "Pan_UsePhaseSys"
        Me.Pan_UsePhaseSys.Size = New System.Drawing.Size(773, 62)
        Me.Pan_UsePhaseSys.TabIndex = 15
        '
        'Pan_DHWUnit
        '
        Me.Pan_DHWUnit.Controls.Add(Me.Label62)
        Me.Pan_DHWUnit.Controls.Add(Me.Label65)
        Me.Pan_DHWUnit.Controls.Add(Me.Label66)
        Me.Pan_DHWUnit.Location = New System.Drawing.Point(712, 218)
        Me.Pan_DHWUnit.Name = "Pan_DHWUnit"
        Me.Pan_DHWUnit.Size = New System.Drawing.Size(61, 162)
        Me.Pan_DHWUnit.TabIndex = 47
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(2, WPANVARIABLES)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(59, 13)
        Me.Label62.TabIndex = 4
        Me.Label62.Text = "kgoe/kWh"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(3, 73)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(18, 13)
        Me.Label65.TabIndex = 1
        Me.Label65.Text = "°C"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(3, 52)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(18, 13)
        Me.Label66.TabIndex = 0
        Me.Label66.Text = "°C"
        '
        'Pan_VentilationSystemUnit
        '
        Me.Pan_VentilationSystemUnit.Location = New System.Drawing.Point(714, 81)
        Me.Pan_VentilationSystemUnit.Name = "Pan_VentilationSystemUnit"
        Me.Pan_VentilationSystemUnit.Size = New System.Drawing.Size(61, 73)
        Me.Pan_VentilationSystemUnit.TabIndex = 39
        '
        'Pan_CoolingSystemUnit
        '
        Me.Pan_CoolingSystemUnit.Controls.Add(Me.Label91)
        Me.Pan_CoolingSystemUnit.Location = New System.Drawing.Point(311, 288)
        Me.Pan_CoolingSystemUnit.Name = "Pan_CoolingSystemUnit"
        Me.Pan_CoolingSystemUnit.Size = New System.Drawing.Size(64, 119)
        Me.Pan_CoolingSystemUnit.TabIndex = 43
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Location = New System.Drawing.Point(3, 99)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(59, 13)
        Me.Label91.TabIndex = 2
        Me.Label91.Text = "kgoe/kWh"
        '
        'Pan_HeatingSystemUnit
        '
        Me.Pan_HeatingSystemUnit.Controls.Add(Me.Label16)
        Me.Pan_HeatingSystemUnit.Controls.Add(Me.Label19)
        Me.Pan_HeatingSystemUnit.Controls.Add(Me.Label20)
        Me.Pan_HeatingSystemUnit.Location = New System.Drawing.Point(311, 81)
        Me.Pan_HeatingSystemUnit.Name = "Pan_HeatingSystemUnit"
        Me.Pan_HeatingSystemUnit.Size = New System.Drawing.Size(64, 156)
        Me.Pan_HeatingSystemUnit.TabIndex = 35
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(3, 134)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(59, 13)
        Me.Label16.TabIndex = 4
        Me.Label16.Text = "kgoe/kWh"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(3, 72)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(13, 13)
        Me.Label19.TabIndex = 1
        Me.Label19.Text = "h"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(3, 51)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(13, 13)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "h"
        '
        'Pan_DHWVariables
        '
        Me.Pan_DHWVariables.Controls.Add(Me.cmb_energyTypeDHW)
        Me.Pan_DHWVariables.Controls.Add(Me.txt_energyTypeDHW)
        Me.Pan_DHWVariables.Controls.Add(Me.cmb_DHWTypeSystem)
        Me.Pan_DHWVariables.Controls.Add(Me.txt_DHWenergyReduction)
        Me.Pan_DHWVariables.Controls.Add(Me.txt_DHWTypeSystem)
        Me.Pan_DHWVariables.Controls.Add(Me.txt_thetaoutside)
        Me.Pan_DHWVariables.Controls.Add(Me.txt_thetawt)
        Me.Pan_DHWVariables.Location = New System.Drawing.Point(606, 218)
        Me.Pan_DHWVariables.Name = "Pan_DHWVariables"
        Me.Pan_DHWVariables.Size = New System.Drawing.Size(100, 162)
        Me.Pan_DHWVariables.TabIndex = 45
        '
        'cmb_energyTypeDHW
        '
        Me.cmb_energyTypeDHW.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmb_energyTypeDHW.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cmb_energyTypeDHW.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_energyTypeDHW.FormattingEnabled = True
        Me.cmb_energyTypeDHW.Location = New System.Drawing.Point(3, 113)
        Me.cmb_energyTypeDHW.Name = "cmb_energyTypeDHW"
        Me.cmb_energyTypeDHW.Size = New System.Drawing.Size(94, 21)
        Me.cmb_energyTypeDHW.TabIndex = 6
        '
        'txt_energyTypeDHW
        '
        Me.txt_energyTypeDHW.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_energyTypeDHW.Location = New System.Drawing.Point(3, 137)
        Me.txt_energyTypeDHW.Name = "txt_energyTypeDHW"
        Me.txt_energyTypeDHW.Size = New System.Drawing.Size(93, HLPIDXGENERAL)
        Me.txt_energyTypeDHW.TabIndex = 5
        Me.txt_energyTypeDHW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmb_DHWTypeSystem
        '
        Me.cmb_DHWTypeSystem.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmb_DHWTypeSystem.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cmb_DHWTypeSystem.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_DHWTypeSystem.FormattingEnabled = True
        Me.cmb_DHWTypeSystem.Location = New System.Drawing.Point(3, 4)
        Me.cmb_DHWTypeSystem.Name = "cmb_DHWTypeSystem"
        Me.cmb_DHWTypeSystem.Size = New System.Drawing.Size(94, 21)
        Me.cmb_DHWTypeSystem.TabIndex = 4
        '
        'txt_DHWenergyReduction
        '
        Me.txt_DHWenergyReduction.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_DHWenergyReduction.Location = New System.Drawing.Point(3, 91)
        Me.txt_DHWenergyReduction.Name = "txt_DHWenergyReduction"
        Me.txt_DHWenergyReduction.Size = New System.Drawing.Size(94, HLPIDXGENERAL)
        Me.txt_DHWenergyReduction.TabIndex = 2
        Me.txt_DHWenergyReduction.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_DHWTypeSystem
        '
        Me.txt_DHWTypeSystem.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_DHWTypeSystem.Location = New System.Drawing.Point(3, TOPSOLUTION)
        Me.txt_DHWTypeSystem.Name = "txt_DHWTypeSystem"
        Me.txt_DHWTypeSystem.ReadOnly = True
        Me.txt_DHWTypeSystem.Size = New System.Drawing.Size(93, HLPIDXGENERAL)
        Me.txt_DHWTypeSystem.TabIndex = 3
        Me.txt_DHWTypeSystem.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_thetaoutside
        '
        Me.txt_thetaoutside.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_thetaoutside.Location = New System.Drawing.Point(3, 70)
        Me.txt_thetaoutside.Name = "txt_thetaoutside"
        Me.txt_thetaoutside.Size = New System.Drawing.Size(94, HLPIDXGENERAL)
        Me.txt_thetaoutside.TabIndex = 1
        Me.txt_thetaoutside.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_thetawt
        '
        Me.txt_thetawt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_thetawt.Location = New System.Drawing.Point(3, 49)
        Me.txt_thetawt.Name = "txt_thetawt"
        Me.txt_thetawt.Size = New System.Drawing.Size(94, HLPIDXGENERAL)
        Me.txt_thetawt.TabIndex = 0
        Me.txt_thetawt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Pan_VentilationSystemVariables
        '
        Me.Pan_VentilationSystemVariables.Controls.Add(Me.cmb_HeatRecovery)
        Me.Pan_VentilationSystemVariables.Controls.Add(Me.txt_etaHru)
        Me.Pan_VentilationSystemVariables.Controls.Add(Me.txt_HeatRecoveryPercentage)
        Me.Pan_VentilationSystemVariables.Location = New System.Drawing.Point(608, 81)
        Me.Pan_VentilationSystemVariables.Name = "Pan_VentilationSystemVariables"
        Me.Pan_VentilationSystemVariables.Size = New System.Drawing.Size(100, 73)
        Me.Pan_VentilationSystemVariables.TabIndex = 37
        '
        'cmb_HeatRecovery
        '
        Me.cmb_HeatRecovery.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmb_HeatRecovery.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cmb_HeatRecovery.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_HeatRecovery.FormattingEnabled = True
        Me.cmb_HeatRecovery.Location = New System.Drawing.Point(3, 4)
        Me.cmb_HeatRecovery.Name = "cmb_HeatRecovery"
        Me.cmb_HeatRecovery.Size = New System.Drawing.Size(93, 21)
        Me.cmb_HeatRecovery.TabIndex = 2
        '
        'txt_etaHru
        '
        Me.txt_etaHru.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_etaHru.Location = New System.Drawing.Point(3, 48)
        Me.txt_etaHru.Name = "txt_etaHru"
        Me.txt_etaHru.Size = New System.Drawing.Size(94, HLPIDXGENERAL)
        Me.txt_etaHru.TabIndex = 1
        Me.txt_etaHru.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_HeatRecoveryPercentage
        '
        Me.txt_HeatRecoveryPercentage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_HeatRecoveryPercentage.Location = New System.Drawing.Point(3, TOPSOLUTION)
        Me.txt_HeatRecoveryPercentage.Name = "txt_HeatRecoveryPercentage"
        Me.txt_HeatRecoveryPercentage.Size = New System.Drawing.Size(94, HLPIDXGENERAL)
        Me.txt_HeatRecoveryPercentage.TabIndex = 0
        Me.txt_HeatRecoveryPercentage.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Pan_DHWLabel
        '
        Me.Pan_DHWLabel.Controls.Add(Me.etq_DHWtype)
        Me.Pan_DHWLabel.Controls.Add(Me.etq_DHWEfficiency)
        Me.Pan_DHWLabel.Controls.Add(Me.etq_energyTypeDHW)
        Me.Pan_DHWLabel.Controls.Add(Me.etq_DHWenergyReduction)
        Me.Pan_DHWLabel.Controls.Add(Me.etq_DHWTypeSystem)
        Me.Pan_DHWLabel.Controls.Add(Me.etq_thetawoutside)
        Me.Pan_DHWLabel.Controls.Add(Me.etq_thetawt)
        Me.Pan_DHWLabel.Location = New System.Drawing.Point(420, 218)
        Me.Pan_DHWLabel.Name = "Pan_DHWLabel"
        Me.Pan_DHWLabel.Size = New System.Drawing.Size(180, 162)
        Me.Pan_DHWLabel.TabIndex = 44
        '
        'etq_DHWtype
        '
        Me.etq_DHWtype.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_DHWtype.Location = New System.Drawing.Point(4, 135)
        Me.etq_DHWtype.Name = "etq_DHWtype"
        Me.etq_DHWtype.Size = New System.Drawing.Size(173, 18)
        Me.etq_DHWtype.TabIndex = 7
        Me.etq_DHWtype.Text = "etq_DHWtype"
        Me.etq_DHWtype.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_DHWEfficiency
        '
        Me.etq_DHWEfficiency.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_DHWEfficiency.Location = New System.Drawing.Point(4, 28)
        Me.etq_DHWEfficiency.Name = "etq_DHWEfficiency"
        Me.etq_DHWEfficiency.Size = New System.Drawing.Size(173, 18)
        Me.etq_DHWEfficiency.TabIndex = 6
        Me.etq_DHWEfficiency.Text = "etq_DHWEfficiency"
        Me.etq_DHWEfficiency.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_energyTypeDHW
        '
        Me.etq_energyTypeDHW.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_energyTypeDHW.Location = New System.Drawing.Point(4, 113)
        Me.etq_energyTypeDHW.Name = "etq_energyTypeDHW"
        Me.etq_energyTypeDHW.Size = New System.Drawing.Size(173, 18)
        Me.etq_energyTypeDHW.TabIndex = 5
        Me.etq_energyTypeDHW.Text = "etq_energyTypeDHW"
        Me.etq_energyTypeDHW.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_DHWenergyReduction
        '
        Me.etq_DHWenergyReduction.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_DHWenergyReduction.Location = New System.Drawing.Point(3, 93)
        Me.etq_DHWenergyReduction.Name = "etq_DHWenergyReduction"
        Me.etq_DHWenergyReduction.Size = New System.Drawing.Size(173, 18)
        Me.etq_DHWenergyReduction.TabIndex = 3
        Me.etq_DHWenergyReduction.Text = "etq_DHWenergyReduction"
        Me.etq_DHWenergyReduction.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_DHWTypeSystem
        '
        Me.etq_DHWTypeSystem.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_DHWTypeSystem.Location = New System.Drawing.Point(4, 7)
        Me.etq_DHWTypeSystem.Name = "etq_DHWTypeSystem"
        Me.etq_DHWTypeSystem.Size = New System.Drawing.Size(173, 18)
        Me.etq_DHWTypeSystem.TabIndex = 4
        Me.etq_DHWTypeSystem.Text = "etq_DHWTypeSystem"
        Me.etq_DHWTypeSystem.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_thetawoutside
        '
        Me.etq_thetawoutside.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_thetawoutside.Location = New System.Drawing.Point(4, 72)
        Me.etq_thetawoutside.Name = "etq_thetawoutside"
        Me.etq_thetawoutside.Size = New System.Drawing.Size(173, 18)
        Me.etq_thetawoutside.TabIndex = 2
        Me.etq_thetawoutside.Text = "etq_thetawoutside"
        Me.etq_thetawoutside.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_thetawt
        '
        Me.etq_thetawt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_thetawt.Location = New System.Drawing.Point(4, 50)
        Me.etq_thetawt.Name = "etq_thetawt"
        Me.etq_thetawt.Size = New System.Drawing.Size(173, 18)
        Me.etq_thetawt.TabIndex = 1
        Me.etq_thetawt.Text = "etq_thetawt"
        Me.etq_thetawt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Pan_VentilationSystemLabel
        '
        Me.Pan_VentilationSystemLabel.Controls.Add(Me.etq_HeatRecovery)
        Me.Pan_VentilationSystemLabel.Controls.Add(Me.etq_etaHru)
        Me.Pan_VentilationSystemLabel.Controls.Add(Me.etq_HeatRecoveryPercentage)
        Me.Pan_VentilationSystemLabel.Location = New System.Drawing.Point(422, 81)
        Me.Pan_VentilationSystemLabel.Name = "Pan_VentilationSystemLabel"
        Me.Pan_VentilationSystemLabel.Size = New System.Drawing.Size(180, 73)
        Me.Pan_VentilationSystemLabel.TabIndex = 36
        '
        'etq_HeatRecovery
        '
        Me.etq_HeatRecovery.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_HeatRecovery.Location = New System.Drawing.Point(4, 4)
        Me.etq_HeatRecovery.Name = "etq_HeatRecovery"
        Me.etq_HeatRecovery.Size = New System.Drawing.Size(173, 18)
        Me.etq_HeatRecovery.TabIndex = 3
        Me.etq_HeatRecovery.Text = "etq_HeatRecovery"
        Me.etq_HeatRecovery.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_etaHru
        '
        Me.etq_etaHru.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_etaHru.Location = New System.Drawing.Point(4, 47)
        Me.etq_etaHru.Name = "etq_etaHru"
        Me.etq_etaHru.Size = New System.Drawing.Size(173, 18)
        Me.etq_etaHru.TabIndex = 2
        Me.etq_etaHru.Text = "etq_etaHru"
        Me.etq_etaHru.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_HeatRecoveryPercentage
        '
        Me.etq_HeatRecoveryPercentage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_HeatRecoveryPercentage.Location = New System.Drawing.Point(4, 25)
        Me.etq_HeatRecoveryPercentage.Name = "etq_HeatRecoveryPercentage"
        Me.etq_HeatRecoveryPercentage.Size = New System.Drawing.Size(173, 18)
        Me.etq_HeatRecoveryPercentage.TabIndex = 1
        Me.etq_HeatRecoveryPercentage.Text = "etq_HeatRecoveryPercentage"
        Me.etq_HeatRecoveryPercentage.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Pan_CoolingSystemVariables
        '
        Me.Pan_CoolingSystemVariables.Controls.Add(Me.cmb_energyTypecooling)
        Me.Pan_CoolingSystemVariables.Controls.Add(Me.cmb_coolingTypeSystem)
        Me.Pan_CoolingSystemVariables.Controls.Add(Me.txt_energyTypecooling)
        Me.Pan_CoolingSystemVariables.Controls.Add(Me.txt_NbDayworkingcooling)
        Me.Pan_CoolingSystemVariables.Controls.Add(Me.txt_coolingTypeSystem)
        Me.Pan_CoolingSystemVariables.Location = New System.Drawing.Point(205, 288)
        Me.Pan_CoolingSystemVariables.Name = "Pan_CoolingSystemVariables"
        Me.Pan_CoolingSystemVariables.Size = New System.Drawing.Size(100, 119)
        Me.Pan_CoolingSystemVariables.TabIndex = 41
        '
        'cmb_energyTypecooling
        '
        Me.cmb_energyTypecooling.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmb_energyTypecooling.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cmb_energyTypecooling.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_energyTypecooling.FormattingEnabled = True
        Me.cmb_energyTypecooling.Location = New System.Drawing.Point(3, 71)
        Me.cmb_energyTypecooling.Name = "cmb_energyTypecooling"
        Me.cmb_energyTypecooling.Size = New System.Drawing.Size(94, 21)
        Me.cmb_energyTypecooling.TabIndex = 5
        '
        'cmb_coolingTypeSystem
        '
        Me.cmb_coolingTypeSystem.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmb_coolingTypeSystem.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cmb_coolingTypeSystem.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_coolingTypeSystem.FormattingEnabled = True
        Me.cmb_coolingTypeSystem.Location = New System.Drawing.Point(3, 3)
        Me.cmb_coolingTypeSystem.Name = "cmb_coolingTypeSystem"
        Me.cmb_coolingTypeSystem.Size = New System.Drawing.Size(94, 21)
        Me.cmb_coolingTypeSystem.TabIndex = 4
        '
        'txt_energyTypecooling
        '
        Me.txt_energyTypecooling.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_energyTypecooling.Location = New System.Drawing.Point(3, 94)
        Me.txt_energyTypecooling.Name = "txt_energyTypecooling"
        Me.txt_energyTypecooling.Size = New System.Drawing.Size(94, HLPIDXGENERAL)
        Me.txt_energyTypecooling.TabIndex = 2
        Me.txt_energyTypecooling.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_NbDayworkingcooling
        '
        Me.txt_NbDayworkingcooling.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_NbDayworkingcooling.Location = New System.Drawing.Point(3, 49)
        Me.txt_NbDayworkingcooling.Name = "txt_NbDayworkingcooling"
        Me.txt_NbDayworkingcooling.Size = New System.Drawing.Size(94, HLPIDXGENERAL)
        Me.txt_NbDayworkingcooling.TabIndex = 0
        Me.txt_NbDayworkingcooling.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_coolingTypeSystem
        '
        Me.txt_coolingTypeSystem.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_coolingTypeSystem.Location = New System.Drawing.Point(3, TOPSOLUTION)
        Me.txt_coolingTypeSystem.Name = "txt_coolingTypeSystem"
        Me.txt_coolingTypeSystem.ReadOnly = True
        Me.txt_coolingTypeSystem.Size = New System.Drawing.Size(94, HLPIDXGENERAL)
        Me.txt_coolingTypeSystem.TabIndex = 1
        Me.txt_coolingTypeSystem.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'etq_DHW
        '
        Me.etq_DHW.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_DHW.Location = New System.Drawing.Point(417, 182)
        Me.etq_DHW.Name = "etq_DHW"
        Me.etq_DHW.Size = New System.Drawing.Size(350, 23)
        Me.etq_DHW.TabIndex = 46
        Me.etq_DHW.Text = "etq_DHW"
        Me.etq_DHW.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pan_HeatingSystemVariables
        '
        Me.Pan_HeatingSystemVariables.Controls.Add(Me.cmb_energyTypeheating)
        Me.Pan_HeatingSystemVariables.Controls.Add(Me.txt_energyTypeheating)
        Me.Pan_HeatingSystemVariables.Controls.Add(Me.cmb_heatingTypeSystem)
        Me.Pan_HeatingSystemVariables.Controls.Add(Me.txt_NbDayWorkingheating)
        Me.Pan_HeatingSystemVariables.Controls.Add(Me.txt_heatingTypeSystem)
        Me.Pan_HeatingSystemVariables.Controls.Add(Me.txt_hendheating)
        Me.Pan_HeatingSystemVariables.Controls.Add(Me.txt_hbegheating)
        Me.Pan_HeatingSystemVariables.Location = New System.Drawing.Point(205, 81)
        Me.Pan_HeatingSystemVariables.Name = "Pan_HeatingSystemVariables"
        Me.Pan_HeatingSystemVariables.Size = New System.Drawing.Size(100, 156)
        Me.Pan_HeatingSystemVariables.TabIndex = 33
        '
        'cmb_energyTypeheating
        '
        Me.cmb_energyTypeheating.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmb_energyTypeheating.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cmb_energyTypeheating.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_energyTypeheating.FormattingEnabled = True
        Me.cmb_energyTypeheating.Location = New System.Drawing.Point(3, 109)
        Me.cmb_energyTypeheating.Name = "cmb_energyTypeheating"
        Me.cmb_energyTypeheating.Size = New System.Drawing.Size(94, 21)
        Me.cmb_energyTypeheating.TabIndex = 6
        '
        'txt_energyTypeheating
        '
        Me.txt_energyTypeheating.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_energyTypeheating.Location = New System.Drawing.Point(3, 131)
        Me.txt_energyTypeheating.Name = "txt_energyTypeheating"
        Me.txt_energyTypeheating.Size = New System.Drawing.Size(94, HLPIDXGENERAL)
        Me.txt_energyTypeheating.TabIndex = 5
        Me.txt_energyTypeheating.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmb_heatingTypeSystem
        '
        Me.cmb_heatingTypeSystem.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmb_heatingTypeSystem.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cmb_heatingTypeSystem.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_heatingTypeSystem.FormattingEnabled = True
        Me.cmb_heatingTypeSystem.Location = New System.Drawing.Point(3, 3)
        Me.cmb_heatingTypeSystem.Name = "cmb_heatingTypeSystem"
        Me.cmb_heatingTypeSystem.Size = New System.Drawing.Size(94, 21)
        Me.cmb_heatingTypeSystem.TabIndex = 4
        '
        'txt_NbDayWorkingheating
        '
        Me.txt_NbDayWorkingheating.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_NbDayWorkingheating.Location = New System.Drawing.Point(3, 88)
        Me.txt_NbDayWorkingheating.Name = "txt_NbDayWorkingheating"
        Me.txt_NbDayWorkingheating.Size = New System.Drawing.Size(94, HLPIDXGENERAL)
        Me.txt_NbDayWorkingheating.TabIndex = 2
        Me.txt_NbDayWorkingheating.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_heatingTypeSystem
        '
        Me.txt_heatingTypeSystem.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_heatingTypeSystem.Location = New System.Drawing.Point(3, 25)
        Me.txt_heatingTypeSystem.Name = "txt_heatingTypeSystem"
        Me.txt_heatingTypeSystem.ReadOnly = True
        Me.txt_heatingTypeSystem.Size = New System.Drawing.Size(94, HLPIDXGENERAL)
        Me.txt_heatingTypeSystem.TabIndex = 3
        Me.txt_heatingTypeSystem.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_hendheating
        '
        Me.txt_hendheating.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_hendheating.Location = New System.Drawing.Point(3, 67)
        Me.txt_hendheating.Name = "txt_hendheating"
        Me.txt_hendheating.Size = New System.Drawing.Size(94, HLPIDXGENERAL)
        Me.txt_hendheating.TabIndex = 1
        Me.txt_hendheating.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_hbegheating
        '
        Me.txt_hbegheating.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_hbegheating.Location = New System.Drawing.Point(3, 46)
        Me.txt_hbegheating.Name = "txt_hbegheating"
        Me.txt_hbegheating.Size = New System.Drawing.Size(94, HLPIDXGENERAL)
        Me.txt_hbegheating.TabIndex = 0
        Me.txt_hbegheating.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Pan_CoolingSystemLabel
        '
        Me.Pan_CoolingSystemLabel.Controls.Add(Me.etq_coolingtype)
        Me.Pan_CoolingSystemLabel.Controls.Add(Me.etq_coolingEfficiency)
        Me.Pan_CoolingSystemLabel.Controls.Add(Me.etq_energyTypecooling)
        Me.Pan_CoolingSystemLabel.Controls.Add(Me.etq_coolingTypeSystem)
        Me.Pan_CoolingSystemLabel.Controls.Add(Me.etq_NbDayworkingcooling)
        Me.Pan_CoolingSystemLabel.Location = New System.Drawing.Point(19, 288)
        Me.Pan_CoolingSystemLabel.Name = "Pan_CoolingSystemLabel"
        Me.Pan_CoolingSystemLabel.Size = New System.Drawing.Size(180, 119)
        Me.Pan_CoolingSystemLabel.TabIndex = 40
        '
        'etq_coolingtype
        '
        Me.etq_coolingtype.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_coolingtype.Location = New System.Drawing.Point(3, 94)
        Me.etq_coolingtype.Name = "etq_coolingtype"
        Me.etq_coolingtype.Size = New System.Drawing.Size(173, 18)
        Me.etq_coolingtype.TabIndex = 5
        Me.etq_coolingtype.Text = "etq_coolingtype"
        Me.etq_coolingtype.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_coolingEfficiency
        '
        Me.etq_coolingEfficiency.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_coolingEfficiency.Location = New System.Drawing.Point(2, TOPSOLUTION)
        Me.etq_coolingEfficiency.Name = "etq_coolingEfficiency"
        Me.etq_coolingEfficiency.Size = New System.Drawing.Size(173, 18)
        Me.etq_coolingEfficiency.TabIndex = 4
        Me.etq_coolingEfficiency.Text = "etq_coolingEfficiency"
        Me.etq_coolingEfficiency.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_energyTypecooling
        '
        Me.etq_energyTypecooling.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_energyTypecooling.Location = New System.Drawing.Point(4, 69)
        Me.etq_energyTypecooling.Name = "etq_energyTypecooling"
        Me.etq_energyTypecooling.Size = New System.Drawing.Size(173, 18)
        Me.etq_energyTypecooling.TabIndex = 3
        Me.etq_energyTypecooling.Text = "etq_energyTypecooling"
        Me.etq_energyTypecooling.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_coolingTypeSystem
        '
        Me.etq_coolingTypeSystem.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_coolingTypeSystem.Location = New System.Drawing.Point(4, 2)
        Me.etq_coolingTypeSystem.Name = "etq_coolingTypeSystem"
        Me.etq_coolingTypeSystem.Size = New System.Drawing.Size(173, 18)
        Me.etq_coolingTypeSystem.TabIndex = 2
        Me.etq_coolingTypeSystem.Text = "etq_coolingTypeSystem"
        Me.etq_coolingTypeSystem.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_NbDayworkingcooling
        '
        Me.etq_NbDayworkingcooling.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_NbDayworkingcooling.Location = New System.Drawing.Point(3, 50)
        Me.etq_NbDayworkingcooling.Name = "etq_NbDayworkingcooling"
        Me.etq_NbDayworkingcooling.Size = New System.Drawing.Size(173, 18)
        Me.etq_NbDayworkingcooling.TabIndex = 1
        Me.etq_NbDayworkingcooling.Text = "etq_NbDayworkingcooling"
        Me.etq_NbDayworkingcooling.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_VentilationSystem
        '
        Me.etq_VentilationSystem.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_VentilationSystem.Location = New System.Drawing.Point(419, 45)
        Me.etq_VentilationSystem.Name = "etq_VentilationSystem"
        Me.etq_VentilationSystem.Size = New System.Drawing.Size(350, 23)
        Me.etq_VentilationSystem.TabIndex = 38
        Me.etq_VentilationSystem.Text = "etq_VentilationSystem"
        Me.etq_VentilationSystem.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'etq_CoolingSystem
        '
        Me.etq_CoolingSystem.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_CoolingSystem.Location = New System.Drawing.Point(16, 252)
        Me.etq_CoolingSystem.Name = "etq_CoolingSystem"
        Me.etq_CoolingSystem.Size = New System.Drawing.Size(302, 23)
        Me.etq_CoolingSystem.TabIndex = 42
        Me.etq_CoolingSystem.Text = "etq_CoolingSystem"
        Me.etq_CoolingSystem.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pan_HeatingSystemLabel
        '
        Me.Pan_HeatingSystemLabel.Controls.Add(Me.etq_heatingtype)
        Me.Pan_HeatingSystemLabel.Controls.Add(Me.etq_heatingEfficiency)
        Me.Pan_HeatingSystemLabel.Controls.Add(Me.etq_energyTypeheating)
        Me.Pan_HeatingSystemLabel.Controls.Add(Me.etq_heatingTypeSystem)
        Me.Pan_HeatingSystemLabel.Controls.Add(Me.etq_NbDayWorkingheating)
        Me.Pan_HeatingSystemLabel.Controls.Add(Me.etq_hbegheating)
        Me.Pan_HeatingSystemLabel.Controls.Add(Me.etq_hendheating)
        Me.Pan_HeatingSystemLabel.Location = New System.Drawing.Point(19, 81)
        Me.Pan_HeatingSystemLabel.Name = "Pan_HeatingSystemLabel"
        Me.Pan_HeatingSystemLabel.Size = New System.Drawing.Size(180, 156)
        Me.Pan_HeatingSystemLabel.TabIndex = 32
        '
        'etq_heatingtype
        '
        Me.etq_heatingtype.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_heatingtype.Location = New System.Drawing.Point(3, 131)
        Me.etq_heatingtype.Name = "etq_heatingtype"
        Me.etq_heatingtype.Size = New System.Drawing.Size(173, 18)
        Me.etq_heatingtype.TabIndex = 7
        Me.etq_heatingtype.Text = "etq_heatingtype"
        Me.etq_heatingtype.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_heatingEfficiency
        '
        Me.etq_heatingEfficiency.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_heatingEfficiency.Location = New System.Drawing.Point(2, TOPSOLUTION)
        Me.etq_heatingEfficiency.Name = "etq_heatingEfficiency"
        Me.etq_heatingEfficiency.Size = New System.Drawing.Size(173, 18)
        Me.etq_heatingEfficiency.TabIndex = 6
        Me.etq_heatingEfficiency.Text = "etq_heatingEfficiency"
        Me.etq_heatingEfficiency.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_energyTypeheating
        '
        Me.etq_energyTypeheating.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_energyTypeheating.Location = New System.Drawing.Point(3, 109)
        Me.etq_energyTypeheating.Name = "etq_energyTypeheating"
        Me.etq_energyTypeheating.Size = New System.Drawing.Size(173, 18)
        Me.etq_energyTypeheating.TabIndex = 5
        Me.etq_energyTypeheating.Text = "etq_energyTypeheating"
        Me.etq_energyTypeheating.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_heatingTypeSystem
        '
        Me.etq_heatingTypeSystem.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_heatingTypeSystem.Location = New System.Drawing.Point(3, 4)
        Me.etq_heatingTypeSystem.Name = "etq_heatingTypeSystem"
        Me.etq_heatingTypeSystem.Size = New System.Drawing.Size(173, 18)
        Me.etq_heatingTypeSystem.TabIndex = 4
        Me.etq_heatingTypeSystem.Text = "etq_heatingTypeSystem"
        Me.etq_heatingTypeSystem.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_NbDayWorkingheating
        '
        Me.etq_NbDayWorkingheating.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_NbDayWorkingheating.Location = New System.Drawing.Point(6, 89)
        Me.etq_NbDayWorkingheating.Name = "etq_NbDayWorkingheating"
        Me.etq_NbDayWorkingheating.Size = New System.Drawing.Size(173, 18)
        Me.etq_NbDayWorkingheating.TabIndex = 3
        Me.etq_NbDayWorkingheating.Text = "etq_NbDayWorkingheating"
        Me.etq_NbDayWorkingheating.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_hbegheating
        '
        Me.etq_hbegheating.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_hbegheating.Location = New System.Drawing.Point(3, 49)
        Me.etq_hbegheating.Name = "etq_hbegheating"
        Me.etq_hbegheating.Size = New System.Drawing.Size(173, 18)
        Me.etq_hbegheating.TabIndex = 1
        Me.etq_hbegheating.Text = "etq_hbegheating"
        Me.etq_hbegheating.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_hendheating
        '
        Me.etq_hendheating.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_hendheating.Location = New System.Drawing.Point(3, 68)
        Me.etq_hendheating.Name = "etq_hendheating"
        Me.etq_hendheating.Size = New System.Drawing.Size(173, 18)
        Me.etq_hendheating.TabIndex = 2
        Me.etq_hendheating.Text = "etq_hendheating"
        Me.etq_hendheating.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_HeatingSystem
        '
        Me.etq_HeatingSystem.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_HeatingSystem.Location = New System.Drawing.Point(16, 45)
        Me.etq_HeatingSystem.Name = "etq_HeatingSystem"
        Me.etq_HeatingSystem.Size = New System.Drawing.Size(350, 23)
        Me.etq_HeatingSystem.TabIndex = 34
        Me.etq_HeatingSystem.Text = "etq_HeatingSystem"
        Me.etq_HeatingSystem.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(15, 12)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(90, 13)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "UsePhaseSystem"
        Me.Label8.Visible = False
        '
        'Pan_UsePhaseRoof
        '
        Me.Pan_UsePhaseRoof.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pan_UsePhaseRoof.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Pan_UsePhaseRoof.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_UsePhaseRoof.Controls.Add(Me.Pan_RoofExpertUnit)
        Me.Pan_UsePhaseRoof.Controls.Add(Me.Pan_RoofExpertLabel)
        Me.Pan_UsePhaseRoof.Controls.Add(Me.Pan_RoofExpertVariables)
        Me.Pan_UsePhaseRoof.Controls.Add(Me.etq_RoofExpert)
        Me.Pan_UsePhaseRoof.Controls.Add(Me.Label150)
        Me.Pan_UsePhaseRoof.Controls.Add(Me.Pan_RoofUnit)
        Me.Pan_UsePhaseRoof.Controls.Add(Me.Pan_RoofLabel)
        Me.Pan_UsePhaseRoof.Controls.Add(Me.Pan_RoofVariables)
        Me.Pan_UsePhaseRoof.Controls.Add(Me.etq_Roof)
        Me.Pan_UsePhaseRoof.Location = New System.Drawing.Point(12, 442)
        Me.Pan_UsePhaseRoof.Name = "Pan_UsePhaseRoof"
        Me.Pan_UsePhaseRoof.Size = New System.Drawing.Size(501, 375)
        Me.Pan_UsePhaseRoof.TabIndex = 16
        '
        'Pan_RoofExpertUnit
        '
        Me.Pan_RoofExpertUnit.Controls.Add(Me.Label15)
        Me.Pan_RoofExpertUnit.Controls.Add(Me.Label77)
        Me.Pan_RoofExpertUnit.Controls.Add(Me.Label12)
        Me.Pan_RoofExpertUnit.Controls.Add(Me.Label72)
        Me.Pan_RoofExpertUnit.Controls.Add(Me.Label11)
        Me.Pan_RoofExpertUnit.Controls.Add(Me.Label78)
        Me.Pan_RoofExpertUnit.Controls.Add(Me.Label13)
        Me.Pan_RoofExpertUnit.Controls.Add(Me.Label69)
        Me.Pan_RoofExpertUnit.Location = New System.Drawing.Point(298, 143)
        Me.Pan_RoofExpertUnit.Name = "Pan_RoofExpertUnit"
        Me.Pan_RoofExpertUnit.Size = New System.Drawing.Size(55, 211)
        Me.Pan_RoofExpertUnit.TabIndex = 28
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(2, 174)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(44, 13)
        Me.Label15.TabIndex = 7
        Me.Label15.Text = "J/(m².K)"
        '
        'Pan_RoofExpertLabel
        '
        Me.Pan_RoofExpertLabel.Controls.Add(Me.etq_kmextfloor)
        Me.Pan_RoofExpertLabel.Controls.Add(Me.etq_AextFloor)
        Me.Pan_RoofExpertLabel.Controls.Add(Me.etq_Fglazingroof)
        Me.Pan_RoofExpertLabel.Controls.Add(Me.etq_Uextfloor)
        Me.Pan_RoofExpertLabel.Controls.Add(Me.etq_Aroofopening)
        Me.Pan_RoofExpertLabel.Controls.Add(Me.etq_Aroof)
        Me.Pan_RoofExpertLabel.Controls.Add(Me.etq_Ufloorunconditionedarea)
        Me.Pan_RoofExpertLabel.Controls.Add(Me.etq_Aslopedroof)
        Me.Pan_RoofExpertLabel.Controls.Add(Me.etq_Uslopedroof)
        Me.Pan_RoofExpertLabel.Location = New System.Drawing.Point(6, 143)
        Me.Pan_RoofExpertLabel.Name = "Pan_RoofExpertLabel"
        Me.Pan_RoofExpertLabel.Size = New System.Drawing.Size(180, 211)
        Me.Pan_RoofExpertLabel.TabIndex = 25
        '
        'etq_kmextfloor
        '
        Me.etq_kmextfloor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_kmextfloor.Location = New System.Drawing.Point(2, 169)
        Me.etq_kmextfloor.Name = "etq_kmextfloor"
        Me.etq_kmextfloor.Size = New System.Drawing.Size(173, 18)
        Me.etq_kmextfloor.TabIndex = 12
        Me.etq_kmextfloor.Text = "etq_kmextfloor"
        Me.etq_kmextfloor.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Pan_RoofExpertVariables
        '
        Me.Pan_RoofExpertVariables.Controls.Add(Me.txt_kmextfloor)
        Me.Pan_RoofExpertVariables.Controls.Add(Me.txt_AextFloor)
        Me.Pan_RoofExpertVariables.Controls.Add(Me.txt_Fglazingroof)
        Me.Pan_RoofExpertVariables.Controls.Add(Me.txt_Aroof)
        Me.Pan_RoofExpertVariables.Controls.Add(Me.txt_Ufloorunconditionedarea)
        Me.Pan_RoofExpertVariables.Controls.Add(Me.txt_Aslopedroof)
        Me.Pan_RoofExpertVariables.Controls.Add(Me.txt_Aroofopening)
        Me.Pan_RoofExpertVariables.Controls.Add(Me.txt_Uextfloor)
        Me.Pan_RoofExpertVariables.Controls.Add(Me.txt_Uslopedroof)
        Me.Pan_RoofExpertVariables.Location = New System.Drawing.Point(192, 143)
        Me.Pan_RoofExpertVariables.Name = "Pan_RoofExpertVariables"
        Me.Pan_RoofExpertVariables.Size = New System.Drawing.Size(100, 211)
        Me.Pan_RoofExpertVariables.TabIndex = 26
        '
        'txt_kmextfloor
        '
        Me.txt_kmextfloor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_kmextfloor.Location = New System.Drawing.Point(3, 170)
        Me.txt_kmextfloor.Name = "txt_kmextfloor"
        Me.txt_kmextfloor.Size = New System.Drawing.Size(94, HLPIDXGENERAL)
        Me.txt_kmextfloor.TabIndex = 12
        Me.txt_kmextfloor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'etq_RoofExpert
        '
        Me.etq_RoofExpert.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_RoofExpert.Location = New System.Drawing.Point(6, 112)
        Me.etq_RoofExpert.Name = "etq_RoofExpert"
        Me.etq_RoofExpert.Size = New System.Drawing.Size(471, 23)
        Me.etq_RoofExpert.TabIndex = TOPSOLUTION
        Me.etq_RoofExpert.Text = "etq_RoofExpert"
        Me.etq_RoofExpert.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label150
        '
        Me.Label150.AutoSize = True
        Me.Label150.Location = New System.Drawing.Point(3, 0)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(79, 13)
        Me.Label150.TabIndex = 7
        Me.Label150.Text = "UsePhaseRoof"
        Me.Label150.Visible = False
        '
        'Pan_UsePhaseFloor
        '
        Me.Pan_UsePhaseFloor.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pan_UsePhaseFloor.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Pan_UsePhaseFloor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_UsePhaseFloor.Controls.Add(Me.PictureBox1)
        Me.Pan_UsePhaseFloor.Controls.Add(Me.etq_GroundFloorExpert)
        Me.Pan_UsePhaseFloor.Controls.Add(Me.Pan_GroundFloorExpertUnit)
        Me.Pan_UsePhaseFloor.Controls.Add(Me.Pan_SuspendedUnit)
        Me.Pan_UsePhaseFloor.Controls.Add(Me.Pan_GroundFloorExpertVariables)
        Me.Pan_UsePhaseFloor.Controls.Add(Me.Pan_GroundFloorExpertLabel)
        Me.Pan_UsePhaseFloor.Controls.Add(Me.Label256)
        Me.Pan_UsePhaseFloor.Controls.Add(Me.Pan_BasementUnit)
        Me.Pan_UsePhaseFloor.Controls.Add(Me.Pan_GroundFloorLabel)
        Me.Pan_UsePhaseFloor.Controls.Add(Me.Pan_BasementVariables)
        Me.Pan_UsePhaseFloor.Controls.Add(Me.etq_GroundFloor)
        Me.Pan_UsePhaseFloor.Controls.Add(Me.Pan_SlabonGroundFloorUnit)
        Me.Pan_UsePhaseFloor.Controls.Add(Me.Pan_GroundFloorVariables)
        Me.Pan_UsePhaseFloor.Controls.Add(Me.Pan_SuspendedVariables)
        Me.Pan_UsePhaseFloor.Controls.Add(Me.Pan_GroundFloorUnit)
        Me.Pan_UsePhaseFloor.Controls.Add(Me.Pan_SlabonGroundFloorLabel)
        Me.Pan_UsePhaseFloor.Controls.Add(Me.Pan_SlabonGroundFloorVariables)
        Me.Pan_UsePhaseFloor.Controls.Add(Me.Pan_SuspendedLabel)
        Me.Pan_UsePhaseFloor.Controls.Add(Me.Pan_BasementLabel)
        Me.Pan_UsePhaseFloor.Location = New System.Drawing.Point(9, 278)
        Me.Pan_UsePhaseFloor.Name = "Pan_UsePhaseFloor"
        Me.Pan_UsePhaseFloor.Size = New System.Drawing.Size(646, 67)
        Me.Pan_UsePhaseFloor.TabIndex = 17
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.DRATATIA.My.Resources.Resources.Basement
        Me.PictureBox1.Location = New System.Drawing.Point(397, 72)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(240, 220)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 53
        Me.PictureBox1.TabStop = False
        '
        'etq_GroundFloorExpert
        '
        Me.etq_GroundFloorExpert.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_GroundFloorExpert.Location = New System.Drawing.Point(21, 228)
        Me.etq_GroundFloorExpert.Name = "etq_GroundFloorExpert"
        Me.etq_GroundFloorExpert.Size = New System.Drawing.Size(590, 23)
        Me.etq_GroundFloorExpert.TabIndex = 52
        Me.etq_GroundFloorExpert.Text = "etq_GroundFloorExpert"
    End Sub

End Class
