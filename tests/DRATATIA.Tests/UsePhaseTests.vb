Imports DRATATIA
Imports DRATATIA.Mod_Declarations

''' <summary>
''' Use phase: Class_LVS3 on the data of a new building, as the location combo of the main window
''' sets them.
''' </summary>
Public Class UsePhaseTests

    ''' <summary>
    ''' Order matters: the location is chosen first, then the climate constants are loaded for it,
    ''' then module B is computed, which fills ResultHeating. The return value of GetImpact is not
    ''' used.
    ''' </summary>
    Private Function ChauffagePour(ByVal S As Cls_Structure, ByVal Lieu As String) As Double
        S.UsePhase.Data.Location = Class_Location.Element(S.UsePhase.Data.ListeLocation, Lieu)
        S.UsePhase.Data.GetConstant(S.UsePhase.Data.Location.GeigerClimat, S.UsePhase.Data.ShadingType)
        S.GetImpact(Enu_TypeImpact.GWP2, Enu_Phase.ModuleB)
        Return S.UsePhase.ResultHeating.Qdelivered
    End Function

    <Fact>
    Public Sub UnLieuPlusFroidDemandePlusDeChauffage()
        Programme.Demarre()
        Dim S As New Cls_Structure("Essai")
        S.Initialise(Enu_TypeStructure.Building)
        ' The use phase is switched on before any computation, so module B includes heating.
        S.UsePhaseON = True

        Dim Lisbonne As Double = ChauffagePour(S, "Lisbon")
        ' The same structure is reused, so this call replaces the Lisbon location and its
        ' constants.
        Dim Stockholm As Double = ChauffagePour(S, "Stockholm")

        Assert.True(Stockholm > Lisbonne)
        Assert.True(S.UsePhase.QDHW_delivered > 0)
        Assert.True(S.GetImpact(Enu_TypeImpact.GWP2, Enu_Phase.ModuleB) > 0)
    End Sub

    <Fact>
    Public Sub LesPartsCuisineEtAutresRestentAuTotalDe100()
        ' The window's use-phase boxes act on the data of tabStructures(0), which is read here.
        Dim Principale As Frm_Main = ResultatsTests.Fenetre()
        Dim Data As Class_Data = tabStructures(0).UsePhase.Data
        Dim Cuisine As Double = Data.AkitchenPercentage

        ' A kitchen share above 100 is refused; the shares stay as they were.
        Principale.txt_Akitch.Text = "150"
        Assert.Equal(Cuisine, Data.AkitchenPercentage)
        ' Kitchen and other conditioned areas must still add up to 100 after the refused entry.
        Assert.Equal(100.0, Data.AkitchenPercentage + Data.AotherconditionedareaPercentage)
        ' Putting the old value back in the box leaves the window as it was found.
        Principale.txt_Akitch.Text = CStr(Cuisine)
    End Sub

    <Fact>
    Public Sub LesJoursDeClimatisationSontGardes()
        Dim Principale As Frm_Main = ResultatsTests.Fenetre()
        Dim Data As Class_Data = tabStructures(0).UsePhase.Data
        Dim Jours As Double = Data.NbDayworking_cooling

        Principale.txt_NbDayworkingcooling.Text = "3"
        Assert.Equal(3.0, Data.NbDayworking_cooling)
        ' The original number of days is restored through the box, as the change was made.
        Principale.txt_NbDayworkingcooling.Text = CStr(Jours)
    End Sub

End Class
