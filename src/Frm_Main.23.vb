' These handlers of the main form keep the use-phase data of the first structure,
' tabStructures(0).UsePhase.Data, in step with the controls of the use-phase tab. Each handler
' copies a combo index or a validated number into that data, reads derived values back into text
' boxes, switches fields between read-only and editable or visible and hidden, and finally calls
' EstModifiee to mark the structure as changed. Every handler first returns while lBuild is set,
' so code that fills the controls does not write them back into the data. Several handlers chain:
' setting a text box or a combo selection from code raises that control's own handler, which then
' runs its own store-and-mark step. The two control-groupbox text handlers carry no Handles
' clause, so they only run once attached with AddHandler.
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Math
Imports VB = Microsoft.VisualBasic


Partial Public Class Frm_Main
    Inherits System.Windows.Forms.Form

    '#########################################
#Region "/////////Création de la phase d'utilisation/////////"
    '#########################################

    '-----------Sélection du type de sol------------
    Private Sub cmb_SoilType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_SoilType.SelectedIndexChanged
        ' While lBuild is set the form is being filled from the data, so storing the values again
        ' or flagging the structure as modified must be skipped.
        If lBuild Then Exit Sub
        Dim id As Integer = cmb_SoilType.SelectedIndex

        ' Only index 4 (the user-defined soil) lets the user type lambda and rhoC; every other
        ' soil type shows its values read-only.
        If id = 4 Then
            PutReadOnly(txt_Rhoc, False)
            PutReadOnly(txt_lambda, False)
        Else
            PutReadOnly(txt_Rhoc, True)
            PutReadOnly(txt_lambda, True)
        End If

        ' The soil type is stored before the two text boxes are refreshed, so they show the lambda
        ' and rhoC that Data returns for the newly chosen type.
        tabStructures(0).UsePhase.Data.Soil = CType(id, Class_Data.SoilType)
        ' Writing these Text properties raises txt_LambdaRhoc_TextChanged; with index 4 that
        ' handler validates the shown value and writes it back into the User_Defined entry, and
        ' with any other index it does nothing.
        txt_Rhoc.Text = tabStructures(0).UsePhase.Data.RhoC
        txt_lambda.Text = tabStructures(0).UsePhase.Data.Lambda

        tabStructures(0).EstModifiee()
    End Sub
    '-----------Valeurs de lambda et rhoC-----------
    Private Sub txt_LambdaRhoc_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_lambda.TextChanged, txt_Rhoc.TextChanged
        ' One handler serves both text boxes; the sender's Name tells which half of the lambda/rho
        ' pair is being edited.
        If lBuild Then Exit Sub
        ' ValMax is passed to ValideSaisieTextBoxForm and read afterwards as the number to store,
        ' so the call is relied on to fill it.
        Dim ValMax As Double
        ' Typed values are only kept for the user-defined soil type; for the predefined types the
        ' boxes are read-only and any text change is ignored here.
        If cmb_SoilType.SelectedIndex = 4 Then                       'En user-defined sol
            Dim newTypeSol As Class_Data.CoupleLambdaRho
            Dim strValue As String = CType(sender, TextBox).text
            ' strValue goes through the validator and is then written back into the box, so the
            ' box shows the text as the validator left it.
            Dim codevalid As Integer = ValideSaisieTextBoxForm(CType(sender, TextBox).name, strValue, False, True, 0, False, 0, Enu_TypeVariable.SansDimension, 3, 1, "", ValMax, True)
            CType(sender, TextBox).text = strValue

            'Vérification de la validité de la valeru saisie
            If codevalid Then
                CType(sender, TextBox).ForeColor = ColorError
            Else
                CType(sender, TextBox).forecolor = ColorOK
                'modifier uniquement la valeur sélectionnée : récupère la structure pour cette valeur de soil type
                If CType(sender, TextBox).name = txt_lambda.Name Then
                    newTypeSol.Rho = tabStructures(0).UsePhase.Data.SoilTypeDictionary.Item(Class_Data.SoilType.User_Defined).Rho
                    newTypeSol.Lambda = ValMax
                    tabStructures(0).UsePhase.Data.SoilTypeDictionary.Item(Class_Data.SoilType.User_Defined) = newTypeSol
                ElseIf CType(sender, TextBox).name = txt_Rhoc.Name Then
                    newTypeSol.Rho = ValMax
                    newTypeSol.Lambda = tabStructures(0).UsePhase.Data.SoilTypeDictionary.Item(Class_Data.SoilType.User_Defined).Lambda
                    tabStructures(0).UsePhase.Data.SoilTypeDictionary.Item(Class_Data.SoilType.User_Defined) = newTypeSol
                End If

                tabStructures(0).EstModifiee()
            End If
        End If
    End Sub

    '-----------Choix du défaut de périmètre------------
    Private Sub cmb_DefaultPeri_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_DefaultPeri.SelectedIndexChanged
        If lBuild Then Exit Sub
        ' Choosing the default item makes perimeter and ground area read-only; any other item lets
        ' the user enter them.
        If cmb_DefaultPeri.SelectedItem = strDefaut Then
            tabStructures(0).UsePhase.Data.DefaultPeri = True
            PutReadOnly(txt_Peri, True)
            PutReadOnly(txt_Aground, True)
        Else
            tabStructures(0).UsePhase.Data.DefaultPeri = False
            PutReadOnly(txt_Peri, False)
            PutReadOnly(txt_Aground, False)
        End If

        ' Both boxes are refreshed after DefaultPeri changes, so they show what Data returns in
        ' the newly chosen mode.
        txt_Peri.Text = tabStructures(0).UsePhase.Data.Peri
        txt_Aground.Text = tabStructures(0).UsePhase.Data.Aground

        tabStructures(0).EstModifiee()
    End Sub
    '-----------Proportion d'isolation-----------
    Private Sub cmb_insulation_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_insulation.SelectedIndexChanged
        If lBuild Then Exit Sub
        Dim id As Integer = cmb_insulation.SelectedIndex
        ' The raw combo index is stored, so the order of the items must match the values
        ' EdgeInsulation expects.
        tabStructures(0).UsePhase.Data.EdgeInsulation = id

        tabStructures(0).EstModifiee()
    End Sub
    '-----------Chauffé ou non-----------
    Private Sub cmb_heated_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_heated.SelectedIndexChanged
        If lBuild Then Exit Sub
        Dim id As Integer = cmb_heated.SelectedIndex
        ' As with edge insulation, BasementType is the plain combo index.
        tabStructures(0).UsePhase.Data.BasementType = id

        tabStructures(0).EstModifiee()
    End Sub
    '-----------Type de sol------------
    Private Sub cmb_GroundType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_GroundType.SelectedIndexChanged
        If lBuild Then Exit Sub
        Dim id As Integer = cmb_GroundType.SelectedIndex
        ' The cases are not in index order: 0 is slab on ground, 1 suspended, 2 basement. Each
        ' case hides the other two panel sets and shows its own according to lVis. Any other index
        ' leaves the panels and the picture unchanged, yet GroundFloorType below is still set to
        ' that index.
        Select Case id
            Case 0 'Slabonground
                Pan_SlabonGroundFloorLabel.Visible = lVis
                Pan_SlabonGroundFloorVariables.Visible = lVis
                Pan_SlabonGroundFloorUnit.Visible = lVis
                Pan_BasementLabel.Visible = False
                Pan_BasementVariables.Visible = False
                Pan_BasementUnit.Visible = False
                Pan_SuspendedLabel.Visible = False
                Pan_SuspendedVariables.Visible = False
                Pan_SuspendedUnit.Visible = False
                ' The picture follows the chosen floor type so the drawing matches the visible
                ' inputs.
                PictureBox1.Image = My.Resources.SlabonGroundFloor
            Case 2 'Basement
                Pan_SlabonGroundFloorLabel.Visible = False
                Pan_SlabonGroundFloorVariables.Visible = False
                Pan_SlabonGroundFloorUnit.Visible = False
                Pan_BasementLabel.Visible = lVis
                Pan_BasementVariables.Visible = lVis
                Pan_BasementUnit.Visible = lVis
                Pan_SuspendedLabel.Visible = False
                Pan_SuspendedVariables.Visible = False
                Pan_SuspendedUnit.Visible = False
                PictureBox1.Image = My.Resources.Basement
            Case 1 'Suspended
                Pan_SlabonGroundFloorLabel.Visible = False
                Pan_SlabonGroundFloorVariables.Visible = False
                Pan_SlabonGroundFloorUnit.Visible = False
                Pan_BasementLabel.Visible = False
                Pan_BasementVariables.Visible = False
                Pan_BasementUnit.Visible = False
                Pan_SuspendedLabel.Visible = lVis
                Pan_SuspendedVariables.Visible = lVis
                Pan_SuspendedUnit.Visible = lVis
                PictureBox1.Image = My.Resources.Suspended
        End Select
        ' The floor type is stored after the panels are switched, whatever the index.
        tabStructures(0).UsePhase.Data.GroundFloorType = id

        tabStructures(0).EstModifiee()
    End Sub
    '-----------Macrocomposant mur-----------
    Private Sub cmb_WallType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_WallType.SelectedIndexChanged
        If lBuild Then Exit Sub
        Dim id As Integer = cmb_WallType.SelectedIndex
        ' The combo index picks an item from ListeMacroComponentFacade, so the combo items must be
        ' listed in the same order as that list.
        tabStructures(0).UsePhase.Data.Facade = tabStructures(0).UsePhase.Data.ListeMacroComponentFacade.Item(id)
        txt_UWalls.Text = tabStructures(0).UsePhase.Data.Uwall
        ' The internal-wall box shows twice the facade's km, e.g. a km of 10 is displayed as 20.
        txt_kminternalwall.Text = (2 * tabStructures(0).UsePhase.Data.Facade.km)

        tabStructures(0).EstModifiee()
    End Sub
    '-----------Macrocomposant toiture-----------
    Private Sub Cmb_MacroRoof_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb_MacroRoof.SelectedIndexChanged
        If lBuild Then Exit Sub
        Dim id As Integer = Cmb_MacroRoof.SelectedIndex
        ' As for walls, the index selects the roof macro-component by position in
        ' ListeMacroComponentRoof, and the roof U-value is then read back from Data.
        tabStructures(0).UsePhase.Data.Roof = tabStructures(0).UsePhase.Data.ListeMacroComponentRoof.Item(id)

        txt_Uroof.Text = tabStructures(0).UsePhase.Data.Uroof

        tabStructures(0).EstModifiee()
    End Sub

    '-----------Macrocomposant ouverture-----------
    Private Sub cmb_OpeningType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_OpeningType.SelectedIndexChanged
        If lBuild Then Exit Sub
        Dim id As Integer = cmb_OpeningType.SelectedIndex
        ' The opening macro-component is selected by position; the mean opening U-value and gn are
        ' then read back from Data for display.
        tabStructures(0).UsePhase.Data.OpeningType = tabStructures(0).UsePhase.Data.ListeMacroComponentOpening.Item(id)
        txt_Umeanopening.Text = tabStructures(0).UsePhase.Data.Umean_opening
        txt_gn.Text = tabStructures(0).UsePhase.Data.gn

        tabStructures(0).EstModifiee()
    End Sub

    '-----------Nuit chauffé------------
    Private Sub cmb_nightheating_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_nightheating.SelectedIndexChanged
        If lBuild Then Exit Sub
        ' Any item other than strYES, including no selection, turns night heating off.
        If cmb_nightheating.SelectedItem = strYES Then
            tabStructures(0).UsePhase.Data.NightHeatingActivation = True
        Else
            tabStructures(0).UsePhase.Data.NightHeatingActivation = False
        End If

        tabStructures(0).EstModifiee()
    End Sub

    '----------Jour refroidi-----------
    Private Sub cmb_Daycooling_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_Daycooling.SelectedIndexChanged
        If lBuild Then Exit Sub
        ' As for night heating, only strYES enables day cooling.
        If cmb_Daycooling.SelectedItem = strYES Then
            tabStructures(0).UsePhase.Data.DayCoolingActivation = True
        Else
            tabStructures(0).UsePhase.Data.DayCoolingActivation = False
        End If

        tabStructures(0).EstModifiee()
    End Sub

    '-----------Type d'occultation-----------
    Private Sub cmb_ShadingType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_ShadingType.SelectedIndexChanged
        If lBuild Then Exit Sub
        Dim id As Integer = cmb_ShadingType.SelectedIndex
        ' Index 15 is the only shading type whose ff the user may type; the others show ff
        ' read-only.
        If id = 15 Then
            PutReadOnly(txt_ff, False)
        Else
            PutReadOnly(txt_ff, True)
        End If
        ' Order matters: ShadingType is stored first because GetConstant receives it along with
        ' the location's GeigerClimat, and InitShadingDevice then runs for the same type.
        tabStructures(0).UsePhase.Data.ShadingType = CType(id, Class_Data.ShaderType)
        tabStructures(0).UsePhase.Data.GetConstant(tabStructures(0).UsePhase.Data.Location.GeigerClimat, tabStructures(0).UsePhase.Data.ShadingType)
        tabStructures(0).UsePhase.Data.InitShadingDevice(CType(id, Class_Data.ShaderType))
        cmb_Daycooling.Invalidate()

        ' ff and the day-cooling combo are refreshed from Data after the device setup. Assigning
        ' SelectedItem raises cmb_Daycooling_SelectedIndexChanged when the selection actually
        ' changes, which writes the same flag back and calls EstModifiee.
        txt_ff.Text = tabStructures(0).UsePhase.Data.ff
        If tabStructures(0).UsePhase.Data.DayCoolingActivation Then
            cmb_Daycooling.SelectedItem = strYES
        Else
            cmb_Daycooling.SelectedItem = strNO
        End If

        tabStructures(0).EstModifiee()
    End Sub

    '-----------Couleur d'occultation----------
    Private Sub cmb_ShadingColor_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_ShadingColor.SelectedIndexChanged
        If lBuild Then Exit Sub
        Dim id As Integer = cmb_ShadingColor.SelectedIndex
        ' The colour is stored as the plain index, and ff is refreshed because its displayed value
        ' is read back from Data after the change.
        tabStructures(0).UsePhase.Data.ShadingColor = id

        txt_ff.Text = tabStructures(0).UsePhase.Data.ff

        tabStructures(0).EstModifiee()
    End Sub

    '-------------Type de volet-----------
    Private Sub cmb_ShutterType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_ShutterType.SelectedIndexChanged
        If lBuild Then Exit Sub
        Dim id As Integer = cmb_ShutterType.SelectedIndex
        ' Index 15 makes Rsh and the three delta-R fields editable; other shutter types show them
        ' read-only.
        If id = 15 Then
            PutReadOnly(txt_Rsh, False)
            PutReadOnly(txt_deltaRhigh, False)
            PutReadOnly(txt_deltaRavg, False)
            PutReadOnly(txt_deltaRlow, False)
        Else
            PutReadOnly(txt_Rsh, True)
            PutReadOnly(txt_deltaRhigh, True)
            PutReadOnly(txt_deltaRavg, True)
            PutReadOnly(txt_deltaRlow, True)
        End If
        ' The shutter type is stored before InitShutterDevice runs for it, and only then are Rsh,
        ' the delta-R values and the night-heating flag read back.
        tabStructures(0).UsePhase.Data.Shutter = CType(id, Class_Data.ShutterType)
        tabStructures(0).UsePhase.Data.InitShutterDevice(CType(id, Class_Data.ShutterType))
        cmb_nightheating.Invalidate()

        txt_Rsh.Text = tabStructures(0).UsePhase.Data.Rsh
        txt_deltaRhigh.Text = tabStructures(0).UsePhase.Data.DeltaRhigh
        txt_deltaRavg.Text = tabStructures(0).UsePhase.Data.DeltaRavg
        txt_deltaRlow.Text = tabStructures(0).UsePhase.Data.DeltaRlow
        ' Setting SelectedItem here raises cmb_nightheating_SelectedIndexChanged when the
        ' selection changes, storing the same flag again.
        If tabStructures(0).UsePhase.Data.NightHeatingActivation = True Then
            cmb_nightheating.SelectedItem = strYES
        Else
            cmb_nightheating.SelectedItem = strNO
        End If

        tabStructures(0).EstModifiee()
    End Sub

    '-----------Rse-----------
    Private Sub cmb_DefaultRse_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_DefaultRse.SelectedIndexChanged
        If lBuild Then Exit Sub
        ' The default item locks Rse; the box is then refreshed so it shows the Rse that Data
        ' returns for the chosen mode.
        If cmb_DefaultRse.SelectedItem = strDefaut Then
            tabStructures(0).UsePhase.Data.DefaultRse = True
            PutReadOnly(txt_Rse, True)
        Else
            tabStructures(0).UsePhase.Data.DefaultRse = False
            PutReadOnly(txt_Rse, False)
        End If

        txt_Rse.Text = tabStructures(0).UsePhase.Data.Rse

        tabStructures(0).EstModifiee()
    End Sub
    '----------Couleur toiturette--------------
    Private Sub cmb_Color_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_Color.SelectedIndexChanged
        If lBuild Then Exit Sub
        Dim id As Integer = cmb_Color.SelectedIndex
        ' The index is cast to ShaderColor, so the combo order must follow that enumeration;
        ' alphas_c is then read back for the chosen colour.
        tabStructures(0).UsePhase.Data.Color = CType(id, Class_Data.ShaderColor)
        txt_alphasc.Text = tabStructures(0).UsePhase.Data.alphas_c

        tabStructures(0).EstModifiee()
    End Sub
    '-----------Choix du climat------------
    Private Sub cmb_Climat_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_Climat.SelectedIndexChanged
        If lBuild Then Exit Sub
        Dim id As Integer = cmb_Climat.SelectedIndex
        ' The climate is stored on the location object, and deltathetaer is read back afterwards
        ' so the box follows the new climate.
        tabStructures(0).UsePhase.Data.Location.Climat = id

        txt_deltathetaer.Text = tabStructures(0).UsePhase.Data.deltathetaer

        tabStructures(0).EstModifiee()
    End Sub

    '---------Type système de chauffage--------------
    Private Sub cmb_heatingTypeSystem_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_heatingTypeSystem.SelectedIndexChanged
        If lBuild Then Exit Sub

        Dim id As Integer = cmb_heatingTypeSystem.SelectedIndex
        ' Index 6 is the only heating system whose efficiency the user may type.
        If id = 6 Then PutReadOnly(txt_heatingTypeSystem, False) Else PutReadOnly(txt_heatingTypeSystem, True)
        tabStructures(0).UsePhase.Data.etaheatingType_system = CType(id, Class_Data.HeatSystem)
        ' The efficiency is shown right after the system type is stored; InitHeatingnergyUsed then
        ' sets the energy type that the next step selects.
        txt_heatingTypeSystem.Text = CType(tabStructures(0).UsePhase.Data.etaheatingefficiency_system, String)

        tabStructures(0).UsePhase.Data.InitHeatingnergyUsed(CType(id, Class_Data.HeatSystem))
        ' Setting SelectedIndex raises cmb_energyTypeheating_SelectedIndexChanged only when the
        ' index differs from the current one; that handler stores the energy type and refreshes
        ' txt_energyTypeheating.
        cmb_energyTypeheating.SelectedIndex = tabStructures(0).UsePhase.Data.kenergytype_heating

        tabStructures(0).EstModifiee()
    End Sub

    '----------Choix du type d'énergie chauffage---------------
    Private Sub cmb_energyTypeheating_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_energyTypeheating.SelectedIndexChanged
        If lBuild Then Exit Sub
        Dim id As Integer = cmb_energyTypeheating.SelectedIndex
        ' The index is cast to EnergyType, and the matching energy value is then read back for
        ' display.
        tabStructures(0).UsePhase.Data.kenergytype_heating = CType(id, Class_Data.EnergyType)
        txt_energyTypeheating.Text = CType(tabStructures(0).UsePhase.Data.kenergyHeatingValue, String)

        tabStructures(0).EstModifiee()
    End Sub

    '-----------Choix du type de système de froid--------------
    Private Sub cmb_coolingTypeSystem_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_coolingTypeSystem.SelectedIndexChanged
        If lBuild Then Exit Sub
        Dim id As Integer = cmb_coolingTypeSystem.SelectedIndex

        ' Index 4 is the only cooling system whose efficiency is editable. The sequence is the
        ' same as for heating: store the type, show the efficiency, initialise the energy used,
        ' then select the energy type.
        If id = 4 Then PutReadOnly(txt_coolingTypeSystem, False) Else PutReadOnly(txt_coolingTypeSystem, True)
        tabStructures(0).UsePhase.Data.etacoolingType_system = CType(id, Class_Data.CoolSystem)
        txt_coolingTypeSystem.Text = CType(tabStructures(0).UsePhase.Data.etacoolingefficiency_system, String)
        tabStructures(0).UsePhase.Data.InitCoolingnergyUsed(CType(id, Class_Data.CoolSystem))

        cmb_energyTypecooling.SelectedIndex = tabStructures(0).UsePhase.Data.kenergytype_cooling

        tabStructures(0).EstModifiee()
    End Sub

    '----------Choix du type d'énergie refroidissement---------------
    Private Sub cmb_energyTypecooling_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_energyTypecooling.SelectedIndexChanged
        If lBuild Then Exit Sub
        Dim id As Integer = cmb_energyTypecooling.SelectedIndex
        ' As for heating, the cooling energy type is stored from the index and its value is shown.
        tabStructures(0).UsePhase.Data.kenergytype_cooling = CType(id, Class_Data.EnergyType)
        txt_energyTypecooling.Text = CType(tabStructures(0).UsePhase.Data.kenergyCoolingValue, String)

        tabStructures(0).EstModifiee()
    End Sub

    '----------Choix de la récupération de chaleur---------------
    Private Sub cmb_HeatRecovery_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_HeatRecovery.SelectedIndexChanged
        If lBuild Then Exit Sub

        If lBuild Then Exit Sub
        ' The recovery percentage and efficiency boxes and their labels are shown only when heat
        ' recovery is on; turning it off hides them without clearing their values.
        If cmb_HeatRecovery.SelectedItem = strYES Then
            tabStructures(0).UsePhase.Data.HeatRecovery = True
            txt_HeatRecoveryPercentage.Visible = True
            etq_HeatRecoveryPercentage.Visible = True
            txt_etaHru.Visible = True
            etq_etaHru.Visible = True
        Else
            tabStructures(0).UsePhase.Data.HeatRecovery = False
            txt_HeatRecoveryPercentage.Visible = False
            etq_HeatRecoveryPercentage.Visible = False
            txt_etaHru.Visible = False
            etq_etaHru.Visible = False
        End If

        tabStructures(0).EstModifiee()

    End Sub

    '---------Type système DHW--------------
    Private Sub cmb_DHWTypeSystem_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_DHWTypeSystem.SelectedIndexChanged
        If lBuild Then Exit Sub
        Dim id As Integer = cmb_DHWTypeSystem.SelectedIndex

        ' Index 5 is the only DHW system with an editable efficiency; the rest of the sequence
        ' follows the heating and cooling handlers.
        If id = 5 Then PutReadOnly(txt_DHWTypeSystem, False) Else PutReadOnly(txt_DHWTypeSystem, True)
        tabStructures(0).UsePhase.Data.etaTypeDHW = CType(id, Class_Data.DHWSystem)

        txt_DHWTypeSystem.Text = CType(tabStructures(0).UsePhase.Data.etaDHWefficiency, String)
        tabStructures(0).UsePhase.Data.InitDHWEnergyUsed(CType(id, Class_Data.DHWSystem))

        cmb_energyTypeDHW.SelectedIndex = tabStructures(0).UsePhase.Data.kenergytype_DHW

        tabStructures(0).EstModifiee()
    End Sub

    '----------Choix du type d'énergie DHW---------------
    Private Sub cmb_energyTypeDHW_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_energyTypeDHW.SelectedIndexChanged
        If lBuild Then Exit Sub
        Dim id As Integer = cmb_energyTypeDHW.SelectedIndex
        ' The DHW energy type is stored from the index and its value is refreshed.
        tabStructures(0).UsePhase.Data.kenergytype_DHW = CType(id, Class_Data.EnergyType)
        txt_energyTypeDHW.Text = CType(tabStructures(0).UsePhase.Data.kenergyDHWValue, String)

        tabStructures(0).EstModifiee()
    End Sub

    '-----------Choix des valeurs de control-------------
    Private Sub txt_ControlGroupbox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The sender is a begin or end text box inside a ControlGroupbox. Its value is validated
        ' like the other numeric boxes, but this call passes True and 24 where the gain handler
        ' passes False and 0.
        If lBuild Then Exit Sub
        Dim valMax As Double
        Dim ValeurTextBox As String = CType(sender, TextBox).text
        Dim CodeValid As Integer = ValideSaisieTextBoxForm(CType(sender, TextBox).name, ValeurTextBox, False, True, 0, True, 24, Enu_TypeVariable.SansDimension, 3, 1, "", valMax, True)

        'Vérification de la validité de la valeru saisie
        CType(sender, TextBox).text = ValeurTextBox
        ' A nonzero code colours the box as an error and stores nothing.
        If CodeValid Then
            CType(sender, TextBox).ForeColor = ColorError
        Else
            CType(sender, TextBox).forecolor = ColorOK

            'Récupération de l'objet, de la place, du controlgroupbox
            Dim monGroupBox As ControlGroupbox = CType(CType(sender, TextBox).Parent, ControlGroupbox)
            Dim monFun As Class_Data.Fonction = monGroupBox.fonction
            Dim maPlace As Class_Data.Place = monGroupBox.place
            Dim mesDates As Class_Data.Dates = monGroupBox.dates

            ' The digit in the box name is one above the slot index it writes. A name not listed
            ' here stores nothing, yet EstModifiee is still called.
            Select Case CType(sender, TextBox).name
                Case "txt_from1"
                    tabStructures(0).UsePhase.Data.hfunction_beg_place_date(monFun)(maPlace)(mesDates)(0) = valMax
                Case "txt_from2"
                    tabStructures(0).UsePhase.Data.hfunction_beg_place_date(monFun)(maPlace)(mesDates)(1) = valMax
                Case "txt_from3"
                    tabStructures(0).UsePhase.Data.hfunction_beg_place_date(monFun)(maPlace)(mesDates)(2) = valMax
                Case "txt_until1"
                    tabStructures(0).UsePhase.Data.hfunction_end_place_date(monFun)(maPlace)(mesDates)(0) = valMax
                Case "txt_until2"
                    tabStructures(0).UsePhase.Data.hfunction_end_place_date(monFun)(maPlace)(mesDates)(1) = valMax
                Case "txt_until3"
                    tabStructures(0).UsePhase.Data.hfunction_end_place_date(monFun)(maPlace)(mesDates)(2) = valMax
            End Select

            tabStructures(0).EstModifiee()
        End If
    End Sub
    ''' <summary>
    ''' Handles the gain text boxes of a ControlGroupbox the same way as the begin/end handler,
    ''' writing the value into Gainfunction_place_date under the box's function, place and dates
    ''' keys.
    ''' </summary>
    Private Sub txt_GainControlGroupbox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If lBuild Then Exit Sub
        Dim valMax As Double
        Dim ValeurTextBox As String = CType(sender, TextBox).text
        Dim CodeValid As Integer = ValideSaisieTextBoxForm(CType(sender, TextBox).name, ValeurTextBox, False, True, 0, False, 0, Enu_TypeVariable.SansDimension, 3, 1, "", valMax, True)

        'Vérification de la validité de la valeru saisie
        CType(sender, TextBox).text = ValeurTextBox
        If CodeValid Then
            CType(sender, TextBox).ForeColor = ColorError
        Else
            CType(sender, TextBox).forecolor = ColorOK

            'Récupération de l'objet, de la place, du controlgroupbox
            Dim monGroupBox As ControlGroupbox = CType(CType(sender, TextBox).Parent, ControlGroupbox)
            Dim monFun As Class_Data.Fonction = monGroupBox.fonction
            Dim maPlace As Class_Data.Place = monGroupBox.place
            Dim mesDates As Class_Data.Dates = monGroupBox.dates

            ' txt_gain1 to txt_gain3 write slots 0 to 2 of the selected gain entry.
            Select Case CType(sender, TextBox).name
                Case "txt_gain1"
                    tabStructures(0).UsePhase.Data.Gainfunction_place_date(monFun)(maPlace)(mesDates)(0) = valMax
                Case "txt_gain2"
                    tabStructures(0).UsePhase.Data.Gainfunction_place_date(monFun)(maPlace)(mesDates)(1) = valMax
                Case "txt_gain3"
                    tabStructures(0).UsePhase.Data.Gainfunction_place_date(monFun)(maPlace)(mesDates)(2) = valMax
            End Select

            tabStructures(0).EstModifiee()
        End If
    End Sub

#End Region


End Class
