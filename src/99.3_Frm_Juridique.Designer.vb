<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Juridique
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Juridique))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPageUK = New System.Windows.Forms.TabPage()
        Me.rtb_EnglishW = New System.Windows.Forms.RichTextBox()
        Me.TabPageF = New System.Windows.Forms.TabPage()
        Me.rtb_FrancaisW = New System.Windows.Forms.RichTextBox()
        Me.TabPageDE = New System.Windows.Forms.TabPage()
        Me.rtb_DeutschW = New System.Windows.Forms.RichTextBox()
        Me.Btn_Accepter = New System.Windows.Forms.Button()
        Me.Btn_Quitter = New System.Windows.Forms.Button()
        Me.TabPageES = New System.Windows.Forms.TabPage()
        Me.rtb_SpanishW = New System.Windows.Forms.RichTextBox()
        Me.TabControl1.SuspendLayout()
        Me.TabPageUK.SuspendLayout()
        Me.TabPageF.SuspendLayout()
        Me.TabPageDE.SuspendLayout()
        Me.TabPageES.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPageUK)
        Me.TabControl1.Controls.Add(Me.TabPageF)
        Me.TabControl1.Controls.Add(Me.TabPageDE)
        Me.TabControl1.Controls.Add(Me.TabPageES)
        Me.TabControl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.TabControl1.ItemSize = New System.Drawing.Size(130, 18)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(534, 431)
        Me.TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabControl1.TabIndex = 0
        '
        'TabPageUK
        '
        Me.TabPageUK.Controls.Add(Me.rtb_EnglishW)
        Me.TabPageUK.Location = New System.Drawing.Point(4, 22)
        Me.TabPageUK.Name = "TabPageUK"
        Me.TabPageUK.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageUK.Size = New System.Drawing.Size(526, 405)
        Me.TabPageUK.TabIndex = 0
        Me.TabPageUK.Text = "TabPageUK"
        Me.TabPageUK.UseVisualStyleBackColor = True
        '
        'rtb_EnglishW
        '
        Me.rtb_EnglishW.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtb_EnglishW.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtb_EnglishW.Location = New System.Drawing.Point(3, 20)
        Me.rtb_EnglishW.Name = "rtb_EnglishW"
        Me.rtb_EnglishW.Size = New System.Drawing.Size(520, 382)
        Me.rtb_EnglishW.TabIndex = 0
        Me.rtb_EnglishW.Text = ""
        '
        'TabPageF
        '
        Me.TabPageF.Controls.Add(Me.rtb_FrancaisW)
        Me.TabPageF.Location = New System.Drawing.Point(4, 22)
        Me.TabPageF.Name = "TabPageF"
        Me.TabPageF.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageF.Size = New System.Drawing.Size(526, 405)
        Me.TabPageF.TabIndex = 1
        Me.TabPageF.Text = "TabPageF"
        Me.TabPageF.UseVisualStyleBackColor = True
        '
        'rtb_FrancaisW
        '
        Me.rtb_FrancaisW.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtb_FrancaisW.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtb_FrancaisW.Location = New System.Drawing.Point(3, 16)
        Me.rtb_FrancaisW.Name = "rtb_FrancaisW"
        Me.rtb_FrancaisW.Size = New System.Drawing.Size(520, 386)
        Me.rtb_FrancaisW.TabIndex = 1
        Me.rtb_FrancaisW.Text = ""
        '
        'TabPageDE
        '
        Me.TabPageDE.Controls.Add(Me.rtb_DeutschW)
        Me.TabPageDE.Location = New System.Drawing.Point(4, 22)
        Me.TabPageDE.Name = "TabPageDE"
        Me.TabPageDE.Size = New System.Drawing.Size(526, 405)
        Me.TabPageDE.TabIndex = 2
        Me.TabPageDE.Text = "TabPageDE"
        Me.TabPageDE.UseVisualStyleBackColor = True
        '
        'rtb_DeutschW
        '
        Me.rtb_DeutschW.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtb_DeutschW.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtb_DeutschW.Location = New System.Drawing.Point(3, 11)
        Me.rtb_DeutschW.Name = "rtb_DeutschW"
        Me.rtb_DeutschW.Size = New System.Drawing.Size(520, 382)
        Me.rtb_DeutschW.TabIndex = 1
        Me.rtb_DeutschW.Text = ""
        '
        'Btn_Accepter
        '
        Me.Btn_Accepter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Btn_Accepter.Location = New System.Drawing.Point(98, 449)
        Me.Btn_Accepter.Name = "Btn_Accepter"
        Me.Btn_Accepter.Size = New System.Drawing.Size(122, 34)
        Me.Btn_Accepter.TabIndex = 1
        Me.Btn_Accepter.Text = "Btn_Accepter"
        Me.Btn_Accepter.UseVisualStyleBackColor = True
        '
        'Btn_Quitter
        '
        Me.Btn_Quitter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btn_Quitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Btn_Quitter.Location = New System.Drawing.Point(355, 449)
        Me.Btn_Quitter.Name = "Btn_Quitter"
        Me.Btn_Quitter.Size = New System.Drawing.Size(122, 34)
        Me.Btn_Quitter.TabIndex = 2
        Me.Btn_Quitter.Text = "Btn_Quitter"
        Me.Btn_Quitter.UseVisualStyleBackColor = True
        '
        'TabPageES
        '
        Me.TabPageES.Controls.Add(Me.rtb_SpanishW)
        Me.TabPageES.Location = New System.Drawing.Point(4, 22)
        Me.TabPageES.Name = "TabPageES"
        Me.TabPageES.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageES.Size = New System.Drawing.Size(526, 405)
        Me.TabPageES.TabIndex = 3
        Me.TabPageES.Text = "TabPageES"
        Me.TabPageES.UseVisualStyleBackColor = True
        '
        'rtb_SpanishW
        '
        Me.rtb_SpanishW.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtb_SpanishW.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtb_SpanishW.Location = New System.Drawing.Point(3, 11)
        Me.rtb_SpanishW.Name = "rtb_SpanishW"
        Me.rtb_SpanishW.Size = New System.Drawing.Size(520, 382)
        Me.rtb_SpanishW.TabIndex = 2
        Me.rtb_SpanishW.Text = ""
        '
        'Frm_Juridique
        '
        Me.AcceptButton = Me.Btn_Accepter
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Btn_Quitter
        Me.ClientSize = New System.Drawing.Size(558, 495)
        Me.Controls.Add(Me.Btn_Quitter)
        Me.Controls.Add(Me.Btn_Accepter)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_Juridique"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Frm_Juridique"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPageUK.ResumeLayout(False)
        Me.TabPageF.ResumeLayout(False)
        Me.TabPageDE.ResumeLayout(False)
        Me.TabPageES.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPageUK As System.Windows.Forms.TabPage
    Friend WithEvents TabPageF As System.Windows.Forms.TabPage
    Friend WithEvents rtb_EnglishW As System.Windows.Forms.RichTextBox
    Friend WithEvents Btn_Accepter As System.Windows.Forms.Button
    Friend WithEvents Btn_Quitter As System.Windows.Forms.Button
    Friend WithEvents rtb_FrancaisW As System.Windows.Forms.RichTextBox
    Friend WithEvents TabPageDE As System.Windows.Forms.TabPage
    Friend WithEvents rtb_DeutschW As System.Windows.Forms.RichTextBox
    Friend WithEvents TabPageES As System.Windows.Forms.TabPage
    Friend WithEvents rtb_SpanishW As System.Windows.Forms.RichTextBox
End Class
