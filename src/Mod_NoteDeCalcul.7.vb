' Writes two parts of the calculation note through the shared line, cell and page helpers. The
' first is an appendix of the per-impact parameters used by a structure, split into four tables of
' six impact columns. The second is one results section per impact type, covering one structure or
' a comparison of two. EditionParameter runs TableauImpactParameter four times, and each call
' builds its table row by row: InitialiseLigne opens a row, AddCellule or AddCelluleFond fill it,
' and FinTableau closes the table. EditionResultats only prints a section when the impact has a
' non-zero value in at least one module, and it picks the single or comparison layout from
' NbSolutions and the structure type.
Imports DRATATIA.Mod_Declarations
Imports DRATATIA.Mod_Evaluation

Partial Module Mod_NoteDeCalcul

#Region "Paramètres de calcul"

    ''' <summary>
    ''' Prints one parameter table whose data columns are impact indices kdeb to kfin. Each numbered
    ''' row shows a single field of each impact's parametre object, formatted for that impact, and
    ''' banner rows spanning the whole width group the rows into sections.
    ''' </summary>
    Private Sub TableauImpactParameter(ByVal MyBat As Cls_Structure, ByVal kdeb As Integer, ByVal kfin As Integer)

        ' Holds the column widths. Index 0 is the label column and indices kdeb..kfin are the data
        ' columns, while indices below kdeb exist only so the same i can index both this array and
        ' the impact lists.
        Dim VectEP(kfin) As Single
        ' Gives each impact type the numeric format for its values: "0.0E00" for scientific
        ' notation, "0.00" or "0.0" for fixed decimals. It holds 24 keys, one for each column
        ' printed across the four calls in EditionParameter, and Item throws if a column's impact
        ' type is not among them.
        Dim DicRes As New Dictionary(Of Enu_TypeImpact, String)
        Dim HLTABLE As Single

        ' Every row of this table, banners included, uses this same line height.
        HLTABLE = HLIGNETABLE

        DicRes.Clear()
        DicRes.Add(Enu_TypeImpact.GWP2, "0.00")
        DicRes.Add(Enu_TypeImpact.ODP, "0.0E00")

        DicRes.Add(Enu_TypeImpact.AP, "0.0E00")
        DicRes.Add(Enu_TypeImpact.EP, "0.0E00")
        DicRes.Add(Enu_TypeImpact.POCP, "0.0E00")
        DicRes.Add(Enu_TypeImpact.APD_ELEM, "0.0E00")
        DicRes.Add(Enu_TypeImpact.APD_FOSSIL, "0.00")

        DicRes.Add(Enu_TypeImpact.REN_PED_EXCL_RAW, "0.00")
        DicRes.Add(Enu_TypeImpact.REN_PED_RAW, "0.00")
        DicRes.Add(Enu_TypeImpact.REN_PED, "0.00")
        DicRes.Add(Enu_TypeImpact.NON_REN_PED_EXCL_RAW, "0.00")
        DicRes.Add(Enu_TypeImpact.NON_REN_PED_RAW, "0.00")
        DicRes.Add(Enu_TypeImpact.NON_REN_PED, "0.00")
        DicRes.Add(Enu_TypeImpact.SEC_MAT, "0.00")
        DicRes.Add(Enu_TypeImpact.REN_SEC_FUELS, "0.00")
        DicRes.Add(Enu_TypeImpact.NON_REN_SEC_FUELS, "0.00")
        DicRes.Add(Enu_TypeImpact.NET_WATER, "0.0E00")

        DicRes.Add(Enu_TypeImpact.HAZARD_WASTE, "0.0E00")
        DicRes.Add(Enu_TypeImpact.NON_HAZARD_WASTE, "0.00")
        DicRes.Add(Enu_TypeImpact.RAD_WASTE, "0.0E00")
        DicRes.Add(Enu_TypeImpact.COMP_REUSE, "0.0")
        DicRes.Add(Enu_TypeImpact.MAT_RECYCL, "0.0")
        DicRes.Add(Enu_TypeImpact.MAT_ENRG, "0.0")
        DicRes.Add(Enu_TypeImpact.EXP_ENERG, "0.0")

        'Debut affichage
        Dim i As Integer
        Dim somme As Single
        Dim j As Integer

        Dim TypeImpact As Enu_TypeImpact
        Dim MyImpact As List(Of Class_Impact)
        Dim VectImpact As List(Of Enu_TypeImpact)

        Dim NbCol As Integer

        ' One label column plus one column per impact. For kdeb=1 and kfin=6 this gives 2+6-1 = 7.
        NbCol = 2 + kfin - kdeb

        VectEP(0) = 10
        ' Zeroes the widths of columns shown in earlier tables, so they add nothing to somme.
        For i = 1 To kdeb - 1
            VectEP(i) = 0
        Next i

        For i = kdeb To kfin
            VectEP(i) = 11
        Next i

        ' Total width of the table, used by the single-cell banner rows so they span every column.
        ' For kdeb=7 and kfin=12: 10 + 6*11 = 76, the same as for every six-column call.
        somme = 0

        For j = 0 To VectEP.Count - 1
            somme = somme + VectEP(j)
        Next j

        MyImpact = New List(Of Class_Impact)
        VectImpact = New List(Of Enu_TypeImpact)
        MyImpact.Clear()
        VectImpact.Clear()

        ' Collects every Enu_TypeImpact value in declaration order, together with its Class_Impact
        ' from the structure. The two lists stay index-aligned, so MyImpact(k) and VectImpact(k)
        ' describe the same impact. GetType works on the unassigned loop variable because it is an
        ' enum value type.
        For Each TypeImpact In [Enum].GetValues(TypeImpact.GetType())
            ' Item throws if the structure's ListImpact lacks an entry for any enum value, so the
            ' structure must hold all of them.
            MyImpact.Add(MyBat.ListImpact.Item(TypeImpact))
            VectImpact.Add(TypeImpact)
        Next

        ' Emits the table marker line before any row is started.
        AddLigneNDC("\TABLEAU 10")

        ' The header row pairs the index caption with each impact's abbreviation. Column i reads
        ' list position i+1, so column 1 is the enum's third value and the first two values are
        ' never shown here.
        InitialiseLigne(NbCol, HLTABLE)
        AddCellule(VectEP(0), 7, PositionTexteInCell.CentreBas, BlocRes.Item("INDICE"))
        For i = kdeb To kfin
            AddCelluleFond(VectEP(i), 7, PositionTexteInCell.Centre, MyImpact(i + 1).parametre.LabelAbbreviation)
        Next

        InitialiseLigne(NbCol, HLTABLE)
        AddCellule(VectEP(0), 13, PositionTexteInCell.Centre, "")
        For i = kdeb To kfin
            ' tabUnit is read at i-1, one position lower than the impact lists, so column 1 takes
            ' its unit from tabUnit(0). Each unit is printed per tonne.
            AddCelluleFond(VectEP(i), 13, PositionTexteInCell.Centre, tabUnit(i - 1) + " / t")
        Next

        ' A one-cell row as wide as somme acts as a section banner. The label comes from BlocRes,
        ' wrapped in the note's text formatting codes.
        InitialiseLigne(1, HLTABLE)
        AddCelluleFond(somme, 15, PositionTexteInCell.Centre, "\G\1" + BlocRes.Item("IFGLOBAL") + "\g\0")


        InitialiseLigne(NbCol, HLTABLE)
        ' Each data row starts with its row number in the label column. Every value cell is
        ' formatted with the DicRes pattern of that column's impact, looked up through VectImpact
        ' at the same i+1 position as the value.
        AddCellule(VectEP(0), 13, PositionTexteInCell.Droite, "1")
        For i = kdeb To kfin
            AddCellule(VectEP(i), 12, PositionTexteInCell.Centre, Format(MyImpact(i + 1).parametre.GLOSteelRebar, DicRes.Item(VectImpact(i + 1))))
        Next

        InitialiseLigne(NbCol, HLTABLE)
        AddCellule(VectEP(0), 13, PositionTexteInCell.Droite, "2")
        For i = kdeb To kfin
            AddCellule(VectEP(i), 12, PositionTexteInCell.Centre, Format(MyImpact(i + 1).parametre.GLOValueScrapWorldsteel, DicRes.Item(VectImpact(i + 1))))
        Next

        InitialiseLigne(1, HLTABLE)
        AddCelluleFond(somme, 15, PositionTexteInCell.Centre, "\G\1" + BlocRes.Item("IFEUROPE") + "\g\0")
        InitialiseLigne(NbCol, HLTABLE)
        AddCellule(VectEP(0), 13, PositionTexteInCell.Droite, "3")
        For i = kdeb To kfin
            AddCellule(VectEP(i), 12, PositionTexteInCell.Centre, Format(MyImpact(i + 1).parametre.RERSteelPlate, DicRes.Item(VectImpact(i + 1))))
        Next

        InitialiseLigne(NbCol, HLTABLE)
        AddCellule(VectEP(0), 13, PositionTexteInCell.Droite, "4")
        For i = kdeb To kfin
            AddCellule(VectEP(i), 12, PositionTexteInCell.Centre, Format(MyImpact(i + 1).parametre.RERSteelSections, DicRes.Item(VectImpact(i + 1))))
        Next

        InitialiseLigne(NbCol, HLTABLE)
        AddCellule(VectEP(0), 13, PositionTexteInCell.Droite, "5")
        For i = kdeb To kfin
            AddCellule(VectEP(i), 12, PositionTexteInCell.Centre, Format(MyImpact(i + 1).parametre.RERSteelHotDipGalvanizedWorldsteel, DicRes.Item(VectImpact(i + 1))))
        Next

        InitialiseLigne(NbCol, HLTABLE)
        AddCellule(VectEP(0), 13, PositionTexteInCell.Droite, "6")
        For i = kdeb To kfin
            AddCellule(VectEP(i), 12, PositionTexteInCell.Centre, Format(MyImpact(i + 1).parametre.RERLandfillInertMatter, DicRes.Item(VectImpact(i + 1))))
        Next

        InitialiseLigne(NbCol, HLTABLE)
        AddCellule(VectEP(0), 13, PositionTexteInCell.Droite, "7")
        For i = kdeb To kfin
            AddCellule(VectEP(i), 12, PositionTexteInCell.Centre, Format(MyImpact(i + 1).parametre.EU_27WasteIncinerationWood, DicRes.Item(VectImpact(i + 1))))
        Next

        InitialiseLigne(NbCol, HLTABLE)
        AddCellule(VectEP(0), 13, PositionTexteInCell.Droite, "8")
        For i = kdeb To kfin
            AddCellule(VectEP(i), 12, PositionTexteInCell.Centre, Format(MyImpact(i + 1).parametre.EU_27LandfillWoodProducts, DicRes.Item(VectImpact(i + 1))))
        Next

        InitialiseLigne(NbCol, HLTABLE)
        AddCellule(VectEP(0), 13, PositionTexteInCell.Droite, "9")
        For i = kdeb To kfin
            AddCellule(VectEP(i), 12, PositionTexteInCell.Centre, Format(MyImpact(i + 1).parametre.EU_27ElectricityGridMix, DicRes.Item(VectImpact(i + 1))))
        Next

        InitialiseLigne(NbCol, HLTABLE)
        AddCellule(VectEP(0), 13, PositionTexteInCell.Droite, "10")
        For i = kdeb To kfin
            AddCellule(VectEP(i), 12, PositionTexteInCell.Centre, Format(MyImpact(i + 1).parametre.RERArticulatedLorryTransport, DicRes.Item(VectImpact(i + 1))))
        Next

        InitialiseLigne(NbCol, HLTABLE)
        ' Row 11 passes different second arguments to AddCellule than the rows around it, for both
        ' the label and the value cells.
        AddCellule(VectEP(0), 5, PositionTexteInCell.Droite, "11")
        For i = kdeb To kfin
            AddCellule(VectEP(i), 4, PositionTexteInCell.Centre, Format(MyImpact(i + 1).parametre.AverageEuropeanTransportationSteel, DicRes.Item(VectImpact(i + 1))))
        Next


        InitialiseLigne(1, HLTABLE)
        AddCelluleFond(somme, 15, PositionTexteInCell.Centre, "\G\1" + BlocRes.Item("IFGERMANY") + "\g\0")
        InitialiseLigne(NbCol, HLTABLE)
        AddCellule(VectEP(0), 13, PositionTexteInCell.Droite, "12")
        For i = kdeb To kfin
            AddCellule(VectEP(i), 12, PositionTexteInCell.Centre, Format(MyImpact(i + 1).parametre.DEConcreteC20_25PE, DicRes.Item(VectImpact(i + 1))))
        Next

        InitialiseLigne(NbCol, HLTABLE)
        AddCellule(VectEP(0), 13, PositionTexteInCell.Droite, "13")
        For i = kdeb To kfin
            AddCellule(VectEP(i), 12, PositionTexteInCell.Centre, Format(MyImpact(i + 1).parametre.DEConcreteC30_37PE, DicRes.Item(VectImpact(i + 1))))
        Next


        InitialiseLigne(NbCol, HLTABLE)
        AddCellule(VectEP(0), 13, PositionTexteInCell.Droite, "14")
        For i = kdeb To kfin
            ' The value cells of row 14 use a different second argument from the other value rows.
            AddCellule(VectEP(i), 20, PositionTexteInCell.Centre, Format(MyImpact(i + 1).parametre.DEGluedLaminatedTimberPE, DicRes.Item(VectImpact(i + 1))))
        Next


        InitialiseLigne(1, HLTABLE)
        AddCelluleFond(somme, 15, PositionTexteInCell.Centre, "\G\1" + BlocRes.Item("IFSWISS") + "\g\0")
        InitialiseLigne(NbCol, HLTABLE)
        AddCellule(VectEP(0), 13, PositionTexteInCell.Droite, "15")
        For i = kdeb To kfin
            AddCellule(VectEP(i), 12, PositionTexteInCell.Centre, Format(MyImpact(i + 1).parametre.CHDisposalBuildingConcrete, DicRes.Item(VectImpact(i + 1))))
        Next

        InitialiseLigne(NbCol, HLTABLE)
        AddCellule(VectEP(0), 13, PositionTexteInCell.Droite, "16")
        For i = kdeb To kfin
            AddCellule(VectEP(i), 12, PositionTexteInCell.Centre, Format(MyImpact(i + 1).parametre.CHDisposalBuildingReinforcementSteelDisposal, DicRes.Item(VectImpact(i + 1))))
        Next

        InitialiseLigne(NbCol, HLTABLE)
        AddCellule(VectEP(0), 13, PositionTexteInCell.Droite, "17")
        For i = kdeb To kfin
            AddCellule(VectEP(i), 12, PositionTexteInCell.Centre, Format(MyImpact(i + 1).parametre.CHDisposalBuildingConcretePlant, DicRes.Item(VectImpact(i + 1))))
        Next

        InitialiseLigne(NbCol, HLTABLE)
        AddCellule(VectEP(0), 13, PositionTexteInCell.Droite, "18")
        For i = kdeb To kfin
            AddCellule(VectEP(i), 12, PositionTexteInCell.Centre, Format(MyImpact(i + 1).parametre.CHDisposalBuildingReinforcementSteelPlant, DicRes.Item(VectImpact(i + 1))))
        Next

        InitialiseLigne(NbCol, HLTABLE)
        AddCellule(VectEP(0), 13, PositionTexteInCell.Droite, "19")
        For i = kdeb To kfin
            AddCellule(VectEP(i), 12, PositionTexteInCell.Centre, Format(MyImpact(i + 1).parametre.CHDisposalConcrete, DicRes.Item(VectImpact(i + 1))))
        Next

        InitialiseLigne(NbCol, HLTABLE)
        AddCellule(VectEP(0), 13, PositionTexteInCell.Droite, "20")
        For i = kdeb To kfin
            AddCellule(VectEP(i), 12, PositionTexteInCell.Centre, Format(MyImpact(i + 1).parametre.CHGravelUnspecified, DicRes.Item(VectImpact(i + 1))))
        Next
        InitialiseLigne(NbCol, HLTABLE)
        AddCellule(VectEP(0), 13, PositionTexteInCell.Droite, "21")
        For i = kdeb To kfin
            AddCellule(VectEP(i), 12, PositionTexteInCell.Centre, Format(MyImpact(i + 1).parametre.CHDisposalInertMaterial, DicRes.Item(VectImpact(i + 1))))
        Next

        InitialiseLigne(1, HLTABLE)
        AddCelluleFond(somme, 15, PositionTexteInCell.Centre, "\G\1" + BlocRes.Item("IFOTHER") + "\g\0")
        InitialiseLigne(NbCol, HLTABLE)
        AddCellule(VectEP(0), 13, PositionTexteInCell.Droite, "22")
        For i = kdeb To kfin
            AddCellule(VectEP(i), 12, PositionTexteInCell.Centre, Format(MyImpact(i + 1).parametre.SteelBuildingDemolitionImpact, DicRes.Item(VectImpact(i + 1))))
        Next

        InitialiseLigne(NbCol, HLTABLE)
        AddCellule(VectEP(0), 13, PositionTexteInCell.Droite, "23")
        For i = kdeb To kfin
            AddCellule(VectEP(i), 12, PositionTexteInCell.Centre, Format(MyImpact(i + 1).parametre.CreditWasteIncineration, DicRes.Item(VectImpact(i + 1))))
        Next

        InitialiseLigne(NbCol, HLTABLE)
        AddCellule(VectEP(0), 13, PositionTexteInCell.Droite, "24")
        For i = kdeb To kfin
            AddCellule(VectEP(i), 12, PositionTexteInCell.Centre, Format(MyImpact(i + 1).parametre.CorrLCIA, DicRes.Item(VectImpact(i + 1))))
        Next
        InitialiseLigne(NbCol, HLTABLE)
        AddCellule(VectEP(0), 13, PositionTexteInCell.Droite, "25")
        For i = kdeb To kfin
            AddCellule(VectEP(i), 12, PositionTexteInCell.Centre, Format(MyImpact(i + 1).parametre.TransportTrain, DicRes.Item(VectImpact(i + 1))))
        Next


        InitialiseLigne(NbCol, HLTABLE)
        AddCellule(VectEP(0), 13, PositionTexteInCell.Droite, "26")
        For i = kdeb To kfin
            AddCellule(VectEP(i), 12, PositionTexteInCell.Centre, Format(MyImpact(i + 1).parametre.TransportConcreteTruck, DicRes.Item(VectImpact(i + 1))))
        Next

        InitialiseLigne(1, HLTABLE)
        AddCelluleFond(somme, 15, PositionTexteInCell.Centre, "\G\1" + BlocRes.Item("IFSCRAP") + "\g\0")
        InitialiseLigne(NbCol, HLTABLE)
        AddCellule(VectEP(0), 13, PositionTexteInCell.Droite, "27")
        For i = kdeb To kfin
            AddCellule(VectEP(i), 12, PositionTexteInCell.Centre, Format(MyImpact(i + 1).parametre.ElectricityOutputRecovery, DicRes.Item(VectImpact(i + 1))))
        Next

        InitialiseLigne(NbCol, HLTABLE)
        AddCellule(VectEP(0), 13, PositionTexteInCell.Droite, "28")
        For i = kdeb To kfin
            AddCellule(VectEP(i), 12, PositionTexteInCell.Centre, Format(MyImpact(i + 1).parametre.RERSteelPlateScrapInput, DicRes.Item(VectImpact(i + 1))))
        Next


        InitialiseLigne(NbCol, HLTABLE)
        AddCellule(VectEP(0), 13, PositionTexteInCell.Droite, "29")
        For i = kdeb To kfin
            AddCellule(VectEP(i), 12, PositionTexteInCell.Centre, Format(MyImpact(i + 1).parametre.RERSteelSectionsScrapInput, DicRes.Item(VectImpact(i + 1))))
        Next

        InitialiseLigne(NbCol, HLTABLE)
        AddCellule(VectEP(0), 13, PositionTexteInCell.Droite, "30")
        For i = kdeb To kfin
            AddCellule(VectEP(i), 12, PositionTexteInCell.Centre, Format(MyImpact(i + 1).parametre.RERSteelHotDipGalvanizedWorldsteelScrapInput, DicRes.Item(VectImpact(i + 1))))
        Next

        InitialiseLigne(NbCol, HLTABLE)
        AddCellule(VectEP(0), 13, PositionTexteInCell.Droite, "31")
        For i = kdeb To kfin
            AddCellule(VectEP(i), 12, PositionTexteInCell.Centre, Format(MyImpact(i + 1).parametre.GLOSteelRebarScrapInput, DicRes.Item(VectImpact(i + 1))))
        Next

        InitialiseLigne(1, HLTABLE)
        AddCelluleFond(somme, 15, PositionTexteInCell.Centre, "\G\1" + BlocRes.Item("IFENERGY") + "\g\0")
        InitialiseLigne(NbCol, HLTABLE)
        AddCellule(VectEP(0), 13, PositionTexteInCell.Droite, "32")
        For i = kdeb To kfin
            AddCellule(VectEP(i), 12, PositionTexteInCell.Centre, Format(MyImpact(i + 1).parametre.Electricity, DicRes.Item(VectImpact(i + 1))))
        Next

        InitialiseLigne(NbCol, HLTABLE)
        AddCellule(VectEP(0), 13, PositionTexteInCell.Droite, "33")
        For i = kdeb To kfin
            AddCellule(VectEP(i), 12, PositionTexteInCell.Centre, Format(MyImpact(i + 1).parametre.Solid, DicRes.Item(VectImpact(i + 1))))
        Next

        InitialiseLigne(NbCol, HLTABLE)
        AddCellule(VectEP(0), 13, PositionTexteInCell.Droite, "34")
        For i = kdeb To kfin
            AddCellule(VectEP(i), 12, PositionTexteInCell.Centre, Format(MyImpact(i + 1).parametre.Liquid, DicRes.Item(VectImpact(i + 1))))
        Next

        InitialiseLigne(NbCol, HLTABLE)
        AddCellule(VectEP(0), 13, PositionTexteInCell.Droite, "35")
        For i = kdeb To kfin
            AddCellule(VectEP(i), 12, PositionTexteInCell.Centre, Format(MyImpact(i + 1).parametre.Gas, DicRes.Item(VectImpact(i + 1))))
        Next

        InitialiseLigne(NbCol, HLTABLE)
        AddCellule(VectEP(0), 13, PositionTexteInCell.Droite, "36")
        For i = kdeb To kfin
            AddCellule(VectEP(i), 12, PositionTexteInCell.Centre, Format(MyImpact(i + 1).parametre.NoEnergy, DicRes.Item(VectImpact(i + 1))))
        Next

        ' Closes the table opened by the marker line, so the next call can start a new one.
        FinTableau()
    End Sub

    ''' <summary>
    ''' Prints the parameter appendix: a page with the header block, then four tables that together
    ''' cover impact columns 1 to 24 in groups of six. Each table starts on a new page after a blank
    ''' line.
    ''' </summary>
    Private Sub EditionParameter(ByVal MyBat As Cls_Structure)

        SautePage()
        EnteteTableauImpactParameter()
        SautePage()
        SauteLigne()
        ' Columns 1..6 read impact list positions 2..7. The last call (19..24) reads up to
        ' position 25, so the enum must have at least 26 values.
        TableauImpactParameter(MyBat, 1, 6)
        SautePage()
        SauteLigne()
        TableauImpactParameter(MyBat, 7, 12)
        SautePage()
        SauteLigne()
        TableauImpactParameter(MyBat, 13, 18)
        SautePage()
        SauteLigne()
        TableauImpactParameter(MyBat, 19, 24)

    End Sub

#End Region
#Region "Resultats"

    ''' <summary>
    ''' Prints the result section for one impact type. MyBat(0) is always the reference structure,
    ''' and MyBat(1) is read only when NbSolutions is 2, so the list must then hold at least two
    ''' structures.
    ''' </summary>
    Private Sub EditionResultats(ByVal MyBat As List(Of Cls_Structure), ByVal TypeImpact As Enu_TypeImpact)

        Dim MonImpact As New Class_Impact(TypeImpact)

        ' The Class_Impact created just above is replaced by the one stored in the first
        ' structure; only its label is used, for the title.
        MonImpact = MyBat(0).ListImpact.Item(TypeImpact)

        Dim ImpactA As Double = MyBat(0).GetImpact(TypeImpact, Enu_Phase.ModuleA)
        Dim ImpactB As Double = MyBat(0).GetImpact(TypeImpact, Enu_Phase.ModuleB)
        Dim ImpactC As Double = MyBat(0).GetImpact(TypeImpact, Enu_Phase.ModuleC)
        Dim ImpactD As Double = MyBat(0).GetImpact(TypeImpact, Enu_Phase.ModuleD)
        ' The section is skipped entirely when all four modules of the first structure are exactly
        ' 0 for this impact. No title and no page break are printed in that case.
        If Not ImpactA = 0 Or Not ImpactB = 0 Or Not ImpactC = 0 Or Not ImpactD = 0 Then
            ' Four primary-energy indicators get fixed English titles; every other impact uses its
            ' full label from the parameter set.
            Select Case TypeImpact
                Case Enu_TypeImpact.REN_PED_EXCL_RAW
                    AddTitre(2, "Use of ren. prim. nrg. excl. ren. prim. nrg. res. used as raw mat.")
                Case Enu_TypeImpact.REN_PED
                    AddTitre(2, "Total use of renewable primary energy")
                Case Enu_TypeImpact.NON_REN_PED_EXCL_RAW
                    AddTitre(2, "Use of non ren. prim. nrg. excl. non ren. prim. nrg. res. used as raw mat.")
                Case Enu_TypeImpact.NON_REN_PED
                    AddTitre(2, "Total use of non renewable primary energy")
                Case Else
                    AddTitre(2, MonImpact.parametre.LabelComplet)
            End Select

            ' With one solution, the module table depends on the structure type and is followed by
            ' the graph. A type other than Bridge or Building gets the graph alone.
            If NbSolutions = 1 Then

                Select Case MyBat(0).Type
                    Case Enu_TypeStructure.Bridge
                        EditionResultatModuleOnePont(MyBat(0), TypeImpact)
                    Case Enu_TypeStructure.Building
                        EditionResultatModuleOneBat(MyBat(0), TypeImpact)
                End Select
                EditionResultatsMultiGrapheNew(MyBat(0), TypeImpact)

            ElseIf NbSolutions = 2 Then

                ' In comparison mode the second structure must also have a non-zero module.
                ' Otherwise only the title and the final page break are printed for this impact.
                ImpactA = MyBat(1).GetImpact(TypeImpact, Enu_Phase.ModuleA)
                ImpactB = MyBat(1).GetImpact(TypeImpact, Enu_Phase.ModuleB)
                ImpactC = MyBat(1).GetImpact(TypeImpact, Enu_Phase.ModuleC)
                ImpactD = MyBat(1).GetImpact(TypeImpact, Enu_Phase.ModuleD)
                If Not ImpactA = 0 Or Not ImpactB = 0 Or Not ImpactC = 0 Or Not ImpactD = 0 Then

                    Select Case MyBat(0).Type
                        Case Enu_TypeStructure.Bridge
                            EditionResultatModuleTwoPont(MyBat, TypeImpact)
                        Case Enu_TypeStructure.Building
                            EditionResultatModuleTwoBat(MyBat, TypeImpact)
                    End Select
                    ' The comparison table is followed by a page break before the graph. The graph
                    ' is drawn for the first structure only.
                    SautePage()
                    EditionResultatsMultiGrapheNew(MyBat(0), TypeImpact)

                End If

            End If
            ' After a title has been printed, this page break always runs, whatever the value of
            ' NbSolutions. A value other than 1 or 2 therefore leaves a title alone on its page.
            SautePage()
        End If

    End Sub

#End Region
End Module
