Imports DRATATIA
Imports DRATATIA.Mod_Declarations

''' <summary>
''' The Options menu: Configuration written in the INI and read back by the start, the parameter
''' file (.cst) saved and reopened, an expert's edit handed on by the Parameters window's OK, and
''' that window's entry check. Every global a test changes is put back in its Finally.
''' </summary>
Public Class OptionsTests

    <Fact>
    Public Sub LaConfigurationEcriteDansLIniEstRelueAuDemarrage()
        ' Demarre starts the program only on its first call; every call resets both entries of
        ' tabStructures to new buildings, so the values saved below are taken after that reset.
        Programme.Demarre()
        Dim User As String = InfoLogiciel.User, Societe As String = InfoLogiciel.Societe
        Dim Choix As Boolean = InfoLogiciel.lDemarreChoix
        Dim TypeDefaut As Enu_TypeStructure = DefaultTypeStructure
        Dim Const0 As Cls_Constantes = Constantes, Bacs0 As Dictionary(Of String, Cls_Bac) = BacsAcier
        ' A copy of the list, because the start below clears tabStructures; the copy keeps the
        ' structure objects themselves so the Finally can put them back.
        Dim Structures As New List(Of Cls_Structure)(tabStructures)
        Try
            InfoLogiciel.User = "Jean Dupont"
            InfoLogiciel.Societe = "Acier et Fils"
            InfoLogiciel.lDemarreChoix = False
            DefaultTypeStructure = Enu_TypeStructure.Bridge
            ' The INI is written while the test values are set, and the globals are then blanked,
            ' so the asserts can only pass if the start reads them back from the file.
            DRATATIA.Mod_Demarrage.GenereFichierINI(FileLogiciel.INI)
            InfoLogiciel.User = ""
            InfoLogiciel.Societe = ""
            InfoLogiciel.lDemarreChoix = True
            DefaultTypeStructure = Enu_TypeStructure.Building

            ' As at a real start, the start fills an empty list with its two structures.
            tabStructures.Clear()
            ' Appelle invokes the start routine by reflection with no instance, as it does for
            ' module members.
            Programme.Appelle("Mod_Demarrage", "Initialise_DRATATIA")

            Assert.Equal("Jean Dupont", InfoLogiciel.User)
            Assert.Equal("Acier et Fils", InfoLogiciel.Societe)
            Assert.False(InfoLogiciel.lDemarreChoix)
            Assert.Equal(Enu_TypeStructure.Bridge, DefaultTypeStructure)
            ' "EN" was written into the INI by Programme.Demarre before the first start, and
            ' GenereFichierINI here wrote it again, so the language must survive the round trip
            ' unchanged.
            Assert.Equal("EN", InfoLogiciel.Langue)
        Finally
            ' The second start made its own structures, constants and sheets: the first ones come back.
            tabStructures.Clear()
            tabStructures.AddRange(Structures)
            Constantes = Const0
            BacsAcier = Bacs0
            InfoLogiciel.User = User
            InfoLogiciel.Societe = Societe
            InfoLogiciel.lDemarreChoix = Choix
            DefaultTypeStructure = TypeDefaut
            ' Rewrites the INI from the restored globals, so any later start reads the values the
            ' run began with.
            DRATATIA.Mod_Demarrage.GenereFichierINI(FileLogiciel.INI)
        End Try
    End Sub

    <Fact>
    Public Sub UnFichierCstSauvePuisRouvertRendLesMemesParametres()
        Programme.Demarre()
        Dim Fichier As String = IO.Path.Combine(IO.Path.GetTempPath, "essai_parametres.cst")
        Dim Source As New Cls_Structure("Source")
        ' One value is set in each of three places the parameter file covers: the GWP2 impact
        ' parameters, the structure's own reuse share and the use-phase data.
        Source.ListImpact(Enu_TypeImpact.GWP2).parametre.TransportTrain = 0.0123
        Source.ReuseSteelBrOSections = 0.25
        Source.UsePhase.Data.kcor_C = 1.75
        Source.SaveFileParameter(Fichier)

        ' A second new structure, so the values can only come from the file and not from the
        ' object that saved it.
        Dim Relue As New Cls_Structure("Relue")
        Relue.ReadFileParameter(Fichier)

        Assert.Equal(0.0123, Relue.ListImpact(Enu_TypeImpact.GWP2).parametre.TransportTrain)
        Assert.Equal(0.25, Relue.ReuseSteelBrOSections)
        Assert.Equal(1.75, Relue.UsePhase.Data.kcor_C)
        ' The label is compared with the source's, not with a literal, so this holds whatever text
        ' the label builds.
        Assert.Equal(Source.ListImpact(Enu_TypeImpact.GWP2).parametre.LabelComplet, Relue.ListImpact(Enu_TypeImpact.GWP2).parametre.LabelComplet)
    End Sub

    <Fact>
    Public Sub UneValeurModifieeParLExpertAtteintConstantesEtLesDeuxSolutions()
        Programme.Demarre()
        ' Arrays sized (1) hold indices 0 and 1, one slot for each of the two solutions.
        Dim Expert As Boolean = InfoLogiciel.lExpert, NbSol As Integer = NbSolutions
        Dim Perte As Double = Constantes.ProfilsLossRate
        Dim Types(1) As Enu_TypeStructure, Poutres(1) As Double, Pertes(1) As Double
        Dim Masses(1) As Double, Impacts(1) As Double
        Try
            InfoLogiciel.lExpert = True
            ' With two solutions, the loops check that the OK reaches both entries of
            ' tabStructures.
            NbSolutions = 2
            For i As Integer = 0 To 1
                Types(i) = tabStructures(i).Type : Poutres(i) = tabStructures(i).mSteelBeam : Pertes(i) = tabStructures(i).ratioSteelLosses
                tabStructures(i).Type = Enu_TypeStructure.Building
                ' A fixed beam mass of 100 makes the expected change in produced mass computable.
                tabStructures(i).mSteelBeam = 100
                Masses(i) = tabStructures(i).MasseTotaleAcierProduit
                Impacts(i) = tabStructures(i).GetImpact(Enu_TypeImpact.GWP2, Enu_Phase.ModuleA)
            Next
            Dim Frm As Frm_OptionsParametres = DRATATIA.My.MyProject.Forms.Frm_OptionsParametres
            Frm.Show()
            ' Entries are percentages: "5" becomes 0.05 and "3" becomes 0.03, as the asserts
            ' expect.
            Frm.txt_ProfilesLossRate.Text = "5"
            Frm.Text_RatioSteelLosses.Text = "3"
            ' The OK handler is not public, so it is found by reflection and called with the form
            ' as sender.
            Programme.Methode("Frm_OptionsParametres", "cmd_Valider_Click").Invoke(Frm, {Frm, EventArgs.Empty})

            Assert.Equal(0.05, Constantes.ProfilsLossRate, 10)
            For i As Integer = 0 To 1
                Assert.Equal(0.03, tabStructures(i).ratioSteelLosses, 10)
                ' Only the loss rate on beams and columns moves the mass. For example, with an old
                ' rate of 0.02 and 50 of columns, the mass grows by (100 + 50) × (0.05 − 0.02) =
                ' 4.5.
                Assert.Equal(Masses(i) + (100 + tabStructures(i).mSteelColumns) * (0.05 - Perte), tabStructures(i).MasseTotaleAcierProduit, 6)
                Assert.True(tabStructures(i).GetImpact(Enu_TypeImpact.GWP2, Enu_Phase.ModuleA) > Impacts(i))
            Next
        Finally
            InfoLogiciel.lExpert = Expert
            NbSolutions = NbSol
            ' Constantes is restored here, and each structure's own loss ratio is restored in the
            ' loop.
            Constantes.ProfilsLossRate = Perte
            For i As Integer = 0 To 1
                tabStructures(i).Type = Types(i) : tabStructures(i).mSteelBeam = Poutres(i) : tabStructures(i).ratioSteelLosses = Pertes(i)
            Next
        End Try
    End Sub

    <Fact>
    Public Sub LaSaisieDesParametresRefuseVideTexteEtHorsBornes()
        Programme.Demarre()
        Dim Expert As Boolean = InfoLogiciel.lExpert
        Dim Frm As Frm_OptionsParametres = DRATATIA.My.MyProject.Forms.Frm_OptionsParametres
        Try
            InfoLogiciel.lExpert = True
            Frm.Show()
            ' Private fields read by reflection: the form's two messages and its own
            ' Cls_Constantes, which a valid entry updates at once, as the last assert shows.
            Dim Champ As String = Frm.GetType.GetField("strSaisirVal", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Frm)
            Dim Nombre As String = Frm.GetType.GetField("strSaisirNum", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Frm)
            Dim Constante As Cls_Constantes = Frm.GetType.GetField("MyConstLoc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Frm)
            Dim Perte As Double = Constante.ProfilsLossRate

            ' Each Text assignment runs the entry check at once, so txt_Info can be read on the
            ' next line.
            Frm.txt_ProfilesLossRate.Text = ""
            Assert.Equal(Champ, Frm.txt_Info.Text)
            Frm.txt_ProfilesLossRate.Text = "abc"
            Assert.Equal(Nombre, Frm.txt_Info.Text)
            Frm.txt_ProfilesLossRate.Text = "150"
            ' 150 lies above the bound, and the message names the 100 limit.
            Assert.Contains("100", Frm.txt_Info.Text)
            Assert.Equal(ColorError, Frm.txt_ProfilesLossRate.ForeColor)
            ' A refused entry leaves the form's constant unchanged.
            Assert.Equal(Perte, Constante.ProfilsLossRate)

            Frm.txt_ProfilesLossRate.Text = "4"
            Assert.Equal(ColorOK, Frm.txt_ProfilesLossRate.ForeColor)
            Assert.Equal(0.04, Constante.ProfilsLossRate, 10)
        Finally
            ' Disposing the form makes the next My.Forms access create a new instance, so later
            ' tests start from a fresh window.
            Frm.Close()
            Frm.Dispose()
            InfoLogiciel.lExpert = Expert
        End Try
    End Sub

End Class
