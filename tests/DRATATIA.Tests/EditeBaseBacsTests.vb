Imports System.Reflection
Imports DRATATIA.Mod_Declarations
Imports DRATATIA.Mod_Outils

''' <summary>
''' The steel-sheet editor (Frm_EditeBaseBacs): a sheet added or deleted through its menu handlers,
''' saved as OK's Yes does and read back with ChargerBaseBacs. The base is saved in a temporary file
''' and the test's own Config copy is read again afterwards, so other tests keep the same sheets.
''' </summary>
Public Class EditeBaseBacsTests

    ''' <summary>
    ''' Opens the editor (its Load fills the grid from BacsAcier), runs the menu handler on the sheet
    ''' Cle ("" for none), then TransfertSaisie and SaveBaseBacs, and returns the labels read back.
    ''' </summary>
    Private Function EditeEtRelit(ByVal Menu As String, ByVal Cle As String) As List(Of String)
        Dim Fichier As String = IO.Path.Combine(IO.Path.GetTempPath, "essai_bacs.dtb")
        Dim Frm As Frm_EditeBaseBacs = DRATATIA.My.MyProject.Forms.Frm_EditeBaseBacs
        Frm.Show()
        Frm.GetType.GetField("IndexBac", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(Frm, Cle)
        Programme.Methode("Frm_EditeBaseBacs", Menu).Invoke(Frm, {Frm, EventArgs.Empty})
        Programme.Methode("Frm_EditeBaseBacs", "TransfertSaisie").Invoke(Frm, Nothing)
        SaveBaseBacs(Fichier, BacsAcier)
        Frm.Close()
        Frm.Dispose()
        ChargerBaseBacs(Fichier, BacsAcier, True)
        EditeEtRelit = BacsAcier.Values.Select(Function(b) b.Label & " " & b.Type.ToString & " " & b.Epaisseur.Count).ToList
        ChargerBaseBacs(FileLogiciel.Bacs, BacsAcier, True)
    End Function

    <Fact>
    Public Sub UneToleAjouteeEstEnregistreeEtRelue()
        Programme.Demarre()
        Dim Avant As Integer = BacsAcier.Count
        Dim Relus As List(Of String) = EditeEtRelit("MnuAddBac_Click", "")

        Assert.Equal(Avant + 1, Relus.Count)
        Assert.Contains("Sheet_1 Composite 1", Relus)
    End Sub

    <Fact>
    Public Sub UneToleSupprimeeNEstPlusRelue()
        Programme.Demarre()
        Dim Cle As String = BacsAcier.Keys.First
        Dim Relus As List(Of String) = EditeEtRelit("MnuDeleteBac_Click", Cle)

        Assert.Equal(BacsAcier.Count - 1, Relus.Count)
        Assert.DoesNotContain(Relus, Function(l) l.StartsWith(Cle & " "))
    End Sub

End Class
