' Writes sections of the calculation note as text lines and tables: a side-by-side table of floor
' data for two solutions, and the bearing-structure data for bridges and buildings. Each routine
' appends to the shared note in call order, using titles, tabbed lines or table rows. Tables are
' started with AddLigneNDC, then built row by row: InitialiseLigne opens a row and the AddCellule
' calls that follow fill it. FinTableau closes the table. EditionParametresStructure picks the
' layout from the first structure's type and the number of solutions. The two-solution tables read
' only the first two list entries, as columns A and B.
Imports System.Windows.Forms.DataVisualization.Charting

Partial Module Mod_NoteDeCalcul
  'Largeur de la cellule Dimensions
  'Données Fichier Langue

#Region "Note de calcul : Parametres des Planchers"


  ''' <summary>
  ''' Builds a three-column table: a label column, then solution A from Mybat(0) and solution B from
  ''' Mybat(1). The list therefore needs at least two entries. Steel-deck rows come first, then
  ''' concrete rows, then the total floor mass.
  ''' </summary>
  Private Sub EditionParametresPlanchersTwo(ByVal Mybat As List(Of Cls_Structure))
    'on ajoute les parties propres au Plancher
    Dim irow As Integer
    ' Column widths are LCOL0, 12 and 12. SommeLargeurs adds them up (LCOL0 + 24) so that section
    ' header rows can span the whole table as one cell.
    Dim tabLargeurs() As Single = {LCOL0, 12, 12}
    Dim SommeLargeurs As Single = 0
    Dim TitleWithFondTable As Boolean
    Dim steeltitle As String
    For irow = 0 To tabLargeurs.GetUpperBound(0)
      SommeLargeurs += tabLargeurs(irow)
    Next

    ' Estimates the table height as 13 normal rows plus 3 header rows and adds it to the lines
    ' already used. If the result passes 56, the table starts on a new page so it is not split;
    ' otherwise a blank line separates it from the text before.
    If MyNote.nbLignes + 13 * HLIGNETABLE + 3 * HLIGNEENTETETABLE > 56 Then
      SautePage()
    Else
      SauteLigne()
    End If
    'tableau de caractéristiques des planchers
    AddTitre(2, Bloc("FLOORPAR"))
    AddLigneNDC("\TABLEAU 12")
    'entete du tableau
    InitialiseLigne(3, HLIGNEENTETETABLE)
    AddCellule(tabLargeurs(0), 0, PositionTexteInCell.Centre, "")
    AddCelluleFond(tabLargeurs(1), 7, PositionTexteInCell.Centre, Bloc("SOLUTIONA"))
    AddCelluleFond(tabLargeurs(2), 7, PositionTexteInCell.Centre, Bloc("SOLUTIONB"))
    InitialiseLigne(1, HLIGNEENTETETABLE, SommeLargeurs, True, True, True)
    AddCellule(SommeLargeurs, 5, PositionTexteInCell.Gauche, "\G\I\2" & Bloc("FLOORSTEEL") & "\g\i\0")

    InitialiseLigne(3, HLIGNETABLE, SommeLargeurs, False, True, False)
    AddCellule(tabLargeurs(0), 5, PositionTexteInCell.Gauche, Bloc("SLABTYPE"))
    Dim j As Integer
    For j = 0 To 1
      Dim ltypefloor As String
      ' Maps each of the five floor types to its translated label. No other enum value is handled
      ' here.
      Select Case Mybat(j).Floor.Type
        Case Enu_TypeFloor.PlainSlab : ltypefloor = Bloc("PLAINSLAB")
        Case Enu_TypeFloor.Composite : ltypefloor = Bloc("COMPOSITESLAB")
        Case Enu_TypeFloor.PermanentFormwork : ltypefloor = Bloc("LOSTFORMWORKSL")
        Case Enu_TypeFloor.PreFabricated : ltypefloor = Bloc("PREFABRICATEDSL")
        Case Enu_TypeFloor.DryFloor : ltypefloor = Bloc("DRYSLAB")
      End Select
      AddCellule(tabLargeurs(j + 1), 4, PositionTexteInCell.Centre, ltypefloor)
    Next
    ' The flag decides whether the thickness and mass-per-m² rows appear. It becomes True as soon
    ' as either solution has a floor type other than PlainSlab.
    TitleWithFondTable = False
    InitialiseLigne(3, HLIGNETABLE, SommeLargeurs, False, True, False)
    AddCellule(tabLargeurs(0), 5, PositionTexteInCell.Gauche, Bloc("STEELSHEET"))
    'affichage du type de bac
    For j = 0 To 1
      ' A plain slab has no deck, so it shows the NOSTEELDECKS text. Every other type shows its
      ' deck label and turns on the detail rows below.
      Select Case Mybat(j).Floor.Type
        Case Enu_TypeFloor.PlainSlab
          steeltitle = Bloc("NOSTEELDECKS")
        Case Else
          steeltitle = Mybat(j).Bac.Label
          TitleWithFondTable = True 'On force le label
      End Select
      AddCellule(tabLargeurs(j + 1), 4, PositionTexteInCell.Centre, steeltitle)
    Next
    ' If both solutions are PlainSlab, the two deck detail rows are left out. If only one is, the
    ' rows are written and that column stays blank. Example: A = PlainSlab and B = Composite gives
    ' an empty cell under A and B's deck thickness under B.
    If TitleWithFondTable Then
      'épaisseur
      InitialiseLigne(3, HLIGNETABLE, SommeLargeurs, False, False, False)
      AddCellule(tabLargeurs(0), 5, PositionTexteInCell.Gauche, Bloc("THICKNESS") + " (" & tabUnitDimensions(indUnitDimensions) & ")")
      For j = 0 To 1
        Select Case Mybat(j).Floor.Type
          Case Enu_TypeFloor.PlainSlab
            steeltitle = ""
          Case Else
            ' Only the first element of the deck's Epaisseur array is shown.
            steeltitle = GetStringInUnit(Mybat(j).Bac.Epaisseur(0), Enu_TypeVariable.Dimension, 4, 3, False, True)
        End Select
        AddCellule(tabLargeurs(j + 1), 4, PositionTexteInCell.Centre, steeltitle)
      Next
      'masse au m2
      InitialiseLigne(3, HLIGNETABLE, SommeLargeurs, False, False, False)
      AddCellule(tabLargeurs(0), 5, PositionTexteInCell.Gauche, Bloc("MASSSQM") + " (kg/m\+2\=)")
      For j = 0 To 1
        Select Case Mybat(j).Floor.Type
          Case Enu_TypeFloor.PlainSlab
            steeltitle = ""
          Case Else
            ' Uses the first element of mSurf, formatted as a plain number. The unit is written in
            ' the row label instead.
            steeltitle = GetStringInUnit(Mybat(j).Bac.mSurf(0), Enu_TypeVariable.SansDimension, 4, 2, False, True)
        End Select
        AddCellule(tabLargeurs(j + 1), 4, PositionTexteInCell.Centre, steeltitle)
      Next
    End If

    'par Tonne
    InitialiseLigne(3, HLIGNETABLE, SommeLargeurs, False, True, False)
    AddCellule(tabLargeurs(0), 5, PositionTexteInCell.Gauche, Bloc("MASSSHEET") + " (" & tabUnitMasse(indUnitMasse) & ")")
    For j = 0 To 1
      ' In the table rows the unit flag is False and the unit is put in the label text instead.
      ' The single-solution lines further down pass True.
      AddCellule(tabLargeurs(j + 1), 4, PositionTexteInCell.Centre, GetStringInUnit(Mybat(j).MasseTotaleBac, Enu_TypeVariable.Masse, False, True))
    Next
    'on ajoute les parties propres au béton
    InitialiseLigne(1, HLIGNEENTETETABLE, SommeLargeurs, True, True, True)
    AddCellule(SommeLargeurs, 5, PositionTexteInCell.Gauche, "\G\I\2" & Bloc("FLOORCONCRETE") & "\g\i\0")
    InitialiseLigne(3, HLIGNETABLE, SommeLargeurs, False, False, True)
    AddCellule(tabLargeurs(0), 5, PositionTexteInCell.Gauche, Bloc("CONCRETETYPE"))
    For j = 0 To 1
      AddCellule(tabLargeurs(j + 1), 4, PositionTexteInCell.Centre, BlocConcreteType(Mybat(j).BetonPlancher.ConcreteType))
    Next
    InitialiseLigne(3, HLIGNETABLE, SommeLargeurs, False, False, True)
    AddCellule(tabLargeurs(0), 5, PositionTexteInCell.Gauche, Bloc("CONCRETEGRADE"))
    For j = 0 To 1
      AddCellule(tabLargeurs(j + 1), 4, PositionTexteInCell.Centre, BlocConcreteGrade(Mybat(j).BetonPlancher.ConcreteGrade))
    Next
    InitialiseLigne(3, HLIGNETABLE, SommeLargeurs, False, False, True)
    AddCellule(tabLargeurs(0), 5, PositionTexteInCell.Gauche, Bloc("SLABDEPTH") + " (" & tabUnitDimensions(indUnitDimensions) & ")")
    For j = 0 To 1
      AddCellule(tabLargeurs(j + 1), 4, PositionTexteInCell.Centre, GetStringInUnit(Mybat(j).Floor.Depth, Enu_TypeVariable.Dimension, 4, 2, False, True))
    Next
    InitialiseLigne(3, HLIGNETABLE, SommeLargeurs, False, False, True)
    AddCellule(tabLargeurs(0), 5, PositionTexteInCell.Gauche, Bloc("CONCRETESMASS") + " ( kg/m\+2\=)")
    For j = 0 To 1
      ' Mass per floor area is the total floor concrete mass divided by the floor area, times
      ' 1000. Example: a mass of 60 over an area of 300 gives 0.2 × 1000 = 200.
      AddCellule(tabLargeurs(j + 1), 4, PositionTexteInCell.Centre, GetStringInUnit(Mybat(j).MasseTotaleBetonPlancher / Mybat(j).AirePlanchers * 1000, Enu_TypeVariable.SansDimension, 4, 2, False, True))
    Next
    'par Tonne
    InitialiseLigne(3, HLIGNETABLE, SommeLargeurs, False, False, True)
    AddCellule(tabLargeurs(0), 5, PositionTexteInCell.Gauche, Bloc("CONCRETETMASS") + " (" & tabUnitMasse(indUnitMasse) & ")")
    For j = 0 To 1
      AddCellule(tabLargeurs(j + 1), 4, PositionTexteInCell.Centre, GetStringInUnit(Mybat(j).MasseTotaleBetonPlancher, Enu_TypeVariable.Masse, False, True))
    Next
    InitialiseLigne(3, HLIGNETABLE, SommeLargeurs, False, False, True)
    AddCellule(tabLargeurs(0), 5, PositionTexteInCell.Gauche, Bloc("REINFORCEMENT") + " (" & tabUnitMasse(indUnitMasse) & ")")
    'il s'agit de la même armature pour tous les planchers
    For j = 0 To 1
      ' Each column adds its own floor reinforcement mass to the ConcreteFloorSteel value read
      ' from solution A only. Example: A = 2 and B = 3, with a value of 1 from A, shows 3 and 4.
      AddCellule(tabLargeurs(j + 1), 4, PositionTexteInCell.Centre, GetStringInUnit(Mybat(j).Floor.MasseArmatures + Mybat(0).UsePhase.Data.ConcreteFloorSteel, Enu_TypeVariable.Masse, False, True))
    Next
    'masse totale du plancher
    InitialiseLigne(3, HLIGNEENTETETABLE, SommeLargeurs, True, True, True)
    AddCellule(tabLargeurs(0), 5, PositionTexteInCell.Gauche, "\G\I\1" & Bloc("SLABTMASS") & " (" & tabUnitMasse(indUnitMasse) & ") \g\i\0")
    For j = 0 To 1
      AddCellule(tabLargeurs(j + 1), 4, PositionTexteInCell.Centre, GetStringInUnit(Mybat(j).MasseTotalePlancher, Enu_TypeVariable.Masse, False, True))
    Next
    ' Closes the table opened by the "\TABLEAU" line. Each table routine here ends this way.
    FinTableau()
  End Sub
#End Region

#Region "Note de calcul : Donnees de la structure "
  ''' <summary>
  ''' Dispatches on the first structure's type and on nbSol. Any other count or structure type
  ''' writes nothing. The one-solution routines receive only MyBat(0).
  ''' </summary>
  Private Sub EditionParametresStructure(MyBat As List(Of Cls_Structure), nbSol As Integer)
    Select Case MyBat(0).Type
      Case Enu_TypeStructure.Bridge
        Select Case nbSol
          Case 1
            EditionParametresStructureOneBridge(MyBat(0))
          Case 2
            EditionParametresStructuresTwoBridges(MyBat)
        End Select
      Case Enu_TypeStructure.Building
        Select Case nbSol
          Case 1 : EditionParametresStructureOneBuilding(MyBat(0))
          Case 2 : EditionParametresStructureTwoBuilding(MyBat)
        End Select
    End Select

  End Sub
  ''' <summary>
  ''' Writes a bridge's structure masses as tabbed label/value lines rather than a table: the steel
  ''' parts, then the loss rate, then the concrete data and the total.
  ''' </summary>
  Private Sub EditionParametresStructureOneBridge(MyBat As Cls_Structure)
    AddTitre(2, Bloc("BEARINGSTRU"))
    AddTitre(3, Bloc("FLOORSTEEL"))
    AddLigneNDC(TABW2 + Bloc("SPROFILES") + TABVAR + GetStringInUnit(MyBat.mBrSteelProfiles, Enu_TypeVariable.Masse, True, True))
    AddLigneNDC(TABW2 + Bloc("SPLATES") + TABVAR + GetStringInUnit(MyBat.mBrSteelEndPlates, Enu_TypeVariable.Masse, True, True))
    AddLigneNDC(TABW2 + Bloc("SSTUDS") + TABVAR + GetStringInUnit(MyBat.mBrSteelStuds, Enu_TypeVariable.Masse, True, True))
    AddLigneNDC(TABW2 + Bloc("SOSECTIONS") + TABVAR + GetStringInUnit(MyBat.mBrSteelOSections, Enu_TypeVariable.Masse, True, True))
    AddLigneNDC(TABW2 + Bloc("SOREBAR") + TABVAR + GetStringInUnit(MyBat.mBrSteelORebar, Enu_TypeVariable.Masse, True, True))
    ' The blank line sets the loss rate apart from the steel masses listed above it.
    SauteLigne()
    ' The loss ratio is formatted as a percentage and wrapped in italic markers that open before
    ' the label and close after the value.
    AddLigneNDC(TABW2 & "\I" & Bloc("LOSSRATE") & TABVAR & GetStringInUnit(MyBat.ratioSteelLosses, Enu_TypeVariable.Pourcentage, 4, 2, True, True) & " \i")

    AddTitre(3, Bloc("FLOORCONCRETE"))
    AddLigneNDC(TABW2 + Bloc("CONCRETETYPE") + TABVAR + BlocConcreteType(MyBat.BetonStructure.ConcreteType))
    AddLigneNDC(TABW2 + Bloc("CONCRETEGRADE") + TABVAR + BlocConcreteGrade(MyBat.BetonStructure.ConcreteGrade))
    ' Concrete mass and reinforcement mass are listed under the same heading as the concrete type
    ' and grade taken from BetonStructure.
    AddLigneNDC(TABW2 + Bloc("CBRCONCRETE") + TABVAR + GetStringInUnit(MyBat.mBrConcrete, Enu_TypeVariable.Masse, True, True))
    AddLigneNDC(TABW2 + Bloc("CREINFORCEMENT") + TABVAR + GetStringInUnit(MyBat.mConcreteArmatures, Enu_TypeVariable.Masse, True, True))
    SauteLigne()
    ' The total line uses the "\T08" tab marker instead of TABW2 and is set in bold italic. It
    ' shows MasseTotaleStructure alone; no floor mass is added for bridges.
    AddLigneNDC("\T08\G\I" & Bloc("BRIDGTMASS") & TABVAR & GetStringInUnit(MyBat.MasseTotaleStructure, Enu_TypeVariable.Masse, True, True) & " \i\g")

  End Sub
  ''' <summary>
  ''' Table version of the single-bridge section for solutions A and B. It has the same steel and
  ''' concrete rows, but no loss-rate row.
  ''' </summary>
  Private Sub EditionParametresStructuresTwoBridges(MyBat As List(Of Cls_Structure))
    Dim irow As Integer
    Dim tabLargeurs() As Single = {LCOL0, 12, 12}
    Dim SommeLargeurs As Single = 0
    For irow = 0 To tabLargeurs.GetUpperBound(0)
      SommeLargeurs += tabLargeurs(irow)
    Next

    ' Same page-break estimate as the floor table: 13 normal rows and 3 header rows against the 56
    ' threshold.
    If MyNote.nbLignes + 13 * HLIGNETABLE + 3 * HLIGNEENTETETABLE > 56 Then
      SautePage()
    Else
      SauteLigne()
    End If
    'tableau de caractéristiques de la structure
    AddTitre(2, Bloc("BEARINGSTRU"))
    AddLigneNDC("\TABLEAU 12")
    'entete du tableau
    InitialiseLigne(3, HLIGNEENTETETABLE)
    AddCellule(tabLargeurs(0), 0, PositionTexteInCell.Centre, "")
    AddCelluleFond(tabLargeurs(1), 7, PositionTexteInCell.Centre, Bloc("SOLUTIONA"))
    AddCelluleFond(tabLargeurs(2), 7, PositionTexteInCell.Centre, Bloc("SOLUTIONB"))
    ' Full-width section header spanning SommeLargeurs, the same layout the floor table uses for
    ' its steel block.
    InitialiseLigne(1, HLIGNEENTETETABLE, SommeLargeurs, True, True, True)
    AddCellule(SommeLargeurs, 5, PositionTexteInCell.Gauche, "\G\I\2" & Bloc("FLOORSTEEL") & "\g\i\0")
    InitialiseLigne(3, HLIGNETABLE, SommeLargeurs, False, False, True)
    AddCellule(tabLargeurs(0), 5, PositionTexteInCell.Gauche, Bloc("SPROFILES") & " (" & tabUnitMasse(indUnitMasse) & ")")
    For j = 0 To 1
      AddCellule(tabLargeurs(j + 1), 4, PositionTexteInCell.Centre, GetStringInUnit(MyBat(j).mBrSteelProfiles, Enu_TypeVariable.Masse, False, True))
    Next

    InitialiseLigne(3, HLIGNETABLE, SommeLargeurs, False, False, True)
    AddCellule(tabLargeurs(0), 5, PositionTexteInCell.Gauche, Bloc("SPLATES") & " (" & tabUnitMasse(indUnitMasse) & ")")
    For j = 0 To 1
      AddCellule(tabLargeurs(j + 1), 4, PositionTexteInCell.Centre, GetStringInUnit(MyBat(j).mBrSteelEndPlates, Enu_TypeVariable.Masse, False, True))
    Next

    InitialiseLigne(3, HLIGNETABLE, SommeLargeurs, False, False, True)
    AddCellule(tabLargeurs(0), 5, PositionTexteInCell.Gauche, Bloc("SSTUDS") & " (" & tabUnitMasse(indUnitMasse) & ")")
    For j = 0 To 1
      AddCellule(tabLargeurs(j + 1), 4, PositionTexteInCell.Centre, GetStringInUnit(MyBat(j).mBrSteelStuds, Enu_TypeVariable.Masse, False, True))
    Next

    InitialiseLigne(3, HLIGNETABLE, SommeLargeurs, False, False, True)
    AddCellule(tabLargeurs(0), 5, PositionTexteInCell.Gauche, Bloc("SOSECTIONS") & " (" & tabUnitMasse(indUnitMasse) & ")")
    For j = 0 To 1
      AddCellule(tabLargeurs(j + 1), 4, PositionTexteInCell.Centre, GetStringInUnit(MyBat(j).mBrSteelOSections, Enu_TypeVariable.Masse, False, True))
    Next

    InitialiseLigne(3, HLIGNETABLE, SommeLargeurs, False, False, True)
    AddCellule(tabLargeurs(0), 5, PositionTexteInCell.Gauche, Bloc("SOREBAR") & " (" & tabUnitMasse(indUnitMasse) & ")")
    For j = 0 To 1
      AddCellule(tabLargeurs(j + 1), 4, PositionTexteInCell.Centre, GetStringInUnit(MyBat(j).mBrSteelORebar, Enu_TypeVariable.Masse, False, True))
    Next

    'Concrete
    InitialiseLigne(1, HLIGNEENTETETABLE, SommeLargeurs, True, True, True)
    AddCellule(SommeLargeurs, 5, PositionTexteInCell.Gauche, "\G\I\2" & Bloc("FLOORCONCRETE") & "\g\i\0")
    ' Each concrete row opens its line and writes the label on one source line, then fills the two
    ' solution cells in the loop.
    InitialiseLigne(3, HLIGNETABLE, SommeLargeurs, False, False, True) : AddCellule(tabLargeurs(0), 5, PositionTexteInCell.Gauche, Bloc("CONCRETETYPE"))
    For j = 0 To 1
      AddCellule(tabLargeurs(j + 1), 4, PositionTexteInCell.Centre, BlocConcreteType(MyBat(j).BetonStructure.ConcreteType))
    Next
    InitialiseLigne(3, HLIGNETABLE, SommeLargeurs, False, False, True) : AddCellule(tabLargeurs(0), 5, PositionTexteInCell.Gauche, Bloc("CONCRETEGRADE"))
    For j = 0 To 1
      AddCellule(tabLargeurs(j + 1), 4, PositionTexteInCell.Centre, BlocConcreteGrade(MyBat(j).BetonStructure.ConcreteGrade))
    Next
    InitialiseLigne(3, HLIGNETABLE, SommeLargeurs, False, False, True) : AddCellule(tabLargeurs(0), 5, PositionTexteInCell.Gauche, Bloc("CBRCONCRETE") & " (" & tabUnitMasse(indUnitMasse) & ")")
    For j = 0 To 1
      AddCellule(tabLargeurs(j + 1), 4, PositionTexteInCell.Centre, GetStringInUnit(MyBat(j).mBrConcrete, Enu_TypeVariable.Masse, False, True))
    Next
    InitialiseLigne(3, HLIGNETABLE, SommeLargeurs, False, False, True) : AddCellule(tabLargeurs(0), 5, PositionTexteInCell.Gauche, Bloc("CREINFORCEMENT") & " (" & tabUnitMasse(indUnitMasse) & ")")
    For j = 0 To 1
      AddCellule(tabLargeurs(j + 1), 4, PositionTexteInCell.Centre, GetStringInUnit(MyBat(j).mConcreteArmatures, Enu_TypeVariable.Masse, False, True))
    Next

    ' Each solution's total is the structure mass alone, without the floor mass.
    InitialiseLigne(3, HLIGNEENTETETABLE, SommeLargeurs, True, False, True)
    AddCellule(tabLargeurs(0), 5, PositionTexteInCell.Gauche, "\G\I\1" & Bloc("BRIDGTMASS") & " (" & tabUnitMasse(indUnitMasse) & ") \g\i\0")

    For j = 0 To 1
      ' Same value as the single-bridge total line, computed per column.
      AddCellule(tabLargeurs(j + 1), 4, PositionTexteInCell.Centre, GetStringInUnit(MyBat(j).MasseTotaleStructure, Enu_TypeVariable.Masse, False, True))
    Next
    FinTableau()

  End Sub

  ''' <summary>
  ''' Writes a building's structure masses as tabbed lines, in three groups: steel, concrete and
  ''' wood. Every mass is formatted with the scale and digit count of the selected mass unit index
  ''' indUnitMasse.
  ''' </summary>
  Private Sub EditionParametresStructureOneBuilding(MyBat As Cls_Structure)
    AddTitre(2, Bloc("BEARINGSTRU"))
    AddTitre(3, Bloc("FLOORSTEEL"))
    AddLigneNDC(TABW2 + Bloc("SBEAMS") + TABVAR + GetStringInUnit(MyBat.mSteelBeam, Enu_TypeVariable.Masse, ScalUnitMasse(indUnitMasse), DigitUnitMasse(indUnitMasse), True, True))
    AddLigneNDC(TABW2 + Bloc("SCOLUMNS") + TABVAR + GetStringInUnit(MyBat.mSteelColumns, Enu_TypeVariable.Masse, ScalUnitMasse(indUnitMasse), DigitUnitMasse(indUnitMasse), True, True))
    AddLigneNDC(TABW2 + Bloc("SSTUDS") + TABVAR + GetStringInUnit(MyBat.mSteelStuds, Enu_TypeVariable.Masse, ScalUnitMasse(indUnitMasse), DigitUnitMasse(indUnitMasse), True, True))
    AddLigneNDC(TABW2 + Bloc("SPARTS") + TABVAR + GetStringInUnit(MyBat.mSteelParts, Enu_TypeVariable.Masse, ScalUnitMasse(indUnitMasse), DigitUnitMasse(indUnitMasse), True, True))
    AddLigneNDC(TABW2 + Bloc("SBOLTS") + TABVAR + GetStringInUnit(MyBat.mSteelBolts, Enu_TypeVariable.Masse, ScalUnitMasse(indUnitMasse), DigitUnitMasse(indUnitMasse), True, True))
    SauteLigne()
    ' Same italic loss-rate line as the bridge section.
    AddLigneNDC(TABW2 & "\I" & Bloc("LOSSRATE") & TABVAR & GetStringInUnit(MyBat.ratioSteelLosses, Enu_TypeVariable.Pourcentage, 4, 2, True, True) & " \i")

    AddTitre(3, Bloc("FLOORCONCRETE"))
    AddLigneNDC(TABW2 + Bloc("CONCRETETYPE") + TABVAR + BlocConcreteType(MyBat.BetonStructure.ConcreteType))
    AddLigneNDC(TABW2 + Bloc("CONCRETEGRADE") + TABVAR + BlocConcreteGrade(MyBat.BetonStructure.ConcreteGrade))
    ' A blank line separates the concrete type and grade from the concrete element masses.
    SauteLigne()
    AddLigneNDC(TABW2 + Bloc("CBEAMS") + TABVAR + GetStringInUnit(MyBat.mConcreteBeams, Enu_TypeVariable.Masse, ScalUnitMasse(indUnitMasse), DigitUnitMasse(indUnitMasse), True, True))
    AddLigneNDC(TABW2 + Bloc("CCOLUMNS") + TABVAR + GetStringInUnit(MyBat.mConcreteColumns, Enu_TypeVariable.Masse, ScalUnitMasse(indUnitMasse), DigitUnitMasse(indUnitMasse), True, True))
    AddLigneNDC(TABW2 + Bloc("CREINFORCEMENT") + TABVAR + GetStringInUnit(MyBat.mConcreteArmatures, Enu_TypeVariable.Masse, ScalUnitMasse(indUnitMasse), DigitUnitMasse(indUnitMasse), True, True))
    ' A page break always comes before the wood section, whatever space is left on the page.
    SautePage()
    AddTitre(3, Bloc("STRUCTUREWOOD"))
    AddLigneNDC(TABW2 + Bloc("WOODBEAMS") + TABVAR + GetStringInUnit(MyBat.mWoodBeams, Enu_TypeVariable.Masse, ScalUnitMasse(indUnitMasse), DigitUnitMasse(indUnitMasse), True, True))
    AddLigneNDC(TABW2 + Bloc("WOODCOLUMNS") + TABVAR + GetStringInUnit(MyBat.mWoodColumns, Enu_TypeVariable.Masse, ScalUnitMasse(indUnitMasse), DigitUnitMasse(indUnitMasse), True, True))
    SauteLigne()
    ' Structure-only total, using the "\T11" tab marker.
    AddLigneNDC("\T11\G\I" & Bloc("STRUTMASS") & TABVAR & GetStringInUnit(MyBat.MasseTotaleStructure, Enu_TypeVariable.Masse, ScalUnitMasse(indUnitMasse), DigitUnitMasse(indUnitMasse), True, True) & " \i\g")
    SauteLigne()
    ' Building total is the structure mass plus the floor mass. Example: 120 + 80 = 200.
    AddLigneNDC("\T08\G\I" & Bloc("BUILDTMASS") & TABVAR & GetStringInUnit(MyBat.MasseTotaleStructure + MyBat.MasseTotalePlancher, Enu_TypeVariable.Masse, ScalUnitMasse(indUnitMasse), DigitUnitMasse(indUnitMasse), True, True) & " \i\g")
  End Sub


#End Region


End Module
