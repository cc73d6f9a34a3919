' Writes one impact category's results for a bridge-type structure into the calculation report as
' a six-column table, split by life-cycle module (A, C, D, A-to-C total and A-to-D total), and
' also handles pairs of structures. Each table row begins with InitialiseLigne and is then filled
' with six cells through AddCellule or AddCelluleFond, whose widths come from the shared widthCase
' array, and FinTableau closes the table. The steel total row is summed here from six steel
' components of each breakdown. The per-component detail rows are printed only when the
' structure's matching quantity is positive. The two-structure routines print a level-3 title with
' each structure's IDLabel and a blank line, then hand the structure to a one-structure routine,
' so they need a list with at least two entries.
Partial Module Mod_NoteDeCalcul

    ''' <summary>
    ''' Builds the whole table for one structure: a heading row, a unit row, a steel total row,
    ''' optional steel detail rows, and then construction, transport and module-total rows. Every
    ''' numeric cell is read from the impact result stored on the structure for typeimpact.
    ''' </summary>
    Private Sub EditionResultatModuleOnePont(ByVal mybat As Cls_Structure, ByVal typeimpact As Enu_TypeImpact)
        ' The table has six columns: one label column and five value columns. Every
        ' InitialiseLigne call below is given this count and is followed by exactly six cells.
        Dim nbcolonne As Integer = 6
        Dim widthCase(nbcolonne - 1) As Single
        Dim totalex As Single
        Dim myimpact As New Class_Impact(typeimpact)

        ' The widths add up to 26 + 10 + 10 + 10 + 12 + 12 = 80. The label column is the widest,
        ' and the two total columns are slightly wider than the module columns.
        widthCase(0) = 26 'chapitre
        widthCase(1) = 10
        widthCase(2) = 10
        widthCase(3) = 10
        widthCase(4) = 12
        widthCase(5) = 12
        ' totalex is the row width passed to every InitialiseLigne call after the first. At 80, it
        ' matches the literal 80 used for the heading row, so all rows line up.
        totalex = widthCase.Sum

        ' Every value cell below reads from one of the five breakdowns on this stored result:
        ' ResBrModuleA, ResBrModuleC, ResBrModuleD, ResBrTotalAtoC and ResBrTotalAtoD.
        myimpact = mybat.ListImpact(typeimpact)

        Dim totA As Double = mybat.GetImpact(typeimpact, Enu_Phase.ModuleA)
        Dim constC As Double = mybat.GetImpact(typeimpact, Enu_Phase.ModuleC)
        Dim constD As Double = mybat.GetImpact(typeimpact, Enu_Phase.ModuleD)
        Dim totalC As Double = mybat.GetImpact(typeimpact, Enu_Phase.TotalAtoC)
        Dim totalD As Double = mybat.GetImpact(typeimpact, Enu_Phase.TotalAtoD)

        'entete du tableau
        AddLigneNDC("\TABLEAU 10")
        ' The first heading row has a blank style-0 cell above the label column and five shaded
        ' cells (style 7) holding the module and total headings from BlocRes.
        InitialiseLigne(nbcolonne, HLIGNETABLE, 80, False, False, False)
        AddCellule(widthCase(0), 0, PositionTexteInCell.Centre)
        AddCelluleFond(widthCase(1), 7, PositionTexteInCell.Centre, BlocRes.Item("MODULEA"))
        AddCelluleFond(widthCase(2), 7, PositionTexteInCell.Centre, BlocRes.Item("MODULEC"))
        AddCelluleFond(widthCase(3), 7, PositionTexteInCell.Centre, BlocRes.Item("MODULED"))
        AddCelluleFond(widthCase(4), 7, PositionTexteInCell.Centre, BlocRes.Item("TOTALATOC"))
        AddCelluleFond(widthCase(5), 7, PositionTexteInCell.Centre, BlocRes.Item("TOTALATOD"))

        InitialiseLigne(nbcolonne, HLIGNETABLE, totalex)
        AddCellule(widthCase(0), 0, PositionTexteInCell.Centre)
        ' The second heading row repeats the unit label in each value column. The label is taken
        ' from tabUnit at position typeimpact - 2, so an impact value of 2 reads entry 0.
        AddCelluleFond(widthCase(1), 13, PositionTexteInCell.Centre, tabUnit(typeimpact - 2))
        AddCelluleFond(widthCase(2), 13, PositionTexteInCell.Centre, tabUnit(typeimpact - 2))
        AddCelluleFond(widthCase(3), 13, PositionTexteInCell.Centre, tabUnit(typeimpact - 2))
        AddCelluleFond(widthCase(4), 13, PositionTexteInCell.Centre, tabUnit(typeimpact - 2))
        AddCelluleFond(widthCase(5), 13, PositionTexteInCell.Centre, tabUnit(typeimpact - 2))

        ' The steel total row passes True as the last flag. The transport and module-total rows do
        ' the same, while the detail rows use the default.
        InitialiseLigne(nbcolonne, HLIGNETABLE, totalex, False, False, True)
        ' Each steel total is the sum of the same six components: profiles, studs, plates, other
        ' sections, other rebars and reinforcement. For example, profiles 3.0 and reinforcement
        ' 2.0 with the rest at zero give 5.0.
        totA = myimpact.ResBrModuleA.SteelProfiles + myimpact.ResBrModuleA.SteelStuds + myimpact.ResBrModuleA.SteelPlates + myimpact.ResBrModuleA.SteelOtherSections + myimpact.ResBrModuleA.SteelOtherRebars + myimpact.ResBrModuleA.SteelReinforcement
        constC = myimpact.ResBrModuleC.SteelProfiles + myimpact.ResBrModuleC.SteelStuds + myimpact.ResBrModuleC.SteelPlates + myimpact.ResBrModuleC.SteelOtherSections + myimpact.ResBrModuleC.SteelOtherRebars + myimpact.ResBrModuleC.SteelReinforcement
        constD = myimpact.ResBrModuleD.SteelProfiles + myimpact.ResBrModuleD.SteelStuds + myimpact.ResBrModuleD.SteelPlates + myimpact.ResBrModuleD.SteelOtherSections + myimpact.ResBrModuleD.SteelOtherRebars + myimpact.ResBrModuleD.SteelReinforcement
        totalC = myimpact.ResBrTotalAtoC.SteelProfiles + myimpact.ResBrTotalAtoC.SteelStuds + myimpact.ResBrTotalAtoC.SteelPlates + myimpact.ResBrTotalAtoC.SteelOtherSections + myimpact.ResBrTotalAtoC.SteelOtherRebars + myimpact.ResBrTotalAtoC.SteelReinforcement
        totalD = myimpact.ResBrTotalAtoD.SteelProfiles + myimpact.ResBrTotalAtoD.SteelStuds + myimpact.ResBrTotalAtoD.SteelPlates + myimpact.ResBrTotalAtoD.SteelOtherSections + myimpact.ResBrTotalAtoD.SteelOtherRebars + myimpact.ResBrTotalAtoD.SteelReinforcement
        ' The label is wrapped in \G and \g markers, as on every summary row, and uses cell style
        ' 15. Its values use style 12.
        AddCellule(widthCase(0), 15, PositionTexteInCell.Gauche, "\G" & BlocRes.Item("TOTSTEEL") & "\g")
        ' Every numeric cell in the table passes typeimpact + 11 as the unit code to
        ' GetStringInUnit, so an impact value of 2 gives 13. The heading row instead uses
        ' typeimpact - 2 to pick its unit label.
        AddCellule(widthCase(1), 12, PositionTexteInCell.Centre, GetStringInUnit(totA, typeimpact + 11, False, True))
        AddCellule(widthCase(2), 12, PositionTexteInCell.Centre, GetStringInUnit(constC, typeimpact + 11, False, True))
        AddCellule(widthCase(3), 12, PositionTexteInCell.Centre, GetStringInUnit(constD, typeimpact + 11, False, True))
        AddCellule(widthCase(4), 12, PositionTexteInCell.Centre, GetStringInUnit(totalC, typeimpact + 11, False, True))
        AddCellule(widthCase(5), 12, PositionTexteInCell.Centre, GetStringInUnit(totalD, typeimpact + 11, False, True))

        ' A detail row appears only when the structure's quantity for that component is above
        ' zero. A hidden component's value is still part of the steel total row above, so the
        ' total can be larger than the sum of the visible rows.
        If mybat.mBrSteelProfiles > 0 Then
            InitialiseLigne(nbcolonne, HLIGNETABLE, totalex)
            ' DECALTAB is placed before the label so detail rows are indented under the total.
            ' Their values use style 4 rather than the style 12 of the total row.
            AddCellule(widthCase(0), 5, PositionTexteInCell.Gauche, DECALTAB & BlocRes.Item("MSTEELPROFILES"))
            AddCellule(widthCase(1), 4, PositionTexteInCell.Centre, GetStringInUnit(myimpact.ResBrModuleA.SteelProfiles, typeimpact + 11, False, True))
            AddCellule(widthCase(2), 4, PositionTexteInCell.Centre, GetStringInUnit(myimpact.ResBrModuleC.SteelProfiles, typeimpact + 11, False, True))
            AddCellule(widthCase(3), 4, PositionTexteInCell.Centre, GetStringInUnit(myimpact.ResBrModuleD.SteelProfiles, typeimpact + 11, False, True))
            AddCellule(widthCase(4), 4, PositionTexteInCell.Centre, GetStringInUnit(myimpact.ResBrTotalAtoC.SteelProfiles, typeimpact + 11, False, True))
            AddCellule(widthCase(5), 4, PositionTexteInCell.Centre, GetStringInUnit(myimpact.ResBrTotalAtoD.SteelProfiles, typeimpact + 11, False, True))
        End If
        If mybat.mBrSteelStuds > 0 Then
            InitialiseLigne(nbcolonne, HLIGNETABLE, totalex)
            AddCellule(widthCase(0), 5, PositionTexteInCell.Gauche, DECALTAB & BlocRes.Item("MSTEELSTUDS"))
            AddCellule(widthCase(1), 4, PositionTexteInCell.Centre, GetStringInUnit(myimpact.ResBrModuleA.SteelStuds, typeimpact + 11, False, True))
            AddCellule(widthCase(2), 4, PositionTexteInCell.Centre, GetStringInUnit(myimpact.ResBrModuleC.SteelStuds, typeimpact + 11, False, True))
            AddCellule(widthCase(3), 4, PositionTexteInCell.Centre, GetStringInUnit(myimpact.ResBrModuleD.SteelStuds, typeimpact + 11, False, True))
            AddCellule(widthCase(4), 4, PositionTexteInCell.Centre, GetStringInUnit(myimpact.ResBrTotalAtoC.SteelStuds, typeimpact + 11, False, True))
            AddCellule(widthCase(5), 4, PositionTexteInCell.Centre, GetStringInUnit(myimpact.ResBrTotalAtoD.SteelStuds, typeimpact + 11, False, True))
        End If
        ' This row is gated by mBrSteelEndPlates, and its values come from the SteelPlates fields
        ' of each breakdown.
        If mybat.mBrSteelEndPlates > 0 Then
            InitialiseLigne(nbcolonne, HLIGNETABLE, totalex)
            AddCellule(widthCase(0), 5, PositionTexteInCell.Gauche, DECALTAB & BlocRes.Item("MSTEELENDPLATES"))
            AddCellule(widthCase(1), 4, PositionTexteInCell.Centre, GetStringInUnit(myimpact.ResBrModuleA.SteelPlates, typeimpact + 11, False, True))
            AddCellule(widthCase(2), 4, PositionTexteInCell.Centre, GetStringInUnit(myimpact.ResBrModuleC.SteelPlates, typeimpact + 11, False, True))
            AddCellule(widthCase(3), 4, PositionTexteInCell.Centre, GetStringInUnit(myimpact.ResBrModuleD.SteelPlates, typeimpact + 11, False, True))
            AddCellule(widthCase(4), 4, PositionTexteInCell.Centre, GetStringInUnit(myimpact.ResBrTotalAtoC.SteelPlates, typeimpact + 11, False, True))
            AddCellule(widthCase(5), 4, PositionTexteInCell.Centre, GetStringInUnit(myimpact.ResBrTotalAtoD.SteelPlates, typeimpact + 11, False, True))
        End If
        ' This row is gated by mBrSteelOSections and shows SteelOtherSections.
        If mybat.mBrSteelOSections > 0 Then
            InitialiseLigne(nbcolonne, HLIGNETABLE, totalex)
            AddCellule(widthCase(0), 5, PositionTexteInCell.Gauche, DECALTAB & BlocRes.Item("MSTEELOSECTIONS"))
            AddCellule(widthCase(1), 4, PositionTexteInCell.Centre, GetStringInUnit(myimpact.ResBrModuleA.SteelOtherSections, typeimpact + 11, False, True))
            AddCellule(widthCase(2), 4, PositionTexteInCell.Centre, GetStringInUnit(myimpact.ResBrModuleC.SteelOtherSections, typeimpact + 11, False, True))
            AddCellule(widthCase(3), 4, PositionTexteInCell.Centre, GetStringInUnit(myimpact.ResBrModuleD.SteelOtherSections, typeimpact + 11, False, True))
            AddCellule(widthCase(4), 4, PositionTexteInCell.Centre, GetStringInUnit(myimpact.ResBrTotalAtoC.SteelOtherSections, typeimpact + 11, False, True))
            AddCellule(widthCase(5), 4, PositionTexteInCell.Centre, GetStringInUnit(myimpact.ResBrTotalAtoD.SteelOtherSections, typeimpact + 11, False, True))
        End If
        ' This row is gated by mBrSteelORebar and shows SteelOtherRebars.
        If mybat.mBrSteelORebar > 0 Then
            InitialiseLigne(nbcolonne, HLIGNETABLE, totalex)
            AddCellule(widthCase(0), 5, PositionTexteInCell.Gauche, DECALTAB & BlocRes.Item("MSTEELOREBAR"))
            AddCellule(widthCase(1), 4, PositionTexteInCell.Centre, GetStringInUnit(myimpact.ResBrModuleA.SteelOtherRebars, typeimpact + 11, False, True))
            AddCellule(widthCase(2), 4, PositionTexteInCell.Centre, GetStringInUnit(myimpact.ResBrModuleC.SteelOtherRebars, typeimpact + 11, False, True))
            AddCellule(widthCase(3), 4, PositionTexteInCell.Centre, GetStringInUnit(myimpact.ResBrModuleD.SteelOtherRebars, typeimpact + 11, False, True))
            AddCellule(widthCase(4), 4, PositionTexteInCell.Centre, GetStringInUnit(myimpact.ResBrTotalAtoC.SteelOtherRebars, typeimpact + 11, False, True))
            AddCellule(widthCase(5), 4, PositionTexteInCell.Centre, GetStringInUnit(myimpact.ResBrTotalAtoD.SteelOtherRebars, typeimpact + 11, False, True))
        End If
        ' The reinforcement row is gated by mConcreteArmatures rather than by a steel quantity,
        ' and it shows SteelReinforcement.
        If mybat.mConcreteArmatures > 0 Then
            InitialiseLigne(nbcolonne, HLIGNETABLE, totalex)
            AddCellule(widthCase(0), 5, PositionTexteInCell.Gauche, DECALTAB & BlocRes.Item("MSTEELREINC"))
            AddCellule(widthCase(1), 4, PositionTexteInCell.Centre, GetStringInUnit(myimpact.ResBrModuleA.SteelReinforcement, typeimpact + 11, False, True))
            AddCellule(widthCase(2), 4, PositionTexteInCell.Centre, GetStringInUnit(myimpact.ResBrModuleC.SteelReinforcement, typeimpact + 11, False, True))
            AddCellule(widthCase(3), 4, PositionTexteInCell.Centre, GetStringInUnit(myimpact.ResBrModuleD.SteelReinforcement, typeimpact + 11, False, True))
            AddCellule(widthCase(4), 4, PositionTexteInCell.Centre, GetStringInUnit(myimpact.ResBrTotalAtoC.SteelReinforcement, typeimpact + 11, False, True))
            AddCellule(widthCase(5), 4, PositionTexteInCell.Centre, GetStringInUnit(myimpact.ResBrTotalAtoD.SteelReinforcement, typeimpact + 11, False, True))
        End If

        ' The construction row is always printed, whatever the component quantities. Its values
        ' use style 14, like the other summary rows below.
        InitialiseLigne(nbcolonne, HLIGNETABLE, totalex)
        AddCellule(widthCase(0), 15, PositionTexteInCell.Gauche, "\G" & BlocRes.Item("MCONSTRUCT") & "\g")
        AddCellule(widthCase(1), 14, PositionTexteInCell.Centre, GetStringInUnit(myimpact.ResBrModuleA.ConcreteStructure, typeimpact + 11, False, True))
        AddCellule(widthCase(2), 14, PositionTexteInCell.Centre, GetStringInUnit(myimpact.ResBrModuleC.ConcreteStructure, typeimpact + 11, False, True))
        AddCellule(widthCase(3), 14, PositionTexteInCell.Centre, GetStringInUnit(myimpact.ResBrModuleD.ConcreteStructure, typeimpact + 11, False, True))
        AddCellule(widthCase(4), 14, PositionTexteInCell.Centre, GetStringInUnit(myimpact.ResBrTotalAtoC.ConcreteStructure, typeimpact + 11, False, True))
        AddCellule(widthCase(5), 14, PositionTexteInCell.Centre, GetStringInUnit(myimpact.ResBrTotalAtoD.ConcreteStructure, typeimpact + 11, False, True))

        ' The transport row is always printed and shows the Transport field of each breakdown.
        InitialiseLigne(nbcolonne, HLIGNETABLE, totalex, False, False, True)
        AddCellule(widthCase(0), 15, PositionTexteInCell.Gauche, "\G" & BlocRes.Item("TOTTRANS") & "\g")
        AddCellule(widthCase(1), 14, PositionTexteInCell.Centre, GetStringInUnit(myimpact.ResBrModuleA.Transport, typeimpact + 11, False, True))
        AddCellule(widthCase(2), 14, PositionTexteInCell.Centre, GetStringInUnit(myimpact.ResBrModuleC.Transport, typeimpact + 11, False, True))
        AddCellule(widthCase(3), 14, PositionTexteInCell.Centre, GetStringInUnit(myimpact.ResBrModuleD.Transport, typeimpact + 11, False, True))
        AddCellule(widthCase(4), 14, PositionTexteInCell.Centre, GetStringInUnit(myimpact.ResBrTotalAtoC.Transport, typeimpact + 11, False, True))
        AddCellule(widthCase(5), 14, PositionTexteInCell.Centre, GetStringInUnit(myimpact.ResBrTotalAtoD.Transport, typeimpact + 11, False, True))

        ' The module-total row is the only row that passes True as the first flag. It shows each
        ' breakdown's own Total rather than a sum built here.
        InitialiseLigne(nbcolonne, HLIGNETABLE, totalex, True, False, True)
        AddCellule(widthCase(0), 15, PositionTexteInCell.Gauche, "\G" & BlocRes.Item("TOTMODULE") & "\g")
        AddCellule(widthCase(1), 14, PositionTexteInCell.Centre, GetStringInUnit(myimpact.ResBrModuleA.Total, typeimpact + 11, False, True))
        AddCellule(widthCase(2), 14, PositionTexteInCell.Centre, GetStringInUnit(myimpact.ResBrModuleC.Total, typeimpact + 11, False, True))
        AddCellule(widthCase(3), 14, PositionTexteInCell.Centre, GetStringInUnit(myimpact.ResBrModuleD.Total, typeimpact + 11, False, True))
        AddCellule(widthCase(4), 14, PositionTexteInCell.Centre, GetStringInUnit(myimpact.ResBrTotalAtoC.Total, typeimpact + 11, False, True))
        AddCellule(widthCase(5), 14, PositionTexteInCell.Centre, GetStringInUnit(myimpact.ResBrTotalAtoD.Total, typeimpact + 11, False, True))

        ' FinTableau must come after the last row so that every row started by InitialiseLigne
        ' belongs to this table.
        FinTableau()
    End Sub

    ''' <summary>
    ''' Prints results for the first two structures in the list, in list order. Each gets a level-3
    ''' title with its IDLabel and a blank line, then is passed to EditionResultatModuleOneBat.
    ''' Entries after index 1 are ignored, and a list with fewer than two entries makes the List
    ''' indexer throw ArgumentOutOfRangeException.
    ''' </summary>
    Private Sub EditionResultatModuleTwoBat(ByVal MyBat As List(Of Cls_Structure), ByVal typeimpact As Enu_TypeImpact)
        AddTitre(3, MyBat(0).IDLabel)
        SauteLigne()
        EditionResultatModuleOneBat(MyBat(0), typeimpact)
        AddTitre(3, MyBat(1).IDLabel)
        SauteLigne()
        EditionResultatModuleOneBat(MyBat(1), typeimpact)
    End Sub

    ''' <summary>
    ''' Works the same way as the two-structure routine above but uses the bridge table, so each of
    ''' the two structures gets a complete table with its own heading and FinTableau call. Any third
    ''' or later entry is not printed.
    ''' </summary>
    Private Sub EditionResultatModuleTwoPont(ByVal mybat As List(Of Cls_Structure), ByVal typeimpact As Enu_TypeImpact)
        AddTitre(3, mybat(0).IDLabel)
        SauteLigne()
        EditionResultatModuleOnePont(mybat(0), typeimpact)
        AddTitre(3, mybat(1).IDLabel)
        SauteLigne()
        EditionResultatModuleOnePont(mybat(1), typeimpact)

    End Sub


End Module
