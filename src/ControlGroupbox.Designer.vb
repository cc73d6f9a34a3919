<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ControlGroupbox
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.etq_GainUnit = New System.Windows.Forms.Label()
        Me.etq_Gain = New System.Windows.Forms.Label()
        Me.etq_DaysList = New System.Windows.Forms.Label()
        Me.txt_gain3 = New System.Windows.Forms.TextBox()
        Me.txt_gain2 = New System.Windows.Forms.TextBox()
        Me.txt_gain1 = New System.Windows.Forms.TextBox()
        Me.txt_until3 = New System.Windows.Forms.TextBox()
        Me.txt_until2 = New System.Windows.Forms.TextBox()
        Me.txt_until1 = New System.Windows.Forms.TextBox()
        Me.txt_from3 = New System.Windows.Forms.TextBox()
        Me.txt_from2 = New System.Windows.Forms.TextBox()
        Me.txt_from1 = New System.Windows.Forms.TextBox()
        Me.etq_Days = New System.Windows.Forms.Label()
        Me.etq_until3 = New System.Windows.Forms.Label()
        Me.etq_kitch = New System.Windows.Forms.Label()
        Me.etq_until2 = New System.Windows.Forms.Label()
        Me.etq_hours = New System.Windows.Forms.Label()
        Me.etq_until1 = New System.Windows.Forms.Label()
        Me.etq_From1 = New System.Windows.Forms.Label()
        Me.etq_From3 = New System.Windows.Forms.Label()
        Me.etq_From2 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'etq_GainUnit
        '
        Me.etq_GainUnit.AutoSize = True
        Me.etq_GainUnit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.etq_GainUnit.Location = New System.Drawing.Point(323, 23)
        Me.etq_GainUnit.MinimumSize = New System.Drawing.Size(60, 20)
        Me.etq_GainUnit.Name = "etq_GainUnit"
        Me.etq_GainUnit.Size = New System.Drawing.Size(60, 20)
        Me.etq_GainUnit.TabIndex = 42
        Me.etq_GainUnit.Text = "etq_Gain"
        '
        'etq_Gain
        '
        Me.etq_Gain.AutoSize = True
        Me.etq_Gain.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.etq_Gain.Location = New System.Drawing.Point(323, 3)
        Me.etq_Gain.MinimumSize = New System.Drawing.Size(60, 20)
        Me.etq_Gain.Name = "etq_Gain"
        Me.etq_Gain.Size = New System.Drawing.Size(60, 20)
        Me.etq_Gain.TabIndex = 41
        Me.etq_Gain.Text = "etq_Gain"
        '
        'etq_DaysList
        '
        Me.etq_DaysList.AutoSize = True
        Me.etq_DaysList.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.etq_DaysList.Location = New System.Drawing.Point(3, 43)
        Me.etq_DaysList.MaximumSize = New System.Drawing.Size(80, 0)
        Me.etq_DaysList.MinimumSize = New System.Drawing.Size(80, 60)
        Me.etq_DaysList.Name = "etq_DaysList"
        Me.etq_DaysList.Size = New System.Drawing.Size(80, 60)
        Me.etq_DaysList.TabIndex = 40
        Me.etq_DaysList.Text = "etq_DaysList"
        '
        'txt_gain3
        '
        Me.txt_gain3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_gain3.Location = New System.Drawing.Point(323, 83)
        Me.txt_gain3.MinimumSize = New System.Drawing.Size(60, 20)
        Me.txt_gain3.Name = "txt_gain3"
        Me.txt_gain3.Size = New System.Drawing.Size(60, 20)
        Me.txt_gain3.TabIndex = 39
        '
        'txt_gain2
        '
        Me.txt_gain2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_gain2.Location = New System.Drawing.Point(323, 63)
        Me.txt_gain2.MinimumSize = New System.Drawing.Size(60, 20)
        Me.txt_gain2.Name = "txt_gain2"
        Me.txt_gain2.Size = New System.Drawing.Size(60, 20)
        Me.txt_gain2.TabIndex = 38
        '
        'txt_gain1
        '
        Me.txt_gain1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_gain1.Location = New System.Drawing.Point(323, 43)
        Me.txt_gain1.MinimumSize = New System.Drawing.Size(60, 20)
        Me.txt_gain1.Name = "txt_gain1"
        Me.txt_gain1.Size = New System.Drawing.Size(60, 20)
        Me.txt_gain1.TabIndex = 37
        '
        'txt_until3
        '
        Me.txt_until3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_until3.Location = New System.Drawing.Point(263, 83)
        Me.txt_until3.MinimumSize = New System.Drawing.Size(60, 20)
        Me.txt_until3.Name = "txt_until3"
        Me.txt_until3.Size = New System.Drawing.Size(60, 20)
        Me.txt_until3.TabIndex = 36
        '
        'txt_until2
        '
        Me.txt_until2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_until2.Location = New System.Drawing.Point(263, 63)
        Me.txt_until2.MinimumSize = New System.Drawing.Size(60, 20)
        Me.txt_until2.Name = "txt_until2"
        Me.txt_until2.Size = New System.Drawing.Size(60, 20)
        Me.txt_until2.TabIndex = 35
        '
        'txt_until1
        '
        Me.txt_until1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_until1.Location = New System.Drawing.Point(263, 43)
        Me.txt_until1.MinimumSize = New System.Drawing.Size(60, 20)
        Me.txt_until1.Name = "txt_until1"
        Me.txt_until1.Size = New System.Drawing.Size(60, 20)
        Me.txt_until1.TabIndex = 34
        '
        'txt_from3
        '
        Me.txt_from3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_from3.Location = New System.Drawing.Point(143, 83)
        Me.txt_from3.MinimumSize = New System.Drawing.Size(60, 20)
        Me.txt_from3.Name = "txt_from3"
        Me.txt_from3.Size = New System.Drawing.Size(60, 20)
        Me.txt_from3.TabIndex = 33
        '
        'txt_from2
        '
        Me.txt_from2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_from2.Location = New System.Drawing.Point(143, 63)
        Me.txt_from2.MinimumSize = New System.Drawing.Size(60, 20)
        Me.txt_from2.Name = "txt_from2"
        Me.txt_from2.Size = New System.Drawing.Size(60, 20)
        Me.txt_from2.TabIndex = 32
        '
        'txt_from1
        '
        Me.txt_from1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_from1.Location = New System.Drawing.Point(143, 43)
        Me.txt_from1.MinimumSize = New System.Drawing.Size(60, 20)
        Me.txt_from1.Name = "txt_from1"
        Me.txt_from1.Size = New System.Drawing.Size(60, 20)
        Me.txt_from1.TabIndex = 31
        '
        'etq_Days
        '
        Me.etq_Days.AutoSize = True
        Me.etq_Days.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.etq_Days.Location = New System.Drawing.Point(3, 3)
        Me.etq_Days.MinimumSize = New System.Drawing.Size(80, 40)
        Me.etq_Days.Name = "etq_Days"
        Me.etq_Days.Size = New System.Drawing.Size(80, 40)
        Me.etq_Days.TabIndex = 22
        Me.etq_Days.Text = "etq_Days"
        '
        'etq_until3
        '
        Me.etq_until3.AutoSize = True
        Me.etq_until3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.etq_until3.Location = New System.Drawing.Point(203, 83)
        Me.etq_until3.MinimumSize = New System.Drawing.Size(60, 20)
        Me.etq_until3.Name = "etq_until3"
        Me.etq_until3.Size = New System.Drawing.Size(60, 20)
        Me.etq_until3.TabIndex = 30
        Me.etq_until3.Text = "etq_until3"
        '
        'etq_kitch
        '
        Me.etq_kitch.AutoSize = True
        Me.etq_kitch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.etq_kitch.Location = New System.Drawing.Point(83, 3)
        Me.etq_kitch.MinimumSize = New System.Drawing.Size(240, 20)
        Me.etq_kitch.Name = "etq_kitch"
        Me.etq_kitch.Size = New System.Drawing.Size(240, 20)
        Me.etq_kitch.TabIndex = 23
        Me.etq_kitch.Text = "etq_kitch"
        '
        'etq_until2
        '
        Me.etq_until2.AutoSize = True
        Me.etq_until2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.etq_until2.Location = New System.Drawing.Point(203, 63)
        Me.etq_until2.MinimumSize = New System.Drawing.Size(60, 20)
        Me.etq_until2.Name = "etq_until2"
        Me.etq_until2.Size = New System.Drawing.Size(60, 20)
        Me.etq_until2.TabIndex = 29
        Me.etq_until2.Text = "etq_until2"
        '
        'etq_hours
        '
        Me.etq_hours.AutoSize = True
        Me.etq_hours.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.etq_hours.Location = New System.Drawing.Point(83, 23)
        Me.etq_hours.MinimumSize = New System.Drawing.Size(240, 20)
        Me.etq_hours.Name = "etq_hours"
        Me.etq_hours.Size = New System.Drawing.Size(240, 20)
        Me.etq_hours.TabIndex = 24
        Me.etq_hours.Text = "etq_hours"
        '
        'etq_until1
        '
        Me.etq_until1.AutoSize = True
        Me.etq_until1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.etq_until1.Location = New System.Drawing.Point(203, 43)
        Me.etq_until1.MinimumSize = New System.Drawing.Size(60, 20)
        Me.etq_until1.Name = "etq_until1"
        Me.etq_until1.Size = New System.Drawing.Size(60, 20)
        Me.etq_until1.TabIndex = 28
        Me.etq_until1.Text = "etq_until1"
        '
        'etq_From1
        '
        Me.etq_From1.AutoSize = True
        Me.etq_From1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.etq_From1.Location = New System.Drawing.Point(83, 43)
        Me.etq_From1.MinimumSize = New System.Drawing.Size(60, 20)
        Me.etq_From1.Name = "etq_From1"
        Me.etq_From1.Size = New System.Drawing.Size(60, 20)
        Me.etq_From1.TabIndex = 25
        Me.etq_From1.Text = "etq_From1"
        '
        'etq_From3
        '
        Me.etq_From3.AutoSize = True
        Me.etq_From3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.etq_From3.Location = New System.Drawing.Point(83, 83)
        Me.etq_From3.MinimumSize = New System.Drawing.Size(60, 20)
        Me.etq_From3.Name = "etq_From3"
        Me.etq_From3.Size = New System.Drawing.Size(60, 20)
        Me.etq_From3.TabIndex = 27
        Me.etq_From3.Text = "etq_From3"
        '
        'etq_From2
        '
        Me.etq_From2.AutoSize = True
        Me.etq_From2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.etq_From2.Location = New System.Drawing.Point(83, 63)
        Me.etq_From2.MinimumSize = New System.Drawing.Size(60, 20)
        Me.etq_From2.Name = "etq_From2"
        Me.etq_From2.Size = New System.Drawing.Size(60, 20)
        Me.etq_From2.TabIndex = 26
        Me.etq_From2.Text = "etq_From2"
        '
        'ControlGroupbox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.etq_GainUnit)
        Me.Controls.Add(Me.etq_Gain)
        Me.Controls.Add(Me.etq_DaysList)
        Me.Controls.Add(Me.txt_gain3)
        Me.Controls.Add(Me.txt_gain2)
        Me.Controls.Add(Me.txt_gain1)
        Me.Controls.Add(Me.txt_until3)
        Me.Controls.Add(Me.txt_until2)
        Me.Controls.Add(Me.txt_until1)
        Me.Controls.Add(Me.txt_from3)
        Me.Controls.Add(Me.txt_from2)
        Me.Controls.Add(Me.txt_from1)
        Me.Controls.Add(Me.etq_Days)
        Me.Controls.Add(Me.etq_until3)
        Me.Controls.Add(Me.etq_kitch)
        Me.Controls.Add(Me.etq_until2)
        Me.Controls.Add(Me.etq_hours)
        Me.Controls.Add(Me.etq_until1)
        Me.Controls.Add(Me.etq_From1)
        Me.Controls.Add(Me.etq_From3)
        Me.Controls.Add(Me.etq_From2)
        Me.Name = "ControlGroupbox"
        Me.Size = New System.Drawing.Size(386, 106)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents etq_GainUnit As System.Windows.Forms.Label
    Friend WithEvents etq_Gain As System.Windows.Forms.Label
    Friend WithEvents etq_DaysList As System.Windows.Forms.Label
    Friend WithEvents txt_gain3 As System.Windows.Forms.TextBox
    Friend WithEvents txt_gain2 As System.Windows.Forms.TextBox
    Friend WithEvents txt_gain1 As System.Windows.Forms.TextBox
    Friend WithEvents txt_until3 As System.Windows.Forms.TextBox
    Friend WithEvents txt_until2 As System.Windows.Forms.TextBox
    Friend WithEvents txt_until1 As System.Windows.Forms.TextBox
    Friend WithEvents txt_from3 As System.Windows.Forms.TextBox
    Friend WithEvents txt_from2 As System.Windows.Forms.TextBox
    Friend WithEvents txt_from1 As System.Windows.Forms.TextBox
    Friend WithEvents etq_Days As System.Windows.Forms.Label
    Friend WithEvents etq_until3 As System.Windows.Forms.Label
    Friend WithEvents etq_kitch As System.Windows.Forms.Label
    Friend WithEvents etq_until2 As System.Windows.Forms.Label
    Friend WithEvents etq_hours As System.Windows.Forms.Label
    Friend WithEvents etq_until1 As System.Windows.Forms.Label
    Friend WithEvents etq_From1 As System.Windows.Forms.Label
    Friend WithEvents etq_From3 As System.Windows.Forms.Label
    Friend WithEvents etq_From2 As System.Windows.Forms.Label

End Class
