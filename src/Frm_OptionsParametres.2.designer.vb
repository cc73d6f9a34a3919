Partial Class Frm_OptionsParametres
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le concepteur Windows Form
    'Elle peut être modifiée à l'aide du concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.Pan_BrRecyclingValorisation.Controls.Add(Me.Text_BrRecyProf)
        Me.Pan_BrRecyclingValorisation.Location = New System.Drawing.Point(16, 426)
        Me.Pan_BrRecyclingValorisation.Name = "Pan_BrRecyclingValorisation"
        Me.Pan_BrRecyclingValorisation.Size = New System.Drawing.Size(491, 65)
        Me.Pan_BrRecyclingValorisation.TabIndex = 52
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(395, 117)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(15, 13)
        Me.Label12.TabIndex = 75
        Me.Label12.Text = "%"
        '
        'etq_BrReuseOSections
        '
        Me.etq_BrReuseOSections.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_BrReuseOSections.Location = New System.Drawing.Point(3, 112)
        Me.etq_BrReuseOSections.Name = "etq_BrReuseOSections"
        Me.etq_BrReuseOSections.Size = New System.Drawing.Size(297, 18)
        Me.etq_BrReuseOSections.TabIndex = 74
        Me.etq_BrReuseOSections.Text = "etq_BrReuseOSections"
        Me.etq_BrReuseOSections.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Text_BrReuseOSections
        '
        Me.Text_BrReuseOSections.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_BrReuseOSections.Location = New System.Drawing.Point(306, 112)
        Me.Text_BrReuseOSections.Name = "Text_BrReuseOSections"
        Me.Text_BrReuseOSections.Size = New System.Drawing.Size(83, 20)
        Me.Text_BrReuseOSections.TabIndex = 73
        Me.Text_BrReuseOSections.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(395, 180)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(15, 13)
        Me.Label13.TabIndex = 72
        Me.Label13.Text = "%"
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(395, 159)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(15, 13)
        Me.Label14.TabIndex = 71
        Me.Label14.Text = "%"
        '
        'Label15
        '
        Me.Label15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(395, 138)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(15, 13)
        Me.Label15.TabIndex = 70
        Me.Label15.Text = "%"
        '
        'Label16
        '
        Me.Label16.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(395, 94)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(15, 13)
        Me.Label16.TabIndex = 69
        Me.Label16.Text = "%"
        '
        'Label17
        '
        Me.Label17.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(395, 75)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(15, 13)
        Me.Label17.TabIndex = 68
        Me.Label17.Text = "%"
        '
        'Label18
        '
        Me.Label18.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(395, 54)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(15, 13)
        Me.Label18.TabIndex = 67
        Me.Label18.Text = "%"
        '
        'Label19
        '
        Me.Label19.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(395, 33)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(15, 13)
        Me.Label19.TabIndex = 66
        Me.Label19.Text = "%"
        '
        'Label20
        '
        Me.Label20.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(395, 12)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(15, 13)
        Me.Label20.TabIndex = 65
        Me.Label20.Text = "%"
        '
        'etq_BrValStruc
        '
        Me.etq_BrValStruc.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_BrValStruc.Location = New System.Drawing.Point(2, 177)
        Me.etq_BrValStruc.Name = "etq_BrValStruc"
        Me.etq_BrValStruc.Size = New System.Drawing.Size(297, 18)
        Me.etq_BrValStruc.TabIndex = 47
        Me.etq_BrValStruc.Text = "etq_BrValStruc"
        Me.etq_BrValStruc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Text_BrValStruc
        '
        Me.Text_BrValStruc.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_BrValStruc.Location = New System.Drawing.Point(306, 177)
        Me.Text_BrValStruc.Name = "Text_BrValStruc"
        Me.Text_BrValStruc.Size = New System.Drawing.Size(83, 20)
        Me.Text_BrValStruc.TabIndex = 46
        Me.Text_BrValStruc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'etq_BrRecyReinf
        '
        Me.etq_BrRecyReinf.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_BrRecyReinf.Location = New System.Drawing.Point(3, 155)
        Me.etq_BrRecyReinf.Name = "etq_BrRecyReinf"
        Me.etq_BrRecyReinf.Size = New System.Drawing.Size(297, 18)
        Me.etq_BrRecyReinf.TabIndex = 45
        Me.etq_BrRecyReinf.Text = "etq_BrRecyReinf"
        Me.etq_BrRecyReinf.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Text_BrRecyReinf
        '
        Me.Text_BrRecyReinf.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_BrRecyReinf.Location = New System.Drawing.Point(306, 155)
        Me.Text_BrRecyReinf.Name = "Text_BrRecyReinf"
        Me.Text_BrRecyReinf.Size = New System.Drawing.Size(83, 20)
        Me.Text_BrRecyReinf.TabIndex = 44
        Me.Text_BrRecyReinf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'etq_BrRecyORebars
        '
        Me.etq_BrRecyORebars.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_BrRecyORebars.Location = New System.Drawing.Point(3, 134)
        Me.etq_BrRecyORebars.Name = "etq_BrRecyORebars"
        Me.etq_BrRecyORebars.Size = New System.Drawing.Size(297, 18)
        Me.etq_BrRecyORebars.TabIndex = 42
        Me.etq_BrRecyORebars.Text = "etq_BrRecyORebars"
        Me.etq_BrRecyORebars.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Text_BrRecyORebars
        '
        Me.Text_BrRecyORebars.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_BrRecyORebars.Location = New System.Drawing.Point(306, 134)
        Me.Text_BrRecyORebars.Name = "Text_BrRecyORebars"
        Me.Text_BrRecyORebars.Size = New System.Drawing.Size(83, 20)
        Me.Text_BrRecyORebars.TabIndex = 41
        Me.Text_BrRecyORebars.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'etq_BrRecyOSections
        '
        Me.etq_BrRecyOSections.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_BrRecyOSections.Location = New System.Drawing.Point(3, 89)
        Me.etq_BrRecyOSections.Name = "etq_BrRecyOSections"
        Me.etq_BrRecyOSections.Size = New System.Drawing.Size(297, 18)
        Me.etq_BrRecyOSections.TabIndex = 39
        Me.etq_BrRecyOSections.Text = "etq_BrRecyOSections"
        Me.etq_BrRecyOSections.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Text_BrRecyOSections
        '
        Me.Text_BrRecyOSections.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_BrRecyOSections.Location = New System.Drawing.Point(306, 89)
        Me.Text_BrRecyOSections.Name = "Text_BrRecyOSections"
        Me.Text_BrRecyOSections.Size = New System.Drawing.Size(83, 20)
        Me.Text_BrRecyOSections.TabIndex = 38
        Me.Text_BrRecyOSections.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'etq_BrRecyPlate
        '
        Me.etq_BrRecyPlate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_BrRecyPlate.Location = New System.Drawing.Point(3, 68)
        Me.etq_BrRecyPlate.Name = "etq_BrRecyPlate"
        Me.etq_BrRecyPlate.Size = New System.Drawing.Size(297, 18)
        Me.etq_BrRecyPlate.TabIndex = 33
        Me.etq_BrRecyPlate.Text = "etq_BrRecyPlate"
        Me.etq_BrRecyPlate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Text_BrRecyPlate
        '
        Me.Text_BrRecyPlate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_BrRecyPlate.Location = New System.Drawing.Point(306, 68)
        Me.Text_BrRecyPlate.Name = "Text_BrRecyPlate"
        Me.Text_BrRecyPlate.Size = New System.Drawing.Size(83, 20)
        Me.Text_BrRecyPlate.TabIndex = 32
        Me.Text_BrRecyPlate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'etq_BrRecyStuds
        '
        Me.etq_BrRecyStuds.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_BrRecyStuds.Location = New System.Drawing.Point(3, 47)
        Me.etq_BrRecyStuds.Name = "etq_BrRecyStuds"
        Me.etq_BrRecyStuds.Size = New System.Drawing.Size(297, 18)
        Me.etq_BrRecyStuds.TabIndex = 30
        Me.etq_BrRecyStuds.Text = "etq_BrRecyStuds"
        Me.etq_BrRecyStuds.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Text_BrRecyStuds
        '
        Me.Text_BrRecyStuds.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_BrRecyStuds.Location = New System.Drawing.Point(306, 47)
        Me.Text_BrRecyStuds.Name = "Text_BrRecyStuds"
        Me.Text_BrRecyStuds.Size = New System.Drawing.Size(83, 20)
        Me.Text_BrRecyStuds.TabIndex = 29
        Me.Text_BrRecyStuds.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'etq_BrReuseProf
        '
        Me.etq_BrReuseProf.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_BrReuseProf.Location = New System.Drawing.Point(3, 26)
        Me.etq_BrReuseProf.Name = "etq_BrReuseProf"
        Me.etq_BrReuseProf.Size = New System.Drawing.Size(297, 18)
        Me.etq_BrReuseProf.TabIndex = 27
        Me.etq_BrReuseProf.Text = "etq_BrReuseProf"
        Me.etq_BrReuseProf.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Text_BrReuseProf
        '
        Me.Text_BrReuseProf.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_BrReuseProf.Location = New System.Drawing.Point(306, 26)
        Me.Text_BrReuseProf.Name = "Text_BrReuseProf"
        Me.Text_BrReuseProf.Size = New System.Drawing.Size(83, 20)
        Me.Text_BrReuseProf.TabIndex = 26
        Me.Text_BrReuseProf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'etq_BrRecyProf
        '
        Me.etq_BrRecyProf.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_BrRecyProf.Location = New System.Drawing.Point(3, 5)
        Me.etq_BrRecyProf.Name = "etq_BrRecyProf"
        Me.etq_BrRecyProf.Size = New System.Drawing.Size(297, 18)
        Me.etq_BrRecyProf.TabIndex = 19
        Me.etq_BrRecyProf.Text = "etq_BrRecyProf"
        Me.etq_BrRecyProf.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Text_BrRecyProf
        '
        Me.Text_BrRecyProf.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_BrRecyProf.Location = New System.Drawing.Point(306, 5)
        Me.Text_BrRecyProf.Name = "Text_BrRecyProf"
        Me.Text_BrRecyProf.Size = New System.Drawing.Size(83, 20)
        Me.Text_BrRecyProf.TabIndex = 18
        Me.Text_BrRecyProf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Pan_RecyclingValorisation
        '
        Me.Pan_RecyclingValorisation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pan_RecyclingValorisation.BackColor = System.Drawing.Color.Silver
        Me.Pan_RecyclingValorisation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_RecyclingValorisation.Controls.Add(Me.Label11)
        Me.Pan_RecyclingValorisation.Controls.Add(Me.Label7)
        Me.Pan_RecyclingValorisation.Controls.Add(Me.Label8)
        Me.Pan_RecyclingValorisation.Controls.Add(Me.Label9)
        Me.Pan_RecyclingValorisation.Controls.Add(Me.Label10)
        Me.Pan_RecyclingValorisation.Controls.Add(Me.Label5)
        Me.Pan_RecyclingValorisation.Controls.Add(Me.Label6)
        Me.Pan_RecyclingValorisation.Controls.Add(Me.Label4)
        Me.Pan_RecyclingValorisation.Controls.Add(Me.Label3)
        Me.Pan_RecyclingValorisation.Controls.Add(Me.Text_IncWood)
        Me.Pan_RecyclingValorisation.Controls.Add(Me.etq_IncWood)
        Me.Pan_RecyclingValorisation.Controls.Add(Me.etq_ValStruc)
        Me.Pan_RecyclingValorisation.Controls.Add(Me.Text_ValStruc)
        Me.Pan_RecyclingValorisation.Controls.Add(Me.etq_ValFloors)
        Me.Pan_RecyclingValorisation.Controls.Add(Me.Text_ValFloors)
        Me.Pan_RecyclingValorisation.Controls.Add(Me.etq_RecyPlate)
        Me.Pan_RecyclingValorisation.Controls.Add(Me.Text_RecyPlate)
        Me.Pan_RecyclingValorisation.Controls.Add(Me.etq_RecyStuds)
        Me.Pan_RecyclingValorisation.Controls.Add(Me.Text_RecyStuds)
        Me.Pan_RecyclingValorisation.Controls.Add(Me.etq_ReuseBeam)
        Me.Pan_RecyclingValorisation.Controls.Add(Me.Text_ReuseBeam)
        Me.Pan_RecyclingValorisation.Controls.Add(Me.etq_RecyBeam)
        Me.Pan_RecyclingValorisation.Controls.Add(Me.Text_RecyBeam)
        Me.Pan_RecyclingValorisation.Controls.Add(Me.etq_RecyDeck)
        Me.Pan_RecyclingValorisation.Controls.Add(Me.Text_RecyDeck)
        Me.Pan_RecyclingValorisation.Controls.Add(Me.etq_RecyReinf)
        Me.Pan_RecyclingValorisation.Controls.Add(Me.Text_RecyReinf)
        Me.Pan_RecyclingValorisation.Location = New System.Drawing.Point(16, 353)
        Me.Pan_RecyclingValorisation.Name = "Pan_RecyclingValorisation"
        Me.Pan_RecyclingValorisation.Size = New System.Drawing.Size(491, 69)
        Me.Pan_RecyclingValorisation.TabIndex = 51
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(395, 180)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(15, 13)
        Me.Label11.TabIndex = 73
        Me.Label11.Text = "%"
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(395, 157)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(15, 13)
        Me.Label7.TabIndex = 72
        Me.Label7.Text = "%"
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(395, 136)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(15, 13)
        Me.Label8.TabIndex = 71
        Me.Label8.Text = "%"
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(395, 115)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(15, 13)
        Me.Label9.TabIndex = 70
        Me.Label9.Text = "%"
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(395, 94)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(15, 13)
        Me.Label10.TabIndex = 69
        Me.Label10.Text = "%"
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(395, 75)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(15, 13)
        Me.Label5.TabIndex = 68
        Me.Label5.Text = "%"
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(395, 54)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(15, 13)
        Me.Label6.TabIndex = 67
        Me.Label6.Text = "%"
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(395, 33)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(15, 13)
        Me.Label4.TabIndex = 66
        Me.Label4.Text = "%"
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(395, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(15, 13)
        Me.Label3.TabIndex = 65
        Me.Label3.Text = "%"
        '
        'Text_IncWood
        '
        Me.Text_IncWood.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_IncWood.Location = New System.Drawing.Point(306, 175)
        Me.Text_IncWood.Name = "Text_IncWood"
        Me.Text_IncWood.Size = New System.Drawing.Size(83, 20)
        Me.Text_IncWood.TabIndex = 50
        Me.Text_IncWood.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'etq_IncWood
        '
        Me.etq_IncWood.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_IncWood.Location = New System.Drawing.Point(2, 175)
        Me.etq_IncWood.Name = "etq_IncWood"
        Me.etq_IncWood.Size = New System.Drawing.Size(297, 18)
        Me.etq_IncWood.TabIndex = 49
        Me.etq_IncWood.Text = "etq_IncWood"
        Me.etq_IncWood.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_ValStruc
        '
        Me.etq_ValStruc.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_ValStruc.Location = New System.Drawing.Point(2, 154)
        Me.etq_ValStruc.Name = "etq_ValStruc"
        Me.etq_ValStruc.Size = New System.Drawing.Size(297, 18)
        Me.etq_ValStruc.TabIndex = 47
        Me.etq_ValStruc.Text = "etq_ValStruc"
        Me.etq_ValStruc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Text_ValStruc
        '
        Me.Text_ValStruc.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_ValStruc.Location = New System.Drawing.Point(306, 154)
        Me.Text_ValStruc.Name = "Text_ValStruc"
        Me.Text_ValStruc.Size = New System.Drawing.Size(83, 20)
        Me.Text_ValStruc.TabIndex = 46
        Me.Text_ValStruc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'etq_ValFloors
        '
        Me.etq_ValFloors.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_ValFloors.Location = New System.Drawing.Point(3, 132)
        Me.etq_ValFloors.Name = "etq_ValFloors"
        Me.etq_ValFloors.Size = New System.Drawing.Size(297, 18)
        Me.etq_ValFloors.TabIndex = 45
        Me.etq_ValFloors.Text = "etq_ValFloors"
        Me.etq_ValFloors.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Text_ValFloors
        '
        Me.Text_ValFloors.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_ValFloors.Location = New System.Drawing.Point(306, 132)
        Me.Text_ValFloors.Name = "Text_ValFloors"
        Me.Text_ValFloors.Size = New System.Drawing.Size(83, 20)
        Me.Text_ValFloors.TabIndex = 44
        Me.Text_ValFloors.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'etq_RecyPlate
        '
        Me.etq_RecyPlate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_RecyPlate.Location = New System.Drawing.Point(3, 111)
        Me.etq_RecyPlate.Name = "etq_RecyPlate"
        Me.etq_RecyPlate.Size = New System.Drawing.Size(297, 18)
        Me.etq_RecyPlate.TabIndex = 42
        Me.etq_RecyPlate.Text = "etq_RecyPlate"
        Me.etq_RecyPlate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Text_RecyPlate
        '
        Me.Text_RecyPlate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_RecyPlate.Location = New System.Drawing.Point(306, 111)
        Me.Text_RecyPlate.Name = "Text_RecyPlate"
        Me.Text_RecyPlate.Size = New System.Drawing.Size(83, 20)
        Me.Text_RecyPlate.TabIndex = 41
        Me.Text_RecyPlate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'etq_RecyStuds
        '
        Me.etq_RecyStuds.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_RecyStuds.Location = New System.Drawing.Point(3, 89)
        Me.etq_RecyStuds.Name = "etq_RecyStuds"
        Me.etq_RecyStuds.Size = New System.Drawing.Size(297, 18)
        Me.etq_RecyStuds.TabIndex = 39
        Me.etq_RecyStuds.Text = "etq_RecyStuds"
        Me.etq_RecyStuds.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Text_RecyStuds
        '
        Me.Text_RecyStuds.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_RecyStuds.Location = New System.Drawing.Point(306, 89)
        Me.Text_RecyStuds.Name = "Text_RecyStuds"
        Me.Text_RecyStuds.Size = New System.Drawing.Size(83, 20)
        Me.Text_RecyStuds.TabIndex = 38
        Me.Text_RecyStuds.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'etq_ReuseBeam
        '
        Me.etq_ReuseBeam.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_ReuseBeam.Location = New System.Drawing.Point(3, 68)
        Me.etq_ReuseBeam.Name = "etq_ReuseBeam"
        Me.etq_ReuseBeam.Size = New System.Drawing.Size(297, 18)
        Me.etq_ReuseBeam.TabIndex = 33
        Me.etq_ReuseBeam.Text = "etq_ReuseBeam"
        Me.etq_ReuseBeam.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Text_ReuseBeam
        '
        Me.Text_ReuseBeam.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_ReuseBeam.Location = New System.Drawing.Point(306, 68)
        Me.Text_ReuseBeam.Name = "Text_ReuseBeam"
        Me.Text_ReuseBeam.Size = New System.Drawing.Size(83, 20)
        Me.Text_ReuseBeam.TabIndex = 32
        Me.Text_ReuseBeam.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'etq_RecyBeam
        '
        Me.etq_RecyBeam.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_RecyBeam.Location = New System.Drawing.Point(3, 47)
        Me.etq_RecyBeam.Name = "etq_RecyBeam"
        Me.etq_RecyBeam.Size = New System.Drawing.Size(297, 18)
        Me.etq_RecyBeam.TabIndex = 30
        Me.etq_RecyBeam.Text = "etq_RecyBeam"
        Me.etq_RecyBeam.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Text_RecyBeam
        '
        Me.Text_RecyBeam.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_RecyBeam.Location = New System.Drawing.Point(306, 47)
        Me.Text_RecyBeam.Name = "Text_RecyBeam"
        Me.Text_RecyBeam.Size = New System.Drawing.Size(83, 20)
        Me.Text_RecyBeam.TabIndex = 29
        Me.Text_RecyBeam.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'etq_RecyDeck
        '
        Me.etq_RecyDeck.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_RecyDeck.Location = New System.Drawing.Point(3, 26)
        Me.etq_RecyDeck.Name = "etq_RecyDeck"
        Me.etq_RecyDeck.Size = New System.Drawing.Size(297, 18)
        Me.etq_RecyDeck.TabIndex = 27
        Me.etq_RecyDeck.Text = "etq_RecyDeck"
        Me.etq_RecyDeck.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Text_RecyDeck
        '
        Me.Text_RecyDeck.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_RecyDeck.Location = New System.Drawing.Point(306, 26)
        Me.Text_RecyDeck.Name = "Text_RecyDeck"
        Me.Text_RecyDeck.Size = New System.Drawing.Size(83, 20)
        Me.Text_RecyDeck.TabIndex = 26
        Me.Text_RecyDeck.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'etq_RecyReinf
        '
        Me.etq_RecyReinf.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_RecyReinf.Location = New System.Drawing.Point(3, 5)
        Me.etq_RecyReinf.Name = "etq_RecyReinf"
        Me.etq_RecyReinf.Size = New System.Drawing.Size(297, 18)
        Me.etq_RecyReinf.TabIndex = 19
        Me.etq_RecyReinf.Text = "etq_RecyReinf"
        Me.etq_RecyReinf.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Text_RecyReinf
        '
        Me.Text_RecyReinf.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_RecyReinf.Location = New System.Drawing.Point(306, 5)
        Me.Text_RecyReinf.Name = "Text_RecyReinf"
        Me.Text_RecyReinf.Size = New System.Drawing.Size(83, 20)
        Me.Text_RecyReinf.TabIndex = 18
        Me.Text_RecyReinf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Pan_Gen
        '
        Me.Pan_Gen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pan_Gen.BackColor = System.Drawing.Color.Tan
        Me.Pan_Gen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_Gen.Controls.Add(Me.Label2)
        Me.Pan_Gen.Controls.Add(Me.Label1)
        Me.Pan_Gen.Controls.Add(Me.etq_ConcreteRho)
        Me.Pan_Gen.Controls.Add(Me.Text_ConcreteRho)
        Me.Pan_Gen.Controls.Add(Me.etq_RatioSteelLosses)
        Me.Pan_Gen.Controls.Add(Me.Text_RatioSteelLosses)
        Me.Pan_Gen.Location = New System.Drawing.Point(16, 295)
        Me.Pan_Gen.Name = "Pan_Gen"
        Me.Pan_Gen.Size = New System.Drawing.Size(491, 55)
        Me.Pan_Gen.TabIndex = 50
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(395, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(44, 13)
        Me.Label2.TabIndex = 64
        Me.Label2.Text = "kg/m^3"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(395, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(15, 13)
        Me.Label1.TabIndex = 63
        Me.Label1.Text = "%"
        '
        'etq_ConcreteRho
        '
        Me.etq_ConcreteRho.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_ConcreteRho.Location = New System.Drawing.Point(5, 27)
        Me.etq_ConcreteRho.Name = "etq_ConcreteRho"
        Me.etq_ConcreteRho.Size = New System.Drawing.Size(295, 18)
        Me.etq_ConcreteRho.TabIndex = 62
        Me.etq_ConcreteRho.Text = "etq_ConcreteRho"
        Me.etq_ConcreteRho.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Text_ConcreteRho
        '
        Me.Text_ConcreteRho.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_ConcreteRho.Location = New System.Drawing.Point(306, 27)
        Me.Text_ConcreteRho.Name = "Text_ConcreteRho"
        Me.Text_ConcreteRho.Size = New System.Drawing.Size(83, 20)
        Me.Text_ConcreteRho.TabIndex = 61
        Me.Text_ConcreteRho.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'etq_RatioSteelLosses
        '
        Me.etq_RatioSteelLosses.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_RatioSteelLosses.Location = New System.Drawing.Point(5, 6)
        Me.etq_RatioSteelLosses.Name = "etq_RatioSteelLosses"
        Me.etq_RatioSteelLosses.Size = New System.Drawing.Size(295, 18)
        Me.etq_RatioSteelLosses.TabIndex = 59
        Me.etq_RatioSteelLosses.Text = "etq_RatioSteelLosses"
        Me.etq_RatioSteelLosses.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Text_RatioSteelLosses
        '
        Me.Text_RatioSteelLosses.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_RatioSteelLosses.Location = New System.Drawing.Point(306, 6)
        Me.Text_RatioSteelLosses.Name = "Text_RatioSteelLosses"
        Me.Text_RatioSteelLosses.Size = New System.Drawing.Size(83, 20)
        Me.Text_RatioSteelLosses.TabIndex = 58
        Me.Text_RatioSteelLosses.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'etq_Gen
        '
        Me.etq_Gen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_Gen.BackColor = System.Drawing.Color.Tan
        Me.etq_Gen.Location = New System.Drawing.Point(134, 532)
        Me.etq_Gen.Name = "etq_Gen"
        Me.etq_Gen.Size = New System.Drawing.Size(114, 23)
        Me.etq_Gen.TabIndex = 49
        Me.etq_Gen.Text = "etq_Gen"
        Me.etq_Gen.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.etq_Gen.Visible = False
        '
        'etq_Recycl
        '
        Me.etq_Recycl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_Recycl.BackColor = System.Drawing.Color.Silver
        Me.etq_Recycl.Location = New System.Drawing.Point(13, 532)
        Me.etq_Recycl.Name = "etq_Recycl"
        Me.etq_Recycl.Size = New System.Drawing.Size(114, 23)
        Me.etq_Recycl.TabIndex = 48
        Me.etq_Recycl.Text = "etq_Recycl"
        Me.etq_Recycl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.etq_Recycl.Visible = False
        '
        'etq_Scrap
        '
        Me.etq_Scrap.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_Scrap.BackColor = System.Drawing.Color.Gold
        Me.etq_Scrap.Location = New System.Drawing.Point(382, 568)
        Me.etq_Scrap.Name = "etq_Scrap"
        Me.etq_Scrap.Size = New System.Drawing.Size(114, 23)
        Me.etq_Scrap.TabIndex = 33
        Me.etq_Scrap.Text = "etq_Scrap"
        Me.etq_Scrap.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pan_Global
        '
        Me.Pan_Global.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pan_Global.BackColor = System.Drawing.Color.LightYellow
        Me.Pan_Global.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_Global.Controls.Add(Me.etq_GLOValueScrapWorldsteel)
        Me.Pan_Global.Controls.Add(Me.Text_GLOValueScrapWorldsteel)
        Me.Pan_Global.Controls.Add(Me.etq_GLOSteelRebar)
        Me.Pan_Global.Controls.Add(Me.Text_GLOSteelRebar)
        Me.Pan_Global.Location = New System.Drawing.Point(16, 9)
        Me.Pan_Global.Name = "Pan_Global"
        Me.Pan_Global.Size = New System.Drawing.Size(491, 51)
        Me.Pan_Global.TabIndex = 29
        '
        'etq_GLOValueScrapWorldsteel
        '
        Me.etq_GLOValueScrapWorldsteel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_GLOValueScrapWorldsteel.Location = New System.Drawing.Point(3, 24)
        Me.etq_GLOValueScrapWorldsteel.Name = "etq_GLOValueScrapWorldsteel"
        Me.etq_GLOValueScrapWorldsteel.Size = New System.Drawing.Size(297, 18)
        Me.etq_GLOValueScrapWorldsteel.TabIndex = 20
        Me.etq_GLOValueScrapWorldsteel.Text = "etq_GLOValueScrapWorldsteel"
        Me.etq_GLOValueScrapWorldsteel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Text_GLOValueScrapWorldsteel
        '
        Me.Text_GLOValueScrapWorldsteel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_GLOValueScrapWorldsteel.Location = New System.Drawing.Point(306, 24)
        Me.Text_GLOValueScrapWorldsteel.Name = "Text_GLOValueScrapWorldsteel"
        Me.Text_GLOValueScrapWorldsteel.Size = New System.Drawing.Size(83, 20)
        Me.Text_GLOValueScrapWorldsteel.TabIndex = 19
        Me.Text_GLOValueScrapWorldsteel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'etq_GLOSteelRebar
        '
        Me.etq_GLOSteelRebar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_GLOSteelRebar.Location = New System.Drawing.Point(3, 3)
        Me.etq_GLOSteelRebar.Name = "etq_GLOSteelRebar"
        Me.etq_GLOSteelRebar.Size = New System.Drawing.Size(297, 18)
        Me.etq_GLOSteelRebar.TabIndex = 17
        Me.etq_GLOSteelRebar.Text = "etq_GLOSteelRebar"
        Me.etq_GLOSteelRebar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Text_GLOSteelRebar
        '
        Me.Text_GLOSteelRebar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_GLOSteelRebar.Location = New System.Drawing.Point(306, 3)
        Me.Text_GLOSteelRebar.Name = "Text_GLOSteelRebar"
        Me.Text_GLOSteelRebar.Size = New System.Drawing.Size(83, 20)
        Me.Text_GLOSteelRebar.TabIndex = 16
        Me.Text_GLOSteelRebar.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Pan_European
        '
        Me.Pan_European.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pan_European.BackColor = System.Drawing.Color.LightSalmon
        Me.Pan_European.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_European.Controls.Add(Me.Text_AverageEuropeanTransportationSteel)
        Me.Pan_European.Controls.Add(Me.etq_AverageEuropeanTransportationSteel)
        Me.Pan_European.Controls.Add(Me.etq_RERArticulatedLorryTransport)
        Me.Pan_European.Controls.Add(Me.Text_RERArticulatedLorryTransport)
        Me.Pan_European.Controls.Add(Me.etq_EU_27ElectricityGridMix)
        Me.Pan_European.Controls.Add(Me.Text_EU_27ElectricityGridMix)
        Me.Pan_European.Controls.Add(Me.etq_EU_27LandfillWoodProducts)
        Me.Pan_European.Controls.Add(Me.Text_EU_27LandfillWoodProducts)
        Me.Pan_European.Controls.Add(Me.etq_EU_27WasteIncinerationWood)
        Me.Pan_European.Controls.Add(Me.Text_EU_27WasteIncinerationWood)
        Me.Pan_European.Controls.Add(Me.etq_RERLandfillInertMatter)
        Me.Pan_European.Controls.Add(Me.Text_RERLandfillInertMatter)
        Me.Pan_European.Controls.Add(Me.etq_RERSteelHotDipGalvanizedWorldsteel)
        Me.Pan_European.Controls.Add(Me.Text_RERSteelHotDipGalvanizedWorldsteel)
        Me.Pan_European.Controls.Add(Me.etq_RERSteelSections)
        Me.Pan_European.Controls.Add(Me.Text_RERSteelSections)
        Me.Pan_European.Controls.Add(Me.etq_RERSteelPlate)
        Me.Pan_European.Controls.Add(Me.Text_RERSteelPlate)
        Me.Pan_European.Location = New System.Drawing.Point(16, 66)
        Me.Pan_European.Name = "Pan_European"
        Me.Pan_European.Size = New System.Drawing.Size(491, 32)
        Me.Pan_European.TabIndex = 42
        '
        'Text_AverageEuropeanTransportationSteel
        '
        Me.Text_AverageEuropeanTransportationSteel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_AverageEuropeanTransportationSteel.Location = New System.Drawing.Point(306, 175)
        Me.Text_AverageEuropeanTransportationSteel.Name = "Text_AverageEuropeanTransportationSteel"
        Me.Text_AverageEuropeanTransportationSteel.Size = New System.Drawing.Size(83, 20)
        Me.Text_AverageEuropeanTransportationSteel.TabIndex = 50
        Me.Text_AverageEuropeanTransportationSteel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'etq_AverageEuropeanTransportationSteel
        '
        Me.etq_AverageEuropeanTransportationSteel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_AverageEuropeanTransportationSteel.Location = New System.Drawing.Point(2, 175)
        Me.etq_AverageEuropeanTransportationSteel.Name = "etq_AverageEuropeanTransportationSteel"
        Me.etq_AverageEuropeanTransportationSteel.Size = New System.Drawing.Size(297, 18)
        Me.etq_AverageEuropeanTransportationSteel.TabIndex = 49
        Me.etq_AverageEuropeanTransportationSteel.Text = "etq_AverageEuropeanTransportationSteel"
        Me.etq_AverageEuropeanTransportationSteel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_RERArticulatedLorryTransport
        '
        Me.etq_RERArticulatedLorryTransport.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_RERArticulatedLorryTransport.Location = New System.Drawing.Point(2, 154)
        Me.etq_RERArticulatedLorryTransport.Name = "etq_RERArticulatedLorryTransport"
        Me.etq_RERArticulatedLorryTransport.Size = New System.Drawing.Size(297, 18)
        Me.etq_RERArticulatedLorryTransport.TabIndex = 47
        Me.etq_RERArticulatedLorryTransport.Text = "etq_RERArticulatedLorryTransport"
        Me.etq_RERArticulatedLorryTransport.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Text_RERArticulatedLorryTransport
        '
        Me.Text_RERArticulatedLorryTransport.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_RERArticulatedLorryTransport.Location = New System.Drawing.Point(306, 154)
        Me.Text_RERArticulatedLorryTransport.Name = "Text_RERArticulatedLorryTransport"
        Me.Text_RERArticulatedLorryTransport.Size = New System.Drawing.Size(83, 20)
        Me.Text_RERArticulatedLorryTransport.TabIndex = 46
        Me.Text_RERArticulatedLorryTransport.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'etq_EU_27ElectricityGridMix
        '
        Me.etq_EU_27ElectricityGridMix.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_EU_27ElectricityGridMix.Location = New System.Drawing.Point(3, 132)
        Me.etq_EU_27ElectricityGridMix.Name = "etq_EU_27ElectricityGridMix"
        Me.etq_EU_27ElectricityGridMix.Size = New System.Drawing.Size(297, 18)
        Me.etq_EU_27ElectricityGridMix.TabIndex = 45
        Me.etq_EU_27ElectricityGridMix.Text = "etq_EU_27ElectricityGridMix"
        Me.etq_EU_27ElectricityGridMix.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Text_EU_27ElectricityGridMix
        '
        Me.Text_EU_27ElectricityGridMix.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_EU_27ElectricityGridMix.Location = New System.Drawing.Point(306, 132)
        Me.Text_EU_27ElectricityGridMix.Name = "Text_EU_27ElectricityGridMix"
        Me.Text_EU_27ElectricityGridMix.Size = New System.Drawing.Size(83, 20)
        Me.Text_EU_27ElectricityGridMix.TabIndex = 44
        Me.Text_EU_27ElectricityGridMix.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'etq_EU_27LandfillWoodProducts
        '
        Me.etq_EU_27LandfillWoodProducts.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_EU_27LandfillWoodProducts.Location = New System.Drawing.Point(3, 111)
        Me.etq_EU_27LandfillWoodProducts.Name = "etq_EU_27LandfillWoodProducts"
        Me.etq_EU_27LandfillWoodProducts.Size = New System.Drawing.Size(297, 18)
        Me.etq_EU_27LandfillWoodProducts.TabIndex = 42
        Me.etq_EU_27LandfillWoodProducts.Text = "etq_EU_27LandfillWoodProducts"
        Me.etq_EU_27LandfillWoodProducts.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Text_EU_27LandfillWoodProducts
        '
        Me.Text_EU_27LandfillWoodProducts.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_EU_27LandfillWoodProducts.Location = New System.Drawing.Point(306, 111)
        Me.Text_EU_27LandfillWoodProducts.Name = "Text_EU_27LandfillWoodProducts"
        Me.Text_EU_27LandfillWoodProducts.Size = New System.Drawing.Size(83, 20)
        Me.Text_EU_27LandfillWoodProducts.TabIndex = 41
        Me.Text_EU_27LandfillWoodProducts.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'etq_EU_27WasteIncinerationWood
        '
        Me.etq_EU_27WasteIncinerationWood.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_EU_27WasteIncinerationWood.Location = New System.Drawing.Point(3, 89)
        Me.etq_EU_27WasteIncinerationWood.Name = "etq_EU_27WasteIncinerationWood"
        Me.etq_EU_27WasteIncinerationWood.Size = New System.Drawing.Size(297, 18)
        Me.etq_EU_27WasteIncinerationWood.TabIndex = 39
        Me.etq_EU_27WasteIncinerationWood.Text = "etq_EU_27WasteIncinerationWood"
        Me.etq_EU_27WasteIncinerationWood.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Text_EU_27WasteIncinerationWood
        '
        Me.Text_EU_27WasteIncinerationWood.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_EU_27WasteIncinerationWood.Location = New System.Drawing.Point(306, 89)
        Me.Text_EU_27WasteIncinerationWood.Name = "Text_EU_27WasteIncinerationWood"
        Me.Text_EU_27WasteIncinerationWood.Size = New System.Drawing.Size(83, 20)
        Me.Text_EU_27WasteIncinerationWood.TabIndex = 38
        Me.Text_EU_27WasteIncinerationWood.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'etq_RERLandfillInertMatter
        '
        Me.etq_RERLandfillInertMatter.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_RERLandfillInertMatter.Location = New System.Drawing.Point(3, 68)
        Me.etq_RERLandfillInertMatter.Name = "etq_RERLandfillInertMatter"
        Me.etq_RERLandfillInertMatter.Size = New System.Drawing.Size(297, 18)
        Me.etq_RERLandfillInertMatter.TabIndex = 33
        Me.etq_RERLandfillInertMatter.Text = "etq_RERLandfillInertMatter"
        Me.etq_RERLandfillInertMatter.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Text_RERLandfillInertMatter
        '
        Me.Text_RERLandfillInertMatter.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_RERLandfillInertMatter.Location = New System.Drawing.Point(306, 68)
        Me.Text_RERLandfillInertMatter.Name = "Text_RERLandfillInertMatter"
        Me.Text_RERLandfillInertMatter.Size = New System.Drawing.Size(83, 20)
        Me.Text_RERLandfillInertMatter.TabIndex = 32
        Me.Text_RERLandfillInertMatter.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'etq_RERSteelHotDipGalvanizedWorldsteel
        '
        Me.etq_RERSteelHotDipGalvanizedWorldsteel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_RERSteelHotDipGalvanizedWorldsteel.Location = New System.Drawing.Point(3, 47)
        Me.etq_RERSteelHotDipGalvanizedWorldsteel.Name = "etq_RERSteelHotDipGalvanizedWorldsteel"
        Me.etq_RERSteelHotDipGalvanizedWorldsteel.Size = New System.Drawing.Size(297, 18)
        Me.etq_RERSteelHotDipGalvanizedWorldsteel.TabIndex = 30
        Me.etq_RERSteelHotDipGalvanizedWorldsteel.Text = "etq_RERSteelHotDipGalvanizedWorldsteel"
        Me.etq_RERSteelHotDipGalvanizedWorldsteel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Text_RERSteelHotDipGalvanizedWorldsteel
        '
        Me.Text_RERSteelHotDipGalvanizedWorldsteel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_RERSteelHotDipGalvanizedWorldsteel.Location = New System.Drawing.Point(306, 47)
        Me.Text_RERSteelHotDipGalvanizedWorldsteel.Name = "Text_RERSteelHotDipGalvanizedWorldsteel"
        Me.Text_RERSteelHotDipGalvanizedWorldsteel.Size = New System.Drawing.Size(83, 20)
        Me.Text_RERSteelHotDipGalvanizedWorldsteel.TabIndex = 29
        Me.Text_RERSteelHotDipGalvanizedWorldsteel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'etq_RERSteelSections
        '
        Me.etq_RERSteelSections.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_RERSteelSections.Location = New System.Drawing.Point(3, 26)
        Me.etq_RERSteelSections.Name = "etq_RERSteelSections"
        Me.etq_RERSteelSections.Size = New System.Drawing.Size(297, 18)
        Me.etq_RERSteelSections.TabIndex = 27
        Me.etq_RERSteelSections.Text = "etq_RERSteelSections"
        Me.etq_RERSteelSections.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Text_RERSteelSections
        '
        Me.Text_RERSteelSections.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_RERSteelSections.Location = New System.Drawing.Point(306, 26)
        Me.Text_RERSteelSections.Name = "Text_RERSteelSections"
        Me.Text_RERSteelSections.Size = New System.Drawing.Size(83, 20)
        Me.Text_RERSteelSections.TabIndex = 26
        Me.Text_RERSteelSections.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'etq_RERSteelPlate
        '
        Me.etq_RERSteelPlate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    End Sub

End Class
