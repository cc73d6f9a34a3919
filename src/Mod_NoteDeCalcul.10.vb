' Writes a calculation report as a stream of text commands sent to MyNote.AddLigneInRapport. These
' include table rows (LTAB), plain and filled cells (CELL/CELF), table end (\ETA), titles (\W0n,
' \TIn) and image directives (\IMG, \RAD). Most helpers also add to MyNote.nbLignes, a running
' estimate of lines used on the page, and several call SautePage once that estimate would pass 56,
' which resets it to zero. Each table row must start with InitialiseLigne before its cells, and
' FinTableau closes the table. InitComboList separately fills the shared label lists from a
' dictionary of display strings.
Option Strict Off
Option Explicit On

Imports System.Math

Partial Module Mod_NoteDeCalcul

    'Ligne par défaut des grand tableaux

    Private Sub EditionResultatModuleAOneBat(ByVal MyBat As Cls_Structure, ByVal TypeImpact As Enu_TypeImpact)
        ' Three column widths (label, mass, impact). Their sum, hLigneTab, is passed to every row
        ' as its total width L.
        Dim tabl(2) As Single
        Dim hLigneTab As Single
        Dim myImpact As New Class_Impact(TypeImpact)
        Dim Impact As Double
        Dim ImpactModA As Double


        AddTitre(2, BlocRes("MODULEA"))
        tabl(0) = LCOL0
        tabl(1) = 20
        tabl(2) = 20
        hLigneTab = tabl.Sum

        ' The impact results shown in the table come from MyBat.ListImpact for the requested
        ' TypeImpact. This replaces the instance built at declaration.
        myImpact = MyBat.ListImpact(TypeImpact)

        Impact = MyBat.GetImpact(Enu_TypeImpact.GWP2, Enu_Phase.ModuleA)

        ' Sent through AddLigneNDC rather than directly, so this line is counted and can trigger a
        ' page break before the table starts.
        AddLigneNDC("\TABLEAU 10")

        ' Two header rows. The first holds column titles in filled cells, the second their units.
        ' The label column stays empty in both.
        InitialiseLigne(3, HLIGNETABLE, hLigneTab, False, False, False)
        AddCellule(tabl(0), 0, PositionTexteInCell.Centre, "")
        AddCelluleFond(tabl(1), 7, PositionTexteInCell.Centre, "Mass")
        AddCelluleFond(tabl(2), 7, PositionTexteInCell.Centre, myImpact.parametre.LabelAbbreviation)

        InitialiseLigne(3, HLIGNETABLE, hLigneTab, False, False, False)
        AddCellule(tabl(0), 0, PositionTexteInCell.Centre, "")
        AddCelluleFond(tabl(1), 13, PositionTexteInCell.Centre, tabUnitMasse(indUnitMasse))
        ' tabUnit is indexed by TypeImpact minus 2. For example, an impact whose enum value is 5
        ' reads tabUnit(3).
        AddCelluleFond(tabl(2), 13, PositionTexteInCell.Centre, tabUnit(TypeImpact - 2))

        ' Steel subtotal row, with a bottom border from the last True argument. Its impact sums
        ' the six steel parts of ResModuleA and is always printed. Each detail row below appears
        ' only when its own mass is positive.
        InitialiseLigne(3, HLIGNETABLE, hLigneTab, False, False, True)
        ImpactModA = myImpact.ResModuleA.SteelBeams + myImpact.ResModuleA.SteelColumns + myImpact.ResModuleA.SteelStudsBolts + myImpact.ResModuleA.PlateConnections + myImpact.ResModuleA.SteelReinforcement + myImpact.ResModuleA.SteelSheets
        AddCellule(tabl(0), 15, PositionTexteInCell.Gauche, "\G" & BlocRes("TOTSTEEL") & "\g")
        ' The subtotal mass is MasseTotaleAcierProduit. Detail masses come from the individual
        ' fields.
        AddCellule(tabl(1), 12, PositionTexteInCell.Centre, Mod_Outils.GetStringInUnit(MyBat.MasseTotaleAcierProduit, Mod_Outils.Enu_TypeVariable.Masse, False, True))
        ' Impact values are formatted with the unit type at TypeImpact + 11 in Enu_TypeVariable.
        ' For example, impact value 3 uses variable type 14, so the two enums must stay aligned.
        AddCellule(tabl(2), 12, PositionTexteInCell.Centre, Mod_Outils.GetStringInUnit(ImpactModA, CType(TypeImpact + 11, Mod_Outils.Enu_TypeVariable), False, True))
        If MyBat.mSteelBeam > 0 Then
            InitialiseLigne(3, HLIGNETABLE, hLigneTab, False, False, False)
            ' DECALTAB indents detail labels. Detail rows use border codes 5 and 4, while subtotal
            ' rows use 15 and 14.
            AddCellule(tabl(0), 5, PositionTexteInCell.Gauche, DECALTAB & BlocRes("MSTEELBEAMS"))
            ' Beam and column masses include the loss ratio. For example, 1000 kg of beams with
            ' ratioSteelLosses 0.05 prints 1050 kg. Studs, bolts, plates, rebar and sheets are
            ' printed without it.
            AddCellule(tabl(1), 4, PositionTexteInCell.Centre, Mod_Outils.GetStringInUnit(MyBat.mSteelBeam * (1 + MyBat.ratioSteelLosses), Mod_Outils.Enu_TypeVariable.Masse, False, True))
            AddCellule(tabl(2), 4, PositionTexteInCell.Centre, Mod_Outils.GetStringInUnit(myImpact.ResModuleA.SteelBeams, CType(TypeImpact + 11, Mod_Outils.Enu_TypeVariable), False, True))
        End If
        If MyBat.mSteelColumns > 0 Then
            InitialiseLigne(3, HLIGNETABLE, hLigneTab, False, False, False)
            AddCellule(tabl(0), 5, PositionTexteInCell.Gauche, DECALTAB & BlocRes("MSTEELCOLUMNS"))
            AddCellule(tabl(1), 4, PositionTexteInCell.Centre, Mod_Outils.GetStringInUnit(MyBat.mSteelColumns * (1 + MyBat.ratioSteelLosses), Mod_Outils.Enu_TypeVariable.Masse, False, True))
            AddCellule(tabl(2), 4, PositionTexteInCell.Centre, Mod_Outils.GetStringInUnit(myImpact.ResModuleA.SteelColumns, CType(TypeImpact + 11, Mod_Outils.Enu_TypeVariable), False, True))
        End If
        ' Studs and bolts share one row, shown when their combined mass is positive.
        If MyBat.mSteelStuds + MyBat.mSteelBolts > 0 Then
            InitialiseLigne(3, HLIGNETABLE, hLigneTab, False, False, False)
            AddCellule(tabl(0), 5, PositionTexteInCell.Gauche, DECALTAB & BlocRes("MSTEELSTUDSBOLTS"))
            AddCellule(tabl(1), 4, PositionTexteInCell.Centre, Mod_Outils.GetStringInUnit(MyBat.mSteelStuds + MyBat.mSteelBolts, Mod_Outils.Enu_TypeVariable.Masse, False, True))
            AddCellule(tabl(2), 4, PositionTexteInCell.Centre, Mod_Outils.GetStringInUnit(myImpact.ResModuleA.SteelStudsBolts, CType(TypeImpact + 11, Mod_Outils.Enu_TypeVariable), False, True))
        End If
        If MyBat.mSteelParts > 0 Then
            InitialiseLigne(3, HLIGNETABLE, hLigneTab, False, False, False)
            AddCellule(tabl(0), 5, PositionTexteInCell.Gauche, DECALTAB & BlocRes("MSTEELPLATES2"))
            AddCellule(tabl(1), 4, PositionTexteInCell.Centre, Mod_Outils.GetStringInUnit(MyBat.mSteelParts, Mod_Outils.Enu_TypeVariable.Masse, False, True))
            AddCellule(tabl(2), 4, PositionTexteInCell.Centre, Mod_Outils.GetStringInUnit(myImpact.ResModuleA.PlateConnections, CType(TypeImpact + 11, Mod_Outils.Enu_TypeVariable), False, True))
        End If
        ' The rebar row combines structural reinforcement with the floor's MasseArmatures.
        If MyBat.mConcreteArmatures + MyBat.Floor.MasseArmatures > 0 Then
            InitialiseLigne(3, HLIGNETABLE, hLigneTab, False, False, False)
            AddCellule(tabl(0), 5, PositionTexteInCell.Gauche, DECALTAB & BlocRes("MSTEELREBAR"))
            AddCellule(tabl(1), 4, PositionTexteInCell.Centre, Mod_Outils.GetStringInUnit(MyBat.mConcreteArmatures + MyBat.Floor.MasseArmatures, Mod_Outils.Enu_TypeVariable.Masse, False, True))
            AddCellule(tabl(2), 4, PositionTexteInCell.Centre, Mod_Outils.GetStringInUnit(myImpact.ResModuleA.SteelReinforcement, CType(TypeImpact + 11, Mod_Outils.Enu_TypeVariable), False, True))
        End If
        If MyBat.MasseTotaleBac > 0 Then
            InitialiseLigne(3, HLIGNETABLE, hLigneTab, False, False, False)
            AddCellule(tabl(0), 5, PositionTexteInCell.Gauche, DECALTAB & BlocRes("MSTEELSHEETS"))
            AddCellule(tabl(1), 4, PositionTexteInCell.Centre, Mod_Outils.GetStringInUnit(MyBat.MasseTotaleBac, Mod_Outils.Enu_TypeVariable.Masse, False, True))
            AddCellule(tabl(2), 4, PositionTexteInCell.Centre, Mod_Outils.GetStringInUnit(myImpact.ResModuleA.SteelSheets, CType(TypeImpact + 11, Mod_Outils.Enu_TypeVariable), False, True))
        End If

        InitialiseLigne(3, HLIGNETABLE, hLigneTab, False, False, True)
        ' The concrete subtotal impact is floors plus structure. Its mass is MasseTotaleBeton,
        ' printed even when both detail rows are hidden.
        ImpactModA = myImpact.ResModuleA.ConcreteFloors + myImpact.ResModuleA.ConcreteStructure
        AddCellule(tabl(0), 15, PositionTexteInCell.Gauche, "\G" & BlocRes("TOTCONCRETE") & "\g")
        AddCellule(tabl(1), 14, PositionTexteInCell.Centre, Mod_Outils.GetStringInUnit(MyBat.MasseTotaleBeton, Mod_Outils.Enu_TypeVariable.Masse, False, True))
        AddCellule(tabl(2), 14, PositionTexteInCell.Centre, Mod_Outils.GetStringInUnit(ImpactModA, CType(TypeImpact + 11, Mod_Outils.Enu_TypeVariable), False, True))

        If MyBat.MasseTotaleBetonStructure > 0 Then
            InitialiseLigne(3, HLIGNETABLE, hLigneTab, False, False, False)
            AddCellule(tabl(0), 5, PositionTexteInCell.Gauche, DECALTAB & BlocRes("MCONSTRUCT"))
            AddCellule(tabl(1), 4, PositionTexteInCell.Centre, Mod_Outils.GetStringInUnit(MyBat.MasseTotaleBetonStructure, Mod_Outils.Enu_TypeVariable.Masse, False, True))
            AddCellule(tabl(2), 4, PositionTexteInCell.Centre, Mod_Outils.GetStringInUnit(myImpact.ResModuleA.ConcreteStructure, CType(TypeImpact + 11, Mod_Outils.Enu_TypeVariable), False, True))
        End If
        If MyBat.MasseTotaleBetonPlancher > 0 Then
            InitialiseLigne(3, HLIGNETABLE, hLigneTab, False, False, False)
            AddCellule(tabl(0), 5, PositionTexteInCell.Gauche, DECALTAB & BlocRes("MCONFLOORS"))
            AddCellule(tabl(1), 4, PositionTexteInCell.Centre, Mod_Outils.GetStringInUnit(MyBat.MasseTotaleBetonPlancher, Mod_Outils.Enu_TypeVariable.Masse, False, True))
            AddCellule(tabl(2), 4, PositionTexteInCell.Centre, Mod_Outils.GetStringInUnit(myImpact.ResModuleA.ConcreteFloors, CType(TypeImpact + 11, Mod_Outils.Enu_TypeVariable), False, True))
        End If

        InitialiseLigne(3, HLIGNETABLE, hLigneTab, False, False, True)
        ' The wood subtotal follows the same pattern, with beams plus columns.
        ImpactModA = myImpact.ResModuleA.WoodBeams + myImpact.ResModuleA.WoodColumns
        AddCellule(tabl(0), 15, PositionTexteInCell.Gauche, "\G" & BlocRes("TOTWOOD") & "\g")
        AddCellule(tabl(1), 14, PositionTexteInCell.Centre, Mod_Outils.GetStringInUnit(MyBat.MasseTotaleBois, Mod_Outils.Enu_TypeVariable.Masse, False, True))
        AddCellule(tabl(2), 14, PositionTexteInCell.Centre, Mod_Outils.GetStringInUnit(ImpactModA, CType(TypeImpact + 11, Mod_Outils.Enu_TypeVariable), False, True))
        If MyBat.mWoodBeams > 0 Then
            InitialiseLigne(3, HLIGNETABLE, hLigneTab, False, False, False)
            AddCellule(tabl(0), 5, PositionTexteInCell.Gauche, DECALTAB & BlocRes("MWOODBEAMS"))
            AddCellule(tabl(1), 4, PositionTexteInCell.Centre, Mod_Outils.GetStringInUnit(MyBat.mWoodBeams, Mod_Outils.Enu_TypeVariable.Masse, False, True))
            AddCellule(tabl(2), 4, PositionTexteInCell.Centre, Mod_Outils.GetStringInUnit(myImpact.ResModuleA.WoodBeams, CType(TypeImpact + 11, Mod_Outils.Enu_TypeVariable), False, True))
        End If
        If MyBat.mWoodColumns > 0 Then
            InitialiseLigne(3, HLIGNETABLE, hLigneTab, False, False, False)
            AddCellule(tabl(0), 5, PositionTexteInCell.Gauche, DECALTAB & BlocRes("MWOODCOLUMNS"))
            AddCellule(tabl(1), 4, PositionTexteInCell.Centre, Mod_Outils.GetStringInUnit(MyBat.mWoodColumns, Mod_Outils.Enu_TypeVariable.Masse, False, True))
            AddCellule(tabl(2), 4, PositionTexteInCell.Centre, Mod_Outils.GetStringInUnit(myImpact.ResModuleA.WoodColumns, CType(TypeImpact + 11, Mod_Outils.Enu_TypeVariable), False, True))
        End If

        ' Transport has no mass, so its mass cell is written empty to keep three cells in the row.
        InitialiseLigne(3, HLIGNETABLE, hLigneTab, False, False, True)
        AddCellule(tabl(0), 15, PositionTexteInCell.Gauche, "\G" & BlocRes("TOTTRANS") & "\g")
        AddCellule(tabl(1), 14, PositionTexteInCell.Centre, "")
        AddCellule(tabl(2), 14, PositionTexteInCell.Centre, Mod_Outils.GetStringInUnit(myImpact.ResModuleA.Transport, CType(TypeImpact + 11, Mod_Outils.Enu_TypeVariable), False, True))

        ' The final row adds FOND (background fill) as well as the bottom border. Its mass sums
        ' the three material subtotals, but its impact is ResModuleA.Total, taken as given rather
        ' than summed from the rows above.
        InitialiseLigne(3, HLIGNETABLE, hLigneTab, True, False, True)
        AddCellule(tabl(0), 15, PositionTexteInCell.Gauche, "\G" & BlocRes("TOTMODULEA") & "\g")
        AddCellule(tabl(1), 14, PositionTexteInCell.Centre, Mod_Outils.GetStringInUnit(MyBat.MasseTotaleBeton + MyBat.MasseTotaleAcierProduit + MyBat.MasseTotaleBois, Mod_Outils.Enu_TypeVariable.Masse, False, True))
        AddCellule(tabl(2), 14, PositionTexteInCell.Centre, Mod_Outils.GetStringInUnit(myImpact.ResModuleA.Total, CType(TypeImpact + 11, Mod_Outils.Enu_TypeVariable), False, True))

        ' Closes the table opened by the first LTAB row. Later output would otherwise be treated
        ' as part of the table.
        FinTableau()

    End Sub

    Private Sub EditionResultatsMultiGrapheNew(ByVal MyBat As Cls_Structure, ByVal TypeImpact As Enu_TypeImpact)

        ' The image key is the enum name of TypeImpact, followed by fixed placement numbers and
        ' NoCadre.
        MyNote.AddLigneInRapport("\IMG " & TypeImpact.ToString & " 08 84 50 NoCadre")

    End Sub

    ''' <summary>
    ''' Always starts a new page for the first structure's radar chart. A second one is added only
    ''' when NbSolutions is 2, which then requires the list to hold at least two entries.
    ''' </summary>
    Private Sub EditionResultatsMultiGrapheRad(ByVal MyBat As List(Of Cls_Structure))

        SautePage()
        AddTitre(3, MyBat(0).IDLabel)
        MyNote.AddLigneInRapport("\RAD BAT0 15 70 40 NoCadre")
        If NbSolutions = 2 Then
            AddTitre(3, MyBat(1).IDLabel)
            MyNote.AddLigneInRapport("\RAD BAT1 15 70 40 NoCadre")
        End If

    End Sub
    ''' <summary>
    ''' Each of the two fixed images is placed on its own new page.
    ''' </summary>
    Private Sub EditionResultatsMultiGraphe()

        SautePage()
        MyNote.AddLigneInRapport("\IMG MULTIGWP 08 84 50 NoCadre")
        SautePage()
        MyNote.AddLigneInRapport("\IMG MULTIPEC 08 84 50 NoCadre")

    End Sub

    Private Sub AddCellule(ByVal Largeur As Single, ByVal Bordure As Integer, ByVal Position As PositionTexteInCell, ByVal Chaine As String)

        ' Builds "CELL width border key :text". The text comes after the colon so it may contain
        ' spaces. For example, width 20, border 4 and text "12 t" give "CELL 20 4 <key> :12 t",
        ' where ClePos supplies the key for the position.
        MyNote.AddLigneInRapport("CELL " & Largeur.ToString & " " & Bordure.ToString & " " & ClePos.Item(Position) & " :" & Chaine)

    End Sub

    ''' <summary>
    ''' Overload for a cell with no text, forwarded with an empty string.
    ''' </summary>
    Private Sub AddCellule(ByVal Largeur As Single, ByVal Bordure As Integer, ByVal Position As PositionTexteInCell)
        AddCellule(Largeur, Bordure, Position, "")
    End Sub

    ''' <summary>
    ''' Same command layout as AddCellule, but with the CELF keyword for a filled cell.
    ''' </summary>
    Private Sub AddCelluleFond(ByVal Largeur As Single, ByVal Bordure As Integer, ByVal Position As PositionTexteInCell, ByVal Chaine As String)

        MyNote.AddLigneInRapport("CELF " & Largeur.ToString & " " & Bordure.ToString & " " & ClePos.Item(Position) & " :" & Chaine)

    End Sub

    ''' <summary>
    ''' Row start without an explicit width. The row height is added to the page line estimate.
    ''' </summary>
    Private Sub InitialiseLigne(ByVal NombreCellules As Integer, ByVal hLigne As Single)

        MyNote.AddLigneInRapport("LTAB " & NombreCellules.ToString & " " & hLigne.ToString)
        MyNote.nbLignes += hLigne

    End Sub

    Private Sub InitialiseLigne(ByVal NombreCellules As Integer, ByVal hLigne As Single, ByVal Largeur As Single)
        InitialiseLigne(NombreCellules, hLigne, Largeur, False, False, False)
    End Sub

    ''' <summary>
    ''' Options are appended as keywords in a fixed order. For example, (3, h, 60, True, False,
    ''' True) gives "LTAB 3 h L=60 FOND BINF". The width is rounded to a whole number by Format "0".
    ''' </summary>
    Private Sub InitialiseLigne(ByVal NombreCellules As Integer, ByVal hLigne As Single, ByVal Largeur As Single, ByVal lFond As Boolean, ByVal lSup As Boolean, ByVal lInf As Boolean)

        Dim Keys As String = ""
        If lFond Then Keys &= " FOND"
        If lSup Then Keys &= " BSUP"
        If lInf Then Keys &= " BINF"
        MyNote.AddLigneInRapport("LTAB " & NombreCellules.ToString & " " & hLigne.ToString & " L=" & Format(Largeur, "0") & Keys)
        MyNote.nbLignes += hLigne

    End Sub

    ''' <summary>
    ''' Resetting nbLignes after the page break makes the 56-line checks start over on the new page.
    ''' </summary>
    Private Sub SautePage()
        MyNote.SautePage()
        MyNote.nbLignes = 0
    End Sub

    ''' <summary>
    ''' The line is counted first, and the page breaks if NbMiniLignes more would not fit. For
    ''' example, nbLignes 50 becomes 51, and 51 + 6 = 57 &gt; 56, so the page breaks. The line is
    ''' then written on the new page with the count left at 0.
    ''' </summary>
    Private Sub AddLigneNDC(ByVal Ligne As String, ByVal NbMiniLignes As Integer)
        MyNote.nbLignes += 1
        If MyNote.nbLignes + NbMiniLignes > 56 Then
            SautePage()
        End If
        MyNote.AddLigneInRapport(Ligne)

    End Sub

    ''' <summary>
    ''' Same as the overload above but without reserved lines: it breaks only once the count itself
    ''' exceeds 56.
    ''' </summary>
    Public Sub AddLigneNDC(ByVal Ligne As String)
        MyNote.nbLignes += 1
        If MyNote.nbLignes > 56 Then
            SautePage()
        End If
        MyNote.AddLigneInRapport(Ligne)
    End Sub

    ''' <summary>
    ''' Appends \NOS to the line and does not change the line estimate.
    ''' </summary>
    Private Sub AddligneNoRetour(ByVal Ligne As String)
        MyNote.AddLigneInRapport(Ligne & "\NOS")
    End Sub

    Private Sub SauteLigne()
        MyNote.SauteLigne()
        MyNote.nbLignes += 1
    End Sub
    ''' <summary>
    ''' A title counts 2 + 1/Niveau lines: 3 for level 1, 2.5 for level 2, about 2.33 for level 3.
    ''' The blank line from MyNote.SauteLigne is not counted separately. "\W0" &amp; Niveau gives
    ''' keys such as \W02.
    ''' </summary>
    Private Sub AddTitre(ByVal Niveau As Integer, ByVal Titre As String)
        MyNote.SauteLigne()
        MyNote.AddLigneInRapport("\W0" & Niveau & Titre)
        MyNote.nbLignes += 2 + CSng(1 / Niveau)

    End Sub

    ''' <summary>
    ''' Before writing, checks that the title's own height plus NbMiniLignes still fit within 56.
    ''' This keeps a title on the same page as the content that follows it.
    ''' </summary>
    Private Sub AddTitre(ByVal Niveau As Integer, ByVal Titre As String, ByVal NbMiniLignes As Integer)
        MyNote.SauteLigne()
        If MyNote.nbLignes + NbMiniLignes + 2 + CSng(1 / Niveau) > 56 Then
            SautePage()
        End If
        MyNote.AddLigneInRapport("\W0" & Niveau & Titre)
        MyNote.nbLignes += 2 + CSng(1 / Niveau)

    End Sub

    ''' <summary>
    ''' With lNoSaut set, the title carries the \NOS prefix and counts as a single line instead of
    ''' the usual 2 + 1/Niveau.
    ''' </summary>
    Private Sub AddTitre(ByVal Niveau As Integer, ByVal Titre As String, ByVal lNoSaut As Boolean)
        MyNote.SauteLigne()
        If lNoSaut Then
            MyNote.AddLigneInRapport("\NOS\W0" & Niveau & Titre)
            MyNote.nbLignes += 1
        Else
            MyNote.AddLigneInRapport("\W0" & Niveau & Titre)
            MyNote.nbLignes += 2 + CSng(1 / Niveau)
        End If


    End Sub

    ''' <summary>
    ''' Marks the end of the current table. It must follow the last cell of the last row.
    ''' </summary>
    Private Sub FinTableau()

        MyNote.AddLigneInRapport("\ETA")

    End Sub

    ''' <summary>
    ''' Counts 2 * (2 - Niveau) lines: 2 for level 1, 0 for level 2, and a negative amount for
    ''' higher levels. When still on page 1, it sets lPageGarde.
    ''' </summary>
    Private Sub AddTitreDoc(ByVal Niveau As Integer, ByVal Titre As String)

        MyNote.SauteLigne()
        MyNote.AddLigneInRapport("\TI" & Niveau & Titre)
        MyNote.nbLignes += 2 * (2 - Niveau)
        If MyNote.NombrePages = 1 Then MyNote.lPageGarde = True

    End Sub

    ''' <summary>
    ''' Each list is rebuilt from scratch. Its entries are the Bloc strings keyed by the upper-cased
    ''' enum names, in the order Enum.GetValues returns them (by underlying value). A name missing
    ''' from Bloc raises KeyNotFoundException from the Dictionary indexer.
    ''' </summary>
    Private Sub InitComboList(ByVal Bloc As Dictionary(Of String, String))

        ' These four strings are read once here and stored in shared fields.
        strYES = Bloc("YES")
        strNO = Bloc("NO")
        strCustom = Bloc("CUSTOM")
        strDefaut = Bloc("DEFAUT")

        ListeFloorType = New List(Of String)
        ListeFloorType.Clear()
        For Each Floor As Class_Data.FloorType In [Enum].GetValues(GetType(Class_Data.FloorType))
            ListeFloorType.Add(Bloc(Floor.ToString.ToUpper))
        Next

        ListeHeat = New List(Of String)
        ListeHeat.Clear()
        For Each Heat As Class_Data.Heat In [Enum].GetValues(GetType(Class_Data.Heat))
            ListeHeat.Add(Bloc(Heat.ToString.ToUpper))
        Next

        ListeInsulation = New List(Of String)
        ListeInsulation.Clear()
        For Each Insulation As Class_Data.Insulation In [Enum].GetValues(GetType(Class_Data.Insulation))
            ListeInsulation.Add(Bloc(Insulation.ToString.ToUpper))
        Next

        ListeEnergyHeatType = New List(Of String)
        ListeEnergyHeatType.Clear()
        ' The heating, cooling and hot-water energy lists are all built from the same EnergyType
        ' enum. They hold the same labels but are separate list instances.
        For Each EnergyHeatType As Class_Data.EnergyType In [Enum].GetValues(GetType(Class_Data.EnergyType))
            ListeEnergyHeatType.Add(Bloc(EnergyHeatType.ToString.ToUpper))
        Next

        ListeEnergyCoolType = New List(Of String)
        ListeEnergyCoolType.Clear()
        For Each EnergyCoolType As Class_Data.EnergyType In [Enum].GetValues(GetType(Class_Data.EnergyType))
            ListeEnergyCoolType.Add(Bloc(EnergyCoolType.ToString.ToUpper))
        Next

        ListeEnergyDHWType = New List(Of String)
        ListeEnergyDHWType.Clear()
        For Each EnergyDHWType As Class_Data.EnergyType In [Enum].GetValues(GetType(Class_Data.EnergyType))
            ListeEnergyDHWType.Add(Bloc(EnergyDHWType.ToString.ToUpper))
        Next

        ListeHeatSystem = New List(Of String)
        ListeHeatSystem.Clear()
        For Each HeatSystem As Class_Data.HeatSystem In [Enum].GetValues(GetType(Class_Data.HeatSystem))
            ListeHeatSystem.Add(Bloc(HeatSystem.ToString.ToUpper))
        Next

        ListeCoolSystem = New List(Of String)
        ListeCoolSystem.Clear()
        For Each CoolSystem As Class_Data.CoolSystem In [Enum].GetValues(GetType(Class_Data.CoolSystem))
            ListeCoolSystem.Add(Bloc(CoolSystem.ToString.ToUpper))
        Next

        ListeDHWSystem = New List(Of String)
        ListeDHWSystem.Clear()
        For Each DHWSystem As Class_Data.DHWSystem In [Enum].GetValues(GetType(Class_Data.DHWSystem))
            ListeDHWSystem.Add(Bloc(DHWSystem.ToString.ToUpper))
        Next

        ListeShutterType = New List(Of String)
        ListeShutterType.Clear()
        For Each ShutterType As Class_Data.ShutterType In [Enum].GetValues(GetType(Class_Data.ShutterType))
            ListeShutterType.Add(Bloc(ShutterType.ToString.ToUpper))
        Next

        ListeShaderType = New List(Of String)
        ListeShaderType.Clear()
        For Each ShaderType As Class_Data.ShaderType In [Enum].GetValues(GetType(Class_Data.ShaderType))
            ListeShaderType.Add(Bloc(ShaderType.ToString.ToUpper))
        Next

        ListeShaderColor = New List(Of String)
        ListeShaderColor.Clear()
        For Each ShaderColor As Class_Data.ShaderColor In [Enum].GetValues(GetType(Class_Data.ShaderColor))
            ListeShaderColor.Add(Bloc(ShaderColor.ToString.ToUpper))
        Next

        ListeClimat = New List(Of String)
        ListeClimat.Clear()
        For Each ClimateValue As Climate In [Enum].GetValues(GetType(Climate))
            ListeClimat.Add(Bloc(ClimateValue.ToString.ToUpper))
        Next

        ListeSoilType = New List(Of String)
        ListeSoilType.Clear()
        For Each Soil As Class_Data.SoilType In [Enum].GetValues(GetType(Class_Data.SoilType))
            ListeSoilType.Add(Bloc(Soil.ToString.ToUpper))
        Next

        ListeFacade = New List(Of String)
        ListeFacade.Clear()
        ' The facade, roof and opening lists each hold one entry: the label for the name currently
        ' set on tabStructures(0). That structure must already exist when this runs.
        ListeFacade.Add(Bloc(tabStructures(0).UsePhase.Data.Facade.Name.ToUpper))

        ListeRoof = New List(Of String)
        ListeRoof.Clear()
        ListeRoof.Add(Bloc(tabStructures(0).UsePhase.Data.Roof.Name.ToUpper))

        ListeOpeningType = New List(Of String)
        ListeOpeningType.Clear()
        ListeOpeningType.Add(Bloc(tabStructures(0).UsePhase.Data.OpeningType.Name.ToUpper))

    End Sub


End Module
