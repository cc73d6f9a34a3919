Option Strict Off
Option Explicit On

Partial Public Class Frm_Main
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form. 
    'Ne la modifiez pas à l'aide de l'éditeur de code
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Main))
        Me.Pan_StructureWoodLabels.Size = New System.Drawing.Size(180, 52)
        Me.Pan_StructureWoodLabels.TabIndex = 23
        Me.etq_StructureWoodColumns.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_StructureWoodColumns.Location = New System.Drawing.Point(3, 24)
        Me.etq_StructureWoodColumns.Name = "etq_StructureWoodColumns"
        Me.etq_StructureWoodColumns.Size = New System.Drawing.Size(173, 18)
        Me.etq_StructureWoodColumns.TabIndex = 9
        Me.etq_StructureWoodColumns.Text = "etq_StructureWoodColumns"
        Me.etq_StructureWoodColumns.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.etq_StructureWoodBeams.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_StructureWoodBeams.Location = New System.Drawing.Point(4, 3)
        Me.etq_StructureWoodBeams.Name = "etq_StructureWoodBeams"
        Me.etq_StructureWoodBeams.Size = New System.Drawing.Size(173, 18)
        Me.etq_StructureWoodBeams.TabIndex = 2
        Me.etq_StructureWoodBeams.Text = "etq_StructureWoodBeams"
        Me.etq_StructureWoodBeams.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.etq_StructureWood.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_StructureWood.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.etq_StructureWood.Location = New System.Drawing.Point(9, 351)
        Me.etq_StructureWood.Name = "etq_StructureWood"
        Me.etq_StructureWood.Size = New System.Drawing.Size(103, 23)
        Me.etq_StructureWood.TabIndex = 22
        Me.etq_StructureWood.Text = "etq_StructureWood"
        Me.etq_StructureWood.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 12)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 13)
        Me.Label4.TabIndex = 21
        Me.Label4.Text = "Structure"
        Me.Label4.Visible = False
        Me.Pan_StructureTotal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pan_StructureTotal.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Pan_StructureTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_StructureTotal.Controls.Add(Me.txt_StructureTotalB)
        Me.Pan_StructureTotal.Controls.Add(Me.txt_StructureTotalA)
        Me.Pan_StructureTotal.Controls.Add(Me.etq_UnitsStructureTotal)
        Me.Pan_StructureTotal.Controls.Add(Me.etq_StructureTotal)
        Me.Pan_StructureTotal.Location = New System.Drawing.Point(9, 466)
        Me.Pan_StructureTotal.Name = "Pan_StructureTotal"
        Me.Pan_StructureTotal.Size = New System.Drawing.Size(103, 30)
        Me.Pan_StructureTotal.TabIndex = HLPIDXGENERAL
        Me.txt_StructureTotalB.Location = New System.Drawing.Point(337, 5)
        Me.txt_StructureTotalB.Name = "txt_StructureTotalB"
        Me.txt_StructureTotalB.Size = New System.Drawing.Size(134, HLPIDXGENERAL)
        Me.txt_StructureTotalB.TabIndex = 17
        Me.txt_StructureTotalB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt_StructureTotalA.Location = New System.Drawing.Point(191, 5)
        Me.txt_StructureTotalA.Name = "txt_StructureTotalA"
        Me.txt_StructureTotalA.Size = New System.Drawing.Size(134, HLPIDXGENERAL)
        Me.txt_StructureTotalA.TabIndex = 16
        Me.txt_StructureTotalA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.etq_UnitsStructureTotal.AutoSize = True
        Me.etq_UnitsStructureTotal.Location = New System.Drawing.Point(501, 8)
        Me.etq_UnitsStructureTotal.Name = "etq_UnitsStructureTotal"
        Me.etq_UnitsStructureTotal.Size = New System.Drawing.Size(39, 13)
        Me.etq_UnitsStructureTotal.TabIndex = 6
        Me.etq_UnitsStructureTotal.Text = "Label1"
        Me.etq_StructureTotal.Location = New System.Drawing.Point(4, 5)
        Me.etq_StructureTotal.Name = "etq_StructureTotal"
        Me.etq_StructureTotal.Size = New System.Drawing.Size(173, 18)
        Me.etq_StructureTotal.TabIndex = 4
        Me.etq_StructureTotal.Text = "etq_StructureTotal"
        Me.etq_StructureTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Pan_UnitsStructureConcrete.Controls.Add(Me.etq_UnitsStructureConcreteArmatures)
        Me.Pan_UnitsStructureConcrete.Controls.Add(Me.etq_UnitsStructureConcreteColumns)
        Me.Pan_UnitsStructureConcrete.Controls.Add(Me.etq_UnitsStructureConcreteBeams)
        Me.Pan_UnitsStructureConcrete.Location = New System.Drawing.Point(508, 222)
        Me.Pan_UnitsStructureConcrete.Name = "Pan_UnitsStructureConcrete"
        Me.Pan_UnitsStructureConcrete.Size = New System.Drawing.Size(65, 123)
        Me.Pan_UnitsStructureConcrete.TabIndex = 19
        Me.etq_UnitsStructureConcreteArmatures.AutoSize = True
        Me.etq_UnitsStructureConcreteArmatures.Location = New System.Drawing.Point(3, 98)
        Me.etq_UnitsStructureConcreteArmatures.Name = "etq_UnitsStructureConcreteArmatures"
        Me.etq_UnitsStructureConcreteArmatures.Size = New System.Drawing.Size(39, 13)
        Me.etq_UnitsStructureConcreteArmatures.TabIndex = 5
        Me.etq_UnitsStructureConcreteArmatures.Text = "Label1"
        Me.etq_UnitsStructureConcreteColumns.AutoSize = True
        Me.etq_UnitsStructureConcreteColumns.Location = New System.Drawing.Point(3, 77)
        Me.etq_UnitsStructureConcreteColumns.Name = "etq_UnitsStructureConcreteColumns"
        Me.etq_UnitsStructureConcreteColumns.Size = New System.Drawing.Size(39, 13)
        Me.etq_UnitsStructureConcreteColumns.TabIndex = 4
        Me.etq_UnitsStructureConcreteColumns.Text = "Label1"
        Me.etq_UnitsStructureConcreteBeams.AutoSize = True
        Me.etq_UnitsStructureConcreteBeams.Location = New System.Drawing.Point(3, 56)
        Me.etq_UnitsStructureConcreteBeams.Name = "etq_UnitsStructureConcreteBeams"
        Me.etq_UnitsStructureConcreteBeams.Size = New System.Drawing.Size(39, 13)
        Me.etq_UnitsStructureConcreteBeams.TabIndex = 3
        Me.etq_UnitsStructureConcreteBeams.Text = "Label1"
        Me.Pan_StructureConcreteVariables2.Controls.Add(Me.Cmb_StructureGradeB)
        Me.Pan_StructureConcreteVariables2.Controls.Add(Me.Cmb_StructureTypeB)
        Me.Pan_StructureConcreteVariables2.Controls.Add(Me.txt_StructureConcreteArmaturesB)
        Me.Pan_StructureConcreteVariables2.Controls.Add(Me.txt_StructureConcreteColumnsB)
        Me.Pan_StructureConcreteVariables2.Controls.Add(Me.txt_StructureConcreteBeamsB)
        Me.Pan_StructureConcreteVariables2.Location = New System.Drawing.Point(344, 222)
        Me.Pan_StructureConcreteVariables2.Name = "Pan_StructureConcreteVariables2"
        Me.Pan_StructureConcreteVariables2.Size = New System.Drawing.Size(WPANVARIABLES, 123)
        Me.Pan_StructureConcreteVariables2.TabIndex = 18
        Me.Cmb_StructureGradeB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmb_StructureGradeB.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cmb_StructureGradeB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_StructureGradeB.FormattingEnabled = True
        Me.Cmb_StructureGradeB.Location = New System.Drawing.Point(3, 28)
        Me.Cmb_StructureGradeB.Name = "Cmb_StructureGradeB"
        Me.Cmb_StructureGradeB.Size = New System.Drawing.Size(133, 21)
        Me.Cmb_StructureGradeB.TabIndex = HLPIDXGENERAL
        Me.Cmb_StructureTypeB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmb_StructureTypeB.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cmb_StructureTypeB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_StructureTypeB.FormattingEnabled = True
        Me.Cmb_StructureTypeB.Location = New System.Drawing.Point(3, 5)
        Me.Cmb_StructureTypeB.Name = "Cmb_StructureTypeB"
        Me.Cmb_StructureTypeB.Size = New System.Drawing.Size(133, 21)
        Me.Cmb_StructureTypeB.TabIndex = 19
        Me.txt_StructureConcreteArmaturesB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_StructureConcreteArmaturesB.Location = New System.Drawing.Point(3, 94)
        Me.txt_StructureConcreteArmaturesB.Name = "txt_StructureConcreteArmaturesB"
        Me.txt_StructureConcreteArmaturesB.Size = New System.Drawing.Size(134, HLPIDXGENERAL)
        Me.txt_StructureConcreteArmaturesB.TabIndex = 16
        Me.txt_StructureConcreteArmaturesB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt_StructureConcreteColumnsB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_StructureConcreteColumnsB.Location = New System.Drawing.Point(3, 73)
        Me.txt_StructureConcreteColumnsB.Name = "txt_StructureConcreteColumnsB"
        Me.txt_StructureConcreteColumnsB.Size = New System.Drawing.Size(134, HLPIDXGENERAL)
        Me.txt_StructureConcreteColumnsB.TabIndex = 5
        Me.txt_StructureConcreteColumnsB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt_StructureConcreteBeamsB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_StructureConcreteBeamsB.Location = New System.Drawing.Point(3, 52)
        Me.txt_StructureConcreteBeamsB.Name = "txt_StructureConcreteBeamsB"
        Me.txt_StructureConcreteBeamsB.Size = New System.Drawing.Size(134, HLPIDXGENERAL)
        Me.txt_StructureConcreteBeamsB.TabIndex = 4
        Me.txt_StructureConcreteBeamsB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Pan_StructureConcreteVariables1.Controls.Add(Me.Cmb_StructureGradeA)
        Me.Pan_StructureConcreteVariables1.Controls.Add(Me.Cmb_StructureTypeA)
        Me.Pan_StructureConcreteVariables1.Controls.Add(Me.txt_StructureConcreteArmaturesA)
        Me.Pan_StructureConcreteVariables1.Controls.Add(Me.txt_StructureConcreteColumnsA)
        Me.Pan_StructureConcreteVariables1.Controls.Add(Me.txt_StructureConcreteBeamsA)
        Me.Pan_StructureConcreteVariables1.Location = New System.Drawing.Point(198, 222)
        Me.Pan_StructureConcreteVariables1.Name = "Pan_StructureConcreteVariables1"
        Me.Pan_StructureConcreteVariables1.Size = New System.Drawing.Size(WPANVARIABLES, 123)
        Me.Pan_StructureConcreteVariables1.TabIndex = 17
        Me.Cmb_StructureGradeA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmb_StructureGradeA.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cmb_StructureGradeA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_StructureGradeA.FormattingEnabled = True
        Me.Cmb_StructureGradeA.Location = New System.Drawing.Point(3, 29)
        Me.Cmb_StructureGradeA.Name = "Cmb_StructureGradeA"
        Me.Cmb_StructureGradeA.Size = New System.Drawing.Size(133, 21)
        Me.Cmb_StructureGradeA.TabIndex = 18
        Me.Cmb_StructureTypeA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmb_StructureTypeA.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cmb_StructureTypeA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_StructureTypeA.FormattingEnabled = True
        Me.Cmb_StructureTypeA.Location = New System.Drawing.Point(3, 5)
        Me.Cmb_StructureTypeA.Name = "Cmb_StructureTypeA"
        Me.Cmb_StructureTypeA.Size = New System.Drawing.Size(133, 21)
        Me.Cmb_StructureTypeA.TabIndex = 17
        Me.txt_StructureConcreteArmaturesA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_StructureConcreteArmaturesA.Location = New System.Drawing.Point(3, 94)
        Me.txt_StructureConcreteArmaturesA.Name = "txt_StructureConcreteArmaturesA"
        Me.txt_StructureConcreteArmaturesA.Size = New System.Drawing.Size(134, HLPIDXGENERAL)
        Me.txt_StructureConcreteArmaturesA.TabIndex = 15
        Me.txt_StructureConcreteArmaturesA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt_StructureConcreteColumnsA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_StructureConcreteColumnsA.Location = New System.Drawing.Point(3, 73)
        Me.txt_StructureConcreteColumnsA.Name = "txt_StructureConcreteColumnsA"
        Me.txt_StructureConcreteColumnsA.Size = New System.Drawing.Size(134, HLPIDXGENERAL)
        Me.txt_StructureConcreteColumnsA.TabIndex = 5
        Me.txt_StructureConcreteColumnsA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt_StructureConcreteBeamsA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_StructureConcreteBeamsA.Location = New System.Drawing.Point(3, 52)
        Me.txt_StructureConcreteBeamsA.Name = "txt_StructureConcreteBeamsA"
        Me.txt_StructureConcreteBeamsA.Size = New System.Drawing.Size(134, HLPIDXGENERAL)
        Me.txt_StructureConcreteBeamsA.TabIndex = 4
        Me.txt_StructureConcreteBeamsA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Pan_StructureConcreteLabels.Controls.Add(Me.etq_StructureConcreteArmatures)
        Me.Pan_StructureConcreteLabels.Controls.Add(Me.etq_StructureConcreteColumns)
        Me.Pan_StructureConcreteLabels.Controls.Add(Me.etq_StructureConcreteBeams)
        Me.Pan_StructureConcreteLabels.Controls.Add(Me.etq_StructureConcreteGrade)
        Me.Pan_StructureConcreteLabels.Controls.Add(Me.etq_StructureConcreteType)
        Me.Pan_StructureConcreteLabels.Location = New System.Drawing.Point(12, 221)
        Me.Pan_StructureConcreteLabels.Name = "Pan_StructureConcreteLabels"
        Me.Pan_StructureConcreteLabels.Size = New System.Drawing.Size(180, 124)
        Me.Pan_StructureConcreteLabels.TabIndex = 16
        Me.etq_StructureConcreteArmatures.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_StructureConcreteArmatures.Location = New System.Drawing.Point(2, 98)
        Me.etq_StructureConcreteArmatures.Name = "etq_StructureConcreteArmatures"
        Me.etq_StructureConcreteArmatures.Size = New System.Drawing.Size(173, 18)
        Me.etq_StructureConcreteArmatures.TabIndex = 8
        Me.etq_StructureConcreteArmatures.Text = "etq_StructureConcreteArmatures"
        Me.etq_StructureConcreteArmatures.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.etq_StructureConcreteColumns.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_StructureConcreteColumns.Location = New System.Drawing.Point(4, 75)
        Me.etq_StructureConcreteColumns.Name = "etq_StructureConcreteColumns"
        Me.etq_StructureConcreteColumns.Size = New System.Drawing.Size(173, 18)
        Me.etq_StructureConcreteColumns.TabIndex = 7
        Me.etq_StructureConcreteColumns.Text = "etq_StructureConcreteColumns"
        Me.etq_StructureConcreteColumns.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.etq_StructureConcreteBeams.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_StructureConcreteBeams.Location = New System.Drawing.Point(2, 54)
        Me.etq_StructureConcreteBeams.Name = "etq_StructureConcreteBeams"
        Me.etq_StructureConcreteBeams.Size = New System.Drawing.Size(173, 18)
        Me.etq_StructureConcreteBeams.TabIndex = 6
        Me.etq_StructureConcreteBeams.Text = "etq_StructureConcreteBeams"
        Me.etq_StructureConcreteBeams.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.etq_StructureConcreteGrade.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_StructureConcreteGrade.Location = New System.Drawing.Point(4, 29)
        Me.etq_StructureConcreteGrade.Name = "etq_StructureConcreteGrade"
        Me.etq_StructureConcreteGrade.Size = New System.Drawing.Size(173, 18)
        Me.etq_StructureConcreteGrade.TabIndex = 5
        Me.etq_StructureConcreteGrade.Text = "etq_StructureConcreteGrade"
        Me.etq_StructureConcreteGrade.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.etq_StructureConcreteType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_StructureConcreteType.Location = New System.Drawing.Point(4, 6)
        Me.etq_StructureConcreteType.Name = "etq_StructureConcreteType"
        Me.etq_StructureConcreteType.Size = New System.Drawing.Size(173, 18)
        Me.etq_StructureConcreteType.TabIndex = 4
        Me.etq_StructureConcreteType.Text = "etq_StructureConcreteType"
        Me.etq_StructureConcreteType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Pan_UnitsStructureSteel.Controls.Add(Me.etq_UnitStructureSteelBolts)
        Me.Pan_UnitsStructureSteel.Controls.Add(Me.etq_UnitStructureSteelParts)
        Me.Pan_UnitsStructureSteel.Controls.Add(Me.etq_UnitStructureSteelStuds)
        Me.Pan_UnitsStructureSteel.Controls.Add(Me.etq_UnitStructureSteelColumns)
        Me.Pan_UnitsStructureSteel.Controls.Add(Me.etq_UnitStructureSteelBeams)
        Me.Pan_UnitsStructureSteel.Location = New System.Drawing.Point(508, 78)
        Me.Pan_UnitsStructureSteel.Name = "Pan_UnitsStructureSteel"
        Me.Pan_UnitsStructureSteel.Size = New System.Drawing.Size(65, 114)
        Me.Pan_UnitsStructureSteel.TabIndex = 15
        Me.etq_UnitStructureSteelBolts.AutoSize = True
        Me.etq_UnitStructureSteelBolts.Location = New System.Drawing.Point(3, 69)
        Me.etq_UnitStructureSteelBolts.Name = "etq_UnitStructureSteelBolts"
        Me.etq_UnitStructureSteelBolts.Size = New System.Drawing.Size(39, 13)
        Me.etq_UnitStructureSteelBolts.TabIndex = 4
        Me.etq_UnitStructureSteelBolts.Text = "Label1"
        Me.etq_UnitStructureSteelParts.AutoSize = True
        Me.etq_UnitStructureSteelParts.Location = New System.Drawing.Point(3, 87)
        Me.etq_UnitStructureSteelParts.Name = "etq_UnitStructureSteelParts"
        Me.etq_UnitStructureSteelParts.Size = New System.Drawing.Size(39, 13)
        Me.etq_UnitStructureSteelParts.TabIndex = 3
        Me.etq_UnitStructureSteelParts.Text = "Label1"
        Me.etq_UnitStructureSteelStuds.AutoSize = True
        Me.etq_UnitStructureSteelStuds.Location = New System.Drawing.Point(3, 48)
        Me.etq_UnitStructureSteelStuds.Name = "etq_UnitStructureSteelStuds"
        Me.etq_UnitStructureSteelStuds.Size = New System.Drawing.Size(39, 13)
        Me.etq_UnitStructureSteelStuds.TabIndex = 2
        Me.etq_UnitStructureSteelStuds.Text = "Label1"
        Me.etq_UnitStructureSteelColumns.AutoSize = True
        Me.etq_UnitStructureSteelColumns.Location = New System.Drawing.Point(3, TOPSOLUTION)
        Me.etq_UnitStructureSteelColumns.Name = "etq_UnitStructureSteelColumns"
        Me.etq_UnitStructureSteelColumns.Size = New System.Drawing.Size(39, 13)
        Me.etq_UnitStructureSteelColumns.TabIndex = 1
        Me.etq_UnitStructureSteelColumns.Text = "Label1"
        Me.etq_UnitStructureSteelBeams.AutoSize = True
        Me.etq_UnitStructureSteelBeams.Location = New System.Drawing.Point(3, 6)
        Me.etq_UnitStructureSteelBeams.Name = "etq_UnitStructureSteelBeams"
        Me.etq_UnitStructureSteelBeams.Size = New System.Drawing.Size(39, 13)
        Me.etq_UnitStructureSteelBeams.TabIndex = 0
        Me.etq_UnitStructureSteelBeams.Text = "Label1"
        Me.Pan_StructureSteelVariables2.Controls.Add(Me.txt_StructureSteelBoltsB)
        Me.Pan_StructureSteelVariables2.Controls.Add(Me.txt_StructureSteelPartsB)
        Me.Pan_StructureSteelVariables2.Controls.Add(Me.txt_StructureSteelStudsB)
        Me.Pan_StructureSteelVariables2.Controls.Add(Me.txt_StructureSteelColumnsB)
        Me.Pan_StructureSteelVariables2.Controls.Add(Me.txt_StructureSteelBeamsB)
        Me.Pan_StructureSteelVariables2.Location = New System.Drawing.Point(344, 78)
        Me.Pan_StructureSteelVariables2.Name = "Pan_StructureSteelVariables2"
        Me.Pan_StructureSteelVariables2.Size = New System.Drawing.Size(WPANVARIABLES, 114)
        Me.Pan_StructureSteelVariables2.TabIndex = 14
        Me.txt_StructureSteelBoltsB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_StructureSteelBoltsB.Location = New System.Drawing.Point(3, 66)
        Me.txt_StructureSteelBoltsB.Name = "txt_StructureSteelBoltsB"
        Me.txt_StructureSteelBoltsB.Size = New System.Drawing.Size(134, HLPIDXGENERAL)
        Me.txt_StructureSteelBoltsB.TabIndex = 5
        Me.txt_StructureSteelBoltsB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt_StructureSteelPartsB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_StructureSteelPartsB.Location = New System.Drawing.Point(3, 87)
        Me.txt_StructureSteelPartsB.Name = "txt_StructureSteelPartsB"
        Me.txt_StructureSteelPartsB.Size = New System.Drawing.Size(134, HLPIDXGENERAL)
        Me.txt_StructureSteelPartsB.TabIndex = 4
        Me.txt_StructureSteelPartsB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt_StructureSteelStudsB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_StructureSteelStudsB.Location = New System.Drawing.Point(3, 45)
        Me.txt_StructureSteelStudsB.Name = "txt_StructureSteelStudsB"
        Me.txt_StructureSteelStudsB.Size = New System.Drawing.Size(134, HLPIDXGENERAL)
        Me.txt_StructureSteelStudsB.TabIndex = 3
        Me.txt_StructureSteelStudsB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt_StructureSteelColumnsB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_StructureSteelColumnsB.Location = New System.Drawing.Point(3, 24)
        Me.txt_StructureSteelColumnsB.Name = "txt_StructureSteelColumnsB"
        Me.txt_StructureSteelColumnsB.Size = New System.Drawing.Size(134, HLPIDXGENERAL)
        Me.txt_StructureSteelColumnsB.TabIndex = 2
        Me.txt_StructureSteelColumnsB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt_StructureSteelBeamsB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_StructureSteelBeamsB.Location = New System.Drawing.Point(3, 3)
        Me.txt_StructureSteelBeamsB.Name = "txt_StructureSteelBeamsB"
        Me.txt_StructureSteelBeamsB.Size = New System.Drawing.Size(134, HLPIDXGENERAL)
        Me.txt_StructureSteelBeamsB.TabIndex = 1
        Me.txt_StructureSteelBeamsB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Pan_StructureSteelVariables1.Controls.Add(Me.txt_StructureSteelBoltsA)
        Me.Pan_StructureSteelVariables1.Controls.Add(Me.txt_StructureSteelPartsA)
        Me.Pan_StructureSteelVariables1.Controls.Add(Me.txt_StructureSteelStudsA)
        Me.Pan_StructureSteelVariables1.Controls.Add(Me.txt_StructureSteelColumnsA)
        Me.Pan_StructureSteelVariables1.Controls.Add(Me.txt_StructureSteelBeamsA)
        Me.Pan_StructureSteelVariables1.Location = New System.Drawing.Point(198, 78)
        Me.Pan_StructureSteelVariables1.Name = "Pan_StructureSteelVariables1"
        Me.Pan_StructureSteelVariables1.Size = New System.Drawing.Size(WPANVARIABLES, 114)
        Me.Pan_StructureSteelVariables1.TabIndex = 13
        Me.txt_StructureSteelBoltsA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_StructureSteelBoltsA.Location = New System.Drawing.Point(3, 66)
        Me.txt_StructureSteelBoltsA.Name = "txt_StructureSteelBoltsA"
        Me.txt_StructureSteelBoltsA.Size = New System.Drawing.Size(134, HLPIDXGENERAL)
        Me.txt_StructureSteelBoltsA.TabIndex = 5
        Me.txt_StructureSteelBoltsA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt_StructureSteelPartsA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_StructureSteelPartsA.Location = New System.Drawing.Point(3, 87)
        Me.txt_StructureSteelPartsA.Name = "txt_StructureSteelPartsA"
        Me.txt_StructureSteelPartsA.Size = New System.Drawing.Size(134, HLPIDXGENERAL)
        Me.txt_StructureSteelPartsA.TabIndex = 4
        Me.txt_StructureSteelPartsA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt_StructureSteelStudsA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_StructureSteelStudsA.Location = New System.Drawing.Point(3, 45)
        Me.txt_StructureSteelStudsA.Name = "txt_StructureSteelStudsA"
        Me.txt_StructureSteelStudsA.Size = New System.Drawing.Size(134, HLPIDXGENERAL)
        Me.txt_StructureSteelStudsA.TabIndex = 3
        Me.txt_StructureSteelStudsA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt_StructureSteelColumnsA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_StructureSteelColumnsA.Location = New System.Drawing.Point(3, 24)
        Me.txt_StructureSteelColumnsA.Name = "txt_StructureSteelColumnsA"
        Me.txt_StructureSteelColumnsA.Size = New System.Drawing.Size(134, HLPIDXGENERAL)
        Me.txt_StructureSteelColumnsA.TabIndex = 2
        Me.txt_StructureSteelColumnsA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt_StructureSteelBeamsA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_StructureSteelBeamsA.Location = New System.Drawing.Point(3, 3)
        Me.txt_StructureSteelBeamsA.Name = "txt_StructureSteelBeamsA"
        Me.txt_StructureSteelBeamsA.Size = New System.Drawing.Size(134, HLPIDXGENERAL)
        Me.txt_StructureSteelBeamsA.TabIndex = 1
        Me.txt_StructureSteelBeamsA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Pan_StructureSteelLabels.Controls.Add(Me.etq_StructureSteelBolts)
        Me.Pan_StructureSteelLabels.Controls.Add(Me.etq_StructureSteelParts)
        Me.Pan_StructureSteelLabels.Controls.Add(Me.etq_StructureSteelStuds)
        Me.Pan_StructureSteelLabels.Controls.Add(Me.etq_StructureSteelColumns)
        Me.Pan_StructureSteelLabels.Controls.Add(Me.etq_StructureSteelBeams)
        Me.Pan_StructureSteelLabels.Location = New System.Drawing.Point(12, 78)
        Me.Pan_StructureSteelLabels.Name = "Pan_StructureSteelLabels"
        Me.Pan_StructureSteelLabels.Size = New System.Drawing.Size(180, 114)
        Me.Pan_StructureSteelLabels.TabIndex = 12
        Me.etq_StructureSteelBolts.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_StructureSteelBolts.Location = New System.Drawing.Point(4, 66)
        Me.etq_StructureSteelBolts.Name = "etq_StructureSteelBolts"
        Me.etq_StructureSteelBolts.Size = New System.Drawing.Size(173, 18)
        Me.etq_StructureSteelBolts.TabIndex = 12
        Me.etq_StructureSteelBolts.Text = "etq_StructureSteelBolts"
        Me.etq_StructureSteelBolts.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.etq_StructureSteelParts.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_StructureSteelParts.Location = New System.Drawing.Point(3, 87)
        Me.etq_StructureSteelParts.Name = "etq_StructureSteelParts"
        Me.etq_StructureSteelParts.Size = New System.Drawing.Size(173, 18)
        Me.etq_StructureSteelParts.TabIndex = 11
        Me.etq_StructureSteelParts.Text = "etq_StructureSteelParts"
        Me.etq_StructureSteelParts.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.etq_StructureSteelStuds.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_StructureSteelStuds.Location = New System.Drawing.Point(4, 45)
        Me.etq_StructureSteelStuds.Name = "etq_StructureSteelStuds"
        Me.etq_StructureSteelStuds.Size = New System.Drawing.Size(173, 18)
        Me.etq_StructureSteelStuds.TabIndex = 10
        Me.etq_StructureSteelStuds.Text = "etq_StructureSteelStuds"
        Me.etq_StructureSteelStuds.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.etq_StructureSteelColumns.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_StructureSteelColumns.Location = New System.Drawing.Point(3, 24)
        Me.etq_StructureSteelColumns.Name = "etq_StructureSteelColumns"
        Me.etq_StructureSteelColumns.Size = New System.Drawing.Size(173, 18)
        Me.etq_StructureSteelColumns.TabIndex = 9
        Me.etq_StructureSteelColumns.Text = "etq_StructureSteelColumns"
        Me.etq_StructureSteelColumns.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.etq_StructureSteelBeams.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_StructureSteelBeams.Location = New System.Drawing.Point(4, 3)
        Me.etq_StructureSteelBeams.Name = "etq_StructureSteelBeams"
        Me.etq_StructureSteelBeams.Size = New System.Drawing.Size(173, 18)
        Me.etq_StructureSteelBeams.TabIndex = 2
        Me.etq_StructureSteelBeams.Text = "etq_StructureSteelBeams"
        Me.etq_StructureSteelBeams.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.etq_StructureConcrete.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_StructureConcrete.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.etq_StructureConcrete.Location = New System.Drawing.Point(9, 187)
        Me.etq_StructureConcrete.Name = "etq_StructureConcrete"
        Me.etq_StructureConcrete.Size = New System.Drawing.Size(103, 23)
        Me.etq_StructureConcrete.TabIndex = 11
        Me.etq_StructureConcrete.Text = "etq_StructureConcrete"
        Me.etq_StructureConcrete.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.etq_StructureSolutionB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.etq_StructureSolutionB.Location = New System.Drawing.Point(235, TOPSOLUTION)
        Me.etq_StructureSolutionB.Name = "etq_StructureSolutionB"
        Me.etq_StructureSolutionB.Size = New System.Drawing.Size(79, 23)
        Me.etq_StructureSolutionB.TabIndex = 9
        Me.etq_StructureSolutionB.Text = "SolutionB"
        Me.etq_StructureSolutionB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.etq_StructureSolutionA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.etq_StructureSolutionA.Location = New System.Drawing.Point(156, TOPSOLUTION)
        Me.etq_StructureSolutionA.Name = "etq_StructureSolutionA"
        Me.etq_StructureSolutionA.Size = New System.Drawing.Size(79, 23)
        Me.etq_StructureSolutionA.TabIndex = 8
        Me.etq_StructureSolutionA.Text = "SolutionA"
        Me.etq_StructureSolutionA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.etq_StructureSteel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_StructureSteel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.etq_StructureSteel.Location = New System.Drawing.Point(9, 52)
        Me.etq_StructureSteel.Name = "etq_StructureSteel"
        Me.etq_StructureSteel.Size = New System.Drawing.Size(103, 23)
        Me.etq_StructureSteel.TabIndex = 7
        Me.etq_StructureSteel.Text = "etq_StructureSteel"
        Me.etq_StructureSteel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Pan_Info.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pan_Info.BackColor = System.Drawing.Color.Gold
        Me.Pan_Info.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_Info.Controls.Add(Me.Check_Expert)
        Me.Pan_Info.Controls.Add(Me.Img_Warning)
        Me.Pan_Info.Controls.Add(Me.Img_Bug)
        Me.Pan_Info.Controls.Add(Me.img_Erreur)
        Me.Pan_Info.Controls.Add(Me.etq_MainInfo)
        Me.Pan_Info.Controls.Add(Me.img_Info)
        Me.Pan_Info.Controls.Add(Me.txt_Info)
        Me.Pan_Info.Location = New System.Drawing.Point(520, 740)
        Me.Pan_Info.Name = "Pan_Info"
        Me.Pan_Info.Size = New System.Drawing.Size(386, 113)
        Me.Pan_Info.TabIndex = 9
        Me.Check_Expert.AutoSize = True
        Me.Check_Expert.Checked = True
        Me.Check_Expert.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_Expert.Location = New System.Drawing.Point(242, 9)
        Me.Check_Expert.Name = "Check_Expert"
        Me.Check_Expert.Size = New System.Drawing.Size(93, 17)
        Me.Check_Expert.TabIndex = 16
        Me.Check_Expert.Text = "Check_Expert"
        Me.Check_Expert.UseVisualStyleBackColor = True
        Me.Check_Expert.Visible = False
        Me.Img_Warning.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Img_Warning.Image = CType(resources.GetObject("Img_Warning.Image"), System.Drawing.Image)
        Me.Img_Warning.Location = New System.Drawing.Point(3, 174)
        Me.Img_Warning.Name = "Img_Warning"
        Me.Img_Warning.Size = New System.Drawing.Size(48, 48)
        Me.Img_Warning.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Img_Warning.TabIndex = 14
        Me.Img_Warning.TabStop = False
        Me.Img_Bug.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Img_Bug.Image = CType(resources.GetObject("Img_Bug.Image"), System.Drawing.Image)
        Me.Img_Bug.Location = New System.Drawing.Point(3, 117)
        Me.Img_Bug.Name = "Img_Bug"
        Me.Img_Bug.Size = New System.Drawing.Size(48, 48)
        Me.Img_Bug.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Img_Bug.TabIndex = 13
        Me.Img_Bug.TabStop = False
        Me.img_Erreur.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.img_Erreur.Image = CType(resources.GetObject("img_Erreur.Image"), System.Drawing.Image)
        Me.img_Erreur.Location = New System.Drawing.Point(3, 62)
        Me.img_Erreur.Name = "img_Erreur"
        Me.img_Erreur.Size = New System.Drawing.Size(48, 48)
        Me.img_Erreur.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.img_Erreur.TabIndex = 12
        Me.img_Erreur.TabStop = False
        Me.etq_MainInfo.AutoSize = True
        Me.etq_MainInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.etq_MainInfo.Location = New System.Drawing.Point(57, 8)
        Me.etq_MainInfo.Name = "etq_MainInfo"
        Me.etq_MainInfo.Size = New System.Drawing.Size(45, 13)
        Me.etq_MainInfo.TabIndex = 11
        Me.etq_MainInfo.Text = "Label3"
        Me.img_Info.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.img_Info.Image = CType(resources.GetObject("img_Info.Image"), System.Drawing.Image)
        Me.img_Info.Location = New System.Drawing.Point(3, 8)
        Me.img_Info.Name = "img_Info"
        Me.img_Info.Size = New System.Drawing.Size(48, 48)
        Me.img_Info.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.img_Info.TabIndex = 10
        Me.img_Info.TabStop = False
        Me.txt_Info.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_Info.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_Info.Location = New System.Drawing.Point(74, TOPSOLUTION)
        Me.txt_Info.Multiline = True
        Me.txt_Info.Name = "txt_Info"
        Me.txt_Info.Size = New System.Drawing.Size(307, 79)
        Me.txt_Info.TabIndex = 10
        Me.txt_Info.Text = "toto"
        Me.lst_Info.ImageStream = CType(resources.GetObject("lst_Info.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.lst_Info.TransparentColor = System.Drawing.Color.Transparent
        Me.lst_Info.Images.SetKeyName(0, "Info")
        Me.lst_Info.Images.SetKeyName(1, "Erreur")
        Me.lst_Info.Images.SetKeyName(2, "Bug")
        Me.Pan_Transport.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pan_Transport.BackColor = System.Drawing.Color.LightYellow
        Me.Pan_Transport.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_Transport.Controls.Add(Me.Pan_UnitsTransportWood)
        Me.Pan_Transport.Controls.Add(Me.Pan_TransportWoodVariables2)
        Me.Pan_Transport.Controls.Add(Me.Pan_TransportWoodVariables1)
        Me.Pan_Transport.Controls.Add(Me.Pan_TransportWoodLabels)
        Me.Pan_Transport.Controls.Add(Me.etq_TransportWood)
        Me.Pan_Transport.Controls.Add(Me.Pan_UnitsTransportConcrete)
        Me.Pan_Transport.Controls.Add(Me.Pan_TransportConcreteVariables2)
        Me.Pan_Transport.Controls.Add(Me.Pan_TransportConcreteVariables1)
        Me.Pan_Transport.Controls.Add(Me.Pan_TransportConcreteLabels)
        Me.Pan_Transport.Controls.Add(Me.Label1)
        Me.Pan_Transport.Controls.Add(Me.Pan_TransportSteelVariables2)
        Me.Pan_Transport.Controls.Add(Me.Pan_UnitsTransportSteel)
        Me.Pan_Transport.Controls.Add(Me.Pan_TransportSteelVariables1)
        Me.Pan_Transport.Controls.Add(Me.Pan_TransportSteelLabels)
        Me.Pan_Transport.Controls.Add(Me.etq_TransportConcrete)
        Me.Pan_Transport.Controls.Add(Me.etq_TransportSolutionB)
        Me.Pan_Transport.Controls.Add(Me.etq_TransportSolutionA)
        Me.Pan_Transport.Controls.Add(Me.etq_TransportSteel)
        Me.Pan_Transport.Location = New System.Drawing.Point(48, 83)
        Me.Pan_Transport.Name = "Pan_Transport"
        Me.Pan_Transport.Size = New System.Drawing.Size(515, 57)
        Me.Pan_Transport.TabIndex = 10
        Me.Pan_UnitsTransportWood.Controls.Add(Me.etq_UnitsTransportWoodDistanceTruck)
        Me.Pan_UnitsTransportWood.Controls.Add(Me.etq_UnitsTransportWoodTruck)
        Me.Pan_UnitsTransportWood.Controls.Add(Me.etq_UnitsTransportWoodDistanceTrain)
        Me.Pan_UnitsTransportWood.Controls.Add(Me.etq_UnitsTransportWoodTrain)
        Me.Pan_UnitsTransportWood.Controls.Add(Me.etq_UnitsTransportWoodTotal)
        Me.Pan_UnitsTransportWood.Location = New System.Drawing.Point(490, 478)
        Me.Pan_UnitsTransportWood.Name = "Pan_UnitsTransportWood"
        Me.Pan_UnitsTransportWood.Size = New System.Drawing.Size(63, 121)
        Me.Pan_UnitsTransportWood.TabIndex = 25
        Me.etq_UnitsTransportWoodDistanceTruck.AutoSize = True
        Me.etq_UnitsTransportWoodDistanceTruck.Location = New System.Drawing.Point(3, 100)
        Me.etq_UnitsTransportWoodDistanceTruck.Name = "etq_UnitsTransportWoodDistanceTruck"
        Me.etq_UnitsTransportWoodDistanceTruck.Size = New System.Drawing.Size(39, 13)
        Me.etq_UnitsTransportWoodDistanceTruck.TabIndex = 6
        Me.etq_UnitsTransportWoodDistanceTruck.Text = "Label5"
        Me.etq_UnitsTransportWoodTruck.AutoSize = True
        Me.etq_UnitsTransportWoodTruck.Location = New System.Drawing.Point(3, 79)
        Me.etq_UnitsTransportWoodTruck.Name = "etq_UnitsTransportWoodTruck"
        Me.etq_UnitsTransportWoodTruck.Size = New System.Drawing.Size(39, 13)
        Me.etq_UnitsTransportWoodTruck.TabIndex = 5
        Me.etq_UnitsTransportWoodTruck.Text = "Label5"
        Me.etq_UnitsTransportWoodDistanceTrain.AutoSize = True
        Me.etq_UnitsTransportWoodDistanceTrain.Location = New System.Drawing.Point(3, 53)
        Me.etq_UnitsTransportWoodDistanceTrain.Name = "etq_UnitsTransportWoodDistanceTrain"
        Me.etq_UnitsTransportWoodDistanceTrain.Size = New System.Drawing.Size(39, 13)
        Me.etq_UnitsTransportWoodDistanceTrain.TabIndex = 4
        Me.etq_UnitsTransportWoodDistanceTrain.Text = "Label5"
        Me.etq_UnitsTransportWoodTrain.AutoSize = True
        Me.etq_UnitsTransportWoodTrain.Location = New System.Drawing.Point(3, 32)
        Me.etq_UnitsTransportWoodTrain.Name = "etq_UnitsTransportWoodTrain"
        Me.etq_UnitsTransportWoodTrain.Size = New System.Drawing.Size(39, 13)
        Me.etq_UnitsTransportWoodTrain.TabIndex = 3
        Me.etq_UnitsTransportWoodTrain.Text = "Label3"
        Me.etq_UnitsTransportWoodTotal.AutoSize = True
        Me.etq_UnitsTransportWoodTotal.Location = New System.Drawing.Point(3, 6)
        Me.etq_UnitsTransportWoodTotal.Name = "etq_UnitsTransportWoodTotal"
        Me.etq_UnitsTransportWoodTotal.Size = New System.Drawing.Size(39, 13)
        Me.etq_UnitsTransportWoodTotal.TabIndex = 2
        Me.etq_UnitsTransportWoodTotal.Text = "Label3"
        Me.Pan_TransportWoodVariables2.Controls.Add(Me.txt_TransportWoodDistanceTruckB)
        Me.Pan_TransportWoodVariables2.Controls.Add(Me.txt_TransportWoodTruckB)
        Me.Pan_TransportWoodVariables2.Controls.Add(Me.txt_TransportWoodDistanceTrainB)
        Me.Pan_TransportWoodVariables2.Controls.Add(Me.txt_TransportWoodTrainB)
        Me.Pan_TransportWoodVariables2.Controls.Add(Me.txt_TransportTotalWoodB)
        Me.Pan_TransportWoodVariables2.Location = New System.Drawing.Point(348, 478)
        Me.Pan_TransportWoodVariables2.Name = "Pan_TransportWoodVariables2"
        Me.Pan_TransportWoodVariables2.Size = New System.Drawing.Size(WPANVARIABLES, 121)
        Me.Pan_TransportWoodVariables2.TabIndex = 24
        Me.txt_TransportWoodDistanceTruckB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_TransportWoodDistanceTruckB.Location = New System.Drawing.Point(3, 97)
        Me.txt_TransportWoodDistanceTruckB.Name = "txt_TransportWoodDistanceTruckB"
        Me.txt_TransportWoodDistanceTruckB.Size = New System.Drawing.Size(134, HLPIDXGENERAL)
        Me.txt_TransportWoodDistanceTruckB.TabIndex = 8
        Me.txt_TransportWoodDistanceTruckB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt_TransportWoodTruckB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_TransportWoodTruckB.Location = New System.Drawing.Point(3, 76)
        Me.txt_TransportWoodTruckB.Name = "txt_TransportWoodTruckB"
        Me.txt_TransportWoodTruckB.Size = New System.Drawing.Size(134, HLPIDXGENERAL)
        Me.txt_TransportWoodTruckB.TabIndex = 7
        Me.txt_TransportWoodTruckB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt_TransportWoodDistanceTrainB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_TransportWoodDistanceTrainB.Location = New System.Drawing.Point(3, 50)
        Me.txt_TransportWoodDistanceTrainB.Name = "txt_TransportWoodDistanceTrainB"
        Me.txt_TransportWoodDistanceTrainB.Size = New System.Drawing.Size(134, HLPIDXGENERAL)
        Me.txt_TransportWoodDistanceTrainB.TabIndex = 6
        Me.txt_TransportWoodDistanceTrainB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt_TransportWoodTrainB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_TransportWoodTrainB.Location = New System.Drawing.Point(3, 29)
        Me.txt_TransportWoodTrainB.Name = "txt_TransportWoodTrainB"
        Me.txt_TransportWoodTrainB.Size = New System.Drawing.Size(134, HLPIDXGENERAL)
        Me.txt_TransportWoodTrainB.TabIndex = 5
        Me.txt_TransportWoodTrainB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt_TransportTotalWoodB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_TransportTotalWoodB.Location = New System.Drawing.Point(3, 3)
        Me.txt_TransportTotalWoodB.Name = "txt_TransportTotalWoodB"
        Me.txt_TransportTotalWoodB.Size = New System.Drawing.Size(134, HLPIDXGENERAL)
        Me.txt_TransportTotalWoodB.TabIndex = 4
        Me.txt_TransportTotalWoodB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Pan_TransportWoodVariables1.Controls.Add(Me.txt_TransportWoodDistanceTruckA)
        Me.Pan_TransportWoodVariables1.Controls.Add(Me.txt_TransportWoodTruckA)
        Me.Pan_TransportWoodVariables1.Controls.Add(Me.txt_TransportWoodDistanceTrainA)
        Me.Pan_TransportWoodVariables1.Controls.Add(Me.txt_TransportWoodTrainA)
        Me.Pan_TransportWoodVariables1.Controls.Add(Me.txt_TransportTotalWoodA)
        Me.Pan_TransportWoodVariables1.Location = New System.Drawing.Point(198, 478)
        Me.Pan_TransportWoodVariables1.Name = "Pan_TransportWoodVariables1"
    End Sub

End Class
