Imports System.Reflection
Imports System.Windows.Forms
Imports DRATATIA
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

    ''' <summary>
    ''' In the open editor, clicks the input zone of type Zone of the sheet Cle, as a user does, and
    ''' types Texte. The grid is painted first, as the zones take their place when drawn.
    ''' </summary>
    Private Shared Sub Saisit(ByVal Frm As Frm_EditeBaseBacs, ByVal Cle As String, ByVal Zone As Enu_TypeZoneSaisie, ByVal Texte As String)
        Frm.Pan_Work.Refresh()
        Dim Cellules = CType(Frm.GetType.GetField("MyCells", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Frm), List(Of Cls_Cellule))
        Dim Zones = Function(c As Cls_Cellule) Enumerable.Range(0, CType(GetType(Cls_Cellule).GetField("Zones", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(c), IList).Count).Where(Function(z) c.ZoneType(z) = Zone)
        Dim Cellule As Cls_Cellule = Cellules.First(Function(c) c.IndexBac = Cle AndAlso Zones(c).Any)
        Dim iZone As Integer = Zones(Cellule).First
        Programme.Methode("Frm_EditeBaseBacs", "Pan_Work_MouseDown").Invoke(Frm, {Frm.Pan_Work, New MouseEventArgs(MouseButtons.Left, 1, CInt(Cellule.ZoneLeft(iZone)) + 2, CInt(Cellule.ZoneTop(iZone)) + 2, 0)})
        Frm.txt_Saisie.Text = Texte
    End Sub

    <Fact>
    Public Sub AnnulerGardeLesTolesEtOKRenommeLaToleDansLaListeDesPlanchers()
        Dim Principale As Frm_Main = ResultatsTests.Fenetre()
        Dim Locale As Cls_Structure = CType(ResultatsTests.Champ(Principale, "MyStructures"), Cls_Structure())(0)
        Dim Avant As String = Locale.Bac.Label
        Dim Editer = Programme.Methode("Frm_Main", "MnuEditDataBase_Click")
        Try
            ' OK with nothing changed closes the editor.
            Dim Ferme As Boolean = False
            DemarrageTests.Repondre(Of Frm_EditeBaseBacs)(Sub(F)
                                                              F.cmd_Valider.PerformClick()
                                                              Ferme = F.DialogResult <> DialogResult.None OrElse Not F.Visible
                                                              If Not Ferme Then F.cmd_Annuler.PerformClick()
                                                          End Sub)
            Editer.Invoke(Principale, {Principale, EventArgs.Empty})
            Assert.True(Ferme)

            ' A sheet picked on the Floors panel, not yet stored, is shown again after the editor.
            Principale.Cmb_SteelDeckA.Text = "Trapezoidal_80"
            Dim Masse As Double = BacsAcier("Trapezoidal_80").mSurf(0)
            DemarrageTests.Repondre(Of Frm_EditeBaseBacs)(Sub(F)
                                                              Saisit(F, "Trapezoidal_80", Enu_TypeZoneSaisie.MasseSurfacique, "20")
                                                              F.cmd_Annuler.PerformClick()
                                                          End Sub)
            Editer.Invoke(Principale, {Principale, EventArgs.Empty})
            Assert.Equal(Masse, BacsAcier("Trapezoidal_80").mSurf(0))
            Assert.Equal("Trapezoidal_80", Principale.Cmb_SteelDeckA.Text)

            ' OK, then No: the catalogue changes in memory, the file does not.
            DemarrageTests.Repondre(Of Frm_EditeBaseBacs)(Sub(F)
                                                              Saisit(F, "Re-entrant_51", Enu_TypeZoneSaisie.Label, "Deck_70")
                                                              DemarrageTests.Repondre(Of Form)(Sub(M) M.DialogResult = DialogResult.No, "MessageBoxForm")
                                                              F.cmd_Valider.PerformClick()
                                                          End Sub)
            Editer.Invoke(Principale, {Principale, EventArgs.Empty})
            Dim Liste As List(Of String) = Principale.Cmb_SteelDeckA.Items.Cast(Of String).ToList
            Assert.Equal(BacsAcier.Values.Where(Function(b) b.Type = Locale.Floor.Type).Select(Function(b) b.Label), Liste)
            Assert.Contains("Deck_70", Liste)
            Assert.DoesNotContain("Re-entrant_51", Liste)
            Principale.Cmb_SteelDeckA.Text = "Deck_70"
            Assert.Equal("Deck_70", Locale.Bac.Label)
            Assert.Equal(BacsAcier("Deck_70").mSurf(0), Locale.Bac.mSurf(0))
        Finally
            ChargerBaseBacs(FileLogiciel.Bacs, BacsAcier, True)
            Locale.Bac.TransfertFrom(BacsAcier(Avant))
        End Try
    End Sub

    <Fact>
    Public Sub UnLibelleDejaPrisOuVideEstRefuse()
        Dim Principale As Frm_Main = ResultatsTests.Fenetre()
        Try
            Dim Masse As Double = BacsAcier("Re-entrant_51").mSurf(0)
            ' Typed one key at a time: "Trapezoidal_8" is taken, "Trapezoidal_80" and "" are not.
            DemarrageTests.Repondre(Of Frm_EditeBaseBacs)(Sub(F)
                                                              Saisit(F, "Re-entrant_51", Enu_TypeZoneSaisie.Label, "Trapezoidal_8")
                                                              F.txt_Saisie.Text = "Trapezoidal_80"
                                                              F.txt_Saisie.Text = ""
                                                              DemarrageTests.Repondre(Of Form)(Sub(M) M.DialogResult = DialogResult.No, "MessageBoxForm")
                                                              F.cmd_Valider.PerformClick()
                                                          End Sub)
            Programme.Methode("Frm_Main", "MnuEditDataBase_Click").Invoke(Principale, {Principale, EventArgs.Empty})
            Assert.Equal(Masse, BacsAcier("Trapezoidal_8").mSurf(0))
            Assert.NotEqual(Masse, BacsAcier("Trapezoidal_80").mSurf(0))
            Assert.All(BacsAcier, Sub(b) Assert.Equal(b.Key, b.Value.Label))
        Finally
            ChargerBaseBacs(FileLogiciel.Bacs, BacsAcier, True)
        End Try
    End Sub

End Class
