' Writes the transport and load-bearing-structure sections of the calculation note. It appends
' titles, labelled value lines and table rows through the module's output helpers. Labels come
' from Bloc lookups by key, and values are Cls_Structure properties formatted by GetStringInUnit.
' EditionParametresTransport picks the layout from the number of solutions studied: one structure
' gets plain lines, and two get a side-by-side presentation. Everything is written in call order
' into the same note, so the order of calls here is the order on the page, and page position is
' tracked in MyNote.nbLignes.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Module Mod_NoteDeCalcul

#Region "Constantes"

    '-- Styles de texte --

    'Largeur des colonnes des tableaux de variables

#End Region

#Region "Variables"

    '****************************************************
    'Variables internes à la note de calcul pour l'AFFICHAGE DES VALEURS
    '****************************************************
    'Dictionnaires pour le texte (en cas de changement de langue)

#End Region

#Region "Corps de la note de calcul"

#Region "Paramètres de la structure"

    '**************************************************
    'Edition des paramètres pour le transport
    '**************************************************
    Private Sub EditionParametresTransport(ByVal MyBat As List(Of Cls_Structure), ByVal nbSol As Integer)

        'Edition EN FONCTION DU NOMBRE DE SOLUTIONS ETUDIEES
        Select Case nbSol
            ' With a single solution only the first list entry is edited; any nbSol other than 1
            ' or 2 matches no case and writes nothing.
            Case 1
                EditionParametresTransportOne(MyBat(0))
            ' With two solutions the whole list is passed on so both structures can be compared.
            Case 2
                EditionParametresTransportTwo(MyBat)
        End Select

    End Sub

    ''' <summary>
    ''' Writes one structure's transport data as label/value lines: a steel block, then a concrete
    ''' block, and in expert mode a wood block for buildings. Each group is separated by blank lines
    ''' from SauteLigne.
    ''' </summary>
    Private Sub EditionParametresTransportOne(ByVal MyBat As Cls_Structure)

        ' Level-2 title for the section, followed by level-3 titles for each material.
        AddTitre(2, Bloc("TRANSPORT"))

        '-- ACIER --
        AddTitre(3, Bloc("TSTEELELTS"))
        ' Steel masses use the scale and digit count stored at indUnitMasse, so they follow the
        ' mass unit chosen for the note. The concrete and wood lines below call the shorter
        ' GetStringInUnit overload without these arguments.
        AddLigneNDC(TABW2 & Bloc("STEELTMASS") & TABVAR &
                    GetStringInUnit(MyBat.MasseTotaleAcier,
                                    Enu_TypeVariable.Masse,
                                    ScalUnitMasse(indUnitMasse),
                                    DigitUnitMasse(indUnitMasse),
                                    True, True))
        ' When steel transport is averaged, one fixed text line replaces the four train/truck mass
        ' and distance lines.
        If MyBat.lSteelTransportAverage Then
            AddLigneNDC(TABW2 & Bloc("STEELAVERAGE"))
        Else
            ' Train and truck figures are each written as a mass line followed by its distance
            ' line, with a blank line before each pair.
            SauteLigne()
            AddLigneNDC(TABW2 & Bloc("STMASSTRAIN") & TABVAR &
                        GetStringInUnit(CDbl(MyBat.MasseAcierTrain),
                                        Enu_TypeVariable.Masse,
                                        ScalUnitMasse(indUnitMasse),
                                        DigitUnitMasse(indUnitMasse),
                                        True, True))
            ' Distances are formatted with the fixed arguments 4 and 2 rather than the mass-unit
            ' tables.
            AddLigneNDC(TABW2 & Bloc("STDTRAIN") & TABVAR &
                        GetStringInUnit(MyBat.dSteelTrain, Enu_TypeVariable.Distance, 4, 2, True, True))
            SauteLigne()
            AddLigneNDC(TABW2 & Bloc("STMASSTRUCK") & TABVAR &
                        GetStringInUnit(CDbl(MyBat.MasseAcierCamion),
                                        Enu_TypeVariable.Masse,
                                        ScalUnitMasse(indUnitMasse),
                                        DigitUnitMasse(indUnitMasse),
                                        True, True))
            AddLigneNDC(TABW2 & Bloc("STDTRUCK") & TABVAR &
                        GetStringInUnit(MyBat.dSteelTruck, Enu_TypeVariable.Distance, 4, 2, True, True))
        End If

        '-- BETON --
        AddTitre(3, Bloc("TCONCRETEELTS"))
        ' Both branches write the same five concrete lines in the same order; the expert branch
        ' only adds the wood block afterwards.
        If InfoLogiciel.lExpert = True Then
            AddLigneNDC(TABW2 & Bloc("CONCTMASS") & TABVAR & GetStringInUnit(MyBat.MasseTotaleBeton, Enu_TypeVariable.Masse, True, True))
            SauteLigne()
            AddLigneNDC(TABW2 & Bloc("CCMASSMIXER") & TABVAR & GetStringInUnit(MyBat.MasseBetonPoured, Enu_TypeVariable.Masse, True, True))
            AddLigneNDC(TABW2 & Bloc("CCDTRUCK") & TABVAR & GetStringInUnit(MyBat.dConcreteMixer, Enu_TypeVariable.Distance, True, True))
            SauteLigne()
            AddLigneNDC(TABW2 & Bloc("CCMASSTRUCK") & TABVAR & GetStringInUnit(MyBat.MasseBetonPrefabricated, Enu_TypeVariable.Masse, True, True))
            AddLigneNDC(TABW2 & Bloc("CCDTRUCK") & TABVAR & GetStringInUnit(MyBat.dConcreteRegular, Enu_TypeVariable.Distance, True, True))
            ' Wood transport is reported only for structures of type Building, and only in expert
            ' mode.
            If MyBat.Type = Enu_TypeStructure.Building Then
                '-- BOIS --
                AddTitre(3, Bloc("TWOODELTS"))
                AddLigneNDC(TABW2 & Bloc("WOODMASS") & TABVAR & GetStringInUnit(MyBat.MasseTotaleBois, Enu_TypeVariable.Masse, True, True))
                SauteLigne()
                AddLigneNDC(TABW2 & Bloc("WOODMASSTRAIN") & TABVAR & GetStringInUnit(CDbl(MyBat.MasseWoodTrain), Enu_TypeVariable.Masse, True, True))
                AddLigneNDC(TABW2 & Bloc("WOODDISTTRAIN") & TABVAR & GetStringInUnit(MyBat.dWoodTrain, Enu_TypeVariable.Distance, True, True))
                SauteLigne()
                AddLigneNDC(TABW2 & Bloc("WOODMASSTRUCK") & TABVAR & GetStringInUnit(CDbl(MyBat.MasseWoodTruck), Enu_TypeVariable.Masse, True, True))
                AddLigneNDC(TABW2 & Bloc("WOODDISTTRUCK") & TABVAR & GetStringInUnit(MyBat.dWoodTruck, Enu_TypeVariable.Distance, True, True))
            End If
        Else
            ' Non-expert output stops after concrete, so wood transport never appears here even
            ' for a building.
            AddLigneNDC(TABW2 & Bloc("CONCTMASS") & TABVAR & GetStringInUnit(MyBat.MasseTotaleBeton, Enu_TypeVariable.Masse, True, True))
            SauteLigne()
            AddLigneNDC(TABW2 & Bloc("CCMASSMIXER") & TABVAR & GetStringInUnit(MyBat.MasseBetonPoured, Enu_TypeVariable.Masse, True, True))
            AddLigneNDC(TABW2 & Bloc("CCDTRUCK") & TABVAR & GetStringInUnit(MyBat.dConcreteMixer, Enu_TypeVariable.Distance, True, True))
            SauteLigne()
            AddLigneNDC(TABW2 & Bloc("CCMASSTRUCK") & TABVAR & GetStringInUnit(MyBat.MasseBetonPrefabricated, Enu_TypeVariable.Masse, True, True))
            AddLigneNDC(TABW2 & Bloc("CCDTRUCK") & TABVAR & GetStringInUnit(MyBat.dConcreteRegular, Enu_TypeVariable.Distance, True, True))
        End If

    End Sub

    ''' <summary>
    ''' Builds a comparison table of material masses for two buildings, with solution A in one
    ''' column and solution B in the other. It reads MyBat(0) and MyBat(1), so the list must hold at
    ''' least two structures.
    ''' </summary>
    Private Sub EditionParametresStructureTwoBuilding(ByVal MyBat As List(Of Cls_Structure))

        'Déclaration des variables
        Dim WDims(0 To 2) As Single
        ' One label column LCOL0 wide plus two value columns of 12 each; WTotalWidth therefore
        ' ends up as LCOL0 + 24 and is used for the full-width section header rows.
        WDims(0) = LCOL0 : WDims(1) = 12 : WDims(2) = 12
        Dim WTotalWidth As Single = 0
        Dim i As Integer

        For i = 0 To WDims.GetUpperBound(0)
            WTotalWidth += WDims(i)
        Next i

        'Si dépassement, saut de page
        If (MyNote.nbLignes + 13 * HLIGNETABLE + 3 * HLIGNEENTETETABLE > 56) Then
            ' The table is kept on one page: the current line count plus an estimate of 13 body
            ' rows and 3 header rows is compared with a limit of 56. If the estimate exceeds it, a
            ' new page starts; otherwise only a blank line is added.
            SautePage()
        Else
            SauteLigne()
        End If

        ' The title is written after the page decision so it stays on the same page as the table.
        AddTitre(2, Bloc("BEARINGSTRU"))

        '-- DEBUT TABLEAU --
        AddLigneNDC("\TABLEAU 12")
        '1ère ligne
        InitialiseLigne(3, HLIGNEENTETETABLE)
        ' The top-left cell is left empty above the label column; the two shaded cells name the
        ' solutions above their value columns.
        AddCellule(WDims(0), 0, PositionTexteInCell.Centre, "")
        AddCelluleFond(WDims(1), 7, PositionTexteInCell.Centre, Bloc("SOLUTIONA"))
        AddCelluleFond(WDims(2), 7, PositionTexteInCell.Centre, Bloc("SOLUTIONB"))

        ' A one-cell row spanning WTotalWidth acts as a section header. Its label is wrapped in
        ' the same style codes used by the other section headers.
        InitialiseLigne(1, HLIGNEENTETETABLE, WTotalWidth, True, True, True)
        AddCellule(WTotalWidth, 5, PositionTexteInCell.Gauche, "\G\I\2" & Bloc("FLOORSTEEL") & "\g\i\0")

        'STEEL VOLUMES
        InitialiseLigne(3, HLIGNETABLE, WTotalWidth, False, False, True)
        ' Each mass row's label carries the unit name from tabUnitMasse at the same index
        ' indUnitMasse that selects the mass unit for the values.
        AddCellule(WDims(0), 5, PositionTexteInCell.Gauche, Bloc("SBEAMS") & " (" & tabUnitMasse(indUnitMasse) & ")")
        ' Index i selects the structure, and i + 1 selects its value column, since column 0 holds
        ' the labels.
        For i = 0 To 1
            AddCellule(WDims(i + 1), 4, PositionTexteInCell.Centre, GetStringInUnit(MyBat(i).mSteelBeam, Enu_TypeVariable.Masse, False, True))
        Next i

        InitialiseLigne(3, HLIGNETABLE, WTotalWidth, False, False, True)
        AddCellule(WDims(0), 5, PositionTexteInCell.Gauche, Bloc("SCOLUMNS") & " (" & tabUnitMasse(indUnitMasse) & ")")
        For i = 0 To 1
            AddCellule(WDims(i + 1), 4, PositionTexteInCell.Centre, GetStringInUnit(MyBat(i).mSteelColumns, Enu_TypeVariable.Masse, False, True))
        Next i

        InitialiseLigne(3, HLIGNETABLE, WTotalWidth, False, False, True)
        AddCellule(WDims(0), 5, PositionTexteInCell.Gauche, Bloc("SSTUDS") & " (" & tabUnitMasse(indUnitMasse) & ")")
        For i = 0 To 1
            AddCellule(WDims(i + 1), 4, PositionTexteInCell.Centre, GetStringInUnit(MyBat(i).mSteelStuds, Enu_TypeVariable.Masse, False, True))
        Next i

        InitialiseLigne(3, HLIGNETABLE, WTotalWidth, False, False, True)
        AddCellule(WDims(0), 5, PositionTexteInCell.Gauche, Bloc("SBOLTS") & " (" & tabUnitMasse(indUnitMasse) & ")")
        For i = 0 To 1
            AddCellule(WDims(i + 1), 4, PositionTexteInCell.Centre, GetStringInUnit(MyBat(i).mSteelBolts, Enu_TypeVariable.Masse, False, True))
        Next i

        InitialiseLigne(3, HLIGNETABLE, WTotalWidth, False, False, True)
        AddCellule(WDims(0), 5, PositionTexteInCell.Gauche, Bloc("SPARTS") & " (" & tabUnitMasse(indUnitMasse) & ")")
        For i = 0 To 1
            AddCellule(WDims(i + 1), 4, PositionTexteInCell.Centre, GetStringInUnit(MyBat(i).mSteelParts, Enu_TypeVariable.Masse, False, True))
        Next i

        'CONCRETE VOLUMES
        InitialiseLigne(1, HLIGNEENTETETABLE, WTotalWidth, True, True, True)
        AddCellule(WTotalWidth, 5, PositionTexteInCell.Gauche, "\G\I\2" & Bloc("FLOORCONCRETE") & "\g\i\0")

        InitialiseLigne(3, HLIGNETABLE, WTotalWidth, False, False, True)
        ' Concrete type and grade are shown as text from Bloc lookups rather than as numbers in a
        ' unit.
        AddCellule(WDims(0), 5, PositionTexteInCell.Gauche, Bloc("CONCRETETYPE"))
        For i = 0 To 1
            AddCellule(WDims(i + 1), 4, PositionTexteInCell.Centre, BlocConcreteType(MyBat(i).BetonStructure.ConcreteType))
        Next i

        InitialiseLigne(3, HLIGNETABLE, WTotalWidth, False, False, True)
        AddCellule(WDims(0), 5, PositionTexteInCell.Gauche, Bloc("CONCRETEGRADE"))
        For i = 0 To 1
            AddCellule(WDims(i + 1), 4, PositionTexteInCell.Centre, BlocConcreteGrade(MyBat(i).BetonStructure.ConcreteGrade))
        Next i

        InitialiseLigne(3, HLIGNETABLE, WTotalWidth, False, False, True)
        AddCellule(WDims(0), 5, PositionTexteInCell.Gauche, Bloc("CBEAMS") & " (" & tabUnitMasse(indUnitMasse) & ")")
        For i = 0 To 1
            AddCellule(WDims(i + 1), 4, PositionTexteInCell.Centre, GetStringInUnit(MyBat(i).mConcreteBeams, Enu_TypeVariable.Masse, False, True))
        Next i

        InitialiseLigne(3, HLIGNETABLE, WTotalWidth, False, False, True)
        AddCellule(WDims(0), 5, PositionTexteInCell.Gauche, Bloc("CCOLUMNS") & " (" & tabUnitMasse(indUnitMasse) & ")")
        For i = 0 To 1
            AddCellule(WDims(i + 1), 4, PositionTexteInCell.Centre, GetStringInUnit(MyBat(i).mConcreteColumns, Enu_TypeVariable.Masse, False, True))
        Next i

        InitialiseLigne(3, HLIGNETABLE, WTotalWidth, False, False, True)
        AddCellule(WDims(0), 5, PositionTexteInCell.Gauche, Bloc("CREINFORCEMENT") & " (" & tabUnitMasse(indUnitMasse) & ")")
        For i = 0 To 1
            AddCellule(WDims(i + 1), 4, PositionTexteInCell.Centre, GetStringInUnit(MyBat(i).mConcreteArmatures, Enu_TypeVariable.Masse, False, True))
        Next i

        'WOOD VOLUMES
        InitialiseLigne(1, HLIGNEENTETETABLE, WTotalWidth, True, True, True)
        AddCellule(WTotalWidth, 5, PositionTexteInCell.Gauche, "\G\I\2" & Bloc("STRUCTUREWOOD") & "\g\i\0")

        ' The wood rows and the total rows use the header height HLIGNEENTETETABLE, whereas the
        ' steel and concrete body rows use HLIGNETABLE.
        InitialiseLigne(3, HLIGNEENTETETABLE, WTotalWidth, False, False, True)
        AddCellule(WDims(0), 5, PositionTexteInCell.Gauche, Bloc("WOODBEAMS") & " (" & tabUnitMasse(indUnitMasse) & ")")
        For i = 0 To 1
            AddCellule(WDims(i + 1), 4, PositionTexteInCell.Centre, GetStringInUnit(MyBat(i).mWoodBeams, Enu_TypeVariable.Masse, False, True))
        Next i

        InitialiseLigne(3, HLIGNEENTETETABLE, WTotalWidth, False, False, True)
        AddCellule(WDims(0), 5, PositionTexteInCell.Gauche, Bloc("WOODCOLUMNS") & " (" & tabUnitMasse(indUnitMasse) & ")")
        For i = 0 To 1
            AddCellule(WDims(i + 1), 4, PositionTexteInCell.Centre, GetStringInUnit(MyBat(i).mWoodColumns, Enu_TypeVariable.Masse, False, True))
        Next i

        'VALUES MASS_STRUT / MASS_BUILDING
        InitialiseLigne(3, HLIGNEENTETETABLE, WTotalWidth, True, False, True)
        ' The structure total is read directly from MasseTotaleStructure, not summed from the rows
        ' above.
        AddCellule(WDims(0), 5, CType(1, PositionTexteInCell), "\G\I\1" & Bloc("STRUTMASS") & " (" & tabUnitMasse(indUnitMasse) & ") \g\i\0")
        For i = 0 To 1
            AddCellule(WDims(i + 1), 4, PositionTexteInCell.Centre, GetStringInUnit(MyBat(i).MasseTotaleStructure, Enu_TypeVariable.Masse, False, True))
        Next i

        ' The last row, the building total, differs from the strut total row above only in its
        ' label and the fourth InitialiseLigne argument.
        InitialiseLigne(3, HLIGNEENTETETABLE, WTotalWidth, True, True, True)
        AddCellule(WDims(0), 5, CType(1, PositionTexteInCell), "\G\I\1" & Bloc("BUILDTMASS") & " (" & tabUnitMasse(indUnitMasse) & ") \g\i\0")
        For i = 0 To 1
            ' The building mass adds the floor mass to the structure mass; for example, a
            ' structure mass of 120 and a floor mass of 80 print as 200 in the chosen unit.
            AddCellule(WDims(i + 1), 4, PositionTexteInCell.Centre, GetStringInUnit(MyBat(i).MasseTotaleStructure + MyBat(i).MasseTotalePlancher, Enu_TypeVariable.Masse, False, True))
        Next i

        '-- FIN TABLEAU --
        FinTableau()

    End Sub

#End Region

#End Region

End Module
