Partial Class Frm_Main
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        '
        'Pan_TransportWoodVariables1
        '
        Me.Pan_TransportWoodVariables1.Size = New System.Drawing.Size(WPANVARIABLES, 121)
        Me.Pan_TransportWoodVariables1.TabIndex = 23
        '
        'txt_TransportWoodDistanceTruckA
        '
        Me.txt_TransportWoodDistanceTruckA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_TransportWoodDistanceTruckA.Location = New System.Drawing.Point(3, 97)
        Me.txt_TransportWoodDistanceTruckA.Name = "txt_TransportWoodDistanceTruckA"
        Me.txt_TransportWoodDistanceTruckA.Size = New System.Drawing.Size(134, HLPIDXGENERAL)
        Me.txt_TransportWoodDistanceTruckA.TabIndex = 7
        Me.txt_TransportWoodDistanceTruckA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_TransportWoodTruckA
        '
        Me.txt_TransportWoodTruckA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_TransportWoodTruckA.Location = New System.Drawing.Point(3, 76)
        Me.txt_TransportWoodTruckA.Name = "txt_TransportWoodTruckA"
        Me.txt_TransportWoodTruckA.Size = New System.Drawing.Size(134, HLPIDXGENERAL)
        Me.txt_TransportWoodTruckA.TabIndex = 6
        Me.txt_TransportWoodTruckA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_TransportWoodDistanceTrainA
        '
        Me.txt_TransportWoodDistanceTrainA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_TransportWoodDistanceTrainA.Location = New System.Drawing.Point(3, 50)
        Me.txt_TransportWoodDistanceTrainA.Name = "txt_TransportWoodDistanceTrainA"
        Me.txt_TransportWoodDistanceTrainA.Size = New System.Drawing.Size(134, HLPIDXGENERAL)
        Me.txt_TransportWoodDistanceTrainA.TabIndex = 5
        Me.txt_TransportWoodDistanceTrainA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_TransportWoodTrainA
        '
        Me.txt_TransportWoodTrainA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_TransportWoodTrainA.Location = New System.Drawing.Point(3, 29)
        Me.txt_TransportWoodTrainA.Name = "txt_TransportWoodTrainA"
        Me.txt_TransportWoodTrainA.Size = New System.Drawing.Size(134, HLPIDXGENERAL)
        Me.txt_TransportWoodTrainA.TabIndex = 4
        Me.txt_TransportWoodTrainA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_TransportTotalWoodA
        '
        Me.txt_TransportTotalWoodA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_TransportTotalWoodA.Location = New System.Drawing.Point(3, 3)
        Me.txt_TransportTotalWoodA.Name = "txt_TransportTotalWoodA"
        Me.txt_TransportTotalWoodA.Size = New System.Drawing.Size(134, HLPIDXGENERAL)
        Me.txt_TransportTotalWoodA.TabIndex = 3
        Me.txt_TransportTotalWoodA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Pan_TransportWoodLabels
        '
        Me.Pan_TransportWoodLabels.Controls.Add(Me.etq_TransportWoodDistanceTruck)
        Me.Pan_TransportWoodLabels.Controls.Add(Me.etq_TransportWoodTruck)
        Me.Pan_TransportWoodLabels.Controls.Add(Me.etq_TransportWoodDistanceTrain)
        Me.Pan_TransportWoodLabels.Controls.Add(Me.etq_TransportWoodTrain)
        Me.Pan_TransportWoodLabels.Controls.Add(Me.etq_TransportTotalWood)
        Me.Pan_TransportWoodLabels.Location = New System.Drawing.Point(12, 478)
        Me.Pan_TransportWoodLabels.Name = "Pan_TransportWoodLabels"
        Me.Pan_TransportWoodLabels.Size = New System.Drawing.Size(180, 121)
        Me.Pan_TransportWoodLabels.TabIndex = 22
        '
        'etq_TransportWoodDistanceTruck
        '
        Me.etq_TransportWoodDistanceTruck.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_TransportWoodDistanceTruck.Location = New System.Drawing.Point(4, 97)
        Me.etq_TransportWoodDistanceTruck.Name = "etq_TransportWoodDistanceTruck"
        Me.etq_TransportWoodDistanceTruck.Size = New System.Drawing.Size(173, 18)
        Me.etq_TransportWoodDistanceTruck.TabIndex = 9
        Me.etq_TransportWoodDistanceTruck.Text = "etq_TransportWoodDistanceTruck"
        Me.etq_TransportWoodDistanceTruck.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_TransportWoodTruck
        '
        Me.etq_TransportWoodTruck.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_TransportWoodTruck.Location = New System.Drawing.Point(5, 76)
        Me.etq_TransportWoodTruck.Name = "etq_TransportWoodTruck"
        Me.etq_TransportWoodTruck.Size = New System.Drawing.Size(173, 18)
        Me.etq_TransportWoodTruck.TabIndex = 8
        Me.etq_TransportWoodTruck.Text = "etq_TransportWoodTruck"
        Me.etq_TransportWoodTruck.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_TransportWoodDistanceTrain
        '
        Me.etq_TransportWoodDistanceTrain.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_TransportWoodDistanceTrain.Location = New System.Drawing.Point(5, 51)
        Me.etq_TransportWoodDistanceTrain.Name = "etq_TransportWoodDistanceTrain"
        Me.etq_TransportWoodDistanceTrain.Size = New System.Drawing.Size(173, 18)
        Me.etq_TransportWoodDistanceTrain.TabIndex = 7
        Me.etq_TransportWoodDistanceTrain.Text = "etq_TransportWoodDistanceTrain"
        Me.etq_TransportWoodDistanceTrain.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_TransportWoodTrain
        '
        Me.etq_TransportWoodTrain.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_TransportWoodTrain.Location = New System.Drawing.Point(4, 30)
        Me.etq_TransportWoodTrain.Name = "etq_TransportWoodTrain"
        Me.etq_TransportWoodTrain.Size = New System.Drawing.Size(173, 18)
        Me.etq_TransportWoodTrain.TabIndex = 6
        Me.etq_TransportWoodTrain.Text = "etq_TransportWoodTrain"
        Me.etq_TransportWoodTrain.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_TransportTotalWood
        '
        Me.etq_TransportTotalWood.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_TransportTotalWood.Location = New System.Drawing.Point(5, 3)
        Me.etq_TransportTotalWood.Name = "etq_TransportTotalWood"
        Me.etq_TransportTotalWood.Size = New System.Drawing.Size(173, 18)
        Me.etq_TransportTotalWood.TabIndex = 4
        Me.etq_TransportTotalWood.Text = "etq_TransportTotalWood"
        Me.etq_TransportTotalWood.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_TransportWood
        '
        Me.etq_TransportWood.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_TransportWood.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.etq_TransportWood.Location = New System.Drawing.Point(15, 448)
        Me.etq_TransportWood.Name = "etq_TransportWood"
        Me.etq_TransportWood.Size = New System.Drawing.Size(477, 23)
        Me.etq_TransportWood.TabIndex = 25
        Me.etq_TransportWood.Text = "etq_TransportWood"
        Me.etq_TransportWood.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pan_UnitsTransportConcrete
        '
        Me.Pan_UnitsTransportConcrete.Controls.Add(Me.etq_UnitsTransportConcreteDRegular)
        Me.Pan_UnitsTransportConcrete.Controls.Add(Me.etq_UnitsTransportConcreteMRegular)
        Me.Pan_UnitsTransportConcrete.Controls.Add(Me.etq_UnitsTransportConcreteDMixer)
        Me.Pan_UnitsTransportConcrete.Controls.Add(Me.etq_UnitsTransportConcreteMMixer)
        Me.Pan_UnitsTransportConcrete.Controls.Add(Me.etq_UnitsTransportConcreteTotal)
        Me.Pan_UnitsTransportConcrete.Location = New System.Drawing.Point(490, 318)
        Me.Pan_UnitsTransportConcrete.Name = "Pan_UnitsTransportConcrete"
        Me.Pan_UnitsTransportConcrete.Size = New System.Drawing.Size(63, 121)
        Me.Pan_UnitsTransportConcrete.TabIndex = 24
        '
        'etq_UnitsTransportConcreteDRegular
        '
        Me.etq_UnitsTransportConcreteDRegular.AutoSize = True
        Me.etq_UnitsTransportConcreteDRegular.Location = New System.Drawing.Point(3, 100)
        Me.etq_UnitsTransportConcreteDRegular.Name = "etq_UnitsTransportConcreteDRegular"
        Me.etq_UnitsTransportConcreteDRegular.Size = New System.Drawing.Size(39, 13)
        Me.etq_UnitsTransportConcreteDRegular.TabIndex = 6
        Me.etq_UnitsTransportConcreteDRegular.Text = "Label5"
        '
        'etq_UnitsTransportConcreteMRegular
        '
        Me.etq_UnitsTransportConcreteMRegular.AutoSize = True
        Me.etq_UnitsTransportConcreteMRegular.Location = New System.Drawing.Point(3, 79)
        Me.etq_UnitsTransportConcreteMRegular.Name = "etq_UnitsTransportConcreteMRegular"
        Me.etq_UnitsTransportConcreteMRegular.Size = New System.Drawing.Size(39, 13)
        Me.etq_UnitsTransportConcreteMRegular.TabIndex = 5
        Me.etq_UnitsTransportConcreteMRegular.Text = "Label5"
        '
        'etq_UnitsTransportConcreteDMixer
        '
        Me.etq_UnitsTransportConcreteDMixer.AutoSize = True
        Me.etq_UnitsTransportConcreteDMixer.Location = New System.Drawing.Point(3, 53)
        Me.etq_UnitsTransportConcreteDMixer.Name = "etq_UnitsTransportConcreteDMixer"
        Me.etq_UnitsTransportConcreteDMixer.Size = New System.Drawing.Size(39, 13)
        Me.etq_UnitsTransportConcreteDMixer.TabIndex = 4
        Me.etq_UnitsTransportConcreteDMixer.Text = "Label5"
        '
        'etq_UnitsTransportConcreteMMixer
        '
        Me.etq_UnitsTransportConcreteMMixer.AutoSize = True
        Me.etq_UnitsTransportConcreteMMixer.Location = New System.Drawing.Point(3, 32)
        Me.etq_UnitsTransportConcreteMMixer.Name = "etq_UnitsTransportConcreteMMixer"
        Me.etq_UnitsTransportConcreteMMixer.Size = New System.Drawing.Size(39, 13)
        Me.etq_UnitsTransportConcreteMMixer.TabIndex = 3
        Me.etq_UnitsTransportConcreteMMixer.Text = "Label3"
        '
        'etq_UnitsTransportConcreteTotal
        '
        Me.etq_UnitsTransportConcreteTotal.AutoSize = True
        Me.etq_UnitsTransportConcreteTotal.Location = New System.Drawing.Point(3, 6)
        Me.etq_UnitsTransportConcreteTotal.Name = "etq_UnitsTransportConcreteTotal"
        Me.etq_UnitsTransportConcreteTotal.Size = New System.Drawing.Size(39, 13)
        Me.etq_UnitsTransportConcreteTotal.TabIndex = 2
        Me.etq_UnitsTransportConcreteTotal.Text = "Label3"
        '
        'Pan_TransportConcreteVariables2
        '
        Me.Pan_TransportConcreteVariables2.Controls.Add(Me.txt_TransportConcreteDRegularB)
        Me.Pan_TransportConcreteVariables2.Controls.Add(Me.txt_TransportConcreteMRegularB)
        Me.Pan_TransportConcreteVariables2.Controls.Add(Me.txt_TransportConcreteDMixerB)
        Me.Pan_TransportConcreteVariables2.Controls.Add(Me.txt_TransportConcreteMMixerB)
        Me.Pan_TransportConcreteVariables2.Controls.Add(Me.txt_TransportConcreteTotalB)
        Me.Pan_TransportConcreteVariables2.Location = New System.Drawing.Point(344, 318)
        Me.Pan_TransportConcreteVariables2.Name = "Pan_TransportConcreteVariables2"
        Me.Pan_TransportConcreteVariables2.Size = New System.Drawing.Size(WPANVARIABLES, 121)
        Me.Pan_TransportConcreteVariables2.TabIndex = 23
        '
        'txt_TransportConcreteDRegularB
        '
        Me.txt_TransportConcreteDRegularB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_TransportConcreteDRegularB.Location = New System.Drawing.Point(3, 97)
        Me.txt_TransportConcreteDRegularB.Name = "txt_TransportConcreteDRegularB"
        Me.txt_TransportConcreteDRegularB.Size = New System.Drawing.Size(134, HLPIDXGENERAL)
        Me.txt_TransportConcreteDRegularB.TabIndex = 8
        Me.txt_TransportConcreteDRegularB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_TransportConcreteMRegularB
        '
        Me.txt_TransportConcreteMRegularB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_TransportConcreteMRegularB.Location = New System.Drawing.Point(3, 76)
        Me.txt_TransportConcreteMRegularB.Name = "txt_TransportConcreteMRegularB"
        Me.txt_TransportConcreteMRegularB.Size = New System.Drawing.Size(134, HLPIDXGENERAL)
        Me.txt_TransportConcreteMRegularB.TabIndex = 7
        Me.txt_TransportConcreteMRegularB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_TransportConcreteDMixerB
        '
        Me.txt_TransportConcreteDMixerB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_TransportConcreteDMixerB.Location = New System.Drawing.Point(3, 50)
        Me.txt_TransportConcreteDMixerB.Name = "txt_TransportConcreteDMixerB"
        Me.txt_TransportConcreteDMixerB.Size = New System.Drawing.Size(134, HLPIDXGENERAL)
        Me.txt_TransportConcreteDMixerB.TabIndex = 6
        Me.txt_TransportConcreteDMixerB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_TransportConcreteMMixerB
        '
        Me.txt_TransportConcreteMMixerB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_TransportConcreteMMixerB.Location = New System.Drawing.Point(3, 29)
        Me.txt_TransportConcreteMMixerB.Name = "txt_TransportConcreteMMixerB"
        Me.txt_TransportConcreteMMixerB.Size = New System.Drawing.Size(134, HLPIDXGENERAL)
        Me.txt_TransportConcreteMMixerB.TabIndex = 5
        Me.txt_TransportConcreteMMixerB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_TransportConcreteTotalB
        '
        Me.txt_TransportConcreteTotalB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_TransportConcreteTotalB.Location = New System.Drawing.Point(3, 3)
        Me.txt_TransportConcreteTotalB.Name = "txt_TransportConcreteTotalB"
        Me.txt_TransportConcreteTotalB.Size = New System.Drawing.Size(134, HLPIDXGENERAL)
        Me.txt_TransportConcreteTotalB.TabIndex = 4
        Me.txt_TransportConcreteTotalB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Pan_TransportConcreteVariables1
        '
        Me.Pan_TransportConcreteVariables1.Controls.Add(Me.txt_TransportConcreteDRegularA)
        Me.Pan_TransportConcreteVariables1.Controls.Add(Me.txt_TransportConcreteMRegularA)
        Me.Pan_TransportConcreteVariables1.Controls.Add(Me.txt_TransportConcreteDMixerA)
        Me.Pan_TransportConcreteVariables1.Controls.Add(Me.txt_TransportConcreteMMixerA)
        Me.Pan_TransportConcreteVariables1.Controls.Add(Me.txt_TransportConcreteTotalA)
        Me.Pan_TransportConcreteVariables1.Location = New System.Drawing.Point(198, 318)
        Me.Pan_TransportConcreteVariables1.Name = "Pan_TransportConcreteVariables1"
        Me.Pan_TransportConcreteVariables1.Size = New System.Drawing.Size(WPANVARIABLES, 121)
        Me.Pan_TransportConcreteVariables1.TabIndex = 22
        '
        'txt_TransportConcreteDRegularA
        '
        Me.txt_TransportConcreteDRegularA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_TransportConcreteDRegularA.Location = New System.Drawing.Point(3, 97)
        Me.txt_TransportConcreteDRegularA.Name = "txt_TransportConcreteDRegularA"
        Me.txt_TransportConcreteDRegularA.Size = New System.Drawing.Size(134, HLPIDXGENERAL)
        Me.txt_TransportConcreteDRegularA.TabIndex = 7
        Me.txt_TransportConcreteDRegularA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_TransportConcreteMRegularA
        '
        Me.txt_TransportConcreteMRegularA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_TransportConcreteMRegularA.Location = New System.Drawing.Point(3, 76)
        Me.txt_TransportConcreteMRegularA.Name = "txt_TransportConcreteMRegularA"
        Me.txt_TransportConcreteMRegularA.Size = New System.Drawing.Size(134, HLPIDXGENERAL)
        Me.txt_TransportConcreteMRegularA.TabIndex = 6
        Me.txt_TransportConcreteMRegularA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_TransportConcreteDMixerA
        '
        Me.txt_TransportConcreteDMixerA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_TransportConcreteDMixerA.Location = New System.Drawing.Point(3, 50)
        Me.txt_TransportConcreteDMixerA.Name = "txt_TransportConcreteDMixerA"
        Me.txt_TransportConcreteDMixerA.Size = New System.Drawing.Size(134, HLPIDXGENERAL)
        Me.txt_TransportConcreteDMixerA.TabIndex = 5
        Me.txt_TransportConcreteDMixerA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_TransportConcreteMMixerA
        '
        Me.txt_TransportConcreteMMixerA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_TransportConcreteMMixerA.Location = New System.Drawing.Point(3, 29)
        Me.txt_TransportConcreteMMixerA.Name = "txt_TransportConcreteMMixerA"
        Me.txt_TransportConcreteMMixerA.Size = New System.Drawing.Size(134, HLPIDXGENERAL)
        Me.txt_TransportConcreteMMixerA.TabIndex = 4
        Me.txt_TransportConcreteMMixerA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_TransportConcreteTotalA
        '
        Me.txt_TransportConcreteTotalA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_TransportConcreteTotalA.Location = New System.Drawing.Point(3, 3)
        Me.txt_TransportConcreteTotalA.Name = "txt_TransportConcreteTotalA"
        Me.txt_TransportConcreteTotalA.Size = New System.Drawing.Size(134, HLPIDXGENERAL)
        Me.txt_TransportConcreteTotalA.TabIndex = 3
        Me.txt_TransportConcreteTotalA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Pan_TransportConcreteLabels
        '
        Me.Pan_TransportConcreteLabels.Controls.Add(Me.etq_TransportConcreteDRegular)
        Me.Pan_TransportConcreteLabels.Controls.Add(Me.etq_TransportConcreteMRegular)
        Me.Pan_TransportConcreteLabels.Controls.Add(Me.etq_TransportConcreteDMixer)
        Me.Pan_TransportConcreteLabels.Controls.Add(Me.etq_TransportConcreteMMixer)
        Me.Pan_TransportConcreteLabels.Controls.Add(Me.etq_TransportTotalConcrete)
        Me.Pan_TransportConcreteLabels.Location = New System.Drawing.Point(12, 318)
        Me.Pan_TransportConcreteLabels.Name = "Pan_TransportConcreteLabels"
        Me.Pan_TransportConcreteLabels.Size = New System.Drawing.Size(180, 121)
        Me.Pan_TransportConcreteLabels.TabIndex = 21
        '
        'etq_TransportConcreteDRegular
        '
        Me.etq_TransportConcreteDRegular.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_TransportConcreteDRegular.Location = New System.Drawing.Point(4, 97)
        Me.etq_TransportConcreteDRegular.Name = "etq_TransportConcreteDRegular"
        Me.etq_TransportConcreteDRegular.Size = New System.Drawing.Size(173, 18)
        Me.etq_TransportConcreteDRegular.TabIndex = 9
        Me.etq_TransportConcreteDRegular.Text = "etq_TransportConcreteDRegular"
        Me.etq_TransportConcreteDRegular.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_TransportConcreteMRegular
        '
        Me.etq_TransportConcreteMRegular.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_TransportConcreteMRegular.Location = New System.Drawing.Point(5, 76)
        Me.etq_TransportConcreteMRegular.Name = "etq_TransportConcreteMRegular"
        Me.etq_TransportConcreteMRegular.Size = New System.Drawing.Size(173, 18)
        Me.etq_TransportConcreteMRegular.TabIndex = 8
        Me.etq_TransportConcreteMRegular.Text = "etq_TransportConcreteMRegular"
        Me.etq_TransportConcreteMRegular.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_TransportConcreteDMixer
        '
        Me.etq_TransportConcreteDMixer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_TransportConcreteDMixer.Location = New System.Drawing.Point(5, 51)
        Me.etq_TransportConcreteDMixer.Name = "etq_TransportConcreteDMixer"
        Me.etq_TransportConcreteDMixer.Size = New System.Drawing.Size(173, 18)
        Me.etq_TransportConcreteDMixer.TabIndex = 7
        Me.etq_TransportConcreteDMixer.Text = "etq_TransportConcreteDMixer"
        Me.etq_TransportConcreteDMixer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_TransportConcreteMMixer
        '
        Me.etq_TransportConcreteMMixer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_TransportConcreteMMixer.Location = New System.Drawing.Point(4, 30)
        Me.etq_TransportConcreteMMixer.Name = "etq_TransportConcreteMMixer"
        Me.etq_TransportConcreteMMixer.Size = New System.Drawing.Size(173, 18)
        Me.etq_TransportConcreteMMixer.TabIndex = 6
        Me.etq_TransportConcreteMMixer.Text = "etq_TransportConcreteMMixer"
        Me.etq_TransportConcreteMMixer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_TransportTotalConcrete
        '
        Me.etq_TransportTotalConcrete.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_TransportTotalConcrete.Location = New System.Drawing.Point(5, 3)
        Me.etq_TransportTotalConcrete.Name = "etq_TransportTotalConcrete"
        Me.etq_TransportTotalConcrete.Size = New System.Drawing.Size(173, 18)
        Me.etq_TransportTotalConcrete.TabIndex = 4
        Me.etq_TransportTotalConcrete.Text = "etq_TransportTotalConcrete"
        Me.etq_TransportTotalConcrete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 13)
        Me.Label1.TabIndex = HLPIDXGENERAL
        Me.Label1.Text = "Transport"
        Me.Label1.Visible = False
        '
        'Pan_TransportSteelVariables2
        '
        Me.Pan_TransportSteelVariables2.Controls.Add(Me.txt_TransportSteelAverageDistB)
        Me.Pan_TransportSteelVariables2.Controls.Add(Me.txt_TransportSteelDistanceTruckB)
        Me.Pan_TransportSteelVariables2.Controls.Add(Me.txt_TransportSteelTruckB)
        Me.Pan_TransportSteelVariables2.Controls.Add(Me.txt_TransportSteelDistanceTrainB)
        Me.Pan_TransportSteelVariables2.Controls.Add(Me.txt_TransportSteelElectricTrainB)
        Me.Pan_TransportSteelVariables2.Controls.Add(Me.cmb_TransportSteelMethodB)
        Me.Pan_TransportSteelVariables2.Controls.Add(Me.txt_TransportTotalSteelB)
        Me.Pan_TransportSteelVariables2.Location = New System.Drawing.Point(344, 93)
        Me.Pan_TransportSteelVariables2.Name = "Pan_TransportSteelVariables2"
        Me.Pan_TransportSteelVariables2.Size = New System.Drawing.Size(WPANVARIABLES, 180)
        Me.Pan_TransportSteelVariables2.TabIndex = 19
        '
        'txt_TransportSteelAverageDistB
        '
        Me.txt_TransportSteelAverageDistB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_TransportSteelAverageDistB.Location = New System.Drawing.Point(3, 152)
        Me.txt_TransportSteelAverageDistB.Name = "txt_TransportSteelAverageDistB"
        Me.txt_TransportSteelAverageDistB.Size = New System.Drawing.Size(134, HLPIDXGENERAL)
        Me.txt_TransportSteelAverageDistB.TabIndex = 12
        Me.txt_TransportSteelAverageDistB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_TransportSteelDistanceTruckB
        '
        Me.txt_TransportSteelDistanceTruckB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_TransportSteelDistanceTruckB.Location = New System.Drawing.Point(3, 126)
        Me.txt_TransportSteelDistanceTruckB.Name = "txt_TransportSteelDistanceTruckB"
        Me.txt_TransportSteelDistanceTruckB.Size = New System.Drawing.Size(134, HLPIDXGENERAL)
        Me.txt_TransportSteelDistanceTruckB.TabIndex = 11
        Me.txt_TransportSteelDistanceTruckB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_TransportSteelTruckB
        '
        Me.txt_TransportSteelTruckB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_TransportSteelTruckB.Location = New System.Drawing.Point(3, 105)
        Me.txt_TransportSteelTruckB.Name = "txt_TransportSteelTruckB"
        Me.txt_TransportSteelTruckB.Size = New System.Drawing.Size(134, HLPIDXGENERAL)
        Me.txt_TransportSteelTruckB.TabIndex = 10
        Me.txt_TransportSteelTruckB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_TransportSteelDistanceTrainB
        '
        Me.txt_TransportSteelDistanceTrainB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_TransportSteelDistanceTrainB.Location = New System.Drawing.Point(3, 79)
        Me.txt_TransportSteelDistanceTrainB.Name = "txt_TransportSteelDistanceTrainB"
        Me.txt_TransportSteelDistanceTrainB.Size = New System.Drawing.Size(134, HLPIDXGENERAL)
        Me.txt_TransportSteelDistanceTrainB.TabIndex = 9
        Me.txt_TransportSteelDistanceTrainB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_TransportSteelElectricTrainB
        '
        Me.txt_TransportSteelElectricTrainB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_TransportSteelElectricTrainB.Location = New System.Drawing.Point(3, 58)
        Me.txt_TransportSteelElectricTrainB.Name = "txt_TransportSteelElectricTrainB"
        Me.txt_TransportSteelElectricTrainB.Size = New System.Drawing.Size(134, HLPIDXGENERAL)
        Me.txt_TransportSteelElectricTrainB.TabIndex = 8
        Me.txt_TransportSteelElectricTrainB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmb_TransportSteelMethodB
        '
        Me.cmb_TransportSteelMethodB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmb_TransportSteelMethodB.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb_TransportSteelMethodB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_TransportSteelMethodB.FormattingEnabled = True
        Me.cmb_TransportSteelMethodB.Location = New System.Drawing.Point(4, 31)
        Me.cmb_TransportSteelMethodB.Name = "cmb_TransportSteelMethodB"
        Me.cmb_TransportSteelMethodB.Size = New System.Drawing.Size(133, 21)
        Me.cmb_TransportSteelMethodB.TabIndex = 7
        '
        'txt_TransportTotalSteelB
        '
        Me.txt_TransportTotalSteelB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_TransportTotalSteelB.Location = New System.Drawing.Point(3, 3)
        Me.txt_TransportTotalSteelB.Name = "txt_TransportTotalSteelB"
        Me.txt_TransportTotalSteelB.Size = New System.Drawing.Size(134, HLPIDXGENERAL)
        Me.txt_TransportTotalSteelB.TabIndex = 2
        Me.txt_TransportTotalSteelB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Pan_UnitsTransportSteel
        '
        Me.Pan_UnitsTransportSteel.Controls.Add(Me.etq_UnitsTransportSteelAverageDistance)
        Me.Pan_UnitsTransportSteel.Controls.Add(Me.etq_UnitsTransportSteelDistanceTruck)
        Me.Pan_UnitsTransportSteel.Controls.Add(Me.etq_UnitsTransportSteelTruck)
        Me.Pan_UnitsTransportSteel.Controls.Add(Me.etq_UnitsTransportSteelDistanceTrain)
        Me.Pan_UnitsTransportSteel.Controls.Add(Me.etq_UnitsTranportSteelTrain)
        Me.Pan_UnitsTransportSteel.Controls.Add(Me.etq_UnitsTransportSteelTotal)
        Me.Pan_UnitsTransportSteel.Location = New System.Drawing.Point(490, 93)
        Me.Pan_UnitsTransportSteel.Name = "Pan_UnitsTransportSteel"
        Me.Pan_UnitsTransportSteel.Size = New System.Drawing.Size(63, 180)
        Me.Pan_UnitsTransportSteel.TabIndex = 18
        '
        'etq_UnitsTransportSteelAverageDistance
        '
        Me.etq_UnitsTransportSteelAverageDistance.AutoSize = True
        Me.etq_UnitsTransportSteelAverageDistance.Location = New System.Drawing.Point(3, 155)
        Me.etq_UnitsTransportSteelAverageDistance.Name = "etq_UnitsTransportSteelAverageDistance"
        Me.etq_UnitsTransportSteelAverageDistance.Size = New System.Drawing.Size(39, 13)
        Me.etq_UnitsTransportSteelAverageDistance.TabIndex = 5
        Me.etq_UnitsTransportSteelAverageDistance.Text = "Label3"
        '
        'etq_UnitsTransportSteelDistanceTruck
        '
        Me.etq_UnitsTransportSteelDistanceTruck.AutoSize = True
        Me.etq_UnitsTransportSteelDistanceTruck.Location = New System.Drawing.Point(3, 129)
        Me.etq_UnitsTransportSteelDistanceTruck.Name = "etq_UnitsTransportSteelDistanceTruck"
        Me.etq_UnitsTransportSteelDistanceTruck.Size = New System.Drawing.Size(39, 13)
        Me.etq_UnitsTransportSteelDistanceTruck.TabIndex = 4
        Me.etq_UnitsTransportSteelDistanceTruck.Text = "Label3"
        '
        'etq_UnitsTransportSteelTruck
        '
        Me.etq_UnitsTransportSteelTruck.AutoSize = True
        Me.etq_UnitsTransportSteelTruck.Location = New System.Drawing.Point(3, 108)
        Me.etq_UnitsTransportSteelTruck.Name = "etq_UnitsTransportSteelTruck"
        Me.etq_UnitsTransportSteelTruck.Size = New System.Drawing.Size(39, 13)
        Me.etq_UnitsTransportSteelTruck.TabIndex = 3
        Me.etq_UnitsTransportSteelTruck.Text = "Label3"
        '
        'etq_UnitsTransportSteelDistanceTrain
        '
        Me.etq_UnitsTransportSteelDistanceTrain.AutoSize = True
        Me.etq_UnitsTransportSteelDistanceTrain.Location = New System.Drawing.Point(3, 82)
        Me.etq_UnitsTransportSteelDistanceTrain.Name = "etq_UnitsTransportSteelDistanceTrain"
        Me.etq_UnitsTransportSteelDistanceTrain.Size = New System.Drawing.Size(39, 13)
        Me.etq_UnitsTransportSteelDistanceTrain.TabIndex = 2
        Me.etq_UnitsTransportSteelDistanceTrain.Text = "Label3"
        '
        'etq_UnitsTranportSteelTrain
        '
        Me.etq_UnitsTranportSteelTrain.AutoSize = True
        Me.etq_UnitsTranportSteelTrain.Location = New System.Drawing.Point(3, 61)
        Me.etq_UnitsTranportSteelTrain.Name = "etq_UnitsTranportSteelTrain"
        Me.etq_UnitsTranportSteelTrain.Size = New System.Drawing.Size(39, 13)
        Me.etq_UnitsTranportSteelTrain.TabIndex = 1
        Me.etq_UnitsTranportSteelTrain.Text = "Label3"
        '
        'etq_UnitsTransportSteelTotal
        '
        Me.etq_UnitsTransportSteelTotal.AutoSize = True
        Me.etq_UnitsTransportSteelTotal.Location = New System.Drawing.Point(3, 6)
        Me.etq_UnitsTransportSteelTotal.Name = "etq_UnitsTransportSteelTotal"
        Me.etq_UnitsTransportSteelTotal.Size = New System.Drawing.Size(39, 13)
        Me.etq_UnitsTransportSteelTotal.TabIndex = 0
        Me.etq_UnitsTransportSteelTotal.Text = "Label3"
        '
        'Pan_TransportSteelVariables1
        '
        Me.Pan_TransportSteelVariables1.Controls.Add(Me.txt_TransportSteelAverageDistA)
        Me.Pan_TransportSteelVariables1.Controls.Add(Me.txt_TransportSteelDistanceTruckA)
        Me.Pan_TransportSteelVariables1.Controls.Add(Me.txt_TransportSteelTruckA)
        Me.Pan_TransportSteelVariables1.Controls.Add(Me.txt_TransportSteelDistanceTrainA)
        Me.Pan_TransportSteelVariables1.Controls.Add(Me.txt_TransportSteelElectricTrainA)
        Me.Pan_TransportSteelVariables1.Controls.Add(Me.cmb_TransportSteelMethodA)
        Me.Pan_TransportSteelVariables1.Controls.Add(Me.txt_TransportTotalSteelA)
        Me.Pan_TransportSteelVariables1.Location = New System.Drawing.Point(198, 93)
        Me.Pan_TransportSteelVariables1.Name = "Pan_TransportSteelVariables1"
        Me.Pan_TransportSteelVariables1.Size = New System.Drawing.Size(WPANVARIABLES, 180)
        Me.Pan_TransportSteelVariables1.TabIndex = 17
        '
        'txt_TransportSteelAverageDistA
        '
        Me.txt_TransportSteelAverageDistA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_TransportSteelAverageDistA.Location = New System.Drawing.Point(3, 152)
        Me.txt_TransportSteelAverageDistA.Name = "txt_TransportSteelAverageDistA"
        Me.txt_TransportSteelAverageDistA.Size = New System.Drawing.Size(134, HLPIDXGENERAL)
        Me.txt_TransportSteelAverageDistA.TabIndex = 12
        Me.txt_TransportSteelAverageDistA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_TransportSteelDistanceTruckA
        '
        Me.txt_TransportSteelDistanceTruckA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_TransportSteelDistanceTruckA.Location = New System.Drawing.Point(3, 126)
        Me.txt_TransportSteelDistanceTruckA.Name = "txt_TransportSteelDistanceTruckA"
        Me.txt_TransportSteelDistanceTruckA.Size = New System.Drawing.Size(134, HLPIDXGENERAL)
        Me.txt_TransportSteelDistanceTruckA.TabIndex = 11
        Me.txt_TransportSteelDistanceTruckA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_TransportSteelTruckA
        '
        Me.txt_TransportSteelTruckA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_TransportSteelTruckA.Location = New System.Drawing.Point(3, 105)
        Me.txt_TransportSteelTruckA.Name = "txt_TransportSteelTruckA"
        Me.txt_TransportSteelTruckA.Size = New System.Drawing.Size(134, HLPIDXGENERAL)
        Me.txt_TransportSteelTruckA.TabIndex = 10
        Me.txt_TransportSteelTruckA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_TransportSteelDistanceTrainA
        '
        Me.txt_TransportSteelDistanceTrainA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_TransportSteelDistanceTrainA.Location = New System.Drawing.Point(3, 79)
        Me.txt_TransportSteelDistanceTrainA.Name = "txt_TransportSteelDistanceTrainA"
        Me.txt_TransportSteelDistanceTrainA.Size = New System.Drawing.Size(134, HLPIDXGENERAL)
        Me.txt_TransportSteelDistanceTrainA.TabIndex = 9
        Me.txt_TransportSteelDistanceTrainA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_TransportSteelElectricTrainA
        '
        Me.txt_TransportSteelElectricTrainA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_TransportSteelElectricTrainA.Location = New System.Drawing.Point(3, 58)
        Me.txt_TransportSteelElectricTrainA.Name = "txt_TransportSteelElectricTrainA"
        Me.txt_TransportSteelElectricTrainA.Size = New System.Drawing.Size(134, HLPIDXGENERAL)
        Me.txt_TransportSteelElectricTrainA.TabIndex = 8
        Me.txt_TransportSteelElectricTrainA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmb_TransportSteelMethodA
        '
        Me.cmb_TransportSteelMethodA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmb_TransportSteelMethodA.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb_TransportSteelMethodA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_TransportSteelMethodA.FormattingEnabled = True
        Me.cmb_TransportSteelMethodA.Location = New System.Drawing.Point(4, 31)
        Me.cmb_TransportSteelMethodA.Name = "cmb_TransportSteelMethodA"
        Me.cmb_TransportSteelMethodA.Size = New System.Drawing.Size(133, 21)
        Me.cmb_TransportSteelMethodA.TabIndex = 7
        '
        'txt_TransportTotalSteelA
        '
        Me.txt_TransportTotalSteelA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_TransportTotalSteelA.Location = New System.Drawing.Point(3, 3)
        Me.txt_TransportTotalSteelA.Name = "txt_TransportTotalSteelA"
        Me.txt_TransportTotalSteelA.Size = New System.Drawing.Size(134, HLPIDXGENERAL)
        Me.txt_TransportTotalSteelA.TabIndex = 2
        Me.txt_TransportTotalSteelA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Pan_TransportSteelLabels
        '
        Me.Pan_TransportSteelLabels.Controls.Add(Me.etq_TransportSteelAverageDistance)
        Me.Pan_TransportSteelLabels.Controls.Add(Me.etq_TransportSteelDistanceTruck)
        Me.Pan_TransportSteelLabels.Controls.Add(Me.etq_TransportSteelTruck)
        Me.Pan_TransportSteelLabels.Controls.Add(Me.etq_TransportSteelDistanceTrain)
        Me.Pan_TransportSteelLabels.Controls.Add(Me.etq_TransportSteelElectricTrain)
        Me.Pan_TransportSteelLabels.Controls.Add(Me.etq_TransportSteelMethod)
        Me.Pan_TransportSteelLabels.Controls.Add(Me.etq_TransportTotalSteel)
        Me.Pan_TransportSteelLabels.Location = New System.Drawing.Point(12, 93)
        Me.Pan_TransportSteelLabels.Name = "Pan_TransportSteelLabels"
        Me.Pan_TransportSteelLabels.Size = New System.Drawing.Size(180, 180)
        Me.Pan_TransportSteelLabels.TabIndex = 16
        '
        'etq_TransportSteelAverageDistance
        '
        Me.etq_TransportSteelAverageDistance.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_TransportSteelAverageDistance.Location = New System.Drawing.Point(5, 152)
        Me.etq_TransportSteelAverageDistance.Name = "etq_TransportSteelAverageDistance"
        Me.etq_TransportSteelAverageDistance.Size = New System.Drawing.Size(173, 18)
        Me.etq_TransportSteelAverageDistance.TabIndex = 9
        Me.etq_TransportSteelAverageDistance.Text = "etq_TransportSteelAverageDistance"
        Me.etq_TransportSteelAverageDistance.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_TransportSteelDistanceTruck
        '
        Me.etq_TransportSteelDistanceTruck.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_TransportSteelDistanceTruck.Location = New System.Drawing.Point(4, 126)
        Me.etq_TransportSteelDistanceTruck.Name = "etq_TransportSteelDistanceTruck"
        Me.etq_TransportSteelDistanceTruck.Size = New System.Drawing.Size(173, 18)
        Me.etq_TransportSteelDistanceTruck.TabIndex = 8
        Me.etq_TransportSteelDistanceTruck.Text = "etq_TransportSteelDistanceTruck"
        Me.etq_TransportSteelDistanceTruck.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_TransportSteelTruck
        '
        Me.etq_TransportSteelTruck.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_TransportSteelTruck.Location = New System.Drawing.Point(4, 105)
        Me.etq_TransportSteelTruck.Name = "etq_TransportSteelTruck"
        Me.etq_TransportSteelTruck.Size = New System.Drawing.Size(173, 18)
        Me.etq_TransportSteelTruck.TabIndex = 7
        Me.etq_TransportSteelTruck.Text = "etq_TransportSteelTruck"
        Me.etq_TransportSteelTruck.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_TransportSteelDistanceTrain
        '
        Me.etq_TransportSteelDistanceTrain.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_TransportSteelDistanceTrain.Location = New System.Drawing.Point(4, 79)
        Me.etq_TransportSteelDistanceTrain.Name = "etq_TransportSteelDistanceTrain"
        Me.etq_TransportSteelDistanceTrain.Size = New System.Drawing.Size(173, 18)
        Me.etq_TransportSteelDistanceTrain.TabIndex = 6
        Me.etq_TransportSteelDistanceTrain.Text = "etq_TransportSteelDistanceTrain"
        Me.etq_TransportSteelDistanceTrain.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_TransportSteelElectricTrain
        '
        Me.etq_TransportSteelElectricTrain.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_TransportSteelElectricTrain.Location = New System.Drawing.Point(4, 58)
        Me.etq_TransportSteelElectricTrain.Name = "etq_TransportSteelElectricTrain"
        Me.etq_TransportSteelElectricTrain.Size = New System.Drawing.Size(173, 18)
        Me.etq_TransportSteelElectricTrain.TabIndex = 5
        Me.etq_TransportSteelElectricTrain.Text = "etq_TransportSteelElectricTrain"
        Me.etq_TransportSteelElectricTrain.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_TransportSteelMethod
        '
        Me.etq_TransportSteelMethod.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_TransportSteelMethod.Location = New System.Drawing.Point(4, 31)
        Me.etq_TransportSteelMethod.Name = "etq_TransportSteelMethod"
        Me.etq_TransportSteelMethod.Size = New System.Drawing.Size(173, 18)
        Me.etq_TransportSteelMethod.TabIndex = 4
        Me.etq_TransportSteelMethod.Text = "etq_TransportSteelMethod"
        Me.etq_TransportSteelMethod.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_TransportTotalSteel
        '
        Me.etq_TransportTotalSteel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_TransportTotalSteel.Location = New System.Drawing.Point(4, 3)
        Me.etq_TransportTotalSteel.Name = "etq_TransportTotalSteel"
        Me.etq_TransportTotalSteel.Size = New System.Drawing.Size(173, 18)
        Me.etq_TransportTotalSteel.TabIndex = 3
        Me.etq_TransportTotalSteel.Text = "etq_TransportTotalSteel"
        Me.etq_TransportTotalSteel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_TransportConcrete
        '
        Me.etq_TransportConcrete.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_TransportConcrete.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.etq_TransportConcrete.Location = New System.Drawing.Point(16, 281)
        Me.etq_TransportConcrete.Name = "etq_TransportConcrete"
        Me.etq_TransportConcrete.Size = New System.Drawing.Size(477, 23)
        Me.etq_TransportConcrete.TabIndex = 15
        Me.etq_TransportConcrete.Text = "etq_TransportConcrete"
        Me.etq_TransportConcrete.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'etq_TransportSolutionB
        '
        Me.etq_TransportSolutionB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.etq_TransportSolutionB.Location = New System.Drawing.Point(243, 39)
        Me.etq_TransportSolutionB.Name = "etq_TransportSolutionB"
        Me.etq_TransportSolutionB.Size = New System.Drawing.Size(79, 23)
        Me.etq_TransportSolutionB.TabIndex = 14
        Me.etq_TransportSolutionB.Text = "SolutionB"
        Me.etq_TransportSolutionB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'etq_TransportSolutionA
        '
        Me.etq_TransportSolutionA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.etq_TransportSolutionA.Location = New System.Drawing.Point(164, 39)
        Me.etq_TransportSolutionA.Name = "etq_TransportSolutionA"
        Me.etq_TransportSolutionA.Size = New System.Drawing.Size(79, 23)
        Me.etq_TransportSolutionA.TabIndex = 13
        Me.etq_TransportSolutionA.Text = "SolutionA"
        Me.etq_TransportSolutionA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'etq_TransportSteel
        '
        Me.etq_TransportSteel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_TransportSteel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.etq_TransportSteel.Location = New System.Drawing.Point(17, 64)
        Me.etq_TransportSteel.Name = "etq_TransportSteel"
        Me.etq_TransportSteel.Size = New System.Drawing.Size(477, 23)
        Me.etq_TransportSteel.TabIndex = 12
        Me.etq_TransportSteel.Text = "etq_TransportSteel"
        Me.etq_TransportSteel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pan_Post
        '
        Me.Pan_Post.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pan_Post.BackColor = System.Drawing.Color.LightBlue
        Me.Pan_Post.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_Post.Controls.Add(Me.Vscroll_Post)
        Me.Pan_Post.Controls.Add(Me.opt_NdC)
        Me.Pan_Post.Controls.Add(Me.Pan_OptionsGraphRadial)
        Me.Pan_Post.Controls.Add(Me.etq_OptionsGraphRadial)
        Me.Pan_Post.Controls.Add(Me.etq_GraphRadial)
        Me.Pan_Post.Controls.Add(Me.Pan_GraphRadial)
        Me.Pan_Post.Controls.Add(Me.Pan_Composante)
        Me.Pan_Post.Controls.Add(Me.opt_GraphRadial)
        Me.Pan_Post.Controls.Add(Me.lst_type_ComboBox)
        Me.Pan_Post.Controls.Add(Me.Pan_OptionsT)
        Me.Pan_Post.Controls.Add(Me.etq_OptionsT)
        Me.Pan_Post.Controls.Add(Me.Pan_NdC)
        Me.Pan_Post.Controls.Add(Me.etq_NDC)
        Me.Pan_Post.Controls.Add(Me.etq_Affichage)
        Me.Pan_Post.Controls.Add(Me.Pan_ClipBoard)
        Me.Pan_Post.Controls.Add(Me.etq_ClipBoard)
        Me.Pan_Post.Controls.Add(Me.etq_Options)
        Me.Pan_Post.Controls.Add(Me.Pan_Options)
        Me.Pan_Post.Controls.Add(Me.img_Comment)
        Me.Pan_Post.Controls.Add(Me.img_Shadow)
        Me.Pan_Post.Controls.Add(Me.opt_Tableau)
        Me.Pan_Post.Controls.Add(Me.opt_Graphe)
        Me.Pan_Post.Controls.Add(Me.lst_Phase)
        Me.Pan_Post.Controls.Add(Me.img_Post)
        Me.Pan_Post.Location = New System.Drawing.Point(577, 99)
        Me.Pan_Post.Name = "Pan_Post"
        Me.Pan_Post.Size = New System.Drawing.Size(339, 233)
        Me.Pan_Post.TabIndex = 11
        '
        'Vscroll_Post
        '
        Me.Vscroll_Post.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Vscroll_Post.Location = New System.Drawing.Point(315, 6)
        Me.Vscroll_Post.Name = "Vscroll_Post"
        Me.Vscroll_Post.Size = New System.Drawing.Size(19, 219)
        Me.Vscroll_Post.TabIndex = 28
        '
        'opt_NdC
        '
        Me.opt_NdC.Appearance = System.Windows.Forms.Appearance.Button
        Me.opt_NdC.Image = My.Resources.Resources.ACB_ToolNDC_64
        Me.opt_NdC.Location = New System.Drawing.Point(3, 72)
        Me.opt_NdC.Name = "opt_NdC"
        Me.opt_NdC.Size = New System.Drawing.Size(64, 64)
        Me.opt_NdC.TabIndex = 37
        Me.opt_NdC.TabStop = True
        Me.opt_NdC.UseVisualStyleBackColor = True
        '
        'Pan_OptionsGraphRadial
        '
        Me.Pan_OptionsGraphRadial.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_OptionsGraphRadial.Controls.Add(Me.Chk_Legend)
        Me.Pan_OptionsGraphRadial.Location = New System.Drawing.Point(4, 673)
        Me.Pan_OptionsGraphRadial.Name = "Pan_OptionsGraphRadial"
        Me.Pan_OptionsGraphRadial.Size = New System.Drawing.Size(130, 34)
        Me.Pan_OptionsGraphRadial.TabIndex = 36
        '
        'Chk_Legend
        '
        Me.Chk_Legend.AutoSize = True
        Me.Chk_Legend.Checked = True
        Me.Chk_Legend.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Chk_Legend.Location = New System.Drawing.Point(6, 9)
        Me.Chk_Legend.Name = "Chk_Legend"
        Me.Chk_Legend.Size = New System.Drawing.Size(87, 17)
        Me.Chk_Legend.TabIndex = 21
        Me.Chk_Legend.Text = "Chk_Legend"
        Me.Chk_Legend.UseVisualStyleBackColor = True
        '
        'etq_OptionsGraphRadial
        '
        Me.etq_OptionsGraphRadial.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.etq_OptionsGraphRadial.Location = New System.Drawing.Point(4, 649)
        Me.etq_OptionsGraphRadial.Name = "etq_OptionsGraphRadial"
        Me.etq_OptionsGraphRadial.Size = New System.Drawing.Size(130, 21)
        Me.etq_OptionsGraphRadial.TabIndex = 35
        Me.etq_OptionsGraphRadial.Text = "etq_OptionsGraphRadial"
        Me.etq_OptionsGraphRadial.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'etq_GraphRadial
        '
        Me.etq_GraphRadial.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.etq_GraphRadial.Location = New System.Drawing.Point(4, 357)
    End Sub
End Class
