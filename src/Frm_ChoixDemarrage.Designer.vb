<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_ChoixDemarrage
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_ChoixDemarrage))
        Me.grp_ProjetsRecents = New System.Windows.Forms.GroupBox()
        Me.grp_NouveauProjet = New System.Windows.Forms.GroupBox()
        Me.opt_Bridge = New System.Windows.Forms.RadioButton()
        Me.opt_Building = New System.Windows.Forms.RadioButton()
        Me.chk_AfficherAuDemmarrage = New System.Windows.Forms.CheckBox()
        Me.cmd_Annuler = New System.Windows.Forms.Button()
        Me.cmd_Valider = New System.Windows.Forms.Button()
        Me.grp_OuvrirProjet = New System.Windows.Forms.GroupBox()
        Me.opt_Open = New System.Windows.Forms.RadioButton()
        Me.OpenFileDialogMain = New System.Windows.Forms.OpenFileDialog()
        Me.grp_NouveauProjet.SuspendLayout()
        Me.grp_OuvrirProjet.SuspendLayout()
        Me.SuspendLayout()
        '
        'grp_ProjetsRecents
        '
        Me.grp_ProjetsRecents.Location = New System.Drawing.Point(12, 12)
        Me.grp_ProjetsRecents.Name = "grp_ProjetsRecents"
        Me.grp_ProjetsRecents.Size = New System.Drawing.Size(200, 282)
        Me.grp_ProjetsRecents.TabIndex = 0
        Me.grp_ProjetsRecents.TabStop = False
        Me.grp_ProjetsRecents.Text = "grp_ProjetsRecents"
        '
        'grp_NouveauProjet
        '
        Me.grp_NouveauProjet.Controls.Add(Me.opt_Bridge)
        Me.grp_NouveauProjet.Controls.Add(Me.opt_Building)
        Me.grp_NouveauProjet.Location = New System.Drawing.Point(218, 12)
        Me.grp_NouveauProjet.Name = "grp_NouveauProjet"
        Me.grp_NouveauProjet.Size = New System.Drawing.Size(426, 184)
        Me.grp_NouveauProjet.TabIndex = 1
        Me.grp_NouveauProjet.TabStop = False
        Me.grp_NouveauProjet.Text = "grp_NouveauProjet"
        '
        'opt_Bridge
        '
        Me.opt_Bridge.Appearance = System.Windows.Forms.Appearance.Button
        Me.opt_Bridge.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt_Bridge.ForeColor = System.Drawing.Color.White
        Me.opt_Bridge.Image = CType(resources.GetObject("opt_Bridge.Image"), System.Drawing.Image)
        Me.opt_Bridge.Location = New System.Drawing.Point(214, 19)
        Me.opt_Bridge.Name = "opt_Bridge"
        Me.opt_Bridge.Size = New System.Drawing.Size(202, 149)
        Me.opt_Bridge.TabIndex = 1
        Me.opt_Bridge.TabStop = True
        Me.opt_Bridge.Text = "opt_Bridge"
        Me.opt_Bridge.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.opt_Bridge.UseVisualStyleBackColor = True
        '
        'opt_Building
        '
        Me.opt_Building.Appearance = System.Windows.Forms.Appearance.Button
        Me.opt_Building.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt_Building.ForeColor = System.Drawing.Color.White
        Me.opt_Building.Image = CType(resources.GetObject("opt_Building.Image"), System.Drawing.Image)
        Me.opt_Building.Location = New System.Drawing.Point(6, 19)
        Me.opt_Building.Name = "opt_Building"
        Me.opt_Building.Size = New System.Drawing.Size(202, 149)
        Me.opt_Building.TabIndex = 0
        Me.opt_Building.TabStop = True
        Me.opt_Building.Text = "opt_Building"
        Me.opt_Building.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.opt_Building.UseVisualStyleBackColor = True
        '
        'chk_AfficherAuDemmarrage
        '
        Me.chk_AfficherAuDemmarrage.AutoSize = True
        Me.chk_AfficherAuDemmarrage.Location = New System.Drawing.Point(12, 306)
        Me.chk_AfficherAuDemmarrage.Name = "chk_AfficherAuDemmarrage"
        Me.chk_AfficherAuDemmarrage.Size = New System.Drawing.Size(159, 17)
        Me.chk_AfficherAuDemmarrage.TabIndex = 2
        Me.chk_AfficherAuDemmarrage.Text = "chk_AfficherAuDemmarrage"
        Me.chk_AfficherAuDemmarrage.UseVisualStyleBackColor = True
        '
        'cmd_Annuler
        '
        Me.cmd_Annuler.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd_Annuler.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmd_Annuler.Location = New System.Drawing.Point(472, 299)
        Me.cmd_Annuler.Name = "cmd_Annuler"
        Me.cmd_Annuler.Size = New System.Drawing.Size(82, 24)
        Me.cmd_Annuler.TabIndex = 40
        Me.cmd_Annuler.Text = "cmd_Annuler"
        Me.cmd_Annuler.UseVisualStyleBackColor = True
        '
        'cmd_Valider
        '
        Me.cmd_Valider.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd_Valider.Location = New System.Drawing.Point(560, 299)
        Me.cmd_Valider.Name = "cmd_Valider"
        Me.cmd_Valider.Size = New System.Drawing.Size(82, 24)
        Me.cmd_Valider.TabIndex = 39
        Me.cmd_Valider.Text = "cmd_Valider"
        Me.cmd_Valider.UseVisualStyleBackColor = True
        '
        'grp_OuvrirProjet
        '
        Me.grp_OuvrirProjet.Controls.Add(Me.opt_Open)
        Me.grp_OuvrirProjet.Location = New System.Drawing.Point(218, 202)
        Me.grp_OuvrirProjet.Name = "grp_OuvrirProjet"
        Me.grp_OuvrirProjet.Size = New System.Drawing.Size(424, 91)
        Me.grp_OuvrirProjet.TabIndex = 41
        Me.grp_OuvrirProjet.TabStop = False
        Me.grp_OuvrirProjet.Text = "grp_OuvrirProjet"
        '
        'opt_Open
        '
        Me.opt_Open.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.opt_Open.Appearance = System.Windows.Forms.Appearance.Button
        Me.opt_Open.Location = New System.Drawing.Point(6, 36)
        Me.opt_Open.Name = "opt_Open"
        Me.opt_Open.Size = New System.Drawing.Size(410, 24)
        Me.opt_Open.TabIndex = 0
        Me.opt_Open.TabStop = True
        Me.opt_Open.Text = "opt_Open"
        Me.opt_Open.UseVisualStyleBackColor = True
        '
        'OpenFileDialogMain
        '
        Me.OpenFileDialogMain.FileName = "OpenFileDialog1"
        '
        'Frm_ChoixDemarrage
        '
        Me.AcceptButton = Me.cmd_Valider
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(655, 335)
        Me.Controls.Add(Me.grp_OuvrirProjet)
        Me.Controls.Add(Me.cmd_Annuler)
        Me.Controls.Add(Me.cmd_Valider)
        Me.Controls.Add(Me.chk_AfficherAuDemmarrage)
        Me.Controls.Add(Me.grp_NouveauProjet)
        Me.Controls.Add(Me.grp_ProjetsRecents)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_ChoixDemarrage"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Frm_ChoixDemarrage"
        Me.grp_NouveauProjet.ResumeLayout(False)
        Me.grp_OuvrirProjet.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grp_ProjetsRecents As System.Windows.Forms.GroupBox
    Friend WithEvents grp_NouveauProjet As System.Windows.Forms.GroupBox
    Friend WithEvents opt_Building As System.Windows.Forms.RadioButton
    Friend WithEvents opt_Bridge As System.Windows.Forms.RadioButton
    Friend WithEvents opt_Previous As System.Windows.Forms.RadioButton
    Friend WithEvents chk_AfficherAuDemmarrage As System.Windows.Forms.CheckBox
    Friend WithEvents cmd_Annuler As System.Windows.Forms.Button
    Friend WithEvents cmd_Valider As System.Windows.Forms.Button
    Friend WithEvents grp_OuvrirProjet As System.Windows.Forms.GroupBox
    Friend WithEvents opt_Open As System.Windows.Forms.RadioButton
    Friend WithEvents OpenFileDialogMain As System.Windows.Forms.OpenFileDialog
End Class
