' Text-change handlers on the main form check each numeric entry with ValideSaisieTextBoxForm and,
' when it returns zero, copy the resulting number into a field of tabStructures(0).UsePhase.Data
' and then call EstModifiee on that structure. Every handler takes the same path: return at once
' while lBuild is set, validate, then colour the box with ColorError or ColorOK. Handlers that
' serve several boxes pick the target field by comparing sender.name with each control's Name.
' Option Strict Off lets sender, typed as Object, be read through late-bound name, text and
' ForeColor members.
Option Strict Off
Option Explicit On

Partial Public Class Frm_Main
	Inherits System.Windows.Forms.Form
	
	Private Sub txt_kmground_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_kmground.TextChanged
        ' While lBuild is set, text changes are ignored, so filling the boxes from code neither
        ' writes back into the data nor calls EstModifiee.
        If lBuild Then Return

        Dim sNomControleSource As String
        sNomControleSource = sender.name
        Dim lValeur As Double
        ' A nonzero return rejects the text. The data field then keeps its previous value and
        ' EstModifiee is not called, so only the colour of the box changes.
        If ValideSaisieTextBoxForm(sNomControleSource, sender.text, False, True, 0, False, 1, Mod_Outils.Enu_TypeVariable.SansDimension, 3, 1, "", lValeur, True) <> 0 Then
            sender.ForeColor = ColorError
        Else
            sender.forecolor = ColorOK
            ' Every handler here edits only the first element of tabStructures. EstModifiee is
            ' called after the assignment, so the structure is flagged only when a value was
            ' actually stored.
            tabStructures(0).UsePhase.Data.KmGround = lValeur
            tabStructures(0).EstModifiee()
        End If
    End Sub
    Private Sub txt_kmintermfloor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_kmintermfloor.TextChanged
        If lBuild Then Return

        Dim sNomControleSource As String
        sNomControleSource = sender.name
        Dim lValeur As Double
        ' The validation arguments match the txt_kmground handler, so both boxes accept the same
        ' input.
        If ValideSaisieTextBoxForm(sNomControleSource, sender.text, False, True, 0, False, 1, Mod_Outils.Enu_TypeVariable.SansDimension, 3, 1, "", lValeur, True) <> 0 Then
            sender.ForeColor = ColorError
        Else
            sender.forecolor = ColorOK
            tabStructures(0).UsePhase.Data.KmIntermFloor = lValeur
            tabStructures(0).EstModifiee()
        End If
    End Sub
    Private Sub txt_kminternalwall_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_kminternalwall.TextChanged
        If lBuild Then Return

        Dim sNomControleSource As String
        sNomControleSource = sender.name
        Dim lValeur As Double
        If ValideSaisieTextBoxForm(sNomControleSource, sender.text, False, True, 0, False, 1, Mod_Outils.Enu_TypeVariable.SansDimension, 3, 1, "", lValeur, True) <> 0 Then
            sender.ForeColor = ColorError
        Else
            sender.forecolor = ColorOK
            ' The flow matches the other single-box handlers. Only the destination field differs.
            tabStructures(0).UsePhase.Data.KmInternalWall = lValeur
            tabStructures(0).EstModifiee()
        End If
    End Sub

	''' <summary>
	''' One handler serves six boxes, and its validation call is the same for all of them. Only the
	''' Select Case decides which field receives the value. A box added to Handles without a
	''' matching Case would still be recoloured and still trigger EstModifiee, but would store
	''' nothing.
	''' </summary>
	Private Sub txt_SlabonGroundFloor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_whor.TextChanged, txt_wvert.TextChanged, txt_dnhor.TextChanged, txt_dnvert.TextChanged, txt_lambdavert.TextChanged, txt_lambdahor.TextChanged
		If lBuild Then
			Exit Sub
		End If
		
		Dim sNomControleSource As String
		sNomControleSource = sender.name
		Dim lValeur As Double
		If ValideSaisieTextBoxForm(sNomControleSource, sender.text, False, True, 0, False, 1, Mod_Outils.Enu_TypeVariable.SansDimension, 3, 1, "", lValeur, True) <> 0 Then
			sender.ForeColor = ColorError
		Else
			sender.forecolor = ColorOK
			' Example: if 0.5 typed into txt_lambdahor is accepted, Lambdahor becomes 0.5, and
			' dn_hor, whor and the vertical fields stay as they were.
			Select Case sender.name
				Case txt_dnhor.Name
					tabStructures(0).UsePhase.Data.dn_hor = lValeur
				Case txt_lambdahor.Name
					tabStructures(0).UsePhase.Data.Lambdahor = lValeur
				Case txt_whor.Name
					tabStructures(0).UsePhase.Data.whor = lValeur
				Case txt_dnvert.Name
					tabStructures(0).UsePhase.Data.dn_vert = lValeur
				Case txt_lambdavert.Name
					tabStructures(0).UsePhase.Data.Lambdavert = lValeur
				Case txt_wvert.Name
					tabStructures(0).UsePhase.Data.wvert = lValeur
			End Select
			tabStructures(0).EstModifiee()
		End If
	End Sub
	
	Private Sub txt_Basement_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_hbase.TextChanged, txt_hz.TextChanged
		If lBuild Then
			Exit Sub
		End If
		
		Dim sNomControleSource As String
		sNomControleSource = sender.name
		Dim lValeur As Double
		If ValideSaisieTextBoxForm(sNomControleSource, sender.text, False, True, 0, False, 1, Mod_Outils.Enu_TypeVariable.SansDimension, 3, 1, "", lValeur, True) <> 0 Then
			sender.ForeColor = ColorError
		Else
			sender.forecolor = ColorOK
			' txt_hbase fills the field h and txt_hz fills hz. Each box updates only its own
			' field.
			Select Case sender.name
				Case txt_hbase.Name
					tabStructures(0).UsePhase.Data.h = lValeur
				Case txt_hz.Name
					tabStructures(0).UsePhase.Data.hz = lValeur
			End Select
			tabStructures(0).EstModifiee()
		End If
	End Sub
	
	Private Sub txt_Suspended_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_hsusp.TextChanged, txt_wavgspeed.TextChanged, txt_Awind.TextChanged
		If lBuild Then
			Exit Sub
		End If
		
		Dim sNomControleSource As String
		sNomControleSource = sender.name
		Dim lValeur As Double
		If ValideSaisieTextBoxForm(sNomControleSource, sender.text, False, True, 0, False, 1, Mod_Outils.Enu_TypeVariable.SansDimension, 3, 1, "", lValeur, True) <> 0 Then
			sender.ForeColor = ColorError
		Else
			sender.forecolor = ColorOK
			' txt_hsusp writes the same field h that txt_hbase writes in the basement handler, so
			' whichever of the two boxes was changed last sets the value.
			Select Case sender.name
				Case txt_hsusp.Name
					tabStructures(0).UsePhase.Data.h = lValeur
				Case txt_Awind.Name
					tabStructures(0).UsePhase.Data.hz = lValeur
				Case txt_wavgspeed.Name
					' The value from txt_wavgspeed is stored in the field Airflow.
					tabStructures(0).UsePhase.Data.Airflow = lValeur
			End Select
			tabStructures(0).EstModifiee()
		End If
	End Sub
	
	Private Sub txt_kmextfloor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_kmextfloor.TextChanged
		If lBuild Then
			Exit Sub
		End If
		
		Dim sNomControleSource As String
		sNomControleSource = sender.name
		Dim lValeur As Double
		If ValideSaisieTextBoxForm(sNomControleSource, sender.text, False, True, 0, False, 1, Mod_Outils.Enu_TypeVariable.SansDimension, 3, 1, "", lValeur, True) <> 0 Then
			sender.ForeColor = ColorError
		Else
			sender.forecolor = ColorOK
			tabStructures(0).UsePhase.Data.KmExtFloor = lValeur
			tabStructures(0).EstModifiee()
		End If
	End Sub
	
	''' <summary>
	''' Five U-value boxes share this handler. Four of them write scalar fields, while the roof
	''' value goes into a list element.
	''' </summary>
	Private Sub txt_Uvalues_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_Ufloorunconditionedarea.TextChanged, txt_Uslopedroof.TextChanged, txt_Uroof.TextChanged, txt_Uf.TextChanged, txt_Uextfloor.TextChanged
		If lBuild Then
			Exit Sub
		End If
		
		Dim sNomControleSource As String
		sNomControleSource = sender.name
		Dim lValeur As Double
		If ValideSaisieTextBoxForm(sNomControleSource, sender.text, False, True, 0, False, 1, Mod_Outils.Enu_TypeVariable.SansDimension, 3, 1, "", lValeur, True) <> 0 Then
			sender.ForeColor = ColorError
		Else
			sender.forecolor = ColorOK
			Select Case sender.name
				Case txt_Uf.Name
					tabStructures(0).UsePhase.Data.Uf = lValeur
				Case txt_Uextfloor.Name
					tabStructures(0).UsePhase.Data.Uext_floor = lValeur
				Case txt_Uroof.Name
					' The roof value goes into the list element at the combo's current index. This
					' relies on the items of Cmb_MacroRoof being in the same order as
					' ListeMacroComponentRoof.
					Dim k As Integer = Cmb_MacroRoof.SelectedIndex
					tabStructures(0).UsePhase.Data.ListeMacroComponentRoof.Item(k).UValue = lValeur
				Case txt_Uslopedroof.Name
					tabStructures(0).UsePhase.Data.Uslopedroof = lValeur
				Case txt_Ufloorunconditionedarea.Name
					tabStructures(0).UsePhase.Data.Ufloorunconditionedspace = lValeur
			End Select
			tabStructures(0).EstModifiee()
		End If
	End Sub
	
	Private Sub txt_frameareafraction_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_frameareafraction.TextChanged
		If lBuild Then
			Exit Sub
		End If
		
		Dim sNomControleSource As String
		sNomControleSource = sender.name
		Dim lValeur As Double
		' This call differs from the default pattern above only in its fifth argument, True
		' instead of False. All other arguments are unchanged.
		If ValideSaisieTextBoxForm(sNomControleSource, sender.text, False, True, 0, True, 1, Mod_Outils.Enu_TypeVariable.SansDimension, 3, 1, "", lValeur, True) <> 0 Then
			sender.ForeColor = ColorError
		Else
			sender.forecolor = ColorOK
			tabStructures(0).UsePhase.Data.FrameAreaFraction = lValeur
			tabStructures(0).EstModifiee()
		End If
	End Sub
	
	Private Sub txt_AddInput_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_Cm.TextChanged, txt_hr.TextChanged
		If lBuild Then
			Exit Sub
		End If
		
		Dim sNomControleSource As String
		sNomControleSource = sender.name
		Dim lValeur As Double
		' The seventh argument is 24 here, where most handlers pass 1. The other arguments follow
		' the common pattern.
		If ValideSaisieTextBoxForm(sNomControleSource, sender.text, False, True, 0, False, 24, Mod_Outils.Enu_TypeVariable.SansDimension, 3, 1, "", lValeur, True) <> 0 Then
			sender.ForeColor = ColorError
		Else
			sender.forecolor = ColorOK
			Select Case sender.name
				Case txt_hr.Name
					' Only txt_hr has a Case, so only that box writes a field from this handler.
					tabStructures(0).UsePhase.Data.hr = lValeur
			End Select
			tabStructures(0).EstModifiee()
		End If
	End Sub
	
	Private Sub txt_Thetaint_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_thetaIntH.TextChanged, txt_thetaIntC.TextChanged
		If lBuild Then
			Exit Sub
		End If
		
		Dim sNomControleSource As String
		sNomControleSource = sender.name
		Dim lValeur As Double
		' This handler passes 18 and True where the others pass 0 and False, and 28 as the seventh
		' argument. The same check applies to both the heating and the cooling box.
		If ValideSaisieTextBoxForm(sNomControleSource, sender.text, False, True, 18, True, 28, Mod_Outils.Enu_TypeVariable.SansDimension, 3, 1, "", lValeur, True) <> 0 Then
			sender.ForeColor = ColorError
		Else
			sender.forecolor = ColorOK
			Select Case sender.name
				Case txt_thetaIntH.Name
					' The value from txt_thetaIntH goes to thetaint_sec_H and the value from
					' txt_thetaIntC goes to thetaint_sec_C, so each box keeps its own setting.
					tabStructures(0).UsePhase.Data.thetaint_sec_H = lValeur
				Case txt_thetaIntC.Name
					tabStructures(0).UsePhase.Data.thetaint_sec_C = lValeur
			End Select
			tabStructures(0).EstModifiee()
		End If
	End Sub
	
	Private Sub txt_nCH_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_nC.TextChanged, txt_nH.TextChanged
		If lBuild Then
			Exit Sub
		End If
		
		Dim sNomControleSource As String
		sNomControleSource = sender.name
		Dim lValeur As Double
		' The call takes 0, False and 28 in the range positions and is shared by txt_nH and
		' txt_nC.
		If ValideSaisieTextBoxForm(sNomControleSource, sender.text, False, True, 0, False, 28, Mod_Outils.Enu_TypeVariable.SansDimension, 3, 1, "", lValeur, True) <> 0 Then
			sender.ForeColor = ColorError
		Else
			sender.forecolor = ColorOK
			Select Case sender.name
				Case txt_nH.Name
					tabStructures(0).UsePhase.Data.nH = lValeur
				Case txt_nC.Name
					tabStructures(0).UsePhase.Data.nC = lValeur
			End Select
			tabStructures(0).EstModifiee()
		End If
	End Sub

	Private Sub txt_hHeating_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_hbegheating.TextChanged, txt_hendheating.TextChanged
		If lBuild Then
			Exit Sub
		End If
		
		Dim sNomControleSource As String
		sNomControleSource = sender.name
		' lValeur starts explicitly at 0 here. An unassigned Double in the other handlers is also
		' 0, so the behaviour is the same.
		Dim lValeur As Double = 0
        ' The 0, True, 24 arguments appear only in this handler. The beginning and end boxes are
        ' validated the same way.
        If ValideSaisieTextBoxForm(sNomControleSource, sender.text, False, True, 0, True, 24, Mod_Outils.Enu_TypeVariable.SansDimension, 3, 1, "", lValeur, True) <> 0 Then
			sender.ForeColor = ColorError
		Else
			sender.forecolor = ColorOK
			Select Case sender.name
				Case txt_hbegheating.Name
					' The start and end values are stored independently. Nothing in this handler
					' compares one with the other, so each can change without the other.
					tabStructures(0).UsePhase.Data.hbeg_heating = lValeur
				Case txt_hendheating.Name
					tabStructures(0).UsePhase.Data.hend_heating = lValeur
			End Select
			' EstModifiee runs whichever of the two boxes changed, once the value has been
			' accepted.
			tabStructures(0).EstModifiee()
		End If
	End Sub
	
End Class
