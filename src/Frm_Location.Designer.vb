<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Location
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
        Me.Pan_LocationUnit = New System.Windows.Forms.Panel
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Btn_close = New System.Windows.Forms.Button
        Me.Pan_LocationVariables2 = New System.Windows.Forms.Panel
        Me.Pan_LocationLabel2 = New System.Windows.Forms.Panel
        Me.etq_month = New System.Windows.Forms.Label
        Me.etq_fsh_withW = New System.Windows.Forms.Label
        Me.etq_fsh_withS = New System.Windows.Forms.Label
        Me.etq_fsh_withE = New System.Windows.Forms.Label
        Me.etq_fsh_withN = New System.Windows.Forms.Label
        Me.etq_Isolkroof = New System.Windows.Forms.Label
        Me.etq_fH_shut = New System.Windows.Forms.Label
        Me.etq_Theta_ext = New System.Windows.Forms.Label
        Me.etq_IsolkW = New System.Windows.Forms.Label
        Me.etq_IsolkS = New System.Windows.Forms.Label
        Me.etq_IsolkN = New System.Windows.Forms.Label
        Me.etq_IsolkE = New System.Windows.Forms.Label
        Me.Pan_Location = New System.Windows.Forms.Panel
        Me.HScrollBar1 = New System.Windows.Forms.HScrollBar
        Me.Pan_LocationUnit.SuspendLayout()
        Me.Pan_LocationLabel2.SuspendLayout()
        Me.Pan_Location.SuspendLayout()
        Me.SuspendLayout()
        '
        'Pan_LocationUnit
        '
        Me.Pan_LocationUnit.Controls.Add(Me.Label56)
        Me.Pan_LocationUnit.Controls.Add(Me.Label55)
        Me.Pan_LocationUnit.Controls.Add(Me.Label14)
        Me.Pan_LocationUnit.Controls.Add(Me.Label15)
        Me.Pan_LocationUnit.Controls.Add(Me.Label21)
        Me.Pan_LocationUnit.Controls.Add(Me.Label22)
        Me.Pan_LocationUnit.Location = New System.Drawing.Point(864, 13)
        Me.Pan_LocationUnit.Name = "Pan_LocationUnit"
        Me.Pan_LocationUnit.Size = New System.Drawing.Size(35, 282)
        Me.Pan_LocationUnit.TabIndex = 43
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(2, 147)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(34, 13)
        Me.Label56.TabIndex = 6
        Me.Label56.Text = "W/m²"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(1, 124)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(34, 13)
        Me.Label55.TabIndex = 5
        Me.Label55.Text = "W/m²"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(1, 77)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(34, 13)
        Me.Label14.TabIndex = 4
        Me.Label14.Text = "W/m²"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(2, 100)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(34, 13)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "W/m²"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(2, 55)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(34, 13)
        Me.Label21.TabIndex = 1
        Me.Label21.Text = "W/m²"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(2, 33)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(18, 13)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "°C"
        '
        'Btn_close
        '
        Me.Btn_close.Location = New System.Drawing.Point(418, 341)
        Me.Btn_close.Name = "Btn_close"
        Me.Btn_close.Size = New System.Drawing.Size(132, 38)
        Me.Btn_close.TabIndex = 44
        Me.Btn_close.Text = "Btn_close"
        Me.Btn_close.UseVisualStyleBackColor = True
        '
        'Pan_LocationVariables2
        '
        Me.Pan_LocationVariables2.Location = New System.Drawing.Point(192, 13)
        Me.Pan_LocationVariables2.Name = "Pan_LocationVariables2"
        Me.Pan_LocationVariables2.Size = New System.Drawing.Size(666, 282)
        Me.Pan_LocationVariables2.TabIndex = 46
        '
        'Pan_LocationLabel2
        '
        Me.Pan_LocationLabel2.Controls.Add(Me.etq_month)
        Me.Pan_LocationLabel2.Controls.Add(Me.etq_fsh_withW)
        Me.Pan_LocationLabel2.Controls.Add(Me.etq_fsh_withS)
        Me.Pan_LocationLabel2.Controls.Add(Me.etq_fsh_withE)
        Me.Pan_LocationLabel2.Controls.Add(Me.etq_fsh_withN)
        Me.Pan_LocationLabel2.Controls.Add(Me.etq_Isolkroof)
        Me.Pan_LocationLabel2.Controls.Add(Me.etq_fH_shut)
        Me.Pan_LocationLabel2.Controls.Add(Me.etq_Theta_ext)
        Me.Pan_LocationLabel2.Controls.Add(Me.etq_IsolkW)
        Me.Pan_LocationLabel2.Controls.Add(Me.etq_IsolkS)
        Me.Pan_LocationLabel2.Controls.Add(Me.etq_IsolkN)
        Me.Pan_LocationLabel2.Controls.Add(Me.etq_IsolkE)
        Me.Pan_LocationLabel2.Location = New System.Drawing.Point(7, 15)
        Me.Pan_LocationLabel2.Name = "Pan_LocationLabel2"
        Me.Pan_LocationLabel2.Size = New System.Drawing.Size(180, 282)
        Me.Pan_LocationLabel2.TabIndex = 45
        '
        'etq_month
        '
        Me.etq_month.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_month.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.etq_month.Location = New System.Drawing.Point(5, 4)
        Me.etq_month.Name = "etq_month"
        Me.etq_month.Size = New System.Drawing.Size(173, 18)
        Me.etq_month.TabIndex = 24
        Me.etq_month.Text = "etq_month"
        Me.etq_month.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_fsh_withW
        '
        Me.etq_fsh_withW.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_fsh_withW.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.etq_fsh_withW.Location = New System.Drawing.Point(5, 257)
        Me.etq_fsh_withW.Name = "etq_fsh_withW"
        Me.etq_fsh_withW.Size = New System.Drawing.Size(173, 18)
        Me.etq_fsh_withW.TabIndex = 23
        Me.etq_fsh_withW.Text = "etq_fsh_withW"
        Me.etq_fsh_withW.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_fsh_withS
        '
        Me.etq_fsh_withS.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_fsh_withS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.etq_fsh_withS.Location = New System.Drawing.Point(3, 234)
        Me.etq_fsh_withS.Name = "etq_fsh_withS"
        Me.etq_fsh_withS.Size = New System.Drawing.Size(173, 18)
        Me.etq_fsh_withS.TabIndex = 22
        Me.etq_fsh_withS.Text = "etq_fsh_withS"
        Me.etq_fsh_withS.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_fsh_withE
        '
        Me.etq_fsh_withE.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_fsh_withE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.etq_fsh_withE.Location = New System.Drawing.Point(5, 211)
        Me.etq_fsh_withE.Name = "etq_fsh_withE"
        Me.etq_fsh_withE.Size = New System.Drawing.Size(173, 18)
        Me.etq_fsh_withE.TabIndex = 21
        Me.etq_fsh_withE.Text = "etq_fsh_withE"
        Me.etq_fsh_withE.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_fsh_withN
        '
        Me.etq_fsh_withN.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_fsh_withN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.etq_fsh_withN.Location = New System.Drawing.Point(3, 188)
        Me.etq_fsh_withN.Name = "etq_fsh_withN"
        Me.etq_fsh_withN.Size = New System.Drawing.Size(173, 18)
        Me.etq_fsh_withN.TabIndex = 20
        Me.etq_fsh_withN.Text = "etq_fsh_withN"
        Me.etq_fsh_withN.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_Isolkroof
        '
        Me.etq_Isolkroof.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_Isolkroof.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.etq_Isolkroof.Location = New System.Drawing.Point(4, 142)
        Me.etq_Isolkroof.Name = "etq_Isolkroof"
        Me.etq_Isolkroof.Size = New System.Drawing.Size(173, 18)
        Me.etq_Isolkroof.TabIndex = 18
        Me.etq_Isolkroof.Text = "etq_Isolkroof"
        Me.etq_Isolkroof.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_fH_shut
        '
        Me.etq_fH_shut.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_fH_shut.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.etq_fH_shut.Location = New System.Drawing.Point(4, 165)
        Me.etq_fH_shut.Name = "etq_fH_shut"
        Me.etq_fH_shut.Size = New System.Drawing.Size(173, 18)
        Me.etq_fH_shut.TabIndex = 19
        Me.etq_fH_shut.Text = "etq_fH_shut"
        Me.etq_fH_shut.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_Theta_ext
        '
        Me.etq_Theta_ext.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_Theta_ext.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.etq_Theta_ext.Location = New System.Drawing.Point(4, 27)
        Me.etq_Theta_ext.Name = "etq_Theta_ext"
        Me.etq_Theta_ext.Size = New System.Drawing.Size(173, 18)
        Me.etq_Theta_ext.TabIndex = 17
        Me.etq_Theta_ext.Text = "etq_Theta_ext"
        Me.etq_Theta_ext.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_IsolkW
        '
        Me.etq_IsolkW.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_IsolkW.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.etq_IsolkW.Location = New System.Drawing.Point(5, 119)
        Me.etq_IsolkW.Name = "etq_IsolkW"
        Me.etq_IsolkW.Size = New System.Drawing.Size(173, 18)
        Me.etq_IsolkW.TabIndex = 16
        Me.etq_IsolkW.Text = "etq_IsolkW"
        Me.etq_IsolkW.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_IsolkS
        '
        Me.etq_IsolkS.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_IsolkS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.etq_IsolkS.Location = New System.Drawing.Point(3, 96)
        Me.etq_IsolkS.Name = "etq_IsolkS"
        Me.etq_IsolkS.Size = New System.Drawing.Size(173, 18)
        Me.etq_IsolkS.TabIndex = 15
        Me.etq_IsolkS.Text = "etq_IsolkS"
        Me.etq_IsolkS.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_IsolkN
        '
        Me.etq_IsolkN.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_IsolkN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.etq_IsolkN.Location = New System.Drawing.Point(4, 50)
        Me.etq_IsolkN.Name = "etq_IsolkN"
        Me.etq_IsolkN.Size = New System.Drawing.Size(173, 18)
        Me.etq_IsolkN.TabIndex = 13
        Me.etq_IsolkN.Text = "etq_IsolkN"
        Me.etq_IsolkN.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etq_IsolkE
        '
        Me.etq_IsolkE.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etq_IsolkE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.etq_IsolkE.Location = New System.Drawing.Point(4, 73)
        Me.etq_IsolkE.Name = "etq_IsolkE"
        Me.etq_IsolkE.Size = New System.Drawing.Size(173, 18)
        Me.etq_IsolkE.TabIndex = 14
        Me.etq_IsolkE.Text = "etq_IsolkE"
        Me.etq_IsolkE.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Pan_Location
        '
        Me.Pan_Location.Controls.Add(Me.Pan_LocationLabel2)
        Me.Pan_Location.Controls.Add(Me.Pan_LocationVariables2)
        Me.Pan_Location.Controls.Add(Me.Pan_LocationUnit)
        Me.Pan_Location.Location = New System.Drawing.Point(5, 8)
        Me.Pan_Location.Name = "Pan_Location"
        Me.Pan_Location.Size = New System.Drawing.Size(941, 303)
        Me.Pan_Location.TabIndex = 47
        '
        'HScrollBar1
        '
        Me.HScrollBar1.Location = New System.Drawing.Point(26, 321)
        Me.HScrollBar1.Name = "HScrollBar1"
        Me.HScrollBar1.Size = New System.Drawing.Size(80, 17)
        Me.HScrollBar1.TabIndex = 48
        '
        'Frm_Location
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1048, 403)
        Me.Controls.Add(Me.HScrollBar1)
        Me.Controls.Add(Me.Pan_Location)
        Me.Controls.Add(Me.Btn_close)
        Me.MinimumSize = New System.Drawing.Size(600, 430)
        Me.Name = "Frm_Location"
        Me.Text = "Frm_Location"
        Me.Pan_LocationUnit.ResumeLayout(False)
        Me.Pan_LocationUnit.PerformLayout()
        Me.Pan_LocationLabel2.ResumeLayout(False)
        Me.Pan_Location.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Pan_LocationUnit As System.Windows.Forms.Panel
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Btn_close As System.Windows.Forms.Button
    Friend WithEvents Pan_LocationVariables2 As System.Windows.Forms.Panel
    Friend WithEvents Pan_LocationLabel2 As System.Windows.Forms.Panel
    Friend WithEvents etq_month As System.Windows.Forms.Label
    Friend WithEvents etq_fsh_withW As System.Windows.Forms.Label
    Friend WithEvents etq_fsh_withS As System.Windows.Forms.Label
    Friend WithEvents etq_fsh_withE As System.Windows.Forms.Label
    Friend WithEvents etq_fsh_withN As System.Windows.Forms.Label
    Friend WithEvents etq_Isolkroof As System.Windows.Forms.Label
    Friend WithEvents etq_fH_shut As System.Windows.Forms.Label
    Friend WithEvents etq_Theta_ext As System.Windows.Forms.Label
    Friend WithEvents etq_IsolkW As System.Windows.Forms.Label
    Friend WithEvents etq_IsolkS As System.Windows.Forms.Label
    Friend WithEvents etq_IsolkN As System.Windows.Forms.Label
    Friend WithEvents etq_IsolkE As System.Windows.Forms.Label
    Friend WithEvents Pan_Location As System.Windows.Forms.Panel
    Friend WithEvents HScrollBar1 As System.Windows.Forms.HScrollBar
End Class
