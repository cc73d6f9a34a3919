' Event handlers for the options form's numeric text boxes. Each TextChanged handler validates the
' typed text with ValideSaisieTextBoxForm and colors the box with ColorOK or ColorError. On
' success it converts the value from the current display unit, or from a percentage, into the
' stored form and writes it into MyConstLoc or StructureLocale. Every handler first returns while
' lBuild is True, so text placed in the boxes while the form is being filled is not parsed back
' into the constants. The shared handlers pick their target field by comparing sender.name with
' each wired control's Name, and they read the unit factors from tables indexed by the current
' unit selections.
Imports VB = Microsoft.VisualBasic
Imports VBF = Microsoft.VisualBasic.FileIO.FileSystem
Imports Microsoft.VisualBasic.Information
Imports Microsoft.VisualBasic.Strings

Imports System.Convert
Imports Microsoft.VisualBasic.ApplicationServices


Partial Public Class Frm_OptionsParametres
    Inherits Form

    ''' <summary>
    ''' Validates the mixer capacity box on every edit. The typed value is in the display length
    ''' unit cubed, so before storing it in MyConstLoc.MixerCapacity the handler multiplies it back
    ''' by kUnitLongueur(indUnitLongueur)^3.
    ''' </summary>
    Private Sub txt_MixerCapacity_TextChanged(sender As System.Object, e As System.EventArgs) Handles txt_MixerCapacity.TextChanged
        '-------------------------------------------------------------------------------
        '* Chargement
        '-------------------------------------------------------------------------------
        '* Variables locales

        '------
        Dim lVal As Double
        ' lErr is zero only when the validator accepts the text, and lVal is filled by that call
        ' with the parsed number in display units. The bound passed as 1/k^3 is the display value
        ' that becomes exactly 1 after the conversion below: with a factor of 2 it is 0.125, and
        ' 0.125*8 = 1.
        Dim lErr As ValRet

        '------

        '-------------------------------------------------------------------------------
        '* Initialisation
        '-------------------------------------------------------------------------------
        If lBuild = True Then

            ' lBuild is set while the form fills its boxes. Returning here stops those text writes
            ' from being re-validated and written back over the constants.
            Exit Sub
        End If
        '-------------------------------------------------------------------------------
        '* Traitement
        '-------------------------------------------------------------------------------

        '1) Validation de la saisie utilisateur
        '--------------------------------------
        lErr = ValideSaisieTextBoxForm(sender.name, sender.text, False, True, (1 / (kUnitLongueur(indUnitLongueur) ^ 3)), False, 0, 3, 2, " ", lVal, True)

        'Mise à jour des constantes
        If lErr <> 0 Then 'Couleur si validé
            ' When the input is rejected, only the color changes. MixerCapacity keeps its last
            ' accepted value, so a half-typed number never reaches the stored constants.
            sender.ForeColor = ColorError
        Else
            ' sender is declared as Object, so name, ForeColor and forecolor are resolved by late
            ' binding at run time. Late-bound member names are case-insensitive in VB, which is
            ' why both spellings reach the same property.
            sender.forecolor = ColorOK
            ' Converts back to the stored unit: with a factor of 2, a typed 5 is stored as 5*2^3 =
            ' 40. The factor is read on each edit, so it follows whichever length unit is selected
            ' at that moment.
            MyConstLoc.MixerCapacity = lVal * (kUnitLongueur(indUnitLongueur) ^ 3)
        End If

    End Sub

    ''' <summary>
    ''' Validates the train power box. No unit table is involved: the stored value is the typed
    ''' number itself, and the " GJ" suffix passed to the validator is fixed text.
    ''' </summary>
    Private Sub txt_TrainRequiredPower_TextChanged(sender As System.Object, e As System.EventArgs) Handles txt_TrainRequiredPower.TextChanged
        '-------------------------------------------------------------------------------
        '* Chargement
        '-------------------------------------------------------------------------------
        '* Variables locales

        '------
        Dim lVal As Double
        ' As in the mixer handler, zero means the text was accepted and lVal then holds the parsed
        ' value.
        Dim lErr As ValRet

        '------

        '-------------------------------------------------------------------------------
        '* Initialisation
        '-------------------------------------------------------------------------------
        If lBuild = True Then

            ' The same construction guard as the other handlers.
            Exit Sub
        End If
        '-------------------------------------------------------------------------------
        '* Traitement
        '-------------------------------------------------------------------------------

        '1) Validation de la saisie utilisateur
        '--------------------------------------
        lErr = ValideSaisieTextBoxForm(sender.name, sender.text, False, True, 0, False, 0, 4, 8, " GJ", lVal, True)

        'Mise à jour des constantes
        If lErr <> 0 Then 'Couleur si validé
            ' A rejected entry leaves TrainRequiredPower at its previous value.
            sender.ForeColor = ColorError
        Else
            sender.forecolor = ColorOK
            ' Stored without scaling: a typed 12.5 is saved as 12.5.
            MyConstLoc.TrainRequiredPower = lVal
        End If

    End Sub


    ''' <summary>
    ''' Shared handler for ten rate boxes shown as percentages. Every box is checked against the
    ''' same 0 to 100 range and stored as a fraction, and sender.name selects which MyConstLoc field
    ''' receives the result.
    ''' </summary>
    Private Sub ChangedRate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_RecycleRateSections.TextChanged, txt_RecycleRateRebar.TextChanged, txt_RecycleRateHotDip.TextChanged, txt_RecycleRateEndPlates.TextChanged, txt_ScrapRateEndPlates.TextChanged, txt_ScrapRateRebar.TextChanged, txt_ScrapRateHotDip.TextChanged, txt_ScrapRateSections.TextChanged, txt_ConcreteValorisation.TextChanged, txt_ProfilesLossRate.TextChanged

        '-------------------------------------------------------------------------------
        '* Initialisation
        '-------------------------------------------------------------------------------
        If lBuild = True Then

            Exit Sub
        End If

        '-------------------------------------------------------------------------------
        '* Chargement
        '-------------------------------------------------------------------------------

        '* Variables locales

        '------
        Dim lRate = 1 / 100
        ' lRate, set just above, is 0.01. The bounds passed to the validator, 0/lRate and 1/lRate,
        ' therefore evaluate to 0 and 100, the percent scale the user sees next to the " %"
        ' suffix.
        Dim lVal As Double
        Dim lErr As ValRet

        '------

        '-------------------------------------------------------------------------------
        '* Traitement
        '-------------------------------------------------------------------------------

        '1) Validation de la saisie utilisateur
        '--------------------------------------
        lErr = ValideSaisieTextBoxForm(sender.name, sender.text, False, True, (0 / lRate), True, (1 / lRate), 3, 2, " %", lVal, True)

        'Mise à jour des constantes
        If lErr <> 0 Then 'Couleur si validé
            ' Invalid text changes no rate; the red color is the only feedback.
            sender.ForeColor = ColorError
        Else
            sender.forecolor = ColorOK
            ' Each Case compares the sender's name with a control's Name, so the dispatch relies
            ' on the designer names being distinct. Every box listed in the Handles clause has its
            ' own Case, so each accepted edit writes exactly one field.
            Select Case sender.name

                Case txt_RecycleRateEndPlates.Name
                    ' A typed 35 is stored as 35*0.01 = 0.35.
                    MyConstLoc.RecyclingRate(Cls_Constantes.Enu_TypElements.EndPlates) = lVal * lRate
                Case txt_RecycleRateHotDip.Name
                    MyConstLoc.RecyclingRate(Cls_Constantes.Enu_TypElements.HotDipGalva) = lVal * lRate
                Case txt_RecycleRateRebar.Name
                    MyConstLoc.RecyclingRate(Cls_Constantes.Enu_TypElements.Rebar) = lVal * lRate
                Case txt_RecycleRateSections.Name
                    MyConstLoc.RecyclingRate(Cls_Constantes.Enu_TypElements.Sections) = lVal * lRate
                Case txt_ScrapRateEndPlates.Name
                    ' Scrap rates use the same Enu_TypElements indices as the recycling rates but
                    ' are written to the separate ScrapRate array.
                    MyConstLoc.ScrapRate(Cls_Constantes.Enu_TypElements.EndPlates) = lVal * lRate
                Case txt_ScrapRateHotDip.Name
                    MyConstLoc.ScrapRate(Cls_Constantes.Enu_TypElements.HotDipGalva) = lVal * lRate
                Case txt_ScrapRateRebar.Name
                    MyConstLoc.ScrapRate(Cls_Constantes.Enu_TypElements.Rebar) = lVal * lRate
                Case txt_ScrapRateSections.Name
                    MyConstLoc.ScrapRate(Cls_Constantes.Enu_TypElements.Sections) = lVal * lRate
                Case txt_ProfilesLossRate.Name
                    ' A single value rather than a per-element array, with the same
                    ' percent-to-fraction conversion.
                    MyConstLoc.ProfilsLossRate = lVal * lRate
                Case txt_ConcreteValorisation.Name
                    ' A typed 100, the upper bound, is stored as 1.
                    MyConstLoc.RatioEOLValorisationBeton = lVal * lRate
            End Select

        End If

    End Sub

    ''' <summary>
    ''' Shared handler for sixteen global-warming impact-factor boxes. Each value is entered in the
    ''' selected GWP unit per selected mass unit, multiplied by lfact, and stored in the GWP row of
    ''' MyConstLoc.ImpactFactors; sender.name chooses the entry.
    ''' </summary>
    Private Sub ChangedImpactFactorsGWP(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_ProductionSteelSectionGWP.TextChanged, txt_ProductionSteelHotDipGWP.TextChanged, txt_ProductionSteelPlatesGWP.TextChanged, txt_ProductionSteelRebarGWP.TextChanged, txt_IFProductionElectricPowerGWP.TextChanged, txt_IFDieselProductionGWP.TextChanged, txt_IFTranportAverageGWP.TextChanged, txt_IFDieselCombustionGWP.TextChanged, txt_IF_EOLScrapGWP.TextChanged, txt_IFConcreteSortLandGWP.TextChanged, txt_IFConcreteSortingGWP.TextChanged, txt_IFConcreteValorisationGWP.TextChanged, txt_IFConcreteDirectLandGWP.TextChanged, txt_IF_EOLScrapWorldGWP.TextChanged, txt_IFSteelDementGWP.TextChanged, txt_IFConcreteSanitaryGWP.TextChanged

        '-------------------------------------------------------------------------------
        '* Initialisation
        '-------------------------------------------------------------------------------
        If lBuild = True Then

            ' Leaving here during form construction also skips the lfact computation below.
            Exit Sub
        End If

        '-------------------------------------------------------------------------------
        '* Chargement
        '-------------------------------------------------------------------------------

        '* Constantes

        '------
        Dim lfact = (kUnitGWP(indUnitGWP) / kUnitMasse(indUnitMasse))

        '------

        '* Variables locales

        '------
        Dim lVal As Double
        ' lfact, computed just above, is kUnitGWP(indUnitGWP)/kUnitMasse(indUnitMasse). It is
        ' recomputed on every edit, so it tracks both current unit choices. The scale and digit
        ' counts passed to the validator are also looked up with indUnitGWP, so the accepted
        ' precision changes with the selected unit.
        Dim lErr As ValRet

        '------

        '-------------------------------------------------------------------------------
        '* Traitement
        '-------------------------------------------------------------------------------

        '1) Validation de la saisie utilisateur
        '--------------------------------------
        lErr = ValideSaisieTextBoxForm(sender.name, sender.text, False, True, (0 / lfact), False, 0, ScalUnitGWP(indUnitGWP), DigitUnitGWP(indUnitGWP), " " + tabUnitMasse(indUnitGWP) + "/t", lVal, True)

        'Mise à jour des constantes
        If lErr <> 0 Then 'Couleur si validé
            ' A rejected entry leaves the stored GWP factor unchanged.
            sender.ForeColor = ColorError
        Else
            sender.forecolor = ColorOK
            ' ImpactFactors is indexed first by impact type, always Enu_TypeImpact.GWP in this
            ' handler, and then by the Enu_ValueImpact entry for the edited box.
            Select Case sender.name
                Case txt_ProductionSteelSectionGWP.Name
                    ' Worked case: with a GWP factor of 1000 and a mass factor of 1, lfact is
                    ' 1000, so a typed 2 is stored as 2000.
                    MyConstLoc.ImpactFactors(Enu_TypeImpact.GWP)(Enu_ValueImpact.ProdSteelSections) = lVal * lfact
                Case txt_ProductionSteelHotDipGWP.Name
                    MyConstLoc.ImpactFactors(Enu_TypeImpact.GWP)(Enu_ValueImpact.ProdSteelHotDip) = lVal * lfact
                Case txt_ProductionSteelRebarGWP.Name
                    MyConstLoc.ImpactFactors(Enu_TypeImpact.GWP)(Enu_ValueImpact.ProdSteelRebar) = lVal * lfact
                Case txt_ProductionSteelPlatesGWP.Name
                    MyConstLoc.ImpactFactors(Enu_TypeImpact.GWP)(Enu_ValueImpact.ProdSteelPlates) = lVal * lfact

                Case txt_IFProductionElectricPowerGWP.Name
                    ' Electric power, transport and the two diesel entries go through the same
                    ' lfact as the steel production factors.
                    MyConstLoc.ImpactFactors(Enu_TypeImpact.GWP)(Enu_ValueImpact.ElectricPowerUnit) = lVal * lfact
                Case txt_IFTranportAverageGWP.Name
                    MyConstLoc.ImpactFactors(Enu_TypeImpact.GWP)(Enu_ValueImpact.AverageTransportAcier) = lVal * lfact
                Case txt_IFDieselProductionGWP.Name
                    MyConstLoc.ImpactFactors(Enu_TypeImpact.GWP)(Enu_ValueImpact.DieselProduction) = lVal * lfact
                Case txt_IFDieselCombustionGWP.Name
                    MyConstLoc.ImpactFactors(Enu_TypeImpact.GWP)(Enu_ValueImpact.DieselCombustion) = lVal * lfact

                Case txt_IF_EOLScrapGWP.Name
                    ' The Europe and World scrap entries are separate indices, each fed by its own
                    ' box.
                    MyConstLoc.ImpactFactors(Enu_TypeImpact.GWP)(Enu_ValueImpact.EOLScrapEurope) = lVal * lfact
                Case txt_IF_EOLScrapWorldGWP.Name
                    MyConstLoc.ImpactFactors(Enu_TypeImpact.GWP)(Enu_ValueImpact.EOLScrapWorld) = lVal * lfact
                Case txt_IFSteelDementGWP.Name
                    MyConstLoc.ImpactFactors(Enu_TypeImpact.GWP)(Enu_ValueImpact.EOLSteelDemolition) = lVal * lfact
                Case txt_IFConcreteValorisationGWP.Name
                    ' The operands are in the opposite order to the cases above, but the product
                    ' is the same.
                    MyConstLoc.ImpactFactors(Enu_TypeImpact.GWP)(Enu_ValueImpact.EOLConcreteValorisation) = lfact * lVal
                Case txt_IFConcreteSortingGWP.Name
                    MyConstLoc.ImpactFactors(Enu_TypeImpact.GWP)(Enu_ValueImpact.EOLConcreteSorting) = lfact * lVal
                Case txt_IFConcreteSortLandGWP.Name
                    MyConstLoc.ImpactFactors(Enu_TypeImpact.GWP)(Enu_ValueImpact.EOLConcreteSortedDisposed) = lfact * lVal
                Case txt_IFConcreteDirectLandGWP.Name
                    MyConstLoc.ImpactFactors(Enu_TypeImpact.GWP)(Enu_ValueImpact.EOLConcreteDirectDisposal) = lfact * lVal
                Case txt_IFConcreteSanitaryGWP.Name
                    ' This is the last of the sixteen cases, one for each box in the Handles
                    ' clause.
                    MyConstLoc.ImpactFactors(Enu_TypeImpact.GWP)(Enu_ValueImpact.EOLConcreteSanitaryLandfill) = lfact * lVal

            End Select

        End If

    End Sub

    ''' <summary>
    ''' PEC counterpart of ChangedImpactFactorsGWP. It follows the same validation and storage path,
    ''' builds lfact from kUnitPEC(indUnitPEC), and writes to the PEC row. It handles fifteen boxes
    ''' and has no DieselCombustion case, so that PEC entry is never written here.
    ''' </summary>
    Private Sub ChangedImpactFactorsPEC(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_ProductionSteelSectionPEC.TextChanged, txt_ProductionSteelHotDipPEC.TextChanged, txt_ProductionSteelPlatesPEC.TextChanged, txt_ProductionSteelRebarPEC.TextChanged, txt_IFProductionElectricPowerPEC.TextChanged, txt_IFDieselProductionPEC.TextChanged, txt_IFTranportAveragePEC.TextChanged, txt_IF_EOLScrapPEC.TextChanged, txt_IFConcreteSortLandPEC.TextChanged, txt_IFConcreteSortingPEC.TextChanged, txt_IFConcreteValorisationPEC.TextChanged, txt_IFConcreteDirectLandPEC.TextChanged, txt_IF_EOLScrapWorldPEC.TextChanged, txt_IFSteelDementPEC.TextChanged, txt_IFConcreteSanitaryPEC.TextChanged

        '-------------------------------------------------------------------------------
        '* Initialisation
        '-------------------------------------------------------------------------------
        If lBuild = True Then

            ' The same guard keeps form construction from rewriting the PEC factors.
            Exit Sub
        End If

        '-------------------------------------------------------------------------------
        '* Chargement
        '-------------------------------------------------------------------------------

        '* Constantes

        '------
        Dim lfact = (kUnitPEC(indUnitPEC) / kUnitMasse(indUnitMasse))

        '------

        '* Variables locales

        '------
        Dim lVal As Double
        ' lfact above is kUnitPEC(indUnitPEC)/kUnitMasse(indUnitMasse). The scale and digit counts
        ' come from the PEC tables at indUnitPEC.
        Dim lErr As ValRet

        '------

        '-------------------------------------------------------------------------------
        '* Traitement
        '-------------------------------------------------------------------------------

        '1) Validation de la saisie utilisateur
        '--------------------------------------
        lErr = ValideSaisieTextBoxForm(sender.name, sender.text, False, True, (0 / lfact), False, 0, ScalUnitPEC(indUnitPEC), DigitUnitPEC(indUnitPEC), " " + tabUnitMasse(indUnitPEC) + "/t", lVal, True)

        'Mise à jour des constantes
        If lErr <> 0 Then 'Couleur si validé
            ' Invalid text keeps the previous PEC factor.
            sender.ForeColor = ColorError
        Else
            sender.forecolor = ColorOK
            ' Same two-level indexing as the GWP handler, with Enu_TypeImpact.PEC as the first
            ' index.
            Select Case sender.name
                Case txt_ProductionSteelSectionPEC.Name
                    ' With lfact equal to 0.5, a typed 40 is stored as 20.
                    MyConstLoc.ImpactFactors(Enu_TypeImpact.PEC)(Enu_ValueImpact.ProdSteelSections) = lVal * lfact
                Case txt_ProductionSteelHotDipPEC.Name
                    MyConstLoc.ImpactFactors(Enu_TypeImpact.PEC)(Enu_ValueImpact.ProdSteelHotDip) = lVal * lfact
                Case txt_ProductionSteelRebarPEC.Name
                    MyConstLoc.ImpactFactors(Enu_TypeImpact.PEC)(Enu_ValueImpact.ProdSteelRebar) = lVal * lfact
                Case txt_ProductionSteelPlatesPEC.Name
                    MyConstLoc.ImpactFactors(Enu_TypeImpact.PEC)(Enu_ValueImpact.ProdSteelPlates) = lVal * lfact
                Case txt_IFProductionElectricPowerPEC.Name
                    MyConstLoc.ImpactFactors(Enu_TypeImpact.PEC)(Enu_ValueImpact.ElectricPowerUnit) = lVal * lfact
                Case txt_IFTranportAveragePEC.Name
                    MyConstLoc.ImpactFactors(Enu_TypeImpact.PEC)(Enu_ValueImpact.AverageTransportAcier) = lVal * lfact
                Case txt_IFDieselProductionPEC.Name
                    MyConstLoc.ImpactFactors(Enu_TypeImpact.PEC)(Enu_ValueImpact.DieselProduction) = lVal * lfact

                Case txt_IF_EOLScrapPEC.Name
                    MyConstLoc.ImpactFactors(Enu_TypeImpact.PEC)(Enu_ValueImpact.EOLScrapEurope) = lVal * lfact
                Case txt_IF_EOLScrapWorldPEC.Name
                    MyConstLoc.ImpactFactors(Enu_TypeImpact.PEC)(Enu_ValueImpact.EOLScrapWorld) = lVal * lfact
                Case txt_IFSteelDementPEC.Name
                    MyConstLoc.ImpactFactors(Enu_TypeImpact.PEC)(Enu_ValueImpact.EOLSteelDemolition) = lVal * lfact
                Case txt_IFConcreteValorisationPEC.Name
                    ' The reversed operand order gives the same product as lVal * lfact.
                    MyConstLoc.ImpactFactors(Enu_TypeImpact.PEC)(Enu_ValueImpact.EOLConcreteValorisation) = lfact * lVal
                Case txt_IFConcreteSortingPEC.Name
                    MyConstLoc.ImpactFactors(Enu_TypeImpact.PEC)(Enu_ValueImpact.EOLConcreteSorting) = lfact * lVal
                Case txt_IFConcreteSortLandPEC.Name
                    MyConstLoc.ImpactFactors(Enu_TypeImpact.PEC)(Enu_ValueImpact.EOLConcreteSortedDisposed) = lfact * lVal
                Case txt_IFConcreteDirectLandPEC.Name
                    MyConstLoc.ImpactFactors(Enu_TypeImpact.PEC)(Enu_ValueImpact.EOLConcreteDirectDisposal) = lfact * lVal
                Case txt_IFConcreteSanitaryPEC.Name
                    MyConstLoc.ImpactFactors(Enu_TypeImpact.PEC)(Enu_ValueImpact.EOLConcreteSanitaryLandfill) = lfact * lVal

            End Select

        End If

    End Sub

    ''' <summary>
    ''' Shared handler for nineteen percentage boxes whose results go to StructureLocale rather than
    ''' MyConstLoc. The validation range and the divide-by-100 conversion are the same as in
    ''' ChangedRate.
    ''' </summary>
    Private Sub ChangedPourcentage(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Text_RatioSteelLosses.TextChanged, _
                                                                                                      Text_IncWood.TextChanged, _
                                                                                                      Text_ValStruc.TextChanged, _
                                                                                                      Text_ValFloors.TextChanged, _
                                                                                                      Text_RecyPlate.TextChanged, _
                                                                                                      Text_RecyStuds.TextChanged, _
                                                                                                      Text_ReuseBeam.TextChanged, _
                                                                                                      Text_RecyBeam.TextChanged, _
                                                                                                      Text_RecyDeck.TextChanged, _
                                                                                                      Text_RecyReinf.TextChanged, _
                                                                                                      Text_BrValStruc.TextChanged, _
                                                                                                      Text_BrRecyReinf.TextChanged, _
                                                                                                      Text_BrRecyORebars.TextChanged, _
                                                                                                      Text_BrRecyOSections.TextChanged, _
                                                                                                      Text_BrRecyPlate.TextChanged, _
                                                                                                      Text_BrRecyStuds.TextChanged, _
                                                                                                      Text_BrReuseProf.TextChanged, _
                                                                                                      Text_BrRecyProf.TextChanged, _
                                                                                                      Text_BrReuseOSections.TextChanged

        '-------------------------------------------------------------------------------
        '* Initialisation
        '-------------------------------------------------------------------------------
        If lBuild = True Then

            ' The guard comes before any local setup, as in the other shared handlers.
            Exit Sub
        End If

        '-------------------------------------------------------------------------------
        '* Chargement
        '-------------------------------------------------------------------------------

        '* Variables locales

        '------
        Dim lRate = 1 / 100
        ' lRate, declared just above, is 0.01, which again gives the validator bounds of 0 and
        ' 100.
        Dim lVal As Double
        Dim lErr As ValRet

        '------

        '-------------------------------------------------------------------------------
        '* Traitement
        '-------------------------------------------------------------------------------

        '1) Validation de la saisie utilisateur
        '--------------------------------------
        lErr = ValideSaisieTextBoxForm(sender.name, sender.text, False, True, (0 / lRate), True, (1 / lRate), 3, 2, " %", lVal, True)

        'Mise à jour des constantes
        If lErr <> 0 Then 'Couleur si validé
            ' A rejected entry leaves every StructureLocale field as it was.
            sender.ForeColor = ColorError
        Else
            sender.forecolor = ColorOK
            ' There are nineteen Cases, one for each control in the Handles clause, so each
            ' accepted edit updates exactly one StructureLocale field.
            Select Case sender.name

                Case Text_RatioSteelLosses.Name
                    ' A typed 12 is stored as 0.12.
                    StructureLocale.ratioSteelLosses = lVal * lRate
                Case Text_RecyReinf.Name
                    StructureLocale.EolSteelArmatures = lVal * lRate
                Case Text_RecyDeck.Name
                    StructureLocale.EolSteelDecking = lVal * lRate
                Case Text_ReuseBeam.Name
                    ' Reuse and recycling shares for beams and columns are stored in separate
                    ' fields, each fed by its own box.
                    StructureLocale.ReuseSteelBeamsColumns = lVal * lRate
                Case Text_RecyBeam.Name
                    StructureLocale.EolSteelBeamsColumns = lVal * lRate
                Case Text_RecyStuds.Name
                    StructureLocale.EolSteelStudsBolts = lVal * lRate
                Case Text_RecyPlate.Name
                    StructureLocale.EolSteelPlates = lVal * lRate
                Case Text_ValFloors.Name
                    StructureLocale.EolConcreteFloor = lVal * lRate
                Case Text_ValStruc.Name
                    StructureLocale.EolConcreteStructure = lVal * lRate
                Case Text_IncWood.Name
                    StructureLocale.EolWood = lVal * lRate
                Case Text_BrRecyORebars.Name
                    ' The Br-prefixed boxes write to their own set of fields, distinct from the
                    ' non-Br fields above.
                    StructureLocale.EolSteelBrORebars = lVal * lRate
                Case Text_BrRecyOSections.Name
                    StructureLocale.EolSteelBrOSections = lVal * lRate
                Case Text_BrRecyPlate.Name
                    StructureLocale.EolSteelBrPlates = lVal * lRate
                Case Text_BrRecyProf.Name
                    StructureLocale.EolSteelBrProfiles = lVal * lRate
                Case Text_BrRecyReinf.Name
                    StructureLocale.EolConcreteBrArmatures = lVal * lRate
                Case Text_BrRecyStuds.Name
                    StructureLocale.EolSteelBrStuds = lVal * lRate
                Case Text_BrReuseOSections.Name
                    StructureLocale.ReuseSteelBrOSections = lVal * lRate
                Case Text_BrReuseProf.Name
                    StructureLocale.ReuseSteelBrProfiles = lVal * lRate
                Case Text_BrValStruc.Name
                    ' Like every other case, the value stored here is the typed percentage divided
                    ' by 100.
                    StructureLocale.EolConcreteBrStructure = lVal * lRate

            End Select

        End If

    End Sub


End Class
