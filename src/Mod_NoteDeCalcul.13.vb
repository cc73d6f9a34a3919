' Builds the use-phase part of the calculation report. One routine prints the input parameters:
' heating, cooling, ventilation and DHW. A chain of routines prints the result tables. All output
' goes through the module's report helpers for titles, text lines, table rows, cells, and line and
' page breaks, so content appears in exactly the order of the calls. Each table row is opened with
' InitialiseLigne, giving its cell count and the table width Hpage, and is then filled with cells
' whose widths add up to that width; FinTableau closes the table. Values are read from the
' UsePhase data and heating results of the structure passed in, and monthly series are read at
' indexes 1 to 12.
Option Strict Off
Option Explicit On

Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Math

Partial Module Mod_NoteDeCalcul

    '------List of string used for the report

    '----------------------------------

#Region "Note de calcul NF EN 15365"

    ''' <summary>
    ''' Writes the use-phase parameter section as label/value lines under one level-2 title and four
    ''' level-3 sub-blocks, then breaks the page. Each line joins a Bloc label, the same "\T60"
    ''' marker and a value. Numeric values go through GetStringInUnit with the unit type of the
    ''' quantity. Coded choices such as system type and energy type go through their own Liste*
    ''' lookup instead of being formatted as numbers.
    ''' </summary>
    Private Sub EditionParametresUsePhaseSystem(ByVal MyBat As Cls_Structure)
        'Return of the phase 

        AddTitre(2, Bloc("USEPHASESYS"))
        ' Blank line so the first sub-block does not sit directly under the section title.
        SauteLigne()

        ' Heating sub-block: operating hours and working days, then system type, efficiency and
        ' energy type.
        AddTitre(3, Bloc("PANHEATING"))
        AddLigneNDC(TABW2 + Bloc("ETQHBEGHEATING") & "\T60" & GetStringInUnit(MyBat.UsePhase.Data.hbeg_heating, Enu_TypeVariable.Hour, 4, 1, True, True))
        AddLigneNDC(TABW2 + Bloc("ETQHENDHEATING") & "\T60" & GetStringInUnit(MyBat.UsePhase.Data.hend_heating, Enu_TypeVariable.Hour, 4, 1, True, True))
        AddLigneNDC(TABW2 + Bloc("ETQNBDAYWORKINGHEATING") & "\T60" & GetStringInUnit(MyBat.UsePhase.Data.NbDayworking_heating, Enu_TypeVariable.SansDimension, 4, 1, True, True))

        ' The heating system type is stored as a code, so ListeHeatSystem turns it into the text
        ' shown. The cooling and DHW types below follow the same pattern with their own lookups.
        AddLigneNDC(TABW2 + Bloc("ETQHEATINGTYPESYSTEM") & "\T60" & ListeHeatSystem(MyBat.UsePhase.Data.etaheatingType_system))
        AddLigneNDC(TABW2 + Bloc("ETQHEATINGEFFICIENCY") & "\T60" & GetStringInUnit(MyBat.UsePhase.Data.etaheatingefficiency_system, Enu_TypeVariable.SansDimension, 4, 1, True, True))
        AddLigneNDC(TABW2 + Bloc("ETQENERGYTYPEHEATING") & "\T60" & ListeEnergyHeatType(MyBat.UsePhase.Data.kenergytype_heating))
        SauteLigne()


        AddTitre(3, Bloc("PANCOOLING"))
        AddLigneNDC(TABW2 + Bloc("ETQNBDAYWORKINGCOOLING") & "\T60" & GetStringInUnit(MyBat.UsePhase.Data.NbDayworking_cooling, Enu_TypeVariable.SansDimension, 4, 1, True, True))
        AddLigneNDC(TABW2 + Bloc("ETQCOOLINGTYPESYSTEM") & "\T60" & ListeCoolSystem(MyBat.UsePhase.Data.etacoolingType_system))
        AddLigneNDC(TABW2 + Bloc("ETQCOOLINGEFFICIENCY") & "\T60" & GetStringInUnit(MyBat.UsePhase.Data.etacoolingefficiency_system, Enu_TypeVariable.SansDimension, 4, 1, True, True))
        AddLigneNDC(TABW2 + Bloc("ETQENERGYTYPECOOLING") & "\T60" & ListeEnergyCoolType(MyBat.UsePhase.Data.kenergytype_cooling))
        SauteLigne()


        AddTitre(3, Bloc("PANVENTILATION"))
        ' The recovery percentage is printed only when heat recovery is on. When it is off, only
        ' the "no" answer appears, so the line count of this block depends on the flag.
        If MyBat.UsePhase.Data.HeatRecovery Then
            AddLigneNDC(TABW2 + Bloc("ETQHEATRECOVERY") & "\T60" & strYES)
            AddLigneNDC(TABW2 + Bloc("ETQHEATRECOVERYPERCENTAGE") & "\T60" & GetStringInUnit(MyBat.UsePhase.Data.HeatRecoveryPercentage, Enu_TypeVariable.SansDimension, 4, 1, True, True))
        Else
            AddLigneNDC(TABW2 + Bloc("ETQHEATRECOVERY") & "\T60" & strNO)
        End If

        ' etahru is printed whether or not heat recovery is enabled.
        AddLigneNDC(TABW2 + Bloc("ETQETAHRU") & "\T60" & GetStringInUnit(MyBat.UsePhase.Data.etahru, Enu_TypeVariable.SansDimension, 4, 1, True, True))
        SauteLigne()


        ' DHW sub-block: the two temperatures use the DegreeC unit type, and the reduction and
        ' efficiency use SansDimension.
        AddTitre(3, Bloc("PANDHW"))
        AddLigneNDC(TABW2 + Bloc("ETQTHETAWT") & "\T60" & GetStringInUnit(MyBat.UsePhase.Data.thetaw_t, Enu_TypeVariable.DegreeC, 4, 1, True, True))
        AddLigneNDC(TABW2 + Bloc("ETQTHETAWOUTSIDE") & "\T60" & GetStringInUnit(MyBat.UsePhase.Data.thetaw_outside, Enu_TypeVariable.DegreeC, 4, 1, True, True))
        AddLigneNDC(TABW2 + Bloc("ETQDHWENERGYREDUCTION") & "\T60" & GetStringInUnit(MyBat.UsePhase.Data.DHWenergyreduction, Enu_TypeVariable.SansDimension, 4, 1, True, True))
        AddLigneNDC(TABW2 + Bloc("ETQDHWTYPESYSTEM") & "\T60" & ListeDHWSystem(MyBat.UsePhase.Data.etaTypeDHW))
        AddLigneNDC(TABW2 + Bloc("ETQDHWEFFICIENCY") & "\T60" & GetStringInUnit(MyBat.UsePhase.Data.etaDHWefficiency, Enu_TypeVariable.SansDimension, 4, 1, True, True))
        AddLigneNDC(TABW2 + Bloc("ETQENERGYTYPEDHW") & "\T60" & ListeEnergyDHWType(MyBat.UsePhase.Data.kenergytype_DHW))

        ' Page break so whatever is written next starts on a fresh page after the parameters.
        SautePage()

    End Sub


    ''' <summary>
    ''' Writes every result section by calling the heating, cooling, DHW, energy-total and
    ''' solar-gain routines in that fixed order. Reordering the calls reorders the sections in the
    ''' report.
    ''' </summary>
    Private Sub EditionResultatsUsePhase(ByVal MyBat As Cls_Structure)

        EditionResultatsUsePhaseHeating(MyBat)
        EditionResultatsUsePhaseCooling(MyBat)
        EditionResultatsUsePhaseDHW(MyBat)
        EditionResultatsUsePhaseEnergyTotals(MyBat)
        EditionResultatsUsePhaseSolarHeatGains(MyBat)

    End Sub

    ''' <summary>
    ''' Writes the heating results as three tables on a new page. The first is a yearly balance
    ''' built from monthly series summed here. The second holds the monthly heating need, in kWh and
    ''' per conditioned area. The third is an annual synthesis of need, delivered and primary
    ''' energy, each also divided by the conditioned area. One width list and one Hpage variable are
    ''' reused for all three tables, so each table resets them before its first row.
    ''' </summary>
    Private Sub EditionResultatsUsePhaseHeating(ByVal MyBat As Cls_Structure)

        Dim iter As Integer
        ' Holds the base column unit widths of the current table. Cell widths are multiples of
        ' these entries.
        Dim ListLargeurColonne As New List(Of Single)     'Liste de la largeur des colonnes des tableaux

        ' Total table width, passed to every InitialiseLigne of the current table. It must equal
        ' the sum of the cell widths in each row.
        Dim Hpage As Single     'Hauteur maximale de la largeur des tableaux

        ' The yearly accumulators start at zero and each gains one value per month in the loop
        ' below.
        Dim Qtr_Walls As Double = 0
        Dim Qtr_Glazing As Double = 0
        Dim Qtr_ExtFloor As Double = 0
        Dim Qtr_Pitchroof As Double = 0
        Dim Qtr_Ground As Double = 0
        Dim Qtr As Double = 0
        Dim Qve As Double = 0
        Dim Qsol_glazing As Double = 0
        Dim Qsol_solidwalls As Double = 0
        Dim Qint As Double = 0
        Dim Qtr_roof As Double = 0

        ListLargeurColonne.Clear()
        ListLargeurColonne.Add(9)
        ' 6 × 9 = 54, the width of six unit columns.
        Hpage = 6 * ListLargeurColonne(0)
        'Yearly totals

        For iter = 1 To 12
            ' Most series are clipped at zero before summing, so a month with a negative value
            ' adds nothing. Example: walls 4, -1, 3 over three months gives 7, not 6.
            Qtr_Walls += Max(0.0, MyBat.UsePhase.ResultHeating.Qtr_walls(iter))
            Qtr_Glazing += Max(0.0, MyBat.UsePhase.ResultHeating.Qtr_glazing(iter))
            Qtr_ExtFloor += Max(0.0, MyBat.UsePhase.ResultHeating.Qtr_ext_floor(iter))
            ' Holds only the current month's clipped flat-roof value. It is overwritten each month
            ' rather than accumulated, and is used only on the next line.
            Qtr_roof = Max(0.0, MyBat.UsePhase.ResultHeating.Qtr_roof(iter))
            ' The roof column adds, for each month, the clipped flat-roof loss and the clipped
            ' pitched-roof loss. Because both are never below zero, a month never adds less
            ' than zero. Example: roof 5 and pitched 3 adds 8; roof -2 and pitched 4 adds 4.
            Qtr_Pitchroof += Qtr_roof + Max(0.0, MyBat.UsePhase.ResultHeating.Qtr_pitchedroof(iter))
            Qtr_Ground += Max(0.0, MyBat.UsePhase.ResultHeating.Qtr_ground(iter))
            ' The total column is summed from its own monthly series with its own clipping, so it
            ' need not equal the sum of the five component columns. Example: one month with walls
            ' 5, glazing -2 and total 3 adds 5 and 0 to those columns but 3 to the total.
            Qtr += Max(0.0, MyBat.UsePhase.ResultHeating.Qtr(iter))
            Qve += Max(0.0, MyBat.UsePhase.ResultHeating.Qve(iter))
            Qsol_glazing += Max(0.0, MyBat.UsePhase.ResultHeating.Qsol_glazing(iter))
            ' Opaque solar gains and internal gains are not clipped, so negative months lower the
            ' yearly figure. Example: Qint 10 then -3 sums to 7.
            Qsol_solidwalls += MyBat.UsePhase.ResultHeating.Qsol_walls(iter)
            Qint += MyBat.UsePhase.ResultHeating.Qint(iter)
        Next


        ' The heating results always start on a new page.
        SautePage()

        AddTitre(3, Bloc("USEPHASEHEATING"))

        AddLigneNDC("\TABLEAU 20")

        'Yearly balance
        InitialiseLigne(1, HLIGNETABLE, Hpage, False, False, False)
        ' A single cell of 6 × 9 = 54 spans the whole table as its left-aligned caption. The next
        ' row is an empty full-width spacer.
        AddCellule(ListLargeurColonne(0) * 6, 15, PositionTexteInCell.Gauche, Bloc("ETQENERGYFORSPACEHEATING"))
        InitialiseLigne(1, HLIGNETABLE, Hpage, False, False, False)
        AddCellule(ListLargeurColonne(0) * 6, 15, PositionTexteInCell.Centre, "")
        InitialiseLigne(1, HLIGNETABLE, Hpage, False, False, False)
        AddCellule(ListLargeurColonne(0) * 6, 15, PositionTexteInCell.Centre, Bloc("ETQHEATTRANSFERBYTRANSMISSION"))
        ' Six shaded header cells of width 9, one per transmission column. The next two rows give
        ' the unit and the yearly value in the same column order.
        InitialiseLigne(6, HLIGNETABLE, Hpage, False, False, False)
        AddCelluleFond(ListLargeurColonne(0) * 1, 15, PositionTexteInCell.Centre, Bloc("ETQWALLS"))
        AddCelluleFond(ListLargeurColonne(0) * 1, 15, PositionTexteInCell.Centre, Bloc("ETQGLAZING"))
        AddCelluleFond(ListLargeurColonne(0) * 1, 15, PositionTexteInCell.Centre, Bloc("ETQEXTFLOOR"))
        AddCelluleFond(ListLargeurColonne(0) * 1, 15, PositionTexteInCell.Centre, Bloc("ETQROOF"))
        AddCelluleFond(ListLargeurColonne(0) * 1, 15, PositionTexteInCell.Centre, Bloc("ETQGROUND"))
        AddCelluleFond(ListLargeurColonne(0) * 1, 15, PositionTexteInCell.Centre, Bloc("ETQTOTAL"))

        InitialiseLigne(6, HLIGNETABLE, Hpage, False, False, False)
        AddCellule(ListLargeurColonne(0) * 1, 15, PositionTexteInCell.Centre, Bloc("ETQKWHYEAR"))
        AddCellule(ListLargeurColonne(0) * 1, 15, PositionTexteInCell.Centre, Bloc("ETQKWHYEAR"))
        AddCellule(ListLargeurColonne(0) * 1, 15, PositionTexteInCell.Centre, Bloc("ETQKWHYEAR"))
        AddCellule(ListLargeurColonne(0) * 1, 15, PositionTexteInCell.Centre, Bloc("ETQKWHYEAR"))
        AddCellule(ListLargeurColonne(0) * 1, 15, PositionTexteInCell.Centre, Bloc("ETQKWHYEAR"))
        AddCellule(ListLargeurColonne(0) * 1, 15, PositionTexteInCell.Centre, Bloc("ETQKWHYEAR"))

        InitialiseLigne(6, HLIGNETABLE, Hpage, False, False, False)
        AddCellule(ListLargeurColonne(0) * 1, 15, PositionTexteInCell.Centre, Format(Qtr_Walls, "####0.0"))
        AddCellule(ListLargeurColonne(0) * 1, 15, PositionTexteInCell.Centre, Format(Qtr_Glazing, "####0.0"))
        AddCellule(ListLargeurColonne(0) * 1, 15, PositionTexteInCell.Centre, Format(Qtr_ExtFloor, "####0.0"))
        ' The roof column prints the combined flat plus pitched roof total accumulated in the
        ' loop.
        AddCellule(ListLargeurColonne(0) * 1, 15, PositionTexteInCell.Centre, Format(Qtr_Pitchroof, "####0.0"))
        AddCellule(ListLargeurColonne(0) * 1, 15, PositionTexteInCell.Centre, Format(Qtr_Ground, "####0.0"))
        AddCellule(ListLargeurColonne(0) * 1, 15, PositionTexteInCell.Centre, Format(Qtr, "####0.0"))

        ' Two cells of 3 × 9 = 27 act as group headers. The first sits over the ventilation cell
        ' below, and the second over the three gain cells.
        InitialiseLigne(2, HLIGNETABLE, Hpage, False, False, False)
        AddCellule(ListLargeurColonne(0) * 3, 15, PositionTexteInCell.Centre, Bloc("ETQHEATTRANSFERBYVENTILATION"))
        AddCellule(ListLargeurColonne(0) * 3, 15, PositionTexteInCell.Centre, Bloc("ETQHEATGAINS"))

        ' One cell of width 27 under the ventilation group, then three cells of width 9 under the
        ' gains group, so the row still adds up to 54.
        InitialiseLigne(4, HLIGNETABLE, Hpage, False, False, False)
        AddCelluleFond(ListLargeurColonne(0) * 3, 15, PositionTexteInCell.Centre, Bloc("ETQVENTILATION"))
        AddCelluleFond(ListLargeurColonne(0) * 1, 15, PositionTexteInCell.Centre, Bloc("ETQGLAZED"))
        AddCelluleFond(ListLargeurColonne(0) * 1, 15, PositionTexteInCell.Centre, Bloc("ETQOPAQUE"))
        AddCelluleFond(ListLargeurColonne(0) * 1, 15, PositionTexteInCell.Centre, Bloc("ETQINTERNAL"))

        InitialiseLigne(4, HLIGNETABLE, Hpage, False, False, False)
        AddCellule(ListLargeurColonne(0) * 3, 15, PositionTexteInCell.Centre, Bloc("ETQKWHYEAR"))
        AddCellule(ListLargeurColonne(0) * 1, 15, PositionTexteInCell.Centre, Bloc("ETQKWHYEAR"))
        AddCellule(ListLargeurColonne(0) * 1, 15, PositionTexteInCell.Centre, Bloc("ETQKWHYEAR"))
        AddCellule(ListLargeurColonne(0) * 1, 15, PositionTexteInCell.Centre, Bloc("ETQKWHYEAR"))

        InitialiseLigne(4, HLIGNETABLE, Hpage, False, False, False)
        ' Ventilation here is the clipped yearly sum. The solar gains through glazing are clipped
        ' as well, but the opaque and internal gains are not.
        AddCellule(ListLargeurColonne(0) * 3, 15, PositionTexteInCell.Centre, Format(Qve, "####0.0"))
        AddCellule(ListLargeurColonne(0) * 1, 15, PositionTexteInCell.Centre, Format(Qsol_glazing, "####0.0"))
        AddCellule(ListLargeurColonne(0) * 1, 15, PositionTexteInCell.Centre, Format(Qsol_solidwalls, "####0.0"))
        AddCellule(ListLargeurColonne(0) * 1, 15, PositionTexteInCell.Centre, Format(Qint, "####0.0"))

        FinTableau()

        '----------------------------------------------------
        'Tableau n°2
        ListLargeurColonne.Clear()
        ListLargeurColonne.Add(10)
        ListLargeurColonne.Add(7)
        ' 12 months × 7 plus the 10-wide label column = 94. The header and every row below use
        ' this width.
        Hpage = 12 * ListLargeurColonne(1) + ListLargeurColonne(0)

        AddLigneNDC("\TABLEAU 2")

        InitialiseLigne(1, HLIGNETABLE, Hpage, False, False, False)
        ' The caption cell takes Hpage directly as its width, so it spans all 13 columns.
        AddCellule(Hpage, 15, PositionTexteInCell.Gauche, Bloc("ETQENERGYNEEDFORHEATING"))

        ' One shaded label cell of width 10, then twelve month headers of width 7, in the same
        ' order as the value rows below.
        InitialiseLigne(13, HLIGNETABLE, Hpage, False, False, False)
        AddCelluleFond(ListLargeurColonne(0) * 1, 15, PositionTexteInCell.Centre, Bloc("ETQQHND"))
        AddCelluleFond(ListLargeurColonne(1) * 1, 15, PositionTexteInCell.Centre, Bloc("JAN"))
        AddCelluleFond(ListLargeurColonne(1) * 1, 15, PositionTexteInCell.Centre, Bloc("FEB"))
        AddCelluleFond(ListLargeurColonne(1) * 1, 15, PositionTexteInCell.Centre, Bloc("MAR"))
        AddCelluleFond(ListLargeurColonne(1) * 1, 15, PositionTexteInCell.Centre, Bloc("APR"))
        AddCelluleFond(ListLargeurColonne(1) * 1, 15, PositionTexteInCell.Centre, Bloc("MAY"))
        AddCelluleFond(ListLargeurColonne(1) * 1, 15, PositionTexteInCell.Centre, Bloc("JUN"))
        AddCelluleFond(ListLargeurColonne(1) * 1, 15, PositionTexteInCell.Centre, Bloc("JUL"))
        AddCelluleFond(ListLargeurColonne(1) * 1, 15, PositionTexteInCell.Centre, Bloc("AUG"))
        AddCelluleFond(ListLargeurColonne(1) * 1, 15, PositionTexteInCell.Centre, Bloc("SEP"))
        AddCelluleFond(ListLargeurColonne(1) * 1, 15, PositionTexteInCell.Centre, Bloc("OCT"))
        AddCelluleFond(ListLargeurColonne(1) * 1, 15, PositionTexteInCell.Centre, Bloc("NOV"))
        AddCelluleFond(ListLargeurColonne(1) * 1, 15, PositionTexteInCell.Centre, Bloc("DEC"))

        InitialiseLigne(13, HLIGNETABLE, Hpage, False, False, False)
        AddCellule(ListLargeurColonne(0) * 1, 15, PositionTexteInCell.Centre, Bloc("ETQKWH"))
        ' Monthly needs are printed as stored, without the zero clipping used for the yearly
        ' balance. "####0.0" gives one decimal and at least one integer digit, so 1234.56 prints
        ' as 1234.6 and 0.04 as 0.0.
        AddCellule(ListLargeurColonne(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultHeating.Qmonth(1), "####0.0"))
        AddCellule(ListLargeurColonne(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultHeating.Qmonth(2), "####0.0"))
        AddCellule(ListLargeurColonne(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultHeating.Qmonth(3), "####0.0"))
        AddCellule(ListLargeurColonne(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultHeating.Qmonth(4), "####0.0"))
        AddCellule(ListLargeurColonne(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultHeating.Qmonth(5), "####0.0"))
        AddCellule(ListLargeurColonne(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultHeating.Qmonth(6), "####0.0"))
        AddCellule(ListLargeurColonne(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultHeating.Qmonth(7), "####0.0"))
        AddCellule(ListLargeurColonne(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultHeating.Qmonth(8), "####0.0"))
        AddCellule(ListLargeurColonne(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultHeating.Qmonth(9), "####0.0"))
        AddCellule(ListLargeurColonne(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultHeating.Qmonth(10), "####0.0"))
        AddCellule(ListLargeurColonne(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultHeating.Qmonth(11), "####0.0"))
        AddCellule(ListLargeurColonne(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultHeating.Qmonth(12), "####0.0"))

        InitialiseLigne(13, HLIGNETABLE, Hpage, False, False, False)
        AddCellule(ListLargeurColonne(0) * 1, 15, PositionTexteInCell.Centre, Bloc("ETQKWHM2"))
        ' The per-area row divides each month by Aconditionedarea. These are Double divisions, so
        ' a zero area yields Infinity or NaN text rather than an exception.
        AddCellule(ListLargeurColonne(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultHeating.Qmonth(1) / MyBat.UsePhase.Data.Aconditionedarea, "####0.0"))
        AddCellule(ListLargeurColonne(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultHeating.Qmonth(2) / MyBat.UsePhase.Data.Aconditionedarea, "####0.0"))
        AddCellule(ListLargeurColonne(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultHeating.Qmonth(3) / MyBat.UsePhase.Data.Aconditionedarea, "####0.0"))
        AddCellule(ListLargeurColonne(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultHeating.Qmonth(4) / MyBat.UsePhase.Data.Aconditionedarea, "####0.0"))
        AddCellule(ListLargeurColonne(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultHeating.Qmonth(5) / MyBat.UsePhase.Data.Aconditionedarea, "####0.0"))
        AddCellule(ListLargeurColonne(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultHeating.Qmonth(6) / MyBat.UsePhase.Data.Aconditionedarea, "####0.0"))
        AddCellule(ListLargeurColonne(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultHeating.Qmonth(7) / MyBat.UsePhase.Data.Aconditionedarea, "####0.0"))
        AddCellule(ListLargeurColonne(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultHeating.Qmonth(8) / MyBat.UsePhase.Data.Aconditionedarea, "####0.0"))
        AddCellule(ListLargeurColonne(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultHeating.Qmonth(9) / MyBat.UsePhase.Data.Aconditionedarea, "####0.0"))
        AddCellule(ListLargeurColonne(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultHeating.Qmonth(10) / MyBat.UsePhase.Data.Aconditionedarea, "####0.0"))
        AddCellule(ListLargeurColonne(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultHeating.Qmonth(11) / MyBat.UsePhase.Data.Aconditionedarea, "####0.0"))
        AddCellule(ListLargeurColonne(1) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultHeating.Qmonth(12) / MyBat.UsePhase.Data.Aconditionedarea, "####0.0"))

        FinTableau()

        '-----------------------------------------------------------
        'annual synthesis
        ListLargeurColonne.Clear()
        ListLargeurColonne.Add(11)
        ' 5 × 11 = 55. Each of the following rows splits it as 22 + 11 + 22: label, value and
        ' unit.
        Hpage = 5 * ListLargeurColonne(0)

        AddLigneNDC("\TABLEAU 20")

        InitialiseLigne(1, HLIGNETABLE, Hpage, False, False, False)
        ' Two full-width title rows come before the three energy blocks.
        AddCellule(ListLargeurColonne(0) * 5, 15, PositionTexteInCell.Centre, Bloc("ETQENERGYBREAKDOWNS"))

        InitialiseLigne(1, HLIGNETABLE, Hpage, False, False, False)
        AddCellule(ListLargeurColonne(0) * 5, 15, PositionTexteInCell.Centre, Bloc("ETQBUILDINGTOTALFORHEATING"))

        InitialiseLigne(3, HLIGNETABLE, Hpage, False, False, False)
        ' The energy-need label cell is 7 high and bottom-centred. The empty label cell on the
        ' next row is 13 high, unlike the 15 used elsewhere in this table.
        AddCellule(ListLargeurColonne(0) * 2, 7, PositionTexteInCell.CentreBas, Bloc("ETQENERGYNEED"))
        ' Yearly heating need taken directly from the results. The next row shows the same value
        ' per conditioned area.
        AddCellule(ListLargeurColonne(0) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultHeating.Qnd, "####0.0"))
        AddCellule(ListLargeurColonne(0) * 2, 15, PositionTexteInCell.Centre, Bloc("ETQKWHYEAR"))

        InitialiseLigne(3, HLIGNETABLE, Hpage, False, False, False)
        AddCellule(ListLargeurColonne(0) * 2, 13, PositionTexteInCell.CentreBas, "")
        AddCellule(ListLargeurColonne(0) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultHeating.Qnd / MyBat.UsePhase.Data.Aconditionedarea, "####0.0"))
        AddCellule(ListLargeurColonne(0) * 2, 15, PositionTexteInCell.Centre, Bloc("ETQKWHM2YEAR"))

        InitialiseLigne(3, HLIGNETABLE, Hpage, False, False, False)
        AddCelluleFond(ListLargeurColonne(0) * 2, 15, PositionTexteInCell.Centre, Bloc("ETQDELIVEREDENERGY"))
        ' Delivered energy for the year, followed on the next row by its per-area value.
        AddCellule(ListLargeurColonne(0) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultHeating.Qdelivered, "####0.0"))
        AddCellule(ListLargeurColonne(0) * 2, 15, PositionTexteInCell.Centre, Bloc("ETQKWHYEAR"))

        InitialiseLigne(3, HLIGNETABLE, Hpage, False, False, False)
        ' The efficiency is appended with plain ToString, not GetStringInUnit, so it appears
        ' unrounded in the current culture's number format.
        AddCellule(ListLargeurColonne(0) * 2, 15, PositionTexteInCell.Centre, Bloc("ETQCOP") & "   " & MyBat.UsePhase.Data.etaheatingefficiency_system.ToString)
        AddCellule(ListLargeurColonne(0) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultHeating.Qdelivered / MyBat.UsePhase.Data.Aconditionedarea, "####0.0"))
        AddCellule(ListLargeurColonne(0) * 2, 15, PositionTexteInCell.Centre, Bloc("ETQKWHM2YEAR"))

        InitialiseLigne(3, HLIGNETABLE, Hpage, False, False, False)
        AddCelluleFond(ListLargeurColonne(0) * 2, 15, PositionTexteInCell.Centre, Bloc("ETQPRIMARY"))
        ' Primary energy is labelled with a per-year unit different from the kWh rows above. The
        ' next row divides it by the same conditioned area.
        AddCellule(ListLargeurColonne(0) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultHeating.Qprim, "####0.0"))
        AddCellule(ListLargeurColonne(0) * 2, 15, PositionTexteInCell.Centre, Bloc("ETQKGOEYEAR"))

        InitialiseLigne(3, HLIGNETABLE, Hpage, False, False, False)
        ' The row label carries kenergyHeatingValue in raw ToString form, next to the per-area
        ' primary value.
        AddCellule(ListLargeurColonne(0) * 2, 15, PositionTexteInCell.Centre, Bloc("ETQFCONV") & "   " & MyBat.UsePhase.Data.kenergyHeatingValue.ToString)
        AddCellule(ListLargeurColonne(0) * 1, 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.ResultHeating.Qprim / MyBat.UsePhase.Data.Aconditionedarea, "####0.0"))
        AddCellule(ListLargeurColonne(0) * 2, 15, PositionTexteInCell.Centre, Bloc("ETQKGOEM2YEAR"))

        ' Closes the synthesis table. The blank line that follows separates it from the next
        ' section written by EditionResultatsUsePhase.
        FinTableau()

        SauteLigne()

    End Sub


#End Region

End Module
