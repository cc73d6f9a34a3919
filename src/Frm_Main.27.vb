' Handles the use-phase input panel of the main form. Each of the four TextChanged handlers below
' follows the same path: it validates the box text with ValideSaisieTextBoxForm, writes the text
' back, colours the box, and on success stores the number in tabStructures(0).UsePhase.Data and
' calls EstModifiee. Hover, focus and owner-draw events from many controls are sent to shared
' helpers. AfficheInfo reads the short and long help text from BlocMainInfo and BlocInfo, keyed by
' control name, which AddInfoInBlocUsePhase fills. Every handler that writes data or draws returns
' at once while lBuild is True, so that flag must be cleared before user edits are taken into the
' data.
Partial Public Class Frm_Main
    Inherits System.Windows.Forms.Form

    'tempo
    '--------------------------------------
    'DEFINITION DES CONSTANTES GLOBALES
    'Pour utiliser ces constantes (Enumerations), outre le fait que
    'l'on ait accès au module Mod_Declarations il vient l'instruction
    'Mod_Declarations.Enu_xxxxxxxx. ((xxxxxx)) pour faire le ménage et choix
    'dans les constantes.
    'Voir la doc http://visualbasic.developpez.com/cours/debutant/guide-15-enumerations-constantes.php

#Region "Déclaration des constantes PRIVATE au module"
    'Etat des informations
    Private Enum Enu_EtatInfo
        ''' <summary>
        ''' EtatInfo holds one of these values, and AfficheInfo sets it to Information each time a
        ''' hover description is shown.
        ''' </summary>
        Vide = 0
        Information = 1
        Erreur = 2
        Bug = 3
    End Enum
    'Enumeration des panels. C'est une façon pour coder les panels
    'Arbgitraire. A gérer en code. En particulier, le premier fait appel
    'au dernier et inversement. Eq à gérer dans la procedure
    ' "AFFICHAGE DES PANELS"
    Private Enum Enu_Panel
        Projet = 0
        Batiment = 1 'Project Information
        UsePhaseEnv = 2
        UsePhaseRoof = 3
        UsePhaseFloor = 4
        UsePhaseOcc = 5
        UsePhaseSys = 6
        Planchers = 7
        StructureBuilding = 8
        StructureBridge = 9
        Transport = 10
        EndOfLife = 11
        ''' <summary>
        ''' Post is the highest value at 12, so the wrap-around noted above runs between Projet (0)
        ''' and Post (12).
        ''' </summary>
        Post = 12
    End Enum
    'Déclaration de l'état des informations
#End Region
#Region "Déclaration des constantes PUBLIC exernes au module"
    ''' <summary>
    ''' Being Public, this enumeration can be named from outside the form as
    ''' Frm_Main.Enu_ShowResult.
    ''' </summary>
    Public Enum Enu_ShowResult
        Tableau = 0
        Graphique = 1
        GraphiqueRadial = 2
        NotedeCalcul = 3
    End Enum
#End Region

    'Dictionnaire pour mémoriser les informations
    'Couleur utlisée pour les boutons actifs ou survolés

#Region "Gestion des actions panels EnerSimPRO"
    ''' <summary>
    ''' Both working-day boxes share this handler, and the Select Case on the sender's name below
    ''' picks the field that receives the value.
    ''' </summary>
    Private Sub txt_NbDayWorking_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_NbDayWorkingheating.TextChanged, txt_NbDayworkingcooling.TextChanged
        ' While lBuild is True the handler returns before validating, so text set during that time
        ' neither reaches tabStructures(0) nor calls EstModifiee.
        If lBuild = True Then Exit Sub
        'Modification de la valeur
        Dim DataValue As Double
        Dim ErrorType As Integer
        Dim MyText As String
        ' sender is used late-bound here and below, so every control wired to this handler must
        ' expose Name, Text and ForeColor.
        Dim myName As String = sender.name

        MyText = sender.text
        ' The validator receives the box name, its text and fixed arguments (False, True, 0, True,
        ' 24, dimensionless type, 3, 1, empty string, True), and it fills DataValue; its return is
        ' an error code.
        ErrorType = ValideSaisieTextBoxForm(myName, MyText, False, True, 0, True, 24, Enu_TypeVariable.SansDimension, 3, 1, "", DataValue, True)
        ' Writing MyText back shows any change the validator made to it; if the text differs,
        ' TextChanged fires again and this handler runs once more on the new text.
        sender.text = MyText
        ' ErrorType is an Integer read as a Boolean. 0 means valid. Any other value, for example
        ' 2, gives ColorError and leaves the stored data unchanged.
        If ErrorType Then
            sender.ForeColor = ColorError
        Else
            sender.forecolor = ColorOK
            ' Names are compared case-insensitively in Visual Basic, so txt_NbDayWorkingcooling
            ' matches the control listed as txt_NbDayworkingcooling.
            Select Case sender.name
                Case txt_NbDayWorkingheating.Name
                    tabStructures(0).UsePhase.Data.NbDayworking_heating = DataValue
                Case txt_NbDayWorkingcooling.Name
                    tabStructures(0).UsePhase.Data.NbDayworking_cooling = DataValue
            End Select
            ' The structure is flagged as modified only after a value has actually been stored,
            ' never when validation fails.
            tabStructures(0).EstModifiee()
        End If
    End Sub 'Gestion saisie Time of Occupation

    Private Sub txt_etaHru_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_etaHru.TextChanged
        If lBuild = True Then Exit Sub
        'Modification de la valeur
        Dim DataValue As Double
        Dim ErrorType As Integer
        Dim MyText As String
        Dim myName As String = sender.name

        MyText = sender.text
        ' The flow is the same as the working-day handler, except that 1 takes the place of 24
        ' among the fixed validator arguments.
        ErrorType = ValideSaisieTextBoxForm(myName, MyText, False, True, 0, True, 1, Enu_TypeVariable.SansDimension, 3, 1, "", DataValue, True)
        sender.text = MyText
        If ErrorType Then
            sender.ForeColor = ColorError
        Else
            sender.forecolor = ColorOK
            ' Only a validated number reaches etahru, and an invalid entry keeps the previous
            ' value.
            tabStructures(0).UsePhase.Data.etahru = DataValue
            tabStructures(0).EstModifiee()
        End If
    End Sub 'Gestion saisie Efficacité de l'échangeur

    ''' <summary>
    ''' Both water-temperature boxes share this handler. Unlike the other three, it passes False as
    ''' the sixth validator argument, with 24 as the next.
    ''' </summary>
    Private Sub txt_thetaw_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_thetaoutside.TextChanged, txt_thetawt.TextChanged
        If lBuild = True Then Exit Sub
        'Modification de la valeur
        Dim DataValue As Double
        Dim ErrorType As Integer
        Dim MyText As String
        Dim myName As String = sender.name

        MyText = sender.text
        ErrorType = ValideSaisieTextBoxForm(myName, MyText, False, True, 0, False, 24, Enu_TypeVariable.SansDimension, 3, 1, "", DataValue, True)
        sender.text = MyText
        If ErrorType Then
            sender.ForeColor = ColorError
        Else
            sender.forecolor = ColorOK
            ' The sender's name selects whether thetaw_t or thetaw_outside receives the value. A
            ' name matching neither stores nothing, but EstModifiee is still called.
            Select Case sender.name
                Case txt_thetawt.Name
                    tabStructures(0).UsePhase.Data.thetaw_t = DataValue
                Case txt_thetaoutside.Name
                    tabStructures(0).UsePhase.Data.thetaw_outside = DataValue
            End Select
            tabStructures(0).EstModifiee()
        End If
    End Sub 'Gestion saisie température eau

    Private Sub txt_DHWenergyReduction_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_DHWenergyReduction.TextChanged
        If lBuild = True Then Exit Sub
        'Modification de la valeur
        Dim DataValue As Double
        Dim ErrorType As Integer
        Dim MyText As String
        Dim myName As String = sender.name

        MyText = sender.text
        ' The fixed arguments match the heat-recovery handler, including 1 in place of 24.
        ErrorType = ValideSaisieTextBoxForm(myName, MyText, False, True, 0, True, 1, Enu_TypeVariable.SansDimension, 3, 1, "", DataValue, True)
        sender.text = MyText
        If ErrorType Then
            sender.ForeColor = ColorError
        Else
            sender.forecolor = ColorOK
            tabStructures(0).UsePhase.Data.DHWenergyreduction = DataValue
            tabStructures(0).EstModifiee()
        End If
    End Sub 'Gestion saisie reduction energie pour le cas niveau I

    Private Sub TransfertVariablesPanelUsePhaseEnv()

    End Sub

    Private Sub TransfertVariablesPanelUsePhaseOcc()

    End Sub

    Private Sub TransfertVariablesPanelUsePhaseSys()

    End Sub

#End Region


    ''' <summary>
    ''' Registers the help text for one control, and AfficheInfo later finds it by that control's
    ''' name.
    ''' </summary>
    Private Sub AddInfoInBlocUsePhase(ByVal ObjectName As String, ByVal MainInfo As String, ByVal DetailInfo As String)
        Dim MyInfo As String
        ' Substring from 0 with the full length gives back the whole name, so the key is
        ' ObjectName itself. An empty name yields an empty key.
        MyInfo = ObjectName.Substring(0, ObjectName.Length)
        ' The same key goes into both collections, so one control name fetches both the short
        ' title and the detailed text.
        BlocMainInfo.Add(MyInfo, MainInfo)
        BlocInfo.Add(MyInfo, DetailInfo)
    End Sub 'Bocage information panel "USE PHASE"


#Region "Gestion des listes modèles"
    ''' <summary>
    ''' Shows the help for the hovered control: the information icon, the title in etq_MainInfo, the
    ''' detail lines in txt_Info and a highlighted background.
    ''' </summary>
    Private Sub AfficheInfo(ByVal MyObj As Object)
        Dim myName As String = MyObj.name
        Dim MyInfo As String
        Dim MyLongInfo() As String
        ' The key is the full control name, the same form AddInfoInBlocUsePhase uses when it
        ' stores entries.
        MyInfo = myName.Substring(0, myName.Length)

        ' Only the information icon stays visible, and the error, warning and bug icons are hidden
        ' whatever state was shown before.
        img_Info.Visible = True
        img_Erreur.Visible = False
        Img_Warning.Visible = False
        Img_Bug.Visible = False
        img_Info.Visible = True
        img_Erreur.Visible = False
        EtatInfo = Enu_EtatInfo.Information
        Try
            ' The lookup uses the sender's exact name. If it throws, the Catch reports the
            ' exception message through GestionErreursDRATATIA.
            etq_MainInfo.Text = BlocMainInfo(MyInfo)
            etq_MainInfo.Visible = True

            ' RecupereDetailInfo turns the stored detail text into the string array that becomes
            ' txt_Info.Lines.
            RecupereDetailInfo(BlocInfo(MyInfo), MyLongInfo)
            txt_Info.Lines = MyLongInfo
            ' The hover background colour is set after these steps inside the Try, so a failed
            ' lookup or split leaves the control's colour unchanged.
            txt_Info.Visible = True
            'Changement de couleur du fond
            MyObj.backcolor = ClrMouseEnter
        Catch ex As Exception
            ' Lookup or display failures are reported through GestionErreursDRATATIA and are not
            ' rethrown to the mouse event.
            GestionErreursDRATATIA("Software malfunction", Me.Name & " - AfficheInfo", ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Every combo box listed is drawn here, which takes effect only when its DrawMode is an
    ''' owner-draw mode.
    ''' </summary>
    Private Sub DrawItemComboUsePhase(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) _
    Handles cmb_nightheating.DrawItem, cmb_WallType.DrawItem, cmb_Climat.DrawItem, cmb_DefaultPeri.DrawItem, cmb_GroundType.DrawItem, _
     cmb_Daycooling.DrawItem, cmb_heatingTypeSystem.DrawItem, cmb_DHWTypeSystem.DrawItem, cmb_coolingTypeSystem.DrawItem, _
     cmb_energyTypeheating.DrawItem, cmb_energyTypecooling.DrawItem, cmb_energyTypeDHW.DrawItem, cmb_HeatRecovery.DrawItem, _
     cmb_UsePhaseOn.DrawItem, cmb_Location.DrawItem, cmb_SoilType.DrawItem, cmb_OpeningType.DrawItem, cmb_ShadingColor.DrawItem, _
     cmb_ShutterType.DrawItem, cmb_ShadingType.DrawItem, cmb_Color.DrawItem, cmb_DefaultRse.DrawItem, cmb_heated.DrawItem, _
     cmb_insulation.DrawItem, Cmb_MacroRoof.DrawItem, cmb_BuildingType.DrawItem, cmb_Country.DrawItem
        ' While lBuild is True nothing is painted for the item, not even the default background.
        If lBuild = True Then Exit Sub
        ' Draw a combobox item.
        ' Draw the default background.
        e.DrawBackground()
        ' If the item is selected, fill the background.
        If (e.State And DrawItemState.Selected) = DrawItemState.Selected Then
            ' A selected item gets ClrButtonActif painted over the default background just drawn,
            ' so the order of these two steps matters.
            e.Graphics.FillRectangle(New SolidBrush(ClrButtonActif), e.Bounds)
        End If
        ' Draw the text.
        If e.Index > -1 Then
            ' e.Index is -1 when there is no item to draw, such as an empty selection, so only
            ' background and focus rectangle are painted in that case.
            Using TextBrush As New SolidBrush(e.ForeColor)
                ' Make a StringFormat to specify the text alignment.
                Dim sf As New StringFormat
                ' Text is centred horizontally within e.Bounds rather than left-aligned as in the
                ' default drawing.
                sf.Alignment = StringAlignment.Center
                ' GetItemText applies the combo's DisplayMember and formatting, so the drawn text
                ' matches what the default drawing would show for that item.
                e.Graphics.DrawString(sender.GetItemText(sender.Items(e.Index)), e.Font, TextBrush, e.Bounds, sf)
            End Using
        End If
        ' Draw the focus rectangle if appropriate.
        e.DrawFocusRectangle()
    End Sub

    ''' <summary>
    ''' Each control listed needs a help entry stored under its exact name, since AfficheInfo looks
    ''' the sender's name up in BlocMainInfo and BlocInfo.
    ''' </summary>
    Private Sub MouseEnterObjectUsePhase(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles txt_Aconditionedareas.MouseEnter, txt_Aslopedroof.MouseEnter, txt_Aroof.MouseEnter, txt_AextFloor.MouseEnter, _
     cmb_nightheating.MouseEnter, txt_frameareafraction.MouseEnter, txt_deltaRhigh.MouseEnter, txt_ff.MouseEnter, txt_gn.MouseEnter, _
     txt_Uextfloor.MouseEnter, txt_Uf.MouseEnter, txt_Umeanopening.MouseEnter, txt_UWalls.MouseEnter, txt_Cm.MouseEnter, _
     txt_alphasc.MouseEnter, txt_Rse.MouseEnter, cmb_DefaultPeri.MouseEnter, txt_wground.MouseEnter, txt_lambda.MouseEnter, _
     txt_Rhoc.MouseEnter, cmb_GroundType.MouseEnter, txt_Fglazingroof.MouseEnter, txt_Aroofopening.MouseEnter, _
     txt_Aotherconditionedarea.MouseEnter, txt_Akitch.MouseEnter, txt_wvert.MouseEnter, txt_lambdavert.MouseEnter, _
     txt_dnvert.MouseEnter, txt_whor.MouseEnter, txt_lambdahor.MouseEnter, txt_dnhor.MouseEnter, txt_Peri.MouseEnter, _
     txt_Aground.MouseEnter, txt_hr.MouseEnter, txt_deltaRlow.MouseEnter, txt_deltaRavg.MouseEnter, cmb_Daycooling.MouseEnter, _
     txt_Uslopedroof.MouseEnter, txt_Uroof.MouseEnter, cmb_heatingTypeSystem.MouseEnter, txt_NbDayWorkingheating.MouseEnter, _
     txt_hendheating.MouseEnter, txt_hbegheating.MouseEnter, cmb_DHWTypeSystem.MouseEnter, txt_DHWTypeSystem.MouseEnter, _
     txt_DHWenergyReduction.MouseEnter, txt_thetaoutside.MouseEnter, txt_thetawt.MouseEnter, txt_etaHru.MouseEnter, _
     cmb_coolingTypeSystem.MouseEnter, txt_coolingTypeSystem.MouseEnter, txt_NbDayworkingcooling.MouseEnter, _
     cmb_energyTypeheating.MouseEnter, txt_heatingTypeSystem.MouseEnter, cmb_energyTypecooling.MouseEnter, _
     cmb_energyTypeDHW.MouseEnter, txt_FwallW.MouseEnter, txt_AlatopeningW.MouseEnter, txt_FglazingW.MouseEnter, _
     txt_AlatW.MouseEnter, txt_FwallS.MouseEnter, txt_AlatopeningS.MouseEnter, txt_FglazingS.MouseEnter, txt_AlatS.MouseEnter, _
     txt_FwallE.MouseEnter, txt_AlatopeningE.MouseEnter, txt_FglazingE.MouseEnter, txt_AlatE.MouseEnter, txt_FwallN.MouseEnter, _
     txt_FglazingN.MouseEnter, txt_AlatopeningN.MouseEnter, txt_AlatN.MouseEnter, cmb_HeatRecovery.MouseEnter, _
     txt_HeatRecoveryPercentage.MouseEnter, txt_lb0B.MouseEnter, txt_lb0A.MouseEnter, txt_wb0B.MouseEnter, txt_hfloorB.MouseEnter, _
     txt_wb0A.MouseEnter, txt_hfloorA.MouseEnter, cmb_Location.MouseEnter, txt_deltathetaer.MouseEnter, txt_hz.MouseEnter, _
     txt_hbase.MouseEnter, txt_wavgspeed.MouseEnter, txt_Awind.MouseEnter, txt_hsusp.MouseEnter, txt_nC.MouseEnter, _
     txt_nH.MouseEnter, txt_thetaIntC.MouseEnter, txt_thetaIntH.MouseEnter, txt_Rsh.MouseEnter, _
     txt_ConcreteFloorThickness.MouseEnter, txt_ConcreteFloorSteel.MouseEnter, cmb_Country.MouseEnter, _
     txt_hfloorceilingB.MouseEnter, txt_hfloorceilingA.MouseEnter, txt_kminternalwall.MouseEnter, txt_kmintermfloor.MouseEnter, _
     txt_kmground.MouseEnter, txt_RatioInternWall.MouseEnter
        ' Hover only displays help and never changes data, so it is not guarded by lBuild.
        AfficheInfo(sender)
    End Sub
    ''' <summary>
    ''' Mirrors the MouseEnter list, so every control that shows help on hover also has EffaceInfo
    ''' called when the mouse leaves.
    ''' </summary>
    Private Sub MouseLeaveObjectUsePhase(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles txt_Aconditionedareas.MouseLeave, txt_Aslopedroof.MouseLeave, txt_Aroof.MouseLeave, txt_AextFloor.MouseLeave, _
     cmb_nightheating.MouseLeave, txt_frameareafraction.MouseLeave, txt_deltaRhigh.MouseLeave, txt_ff.MouseLeave, txt_gn.MouseLeave, _
     txt_Uextfloor.MouseLeave, txt_Uf.MouseLeave, txt_Umeanopening.MouseLeave, txt_UWalls.MouseLeave, txt_Cm.MouseLeave, _
     txt_alphasc.MouseLeave, txt_Rse.MouseLeave, cmb_DefaultPeri.MouseLeave, txt_wground.MouseLeave, txt_lambda.MouseLeave, _
     txt_Rhoc.MouseLeave, cmb_GroundType.MouseLeave, txt_Fglazingroof.MouseLeave, txt_Aroofopening.MouseLeave, _
     txt_Aotherconditionedarea.MouseLeave, txt_Akitch.MouseLeave, txt_wvert.MouseLeave, txt_lambdavert.MouseLeave, _
     txt_dnvert.MouseLeave, txt_whor.MouseLeave, txt_lambdahor.MouseLeave, txt_dnhor.MouseLeave, txt_Peri.MouseLeave, _
     txt_Aground.MouseLeave, txt_hr.MouseLeave, txt_deltaRlow.MouseLeave, txt_deltaRavg.MouseLeave, cmb_Daycooling.MouseLeave, _
     txt_Uslopedroof.MouseLeave, txt_Uroof.MouseLeave, cmb_heatingTypeSystem.MouseLeave, txt_NbDayWorkingheating.MouseLeave, _
     txt_hendheating.MouseLeave, txt_hbegheating.MouseLeave, cmb_DHWTypeSystem.MouseLeave, txt_DHWTypeSystem.MouseLeave, _
     txt_DHWenergyReduction.MouseLeave, txt_thetaoutside.MouseLeave, txt_thetawt.MouseLeave, txt_etaHru.MouseLeave, _
     cmb_coolingTypeSystem.MouseLeave, txt_coolingTypeSystem.MouseLeave, txt_NbDayworkingcooling.MouseLeave, _
     cmb_energyTypeheating.MouseLeave, txt_heatingTypeSystem.MouseLeave, cmb_energyTypecooling.MouseLeave, _
     cmb_energyTypeDHW.MouseLeave, txt_FwallW.MouseLeave, txt_AlatopeningW.MouseLeave, txt_FglazingW.MouseLeave, _
     txt_AlatW.MouseLeave, txt_FwallS.MouseLeave, txt_AlatopeningS.MouseLeave, txt_FglazingS.MouseLeave, txt_AlatS.MouseLeave, _
     txt_FwallE.MouseLeave, txt_AlatopeningE.MouseLeave, txt_FglazingE.MouseLeave, txt_AlatE.MouseLeave, txt_FwallN.MouseLeave, _
     txt_FglazingN.MouseLeave, txt_AlatopeningN.MouseLeave, txt_AlatN.MouseLeave, cmb_HeatRecovery.MouseLeave, _
     txt_HeatRecoveryPercentage.MouseLeave, txt_lb0B.MouseLeave, txt_lb0A.MouseLeave, txt_wb0B.MouseLeave, txt_hfloorB.MouseLeave, _
     txt_wb0A.MouseLeave, txt_hfloorA.MouseLeave, cmb_Location.MouseLeave, txt_deltathetaer.MouseLeave, txt_hz.MouseLeave, _
     txt_hbase.MouseLeave, txt_wavgspeed.MouseLeave, txt_Awind.MouseLeave, txt_hsusp.MouseLeave, txt_nC.MouseLeave, _
     txt_nH.MouseLeave, txt_thetaIntC.MouseLeave, txt_thetaIntH.MouseLeave, txt_Rsh.MouseLeave, _
     txt_ConcreteFloorThickness.MouseLeave, txt_ConcreteFloorSteel.MouseLeave, cmb_Country.MouseLeave, _
     txt_hfloorceilingB.MouseLeave, txt_hfloorceilingA.MouseLeave, txt_kminternalwall.MouseLeave, txt_kmintermfloor.MouseLeave, _
     txt_kmground.MouseLeave, txt_RatioInternWall.MouseLeave
        ' EffaceInfo receives the same sender whose background AfficheInfo changed.
        EffaceInfo(sender)
    End Sub 'Bocage information saisie "USE PHASE"
    ''' <summary>
    ''' Only text boxes are listed here, so combo boxes get hover help but no focus handling.
    ''' txt_energyTypeheating, txt_energyTypeDHW and txt_energyTypecooling get focus handling
    ''' without hover help.
    ''' </summary>
    Private Sub GestionEnterObjectUsePhase(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles txt_Aconditionedareas.Enter, txt_Aslopedroof.Enter, txt_Aroof.Enter, txt_AextFloor.Enter, txt_frameareafraction.Enter, _
     txt_deltaRhigh.Enter, txt_ff.Enter, txt_gn.Enter, txt_Uextfloor.Enter, txt_Uf.Enter, txt_Umeanopening.Enter, txt_UWalls.Enter, _
     txt_Cm.Enter, txt_alphasc.Enter, txt_Rse.Enter, txt_wground.Enter, txt_lambda.Enter, txt_Rhoc.Enter, txt_Fglazingroof.Enter, _
     txt_Aroofopening.Enter, txt_Aotherconditionedarea.Enter, txt_Akitch.Enter, txt_wvert.Enter, txt_lambdavert.Enter, _
     txt_dnvert.Enter, txt_whor.Enter, txt_lambdahor.Enter, txt_dnhor.Enter, txt_Peri.Enter, txt_Aground.Enter, txt_hr.Enter, _
     txt_deltaRlow.Enter, txt_deltaRavg.Enter, txt_Uslopedroof.Enter, txt_Uroof.Enter, txt_energyTypeheating.Enter, _
     txt_NbDayWorkingheating.Enter, txt_hendheating.Enter, txt_hbegheating.Enter, txt_energyTypeDHW.Enter, _
     txt_DHWTypeSystem.Enter, txt_DHWenergyReduction.Enter, txt_thetaoutside.Enter, txt_thetawt.Enter, txt_etaHru.Enter, _
     txt_energyTypecooling.Enter, txt_coolingTypeSystem.Enter, txt_NbDayworkingcooling.Enter, txt_heatingTypeSystem.Enter, _
     txt_FwallW.Enter, txt_AlatopeningW.Enter, txt_FglazingW.Enter, txt_AlatW.Enter, txt_FwallS.Enter, txt_AlatopeningS.Enter, _
     txt_FglazingS.Enter, txt_AlatS.Enter, txt_FwallE.Enter, txt_AlatopeningE.Enter, txt_FglazingE.Enter, txt_AlatE.Enter, _
     txt_FwallN.Enter, txt_FglazingN.Enter, txt_AlatopeningN.Enter, txt_AlatN.Enter, txt_HeatRecoveryPercentage.Enter, _
     txt_lb0B.Enter, txt_lb0A.Enter, txt_wb0B.Enter, txt_hfloorB.Enter, txt_wb0A.Enter, txt_hfloorA.Enter, txt_nC.Enter, _
     txt_nH.Enter, txt_thetaIntC.Enter, txt_thetaIntH.Enter, txt_Rsh.Enter, txt_ConcreteFloorThickness.Enter, _
     txt_ConcreteFloorSteel.Enter, txt_hfloorceilingB.Enter, txt_hfloorceilingA.Enter, txt_kminternalwall.Enter, _
     txt_kmintermfloor.Enter, txt_kmground.Enter, txt_RatioInternWall.Enter
        ' GestionGotFocus receives the control that gained focus, and its Leave counterpart below
        ' uses the same list of controls.
        GestionGotFocus(sender)
    End Sub
    Private Sub GestionLeaveObjectUsePhase(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles txt_Aconditionedareas.Leave, txt_Aslopedroof.Leave, txt_Aroof.Leave, txt_AextFloor.Leave, txt_frameareafraction.Leave, _
     txt_deltaRhigh.Leave, txt_ff.Leave, txt_gn.Leave, txt_Uextfloor.Leave, txt_Uf.Leave, txt_Umeanopening.Leave, txt_UWalls.Leave, _
     txt_Cm.Leave, txt_alphasc.Leave, txt_Rse.Leave, txt_wground.Leave, txt_lambda.Leave, txt_Rhoc.Leave, txt_Fglazingroof.Leave, _
     txt_Aroofopening.Leave, txt_Aotherconditionedarea.Leave, txt_Akitch.Leave, txt_wvert.Leave, txt_lambdavert.Leave, _
     txt_dnvert.Leave, txt_whor.Leave, txt_lambdahor.Leave, txt_dnhor.Leave, txt_Peri.Leave, txt_Aground.Leave, txt_hr.Leave, _
     txt_deltaRlow.Leave, txt_deltaRavg.Leave, txt_Uslopedroof.Leave, txt_Uroof.Leave, txt_energyTypeheating.Leave, _
     txt_NbDayWorkingheating.Leave, txt_hendheating.Leave, txt_hbegheating.Leave, txt_energyTypeDHW.Leave, _
     txt_DHWTypeSystem.Leave, txt_DHWenergyReduction.Leave, txt_thetaoutside.Leave, txt_thetawt.Leave, txt_etaHru.Leave, _
     txt_energyTypecooling.Leave, txt_coolingTypeSystem.Leave, txt_NbDayworkingcooling.Leave, txt_heatingTypeSystem.Leave, _
     txt_FwallW.Leave, txt_AlatopeningW.Leave, txt_FglazingW.Leave, txt_AlatW.Leave, txt_FwallS.Leave, txt_AlatopeningS.Leave, _
     txt_FglazingS.Leave, txt_AlatS.Leave, txt_FwallE.Leave, txt_AlatopeningE.Leave, txt_FglazingE.Leave, txt_AlatE.Leave, _
     txt_FwallN.Leave, txt_FglazingN.Leave, txt_AlatopeningN.Leave, txt_AlatN.Leave, txt_HeatRecoveryPercentage.Leave, _
     txt_lb0B.Leave, txt_lb0A.Leave, txt_wb0B.Leave, txt_hfloorB.Leave, txt_wb0A.Leave, txt_hfloorA.Leave, txt_nC.Leave, _
     txt_nH.Leave, txt_thetaIntC.Leave, txt_thetaIntH.Leave, txt_Rsh.Leave, txt_ConcreteFloorThickness.Leave, _
     txt_ConcreteFloorSteel.Leave, txt_hfloorceilingB.Leave, txt_hfloorceilingA.Leave, txt_kminternalwall.Leave, _
     txt_kmintermfloor.Leave, txt_kmground.Leave, txt_RatioInternWall.Leave
        ' Leave fires for the same text boxes listed for Enter, so each GestionGotFocus call is
        ' followed by a GestionLostFocus call for the same control.
        GestionLostFocus(sender)
    End Sub

    'Gestion Controle groupbox bocage informations
    Private Sub MouseEnterObjectUsePhaseControlGroupbox(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' These four group-box handlers have no Handles clause, so they run only for controls
        ' attached to them with AddHandler or when called directly, and they forward to the same
        ' helpers as the handlers above.
        AfficheInfo(sender)
    End Sub
    Private Sub MouseLeaveObjectUsePhaseControlGroupbox(ByVal sender As System.Object, ByVal e As System.EventArgs)
        EffaceInfo(sender)
    End Sub
    Private Sub GestionEnterObjectUsePhaseControlGroupbox(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GestionGotFocus(sender)
    End Sub
    ''' <summary>
    ''' Forwards the group-box control's Leave event to GestionLostFocus, pairing with the Enter
    ''' handler just above.
    ''' </summary>
    Private Sub GestionLeaveObjectUsePhaseControlGroupbox(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GestionLostFocus(sender)
    End Sub

#End Region

End Class
