Imports System.Reflection
Imports DRATATIA.Mod_Declarations

''' <summary>
''' The start's update check (InitialiseAccesInternet) against a stand-in folder written here, as
''' the exe's config file points the program at one (setting AdresseInternet).
''' </summary>
Public Class UpdateTests

    ''' <summary>
    ''' Writes the stand-in Update_DRATATIA.txt with VERSION = running + Ecart, points the module at
    ''' it and returns lNewVersion. The address is set on the module itself, since its Sub New has
    ''' already read the setting during the program's start.
    ''' </summary>
    Private Function NouvelleVersion(ByVal Ecart As Single) As Boolean
        Programme.Demarre()
        Dim Serveur As String = IO.Path.Combine(IO.Path.GetTempPath, "DRATATIA.Tests.MAJ")
        IO.Directory.CreateDirectory(Serveur)
        IO.File.WriteAllLines(IO.Path.Combine(Serveur, "Update_DRATATIA.txt"), {"VERSION = " & (DRATATIA.Mod_Demarrage.DRATATIAIndiceVersion() + Ecart).ToString(Globalization.CultureInfo.InvariantCulture), "SECTION = 1"})
        GetType(DRATATIA.Mod_Internet).GetField("AdresseInternet", BindingFlags.NonPublic Or BindingFlags.Static).SetValue(Nothing, New Uri(Serveur).AbsoluteUri)
        Dim lNewBase, lNewVersion As Boolean
        Dim VersionBase As Integer
        DRATATIA.Mod_Internet.InitialiseAccesInternet(lNewBase, VersionBase, lNewVersion)
        Return lNewVersion
    End Function

    <Fact>
    Public Sub LeDemarrageSignaleUneVersionPlusRecenteMaisPasLaMeme()
        Assert.True(NouvelleVersion(0.01))
        Assert.False(NouvelleVersion(0))
    End Sub

End Class
