Partial Class Frm_Main
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        'Pan_BasementLabel
        Me.Pan_BasementLabel.Location = New System.Drawing.Point(31, 571)
        Me.Pan_BasementLabel.Name = "Pan_BasementLabel"
        Me.Pan_BasementLabel.Size = New System.Drawing.Size(180, 68)
        Me.Pan_BasementLabel.TabIndex = 46
        '
        'etq_heated
        '
        Me.etq_heated.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_heated.Location = New System.Drawing.Point(4, 4)
        Me.etq_heated.Name = "etq_heated"
        Me.etq_heated.Size = New System.Drawing.Size(173, 18)
        Me.etq_heated.TabIndex = 10
        Me.etq_heated.Text = "etq_heated"
        Me.etq_heated.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_hz
        '
        Me.etq_hz.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_hz.Location = New System.Drawing.Point(3, 44)
        Me.etq_hz.Name = "etq_hz"
        Me.etq_hz.Size = New System.Drawing.Size(173, 18)
        Me.etq_hz.TabIndex = 8
        Me.etq_hz.Text = "etq_hz"
        Me.etq_hz.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_hbase
        '
        Me.etq_hbase.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_hbase.Location = New System.Drawing.Point(4, 25)
        Me.etq_hbase.Name = "etq_hbase"
        Me.etq_hbase.Size = New System.Drawing.Size(173, 18)
        Me.etq_hbase.TabIndex = 7
        Me.etq_hbase.Text = "etq_hbase"
        Me.etq_hbase.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Pan_SuspendedLabel
        '
        Me.Pan_SuspendedLabel.Controls.Add(Me.etq_wavgspeed)
        Me.Pan_SuspendedLabel.Controls.Add(Me.etq_Awind)
        Me.Pan_SuspendedLabel.Controls.Add(Me.etq_hsusp)
        Me.Pan_SuspendedLabel.Location = New System.Drawing.Point(389, 395)
        Me.Pan_SuspendedLabel.Name = "Pan_SuspendedLabel"
        Me.Pan_SuspendedLabel.Size = New System.Drawing.Size(180, 69)
        Me.Pan_SuspendedLabel.TabIndex = 43
        '
        'etq_wavgspeed
        '
        Me.etq_wavgspeed.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_wavgspeed.Location = New System.Drawing.Point(5, 45)
        Me.etq_wavgspeed.Name = "etq_wavgspeed"
        Me.etq_wavgspeed.Size = New System.Drawing.Size(173, 18)
        Me.etq_wavgspeed.TabIndex = 9
        Me.etq_wavgspeed.Text = "etq_wavgspeed"
        Me.etq_wavgspeed.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_Awind
        '
        Me.etq_Awind.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_Awind.Location = New System.Drawing.Point(5, 25)
        Me.etq_Awind.Name = "etq_Awind"
        Me.etq_Awind.Size = New System.Drawing.Size(173, 18)
        Me.etq_Awind.TabIndex = 8
        Me.etq_Awind.Text = "etq_Awind"
        Me.etq_Awind.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_hsusp
        '
        Me.etq_hsusp.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_hsusp.Location = New System.Drawing.Point(5, 3)
        Me.etq_hsusp.Name = "etq_hsusp"
        Me.etq_hsusp.Size = New System.Drawing.Size(173, 18)
        Me.etq_hsusp.TabIndex = 7
        Me.etq_hsusp.Text = "etq_hsusp"
        Me.etq_hsusp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Pan_SlabonGroundFloorLabel
        '
        Me.Pan_SlabonGroundFloorLabel.Controls.Add(Me.etq_insulation)
        Me.Pan_SlabonGroundFloorLabel.Controls.Add(Me.etq_dnvert)
        Me.Pan_SlabonGroundFloorLabel.Controls.Add(Me.etq_lambdavert)
        Me.Pan_SlabonGroundFloorLabel.Controls.Add(Me.etq_whor)
        Me.Pan_SlabonGroundFloorLabel.Controls.Add(Me.etq_lambdahor)
        Me.Pan_SlabonGroundFloorLabel.Controls.Add(Me.etq_wvert)
        Me.Pan_SlabonGroundFloorLabel.Controls.Add(Me.etq_dnhor)
        Me.Pan_SlabonGroundFloorLabel.Location = New System.Drawing.Point(32, 408)
        Me.Pan_SlabonGroundFloorLabel.Name = "Pan_SlabonGroundFloorLabel"
        Me.Pan_SlabonGroundFloorLabel.Size = New System.Drawing.Size(180, 153)
        Me.Pan_SlabonGroundFloorLabel.TabIndex = 40
        '
        'etq_insulation
        '
        Me.etq_insulation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_insulation.Location = New System.Drawing.Point(4, 5)
        Me.etq_insulation.Name = "etq_insulation"
        Me.etq_insulation.Size = New System.Drawing.Size(173, 18)
        Me.etq_insulation.TabIndex = 13
        Me.etq_insulation.Text = "etq_insulation"
        Me.etq_insulation.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_dnvert
        '
        Me.etq_dnvert.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_dnvert.Location = New System.Drawing.Point(3, 89)
        Me.etq_dnvert.Name = "etq_dnvert"
        Me.etq_dnvert.Size = New System.Drawing.Size(173, 18)
        Me.etq_dnvert.TabIndex = 10
        Me.etq_dnvert.Text = "etq_dnvert"
        Me.etq_dnvert.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_lambdavert
        '
        Me.etq_lambdavert.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_lambdavert.Location = New System.Drawing.Point(3, 108)
        Me.etq_lambdavert.Name = "etq_lambdavert"
        Me.etq_lambdavert.Size = New System.Drawing.Size(173, 18)
        Me.etq_lambdavert.TabIndex = 11
        Me.etq_lambdavert.Text = "etq_lambdavert"
        Me.etq_lambdavert.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_whor
        '
        Me.etq_whor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_whor.Location = New System.Drawing.Point(5, 66)
        Me.etq_whor.Name = "etq_whor"
        Me.etq_whor.Size = New System.Drawing.Size(173, 18)
        Me.etq_whor.TabIndex = 9
        Me.etq_whor.Text = "etq_whor"
        Me.etq_whor.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_lambdahor
        '
        Me.etq_lambdahor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_lambdahor.Location = New System.Drawing.Point(5, 43)
        Me.etq_lambdahor.Name = "etq_lambdahor"
        Me.etq_lambdahor.Size = New System.Drawing.Size(173, 18)
        Me.etq_lambdahor.TabIndex = 8
        Me.etq_lambdahor.Text = "etq_lambdahor"
        Me.etq_lambdahor.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_wvert
        '
        Me.etq_wvert.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_wvert.Location = New System.Drawing.Point(2, 129)
        Me.etq_wvert.Name = "etq_wvert"
        Me.etq_wvert.Size = New System.Drawing.Size(173, 18)
        Me.etq_wvert.TabIndex = 12
        Me.etq_wvert.Text = "etq_wvert"
        Me.etq_wvert.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_dnhor
        '
        Me.etq_dnhor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_dnhor.Location = New System.Drawing.Point(5, 25)
        Me.etq_dnhor.Name = "etq_dnhor"
        Me.etq_dnhor.Size = New System.Drawing.Size(173, 18)
        Me.etq_dnhor.TabIndex = 7
        Me.etq_dnhor.Text = "etq_dnhor"
        Me.etq_dnhor.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Pan_GroundFloorUnit
        '
        Me.Pan_GroundFloorUnit.Controls.Add(Me.Label43)
        Me.Pan_GroundFloorUnit.Controls.Add(Me.Label42)
        Me.Pan_GroundFloorUnit.Controls.Add(Me.Label36)
        Me.Pan_GroundFloorUnit.Controls.Add(Me.Label34)
        Me.Pan_GroundFloorUnit.Controls.Add(Me.Label24)
        Me.Pan_GroundFloorUnit.Controls.Add(Me.Label18)
        Me.Pan_GroundFloorUnit.Location = New System.Drawing.Point(323, 72)
        Me.Pan_GroundFloorUnit.Name = "Pan_GroundFloorUnit"
        Me.Pan_GroundFloorUnit.Size = New System.Drawing.Size(55, 158)
        Me.Pan_GroundFloorUnit.TabIndex = 36
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(2, 137)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(44, 13)
        Me.Label43.TabIndex = 12
        Me.Label43.Text = "J/(m².K)"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(2, 114)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(44, 13)
        Me.Label42.TabIndex = 11
        Me.Label42.Text = "J/(m².K)"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(2, 92)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(44, 13)
        Me.Label36.TabIndex = 10
        Me.Label36.Text = "J/(m².K)"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(1, 68)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(10, 13)
        Me.Label34.TabIndex = 9
        Me.Label34.Text = "t"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(1, 47)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(15, 13)
        Me.Label18.TabIndex = 8
        Me.Label18.Text = "m"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(3, 137)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(18, 13)
        Me.Label85.TabIndex = 7
        Me.Label85.Text = "m²"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(3, 115)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(15, 13)
        Me.Label82.TabIndex = 4
        Me.Label82.Text = "m"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(1, 53)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(47, 13)
        Me.Label80.TabIndex = 3
        Me.Label80.Text = "W/(m.K)"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(1, 71)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(15, 13)
        Me.Label50.TabIndex = 2
        Me.Label50.Text = "m"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(1, 29)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(47, 13)
        Me.Label51.TabIndex = 1
        Me.Label51.Text = "J/(m3.K)"
        '
        'Pan_GroundFloorVariables
        '
        Me.Pan_GroundFloorVariables.Controls.Add(Me.txt_kminternalwall)
        Me.Pan_GroundFloorVariables.Controls.Add(Me.txt_kmintermfloor)
        Me.Pan_GroundFloorVariables.Controls.Add(Me.txt_kmground)
        Me.Pan_GroundFloorVariables.Controls.Add(Me.txt_ConcreteFloorSteel)
        Me.Pan_GroundFloorVariables.Controls.Add(Me.txt_Uf)
        Me.Pan_GroundFloorVariables.Controls.Add(Me.txt_ConcreteFloorThickness)
        Me.Pan_GroundFloorVariables.Controls.Add(Me.cmb_GroundType)
        Me.Pan_GroundFloorVariables.Location = New System.Drawing.Point(217, 72)
        Me.Pan_GroundFloorVariables.Name = "Pan_GroundFloorVariables"
        Me.Pan_GroundFloorVariables.Size = New System.Drawing.Size(100, 158)
        Me.Pan_GroundFloorVariables.TabIndex = 34
        '
        'txt_kminternalwall
        '
        Me.txt_kminternalwall.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_kminternalwall.Location = New System.Drawing.Point(3, 132)
        Me.txt_kminternalwall.Name = "txt_kminternalwall"
        Me.txt_kminternalwall.Size = New System.Drawing.Size(94, 20)
        Me.txt_kminternalwall.TabIndex = 19
        Me.txt_kminternalwall.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_kmintermfloor
        '
        Me.txt_kmintermfloor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_kmintermfloor.Location = New System.Drawing.Point(3, 109)
        Me.txt_kmintermfloor.Name = "txt_kmintermfloor"
        Me.txt_kmintermfloor.Size = New System.Drawing.Size(94, 20)
        Me.txt_kmintermfloor.TabIndex = 18
        Me.txt_kmintermfloor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_kmground
        '
        Me.txt_kmground.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_kmground.Location = New System.Drawing.Point(3, 87)
        Me.txt_kmground.Name = "txt_kmground"
        Me.txt_kmground.Size = New System.Drawing.Size(94, 20)
        Me.txt_kmground.TabIndex = 17
        Me.txt_kmground.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_ConcreteFloorSteel
        '
        Me.txt_ConcreteFloorSteel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_ConcreteFloorSteel.Location = New System.Drawing.Point(3, 65)
        Me.txt_ConcreteFloorSteel.Name = "txt_ConcreteFloorSteel"
        Me.txt_ConcreteFloorSteel.Size = New System.Drawing.Size(94, 20)
        Me.txt_ConcreteFloorSteel.TabIndex = 16
        Me.txt_ConcreteFloorSteel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_ConcreteFloorThickness
        '
        Me.txt_ConcreteFloorThickness.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_ConcreteFloorThickness.Location = New System.Drawing.Point(3, 44)
        Me.txt_ConcreteFloorThickness.Name = "txt_ConcreteFloorThickness"
        Me.txt_ConcreteFloorThickness.Size = New System.Drawing.Size(94, 20)
        Me.txt_ConcreteFloorThickness.TabIndex = 15
        Me.txt_ConcreteFloorThickness.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmb_GroundType
        '
        Me.cmb_GroundType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmb_GroundType.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cmb_GroundType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_GroundType.FormattingEnabled = True
        Me.cmb_GroundType.Location = New System.Drawing.Point(3, 22)
        Me.cmb_GroundType.Name = "cmb_GroundType"
        Me.cmb_GroundType.Size = New System.Drawing.Size(94, 21)
        Me.cmb_GroundType.TabIndex = 5
        '
        'cmb_SoilType
        '
        Me.cmb_SoilType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmb_SoilType.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cmb_SoilType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_SoilType.FormattingEnabled = True
        Me.cmb_SoilType.Location = New System.Drawing.Point(3, 3)
        Me.cmb_SoilType.Name = "cmb_SoilType"
        Me.cmb_SoilType.Size = New System.Drawing.Size(94, 21)
        Me.cmb_SoilType.TabIndex = 14
        '
        'txt_Peri
        '
        Me.txt_Peri.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_Peri.Location = New System.Drawing.Point(3, 110)
        Me.txt_Peri.Name = "txt_Peri"
        Me.txt_Peri.Size = New System.Drawing.Size(94, 20)
        Me.txt_Peri.TabIndex = 7
        Me.txt_Peri.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_Aground
        '
        Me.txt_Aground.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_Aground.Location = New System.Drawing.Point(3, 131)
        Me.txt_Aground.Name = "txt_Aground"
        Me.txt_Aground.Size = New System.Drawing.Size(94, 20)
        Me.txt_Aground.TabIndex = 6
        Me.txt_Aground.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmb_DefaultPeri
        '
        Me.cmb_DefaultPeri.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmb_DefaultPeri.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cmb_DefaultPeri.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_DefaultPeri.FormattingEnabled = True
        Me.cmb_DefaultPeri.Location = New System.Drawing.Point(3, 88)
        Me.cmb_DefaultPeri.Name = "cmb_DefaultPeri"
        Me.cmb_DefaultPeri.Size = New System.Drawing.Size(94, 21)
        Me.cmb_DefaultPeri.TabIndex = 4
        '
        'txt_wground
        '
        Me.txt_wground.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_wground.Location = New System.Drawing.Point(3, 67)
        Me.txt_wground.Name = "txt_wground"
        Me.txt_wground.Size = New System.Drawing.Size(94, 20)
        Me.txt_wground.TabIndex = 2
        Me.txt_wground.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_lambda
        '
        Me.txt_lambda.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_lambda.Location = New System.Drawing.Point(3, 46)
        Me.txt_lambda.Name = "txt_lambda"
        Me.txt_lambda.Size = New System.Drawing.Size(94, 20)
        Me.txt_lambda.TabIndex = 1
        Me.txt_lambda.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_Rhoc
        '
        Me.txt_Rhoc.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_Rhoc.Location = New System.Drawing.Point(3, 25)
        Me.txt_Rhoc.Name = "txt_Rhoc"
        Me.txt_Rhoc.Size = New System.Drawing.Size(94, 20)
        Me.txt_Rhoc.TabIndex = 0
        Me.txt_Rhoc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Pan_GroundFloorLabel
        '
        Me.Pan_GroundFloorLabel.Controls.Add(Me.etq_kminternalwall)
        Me.Pan_GroundFloorLabel.Controls.Add(Me.etq_kmintermfloor)
        Me.Pan_GroundFloorLabel.Controls.Add(Me.etq_kmground)
        Me.Pan_GroundFloorLabel.Controls.Add(Me.etq_ConcreteFloorSteel)
        Me.Pan_GroundFloorLabel.Controls.Add(Me.etq_Uf)
        Me.Pan_GroundFloorLabel.Controls.Add(Me.etq_ConcreteFloorThickness)
        Me.Pan_GroundFloorLabel.Controls.Add(Me.etq_GroundType)
        Me.Pan_GroundFloorLabel.Location = New System.Drawing.Point(31, 72)
        Me.Pan_GroundFloorLabel.Name = "Pan_GroundFloorLabel"
        Me.Pan_GroundFloorLabel.Size = New System.Drawing.Size(180, 158)
        Me.Pan_GroundFloorLabel.TabIndex = 33
        '
        'etq_kminternalwall
        '
        Me.etq_kminternalwall.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_kminternalwall.Location = New System.Drawing.Point(3, 131)
        Me.etq_kminternalwall.Name = "etq_kminternalwall"
        Me.etq_kminternalwall.Size = New System.Drawing.Size(173, 18)
        Me.etq_kminternalwall.TabIndex = 19
        Me.etq_kminternalwall.Text = "etq_kminternalwall"
        Me.etq_kminternalwall.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_kmintermfloor
        '
        Me.etq_kmintermfloor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_kmintermfloor.Location = New System.Drawing.Point(4, 109)
        Me.etq_kmintermfloor.Name = "etq_kmintermfloor"
        Me.etq_kmintermfloor.Size = New System.Drawing.Size(173, 18)
        Me.etq_kmintermfloor.TabIndex = 18
        Me.etq_kmintermfloor.Text = "etq_kmintermfloor"
        Me.etq_kmintermfloor.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_kmground
        '
        Me.etq_kmground.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_kmground.Location = New System.Drawing.Point(4, 88)
        Me.etq_kmground.Name = "etq_kmground"
        Me.etq_kmground.Size = New System.Drawing.Size(173, 18)
        Me.etq_kmground.TabIndex = 17
        Me.etq_kmground.Text = "etq_kmground"
        Me.etq_kmground.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_ConcreteFloorSteel
        '
        Me.etq_ConcreteFloorSteel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_ConcreteFloorSteel.Location = New System.Drawing.Point(5, 65)
        Me.etq_ConcreteFloorSteel.Name = "etq_ConcreteFloorSteel"
        Me.etq_ConcreteFloorSteel.Size = New System.Drawing.Size(173, 18)
        Me.etq_ConcreteFloorSteel.TabIndex = 16
        Me.etq_ConcreteFloorSteel.Text = "etq_ConcreteFloorSteel"
        Me.etq_ConcreteFloorSteel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_ConcreteFloorThickness
        '
        Me.etq_ConcreteFloorThickness.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_ConcreteFloorThickness.Location = New System.Drawing.Point(4, 44)
        Me.etq_ConcreteFloorThickness.Name = "etq_ConcreteFloorThickness"
        Me.etq_ConcreteFloorThickness.Size = New System.Drawing.Size(173, 18)
        Me.etq_ConcreteFloorThickness.TabIndex = 15
        Me.etq_ConcreteFloorThickness.Text = "etq_ConcreteFloorThickness"
        Me.etq_ConcreteFloorThickness.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_GroundType
        '
        Me.etq_GroundType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_GroundType.Location = New System.Drawing.Point(1, 21)
        Me.etq_GroundType.Name = "etq_GroundType"
        Me.etq_GroundType.Size = New System.Drawing.Size(173, 18)
        Me.etq_GroundType.TabIndex = 6
        Me.etq_GroundType.Text = "etq_GroundType"
        Me.etq_GroundType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_DefaultPeri
        '
        Me.etq_DefaultPeri.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_DefaultPeri.Location = New System.Drawing.Point(4, 89)
        Me.etq_DefaultPeri.Name = "etq_DefaultPeri"
        Me.etq_DefaultPeri.Size = New System.Drawing.Size(173, 18)
        Me.etq_DefaultPeri.TabIndex = 14
        Me.etq_DefaultPeri.Text = "etq_DefaultPeri"
        Me.etq_DefaultPeri.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_SoilType
        '
        Me.etq_SoilType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_SoilType.Location = New System.Drawing.Point(3, 3)
        Me.etq_SoilType.Name = "etq_SoilType"
        Me.etq_SoilType.Size = New System.Drawing.Size(173, 18)
        Me.etq_SoilType.TabIndex = 13
        Me.etq_SoilType.Text = "etq_SoilType"
        Me.etq_SoilType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_Aground
        '
        Me.etq_Aground.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_Aground.Location = New System.Drawing.Point(3, 128)
        Me.etq_Aground.Name = "etq_Aground"
        Me.etq_Aground.Size = New System.Drawing.Size(173, 18)
        Me.etq_Aground.TabIndex = 5
        Me.etq_Aground.Text = "etq_Aground"
        Me.etq_Aground.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_Peri
        '
        Me.etq_Peri.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_Peri.Location = New System.Drawing.Point(3, 110)
        Me.etq_Peri.Name = "etq_Peri"
        Me.etq_Peri.Size = New System.Drawing.Size(173, 18)
        Me.etq_Peri.TabIndex = 4
        Me.etq_Peri.Text = "etq_Peri"
        Me.etq_Peri.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_wground
        '
        Me.etq_wground.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_wground.Location = New System.Drawing.Point(2, 67)
        Me.etq_wground.Name = "etq_wground"
        Me.etq_wground.Size = New System.Drawing.Size(173, 18)
        Me.etq_wground.TabIndex = 3
        Me.etq_wground.Text = "etq_wground"
        Me.etq_wground.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_lambda
        '
        Me.etq_lambda.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_lambda.Location = New System.Drawing.Point(3, 46)
        Me.etq_lambda.Name = "etq_lambda"
        Me.etq_lambda.Size = New System.Drawing.Size(173, 18)
        Me.etq_lambda.TabIndex = 2
        Me.etq_lambda.Text = "etq_lambda"
        Me.etq_lambda.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_Rhoc
        '
        Me.etq_Rhoc.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_Rhoc.Location = New System.Drawing.Point(3, 24)
        Me.etq_Rhoc.Name = "etq_Rhoc"
        Me.etq_Rhoc.Size = New System.Drawing.Size(173, 18)
        Me.etq_Rhoc.TabIndex = 1
        Me.etq_Rhoc.Text = "etq_Rhoc"
        Me.etq_Rhoc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_GroundFloor
        '
        Me.etq_GroundFloor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_GroundFloor.Location = New System.Drawing.Point(31, 49)
        Me.etq_GroundFloor.Name = "etq_GroundFloor"
        Me.etq_GroundFloor.Size = New System.Drawing.Size(590, 23)
        Me.etq_GroundFloor.TabIndex = 35
        Me.etq_GroundFloor.Text = "etq_GroundFloor"
        Me.etq_GroundFloor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pan_RoofUnit
        '
        Me.Pan_RoofUnit.Controls.Add(Me.Label79)
        Me.Pan_RoofUnit.Location = New System.Drawing.Point(296, 54)
        Me.Pan_RoofUnit.Name = "Pan_RoofUnit"
        Me.Pan_RoofUnit.Size = New System.Drawing.Size(55, 50)
        Me.Pan_RoofUnit.TabIndex = 24
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(3, 71)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(18, 13)
        Me.Label72.TabIndex = 6
        Me.Label72.Text = "m²"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(3, 48)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(18, 13)
        Me.Label69.TabIndex = 4
        Me.Label69.Text = "m²"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(3, 26)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(18, 13)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "m²"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(3, 6)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(18, 13)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "m²"
        '
        'Pan_RoofVariables
        '
        Me.Pan_RoofVariables.Controls.Add(Me.Cmb_MacroRoof)
        Me.Pan_RoofVariables.Controls.Add(Me.txt_Uroof)
        Me.Pan_RoofVariables.Location = New System.Drawing.Point(190, 54)
        Me.Pan_RoofVariables.Name = "Pan_RoofVariables"
        Me.Pan_RoofVariables.Size = New System.Drawing.Size(100, 50)
        Me.Pan_RoofVariables.TabIndex = 22
        '
        'Cmb_MacroRoof
        '
        Me.Cmb_MacroRoof.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmb_MacroRoof.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.Cmb_MacroRoof.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_MacroRoof.FormattingEnabled = True
        Me.Cmb_MacroRoof.Location = New System.Drawing.Point(3, 4)
        Me.Cmb_MacroRoof.Name = "Cmb_MacroRoof"
        Me.Cmb_MacroRoof.Size = New System.Drawing.Size(94, 21)
        Me.Cmb_MacroRoof.TabIndex = 15
        '
        'txt_Fglazingroof
        '
        Me.txt_Fglazingroof.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_Fglazingroof.Location = New System.Drawing.Point(3, 86)
        Me.txt_Fglazingroof.Name = "txt_Fglazingroof"
        Me.txt_Fglazingroof.Size = New System.Drawing.Size(94, 20)
        Me.txt_Fglazingroof.TabIndex = 11
        Me.txt_Fglazingroof.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_Aroofopening
        '
        Me.txt_Aroofopening.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_Aroofopening.Location = New System.Drawing.Point(3, 65)
        Me.txt_Aroofopening.Name = "txt_Aroofopening"
        Me.txt_Aroofopening.Size = New System.Drawing.Size(94, 20)
        Me.txt_Aroofopening.TabIndex = 6
        Me.txt_Aroofopening.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_Aslopedroof
        '
        Me.txt_Aslopedroof.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_Aslopedroof.Location = New System.Drawing.Point(3, 44)
        Me.txt_Aslopedroof.Name = "txt_Aslopedroof"
        Me.txt_Aslopedroof.Size = New System.Drawing.Size(94, 20)
        Me.txt_Aslopedroof.TabIndex = 2
        Me.txt_Aslopedroof.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_Aroof
        '
        Me.txt_Aroof.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_Aroof.Location = New System.Drawing.Point(3, 23)
        Me.txt_Aroof.Name = "txt_Aroof"
        Me.txt_Aroof.Size = New System.Drawing.Size(94, 20)
        Me.txt_Aroof.TabIndex = 1
        Me.txt_Aroof.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_AextFloor
        '
        Me.txt_AextFloor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_AextFloor.Location = New System.Drawing.Point(3, 2)
        Me.txt_AextFloor.Name = "txt_AextFloor"
        Me.txt_AextFloor.Size = New System.Drawing.Size(94, 20)
        Me.txt_AextFloor.TabIndex = 0
        Me.txt_AextFloor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Pan_RoofLabel
        '
        Me.Pan_RoofLabel.Controls.Add(Me.etq_MacroRoof)
        Me.Pan_RoofLabel.Controls.Add(Me.etq_Uroof)
        Me.Pan_RoofLabel.Location = New System.Drawing.Point(4, 54)
        Me.Pan_RoofLabel.Name = "Pan_RoofLabel"
        Me.Pan_RoofLabel.Size = New System.Drawing.Size(180, 50)
        Me.Pan_RoofLabel.TabIndex = 21
        '
        'etq_MacroRoof
        '
        Me.etq_MacroRoof.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_MacroRoof.Location = New System.Drawing.Point(3, 8)
        Me.etq_MacroRoof.Name = "etq_MacroRoof"
        Me.etq_MacroRoof.Size = New System.Drawing.Size(173, 18)
        Me.etq_MacroRoof.TabIndex = 12
        Me.etq_MacroRoof.Text = "etq_MacroRoof"
        Me.etq_MacroRoof.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_Fglazingroof
        '
        Me.etq_Fglazingroof.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_Fglazingroof.Location = New System.Drawing.Point(1, 87)
        Me.etq_Fglazingroof.Name = "etq_Fglazingroof"
        Me.etq_Fglazingroof.Size = New System.Drawing.Size(173, 18)
        Me.etq_Fglazingroof.TabIndex = 11
        Me.etq_Fglazingroof.Text = "etq_Fglazingroof"
        Me.etq_Fglazingroof.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_Aroofopening
        '
        Me.etq_Aroofopening.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_Aroofopening.Location = New System.Drawing.Point(1, 66)
        Me.etq_Aroofopening.Name = "etq_Aroofopening"
        Me.etq_Aroofopening.Size = New System.Drawing.Size(173, 18)
        Me.etq_Aroofopening.TabIndex = 9
        Me.etq_Aroofopening.Text = "etq_Aroofopening"
        Me.etq_Aroofopening.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_Aslopedroof
        '
        Me.etq_Aslopedroof.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_Aslopedroof.Location = New System.Drawing.Point(2, 47)
        Me.etq_Aslopedroof.Name = "etq_Aslopedroof"
        Me.etq_Aslopedroof.Size = New System.Drawing.Size(173, 18)
        Me.etq_Aslopedroof.TabIndex = 3
        Me.etq_Aslopedroof.Text = "etq_Aslopedroof"
        Me.etq_Aslopedroof.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_Aroof
        '
        Me.etq_Aroof.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_Aroof.Location = New System.Drawing.Point(3, 26)
        Me.etq_Aroof.Name = "etq_Aroof"
        Me.etq_Aroof.Size = New System.Drawing.Size(173, 18)
        Me.etq_Aroof.TabIndex = 2
        Me.etq_Aroof.Text = "etq_Aroof"
        Me.etq_Aroof.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_AextFloor
        '
        Me.etq_AextFloor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_AextFloor.Location = New System.Drawing.Point(3, 4)
        Me.etq_AextFloor.Name = "etq_AextFloor"
        Me.etq_AextFloor.Size = New System.Drawing.Size(173, 18)
        Me.etq_AextFloor.TabIndex = 1
        Me.etq_AextFloor.Text = "etq_AextFloor"
        Me.etq_AextFloor.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_Roof
        '
        Me.etq_Roof.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_Roof.Location = New System.Drawing.Point(4, 23)
        Me.etq_Roof.Name = "etq_Roof"
        Me.etq_Roof.Size = New System.Drawing.Size(474, 23)
        Me.etq_Roof.TabIndex = 23
        Me.etq_Roof.Text = "etq_Roof"
        Me.etq_Roof.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pan_UsePhaseOcc
        '
        Me.Pan_UsePhaseOcc.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pan_UsePhaseOcc.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Pan_UsePhaseOcc.Controls.Add(Me.Pan_IndorConditionsUnit)
        Me.Pan_UsePhaseOcc.Controls.Add(Me.Pan_IndorConditionsVariables)
        Me.Pan_UsePhaseOcc.Controls.Add(Me.Pan_IndorConditionsLabel)
        Me.Pan_UsePhaseOcc.Controls.Add(Me.etq_IndoorConditions)
        Me.Pan_UsePhaseOcc.Controls.Add(Me.ControlGroupbox_OccOtherStoS)
        Me.Pan_UsePhaseOcc.Controls.Add(Me.ControlGroupbox_OccOtherMtoF)
        Me.Pan_UsePhaseOcc.Controls.Add(Me.GroupBox_Occupancy)
        Me.Pan_UsePhaseOcc.Controls.Add(Me.ControlGroupbox_OccKitchStoS)
        Me.Pan_UsePhaseOcc.Controls.Add(Me.ControlGroupbox_OccKitchMtoF)
        Me.Pan_UsePhaseOcc.Controls.Add(Me.etq_Occupancy)
        Me.Pan_UsePhaseOcc.Controls.Add(Me.Label7)
        Me.Pan_UsePhaseOcc.Location = New System.Drawing.Point(29, 102)
        Me.Pan_UsePhaseOcc.Name = "Pan_UsePhaseOcc"
        Me.Pan_UsePhaseOcc.Size = New System.Drawing.Size(531, 74)
        Me.Pan_UsePhaseOcc.TabIndex = 14
        '
        'Pan_IndorConditionsUnit
        '
        Me.Pan_IndorConditionsUnit.Controls.Add(Me.Label57)
        Me.Pan_IndorConditionsUnit.Controls.Add(Me.Label45)
        Me.Pan_IndorConditionsUnit.Controls.Add(Me.Label46)
        Me.Pan_IndorConditionsUnit.Controls.Add(Me.Label52)
        Me.Pan_IndorConditionsUnit.Location = New System.Drawing.Point(305, 78)
        Me.Pan_IndorConditionsUnit.Name = "Pan_IndorConditionsUnit"
        Me.Pan_IndorConditionsUnit.Size = New System.Drawing.Size(65, 96)
        Me.Pan_IndorConditionsUnit.TabIndex = 48
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(6, 9)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(18, 13)
        Me.Label57.TabIndex = 12
        Me.Label57.Text = "°C"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(5, 71)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(30, 13)
        Me.Label45.TabIndex = 11
        Me.Label45.Text = "ac/h"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(5, 32)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(18, 13)
        Me.Label46.TabIndex = 9
        Me.Label46.Text = "°C"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(5, 50)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(30, 13)
        Me.Label52.TabIndex = 8
        Me.Label52.Text = "ac/h"
        '
        'Pan_IndorConditionsVariables
        '
        Me.Pan_IndorConditionsVariables.Controls.Add(Me.txt_thetaIntH)
        Me.Pan_IndorConditionsVariables.Controls.Add(Me.txt_nC)
        Me.Pan_IndorConditionsVariables.Controls.Add(Me.txt_nH)
        Me.Pan_IndorConditionsVariables.Controls.Add(Me.txt_thetaIntC)
        Me.Pan_IndorConditionsVariables.Location = New System.Drawing.Point(199, 79)
        Me.Pan_IndorConditionsVariables.Name = "Pan_IndorConditionsVariables"
        Me.Pan_IndorConditionsVariables.Size = New System.Drawing.Size(100, 95)
        Me.Pan_IndorConditionsVariables.TabIndex = 47
        '
        'txt_thetaIntH
        '
        Me.txt_thetaIntH.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_thetaIntH.Location = New System.Drawing.Point(2, 3)
        Me.txt_thetaIntH.Name = "txt_thetaIntH"
        Me.txt_thetaIntH.Size = New System.Drawing.Size(94, 20)
        Me.txt_thetaIntH.TabIndex = 11
        Me.txt_thetaIntH.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_nC
        '
        Me.txt_nC.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_nC.Location = New System.Drawing.Point(2, 66)
        Me.txt_nC.Name = "txt_nC"
        Me.txt_nC.Size = New System.Drawing.Size(94, 20)
        Me.txt_nC.TabIndex = 10
        Me.txt_nC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_nH
        '
        Me.txt_nH.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_nH.Location = New System.Drawing.Point(2, 45)
        Me.txt_nH.Name = "txt_nH"
        Me.txt_nH.Size = New System.Drawing.Size(94, 20)
        Me.txt_nH.TabIndex = 9
        Me.txt_nH.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_thetaIntC
        '
        Me.txt_thetaIntC.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_thetaIntC.Location = New System.Drawing.Point(2, 24)
        Me.txt_thetaIntC.Name = "txt_thetaIntC"
        Me.txt_thetaIntC.Size = New System.Drawing.Size(94, 20)
        Me.txt_thetaIntC.TabIndex = 8
        Me.txt_thetaIntC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Pan_IndorConditionsLabel
        '
        Me.Pan_IndorConditionsLabel.Controls.Add(Me.etq_thetaIntH)
        Me.Pan_IndorConditionsLabel.Controls.Add(Me.etq_nC)
        Me.Pan_IndorConditionsLabel.Controls.Add(Me.etq_nH)
        Me.Pan_IndorConditionsLabel.Controls.Add(Me.etq_thetaIntC)
        Me.Pan_IndorConditionsLabel.Location = New System.Drawing.Point(13, 79)
        Me.Pan_IndorConditionsLabel.Name = "Pan_IndorConditionsLabel"
        Me.Pan_IndorConditionsLabel.Size = New System.Drawing.Size(180, 95)
        Me.Pan_IndorConditionsLabel.TabIndex = 46
        '
        'etq_thetaIntH
        '
        Me.etq_thetaIntH.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_thetaIntH.Location = New System.Drawing.Point(5, 5)
        Me.etq_thetaIntH.Name = "etq_thetaIntH"
        Me.etq_thetaIntH.Size = New System.Drawing.Size(173, 18)
        Me.etq_thetaIntH.TabIndex = 10
        Me.etq_thetaIntH.Text = "etq_thetaIntH"
        Me.etq_thetaIntH.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_nC
        '
        Me.etq_nC.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_nC.Location = New System.Drawing.Point(5, 63)
        Me.etq_nC.Name = "etq_nC"
        Me.etq_nC.Size = New System.Drawing.Size(173, 18)
        Me.etq_nC.TabIndex = 9
        Me.etq_nC.Text = "etq_nC"
        Me.etq_nC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_nH
        '
        Me.etq_nH.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_nH.Location = New System.Drawing.Point(5, 44)
        Me.etq_nH.Name = "etq_nH"
        Me.etq_nH.Size = New System.Drawing.Size(173, 18)
        Me.etq_nH.TabIndex = 8
        Me.etq_nH.Text = "etq_nH"
        Me.etq_nH.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_thetaIntC
        '
        Me.etq_thetaIntC.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_thetaIntC.Location = New System.Drawing.Point(5, 26)
        Me.etq_thetaIntC.Name = "etq_thetaIntC"
        Me.etq_thetaIntC.Size = New System.Drawing.Size(173, 18)
        Me.etq_thetaIntC.TabIndex = 7
        Me.etq_thetaIntC.Text = "etq_thetaIntC"
        Me.etq_thetaIntC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_IndoorConditions
        '
        Me.etq_IndoorConditions.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_IndoorConditions.Location = New System.Drawing.Point(68, 34)
        Me.etq_IndoorConditions.Name = "etq_IndoorConditions"
        Me.etq_IndoorConditions.Size = New System.Drawing.Size(162, 23)
        Me.etq_IndoorConditions.TabIndex = 40
        Me.etq_IndoorConditions.Text = "etq_IndoorConditions"
        Me.etq_IndoorConditions.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox_Occupancy
        '
        Me.GroupBox_Occupancy.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox_Occupancy.Controls.Add(Me.Rad_AvgOcc)
        Me.GroupBox_Occupancy.Controls.Add(Me.Rad_UserOcc)
        Me.GroupBox_Occupancy.Location = New System.Drawing.Point(9, 203)
        Me.GroupBox_Occupancy.Name = "GroupBox_Occupancy"
        Me.GroupBox_Occupancy.Size = New System.Drawing.Size(514, 30)
        Me.GroupBox_Occupancy.TabIndex = 34
        Me.GroupBox_Occupancy.TabStop = False
        '
        'Rad_AvgOcc
        '
        Me.Rad_AvgOcc.AutoSize = True
        Me.Rad_AvgOcc.Location = New System.Drawing.Point(128, 10)
        Me.Rad_AvgOcc.Name = "Rad_AvgOcc"
        Me.Rad_AvgOcc.Size = New System.Drawing.Size(90, 17)
        Me.Rad_AvgOcc.TabIndex = 1
        Me.Rad_AvgOcc.Text = "Rad_AvgOcc"
        Me.Rad_AvgOcc.UseVisualStyleBackColor = True
        '
        'Rad_UserOcc
        '
        Me.Rad_UserOcc.AutoSize = True
        Me.Rad_UserOcc.Checked = True
        Me.Rad_UserOcc.Location = New System.Drawing.Point(22, 10)
        Me.Rad_UserOcc.Name = "Rad_UserOcc"
        Me.Rad_UserOcc.Size = New System.Drawing.Size(93, 17)
        Me.Rad_UserOcc.TabIndex = 0
        Me.Rad_UserOcc.TabStop = True
        Me.Rad_UserOcc.Text = "Rad_UserOcc"
        Me.Rad_UserOcc.UseVisualStyleBackColor = True
        '
        'etq_Occupancy
        '
        Me.etq_Occupancy.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_Occupancy.Location = New System.Drawing.Point(84, 168)
        Me.etq_Occupancy.Name = "etq_Occupancy"
        Me.etq_Occupancy.Size = New System.Drawing.Size(162, 23)
        Me.etq_Occupancy.TabIndex = 28
        Me.etq_Occupancy.Text = "etq_Occupancy"
        Me.etq_Occupancy.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(15, 12)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(111, 13)
        '
    End Sub
    
End Class
