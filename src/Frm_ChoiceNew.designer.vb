<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_ChoiceNew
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_ChoiceNew))
        Me.opt_Batiment = New System.Windows.Forms.RadioButton
        Me.opt_Pont = New System.Windows.Forms.RadioButton
        Me.cmd_Annuler = New System.Windows.Forms.Button
        Me.cmd_Valider = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'opt_Batiment
        '
        Me.opt_Batiment.Appearance = System.Windows.Forms.Appearance.Button
        Me.opt_Batiment.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt_Batiment.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.opt_Batiment.Image = CType(resources.GetObject("opt_Batiment.Image"), System.Drawing.Image)
        Me.opt_Batiment.Location = New System.Drawing.Point(12, 12)
        Me.opt_Batiment.Name = "opt_Batiment"
        Me.opt_Batiment.Size = New System.Drawing.Size(382, 275)
        Me.opt_Batiment.TabIndex = 0
        Me.opt_Batiment.TabStop = True
        Me.opt_Batiment.Text = "opt_Batiment"
        Me.opt_Batiment.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.opt_Batiment.UseVisualStyleBackColor = True
        '
        'opt_Pont
        '
        Me.opt_Pont.Appearance = System.Windows.Forms.Appearance.Button
        Me.opt_Pont.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt_Pont.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.opt_Pont.Image = CType(resources.GetObject("opt_Pont.Image"), System.Drawing.Image)
        Me.opt_Pont.Location = New System.Drawing.Point(400, 12)
        Me.opt_Pont.Name = "opt_Pont"
        Me.opt_Pont.Size = New System.Drawing.Size(382, 275)
        Me.opt_Pont.TabIndex = 1
        Me.opt_Pont.TabStop = True
        Me.opt_Pont.Text = "opt_Pont"
        Me.opt_Pont.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.opt_Pont.UseVisualStyleBackColor = True
        '
        'cmd_Annuler
        '
        Me.cmd_Annuler.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd_Annuler.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmd_Annuler.Location = New System.Drawing.Point(700, 300)
        Me.cmd_Annuler.Name = "cmd_Annuler"
        Me.cmd_Annuler.Size = New System.Drawing.Size(82, 24)
        Me.cmd_Annuler.TabIndex = 38
        Me.cmd_Annuler.Text = "cmd_Annuler"
        Me.cmd_Annuler.UseVisualStyleBackColor = True
        '
        'cmd_Valider
        '
        Me.cmd_Valider.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd_Valider.Location = New System.Drawing.Point(612, 300)
        Me.cmd_Valider.Name = "cmd_Valider"
        Me.cmd_Valider.Size = New System.Drawing.Size(82, 24)
        Me.cmd_Valider.TabIndex = 37
        Me.cmd_Valider.Text = "cmd_Valider"
        Me.cmd_Valider.UseVisualStyleBackColor = True
        '
        'Frm_ChoiceNew
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(796, 336)
        Me.Controls.Add(Me.cmd_Annuler)
        Me.Controls.Add(Me.cmd_Valider)
        Me.Controls.Add(Me.opt_Pont)
        Me.Controls.Add(Me.opt_Batiment)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_ChoiceNew"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Frm_ChoiceNew"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents opt_Batiment As System.Windows.Forms.RadioButton
    Friend WithEvents opt_Pont As System.Windows.Forms.RadioButton
    Friend WithEvents cmd_Annuler As System.Windows.Forms.Button
    Friend WithEvents cmd_Valider As System.Windows.Forms.Button
End Class
