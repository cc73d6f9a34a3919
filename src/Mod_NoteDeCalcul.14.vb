' Writes the cooling part of the use-phase results into the calculation note as three tables.
' First it adds up twelve monthly values for each transmission, ventilation and gain quantity.
' Then it reads per-month and yearly results that are already computed. Every row is built the
' same way: InitialiseLigne gives the cell count and row width, then exactly that many AddCellule
' or AddCelluleFond calls follow, and FinTableau ends each table. In every row here the cell
' widths add up to the row width held in Largeur, which is rebuilt from TailleCol before each
' table.
Partial Module Mod_NoteDeCalcul

#Region "Partie Use Phase"
    ''' <summary>
    ''' Reads MyBat.UsePhase.ResultCooling and MyBat.UsePhase.Data, so MyBat, UsePhase,
    ''' ResultCooling and Data must all be set before the call. The monthly arrays are read only at
    ''' indices 1 to 12. The method changes nothing on MyBat; its only effect is the page break,
    ''' title, three tables and trailing blank line it adds to the note.
    ''' </summary>
    Private Sub EditionResultatsUsePhaseCooling(ByVal MyBat As Cls_Structure)
        ' TailleCol holds the base column widths of the current table. It is cleared and refilled
        ' before each table, so every cell width in that table is a multiple of these entries.
        Dim TailleCol As New List(Of Single)
        TailleCol.Clear()
        TailleCol.Add(9)

        Dim Largeur As Single

        ' 6 * 9 = 54, the width of the widest row in the first table: six cells of 9 each.
        Largeur = 6 * TailleCol(0)

        Dim Qtrm2cool, Qtr_glazingcool, Qtr_ext_floorcool, Qtr_roofcool, Qtr_pitchedroofcool, Qtr_groundcool As Double
        Dim Qtr_cool, Qvecool, Qsol_glazingcool, Qsol_wallscool, Qintcool As Double

        Qtrm2cool = 0.0
        Qtr_glazingcool = 0.0
        Qtr_ext_floorcool = 0.0
        Qtr_pitchedroofcool = 0.0
        Qtr_roofcool = 0.0
        Qtr_groundcool = 0.0
        Qtr_cool = 0.0
        Qvecool = 0.0
        Qsol_glazingcool = 0.0
        Qsol_wallscool = 0.0
        Qintcool = 0.0

        ' Month indices run from 1 to 12, so index 0 of the monthly arrays is never read.
        For i As Integer = 1 To 12
            ' Transmission, ventilation and glazed solar values are clamped at zero month by month
            ' before summing, so only positive months count. Months of 5, -2 and 3 give 8, not 6.
            Qtrm2cool += Math.Max(0, MyBat.UsePhase.ResultCooling.Qtr_walls(i))
            Qtr_glazingcool += Math.Max(0, MyBat.UsePhase.ResultCooling.Qtr_glazing(i))
            Qtr_ext_floorcool += Math.Max(0, MyBat.UsePhase.ResultCooling.Qtr_ext_floor(i))
            Qtr_roofcool = Math.Max(0, MyBat.UsePhase.ResultCooling.Qtr_roof(i))
            ' Each month the roof column adds the clamped flat-roof value and the clamped
            ' pitched-roof value. A flat roof of -3 with a pitched roof of 5 adds 5. A flat roof
            ' of 4 with a pitched roof of 2 adds 6. The monthly amount added is never negative.
            Qtr_pitchedroofcool += Qtr_roofcool + Math.Max(0, MyBat.UsePhase.ResultCooling.Qtr_pitchedroof(i))
            Qtr_groundcool += Math.Max(0, MyBat.UsePhase.ResultCooling.Qtr_ground(i))
            ' The Total column sums Qtr itself, clamped per month, rather than adding the five
            ' columns to its left. If one month has walls 4, glazing -1 and Qtr 3, the walls
            ' column gains 4 but the total gains only 3.
            Qtr_cool += Math.Max(0, MyBat.UsePhase.ResultCooling.Qtr(i))
            Qvecool += Math.Max(0, MyBat.UsePhase.ResultCooling.Qve(i))
            Qsol_glazingcool += Math.Max(0, MyBat.UsePhase.ResultCooling.Qsol_glazing(i))
            ' Opaque solar gains and internal gains are summed without clamping, so a negative
            ' month lowers the yearly figure. Months of 6, -2 and 1 give 5.
            Qsol_wallscool += MyBat.UsePhase.ResultCooling.Qsol_walls(i)
            Qintcool += MyBat.UsePhase.ResultCooling.Qint(i)
        Next

        ' The cooling section starts on a new page under a level-3 heading taken from Bloc. Every
        ' visible label in the tables also comes from Bloc by key.
        SautePage()
        AddTitre(3, Bloc.Item("USEPHASECOOLING"))
        AddLigneNDC("\TABLEAU 20") 'TABLEAU 20
        ' The first three rows are single full-width cells: the table caption, a blank spacer and
        ' the transmission heading.
        InitialiseLigne(1, HLIGNETABLE, Largeur, False, False, False)
        AddCellule(TailleCol(0) * 6, 15, PositionTexteInCell.Gauche, Bloc.Item("ETQENERGYFORSPACECOOLING"))

        InitialiseLigne(1, HLIGNETABLE, Largeur, False, False, False)
        AddCellule(TailleCol(0) * 6, 15, PositionTexteInCell.Centre, "")
        InitialiseLigne(1, HLIGNETABLE, Largeur, False, False, False)
        AddCellule(TailleCol(0) * 6, 15, PositionTexteInCell.Centre, Bloc.Item("ETQHEATTRANSFERBYTRANSMISSION"))

        ' The header order must match the value row further down: walls, glazing, external floor,
        ' roof, ground, total. The roof column displays Qtr_pitchedroofcool, which carries both
        ' roof kinds.
        InitialiseLigne(6, HLIGNETABLE, Largeur, False, False, False)
        AddCelluleFond(TailleCol(0) * 1, 15, PositionTexteInCell.Centre, Bloc.Item("ETQWALLS"))
        AddCelluleFond(TailleCol(0) * 1, 15, PositionTexteInCell.Centre, Bloc.Item("ETQGLAZING"))
        AddCelluleFond(TailleCol(0) * 1, 15, PositionTexteInCell.Centre, Bloc.Item("ETQEXTFLOOR"))
        AddCelluleFond(TailleCol(0) * 1, 15, PositionTexteInCell.Centre, Bloc.Item("ETQROOF"))
        AddCelluleFond(TailleCol(0) * 1, 15, PositionTexteInCell.Centre, Bloc.Item("ETQGROUND"))
        AddCelluleFond(TailleCol(0) * 1, 15, PositionTexteInCell.Centre, Bloc.Item("ETQTOTAL"))

        InitialiseLigne(6, HLIGNETABLE, Largeur, False, False, False)
        AddCellule(TailleCol(0) * 1, 15, PositionTexteInCell.Centre, Bloc.Item("ETQKWHYEAR"))
        AddCellule(TailleCol(0) * 1, 15, PositionTexteInCell.Centre, Bloc.Item("ETQKWHYEAR"))
        AddCellule(TailleCol(0) * 1, 15, PositionTexteInCell.Centre, Bloc.Item("ETQKWHYEAR"))
        AddCellule(TailleCol(0) * 1, 15, PositionTexteInCell.Centre, Bloc.Item("ETQKWHYEAR"))
        AddCellule(TailleCol(0) * 1, 15, PositionTexteInCell.Centre, Bloc.Item("ETQKWHYEAR"))
        AddCellule(TailleCol(0) * 1, 15, PositionTexteInCell.Centre, Bloc.Item("ETQKWHYEAR"))

        InitialiseLigne(6, HLIGNETABLE, Largeur, False, False, False)
        ' "####0.0" always gives one decimal and at least one integer digit. For example, 1234.56
        ' prints as "1234.6" and 0.04 as "0.0".
        AddCellule(TailleCol(0) * 1, 15, PositionTexteInCell.Centre, Format(Qtrm2cool, "####0.0"))
        AddCellule(TailleCol(0) * 1, 15, PositionTexteInCell.Centre, Format(Qtr_glazingcool, "####0.0"))
        AddCellule(TailleCol(0) * 1, 15, PositionTexteInCell.Centre, Format(Qtr_ext_floorcool, "####0.0"))
        AddCellule(TailleCol(0) * 1, 15, PositionTexteInCell.Centre, Format(Qtr_pitchedroofcool, "####0.0"))
        AddCellule(TailleCol(0) * 1, 15, PositionTexteInCell.Centre, Format(Qtr_groundcool, "####0.0"))
        AddCellule(TailleCol(0) * 1, 15, PositionTexteInCell.Centre, Format(Qtr_cool, "####0.0"))

        ' The width of 54 is split 27 + 27 here. The next rows use 27 + 9 + 9 + 9, so ventilation
        ' sits under the first heading and the three gain columns sit under the second.
        InitialiseLigne(2, HLIGNETABLE, Largeur, False, False, False)
        AddCellule(TailleCol(0) * 3, 15, PositionTexteInCell.Centre, Bloc.Item("ETQHEATTRANSFERBYVENTILATION"))
        AddCellule(TailleCol(0) * 3, 15, PositionTexteInCell.Centre, Bloc.Item("ETQHEATGAINS"))

        InitialiseLigne(4, HLIGNETABLE, Largeur, False, False, False)
        AddCelluleFond(TailleCol(0) * 3, 15, PositionTexteInCell.Centre, Bloc.Item("ETQVENTILATION"))
        AddCelluleFond(TailleCol(0) * 1, 15, PositionTexteInCell.Centre, Bloc.Item("ETQGLAZED"))
        AddCelluleFond(TailleCol(0) * 1, 15, PositionTexteInCell.Centre, Bloc.Item("ETQOPAQUE"))
        AddCelluleFond(TailleCol(0) * 1, 15, PositionTexteInCell.Centre, Bloc.Item("ETQINTERNAL"))

        InitialiseLigne(4, HLIGNETABLE, Largeur, False, False, False)
        AddCellule(TailleCol(0) * 3, 15, PositionTexteInCell.Centre, Bloc.Item("ETQKWHYEAR"))
        AddCellule(TailleCol(0) * 1, 15, PositionTexteInCell.Centre, Bloc.Item("ETQKWHYEAR"))
        AddCellule(TailleCol(0) * 1, 15, PositionTexteInCell.Centre, Bloc.Item("ETQKWHYEAR"))
        AddCellule(TailleCol(0) * 1, 15, PositionTexteInCell.Centre, Bloc.Item("ETQKWHYEAR"))

        InitialiseLigne(4, HLIGNETABLE, Largeur, False, False, False)
        AddCellule(TailleCol(0) * 3, 15, PositionTexteInCell.Centre, Format(Qvecool, "####0.0"))
        AddCellule(TailleCol(0) * 1, 15, PositionTexteInCell.Centre, Format(Qsol_glazingcool, "####0.0"))
        AddCellule(TailleCol(0) * 1, 15, PositionTexteInCell.Centre, Format(Qsol_wallscool, "####0.0"))
        AddCellule(TailleCol(0) * 1, 15, PositionTexteInCell.Centre, Format(Qintcool, "####0.0"))

        ' Closes the first table. TailleCol is then cleared and refilled, so widths from the first
        ' table do not carry over.
        FinTableau()

        TailleCol.Clear()
        TailleCol.Add(10)
        TailleCol.Add(7)
        'Rajout 23/10/2013
        Largeur = 12 * TailleCol(1) + TailleCol(0)

        AddLigneNDC("\TABLEAU 2") 'TABLEAU 2
        InitialiseLigne(1, HLIGNETABLE, Largeur, False, False, False)
        AddCellule(Largeur, 15, PositionTexteInCell.Gauche, Bloc.Item("ETQENERGYNEEDFORCOOLING"))

        InitialiseLigne(13, HLIGNETABLE, Largeur, False, False, False)
        AddCelluleFond(TailleCol(0) * 1, 15, PositionTexteInCell.Centre, Bloc.Item("ETQQHND"))
        AddCelluleFond(TailleCol(1) * 1, 15, PositionTexteInCell.Centre, Bloc.Item("JAN"))
        AddCelluleFond(TailleCol(1) * 1, 15, PositionTexteInCell.Centre, Bloc.Item("FEB"))
        AddCelluleFond(TailleCol(1) * 1, 15, PositionTexteInCell.Centre, Bloc.Item("MAR"))
        AddCelluleFond(TailleCol(1) * 1, 15, PositionTexteInCell.Centre, Bloc.Item("APR"))
        AddCelluleFond(TailleCol(1) * 1, 15, PositionTexteInCell.Centre, Bloc.Item("MAY"))
        AddCelluleFond(TailleCol(1) * 1, 15, PositionTexteInCell.Centre, Bloc.Item("JUN"))
        AddCelluleFond(TailleCol(1) * 1, 15, PositionTexteInCell.Centre, Bloc.Item("JUL"))
        AddCelluleFond(TailleCol(1) * 1, 15, PositionTexteInCell.Centre, Bloc.Item("AUG"))
        AddCelluleFond(TailleCol(1) * 1, 15, PositionTexteInCell.Centre, Bloc.Item("SEP"))
        AddCelluleFond(TailleCol(1) * 1, 15, PositionTexteInCell.Centre, Bloc.Item("OCT"))
        AddCelluleFond(TailleCol(1) * 1, 15, PositionTexteInCell.Centre, Bloc.Item("NOV"))
        AddCelluleFond(TailleCol(1) * 1, 15, PositionTexteInCell.Centre, Bloc.Item("DEC"))

        InitialiseLigne(13, HLIGNETABLE, Largeur, False, False, False)
        AddCellule(TailleCol(0) * 1, 15, PositionTexteInCell.Centre, Bloc.Item("ETQKWH"))
        ' Monthly Qmonth values are printed as stored, without the zero clamping used for the
        ' first table's sums.
        AddCellule(TailleCol(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qmonth(1), "####0.0"))
        AddCellule(TailleCol(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qmonth(2), "####0.0"))
        AddCellule(TailleCol(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qmonth(3), "####0.0"))
        AddCellule(TailleCol(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qmonth(4), "####0.0"))
        AddCellule(TailleCol(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qmonth(5), "####0.0"))
        AddCellule(TailleCol(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qmonth(6), "####0.0"))
        AddCellule(TailleCol(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qmonth(7), "####0.0"))
        AddCellule(TailleCol(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qmonth(8), "####0.0"))
        AddCellule(TailleCol(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qmonth(9), "####0.0"))
        AddCellule(TailleCol(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qmonth(10), "####0.0"))
        AddCellule(TailleCol(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qmonth(11), "####0.0"))
        AddCellule(TailleCol(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qmonth(12), "####0.0"))

        InitialiseLigne(13, HLIGNETABLE, Largeur, False, False, False)
        AddCellule(TailleCol(0) * 1, 15, PositionTexteInCell.Centre, Bloc.Item("ETQKWHM2"))
        ' The per-area row divides each month by Aconditionedarea. A month of 500 over an area of
        ' 250 prints "2.0". Every per-area figure in this method uses this same area.
        AddCellule(TailleCol(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qmonth(1) / MyBat.UsePhase.Data.Aconditionedarea, "####0.0"))
        AddCellule(TailleCol(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qmonth(2) / MyBat.UsePhase.Data.Aconditionedarea, "####0.0"))
        AddCellule(TailleCol(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qmonth(3) / MyBat.UsePhase.Data.Aconditionedarea, "####0.0"))
        AddCellule(TailleCol(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qmonth(4) / MyBat.UsePhase.Data.Aconditionedarea, "####0.0"))
        AddCellule(TailleCol(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qmonth(5) / MyBat.UsePhase.Data.Aconditionedarea, "####0.0"))
        AddCellule(TailleCol(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qmonth(6) / MyBat.UsePhase.Data.Aconditionedarea, "####0.0"))
        AddCellule(TailleCol(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qmonth(7) / MyBat.UsePhase.Data.Aconditionedarea, "####0.0"))
        AddCellule(TailleCol(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qmonth(8) / MyBat.UsePhase.Data.Aconditionedarea, "####0.0"))
        AddCellule(TailleCol(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qmonth(9) / MyBat.UsePhase.Data.Aconditionedarea, "####0.0"))
        AddCellule(TailleCol(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qmonth(10) / MyBat.UsePhase.Data.Aconditionedarea, "####0.0"))
        AddCellule(TailleCol(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qmonth(11) / MyBat.UsePhase.Data.Aconditionedarea, "####0.0"))
        AddCellule(TailleCol(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qmonth(12) / MyBat.UsePhase.Data.Aconditionedarea, "####0.0"))

        FinTableau()

        TailleCol.Clear()
        TailleCol.Add(11)
        ' 5 * 11 = 55. Each following three-cell row splits this as 22 + 11 + 22: label, value,
        ' unit.
        Largeur = 5 * TailleCol(0) 'Correction Excel

        AddLigneNDC("\TABLEAU 20") 'TABLEAU 3A
        InitialiseLigne(1, HLIGNETABLE, Largeur, False, False, False)
        AddCellule(TailleCol(0) * 5, 15, PositionTexteInCell.Centre, Bloc.Item("ETQENERGYBREAKDOWNS"))

        InitialiseLigne(1, HLIGNETABLE, Largeur, False, False, False)
        AddCellule(TailleCol(0) * 5, 15, PositionTexteInCell.Centre, Bloc.Item("ETQBUILDINGTOTALFORHEATING"))

        InitialiseLigne(3, HLIGNETABLE, Largeur, False, False, False)
        ' This label cell is 7 high and bottom-aligned. The next row opens with an empty 13-high
        ' cell, so the per-area need figure has no label of its own.
        AddCellule(TailleCol(0) * 2, 7, PositionTexteInCell.CentreBas, Bloc.Item("ETQENERGYNEED"))
        ' Qnd, Qdelivered and Qprim are read as yearly results already held in ResultCooling. They
        ' are not rebuilt from the monthly sums above.
        AddCellule(TailleCol(0) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qnd, "####0.0"))
        AddCellule(TailleCol(0) * 2, 15, PositionTexteInCell.Centre, Bloc.Item("ETQKWHYEAR"))

        InitialiseLigne(3, HLIGNETABLE, Largeur, False, False, False)
        AddCellule(TailleCol(0) * 2, 13, PositionTexteInCell.CentreBas, "")
        AddCellule(TailleCol(0) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qnd / MyBat.UsePhase.Data.Aconditionedarea, "####0.0"))
        AddCellule(TailleCol(0) * 2, 15, PositionTexteInCell.Centre, Bloc.Item("ETQKWHM2YEAR"))

        InitialiseLigne(3, HLIGNETABLE, Largeur, False, False, False)
        AddCelluleFond(TailleCol(0) * 2, 15, PositionTexteInCell.Centre, Bloc.Item("ETQDELIVEREDENERGY"))
        AddCellule(TailleCol(0) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qdelivered, "####0.0"))
        AddCellule(TailleCol(0) * 2, 15, PositionTexteInCell.Centre, Bloc.Item("ETQKWHYEAR"))

        InitialiseLigne(3, HLIGNETABLE, Largeur, False, False, False)
        ' The COP value is appended with ToString rather than the "####0.0" format, so its digits
        ' follow default formatting. Three spaces separate it from the label.
        AddCellule(TailleCol(0) * 2, 15, PositionTexteInCell.Centre, Bloc.Item("ETQCOP") + "   " +
                   MyBat.UsePhase.Data.etacoolingefficiency_system.ToString())
        ' The delivered energy per area shares this row with the COP label. Each of the three
        ' blocks pairs a yearly row with a per-area row.
        AddCellule(TailleCol(0) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qdelivered / MyBat.UsePhase.Data.Aconditionedarea, "####0.0"))
        AddCellule(TailleCol(0) * 2, 15, PositionTexteInCell.Centre, Bloc.Item("ETQKWHM2YEAR"))

        InitialiseLigne(3, HLIGNETABLE, Largeur, False, False, False)
        AddCelluleFond(TailleCol(0) * 2, 15, PositionTexteInCell.Centre, Bloc.Item("ETQPRIMARY"))
        AddCellule(TailleCol(0) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qprim, "####0.0"))
        AddCellule(TailleCol(0) * 2, 15, PositionTexteInCell.Centre, Bloc.Item("ETQKGOEYEAR"))

        InitialiseLigne(3, HLIGNETABLE, Largeur, False, False, False)
        ' The conversion factor is likewise appended with ToString, next to the primary energy per
        ' area.
        AddCellule(TailleCol(0) * 2, 15, PositionTexteInCell.Centre, Bloc.Item("ETQFCONV") + "   " +
                   MyBat.UsePhase.Data.kenergyCoolingValue.ToString())
        AddCellule(TailleCol(0) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qprim / MyBat.UsePhase.Data.Aconditionedarea, "####0.0"))
        AddCellule(TailleCol(0) * 2, 15, PositionTexteInCell.Centre, Bloc.Item("ETQKGOEM2YEAR"))

        FinTableau()
        ' A blank line follows the last table, after FinTableau has closed it.
        SauteLigne()
    End Sub
#End Region

End Module
