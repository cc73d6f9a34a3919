' TextChanged handlers for the envelope, system and building inputs of the main form. Each one
' validates the typed text with ValideSaisieTextBoxForm, colours the box with ColorOK or
' ColorError, and on success stores the number in the data of tabStructures(0) (or of both
' MyStructures(0) and (1) for building dimensions), then calls EstModifiee. Every handler first
' returns when lBuild is set, so text assigned from code while that flag is on is not written
' back. Most handlers also return unless a paired combo box shows the custom, yes or user-defined
' choice, so text shown for a preset is never stored as user data.
Imports VB = Microsoft.VisualBasic
Partial Public Class Frm_Main
    Inherits System.Windows.Forms.Form

#Region "Simulation"


#End Region


#Region "RH / RC / ECS"
#Region "Consommation"

#End Region
#Region "Emission"

#End Region

#End Region


#Region "Enveloppe"

#Region "Mur"
    ''' <summary>
    ''' Shared by the perimeter and ground-area boxes; sender.name decides which custom field
    ''' receives the value.
    ''' </summary>
    Private Sub txt_PeriAground_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Peri.TextChanged, txt_Aground.TextChanged
        ' While lBuild is set the handler does nothing. Filling these boxes from code therefore
        ' neither overwrites the data nor flags the structure as modified.
        If lBuild Then Exit Sub
        Dim Myvalue As Double
        ' Custom values are only kept when the default combo shows strCustom; with a preset
        ' selected, typed text is ignored.
        If cmb_DefaultPeri.SelectedItem <> strCustom Then Exit Sub
        ' Myvalue receives the parsed number. A return of 0 means the text was accepted; any other
        ' code only turns the text red and leaves the data untouched.
        Select Case ValideSaisieTextBoxForm(sender.name, sender.text, False, True, 0, False, 0, Enu_TypeVariable.SansDimension, 3, 1, "", Myvalue, True)
            Case 0
                sender.ForeColor = ColorOK
                Select Case sender.name
                    Case txt_Peri.Name
                        tabStructures(0).UsePhase.Data.PeriCustom = Myvalue
                    Case txt_Aground.Name
                        tabStructures(0).UsePhase.Data.AgroundCustom = Myvalue
                End Select
                ' Reached only on accepted input, so invalid text never flags the structure as
                ' changed.
                tabStructures(0).EstModifiee()
            Case Else
                sender.ForeColor = ColorError
        End Select
    End Sub

    ''' <summary>
    ''' Writes the U value into the facade component at the position selected in cmb_WallType. The
    ''' combo index and the ListeMacroComponentFacade index must therefore line up.
    ''' </summary>
    Private Sub txt_Uwall_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_UWalls.TextChanged
        If lBuild Then Exit Sub
        Dim indice As Integer
        Dim Myvalue As Double
        Select Case ValideSaisieTextBoxForm(sender.name, sender.text, False, True, 0, False, 0, Enu_TypeVariable.SansDimension, 3, 1, "", Myvalue, True)
            Case 0
                sender.ForeColor = ColorOK
                ' Read at validation time, so the value goes to whichever wall type is selected
                ' when the text changes.
                indice = cmb_WallType.SelectedIndex
                tabStructures(0).UsePhase.Data.ListeMacroComponentFacade(indice).UValue = Myvalue
                tabStructures(0).EstModifiee()
            Case Else
                sender.ForeColor = ColorError
        End Select
    End Sub
#End Region
#Region "opening"

    ''' <summary>
    ''' Also handles txt_gn, but only the txt_Umeanopening case stores a value. That value goes into
    ''' the opening component indexed by cmb_OpeningType.
    ''' </summary>
    Private Sub txt_Umeanopening_gn_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Umeanopening.TextChanged, txt_gn.TextChanged
        If lBuild Then Exit Sub
        Dim indice As Integer
        Dim Myvalue As Double
        Select Case ValideSaisieTextBoxForm(sender.name, sender.text, False, True, 0, False, 0, Enu_TypeVariable.SansDimension, 3, 1, "", Myvalue, True)
            Case 0
                sender.ForeColor = ColorOK
                Select Case sender.name
                    Case txt_Umeanopening.Name
                        indice = cmb_OpeningType.SelectedIndex
                        tabStructures(0).UsePhase.Data.ListeMacroComponentOpening(indice).UValue = Myvalue
                End Select
                tabStructures(0).EstModifiee()
            Case Else
                sender.ForeColor = ColorError
        End Select
    End Sub

#End Region
#Region "Shutter"
    ''' <summary>
    ''' One handler for the four user-defined shutter values. It acts only when cmb_ShutterType is
    ''' at index 15, and every write goes to the User_Defined dictionary entry.
    ''' </summary>
    Private Sub txt_deltaR_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Rsh.TextChanged, txt_deltaRavg.TextChanged, txt_deltaRhigh.TextChanged, txt_deltaRlow.TextChanged
        If lBuild Then Exit Sub
        Dim myStruct As Class_Data.ShutterStucture
        Dim Myvalue As Double
        If cmb_ShutterType.SelectedIndex <> 15 Then Exit Sub
        Select Case ValideSaisieTextBoxForm(sender.name, sender.text, False, True, 0, False, 0, Enu_TypeVariable.SansDimension, 3, 1, "", Myvalue, True)
            Case 0
                sender.ForeColor = ColorOK
                myStruct = New Class_Data.ShutterStucture
                ' The current User_Defined entry is read, one field is changed, and the entry is
                ' assigned back. This keeps the change whether the dictionary hands out a copy or
                ' a shared object.
                myStruct = tabStructures(0).UsePhase.Data.ShutterTypeDictionary(Class_Data.ShutterType.User_Defined)
                Select Case sender.name
                    Case txt_Rsh.Name
                        myStruct.Rsh = Myvalue
                        tabStructures(0).UsePhase.Data.ShutterTypeDictionary(Class_Data.ShutterType.User_Defined) = myStruct
                    Case txt_deltaRhigh.Name
                        myStruct.DeltaRhigh = Myvalue
                        tabStructures(0).UsePhase.Data.ShutterTypeDictionary(Class_Data.ShutterType.User_Defined) = myStruct
                    Case txt_deltaRavg.Name
                        myStruct.DeltaRavg = Myvalue
                        tabStructures(0).UsePhase.Data.ShutterTypeDictionary(Class_Data.ShutterType.User_Defined) = myStruct
                    Case txt_deltaRlow.Name
                        myStruct.DeltaRlow = Myvalue
                        tabStructures(0).UsePhase.Data.ShutterTypeDictionary(Class_Data.ShutterType.User_Defined) = myStruct
                End Select
                tabStructures(0).EstModifiee()
            Case Else
                sender.ForeColor = ColorError
        End Select
    End Sub
#End Region
#Region "Common Opening"
    ''' <summary>
    ''' No combo guard here: any accepted value is stored straight into Ratio_intern_walls.
    ''' </summary>
    Private Sub txt_RatioInternWall_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_RatioInternWall.TextChanged
        If lBuild Then Exit Sub

        Dim Myvalue As Double
        Select Case ValideSaisieTextBoxForm(sender.name, sender.text, False, True, 0, False, 0, Enu_TypeVariable.SansDimension, 3, 1, "", Myvalue, True)
            Case 0
                sender.ForeColor = ColorOK
                tabStructures(0).UsePhase.Data.Ratio_intern_walls = Myvalue
                tabStructures(0).EstModifiee()
            Case Else
                sender.ForeColor = ColorError
        End Select
    End Sub
#End Region
#Region "Shading"

    ''' <summary>
    ''' A single box feeds three shading factors; the current ShadingColor, not the sender, picks
    ''' which one. For example, with ShadingColor = Light, typing 0.6 sets the Light field of the
    ''' User_Defined entry to 0.6. The Dark and Intermediate fields keep their earlier values.
    ''' </summary>
    Private Sub txt_ff_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_ff.TextChanged
        If lBuild Then Exit Sub
        Dim myStruct As Class_Data.ShaderStructure
        Dim Myvalue As Double
        ' Like the shutter handler, this acts only when the combo is at index 15, and the target
        ' is the User_Defined shader entry.
        If cmb_ShadingType.SelectedIndex <> 15 Then Exit Sub
        Select Case ValideSaisieTextBoxForm(sender.name, sender.text, False, True, 0, False, 0, Enu_TypeVariable.SansDimension, 3, 1, "", Myvalue, True)
            Case 0
                sender.ForeColor = ColorOK
                myStruct = New Class_Data.ShaderStructure
                myStruct = tabStructures(0).UsePhase.Data.ShaderTypeDictionary(Class_Data.ShaderType.User_Defined)
                ' If ShadingColor matches none of the three cases, nothing is stored, yet
                ' EstModifiee below still runs.
                Select Case tabStructures(0).UsePhase.Data.ShadingColor
                    Case Class_Data.ShaderColor.Dark
                        myStruct.Dark = Myvalue
                        tabStructures(0).UsePhase.Data.ShaderTypeDictionary(Class_Data.ShaderType.User_Defined) = myStruct
                    Case Class_Data.ShaderColor.Intermediate
                        myStruct.Intermediate = Myvalue
                        tabStructures(0).UsePhase.Data.ShaderTypeDictionary(Class_Data.ShaderType.User_Defined) = myStruct
                    Case Class_Data.ShaderColor.Light
                        myStruct.Light = Myvalue
                        tabStructures(0).UsePhase.Data.ShaderTypeDictionary(Class_Data.ShaderType.User_Defined) = myStruct
                End Select
                tabStructures(0).EstModifiee()
            Case Else
                sender.ForeColor = ColorError
        End Select
    End Sub

#End Region
#End Region

    ''' <summary>
    ''' Stores RseCustom only while cmb_DefaultRse shows strCustom, the same pattern as the
    ''' perimeter handler.
    ''' </summary>
    Private Sub txt_Rse_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Rse.TextChanged
        If lBuild Then Exit Sub
        Dim Myvalue As Double
        If cmb_DefaultRse.SelectedItem <> strCustom Then Exit Sub
        Select Case ValideSaisieTextBoxForm(sender.name, sender.text, False, True, 0, False, 0, Enu_TypeVariable.SansDimension, 3, 1, "", Myvalue, True)
            Case 0
                sender.ForeColor = ColorOK
                tabStructures(0).UsePhase.Data.RseCustom = Myvalue
                tabStructures(0).EstModifiee()
            Case Else
                sender.ForeColor = ColorError
        End Select
    End Sub


#Region "Systeme"

    ''' <summary>
    ''' The user-defined heating value is a single number stored under HeatSystem.User_Defined. It
    ''' is written only when cmb_heatingTypeSystem is at index 6.
    ''' </summary>
    Private Sub txt_heatingTypeSystem_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_heatingTypeSystem.TextChanged
        If lBuild Then Exit Sub
        Dim Myvalue As Double
        If cmb_heatingTypeSystem.SelectedIndex <> 6 Then Exit Sub
        Select Case ValideSaisieTextBoxForm(sender.name, sender.text, False, True, 0, False, 0, Enu_TypeVariable.SansDimension, 3, 1, "", Myvalue, True)
            Case 0
                sender.ForeColor = ColorOK
                tabStructures(0).UsePhase.Data.HeatSystemDictionary(Class_Data.HeatSystem.User_Defined) = Myvalue
                tabStructures(0).EstModifiee()
            Case Else
                sender.ForeColor = ColorError
        End Select
    End Sub


    ''' <summary>
    ''' Apart from the lBuild check the handler takes no action, so text typed here is not stored.
    ''' </summary>
    Private Sub txt_energyTypeheating_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_energyTypeheating.TextChanged
        If lBuild Then Exit Sub
    End Sub

    ''' <summary>
    ''' Same pattern as heating, but gated on index 4 of cmb_coolingTypeSystem and stored under
    ''' CoolSystem.User_Defined.
    ''' </summary>
    Private Sub txt_coolingTypeSystem_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_coolingTypeSystem.TextChanged
        If lBuild Then Exit Sub
        Dim Myvalue As Double
        If cmb_coolingTypeSystem.SelectedIndex <> 4 Then Exit Sub
        Select Case ValideSaisieTextBoxForm(sender.name, sender.text, False, True, 0, False, 0, Enu_TypeVariable.SansDimension, 3, 1, "", Myvalue, True)
            Case 0
                sender.ForeColor = ColorOK
                tabStructures(0).UsePhase.Data.CoolSystemDictionary(Class_Data.CoolSystem.User_Defined) = Myvalue
                tabStructures(0).EstModifiee()
            Case Else
                sender.ForeColor = ColorError
        End Select
    End Sub
    ''' <summary>
    ''' Like the heating energy-type handler, nothing is validated or stored.
    ''' </summary>
    Private Sub txt_energyTypecooling_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_energyTypecooling.TextChanged
        If lBuild Then Exit Sub
    End Sub

    ''' <summary>
    ''' Only stored while cmb_HeatRecovery shows strYES. This is the only call here that passes True
    ''' and 100 where the others pass False and 0, which adds an upper limit of 100 to the check.
    ''' </summary>
    Private Sub txt_HeatRecoveryPercentage_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_HeatRecoveryPercentage.TextChanged
        If lBuild Then Exit Sub
        Dim Myvalue As Double
        If cmb_HeatRecovery.SelectedItem <> strYES Then Exit Sub
        Select Case ValideSaisieTextBoxForm(sender.name, sender.text, False, True, 0, True, 100, Enu_TypeVariable.SansDimension, 3, 1, "", Myvalue, True)
            Case 0
                sender.ForeColor = ColorOK
                tabStructures(0).UsePhase.Data.HeatRecoveryPercentage = Myvalue
                tabStructures(0).EstModifiee()
            Case Else
                sender.ForeColor = ColorError
        End Select
    End Sub

    ''' <summary>
    ''' Gated on index 5 of cmb_DHWTypeSystem; the number is stored under DHWSystem.User_Defined.
    ''' </summary>
    Private Sub txt_DHWTypeSystem_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_DHWTypeSystem.TextChanged
        If lBuild Then Exit Sub
        Dim Myvalue As Double
        If cmb_DHWTypeSystem.SelectedIndex <> 5 Then Exit Sub
        Select Case ValideSaisieTextBoxForm(sender.name, sender.text, False, True, 0, False, 0, Enu_TypeVariable.SansDimension, 3, 1, "", Myvalue, True)
            Case 0
                sender.ForeColor = ColorOK
                tabStructures(0).UsePhase.Data.DHWSystemDictionary(Class_Data.DHWSystem.User_Defined) = Myvalue
                tabStructures(0).EstModifiee()
            Case Else
                sender.ForeColor = ColorError
        End Select
    End Sub

    ''' <summary>
    ''' Nothing is validated or stored for the domestic hot water energy type.
    ''' </summary>
    Private Sub txt_energyTypeDHW_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_energyTypeDHW.TextChanged
        If lBuild Then Exit Sub
    End Sub

#End Region

#Region "Bâtiment"
    ''' <summary>
    ''' Building length and width are entered in the A boxes and written into both MyStructures(0)
    ''' and MyStructures(1). The B boxes are then set to match. For example, typing 12 in txt_wb0A
    ''' sets wb0 = 12 in both structures and puts "12" in txt_wb0B.
    ''' </summary>
    Private Sub txt_Building_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_lb0A.TextChanged, txt_wb0A.TextChanged
        If lBuild Then Exit Sub
        Dim Myvalue As Double
        Select Case ValideSaisieTextBoxForm(sender.name, sender.text, False, True, 0, False, 0, Enu_TypeVariable.SansDimension, 3, 1, "", Myvalue, True)
            Case 0
                sender.ForeColor = ColorOK
                Select Case sender.name
                    Case txt_wb0A.Name
                        MyStructures(0).UsePhase.Data.wb0 = Myvalue
                        MyStructures(1).UsePhase.Data.wb0 = Myvalue
                        ' Setting the text of the B box from code keeps both views showing the
                        ' same dimension.
                        txt_wb0B.Text = Myvalue
                    Case txt_lb0A.Name
                        MyStructures(0).UsePhase.Data.lb0 = Myvalue
                        MyStructures(1).UsePhase.Data.lb0 = Myvalue
                        txt_lb0B.Text = Myvalue
                End Select
                ' Runs after both structures hold the new dimension, so the default areas are
                ' recomputed from the updated lb0 and wb0.
                MAJ_AreaDefault()
                ' Only tabStructures(0) is flagged as modified here, although two MyStructures
                ' entries were changed above.
                tabStructures(0).EstModifiee()
            Case Else
                sender.ForeColor = ColorError
        End Select
    End Sub
#End Region


End Class
