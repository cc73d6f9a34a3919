' Part of the main form that moves transport values between the stored solutions and the screen,
' restores the result-display options, fills the choice lists, draws the panel frames and handles
' the left toolbar and the menus. Two arrays hold each solution: tabStructures is the stored state
' and MyStructures is the working copy the panels edit. The Afficher routines write tabStructures
' values into text boxes and seed part of MyStructures. TransfertVariablesPanelTransport compares
' the two arrays, flags a changed solution through EstModifiee and then copies the working values
' back. Panel changes first validate and transfer the current panel through
' RecupereVariablesPanelEnCours, and only switch when validation passes; GestionNew resets both
' solutions and their working copies when the user picks a different structure type.
Option Strict Off
Option Explicit On
Imports scg = System.Collections.Generic
Imports System.Math
Imports System.Linq
Imports System.Windows.Forms.DataVisualization.Charting
Partial Public Class Frm_Main
    Inherits System.Windows.Forms.Form


#Region "AT Sols Transports"

    '***************************************************************
    'AFFICHERVARIABLETRANSPORTSSOLUTION
    'Affiche les donnes de la solution Indice
    'parametre Indice indice de la solution
    '***************************************************************
    Private Sub AfficherVariableTransportsSolution(ByVal Indice As Integer, ByVal TxtTotalAcier As TextBox, ByRef CmbSteelMeth As ComboBox, ByVal txtMSteelTrain As TextBox,
                                         ByVal txtDSteelTrain As TextBox, ByVal txtMSteelTruck As TextBox, ByVal txtDSteelTruck As TextBox)

        ' GetStringInUnit turns the stored value into text in the current display unit, so the
        ' boxes hold formatted strings rather than raw numbers; every other box in these display
        ' routines is filled the same way.
        TxtTotalAcier.Text = GetStringInUnit(tabStructures(Indice).MasseTotaleAcier, Enu_TypeVariable.Masse, False)
        ' True selects index 0 and False selects index 1, the same order
        ' RemplirComboTransportSteelMethod adds its items (average, then custom).
        ' TransfertVariablesPanelTransport reads the choice back with the same convention.
        If tabStructures(Indice).lSteelTransportAverage Then
            CmbSteelMeth.SelectedIndex = 0
        Else
            CmbSteelMeth.SelectedIndex = 1
        End If
        ' Invalidate makes the combo repaint at once with the new selection.
        CmbSteelMeth.Invalidate()
        txtMSteelTrain.Text = GetStringInUnit(tabStructures(Indice).MasseAcierTrain, Enu_TypeVariable.Masse, False)
        txtDSteelTrain.Text = GetStringInUnit(tabStructures(Indice).dSteelTrain, Enu_TypeVariable.Distance, False)
        txtMSteelTruck.Text = GetStringInUnit(tabStructures(Indice).MasseAcierCamion, Enu_TypeVariable.Masse, False)
        txtDSteelTruck.Text = GetStringInUnit(tabStructures(Indice).dSteelTruck, Enu_TypeVariable.Distance, False)

        ' Only the train ratio and the two distances are copied into the working copy, so these
        ' fields start equal in both arrays. Unless the user edits them, they will not raise the
        ' change flag in TransfertVariablesPanelTransport.
        MyStructures(Indice).RatioSteelTrain = tabStructures(Indice).RatioSteelTrain
        MyStructures(Indice).dSteelTrain = tabStructures(Indice).dSteelTrain
        MyStructures(Indice).dSteelTruck = tabStructures(Indice).dSteelTruck

    End Sub
    '***************************************************************
    'AFFICHERVARIABLESTRANSPORTCONCRETESOLUTION
    'Affiche les donnes de la solution Indice
    'parametre Indice indice de la solution
    '***************************************************************
    Private Sub AfficherVariablesTransportConcreteSolution(ByVal Indice As Integer, ByVal TxtTotalConcrete As TextBox, ByVal TxtMasseMixer As TextBox,
                                                     ByVal TxtDistanceMixer As TextBox, ByVal TxtMasseRegular As TextBox, ByVal TxtDistanceRegular As TextBox)
        ' The concrete values only go to text boxes; unlike the steel and wood routines, nothing
        ' is written into MyStructures here.
        TxtTotalConcrete.Text = GetStringInUnit(tabStructures(Indice).MasseTotaleBeton, Enu_TypeVariable.Masse, False)
        TxtMasseMixer.Text = GetStringInUnit(tabStructures(Indice).MasseBetonPoured, Enu_TypeVariable.Masse, False)
        TxtDistanceMixer.Text = GetStringInUnit(tabStructures(Indice).dConcreteMixer, Enu_TypeVariable.Distance, False)
        TxtMasseRegular.Text = GetStringInUnit(tabStructures(Indice).MasseBetonPrefabricated, Enu_TypeVariable.Masse, False)
        TxtDistanceRegular.Text = GetStringInUnit(tabStructures(Indice).dConcreteRegular, Enu_TypeVariable.Distance, False)

    End Sub

    '***************************************************************
    'AFFICHERVARIABLETRANSPORTWOODSOLUTION
    'Affiche les donnes de la solution Indice
    'parametre Indice indice de la solution
    '***************************************************************
    Private Sub AfficherVariablesTransportWoodSolution(ByVal Indice As Integer, ByVal TxtTotalWood As TextBox,
                                        ByVal txtMWoodTrain As TextBox, ByVal txtDWoodTrain As TextBox, ByVal txtMWoodTruck As TextBox, ByVal txtDWoodTruck As TextBox)
        TxtTotalWood.Text = GetStringInUnit(tabStructures(Indice).MasseTotaleBois, Enu_TypeVariable.Masse, False)
        txtMWoodTrain.Text = GetStringInUnit(tabStructures(Indice).MasseWoodTrain, Enu_TypeVariable.Masse, False)
        txtDWoodTrain.Text = GetStringInUnit(tabStructures(Indice).dWoodTrain, Enu_TypeVariable.Distance, False)
        txtMWoodTruck.Text = GetStringInUnit(tabStructures(Indice).MasseWoodTruck, Enu_TypeVariable.Masse, False)
        txtDWoodTruck.Text = GetStringInUnit(tabStructures(Indice).dWoodTruck, Enu_TypeVariable.Distance, False)

        ' Same seeding as for steel: ratio and distances go to the working copy so the later
        ' comparison only sees the user's edits.
        MyStructures(Indice).RatioWoodTrain = tabStructures(Indice).RatioWoodTrain
        MyStructures(Indice).dWoodTrain = tabStructures(Indice).dWoodTrain
        MyStructures(Indice).dWoodTruck = tabStructures(Indice).dWoodTruck

    End Sub


    '***************************************************************
    'TRANSFERTVARIABLESPANELTRANSPORT
    'Cette procedure transfert les variables utilises par les procdures de calcul
    '***************************************************************
    Private Sub TransfertVariablesPanelTransport()

        Dim i As Integer
        Dim lModif As Boolean = False
        Dim lBoolSteelMeth As Boolean
        ' Each solution is handled on its own, so a change to one solution never flags the other.
        For i = 0 To NbSolutions - 1
            ' The flag is reset at the start of every solution; without this, a change found for
            ' solution 0 would also mark solution 1.
            lModif = False
            ' The fields are compared with exact equality, and any single difference sets the
            ' flag. Example: if tabStructures(0).dSteelTrain is 500 and the working copy holds
            ' 450, lModif becomes True even when every other field matches.
            If Not MyStructures(i).RatioSteelTrain = tabStructures(i).RatioSteelTrain Then
                lModif = True
            End If
            If Not MyStructures(i).dSteelTrain = tabStructures(i).dSteelTrain Then
                lModif = True
            End If
            If Not MyStructures(i).dSteelTruck = tabStructures(i).dSteelTruck Then
                lModif = True
            End If
            If Not MyStructures(i).MasseBetonMixer = tabStructures(i).MasseBetonMixer Then
                lModif = True
            End If
            If Not MyStructures(i).dConcreteMixer = tabStructures(i).dConcreteMixer Then
                lModif = True
            End If
            If Not MyStructures(i).dConcreteRegular = tabStructures(i).dConcreteRegular Then
                lModif = True
            End If

            If Not MyStructures(i).RatioWoodTrain = tabStructures(i).RatioWoodTrain Then
                lModif = True
            End If
            If Not MyStructures(i).dWoodTrain = tabStructures(i).dWoodTrain Then
                lModif = True
            End If
            If Not MyStructures(i).dWoodTruck = tabStructures(i).dWoodTruck Then
                lModif = True
            End If

            ' Solution 0 reads combo A and every other index reads combo B, so with two solutions
            ' i = 1 uses cmb_TransportSteelMethodB.
            If i = 0 Then
                ' Only index 0 (average) gives True; index 1, and also -1 when nothing is
                ' selected, give False.
                lBoolSteelMeth = CBool(cmb_TransportSteelMethodA.SelectedIndex = 0)
            Else
                lBoolSteelMeth = CBool(cmb_TransportSteelMethodB.SelectedIndex = 0)
            End If

            ' The steel method is compared with the value read from the combo, because
            ' MyStructures carries no copy of it.
            If Not lBoolSteelMeth = tabStructures(i).lSteelTransportAverage Then
                lModif = True
            End If

            ' EstModifiee is called before the copy-back, while tabStructures still holds the old
            ' values, and only when at least one field differs.
            If lModif Then tabStructures(i).EstModifiee()

            ' The copy-back runs on every pass, changed or not; when nothing differs it writes the
            ' same values again.
            tabStructures(i).RatioSteelTrain = MyStructures(i).RatioSteelTrain
            tabStructures(i).dSteelTrain = MyStructures(i).dSteelTrain
            tabStructures(i).dSteelTruck = MyStructures(i).dSteelTruck
            ' The method flag comes from the combo, not from the working copy.
            tabStructures(i).lSteelTransportAverage = lBoolSteelMeth

            tabStructures(i).MasseBetonMixer = MyStructures(i).MasseBetonMixer
            tabStructures(i).dConcreteMixer = MyStructures(i).dConcreteMixer
            tabStructures(i).dConcreteRegular = MyStructures(i).dConcreteRegular

            tabStructures(i).RatioWoodTrain = MyStructures(i).RatioWoodTrain
            tabStructures(i).dWoodTrain = MyStructures(i).dWoodTrain
            tabStructures(i).dWoodTruck = MyStructures(i).dWoodTruck

        Next
    End Sub
#End Region


#Region "AT Sols Post"

    '***************************************************************
    'AFFICHERVARIABLESPANELPOST
    '***************************************************************
    Private Sub AfficherVariablesPanelPost()

        '------------------------------------
        'Initialisation des cmb de choix
        Select Case AffPhase
            ' Only these four phases have a list entry. Any other AffPhase value leaves the list
            ' selection as it was.
            Case Enu_Phase.Production
                lst_Phase.SelectedIndex = 0
            Case Enu_Phase.Transport
                lst_Phase.SelectedIndex = 1
            Case Enu_Phase.EndOfLife
                lst_Phase.SelectedIndex = 2
            Case Enu_Phase.Bilan
                lst_Phase.SelectedIndex = 3
        End Select
        ' The frame checkbox is shown only in graph mode, because it applies to the chart and not
        ' to the table.
        Select Case AffShow
            Case Enu_ShowResult.Graphique
                opt_Graphe.Checked = True
                opt_Tableau.Checked = False
                chk_Cadre.Visible = True
            Case Enu_ShowResult.Tableau
                opt_Graphe.Checked = False
                opt_Tableau.Checked = True
                chk_Cadre.Visible = False
        End Select
        ' The checkboxes are loaded from the saved chart options so the panel reopens with the
        ' user's last choices.
        chk_Axe.Checked = OptionsBarChart.lAxe
        chk_Cadre.Checked = OptionsBarChart.lCadre
        chk_Etiquette.Checked = OptionsBarChart.lEtiquette
        chk_Exterieur.Checked = OptionsBarChart.lExterieur
        chk_Quadrillage.Checked = OptionsBarChart.lQuadrillage
        chk_Legende.Checked = OptionsBarChart.lDrawLegende
        chk_InfoBulle.Checked = lAffInfoBulles
        chk_FondColor.Checked = OptionsBarChart.lBackgroundColor
        ' lDisplay is indexed by phase, one flag per phase or module shown in the results.
        chk_DispTransport.Checked = lDisplay(Enu_Phase.Transport)
        chk_DispEOL.Checked = lDisplay(Enu_Phase.EndOfLife)
        chk_DispGlobal.Checked = lDisplay(Enu_Phase.Bilan)
        chk_DispModuleA.Checked = lDisplay(Enu_Phase.ModuleA)
        chk_DispModuleB.Checked = lDisplay(Enu_Phase.ModuleB)
        chk_DispModuleC.Checked = lDisplay(Enu_Phase.ModuleC)
        chk_DispModuleD.Checked = lDisplay(Enu_Phase.ModuleD)
        chk_DispTotalAtoC.Checked = lDisplay(Enu_Phase.TotalAtoC)
        chk_DispTotalAtoD.Checked = lDisplay(Enu_Phase.TotalAtoD)

    End Sub

#End Region


#Region "Remplir Combo sols"

    '***************************************************************
    'REMPLIRCOMBOGRADE
    '***************************************************************
    Private Sub RemplirComboGrade(ByVal MyCmb As ComboBox)

        ' The list is cleared before filling so repeated calls do not duplicate items. The order
        ' of the Add calls sets the meaning of each index.
        MyCmb.Items.Clear()
        MyCmb.Items.Add("C20/25")
        MyCmb.Items.Add("C30/37")
    End Sub

    '***************************************************************
    'REMPLIRCOMBOTYPE
    '***************************************************************
    Private Sub RemplirComboType(ByVal MyCmb As ComboBox)

        MyCmb.Items.Clear()
        ' Index 0 is in-situ and index 1 is prefabricated; code that reads SelectedIndex depends
        ' on this order.
        MyCmb.Items.Add(strInSitu)
        MyCmb.Items.Add(strPrefab)
    End Sub

    '***************************************************************
    'REMPLIRCOMBOTYPEFloor
    '***************************************************************
    Private Sub RemplirComboTypeFloor(ByVal MyCmb As ComboBox)

        ' Five floor types in a fixed order. SelectedIndex values for this combo follow this
        ' order.
        MyCmb.Items.Clear()
        MyCmb.Items.Add(strPlainSlab)
        MyCmb.Items.Add(strCompositeSlab)
        MyCmb.Items.Add(strPermanentFormwork)
        MyCmb.Items.Add(strPrefabricated)
        MyCmb.Items.Add(strDryfloor)
    End Sub

    '***************************************************************
    'REMPLIRCOMBOBACS
    'Remplir le contenu de la combo avec les bacs acier
    'Parametre indice= indice de la solution (0 ou 1)
    '***************************************************************
    Private Sub RemplirComboBacs(ByVal TypeF As Enu_TypeFloor, ByRef MyCmb As ComboBox, ByVal lIni As Boolean, ByVal Indice As Integer)
        Dim unBac As KeyValuePair(Of String, Cls_Bac)

        MyCmb.Items.Clear()

        ' A plain slab has no steel deck, so the list gets one placeholder entry. GoTo skips both
        ' the catalogue scan and the selection logic, but still reaches the repaint.
        If TypeF = Enu_TypeFloor.PlainSlab Then
            MyCmb.Items.Add(strNoSteelDeck)
            MyCmb.SelectedIndex = 0
            GoTo Suite
        End If

        ' Each catalogue entry whose Type equals TypeF is listed by its Label, in the order the
        ' BacsAcier collection enumerates them.
        For Each unBac In BacsAcier
            If unBac.Value.Type = TypeF Then
                MyCmb.Items.Add(unBac.Value.Label)
            End If
        Next

        ' During initialisation the deck already stored in tabStructures for this solution is
        ' selected by its label text.
        If lIni Then ' On selectionne le bac existant contenu dans la solution indice
            MyCmb.Text = tabStructures(Indice).Bac.Label
        Else ' Sinon on positionne a 0
            ' Index 0 needs at least one deck of this floor type in BacsAcier.
            MyCmb.SelectedIndex = 0
        End If

' Common exit for both paths so the combo is always repainted.
Suite:
        MyCmb.Invalidate()
    End Sub

    '***************************************************************
    'REMPLIRCOMBOEPBACS
    'Remplir le contenu de la combo avec les epaisseurs de bacs acier
    '***************************************************************
    Private Sub RemplirComboEpBacs(ByVal TypeF As Enu_TypeFloor, ByRef MyCmb As ComboBox, ByVal EtiquetteBac As String, ByVal ISelect As Integer)

        MyCmb.Items.Clear()

        ' For a plain slab the combo gets a "-" placeholder so index 0 is valid, and the combo is
        ' hidden because there is no thickness to choose.
        If TypeF = Enu_TypeFloor.PlainSlab Then
            MyCmb.Items.Add("-")
            MyCmb.SelectedIndex = 0
            MyCmb.Visible = False
        Else
            MyCmb.Visible = True
            ' EtiquetteBac is used as the key into BacsAcier. Each thickness of that deck is added
            ' in stored order and formatted as a dimension.
            For i As Integer = 0 To BacsAcier(EtiquetteBac).Epaisseur.Count - 1
                MyCmb.Items.Add(GetStringInUnit(BacsAcier(EtiquetteBac).Epaisseur(i), Enu_TypeVariable.Dimension, 3, 3, False))
            Next
            ' ISelect must be between 0 and the number of thicknesses minus one, counted in the
            ' order just added.
            MyCmb.SelectedIndex = ISelect
        End If
        MyCmb.Invalidate()
    End Sub

#End Region

#Region "Pannel Draw"

    '*******************************************************************
    'PAN_PROJET PAINT
    '*******************************************************************
    Private Sub Pan_Projet_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Pan_Projet.Paint

        ' Each Paint handler redraws the panel frame with the panel's current client size, so the
        ' frame follows any resize. Here the caption is the panel's Tag converted to text.
        DrawCadrePanel(e.Graphics, Pan_Projet.ClientRectangle.Width, Pan_Projet.ClientRectangle.Height, ClrBordPanel, Pan_Projet.Tag.ToString(), FontName)
    End Sub

    Private Sub Pan_Building_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Pan_Building.Paint

        ' The building panel takes its caption from strBuilding instead of from its Tag.
        DrawCadrePanel(e.Graphics, Pan_Building.ClientRectangle.Width, Pan_Building.ClientRectangle.Height, ClrBordPanel, strBuilding, FontName)
    End Sub

    Private Sub Pan_UsePhaseEnv_Paint(sender As Object, e As PaintEventArgs) Handles Pan_UsePhaseEnv.Paint

        ' The Tag is passed without conversion; Option Strict Off lets Visual Basic convert it
        ' implicitly when DrawCadrePanel is called.
        DrawCadrePanel(e.Graphics, Pan_UsePhaseEnv.ClientRectangle.Width, Pan_UsePhaseEnv.ClientRectangle.Height, ClrBordPanel, Pan_UsePhaseEnv.Tag, FontName)
    End Sub
    Private Sub Pan_UsePhaseRoof_Paint(sender As Object, e As PaintEventArgs) Handles Pan_UsePhaseRoof.Paint

        DrawCadrePanel(e.Graphics, Pan_UsePhaseRoof.ClientRectangle.Width, Pan_UsePhaseRoof.ClientRectangle.Height, ClrBordPanel, Pan_UsePhaseRoof.Tag, FontName)
    End Sub
    Private Sub Pan_UsePhaseFloor_Paint(sender As Object, e As PaintEventArgs) Handles Pan_UsePhaseFloor.Paint

        DrawCadrePanel(e.Graphics, Pan_UsePhaseFloor.ClientRectangle.Width, Pan_UsePhaseFloor.ClientRectangle.Height, ClrBordPanel, Pan_UsePhaseFloor.Tag, FontName)
    End Sub
    Private Sub Pan_UsePhaseOcc_Paint(sender As Object, e As PaintEventArgs) Handles Pan_UsePhaseOcc.Paint

        DrawCadrePanel(e.Graphics, Pan_UsePhaseOcc.ClientRectangle.Width, Pan_UsePhaseOcc.ClientRectangle.Height, ClrBordPanel, Pan_UsePhaseOcc.Tag, FontName)
    End Sub
    Private Sub Pan_UsePhaseSys_Paint(sender As Object, e As PaintEventArgs) Handles Pan_UsePhaseSys.Paint

        DrawCadrePanel(e.Graphics, Pan_UsePhaseSys.ClientRectangle.Width, Pan_UsePhaseSys.ClientRectangle.Height, ClrBordPanel, Pan_UsePhaseSys.Tag, FontName)
    End Sub


    Private Sub Pan_Floors_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Pan_Floors.Paint

        DrawCadrePanel(e.Graphics, Pan_Floors.ClientRectangle.Width, Pan_Floors.ClientRectangle.Height, ClrBordPanel, Pan_Floors.Tag, FontName)
    End Sub

    Private Sub Pan_Structure_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Pan_Structure.Paint

        DrawCadrePanel(e.Graphics, Pan_Structure.ClientRectangle.Width, Pan_Structure.ClientRectangle.Height, ClrBordPanel, Pan_Structure.Tag, FontName)
    End Sub

    Private Sub Pan_Transport_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Pan_Transport.Paint

        DrawCadrePanel(e.Graphics, Pan_Transport.ClientRectangle.Width, Pan_Transport.ClientRectangle.Height, ClrBordPanel, Pan_Transport.Tag, FontName)
    End Sub

    Private Sub Pan_StructureBridge_Paint(sender As Object, e As PaintEventArgs) Handles Pan_StructureBridge.Paint

        DrawCadrePanel(e.Graphics, Pan_StructureBridge.ClientRectangle.Width, Pan_StructureBridge.ClientRectangle.Height, ClrBordPanel, Pan_StructureBridge.Tag, FontName)
    End Sub


#End Region

#Region "Remplir Combo Transports"

    '****************************************************************
    'REMPLIRCOMBOTRANSPORTSTEELMETHOD
    '****************************************************************
    Private Sub RemplirComboTransportSteelMethod(ByVal MyCmb As ComboBox)

        ' The order matters: index 0 means average transport and index 1 means custom, which is
        ' what the transport display and transfer code expect.
        MyCmb.Items.Clear()
        MyCmb.Items.Add(strAverageV)
        MyCmb.Items.Add(strCustom)
    End Sub
#End Region


#Region "menu de Gauche"

    Private Sub Btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Save.Click

        ' The toolbar button and the File menu both lead to SaveEnCours, so saving behaves the
        ' same from either place.
        SaveEnCours()

    End Sub

    Private Sub Btn_Ouvrir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Ouvrir.Click

        OuvrirFichierStructure()
    End Sub

    Private Sub Btn_Nouveau_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Nouveau.Click

        GestionNew()

    End Sub


    Private Sub BtnPriroNor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPriroNor.Click

        ' The dialog is the form's default instance. After Dispose, the next use of Frm_About
        ' makes a new instance, so each opening starts fresh.
        Frm_About.ShowDialog()
        Frm_About.Dispose()
    End Sub

    Private Sub Btn_NoteCalcul_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_NoteCalcul.Click

        LancerEditionNDC()

    End Sub

    Private Sub LancerEditionNDC()
        Dim lOK As Boolean

        ' The current panel is transferred first so the report uses the values on screen. lOK is
        ' not checked here, so the report is produced whatever the validation result.
        RecupereVariablesPanelEnCours(lOK)
        AAA_EditionNOTEdeCALCUL(True)
        ' After the report, the results are set back to graph mode.
        opt_Graphe.Checked = True

    End Sub

    Private Sub RecupereVariablesPanelEnCours(ByRef lOK As Boolean)

        ' The validation result goes back through lOK, but the transfer below runs whether or not
        ' validation passed.
        lOK = ValideSaisiePannelEnCours()

        ' Only the panel that is showing is transferred. UsePhaseFloor, UsePhaseRoof and Post have
        ' no case, so leaving them transfers nothing.
        Select Case PanelEnCours
            Case Enu_Panel.Projet
                TransfertVariablesPanelProjet()
            Case Enu_Panel.Batiment
                TransfertVariablesPanelBuilding()
            Case Enu_Panel.UsePhaseEnv
                TransfertVariablesPanelUsePhaseEnv()
            Case Enu_Panel.UsePhaseOcc
                TransfertVariablesPanelUsePhaseOcc()
            Case Enu_Panel.UsePhaseSys
                TransfertVariablesPanelUsePhaseSys()
            Case Enu_Panel.Planchers
                TransfertVariablesPanelFloor()
            ' A building structure panel holds steel, concrete and wood inputs, so all three are
            ' transferred; the bridge panel has only steel and concrete.
            Case Enu_Panel.StructureBuilding
                TransfertVariablesPanelStructureSteel()
                TransfertVariablesPanelStructureConcrete()
                TransfertVariablesPanelStructureWood()
            Case Enu_Panel.StructureBridge
                TransfertVariablesPanelStructureBridgeSteel()
                TransfertVariablesPanelStructureBridgeConcrete()
            Case Enu_Panel.Transport
                TransfertVariablesPanelTransport()
        End Select

    End Sub


    '******************************************************************************************
    'Procedure de gestion du changement de panel
    '******************************************************************************************
    Private Sub GereClickButton(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Projet.Click, btn_Building.Click,
                           Btn_Transport.Click, Btn_Post.Click, Btn_Planchers.Click, Btn_Structure.Click, Btn_UsePhaseEnv.Click, Btn_UsePhaseOcc.Click, Btn_UsePhaseSys.Click, Btn_UsePhaseFloor.Click, Btn_UsePhaseRoof.Click


        Dim PanelDest As Enu_Panel
        Dim lOK As Boolean = True

        ' sender is read late-bound (Option Strict Off), and its Name is matched against each
        ' toolbar button to find the target panel.
        Select Case sender.name
            Case btn_Building.Name
                PanelDest = Enu_Panel.Batiment
            Case Btn_UsePhaseEnv.Name
                PanelDest = Enu_Panel.UsePhaseEnv
            Case Btn_UsePhaseRoof.Name
                PanelDest = Enu_Panel.UsePhaseRoof
            Case Btn_UsePhaseFloor.Name
                PanelDest = Enu_Panel.UsePhaseFloor
            Case Btn_UsePhaseOcc.Name
                PanelDest = Enu_Panel.UsePhaseOcc
            Case Btn_UsePhaseSys.Name
                PanelDest = Enu_Panel.UsePhaseSys
            Case btn_Projet.Name
                PanelDest = Enu_Panel.Projet
            Case Btn_Planchers.Name
                PanelDest = Enu_Panel.Planchers

            Case Btn_Structure.Name
                ' The same Structure button opens the bridge or the building panel, depending on
                ' the type of solution 0.
                Select Case tabStructures(0).Type
                    Case Enu_TypeStructure.Bridge
                        PanelDest = Enu_Panel.StructureBridge
                    Case Enu_TypeStructure.Building
                        PanelDest = Enu_Panel.StructureBuilding
                End Select


            Case Btn_Transport.Name
                PanelDest = Enu_Panel.Transport
            Case Btn_Post.Name
                PanelDest = Enu_Panel.Post

        End Select

        ' The help keyword follows the target panel. Project and results have their own topics;
        ' every other panel uses the building or bridge topic based on the structure type.
        Select Case PanelDest
            Case Enu_Panel.Projet
                HelpProvider.SetHelpKeyword(Me, HLPIDXGENERAL.ToString)
            Case Enu_Panel.Post
                HelpProvider.SetHelpKeyword(Me, HLPIDXRESULT.ToString)
            Case Else
                ' Here the working copy's type is read, while the panel choice above used
                ' tabStructures; GestionNew sets both from the same value.
                Select Case MyStructures(0).Type
                    Case Enu_TypeStructure.Building
                        HelpProvider.SetHelpKeyword(Me, HLPIDXBUILDING.ToString)
                    Case Enu_TypeStructure.Bridge
                        HelpProvider.SetHelpKeyword(Me, HLPIDXBRIDGE.ToString)
                End Select
        End Select

        'Gestion de l'affichage du pannel correspondant
        If Not PanelDest = PanelEnCours Then

            'On recupere les variables saisie
            RecupereVariablesPanelEnCours(lOK)
            ' If validation fails, the current panel stays in place and the button states are left
            ' unchanged, although its values have already been transferred.
            If lOK Then
                ' The order matters: the old button is deselected while PanelEnCours still names
                ' the old panel, and only then does PanelEnCours move to the target before the new
                ' panel is shown.
                GereUnSelectBouton(PanelEnCours)
                ' sender is passed late-bound where a ToolStripButton is expected.
                GereSelectBouton(sender, True)
                PanelEnCours = PanelDest
                AffichePanelEnCours()
            End If
        End If

    End Sub

    Private Sub GereUnSelectBouton(ByVal MyPanel As Enu_Panel)
        ' Both structure panels map to the single Structure button, so leaving either one
        ' deselects it.
        Select Case MyPanel
            Case Enu_Panel.Projet
                GereSelectBouton(btn_Projet, False)
            Case Enu_Panel.Batiment
                GereSelectBouton(btn_Building, False)
            Case Enu_Panel.UsePhaseEnv
                GereSelectBouton(Btn_UsePhaseEnv, False)
            Case Enu_Panel.UsePhaseFloor
                GereSelectBouton(Btn_UsePhaseFloor, False)
            Case Enu_Panel.UsePhaseRoof
                GereSelectBouton(Btn_UsePhaseRoof, False)
            Case Enu_Panel.UsePhaseOcc
                GereSelectBouton(Btn_UsePhaseOcc, False)
            Case Enu_Panel.UsePhaseSys
                GereSelectBouton(Btn_UsePhaseSys, False)
            Case Enu_Panel.Planchers
                GereSelectBouton(Btn_Planchers, False)
            Case Enu_Panel.StructureBuilding
                GereSelectBouton(Btn_Structure, False)
            Case Enu_Panel.StructureBridge
                GereSelectBouton(Btn_Structure, False)
            Case Enu_Panel.Transport
                GereSelectBouton(Btn_Transport, False)
            Case Enu_Panel.Post
                GereSelectBouton(Btn_Post, False)
        End Select
    End Sub

    Private Sub GereSelectBouton(ByVal MyBtn As ToolStripButton, ByVal lSelected As Boolean)
        ' Both dictionaries are keyed by button name. The 'already active' flag is only ever set
        ' here; GestionNew clears it through InitialiseBtnDejaActive.
        lBtnSelected(MyBtn.Name) = lSelected
        If lSelected Then
            lBtnDejaActive(MyBtn.Name) = True
        End If
        ' Invalidate repaints the button so its drawing reflects the new state.
        MyBtn.Invalidate()
    End Sub


#End Region

#Region "Menu Options"

    '*********************************
    'MNU OPTIONS CONFIGURATION CLICK
    'Lance la fenetre de Configuration du logiciel
    '*********************************
    Private Sub MnuOptionsConfiguration_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuOptionsConfiguration.Click

        ' The form's Tag is the return channel from the configuration dialog: it is cleared before
        ' the dialog opens and stays empty unless the dialog sets it.
        Me.Tag = "" 'initialisation de la valeur de retour 
        iComWnd = Enu_Fenetre.Nulle
        Frm_Configuration.ShowDialog()
        Frm_Configuration.Dispose()
        '------------------------------------------------------
        'Si n'a pas ete annule alors on modifie ce qui a ete demande
        If Me.Tag IsNot "" Then
            ' The language is refreshed only when the dialog left a value in Tag.
            MAJChangementLangue()
        End If
        ' Expert mode is re-applied after every closing of the dialog, cancelled or not.
        InitialiseModeExpert()
    End Sub

    '*********************************
    'MNU OPTIONS PARAMETRES CLICK
    'Lance la fenetre de parametrage
    '*********************************
    Private Sub MnuOptionsParametres_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuOptionsParametres.Click

        Frm_OptionsParametres.ShowDialog()
        Frm_OptionsParametres.Dispose()

    End Sub

#End Region

#Region "Menu Fichier"

    Public Sub AffichageMenuFichiersOuverts()
        Dim i As Integer, j As Integer

        ' Each remembered file i is shown at menu position i with the caption "i+1 - file name".
        ' Example: with 3 files, items 0 to 2 read "1 - …", "2 - …" and "3 - …".
        For i = 0 To ROFOpenFile.MaListe.NomFichier.Count - 1
            MenuListeROF(i).Visible = True
            MenuListeROF(i).Text = CStr(i + 1) & " - " & NomFichierSeul(ROFOpenFile.MaListe.NomFichier(i))
        Next

        ' The remaining entries up to index 9 are hidden; with 3 files, items 3 to 9 are hidden.
        ' The list therefore holds at most ten entries.
        For j = ROFOpenFile.MaListe.NomFichier.Count To 9
            MenuListeROF(j).Visible = False
        Next
        MenuFileSeparator1.Visible = True
        ' The second separator is shown only when at least one recent file is listed.
        MenuFileSeparator2.Visible = (ROFOpenFile.MaListe.NomFichier.Count > 0)
    End Sub

    '*********************************
    'MNU FILE NEW CLICK
    'Nouvelle fenetre
    '*********************************
    Private Sub MnuFileNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuFileNew.Click

        ' The File menu and the toolbar share the same routines for new, open and save.
        GestionNew()

    End Sub

    '*********************************
    'MNU FILE OPEN CLICK
    'Ouverture d'un fichier
    '*********************************
    Private Sub MnuFileOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuFileOpen.Click
        OuvrirFichierStructure()
    End Sub

    '*********************************
    'MNU FILE SAVE CLICK
    'Enregistre le fichier en cours
    '*********************************
    Private Sub MnuFileSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuFileSave.Click
        SaveEnCours()
    End Sub

    '*********************************
    'MUN FILE SAVE AS CLICK
    'Enregistre le fichier en cours sous un nom different
    '*********************************
    Private Sub MunFileSaveAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MunFileSaveAs.Click
        ' Save As always goes through EnregistrerSous, even when the solution already has a file
        ' name.
        EnregistrerSous()
    End Sub

    '*********************************
    'MNU FILE EXIT
    'Quitter le programme principal
    '*********************************
    Private Sub MnuFileExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuFileExit.Click
        ' Closing goes through FormClosing: the save prompt, then the clean-up of QuitterDratatia.
        Me.Close()
    End Sub

#End Region

#Region "Menu Help"

    '*********************************
    'MNU HELP ABOUT CLICK
    'Affiche les informations generales sur le logiciel
    '*********************************
    Private Sub MnuHelpAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuHelpAbout.Click
        Frm_About.ShowDialog()
        Frm_About.Dispose()
    End Sub

    '*********************************
    'MNU HELP HELP CLICK
    'Affiche l'aide du logiciel
    '*********************************
    Private Sub MnuHelpHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuHelpHelp.Click

        ' Opens the help file named in FileLogiciel.Help, with this form as its parent.
        Help.ShowHelp(Me, FileLogiciel.Help)

    End Sub

#End Region

#Region "menu Edit"


    Private Sub MnuEditDataBase_Click(sender As Object, e As EventArgs) Handles MnuEditDataBase.Click

        Frm_EditeBaseBacs.ShowDialog()
        Frm_EditeBaseBacs.Dispose()
        ' The sheet lists are refilled from the catalogue the editor may have changed, each
        ' showing the sheet picked in its working copy.
        Dim lTempoRemplirCombo As Boolean = lBuild
        ' lBuild is saved, forced to True while the lists are refilled, and restored afterwards,
        ' so any code that checks it sees a refill in progress while the selections change.
        lBuild = True
        ' The decks are listed for each solution's current floor type from the catalogue the
        ' editor may have changed.
        RemplirComboBacs(MyStructures(0).Floor.Type, Me.Cmb_SteelDeckA, True, 0)
        RemplirComboBacs(MyStructures(1).Floor.Type, Me.Cmb_SteelDeckB, True, 1)
        ' RemplirComboBacs selected the deck stored in tabStructures; these lines replace that
        ' choice with the working copy's deck, so unsaved edits win.
        Me.Cmb_SteelDeckA.Text = MyStructures(0).Bac.Label
        Me.Cmb_SteelDeckB.Text = MyStructures(1).Bac.Label
        lBuild = lTempoRemplirCombo
    End Sub

#End Region

    ''=========================================================

    '***************************************************************
    'GESTIONNEW
    'Appeler par le menu Fichier/Nouveau
    '***************************************************************
    Private Sub GestionNew()

        Dim Ret As Integer, Type As Enu_TypeStructure, TypeActuelle As Enu_TypeStructure

        ' The choice dialog reports through iComWnd (cancel or not) and through its Tag (the
        ' structure type chosen).
        Frm_ChoiceNew.ShowDialog()
        Ret = iComWnd

        Select Case Ret

            Case Enu_Fenetre.Annuler 'Action annule ou fermeture croix haut-droit
                GoTo FinNew

            Case Else
                TypeActuelle = tabStructures(0).Type
                ' The dialog's Tag is converted to the structure type number.
                Type = CInt(Frm_ChoiceNew.Tag)

                ' Choosing the type already in use does nothing, so the current project and its
                ' values are kept.
                If Not TypeActuelle = Type Then

                    tabStructures(0).Type = Type
                    tabStructures(1).Type = Type

                    ' Solution B's label is solution A's label with "_B" added; for example "Hall"
                    ' gives "Hall_B".
                    tabStructures(0).IDLabel = GetTitleForNewStructure(Type)

                    tabStructures(1).IDLabel = tabStructures(0).IDLabel & "_B"
                    ' Initialise resets each solution to the defaults of the new type after its
                    ' label has been set.
                    tabStructures(0).Initialise(Type)
                    tabStructures(1).Initialise(Type)
                    ' A new structure has no file yet, so Save goes through Save As.
                    tabStructures(0).FileName = "" : tabStructures(1).FileName = ""
                    MAJ_TitreFenetre("")

                    ' The working copies are refreshed only after Initialise, so the panels show
                    ' the reset values and not the old ones.
                    MyStructures(0).TransfertFrom(tabStructures(0))
                    MyStructures(1).TransfertFrom(tabStructures(1))

                    'Initialise les tableaux lBtnDejaActive
                    InitialiseBtnDejaActive()

                    ' The window is adapted to the new type, the project panel is made current and
                    ' every toolbar button is repainted with the cleared states.
                    AdapteFenetreType(Type)
                    PanelEnCours = Enu_Panel.Projet
                    AffichePanelEnCours()
                    InvalidateAllBoutons()

                End If '--------------------------------------------------------------
        End Select
FinNew:
        ' Both paths, cancel and confirm, end here, so the choice dialog is always disposed and
        ' the next use makes a fresh instance.
        Frm_ChoiceNew.Dispose()


    End Sub


End Class
