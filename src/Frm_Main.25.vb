' Geometry text-box handlers for the main form. Each handler returns at once while lBuild is set.
' Otherwise it checks the typed text with ValideSaisieTextBoxForm; on a non-zero result it colours
' the box ColorError and stops, and on zero it colours it ColorOK and stores the parsed value in
' tabStructures (some handlers also write MyStructures). Some values go to the second solution as
' well, while the shading factors and the building areas go only to the first. Every accepted edit
' ends with tabStructures(0).EstModifiee(), so rejected text never marks the structure as
' modified.
Option Explicit On
Imports DRATATIA.MODULE_MAIN
Imports DRATATIA.Mod_Calc
Imports DRATATIA.Mod_Declarations
Imports DRATATIA.Mod_Create
Imports DRATATIA.Mod_Coherence
Imports DRATATIA.Mod_Parser
Imports DRATATIA.Mod_Vitrage
Imports DRATATIA.Mod_Traduction
Imports DRATATIA.Mod_Erreurs
Imports DRATATIA.Mod_Outils

Imports System.Windows.Forms.DataVisualization.Charting

Imports System.Security.Cryptography

Partial Public Class Frm_Main
    Inherits System.Windows.Forms.Form


#Region " comportement des zones texte lié à la GEOMETRIE "


    ''' <summary>
    ''' The lower bound passed is the first solution's current hfloorceiling, so hfloor cannot drop
    ''' below it. The accepted value goes to both MyStructures and both tabStructures. It is then
    ''' mirrored into txt_hfloorB, and the four lateral facade areas are rebuilt from the new
    ''' height.
    ''' </summary>
    Private Sub txt_Hfloor_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_hfloorA.TextChanged
        ' While lBuild is set, text written by code (for example when the form is filled) is not
        ' validated, stored or flagged as a modification.
        If lBuild Then Exit Sub
        Dim hfloorceiling As Double = tabStructures(0).UsePhase.Data.hfloorceiling
        Dim newValue As Double
        ' sender is typed Object, so sender.name and sender.text are resolved by late binding,
        ' which works because Option Strict is not turned on in this file. newValue is only read
        ' after a zero return.
        Dim Retour As Integer = ValideSaisieTextBoxForm(sender.name, sender.text, False, True, hfloorceiling, False, 0.0#, Enu_TypeVariable.SansDimension, 3, 1, "", newValue, True)
        If Retour <> 0 Then
            sender.ForeColor = ColorError
            Exit Sub
        End If
        sender.forecolor = ColorOK
        MyStructures(0).UsePhase.Data.hfloor = newValue
        MyStructures(1).UsePhase.Data.hfloor = newValue

        ' affectation de la valeur dans toutes les solutions (pas juste la premiere)
        tabStructures(0).UsePhase.Data.hfloor = newValue
        ' Index 1 is written even when NbSolutions is not 2, so tabStructures must always hold at
        ' least two entries.
        tabStructures(1).UsePhase.Data.hfloor = newValue

        ' The Double is turned into text implicitly, using the current culture's number format.
        txt_hfloorB.Text = newValue

        ' Indices 1 to 4 are North, East, South and West, matching the AlatN to AlatW handler.
        ' North and South use lb and East and West use wb, each times (nbfl + 1) levels times
        ' hfloor. Example: nbfl = 2, lb = 20, hfloor = 3 gives Alat(1) = 3 × 20 × 3 = 180.
        tabStructures(0).UsePhase.Data.Alat(1) = (tabStructures(0).UsePhase.Data.nbfl + 1) * tabStructures(0).UsePhase.Data.lb * tabStructures(0).UsePhase.Data.hfloor
        tabStructures(0).UsePhase.Data.Alat(2) = (tabStructures(0).UsePhase.Data.nbfl + 1) * tabStructures(0).UsePhase.Data.wb * tabStructures(0).UsePhase.Data.hfloor
        tabStructures(0).UsePhase.Data.Alat(3) = (tabStructures(0).UsePhase.Data.nbfl + 1) * tabStructures(0).UsePhase.Data.lb * tabStructures(0).UsePhase.Data.hfloor
        tabStructures(0).UsePhase.Data.Alat(4) = (tabStructures(0).UsePhase.Data.nbfl + 1) * tabStructures(0).UsePhase.Data.wb * tabStructures(0).UsePhase.Data.hfloor
        ' affectation de la valeur dans toutes les solutions (pas juste la premiere)
        If NbSolutions = 2 Then
            tabStructures(1).UsePhase.Data.Alat(1) = (tabStructures(1).UsePhase.Data.nbfl + 1) * tabStructures(1).UsePhase.Data.lb * tabStructures(1).UsePhase.Data.hfloor
            tabStructures(1).UsePhase.Data.Alat(2) = (tabStructures(1).UsePhase.Data.nbfl + 1) * tabStructures(1).UsePhase.Data.wb * tabStructures(1).UsePhase.Data.hfloor
            tabStructures(1).UsePhase.Data.Alat(3) = (tabStructures(1).UsePhase.Data.nbfl + 1) * tabStructures(1).UsePhase.Data.lb * tabStructures(1).UsePhase.Data.hfloor
            tabStructures(1).UsePhase.Data.Alat(4) = (tabStructures(1).UsePhase.Data.nbfl + 1) * tabStructures(1).UsePhase.Data.wb * tabStructures(1).UsePhase.Data.hfloor
        End If

        ' MAJ_AreaDefault runs only after the heights and areas are stored, so anything it reads
        ' from tabStructures sees the new values.
        MAJ_AreaDefault()
        tabStructures(0).EstModifiee()
    End Sub
    ''' <summary>
    ''' This is the mirror of the hfloor handler: the lower bound is 0 and the upper bound is the
    ''' current hfloor, so hfloorceiling cannot exceed it. The lateral areas are not recomputed
    ''' here.
    ''' </summary>
    Private Sub txt_Hflooceilingr_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_hfloorceilingA.TextChanged
        If lBuild Then Exit Sub
        Dim hfloor As Double = tabStructures(0).UsePhase.Data.hfloor
        Dim newValue As Double
        ' The hfloor captured above is the first solution's value, and it is used as the upper
        ' limit.
        Dim Retour As Integer = ValideSaisieTextBoxForm(sender.name, sender.text, False, True, 0.0#, True, hfloor, Enu_TypeVariable.SansDimension, 3, 1, "", newValue, True)
        If Retour <> 0 Then
            sender.ForeColor = ColorError
            Exit Sub
        End If
        sender.forecolor = ColorOK
        ' affectation de la valeur dans toutes les solutions (pas juste la premiere)
        tabStructures(0).UsePhase.Data.hfloorceiling = newValue
        tabStructures(1).UsePhase.Data.hfloorceiling = newValue

        ' Only the B display box is synchronised; MyStructures is not written by this handler.
        txt_hfloorceilingB.Text = newValue
        MAJ_AreaDefault()
        tabStructures(0).EstModifiee()
    End Sub
#End Region


#Region "couleur en jaune si l'utilisateur touche a qq chose dans la géométrie "
    ''' <summary>
    ''' Building areas and the kitchen/other shares. A lower bound of 0 is passed with its flag on;
    ''' the kitchen/other shares also get an upper bound of 100.
    ''' </summary>
    Private Sub txt_FacadeGeometryVar_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Aconditionedareas.TextChanged, txt_Aslopedroof.TextChanged, txt_Aroof.TextChanged, txt_AextFloor.TextChanged, txt_Aroofopening.TextChanged, txt_Aotherconditionedarea.TextChanged, txt_Akitch.TextChanged
        If lBuild Then Exit Sub
        Dim newValue As Double
        ' bPourcentage switches on the upper bound of 100 only for the two share boxes. The other
        ' area boxes have only the lower bound of 0.
        Dim bPourcentage As Boolean = (sender.name = txt_Akitch.Name OrElse sender.name = txt_Aotherconditionedarea.Name)
        Dim Retour As Integer = ValideSaisieTextBoxForm(sender.name, sender.text, False, True, 0.0#, bPourcentage, 100.0#, Enu_TypeVariable.SansDimension, 3, 1, "", newValue, True)
        If Retour <> 0 Then
            sender.ForeColor = ColorError
            Exit Sub
        End If
        sender.forecolor = ColorOK
        Select Case sender.name
            Case txt_AextFloor.Name

                tabStructures(0).UsePhase.Data.Aext_floor = newValue
            Case txt_Aroof.Name
                tabStructures(0).UsePhase.Data.Aroof = newValue
            Case txt_Aslopedroof.Name
                tabStructures(0).UsePhase.Data.Aslopedroof = newValue
            Case txt_Aconditionedareas.Name
                tabStructures(0).UsePhase.Data.Aconditionedarea = newValue

            ' The kitchen and other shares are kept complementary. Setting the paired box's Text
            ' raises its TextChanged, which re-enters this handler: kitchen 30 writes 70 to the
            ' other box, whose pass stores 70 and writes back 100 − 70 = 30.
            Case txt_Akitch.Name
                tabStructures(0).UsePhase.Data.AkitchenPercentage = newValue

                ' 100 − newValue stays within 0 to 100 because validation has already limited
                ' newValue to that range.
                txt_Aotherconditionedarea.Text = 100 - newValue
            Case txt_Aotherconditionedarea.Name
                tabStructures(0).UsePhase.Data.AotherconditionedareaPercentage = newValue

                txt_Akitch.Text = 100 - newValue
            Case txt_Aroofopening.Name
                tabStructures(0).UsePhase.Data.Aroof_opening = newValue
        End Select
        ' Only the first solution receives these areas and shares.
        tabStructures(0).EstModifiee()
    End Sub


    ''' <summary>
    ''' The roof glazing factor is a fraction bounded to 0 to 1, stored only in the first solution.
    ''' </summary>
    Private Sub txt_Fglazingroof_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Fglazingroof.TextChanged
        If lBuild Then Exit Sub
        Dim newValue As Double
        Dim Retour As Integer = ValideSaisieTextBoxForm(sender.name, sender.text, False, True, 0.0#, True, 1.0#, Enu_TypeVariable.SansDimension, 3, 1, "", newValue, True)
        If Retour <> 0 Then
            sender.ForeColor = ColorError
            Exit Sub
        End If
        sender.forecolor = ColorOK
        tabStructures(0).UsePhase.Data.Fglazing_sh_roof = newValue

        tabStructures(0).EstModifiee()
    End Sub


    ''' <summary>
    ''' Lateral areas have a lower bound of 0 and no upper bound; the 1.0 is passed with its flag
    ''' off. They are written to both solutions. A typed value replaces the one computed from hfloor
    ''' until the height is edited again, which overwrites it.
    ''' </summary>
    Private Sub txt_FacadeGeometryVar2_Area_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_AlatW.TextChanged, txt_AlatS.TextChanged, txt_AlatE.TextChanged, txt_AlatN.TextChanged
        If lBuild Then Exit Sub
        Dim newValue As Double
        Dim Retour As Integer = ValideSaisieTextBoxForm(sender.name, sender.text, False, True, 0.0#, False, 1.0#, Enu_TypeVariable.SansDimension, 3, 1, "", newValue, True)
        If Retour <> 0 Then
            sender.ForeColor = ColorError
            Exit Sub
        End If
        sender.forecolor = ColorOK
        Select Case sender.name
            Case txt_AlatN.Name
                tabStructures(0).UsePhase.Data.Alat(1) = newValue
                tabStructures(1).UsePhase.Data.Alat(1) = newValue
            Case txt_AlatE.Name
                tabStructures(0).UsePhase.Data.Alat(2) = newValue
                tabStructures(1).UsePhase.Data.Alat(2) = newValue
            Case txt_AlatS.Name
                tabStructures(0).UsePhase.Data.Alat(3) = newValue
                tabStructures(1).UsePhase.Data.Alat(3) = newValue
            Case txt_AlatW.Name
                tabStructures(0).UsePhase.Data.Alat(4) = newValue
                tabStructures(1).UsePhase.Data.Alat(4) = newValue
        End Select
        tabStructures(0).EstModifiee()
    End Sub

    ''' <summary>
    ''' Opening shares are percentages from 0 to 100, stored per orientation (1 = N, 2 = E, 3 = S, 4
    ''' = W) in both solutions.
    ''' </summary>
    Private Sub txt_FacadeGeometryVar2_AreaOpening_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_AlatopeningW.TextChanged, txt_AlatopeningS.TextChanged, txt_AlatopeningE.TextChanged, txt_AlatopeningN.TextChanged
        If lBuild Then Exit Sub
        Dim newValue As Double
        Dim Retour As Integer = ValideSaisieTextBoxForm(sender.name, sender.text, False, True, 0.0#, True, 100.0#, Enu_TypeVariable.SansDimension, 3, 1, "", newValue, True)
        If Retour <> 0 Then
            sender.ForeColor = ColorError
            Exit Sub
        End If
        sender.forecolor = ColorOK
        Select Case sender.name
            Case txt_AlatopeningN.Name
                tabStructures(0).UsePhase.Data.AlatPercentage_opening(1) = newValue
                tabStructures(1).UsePhase.Data.AlatPercentage_opening(1) = newValue
            Case txt_AlatopeningE.Name
                tabStructures(0).UsePhase.Data.AlatPercentage_opening(2) = newValue
                tabStructures(1).UsePhase.Data.AlatPercentage_opening(2) = newValue
            Case txt_AlatopeningS.Name
                tabStructures(0).UsePhase.Data.AlatPercentage_opening(3) = newValue
                tabStructures(1).UsePhase.Data.AlatPercentage_opening(3) = newValue
            Case txt_AlatopeningW.Name
                tabStructures(0).UsePhase.Data.AlatPercentage_opening(4) = newValue
                tabStructures(1).UsePhase.Data.AlatPercentage_opening(4) = newValue
        End Select
        tabStructures(0).EstModifiee()
    End Sub


    ''' <summary>
    ''' Glazing and wall factors are fractions from 0 to 1. They use the same 1 to 4 orientation
    ''' index as the lateral areas, but only the first solution is updated.
    ''' </summary>
    Private Sub txt_FacadeGeometryVar2_F_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_FwallW.TextChanged, txt_FglazingW.TextChanged, txt_FwallS.TextChanged, txt_FglazingS.TextChanged, txt_FwallE.TextChanged, txt_FglazingE.TextChanged, txt_FwallN.TextChanged, txt_FglazingN.TextChanged
        If lBuild Then Exit Sub
        Dim newValue As Double
        Dim Retour As Integer = ValideSaisieTextBoxForm(sender.name, sender.text, False, True, 0.0#, True, 1.0#, Enu_TypeVariable.SansDimension, 3, 1, "", newValue, True)
        If Retour <> 0 Then
            sender.ForeColor = ColorError
            Exit Sub
        End If
        sender.forecolor = ColorOK
        ' One handler serves eight boxes, so the sender's Name picks which array slot gets the
        ' value.
        Select Case sender.name
            Case txt_FglazingN.Name
                tabStructures(0).UsePhase.Data.Fglazing_sh(1) = newValue
            Case txt_FglazingE.Name
                tabStructures(0).UsePhase.Data.Fglazing_sh(2) = newValue
            Case txt_FglazingS.Name
                tabStructures(0).UsePhase.Data.Fglazing_sh(3) = newValue
            Case txt_FglazingW.Name
                tabStructures(0).UsePhase.Data.Fglazing_sh(4) = newValue
            Case txt_FwallN.Name
                tabStructures(0).UsePhase.Data.Fwall_sh(1) = newValue
            Case txt_FwallE.Name
                tabStructures(0).UsePhase.Data.Fwall_sh(2) = newValue
            Case txt_FwallS.Name
                tabStructures(0).UsePhase.Data.Fwall_sh(3) = newValue
            Case txt_FwallW.Name
                tabStructures(0).UsePhase.Data.Fwall_sh(4) = newValue
        End Select
        tabStructures(0).EstModifiee()
    End Sub


    ''' <summary>
    ''' wground has a lower bound of 0 and no upper bound, and is stored only in the first solution.
    ''' </summary>
    Private Sub txt_wground_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_wground.TextChanged
        If lBuild Then Exit Sub
        Dim newValue As Double
        Dim Retour As Integer = ValideSaisieTextBoxForm(sender.name, sender.text, False, True, 0.0#, False, 1.0#, Enu_TypeVariable.SansDimension, 3, 1, "", newValue, True)
        If Retour <> 0 Then
            sender.ForeColor = ColorError
            Exit Sub
        End If
        sender.forecolor = ColorOK
        tabStructures(0).UsePhase.Data.wground = newValue
        tabStructures(0).EstModifiee()
    End Sub
    ''' <summary>
    ''' The thickness goes into both tabStructures and MyStructures for the first solution. The
    ''' second solution is updated only when NbSolutions is 2, unlike the height handlers, which
    ''' write index 1 unconditionally.
    ''' </summary>
    Private Sub txt_ConcreteFloorThickness_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_ConcreteFloorThickness.TextChanged
        If lBuild Then Exit Sub
        Dim newValue As Double
        Dim Retour As Integer = ValideSaisieTextBoxForm(sender.name, sender.text, False, True, 0.0#, False, 1.0#, Enu_TypeVariable.SansDimension, 3, 1, "", newValue, True)
        If Retour <> 0 Then
            sender.ForeColor = ColorError
            Exit Sub
        End If
        sender.forecolor = ColorOK
        tabStructures(0).UsePhase.Data.ConcreteFloorThickness = newValue
        MyStructures(0).UsePhase.Data.ConcreteFloorThickness = newValue
        If NbSolutions = 2 Then
            tabStructures(1).UsePhase.Data.ConcreteFloorThickness = newValue
            MyStructures(1).UsePhase.Data.ConcreteFloorThickness = newValue
        End If
        tabStructures(0).EstModifiee()
    End Sub

    ''' <summary>
    ''' This follows the same pattern as the thickness handler: the value must be at least 0, it is
    ''' written to both arrays, and index 1 is updated only when two solutions are active.
    ''' </summary>
    Private Sub txt_ConcreteFloorSteel_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_ConcreteFloorSteel.TextChanged
        If lBuild Then Exit Sub
        Dim newValue As Double
        Dim Retour As Integer = ValideSaisieTextBoxForm(sender.name, sender.text, False, True, 0.0#, False, 1.0#, Enu_TypeVariable.SansDimension, 3, 1, "", newValue, True)
        If Retour <> 0 Then
            sender.ForeColor = ColorError
            Exit Sub
        End If
        sender.forecolor = ColorOK
        tabStructures(0).UsePhase.Data.ConcreteFloorSteel = newValue
        MyStructures(0).UsePhase.Data.ConcreteFloorSteel = newValue
        If NbSolutions = 2 Then
            tabStructures(1).UsePhase.Data.ConcreteFloorSteel = newValue
            MyStructures(1).UsePhase.Data.ConcreteFloorSteel = newValue
        End If
        tabStructures(0).EstModifiee()
    End Sub
#End Region

End Class
