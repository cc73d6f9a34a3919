Imports DRATATIA
Imports DRATATIA.Mod_Declarations

''' <summary>
''' The calculation report: built for the structure in memory (its text holds the structure's
''' figures and its pages draw), written by batch mode into the .res file, and the markup reader
''' its pages rest on.
''' </summary>
Public Class RapportTests

    <Fact>
    Public Sub LeRapportDUneStructureContientSesValeurs()
        Programme.Demarre()
        tabStructures(0).IDLabel = "Hall essai"
        tabStructures(0).Longueur = 37.5
        Dim Usage As Boolean = tabStructures(0).UsePhaseON
        tabStructures(0).UsePhaseON = True
        tabStructures(0).UsePhase.Data.Aslopedroof = 100
        ' A hot water system and energy whose efficiency and factor differ from the cooling ones.
        Dim Data As Class_Data = tabStructures(0).UsePhase.Data
        Dim ECS As Class_Data.DHWSystem = Data.etaTypeDHW, EnergieECS As Class_Data.EnergyType = Data.kenergytype_DHW
        Data.etaTypeDHW = Class_Data.DHWSystem.GasStorageHeater
        Data.kenergytype_DHW = Class_Data.EnergyType.NoEnergy
        Mod_NoteDeCalcul.AAA_EditionNOTEdeCALCUL(False)
        Dim Rendement As String = "   " & Data.etaDHWefficiency.ToString & vbTab, Facteur As String = "   " & Data.kenergyDHWValue.ToString & vbTab
        tabStructures(0).UsePhaseON = Usage
        tabStructures(0).UsePhase.Data.Aslopedroof = 0
        Data.etaTypeDHW = ECS
        Data.kenergytype_DHW = EnergieECS
        Dim Lignes As New List(Of String)
        MyNote.EcrireNote(Lignes)

        Assert.Contains(Lignes, Function(L) L.Contains("Hall essai"))
        ' The heating table's roof column adds the flat and the pitched roof losses of each month.
        Dim Chauffage = tabStructures(0).UsePhase.ResultHeating
        Dim Toit As Double = Enumerable.Range(1, 12).Sum(Function(m) Math.Max(0.0, Chauffage.Qtr_roof(m)) + Math.Max(0.0, Chauffage.Qtr_pitchedroof(m)))
        Assert.Contains(Lignes, Function(L) L.Contains(Format(Toit, "####0.0")))
        ' The hot water table gives the hot water system's efficiency and conversion factor.
        Assert.Contains(Lignes, Function(L) L.Contains(Rendement))
        Assert.Contains(Lignes, Function(L) L.Contains(Facteur))
        Assert.Contains(Lignes, Function(L) L.Contains(Mod_Outils.GetStringInUnit(37.5, Mod_Outils.Enu_TypeVariable.Longueur, 4, 1, True, True)))
        ' Every page draws, its tables and charts included.
        Using Page As New Drawing.Bitmap(850, 1202), MyGr As Drawing.Graphics = Drawing.Graphics.FromImage(Page)
            For i As Integer = 1 To MyNote.NombrePages
                MyNote.DessinePage(MyGr, i, 850)
            Next
        End Using
        MyNote.Dispose()
    End Sub

    <Fact>
    Public Sub LeModeBatchEcritLeRapportDansLeFichierRes()
        Programme.Demarre()
        Dim Fichier As String = IO.Path.Combine(IO.Path.GetTempPath, "essai_batch.ame")
        tabStructures(0).IDLabel = "Batch essai"
        Programme.Methode("Frm_Main", "SauverStructuresActives").Invoke(DRATATIA.My.MyProject.Forms.Frm_Main, {Fichier})
        IO.File.Delete(IO.Path.ChangeExtension(Fichier, "res"))

        DRATATIA.Mod_Demarrage.ChargerStructure(Fichier)
        Mod_Batch.SaveResult(tabStructures(0), Fichier)

        Dim Res() As String = IO.File.ReadAllLines(IO.Path.ChangeExtension(Fichier, "res"))
        Dim iNote As Integer = Array.IndexOf(Res, "#CALCULATIONSHEET")
        Assert.True(iNote > 0)
        Assert.Contains(Res.Skip(iNote), Function(L) L.Contains("Batch essai"))
    End Sub

    <Fact>
    Public Sub UneRangeeDeTableauDonneSesCellules()
        Dim Note As New Cls_Rapport("Arial", 1.5F, 3, 3)
        Dim Lignes As New List(Of String)
        Note.SautePage()
        For Each Ligne As String In {"\TABLEAU 10", "LTAB 2 1.4 L=60 BINF", "CELL 40 15 G :\G\TLength\g", "CELF 20 15 C :" & (12.5).ToString, "\ETA"}
            Note.AddLigneInRapport(Ligne)
        Next

        Note.EcrireNote(Lignes)

        Assert.Equal("Length" & vbTab & (12.5).ToString, Lignes(0))
    End Sub

    <Fact>
    Public Sub UnTitreNeValantQuePourSaLigne()
        Dim Note As New Cls_Rapport("Arial", 1.5F, 3, 3)
        Dim Etat As New Cls_Rapport.Segment

        Dim Titre As Cls_Rapport.Segment = Note.LitSegments("\W02Results", Etat).Single

        Assert.Equal(2, Titre.Titre)
        Assert.Equal("Results", Titre.Texte)
        Assert.Equal(0, Note.LitSegments("Text", Etat).Single.Titre)
    End Sub

    <Fact>
    Public Sub UnStyleSePoursuitSurLesLignesSuivantes()
        Dim Note As New Cls_Rapport("Arial", 1.5F, 3, 3)
        Dim Etat As New Cls_Rapport.Segment

        Assert.Empty(Note.LitSegments("\I\2", Etat))
        Dim Suite As Cls_Rapport.Segment = Note.LitSegments("Disclaimer", Etat).Single

        Assert.True(Suite.Italique)
        Assert.Equal(2, Suite.Couleur)
        Assert.False(Note.LitSegments("\iEnd", Etat).Single.Italique)
    End Sub

End Class
