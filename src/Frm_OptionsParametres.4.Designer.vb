Partial Class Frm_OptionsParametres
    Inherits System.Windows.Forms.Form


    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()

        Me.Pan_Concrete.Controls.Add(Me.txt_BConcretePEC)
        Me.Pan_Concrete.Controls.Add(Me.etq_ConcreteFactorA_PEC)
        Me.Pan_Concrete.Controls.Add(Me.etq_ConcreteLinearFforPEC)
        Me.Pan_Concrete.Controls.Add(Me.etq_UnitsAConcretePEC)
        Me.Pan_Concrete.Controls.Add(Me.txt_AConcretePEC)
        Me.Pan_Concrete.Controls.Add(Me.etq_ConcreteFactorB_GWP)
        Me.Pan_Concrete.Controls.Add(Me.etq_UnitsBConcreteGWP)
        Me.Pan_Concrete.Controls.Add(Me.txt_BConcreteGWP)
        Me.Pan_Concrete.Controls.Add(Me.etq_ConcreteExplain2)
        Me.Pan_Concrete.Controls.Add(Me.etq_ConcreteExplain1)
        Me.Pan_Concrete.Controls.Add(Me.etq_ConcreteFactorA_GWP)
        Me.Pan_Concrete.Controls.Add(Me.etq_ConcreteLinearFforGWP)
        Me.Pan_Concrete.Controls.Add(Me.etq_UnitsAConcreteGWP)
        Me.Pan_Concrete.Controls.Add(Me.txt_AConcreteGWP)
        Me.Pan_Concrete.Location = New System.Drawing.Point(653, 144)
        Me.Pan_Concrete.Name = "Pan_Concrete"
        Me.Pan_Concrete.Size = New System.Drawing.Size(491, 21)
        Me.Pan_Concrete.TabIndex = 24
        Me.Pan_Concrete.Visible = False
        Me.etq_ConcreteFactorB_Rho.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_ConcreteFactorB_Rho.Location = New System.Drawing.Point(6, 239)
        Me.etq_ConcreteFactorB_Rho.Name = "etq_ConcreteFactorB_Rho"
        Me.etq_ConcreteFactorB_Rho.Size = New System.Drawing.Size(297, 18)
        Me.etq_ConcreteFactorB_Rho.TabIndex = 44
        Me.etq_ConcreteFactorB_Rho.Text = "etq_ConcreteFactorB_Rho"
        Me.etq_ConcreteFactorB_Rho.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.etq_UnitsBConcreteRho.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_UnitsBConcreteRho.AutoSize = True
        Me.etq_UnitsBConcreteRho.Location = New System.Drawing.Point(395, 242)
        Me.etq_UnitsBConcreteRho.Name = "etq_UnitsBConcreteRho"
        Me.etq_UnitsBConcreteRho.Size = New System.Drawing.Size(39, 13)
        Me.etq_UnitsBConcreteRho.TabIndex = 43
        Me.etq_UnitsBConcreteRho.Text = "Label1"
        Me.txt_BConcreteRho.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_BConcreteRho.Location = New System.Drawing.Point(306, 239)
        Me.txt_BConcreteRho.Name = "txt_BConcreteRho"
        Me.txt_BConcreteRho.Size = New System.Drawing.Size(83, 20)
        Me.txt_BConcreteRho.TabIndex = 42
        Me.txt_BConcreteRho.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.etq_ConcreteFactorA_Rho.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_ConcreteFactorA_Rho.Location = New System.Drawing.Point(6, 218)
        Me.etq_ConcreteFactorA_Rho.Name = "etq_ConcreteFactorA_Rho"
        Me.etq_ConcreteFactorA_Rho.Size = New System.Drawing.Size(297, 18)
        Me.etq_ConcreteFactorA_Rho.TabIndex = 41
        Me.etq_ConcreteFactorA_Rho.Text = "etq_ConcreteFactorA_Rho"
        Me.etq_ConcreteFactorA_Rho.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.etq_ConcreteLinearFforRho.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_ConcreteLinearFforRho.BackColor = System.Drawing.Color.Silver
        Me.etq_ConcreteLinearFforRho.Location = New System.Drawing.Point(2, 197)
        Me.etq_ConcreteLinearFforRho.Name = "etq_ConcreteLinearFforRho"
        Me.etq_ConcreteLinearFforRho.Size = New System.Drawing.Size(484, 18)
        Me.etq_ConcreteLinearFforRho.TabIndex = 40
        Me.etq_ConcreteLinearFforRho.Text = "etq_ConcreteLinearFforRho"
        Me.etq_ConcreteLinearFforRho.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.etq_UnitsAConcreteRho.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_UnitsAConcreteRho.AutoSize = True
        Me.etq_UnitsAConcreteRho.Location = New System.Drawing.Point(395, 221)
        Me.etq_UnitsAConcreteRho.Name = "etq_UnitsAConcreteRho"
        Me.etq_UnitsAConcreteRho.Size = New System.Drawing.Size(39, 13)
        Me.etq_UnitsAConcreteRho.TabIndex = 39
        Me.etq_UnitsAConcreteRho.Text = "Label1"
        Me.txt_AConcreteRho.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_AConcreteRho.Location = New System.Drawing.Point(306, 218)
        Me.txt_AConcreteRho.Name = "txt_AConcreteRho"
        Me.txt_AConcreteRho.Size = New System.Drawing.Size(83, 20)
        Me.txt_AConcreteRho.TabIndex = 38
        Me.txt_AConcreteRho.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.etq_ConcreteFactorB_PEC.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_ConcreteFactorB_PEC.Location = New System.Drawing.Point(6, 167)
        Me.etq_ConcreteFactorB_PEC.Name = "etq_ConcreteFactorB_PEC"
        Me.etq_ConcreteFactorB_PEC.Size = New System.Drawing.Size(297, 18)
        Me.etq_ConcreteFactorB_PEC.TabIndex = 37
        Me.etq_ConcreteFactorB_PEC.Text = "etq_ConcreteFactorB_PEC"
        Me.etq_ConcreteFactorB_PEC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.etq_UnitsBConcretePEC.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_UnitsBConcretePEC.AutoSize = True
        Me.etq_UnitsBConcretePEC.Location = New System.Drawing.Point(395, 170)
        Me.etq_UnitsBConcretePEC.Name = "etq_UnitsBConcretePEC"
        Me.etq_UnitsBConcretePEC.Size = New System.Drawing.Size(39, 13)
        Me.etq_UnitsBConcretePEC.TabIndex = 36
        Me.etq_UnitsBConcretePEC.Text = "Label1"
        Me.txt_BConcretePEC.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_BConcretePEC.Location = New System.Drawing.Point(306, 167)
        Me.txt_BConcretePEC.Name = "txt_BConcretePEC"
        Me.txt_BConcretePEC.Size = New System.Drawing.Size(83, 20)
        Me.txt_BConcretePEC.TabIndex = 35
        Me.txt_BConcretePEC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.etq_ConcreteFactorA_PEC.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_ConcreteFactorA_PEC.Location = New System.Drawing.Point(6, 146)
        Me.etq_ConcreteFactorA_PEC.Name = "etq_ConcreteFactorA_PEC"
        Me.etq_ConcreteFactorA_PEC.Size = New System.Drawing.Size(297, 18)
        Me.etq_ConcreteFactorA_PEC.TabIndex = 34
        Me.etq_ConcreteFactorA_PEC.Text = "etq_ConcreteFactorA_PEC"
        Me.etq_ConcreteFactorA_PEC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.etq_ConcreteLinearFforPEC.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_ConcreteLinearFforPEC.BackColor = System.Drawing.Color.Silver
        Me.etq_ConcreteLinearFforPEC.Location = New System.Drawing.Point(2, 125)
        Me.etq_ConcreteLinearFforPEC.Name = "etq_ConcreteLinearFforPEC"
        Me.etq_ConcreteLinearFforPEC.Size = New System.Drawing.Size(484, 18)
        Me.etq_ConcreteLinearFforPEC.TabIndex = 33
        Me.etq_ConcreteLinearFforPEC.Text = "etq_ConcreteLinearFforPEC"
        Me.etq_ConcreteLinearFforPEC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.etq_UnitsAConcretePEC.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_UnitsAConcretePEC.AutoSize = True
        Me.etq_UnitsAConcretePEC.Location = New System.Drawing.Point(395, 149)
        Me.etq_UnitsAConcretePEC.Name = "etq_UnitsAConcretePEC"
        Me.etq_UnitsAConcretePEC.Size = New System.Drawing.Size(39, 13)
        Me.etq_UnitsAConcretePEC.TabIndex = 32
        Me.etq_UnitsAConcretePEC.Text = "Label1"
        Me.txt_AConcretePEC.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_AConcretePEC.Location = New System.Drawing.Point(306, 146)
        Me.txt_AConcretePEC.Name = "txt_AConcretePEC"
        Me.txt_AConcretePEC.Size = New System.Drawing.Size(83, 20)
        Me.txt_AConcretePEC.TabIndex = 31
        Me.txt_AConcretePEC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.etq_ConcreteFactorB_GWP.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_ConcreteFactorB_GWP.Location = New System.Drawing.Point(6, 97)
        Me.etq_ConcreteFactorB_GWP.Name = "etq_ConcreteFactorB_GWP"
        Me.etq_ConcreteFactorB_GWP.Size = New System.Drawing.Size(297, 18)
        Me.etq_ConcreteFactorB_GWP.TabIndex = 30
        Me.etq_ConcreteFactorB_GWP.Text = "etq_ConcreteFactorB_GWP"
        Me.etq_ConcreteFactorB_GWP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.etq_UnitsBConcreteGWP.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_UnitsBConcreteGWP.AutoSize = True
        Me.etq_UnitsBConcreteGWP.Location = New System.Drawing.Point(395, 100)
        Me.etq_UnitsBConcreteGWP.Name = "etq_UnitsBConcreteGWP"
        Me.etq_UnitsBConcreteGWP.Size = New System.Drawing.Size(39, 13)
        Me.etq_UnitsBConcreteGWP.TabIndex = 29
        Me.etq_UnitsBConcreteGWP.Text = "Label1"
        Me.txt_BConcreteGWP.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_BConcreteGWP.Location = New System.Drawing.Point(306, 97)
        Me.txt_BConcreteGWP.Name = "txt_BConcreteGWP"
        Me.txt_BConcreteGWP.Size = New System.Drawing.Size(83, 20)
        Me.txt_BConcreteGWP.TabIndex = 28
        Me.txt_BConcreteGWP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.etq_ConcreteExplain2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_ConcreteExplain2.Location = New System.Drawing.Point(31, 26)
        Me.etq_ConcreteExplain2.Name = "etq_ConcreteExplain2"
        Me.etq_ConcreteExplain2.Size = New System.Drawing.Size(455, 18)
        Me.etq_ConcreteExplain2.TabIndex = TOPSOLUTION
        Me.etq_ConcreteExplain2.Text = "etq_ConcreteExplain2"
        Me.etq_ConcreteExplain2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.etq_ConcreteExplain1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_ConcreteExplain1.Location = New System.Drawing.Point(2, 5)
        Me.etq_ConcreteExplain1.Name = "etq_ConcreteExplain1"
        Me.etq_ConcreteExplain1.Size = New System.Drawing.Size(484, 18)
        Me.etq_ConcreteExplain1.TabIndex = 26
        Me.etq_ConcreteExplain1.Text = "etq_ConcreteExplain1"
        Me.etq_ConcreteExplain1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.etq_ConcreteExplain1.Visible = False
        Me.etq_ConcreteFactorA_GWP.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_ConcreteFactorA_GWP.Location = New System.Drawing.Point(6, 76)
        Me.etq_ConcreteFactorA_GWP.Name = "etq_ConcreteFactorA_GWP"
        Me.etq_ConcreteFactorA_GWP.Size = New System.Drawing.Size(297, 18)
        Me.etq_ConcreteFactorA_GWP.TabIndex = 25
        Me.etq_ConcreteFactorA_GWP.Text = "etq_ConcreteFactorA_GWP"
        Me.etq_ConcreteFactorA_GWP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.etq_ConcreteLinearFforGWP.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_ConcreteLinearFforGWP.BackColor = System.Drawing.Color.Silver
        Me.etq_ConcreteLinearFforGWP.Location = New System.Drawing.Point(2, 55)
        Me.etq_ConcreteLinearFforGWP.Name = "etq_ConcreteLinearFforGWP"
        Me.etq_ConcreteLinearFforGWP.Size = New System.Drawing.Size(484, 18)
        Me.etq_ConcreteLinearFforGWP.TabIndex = 24
        Me.etq_ConcreteLinearFforGWP.Text = "Linear function for the GWP impact factor"
        Me.etq_ConcreteLinearFforGWP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.etq_UnitsAConcreteGWP.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_UnitsAConcreteGWP.AutoSize = True
        Me.etq_UnitsAConcreteGWP.Location = New System.Drawing.Point(395, 79)
        Me.etq_UnitsAConcreteGWP.Name = "etq_UnitsAConcreteGWP"
        Me.etq_UnitsAConcreteGWP.Size = New System.Drawing.Size(39, 13)
        Me.etq_UnitsAConcreteGWP.TabIndex = 23
        Me.etq_UnitsAConcreteGWP.Text = "Label1"
        Me.txt_AConcreteGWP.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_AConcreteGWP.Location = New System.Drawing.Point(306, 76)
        Me.txt_AConcreteGWP.Name = "txt_AConcreteGWP"
        Me.txt_AConcreteGWP.Size = New System.Drawing.Size(83, 20)
        Me.txt_AConcreteGWP.TabIndex = 22
        Me.txt_AConcreteGWP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Pan_MixerTrucks
        Me.Pan_MixerTrucks.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pan_MixerTrucks.BackColor = System.Drawing.Color.LightYellow
        Me.Pan_MixerTrucks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_MixerTrucks.Controls.Add(Me.etq_unitsMixerEmptyConso)
        Me.Pan_MixerTrucks.Controls.Add(Me.etq_MixerEmptyConso)
        Me.Pan_MixerTrucks.Controls.Add(Me.txt_MixerEmptyConso)
        Me.Pan_MixerTrucks.Controls.Add(Me.etq_MixerRatioConso)
        Me.Pan_MixerTrucks.Controls.Add(Me.txt_MixerRatioConso)
        Me.Pan_MixerTrucks.Controls.Add(Me.etq_MixerRatioEmptyReturn)
        Me.Pan_MixerTrucks.Controls.Add(Me.txt_MixerRatioEmptyReturn)
        Me.Pan_MixerTrucks.Controls.Add(Me.etq_UnitsMixerFullConso)
        Me.Pan_MixerTrucks.Controls.Add(Me.etq_MixerFullConso)
        Me.Pan_MixerTrucks.Controls.Add(Me.txt_MixerFullConso)
        Me.Pan_MixerTrucks.Controls.Add(Me.etq_UnitsMixerCapacity)
        Me.Pan_MixerTrucks.Controls.Add(Me.etq_MixerCapacity)
        Me.Pan_MixerTrucks.Controls.Add(Me.txt_MixerCapacity)
        Me.Pan_MixerTrucks.Location = New System.Drawing.Point(653, 53)
        Me.Pan_MixerTrucks.Name = "Pan_MixerTrucks"
        Me.Pan_MixerTrucks.Size = New System.Drawing.Size(491, 30)
        Me.Pan_MixerTrucks.TabIndex = 16
        Me.Pan_MixerTrucks.Visible = False
        Me.etq_unitsMixerEmptyConso.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_unitsMixerEmptyConso.AutoSize = True
        Me.etq_unitsMixerEmptyConso.Location = New System.Drawing.Point(395, 69)
        Me.etq_unitsMixerEmptyConso.Name = "etq_unitsMixerEmptyConso"
        Me.etq_unitsMixerEmptyConso.Size = New System.Drawing.Size(39, 13)
        Me.etq_unitsMixerEmptyConso.TabIndex = 28
        Me.etq_unitsMixerEmptyConso.Text = "Label1"
        Me.etq_MixerEmptyConso.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_MixerEmptyConso.Location = New System.Drawing.Point(3, 66)
        Me.etq_MixerEmptyConso.Name = "etq_MixerEmptyConso"
        Me.etq_MixerEmptyConso.Size = New System.Drawing.Size(297, 18)
        Me.etq_MixerEmptyConso.TabIndex = TOPSOLUTION
        Me.etq_MixerEmptyConso.Text = "etq_MixerEmptyConso"
        Me.etq_MixerEmptyConso.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txt_MixerEmptyConso.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_MixerEmptyConso.Location = New System.Drawing.Point(306, 66)
        Me.txt_MixerEmptyConso.Name = "txt_MixerEmptyConso"
        Me.txt_MixerEmptyConso.Size = New System.Drawing.Size(83, 20)
        Me.txt_MixerEmptyConso.TabIndex = 26
        Me.txt_MixerEmptyConso.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.etq_MixerRatioConso.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_MixerRatioConso.Location = New System.Drawing.Point(3, 45)
        Me.etq_MixerRatioConso.Name = "etq_MixerRatioConso"
        Me.etq_MixerRatioConso.Size = New System.Drawing.Size(297, 18)
        Me.etq_MixerRatioConso.TabIndex = 25
        Me.etq_MixerRatioConso.Text = "etq_MixerRatioConso"
        Me.etq_MixerRatioConso.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txt_MixerRatioConso.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_MixerRatioConso.Location = New System.Drawing.Point(306, 45)
        Me.txt_MixerRatioConso.Name = "txt_MixerRatioConso"
        Me.txt_MixerRatioConso.Size = New System.Drawing.Size(83, 20)
        Me.txt_MixerRatioConso.TabIndex = 24
        Me.txt_MixerRatioConso.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.etq_MixerRatioEmptyReturn.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_MixerRatioEmptyReturn.Location = New System.Drawing.Point(3, 87)
        Me.etq_MixerRatioEmptyReturn.Name = "etq_MixerRatioEmptyReturn"
        Me.etq_MixerRatioEmptyReturn.Size = New System.Drawing.Size(297, 18)
        Me.etq_MixerRatioEmptyReturn.TabIndex = 23
        Me.etq_MixerRatioEmptyReturn.Text = "etq_MixerRatioEmptyReturn"
        Me.etq_MixerRatioEmptyReturn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txt_MixerRatioEmptyReturn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_MixerRatioEmptyReturn.Location = New System.Drawing.Point(306, 87)
        Me.txt_MixerRatioEmptyReturn.Name = "txt_MixerRatioEmptyReturn"
        Me.txt_MixerRatioEmptyReturn.Size = New System.Drawing.Size(83, 20)
        Me.txt_MixerRatioEmptyReturn.TabIndex = 22
        Me.txt_MixerRatioEmptyReturn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.etq_UnitsMixerFullConso.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_UnitsMixerFullConso.AutoSize = True
        Me.etq_UnitsMixerFullConso.Location = New System.Drawing.Point(395, TOPSOLUTION)
        Me.etq_UnitsMixerFullConso.Name = "etq_UnitsMixerFullConso"
        Me.etq_UnitsMixerFullConso.Size = New System.Drawing.Size(39, 13)
        Me.etq_UnitsMixerFullConso.TabIndex = 21
        Me.etq_UnitsMixerFullConso.Text = "Label1"
        Me.etq_MixerFullConso.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_MixerFullConso.Location = New System.Drawing.Point(3, 24)
        Me.etq_MixerFullConso.Name = "etq_MixerFullConso"
        Me.etq_MixerFullConso.Size = New System.Drawing.Size(297, 18)
        Me.etq_MixerFullConso.TabIndex = 20
        Me.etq_MixerFullConso.Text = "etq_MixerFullConso"
        Me.etq_MixerFullConso.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txt_MixerFullConso.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_MixerFullConso.Location = New System.Drawing.Point(306, 24)
        Me.txt_MixerFullConso.Name = "txt_MixerFullConso"
        Me.txt_MixerFullConso.Size = New System.Drawing.Size(83, 20)
        Me.txt_MixerFullConso.TabIndex = 19
        Me.txt_MixerFullConso.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.etq_UnitsMixerCapacity.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_UnitsMixerCapacity.AutoSize = True
        Me.etq_UnitsMixerCapacity.Location = New System.Drawing.Point(395, 6)
        Me.etq_UnitsMixerCapacity.Name = "etq_UnitsMixerCapacity"
        Me.etq_UnitsMixerCapacity.Size = New System.Drawing.Size(39, 13)
        Me.etq_UnitsMixerCapacity.TabIndex = 18
        Me.etq_UnitsMixerCapacity.Text = "Label1"
        Me.etq_MixerCapacity.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_MixerCapacity.Location = New System.Drawing.Point(3, 3)
        Me.etq_MixerCapacity.Name = "etq_MixerCapacity"
        Me.etq_MixerCapacity.Size = New System.Drawing.Size(297, 18)
        Me.etq_MixerCapacity.TabIndex = 17
        Me.etq_MixerCapacity.Text = "etq_MixerCapacity"
        Me.etq_MixerCapacity.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txt_MixerCapacity.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_MixerCapacity.Location = New System.Drawing.Point(306, 3)
        Me.txt_MixerCapacity.Name = "txt_MixerCapacity"
        Me.txt_MixerCapacity.Size = New System.Drawing.Size(83, 20)
        Me.txt_MixerCapacity.TabIndex = 16
        Me.txt_MixerCapacity.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Pan_RegularTrucks
        Me.Pan_RegularTrucks.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pan_RegularTrucks.BackColor = System.Drawing.Color.YellowGreen
        Me.Pan_RegularTrucks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_RegularTrucks.Controls.Add(Me.etq_UnitsDieselDensity)
        Me.Pan_RegularTrucks.Controls.Add(Me.etq_DieselDensity)
        Me.Pan_RegularTrucks.Controls.Add(Me.txt_DieselDensity)
        Me.Pan_RegularTrucks.Controls.Add(Me.etq_UnitsRegularEmptyConso)
        Me.Pan_RegularTrucks.Controls.Add(Me.etq_RegularEmptyConso)
        Me.Pan_RegularTrucks.Controls.Add(Me.txt_RegularEmptyConso)
        Me.Pan_RegularTrucks.Controls.Add(Me.etq_RegularRatioConsommation)
        Me.Pan_RegularTrucks.Controls.Add(Me.txt_RegularRatioConsommation)
        Me.Pan_RegularTrucks.Controls.Add(Me.etq_RegularRatioEmptyReturn)
        Me.Pan_RegularTrucks.Controls.Add(Me.txt_RegularRatioEmptyReturn)
        Me.Pan_RegularTrucks.Controls.Add(Me.etq_UnitsRegularFullConso)
        Me.Pan_RegularTrucks.Controls.Add(Me.etq_RegularFullConso)
        Me.Pan_RegularTrucks.Controls.Add(Me.txt_RegularFullConso)
        Me.Pan_RegularTrucks.Controls.Add(Me.etq_UnitsRegularStandartPayLoad)
        Me.Pan_RegularTrucks.Controls.Add(Me.etq_RegularStandartPayLoad)
        Me.Pan_RegularTrucks.Controls.Add(Me.txt_RegularStandartPayLoad)
        Me.Pan_RegularTrucks.Location = New System.Drawing.Point(653, 89)
        Me.Pan_RegularTrucks.Name = "Pan_RegularTrucks"
        Me.Pan_RegularTrucks.Size = New System.Drawing.Size(491, 20)
        Me.Pan_RegularTrucks.TabIndex = 15
        Me.Pan_RegularTrucks.Visible = False
        Me.etq_UnitsDieselDensity.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_UnitsDieselDensity.AutoSize = True
        Me.etq_UnitsDieselDensity.Location = New System.Drawing.Point(395, 111)
        Me.etq_UnitsDieselDensity.Name = "etq_UnitsDieselDensity"
        Me.etq_UnitsDieselDensity.Size = New System.Drawing.Size(39, 13)
        Me.etq_UnitsDieselDensity.TabIndex = 18
        Me.etq_UnitsDieselDensity.Text = "Label1"
        Me.etq_DieselDensity.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_DieselDensity.Location = New System.Drawing.Point(3, 108)
        Me.etq_DieselDensity.Name = "etq_DieselDensity"
        Me.etq_DieselDensity.Size = New System.Drawing.Size(297, 18)
        Me.etq_DieselDensity.TabIndex = 17
        Me.etq_DieselDensity.Text = "etq_DieselDensity"
        Me.etq_DieselDensity.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txt_DieselDensity.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_DieselDensity.Location = New System.Drawing.Point(306, 108)
        Me.txt_DieselDensity.Name = "txt_DieselDensity"
        Me.txt_DieselDensity.Size = New System.Drawing.Size(83, 20)
        Me.txt_DieselDensity.TabIndex = 16
        Me.txt_DieselDensity.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.etq_UnitsRegularEmptyConso.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_UnitsRegularEmptyConso.AutoSize = True
        Me.etq_UnitsRegularEmptyConso.Location = New System.Drawing.Point(395, 69)
        Me.etq_UnitsRegularEmptyConso.Name = "etq_UnitsRegularEmptyConso"
        Me.etq_UnitsRegularEmptyConso.Size = New System.Drawing.Size(39, 13)
        Me.etq_UnitsRegularEmptyConso.TabIndex = 15
        Me.etq_UnitsRegularEmptyConso.Text = "Label1"
        Me.etq_RegularEmptyConso.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_RegularEmptyConso.Location = New System.Drawing.Point(3, 66)
        Me.etq_RegularEmptyConso.Name = "etq_RegularEmptyConso"
        Me.etq_RegularEmptyConso.Size = New System.Drawing.Size(297, 18)
        Me.etq_RegularEmptyConso.TabIndex = 14
        Me.etq_RegularEmptyConso.Text = "etq_RegularEmptyConso"
        Me.etq_RegularEmptyConso.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txt_RegularEmptyConso.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_RegularEmptyConso.Location = New System.Drawing.Point(306, 66)
        Me.txt_RegularEmptyConso.Name = "txt_RegularEmptyConso"
        Me.txt_RegularEmptyConso.Size = New System.Drawing.Size(83, 20)
        Me.txt_RegularEmptyConso.TabIndex = 13
        Me.txt_RegularEmptyConso.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.etq_RegularRatioConsommation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_RegularRatioConsommation.Location = New System.Drawing.Point(3, 45)
        Me.etq_RegularRatioConsommation.Name = "etq_RegularRatioConsommation"
        Me.etq_RegularRatioConsommation.Size = New System.Drawing.Size(297, 18)
        Me.etq_RegularRatioConsommation.TabIndex = 12
        Me.etq_RegularRatioConsommation.Text = "etq_RegularRatioConsommation"
        Me.etq_RegularRatioConsommation.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txt_RegularRatioConsommation.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_RegularRatioConsommation.Location = New System.Drawing.Point(306, 45)
        Me.txt_RegularRatioConsommation.Name = "txt_RegularRatioConsommation"
        Me.txt_RegularRatioConsommation.Size = New System.Drawing.Size(83, 20)
        Me.txt_RegularRatioConsommation.TabIndex = 11
        Me.txt_RegularRatioConsommation.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.etq_RegularRatioEmptyReturn.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_RegularRatioEmptyReturn.Location = New System.Drawing.Point(3, 87)
        Me.etq_RegularRatioEmptyReturn.Name = "etq_RegularRatioEmptyReturn"
        Me.etq_RegularRatioEmptyReturn.Size = New System.Drawing.Size(297, 18)
        Me.etq_RegularRatioEmptyReturn.TabIndex = 10
        Me.etq_RegularRatioEmptyReturn.Text = "etq_RegularRatioEmptyReturn"
        Me.etq_RegularRatioEmptyReturn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txt_RegularRatioEmptyReturn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_RegularRatioEmptyReturn.Location = New System.Drawing.Point(306, 87)
        Me.txt_RegularRatioEmptyReturn.Name = "txt_RegularRatioEmptyReturn"
        Me.txt_RegularRatioEmptyReturn.Size = New System.Drawing.Size(83, 20)
        Me.txt_RegularRatioEmptyReturn.TabIndex = 9
        Me.txt_RegularRatioEmptyReturn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.etq_UnitsRegularFullConso.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_UnitsRegularFullConso.AutoSize = True
        Me.etq_UnitsRegularFullConso.Location = New System.Drawing.Point(395, TOPSOLUTION)
        Me.etq_UnitsRegularFullConso.Name = "etq_UnitsRegularFullConso"
        Me.etq_UnitsRegularFullConso.Size = New System.Drawing.Size(39, 13)
        Me.etq_UnitsRegularFullConso.TabIndex = 8
        Me.etq_UnitsRegularFullConso.Text = "Label1"
        Me.etq_RegularFullConso.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_RegularFullConso.Location = New System.Drawing.Point(3, 24)
        Me.etq_RegularFullConso.Name = "etq_RegularFullConso"
        Me.etq_RegularFullConso.Size = New System.Drawing.Size(297, 18)
        Me.etq_RegularFullConso.TabIndex = 7
        Me.etq_RegularFullConso.Text = "etq_RegularFullConso"
        Me.etq_RegularFullConso.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txt_RegularFullConso.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_RegularFullConso.Location = New System.Drawing.Point(306, 24)
        Me.txt_RegularFullConso.Name = "txt_RegularFullConso"
        Me.txt_RegularFullConso.Size = New System.Drawing.Size(83, 20)
        Me.txt_RegularFullConso.TabIndex = 6
        Me.txt_RegularFullConso.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.etq_UnitsRegularStandartPayLoad.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_UnitsRegularStandartPayLoad.AutoSize = True
        Me.etq_UnitsRegularStandartPayLoad.Location = New System.Drawing.Point(395, 6)
        Me.etq_UnitsRegularStandartPayLoad.Name = "etq_UnitsRegularStandartPayLoad"
        Me.etq_UnitsRegularStandartPayLoad.Size = New System.Drawing.Size(39, 13)
        Me.etq_UnitsRegularStandartPayLoad.TabIndex = 5
        Me.etq_UnitsRegularStandartPayLoad.Text = "Label1"
        Me.etq_RegularStandartPayLoad.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_RegularStandartPayLoad.Location = New System.Drawing.Point(3, 3)
        Me.etq_RegularStandartPayLoad.Name = "etq_RegularStandartPayLoad"
        Me.etq_RegularStandartPayLoad.Size = New System.Drawing.Size(297, 18)
        Me.etq_RegularStandartPayLoad.TabIndex = 4
        Me.etq_RegularStandartPayLoad.Text = "etq_RegularStandartPayLoad"
        Me.etq_RegularStandartPayLoad.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txt_RegularStandartPayLoad.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_RegularStandartPayLoad.Location = New System.Drawing.Point(306, 3)
        Me.txt_RegularStandartPayLoad.Name = "txt_RegularStandartPayLoad"
        Me.txt_RegularStandartPayLoad.Size = New System.Drawing.Size(83, 20)
        Me.txt_RegularStandartPayLoad.TabIndex = 0
        Me.txt_RegularStandartPayLoad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'etq_ImpactFactors
        Me.etq_ImpactFactors.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_ImpactFactors.BackColor = System.Drawing.Color.LightSalmon
        Me.etq_ImpactFactors.Location = New System.Drawing.Point(715, 529)
        Me.etq_ImpactFactors.Name = "etq_ImpactFactors"
        Me.etq_ImpactFactors.Size = New System.Drawing.Size(102, 23)
        Me.etq_ImpactFactors.TabIndex = 23
        Me.etq_ImpactFactors.Text = "etq_ImpactFactors"
        Me.etq_ImpactFactors.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.etq_ImpactFactors.Visible = False
        'Pan_ImpactFactors
        Me.Pan_ImpactFactors.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pan_ImpactFactors.BackColor = System.Drawing.Color.LightSalmon
        Me.Pan_ImpactFactors.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_ImpactFactors.Controls.Add(Me.txt_IFSteelDementPEC)
        Me.Pan_ImpactFactors.Controls.Add(Me.txt_IFSteelDementGWP)
        Me.Pan_ImpactFactors.Controls.Add(Me.etq_IF_EOLSteelDementelement)
        Me.Pan_ImpactFactors.Controls.Add(Me.txt_IF_EOLScrapWorldPEC)
        Me.Pan_ImpactFactors.Controls.Add(Me.txt_IF_EOLScrapWorldGWP)
        Me.Pan_ImpactFactors.Controls.Add(Me.etq_IF_EOLScrapWorld)
        Me.Pan_ImpactFactors.Controls.Add(Me.txt_IF_EOLScrapPEC)
        Me.Pan_ImpactFactors.Controls.Add(Me.etq_IF_EOLScrapEurope)
        Me.Pan_ImpactFactors.Controls.Add(Me.txt_IF_EOLScrapGWP)
        Me.Pan_ImpactFactors.Controls.Add(Me.etq_IFDieselCombustion)
        Me.Pan_ImpactFactors.Controls.Add(Me.txt_IFDieselCombustionGWP)
        Me.Pan_ImpactFactors.Controls.Add(Me.txt_IFDieselProductionPEC)
        Me.Pan_ImpactFactors.Controls.Add(Me.etq_IFDieselProduction)
        Me.Pan_ImpactFactors.Controls.Add(Me.txt_IFDieselProductionGWP)
        Me.Pan_ImpactFactors.Controls.Add(Me.txt_IFTranportAveragePEC)
        Me.Pan_ImpactFactors.Controls.Add(Me.etq_IFTranportAverage)
        Me.Pan_ImpactFactors.Controls.Add(Me.txt_IFTranportAverageGWP)
        Me.Pan_ImpactFactors.Controls.Add(Me.txt_ProductionSteelPlatesPEC)
        Me.Pan_ImpactFactors.Controls.Add(Me.etq_IFProductionSteelPlates)
        Me.Pan_ImpactFactors.Controls.Add(Me.txt_ProductionSteelPlatesGWP)
        Me.Pan_ImpactFactors.Controls.Add(Me.txt_ProductionSteelRebarPEC)
        Me.Pan_ImpactFactors.Controls.Add(Me.etq_IFProductionSteelRebar)
        Me.Pan_ImpactFactors.Controls.Add(Me.txt_ProductionSteelRebarGWP)
        Me.Pan_ImpactFactors.Controls.Add(Me.txt_ProductionSteelHotDipPEC)
        Me.Pan_ImpactFactors.Controls.Add(Me.etq_IFProductionSteelHotDip)
        Me.Pan_ImpactFactors.Controls.Add(Me.txt_ProductionSteelHotDipGWP)
        Me.Pan_ImpactFactors.Controls.Add(Me.Pan_PEC)
        Me.Pan_ImpactFactors.Controls.Add(Me.Pan_GWP)
        Me.Pan_ImpactFactors.Controls.Add(Me.txt_ProductionSteelSectionPEC)
        Me.Pan_ImpactFactors.Controls.Add(Me.etq_IFProductionSteelSection)
        Me.Pan_ImpactFactors.Controls.Add(Me.txt_ProductionSteelSectionGWP)
        Me.Pan_ImpactFactors.Location = New System.Drawing.Point(653, 177)
        Me.Pan_ImpactFactors.Name = "Pan_ImpactFactors"
        Me.Pan_ImpactFactors.Size = New System.Drawing.Size(491, 30)
        Me.Pan_ImpactFactors.TabIndex = 22
        Me.Pan_ImpactFactors.Visible = False
        Me.txt_IFSteelDementPEC.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_IFSteelDementPEC.Location = New System.Drawing.Point(389, 252)
        Me.txt_IFSteelDementPEC.Name = "txt_IFSteelDementPEC"
        Me.txt_IFSteelDementPEC.Size = New System.Drawing.Size(83, 20)
        Me.txt_IFSteelDementPEC.TabIndex = 54
        Me.txt_IFSteelDementPEC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt_IFSteelDementGWP.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_IFSteelDementGWP.Location = New System.Drawing.Point(305, 252)
        Me.txt_IFSteelDementGWP.Name = "txt_IFSteelDementGWP"
        Me.txt_IFSteelDementGWP.Size = New System.Drawing.Size(83, 20)
        Me.txt_IFSteelDementGWP.TabIndex = 53
        Me.txt_IFSteelDementGWP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.etq_IF_EOLSteelDementelement.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_IF_EOLSteelDementelement.Location = New System.Drawing.Point(2, 252)
        Me.etq_IF_EOLSteelDementelement.Name = "etq_IF_EOLSteelDementelement"
        Me.etq_IF_EOLSteelDementelement.Size = New System.Drawing.Size(297, 18)
        Me.etq_IF_EOLSteelDementelement.TabIndex = 52
        Me.etq_IF_EOLSteelDementelement.Text = "etq_IF_EOLSteelDementelement"
        Me.etq_IF_EOLSteelDementelement.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txt_IF_EOLScrapWorldPEC.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_IF_EOLScrapWorldPEC.Location = New System.Drawing.Point(389, 231)
        Me.txt_IF_EOLScrapWorldPEC.Name = "txt_IF_EOLScrapWorldPEC"
        Me.txt_IF_EOLScrapWorldPEC.Size = New System.Drawing.Size(83, 20)
        Me.txt_IF_EOLScrapWorldPEC.TabIndex = 51
        Me.txt_IF_EOLScrapWorldPEC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt_IF_EOLScrapWorldGWP.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_IF_EOLScrapWorldGWP.Location = New System.Drawing.Point(305, 231)
        Me.txt_IF_EOLScrapWorldGWP.Name = "txt_IF_EOLScrapWorldGWP"
        Me.txt_IF_EOLScrapWorldGWP.Size = New System.Drawing.Size(83, 20)
        Me.txt_IF_EOLScrapWorldGWP.TabIndex = 50
        Me.txt_IF_EOLScrapWorldGWP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.etq_IF_EOLScrapWorld.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_IF_EOLScrapWorld.Location = New System.Drawing.Point(2, 231)
        Me.etq_IF_EOLScrapWorld.Name = "etq_IF_EOLScrapWorld"
        Me.etq_IF_EOLScrapWorld.Size = New System.Drawing.Size(297, 18)
        Me.etq_IF_EOLScrapWorld.TabIndex = 49
        Me.etq_IF_EOLScrapWorld.Text = "etq_IF_EOLScrapWorld"
        Me.etq_IF_EOLScrapWorld.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txt_IF_EOLScrapPEC.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_IF_EOLScrapPEC.Location = New System.Drawing.Point(389, 210)
        Me.txt_IF_EOLScrapPEC.Name = "txt_IF_EOLScrapPEC"
        Me.txt_IF_EOLScrapPEC.Size = New System.Drawing.Size(83, 20)
        Me.txt_IF_EOLScrapPEC.TabIndex = 48
        Me.txt_IF_EOLScrapPEC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.etq_IF_EOLScrapEurope.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_IF_EOLScrapEurope.Location = New System.Drawing.Point(2, 210)
        Me.etq_IF_EOLScrapEurope.Name = "etq_IF_EOLScrapEurope"
        Me.etq_IF_EOLScrapEurope.Size = New System.Drawing.Size(297, 18)
        Me.etq_IF_EOLScrapEurope.TabIndex = 47
        Me.etq_IF_EOLScrapEurope.Text = "etq_IF_EOLScrapEurope"
        Me.etq_IF_EOLScrapEurope.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txt_IF_EOLScrapGWP.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_IF_EOLScrapGWP.Location = New System.Drawing.Point(305, 210)
        Me.txt_IF_EOLScrapGWP.Name = "txt_IF_EOLScrapGWP"
        Me.txt_IF_EOLScrapGWP.Size = New System.Drawing.Size(83, 20)
        Me.txt_IF_EOLScrapGWP.TabIndex = 46
        Me.txt_IF_EOLScrapGWP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.etq_IFDieselCombustion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_IFDieselCombustion.Location = New System.Drawing.Point(2, 184)
        Me.etq_IFDieselCombustion.Name = "etq_IFDieselCombustion"
        Me.etq_IFDieselCombustion.Size = New System.Drawing.Size(297, 18)
        Me.etq_IFDieselCombustion.TabIndex = 45
        Me.etq_IFDieselCombustion.Text = "etq_IFDieselCombustion"
        Me.etq_IFDieselCombustion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txt_IFDieselCombustionGWP.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_IFDieselCombustionGWP.Location = New System.Drawing.Point(305, 184)
        Me.txt_IFDieselCombustionGWP.Name = "txt_IFDieselCombustionGWP"
        Me.txt_IFDieselCombustionGWP.Size = New System.Drawing.Size(83, 20)
        Me.txt_IFDieselCombustionGWP.TabIndex = 44
        Me.txt_IFDieselCombustionGWP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt_IFDieselProductionPEC.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_IFDieselProductionPEC.Location = New System.Drawing.Point(389, 163)
        Me.txt_IFDieselProductionPEC.Name = "txt_IFDieselProductionPEC"
        Me.txt_IFDieselProductionPEC.Size = New System.Drawing.Size(83, 20)
        Me.txt_IFDieselProductionPEC.TabIndex = 43
        Me.txt_IFDieselProductionPEC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.etq_IFDieselProduction.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_IFDieselProduction.Location = New System.Drawing.Point(2, 163)
        Me.etq_IFDieselProduction.Name = "etq_IFDieselProduction"
        Me.etq_IFDieselProduction.Size = New System.Drawing.Size(297, 18)
        Me.etq_IFDieselProduction.TabIndex = 42
        Me.etq_IFDieselProduction.Text = "etq_IFDieselProduction"
        Me.etq_IFDieselProduction.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txt_IFDieselProductionGWP.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_IFDieselProductionGWP.Location = New System.Drawing.Point(305, 163)
        Me.txt_IFDieselProductionGWP.Name = "txt_IFDieselProductionGWP"
        Me.txt_IFDieselProductionGWP.Size = New System.Drawing.Size(83, 20)
        Me.txt_IFDieselProductionGWP.TabIndex = 41
        Me.txt_IFDieselProductionGWP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt_IFTranportAveragePEC.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_IFTranportAveragePEC.Location = New System.Drawing.Point(389, 137)
        Me.txt_IFTranportAveragePEC.Name = "txt_IFTranportAveragePEC"
        Me.txt_IFTranportAveragePEC.Size = New System.Drawing.Size(83, 20)
        Me.txt_IFTranportAveragePEC.TabIndex = 40
        Me.txt_IFTranportAveragePEC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.etq_IFTranportAverage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_IFTranportAverage.Location = New System.Drawing.Point(2, 137)
        Me.etq_IFTranportAverage.Name = "etq_IFTranportAverage"
        Me.etq_IFTranportAverage.Size = New System.Drawing.Size(297, 18)
        Me.etq_IFTranportAverage.TabIndex = 39
        Me.etq_IFTranportAverage.Text = "etq_IFTranportAverage"
        Me.etq_IFTranportAverage.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txt_IFTranportAverageGWP.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_IFTranportAverageGWP.Location = New System.Drawing.Point(305, 137)
        Me.txt_IFTranportAverageGWP.Name = "txt_IFTranportAverageGWP"
        Me.txt_IFTranportAverageGWP.Size = New System.Drawing.Size(83, 20)
        Me.txt_IFTranportAverageGWP.TabIndex = 38
        Me.txt_IFTranportAverageGWP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt_ProductionSteelPlatesPEC.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_ProductionSteelPlatesPEC.Location = New System.Drawing.Point(390, 111)
        Me.txt_ProductionSteelPlatesPEC.Name = "txt_ProductionSteelPlatesPEC"
        Me.txt_ProductionSteelPlatesPEC.Size = New System.Drawing.Size(83, 20)
        Me.txt_ProductionSteelPlatesPEC.TabIndex = 34
        Me.txt_ProductionSteelPlatesPEC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.etq_IFProductionSteelPlates.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_IFProductionSteelPlates.Location = New System.Drawing.Point(3, 111)
        Me.etq_IFProductionSteelPlates.Name = "etq_IFProductionSteelPlates"
        Me.etq_IFProductionSteelPlates.Size = New System.Drawing.Size(297, 18)
        Me.etq_IFProductionSteelPlates.TabIndex = 33
        Me.etq_IFProductionSteelPlates.Text = "etq_IFProductionSteelPlates"
        Me.etq_IFProductionSteelPlates.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txt_ProductionSteelPlatesGWP.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_ProductionSteelPlatesGWP.Location = New System.Drawing.Point(306, 111)
        Me.txt_ProductionSteelPlatesGWP.Name = "txt_ProductionSteelPlatesGWP"
        Me.txt_ProductionSteelPlatesGWP.Size = New System.Drawing.Size(83, 20)
        Me.txt_ProductionSteelPlatesGWP.TabIndex = 32
        Me.txt_ProductionSteelPlatesGWP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt_ProductionSteelRebarPEC.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_ProductionSteelRebarPEC.Location = New System.Drawing.Point(390, 90)
        Me.txt_ProductionSteelRebarPEC.Name = "txt_ProductionSteelRebarPEC"
        Me.txt_ProductionSteelRebarPEC.Size = New System.Drawing.Size(83, 20)
        Me.txt_ProductionSteelRebarPEC.TabIndex = 31
        Me.txt_ProductionSteelRebarPEC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.etq_IFProductionSteelRebar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_IFProductionSteelRebar.Location = New System.Drawing.Point(3, 90)
        Me.etq_IFProductionSteelRebar.Name = "etq_IFProductionSteelRebar"
        Me.etq_IFProductionSteelRebar.Size = New System.Drawing.Size(297, 18)

    End Sub

End Class
