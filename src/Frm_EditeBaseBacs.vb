''' <summary>
''' Edits a working copy of the steel sheet catalogue BacsAcier, one floor type at a time, as a grid
''' of cells drawn on Pan_Work instead of a grid control. On load, the language strings are read
''' first, the sheets are copied into MyBacs, and their keys are grouped by type in CartoBacs.
''' PrepareAffichage then rebuilds MyCells, MyColumns and xCol for the type shown, and painting only
''' draws those cells shifted by yTopREF. Mouse handlers hit-test the cells to highlight input
''' zones, toggle context menus, or place the single txt_Saisie box over a zone, whose text is
''' written back to MyBacs as it is typed. Menu edits rebuild the grid and set lModif, and OK copies
''' MyBacs back into BacsAcier keyed by label and may save it.
''' </summary>
Public Class Frm_EditeBaseBacs

    ''' <summary>
    ''' Last yTopREF that caused a repaint from the scroll bar or the wheel, so a scroll event that
    ''' does not move the view does not invalidate the panel again.
    ''' </summary>
    Private OldValue As Single
    ''' <summary>
    ''' Language strings keyed by tag, filled by GestionLangue from one block of the language file.
    ''' </summary>
    Private Bloc As New Dictionary(Of String, String)
    ''' <summary>
    ''' Floor type currently shown. It selects the sheets listed, the number of columns and the
    ''' caption drawn on Pan_General.
    ''' </summary>
    Private AffType As Enu_TypeFloor = Enu_TypeFloor.Composite
    ''' <summary>
    ''' Caption drawn in the Pan_General frame for each floor type.
    ''' </summary>
    Private LabelPanel As Dictionary(Of Enu_TypeFloor, String)
    Private ClrButtonActif As Color = AMGreenAM
    Private strLabel As String
    Private strThickness As String
    Private strSurfMass As String
    Private strMinThickness As String
    Private strConcVol As String
    ''' <summary>
    ''' Working copies of the sheets, keyed by their catalogue key or by "Sheet_n" for new ones.
    ''' Renaming a sheet changes only its Label, never its key, so IndexBac stays valid while a
    ''' label is edited.
    ''' </summary>
    Private MyBacs As Dictionary(Of String, Cls_Bac)
    ''' <summary>
    ''' Keys of MyBacs for each floor type, in the order their rows are drawn. It must be rebuilt by
    ''' ReInitCartoBacs whenever a sheet is added or removed.
    ''' </summary>
    Private CartoBacs As Dictionary(Of Enu_TypeFloor, List(Of String))
    Private ClrTableBacs(1, 1) As Color
    Private MyButtons As List(Of ClsLocalBtn)
    ''' <summary>
    ''' Every drawn cell in one flat list: the header cells of the shown type come first, then the
    ''' cells of each sheet row in column order. IndexCell, IndexCellSaisie and MyColumns all hold
    ''' indices into this list, so they go stale when PrepareAffichage rebuilds it.
    ''' </summary>
    Private MyCells As List(Of Cls_Cellule)
    ''' <summary>
    ''' Base cell width, taken from the design width of txt_Saisie, from which all column widths are
    ''' derived.
    ''' </summary>
    Private wCellRef As Single
    ''' <summary>
    ''' Vertical scroll offset, 0 at the top and negative when scrolled down. Drawing adds it and
    ''' hit-testing subtracts it, to move between panel and content coordinates.
    ''' </summary>
    Private yTopREF As Single = 0
    ''' <summary>
    ''' X boundaries of the columns: the left margin, then the right edge of each column, so it
    ''' holds one more value than there are columns.
    ''' </summary>
    Private xCol As New List(Of Single)
    ''' <summary>
    ''' For each column, the MyCells indices of its cells from top to bottom. LocaliseSourisInBtns
    ''' searches only the column under the pointer.
    ''' </summary>
    Private MyColumns() As List(Of Integer)
    Private nbCol As Integer
    ''' <summary>
    ''' Result of the last hit test: cell, button and zone under the pointer, -1 when none was
    ''' found.
    ''' </summary>
    Private IndexCell As Integer
    Private IndexBtn As Integer
    Private IndexZone As Integer
    ''' <summary>
    ''' Sheet key and thickness row that the next menu action or typed value applies to. They are
    ''' filled from the cell when a button or zone is clicked.
    ''' </summary>
    Private IndexBac As String = ""
    Private IndexEp As Integer
    ''' <summary>
    ''' Cell and zone under the edit box. They are kept apart from IndexCell and IndexZone because
    ''' mouse moves keep changing those while the box is open.
    ''' </summary>
    Private IndexCellSaisie As Integer
    Private IndexZoneSaisie As Integer
    Private strDelete As String
    Private strAddEp As String
    Private strDeleteEp As String
    Private MyFontFrm As Font
    ''' <summary>
    ''' True while text or controls are set by code, so txt_Saisie_TextChanged does not treat that
    ''' as user input.
    ''' </summary>
    Private lBuild As Boolean
    ''' <summary>
    ''' Set by every accepted edit. OK asks whether to save only when it is set.
    ''' </summary>
    Private lModif As Boolean
    ''' <summary>
    ''' Bottom of the last row in content coordinates, computed by PrepareAffichage and compared by
    ''' MAJScroll with the panel height.
    ''' </summary>
    Private CumH As Single
    ''' <summary>
    ''' Hover and selected states of the four type buttons, keyed by control name and read by the
    ''' custom button painter.
    ''' </summary>
    Private lBtnTouched As New Dictionary(Of String, Boolean)
    Private lBtnSelected As New Dictionary(Of String, Boolean)
    ''' <summary>
    ''' Parallel queues of highlighted cell and zone pairs, oldest first, that VideTopEnCours
    ''' un-highlights one at a time.
    ''' </summary>
    Private CellEnCours As New List(Of Integer)
    Private ZoneEnCours As New List(Of Integer)
    Private strBaseModifiee As String

    ''' <summary>
    ''' The language strings must be loaded first, because the grid headers built during
    ''' initialisation use them.
    ''' </summary>
    Private Sub Frm_EditeBaseBacs_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        GestionLangue()
        InitialisationFenetre()
    End Sub

    Private Sub GestionLangue()
        ' Reads the "#FRMEDITSTEELSHEETS" block of the language file into Bloc.
        Dim Fichier As New cls_LinesOfFile(FileLogiciel.Langue, "#FRMEDITSTEELSHEETS")
        Fichier.CreationBloc(Bloc)

        ' A missing tag throws on lookup and lands in the Catch, so every string after the missing
        ' one stays unset.
        Try
            Me.Text = Bloc("TITLE")
            cmd_Valider.Text = Bloc("OK")
            cmd_Annuler.Text = Bloc("CANCEL")
            btn_Composite.Text = Bloc("COMPOSITE")
            Btn_DryFloors.Text = Bloc("DRYFLOOR")
            btn_Permanent.Text = Bloc("PERMANENT")
            Btn_Prefabricated.Text = Bloc("PREFABRICATED")
            LabelPanel = New Dictionary(Of Enu_TypeFloor, String)
            LabelPanel.Clear()
            LabelPanel.Add(Enu_TypeFloor.Composite, Bloc("PANCOMPOSITE"))
            LabelPanel.Add(Enu_TypeFloor.DryFloor, Bloc("PANDRYFLOOR"))
            LabelPanel.Add(Enu_TypeFloor.PermanentFormwork, Bloc("PANPERMANENT"))
            LabelPanel.Add(Enu_TypeFloor.PreFabricated, Bloc("PANPREFAB"))
            strLabel = Bloc("LABEL")
            strThickness = Bloc("STHICKNESS")
            strSurfMass = Bloc("SURFACEMASS")
            strMinThickness = Bloc("MINTHICK")
            strConcVol = Bloc("CONCVOL")
            strDelete = Bloc("DELETESHEET")
            strAddEp = Bloc("ADDTHICKNESS")
            strDeleteEp = Bloc("DELETETHICKNESS")
            strBaseModifiee = Bloc("MODIFIEDBASE")

            MnuAddBac.Text = Bloc("ADDSHEET")
        Catch ex As Exception
            GestionErreursDRATATIA(Me.Name, "GestionLangue", "Probleme dans la lecture des champs langue")
        End Try

    End Sub

    ''' <summary>
    ''' The order matters: the lists are created before the sheets are copied, the sheets before the
    ''' grid is built, and the grid before scrolling is sized. lBuild stays True throughout.
    ''' </summary>
    Private Sub InitialisationFenetre()
        lBuild = True
        Me.Icon = Frm_Main.Icon
        Me.HelpProvider.HelpNamespace = FileLogiciel.Help
        Me.HelpProvider.SetHelpKeyword(Me, "160")
        IndexBtn = -1
        IndexCell = -1
        IndexZone = -1
        ' The hidden edit box supplies the grid font and the base cell width, so the cells match
        ' the box laid over them.
        MyFontFrm = txt_Saisie.Font
        wCellRef = txt_Saisie.Width
        lModif = False
        CellEnCours.Clear()
        ZoneEnCours.Clear()
        etq_Test.Visible = False
        etq_Test2.Visible = False
        etq_Test3.Visible = False
        InitialiseStyle()
        InitialiseObjets()
        ' InitialiseDictionaries runs afterwards and rewrites both button dictionaries with
        ' Composite selected, matching the initial AffType.
        GereSelectBouton(btn_Composite, ClrButtonActif)
        InitialiseBacs()
        PrepareAffichage(AffType)
        Pan_Work.Invalidate()
        InitialiseDictionaries()
        lBuild = False

    End Sub

    ''' <summary>
    ''' Later assignments overwrite earlier ones, so all four entries of ClrTableBacs end up white.
    ''' </summary>
    Private Sub InitialiseStyle()
        Me.BackColor = ClrBackG
        Pan_General.BackColor = ClrBackPanel
        Pan_General.BorderStyle = BorderStyle.Fixed3D
        ToolStripSecond.BackColor = ClrBackG
        ToolStripSecond.GripStyle = ToolStripGripStyle.Hidden
        ClrTableBacs(0, 0) = Color.DodgerBlue
        ClrTableBacs(0, 1) = Color.Lavender
        ClrTableBacs(1, 0) = Color.Salmon
        ClrTableBacs(1, 1) = Color.SandyBrown

        ClrTableBacs(0, 0) = Color.MediumTurquoise
        ClrTableBacs(0, 1) = Color.PaleTurquoise
        ClrTableBacs(1, 0) = Color.MediumPurple
        ClrTableBacs(1, 1) = Color.Violet

        ClrTableBacs(0, 0) = AMGreenAM
        ClrTableBacs(0, 1) = AMLightGreenAM
        ClrTableBacs(1, 0) = AMBlueAM
        ClrTableBacs(1, 1) = AMLightBlueAM
        ClrTableBacs(0, 0) = Color.White
        ClrTableBacs(0, 1) = Color.White
        ClrTableBacs(1, 0) = Color.White
        ClrTableBacs(1, 1) = Color.White
    End Sub

    ''' <summary>
    ''' Pan_Work is inset 5 pixels on each side and starts 21 pixels down inside Pan_General.
    ''' Pan_General then fills the space between the second tool strip and the OK button, with
    ''' 8-pixel gaps.
    ''' </summary>
    Private Sub InitialiseObjets()
        Pan_Work.Left = 5
        Pan_Work.Width = Pan_General.ClientRectangle.Width - 2 * Pan_Work.Left
        Pan_Work.Top = 21
        Pan_Work.Height = Pan_General.ClientRectangle.Height - Pan_Work.Top - 4 - 1
        Pan_Work.BorderStyle = BorderStyle.None
        MyButtons = New List(Of ClsLocalBtn)
        MyCells = New List(Of Cls_Cellule)
        ToolStripMain.Visible = False
        Pan_General.Top = ToolStripSecond.Top + ToolStripSecond.Height + 8.0F
        Pan_General.Height = cmd_Valider.Top - Pan_General.Top - 8.0F
        txt_Saisie.Visible = False
    End Sub

    Private Sub InitialiseBacs()
        MyBacs = New Dictionary(Of String, Cls_Bac)
        MyBacs.Clear()
        CartoBacs = New Dictionary(Of Enu_TypeFloor, List(Of String))
        CartoBacs.Clear()
        CartoBacs.Add(Enu_TypeFloor.Composite, New List(Of String))
        CartoBacs.Add(Enu_TypeFloor.PermanentFormwork, New List(Of String))
        CartoBacs.Add(Enu_TypeFloor.PreFabricated, New List(Of String))
        CartoBacs.Add(Enu_TypeFloor.DryFloor, New List(Of String))
        Dim MyBac As KeyValuePair(Of String, Cls_Bac)
        ' Every sheet's Type must be one of the four keys added above, or the lookup throws.
        ' The working copy holds copies of the sheets, so Cancel leaves BacsAcier as it was.
        For Each MyBac In BacsAcier
            ' The lists are then replaced with new lists filled from the catalogue's, so thickness
            ' and mass edits made here do not reach BacsAcier until OK.
            Dim Copie As New Cls_Bac(MyBac.Value.Type, MyBac.Value.Label, 0, 0, MyBac.Value.dSlabMin, MyBac.Value.vConSlabMin)
            Copie.Epaisseur = New List(Of Double)(MyBac.Value.Epaisseur)
            Copie.mSurf = New List(Of Double)(MyBac.Value.mSurf)
            MyBacs.Add(MyBac.Key, Copie)
            CartoBacs(MyBac.Value.Type).Add(MyBac.Key)
        Next
    End Sub

    ''' <summary>
    ''' Rebuilds the per-type key lists from MyBacs after a sheet is added or removed. Rows follow
    ''' the enumeration order of MyBacs.
    ''' </summary>
    Private Sub ReInitCartoBacs()
        CartoBacs(Enu_TypeFloor.Composite).Clear()
        CartoBacs(Enu_TypeFloor.DryFloor).Clear()
        CartoBacs(Enu_TypeFloor.PermanentFormwork).Clear()
        CartoBacs(Enu_TypeFloor.PreFabricated).Clear()
        Dim MyBac As KeyValuePair(Of String, Cls_Bac)
        For Each MyBac In MyBacs
            CartoBacs(MyBac.Value.Type).Add(MyBac.Key)
        Next
    End Sub

    ''' <summary>
    ''' Resets the hover and selected states of the type buttons, with only Composite selected.
    ''' </summary>
    Private Sub InitialiseDictionaries()
        lBtnSelected.Clear()
        lBtnSelected.Add(btn_Composite.Name, True)
        lBtnSelected.Add(Btn_DryFloors.Name, False)
        lBtnSelected.Add(btn_Permanent.Name, False)
        lBtnSelected.Add(Btn_Prefabricated.Name, False)
        lBtnTouched.Clear()
        lBtnTouched.Add(btn_Composite.Name, False)
        lBtnTouched.Add(Btn_DryFloors.Name, False)
        lBtnTouched.Add(btn_Permanent.Name, False)
        lBtnTouched.Add(Btn_Prefabricated.Name, False)
    End Sub

    ''' <summary>
    ''' Handles a click on any of the four type buttons, identifying which one by its control name.
    ''' </summary>
    Private Sub GestionClickType(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Composite.Click, _
                                    btn_Permanent.Click, Btn_DryFloors.Click, Btn_Prefabricated.Click
        Dim OldAffType As Enu_TypeFloor = AffType
        ' Late-bound access to the sender's name.
        Dim strName = sender.name
        If strName = btn_Composite.Name Then
            AffType = Enu_TypeFloor.Composite
        ElseIf strName = Btn_DryFloors.Name Then
            AffType = Enu_TypeFloor.DryFloor
        ElseIf strName = btn_Permanent.Name Then
            AffType = Enu_TypeFloor.PermanentFormwork
        ElseIf strName = Btn_Prefabricated.Name Then
            AffType = Enu_TypeFloor.PreFabricated
        End If

        ' The open edit box must be closed now, because GestionOutSaisie redraws
        ' MyCells(IndexCellSaisie), which PrepareAffichage is about to replace.
        If txt_Saisie.Visible Then GestionOutSaisie()
        ' The queued highlights refer to cells of the old grid, so they are dropped on a type
        ' change. Clicking the type already shown still rebuilds the grid.
        If OldAffType <> AffType Then
            CellEnCours.Clear()
            ZoneEnCours.Clear()
            GereUnSelectBouton(OldAffType)
        End If
        GereSelectBouton(sender, ClrButtonActif)

        PrepareAffichage(AffType)
        Pan_General.Invalidate()
        Pan_Work.Invalidate()

    End Sub

    ''' <summary>
    ''' Marks the button as selected and invalidates it, so GestionPaintButtons redraws it with the
    ''' selected look.
    ''' </summary>
    Private Sub GereSelectBouton(ByVal MyBtn As ToolStripButton, ByVal MyColor As Color)
        lBtnSelected(MyBtn.Name) = True
        MyBtn.Invalidate()
    End Sub

    ''' <summary>
    ''' Its parameter AffType shadows the field of the same name. Resetting yTopREF makes the newly
    ''' chosen type start at the top.
    ''' </summary>
    Private Sub GereUnSelectBouton(ByVal AffType As Enu_TypeFloor)
        yTopREF = 0
        Select Case AffType

            Case Enu_TypeFloor.Composite
                lBtnSelected(btn_Composite.Name) = False
                btn_Composite.Invalidate()
            Case Enu_TypeFloor.DryFloor
                lBtnSelected(Btn_DryFloors.Name) = False
                Btn_DryFloors.Invalidate()
            Case Enu_TypeFloor.PermanentFormwork
                lBtnSelected(btn_Permanent.Name) = False
                btn_Permanent.Invalidate()
            Case Enu_TypeFloor.PreFabricated
                lBtnSelected(Btn_Prefabricated.Name) = False
                Btn_Prefabricated.Invalidate()
        End Select

    End Sub

    ''' <summary>
    ''' Draws the panel frame with the caption of the type shown.
    ''' </summary>
    Private Sub Pan_General_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Pan_General.Paint
        DrawCadrePanel(e.Graphics, Pan_General.ClientRectangle.Width, Pan_General.ClientRectangle.Height, _
                      ClrBordPanel, LabelPanel(AffType), txt_Saisie.Font.Name)
    End Sub

    ''' <summary>
    ''' Draws every cell, shifted by the current scroll offset.
    ''' </summary>
    Private Sub Pan_Work_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Pan_Work.Paint
        DrawTables(e.Graphics, yTopREF)
    End Sub

    ''' <summary>
    ''' Splits a caption on spaces or "$" into words with DecomposeLine, whose array is read from
    ''' index 1, then balances them over at most two lines rejoined with spaces. With three or more
    ''' words, the first and last words start the two lines, and each middle word is added to the
    ''' shorter line. For example, "Minimum slab thickness value" gives "Minimum" and "value", then
    ''' "thickness value" (7 is not less than 5), then "Minimum slab".
    ''' </summary>
    Private Sub GetTwoLines(ByVal MyMot As String, ByRef MyLignes As List(Of String))
        Dim lines() As String
        Dim SepStr(1) As String
        SepStr(0) = " "
        SepStr(1) = "$"
        Dim nbMots As Integer
        DecomposeLine(MyMot, SepStr, lines, nbMots)
        MyLignes.Clear()
        If nbMots < 1 Then
            MyLignes.Add("")
        ElseIf nbMots = 1 Then
            MyLignes.Add(lines(1))
        ElseIf nbMots = 2 Then
            MyLignes.Add(lines(1))
            MyLignes.Add(lines(2))
        Else
            Dim indMot(nbMots) As Integer
            For ii = 1 To nbMots
                indMot(ii) = lines(ii).Length
            Next
            MyLignes.Add(lines(1))
            MyLignes.Add(lines(nbMots))
            Dim Inf As Integer = 2
            Dim Sup As Integer = nbMots - 1
            While Inf <= Sup
                If MyLignes(0).Length < MyLignes(1).Length Then
                    MyLignes(0) = MyLignes(0) & SepStr(0) & lines(Inf)
                    Inf += 1
                Else
                    MyLignes(1) = lines(Sup) & SepStr(0) & MyLignes(1)
                    Sup -= 1
                End If
            End While
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the whole grid for one floor type. It creates the header cells, then one row of
    ''' cells per sheet in CartoBacs order, fills MyColumns for hit-testing, and records the content
    ''' height in CumH. Every MyCells index held before the call becomes stale.
    ''' </summary>
    Private Sub PrepareAffichage(ByVal Type As Enu_TypeFloor)
        Dim hTable As Single
        Dim WidthRatio As Single
        Dim wTable As Single
        Dim hEntete As Single
        Dim nbLignesBacsMax As Integer
        Dim Space_Horizontal As Single = 10
        Dim Space_Vertical As Single = 10
        Dim tabColWidth As New List(Of Single)
        Dim wCell As Single
        CumH = 0
        MyCells.Clear()
        MyButtons.Clear()
        wCell = wCellRef
        hTable = txt_Saisie.Height
        Dim wCellLoc As Single = wCell + 2
        Dim hTableloc As Single = hTable + 2
        tabColWidth.Clear()
        ' The first two columns are wider by one row height, to leave room for their buttons. For
        ' example, with wCell 60 and hTable 20, the widths are 144, 96, 74, 74 and 74, and xCol
        ' becomes 10, 154, 250, 324, 398 and 472.
        tabColWidth.Add(2 * wCell + 2 + hTableloc)
        tabColWidth.Add(1.2F * wCell + 2 + hTableloc)
        tabColWidth.Add(1.2F * wCell + 2)
        tabColWidth.Add(1.2F * wCell + 2)
        tabColWidth.Add(1.2F * wCell + 2)
        Dim wTotal As Single
        xCol.Clear()
        xCol.Add(Space_Horizontal)
        wTotal = Space_Horizontal
        For ii = 0 To tabColWidth.Count - 1
            wTotal += tabColWidth(ii)
            xCol.Add(wTotal)
        Next
        nbCol = tabColWidth.Count
        ReDim MyColumns(nbCol - 1)
        For ii = 0 To nbCol - 1
            MyColumns(ii) = New List(Of Integer)
        Next
        nbLignesBacsMax = 3
        WidthRatio = 0.05
        ' The header is 3 × 1.1 = 3.3 table rows high, which is 66 pixels when hTable is 20.
        hEntete = nbLignesBacsMax * (1 + 2 * WidthRatio)
        wTable = 0.9 * hTable
        ' Dry floors have no minimum slab thickness or concrete volume columns, so only three
        ' header cells are made. xCol keeps all five columns, but MyColumns 3 and 4 stay empty, so
        ' the hit test finds nothing there.
        Dim Nb As Integer = tabColWidth.Count - 1
        If Type = Enu_TypeFloor.DryFloor Then
            Nb -= 2
        End If
        wTotal = Space_Horizontal
        For ii = 0 To Nb
            MyCells.Add(New Cls_Cellule(wTotal, Space_Vertical, tabColWidth(ii), hEntete * hTable, "", Color.LightGray))
            wTotal += tabColWidth(ii)
        Next
        Dim strCellDisp As New List(Of String)
        ' Cell 0 is the label header, cells 1 to 4 hold captions split by GetTwoLines, and each
        ' caption is followed by a unit line for the current units.
        MyCells(0).AddZone(strLabel, False)
        GetTwoLines(strThickness, strCellDisp)

        For ii = 0 To strCellDisp.Count - 1
            MyCells(1).AddZone(strCellDisp(ii), False)
        Next
        MyCells(1).AddZone("(" & tabUnitDimensions(indUnitDimensions) & ")", False)
        GetTwoLines(strSurfMass, strCellDisp)
        For ii = 0 To strCellDisp.Count - 1
            MyCells(2).AddZone(strCellDisp(ii), False)
        Next
        MyCells(2).AddZone("(kg/m2)", False)

        If Type <> Enu_TypeFloor.DryFloor Then

            GetTwoLines(strMinThickness, strCellDisp)
            For ii = 0 To strCellDisp.Count - 1
                MyCells(3).AddZone(strCellDisp(ii), False)
            Next
            MyCells(3).AddZone("(" & tabUnitDimensions(indUnitDimensions) & ")", False)
            GetTwoLines(strConcVol, strCellDisp)
            For ii = 0 To strCellDisp.Count - 1
                MyCells(4).AddZone(strCellDisp(ii), False)
            Next
            MyCells(4).AddZone("(" & tabUnitLongueur(indUnitLongueur) & "3/" & tabUnitLongueur(indUnitLongueur) & "2)", False)
        End If

        'Entête invariante
        MyCells(0).AddButton(wTable, -1, Enu_TypeAction.AjouterBac)
        ' Contruit les colonnes pour l'entête
        For ii = 0 To MyCells.Count - 1
            ' The header cells are MyCells 0 to Nb, so header cell ii is the first entry of column
            ' ii.
            MyColumns(ii).Add(ii)
        Next

        'Remplissage des tables
        Space_Vertical += hEntete * hTableloc
        ' The data rows start below the header. With hTable 20, the first row starts at 10 + 3.3 ×
        ' 22 = 82.6.
        For yy = 0 To CartoBacs(Type).Count - 1
            wTotal = Space_Horizontal
            ' A row is one line high per thickness, so a sheet with 3 thicknesses is 66 pixels
            ' high when hTable is 20. Every cell in the row gets that height and is passed the
            ' sheet's key.
            Dim hCell As Single = hTableloc * MyBacs(CartoBacs(Type)(yy)).Epaisseur.Count
            MyCells.Add(New Cls_Cellule(wTotal, Space_Vertical, tabColWidth(0), hCell, CartoBacs(Type)(yy)))
            MyCells(MyCells.Count - 1).AddZone(MyBacs(CartoBacs(Type)(yy)).Label, True, Enu_TypeZoneSaisie.Label, -1)
            MyCells(MyCells.Count - 1).AddButton(wTable, -1, Enu_TypeAction.GestionBac)
            MyColumns(0).Add(MyCells.Count - 1)
            wTotal += tabColWidth(0)
            MyCells.Add(New Cls_Cellule(wTotal, Space_Vertical, tabColWidth(1), hCell, CartoBacs(Type)(yy)))
            MyColumns(1).Add(MyCells.Count - 1)
            Dim nbLignes As Integer = MyBacs(CartoBacs(Type)(yy)).Epaisseur.Count
            For zz = 0 To nbLignes - 1
                MyCells(MyCells.Count - 1).AddZone(GetStringInUnit(MyBacs(CartoBacs(Type)(yy)).Epaisseur(zz), Enu_TypeVariable.Dimension, False, False), _
                                                True, Enu_TypeZoneSaisie.Epaisseur, zz)

                ' Remove buttons appear only when a sheet has more than one thickness, so the menu
                ' can never take away its last thickness.
                If nbLignes > 1 Then
                    MyCells(MyCells.Count - 1).AddButton(wTable, zz, Enu_TypeAction.GestionEp)
                End If
            Next
            wTotal += tabColWidth(1)
            MyCells.Add(New Cls_Cellule(wTotal, Space_Vertical, tabColWidth(2), hCell, CartoBacs(Type)(yy)))
            MyColumns(2).Add(MyCells.Count - 1)
            nbLignes = MyBacs(CartoBacs(Type)(yy)).mSurf.Count
            ' Surface masses are listed row by row alongside the thicknesses at the same index.
            For zz = 0 To nbLignes - 1
                MyCells(MyCells.Count - 1).AddZone(GetStringInUnit(MyBacs(CartoBacs(Type)(yy)).mSurf(zz), Enu_TypeVariable.SansDimension, 4, 3, False, False), _
                                                True, Enu_TypeZoneSaisie.MasseSurfacique, zz)
            Next
            If Type <> Enu_TypeFloor.DryFloor Then
                wTotal += tabColWidth(2)
                MyCells.Add(New Cls_Cellule(wTotal, Space_Vertical, tabColWidth(3), hCell, CartoBacs(Type)(yy)))
                MyColumns(3).Add(MyCells.Count - 1)
                MyCells(MyCells.Count - 1).AddZone(GetStringInUnit(MyBacs(CartoBacs(Type)(yy)).dSlabMin, Enu_TypeVariable.Dimension, False, False), _
                                                True, Enu_TypeZoneSaisie.SlabEpaisseurMin, -1)
                wTotal += tabColWidth(3)
                MyCells.Add(New Cls_Cellule(wTotal, Space_Vertical, tabColWidth(3), hCell, CartoBacs(Type)(yy)))
                MyColumns(4).Add(MyCells.Count - 1)
                MyCells(MyCells.Count - 1).AddZone(GetStringInUnit(MyBacs(CartoBacs(Type)(yy)).vConSlabMin, Enu_TypeVariable.Volume, 4, 3, False, False), _
                                                True, Enu_TypeZoneSaisie.ConcreteVolume, -1)
            End If
            Space_Vertical += hCell
        Next
        ' The bottom of the last row becomes the content height that MAJScroll compares with the
        ' panel.
        CumH = Space_Vertical

        MAJScroll()
    End Sub

    Private Sub DrawTables(ByVal MyGr As Graphics, ByVal yTopRef As Single)
        Dim ii As Integer
        For ii = 0 To MyCells.Count - 1
            MyCells(ii).Draw(MyGr, MyFontFrm, yTopRef)
        Next
    End Sub

    ''' <summary>
    ''' Gives hover feedback. It selects a newly entered button, highlights an input zone and queues
    ''' it, un-selects the button just left, and trims the highlight queue so at most the newest
    ''' highlight remains.
    ''' </summary>
    Private Sub GestionMouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pan_Work.MouseMove
        Dim IndexBtnOld As Integer = IndexBtn
        Dim IndexCellOld As Integer = IndexCell
        Dim IndexZoneOld As Integer = IndexZone
        LocaliseSourisInBtns(e.X, e.Y)
        ' Writes the hit-test state to a diagnostic label that is hidden at start-up.
        etq_Test.Text = "Cellule " & IndexCell.ToString & " | Bouton " & IndexBtn.ToString & " | Zone " & IndexZone.ToString & " | OldCell " & IndexCellOld.ToString & " | OldZone " & IndexZoneOld.ToString

        ' LocaliseSourisInBtns does not reset IndexCell when no cell is hit, so this test only
        ' means a cell has been hit at some point.
        If IndexCell <> -1 Then
            If IndexBtn <> -1 AndAlso (Not (IndexCellOld = IndexCell) Or Not (IndexBtnOld = IndexBtn)) Then
                ' passage d'un bouton à un autre bouton ds la même cellule
                MyCells(IndexCell).SelectBtn(IndexBtn)
                Using MyGr As Graphics = Pan_Work.CreateGraphics
                    MyCells(IndexCell).ReDrawBtn(MyGr, yTopREF, IndexBtn)
                End Using
            End If

            If IndexZone <> -1 Then
                If MyCells(IndexCell).IsZoneSaisie(IndexZone) Then
                    Me.Cursor = Cursors.IBeam
                    Using MyGr As Graphics = Pan_Work.CreateGraphics
                        MyCells(IndexCell).HighlightZone(MyGr, yTopREF, IndexZone)
                    End Using
                    ' Each list is tested on its own, so a pair is not queued when its cell index
                    ' and its zone index both already appear anywhere in the queues.
                    If Not (CellEnCours.Contains(IndexCell) And ZoneEnCours.Contains(IndexZone)) Then
                        CellEnCours.Add(IndexCell)
                        ZoneEnCours.Add(IndexZone)
                    End If
                Else
                    Me.Cursor = Cursors.Default
                    VideTopEnCours(0)
                End If
            Else
                Me.Cursor = Cursors.Default
                VideTopEnCours(0)
            End If
        Else
            Me.Cursor = Cursors.Default
            VideTopEnCours(0)
        End If

        ' Un-selects the previous button when the pointer moved to another button, another cell,
        ' or off every button.
        If (IndexBtnOld <> -1) AndAlso (Not (IndexBtn = IndexBtnOld) Or Not (IndexCellOld = IndexCell)) Then
            MyCells(IndexCellOld).UnSelectBtn(IndexBtnOld)
            Using MyGr As Graphics = Pan_Work.CreateGraphics
                MyCells(IndexCellOld).ReDrawBtn(MyGr, yTopREF, IndexBtnOld)
            End Using
        End If


        VideTopEnCours(1)

    End Sub

    ''' <summary>
    ''' Un-highlights and removes the oldest queued zone if more than nRange are queued. With 0 it
    ''' pops one entry whenever any exists; with 1 it keeps only the newest.
    ''' </summary>
    Private Sub VideTopEnCours(ByVal nRange As Integer)
        If ZoneEnCours.Count > nRange Then
            Dim ICell As Integer = CellEnCours(0)
            Dim IZone As Integer = ZoneEnCours(0)
            If MyCells(ICell).IsZoneSaisie(IZone) Then
                Dim MyGr As Graphics = Pan_Work.CreateGraphics
                MyCells(ICell).UnHighlightZone(MyGr, yTopREF, IZone)
                MyCells(ICell).RedrawBordures(MyGr, yTopREF)
                MyGr.Dispose()
            End If
            CellEnCours.RemoveAt(0)
            ZoneEnCours.RemoveAt(0)
        End If
    End Sub

    ''' <summary>
    ''' Finds the cell, then the button or zone, under the pointer. Columns are found through xCol,
    ''' and cells by comparing the cell's vertical span with the pointer's content position ySouris
    ''' − yTopREF. For example, with yTopREF −40 and a pointer y of 50, spans are tested against 90.
    ''' </summary>
    Private Sub LocaliseSourisInBtns(ByVal xSouris As Single, ByVal ySouris As Single)
        Dim IndexCol As Integer
        Dim Trouve As Boolean = False
        Dim IndexBtnLoc As Integer = -1
        Dim IndexZoneLoc As Integer = -1
        IndexBtn = -1
        IndexZone = -1
        If xSouris < xCol(0) Or xSouris > xCol(xCol.Count - 1) Then
            Trouve = False
            Exit Sub
        Else
            ' Recherche colonne
            IndexCol = 0
            ' Stops at the first boundary to the right of the pointer and then steps back one
            ' column. For example, x = 300 stops at 324 and gives column 2, since its boundaries
            ' are 250 and 324.
            While IndexCol < nbCol And Not Trouve
                IndexCol += 1
                If xCol(IndexCol) > xSouris Then Trouve = True
            End While
        End If
        If Trouve Then
            IndexCol -= 1
            Trouve = False
            Dim Line As Integer = 0
            While Line < MyColumns(IndexCol).Count And Not Trouve

                If MyCells(MyColumns(IndexCol)(Line)).yTop <= ySouris + -1 * yTopREF And _
                                            MyCells(MyColumns(IndexCol)(Line)).yTop + MyCells(MyColumns(IndexCol)(Line)).Height >= ySouris + -1 * yTopREF Then

                    Trouve = True
                Else
                    Line += 1
                End If
            End While

            If Trouve Then
                Line = MyColumns(IndexCol)(Line)
                IndexCell = Line

                ' A strip at the right edge of the cell, BouttonDimension wide, is searched for
                ' buttons. The rest of the cell is searched for zones.
                If xSouris >= MyCells(Line).xLeft + MyCells(Line).Width - MyCells(Line).BouttonDimension Then
                    Trouve = False
                    IndexBtnLoc = 0
                    While IndexBtnLoc < MyCells(Line).NombreButtons And Not Trouve
                        If MyCells(Line).IsSourisOnBtn(IndexBtnLoc, xSouris, ySouris) Then
                            Trouve = True
                            IndexBtn = IndexBtnLoc

                        Else
                            IndexBtnLoc += 1
                        End If
                    End While
                Else
                    Trouve = False
                    IndexZoneLoc = 0
                    While IndexZoneLoc < MyCells(Line).NombreZones And Not Trouve
                        If MyCells(Line).IsSourisOnZone(IndexZoneLoc, xSouris, ySouris) Then
                            Trouve = True
                            IndexZone = IndexZoneLoc

                        Else
                            IndexZoneLoc += 1
                        End If
                    End While
                    If Not Trouve Then
                        IndexZoneLoc = -1
                    End If

                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' A left click first closes any open edit box. It then either toggles the context menu of the
    ''' button under the pointer or opens the edit box over the input zone under it.
    ''' </summary>
    Private Sub Pan_Work_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pan_Work.MouseDown

        If e.Button = Windows.Forms.MouseButtons.Left Then ' Clic gauche
            If txt_Saisie.Visible Then
                GestionOutSaisie()
            End If


            LocaliseSourisInBtns(e.X, e.Y)
            If IndexCell > -1 Then

                If IndexBtn > -1 Then
                    Dim TypeAct As Enu_TypeAction = MyCells(IndexCell).TypeActionBtn(IndexBtn)
                    Select Case TypeAct
                        Case Enu_TypeAction.GestionBac
                            ' The Tag records whether the menu is open, so a second click on the
                            ' same button closes it. The menu opens to the left of the pointer by
                            ' its own width.
                            If CxtMnu_GestionBac.Tag = "Off" Then
                                ' Resolves the sheet key and thickness row of the clicked button
                                ' into IndexBac and IndexEp, which the menu captions and the menu
                                ' item handlers use.
                                MyCells(IndexCell).IndexActionBtn(IndexBtn, IndexBac, IndexEp)
                                MnuDeleteBac.Text = RemplaceDollar(strDelete, MyBacs(IndexBac).Label)
                                Mnu_AddEpForBac.Text = RemplaceDollar(strAddEp, MyBacs(IndexBac).Label)
                                CxtMnu_GestionBac.Tag = "On"
                                CxtMnu_GestionBac.Show(Pan_Work, New Point(e.X - CxtMnu_GestionBac.Width, e.Y))
                            Else
                                CxtMnu_GestionBac.Hide()
                                CxtMnu_GestionBac.Tag = "Off"
                            End If
                        Case Enu_TypeAction.GestionEp
                            If CxtMnu_GestionEpaisseur.Tag = "Off" Then
                                MyCells(IndexCell).IndexActionBtn(IndexBtn, IndexBac, IndexEp)
                                ' The thickness is substituted into the caption first, then the
                                ' sheet label.
                                MnuDeleteEp.Text = RemplaceDollar(RemplaceDollar(strDeleteEp, GetStringInUnit(MyBacs(IndexBac).Epaisseur(IndexEp), Enu_TypeVariable.Dimension, True, False)), MyBacs(IndexBac).Label)
                                CxtMnu_GestionEpaisseur.Tag = "On"
                                CxtMnu_GestionEpaisseur.Show(Pan_Work, New Point(e.X - CxtMnu_GestionEpaisseur.Width, e.Y))
                            Else
                                CxtMnu_GestionEpaisseur.Hide()
                                CxtMnu_GestionEpaisseur.Tag = "Off"
                            End If
                        Case Enu_TypeAction.AjouterBac
                            If CxtMnu_AddBac.Tag = "Off" Then
                                CxtMnu_AddBac.Show(Pan_Work, New Point(e.X - CxtMnu_AddBac.Width, e.Y))
                                CxtMnu_AddBac.Tag = "On"
                            Else
                                CxtMnu_AddBac.Hide()
                                CxtMnu_AddBac.Tag = "Off"
                            End If

                    End Select
                End If

                ' Moves the single edit box over the clicked zone and remembers that zone as the
                ' one being edited.
                If IndexZone > -1 AndAlso MyCells(IndexCell).IsZoneSaisie(IndexZone) Then
                    MyCells(IndexCell).IndexActionZone(IndexZone, IndexBac, IndexEp)
                    txt_Saisie.Left = MyCells(IndexCell).ZoneLeft(IndexZone)
                    txt_Saisie.Top = MyCells(IndexCell).ZoneTop(IndexZone)
                    txt_Saisie.Width = MyCells(IndexCell).ZoneWidth(IndexZone)
                    etq_Test2.Text = "Edition Zone Saisie Bac " & IndexBac & " Epaisseur " & IndexEp.ToString

                    IndexZoneSaisie = IndexZone
                    IndexCellSaisie = IndexCell
                    ' Filling the box is done under lBuild, so TextChanged does not write the
                    ' shown text back. A label comes from the sheet, and numbers come from the
                    ' cell text in display units.
                    lBuild = True
                    Select Case MyCells(IndexCell).ZoneType(IndexZone)
                        Case Enu_TypeZoneSaisie.Label
                            txt_Saisie.Text = MyBacs(IndexBac).Label
                        Case Enu_TypeZoneSaisie.Epaisseur
                            txt_Saisie.Text = MyCells(IndexCell).GetTextZone(IndexZone)
                        Case Enu_TypeZoneSaisie.MasseSurfacique
                            txt_Saisie.Text = MyCells(IndexCell).GetTextZone(IndexZone)
                        Case Enu_TypeZoneSaisie.SlabEpaisseurMin
                            txt_Saisie.Text = MyCells(IndexCell).GetTextZone(IndexZone)
                        Case Enu_TypeZoneSaisie.ConcreteVolume
                            txt_Saisie.Text = MyCells(IndexCell).GetTextZone(IndexZone)
                    End Select
                    lBuild = False
                    txt_Saisie.Visible = True
                End If
            End If
        End If


    End Sub

    ''' <summary>
    ''' Any way of closing these menus resets the Tag, so the next click on their button opens them
    ''' again.
    ''' </summary>
    Private Sub GestionMenusClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripDropDownClosedEventArgs) _
                    Handles CxtMnu_GestionBac.Closed, CxtMnu_GestionEpaisseur.Closed, CxtMnu_AddBac.Closed
        CType(sender, ContextMenuStrip).Tag = "Off"
    End Sub

    Private Sub GestionMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pan_Work.MouseClick

    End Sub

    ''' <summary>
    ''' Hides the edit box and redraws the cell it covered. DoEvents lets the area under the box
    ''' repaint before the cell is drawn on top of it.
    ''' </summary>
    Private Sub GestionOutSaisie()
        txt_Saisie.Visible = False
        Application.DoEvents()
        Using MyGr As Graphics = Pan_Work.CreateGraphics
            MyCells(IndexCellSaisie).ReDraw(MyGr, MyFontFrm, yTopREF, Pan_Work.BackColor)
        End Using
    End Sub

    ''' <summary>
    ''' A resize changes the visible height, so scrolling is recomputed and the frame redrawn.
    ''' </summary>
    Private Sub Frm_EditeBaseBacs_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        MAJScroll()
        Pan_General.Invalidate()
    End Sub

    ''' <summary>
    ''' Appends a thickness 0.25 mm above the largest one. Its mass is scaled in proportion from
    ''' that thickness's mass. For example, a largest thickness of 0.00075 with mass 9 gives a new
    ''' thickness of 0.001 and mass 9 × 0.001 / 0.00075 = 12. It needs at least one thickness.
    ''' </summary>
    Private Sub Mnu_AddEpForBac_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu_AddEpForBac.Click
        Dim Delta As Double = 0.00025
        Dim MaxElt As Double = MyBacs(IndexBac).Epaisseur(0)
        Dim MaxMSurf As Double = MyBacs(IndexBac).mSurf(0)
        For ii = 1 To MyBacs(IndexBac).Epaisseur.Count - 1
            If MaxElt < MyBacs(IndexBac).Epaisseur(ii) Then
                MaxElt = MyBacs(IndexBac).Epaisseur(ii)
                MaxMSurf = MyBacs(IndexBac).mSurf(ii)
            End If
        Next
        MyBacs(IndexBac).Epaisseur.Add(MaxElt + Delta)
        MyBacs(IndexBac).mSurf.Add(MaxMSurf * (MaxElt + Delta) / MaxElt)
        ' The indices point into the grid that is about to be rebuilt, so they are cleared first.
        ' The row grows by one line, so the grid must be laid out again.
        ReInitIndex()
        PrepareAffichage(AffType)
        Pan_Work.Invalidate()
        lModif = True
    End Sub

    ''' <summary>
    ''' Removes the sheet picked from the menu. CartoBacs must be rebuilt because the row list
    ''' changes.
    ''' </summary>
    Private Sub MnuDeleteBac_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuDeleteBac.Click
        MyBacs.Remove(IndexBac)
        ReInitCartoBacs()
        ReInitIndex()
        PrepareAffichage(AffType)
        Pan_Work.Invalidate()
        lModif = True
    End Sub

    ''' <summary>
    ''' Clears the hit-test and target indices after a rebuild, so none of them points into the old
    ''' MyCells.
    ''' </summary>
    Private Sub ReInitIndex()
        IndexBtn = -1
        IndexCell = -1
        IndexBac = ""
        IndexEp = -1
    End Sub

    Private Sub MnuAddBac_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAddBac.Click
        ' The new sheet of the shown type takes the first "Sheet_n" that is neither a key nor a
        ' label yet, with one thickness of 0.75 mm, then is edited in the grid like the others.
        Dim ii As Integer = 1
        ' Labels are checked too, because TransfertSaisie keys the catalogue by label.
        While MyBacs.ContainsKey("Sheet_" & ii) Or MyBacs.Values.Any(Function(b) b.Label = "Sheet_" & ii)
            ii += 1
        End While
        ' CartoBacs is rebuilt so the new key appears as the last row of the type shown.
        MyBacs.Add("Sheet_" & ii, New Cls_Bac(AffType, "Sheet_" & ii, 0.00075, 0, 0, 0))
        ReInitCartoBacs()
        ReInitIndex()
        PrepareAffichage(AffType)
        Pan_Work.Invalidate()
        lModif = True
    End Sub

    Private Sub MnuDeleteEp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuDeleteEp.Click
        ' Removal is by index, so the thickness at IndexEp and the mass at the same index are
        ' taken out together.
        MyBacs(IndexBac).Epaisseur.RemoveAt(IndexEp)
        MyBacs(IndexBac).mSurf.RemoveAt(IndexEp)
        ' The row gets one line shorter, so the grid is laid out again.
        ReInitIndex()
        PrepareAffichage(AffType)
        Pan_Work.Invalidate()
        lModif = True
    End Sub

    ''' <summary>
    ''' Writes the edited value back to MyBacs on every keystroke, using the zone type to choose the
    ''' field. A rejected label is simply not stored. A rejected number turns the box to ColorError
    ''' and leaves the stored value as it was.
    ''' </summary>
    Private Sub txt_Saisie_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_Saisie.TextChanged
        If lBuild Then Exit Sub

        Select Case MyCells(IndexCellSaisie).ZoneType(IndexZoneSaisie)
            Case Enu_TypeZoneSaisie.Label
                Dim newValue As String = txt_Saisie.Text
                If IsLabelValide(newValue) Then
                    MyBacs(IndexBac).Label = newValue
                    MyCells(IndexCellSaisie).SetTextZone(IndexZoneSaisie, newValue)
                    lModif = True
                End If
            Case Enu_TypeZoneSaisie.Epaisseur
                Dim newValue As String = txt_Saisie.Text
                Dim Nvv As Double
                ' A return of 0 from ValideSaisieTextBox means the text parsed into Nvv. Lengths
                ' are stored after multiplying by the factor of the current length unit, so they
                ' are kept in one base unit whatever unit is displayed.
                If ValideSaisieTextBox(newValue, True, 0, False, 0, 0.0001, Nvv) = 0 Then
                    MyBacs(IndexBac).Epaisseur(IndexEp) = Nvv * kUnitDimensions(indUnitDimensions)
                    ' The cell shows exactly what was typed, not a reformatted value, until the
                    ' next rebuild.
                    MyCells(IndexCellSaisie).SetTextZone(IndexZoneSaisie, newValue, ColorOK)
                    txt_Saisie.ForeColor = ColorOK
                    lModif = True
                Else
                    txt_Saisie.ForeColor = ColorError
                End If
            Case Enu_TypeZoneSaisie.MasseSurfacique
                Dim newValue As String = txt_Saisie.Text
                Dim Nvv As Double
                If ValideSaisieTextBox(newValue, True, 0, False, 0, 0.0001, Nvv) = 0 Then
                    ' The surface mass is stored as typed, in kg/m2, in the row of the edited
                    ' thickness.
                    MyBacs(IndexBac).mSurf(IndexEp) = Nvv
                    MyCells(IndexCellSaisie).SetTextZone(IndexZoneSaisie, newValue, ColorOK)
                    txt_Saisie.ForeColor = ColorOK
                    lModif = True
                Else
                    txt_Saisie.ForeColor = ColorError
                End If
            Case Enu_TypeZoneSaisie.SlabEpaisseurMin
                Dim newValue As String = txt_Saisie.Text
                Dim Nvv As Double
                If ValideSaisieTextBox(newValue, True, 0, False, 0, 0.0001, Nvv) = 0 Then
                    MyBacs(IndexBac).dSlabMin = Nvv * kUnitDimensions(indUnitDimensions)
                    MyCells(IndexCellSaisie).SetTextZone(IndexZoneSaisie, newValue, ColorOK)
                    txt_Saisie.ForeColor = ColorOK
                    lModif = True
                Else
                    txt_Saisie.ForeColor = ColorError
                End If
            Case Enu_TypeZoneSaisie.ConcreteVolume
                Dim newValue As String = txt_Saisie.Text
                Dim Nvv As Double
                If ValideSaisieTextBox(newValue, True, 0, False, 0, 0.0001, Nvv) = 0 Then
                    ' The volume is scaled by the cube of the current length unit's factor.
                    MyBacs(IndexBac).vConSlabMin = Nvv * (kUnitLongueur(indUnitLongueur) ^ 3)
                    MyCells(IndexCellSaisie).SetTextZone(IndexZoneSaisie, newValue, ColorOK)
                    txt_Saisie.ForeColor = ColorOK
                    lModif = True
                Else
                    txt_Saisie.ForeColor = ColorError
                End If
        End Select
    End Sub

    ''' <summary>
    ''' The sheet being edited, IndexBac, is skipped, so retyping its own label is accepted.
    ''' </summary>
    Private Function IsLabelValide(ByVal Label As String) As Boolean
        ' A label keys the catalogue: it may be neither empty nor another sheet's.
        If Label = "" Then Return False
        For Each MyBac As KeyValuePair(Of String, Cls_Bac) In MyBacs
            If MyBac.Key <> IndexBac AndAlso MyBac.Value.Label = Label Then Return False
        Next
        Return True
    End Function

    ''' <summary>
    ''' Enter ends editing and redraws the cell; the value has already been stored by TextChanged.
    ''' </summary>
    Private Sub txt_Saisie_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Saisie.KeyPress
        If e.KeyChar = vbCr Then
            GestionOutSaisie()
        End If
    End Sub

    Private Sub cmd_Valider_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_Valider.Click
        If ValideSaisies() Then
            ' BacsAcier is replaced before the question is asked, so answering No or Cancel still
            ' leaves the edited catalogue in memory. Only Yes writes it to FileLogiciel.Bacs.
            TransfertSaisie()
            ' When nothing was changed, the form closes without asking.
            If lModif Then
                Dim dr As DialogResult
                Dim strMsg As String = strBaseModifiee
                dr = MessageBox.Show(strMsg, InfoLogiciel.Titre, MessageBoxButtons.YesNoCancel)
                Select Case dr
                    Case Windows.Forms.DialogResult.Yes
                        SaveBaseBacs(FileLogiciel.Bacs, BacsAcier)
                        Me.Close()
                    Case Windows.Forms.DialogResult.No
                        Me.Close()
                    ' Cancel leaves the form open for more editing.
                    Case Else
                        Exit Sub
                End Select


            Else
                Me.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds BacsAcier from the working sheets, so after this it holds the same Cls_Bac objects
    ''' as MyBacs. Add throws on a duplicate key; IsLabelValide and the "Sheet_n" search keep the
    ''' labels distinct.
    ''' </summary>
    Private Sub TransfertSaisie()
        BacsAcier.Clear()
        Dim MyBac As KeyValuePair(Of String, Cls_Bac)
        ' Keyed by label, as the floor lists show labels, so a renamed sheet is found.
        For Each MyBac In MyBacs
            BacsAcier.Add(MyBac.Value.Label, MyBac.Value)
        Next

    End Sub

    ''' <summary>
    ''' Accepts every state; each value is checked while it is typed.
    ''' </summary>
    Private Function ValideSaisies() As Boolean
        Return True
    End Function

    Private Sub cmd_Annuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_Annuler.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shows the scroll bar only when the content is taller than the panel. For example, if the
    ''' content is 500 high and the panel 300, LargeChange is 200 / 5 = 40 and SmallChange is 20.
    ''' Maximum adds the form's own vertical LargeChange and a 20% margin. yTopREF is clamped to the
    ''' highest value the bar can reach, Maximum − LargeChange + 1.
    ''' </summary>
    Private Sub MAJScroll()
        VScrol.Visible = (CumH > Pan_Work.ClientRectangle.Height)
        If VScrol.Visible Then
            VScrol.Minimum = 0
            VScrol.LargeChange = (CumH - Pan_Work.ClientRectangle.Height) / 5
            VScrol.SmallChange = VScrol.LargeChange / 2
            VScrol.Maximum = (CumH - Pan_Work.ClientRectangle.Height + Me.VerticalScroll.LargeChange) * 1.2
            If -yTopREF > VScrol.Maximum - VScrol.LargeChange + 1 Then yTopREF = -(VScrol.Maximum - VScrol.LargeChange + 1)
            VScrol.Value = -yTopREF
        Else
            yTopREF = 0
        End If
    End Sub

    ''' <summary>
    ''' The scroll value becomes the negative draw offset, and the panel repaints only if it
    ''' actually moved.
    ''' </summary>
    Private Sub VScrol_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles VScrol.Scroll
        yTopREF = -VScrol.Value
        If yTopREF <> OldValue Then
            Pan_Work.Invalidate()
            OldValue = yTopREF

        End If
    End Sub

    ''' <summary>
    ''' Each wheel notch of 120 moves one LargeChange, and turning down increases the value. For
    ''' example, at value 40 with LargeChange 40, one notch down gives 80. The result is clamped to
    ''' the range from 0 to Maximum − LargeChange + 1.
    ''' </summary>
    Private Sub GestionMouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseWheel
        If Not VScrol.Visible Then Exit Sub
        Dim V As Integer = VScrol.Value, TempSup As Integer
        V = V + (-e.Delta) / 120 * VScrol.LargeChange
        If V < 0 Then V = 0
        TempSup = VScrol.Maximum - VScrol.LargeChange + 1
        If V > TempSup Then V = TempSup
        VScrol.Value = V
        yTopREF = -VScrol.Value
        If yTopREF <> OldValue Then
            Pan_Work.Invalidate()
            OldValue = yTopREF
        End If

    End Sub

    ''' <summary>
    ''' Paints each type button itself, from its hover and selected states.
    ''' </summary>
    Private Sub GestionPaintButtons(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) _
                    Handles btn_Composite.Paint, Btn_DryFloors.Paint, btn_Permanent.Paint, Btn_Prefabricated.Paint

        DrawBtnToolBar(e.Graphics, sender.bounds, lBtnTouched(sender.name), lBtnSelected(sender.name), sender.text, sender.font)
    End Sub

    ''' <summary>
    ''' Hover takes precedence over selection. The fill is a vertical gradient from the border
    ''' colour at the top to the back colour at the bottom, and the text is centred.
    ''' </summary>
    Private Sub DrawBtnToolBar(ByVal MyGr As Graphics, ByVal Limites As Rectangle, ByVal lTouched As Boolean, ByVal lSelected As Boolean, _
                             ByVal Text As String, ByVal MyFont As Font)

        Dim ClrBtnBorder As Color
        Dim ClrButtonBack As Color
        Dim ClrText As Color
        If lTouched Then
            ClrBtnBorder = Color.DarkOrange
            ClrButtonBack = Color.White
            ClrText = Color.Black

        ElseIf lSelected Then
            ClrBtnBorder = ClrButtonActif
            ClrButtonBack = Color.LightGray
            ClrText = Color.Black
        Else
            ClrBtnBorder = ClrBackG
            ClrButtonBack = ClrBackG
            ClrText = Color.White
        End If
        ' The bounds are moved to 0,0 because the item paints in its own coordinates. They are
        ' shrunk by one pixel so the outline drawn by DrawRectangle stays inside.
        Limites.Width -= 1
        Limites.Height -= 1
        Limites.X = 0
        Limites.Y = 0
        Dim p1 As New PointF(Limites.X + Limites.Width / 2, Limites.Y)
        Dim p2 As New PointF(Limites.X + Limites.Width / 2, Limites.Y + Limites.Height)
        Dim GradBrush As New System.Drawing.Drawing2D.LinearGradientBrush(p1, p2, ClrBtnBorder, ClrButtonBack)
        MyGr.FillRectangle(GradBrush, Limites)
        If lSelected Or lTouched Then
            MyGr.DrawRectangle(Pens.Black, Limites)
        End If
        GradBrush.Dispose()
        Dim HText As Single = MyGr.MeasureString(Text, MyFont).Height
        Dim wText As Single = MyGr.MeasureString(Text, MyFont).Width
        Using TextBrush As New SolidBrush(ClrText)
            MyGr.DrawString(Text, MyFont, TextBrush, (Limites.Width - wText) / 2, (Limites.Height - HText) / 2)
        End Using
    End Sub

    ''' <summary>
    ''' Entering or leaving a type button changes only its hover state and repaints it.
    ''' </summary>
    Private Sub GestionButtons_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                    Handles btn_Composite.MouseEnter, Btn_DryFloors.MouseEnter, Btn_Prefabricated.MouseEnter, btn_Permanent.MouseEnter
        lBtnTouched(sender.name) = True
        sender.invalidate()
    End Sub

    Private Sub GestionButtons_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                    Handles btn_Composite.MouseLeave, Btn_DryFloors.MouseLeave, Btn_Prefabricated.MouseLeave, btn_Permanent.MouseLeave
        lBtnTouched(sender.name) = False
        sender.invalidate()
    End Sub


End Class
