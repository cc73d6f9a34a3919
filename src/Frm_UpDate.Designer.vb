<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_UpDate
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
        Me.etq_Disponible = New System.Windows.Forms.Label
        Me.etq_Actuelle = New System.Windows.Forms.Label
        Me.cmd_Valider = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'etq_Disponible
        '
        Me.etq_Disponible.AutoSize = True
        Me.etq_Disponible.Location = New System.Drawing.Point(12, 15)
        Me.etq_Disponible.Name = "etq_Disponible"
        Me.etq_Disponible.Size = New System.Drawing.Size(73, 13)
        Me.etq_Disponible.TabIndex = 0
        Me.etq_Disponible.Text = "etq_Disponible"
        '
        'etq_Actuelle
        '
        Me.etq_Actuelle.AutoSize = True
        Me.etq_Actuelle.Location = New System.Drawing.Point(12, 40)
        Me.etq_Actuelle.Name = "etq_Actuelle"
        Me.etq_Actuelle.Size = New System.Drawing.Size(65, 13)
        Me.etq_Actuelle.TabIndex = 1
        Me.etq_Actuelle.Text = "etq_Actuelle"
        '
        'cmd_Valider
        '
        Me.cmd_Valider.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd_Valider.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmd_Valider.Location = New System.Drawing.Point(250, 70)
        Me.cmd_Valider.Name = "cmd_Valider"
        Me.cmd_Valider.Size = New System.Drawing.Size(82, 24)
        Me.cmd_Valider.TabIndex = 2
        Me.cmd_Valider.Text = "cmd_Valider"
        Me.cmd_Valider.UseVisualStyleBackColor = True
        '
        'Frm_UpDate
        '
        Me.AcceptButton = Me.cmd_Valider
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmd_Valider
        Me.ClientSize = New System.Drawing.Size(344, 106)
        Me.Controls.Add(Me.cmd_Valider)
        Me.Controls.Add(Me.etq_Actuelle)
        Me.Controls.Add(Me.etq_Disponible)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_UpDate"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Frm_UpDate"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents etq_Disponible As System.Windows.Forms.Label
    Friend WithEvents etq_Actuelle As System.Windows.Forms.Label
    Friend WithEvents cmd_Valider As System.Windows.Forms.Button
End Class
