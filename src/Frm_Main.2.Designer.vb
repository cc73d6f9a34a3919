Partial Class Frm_Main
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Main))
        Me.Pan_RoofUnit.SuspendLayout()
        Me.Pan_RoofVariables.SuspendLayout()
        Me.Pan_RoofLabel.SuspendLayout()
        Me.Pan_UsePhaseOcc.SuspendLayout()
        Me.Pan_IndorConditionsUnit.SuspendLayout()
        Me.Pan_IndorConditionsVariables.SuspendLayout()
        Me.Pan_IndorConditionsLabel.SuspendLayout()
        Me.GroupBox_Occupancy.SuspendLayout()
        Me.Pan_UsePhaseSys.SuspendLayout()
        Me.Pan_DHWUnit.SuspendLayout()
        Me.Pan_CoolingSystemUnit.SuspendLayout()
        Me.Pan_HeatingSystemUnit.SuspendLayout()
        Me.Pan_DHWVariables.SuspendLayout()
        Me.Pan_VentilationSystemVariables.SuspendLayout()
        Me.Pan_DHWLabel.SuspendLayout()
        Me.Pan_VentilationSystemLabel.SuspendLayout()
        Me.Pan_CoolingSystemVariables.SuspendLayout()
        Me.Pan_HeatingSystemVariables.SuspendLayout()
        Me.Pan_CoolingSystemLabel.SuspendLayout()
        Me.Pan_HeatingSystemLabel.SuspendLayout()
        Me.Pan_UsePhaseRoof.SuspendLayout()
        Me.Pan_RoofExpertUnit.SuspendLayout()
        Me.Pan_RoofExpertLabel.SuspendLayout()
        Me.Pan_RoofExpertVariables.SuspendLayout()
        Me.Pan_UsePhaseFloor.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pan_GroundFloorExpertUnit.SuspendLayout()
        Me.Pan_GroundFloorExpertVariables.SuspendLayout()
        Me.Pan_GroundFloorExpertLabel.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStripMain
        '
        Me.ToolStripMain.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStripMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Btn_Nouveau, Me.BtnPriroNor, Me.Btn_Ouvrir, Me.Btn_Save, Me.ToolStripSeparator1, Me.Btn_NoteCalcul})
        Me.ToolStripMain.Location = New System.Drawing.Point(0, 24)
        Me.ToolStripMain.Name = "ToolStripMain"
        Me.ToolStripMain.Size = New System.Drawing.Size(924, 31)
        Me.ToolStripMain.TabIndex = 0
        Me.ToolStripMain.Text = "ToolStrip1"
        '
        'Btn_Nouveau
        '
        Me.Btn_Nouveau.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Btn_Nouveau.Image = CType(resources.GetObject("Btn_Nouveau.Image"), System.Drawing.Image)
        Me.Btn_Nouveau.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Nouveau.Name = "Btn_Nouveau"
        Me.Btn_Nouveau.Size = New System.Drawing.Size(28, 28)
        Me.Btn_Nouveau.Text = "ToolStripButton1"
        '
        'BtnPriroNor
        '
        Me.BtnPriroNor.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.BtnPriroNor.Image = CType(resources.GetObject("BtnPriroNor.Image"), System.Drawing.Image)
        Me.BtnPriroNor.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnPriroNor.Name = "BtnPriroNor"
        Me.BtnPriroNor.Size = New System.Drawing.Size(104, 28)
        Me.BtnPriroNor.Text = "PriroNor"
        '
        'Btn_Ouvrir
        '
        Me.Btn_Ouvrir.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Btn_Ouvrir.Image = CType(resources.GetObject("Btn_Ouvrir.Image"), System.Drawing.Image)
        Me.Btn_Ouvrir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Ouvrir.Name = "Btn_Ouvrir"
        Me.Btn_Ouvrir.Size = New System.Drawing.Size(28, 28)
        Me.Btn_Ouvrir.Text = "ToolStripButton4"
        '
        'Btn_Save
        '
        Me.Btn_Save.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Btn_Save.Image = CType(resources.GetObject("Btn_Save.Image"), System.Drawing.Image)
        Me.Btn_Save.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Save.Name = "Btn_Save"
        Me.Btn_Save.Size = New System.Drawing.Size(28, 28)
        Me.Btn_Save.Text = "ToolStripButton1"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'Btn_NoteCalcul
        '
        Me.Btn_NoteCalcul.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Btn_NoteCalcul.Image = CType(resources.GetObject("Btn_NoteCalcul.Image"), System.Drawing.Image)
        Me.Btn_NoteCalcul.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_NoteCalcul.Name = "Btn_NoteCalcul"
        Me.Btn_NoteCalcul.Size = New System.Drawing.Size(28, 28)
        Me.Btn_NoteCalcul.Text = "ToolStripButton1"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Visible
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuFile, Me.MnuEdit, Me.MnuAffichage, Me.MnuOptions, Me.MnuHelp})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(924, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MnuFile
        '
        Me.MnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuFileNew, Me.MnuFileOpen, Me.MnuFileSave, Me.MunFileSaveAs, Me.MenuFileSeparator1, Me.MnuMemoire01, Me.MnuMemoire02, Me.MnuMemoire03, Me.MnuMemoire04, Me.MnuMemoire05, Me.MnuMemoire06, Me.MnuMemoire07, Me.MnuMemoire08, Me.MnuMemoire09, Me.MnuMemoire10, Me.MenuFileSeparator2, Me.MnuFileExit})
        Me.MnuFile.Name = "MnuFile"
        Me.MnuFile.Size = New System.Drawing.Size(62, HLPIDXGENERAL)
        Me.MnuFile.Text = "MnuFile"
        '
        'MnuFileNew
        '
        Me.MnuFileNew.Image = CType(resources.GetObject("MnuFileNew.Image"), System.Drawing.Image)
        Me.MnuFileNew.Name = "MnuFileNew"
        Me.MnuFileNew.Size = New System.Drawing.Size(159, 22)
        Me.MnuFileNew.Text = "MnuFileNew"
        '
        'MnuFileOpen
        '
        Me.MnuFileOpen.Image = CType(resources.GetObject("MnuFileOpen.Image"), System.Drawing.Image)
        Me.MnuFileOpen.Name = "MnuFileOpen"
        Me.MnuFileOpen.Size = New System.Drawing.Size(159, 22)
        Me.MnuFileOpen.Text = "MnuFileOpen"
        '
        'MnuFileSave
        '
        Me.MnuFileSave.Image = CType(resources.GetObject("MnuFileSave.Image"), System.Drawing.Image)
        Me.MnuFileSave.Name = "MnuFileSave"
        Me.MnuFileSave.Size = New System.Drawing.Size(159, 22)
        Me.MnuFileSave.Text = "MnuFileSave"
        '
        'MunFileSaveAs
        '
        Me.MunFileSaveAs.Name = "MunFileSaveAs"
        Me.MunFileSaveAs.Size = New System.Drawing.Size(159, 22)
        Me.MunFileSaveAs.Text = "MunFileSaveAs"
        '
        'MenuFileSeparator1
        '
        Me.MenuFileSeparator1.Name = "MenuFileSeparator1"
        Me.MenuFileSeparator1.Size = New System.Drawing.Size(156, 6)
        '
        'MnuMemoire01
        '
        Me.MnuMemoire01.Name = "MnuMemoire01"
        Me.MnuMemoire01.Size = New System.Drawing.Size(159, 22)
        Me.MnuMemoire01.Text = "MnuMemoire01"
        '
        'MnuMemoire02
        '
        Me.MnuMemoire02.Name = "MnuMemoire02"
        Me.MnuMemoire02.Size = New System.Drawing.Size(159, 22)
        Me.MnuMemoire02.Text = "MnuMemoire02"
        '
        'MnuMemoire03
        '
        Me.MnuMemoire03.Name = "MnuMemoire03"
        Me.MnuMemoire03.Size = New System.Drawing.Size(159, 22)
        Me.MnuMemoire03.Text = "MnuMemoire03"
        '
        'MnuMemoire04
        '
        Me.MnuMemoire04.Name = "MnuMemoire04"
        Me.MnuMemoire04.Size = New System.Drawing.Size(159, 22)
        Me.MnuMemoire04.Text = "MnuMemoire04"
        '
        'MnuMemoire05
        '
        Me.MnuMemoire05.Name = "MnuMemoire05"
        Me.MnuMemoire05.Size = New System.Drawing.Size(159, 22)
        Me.MnuMemoire05.Text = "MnuMemoire05"
        '
        'MnuMemoire06
        '
        Me.MnuMemoire06.Name = "MnuMemoire06"
        Me.MnuMemoire06.Size = New System.Drawing.Size(159, 22)
        Me.MnuMemoire06.Text = "MnuMemoire06"
        '
        'MnuMemoire07
        '
        Me.MnuMemoire07.Name = "MnuMemoire07"
        Me.MnuMemoire07.Size = New System.Drawing.Size(159, 22)
        Me.MnuMemoire07.Text = "MnuMemoire07"
        '
        'MnuMemoire08
        '
        Me.MnuMemoire08.Name = "MnuMemoire08"
        Me.MnuMemoire08.Size = New System.Drawing.Size(159, 22)
        Me.MnuMemoire08.Text = "MnuMemoire08"
        '
        'MnuMemoire09
        '
        Me.MnuMemoire09.Name = "MnuMemoire09"
        Me.MnuMemoire09.Size = New System.Drawing.Size(159, 22)
        Me.MnuMemoire09.Text = "MnuMemoire09"
        '
        'MnuMemoire10
        '
        Me.MnuMemoire10.Name = "MnuMemoire10"
        Me.MnuMemoire10.Size = New System.Drawing.Size(159, 22)
        Me.MnuMemoire10.Text = "MnuMemoire10"
        '
        'MenuFileSeparator2
        '
        Me.MenuFileSeparator2.Name = "MenuFileSeparator2"
        Me.MenuFileSeparator2.Size = New System.Drawing.Size(156, 6)
        '
        'MnuFileExit
        '
        Me.MnuFileExit.Name = "MnuFileExit"
        Me.MnuFileExit.Size = New System.Drawing.Size(159, 22)
        Me.MnuFileExit.Text = "MnuFileExit"
        '
        'MnuEdit
        '
        Me.MnuEdit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuEditDataBase})
        Me.MnuEdit.Name = "MnuEdit"
        Me.MnuEdit.Size = New System.Drawing.Size(64, HLPIDXGENERAL)
        Me.MnuEdit.Text = "MnuEdit"
        '
        'MnuEditDataBase
        '
        Me.MnuEditDataBase.Image = CType(resources.GetObject("MnuEditDataBase.Image"), System.Drawing.Image)
        Me.MnuEditDataBase.Name = "MnuEditDataBase"
        Me.MnuEditDataBase.Size = New System.Drawing.Size(167, 22)
        Me.MnuEditDataBase.Text = "MnuEditDataBase"
        '
        'MnuAffichage
        '
        Me.MnuAffichage.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAffichageToolBar, Me.MnuAffichageZoneInfo})
        Me.MnuAffichage.Name = "MnuAffichage"
        Me.MnuAffichage.Size = New System.Drawing.Size(95, HLPIDXGENERAL)
        Me.MnuAffichage.Text = "MnuAffichage"
        '
        'MnuAffichageToolBar
        '
        Me.MnuAffichageToolBar.Name = "MnuAffichageToolBar"
        Me.MnuAffichageToolBar.Size = New System.Drawing.Size(198, 22)
        Me.MnuAffichageToolBar.Text = "MnuAffichageToolBar"
        '
        'MnuAffichageZoneInfo
        '
        Me.MnuAffichageZoneInfo.Name = "MnuAffichageZoneInfo"
        Me.MnuAffichageZoneInfo.Size = New System.Drawing.Size(198, 22)
        Me.MnuAffichageZoneInfo.Text = "MnuAffichageZoneInfo"
        '
        'MnuOptions
        '
        Me.MnuOptions.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuOptionsConfiguration, Me.ToolStripMenuItem1, Me.MnuOptionsParametres})
        Me.MnuOptions.Name = "MnuOptions"
        Me.MnuOptions.Size = New System.Drawing.Size(86, HLPIDXGENERAL)
        Me.MnuOptions.Text = "MnuOptions"
        '
        'MnuOptionsConfiguration
        '
        Me.MnuOptionsConfiguration.Image = CType(resources.GetObject("MnuOptionsConfiguration.Image"), System.Drawing.Image)
        Me.MnuOptionsConfiguration.Name = "MnuOptionsConfiguration"
        Me.MnuOptionsConfiguration.Size = New System.Drawing.Size(215, 22)
        Me.MnuOptionsConfiguration.Text = "MnuOptionsConfiguration"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(212, 6)
        '
        'MnuOptionsParametres
        '
        Me.MnuOptionsParametres.Name = "MnuOptionsParametres"
        Me.MnuOptionsParametres.Size = New System.Drawing.Size(215, 22)
        Me.MnuOptionsParametres.Text = "MnuOptionsParametres"
        '
        'MnuHelp
        '
        Me.MnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuHelpHelp, Me.ToolStripMenuItem2, Me.MnuHelpAbout})
        Me.MnuHelp.Name = "MnuHelp"
        Me.MnuHelp.Size = New System.Drawing.Size(69, HLPIDXGENERAL)
        Me.MnuHelp.Text = "MnuHelp"
        '
        'MnuHelpHelp
        '
        Me.MnuHelpHelp.Image = CType(resources.GetObject("MnuHelpHelp.Image"), System.Drawing.Image)
        Me.MnuHelpHelp.Name = "MnuHelpHelp"
        Me.MnuHelpHelp.Size = New System.Drawing.Size(157, 22)
        Me.MnuHelpHelp.Text = "MnuHelpHelp"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(154, 6)
        '
        'MnuHelpAbout
        '
        Me.MnuHelpAbout.Name = "MnuHelpAbout"
        Me.MnuHelpAbout.Size = New System.Drawing.Size(157, 22)
        Me.MnuHelpAbout.Text = "MnuHelpAbout"
        '
        'ToolStripSecond
        '
        Me.ToolStripSecond.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStripSecond.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btn_Projet, Me.btn_Building, Me.Btn_UsePhaseEnv, Me.Btn_UsePhaseFloor, Me.Btn_UsePhaseRoof, Me.Btn_UsePhaseOcc, Me.Btn_UsePhaseSys, Me.Btn_Structure, Me.Btn_Planchers, Me.Btn_Transport, Me.Btn_Post})
        Me.ToolStripSecond.Location = New System.Drawing.Point(0, 55)
        Me.ToolStripSecond.Name = "ToolStripSecond"
        Me.ToolStripSecond.Size = New System.Drawing.Size(924, 31)
        Me.ToolStripSecond.TabIndex = 3
        Me.ToolStripSecond.Text = "ToolStrip1"
        '
        'btn_Projet
        '
        Me.btn_Projet.AutoSize = False
        Me.btn_Projet.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btn_Projet.Image = CType(resources.GetObject("btn_Projet.Image"), System.Drawing.Image)
        Me.btn_Projet.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btn_Projet.Name = "btn_Projet"
        Me.btn_Projet.Size = New System.Drawing.Size(80, 28)
        Me.btn_Projet.Text = "Btn_Projet"
        '
        'btn_Building
        '
        Me.btn_Building.AutoSize = False
        Me.btn_Building.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btn_Building.Image = CType(resources.GetObject("btn_Building.Image"), System.Drawing.Image)
        Me.btn_Building.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btn_Building.Name = "btn_Building"
        Me.btn_Building.Size = New System.Drawing.Size(80, 28)
        Me.btn_Building.Text = "btn_Building"
        '
        'Btn_UsePhaseEnv
        '
        Me.Btn_UsePhaseEnv.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Btn_UsePhaseEnv.Image = CType(resources.GetObject("Btn_UsePhaseEnv.Image"), System.Drawing.Image)
        Me.Btn_UsePhaseEnv.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_UsePhaseEnv.Name = "Btn_UsePhaseEnv"
        Me.Btn_UsePhaseEnv.Size = New System.Drawing.Size(103, 28)
        Me.Btn_UsePhaseEnv.Text = "Btn_UsePhaseEnv"
        '
        'Btn_UsePhaseFloor
        '
        Me.Btn_UsePhaseFloor.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Btn_UsePhaseFloor.Image = CType(resources.GetObject("Btn_UsePhaseFloor.Image"), System.Drawing.Image)
        Me.Btn_UsePhaseFloor.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_UsePhaseFloor.Name = "Btn_UsePhaseFloor"
        Me.Btn_UsePhaseFloor.Size = New System.Drawing.Size(111, 28)
        Me.Btn_UsePhaseFloor.Text = "Btn_UsePhaseFloor"
        '
        'Btn_UsePhaseRoof
        '
        Me.Btn_UsePhaseRoof.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Btn_UsePhaseRoof.Image = CType(resources.GetObject("Btn_UsePhaseRoof.Image"), System.Drawing.Image)
        Me.Btn_UsePhaseRoof.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_UsePhaseRoof.Name = "Btn_UsePhaseRoof"
        Me.Btn_UsePhaseRoof.Size = New System.Drawing.Size(109, 28)
        Me.Btn_UsePhaseRoof.Text = "Btn_UsePhaseRoof"
        '
        'Btn_UsePhaseOcc
        '
        Me.Btn_UsePhaseOcc.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Btn_UsePhaseOcc.Image = CType(resources.GetObject("Btn_UsePhaseOcc.Image"), System.Drawing.Image)
        Me.Btn_UsePhaseOcc.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_UsePhaseOcc.Name = "Btn_UsePhaseOcc"
        Me.Btn_UsePhaseOcc.Size = New System.Drawing.Size(105, 28)
        Me.Btn_UsePhaseOcc.Text = "Btn_UsePhaseOcc"
        '
        'Btn_UsePhaseSys
        '
        Me.Btn_UsePhaseSys.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Btn_UsePhaseSys.Image = CType(resources.GetObject("Btn_UsePhaseSys.Image"), System.Drawing.Image)
        Me.Btn_UsePhaseSys.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_UsePhaseSys.Name = "Btn_UsePhaseSys"
        Me.Btn_UsePhaseSys.Size = New System.Drawing.Size(101, 28)
        Me.Btn_UsePhaseSys.Text = "Btn_UsePhaseSys"
        '
        'Btn_Structure
        '
        Me.Btn_Structure.AutoSize = False
        Me.Btn_Structure.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Btn_Structure.Image = CType(resources.GetObject("Btn_Structure.Image"), System.Drawing.Image)
        Me.Btn_Structure.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Structure.Name = "Btn_Structure"
        Me.Btn_Structure.Size = New System.Drawing.Size(80, 28)
        Me.Btn_Structure.Text = "Btn_Structure"
        '
        'Btn_Planchers
        '
        Me.Btn_Planchers.AutoSize = False
        Me.Btn_Planchers.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Btn_Planchers.Image = CType(resources.GetObject("Btn_Planchers.Image"), System.Drawing.Image)
        Me.Btn_Planchers.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Planchers.Name = "Btn_Planchers"
        Me.Btn_Planchers.Size = New System.Drawing.Size(80, 28)
        Me.Btn_Planchers.Text = "Btn_Floors"
        '
        'Btn_Transport
        '
        Me.Btn_Transport.AutoSize = False
        Me.Btn_Transport.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Btn_Transport.Image = CType(resources.GetObject("Btn_Transport.Image"), System.Drawing.Image)
        Me.Btn_Transport.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Transport.Name = "Btn_Transport"
        Me.Btn_Transport.Size = New System.Drawing.Size(80, 28)
        Me.Btn_Transport.Text = "Btn_Transport"
        '
        'Btn_Post
        '
        Me.Btn_Post.AutoSize = False
        Me.Btn_Post.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Btn_Post.Image = CType(resources.GetObject("Btn_Post.Image"), System.Drawing.Image)
        Me.Btn_Post.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Post.Name = "Btn_Post"
        Me.Btn_Post.Size = New System.Drawing.Size(80, 28)
        Me.Btn_Post.Text = "Btn_Post"
        '
        'OpenFileDialogMain
        '
        Me.OpenFileDialogMain.FileName = "OpenFileDialog1"
        '
        'Pan_Projet
        '
        Me.Pan_Projet.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Pan_Projet.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Pan_Projet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_Projet.Controls.Add(Me.Label3)
        Me.Pan_Projet.Controls.Add(Me.Pan_ProjetVariables2)
        Me.Pan_Projet.Controls.Add(Me.etq_Identification)
        Me.Pan_Projet.Controls.Add(Me.img_Expert)
        Me.Pan_Projet.Controls.Add(Me.etq_ProjetSolutionB)
        Me.Pan_Projet.Controls.Add(Me.etq_ProjetSolutionA)
        Me.Pan_Projet.Controls.Add(Me.tlb_NbSolutions)
        Me.Pan_Projet.Controls.Add(Me.Pan_ProjetVariables1)
        Me.Pan_Projet.Controls.Add(Me.Pan_ProjetLabels)
        Me.Pan_Projet.Location = New System.Drawing.Point(584, 326)
        Me.Pan_Projet.Name = "Pan_Projet"
        Me.Pan_Projet.Size = New System.Drawing.Size(337, 269)
        Me.Pan_Projet.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(13, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(34, 13)
        Me.Label3.TabIndex = 36
        Me.Label3.Text = "Projet"
        Me.Label3.Visible = False
        '
        'Pan_ProjetVariables2
        '
        Me.Pan_ProjetVariables2.Controls.Add(Me.txt_ProjetCommentaireB)
        Me.Pan_ProjetVariables2.Controls.Add(Me.txt_ProjetLabelB)
        Me.Pan_ProjetVariables2.Controls.Add(Me.txt_ProjetUserB)
        Me.Pan_ProjetVariables2.Controls.Add(Me.txt_ProjetSocieteB)
        Me.Pan_ProjetVariables2.Controls.Add(Me.txt_ProjetProjetB)
        Me.Pan_ProjetVariables2.Location = New System.Drawing.Point(433, 127)
        Me.Pan_ProjetVariables2.Name = "Pan_ProjetVariables2"
        Me.Pan_ProjetVariables2.Size = New System.Drawing.Size(226, 111)
        Me.Pan_ProjetVariables2.TabIndex = 35
        '
        'txt_ProjetCommentaireB
        '
        Me.txt_ProjetCommentaireB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_ProjetCommentaireB.Location = New System.Drawing.Point(3, 87)
        Me.txt_ProjetCommentaireB.Name = "txt_ProjetCommentaireB"
        Me.txt_ProjetCommentaireB.Size = New System.Drawing.Size(220, HLPIDXGENERAL)
        Me.txt_ProjetCommentaireB.TabIndex = 4
        Me.txt_ProjetCommentaireB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_ProjetLabelB
        '
        Me.txt_ProjetLabelB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_ProjetLabelB.Location = New System.Drawing.Point(3, 24)
        Me.txt_ProjetLabelB.Name = "txt_ProjetLabelB"
        Me.txt_ProjetLabelB.Size = New System.Drawing.Size(220, HLPIDXGENERAL)
        Me.txt_ProjetLabelB.TabIndex = 3
        Me.txt_ProjetLabelB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_ProjetUserB
        '
        Me.txt_ProjetUserB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_ProjetUserB.Location = New System.Drawing.Point(3, 66)
        Me.txt_ProjetUserB.Name = "txt_ProjetUserB"
        Me.txt_ProjetUserB.Size = New System.Drawing.Size(220, HLPIDXGENERAL)
        Me.txt_ProjetUserB.TabIndex = 2
        Me.txt_ProjetUserB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_ProjetSocieteB
        '
        Me.txt_ProjetSocieteB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_ProjetSocieteB.Location = New System.Drawing.Point(3, 45)
        Me.txt_ProjetSocieteB.Name = "txt_ProjetSocieteB"
        Me.txt_ProjetSocieteB.Size = New System.Drawing.Size(220, HLPIDXGENERAL)
        Me.txt_ProjetSocieteB.TabIndex = 1
        Me.txt_ProjetSocieteB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_ProjetProjetB
        '
        Me.txt_ProjetProjetB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_ProjetProjetB.Location = New System.Drawing.Point(3, 3)
        Me.txt_ProjetProjetB.Name = "txt_ProjetProjetB"
        Me.txt_ProjetProjetB.Size = New System.Drawing.Size(220, HLPIDXGENERAL)
        Me.txt_ProjetProjetB.TabIndex = 0
        Me.txt_ProjetProjetB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'etq_Identification
        '
        Me.etq_Identification.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_Identification.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.etq_Identification.Location = New System.Drawing.Point(13, 100)
        Me.etq_Identification.Name = "etq_Identification"
        Me.etq_Identification.Size = New System.Drawing.Size(279, 23)
        Me.etq_Identification.TabIndex = 34
        Me.etq_Identification.Text = "etq_Identification"
        Me.etq_Identification.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'img_Expert
        '
        Me.img_Expert.Image = CType(resources.GetObject("img_Expert.Image"), System.Drawing.Image)
        Me.img_Expert.Location = New System.Drawing.Point(16, 31)
        Me.img_Expert.Name = "img_Expert"
        Me.img_Expert.Size = New System.Drawing.Size(28, 29)
        Me.img_Expert.TabIndex = 33
        Me.img_Expert.TabStop = False
        '
        'etq_ProjetSolutionB
        '
        Me.etq_ProjetSolutionB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.etq_ProjetSolutionB.Location = New System.Drawing.Point(433, 72)
        Me.etq_ProjetSolutionB.Name = "etq_ProjetSolutionB"
        Me.etq_ProjetSolutionB.Size = New System.Drawing.Size(226, 23)
        Me.etq_ProjetSolutionB.TabIndex = 8
        Me.etq_ProjetSolutionB.Text = "SolutionB"
        Me.etq_ProjetSolutionB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'etq_ProjetSolutionA
        '
        Me.etq_ProjetSolutionA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.etq_ProjetSolutionA.Location = New System.Drawing.Point(201, 72)
        Me.etq_ProjetSolutionA.Name = "etq_ProjetSolutionA"
        Me.etq_ProjetSolutionA.Size = New System.Drawing.Size(226, 23)
        Me.etq_ProjetSolutionA.TabIndex = 7
        Me.etq_ProjetSolutionA.Text = "SolutionA"
        Me.etq_ProjetSolutionA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tlb_NbSolutions
        '
        Me.tlb_NbSolutions.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tlb_NbSolutions.AutoSize = False
        Me.tlb_NbSolutions.Dock = System.Windows.Forms.DockStyle.None
        Me.tlb_NbSolutions.ImageScalingSize = New System.Drawing.Size(16, 31)
        Me.tlb_NbSolutions.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Btn_UneSolution, Me.Btn_DeuxSolutions})
        Me.tlb_NbSolutions.Location = New System.Drawing.Point(53, 31)
        Me.tlb_NbSolutions.Name = "tlb_NbSolutions"
        Me.tlb_NbSolutions.Size = New System.Drawing.Size(177, 31)
        Me.tlb_NbSolutions.TabIndex = 0
        Me.tlb_NbSolutions.Text = "ToolStrip1"
        '
        'Btn_UneSolution
        '
        Me.Btn_UneSolution.AutoSize = False
        Me.Btn_UneSolution.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Btn_UneSolution.Image = CType(resources.GetObject("Btn_UneSolution.Image"), System.Drawing.Image)
        Me.Btn_UneSolution.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_UneSolution.Name = "Btn_UneSolution"
        Me.Btn_UneSolution.Size = New System.Drawing.Size(240, 28)
        Me.Btn_UneSolution.Text = "Une solution"
        '
        'Btn_DeuxSolutions
        '
        Me.Btn_DeuxSolutions.AutoSize = False
        Me.Btn_DeuxSolutions.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Btn_DeuxSolutions.Image = CType(resources.GetObject("Btn_DeuxSolutions.Image"), System.Drawing.Image)
        Me.Btn_DeuxSolutions.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_DeuxSolutions.Name = "Btn_DeuxSolutions"
        Me.Btn_DeuxSolutions.Size = New System.Drawing.Size(240, 28)
        Me.Btn_DeuxSolutions.Text = "Deux Solutions"
        '
        'Pan_ProjetVariables1
        '
        Me.Pan_ProjetVariables1.Controls.Add(Me.txt_ProjetCommentaireA)
        Me.Pan_ProjetVariables1.Controls.Add(Me.txt_ProjetLabelA)
        Me.Pan_ProjetVariables1.Controls.Add(Me.txt_ProjetUserA)
        Me.Pan_ProjetVariables1.Controls.Add(Me.txt_ProjetSocieteA)
        Me.Pan_ProjetVariables1.Controls.Add(Me.txt_ProjetProjetA)
        Me.Pan_ProjetVariables1.Location = New System.Drawing.Point(201, 127)
        Me.Pan_ProjetVariables1.Name = "Pan_ProjetVariables1"
        Me.Pan_ProjetVariables1.Size = New System.Drawing.Size(226, 111)
        Me.Pan_ProjetVariables1.TabIndex = 2
        '
        'txt_ProjetCommentaireA
        '
        Me.txt_ProjetCommentaireA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_ProjetCommentaireA.Location = New System.Drawing.Point(3, 87)
        Me.txt_ProjetCommentaireA.Name = "txt_ProjetCommentaireA"
        Me.txt_ProjetCommentaireA.Size = New System.Drawing.Size(220, HLPIDXGENERAL)
        Me.txt_ProjetCommentaireA.TabIndex = 4
        Me.txt_ProjetCommentaireA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_ProjetLabelA
        '
        Me.txt_ProjetLabelA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_ProjetLabelA.Location = New System.Drawing.Point(3, 24)
        Me.txt_ProjetLabelA.Name = "txt_ProjetLabelA"
        Me.txt_ProjetLabelA.Size = New System.Drawing.Size(220, HLPIDXGENERAL)
        Me.txt_ProjetLabelA.TabIndex = 3
        Me.txt_ProjetLabelA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_ProjetUserA
        '
        Me.txt_ProjetUserA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_ProjetUserA.Location = New System.Drawing.Point(3, 66)
        Me.txt_ProjetUserA.Name = "txt_ProjetUserA"
        Me.txt_ProjetUserA.Size = New System.Drawing.Size(220, HLPIDXGENERAL)
        Me.txt_ProjetUserA.TabIndex = 2
        Me.txt_ProjetUserA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_ProjetSocieteA
        '
        Me.txt_ProjetSocieteA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_ProjetSocieteA.Location = New System.Drawing.Point(3, 45)
        Me.txt_ProjetSocieteA.Name = "txt_ProjetSocieteA"
        Me.txt_ProjetSocieteA.Size = New System.Drawing.Size(220, HLPIDXGENERAL)
        Me.txt_ProjetSocieteA.TabIndex = 1
        Me.txt_ProjetSocieteA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_ProjetProjetA
        '
        Me.txt_ProjetProjetA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_ProjetProjetA.Location = New System.Drawing.Point(3, 3)
        Me.txt_ProjetProjetA.Name = "txt_ProjetProjetA"
        Me.txt_ProjetProjetA.Size = New System.Drawing.Size(220, HLPIDXGENERAL)
        Me.txt_ProjetProjetA.TabIndex = 0
        Me.txt_ProjetProjetA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Pan_ProjetLabels
        '
        Me.Pan_ProjetLabels.Controls.Add(Me.etq_ProjetCommentaire)
        Me.Pan_ProjetLabels.Controls.Add(Me.etq_ProjetLabel)
        Me.Pan_ProjetLabels.Controls.Add(Me.etq_ProjetUser)
        Me.Pan_ProjetLabels.Controls.Add(Me.etq_ProjetSociete)
        Me.Pan_ProjetLabels.Controls.Add(Me.etq_ProjetProjet)
        Me.Pan_ProjetLabels.Location = New System.Drawing.Point(16, 127)
        Me.Pan_ProjetLabels.Name = "Pan_ProjetLabels"
        Me.Pan_ProjetLabels.Size = New System.Drawing.Size(179, 111)
        Me.Pan_ProjetLabels.TabIndex = 1
        '
        'etq_ProjetCommentaire
        '
        Me.etq_ProjetCommentaire.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_ProjetCommentaire.Location = New System.Drawing.Point(3, 86)
        Me.etq_ProjetCommentaire.Name = "etq_ProjetCommentaire"
        Me.etq_ProjetCommentaire.Size = New System.Drawing.Size(173, HLPIDXGENERAL)
        Me.etq_ProjetCommentaire.TabIndex = 4
        Me.etq_ProjetCommentaire.Text = "etq_ProjetCommentaire"
        Me.etq_ProjetCommentaire.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_ProjetLabel
        '
        Me.etq_ProjetLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_ProjetLabel.Location = New System.Drawing.Point(3, 23)
        Me.etq_ProjetLabel.Name = "etq_ProjetLabel"
        Me.etq_ProjetLabel.Size = New System.Drawing.Size(173, HLPIDXGENERAL)
        Me.etq_ProjetLabel.TabIndex = 3
        Me.etq_ProjetLabel.Text = "etq_ProjetLabel"
        Me.etq_ProjetLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_ProjetUser
        '
        Me.etq_ProjetUser.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_ProjetUser.Location = New System.Drawing.Point(3, 65)
        Me.etq_ProjetUser.Name = "etq_ProjetUser"
        Me.etq_ProjetUser.Size = New System.Drawing.Size(173, HLPIDXGENERAL)
        Me.etq_ProjetUser.TabIndex = 2
        Me.etq_ProjetUser.Text = "etq_ProjetUser"
        Me.etq_ProjetUser.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_ProjetSociete
        '
        Me.etq_ProjetSociete.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_ProjetSociete.Location = New System.Drawing.Point(3, 44)
        Me.etq_ProjetSociete.Name = "etq_ProjetSociete"
        Me.etq_ProjetSociete.Size = New System.Drawing.Size(173, HLPIDXGENERAL)
        Me.etq_ProjetSociete.TabIndex = 1
        Me.etq_ProjetSociete.Text = "etq_ProjetSociete"
        Me.etq_ProjetSociete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_ProjetProjet
        '
        Me.etq_ProjetProjet.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_ProjetProjet.Location = New System.Drawing.Point(3, 3)
        Me.etq_ProjetProjet.Name = "etq_ProjetProjet"
        Me.etq_ProjetProjet.Size = New System.Drawing.Size(173, HLPIDXGENERAL)
        Me.etq_ProjetProjet.TabIndex = 0
        Me.etq_ProjetProjet.Text = "etq_ProjetProjet"
        Me.etq_ProjetProjet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Pan_Building
        '
        Me.Pan_Building.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Pan_Building.BackColor = System.Drawing.Color.GreenYellow
        Me.Pan_Building.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_Building.Controls.Add(Me.PictureBox2)
        Me.Pan_Building.Controls.Add(Me.Pan_LocationVariables1)
        Me.Pan_Building.Controls.Add(Me.Pan_LocationLabel1)
        Me.Pan_Building.Controls.Add(Me.etq_LocationMenu)
        Me.Pan_Building.Controls.Add(Me.etq_POM1)
        Me.Pan_Building.Controls.Add(Me.etq_BuildingSolutionB)
        Me.Pan_Building.Controls.Add(Me.etq_BuildingSolutionA)
        Me.Pan_Building.Controls.Add(Me.Pan_BuildingVariables2)
        Me.Pan_Building.Controls.Add(Me.Pan_UnitsBuilding)
        Me.Pan_Building.Controls.Add(Me.etq_BuildingGeneral)
        Me.Pan_Building.Controls.Add(Me.Pan_BuildingVariables1)
        Me.Pan_Building.Controls.Add(Me.Pan_BuildingLabels)
        Me.Pan_Building.Location = New System.Drawing.Point(16, 123)
        Me.Pan_Building.Name = "Pan_Building"
        Me.Pan_Building.Size = New System.Drawing.Size(607, 77)
        Me.Pan_Building.TabIndex = 6
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.PlanBuilding
        Me.PictureBox2.Location = New System.Drawing.Point(498, 87)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(150, 150)
        Me.PictureBox2.TabIndex = 45
        Me.PictureBox2.TabStop = False
        '
        'Pan_LocationVariables1
        '
        Me.Pan_LocationVariables1.Controls.Add(Me.Btn_Location)
        Me.Pan_LocationVariables1.Controls.Add(Me.cmb_Country)
        Me.Pan_LocationVariables1.Controls.Add(Me.cmb_Location)
        Me.Pan_LocationVariables1.Location = New System.Drawing.Point(199, 427)
        Me.Pan_LocationVariables1.Name = "Pan_LocationVariables1"
        Me.Pan_LocationVariables1.Size = New System.Drawing.Size(99, 76)
        Me.Pan_LocationVariables1.TabIndex = 44
        '
        'Btn_Location
        '
        Me.Btn_Location.Location = New System.Drawing.Point(3, 49)
        Me.Btn_Location.Name = "Btn_Location"
        Me.Btn_Location.Size = New System.Drawing.Size(94, 21)
        Me.Btn_Location.TabIndex = 1
        Me.Btn_Location.Text = "Btn_Location"
        Me.Btn_Location.UseVisualStyleBackColor = True
        '
        'cmb_Country
        '
        Me.cmb_Country.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmb_Country.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cmb_Country.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Country.FormattingEnabled = True
        Me.cmb_Country.Location = New System.Drawing.Point(3, 2)
        Me.cmb_Country.Name = "cmb_Country"
        Me.cmb_Country.Size = New System.Drawing.Size(94, 21)
        Me.cmb_Country.TabIndex = 11
        '
        'cmb_Location
        '
        Me.cmb_Location.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmb_Location.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cmb_Location.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Location.FormattingEnabled = True
        Me.cmb_Location.Location = New System.Drawing.Point(3, 24)
        Me.cmb_Location.Name = "cmb_Location"
        Me.cmb_Location.Size = New System.Drawing.Size(94, 21)
        Me.cmb_Location.TabIndex = 10
        '
        'Pan_LocationLabel1
        '
        Me.Pan_LocationLabel1.Controls.Add(Me.etq_Country)
        Me.Pan_LocationLabel1.Controls.Add(Me.etq_Location)
        Me.Pan_LocationLabel1.Location = New System.Drawing.Point(13, 427)
        Me.Pan_LocationLabel1.Name = "Pan_LocationLabel1"
        Me.Pan_LocationLabel1.Size = New System.Drawing.Size(179, 76)
        Me.Pan_LocationLabel1.TabIndex = 43
        '
        'etq_Country
        '
        Me.etq_Country.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_Country.Location = New System.Drawing.Point(3, 5)
        Me.etq_Country.Name = "etq_Country"
        Me.etq_Country.Size = New System.Drawing.Size(173, 18)
        Me.etq_Country.TabIndex = 2
        Me.etq_Country.Text = "etq_Country"
        Me.etq_Country.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_Location
        '
        Me.etq_Location.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_Location.Location = New System.Drawing.Point(3, 28)
        Me.etq_Location.Name = "etq_Location"
        Me.etq_Location.Size = New System.Drawing.Size(173, 18)
        Me.etq_Location.TabIndex = 1
        Me.etq_Location.Text = "etq_Location"
        Me.etq_Location.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_LocationMenu
        '
        Me.etq_LocationMenu.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_LocationMenu.Location = New System.Drawing.Point(10, 401)
        Me.etq_LocationMenu.Name = "etq_LocationMenu"
        Me.etq_LocationMenu.Size = New System.Drawing.Size(572, 23)
        Me.etq_LocationMenu.TabIndex = 10
        Me.etq_LocationMenu.Text = "etq_Location"
        Me.etq_LocationMenu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'etq_POM1
        '
        Me.etq_POM1.AutoSize = True
        Me.etq_POM1.Location = New System.Drawing.Point(3, 0)
        Me.etq_POM1.Name = "etq_POM1"
        Me.etq_POM1.Size = New System.Drawing.Size(44, 13)
        Me.etq_POM1.TabIndex = 7
        Me.etq_POM1.Text = "Building"
        Me.etq_POM1.Visible = False
        '
        'etq_BuildingSolutionB
        '
        Me.etq_BuildingSolutionB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.etq_BuildingSolutionB.Location = New System.Drawing.Point(242, TOPSOLUTION)
        Me.etq_BuildingSolutionB.Name = "etq_BuildingSolutionB"
        Me.etq_BuildingSolutionB.Size = New System.Drawing.Size(79, 23)
        Me.etq_BuildingSolutionB.TabIndex = 6
        Me.etq_BuildingSolutionB.Text = "SolutionB"
        Me.etq_BuildingSolutionB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'etq_BuildingSolutionA
        '
        Me.etq_BuildingSolutionA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.etq_BuildingSolutionA.Location = New System.Drawing.Point(163, TOPSOLUTION)
        Me.etq_BuildingSolutionA.Name = "etq_BuildingSolutionA"
        Me.etq_BuildingSolutionA.Size = New System.Drawing.Size(79, 23)
        Me.etq_BuildingSolutionA.TabIndex = 5
        Me.etq_BuildingSolutionA.Text = "SolutionA"
        Me.etq_BuildingSolutionA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pan_BuildingVariables2
        '
        Me.Pan_BuildingVariables2.Controls.Add(Me.txt_hfloorceilingB)
        Me.Pan_BuildingVariables2.Controls.Add(Me.txt_wb0B)
        Me.Pan_BuildingVariables2.Controls.Add(Me.txt_hfloorB)
        Me.Pan_BuildingVariables2.Controls.Add(Me.txt_lb0B)
        Me.Pan_BuildingVariables2.Controls.Add(Me.txt_BuildingFloorSurfaceB)
        Me.Pan_BuildingVariables2.Controls.Add(Me.Cmb_BuildingFloorSurfaceB)
        Me.Pan_BuildingVariables2.Controls.Add(Me.txt_BuildingAreaDefB)
        Me.Pan_BuildingVariables2.Controls.Add(Me.txt_BuildingNbFloorB)
        Me.Pan_BuildingVariables2.Controls.Add(Me.txt_BuildingWidthB)
        Me.Pan_BuildingVariables2.Controls.Add(Me.txt_BuildingLongueurB)
        Me.Pan_BuildingVariables2.Location = New System.Drawing.Point(319, 83)
        Me.Pan_BuildingVariables2.Name = "Pan_BuildingVariables2"
        Me.Pan_BuildingVariables2.Size = New System.Drawing.Size(100, 327)
        Me.Pan_BuildingVariables2.TabIndex = 4
        '
        'txt_hfloorceilingB
        '
        Me.txt_hfloorceilingB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_hfloorceilingB.Location = New System.Drawing.Point(4, 71)
        Me.txt_hfloorceilingB.Name = "txt_hfloorceilingB"
        Me.txt_hfloorceilingB.Size = New System.Drawing.Size(94, HLPIDXGENERAL)
        Me.txt_hfloorceilingB.TabIndex = 10
        Me.txt_hfloorceilingB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_wb0B
        '
        Me.txt_wb0B.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_wb0B.Location = New System.Drawing.Point(4, 266)
        Me.txt_wb0B.Name = "txt_wb0B"
        Me.txt_wb0B.Size = New System.Drawing.Size(94, HLPIDXGENERAL)
        Me.txt_wb0B.TabIndex = 9
        Me.txt_wb0B.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt_wb0B.Visible = False
        '
        'txt_hfloorB
        '
        Me.txt_hfloorB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_hfloorB.Location = New System.Drawing.Point(4, 48)
        Me.txt_hfloorB.Name = "txt_hfloorB"
        Me.txt_hfloorB.Size = New System.Drawing.Size(94, HLPIDXGENERAL)
        Me.txt_hfloorB.TabIndex = 8
        Me.txt_hfloorB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_lb0B
        '
        Me.txt_lb0B.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_lb0B.Location = New System.Drawing.Point(4, 288)
        Me.txt_lb0B.Name = "txt_lb0B"
        Me.txt_lb0B.Size = New System.Drawing.Size(94, HLPIDXGENERAL)
        Me.txt_lb0B.TabIndex = 7
        Me.txt_lb0B.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt_lb0B.Visible = False
        '
        'txt_BuildingFloorSurfaceB
        '
        Me.txt_BuildingFloorSurfaceB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_BuildingFloorSurfaceB.Location = New System.Drawing.Point(4, 114)
        Me.txt_BuildingFloorSurfaceB.Name = "txt_BuildingFloorSurfaceB"
        Me.txt_BuildingFloorSurfaceB.Size = New System.Drawing.Size(63, HLPIDXGENERAL)
        Me.txt_BuildingFloorSurfaceB.TabIndex = 6
        Me.txt_BuildingFloorSurfaceB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Cmb_BuildingFloorSurfaceB
        '
        Me.Cmb_BuildingFloorSurfaceB.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmb_BuildingFloorSurfaceB.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cmb_BuildingFloorSurfaceB.FormattingEnabled = True
        Me.Cmb_BuildingFloorSurfaceB.Location = New System.Drawing.Point(53, 114)
        Me.Cmb_BuildingFloorSurfaceB.Name = "Cmb_BuildingFloorSurfaceB"
        Me.Cmb_BuildingFloorSurfaceB.Size = New System.Drawing.Size(45, 21)
        Me.Cmb_BuildingFloorSurfaceB.TabIndex = 5
        '
        'txt_BuildingAreaDefB
        '
        Me.txt_BuildingAreaDefB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_BuildingAreaDefB.Location = New System.Drawing.Point(4, 135)
        Me.txt_BuildingAreaDefB.Name = "txt_BuildingAreaDefB"
        Me.txt_BuildingAreaDefB.Size = New System.Drawing.Size(94, HLPIDXGENERAL)
        Me.txt_BuildingAreaDefB.TabIndex = 3
        Me.txt_BuildingAreaDefB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_BuildingNbFloorB
        '
        Me.txt_BuildingNbFloorB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_BuildingNbFloorB.Location = New System.Drawing.Point(4, 92)
        Me.txt_BuildingNbFloorB.Name = "txt_BuildingNbFloorB"
        Me.txt_BuildingNbFloorB.Size = New System.Drawing.Size(94, HLPIDXGENERAL)
        Me.txt_BuildingNbFloorB.TabIndex = 2
        Me.txt_BuildingNbFloorB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_BuildingWidthB
        '
        Me.txt_BuildingWidthB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_BuildingWidthB.Location = New System.Drawing.Point(4, 25)
        Me.txt_BuildingWidthB.Name = "txt_BuildingWidthB"
        Me.txt_BuildingWidthB.Size = New System.Drawing.Size(94, HLPIDXGENERAL)
        Me.txt_BuildingWidthB.TabIndex = 1
        Me.txt_BuildingWidthB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_BuildingLongueurB
        '
        Me.txt_BuildingLongueurB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_BuildingLongueurB.Location = New System.Drawing.Point(4, 4)
        Me.txt_BuildingLongueurB.Name = "txt_BuildingLongueurB"
        Me.txt_BuildingLongueurB.Size = New System.Drawing.Size(94, HLPIDXGENERAL)
        Me.txt_BuildingLongueurB.TabIndex = 0
        Me.txt_BuildingLongueurB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Pan_UnitsBuilding
        '
        Me.Pan_UnitsBuilding.Controls.Add(Me.Label14)
        Me.Pan_UnitsBuilding.Controls.Add(Me.etq_UnitsArea)
        Me.Pan_UnitsBuilding.Controls.Add(Me.etq_UnitsDefaultArea)
        Me.Pan_UnitsBuilding.Controls.Add(Me.Label58)
        Me.Pan_UnitsBuilding.Controls.Add(Me.Label73)
        Me.Pan_UnitsBuilding.Controls.Add(Me.Label54)
        Me.Pan_UnitsBuilding.Controls.Add(Me.Label53)
        Me.Pan_UnitsBuilding.Controls.Add(Me.etq_UnitsBuildingWidth)
        Me.Pan_UnitsBuilding.Controls.Add(Me.etq_UnitsBuildingLongueur)
        Me.Pan_UnitsBuilding.Controls.Add(Me.Label9)
        Me.Pan_UnitsBuilding.Controls.Add(Me.Label10)
        Me.Pan_UnitsBuilding.Location = New System.Drawing.Point(432, 83)
        Me.Pan_UnitsBuilding.Name = "Pan_UnitsBuilding"
        Me.Pan_UnitsBuilding.Size = New System.Drawing.Size(55, 327)
        Me.Pan_UnitsBuilding.TabIndex = 3
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(3, 68)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(15, 13)
        Me.Label14.TabIndex = 9
        Me.Label14.Text = "m"
        '
        'etq_UnitsArea
        '
        Me.etq_UnitsArea.AutoSize = True
    End Sub

End Class
