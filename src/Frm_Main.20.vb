Imports System.Windows.Forms.DataVisualization.Charting
Imports DRATATIA.Mod_Langue
Imports DRATATIA.Mod_Declarations
Imports DRATATIA.Mod_Outils
Imports DRATATIA.Class_Data

Partial Public Class Frm_Main
    Inherits Form

    ''' <summary>
    ''' Set to True once InitPanelOccupancy has attached the event handlers of the four occupancy
    ''' groupboxes. Later calls, such as a reload in another language, see the flag and only refresh
    ''' the texts. AddHandler adds one more delegate on every call, so without this flag each event
    ''' would run its handler once per load.
    ''' </summary>
    Private lOccHandlersHooked As Boolean = False

#Region "GESTION LANGUE"

    ''' <summary>
    ''' Fills the floor panel in the language given by Bloc: the option lists, label texts and field
    ''' help. Each key read must exist in Bloc.
    ''' </summary>
    Private Sub InitPanelFloor(ByVal Bloc As Dictionary(Of String, String))
        'PANEL FLOOR
        Dim Init As Boolean = lBuild
        ' The caller's lBuild value is kept in Init, and lBuild is held True while the panel is
        ' filled. It is put back after End Try, so it is restored even when a missing key ends the
        ' Try early. A call made while lBuild was already True leaves it True.
        lBuild = True

        ' Dictionary.Item throws KeyNotFoundException for an absent key. The Catch takes that, so
        ' every assignment after the failing key is skipped and the panel is left partly
        ' translated.
        Try

            'METHOD
            cmb_SoilType.DataSource = ListeSoilType
            ' The list is cleared before adding, so a language change replaces the two entries
            ' instead of appending more. Index 0 is the default entry and index 1 is the custom
            ' one.
            cmb_DefaultPeri.Items.Clear()
            cmb_DefaultPeri.Items.Add(strDefaut)
            cmb_DefaultPeri.Items.Add(strCustom)
            ' Unlike cmb_DefaultPeri, these combo boxes are bound through DataSource. Their
            ' entries come straight from the shared lists, so a new load rebinds them instead of
            ' adding items.
            cmb_GroundType.DataSource = ListeFloorType
            cmb_insulation.DataSource = ListeInsulation
            cmb_heated.DataSource = ListeHeat

            'PANEL FLOOR
            Btn_UsePhaseFloor.Text = Bloc.Item("BTNUSEPHASEFLOOR")
            ' Tag carries the panel's translated text, since a Panel has no caption of its own to
            ' hold it.
            Pan_UsePhaseFloor.Tag = Bloc.Item("PANUSEPHASEFLOOR")
            ' Each label takes the text stored under its key. A new label needs that key in every
            ' language block; otherwise the lookup throws and every label after it keeps its old
            ' text.
            etq_GroundFloor.Text = Bloc.Item("ETQGROUNDFLOOR")
            etq_Uf.Text = Bloc.Item("ETQUF")
            etq_GroundType.Text = Bloc.Item("ETQGROUNDTYPE")
            etq_ConcreteFloorThickness.Text = Bloc.Item("ETQCONCRETEFLOORTHICKNESS")
            etq_ConcreteFloorSteel.Text = Bloc.Item("ETQCONCRETEFLOORSTEEL")
            etq_kmground.Text = Bloc.Item("ETQKMGROUND")
            etq_kmintermfloor.Text = Bloc.Item("ETQKMINTERMFLOOR")
            etq_kminternalwall.Text = Bloc.Item("ETQKMINTERNALWALL")
            etq_GroundFloorExpert.Text = Bloc.Item("ETQGROUNDFLOOREXPERT")
            etq_SoilType.Text = Bloc.Item("ETQSOILTYPE")
            etq_Rhoc.Text = Bloc.Item("ETQRHOC")
            etq_lambda.Text = Bloc.Item("ETQLAMBDA")
            etq_wground.Text = Bloc.Item("ETQWGROUND")
            etq_DefaultPeri.Text = Bloc.Item("ETQDEFAULTPERI")
            etq_Peri.Text = Bloc.Item("ETQPERI")
            etq_Aground.Text = Bloc.Item("ETQAGROUNG")
            etq_hsusp.Text = Bloc.Item("ETQHSUSP")
            etq_Awind.Text = Bloc.Item("ETQHZ")
            etq_wavgspeed.Text = Bloc.Item("ETQWAVGSPEED")
            etq_insulation.Text = Bloc.Item("ETQINSULATION")
            etq_dnhor.Text = Bloc.Item("ETQDNHOR")
            etq_lambdahor.Text = Bloc.Item("ETQLAMBDAHOR")
            etq_whor.Text = Bloc.Item("ETQWHOR")
            etq_dnvert.Text = Bloc.Item("ETQDNVER")
            etq_lambdavert.Text = Bloc.Item("ETQLAMBDAVER")
            etq_wvert.Text = Bloc.Item("ETQWVER")
            etq_heated.Text = Bloc.Item("ETQHEATED")
            etq_hbase.Text = Bloc.Item("ETQHBASE")
            etq_hz.Text = Bloc.Item("ETQHZ")

            ''HLP
            AddInfoInBlocUsePhase(txt_Uf.Name, Bloc.Item("DEMUF"), Bloc.Item("DEFUF"))
            ' Each help entry gives a control's Name with two texts, the DEM key first and the DEF
            ' key second. Every call in this region keeps that order.
            AddInfoInBlocUsePhase(txt_Rhoc.Name, Bloc.Item("DEMRHOC"), Bloc.Item("DEFRHOC"))
            AddInfoInBlocUsePhase(txt_lambda.Name, Bloc.Item("DEMLAMBDA"), Bloc.Item("DEFLAMBDA"))
            AddInfoInBlocUsePhase(txt_wground.Name, Bloc.Item("DEMWGROUND"), Bloc.Item("DEFWGROUND"))
            AddInfoInBlocUsePhase(txt_ConcreteFloorThickness.Name, Bloc.Item("DEMCONCRETEFLOORTHICKNESS"), Bloc.Item("DEFCONCRETEFLOORTHICKNESS"))
            AddInfoInBlocUsePhase(txt_ConcreteFloorSteel.Name, Bloc.Item("DEMCONCRETEFLOORSTEEL"), Bloc.Item("DEFCONCRETEFLOORSTEEL"))
            AddInfoInBlocUsePhase(txt_kmground.Name, Bloc.Item("DEMKMGROUND"), Bloc.Item("DEFKMGROUND"))
            AddInfoInBlocUsePhase(txt_kmintermfloor.Name, Bloc.Item("DEMKMINTERMFLOOR"), Bloc.Item("DEFKMINTERMFLOOR"))
            AddInfoInBlocUsePhase(txt_kminternalwall.Name, Bloc.Item("DEMKMINTERNALWALL"), Bloc.Item("DEFKMINTERNALWALL"))

            AddInfoInBlocUsePhase(txt_Peri.Name, Bloc.Item("DEMPERI"), Bloc.Item("DEFPERI"))
            ' The combo box and the text box share the DEMPERI/DEFPERI help, so both show the same
            ' text.
            AddInfoInBlocUsePhase(cmb_DefaultPeri.Name, Bloc.Item("DEMPERI"), Bloc.Item("DEFPERI"))
            AddInfoInBlocUsePhase(txt_Aground.Name, Bloc.Item("DEMAGROUND"), Bloc.Item("DEFAGROUND"))
            AddInfoInBlocUsePhase(cmb_GroundType.Name, Bloc.Item("DEMGROUNDTYPE"), Bloc.Item("DEFGROUNDTYPE"))

            AddInfoInBlocUsePhase(txt_wvert.Name, Bloc.Item("DEMWVERT"), Bloc.Item("DEFWVERT"))
            AddInfoInBlocUsePhase(txt_lambdavert.Name, Bloc.Item("DEMLAMBDAVERT"), Bloc.Item("DEFLAMBDAVERT"))
            AddInfoInBlocUsePhase(txt_dnvert.Name, Bloc.Item("DEMDNVERT"), Bloc.Item("DEFDNVERT"))
            AddInfoInBlocUsePhase(txt_whor.Name, Bloc.Item("DEMWHOR"), Bloc.Item("DEFWHOR"))
            AddInfoInBlocUsePhase(txt_lambdahor.Name, Bloc.Item("DEMLAMBDAHOR"), Bloc.Item("DEFLAMBDAHOR"))
            AddInfoInBlocUsePhase(txt_dnhor.Name, Bloc.Item("DEMDNHOR"), Bloc.Item("DEFDNHOR"))

            AddInfoInBlocUsePhase(txt_hbase.Name, Bloc.Item("DEMHBASE"), Bloc.Item("DEFHBASE"))
            AddInfoInBlocUsePhase(txt_hz.Name, Bloc.Item("DEMHZ"), Bloc.Item("DEFHZ"))
            AddInfoInBlocUsePhase(txt_hsusp.Name, Bloc.Item("DEMHSUSP"), Bloc.Item("DEFHSUSP"))
            AddInfoInBlocUsePhase(txt_Awind.Name, Bloc.Item("DEMHZ"), Bloc.Item("DEFHZ"))
            AddInfoInBlocUsePhase(txt_wavgspeed.Name, Bloc.Item("DEMWAVGSPEED"), Bloc.Item("DEFWAVGSPEED"))

        Catch ex As Exception

            ' Only fixed strings reach the error routine; neither the caught exception nor the
            ' failing key is passed on. When it returns, execution goes on to restore lBuild, so a
            ' failed load leaves the panel partly translated but the flag as it was on entry.
            GestionErreursDRATATIA("Software malfunction", Me.Name & " - GestionLangue", "Failure in the reading of langage files")

        End Try

        'Init
        lBuild = Init

    End Sub

    ''' <summary>
    ''' Fills the occupancy panel from Bloc, sets up the four schedule groupboxes and hooks their
    ''' event handlers. It reads tabStructures(0), so at least one structure must exist.
    ''' </summary>
    Private Sub InitPanelOccupancy(ByVal Bloc As Dictionary(Of String, String))

        'PANEL OCC
        Dim Init As Boolean = lBuild
        ' Same save-and-restore of lBuild as the floor panel: the value found on entry is put back
        ' after End Try, even when a key is missing.
        lBuild = True

        ' fonctionity is picked once from the radio buttons and shared by all four groupboxes.
        ' controlGb is the loop variable over ListeControl.
        Dim fonctionity As Fonction
        Dim controlGb As ControlGroupbox

        Try
            'PANEL OCC
            Btn_UsePhaseOcc.Text = Bloc.Item("BTNUSEPHASEOCC")
            ' Rad_AvgOcc shows the text stored under ETQLIGHTNING. The Fonction.Light branch below
            ' is taken whenever Rad_UserOcc is not checked.
            Pan_UsePhaseOcc.Tag = Bloc.Item("PANUSEPHASEOCC")
            etq_Occupancy.Text = Bloc.Item("ETQUSAGE")
            Rad_UserOcc.Text = Bloc.Item("ETQOCCUPANCY")
            Rad_AvgOcc.Text = Bloc.Item("ETQLIGHTNING")

            'Init List control
            ListeControl = New List(Of ControlGroupbox)
            ListeControl.Clear()
            'kitch
            ListeControl.Add(ControlGroupbox_OccKitchMtoF)
            ListeControl.Add(ControlGroupbox_OccKitchStoS)
            'Other
            ListeControl.Add(ControlGroupbox_OccOtherMtoF)
            ListeControl.Add(ControlGroupbox_OccOtherStoS)

            'set fonctionity
            If Rad_UserOcc.Checked Then
                ' Rad_UserOcc checked gives Fonction.Occupancy. Any other state gives
                ' Fonction.Light, including the case where neither button is checked. The radio
                ' state is read only at this point.
                fonctionity = Fonction.Occupancy
            Else
                fonctionity = Fonction.Light
            End If

            'SET CONTROL GROUPBOX
            ControlGroupbox_OccKitchMtoF.fonction = fonctionity
            ' Each groupbox gets its own Place and Dates pair: Kitchen with MtoF, Kitchen with
            ' StoS, Other with MtoF, and Other with StoS. The four boxes cover every combination
            ' once.
            ControlGroupbox_OccKitchMtoF.place = Place.Kitchen
            ControlGroupbox_OccKitchMtoF.dates = Dates.MtoF
            ControlGroupbox_OccKitchStoS.fonction = fonctionity
            ControlGroupbox_OccKitchStoS.place = Place.Kitchen
            ControlGroupbox_OccKitchStoS.dates = Dates.StoS
            ControlGroupbox_OccOtherMtoF.fonction = fonctionity
            ControlGroupbox_OccOtherMtoF.place = Place.Other
            ControlGroupbox_OccOtherMtoF.dates = Dates.MtoF
            ControlGroupbox_OccOtherStoS.fonction = fonctionity
            ControlGroupbox_OccOtherStoS.place = Place.Other
            ControlGroupbox_OccOtherStoS.dates = Dates.StoS


            'Init control
            For Each controlGb In ListeControl
                ' All four groupboxes get identical captions. The three From labels share ETQFROM
                ' and the three Until labels share ETQUNTIL, because the slots differ only by
                ' position.
                controlGb.etq_Days.Text = Bloc.Item("ETQDAYS")
                controlGb.etq_From1.Text = Bloc.Item("ETQFROM")
                controlGb.etq_From2.Text = Bloc.Item("ETQFROM")
                controlGb.etq_From3.Text = Bloc.Item("ETQFROM")
                controlGb.etq_until1.Text = Bloc.Item("ETQUNTIL")
                controlGb.etq_until2.Text = Bloc.Item("ETQUNTIL")
                controlGb.etq_until3.Text = Bloc.Item("ETQUNTIL")
                controlGb.etq_hours.Text = Bloc.Item("ETQHOURS")
                controlGb.etq_Gain.Text = Bloc.Item("ETQGAIN")
                controlGb.etq_GainUnit.Text = Bloc.Item("ETQGAINUNIT")


                ' Handlers are attached only on the first call. The flag is tested inside the loop
                ' and set after it, so on that first call all four groupboxes are hooked before it
                ' turns True.
                If Not lOccHandlersHooked Then
                'txt From
                AddHandler controlGb.txt_from1.MouseEnter, AddressOf MouseEnterObjectUsePhaseControlGroupbox
                AddHandler controlGb.txt_from1.MouseLeave, AddressOf MouseLeaveObjectUsePhaseControlGroupbox
                AddHandler controlGb.txt_from1.Enter, AddressOf GestionEnterObjectUsePhaseControlGroupbox
                AddHandler controlGb.txt_from1.Leave, AddressOf GestionLeaveObjectUsePhaseControlGroupbox
                AddHandler controlGb.txt_from1.TextChanged, AddressOf txt_ControlGroupbox_TextChanged

                AddHandler controlGb.txt_from2.MouseEnter, AddressOf MouseEnterObjectUsePhaseControlGroupbox
                AddHandler controlGb.txt_from2.MouseLeave, AddressOf MouseLeaveObjectUsePhaseControlGroupbox
                AddHandler controlGb.txt_from2.Enter, AddressOf GestionEnterObjectUsePhaseControlGroupbox
                AddHandler controlGb.txt_from2.Leave, AddressOf GestionLeaveObjectUsePhaseControlGroupbox
                AddHandler controlGb.txt_from2.TextChanged, AddressOf txt_ControlGroupbox_TextChanged

                AddHandler controlGb.txt_from3.MouseEnter, AddressOf MouseEnterObjectUsePhaseControlGroupbox
                AddHandler controlGb.txt_from3.MouseLeave, AddressOf MouseLeaveObjectUsePhaseControlGroupbox
                AddHandler controlGb.txt_from3.Enter, AddressOf GestionEnterObjectUsePhaseControlGroupbox
                AddHandler controlGb.txt_from3.Leave, AddressOf GestionLeaveObjectUsePhaseControlGroupbox
                AddHandler controlGb.txt_from3.TextChanged, AddressOf txt_ControlGroupbox_TextChanged

                'txt Until
                AddHandler controlGb.txt_until1.MouseEnter, AddressOf MouseEnterObjectUsePhaseControlGroupbox
                AddHandler controlGb.txt_until1.MouseLeave, AddressOf MouseLeaveObjectUsePhaseControlGroupbox
                AddHandler controlGb.txt_until1.Enter, AddressOf GestionEnterObjectUsePhaseControlGroupbox
                AddHandler controlGb.txt_until1.Leave, AddressOf GestionLeaveObjectUsePhaseControlGroupbox
                AddHandler controlGb.txt_until1.TextChanged, AddressOf txt_ControlGroupbox_TextChanged

                AddHandler controlGb.txt_until2.MouseEnter, AddressOf MouseEnterObjectUsePhaseControlGroupbox
                AddHandler controlGb.txt_until2.MouseLeave, AddressOf MouseLeaveObjectUsePhaseControlGroupbox
                AddHandler controlGb.txt_until2.Enter, AddressOf GestionEnterObjectUsePhaseControlGroupbox
                AddHandler controlGb.txt_until2.Leave, AddressOf GestionLeaveObjectUsePhaseControlGroupbox
                AddHandler controlGb.txt_until2.TextChanged, AddressOf txt_ControlGroupbox_TextChanged

                AddHandler controlGb.txt_until3.MouseEnter, AddressOf MouseEnterObjectUsePhaseControlGroupbox
                AddHandler controlGb.txt_until3.MouseLeave, AddressOf MouseLeaveObjectUsePhaseControlGroupbox
                AddHandler controlGb.txt_until3.Enter, AddressOf GestionEnterObjectUsePhaseControlGroupbox
                AddHandler controlGb.txt_until3.Leave, AddressOf GestionLeaveObjectUsePhaseControlGroupbox
                AddHandler controlGb.txt_until3.TextChanged, AddressOf txt_ControlGroupbox_TextChanged

                'txt Gain
                AddHandler controlGb.txt_gain1.MouseEnter, AddressOf MouseEnterObjectUsePhaseControlGroupbox
                AddHandler controlGb.txt_gain1.MouseLeave, AddressOf MouseLeaveObjectUsePhaseControlGroupbox
                AddHandler controlGb.txt_gain1.Enter, AddressOf GestionEnterObjectUsePhaseControlGroupbox
                AddHandler controlGb.txt_gain1.Leave, AddressOf GestionLeaveObjectUsePhaseControlGroupbox
                AddHandler controlGb.txt_gain1.TextChanged, AddressOf txt_GainControlGroupbox_TextChanged

                AddHandler controlGb.txt_gain2.MouseEnter, AddressOf MouseEnterObjectUsePhaseControlGroupbox
                AddHandler controlGb.txt_gain2.MouseLeave, AddressOf MouseLeaveObjectUsePhaseControlGroupbox
                AddHandler controlGb.txt_gain2.Enter, AddressOf GestionEnterObjectUsePhaseControlGroupbox
                AddHandler controlGb.txt_gain2.Leave, AddressOf GestionLeaveObjectUsePhaseControlGroupbox
                AddHandler controlGb.txt_gain2.TextChanged, AddressOf txt_GainControlGroupbox_TextChanged

                AddHandler controlGb.txt_gain3.MouseEnter, AddressOf MouseEnterObjectUsePhaseControlGroupbox
                AddHandler controlGb.txt_gain3.MouseLeave, AddressOf MouseLeaveObjectUsePhaseControlGroupbox
                AddHandler controlGb.txt_gain3.Enter, AddressOf GestionEnterObjectUsePhaseControlGroupbox
                AddHandler controlGb.txt_gain3.Leave, AddressOf GestionLeaveObjectUsePhaseControlGroupbox
                AddHandler controlGb.txt_gain3.TextChanged, AddressOf txt_GainControlGroupbox_TextChanged
                End If
            Next
            ' Set after the loop, so every later call skips all the AddHandler lines above.
            lOccHandlersHooked = True

            ' The day-list caption follows the groupbox's Dates value: the MtoF boxes get the MTOF
            ' text and the StoS boxes get the STOS text.
            ControlGroupbox_OccKitchMtoF.etq_DaysList.Text = Bloc.Item("ETQDAYSLISTMTOF")
            ControlGroupbox_OccKitchStoS.etq_DaysList.Text = Bloc.Item("ETQDAYSLISTSTOS")
            ControlGroupbox_OccOtherMtoF.etq_DaysList.Text = Bloc.Item("ETQDAYSLISTMTOF")
            ControlGroupbox_OccOtherStoS.etq_DaysList.Text = Bloc.Item("ETQDAYSLISTSTOS")

            'Init etq
            strETQRBAREA1 = Bloc.Item("ETQRBAREA1")
            ' The eight area captions are stored in fields as well as shown, so they remain
            ' readable after this method returns. The Select below applies only the pair that
            ' matches one building type.
            strETQRBAREA1 = Bloc.Item("ETQRBAREA1")
            strETQRBAREA2 = Bloc.Item("ETQRBAREA2")
            strETQRBAREA2 = Bloc.Item("ETQRBAREA2")
            strETQOBAREA1 = Bloc.Item("ETQOBAREA1")
            strETQOBAREA1 = Bloc.Item("ETQOBAREA1")
            strETQOBAREA2 = Bloc.Item("ETQOBAREA2")
            strETQOBAREA2 = Bloc.Item("ETQOBAREA2")
            strETQCBAREA1 = Bloc.Item("ETQCBAREA1")
            strETQCBAREA1 = Bloc.Item("ETQCBAREA1")
            strETQCBAREA2 = Bloc.Item("ETQCBAREA2")
            strETQCBAREA2 = Bloc.Item("ETQCBAREA2")
            strETQIBAREA1 = Bloc.Item("ETQIBAREA1")
            strETQIBAREA1 = Bloc.Item("ETQIBAREA1")
            strETQIBAREA2 = Bloc.Item("ETQIBAREA2")
            strETQIBAREA2 = Bloc.Item("ETQIBAREA2")
            ' Only the first structure's building type picks the area captions. A type outside
            ' these four cases has no Case Else, so the four etq_kitch labels keep their earlier
            ' text.
            Select Case tabStructures(0).UsePhase.Data.Building
                ' In each case both Kitch groupboxes get the type's first caption and both Other
                ' groupboxes get its second. For example, an Office building puts strETQOBAREA1 on
                ' the two kitchen boxes and strETQOBAREA2 on the two other boxes.
                Case BuildingType.Residential
                    ControlGroupbox_OccKitchMtoF.etq_kitch.Text = strETQRBAREA1
                    ControlGroupbox_OccKitchStoS.etq_kitch.Text = strETQRBAREA1
                    ControlGroupbox_OccOtherMtoF.etq_kitch.Text = strETQRBAREA2
                    ControlGroupbox_OccOtherStoS.etq_kitch.Text = strETQRBAREA2

                Case BuildingType.Office
                    ControlGroupbox_OccKitchMtoF.etq_kitch.Text = strETQOBAREA1
                    ControlGroupbox_OccKitchStoS.etq_kitch.Text = strETQOBAREA1
                    ControlGroupbox_OccOtherMtoF.etq_kitch.Text = strETQOBAREA2
                    ControlGroupbox_OccOtherStoS.etq_kitch.Text = strETQOBAREA2


                Case BuildingType.Commercial
                    ControlGroupbox_OccKitchMtoF.etq_kitch.Text = strETQCBAREA1
                    ControlGroupbox_OccKitchStoS.etq_kitch.Text = strETQCBAREA1
                    ControlGroupbox_OccOtherMtoF.etq_kitch.Text = strETQCBAREA2
                    ControlGroupbox_OccOtherStoS.etq_kitch.Text = strETQCBAREA2

                Case BuildingType.Industrial
                    ControlGroupbox_OccKitchMtoF.etq_kitch.Text = strETQIBAREA1
                    ControlGroupbox_OccKitchStoS.etq_kitch.Text = strETQIBAREA1
                    ControlGroupbox_OccOtherMtoF.etq_kitch.Text = strETQIBAREA2
                    ControlGroupbox_OccOtherStoS.etq_kitch.Text = strETQIBAREA2

            End Select


            'GROUPBOX indoor setpoint
            etq_IndoorConditions.Text = Bloc.Item("ETQINDOORCONDITIONS")
            ' The indoor setpoint labels sit outside the four groupboxes, so they are set once
            ' here rather than inside the loop.
            etq_thetaIntH.Text = Bloc.Item("ETQTHETAINTH")
            etq_thetaIntC.Text = Bloc.Item("ETQTHETAINTC")
            etq_nH.Text = Bloc.Item("ETQNH")
            etq_nC.Text = Bloc.Item("ETQNC")

            'HLP
            AddInfoInBlocUsePhase(ControlGroupbox_OccKitchMtoF.txt_from1.Name, Bloc.Item("DEMFROM1"), Bloc.Item("DEFFROM1"))
            ' Help is registered only with the KitchMtoF groupbox's text-box names. The boxes in
            ' the three other groupboxes get no entries of their own here.
            AddInfoInBlocUsePhase(ControlGroupbox_OccKitchMtoF.txt_from2.Name, Bloc.Item("DEMFROM2"), Bloc.Item("DEFFROM2"))
            AddInfoInBlocUsePhase(ControlGroupbox_OccKitchMtoF.txt_from3.Name, Bloc.Item("DEMFROM3"), Bloc.Item("DEFFROM3"))

            AddInfoInBlocUsePhase(ControlGroupbox_OccKitchMtoF.txt_until1.Name, Bloc.Item("DEMUNTIL1"), Bloc.Item("DEFUNTIL1"))
            AddInfoInBlocUsePhase(ControlGroupbox_OccKitchMtoF.txt_until2.Name, Bloc.Item("DEMUNTIL2"), Bloc.Item("DEFUNTIL2"))
            AddInfoInBlocUsePhase(ControlGroupbox_OccKitchMtoF.txt_until3.Name, Bloc.Item("DEMUNTIL3"), Bloc.Item("DEFUNTIL3"))

            AddInfoInBlocUsePhase(ControlGroupbox_OccKitchMtoF.txt_gain1.Name, Bloc.Item("DEMGAIN1"), Bloc.Item("DEFGAIN1"))
            AddInfoInBlocUsePhase(ControlGroupbox_OccKitchMtoF.txt_gain2.Name, Bloc.Item("DEMGAIN2"), Bloc.Item("DEFGAIN2"))
            AddInfoInBlocUsePhase(ControlGroupbox_OccKitchMtoF.txt_gain3.Name, Bloc.Item("DEMGAIN3"), Bloc.Item("DEFGAIN3"))

            ' The four indoor setpoint boxes each get their own DEM and DEF pair, keyed by the
            ' same stem as their labels.
            AddInfoInBlocUsePhase(txt_thetaIntH.Name, Bloc.Item("DEMTHETAINTH"), Bloc.Item("DEFTHETAINTH"))
            AddInfoInBlocUsePhase(txt_thetaIntC.Name, Bloc.Item("DEMTHETAINTC"), Bloc.Item("DEFTHETAINTC"))
            AddInfoInBlocUsePhase(txt_nH.Name, Bloc.Item("DEMNH"), Bloc.Item("DEFNH"))
            AddInfoInBlocUsePhase(txt_nC.Name, Bloc.Item("DEMNC"), Bloc.Item("DEFNC"))

        Catch ex As Exception
            ' Same fixed-message report as the floor panel. A missing key stops the rest of this
            ' Try, so any captions, building-type labels or help entries after that key keep their
            ' earlier state.
            GestionErreursDRATATIA("Software malfunction", Me.Name & " - GestionLangue", "Failure in the reading of langage files")

        End Try
        'Init
        lBuild = Init
    End Sub

    ''' <summary>
    ''' Fills the systems panel from Bloc: the combo box lists, label texts and field help for
    ''' heating, cooling, ventilation and DHW.
    ''' </summary>
    Private Sub InitPanelSystem(ByVal Bloc As Dictionary(Of String, String))

        'PANEL SYS
        Dim Init As Boolean = lBuild
        ' Same save-and-restore of lBuild as the other two panels.
        lBuild = True

        Try
            ' The button text is set before the combo lists are filled. A failure in any later
            ' step still leaves the button translated.
            Btn_UsePhaseSys.Text = Bloc.Item("BTNUSEPHASESYS")

            'METHOD
            InitComboValue(cmb_heatingTypeSystem, ListeHeatSystem)
            ' InitComboValue fills six combo boxes from their lists. cmb_HeatRecovery is filled by
            ' hand instead, with two fixed entries.
            InitComboValue(cmb_energyTypeheating, ListeEnergyHeatType)
            InitComboValue(cmb_coolingTypeSystem, ListeCoolSystem)
            InitComboValue(cmb_energyTypecooling, ListeEnergyCoolType)
            ' The list is cleared first so repeated language loads do not stack entries. Index 0
            ' is Yes and index 1 is No.
            cmb_HeatRecovery.Items.Clear()
            ' These two entries come from strYES and strNO rather than from Bloc. They therefore
            ' show whatever text those fields held when this line ran.
            cmb_HeatRecovery.Items.Add(strYES)
            cmb_HeatRecovery.Items.Add(strNO)
            InitComboValue(cmb_DHWTypeSystem, ListeDHWSystem)
            InitComboValue(cmb_energyTypeDHW, ListeEnergyDHWType)


            'PANEL SYS
            Pan_UsePhaseSys.Tag = Bloc.Item("PANUSEPHASESYS")
            ' The section headings for heating, cooling, ventilation and DHW use PAN keys, while
            ' the field labels under them use ETQ keys.
            etq_HeatingSystem.Text = Bloc.Item("PANHEATING")
            etq_hbegheating.Text = Bloc.Item("ETQHBEGHEATING")
            etq_hendheating.Text = Bloc.Item("ETQHENDHEATING")
            etq_NbDayWorkingheating.Text = Bloc.Item("ETQNBDAYWORKINGHEATING")
            etq_heatingTypeSystem.Text = Bloc.Item("ETQHEATINGTYPESYSTEM")
            etq_heatingEfficiency.Text = Bloc.Item("ETQHEATINGEFFICIENCY")
            etq_energyTypeheating.Text = Bloc.Item("ETQENERGYTYPEHEATING")
            etq_heatingtype.Text = Bloc.Item("ETQHEATINGTYPE")

            etq_CoolingSystem.Text = Bloc.Item("PANCOOLING")
            ' The cooling group sets no begin or end hour labels, unlike heating. Only the
            ' working-day count, system, efficiency, energy type and type labels are set.
            etq_NbDayworkingcooling.Text = Bloc.Item("ETQNBDAYWORKINGCOOLING")
            etq_coolingTypeSystem.Text = Bloc.Item("ETQCOOLINGTYPESYSTEM")
            etq_coolingEfficiency.Text = Bloc.Item("ETQCOOLINGEFFICIENCY")
            etq_energyTypecooling.Text = Bloc.Item("ETQENERGYTYPECOOLING")
            etq_coolingtype.Text = Bloc.Item("ETQCOOLINGTYPE")

            etq_VentilationSystem.Text = Bloc.Item("PANVENTILATION")
            etq_HeatRecovery.Text = Bloc.Item("ETQHEATRECOVERY")
            etq_HeatRecoveryPercentage.Text = Bloc.Item("ETQHEATRECOVERYPERCENTAGE")
            etq_etaHru.Text = Bloc.Item("ETQETAHRU")

            etq_DHW.Text = Bloc.Item("PANDHW")
            etq_thetawt.Text = Bloc.Item("ETQTHETAWT")
            etq_thetawoutside.Text = Bloc.Item("ETQTHETAWOUTSIDE")
            etq_DHWenergyReduction.Text = Bloc.Item("ETQDHWENERGYREDUCTION")
            etq_DHWTypeSystem.Text = Bloc.Item("ETQDHWTYPESYSTEM")
            etq_DHWEfficiency.Text = Bloc.Item("ETQDHWEFFICIENCY")
            etq_energyTypeDHW.Text = Bloc.Item("ETQENERGYTYPEDHW")
            etq_DHWtype.Text = Bloc.Item("ETQDHWTYPE")

            'HLP
            AddInfoInBlocUsePhase(txt_hbegheating.Name, Bloc.Item("DEMHBEGHEATING"), Bloc.Item("DEFHBEGHEATING"))
            ' Each help pair uses the DEM and DEF forms of one key stem. A control missing from
            ' this list simply has no help entry.
            AddInfoInBlocUsePhase(txt_hendheating.Name, Bloc.Item("DEMHENDHEATING"), Bloc.Item("DEFHENDHEATING"))
            AddInfoInBlocUsePhase(txt_NbDayWorkingheating.Name, Bloc.Item("DEMNBDAYWORKINGHEATING"), Bloc.Item("DEFNBDAYWORKINGHEATING"))
            ' The heating and cooling text boxes take the keys with the TXT suffix, while their
            ' combo boxes take the plain keys. For DHW, the text box and the combo box share one
            ' pair of keys.
            AddInfoInBlocUsePhase(txt_heatingTypeSystem.Name, Bloc.Item("DEMHEATINGTYPESYSTEMTXT"), Bloc.Item("DEFHEATINGTYPESYSTEMTXT"))
            AddInfoInBlocUsePhase(cmb_heatingTypeSystem.Name, Bloc.Item("DEMHEATINGTYPESYSTEM"), Bloc.Item("DEFHEATINGTYPESYSTEM"))
            AddInfoInBlocUsePhase(cmb_energyTypeheating.Name, Bloc.Item("DEMENERGYTYPEHEATING"), Bloc.Item("DEFENERGYTYPEHEATING"))

            AddInfoInBlocUsePhase(txt_NbDayworkingcooling.Name, Bloc.Item("DEMNBDAYWORKINGCOOLING"), Bloc.Item("DEFNBDAYWORKINGCOOLING"))
            AddInfoInBlocUsePhase(txt_coolingTypeSystem.Name, Bloc.Item("DEMCOOLINGTYPESYSTEMTXT"), Bloc.Item("DEFCOOLINGTYPESYSTEMTXT"))
            AddInfoInBlocUsePhase(cmb_energyTypecooling.Name, Bloc.Item("DEMENERGYTYPECOOLING"), Bloc.Item("DEFENERGYTYPECOOLING"))
            AddInfoInBlocUsePhase(cmb_coolingTypeSystem.Name, Bloc.Item("DEMCOOLINGTYPESYSTEM"), Bloc.Item("DEFCOOLINGTYPESYSTEM"))

            ' Ventilation help gives the Yes/No combo box and the two numeric boxes one pair each.
            AddInfoInBlocUsePhase(cmb_HeatRecovery.Name, Bloc.Item("DEMHEATRECOVERY"), Bloc.Item("DEFHEATRECOVERY"))
            AddInfoInBlocUsePhase(txt_HeatRecoveryPercentage.Name, Bloc.Item("DEMHEATRECOVERYPERCENTAGE"), Bloc.Item("DEFHEATRECOVERYPERCENTAGE"))
            AddInfoInBlocUsePhase(txt_etaHru.Name, Bloc.Item("DEMETAHRU"), Bloc.Item("DEFETAHRU"))

            AddInfoInBlocUsePhase(txt_thetawt.Name, Bloc.Item("DEMTHETAWT"), Bloc.Item("DEFTHETAWT"))
            AddInfoInBlocUsePhase(txt_thetaoutside.Name, Bloc.Item("DEMTHETAOUTSIDE"), Bloc.Item("DEFTHETAOUTSIDE"))
            AddInfoInBlocUsePhase(txt_DHWenergyReduction.Name, Bloc.Item("DEMDHWENERGYREDUCTION"), Bloc.Item("DEFDHWENERGYREDUCTION"))
            AddInfoInBlocUsePhase(txt_DHWTypeSystem.Name, Bloc.Item("DEMDHWTYPESYSTEM"), Bloc.Item("DEFDHWTYPESYSTEM"))
            AddInfoInBlocUsePhase(cmb_DHWTypeSystem.Name, Bloc.Item("DEMDHWTYPESYSTEM"), Bloc.Item("DEFDHWTYPESYSTEM"))
            AddInfoInBlocUsePhase(cmb_energyTypeDHW.Name, Bloc.Item("DEMENERGYTYPEDHW"), Bloc.Item("DEFENERGYTYPEDHW"))

        Catch ex As Exception
            ' Same fixed-message report as the other panels. A missing key leaves the remaining
            ' labels and help of the systems panel unchanged.
            GestionErreursDRATATIA("Software malfunction", Me.Name & " - GestionLangue", "Failure in the reading of langage files")

        End Try
        'Init
        lBuild = Init

    End Sub

    ''' <summary>
    ''' Stretches the section headings to the panel's client width less HLPIDXGENERAL, starting 10
    ''' pixels in. For example, with a client width of 600 and an HLPIDXGENERAL of 40, a heading is
    ''' 560 wide and ends at 570. This must run after the panel has its final size, or the headings
    ''' keep the old width.
    ''' </summary>
    Private Sub PreparePanelUsePhaseEnv()
        ' ClientRectangle excludes the panel's borders and any visible scrollbar. If a vertical
        ' scrollbar appears later, the headings narrow only when this method runs again.
        etq_FacadeGeometry.Left = 10
        etq_FacadeGeometry.Width = Pan_UsePhaseEnv.ClientRectangle.Width - HLPIDXGENERAL
        etq_FacadeProperties.Left = 10
        etq_FacadeProperties.Width = Pan_UsePhaseEnv.ClientRectangle.Width - HLPIDXGENERAL
        etq_FacadePropertiesExpert.Left = 10
        etq_FacadePropertiesExpert.Width = Pan_UsePhaseEnv.ClientRectangle.Width - HLPIDXGENERAL
        etq_AddInput.Left = 10
        etq_AddInput.Width = Pan_UsePhaseEnv.ClientRectangle.Width - HLPIDXGENERAL
    End Sub
    ''' <summary>
    ''' Same sizing rule as the envelope panel, applied to the two roof headings.
    ''' </summary>
    Private Sub PreparePanelUsePhaseRoof()
        ' Both roof headings get the same Left and Width, so their two edges line up with each
        ' other and with the envelope headings when the panels share a width.
        etq_Roof.Left = 10
        etq_Roof.Width = Pan_UsePhaseRoof.ClientRectangle.Width - HLPIDXGENERAL
        etq_RoofExpert.Left = 10
        etq_RoofExpert.Width = Pan_UsePhaseRoof.ClientRectangle.Width - HLPIDXGENERAL
    End Sub
    ''' <summary>
    ''' Same sizing rule, applied to the two ground-floor headings.
    ''' </summary>
    Private Sub PreparePanelUsePhaseFloor()
        ' The width comes from Pan_UsePhaseFloor's own client area, not from the other panels.
        ' Panels of different sizes therefore give headings of different widths.
        etq_GroundFloor.Left = 10
        etq_GroundFloor.Width = Pan_UsePhaseFloor.ClientRectangle.Width - HLPIDXGENERAL
        etq_GroundFloorExpert.Left = 10
        etq_GroundFloorExpert.Width = Pan_UsePhaseFloor.ClientRectangle.Width - HLPIDXGENERAL
    End Sub
    ''' <summary>
    ''' Same sizing rule. GroupBox_Occupancy is sized with the headings so that it lines up with
    ''' them.
    ''' </summary>
    Private Sub PreparePanelUsePhaseOcc()
        etq_Occupancy.Left = 10
        etq_Occupancy.Width = Pan_UsePhaseOcc.ClientRectangle.Width - HLPIDXGENERAL
        etq_IndoorConditions.Left = 10
        etq_IndoorConditions.Width = Pan_UsePhaseOcc.ClientRectangle.Width - HLPIDXGENERAL
        ' GroupBox_Occupancy shares the headings' Left and Width. With a client width of 600 and
        ' an HLPIDXGENERAL of 40, it spans from 10 to 570, leaving 30 pixels to the right edge,
        ' like the headings.
        GroupBox_Occupancy.Left = 10
        GroupBox_Occupancy.Width = Pan_UsePhaseOcc.ClientRectangle.Width - HLPIDXGENERAL
    End Sub


#End Region

End Class
