' Writes two sections of the calculation report from the use-phase results of a Cls_Structure. The
' first prints monthly and annual domestic hot water energy figures; the second prints monthly
' heating plus cooling need, hot water need and their sum. Every table follows the same call
' order: AddLigneNDC with a table marker, then for each row an InitialiseLigne whose first
' argument equals the number of cells added after it, then that many AddCellule or AddCelluleFond
' calls, and finally FinTableau. Row widths always add up to the LargeurTab passed to
' InitialiseLigne. Labels are looked up in Bloc by key, and numbers are formatted with "####0.0".
Option Strict Off
Option Explicit On

Partial Module Mod_NoteDeCalcul


    ''' <summary>
    ''' Builds the hot water section on a new page as two tables. The first is a 13-column monthly
    ''' table. The second is a 5-unit-wide annual breakdown. Monthly values come from UsePhase.Qw at
    ''' indices 1 to 12, and index 0 is never read. Per-area values divide by
    ''' UsePhase.Data.Aconditionedarea.
    ''' </summary>
    Private Sub EditionResultatsUsePhaseDHW(ByVal MyBat As Cls_Structure)
        ' ListeLargeur holds the column widths for the table being built, and LargeurTab holds
        ' their total. Both are reused for the second table after a Clear.
        Dim ListeLargeur As New List(Of Single)
        Dim LargeurTab As Single

        ListeLargeur.Clear()
        ListeLargeur.Add(10) 'Légende
        ListeLargeur.Add(7) 'colonne mois
        ' The legend column plus twelve month columns gives 12 * 7 + 10 = 94. This must equal the
        ' sum of the cell widths in each 13-cell row below.
        LargeurTab = (12 * ListeLargeur(1) + ListeLargeur(0))
        ' Only this section forces a page break. EditionResultatsUsePhaseEnergyTotals adds its
        ' title on the current page.
        SautePage()
        AddTitre(3, Bloc.Item("USEPHASEDHW"))
        AddLigneNDC("\TABLEAU 2")
        ' The title row holds a single cell spanning the full 94 width, so the first argument is
        ' 1.
        InitialiseLigne(1, HLIGNETABLE, LargeurTab, False, False, False)
        AddCellule(LargeurTab, 15, PositionTexteInCell.Gauche, Bloc.Item("ETQENERGYNEEDFORDHW"))
        ' The header row has the legend cell (10) plus twelve month cells (7 each), which is 13
        ' cells totalling 94. Header cells use AddCelluleFond, while value cells further down use
        ' AddCellule.
        InitialiseLigne(13, HLIGNETABLE, LargeurTab, False, False, False)
        AddCelluleFond(ListeLargeur(0) * 1, 15, PositionTexteInCell.Centre, Bloc.Item("ETQDHWND"))
        AddCelluleFond(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Bloc.Item("JAN"))
        AddCelluleFond(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Bloc.Item("FEB"))
        AddCelluleFond(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Bloc.Item("MAR"))
        AddCelluleFond(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Bloc.Item("APR"))
        AddCelluleFond(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Bloc.Item("MAY"))
        AddCelluleFond(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Bloc.Item("JUN"))
        AddCelluleFond(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Bloc.Item("JUL"))
        AddCelluleFond(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Bloc.Item("AUG"))
        AddCelluleFond(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Bloc.Item("SEP"))
        AddCelluleFond(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Bloc.Item("OCT"))
        AddCelluleFond(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Bloc.Item("NOV"))
        AddCelluleFond(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Bloc.Item("DEC"))
        ' The absolute row prints Qw(m) for month m in the same column order as the JAN to DEC
        ' headers. A value such as 1234.56 prints as "1234.6", and 0.04 prints as "0.0".
        InitialiseLigne(13, HLIGNETABLE, LargeurTab, False, False, False)
        AddCellule(ListeLargeur(0) * 1, 15, PositionTexteInCell.Centre, Bloc.Item("ETQKWH"))
        AddCellule(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.Qw(1), "####0.0"))
        AddCellule(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.Qw(2), "####0.0"))
        AddCellule(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.Qw(3), "####0.0"))
        AddCellule(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.Qw(4), "####0.0"))
        AddCellule(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.Qw(5), "####0.0"))
        AddCellule(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.Qw(6), "####0.0"))
        AddCellule(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.Qw(7), "####0.0"))
        AddCellule(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.Qw(8), "####0.0"))
        AddCellule(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.Qw(9), "####0.0"))
        AddCellule(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.Qw(10), "####0.0"))
        AddCellule(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.Qw(11), "####0.0"))
        AddCellule(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.Qw(12), "####0.0"))
        ' The per-area row divides each month by the conditioned area before formatting. For
        ' example, Qw(1) = 250 and an area of 100 give 2.5, shown as "2.5".
        InitialiseLigne(13, HLIGNETABLE, LargeurTab, False, False, False)
        AddCellule(ListeLargeur(0) * 1, 15, PositionTexteInCell.Centre, Bloc.Item("ETQKWHM2"))
        AddCellule(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Format((MyBat.UsePhase.Qw(1) / MyBat.UsePhase.Data.Aconditionedarea), "####0.0"))
        AddCellule(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Format((MyBat.UsePhase.Qw(2) / MyBat.UsePhase.Data.Aconditionedarea), "####0.0"))
        AddCellule(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Format((MyBat.UsePhase.Qw(3) / MyBat.UsePhase.Data.Aconditionedarea), "####0.0"))
        AddCellule(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Format((MyBat.UsePhase.Qw(4) / MyBat.UsePhase.Data.Aconditionedarea), "####0.0"))
        AddCellule(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Format((MyBat.UsePhase.Qw(5) / MyBat.UsePhase.Data.Aconditionedarea), "####0.0"))
        AddCellule(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Format((MyBat.UsePhase.Qw(6) / MyBat.UsePhase.Data.Aconditionedarea), "####0.0"))
        AddCellule(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Format((MyBat.UsePhase.Qw(7) / MyBat.UsePhase.Data.Aconditionedarea), "####0.0"))
        AddCellule(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Format((MyBat.UsePhase.Qw(8) / MyBat.UsePhase.Data.Aconditionedarea), "####0.0"))
        AddCellule(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Format((MyBat.UsePhase.Qw(9) / MyBat.UsePhase.Data.Aconditionedarea), "####0.0"))
        AddCellule(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Format((MyBat.UsePhase.Qw(10) / MyBat.UsePhase.Data.Aconditionedarea), "####0.0"))
        AddCellule(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Format((MyBat.UsePhase.Qw(11) / MyBat.UsePhase.Data.Aconditionedarea), "####0.0"))
        AddCellule(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Format((MyBat.UsePhase.Qw(12) / MyBat.UsePhase.Data.Aconditionedarea), "####0.0"))
        ' The first table is closed here before the width list is rebuilt, so that its rows keep
        ' the 94 width.
        FinTableau()

        ' The second table uses one base unit of 11. Each row is split 2 + 1 + 2 units, which is
        ' 22 + 11 + 22 = 55, matching LargeurTab = 5 * 11.
        ListeLargeur.Clear()
        ListeLargeur.Add(11)
        LargeurTab = (5 * ListeLargeur(0))

        AddLigneNDC("\TABLEAU 20")
        InitialiseLigne(1, HLIGNETABLE, LargeurTab, False, False, False)
        ' Both heading rows use one cell of 5 units, which is the full 55 width.
        AddCellule(ListeLargeur(0) * 5, 15, PositionTexteInCell.Centre, Bloc.Item("ETQENERGYBREAKDOWNS"))
        InitialiseLigne(1, HLIGNETABLE, LargeurTab, False, False, False)
        AddCellule(ListeLargeur(0) * 5, 15, PositionTexteInCell.Centre, Bloc.Item("ETQBUILDINGTOTALFORDHW"))
        ' The rows that follow come in pairs for need, delivered and primary energy. The first row
        ' of each pair holds the annual total and its unit, and the second holds the same total
        ' divided by the conditioned area.
        InitialiseLigne(3, HLIGNETABLE, LargeurTab, False, False, False)
        AddCellule(ListeLargeur(0) * 2, 7, PositionTexteInCell.CentreBas, Bloc.Item("ETQENERGYNEED"))
        AddCellule(ListeLargeur(0) * 1, 15, PositionTexteInCell.Centre, (Format(MyBat.UsePhase.QDHW_nd, "####0.0")))
        AddCellule(ListeLargeur(0) * 2, 15, PositionTexteInCell.Centre, Bloc.Item("ETQKWHYEAR"))
        InitialiseLigne(3, HLIGNETABLE, LargeurTab, False, False, False)
        ' This empty 2-unit cell fills the label column of the per-area need row, so that the
        ' value stays in the middle 11-wide column.
        AddCellule(ListeLargeur(0) * 2, 13, PositionTexteInCell.CentreBas, "")
        AddCellule(ListeLargeur(0) * 1, 15, PositionTexteInCell.Centre, (Format(MyBat.UsePhase.QDHW_nd / MyBat.UsePhase.Data.Aconditionedarea, "####0.0")))
        AddCellule(ListeLargeur(0) * 2, 15, PositionTexteInCell.Centre, Bloc.Item("ETQKWHM2YEAR"))
        InitialiseLigne(3, HLIGNETABLE, LargeurTab, False, False, False)
        ' Delivered energy uses the same two-row layout as energy need. The absolute value is
        ' QDHW_delivered, and its per-area value is in the next row.
        AddCelluleFond(ListeLargeur(0) * 2, 15, PositionTexteInCell.Centre, Bloc.Item("ETQDELIVEREDENERGY"))
        AddCellule(ListeLargeur(0) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.QDHW_delivered, "####0.0"))
        AddCellule(ListeLargeur(0) * 2, 15, PositionTexteInCell.Centre, Bloc.Item("ETQKWHYEAR"))
        InitialiseLigne(3, HLIGNETABLE, LargeurTab, False, False, False)
        ' The label joins the ETQETA text, three spaces and etaDHWefficiency.ToString. This number
        ' is therefore printed with default, culture-dependent formatting rather than the
        ' "####0.0" pattern used for the value cells.
        AddCellule(ListeLargeur(0) * 2, 15, PositionTexteInCell.Centre, Bloc.Item("ETQETA") & "   " & MyBat.UsePhase.Data.etaDHWefficiency.ToString)
        AddCellule(ListeLargeur(0) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.QDHW_delivered / MyBat.UsePhase.Data.Aconditionedarea, "####0.0"))
        AddCellule(ListeLargeur(0) * 2, 15, PositionTexteInCell.Centre, Bloc.Item("ETQKWHM2YEAR"))
        InitialiseLigne(3, HLIGNETABLE, LargeurTab, False, False, False)
        ' Primary energy repeats the pattern with QDHW_prim. Its unit labels come from the
        ' ETQKGOEYEAR and ETQKGOEM2YEAR keys instead of the kWh keys.
        AddCelluleFond(ListeLargeur(0) * 2, 15, PositionTexteInCell.Centre, Bloc.Item("ETQPRIMARY"))
        AddCellule(ListeLargeur(0) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.QDHW_prim, "####0.0"))
        AddCellule(ListeLargeur(0) * 2, 15, PositionTexteInCell.Centre, Bloc.Item("ETQKGOEYEAR"))
        InitialiseLigne(3, HLIGNETABLE, LargeurTab, False, False, False)
        ' The conversion factor kenergyDHWValue is appended to the label in the same way as the
        ' efficiency, unformatted, after three spaces.
        AddCellule(ListeLargeur(0) * 2, 15, PositionTexteInCell.Centre, Bloc.Item("ETQFCONV") & "   " & MyBat.UsePhase.Data.kenergyDHWValue.ToString)
        AddCellule(ListeLargeur(0) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.QDHW_prim / MyBat.UsePhase.Data.Aconditionedarea, "####0.0"))
        AddCellule(ListeLargeur(0) * 2, 15, PositionTexteInCell.Centre, Bloc.Item("ETQKGOEM2YEAR"))
        FinTableau()
        ' A blank line is added after the breakdown table, so that the next section does not start
        ' directly against it.
        SauteLigne()
    End Sub

    ''' <summary>
    ''' Builds a single 13-column table of monthly energy needs. It has three data rows: heating
    ''' plus cooling from ResultHeating.Qmonth and ResultCooling.Qmonth, hot water from UsePhase.Qw,
    ''' and the sum of all three. Month m always reads index m of each array, from 1 to 12.
    ''' </summary>
    Private Sub EditionResultatsUsePhaseEnergyTotals(ByVal MyBat As Cls_Structure)
        ' The collection initializer gives the same widths as the first hot water table, 10 for
        ' the legend and 7 per month. LargeurTab is therefore 94 again.
        Dim ListeLargeur As New List(Of Single) From {10, 7}
        Dim LargeurTab As Single = 12 * ListeLargeur(1) + ListeLargeur(0)
        AddTitre(3, Bloc.Item("USEPHASETOTALS"))
        AddLigneNDC("\TABLEAU 3")
        InitialiseLigne(1, HLIGNETABLE, LargeurTab, False, False, False)
        ' A single full-width title cell, as in the hot water table.
        AddCellule(LargeurTab, 15, PositionTexteInCell.Gauche, Bloc.Item("ETQENERGYTOTALS"))

        InitialiseLigne(13, HLIGNETABLE, LargeurTab, False, False, False)
        ' The blank first header cell sits above the row labels, so that the twelve month headers
        ' line up with the value columns.
        AddCellule(ListeLargeur(0) * 1, 15, PositionTexteInCell.Centre, "")
        AddCelluleFond(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Bloc.Item("JAN"))
        AddCelluleFond(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Bloc.Item("FEB"))
        AddCelluleFond(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Bloc.Item("MAR"))
        AddCelluleFond(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Bloc.Item("APR"))
        AddCelluleFond(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Bloc.Item("MAY"))
        AddCelluleFond(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Bloc.Item("JUN"))
        AddCelluleFond(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Bloc.Item("JUL"))
        AddCelluleFond(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Bloc.Item("AUG"))
        AddCelluleFond(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Bloc.Item("SEP"))
        AddCelluleFond(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Bloc.Item("OCT"))
        AddCelluleFond(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Bloc.Item("NOV"))
        AddCelluleFond(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Bloc.Item("DEC"))
        ' Each cell adds cooling and heating for the same month before formatting. For example,
        ' Qmonth(7) values of 120.0 for cooling and 5.0 for heating print as "125.0".
        InitialiseLigne(13, HLIGNETABLE, LargeurTab, False, False, False)
        AddCelluleFond(ListeLargeur(0) * 1, 15, PositionTexteInCell.Centre, Bloc.Item("ETQHCND"))
        AddCellule(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qmonth(1) + MyBat.UsePhase.ResultHeating.Qmonth(1), "####0.0"))
        AddCellule(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qmonth(2) + MyBat.UsePhase.ResultHeating.Qmonth(2), "####0.0"))
        AddCellule(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qmonth(3) + MyBat.UsePhase.ResultHeating.Qmonth(3), "####0.0"))
        AddCellule(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qmonth(4) + MyBat.UsePhase.ResultHeating.Qmonth(4), "####0.0"))
        AddCellule(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qmonth(5) + MyBat.UsePhase.ResultHeating.Qmonth(5), "####0.0"))
        AddCellule(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qmonth(6) + MyBat.UsePhase.ResultHeating.Qmonth(6), "####0.0"))
        AddCellule(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qmonth(7) + MyBat.UsePhase.ResultHeating.Qmonth(7), "####0.0"))
        AddCellule(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qmonth(8) + MyBat.UsePhase.ResultHeating.Qmonth(8), "####0.0"))
        AddCellule(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qmonth(9) + MyBat.UsePhase.ResultHeating.Qmonth(9), "####0.0"))
        AddCellule(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qmonth(10) + MyBat.UsePhase.ResultHeating.Qmonth(10), "####0.0"))
        AddCellule(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qmonth(11) + MyBat.UsePhase.ResultHeating.Qmonth(11), "####0.0"))
        AddCellule(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qmonth(12) + MyBat.UsePhase.ResultHeating.Qmonth(12), "####0.0"))

        ' This row prints the same Qw values as the monthly hot water table, so the two tables
        ' show identical figures for each month.
        InitialiseLigne(13, HLIGNETABLE, LargeurTab, False, False, False)
        AddCelluleFond(ListeLargeur(0) * 1, 15, PositionTexteInCell.Centre, Bloc.Item("ETQDHWND"))
        AddCellule(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.Qw(1), "####0.0"))
        AddCellule(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.Qw(2), "####0.0"))
        AddCellule(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.Qw(3), "####0.0"))
        AddCellule(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.Qw(4), "####0.0"))
        AddCellule(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.Qw(5), "####0.0"))
        AddCellule(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.Qw(6), "####0.0"))
        AddCellule(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.Qw(7), "####0.0"))
        AddCellule(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.Qw(8), "####0.0"))
        AddCellule(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.Qw(9), "####0.0"))
        AddCellule(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.Qw(10), "####0.0"))
        AddCellule(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.Qw(11), "####0.0"))
        AddCellule(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.Qw(12), "####0.0"))

        ' The total is summed from the unrounded values and then formatted. It can therefore
        ' differ by 0.1 from adding the printed cells. For example, 1.04 + 1.04 shows two cells of
        ' "1.0" but a total of "2.1".
        InitialiseLigne(13, HLIGNETABLE, LargeurTab, False, False, False)
        AddCelluleFond(ListeLargeur(0) * 1, 15, PositionTexteInCell.Centre, Bloc.Item("ETQTND"))
        AddCellule(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qmonth(1) + MyBat.UsePhase.ResultHeating.Qmonth(1) + MyBat.UsePhase.Qw(1), "####0.0"))
        AddCellule(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qmonth(2) + MyBat.UsePhase.ResultHeating.Qmonth(2) + MyBat.UsePhase.Qw(2), "####0.0"))
        AddCellule(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qmonth(3) + MyBat.UsePhase.ResultHeating.Qmonth(3) + MyBat.UsePhase.Qw(3), "####0.0"))
        AddCellule(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qmonth(4) + MyBat.UsePhase.ResultHeating.Qmonth(4) + MyBat.UsePhase.Qw(4), "####0.0"))
        AddCellule(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qmonth(5) + MyBat.UsePhase.ResultHeating.Qmonth(5) + MyBat.UsePhase.Qw(5), "####0.0"))
        AddCellule(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qmonth(6) + MyBat.UsePhase.ResultHeating.Qmonth(6) + MyBat.UsePhase.Qw(6), "####0.0"))
        AddCellule(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qmonth(7) + MyBat.UsePhase.ResultHeating.Qmonth(7) + MyBat.UsePhase.Qw(7), "####0.0"))
        AddCellule(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qmonth(8) + MyBat.UsePhase.ResultHeating.Qmonth(8) + MyBat.UsePhase.Qw(8), "####0.0"))
        AddCellule(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qmonth(9) + MyBat.UsePhase.ResultHeating.Qmonth(9) + MyBat.UsePhase.Qw(9), "####0.0"))
        AddCellule(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qmonth(10) + MyBat.UsePhase.ResultHeating.Qmonth(10) + MyBat.UsePhase.Qw(10), "####0.0"))
        AddCellule(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qmonth(11) + MyBat.UsePhase.ResultHeating.Qmonth(11) + MyBat.UsePhase.Qw(11), "####0.0"))
        AddCellule(ListeLargeur(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultCooling.Qmonth(12) + MyBat.UsePhase.ResultHeating.Qmonth(12) + MyBat.UsePhase.Qw(12), "####0.0"))
        ' Unlike the hot water section, no SauteLigne follows this table.
        FinTableau()


    End Sub


End Module
