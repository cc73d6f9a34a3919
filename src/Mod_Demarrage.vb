''' <summary>
''' Starts the application and loads its data. It sets version numbers and folder paths, reads the
''' command line to choose one of four modes, then runs a startup chain: prepare the config folder,
''' read the INI file, load language texts, run web checks and the sheeting database, and create two
''' structures. InitialiseVersions must run before InitialiseBasic, because the config folder name
''' is built from the version. TraiteArguments must set the mode and FichierDefaut before
''' Initialise_DRATATIA, which ends by loading that file into tabStructures. Settings pass through
''' the shared records InfoLogiciel, RepLogiciel and FileLogiciel, and GenereFichierINI writes back
''' the keys the startup reader parses.
''' </summary>
Module Mod_Demarrage

#Region "Déclarations"

    ''' <summary>
    ''' Path of the structure file given on the command line, or "" when none was given;
    ''' Initialise_DRATATIA later loads it in the Edit, Batch and DoubleClick modes.
    ''' </summary>
    Public FichierDefaut As String

    Private lAff As Boolean = False
    ''' <summary>
    ''' When True, each startup step writes its name on the splash screen before it runs.
    ''' </summary>
    Private lAffDemarrage As Boolean = True

#End Region

#Region "MAIN PROCEDURE : Initialisation de DRATATIA"

    ''' <summary>
    ''' Entry point. The mode set by TraiteArguments decides whether the disclaimer dialog, the main
    ''' window, a batch save or the calculation note window follows.
    ''' </summary>
    Public Sub Main()
        Dim lOK As Boolean = False

        Application.EnableVisualStyles()
        InitialiseVersions()
        InitialiseBasic()

        TraiteArguments(lOK)
        Select Case InfoLogiciel.Mode
            Case EnuModeLogiciel.Normal, EnuModeLogiciel.DoubleClick
                Frm_Juridique.ShowDialog()
                ' In interactive modes lOK is replaced by the dialog result, so closing the
                ' disclaimer with Cancel skips initialisation and Main simply returns.
                lOK = (iComWnd <> Enu_Fenetre.Annuler)
                Frm_Juridique.Dispose()
                ' The splash is shown before Initialise_DRATATIA because every AfficherSplash call
                ' during startup draws on this form.
                Frm_SplashScreen.Show()
                Application.DoEvents()
                If lOK Then
                    Initialise_DRATATIA()
                    Application.Run(Frm_Main)
                End If
            Case EnuModeLogiciel.Batch
                If lOK Then
                    Initialise_DRATATIA()
                    ' Batch mode saves only the first structure to FichierDefaut and opens no
                    ' window, so the process ends when this call returns.
                    Mod_Batch.SaveResult(tabStructures(0), FichierDefaut)
                End If
            Case EnuModeLogiciel.Edit
                ' Edit mode does not test lOK, so initialisation and the note window run even when
                ' no file argument was accepted.
                Initialise_DRATATIA()
                Mod_NoteDeCalcul.AAA_EditionNOTEdeCALCUL(False)
                Application.Run(Frm_NoteCalcul)
        End Select

    End Sub

    ''' <summary>
    ''' Fills default identity and derives every folder from the version string. For version 3.0.1
    ''' with Beta 0, the config folder becomes "...\DRATATIA\Config301" under the roaming
    ''' application-data folder, so each version keeps its own INI file and copies.
    ''' </summary>
    Private Sub InitialiseBasic()
        Dim IniFileName As String
        Dim strVersioned, AppData As String

        InfoLogiciel.Racine = "DRATATIA"
        InfoLogiciel.Titre = "DRATATIA"
        InfoLogiciel.lExpert = False
        InfoLogiciel.lSmartBeam = False
        InfoLogiciel.User = ""
        InfoLogiciel.Societe = ""
        InfoLogiciel.lDemarreChoix = True

        IniFileName = InfoLogiciel.Racine & ".INI"
        strVersioned = DRATATIAChaineVersion()
        AppData = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\PriroNor\" & InfoLogiciel.Racine
        RepLogiciel.Installation = My.Application.Info.DirectoryPath
        ' The config folder path embeds the version string, so it must be built after
        ' InitialiseVersions has set the version numbers.
        RepLogiciel.Config = AppData & "\Config" & strVersioned
        RepLogiciel.DataBase = AppData & "\DataBases"
        RepLogiciel.BimTemp = RepLogiciel.Config & "\BimTemp"
        RepLogiciel.WorkDataDefault = Environment.GetFolderPath(Environment.SpecialFolder.Personal)

        FileLogiciel.INI = RepLogiciel.Config & "\" & IniFileName

    End Sub

    ''' <summary>
    ''' Sets InfoLogiciel.Mode, FichierDefaut and lOK from the command line. A first argument
    ''' starting with "\BATCH" or "\EDIT" (any case) picks that mode; any other first argument is
    ''' taken as a file to open (DoubleClick). With no arguments the mode stays Normal and lOK stays
    ''' True.
    ''' </summary>
    Private Sub TraiteArguments(ByRef lOK As Boolean)
        Dim Racine As String = ""
        Dim strArg As String
        Dim LenArg As Integer
        Dim LenRacine_1, LenRacine_2 As Integer

        InfoLogiciel.Mode = EnuModeLogiciel.Normal
        lOK = True
        FichierDefaut = ""
        If My.Application.CommandLineArgs.Count > 0 Then
            ' Traiter le cas des paramètres regroupés ...
            LenArg = My.Application.CommandLineArgs(0).Length
            ' The prefix lengths are capped at the argument length so Substring does not fail on a
            ' first argument shorter than five or six characters.
            LenRacine_1 = Math.Min(5, LenArg)
            LenRacine_2 = Math.Min(6, LenArg)
            If My.Application.CommandLineArgs(0).Substring(0, LenRacine_2).ToUpper = "\BATCH" Then
                InfoLogiciel.Mode = EnuModeLogiciel.Batch
                Racine = "\BATCH"
            ElseIf My.Application.CommandLineArgs(0).Substring(0, LenRacine_1).ToUpper = "\EDIT" Then
                InfoLogiciel.Mode = EnuModeLogiciel.Edit
                Racine = "\EDIT"
            Else
                InfoLogiciel.Mode = EnuModeLogiciel.DoubleClick
                FichierDefaut = My.Application.CommandLineArgs(0)
                ' The path is cut from the raw command line, not from CommandLineArgs(0), so a
                ' path with spaces stays whole. The +5 skips ".EXE" and the one character after
                ' it. Example: "C:\App\DRATATIA.exe" "D:\My data\a.ame" leaves "D:\My data\a.ame"
                ' once trimmed and unquoted.
                strArg = Environment.CommandLine
                Dim iIndex As Integer = strArg.ToUpper.IndexOf(".EXE")
                FichierDefaut = NettoyerFile(strArg.Substring(iIndex + 5).Trim)
                lOK = My.Computer.FileSystem.FileExists(FichierDefaut)
            End If

            Select Case InfoLogiciel.Mode
                Case EnuModeLogiciel.Edit, EnuModeLogiciel.Batch
                    ' Batch and Edit need the file as a separate argument. "\BATCHC:\a.ame"
                    ' written as one word leaves Count at 1, so lOK becomes False.
                    If My.Application.CommandLineArgs.Count > 1 Then
                        strArg = Environment.CommandLine
                        Dim iIndex As Integer = strArg.ToUpper.IndexOf(Racine)
                        ' The path is cut from the raw command line after the switch and one
                        ' separator. For example, `app.exe \EDIT D:\My data\a.ame` gives "D:\My
                        ' data\a.ame", spaces included.
                        FichierDefaut = strArg.Substring(iIndex + Racine.Length + 1).Trim
                        lOK = My.Computer.FileSystem.FileExists(FichierDefaut)
                    Else
                        lOK = False
                    End If
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Trims the text and removes one leading and one trailing double quote if present; expects a
    ''' non-empty string.
    ''' </summary>
    Private Function NettoyerFile(ByVal File As String) As String
        Dim Resultat As String = ""
        Dim lengthS As Integer

        If File.Trim.Substring(0, 1) = """" Then
            Resultat = File.Trim.Substring(1)
        Else
            Resultat = File.Trim
        End If
        lengthS = Resultat.Length
        If Resultat.Substring(lengthS - 1, 1) = """" Then
            Resultat = Resultat.Substring(0, lengthS - 1)
        End If

        Return Resultat

    End Function

#End Region

#Region "INITIALISATION DU LOGICIEL"

    Private Sub InitialiseVersions()
        VersionLogiciel.Titre = "v 3.01"
        VersionLogiciel.DataBase = 1
        VersionLogiciel.FormatBase = 1
        VersionLogiciel.Principal = 3
        VersionLogiciel.Secondaire = 0
        VersionLogiciel.Revision = 1
        VersionLogiciel.Beta = 0
        VersionLogiciel.Copyright = "PriroNor - 2014"

        ' Version du data file (pour les données, à part des paramètres)
        ' -> Permet de corriger des pb de cohérences dans données/structures
        '    sans changer de version 
        VersionLogiciel.DataFileVersion = 3000
    End Sub

    ''' <summary>
    ''' Packs the version into one number: 3 + 0/10 + 1/100 gives 3.01.
    ''' </summary>
    Public Function DRATATIAIndiceVersion() As Single
        Return VersionLogiciel.Principal + VersionLogiciel.Secondaire / 10 + VersionLogiciel.Revision / 100
    End Function

    ''' <summary>
    ''' Joins the digits with no separator, so 3, 0, 1 gives "301"; a beta adds "B" and its number,
    ''' such as "301B2".
    ''' </summary>
    Private Function DRATATIAChaineVersion() As String
        Dim strVersion As String

        strVersion = VersionLogiciel.Principal & "" & VersionLogiciel.Secondaire & "" & VersionLogiciel.Revision
        If VersionLogiciel.Beta > 0 Then
            strVersion = strVersion & "B" & CStr(VersionLogiciel.Beta)
        End If

        Return strVersion
    End Function

    ''' <summary>
    ''' Runs the startup steps in order. PrepareEnvironnement sets language and note defaults first,
    ''' so INI lines read next can override them. The final step needs the mode and FichierDefaut
    ''' from TraiteArguments.
    ''' </summary>
    Private Sub Initialise_DRATATIA()
        If lAffDemarrage Then AfficherSplash("Environment")
        PrepareEnvironnement()

        If lAffDemarrage Then AfficherSplash("INI File")
        If System.IO.File.Exists(FileLogiciel.INI) Then
            Dim FileINI As New cls_LinesOfFile(FileLogiciel.INI)
            Dim lParam As Boolean

            Dim infos(0) As String
            Dim Mot1 As String
            Dim Mot2 As String
            Dim nbMots As Integer
            For i As Integer = 0 To FileINI.LineNumber - 1 Step 1
                ' DecomposeLine fills infos from index 1; infos(1) is the key and infos(2) the
                ' first value word, with nbMots counting the words found.
                DecomposeLine(FileINI.Lines(i), MyConst.SEPARATEURS_1, infos, nbMots)
                If nbMots > 0 Then
                    ' Keys are matched on their first four letters, uppercased, so "LANGUE",
                    ' "language" and "LANG" all select the same case.
                    Mot1 = infos(1).Substring(0, Math.Min(4, infos(1).Length)).ToUpper
                    lParam = (nbMots > 1)
                    If lParam Then Mot2 = infos(2).ToUpper Else Mot2 = ""
                    Select Case Mot1
                        Case "STAR"
                            Select Case Mot2.Substring(0, Math.Min(4, Mot2.Length)).ToUpper
                                Case "OPEN" : InfoLogiciel.lDemarreChoix = True
                                Case "NO" : InfoLogiciel.lDemarreChoix = False
                            End Select
                        Case "DEFA"
                            Select Case Mot2.Substring(0, Math.Min(4, Mot2.Length)).ToUpper
                                Case "BRID" : DefaultTypeStructure = Enu_TypeStructure.Bridge
                                Case "BUIL" : DefaultTypeStructure = Enu_TypeStructure.Building
                            End Select
                        Case "WEBV"
                            If Mot2 = "NO" Then
                                lControlWebVersion = False
                            Else
                                lControlWebVersion = True
                            End If
                        Case "WEBS"
                            If Mot2 = "NO" Then
                                lControlWebFichier = False
                            Else
                                lControlWebFichier = True
                            End If
                        Case "WEBD"
                            If Mot2 = "NO" Then
                                InfoLogiciel.SectionWeb = False
                            Else
                                InfoLogiciel.SectionWeb = True
                            End If
                        Case "LANG"
                            If lParam Then
                                ' LANG also resets the note language, so an NDCLANGUE line only
                                ' takes effect when it comes later in the file.
                                InfoLogiciel.Langue = infos(2).ToUpper
                                InfoLogiciel.LangueNote = InfoLogiciel.Langue
                            End If
                            ' The language file names are rebuilt from the new language, while the
                            ' help file name is always taken for "UK".
                            FileLogiciel.Langue = GetFileLNGNameConfig()
                            FileLogiciel.Help = GetHelpFileNameConfig("UK")
                            FileLogiciel.Note = GetNoteLNGNameConfig()
                        Case "NDCL"
                            If lParam Then
                                InfoLogiciel.LangueNote = infos(2).ToUpper
                            End If
                        Case "SHEE"
                            If lParam Then
                                Select Case infos(2)
                                    Case "0" : InfoLogiciel.DetailNDC = Enum_NiveauDetailNDC.UltraSynthese
                                    Case "1" : InfoLogiciel.DetailNDC = Enum_NiveauDetailNDC.Synthese
                                    Case "2" : InfoLogiciel.DetailNDC = Enum_NiveauDetailNDC.Complete
                                    Case "3" : InfoLogiciel.DetailNDC = Enum_NiveauDetailNDC.Detaillee
                                    Case "4" : InfoLogiciel.DetailNDC = Enum_NiveauDetailNDC.DessinPoutre
                                End Select
                            End If
                        Case "USER"
                            If lParam Then
                                ' InStr is 1-based, hence the -1. The value is the rest of the
                                ' line from its first word, so "USER = A B" gives "A B".
                                Dim iusr As Integer = InStr(FileINI.Lines(i), infos(2))
                                InfoLogiciel.User = FileINI.Lines(i).Substring(iusr - 1)
                            Else
                                InfoLogiciel.User = ""
                            End If
                        Case "COMP"
                            If lParam Then
                                ' Same as USER: the rest of the line, so a firm name with spaces stays whole.
                                InfoLogiciel.Societe = FileINI.Lines(i).Substring(FileINI.Lines(i).IndexOf(infos(2), infos(1).Length))
                            Else
                                InfoLogiciel.Societe = ""
                            End If
                        Case "SMAR"
                            If lParam Then
                                InfoLogiciel.lSmartBeam = (CInt(infos(2)) = 1)
                            Else
                                InfoLogiciel.lSmartBeam = False
                            End If
                        Case "EXPE"
                            If lParam Then
                                InfoLogiciel.lExpert = (infos(2).Substring(0, Math.Min(4, infos(2).Length)).ToUpper = "AMEC")
                                InfoLogiciel.lSmartBeam = InfoLogiciel.lExpert Or InfoLogiciel.lSmartBeam
                            Else
                                InfoLogiciel.lExpert = False
                            End If
                        Case "WORK"
                            ' The search for the value starts after the key, so a path that
                            ' repeats the key text is not cut there. "WORKING_DIR = C:\My work"
                            ' gives "C:\My work".
                            Dim kdeb As Integer = FileINI.Lines(i).Substring(infos(1).Length).IndexOf(infos(2)) + infos(1).Length
                            RepLogiciel.WorkDataDefault = FileINI.Lines(i).Substring(kdeb)
                        Case "PARA"
                            Dim lDefault As Boolean = (mot2 = "DEFAULT")
                            ' A parameter file is used only in expert mode, so the EXPE line must
                            ' come before PARAM in the file.
                            If Not (lDefault) And InfoLogiciel.lExpert Then
                                ' The path starts one character after the value word. "PARAM =
                                ' File C:\p.par" skips "File" and a space and gives "C:\p.par".
                                Dim paramDeb As Integer = FileINI.Lines(i).IndexOf(Infos(2)) + Infos(2).Length + 1
                                FileLogiciel.Parameters = FileINI.Lines(i).Substring(paramDeb).Trim
                                MessageBox.Show("WARNING !" & vbCr & "Expert mode - Parameters have been loaded from the file " & FileLogiciel.Parameters)
                                InfoLogiciel.lDefaultParam = lDefault
                            End If
                    End Select
                End If
            Next i
        Else
            ' With no INI file, the configuration dialog is opened with iComWnd set to
            ' Initialisation.
            iComWnd = Enu_Fenetre.Initialisation
            Frm_Configuration.ShowDialog()
            FileLogiciel.Help = GetHelpFileNameConfig("UK")
        End If

        ' The working folder starts at the INI or default value and is created if missing;
        ' ChargerStructure later moves it to the folder of a loaded file.
        RepLogiciel.WorkData = RepLogiciel.WorkDataDefault
        If Not (IO.Directory.Exists(RepLogiciel.WorkData)) Then
            IO.Directory.CreateDirectory(RepLogiciel.WorkData)
        End If

        If lAffDemarrage Then AfficherSplash("Messages in langage files")
        InitialiseMessagesLangue()

        If lAffDemarrage Then AfficherSplash("Web controls")
        Dim iWebFichier As Integer
        Dim lWebVersion, NewVersion As Boolean
        InitialiseAccesInternet(lWebVersion, iWebFichier, NewVersion)
        ' iComWnd ends as NouvelleVersion when the web check reports a newer version, otherwise as
        ' Nulle, replacing any value the dialogs left.
        If NewVersion Then
            iComWnd = Enu_Fenetre.NouvelleVersion
        Else
            iComWnd = Enu_Fenetre.Nulle
        End If

        If lAffDemarrage Then AfficherSplash("Steel sheeting database")
        InitialiserBacsAcier()

        ' Constantes is created after the language texts and sheeting database are loaded, and
        ' before the default structures are built.
        Constantes = New Cls_Constantes

        InitialiseStructureDefaut()

        If lAffDemarrage Then AfficherSplash("")

    End Sub

    ''' <summary>
    ''' Always creates two structures, index 0 and 1, titled for the default type. File modes then
    ''' fill both from FichierDefaut; Normal mode initialises both empty.
    ''' </summary>
    Private Sub InitialiseStructureDefaut()
        tabStructures.Add(New Cls_Structure(GetTitleForNewStructure(DefaultTypeStructure)))
        tabStructures.Add(New Cls_Structure(GetTitleForNewStructure(DefaultTypeStructure)))

        Select Case InfoLogiciel.Mode
            Case EnuModeLogiciel.Edit, EnuModeLogiciel.Batch, EnuModeLogiciel.DoubleClick
                ChargerStructure(FichierDefaut)
            Case EnuModeLogiciel.Normal
                tabStructures(0).Initialise(DefaultTypeStructure)
                tabStructures(1).Initialise(DefaultTypeStructure)
        End Select
    End Sub

    ''' <summary>
    ''' Prepares the config and database folders, copies resource files from the install folder,
    ''' sets file paths and resets the settings the INI reader may override. It ends the process
    ''' when the sheeting database or any language file is missing.
    ''' </summary>
    Private Sub PrepareEnvironnement()
        Dim NomFichier As String
        Dim NomFichierDtb As String = "Sheetings.dtb"
        Dim NomFichierBim As String = "DRATATIA.bim"
        Dim RepertoireInstall As String = My.Application.Info.DirectoryPath

        If Not (IO.Directory.Exists(RepLogiciel.Config)) Then
            IO.Directory.CreateDirectory(RepLogiciel.Config)
        End If
        If Not (IO.Directory.Exists(RepLogiciel.DataBase)) Then
            IO.Directory.CreateDirectory(RepLogiciel.DataBase)
        End If

        Dim File() As String = IO.Directory.GetFiles(RepertoireInstall, "*.LNG")

        For i As Integer = 0 To File.GetUpperBound(0)
            NomFichier = NomFichierSeul(File(i))
            ' Language files are copied again on every start, replacing the config copies, except
            ' those whose name contains "WARNING".
            If Not (NomFichier.ToUpper.Contains("WARNING")) Then
                If System.IO.File.Exists(RepLogiciel.Config & "/" & NomFichier) Then System.IO.File.Delete(RepLogiciel.Config & "/" & NomFichier)
                System.IO.File.Copy(File(i), RepLogiciel.Config & "/" & NomFichier)
            End If
        Next i

        If Not (System.IO.File.Exists(RepertoireInstall & "\" & NomFichierDtb)) Then
            GestionErreursDRATATIA("Mod_Demarrage", "PrepareEnvironnement", "File " & NomFichierDtb & " is not in the Installation Directory")
            End
        End If
        FileLogiciel.Bacs = RepLogiciel.Config & "\" & NomFichierDtb
        ' The database is copied only when absent, so a config copy that was changed is kept
        ' across starts.
        If Not (System.IO.File.Exists(FileLogiciel.Bacs)) Then
            System.IO.File.Copy(RepertoireInstall & "\" & NomFichierDtb, FileLogiciel.Bacs)
        End If
        ' The custom database name is built from the base name: "Sheetings.dtb" gives
        ' "SheetingsCustom.dtb" in the DataBase folder.
        FileLogiciel.BacsPerso = RepLogiciel.DataBase & "\" & NomFichierDtb.Substring(0, NomFichierDtb.IndexOf(".")) & "Custom.dtb"

        File = IO.Directory.GetFiles(RepertoireInstall, "*.chm")
        For i As Integer = 0 To File.GetUpperBound(0)
            NomFichier = NomFichierSeul(File(i))
            If Not (System.IO.File.Exists(RepLogiciel.Config & "/" & NomFichier)) Then System.IO.File.Copy(File(i), RepLogiciel.Config & "/" & NomFichier)
        Next i


        FileLogiciel.MemFile = RepLogiciel.Config & "\" & InfoLogiciel.Racine & "_MIO.rof"
        FileLogiciel.MemFileParameters = RepLogiciel.Config & "\" & InfoLogiciel.Racine & "_PAR.rof"

        ' English is tried first; if its file is missing in the config folder, the first language
        ' RechercheLangue finds there is used.
        InfoLogiciel.Langue = "EN"
        If Not (IO.File.Exists(GetFileLNGNameConfig)) Then
            Dim tabLng As New List(Of String)
            Dim tabLngFound As New List(Of String)
            RechercheLangue(RepLogiciel.Config, "DRATATIA", tabLng, tabLngFound)
            If tabLngFound.Count = 0 Then
                GestionErreursDRATATIA("Mod_Demarrage", "PrepareEnvironnement", "Pas de fichier langue reconnu")
                End
            Else
                InfoLogiciel.Langue = tabLngFound(0)
            End If
        Else
            FileLogiciel.Langue = GetFileLNGNameConfig()
        End If

        InfoLogiciel.SectionWeb = False
        InfoLogiciel.DetailNDC = Enum_NiveauDetailNDC.Detaillee
        InfoLogiciel.LangueNote = InfoLogiciel.Langue
        InfoLogiciel.lDefaultParam = True
        FileLogiciel.Parameters = ""

        InitialiseCouleurs()

    End Sub

    Private Sub InitialiserBacsAcier()
        BacsAcier = New Dictionary(Of String, Cls_Bac)
        ChargerBaseBacs(FileLogiciel.Bacs, BacsAcier, True)
    End Sub

    Private Sub InitialiseCouleurs()
        ClrAffAcierOthers = Color.FromArgb(194, 214, 155)
        ClrAffAcierStudsAndBolts = Color.FromArgb(234, 241, 221)
    End Sub

    ''' <summary>
    ''' Refresh repaints the splash at once, which keeps the task text current while startup runs
    ''' outside a message loop.
    ''' </summary>
    Private Sub AfficherSplash(ByVal Task As String)
        Frm_SplashScreen.Task = Task
        Frm_SplashScreen.img_Main.Invalidate()
        Frm_SplashScreen.Refresh()
    End Sub

#End Region

#Region "LANGAGES"

    ''' <summary>
    ''' Loads three sections of the current language file. Messages and common words go into shared
    ''' blocks; logo file names go into a local dictionary that fills the result titles.
    ''' </summary>
    Public Sub InitialiseMessagesLangue()
        ' Gestion des messages
        Dim FLangue As New cls_LinesOfFile(FileLogiciel.Langue, "#MESSAGES")
        FLangue.CreationBloc(BlocMessage)

        ' Gestion des courants
        FLangue.LireFile(FileLogiciel.Langue, "#COURANTS")
        FLangue.CreationBloc(BlocCourant)

        ' On stocke les noms de fichiers de logos dans un dictionnaire
        Dim strPictures As New Dictionary(Of String, String)
        FLangue.LireFile(FileLogiciel.Langue, "#PICTURES")
        FLangue.CreationBloc(strPictures)

        ' Each key read below must exist in the #PICTURES section, because a Dictionary lookup on
        ' a missing key throws.
        strResPhase = New Dictionary(Of Enu_Phase, String)
        strResPhase.Add(Enu_Phase.Production, strPictures("RESPRODUCTION"))
        strResPhase.Add(Enu_Phase.Transport, strPictures("RESTRANSPORT"))
        strResPhase.Add(Enu_Phase.EndOfLife, strPictures("RESENDOFLIFE"))
        strResPhase.Add(Enu_Phase.Bilan, strPictures("RESGLOBAL"))
        strResPhase.Add(Enu_Phase.ModuleA, strPictures("MODULEA"))
        strResPhase.Add(Enu_Phase.ModuleB, strPictures("MODULEB"))
        strResPhase.Add(Enu_Phase.ModuleC, strPictures("MODULEC"))
        strResPhase.Add(Enu_Phase.ModuleD, strPictures("MODULED"))
        strResPhase.Add(Enu_Phase.TotalAtoC, strPictures("TOTALATOC"))
        strResPhase.Add(Enu_Phase.TotalAtoD, strPictures("TOTALATOD"))

        strAffGWP = strPictures("TITLEGWP")
        strAffPEC = strPictures("TITLEPEC")
        strResConcreteFloor = strPictures("RESCONCRETEFL")
        strResConcreteStructure = strPictures("RESCONCRETEST")
        strResSteelSheet = strPictures("RESSTEELSHEET")
        strResSteelBeams = strPictures("RESSTEELBEAMS")
        strResSteelColumns = strPictures("RESSTEELCOLUMNS")
        strResSteelReinforcement = strPictures("RESSREINFORC")
        strResSteelStudsAndBolts = strPictures("RESSSTUDSANDB")
        strResSteelProfiles = strPictures("RESSPROF")
        strResSteelStuds = strPictures("RESSSTUDS")
        strResSteelORebar = strPictures("RESSOREBAR")
        strResSteelOSections = strPictures("RESSOSECT")
        strResSteelPlates = strPictures("RESSPLATES")
        strResWoodBeams = strPictures("RESWOODBEAMS")
        strResWoodColumns = strPictures("RESWOODCOLUMNS")
        strResTransport = strPictures("RESWOODTRANS")
        strResMacroComponent = strPictures("RESMACROCOMPONENT")
        strResUsePhaseHeating = strPictures("RESUSEPHASEHEATING")
        strResUsePhaseCooling = strPictures("RESUSEPHASECOOLING")
        strResUsePhaseDHW = strPictures("RESUSEPHASEDHW")
    End Sub

#End Region

#Region "COMMENTS"

    ''' <summary>
    ''' Because of the Conditional attribute, calls to this method are compiled only in DEBUG
    ''' builds. It points the folder two levels up, into "Fichiers".
    ''' </summary>
    <Diagnostics.ConditionalAttribute("DEBUG")> Private Sub RepertoireFichiersDebug(ByRef RepFichiers As String)

        RepFichiers = RepFichiers & "\..\..\Fichiers"

    End Sub

#End Region

#Region "GESTION DES FICHIERS EXTERNES"

    ''' <summary>
    ''' Writes keys that Initialise_DRATATIA reads by their first four letters. Keep LANGUE before
    ''' NDCLANGUE and the expert line before PARAM, because the reader depends on that order. USER
    ''' and COMPANY are left out when empty, and the reader then keeps "".
    ''' </summary>
    Public Sub GenereFichierINI(ByVal FileIni As String)
        Dim Lines As New List(Of String)
        Dim TypeMot As String

        ' WORKING_DIR is read back as the default working folder on the next start.
        Lines.Add("WORKING_DIR = " & RepLogiciel.WorkData)
        Lines.Add("LANGUE = " & InfoLogiciel.Langue)
        Lines.Add("NDCLANGUE = " & InfoLogiciel.LangueNote)
        If InfoLogiciel.User <> "" Then Lines.Add("USER = " & InfoLogiciel.User)
        If InfoLogiciel.Societe <> "" Then Lines.Add("COMPANY = " & InfoLogiciel.Societe)
        ' The expert line is written only when expert mode is on, and its value is the program
        ' root name.
        If InfoLogiciel.lExpert Then
            TypeMot = "X"
            TypeMot = "$a1E@%".Substring(3, 1) & TypeMot & "t0£11R5sp".Substring(8, 1).ToUpper & "$a1E@%".Substring(3, 1) & "t0£11R5sp".Substring(5, 1) & "t0£11R5sp".Substring(0, 1).ToUpper
            Lines.Add(TypeMot & " = " & InfoLogiciel.Racine & "")
        End If
        ' The reader treats any value other than "NO" as True, so writing "YES" keeps the web
        ' check on.
        lines.add("WEBVERSION = "&if(mod_declarations.lControlWebVersion,"YES","NO"))
        
        Select Case DefaultTypeStructure
            Case Enu_TypeStructure.Bridge : Lines.Add("DEFAULT = Bridge")
            Case Enu_TypeStructure.Building : Lines.Add("DEFAULT = Building")
        End Select
        ' "Open" and "No" match the OPEN and NO prefixes the START reader compares after
        ' uppercasing.
        lines.add("START = "&if(infologiciel.lDemarreChoix,"Open","No"))
        If Not (InfoLogiciel.lDefaultParam) Then
            ' The word "File" and one space come before the path, matching the offset the PARAM
            ' reader skips.
            Lines.Add("PARAM = File " & FileLogiciel.Parameters)
        Else
            Lines.Add("PARAM = Default")
        End If

        EcrireFile(FileIni, Lines)

    End Sub

    ''' <summary>
    ''' Splits the file into master and slave lines and reads them into structures 0 and 1. Without
    ''' a slave block, structure 1 becomes a copy of structure 0 and NbSolutions is 1.
    ''' </summary>
    Public Sub ChargerStructure(ByVal FileName As String)
        Dim ListFichier As cls_LinesOfFile
        Dim LinesA, LinesB As List(Of String)
        Dim lSlave As Boolean

        ' Ouverture du fichier
        ListFichier = New cls_LinesOfFile(FileName)
        LinesA = New List(Of String)
        LinesB = New List(Of String)

        ' Analyse des lignes et chargement dans les structures
        Dim lOK As Boolean
        AnalyseLinesFichier(ListFichier.Lines, lSlave, LinesA, LinesB)
        tabStructures(0).FileName = FileName
        tabStructures(0).ReadInFile(LinesA, lOK)
        ' Structure 1 takes the type of structure 0 before it is read or copied.
        tabStructures(1).Type = tabStructures(0).Type
        If lSlave Then
            tabStructures(1).ReadInFile(LinesB, lOK)
            ' A slave block gives two solutions only in expert mode; otherwise NbSolutions is left
            ' unchanged.
            If InfoLogiciel.lExpert Then NbSolutions = 2
        Else
            tabStructures(1).TransfertFrom(tabStructures(0))
            NbSolutions = 1
        End If

        ' Stockage des infos Fichier
        RepLogiciel.WorkData = Repertoire(FileName)

    End Sub

    ''' <summary>
    ''' Finds the first "#MASTE" and "#SLAVE" marker lines and fills LinesA and LinesB with the
    ''' lines between them. Marker lines are never copied.
    ''' </summary>
    Private Sub AnalyseLinesFichier(ByVal Lines As List(Of String), _
                                    ByRef lSlave As Boolean, _
                                    ByRef LinesA As List(Of String), _
                                    ByRef LinesB As List(Of String))
        Dim kLine As Integer = 0
        Dim kDebA, kFinA, kDebB As Integer
        Dim lA As Boolean = False
        Dim lB As Boolean = False
        Dim kA As Integer = -1
        Dim kB As Integer = -1

        ' The scan stops as soon as both markers are found; later marker lines are ignored.
        Do While ((kLine <= Lines.Count - 1) And (Not (lA And lB)))
            With Lines(kLine)
                ' Only lines longer than six characters are tested, so a marker line must have at
                ' least seven characters, like "#MASTER".
                If .Length > 6 Then
                    If Not (lA) Then
                        lA = (.Substring(0, 6).ToUpper = "#MASTE")
                        If lA Then kA = kLine
                    End If
                    If Not (lB) Then
                        lB = (.Substring(0, 6).ToUpper = "#SLAVE")
                        If lB Then kB = kLine
                    End If
                End If
            End With
            kLine += 1
        Loop

        If lB Then
            ' Fichier avec 2 structures
            lSlave = True
            ' Without a master marker, A starts at the first line, so any lines before "#SLAVE"
            ' belong to A.
            If lA Then kDebA = kA + 1 Else kDebA = 0
            kFinA = kB - 1
            LinesA.Clear() : LinesB.Clear()
            For kLine = kDebA To kFinA
                LinesA.Add(Lines(kLine))
            Next kLine
            kDebB = kFinA + 2
            For kLine = kDebB To Lines.Count - 1
                LinesB.Add(Lines(kLine))
            Next kLine
        Else
            ' Fichier avec 1 structure
            lSlave = False
            LinesA.Clear()
            If lA Then kDebA = kA + 1 Else kDebA = 0
            For kLine = kDebA To Lines.Count - 1
                LinesA.Add(Lines(kLine))
            Next kLine
        End If

    End Sub

#End Region

End Module
