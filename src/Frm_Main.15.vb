' Handles the main form's message area, input validation, tab order and result display. Errors,
' bugs and warnings all share one title label, one multi-line text box and a set of icons, and
' each display routine shows only its own icon. ValideSaisieTextBoxForm checks a typed value,
' returns a numeric code and can post the matching error. The tab-stop routines give keyboard
' focus only to the fields of the panel named by PanelEnCours, and to the B fields only when
' NbSolutions is 2. The Post-panel handlers change shared state (AffShow, AffType, AffPhase,
' lDisplay, yTopTable) and then invalidate img_Post, whose Paint handler draws the chart or the
' table from that state.
Partial Public Class Frm_Main
    Inherits Form

#Region "MESSAGES ERREUR"

    ''' <summary>
    ''' Dessine une barre de differenciation sur le côté gauche d'une textbox.
    ''' </summary>
    ''' <param name="TxtB">TextBox concernée.</param>
    ''' <param name="Couleur">couleur de la bordure sur la gauche de la textbox.</param>
    ''' <remarks></remarks>
    Private Sub DrawBordure(ByVal TxtB As TextBox, ByVal Couleur As Color)
        ' Draws with a Graphics taken from CreateGraphics rather than in a Paint handler, so the
        ' line lasts only until the text box next repaints. The line runs down from (0,0) at x = 0
        ' for TxtB.Width pixels, and any part below the control's height is clipped.
        Dim g As Graphics
        Dim p As Pen
        g = TxtB.CreateGraphics
        p = New Pen(Couleur)
        g.DrawLine(p, 0, 0, 0, TxtB.Width)
        ' The pen and the graphics object each hold a GDI handle, so both are disposed as soon as
        ' the line is drawn.
        p.Dispose()
        g.Dispose()
    End Sub


    ''' <summary>
    ''' Affiche le message d'erreur dans la zone utilisée pour les messages d'info/errer/bug
    ''' </summary>
    ''' <param name="MessageErreur">Tableaux de string donnant les messages à afficher.</param>
    ''' <remarks></remarks>
    Private Sub AfficheMessageErreur(ByVal Cle As String, ByVal MessageErreur() As String)

        ' The message area is shared by the info, error, bug and warning modes, so the other three
        ' icons are hidden first and only the error icon is left visible.
        img_Info.Visible = False
        Img_Bug.Visible = False
        Img_Warning.Visible = False

        etq_MainInfo.Visible = True
        txt_Info.Visible = True

        ' Setting EtatInfo to Erreur lets ValideSaisieTextBoxForm call EffaceInfo on the next
        ' valid entry, which clears this message without touching info or bug messages.
        EtatInfo = Enu_EtatInfo.Erreur

        img_Erreur.Visible = True
        ' Cle is used as the title as given. ValideSaisieTextBoxForm passes either a title from
        ' BlocMainInfo or the raw field key.
        etq_MainInfo.Text = Cle
        ' Assigning Lines replaces the whole text, with each array element on its own line.
        txt_Info.Lines = MessageErreur


    End Sub

#End Region

#Region "VALIDE SAISIE"

    ''' <summary>
    ''' Valide le panel en cours
    ''' </summary>
    ''' <returns>valide ou non la saisie</returns>
    ''' <remarks></remarks>
    Private Function ValideSaisiePannelEnCours() As Boolean

        ' Starts as True, so any panel without a case below passes validation with no checks.
        Dim lCalcUsePhase As Boolean = True


        ' Batiment is the only panel with a validation branch here.
        Select Case PanelEnCours

            Case Enu_Panel.Batiment
                lCalcUsePhase = ValideSaisiePanelBuilding()

        End Select

        ValideSaisiePannelEnCours = lCalcUsePhase

    End Function


    ''' <summary>
    ''' Valide les champs modifiés sur le panel building
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ValideSaisiePanelBuilding() As Boolean

        ' Returns True without inspecting any field, so the Batiment panel is always reported as
        ' valid.
        ValideSaisiePanelBuilding = True

    End Function

    '''' <summary>
    '''' Gère l'affichage du message d'erreur acossié à une textBox.
    '''' </summary>
    '''' <param name="MyTxtBox">TextBox concernée.</param>
    '''' <param name="MessageErreur">Chaine de caractère en sortie contenant le cmplément du message d'erreur.</param>
    '''' <param name="iValide">Code d'erreur, différent de 0 lorsque la textBox contient une erreur</param>
    '''' <param name="Intitule">Intitulé à afficher dans le message d'erreur avant celui retourné par la fonction de validation de la saisie</param>
    '''' <remarks></remarks>
    Private Sub GereErreurSurTextBox(ByVal MyTxtBox As TextBox, ByRef MessageErreur() As String, _
                                     ByVal iValide As Integer, ByVal Intitule As String)

        ' Code 0 means valid, -1 empty, -2 not numeric and -3 below DIMMINI. Any other non-zero
        ' code still colours the box as an error but adds no message line.
        If iValide <> 0 Then
            MyTxtBox.BackColor = ColorError
            MyTxtBox.ForeColor = Color.White
            Select Case iValide
                Case -1
                    AddMessageErreur(MessageErreur, Intitule & " : " & "saisir une valeur")
                Case -2
                    AddMessageErreur(MessageErreur, Intitule & " : " & "saisir une valeur numérique")
                Case -3
                    ' The minimum is formatted by GetStringInUnit as a length, with the arguments
                    ' 4, 1 and True.
                    AddMessageErreur(MessageErreur, Intitule & " : la valeur doit être supérieure à " & _
                                                     GetStringInUnit(DIMMINI, Enu_TypeVariable.Longueur, 4, 1, True))
            End Select
        Else
            ' A zero code restores the active colours, so a box the user has corrected loses its
            ' error look.
            MyTxtBox.BackColor = ClrTxtBoxActiv
            MyTxtBox.ForeColor = ColorOK
        End If


    End Sub


    ''' <summary>
    ''' Affiche le message d'erreur dans la zone utilisée pour les messages d'info/errer/bug
    ''' </summary>
    ''' <param name="MessageErreur">Tableaux de string donnant les messages à afficher.</param>
    ''' <remarks></remarks>
    Private Sub AfficheMessageErreur(ByVal MessageErreur() As String)

        ' Unlike the overload that takes a key, this one always uses the fixed title "Erreur" and
        ' leaves EtatInfo unchanged. ValideSaisieTextBoxForm therefore will not clear this message
        ' on a later valid entry.
        img_Info.Visible = False
        Img_Bug.Visible = False
        Img_Warning.Visible = False

        etq_MainInfo.Visible = True
        txt_Info.Visible = True

        txt_Info.Lines = MessageErreur
  
        img_Erreur.Visible = True
        etq_MainInfo.Text = "Erreur"
         
    End Sub


#End Region

#Region "MESSAGES BUGS"

    ''' <summary>
    ''' Affiche le message dans la zone d'affichage des messages des erreurs/ bugs.
    ''' </summary>
    ''' <param name="lWarning">True : le message correspond à un warning / False, le message correspond à un bug</param>
    ''' <param name="MainMsg">Titre de la section à afficher</param>
    ''' <param name="BugMessage">Contenu de la section à afficher</param>
    ''' <remarks></remarks>
    Public Sub AfficheMessageBug(ByVal lWarning As Boolean, _
                                    ByVal MainMsg As String, ByVal BugMessage() As String)


        ' lWarning picks exactly one of the bug and warning icons, and the info and error icons
        ' are hidden. EtatInfo is not changed here.
        Img_Bug.Visible = Not (lWarning)
        img_Info.Visible = False
        img_Erreur.Visible = False

        Img_Warning.Visible = lWarning
        etq_MainInfo.Visible = True

        txt_Info.Visible = True
        txt_Info.Lines = BugMessage
        etq_MainInfo.Text = MainMsg

    End Sub


#End Region

#Region "EVENTS etq_TransportSteel "
    Private Sub etq_TransportSteel_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles etq_TransportSteel.MouseMove

        ' The hot zone is a square at the right end of the label whose side equals the label's
        ' height. For example, with Width 200 and Height 20, only X values above 180 set the
        ' highlight colour and the touch flag.
        If e.X > etq_TransportSteel.Width - etq_TransportSteel.Height Then
            ClrExpandTransportSteel = ClrExpandTouch
            lTouchTransportSteel = True
        Else
            ClrExpandTransportSteel = ClrBackPanel
            lTouchTransportSteel = False
        End If
        ' Invalidating forces a repaint, so the new colour and touch state appear at once.
        etq_TransportSteel.Invalidate()

    End Sub

    Private Sub etq_TransportSteel_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles etq_TransportSteel.MouseLeave


        ' Leaving the label resets the highlight. Otherwise the last hover state would stay drawn
        ' after the mouse has gone.
        ClrExpandTransportSteel = ClrBackPanel

        lTouchTransportSteel = False
        etq_TransportSteel.Invalidate()

    End Sub

    Private Sub etq_TransportSteel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles etq_TransportSteel.Click

        ' Each click flips the expand flag, wherever on the label it lands, and then repaints so
        ' the new state is drawn.
        lExpTransportSteel = Not lExpTransportSteel
        etq_TransportSteel.Invalidate()

    End Sub

#End Region

    Private Sub Frm_Main_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        ' Only the panel currently shown is repainted. EndOfLife has an empty case, so a resize
        ' does nothing for it.
        Select Case PanelEnCours

            Case Enu_Panel.Batiment
                Pan_Building.Invalidate()
            Case Enu_Panel.EndOfLife
            Case Enu_Panel.UsePhaseEnv
                Pan_UsePhaseEnv.Invalidate()
            Case Enu_Panel.UsePhaseRoof
                Pan_UsePhaseRoof.Invalidate()
            Case Enu_Panel.UsePhaseFloor
                Pan_UsePhaseFloor.Invalidate()
            Case Enu_Panel.UsePhaseOcc
                Pan_UsePhaseOcc.Invalidate()
            Case Enu_Panel.UsePhaseSys
                Pan_UsePhaseSys.Invalidate()
            Case Enu_Panel.Planchers
                Pan_Floors.Invalidate()
            Case Enu_Panel.Projet
                Pan_Projet.Invalidate()
                ' On the Projet panel the solution buttons are also re-sized, because their widths
                ' come from the panel's current client width.
                InitialiseDimBtnSolutions()

            Case Enu_Panel.StructureBuilding
                Pan_Structure.Invalidate()
            Case Enu_Panel.Transport
                Pan_Transport.Invalidate()
            Case Enu_Panel.Post
                Pan_Post.Invalidate()
                ' Post needs two refreshes. Invalidating Pan_Post triggers its Invalidated
                ' handler, which draws the radial chart, and invalidating img_Post triggers the
                ' Paint handler that draws the bar chart or the table.
                img_Post.Invalidate()

        End Select

    End Sub

    ''' <summary>
    ''' Fixe une textBox en ReadOnly
    ''' </summary>
    ''' <param name="MyTxt"></param>
    ''' <param name="lReadOnly"></param>
    ''' <remarks></remarks>
    Private Sub PutReadOnly(ByVal MyTxt As TextBox, ByVal lReadOnly As Boolean)

        ' A read-only box also gets the read-only colour and loses its tab stop, so Tab skips
        ' fields the user cannot edit. Clearing the flag restores the active colour and the tab
        ' stop.
        MyTxt.ReadOnly = lReadOnly
        If lReadOnly Then
            MyTxt.BackColor = ClrReadOnly
        Else
            MyTxt.BackColor = ClrTxtBoxActiv
        End If

        MyTxt.TabStop = Not lReadOnly

    End Sub


#Region "DIVERS"
    ''' <summary>
    ''' Initialise le dimensionnement des boutons affichés dans les panels solutions 1 et 2.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitialiseDimBtnSolutions()

        ' The toolbar is stretched to end 10 pixels before the panel's right edge, and the two
        ' buttons split it evenly. For example, a client width of 400 with Left at 20 gives 370,
        ' and each button gets 370 / 2 - 1 = 184. The Double result is rounded when it is stored
        ' in the integer Width.
        tlb_NbSolutions.Width = Pan_Projet.ClientRectangle.Width - tlb_NbSolutions.Left - 10
        Btn_UneSolution.Width = tlb_NbSolutions.Width / 2 - 1
        Btn_DeuxSolutions.Width = Btn_UneSolution.Width

    End Sub

#End Region

#Region "GESTION TABSTOP"

    ''' <summary>
    ''' Gère l'atribution de la propriété tabStop sur les textbox de saisie des dimensions 
    ''' sur le building et les planchers
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub GestionTabStop()

        ' Each group receives True only when its panel is the current one, so fields on hidden
        ' panels are taken out of the tab cycle.
        PanelProjetTabStop(PanelEnCours = Enu_Panel.Projet)

        PanelBuildingTabStop(PanelEnCours = Enu_Panel.Batiment)

        PanelStructureTabStop(PanelEnCours = Enu_Panel.StructureBuilding)

    End Sub

    ''' <summary>
    ''' Initialise les index de tabstop sur les textbox de saisie des dimensions 
    ''' sur le building et les planchers
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitialiseTabStop()

        ' Indices are given in a single running sequence: Projet A 0–4, Projet B 5–9, Building A
        ' 10–14, Building B 15–19, Structure A 20–27 and Structure B 28–35. The Steel order
        ' differs between A (Studs then Bolts then Parts) and B (Parts then Bolts).
        Dim iTabIndex As Integer = 0

        'panel projet
        txt_ProjetProjetA.TabIndex = iTabIndex : iTabIndex += 1
        txt_ProjetLabelA.TabIndex = iTabIndex : iTabIndex += 1
        txt_ProjetSocieteA.TabIndex = iTabIndex : iTabIndex += 1
        txt_ProjetUserA.TabIndex = iTabIndex : iTabIndex += 1
        txt_ProjetCommentaireA.TabIndex = iTabIndex : iTabIndex += 1

        'panel projet
        txt_ProjetProjetB.TabIndex = iTabIndex : iTabIndex += 1
        txt_ProjetLabelB.TabIndex = iTabIndex : iTabIndex += 1
        txt_ProjetSocieteB.TabIndex = iTabIndex : iTabIndex += 1
        txt_ProjetUserB.TabIndex = iTabIndex : iTabIndex += 1
        txt_ProjetCommentaireB.TabIndex = iTabIndex : iTabIndex += 1


        'panel Building
        txt_BuildingLongueurA.TabIndex = iTabIndex : iTabIndex += 1
        txt_BuildingWidthA.TabIndex = iTabIndex : iTabIndex += 1
        txt_BuildingNbFloorA.TabIndex = iTabIndex : iTabIndex += 1
        txt_BuildingAreaDefA.TabIndex = iTabIndex : iTabIndex += 1
        txt_BuildingFloorSurfaceA.TabIndex = iTabIndex : iTabIndex += 1


        'panel Building
        txt_BuildingLongueurB.TabIndex = iTabIndex : iTabIndex += 1
        txt_BuildingWidthB.TabIndex = iTabIndex : iTabIndex += 1
        txt_BuildingNbFloorB.TabIndex = iTabIndex : iTabIndex += 1
        txt_BuildingAreaDefB.TabIndex = iTabIndex : iTabIndex += 1
        txt_BuildingFloorSurfaceB.TabIndex = iTabIndex : iTabIndex += 1


        'panel structure
        txt_StructureSteelBeamsA.TabIndex = iTabIndex : iTabIndex += 1
        txt_StructureSteelColumnsA.TabIndex = iTabIndex : iTabIndex += 1
        txt_StructureSteelStudsA.TabIndex = iTabIndex : iTabIndex += 1
        txt_StructureSteelBoltsA.TabIndex = iTabIndex : iTabIndex += 1
        txt_StructureSteelPartsA.TabIndex = iTabIndex : iTabIndex += 1

        txt_StructureConcreteBeamsA.TabIndex = iTabIndex : iTabIndex += 1
        txt_StructureConcreteColumnsA.TabIndex = iTabIndex : iTabIndex += 1
        txt_StructureConcreteArmaturesA.TabIndex = iTabIndex : iTabIndex += 1

        txt_StructureSteelBeamsB.TabIndex = iTabIndex : iTabIndex += 1
        txt_StructureSteelColumnsB.TabIndex = iTabIndex : iTabIndex += 1
        txt_StructureSteelStudsB.TabIndex = iTabIndex : iTabIndex += 1
        txt_StructureSteelPartsB.TabIndex = iTabIndex : iTabIndex += 1
        txt_StructureSteelBoltsB.TabIndex = iTabIndex : iTabIndex += 1

        txt_StructureConcreteBeamsB.TabIndex = iTabIndex : iTabIndex += 1
        txt_StructureConcreteColumnsB.TabIndex = iTabIndex : iTabIndex += 1
        txt_StructureConcreteArmaturesB.TabIndex = iTabIndex : iTabIndex += 1

        'panel Floors
        iTabIndex += 1
        iTabIndex += 1
        iTabIndex += 1
        iTabIndex += 1
        iTabIndex += 1
        iTabIndex += 1


        ' These boxes never receive tab stops. The same is set again in the per-panel routines for
        ' the totals and the combo boxes, so later calls keep them excluded.
        txt_Info.TabStop = False
        txt_StructureTotalA.TabStop = False
        txt_StructureTotalB.TabStop = False

        Cmb_BuildingFloorSurfaceA.TabStop = False
        Cmb_BuildingFloorSurfaceB.TabStop = False


    End Sub

    ''' <summary>
    ''' Active le tabstop sur les champs de saisie du panel Projet
    ''' </summary>
    ''' <param name="lEnCours">
    '''  True : le panel concerné sur lequel le tabstop est appliquer doit etre en cours de saisie.
    '''  False : le tabstop ne doit pas etre appliquer sur ce panel.
    '''</param>
    ''' <remarks></remarks>
    Private Sub PanelProjetTabStop(ByVal lEnCours As Boolean)

        'panel projet
        txt_ProjetProjetA.TabStop = lEnCours
        txt_ProjetLabelA.TabStop = lEnCours
        txt_ProjetCommentaireA.TabStop = lEnCours
        txt_ProjetSocieteA.TabStop = lEnCours
        txt_ProjetUserA.TabStop = lEnCours

        ' The B fields take a tab stop only when the Projet panel is current and two solutions are
        ' shown. With one solution they stay out of the tab cycle.
        lEnCours = lEnCours And (NbSolutions = 2)
        'panel projet
        txt_ProjetProjetB.TabStop = lEnCours
        txt_ProjetLabelB.TabStop = lEnCours
        txt_ProjetCommentaireB.TabStop = lEnCours
        txt_ProjetSocieteB.TabStop = lEnCours
        txt_ProjetUserB.TabStop = lEnCours

    End Sub

    ''' <summary>
    ''' Active le tabstop pour dimensionner la longueur, la largeur, le nombre d'étages et les surfaces 
    ''' pour le panel Building
    ''' </summary>
    ''' <param name="lEnCours">
    '''  True : le panel concerné sur lequel le tabstop est appliquer doit etre en cours de saisie.
    '''  False : le tabstop ne doit pas etre appliquer sur ce panel.
    '''</param>
    ''' <remarks></remarks>
    Private Sub PanelBuildingTabStop(ByVal lEnCours As Boolean)


        'panel Building
        txt_BuildingLongueurA.TabStop = lEnCours
        txt_BuildingWidthA.TabStop = lEnCours
        txt_BuildingNbFloorA.TabStop = lEnCours
        txt_BuildingAreaDefA.TabStop = lEnCours
        txt_BuildingFloorSurfaceA.TabStop = lEnCours

        ' The combo box is always excluded, whatever lEnCours is.
        Cmb_BuildingFloorSurfaceA.TabStop = False

        ' From here on lEnCours is true only for the current panel with two solutions, so the B
        ' column is skipped when only solution A is in use.
        lEnCours = lEnCours And (NbSolutions = 2)

        'panel Building
        txt_BuildingLongueurB.TabStop = lEnCours
        txt_BuildingWidthB.TabStop = lEnCours
        txt_BuildingNbFloorB.TabStop = lEnCours
        txt_BuildingAreaDefB.TabStop = lEnCours
        txt_BuildingFloorSurfaceB.TabStop = lEnCours

        Cmb_BuildingFloorSurfaceB.TabStop = False

    End Sub


    ''' <summary>
    ''' Gère l'actériton du tabstop sur le panel structure
    ''' </summary>
    ''' <param name="lEnCours">TRUE : tabstop ON</param>
    ''' <remarks></remarks>
    Private Sub PanelStructureTabStop(ByVal lEnCours As Boolean)

        txt_StructureSteelBeamsA.TabStop = lEnCours
        txt_StructureSteelBoltsA.TabStop = lEnCours
        txt_StructureSteelColumnsA.TabStop = lEnCours
        txt_StructureSteelPartsA.TabStop = lEnCours
        txt_StructureSteelStudsA.TabStop = lEnCours

        txt_StructureConcreteArmaturesA.TabStop = lEnCours
        txt_StructureConcreteBeamsA.TabStop = lEnCours
        txt_StructureConcreteColumnsA.TabStop = lEnCours

        ' The total box is a computed field and is never tabbable.
        txt_StructureTotalA.TabStop = False

        ' Narrowed in the same way as the other panels, so the B structure fields are tabbable
        ' only when two solutions are shown.
        lEnCours = lEnCours And (NbSolutions = 2)


        txt_StructureSteelBeamsB.TabStop = lEnCours
        txt_StructureSteelBoltsB.TabStop = lEnCours
        txt_StructureSteelColumnsB.TabStop = lEnCours
        txt_StructureSteelPartsB.TabStop = lEnCours
        txt_StructureSteelStudsB.TabStop = lEnCours

        txt_StructureConcreteArmaturesB.TabStop = lEnCours
        txt_StructureConcreteBeamsB.TabStop = lEnCours
        txt_StructureConcreteColumnsB.TabStop = lEnCours

        txt_StructureTotalB.TabStop = False

    End Sub

#End Region

    ''' <summary>
    ''' Returns the validation code and writes the parsed number to ValNum. When lAffMsg is True, a
    ''' non-zero code also posts a message, titled with the field's shared label, in the message
    ''' area. In the integer path the bounds are passed through CInt with no unit scaling. In the
    ''' floating-point path they are divided by the unit factor first.
    ''' </summary>
    Private Function ValideSaisieTextBoxForm(ByVal CleVar As String, _
                                        ByRef Saisie As String, _
                                       ByVal lInteger As Boolean, _
                                       ByVal lValMin As Boolean, _
                                        ByVal ValMin As Double, _
                                        ByVal lValMax As Boolean, _
                                        ByVal ValMax As Double, _
                                        ByVal TypeVar As Enu_TypeVariable, _
                                        ByVal nbSign As Integer, _
                                        ByVal nbDigit As Integer, _
                                        ByVal Unite As String, _
                                        ByRef ValNum As Double _
                                        , ByVal lAffMsg As Boolean) As Integer

        Dim clevarBase As String
        ' The tolerance is used only in the floating-point path, where it is passed to
        ' ValideSaisieTextBox.
        Dim DblTolerance As Double = 0.0001
        Dim iValide As Integer
        ' Unit factor for the variable's type. In the floating-point path it divides the bounds
        ' before comparison, so with ValMin 2 and a factor of 1000 the checked minimum becomes
        ' 0.002.
        Dim kUnit As Double = GetkUnit(TypeVar)
        Dim strInfo As String
        Dim MessageErreur() As String

        If lInteger Then
            Dim iVal As Integer
            iValide = ValideSaisieTextBoxInteger(Saisie, _
                                                 lValMin, CInt(ValMin), _
                                                 lValMax, CInt(ValMax), iVal)
            ' The integer result is widened into the Double output, so callers read ValNum the
            ' same way in both paths.
            ValNum = iVal
        Else
            iValide = ValideSaisieTextBox(Saisie, _
                                                 lValMin, ValMin / kUnit, _
                                                 lValMax, ValMax / kUnit, DblTolerance, ValNum)
        End If

        ' Dropping the last character of the key gives the name shared by the A and B variants, so
        ' "BuildingLongueurA" looks up "BuildingLongueur". An empty CleVar makes Substring throw
        ' ArgumentOutOfRangeException.
        clevarBase = CleVar.Substring(0, CleVar.Length - 1)
        If BlocMainInfo.ContainsKey(clevarBase) Then
            strInfo = BlocMainInfo.Item(clevarBase)
        Else
            strInfo = CleVar
        End If

        Select Case iValide

            ' Only an error currently on display is cleared, so an info or bug message stays when
            ' a valid value is entered.
            Case 0
                'pas d'erreur  
                If EtatInfo = Enu_EtatInfo.Erreur Then EffaceInfo()

            Case -1
                'chaine de caractère == ""
                If lAffMsg Then
                    AddMessageErreur(MessageErreur, strSaisirVal)
                    AfficheMessageErreur(strInfo, MessageErreur)
                End If

            Case -2
                'chaine non convertible en double
                If lAffMsg Then
                    AddMessageErreur(MessageErreur, strSaisirNum)
                    AfficheMessageErreur(strInfo, MessageErreur)
                End If

            ' -3 and -4 are both out-of-range codes. The message is chosen by which bound flags
            ' are set, and the bounds are shown as given, not divided by kUnit, followed by Unite.
            ' With neither flag set, no message is produced.
            Case -4, -3
                'chaine non comprise entre les valeurs Min et Max
                If lAffMsg Then
                    If lValMax And Not lValMin Then
                        AddMessageErreur(MessageErreur, RemplaceDollar(strValInf, _
                                            GetStringInUnit(ValMax, TypeVar, nbSign, nbDigit, False) & Unite))
                        AfficheMessageErreur(strInfo, MessageErreur)
                    ElseIf lValMin And Not lValMax Then
                        AddMessageErreur(MessageErreur, RemplaceDollar(strValSup, _
                                           GetStringInUnit(ValMin, TypeVar, nbSign, nbDigit, False) & Unite))
                        AfficheMessageErreur(strInfo, MessageErreur)
                    ElseIf lValMax And lValMin Then
                        ' The inner RemplaceDollar inserts the minimum and the outer one inserts
                        ' the maximum, so the two values fill strValEntre in that order.
                        AddMessageErreur(MessageErreur, RemplaceDollar(RemplaceDollar(strValEntre, _
                                            GetStringInUnit(ValMin, TypeVar, nbSign, nbDigit, False) & Unite), _
                                            GetStringInUnit(ValMax, TypeVar, nbSign, nbDigit, False) & Unite))
                        AfficheMessageErreur(strInfo, MessageErreur)
                    End If
                End If


            ' -5 reports a value that could not be read as an integer and, like the other codes,
            ' is shown only when lAffMsg is True.
            Case -5
                'chaine non convertible en integer
                If lAffMsg Then
                    AddMessageErreur(MessageErreur, strSaisirInt)
                    AfficheMessageErreur(strInfo, MessageErreur)
                End If

        End Select

        ' The code is returned whatever lAffMsg is, so callers can colour or reject the box even
        ' when no message was shown.
        ValideSaisieTextBoxForm = iValide

    End Function

#Region "Modif Display Post"
    Private Sub Chk_Legend_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk_Legend.CheckedChanged

        ' Both solution charts follow the same checkbox, so their first legends are always both on
        ' or both off.
        GraphiqueSolA.Graph.Legends(0).Enabled = Chk_Legend.Checked
        GraphiqueSolB.Graph.Legends(0).Enabled = Chk_Legend.Checked

    End Sub

    Private Sub Chk_TotalAtoC_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_TotalAtoC.CheckedChanged
        ' The series is looked up by its name "Serie A to C" and is switched on the charts of both
        ' solutions together.
        GraphiqueSolA.Graph.Series("Serie A to C").Enabled = chk_TotalAtoC.Checked
        GraphiqueSolB.Graph.Series("Serie A to C").Enabled = chk_TotalAtoC.Checked

        ' At least one total series stays visible. Unchecking A to C while A to D is also
        ' unchecked checks A to D, whose own handler then enables that series.
        If Not chk_TotalAtoC.Checked And Not (chk_TotalAtoD.Checked) Then
            chk_TotalAtoD.Checked = True
        End If
    End Sub


    Private Sub Chk_TotalAtoD_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_TotalAtoD.CheckedChanged
        GraphiqueSolA.Graph.Series("Serie A to D").Enabled = chk_TotalAtoD.Checked
        GraphiqueSolB.Graph.Series("Serie A to D").Enabled = chk_TotalAtoD.Checked

        ' The mirror of the rule in the A-to-C handler: unchecking A to D when A to C is off turns
        ' A to C back on.
        If Not chk_TotalAtoC.Checked And Not (chk_TotalAtoD.Checked) Then
            chk_TotalAtoC.Checked = True
        End If
    End Sub

    Private Sub GestionChangedDisplay(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_DispTransport.CheckedChanged, _
                                                                                          chk_DispTotalAtoD.CheckedChanged, _
                                                                                          chk_DispTotalAtoC.CheckedChanged, _
                                                                                          chk_DispGlobal.CheckedChanged, _
                                                                                          chk_DispEOL.CheckedChanged, _
                                                                                          chk_DispModuleA.CheckedChanged, _
                                                                                          chk_DispModuleB.CheckedChanged, _
                                                                                          chk_DispModuleC.CheckedChanged, _
                                                                                          chk_DispModuleD.CheckedChanged

        ' The sender is read late-bound through its name, and each branch compares that name with
        ' one checkbox to find which phase flag to update.
        Dim NomControle As Object = sender.name

        If NomControle = chk_DispTransport.Name Then
            lDisplay(Enu_Phase.Transport) = chk_DispTransport.Checked

        ElseIf NomControle = chk_DispEOL.Name Then
            lDisplay(Enu_Phase.EndOfLife) = chk_DispEOL.Checked

        ElseIf NomControle = chk_DispGlobal.Name Then
            lDisplay(Enu_Phase.Bilan) = chk_DispGlobal.Checked

        ElseIf NomControle = chk_DispModuleA.Name Then
            lDisplay(Enu_Phase.ModuleA) = chk_DispModuleA.Checked

        ElseIf NomControle = chk_DispModuleB.Name Then
            lDisplay(Enu_Phase.ModuleB) = chk_DispModuleB.Checked

        ElseIf NomControle = chk_DispModuleC.Name Then
            lDisplay(Enu_Phase.ModuleC) = chk_DispModuleC.Checked

        ElseIf NomControle = chk_DispModuleD.Name Then
            lDisplay(Enu_Phase.ModuleD) = chk_DispModuleD.Checked

        ElseIf NomControle = chk_DispTotalAtoC.Name Then
            lDisplay(Enu_Phase.TotalAtoC) = chk_DispTotalAtoC.Checked

        ElseIf NomControle = chk_DispTotalAtoD.Name Then
            lDisplay(Enu_Phase.TotalAtoD) = chk_DispTotalAtoD.Checked
        End If

        ' yTopTable is reset to 0 before the repaint, as it also is when switching to table view.
        yTopTable = 0
        img_Post.Invalidate()
    End Sub

    ''' <summary>
    ''' CheckedChanged fires for both the button being cleared and the one being set, so this
    ''' handler runs twice per switch. The branch depends only on which button is checked, so both
    ''' runs do the same work.
    ''' </summary>
    Private Sub Show_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles opt_Graphe.CheckedChanged, opt_Tableau.CheckedChanged, opt_NdC.CheckedChanged, opt_GraphRadial.CheckedChanged

        If opt_Graphe.Checked Then
            img_Post.Visible = True

            ' In graph and table modes the chart controls are hidden and all drawing happens
            ' directly on img_Post.
            GraphiqueSolA.Graph.Visible = False
            GraphiqueSolB.Graph.Visible = False

            AffShow = Enu_ShowResult.Graphique
            opt_Graphe.BackColor = ClrButtonActif
            opt_Tableau.BackColor = Color.LightGray
            opt_GraphRadial.BackColor = Color.LightGray
            opt_NdC.BackColor = Color.LightGray
            img_Post.BorderStyle = BorderStyle.FixedSingle
            chk_Cadre.Visible = True
            ' The vertical scrollbar is hidden in graph mode. Table mode leaves it to
            ' GestionVScrollPost, which the Paint handler calls.
            Vscroll_Post.Visible = False

        ElseIf opt_Tableau.Checked Then
            img_Post.Visible = True

            GraphiqueSolA.Graph.Visible = False
            GraphiqueSolB.Graph.Visible = False

            yTopTable = 0

            AffShow = Enu_ShowResult.Tableau
            opt_Tableau.BackColor = ClrButtonActif
            opt_Graphe.BackColor = Color.LightGray
            opt_GraphRadial.BackColor = Color.LightGray
            opt_NdC.BackColor = Color.LightGray
            img_Post.BorderStyle = BorderStyle.None
            chk_Cadre.Visible = False

        ElseIf opt_GraphRadial.Checked Then

            'Changement de picturebox >>> Pan_post
            img_Post.Visible = False
            AffShow = Enu_ShowResult.GraphiqueRadial
            opt_Graphe.BackColor = Color.LightGray
            opt_Tableau.BackColor = Color.LightGray

            opt_GraphRadial.BackColor = ClrButtonActif
            opt_NdC.BackColor = Color.LightGray
            Pan_Post.Invalidate()

        ElseIf opt_NdC.Checked Then

            opt_Tableau.BackColor = Color.LightGray
            opt_Graphe.BackColor = Color.LightGray
            opt_GraphRadial.BackColor = Color.LightGray

            opt_NdC.BackColor = ClrButtonActif


            ' The NdC branch only highlights its button and starts the edition. AffShow keeps its
            ' previous value, so img_Post goes on drawing the last chosen view.
            LancerEditionNDC()

        End If

        ' The options panel is refreshed after every branch, and img_Post is repainted so it
        ' matches the new mode.
        AffichePanOptionsPost()
        img_Post.Invalidate()

    End Sub

    Private Sub Pan_Post_Invalidatet(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pan_Post.Invalidated


        ' Drawing is done from the Invalidated event rather than Paint, and only while the Post
        ' panel is current and radial mode is selected.
        If PanelEnCours <> Enu_Panel.Post Then Exit Sub

        If AffShow = Enu_ShowResult.GraphiqueRadial Then

            Dim rec As Rectangle = img_Post.ClientRectangle
            ' The radial chart uses img_Post's client size and position, even though img_Post is
            ' hidden in this mode, so it occupies the same area.
            DrawMultiGrapheRadial(rec.Width, img_Post.ClientRectangle.Height, _
                                 img_Post.Left, img_Post.Top, _
                                 AffType, -1, NbSolutions, txt_BuildingAreaDefA.Font.Name, _
                                 OptionsBarChart, lDisplay, True)
        End If

    End Sub

    Private Sub lst_Type_ComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lst_type_ComboBox.SelectedIndexChanged
        ' The default impact code is the list index plus 2. A matching item text below overrides
        ' it, so "GWP" maps to GWP2 whatever its position in the list.
        AffType = (lst_type_ComboBox.SelectedIndex + 2)

        'Cas particulier :
        Select Case lst_type_ComboBox.SelectedItem
            Case "GWP"
                AffType = Enu_TypeImpact.GWP2
            Case "ODP"
                AffType = Enu_TypeImpact.ODP
            Case "AP"
                AffType = Enu_TypeImpact.AP
            Case "EP"
                AffType = Enu_TypeImpact.EP
            Case "POPCP"
                AffType = Enu_TypeImpact.POCP
            Case "ADP-e"
                AffType = Enu_TypeImpact.APD_ELEM
            Case "ADP-ff"
                AffType = Enu_TypeImpact.APD_FOSSIL

            Case "RPE"
                AffType = Enu_TypeImpact.REN_PED_EXCL_RAW
            Case "RER"
                AffType = Enu_TypeImpact.REN_PED_RAW
            Case "RPE-total"
                AffType = Enu_TypeImpact.REN_PED

            Case "Non-RPE"
                AffType = Enu_TypeImpact.NON_REN_PED_EXCL_RAW
            Case "Non-RER"
                AffType = Enu_TypeImpact.NON_REN_PED_RAW
            Case "Non-RPE-total"
                AffType = Enu_TypeImpact.NON_REN_PED
            Case "SM"
                AffType = Enu_TypeImpact.SEC_MAT
            Case "RSF"
                AffType = Enu_TypeImpact.REN_SEC_FUELS
            Case "Non-RSF"
                AffType = Enu_TypeImpact.NON_REN_SEC_FUELS
            Case "NFW"
                AffType = Enu_TypeImpact.NET_WATER

            Case "HWD"
                AffType = Enu_TypeImpact.HAZARD_WASTE
            Case "Non-HWD"
                AffType = Enu_TypeImpact.NON_HAZARD_WASTE
            Case "RWD"
                AffType = Enu_TypeImpact.RAD_WASTE
            Case "CR"
                AffType = Enu_TypeImpact.COMP_REUSE
            Case "MR"
                AffType = Enu_TypeImpact.MAT_RECYCL
            Case "MER"
                AffType = Enu_TypeImpact.MAT_ENRG
            Case "EE"
                AffType = Enu_TypeImpact.EXP_ENERG
        End Select

        img_Post.Invalidate()

    End Sub

    Private Sub lst_Phase_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lst_Phase.SelectedIndexChanged

        ' Indices 0 to 3 map to the four phases. Any other index, such as -1 when nothing is
        ' selected, leaves AffPhase unchanged before the repaint.
        Select Case lst_Phase.SelectedIndex
            Case 0 : AffPhase = Enu_Phase.Production

            Case 1 : AffPhase = Enu_Phase.Transport

            Case 2 : AffPhase = Enu_Phase.EndOfLife

            Case 3 : AffPhase = Enu_Phase.Bilan
        End Select
        img_Post.Invalidate()
    End Sub

    Private Sub Post_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles img_Post.Paint

        ' Painting is skipped unless the Post panel is current, because the drawing depends on the
        ' result state kept for that panel.
        If PanelEnCours <> Enu_Panel.Post Then Exit Sub

        ' Only the graph and table modes are drawn here. Radial mode is drawn from the Pan_Post
        ' handler, and in NdC mode the previous AffShow value decides.
        Select Case AffShow

            Case Enu_ShowResult.Graphique
                DrawMultiGrapheNewResults(e.Graphics, _
                             img_Post.ClientRectangle.Width, img_Post.ClientRectangle.Height, _
                                           0, 0, _
                                          AffType, -1, NbSolutions, txt_BuildingAreaDefA.Font.Name, _
                                          OptionsBarChart, lDisplay, True)

            Case Enu_ShowResult.Tableau
                DrawTableResults(e.Graphics, _
                                 img_Post.ClientRectangle.Width, img_Post.ClientRectangle.Height, _
                                NbSolutions)

        End Select

        ' The scrollbar is updated after every paint, so its state follows whatever was just
        ' drawn.
        GestionVScrollPost()

    End Sub
#End Region

End Class
