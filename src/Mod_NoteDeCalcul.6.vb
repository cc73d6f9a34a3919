' Builds three tables of the calculation note through the module's shared line and cell helpers:
' truck characteristics, a per-structure results summary by life-cycle module, and a numbered
' legend of indicator acronyms. Every table follows the same sequence: AddLigneNDC with a
' "\TABLEAU" directive, then for each row an InitialiseLigne call followed by as many AddCellule
' or AddCelluleFond calls as the cell count it was given, and finally FinTableau. Column widths
' sit in a local array so the header row and body rows line up. Page breaks come from SautePage,
' either after a check on MyNote.nbLignes or between tables and solutions.
Option Strict Off
Option Explicit On
Imports System.Math
Imports VB = Microsoft.VisualBasic
Imports System


Partial Module Mod_NoteDeCalcul



#Region "Edition intro"
#Region "CONCRETE ELTS"


    ''' <summary>
    ''' Writes a three-column table with a label column of width LCOL0 and one value column each for
    ''' the regular truck and the mixer truck, reading every value from Constantes.
    ''' </summary>
    Private Sub EditionTrucks()
        'cette sous-procedure créé le tableau des camions et leurs caractéristiques
        If 12.2! + MyNote.nbLignes > 56 Then SautePage()

        AddTitre(3, Bloc("TRUCKS"))

        Dim Profiltableau As Integer = 3
        Dim ProfilLargeurcolonne(Profiltableau - 1) As Single
        Dim LCOL As Single

        ' The first width comes from the module-level LCOL0, so changing it widens only the label
        ' column; the two value columns stay at 12 each.
        ProfilLargeurcolonne(0) = LCOL0
        ProfilLargeurcolonne(1) = 12
        ProfilLargeurcolonne(2) = 12

        LCOL = 0
        For i As Integer = 0 To Profiltableau - 1
            LCOL = LCOL + ProfilLargeurcolonne(i)
        Next

        AddLigneNDC("\TABLEAU 10")

        ' The header row has a blank corner cell and two shaded headings. Every body row below
        ' keeps the same order: label, then regular, then mixer.
        InitialiseLigne(3, HLIGNEENTETETABLE)
        AddCellule(ProfilLargeurcolonne(0), 0, PositionTexteInCell.Centre, "")
        AddCelluleFond(ProfilLargeurcolonne(1), 15, PositionTexteInCell.Centre, Bloc("REGULAR"))
        AddCelluleFond(ProfilLargeurcolonne(2), 15, PositionTexteInCell.Centre, Bloc("MIXER"))

        InitialiseLigne(3, HLIGNETABLE)
        ' The payload row fills only the regular-truck column and leaves the mixer cell empty. The
        ' unit label is the entry of tabUnitMasse selected by indUnitMasse.
        AddCellule(ProfilLargeurcolonne(0), 15, PositionTexteInCell.Droite, Bloc("TSPAYLOAD") & " (" & tabUnitMasse(indUnitMasse) & ")")
        AddCellule(ProfilLargeurcolonne(1), 12, PositionTexteInCell.Centre, GetStringInUnit(Constantes.TruckStandartPayLoad, Enu_TypeVariable.Masse, False, True))
        AddCellule(ProfilLargeurcolonne(2), 12, PositionTexteInCell.Centre, "")

        InitialiseLigne(3, HLIGNETABLE)
        ' The capacity row fills only the mixer column. Its unit label is built from the selected
        ' length-unit entry with inline markup around a "3".
        AddCellule(ProfilLargeurcolonne(0), 13, PositionTexteInCell.Droite, Bloc("MCAPACITY") & " \+\=(" & tabUnitLongueur(indUnitLongueur) & "\+3\=)")
        AddCellule(ProfilLargeurcolonne(1), 12, PositionTexteInCell.Centre, "")
        ' This call passes two extra numeric arguments (3, 1) that the mass and consumption calls
        ' do not pass.
        AddCellule(ProfilLargeurcolonne(2), 12, PositionTexteInCell.Centre, GetStringInUnit(Constantes.MixerCapacity, Enu_TypeVariable.Volume, 3, 1, False, True))

        InitialiseLigne(3, HLIGNETABLE)
        AddCellule(ProfilLargeurcolonne(0), 13, PositionTexteInCell.Droite, Bloc("CONSFULLTRUCK") & " (" & tabUnitConsommation(indUnitConsommation) & ")")
        AddCellule(ProfilLargeurcolonne(1), 12, PositionTexteInCell.Centre, GetStringInUnit(Constantes.TruckRegular.ConsoFull, Enu_TypeVariable.Consommation, False, True))
        AddCellule(ProfilLargeurcolonne(2), 12, PositionTexteInCell.Centre, GetStringInUnit(Constantes.TruckMixer.ConsoFull, Enu_TypeVariable.Consommation, False, True))

        InitialiseLigne(3, HLIGNETABLE)
        ' Empty-truck consumption is not stored; it is derived as ConsoFull × RatioConso. For
        ' example, 40 × 0.75 would be shown as 30.
        AddCellule(ProfilLargeurcolonne(0), 13, PositionTexteInCell.Droite, Bloc("CONSEMPTYTRUCK") & " (" & tabUnitConsommation(indUnitConsommation) & ")")
        AddCellule(ProfilLargeurcolonne(1), 12, PositionTexteInCell.Centre, GetStringInUnit(Constantes.TruckRegular.ConsoFull * Constantes.TruckRegular.RatioConso, Enu_TypeVariable.Consommation, False, True))
        AddCellule(ProfilLargeurcolonne(2), 12, PositionTexteInCell.Centre, GetStringInUnit(Constantes.TruckMixer.ConsoFull * Constantes.TruckMixer.RatioConso, Enu_TypeVariable.Consommation, False, True))

        InitialiseLigne(3, HLIGNETABLE)
        ' Shows the same RatioConso used in the derivation above, as a dimensionless number, so a
        ' reader can check the empty-truck row from the two rows above it.
        AddCellule(ProfilLargeurcolonne(0), 13, PositionTexteInCell.Droite, Bloc("RATIOCONS"))
        AddCellule(ProfilLargeurcolonne(1), 12, PositionTexteInCell.Centre, GetStringInUnit(Constantes.TruckRegular.RatioConso, Enu_TypeVariable.SansDimension, 3, 2, False, True))
        AddCellule(ProfilLargeurcolonne(2), 12, PositionTexteInCell.Centre, GetStringInUnit(Constantes.TruckMixer.RatioConso, Enu_TypeVariable.SansDimension, 3, 2, False, True))

        InitialiseLigne(3, HLIGNETABLE)
        ' The empty-return ratio is printed as a percentage and is the only row here that passes
        ' True as the third-from-last argument.
        AddCellule(ProfilLargeurcolonne(0), 13, PositionTexteInCell.Droite, Bloc("RATIOEMPTYR"))
        AddCellule(ProfilLargeurcolonne(1), 12, PositionTexteInCell.Centre, GetStringInUnit(Constantes.TruckRegular.RatioEmptyReturn, Enu_TypeVariable.Pourcentage, 3, 1, True, True))
        AddCellule(ProfilLargeurcolonne(2), 12, PositionTexteInCell.Centre, GetStringInUnit(Constantes.TruckMixer.RatioEmptyReturn, Enu_TypeVariable.Pourcentage, 3, 1, True, True))

        ' Closes the table opened by the "\TABLEAU 10" directive.
        FinTableau()

    End Sub

#End Region

#End Region

#Region "entree donnees"


    ''' <summary>
    ''' Prints one results summary per solution, taking structures from the list in order.
    ''' </summary>
    Private Sub EditionSyntheseResultat(ByVal MyBat As List(Of Cls_Structure))

        ' Only NbSolutions values of 1 and 2 produce output; any other value prints nothing. MyBat
        ' must hold at least NbSolutions items, or the List indexer throws
        ' ArgumentOutOfRangeException.
        Select Case NbSolutions
            Case 1
                EditionSyntheseResultatBat(MyBat(0))
            Case 2
                EditionSyntheseResultatBat(MyBat(0))
                ' A page break separates the two summaries, so each solution starts on its own
                ' page.
                SautePage()
                EditionSyntheseResultatBat(MyBat(1))
        End Select

    End Sub

    ''' <summary>
    ''' Writes one results table for a single structure: a label column, four module columns (A to
    ''' D), and two total columns, with one row per reported impact category.
    ''' </summary>
    Private Sub EditionSyntheseResultatBat(ByVal MyBat As Cls_Structure)

        'cette procédure créé le tableau des résultats pour les modules A à D et les totaux
        Dim Profiltableau As Integer = 7
        Dim ProfilLargeurcolonne(Profiltableau - 1) As Single
        Dim LCOL As Single
        Dim LCOL2 As Single

        ProfilLargeurcolonne(0) = 26
        ProfilLargeurcolonne(1) = 10
        ProfilLargeurcolonne(2) = 10
        ProfilLargeurcolonne(3) = 10
        ProfilLargeurcolonne(4) = 10
        ProfilLargeurcolonne(5) = 12
        ProfilLargeurcolonne(6) = 12

        ' The total width is 26 + 4 × 10 + 2 × 12 = 90, and every data row is opened with this
        ' width. The header row is opened with it too.
        LCOL2 = ProfilLargeurcolonne.Sum

        ' Un petit saut de ligne

        SauteLigne()

        ' The title ends with the structure's IDLabel, which tells the two solutions apart when
        ' both are printed.
        AddTitre(2, BlocRes("RESULT") & " " & BlocRes("FOR") & " " & MyBat.IDLabel)

        SauteLigne()

        AddLigneNDC("\TABLEAU 5")
        ' The header row is opened with seven cells at the full width LCOL2 and all three flags
        ' False. The data rows below pass True as the last flag.
        InitialiseLigne(Profiltableau, HLIGNETABLE, LCOL2, False, False, False)

        AddCellule(ProfilLargeurcolonne(0), 0, PositionTexteInCell.Centre, "")
        AddCelluleFond(ProfilLargeurcolonne(1), 7, PositionTexteInCell.Centre, BlocRes("MODULEA"))
        AddCelluleFond(ProfilLargeurcolonne(2), 7, PositionTexteInCell.Centre, BlocRes("MODULEB"))
        AddCelluleFond(ProfilLargeurcolonne(3), 7, PositionTexteInCell.Centre, BlocRes("MODULEC"))
        AddCelluleFond(ProfilLargeurcolonne(4), 7, PositionTexteInCell.Centre, BlocRes("MODULED"))
        AddCelluleFond(ProfilLargeurcolonne(5), 7, PositionTexteInCell.Centre, BlocRes("TOTALATOC"))
        AddCelluleFond(ProfilLargeurcolonne(6), 7, PositionTexteInCell.Centre, BlocRes("TOTALATOD"))

        Dim MyimpactA As Enu_TypeImpact
        ' Loops over every value of Enu_TypeImpact in ascending value order. MyimpactA is used
        ' only to obtain the enum type. A new enum member therefore adds a row here automatically
        ' unless it is excluded below.
        For Each impact As Enu_TypeImpact In [Enum].GetValues(MyimpactA.GetType)
            Select Case impact
                ' GWP and PEC get no row in this summary.
                Case Enu_TypeImpact.GWP, Enu_TypeImpact.PEC
                    ' rien
                Case Else
                    Dim x, xC, xD As Double
                    Dim xA As Double = 0
                    Dim xB As Double = 0
                    Dim xC2 As Double = 0
                    Dim xD2 As Double = 0

                    'on purge l'élément MyImpact de façon à le rendre pointable

                    Dim MyImpact As New Class_Impact(impact)
                    ' The row label comes from the structure's own ListImpact entry for this
                    ' category.
                    MyImpact = MyBat.ListImpact(impact)

                    ' All six figures come from GetImpact. The two total columns are not summed
                    ' here, so they show exactly what the structure returns for TotalAtoC and
                    ' TotalAtoD.
                    xA = MyBat.GetImpact(impact, Enu_Phase.ModuleA)
                    xB = MyBat.GetImpact(impact, Enu_Phase.ModuleB)
                    xC2 = MyBat.GetImpact(impact, Enu_Phase.ModuleC)
                    xD2 = MyBat.GetImpact(impact, Enu_Phase.ModuleD)
                    xC = MyBat.GetImpact(impact, Enu_Phase.TotalAtoC)
                    xD = MyBat.GetImpact(impact, Enu_Phase.TotalAtoD)

                    ' Opens one data row with the same seven cells and total width as the header.
                    InitialiseLigne(7, HLIGNETABLE, LCOL2, False, False, True)

                    ' The unit text is looked up at the impact's value minus 2; for example, an
                    ' impact with value 4 reads tabUnit(2). Any reported impact with a value below
                    ' 2 would give a negative index.
                    AddCellule(ProfilLargeurcolonne(0), 15, PositionTexteInCell.Gauche, MyImpact.parametre.LabelAbbreviation & " (" & Mod_Declarations.tabUnit(CInt(impact) - 2) & ")")
                    ' The impact value plus 11 is passed as the variable type, so an impact with
                    ' value 4 is formatted as type 15. With Option Strict Off, this integer sum is
                    ' converted implicitly.
                    AddCellule(ProfilLargeurcolonne(1), 14, PositionTexteInCell.Centre, GetStringInUnit(xA, impact + 11, False, True))
                    AddCellule(ProfilLargeurcolonne(2), 14, PositionTexteInCell.Centre, GetStringInUnit(xB, impact + 11, False, True))
                    AddCellule(ProfilLargeurcolonne(3), 14, PositionTexteInCell.Centre, GetStringInUnit(xC2, impact + 11, False, True))
                    AddCellule(ProfilLargeurcolonne(4), 14, PositionTexteInCell.Centre, GetStringInUnit(xD2, impact + 11, False, True))
                    AddCellule(ProfilLargeurcolonne(5), 14, PositionTexteInCell.Centre, GetStringInUnit(xC, impact + 11, False, True))
                    AddCellule(ProfilLargeurcolonne(6), 14, PositionTexteInCell.Centre, GetStringInUnit(xD, impact + 11, False, True))
            End Select

        Next

        ' Closes the results table.
        FinTableau()

    End Sub

    ''' <summary>
    ''' Writes the acronym legend: a label column and an index column, split into shaded group
    ''' headings, continued on a second page.
    ''' </summary>
    Private Sub EnteteTableauImpactParameter()
        ' The array has three slots, but only the first two get widths, so index 2 stays 0.
        Dim ProfilLargeurcolonne(0 To 2) As Single
        Dim L0 As Single

        ProfilLargeurcolonne(0) = 60
        ProfilLargeurcolonne(1) = 20

        L0 = 0
        ' The loop stops at the upper bound minus 1, so it sums indexes 0 and 1 only: L0 = 60 + 20
        ' = 80. This is the full row width used by the single-cell group headings.
        For i As Integer = 0 To ProfilLargeurcolonne.GetUpperBound(0) - 1
            L0 = L0 + ProfilLargeurcolonne(i)
        Next


        AddTitre(3, BlocRes("ACRONYM"))

        AddLigneNDC("\TABLEAU 10")
        ' The header row is a blank label cell followed by the shaded index heading.
        InitialiseLigne(2, HLIGNETABLE)
        AddCellule(ProfilLargeurcolonne(0), 0, PositionTexteInCell.Centre, "")
        AddCelluleFond(ProfilLargeurcolonne(1), 7, PositionTexteInCell.Centre, BlocRes("INDICE"))


        InitialiseLigne(1, HLIGNETABLE)
        ' Each group heading is one shaded cell spanning the whole width L0, with its text wrapped
        ' in "\G\1" … "\g\0" markup.
        AddCelluleFond(L0, 15, PositionTexteInCell.Centre, "\G\1" & BlocRes("IFGLOBAL") & "\g\0")
        InitialiseLigne(2, HLIGNETABLE)
        AddCellule(ProfilLargeurcolonne(0), 13, PositionTexteInCell.Droite, BlocRes("KGLOST"))
        ' The index numbers are hard-coded strings that run 1 to 36 across both tables. Inserting
        ' or removing an entry means renumbering every later row by hand.
        AddCellule(ProfilLargeurcolonne(1), 12, PositionTexteInCell.Centre, "1")
        InitialiseLigne(2, HLIGNETABLE)
        AddCellule(ProfilLargeurcolonne(0), 13, PositionTexteInCell.Droite, BlocRes("KGLO"))
        AddCellule(ProfilLargeurcolonne(1), 12, PositionTexteInCell.Centre, "2")


        InitialiseLigne(1, HLIGNETABLE)
        AddCelluleFond(L0, 15, PositionTexteInCell.Centre, "\G\1" & BlocRes("IFEUROPE") & "\g\0")
        InitialiseLigne(2, HLIGNETABLE)
        AddCellule(ProfilLargeurcolonne(0), 13, PositionTexteInCell.Droite, BlocRes("KRERSTPL"))
        AddCellule(ProfilLargeurcolonne(1), 12, PositionTexteInCell.Centre, "3")
        InitialiseLigne(2, HLIGNETABLE)
        AddCellule(ProfilLargeurcolonne(0), 13, PositionTexteInCell.Droite, BlocRes("KRERSTSEC"))
        AddCellule(ProfilLargeurcolonne(1), 12, PositionTexteInCell.Centre, "4")
        InitialiseLigne(2, HLIGNETABLE)
        AddCellule(ProfilLargeurcolonne(0), 13, PositionTexteInCell.Droite, BlocRes("KRERSTHDG"))
        AddCellule(ProfilLargeurcolonne(1), 12, PositionTexteInCell.Centre, "5")
        InitialiseLigne(2, HLIGNETABLE)
        AddCellule(ProfilLargeurcolonne(0), 13, PositionTexteInCell.Droite, BlocRes("KRERSTLDF"))
        AddCellule(ProfilLargeurcolonne(1), 12, PositionTexteInCell.Centre, "6")
        InitialiseLigne(2, HLIGNETABLE)
        ' This is a two-row entry. The first row uses the smaller 5/4 values and puts its number
        ' at the bottom centre. The row after it carries the rest of the label with an empty index
        ' cell. The two rows must stay together.
        AddCellule(ProfilLargeurcolonne(0), 5, PositionTexteInCell.Droite, BlocRes("KEUWWA1"))
        AddCellule(ProfilLargeurcolonne(1), 4, PositionTexteInCell.CentreBas, "7")
        InitialiseLigne(2, HLIGNETABLE)
        ' Continuation row of the entry above; its index cell is left empty on purpose.
        AddCellule(ProfilLargeurcolonne(0), 13, PositionTexteInCell.Droite, BlocRes("KEUWWA2"))
        AddCellule(ProfilLargeurcolonne(1), 12, PositionTexteInCell.Centre, "")
        InitialiseLigne(2, HLIGNETABLE)
        AddCellule(ProfilLargeurcolonne(0), 13, PositionTexteInCell.Droite, BlocRes("KEUWLDF"))
        AddCellule(ProfilLargeurcolonne(1), 12, PositionTexteInCell.Centre, "8")
        InitialiseLigne(2, HLIGNETABLE)
        AddCellule(ProfilLargeurcolonne(0), 13, PositionTexteInCell.Droite, BlocRes("KEUELEC"))
        AddCellule(ProfilLargeurcolonne(1), 12, PositionTexteInCell.Centre, "9")
        InitialiseLigne(2, HLIGNETABLE)
        AddCellule(ProfilLargeurcolonne(0), 13, PositionTexteInCell.Droite, BlocRes("KRERALT"))
        AddCellule(ProfilLargeurcolonne(1), 12, PositionTexteInCell.Centre, "10")
        InitialiseLigne(2, HLIGNETABLE)
        ' Same two-row pattern as above, for entry 11.
        AddCellule(ProfilLargeurcolonne(0), 5, PositionTexteInCell.Droite, BlocRes("KSTAVG1"))
        AddCellule(ProfilLargeurcolonne(1), 4, PositionTexteInCell.CentreBas, "11")
        InitialiseLigne(2, HLIGNETABLE)
        AddCellule(ProfilLargeurcolonne(0), 13, PositionTexteInCell.Droite, BlocRes("KSTAVG2"))
        AddCellule(ProfilLargeurcolonne(1), 12, PositionTexteInCell.Centre, "")


        InitialiseLigne(1, HLIGNETABLE)
        ' The next group heading uses the same full-width shaded cell as the others.
        AddCelluleFond(L0, 15, PositionTexteInCell.Centre, "\G\1" & BlocRes("IFGERMANY") & "\g\0")
        InitialiseLigne(2, HLIGNETABLE)
        AddCellule(ProfilLargeurcolonne(0), 13, PositionTexteInCell.Droite, BlocRes("KDECONC20"))
        AddCellule(ProfilLargeurcolonne(1), 12, PositionTexteInCell.Centre, "12")
        InitialiseLigne(2, HLIGNETABLE)
        AddCellule(ProfilLargeurcolonne(0), 13, PositionTexteInCell.Droite, BlocRes("KDECONC30"))
        AddCellule(ProfilLargeurcolonne(1), 12, PositionTexteInCell.Centre, "13")
        InitialiseLigne(2, HLIGNETABLE)
        AddCellule(ProfilLargeurcolonne(0), 13, PositionTexteInCell.Droite, BlocRes("KDEW"))
        AddCellule(ProfilLargeurcolonne(1), 12, PositionTexteInCell.Centre, "14")


        InitialiseLigne(1, HLIGNETABLE)
        AddCelluleFond(L0, 15, PositionTexteInCell.Centre, "\G\1" & BlocRes("IFSWISS") & "\g\0")
        InitialiseLigne(2, HLIGNETABLE)
        ' Entries 15 to 19 and 21 in this group all use the two-row pattern; only 20 is a single
        ' row.
        AddCellule(ProfilLargeurcolonne(0), 5, PositionTexteInCell.Droite, BlocRes("KCHCON1"))
        AddCellule(ProfilLargeurcolonne(1), 4, PositionTexteInCell.CentreBas, "15")
        InitialiseLigne(2, HLIGNETABLE)
        AddCellule(ProfilLargeurcolonne(0), 13, PositionTexteInCell.Droite, BlocRes("KCHCON2"))
        AddCellule(ProfilLargeurcolonne(1), 12, PositionTexteInCell.Centre, "")
        InitialiseLigne(2, HLIGNETABLE)
        AddCellule(ProfilLargeurcolonne(0), 5, PositionTexteInCell.Droite, BlocRes("KCHST1"))
        AddCellule(ProfilLargeurcolonne(1), 4, PositionTexteInCell.CentreBas, "16")
        InitialiseLigne(2, HLIGNETABLE)
        AddCellule(ProfilLargeurcolonne(0), 13, PositionTexteInCell.Droite, BlocRes("KCHST2"))
        AddCellule(ProfilLargeurcolonne(1), 12, PositionTexteInCell.Centre, "")
        InitialiseLigne(2, HLIGNETABLE)
        AddCellule(ProfilLargeurcolonne(0), 5, PositionTexteInCell.Droite, BlocRes("KCHCONPLT1"))
        AddCellule(ProfilLargeurcolonne(1), 4, PositionTexteInCell.CentreBas, "17")
        InitialiseLigne(2, HLIGNETABLE)
        AddCellule(ProfilLargeurcolonne(0), 13, PositionTexteInCell.Droite, BlocRes("KCHCONPLT2"))
        AddCellule(ProfilLargeurcolonne(1), 12, PositionTexteInCell.Centre, "")
        InitialiseLigne(2, HLIGNETABLE)
        AddCellule(ProfilLargeurcolonne(0), 5, PositionTexteInCell.Droite, BlocRes("KCHSTPLT1"))
        AddCellule(ProfilLargeurcolonne(1), 4, PositionTexteInCell.CentreBas, "18")
        InitialiseLigne(2, HLIGNETABLE)
        AddCellule(ProfilLargeurcolonne(0), 13, PositionTexteInCell.Droite, BlocRes("KCHSTPLT2"))
        AddCellule(ProfilLargeurcolonne(1), 12, PositionTexteInCell.Centre, "")
        InitialiseLigne(2, HLIGNETABLE)
        AddCellule(ProfilLargeurcolonne(0), 5, PositionTexteInCell.Droite, BlocRes("KCHCONLDF1"))
        AddCellule(ProfilLargeurcolonne(1), 4, PositionTexteInCell.CentreBas, "19")
        InitialiseLigne(2, HLIGNETABLE)
        AddCellule(ProfilLargeurcolonne(0), 13, PositionTexteInCell.Droite, BlocRes("KCHCONLDF2"))
        AddCellule(ProfilLargeurcolonne(1), 12, PositionTexteInCell.Centre, "")
        InitialiseLigne(2, HLIGNETABLE)
        AddCellule(ProfilLargeurcolonne(0), 13, PositionTexteInCell.Droite, BlocRes("KCHGR"))
        AddCellule(ProfilLargeurcolonne(1), 12, PositionTexteInCell.Centre, "20")
        InitialiseLigne(2, HLIGNETABLE)
        AddCellule(ProfilLargeurcolonne(0), 5, PositionTexteInCell.Droite, BlocRes("KCHLDF1"))
        AddCellule(ProfilLargeurcolonne(1), 4, PositionTexteInCell.CentreBas, "21")
        InitialiseLigne(2, HLIGNETABLE)
        AddCellule(ProfilLargeurcolonne(0), 13, PositionTexteInCell.Droite, BlocRes("KCHLDF2"))
        AddCellule(ProfilLargeurcolonne(1), 12, PositionTexteInCell.Centre, "")

        InitialiseLigne(1, HLIGNETABLE)
        ' This group closes the first table at entry 26.
        AddCelluleFond(L0, 15, PositionTexteInCell.Centre, "\G\1" & BlocRes("IFOTHER") & "\g\0")
        InitialiseLigne(2, HLIGNETABLE)
        AddCellule(ProfilLargeurcolonne(0), 13, PositionTexteInCell.Droite, BlocRes("KSTBLDGDEM"))
        AddCellule(ProfilLargeurcolonne(1), 12, PositionTexteInCell.Centre, "22")
        InitialiseLigne(2, HLIGNETABLE)
        AddCellule(ProfilLargeurcolonne(0), 13, PositionTexteInCell.Droite, BlocRes("KWA"))
        AddCellule(ProfilLargeurcolonne(1), 12, PositionTexteInCell.Centre, "23")
        InitialiseLigne(2, HLIGNETABLE)
        AddCellule(ProfilLargeurcolonne(0), 13, PositionTexteInCell.Droite, BlocRes("KCORR"))
        AddCellule(ProfilLargeurcolonne(1), 12, PositionTexteInCell.Centre, "24")
        InitialiseLigne(2, HLIGNETABLE)
        AddCellule(ProfilLargeurcolonne(0), 13, PositionTexteInCell.Droite, BlocRes("KTR"))
        AddCellule(ProfilLargeurcolonne(1), 12, PositionTexteInCell.Centre, "25")
        InitialiseLigne(2, HLIGNETABLE)
        AddCellule(ProfilLargeurcolonne(0), 13, PositionTexteInCell.Droite, BlocRes("KCONT"))
        AddCellule(ProfilLargeurcolonne(1), 12, PositionTexteInCell.Centre, "26")

        ' Ends the first table before the page break, so the second part opens as a separate
        ' table.
        FinTableau()

        ' Forces the legend to continue on a new page.
        SautePage()

        ' The second table repeats the index heading so the continued page still labels its
        ' columns.
        AddLigneNDC("\TABLEAU 10")
        InitialiseLigne(2, HLIGNETABLE)
        AddCellule(ProfilLargeurcolonne(0), 0, PositionTexteInCell.Centre, "")
        AddCelluleFond(ProfilLargeurcolonne(1), 7, PositionTexteInCell.Centre, BlocRes("INDICE"))

        InitialiseLigne(1, HLIGNETABLE)
        ' Numbering resumes at 27, continuing directly from the last entry of the first table.
        AddCelluleFond(L0, 15, PositionTexteInCell.Centre, "\G\1" & BlocRes("IFSCRAP") & "\g\0")
        InitialiseLigne(2, HLIGNETABLE)
        AddCellule(ProfilLargeurcolonne(0), 13, PositionTexteInCell.Droite, BlocRes("KEOR"))
        AddCellule(ProfilLargeurcolonne(1), 12, PositionTexteInCell.Centre, "27")
        InitialiseLigne(2, HLIGNETABLE)
        AddCellule(ProfilLargeurcolonne(0), 13, PositionTexteInCell.Droite, BlocRes("KRERSTPL0"))
        AddCellule(ProfilLargeurcolonne(1), 12, PositionTexteInCell.Centre, "28")
        InitialiseLigne(2, HLIGNETABLE)
        AddCellule(ProfilLargeurcolonne(0), 13, PositionTexteInCell.Droite, BlocRes("KRERSTSEC0"))
        AddCellule(ProfilLargeurcolonne(1), 12, PositionTexteInCell.Centre, "29")
        InitialiseLigne(2, HLIGNETABLE)
        AddCellule(ProfilLargeurcolonne(0), 13, PositionTexteInCell.Droite, BlocRes("KRERSTHDG0"))
        AddCellule(ProfilLargeurcolonne(1), 12, PositionTexteInCell.Centre, "30")
        InitialiseLigne(2, HLIGNETABLE)
        AddCellule(ProfilLargeurcolonne(0), 13, PositionTexteInCell.Droite, BlocRes("KGLOST0"))
        AddCellule(ProfilLargeurcolonne(1), 12, PositionTexteInCell.Centre, "31")


        InitialiseLigne(1, HLIGNETABLE)
        ' This group holds entries 32 to 36, the last of the sequence.
        AddCelluleFond(L0, 15, PositionTexteInCell.Centre, "\G\1" & BlocRes("IFENERGY") & "\g\0")
        InitialiseLigne(2, HLIGNETABLE)
        AddCellule(ProfilLargeurcolonne(0), 13, PositionTexteInCell.Droite, BlocRes("KEUELECFRIDMIX"))
        AddCellule(ProfilLargeurcolonne(1), 12, PositionTexteInCell.Centre, "32")
        InitialiseLigne(2, HLIGNETABLE)
        AddCellule(ProfilLargeurcolonne(0), 13, PositionTexteInCell.Droite, BlocRes("KEUSOLIDMIX"))
        AddCellule(ProfilLargeurcolonne(1), 12, PositionTexteInCell.Centre, "33")
        InitialiseLigne(2, HLIGNETABLE)
        AddCellule(ProfilLargeurcolonne(0), 13, PositionTexteInCell.Droite, BlocRes("KEULIQUIDMIX"))
        AddCellule(ProfilLargeurcolonne(1), 12, PositionTexteInCell.Centre, "34")
        InitialiseLigne(2, HLIGNETABLE)
        AddCellule(ProfilLargeurcolonne(0), 13, PositionTexteInCell.Droite, BlocRes("KEUGASMIX"))
        AddCellule(ProfilLargeurcolonne(1), 12, PositionTexteInCell.Centre, "35")
        InitialiseLigne(2, HLIGNETABLE)
        AddCellule(ProfilLargeurcolonne(0), 13, PositionTexteInCell.Droite, BlocRes("KEUBIOMASSMIX"))
        AddCellule(ProfilLargeurcolonne(1), 12, PositionTexteInCell.Centre, "36")

        ' Closes the second legend table.
        FinTableau()

    End Sub

#End Region

End Module
