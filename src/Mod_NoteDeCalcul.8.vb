Partial Module Mod_NoteDeCalcul

    ''' <summary>
    ''' Writes one impact category as a seven-column table: a label column, modules A to D, then
    ''' totals A to C and A to D. MyBat.ListImpact must hold an entry for TypeImpact, because every
    ''' value cell reads from it. Each row opened by InitialiseLigne needs exactly seven AddCellule
    ''' calls, in column order 0 to 6.
    ''' </summary>
    Private Sub EditionResultatModuleOneBat(ByVal MyBat As Cls_Structure, ByVal TypeImpact As Enu_TypeImpact)

        Dim MyRes As New Class_Impact(TypeImpact)
        ' VB sizes arrays by upper bound, so (6) gives seven slots, indices 0 to 6, one width per
        ' table column. Each row's seven AddCellule calls read them in that same order.
        Dim TabLargeurCellule(6) As Single

        ' Label column first, then four module columns and two wider total columns. They sum to 26
        ' + 4×10 + 2×12 = 90, which every row after the title row uses as its width.
        TabLargeurCellule(0) = 26
        ' The four module columns share the width 10. TotalLargeur picks up any new width on its
        ' own, because it is summed only after all seven assignments.
        TabLargeurCellule(1) = 10
        TabLargeurCellule(2) = 10
        TabLargeurCellule(3) = 10
        TabLargeurCellule(4) = 10
        TabLargeurCellule(5) = 12
        TabLargeurCellule(6) = 12
        ' Sum is the LINQ extension over the Single array. Every InitialiseLigne call below passes
        ' this one figure, so all rows share a width as long as the widths above are set before
        ' this line.
        Dim TotalLargeur As Single = TabLargeurCellule.Sum()

        ' Every value printed below comes from this one result object. The module fields are
        ' ResModuleA to ResModuleD, plus ResTotalAtoC and ResTotalAtoD.
        MyRes = MyBat.ListImpact(TypeImpact)

        Dim ValeurTemporaireTotalBat As Double = MyBat.GetImpact(TypeImpact, Enu_Phase.ModuleA)
        ' Declared with no starting value. The steel subtotal below gives it its first value
        ' before any cell reads it, and the concrete, wood and use-phase blocks each reassign it
        ' in turn.
        Dim ValeurTemporaireTotOneBat As Double
        Dim ValeurTemporaireModuleA As Double = MyBat.GetImpact(TypeImpact, Enu_Phase.ModuleB)
        Dim ValeurTemporaireModuleB As Double = MyBat.GetImpact(TypeImpact, Enu_Phase.ModuleC)
        Dim ValeurTemporaireModuleC As Double = MyBat.GetImpact(TypeImpact, Enu_Phase.ModuleD)
        Dim ValeurTemporaireTotalAtoC As Double = MyBat.GetImpact(TypeImpact, Enu_Phase.TotalAtoC)
        Dim ValeurTemporaireTotalAtoD As Double = MyBat.GetImpact(TypeImpact, Enu_Phase.TotalAtoD)


        '============================================
        '   IMPACTS MATIERE
        '============================================

        AddLigneNDC("\TABLEAU 5")
        ' The 7 is the column count. It must match the seven entries of TabLargeurCellule if a
        ' column is added or removed.
        InitialiseLigne(7, HLIGNETABLE, TotalLargeur, False, False, False)

        'Titre modules, unité et total par note de calcul'
        AddCellule(TabLargeurCellule(0), 0, PositionTexteInCell.Centre, "")
        ' The title row leaves column 0 blank with style 0 and gives each of the six value columns
        ' a background cell with style 7. Every later row fills columns 1 to 6 in this same order,
        ' so these header keys must keep their positions.
        AddCelluleFond(TabLargeurCellule(1), 7, PositionTexteInCell.Centre, BlocRes("MODULEA"))
        AddCelluleFond(TabLargeurCellule(2), 7, PositionTexteInCell.Centre, BlocRes("MODULEB"))
        AddCelluleFond(TabLargeurCellule(3), 7, PositionTexteInCell.Centre, BlocRes("MODULEC"))
        AddCelluleFond(TabLargeurCellule(4), 7, PositionTexteInCell.Centre, BlocRes("MODULED"))
        ' Column 5 holds the A-to-C totals and column 6 the A-to-D totals. Every later row fills
        ' them from ResTotalAtoC and then ResTotalAtoD, so swapping these two titles would
        ' mislabel both columns.
        AddCelluleFond(TabLargeurCellule(5), 7, PositionTexteInCell.Centre, BlocRes("TOTALATOC"))
        AddCelluleFond(TabLargeurCellule(6), 7, PositionTexteInCell.Centre, BlocRes("TOTALATOD"))
        ' Opens the unit row. Like the title row, it passes False as the last InitialiseLigne
        ' argument. Only group heading rows pass True there.
        InitialiseLigne(7, HLIGNETABLE, TotalLargeur, False, False, False)
        ' Column 0 stays blank again, so the unit texts sit directly under the six module and
        ' total titles.
        AddCellule(TabLargeurCellule(0), 0, PositionTexteInCell.Centre, "")
        ' The unit label is indexed from TypeImpact with an offset. Inserting or reordering values
        ' in Enu_TypeImpact shifts both this lookup and the TypeImpact + 11 unit code passed to
        ' GetStringInUnit.
        AddCelluleFond(TabLargeurCellule(1), 13, PositionTexteInCell.Centre, tabUnit(TypeImpact - 2))
        ' The unit text is the same in every value column, so the six lookups are identical. As
        ' plain arithmetic, a TypeImpact whose underlying value is 5 reads tabUnit(3) here and
        ' passes unit code 16 to GetStringInUnit in the value rows. TypeImpact - 2 must fall
        ' inside tabUnit's range.
        AddCelluleFond(TabLargeurCellule(2), 13, PositionTexteInCell.Centre, tabUnit(TypeImpact - 2))
        AddCelluleFond(TabLargeurCellule(3), 13, PositionTexteInCell.Centre, tabUnit(TypeImpact - 2))
        AddCelluleFond(TabLargeurCellule(4), 13, PositionTexteInCell.Centre, tabUnit(TypeImpact - 2))
        AddCelluleFond(TabLargeurCellule(5), 13, PositionTexteInCell.Centre, tabUnit(TypeImpact - 2))
        AddCelluleFond(TabLargeurCellule(6), 13, PositionTexteInCell.Centre, tabUnit(TypeImpact - 2))
        ' This row receives no cells of its own here. The steel group heading below fills it, so
        ' removing that heading would leave this row empty.
        InitialiseLigne(7, HLIGNETABLE, TotalLargeur, False, False, True)


        '-----------------------------------------
        '   IMPACTS MATIERE
        '-----------------------------------------

        'Principaux types de matériaux'
        ValeurTemporaireTotOneBat = MyRes.ResModuleA.SteelBeams + MyRes.ResModuleA.SteelColumns + MyRes.ResModuleA.SteelStudsBolts + MyRes.ResModuleA.PlateConnections + MyRes.ResModuleA.SteelReinforcement + MyRes.ResModuleA.SteelSheets
        ' Each variable fills the column after the one its name suggests. TotOneBat holds module A
        ' (column 1), ModuleA holds module B (column 2), ModuleB holds C, and ModuleC holds D. The
        ' two Total variables match their names.
        ValeurTemporaireModuleA = MyRes.ResModuleB.SteelBeams + MyRes.ResModuleB.SteelColumns + MyRes.ResModuleB.SteelStudsBolts + MyRes.ResModuleB.PlateConnections + MyRes.ResModuleB.SteelReinforcement + MyRes.ResModuleB.SteelSheets
        ' Example for column 3: if ResModuleC has SteelBeams 1.5, SteelColumns 0.5 and its other
        ' four steel fields at 0, ValeurTemporaireModuleB becomes 2.0, and the steel heading shows
        ' that figure under module C.
        ValeurTemporaireModuleB = MyRes.ResModuleC.SteelBeams + MyRes.ResModuleC.SteelColumns + MyRes.ResModuleC.SteelStudsBolts + MyRes.ResModuleC.PlateConnections + MyRes.ResModuleC.SteelReinforcement + MyRes.ResModuleC.SteelSheets
        ValeurTemporaireModuleC = MyRes.ResModuleD.SteelBeams + MyRes.ResModuleD.SteelColumns + MyRes.ResModuleD.SteelStudsBolts + MyRes.ResModuleD.PlateConnections + MyRes.ResModuleD.SteelReinforcement + MyRes.ResModuleD.SteelSheets
        ' The A-to-C and A-to-D subtotals are built the same way, from the six steel fields of
        ' ResTotalAtoC and ResTotalAtoD. They do not add up the module columns printed beside
        ' them.
        ValeurTemporaireTotalAtoC = MyRes.ResTotalAtoC.SteelBeams + MyRes.ResTotalAtoC.SteelColumns + MyRes.ResTotalAtoC.SteelStudsBolts + MyRes.ResTotalAtoC.PlateConnections + MyRes.ResTotalAtoC.SteelReinforcement + MyRes.ResTotalAtoC.SteelSheets
        ValeurTemporaireTotalAtoD = MyRes.ResTotalAtoD.SteelBeams + MyRes.ResTotalAtoD.SteelColumns + MyRes.ResTotalAtoD.SteelStudsBolts + MyRes.ResTotalAtoD.PlateConnections + MyRes.ResTotalAtoD.SteelReinforcement + MyRes.ResTotalAtoD.SteelSheets

        ' The steel subtotal adds all six steel fields, whether or not their detail rows below are
        ' shown. A detail row that is hidden still counts in this figure.
        AddCellule(TabLargeurCellule(0), 15, PositionTexteInCell.Gauche, "\G" & BlocRes("TOTSTEEL") & "\g")
        ' Every value cell formats through TypeImpact + 11, so all columns of a row show the same
        ' unit as the unit row above.
        AddCellule(TabLargeurCellule(1), 12, PositionTexteInCell.Centre, GetStringInUnit(ValeurTemporaireTotOneBat, TypeImpact + 11, False, True))
        ' The steel heading's value cells use style 12. The concrete, wood, use-phase, transport
        ' and total headings all use 14 for the same role, while each heading label uses 15.
        AddCellule(TabLargeurCellule(2), 12, PositionTexteInCell.Centre, GetStringInUnit(ValeurTemporaireModuleA, TypeImpact + 11, False, True))
        AddCellule(TabLargeurCellule(3), 12, PositionTexteInCell.Centre, GetStringInUnit(ValeurTemporaireModuleB, TypeImpact + 11, False, True))
        AddCellule(TabLargeurCellule(4), 12, PositionTexteInCell.Centre, GetStringInUnit(ValeurTemporaireModuleC, TypeImpact + 11, False, True))
        AddCellule(TabLargeurCellule(5), 12, PositionTexteInCell.Centre, GetStringInUnit(ValeurTemporaireTotalAtoC, TypeImpact + 11, False, True))
        ' This is the seventh and last cell of the steel heading row. The next InitialiseLigne,
        ' either inside the first If below or at the concrete heading, starts a fresh row.
        AddCellule(TabLargeurCellule(6), 12, PositionTexteInCell.Centre, GetStringInUnit(ValeurTemporaireTotalAtoD, TypeImpact + 11, False, True))

        ' Detail rows are gated on the building's material masses, not on the impact values. A
        ' part with zero mass gets no row, even if its impact field is non-zero.
        If MyBat.mSteelBeam > 0 Then

            ' Each gated detail row opens its own line and adds all seven cells inside the same
            ' If. A skipped part therefore adds neither a row nor stray cells. Detail rows pass
            ' False as the last InitialiseLigne argument.
            InitialiseLigne(7, HLIGNETABLE, TotalLargeur, False, False, False)
            ' Detail labels take the DECALTAB prefix and style 5, while heading labels are wrapped
            ' in the \G and \g pair with style 15. Value cells in detail rows use style 4.
            AddCellule(TabLargeurCellule(0), 5, PositionTexteInCell.Gauche, DECALTAB & BlocRes("MSTEELBEAMS"))
            ' Each value comes straight from the SteelBeams field of one of the six result parts.
            ' Example: with SteelBeams 4 and SteelColumns 1 in ResModuleA but mSteelColumns at 0,
            ' the heading reads 5 in column 1, yet only the beams row with 4 appears beneath it.
            AddCellule(TabLargeurCellule(1), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResModuleA.SteelBeams, TypeImpact + 11, False, True))
            AddCellule(TabLargeurCellule(2), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResModuleB.SteelBeams, TypeImpact + 11, False, True))
            AddCellule(TabLargeurCellule(3), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResModuleC.SteelBeams, TypeImpact + 11, False, True))
            AddCellule(TabLargeurCellule(4), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResModuleD.SteelBeams, TypeImpact + 11, False, True))
            AddCellule(TabLargeurCellule(5), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResTotalAtoC.SteelBeams, TypeImpact + 11, False, True))
            AddCellule(TabLargeurCellule(6), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResTotalAtoD.SteelBeams, TypeImpact + 11, False, True))

        End If
        ' The test is strictly greater than zero, so a column mass of exactly zero, or below zero,
        ' hides this row.
        If MyBat.mSteelColumns > 0 Then

            InitialiseLigne(7, HLIGNETABLE, TotalLargeur, False, False, False)
            AddCellule(TabLargeurCellule(0), 5, PositionTexteInCell.Gauche, DECALTAB & BlocRes("MSTEELCOLUMNS"))
            AddCellule(TabLargeurCellule(1), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResModuleA.SteelColumns, TypeImpact + 11, False, True))
            AddCellule(TabLargeurCellule(2), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResModuleB.SteelColumns, TypeImpact + 11, False, True))
            AddCellule(TabLargeurCellule(3), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResModuleC.SteelColumns, TypeImpact + 11, False, True))
            AddCellule(TabLargeurCellule(4), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResModuleD.SteelColumns, TypeImpact + 11, False, True))
            AddCellule(TabLargeurCellule(5), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResTotalAtoC.SteelColumns, TypeImpact + 11, False, True))
            AddCellule(TabLargeurCellule(6), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResTotalAtoD.SteelColumns, TypeImpact + 11, False, True))

        End If
        ' Studs and bolts share one row, so the row shows when either mass is positive.
        If MyBat.mSteelStuds + MyBat.mSteelBolts > 0 Then

            ' The sum is tested, not each mass on its own. Example: mSteelStuds 0 and mSteelBolts
            ' 12 give 12, so the row prints, and the combined SteelStudsBolts field fills all six
            ' value cells.
            InitialiseLigne(7, HLIGNETABLE, TotalLargeur, False, False, False)
            AddCellule(TabLargeurCellule(0), 5, PositionTexteInCell.Gauche, DECALTAB & BlocRes("MSTEELSTUDSBOLTS"))
            AddCellule(TabLargeurCellule(1), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResModuleA.SteelStudsBolts, TypeImpact + 11, False, True))
            AddCellule(TabLargeurCellule(2), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResModuleB.SteelStudsBolts, TypeImpact + 11, False, True))
            AddCellule(TabLargeurCellule(3), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResModuleC.SteelStudsBolts, TypeImpact + 11, False, True))
            AddCellule(TabLargeurCellule(4), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResModuleD.SteelStudsBolts, TypeImpact + 11, False, True))
            AddCellule(TabLargeurCellule(5), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResTotalAtoC.SteelStudsBolts, TypeImpact + 11, False, True))
            AddCellule(TabLargeurCellule(6), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResTotalAtoD.SteelStudsBolts, TypeImpact + 11, False, True))

        End If
        ' This row is gated on mSteelParts but prints the PlateConnections fields.
        If MyBat.mSteelParts > 0 Then

            ' The label key is MSTEELPLATES2, and each value cell reads PlateConnections from the
            ' matching result part. Changing the gate to another mass field would change only
            ' whether the row shows, not which figures it holds.
            InitialiseLigne(7, HLIGNETABLE, TotalLargeur, False, False, False)
            AddCellule(TabLargeurCellule(0), 5, PositionTexteInCell.Gauche, DECALTAB & BlocRes("MSTEELPLATES2"))
            AddCellule(TabLargeurCellule(1), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResModuleA.PlateConnections, TypeImpact + 11, False, True))
            AddCellule(TabLargeurCellule(2), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResModuleB.PlateConnections, TypeImpact + 11, False, True))
            AddCellule(TabLargeurCellule(3), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResModuleC.PlateConnections, TypeImpact + 11, False, True))
            AddCellule(TabLargeurCellule(4), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResModuleD.PlateConnections, TypeImpact + 11, False, True))
            AddCellule(TabLargeurCellule(5), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResTotalAtoC.PlateConnections, TypeImpact + 11, False, True))
            AddCellule(TabLargeurCellule(6), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResTotalAtoD.PlateConnections, TypeImpact + 11, False, True))

        End If
        ' Rebar shows when either the structural armatures or the floor armatures have mass.
        ' SteelReinforcement covers both in this table.
        If MyBat.mConcreteArmatures + MyBat.Floor.MasseArmatures > 0 Then

            ' Both operands of + are evaluated, so MyBat.Floor is read on every call whatever
            ' mConcreteArmatures holds. Floor must not be Nothing when this method runs.
            InitialiseLigne(7, HLIGNETABLE, TotalLargeur, False, False, False)
            AddCellule(TabLargeurCellule(0), 5, PositionTexteInCell.Gauche, DECALTAB & BlocRes("MSTEELREBAR"))
            AddCellule(TabLargeurCellule(1), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResModuleA.SteelReinforcement, TypeImpact + 11, False, True))
            AddCellule(TabLargeurCellule(2), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResModuleB.SteelReinforcement, TypeImpact + 11, False, True))
            AddCellule(TabLargeurCellule(3), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResModuleC.SteelReinforcement, TypeImpact + 11, False, True))
            AddCellule(TabLargeurCellule(4), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResModuleD.SteelReinforcement, TypeImpact + 11, False, True))
            AddCellule(TabLargeurCellule(5), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResTotalAtoC.SteelReinforcement, TypeImpact + 11, False, True))
            AddCellule(TabLargeurCellule(6), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResTotalAtoD.SteelReinforcement, TypeImpact + 11, False, True))

        End If
        ' Steel sheets are gated on MasseTotaleBac.
        If MyBat.MasseTotaleBac > 0 Then

            ' Sheets are the sixth and last steel detail. After this If the steel group ends, and
            ' the concrete heading row opens next.
            InitialiseLigne(7, HLIGNETABLE, TotalLargeur, False, False, False)
            AddCellule(TabLargeurCellule(0), 5, PositionTexteInCell.Gauche, DECALTAB & BlocRes("MSTEELSHEETS"))
            AddCellule(TabLargeurCellule(1), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResModuleA.SteelSheets, TypeImpact + 11, False, True))
            AddCellule(TabLargeurCellule(2), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResModuleB.SteelSheets, TypeImpact + 11, False, True))
            AddCellule(TabLargeurCellule(3), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResModuleC.SteelSheets, TypeImpact + 11, False, True))
            AddCellule(TabLargeurCellule(4), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResModuleD.SteelSheets, TypeImpact + 11, False, True))
            AddCellule(TabLargeurCellule(5), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResTotalAtoC.SteelSheets, TypeImpact + 11, False, True))
            AddCellule(TabLargeurCellule(6), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResTotalAtoD.SteelSheets, TypeImpact + 11, False, True))

        End If

        'Béton'
        InitialiseLigne(7, HLIGNETABLE, TotalLargeur, False, False, True)
        ' The concrete subtotal is the floor plus the structure impact. Like steel, it is summed
        ' here rather than read from the result object, and it ignores whether the detail rows
        ' show.
        ValeurTemporaireTotOneBat = MyRes.ResModuleA.ConcreteFloors + MyRes.ResModuleA.ConcreteStructure
        ' Reassigning the shared variables here does not change the steel heading. Its six strings
        ' were already produced by GetStringInUnit and handed to AddCellule.
        ValeurTemporaireModuleA = MyRes.ResModuleB.ConcreteFloors + MyRes.ResModuleB.ConcreteStructure
        ValeurTemporaireModuleB = MyRes.ResModuleC.ConcreteFloors + MyRes.ResModuleC.ConcreteStructure
        ValeurTemporaireModuleC = MyRes.ResModuleD.ConcreteFloors + MyRes.ResModuleD.ConcreteStructure
        ' As with steel, the two total columns add ConcreteFloors and ConcreteStructure from
        ' ResTotalAtoC and ResTotalAtoD. Example: floors 3 and structure 7 in ResTotalAtoD give 10
        ' in column 6.
        ValeurTemporaireTotalAtoC = MyRes.ResTotalAtoC.ConcreteFloors + MyRes.ResTotalAtoC.ConcreteStructure
        ValeurTemporaireTotalAtoD = MyRes.ResTotalAtoD.ConcreteFloors + MyRes.ResTotalAtoD.ConcreteStructure
        ' These cells fill the row opened just above with True as its last argument. The label
        ' takes style 15 inside the \G and \g pair, and the values take style 14.
        AddCellule(TabLargeurCellule(0), 15, PositionTexteInCell.Gauche, "\G" & BlocRes("TOTCONCRETE") & "\g")
        AddCellule(TabLargeurCellule(1), 14, PositionTexteInCell.Centre, GetStringInUnit(ValeurTemporaireTotOneBat, TypeImpact + 11, False, True))
        AddCellule(TabLargeurCellule(2), 14, PositionTexteInCell.Centre, GetStringInUnit(ValeurTemporaireModuleA, TypeImpact + 11, False, True))
        AddCellule(TabLargeurCellule(3), 14, PositionTexteInCell.Centre, GetStringInUnit(ValeurTemporaireModuleB, TypeImpact + 11, False, True))
        AddCellule(TabLargeurCellule(4), 14, PositionTexteInCell.Centre, GetStringInUnit(ValeurTemporaireModuleC, TypeImpact + 11, False, True))
        AddCellule(TabLargeurCellule(5), 14, PositionTexteInCell.Centre, GetStringInUnit(ValeurTemporaireTotalAtoC, TypeImpact + 11, False, True))
        AddCellule(TabLargeurCellule(6), 14, PositionTexteInCell.Centre, GetStringInUnit(ValeurTemporaireTotalAtoD, TypeImpact + 11, False, True))

        ' Structural concrete and floor concrete are each shown only when their mass is positive.
        ' The concrete heading row is always printed, even when both are zero.
        If MyBat.MasseTotaleBetonStructure > 0 Then

            ' Structure prints before floors, although the subtotal adds floors first. The order
            ' of the addition does not affect the sum, but the printed detail order is structure
            ' and then floors.
            InitialiseLigne(7, HLIGNETABLE, TotalLargeur, False, False, False)
            AddCellule(TabLargeurCellule(0), 5, PositionTexteInCell.Gauche, DECALTAB & BlocRes("MCONSTRUCT"))
            AddCellule(TabLargeurCellule(1), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResModuleA.ConcreteStructure, TypeImpact + 11, False, True))
            AddCellule(TabLargeurCellule(2), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResModuleB.ConcreteStructure, TypeImpact + 11, False, True))
            AddCellule(TabLargeurCellule(3), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResModuleC.ConcreteStructure, TypeImpact + 11, False, True))
            AddCellule(TabLargeurCellule(4), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResModuleD.ConcreteStructure, TypeImpact + 11, False, True))
            AddCellule(TabLargeurCellule(5), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResTotalAtoC.ConcreteStructure, TypeImpact + 11, False, True))
            AddCellule(TabLargeurCellule(6), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResTotalAtoD.ConcreteStructure, TypeImpact + 11, False, True))

        End If
        ' Example: with MasseTotaleBetonPlancher at 0 and ConcreteFloors 2 in ResModuleA, this row
        ' is hidden, yet the 2 is still part of the concrete heading's column 1.
        If MyBat.MasseTotaleBetonPlancher > 0 Then

            InitialiseLigne(7, HLIGNETABLE, TotalLargeur, False, False, False)
            AddCellule(TabLargeurCellule(0), 5, PositionTexteInCell.Gauche, DECALTAB & BlocRes("MCONFLOORS"))
            AddCellule(TabLargeurCellule(1), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResModuleA.ConcreteFloors, TypeImpact + 11, False, True))
            AddCellule(TabLargeurCellule(2), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResModuleB.ConcreteFloors, TypeImpact + 11, False, True))
            AddCellule(TabLargeurCellule(3), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResModuleC.ConcreteFloors, TypeImpact + 11, False, True))
            AddCellule(TabLargeurCellule(4), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResModuleD.ConcreteFloors, TypeImpact + 11, False, True))
            AddCellule(TabLargeurCellule(5), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResTotalAtoC.ConcreteFloors, TypeImpact + 11, False, True))
            AddCellule(TabLargeurCellule(6), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResTotalAtoD.ConcreteFloors, TypeImpact + 11, False, True))

        End If


        'Bois'
        If InfoLogiciel.lExpert Then

            ' When InfoLogiciel.lExpert is False, the whole wood group is left out, heading and
            ' both detail rows. The shared variables then keep the concrete sums until the
            ' use-phase block reassigns them.
            InitialiseLigne(7, HLIGNETABLE, TotalLargeur, False, False, True)
            ' The wood subtotal is beams plus columns, summed here in the same shifted variable
            ' order as steel and concrete.
            ValeurTemporaireTotOneBat = MyRes.ResModuleA.WoodBeams + MyRes.ResModuleA.WoodColumns
            ' Example: WoodBeams 2 and WoodColumns 0.5 in ResModuleB give 2.5, printed in column 2
            ' under module B.
            ValeurTemporaireModuleA = MyRes.ResModuleB.WoodBeams + MyRes.ResModuleB.WoodColumns
            ValeurTemporaireModuleB = MyRes.ResModuleC.WoodBeams + MyRes.ResModuleC.WoodColumns
            ValeurTemporaireModuleC = MyRes.ResModuleD.WoodBeams + MyRes.ResModuleD.WoodColumns
            ValeurTemporaireTotalAtoC = MyRes.ResTotalAtoC.WoodBeams + MyRes.ResTotalAtoC.WoodColumns
            ValeurTemporaireTotalAtoD = MyRes.ResTotalAtoD.WoodBeams + MyRes.ResTotalAtoD.WoodColumns
            ' The wood heading mirrors the concrete one: label style 15 wrapped in \G and \g, and
            ' value cells in style 14.
            AddCellule(TabLargeurCellule(0), 15, PositionTexteInCell.Gauche, "\G" & BlocRes("TOTWOOD") & "\g")
            AddCellule(TabLargeurCellule(1), 14, PositionTexteInCell.Centre, GetStringInUnit(ValeurTemporaireTotOneBat, TypeImpact + 11, False, True))
            AddCellule(TabLargeurCellule(2), 14, PositionTexteInCell.Centre, GetStringInUnit(ValeurTemporaireModuleA, TypeImpact + 11, False, True))
            AddCellule(TabLargeurCellule(3), 14, PositionTexteInCell.Centre, GetStringInUnit(ValeurTemporaireModuleB, TypeImpact + 11, False, True))
            AddCellule(TabLargeurCellule(4), 14, PositionTexteInCell.Centre, GetStringInUnit(ValeurTemporaireModuleC, TypeImpact + 11, False, True))
            AddCellule(TabLargeurCellule(5), 14, PositionTexteInCell.Centre, GetStringInUnit(ValeurTemporaireTotalAtoC, TypeImpact + 11, False, True))
            AddCellule(TabLargeurCellule(6), 14, PositionTexteInCell.Centre, GetStringInUnit(ValeurTemporaireTotalAtoD, TypeImpact + 11, False, True))

            ' Wood beams and columns follow the same mass gating as the other materials.
            If MyBat.mWoodBeams > 0 Then

                InitialiseLigne(7, HLIGNETABLE, TotalLargeur, False, False, False)
                AddCellule(TabLargeurCellule(0), 5, PositionTexteInCell.Gauche, DECALTAB & BlocRes("MWOODBEAMS"))
                AddCellule(TabLargeurCellule(1), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResModuleA.WoodBeams, TypeImpact + 11, False, True))
                AddCellule(TabLargeurCellule(2), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResModuleB.WoodBeams, TypeImpact + 11, False, True))
                AddCellule(TabLargeurCellule(3), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResModuleC.WoodBeams, TypeImpact + 11, False, True))
                AddCellule(TabLargeurCellule(4), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResModuleD.WoodBeams, TypeImpact + 11, False, True))
                AddCellule(TabLargeurCellule(5), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResTotalAtoC.WoodBeams, TypeImpact + 11, False, True))
                AddCellule(TabLargeurCellule(6), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResTotalAtoD.WoodBeams, TypeImpact + 11, False, True))

            End If

            ' Beams and columns each have their own If, so either row can show without the other
            ' under the wood heading.
            If MyBat.mWoodColumns > 0 Then

                InitialiseLigne(7, HLIGNETABLE, TotalLargeur, False, False, False)
                AddCellule(TabLargeurCellule(0), 5, PositionTexteInCell.Gauche, DECALTAB & BlocRes("MWOODCOLUMNS"))
                AddCellule(TabLargeurCellule(1), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResModuleA.WoodColumns, TypeImpact + 11, False, True))
                AddCellule(TabLargeurCellule(2), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResModuleB.WoodColumns, TypeImpact + 11, False, True))
                AddCellule(TabLargeurCellule(3), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResModuleC.WoodColumns, TypeImpact + 11, False, True))
                AddCellule(TabLargeurCellule(4), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResModuleD.WoodColumns, TypeImpact + 11, False, True))
                AddCellule(TabLargeurCellule(5), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResTotalAtoC.WoodColumns, TypeImpact + 11, False, True))
                AddCellule(TabLargeurCellule(6), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResTotalAtoD.WoodColumns, TypeImpact + 11, False, True))

            End If
        End If

        'UsePhase Macrocomposant'
        If MyBat.UsePhaseON Then

            ' This row passes True as its last InitialiseLigne argument, like the other headings.
            ' Its cells still use the detail styles 5 and 4, while the label keeps the \G and \g
            ' wrapping.
            InitialiseLigne(7, HLIGNETABLE, TotalLargeur, False, False, True)
            ' A single heading row with no detail rows under it. Its values are read straight from
            ' MacroComponent rather than summed here.
            AddCellule(TabLargeurCellule(0), 5, PositionTexteInCell.Gauche, "\G" & BlocRes("MACROCOMPONENT") & "\g")
            AddCellule(TabLargeurCellule(1), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResModuleA.MacroComponent, TypeImpact + 11, False, True))
            AddCellule(TabLargeurCellule(2), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResModuleB.MacroComponent, TypeImpact + 11, False, True))
            AddCellule(TabLargeurCellule(3), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResModuleC.MacroComponent, TypeImpact + 11, False, True))
            AddCellule(TabLargeurCellule(4), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResModuleD.MacroComponent, TypeImpact + 11, False, True))
            AddCellule(TabLargeurCellule(5), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResTotalAtoC.MacroComponent, TypeImpact + 11, False, True))
            AddCellule(TabLargeurCellule(6), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResTotalAtoD.MacroComponent, TypeImpact + 11, False, True))
        End If

        'Usephase'
        If MyBat.UsePhaseON Then

            ' This is the same UsePhaseON test as the block above. Whenever the macro component
            ' row prints, the use-phase group follows it directly, and neither appears when the
            ' flag is False.
            InitialiseLigne(7, HLIGNETABLE, TotalLargeur, False, False, True)
            ' The use-phase subtotal is heating plus cooling plus domestic hot water.
            ValeurTemporaireTotOneBat = MyRes.ResModuleA.Heating + MyRes.ResModuleA.Cooling + MyRes.ResModuleA.DHW
            ' Example: Heating 6, Cooling 1 and DHW 2 in ResModuleB give 9, printed in column 2
            ' under module B.
            ValeurTemporaireModuleA = MyRes.ResModuleB.Heating + MyRes.ResModuleB.Cooling + MyRes.ResModuleB.DHW
            ValeurTemporaireModuleB = MyRes.ResModuleC.Heating + MyRes.ResModuleC.Cooling + MyRes.ResModuleC.DHW
            ValeurTemporaireModuleC = MyRes.ResModuleD.Heating + MyRes.ResModuleD.Cooling + MyRes.ResModuleD.DHW
            ValeurTemporaireTotalAtoC = MyRes.ResTotalAtoC.Heating + MyRes.ResTotalAtoC.Cooling + MyRes.ResTotalAtoC.DHW
            ValeurTemporaireTotalAtoD = MyRes.ResTotalAtoD.Heating + MyRes.ResTotalAtoD.Cooling + MyRes.ResTotalAtoD.DHW
            ' This is the heading for the use-phase group, with the same label and value styles as
            ' the concrete and wood headings.
            AddCellule(TabLargeurCellule(0), 15, PositionTexteInCell.Gauche, "\G" & BlocRes("TOTUSEPHASE") & "\g")
            AddCellule(TabLargeurCellule(1), 14, PositionTexteInCell.Centre, GetStringInUnit(ValeurTemporaireTotOneBat, TypeImpact + 11, False, True))
            AddCellule(TabLargeurCellule(2), 14, PositionTexteInCell.Centre, GetStringInUnit(ValeurTemporaireModuleA, TypeImpact + 11, False, True))
            AddCellule(TabLargeurCellule(3), 14, PositionTexteInCell.Centre, GetStringInUnit(ValeurTemporaireModuleB, TypeImpact + 11, False, True))
            AddCellule(TabLargeurCellule(4), 14, PositionTexteInCell.Centre, GetStringInUnit(ValeurTemporaireModuleC, TypeImpact + 11, False, True))
            AddCellule(TabLargeurCellule(5), 14, PositionTexteInCell.Centre, GetStringInUnit(ValeurTemporaireTotalAtoC, TypeImpact + 11, False, True))
            AddCellule(TabLargeurCellule(6), 14, PositionTexteInCell.Centre, GetStringInUnit(ValeurTemporaireTotalAtoD, TypeImpact + 11, False, True))

            ' Heating, cooling and hot-water rows are not gated on any quantity. Once the use
            ' phase is on, all three always print, including zero values.
            InitialiseLigne(7, HLIGNETABLE, TotalLargeur, False, False, False)
            ' Each of the three rows opens with False as the last argument and reads one field
            ' directly. They come in the order heating, cooling, hot water, which matches the
            ' order of the sum above.
            AddCellule(TabLargeurCellule(0), 5, PositionTexteInCell.Gauche, DECALTAB & BlocRes("USEPHASEHEATING"))
            AddCellule(TabLargeurCellule(1), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResModuleA.Heating, TypeImpact + 11, False, True))
            AddCellule(TabLargeurCellule(2), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResModuleB.Heating, TypeImpact + 11, False, True))
            AddCellule(TabLargeurCellule(3), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResModuleC.Heating, TypeImpact + 11, False, True))
            AddCellule(TabLargeurCellule(4), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResModuleD.Heating, TypeImpact + 11, False, True))
            AddCellule(TabLargeurCellule(5), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResTotalAtoC.Heating, TypeImpact + 11, False, True))
            AddCellule(TabLargeurCellule(6), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResTotalAtoD.Heating, TypeImpact + 11, False, True))

            InitialiseLigne(7, HLIGNETABLE, TotalLargeur, False, False, False)
            AddCellule(TabLargeurCellule(0), 5, PositionTexteInCell.Gauche, DECALTAB & BlocRes("USEPHASECOOLING"))
            AddCellule(TabLargeurCellule(1), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResModuleA.Cooling, TypeImpact + 11, False, True))
            AddCellule(TabLargeurCellule(2), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResModuleB.Cooling, TypeImpact + 11, False, True))
            AddCellule(TabLargeurCellule(3), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResModuleC.Cooling, TypeImpact + 11, False, True))
            AddCellule(TabLargeurCellule(4), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResModuleD.Cooling, TypeImpact + 11, False, True))
            AddCellule(TabLargeurCellule(5), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResTotalAtoC.Cooling, TypeImpact + 11, False, True))
            AddCellule(TabLargeurCellule(6), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResTotalAtoD.Cooling, TypeImpact + 11, False, True))

            ' Hot water is the last use-phase row. The transport heading opens next whether or not
            ' the use phase is on.
            InitialiseLigne(7, HLIGNETABLE, TotalLargeur, False, False, False)
            AddCellule(TabLargeurCellule(0), 5, PositionTexteInCell.Gauche, DECALTAB & BlocRes("USEPHASEDHW"))
            AddCellule(TabLargeurCellule(1), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResModuleA.DHW, TypeImpact + 11, False, True))
            AddCellule(TabLargeurCellule(2), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResModuleB.DHW, TypeImpact + 11, False, True))
            AddCellule(TabLargeurCellule(3), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResModuleC.DHW, TypeImpact + 11, False, True))
            AddCellule(TabLargeurCellule(4), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResModuleD.DHW, TypeImpact + 11, False, True))
            AddCellule(TabLargeurCellule(5), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResTotalAtoC.DHW, TypeImpact + 11, False, True))
            AddCellule(TabLargeurCellule(6), 4, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResTotalAtoD.DHW, TypeImpact + 11, False, True))
        End If

        'Transport'
        InitialiseLigne(7, HLIGNETABLE, TotalLargeur, False, False, True)
        ' Transport prints on every call, with no gate and no detail rows. It reads each Transport
        ' field directly instead of adding up parts.
        AddCellule(TabLargeurCellule(0), 15, PositionTexteInCell.Gauche, "\G" & BlocRes("TOTTRANS") & "\g")
        AddCellule(TabLargeurCellule(1), 14, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResModuleA.Transport, TypeImpact + 11, False, True))
        AddCellule(TabLargeurCellule(2), 14, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResModuleB.Transport, TypeImpact + 11, False, True))
        AddCellule(TabLargeurCellule(3), 14, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResModuleC.Transport, TypeImpact + 11, False, True))
        AddCellule(TabLargeurCellule(4), 14, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResModuleD.Transport, TypeImpact + 11, False, True))
        AddCellule(TabLargeurCellule(5), 14, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResTotalAtoC.Transport, TypeImpact + 11, False, True))
        AddCellule(TabLargeurCellule(6), 14, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResTotalAtoD.Transport, TypeImpact + 11, False, True))

        'Total'
        InitialiseLigne(7, HLIGNETABLE, TotalLargeur, True, False, True)
        ' The Total row is the only one that passes True as the fourth InitialiseLigne argument.
        ' Like the group headings, it also passes True as the last one.
        AddCellule(TabLargeurCellule(0), 15, PositionTexteInCell.Gauche, "\G" & BlocRes("TOTMODULE") & "\g")
        ' Totals come from the result object's Total fields, not from adding up the rows printed
        ' above. Hiding the wood or use-phase blocks, or skipping zero-mass detail rows, does not
        ' change these figures.
        AddCellule(TabLargeurCellule(1), 14, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResModuleA.Total, TypeImpact + 11, False, True))
        ' Columns 2 to 4 read ResModuleB, C and D in turn. Here the field names line up directly
        ' with the column positions, unlike the shifted subtotal variables above.
        AddCellule(TabLargeurCellule(2), 14, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResModuleB.Total, TypeImpact + 11, False, True))
        AddCellule(TabLargeurCellule(3), 14, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResModuleC.Total, TypeImpact + 11, False, True))
        AddCellule(TabLargeurCellule(4), 14, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResModuleD.Total, TypeImpact + 11, False, True))
        AddCellule(TabLargeurCellule(5), 14, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResTotalAtoC.Total, TypeImpact + 11, False, True))
        ' This seventh cell completes the Total row, so FinTableau below closes the table on a
        ' full row.
        AddCellule(TabLargeurCellule(6), 14, PositionTexteInCell.Centre, GetStringInUnit(MyRes.ResTotalAtoD.Total, TypeImpact + 11, False, True))
        ' Closes the table after the last row. Any row added after this call would fall outside
        ' the table.
        FinTableau()

    End Sub

End Module
