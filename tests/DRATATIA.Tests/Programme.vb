Imports System.Reflection
Imports DRATATIA.Mod_Declarations

''' <summary>
''' Runs the program's own start-up (Mod_Demarrage) once per test run, as a normal start does
''' after the legal notice, without the splash. The test command gives the process a scratch HOME,
''' so the Config folder and its INI are the tests' own.
''' </summary>
Public Module Programme

    Private lDemarre As Boolean

    Public Function Methode(ByVal NomType As String, ByVal Nom As String) As MethodInfo
        Return GetType(DRATATIA.ValRet).Assembly.GetType("DRATATIA." & NomType).GetMethod(Nom, BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Static Or BindingFlags.Instance)
    End Function

    Public Function Appelle(ByVal NomType As String, ByVal Nom As String, ParamArray Args() As Object) As Object
        Return Methode(NomType, Nom).Invoke(Nothing, Args)
    End Function

    ''' <summary>
    ''' Starts the program once; every call then gives both solutions a new building, whatever the
    ''' tests before left.
    ''' </summary>
    Public Sub Demarre()
        If lDemarre Then
            tabStructures(0).Initialise(Enu_TypeStructure.Building)
            tabStructures(1).Initialise(Enu_TypeStructure.Building)
            Exit Sub
        End If
        Dim Demarrage As Type = GetType(DRATATIA.ValRet).Assembly.GetType("DRATATIA.Mod_Demarrage")
        Appelle("Mod_Demarrage", "InitialiseVersions")
        Appelle("Mod_Demarrage", "InitialiseBasic")
        Demarrage.GetField("lAffDemarrage", BindingFlags.NonPublic Or BindingFlags.Static).SetValue(Nothing, False)
        ' An INI written by the program itself, so that the first-start dialog is not shown.
        IO.Directory.CreateDirectory(RepLogiciel.Config)
        RepLogiciel.WorkData = IO.Path.Combine(IO.Path.GetTempPath, "DRATATIA.Tests")
        InfoLogiciel.Langue = "EN"
        InfoLogiciel.LangueNote = "EN"
        DRATATIA.Mod_Demarrage.GenereFichierINI(FileLogiciel.INI)
        InfoLogiciel.Mode = EnuModeLogiciel.Normal
        Appelle("Mod_Demarrage", "Initialise_DRATATIA")
        lDemarre = True
    End Sub

End Module
