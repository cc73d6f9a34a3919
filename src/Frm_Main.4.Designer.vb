Partial Public Class Frm_Main
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'txt_StructureBridgeSteelStudsA
        '
        Me.txt_StructureBridgeSteelStudsA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_StructureBridgeSteelProfileA
        '
        Me.txt_StructureBridgeSteelProfileA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_StructureBridgeSteelProfileA.Location = New System.Drawing.Point(3, 3)
        Me.txt_StructureBridgeSteelProfileA.Name = "txt_StructureBridgeSteelProfileA"
        Me.txt_StructureBridgeSteelProfileA.Size = New System.Drawing.Size(134, HLPIDXGENERAL)
        Me.txt_StructureBridgeSteelProfileA.TabIndex = 1
        Me.txt_StructureBridgeSteelProfileA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Pan_StructureBridgeSteelLabels
        '
        Me.Pan_StructureBridgeSteelLabels.Controls.Add(Me.etq_StructureBridgeSteelORebar)
        Me.Pan_StructureBridgeSteelLabels.Controls.Add(Me.etq_StructureBridgeSteelOSections)
        Me.Pan_StructureBridgeSteelLabels.Controls.Add(Me.etq_StructureBridgeSteelEndPlates)
        Me.Pan_StructureBridgeSteelLabels.Controls.Add(Me.etq_StructureBridgeSteelStuds)
        Me.Pan_StructureBridgeSteelLabels.Controls.Add(Me.etq_StructureBridgeSteelProfile)
        Me.Pan_StructureBridgeSteelLabels.Location = New System.Drawing.Point(6, 75)
        Me.Pan_StructureBridgeSteelLabels.Name = "Pan_StructureBridgeSteelLabels"
        Me.Pan_StructureBridgeSteelLabels.Size = New System.Drawing.Size(180, 112)
        Me.Pan_StructureBridgeSteelLabels.TabIndex = TOPSOLUTION
        '
        'etq_StructureBridgeSteelORebar
        '
        Me.etq_StructureBridgeSteelORebar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_StructureBridgeSteelORebar.Location = New System.Drawing.Point(3, 87)
        Me.etq_StructureBridgeSteelORebar.Name = "etq_StructureBridgeSteelORebar"
        Me.etq_StructureBridgeSteelORebar.Size = New System.Drawing.Size(173, 18)
        Me.etq_StructureBridgeSteelORebar.TabIndex = 12
        Me.etq_StructureBridgeSteelORebar.Text = "etq_StructureBridgeSteelORebar"
        Me.etq_StructureBridgeSteelORebar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_StructureBridgeSteelOSections
        '
        Me.etq_StructureBridgeSteelOSections.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_StructureBridgeSteelOSections.Location = New System.Drawing.Point(4, 67)
        Me.etq_StructureBridgeSteelOSections.Name = "etq_StructureBridgeSteelOSections"
        Me.etq_StructureBridgeSteelOSections.Size = New System.Drawing.Size(173, 18)
        Me.etq_StructureBridgeSteelOSections.TabIndex = 11
        Me.etq_StructureBridgeSteelOSections.Text = "etq_StructureBridgeSteelOSections"
        Me.etq_StructureBridgeSteelOSections.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_StructureBridgeSteelEndPlates
        '
        Me.etq_StructureBridgeSteelEndPlates.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_StructureBridgeSteelEndPlates.Location = New System.Drawing.Point(4, 45)
        Me.etq_StructureBridgeSteelEndPlates.Name = "etq_StructureBridgeSteelEndPlates"
        Me.etq_StructureBridgeSteelEndPlates.Size = New System.Drawing.Size(173, 18)
        Me.etq_StructureBridgeSteelEndPlates.TabIndex = 10
        Me.etq_StructureBridgeSteelEndPlates.Text = "etq_StructureBridgeSteelEndPlates"
        Me.etq_StructureBridgeSteelEndPlates.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_StructureBridgeSteelStuds
        '
        Me.etq_StructureBridgeSteelStuds.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_StructureBridgeSteelStuds.Location = New System.Drawing.Point(3, 24)
        Me.etq_StructureBridgeSteelStuds.Name = "etq_StructureBridgeSteelStuds"
        Me.etq_StructureBridgeSteelStuds.Size = New System.Drawing.Size(173, 18)
        Me.etq_StructureBridgeSteelStuds.TabIndex = 9
        Me.etq_StructureBridgeSteelStuds.Text = "etq_StructureBridgeSteelStuds"
        Me.etq_StructureBridgeSteelStuds.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_StructureBridgeSteelProfile
        '
        Me.etq_StructureBridgeSteelProfile.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_StructureBridgeSteelProfile.Location = New System.Drawing.Point(4, 3)
        Me.etq_StructureBridgeSteelProfile.Name = "etq_StructureBridgeSteelProfile"
        Me.etq_StructureBridgeSteelProfile.Size = New System.Drawing.Size(173, 18)
        Me.etq_StructureBridgeSteelProfile.TabIndex = 2
        Me.etq_StructureBridgeSteelProfile.Text = "etq_StructureBridgeSteelProfile"
        Me.etq_StructureBridgeSteelProfile.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_StructureBridgeConcrete
        '
        Me.etq_StructureBridgeConcrete.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_StructureBridgeConcrete.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.etq_StructureBridgeConcrete.Location = New System.Drawing.Point(6, 193)
        Me.etq_StructureBridgeConcrete.Name = "etq_StructureBridgeConcrete"
        Me.etq_StructureBridgeConcrete.Size = New System.Drawing.Size(265, 23)
        Me.etq_StructureBridgeConcrete.TabIndex = 26
        Me.etq_StructureBridgeConcrete.Text = "etq_StructureBridgeConcrete"
        Me.etq_StructureBridgeConcrete.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'etq_StructureBridgeSolutionB
        '
        Me.etq_StructureBridgeSolutionB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.etq_StructureBridgeSolutionB.Location = New System.Drawing.Point(232, 22)
        Me.etq_StructureBridgeSolutionB.Name = "etq_StructureBridgeSolutionB"
        Me.etq_StructureBridgeSolutionB.Size = New System.Drawing.Size(79, 23)
        Me.etq_StructureBridgeSolutionB.TabIndex = 25
        Me.etq_StructureBridgeSolutionB.Text = "SolutionB"
        Me.etq_StructureBridgeSolutionB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'etq_StructureBridgeSolutionA
        '
        Me.etq_StructureBridgeSolutionA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.etq_StructureBridgeSolutionA.Location = New System.Drawing.Point(153, 22)
        Me.etq_StructureBridgeSolutionA.Name = "etq_StructureBridgeSolutionA"
        Me.etq_StructureBridgeSolutionA.Size = New System.Drawing.Size(79, 23)
        Me.etq_StructureBridgeSolutionA.TabIndex = 24
        Me.etq_StructureBridgeSolutionA.Text = "SolutionA"
        Me.etq_StructureBridgeSolutionA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'etq_StructureBridgeSteel
        '
        Me.etq_StructureBridgeSteel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_StructureBridgeSteel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.etq_StructureBridgeSteel.Location = New System.Drawing.Point(6, 47)
        Me.etq_StructureBridgeSteel.Name = "etq_StructureBridgeSteel"
        Me.etq_StructureBridgeSteel.Size = New System.Drawing.Size(265, 23)
        Me.etq_StructureBridgeSteel.TabIndex = 23
        Me.etq_StructureBridgeSteel.Text = "etq_StructureBridgeSteel"
        Me.etq_StructureBridgeSteel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(3, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(83, 13)
        Me.Label5.TabIndex = 22
        Me.Label5.Text = "Structure Bridge"
        Me.Label5.Visible = False
        '
        'Pan_Floors
        '
        Me.Pan_Floors.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pan_Floors.BackColor = System.Drawing.Color.LightPink
        Me.Pan_Floors.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_Floors.Controls.Add(Me.Label2)
        Me.Pan_Floors.Controls.Add(Me.Pan_FloorTotalMass)
        Me.Pan_Floors.Controls.Add(Me.Pan_UnitsFloorConcrete)
        Me.Pan_Floors.Controls.Add(Me.Pan_FloorConcreteVariables2)
        Me.Pan_Floors.Controls.Add(Me.Pan_FloorConcreteVariables1)
        Me.Pan_Floors.Controls.Add(Me.Pan_FloorConcreteLabels)
        Me.Pan_Floors.Controls.Add(Me.Pan_UnitsFloorSteel)
        Me.Pan_Floors.Controls.Add(Me.Pan_FloorSteelVariables2)
        Me.Pan_Floors.Controls.Add(Me.Pan_FloorSteelVariables1)
        Me.Pan_Floors.Controls.Add(Me.Pan_FloorSteelLabels)
        Me.Pan_Floors.Controls.Add(Me.etq_FloorConcrete)
        Me.Pan_Floors.Controls.Add(Me.etq_PlanchersSolutionB)
        Me.Pan_Floors.Controls.Add(Me.etq_PlanchersSolutionA)
        Me.Pan_Floors.Controls.Add(Me.etq_FloorSteel)
        Me.Pan_Floors.Location = New System.Drawing.Point(565, 277)
        Me.Pan_Floors.Name = "Pan_Floors"
        Me.Pan_Floors.Size = New System.Drawing.Size(370, 250)
        Me.Pan_Floors.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 13)
        Me.Label2.TabIndex = 22
        Me.Label2.Text = "Planchers"
        Me.Label2.Visible = False
        '
        'Pan_FloorTotalMass
        '
        Me.Pan_FloorTotalMass.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pan_FloorTotalMass.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Pan_FloorTotalMass.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_FloorTotalMass.Controls.Add(Me.txt_FloorTotalMassB)
        Me.Pan_FloorTotalMass.Controls.Add(Me.txt_FloorTotalMassA)
        Me.Pan_FloorTotalMass.Controls.Add(Me.etq_UnitsFloorTotalMass)
        Me.Pan_FloorTotalMass.Controls.Add(Me.etq_FloorTotalMass)
        Me.Pan_FloorTotalMass.Location = New System.Drawing.Point(12, 396)
        Me.Pan_FloorTotalMass.Name = "Pan_FloorTotalMass"
        Me.Pan_FloorTotalMass.Size = New System.Drawing.Size(333, 30)
        Me.Pan_FloorTotalMass.TabIndex = 21
        '
        'txt_FloorTotalMassB
        '
        Me.txt_FloorTotalMassB.Location = New System.Drawing.Point(337, 5)
        Me.txt_FloorTotalMassB.Name = "txt_FloorTotalMassB"
        Me.txt_FloorTotalMassB.Size = New System.Drawing.Size(134, HLPIDXGENERAL)
        Me.txt_FloorTotalMassB.TabIndex = 17
        Me.txt_FloorTotalMassB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_FloorTotalMassA
        '
        Me.txt_FloorTotalMassA.Location = New System.Drawing.Point(191, 5)
        Me.txt_FloorTotalMassA.Name = "txt_FloorTotalMassA"
        Me.txt_FloorTotalMassA.Size = New System.Drawing.Size(134, HLPIDXGENERAL)
        Me.txt_FloorTotalMassA.TabIndex = 16
        Me.txt_FloorTotalMassA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'etq_UnitsFloorTotalMass
        '
        Me.etq_UnitsFloorTotalMass.AutoSize = True
        Me.etq_UnitsFloorTotalMass.Location = New System.Drawing.Point(501, 8)
        Me.etq_UnitsFloorTotalMass.Name = "etq_UnitsFloorTotalMass"
        Me.etq_UnitsFloorTotalMass.Size = New System.Drawing.Size(39, 13)
        Me.etq_UnitsFloorTotalMass.TabIndex = 6
        Me.etq_UnitsFloorTotalMass.Text = "Label1"
        '
        'etq_FloorTotalMass
        '
        Me.etq_FloorTotalMass.Location = New System.Drawing.Point(4, 5)
        Me.etq_FloorTotalMass.Name = "etq_FloorTotalMass"
        Me.etq_FloorTotalMass.Size = New System.Drawing.Size(173, 18)
        Me.etq_FloorTotalMass.TabIndex = 4
        Me.etq_FloorTotalMass.Text = "etq_FloorTotalMass"
        Me.etq_FloorTotalMass.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Pan_UnitsFloorConcrete
        '
        Me.Pan_UnitsFloorConcrete.Controls.Add(Me.etq_UnitsFloorArmatures)
        Me.Pan_UnitsFloorConcrete.Controls.Add(Me.etq_UnitsFloorTotalConcretePoids)
        Me.Pan_UnitsFloorConcrete.Controls.Add(Me.etq_UnitsFloorDepth)
        Me.Pan_UnitsFloorConcrete.Location = New System.Drawing.Point(505, 262)
        Me.Pan_UnitsFloorConcrete.Name = "Pan_UnitsFloorConcrete"
        Me.Pan_UnitsFloorConcrete.Size = New System.Drawing.Size(75, 127)
        Me.Pan_UnitsFloorConcrete.TabIndex = 18
        '
        'etq_UnitsFloorArmatures
        '
        Me.etq_UnitsFloorArmatures.AutoSize = True
        Me.etq_UnitsFloorArmatures.Location = New System.Drawing.Point(3, 104)
        Me.etq_UnitsFloorArmatures.Name = "etq_UnitsFloorArmatures"
        Me.etq_UnitsFloorArmatures.Size = New System.Drawing.Size(39, 13)
        Me.etq_UnitsFloorArmatures.TabIndex = 6
        Me.etq_UnitsFloorArmatures.Text = "Label3"
        '
        'etq_UnitsFloorTotalConcretePoids
        '
        Me.etq_UnitsFloorTotalConcretePoids.AutoSize = True
        Me.etq_UnitsFloorTotalConcretePoids.Location = New System.Drawing.Point(3, 78)
        Me.etq_UnitsFloorTotalConcretePoids.Name = "etq_UnitsFloorTotalConcretePoids"
        Me.etq_UnitsFloorTotalConcretePoids.Size = New System.Drawing.Size(39, 13)
        Me.etq_UnitsFloorTotalConcretePoids.TabIndex = 5
        Me.etq_UnitsFloorTotalConcretePoids.Text = "Label3"
        '
        'etq_UnitsFloorDepth
        '
        Me.etq_UnitsFloorDepth.AutoSize = True
        Me.etq_UnitsFloorDepth.Location = New System.Drawing.Point(3, 6)
        Me.etq_UnitsFloorDepth.Name = "etq_UnitsFloorDepth"
        Me.etq_UnitsFloorDepth.Size = New System.Drawing.Size(39, 13)
        Me.etq_UnitsFloorDepth.TabIndex = 4
        Me.etq_UnitsFloorDepth.Text = "Label3"
        '
        'Pan_FloorConcreteVariables2
        '
        Me.Pan_FloorConcreteVariables2.Controls.Add(Me.Cmb_FGradeB)
        Me.Pan_FloorConcreteVariables2.Controls.Add(Me.Cmb_FTypeB)
        Me.Pan_FloorConcreteVariables2.Controls.Add(Me.txt_FloorArmaturesB)
        Me.Pan_FloorConcreteVariables2.Controls.Add(Me.txt_FloorTotalConcretePoidsB)
        Me.Pan_FloorConcreteVariables2.Controls.Add(Me.txt_FloorDepthB)
        Me.Pan_FloorConcreteVariables2.Location = New System.Drawing.Point(353, 262)
        Me.Pan_FloorConcreteVariables2.Name = "Pan_FloorConcreteVariables2"
        Me.Pan_FloorConcreteVariables2.Size = New System.Drawing.Size(149, 127)
        Me.Pan_FloorConcreteVariables2.TabIndex = 17
        '
        'Cmb_FGradeB
        '
        Me.Cmb_FGradeB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmb_FGradeB.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cmb_FGradeB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_FGradeB.FormattingEnabled = True
        Me.Cmb_FGradeB.Location = New System.Drawing.Point(3, 50)
        Me.Cmb_FGradeB.Name = "Cmb_FGradeB"
        Me.Cmb_FGradeB.Size = New System.Drawing.Size(143, 21)
        Me.Cmb_FGradeB.TabIndex = HLPIDXGENERAL
        '
        'Cmb_FTypeB
        '
        Me.Cmb_FTypeB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmb_FTypeB.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cmb_FTypeB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_FTypeB.FormattingEnabled = True
        Me.Cmb_FTypeB.Location = New System.Drawing.Point(3, 26)
        Me.Cmb_FTypeB.Name = "Cmb_FTypeB"
        Me.Cmb_FTypeB.Size = New System.Drawing.Size(143, 21)
        Me.Cmb_FTypeB.TabIndex = 18
        '
        'txt_FloorArmaturesB
        '
        Me.txt_FloorArmaturesB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_FloorArmaturesB.Location = New System.Drawing.Point(3, 101)
        Me.txt_FloorArmaturesB.Name = "txt_FloorArmaturesB"
        Me.txt_FloorArmaturesB.Size = New System.Drawing.Size(143, HLPIDXGENERAL)
        Me.txt_FloorArmaturesB.TabIndex = 19
        Me.txt_FloorArmaturesB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_FloorTotalConcretePoidsB
        '
        Me.txt_FloorTotalConcretePoidsB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_FloorTotalConcretePoidsB.Location = New System.Drawing.Point(3, 75)
        Me.txt_FloorTotalConcretePoidsB.Name = "txt_FloorTotalConcretePoidsB"
        Me.txt_FloorTotalConcretePoidsB.Size = New System.Drawing.Size(143, HLPIDXGENERAL)
        Me.txt_FloorTotalConcretePoidsB.TabIndex = 18
        Me.txt_FloorTotalConcretePoidsB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_FloorDepthB
        '
        Me.txt_FloorDepthB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_FloorDepthB.Location = New System.Drawing.Point(3, 3)
        Me.txt_FloorDepthB.Name = "txt_FloorDepthB"
        Me.txt_FloorDepthB.Size = New System.Drawing.Size(143, HLPIDXGENERAL)
        Me.txt_FloorDepthB.TabIndex = 17
        Me.txt_FloorDepthB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Pan_FloorConcreteVariables1
        '
        Me.Pan_FloorConcreteVariables1.Controls.Add(Me.Cmb_FTypeA)
        Me.Pan_FloorConcreteVariables1.Controls.Add(Me.Cmb_FGradeA)
        Me.Pan_FloorConcreteVariables1.Controls.Add(Me.txt_FloorArmaturesA)
        Me.Pan_FloorConcreteVariables1.Controls.Add(Me.txt_FloorTotalConcretePoidsA)
        Me.Pan_FloorConcreteVariables1.Controls.Add(Me.txt_FloorDepthA)
        Me.Pan_FloorConcreteVariables1.Location = New System.Drawing.Point(198, 262)
        Me.Pan_FloorConcreteVariables1.Name = "Pan_FloorConcreteVariables1"
        Me.Pan_FloorConcreteVariables1.Size = New System.Drawing.Size(149, 127)
        Me.Pan_FloorConcreteVariables1.TabIndex = 16
        '
        'Cmb_FTypeA
        '
        Me.Cmb_FTypeA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmb_FTypeA.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cmb_FTypeA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_FTypeA.FormattingEnabled = True
        Me.Cmb_FTypeA.Location = New System.Drawing.Point(3, 26)
        Me.Cmb_FTypeA.Name = "Cmb_FTypeA"
        Me.Cmb_FTypeA.Size = New System.Drawing.Size(143, 21)
        Me.Cmb_FTypeA.TabIndex = 12
        '
        'Cmb_FGradeA
        '
        Me.Cmb_FGradeA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmb_FGradeA.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cmb_FGradeA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_FGradeA.FormattingEnabled = True
        Me.Cmb_FGradeA.Location = New System.Drawing.Point(3, 50)
        Me.Cmb_FGradeA.Name = "Cmb_FGradeA"
        Me.Cmb_FGradeA.Size = New System.Drawing.Size(143, 21)
        Me.Cmb_FGradeA.TabIndex = 21
        '
        'txt_FloorArmaturesA
        '
        Me.txt_FloorArmaturesA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_FloorArmaturesA.Location = New System.Drawing.Point(3, 101)
        Me.txt_FloorArmaturesA.Name = "txt_FloorArmaturesA"
        Me.txt_FloorArmaturesA.Size = New System.Drawing.Size(143, HLPIDXGENERAL)
        Me.txt_FloorArmaturesA.TabIndex = 17
        Me.txt_FloorArmaturesA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_FloorTotalConcretePoidsA
        '
        Me.txt_FloorTotalConcretePoidsA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_FloorTotalConcretePoidsA.Location = New System.Drawing.Point(3, 75)
        Me.txt_FloorTotalConcretePoidsA.Name = "txt_FloorTotalConcretePoidsA"
        Me.txt_FloorTotalConcretePoidsA.Size = New System.Drawing.Size(143, HLPIDXGENERAL)
        Me.txt_FloorTotalConcretePoidsA.TabIndex = 16
        Me.txt_FloorTotalConcretePoidsA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_FloorDepthA
        '
        Me.txt_FloorDepthA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_FloorDepthA.Location = New System.Drawing.Point(3, 3)
        Me.txt_FloorDepthA.Name = "txt_FloorDepthA"
        Me.txt_FloorDepthA.Size = New System.Drawing.Size(143, HLPIDXGENERAL)
        Me.txt_FloorDepthA.TabIndex = 15
        Me.txt_FloorDepthA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Pan_FloorConcreteLabels
        '
        Me.Pan_FloorConcreteLabels.Controls.Add(Me.etq_FloorArmatures)
        Me.Pan_FloorConcreteLabels.Controls.Add(Me.etq_FloorTotalConcretePoids)
        Me.Pan_FloorConcreteLabels.Controls.Add(Me.etq_FloorDepth)
        Me.Pan_FloorConcreteLabels.Controls.Add(Me.etq_FloorConcreteGrade)
        Me.Pan_FloorConcreteLabels.Controls.Add(Me.etq_FloorConcreteType)
        Me.Pan_FloorConcreteLabels.Location = New System.Drawing.Point(12, 262)
        Me.Pan_FloorConcreteLabels.Name = "Pan_FloorConcreteLabels"
        Me.Pan_FloorConcreteLabels.Size = New System.Drawing.Size(180, 127)
        Me.Pan_FloorConcreteLabels.TabIndex = 15
        '
        'etq_FloorArmatures
        '
        Me.etq_FloorArmatures.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_FloorArmatures.Location = New System.Drawing.Point(4, 100)
        Me.etq_FloorArmatures.Name = "etq_FloorArmatures"
        Me.etq_FloorArmatures.Size = New System.Drawing.Size(173, 18)
        Me.etq_FloorArmatures.TabIndex = 15
        Me.etq_FloorArmatures.Text = "etq_FloorArmatures"
        Me.etq_FloorArmatures.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_FloorTotalConcretePoids
        '
        Me.etq_FloorTotalConcretePoids.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_FloorTotalConcretePoids.Location = New System.Drawing.Point(4, 74)
        Me.etq_FloorTotalConcretePoids.Name = "etq_FloorTotalConcretePoids"
        Me.etq_FloorTotalConcretePoids.Size = New System.Drawing.Size(173, 18)
        Me.etq_FloorTotalConcretePoids.TabIndex = 14
        Me.etq_FloorTotalConcretePoids.Text = "etq_FloorTotalConcretePoids"
        Me.etq_FloorTotalConcretePoids.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_FloorDepth
        '
        Me.etq_FloorDepth.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_FloorDepth.Location = New System.Drawing.Point(4, 3)
        Me.etq_FloorDepth.Name = "etq_FloorDepth"
        Me.etq_FloorDepth.Size = New System.Drawing.Size(173, 18)
        Me.etq_FloorDepth.TabIndex = 13
        Me.etq_FloorDepth.Text = "etq_FloorDepth"
        Me.etq_FloorDepth.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_FloorConcreteGrade
        '
        Me.etq_FloorConcreteGrade.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_FloorConcreteGrade.Location = New System.Drawing.Point(2, 50)
        Me.etq_FloorConcreteGrade.Name = "etq_FloorConcreteGrade"
        Me.etq_FloorConcreteGrade.Size = New System.Drawing.Size(173, 18)
        Me.etq_FloorConcreteGrade.TabIndex = 11
        Me.etq_FloorConcreteGrade.Text = "etq_FloorConcreteGrade"
        Me.etq_FloorConcreteGrade.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_FloorConcreteType
        '
        Me.etq_FloorConcreteType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_FloorConcreteType.Location = New System.Drawing.Point(3, 29)
        Me.etq_FloorConcreteType.Name = "etq_FloorConcreteType"
        Me.etq_FloorConcreteType.Size = New System.Drawing.Size(173, 18)
        Me.etq_FloorConcreteType.TabIndex = 10
        Me.etq_FloorConcreteType.Text = "etq_FloorConcreteType"
        Me.etq_FloorConcreteType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Pan_UnitsFloorSteel
        '
        Me.Pan_UnitsFloorSteel.Controls.Add(Me.etq_UnitsFloorSteelMinDepth)
        Me.Pan_UnitsFloorSteel.Controls.Add(Me.etq_UnitsFloorSteelMassT)
        Me.Pan_UnitsFloorSteel.Controls.Add(Me.etq_UnitsFloorSteelMassU)
        Me.Pan_UnitsFloorSteel.Controls.Add(Me.etq_UnitsFloorDeckEp)
        Me.Pan_UnitsFloorSteel.Location = New System.Drawing.Point(502, 83)
        Me.Pan_UnitsFloorSteel.Name = "Pan_UnitsFloorSteel"
        Me.Pan_UnitsFloorSteel.Size = New System.Drawing.Size(78, 135)
        Me.Pan_UnitsFloorSteel.TabIndex = 14
        '
        'etq_UnitsFloorSteelMinDepth
        '
        Me.etq_UnitsFloorSteelMinDepth.AutoSize = True
        Me.etq_UnitsFloorSteelMinDepth.Location = New System.Drawing.Point(3, 114)
        Me.etq_UnitsFloorSteelMinDepth.Name = "etq_UnitsFloorSteelMinDepth"
        Me.etq_UnitsFloorSteelMinDepth.Size = New System.Drawing.Size(39, 13)
        Me.etq_UnitsFloorSteelMinDepth.TabIndex = 3
        Me.etq_UnitsFloorSteelMinDepth.Text = "Label3"
        '
        'etq_UnitsFloorSteelMassT
        '
        Me.etq_UnitsFloorSteelMassT.AutoSize = True
        Me.etq_UnitsFloorSteelMassT.Location = New System.Drawing.Point(3, 93)
        Me.etq_UnitsFloorSteelMassT.Name = "etq_UnitsFloorSteelMassT"
        Me.etq_UnitsFloorSteelMassT.Size = New System.Drawing.Size(39, 13)
        Me.etq_UnitsFloorSteelMassT.TabIndex = 2
        Me.etq_UnitsFloorSteelMassT.Text = "Label3"
        '
        'etq_UnitsFloorSteelMassU
        '
        Me.etq_UnitsFloorSteelMassU.AutoSize = True
        Me.etq_UnitsFloorSteelMassU.Location = New System.Drawing.Point(3, 72)
        Me.etq_UnitsFloorSteelMassU.Name = "etq_UnitsFloorSteelMassU"
        Me.etq_UnitsFloorSteelMassU.Size = New System.Drawing.Size(39, 13)
        Me.etq_UnitsFloorSteelMassU.TabIndex = 1
        Me.etq_UnitsFloorSteelMassU.Text = "Label3"
        '
        'etq_UnitsFloorDeckEp
        '
        Me.etq_UnitsFloorDeckEp.AutoSize = True
        Me.etq_UnitsFloorDeckEp.Location = New System.Drawing.Point(3, 52)
        Me.etq_UnitsFloorDeckEp.Name = "etq_UnitsFloorDeckEp"
        Me.etq_UnitsFloorDeckEp.Size = New System.Drawing.Size(39, 13)
        Me.etq_UnitsFloorDeckEp.TabIndex = 0
        Me.etq_UnitsFloorDeckEp.Text = "Label3"
        '
        'Pan_FloorSteelVariables2
        '
        Me.Pan_FloorSteelVariables2.Controls.Add(Me.txt_FloorSteelMinDepthB)
        Me.Pan_FloorSteelVariables2.Controls.Add(Me.txt_FloorSteelMassTB)
        Me.Pan_FloorSteelVariables2.Controls.Add(Me.txt_FloorSteelMassUB)
        Me.Pan_FloorSteelVariables2.Controls.Add(Me.Cmb_FloorSteelEpB)
        Me.Pan_FloorSteelVariables2.Controls.Add(Me.Cmb_SteelDeckB)
        Me.Pan_FloorSteelVariables2.Controls.Add(Me.cmb_FloorTypeB)
        Me.Pan_FloorSteelVariables2.Location = New System.Drawing.Point(350, 83)
        Me.Pan_FloorSteelVariables2.Name = "Pan_FloorSteelVariables2"
        Me.Pan_FloorSteelVariables2.Size = New System.Drawing.Size(149, 135)
        Me.Pan_FloorSteelVariables2.TabIndex = 13
        '
        'txt_FloorSteelMinDepthB
        '
        Me.txt_FloorSteelMinDepthB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_FloorSteelMinDepthB.Location = New System.Drawing.Point(3, 111)
        Me.txt_FloorSteelMinDepthB.Name = "txt_FloorSteelMinDepthB"
        Me.txt_FloorSteelMinDepthB.Size = New System.Drawing.Size(126, HLPIDXGENERAL)
        Me.txt_FloorSteelMinDepthB.TabIndex = 12
        Me.txt_FloorSteelMinDepthB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_FloorSteelMassTB
        '
        Me.txt_FloorSteelMassTB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_FloorSteelMassTB.Location = New System.Drawing.Point(3, 90)
        Me.txt_FloorSteelMassTB.Name = "txt_FloorSteelMassTB"
        Me.txt_FloorSteelMassTB.Size = New System.Drawing.Size(126, HLPIDXGENERAL)
        Me.txt_FloorSteelMassTB.TabIndex = 11
        Me.txt_FloorSteelMassTB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_FloorSteelMassUB
        '
        Me.txt_FloorSteelMassUB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_FloorSteelMassUB.Location = New System.Drawing.Point(3, 69)
        Me.txt_FloorSteelMassUB.Name = "txt_FloorSteelMassUB"
        Me.txt_FloorSteelMassUB.Size = New System.Drawing.Size(126, HLPIDXGENERAL)
        Me.txt_FloorSteelMassUB.TabIndex = 10
        Me.txt_FloorSteelMassUB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Cmb_FloorSteelEpB
        '
        Me.Cmb_FloorSteelEpB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmb_FloorSteelEpB.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cmb_FloorSteelEpB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_FloorSteelEpB.FormattingEnabled = True
        Me.Cmb_FloorSteelEpB.Location = New System.Drawing.Point(3, 47)
        Me.Cmb_FloorSteelEpB.Name = "Cmb_FloorSteelEpB"
        Me.Cmb_FloorSteelEpB.Size = New System.Drawing.Size(143, 21)
        Me.Cmb_FloorSteelEpB.TabIndex = 9
        '
        'Cmb_SteelDeckB
        '
        Me.Cmb_SteelDeckB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmb_SteelDeckB.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cmb_SteelDeckB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_SteelDeckB.FormattingEnabled = True
        Me.Cmb_SteelDeckB.Location = New System.Drawing.Point(3, 25)
        Me.Cmb_SteelDeckB.Name = "Cmb_SteelDeckB"
        Me.Cmb_SteelDeckB.Size = New System.Drawing.Size(143, 21)
        Me.Cmb_SteelDeckB.TabIndex = 8
        '
        'cmb_FloorTypeB
        '
        Me.cmb_FloorTypeB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmb_FloorTypeB.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb_FloorTypeB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_FloorTypeB.FormattingEnabled = True
        Me.cmb_FloorTypeB.Location = New System.Drawing.Point(3, 3)
        Me.cmb_FloorTypeB.Name = "cmb_FloorTypeB"
        Me.cmb_FloorTypeB.Size = New System.Drawing.Size(143, 21)
        Me.cmb_FloorTypeB.TabIndex = 6
        '
        'Pan_FloorSteelVariables1
        '
        Me.Pan_FloorSteelVariables1.Controls.Add(Me.txt_FloorSteelMinDepthA)
        Me.Pan_FloorSteelVariables1.Controls.Add(Me.txt_FloorSteelMassTA)
        Me.Pan_FloorSteelVariables1.Controls.Add(Me.txt_FloorSteelMassUA)
        Me.Pan_FloorSteelVariables1.Controls.Add(Me.Cmb_FloorSteelEpA)
        Me.Pan_FloorSteelVariables1.Controls.Add(Me.Cmb_SteelDeckA)
        Me.Pan_FloorSteelVariables1.Controls.Add(Me.cmb_FloorTypeA)
        Me.Pan_FloorSteelVariables1.Location = New System.Drawing.Point(198, 83)
        Me.Pan_FloorSteelVariables1.Name = "Pan_FloorSteelVariables1"
        Me.Pan_FloorSteelVariables1.Size = New System.Drawing.Size(149, 135)
        Me.Pan_FloorSteelVariables1.TabIndex = 12
        '
        'txt_FloorSteelMinDepthA
        '
        Me.txt_FloorSteelMinDepthA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_FloorSteelMinDepthA.Location = New System.Drawing.Point(3, 111)
        Me.txt_FloorSteelMinDepthA.Name = "txt_FloorSteelMinDepthA"
        Me.txt_FloorSteelMinDepthA.Size = New System.Drawing.Size(143, HLPIDXGENERAL)
        Me.txt_FloorSteelMinDepthA.TabIndex = 11
        Me.txt_FloorSteelMinDepthA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_FloorSteelMassTA
        '
        Me.txt_FloorSteelMassTA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_FloorSteelMassTA.Location = New System.Drawing.Point(3, 90)
        Me.txt_FloorSteelMassTA.Name = "txt_FloorSteelMassTA"
        Me.txt_FloorSteelMassTA.Size = New System.Drawing.Size(143, HLPIDXGENERAL)
        Me.txt_FloorSteelMassTA.TabIndex = 10
        Me.txt_FloorSteelMassTA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_FloorSteelMassUA
        '
        Me.txt_FloorSteelMassUA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_FloorSteelMassUA.Location = New System.Drawing.Point(3, 69)
        Me.txt_FloorSteelMassUA.Name = "txt_FloorSteelMassUA"
        Me.txt_FloorSteelMassUA.Size = New System.Drawing.Size(143, HLPIDXGENERAL)
        Me.txt_FloorSteelMassUA.TabIndex = 9
        Me.txt_FloorSteelMassUA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Cmb_FloorSteelEpA
        '
        Me.Cmb_FloorSteelEpA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmb_FloorSteelEpA.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cmb_FloorSteelEpA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_FloorSteelEpA.FormattingEnabled = True
        Me.Cmb_FloorSteelEpA.Location = New System.Drawing.Point(3, 47)
        Me.Cmb_FloorSteelEpA.Name = "Cmb_FloorSteelEpA"
        Me.Cmb_FloorSteelEpA.Size = New System.Drawing.Size(143, 21)
        Me.Cmb_FloorSteelEpA.TabIndex = 8
        '
        'Cmb_SteelDeckA
        '
        Me.Cmb_SteelDeckA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmb_SteelDeckA.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cmb_SteelDeckA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_SteelDeckA.FormattingEnabled = True
        Me.Cmb_SteelDeckA.Location = New System.Drawing.Point(3, 25)
        Me.Cmb_SteelDeckA.Name = "Cmb_SteelDeckA"
        Me.Cmb_SteelDeckA.Size = New System.Drawing.Size(143, 21)
        Me.Cmb_SteelDeckA.TabIndex = 7
        '
        'cmb_FloorTypeA
        '
        Me.cmb_FloorTypeA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmb_FloorTypeA.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb_FloorTypeA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_FloorTypeA.FormattingEnabled = True
        Me.cmb_FloorTypeA.Location = New System.Drawing.Point(3, 3)
        Me.cmb_FloorTypeA.Name = "cmb_FloorTypeA"
        Me.cmb_FloorTypeA.Size = New System.Drawing.Size(143, 21)
        Me.cmb_FloorTypeA.TabIndex = 6
        '
        'Pan_FloorSteelLabels
        '
        Me.Pan_FloorSteelLabels.Controls.Add(Me.etq_FloorSteelMinDepth)
        Me.Pan_FloorSteelLabels.Controls.Add(Me.etq_FloorSteelMassT)
        Me.Pan_FloorSteelLabels.Controls.Add(Me.etq_FloorSteelMassU)
        Me.Pan_FloorSteelLabels.Controls.Add(Me.etq_FloorSteelEpaisseur)
        Me.Pan_FloorSteelLabels.Controls.Add(Me.etq_SteelDeck)
        Me.Pan_FloorSteelLabels.Controls.Add(Me.etq_FloorType)
        Me.Pan_FloorSteelLabels.Location = New System.Drawing.Point(12, 83)
        Me.Pan_FloorSteelLabels.Name = "Pan_FloorSteelLabels"
        Me.Pan_FloorSteelLabels.Size = New System.Drawing.Size(180, 135)
        Me.Pan_FloorSteelLabels.TabIndex = 11
        '
        'etq_FloorSteelMinDepth
        '
        Me.etq_FloorSteelMinDepth.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_FloorSteelMinDepth.Location = New System.Drawing.Point(3, 111)
        Me.etq_FloorSteelMinDepth.Name = "etq_FloorSteelMinDepth"
        Me.etq_FloorSteelMinDepth.Size = New System.Drawing.Size(173, 18)
        Me.etq_FloorSteelMinDepth.TabIndex = 13
        Me.etq_FloorSteelMinDepth.Text = "etq_FloorSteelMinDepth"
        Me.etq_FloorSteelMinDepth.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_FloorSteelMassT
        '
        Me.etq_FloorSteelMassT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_FloorSteelMassT.Location = New System.Drawing.Point(4, 90)
        Me.etq_FloorSteelMassT.Name = "etq_FloorSteelMassT"
        Me.etq_FloorSteelMassT.Size = New System.Drawing.Size(173, 18)
        Me.etq_FloorSteelMassT.TabIndex = 12
        Me.etq_FloorSteelMassT.Text = "etq_FloorSteelMassT"
        Me.etq_FloorSteelMassT.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_FloorSteelMassU
        '
        Me.etq_FloorSteelMassU.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_FloorSteelMassU.Location = New System.Drawing.Point(3, 69)
        Me.etq_FloorSteelMassU.Name = "etq_FloorSteelMassU"
        Me.etq_FloorSteelMassU.Size = New System.Drawing.Size(173, 18)
        Me.etq_FloorSteelMassU.TabIndex = 11
        Me.etq_FloorSteelMassU.Text = "etq_FloorSteelMassU"
        Me.etq_FloorSteelMassU.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_FloorSteelEpaisseur
        '
        Me.etq_FloorSteelEpaisseur.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_FloorSteelEpaisseur.Location = New System.Drawing.Point(3, 47)
        Me.etq_FloorSteelEpaisseur.Name = "etq_FloorSteelEpaisseur"
        Me.etq_FloorSteelEpaisseur.Size = New System.Drawing.Size(173, 18)
        Me.etq_FloorSteelEpaisseur.TabIndex = 10
        Me.etq_FloorSteelEpaisseur.Text = "etq_FloorSteelEpaisseur"
        Me.etq_FloorSteelEpaisseur.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_SteelDeck
        '
        Me.etq_SteelDeck.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_SteelDeck.Location = New System.Drawing.Point(3, TOPSOLUTION)
        Me.etq_SteelDeck.Name = "etq_SteelDeck"
        Me.etq_SteelDeck.Size = New System.Drawing.Size(173, 18)
        Me.etq_SteelDeck.TabIndex = 9
        Me.etq_SteelDeck.Text = "etq_SteelDeck"
        Me.etq_SteelDeck.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_FloorType
        '
        Me.etq_FloorType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_FloorType.Location = New System.Drawing.Point(4, 3)
        Me.etq_FloorType.Name = "etq_FloorType"
        Me.etq_FloorType.Size = New System.Drawing.Size(173, 18)
        Me.etq_FloorType.TabIndex = 2
        Me.etq_FloorType.Text = "etq_FloorType"
        Me.etq_FloorType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_FloorConcrete
        '
        Me.etq_FloorConcrete.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_FloorConcrete.BackColor = System.Drawing.Color.IndianRed
        Me.etq_FloorConcrete.Location = New System.Drawing.Point(9, 233)
        Me.etq_FloorConcrete.Name = "etq_FloorConcrete"
        Me.etq_FloorConcrete.Size = New System.Drawing.Size(344, 23)
        Me.etq_FloorConcrete.TabIndex = 10
        Me.etq_FloorConcrete.Text = "etq_FloorConcrete"
        Me.etq_FloorConcrete.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'etq_PlanchersSolutionB
        '
        Me.etq_PlanchersSolutionB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.etq_PlanchersSolutionB.Location = New System.Drawing.Point(235, TOPSOLUTION)
        Me.etq_PlanchersSolutionB.Name = "etq_PlanchersSolutionB"
        Me.etq_PlanchersSolutionB.Size = New System.Drawing.Size(79, 23)
        Me.etq_PlanchersSolutionB.TabIndex = 9
        Me.etq_PlanchersSolutionB.Text = "SolutionB"
        Me.etq_PlanchersSolutionB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'etq_PlanchersSolutionA
        '
        Me.etq_PlanchersSolutionA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.etq_PlanchersSolutionA.Location = New System.Drawing.Point(156, TOPSOLUTION)
        Me.etq_PlanchersSolutionA.Name = "etq_PlanchersSolutionA"
        Me.etq_PlanchersSolutionA.Size = New System.Drawing.Size(79, 23)
        Me.etq_PlanchersSolutionA.TabIndex = 8
        Me.etq_PlanchersSolutionA.Text = "SolutionA"
        Me.etq_PlanchersSolutionA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'etq_FloorSteel
        '
        Me.etq_FloorSteel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_FloorSteel.BackColor = System.Drawing.Color.IndianRed
        Me.etq_FloorSteel.Location = New System.Drawing.Point(9, 52)
        Me.etq_FloorSteel.Name = "etq_FloorSteel"
        Me.etq_FloorSteel.Size = New System.Drawing.Size(344, 23)
        Me.etq_FloorSteel.TabIndex = 7
        Me.etq_FloorSteel.Text = "etq_FloorSteel"
        Me.etq_FloorSteel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pan_Structure
        '
        Me.Pan_Structure.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pan_Structure.BackColor = System.Drawing.Color.Tomato
        Me.Pan_Structure.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_Structure.Controls.Add(Me.Pan_UnitsStructureWood)
        Me.Pan_Structure.Controls.Add(Me.Pan_StructureWoodVariables2)
        Me.Pan_Structure.Controls.Add(Me.Pan_StructureWoodVariables1)
        Me.Pan_Structure.Controls.Add(Me.Pan_StructureWoodLabels)
        Me.Pan_Structure.Controls.Add(Me.etq_StructureWood)
        Me.Pan_Structure.Controls.Add(Me.Label4)
        Me.Pan_Structure.Controls.Add(Me.Pan_StructureTotal)
        Me.Pan_Structure.Controls.Add(Me.Pan_UnitsStructureConcrete)
        Me.Pan_Structure.Controls.Add(Me.Pan_StructureConcreteVariables2)
        Me.Pan_Structure.Controls.Add(Me.Pan_StructureConcreteVariables1)
        Me.Pan_Structure.Controls.Add(Me.Pan_StructureConcreteLabels)
        Me.Pan_Structure.Controls.Add(Me.Pan_UnitsStructureSteel)
        Me.Pan_Structure.Controls.Add(Me.Pan_StructureSteelVariables2)
        Me.Pan_Structure.Controls.Add(Me.Pan_StructureSteelVariables1)
        Me.Pan_Structure.Controls.Add(Me.Pan_StructureSteelLabels)
        Me.Pan_Structure.Controls.Add(Me.etq_StructureConcrete)
        Me.Pan_Structure.Controls.Add(Me.etq_StructureSolutionB)
        Me.Pan_Structure.Controls.Add(Me.etq_StructureSolutionA)
        Me.Pan_Structure.Controls.Add(Me.etq_StructureSteel)
        Me.Pan_Structure.Location = New System.Drawing.Point(577, 355)
        Me.Pan_Structure.Name = "Pan_Structure"
        Me.Pan_Structure.Size = New System.Drawing.Size(129, 229)
        Me.Pan_Structure.TabIndex = 8
        '
        'Pan_UnitsStructureWood
        '
        Me.Pan_UnitsStructureWood.Controls.Add(Me.etq_UnitsStructureWoodColumns)
        Me.Pan_UnitsStructureWood.Controls.Add(Me.etq_UnitsStructureWoodBeams)
        Me.Pan_UnitsStructureWood.Location = New System.Drawing.Point(508, 383)
        Me.Pan_UnitsStructureWood.Name = "Pan_UnitsStructureWood"
        Me.Pan_UnitsStructureWood.Size = New System.Drawing.Size(65, 52)
        Me.Pan_UnitsStructureWood.TabIndex = 16
        '
        'etq_UnitsStructureWoodColumns
        '
        Me.etq_UnitsStructureWoodColumns.AutoSize = True
        Me.etq_UnitsStructureWoodColumns.Location = New System.Drawing.Point(3, TOPSOLUTION)
        Me.etq_UnitsStructureWoodColumns.Name = "etq_UnitsStructureWoodColumns"
        Me.etq_UnitsStructureWoodColumns.Size = New System.Drawing.Size(39, 13)
        Me.etq_UnitsStructureWoodColumns.TabIndex = 1
        Me.etq_UnitsStructureWoodColumns.Text = "Label1"
        '
        'etq_UnitsStructureWoodBeams
        '
        Me.etq_UnitsStructureWoodBeams.AutoSize = True
        Me.etq_UnitsStructureWoodBeams.Location = New System.Drawing.Point(3, 6)
        Me.etq_UnitsStructureWoodBeams.Name = "etq_UnitsStructureWoodBeams"
        Me.etq_UnitsStructureWoodBeams.Size = New System.Drawing.Size(39, 13)
        Me.etq_UnitsStructureWoodBeams.TabIndex = 0
        Me.etq_UnitsStructureWoodBeams.Text = "Label1"
        '
        'Pan_StructureWoodVariables2
        '
        Me.Pan_StructureWoodVariables2.Controls.Add(Me.txt_StructureWoodBeamsB)
        Me.Pan_StructureWoodVariables2.Controls.Add(Me.txt_StructureWoodColumnsB)
        Me.Pan_StructureWoodVariables2.Location = New System.Drawing.Point(344, 383)
        Me.Pan_StructureWoodVariables2.Name = "Pan_StructureWoodVariables2"
        Me.Pan_StructureWoodVariables2.Size = New System.Drawing.Size(WPANVARIABLES, 52)
        Me.Pan_StructureWoodVariables2.TabIndex = 25
        '
        'txt_StructureWoodBeamsB
        '
        Me.txt_StructureWoodBeamsB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_StructureWoodBeamsB.Location = New System.Drawing.Point(3, 3)
        Me.txt_StructureWoodBeamsB.Name = "txt_StructureWoodBeamsB"
        Me.txt_StructureWoodBeamsB.Size = New System.Drawing.Size(134, HLPIDXGENERAL)
        Me.txt_StructureWoodBeamsB.TabIndex = 5
        Me.txt_StructureWoodBeamsB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_StructureWoodColumnsB
        '
        Me.txt_StructureWoodColumnsB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_StructureWoodColumnsB.Location = New System.Drawing.Point(3, 26)
        Me.txt_StructureWoodColumnsB.Name = "txt_StructureWoodColumnsB"
        Me.txt_StructureWoodColumnsB.Size = New System.Drawing.Size(134, HLPIDXGENERAL)
        Me.txt_StructureWoodColumnsB.TabIndex = 4
        Me.txt_StructureWoodColumnsB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Pan_StructureWoodVariables1
        '
        Me.Pan_StructureWoodVariables1.Controls.Add(Me.txt_StructureWoodBeamsA)
        Me.Pan_StructureWoodVariables1.Controls.Add(Me.txt_StructureWoodColumnsA)
        Me.Pan_StructureWoodVariables1.Location = New System.Drawing.Point(198, 383)
        Me.Pan_StructureWoodVariables1.Name = "Pan_StructureWoodVariables1"
        Me.Pan_StructureWoodVariables1.Size = New System.Drawing.Size(WPANVARIABLES, 52)
        Me.Pan_StructureWoodVariables1.TabIndex = 24
        '
        'txt_StructureWoodBeamsA
        '
        Me.txt_StructureWoodBeamsA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_StructureWoodBeamsA.Location = New System.Drawing.Point(3, 3)
        Me.txt_StructureWoodBeamsA.Name = "txt_StructureWoodBeamsA"
        Me.txt_StructureWoodBeamsA.Size = New System.Drawing.Size(134, HLPIDXGENERAL)
        Me.txt_StructureWoodBeamsA.TabIndex = 5
        Me.txt_StructureWoodBeamsA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_StructureWoodColumnsA
        '
        Me.txt_StructureWoodColumnsA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_StructureWoodColumnsA.Location = New System.Drawing.Point(3, 26)
        Me.txt_StructureWoodColumnsA.Name = "txt_StructureWoodColumnsA"
        Me.txt_StructureWoodColumnsA.Size = New System.Drawing.Size(134, HLPIDXGENERAL)
        Me.txt_StructureWoodColumnsA.TabIndex = 4
        Me.txt_StructureWoodColumnsA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Pan_StructureWoodLabels
        '
        Me.Pan_StructureWoodLabels.Controls.Add(Me.etq_StructureWoodColumns)
        Me.Pan_StructureWoodLabels.Controls.Add(Me.etq_StructureWoodBeams)
        Me.Pan_StructureWoodLabels.Location = New System.Drawing.Point(12, 383)
        Me.Pan_StructureWoodLabels.Name = "Pan_StructureWoodLabels"
    End Sub

End Class
