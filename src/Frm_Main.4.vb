Option Explicit On 

Imports System.Windows.Forms.DataVisualization
Imports System.Windows.Forms.DataVisualization.Charting


Partial Public Class Frm_Main
    Inherits System.Windows.Forms.Form

    ' Déclaration des variables module 


#Region " Sub Evenementielles "

	Private Sub LoadFenetre(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		' - Initialisation de la fenêtre
		InitialiseFenetre()

		' - Gestion des langues de la juridiction
		GestionLangue()

		' - Gestion de la MAJ
		GestionMAJVersion()

		' - Ajout dynamique des graphes
		Pan_Post.Controls.Add(GraphiqueSolA.Graph)
		Pan_Post.Controls.Add(GraphiqueSolB.Graph)

	End Sub

	Private Sub GestionLangueJuridique()
		Dim vReturn As DialogResult
		' Teste si le type de question a été posé
		If lAskModifLangue Then
			If LangueJuridique <> "" Then
				' Compare les deux juridictions 
				' Si différentes
				If InfoLogiciel.Langue <> LangueJuridique Then
					' Affiche le message de confirmation
					vReturn = MessageBox.Show(RemplaceDollar(strChangeLanguage, GetLanguageFromAbbr(LangueJuridique, InfoLogiciel.Langue)), InfoLogiciel.Racine, MessageBoxButtons.YesNo)
					' Si Oui
					If vReturn = DialogResult.Yes Then
						' Change la langue de la config
						InfoLogiciel.Langue = LangueJuridique
						' Sauve la nouvelle config

						GenereFichierINI(FileLogiciel.INI)
						' Change la langue de l'application
						MAJChangementLangue()
					End If
				End If
			End If
		End If
		' Cleared whether or not the question was asked or accepted, so the same jurisdiction is
		' not offered again.
		LangueJuridique = ""
	End Sub

	Private Sub MAJChangementLangue()

		' The language file name must be updated before GestionLangue reloads the texts from it.
		FileLogiciel.Langue = GetFileLNGNameConfig()
		GestionLangue()
		InitialiseMessagesLangue()

	End Sub

#Region " GestionChoixDémarrage  "
	Private Sub Frm_Main_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
		'Initialisation du programme après le démarrage
		InitialiseDemarrage()
	End Sub
	Private Sub InitialiseDemarrage()
		Dim strTag As String
		Dim strTypeDemarrage As String
		Dim iNumFile As Integer

		' Début de l'initialisation
		lBuild = True
		' Lets the just-shown main window process its pending messages before the modal start
		' dialog appears.
		Application.DoEvents()

		' Test si un choix de démarrage est proposé
		If InfoLogiciel.lDemarreChoix And InfoLogiciel.Mode = EnuModeLogiciel.Normal Then
			' Affichage du choix de démarrage
			Frm_ChoixDemarrage.ShowDialog()
			' Selon le choix
			If iComWnd <> Enu_Fenetre.Annuler Then
				strTag = CStr(Frm_ChoixDemarrage.Tag)
				' The Tag's first character selects the start type; an empty Tag would throw here,
				' and any other letter than P, O or N leaves the structures untouched.
				strTypeDemarrage = strTag.Substring(0, 1).ToUpper
				Select Case strTypeDemarrage
					Case "P"
						'ouvrir le fichier mentionné par la suite
						iNumFile = CInt(strTag.Substring(2))
						If IO.File.Exists(ROFOpenFile.MaListe.NomFichier(iNumFile)) Then
							GestionOuvertureFile(ROFOpenFile.MaListe.NomFichier(iNumFile))
						Else
							' If the recent file no longer exists, both structures are reset with
							' the type they already have.
							tabStructures(0).Initialise(tabStructures(0).Type)
							tabStructures(1).Initialise(tabStructures(1).Type)
						End If
					Case "O"
						GestionOuvertureFile(FichierDefaut)
					Case "N"
						' The second character picks the new structure type; any letter other than
						' P or B keeps the current type.
						Select Case strTag.Substring(1, 1).ToUpper
							Case "P"
								tabStructures(0).Type = Enu_TypeStructure.Bridge
							Case "B"
								tabStructures(0).Type = Enu_TypeStructure.Building
						End Select
						' A changed type is named as File > New names it; B still holds the old type here.
						If tabStructures(1).Type <> tabStructures(0).Type Then
							tabStructures(0).IDLabel = GetTitleForNewStructure(tabStructures(0).Type)
							tabStructures(1).IDLabel = tabStructures(0).IDLabel & "_B"
						End If
						' Both structures take the same type so they are always compared as the
						' same kind.
						tabStructures(1).Type = tabStructures(0).Type
						tabStructures(0).Initialise(tabStructures(0).Type)
						tabStructures(1).Initialise(tabStructures(1).Type)
						' The project panel, shown before this dialog, shows the new names.
						AffichePanelEnCours()
				End Select
			End If
			' A form shown with ShowDialog is not disposed on close, so it is released here after
			' its Tag has been read.
			Frm_ChoixDemarrage.Dispose()
		End If

		' Initialisation des variables 
		InitialiseVariablesLocales()
		' Initialisation de l'affichage 
		InitialiseOptionsAffichage()
		' Adapte la fenêtre 
		AdapteFenetreType(tabStructures(0).Type)
		' Fin de l'initialisation
		lBuild = False
	End Sub

	Private Sub GestionMAJVersion()
		If iComWnd = Enu_Fenetre.NouvelleVersion Then
			Frm_UpDate.ShowDialog()
			Frm_UpDate.Dispose()
			' Reset so the update dialog is not shown a second time.
			iComWnd = Enu_Fenetre.Nulle
		End If
	End Sub
#End Region
#End Region

#Region " Fonctions et Sous programmes Locales "

	Private Sub GestionSizeButtons()
		Dim iSizeMax As Integer

		iSizeMax = btn_Projet.Size.Width
		MAJSizeButtons(Btn_UsePhaseEnv, iSizeMax)
		MAJSizeButtons(Btn_UsePhaseFloor, iSizeMax)
		MAJSizeButtons(Btn_UsePhaseOcc, iSizeMax)
		MAJSizeButtons(Btn_UsePhaseRoof, iSizeMax)
		MAJSizeButtons(Btn_UsePhaseSys, iSizeMax)

	End Sub

	''' <summary>
	''' Only ever widens a button, never narrows it; AutoSize is turned off so the forced width is
	''' kept.
	''' </summary>
	Private Sub MAJSizeButtons(ByVal MyBtn As ToolStripButton, ByVal MinimalSize As Integer)
		If MyBtn.Width < MinimalSize Then
			MyBtn.AutoSize = False
			MyBtn.Width = MinimalSize
		End If
	End Sub

	''' <summary>
	''' Turns AutoSize back on so the buttons can fit their text again.
	''' </summary>
	Private Sub InitAutoSizeButtons()
		Btn_UsePhaseEnv.AutoSize = True
		Btn_UsePhaseFloor.AutoSize = True
		Btn_UsePhaseOcc.AutoSize = True
		Btn_UsePhaseRoof.AutoSize = True
		Btn_UsePhaseSys.AutoSize = True
	End Sub

#End Region


End Class
