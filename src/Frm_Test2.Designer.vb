<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Test2
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.cmbTest = New System.Windows.Forms.ComboBox()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.txtTest = New System.Windows.Forms.TextBox()
        Me.VScrollBar1 = New System.Windows.Forms.VScrollBar()
        Me.txt_Value = New System.Windows.Forms.TextBox()
        Me.txt_Min = New System.Windows.Forms.TextBox()
        Me.Minimum = New System.Windows.Forms.Label()
        Me.Maximum = New System.Windows.Forms.Label()
        Me.txt_Maximum = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_SmallChange = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_LargeChange = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'cmbTest
        '
        Me.cmbTest.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbTest.FormattingEnabled = True
        Me.cmbTest.Location = New System.Drawing.Point(70, 35)
        Me.cmbTest.Name = "cmbTest"
        Me.cmbTest.Size = New System.Drawing.Size(19, 21)
        Me.cmbTest.TabIndex = 0
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
        '
        'txtTest
        '
        Me.txtTest.Location = New System.Drawing.Point(12, 62)
        Me.txtTest.Name = "txtTest"
        Me.txtTest.Size = New System.Drawing.Size(127, 20)
        Me.txtTest.TabIndex = 3
        Me.txtTest.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'VScrollBar1
        '
        Me.VScrollBar1.Location = New System.Drawing.Point(461, 13)
        Me.VScrollBar1.Name = "VScrollBar1"
        Me.VScrollBar1.Size = New System.Drawing.Size(16, 271)
        Me.VScrollBar1.TabIndex = 4
        '
        'txt_Value
        '
        Me.txt_Value.Location = New System.Drawing.Point(542, 154)
        Me.txt_Value.Name = "txt_Value"
        Me.txt_Value.Size = New System.Drawing.Size(100, 20)
        Me.txt_Value.TabIndex = 5
        '
        'txt_Min
        '
        Me.txt_Min.Location = New System.Drawing.Point(352, 35)
        Me.txt_Min.Name = "txt_Min"
        Me.txt_Min.Size = New System.Drawing.Size(83, 20)
        Me.txt_Min.TabIndex = 6
        '
        'Minimum
        '
        Me.Minimum.AutoSize = True
        Me.Minimum.Location = New System.Drawing.Point(293, 38)
        Me.Minimum.Name = "Minimum"
        Me.Minimum.Size = New System.Drawing.Size(48, 13)
        Me.Minimum.TabIndex = 7
        Me.Minimum.Text = "Minimum"
        '
        'Maximum
        '
        Me.Maximum.AutoSize = True
        Me.Maximum.Location = New System.Drawing.Point(293, 65)
        Me.Maximum.Name = "Maximum"
        Me.Maximum.Size = New System.Drawing.Size(51, 13)
        Me.Maximum.TabIndex = 9
        Me.Maximum.Text = "Maximum"
        '
        'txt_Maximum
        '
        Me.txt_Maximum.Location = New System.Drawing.Point(352, 62)
        Me.txt_Maximum.Name = "txt_Maximum"
        Me.txt_Maximum.Size = New System.Drawing.Size(83, 20)
        Me.txt_Maximum.TabIndex = 8
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(277, 91)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 13)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "SmallChange"
        '
        'txt_SmallChange
        '
        Me.txt_SmallChange.Location = New System.Drawing.Point(352, 88)
        Me.txt_SmallChange.Name = "txt_SmallChange"
        Me.txt_SmallChange.Size = New System.Drawing.Size(83, 20)
        Me.txt_SmallChange.TabIndex = 10
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(277, 117)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 13)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "LargeChange"
        '
        'txt_LargeChange
        '
        Me.txt_LargeChange.Location = New System.Drawing.Point(352, 114)
        Me.txt_LargeChange.Name = "txt_LargeChange"
        Me.txt_LargeChange.Size = New System.Drawing.Size(83, 20)
        Me.txt_LargeChange.TabIndex = 12
        '
        'Frm_Test2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(725, 297)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txt_LargeChange)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txt_SmallChange)
        Me.Controls.Add(Me.Maximum)
        Me.Controls.Add(Me.txt_Maximum)
        Me.Controls.Add(Me.Minimum)
        Me.Controls.Add(Me.txt_Min)
        Me.Controls.Add(Me.txt_Value)
        Me.Controls.Add(Me.VScrollBar1)
        Me.Controls.Add(Me.txtTest)
        Me.Controls.Add(Me.cmbTest)
        Me.Name = "Frm_Test2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Frm_Test2"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmbTest As System.Windows.Forms.ComboBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents txtTest As System.Windows.Forms.TextBox
    Friend WithEvents VScrollBar1 As System.Windows.Forms.VScrollBar
    Friend WithEvents txt_Value As System.Windows.Forms.TextBox
    Friend WithEvents txt_Min As System.Windows.Forms.TextBox
    Friend WithEvents Minimum As System.Windows.Forms.Label
    Friend WithEvents Maximum As System.Windows.Forms.Label
    Friend WithEvents txt_Maximum As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_SmallChange As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_LargeChange As System.Windows.Forms.TextBox
End Class
