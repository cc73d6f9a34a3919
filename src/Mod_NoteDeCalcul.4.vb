' Builds part of a calculation report that compares two structures side by side, solution A and
' solution B. The transport routine writes one table with a label column and one value column per
' structure. It has a steel block, a concrete block and a wood block, and each value is shown with
' the current mass or distance unit. Some steel rows are written only when at least one structure
' needs them. The software-parameters routine starts a new page, adds a title and then hands the
' same structure list to the concrete and recycling editors, in that order.
Option Strict On
Option Explicit On
Imports System.Math
Imports System.Collections.Generic
Imports System.Windows.Forms.DataVisualization.Charting

Partial Module Mod_NoteDeCalcul

#Region "Donnees logiciel"
    ''' <summary>
    ''' Reads only MyBat(0) and MyBat(1), so the list needs at least two entries or the indexing
    ''' fails. Every row is opened with InitialiseLigne and then filled with exactly as many
    ''' AddCellule or AddCelluleFond calls as the cell count given. Full-width section rows use one
    ''' cell; data rows use three.
    ''' </summary>
    Private Sub EditionParametresTransportTwo(ByVal MyBat As List(Of Cls_Structure))
        ' The label column is LCOL0 wide and each solution column is 12 wide. The sum, LCOL0 + 24,
        ' becomes LargeurTotale and is reused for full-width rows and as the row width.
        Dim tL() As Single = {LCOL0, 12, 12}
        Dim LargeurTotale As Single = 0
        For i As Integer = 0 To tL.GetUpperBound(0)
            LargeurTotale += tL(i)
        Next
        AddTitre(2, Bloc("TRANSPORT"))
        AddLigneNDC("\TABLEAU 12")
        ' The header row leaves the label cell blank and puts the two solution names over the
        ' value columns, so MyBat(0) is always solution A.
        InitialiseLigne(3, HLIGNEENTETETABLE)
        AddCellule(tL(0), 0, PositionTexteInCell.Centre, "")
        AddCelluleFond(tL(1), 7, PositionTexteInCell.Centre, Bloc("SOLUTIONA"))
        AddCelluleFond(tL(2), 7, PositionTexteInCell.Centre, Bloc("SOLUTIONB"))

        ' A one-cell row spans the whole width to head the steel block. The \G\I\2 prefix and
        ' \g\i\0 suffix wrap the heading text in the report's formatting codes.
        InitialiseLigne(1, HLIGNEENTETETABLE, LargeurTotale, True, True, True)
        AddCellule(LargeurTotale, 5, PositionTexteInCell.Gauche, "\G\I\2" & Bloc("FLOORSTEEL") & "\g\i\0")
        InitialiseLigne(3, HLIGNETABLE, LargeurTotale, False, False, True)
        AddCellule(tL(0), 5, PositionTexteInCell.Gauche, Bloc("STEELTMASS") & " (" & tabUnitMasse(indUnitMasse) & ")")
        For i As Integer = 0 To 1
            ' Loop index i maps MyBat(i) to column tL(i + 1), keeping each structure under its own
            ' header.
            AddCellule(tL(i + 1), 4, PositionTexteInCell.Centre, GetStringInUnit(MyBat(i).MasseTotaleAcier, Enu_TypeVariable.Masse, False, True))
        Next
        ' This row is added only if at least one structure uses the average steel-transport
        ' option. A structure without it gets an empty cell so the two columns stay aligned.
        Dim lbool As Boolean = False
        For i As Integer = 0 To 1
            If MyBat(i).lSteelTransportAverage Then lbool = True
        Next
        If lbool = True Then
            InitialiseLigne(3, HLIGNETABLE, LargeurTotale, False, False, True)
            AddCellule(tL(0), 5, PositionTexteInCell.Gauche, Bloc("STAVERTABLE") & " (" & tabUnitMasse(indUnitMasse) & ")")
            For i As Integer = 0 To 1
                If MyBat(i).lSteelTransportAverage Then
                    AddCellule(tL(i + 1), 4, PositionTexteInCell.Centre, GetStringInUnit(MyBat(i).MasseTotaleAcier, Enu_TypeVariable.Masse, False, True))
                Else
                    AddCellule(tL(i + 1), 4, PositionTexteInCell.Centre, "")
                End If
            Next
        End If
        ' The train rows appear when some structure both ships a share of steel by train
        ' (RatioSteelTrain > 0) and is not on the average option. For example, ratios of 0 and 0.4
        ' show the train rows with only the second column filled.
        Dim lb As Boolean = False
        For i As Integer = 0 To 1
            If MyBat(i).RatioSteelTrain > 0 And MyBat(i).lSteelTransportAverage = False Then lb = True
        Next
        If lb = True Then
            ' Within each mass/distance pair, the mass row passes False as the last argument and
            ' the distance row that follows passes True. The same pattern repeats in every block
            ' below.
            InitialiseLigne(3, HLIGNETABLE, LargeurTotale, False, False, False)
            AddCellule(tL(0), 5, PositionTexteInCell.Gauche, Bloc("STMASSTRAIN") & " (" & tabUnitMasse(indUnitMasse) & ")")
            For i As Integer = 0 To 1
                If MyBat(i).RatioSteelTrain > 0 And MyBat(i).lSteelTransportAverage = False Then
                    AddCellule(tL(i + 1), 4, PositionTexteInCell.Centre, GetStringInUnit(CDbl(MyBat(i).MasseAcierTrain), Enu_TypeVariable.Masse, False, True))
                Else
                    AddCellule(tL(i + 1), 4, PositionTexteInCell.Centre, "")
                End If
            Next
            InitialiseLigne(3, HLIGNETABLE, LargeurTotale, False, False, True)
            AddCellule(tL(0), 5, PositionTexteInCell.Gauche, Bloc("STDTRAIN") & " (" & tabUnitDistance(indUnitDistance) & ")")
            For i As Integer = 0 To 1
                If MyBat(i).RatioSteelTrain > 0 And MyBat(i).lSteelTransportAverage = False Then
                    AddCellule(tL(i + 1), 4, PositionTexteInCell.Centre, GetStringInUnit(MyBat(i).dSteelTrain, Enu_TypeVariable.Distance, False, True))
                Else
                    AddCellule(tL(i + 1), 4, PositionTexteInCell.Centre, "")
                End If
            Next
        End If

        ' Truck rows use the opposite test, RatioSteelTrain < 1. A ratio of 0.4 therefore shows
        ' both the train and the truck rows, 1 shows only train, and 0 shows only truck.
        Dim lb1 As Boolean = False
        For i As Integer = 0 To 1
            If MyBat(i).RatioSteelTrain < 1 And MyBat(i).lSteelTransportAverage = False Then lb1 = True
        Next
        If lb1 = True Then
            InitialiseLigne(3, HLIGNETABLE, LargeurTotale, False, False, False)
            AddCellule(tL(0), 5, PositionTexteInCell.Gauche, Bloc("STMASSTRUCK") & " (" & tabUnitMasse(indUnitMasse) & ")")
            For i As Integer = 0 To 1
                If MyBat(i).RatioSteelTrain < 1 And MyBat(i).lSteelTransportAverage = False Then
                    AddCellule(tL(i + 1), 4, PositionTexteInCell.Centre, GetStringInUnit(CDbl(MyBat(i).MasseAcierCamion), Enu_TypeVariable.Masse, False, True))
                Else
                    AddCellule(tL(i + 1), 4, PositionTexteInCell.Centre, "")
                End If
            Next
            InitialiseLigne(3, HLIGNETABLE, LargeurTotale, False, False, True)
            AddCellule(tL(0), 5, PositionTexteInCell.Gauche, Bloc("STDTRUCK") & " (" & tabUnitDistance(indUnitDistance) & ")")
            For i As Integer = 0 To 1
                If MyBat(i).RatioSteelTrain < 1 And MyBat(i).lSteelTransportAverage = False Then
                    AddCellule(tL(i + 1), 4, PositionTexteInCell.Centre, GetStringInUnit(MyBat(i).dSteelTruck, Enu_TypeVariable.Distance, False, True))
                Else
                    AddCellule(tL(i + 1), 4, PositionTexteInCell.Centre, "")
                End If
            Next
        End If


        ' The concrete block has no conditions: all five rows are always written for both
        ' structures.
        InitialiseLigne(1, HLIGNEENTETETABLE, LargeurTotale, True, True, True)
        AddCellule(LargeurTotale, 5, PositionTexteInCell.Gauche, "\G\I\2" & Bloc("FLOORCONCRETE") & "\g\i\0")
        InitialiseLigne(3, HLIGNETABLE, LargeurTotale, False, False, True)
        AddCellule(tL(0), 5, PositionTexteInCell.Gauche, Bloc("CONCTMASS") & " (" & tabUnitMasse(indUnitMasse) & ")")
        For i As Integer = 0 To 1
            AddCellule(tL(i + 1), 4, PositionTexteInCell.Centre, GetStringInUnit(MyBat(i).MasseTotaleBeton, Enu_TypeVariable.Masse, False, True))
        Next
        ' The poured mass goes with the concrete mixer distance, and the prefabricated mass goes
        ' with dConcreteRegular. Both distance rows use the CCDTRUCK label, so they are told apart
        ' only by the mass row printed above each one.
        InitialiseLigne(3, HLIGNETABLE, LargeurTotale, False, False, False)
        AddCellule(tL(0), 5, PositionTexteInCell.Gauche, Bloc("CCMASSMIXER") & " (" & tabUnitMasse(indUnitMasse) & ")")
        For i As Integer = 0 To 1
            AddCellule(tL(i + 1), 4, PositionTexteInCell.Centre, GetStringInUnit(MyBat(i).MasseBetonPoured, Enu_TypeVariable.Masse, False, True))
        Next

        InitialiseLigne(3, HLIGNETABLE, LargeurTotale, False, False, True)
        AddCellule(tL(0), 5, PositionTexteInCell.Gauche, Bloc("CCDTRUCK") & " (" & tabUnitDistance(indUnitDistance) & ")")
        For i As Integer = 0 To 1
            AddCellule(tL(i + 1), 4, PositionTexteInCell.Centre, GetStringInUnit(MyBat(i).dConcreteMixer, Enu_TypeVariable.Distance, False, True))
        Next

        InitialiseLigne(3, HLIGNETABLE, LargeurTotale, False, False, False)
        AddCellule(tL(0), 5, PositionTexteInCell.Gauche, Bloc("CCMASSTRUCK") & " (" & tabUnitMasse(indUnitMasse) & ")")
        For i As Integer = 0 To 1
            AddCellule(tL(i + 1), 4, PositionTexteInCell.Centre, GetStringInUnit(MyBat(i).MasseBetonPrefabricated, Enu_TypeVariable.Masse, False, True))
        Next

        InitialiseLigne(3, HLIGNETABLE, LargeurTotale, False, False, True)
        AddCellule(tL(0), 5, PositionTexteInCell.Gauche, Bloc("CCDTRUCK") & " (" & tabUnitDistance(indUnitDistance) & ")")
        For i As Integer = 0 To 1
            AddCellule(tL(i + 1), 4, PositionTexteInCell.Centre, GetStringInUnit(MyBat(i).dConcreteRegular, Enu_TypeVariable.Distance, False, True))
        Next

        ' The wood block is also unconditional. Unlike steel, its train and truck rows are printed
        ' whatever the transport split is.
        InitialiseLigne(1, HLIGNEENTETETABLE, LargeurTotale, True, True, True)
        AddCellule(LargeurTotale, 5, PositionTexteInCell.Gauche, "\G\I\2" & Bloc("STRUCTUREWOOD") & "\g\i\0")
        InitialiseLigne(3, HLIGNETABLE, LargeurTotale, False, False, True)
        AddCellule(tL(0), 5, PositionTexteInCell.Gauche, Bloc("WOODMASS") & " (" & tabUnitMasse(indUnitMasse) & ")")
        For i As Integer = 0 To 1
            AddCellule(tL(i + 1), 4, PositionTexteInCell.Centre, GetStringInUnit(MyBat(i).MasseTotaleBois, Enu_TypeVariable.Masse, False, True))
        Next

        InitialiseLigne(3, HLIGNETABLE, LargeurTotale, False, False, False)
        AddCellule(tL(0), 5, PositionTexteInCell.Gauche, Bloc("WOODMASSTRAIN") & " (" & tabUnitMasse(indUnitMasse) & ")")
        For i As Integer = 0 To 1
            AddCellule(tL(i + 1), 4, PositionTexteInCell.Centre, GetStringInUnit(CDbl(MyBat(i).MasseWoodTrain), Enu_TypeVariable.Masse, False, True))
        Next
        InitialiseLigne(3, HLIGNETABLE, LargeurTotale, False, False, True)
        AddCellule(tL(0), 5, PositionTexteInCell.Gauche, Bloc("WOODDISTTRAIN") & " (" & tabUnitDistance(indUnitDistance) & ")")
        For i As Integer = 0 To 1
            AddCellule(tL(i + 1), 4, PositionTexteInCell.Centre, GetStringInUnit(MyBat(i).dWoodTrain, Enu_TypeVariable.Distance, False, True))
        Next

        InitialiseLigne(3, HLIGNETABLE, LargeurTotale, False, False, False)
        AddCellule(tL(0), 5, PositionTexteInCell.Gauche, Bloc("WOODMASSTRUCK") & " (" & tabUnitMasse(indUnitMasse) & ")")
        For i As Integer = 0 To 1
            AddCellule(tL(i + 1), 4, PositionTexteInCell.Centre, GetStringInUnit(CDbl(MyBat(i).MasseWoodTruck), Enu_TypeVariable.Masse, False, True))
        Next
        InitialiseLigne(3, HLIGNETABLE, LargeurTotale, False, False, True)
        AddCellule(tL(0), 5, PositionTexteInCell.Gauche, Bloc("WOODDISTTRUCK") & " (" & tabUnitDistance(indUnitDistance) & ")")
        For i As Integer = 0 To 1
            AddCellule(tL(i + 1), 4, PositionTexteInCell.Centre, GetStringInUnit(MyBat(i).dWoodTruck, Enu_TypeVariable.Distance, False, True))
        Next

        ' Closes the table opened by the heading rows. It must come after the last row is added.
        FinTableau()
    End Sub
    ''' <summary>
    ''' Forces a page break before the software-parameters title, so the section always starts on a
    ''' fresh page. The two sub-editors then write their content in a fixed order, concrete first
    ''' and recycling second, using the same MyBat list.
    ''' </summary>
    Private Sub EditionParametresLogiciel(ByVal MyBat As List(Of Cls_Structure))
        SautePage()
        AddTitre(2, Bloc("SOFTPARA"))
        EditionConcreteNewParameters(MyBat)
        EditionParametresNewRecyclage(MyBat)
    End Sub
#End Region

End Module
