' Writes the environmental-data sections of the calculation note: the impact-factor tables, the
' end-of-life recycling and reuse rates, the concrete parameters and the electric-train power
' figure. Every routine appends to the note through AddTitre, AddLigneNDC,
' InitialiseLigne/AddCellule, SauteLigne and SautePage, so the printed order is exactly the call
' order. Values come either from the shared Constantes object or from the first Cls_Structure of
' the list passed in, and each value is turned into text by GetStringInUnit. The two tables in
' EditionImpactFactors follow the same sequence: a "\TABLEAU 10" line, rows each opened by
' InitialiseLigne with their cell count, then FinTableau. Before a table starts, MyNote.nbLignes
' plus the expected height is checked against 56 to decide on a page break.
Partial Module Mod_NoteDeCalcul

    'tableaux

    'Impact Factors
    Private Sub EditionImpactFactors()

        ' Adds the first table's expected height (25.2 plus 2) to the current line count and
        ' starts a new page if the sum passes 56. For example, 28 lines used gives 55.2, so there
        ' is no break, while 30 lines used gives 57.2, which forces SautePage before the title.
        If MyNote.nbLignes + 25.2F + 2 > 56 Then SautePage()
        AddTitre(3, Bloc("IMPACTF"))
        Dim Larg() As Single
        Dim tot As Single
        'ajout d'une ligne (titre) à l'entête du tableau lors de la création (car OuvreTableau n'a pas les informations nécessaires)
        Dim nbcol = 3
        ' The column widths are built once and reused by the second table, so both tables line up.
        ' Column 0 takes LCOL0 and the two value columns take 12 each, so tot, summed just below,
        ' equals LCOL0 + 24. That is the width used by the full-width section header rows.
        ReDim Larg(nbcol - 1)
        Larg(0) = LCOL0
        Larg(1) = 12
        Larg(2) = 12
        tot = 0
        For i = 0 To nbcol - 1
            tot += Larg(i)
        Next
        ' The table marker must come before the first InitialiseLigne, because the header rows
        ' that follow belong to the table it opens.
        AddLigneNDC("\TABLEAU 10")
        ' The first argument of InitialiseLigne is the cell count of the row, and exactly that
        ' many AddCellule/AddCelluleFond calls follow. Here there are three: a blank cell over the
        ' label column, then the GWP and PEC captions as shaded cells.
        InitialiseLigne(3, HLIGNETABLE)
        AddCellule(Larg(0), 0, Mod_Declarations.PositionTexteInCell.Centre, "")
        AddCelluleFond(Larg(1), 7, Mod_Declarations.PositionTexteInCell.Centre, Bloc("GWP"))
        AddCelluleFond(Larg(2), 7, Mod_Declarations.PositionTexteInCell.Centre, Bloc("PEC"))
        InitialiseLigne(3, HLIGNETABLE)
        AddCellule(Larg(0), 0, Mod_Declarations.PositionTexteInCell.Centre, "")
        ' The unit captions are read from the currently selected entries of tabUnitGWP, tabUnitPEC
        ' and tabUnitMasse. This makes the header follow the unit choice, giving each factor as an
        ' impact unit per mass unit.
        AddCelluleFond(Larg(1), 13, Mod_Declarations.PositionTexteInCell.Centre, tabUnitGWP(indUnitGWP) & "/" & tabUnitMasse(indUnitMasse))
        AddCelluleFond(Larg(2), 13, Mod_Declarations.PositionTexteInCell.Centre, tabUnitPEC(indUnitPEC) & "/" & tabUnitMasse(indUnitMasse))

        ' A one-cell row spanning the full width tot acts as a section header. The "\G\1" … "\g\0"
        ' wrapping is used the same way for every section header in this routine.
        InitialiseLigne(1, HLIGNETABLE)
        AddCelluleFond(tot, 15, Mod_Declarations.PositionTexteInCell.Centre, "\G\1" & Bloc("IFPRODSTEEL") & "\g\0")

        InitialiseLigne(3, HLIGNETABLE)
        AddCellule(Larg(0), 13, Mod_Declarations.PositionTexteInCell.Droite, Bloc("IFSTSECTION"))
        ' Each value cell reads Constantes.ImpactFactors, indexed first by the impact type (GWP or
        ' PEC) and then by the Enu_ValueImpact key. The two cells of a row always use the same
        ' key. Every value cell in both tables passes the same GetStringInUnit arguments
        ' (Enu_TypeVariable.GWP, 4, 8, False, True), so all factors share one format.
        AddCellule(Larg(1), 12, Mod_Declarations.PositionTexteInCell.Centre, GetStringInUnit(Constantes.ImpactFactors(Enu_TypeImpact.GWP)(Enu_ValueImpact.ProdSteelSections), Enu_TypeVariable.GWP, 4, 8, False, True))
        AddCellule(Larg(2), 12, Mod_Declarations.PositionTexteInCell.Centre, GetStringInUnit(Constantes.ImpactFactors(Enu_TypeImpact.PEC)(Enu_ValueImpact.ProdSteelSections), Enu_TypeVariable.GWP, 4, 8, False, True))

        InitialiseLigne(3, HLIGNETABLE)
        AddCellule(Larg(0), 13, Mod_Declarations.PositionTexteInCell.Droite, Bloc("IFSTHOTDIP"))
        AddCellule(Larg(1), 12, Mod_Declarations.PositionTexteInCell.Centre, GetStringInUnit(Constantes.ImpactFactors(Enu_TypeImpact.GWP)(Enu_ValueImpact.ProdSteelHotDip), Enu_TypeVariable.GWP, 4, 8, False, True))
        AddCellule(Larg(2), 12, Mod_Declarations.PositionTexteInCell.Centre, GetStringInUnit(Constantes.ImpactFactors(Enu_TypeImpact.PEC)(Enu_ValueImpact.ProdSteelHotDip), Enu_TypeVariable.GWP, 4, 8, False, True))

        InitialiseLigne(3, HLIGNETABLE)
        AddCellule(Larg(0), 13, Mod_Declarations.PositionTexteInCell.Droite, Bloc("IFSTREBAR"))
        AddCellule(Larg(1), 12, Mod_Declarations.PositionTexteInCell.Centre, GetStringInUnit(Constantes.ImpactFactors(Enu_TypeImpact.GWP)(Enu_ValueImpact.ProdSteelRebar), Enu_TypeVariable.GWP, 4, 8, False, True))
        AddCellule(Larg(2), 12, Mod_Declarations.PositionTexteInCell.Centre, GetStringInUnit(Constantes.ImpactFactors(Enu_TypeImpact.PEC)(Enu_ValueImpact.ProdSteelRebar), Enu_TypeVariable.GWP, 4, 8, False, True))


        InitialiseLigne(3, HLIGNETABLE)
        AddCellule(Larg(0), 13, Mod_Declarations.PositionTexteInCell.Droite, Bloc("IFSTPLATES"))
        AddCellule(Larg(1), 12, Mod_Declarations.PositionTexteInCell.Centre, GetStringInUnit(Constantes.ImpactFactors(Enu_TypeImpact.GWP)(Enu_ValueImpact.ProdSteelPlates), Enu_TypeVariable.GWP, 4, 8, False, True))
        AddCellule(Larg(2), 12, Mod_Declarations.PositionTexteInCell.Centre, GetStringInUnit(Constantes.ImpactFactors(Enu_TypeImpact.PEC)(Enu_ValueImpact.ProdSteelPlates), Enu_TypeVariable.GWP, 4, 8, False, True))

        InitialiseLigne(1, HLIGNETABLE)
        AddCelluleFond(tot, 15, Mod_Declarations.PositionTexteInCell.Centre, "\G\1" & Bloc("IFTRANSPORT") & "\g\0")

        InitialiseLigne(3, HLIGNETABLE)
        AddCellule(Larg(0), 13, Mod_Declarations.PositionTexteInCell.Droite, Bloc("IFAVERAGE"))
        AddCellule(Larg(1), 12, Mod_Declarations.PositionTexteInCell.Centre, GetStringInUnit(Constantes.ImpactFactors(Enu_TypeImpact.GWP)(Enu_ValueImpact.AverageTransportAcier), Enu_TypeVariable.GWP, 4, 8, False, True))
        AddCellule(Larg(2), 12, Mod_Declarations.PositionTexteInCell.Centre, GetStringInUnit(Constantes.ImpactFactors(Enu_TypeImpact.PEC)(Enu_ValueImpact.AverageTransportAcier), Enu_TypeVariable.GWP, 4, 8, False, True))

        InitialiseLigne(3, HLIGNETABLE)
        AddCellule(Larg(0), 13, Mod_Declarations.PositionTexteInCell.Droite, Bloc("IFDIESELPROD"))
        AddCellule(Larg(1), 12, Mod_Declarations.PositionTexteInCell.Centre, GetStringInUnit(Constantes.ImpactFactors(Enu_TypeImpact.GWP)(Enu_ValueImpact.DieselProduction), Enu_TypeVariable.GWP, 4, 8, False, True))
        AddCellule(Larg(2), 12, Mod_Declarations.PositionTexteInCell.Centre, GetStringInUnit(Constantes.ImpactFactors(Enu_TypeImpact.PEC)(Enu_ValueImpact.DieselProduction), Enu_TypeVariable.GWP, 4, 8, False, True))

        InitialiseLigne(3, HLIGNETABLE)
        AddCellule(Larg(0), 13, Mod_Declarations.PositionTexteInCell.Droite, Bloc("IFDIESELCOMB"))
        AddCellule(Larg(1), 12, Mod_Declarations.PositionTexteInCell.Centre, GetStringInUnit(Constantes.ImpactFactors(Enu_TypeImpact.GWP)(Enu_ValueImpact.DieselCombustion), Enu_TypeVariable.GWP, 4, 8, False, True))
        ' Diesel combustion has only a GWP factor printed. The empty third cell is still added, so
        ' the row keeps the three cells that InitialiseLigne(3, …) announced.
        AddCellule(Larg(2), 12, Mod_Declarations.PositionTexteInCell.Centre, "")


        InitialiseLigne(1, HLIGNETABLE)
        AddCelluleFond(tot, 15, Mod_Declarations.PositionTexteInCell.Centre, "\G\1" & Bloc("IFEOL") & "\g\0")


        InitialiseLigne(3, HLIGNETABLE)
        AddCellule(Larg(0), 13, Mod_Declarations.PositionTexteInCell.Droite, Bloc("IFSCRAPE"))
        AddCellule(Larg(1), 12, Mod_Declarations.PositionTexteInCell.Centre, GetStringInUnit(Constantes.ImpactFactors(Enu_TypeImpact.GWP)(Enu_ValueImpact.EOLScrapEurope), Enu_TypeVariable.GWP, 4, 8, False, True))
        AddCellule(Larg(2), 12, Mod_Declarations.PositionTexteInCell.Centre, GetStringInUnit(Constantes.ImpactFactors(Enu_TypeImpact.PEC)(Enu_ValueImpact.EOLScrapEurope), Enu_TypeVariable.GWP, 4, 8, False, True))

        InitialiseLigne(3, HLIGNETABLE)
        AddCellule(Larg(0), 13, Mod_Declarations.PositionTexteInCell.Droite, Bloc("IFSCRAPW"))
        AddCellule(Larg(1), 12, Mod_Declarations.PositionTexteInCell.Centre, GetStringInUnit(Constantes.ImpactFactors(Enu_TypeImpact.GWP)(Enu_ValueImpact.EOLScrapWorld), Enu_TypeVariable.GWP, 4, 8, False, True))
        AddCellule(Larg(2), 12, Mod_Declarations.PositionTexteInCell.Centre, GetStringInUnit(Constantes.ImpactFactors(Enu_TypeImpact.PEC)(Enu_ValueImpact.EOLScrapWorld), Enu_TypeVariable.GWP, 4, 8, False, True))

        InitialiseLigne(3, HLIGNETABLE)
        AddCellule(Larg(0), 13, Mod_Declarations.PositionTexteInCell.Droite, Bloc("IFCONVAL"))
        AddCellule(Larg(1), 12, Mod_Declarations.PositionTexteInCell.Centre, GetStringInUnit(Constantes.ImpactFactors(Enu_TypeImpact.GWP)(Enu_ValueImpact.EOLConcreteValorisation), Enu_TypeVariable.GWP, 4, 8, False, True))
        AddCellule(Larg(2), 12, Mod_Declarations.PositionTexteInCell.Centre, GetStringInUnit(Constantes.ImpactFactors(Enu_TypeImpact.PEC)(Enu_ValueImpact.EOLConcreteValorisation), Enu_TypeVariable.GWP, 4, 8, False, True))

        InitialiseLigne(3, HLIGNETABLE)
        AddCellule(Larg(0), 13, Mod_Declarations.PositionTexteInCell.Droite, Bloc("IFSTEELDEM"))
        AddCellule(Larg(1), 12, Mod_Declarations.PositionTexteInCell.Centre, GetStringInUnit(Constantes.ImpactFactors(Enu_TypeImpact.GWP)(Enu_ValueImpact.EOLSteelDemolition), Enu_TypeVariable.GWP, 4, 8, False, True))
        AddCellule(Larg(2), 12, Mod_Declarations.PositionTexteInCell.Centre, GetStringInUnit(Constantes.ImpactFactors(Enu_TypeImpact.PEC)(Enu_ValueImpact.EOLSteelDemolition), Enu_TypeVariable.GWP, 4, 8, False, True))

        InitialiseLigne(3, HLIGNETABLE)
        AddCellule(Larg(0), 13, Mod_Declarations.PositionTexteInCell.Droite, Bloc("IFCONSORTING"))
        AddCellule(Larg(1), 12, Mod_Declarations.PositionTexteInCell.Centre, GetStringInUnit(Constantes.ImpactFactors(Enu_TypeImpact.GWP)(Enu_ValueImpact.EOLConcreteSorting), Enu_TypeVariable.GWP, 4, 8, False, True))
        AddCellule(Larg(2), 12, Mod_Declarations.PositionTexteInCell.Centre, GetStringInUnit(Constantes.ImpactFactors(Enu_TypeImpact.PEC)(Enu_ValueImpact.EOLConcreteSorting), Enu_TypeVariable.GWP, 4, 8, False, True))

        InitialiseLigne(3, HLIGNETABLE)
        AddCellule(Larg(0), 13, Mod_Declarations.PositionTexteInCell.Droite, Bloc("IFCONSORTDISP"))
        AddCellule(Larg(1), 12, Mod_Declarations.PositionTexteInCell.Centre, GetStringInUnit(Constantes.ImpactFactors(Enu_TypeImpact.GWP)(Enu_ValueImpact.EOLConcreteSortedDisposed), Enu_TypeVariable.GWP, 4, 8, False, True))
        AddCellule(Larg(2), 12, Mod_Declarations.PositionTexteInCell.Centre, GetStringInUnit(Constantes.ImpactFactors(Enu_TypeImpact.PEC)(Enu_ValueImpact.EOLConcreteSortedDisposed), Enu_TypeVariable.GWP, 4, 8, False, True))

        InitialiseLigne(3, HLIGNETABLE)
        AddCellule(Larg(0), 13, Mod_Declarations.PositionTexteInCell.Droite, Bloc("IFCONDIRECTDISP"))
        AddCellule(Larg(1), 12, Mod_Declarations.PositionTexteInCell.Centre, GetStringInUnit(Constantes.ImpactFactors(Enu_TypeImpact.GWP)(Enu_ValueImpact.EOLConcreteDirectDisposal), Enu_TypeVariable.GWP, 4, 8, False, True))
        AddCellule(Larg(2), 12, Mod_Declarations.PositionTexteInCell.Centre, GetStringInUnit(Constantes.ImpactFactors(Enu_TypeImpact.PEC)(Enu_ValueImpact.EOLConcreteDirectDisposal), Enu_TypeVariable.GWP, 4, 8, False, True))

        InitialiseLigne(3, HLIGNETABLE)
        AddCellule(Larg(0), 13, Mod_Declarations.PositionTexteInCell.Droite, Bloc("IFCONSANIDISP"))
        AddCellule(Larg(1), 12, Mod_Declarations.PositionTexteInCell.Centre, GetStringInUnit(Constantes.ImpactFactors(Enu_TypeImpact.GWP)(Enu_ValueImpact.EOLConcreteSanitaryLandfill), Enu_TypeVariable.GWP, 4, 8, False, True))
        AddCellule(Larg(2), 12, Mod_Declarations.PositionTexteInCell.Centre, GetStringInUnit(Constantes.ImpactFactors(Enu_TypeImpact.PEC)(Enu_ValueImpact.EOLConcreteSanitaryLandfill), Enu_TypeVariable.GWP, 4, 8, False, True))

        ' The first table is closed here, before the second one is sized, so the page check below
        ' measures a note that no longer has an open table.
        FinTableau()

        'deuxième tableau
        If MyNote.nbLignes + 7.0F > 56 Then
            ' The second table is about 7 lines tall. If it would pass 56 lines it moves to a new
            ' page; otherwise a single blank line separates it from the first table. For example,
            ' 50 lines used gives 57, which triggers a page break, while 45 lines used only adds
            ' one blank line.
            SautePage()
        Else
            SauteLigne()
        End If
        ' The second table reuses Larg and tot from the first, so its columns have the same
        ' widths.
        AddLigneNDC("\TABLEAU 10")
        InitialiseLigne(3, HLIGNETABLE)
        AddCellule(Larg(0), 0, Mod_Declarations.PositionTexteInCell.Centre, "")
        AddCelluleFond(Larg(1), 7, Mod_Declarations.PositionTexteInCell.Centre, Bloc("GWP"))
        AddCelluleFond(Larg(2), 7, Mod_Declarations.PositionTexteInCell.Centre, Bloc("PEC"))
        InitialiseLigne(3, HLIGNETABLE)
        AddCellule(Larg(0), 0, Mod_Declarations.PositionTexteInCell.Centre, "")
        ' Unlike the first table, the unit captions here use the PEC unit as the denominator
        ' instead of the mass unit. The GWP column therefore reads as GWP unit per PEC unit, and
        ' the PEC column reads as PEC unit per PEC unit.
        AddCelluleFond(Larg(1), 13, Mod_Declarations.PositionTexteInCell.Centre, tabUnitGWP(indUnitGWP) & "/" & tabUnitPEC(indUnitPEC))
        AddCelluleFond(Larg(2), 13, Mod_Declarations.PositionTexteInCell.Centre, tabUnitPEC(indUnitPEC) & "/" & tabUnitPEC(indUnitPEC))

        InitialiseLigne(1, HLIGNETABLE)
        ' The section header and the only data row of this table both show the Bloc("IFPRODEL")
        ' text.
        AddCelluleFond(tot, 15, Mod_Declarations.PositionTexteInCell.Centre, "\G\1" & Bloc("IFPRODEL") & "\g\0")

        InitialiseLigne(3, HLIGNETABLE)
        AddCellule(Larg(0), 13, Mod_Declarations.PositionTexteInCell.Droite, Bloc("IFPRODEL"))
        AddCellule(Larg(1), 12, Mod_Declarations.PositionTexteInCell.Centre, GetStringInUnit(Constantes.ImpactFactors(Enu_TypeImpact.GWP)(Enu_ValueImpact.ElectricPowerUnit), Enu_TypeVariable.GWP, 4, 8, False, True))
        AddCellule(Larg(2), 12, Mod_Declarations.PositionTexteInCell.Centre, GetStringInUnit(Constantes.ImpactFactors(Enu_TypeImpact.PEC)(Enu_ValueImpact.ElectricPowerUnit), Enu_TypeVariable.GWP, 4, 8, False, True))

        FinTableau()


    End Sub

    ''' <summary>
    ''' Reads only MyBat(0), so the list must hold at least one structure; an empty list throws on
    ''' the first index. The output branches on that structure's Type: bridges and buildings each
    ''' print their own groups of rates, and any other type prints nothing. Every rate is formatted
    ''' as Enu_TypeVariable.Pourcentage with the arguments 4, 2, True, True.
    ''' </summary>
    Private Sub EditionParametresNewRecyclage(ByVal MyBat As List(Of Cls_Structure))
        Select Case MyBat(0).Type
            Case Enu_TypeStructure.Bridge
                ' A group caption wrapped in "\G\I\1" … "\g\i\0" heads each list of rates in this
                ' routine and in EditionParametresRecyclage.
                AddLigneNDC(TABW2 & "\G\I\1" & Bloc("EOLRECYCLER") & "\g\i\0")

                AddLigneNDC(TABW2 & Bloc("EOLSTBRPROFILES") & TABVAR & GetStringInUnit(MyBat(0).EolSteelBrProfiles, Enu_TypeVariable.Pourcentage, 4, 2, True, True))
                AddLigneNDC(TABW2 & Bloc("REUSESTBRPROFILES") & TABVAR & GetStringInUnit(MyBat(0).ReuseSteelBrProfiles, Enu_TypeVariable.Pourcentage, 4, 2, True, True))
                AddLigneNDC(TABW2 & Bloc("EOLSTBRSTUDS") & TABVAR & GetStringInUnit(MyBat(0).EolSteelBrStuds, Enu_TypeVariable.Pourcentage, 4, 2, True, True))
                AddLigneNDC(TABW2 & Bloc("EOLSTBRPLATES") & TABVAR & GetStringInUnit(MyBat(0).EolSteelBrPlates, Enu_TypeVariable.Pourcentage, 4, 2, True, True))
                AddLigneNDC(TABW2 & Bloc("EOLSTBROSECTIONS") & TABVAR & GetStringInUnit(MyBat(0).EolSteelBrOSections, Enu_TypeVariable.Pourcentage, 4, 2, True, True))
                AddLigneNDC(TABW2 & Bloc("REUSESTBROSECTIONS") & TABVAR & GetStringInUnit(MyBat(0).ReuseSteelBrOSections, Enu_TypeVariable.Pourcentage, 4, 2, True, True))
                AddLigneNDC(TABW2 & Bloc("EOLSTBROREBARS") & TABVAR & GetStringInUnit(MyBat(0).EolSteelBrORebars, Enu_TypeVariable.Pourcentage, 4, 2, True, True))
                ' The blank line separates the steel group from the concrete group. The bridge
                ' case ends after its concrete group, with no trailing blank line.
                SauteLigne()

                AddLigneNDC(TABW2 & "\G\I\1" & Bloc("EOLCONCRETE") & "\g\i\0")
                AddLigneNDC(TABW2 & Bloc("EOLCONBRST") & TABVAR & GetStringInUnit(MyBat(0).EolConcreteBrStructure, Enu_TypeVariable.Pourcentage, 4, 2, True, True))
                AddLigneNDC(TABW2 & Bloc("EOLSTBRREINF") & TABVAR & GetStringInUnit(MyBat(0).EolConcreteBrArmatures, Enu_TypeVariable.Pourcentage, 4, 2, True, True))

            Case Enu_TypeStructure.Building
                AddLigneNDC(TABW2 & "\G\I\1" & Bloc("EOLRECYCLER") & "\g\i\0")
                ' The building case prints three groups: steel, concrete and wood. A blank line
                ' follows each group except the last one.
                AddLigneNDC(TABW2 & Bloc("EOLSTDECK") & TABVAR & GetStringInUnit(MyBat(0).EolSteelDecking, Enu_TypeVariable.Pourcentage, 4, 2, True, True))
                AddLigneNDC(TABW2 & Bloc("EOLSTBC") & TABVAR & GetStringInUnit(MyBat(0).EolSteelBeamsColumns, Enu_TypeVariable.Pourcentage, 4, 2, True, True))
                AddLigneNDC(TABW2 & Bloc("REUSESTBC") & TABVAR & GetStringInUnit(MyBat(0).ReuseSteelBeamsColumns, Enu_TypeVariable.Pourcentage, 4, 2, True, True))
                AddLigneNDC(TABW2 & Bloc("EOLSTSTUDS") & TABVAR & GetStringInUnit(MyBat(0).EolSteelStudsBolts, Enu_TypeVariable.Pourcentage, 4, 2, True, True))
                AddLigneNDC(TABW2 & Bloc("EOLSTPLATES") & TABVAR & GetStringInUnit(MyBat(0).EolSteelPlates, Enu_TypeVariable.Pourcentage, 4, 2, True, True))
                SauteLigne()

                AddLigneNDC(TABW2 & "\G\I\1" & Bloc("EOLCONCRETE") & "\g\i\0")
                AddLigneNDC(TABW2 & Bloc("EOLSTREINF") & TABVAR & GetStringInUnit(MyBat(0).EolSteelArmatures, Enu_TypeVariable.Pourcentage, 4, 2, True, True))
                AddLigneNDC(TABW2 & Bloc("EOLCONFL") & TABVAR & GetStringInUnit(MyBat(0).EolConcreteFloor, Enu_TypeVariable.Pourcentage, 4, 2, True, True))
                AddLigneNDC(TABW2 & Bloc("EOLCONST") & TABVAR & GetStringInUnit(MyBat(0).EolConcreteStructure, Enu_TypeVariable.Pourcentage, 4, 2, True, True))
                SauteLigne()

                AddLigneNDC(TABW2 & "\G\I\1" & Bloc("EOLWOOD") & "\g\i\0")
                ' Wood has a single rate, EolWood. Nothing follows it, so the caller decides what
                ' spacing comes after this block.
                AddLigneNDC(TABW2 & Bloc("EOLWOODELTS") & TABVAR & GetStringInUnit(MyBat(0).EolWood, Enu_TypeVariable.Pourcentage, 4, 2, True, True))
        End Select
    End Sub

    ''' <summary>
    ''' Unlike EditionParametresNewRecyclage, this routine takes no structure, adds its own title
    ''' and reads the shared rates in Constantes. It prints two groups, recycling rates and then
    ''' scrap rates, for the same four element kinds in the same order. Each rate is keyed by
    ''' Cls_Constantes.Enu_TypElements. No blank line is inserted between the two groups.
    ''' </summary>
    Private Sub EditionParametresRecyclage()
        AddTitre(3, Bloc("RECYCLE"))
        AddLigneNDC(TABW2 & "\G\I\1" & Bloc("EOLRECYCLER") & "\g\i\0")
        AddLigneNDC(TABW2 & Bloc("EOLPROFILS") & TABVAR & GetStringInUnit(Constantes.RecyclingRate(Cls_Constantes.Enu_TypElements.Sections), Enu_TypeVariable.Pourcentage, 4, 2, True, True))
        AddLigneNDC(TABW2 & Bloc("EOLREBAR") & TABVAR & GetStringInUnit(Constantes.RecyclingRate(Cls_Constantes.Enu_TypElements.Rebar), Enu_TypeVariable.Pourcentage, 4, 2, True, True))
        AddLigneNDC(TABW2 & Bloc("EOLHOTDIP") & TABVAR & GetStringInUnit(Constantes.RecyclingRate(Cls_Constantes.Enu_TypElements.HotDipGalva), Enu_TypeVariable.Pourcentage, 4, 2, True, True))
        AddLigneNDC(TABW2 & Bloc("EOLENDPLATES") & TABVAR & GetStringInUnit(Constantes.RecyclingRate(Cls_Constantes.Enu_TypElements.EndPlates), Enu_TypeVariable.Pourcentage, 4, 2, True, True))

        ' The scrap-rate group reuses the same Bloc labels as the recycling group above it, so
        ' only the group caption tells the two lists apart.
        AddLigneNDC(TABW2 & "\G\I\1" & Bloc("EOLSCRAPR") & "\g\i\0")
        AddLigneNDC(TABW2 & Bloc("EOLPROFILS") & TABVAR & GetStringInUnit(Constantes.ScrapRate(Cls_Constantes.Enu_TypElements.Sections), Enu_TypeVariable.Pourcentage, 4, 2, True, True))
        AddLigneNDC(TABW2 & Bloc("EOLREBAR") & TABVAR & GetStringInUnit(Constantes.ScrapRate(Cls_Constantes.Enu_TypElements.Rebar), Enu_TypeVariable.Pourcentage, 4, 2, True, True))
        AddLigneNDC(TABW2 & Bloc("EOLHOTDIP") & TABVAR & GetStringInUnit(Constantes.ScrapRate(Cls_Constantes.Enu_TypElements.HotDipGalva), Enu_TypeVariable.Pourcentage, 4, 2, True, True))
        AddLigneNDC(TABW2 & Bloc("EOLENDPLATES") & TABVAR & GetStringInUnit(Constantes.ScrapRate(Cls_Constantes.Enu_TypElements.EndPlates), Enu_TypeVariable.Pourcentage, 4, 2, True, True))

    End Sub

    ''' <summary>
    ''' Prints the title, one density line taken from MyBat(0).BetonPlancher.RhoBetonCalcul, and
    ''' then a blank line. Only the first structure of the list is read, so an empty list throws.
    ''' </summary>
    Private Sub EditionConcreteNewParameters(ByVal MyBat As List(Of Cls_Structure))
        AddTitre(3, Bloc("CONCRETELFUNC"))
        AddLigneNDC(TABW2 & Bloc("CONCRETEDENSITY") & TABVAR & GetStringInUnit(MyBat(0).BetonPlancher.RhoBetonCalcul, Enu_TypeVariable.MasseVolumique, 4, 2, True, True))
        SauteLigne()
    End Sub
    ''' <summary>
    ''' Prints two linear formulas as marked-up text, one for the density and one for k GWP, with
    ''' their coefficients a and b taken from Constantes. Nothing is computed here; only the
    ''' coefficients are formatted.
    ''' </summary>
    Private Sub EditionConcreteParameters()
        AddTitre(3, Bloc("CONCRETELFUNC"))

        AddLigneNDC(TABW2 & Bloc("CONCRETEDENS") & " :")
        AddLigneNDC("\TW3\Sr\s = a\-\Sr\s\= \Sr\s\-c\= + b\-\Sr\s\=")
        ' The "where" line puts the first variable definition on the same line as the word. The
        ' lines that follow reuse the same \T40 and \T46 codes, so all definitions line up under
        ' it.
        AddLigneNDC(TABW2 & Bloc("WHERE") & " :" & "\T40\Sr\s\T46" & Bloc("CONDENSVAR"))
        AddLigneNDC("\T40\Sr\s\-c\=\T46" & Bloc("CONCEMVAR"))
        ' The coefficient a is formatted as SansDimension with False as the fifth argument. The
        ' coefficient b on the next line is formatted as MasseVolumique with True, so the two are
        ' printed under different variable types.
        AddLigneNDC("\T40a\-\Sr\s\= =\T46" & GetStringInUnit(Constantes.ARhoBeton, Enu_TypeVariable.SansDimension, 4, 8, False, True))
        AddLigneNDC("\T40b\-\Sr\s\= =\T46" & GetStringInUnit(Constantes.BRhoBeton, Enu_TypeVariable.MasseVolumique, 4, 8, True, True))
        SauteLigne()
        AddLigneNDC(TABW2 & Bloc("CONCRETEGWP") & " :")
        AddLigneNDC("\TW3k\-GWP\= = a\-GWP\= \Sr\s\-c\= + b\-GWP\=")
        AddLigneNDC(TABW2 & Bloc("WHERE") & " :" & "\T40k\-GWP\=\T46" & Bloc("CONGWPVAR"))
        AddLigneNDC("\T40a\-GWP\= =\T46" & GetStringInUnit(Constantes.AGWPBeton, Enu_TypeVariable.SansDimension, 4, 8, False, True))
        ' This call uses the GetStringInUnit overload that takes only the two boolean flags,
        ' without the 4 and 8 arguments passed to every other call in this file.
        AddLigneNDC("\T40b\-GWP\= =\T46" & GetStringInUnit(Constantes.BGWPBeton, Enu_TypeVariable.GWP, True, True))

    End Sub
    Private Sub EditionElectricTrains()
        AddTitre(3, Bloc("ELECTRAIN"))
        ' The power value is formatted as SansDimension, and the literal text " GJ/t/100 km" is
        ' appended to it. That unit text is fixed and does not follow any unit selection.
        AddLigneNDC(TABW2 & Bloc("RTPOWER") & TABVAR & GetStringInUnit(Constantes.TrainRequiredPower, Enu_TypeVariable.SansDimension, 4, 8, False, True) & " GJ/t/100 km")
    End Sub

End Module
