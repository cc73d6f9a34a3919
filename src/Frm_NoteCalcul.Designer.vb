<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_NoteCalcul
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnl_Barre = New System.Windows.Forms.Panel
        Me.cmd_Precedent = New System.Windows.Forms.Button
        Me.cmd_Suivant = New System.Windows.Forms.Button
        Me.etq_Page = New System.Windows.Forms.Label
        Me.cmd_Fermer = New System.Windows.Forms.Button
        Me.pnl_Page = New System.Windows.Forms.Panel
        Me.img_Page = New System.Windows.Forms.PictureBox
        Me.pnl_Barre.SuspendLayout()
        Me.pnl_Page.SuspendLayout()
        CType(Me.img_Page, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnl_Barre
        '
        Me.pnl_Barre.Controls.Add(Me.cmd_Precedent)
        Me.pnl_Barre.Controls.Add(Me.cmd_Suivant)
        Me.pnl_Barre.Controls.Add(Me.etq_Page)
        Me.pnl_Barre.Controls.Add(Me.cmd_Fermer)
        Me.pnl_Barre.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnl_Barre.Location = New System.Drawing.Point(0, 0)
        Me.pnl_Barre.Name = "pnl_Barre"
        Me.pnl_Barre.Size = New System.Drawing.Size(900, 36)
        Me.pnl_Barre.TabIndex = 0
        '
        'cmd_Precedent
        '
        Me.cmd_Precedent.Location = New System.Drawing.Point(8, 6)
        Me.cmd_Precedent.Name = "cmd_Precedent"
        Me.cmd_Precedent.Size = New System.Drawing.Size(90, 24)
        Me.cmd_Precedent.TabIndex = 0
        Me.cmd_Precedent.Text = "<"
        Me.cmd_Precedent.UseVisualStyleBackColor = True
        '
        'cmd_Suivant
        '
        Me.cmd_Suivant.Location = New System.Drawing.Point(104, 6)
        Me.cmd_Suivant.Name = "cmd_Suivant"
        Me.cmd_Suivant.Size = New System.Drawing.Size(90, 24)
        Me.cmd_Suivant.TabIndex = 1
        Me.cmd_Suivant.Text = ">"
        Me.cmd_Suivant.UseVisualStyleBackColor = True
        '
        'etq_Page
        '
        Me.etq_Page.AutoSize = True
        Me.etq_Page.Location = New System.Drawing.Point(210, 11)
        Me.etq_Page.Name = "etq_Page"
        Me.etq_Page.Size = New System.Drawing.Size(40, 13)
        Me.etq_Page.TabIndex = 2
        Me.etq_Page.Text = "1 / 1"
        '
        'cmd_Fermer
        '
        Me.cmd_Fermer.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd_Fermer.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmd_Fermer.Location = New System.Drawing.Point(802, 6)
        Me.cmd_Fermer.Name = "cmd_Fermer"
        Me.cmd_Fermer.Size = New System.Drawing.Size(90, 24)
        Me.cmd_Fermer.TabIndex = 3
        Me.cmd_Fermer.Text = "Close"
        Me.cmd_Fermer.UseVisualStyleBackColor = True
        '
        'pnl_Page
        '
        Me.pnl_Page.AutoScroll = True
        Me.pnl_Page.BackColor = System.Drawing.Color.Gray
        Me.pnl_Page.Controls.Add(Me.img_Page)
        Me.pnl_Page.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl_Page.Location = New System.Drawing.Point(0, 36)
        Me.pnl_Page.Name = "pnl_Page"
        Me.pnl_Page.Size = New System.Drawing.Size(900, 714)
        Me.pnl_Page.TabIndex = 1
        '
        'img_Page
        '
        Me.img_Page.Location = New System.Drawing.Point(16, 10)
        Me.img_Page.Name = "img_Page"
        Me.img_Page.Size = New System.Drawing.Size(850, 1202)
        Me.img_Page.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.img_Page.TabIndex = 0
        Me.img_Page.TabStop = False
        '
        'Frm_NoteCalcul
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmd_Fermer
        Me.ClientSize = New System.Drawing.Size(900, 750)
        Me.Controls.Add(Me.pnl_Page)
        Me.Controls.Add(Me.pnl_Barre)
        Me.Name = "Frm_NoteCalcul"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Frm_NoteCalcul"
        Me.pnl_Barre.ResumeLayout(False)
        Me.pnl_Barre.PerformLayout()
        Me.pnl_Page.ResumeLayout(False)
        Me.pnl_Page.PerformLayout()
        CType(Me.img_Page, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnl_Barre As System.Windows.Forms.Panel
    Friend WithEvents cmd_Precedent As System.Windows.Forms.Button
    Friend WithEvents cmd_Suivant As System.Windows.Forms.Button
    Friend WithEvents etq_Page As System.Windows.Forms.Label
    Friend WithEvents cmd_Fermer As System.Windows.Forms.Button
    Friend WithEvents pnl_Page As System.Windows.Forms.Panel
    Friend WithEvents img_Page As System.Windows.Forms.PictureBox
End Class
