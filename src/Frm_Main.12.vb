' Handles edits to the main form's text boxes for two structures, A and B, whose values are stored
' in MyStructures(0) and MyStructures(1). The boxes cover steel element masses, transport
' distances and how transported mass is split between train and truck. Each handler does nothing
' while lBuild is set. Otherwise it passes the sender's name and text to ValideSaisieTextBoxForm,
' together with the scale, digit count and unit suffix for the current unit index. It colours the
' box from the returned code and, on CODEOK, stores valSI times the unit factor in the structure
' picked by the box. Mass handlers then refresh a total box or the paired split box.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Public Class Frm_Main
	Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' One handler serves all twenty steel mass boxes. A box name ending in A writes to
    ''' MyStructures(0) and one ending in B writes to MyStructures(1). The building steel boxes
    ''' refresh txt_StructureTotalA/B, and the bridge steel boxes refresh
    ''' txt_StructureBridgeTotalA/B.
    ''' </summary>
    Private Sub ChangeMSteelElements(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles txt_StructureSteelBeamsA.TextChanged, txt_StructureSteelBeamsB.TextChanged, _
            txt_StructureSteelBoltsB.TextChanged, txt_StructureSteelPartsB.TextChanged, _
            txt_StructureSteelStudsB.TextChanged, txt_StructureSteelColumnsB.TextChanged, _
            txt_StructureSteelBoltsA.TextChanged, txt_StructureSteelPartsA.TextChanged, _
            txt_StructureSteelStudsA.TextChanged, txt_StructureSteelColumnsA.TextChanged, _
            txt_StructureBridgeSteelORebarA.TextChanged, txt_StructureBridgeSteelOSectionsA.TextChanged, _
            txt_StructureBridgeSteelEndPlatesA.TextChanged, txt_StructureBridgeSteelStudsA.TextChanged, _
            txt_StructureBridgeSteelProfileA.TextChanged, txt_StructureBridgeSteelORebarB.TextChanged, _
            txt_StructureBridgeSteelOSectionsB.TextChanged, txt_StructureBridgeSteelEndPlatesB.TextChanged, _
            txt_StructureBridgeSteelStudsB.TextChanged, txt_StructureBridgeSteelProfileB.TextChanged


        Dim Code As Integer
        Dim valSI As Double
        ' While lBuild is set, text written into these boxes is neither validated nor copied into
        ' MyStructures.
        If lBuild Then Exit Sub

        ' sender is an Object, so Name, Text and ForeColor are reached by late binding, which
        ' Option Strict Off allows. valSI is filled by this call and is read only when the code is
        ' CODEOK. The lower bound is 0 and the flag next to the second 0 is False, the same
        ' pattern the distance handlers use.
        Code = ValideSaisieTextBoxForm(sender.name, sender.text, False, True, 0, False, 0, Enu_TypeVariable.Masse, _
                                  ScalUnitMasse(indUnitMasse), DigitUnitMasse(indUnitMasse), " " & tabUnitMasse(indUnitMasse), _
                                  valSI, True)

        ' When validation fails, only the colour changes. The field in MyStructures keeps its
        ' previous value, and the total box is not refreshed.
        If Code <> CODEOK Then
            sender.ForeColor = ColorError
        Else
            sender.forecolor = ColorOK
            ' Each box name is compared with the controls' Name properties. A name that matches
            ' none of the cases is coloured but stores nothing.
            Select Case sender.name
                Case txt_StructureSteelBeamsA.Name
                    ' Every case applies the same conversion, valSI * kUnitMasse(indUnitMasse).
                    ' The total is refreshed right after the field is written, so it includes the
                    ' new value.
                    MyStructures(0).mSteelBeam = valSI * kUnitMasse(indUnitMasse)
                    MAJ_MasseTotaleStructure(0, txt_StructureTotalA)
                Case txt_StructureSteelBeamsB.Name
                    MyStructures(1).mSteelBeam = valSI * kUnitMasse(indUnitMasse)
                    MAJ_MasseTotaleStructure(1, txt_StructureTotalB)
                Case txt_StructureSteelBoltsA.Name
                    MyStructures(0).mSteelBolts = valSI * kUnitMasse(indUnitMasse)
                    MAJ_MasseTotaleStructure(0, txt_StructureTotalA)
                Case txt_StructureSteelBoltsB.Name
                    MyStructures(1).mSteelBolts = valSI * kUnitMasse(indUnitMasse)
                    MAJ_MasseTotaleStructure(1, txt_StructureTotalB)
                Case txt_StructureSteelColumnsA.Name
                    MyStructures(0).mSteelColumns = valSI * kUnitMasse(indUnitMasse)
                    MAJ_MasseTotaleStructure(0, txt_StructureTotalA)
                Case txt_StructureSteelColumnsB.Name
                    MyStructures(1).mSteelColumns = valSI * kUnitMasse(indUnitMasse)
                    MAJ_MasseTotaleStructure(1, txt_StructureTotalB)
                Case txt_StructureSteelPartsA.Name
                    MyStructures(0).mSteelParts = valSI * kUnitMasse(indUnitMasse)
                    MAJ_MasseTotaleStructure(0, txt_StructureTotalA)
                Case txt_StructureSteelPartsB.Name
                    MyStructures(1).mSteelParts = valSI * kUnitMasse(indUnitMasse)
                    MAJ_MasseTotaleStructure(1, txt_StructureTotalB)
                Case txt_StructureSteelStudsA.Name
                    MyStructures(0).mSteelStuds = valSI * kUnitMasse(indUnitMasse)
                    MAJ_MasseTotaleStructure(0, txt_StructureTotalA)
                Case txt_StructureSteelStudsB.Name
                    MyStructures(1).mSteelStuds = valSI * kUnitMasse(indUnitMasse)
                    MAJ_MasseTotaleStructure(1, txt_StructureTotalB)
                ' Bridge steel fields refresh the bridge total box of the same structure, not the
                ' building steel total.
                Case txt_StructureBridgeSteelEndPlatesA.Name
                    MyStructures(0).mBrSteelEndPlates = valSI * kUnitMasse(indUnitMasse)
                    MAJ_MasseTotaleStructure(0, txt_StructureBridgeTotalA)
                Case txt_StructureBridgeSteelEndPlatesB.Name
                    MyStructures(1).mBrSteelEndPlates = valSI * kUnitMasse(indUnitMasse)
                    MAJ_MasseTotaleStructure(1, txt_StructureBridgeTotalB)
                Case txt_StructureBridgeSteelORebarA.Name
                    MyStructures(0).mBrSteelORebar = valSI * kUnitMasse(indUnitMasse)
                    MAJ_MasseTotaleStructure(0, txt_StructureBridgeTotalA)
                Case txt_StructureBridgeSteelORebarB.Name
                    MyStructures(1).mBrSteelORebar = valSI * kUnitMasse(indUnitMasse)
                    MAJ_MasseTotaleStructure(1, txt_StructureBridgeTotalB)
                Case txt_StructureBridgeSteelOSectionsA.Name
                    MyStructures(0).mBrSteelOSections = valSI * kUnitMasse(indUnitMasse)
                    MAJ_MasseTotaleStructure(0, txt_StructureBridgeTotalA)
                Case txt_StructureBridgeSteelOSectionsB.Name
                    MyStructures(1).mBrSteelOSections = valSI * kUnitMasse(indUnitMasse)
                    MAJ_MasseTotaleStructure(1, txt_StructureBridgeTotalB)
                Case txt_StructureBridgeSteelProfileA.Name
                    MyStructures(0).mBrSteelProfiles = valSI * kUnitMasse(indUnitMasse)
                    MAJ_MasseTotaleStructure(0, txt_StructureBridgeTotalA)
                Case txt_StructureBridgeSteelProfileB.Name
                    MyStructures(1).mBrSteelProfiles = valSI * kUnitMasse(indUnitMasse)
                    MAJ_MasseTotaleStructure(1, txt_StructureBridgeTotalB)
                Case txt_StructureBridgeSteelStudsA.Name
                    MyStructures(0).mBrSteelStuds = valSI * kUnitMasse(indUnitMasse)
                    MAJ_MasseTotaleStructure(0, txt_StructureBridgeTotalA)
                Case txt_StructureBridgeSteelStudsB.Name
                    MyStructures(1).mBrSteelStuds = valSI * kUnitMasse(indUnitMasse)
                    MAJ_MasseTotaleStructure(1, txt_StructureBridgeTotalB)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' No Handles clause is attached, so this runs only if it is wired up elsewhere. Density is
    ''' checked between RHOCEMENTMINI and RHOCEMENTMAXI with the density unit settings. The Select
    ''' Case holds only an empty Case Else, so a valid value only turns the box to ColorOK and
    ''' nothing is stored.
    ''' </summary>
    Private Sub Changed_ConcreteCement(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Code As Integer
        Dim valSI As Double
        If lBuild Then Exit Sub
        Code = ValideSaisieTextBoxForm(sender.name, sender.text, False, True, RHOCEMENTMINI, True, RHOCEMENTMAXI, Enu_TypeVariable.MasseVolumique, _
        ScalUnitDensite(indUnitDensite), DigitUnitDensite(indUnitDensite), " " & tabUnitDensite(indUnitDensite), _
        valSI, True)
        If Code <> CODEOK Then
            sender.ForeColor = ColorError
        Else
            sender.forecolor = ColorOK
            Select Case sender.name
                Case Else
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Four wood distance boxes are handled here. A valid entry is stored as valSI *
    ''' kUnitDistance(indUnitDistance) in dWoodTrain or dWoodTruck of structure A or B. No total or
    ''' paired box is updated.
    ''' </summary>
    Private Sub ChangedDistanceWood(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles txt_TransportWoodDistanceTrainB.TextChanged, txt_TransportWoodDistanceTrainA.TextChanged, _
            txt_TransportWoodDistanceTruckB.TextChanged, txt_TransportWoodDistanceTruckA.TextChanged

        Dim Code As Integer
        Dim valSI As Double
        If lBuild Then Exit Sub

        Code = ValideSaisieTextBoxForm(sender.name, sender.text, False, True, 0, False, 0, Enu_TypeVariable.Distance, _
        ScalUnitDistance(indUnitDistance), DigitUnitDistance(indUnitDistance), " " & tabUnitDistance(indUnitDistance), _
        valSI, True)

        If Code <> CODEOK Then
            sender.ForeColor = ColorError
        Else
            sender.forecolor = ColorOK
            Select Case sender.name
                Case txt_TransportWoodDistanceTrainA.Name
                    MyStructures(0).dWoodTrain = valSI * kUnitDistance(indUnitDistance)
                Case txt_TransportWoodDistanceTrainB.Name
                    MyStructures(1).dWoodTrain = valSI * kUnitDistance(indUnitDistance)
                Case txt_TransportWoodDistanceTruckA.Name
                    MyStructures(0).dWoodTruck = valSI * kUnitDistance(indUnitDistance)
                Case txt_TransportWoodDistanceTruckB.Name
                    MyStructures(1).dWoodTruck = valSI * kUnitDistance(indUnitDistance)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' This mirrors the wood distance handler for the steel boxes, writing dSteelTrain and
    ''' dSteelTruck with the same distance conversion.
    ''' </summary>
    Private Sub ChangedDistanceSteel(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles txt_TransportSteelDistanceTrainA.TextChanged, txt_TransportSteelDistanceTruckA.TextChanged, _
            txt_TransportSteelDistanceTruckB.TextChanged, txt_TransportSteelDistanceTrainB.TextChanged

        Dim Code As Integer
        Dim valSI As Double
        If lBuild Then Exit Sub

        Code = ValideSaisieTextBoxForm(sender.name, sender.text, False, True, 0, False, 0, Enu_TypeVariable.Distance, _
        ScalUnitDistance(indUnitDistance), DigitUnitDistance(indUnitDistance), " " & tabUnitDistance(indUnitDistance), _
        valSI, True)

        If Code <> CODEOK Then
            sender.ForeColor = ColorError
        Else
            sender.forecolor = ColorOK
            Select Case sender.name
                Case txt_TransportSteelDistanceTrainA.Name
                    MyStructures(0).dSteelTrain = valSI * kUnitDistance(indUnitDistance)
                Case txt_TransportSteelDistanceTrainB.Name
                    MyStructures(1).dSteelTrain = valSI * kUnitDistance(indUnitDistance)
                Case txt_TransportSteelDistanceTruckA.Name
                    MyStructures(0).dSteelTruck = valSI * kUnitDistance(indUnitDistance)
                Case txt_TransportSteelDistanceTruckB.Name
                    MyStructures(1).dSteelTruck = valSI * kUnitDistance(indUnitDistance)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Wood transport mass is split between train and truck. The entry is bounded by the
    ''' structure's MasseTotaleBois. After a valid edit, the other mode's box receives what is left
    ''' of that total.
    ''' </summary>
    Private Sub ChangedMassTransportWood(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles txt_TransportWoodTruckB.TextChanged, txt_TransportWoodTrainB.TextChanged, _
            txt_TransportWoodTruckA.TextChanged, txt_TransportWoodTrainA.TextChanged

        Dim Code As Integer
        Dim valSI As Double
        If lBuild Then Exit Sub

        Dim ii As Integer
        Dim masselimite As Double

        ' The last character of the control name selects the structure: "A" gives 0 and any other
        ' letter gives 1. This runs before validation because the upper bound depends on which
        ' structure is edited.
        If CStr(sender.name.substring(sender.name.length - 1, 1)) = "A" Then
            ii = 0
        Else
            ii = 1
        End If
        ' The bound is read before anything is stored, so it is the wood total as it stands at the
        ' time of the edit.
        masselimite = MyStructures(ii).MasseTotaleBois

        ' Here the flag after the lower bound is True and masselimite takes the place of the 0
        ' used by the steel handlers. The typed mass is therefore checked against the structure's
        ' wood total.
        Code = ValideSaisieTextBoxForm(sender.name, sender.text, False, True, 0, True, masselimite, Enu_TypeVariable.Masse, _
        ScalUnitMasse(indUnitMasse), DigitUnitMasse(indUnitMasse), " " & tabUnitMasse(indUnitMasse), _
        valSI, True)

        If Code <> CODEOK Then
            sender.ForeColor = ColorError
        Else
            sender.forecolor = ColorOK
            Select Case sender.name
                Case txt_TransportWoodTrainA.Name
                    MyStructures(0).MasseWoodTrain = valSI * kUnitMasse(indUnitMasse)
                    ' This passes the remainder to the paired box. For example, if MasseTotaleBois
                    ' is 1000 and the train entry stores 300, MAJ_MasseComplementaire receives 700
                    ' for txt_TransportWoodTruckA. Because the entry was validated against
                    ' masselimite, the remainder is not expected to go negative.
                    MAJ_MasseComplementaire(masselimite - MyStructures(0).MasseWoodTrain, txt_TransportWoodTruckA)
                Case txt_TransportWoodTrainB.Name
                    MyStructures(1).MasseWoodTrain = valSI * kUnitMasse(indUnitMasse)
                    MAJ_MasseComplementaire(masselimite - MyStructures(1).MasseWoodTrain, txt_TransportWoodTruckB)
                Case txt_TransportWoodTruckA.Name
                    MyStructures(0).MasseWoodTruck = valSI * kUnitMasse(indUnitMasse)
                    ' This is the reverse direction: a truck entry sets the complement in the
                    ' train box of the same structure.
                    MAJ_MasseComplementaire(masselimite - MyStructures(0).MasseWoodTruck, txt_TransportWoodTrainA)
                Case txt_TransportWoodTruckB.Name
                    MyStructures(1).MasseWoodTruck = valSI * kUnitMasse(indUnitMasse)
                    MAJ_MasseComplementaire(masselimite - MyStructures(1).MasseWoodTruck, txt_TransportWoodTrainB)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' This handler works like the wood split but uses MasseTotaleAcier as the limit. The train
    ''' boxes are named ElectricTrain and write MasseAcierTrain, while the truck boxes write
    ''' MasseAcierCamion.
    ''' </summary>
    Private Sub ChangedMassTransportSteel(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles txt_TransportSteelElectricTrainA.TextChanged, txt_TransportSteelTruckA.TextChanged, _
            txt_TransportSteelTruckB.TextChanged, txt_TransportSteelElectricTrainB.TextChanged

        Dim Code As Integer
        Dim valSI As Double
        If lBuild Then Exit Sub

        Dim ii As Integer
        Dim masselimite As Double

        ' The structure index comes from the trailing A or B of the control name, exactly as in
        ' the wood handler.
        If CStr(sender.name.substring(sender.name.length - 1, 1)) = "A" Then
            ii = 0
        Else
            ii = 1
        End If
        masselimite = MyStructures(ii).MasseTotaleAcier

        Code = ValideSaisieTextBoxForm(sender.name, sender.text, False, True, 0, True, masselimite, Enu_TypeVariable.Masse, _
        ScalUnitMasse(indUnitMasse), DigitUnitMasse(indUnitMasse), " " & tabUnitMasse(indUnitMasse), _
        valSI, True)

        If Code <> CODEOK Then
            sender.ForeColor = ColorError
        Else
            sender.forecolor = ColorOK
            Select Case sender.name
                Case txt_TransportSteelElectricTrainA.Name
                    MyStructures(0).MasseAcierTrain = valSI * kUnitMasse(indUnitMasse)
                    ' A train entry pushes MasseTotaleAcier minus MasseAcierTrain into the truck
                    ' box. For example, a total of 500 with 120 by train sends 380 to
                    ' txt_TransportSteelTruckA.
                    MAJ_MasseComplementaire(masselimite - MyStructures(0).MasseAcierTrain, txt_TransportSteelTruckA)
                Case txt_TransportSteelElectricTrainB.Name
                    MyStructures(1).MasseAcierTrain = valSI * kUnitMasse(indUnitMasse)
                    MAJ_MasseComplementaire(masselimite - MyStructures(1).MasseAcierTrain, txt_TransportSteelTruckB)
                Case txt_TransportSteelTruckA.Name
                    MyStructures(0).MasseAcierCamion = valSI * kUnitMasse(indUnitMasse)
                    ' A truck entry sends the remaining steel mass to the electric train box of
                    ' the same structure.
                    MAJ_MasseComplementaire(masselimite - MyStructures(0).MasseAcierCamion, txt_TransportSteelElectricTrainA)
                Case txt_TransportSteelTruckB.Name
                    MyStructures(1).MasseAcierCamion = valSI * kUnitMasse(indUnitMasse)
                    MAJ_MasseComplementaire(masselimite - MyStructures(1).MasseAcierCamion, txt_TransportSteelElectricTrainB)
            End Select
        End If
    End Sub

End Class
