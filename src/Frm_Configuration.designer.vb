<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Configuration
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Configuration))
        Me.etq_Expert = New System.Windows.Forms.Label()
        Me.img_Expert = New System.Windows.Forms.PictureBox()
        Me.cmd_Annuler = New System.Windows.Forms.Button()
        Me.cmd_Valider = New System.Windows.Forms.Button()
        Me.TabControl = New System.Windows.Forms.TabControl()
        Me.TabGeneral = New System.Windows.Forms.TabPage()
        Me.grp_DefaultStructure = New System.Windows.Forms.GroupBox()
        Me.opt_Bridge = New System.Windows.Forms.RadioButton()
        Me.opt_Building = New System.Windows.Forms.RadioButton()
        Me.grp_Identification = New System.Windows.Forms.GroupBox()
        Me.etq_UserName = New System.Windows.Forms.Label()
        Me.txt_UserName = New System.Windows.Forms.TextBox()
        Me.etq_Firm = New System.Windows.Forms.Label()
        Me.txt_Firm = New System.Windows.Forms.TextBox()
        Me.TabLangage = New System.Windows.Forms.TabPage()
        Me.grp_LangueNdC = New System.Windows.Forms.GroupBox()
        Me.lst_LangueNDC = New System.Windows.Forms.ListBox()
        Me.grp_LangueGUI = New System.Windows.Forms.GroupBox()
        Me.lst_Langue = New System.Windows.Forms.ListBox()
        Me.TabOther = New System.Windows.Forms.TabPage()
        Me.grp_Demarrage = New System.Windows.Forms.GroupBox()
        Me.chk_AlwaysOpenDemarrage = New System.Windows.Forms.CheckBox()
        Me.grp_MAJInternet = New System.Windows.Forms.GroupBox()
        Me.cmd_CheckUpdates = New System.Windows.Forms.Button()
        Me.chk_ControlFichier = New System.Windows.Forms.CheckBox()
        Me.chk_ControlVersion = New System.Windows.Forms.CheckBox()
        Me.TabEnvironnement = New System.Windows.Forms.TabPage()
        Me.grp_RepTravail = New System.Windows.Forms.GroupBox()
        Me.etq_Install = New System.Windows.Forms.Label()
        Me.img_Install = New System.Windows.Forms.PictureBox()
        Me.etq_Travail = New System.Windows.Forms.Label()
        Me.img_Travail = New System.Windows.Forms.PictureBox()
        Me.etq_Configuration = New System.Windows.Forms.Label()
        Me.img_Configuration = New System.Windows.Forms.PictureBox()
        Me.ToolTip_etq_Travail = New System.Windows.Forms.ToolTip(Me.components)
        Me.FolderDialog = New System.Windows.Forms.FolderBrowserDialog()
        CType(Me.img_Expert, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl.SuspendLayout()
        Me.TabGeneral.SuspendLayout()
        Me.grp_DefaultStructure.SuspendLayout()
        Me.grp_Identification.SuspendLayout()
        Me.TabLangage.SuspendLayout()
        Me.grp_LangueNdC.SuspendLayout()
        Me.grp_LangueGUI.SuspendLayout()
        Me.TabOther.SuspendLayout()
        Me.grp_Demarrage.SuspendLayout()
        Me.grp_MAJInternet.SuspendLayout()
        Me.TabEnvironnement.SuspendLayout()
        Me.grp_RepTravail.SuspendLayout()
        CType(Me.img_Install, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.img_Travail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.img_Configuration, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'etq_Expert
        '
        Me.etq_Expert.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.etq_Expert.AutoSize = True
        Me.etq_Expert.Location = New System.Drawing.Point(43, 271)
        Me.etq_Expert.Name = "etq_Expert"
        Me.etq_Expert.Size = New System.Drawing.Size(58, 13)
        Me.etq_Expert.TabIndex = 36
        Me.etq_Expert.Text = "etq_Expert"
        '
        'img_Expert
        '
        Me.img_Expert.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.img_Expert.Image = CType(resources.GetObject("img_Expert.Image"), System.Drawing.Image)
        Me.img_Expert.Location = New System.Drawing.Point(12, 265)
        Me.img_Expert.Name = "img_Expert"
        Me.img_Expert.Size = New System.Drawing.Size(25, 26)
        Me.img_Expert.TabIndex = 35
        Me.img_Expert.TabStop = False
        '
        'cmd_Annuler
        '
        Me.cmd_Annuler.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd_Annuler.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmd_Annuler.Location = New System.Drawing.Point(416, 265)
        Me.cmd_Annuler.Name = "cmd_Annuler"
        Me.cmd_Annuler.Size = New System.Drawing.Size(82, 24)
        Me.cmd_Annuler.TabIndex = 34
        Me.cmd_Annuler.Text = "cmd_Annuler"
        Me.cmd_Annuler.UseVisualStyleBackColor = True
        '
        'cmd_Valider
        '
        Me.cmd_Valider.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd_Valider.Location = New System.Drawing.Point(328, 265)
        Me.cmd_Valider.Name = "cmd_Valider"
        Me.cmd_Valider.Size = New System.Drawing.Size(82, 24)
        Me.cmd_Valider.TabIndex = 33
        Me.cmd_Valider.Text = "cmd_Valider"
        Me.cmd_Valider.UseVisualStyleBackColor = True
        '
        'TabControl
        '
        Me.TabControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl.Controls.Add(Me.TabGeneral)
        Me.TabControl.Controls.Add(Me.TabLangage)
        Me.TabControl.Controls.Add(Me.TabOther)
        Me.TabControl.Controls.Add(Me.TabEnvironnement)
        Me.TabControl.Location = New System.Drawing.Point(12, 12)
        Me.TabControl.Name = "TabControl"
        Me.TabControl.SelectedIndex = 0
        Me.TabControl.Size = New System.Drawing.Size(486, 247)
        Me.TabControl.TabIndex = 37
        '
        'TabGeneral
        '
        Me.TabGeneral.Controls.Add(Me.grp_DefaultStructure)
        Me.TabGeneral.Controls.Add(Me.grp_Identification)
        Me.TabGeneral.Location = New System.Drawing.Point(4, 22)
        Me.TabGeneral.Name = "TabGeneral"
        Me.TabGeneral.Padding = New System.Windows.Forms.Padding(3)
        Me.TabGeneral.Size = New System.Drawing.Size(389, 221)
        Me.TabGeneral.TabIndex = 0
        Me.TabGeneral.Text = "TabGeneral"
        Me.TabGeneral.UseVisualStyleBackColor = True
        '
        'grp_DefaultStructure
        '
        Me.grp_DefaultStructure.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grp_DefaultStructure.Controls.Add(Me.opt_Bridge)
        Me.grp_DefaultStructure.Controls.Add(Me.opt_Building)
        Me.grp_DefaultStructure.Location = New System.Drawing.Point(6, 130)
        Me.grp_DefaultStructure.Name = "grp_DefaultStructure"
        Me.grp_DefaultStructure.Size = New System.Drawing.Size(376, 88)
        Me.grp_DefaultStructure.TabIndex = 0
        Me.grp_DefaultStructure.TabStop = False
        Me.grp_DefaultStructure.Text = "grp_DefaultStructure"
        '
        'opt_Bridge
        '
        Me.opt_Bridge.AutoSize = True
        Me.opt_Bridge.Location = New System.Drawing.Point(24, 58)
        Me.opt_Bridge.Name = "opt_Bridge"
        Me.opt_Bridge.Size = New System.Drawing.Size(76, 17)
        Me.opt_Bridge.TabIndex = 1
        Me.opt_Bridge.TabStop = True
        Me.opt_Bridge.Text = "opt_Bridge"
        Me.opt_Bridge.UseVisualStyleBackColor = True
        '
        'opt_Building
        '
        Me.opt_Building.AutoSize = True
        Me.opt_Building.Location = New System.Drawing.Point(24, 24)
        Me.opt_Building.Name = "opt_Building"
        Me.opt_Building.Size = New System.Drawing.Size(83, 17)
        Me.opt_Building.TabIndex = 0
        Me.opt_Building.TabStop = True
        Me.opt_Building.Text = "opt_Building"
        Me.opt_Building.UseVisualStyleBackColor = True
        '
        'grp_Identification
        '
        Me.grp_Identification.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grp_Identification.Controls.Add(Me.etq_UserName)
        Me.grp_Identification.Controls.Add(Me.txt_UserName)
        Me.grp_Identification.Controls.Add(Me.etq_Firm)
        Me.grp_Identification.Controls.Add(Me.txt_Firm)
        Me.grp_Identification.Location = New System.Drawing.Point(6, 10)
        Me.grp_Identification.Name = "grp_Identification"
        Me.grp_Identification.Size = New System.Drawing.Size(376, 114)
        Me.grp_Identification.TabIndex = 39
        Me.grp_Identification.TabStop = False
        Me.grp_Identification.Text = "grp_Identification"
        '
        'etq_UserName
        '
        Me.etq_UserName.Location = New System.Drawing.Point(6, 62)
        Me.etq_UserName.Name = "etq_UserName"
        Me.etq_UserName.Size = New System.Drawing.Size(206, 20)
        Me.etq_UserName.TabIndex = 3
        Me.etq_UserName.Text = "etq_UserName"
        Me.etq_UserName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_UserName
        '
        Me.txt_UserName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_UserName.Location = New System.Drawing.Point(6, 85)
        Me.txt_UserName.Name = "txt_UserName"
        Me.txt_UserName.Size = New System.Drawing.Size(352, 20)
        Me.txt_UserName.TabIndex = 2
        '
        'etq_Firm
        '
        Me.etq_Firm.Location = New System.Drawing.Point(6, 16)
        Me.etq_Firm.Name = "etq_Firm"
        Me.etq_Firm.Size = New System.Drawing.Size(206, 20)
        Me.etq_Firm.TabIndex = 1
        Me.etq_Firm.Text = "etq_Firm"
        Me.etq_Firm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_Firm
        '
        Me.txt_Firm.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_Firm.Location = New System.Drawing.Point(6, 40)
        Me.txt_Firm.Name = "txt_Firm"
        Me.txt_Firm.Size = New System.Drawing.Size(352, 20)
        Me.txt_Firm.TabIndex = 0
        '
        'TabLangage
        '
        Me.TabLangage.Controls.Add(Me.grp_LangueNdC)
        Me.TabLangage.Controls.Add(Me.grp_LangueGUI)
        Me.TabLangage.Location = New System.Drawing.Point(4, 22)
        Me.TabLangage.Name = "TabLangage"
        Me.TabLangage.Padding = New System.Windows.Forms.Padding(3)
        Me.TabLangage.Size = New System.Drawing.Size(478, 221)
        Me.TabLangage.TabIndex = 1
        Me.TabLangage.Text = "TabLangage"
        Me.TabLangage.UseVisualStyleBackColor = True
        '
        'grp_LangueNdC
        '
        Me.grp_LangueNdC.Controls.Add(Me.lst_LangueNDC)
        Me.grp_LangueNdC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_LangueNdC.Location = New System.Drawing.Point(212, 6)
        Me.grp_LangueNdC.Name = "grp_LangueNdC"
        Me.grp_LangueNdC.Size = New System.Drawing.Size(257, 202)
        Me.grp_LangueNdC.TabIndex = 41
        Me.grp_LangueNdC.TabStop = False
        Me.grp_LangueNdC.Text = "grp_LangueNdC"
        '
        'lst_LangueNDC
        '
        Me.lst_LangueNDC.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lst_LangueNDC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lst_LangueNDC.FormattingEnabled = True
        Me.lst_LangueNDC.HorizontalScrollbar = True
        Me.lst_LangueNDC.Location = New System.Drawing.Point(6, 19)
        Me.lst_LangueNDC.Name = "lst_LangueNDC"
        Me.lst_LangueNDC.Size = New System.Drawing.Size(245, 173)
        Me.lst_LangueNDC.TabIndex = 40
        '
        'grp_LangueGUI
        '
        Me.grp_LangueGUI.Controls.Add(Me.lst_Langue)
        Me.grp_LangueGUI.Location = New System.Drawing.Point(6, 6)
        Me.grp_LangueGUI.Name = "grp_LangueGUI"
        Me.grp_LangueGUI.Size = New System.Drawing.Size(200, 202)
        Me.grp_LangueGUI.TabIndex = 39
        Me.grp_LangueGUI.TabStop = False
        Me.grp_LangueGUI.Text = "grp_LangueGUI"
        '
        'lst_Langue
        '
        Me.lst_Langue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lst_Langue.FormattingEnabled = True
        Me.lst_Langue.HorizontalScrollbar = True
        Me.lst_Langue.Location = New System.Drawing.Point(6, 19)
        Me.lst_Langue.Name = "lst_Langue"
        Me.lst_Langue.Size = New System.Drawing.Size(188, 173)
        Me.lst_Langue.TabIndex = 0
        '
        'TabOther
        '
        Me.TabOther.Controls.Add(Me.grp_Demarrage)
        Me.TabOther.Controls.Add(Me.grp_MAJInternet)
        Me.TabOther.Location = New System.Drawing.Point(4, 22)
        Me.TabOther.Name = "TabOther"
        Me.TabOther.Size = New System.Drawing.Size(389, 221)
        Me.TabOther.TabIndex = 2
        Me.TabOther.Text = "TabOther"
        Me.TabOther.UseVisualStyleBackColor = True
        '
        'grp_Demarrage
        '
        Me.grp_Demarrage.Controls.Add(Me.chk_AlwaysOpenDemarrage)
        Me.grp_Demarrage.Location = New System.Drawing.Point(6, 118)
        Me.grp_Demarrage.Name = "grp_Demarrage"
        Me.grp_Demarrage.Size = New System.Drawing.Size(376, 88)
        Me.grp_Demarrage.TabIndex = 41
        Me.grp_Demarrage.TabStop = False
        Me.grp_Demarrage.Text = "grp_Demarrage"
        '
        'chk_AlwaysOpenDemarrage
        '
        Me.chk_AlwaysOpenDemarrage.Location = New System.Drawing.Point(12, 37)
        Me.chk_AlwaysOpenDemarrage.Name = "chk_AlwaysOpenDemarrage"
        Me.chk_AlwaysOpenDemarrage.Size = New System.Drawing.Size(351, 24)
        Me.chk_AlwaysOpenDemarrage.TabIndex = 1
        Me.chk_AlwaysOpenDemarrage.Text = "chk_AlwaysOpenDemarrage"
        Me.chk_AlwaysOpenDemarrage.UseVisualStyleBackColor = True
        '
        'grp_MAJInternet
        '
        Me.grp_MAJInternet.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grp_MAJInternet.Controls.Add(Me.cmd_CheckUpdates)
        Me.grp_MAJInternet.Controls.Add(Me.chk_ControlFichier)
        Me.grp_MAJInternet.Controls.Add(Me.chk_ControlVersion)
        Me.grp_MAJInternet.Location = New System.Drawing.Point(6, 10)
        Me.grp_MAJInternet.Name = "grp_MAJInternet"
        Me.grp_MAJInternet.Size = New System.Drawing.Size(376, 102)
        Me.grp_MAJInternet.TabIndex = 40
        Me.grp_MAJInternet.TabStop = False
        Me.grp_MAJInternet.Text = "grp_MAJInternet"
        '
        'cmd_CheckUpdates
        '
        Me.cmd_CheckUpdates.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd_CheckUpdates.Location = New System.Drawing.Point(12, 69)
        Me.cmd_CheckUpdates.Name = "cmd_CheckUpdates"
        Me.cmd_CheckUpdates.Size = New System.Drawing.Size(351, 24)
        Me.cmd_CheckUpdates.TabIndex = 2
        Me.cmd_CheckUpdates.Text = "cmd_CheckUpdates"
        Me.cmd_CheckUpdates.UseVisualStyleBackColor = True
        '
        'chk_ControlFichier
        '
        Me.chk_ControlFichier.Location = New System.Drawing.Point(217, 19)
        Me.chk_ControlFichier.Name = "chk_ControlFichier"
        Me.chk_ControlFichier.Size = New System.Drawing.Size(146, 24)
        Me.chk_ControlFichier.TabIndex = 1
        Me.chk_ControlFichier.Text = "chk_ControleFichier"
        Me.chk_ControlFichier.UseVisualStyleBackColor = True
        '
        'chk_ControlVersion
        '
        Me.chk_ControlVersion.Location = New System.Drawing.Point(12, 27)
        Me.chk_ControlVersion.Name = "chk_ControlVersion"
        Me.chk_ControlVersion.Size = New System.Drawing.Size(351, 24)
        Me.chk_ControlVersion.TabIndex = 0
        Me.chk_ControlVersion.Text = "chk_ControlVersion"
        Me.chk_ControlVersion.UseVisualStyleBackColor = True
        '
        'TabEnvironnement
        '
        Me.TabEnvironnement.Controls.Add(Me.grp_RepTravail)
        Me.TabEnvironnement.Location = New System.Drawing.Point(4, 22)
        Me.TabEnvironnement.Name = "TabEnvironnement"
        Me.TabEnvironnement.Size = New System.Drawing.Size(389, 221)
        Me.TabEnvironnement.TabIndex = 3
        Me.TabEnvironnement.Text = "EnvironNement"
        Me.TabEnvironnement.UseVisualStyleBackColor = True
        '
        'grp_RepTravail
        '
        Me.grp_RepTravail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grp_RepTravail.Controls.Add(Me.etq_Install)
        Me.grp_RepTravail.Controls.Add(Me.img_Install)
        Me.grp_RepTravail.Controls.Add(Me.etq_Travail)
        Me.grp_RepTravail.Controls.Add(Me.img_Travail)
        Me.grp_RepTravail.Controls.Add(Me.etq_Configuration)
        Me.grp_RepTravail.Controls.Add(Me.img_Configuration)
        Me.grp_RepTravail.Location = New System.Drawing.Point(3, 3)
        Me.grp_RepTravail.Name = "grp_RepTravail"
        Me.grp_RepTravail.Size = New System.Drawing.Size(383, 189)
        Me.grp_RepTravail.TabIndex = 1
        Me.grp_RepTravail.TabStop = False
        Me.grp_RepTravail.Text = "grp_RepTravail"
        '
        'etq_Install
        '
        Me.etq_Install.AutoSize = True
        Me.etq_Install.Location = New System.Drawing.Point(6, 26)
        Me.etq_Install.Name = "etq_Install"
        Me.etq_Install.Size = New System.Drawing.Size(55, 13)
        Me.etq_Install.TabIndex = 9
        Me.etq_Install.Text = "etq_Install"
        Me.etq_Install.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'img_Install
        '
        Me.img_Install.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.img_Install.Location = New System.Drawing.Point(24, 46)
        Me.img_Install.Name = "img_Install"
        Me.img_Install.Size = New System.Drawing.Size(353, 21)
        Me.img_Install.TabIndex = 8
        Me.img_Install.TabStop = False
        '
        'etq_Travail
        '
        Me.etq_Travail.AutoSize = True
        Me.etq_Travail.Location = New System.Drawing.Point(6, 132)
        Me.etq_Travail.Name = "etq_Travail"
        Me.etq_Travail.Size = New System.Drawing.Size(60, 13)
        Me.etq_Travail.TabIndex = 7
        Me.etq_Travail.Text = "etq_Travail"
        Me.etq_Travail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'img_Travail
        '
        Me.img_Travail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.img_Travail.Cursor = System.Windows.Forms.Cursors.Hand
        Me.img_Travail.Location = New System.Drawing.Point(24, 152)
        Me.img_Travail.Name = "img_Travail"
        Me.img_Travail.Size = New System.Drawing.Size(353, 21)
        Me.img_Travail.TabIndex = 6
        Me.img_Travail.TabStop = False
        '
        'etq_Configuration
        '
        Me.etq_Configuration.AutoSize = True
        Me.etq_Configuration.Location = New System.Drawing.Point(6, 79)
        Me.etq_Configuration.Name = "etq_Configuration"
        Me.etq_Configuration.Size = New System.Drawing.Size(90, 13)
        Me.etq_Configuration.TabIndex = 5
        Me.etq_Configuration.Text = "etq_Configuration"
        Me.etq_Configuration.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'img_Configuration
        '
        Me.img_Configuration.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.img_Configuration.Location = New System.Drawing.Point(24, 99)
        Me.img_Configuration.Name = "img_Configuration"
        Me.img_Configuration.Size = New System.Drawing.Size(353, 21)
        Me.img_Configuration.TabIndex = 1
        Me.img_Configuration.TabStop = False
        '
        'Frm_Configuration
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(510, 303)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.etq_Expert)
        Me.Controls.Add(Me.img_Expert)
        Me.Controls.Add(Me.cmd_Annuler)
        Me.Controls.Add(Me.cmd_Valider)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_Configuration"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Frm_Configuration"
        CType(Me.img_Expert, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl.ResumeLayout(False)
        Me.TabGeneral.ResumeLayout(False)
        Me.grp_DefaultStructure.ResumeLayout(False)
        Me.grp_DefaultStructure.PerformLayout()
        Me.grp_Identification.ResumeLayout(False)
        Me.grp_Identification.PerformLayout()
        Me.TabLangage.ResumeLayout(False)
        Me.grp_LangueNdC.ResumeLayout(False)
        Me.grp_LangueGUI.ResumeLayout(False)
        Me.TabOther.ResumeLayout(False)
        Me.grp_Demarrage.ResumeLayout(False)
        Me.grp_MAJInternet.ResumeLayout(False)
        Me.TabEnvironnement.ResumeLayout(False)
        Me.grp_RepTravail.ResumeLayout(False)
        Me.grp_RepTravail.PerformLayout()
        CType(Me.img_Install, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.img_Travail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.img_Configuration, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents etq_Expert As System.Windows.Forms.Label
    Friend WithEvents img_Expert As System.Windows.Forms.PictureBox
    Friend WithEvents cmd_Annuler As System.Windows.Forms.Button
    Friend WithEvents cmd_Valider As System.Windows.Forms.Button
    Friend WithEvents TabControl As System.Windows.Forms.TabControl
    Friend WithEvents TabGeneral As System.Windows.Forms.TabPage
    Friend WithEvents grp_MAJInternet As System.Windows.Forms.GroupBox
    Friend WithEvents cmd_CheckUpdates As System.Windows.Forms.Button
    Friend WithEvents chk_ControlFichier As System.Windows.Forms.CheckBox
    Friend WithEvents chk_ControlVersion As System.Windows.Forms.CheckBox
    Friend WithEvents grp_Identification As System.Windows.Forms.GroupBox
    Friend WithEvents etq_UserName As System.Windows.Forms.Label
    Friend WithEvents txt_UserName As System.Windows.Forms.TextBox
    Friend WithEvents etq_Firm As System.Windows.Forms.Label
    Friend WithEvents txt_Firm As System.Windows.Forms.TextBox
    Friend WithEvents TabLangage As System.Windows.Forms.TabPage
    Friend WithEvents TabOther As System.Windows.Forms.TabPage
    Friend WithEvents grp_DefaultStructure As System.Windows.Forms.GroupBox
    Friend WithEvents opt_Bridge As System.Windows.Forms.RadioButton
    Friend WithEvents opt_Building As System.Windows.Forms.RadioButton
    Friend WithEvents grp_LangueGUI As System.Windows.Forms.GroupBox
    Friend WithEvents lst_Langue As System.Windows.Forms.ListBox
    Friend WithEvents grp_LangueNdC As System.Windows.Forms.GroupBox
    Friend WithEvents lst_LangueNDC As System.Windows.Forms.ListBox
    Friend WithEvents TabEnvironnement As System.Windows.Forms.TabPage
    Friend WithEvents grp_RepTravail As System.Windows.Forms.GroupBox
    Friend WithEvents etq_Install As System.Windows.Forms.Label
    Friend WithEvents img_Install As System.Windows.Forms.PictureBox
    Friend WithEvents etq_Travail As System.Windows.Forms.Label
    Friend WithEvents img_Travail As System.Windows.Forms.PictureBox
    Friend WithEvents etq_Configuration As System.Windows.Forms.Label
    Friend WithEvents img_Configuration As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip_etq_Travail As System.Windows.Forms.ToolTip
    Friend WithEvents FolderDialog As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents grp_Demarrage As System.Windows.Forms.GroupBox
    Friend WithEvents chk_AlwaysOpenDemarrage As System.Windows.Forms.CheckBox
End Class
