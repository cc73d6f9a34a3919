Imports System.Windows.Forms
Imports DRATATIA
Imports DRATATIA.Mod_Declarations

''' <summary>
''' The start and file jobs of the main window: shown after the start-choice dialog, New, Open and
''' the recent-file menu. The program's modal dialogs are answered by a timer, as a user would.
''' </summary>
Public Class DemarrageTests

    ''' <summary>
    ''' Runs Action on the first open form of type T (and of the type name Nom, when given) once it
    ''' shows, while the caller's modal dialog waits.
    ''' </summary>
    Friend Shared Function Repondre(Of T As Form)(ByVal Action As Action(Of T), Optional ByVal Nom As String = Nothing) As Timer
        Dim Minuterie As New Timer With {.Interval = 200}
        AddHandler Minuterie.Tick, Sub()
                                       For Each F As Form In Application.OpenForms
                                           If TypeOf F Is T AndAlso F.Visible AndAlso (Nom Is Nothing OrElse F.GetType.Name = Nom) Then
                                               Minuterie.Stop()
                                               Action(DirectCast(F, T))
                                               Exit For
                                           End If
                                       Next
                                   End Sub
        Minuterie.Start()
        Return Minuterie
    End Function

    Private Shared ReadOnly Property Principale As Frm_Main
        Get
            Return DRATATIA.My.MyProject.Forms.Frm_Main
        End Get
    End Property

    <Fact>
    Public Sub LeDemarrageMontreLaFenetrePrincipaleApresLeChoixDeDemarrage()
        Programme.Demarre()
        InfoLogiciel.lDemarreChoix = True
        Repondre(Of Frm_ChoixDemarrage)(Sub(F)
                                             F.opt_Building.Checked = True
                                             F.cmd_Valider.PerformClick()
                                         End Sub)
        Principale.Show()
        Application.DoEvents()

        Dim Bloc As New Dictionary(Of String, String)
        Dim Langue As New Mod_AccesFichiers.cls_LinesOfFile(FileLogiciel.Langue, "#FRMAMECO")
        Langue.CreationBloc(Bloc)
        Assert.True(Principale.Visible)
        Assert.Equal(Bloc("TITLE"), Principale.Text)
        Assert.Equal(Enu_TypeStructure.Building, tabStructures(0).Type)
    End Sub

    <Fact>
    Public Sub NouveauPontPuisNouveauBatiment()
        Dim Fenetre As Frm_Main = ResultatsTests.Fenetre()
        Dim Debut As Double = tabStructures(0).GetImpact(Enu_TypeImpact.GWP2, Enu_Phase.TotalAtoD)
        Dim GestionNew = Programme.Methode("Frm_Main", "GestionNew")
        Try
            ' The former building: 40 x 10 m, 2 floors of 4 m, typed in the Building panel.
            For Each Saisie In {({"_txt_BuildingLongueurA", "40"}), ({"_txt_BuildingNbFloorA", "2"}), ({"_txt_hfloorA", "4"})}
                CType(ResultatsTests.Champ(Fenetre, Saisie(0)), TextBox).Text = Saisie(1)
            Next
            Assert.Equal(480.0, tabStructures(0).UsePhase.Data.Alat(1))
            tabStructures(0).FileName = IO.Path.Combine(IO.Path.GetTempPath, "essai_ancien.ame")
            Repondre(Of Frm_ChoiceNew)(Sub(F)
                                           F.opt_Pont.Checked = True
                                           F.cmd_Valider.PerformClick()
                                       End Sub)
            GestionNew.Invoke(Principale, Nothing)
            Assert.Equal(Enu_TypeStructure.Bridge, tabStructures(0).Type)
            Assert.Equal(Enu_TypeStructure.Bridge, tabStructures(1).Type)
            ' A new structure has no file yet, so Save goes through Save As.
            Assert.Equal("", tabStructures(0).FileName)
            ' Reading a bridge file sets the geometry to 0.
            Dim Fichier As String = IO.Path.Combine(IO.Path.GetTempPath, "essai_pont.ame")
            Programme.Methode("Frm_Main", "SauverStructuresActives").Invoke(Principale, {Fichier})
            Programme.Methode("Frm_Main", "GestionOuvertureFile").Invoke(Principale, {Fichier})
        Finally
            Repondre(Of Frm_ChoiceNew)(Sub(F)
                                           F.opt_Batiment.Checked = True
                                           F.cmd_Valider.PerformClick()
                                       End Sub)
            GestionNew.Invoke(Principale, Nothing)
        End Try
        Assert.Equal(Enu_TypeStructure.Building, tabStructures(0).Type)
        ' A new building has the default geometry and the results of the building made at start.
        Assert.Equal({20.0, 10.0, 1.0, 3.0}, {tabStructures(0).Longueur, tabStructures(0).Largeur, tabStructures(0).NbFloor, tabStructures(0).UsePhase.Data.hfloor})
        Assert.Equal(120.0, tabStructures(0).UsePhase.Data.Alat(1))
        Assert.Equal(Debut, tabStructures(0).GetImpact(Enu_TypeImpact.GWP2, Enu_Phase.TotalAtoD), 6)
    End Sub

    <Fact>
    Public Sub UnFichierOuvertPrendLaTeteDesFichiersRecents()
        Programme.Demarre()
        Dim Fichier As String = IO.Path.Combine(IO.Path.GetTempPath, "essai_recent.ame")
        Programme.Methode("Frm_Main", "SauverStructuresActives").Invoke(Principale, {Fichier})

        Programme.Methode("Frm_Main", "GestionOuvertureFile").Invoke(Principale, {Fichier})

        Assert.Contains("essai_recent.ame", Principale.MnuMemoire01.Text)
        Assert.StartsWith("essai_recent.ame", Principale.Text)
    End Sub

    <Fact>
    Public Sub QuitterParLeMenuEffaceLesCopiesDesLangues()
        Programme.Demarre()
        Dim Choix As Boolean = InfoLogiciel.lDemarreChoix
        Dim Fenetre As New Frm_Main
        Try
            InfoLogiciel.lDemarreChoix = False
            Fenetre.Show()
            Application.DoEvents()
            tabStructures(0).DonneesSauvees = True
            Fenetre.MnuFileExit.PerformClick()
            Application.DoEvents()

            Assert.False(Fenetre.Visible)
            Assert.Empty(IO.Directory.GetFiles(RepLogiciel.Config, "*.LNG"))
        Finally
            InfoLogiciel.lDemarreChoix = Choix
            ' The start copies them again from the install folder.
            For Each Fichier As String In IO.Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory, "*.LNG")
                IO.File.Copy(Fichier, IO.Path.Combine(RepLogiciel.Config, IO.Path.GetFileName(Fichier)), True)
            Next
        End Try
    End Sub

End Class
