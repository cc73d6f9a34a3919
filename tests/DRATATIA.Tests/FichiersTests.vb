Imports DRATATIA
Imports DRATATIA.Mod_Declarations
Imports DRATATIA.Mod_AccesFichiers

''' <summary>
''' The file layer: .ame files saved and reopened, language sections read into dictionaries.
''' </summary>
Public Class FichiersTests

    <Fact>
    Public Sub SauverPuisOuvrirUnAmeRendLesMemesDonnees()
        Programme.Demarre()
        Dim Fichier As String = IO.Path.Combine(IO.Path.GetTempPath, "essai_sauve.ame")
        tabStructures(0).IDProjet = "Projet essai"
        tabStructures(0).mSteelBeam = 42.5
        Programme.Methode("Frm_Main", "SauverStructuresActives").Invoke(DRATATIA.My.MyProject.Forms.Frm_Main, {Fichier})
        ' Cleared so that the asserts after reloading can only pass if the values were read back
        ' from the file.
        tabStructures(0).IDProjet = ""
        tabStructures(0).mSteelBeam = 0

        DRATATIA.Mod_Demarrage.ChargerStructure(Fichier)

        Assert.Equal("Projet essai", tabStructures(0).IDProjet)
        Assert.Equal(42.5, tabStructures(0).mSteelBeam)
        Assert.StartsWith("DRATATIA software", New cls_LinesOfFile(Fichier).Lines(0))
    End Sub

    <Fact>
    Public Sub UneSectionRelueEcraseLesClesDejaLa()
        Dim Fichier As String = IO.Path.GetTempFileName
        ' #AUTRE and #FIN keys around #MESSAGES must not reach the dictionary: only TITRE and VIDE
        ' are counted.
        EcrireFile(Fichier, New List(Of String) From {"#AUTRE", "TITRE = Autre", "#MESSAGES", "TITRE = Premier", "VIDE =", "#FIN", "TITRE = Fin"})
        Dim Bloc As New Dictionary(Of String, String)
        Dim Lecture As New cls_LinesOfFile(Fichier, "#MESSAGES")
        Lecture.CreationBloc(Bloc)
        ' Rewrites the file so that only TITRE comes back: the asserts expect the key trimmed and
        ' upper-cased, the value split on its first "=" only and trimmed, and VIDE kept from the
        ' first read, so Bloc.Count = 2.
        EcrireFile(Fichier, New List(Of String) From {"#MESSAGES", " titre =  Second = deux "})
        Lecture.LireFile(Fichier, "#MESSAGES")
        Lecture.CreationBloc(Bloc)

        Assert.Equal("Second = deux", Bloc("TITRE"))
        Assert.Equal("", Bloc("VIDE"))
        Assert.Equal(2, Bloc.Count)
    End Sub

    <Fact>
    Public Sub LesFichiersRecentsRelusSontLaDerniereListeEnregistree()
        Dim Fichier As String = IO.Path.Combine(IO.Path.GetTempPath, "essai_recents.bin")
        ' Removes any list left by an earlier run, so only this test's saves are read.
        IO.File.Delete(Fichier)
        Dim Recents As New Cls_RememberOpenFile(4)
        For Each Nom As String In {"a.ame", "b.ame", "c.ame"}
            Recents.AddFile(Nom)
            ' Saved after each add; reading back gives the last list, newest first: c, b, a.
            Recents.StockeInBinFile(Fichier)
        Next

        Dim Relus As New Cls_RememberOpenFile(4)
        Relus.Initialise(Fichier)
        Assert.Equal({"c.ame", "b.ame", "a.ame"}, Relus.MaListe.NomFichier)
    End Sub

End Class
