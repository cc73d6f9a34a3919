' Writes the use-phase part of the calculation note for one structure: the occupancy and lighting
' schedules, then its indoor conditions. The single method walks a fixed grid of two functions
' (Occupancy, Light), two places (Kitchen, Other) and two date sets (MtoF, StoS), and emits one
' table per combination, eight in all. Each table reads three parallel nested lookups on
' MyBat.UsePhase.Data (start hour, end hour, gain) at slots 0, 1 and 2. All output goes through
' the module's shared writers, and every table uses the same call sequence: AddLigneNDC, then
' InitialiseLigne for each row followed by that row's AddCellule calls, then FinTableau.
Partial Module Mod_NoteDeCalcul

#Region "Sous partie Use Phase"

    ''' <summary>
    ''' Returns nothing and only appends to the note. It opens and closes with SautePage, so this
    ''' section starts on a fresh page and whatever the caller writes next also starts on one. If
    ''' MyBat, UsePhase or Data is Nothing, a NullReferenceException is raised at the first schedule
    ''' lookup. By then the titles and the first table's two header rows have already been written,
    ''' so a failure leaves a partly written section behind.
    ''' </summary>
    Private Sub EditionParametresUsePhaseOccupancy(ByVal MyBat As Cls_Structure)
        ' MaDate, MaFonction and MonLieu (declared further down) are the three keys that together
        ' select one schedule. They are reassigned at the head of each of the eight blocks.
        Dim MaDate As Class_Data.Dates
        Dim MaFonction As Class_Data.Fonction
        ' Holds two widths. Index 0 (12) is the narrow width used by every data cell and by the
        ' outer header cells. Index 1 (48) is the wide header cell. The list is only read after
        ' this point, so its two entries stay fixed for the whole method.
        Dim LargeurColonne As New List(Of Single)

        LargeurColonne.Clear()
        LargeurColonne.Add(12)
        LargeurColonne.Add(48)
        ' Each row's cell widths add up to this total. Header rows give 12 + 48 + 12 = 72, and
        ' data rows give 6 × 12 = 72. If a width is changed, both sums have to be adjusted to keep
        ' rows the same total width.
        Dim LargeurTableau As Single = 72

        ' Page break before the section's level-2 heading.
        SautePage()
        AddTitre(2, Bloc("USEPHASEOCC"))
        SauteLigne()
        ' Level-3 heading for the four occupancy tables. Lighting gets its own level-3 heading
        ' after the next page break.
        AddTitre(3, Bloc("ETQOCCUPANCY"))
        SauteLigne()

        ' First of eight blocks, run in this order: Occupancy/Kitchen/MtoF,
        ' Occupancy/Kitchen/StoS, Occupancy/Other/MtoF, Occupancy/Other/StoS, then the same four
        ' for Light. Every block sets all three keys itself, so its output depends only on its own
        ' first three lines and not on the block before it.
        MaFonction = Class_Data.Fonction.Occupancy
        ' Declared inline here, unlike the other two keys, and reassigned by each later block.
        Dim MonLieu As Class_Data.Place = Class_Data.Place.Kitchen
        MaDate = Class_Data.Dates.MtoF
        ' The same "\TABLEAU 12" line is written before each of the eight tables, immediately
        ' ahead of the first InitialiseLigne.
        AddLigneNDC("\TABLEAU 12")
        ' First header row, with three cells. In every InitialiseLigne call in this method, the
        ' first argument equals the number of AddCellule calls that follow before the next row or
        ' FinTableau: 3 for header rows and 6 for data rows. HLIGNETABLE, LargeurTableau and the
        ' three False flags are identical in all of them.
        InitialiseLigne(3, HLIGNETABLE, LargeurTableau, False, False, False)
        ' The days column uses CentreBas in both header rows, while every other cell in the method
        ' uses Centre.
        AddCellule(LargeurColonne(0), 7, PositionTexteInCell.CentreBas, Bloc("ETQDAYS"))
        ' The wide cell of 48 lines up above the four narrow data columns (from label, start hour,
        ' until label, end hour), because 4 × 12 = 48. Its label names the place: ETQKITCH for
        ' Kitchen blocks and ETQOTHERS for Other blocks.
        AddCellule(LargeurColonne(1), 15, PositionTexteInCell.Centre, Bloc("ETQKITCH"))
        ' Sits above the sixth data column, which holds the gain value.
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, Bloc("ETQGAIN"))
        InitialiseLigne(3, HLIGNETABLE, LargeurTableau, False, False, False)
        ' Blank cell under the days label, keeping the second header row at three cells and 72
        ' wide. Its second argument is 13 here against 7 in the row above. The same pairing recurs
        ' in every table.
        AddCellule(LargeurColonne(0), 13, PositionTexteInCell.CentreBas, "")
        ' Second header row labels the wide column with ETQHOURS and the gain column with
        ' ETQGAINUNIT.
        AddCellule(LargeurColonne(1), 15, PositionTexteInCell.Centre, Bloc("ETQHOURS"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, Bloc("ETQGAINUNIT"))
        ' First data row, which shows slot 0 of each lookup. The three data rows show slots 0, 1
        ' and 2 in turn, one row each.
        InitialiseLigne(6, HLIGNETABLE, LargeurTableau, False, False, False)
        ' The row label depends on the date set and slot. For MtoF tables the rows are ETQMONDAY,
        ' ETQTO and ETQFRIDAY. For StoS tables they are ETQSATURDAY, ETQTO and ETQSUNDAY. The
        ' middle slot is labelled only with ETQTO.
        AddCellule(LargeurColonne(0), 7, PositionTexteInCell.Centre, Bloc("ETQMONDAY"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, Bloc("ETQFROM"))
        ' Lookup chain runs function, then place, then date set, then slot. For every combination
        ' read in this method, the innermost collection must provide slots 0, 1 and 2. The value
        ' is formatted as Enu_TypeVariable.Hour. The trailing arguments 4, 1, True, True are the
        ' same for every value printed in the method.
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, GetStringInUnit(MyBat.UsePhase.Data.hfunction_beg_place_date(MaFonction)(MonLieu)(MaDate)(0), Enu_TypeVariable.Hour, 4, 1, True, True))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, Bloc("ETQUNTIL"))
        ' End hour comes from the parallel hfunction_end_place_date lookup with the same four keys
        ' as the start hour two cells earlier. Both values are printed as stored, with no
        ' comparison between them.
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, GetStringInUnit(MyBat.UsePhase.Data.hfunction_end_place_date(MaFonction)(MonLieu)(MaDate)(0), Enu_TypeVariable.Hour, 4, 1, True, True))
        ' Gain comes from a third parallel lookup, Gainfunction_place_date, with the same keys and
        ' slot. It is formatted as SansDimension rather than Hour.
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, GetStringInUnit(MyBat.UsePhase.Data.Gainfunction_place_date(MaFonction)(MonLieu)(MaDate)(0), Enu_TypeVariable.SansDimension, 4, 1, True, True))
        ' Second data row, showing slot 1 of the same three lookups.
        InitialiseLigne(6, HLIGNETABLE, LargeurTableau, False, False, False)
        ' The day cell's second argument is 7 on the first data row, 5 on the middle row and 13 on
        ' the last. This pattern is repeated in all eight tables.
        AddCellule(LargeurColonne(0), 5, PositionTexteInCell.Centre, Bloc("ETQTO"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, Bloc("ETQFROM"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, GetStringInUnit(MyBat.UsePhase.Data.hfunction_beg_place_date(MaFonction)(MonLieu)(MaDate)(1), Enu_TypeVariable.Hour, 4, 1, True, True))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, Bloc("ETQUNTIL"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, GetStringInUnit(MyBat.UsePhase.Data.hfunction_end_place_date(MaFonction)(MonLieu)(MaDate)(1), Enu_TypeVariable.Hour, 4, 1, True, True))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, GetStringInUnit(MyBat.UsePhase.Data.Gainfunction_place_date(MaFonction)(MonLieu)(MaDate)(1), Enu_TypeVariable.SansDimension, 4, 1, True, True))
        ' Third data row, showing slot 2. This is the highest slot read, so each schedule needs at
        ' least three entries.
        InitialiseLigne(6, HLIGNETABLE, LargeurTableau, False, False, False)
        AddCellule(LargeurColonne(0), 13, PositionTexteInCell.Centre, Bloc("ETQFRIDAY"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, Bloc("ETQFROM"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, GetStringInUnit(MyBat.UsePhase.Data.hfunction_beg_place_date(MaFonction)(MonLieu)(MaDate)(2), Enu_TypeVariable.Hour, 4, 1, True, True))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, Bloc("ETQUNTIL"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, GetStringInUnit(MyBat.UsePhase.Data.hfunction_end_place_date(MaFonction)(MonLieu)(MaDate)(2), Enu_TypeVariable.Hour, 4, 1, True, True))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, GetStringInUnit(MyBat.UsePhase.Data.Gainfunction_place_date(MaFonction)(MonLieu)(MaDate)(2), Enu_TypeVariable.SansDimension, 4, 1, True, True))
        ' Closes the table. The blank line that follows separates it from the next table's
        ' "\TABLEAU 12" line.
        FinTableau()
        SauteLigne()

        ' Second occupancy block. Only MaDate changes, to StoS, so the same Kitchen schedule keys
        ' are read for the other date set.
        MaFonction = Class_Data.Fonction.Occupancy
        MonLieu = Class_Data.Place.Kitchen
        MaDate = Class_Data.Dates.StoS
        AddLigneNDC("\TABLEAU 12")
        InitialiseLigne(3, HLIGNETABLE, LargeurTableau, False, False, False)
        AddCellule(LargeurColonne(0), 7, PositionTexteInCell.CentreBas, Bloc("ETQDAYS"))
        AddCellule(LargeurColonne(1), 15, PositionTexteInCell.Centre, Bloc("ETQKITCH"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, Bloc("ETQGAIN"))
        InitialiseLigne(3, HLIGNETABLE, LargeurTableau, False, False, False)
        AddCellule(LargeurColonne(0), 13, PositionTexteInCell.CentreBas, "")
        AddCellule(LargeurColonne(1), 15, PositionTexteInCell.Centre, Bloc("ETQHOURS"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, Bloc("ETQGAINUNIT"))
        InitialiseLigne(6, HLIGNETABLE, LargeurTableau, False, False, False)
        ' In StoS tables, slot 0 is labelled ETQSATURDAY instead of ETQMONDAY. Everything else in
        ' the row is unchanged.
        AddCellule(LargeurColonne(0), 7, PositionTexteInCell.Centre, Bloc("ETQSATURDAY"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, Bloc("ETQFROM"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, GetStringInUnit(MyBat.UsePhase.Data.hfunction_beg_place_date(MaFonction)(MonLieu)(MaDate)(0), Enu_TypeVariable.Hour, 4, 1, True, True))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, Bloc("ETQUNTIL"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, GetStringInUnit(MyBat.UsePhase.Data.hfunction_end_place_date(MaFonction)(MonLieu)(MaDate)(0), Enu_TypeVariable.Hour, 4, 1, True, True))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, GetStringInUnit(MyBat.UsePhase.Data.Gainfunction_place_date(MaFonction)(MonLieu)(MaDate)(0), Enu_TypeVariable.SansDimension, 4, 1, True, True))
        InitialiseLigne(6, HLIGNETABLE, LargeurTableau, False, False, False)
        AddCellule(LargeurColonne(0), 5, PositionTexteInCell.Centre, Bloc("ETQTO"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, Bloc("ETQFROM"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, GetStringInUnit(MyBat.UsePhase.Data.hfunction_beg_place_date(MaFonction)(MonLieu)(MaDate)(1), Enu_TypeVariable.Hour, 4, 1, True, True))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, Bloc("ETQUNTIL"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, GetStringInUnit(MyBat.UsePhase.Data.hfunction_end_place_date(MaFonction)(MonLieu)(MaDate)(1), Enu_TypeVariable.Hour, 4, 1, True, True))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, GetStringInUnit(MyBat.UsePhase.Data.Gainfunction_place_date(MaFonction)(MonLieu)(MaDate)(1), Enu_TypeVariable.SansDimension, 4, 1, True, True))
        InitialiseLigne(6, HLIGNETABLE, LargeurTableau, False, False, False)
        AddCellule(LargeurColonne(0), 13, PositionTexteInCell.Centre, Bloc("ETQSUNDAY"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, Bloc("ETQFROM"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, GetStringInUnit(MyBat.UsePhase.Data.hfunction_beg_place_date(MaFonction)(MonLieu)(MaDate)(2), Enu_TypeVariable.Hour, 4, 1, True, True))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, Bloc("ETQUNTIL"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, GetStringInUnit(MyBat.UsePhase.Data.hfunction_end_place_date(MaFonction)(MonLieu)(MaDate)(2), Enu_TypeVariable.Hour, 4, 1, True, True))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, GetStringInUnit(MyBat.UsePhase.Data.Gainfunction_place_date(MaFonction)(MonLieu)(MaDate)(2), Enu_TypeVariable.SansDimension, 4, 1, True, True))
        FinTableau()
        SauteLigne()

        ' Third occupancy block: place switches to Other, with date set back to MtoF. The wide
        ' header label changes to ETQOTHERS to match.
        MaFonction = Class_Data.Fonction.Occupancy
        MonLieu = Class_Data.Place.Other
        MaDate = Class_Data.Dates.MtoF
        AddLigneNDC("\TABLEAU 12")
        InitialiseLigne(3, HLIGNETABLE, LargeurTableau, False, False, False)
        AddCellule(LargeurColonne(0), 7, PositionTexteInCell.CentreBas, Bloc("ETQDAYS"))
        ' The header label is chosen by hand in each block, not derived from MonLieu. Changing a
        ' block's place therefore also means changing this label.
        AddCellule(LargeurColonne(1), 15, PositionTexteInCell.Centre, Bloc("ETQOTHERS"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, Bloc("ETQGAIN"))
        InitialiseLigne(3, HLIGNETABLE, LargeurTableau, False, False, False)
        AddCellule(LargeurColonne(0), 13, PositionTexteInCell.CentreBas, "")
        AddCellule(LargeurColonne(1), 15, PositionTexteInCell.Centre, Bloc("ETQHOURS"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, Bloc("ETQGAINUNIT"))
        InitialiseLigne(6, HLIGNETABLE, LargeurTableau, False, False, False)
        AddCellule(LargeurColonne(0), 7, PositionTexteInCell.Centre, Bloc("ETQMONDAY"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, Bloc("ETQFROM"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, GetStringInUnit(MyBat.UsePhase.Data.hfunction_beg_place_date(MaFonction)(MonLieu)(MaDate)(0), Enu_TypeVariable.Hour, 4, 1, True, True))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, Bloc("ETQUNTIL"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, GetStringInUnit(MyBat.UsePhase.Data.hfunction_end_place_date(MaFonction)(MonLieu)(MaDate)(0), Enu_TypeVariable.Hour, 4, 1, True, True))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, GetStringInUnit(MyBat.UsePhase.Data.Gainfunction_place_date(MaFonction)(MonLieu)(MaDate)(0), Enu_TypeVariable.SansDimension, 4, 1, True, True))
        InitialiseLigne(6, HLIGNETABLE, LargeurTableau, False, False, False)
        AddCellule(LargeurColonne(0), 5, PositionTexteInCell.Centre, Bloc("ETQTO"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, Bloc("ETQFROM"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, GetStringInUnit(MyBat.UsePhase.Data.hfunction_beg_place_date(MaFonction)(MonLieu)(MaDate)(1), Enu_TypeVariable.Hour, 4, 1, True, True))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, Bloc("ETQUNTIL"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, GetStringInUnit(MyBat.UsePhase.Data.hfunction_end_place_date(MaFonction)(MonLieu)(MaDate)(1), Enu_TypeVariable.Hour, 4, 1, True, True))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, GetStringInUnit(MyBat.UsePhase.Data.Gainfunction_place_date(MaFonction)(MonLieu)(MaDate)(1), Enu_TypeVariable.SansDimension, 4, 1, True, True))
        InitialiseLigne(6, HLIGNETABLE, LargeurTableau, False, False, False)
        AddCellule(LargeurColonne(0), 13, PositionTexteInCell.Centre, Bloc("ETQFRIDAY"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, Bloc("ETQFROM"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, GetStringInUnit(MyBat.UsePhase.Data.hfunction_beg_place_date(MaFonction)(MonLieu)(MaDate)(2), Enu_TypeVariable.Hour, 4, 1, True, True))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, Bloc("ETQUNTIL"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, GetStringInUnit(MyBat.UsePhase.Data.hfunction_end_place_date(MaFonction)(MonLieu)(MaDate)(2), Enu_TypeVariable.Hour, 4, 1, True, True))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, GetStringInUnit(MyBat.UsePhase.Data.Gainfunction_place_date(MaFonction)(MonLieu)(MaDate)(2), Enu_TypeVariable.SansDimension, 4, 1, True, True))
        FinTableau()
        SauteLigne()

        ' Fourth occupancy block: Other place with StoS. The same three lookups are read at slots
        ' 0 to 2.
        MaFonction = Class_Data.Fonction.Occupancy
        MonLieu = Class_Data.Place.Other
        MaDate = Class_Data.Dates.StoS
        AddLigneNDC("\TABLEAU 12")
        InitialiseLigne(3, HLIGNETABLE, LargeurTableau, False, False, False)
        AddCellule(LargeurColonne(0), 7, PositionTexteInCell.CentreBas, Bloc("ETQDAYS"))
        AddCellule(LargeurColonne(1), 15, PositionTexteInCell.Centre, Bloc("ETQOTHERS"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, Bloc("ETQGAIN"))
        InitialiseLigne(3, HLIGNETABLE, LargeurTableau, False, False, False)
        AddCellule(LargeurColonne(0), 13, PositionTexteInCell.CentreBas, "")
        AddCellule(LargeurColonne(1), 15, PositionTexteInCell.Centre, Bloc("ETQHOURS"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, Bloc("ETQGAINUNIT"))
        InitialiseLigne(6, HLIGNETABLE, LargeurTableau, False, False, False)
        AddCellule(LargeurColonne(0), 7, PositionTexteInCell.Centre, Bloc("ETQSATURDAY"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, Bloc("ETQFROM"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, GetStringInUnit(MyBat.UsePhase.Data.hfunction_beg_place_date(MaFonction)(MonLieu)(MaDate)(0), Enu_TypeVariable.Hour, 4, 1, True, True))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, Bloc("ETQUNTIL"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, GetStringInUnit(MyBat.UsePhase.Data.hfunction_end_place_date(MaFonction)(MonLieu)(MaDate)(0), Enu_TypeVariable.Hour, 4, 1, True, True))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, GetStringInUnit(MyBat.UsePhase.Data.Gainfunction_place_date(MaFonction)(MonLieu)(MaDate)(0), Enu_TypeVariable.SansDimension, 4, 1, True, True))
        InitialiseLigne(6, HLIGNETABLE, LargeurTableau, False, False, False)
        AddCellule(LargeurColonne(0), 5, PositionTexteInCell.Centre, Bloc("ETQTO"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, Bloc("ETQFROM"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, GetStringInUnit(MyBat.UsePhase.Data.hfunction_beg_place_date(MaFonction)(MonLieu)(MaDate)(1), Enu_TypeVariable.Hour, 4, 1, True, True))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, Bloc("ETQUNTIL"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, GetStringInUnit(MyBat.UsePhase.Data.hfunction_end_place_date(MaFonction)(MonLieu)(MaDate)(1), Enu_TypeVariable.Hour, 4, 1, True, True))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, GetStringInUnit(MyBat.UsePhase.Data.Gainfunction_place_date(MaFonction)(MonLieu)(MaDate)(1), Enu_TypeVariable.SansDimension, 4, 1, True, True))
        InitialiseLigne(6, HLIGNETABLE, LargeurTableau, False, False, False)
        AddCellule(LargeurColonne(0), 13, PositionTexteInCell.Centre, Bloc("ETQSUNDAY"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, Bloc("ETQFROM"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, GetStringInUnit(MyBat.UsePhase.Data.hfunction_beg_place_date(MaFonction)(MonLieu)(MaDate)(2), Enu_TypeVariable.Hour, 4, 1, True, True))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, Bloc("ETQUNTIL"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, GetStringInUnit(MyBat.UsePhase.Data.hfunction_end_place_date(MaFonction)(MonLieu)(MaDate)(2), Enu_TypeVariable.Hour, 4, 1, True, True))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, GetStringInUnit(MyBat.UsePhase.Data.Gainfunction_place_date(MaFonction)(MonLieu)(MaDate)(2), Enu_TypeVariable.SansDimension, 4, 1, True, True))
        ' No blank line follows the last occupancy table, because the next step is a page break.
        FinTableau()

        ' The lighting tables start on a new page under their own level-3 heading.
        SautePage()
        AddTitre(3, Bloc("ETQLIGHTNING"))
        SauteLigne()

        ' Fifth block, the first lighting block. Only the function key changes, to Light. The
        ' layout, labels and lookups are identical to the matching occupancy block, so both
        ' families must be edited together to keep their tables alike.
        MaFonction = Class_Data.Fonction.Light
        MonLieu = Class_Data.Place.Kitchen
        MaDate = Class_Data.Dates.MtoF
        AddLigneNDC("\TABLEAU 12")
        InitialiseLigne(3, HLIGNETABLE, LargeurTableau, False, False, False)
        AddCellule(LargeurColonne(0), 7, PositionTexteInCell.CentreBas, Bloc("ETQDAYS"))
        AddCellule(LargeurColonne(1), 15, PositionTexteInCell.Centre, Bloc("ETQKITCH"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, Bloc("ETQGAIN"))
        InitialiseLigne(3, HLIGNETABLE, LargeurTableau, False, False, False)
        AddCellule(LargeurColonne(0), 13, PositionTexteInCell.CentreBas, "")
        AddCellule(LargeurColonne(1), 15, PositionTexteInCell.Centre, Bloc("ETQHOURS"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, Bloc("ETQGAINUNIT"))
        InitialiseLigne(6, HLIGNETABLE, LargeurTableau, False, False, False)
        AddCellule(LargeurColonne(0), 7, PositionTexteInCell.Centre, Bloc("ETQMONDAY"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, Bloc("ETQFROM"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, GetStringInUnit(MyBat.UsePhase.Data.hfunction_beg_place_date(MaFonction)(MonLieu)(MaDate)(0), Enu_TypeVariable.Hour, 4, 1, True, True))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, Bloc("ETQUNTIL"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, GetStringInUnit(MyBat.UsePhase.Data.hfunction_end_place_date(MaFonction)(MonLieu)(MaDate)(0), Enu_TypeVariable.Hour, 4, 1, True, True))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, GetStringInUnit(MyBat.UsePhase.Data.Gainfunction_place_date(MaFonction)(MonLieu)(MaDate)(0), Enu_TypeVariable.SansDimension, 4, 1, True, True))
        InitialiseLigne(6, HLIGNETABLE, LargeurTableau, False, False, False)
        AddCellule(LargeurColonne(0), 5, PositionTexteInCell.Centre, Bloc("ETQTO"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, Bloc("ETQFROM"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, GetStringInUnit(MyBat.UsePhase.Data.hfunction_beg_place_date(MaFonction)(MonLieu)(MaDate)(1), Enu_TypeVariable.Hour, 4, 1, True, True))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, Bloc("ETQUNTIL"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, GetStringInUnit(MyBat.UsePhase.Data.hfunction_end_place_date(MaFonction)(MonLieu)(MaDate)(1), Enu_TypeVariable.Hour, 4, 1, True, True))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, GetStringInUnit(MyBat.UsePhase.Data.Gainfunction_place_date(MaFonction)(MonLieu)(MaDate)(1), Enu_TypeVariable.SansDimension, 4, 1, True, True))
        InitialiseLigne(6, HLIGNETABLE, LargeurTableau, False, False, False)
        AddCellule(LargeurColonne(0), 13, PositionTexteInCell.Centre, Bloc("ETQFRIDAY"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, Bloc("ETQFROM"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, GetStringInUnit(MyBat.UsePhase.Data.hfunction_beg_place_date(MaFonction)(MonLieu)(MaDate)(2), Enu_TypeVariable.Hour, 4, 1, True, True))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, Bloc("ETQUNTIL"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, GetStringInUnit(MyBat.UsePhase.Data.hfunction_end_place_date(MaFonction)(MonLieu)(MaDate)(2), Enu_TypeVariable.Hour, 4, 1, True, True))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, GetStringInUnit(MyBat.UsePhase.Data.Gainfunction_place_date(MaFonction)(MonLieu)(MaDate)(2), Enu_TypeVariable.SansDimension, 4, 1, True, True))
        FinTableau()
        SauteLigne()

        ' Light with Kitchen and StoS. Rows are labelled ETQSATURDAY, ETQTO and ETQSUNDAY.
        MaFonction = Class_Data.Fonction.Light
        MonLieu = Class_Data.Place.Kitchen
        MaDate = Class_Data.Dates.StoS
        AddLigneNDC("\TABLEAU 12")
        InitialiseLigne(3, HLIGNETABLE, LargeurTableau, False, False, False)
        AddCellule(LargeurColonne(0), 7, PositionTexteInCell.CentreBas, Bloc("ETQDAYS"))
        AddCellule(LargeurColonne(1), 15, PositionTexteInCell.Centre, Bloc("ETQKITCH"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, Bloc("ETQGAIN"))
        InitialiseLigne(3, HLIGNETABLE, LargeurTableau, False, False, False)
        AddCellule(LargeurColonne(0), 13, PositionTexteInCell.CentreBas, "")
        AddCellule(LargeurColonne(1), 15, PositionTexteInCell.Centre, Bloc("ETQHOURS"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, Bloc("ETQGAINUNIT"))
        InitialiseLigne(6, HLIGNETABLE, LargeurTableau, False, False, False)
        AddCellule(LargeurColonne(0), 7, PositionTexteInCell.Centre, Bloc("ETQSATURDAY"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, Bloc("ETQFROM"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, GetStringInUnit(MyBat.UsePhase.Data.hfunction_beg_place_date(MaFonction)(MonLieu)(MaDate)(0), Enu_TypeVariable.Hour, 4, 1, True, True))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, Bloc("ETQUNTIL"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, GetStringInUnit(MyBat.UsePhase.Data.hfunction_end_place_date(MaFonction)(MonLieu)(MaDate)(0), Enu_TypeVariable.Hour, 4, 1, True, True))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, GetStringInUnit(MyBat.UsePhase.Data.Gainfunction_place_date(MaFonction)(MonLieu)(MaDate)(0), Enu_TypeVariable.SansDimension, 4, 1, True, True))
        InitialiseLigne(6, HLIGNETABLE, LargeurTableau, False, False, False)
        AddCellule(LargeurColonne(0), 5, PositionTexteInCell.Centre, Bloc("ETQTO"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, Bloc("ETQFROM"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, GetStringInUnit(MyBat.UsePhase.Data.hfunction_beg_place_date(MaFonction)(MonLieu)(MaDate)(1), Enu_TypeVariable.Hour, 4, 1, True, True))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, Bloc("ETQUNTIL"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, GetStringInUnit(MyBat.UsePhase.Data.hfunction_end_place_date(MaFonction)(MonLieu)(MaDate)(1), Enu_TypeVariable.Hour, 4, 1, True, True))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, GetStringInUnit(MyBat.UsePhase.Data.Gainfunction_place_date(MaFonction)(MonLieu)(MaDate)(1), Enu_TypeVariable.SansDimension, 4, 1, True, True))
        InitialiseLigne(6, HLIGNETABLE, LargeurTableau, False, False, False)
        AddCellule(LargeurColonne(0), 13, PositionTexteInCell.Centre, Bloc("ETQSUNDAY"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, Bloc("ETQFROM"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, GetStringInUnit(MyBat.UsePhase.Data.hfunction_beg_place_date(MaFonction)(MonLieu)(MaDate)(2), Enu_TypeVariable.Hour, 4, 1, True, True))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, Bloc("ETQUNTIL"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, GetStringInUnit(MyBat.UsePhase.Data.hfunction_end_place_date(MaFonction)(MonLieu)(MaDate)(2), Enu_TypeVariable.Hour, 4, 1, True, True))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, GetStringInUnit(MyBat.UsePhase.Data.Gainfunction_place_date(MaFonction)(MonLieu)(MaDate)(2), Enu_TypeVariable.SansDimension, 4, 1, True, True))
        FinTableau()
        SauteLigne()

        ' Light with Other and MtoF. The wide header label is ETQOTHERS.
        MaFonction = Class_Data.Fonction.Light
        MonLieu = Class_Data.Place.Other
        MaDate = Class_Data.Dates.MtoF
        AddLigneNDC("\TABLEAU 12")
        InitialiseLigne(3, HLIGNETABLE, LargeurTableau, False, False, False)
        AddCellule(LargeurColonne(0), 7, PositionTexteInCell.CentreBas, Bloc("ETQDAYS"))
        AddCellule(LargeurColonne(1), 15, PositionTexteInCell.Centre, Bloc("ETQOTHERS"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, Bloc("ETQGAIN"))
        InitialiseLigne(3, HLIGNETABLE, LargeurTableau, False, False, False)
        AddCellule(LargeurColonne(0), 13, PositionTexteInCell.CentreBas, "")
        AddCellule(LargeurColonne(1), 15, PositionTexteInCell.Centre, Bloc("ETQHOURS"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, Bloc("ETQGAINUNIT"))
        InitialiseLigne(6, HLIGNETABLE, LargeurTableau, False, False, False)
        AddCellule(LargeurColonne(0), 7, PositionTexteInCell.Centre, Bloc("ETQMONDAY"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, Bloc("ETQFROM"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, GetStringInUnit(MyBat.UsePhase.Data.hfunction_beg_place_date(MaFonction)(MonLieu)(MaDate)(0), Enu_TypeVariable.Hour, 4, 1, True, True))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, Bloc("ETQUNTIL"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, GetStringInUnit(MyBat.UsePhase.Data.hfunction_end_place_date(MaFonction)(MonLieu)(MaDate)(0), Enu_TypeVariable.Hour, 4, 1, True, True))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, GetStringInUnit(MyBat.UsePhase.Data.Gainfunction_place_date(MaFonction)(MonLieu)(MaDate)(0), Enu_TypeVariable.SansDimension, 4, 1, True, True))
        InitialiseLigne(6, HLIGNETABLE, LargeurTableau, False, False, False)
        AddCellule(LargeurColonne(0), 5, PositionTexteInCell.Centre, Bloc("ETQTO"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, Bloc("ETQFROM"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, GetStringInUnit(MyBat.UsePhase.Data.hfunction_beg_place_date(MaFonction)(MonLieu)(MaDate)(1), Enu_TypeVariable.Hour, 4, 1, True, True))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, Bloc("ETQUNTIL"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, GetStringInUnit(MyBat.UsePhase.Data.hfunction_end_place_date(MaFonction)(MonLieu)(MaDate)(1), Enu_TypeVariable.Hour, 4, 1, True, True))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, GetStringInUnit(MyBat.UsePhase.Data.Gainfunction_place_date(MaFonction)(MonLieu)(MaDate)(1), Enu_TypeVariable.SansDimension, 4, 1, True, True))
        InitialiseLigne(6, HLIGNETABLE, LargeurTableau, False, False, False)
        AddCellule(LargeurColonne(0), 13, PositionTexteInCell.Centre, Bloc("ETQFRIDAY"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, Bloc("ETQFROM"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, GetStringInUnit(MyBat.UsePhase.Data.hfunction_beg_place_date(MaFonction)(MonLieu)(MaDate)(2), Enu_TypeVariable.Hour, 4, 1, True, True))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, Bloc("ETQUNTIL"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, GetStringInUnit(MyBat.UsePhase.Data.hfunction_end_place_date(MaFonction)(MonLieu)(MaDate)(2), Enu_TypeVariable.Hour, 4, 1, True, True))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, GetStringInUnit(MyBat.UsePhase.Data.Gainfunction_place_date(MaFonction)(MonLieu)(MaDate)(2), Enu_TypeVariable.SansDimension, 4, 1, True, True))
        FinTableau()
        SauteLigne()

        ' Last of the eight blocks: Light with Other and StoS.
        MaFonction = Class_Data.Fonction.Light
        MonLieu = Class_Data.Place.Other
        MaDate = Class_Data.Dates.StoS
        AddLigneNDC("\TABLEAU 12")
        InitialiseLigne(3, HLIGNETABLE, LargeurTableau, False, False, False)
        AddCellule(LargeurColonne(0), 7, PositionTexteInCell.CentreBas, Bloc("ETQDAYS"))
        AddCellule(LargeurColonne(1), 15, PositionTexteInCell.Centre, Bloc("ETQOTHERS"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, Bloc("ETQGAIN"))
        InitialiseLigne(3, HLIGNETABLE, LargeurTableau, False, False, False)
        AddCellule(LargeurColonne(0), 13, PositionTexteInCell.CentreBas, "")
        AddCellule(LargeurColonne(1), 15, PositionTexteInCell.Centre, Bloc("ETQHOURS"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, Bloc("ETQGAINUNIT"))
        InitialiseLigne(6, HLIGNETABLE, LargeurTableau, False, False, False)
        AddCellule(LargeurColonne(0), 7, PositionTexteInCell.Centre, Bloc("ETQSATURDAY"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, Bloc("ETQFROM"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, GetStringInUnit(MyBat.UsePhase.Data.hfunction_beg_place_date(MaFonction)(MonLieu)(MaDate)(0), Enu_TypeVariable.Hour, 4, 1, True, True))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, Bloc("ETQUNTIL"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, GetStringInUnit(MyBat.UsePhase.Data.hfunction_end_place_date(MaFonction)(MonLieu)(MaDate)(0), Enu_TypeVariable.Hour, 4, 1, True, True))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, GetStringInUnit(MyBat.UsePhase.Data.Gainfunction_place_date(MaFonction)(MonLieu)(MaDate)(0), Enu_TypeVariable.SansDimension, 4, 1, True, True))
        InitialiseLigne(6, HLIGNETABLE, LargeurTableau, False, False, False)
        AddCellule(LargeurColonne(0), 5, PositionTexteInCell.Centre, Bloc("ETQTO"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, Bloc("ETQFROM"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, GetStringInUnit(MyBat.UsePhase.Data.hfunction_beg_place_date(MaFonction)(MonLieu)(MaDate)(1), Enu_TypeVariable.Hour, 4, 1, True, True))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, Bloc("ETQUNTIL"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, GetStringInUnit(MyBat.UsePhase.Data.hfunction_end_place_date(MaFonction)(MonLieu)(MaDate)(1), Enu_TypeVariable.Hour, 4, 1, True, True))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, GetStringInUnit(MyBat.UsePhase.Data.Gainfunction_place_date(MaFonction)(MonLieu)(MaDate)(1), Enu_TypeVariable.SansDimension, 4, 1, True, True))
        InitialiseLigne(6, HLIGNETABLE, LargeurTableau, False, False, False)
        AddCellule(LargeurColonne(0), 13, PositionTexteInCell.Centre, Bloc("ETQSUNDAY"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, Bloc("ETQFROM"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, GetStringInUnit(MyBat.UsePhase.Data.hfunction_beg_place_date(MaFonction)(MonLieu)(MaDate)(2), Enu_TypeVariable.Hour, 4, 1, True, True))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, Bloc("ETQUNTIL"))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, GetStringInUnit(MyBat.UsePhase.Data.hfunction_end_place_date(MaFonction)(MonLieu)(MaDate)(2), Enu_TypeVariable.Hour, 4, 1, True, True))
        AddCellule(LargeurColonne(0), 15, PositionTexteInCell.Centre, GetStringInUnit(MyBat.UsePhase.Data.Gainfunction_place_date(MaFonction)(MonLieu)(MaDate)(2), Enu_TypeVariable.SansDimension, 4, 1, True, True))
        ' Closes the final schedule table. The indoor conditions follow on the same page, after a
        ' blank line.
        FinTableau()

        ' Affichage des parametres thermiques interieurs

        SauteLigne()
        ' Level-3 heading for the four single-value lines below. They are plain text lines, not
        ' table cells.
        AddTitre(3, Bloc("ETQINDOORCONDITIONS"))
        ' Each line is built as TABW2, then the label from Bloc, then TABVAR, then the formatted
        ' value. The two thetaint_sec values are formatted as DegreeC.
        AddLigneNDC(TABW2 & Bloc("ETQTHETAINTH") & TABVAR & GetStringInUnit(MyBat.UsePhase.Data.thetaint_sec_H, Enu_TypeVariable.DegreeC, 4, 1, True, True))
        AddLigneNDC(TABW2 & Bloc("ETQTHETAINTC") & TABVAR & GetStringInUnit(MyBat.UsePhase.Data.thetaint_sec_C, Enu_TypeVariable.DegreeC, 4, 1, True, True))
        ' nH and nC are both formatted as Enu_TypeVariable.DebitVol, with the same trailing
        ' arguments as every other value in the method.
        AddLigneNDC(TABW2 & Bloc("ETQNH") & TABVAR & GetStringInUnit(MyBat.UsePhase.Data.nH, Enu_TypeVariable.DebitVol, 4, 1, True, True))
        AddLigneNDC(TABW2 & Bloc("ETQNC") & TABVAR & GetStringInUnit(MyBat.UsePhase.Data.nC, Enu_TypeVariable.DebitVol, 4, 1, True, True))

        ' Closing page break, so the note's next section starts on a fresh page.
        SautePage()
    End Sub

#End Region

End Module
