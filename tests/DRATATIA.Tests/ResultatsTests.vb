Imports System.Reflection
Imports System.Windows.Forms
Imports DRATATIA
Imports DRATATIA.Mod_Declarations
Imports DRATATIA.Mod_Outils

''' <summary>
''' Data entry and results: a building's and a bridge's impacts, the module totals, the copied
''' data and the entry checks of the main window.
''' </summary>
Public Class ResultatsTests

    ''' <summary>
    ''' The main window shown as at start (texts, combos, local structures), without the start
    ''' dialog; a window already shown stays as it is.
    ''' </summary>
    Friend Shared Function Fenetre() As Frm_Main
        ' Demarre runs first, so the start has filled the globals and reset both solutions before
        ' the window is shown.
        Programme.Demarre()
        Dim F As Frm_Main = DRATATIA.My.MyProject.Forms.Frm_Main
        Dim lChoix As Boolean = InfoLogiciel.lDemarreChoix
        Try
            InfoLogiciel.lDemarreChoix = False
            F.Show()
            ' Lets pending window messages run, so the work done when the window is shown is
            ' finished before tests read its controls.
            Application.DoEvents()
        Finally
            ' The start-dialog flag is put back even if Show fails.
            InfoLogiciel.lDemarreChoix = lChoix
        End Try
        Return F
    End Function

    ''' <summary>
    ''' Reads a private field of the window by its exact name, such as the underscore-prefixed
    ''' control fields used below.
    ''' </summary>
    Friend Shared Function Champ(ByVal F As Frm_Main, ByVal Nom As String) As Object
        Return GetType(Frm_Main).GetField(Nom, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(F)
    End Function

    Private Shared Function Structure_(ByVal Type As Enu_TypeStructure) As Cls_Structure
        Programme.Demarre()
        ' A structure outside tabStructures, so tests can change it freely without restoring
        ' anything.
        Dim MaStructure As New Cls_Structure("Essai")
        MaStructure.Initialise(Type)
        Return MaStructure
    End Function

    <Fact>
    Public Sub LesImpactsDUnBatimentSuiventSaSurfaceEtSaStructure()
        Dim Batiment As Cls_Structure = Structure_(Enu_TypeStructure.Building)
        ' The default area is switched off first, so the floor areas set by hand decide the
        ' impact.
        Batiment.lAreaDefaut = False
        Batiment.AreaFloor = 1000
        Dim Impact1000 As Double = Batiment.GetImpact(Enu_TypeImpact.GWP2, Enu_Phase.ModuleA)
        Batiment.AreaFloor = 2000
        Dim Impact2000 As Double = Batiment.GetImpact(Enu_TypeImpact.GWP2, Enu_Phase.ModuleA)
        ' Doubling the beams after the area change checks each effect on its own; each impact must
        ' exceed the one before.
        Batiment.mSteelBeam = 2 * Batiment.mSteelBeam
        Dim ImpactPoutres As Double = Batiment.GetImpact(Enu_TypeImpact.GWP2, Enu_Phase.ModuleA)

        Assert.True(Impact1000 > 0)
        Assert.True(Impact2000 > Impact1000)
        Assert.True(ImpactPoutres > Impact2000)
    End Sub

    <Fact>
    Public Sub UnPontDonneSesResultats()
        Dim Pont As Cls_Structure = Structure_(Enu_TypeStructure.Bridge)
        Dim ModuleA As Double = Pont.GetImpact(Enu_TypeImpact.GWP2, Enu_Phase.ModuleA)
        Pont.mBrSteelProfiles = 2 * Pont.mBrSteelProfiles

        Assert.True(ModuleA > 0)
        Assert.True(Pont.GetImpact(Enu_TypeImpact.GWP2, Enu_Phase.ModuleA) > ModuleA)
        Assert.True(Pont.GetImpact(Enu_TypeImpact.GWP2, Enu_Phase.ModuleD) < 0)

        ' Without steel profiles or other sections, their lines of module A are 0.
        Pont.mBrSteelProfiles = 0
        Pont.mBrSteelOSections = 0
        ' Called for its effect of filling ResBrModuleA; the returned total is not needed.
        Pont.GetImpact(Enu_TypeImpact.GWP2, Enu_Phase.ModuleA)
        Assert.Equal(0.0, Pont.ListImpact(Enu_TypeImpact.GWP2).ResBrModuleA.SteelProfiles)
        Assert.Equal(0.0, Pont.ListImpact(Enu_TypeImpact.GWP2).ResBrModuleA.SteelOtherSections)
    End Sub

    <Theory>
    <InlineData(Enu_TypeStructure.Building)>
    <InlineData(Enu_TypeStructure.Bridge)>
    Public Sub LesTotauxAjoutentLeursModules(ByVal Type As Enu_TypeStructure)
        Dim MaStructure As Cls_Structure = Structure_(Type)
        For Each TypeImpact As Enu_TypeImpact In {Enu_TypeImpact.GWP2, Enu_TypeImpact.AP, Enu_TypeImpact.NON_REN_PED}
            Dim A As Double = MaStructure.GetImpact(TypeImpact, Enu_Phase.ModuleA)
            Dim B As Double = MaStructure.GetImpact(TypeImpact, Enu_Phase.ModuleB)
            Dim C As Double = MaStructure.GetImpact(TypeImpact, Enu_Phase.ModuleC)
            Dim D As Double = MaStructure.GetImpact(TypeImpact, Enu_Phase.ModuleD)

            ' Compared to 9 decimals. For example, A = 10, B = 2, C = 3 and D = −4 must give 15
            ' for A to C and 11 for A to D.
            Assert.Equal(A + B + C, MaStructure.GetImpact(TypeImpact, Enu_Phase.TotalAtoC), 9)
            Assert.Equal(A + B + C + D, MaStructure.GetImpact(TypeImpact, Enu_Phase.TotalAtoD), 9)
        Next
    End Sub

    <Fact>
    Public Sub LesDonneesCopieesSontLesChiffresDuTableau()
        Dim F As Frm_Main = Fenetre()
        ' The copied buffer is split on line feeds into rows, each with tab-separated cells.
        Dim Lignes() As String = CStr(Programme.Methode("Frm_Main", "GetResultsInBufferNew").Invoke(F, Nothing)).Split(CChar(vbLf))
        Dim Combo As ComboBox = CType(Champ(F, "_lst_type_ComboBox"), ComboBox)
        ' The table on screen draws its category rows from these impacts.
        Dim Impacts(1) As Dictionary(Of Enu_TypeImpact, Dictionary(Of Enu_Phase, Dictionary(Of Enu_CategorieAffichage, Double)))
        Dim Phases As New List(Of Enu_Phase)
        Dim Categories(5) As List(Of Enu_CategorieAffichage)
        For i As Integer = 0 To 5
            ' Each list is created beforehand, because the call is given the array and fills the
            ' lists it holds.
            Categories(i) = New List(Of Enu_CategorieAffichage)
        Next
        DRATATIA.Mod_Dessins.InitialiseImpactAffichage(Impacts, Phases, Categories)
        ' The combo index plus 2 gives the impact type, and the value is taken for the first
        ' solution, first phase and first category. For example, index 0 reads impact type 2.
        Dim Valeur As Double = Impacts(0)(Combo.SelectedIndex + 2)(Phases(0))(Categories(0)(0))

        ' Two heading rows as on screen, the impact and its unit, then one row per category.
        Assert.Equal(vbTab & Combo.SelectedItem.ToString & vbTab, Lignes(0))
        Assert.Equal(vbTab & "(" & tabUnit(Combo.SelectedIndex) & ")" & vbTab, Lignes(1))
        ' The unit type is the combo index plus 13. The value must match the second cell of the
        ' first category row.
        Assert.Equal(GetStringInUnit(Valeur, Combo.SelectedIndex + 13, False, False), Lignes(2).Split(CChar(vbTab))(1))
        ' The collection check: no row may consist only of two tabs, which would be a row of empty
        ' cells.
        Assert.DoesNotContain(vbTab & vbTab, Lignes)
    End Sub

    <Fact>
    Public Sub UneSaisieVideUnMotOuHorsLimitesEstRefuseeAvecSonMessage()
        Dim F As Frm_Main = Fenetre()
        Dim Poutres As TextBox = CType(Champ(F, "_txt_StructureSteelBeamsA"), TextBox)
        Dim Info As TextBox = CType(Champ(F, "_txt_Info"), TextBox)
        ' The entry writes to the window's own structures, not to tabStructures, so this first
        ' local one is the one read and restored.
        Dim Locale As Cls_Structure = CType(Champ(F, "MyStructures"), Cls_Structure())(0)
        Dim Avant As Double = Locale.mSteelBeam
        Try
            Poutres.Text = "12"
            Assert.Equal(12, Locale.mSteelBeam)

            Poutres.Text = "-5"
            ' The messages are in English because the start set the language to "EN".
            Assert.StartsWith("The value must be greater than 0", Info.Text)
            Poutres.Text = "abc"
            Assert.Equal("Please enter a number", Info.Text)
            Poutres.Text = ""
            Assert.Equal("Please enter a value", Info.Text)
            ' Refused entries keep the last accepted value of 12.
            Assert.Equal(12, Locale.mSteelBeam)
        Finally
            Locale.mSteelBeam = Avant
        End Try
    End Sub

End Class
