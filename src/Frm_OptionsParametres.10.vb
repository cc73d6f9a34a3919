Partial Public Class Frm_OptionsParametres
    Inherits System.Windows.Forms.Form

    'Efface le cadre d'informations
    Private Sub EffaceInfo()
        txt_Info.Visible = False
        img_Info.Visible = False
        Img_Bug.Visible = False
        img_Erreur.Visible = False
        etq_MainInfo.Visible = False
    End Sub

    'Menu Fichier/Ouvrir : Charge le modèle saisi
    Private Sub MnuFileOpen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuFileOpen.Click
        OuvrirConstantes()
    End Sub

    'Menu Fichier/Sauvegarder sous : Sauvegarde et enregistre le modèle dans un fichier de constantes
    Private Sub MnuFileSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuFileSave.Click
        EnregistrerSous()
    End Sub

    ''' <summary>
    ''' Clearing FileName before ShowDialog lets the empty check below stand for a cancelled dialog;
    ''' the DialogResult is not read.
    ''' </summary>
    Private Sub EnregistrerSous()
        SaveFileDialog.InitialDirectory = RepLogiciel.DataBase
        SaveFileDialog.Filter = "Files *.cst|*.cst"
        SaveFileDialog.FileName = ""
        SaveFileDialog.ShowDialog()
        If SaveFileDialog.FileName <> "" Then
            ' The file is written before it is added to the recent list, so an exception while
            ' saving leaves the list unchanged.
            StructureLocale.SaveFileParameter(SaveFileDialog.FileName)
            MemoriserNouveauFichier(SaveFileDialog.FileName)
        End If
    End Sub

    'charge les variables depuis un fichier de constantes
    Private Sub OuvrirConstantes()
        OpenFileDialog.InitialDirectory = RepLogiciel.DataBase
        OpenFileDialog.Filter = "Files (*.cst)|*.cst"
        OpenFileDialog.FileName = ""
        OpenFileDialog.ShowDialog()
        If OpenFileDialog.FileName <> "" Then
            ' The file is loaded before it is remembered, so a file that fails to load is not
            ' added to the recent list.
            GestionOuvertureFichierConstantes(OpenFileDialog.FileName)
            MemoriserNouveauFichier(OpenFileDialog.FileName)
        End If

    End Sub

    ''' <summary>
    ''' Reloads every display group after reading; the impact and second use-phase groups use the
    ''' current ListBox1 selection, which is -1 when nothing is selected.
    ''' </summary>
    Private Sub GestionOuvertureFichierConstantes(ByVal FileName As String)
        StructureLocale.ReadFileParameter(FileName)
        AfficherVariablesImpact(ListBox1.SelectedIndex)
        AfficherVariablesGenAndRecyl()
        AfficherVariablesUsePhase()
        AfficherVariablesUsePhase2(ListBox1.SelectedIndex)

    End Sub

    'Vérifie que la variable entrée par l'utilisateur est correcte en terme de valeur mini, maxi, du type de la variable (entier ou réel)
    Private Function ValideSaisieTextBoxForm(ByVal CleVar As String, ByRef Saisie As String, ByVal lInteger As Boolean, _
    ByVal lValMin As Boolean, ByVal ValMin As Double, ByVal lValMax As Boolean, ByVal ValMax As Double, _
    ByVal nbSign As Integer, ByVal nbDigit As Integer, ByVal Unite As String, _
    ByRef ValNum As Double, ByVal lAffMsg As Boolean) As Integer

        'Saisie : String : Saisie de l'utilisateur à traiter
        'lInteger : Boolean "Si True, la variable est entière, sinon, la variable est réelle"
        'lValMin : Boolean "Si True, on teste si la saisie est apres ValMin ("<"), sinon le test est sautée"
        'lValMax : Boolean "Si True, on test si la saisie est avant ValMax("<"), sinon le test est sautée"

        Dim ErrMarge As Double = 0.0001
        ' Return codes: 0 valid, -1 empty, -2 not numeric, -3 or -4 out of bounds, -5 not an
        ' integer. With lAffMsg False no message is shown, but the code is still returned.
        Dim Iret As Integer
        Dim NomVar As String
        Dim ValInt As Integer
        Dim ERR_Message() As String
        'teste si la valeur est correcte
        If lInteger Then
            ' The integer check takes no tolerance, so ErrMarge applies only to real values.
            Iret = ValideSaisieTextBoxInteger(Saisie, lValMin, ValMin, lValMax, ValMax, ValInt)
            ' ValNum always receives a Double, widened from the integer result in integer mode.
            ValNum = ValInt
        Else
            Iret = ValideSaisieTextBox(Saisie, lValMin, ValMin, lValMax, ValMax, ErrMarge, ValNum)
        End If
        'Récupère le nom d'utilisateur de la variable à traiter (Affichage & Explication)
        Dim MyKey As String = CleVar
        If BlocMainInfo.ContainsKey(MyKey) Then
            NomVar = BlocMainInfo.Item(MyKey)
        Else
            NomVar = CleVar
        End If
        'Traite le message
        Select Case Iret
            Case 0 'Valeur correcte
                ' Only an error message is cleared; information or bug content stays in place.
                If EtatInfo = Frm_OptionsParametres.Enu_EtatInfo.Erreur Then
                    EffaceInfo()
                End If
            Case -1 'Saisie vide 
                If lAffMsg Then
                    AddMessageErreur(ERR_Message, strSaisirVal)
                    AfficheMessageErreur(NomVar, ERR_Message)
                End If
            Case -2 'Valeur non numérique
                If lAffMsg Then
                    AddMessageErreur(ERR_Message, strSaisirNum)
                    AfficheMessageErreur(NomVar, ERR_Message)
                End If
            ' The message depends on which bounds are active. Example: lValMin and lValMax with
            ' ValMin 0, ValMax 100 and Unite "%" quote both limits through strValEntre. With
            ' neither flag set, no message is shown.
            Case -3, -4 'Valeur en dehors des bornes
                If lAffMsg Then
                    ' Only the upper bound is checked, so the message quotes ValMax through
                    ' strValInf.
                    If lValMax And Not lValMin Then
                        AddMessageErreur(ERR_Message, RemplaceDollar(strValInf, GetStringInUnit(ValMax, Enu_TypeVariable.SansDimension, nbSign, nbDigit, False, False) & Unite))
                        AfficheMessageErreur(NomVar, ERR_Message)
                    ElseIf lValMin And Not lValMax Then
                        AddMessageErreur(ERR_Message, RemplaceDollar(strValSup, GetStringInUnit(ValMin, Enu_TypeVariable.SansDimension, nbSign, nbDigit, False, False) & Unite))
                        AfficheMessageErreur(NomVar, ERR_Message)
                    ElseIf lValMax And lValMin Then
                        AddMessageErreur(ERR_Message, RemplaceDollar(RemplaceDollar(strValEntre, GetStringInUnit(ValMin, Enu_TypeVariable.SansDimension, nbSign, nbDigit, False, False) & Unite), _
                        GetStringInUnit(ValMax, Enu_TypeVariable.SansDimension, nbSign, nbDigit, False, False) & Unite))
                        AfficheMessageErreur(NomVar, ERR_Message)
                    End If
                End If
            Case -5    'Valeur non entière
                If lAffMsg Then
                    AddMessageErreur(ERR_Message, strSaisirInt)
                    AfficheMessageErreur(NomVar, ERR_Message)
                End If
        End Select

        ' Callers decide from this code whether to keep ValNum, even when no message was shown.
        Return Iret
    End Function

    'Remet la couleur de fond quand l'utilisateur quitte une TextBox en modification
    Private Sub GestionLostFocus(ByVal MyObj As Object)
        ' ReadOnly TextBoxes keep their colour. The access is late-bound, so any other sender must
        ' expose BackColor or the call fails at run time.
        If TypeOf MyObj Is System.Windows.Forms.TextBox Then
            If Not MyObj.readonly Then MyObj.backcolor = ClrLeaveObject
        Else
            MyObj.backcolor = ClrLeaveObject
        End If

    End Sub

    'Change la couleur de fond quand l'utilisateur entre dans une TextBox en modification
    Private Sub GestionGotFocus(ByVal MyObj As Object)
        If TypeOf MyObj Is System.Windows.Forms.TextBox Then
            If Not MyObj.readonly Then MyObj.backcolor = ClrEnterObject
        Else
            MyObj.backcolor = ClrEnterObject
        End If
    End Sub

    'Change la couleur de fond quand l'utilisateur quitte une TextBox en modification
    Private Sub GestionLeaveObject(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles txt_MixerFullConso.Leave, _
    txt_RegularEmptyConso.Leave, _
    txt_RegularFullConso.Leave, _
    txt_RegularRatioConsommation.Leave, _
    txt_RegularRatioEmptyReturn.Leave, _
    txt_RegularStandartPayLoad.Leave, _
    txt_MixerEmptyConso.Leave, _
    txt_MixerRatioConso.Leave, _
    txt_MixerRatioEmptyReturn.Leave, _
    txt_TrainRequiredPower.Leave, _
    txt_DieselDensity.Leave, _
    txt_RecycleRateSections.Leave, _
    txt_RecycleRateRebar.Leave, _
    txt_RecycleRateHotDip.Leave, _
    txt_RecycleRateEndPlates.Leave, _
    txt_ScrapRateEndPlates.Leave, _
    txt_ScrapRateRebar.Leave, _
    txt_ScrapRateHotDip.Leave, _
    txt_ScrapRateSections.Leave, _
    txt_ProductionSteelSectionPEC.Leave, _
    txt_ProductionSteelSectionGWP.Leave, _
    txt_ProductionSteelHotDipPEC.Leave, _
    txt_ProductionSteelHotDipGWP.Leave, _
    txt_ProductionSteelPlatesPEC.Leave, _
    txt_ProductionSteelPlatesGWP.Leave, _
    txt_ProductionSteelRebarPEC.Leave, _
    txt_ProductionSteelRebarGWP.Leave, _
    txt_IFProductionElectricPowerPEC.Leave, _
    txt_IFProductionElectricPowerGWP.Leave, _
    txt_IFDieselProductionPEC.Leave, _
    txt_IFDieselProductionGWP.Leave, _
    txt_IFTranportAveragePEC.Leave, _
    txt_IFTranportAverageGWP.Leave, _
    txt_IFDieselCombustionGWP.Leave, _
    txt_IF_EOLScrapPEC.Leave, _
    txt_IF_EOLScrapGWP.Leave, _
    txt_ProfilesLossRate.Leave, _
    txt_AConcreteGWP.Leave, _
    txt_BConcreteGWP.Leave, _
    txt_BConcretePEC.Leave, _
    txt_AConcretePEC.Leave, _
    txt_BConcreteRho.Leave, _
    txt_AConcreteRho.Leave, _
    txt_ConcreteValorisation.Leave, _
    txt_IFConcreteSortLandGWP.Leave, _
    txt_IFConcreteSortLandPEC.Leave, _
    txt_IFConcreteSortingGWP.Leave, _
    txt_IFConcreteSortingPEC.Leave, _
    txt_IFConcreteValorisationPEC.Leave, _
    txt_IFConcreteValorisationGWP.Leave, _
    txt_IFConcreteDirectLandPEC.Leave, _
    txt_IFConcreteDirectLandGWP.Leave, _
    txt_IF_EOLScrapWorldPEC.Leave, _
    txt_IF_EOLScrapWorldGWP.Leave, _
    txt_IFSteelDementPEC.Leave, _
    txt_IFSteelDementGWP.Leave, _
    txt_IFConcreteSanitaryPEC.Leave, _
    txt_IFConcreteSanitaryGWP.Leave
        ' This Handles list must match the Enter list below, or a field keeps the colour it was
        ' given on entry.
        GestionLostFocus(sender)
    End Sub

    'Change la couleur de fond quand l'utilisateur entre dans une TextBox en modification
    Private Sub GestionEnterObject(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles txt_MixerFullConso.Enter, _
        txt_RegularEmptyConso.Enter, _
        txt_RegularFullConso.Enter, _
        txt_RegularRatioConsommation.Enter, _
        txt_RegularRatioEmptyReturn.Enter, _
        txt_RegularStandartPayLoad.Enter, _
        txt_MixerEmptyConso.Enter, _
        txt_MixerRatioConso.Enter, _
        txt_MixerRatioEmptyReturn.Enter, _
        txt_TrainRequiredPower.Enter, _
        txt_DieselDensity.Enter, _
        txt_RecycleRateSections.Enter, _
        txt_RecycleRateRebar.Enter, _
        txt_RecycleRateHotDip.Enter, _
        txt_RecycleRateEndPlates.Enter, _
        txt_ScrapRateEndPlates.Enter, _
        txt_ScrapRateRebar.Enter, _
        txt_ScrapRateHotDip.Enter, _
        txt_ScrapRateSections.Enter, _
        txt_ProductionSteelSectionPEC.Enter, _
        txt_ProductionSteelSectionGWP.Enter, _
        txt_ProductionSteelHotDipPEC.Enter, _
        txt_ProductionSteelHotDipGWP.Enter, _
        txt_ProductionSteelPlatesPEC.Enter, _
        txt_ProductionSteelPlatesGWP.Enter, _
        txt_ProductionSteelRebarPEC.Enter, _
        txt_ProductionSteelRebarGWP.Enter, _
        txt_IFProductionElectricPowerPEC.Enter, _
        txt_IFProductionElectricPowerGWP.Enter, _
        txt_IFDieselProductionPEC.Enter, _
        txt_IFDieselProductionGWP.Enter, _
        txt_IFTranportAveragePEC.Enter, _
        txt_IFTranportAverageGWP.Enter, _
        txt_IFDieselCombustionGWP.Enter, _
        txt_IF_EOLScrapPEC.Enter, _
        txt_IF_EOLScrapGWP.Enter, _
        txt_ProfilesLossRate.Enter, _
        txt_AConcreteGWP.Enter, _
        txt_BConcreteGWP.Enter, _
        txt_BConcretePEC.Enter, _
        txt_AConcretePEC.Enter, _
        txt_BConcreteRho.Enter, _
        txt_AConcreteRho.Enter, _
        txt_ConcreteValorisation.Enter, _
        txt_IFConcreteSortLandGWP.Enter, _
        txt_IFConcreteSortLandPEC.Enter, _
        txt_IFConcreteSortingGWP.Enter, _
        txt_IFConcreteSortingPEC.Enter, _
        txt_IFConcreteValorisationPEC.Enter, _
        txt_IFConcreteValorisationGWP.Enter, _
        txt_IFConcreteDirectLandPEC.Enter, _
        txt_IFConcreteDirectLandGWP.Enter, _
        txt_IF_EOLScrapWorldPEC.Enter, _
        txt_IF_EOLScrapWorldGWP.Enter, _
        txt_IFSteelDementPEC.Enter, _
        txt_IFSteelDementGWP.Enter, _
        txt_IFConcreteSanitaryPEC.Enter, _
        txt_IFConcreteSanitaryGWP.Enter
        GestionGotFocus(sender)
    End Sub

    'Construit le tableau des liens des X fichiers récemment ouverts
    'NbMemF : Nombre de fichiers récemment ouverts que l'on veut mettre dans le menu
    Private Sub InitialiseMemFiles(ByVal NbMemF As Integer, ByRef MenuMemF As ToolStripMenuItem(), ByVal MainMenu As ToolStripMenuItem, ByRef MyROF As Cls_RememberOpenFile)
        ' The array is passed ByRef and replaced here with NbMemF slots.
        ReDim MenuMemF(NbMemF - 1)
        'Listes des fichiers récemment ouverts
        MyROF = New Cls_RememberOpenFile(NbMemF)
        'Met en place NbMemF liens de menu
        For iMem As Integer = 0 To NbMemF - 1
            MenuMemF(iMem) = New ToolStripMenuItem
            MenuMemF(iMem).Name = "MnuMemory" & iMem
            ' The handler is attached through MenuListeROF, so it only reaches the new item when
            ' MenuListeROF is the array passed as MenuMemF.
            AddHandler MenuListeROF(iMem).Click, AddressOf OuvertureFichierMemorise
            MainMenu.DropDownItems.Add(MenuMemF(iMem))
        Next
    End Sub

    ''' <summary>
    ''' The list must not hold more names than MenuListeROF has items, or the first loop indexes
    ''' past the array.
    ''' </summary>
    Public Sub AffichageMenuFichiersOuverts(ByVal NbMnuF As Integer)
        'Affecte le nom des fichiers aux liens du menu
        For i As Integer = 0 To Me.ROFOpenFile.MaListe.NomFichier.Count - 1
            MenuListeROF(i).Visible = True
            ' The "n - " prefix is parsed back when the item is clicked. For "3 - a.cst" the first
            ' two characters "3 " trim to 3, which selects index 2.
            MenuListeROF(i).Text = i + 1 & " - " & NomFichierSeul(ROFOpenFile.MaListe.NomFichier(i))
        Next
        'Efface les menus non affectés
        For i As Integer = ROFOpenFile.MaListe.NomFichier.Count To NbMnuF - 1
            ' Slots beyond the list length are hidden rather than removed, so the array keeps its
            ' size.
            MenuListeROF(i).Visible = False
        Next

        'Si au moins un fichier récemment ouvert a été repéré, il s'affiche
        MnuSeparator_1.Visible = True
    End Sub

    'Ajoute le fichier présent dans le menu des derniers fichiers récupérés
    Private Sub MemoriserNouveauFichier(ByVal FileName As String)
        'Ajoute le fichier dans la liste
        ROFOpenFile.AddFile(FileName)
        'Stocke cette liste dans le bin file
        ROFOpenFile.StockeInBinFile(FileLogiciel.MemFileParameters)
        ' Five is the slot count used here and when a missing file is dropped; it must not exceed
        ' the length of MenuListeROF.
        AffichageMenuFichiersOuverts(5)
    End Sub

    'Gère l'ouverture d'un fichier memorisé dans la liste des fichiers ouverts via le menu
    Private Sub OuvertureFichierMemorise(ByVal sender As Object, ByVal e As System.EventArgs)
        'Récupèration du sender pour savoir quel objet appelle ce sub
        Dim nbFile As Integer = CInt(sender.text.ToString.Substring(0, 2).Trim)
        'Récupère le nom via l'index de la liste du fichier à ouvrir
        Dim FileName As String = ROFOpenFile.MaListe.NomFichier(nbFile - 1)
        ' Opening from the menu does not call MemoriserNouveauFichier, so the order of the recent
        ' list is left unchanged.
        If My.Computer.FileSystem.FileExists(FileName) Then
            GestionOuvertureFichierConstantes(FileName)
        Else
            'Si le fichier est introuvable, on enlève le fichier de la liste que ca soit dans le fichier .bin ou dans la liste des menus
            'message indiquant que le fichier n'existe plus 
            UserWarning(RemplaceDollar(BlocMessage.Item("ERRFILENOEXIST"), FileName))
            ' The missing file is removed from the list, the list is written back to the bin file,
            ' and the menu is redrawn, in that order, so the menu and the stored list stay in
            ' step.
            ROFOpenFile.MaListe.NomFichier.Remove(FileName)
            ROFOpenFile.StockeInBinFile(FileLogiciel.MemFileParameters)
            AffichageMenuFichiersOuverts(5)
        End If
    End Sub

    'Remet les constantes aux valeurs par défaut
    Private Sub RAZToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RAZToolStripMenuItem.Click
        ' InitEOL resets the end-of-life constants first; the impact parameters are reset next.
        StructureLocale.InitEOL()
        'Remet à jour les variables liées à des impacts
        Dim TypeDefaut As Enu_TypeImpact
        For Each E_Type As Enu_TypeImpact In [Enum].GetValues(TypeDefaut.GetType)
            ' GWP and PEC parameters are not reset by this loop.
            If (E_Type <> Enu_TypeImpact.GWP) And (E_Type <> Enu_TypeImpact.PEC) Then
                Me.StructureLocale.ListImpact(E_Type).Parametre.Init(E_Type)
            End If
        Next
        'Affiche les variables.
        AfficherVariablesImpact(ListBox1.SelectedIndex)
        'Remet à jour les vbariables appartenant à généralités et recyclage
        AfficherVariablesGenAndRecyl()
        ' All groups are redisplayed so the controls show the reset values.
        AfficherVariablesUsePhase()
        AfficherVariablesUsePhase2(ListBox1.SelectedIndex)
    End Sub

    Private Sub cmb_UsePhase_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_UsePhase.SelectedIndexChanged
        AfficherVariablesUsePhase()
    End Sub

    Private Sub DrawItemComboUsePhase(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles cmb_UsePhase.DrawItem
        ' Drawing is skipped while lBuild is True.
        If lBuild Then Exit Sub
        e.DrawBackground()

        ' Selected items are painted in AMGreenAM over the default background.
        If (e.State And DrawItemState.Selected) = DrawItemState.Selected Then
            Using selBrush As New SolidBrush(AMGreenAM)
                e.Graphics.FillRectangle(selBrush, e.Bounds)
            End Using
        End If

        ' DrawItem can be raised with Index -1 when there is no item to draw, so only the
        ' background and focus are drawn.
        If e.Index > -1 Then
            Using brush As New SolidBrush(e.ForeColor)
                Dim sf As New StringFormat()
                sf.Alignment = StringAlignment.Center

                ' The sender is late-bound, so this handler only works for a ComboBox-like sender;
                ' the text is centred in the item bounds.
                e.Graphics.DrawString(sender.GetItemText(sender.Items(e.Index)), e.Font, brush, e.Bounds, sf)
            End Using
        End If
        e.DrawFocusRectangle()
    End Sub

    ''' <summary>
    ''' States of the help frame.
    ''' </summary>
    Private Enum Enu_EtatInfo
        Vide
        Information
        Erreur
        Bug
    End Enum

    'Affichage du Menu de configuration
    Private Sub MnuConfiguration_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuConfiguration.Click
        ' This is the form's default instance. A modal form is not disposed when it closes, so
        ' Dispose releases it, and the next access creates a fresh instance.
        Frm_OptionsParametersConfiguration.ShowDialog()
        Frm_OptionsParametersConfiguration.Dispose()
    End Sub

End Class
