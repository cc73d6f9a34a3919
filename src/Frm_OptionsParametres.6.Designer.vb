Partial Class Frm_OptionsParametres
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_OptionsParametres))
        '
        'Pan_Info
        '
        Me.Pan_Info.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pan_Info.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pan_Info.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_Info.Controls.Add(Me.Img_Bug)
        Me.Pan_Info.Controls.Add(Me.img_Erreur)
        Me.Pan_Info.Controls.Add(Me.etq_MainInfo)
        Me.Pan_Info.Controls.Add(Me.txt_Info)
        Me.Pan_Info.Controls.Add(Me.img_Info)
        Me.Pan_Info.Location = New System.Drawing.Point(12, 650)
        Me.Pan_Info.Name = "Pan_Info"
        Me.Pan_Info.Size = New System.Drawing.Size(1129, 61)
        Me.Pan_Info.TabIndex = 38
        '
        'Img_Bug
        '
        Me.Img_Bug.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Img_Bug.Image = CType(resources.GetObject("Img_Bug.Image"), System.Drawing.Image)
        Me.Img_Bug.Location = New System.Drawing.Point(316, 5)
        Me.Img_Bug.Name = "Img_Bug"
        Me.Img_Bug.Size = New System.Drawing.Size(48, 48)
        Me.Img_Bug.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Img_Bug.TabIndex = 15
        Me.Img_Bug.TabStop = False
        '
        'img_Erreur
        '
        Me.img_Erreur.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.img_Erreur.Image = CType(resources.GetObject("img_Erreur.Image"), System.Drawing.Image)
        Me.img_Erreur.Location = New System.Drawing.Point(223, 5)
        Me.img_Erreur.Name = "img_Erreur"
        Me.img_Erreur.Size = New System.Drawing.Size(48, 48)
        Me.img_Erreur.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.img_Erreur.TabIndex = 14
        Me.img_Erreur.TabStop = False
        '
        'etq_MainInfo
        '
        Me.etq_MainInfo.AutoSize = True
        Me.etq_MainInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.etq_MainInfo.Location = New System.Drawing.Point(57, 6)
        Me.etq_MainInfo.Name = "etq_MainInfo"
        Me.etq_MainInfo.Size = New System.Drawing.Size(45, 13)
        Me.etq_MainInfo.TabIndex = 13
        Me.etq_MainInfo.Text = "Label3"
        '
        'txt_Info
        '
        Me.txt_Info.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_Info.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_Info.Location = New System.Drawing.Point(74, 25)
        Me.txt_Info.Multiline = True
        Me.txt_Info.Name = "txt_Info"
        Me.txt_Info.Size = New System.Drawing.Size(1050, 31)
        Me.txt_Info.TabIndex = 12
        Me.txt_Info.Text = "toto"
        '
        'img_Info
        '
        Me.img_Info.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.img_Info.Image = CType(resources.GetObject("img_Info.Image"), System.Drawing.Image)
        Me.img_Info.Location = New System.Drawing.Point(3, 3)
        Me.img_Info.Name = "img_Info"
        Me.img_Info.Size = New System.Drawing.Size(48, 48)
        Me.img_Info.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.img_Info.TabIndex = 11
        Me.img_Info.TabStop = False
        '
        'VerticalScroll
        '
        Me.VerticalScroll.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.VerticalScroll.Location = New System.Drawing.Point(1123, 38)
        Me.VerticalScroll.Name = "VerticalScroll"
        Me.VerticalScroll.Size = New System.Drawing.Size(21, 606)
        Me.VerticalScroll.TabIndex = 39
        '
        'MenuMain
        '
        Me.MenuMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.MnuFile, Me.MnuRAZToolStripMenuItem, Me.MnuConfiguration})
        Me.MenuMain.Location = New System.Drawing.Point(0, 0)
        Me.MenuMain.Name = "MenuMain"
        Me.MenuMain.Size = New System.Drawing.Size(1153, 24)
        Me.MenuMain.TabIndex = 40
        Me.MenuMain.Text = "MenuStrip1"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Image = CType(resources.GetObject("ToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(28, 20)
        '
        'MnuFile
        '
        Me.MnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuFileOpen, Me.MnuFileSave, Me.MnuSeparator_1})
        Me.MnuFile.Name = "MnuFile"
        Me.MnuFile.Size = New System.Drawing.Size(62, 20)
        Me.MnuFile.Text = "MnuFile"
        '
        'MnuFileOpen
        '
        Me.MnuFileOpen.Image = CType(resources.GetObject("MnuFileOpen.Image"), System.Drawing.Image)
        Me.MnuFileOpen.Name = "MnuFileOpen"
        Me.MnuFileOpen.Size = New System.Drawing.Size(146, 22)
        Me.MnuFileOpen.Text = "MnuFileOpen"
        '
        'MnuFileSave
        '
        Me.MnuFileSave.Image = CType(resources.GetObject("MnuFileSave.Image"), System.Drawing.Image)
        Me.MnuFileSave.Name = "MnuFileSave"
        Me.MnuFileSave.Size = New System.Drawing.Size(146, 22)
        Me.MnuFileSave.Text = "MnuFileSave"
        '
        'MnuSeparator_1
        '
        Me.MnuSeparator_1.Name = "MnuSeparator_1"
        Me.MnuSeparator_1.Size = New System.Drawing.Size(143, 6)
        '
        'MnuRAZToolStripMenuItem
        '
        Me.MnuRAZToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RAZToolStripMenuItem})
        Me.MnuRAZToolStripMenuItem.Name = "MnuRAZToolStripMenuItem"
        Me.MnuRAZToolStripMenuItem.Size = New System.Drawing.Size(66, 20)
        Me.MnuRAZToolStripMenuItem.Text = "MnuRAZ"
        '
        'RAZToolStripMenuItem
        '
        Me.RAZToolStripMenuItem.Name = "RAZToolStripMenuItem"
        Me.RAZToolStripMenuItem.Size = New System.Drawing.Size(96, 22)
        Me.RAZToolStripMenuItem.Text = "RAZ"
        '
        'MnuConfiguration
        '
        Me.MnuConfiguration.Name = "MnuConfiguration"
        Me.MnuConfiguration.Size = New System.Drawing.Size(118, 20)
        Me.MnuConfiguration.Text = "MnuConfiguration"
        '
        'OpenFileDialog
        '
        Me.OpenFileDialog.FileName = "OpenFileDialog1"
        '
        'etq_Test
        '
        Me.etq_Test.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.etq_Test.AutoSize = True
        Me.etq_Test.Location = New System.Drawing.Point(43, 723)
        Me.etq_Test.Name = "etq_Test"
        Me.etq_Test.Size = New System.Drawing.Size(39, 13)
        Me.etq_Test.TabIndex = 41
        Me.etq_Test.Text = "Label1"
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(7, 81)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(102, 316)
        Me.ListBox1.TabIndex = 46
        '
        'LabelImpact
        '
        Me.LabelImpact.BackColor = System.Drawing.Color.White
        Me.LabelImpact.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelImpact.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelImpact.Location = New System.Drawing.Point(7, 37)
        Me.LabelImpact.Name = "LabelImpact"
        Me.LabelImpact.Size = New System.Drawing.Size(102, 19)
        Me.LabelImpact.TabIndex = 47
        Me.LabelImpact.Text = "Impact"
        Me.LabelImpact.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Frm_OptionsParametres
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1153, 753)
        Me.Controls.Add(Me.LabelImpact)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.etq_Test)
        Me.Controls.Add(Me.VerticalScroll)
        Me.Controls.Add(Me.Pan_Info)
        Me.Controls.Add(Me.img_Expert)
        Me.Controls.Add(Me.cmd_Annuler)
        Me.Controls.Add(Me.cmd_Valider)
        Me.Controls.Add(Me.Pan_General)
        Me.Controls.Add(Me.MenuMain)
        Me.Controls.Add(Me.Pan_MixerTrucks)
        Me.Controls.Add(Me.Pan_ElectricTrain)
        Me.Controls.Add(Me.Pan_RegularTrucks)
        Me.Controls.Add(Me.etq_IFConcrete)
        Me.Controls.Add(Me.etq_MixerTrucks)
        Me.Controls.Add(Me.etq_RegularTrucks)
        Me.Controls.Add(Me.Pan_IFConcrete)
        Me.Controls.Add(Me.Pan_RecyclingAndValorisation)
        Me.Controls.Add(Me.etq_Concrete)
        Me.Controls.Add(Me.Pan_ImpactFactors)
        Me.Controls.Add(Me.Pan_Concrete)
        Me.Controls.Add(Me.etq_ElectricTrain)
        Me.Controls.Add(Me.etq_RecyclingAndValorisation)
        Me.Controls.Add(Me.etq_ImpactFactors)
        Me.HelpProvider.SetHelpKeyword(Me, "")
        Me.HelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.TopicId)
        Me.HelpProvider.SetHelpString(Me, "170")
        Me.MainMenuStrip = Me.MenuMain
        Me.MinimumSize = New System.Drawing.Size(525, 600)
        Me.Name = "Frm_OptionsParametres"
        Me.HelpProvider.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Frm_OptionsParametres"
        Me.Pan_General.ResumeLayout(false)
        Me.Pan_UsePhase.ResumeLayout(false)
        Me.Pan_UsePhase.PerformLayout
        Me.Pan_BrRecyclingValorisation.ResumeLayout(false)
        Me.Pan_BrRecyclingValorisation.PerformLayout
        Me.Pan_RecyclingValorisation.ResumeLayout(false)
        Me.Pan_RecyclingValorisation.PerformLayout
        Me.Pan_Gen.ResumeLayout(false)
        Me.Pan_Gen.PerformLayout
        Me.Pan_Global.ResumeLayout(false)
        Me.Pan_Global.PerformLayout
        Me.Pan_European.ResumeLayout(false)
        Me.Pan_European.PerformLayout
        Me.Pan_German.ResumeLayout(false)
        Me.Pan_German.PerformLayout
        Me.Pan_Other.ResumeLayout(false)
        Me.Pan_Other.PerformLayout
        Me.Pan_Scrap.ResumeLayout(false)
        Me.Pan_Scrap.PerformLayout
        Me.Pan_Swiss.ResumeLayout(false)
        Me.Pan_Swiss.PerformLayout
        Me.Pan_IFConcrete.ResumeLayout(false)
        Me.Pan_IFConcrete.PerformLayout
        Me.Pan_PEC2.ResumeLayout(false)
        Me.Pan_GWP2.ResumeLayout(false)
        Me.Pan_Concrete.ResumeLayout(false)
        Me.Pan_Concrete.PerformLayout
        Me.Pan_MixerTrucks.ResumeLayout(false)
        Me.Pan_MixerTrucks.PerformLayout
        Me.Pan_RegularTrucks.ResumeLayout(false)
        Me.Pan_RegularTrucks.PerformLayout
        Me.Pan_ImpactFactors.ResumeLayout(false)
        Me.Pan_ImpactFactors.PerformLayout
        Me.Pan_PEC.ResumeLayout(false)
        Me.Pan_GWP.ResumeLayout(false)
        Me.Pan_RecyclingAndValorisation.ResumeLayout(false)
        Me.Pan_RecyclingAndValorisation.PerformLayout
        Me.Pan_ElectricTrain.ResumeLayout(false)
        Me.Pan_ElectricTrain.PerformLayout
        CType(Me.img_Expert,System.ComponentModel.ISupportInitialize).EndInit
        Me.Pan_Info.ResumeLayout(false)
        Me.Pan_Info.PerformLayout
        CType(Me.Img_Bug,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.img_Erreur,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.img_Info,System.ComponentModel.ISupportInitialize).EndInit
        Me.MenuMain.ResumeLayout(false)
        Me.MenuMain.PerformLayout
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub

End Class
