<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_EditeBaseBacs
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_EditeBaseBacs))
        Me.ToolStripMain = New System.Windows.Forms.ToolStrip
        Me.BtnPriroNor = New System.Windows.Forms.ToolStripButton
        Me.Btn_Save = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.Btn_NoteCalcul = New System.Windows.Forms.ToolStripButton
        Me.HelpProvider = New System.Windows.Forms.HelpProvider
        Me.ToolStripSecond = New System.Windows.Forms.ToolStrip
        Me.btn_Composite = New System.Windows.Forms.ToolStripButton
        Me.btn_Permanent = New System.Windows.Forms.ToolStripButton
        Me.Btn_Prefabricated = New System.Windows.Forms.ToolStripButton
        Me.Btn_DryFloors = New System.Windows.Forms.ToolStripButton
        Me.Pan_General = New System.Windows.Forms.Panel
        Me.Pan_Work = New System.Windows.Forms.Panel
        Me.VScrol = New System.Windows.Forms.VScrollBar
        Me.txt_Saisie = New System.Windows.Forms.TextBox
        Me.cmd_Annuler = New System.Windows.Forms.Button
        Me.cmd_Valider = New System.Windows.Forms.Button
        Me.CxtMnu_GestionBac = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Mnu_AddEpForBac = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuDeleteBac = New System.Windows.Forms.ToolStripMenuItem
        Me.etq_Test = New System.Windows.Forms.Label
        Me.etq_Test2 = New System.Windows.Forms.Label
        Me.CxtMnu_GestionEpaisseur = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MnuDeleteEp = New System.Windows.Forms.ToolStripMenuItem
        Me.CxtMnu_AddBac = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MnuAddBac = New System.Windows.Forms.ToolStripMenuItem
        Me.etq_Test3 = New System.Windows.Forms.Label
        Me.ToolStripMain.SuspendLayout()
        Me.ToolStripSecond.SuspendLayout()
        Me.Pan_General.SuspendLayout()
        Me.Pan_Work.SuspendLayout()
        Me.CxtMnu_GestionBac.SuspendLayout()
        Me.CxtMnu_GestionEpaisseur.SuspendLayout()
        Me.CxtMnu_AddBac.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStripMain
        '
        Me.ToolStripMain.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStripMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtnPriroNor, Me.Btn_Save, Me.ToolStripSeparator1, Me.Btn_NoteCalcul})
        Me.ToolStripMain.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripMain.Name = "ToolStripMain"
        Me.ToolStripMain.Size = New System.Drawing.Size(819, 31)
        Me.ToolStripMain.TabIndex = 1
        Me.ToolStripMain.Text = "ToolStrip1"
        '
        'BtnPriroNor
        '
        Me.BtnPriroNor.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.BtnPriroNor.Image = CType(resources.GetObject("BtnPriroNor.Image"), System.Drawing.Image)
        Me.BtnPriroNor.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnPriroNor.Name = "BtnPriroNor"
        Me.BtnPriroNor.Size = New System.Drawing.Size(104, 28)
        Me.BtnPriroNor.Text = "PriroNor"
        Me.BtnPriroNor.Visible = False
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
        'ToolStripSecond
        '
        Me.ToolStripSecond.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStripSecond.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btn_Composite, Me.btn_Permanent, Me.Btn_Prefabricated, Me.Btn_DryFloors})
        Me.ToolStripSecond.Location = New System.Drawing.Point(0, 31)
        Me.ToolStripSecond.Name = "ToolStripSecond"
        Me.ToolStripSecond.Size = New System.Drawing.Size(819, 31)
        Me.ToolStripSecond.TabIndex = 4
        Me.ToolStripSecond.Text = "ToolStrip1"
        '
        'btn_Composite
        '
        Me.btn_Composite.AutoSize = False
        Me.btn_Composite.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btn_Composite.Image = CType(resources.GetObject("btn_Composite.Image"), System.Drawing.Image)
        Me.btn_Composite.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btn_Composite.Name = "btn_Composite"
        Me.btn_Composite.Size = New System.Drawing.Size(120, 28)
        Me.btn_Composite.Text = "Btn_Composite"
        '
        'btn_Permanent
        '
        Me.btn_Permanent.AutoSize = False
        Me.btn_Permanent.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btn_Permanent.Image = CType(resources.GetObject("btn_Permanent.Image"), System.Drawing.Image)
        Me.btn_Permanent.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btn_Permanent.Name = "btn_Permanent"
        Me.btn_Permanent.Size = New System.Drawing.Size(120, 28)
        Me.btn_Permanent.Text = "btn_Permanent"
        '
        'Btn_Prefabricated
        '
        Me.Btn_Prefabricated.AutoSize = False
        Me.Btn_Prefabricated.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Btn_Prefabricated.Image = CType(resources.GetObject("Btn_Prefabricated.Image"), System.Drawing.Image)
        Me.Btn_Prefabricated.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Prefabricated.Name = "Btn_Prefabricated"
        Me.Btn_Prefabricated.Size = New System.Drawing.Size(120, 28)
        Me.Btn_Prefabricated.Text = "Btn_Prefabricated"
        '
        'Btn_DryFloors
        '
        Me.Btn_DryFloors.AutoSize = False
        Me.Btn_DryFloors.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Btn_DryFloors.Image = CType(resources.GetObject("Btn_DryFloors.Image"), System.Drawing.Image)
        Me.Btn_DryFloors.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_DryFloors.Name = "Btn_DryFloors"
        Me.Btn_DryFloors.Size = New System.Drawing.Size(120, 28)
        Me.Btn_DryFloors.Text = "Btn_DryFloors"
        '
        'Pan_General
        '
        Me.Pan_General.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pan_General.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_General.Controls.Add(Me.Pan_Work)
        Me.Pan_General.Location = New System.Drawing.Point(12, 70)
        Me.Pan_General.Name = "Pan_General"
        Me.Pan_General.Size = New System.Drawing.Size(798, 445)
        Me.Pan_General.TabIndex = 5
        '
        'Pan_Work
        '
        Me.Pan_Work.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pan_Work.Controls.Add(Me.VScrol)
        Me.Pan_Work.Controls.Add(Me.txt_Saisie)
        Me.Pan_Work.Location = New System.Drawing.Point(57, 38)
        Me.Pan_Work.Name = "Pan_Work"
        Me.Pan_Work.Size = New System.Drawing.Size(156, 195)
        Me.Pan_Work.TabIndex = 0
        '
        'VScrol
        '
        Me.VScrol.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.VScrol.Location = New System.Drawing.Point(141, 0)
        Me.VScrol.Name = "VScrol"
        Me.VScrol.Size = New System.Drawing.Size(15, 195)
        Me.VScrol.TabIndex = 1
        '
        'txt_Saisie
        '
        Me.txt_Saisie.Location = New System.Drawing.Point(21, 41)
        Me.txt_Saisie.Name = "txt_Saisie"
        Me.txt_Saisie.Size = New System.Drawing.Size(100, 20)
        Me.txt_Saisie.TabIndex = 0
        Me.txt_Saisie.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmd_Annuler
        '
        Me.cmd_Annuler.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd_Annuler.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmd_Annuler.Location = New System.Drawing.Point(725, 521)
        Me.cmd_Annuler.Name = "cmd_Annuler"
        Me.cmd_Annuler.Size = New System.Drawing.Size(82, 24)
        Me.cmd_Annuler.TabIndex = 38
        Me.cmd_Annuler.Text = "cmd_Annuler"
        Me.cmd_Annuler.UseVisualStyleBackColor = True
        '
        'cmd_Valider
        '
        Me.cmd_Valider.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd_Valider.Location = New System.Drawing.Point(637, 521)
        Me.cmd_Valider.Name = "cmd_Valider"
        Me.cmd_Valider.Size = New System.Drawing.Size(82, 24)
        Me.cmd_Valider.TabIndex = 37
        Me.cmd_Valider.Text = "cmd_Valider"
        Me.cmd_Valider.UseVisualStyleBackColor = True
        '
        'CxtMnu_GestionBac
        '
        Me.CxtMnu_GestionBac.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mnu_AddEpForBac, Me.ToolStripMenuItem1, Me.MnuDeleteBac})
        Me.CxtMnu_GestionBac.Name = "ContextMenu"
        Me.CxtMnu_GestionBac.ShowImageMargin = False
        Me.CxtMnu_GestionBac.Size = New System.Drawing.Size(164, 54)
        Me.CxtMnu_GestionBac.Tag = "Off"
        '
        'Mnu_AddEpForBac
        '
        Me.Mnu_AddEpForBac.Name = "Mnu_AddEpForBac"
        Me.Mnu_AddEpForBac.Size = New System.Drawing.Size(163, 22)
        Me.Mnu_AddEpForBac.Text = "Ajouter une épaisseur"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(160, 6)
        '
        'MnuDeleteBac
        '
        Me.MnuDeleteBac.Name = "MnuDeleteBac"
        Me.MnuDeleteBac.Size = New System.Drawing.Size(163, 22)
        Me.MnuDeleteBac.Text = "Supprimer le bac"
        '
        'etq_Test
        '
        Me.etq_Test.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.etq_Test.AutoSize = True
        Me.etq_Test.Location = New System.Drawing.Point(12, 518)
        Me.etq_Test.Name = "etq_Test"
        Me.etq_Test.Size = New System.Drawing.Size(39, 13)
        Me.etq_Test.TabIndex = 39
        Me.etq_Test.Text = "Label1"
        '
        'etq_Test2
        '
        Me.etq_Test2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.etq_Test2.AutoSize = True
        Me.etq_Test2.Location = New System.Drawing.Point(12, 535)
        Me.etq_Test2.Name = "etq_Test2"
        Me.etq_Test2.Size = New System.Drawing.Size(39, 13)
        Me.etq_Test2.TabIndex = 40
        Me.etq_Test2.Text = "Label1"
        '
        'CxtMnu_GestionEpaisseur
        '
        Me.CxtMnu_GestionEpaisseur.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuDeleteEp})
        Me.CxtMnu_GestionEpaisseur.Name = "CxtMnu_GestionEpaisseur"
        Me.CxtMnu_GestionEpaisseur.ShowImageMargin = False
        Me.CxtMnu_GestionEpaisseur.Size = New System.Drawing.Size(121, 26)
        Me.CxtMnu_GestionEpaisseur.Tag = "Off"
        '
        'MnuDeleteEp
        '
        Me.MnuDeleteEp.Name = "MnuDeleteEp"
        Me.MnuDeleteEp.Size = New System.Drawing.Size(120, 22)
        Me.MnuDeleteEp.Text = "MnuDeleteEp"
        '
        'CxtMnu_AddBac
        '
        Me.CxtMnu_AddBac.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAddBac})
        Me.CxtMnu_AddBac.Name = "CxtMnu_AddBac"
        Me.CxtMnu_AddBac.ShowImageMargin = False
        Me.CxtMnu_AddBac.Size = New System.Drawing.Size(128, 26)
        Me.CxtMnu_AddBac.Tag = "Off"
        '
        'MnuAddBac
        '
        Me.MnuAddBac.Name = "MnuAddBac"
        Me.MnuAddBac.Size = New System.Drawing.Size(127, 22)
        Me.MnuAddBac.Text = "Ajouter un bac"
        '
        'etq_Test3
        '
        Me.etq_Test3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.etq_Test3.AutoSize = True
        Me.etq_Test3.Location = New System.Drawing.Point(67, 518)
        Me.etq_Test3.Name = "etq_Test3"
        Me.etq_Test3.Size = New System.Drawing.Size(39, 13)
        Me.etq_Test3.TabIndex = 41
        Me.etq_Test3.Text = "Label1"
        '
        'Frm_EditeBaseBacs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(819, 557)
        Me.Controls.Add(Me.etq_Test3)
        Me.Controls.Add(Me.etq_Test2)
        Me.Controls.Add(Me.etq_Test)
        Me.Controls.Add(Me.cmd_Annuler)
        Me.Controls.Add(Me.cmd_Valider)
        Me.Controls.Add(Me.Pan_General)
        Me.Controls.Add(Me.ToolStripSecond)
        Me.Controls.Add(Me.ToolStripMain)
        Me.HelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.TopicId)
        Me.HelpProvider.SetHelpString(Me, "160")
        Me.MaximumSize = New System.Drawing.Size(835, 60000)
        Me.MinimumSize = New System.Drawing.Size(835, 500)
        Me.Name = "Frm_EditeBaseBacs"
        Me.HelpProvider.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Frm_EditeBaseBacs"
        Me.ToolStripMain.ResumeLayout(False)
        Me.ToolStripMain.PerformLayout()
        Me.ToolStripSecond.ResumeLayout(False)
        Me.ToolStripSecond.PerformLayout()
        Me.Pan_General.ResumeLayout(False)
        Me.Pan_Work.ResumeLayout(False)
        Me.Pan_Work.PerformLayout()
        Me.CxtMnu_GestionBac.ResumeLayout(False)
        Me.CxtMnu_GestionEpaisseur.ResumeLayout(False)
        Me.CxtMnu_AddBac.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStripMain As System.Windows.Forms.ToolStrip
    Friend WithEvents BtnPriroNor As System.Windows.Forms.ToolStripButton
    Friend WithEvents Btn_Save As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_NoteCalcul As System.Windows.Forms.ToolStripButton
    Friend WithEvents HelpProvider As System.Windows.Forms.HelpProvider
    Friend WithEvents ToolStripSecond As System.Windows.Forms.ToolStrip
    Friend WithEvents btn_Composite As System.Windows.Forms.ToolStripButton
    Friend WithEvents btn_Permanent As System.Windows.Forms.ToolStripButton
    Friend WithEvents Btn_Prefabricated As System.Windows.Forms.ToolStripButton
    Friend WithEvents Btn_DryFloors As System.Windows.Forms.ToolStripButton
    Friend WithEvents Pan_General As System.Windows.Forms.Panel
    Friend WithEvents cmd_Annuler As System.Windows.Forms.Button
    Friend WithEvents cmd_Valider As System.Windows.Forms.Button
    Friend WithEvents Pan_Work As System.Windows.Forms.Panel
    Friend WithEvents CxtMnu_GestionBac As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Mnu_AddEpForBac As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuDeleteBac As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txt_Saisie As System.Windows.Forms.TextBox
    Friend WithEvents etq_Test As System.Windows.Forms.Label
    Friend WithEvents etq_Test2 As System.Windows.Forms.Label
    Friend WithEvents CxtMnu_GestionEpaisseur As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MnuDeleteEp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents VScrol As System.Windows.Forms.VScrollBar
    Friend WithEvents CxtMnu_AddBac As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MnuAddBac As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents etq_Test3 As System.Windows.Forms.Label
End Class
