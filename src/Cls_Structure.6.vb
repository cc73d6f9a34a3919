' Computes bridge life-cycle impact results per module and writes building impact results to a
' delimited text file. Each module D function handles one end-of-life scenario: it fills every
' field of Impact.ResBrModuleD and returns that module's total. GetImpactBridgeModuleAtoD then
' adds modules A, C and D field by field into ResBrTotalAtoD, so the chosen D scenario function
' has to run first, or the sum uses whatever D already holds. GetImpactBridgeModuleAtoC adds only
' A and C into ResBrTotalAtoC. SaveFile takes a Class_Impact from ListImpact by type and writes
' the building module fields (ResModuleA, C and D), not the bridge ones.
Imports System.Drawing

Partial Public Class Cls_Structure
    'Propriétés du projet
#Region "Masses for primary weight 'main or structural components' "
    'New variables to calculate primary weight 'structural' of elements.
#End Region

    ''' <summary>
    ''' Writes the sum of modules A and C into ResBrTotalAtoC and returns its Total. Total is the
    ''' sum of the two stored module Totals, not of the summed categories, so it agrees with them
    ''' only if each module's Total already matches its own categories. For example, A Total 120 and
    ''' C Total 30 give 150. Modules A and C must be filled before this call.
    ''' </summary>
    Private Function GetImpactBridgeModuleAtoC(Impact As Class_Impact) As Double
        Impact.ResBrTotalAtoC.ConcreteStructure = Impact.ResBrModuleA.ConcreteStructure + Impact.ResBrModuleC.ConcreteStructure
        Impact.ResBrTotalAtoC.SteelReinforcement = Impact.ResBrModuleA.SteelReinforcement + Impact.ResBrModuleC.SteelReinforcement
        Impact.ResBrTotalAtoC.SteelProfiles = Impact.ResBrModuleA.SteelProfiles + Impact.ResBrModuleC.SteelProfiles
        Impact.ResBrTotalAtoC.SteelOtherSections = Impact.ResBrModuleA.SteelOtherSections + Impact.ResBrModuleC.SteelOtherSections
        Impact.ResBrTotalAtoC.SteelOtherRebars = Impact.ResBrModuleA.SteelOtherRebars + Impact.ResBrModuleC.SteelOtherRebars
        Impact.ResBrTotalAtoC.SteelStuds = Impact.ResBrModuleA.SteelStuds + Impact.ResBrModuleC.SteelStuds
        Impact.ResBrTotalAtoC.SteelPlates = Impact.ResBrModuleA.SteelPlates + Impact.ResBrModuleC.SteelPlates
        Impact.ResBrTotalAtoC.Transport = Impact.ResBrModuleA.Transport + Impact.ResBrModuleC.Transport
        Impact.ResBrTotalAtoC.Total = Impact.ResBrModuleA.Total + Impact.ResBrModuleC.Total
        Dim total As Double = Impact.ResBrTotalAtoC.Total
        Return total
    End Function

    ''' <summary>
    ''' Same field-by-field sum as GetImpactBridgeModuleAtoC, with module D added. D holds the
    ''' result of whichever scenario function wrote it last. For example, A 120, C 30 and D -40 give
    ''' a Total of 110.
    ''' </summary>
    Private Function GetImpactBridgeModuleAtoD(Impact As Class_Impact) As Double
        Impact.ResBrTotalAtoD.ConcreteStructure = Impact.ResBrModuleA.ConcreteStructure + Impact.ResBrModuleC.ConcreteStructure + Impact.ResBrModuleD.ConcreteStructure
        Impact.ResBrTotalAtoD.SteelReinforcement = Impact.ResBrModuleA.SteelReinforcement + Impact.ResBrModuleC.SteelReinforcement + Impact.ResBrModuleD.SteelReinforcement
        Impact.ResBrTotalAtoD.SteelProfiles = Impact.ResBrModuleA.SteelProfiles + Impact.ResBrModuleC.SteelProfiles + Impact.ResBrModuleD.SteelProfiles
        Impact.ResBrTotalAtoD.SteelOtherSections = Impact.ResBrModuleA.SteelOtherSections + Impact.ResBrModuleC.SteelOtherSections + Impact.ResBrModuleD.SteelOtherSections
        Impact.ResBrTotalAtoD.SteelOtherRebars = Impact.ResBrModuleA.SteelOtherRebars + Impact.ResBrModuleC.SteelOtherRebars + Impact.ResBrModuleD.SteelOtherRebars
        Impact.ResBrTotalAtoD.SteelStuds = Impact.ResBrModuleA.SteelStuds + Impact.ResBrModuleC.SteelStuds + Impact.ResBrModuleD.SteelStuds
        Impact.ResBrTotalAtoD.SteelPlates = Impact.ResBrModuleA.SteelPlates + Impact.ResBrModuleC.SteelPlates + Impact.ResBrModuleD.SteelPlates
        Impact.ResBrTotalAtoD.Transport = Impact.ResBrModuleA.Transport + Impact.ResBrModuleC.Transport + Impact.ResBrModuleD.Transport
        Impact.ResBrTotalAtoD.Total = Impact.ResBrModuleA.Total + Impact.ResBrModuleC.Total + Impact.ResBrModuleD.Total
        Dim total As Double = Impact.ResBrTotalAtoD.Total
        Return total
    End Function

    ''' <summary>
    ''' In the reuse scenario only profiles and other sections get values, and both use the same
    ''' ReuseSteelBrProfiles factor. For example, a factor of 0.5 with masses of 10 and 4 gives 5 +
    ''' 2 = 7.
    ''' </summary>
    Private Function GetImpactBridgeModuleD_COMP_REUSE(Impact As Class_Impact) As Double
        Dim reuseOSections As Double = ReuseSteelBrProfiles * mBrSteelOSections
        Dim reuseProfiles As Double = ReuseSteelBrProfiles * mBrSteelProfiles
        Dim total As Double = reuseProfiles + reuseOSections
        ' Every other field is set to zero so that no value from an earlier scenario stays in
        ' module D.
        Impact.ResBrModuleD.ConcreteStructure = 0
        Impact.ResBrModuleD.SteelReinforcement = 0
        Impact.ResBrModuleD.SteelProfiles = reuseProfiles
        Impact.ResBrModuleD.SteelOtherSections = reuseOSections
        Impact.ResBrModuleD.SteelOtherRebars = 0
        Impact.ResBrModuleD.SteelStuds = 0
        Impact.ResBrModuleD.SteelPlates = 0
        Impact.ResBrModuleD.Transport = 0
        Impact.ResBrModuleD.Total = total
        Return total
    End Function

    Private Function GetImpactBridgeModuleD_MAT_RECYCL(Impact As Class_Impact) As Double
        Dim plates, oRebars As Double
        ' Each steel term is the end-of-life factor minus the matching scrap input, times the
        ' mass. For example, a factor of 0.9, a scrap input of 0.2 and a mass of 100 give 70. If
        ' the scrap input is larger than the factor, the term is negative.
        Dim oSections As Double = (EolSteelBrOSections - Impact.parametre.RERSteelSectionsScrapInput) * mBrSteelOSections
        ' Other rebars, concrete armatures and studs all subtract GLOSteelRebarScrapInput.
        ' Sections and profiles subtract RERSteelSectionsScrapInput, and plates subtract
        ' RERSteelPlateScrapInput.
        oRebars = (EolSteelBrORebars - Impact.parametre.GLOSteelRebarScrapInput) * mBrSteelORebar
        Dim profiles As Double
        Dim armatures As Double = (EolConcreteBrArmatures - Impact.parametre.GLOSteelRebarScrapInput) * mConcreteArmatures
        profiles = (EolSteelBrProfiles - Impact.parametre.RERSteelSectionsScrapInput) * mBrSteelProfiles
        Dim studs As Double = (EolSteelBrStuds - Impact.parametre.GLOSteelRebarScrapInput) * mBrSteelStuds
        plates = (EolSteelBrPlates - Impact.parametre.RERSteelPlateScrapInput) * mBrSteelEndPlates
        ' Concrete and transport add nothing to this scenario's total.
        Dim total As Double = oSections + oRebars + armatures + profiles + studs + plates
        ' Concrete structure and transport are set to zero, and the steel fields take the computed
        ' terms, so module D matches the returned total.
        Impact.ResBrModuleD.ConcreteStructure = 0
        Impact.ResBrModuleD.SteelReinforcement = armatures
        Impact.ResBrModuleD.SteelProfiles = profiles
        Impact.ResBrModuleD.SteelOtherSections = oSections
        Impact.ResBrModuleD.SteelOtherRebars = oRebars
        Impact.ResBrModuleD.SteelStuds = studs
        Impact.ResBrModuleD.SteelPlates = plates
        Impact.ResBrModuleD.Transport = 0
        Impact.ResBrModuleD.Total = total
        Return total
    End Function

    ''' <summary>
    ''' This scenario gives no module D impact. All fields are still zeroed so that a later A-to-D
    ''' sum does not pick up an earlier scenario's values.
    ''' </summary>
    Private Function GetImpactBridgeModuleD_MAT_ENRG(Impact As Class_Impact) As Double
        Dim total As Double = 0
        Impact.ResBrModuleD.ConcreteStructure = 0
        Impact.ResBrModuleD.SteelReinforcement = 0
        Impact.ResBrModuleD.SteelProfiles = 0
        Impact.ResBrModuleD.SteelOtherSections = 0
        Impact.ResBrModuleD.SteelOtherRebars = 0
        Impact.ResBrModuleD.SteelStuds = 0
        Impact.ResBrModuleD.SteelPlates = 0
        Impact.ResBrModuleD.Transport = 0
        Impact.ResBrModuleD.Total = total
        Return total
    End Function

    ''' <summary>
    ''' Like GetImpactBridgeModuleD_MAT_ENRG, this sets all of module D to zero and returns 0, which
    ''' clears any earlier scenario before the A-to-D total is taken.
    ''' </summary>
    Private Function GetImpactBridgeModuleD_EXP_ENERG(Impact As Class_Impact) As Double
        Dim total As Double = 0
        Impact.ResBrModuleD.ConcreteStructure = 0
        Impact.ResBrModuleD.SteelReinforcement = 0
        Impact.ResBrModuleD.SteelProfiles = 0
        Impact.ResBrModuleD.SteelOtherSections = 0
        Impact.ResBrModuleD.SteelOtherRebars = 0
        Impact.ResBrModuleD.SteelStuds = 0
        Impact.ResBrModuleD.SteelPlates = 0
        Impact.ResBrModuleD.Transport = 0
        Impact.ResBrModuleD.Total = total
        Return total
    End Function

    ''' <summary>
    ''' With Append True, a new block is added after the file's existing contents; with False, the
    ''' file is overwritten. Text is written as UTF-8.
    ''' </summary>
    Public Sub SaveFile(NomFichier As String, Type As Enu_TypeImpact, Append As Boolean)
        Dim impact As Class_Impact
        Dim writer As New System.IO.StreamWriter(NomFichier, Append, System.Text.Encoding.UTF8)
        ' The impact selected by Type supplies every value written below.
        impact = ListImpact(Type)
        Try
            writer.WriteLine()
            ' Each block is a blank line, the type name and another blank line, then one line per
            ' category: the category name followed by its module A, C and D values, each preceded
            ' by My.Settings.Separateur.
            writer.WriteLine(Type.ToString())
            writer.WriteLine()
            ' Numbers are formatted with Double.ToString, which follows the current culture.
            writer.WriteLine("ConcreteFloors" & My.Settings.Separateur & impact.ResModuleA.ConcreteFloors.ToString() & My.Settings.Separateur & impact.ResModuleC.ConcreteFloors.ToString() & My.Settings.Separateur & impact.ResModuleD.ConcreteFloors.ToString())
            writer.WriteLine("SteelSheets" & My.Settings.Separateur & impact.ResModuleA.SteelSheets.ToString() & My.Settings.Separateur & impact.ResModuleC.SteelSheets.ToString() & My.Settings.Separateur & impact.ResModuleD.SteelSheets.ToString())
            writer.WriteLine("ConcreteStructure" & My.Settings.Separateur & impact.ResModuleA.ConcreteStructure.ToString() & My.Settings.Separateur & impact.ResModuleC.ConcreteStructure.ToString() & My.Settings.Separateur & impact.ResModuleD.ConcreteStructure.ToString())
            writer.WriteLine("SteelReinforcement" & My.Settings.Separateur & impact.ResModuleA.SteelReinforcement.ToString() & My.Settings.Separateur & impact.ResModuleC.SteelReinforcement.ToString() & My.Settings.Separateur & impact.ResModuleD.SteelReinforcement.ToString())
            writer.WriteLine("SteelBeams" & My.Settings.Separateur & impact.ResModuleA.SteelBeams.ToString() & My.Settings.Separateur & impact.ResModuleC.SteelBeams.ToString() & My.Settings.Separateur & impact.ResModuleD.SteelBeams.ToString())
            writer.WriteLine("SteelColumns" & My.Settings.Separateur & impact.ResModuleA.SteelColumns.ToString() & My.Settings.Separateur & impact.ResModuleC.SteelColumns.ToString() & My.Settings.Separateur & impact.ResModuleD.SteelColumns.ToString())
            writer.WriteLine("SteelStudsBolts" & My.Settings.Separateur & impact.ResModuleA.SteelStudsBolts.ToString() & My.Settings.Separateur & impact.ResModuleC.SteelStudsBolts.ToString() & My.Settings.Separateur & impact.ResModuleD.SteelStudsBolts.ToString())
            writer.WriteLine("PlateConnections" & My.Settings.Separateur & impact.ResModuleA.PlateConnections.ToString() & My.Settings.Separateur & impact.ResModuleC.PlateConnections.ToString() & My.Settings.Separateur & impact.ResModuleD.PlateConnections.ToString())
            writer.WriteLine("WoodBeams" & My.Settings.Separateur & impact.ResModuleA.WoodBeams.ToString() & My.Settings.Separateur & impact.ResModuleC.WoodBeams.ToString() & My.Settings.Separateur & impact.ResModuleD.WoodBeams.ToString())
            writer.WriteLine("WoodColumns" & My.Settings.Separateur & impact.ResModuleA.WoodColumns.ToString() & My.Settings.Separateur & impact.ResModuleC.WoodColumns.ToString() & My.Settings.Separateur & impact.ResModuleD.WoodColumns.ToString())
            writer.WriteLine("Transport" & My.Settings.Separateur & impact.ResModuleA.Transport.ToString() & My.Settings.Separateur & impact.ResModuleC.Transport.ToString() & My.Settings.Separateur & impact.ResModuleD.Transport.ToString())
            ' The Total line shows each module's stored Total, not a sum recomputed from the lines
            ' above.
            writer.WriteLine("Total" & My.Settings.Separateur & impact.ResModuleA.Total.ToString() & My.Settings.Separateur & impact.ResModuleC.Total.ToString() & My.Settings.Separateur & impact.ResModuleD.Total.ToString())
            ' The closing blank line, together with the leading one, separates blocks when several
            ' types are appended to the same file.
            writer.WriteLine()
        Finally
            ' Closing in Finally flushes and releases the file even if a write throws.
            writer.Close()
        End Try
    End Sub
End Class
