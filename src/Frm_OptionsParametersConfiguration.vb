''' <summary>
''' Lets the user choose whether the program launches with default parameters or with a custom .cst
''' parameter file. On load, the form copies InfoLogiciel.lDefaultParam and FileLogiciel.Parameters
''' into the option buttons and the ParamFile field. The file picker changes only ParamFile and
''' triggers a repaint of img_Travail, which draws the path shortened to fit. On OK, ValideSaisie
''' writes the choice back to those globals only when it is valid, and the INI file is rewritten
''' only if something changed.
''' </summary>
Public Class Frm_OptionsParametersConfiguration

    ''' <summary>
    ''' Pending path shared by the picker, the painter and the validation; the global
    ''' FileLogiciel.Parameters changes only when OK succeeds.
    ''' </summary>
    Dim ParamFile As String
    Dim MyPenBord As Pen

#Region "Declaration de variable"

#End Region

#Region "Initialisation du formulaire"

    Private Sub Frm_OptionsParametersConfiguration_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitialiseFenetre()
        GestionLangues()
    End Sub

    Private Sub InitialiseFenetre()
        Me.Icon = Frm_Main.Icon
        ParamFile = FileLogiciel.Parameters
        If InfoLogiciel.lDefaultParam = True Then
            Opt_Default.Checked = True 'Parametres par defauts
        Else
            Opt_File.Checked = True    'Parametres proposés par l'utilisateur
        End If
        ' Border pen used on every paint; it is released in the Disposed handler.
        MyPenBord = New System.Drawing.Pen(Color.Gray)
    End Sub

    Private Sub Frm_OptionsParametersConfiguration_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Disposed
        If MyPenBord IsNot Nothing Then MyPenBord.Dispose()
    End Sub

    Private Sub GestionLangues()
        Me.Text = "Configuration parameters"
        cmd_Annuler.Text = "Cancel"
        cmd_Valider.Text = "OK"
        Grp_Open.Text = "Parameters at launch of DRATATIA"
        Opt_Default.Text = "Default parameters"
        Opt_File.Text = "Custom parameters from file:"
    End Sub

#End Region


    Private Sub cmd_Annuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_Annuler.Click
        Me.Close()
    End Sub

    Private Sub cmd_Valider_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_Valider.Click
        Dim lModif As Boolean

        ' ValideSaisie only ever sets lModif to True, so it must start False here.
        lModif = False
        ' If validation fails the form stays open, so the user can correct the choice.
        If ValideSaisie(lModif) Then
            If lModif Then
                GenereFichierINI(FileLogiciel.INI)
            End If
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Returns False only when custom mode is chosen and ParamFile does not exist. The globals are
    ''' updated before the caller writes the INI file, so GenereFichierINI sees the new values.
    ''' </summary>
    Private Function ValideSaisie(ByRef lModif As Boolean) As Boolean

        Dim lParamDefault As Boolean
        Dim lCorrect = True

        lParamDefault = Opt_Default.Checked
        If lParamDefault <> InfoLogiciel.lDefaultParam Then
            lModif = True
        End If

        If lParamDefault = False Then
            ' Default mode skips this check, so it always validates whatever ParamFile holds.
            lCorrect = FileIO.FileSystem.FileExists(ParamFile)
            If ParamFile <> FileLogiciel.Parameters Then
                lModif = True
            End If
        End If

        ValideSaisie = lCorrect
        If lCorrect Then
            InfoLogiciel.lDefaultParam = lParamDefault
            FileLogiciel.Parameters = ParamFile
        End If
    End Function

    Private Sub img_Travail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles img_Travail.Click
        With Me.OpenFileDialog
            .InitialDirectory = RepLogiciel.DataBase
            .Filter = "Files (*.cst)|*.cst"
            .FileName = ""
            ' The dialog result is ignored; FileName was cleared just before, so it stays empty
            ' when the user cancels.
            .ShowDialog()

            If .FileName <> "" Then
                ParamFile = .FileName
                ' Invalidate forces img_Travail_Paint to redraw with the new path.
                img_Travail.Invalidate()
                Me.Opt_File.Checked = True
            End If
        End With

    End Sub
    Private Sub img_Travail_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles img_Travail.Paint
        AfficheFile(ParamFile, e.Graphics, img_Travail.ClientRectangle.Width, img_Travail.ClientRectangle.Height, True)
    End Sub

    ''' <summary>
    ''' Draws the picture box like a text field: the background (ClrReadOnly when not modifiable), a
    ''' grey border, then the path centred vertically.
    ''' </summary>
    Private Sub AfficheFile(ByVal FileName As String, ByVal MyGr As Graphics, ByVal sWI As Single, ByVal sHI As Single, ByVal lModifiable As Boolean)
        Dim strWork As String
        Dim c1 As Integer, c2 As Integer
        Dim fTailleF As Single
        Dim Brosse As SolidBrush

        Dim MyfontFile As New Font(Me.Opt_Default.Font, FontStyle.Regular)
        Dim Sep As String = "\" 'Chr(92)

        If Not (lModifiable) Then
            Brosse = New SolidBrush(ClrReadOnly)
        Else
            Brosse = New SolidBrush(Color.White)
        End If

        MyGr.FillRectangle(Brosse, 0, 0, sWI, sHI)
        Brosse.Dispose()
        MyGr.DrawLine(MyPenBord, 0, 0, 0, sHI)
        ' The right and bottom lines are drawn one pixel in, so they fall inside the client area.
        MyGr.DrawLine(MyPenBord, 0, sHI - 1, sWI, sHI - 1)
        MyGr.DrawLine(MyPenBord, 0, 0, sWI, 0)
        MyGr.DrawLine(MyPenBord, sWI - 1, 0, sWI - 1, sHI - 1)

        strWork = FileName
        Dim POS_X As Single = 2
        ' The text may use the width minus 4, leaving room for the 2-pixel left offset and the
        ' border.
        Dim POS_FILE As Single = sWI - 4
        Dim TOP_STRING As Single = (sHI - MyGr.MeasureString("\", MyfontFile).Height) / 2

        c1 = strWork.IndexOf(Sep)
        c2 = c1
        fTailleF = MyGr.MeasureString(strWork, MyfontFile).Width
        ' Keeps the part before the first backslash and replaces the following folders with "..."
        ' one at a time. For example, "C:\A\B\f.cst" becomes "C:\...\B\f.cst", then
        ' "C:\...\f.cst". When no backslash is left the loop stops and the string is drawn even if
        ' it is still too wide. A path with no backslash is drawn unchanged.
        Do While fTailleF > POS_FILE AndAlso c1 >= 0
            c2 = FileName.IndexOf(Sep, c2 + 1)
            If c2 < 0 Then Exit Do
            strWork = FileName.Substring(0, c1) & Sep & "..." & Sep & FileName.Substring(c2 + 1)
            fTailleF = MyGr.MeasureString(strWork, MyfontFile).Width
        Loop

        MyGr.DrawString(strWork, MyfontFile, Brushes.Black, POS_X, TOP_STRING)
        MyfontFile.Dispose()
    End Sub

End Class
