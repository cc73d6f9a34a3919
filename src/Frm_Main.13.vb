' Event handlers of the main form that take the user's entries for two alternatives, A and B, and
' store them in MyStructures(0) and MyStructures(1). Each handler first checks the shared lBuild
' flag, so filling the controls from code writes nothing back, and the combo handlers also hold
' lBuild at True while they run. Numeric handlers pass the text to ValideSaisieTextBoxForm, which
' returns True for a rejected entry and otherwise yields the parsed value in the display unit.
' That value is multiplied by the matching k factor for the selected unit before it is stored, and
' MAJ_ helpers then refresh the dependent total boxes. The concrete mass handler also keeps mixer
' and regular transport masses adding up to the structure's total concrete mass.
Imports System.Math
Imports System.Drawing.Printing
Imports System.Windows.Forms.DataVisualization.Charting
Imports DRATATIA.Mod_Declarations
Imports DRATATIA.Mod_Outils
Imports DRATATIA.Mod_Outils_Forms


Partial Public Class Frm_Main
    Inherits System.Windows.Forms.Form

#Region "EVENTS BETON - MASSE"

    ''' <summary>
    ''' Splits a structure's total concrete mass between mixer and regular transport: the edited
    ''' box's mass is stored and the rest goes to the partner box. The structure is chosen by the
    ''' sender name's last letter, "A" giving index 0 and any other letter index 1. Example with a
    ''' factor of 1: total 100, entry 30 in the mixer A box stores MasseBetonMixer = 30 and sends 70
    ''' to MAJ_MasseComplementaire for the regular A box.
    ''' </summary>
    Private Sub ChangedMassTransportConcrete(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles txt_TransportConcreteMRegularA.TextChanged, txt_TransportConcreteMMixerA.TextChanged, _
        txt_TransportConcreteMMixerB.TextChanged, txt_TransportConcreteMRegularB.TextChanged

        Dim i As Integer
        ' Total concrete mass in internal units, read before validation and used both in the
        ' validation call and to compute the complement.
        Dim dMTot As Double
        ' Parsed entry, still in the display unit, so it is always multiplied by kUnitMasse before
        ' it is stored or subtracted.
        Dim dMTmp As Double

        ' Skips all work while the form is being filled from code, so loaded values are not
        ' written back or re-split.
        If lBuild Then Exit Sub

        ' il faut savoir quelle structure on traite
        i = If(CStr(sender.name.substring(sender.name.length - 1, 1)) = "A", 0, 1)

        '------------
        ' CALCUL DE REFERENCE
        '------------

        dMTot = MyStructures(i).MasseTotaleBeton
        '------------
        'Test validité valeur saisie
        '------------
        If ValideSaisieTextBoxForm(sender.name, sender.text, False, True, 0, True, dMTot, Enu_TypeVariable.Masse, ScalUnitMasse(indUnitMasse), DigitUnitMasse(indUnitMasse), " " & tabUnitMasse(indUnitMasse), dMTmp, True) Then
            ' Rejected entries are only shown in the error color, and the stored masses keep their
            ' previous values. This call is the only one in the file that passes True and the
            ' total mass where the other handlers pass False and 0.
            sender.ForeColor = ColorError
        Else
            sender.forecolor = ColorOK

            ' Each case writes one field of one structure, then hands the complement, total minus
            ' the converted entry, to the other box of the same structure.
            Select Case sender.name
                Case txt_TransportConcreteMMixerA.Name
                    MyStructures(0).MasseBetonMixer = dMTmp * kUnitMasse(indUnitMasse)
                    MAJ_MasseComplementaire(dMTot - dMTmp * kUnitMasse(indUnitMasse), txt_TransportConcreteMRegularA)
                Case txt_TransportConcreteMMixerB.Name
                    MyStructures(1).MasseBetonMixer = dMTmp * kUnitMasse(indUnitMasse)
                    MAJ_MasseComplementaire(dMTot - dMTmp * kUnitMasse(indUnitMasse), txt_TransportConcreteMRegularB)
                Case txt_TransportConcreteMRegularA.Name
                    MyStructures(0).MasseBetonRegular = dMTmp * kUnitMasse(indUnitMasse)
                    MAJ_MasseComplementaire(dMTot - dMTmp * kUnitMasse(indUnitMasse), txt_TransportConcreteMMixerA)
                Case txt_TransportConcreteMRegularB.Name
                    MyStructures(1).MasseBetonRegular = dMTmp * kUnitMasse(indUnitMasse)
                    MAJ_MasseComplementaire(dMTot - dMTmp * kUnitMasse(indUnitMasse), txt_TransportConcreteMMixerB)
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Transport distances for mixer and regular concrete. Unlike the masses they are independent,
    ''' so no complement or total is refreshed.
    ''' </summary>
    Private Sub ChangedDistanceTransportConcrete(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles txt_TransportConcreteDRegularA.TextChanged, txt_TransportConcreteDMixerA.TextChanged, txt_TransportConcreteDRegularB.TextChanged, _
        txt_TransportConcreteDMixerB.TextChanged

        If lBuild Then Exit Sub

        '------------
        'Test validité valeur saisie
        '------------
        Dim dSaisie As Double
        ' Same validation pattern as the mass handlers, with the distance unit's scale, digits and
        ' label; the converted value goes through kUnitDistance.
        If ValideSaisieTextBoxForm(sender.name, sender.text, False, True, 0, False, 0, Enu_TypeVariable.Distance, ScalUnitDistance(indUnitDistance), DigitUnitDistance(indUnitDistance), " " & tabUnitDistance(indUnitDistance), dSaisie, True) Then
            sender.ForeColor = ColorError
        Else
            sender.forecolor = ColorOK
            Select Case sender.name
                Case txt_TransportConcreteDMixerA.Name
                    MyStructures(0).dConcreteMixer = dSaisie * kUnitDistance(indUnitDistance)
                Case txt_TransportConcreteDMixerB.Name
                    MyStructures(1).dConcreteMixer = dSaisie * kUnitDistance(indUnitDistance)
                Case txt_TransportConcreteDRegularA.Name
                    MyStructures(0).dConcreteRegular = dSaisie * kUnitDistance(indUnitDistance)
                Case txt_TransportConcreteDRegularB.Name
                    MyStructures(1).dConcreteRegular = dSaisie * kUnitDistance(indUnitDistance)
            End Select
        End If

    End Sub

#End Region

#Region "EVENTS STRUCTURE"
    ''' <summary>
    ''' Element masses of the building and of the bridge. Every accepted change stores the converted
    ''' mass and then recomputes that structure's total into the total box that belongs to the
    ''' edited group.
    ''' </summary>
    Private Sub Changed_MStructureConcrete(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles txt_StructureBridgeMassA.TextChanged, txt_StructureBridgeMassB.TextChanged, txt_StructureBridgeArmaturesA.TextChanged, _
        txt_StructureBridgeArmaturesB.TextChanged, txt_StructureConcreteArmaturesA.TextChanged, txt_StructureConcreteArmaturesB.TextChanged, _
        txt_StructureConcreteBeamsA.TextChanged, txt_StructureConcreteBeamsB.TextChanged, txt_StructureConcreteColumnsA.TextChanged, _
        txt_StructureConcreteColumnsB.TextChanged

        If lBuild Then Exit Sub

        Dim fTmp As Double
        If ValideSaisieTextBoxForm(sender.name, sender.text, False, True, 0, False, 0, Enu_TypeVariable.Masse, ScalUnitMasse(indUnitMasse), DigitUnitMasse(indUnitMasse), " " & tabUnitMasse(indUnitMasse), fTmp, True) Then
            sender.ForeColor = ColorError
        Else
            sender.forecolor = ColorOK

            ' The bridge armature boxes write the same mConcreteArmatures field as the building
            ' armature boxes and differ only in the total box they refresh, so both pairs of boxes
            ' feed one value per structure.
            Select Case sender.name
                Case txt_StructureConcreteArmaturesA.Name 'armatures
                    MyStructures(0).mConcreteArmatures = fTmp * kUnitMasse(indUnitMasse)
                    MAJ_MasseTotaleStructure(0, txt_StructureTotalA)
                Case txt_StructureConcreteArmaturesB.Name 'armatures
                    MyStructures(1).mConcreteArmatures = fTmp * kUnitMasse(indUnitMasse)
                    MAJ_MasseTotaleStructure(1, txt_StructureTotalB)
                Case txt_StructureConcreteBeamsA.Name 'poutres
                    MyStructures(0).mConcreteBeams = fTmp * kUnitMasse(indUnitMasse)
                    MAJ_MasseTotaleStructure(0, txt_StructureTotalA)
                Case txt_StructureConcreteBeamsB.Name 'poutres
                    MyStructures(1).mConcreteBeams = fTmp * kUnitMasse(indUnitMasse)
                    MAJ_MasseTotaleStructure(1, txt_StructureTotalB)
                Case txt_StructureConcreteColumnsA.Name 'poteaux
                    MyStructures(0).mConcreteColumns = fTmp * kUnitMasse(indUnitMasse)
                    MAJ_MasseTotaleStructure(0, txt_StructureTotalA)
                Case txt_StructureConcreteColumnsB.Name 'poteaux
                    MyStructures(1).mConcreteColumns = fTmp * kUnitMasse(indUnitMasse)
                    MAJ_MasseTotaleStructure(1, txt_StructureTotalB)

                ' Bridge concrete mass has its own field, mBrConcrete, and refreshes the bridge
                ' total box rather than the structure total.
                Case txt_StructureBridgeMassA.Name 'masse pont A
                    MyStructures(0).mBrConcrete = fTmp * kUnitMasse(indUnitMasse)
                    MAJ_MasseTotaleStructure(0, txt_StructureBridgeTotalA)
                Case txt_StructureBridgeMassB.Name 'masse pont B
                    MyStructures(1).mBrConcrete = fTmp * kUnitMasse(indUnitMasse)
                    MAJ_MasseTotaleStructure(1, txt_StructureBridgeTotalB)
                Case txt_StructureBridgeArmaturesA.Name 'armatures pont A
                    MyStructures(0).mConcreteArmatures = fTmp * kUnitMasse(indUnitMasse)
                    MAJ_MasseTotaleStructure(0, txt_StructureBridgeTotalA)
                Case txt_StructureBridgeArmaturesB.Name 'armatures pont B
                    MyStructures(1).mConcreteArmatures = fTmp * kUnitMasse(indUnitMasse)
                    MAJ_MasseTotaleStructure(1, txt_StructureBridgeTotalB)

            End Select
        End If

    End Sub

#End Region

#Region "EVENTS PLANCHER"

    ' lie à la modif des epaisseurs PLANCHER
    Private Sub ChangedEpaisseurDalle(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles txt_FloorDepthA.TextChanged, txt_FloorDepthB.TextChanged

        ' The floor type is read after this guard, so the minimum depth reflects the current
        ' structure settings.
        If lBuild Then Exit Sub

        ' Index stays at its default of 0 if the sender matches neither depth box.
        Dim i As Integer
        If sender.name = txt_FloorDepthA.Name Then
            i = 0
        ElseIf sender.name = txt_FloorDepthB.Name Then
            i = 1
        End If

        ' Minimum slab depth passed to validation: plain slabs and dry floors use the constant
        ' DIMMINI, and every other floor type uses the deck's dSlabMin, so a depth below it is
        ' shown in the error color and not stored.
        Dim dEpMin As Double
        Select Case MyStructures(i).Floor.Type
            Case Enu_TypeFloor.PlainSlab, Enu_TypeFloor.DryFloor
                dEpMin = DIMMINI
            Case Else
                dEpMin = MyStructures(i).Bac.dSlabMin
        End Select

        Dim fTmp As Double
        If ValideSaisieTextBoxForm(sender.name, sender.text, False, True, dEpMin, False, 0, Enu_TypeVariable.Dimension, ScalUnitDimensions(indUnitDimensions), DigitUnitDimensions(indUnitDimensions), " " & tabUnitDimensions(indUnitDimensions), fTmp, True) Then
            sender.ForeColor = ColorError
        Else
            sender.forecolor = ColorOK
            ' A depth change refreshes the floor's concrete weight box first and then the floor
            ' total box of the same structure.
            Select Case sender.name
                Case txt_FloorDepthA.Name 'epaisseur dalle plancher
                    MyStructures(0).Floor.Depth = fTmp * kUnitDimensions(indUnitDimensions)
                    MAJ_MasseBetonPlancher(0, txt_FloorTotalConcretePoidsA)
                    MAJ_MasseTotalePlancher(0, txt_FloorTotalMassA)
                Case txt_FloorDepthB.Name 'epaisseur dalle plancher
                    MyStructures(1).Floor.Depth = fTmp * kUnitDimensions(indUnitDimensions)
                    MAJ_MasseBetonPlancher(1, txt_FloorTotalConcretePoidsB)
                    MAJ_MasseTotalePlancher(1, txt_FloorTotalMassB)
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Floor armature mass changes only the floor total, not the concrete weight, because the depth
    ''' is unchanged.
    ''' </summary>
    Private Sub ChangedFloorArmatures(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles txt_FloorArmaturesA.TextChanged, txt_FloorArmaturesB.TextChanged

        If lBuild Then Exit Sub

        Dim dTmp As Double
        If ValideSaisieTextBoxForm(sender.name, sender.text, False, True, 0, False, 0, Enu_TypeVariable.Masse, ScalUnitMasse(indUnitMasse), DigitUnitMasse(indUnitMasse), " " & tabUnitMasse(indUnitMasse), dTmp, True) Then
            sender.ForeColor = ColorError
        Else
            sender.forecolor = ColorOK

            Select Case sender.name
                Case txt_FloorArmaturesA.Name 'MASSE ARMATURE PLANCHER
                    MyStructures(0).Floor.MasseArmatures = dTmp * kUnitMasse(indUnitMasse)
                    MAJ_MasseTotalePlancher(0, txt_FloorTotalMassA)
                Case txt_FloorArmaturesB.Name 'MASSE ARMATURE PLANCHER
                    MyStructures(1).Floor.MasseArmatures = dTmp * kUnitMasse(indUnitMasse)
                    MAJ_MasseTotalePlancher(1, txt_FloorTotalMassB)
            End Select

        End If

    End Sub

#End Region

#Region "MISE A JOUR ETIQUETTES  / FORCE MOUVEMENT"

    ''' <summary>
    ''' Shows or hides the steel deck labels from the floor type combos. With NbSolutions = 1 only
    ''' combo A counts; otherwise either combo past index 0 shows the thickness and mass labels.
    ''' </summary>
    Private Sub MAJ_FloorSteelDecksLabels()

        Dim bTest As Boolean
        Dim bTmp As Boolean = False

        If NbSolutions = 1 Then
            bTmp = cmb_FloorTypeA.SelectedIndex > 0
        Else
            bTmp = cmb_FloorTypeA.SelectedIndex > 0 Or cmb_FloorTypeB.SelectedIndex > 0
        End If

        'MISE A JOUR LABEL EPAISSEUR 
        etq_FloorSteelEpaisseur.Visible = bTmp
        etq_UnitsFloorDeckEp.Visible = bTmp

        'MISE A JOUR LABEL MASSE TOTALE
        etq_FloorSteelMassT.Visible = bTmp
        etq_UnitsFloorSteelMassT.Visible = bTmp

        'MISE A JOUR LABEL MASSE U
        etq_FloorSteelMassU.Visible = bTmp
        etq_UnitsFloorSteelMassU.Visible = bTmp

        ' DETERMINATION DE LA VISIBILITE 
        If NbSolutions = 1 Then
            ' The minimum depth labels also require a type text other than strDryfloor. In VB And
            ' binds tighter than Or, so the second form reads (A qualifies) Or (B qualifies).
            ' Example: A set to the dry floor at index 2 and B at index 0 gives bTmp True but
            ' bTest False.
            bTest = cmb_FloorTypeA.Text <> strDryfloor And cmb_FloorTypeA.SelectedIndex > 0
        Else
            bTest = cmb_FloorTypeA.Text <> strDryfloor And cmb_FloorTypeA.SelectedIndex > 0 _
                    Or cmb_FloorTypeB.Text <> strDryfloor And cmb_FloorTypeB.SelectedIndex > 0

        End If

        'PROFONDEUR MIN DUE A PRESENCE ACIER
        etq_FloorSteelMinDepth.Visible = bTest
        etq_UnitsFloorSteelMinDepth.Visible = bTest
    End Sub

#End Region

#Region "EVENTS FORMULAIRE BETON - TYPES"

    ''' <summary>
    ''' Maps the building and bridge grade combos onto BetonStructure.ConcreteGrade of structure 0
    ''' or 1: index 0 gives C20_25 and index 1 gives C30_37. Any other index, including -1 for an
    ''' empty selection, leaves the grade unchanged.
    ''' </summary>
    Private Sub Cmb_StructureGrade_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Cmb_StructureGradeA.SelectedIndexChanged, _
                Cmb_StructureGradeB.SelectedIndexChanged, _
                Cmb_StructureBridgeGradeA.SelectedIndexChanged, _
                Cmb_StructureBridgeGradeB.SelectedIndexChanged

        If lBuild Then Exit Sub
        ' Raised during the update so handlers fired by control changes in the meantime return at
        ' once; it is cleared again at the end.
        lBuild = True

        Dim i As Integer
        Select Case sender.name
            Case Cmb_StructureGradeA.Name, Cmb_StructureBridgeGradeA.Name
                i = 0
            Case Cmb_StructureGradeB.Name, Cmb_StructureBridgeGradeB.Name
                i = 1
        End Select

        Select Case CInt(sender.selectedindex)
            Case 0
                MyStructures(i).BetonStructure.ConcreteGrade = Cls_Beton.Enu_ConcreteGrade.C20_25
            Case 1
                MyStructures(i).BetonStructure.ConcreteGrade = Cls_Beton.Enu_ConcreteGrade.C30_37
        End Select

        lBuild = False
    End Sub

    ''' <summary>
    ''' Same pattern for the concrete type: index 0 gives InSitu_Poured and index 1 gives
    ''' Prefabricated. The building and bridge combos of one alternative share BetonStructure.
    ''' </summary>
    Private Sub Cmb_StructureType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles Cmb_StructureTypeA.SelectedIndexChanged, _
                Cmb_StructureTypeB.SelectedIndexChanged, _
                Cmb_StructureBridgeTypeA.SelectedIndexChanged, _
                Cmb_StructureBridgeTypeB.SelectedIndexChanged

        If lBuild Then Exit Sub
        lBuild = True

        Dim i As Integer
        Select Case sender.name
            Case Cmb_StructureTypeA.Name, Cmb_StructureBridgeTypeA.Name
                i = 0
            Case Cmb_StructureTypeB.Name, Cmb_StructureBridgeTypeB.Name
                i = 1
        End Select

        Select Case CInt(sender.selectedindex)
            Case 0
                MyStructures(i).BetonStructure.ConcreteType = Cls_Beton.Enu_ConcreteType.InSitu_Poured
            Case 1
                MyStructures(i).BetonStructure.ConcreteType = Cls_Beton.Enu_ConcreteType.Prefabricated
        End Select

        lBuild = False

    End Sub

    ''' <summary>
    ''' Floor counterpart of the grade handler, writing BetonPlancher instead of BetonStructure with
    ''' the same index mapping.
    ''' </summary>
    Private Sub Cmb_FGrade_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
       Handles Cmb_FGradeA.SelectedIndexChanged, _
               Cmb_FGradeB.SelectedIndexChanged

        If lBuild Then Exit Sub
        lBuild = True

        Dim i As Integer
        Select Case sender.name
            Case Cmb_FGradeA.Name
                i = 0
            Case Cmb_FGradeB.Name
                i = 1
        End Select

        Select Case CInt(sender.selectedindex)
            Case 0
                MyStructures(i).BetonPlancher.ConcreteGrade = Cls_Beton.Enu_ConcreteGrade.C20_25
            Case 1
                MyStructures(i).BetonPlancher.ConcreteGrade = Cls_Beton.Enu_ConcreteGrade.C30_37
        End Select

        lBuild = False
    End Sub

    ''' <summary>
    ''' Floor counterpart of the type handler. An index other than 0 or 1 leaves
    ''' BetonPlancher.ConcreteType as it was.
    ''' </summary>
    Private Sub Cmb_FType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Cmb_FTypeA.SelectedIndexChanged, _
                Cmb_FTypeB.SelectedIndexChanged

        If lBuild Then Exit Sub
        lBuild = True

        Dim i As Integer
        Select Case sender.name
            Case Cmb_FTypeA.Name
                i = 0
            Case Cmb_FTypeB.Name
                i = 1
        End Select

        Select Case CInt(sender.selectedindex)
            Case 0
                MyStructures(i).BetonPlancher.ConcreteType = Cls_Beton.Enu_ConcreteType.InSitu_Poured
            Case 1
                MyStructures(i).BetonPlancher.ConcreteType = Cls_Beton.Enu_ConcreteType.Prefabricated

        End Select

        lBuild = False
    End Sub

#End Region

End Class
