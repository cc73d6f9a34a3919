' Builds the localized calculation report into the shared MyNote report object and can then show
' it in a dialog. AAA_EditionNOTEdeCALCUL creates the report and calls GenereNOTEdeCALCUL. That
' routine first loads label dictionaries from the language file, fills the page headers, then
' writes sections in a fixed order: cover page, input parameters, synthesis, per-impact details,
' optional annexes and disclaimer. Every section reads the shared tabStructures list and
' NbSolutions; with two solutions the parameter sections switch from labelled text lines to
' side-by-side comparison tables. Label text comes only from Bloc and BlocRes, so
' InitialisationBlocsNdC must run before any Edition routine.
Imports DRATATIA.Mod_Declarations
Imports DRATATIA.Mod_Outils

Partial Module Mod_NoteDeCalcul

    ''' <summary>
    ''' Page capacity in report lines, used to decide whether a table still fits on the current page
    ''' before it starts.
    ''' </summary>
    Public Const MAXLIGNEPPAG As Integer = 56
    ''' <summary>
    ''' Height given to each body row of a table, in report line units; header rows use the taller
    ''' value below.
    ''' </summary>
    Private Const HLIGNETABLE As Single = 1.4
    Private Const HLIGNEENTETETABLE As Single = 1.8

    ''' <summary>
    ''' Layout codes embedded at the start of text passed to AddLigneNDC; TABVAR places the value
    ''' after its label so values line up in one column.
    ''' </summary>
    Private Const TABW2 As String = "\TW2"
    Private Const TABW3 As String = "\TW3"

    Private Const TAB1 As String = "\T50"
    Private Const TABE As String = "\T57="
    Private Const TAB2 As String = "\T60"
    Private Const SP As String = " "
    Private Const TABVAR As String = "\T45"
    Private Const TABVAR2 As String = "\T60"
    ''' <summary>
    ''' Column widths for the two-solution comparison tables: label column first, then one column
    ''' per solution, giving a total width of 40 + 12 + 12 = 64.
    ''' </summary>
    Private Const LCOL0 As Single = 40
    Private Const LCOL1 As Single = 12
    Private Const LCOL2 As Single = 12

    Private Const DECALTAB As String = "\T"

    ''' <summary>
    ''' Localized labels cached from Bloc by InitialisationBlocsNdC, so they hold the language of
    ''' the last generation.
    ''' </summary>
    Private strInSitu As String
    Private strPrefab As String
    Private strC20 As String
    Private strC30 As String
    Private strYES As String
    Private strNO As String
    Private strCustom As String
    Private strDefaut As String

    Private ListeFloorType As List(Of String)
    Private ListeHeat As List(Of String)
    Private ListeInsulation As List(Of String)
    Private ListeEnergyHeatType As List(Of String)
    Private ListeEnergyCoolType As List(Of String)
    Private ListeEnergyDHWType As List(Of String)
    Private ListeHeatSystem As List(Of String)
    Private ListeCoolSystem As List(Of String)
    Private ListeDHWSystem As List(Of String)
    Private ListeShutterType As List(Of String)
    Private ListeGlazingType As List(Of String)
    Private ListeShaderType As List(Of String)
    Private ListeShaderColor As List(Of String)
    Private ListeClimat As List(Of String)
    Private ListeSoilType As List(Of String)
    Private ListeOpeningType As List(Of String)
    Private ListeFacade As List(Of String)
    Private ListeRoof As List(Of String)

    ''' <summary>
    ''' Label texts keyed by code: Bloc holds the #NDCGENERAL section of the language file and
    ''' BlocRes the #NDCRESULTS section; a missing key throws on lookup.
    ''' </summary>
    Private Bloc As New Dictionary(Of String, String)
    Private BlocRes As New Dictionary(Of String, String)
    ''' <summary>
    ''' Map concrete enums to printed labels; a type or grade with no entry here makes the floor
    ''' section throw KeyNotFoundException.
    ''' </summary>
    Private BlocConcreteType As New Dictionary(Of Cls_Beton.Enu_ConcreteType, String)
    Private BlocConcreteGrade As New Dictionary(Of Cls_Beton.Enu_ConcreteGrade, String)

    ''' <summary>
    ''' Creates a fresh report, fills it, and, only when lEdite is True, shows it modally and then
    ''' disposes both the form and the report. When lEdite is False the filled MyNote is left alive
    ''' for the caller.
    ''' </summary>
    Public Sub AAA_EditionNOTEdeCALCUL(ByVal lEdite As Boolean)
        MyNote = New Cls_Rapport("Arial", 1.5F, 3, 3)
        GenereNOTEdeCALCUL(InfoLogiciel.LangueNote, True)
        If lEdite Then
            Frm_NoteCalcul.ShowDialog()
            Frm_NoteCalcul.Dispose()
            MyNote.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Fills MyNote from tabStructures for the given language. Index 1 of tabStructures is read for
    ''' the cover page even with one solution, so the list is expected to hold two entries.
    ''' </summary>
    Public Sub GenereNOTEdeCALCUL(ByVal Langue As String, ByVal lCreation As Boolean)
        Dim enumImpact As Enu_TypeImpact
        Dim Impact As Enu_TypeImpact
        Dim i, j As Integer

        InitialisationBlocsNdC(Langue)
        ' Clearing first lets the same MyNote be regenerated, for instance in another language,
        ' without earlier content remaining.
        MyNote.Clear()

        ' The company name is left out of the main header when blank, so a single-user header
        ' reads just the user id instead of " - user".
        If tabStructures(0).IDSociete.Trim = "" Then
            MyNote.EntetePrincipal = tabStructures(0).IDUtilisateur
        Else
            MyNote.EntetePrincipal = tabStructures(0).IDSociete & " - " & tabStructures(0).IDUtilisateur
        End If
        If tabStructures(0).IDProjet.Trim = "" Then
            MyNote.EnteteSecond = tabStructures(0).IDLabel
        Else
            MyNote.EnteteSecond = tabStructures(0).IDProjet & " - " & tabStructures(0).IDLabel
        End If
        ' With two solutions the second header line lists both, for example "P1 - A / P2 - B", or
        ' "P1 - A / B" when the second project id is blank.
        If NbSolutions = 2 Then
            If tabStructures(1).IDProjet.Trim = "" Then
                MyNote.EnteteSecond = MyNote.EnteteSecond & " / " & tabStructures(1).IDLabel
            Else
                MyNote.EnteteSecond = MyNote.EnteteSecond & " / " & tabStructures(1).IDProjet & " - " & tabStructures(1).IDLabel
            End If
        End If

        ' The label grid has a caption column (0) and a value column (1); values are prefixed with
        ' ":  " so the colons align under each other.
        MyNote.EtiquetteLigne(0, 0) = Bloc("USER")
        MyNote.EtiquetteLigne(1, 0) = Bloc("SOCIETE")
        MyNote.EtiquetteLigne(2, 0) = Bloc("PROJET")
        MyNote.EtiquetteLigne(3, 0) = Bloc("LABEL")
        MyNote.EtiquetteLigne(4, 0) = Bloc("COMMENT")

        MyNote.EtiquetteLigne(0, 1) = ":  " & tabStructures(0).IDUtilisateur
        MyNote.EtiquetteLigne(1, 1) = ":  " & tabStructures(0).IDSociete
        MyNote.EtiquetteLigne(2, 1) = ":  " & tabStructures(0).IDProjet
        ' Any NbSolutions other than 1 or 2 leaves the label row value unset.
        Select Case NbSolutions
            Case 1
                MyNote.EtiquetteLigne(3, 1) = ":  " & tabStructures(0).IDLabel
            Case 2
                MyNote.EtiquetteLigne(3, 1) = ":  " & tabStructures(0).IDLabel & " / " & tabStructures(1).IDLabel
        End Select
        MyNote.EtiquetteLigne(4, 1) = ":  " & tabStructures(0).IDCommentaire

        MyNote.FootNote = Bloc("FOOTNOTE")

        ' The cover page lists both labels only when NbSolutions is 2, although both are always
        ' passed in.
        EditionPageDeGarde(tabStructures(0).IDLabel, tabStructures(1).IDLabel, NbSolutions = 2)
        EditionParametres(tabStructures)


        SautePage()
        AddTitre(1, BlocRes("SYNTHESIS"))
        EditionSyntheseResultat(tabStructures)

        EditionResultatsMultiGrapheRad(tabStructures)


        SautePage()
        AddTitre(1, BlocRes("DETAILED"))
        ' GetType on the enum variable yields the Enu_TypeImpact type whatever its value, so the
        ' loop visits every impact in declaration order.
        For Each Impact In [Enum].GetValues(enumImpact.GetType)
            ' GWP and PEC get no detailed page of their own here; every other impact gets one
            ' EditionResultats call.
            If Impact <> Enu_TypeImpact.GWP And Impact <> Enu_TypeImpact.PEC Then
                EditionResultats(tabStructures, Impact)
            End If
        Next

        ' Annex 1 appears only when the first structure has its use phase enabled; its content is
        ' taken from that first structure only.
        If tabStructures(0).UsePhaseON Then

            SautePage()
            ' 29 blank lines (0 to 28) push the annex title down the new page before it is
            ' written.
            For i = 0 To 28
                SauteLigne()
            Next
            AddTitre(1, BlocRes("ANNEX1"))
            EditionResultatsUsePhase(tabStructures(0))
        End If

        ' Annex 2, the raw parameter listing, is only written in expert mode.
        If InfoLogiciel.lExpert Then

            SautePage()
            For j = 0 To 28
                SauteLigne()
            Next
            AddTitre(1, BlocRes("ANNEX2"))
            EditionParameter(tabStructures(0))
        End If

        ' The disclaimer always closes the report, after any annexes.
        EditionDisclaimerNEW()
    End Sub

    ''' <summary>
    ''' Reads two sections of the language file into Bloc and BlocRes through one cls_LinesOfFile
    ''' reader, then derives the cached labels and enum maps from Bloc.
    ''' </summary>
    Private Sub InitialisationBlocsNdC(ByVal Langue As String)
        Dim LinesOfFile As cls_LinesOfFile
        Dim NoteLngFile As String

        NoteLngFile = GetNoteLNGFromLangue(Langue)


        LinesOfFile = New cls_LinesOfFile(NoteLngFile, "#NDCGENERAL")
        LinesOfFile.CreationBloc(Bloc)

        ' The same reader is reused for the second section, so its CreationBloc call fills BlocRes
        ' from #NDCRESULTS rather than #NDCGENERAL.
        LinesOfFile.LireFile(NoteLngFile, "#NDCRESULTS")
        LinesOfFile.CreationBloc(BlocRes)


        strInSitu = Bloc("INSITU")
        strPrefab = Bloc("PREFAB")
        ' Concrete grade names are fixed strings and are not taken from the language file.
        strC20 = "C20/25"
        strC30 = "C30/37"
        strYES = Bloc("YES")
        strNO = Bloc("NO")

        ' The maps are cleared before Add because Dictionary.Add throws on a duplicate key, which
        ' would happen on the second generation otherwise.
        BlocConcreteType.Clear()
        BlocConcreteType.Add(Cls_Beton.Enu_ConcreteType.InSitu_Poured, strInSitu)
        BlocConcreteType.Add(Cls_Beton.Enu_ConcreteType.Prefabricated, strPrefab)
        BlocConcreteGrade.Clear()
        BlocConcreteGrade.Add(Cls_Beton.Enu_ConcreteGrade.C20_25, strC20)
        BlocConcreteGrade.Add(Cls_Beton.Enu_ConcreteGrade.C30_37, strC30)

        ' Called last because it receives Bloc, which is only complete after the section above has
        ' been read.
        InitComboList(Bloc)
    End Sub

    ''' <summary>
    ''' Writes the cover page unless the detail level is UltraSynthese, and records in lPageGarde
    ''' whether one exists.
    ''' </summary>
    Private Sub EditionPageDeGarde(ByVal IDLabel1 As String, ByVal IDLabel2 As String, ByVal lPrint2 As Boolean)

        If InfoLogiciel.DetailNDC <> Enum_NiveauDetailNDC.UltraSynthese Then
            SautePage()
            AddTitreDoc(0, Bloc("TITLE").ToUpper)
            ' lPrint2 selects the combined "label1 / label2" subtitle used for a two-solution
            ' comparison.
            If lPrint2 Then
                AddTitreDoc(1, IDLabel1 & " / " & IDLabel2)
            Else
                AddTitreDoc(1, IDLabel1)
            End If

            MyNote.lPageGarde = True
        Else
            MyNote.lPageGarde = False
        End If
    End Sub

    Private Sub EditionDisclaimerOLD()
        AddTitre(1, Bloc("DISCLAIMER1"))
        AddLigneNDC(Bloc("DISCLAIMER2"))
        AddLigneNDC(Bloc("DISCLAIMER3"))
        AddLigneNDC(Bloc("DISCLAIMER4"))
        AddLigneNDC(Bloc("DISCLAIMER5"))

    End Sub

    ''' <summary>
    ''' Writes the parameter sections in report order; the use-phase sections are detailed from the
    ''' first structure only.
    ''' </summary>
    Private Sub EditionParametres(ByVal MyBat As List(Of Cls_Structure))

        EditionParametresBase(MyBat, NbSolutions)

        ' The use-phase flag is read from the shared tabStructures, which is the same list
        ' GenereNOTEdeCALCUL passes in as MyBat.
        If tabStructures(0).UsePhaseON Then
            EditionParametresBuildingLocation(MyBat(0))
            EditionParametresUsePhaseEnvironment(MyBat(0))
            EditionParametresUsePhaseOccupancy(MyBat(0))
            EditionParametresUsePhaseSystem(MyBat(0))
        End If

        EditionParametresPlanchers(MyBat, NbSolutions)

        EditionParametresStructure(MyBat, NbSolutions)

        EditionParametresTransport(MyBat, NbSolutions)

        EditionParametresLogiciel(MyBat)

    End Sub

    ''' <summary>
    ''' Opens the parameters chapter on a new page and, for buildings only, adds the general
    ''' building block.
    ''' </summary>
    Private Sub EditionParametresBase(ByVal MyBat As List(Of Cls_Structure), ByVal nbSol As Integer)

        SautePage()
        AddTitre(1, Bloc("PARAMETERS"))

        ' The expert warning is printed in expert mode except in batch runs.
        If InfoLogiciel.lExpert And InfoLogiciel.Mode <> EnuModeLogiciel.Batch Then
            AddLigneNDC("\TW1\G" & Bloc("WEXPERT") & "\g")
            AddLigneNDC("\TW1\G" & Bloc("WEXPERT2") & "\g")
        End If

        If MyBat(0).Type = Enu_TypeStructure.Building Then

                EditionParametresBaseBatiment(MyBat, nbSol)
        End If

    End Sub

    ''' <summary>
    ''' Prints general building data: as labelled lines for one solution, or as a three-column
    ''' comparison table for two. Any other nbSol prints nothing.
    ''' </summary>
    Private Sub EditionParametresBaseBatiment(ByVal MyBat As List(Of Cls_Structure), ByVal nbSol As Integer)
        Dim Libelle As String
        Dim ColonneLargeur() As Single
        Dim LgTotal As Single
        Dim j As Integer

        If nbSol = 1 Then
            AddTitre(2, Bloc("GENERALBUILDING"))
            AddLigneNDC(TABW2 & Bloc("LENGTH") & TABVAR & GetStringInUnit(MyBat(0).Longueur, Enu_TypeVariable.Longueur, 4, 1, True, True))
            AddLigneNDC(TABW2 & Bloc("WIDTH") & TABVAR & GetStringInUnit(MyBat(0).Largeur, Enu_TypeVariable.Longueur, 4, 1, True, True))
            If MyBat(0).Type = Enu_TypeStructure.Building Then
                AddLigneNDC(TABW2 & Bloc("ETQHFLOOR") & TABVAR & GetStringInUnit(MyBat(0).UsePhase.Data.hfloor, Enu_TypeVariable.Longueur, 4, 1, True, True))
                AddLigneNDC(TABW2 & Bloc("ETQHFLOORCEILING") & TABVAR & GetStringInUnit(MyBat(0).UsePhase.Data.hfloorceiling, Enu_TypeVariable.Longueur, 4, 1, True, True))
            End If
            AddLigneNDC(TABW2 & Bloc("NUMBERFLOORS") & TABVAR & GetStringInUnit(MyBat(0).NbFloor, Enu_TypeVariable.SansDimension, 1, 0, True, True))

            SauteLigne()

            ' Area source flag: the total floor area is tagged as a default value or a user value
            ' next to the figure.
            If MyBat(0).lAreaDefaut Then
                Libelle = " (" & Bloc("DEFAULTV") & ")"
            Else
                Libelle = " (" & Bloc("USERV") & ")"
            End If
            AddLigneNDC(TABW2 & Bloc("AREAFLOORS") & TABVAR & GetStringInUnit(MyBat(0).AirePlanchers, Enu_TypeVariable.Surface, 4, 1, True, True) & Libelle)

            SauteLigne()

            If MyBat(0).Type = Enu_TypeStructure.Building Then
                If MyBat(0).UsePhaseON Then
                    Libelle = strYES
                Else
                    Libelle = strNO
                End If
                AddLigneNDC(TABW2 & Bloc("ETQUSEPHASEON") & TABVAR & Libelle)
            End If


        ElseIf nbSol = 2 Then

            ' ReDim(2) gives three entries, one per table column, filled from the LCOL constants.
            ReDim ColonneLargeur(2)
            ColonneLargeur(0) = LCOL0
            ColonneLargeur(1) = LCOL1
            ColonneLargeur(2) = LCOL2

            LgTotal = 0
            ' LgTotal is the full table width, 64 with the current constants, passed to each body
            ' row.
            For j = 0 To ColonneLargeur.GetUpperBound(0)
                LgTotal = LgTotal + ColonneLargeur(j)
            Next

            ' Starts a new page if the title plus table would not fit: the 7 allows for the rows
            ' to come plus the title, and the header adds 1.8. At 48 lines used, 48 + 7 + 1.8 =
            ' 56.8 exceeds 56 and forces a break; at 47 the total is 55.8 and the table stays.
            If MyNote.nbLignes + 7 + HLIGNEENTETETABLE > MAXLIGNEPPAG Then
                SautePage()
            End If

            AddTitre(2, Bloc("GENERALBUILDING"))

            AddLigneNDC("\TABLEAU 12")

            'Ligne 1 - Entete
            InitialiseLigne(3, HLIGNEENTETETABLE)

            ' The header row leaves the label column empty and fills the two solution captions on
            ' a black background.
            AddCellule(ColonneLargeur(0), 0, PositionTexteInCell.Centre, "")
            AddCelluleFond(ColonneLargeur(1), enumCouleur.Noir, PositionTexteInCell.Centre, Bloc("SOLUTIONA"))
            AddCelluleFond(ColonneLargeur(2), enumCouleur.Noir, PositionTexteInCell.Centre, Bloc("SOLUTIONB"))

            'Ligne Corresp
            InitialiseLigne(3, HLIGNETABLE, LgTotal, False, True, False)
            ' Unit labels come from the currently selected length unit, so the table header text
            ' follows the user's unit choice.
            AddCellule(ColonneLargeur(0), 5, PositionTexteInCell.Gauche, Bloc("LENGTH") & " (" & tabUnitLongueur(indUnitLongueur) & ")")
            AddCellule(ColonneLargeur(1), 4, PositionTexteInCell.Centre, GetStringInUnit(MyBat(0).Longueur, Enu_TypeVariable.Longueur, 4, 1, False, True))
            AddCellule(ColonneLargeur(2), 4, PositionTexteInCell.Centre, GetStringInUnit(MyBat(1).Longueur, Enu_TypeVariable.Longueur, 4, 1, False, True))

            ' The lb0, wb0 and floor-height rows are drawn only for buildings and are read from
            ' the first solution's use-phase data for both columns.
            If MyBat(0).Type = Enu_TypeStructure.Building Then
                InitialiseLigne(3, HLIGNETABLE, LgTotal, False, True, False)
                AddCellule(ColonneLargeur(0), 5, PositionTexteInCell.Gauche, Bloc("ETQLB0") & " (" & tabUnitLongueur(indUnitLongueur) & ")")
                AddCellule(ColonneLargeur(1), 4, PositionTexteInCell.Centre, GetStringInUnit(MyBat(0).UsePhase.Data.lb0, Enu_TypeVariable.Longueur, 4, 1, False, True))
                AddCellule(ColonneLargeur(2), 4, PositionTexteInCell.Centre, GetStringInUnit(MyBat(0).UsePhase.Data.lb0, Enu_TypeVariable.Longueur, 4, 1, False, True))
            End If

            InitialiseLigne(3, HLIGNETABLE, LgTotal, False, True, False)
            AddCellule(ColonneLargeur(0), 5, PositionTexteInCell.Gauche, Bloc("WIDTH") & " (" & tabUnitLongueur(indUnitLongueur) & ")")
            AddCellule(ColonneLargeur(1), 4, PositionTexteInCell.Centre, GetStringInUnit(MyBat(0).Largeur, Enu_TypeVariable.Longueur, 4, 1, False, True))
            AddCellule(ColonneLargeur(2), 4, PositionTexteInCell.Centre, GetStringInUnit(MyBat(1).Largeur, Enu_TypeVariable.Longueur, 4, 1, False, True))

            If MyBat(0).Type = Enu_TypeStructure.Building Then
                InitialiseLigne(3, HLIGNETABLE, LgTotal, False, True, False)
                AddCellule(ColonneLargeur(0), 5, PositionTexteInCell.Gauche, Bloc("ETQWB0") & " (" & tabUnitLongueur(indUnitLongueur) & ")")
                AddCellule(ColonneLargeur(1), 4, PositionTexteInCell.Centre, GetStringInUnit(MyBat(0).UsePhase.Data.wb0, Enu_TypeVariable.Longueur, 4, 1, False, True))
                AddCellule(ColonneLargeur(2), 4, PositionTexteInCell.Centre, GetStringInUnit(MyBat(0).UsePhase.Data.wb0, Enu_TypeVariable.Longueur, 4, 1, False, True))


                InitialiseLigne(3, HLIGNETABLE, LgTotal, False, True, False)
                AddCellule(ColonneLargeur(0), 5, PositionTexteInCell.Gauche, Bloc("ETQHFLOOR") & " (" & tabUnitLongueur(indUnitLongueur) & ")")
                AddCellule(ColonneLargeur(1), 4, PositionTexteInCell.Centre, GetStringInUnit(MyBat(0).UsePhase.Data.hfloor, Enu_TypeVariable.Longueur, 4, 1, False, True))
                AddCellule(ColonneLargeur(2), 4, PositionTexteInCell.Centre, GetStringInUnit(MyBat(0).UsePhase.Data.hfloor, Enu_TypeVariable.Longueur, 4, 1, False, True))


                InitialiseLigne(3, HLIGNETABLE, LgTotal, False, True, False)
                AddCellule(ColonneLargeur(0), 5, PositionTexteInCell.Gauche, Bloc("ETQHFLOORCEILING") & " (" & tabUnitLongueur(indUnitLongueur) & ")")
                AddCellule(ColonneLargeur(1), 4, PositionTexteInCell.Centre, GetStringInUnit(MyBat(0).UsePhase.Data.hfloorceiling, Enu_TypeVariable.Longueur, 4, 1, False, True))
                AddCellule(ColonneLargeur(2), 4, PositionTexteInCell.Centre, GetStringInUnit(MyBat(0).UsePhase.Data.hfloorceiling, Enu_TypeVariable.Longueur, 4, 1, False, True))

            End If


            InitialiseLigne(3, HLIGNETABLE, LgTotal, False, True, False)
            AddCellule(ColonneLargeur(0), 5, PositionTexteInCell.Gauche, Bloc("NUMBERFLOORS"))
            AddCellule(ColonneLargeur(1), 4, PositionTexteInCell.Centre, GetStringInUnit(MyBat(0).NbFloor, Enu_TypeVariable.SansDimension, 4, 1, False, True))
            AddCellule(ColonneLargeur(2), 4, PositionTexteInCell.Centre, GetStringInUnit(MyBat(1).NbFloor, Enu_TypeVariable.SansDimension, 4, 1, False, True))

            InitialiseLigne(3, HLIGNETABLE, LgTotal, False, True, False)
            AddCellule(ColonneLargeur(0), 5, PositionTexteInCell.Gauche, Bloc("AREAFLOORS"))
            AddCellule(ColonneLargeur(1), 4, PositionTexteInCell.Centre, GetStringInUnit(MyBat(0).AirePlanchers, Enu_TypeVariable.Surface, 4, 1, False, True))
            AddCellule(ColonneLargeur(2), 4, PositionTexteInCell.Centre, GetStringInUnit(MyBat(1).AirePlanchers, Enu_TypeVariable.Surface, 4, 1, False, True))

            ' The last rows use a different flag set from the body rows above; the first of them
            ' carries only the default/user tag for each solution's floor area.
            InitialiseLigne(3, HLIGNETABLE, LgTotal, False, False, True)
            AddCellule(ColonneLargeur(0), 5, PositionTexteInCell.Gauche, "")
            If MyBat(0).lAreaDefaut Then
                Libelle = " (" & Bloc("DEFAULTV") & ")"
            Else
                Libelle = " (" & Bloc("USERV") & ")"
            End If
            AddCellule(ColonneLargeur(1), 4, PositionTexteInCell.Centre, Libelle)
            If MyBat(1).lAreaDefaut Then
                Libelle = " (" & Bloc("DEFAULTV") & ")"
            Else
                Libelle = " (" & Bloc("USERV") & ")"
            End If
            AddCellule(ColonneLargeur(2), 4, PositionTexteInCell.Centre, Libelle)

            ' The use-phase flag row shows the first solution's setting in both columns.
            If MyBat(0).Type = Enu_TypeStructure.Building Then
                If MyBat(0).UsePhaseON Then
                    Libelle = strYES
                Else
                    Libelle = strNO
                End If
                InitialiseLigne(3, HLIGNETABLE, LgTotal, False, False, True)
                AddCellule(ColonneLargeur(0), 5, PositionTexteInCell.Gauche, Bloc("ETQUSEPHASEON"))
                AddCellule(ColonneLargeur(1), 4, PositionTexteInCell.Centre, Libelle)
                AddCellule(ColonneLargeur(2), 4, PositionTexteInCell.Centre, Libelle)
            End If

            ' Closes the table opened by the \TABLEAU line; every row between them is built from
            ' InitialiseLigne followed by three AddCellule calls.
            FinTableau()

        End If
    End Sub


    ''' <summary>
    ''' Floor parameters are written only for buildings, one solution as lines, two as a comparison;
    ''' other nbSol values print nothing.
    ''' </summary>
    Private Sub EditionParametresPlanchers(ByVal MyBat As List(Of Cls_Structure), ByVal nbSol As Integer)
        If MyBat(0).Type = Enu_TypeStructure.Building Then
            Select Case nbSol
                Case 1
                    EditionParametresPlanchersOne(MyBat(0))
                Case 2
                    EditionParametresPlanchersTwo(MyBat)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Lists deck and concrete data for one structure's floor, ending with the total slab mass.
    ''' </summary>
    Private Sub EditionParametresPlanchersOne(ByVal MyBat As Cls_Structure)

        SauteLigne()
        AddTitre(2, Bloc("FLOORPAR"))
        AddTitre(3, Bloc("FLOORSTEEL"))

        ' Floor types not listed here print no slab-type line at all.
        Select Case MyBat.Floor.Type
            Case Enu_TypeFloor.PlainSlab
                AddLigneNDC(TABW2 & Bloc("SLABTYPE") & TABVAR & Bloc("PLAINSLAB"))
            Case Enu_TypeFloor.Composite
                AddLigneNDC(TABW2 & Bloc("SLABTYPE") & TABVAR & Bloc("COMPOSITESLAB"))
            Case Enu_TypeFloor.PermanentFormwork
                AddLigneNDC(TABW2 & Bloc("SLABTYPE") & TABVAR & Bloc("LOSTFORMWORKSL"))
            Case Enu_TypeFloor.PreFabricated
                AddLigneNDC(TABW2 & Bloc("SLABTYPE") & TABVAR & Bloc("PREFABRICATEDSL"))
            Case Enu_TypeFloor.DryFloor
                AddLigneNDC(TABW2 & Bloc("SLABTYPE") & TABVAR & Bloc("DRYSLAB"))
        End Select

        ' A plain slab has no steel deck, so a single note replaces the deck label, thickness and
        ' mass per square metre; the other types print these from the first entry of the deck's
        ' arrays.
        If MyBat.Floor.Type = Enu_TypeFloor.PlainSlab Then
            AddLigneNDC(TABVAR & Bloc("NOSTEELDECKS"))
        Else 'mixed concrete slabs
            AddLigneNDC(TABW2 & Bloc("STEELSHEET") & TABVAR & MyBat.Bac.Label)
            AddLigneNDC(TABW2 & Bloc("THICKNESS") & TABVAR & GetStringInUnit(MyBat.Bac.Epaisseur(0), Enu_TypeVariable.Dimension, 4, 1, True, True))
            If MyBat.Floor.Type <> Enu_TypeFloor.DryFloor Then


            End If
            AddLigneNDC(TABW2 & Bloc("MASSSQM") & TABVAR & GetStringInUnit(MyBat.Bac.mSurf(0), Enu_TypeVariable.SansDimension, 4, 2, True, True) & " kg/m\+2\=")
        End If

        ' The total deck mass line is printed for every floor type, including a plain slab, in the
        ' selected mass unit and precision.
        AddLigneNDC(TABW2 & Bloc("MASSSHEET") & TABVAR & GetStringInUnit(MyBat.MasseTotaleBac, Enu_TypeVariable.Masse, ScalUnitMasse(indUnitMasse), DigitUnitMasse(indUnitMasse), True, True))
        AddTitre(3, Bloc("FLOORCONCRETE"))


        ' Both lookups throw if the floor concrete type or grade is missing from the maps built in
        ' InitialisationBlocsNdC.
        AddLigneNDC(TABW2 & Bloc("CONCRETETYPE") & TABVAR & BlocConcreteType(MyBat.BetonPlancher.ConcreteType))
        AddLigneNDC(TABW2 & Bloc("CONCRETEGRADE") & TABVAR & BlocConcreteGrade(MyBat.BetonPlancher.ConcreteGrade))

        SauteLigne()

        AddLigneNDC(TABW2 & Bloc("SLABDEPTH") & TABVAR & GetStringInUnit(MyBat.Floor.Depth, Enu_TypeVariable.Dimension, 4, 2, True, True))

        ' Concrete mass per square metre is total floor concrete mass divided by total floor area,
        ' times 1000; for example 240 over 1000 gives 0.24, printed as 240 kg/m². The ratio relies
        ' on AirePlanchers being non-zero.
        AddLigneNDC(TABW2 & Bloc("CONCRETESMASS") & TABVAR & GetStringInUnit((MyBat.MasseTotaleBetonPlancher / MyBat.AirePlanchers) * 1000.0#, Enu_TypeVariable.SansDimension, 4, 2, True, True) & " kg/m\+2\=")

        AddLigneNDC(TABW2 & Bloc("CONCRETETMASS") & TABVAR & GetStringInUnit(MyBat.MasseTotaleBetonPlancher, Enu_TypeVariable.Masse, ScalUnitMasse(indUnitMasse), DigitUnitMasse(indUnitMasse), True, True))

        SauteLigne()


        ' Reinforcement shown is the floor's own reinforcement mass plus the concrete floor steel
        ' from use-phase data.
        AddLigneNDC(TABW2 & Bloc("REINFORCEMENT") & TABVAR & GetStringInUnit(MyBat.Floor.MasseArmatures + MyBat.UsePhase.Data.ConcreteFloorSteel, Enu_TypeVariable.Masse, ScalUnitMasse(indUnitMasse), DigitUnitMasse(indUnitMasse), True, True))
        SauteLigne()

        ' The total slab mass line is wrapped in paired layout codes that are closed again at the
        ' end of the line, as on the expert warning lines.
        AddLigneNDC("\T11\G\I" & Bloc("SLABTMASS") & TABVAR & GetStringInUnit(MyBat.MasseTotalePlancher, Enu_TypeVariable.Masse, ScalUnitMasse(indUnitMasse), DigitUnitMasse(indUnitMasse), True, True) & " \i\g")

    End Sub

End Module
