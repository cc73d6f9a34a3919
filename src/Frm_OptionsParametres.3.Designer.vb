Partial Class Frm_OptionsParametres
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'etq_RERSteelPlate
        '
        Me.etq_RERSteelPlate.Location = New System.Drawing.Point(3, 5)
        Me.etq_RERSteelPlate.Name = "etq_RERSteelPlate"
        Me.etq_RERSteelPlate.Size = New System.Drawing.Size(297, 18)
        Me.etq_RERSteelPlate.TabIndex = 19
        Me.etq_RERSteelPlate.Text = "etq_RERSteelPlate"
        Me.etq_RERSteelPlate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Text_RERSteelPlate
        '
        Me.Text_RERSteelPlate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_RERSteelPlate.Location = New System.Drawing.Point(306, 5)
        Me.Text_RERSteelPlate.Name = "Text_RERSteelPlate"
        Me.Text_RERSteelPlate.Size = New System.Drawing.Size(83, 20)
        Me.Text_RERSteelPlate.TabIndex = 18
        Me.Text_RERSteelPlate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Pan_German
        ' 
        Me.Pan_German.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pan_German.BackColor = System.Drawing.Color.MediumTurquoise
        Me.Pan_German.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_German.Controls.Add(Me.etq_DEGluedLaminatedTimberPE)
        Me.Pan_German.Controls.Add(Me.etq_DEConcreteC20_25PE)
        Me.Pan_German.Controls.Add(Me.Text_DEConcreteC20_25PE)
        Me.Pan_German.Controls.Add(Me.Text_DEConcreteC30_37PE)
        Me.Pan_German.Controls.Add(Me.Text_DEGluedLaminatedTimberPE)
        Me.Pan_German.Controls.Add(Me.etq_DEConcreteC30_37PE)
        Me.Pan_German.Location = New System.Drawing.Point(16, 102)
        Me.Pan_German.Name = "Pan_German"
        Me.Pan_German.Size = New System.Drawing.Size(491, 41)
        Me.Pan_German.TabIndex = 43
        ' 
        ' etq_DEGluedLaminatedTimberPE
        ' 
        Me.etq_DEGluedLaminatedTimberPE.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_DEGluedLaminatedTimberPE.Location = New System.Drawing.Point(5, 48)
        Me.etq_DEGluedLaminatedTimberPE.Name = "etq_DEGluedLaminatedTimberPE"
        Me.etq_DEGluedLaminatedTimberPE.Size = New System.Drawing.Size(295, 18)
        Me.etq_DEGluedLaminatedTimberPE.TabIndex = 40
        Me.etq_DEGluedLaminatedTimberPE.Text = "etq_DEGluedLaminatedTimberPE"
        Me.etq_DEGluedLaminatedTimberPE.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' etq_DEConcreteC20_25PE
        ' 
        Me.etq_DEConcreteC20_25PE.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_DEConcreteC20_25PE.Location = New System.Drawing.Point(3, 4)
        Me.etq_DEConcreteC20_25PE.Name = "etq_DEConcreteC20_25PE"
        Me.etq_DEConcreteC20_25PE.Size = New System.Drawing.Size(297, 18)
        Me.etq_DEConcreteC20_25PE.TabIndex = 20
        Me.etq_DEConcreteC20_25PE.Text = "etq_DEConcreteC20_25PE"
        Me.etq_DEConcreteC20_25PE.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' Text_DEConcreteC20_25PE
        ' 
        Me.Text_DEConcreteC20_25PE.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_DEConcreteC20_25PE.Location = New System.Drawing.Point(306, 4)
        Me.Text_DEConcreteC20_25PE.Name = "Text_DEConcreteC20_25PE"
        Me.Text_DEConcreteC20_25PE.Size = New System.Drawing.Size(83, 20)
        Me.Text_DEConcreteC20_25PE.TabIndex = 19
        Me.Text_DEConcreteC20_25PE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        ' 
        ' Text_DEConcreteC30_37PE
        ' 
        Me.Text_DEConcreteC30_37PE.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_DEConcreteC30_37PE.Location = New System.Drawing.Point(306, 26)
        Me.Text_DEConcreteC30_37PE.Name = "Text_DEConcreteC30_37PE"
        Me.Text_DEConcreteC30_37PE.Size = New System.Drawing.Size(83, 20)
        Me.Text_DEConcreteC30_37PE.TabIndex = 35
        Me.Text_DEConcreteC30_37PE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        ' 
        ' Text_DEGluedLaminatedTimberPE
        ' 
        Me.Text_DEGluedLaminatedTimberPE.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_DEGluedLaminatedTimberPE.Location = New System.Drawing.Point(306, 48)
        Me.Text_DEGluedLaminatedTimberPE.Name = "Text_DEGluedLaminatedTimberPE"
        Me.Text_DEGluedLaminatedTimberPE.Size = New System.Drawing.Size(83, 20)
        Me.Text_DEGluedLaminatedTimberPE.TabIndex = 37
        Me.Text_DEGluedLaminatedTimberPE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        ' 
        ' etq_DEConcreteC30_37PE
        ' 
        Me.etq_DEConcreteC30_37PE.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_DEConcreteC30_37PE.Location = New System.Drawing.Point(5, TOPSOLUTION)
        Me.etq_DEConcreteC30_37PE.Name = "etq_DEConcreteC30_37PE"
        Me.etq_DEConcreteC30_37PE.Size = New System.Drawing.Size(295, 18)
        Me.etq_DEConcreteC30_37PE.TabIndex = 36
        Me.etq_DEConcreteC30_37PE.Text = "etq_DEConcreteC30_37PE"
        Me.etq_DEConcreteC30_37PE.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Pan_Other
        ' 
        Me.Pan_Other.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pan_Other.BackColor = System.Drawing.Color.SandyBrown
        Me.Pan_Other.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_Other.Controls.Add(Me.etq_TransportConcreteTruck)
        Me.Pan_Other.Controls.Add(Me.text_TransportConcreteTruck)
        Me.Pan_Other.Controls.Add(Me.etq_TransportTrain)
        Me.Pan_Other.Controls.Add(Me.Text_TransportTrain)
        Me.Pan_Other.Controls.Add(Me.etq_CorrLCIA)
        Me.Pan_Other.Controls.Add(Me.Text_CorrLCIA)
        Me.Pan_Other.Controls.Add(Me.etq_CreditWasteIncineration)
        Me.Pan_Other.Controls.Add(Me.Text_CreditWasteIncineration)
        Me.Pan_Other.Controls.Add(Me.etq_SteelBuildingDemolitionImpact)
        Me.Pan_Other.Controls.Add(Me.Text_SteelBuildingDemolitionImpact)
        Me.Pan_Other.Location = New System.Drawing.Point(16, 184)
        Me.Pan_Other.Name = "Pan_Other"
        Me.Pan_Other.Size = New System.Drawing.Size(491, 46)
        Me.Pan_Other.TabIndex = 44
        ' 
        ' etq_TransportConcreteTruck
        ' 
        Me.etq_TransportConcreteTruck.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_TransportConcreteTruck.Location = New System.Drawing.Point(6, 95)
        Me.etq_TransportConcreteTruck.Name = "etq_TransportConcreteTruck"
        Me.etq_TransportConcreteTruck.Size = New System.Drawing.Size(297, 18)
        Me.etq_TransportConcreteTruck.TabIndex = 41
        Me.etq_TransportConcreteTruck.Text = "etq_TransportConcreteTruck"
        Me.etq_TransportConcreteTruck.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' text_TransportConcreteTruck
        ' 
        Me.text_TransportConcreteTruck.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.text_TransportConcreteTruck.Location = New System.Drawing.Point(306, 95)
        Me.text_TransportConcreteTruck.Name = "text_TransportConcreteTruck"
        Me.text_TransportConcreteTruck.Size = New System.Drawing.Size(83, 20)
        Me.text_TransportConcreteTruck.TabIndex = 38
        Me.text_TransportConcreteTruck.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        ' 
        ' etq_TransportTrain
        ' 
        Me.etq_TransportTrain.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_TransportTrain.Location = New System.Drawing.Point(6, 73)
        Me.etq_TransportTrain.Name = "etq_TransportTrain"
        Me.etq_TransportTrain.Size = New System.Drawing.Size(297, 18)
        Me.etq_TransportTrain.TabIndex = 37
        Me.etq_TransportTrain.Text = "etq_TransportTrain"
        Me.etq_TransportTrain.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' Text_TransportTrain
        ' 
        Me.Text_TransportTrain.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_TransportTrain.Location = New System.Drawing.Point(306, 73)
        Me.Text_TransportTrain.Name = "Text_TransportTrain"
        Me.Text_TransportTrain.Size = New System.Drawing.Size(83, 20)
        Me.Text_TransportTrain.TabIndex = 35
        Me.Text_TransportTrain.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        ' 
        ' etq_CorrLCIA
        ' 
        Me.etq_CorrLCIA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_CorrLCIA.Location = New System.Drawing.Point(6, 51)
        Me.etq_CorrLCIA.Name = "etq_CorrLCIA"
        Me.etq_CorrLCIA.Size = New System.Drawing.Size(297, 18)
        Me.etq_CorrLCIA.TabIndex = 34
        Me.etq_CorrLCIA.Text = "etq_CorrLCIA"
        Me.etq_CorrLCIA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' Text_CorrLCIA
        ' 
        Me.Text_CorrLCIA.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_CorrLCIA.Location = New System.Drawing.Point(306, 51)
        Me.Text_CorrLCIA.Name = "Text_CorrLCIA"
        Me.Text_CorrLCIA.Size = New System.Drawing.Size(83, 20)
        Me.Text_CorrLCIA.TabIndex = 31
        Me.Text_CorrLCIA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        ' 
        ' etq_CreditWasteIncineration
        ' 
        Me.etq_CreditWasteIncineration.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_CreditWasteIncineration.Location = New System.Drawing.Point(6, 29)
        Me.etq_CreditWasteIncineration.Name = "etq_CreditWasteIncineration"
        Me.etq_CreditWasteIncineration.Size = New System.Drawing.Size(297, 18)
        Me.etq_CreditWasteIncineration.TabIndex = 30
        Me.etq_CreditWasteIncineration.Text = "etq_CreditWasteIncineration"
        Me.etq_CreditWasteIncineration.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' Text_CreditWasteIncineration
        ' 
        Me.Text_CreditWasteIncineration.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_CreditWasteIncineration.Location = New System.Drawing.Point(306, 29)
        Me.Text_CreditWasteIncineration.Name = "Text_CreditWasteIncineration"
        Me.Text_CreditWasteIncineration.Size = New System.Drawing.Size(83, 20)
        Me.Text_CreditWasteIncineration.TabIndex = 28
        Me.Text_CreditWasteIncineration.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        ' 
        ' etq_SteelBuildingDemolitionImpact
        ' 
        Me.etq_SteelBuildingDemolitionImpact.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_SteelBuildingDemolitionImpact.Location = New System.Drawing.Point(6, 7)
        Me.etq_SteelBuildingDemolitionImpact.Name = "etq_SteelBuildingDemolitionImpact"
        Me.etq_SteelBuildingDemolitionImpact.Size = New System.Drawing.Size(297, 18)
        Me.etq_SteelBuildingDemolitionImpact.TabIndex = 25
        Me.etq_SteelBuildingDemolitionImpact.Text = "etq_SteelBuildingDemolitionImpact"
        Me.etq_SteelBuildingDemolitionImpact.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' Text_SteelBuildingDemolitionImpact
        ' 
        Me.Text_SteelBuildingDemolitionImpact.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_SteelBuildingDemolitionImpact.Location = New System.Drawing.Point(306, 7)
        Me.Text_SteelBuildingDemolitionImpact.Name = "Text_SteelBuildingDemolitionImpact"
        Me.Text_SteelBuildingDemolitionImpact.Size = New System.Drawing.Size(83, 20)
        Me.Text_SteelBuildingDemolitionImpact.TabIndex = 22
        Me.Text_SteelBuildingDemolitionImpact.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Pan_Scrap
        ' 
        Me.Pan_Scrap.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pan_Scrap.BackColor = System.Drawing.Color.Gold
        Me.Pan_Scrap.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_Scrap.Controls.Add(Me.etq_GLOSteelRebarScrapInput)
        Me.Pan_Scrap.Controls.Add(Me.Text_GLOSteelRebarScrapInput)
        Me.Pan_Scrap.Controls.Add(Me.etq_RERSteelHotDipGalvanizedWorldsteelScrapInput)
        Me.Pan_Scrap.Controls.Add(Me.Text_RERSteelHotDipGalvanizedWorldsteelScrapInput)
        Me.Pan_Scrap.Controls.Add(Me.etq_RERSteelSectionsScrapInput)
        Me.Pan_Scrap.Controls.Add(Me.Text_RERSteelSectionsScrapInput)
        Me.Pan_Scrap.Controls.Add(Me.etq_RERSteelPlateScrapInput)
        Me.Pan_Scrap.Controls.Add(Me.Text_RERSteelPlateScrapInput)
        Me.Pan_Scrap.Controls.Add(Me.etq_ElectricityOutputRecovery)
        Me.Pan_Scrap.Controls.Add(Me.Text_ElectricityOutputRecovery)
        Me.Pan_Scrap.Location = New System.Drawing.Point(16, 236)
        Me.Pan_Scrap.Name = "Pan_Scrap"
        Me.Pan_Scrap.Size = New System.Drawing.Size(491, 53)
        Me.Pan_Scrap.TabIndex = 45
        ' 
        ' etq_GLOSteelRebarScrapInput
        ' 
        Me.etq_GLOSteelRebarScrapInput.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_GLOSteelRebarScrapInput.Location = New System.Drawing.Point(5, 90)
        Me.etq_GLOSteelRebarScrapInput.Name = "etq_GLOSteelRebarScrapInput"
        Me.etq_GLOSteelRebarScrapInput.Size = New System.Drawing.Size(295, 18)
        Me.etq_GLOSteelRebarScrapInput.TabIndex = 73
        Me.etq_GLOSteelRebarScrapInput.Text = "etq_GLOSteelRebarScrapInput"
        Me.etq_GLOSteelRebarScrapInput.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' Text_GLOSteelRebarScrapInput
        ' 
        Me.Text_GLOSteelRebarScrapInput.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_GLOSteelRebarScrapInput.Location = New System.Drawing.Point(306, 90)
        Me.Text_GLOSteelRebarScrapInput.Name = "Text_GLOSteelRebarScrapInput"
        Me.Text_GLOSteelRebarScrapInput.Size = New System.Drawing.Size(83, 20)
        Me.Text_GLOSteelRebarScrapInput.TabIndex = 72
        Me.Text_GLOSteelRebarScrapInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        ' 
        ' etq_RERSteelHotDipGalvanizedWorldsteelScrapInput
        ' 
        Me.etq_RERSteelHotDipGalvanizedWorldsteelScrapInput.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_RERSteelHotDipGalvanizedWorldsteelScrapInput.Location = New System.Drawing.Point(5, 69)
        Me.etq_RERSteelHotDipGalvanizedWorldsteelScrapInput.Name = "etq_RERSteelHotDipGalvanizedWorldsteelScrapInput"
        Me.etq_RERSteelHotDipGalvanizedWorldsteelScrapInput.Size = New System.Drawing.Size(295, 18)
        Me.etq_RERSteelHotDipGalvanizedWorldsteelScrapInput.TabIndex = 70
        Me.etq_RERSteelHotDipGalvanizedWorldsteelScrapInput.Text = "etq_RERSteelHotDipGalvanizedWorldsteelScrapInput"
        Me.etq_RERSteelHotDipGalvanizedWorldsteelScrapInput.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' Text_RERSteelHotDipGalvanizedWorldsteelScrapInput
        ' 
        Me.Text_RERSteelHotDipGalvanizedWorldsteelScrapInput.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_RERSteelHotDipGalvanizedWorldsteelScrapInput.Location = New System.Drawing.Point(306, 69)
        Me.Text_RERSteelHotDipGalvanizedWorldsteelScrapInput.Name = "Text_RERSteelHotDipGalvanizedWorldsteelScrapInput"
        Me.Text_RERSteelHotDipGalvanizedWorldsteelScrapInput.Size = New System.Drawing.Size(83, 20)
        Me.Text_RERSteelHotDipGalvanizedWorldsteelScrapInput.TabIndex = 69
        Me.Text_RERSteelHotDipGalvanizedWorldsteelScrapInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        ' 
        ' etq_RERSteelSectionsScrapInput
        ' 
        Me.etq_RERSteelSectionsScrapInput.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_RERSteelSectionsScrapInput.Location = New System.Drawing.Point(5, 48)
        Me.etq_RERSteelSectionsScrapInput.Name = "etq_RERSteelSectionsScrapInput"
        Me.etq_RERSteelSectionsScrapInput.Size = New System.Drawing.Size(295, 18)
        Me.etq_RERSteelSectionsScrapInput.TabIndex = 65
        Me.etq_RERSteelSectionsScrapInput.Text = "etq_RERSteelSectionsScrapInput"
        Me.etq_RERSteelSectionsScrapInput.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' Text_RERSteelSectionsScrapInput
        ' 
        Me.Text_RERSteelSectionsScrapInput.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_RERSteelSectionsScrapInput.Location = New System.Drawing.Point(306, 48)
        Me.Text_RERSteelSectionsScrapInput.Name = "Text_RERSteelSectionsScrapInput"
        Me.Text_RERSteelSectionsScrapInput.Size = New System.Drawing.Size(83, 20)
        Me.Text_RERSteelSectionsScrapInput.TabIndex = 64
        Me.Text_RERSteelSectionsScrapInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        ' 
        ' etq_RERSteelPlateScrapInput
        ' 
        Me.etq_RERSteelPlateScrapInput.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_RERSteelPlateScrapInput.Location = New System.Drawing.Point(5, TOPSOLUTION)
        Me.etq_RERSteelPlateScrapInput.Name = "etq_RERSteelPlateScrapInput"
        Me.etq_RERSteelPlateScrapInput.Size = New System.Drawing.Size(295, 18)
        Me.etq_RERSteelPlateScrapInput.TabIndex = 62
        Me.etq_RERSteelPlateScrapInput.Text = "etq_RERSteelPlateScrapInput"
        Me.etq_RERSteelPlateScrapInput.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' Text_RERSteelPlateScrapInput
        ' 
        Me.Text_RERSteelPlateScrapInput.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_RERSteelPlateScrapInput.Location = New System.Drawing.Point(306, TOPSOLUTION)
        Me.Text_RERSteelPlateScrapInput.Name = "Text_RERSteelPlateScrapInput"
        Me.Text_RERSteelPlateScrapInput.Size = New System.Drawing.Size(83, 20)
        Me.Text_RERSteelPlateScrapInput.TabIndex = 61
        Me.Text_RERSteelPlateScrapInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        ' 
        ' etq_ElectricityOutputRecovery
        ' 
        Me.etq_ElectricityOutputRecovery.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_ElectricityOutputRecovery.Location = New System.Drawing.Point(5, 6)
        Me.etq_ElectricityOutputRecovery.Name = "etq_ElectricityOutputRecovery"
        Me.etq_ElectricityOutputRecovery.Size = New System.Drawing.Size(295, 18)
        Me.etq_ElectricityOutputRecovery.TabIndex = 59
        Me.etq_ElectricityOutputRecovery.Text = "etq_ElectricityOutputRecovery"
        Me.etq_ElectricityOutputRecovery.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' Text_ElectricityOutputRecovery
        ' 
        Me.Text_ElectricityOutputRecovery.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_ElectricityOutputRecovery.Location = New System.Drawing.Point(306, 6)
        Me.Text_ElectricityOutputRecovery.Name = "Text_ElectricityOutputRecovery"
        Me.Text_ElectricityOutputRecovery.Size = New System.Drawing.Size(83, 20)
        Me.Text_ElectricityOutputRecovery.TabIndex = 58
        Me.Text_ElectricityOutputRecovery.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Pan_Swiss
        ' 
        Me.Pan_Swiss.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pan_Swiss.BackColor = System.Drawing.Color.YellowGreen
        Me.Pan_Swiss.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_Swiss.Controls.Add(Me.etq_CHDisposalInertMaterial)
        Me.Pan_Swiss.Controls.Add(Me.Text_CHDisposalInertMaterial)
        Me.Pan_Swiss.Controls.Add(Me.etq_CHGravelUnspecified)
        Me.Pan_Swiss.Controls.Add(Me.Text_CHGravelUnspecified)
        Me.Pan_Swiss.Controls.Add(Me.etq_CHDisposalBuildingReinforcementSteelPlant)
        Me.Pan_Swiss.Controls.Add(Me.Text_CHDisposalBuildingReinforcementSteelPlant)
        Me.Pan_Swiss.Controls.Add(Me.etq_CHDisposalBuildingConcretePlant)
        Me.Pan_Swiss.Controls.Add(Me.Text_CHDisposalBuildingConcretePlant)
        Me.Pan_Swiss.Controls.Add(Me.etq_CHDisposalConcrete)
        Me.Pan_Swiss.Controls.Add(Me.Text_CHDisposalConcrete)
        Me.Pan_Swiss.Controls.Add(Me.etq_CHDisposalBuildingReinforcementSteelDisposal)
        Me.Pan_Swiss.Controls.Add(Me.Text_CHDisposalBuildingReinforcementSteelDisposal)
        Me.Pan_Swiss.Controls.Add(Me.etq_CHDisposalBuildingConcrete)
        Me.Pan_Swiss.Controls.Add(Me.Text_CHDisposalBuildingConcrete)
        Me.Pan_Swiss.Location = New System.Drawing.Point(16, 145)
        Me.Pan_Swiss.Name = "Pan_Swiss"
        Me.Pan_Swiss.Size = New System.Drawing.Size(491, 31)
        Me.Pan_Swiss.TabIndex = 19
        ' 
        ' etq_CHDisposalInertMaterial
        ' 
        Me.etq_CHDisposalInertMaterial.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_CHDisposalInertMaterial.Location = New System.Drawing.Point(3, 132)
        Me.etq_CHDisposalInertMaterial.Name = "etq_CHDisposalInertMaterial"
        Me.etq_CHDisposalInertMaterial.Size = New System.Drawing.Size(297, 18)
        Me.etq_CHDisposalInertMaterial.TabIndex = 19
        Me.etq_CHDisposalInertMaterial.Text = "etq_CHDisposalInertMaterial"
        Me.etq_CHDisposalInertMaterial.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' Text_CHDisposalInertMaterial
        ' 
        Me.Text_CHDisposalInertMaterial.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_CHDisposalInertMaterial.Location = New System.Drawing.Point(306, 132)
        Me.Text_CHDisposalInertMaterial.Name = "Text_CHDisposalInertMaterial"
        Me.Text_CHDisposalInertMaterial.Size = New System.Drawing.Size(83, 20)
        Me.Text_CHDisposalInertMaterial.TabIndex = 18
        Me.Text_CHDisposalInertMaterial.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        ' 
        ' etq_CHGravelUnspecified
        ' 
        Me.etq_CHGravelUnspecified.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_CHGravelUnspecified.Location = New System.Drawing.Point(3, 108)
        Me.etq_CHGravelUnspecified.Name = "etq_CHGravelUnspecified"
        Me.etq_CHGravelUnspecified.Size = New System.Drawing.Size(297, 18)
        Me.etq_CHGravelUnspecified.TabIndex = 17
        Me.etq_CHGravelUnspecified.Text = "etq_CHGravelUnspecified"
        Me.etq_CHGravelUnspecified.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' Text_CHGravelUnspecified
        ' 
        Me.Text_CHGravelUnspecified.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_CHGravelUnspecified.Location = New System.Drawing.Point(306, 108)
        Me.Text_CHGravelUnspecified.Name = "Text_CHGravelUnspecified"
        Me.Text_CHGravelUnspecified.Size = New System.Drawing.Size(83, 20)
        Me.Text_CHGravelUnspecified.TabIndex = 16
        Me.Text_CHGravelUnspecified.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        ' 
        ' etq_CHDisposalBuildingReinforcementSteelPlant
        ' 
        Me.etq_CHDisposalBuildingReinforcementSteelPlant.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_CHDisposalBuildingReinforcementSteelPlant.Location = New System.Drawing.Point(3, 66)
        Me.etq_CHDisposalBuildingReinforcementSteelPlant.Name = "etq_CHDisposalBuildingReinforcementSteelPlant"
        Me.etq_CHDisposalBuildingReinforcementSteelPlant.Size = New System.Drawing.Size(297, 18)
        Me.etq_CHDisposalBuildingReinforcementSteelPlant.TabIndex = 14
        Me.etq_CHDisposalBuildingReinforcementSteelPlant.Text = "etq_CHDisposalBuildingReinforcementSteelPlant"
        Me.etq_CHDisposalBuildingReinforcementSteelPlant.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' Text_CHDisposalBuildingReinforcementSteelPlant
        ' 
        Me.Text_CHDisposalBuildingReinforcementSteelPlant.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_CHDisposalBuildingReinforcementSteelPlant.Location = New System.Drawing.Point(306, 66)
        Me.Text_CHDisposalBuildingReinforcementSteelPlant.Name = "Text_CHDisposalBuildingReinforcementSteelPlant"
        Me.Text_CHDisposalBuildingReinforcementSteelPlant.Size = New System.Drawing.Size(83, 20)
        Me.Text_CHDisposalBuildingReinforcementSteelPlant.TabIndex = 13
        Me.Text_CHDisposalBuildingReinforcementSteelPlant.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        ' 
        ' etq_CHDisposalBuildingConcretePlant
        ' 
        Me.etq_CHDisposalBuildingConcretePlant.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_CHDisposalBuildingConcretePlant.Location = New System.Drawing.Point(3, 45)
        Me.etq_CHDisposalBuildingConcretePlant.Name = "etq_CHDisposalBuildingConcretePlant"
        Me.etq_CHDisposalBuildingConcretePlant.Size = New System.Drawing.Size(297, 18)
        Me.etq_CHDisposalBuildingConcretePlant.TabIndex = 12
        Me.etq_CHDisposalBuildingConcretePlant.Text = "etq_CHDisposalBuildingConcretePlant"
        Me.etq_CHDisposalBuildingConcretePlant.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' Text_CHDisposalBuildingConcretePlant
        ' 
        Me.Text_CHDisposalBuildingConcretePlant.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_CHDisposalBuildingConcretePlant.Location = New System.Drawing.Point(306, 45)
        Me.Text_CHDisposalBuildingConcretePlant.Name = "Text_CHDisposalBuildingConcretePlant"
        Me.Text_CHDisposalBuildingConcretePlant.Size = New System.Drawing.Size(83, 20)
        Me.Text_CHDisposalBuildingConcretePlant.TabIndex = 11
        Me.Text_CHDisposalBuildingConcretePlant.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        ' 
        ' etq_CHDisposalConcrete
        ' 
        Me.etq_CHDisposalConcrete.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_CHDisposalConcrete.Location = New System.Drawing.Point(3, 87)
        Me.etq_CHDisposalConcrete.Name = "etq_CHDisposalConcrete"
        Me.etq_CHDisposalConcrete.Size = New System.Drawing.Size(297, 18)
        Me.etq_CHDisposalConcrete.TabIndex = 10
        Me.etq_CHDisposalConcrete.Text = "etq_CHDisposalConcrete"
        Me.etq_CHDisposalConcrete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' Text_CHDisposalConcrete
        ' 
        Me.Text_CHDisposalConcrete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_CHDisposalConcrete.Location = New System.Drawing.Point(306, 87)
        Me.Text_CHDisposalConcrete.Name = "Text_CHDisposalConcrete"
        Me.Text_CHDisposalConcrete.Size = New System.Drawing.Size(83, 20)
        Me.Text_CHDisposalConcrete.TabIndex = 9
        Me.Text_CHDisposalConcrete.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        ' 
        ' etq_CHDisposalBuildingReinforcementSteelDisposal
        ' 
        Me.etq_CHDisposalBuildingReinforcementSteelDisposal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_CHDisposalBuildingReinforcementSteelDisposal.Location = New System.Drawing.Point(3, 24)
        Me.etq_CHDisposalBuildingReinforcementSteelDisposal.Name = "etq_CHDisposalBuildingReinforcementSteelDisposal"
        Me.etq_CHDisposalBuildingReinforcementSteelDisposal.Size = New System.Drawing.Size(297, 18)
        Me.etq_CHDisposalBuildingReinforcementSteelDisposal.TabIndex = 7
        Me.etq_CHDisposalBuildingReinforcementSteelDisposal.Text = "etq_CHDisposalBuildingReinforcementSteelDisposal"
        Me.etq_CHDisposalBuildingReinforcementSteelDisposal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' Text_CHDisposalBuildingReinforcementSteelDisposal
        ' 
        Me.Text_CHDisposalBuildingReinforcementSteelDisposal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_CHDisposalBuildingReinforcementSteelDisposal.Location = New System.Drawing.Point(306, 24)
        Me.Text_CHDisposalBuildingReinforcementSteelDisposal.Name = "Text_CHDisposalBuildingReinforcementSteelDisposal"
        Me.Text_CHDisposalBuildingReinforcementSteelDisposal.Size = New System.Drawing.Size(83, 20)
        Me.Text_CHDisposalBuildingReinforcementSteelDisposal.TabIndex = 6
        Me.Text_CHDisposalBuildingReinforcementSteelDisposal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        ' 
        ' etq_CHDisposalBuildingConcrete
        ' 
        Me.etq_CHDisposalBuildingConcrete.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_CHDisposalBuildingConcrete.Location = New System.Drawing.Point(3, 3)
        Me.etq_CHDisposalBuildingConcrete.Name = "etq_CHDisposalBuildingConcrete"
        Me.etq_CHDisposalBuildingConcrete.Size = New System.Drawing.Size(297, 18)
        Me.etq_CHDisposalBuildingConcrete.TabIndex = 4
        Me.etq_CHDisposalBuildingConcrete.Text = "etq_CHDisposalBuildingConcrete"
        Me.etq_CHDisposalBuildingConcrete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' Text_CHDisposalBuildingConcrete
        ' 
        Me.Text_CHDisposalBuildingConcrete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_CHDisposalBuildingConcrete.Location = New System.Drawing.Point(306, 3)
        Me.Text_CHDisposalBuildingConcrete.Name = "Text_CHDisposalBuildingConcrete"
        Me.Text_CHDisposalBuildingConcrete.Size = New System.Drawing.Size(83, 20)
        Me.Text_CHDisposalBuildingConcrete.TabIndex = 0
        Me.Text_CHDisposalBuildingConcrete.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'etq_Other
        ' 
        Me.etq_Other.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_Other.BackColor = System.Drawing.Color.SandyBrown
        Me.etq_Other.Location = New System.Drawing.Point(317, 569)
        Me.etq_Other.Name = "etq_Other"
        Me.etq_Other.Size = New System.Drawing.Size(114, 23)
        Me.etq_Other.TabIndex = 32
        Me.etq_Other.Text = "etq_Other"
        Me.etq_Other.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'etq_European
        ' 
        Me.etq_European.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_European.BackColor = System.Drawing.Color.LightSalmon
        Me.etq_European.Location = New System.Drawing.Point(90, 569)
        Me.etq_European.Name = "etq_European"
        Me.etq_European.Size = New System.Drawing.Size(102, 23)
        Me.etq_European.TabIndex = 31
        Me.etq_European.Text = "etq_European"
        Me.etq_European.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'etq_German
        ' 
        Me.etq_German.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_German.BackColor = System.Drawing.Color.Cyan
        Me.etq_German.Location = New System.Drawing.Point(154, 569)
        Me.etq_German.Name = "etq_German"
        Me.etq_German.Size = New System.Drawing.Size(94, 23)
        Me.etq_German.TabIndex = 30
        Me.etq_German.Text = "etq_German"
        Me.etq_German.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'etq_Global
        ' 
        Me.etq_Global.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_Global.BackColor = System.Drawing.Color.LightYellow
        Me.etq_Global.Location = New System.Drawing.Point(17, 568)
        Me.etq_Global.Name = "etq_Global"
        Me.etq_Global.Size = New System.Drawing.Size(102, 23)
        Me.etq_Global.TabIndex = 29
        Me.etq_Global.Text = "etq_Global"
        Me.etq_Global.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'etq_Swiss
        ' 
        Me.etq_Swiss.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_Swiss.BackColor = System.Drawing.Color.YellowGreen
        Me.etq_Swiss.Location = New System.Drawing.Point(216, 569)
        Me.etq_Swiss.Name = "etq_Swiss"
        Me.etq_Swiss.Size = New System.Drawing.Size(114 - 5, 23)
        Me.etq_Swiss.TabIndex = 28
        Me.etq_Swiss.Text = "etq_Swiss"
        Me.etq_Swiss.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pan_Secondaire
        ' 
        Me.Pan_Secondaire.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pan_Secondaire.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_Secondaire.Location = New System.Drawing.Point(468, 527)
        Me.Pan_Secondaire.Name = "Pan_Secondaire"
        Me.Pan_Secondaire.Size = New System.Drawing.Size(32, 46)
        Me.Pan_Secondaire.TabIndex = 21
        '
        'etq_IFConcrete
        ' 
        Me.etq_IFConcrete.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_IFConcrete.BackColor = System.Drawing.Color.Gold
        Me.etq_IFConcrete.Location = New System.Drawing.Point(1007, 528)
        Me.etq_IFConcrete.Name = "etq_IFConcrete"
        Me.etq_IFConcrete.Size = New System.Drawing.Size(114, 23)
        Me.etq_IFConcrete.TabIndex = TOPSOLUTION
        Me.etq_IFConcrete.Text = "etq_IFConcrete"
        Me.etq_IFConcrete.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.etq_IFConcrete.Visible = False
        '
        'Pan_IFConcrete
        ' 
        Me.Pan_IFConcrete.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pan_IFConcrete.BackColor = System.Drawing.Color.Gold
        Me.Pan_IFConcrete.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_IFConcrete.Controls.Add(Me.txt_IFConcreteSanitaryPEC)
        Me.Pan_IFConcrete.Controls.Add(Me.etq_IFConcreteSanitaryLandFill)
        Me.Pan_IFConcrete.Controls.Add(Me.txt_IFConcreteSanitaryGWP)
        Me.Pan_IFConcrete.Controls.Add(Me.txt_IFConcreteDirectLandPEC)
        Me.Pan_IFConcrete.Controls.Add(Me.etq_IFConcreteDirectLand)
        Me.Pan_IFConcrete.Controls.Add(Me.txt_IFConcreteDirectLandGWP)
        Me.Pan_IFConcrete.Controls.Add(Me.Pan_PEC2)
        Me.Pan_IFConcrete.Controls.Add(Me.Pan_GWP2)
        Me.Pan_IFConcrete.Controls.Add(Me.txt_IFConcreteSortLandPEC)
        Me.Pan_IFConcrete.Controls.Add(Me.etq_IFConcreteSortLand)
        Me.Pan_IFConcrete.Controls.Add(Me.txt_IFConcreteSortLandGWP)
        Me.Pan_IFConcrete.Controls.Add(Me.txt_IFConcreteSortingPEC)
        Me.Pan_IFConcrete.Controls.Add(Me.etq_IFConcreteSorting)
        Me.Pan_IFConcrete.Controls.Add(Me.txt_IFConcreteSortingGWP)
        Me.Pan_IFConcrete.Controls.Add(Me.txt_IFConcreteValorisationPEC)
        Me.Pan_IFConcrete.Controls.Add(Me.etq_IFConcreteValorisation)
        Me.Pan_IFConcrete.Controls.Add(Me.txt_IFConcreteValorisationGWP)
        Me.Pan_IFConcrete.Location = New System.Drawing.Point(653, 212)
        Me.Pan_IFConcrete.Name = "Pan_IFConcrete"
        Me.Pan_IFConcrete.Size = New System.Drawing.Size(491, 32)
        Me.Pan_IFConcrete.TabIndex = 26
        Me.Pan_IFConcrete.Visible = False
        '
        'txt_IFConcreteSanitaryPEC
        ' 
        Me.txt_IFConcreteSanitaryPEC.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_IFConcreteSanitaryPEC.Location = New System.Drawing.Point(390, 86 + 46)
        Me.txt_IFConcreteSanitaryPEC.Name = "txt_IFConcreteSanitaryPEC"
        Me.txt_IFConcreteSanitaryPEC.Size = New System.Drawing.Size(83, 20)
        Me.txt_IFConcreteSanitaryPEC.TabIndex = 74
        Me.txt_IFConcreteSanitaryPEC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        ' 
        ' etq_IFConcreteSanitaryLandFill
        ' 
        Me.etq_IFConcreteSanitaryLandFill.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_IFConcreteSanitaryLandFill.Location = New System.Drawing.Point(5, 86 + 46)
        Me.etq_IFConcreteSanitaryLandFill.Name = "etq_IFConcreteSanitaryLandFill"
        Me.etq_IFConcreteSanitaryLandFill.Size = New System.Drawing.Size(295, 18)
        Me.etq_IFConcreteSanitaryLandFill.TabIndex = 73
        Me.etq_IFConcreteSanitaryLandFill.Text = "etq_IFConcreteSanitaryLandFill"
        Me.etq_IFConcreteSanitaryLandFill.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' txt_IFConcreteSanitaryGWP
        ' 
        Me.txt_IFConcreteSanitaryGWP.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_IFConcreteSanitaryGWP.Location = New System.Drawing.Point(306, 86 + 46)
        Me.txt_IFConcreteSanitaryGWP.Name = "txt_IFConcreteSanitaryGWP"
        Me.txt_IFConcreteSanitaryGWP.Size = New System.Drawing.Size(83, 20)
        Me.txt_IFConcreteSanitaryGWP.TabIndex = 72
        Me.txt_IFConcreteSanitaryGWP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        ' 
        ' txt_IFConcreteDirectLandPEC
        ' 
        Me.txt_IFConcreteDirectLandPEC.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_IFConcreteDirectLandPEC.Location = New System.Drawing.Point(390, 86 + 25)
        Me.txt_IFConcreteDirectLandPEC.Name = "txt_IFConcreteDirectLandPEC"
        Me.txt_IFConcreteDirectLandPEC.Size = New System.Drawing.Size(83, 20)
        Me.txt_IFConcreteDirectLandPEC.TabIndex = 71
        Me.txt_IFConcreteDirectLandPEC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        ' 
        ' etq_IFConcreteDirectLand
        ' 
        Me.etq_IFConcreteDirectLand.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_IFConcreteDirectLand.Location = New System.Drawing.Point(5, 86 + 25)
        Me.etq_IFConcreteDirectLand.Name = "etq_IFConcreteDirectLand"
        Me.etq_IFConcreteDirectLand.Size = New System.Drawing.Size(295, 18)
        Me.etq_IFConcreteDirectLand.TabIndex = 70
        Me.etq_IFConcreteDirectLand.Text = "etq_IFConcreteDirectLand"
        Me.etq_IFConcreteDirectLand.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' txt_IFConcreteDirectLandGWP
        ' 
        Me.txt_IFConcreteDirectLandGWP.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_IFConcreteDirectLandGWP.Location = New System.Drawing.Point(306, 86 + 25)
        Me.txt_IFConcreteDirectLandGWP.Name = "txt_IFConcreteDirectLandGWP"
        Me.txt_IFConcreteDirectLandGWP.Size = New System.Drawing.Size(83, 20)
        Me.txt_IFConcreteDirectLandGWP.TabIndex = 69
        Me.txt_IFConcreteDirectLandGWP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Pan_PEC2
        ' 
        Me.Pan_PEC2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pan_PEC2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_PEC2.Controls.Add(Me.etq_PEC2)
        Me.Pan_PEC2.Controls.Add(Me.etq_UnitPEC2)
        Me.Pan_PEC2.Location = New System.Drawing.Point(390, 43 - 41)
        Me.Pan_PEC2.Name = "Pan_PEC2"
        Me.Pan_PEC2.Size = New System.Drawing.Size(83, 44)
        Me.Pan_PEC2.TabIndex = 68
        ' 
        ' etq_PEC2
        ' 
        Me.etq_PEC2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_PEC2.Location = New System.Drawing.Point(0, 0)
        Me.etq_PEC2.Name = "etq_PEC2"
        Me.etq_PEC2.Size = New System.Drawing.Size(81, 21)
        Me.etq_PEC2.TabIndex = 21
        Me.etq_PEC2.Text = "etq_PEC2"
        Me.etq_PEC2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ' 
        ' etq_UnitPEC2
        ' 
        Me.etq_UnitPEC2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_UnitPEC2.Location = New System.Drawing.Point(0, 21)
        Me.etq_UnitPEC2.Name = "etq_UnitPEC2"
        Me.etq_UnitPEC2.Size = New System.Drawing.Size(81, 21)
        Me.etq_UnitPEC2.TabIndex = 23
        Me.etq_UnitPEC2.Text = "etq_UnitPEC2"
        Me.etq_UnitPEC2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ' 
        ' Pan_GWP2
        ' 
        Me.Pan_GWP2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pan_GWP2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_GWP2.Controls.Add(Me.etq_GWP2)
        Me.Pan_GWP2.Controls.Add(Me.etq_UnitGWP2)
        Me.Pan_GWP2.Location = New System.Drawing.Point(306, 43 - 41)
        Me.Pan_GWP2.Name = "Pan_GWP2"
        Me.Pan_GWP2.Size = New System.Drawing.Size(83, 44)
        Me.Pan_GWP2.TabIndex = 67
        ' 
        ' etq_GWP2
        ' 
        Me.etq_GWP2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_GWP2.Location = New System.Drawing.Point(0, 0)
        Me.etq_GWP2.Name = "etq_GWP2"
        Me.etq_GWP2.Size = New System.Drawing.Size(81, 21)
        Me.etq_GWP2.TabIndex = 21
        Me.etq_GWP2.Text = "etq_GWP2"
        Me.etq_GWP2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ' 
        ' etq_UnitGWP2
        ' 
        Me.etq_UnitGWP2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_UnitGWP2.Location = New System.Drawing.Point(0, 21)
        Me.etq_UnitGWP2.Name = "etq_UnitGWP2"
        Me.etq_UnitGWP2.Size = New System.Drawing.Size(81, 21)
        Me.etq_UnitGWP2.TabIndex = 23
        Me.etq_UnitGWP2.Text = "etq_UnitGWP2"
        Me.etq_UnitGWP2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_IFConcreteSortLandPEC
        ' 
        Me.txt_IFConcreteSortLandPEC.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_IFConcreteSortLandPEC.Location = New System.Drawing.Point(390, 90)
        Me.txt_IFConcreteSortLandPEC.Name = "txt_IFConcreteSortLandPEC"
        Me.txt_IFConcreteSortLandPEC.Size = New System.Drawing.Size(83, 20)
        Me.txt_IFConcreteSortLandPEC.TabIndex = 66
        Me.txt_IFConcreteSortLandPEC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        ' 
        ' etq_IFConcreteSortLand
        ' 
        Me.etq_IFConcreteSortLand.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_IFConcreteSortLand.Location = New System.Drawing.Point(5, 90)
        Me.etq_IFConcreteSortLand.Name = "etq_IFConcreteSortLand"
        Me.etq_IFConcreteSortLand.Size = New System.Drawing.Size(295, 18)
        Me.etq_IFConcreteSortLand.TabIndex = 65
        Me.etq_IFConcreteSortLand.Text = "etq_IFConcreteSortLand"
        Me.etq_IFConcreteSortLand.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' txt_IFConcreteSortLandGWP
        ' 
        Me.txt_IFConcreteSortLandGWP.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_IFConcreteSortLandGWP.Location = New System.Drawing.Point(306, 90)
        Me.txt_IFConcreteSortLandGWP.Name = "txt_IFConcreteSortLandGWP"
        Me.txt_IFConcreteSortLandGWP.Size = New System.Drawing.Size(83, 20)
        Me.txt_IFConcreteSortLandGWP.TabIndex = 64
        Me.txt_IFConcreteSortLandGWP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        ' 
        ' txt_IFConcreteSortingPEC
        ' 
        Me.txt_IFConcreteSortingPEC.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_IFConcreteSortingPEC.Location = New System.Drawing.Point(390, 69)
        Me.txt_IFConcreteSortingPEC.Name = "txt_IFConcreteSortingPEC"
        Me.txt_IFConcreteSortingPEC.Size = New System.Drawing.Size(83, 20)
        Me.txt_IFConcreteSortingPEC.TabIndex = 63
        Me.txt_IFConcreteSortingPEC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        ' 
        ' etq_IFConcreteSorting
        ' 
        Me.etq_IFConcreteSorting.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_IFConcreteSorting.Location = New System.Drawing.Point(5, 69)
        Me.etq_IFConcreteSorting.Name = "etq_IFConcreteSorting"
        Me.etq_IFConcreteSorting.Size = New System.Drawing.Size(295, 18)
        Me.etq_IFConcreteSorting.TabIndex = 62
        Me.etq_IFConcreteSorting.Text = "etq_IFConcreteSorting"
        Me.etq_IFConcreteSorting.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' txt_IFConcreteSortingGWP
        ' 
        Me.txt_IFConcreteSortingGWP.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_IFConcreteSortingGWP.Location = New System.Drawing.Point(306, 69)
        Me.txt_IFConcreteSortingGWP.Name = "txt_IFConcreteSortingGWP"
        Me.txt_IFConcreteSortingGWP.Size = New System.Drawing.Size(83, 20)
        Me.txt_IFConcreteSortingGWP.TabIndex = 61
        Me.txt_IFConcreteSortingGWP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        ' 
        ' txt_IFConcreteValorisationPEC
        ' 
        Me.txt_IFConcreteValorisationPEC.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_IFConcreteValorisationPEC.Location = New System.Drawing.Point(390, 37 + 11)
        Me.txt_IFConcreteValorisationPEC.Name = "txt_IFConcreteValorisationPEC"
        Me.txt_IFConcreteValorisationPEC.Size = New System.Drawing.Size(83, 20)
        Me.txt_IFConcreteValorisationPEC.TabIndex = 60
        Me.txt_IFConcreteValorisationPEC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        ' 
        ' etq_IFConcreteValorisation
        ' 
        Me.etq_IFConcreteValorisation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_IFConcreteValorisation.Location = New System.Drawing.Point(5, 37 + 11)
        Me.etq_IFConcreteValorisation.Name = "etq_IFConcreteValorisation"
        Me.etq_IFConcreteValorisation.Size = New System.Drawing.Size(295, 18)
        Me.etq_IFConcreteValorisation.TabIndex = 59
        Me.etq_IFConcreteValorisation.Text = "etq_IFConcreteValorisation"
        Me.etq_IFConcreteValorisation.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' txt_IFConcreteValorisationGWP
        ' 
        Me.txt_IFConcreteValorisationGWP.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_IFConcreteValorisationGWP.Location = New System.Drawing.Point(306, 48)
        Me.txt_IFConcreteValorisationGWP.Name = "txt_IFConcreteValorisationGWP"
        Me.txt_IFConcreteValorisationGWP.Size = New System.Drawing.Size(83, 20)
        Me.txt_IFConcreteValorisationGWP.TabIndex = 58
        Me.txt_IFConcreteValorisationGWP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'etq_Concrete
        ' 
        Me.etq_Concrete.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_Concrete.BackColor = System.Drawing.Color.SandyBrown
        Me.etq_Concrete.Location = New System.Drawing.Point(989, 529)
        Me.etq_Concrete.Name = "etq_Concrete"
        Me.etq_Concrete.Size = New System.Drawing.Size(114, 23)
        Me.etq_Concrete.TabIndex = 25
        Me.etq_Concrete.Text = "etq_Concrete"
        Me.etq_Concrete.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.etq_Concrete.Visible = False
        '
        'Pan_Concrete
        ' 
        Me.Pan_Concrete.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pan_Concrete.BackColor = System.Drawing.Color.SandyBrown
        Me.Pan_Concrete.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_Concrete.Controls.Add(Me.etq_ConcreteFactorB_Rho)
        Me.Pan_Concrete.Controls.Add(Me.etq_UnitsBConcreteRho)
        Me.Pan_Concrete.Controls.Add(Me.txt_BConcreteRho)
        Me.Pan_Concrete.Controls.Add(Me.etq_ConcreteFactorA_Rho)
        Me.Pan_Concrete.Controls.Add(Me.etq_ConcreteLinearFforRho)
        Me.Pan_Concrete.Controls.Add(Me.etq_UnitsAConcreteRho)
        Me.Pan_Concrete.Controls.Add(Me.txt_AConcreteRho)
        Me.Pan_Concrete.Controls.Add(Me.etq_ConcreteFactorB_PEC)
        Me.Pan_Concrete.Controls.Add(Me.etq_UnitsBConcretePEC)
    End Sub

End Class
