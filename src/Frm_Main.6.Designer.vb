Partial Class Frm_Main
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifier pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Main))
        '
        'etq_GraphRadial
        '
        Me.etq_GraphRadial.Name = "etq_GraphRadial"
        Me.etq_GraphRadial.Size = New System.Drawing.Size(130, 21)
        Me.etq_GraphRadial.TabIndex = 34
        Me.etq_GraphRadial.Text = "etq_GraphRadial"
        Me.etq_GraphRadial.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pan_GraphRadial
        '
        Me.Pan_GraphRadial.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_GraphRadial.Controls.Add(Me.chk_TotalAtoC)
        Me.Pan_GraphRadial.Controls.Add(Me.chk_TotalAtoD)
        Me.Pan_GraphRadial.Location = New System.Drawing.Point(4, 377)
        Me.Pan_GraphRadial.Name = "Pan_GraphRadial"
        Me.Pan_GraphRadial.Size = New System.Drawing.Size(130, 47)
        Me.Pan_GraphRadial.TabIndex = 33
        '
        'chk_TotalAtoC
        '
        Me.chk_TotalAtoC.AutoSize = True
        Me.chk_TotalAtoC.Checked = True
        Me.chk_TotalAtoC.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_TotalAtoC.Location = New System.Drawing.Point(6, 7)
        Me.chk_TotalAtoC.Name = "chk_TotalAtoC"
        Me.chk_TotalAtoC.Size = New System.Drawing.Size(97, 17)
        Me.chk_TotalAtoC.TabIndex = 20
        Me.chk_TotalAtoC.Text = "chk_TotalAtoC"
        Me.chk_TotalAtoC.UseVisualStyleBackColor = True
        '
        'chk_TotalAtoD
        '
        Me.chk_TotalAtoD.AutoSize = True
        Me.chk_TotalAtoD.Checked = True
        Me.chk_TotalAtoD.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_TotalAtoD.Location = New System.Drawing.Point(6, 24)
        Me.chk_TotalAtoD.Name = "chk_TotalAtoD"
        Me.chk_TotalAtoD.Size = New System.Drawing.Size(98, 17)
        Me.chk_TotalAtoD.TabIndex = 10
        Me.chk_TotalAtoD.Text = "chk_TotalAtoD"
        Me.chk_TotalAtoD.UseVisualStyleBackColor = True
        '
        'Pan_Composante
        '
        Me.Pan_Composante.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_Composante.Controls.Add(Me.chk_DispTotalAtoD)
        Me.Pan_Composante.Controls.Add(Me.chk_DispTotalAtoC)
        Me.Pan_Composante.Controls.Add(Me.chk_DispModuleD)
        Me.Pan_Composante.Controls.Add(Me.chk_DispModuleC)
        Me.Pan_Composante.Controls.Add(Me.chk_DispModuleA)
        Me.Pan_Composante.Controls.Add(Me.chk_DispGlobal)
        Me.Pan_Composante.Controls.Add(Me.chk_DispEOL)
        Me.Pan_Composante.Controls.Add(Me.chk_DispTransport)
        Me.Pan_Composante.Controls.Add(Me.chk_DispModuleB)
        Me.Pan_Composante.Location = New System.Drawing.Point(3, 183)
        Me.Pan_Composante.Name = "Pan_Composante"
        Me.Pan_Composante.Size = New System.Drawing.Size(130, 124)
        Me.Pan_Composante.TabIndex = 25
        '
        'chk_DispTotalAtoD
        '
        Me.chk_DispTotalAtoD.AutoSize = True
        Me.chk_DispTotalAtoD.Location = New System.Drawing.Point(6, 101)
        Me.chk_DispTotalAtoD.Name = "chk_DispTotalAtoD"
        Me.chk_DispTotalAtoD.Size = New System.Drawing.Size(119, 17)
        Me.chk_DispTotalAtoD.TabIndex = 29
        Me.chk_DispTotalAtoD.Text = "chk_DispTotalAtoD"
        Me.chk_DispTotalAtoD.UseVisualStyleBackColor = True
        '
        'chk_DispTotalAtoC
        '
        Me.chk_DispTotalAtoC.AutoSize = True
        Me.chk_DispTotalAtoC.Location = New System.Drawing.Point(6, 82)
        Me.chk_DispTotalAtoC.Name = "chk_DispTotalAtoC"
        Me.chk_DispTotalAtoC.Size = New System.Drawing.Size(118, 17)
        Me.chk_DispTotalAtoC.TabIndex = 28
        Me.chk_DispTotalAtoC.Text = "chk_DispTotalAtoC"
        Me.chk_DispTotalAtoC.UseVisualStyleBackColor = True
        '
        'chk_DispModuleD
        '
        Me.chk_DispModuleD.AutoSize = True
        Me.chk_DispModuleD.Location = New System.Drawing.Point(6, 63)
        Me.chk_DispModuleD.Name = "chk_DispModuleD"
        Me.chk_DispModuleD.Size = New System.Drawing.Size(114, 17)
        Me.chk_DispModuleD.TabIndex = 27
        Me.chk_DispModuleD.Text = "chk_DispModuleD"
        Me.chk_DispModuleD.UseVisualStyleBackColor = True
        '
        'chk_DispModuleC
        '
        Me.chk_DispModuleC.AutoSize = True
        Me.chk_DispModuleC.Location = New System.Drawing.Point(6, 44)
        Me.chk_DispModuleC.Name = "chk_DispModuleC"
        Me.chk_DispModuleC.Size = New System.Drawing.Size(113, 17)
        Me.chk_DispModuleC.TabIndex = 26
        Me.chk_DispModuleC.Text = "chk_DispModuleC"
        Me.chk_DispModuleC.UseVisualStyleBackColor = True
        '
        'chk_DispModuleA
        '
        Me.chk_DispModuleA.AutoSize = True
        Me.chk_DispModuleA.Location = New System.Drawing.Point(6, 6)
        Me.chk_DispModuleA.Name = "chk_DispModuleA"
        Me.chk_DispModuleA.Size = New System.Drawing.Size(113, 17)
        Me.chk_DispModuleA.TabIndex = 25
        Me.chk_DispModuleA.Text = "chk_DispModuleA"
        Me.chk_DispModuleA.UseVisualStyleBackColor = True
        '
        'chk_DispGlobal
        '
        Me.chk_DispGlobal.AutoSize = True
        Me.chk_DispGlobal.Location = New System.Drawing.Point(6, 165)
        Me.chk_DispGlobal.Name = "chk_DispGlobal"
        Me.chk_DispGlobal.Size = New System.Drawing.Size(101, 17)
        Me.chk_DispGlobal.TabIndex = 24
        Me.chk_DispGlobal.Text = "chk_DispGlobal"
        Me.chk_DispGlobal.UseVisualStyleBackColor = True
        '
        'chk_DispEOL
        '
        Me.chk_DispEOL.AutoSize = True
        Me.chk_DispEOL.Location = New System.Drawing.Point(6, 146)
        Me.chk_DispEOL.Name = "chk_DispEOL"
        Me.chk_DispEOL.Size = New System.Drawing.Size(92, 17)
        Me.chk_DispEOL.TabIndex = 23
        Me.chk_DispEOL.Text = "chk_DispEOL"
        Me.chk_DispEOL.UseVisualStyleBackColor = True
        '
        'chk_DispTransport
        '
        Me.chk_DispTransport.AutoSize = True
        Me.chk_DispTransport.Location = New System.Drawing.Point(6, 127)
        Me.chk_DispTransport.Name = "chk_DispTransport"
        Me.chk_DispTransport.Size = New System.Drawing.Size(116, 17)
        Me.chk_DispTransport.TabIndex = 22
        Me.chk_DispTransport.Text = "chk_DispTransport"
        Me.chk_DispTransport.UseVisualStyleBackColor = True
        '
        'chk_DispModuleB
        '
        Me.chk_DispModuleB.AutoSize = True
        Me.chk_DispModuleB.Location = New System.Drawing.Point(6, 24)
        Me.chk_DispModuleB.Name = "chk_DispModuleB"
        Me.chk_DispModuleB.Size = New System.Drawing.Size(113, 17)
        Me.chk_DispModuleB.TabIndex = 21
        Me.chk_DispModuleB.Text = "chk_DispModuleB"
        Me.chk_DispModuleB.UseVisualStyleBackColor = True
        '
        'opt_GraphRadial
        '
        Me.opt_GraphRadial.Appearance = System.Windows.Forms.Appearance.Button
        Me.opt_GraphRadial.Image = CType(resources.GetObject("opt_GraphRadial.Image"), System.Drawing.Image)
        Me.opt_GraphRadial.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.opt_GraphRadial.Location = New System.Drawing.Point(69, 72)
        Me.opt_GraphRadial.Name = "opt_GraphRadial"
        Me.opt_GraphRadial.Size = New System.Drawing.Size(64, 64)
        Me.opt_GraphRadial.TabIndex = 32
        Me.opt_GraphRadial.TabStop = True
        Me.opt_GraphRadial.UseVisualStyleBackColor = True
        '
        'lst_type_ComboBox
        '
        Me.lst_type_ComboBox.FormattingEnabled = True
        Me.lst_type_ComboBox.Location = New System.Drawing.Point(5, 159)
        Me.lst_type_ComboBox.Name = "lst_type_ComboBox"
        Me.lst_type_ComboBox.Size = New System.Drawing.Size(127, 21)
        Me.lst_type_ComboBox.TabIndex = 31
        '
        'Pan_OptionsT
        '
        Me.Pan_OptionsT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_OptionsT.Controls.Add(Me.chk_FondColor)
        Me.Pan_OptionsT.Location = New System.Drawing.Point(4, 463)
        Me.Pan_OptionsT.Name = "Pan_OptionsT"
        Me.Pan_OptionsT.Size = New System.Drawing.Size(130, 34)
        Me.Pan_OptionsT.TabIndex = 30
        '
        'chk_FondColor
        '
        Me.chk_FondColor.AutoSize = True
        Me.chk_FondColor.Location = New System.Drawing.Point(6, 9)
        Me.chk_FondColor.Name = "chk_FondColor"
        Me.chk_FondColor.Size = New System.Drawing.Size(98, 17)
        Me.chk_FondColor.TabIndex = 21
        Me.chk_FondColor.Text = "chk_FondColor"
        Me.chk_FondColor.UseVisualStyleBackColor = True
        '
        'etq_OptionsT
        '
        Me.etq_OptionsT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.etq_OptionsT.Location = New System.Drawing.Point(4, 443)
        Me.etq_OptionsT.Name = "etq_OptionsT"
        Me.etq_OptionsT.Size = New System.Drawing.Size(130, 21)
        Me.etq_OptionsT.TabIndex = 29
        Me.etq_OptionsT.Text = "etq_OptionsT"
        Me.etq_OptionsT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pan_NdC
        '
        Me.Pan_NdC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_NdC.Location = New System.Drawing.Point(4, 620)
        Me.Pan_NdC.Name = "Pan_NdC"
        Me.Pan_NdC.Size = New System.Drawing.Size(130, 36)
        Me.Pan_NdC.TabIndex = 27
        '
        'etq_NDC
        '
        Me.etq_NDC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.etq_NDC.Location = New System.Drawing.Point(4, 600)
        Me.etq_NDC.Name = "etq_NDC"
        Me.etq_NDC.Size = New System.Drawing.Size(130, 21)
        Me.etq_NDC.TabIndex = 26
        Me.etq_NDC.Text = "etq_NDC"
        Me.etq_NDC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'etq_Affichage
        '
        Me.etq_Affichage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.etq_Affichage.Location = New System.Drawing.Point(3, 139)
        Me.etq_Affichage.Name = "etq_Affichage"
        Me.etq_Affichage.Size = New System.Drawing.Size(130, 21)
        Me.etq_Affichage.TabIndex = 24
        Me.etq_Affichage.Text = "etq_Affichage"
        Me.etq_Affichage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pan_ClipBoard
        '
        Me.Pan_ClipBoard.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_ClipBoard.Controls.Add(Me.lnk_Imprimer)
        Me.Pan_ClipBoard.Controls.Add(Me.lnk_Export)
        Me.Pan_ClipBoard.Controls.Add(Me.lnk_CopierImage)
        Me.Pan_ClipBoard.Location = New System.Drawing.Point(3, 519)
        Me.Pan_ClipBoard.Name = "Pan_ClipBoard"
        Me.Pan_ClipBoard.Size = New System.Drawing.Size(130, 78)
        Me.Pan_ClipBoard.TabIndex = 23
        '
        'lnk_Imprimer
        '
        Me.lnk_Imprimer.Location = New System.Drawing.Point(3, 29)
        Me.lnk_Imprimer.Name = "lnk_Imprimer"
        Me.lnk_Imprimer.Size = New System.Drawing.Size(123, 18)
        Me.lnk_Imprimer.TabIndex = 9
        Me.lnk_Imprimer.TabStop = True
        Me.lnk_Imprimer.Text = "lnk_Imprimer"
        Me.lnk_Imprimer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lnk_Export
        '
        Me.lnk_Export.Location = New System.Drawing.Point(3, 53)
        Me.lnk_Export.Name = "lnk_Export"
        Me.lnk_Export.Size = New System.Drawing.Size(123, 18)
        Me.lnk_Export.TabIndex = 8
        Me.lnk_Export.TabStop = True
        Me.lnk_Export.Text = "lnk_Export"
        Me.lnk_Export.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lnk_CopierImage
        '
        Me.lnk_CopierImage.Location = New System.Drawing.Point(3, 5)
        Me.lnk_CopierImage.Name = "lnk_CopierImage"
        Me.lnk_CopierImage.Size = New System.Drawing.Size(123, 18)
        Me.lnk_CopierImage.TabIndex = 7
        Me.lnk_CopierImage.TabStop = True
        Me.lnk_CopierImage.Text = "lnk_CopierImage"
        Me.lnk_CopierImage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'etq_ClipBoard
        '
        Me.etq_ClipBoard.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.etq_ClipBoard.Location = New System.Drawing.Point(3, 499)
        Me.etq_ClipBoard.Name = "etq_ClipBoard"
        Me.etq_ClipBoard.Size = New System.Drawing.Size(130, 21)
        Me.etq_ClipBoard.TabIndex = 22
        Me.etq_ClipBoard.Text = "etq_ClipBoard"
        Me.etq_ClipBoard.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'etq_Options
        '
        Me.etq_Options.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.etq_Options.Location = New System.Drawing.Point(3, 329)
        Me.etq_Options.Name = "etq_Options"
        Me.etq_Options.Size = New System.Drawing.Size(130, 21)
        Me.etq_Options.TabIndex = 21
        Me.etq_Options.Text = "etq_Options"
        Me.etq_Options.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pan_Options
        '
        Me.Pan_Options.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_Options.Controls.Add(Me.chk_Axe)
        Me.Pan_Options.Controls.Add(Me.chk_Cadre)
        Me.Pan_Options.Controls.Add(Me.chk_Etiquette)
        Me.Pan_Options.Controls.Add(Me.chk_Exterieur)
        Me.Pan_Options.Controls.Add(Me.chk_Quadrillage)
        Me.Pan_Options.Controls.Add(Me.chk_InfoBulle)
        Me.Pan_Options.Controls.Add(Me.chk_Legende)
        Me.Pan_Options.Location = New System.Drawing.Point(4, 414)
        Me.Pan_Options.Name = "Pan_Options"
        Me.Pan_Options.Size = New System.Drawing.Size(130, 27)
        Me.Pan_Options.TabIndex = 21
        '
        'chk_Axe
        '
        Me.chk_Axe.AutoSize = True
        Me.chk_Axe.Location = New System.Drawing.Point(6, 7)
        Me.chk_Axe.Name = "chk_Axe"
        Me.chk_Axe.Size = New System.Drawing.Size(44, 17)
        Me.chk_Axe.TabIndex = 20
        Me.chk_Axe.Text = "Axe"
        Me.chk_Axe.UseVisualStyleBackColor = True
        '
        'chk_Cadre
        '
        Me.chk_Cadre.AutoSize = True
        Me.chk_Cadre.Location = New System.Drawing.Point(6, 24)
        Me.chk_Cadre.Name = "chk_Cadre"
        Me.chk_Cadre.Size = New System.Drawing.Size(54, 17)
        Me.chk_Cadre.TabIndex = 10
        Me.chk_Cadre.Text = "Cadre"
        Me.chk_Cadre.UseVisualStyleBackColor = True
        '
        'chk_Etiquette
        '
        Me.chk_Etiquette.AutoSize = True
        Me.chk_Etiquette.Location = New System.Drawing.Point(6, 43)
        Me.chk_Etiquette.Name = "chk_Etiquette"
        Me.chk_Etiquette.Size = New System.Drawing.Size(68, 17)
        Me.chk_Etiquette.TabIndex = 11
        Me.chk_Etiquette.Text = "Etiquette"
        Me.chk_Etiquette.UseVisualStyleBackColor = True
        '
        'chk_Exterieur
        '
        Me.chk_Exterieur.AutoSize = True
        Me.chk_Exterieur.Location = New System.Drawing.Point(6, 61)
        Me.chk_Exterieur.Name = "chk_Exterieur"
        Me.chk_Exterieur.Size = New System.Drawing.Size(67, 17)
        Me.chk_Exterieur.TabIndex = 12
        Me.chk_Exterieur.Text = "Extérieur"
        Me.chk_Exterieur.UseVisualStyleBackColor = True
        '
        'chk_Quadrillage
        '
        Me.chk_Quadrillage.AutoSize = True
        Me.chk_Quadrillage.Location = New System.Drawing.Point(6, 79)
        Me.chk_Quadrillage.Name = "chk_Quadrillage"
        Me.chk_Quadrillage.Size = New System.Drawing.Size(79, 17)
        Me.chk_Quadrillage.TabIndex = 13
        Me.chk_Quadrillage.Text = "Quadrillage"
        Me.chk_Quadrillage.UseVisualStyleBackColor = True
        '
        'chk_InfoBulle
        '
        Me.chk_InfoBulle.AutoSize = True
        Me.chk_InfoBulle.Location = New System.Drawing.Point(6, 115)
        Me.chk_InfoBulle.Name = "chk_InfoBulle"
        Me.chk_InfoBulle.Size = New System.Drawing.Size(80, 17)
        Me.chk_InfoBulle.TabIndex = 16
        Me.chk_InfoBulle.Text = "Infos Bulles"
        Me.chk_InfoBulle.UseVisualStyleBackColor = True
        '
        'chk_Legende
        '
        Me.chk_Legende.AutoSize = True
        Me.chk_Legende.Location = New System.Drawing.Point(6, 97)
        Me.chk_Legende.Name = "chk_Legende"
        Me.chk_Legende.Size = New System.Drawing.Size(68, 17)
        Me.chk_Legende.TabIndex = 14
        Me.chk_Legende.Text = "Légende"
        Me.chk_Legende.UseVisualStyleBackColor = True
        '
        'img_Comment
        '
        Me.img_Comment.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.img_Comment.Location = New System.Drawing.Point(185, 38)
        Me.img_Comment.Name = "img_Comment"
        Me.img_Comment.Size = New System.Drawing.Size(73, 41)
        Me.img_Comment.TabIndex = 15
        Me.img_Comment.TabStop = False
        '
        'img_Shadow
        '
        Me.img_Shadow.BackColor = System.Drawing.Color.Gainsboro
        Me.img_Shadow.Location = New System.Drawing.Point(255, 152)
        Me.img_Shadow.Name = "img_Shadow"
        Me.img_Shadow.Size = New System.Drawing.Size(100, 50)
        Me.img_Shadow.TabIndex = 19
        Me.img_Shadow.TabStop = False
        '
        'opt_Tableau
        '
        Me.opt_Tableau.Appearance = System.Windows.Forms.Appearance.Button
        Me.opt_Tableau.Image = CType(resources.GetObject("opt_Tableau.Image"), System.Drawing.Image)
        Me.opt_Tableau.Location = New System.Drawing.Point(69, 6)
        Me.opt_Tableau.Name = "opt_Tableau"
        Me.opt_Tableau.Size = New System.Drawing.Size(64, 64)
        Me.opt_Tableau.TabIndex = 6
        Me.opt_Tableau.TabStop = True
        Me.opt_Tableau.Text = "opt_Tableau"
        Me.opt_Tableau.UseVisualStyleBackColor = True
        '
        'opt_Graphe
        '
        Me.opt_Graphe.Appearance = System.Windows.Forms.Appearance.Button
        Me.opt_Graphe.Image = CType(resources.GetObject("opt_Graphe.Image"), System.Drawing.Image)
        Me.opt_Graphe.Location = New System.Drawing.Point(3, 6)
        Me.opt_Graphe.Name = "opt_Graphe"
        Me.opt_Graphe.Size = New System.Drawing.Size(64, 64)
        Me.opt_Graphe.TabIndex = 5
        Me.opt_Graphe.TabStop = True
        Me.opt_Graphe.Text = "opt_Graphe"
        Me.opt_Graphe.UseVisualStyleBackColor = True
        '
        'lst_Phase
        '
        Me.lst_Phase.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.lst_Phase.FormattingEnabled = True
        Me.lst_Phase.Location = New System.Drawing.Point(255, 235)
        Me.lst_Phase.Name = "lst_Phase"
        Me.lst_Phase.Size = New System.Drawing.Size(130, 56)
        Me.lst_Phase.TabIndex = 2
        '
        'img_Post
        '
        Me.img_Post.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.img_Post.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.img_Post.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.img_Post.Location = New System.Drawing.Point(139, 5)
        Me.img_Post.Name = "img_Post"
        Me.img_Post.Size = New System.Drawing.Size(195, 223)
        Me.img_Post.TabIndex = 0
        Me.img_Post.TabStop = False
        '
        'PdiaMain
        '
        Me.PdiaMain.UseEXDialog = True
        '
        'Pan_UsePhaseEnv
        '
        Me.Pan_UsePhaseEnv.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pan_UsePhaseEnv.BackColor = System.Drawing.Color.GreenYellow
        Me.Pan_UsePhaseEnv.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_UsePhaseEnv.Controls.Add(Me.etq_FacadeGeometry)
        Me.Pan_UsePhaseEnv.Controls.Add(Me.etq_AddInput)
        Me.Pan_UsePhaseEnv.Controls.Add(Me.Pan_AddInputLabel)
        Me.Pan_UsePhaseEnv.Controls.Add(Me.Pan_AddInputVariable)
        Me.Pan_UsePhaseEnv.Controls.Add(Me.Pan_AddInputUnit)
        Me.Pan_UsePhaseEnv.Controls.Add(Me.etq_FacadeProperties)
        Me.Pan_UsePhaseEnv.Controls.Add(Me.Pan_FacadeGeometryUnit2)
        Me.Pan_UsePhaseEnv.Controls.Add(Me.Pan_FacadeGeometryLabel2)
        Me.Pan_UsePhaseEnv.Controls.Add(Me.Pan_FacadeGeometryVariables2)
        Me.Pan_UsePhaseEnv.Controls.Add(Me.Pan_FacadePropertiesExpertUnit)
        Me.Pan_UsePhaseEnv.Controls.Add(Me.Pan_FacadePropertiesExpertVariables)
        Me.Pan_UsePhaseEnv.Controls.Add(Me.Pan_FacadePropertiesExpertLabel)
        Me.Pan_UsePhaseEnv.Controls.Add(Me.etq_FacadePropertiesExpert)
        Me.Pan_UsePhaseEnv.Controls.Add(Me.Pan_FacadePropertiesVariables)
        Me.Pan_UsePhaseEnv.Controls.Add(Me.Pan_FacadePropertiesLabel)
        Me.Pan_UsePhaseEnv.Controls.Add(Me.Label6)
        Me.Pan_UsePhaseEnv.Controls.Add(Me.Pan_FacadePropertiessUnit)
        Me.Pan_UsePhaseEnv.Location = New System.Drawing.Point(5, 215)
        Me.Pan_UsePhaseEnv.Name = "Pan_UsePhaseEnv"
        Me.Pan_UsePhaseEnv.Size = New System.Drawing.Size(685, 71)
        Me.Pan_UsePhaseEnv.TabIndex = 13
        '
        'etq_FacadeGeometry
        '
        Me.etq_FacadeGeometry.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_FacadeGeometry.Location = New System.Drawing.Point(16, 23)
        Me.etq_FacadeGeometry.Name = "etq_FacadeGeometry"
        Me.etq_FacadeGeometry.Size = New System.Drawing.Size(362, 23)
        Me.etq_FacadeGeometry.TabIndex = 40
        Me.etq_FacadeGeometry.Text = "etq_FacadeGeometry"
        Me.etq_FacadeGeometry.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'etq_AddInput
        '
        Me.etq_AddInput.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_AddInput.Location = New System.Drawing.Point(432, 184)
        Me.etq_AddInput.Name = "etq_AddInput"
        Me.etq_AddInput.Size = New System.Drawing.Size(322, 34)
        Me.etq_AddInput.TabIndex = 31
        Me.etq_AddInput.Text = "etq_AddInput"
        Me.etq_AddInput.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.etq_AddInput.Visible = False
        '
        'Pan_AddInputLabel
        '
        Me.Pan_AddInputLabel.Controls.Add(Me.etq_Color)
        Me.Pan_AddInputLabel.Controls.Add(Me.etq_DefaultRse)
        Me.Pan_AddInputLabel.Controls.Add(Me.etq_Climat)
        Me.Pan_AddInputLabel.Controls.Add(Me.etq_deltathetaer)
        Me.Pan_AddInputLabel.Controls.Add(Me.etq_hr)
        Me.Pan_AddInputLabel.Controls.Add(Me.etq_Cm)
        Me.Pan_AddInputLabel.Controls.Add(Me.etq_alphasc)
        Me.Pan_AddInputLabel.Controls.Add(Me.etq_Rse)
        Me.Pan_AddInputLabel.Location = New System.Drawing.Point(432, 224)
        Me.Pan_AddInputLabel.Name = "Pan_AddInputLabel"
        Me.Pan_AddInputLabel.Size = New System.Drawing.Size(180, 178)
        Me.Pan_AddInputLabel.TabIndex = 29
        Me.Pan_AddInputLabel.Visible = False
        '
        'etq_Color
        '
        Me.etq_Color.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_Color.Location = New System.Drawing.Point(4, 46)
        Me.etq_Color.Name = "etq_Color"
        Me.etq_Color.Size = New System.Drawing.Size(173, 18)
        Me.etq_Color.TabIndex = 8
        Me.etq_Color.Text = "etq_Color"
        Me.etq_Color.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_DefaultRse
        '
        Me.etq_DefaultRse.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_DefaultRse.Location = New System.Drawing.Point(4, 6)
        Me.etq_DefaultRse.Name = "etq_DefaultRse"
        Me.etq_DefaultRse.Size = New System.Drawing.Size(173, 18)
        Me.etq_DefaultRse.TabIndex = 7
        Me.etq_DefaultRse.Text = "etq_DefaultRse"
        Me.etq_DefaultRse.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_Climat
        '
        Me.etq_Climat.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_Climat.Location = New System.Drawing.Point(4, 132)
        Me.etq_Climat.Name = "etq_Climat"
        Me.etq_Climat.Size = New System.Drawing.Size(173, 18)
        Me.etq_Climat.TabIndex = 6
        Me.etq_Climat.Text = "etq_Climat"
        Me.etq_Climat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_deltathetaer
        '
        Me.etq_deltathetaer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_deltathetaer.Location = New System.Drawing.Point(4, 156)
        Me.etq_deltathetaer.Name = "etq_deltathetaer"
        Me.etq_deltathetaer.Size = New System.Drawing.Size(173, 18)
        Me.etq_deltathetaer.TabIndex = 5
        Me.etq_deltathetaer.Text = "etq_deltathetaer"
        Me.etq_deltathetaer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_hr
        '
        Me.etq_hr.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_hr.Location = New System.Drawing.Point(5, 111)
        Me.etq_hr.Name = "etq_hr"
        Me.etq_hr.Size = New System.Drawing.Size(173, 18)
        Me.etq_hr.TabIndex = 4
        Me.etq_hr.Text = "etq_hr"
        Me.etq_hr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_Cm
        '
        Me.etq_Cm.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_Cm.Location = New System.Drawing.Point(5, 90)
        Me.etq_Cm.Name = "etq_Cm"
        Me.etq_Cm.Size = New System.Drawing.Size(173, 18)
        Me.etq_Cm.TabIndex = 3
        Me.etq_Cm.Text = "etq_Cm"
        Me.etq_Cm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_alphasc
        '
        Me.etq_alphasc.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_alphasc.Location = New System.Drawing.Point(3, 67)
        Me.etq_alphasc.Name = "etq_alphasc"
        Me.etq_alphasc.Size = New System.Drawing.Size(173, 18)
        Me.etq_alphasc.TabIndex = 2
        Me.etq_alphasc.Text = "etq_alphasc"
        Me.etq_alphasc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_Rse
        '
        Me.etq_Rse.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_Rse.Location = New System.Drawing.Point(6, 24)
        Me.etq_Rse.Name = "etq_Rse"
        Me.etq_Rse.Size = New System.Drawing.Size(173, 18)
        Me.etq_Rse.TabIndex = 1
        Me.etq_Rse.Text = "etq_Rse"
        Me.etq_Rse.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Pan_AddInputVariable
        '
        Me.Pan_AddInputVariable.Controls.Add(Me.cmb_Color)
        Me.Pan_AddInputVariable.Controls.Add(Me.cmb_DefaultRse)
        Me.Pan_AddInputVariable.Controls.Add(Me.txt_deltathetaer)
        Me.Pan_AddInputVariable.Controls.Add(Me.txt_hr)
        Me.Pan_AddInputVariable.Controls.Add(Me.cmb_Climat)
        Me.Pan_AddInputVariable.Controls.Add(Me.txt_Cm)
        Me.Pan_AddInputVariable.Controls.Add(Me.txt_alphasc)
        Me.Pan_AddInputVariable.Controls.Add(Me.txt_Rse)
        Me.Pan_AddInputVariable.Location = New System.Drawing.Point(618, 224)
        Me.Pan_AddInputVariable.Name = "Pan_AddInputVariable"
        Me.Pan_AddInputVariable.Size = New System.Drawing.Size(100, 178)
        Me.Pan_AddInputVariable.TabIndex = 30
        Me.Pan_AddInputVariable.Visible = False
        '
        'cmb_Color
        '
        Me.cmb_Color.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmb_Color.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cmb_Color.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Color.Enabled = False
        Me.cmb_Color.FormattingEnabled = True
        Me.cmb_Color.Location = New System.Drawing.Point(3, 46)
        Me.cmb_Color.Name = "cmb_Color"
        Me.cmb_Color.Size = New System.Drawing.Size(94, 21)
        Me.cmb_Color.TabIndex = 8
        '
        'cmb_DefaultRse
        '
        Me.cmb_DefaultRse.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmb_DefaultRse.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cmb_DefaultRse.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_DefaultRse.Enabled = False
        Me.cmb_DefaultRse.FormattingEnabled = True
        Me.cmb_DefaultRse.Location = New System.Drawing.Point(3, 3)
        Me.cmb_DefaultRse.Name = "cmb_DefaultRse"
        Me.cmb_DefaultRse.Size = New System.Drawing.Size(94, 21)
        Me.cmb_DefaultRse.TabIndex = 7
        '
        'txt_deltathetaer
        '
        Me.txt_deltathetaer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_deltathetaer.Location = New System.Drawing.Point(3, 155)
        Me.txt_deltathetaer.Name = "txt_deltathetaer"
        Me.txt_deltathetaer.Size = New System.Drawing.Size(94, 20)
        Me.txt_deltathetaer.TabIndex = 6
        Me.txt_deltathetaer.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_hr
        '
        Me.txt_hr.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_hr.Location = New System.Drawing.Point(3, 112)
        Me.txt_hr.Name = "txt_hr"
        Me.txt_hr.Size = New System.Drawing.Size(94, 20)
        Me.txt_hr.TabIndex = 5
        Me.txt_hr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmb_Climat
        '
        Me.cmb_Climat.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmb_Climat.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cmb_Climat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Climat.Enabled = False
        Me.cmb_Climat.FormattingEnabled = True
        Me.cmb_Climat.Location = New System.Drawing.Point(3, 133)
        Me.cmb_Climat.Name = "cmb_Climat"
        Me.cmb_Climat.Size = New System.Drawing.Size(94, 21)
        Me.cmb_Climat.TabIndex = 4
        '
        'txt_Cm
        '
        Me.txt_Cm.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_Cm.Location = New System.Drawing.Point(3, 90)
        Me.txt_Cm.Name = "txt_Cm"
        Me.txt_Cm.Size = New System.Drawing.Size(94, 20)
        Me.txt_Cm.TabIndex = 2
        Me.txt_Cm.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_alphasc
        '
        Me.txt_alphasc.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_alphasc.Location = New System.Drawing.Point(3, 68)
        Me.txt_alphasc.Name = "txt_alphasc"
        Me.txt_alphasc.Size = New System.Drawing.Size(94, 20)
        Me.txt_alphasc.TabIndex = 1
        Me.txt_alphasc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_Rse
        '
        Me.txt_Rse.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_Rse.Location = New System.Drawing.Point(3, 25)
        Me.txt_Rse.Name = "txt_Rse"
        Me.txt_Rse.Size = New System.Drawing.Size(94, 20)
        Me.txt_Rse.TabIndex = 0
        Me.txt_Rse.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Pan_AddInputUnit
        '
        Me.Pan_AddInputUnit.Controls.Add(Me.Label49)
        Me.Pan_AddInputUnit.Controls.Add(Me.Label30)
        Me.Pan_AddInputUnit.Controls.Add(Me.Label47)
        Me.Pan_AddInputUnit.Controls.Add(Me.Label48)
        Me.Pan_AddInputUnit.Location = New System.Drawing.Point(724, 224)
        Me.Pan_AddInputUnit.Name = "Pan_AddInputUnit"
        Me.Pan_AddInputUnit.Size = New System.Drawing.Size(55, 178)
        Me.Pan_AddInputUnit.TabIndex = 32
        Me.Pan_AddInputUnit.Visible = False
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(2, 160)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(18, 13)
        Me.Label49.TabIndex = 4
        Me.Label49.Text = "°C"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(2, 118)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(50, 13)
        Me.Label30.TabIndex = 3
        Me.Label30.Text = "W/(m².K)"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(3, 95)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(24, 13)
        Me.Label47.TabIndex = 2
        Me.Label47.Text = "J/K"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(2, 27)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(44, 13)
        Me.Label48.TabIndex = 1
        Me.Label48.Text = "m².K/W"
        '
        'etq_FacadeProperties
        '
        Me.etq_FacadeProperties.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_FacadeProperties.Location = New System.Drawing.Point(19, 182)
        Me.etq_FacadeProperties.Name = "etq_FacadeProperties"
        Me.etq_FacadeProperties.Size = New System.Drawing.Size(322, 23)
        Me.etq_FacadeProperties.TabIndex = 27
        Me.etq_FacadeProperties.Text = "etq_FacadeProperties"
        Me.etq_FacadeProperties.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pan_FacadeGeometryUnit2
        '
        Me.Pan_FacadeGeometryUnit2.Controls.Add(Me.Label37)
        Me.Pan_FacadeGeometryUnit2.Controls.Add(Me.Label38)
        Me.Pan_FacadeGeometryUnit2.Location = New System.Drawing.Point(609, 61)
        Me.Pan_FacadeGeometryUnit2.Name = "Pan_FacadeGeometryUnit2"
        Me.Pan_FacadeGeometryUnit2.Size = New System.Drawing.Size(29, 115)
        Me.Pan_FacadeGeometryUnit2.TabIndex = 39
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(3, 48)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(15, 13)
        Me.Label37.TabIndex = 1
        Me.Label37.Text = "%"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(3, 27)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(18, 13)
        Me.Label38.TabIndex = 0
        Me.Label38.Text = "m²"
        '
        'Pan_FacadeGeometryLabel2
        '
        Me.Pan_FacadeGeometryLabel2.Controls.Add(Me.etq_Direction)
        Me.Pan_FacadeGeometryLabel2.Controls.Add(Me.etq_Fwall)
        Me.Pan_FacadeGeometryLabel2.Controls.Add(Me.etq_Fglazing)
        Me.Pan_FacadeGeometryLabel2.Controls.Add(Me.etq_Alatopening)
        Me.Pan_FacadeGeometryLabel2.Controls.Add(Me.etq_Alat)
        Me.Pan_FacadeGeometryLabel2.Location = New System.Drawing.Point(17, 61)
        Me.Pan_FacadeGeometryLabel2.Name = "Pan_FacadeGeometryLabel2"
        Me.Pan_FacadeGeometryLabel2.Size = New System.Drawing.Size(180, 115)
        Me.Pan_FacadeGeometryLabel2.TabIndex = 38
        '
        'etq_Direction
        '
        Me.etq_Direction.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_Direction.Location = New System.Drawing.Point(4, 5)
        Me.etq_Direction.Name = "etq_Direction"
        Me.etq_Direction.Size = New System.Drawing.Size(173, 18)
        Me.etq_Direction.TabIndex = 17
        Me.etq_Direction.Text = "etq_Direction"
        Me.etq_Direction.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_Fwall
        '
        Me.etq_Fwall.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_Fwall.Location = New System.Drawing.Point(5, 88)
        Me.etq_Fwall.Name = "etq_Fwall"
        Me.etq_Fwall.Size = New System.Drawing.Size(173, 18)
        Me.etq_Fwall.TabIndex = 16
        Me.etq_Fwall.Text = "etq_Fwall"
        Me.etq_Fwall.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_Fglazing
        '
        Me.etq_Fglazing.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_Fglazing.Location = New System.Drawing.Point(3, 68)
        Me.etq_Fglazing.Name = "etq_Fglazing"
        Me.etq_Fglazing.Size = New System.Drawing.Size(173, 18)
        Me.etq_Fglazing.TabIndex = 15
        Me.etq_Fglazing.Text = "etq_Fglazing"
        Me.etq_Fglazing.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_Alatopening
        '
        Me.etq_Alatopening.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_Alatopening.Location = New System.Drawing.Point(4, 47)
        Me.etq_Alatopening.Name = "etq_Alatopening"
        Me.etq_Alatopening.Size = New System.Drawing.Size(173, 18)
        Me.etq_Alatopening.TabIndex = 14
        Me.etq_Alatopening.Text = "etq_Alatopening"
        Me.etq_Alatopening.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_Alat
        '
        Me.etq_Alat.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_Alat.Location = New System.Drawing.Point(4, 26)
        Me.etq_Alat.Name = "etq_Alat"
        Me.etq_Alat.Size = New System.Drawing.Size(173, 18)
        Me.etq_Alat.TabIndex = 13
        Me.etq_Alat.Text = "etq_Alat"
        Me.etq_Alat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Pan_FacadeGeometryVariables2
        '
        Me.Pan_FacadeGeometryVariables2.Controls.Add(Me.txt_DirW)
        Me.Pan_FacadeGeometryVariables2.Controls.Add(Me.txt_DirS)
        Me.Pan_FacadeGeometryVariables2.Controls.Add(Me.txt_DirE)
        Me.Pan_FacadeGeometryVariables2.Controls.Add(Me.txt_DirN)
        Me.Pan_FacadeGeometryVariables2.Controls.Add(Me.txt_FwallW)
        Me.Pan_FacadeGeometryVariables2.Controls.Add(Me.txt_AlatopeningW)
        Me.Pan_FacadeGeometryVariables2.Controls.Add(Me.txt_FglazingW)
        Me.Pan_FacadeGeometryVariables2.Controls.Add(Me.txt_AlatW)
        Me.Pan_FacadeGeometryVariables2.Controls.Add(Me.txt_FwallS)
        Me.Pan_FacadeGeometryVariables2.Controls.Add(Me.txt_AlatopeningS)
        Me.Pan_FacadeGeometryVariables2.Controls.Add(Me.txt_FglazingS)
        Me.Pan_FacadeGeometryVariables2.Controls.Add(Me.txt_AlatS)
        Me.Pan_FacadeGeometryVariables2.Controls.Add(Me.txt_FwallE)
        Me.Pan_FacadeGeometryVariables2.Controls.Add(Me.txt_AlatopeningE)
        Me.Pan_FacadeGeometryVariables2.Controls.Add(Me.txt_FglazingE)
        Me.Pan_FacadeGeometryVariables2.Controls.Add(Me.txt_AlatE)
        Me.Pan_FacadeGeometryVariables2.Controls.Add(Me.txt_FwallN)
        Me.Pan_FacadeGeometryVariables2.Controls.Add(Me.txt_FglazingN)
        Me.Pan_FacadeGeometryVariables2.Controls.Add(Me.txt_AlatopeningN)
        Me.Pan_FacadeGeometryVariables2.Controls.Add(Me.txt_AlatN)
        Me.Pan_FacadeGeometryVariables2.Location = New System.Drawing.Point(203, 61)
        Me.Pan_FacadeGeometryVariables2.Name = "Pan_FacadeGeometryVariables2"
        Me.Pan_FacadeGeometryVariables2.Size = New System.Drawing.Size(403, 115)
        Me.Pan_FacadeGeometryVariables2.TabIndex = 37
        '
        'txt_DirW
        '
        Me.txt_DirW.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txt_DirW.Location = New System.Drawing.Point(298, 2)
        Me.txt_DirW.Name = "txt_DirW"
        Me.txt_DirW.ReadOnly = True
        Me.txt_DirW.Size = New System.Drawing.Size(94, 20)
        Me.txt_DirW.TabIndex = 55
        Me.txt_DirW.Text = "txt_DirW"
        Me.txt_DirW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_DirS
        '
        Me.txt_DirS.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txt_DirS.Location = New System.Drawing.Point(201, 2)
        Me.txt_DirS.Name = "txt_DirS"
        Me.txt_DirS.ReadOnly = True
        Me.txt_DirS.Size = New System.Drawing.Size(94, 20)
        Me.txt_DirS.TabIndex = 54
        Me.txt_DirS.Text = "txt_DirS"
        Me.txt_DirS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_DirE
        '
        Me.txt_DirE.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txt_DirE.Location = New System.Drawing.Point(105, 2)
        Me.txt_DirE.Name = "txt_DirE"
        Me.txt_DirE.ReadOnly = True
        Me.txt_DirE.Size = New System.Drawing.Size(94, 20)
        Me.txt_DirE.TabIndex = 53
        Me.txt_DirE.Text = "txt_DirE"
        Me.txt_DirE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_DirN
        '
        Me.txt_DirN.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txt_DirN.Location = New System.Drawing.Point(9, 2)
        Me.txt_DirN.Name = "txt_DirN"
        Me.txt_DirN.ReadOnly = True
        Me.txt_DirN.Size = New System.Drawing.Size(94, 20)
        Me.txt_DirN.TabIndex = 52
        Me.txt_DirN.Text = "txt_DirN"
        Me.txt_DirN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_FwallW
        '
        Me.txt_FwallW.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txt_FwallW.Location = New System.Drawing.Point(298, 88)
        Me.txt_FwallW.Name = "txt_FwallW"
        Me.txt_FwallW.Size = New System.Drawing.Size(94, 20)
        Me.txt_FwallW.TabIndex = 51
        Me.txt_FwallW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_AlatopeningW
        '
        Me.txt_AlatopeningW.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txt_AlatopeningW.Location = New System.Drawing.Point(298, 46)
        Me.txt_AlatopeningW.Name = "txt_AlatopeningW"
        Me.txt_AlatopeningW.Size = New System.Drawing.Size(94, 20)
        Me.txt_AlatopeningW.TabIndex = 49
        Me.txt_AlatopeningW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_FglazingW
        '
        Me.txt_FglazingW.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txt_FglazingW.Location = New System.Drawing.Point(298, 67)
        Me.txt_FglazingW.Name = "txt_FglazingW"
        Me.txt_FglazingW.Size = New System.Drawing.Size(94, 20)
        Me.txt_FglazingW.TabIndex = 50
        Me.txt_FglazingW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_AlatW
        '
        Me.txt_AlatW.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txt_AlatW.Location = New System.Drawing.Point(298, 24)
        Me.txt_AlatW.Name = "txt_AlatW"
        Me.txt_AlatW.ReadOnly = True
        Me.txt_AlatW.Size = New System.Drawing.Size(94, 20)
        Me.txt_AlatW.TabIndex = 48
        Me.txt_AlatW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_FwallS
        '
        Me.txt_FwallS.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txt_FwallS.Location = New System.Drawing.Point(201, 88)
        Me.txt_FwallS.Name = "txt_FwallS"
        Me.txt_FwallS.Size = New System.Drawing.Size(94, 20)
        Me.txt_FwallS.TabIndex = 47
        Me.txt_FwallS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_AlatopeningS
        '
        Me.txt_AlatopeningS.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txt_AlatopeningS.Location = New System.Drawing.Point(201, 46)
        Me.txt_AlatopeningS.Name = "txt_AlatopeningS"
        Me.txt_AlatopeningS.Size = New System.Drawing.Size(94, 20)
        Me.txt_AlatopeningS.TabIndex = 45
        Me.txt_AlatopeningS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_FglazingS
        '
        Me.txt_FglazingS.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txt_FglazingS.Location = New System.Drawing.Point(201, 67)
        Me.txt_FglazingS.Name = "txt_FglazingS"
        Me.txt_FglazingS.Size = New System.Drawing.Size(94, 20)
        Me.txt_FglazingS.TabIndex = 46
        Me.txt_FglazingS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_AlatS
        '
        Me.txt_AlatS.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txt_AlatS.Location = New System.Drawing.Point(201, 24)
        Me.txt_AlatS.Name = "txt_AlatS"
        Me.txt_AlatS.ReadOnly = True
        Me.txt_AlatS.Size = New System.Drawing.Size(94, 20)
        Me.txt_AlatS.TabIndex = 44
        Me.txt_AlatS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_FwallE
        '
        Me.txt_FwallE.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txt_FwallE.Location = New System.Drawing.Point(105, 88)
        Me.txt_FwallE.Name = "txt_FwallE"
        Me.txt_FwallE.Size = New System.Drawing.Size(94, 20)
        Me.txt_FwallE.TabIndex = 43
        Me.txt_FwallE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_AlatopeningE
        '
        Me.txt_AlatopeningE.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txt_AlatopeningE.Location = New System.Drawing.Point(105, 46)
        Me.txt_AlatopeningE.Name = "txt_AlatopeningE"
        Me.txt_AlatopeningE.Size = New System.Drawing.Size(94, 20)
        Me.txt_AlatopeningE.TabIndex = 41
        Me.txt_AlatopeningE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_FglazingE
        '
        Me.txt_FglazingE.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txt_FglazingE.Location = New System.Drawing.Point(105, 67)
        Me.txt_FglazingE.Name = "txt_FglazingE"
        Me.txt_FglazingE.Size = New System.Drawing.Size(94, 20)
        Me.txt_FglazingE.TabIndex = 42
        Me.txt_FglazingE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_AlatE
        '
        Me.txt_AlatE.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txt_AlatE.Location = New System.Drawing.Point(105, 24)
        Me.txt_AlatE.Name = "txt_AlatE"
        Me.txt_AlatE.ReadOnly = True
        Me.txt_AlatE.Size = New System.Drawing.Size(94, 20)
        Me.txt_AlatE.TabIndex = 40
        Me.txt_AlatE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_FwallN
        '
        Me.txt_FwallN.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txt_FwallN.Location = New System.Drawing.Point(9, 88)
        Me.txt_FwallN.Name = "txt_FwallN"
        Me.txt_FwallN.Size = New System.Drawing.Size(94, 20)
    End Sub

End Class
