''' <summary>
''' Downloads an update description text file from the configured web address into the program's
''' config folder and reads it into key/value pairs through cls_LinesOfFile. InitialiseAccesInternet
''' uses only the SECTION and VERSION keys to report the data version and whether a newer program
''' version is published. RecupereDonneesMAJInternet hands the whole dictionary back through
''' LireFichierUpDate. Both download routines build the same source and target paths from the two
''' fields set in the constructor, and LireFichierUpDate parses whatever copy an earlier download
''' left on disk.
''' </summary>
Module Mod_Internet

    Private AdresseInternet As String
    Private FichierUpDate As String


    ''' <summary>
    ''' Runs once before any member of the module is first used, so the address and file name are
    ''' set before either routine builds its download path. The address comes from the exe's config
    ''' file (application setting AdresseInternet).
    ''' </summary>
    Sub New()
        AdresseInternet = My.Settings.AdresseInternet
        FichierUpDate = "Update_DRATATIA.txt"
    End Sub

    ''' <summary>
    ''' When neither check flag is set, the network is unavailable or the download throws, lNewBase
    ''' and lNewVersion end False and VersionBase keeps the caller's value.
    ''' </summary>
    Public Sub InitialiseAccesInternet(ByRef lNewBase As Boolean, ByRef VersionBase As Integer, ByRef lNewVersion As Boolean)

        Dim lCtlVer As Boolean
        Dim lCtlBas As Boolean
        Dim lCtlOk As Boolean
        Dim VersionLogiciel As Single
        Dim SourceMaj As String
        Dim CibleMaj As String
        Dim oCtlOpL As cls_LinesOfFile
        Dim Datas As Dictionary(Of String, String)
        Dim FileMaj As String

        lNewBase = False
        lNewVersion = False
        lCtlOk = False
        lCtlVer = lControlWebVersion
        lCtlBas = lControlWebFichier
        If lCtlVer Or lCtlBas Then
            If My.Computer.Network.IsAvailable Then
                lCtlOk = True
                SourceMaj = AdresseInternet & "/" & FichierUpDate
                CibleMaj = RepLogiciel.Config & "\" & FichierUpDate
                Try
                    ' DownloadFile called without its overwrite argument throws if the target
                    ' already exists, so any earlier copy is removed first.
                    If My.Computer.FileSystem.FileExists(CibleMaj) Then
                        My.Computer.FileSystem.DeleteFile(CibleMaj)
                    End If
                    My.Computer.Network.DownloadFile(SourceMaj, CibleMaj)
                Catch ex As Exception
                    lCtlOk = False
                End Try

                If lCtlOk Then
                    FileMaj = RepLogiciel.Config & "\" & FichierUpDate
                    oCtlOpL = New cls_LinesOfFile(FileMaj)
                    Datas = New Dictionary(Of String, String)
                    oCtlOpL.CreationBloc(Datas)

                    If Datas.ContainsKey("SECTION") And lCtlBas Then
                        Dim KeySection As Integer = CInt(Datas("SECTION"))
                        VersionBase = KeySection
                        lNewBase = False
                    End If
                    If Datas.ContainsKey("VERSION") And lCtlVer Then
                        ' Example: VERSION 2.1 in the file against DRATATIAIndiceVersion()
                        ' returning 2.0 sets lNewVersion True; an equal value leaves it False.
                        VersionLogiciel = CSng(TraiteReal(Datas("VERSION")))
                        lNewVersion = VersionLogiciel > DRATATIAIndiceVersion()
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' lAccesOK is set on every path, but BlocMAJ is passed on for filling only after a successful
    ''' download.
    ''' </summary>
    Public Sub RecupereDonneesMAJInternet(ByRef BlocMAJ As Dictionary(Of String, String), ByRef lAccesOK As Boolean)
        Dim SourceMaj As String
        Dim CibleMaj As String
        Dim lCtl As Boolean
        If My.Computer.Network.IsAvailable Then
            lCtl = True
            SourceMaj = AdresseInternet & "/" & FichierUpDate
            CibleMaj = RepLogiciel.Config & "\" & FichierUpDate
            Try
                If My.Computer.FileSystem.FileExists(CibleMaj) Then
                    My.Computer.FileSystem.DeleteFile(CibleMaj)
                End If
                My.Computer.Network.DownloadFile(SourceMaj, CibleMaj)
            Catch ex As Exception
                lCtl = False
                lAccesOK = False
            End Try
            If lCtl Then
                lAccesOK = True
                LireFichierUpDate(BlocMAJ)
            End If
        Else
            lAccesOK = False
        End If

    End Sub

    ''' <summary>
    ''' Expects the file to be present in the config folder already; the caller's dictionary is
    ''' handed to CreationBloc to be filled.
    ''' </summary>
    Public Sub LireFichierUpDate(ByRef BlocMAJ As Dictionary(Of String, String))

        Dim FileMaj As String
        Dim oCtlOpL As cls_LinesOfFile

        FileMaj = RepLogiciel.Config & "\" & FichierUpDate
        oCtlOpL = New cls_LinesOfFile(FileMaj)
        oCtlOpL.CreationBloc(BlocMAJ)

    End Sub

End Module
