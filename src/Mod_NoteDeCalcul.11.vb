' Writes the building-location and use-phase environment sections of a calculation note. Both
' routines read values from the structure's UsePhase.Data (and its Location) and append them in
' call order through the shared report helpers: AddTitre for headings, AddLigneNDC for labelled
' lines, and SauteLigne or SautePage for spacing. Labels come from Bloc using text keys. Each
' table follows the same sequence: a "\TABLEAU 12" line, then one InitialiseLigne per row followed
' by its AddCellule calls, then FinTableau to close it. Monthly data is read with indices 1 to 12,
' and per-orientation data with the Enu_Sides members.
Option Strict Off
Option Explicit On

Partial Module Mod_NoteDeCalcul





    ''' <summary>
    ''' Outputs the location line, then two month-by-month tables. The first gives outside
    ''' temperature and solar radiation for the four sides and the roof. The second gives the night
    ''' fraction and the shading-use fraction for the four sides only.
    ''' </summary>
    Private Sub EditionParametresBuildingLocation(ByVal MyBat As Cls_Structure)


        ' Slot 0 is left empty so the loop counter I (1 to 12) can index both these month keys and
        ' the monthly data arrays directly.
        Dim strCle(12) As String
        ' Column widths reused across the rows of a table. Index 2 is used only by the spanning
        ' header cell, while index 3 is the width of each side column.
        Dim lCol As List(Of Single)
        Dim lColTotal As Single

        strCle(1) = "TXTJAN"
        strCle(2) = "TXTFEB"
        strCle(3) = "TXTMAR"
        strCle(4) = "TXTAPR"
        strCle(5) = "TXTMAY"
        strCle(6) = "TXTJUN"
        strCle(7) = "TXTJUL"
        strCle(8) = "TXTAUG"
        strCle(9) = "TXTSEP"
        strCle(10) = "TXTOCT"
        strCle(11) = "TXTNOV"
        strCle(12) = "TXTDEC"

        lCol = New List(Of Single)
        lCol.Clear()
        lCol.Add(12) 'Month
        lCol.Add(16) 'Outside/night fraction
        lCol.Add(50) 'Solar Incident Radiation /Fraction Of the Day

        lCol.Add(10) 'N E S W and roof
        ' lColTotal is 12 + 16 + 10 = 38, the month, temperature and one side column. The rows
        ' themselves add up to 12 + 16 + 50 = 78 in the header and 12 + 16 + 5 × 10 = 78 in each
        ' data row, so the 50-wide header cell lies over the five 10-wide side columns.
        lColTotal = lCol(0) + lCol(1) + lCol(3)


        'Iso 12
        AddTitre(2, Bloc("ETQLOCATION"))

        ' The location name is followed by the country in parentheses. "\T45" is placed in the
        ' text the same way "\T60" is on the other labelled lines.
        AddLigneNDC(TABW2 & Bloc("ETQLOCATION") & TABVAR & MyBat.UsePhase.Data.Location.Location & "\T45(" & MyBat.UsePhase.Data.Location.Country & ")")
        SauteLigne()

        AddLigneNDC("\TABLEAU 12")
        ' In this file, the count given to InitialiseLigne always equals the number of AddCellule
        ' calls that follow it (3 here, 7 next). When adding or removing a column, change both
        ' together.
        InitialiseLigne(3, HLIGNETABLE, lColTotal, False, False, False)
        AddCellule(lCol(0), 7, PositionTexteInCell.CentreBas, Bloc("ETQMONTH"))
        AddCellule(lCol(1), 7, PositionTexteInCell.Centre, Bloc("ETQOUTSIDE"))
        AddCellule(lCol(2), 15, PositionTexteInCell.Centre, Bloc("ETQSOLARINCIDENTRADIATION")) 'SOLAR INCIDENT RADIATION

        InitialiseLigne(7, HLIGNETABLE, lColTotal, False, False, False)
        ' The month column of this second header row is left blank, so the month label appears
        ' only once, in the row above.
        AddCellule(lCol(0), 13, PositionTexteInCell.CentreBas, "")
        AddCellule(lCol(1), 13, PositionTexteInCell.Centre, Bloc("ETQTEMPERATURE"))
        AddCellule(lCol(3), 15, PositionTexteInCell.Centre, Bloc("TXTDIRN"))
        AddCellule(lCol(3), 15, PositionTexteInCell.Centre, Bloc("TXTDIRE"))
        AddCellule(lCol(3), 15, PositionTexteInCell.Centre, Bloc("TXTDIRS"))
        AddCellule(lCol(3), 15, PositionTexteInCell.Centre, Bloc("TXTDIRW"))
        AddCellule(lCol(3), 15, PositionTexteInCell.Centre, Bloc("ETQROOF"))

        ' One row per month with seven cells: month name, outside temperature, then the four side
        ' values and the roof value.
        For I As Integer = 1 To 12
            InitialiseLigne(7, HLIGNETABLE, lColTotal, False, False, False)

            AddCellule(lCol(0), 15, PositionTexteInCell.Centre, Bloc(strCle(I)))
            ' With "##.0" the integer part may be dropped, so 0.4 prints as ".4" while 5 prints as
            ' "5.0". The side columns below use "##0.0" and keep the zero, so 0.4 prints as "0.4".
            AddCellule(lCol(1), 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.Data.Location.Theta_ext(I), "##.0"))
            ' Isolk is indexed by month and then by side. The roof has its own single-index array,
            ' Isolkroof.
            AddCellule(lCol(3), 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.Data.Location.Isolk(I, Enu_Sides.Nord), "##0.0"))
            AddCellule(lCol(3), 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.Data.Location.Isolk(I, Enu_Sides.Est), "##0.0"))
            AddCellule(lCol(3), 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.Data.Location.Isolk(I, Enu_Sides.Sud), "##0.0"))
            AddCellule(lCol(3), 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.Data.Location.Isolk(I, Enu_Sides.Ouest), "##0.0"))
            AddCellule(lCol(3), 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.Data.Location.Isolkroof(I), "##0.0"))

        Next
        ' Closes the first table before the spacing line and the second table.
        FinTableau()

        SauteLigne()

        ' The width list is rebuilt for the second table. Index 2 now holds LCOL0 for the spanning
        ' header, and index 3 stays at 10 for the side columns.
        lCol.Clear()
        lCol.Add(12) 'Month
        lCol.Add(16) 'Night fraction
        lCol.Add(LCOL0) 'N E S W and roof
        lCol.Add(10) 'Fract Of the Day

        ' This gives 12 + 16 + 10 = 38 again. The data rows here have only four side columns, 12 +
        ' 16 + 4 × 10 = 68 in all.
        lColTotal = lCol(0) + lCol(1) + lCol(3)

        'Table H_shut
        AddLigneNDC("\TABLEAU 12")
        InitialiseLigne(3, HLIGNETABLE, lColTotal, False, False, False)
        AddCellule(lCol(0), 7, PositionTexteInCell.CentreBas, Bloc("ETQMONTH"))
        AddCellule(lCol(1), 7, PositionTexteInCell.Centre, Bloc("ETQNIGHTFRACTION")) 'NIGHT FRACTION
        AddCellule(lCol(2), 15, PositionTexteInCell.Centre, Bloc("ETQFRACTIONOSSOLARSHADINGUSE")) ' 'FRACTION OF THE YEAR SOLAR SHADING IN USE'

        ' Six cells per row, because this table has no roof column.
        InitialiseLigne(6, HLIGNETABLE, lColTotal, False, False, False)
        AddCellule(lCol(0), 13, PositionTexteInCell.CentreBas, "")
        AddCellule(lCol(1), 13, PositionTexteInCell.Centre, Bloc("ETQOFTHEDAY")) '% OF THE DAY
        AddCellule(lCol(3), 15, PositionTexteInCell.Centre, Bloc("TXTDIRN"))
        AddCellule(lCol(3), 15, PositionTexteInCell.Centre, Bloc("TXTDIRE"))
        AddCellule(lCol(3), 15, PositionTexteInCell.Centre, Bloc("TXTDIRS"))
        AddCellule(lCol(3), 15, PositionTexteInCell.Centre, Bloc("TXTDIRW"))

        For I As Integer = 1 To 12
            InitialiseLigne(6, HLIGNETABLE, lColTotal, False, False, False)

            AddCellule(lCol(0), 15, PositionTexteInCell.Centre, Bloc(strCle(I)))
            ' "0.000" always gives three decimals, so 0.5 prints as "0.500". fsh_with uses the
            ' same month-then-side indexing as Isolk.
            AddCellule(lCol(1), 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.Data.Location.fH_shut(I), "0.000"))
            AddCellule(lCol(3), 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.Data.Location.fsh_with(I, Enu_Sides.Nord), "0.000"))
            AddCellule(lCol(3), 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.Data.Location.fsh_with(I, Enu_Sides.Est), "0.000"))
            AddCellule(lCol(3), 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.Data.Location.fsh_with(I, Enu_Sides.Sud), "0.000"))
            AddCellule(lCol(3), 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.Data.Location.fsh_with(I, Enu_Sides.Ouest), "0.000"))

        Next

        ' Ends the second table; nothing further is written by this routine.
        FinTableau()

    End Sub


    ''' <summary>
    ''' Starts on a new page and writes several blocks in turn: facade geometry lines, a
    ''' per-orientation table, ground floor data that depends on the floor type, U values, windows
    ''' (on another new page) and additional inputs.
    ''' </summary>
    Private Sub EditionParametresUsePhaseEnvironment(ByVal MyBat As Cls_Structure)


        Dim lCol As List(Of Single)
        Dim lColTotal As Single

        lCol = New List(Of Single)
        lCol.Clear()
        lCol.Add(32) 'Default
        lCol.Add(10) 'Temperatures
        ' Fixed at 32 + 4 × 10 = 72, the label column plus the four side columns used in every row
        ' of the table below.
        lColTotal = 72

        SautePage()

        'Usephase Environment
        AddTitre(2, Bloc("USEPHASEENV"))
        SauteLigne()


        AddTitre(3, Bloc("FACADEGEOMETRY")) 'FACADE GEOMETRY
        ' Each labelled line is built as indent, label, "\T60", then the value converted by
        ' GetStringInUnit according to its Enu_TypeVariable. The trailing arguments 4, 1, True,
        ' True are the same on every line here except RhoC, which passes 7.
        AddLigneNDC(TABW2 & Bloc("ETQAEXTFLOOR") & "\T60" & GetStringInUnit(MyBat.UsePhase.Data.Aext_floor, Enu_TypeVariable.Surface, 4, 1, True, True)) 'AREA ON EXTERNAL FLOOR
        AddLigneNDC(TABW2 & Bloc("ETQAROOF") & "\T60" & GetStringInUnit(MyBat.UsePhase.Data.Aroof, Enu_TypeVariable.Surface, 4, 1, True, True)) 'AREA OF ROOF
        AddLigneNDC(TABW2 & Bloc("ETQASLOPEDROOF") & "\T60" & GetStringInUnit(MyBat.UsePhase.Data.Aslopedroof, Enu_TypeVariable.Surface, 4, 1, True, True)) 'AEREA OF SLOPED ROOF
        AddLigneNDC(TABW2 & Bloc("ETQACONDITIONEDAREAS") & "\T60" & GetStringInUnit(MyBat.UsePhase.Data.Aconditionedarea, Enu_TypeVariable.Surface, 4, 1, True, True)) 'AREA OF CONDITIONED AREAS
        AddLigneNDC(TABW2 & Bloc("ETQAKITCH") & "\T60" & GetStringInUnit(MyBat.UsePhase.Data.Akitchen, Enu_TypeVariable.Surface, 4, 1, True, True)) 'AREA OF KITCHEN
        AddLigneNDC(TABW2 & Bloc("ETQAOTHERCONDITIONEDAREA") & "\T60" & GetStringInUnit(MyBat.UsePhase.Data.Aotherconditionedarea, Enu_TypeVariable.Surface, 4, 1, True, True)) 'AREA OF OTHER CONDITIONED AREAS
        AddLigneNDC(TABW2 & Bloc("ETQAROOFOPENING") & "\T60" & GetStringInUnit(MyBat.UsePhase.Data.Aroof_opening, Enu_TypeVariable.Surface, 4, 1, True, True)) 'AREA OF ROOF OPENING
        ' The glazing fraction is passed as SansDimension rather than Surface, unlike the area
        ' lines above it.
        AddLigneNDC(TABW2 & Bloc("ETQFGLAZINGROOF") & "\T60" & GetStringInUnit(MyBat.UsePhase.Data.Fglazing_sh_roof, Enu_TypeVariable.SansDimension, 4, 1, True, True)) 'GLAZING FRACTION OF ROOF OPENING


        SauteLigne()
        AddLigneNDC("\TABLEAU 12")
        ' Header row: a direction label followed by the four side names, in the same N, E, S, W
        ' order as the data rows.
        InitialiseLigne(5, HLIGNETABLE, lColTotal, False, False, False)
        AddCellule(lCol(0), 15, PositionTexteInCell.Centre, Bloc("ETQDIRECTION"))
        AddCellule(lCol(1), 15, PositionTexteInCell.Centre, Bloc("TXTDIRN"))
        AddCellule(lCol(1), 15, PositionTexteInCell.Centre, Bloc("TXTDIRE"))
        AddCellule(lCol(1), 15, PositionTexteInCell.Centre, Bloc("TXTDIRS"))
        AddCellule(lCol(1), 15, PositionTexteInCell.Centre, Bloc("TXTDIRW"))

        InitialiseLigne(5, HLIGNETABLE, lColTotal, False, False, False)
        ' These cells use Format instead of GetStringInUnit, so the unit is added as literal text
        ' on the label. The value is not converted; 12.5 prints as "12.50".
        AddCellule(lCol(0), 15, PositionTexteInCell.Centre, Bloc("ETQALAT") & " (m²)")
        AddCellule(lCol(1), 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.Data.Alat(Enu_Sides.Nord), "##0.00"))
        AddCellule(lCol(1), 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.Data.Alat(Enu_Sides.Est), "##0.00"))
        AddCellule(lCol(1), 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.Data.Alat(Enu_Sides.Sud), "##0.00"))
        AddCellule(lCol(1), 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.Data.Alat(Enu_Sides.Ouest), "##0.00"))
        InitialiseLigne(5, HLIGNETABLE, lColTotal, False, False, False)
        ' The percentage is shown as stored, e.g. 25 prints as "25.00", with the "%" sign placed
        ' on the label.
        AddCellule(lCol(0), 15, PositionTexteInCell.Centre, Bloc("ETQALATOPENING") & " (%)")
        AddCellule(lCol(1), 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.Data.AlatPercentage_opening(Enu_Sides.Nord), "##0.00"))
        AddCellule(lCol(1), 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.Data.AlatPercentage_opening(Enu_Sides.Est), "##0.00"))
        AddCellule(lCol(1), 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.Data.AlatPercentage_opening(Enu_Sides.Sud), "##0.00"))
        AddCellule(lCol(1), 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.Data.AlatPercentage_opening(Enu_Sides.Ouest), "##0.00"))

        InitialiseLigne(5, HLIGNETABLE, lColTotal, False, False, False)
        ' "0.00" rounds to two decimals, so 0.756 prints as "0.76".
        AddCellule(lCol(0), 15, PositionTexteInCell.Centre, Bloc("ETQFGLAZING"))
        AddCellule(lCol(1), 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.Data.Fglazing_sh(Enu_Sides.Nord), "0.00"))
        AddCellule(lCol(1), 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.Data.Fglazing_sh(Enu_Sides.Est), "0.00"))
        AddCellule(lCol(1), 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.Data.Fglazing_sh(Enu_Sides.Sud), "0.00"))
        AddCellule(lCol(1), 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.Data.Fglazing_sh(Enu_Sides.Ouest), "0.00"))

        InitialiseLigne(5, HLIGNETABLE, lColTotal, False, False, False)
        AddCellule(lCol(0), 15, PositionTexteInCell.Centre, Bloc("ETQFWALL"))
        AddCellule(lCol(1), 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.Data.Fwall_sh(Enu_Sides.Nord), "0.00"))
        AddCellule(lCol(1), 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.Data.Fwall_sh(Enu_Sides.Est), "0.00"))
        AddCellule(lCol(1), 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.Data.Fwall_sh(Enu_Sides.Sud), "0.00"))
        AddCellule(lCol(1), 15, PositionTexteInCell.Centre, Format(MyBat.UsePhase.Data.Fwall_sh(Enu_Sides.Ouest), "0.00"))
        ' Closes the orientation table before the ground floor block.
        FinTableau()

        SauteLigne()

        AddTitre(3, Bloc("GROUNDFLOOR")) ' GROUND FLOOR
        ' The stored soil value is passed to ListeSoilType, and the result is shown as the soil
        ' text.
        AddLigneNDC(TABW2 & Bloc("ETQSOILTYPE") & "\T60" & ListeSoilType(MyBat.UsePhase.Data.Soil)) 'SOIL TYPE
        ' This is the only line in this routine that passes 7 instead of 4 as the third argument
        ' to GetStringInUnit.
        AddLigneNDC(TABW2 & Bloc("ETQRHOC") & "\T60" & GetStringInUnit(MyBat.UsePhase.Data.RhoC, Enu_TypeVariable.HeatCapacity, 7, 1, True, True)) 'VOLUMIC HEAT CAPACITY OF GROUND LAYER
        AddLigneNDC(TABW2 & Bloc("ETQLAMBDA") & "\T60" & GetStringInUnit(MyBat.UsePhase.Data.Lambda, Enu_TypeVariable.Conductivity, 4, 1, True, True)) 'THERMAL CONDUCTIVITY
        AddLigneNDC(TABW2 & Bloc("ETQWGROUND") & "\T60" & GetStringInUnit(MyBat.UsePhase.Data.wground, Enu_TypeVariable.Longueur, 4, 1, True, True)) 'GROUND LAYER THICKNESS
        AddLigneNDC(TABW2 & Bloc("ETQPERI") & "\T60" & GetStringInUnit(MyBat.UsePhase.Data.Peri, Enu_TypeVariable.Longueur, 4, 1, True, True)) 'PERIMETER OF THE HEATED BUILDING
        AddLigneNDC(TABW2 & Bloc("ETQAGROUNG") & "\T60" & GetStringInUnit(MyBat.UsePhase.Data.Aground, Enu_TypeVariable.Surface, 4, 1, True, True)) 'AREA OF GROUND FLOOR
        AddLigneNDC(TABW2 & Bloc("ETQGROUNDTYPE") & "\T60" & ListeFloorType(MyBat.UsePhase.Data.GroundFloorType)) ' GROUND FLOOR TYPE
        ' Only the fields that belong to the chosen floor type are printed. Any other value of
        ' GroundFloorType adds no lines after the floor type itself.
        Select Case MyBat.UsePhase.Data.GroundFloorType
            Case Class_Data.FloorType.SuspendedFloor
                ' The fields h and hz are printed in both the suspended-floor and basement cases,
                ' under different labels (ETQHSUSP and ETQHBASE for h).
                AddLigneNDC(TABW2 & Bloc("ETQHSUSP") & "\T60" & GetStringInUnit(MyBat.UsePhase.Data.h, Enu_TypeVariable.Longueur, 4, 1, True, True)) 'H SUSP
                AddLigneNDC(TABW2 & Bloc("ETQHZ") & "\T60" & GetStringInUnit(MyBat.UsePhase.Data.hz, Enu_TypeVariable.Longueur, 4, 1, True, True)) ' Hz
                AddLigneNDC(TABW2 & Bloc("ETQWAVGSPEED") & "\T60" & GetStringInUnit(MyBat.UsePhase.Data.Airflow, Enu_TypeVariable.Airflow, 4, 1, True, True)) 'AVERAGE WIND SPEED

            Case Class_Data.FloorType.SlabonGroundFloor
                AddLigneNDC(TABW2 & Bloc("ETQINSULATION") & "\T60" & ListeInsulation(MyBat.UsePhase.Data.EdgeInsulation)) ' EDGE INSULATION
                ' The dn thicknesses use DimensionMM, while the w widths use Longueur, so they are
                ' printed in different units.
                AddLigneNDC(TABW2 & Bloc("ETQDNHOR") & "\T60" & GetStringInUnit(MyBat.UsePhase.Data.dn_hor, Enu_TypeVariable.DimensionMM, 4, 1, True, True)) ' dn HOR
                AddLigneNDC(TABW2 & Bloc("ETQLAMBDAHOR") & "\T60" & GetStringInUnit(MyBat.UsePhase.Data.Lambdahor, Enu_TypeVariable.Conductivity, 4, 1, True, True)) ' LAMBDA HORIZ
                AddLigneNDC(TABW2 & Bloc("ETQWHOR") & "\T60" & GetStringInUnit(MyBat.UsePhase.Data.whor, Enu_TypeVariable.Longueur, 4, 1, True, True)) ' W HORIZ
                AddLigneNDC(TABW2 & Bloc("ETQDNVER") & "\T60" & GetStringInUnit(MyBat.UsePhase.Data.dn_vert, Enu_TypeVariable.DimensionMM, 4, 1, True, True)) 'dn VERT
                AddLigneNDC(TABW2 & Bloc("ETQLAMBDAVER") & "\T60" & GetStringInUnit(MyBat.UsePhase.Data.Lambdavert, Enu_TypeVariable.Conductivity, 4, 1, True, True)) 'LAMBDA VERTICAL
                AddLigneNDC(TABW2 & Bloc("ETQWVER") & "\T60" & GetStringInUnit(MyBat.UsePhase.Data.wvert, Enu_TypeVariable.Longueur, 4, 1, True, True)) 'w VERTICAL
            Case Class_Data.FloorType.Basement
                ' BasementType is passed to ListeHeat, and the result is shown under the heated
                ' label.
                AddLigneNDC(TABW2 & Bloc("ETQHEATED") & "\T60" & ListeHeat(MyBat.UsePhase.Data.BasementType)) ' HEATED
                AddLigneNDC(TABW2 & Bloc("ETQHBASE") & "\T60" & GetStringInUnit(MyBat.UsePhase.Data.h, Enu_TypeVariable.Longueur, 4, 1, True, True)) ' HBASE
                AddLigneNDC(TABW2 & Bloc("ETQHZ") & "\T60" & GetStringInUnit(MyBat.UsePhase.Data.hz, Enu_TypeVariable.Longueur, 4, 1, True, True)) ' Hz
        End Select

        SauteLigne()
        AddTitre(3, Bloc("UVALUES")) 'U VALUES
        ' The wall type text is taken from entry 0 of ListeFacade, not from a field of MyBat. The
        ' opening type below likewise uses entry 0 of ListeOpeningType.
        AddLigneNDC(TABW2 & Bloc("ETQWALLTYPE") & "\T60" & ListeFacade(0)) 'WALL TYPE
        AddLigneNDC(TABW2 & Bloc("ETQUWALLS") & "\T60" & GetStringInUnit(MyBat.UsePhase.Data.Uwall, Enu_TypeVariable.UValue, 4, 1, True, True)) 'U WALLS

        AddLigneNDC(TABW2 & Bloc("ETQOPENINGTYPE") & "\T60" & ListeOpeningType(0)) 'OPENING TYPE
        AddLigneNDC(TABW2 & Bloc("ETQUMEANOPENING") & "\T60" & GetStringInUnit(MyBat.UsePhase.Data.Umean_opening, Enu_TypeVariable.UValue, 4, 1, True, True)) 'UG/UOPENING

        AddLigneNDC(TABW2 & Bloc("ETQUF") & "\T60" & GetStringInUnit(MyBat.UsePhase.Data.Uf, Enu_TypeVariable.UValue, 4, 1, True, True)) 'UF

        ' The U values all use the UValue type, so every one of them is converted in the same way.
        AddLigneNDC(TABW2 & Bloc("ETQUEXTFLOOR") & "\T60" & GetStringInUnit(MyBat.UsePhase.Data.Uext_floor, Enu_TypeVariable.UValue, 4, 1, True, True)) 'U EXTERNAL FLOOR
        AddLigneNDC(TABW2 & Bloc("ETQUROOF") & "\T60" & GetStringInUnit(MyBat.UsePhase.Data.Uroof, Enu_TypeVariable.UValue, 4, 1, True, True)) 'U ROOF
        AddLigneNDC(TABW2 & Bloc("ETQUSLOPEDROOF") & "\T60" & GetStringInUnit(MyBat.UsePhase.Data.Uslopedroof, Enu_TypeVariable.UValue, 4, 1, True, True)) 'U sloped roof
        AddLigneNDC(TABW2 & Bloc("ETQUUFLOORUNCONDITIONEDAREA") & "\T60" & GetStringInUnit(MyBat.UsePhase.Data.Ufloorunconditionedspace, Enu_TypeVariable.UValue, 4, 1, True, True)) 'U FLOOR ON UNCONDITIONED SPACE



        ' The windows block always starts on a new page.
        SautePage()


        AddTitre(3, Bloc("WINDOWS")) ' WINDOWS

        AddLigneNDC(TABW2 & Bloc("ETQGN") & "\T60" & GetStringInUnit(MyBat.UsePhase.Data.gn, Enu_TypeVariable.SansDimension, 4, 1, True, True)) 'GN
        ' Boolean options are shown as strYES or strNO text instead of True or False.
        If MyBat.UsePhase.Data.NightHeatingActivation Then 'NIGHT HEATING
            AddLigneNDC(TABW2 & Bloc("ETQNIGHTHEATING") & "\T60" & strYES)
        Else
            AddLigneNDC(TABW2 & Bloc("ETQNIGHTHEATING") & "\T60" & strNO)
        End If
        If MyBat.UsePhase.Data.DayCoolingActivation Then 'DAY Cooling
            AddLigneNDC(TABW2 & Bloc("ETQDAYCOOLING") & "\T60" & strYES)
        Else
            AddLigneNDC(TABW2 & Bloc("ETQDAYCOOLING") & "\T60" & strNO)
        End If

        AddLigneNDC(TABW2 & Bloc("ETQFRAMEAREAFRACTION") & "\T60" & GetStringInUnit(MyBat.UsePhase.Data.FrameAreaFraction, Enu_TypeVariable.SansDimension, 4, 1, True, True)) 'FRAME AREA FRACTION( for windows)
        ' ShadingType and ShadingColor are each passed to their own list helper, and the returned
        ' text is shown.
        AddLigneNDC(TABW2 & Bloc("ETQSHADINGDEVICE") & "\T60" & ListeShaderType(MyBat.UsePhase.Data.ShadingType))  'SHADING DEVICE
        AddLigneNDC(TABW2 & Bloc("ETQSHADINGDEVICECOLOR") & "\T60" & ListeShaderColor(MyBat.UsePhase.Data.ShadingColor)) 'SHADING DEVICE COLOR
        AddLigneNDC(TABW2 & Bloc("ETQFF") & "\T60" & GetStringInUnit(MyBat.UsePhase.Data.ff, Enu_TypeVariable.SansDimension, 4, 1, True, True)) 'FF

        AddLigneNDC(TABW2 & Bloc("ETQSHUTTERTYPE") & "\T60" & ListeShutterType(MyBat.UsePhase.Data.Shutter)) 'SHUTTER TYPE
        ' The three DeltaR values are printed one after another whatever shutter type was chosen.
        AddLigneNDC(TABW2 & Bloc("ETQDELTARHIGH") & "\T60" & GetStringInUnit(MyBat.UsePhase.Data.DeltaRhigh, Enu_TypeVariable.ThermalResistance, 4, 1, True, True)) 'DELTA RHigh (ISO 10 077 only)
        AddLigneNDC(TABW2 & Bloc("ETQDELTARAVG") & "\T60" & GetStringInUnit(MyBat.UsePhase.Data.DeltaRavg, Enu_TypeVariable.ThermalResistance, 4, 1, True, True)) 'DELTA RAverage (ISO 10 077 only)
        AddLigneNDC(TABW2 & Bloc("ETQDELTARLOW") & "\T60" & GetStringInUnit(MyBat.UsePhase.Data.DeltaRlow, Enu_TypeVariable.ThermalResistance, 4, 1, True, True)) 'DELTA RLow (ISO 10 077 only)

        SauteLigne()
        AddTitre(3, Bloc("ADDINPUT")) ' ADD_INPUT
        ' DefaultRse only chooses the strDefaut or strCustom wording. The Rse value on the next
        ' line is printed in both cases.
        If MyBat.UsePhase.Data.DefaultRse Then 'DEFAULT RSE
            AddLigneNDC(TABW2 & Bloc("ETQDEFAULTRSE") & "\T60" & strDefaut)
        Else
            AddLigneNDC(TABW2 & Bloc("ETQDEFAULTRSE") & "\T60" & strCustom)
        End If
        AddLigneNDC(TABW2 & Bloc("ETQRSE") & "\T60" & GetStringInUnit(MyBat.UsePhase.Data.Rse, Enu_TypeVariable.ThermalResistance, 4, 1, True, True)) 'RSE
        ' The surface colour uses the same ListeShaderColor helper as the shading device colour.
        AddLigneNDC(TABW2 & Bloc("ETQCOLOR") & "\T60" & ListeShaderColor(MyBat.UsePhase.Data.Color)) 'COLOR
        AddLigneNDC(TABW2 & Bloc("ETQALPHASC") & "\T60" & GetStringInUnit(MyBat.UsePhase.Data.alphas_c, Enu_TypeVariable.SansDimension, 4, 1, True, True)) 'ALPHA SW/LW
        AddLigneNDC(TABW2 & Bloc("ETQKMEXTFLOOR") & "\T60" & GetStringInUnit(MyBat.UsePhase.Data.KmExtFloor, Enu_TypeVariable.IntHeatCapacity, 4, 1, True, True)) 'Km Ext Floor
        AddLigneNDC(TABW2 & Bloc("ETQKMINTERMFLOOR") & "\T60" & GetStringInUnit(MyBat.UsePhase.Data.KmIntermFloor, Enu_TypeVariable.IntHeatCapacity, 4, 1, True, True)) 'Km Interm Floor
        AddLigneNDC(TABW2 & Bloc("ETQKMINTERNALWALL") & "\T60" & GetStringInUnit(MyBat.UsePhase.Data.KmInternalWall, Enu_TypeVariable.IntHeatCapacity, 4, 1, True, True)) 'Km InternalWall
        AddLigneNDC(TABW2 & Bloc("ETQKMGROUND") & "\T60" & GetStringInUnit(MyBat.UsePhase.Data.KmGround, Enu_TypeVariable.IntHeatCapacity, 4, 1, True, True)) 'Km Ground
        ' The stored ratio is multiplied by 0.01 before being passed as Pourcentage, so a stored
        ' 40 is given as 0.4.
        AddLigneNDC(TABW2 & Bloc("ETQRATIOINTERNWALL") & "\T60" & GetStringInUnit(MyBat.UsePhase.Data.Ratio_intern_walls * 0.01, Enu_TypeVariable.Pourcentage, 4, 1, True, True)) 'RATIO OF INTERNAL WALL
        AddLigneNDC(TABW2 & Bloc("ETQCM") & "\T60" & GetStringInUnit(MyBat.UsePhase.Data.Cm, Enu_TypeVariable.IntHeatCapacity, 4, 1, True, True)) 'CM
        AddLigneNDC(TABW2 & Bloc("ETQHR") & "\T60" & GetStringInUnit(MyBat.UsePhase.Data.hr, Enu_TypeVariable.UValue, 4, 1, True, True)) 'hR
        ' The climate is read from the Location object, not directly from Data, and is passed to
        ' ListeClimat.
        AddLigneNDC(TABW2 & Bloc("ETQCLIMAT") & "\T60" & ListeClimat(MyBat.UsePhase.Data.Location.Climat)) 'CLIMAT
        ' The last item of the section, passed as DegreeC.
        AddLigneNDC(TABW2 & Bloc("ETQDELTATHETAER") & "\T60" & GetStringInUnit(MyBat.UsePhase.Data.deltathetaer, Enu_TypeVariable.DegreeC, 4, 1, True, True)) ' delta Theta ER


    End Sub
End Module
