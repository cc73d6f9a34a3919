''' <summary>
''' Draws the result charts of an environmental impact assessment on a System.Drawing.Graphics: a
''' stacked bar chart of one impact per phase, two radial comparison charts, table cells and a
''' colour legend. DrawMultiGrapheNewResults drives the bar chart. InitialiseImpactAffichage chooses
''' the phases and display categories for a building or a bridge and fills one value dictionary per
''' solution from tabStructures. The bars are then stacked in world units and turned into pixels
''' through a struc_Affichage built by ParametresAffichage and read by xEcran, yEcran and the Add*
''' primitives. Legend texts come from this module's public strings and colours from the ClrAff
''' values, joined by category in InitialiseTextsLegende and InitialiseColorResults. Phase lists,
''' category lists, legend labels and value dictionaries are matched by position, so their orders
''' must stay in step.
''' </summary>
Module Mod_Dessins
#Region "Declaration_Variables"
  ''' <summary>
  ''' Legend texts for the display categories. InitialiseTextsLegende reads them when it builds the
  ''' bar-chart legend, so they must be filled before a chart with a legend is drawn.
  ''' </summary>
  Public strResConcreteFloor As String
  Public strResConcreteStructure As String
  Public strResSteelSheet As String
  Public strResSteelBeams As String
  Public strResSteelColumns As String
  Public strResSteelReinforcement As String
  Public strResSteelStudsAndBolts As String
  Public strResSteelProfiles As String
  Public strResSteelStuds As String
  Public strResSteelORebar As String
  Public strResSteelOSections As String
  Public strResSteelPlates As String
  Public strResPlateConnections As String
  Public strResWoodBeams As String
  Public strResWoodColumns As String
  Public strResTransport As String
  Public strResMacroComponent As String
  Public strResUsePhaseHeating As String
  Public strResUsePhaseCooling As String
  Public strResUsePhaseDHW As String


  Public strAffGWP As String
  Public strAffPEC As String
  ''' <summary>
  ''' Phase captions keyed by Enu_Phase. DrawMultiGrapheNewResults looks up ModuleA to TotalAtoD by
  ''' key (six phases for a building, five otherwise), so each of those keys must be present or the
  ''' lookup throws KeyNotFoundException.
  ''' </summary>
  Public strResPhase As Dictionary(Of Enu_Phase, String)
  ''' <summary>
  ''' Legend row pitch factor (rows are KAVA * 15 pixels apart). Kept here so that the report,
  ''' drawn without a main window, does not need Frm_Main.
  ''' </summary>
  Private Const KAVA As Single = 1.2F
#End Region

#Region "GraphiqueRadial"
  ''' <summary>
  ''' Fills one radial chart for solution NumSol. It sends four parallel lists, one entry per impact
  ''' other than GWP and PEC, holding the short label, the full label and the A-to-C and A-to-D
  ''' totals scaled so that the larger of the two is 1.
  ''' </summary>
  Public Sub GenereGrapheRadial(ByVal NumSol As Integer, ByVal Graphique As Class_GraphiqueRadial)
    Dim lstLabel As New List(Of String)
    Dim lstLabelCmp As New List(Of String)
    Dim lstValue1 As New List(Of Double)
    Dim lstValue2 As New List(Of Double)
    Dim TypeImpact As Enu_TypeImpact
    Dim DoubleA1, DoubleA2 As Double

    lstLabel.Clear()
    lstLabelCmp.Clear()
    lstValue1.Clear()
    lstValue2.Clear()

    'Choix des IMPACTS pour la comparaison
    For Each TypeImpact In [Enum].GetValues(TypeImpact.GetType())
      ' GWP and PEC are left out of the radial comparison, so the lists hold every other
      ' Enu_TypeImpact value in enum order.
      If TypeImpact <> Enu_TypeImpact.GWP And TypeImpact <> Enu_TypeImpact.PEC Then
        ' Both label lists gain exactly one entry per kept impact, as do the two value lists
        ' below, so all four stay the same length and aligned by index.
        lstLabel.Add(tabStructures(NumSol).ListImpact(TypeImpact).parametre.LabelAbbreviation)
        lstLabelCmp.Add(tabStructures(NumSol).ListImpact(TypeImpact).parametre.LabelComplet)
        ' Each module of this impact is computed first, as the table does, so the two totals
        ' follow the current data whatever view was shown before.
        tabStructures(NumSol).GetImpact(TypeImpact, Enu_Phase.ModuleA)
        ' The use-phase module is always computed on structure 0, and its result is copied into
        ' solution NumSol, so both solutions compare against the same module B.
        tabStructures(0).GetImpact(TypeImpact, Enu_Phase.ModuleB)
        ' This overwrites NumSol's own module B with structure 0's result. When NumSol is 0 it is
        ' a self-copy.
        tabStructures(NumSol).ListImpact(TypeImpact).ResModuleB = tabStructures(0).ListImpact(TypeImpact).ResModuleB
        tabStructures(NumSol).GetImpact(TypeImpact, Enu_Phase.ModuleC)
        tabStructures(NumSol).GetImpact(TypeImpact, Enu_Phase.ModuleD)
        ' Absolute values are taken, so a negative total is compared by its size. The order of the
        ' GetImpact calls above keeps module B in place before the totals are read.
        DoubleA1 = Math.Abs(tabStructures(NumSol).GetImpact(TypeImpact, Enu_Phase.TotalAtoC))
        DoubleA2 = Math.Abs(tabStructures(NumSol).GetImpact(TypeImpact, Enu_Phase.TotalAtoD))
        ' Each total is divided by the larger of the two. Example: A-to-C 40 and A-to-D 50 give
        ' 0.8 and 1.0, and A-to-C 50 with A-to-D 40 give 1.0 and 0.8.
        If (DoubleA1 * DoubleA2) <> 0 Then
          lstValue1.Add(DoubleA1 / Math.Max(DoubleA1, DoubleA2))
          lstValue2.Add(DoubleA2 / Math.Max(DoubleA1, DoubleA2))
        Else
          ' When either total is zero, the ratio would be undefined or meaningless, so both axes
          ' are drawn at full length 1 and show no difference.
          lstValue1.Add(1)
          lstValue2.Add(1)
        End If
      End If
    Next

    ' RempliValeur receives the four aligned lists. The labels and values for one impact share the
    ' same index.
    Graphique.RempliValeur(lstLabel, lstLabelCmp, lstValue1, lstValue2)
  End Sub

  ''' <summary>
  ''' Lays out the radial charts of the main window. Solution A is always regenerated. With one
  ''' solution it fills the whole area, and otherwise A and B each take half the width side by side.
  ''' </summary>
  Public Sub DrawMultiGrapheRadial(ByVal sWI As Single, ByVal sHI As Single, _
                                   ByVal xLeft As Single, ByVal yTop As Single, _
                                   ByVal TypeI As Enu_TypeImpact, ByVal IndSt As Integer, _
                                   ByVal nbSol As Integer, ByVal FontName As String, _
                                   ByVal Options As struc_OptionsDessin, _
                                   ByVal lDisplayOptions As Dictionary(Of Enu_Phase, Boolean), _
                                   ByVal lActiveMouse As Boolean)

    ' Size and Point hold integers, so the Single sizes and coordinates are converted here and are
    ' no longer fractional.
    Dim newSz As New Size(sWI, sHI)

    Dim newPtLocation As New Point(xLeft, yTop)
    '1. Pre-calcul des graphiques radials
    GenereGrapheRadial(0, GraphiqueSolA)
    ' nbSol 1 shows only solution A. Any other count regenerates and shows B as well.
    Select Case nbSol
      Case 1
        GraphiqueSolA.ChangeSizePos(newSz, newPtLocation)
        GraphiqueSolA.Graph.Visible = True
      Case Else
        GenereGrapheRadial(1, GraphiqueSolB)
        ' The width is halved for the two-chart layout. Example: sWI 600 gives two 300-pixel
        ' charts.
        newSz.Width = sWI / 2
        GraphiqueSolA.ChangeSizePos(newSz, newPtLocation)
        GraphiqueSolA.Graph.Visible = True
        ' B is moved right by the half width. With xLeft 10 and sWI 600, A spans 10 to 310 and B
        ' starts at 310.
        newPtLocation.X = newPtLocation.X + newSz.Width
        GraphiqueSolB.ChangeSizePos(newSz, newPtLocation)
        GraphiqueSolB.Graph.Visible = True
    End Select

  End Sub

  ''' <summary>
  ''' Draws one impact TypeI as stacked bars, one slot per displayed phase. Within a slot there is
  ''' one bar per shown solution, with positive contributions stacked upward from 0 and negative
  ''' ones downward. IndSt -1 shows solutions 0 to nbSol-1, and any other IndSt shows that solution
  ''' alone. When lActiveMouse is set, each drawn segment is also registered on Frm_Main for mouse
  ''' interaction.
  ''' </summary>
  Public Sub DrawMultiGrapheNewResults(ByVal MyGr As System.Drawing.Graphics, ByVal sWI As Single, ByVal sHI As Single, _
                ByVal xLeft As Single, ByVal yTop As Single, _
                ByVal TypeI As Enu_TypeImpact, ByVal IndSt As Integer, _
                ByVal nbSol As Integer, ByVal FontName As String, _
                ByVal Options As struc_OptionsDessin, _
                ByVal lDisplayOptions As Dictionary(Of Enu_Phase, Boolean), _
                ByVal lActiveMouse As Boolean)
    '========================
    'Déclaration de variables
    '========================
    '- Constantes affichage
    '----------------------
    Dim tabEmpreinteImpact(1) As Dictionary(Of Enu_TypeImpact, Dictionary(Of Enu_Phase, Dictionary(Of Enu_CategorieAffichage, Double))) 'tabEmpreinteImpact(NumSol)(iCAction)(iCValeur)
    Dim fResume As Single, tabfTitres() As Single
    Dim nb As Integer
    Dim valeurL As Double, val1 As Double, val2 As Double
    ' One category list per phase position. Index k matches position k in tabListeCA and
    ' tabLegend, and six lists cover the building case, which has the most phases.
    Dim tabListeCATot(5) As List(Of Enu_CategorieAffichage)
    Dim tabListeValues As New List(Of Enu_Impact)
    Dim tabListeCA As New List(Of Enu_Phase)
    Dim nbValues As Integer
    Dim ik, IndSol, sInd As Integer, eInd As Integer
    Dim tabCatResults(14) As Boolean
    Dim ClrRes As New Dictionary(Of Enu_CategorieAffichage, Color)
    Dim fTitre, fIst, fUnite, fLegende As Font
    Dim fText As String
    Dim PAff As struc_Affichage
    Dim tabWResults As Single()
    Dim wLegende As Single
    Dim yPos_ As Single
    Dim xPos, xPosR, dValue, xVal, xVal2 As Single
    Dim xBar As Double
    Dim xTexte As Single
    Dim Unitaire As Double
    Dim nbXPos, nbNegXPos, nbPosXPos, iXPos As Integer, iStr, iAxePhase, nbDraw As Integer
    Dim tabTitre(1) As String
    Dim wResultsCell As Single, hResultsCell As Single
    Dim LimitMax As Double, LimitMin As Double
    Dim yPt1, yPt2 As Single


    Dim hExtra As Single

    ' Phase captions by position. Position k must name the phase at position k of the list filled
    ' by InitialiseImpactAffichage.
    Dim tabLegend(5) As String
    ''NEW TAB IMPACT
    Dim tabStrEchelle(23) As String
    ' Chart titles, indexed by impact, with entry 0 matching impact value 2 through the TypeI - 2
    ' lookup below.
    tabStrEchelle(0) = "Global Warming Potential"
    tabStrEchelle(1) = "Ozone Depletion Potential"
    tabStrEchelle(2) = "Acidification Potential"
    tabStrEchelle(3) = "Eutrophication Potential"
    tabStrEchelle(4) = "Photochemical Ozone Creation Potential"
    tabStrEchelle(5) = "Abiotic Depletion Potential - elements"
    tabStrEchelle(6) = "Abiotic Depletion Potential - fossil fuels"
    tabStrEchelle(7) = "Use of renewable primary energy excluding renewable primary energy resources used as raw materials"
    tabStrEchelle(8) = "Use of renewable energy resources used as raw materials"
    tabStrEchelle(9) = "Total use of renewable primary energy (primary energy and primary energy resources used as raw materials)"
    tabStrEchelle(10) = "Use of non renewable primary energy excluding non renewable primary energy resources used as raw materials"
    tabStrEchelle(11) = "Use of non renewable energy resources used as raw materials"
    tabStrEchelle(12) = "Total use of non renewable primary energy (primary energy and primary energy resources used as raw materials)"
    tabStrEchelle(13) = "Use of secondary material"
    tabStrEchelle(14) = "Use of renewable secondary fuels"
    tabStrEchelle(15) = "Use of non renewable secondary fuels"
    tabStrEchelle(16) = "Use of net fresh water"
    tabStrEchelle(17) = "Hazardous waste disposed"
    tabStrEchelle(18) = "Non hazardous waste disposed"
    tabStrEchelle(19) = "Radioactive waste disposed"
    tabStrEchelle(20) = "Components for reuse"
    tabStrEchelle(21) = "Materials for recycling"
    tabStrEchelle(22) = "Materials for energy recovery"
    tabStrEchelle(23) = "Exported energy"

    ' The title and tabUnit share the same TypeI - 2 index, so a new impact needs an entry at the
    ' same position in both tables.
    tabTitre(0) = tabStrEchelle(TypeI - 2) & " (" & tabUnit(TypeI - 2) & ")"
    Dim UUnitaire As String = tabUnit(TypeI - 2)
    ' Value labels are formatted by GetStringInUnit with TypeI shifted by 11 into
    ' Enu_TypeVariable.
    Dim UnitTyp As Enu_TypeVariable = TypeI + 11
    ''FIN NEW TAB IMPACT

    'Constantes à déterminer
    '------------------------

    If tabStructures(0).Type = Enu_TypeStructure.Building Then

      ' This order is the order of IndPhase in InitialiseImpactAffichageNewBatiment: A, B, C, D,
      ' then the two totals.
      tabLegend(0) = strResPhase(Enu_Phase.ModuleA)
      tabLegend(1) = strResPhase(Enu_Phase.ModuleB)
      tabLegend(2) = strResPhase(Enu_Phase.ModuleC)
      tabLegend(3) = strResPhase(Enu_Phase.ModuleD)
      tabLegend(4) = strResPhase(Enu_Phase.TotalAtoC)
      tabLegend(5) = strResPhase(Enu_Phase.TotalAtoD)
    Else

      ' Other structures have no use-phase module, so the captions follow the bridge phase order
      ' A, C, D, then the two totals, and entry 5 stays Nothing.
      tabLegend(0) = strResPhase(Enu_Phase.ModuleA)
      tabLegend(1) = strResPhase(Enu_Phase.ModuleC)
      tabLegend(2) = strResPhase(Enu_Phase.ModuleD)
      tabLegend(3) = strResPhase(Enu_Phase.TotalAtoC)
      tabLegend(4) = strResPhase(Enu_Phase.TotalAtoD)

    End If

    ' These four fonts are created per call and disposed at the end of the method.
    fIst = New Font(FontName, 9)
    fTitre = New Font(FontName, 12, FontStyle.Bold)
    fUnite = New Font(FontName, 8, FontStyle.Bold Or FontStyle.Italic)
    fLegende = New Font(FontName, 7)

    ReDim tabfTitres(1)
    ' The title band is one and a half title-font lines tall and sits above the plot.
    tabfTitres(0) = 1.5 * MyGr.MeasureString(tabTitre(0), fTitre).Height
    ' The band for the phase captions under the bars is two lines of the caption font tall.
    tabfTitres(1) = 2 * MyGr.MeasureString("X", fUnite).Height

    '=============================
    'Initialisations des variables
    '=============================
    If lActiveMouse Then
      ' The list of mouse rectangles on Frm_Main is reset before new segments are registered, so
      ' it describes only this drawing.
      Frm_Main.InitialiseComRectangles()
    End If
    '1. Impacts et affichage liés
    '----------------------------
    tabListeCATot(0) = New List(Of Enu_CategorieAffichage)
    tabListeCATot(1) = New List(Of Enu_CategorieAffichage)
    tabListeCATot(2) = New List(Of Enu_CategorieAffichage)
    tabListeCATot(3) = New List(Of Enu_CategorieAffichage)
    tabListeCATot(4) = New List(Of Enu_CategorieAffichage)
    tabListeCATot(5) = New List(Of Enu_CategorieAffichage)


    ' This fills tabEmpreinteImpact for solutions 0 and 1, sets the phase order in tabListeCA and
    ' clears and refills the category lists. The six lists must already exist, as created just
    ' above.
    InitialiseImpactAffichage(tabEmpreinteImpact, tabListeCA, tabListeCATot)

    ' Each call clears ClrRes, so only the colours of the last phase's list remain. This works
    ' because in both builders the last list contains every category used by the earlier ones.
    For ik = 0 To tabListeCA.Count - 1
      InitialiseColorResults(tabListeCATot(ik), ClrRes)
    Next ik

    '2. Valeurs limites et positionnement
    '------------------------------------
    Dim TabValues(,) As Double
    Dim TabValuesCA(,) As Double
    ' Positive and negative sums per solution (0..1) and phase position (0..5). TabValues collects
    ' positive parts and TabValuesCA negative parts.
    ReDim TabValues(1, 5)
    ReDim TabValuesCA(1, 5)

    Dim tabStY(1) As String
    Dim Legende As String

    LimitMax = 0
    LimitMin = 0
    ' With IndSt -1 all nbSol solutions are drawn. The "A - " and "B - " prefixes for the mouse
    ' labels are used only when there are exactly two.
    If (IndSt = -1) Then
      sInd = 0
      eInd = nbSol - 1
      If nbSol = 2 Then
        tabStY(0) = "A - "
        tabStY(1) = "B - "
      Else
        tabStY(0) = ""
        tabStY(1) = ""
      End If
    Else
      sInd = IndSt
      eInd = IndSt
      tabStY(0) = ""
      tabStY(1) = ""
    End If

    ' This pass only computes stack heights and the value range. Nothing is drawn yet.
    For IndSol = sInd To eInd
      'tabEmpreinteImpact(NumSol)(iCAction)(iCValeur)
      For ik = 0 To tabListeCA.Count - 1

        ' lDisplayOptions must contain a key for every phase in tabListeCA, or the lookup throws.
        ' A phase set to False is skipped here, when drawing, and in the captions.
        If lDisplayOptions(tabListeCA(ik)) Then
          TabValues(IndSol, ik) = 0
          TabValuesCA(IndSol, ik) = 0
          For nb = 0 To tabListeCATot(ik).Count - 1
            valeurL = tabEmpreinteImpact(IndSol)(TypeI)(tabListeCA(ik))(tabListeCATot(ik)(nb))
            ' Negative and positive contributions go to separate stacks. Example: categories 30,
            ' -10 and 20 give a positive stack of 50 and a negative stack of -10.
            If valeurL < 0 Then
              TabValuesCA(IndSol, ik) = TabValuesCA(IndSol, ik) + valeurL
            Else
              TabValues(IndSol, ik) = TabValues(IndSol, ik) + valeurL
            End If
          Next nb
          ' LimitMax and LimitMin start at 0, so the value range always includes 0 even when every
          ' stack is on one side.
          LimitMax = Math.Max(LimitMax, TabValues(IndSol, ik))
          LimitMin = Math.Min(LimitMin, TabValuesCA(IndSol, ik))
        End If
      Next ik
    Next IndSol

    'Définition de la zone d'affichage
    Dim wAxe As Double
    ' nbXPos counts the displayed phases, and each one gets a horizontal slot 2 * wAxe wide.
    nbXPos = 0
    For ik = 0 To tabListeCA.Count - 1
      If lDisplayOptions(tabListeCA(ik)) Then nbXPos = nbXPos + 1
    Next

    ' Unitaire is the tick step of the value axis, chosen by GetUnitePrimaire from the full value
    ' range.
    Unitaire = GetUnitePrimaire(LimitMax - LimitMin)

    ' The axis top is the next whole step above LimitMax. Example: LimitMax 50 and Unitaire 20
    ' give floor(2.5) + 1 = 3 steps, so xPosR is 60. LimitMin -10 gives 0 + 1 step, so xPos is
    ' -20.
    nbPosXPos = Math.Floor(LimitMax / Unitaire)
    If LimitMax > 0 Then nbPosXPos = nbPosXPos + 1
    nbNegXPos = Math.Floor(Math.Abs(LimitMin) / Unitaire)
    If LimitMin < 0 Then nbNegXPos = nbNegXPos + 1
    xPosR = nbPosXPos * Unitaire
    xPos = -nbNegXPos * Unitaire

    ' The slot unit wAxe is scaled to the value range and to the ratio of plot width to height,
    ' with a floor of 1. Example: range 80, sWI 600, six phases and 300 pixels of height give
    ' 80*600/(12*300) ≈ 13.3.
    wAxe = Math.Max(1, (LimitMax - LimitMin) * sWI / (nbXPos * 2 * (sHI - hExtra - (tabfTitres(0) + tabfTitres(1)))))

    ' The horizontal world extent covers all displayed slots. xVal is never assigned, so the left
    ' edge stays at 0.
    xVal2 = nbXPos * 2 * wAxe

    ' The legend band takes at most 80 pixels and at most a third of the height.
    If Options.lDrawLegende = True Then
      hExtra = Math.Min(80, sHI / 3)
    Else
      hExtra = 0
    End If

    ' The world box is 0..xVal2 horizontally and xPos..xPosR vertically. It is mapped into the
    ' height left after the title band, the caption band and the legend band, starting just below
    ' the title.
    ParametresAffichage(PAff, xVal, xPos, xVal2 - xVal, xPosR - xPos, sWI, sHI - tabfTitres(0) - tabfTitres(1) - hExtra, xLeft, yTop + tabfTitres(0))

    ReDim tabWResults(1)

    ' Each solution's bar is wAxe divided by the number of solutions shown. With one solution a
    ' bar fills half its 2*wAxe slot, and with two, each bar fills a quarter.
    tabWResults(0) = wAxe / (eInd - sInd + 1)
    tabWResults(1) = tabWResults(0)

    For iStr = 0 To 14
      tabCatResults(iStr) = False
    Next iStr

    ' This drawing pass repeats the summing order of the first pass, so the stacks match TabValues
    ' and TabValuesCA.
    For IndSol = sInd To eInd
      ' nbDraw counts only displayed phases, so hidden phases leave no empty slot.
      nbDraw = -1
      For ik = 0 To tabListeCA.Count - 1

        If lDisplayOptions(tabListeCA(ik)) Then
          nbDraw = nbDraw + 1
          val2 = 0
          val1 = 0
          ' The bar centre is the slot centre, offset by half a bar width for each solution when
          ' two are shown. Example: wAxe 10 and slot 1 give a centre of 30. With two solutions
          ' (bar width 5), A is centred at 27.5 and B at 32.5, so they touch at 30.
          xBar = (nbDraw + 0.5) * 2 * wAxe + (eInd - sInd) * (IndSol - sInd - 0.5) * tabWResults(IndSol)
          For nb = 0 To tabListeCATot(ik).Count - 1
            valeurL = tabEmpreinteImpact(IndSol)(TypeI)(tabListeCA(ik))(tabListeCATot(ik)(nb))
            ' Positive segments stack from val1 upward, so each new category starts where the
            ' previous positive one ended.
            If valeurL > 0 Then
              tabCatResults(nb) = True
              AddRectanglePlein(MyGr, ClrRes(tabListeCATot(ik)(nb)), xBar - tabWResults(IndSol) / 2, val1, xBar + tabWResults(IndSol) / 2, val1 + valeurL, PAff, True)
              fText = GetStringInUnit(valeurL, UnitTyp, True, False)

              ' The registered rectangle is in screen units. Its height is the value times CRedY,
              ' and the label joins the solution prefix and the phase caption.
              If lActiveMouse Then Frm_Main.AddComRectangles(xEcran(PAff, xBar - tabWResults(IndSol) / 2), yEcran(PAff, val1), _
                                               tabWResults(IndSol) * PAff.CRed, valeurL * PAff.CRedY, ClrRes(tabListeCATot(ik)(nb)), tabStY(IndSol) & tabLegend(ik), fText, tabListeCATot(ik)(nb))
              val1 = val1 + valeurL
            Else
              ' Negative segments stack downward from val2. A value of exactly zero draws nothing
              ' and registers nothing.
              If valeurL < 0 Then
                tabCatResults(nb) = True
                AddRectanglePlein(MyGr, ClrRes(tabListeCATot(ik)(nb)), xBar - tabWResults(IndSol) / 2, val2, xBar + tabWResults(IndSol) / 2, val2 + valeurL, PAff, True)
                fText = GetStringInUnit(valeurL, UnitTyp, True, False)
                If lActiveMouse Then Frm_Main.AddComRectangles(xEcran(PAff, xBar - tabWResults(IndSol) / 2), yEcran(PAff, val2), _
                                                 tabWResults(IndSol) * PAff.CRed, valeurL * PAff.CRedY, ClrRes(tabListeCATot(ik)(nb)), tabStY(IndSol) & tabLegend(ik), fText, tabListeCATot(ik)(nb))
                val2 = val2 + valeurL
              End If
            End If
          Next nb
        End If
      Next ik
    Next IndSol

    'AFFICHAGE
    '---------

    DrawCadreAxe(MyGr, PAff, 0, xVal2, xPos, xPosR, Unitaire, Options, fIst)

    ' The frame and axes were drawn just before this point, after the bars, so their lines lie on
    ' top of the segments. The legend then fills the reserved band under the caption row.
    If Options.lDrawLegende = True Then
      ' The separator sits at the top of the legend band, with 5 pixels left free on each side.
      MyGr.DrawLine(Pens.Black, xLeft + 5, yTop + sHI - hExtra, xLeft + sWI - 5, yTop + sHI - hExtra)
      DrawLegendeBarCharts(MyGr, sWI, sHI, xLeft, yTop + sHI - hExtra, hExtra, fIst, tabListeCATot, ClrRes)
    End If

    '=== AFF TITRES
    yPos_ = yTop + 0.25 * tabfTitres(0) / 1.5
    ' The title is centred on the full drawing width, a quarter of a title-font line below yTop.
    xTexte = xLeft + sWI / 2 - MyGr.MeasureString(tabTitre(0), fTitre).Width / 2
    If Options.lTitre Then MyGr.DrawString(tabTitre(0), fTitre, Brushes.Black, xTexte, yPos_)

    ' The captions sit just above the legend band, in the band reserved by tabfTitres(1).
    yPos_ = yTop + sHI - tabfTitres(1) - hExtra
    nbDraw = -1
    For ik = 0 To tabListeCA.Count - 1
      If lDisplayOptions(tabListeCA(ik)) Then
        nbDraw = nbDraw + 1
        ' Each caption is centred on its slot centre in screen coordinates, using the same nbDraw
        ' counting as the bars.
        xTexte = xEcran(PAff, (nbDraw + 0.5) * 2 * wAxe) - MyGr.MeasureString(tabLegend(ik), fUnite).Width / 2
        MyGr.DrawString(tabLegend(ik), fUnite, Brushes.Black, xTexte, yPos_)
      End If
    Next ik

    'Affichage des valeurs des barres avec un décalage
    dValue = (xVal2 - xVal) / 80
    ' With a single solution, the totals are labelled beside the bar. With two, they are labelled
    ' above and below each bar, so the labels of neighbouring bars do not overlap.
    If sInd = eInd Then
      For IndSol = sInd To eInd
        nbDraw = -1
        For iXPos = 0 To tabListeCA.Count - 1
          If lDisplayOptions(tabListeCA(iXPos)) Then
            nbDraw = nbDraw + 1
            ' Here xBar is the right edge of the bar, because half a bar width is added to the
            ' slot centre.
            xBar = (nbDraw + 0.5) * 2 * wAxe + 0.5 * tabWResults(IndSol) + (eInd - sInd) * (IndSol - sInd - 0.5) * tabWResults(IndSol)


            For iAxePhase = 0 To tabListeCATot(iXPos).Count - 1
              ' A red leader of length dValue (1/80 of the horizontal extent; 2 units when xVal2
              ' is 160) runs right from the top of the positive stack, followed by a boxed label
              ' anchored at its left end.
              If TabValues(IndSol, iXPos) > 0 Then
                fText = GetStringInUnit(TabValues(IndSol, iXPos), UnitTyp, False, False)
                AddLigne(MyGr, New Pen(Color.Red), xBar, TabValues(IndSol, iXPos), xBar + dValue, TabValues(IndSol, iXPos), PAff)
                AddTexteFond(MyGr, Brushes.Red, fText, fLegende, xBar + dValue, TabValues(IndSol, iXPos), PAff, HorizontalAlignment.Left, VerticalAlignement.Middle, New System.Drawing.SolidBrush(System.Drawing.Color.White), New System.Drawing.Pen(System.Drawing.Color.Red))
              End If
              ' The negative total is labelled the same way at the bottom of the downward stack,
              ' and only when that stack is below zero.
              If TabValuesCA(IndSol, iXPos) < 0 Then
                fText = GetStringInUnit(TabValuesCA(IndSol, iXPos), UnitTyp, False, False)
                AddLigne(MyGr, New Pen(Color.Red), xBar, TabValuesCA(IndSol, iXPos), xBar + dValue, TabValuesCA(IndSol, iXPos), PAff)
                AddTexteFond(MyGr, Brushes.Red, fText, fLegende, xBar + dValue, TabValuesCA(IndSol, iXPos), PAff, HorizontalAlignment.Left, VerticalAlignement.Middle, New System.Drawing.SolidBrush(System.Drawing.Color.White), New System.Drawing.Pen(System.Drawing.Color.Red))
              End If
            Next iAxePhase
          End If
        Next iXPos
      Next IndSol
    Else

      For IndSol = sInd To eInd
        nbDraw = -1

        ' For two solutions, the leader runs vertically, so its length is 1/80 of the value range.
        ' Example: a range of -20..60 gives 1 unit.
        dValue = (xPosR - xPos) / 80

        For iXPos = 0 To tabListeCA.Count - 1
          If lDisplayOptions(tabListeCA(iXPos)) Then
            nbDraw = nbDraw + 1
            ' Here xBar is the bar centre, as in the drawing pass.
            xBar = (nbDraw + 0.5) * 2 * wAxe + (eInd - sInd) * (IndSol - sInd - 0.5) * tabWResults(IndSol)

            For iAxePhase = 0 To tabListeCATot(iXPos).Count - 1
              If TabValues(IndSol, iXPos) > 0 Then
                fText = GetStringInUnit(TabValues(IndSol, iXPos), UnitTyp, False, False)
                ' The leader goes up from the positive total, and the label is centred with its
                ' bottom on the leader's end.
                AddLigne(MyGr, New Pen(Color.Red), xBar, TabValues(IndSol, iXPos), xBar, TabValues(IndSol, iXPos) + dValue, PAff)
                AddTexteFond(MyGr, Brushes.Red, fText, fLegende, xBar, TabValues(IndSol, iXPos) + dValue, PAff, HorizontalAlignment.Center, VerticalAlignement.Bottom, New System.Drawing.SolidBrush(System.Drawing.Color.White), New System.Drawing.Pen(System.Drawing.Color.Red))
              End If
              If TabValuesCA(IndSol, iXPos) < 0 Then
                fText = GetStringInUnit(TabValuesCA(IndSol, iXPos), UnitTyp, False, False)
                ' The leader goes down from the negative total, and the label hangs below with its
                ' top on the leader's end.
                AddLigne(MyGr, New Pen(Color.Red), xBar, TabValuesCA(IndSol, iXPos), xBar, TabValuesCA(IndSol, iXPos) - dValue, PAff)
                AddTexteFond(MyGr, Brushes.Red, fText, fLegende, xBar, TabValuesCA(IndSol, iXPos) - dValue, PAff, HorizontalAlignment.Center, VerticalAlignement.Top, New System.Drawing.SolidBrush(System.Drawing.Color.White), New System.Drawing.Pen(System.Drawing.Color.Red))
              End If
            Next iAxePhase
          End If
        Next iXPos
      Next IndSol
    End If

    ' Only the fonts made by this method are released here.
    fTitre.Dispose()
    fIst.Dispose()
    fUnite.Dispose()
    fLegende.Dispose()
  End Sub

#End Region

#Region "ZoneImpact_NewResult"
  ''' <summary>
  ''' Dessine la ligne des surfaces correspondantes aux différentes catégories d'affichages
  ''' </summary>
  '''
  ''' <remarks>
  ''' </remarks>
  Public Sub DrawLigneCells(ByVal MyGr As System.Drawing.Graphics, ByVal wCell As Single, ByVal hCell As Single,
                            ByVal RatioColumn As List(Of Single), ByVal xLeft As Single, ByVal yTop As Single,
                            ByVal ClrFond As System.Drawing.Color, ByVal lFond As Boolean, ByVal lBordure As Boolean)
    ' Draws one table row: a filled and/or outlined strip whose columns are RatioColumn fractions
    ' of wCell, with vertical separators between the columns.
    Dim xx As Single = 0
    Dim i, i1 As Integer
    Dim xCoord As Single
    Dim MyPen As Pen

    ' The total row width is the sum of the fractions times wCell. Example: 0.5, 0.3 and 0.2 of
    ' 100 give 100.
    For i = 0 To RatioColumn.Count - 1
      xx = xx + RatioColumn(i) * wCell
    Next i

    ' The background is drawn first so the border lines stay visible on top of it.
    If lFond Then
      MyGr.FillRectangle(New SolidBrush(ClrFond), xLeft, yTop, xx, hCell)
    End If
    If lBordure Then
      xCoord = 0
      MyPen = New Pen(Color.Black, 1)
      MyGr.DrawRectangle(MyPen, xLeft, yTop, xx, hCell)
      xCoord = 0
      ' Count - 2 stops before the last column, because the outer rectangle already draws the
      ' right edge. Example: fractions 0.5, 0.3 and 0.2 of 100 put separators at 50 and 80.
      For i1 = 0 To RatioColumn.Count - 2

        xCoord = xCoord + RatioColumn(i1) * wCell
        MyGr.DrawLine(MyPen, xLeft + xCoord, yTop, xLeft + xCoord, yTop + hCell)
      Next i1
    End If
  End Sub

  ''' <summary>
  ''' Dessine le texte de chaque cellule de résultats
  ''' </summary>
  '''
  ''' <remarks>
  ''' </remarks>
  Public Sub DisplayContenuCells(ByVal MyGr As System.Drawing.Graphics, ByVal wCell As Single, ByVal hCell As Single,
                                 ByVal RatioColumn As List(Of Single), ByVal xLeft As Single, ByVal yTop As Single,
                                 ByVal Chaines As List(Of String), ByVal ClePos As List(Of PositionTexteInCell),
                                 ByVal MyFont As Font)

    ' Overload that draws every column in black, building one colour per column and forwarding to
    ' the coloured version.
    Dim i As Integer
    Dim lclr As New List(Of Color)

    ' The colour list has one entry per column, as the other overload indexes it by column.
    For i = 0 To RatioColumn.Count - 1
      lclr.Add(Color.Black)
    Next
    ' The call forwards with the same layout arguments.
    DisplayContenuCells(MyGr, wCell, hCell, RatioColumn, xLeft, yTop, Chaines, ClePos, lclr, MyFont)

  End Sub

  ''' <summary>
  ''' Dessine le texte de chaque cellule de résultats
  ''' </summary>
  '''
  ''' <remarks>
  ''' </remarks>
  Public Sub DisplayContenuCells(ByVal MyGr As System.Drawing.Graphics, ByVal wCell As Single, ByVal hCell As Single,
                                 ByVal RatioColumn As List(Of Single), ByVal xLeft As Single, ByVal yTop As Single,
                                 ByVal Chaines As List(Of String), ByVal ClePos As List(Of PositionTexteInCell),
                                 ByVal ClrCells As List(Of Color), ByVal MyFont As Font)
    Dim xcell As Single
    Dim i As Integer
    Dim lngText As Single

    ' Chaines, ClePos and ClrCells are read by column index, so each needs at least
    ' RatioColumn.Count entries.
    xcell = xLeft
    For i = 0 To RatioColumn.Count - 1
      ' The width is measured so that centred and right-aligned text can be placed inside the
      ' column's share of wCell.
      lngText = MyGr.MeasureString(Chaines(i), MyFont).Width
      ' All texts share the row's top yTop. There is no vertical centring here.
      Select Case ClePos(i)
        Case PositionTexteInCell.Gauche
          MyGr.DrawString(Chaines(i), MyFont, New SolidBrush(ClrCells(i)), xcell, yTop)
        Case PositionTexteInCell.Centre
          MyGr.DrawString(Chaines(i), MyFont, New SolidBrush(ClrCells(i)), xcell + (RatioColumn(i) * wCell - lngText) / 2, yTop)
        Case PositionTexteInCell.Droite
          MyGr.DrawString(Chaines(i), MyFont, New SolidBrush(ClrCells(i)), xcell + (RatioColumn(i) * wCell - lngText), yTop)
        ' Any other position draws nothing for this column, but the loop still moves to the next
        ' column.
        Case Else

      End Select
      ' The column's left edge advances by its fraction of wCell whatever the alignment.
      xcell = xcell + RatioColumn(i) * wCell
    Next i

  End Sub

  ''' <summary>
  ''' Draws one text in a cell of width wCell with its top at yTSup. Left and right placements keep
  ''' a 1-pixel gap to the cell edges.
  ''' </summary>
  Public Sub DisplayOneCell(ByVal MyGr As System.Drawing.Graphics,
                            ByVal wCell As Single, ByVal xLeft As Single, ByVal yTSup As Single,
                            ByVal Text As String,
                            ByVal CleHPos As PositionTexteInCell, ByVal MyFont As Font)
    Dim xcell As Single
    Dim lngText As Single
    Dim xtext As Single
    Dim ytext As Single
    Dim yHeight As Single
    xcell = xLeft
    lngText = MyGr.MeasureString(Text, MyFont).Width
    ytext = yTSup
    Select Case CleHPos
      Case PositionTexteInCell.Centre
        xtext = xcell + wCell / 2 - lngText / 2
      Case PositionTexteInCell.Droite
        ' Right alignment ends the text 1 pixel before the cell's right edge.
        xtext = xcell + wCell - 1 - lngText
      Case PositionTexteInCell.Gauche
        xtext = xcell + 1
    End Select

    ' The text is drawn at yTSup as given. The overload below computes that value for multi-line
    ' cells.
    MyGr.DrawString(Text, MyFont, New SolidBrush(Color.Black), xtext, ytext)

  End Sub
  ''' <summary>
  ''' Places the text on line iLCell (counted from 1) of a cell split into nbLCell equal lines,
  ''' centred vertically on that line. nbLCell must be positive.
  ''' </summary>
  Public Sub DisplayOneCell(ByVal MyGr As System.Drawing.Graphics,
                            ByVal wCell As Single, ByVal xLeft As Single, ByVal yTop As Single, ByVal hCell As Single,
                            ByVal nbLCell As Integer, ByVal iLCell As Integer,
                            ByVal Text As String,
                            ByVal CleHPos As PositionTexteInCell, ByVal MyFont As Font)

    Dim yTSup As Single
    Dim hText As Single = 0
    Dim hDraw As Single

    ' hDraw is the height of one line. Example: hCell 60 and nbLCell 3 give 20.
    hDraw = hCell / nbLCell
    hText = MyGr.MeasureString("X", MyFont).Height
    yTSup = yTop + (hDraw - hText) / 2 + (iLCell - 1) * hDraw
    DisplayOneCell(MyGr, wCell, xLeft, yTSup, Text, CleHPos, MyFont)
  End Sub

  ''' <summary>
  ''' Dessine le cadre de la zone graphique concernée
  ''' </summary>
  '''
  ''' <remarks>
  ''' </remarks>
  Public Sub DrawCadreAxe(ByVal MyGr As System.Drawing.Graphics, ByVal MyParAff As struc_Affichage, ByVal xMin As Double, ByVal xMax As Double, ByVal yMin As Double, ByVal yMax As Double, ByVal UPrim As Double, ByVal Options As struc_OptionsDessin, ByVal MyFont As Font)
    ' Draws the axes, ticks, values, frame and dashed grid of a plot. xMin..xMax is the horizontal
    ' world range, yMin..yMax the vertical one, and UPrim the tick step, all turned into pixels
    ' through MyParAff.
    Dim nb As Integer
    ' Tick length is 1/50 of the horizontal world range.
    Dim LngAxeClasses As Double = (xMax - xMin) / 50
    Dim LngMax As Single
    Dim nbPos As Integer, nbNeg As Integer
    Dim SensInt As Single
    Dim Texte As String
    Dim alignH As HorizontalAlignment
    Dim Crayon As Pen
    Dim lngC, Decal As Single

    ' Count of whole steps above and below zero. Example: yMax 60, yMin -20 and UPrim 20 give
    ' nbPos 3 and nbNeg 1.
    nbPos = Math.Floor(yMax / UPrim)
    nbNeg = Math.Floor(Math.Abs(yMin) / UPrim)
    SensInt = 1
    'Définition de la position des axes
    If Options.lAxe = True Then
      AddLigne(MyGr, xMin, yMin, xMin, yMax, MyParAff)
      AddLigne(MyGr, xMin, 0, xMax, 0, MyParAff)
    End If

    ' With lExterieur, ticks point left of the axis and values are right-aligned against it, so
    ' both sit outside the plot. Otherwise both lie inside.
    If Options.lExterieur = True Then
      SensInt = -1
    Else
      SensInt = 1
    End If
    'Définition des étiquettes
    If Options.lEtiquette = True Then
      ' The sign of the tick length sets its direction. Values and frame offsets below use the
      ' same signed length.
      LngAxeClasses = SensInt * (xMax - xMin) / 50

      ' Ticks run from 0 up to nbPos steps. In the example these are at 0, 20, 40 and 60.
      For nb = 0 To nbPos
        AddLigne(MyGr, xMin, nb * UPrim, xMin + LngAxeClasses, nb * UPrim, MyParAff)
      Next
      If nbNeg > 0 Then
        For nb = 1 To nbNeg
          AddLigne(MyGr, xMin, -nb * UPrim, xMin + LngAxeClasses, -nb * UPrim, MyParAff)
        Next
      End If
      ' An extra tick marks yMin, which is a whole number of steps below zero when it comes from
      ' DrawMultiGrapheNewResults.
      If nbNeg > 0 Then
        AddLigne(MyGr, xMin, yMin, xMin + LngAxeClasses, yMin, MyParAff)
      End If
    Else
      LngAxeClasses = 0
    End If

    LngMax = 0
    lngC = 0

    ' Values are drawn for each positive step from the first upward, anchored at the tick end and
    ' vertically centred on the tick.
    If Options.lValeursAxe = True Then
      If Options.lExterieur = True Then
        alignH = HorizontalAlignment.Right
      Else
        alignH = HorizontalAlignment.Left
      End If
      'Remplisage des valeurs d'axes
      For nb = 1 To nbPos
        AddTexte(MyGr, Brushes.Black, (nb * UPrim).ToString, MyFont, xMin + LngAxeClasses, nb * UPrim, MyParAff, alignH, VerticalAlignement.Middle)
      Next
      ' The top value is measured in world units (pixel width divided by CRed), so the inside
      ' frame's top line can start after it.
      If nbPos > 0 Then
        Texte = (nbPos * UPrim).ToString
        AddTexte(MyGr, Brushes.Black, Texte, MyFont, xMin + LngAxeClasses, nbPos * UPrim, MyParAff, alignH, VerticalAlignement.Middle)
        lngC = MyGr.MeasureString(Texte, MyFont).Width / MyParAff.CRed
      End If
    End If
    ' Below zero, ticks and values are drawn from 0 down to nbNeg steps. LngMax keeps the width of
    ' the lowest value for the bottom frame line.
    If nbNeg > 0 Then
      For nb = 0 To nbNeg
        AddLigne(MyGr, xMin, -nb * UPrim, xMin + LngAxeClasses, -nb * UPrim, MyParAff)
        AddTexte(MyGr, Brushes.Black, (-nb * UPrim).ToString, MyFont, xMin + LngAxeClasses, -nb * UPrim, MyParAff, alignH, VerticalAlignement.Middle)
      Next
      LngMax = MyGr.MeasureString((-nbNeg * UPrim).ToString, MyFont).Width / MyParAff.CRed
    End If

    'TRACAGE du cadre
    If Options.lCadre = True Then
      ' Outside layout: the frame adds right, top and bottom lines, and the left side is the
      ' vertical axis.
      If Options.lExterieur = True Then
        AddLigne(MyGr, xMax, yMin, xMax, yMax, MyParAff)
        AddLigne(MyGr, xMin, yMax, xMax, yMax, MyParAff)
        AddLigne(MyGr, xMin, yMin, xMax, yMin, MyParAff)
      Else
        AddLigne(MyGr, xMax, yMin, xMax, yMax, MyParAff)
        ' Inside layout: the top line starts after the top value plus 5%, so it does not cross the
        ' label.
        AddLigne(MyGr, xMin + LngAxeClasses + lngC * 1.05, yMax, xMax, yMax, MyParAff)
        If nbNeg > 0 Then
          ' The bottom line is shortened the same way only when there is a negative value label to
          ' avoid.
          AddLigne(MyGr, xMin + LngAxeClasses + LngMax * 1.05, yMin, xMax, yMin, MyParAff)
        Else
          AddLigne(MyGr, xMin, yMin, xMax, yMin, MyParAff)
        End If
      End If
    End If

    ' The dashed grid is drawn at the inner positive steps only (1 to nbPos - 1), because the top
    ' step coincides with the frame. Below zero it is drawn from 0 down.
    If Options.lQuadrillage = True Then
      Crayon = New Pen(Color.Black, 0.8)
      Crayon.DashStyle = Drawing2D.DashStyle.Dash
      For nb = 1 To nbPos - 1
        Decal = xMin + LngAxeClasses
        ' When the values are drawn inside, each grid line starts after its own value so the
        ' dashes do not run through the text.
        If Options.lValeursAxe = True And Options.lExterieur = False Then
          lngC = MyGr.MeasureString((nb * UPrim).ToString, MyFont).Width / MyParAff.CRed

        Else
          lngC = 0
        End If
        AddLigne(MyGr, Crayon, Decal + lngC, nb * UPrim, xMax, nb * UPrim, MyParAff)
      Next
      If nbNeg > 0 Then
        For nb = 0 To nbNeg
          Decal = xMin + LngAxeClasses
          If Options.lValeursAxe = True And Options.lExterieur = False Then
            lngC = MyGr.MeasureString((-nb * UPrim).ToString, MyFont).Width / MyParAff.CRed
          Else
            lngC = 0
          End If
          AddLigne(MyGr, Crayon, Decal + lngC, -nb * UPrim, xMax, -nb * UPrim, MyParAff)
        Next
      End If
      Crayon.Dispose()
    End If

  End Sub

#Region "Primitives"
  ''' <summary>
  ''' Vertical anchor of a text, used by RectangleTexte: Top hangs the text below the anchor point,
  ''' Middle centres it on the point, and Bottom stands it on top of the point.
  ''' </summary>
  Public Enum VerticalAlignement
    Top
    Middle
    Bottom
  End Enum

  ''' <summary>
  ''' Maps the world box [xMin, xMin + dx] x [yMin, yMin + dy] into the screen box of wEcran x hEcran
  ''' pixels at (xLeft, yTop), y growing upward. A margin is kept on each side: 10% on the left for
  ''' the axis values, 4% on the right and 3% at top and bottom for the value labels.
  ''' </summary>
  Public Sub ParametresAffichage(ByRef P As struc_Affichage, ByVal xMin As Double, ByVal yMin As Double, ByVal dx As Double, ByVal dy As Double, _
                                 ByVal wEcran As Double, ByVal hEcran As Double, ByVal xLeft As Double, ByVal yTop As Double)
    ' The world minimums are kept so that xEcran and yEcran measure from the bottom-left of the
    ' world box.
    P.XpMin = xMin
    P.YpMin = yMin
    ' Pixels per world unit. Example: wEcran 600 and dx 160 give 0.86*600/160 = 3.225, and hEcran
    ' 300 and dy 80 give 0.94*300/80 = 3.525.
    P.CRed = 0.86 * wEcran / dx
    P.CRedY = 0.94 * hEcran / dy
    ' The screen origin is the bottom-left of the plotted area. With xLeft 0, yTop 0 and a 600 by
    ' 300 box, it is at (60, 291).
    P.uOri = xLeft + 0.1 * wEcran
    P.vOri = yTop + 0.97 * hEcran
  End Sub

  ''' <summary>
  ''' Turns a world x into a pixel column. With the example above, x 10 gives 60 + 10*3.225 = 92.25.
  ''' </summary>
  Public Function xEcran(ByVal P As struc_Affichage, ByVal x As Double) As Single
    Return P.uOri + (x - P.XpMin) * P.CRed
  End Function

  ''' <summary>
  ''' Screen y grows downward, so the world offset is subtracted. With yMin -20, the line y = 0
  ''' lands 20*3.525 = 70.5 pixels above vOri.
  ''' </summary>
  Public Function yEcran(ByVal P As struc_Affichage, ByVal y As Double) As Single
    Return P.vOri - (y - P.YpMin) * P.CRedY
  End Function

  ''' <summary>
  ''' Black line between two world points.
  ''' </summary>
  Public Sub AddLigne(ByVal MyGr As System.Drawing.Graphics, ByVal x1 As Double, ByVal y1 As Double, ByVal x2 As Double, ByVal y2 As Double, ByVal P As struc_Affichage)
    AddLigne(MyGr, Pens.Black, x1, y1, x2, y2, P)
  End Sub

  ''' <summary>
  ''' Both ends pass through the same struc_Affichage, so lines, texts and rectangles from one call
  ''' share a single mapping.
  ''' </summary>
  Public Sub AddLigne(ByVal MyGr As System.Drawing.Graphics, ByVal Crayon As Pen, ByVal x1 As Double, ByVal y1 As Double, ByVal x2 As Double, ByVal y2 As Double, ByVal P As struc_Affichage)
    MyGr.DrawLine(Crayon, xEcran(P, x1), yEcran(P, y1), xEcran(P, x2), yEcran(P, y2))
  End Sub

  ''' <summary>
  ''' The point (x, y) is the anchor of the text: alignH tells which side of the text it is on
  ''' (Left: the text starts there), alignV likewise (Bottom: the text stands above it).
  ''' </summary>
  Private Function RectangleTexte(ByVal MyGr As System.Drawing.Graphics, ByVal Texte As String, ByVal MyFont As Font, ByVal x As Double, ByVal y As Double, ByVal P As struc_Affichage, _
                                 ByVal alignH As HorizontalAlignment, ByVal alignV As VerticalAlignement) As RectangleF
    ' The text is measured on the target Graphics, so the box fits the font and resolution used to
    ' draw it.
    Dim Sz As SizeF = MyGr.MeasureString(Texte, MyFont)
    Dim xT As Single = xEcran(P, x), yT As Single = yEcran(P, y)
    ' Left and Top need no shift, because the anchor is already the box's top-left corner.
    If alignH = HorizontalAlignment.Right Then xT -= Sz.Width
    If alignH = HorizontalAlignment.Center Then xT -= Sz.Width / 2
    ' Moving up by the full height makes the text end at the anchor. Bottom therefore places a
    ' label above a point.
    If alignV = VerticalAlignement.Bottom Then yT -= Sz.Height
    If alignV = VerticalAlignement.Middle Then yT -= Sz.Height / 2
    Return New RectangleF(xT, yT, Sz.Width, Sz.Height)
  End Function

  ''' <summary>
  ''' Draws the text at the top-left of the box computed by RectangleTexte, so the alignment rules
  ''' of that function apply.
  ''' </summary>
  Public Sub AddTexte(ByVal MyGr As System.Drawing.Graphics, ByVal Pinceau As Brush, ByVal Texte As String, ByVal MyFont As Font, ByVal x As Double, ByVal y As Double, ByVal P As struc_Affichage, _
                      ByVal alignH As HorizontalAlignment, ByVal alignV As VerticalAlignement)
    MyGr.DrawString(Texte, MyFont, Pinceau, RectangleTexte(MyGr, Texte, MyFont, x, y, P, alignH, alignV).Location)
  End Sub

  ''' <summary>
  ''' Boxed label: the background and border are sized exactly to the measured text and drawn before
  ''' it, so the text stays readable over bars and grid lines.
  ''' </summary>
  Public Sub AddTexteFond(ByVal MyGr As System.Drawing.Graphics, ByVal Pinceau As Brush, ByVal Texte As String, ByVal MyFont As Font, ByVal x As Double, ByVal y As Double, ByVal P As struc_Affichage, _
                          ByVal alignH As HorizontalAlignment, ByVal alignV As VerticalAlignement, ByVal Fond As Brush, ByVal Cadre As Pen)
    Dim R As RectangleF = RectangleTexte(MyGr, Texte, MyFont, x, y, P, alignH, alignV)
    MyGr.FillRectangle(Fond, R)
    MyGr.DrawRectangle(Cadre, R.X, R.Y, R.Width, R.Height)
    MyGr.DrawString(Texte, MyFont, Pinceau, R.Location)
  End Sub

  ''' <summary>
  ''' The corners may come in any order (a negative bar gives y2 &lt; y1).
  ''' </summary>
  Public Sub AddRectanglePlein(ByVal MyGr As System.Drawing.Graphics, ByVal Couleur As Color, ByVal x1 As Double, ByVal y1 As Double, ByVal x2 As Double, ByVal y2 As Double, _
                               ByVal P As struc_Affichage, ByVal lBordure As Boolean)
    ' Both corners are turned into pixels before the minimum and absolute size are taken, because
    ' the y axis flips and a negative bar has its world top below its base.
    Dim xa As Single = Math.Min(xEcran(P, x1), xEcran(P, x2)), ya As Single = Math.Min(yEcran(P, y1), yEcran(P, y2))
    Dim w As Single = Math.Abs(xEcran(P, x2) - xEcran(P, x1)), h As Single = Math.Abs(yEcran(P, y2) - yEcran(P, y1))
    ' The brush is released as soon as the fill is done. The optional border uses the shared black
    ' pen.
    Using Pinceau As New SolidBrush(Couleur)
      MyGr.FillRectangle(Pinceau, xa, ya, w, h)
    End Using
    If lBordure Then MyGr.DrawRectangle(Pens.Black, xa, ya, w, h)
  End Sub
#End Region

  ''' <summary>
  ''' Draws one legend entry: a filled, outlined square of side sQrDim and its text Decalage pixels
  ''' to the right, vertically centred on the square.
  ''' </summary>
  Private Sub DrawSquareColor(ByVal MyGr As System.Drawing.Graphics, ByVal MyColor As System.Drawing.Color, ByVal xLeft As Single, ByVal yTop As Single, ByVal sQrDim As Single, ByVal Decalage As Single, ByVal Legende As String, ByVal MyFont As Font)
    Dim hLeg As Single, yLeg As Single

    MyGr.FillRectangle(New SolidBrush(MyColor), xLeft, yTop, sQrDim, sQrDim)
    MyGr.DrawRectangle(Pens.Black, xLeft, yTop, sQrDim, sQrDim)
    hLeg = MyGr.MeasureString(Legende, MyFont).Height
    ' Centring the text height on the square keeps the square and the text aligned for any font
    ' size.
    yLeg = yTop + (sQrDim - hLeg) / 2
    MyGr.DrawString(Legende, MyFont, New SolidBrush(Color.Black), xLeft + sQrDim + Decalage, yLeg)
  End Sub
  ''' <summary>
  ''' Builds the colour-to-text map of the legend from every phase's category list, with each
  ''' category taken once.
  ''' </summary>
  Private Sub InitialiseTextsLegende(ByVal IndCatAff() As List(Of Enu_CategorieAffichage), ByRef Legendes As Dictionary(Of Color, String))
    Dim ik1, ik2 As Integer

    Dim lValues As List(Of Enu_CategorieAffichage)
    lValues = New List(Of Enu_CategorieAffichage)
    lValues.Clear()
    ' The map is cleared first, so repeated calls with the same dictionary do not accumulate
    ' entries.
    Legendes.Clear()


    For ik1 = 0 To IndCatAff.Count - 1
      For ik2 = 0 To IndCatAff(ik1).Count - 1
        ' lValues remembers the categories already handled, because a category such as Transport
        ' appears in several phase lists.
        If lValues.Contains(IndCatAff(ik1)(ik2)) = False Then
          lValues.Add(IndCatAff(ik1)(ik2))
          Select Case IndCatAff(ik1)(ik2)
            Case Enu_CategorieAffichage.AcierBeams
              ' The map is keyed by colour, so two different categories with the same colour in
              ' these lists would make Add throw. The shown lists never combine BetonStructure
              ' with BridgeBetonStructure, which share a colour.
              Legendes.Add(ClrAffAcierBeams, strResSteelBeams)
            Case Enu_CategorieAffichage.AcierColumns
              Legendes.Add(ClrAffAcierColumns, strResSteelColumns)
            ' The building and bridge reinforcement categories share one colour and one text. Only
            ' one of them appears in a given chart's lists.
            Case Enu_CategorieAffichage.AcierReinforcement, Enu_CategorieAffichage.BridgeAcierReinforcement
              Legendes.Add(ClrAffAcierReinforcement, strResSteelReinforcement)
            Case Enu_CategorieAffichage.AcierSheets
              Legendes.Add(ClrAffAcierSheets, strResSteelSheet)
            Case Enu_CategorieAffichage.AcierStudsAndBolts
              Legendes.Add(ClrAffAcierStudsAndBolts, strResSteelStudsAndBolts)
            Case Enu_CategorieAffichage.BetonFloors
              Legendes.Add(ClrAffBetonFloors, strResConcreteFloor)
            Case Enu_CategorieAffichage.BetonStructure
              Legendes.Add(ClrAffBetonStructure, strResConcreteStructure)
            Case Enu_CategorieAffichage.AcierOthers
              Legendes.Add(ClrAffAcierOthers, strResSteelPlates)
            Case Enu_CategorieAffichage.WoodBeams
              Legendes.Add(ClrAffWoodBeams, strResWoodBeams)
            Case Enu_CategorieAffichage.WoodColumns
              Legendes.Add(ClrAffWoodColumns, strResWoodColumns)
            Case Enu_CategorieAffichage.Transport
              Legendes.Add(ClrAffTransport, strResTransport)
            ' Bridge concrete reuses the building concrete colour and text.
            Case Enu_CategorieAffichage.BridgeBetonStructure
              Legendes.Add(ClrAffBetonStructure, strResConcreteStructure)
            Case Enu_CategorieAffichage.BridgeAcierProfiles
              Legendes.Add(ClrAffAcierProfiles, strResSteelProfiles)
            Case Enu_CategorieAffichage.BridgeAcierStuds
              Legendes.Add(ClrAffAcierStuds, strResSteelStuds)
            Case Enu_CategorieAffichage.BridgeAcierORebar
              Legendes.Add(ClrAffAcierORebar, strResSteelORebar)
            Case Enu_CategorieAffichage.BridgeAcierOSections
              Legendes.Add(ClrAffAcierOSections, strResSteelOSections)
            Case Enu_CategorieAffichage.BridgeAcierPlates
              Legendes.Add(ClrAffAcierPlates, strResSteelPlates)
            Case Enu_CategorieAffichage.Macrocomponent
              Legendes.Add(ClrAffMacrocomponent, strResMacroComponent)
            Case Enu_CategorieAffichage.UsePhaseHeating
              Legendes.Add(ClrAffUsePhaseHeating, strResUsePhaseHeating)
            Case Enu_CategorieAffichage.UsePhaseCooling
              Legendes.Add(ClrAffUsePhaseCooling, strResUsePhaseCooling)
            Case Enu_CategorieAffichage.UsePhaseDHW
              Legendes.Add(ClrAffUsePhaseDHW, strResUsePhaseDHW)

          End Select

        End If

      Next ik2
    Next ik1
  End Sub
  ''' <summary>
  ''' Lays out the legend in columns inside the band of height hZone starting at yTop, drawing at
  ''' most as many columns as fit in sWI. Entries that do not fit are not drawn.
  ''' </summary>
  Private Sub DrawLegendeBarCharts(ByVal MyGr As System.Drawing.Graphics, ByVal sWI As Single, ByVal sHI As Single, ByVal xLeft As Single, ByVal yTop As Single, ByVal hZone As Single, ByVal MyFont As Font, ByVal IndCatAff() As List(Of Enu_CategorieAffichage), ByVal ClrCategorie As Dictionary(Of Enu_CategorieAffichage, Color))
    Dim nb1 As Integer, nbLegend As Integer, nbLwLegend As Integer, nbClVSLegend As Integer
    Dim Legendes As New Dictionary(Of Color, String)
    Dim widthMax As Single
    Dim iVS As Integer, iHS As Integer
    Dim widthLegendeColor As Single, xLegb, yLegb As Single
    Dim xLeg, yLeg As Single
    Dim yLeg_ As Single

    yLeg_ = yTop
    widthMax = 0
    ' The map is filled in the order the categories first appear in the phase lists, and the
    ' legend is drawn in enumeration order.
    InitialiseTextsLegende(IndCatAff, Legendes)

    For Each ValI In Legendes
      widthMax = Math.Max(widthMax, MyGr.MeasureString(ValI.Value, MyFont).Width)
    Next
    ' Column width is the widest text plus one row pitch plus 30 pixels of spacing.
    widthLegendeColor = widthMax + KAVA * 15 + 30
    ' Number of rows that fit, one row every KAVA * 15 pixels. With KAVA 1.2 and hZone 80 this is
    ' floor(80 / 18) = 4. hZone must hold at least one row, or the column count below divides by
    ' zero rows.
    nbClVSLegend = Math.Floor(hZone / (KAVA * 15))
    ' At most this many columns are allowed. Widest text 100 gives a width of 148, and sWI 600
    ' gives floor(4.05) + 1 = 5.
    nbLegend = Math.Floor(sWI / widthLegendeColor) + 1
    ' Example: hZone 80 and KAVA 1 give 5 rows, and 12 entries give ceiling(12 / 5) = 3 columns.
    nbLwLegend = Math.Ceiling(Legendes.Count / nbClVSLegend)
    ' The columns used are the ones needed, capped by the ones allowed. With 10 entries in 4 rows,
    ' 3 are needed and 3 are used.
    nb1 = Math.Min(nbLwLegend, nbLegend)
    iVS = 0
    iHS = 0
    ' The block is centred horizontally, with the trailing 30-pixel gap of the last column
    ' removed. Example: (600 - (3*148 - 30)) / 2 = 93.
    xLegb = (sWI - (nb1 * (widthLegendeColor) - 30)) / 2
    ' The rows are centred vertically in the band, with half the extra pitch over the 15-pixel
    ' square added. Example: 1.5 + (80 - 72) / 2 = 5.5 pixels below yTop.
    yLegb = yTop + ((KAVA - 1) / 2 * 15) + ((hZone - (nbClVSLegend * KAVA * 15)) / 2)
    For Each ValI In Legendes
      ' Once every allowed column is full, the remaining entries are skipped.
      If iHS < nb1 Then
        xLeg = xLegb + iHS * widthLegendeColor
        yLeg = yLegb + iVS * KAVA * 15
        DrawSquareColor(MyGr, ValI.Key, xLeft + xLeg, yLeg, 15, 5, ValI.Value, MyFont)
        iVS = iVS + 1
        ' Entries fill a column top to bottom before moving to the next column.
        If iVS >= nbClVSLegend Then
          iVS = 0
          iHS = iHS + 1
        End If
      End If

    Next

  End Sub
#End Region


#Region "Utilities"
  ''' <summary>
  ''' Maps each category of one list to its bar colour. The dictionary is cleared first, so it holds
  ''' only this list's categories afterwards.
  ''' </summary>
  Private Sub InitialiseColorResults(ByVal IndCatAff As List(Of Enu_CategorieAffichage), ByRef ClrRes As Dictionary(Of Enu_CategorieAffichage, Color))
    Dim ik As Integer
    ' Clearing also means that each call replaces the colours left by the previous one.
    ClrRes.Clear()

    For ik = 0 To IndCatAff.Count - 1
      ' Yellow is the fallback. A category not named below keeps it, while every named one is
      ' overwritten with its ClrAff colour.
      ClrRes.Add(IndCatAff(ik), Color.Yellow)
      Select Case IndCatAff(ik)
        Case Enu_CategorieAffichage.AcierBeams
          ClrRes(Enu_CategorieAffichage.AcierBeams) = ClrAffAcierBeams
        Case Enu_CategorieAffichage.AcierColumns
          ClrRes(Enu_CategorieAffichage.AcierColumns) = ClrAffAcierColumns
        Case Enu_CategorieAffichage.AcierReinforcement
          ClrRes(Enu_CategorieAffichage.AcierReinforcement) = ClrAffAcierReinforcement
        Case Enu_CategorieAffichage.AcierSheets
          ClrRes(Enu_CategorieAffichage.AcierSheets) = ClrAffAcierSheets
        Case Enu_CategorieAffichage.AcierStudsAndBolts
          ClrRes(Enu_CategorieAffichage.AcierStudsAndBolts) = ClrAffAcierStudsAndBolts
        Case Enu_CategorieAffichage.AcierOthers
          ClrRes(Enu_CategorieAffichage.AcierOthers) = ClrAffAcierOthers
        Case Enu_CategorieAffichage.BetonFloors
          ClrRes(Enu_CategorieAffichage.BetonFloors) = ClrAffBetonFloors
        Case Enu_CategorieAffichage.BetonStructure
          ClrRes(Enu_CategorieAffichage.BetonStructure) = ClrAffBetonStructure
        Case Enu_CategorieAffichage.BridgeBetonStructure
          ClrRes(Enu_CategorieAffichage.BridgeBetonStructure) = ClrAffBetonStructure
        Case Enu_CategorieAffichage.BridgeAcierProfiles
          ClrRes(Enu_CategorieAffichage.BridgeAcierProfiles) = ClrAffAcierProfiles
        Case Enu_CategorieAffichage.BridgeAcierOSections
          ClrRes(Enu_CategorieAffichage.BridgeAcierOSections) = ClrAffAcierOSections
        Case Enu_CategorieAffichage.BridgeAcierStuds
          ClrRes(Enu_CategorieAffichage.BridgeAcierStuds) = ClrAffAcierStuds
        Case Enu_CategorieAffichage.BridgeAcierReinforcement
          ClrRes(Enu_CategorieAffichage.BridgeAcierReinforcement) = ClrAffAcierReinforcement
        Case Enu_CategorieAffichage.BridgeAcierPlates
          ClrRes(Enu_CategorieAffichage.BridgeAcierPlates) = ClrAffAcierPlates
        Case Enu_CategorieAffichage.BridgeAcierORebar
          ClrRes(Enu_CategorieAffichage.BridgeAcierORebar) = ClrAffAcierORebar
        Case Enu_CategorieAffichage.WoodBeams
          ClrRes(Enu_CategorieAffichage.WoodBeams) = ClrAffWoodBeams
        Case Enu_CategorieAffichage.WoodColumns
          ClrRes(Enu_CategorieAffichage.WoodColumns) = ClrAffWoodColumns
        Case Enu_CategorieAffichage.Transport
          ClrRes(Enu_CategorieAffichage.Transport) = ClrAffTransport
        Case Enu_CategorieAffichage.Macrocomponent
          ClrRes(Enu_CategorieAffichage.Macrocomponent) = ClrAffMacrocomponent
        Case Enu_CategorieAffichage.UsePhaseHeating
          ClrRes(Enu_CategorieAffichage.UsePhaseHeating) = ClrAffUsePhaseHeating
        Case Enu_CategorieAffichage.UsePhaseCooling
          ClrRes(Enu_CategorieAffichage.UsePhaseCooling) = ClrAffUsePhaseCooling
        Case Enu_CategorieAffichage.UsePhaseDHW
          ClrRes(Enu_CategorieAffichage.UsePhaseDHW) = ClrAffUsePhaseDHW
      End Select
    Next

  End Sub
  ''' <summary>
  ''' Initialise les variables concernant les impacts et les categories d'affichage associees pour le graphique actuel
  ''' </summary>
  ''' <param name="Empreinte"></param>
  ''' <param name="indphase"></param>
  ''' <param name="IndCatAff"></param>
  ''' <remarks></remarks>
  Public Sub InitialiseImpactAffichage(ByRef Empreinte As Dictionary(Of Enu_TypeImpact, Dictionary(Of Enu_Phase, Dictionary(Of Enu_CategorieAffichage, Double)))(),
                                       ByRef IndPhase As List(Of Enu_Phase),
                                       ByRef IndCatAff() As List(Of Enu_CategorieAffichage))
    ' Structure 0 sets the chart type for both solutions. For any type other than Bridge or
    ' Building, the arguments are left unchanged.
    Select Case tabStructures(0).Type
      Case Enu_TypeStructure.Bridge
        InitialiseImpactAffichageNewPont(Empreinte, IndPhase, IndCatAff)
      Case Enu_TypeStructure.Building
        InitialiseImpactAffichageNewBatiment(Empreinte, IndPhase, IndCatAff)
    End Select
  End Sub
  ''' <summary>
  ''' Bridge layout: five phases (no use-phase module), with the same eight categories in each
  ''' phase's list, then the values.
  ''' </summary>
  Private Sub InitialiseImpactAffichageNewPont(ByRef Empreinte As Dictionary(Of Enu_TypeImpact, Dictionary(Of Enu_Phase, Dictionary(Of Enu_CategorieAffichage, Double)))(),
                                       ByRef IndPhase As List(Of Enu_Phase),
                                       ByRef IndCatAff() As List(Of Enu_CategorieAffichage))

    Dim nb As Integer
    '1. Liste de valeurs pour Barcharts
    IndPhase.Clear()
    IndPhase.Add(Enu_Phase.ModuleA)
    IndPhase.Add(Enu_Phase.ModuleC)
    IndPhase.Add(Enu_Phase.ModuleD)

    IndPhase.Add(Enu_Phase.TotalAtoC)
    IndPhase.Add(Enu_Phase.TotalAtoD)


    ' Lists 0 to 4 are refilled, and list 5 is not touched. The callers loop only over the five
    ' phases in IndPhase.
    For nb = 0 To 4
      IndCatAff(nb).Clear()
      IndCatAff(nb).Add(Enu_CategorieAffichage.BridgeAcierProfiles)
      IndCatAff(nb).Add(Enu_CategorieAffichage.BridgeAcierStuds)
      IndCatAff(nb).Add(Enu_CategorieAffichage.BridgeAcierPlates)
      IndCatAff(nb).Add(Enu_CategorieAffichage.BridgeBetonStructure)
      IndCatAff(nb).Add(Enu_CategorieAffichage.BridgeAcierReinforcement)
      IndCatAff(nb).Add(Enu_CategorieAffichage.BridgeAcierOSections)
      IndCatAff(nb).Add(Enu_CategorieAffichage.BridgeAcierORebar)
      IndCatAff(nb).Add(Enu_CategorieAffichage.Transport)
    Next nb
    ' The value builder pairs these list entries with result fields by position, so the category
    ' order here must match the field order there.
    InitialiseNewEmpreintesBridge(Empreinte, IndPhase, IndCatAff)
  End Sub

  ''' <summary>
  ''' Building layout: six phases. Material phases get 12 categories in expert mode (adding cast
  ''' concrete and both wood categories) or 9 otherwise. Module B gets the three use-phase
  ''' categories, and the two totals get the material categories plus the use phase.
  ''' </summary>
  Private Sub InitialiseImpactAffichageNewBatiment(ByRef Empreinte As Dictionary(Of Enu_TypeImpact, Dictionary(Of Enu_Phase, Dictionary(Of Enu_CategorieAffichage, Double)))(),
                                       ByRef IndPhase As List(Of Enu_Phase),
                                       ByRef IndCatAff() As List(Of Enu_CategorieAffichage))

    '1. Liste de valeurs pour Barcharts
    IndPhase.Clear()
    IndPhase.Add(Enu_Phase.ModuleA)
    IndPhase.Add(Enu_Phase.ModuleB)
    IndPhase.Add(Enu_Phase.ModuleC)
    IndPhase.Add(Enu_Phase.ModuleD)

    IndPhase.Add(Enu_Phase.TotalAtoC)
    IndPhase.Add(Enu_Phase.TotalAtoD)

    ' Each list is cleared before refilling, because the caller reuses the same lists.
    IndCatAff(0).Clear()
    ' InfoLogiciel.lExpert is also read in InitialiseNewEmpreintes, and both must see the same
    ' value or the positional pairing breaks.
    If InfoLogiciel.lExpert Then
      IndCatAff(0).Add(Enu_CategorieAffichage.BetonFloors)
      IndCatAff(0).Add(Enu_CategorieAffichage.AcierSheets)
      IndCatAff(0).Add(Enu_CategorieAffichage.BetonStructure)
      IndCatAff(0).Add(Enu_CategorieAffichage.AcierReinforcement)
      IndCatAff(0).Add(Enu_CategorieAffichage.AcierBeams)
      IndCatAff(0).Add(Enu_CategorieAffichage.AcierColumns)
      IndCatAff(0).Add(Enu_CategorieAffichage.AcierStudsAndBolts)
      IndCatAff(0).Add(Enu_CategorieAffichage.AcierOthers)
      IndCatAff(0).Add(Enu_CategorieAffichage.WoodBeams)
      IndCatAff(0).Add(Enu_CategorieAffichage.WoodColumns)
      IndCatAff(0).Add(Enu_CategorieAffichage.Transport)
      IndCatAff(0).Add(Enu_CategorieAffichage.Macrocomponent)
    Else

      IndCatAff(0).Add(Enu_CategorieAffichage.BetonFloors)
      IndCatAff(0).Add(Enu_CategorieAffichage.AcierSheets)
      IndCatAff(0).Add(Enu_CategorieAffichage.AcierReinforcement)
      IndCatAff(0).Add(Enu_CategorieAffichage.AcierBeams)
      IndCatAff(0).Add(Enu_CategorieAffichage.AcierColumns)
      IndCatAff(0).Add(Enu_CategorieAffichage.AcierStudsAndBolts)
      IndCatAff(0).Add(Enu_CategorieAffichage.AcierOthers)
      IndCatAff(0).Add(Enu_CategorieAffichage.Transport)
      IndCatAff(0).Add(Enu_CategorieAffichage.Macrocomponent)
    End If

    ' Module B lists only heating, cooling and domestic hot water. Its values are taken from
    ' structure 0.
    IndCatAff(1).Clear()
    IndCatAff(1).Add(Enu_CategorieAffichage.UsePhaseHeating)
    IndCatAff(1).Add(Enu_CategorieAffichage.UsePhaseCooling)
    IndCatAff(1).Add(Enu_CategorieAffichage.UsePhaseDHW)

    IndCatAff(2).Clear()
    If InfoLogiciel.lExpert Then
      IndCatAff(2).Add(Enu_CategorieAffichage.BetonFloors)
      IndCatAff(2).Add(Enu_CategorieAffichage.AcierSheets)
      IndCatAff(2).Add(Enu_CategorieAffichage.BetonStructure)
      IndCatAff(2).Add(Enu_CategorieAffichage.AcierReinforcement)
      IndCatAff(2).Add(Enu_CategorieAffichage.AcierBeams)
      IndCatAff(2).Add(Enu_CategorieAffichage.AcierColumns)
      IndCatAff(2).Add(Enu_CategorieAffichage.AcierStudsAndBolts)
      IndCatAff(2).Add(Enu_CategorieAffichage.AcierOthers)
      IndCatAff(2).Add(Enu_CategorieAffichage.WoodBeams)
      IndCatAff(2).Add(Enu_CategorieAffichage.WoodColumns)
      IndCatAff(2).Add(Enu_CategorieAffichage.Transport)
      IndCatAff(2).Add(Enu_CategorieAffichage.Macrocomponent)
    Else

      IndCatAff(2).Add(Enu_CategorieAffichage.BetonFloors)
      IndCatAff(2).Add(Enu_CategorieAffichage.AcierSheets)
      IndCatAff(2).Add(Enu_CategorieAffichage.AcierReinforcement)
      IndCatAff(2).Add(Enu_CategorieAffichage.AcierBeams)
      IndCatAff(2).Add(Enu_CategorieAffichage.AcierColumns)
      IndCatAff(2).Add(Enu_CategorieAffichage.AcierStudsAndBolts)
      IndCatAff(2).Add(Enu_CategorieAffichage.AcierOthers)
      IndCatAff(2).Add(Enu_CategorieAffichage.Transport)
      IndCatAff(2).Add(Enu_CategorieAffichage.Macrocomponent)
    End If

    IndCatAff(3).Clear()
    If InfoLogiciel.lExpert Then
      IndCatAff(3).Add(Enu_CategorieAffichage.BetonFloors)
      IndCatAff(3).Add(Enu_CategorieAffichage.AcierSheets)
      IndCatAff(3).Add(Enu_CategorieAffichage.BetonStructure)
      IndCatAff(3).Add(Enu_CategorieAffichage.AcierReinforcement)
      IndCatAff(3).Add(Enu_CategorieAffichage.AcierBeams)
      IndCatAff(3).Add(Enu_CategorieAffichage.AcierColumns)
      IndCatAff(3).Add(Enu_CategorieAffichage.AcierStudsAndBolts)
      IndCatAff(3).Add(Enu_CategorieAffichage.AcierOthers)
      IndCatAff(3).Add(Enu_CategorieAffichage.WoodBeams)
      IndCatAff(3).Add(Enu_CategorieAffichage.WoodColumns)
      IndCatAff(3).Add(Enu_CategorieAffichage.Transport)
      IndCatAff(3).Add(Enu_CategorieAffichage.Macrocomponent)
    Else

      IndCatAff(3).Add(Enu_CategorieAffichage.BetonFloors)
      IndCatAff(3).Add(Enu_CategorieAffichage.AcierSheets)
      IndCatAff(3).Add(Enu_CategorieAffichage.AcierReinforcement)
      IndCatAff(3).Add(Enu_CategorieAffichage.AcierBeams)
      IndCatAff(3).Add(Enu_CategorieAffichage.AcierColumns)
      IndCatAff(3).Add(Enu_CategorieAffichage.AcierStudsAndBolts)
      IndCatAff(3).Add(Enu_CategorieAffichage.AcierOthers)
      IndCatAff(3).Add(Enu_CategorieAffichage.Transport)
      IndCatAff(3).Add(Enu_CategorieAffichage.Macrocomponent)
    End If

    ' Totals A to C add the three use-phase categories after the material ones. In
    ' InitialiseNewEmpreintes they are entries 12 to 14 in expert mode and 9 to 11 otherwise.
    IndCatAff(4).Clear()
    If InfoLogiciel.lExpert Then
      IndCatAff(4).Add(Enu_CategorieAffichage.BetonFloors)
      IndCatAff(4).Add(Enu_CategorieAffichage.AcierSheets)
      IndCatAff(4).Add(Enu_CategorieAffichage.BetonStructure)
      IndCatAff(4).Add(Enu_CategorieAffichage.AcierReinforcement)
      IndCatAff(4).Add(Enu_CategorieAffichage.AcierBeams)
      IndCatAff(4).Add(Enu_CategorieAffichage.AcierColumns)
      IndCatAff(4).Add(Enu_CategorieAffichage.AcierStudsAndBolts)
      IndCatAff(4).Add(Enu_CategorieAffichage.AcierOthers)
      IndCatAff(4).Add(Enu_CategorieAffichage.WoodBeams)
      IndCatAff(4).Add(Enu_CategorieAffichage.WoodColumns)
      IndCatAff(4).Add(Enu_CategorieAffichage.Transport)
      IndCatAff(4).Add(Enu_CategorieAffichage.Macrocomponent)
      IndCatAff(4).Add(Enu_CategorieAffichage.UsePhaseHeating)
      IndCatAff(4).Add(Enu_CategorieAffichage.UsePhaseCooling)
      IndCatAff(4).Add(Enu_CategorieAffichage.UsePhaseDHW)
    Else

      IndCatAff(4).Add(Enu_CategorieAffichage.BetonFloors)
      IndCatAff(4).Add(Enu_CategorieAffichage.AcierSheets)
      IndCatAff(4).Add(Enu_CategorieAffichage.AcierReinforcement)
      IndCatAff(4).Add(Enu_CategorieAffichage.AcierBeams)
      IndCatAff(4).Add(Enu_CategorieAffichage.AcierColumns)
      IndCatAff(4).Add(Enu_CategorieAffichage.AcierStudsAndBolts)
      IndCatAff(4).Add(Enu_CategorieAffichage.AcierOthers)

      IndCatAff(4).Add(Enu_CategorieAffichage.Transport)
      IndCatAff(4).Add(Enu_CategorieAffichage.Macrocomponent)
      IndCatAff(4).Add(Enu_CategorieAffichage.UsePhaseHeating)
      IndCatAff(4).Add(Enu_CategorieAffichage.UsePhaseCooling)
      IndCatAff(4).Add(Enu_CategorieAffichage.UsePhaseDHW)
    End If

    ' The A-to-D list contains every category of the other five lists. DrawMultiGrapheNewResults
    ' depends on this when it keeps only the last list's colours.
    IndCatAff(5).Clear()
    If InfoLogiciel.lExpert Then
      IndCatAff(5).Add(Enu_CategorieAffichage.BetonFloors)
      IndCatAff(5).Add(Enu_CategorieAffichage.AcierSheets)

      IndCatAff(5).Add(Enu_CategorieAffichage.BetonStructure)
      IndCatAff(5).Add(Enu_CategorieAffichage.AcierReinforcement)
      IndCatAff(5).Add(Enu_CategorieAffichage.AcierBeams)
      IndCatAff(5).Add(Enu_CategorieAffichage.AcierColumns)
      IndCatAff(5).Add(Enu_CategorieAffichage.AcierStudsAndBolts)
      IndCatAff(5).Add(Enu_CategorieAffichage.AcierOthers)
      IndCatAff(5).Add(Enu_CategorieAffichage.WoodBeams)
      IndCatAff(5).Add(Enu_CategorieAffichage.WoodColumns)
      IndCatAff(5).Add(Enu_CategorieAffichage.Transport)
      IndCatAff(5).Add(Enu_CategorieAffichage.Macrocomponent)
      IndCatAff(5).Add(Enu_CategorieAffichage.UsePhaseHeating)
      IndCatAff(5).Add(Enu_CategorieAffichage.UsePhaseCooling)
      IndCatAff(5).Add(Enu_CategorieAffichage.UsePhaseDHW)
    Else

      IndCatAff(5).Add(Enu_CategorieAffichage.BetonFloors)
      IndCatAff(5).Add(Enu_CategorieAffichage.AcierSheets)
      IndCatAff(5).Add(Enu_CategorieAffichage.AcierReinforcement)
      IndCatAff(5).Add(Enu_CategorieAffichage.AcierBeams)
      IndCatAff(5).Add(Enu_CategorieAffichage.AcierColumns)
      IndCatAff(5).Add(Enu_CategorieAffichage.AcierStudsAndBolts)
      IndCatAff(5).Add(Enu_CategorieAffichage.AcierOthers)

      IndCatAff(5).Add(Enu_CategorieAffichage.Transport)
      IndCatAff(5).Add(Enu_CategorieAffichage.Macrocomponent)
      IndCatAff(5).Add(Enu_CategorieAffichage.UsePhaseHeating)
      IndCatAff(5).Add(Enu_CategorieAffichage.UsePhaseCooling)
      IndCatAff(5).Add(Enu_CategorieAffichage.UsePhaseDHW)
    End If

    ' The values are read in the same positions as the lists just built.
    InitialiseNewEmpreintes(Empreinte, IndPhase, IndCatAff)
  End Sub

  ''' <summary>
  ''' Fills, for each solution slot and each impact, a dictionary per phase from category to value,
  ''' reading the structure's result fields in the same order as the category lists.
  ''' </summary>
  Private Sub InitialiseNewEmpreintes(ByRef Empreinte As Dictionary(Of Enu_TypeImpact, Dictionary(Of Enu_Phase, Dictionary(Of Enu_CategorieAffichage, Double)))(), _
                                   ByVal IndPhase As List(Of Enu_Phase), _
                                   ByVal IndCatAff() As List(Of Enu_CategorieAffichage))

    Dim IndSol As Integer
    Dim IndImpact, TypeI As Enu_TypeImpact

    ' The slot count comes from the array (two in DrawMultiGrapheNewResults), so tabStructures
    ' must have entries 0 and 1 even when only one solution is shown.
    For IndSol = 0 To Empreinte.GetUpperBound(0)
      Empreinte(IndSol) = New Dictionary(Of Enu_TypeImpact, Dictionary(Of Enu_Phase, Dictionary(Of Enu_CategorieAffichage, Double)))
      ' TypeI is used only for its type, so the loop covers every Enu_TypeImpact value, including
      ' those the radial chart leaves out.
      For Each IndImpact In [Enum].GetValues(TypeI.GetType())
        Empreinte(IndSol).Add(IndImpact, New Dictionary(Of Enu_Phase, Dictionary(Of Enu_CategorieAffichage, Double)))

        ' GetImpact is called for each phase before its Res fields are read below, so the
        ' dictionaries hold values from this computation.
        tabStructures(IndSol).GetImpact(IndImpact, Enu_Phase.ModuleA)
        ' Module B is computed on structure 0 and copied to structure 1, so both solutions share
        ' the same use-phase results.
        tabStructures(0).GetImpact(IndImpact, Enu_Phase.ModuleB)
        tabStructures(1).ListImpact(IndImpact).ResModuleB = tabStructures(0).ListImpact(IndImpact).ResModuleB

        tabStructures(IndSol).GetImpact(IndImpact, Enu_Phase.ModuleC)
        tabStructures(IndSol).GetImpact(IndImpact, Enu_Phase.ModuleD)

        tabStructures(IndSol).GetImpact(IndImpact, Enu_Phase.TotalAtoC)
        tabStructures(IndSol).GetImpact(IndImpact, Enu_Phase.TotalAtoD)

        Empreinte(IndSol)(IndImpact).Add(Enu_Phase.ModuleA, New Dictionary(Of Enu_CategorieAffichage, Double))

        ' In expert mode entry 2 is cast concrete, and entries 8 and 9 are wood beams and columns.
        ' The non-expert branch shifts the later positions down accordingly.
        If InfoLogiciel.lExpert Then
          Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleA).Add(IndCatAff(0)(0), tabStructures(IndSol).ListImpact(IndImpact).ResModuleA.ConcreteFloors)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleA).Add(IndCatAff(0)(1), tabStructures(IndSol).ListImpact(IndImpact).ResModuleA.SteelSheets)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleA).Add(IndCatAff(0)(2), tabStructures(IndSol).ListImpact(IndImpact).ResModuleA.ConcreteStructure)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleA).Add(IndCatAff(0)(3), tabStructures(IndSol).ListImpact(IndImpact).ResModuleA.SteelReinforcement)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleA).Add(IndCatAff(0)(4), tabStructures(IndSol).ListImpact(IndImpact).ResModuleA.SteelBeams)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleA).Add(IndCatAff(0)(5), tabStructures(IndSol).ListImpact(IndImpact).ResModuleA.SteelColumns)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleA).Add(IndCatAff(0)(6), tabStructures(IndSol).ListImpact(IndImpact).ResModuleA.SteelStudsBolts)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleA).Add(IndCatAff(0)(7), tabStructures(IndSol).ListImpact(IndImpact).ResModuleA.PlateConnections)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleA).Add(IndCatAff(0)(8), tabStructures(IndSol).ListImpact(IndImpact).ResModuleA.WoodBeams)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleA).Add(IndCatAff(0)(9), tabStructures(IndSol).ListImpact(IndImpact).ResModuleA.WoodColumns)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleA).Add(IndCatAff(0)(10), tabStructures(IndSol).ListImpact(IndImpact).ResModuleA.Transport)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleA).Add(IndCatAff(0)(11), tabStructures(IndSol).ListImpact(IndImpact).ResModuleA.MacroComponent)

        Else
          Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleA).Add(IndCatAff(0)(0), tabStructures(IndSol).ListImpact(IndImpact).ResModuleA.ConcreteFloors)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleA).Add(IndCatAff(0)(1), tabStructures(IndSol).ListImpact(IndImpact).ResModuleA.SteelSheets)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleA).Add(IndCatAff(0)(2), tabStructures(IndSol).ListImpact(IndImpact).ResModuleA.SteelReinforcement)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleA).Add(IndCatAff(0)(3), tabStructures(IndSol).ListImpact(IndImpact).ResModuleA.SteelBeams)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleA).Add(IndCatAff(0)(4), tabStructures(IndSol).ListImpact(IndImpact).ResModuleA.SteelColumns)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleA).Add(IndCatAff(0)(5), tabStructures(IndSol).ListImpact(IndImpact).ResModuleA.SteelStudsBolts)
          ' PlateConnections is stored under the seventh category, AcierOthers in the non-expert
          ' list, which the legend labels with strResSteelPlates.
          Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleA).Add(IndCatAff(0)(6), tabStructures(IndSol).ListImpact(IndImpact).ResModuleA.PlateConnections)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleA).Add(IndCatAff(0)(7), tabStructures(IndSol).ListImpact(IndImpact).ResModuleA.Transport)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleA).Add(IndCatAff(0)(8), tabStructures(IndSol).ListImpact(IndImpact).ResModuleA.MacroComponent)
        End If

        Empreinte(IndSol)(IndImpact).Add(Enu_Phase.ModuleB, New Dictionary(Of Enu_CategorieAffichage, Double))
        ' Module B values always come from structure 0, whatever solution slot is being filled.
        Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleB).Add(IndCatAff(1)(0), tabStructures(0).ListImpact(IndImpact).ResModuleB.Heating)
        Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleB).Add(IndCatAff(1)(1), tabStructures(0).ListImpact(IndImpact).ResModuleB.Cooling)
        Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleB).Add(IndCatAff(1)(2), tabStructures(0).ListImpact(IndImpact).ResModuleB.DHW)

        Empreinte(IndSol)(IndImpact).Add(Enu_Phase.ModuleC, New Dictionary(Of Enu_CategorieAffichage, Double))
        If InfoLogiciel.lExpert Then
          Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleC).Add(IndCatAff(2)(0), tabStructures(IndSol).ListImpact(IndImpact).ResModuleC.ConcreteFloors)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleC).Add(IndCatAff(2)(1), tabStructures(IndSol).ListImpact(IndImpact).ResModuleC.SteelSheets)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleC).Add(IndCatAff(2)(2), tabStructures(IndSol).ListImpact(IndImpact).ResModuleC.ConcreteStructure)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleC).Add(IndCatAff(2)(3), tabStructures(IndSol).ListImpact(IndImpact).ResModuleC.SteelReinforcement)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleC).Add(IndCatAff(2)(4), tabStructures(IndSol).ListImpact(IndImpact).ResModuleC.SteelBeams)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleC).Add(IndCatAff(2)(5), tabStructures(IndSol).ListImpact(IndImpact).ResModuleC.SteelColumns)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleC).Add(IndCatAff(2)(6), tabStructures(IndSol).ListImpact(IndImpact).ResModuleC.SteelStudsBolts)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleC).Add(IndCatAff(2)(7), tabStructures(IndSol).ListImpact(IndImpact).ResModuleC.PlateConnections)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleC).Add(IndCatAff(2)(8), tabStructures(IndSol).ListImpact(IndImpact).ResModuleC.WoodBeams)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleC).Add(IndCatAff(2)(9), tabStructures(IndSol).ListImpact(IndImpact).ResModuleC.WoodColumns)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleC).Add(IndCatAff(2)(10), tabStructures(IndSol).ListImpact(IndImpact).ResModuleC.Transport)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleC).Add(IndCatAff(2)(11), tabStructures(IndSol).ListImpact(IndImpact).ResModuleC.MacroComponent)
        Else
          Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleC).Add(IndCatAff(2)(0), tabStructures(IndSol).ListImpact(IndImpact).ResModuleC.ConcreteFloors)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleC).Add(IndCatAff(2)(1), tabStructures(IndSol).ListImpact(IndImpact).ResModuleC.SteelSheets)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleC).Add(IndCatAff(2)(2), tabStructures(IndSol).ListImpact(IndImpact).ResModuleC.SteelReinforcement)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleC).Add(IndCatAff(2)(3), tabStructures(IndSol).ListImpact(IndImpact).ResModuleC.SteelBeams)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleC).Add(IndCatAff(2)(4), tabStructures(IndSol).ListImpact(IndImpact).ResModuleC.SteelColumns)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleC).Add(IndCatAff(2)(5), tabStructures(IndSol).ListImpact(IndImpact).ResModuleC.SteelStudsBolts)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleC).Add(IndCatAff(2)(6), tabStructures(IndSol).ListImpact(IndImpact).ResModuleC.PlateConnections)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleC).Add(IndCatAff(2)(7), tabStructures(IndSol).ListImpact(IndImpact).ResModuleC.Transport)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleC).Add(IndCatAff(2)(8), tabStructures(IndSol).ListImpact(IndImpact).ResModuleC.MacroComponent)
        End If

        Empreinte(IndSol)(IndImpact).Add(Enu_Phase.ModuleD, New Dictionary(Of Enu_CategorieAffichage, Double))
        If InfoLogiciel.lExpert Then
          Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleD).Add(IndCatAff(3)(0), tabStructures(IndSol).ListImpact(IndImpact).ResModuleD.ConcreteFloors)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleD).Add(IndCatAff(3)(1), tabStructures(IndSol).ListImpact(IndImpact).ResModuleD.SteelSheets)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleD).Add(IndCatAff(3)(2), tabStructures(IndSol).ListImpact(IndImpact).ResModuleD.ConcreteStructure)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleD).Add(IndCatAff(3)(3), tabStructures(IndSol).ListImpact(IndImpact).ResModuleD.SteelReinforcement)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleD).Add(IndCatAff(3)(4), tabStructures(IndSol).ListImpact(IndImpact).ResModuleD.SteelBeams)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleD).Add(IndCatAff(3)(5), tabStructures(IndSol).ListImpact(IndImpact).ResModuleD.SteelColumns)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleD).Add(IndCatAff(3)(6), tabStructures(IndSol).ListImpact(IndImpact).ResModuleD.SteelStudsBolts)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleD).Add(IndCatAff(3)(7), tabStructures(IndSol).ListImpact(IndImpact).ResModuleD.PlateConnections)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleD).Add(IndCatAff(3)(8), tabStructures(IndSol).ListImpact(IndImpact).ResModuleD.WoodBeams)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleD).Add(IndCatAff(3)(9), tabStructures(IndSol).ListImpact(IndImpact).ResModuleD.WoodColumns)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleD).Add(IndCatAff(3)(10), tabStructures(IndSol).ListImpact(IndImpact).ResModuleD.Transport)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleD).Add(IndCatAff(3)(11), tabStructures(IndSol).ListImpact(IndImpact).ResModuleD.MacroComponent)
        Else
          Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleD).Add(IndCatAff(3)(0), tabStructures(IndSol).ListImpact(IndImpact).ResModuleD.ConcreteFloors)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleD).Add(IndCatAff(3)(1), tabStructures(IndSol).ListImpact(IndImpact).ResModuleD.SteelSheets)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleD).Add(IndCatAff(3)(2), tabStructures(IndSol).ListImpact(IndImpact).ResModuleD.SteelReinforcement)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleD).Add(IndCatAff(3)(3), tabStructures(IndSol).ListImpact(IndImpact).ResModuleD.SteelBeams)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleD).Add(IndCatAff(3)(4), tabStructures(IndSol).ListImpact(IndImpact).ResModuleD.SteelColumns)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleD).Add(IndCatAff(3)(5), tabStructures(IndSol).ListImpact(IndImpact).ResModuleD.SteelStudsBolts)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleD).Add(IndCatAff(3)(6), tabStructures(IndSol).ListImpact(IndImpact).ResModuleD.PlateConnections)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleD).Add(IndCatAff(3)(7), tabStructures(IndSol).ListImpact(IndImpact).ResModuleD.Transport)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleD).Add(IndCatAff(3)(8), tabStructures(IndSol).ListImpact(IndImpact).ResModuleD.MacroComponent)
        End If

        Empreinte(IndSol)(IndImpact).Add(Enu_Phase.TotalAtoC, New Dictionary(Of Enu_CategorieAffichage, Double))
        If InfoLogiciel.lExpert Then
          ' The totals are read by the same positional scheme, with the use-phase fields appended
          ' after the material fields.
          Empreinte(IndSol)(IndImpact)(Enu_Phase.TotalAtoC).Add(IndCatAff(4)(0), tabStructures(IndSol).ListImpact(IndImpact).ResTotalAtoC.ConcreteFloors)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.TotalAtoC).Add(IndCatAff(4)(1), tabStructures(IndSol).ListImpact(IndImpact).ResTotalAtoC.SteelSheets)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.TotalAtoC).Add(IndCatAff(4)(2), tabStructures(IndSol).ListImpact(IndImpact).ResTotalAtoC.ConcreteStructure)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.TotalAtoC).Add(IndCatAff(4)(3), tabStructures(IndSol).ListImpact(IndImpact).ResTotalAtoC.SteelReinforcement)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.TotalAtoC).Add(IndCatAff(4)(4), tabStructures(IndSol).ListImpact(IndImpact).ResTotalAtoC.SteelBeams)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.TotalAtoC).Add(IndCatAff(4)(5), tabStructures(IndSol).ListImpact(IndImpact).ResTotalAtoC.SteelColumns)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.TotalAtoC).Add(IndCatAff(4)(6), tabStructures(IndSol).ListImpact(IndImpact).ResTotalAtoC.SteelStudsBolts)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.TotalAtoC).Add(IndCatAff(4)(7), tabStructures(IndSol).ListImpact(IndImpact).ResTotalAtoC.PlateConnections)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.TotalAtoC).Add(IndCatAff(4)(8), tabStructures(IndSol).ListImpact(IndImpact).ResTotalAtoC.WoodBeams)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.TotalAtoC).Add(IndCatAff(4)(9), tabStructures(IndSol).ListImpact(IndImpact).ResTotalAtoC.WoodColumns)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.TotalAtoC).Add(IndCatAff(4)(10), tabStructures(IndSol).ListImpact(IndImpact).ResTotalAtoC.Transport)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.TotalAtoC).Add(IndCatAff(4)(11), tabStructures(IndSol).ListImpact(IndImpact).ResTotalAtoC.MacroComponent)
          ' Heating, cooling and hot water take the last three positions of the totals list (12 to
          ' 14 here, 9 to 11 in the other branch).
          Empreinte(IndSol)(IndImpact)(Enu_Phase.TotalAtoC).Add(IndCatAff(4)(12), tabStructures(IndSol).ListImpact(IndImpact).ResTotalAtoC.Heating)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.TotalAtoC).Add(IndCatAff(4)(13), tabStructures(IndSol).ListImpact(IndImpact).ResTotalAtoC.Cooling)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.TotalAtoC).Add(IndCatAff(4)(14), tabStructures(IndSol).ListImpact(IndImpact).ResTotalAtoC.DHW)
        Else
          Empreinte(IndSol)(IndImpact)(Enu_Phase.TotalAtoC).Add(IndCatAff(4)(0), tabStructures(IndSol).ListImpact(IndImpact).ResTotalAtoC.ConcreteFloors)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.TotalAtoC).Add(IndCatAff(4)(1), tabStructures(IndSol).ListImpact(IndImpact).ResTotalAtoC.SteelSheets)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.TotalAtoC).Add(IndCatAff(4)(2), tabStructures(IndSol).ListImpact(IndImpact).ResTotalAtoC.SteelReinforcement)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.TotalAtoC).Add(IndCatAff(4)(3), tabStructures(IndSol).ListImpact(IndImpact).ResTotalAtoC.SteelBeams)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.TotalAtoC).Add(IndCatAff(4)(4), tabStructures(IndSol).ListImpact(IndImpact).ResTotalAtoC.SteelColumns)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.TotalAtoC).Add(IndCatAff(4)(5), tabStructures(IndSol).ListImpact(IndImpact).ResTotalAtoC.SteelStudsBolts)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.TotalAtoC).Add(IndCatAff(4)(6), tabStructures(IndSol).ListImpact(IndImpact).ResTotalAtoC.PlateConnections)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.TotalAtoC).Add(IndCatAff(4)(7), tabStructures(IndSol).ListImpact(IndImpact).ResTotalAtoC.Transport)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.TotalAtoC).Add(IndCatAff(4)(8), tabStructures(IndSol).ListImpact(IndImpact).ResTotalAtoC.MacroComponent)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.TotalAtoC).Add(IndCatAff(4)(9), tabStructures(IndSol).ListImpact(IndImpact).ResTotalAtoC.Heating)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.TotalAtoC).Add(IndCatAff(4)(10), tabStructures(IndSol).ListImpact(IndImpact).ResTotalAtoC.Cooling)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.TotalAtoC).Add(IndCatAff(4)(11), tabStructures(IndSol).ListImpact(IndImpact).ResTotalAtoC.DHW)
        End If

        Empreinte(IndSol)(IndImpact).Add(Enu_Phase.TotalAtoD, New Dictionary(Of Enu_CategorieAffichage, Double))
        If InfoLogiciel.lExpert Then

          Empreinte(IndSol)(IndImpact)(Enu_Phase.TotalAtoD).Add(IndCatAff(5)(0), tabStructures(IndSol).ListImpact(IndImpact).ResTotalAtoD.ConcreteFloors)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.TotalAtoD).Add(IndCatAff(5)(1), tabStructures(IndSol).ListImpact(IndImpact).ResTotalAtoD.SteelSheets)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.TotalAtoD).Add(IndCatAff(5)(2), tabStructures(IndSol).ListImpact(IndImpact).ResTotalAtoD.ConcreteStructure)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.TotalAtoD).Add(IndCatAff(5)(3), tabStructures(IndSol).ListImpact(IndImpact).ResTotalAtoD.SteelReinforcement)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.TotalAtoD).Add(IndCatAff(5)(4), tabStructures(IndSol).ListImpact(IndImpact).ResTotalAtoD.SteelBeams)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.TotalAtoD).Add(IndCatAff(5)(5), tabStructures(IndSol).ListImpact(IndImpact).ResTotalAtoD.SteelColumns)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.TotalAtoD).Add(IndCatAff(5)(6), tabStructures(IndSol).ListImpact(IndImpact).ResTotalAtoD.SteelStudsBolts)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.TotalAtoD).Add(IndCatAff(5)(7), tabStructures(IndSol).ListImpact(IndImpact).ResTotalAtoD.PlateConnections)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.TotalAtoD).Add(IndCatAff(5)(8), tabStructures(IndSol).ListImpact(IndImpact).ResTotalAtoD.WoodBeams)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.TotalAtoD).Add(IndCatAff(5)(9), tabStructures(IndSol).ListImpact(IndImpact).ResTotalAtoD.WoodColumns)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.TotalAtoD).Add(IndCatAff(5)(10), tabStructures(IndSol).ListImpact(IndImpact).ResTotalAtoD.Transport)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.TotalAtoD).Add(IndCatAff(5)(11), tabStructures(IndSol).ListImpact(IndImpact).ResTotalAtoD.MacroComponent)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.TotalAtoD).Add(IndCatAff(5)(12), tabStructures(IndSol).ListImpact(IndImpact).ResTotalAtoD.Heating)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.TotalAtoD).Add(IndCatAff(5)(13), tabStructures(IndSol).ListImpact(IndImpact).ResTotalAtoD.Cooling)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.TotalAtoD).Add(IndCatAff(5)(14), tabStructures(IndSol).ListImpact(IndImpact).ResTotalAtoD.DHW)
        Else
          Empreinte(IndSol)(IndImpact)(Enu_Phase.TotalAtoD).Add(IndCatAff(5)(0), tabStructures(IndSol).ListImpact(IndImpact).ResTotalAtoD.ConcreteFloors)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.TotalAtoD).Add(IndCatAff(5)(1), tabStructures(IndSol).ListImpact(IndImpact).ResTotalAtoD.SteelSheets)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.TotalAtoD).Add(IndCatAff(5)(2), tabStructures(IndSol).ListImpact(IndImpact).ResTotalAtoD.SteelReinforcement)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.TotalAtoD).Add(IndCatAff(5)(3), tabStructures(IndSol).ListImpact(IndImpact).ResTotalAtoD.SteelBeams)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.TotalAtoD).Add(IndCatAff(5)(4), tabStructures(IndSol).ListImpact(IndImpact).ResTotalAtoD.SteelColumns)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.TotalAtoD).Add(IndCatAff(5)(5), tabStructures(IndSol).ListImpact(IndImpact).ResTotalAtoD.SteelStudsBolts)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.TotalAtoD).Add(IndCatAff(5)(6), tabStructures(IndSol).ListImpact(IndImpact).ResTotalAtoD.PlateConnections)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.TotalAtoD).Add(IndCatAff(5)(7), tabStructures(IndSol).ListImpact(IndImpact).ResTotalAtoD.Transport)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.TotalAtoD).Add(IndCatAff(5)(8), tabStructures(IndSol).ListImpact(IndImpact).ResTotalAtoD.MacroComponent)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.TotalAtoD).Add(IndCatAff(5)(9), tabStructures(IndSol).ListImpact(IndImpact).ResTotalAtoD.Heating)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.TotalAtoD).Add(IndCatAff(5)(10), tabStructures(IndSol).ListImpact(IndImpact).ResTotalAtoD.Cooling)
          Empreinte(IndSol)(IndImpact)(Enu_Phase.TotalAtoD).Add(IndCatAff(5)(11), tabStructures(IndSol).ListImpact(IndImpact).ResTotalAtoD.DHW)
        End If
      Next
    Next

  End Sub

  ''' <summary>
  ''' Bridge version of the value builder. It has no module B, so phase position k reads list k: A
  ''' from list 0, C from 1, D from 2, then the totals from lists 3 and 4.
  ''' </summary>
  Private Sub InitialiseNewEmpreintesBridge(ByRef Empreinte As Dictionary(Of Enu_TypeImpact, Dictionary(Of Enu_Phase, Dictionary(Of Enu_CategorieAffichage, Double)))(), _
                                 ByVal IndPhase As List(Of Enu_Phase), _
                                 ByVal IndCatAff() As List(Of Enu_CategorieAffichage))

    Dim IndSol As Integer
    Dim IndImpact, TypeI As Enu_TypeImpact

    For IndSol = 0 To Empreinte.GetUpperBound(0)
      Empreinte(IndSol) = New Dictionary(Of Enu_TypeImpact, Dictionary(Of Enu_Phase, Dictionary(Of Enu_CategorieAffichage, Double)))
      For Each IndImpact In [Enum].GetValues(TypeI.GetType())
        Empreinte(IndSol).Add(IndImpact, New Dictionary(Of Enu_Phase, Dictionary(Of Enu_CategorieAffichage, Double)))

        ' Each phase is computed on the solution's own structure before its ResBr fields are read.
        ' Unlike buildings, nothing is copied between solutions.
        tabStructures(IndSol).GetImpact(IndImpact, Enu_Phase.ModuleA)
        tabStructures(IndSol).GetImpact(IndImpact, Enu_Phase.ModuleC)
        tabStructures(IndSol).GetImpact(IndImpact, Enu_Phase.ModuleD)

        tabStructures(IndSol).GetImpact(IndImpact, Enu_Phase.TotalAtoC)
        tabStructures(IndSol).GetImpact(IndImpact, Enu_Phase.TotalAtoD)


        Empreinte(IndSol)(IndImpact).Add(Enu_Phase.ModuleA, New Dictionary(Of Enu_CategorieAffichage, Double))

        ' Field order matches the list order of InitialiseImpactAffichageNewPont: profiles, studs,
        ' plates, concrete, reinforcement, other sections, other rebars, transport.
        Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleA).Add(IndCatAff(0)(0), tabStructures(IndSol).ListImpact(IndImpact).ResBrModuleA.SteelProfiles)
        Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleA).Add(IndCatAff(0)(1), tabStructures(IndSol).ListImpact(IndImpact).ResBrModuleA.SteelStuds)
        Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleA).Add(IndCatAff(0)(2), tabStructures(IndSol).ListImpact(IndImpact).ResBrModuleA.SteelPlates)
        Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleA).Add(IndCatAff(0)(3), tabStructures(IndSol).ListImpact(IndImpact).ResBrModuleA.ConcreteStructure)
        Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleA).Add(IndCatAff(0)(4), tabStructures(IndSol).ListImpact(IndImpact).ResBrModuleA.SteelReinforcement)
        Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleA).Add(IndCatAff(0)(5), tabStructures(IndSol).ListImpact(IndImpact).ResBrModuleA.SteelOtherSections)
        Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleA).Add(IndCatAff(0)(6), tabStructures(IndSol).ListImpact(IndImpact).ResBrModuleA.SteelOtherRebars)
        Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleA).Add(IndCatAff(0)(7), tabStructures(IndSol).ListImpact(IndImpact).ResBrModuleA.Transport)

        Empreinte(IndSol)(IndImpact).Add(Enu_Phase.ModuleC, New Dictionary(Of Enu_CategorieAffichage, Double))

        ' Module C reads list 1, because module B is absent in the bridge phase order.
        Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleC).Add(IndCatAff(1)(0), tabStructures(IndSol).ListImpact(IndImpact).ResBrModuleC.SteelProfiles)
        Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleC).Add(IndCatAff(1)(1), tabStructures(IndSol).ListImpact(IndImpact).ResBrModuleC.SteelStuds)
        Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleC).Add(IndCatAff(1)(2), tabStructures(IndSol).ListImpact(IndImpact).ResBrModuleC.SteelPlates)
        Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleC).Add(IndCatAff(1)(3), tabStructures(IndSol).ListImpact(IndImpact).ResBrModuleC.ConcreteStructure)
        Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleC).Add(IndCatAff(1)(4), tabStructures(IndSol).ListImpact(IndImpact).ResBrModuleC.SteelReinforcement)
        Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleC).Add(IndCatAff(1)(5), tabStructures(IndSol).ListImpact(IndImpact).ResBrModuleC.SteelOtherSections)
        Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleC).Add(IndCatAff(1)(6), tabStructures(IndSol).ListImpact(IndImpact).ResBrModuleC.SteelOtherRebars)
        Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleC).Add(IndCatAff(1)(7), tabStructures(IndSol).ListImpact(IndImpact).ResBrModuleC.Transport)


        Empreinte(IndSol)(IndImpact).Add(Enu_Phase.ModuleD, New Dictionary(Of Enu_CategorieAffichage, Double))

        Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleD).Add(IndCatAff(2)(0), tabStructures(IndSol).ListImpact(IndImpact).ResBrModuleD.SteelProfiles)
        Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleD).Add(IndCatAff(2)(1), tabStructures(IndSol).ListImpact(IndImpact).ResBrModuleD.SteelStuds)
        Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleD).Add(IndCatAff(2)(2), tabStructures(IndSol).ListImpact(IndImpact).ResBrModuleD.SteelPlates)
        Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleD).Add(IndCatAff(2)(3), tabStructures(IndSol).ListImpact(IndImpact).ResBrModuleD.ConcreteStructure)
        Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleD).Add(IndCatAff(2)(4), tabStructures(IndSol).ListImpact(IndImpact).ResBrModuleD.SteelReinforcement)
        Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleD).Add(IndCatAff(2)(5), tabStructures(IndSol).ListImpact(IndImpact).ResBrModuleD.SteelOtherSections)
        Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleD).Add(IndCatAff(2)(6), tabStructures(IndSol).ListImpact(IndImpact).ResBrModuleD.SteelOtherRebars)
        Empreinte(IndSol)(IndImpact)(Enu_Phase.ModuleD).Add(IndCatAff(2)(7), tabStructures(IndSol).ListImpact(IndImpact).ResBrModuleD.Transport)


        Empreinte(IndSol)(IndImpact).Add(Enu_Phase.TotalAtoC, New Dictionary(Of Enu_CategorieAffichage, Double))

        Empreinte(IndSol)(IndImpact)(Enu_Phase.TotalAtoC).Add(IndCatAff(3)(0), tabStructures(IndSol).ListImpact(IndImpact).ResBrTotalAtoC.SteelProfiles)
        Empreinte(IndSol)(IndImpact)(Enu_Phase.TotalAtoC).Add(IndCatAff(3)(1), tabStructures(IndSol).ListImpact(IndImpact).ResBrTotalAtoC.SteelStuds)
        Empreinte(IndSol)(IndImpact)(Enu_Phase.TotalAtoC).Add(IndCatAff(3)(2), tabStructures(IndSol).ListImpact(IndImpact).ResBrTotalAtoC.SteelPlates)
        Empreinte(IndSol)(IndImpact)(Enu_Phase.TotalAtoC).Add(IndCatAff(3)(3), tabStructures(IndSol).ListImpact(IndImpact).ResBrTotalAtoC.ConcreteStructure)
        Empreinte(IndSol)(IndImpact)(Enu_Phase.TotalAtoC).Add(IndCatAff(3)(4), tabStructures(IndSol).ListImpact(IndImpact).ResBrTotalAtoC.SteelReinforcement)
        Empreinte(IndSol)(IndImpact)(Enu_Phase.TotalAtoC).Add(IndCatAff(3)(5), tabStructures(IndSol).ListImpact(IndImpact).ResBrTotalAtoC.SteelOtherSections)
        Empreinte(IndSol)(IndImpact)(Enu_Phase.TotalAtoC).Add(IndCatAff(3)(6), tabStructures(IndSol).ListImpact(IndImpact).ResBrTotalAtoC.SteelOtherRebars)
        Empreinte(IndSol)(IndImpact)(Enu_Phase.TotalAtoC).Add(IndCatAff(3)(7), tabStructures(IndSol).ListImpact(IndImpact).ResBrTotalAtoC.Transport)

        Empreinte(IndSol)(IndImpact).Add(Enu_Phase.TotalAtoD, New Dictionary(Of Enu_CategorieAffichage, Double))

        Empreinte(IndSol)(IndImpact)(Enu_Phase.TotalAtoD).Add(IndCatAff(4)(0), tabStructures(IndSol).ListImpact(IndImpact).ResBrTotalAtoD.SteelProfiles)
        Empreinte(IndSol)(IndImpact)(Enu_Phase.TotalAtoD).Add(IndCatAff(4)(1), tabStructures(IndSol).ListImpact(IndImpact).ResBrTotalAtoD.SteelStuds)
        Empreinte(IndSol)(IndImpact)(Enu_Phase.TotalAtoD).Add(IndCatAff(4)(2), tabStructures(IndSol).ListImpact(IndImpact).ResBrTotalAtoD.SteelPlates)
        Empreinte(IndSol)(IndImpact)(Enu_Phase.TotalAtoD).Add(IndCatAff(4)(3), tabStructures(IndSol).ListImpact(IndImpact).ResBrTotalAtoD.ConcreteStructure)
        Empreinte(IndSol)(IndImpact)(Enu_Phase.TotalAtoD).Add(IndCatAff(4)(4), tabStructures(IndSol).ListImpact(IndImpact).ResBrTotalAtoD.SteelReinforcement)
        Empreinte(IndSol)(IndImpact)(Enu_Phase.TotalAtoD).Add(IndCatAff(4)(5), tabStructures(IndSol).ListImpact(IndImpact).ResBrTotalAtoD.SteelOtherSections)
        Empreinte(IndSol)(IndImpact)(Enu_Phase.TotalAtoD).Add(IndCatAff(4)(6), tabStructures(IndSol).ListImpact(IndImpact).ResBrTotalAtoD.SteelOtherRebars)
        Empreinte(IndSol)(IndImpact)(Enu_Phase.TotalAtoD).Add(IndCatAff(4)(7), tabStructures(IndSol).ListImpact(IndImpact).ResBrTotalAtoD.Transport)

      Next
    Next

  End Sub

  ''' <summary>
  ''' Turns every drawing option on. This is the fullest chart: axes, frame, outward ticks with
  ''' values, dashed grid, legend and title.
  ''' </summary>
  Public Sub InitialiseOptionsDessins(ByRef Options As struc_OptionsDessin)
    Options.lAxe = True
    Options.lCadre = True
    Options.lEtiquette = True
    Options.lExterieur = True
    Options.lQuadrillage = True
    Options.lValeursAxe = True
    Options.lDrawLegende = True
    Options.lBackgroundColor = True
    Options.lTitre = True
  End Sub

#End Region


  ''' <summary>
  ''' Drawing switches read by DrawMultiGrapheNewResults and DrawCadreAxe.
  ''' </summary>
  Public Structure struc_OptionsDessin
    Dim lAxe As Boolean
    Dim lCadre As Boolean
    Dim lEtiquette As Boolean
    ''' <summary>
    ''' True puts ticks and axis values outside the plot, to the left of the axis. False puts them
    ''' inside and shortens the frame and grid lines to leave room for the values.
    ''' </summary>
    Dim lExterieur As Boolean
    Dim lQuadrillage As Boolean
    ''' <summary>
    ''' lValeursAxe controls the positive axis values. When it is set together with an inside
    ''' layout, grid lines start after each value's text.
    ''' </summary>
    Dim lValeursAxe As Boolean
    Dim lDrawLegende As Boolean
    Dim lBackgroundColor As Boolean
    Dim lTitre As Boolean
  End Structure

End Module
