Public Class Frm_ModeExpert
    '------------------------------------
    'Chargement de la valeur de Variable
    Private Sub Frm_ModeExpert_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Labels are translated before the window is set up.
        GestionLangue()
        IntialiseFenetre()
    End Sub
    '-------------------------------------------------
    'Configuration de la fenetre: Traduction
    Private Sub GestionLangue()
        Me.Text = "Expert Mode"
        cmd_Annuler.Text = "Cancel"
        cmd_Valider.Text = "OK"
    End Sub  ' Configuration fenêtre
    '---------------------------------------------------
    ' Configuration de la fenetre: Intialiasation
    Private Sub IntialiseFenetre()

        'Icone de la fenêtre
        Me.Icon = Frm_Main.Icon

        'mise en place box
        txt_Expert.Text = ""
    End Sub  ' Configuration box
    '----------------------------------------------
    'Gestion bouton valider et annuler
    Private Sub cmd_Valider_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_Valider.Click
        'Déclaration de variables
        Dim MyChaine() As String
        Dim ErrorIndex As Integer
        Dim Ltmp As Integer
        Dim indice As Integer


        'Pretraitement pour forcer le format "Txt_Expert".
        'Voir si on le conserve
        Mod_AccesFichiers.DecomposeLine(txt_Expert.Text, MyConst.SEPARATEURS_1, MyChaine, ErrorIndex)

        ' Words 1 and 2 of the split text are read only when ErrorIndex is at least 2.
        If ErrorIndex >= 2 Then
            ' Math.Min keeps Substring within the word. For example, "EXPERT" gives "EXPE" and
            ' matches, while "EX" is compared whole and does not.
            Ltmp = Math.Min(4, MyChaine(1).Length)
            indice = Math.Min(4, MyChaine(2).Length)
            If MyChaine(1).ToUpper.Substring(0, Ltmp) = "EXPE" Then
                ' The second word must begin with "AMEC" to switch expert mode on.
                If MyChaine(2).ToUpper.Substring(0, indice) = "AMEC" Then
                    'Expert mode
                    InfoLogiciel.lExpert = True
                ElseIf MyChaine(2).ToUpper.Substring(0, indice) = "NO" Then
                    InfoLogiciel.lExpert = False
                End If
            End If
        End If

        ' The form closes whether or not the keyword matched. Unrecognised text leaves lExpert as
        ' it was.
        Me.Close()

    End Sub

    Private Sub cmd_Annuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_Annuler.Click
        ' The button's DialogResult already closes a modal dialog. Close also covers a form opened
        ' with Show.
        Me.Close()
    End Sub 'Gestion option de sortie
End Class
