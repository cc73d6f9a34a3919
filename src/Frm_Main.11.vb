' Runs the main form's project actions: it adapts the window to a bridge or a building, switches
' between one and two solutions, saves and opens .ame files with a recent-files menu, confirms
' saving on close, and handles the building text boxes. Most methods share form state:
' tabStructures, MyStructures, NbSolutions, the lBtnSelected flags that the solution buttons are
' drawn from, and the lBuild flag that mutes text handlers while controls are being filled. Saving
' always calls RecupereVariablesPanelEnCours first, so values still in the visible panel reach the
' structures before they are written. Validated text-box values are converted to internal units,
' stored in both solutions and used to recompute the lateral areas Alat(1) to Alat(4).
Imports DRATATIA.Mod_Math
Imports DRATATIA.Mod_Internationalization
Imports DRATATIA.Mod_AccesFichiers

Partial Public Class Frm_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the floors, building and use-phase buttons only when the type is Building and hides
    ''' them for any other type. The project label is set only for Bridge and Building; any other
    ''' type leaves the label text unchanged.
    ''' </summary>
    Private Sub AdapteFenetreType(ByVal TypeStructure As Enu_TypeStructure)

        Dim lBuildng As Boolean

        lBuildng = (TypeStructure = Enu_TypeStructure.Building)

        Me.Btn_Planchers.Visible = lBuildng
        Me.btn_Building.Visible = lBuildng
        Me.Btn_UsePhaseEnv.Visible = lBuildng
        Me.Btn_UsePhaseRoof.Visible = lBuildng
        Me.Btn_UsePhaseFloor.Visible = lBuildng
        Me.Btn_UsePhaseOcc.Visible = lBuildng
        Me.Btn_UsePhaseSys.Visible = lBuildng

        Select Case TypeStructure
            Case Enu_TypeStructure.Bridge
                Me.etq_ProjetLabel.Text = strBridgeN
            Case Enu_TypeStructure.Building
                Me.etq_ProjetLabel.Text = strBuildingN

        End Select

    End Sub

    ''' <summary>
    ''' Both solution buttons share this handler. It clears both selection flags and then sets only
    ''' the clicked one, so exactly one button is marked. The Invalidate calls force a repaint so
    ''' the drawing follows lBtnSelected.
    ''' </summary>
    Private Sub ClickNbSolutions(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_DeuxSolutions.Click, Btn_UneSolution.Click

        lBtnSelected(Btn_UneSolution.Name) = False
        lBtnSelected(Btn_DeuxSolutions.Name) = False

        ' sender is late-bound, so this relies on the sender being one of the two buttons listed
        ' in Handles.
        Select Case sender.name
            Case Btn_UneSolution.Name
                NbSolutions = 1
            Case Btn_DeuxSolutions.Name
                NbSolutions = 2
        End Select
        lBtnSelected(sender.name) = True

        Btn_UneSolution.Invalidate()
        Btn_DeuxSolutions.Invalidate()

        ' On every click of the two-solutions button, solution 1 takes solution 0's floor slab,
        ' building geometry and floor count. Any values already entered for solution 1 are
        ' overwritten.
        If NbSolutions = 2 Then

            tabStructures(1).UsePhase.Data.ConcreteFloorThickness = tabStructures(0).UsePhase.Data.ConcreteFloorThickness
            tabStructures(1).UsePhase.Data.ConcreteFloorSteel = tabStructures(0).UsePhase.Data.ConcreteFloorSteel

            tabStructures(1).UsePhase.Data.lb = tabStructures(0).UsePhase.Data.lb
            tabStructures(1).UsePhase.Data.lb0 = tabStructures(0).UsePhase.Data.lb0
            tabStructures(1).UsePhase.Data.wb = tabStructures(0).UsePhase.Data.wb
            tabStructures(1).UsePhase.Data.wb0 = tabStructures(0).UsePhase.Data.wb0
            tabStructures(1).UsePhase.Data.hfloor = tabStructures(0).UsePhase.Data.hfloor
            tabStructures(1).UsePhase.Data.hfloorceiling = tabStructures(0).UsePhase.Data.hfloorceiling
            tabStructures(1).UsePhase.Data.nbfl = tabStructures(0).UsePhase.Data.nbfl

            MyStructures(1).UsePhase.Data.ConcreteFloorThickness = MyStructures(0).UsePhase.Data.ConcreteFloorThickness
            MyStructures(1).UsePhase.Data.ConcreteFloorSteel = MyStructures(0).UsePhase.Data.ConcreteFloorSteel

            ' Copies indices 0 to 4 of Alat and AlatPercentage_opening, so both arrays need at
            ' least five elements in each structure.
            For I As Integer = 0 To 4
                tabStructures(1).UsePhase.Data.Alat(I) = tabStructures(0).UsePhase.Data.Alat(I)
                tabStructures(1).UsePhase.Data.AlatPercentage_opening(I) = tabStructures(0).UsePhase.Data.AlatPercentage_opening(I)
            Next
        End If

        ' Rebuilds the project panel so it shows the new solution count and the copied values.
        PreparePanelProjet()

    End Sub

    ''' <summary>
    ''' Sets the button flags from NbSolutions instead of from a click, for example after a file has
    ''' changed it. A value other than 1 or 2 leaves both buttons unselected.
    ''' </summary>
    Private Sub MAJ_BouttonsSolutions()
        lBtnSelected(Btn_DeuxSolutions.Name) = (NbSolutions = 2)
        lBtnSelected(Btn_UneSolution.Name) = (NbSolutions = 1)
        Btn_DeuxSolutions.Invalidate()
        Btn_UneSolution.Invalidate()
    End Sub

    ''' <summary>
    ''' Saves to the current file if it still exists on disk. Otherwise it falls back to the Save As
    ''' dialog. The working directory becomes the file's folder, so later dialogs open there.
    ''' </summary>
    Public Sub SaveEnCours()

        Dim lvalid As Boolean

        If My.Computer.FileSystem.FileExists(tabStructures(0).FileName) Then
            RecupereVariablesPanelEnCours(lvalid)
            SauverStructuresActives(tabStructures(0).FileName)
            MemoriserNouveauFichier(tabStructures(0).FileName)
            RepLogiciel.WorkData = Repertoire(tabStructures(0).FileName)
        Else
            EnregistrerSous()
        End If

    End Sub

    ''' <summary>
    ''' Writes a version header and separator, then a #MASTER section with solution 0. A #SLAVE
    ''' section with solution 1 follows only in expert mode with two solutions, so a non-expert save
    ''' keeps only solution 0.
    ''' </summary>
    Private Sub SauverStructuresActives(ByVal FileName As String)

        Dim tabLines As New List(Of String)

        tabLines.Add("DRATATIA software - Version " & VersionLogiciel.Titre)
        Call tabLines.Add("-----------------------------------------------------------------------")
        Call tabLines.Add("")
        Call tabLines.Add("#MASTER----------------------------------------------------------------")
        tabStructures(0).SaveInLines(tabLines)

        If InfoLogiciel.lExpert And NbSolutions = 2 Then
            Call tabLines.Add("#SLAVE----------------------------------------------------------------")
            tabStructures(1).SaveInLines(tabLines)
        End If

        EcrireFile(FileName, tabLines)

        ' Marks solution 0 as saved and adopts the file name. The close check reads
        ' DonneesSauvees, and SaveEnCours reads FileName to decide whether it can skip the dialog.
        tabStructures(0).DonneesSauvees = True
        tabStructures(0).FileName = FileName
    End Sub

    Private Sub EnregistrerSous()

        Dim lvalid As Boolean

        Me.SaveFileDialogMain.InitialDirectory = RepLogiciel.WorkData
        Me.SaveFileDialogMain.Filter = "Files *.ame|*.ame"
        ' Clearing the name before ShowDialog means a name that is still empty afterwards is
        ' treated as a cancelled dialog, and nothing is saved.
        Me.SaveFileDialogMain.FileName = ""
        SaveFileDialogMain.ShowDialog()

        If SaveFileDialogMain.FileName <> "" Then
            RecupereVariablesPanelEnCours(lvalid)
            SauverStructuresActives(SaveFileDialogMain.FileName)
            MemoriserNouveauFichier(SaveFileDialogMain.FileName)
            RepLogiciel.WorkData = Repertoire(SaveFileDialogMain.FileName)
            ' Unlike SaveEnCours, this also updates the window title, because the file name may
            ' have changed.
            MAJ_TitreFenetre(SaveFileDialogMain.FileName)
        End If
    End Sub

    Private Sub OuvrirFichierStructure()

        OpenFileDialogMain.InitialDirectory = RepLogiciel.WorkData
        OpenFileDialogMain.Filter = "Files (*.ame)|*.ame"
        ' As in EnregistrerSous, the cleared name lets an empty result stand for a cancelled
        ' dialog.
        OpenFileDialogMain.FileName = ""
        OpenFileDialogMain.ShowDialog()

        If OpenFileDialogMain.FileName <> "" Then
            GestionOuvertureFile(OpenFileDialogMain.FileName)
        End If
    End Sub

    ''' <summary>
    ''' Loads a file, records it in the recent list, and refreshes the title, panel, local variables
    ''' and buttons. The structure type is read before and after loading. If it changed, for example
    ''' from Bridge to Building, the window is adapted to the new type and returned to the Projet
    ''' panel, so no panel belonging to the other type stays on screen.
    ''' </summary>
    Private Sub GestionOuvertureFile(ByVal FileName As String)

        Dim TypeInitial As Enu_TypeStructure
        Dim TypeFinal As Enu_TypeStructure

        TypeInitial = tabStructures(0).Type

        Call ChargerStructure(FileName)
        Call MemoriserNouveauFichier(FileName)
        Call MAJ_TitreFenetre(FileName)
        Call AffichePanelEnCours()
        Call InitialiseVariablesLocales()
        Call InitialiseBtnDejaActive()

        TypeFinal = tabStructures(0).Type

        If TypeInitial <> TypeFinal Then
            Call AdapteFenetreType(TypeFinal)
            PanelEnCours = Enu_Panel.Projet
            Call AffichePanelEnCours()
            Call InvalidateAllBoutons()
        End If

    End Sub

    ''' <summary>
    ''' Adds the file to the recent list, stores that list in the binary file FileLogiciel.MemFile,
    ''' and rebuilds the recent-files menu from it.
    ''' </summary>
    Private Sub MemoriserNouveauFichier(ByVal FileName As String)

        ROFOpenFile.AddFile(FileName)
        ROFOpenFile.StockeInBinFile(FileLogiciel.MemFile)
        Call AffichageMenuFichiersOuverts()

    End Sub

    ''' <summary>
    ''' Handles a click on a recent-files menu item. The item text starts with its 1-based position
    ''' in the first two characters, e.g. "3 name" gives indi 3 and list index 2. A missing file
    ''' raises a warning and is removed from the list, and the list is stored and the menu rebuilt
    ''' so the stale entry disappears.
    ''' </summary>
    Private Sub OuvertureFichierMemorise(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim indi As Integer
        Dim FileName As String

        indi = CInt(sender.text.ToString.Substring(0, 2).Trim)
        FileName = ROFOpenFile.MaListe.NomFichier.Item(indi - 1)

        If My.Computer.FileSystem.FileExists(FileName) Then
            GestionOuvertureFile(FileName)
        Else
            UserWarning(RemplaceDollar(BlocMessage("ERRFILENOEXIST"), FileName))
            ROFOpenFile.MaListe.NomFichier.Remove(FileName)
            ROFOpenFile.StockeInBinFile(FileLogiciel.MemFile)
            Call AffichageMenuFichiersOuverts()
        End If

    End Sub

    ''' <summary>
    ''' An empty name gives the bare title. Otherwise the title is the file name alone followed by "
    ''' | " and the title.
    ''' </summary>
    Private Sub MAJ_TitreFenetre(ByVal FileName As String)

        If FileName = "" Then
            Me.Text = strTitreFrm
        Else
            Me.Text = NomFichierSeul(FileName) & " | " & strTitreFrm
        End If

    End Sub

    ''' <summary>
    ''' Reads the current panel first so its latest edits are part of the structures before the save
    ''' prompt.
    ''' </summary>
    Private Sub Frm_Main_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Dim lvalid As Boolean
        Dim I As Integer
        Dim lAnnuler As Boolean = False
        Dim lSauver(tabStructures.Count - 1) As Boolean
        Dim Message As String

        I = 0
        RecupereVariablesPanelEnCours(lvalid)

        ' The bound I < 1 means only solution 0 is checked, even though lSauver has one slot per
        ' structure. A Cancel answer stops the loop and keeps the form open.
        While I < 1 And Not lAnnuler
            If Not tabStructures(I).DonneesSauvees Then
                Message = RemplaceDollar(BlocMessage("SAVEFILE"), tabStructures(I).IDLabel)
                Select Case DemandeConfirmationYesNoCancel(Message)
                    Case DialogResult.Cancel
                        lAnnuler = True
                    Case DialogResult.Yes
                        lSauver(I) = True
                    Case DialogResult.No
                        lSauver(I) = False
                End Select
            Else
                lSauver(I) = False
            End If
            I = I + 1
        End While

        If lAnnuler Then
            e.Cancel = True
        Else
            ' Yes saves through SaveEnCours, which may show Save As when the file does not exist.
            ' After that the application quits.
            If lSauver(0) Then SaveEnCours()
            QuitterDratatia()
        End If

    End Sub

    ''' <summary>
    ''' Counts running processes with this process's name. The temporary BIM file and language files
    ''' are deleted only when this is the single instance, so another running instance that still
    ''' uses them is not affected.
    ''' </summary>
    Private Sub QuitterDratatia()

        Dim lOk As Boolean

        'Suppression des fichiers temporaires si instance unique
        Dim pp() As Process
        Dim compt As Integer

        pp = Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName)
        lOk = (pp.Length = 1)

        If lOk Then
            SupprimeBIM(FileLogiciel.Bim)
            SupprimeLNG()
        End If

    End Sub

#Region "EVENTS ON TEXTBOXES"

    ''' <summary>
    ''' lBuild is set while the form fills its controls, so these handlers ignore programmatic text
    ''' changes. The validator returns 0 on success and puts the value, in the display unit, into
    ''' ValLue. The value is limited by DIMMINI and DIMMAXI.
    ''' </summary>
    Private Sub DimensionsChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_BuildingWidthA.TextChanged, txt_BuildingLongueurA.TextChanged

        Dim valeur, ValLue As Double

        If lBuild Then Exit Sub

        Select Case ValideSaisieTextBoxForm(sender.name, sender.text, False, True, DIMMINI, False, DIMMAXI, Enu_TypeVariable.Longueur, ScalUnitLongueur(indUnitLongueur), DigitUnitLongueur(indUnitLongueur), tabUnitLongueur(indUnitLongueur), ValLue, True)
            Case 0
                sender.forecolor = ColorOK

                Select Case sender.name
                    Case txt_BuildingLongueurA.Name
                        ' Multiplying by kUnitLongueur converts to the internal unit. The same
                        ' value goes to both solutions, and the B box mirrors the A box.
                        MyStructures(0).Longueur = (ValLue * kUnitLongueur(indUnitLongueur))
                        MyStructures(1).Longueur = (ValLue * kUnitLongueur(indUnitLongueur))
                        txt_BuildingLongueurB.Text = ValLue

                        ' Each lateral area is (nbfl + 1) * lb * hfloor, taken from UsePhase.Data
                        ' and not from ValLue. For example, nbfl 2, lb 20 and hfloor 3 give 3 * 20
                        ' * 3 = 180. Faces 1 and 3 use the length lb.
                        tabStructures(0).UsePhase.Data.Alat(1) = (tabStructures(0).UsePhase.Data.nbfl + 1) * tabStructures(0).UsePhase.Data.lb * tabStructures(0).UsePhase.Data.hfloor
                        tabStructures(0).UsePhase.Data.Alat(3) = (tabStructures(0).UsePhase.Data.nbfl + 1) * tabStructures(0).UsePhase.Data.lb * tabStructures(0).UsePhase.Data.hfloor
                        If NbSolutions = 2 Then
                            tabStructures(1).UsePhase.Data.Alat(1) = (tabStructures(1).UsePhase.Data.nbfl + 1) * tabStructures(1).UsePhase.Data.lb * tabStructures(1).UsePhase.Data.hfloor
                            tabStructures(1).UsePhase.Data.Alat(3) = (tabStructures(1).UsePhase.Data.nbfl + 1) * tabStructures(1).UsePhase.Data.lb * tabStructures(1).UsePhase.Data.hfloor
                        End If

                    Case txt_BuildingWidthA.Name
                        MyStructures(0).Largeur = (ValLue * kUnitLongueur(indUnitLongueur))
                        MyStructures(1).Largeur = (ValLue * kUnitLongueur(indUnitLongueur))
                        txt_BuildingWidthB.Text = ValLue

                        ' Faces 2 and 4 use the width wb. Solution 1 is recomputed only when two
                        ' solutions are active.
                        tabStructures(0).UsePhase.Data.Alat(2) = (tabStructures(0).UsePhase.Data.nbfl + 1) * tabStructures(0).UsePhase.Data.wb * tabStructures(0).UsePhase.Data.hfloor
                        tabStructures(0).UsePhase.Data.Alat(4) = (tabStructures(0).UsePhase.Data.nbfl + 1) * tabStructures(0).UsePhase.Data.wb * tabStructures(0).UsePhase.Data.hfloor
                        If NbSolutions = 2 Then
                            tabStructures(1).UsePhase.Data.Alat(2) = (tabStructures(1).UsePhase.Data.nbfl + 1) * tabStructures(1).UsePhase.Data.wb * tabStructures(1).UsePhase.Data.hfloor
                            tabStructures(1).UsePhase.Data.Alat(4) = (tabStructures(1).UsePhase.Data.nbfl + 1) * tabStructures(1).UsePhase.Data.wb * tabStructures(1).UsePhase.Data.hfloor
                        End If
                End Select

                ' Refreshes the default areas, which depend on the areas just recomputed.
                Call MAJ_AreaDefault()
            Case Else
                sender.ForeColor = ColorError
        End Select

    End Sub

    Private Sub NbFloorChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_BuildingNbFloorA.TextChanged
        Dim ValLue As Integer

        If lBuild Then Exit Sub

        ' Takes an integer floor count. As with the dimensions, it is copied to both solutions and
        ' mirrored to the B box.
        Select Case ValideSaisieTextBoxForm(sender.name, sender.text, True, True, 0, False, 0, Enu_TypeVariable.Entier, 1, 0, "", ValLue, True)
            Case 0
                sender.forecolor = ColorOK

                Select Case sender.name
                    Case txt_BuildingNbFloorA.Name
                        MyStructures(0).NbFloor = ValLue
                        MyStructures(1).NbFloor = ValLue
                        txt_BuildingNbFloorB.Text = ValLue
                        ' Here the floor count comes from MyStructures while lb, wb and hfloor
                        ' come from tabStructures. All four faces are recomputed, because each
                        ' area scales with nbfl + 1.
                        tabStructures(0).UsePhase.Data.Alat(1) = (MyStructures(0).UsePhase.Data.nbfl + 1) * tabStructures(0).UsePhase.Data.lb * tabStructures(0).UsePhase.Data.hfloor
                        tabStructures(0).UsePhase.Data.Alat(2) = (MyStructures(0).UsePhase.Data.nbfl + 1) * tabStructures(0).UsePhase.Data.wb * tabStructures(0).UsePhase.Data.hfloor
                        tabStructures(0).UsePhase.Data.Alat(3) = (MyStructures(0).UsePhase.Data.nbfl + 1) * tabStructures(0).UsePhase.Data.lb * tabStructures(0).UsePhase.Data.hfloor
                        tabStructures(0).UsePhase.Data.Alat(4) = (MyStructures(0).UsePhase.Data.nbfl + 1) * tabStructures(0).UsePhase.Data.wb * tabStructures(0).UsePhase.Data.hfloor
                        If NbSolutions = 2 Then
                            tabStructures(1).UsePhase.Data.Alat(1) = (MyStructures(1).UsePhase.Data.nbfl + 1) * tabStructures(1).UsePhase.Data.lb * tabStructures(1).UsePhase.Data.hfloor
                            tabStructures(1).UsePhase.Data.Alat(2) = (MyStructures(1).UsePhase.Data.nbfl + 1) * tabStructures(1).UsePhase.Data.wb * tabStructures(1).UsePhase.Data.hfloor
                            tabStructures(1).UsePhase.Data.Alat(3) = (MyStructures(1).UsePhase.Data.nbfl + 1) * tabStructures(1).UsePhase.Data.lb * tabStructures(1).UsePhase.Data.hfloor
                            tabStructures(1).UsePhase.Data.Alat(4) = (MyStructures(1).UsePhase.Data.nbfl + 1) * tabStructures(1).UsePhase.Data.wb * tabStructures(1).UsePhase.Data.hfloor
                        End If

                End Select

                Call MAJ_AreaDefault()
            Case Else
                sender.ForeColor = ColorError
        End Select

    End Sub

    Private Sub ChangedSurfacePlanchers(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_BuildingFloorSurfaceA.TextChanged

        Dim ValLue As Double

        If lBuild Then Exit Sub

        ' An area is converted with the square of the length factor. For example, a factor of 2
        ' turns an entered 10 into 40 stored.
        Select Case ValideSaisieTextBoxForm(sender.name, sender.text, False, True, 0, False, 0, Enu_TypeVariable.Surface, 4, 1, " " & tabUnitLongueur(indUnitLongueur) & "2", ValLue, True)
            Case 0
                sender.forecolor = ColorOK

                MyStructures(0).AreaFloor = (ValLue * (kUnitLongueur(indUnitLongueur) ^ 2))
                MyStructures(1).AreaFloor = (ValLue * (kUnitLongueur(indUnitLongueur) ^ 2))
                txt_BuildingFloorSurfaceB.Text = ValLue
            Case Else
                sender.ForeColor = ColorError
        End Select

    End Sub

    ''' <summary>
    ''' Each wood box updates only its own solution, with A for index 0 and B for index 1, unlike
    ''' the shared building dimensions. It then recomputes that solution's total mass into the
    ''' matching total box.
    ''' </summary>
    Private Sub ChangeMWoodElements(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles txt_StructureWoodBeamsA.TextChanged, txt_StructureWoodBeamsB.TextChanged, txt_StructureWoodColumnsA.TextChanged, txt_StructureWoodColumnsB.TextChanged

        Dim ValLue As Double

        If lBuild Then Exit Sub

        ' Masses are converted with kUnitMasse, so the totals stay in the internal unit whatever
        ' display unit is chosen.
        Select Case ValideSaisieTextBoxForm(sender.name, sender.text, False, True, 0, False, 0, Enu_TypeVariable.Masse, ScalUnitMasse(indUnitMasse), DigitUnitMasse(indUnitMasse), " " & tabUnitMasse(indUnitMasse), ValLue, True)
            Case 0
                sender.forecolor = ColorOK

                Select Case sender.name
                    Case txt_StructureWoodBeamsA.Name
                        MyStructures(0).mWoodBeams = (ValLue * kUnitMasse(indUnitMasse))
                        MAJ_MasseTotaleStructure(0, txt_StructureTotalA)
                    Case txt_StructureWoodBeamsB.Name
                        MyStructures(1).mWoodBeams = (ValLue * kUnitMasse(indUnitMasse))
                        MAJ_MasseTotaleStructure(1, txt_StructureTotalB)
                    Case txt_StructureWoodColumnsA.Name
                        MyStructures(0).mWoodColumns = (ValLue * kUnitMasse(indUnitMasse))
                        MAJ_MasseTotaleStructure(0, txt_StructureTotalA)
                    Case txt_StructureWoodColumnsB.Name
                        MyStructures(1).mWoodColumns = (ValLue * kUnitMasse(indUnitMasse))
                        MAJ_MasseTotaleStructure(1, txt_StructureTotalB)
                End Select
            Case Else
                sender.ForeColor = ColorError
        End Select

    End Sub

#End Region


End Class
