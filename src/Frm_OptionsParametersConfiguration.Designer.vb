<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_OptionsParametersConfiguration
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
        Me.cmd_Annuler = New System.Windows.Forms.Button
        Me.cmd_Valider = New System.Windows.Forms.Button
        Me.Grp_Open = New System.Windows.Forms.GroupBox
        Me.Opt_File = New System.Windows.Forms.RadioButton
        Me.Opt_Default = New System.Windows.Forms.RadioButton
        Me.img_Travail = New System.Windows.Forms.PictureBox
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog
        Me.Grp_Open.SuspendLayout()
        CType(Me.img_Travail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmd_Annuler
        '
        Me.cmd_Annuler.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd_Annuler.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmd_Annuler.Location = New System.Drawing.Point(372, 144)
        Me.cmd_Annuler.Name = "cmd_Annuler"
        Me.cmd_Annuler.Size = New System.Drawing.Size(82, 24)
        Me.cmd_Annuler.TabIndex = 38
        Me.cmd_Annuler.Text = "cmd_Annuler"
        Me.cmd_Annuler.UseVisualStyleBackColor = True
        '
        'cmd_Valider
        '
        Me.cmd_Valider.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd_Valider.Location = New System.Drawing.Point(284, 144)
        Me.cmd_Valider.Name = "cmd_Valider"
        Me.cmd_Valider.Size = New System.Drawing.Size(82, 24)
        Me.cmd_Valider.TabIndex = 37
        Me.cmd_Valider.Text = "cmd_Valider"
        Me.cmd_Valider.UseVisualStyleBackColor = True
        '
        'Grp_Open
        '
        Me.Grp_Open.Controls.Add(Me.img_Travail)
        Me.Grp_Open.Controls.Add(Me.Opt_File)
        Me.Grp_Open.Controls.Add(Me.Opt_Default)
        Me.Grp_Open.Location = New System.Drawing.Point(12, 12)
        Me.Grp_Open.Name = "Grp_Open"
        Me.Grp_Open.Size = New System.Drawing.Size(442, 117)
        Me.Grp_Open.TabIndex = 41
        Me.Grp_Open.TabStop = False
        Me.Grp_Open.Text = "GroupBox1"
        '
        'Opt_File
        '
        Me.Opt_File.AutoSize = True
        Me.Opt_File.Location = New System.Drawing.Point(19, 53)
        Me.Opt_File.Name = "Opt_File"
        Me.Opt_File.Size = New System.Drawing.Size(64, 17)
        Me.Opt_File.TabIndex = 42
        Me.Opt_File.TabStop = True
        Me.Opt_File.Text = "Opt_File"
        Me.Opt_File.UseVisualStyleBackColor = True
        '
        'Opt_Default
        '
        Me.Opt_Default.AutoSize = True
        Me.Opt_Default.Location = New System.Drawing.Point(19, 30)
        Me.Opt_Default.Name = "Opt_Default"
        Me.Opt_Default.Size = New System.Drawing.Size(82, 17)
        Me.Opt_Default.TabIndex = 41
        Me.Opt_Default.TabStop = True
        Me.Opt_Default.Text = "Opt_Default"
        Me.Opt_Default.UseVisualStyleBackColor = True
        '
        'img_Travail
        '
        Me.img_Travail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.img_Travail.Cursor = System.Windows.Forms.Cursors.Hand
        Me.img_Travail.Location = New System.Drawing.Point(35, 76)
        Me.img_Travail.Name = "img_Travail"
        Me.img_Travail.Size = New System.Drawing.Size(401, 21)
        Me.img_Travail.TabIndex = 43
        Me.img_Travail.TabStop = False
        '
        'OpenFileDialog
        '
        Me.OpenFileDialog.FileName = "OpenFileDialog1"
        '
        'Frm_OptionsParametersConfiguration
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(466, 180)
        Me.Controls.Add(Me.Grp_Open)
        Me.Controls.Add(Me.cmd_Annuler)
        Me.Controls.Add(Me.cmd_Valider)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_OptionsParametersConfiguration"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "OptionsParametersConfiguration"
        Me.Grp_Open.ResumeLayout(False)
        Me.Grp_Open.PerformLayout()
        CType(Me.img_Travail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmd_Annuler As System.Windows.Forms.Button
    Friend WithEvents cmd_Valider As System.Windows.Forms.Button
    Friend WithEvents Grp_Open As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_File As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_Default As System.Windows.Forms.RadioButton
    Friend WithEvents img_Travail As System.Windows.Forms.PictureBox
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
End Class
