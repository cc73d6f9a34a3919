' Fills the main form's use-phase screens with localized text and choice lists taken from a
' language dictionary (Bloc) whose upper-case keys map to display strings. InitComboList has to
' run first: it turns each data enum, and the facade, roof and opening macro-components of the
' first structure, into lists of translated names, and drops some entries when expert mode is off.
' The three InitPanel routines then bind or copy those lists into combo boxes, set label captions,
' and register each input control's DEM and DEF texts through AddInfoInBlocUsePhase. Each panel
' routine holds the shared lBuild flag True while it works and restores the caller's value
' afterwards. A failed dictionary lookup inside a panel routine is reported through
' GestionErreursDRATATIA rather than thrown.
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Windows.Forms.DataVisualization.Charting
Partial Public Class Frm_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every key is built from an enum member name or a component Name passed through ToUpper, so
    ''' the dictionary must hold each one. Dictionary.Item throws KeyNotFoundException on a missing
    ''' key, and with no handler here the exception reaches the caller after some Liste fields have
    ''' already been replaced. strYES, strNO and all Liste fields are set here, so this must run
    ''' before the InitPanel routines that read them.
    ''' </summary>
    Private Sub InitComboList(ByVal Bloc As Dictionary(Of String, String))

        ' These two strings become the items of the yes/no combos in the panel routines, added yes
        ' first, so index 0 means yes and index 1 means no.
        strYES = Bloc.Item("YES")
        strNO = Bloc.Item("NO")

        ListeFloorType = New List(Of String)
        ListeFloorType.Clear()
        ' The variable only lends its enum type to GetType, and its value is never read.
        ' Enum.GetValues returns the members sorted by underlying value, so list positions follow
        ' that order. When a member is skipped below, every later position shifts down by one, so
        ' an index maps straight back to an enum member only in expert mode.
        Dim floortype As Class_Data.FloorType

        For Each itemType As Class_Data.FloorType In [Enum].GetValues(floortype.[GetType]())
            ' Outside expert mode Basement is left out: an enum of four members including Basement
            ' gives three entries, while expert mode gives all four.
            If Not InfoLogiciel.lExpert Then
                If Not itemType = Class_Data.FloorType.Basement Then
                    ListeFloorType.Add(Bloc.Item(itemType.ToString.ToUpper))
                End If
            Else 'expert accessible
                ListeFloorType.Add(Bloc.Item(itemType.ToString.ToUpper))
            End If
        Next

        ListeHeat = New List(Of String)
        ListeHeat.Clear()
        Dim heat As Class_Data.Heat
        For Each itemType As Class_Data.Heat In [Enum].GetValues(heat.[GetType]())
            ListeHeat.Add(Bloc.Item(itemType.ToString.ToUpper))
        Next

        ListeInsulation = New List(Of String)
        ListeInsulation.Clear()
        Dim insulation As Class_Data.Insulation
        For Each itemType As Class_Data.Insulation In [Enum].GetValues(insulation.[GetType]())
            ListeInsulation.Add(Bloc.Item(itemType.ToString.ToUpper))
        Next

        ListeEnergyHeatType = New List(Of String)
        ListeEnergyHeatType.Clear()
        ' The heating, cooling and DHW energy lists all come from the same EnergyType enum and
        ' hold the same strings, but each is a separate List object.
        Dim energy_heat_type As Class_Data.EnergyType
        For Each itemType As Class_Data.EnergyType In [Enum].GetValues(energy_heat_type.[GetType]())
            ListeEnergyHeatType.Add(Bloc.Item(itemType.ToString.ToUpper))
        Next

        ListeEnergyCoolType = New List(Of String)
        ListeEnergyCoolType.Clear()
        Dim energy_cool_type As Class_Data.EnergyType
        For Each itemType As Class_Data.EnergyType In [Enum].GetValues(energy_cool_type.[GetType]())
            ListeEnergyCoolType.Add(Bloc.Item(itemType.ToString.ToUpper))
        Next

        ListeEnergyDHWType = New List(Of String)
        ListeEnergyDHWType.Clear()
        Dim energy_DHW_type As Class_Data.EnergyType
        For Each itemType As Class_Data.EnergyType In [Enum].GetValues(energy_DHW_type.[GetType]())
            ListeEnergyDHWType.Add(Bloc.Item(itemType.ToString.ToUpper))
        Next

        ListeHeatSystem = New List(Of String)
        ListeHeatSystem.Clear()
        Dim heatsystem As Class_Data.HeatSystem
        For Each itemType As Class_Data.HeatSystem In [Enum].GetValues(heatsystem.[GetType]())
            If Not InfoLogiciel.lExpert Then
                ' User_Defined heating systems are offered only in expert mode. The cooling, DHW,
                ' shutter and shader lists below follow the same filter.
                If Not itemType = Class_Data.HeatSystem.User_Defined Then
                    ListeHeatSystem.Add(Bloc.Item(itemType.ToString.ToUpper))
                End If
            Else 'expert accessible
                ListeHeatSystem.Add(Bloc.Item(itemType.ToString.ToUpper))
            End If
        Next

        ListeCoolSystem = New List(Of String)
        ListeCoolSystem.Clear()
        Dim coolsystem As Class_Data.CoolSystem
        For Each itemType As Class_Data.CoolSystem In [Enum].GetValues(coolsystem.[GetType]())
            If Not InfoLogiciel.lExpert Then
                If Not itemType = Class_Data.CoolSystem.User_Defined Then
                    ListeCoolSystem.Add(Bloc.Item(itemType.ToString.ToUpper))
                End If
            Else 'expert accessible
                ListeCoolSystem.Add(Bloc.Item(itemType.ToString.ToUpper))
            End If
        Next

        ListeDHWSystem = New List(Of String)
        ListeDHWSystem.Clear()
        Dim dhwsystem As Class_Data.DHWSystem
        For Each itemType As Class_Data.DHWSystem In [Enum].GetValues(dhwsystem.[GetType]())
            If Not InfoLogiciel.lExpert Then
                If Not itemType = Class_Data.DHWSystem.User_Defined Then
                    ListeDHWSystem.Add(Bloc.Item(itemType.ToString.ToUpper))
                End If
            Else 'expert accessible
                ListeDHWSystem.Add(Bloc.Item(itemType.ToString.ToUpper))
            End If
        Next

        ListeShutterType = New List(Of String)
        ListeShutterType.Clear()
        Dim ShutterType As Class_Data.ShutterType
        For Each itemType As Class_Data.ShutterType In [Enum].GetValues(ShutterType.[GetType]())
            If Not InfoLogiciel.lExpert Then
                If Not itemType = Class_Data.ShutterType.User_Defined Then
                    ListeShutterType.Add(Bloc.Item(itemType.ToString.ToUpper))
                End If
            Else 'expert accessible
                ListeShutterType.Add(Bloc.Item(itemType.ToString.ToUpper))
            End If
        Next

        ListeShaderType = New List(Of String)
        ListeShaderType.Clear()
        Dim shadertype As Class_Data.ShaderType
        For Each itemType As Class_Data.ShaderType In [Enum].GetValues(shadertype.[GetType]())
            If Not InfoLogiciel.lExpert Then
                If Not itemType = Class_Data.ShaderType.User_Defined Then
                    ListeShaderType.Add(Bloc.Item(itemType.ToString.ToUpper))
                End If
            Else 'expert accessible
                ListeShaderType.Add(Bloc.Item(itemType.ToString.ToUpper))
            End If
        Next

        ListeShaderColor = New List(Of String)
        ListeShaderColor.Clear()
        Dim shadercolor As Class_Data.ShaderColor
        For Each itemType As Class_Data.ShaderColor In [Enum].GetValues(shadercolor.[GetType]())
            ListeShaderColor.Add(Bloc.Item(itemType.ToString.ToUpper))
        Next

        ListeClimat = New List(Of String)
        ListeClimat.Clear()
        Dim climat As Climate
        For Each itemType As Climate In [Enum].GetValues(climat.[GetType]())
            ListeClimat.Add(Bloc.Item(itemType.ToString.ToUpper))
        Next

        ListeSoilType = New List(Of String)
        ListeSoilType.Clear()
        Dim soiltype As Class_Data.SoilType
        For Each itemType As Class_Data.SoilType In [Enum].GetValues(soiltype.[GetType]())
            ListeSoilType.Add(Bloc.Item(itemType.ToString.ToUpper))
        Next

        ListeFacade = New List(Of String)
        ListeFacade.Clear()
        Dim Wall As Class_MacroComponent
        ' Facade choices come only from the first structure, tabStructures(0), in the order of its
        ' ListeMacroComponentFacade. That element and its UsePhase.Data must exist before this
        ' runs. Each component's Name.ToUpper is the lookup key.
        For Each Wall In tabStructures(0).UsePhase.Data.ListeMacroComponentFacade
            ListeFacade.Add(Bloc.Item(Wall.Name.ToUpper))
        Next

        ListeRoof = New List(Of String)
        ListeRoof.Clear()
        Dim Roof As Class_MacroComponent
        For Each Roof In tabStructures(0).UsePhase.Data.ListeMacroComponentRoof
            ListeRoof.Add(Bloc.Item(Roof.Name.ToUpper))
        Next

        ListeOpeningType = New List(Of String)
        ListeOpeningType.Clear()
        Dim Opening As Class_MacroComponent
        For Each Opening In tabStructures(0).UsePhase.Data.ListeMacroComponentOpening
            ' In expert mode every opening component is listed. Otherwise only components whose
            ' Name equals one of the four glazing names below are kept. The test uses Name as
            ' stored, while the lookup still uses the upper-cased form.
            If InfoLogiciel.lExpert Then
                ListeOpeningType.Add(Bloc.Item(Opening.Name.ToUpper))
            Else
                If (Opening.Name = "double_glazing" Or Opening.Name = "Double_glazing_low_emissivity" Or Opening.Name = "Double_glazing_low_emissivity2" Or Opening.Name = "Double_glazing_low_emissivity3") Then
                    ListeOpeningType.Add(Bloc.Item(Opening.Name.ToUpper))
                End If
            End If
        Next

        ListeBuilding = New List(Of String)
        ListeBuilding.Clear()
        Dim bldtype As Class_Data.BuildingType
        For Each itemType As Class_Data.BuildingType In [Enum].GetValues(bldtype.[GetType]())
            ListeBuilding.Add(Bloc.Item(itemType.ToString.ToUpper))
        Next

    End Sub
    ''' <summary>
    ''' Clears the combo's existing items, then copies the strings in list order: j runs from 1 to
    ''' Count and reads index j - 1, which covers 0 to Count - 1. An empty list leaves the combo
    ''' empty. Because the items are copied rather than set through DataSource, two combos filled
    ''' from the same list, such as cmb_ShadingColor and cmb_Color, keep separate selections.
    ''' </summary>
    Private Sub InitComboValue(ByRef Mycmb As ComboBox, ByVal Liste As List(Of String))
        Mycmb.Items.Clear()
        For j = 1 To Liste.Count
            Mycmb.Items.Add(Liste(j - 1))
        Next
    End Sub

#Region "USE PHASE"
#Region "LOAD INTERFACE-USE PHASE"
    'routine Init usephase form
    Private Sub InitPanelBuildingLocation(ByVal Bloc As Dictionary(Of String, String))
        ' The previous lBuild value is saved and restored at the end instead of being reset to
        ' False. A caller that was already in build mode therefore stays in it after this returns.
        Dim lBuild0 As Boolean = lBuild
        lBuild = True
        Dim pays As List(Of String)
        pays = New List(Of String)
        pays.Clear()
        ' Collects distinct countries in first-seen order. Locations whose countries are A, B, A
        ' give pays = [A, B].
        For Each location As Class_Location In tabStructures(0).UsePhase.Data.ListeLocation
            If Not pays.Contains(location.Country) Then
                pays.Add(location.Country)
            End If
        Next

        ' Each Bloc lookup throws at the first missing key. Everything after it in the Try is
        ' skipped, captions already set keep their new text, and the error is reported instead of
        ' propagated.
        Try

            ' cmb_UsePhaseOn gets the same yes/no pair as the envelope combos, so index 0 is yes
            ' and index 1 is no.
            cmb_UsePhaseOn.Items.Clear()
            cmb_UsePhaseOn.Items.Add(strYES)
            cmb_UsePhaseOn.Items.Add(strNO)

            cmb_Country.DataSource = pays
            ' Binding takes the ListeBuilding object that exists at this moment. A later
            ' InitComboList call creates new lists, and this combo keeps the old one until this
            ' routine runs again.
            cmb_BuildingType.DataSource = ListeBuilding
            etq_BuildingType.Text = Bloc.Item("ETQBUILDINGTYPE")
            etq_Aconditionedareas.Text = Bloc.Item("ETQACONDITIONEDAREAS")
            etq_Akitch.Text = Bloc.Item("ETQAKITCH")
            etq_Aotherconditionedarea.Text = Bloc.Item("ETQAOTHERCONDITIONEDAREA")
            etq_Country.Text = Bloc.Item("ETQCOUNTRY")
            etq_LocationMenu.Text = Bloc.Item("LOCATIONMENU")
            etq_Location.Text = Bloc.Item("ETQLOCATION")
            Btn_Location.Text = Bloc.Item("ETQDISPLAY")
            Btn_Location.Select()

            'ajout des infos dans le BlocUsePhase
            AddInfoInBlocUsePhase(cmb_Country.Name, Bloc.Item("DEMCOUNTRY"), Bloc.Item("DEFCOUNTRY"))
            AddInfoInBlocUsePhase(cmb_Location.Name, Bloc.Item("DEMLOCATION"), Bloc.Item("DEFLOCATION"))
            ' The A and B variants of lb0, wb0, hfloor and hfloorceiling share the same DEM and
            ' DEF keys, so each pair gets identical texts under different control names.
            AddInfoInBlocUsePhase(txt_lb0A.Name, Bloc.Item("DEMLB0"), Bloc.Item("DEFLB0"))
            AddInfoInBlocUsePhase(txt_lb0B.Name, Bloc.Item("DEMLB0"), Bloc.Item("DEFLB0"))
            AddInfoInBlocUsePhase(txt_wb0A.Name, Bloc.Item("DEMWB0"), Bloc.Item("DEFWB0"))
            AddInfoInBlocUsePhase(txt_wb0B.Name, Bloc.Item("DEMWB0"), Bloc.Item("DEFWB0"))
            AddInfoInBlocUsePhase(txt_hfloorA.Name, Bloc.Item("DEMHFLOOR"), Bloc.Item("DEFHFLOOR"))
            AddInfoInBlocUsePhase(txt_hfloorB.Name, Bloc.Item("DEMHFLOOR"), Bloc.Item("DEFHFLOOR"))
            AddInfoInBlocUsePhase(txt_hfloorceilingA.Name, Bloc.Item("DEMHFLOORCEILING"), Bloc.Item("DEFHFLOORCEILING"))
            AddInfoInBlocUsePhase(txt_hfloorceilingB.Name, Bloc.Item("DEMHFLOORCEILING"), Bloc.Item("DEFHFLOORCEILING"))
            AddInfoInBlocUsePhase(txt_Aconditionedareas.Name, Bloc.Item("DEMACONDITIONEDAREAS"), Bloc.Item("DEFACONDITIONEDAREAS"))
            AddInfoInBlocUsePhase(txt_Akitch.Name, Bloc.Item("DEMAKITCH"), Bloc.Item("DEFAKITCH"))
            AddInfoInBlocUsePhase(txt_Aotherconditionedarea.Name, Bloc.Item("DEMAOTHERCONDITIONEDAREA"), Bloc.Item("DEFAOTHERCONDITIONEDAREA"))
        Catch ex As Exception
            GestionErreursDRATATIA("Software malfunction", Me.Name & " - GestionLangue", "Failure in the reading of langage files")
        End Try
        ' Reached both on success and after a handled failure, because the Catch does not rethrow,
        ' so lBuild is always put back.
        lBuild = lBuild0
    End Sub

    'routine Init facade component form
    Private Sub InitPanelEnveloppe(ByVal Bloc As Dictionary(Of String, String))
        ' Same save-and-restore of lBuild as the building-location routine, so nested build phases
        ' keep the outer setting.
        Dim lBuild0 As Boolean = lBuild
        lBuild = True
        Try
            'use phase onglets
            Btn_UsePhaseEnv.Text = Bloc.Item("BTNUSEPHASEENV")

            ' Both combos bind the lists built by InitComboList. The opening choices therefore
            ' show the expert-mode filter as it stood when that list was made, not the current
            ' mode.
            cmb_WallType.DataSource = ListeFacade
            cmb_OpeningType.DataSource = ListeOpeningType
            cmb_nightheating.Items.Clear()
            cmb_nightheating.Items.Add(strYES)
            cmb_nightheating.Items.Add(strNO)
            cmb_Daycooling.Items.Clear()
            cmb_Daycooling.Items.Add(strYES)
            cmb_Daycooling.Items.Add(strNO)
            ' ListeShaderColor reaches cmb_ShadingColor here and cmb_Color below by copy through
            ' InitComboValue, not by DataSource. A selection in one does not move the other.
            Call InitComboValue(cmb_ShadingColor, ListeShaderColor)
            cmb_ShadingType.DataSource = ListeShaderType
            cmb_ShutterType.DataSource = ListeShutterType
            cmb_DefaultRse.Items.Clear()
            ' Index 0 is the default choice and index 1 the custom choice for the Rse setting.
            cmb_DefaultRse.Items.Add(strDefaut)
            cmb_DefaultRse.Items.Add(strCustom)
            cmb_Climat.DataSource = ListeClimat
            PutReadOnly(txt_alphasc, True)
            PutReadOnly(txt_deltathetaer, True)
            PutReadOnly(txt_Cm, True)
            Call InitComboValue(cmb_Color, ListeShaderColor)

            ' The panel's localized caption is stored in Tag, not Text, so code that shows the
            ' panel title must read it from Tag.
            Pan_UsePhaseEnv.Tag = Bloc.Item("PANUSEPHASEENV")
            etq_FacadeGeometry.Text = Bloc.Item("ETQFACADEGEOMETRY")
            etq_Direction.Text = Bloc.Item("ETQDIRECTION")
            txt_DirN.Text = Bloc.Item("TXTDIRN")
            txt_DirE.Text = Bloc.Item("TXTDIRE")
            txt_DirS.Text = Bloc.Item("TXTDIRS")
            txt_DirW.Text = Bloc.Item("TXTDIRW")
            etq_Alat.Text = Bloc.Item("ETQALAT")
            etq_Alatopening.Text = Bloc.Item("ETQALATOPENING")
            etq_Fglazing.Text = Bloc.Item("ETQFGLAZING")
            etq_Fwall.Text = Bloc.Item("ETQFWALL")
            etq_FacadeProperties.Text = Bloc.Item("ETQFACADEPROPERTIES")
            etq_WallType.Text = Bloc.Item("ETQWALLTYPE")
            etq_Uwalls.Text = Bloc.Item("ETQUWALLS")
            etq_OpeningType.Text = Bloc.Item("ETQOPENINGTYPE")
            etq_Umeanopening.Text = Bloc.Item("ETQUMEANOPENING")
            etq_FacadePropertiesExpert.Text = Bloc.Item("ETQFACADEPROPERTIESEXPERT")
            etq_gn.Text = Bloc.Item("ETQGN")
            etq_nightheating.Text = Bloc.Item("ETQNIGHTHEATING")
            etq_Daycooling.Text = Bloc.Item("ETQDAYCOOLING")
            etq_frameareafraction.Text = Bloc.Item("ETQFRAMEAREAFRACTION")
            etq_shadingDevice.Text = Bloc.Item("ETQSHADINGDEVICE")
            etq_ff.Text = Bloc.Item("ETQFF")
            etq_AddInput.Text = Bloc.Item("ETQADDINPUT")
            etq_shutterType.Text = Bloc.Item("ETQSHUTTERTYPE")
            etq_Rsh.Text = Bloc.Item("ETQRSH")
            etq_RatioInternWall.Text = Bloc.Item("ETQRATIOINTERNWALL")
            etq_deltaRhigh.Text = Bloc.Item("ETQDELTARHIGH")
            etq_deltaRavg.Text = Bloc.Item("ETQDELTARAVG")
            etq_deltaRlow.Text = Bloc.Item("ETQDELTARLOW")
            etq_DefaultRse.Text = Bloc.Item("ETQDEFAULTRSE")
            etq_Rse.Text = Bloc.Item("ETQRSE")
            etq_Color.Text = Bloc.Item("ETQCOLOR")
            etq_alphasc.Text = Bloc.Item("ETQALPHASC")
            etq_Cm.Text = Bloc.Item("ETQCM")
            etq_hr.Text = Bloc.Item("ETQHR")
            etq_Climat.Text = Bloc.Item("ETQCLIMAT")
            etq_deltathetaer.Text = Bloc.Item("ETQDELTATHETAER")

            'ajout des infos dans le BlocUsePhase
            AddInfoInBlocUsePhase(txt_Fglazingroof.Name, Bloc.Item("DEMFGLAZINGROOF"), Bloc.Item("DEFFGLAZINGROOF"))
            AddInfoInBlocUsePhase(txt_FwallW.Name, Bloc.Item("DEMFWALLW"), Bloc.Item("DEFFWALLW"))
            AddInfoInBlocUsePhase(txt_AlatopeningW.Name, Bloc.Item("DEMALATOPENINGW"), Bloc.Item("DEFALATOPENINGW"))
            AddInfoInBlocUsePhase(txt_FglazingW.Name, Bloc.Item("DEMFGLAZINW"), Bloc.Item("DEFFGLAZINW"))
            AddInfoInBlocUsePhase(txt_AlatW.Name, Bloc.Item("DEMALATW"), Bloc.Item("DEFALATW"))
            AddInfoInBlocUsePhase(txt_FwallS.Name, Bloc.Item("DEMFWALLS"), Bloc.Item("DEFFWALLS"))
            AddInfoInBlocUsePhase(txt_AlatopeningS.Name, Bloc.Item("DEMALATOPENINGS"), Bloc.Item("DEFALATOPENINGS"))
            AddInfoInBlocUsePhase(txt_FglazingS.Name, Bloc.Item("DEMFGLAZINGS"), Bloc.Item("DEFFGLAZINGS"))
            AddInfoInBlocUsePhase(txt_AlatS.Name, Bloc.Item("DEMALATS"), Bloc.Item("DEFALATS"))
            AddInfoInBlocUsePhase(txt_FwallE.Name, Bloc.Item("DEMFWALLE"), Bloc.Item("DEFFWALLE"))
            AddInfoInBlocUsePhase(txt_AlatopeningE.Name, Bloc.Item("DEMALATOPENINGE"), Bloc.Item("DEFALATOPENINGE"))
            AddInfoInBlocUsePhase(txt_FglazingE.Name, Bloc.Item("DEMFGLAZINGE"), Bloc.Item("DEFFGLAZINGE"))
            AddInfoInBlocUsePhase(txt_AlatE.Name, Bloc.Item("DEMALATE"), Bloc.Item("DEFALATE"))
            AddInfoInBlocUsePhase(txt_FwallN.Name, Bloc.Item("DEMFWALLN"), Bloc.Item("DEFFWALLN"))
            AddInfoInBlocUsePhase(txt_FglazingN.Name, Bloc.Item("DEMFGLAZINGN"), Bloc.Item("DEFFGLAZINGN"))
            AddInfoInBlocUsePhase(txt_AlatopeningN.Name, Bloc.Item("DEMALATOPENINGN"), Bloc.Item("DEFALATOPENINGN"))
            AddInfoInBlocUsePhase(txt_AlatN.Name, Bloc.Item("DEMALATN"), Bloc.Item("DEFALATN"))
            AddInfoInBlocUsePhase(txt_UWalls.Name, Bloc.Item("DEMUWALLS"), Bloc.Item("DEFUWALLS"))
            AddInfoInBlocUsePhase(txt_Umeanopening.Name, Bloc.Item("DEMUMEANOPENING"), Bloc.Item("DEFUMEANOPENING"))
            AddInfoInBlocUsePhase(txt_gn.Name, Bloc.Item("DEMGN"), Bloc.Item("DEFGN"))
            AddInfoInBlocUsePhase(cmb_nightheating.Name, Bloc.Item("DEMNIGHTHEATING"), Bloc.Item("DEFNIGHTHEATING"))
            AddInfoInBlocUsePhase(cmb_Daycooling.Name, Bloc.Item("DEMDAYCOOLING"), Bloc.Item("DEFDAYCOOLING"))
            AddInfoInBlocUsePhase(txt_frameareafraction.Name, Bloc.Item("DEMFRAMEAREAFRACTION"), Bloc.Item("DEFFRAMEAREAFRACTION"))
            AddInfoInBlocUsePhase(txt_ff.Name, Bloc.Item("DEMFF"), Bloc.Item("DEFFF"))
            AddInfoInBlocUsePhase(txt_Rsh.Name, Bloc.Item("DEMRSH"), Bloc.Item("DEFRSH"))
            AddInfoInBlocUsePhase(txt_RatioInternWall.Name, Bloc.Item("DEMRATIOINTERNWALL"), Bloc.Item("DEFRATIOINTERNWALL"))
            ' The three deltaR boxes are registered under TEXTBOX6, TEXTBOX38 and TEXTBOX37 keys,
            ' not keys matching their control names. The language file must keep those keys for
            ' the lookups to succeed.
            AddInfoInBlocUsePhase(txt_deltaRhigh.Name, Bloc.Item("DEMTEXTBOX6"), Bloc.Item("DEFTEXTBOX6"))
            AddInfoInBlocUsePhase(txt_deltaRavg.Name, Bloc.Item("DEMTEXTBOX38"), Bloc.Item("DEFTEXTBOX38"))
            AddInfoInBlocUsePhase(txt_deltaRlow.Name, Bloc.Item("DEMTEXTBOX37"), Bloc.Item("DEFTEXTBOX37"))
            AddInfoInBlocUsePhase(txt_Rse.Name, Bloc.Item("DEMRSE"), Bloc.Item("DEFRSE"))
            AddInfoInBlocUsePhase(txt_Cm.Name, Bloc.Item("DEMCM"), Bloc.Item("DEFCM"))
            AddInfoInBlocUsePhase(txt_hr.Name, Bloc.Item("DEMHR"), Bloc.Item("DEFHR"))
            AddInfoInBlocUsePhase(txt_deltathetaer.Name, Bloc.Item("DEMDELTATHETAER"), Bloc.Item("DEFDELTATHETAER"))

        Catch ex As Exception
            ' Each panel routine reports the same fixed message. Me.Name identifies the form but
            ' not which panel's lookup failed.
            GestionErreursDRATATIA("Software malfunction", Me.Name & " - GestionLangue", "Failure in the reading of langage files")
        End Try
        ' Restored whether or not the Try completed, so the caller's build state survives a
        ' missing language key.
        lBuild = lBuild0
    End Sub

    'routine Init roof component form
    Private Sub InitPanelRoof(ByVal Bloc As Dictionary(Of String, String))
        ' The roof routine brackets its work with the same lBuild save and restore as the other
        ' panel routines.
        Dim lBuild0 As Boolean = lBuild
        lBuild = True
        Try
            'use phase onglets
            Btn_UsePhaseRoof.Text = Bloc.Item("BTNUSEPHASEROOF")

            'use phase paragraphe labels
            Pan_UsePhaseRoof.Tag = Bloc.Item("PANUSEPHASEROOF")

            ' Cmb_MacroRoof binds the ListeRoof object current at this moment, which holds the
            ' translated names of tabStructures(0)'s roof macro-components. Its item order
            ' therefore matches ListeMacroComponentRoof.
            Cmb_MacroRoof.DataSource = ListeRoof
            etq_Roof.Text = Bloc.Item("ETQROOF")
            etq_MacroRoof.Text = Bloc.Item("ETQMACROROOF")
            etq_Uroof.Text = Bloc.Item("ETQUROOF")
            etq_RoofExpert.Text = Bloc.Item("ETQROOFEXPERT")
            etq_AextFloor.Text = Bloc.Item("ETQAEXTFLOOR")
            etq_Aroof.Text = Bloc.Item("ETQAROOF")
            etq_Aslopedroof.Text = Bloc.Item("ETQASLOPEDROOF")
            etq_Aroofopening.Text = Bloc.Item("ETQAROOFOPENING")
            etq_Fglazingroof.Text = Bloc.Item("ETQFGLAZINGROOF")
            etq_Uextfloor.Text = Bloc.Item("ETQUEXTFLOOR")
            etq_Uslopedroof.Text = Bloc.Item("ETQUSLOPEDROOF")
            etq_Ufloorunconditionedarea.Text = Bloc.Item("ETQUUFLOORUNCONDITIONEDAREA")
            etq_kmextfloor.Text = Bloc.Item("ETQKMEXTFLOOR")

            ''ajout des infos dans le BlocUsePhase
            AddInfoInBlocUsePhase(txt_Uroof.Name, Bloc.Item("DEMUROOF"), Bloc.Item("DEFUROOF"))
            AddInfoInBlocUsePhase(txt_AextFloor.Name, Bloc.Item("DEMAEXTFLOOR"), Bloc.Item("DEFAEXTFLOOR"))
            AddInfoInBlocUsePhase(txt_Aroof.Name, Bloc.Item("DEMAROOF"), Bloc.Item("DEFAROOF"))
            AddInfoInBlocUsePhase(txt_Aslopedroof.Name, Bloc.Item("DEMASLOPEDROOF"), Bloc.Item("DEFASLOPEDROOF"))
            AddInfoInBlocUsePhase(txt_Aroofopening.Name, Bloc.Item("DEMAROOFOPENING"), Bloc.Item("DEFAROOFOPENING"))
            AddInfoInBlocUsePhase(txt_Uextfloor.Name, Bloc.Item("DEMUEXTFLOOR"), Bloc.Item("DEFUEXTFLOOR"))
            AddInfoInBlocUsePhase(txt_Uslopedroof.Name, Bloc.Item("DEMUSLOPEDROOF"), Bloc.Item("DEFUSLOPEDROOF"))
            AddInfoInBlocUsePhase(txt_Ufloorunconditionedarea.Name, Bloc.Item("DEMUFLOORUNCONDITIONEDAREA"), Bloc.Item("DEFUFLOORUNCONDITIONEDAREA"))
        Catch ex As Exception
            GestionErreursDRATATIA("Software malfunction", Me.Name & " - GestionLangue", "Failure in the reading of langage files")
        End Try
        ' The flag returns to the value it had on entry, including after a reported lookup
        ' failure.
        lBuild = lBuild0
    End Sub
#End Region
#End Region

End Class
