' Writes two parts of the calculation report through the module's shared layout helpers: two
' month-by-month solar gain tables for a building's use phase, and a disclaimer page. Each table
' is written as a "\TABLEAU 5" marker line, then rows, then FinTableau. InitialiseLigne opens a
' row with a cell count and a total width, and the AddCellule and AddCelluleFond calls that follow
' fill it. Text labels come from Bloc lookups by key. The numbers come from the heating and
' cooling results under MyBat.UsePhase, read at indices 1 to 12.
Option Strict Off
Option Explicit On
Partial Module Mod_NoteDeCalcul

    ''' <summary>
    ''' Builds the heating table and then the cooling table. Each has a title row, a month header
    ''' row, one row of glazing gains and one row of opaque wall gains. MyBat must already hold
    ''' computed ResultHeating and ResultCooling arrays with entries at indices 1 through 12,
    ''' because every one of those indices is read directly; index 0 is never read.
    ''' </summary>
    Private Sub EditionResultatsUsePhaseSolarHeatGains(ByVal MyBat As Cls_Structure)

        '----------------------------------------------------------------------------------------------------------
        Dim ColWidth As New List(Of Single)
        ' Total table width shared by every row, so that single-cell title rows line up with the
        ' 13-cell rows below them.
        Dim largeur As Single
        ColWidth.Clear()
        ' Index 0 is the width of the row label column (15) and index 1 is the width of each month
        ' column (6); every cell below reads these two entries rather than literal widths.
        ColWidth.Add(15)
        ColWidth.Add(6)
        ' One label column plus twelve month columns: 12 * 6 + 15 = 87. This equals the sum of the
        ' cell widths in each 13-cell row, so changing a column width here keeps the rows and the
        ' title consistent.
        largeur = 12 * ColWidth(1) + ColWidth(0)

        ' Level 3 heading placed above both tables, so the heating and cooling tables sit under
        ' one section title.
        AddTitre(3, Bloc.Item("USEPHASESOLAR"))

        'Chauffe
        '----------------------------------------------------------------------------------
        AddLigneNDC("\TABLEAU 5")

        ' Single-cell row spanning the full width of 87, left aligned, that names the heating
        ' table.
        InitialiseLigne(1, HLIGNETABLE, largeur, False, False, False)
        AddCellule(largeur, 15, Mod_Declarations.PositionTexteInCell.Gauche, Bloc.Item("ETQHEATINGMODE"))
        ' Header row with 13 cells: a blank cell above the label column, then the twelve month
        ' names in calendar order. The data rows must keep the same order so values stay under the
        ' right month.
        InitialiseLigne(13, HLIGNETABLE, largeur, False, False, False)
        ' Empty cell written with AddCellule, unlike the month names and row labels, which use
        ' AddCelluleFond.
        AddCellule(ColWidth(0) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, "")
        AddCelluleFond(ColWidth(1) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Bloc.Item("JAN"))
        AddCelluleFond(ColWidth(1) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Bloc.Item("FEB"))
        AddCelluleFond(ColWidth(1) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Bloc.Item("MAR"))
        AddCelluleFond(ColWidth(1) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Bloc.Item("APR"))
        AddCelluleFond(ColWidth(1) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Bloc.Item("MAY"))
        AddCelluleFond(ColWidth(1) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Bloc.Item("JUN"))
        AddCelluleFond(ColWidth(1) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Bloc.Item("JUL"))
        AddCelluleFond(ColWidth(1) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Bloc.Item("AUG"))
        AddCelluleFond(ColWidth(1) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Bloc.Item("SEP"))
        AddCelluleFond(ColWidth(1) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Bloc.Item("OCT"))
        AddCelluleFond(ColWidth(1) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Bloc.Item("NOV"))
        AddCelluleFond(ColWidth(1) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Bloc.Item("DEC"))
        ' Glazing gain row. Its label uses AddCelluleFond like the headers, and its values use
        ' AddCellule.
        InitialiseLigne(13, HLIGNETABLE, largeur, False, False, False)
        AddCelluleFond(ColWidth(0) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Bloc.Item("ETQQSOLGLAZED"))
        ' The format "####0.0" shows one decimal and at least one integer digit; for example
        ' 1234.56 becomes "1234.6" and 0.04 becomes "0.0". Index 1 is January, matching the first
        ' header cell.
        AddCellule(ColWidth(1) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultHeating.Qsol_glazing(1), "####0.0"))
        AddCellule(ColWidth(1) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultHeating.Qsol_glazing(2), "####0.0"))
        AddCellule(ColWidth(1) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultHeating.Qsol_glazing(3), "####0.0"))
        AddCellule(ColWidth(1) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultHeating.Qsol_glazing(4), "####0.0"))
        AddCellule(ColWidth(1) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultHeating.Qsol_glazing(5), "####0.0"))
        AddCellule(ColWidth(1) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultHeating.Qsol_glazing(6), "####0.0"))
        AddCellule(ColWidth(1) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultHeating.Qsol_glazing(7), "####0.0"))
        AddCellule(ColWidth(1) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultHeating.Qsol_glazing(8), "####0.0"))
        AddCellule(ColWidth(1) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultHeating.Qsol_glazing(9), "####0.0"))
        AddCellule(ColWidth(1) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultHeating.Qsol_glazing(10), "####0.0"))
        AddCellule(ColWidth(1) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultHeating.Qsol_glazing(11), "####0.0"))
        AddCellule(ColWidth(1) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultHeating.Qsol_glazing(12), "####0.0"))


        ' Opaque wall gain row with the same layout as the glazing row, reading Qsol_walls(1..12)
        ' from the heating results.
        InitialiseLigne(13, HLIGNETABLE, largeur, False, False, False)
        AddCelluleFond(ColWidth(0) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Bloc.Item("ETQQSOLOPAQUE"))
        AddCellule(ColWidth(1) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultHeating.Qsol_walls(1), "####0.0"))
        AddCellule(ColWidth(1) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultHeating.Qsol_walls(2), "####0.0"))
        AddCellule(ColWidth(1) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultHeating.Qsol_walls(3), "####0.0"))
        AddCellule(ColWidth(1) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultHeating.Qsol_walls(4), "####0.0"))
        AddCellule(ColWidth(1) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultHeating.Qsol_walls(5), "####0.0"))
        AddCellule(ColWidth(1) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultHeating.Qsol_walls(6), "####0.0"))
        AddCellule(ColWidth(1) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultHeating.Qsol_walls(7), "####0.0"))
        AddCellule(ColWidth(1) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultHeating.Qsol_walls(8), "####0.0"))
        AddCellule(ColWidth(1) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultHeating.Qsol_walls(9), "####0.0"))
        AddCellule(ColWidth(1) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultHeating.Qsol_walls(10), "####0.0"))
        AddCellule(ColWidth(1) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultHeating.Qsol_walls(11), "####0.0"))
        AddCellule(ColWidth(1) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultHeating.Qsol_walls(12), "####0.0"))

        '----------------------------------------------------------------------------------

        FinTableau()

        ' Blank line that separates the heating table from the cooling table.
        SauteLigne()

        '----------------------------------------------------------------------------------
        'Refroidissement
        AddLigneNDC("\TABLEAU 5")

        ' The cooling table repeats the heating layout cell for cell, with the same widths and
        ' keys; only the title key and the ResultCooling source differ. Layout changes therefore
        ' need to be made in both halves.
        InitialiseLigne(1, HLIGNETABLE, largeur, False, False, False)
        AddCellule(largeur, 15, Mod_Declarations.PositionTexteInCell.Gauche, Bloc.Item("ETQCOOLINGMODE"))

        InitialiseLigne(13, HLIGNETABLE, largeur, False, False, False)
        AddCellule(ColWidth(0) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, "")
        AddCelluleFond(ColWidth(1) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Bloc.Item("JAN"))
        AddCelluleFond(ColWidth(1) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Bloc.Item("FEB"))
        AddCelluleFond(ColWidth(1) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Bloc.Item("MAR"))
        AddCelluleFond(ColWidth(1) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Bloc.Item("APR"))
        AddCelluleFond(ColWidth(1) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Bloc.Item("MAY"))
        AddCelluleFond(ColWidth(1) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Bloc.Item("JUN"))
        AddCelluleFond(ColWidth(1) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Bloc.Item("JUL"))
        AddCelluleFond(ColWidth(1) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Bloc.Item("AUG"))
        AddCelluleFond(ColWidth(1) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Bloc.Item("SEP"))
        AddCelluleFond(ColWidth(1) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Bloc.Item("OCT"))
        AddCelluleFond(ColWidth(1) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Bloc.Item("NOV"))
        AddCelluleFond(ColWidth(1) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Bloc.Item("DEC"))
        ' Cooling glazing row, reading ResultCooling.Qsol_glazing at indices 1 through 12 in the
        ' same month order as the header.
        InitialiseLigne(13, HLIGNETABLE, largeur, False, False, False)

        AddCelluleFond(ColWidth(0) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Bloc.Item("ETQQSOLGLAZED"))
        AddCellule(ColWidth(1) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qsol_glazing(1), "####0.0"))
        AddCellule(ColWidth(1) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qsol_glazing(2), "####0.0"))
        AddCellule(ColWidth(1) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qsol_glazing(3), "####0.0"))
        AddCellule(ColWidth(1) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qsol_glazing(4), "####0.0"))
        AddCellule(ColWidth(1) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qsol_glazing(5), "####0.0"))
        AddCellule(ColWidth(1) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qsol_glazing(6), "####0.0"))
        AddCellule(ColWidth(1) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qsol_glazing(7), "####0.0"))
        AddCellule(ColWidth(1) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qsol_glazing(8), "####0.0"))
        AddCellule(ColWidth(1) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qsol_glazing(9), "####0.0"))
        AddCellule(ColWidth(1) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qsol_glazing(10), "####0.0"))
        AddCellule(ColWidth(1) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qsol_glazing(11), "####0.0"))
        AddCellule(ColWidth(1) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qsol_glazing(12), "####0.0"))

        ' Cooling opaque wall row, reading ResultCooling.Qsol_walls at indices 1 through 12.
        InitialiseLigne(13, HLIGNETABLE, largeur, False, False, False)
        AddCelluleFond(ColWidth(0) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Bloc.Item("ETQQSOLOPAQUE"))
        AddCellule(ColWidth(1) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qsol_walls(1), "####0.0"))
        AddCellule(ColWidth(1) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qsol_walls(2), "####0.0"))
        AddCellule(ColWidth(1) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qsol_walls(3), "####0.0"))
        AddCellule(ColWidth(1) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qsol_walls(4), "####0.0"))
        AddCellule(ColWidth(1) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qsol_walls(5), "####0.0"))
        AddCellule(ColWidth(1) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qsol_walls(6), "####0.0"))
        AddCellule(ColWidth(1) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qsol_walls(7), "####0.0"))
        AddCellule(ColWidth(1) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qsol_walls(8), "####0.0"))
        AddCellule(ColWidth(1) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qsol_walls(9), "####0.0"))
        AddCellule(ColWidth(1) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qsol_walls(10), "####0.0"))
        AddCellule(ColWidth(1) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qsol_walls(11), "####0.0"))
        AddCellule(ColWidth(1) * 1, 15, Mod_Declarations.PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qsol_walls(12), "####0.0"))

        '----------------------------------------------------------------------------------
        FinTableau()

    End Sub


    ''' <summary>
    ''' Writes the disclaimer as a new page with a level 1 title and four text paragraphs, all taken
    ''' from Bloc by key. It takes no arguments and reads no building data.
    ''' </summary>
    Private Sub EditionDisclaimerNEW()

        ' Page break followed by a blank line, so the disclaimer always starts at the top of a
        ' fresh page, after a gap, whatever content came before it.
        SautePage()
        SauteLigne()

        AddTitre(1, Bloc.Item("DISCLAIMER1"))
        SauteLigne()

        ' The "\I" line and the "\i" line at the end enclose the four paragraphs. Any paragraph
        ' added to the disclaimer belongs between these two markers.
        AddLigneNDC("\I")
        ' Every paragraph line carries the same "\JUY\10\10\" prefix ahead of its text, so the
        ' four paragraphs are formatted alike. A new paragraph should use the same prefix.
        AddLigneNDC("\JUY\10\10\" & Bloc.Item("DISCLAIMER2"))
        AddLigneNDC("\JUY\10\10\" & Bloc.Item("DISCLAIMER3"))
        AddLigneNDC("\JUY\10\10\" & Bloc.Item("DISCLAIMER4"))
        AddLigneNDC("\JUY\10\10\" & Bloc.Item("DISCLAIMER5"))
        AddLigneNDC("\i")

    End Sub
End Module
