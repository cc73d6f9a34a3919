Option Strict On
Option Explicit On
Option Infer Off


Public Class Frm_Juridique
    Private Langue As String = "EN"
    Private MyRepertoire As String

    Private Sub Frm_Juridique_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' ------ 
        'Chargement en fichier mémoire et mise à jour de la fenetre selon la langue courante stocké dans le fichier .ini
        ' ------ 

        'Chargement en mémoire des textes selon la langue d'affichage
        GestionLangues()

        'Mise à jour de la fenetre selon la langue d'affichage qui est dans le .ini
        InitialiseFenetre()
    End Sub

#Region "Fonctions Langues"
    Private Sub GestionLangues()

        ' The warning file name is appended directly to this path, so it must end with a
        ' separator.
        MyRepertoire = Repertoire(Application.ExecutablePath)

        AdapteLangue()

        'Les onglets ne sont adpatés à la langue que quand ils sont sélectionnés, 
        'donc on les gère à part
        TabPageF.Text = "Français"
        ' Each tab shows its language's own name and keeps it whatever the selected language.
        TabPageUK.Text = "English"
        TabPageDE.Text = "Deutsch"
        TabPageES.Text = "Spanish"

        'Chargement des textes en mémoire
        ChargerLangue("EN", rtb_EnglishW.Text)
        ChargerLangue("FR", rtb_FrancaisW.Text)
        ChargerLangue("DE", rtb_DeutschW.Text)
        ChargerLangue("ES", rtb_SpanishW.Text)

    End Sub

    ''' <summary>
    ''' MyBox is ByRef, so a Text property passed here is written back to the rich text box when the
    ''' call returns.
    ''' </summary>
    Private Sub ChargerLangue(ByVal MyLangue As String, ByRef MyBox As String)

        ' ------ 
        'Ouvre le fichier Warning Langue et met les text a jour à la langue
        ' ------ 
        Dim FicMsg As cls_LinesOfFile
        Dim FirstLine As Boolean
        Dim I As Integer

        'Ouverture fichier et découpage en lignes
        FicMsg = New cls_LinesOfFile(MyRepertoire & "DRATATIA_Warning_" & MyLangue & ".LNG")

        FirstLine = True
        MyBox = ""
        For I = 0 To FicMsg.LineNumber - 1

            ' A line that is only "#" (spaces ignored) adds a line break. So "A", "#", "B" gives
            ' "A" & vbCr & vbCr & "B", which shows one blank line.
            If FicMsg.Lines(I).Trim = "#" Then

                'Je traite le cas d'une ligne vide
                MyBox = MyBox & vbCr

            Else

                ' The first text line gets no leading break.
                If FirstLine Then
                    MyBox = MyBox & FicMsg.Lines(I)
                Else
                    MyBox = MyBox & vbCr & FicMsg.Lines(I)
                End If

                FirstLine = False

            End If
        Next

    End Sub

    Private Sub AdapteLangue()

        'Mise à jour des boutons selon langue
        Select Case Langue
            Case "EN"
                Btn_Accepter.Text = "Accept"
                Btn_Quitter.Text = "Quit"

            Case "FR"
                Btn_Accepter.Text = "Accepter"
                Btn_Quitter.Text = "Quitter"

            Case "DE"
                Btn_Accepter.Text = "Akzeptieren"
                Btn_Quitter.Text = "Schliessen"

            Case "ES"
                Btn_Accepter.Text = "Aceptar"
                Btn_Quitter.Text = "Salir"

            Case "IT"
                Btn_Accepter.Text = "Accettare"
                Btn_Quitter.Text = "Lasciare"

        End Select
    End Sub

#End Region

#Region "Fonctions Fenetre"
    Private Sub InitialiseFenetre()

        'Mise à jour de la fenetre à partir du fichier .ini

        Me.Text = "PriroNor Life Cycle Assessment - DRATATIA"

        'Positionne les boutons à droite
        Btn_Quitter.Left = CInt(Me.Width - Btn_Accepter.Width - Btn_Accepter.Left)

        'Par défaut on indique que l'utilisateur va annuler, donc à la fermeture s'il ne choisit aucune langue
        'le programme se ferme automatiquement
        iComWnd = Enu_Fenetre.Annuler

        'Lecture du fichier ini pour récupérer la langue actuellement utilisee dans le logiciel
        RecupereLangueINI()

        'Sélectionnne la feuille dans le programme vers laquelle le fichier ini pointait
        Select Case Langue
            Case "FR"
                TabControl1.SelectTab(TabPageF)

            Case "DE"
                TabControl1.SelectTab(TabPageDE)

            Case "ES"
                TabControl1.SelectTab(TabPageES)

            ' Any other value, "IT" included, falls back to English because there is no Italian
            ' tab.
            Case Else
                Langue = "EN"
                TabControl1.SelectTab(TabPageUK)

        End Select

        ' Needed because SelectTab raises no change event when the tab is already selected.
        AdapteLangue()

    End Sub
    Private Sub RecupereLangueINI()
        'Récupere la langue actuellement utilisee dans le logiciel

        'Lecture du fichier ini pour connaitre la langue
        If System.IO.File.Exists(FileLogiciel.INI) = False Then Exit Sub

        Dim FicLect As New cls_LinesOfFile(FileLogiciel.INI)
        Dim I As Integer
        Dim MyNumberOfParam As Integer
        Dim MyVal As String
        Dim MyParam As String

        ' If the file holds several LANG lines, the last one wins.
        For I = 0 To FicLect.LineNumber - 1
            'On lit le fichier ini
            Dim MyReturn(0) As String

            'On découpe les paramètres
            DecomposeLine(FicLect.Lines(I), MyConst.SEPARATEURS_1, MyReturn, MyNumberOfParam)
            If MyNumberOfParam > 0 Then
                'Il ne peut pas y avoir d'erreur a cause du replace lors de la mise en ini de la chaine

                'On récupère la chaine et la valeur du test
                MyParam = MyReturn(1).Substring(0, Math.Min(4, MyReturn(1).Length)).ToUpper
                If MyNumberOfParam > 1 Then MyVal = MyReturn(2).ToUpper Else MyVal = ""

                ' Only the first four letters of the key are compared, upper-cased.
                Select Case MyParam
                    Case "LANG"
                        Langue = MyVal
                End Select
            End If
        Next

    End Sub

    Private Sub Btn_Accepter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Accepter.Click
        'On a déjà la langue mise dans les variables à la sélectionne de l'onglet
        iComWnd = Enu_Fenetre.Nulle
        ' Takes the language of the tab showing when Accept is pressed.
        LangueJuridique = Langue
        Me.Close()

    End Sub

    Private Sub Btn_Quitter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Quitter.Click

        ' Escape also lands here because this is the form's CancelButton.
        iComWnd = Enu_Fenetre.Annuler
        Me.Close()
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        'On change la langue a la sélection de l'onglet

        Select Case TabControl1.SelectedIndex
            ' These indexes follow the order of the tab pages, so reordering the tabs breaks this
            ' mapping.
            Case 0
                Langue = "EN"
            Case 1
                Langue = "FR"
            Case 2
                Langue = "DE"
            Case 3
                Langue = "ES"
            Case 4
                Langue = "IT"
        End Select

        AdapteLangue()

    End Sub
#End Region

End Class
