''' <summary>
''' Writes a batch result file beside the input file. SaveResult derives the output name, then
''' builds a list of text lines in a fixed order: the title, an identification block, an impact
''' synthesis from ResultSynthesis, and the calculation sheet from the shared MyNote report. It then
''' passes the whole list to EcrireFile. ResultSynthesis reads the module-level tabStructures and
''' NbSolutions rather than the caller's structure, so those globals must be set before a save.
''' </summary>
Module Mod_Batch

    Public Sub SaveResult(ByVal MyBat As Cls_Structure, ByVal FileName As String)

        Dim tamp_string As String

        Dim Lines As New List(Of String)

        Dim charFind As String
        ' Strips characters from the end until the last one is a dot, keeps the dot, then appends
        ' res: 'proj.ame' becomes 'proj.' and then 'proj.res'. A name without a dot shrinks to its
        ' first character, so 'abc' gives 'ares'. An empty name throws at the first Substring.
        tamp_string = FileName
        charFind = tamp_string.Substring(tamp_string.Length - 1, 1)
        Do While charFind <> "." And tamp_string.Length > 1
            tamp_string = tamp_string.Substring(0, tamp_string.Length - 1)
            charFind = tamp_string.Substring(tamp_string.Length - 1, 1)
        Loop
        tamp_string = tamp_string + "res"

        Lines.Add(VersionLogiciel.Titre)
        Lines.Add("#IDENTIFICATION")
        ' MyBat supplies only this identification label; the synthesis below reads tabStructures
        ' instead.
        Lines.Add(MyBat.IDLabel)

        Lines.Add("")
        Lines.Add("-----------------------------------------------------------")
        Lines.Add("#SYNTHESIS")
        Lines.Add("")

        ResultSynthesis(tabStructures, Lines)

        Lines.Add("")
        Lines.Add("-----------------------------------------------------------")


        Lines.Add("#CALCULATIONSHEET")
        Lines.Add("")

        ' The calculation sheet is prepared first, then MyNote is handed Lines and disposed, all
        ' before EcrireFile writes the list.
        mod_NoteDeCalcul.AAA_EditionNOTEdeCALCUL(False)
        MyNote.EcrireNote(Lines)
        MyNote.Dispose()
        EcrireFile(tamp_string, Lines)


    End Sub

    ''' <summary>
    ''' Appends two blocks, GWP then PEC. Each block lists, for every phase in tabPhases, that
    ''' phase's categories with one formatted value per solution, e.g. '     Steel Beams =  v0' when
    ''' NbSolutions is 1. Values come from the three-level tabImp dictionaries, keyed by impact,
    ''' phase and category.
    ''' </summary>
    Private Sub ResultSynthesis(ByVal MyStruct As List(Of cls_Structure), ByVal Lines As List(Of String))

        Dim tamp_string As String

        ' Holds one impact table per solution at indices 0 and 1, so NbSolutions must not exceed 2
        ' for the loops below.
        Dim tabImp(1) As _
    Dictionary(Of Enu_TypeImpact, Dictionary(Of Enu_Phase, Dictionary(Of Enu_CategorieAffichage, Double)))

        ' One category list per displayed phase, indexed like tabPhases, so at most six phases can
        ' be shown.
        Dim tabCatIAff(5) As List(Of Enu_CategorieAffichage)
        Dim tabPhases As New List(Of Enu_Phase)
        Dim dicCategorie As New Dictionary(Of Enu_CategorieAffichage, String)
        Dim dicPhase As New Dictionary(Of Enu_Phase, String)

        ' The type of the first structure selects the category labels. An empty list throws here,
        ' and a type other than Bridge or Building leaves only Transport labelled.
        Select Case MyStruct(0).Type

            Case Enu_TypeStructure.Bridge
                dicCategorie.Add(Enu_CategorieAffichage.BridgeAcierProfiles, "Steel Profiles")
                dicCategorie.Add(Enu_CategorieAffichage.BridgeAcierStuds, "Steel Studs")
                dicCategorie.Add(Enu_CategorieAffichage.BridgeAcierPlates, "Steel Plates")
                dicCategorie.Add(Enu_CategorieAffichage.BridgeBetonStructure, "Concrete structure")
                dicCategorie.Add(Enu_CategorieAffichage.BridgeAcierReinforcement, "Steel reinforcement")
                dicCategorie.Add(Enu_CategorieAffichage.BridgeAcierOSections, "Steel Other sections")
                dicCategorie.Add(Enu_CategorieAffichage.BridgeAcierORebar, "Steel Other rebars")


            Case Enu_TypeStructure.Building
                dicCategorie.Add(Enu_CategorieAffichage.BetonFloors, "Concrete Floors")
                dicCategorie.Add(Enu_CategorieAffichage.AcierSheets, "Steel Sheets")
                dicCategorie.Add(Enu_CategorieAffichage.BetonStructure, "Concrete Structure")
                dicCategorie.Add(Enu_CategorieAffichage.AcierReinforcement, "Steel Reinforcement")
                dicCategorie.Add(Enu_CategorieAffichage.AcierBeams, "Steel Beams")
                dicCategorie.Add(Enu_CategorieAffichage.AcierColumns, "Steel Columns")
                dicCategorie.Add(Enu_CategorieAffichage.AcierStudsAndBolts, "Steel StudsAndBolts")
                dicCategorie.Add(Enu_CategorieAffichage.AcierOthers, "Steel Others")
                dicCategorie.Add(Enu_CategorieAffichage.WoodBeams, "Wood Beams")
                dicCategorie.Add(Enu_CategorieAffichage.WoodColumns, "Wood Columns")
                dicCategorie.Add(Enu_CategorieAffichage.Macrocomponent, "Envelope components")
                dicCategorie.Add(Enu_CategorieAffichage.UsePhaseHeating, "Use phase Heating")
                dicCategorie.Add(Enu_CategorieAffichage.UsePhaseCooling, "Use phase Cooling")
                dicCategorie.Add(Enu_CategorieAffichage.UsePhaseDHW, "Use phase Domestic hot water")

        End Select
        ' Transport is labelled for every structure type. A category missing from dicCategorie
        ' throws at the lookup in the loops.
        dicCategorie.Add(Enu_CategorieAffichage.Transport, "Transport")

        ' A phase other than these throws at the dicPhase lookup.
        dicPhase.Add(Enu_Phase.Production, "Production")
        dicPhase.Add(Enu_Phase.Transport, "Transport")
        dicPhase.Add(Enu_Phase.EndOfLife, "End of life")
        dicPhase.Add(Enu_Phase.Bilan, "Life cycle")
        dicPhase.Add(Enu_Phase.ModuleA, "Module A")
        dicPhase.Add(Enu_Phase.ModuleB, "Module B")
        dicPhase.Add(Enu_Phase.ModuleC, "Module C")
        dicPhase.Add(Enu_Phase.ModuleD, "Module D")
        dicPhase.Add(Enu_Phase.TotalAtoC, "Total A to C")
        dicPhase.Add(Enu_Phase.TotalAtoD, "Total A to D")

        tabCatIAff(0) = New List(Of Enu_CategorieAffichage)
        tabCatIAff(1) = New List(Of Enu_CategorieAffichage)
        tabCatIAff(2) = New List(Of Enu_CategorieAffichage)
        tabCatIAff(3) = New List(Of Enu_CategorieAffichage)
        tabCatIAff(4) = New List(Of Enu_CategorieAffichage)
        tabCatIAff(5) = New List(Of Enu_CategorieAffichage)
        ' The six lists are created empty here and passed in with tabImp and tabPhases, which the
        ' loops below read afterwards.
        InitialiseImpactAffichage(tabImp, tabPhases, tabCatIAff)

        Lines.Add("GWP Impacts =============")


        For p = 0 To tabPhases.Count - 1
            Lines.Add("  Phase : " + dicPhase(tabPhases(p)))
            For C = 0 To tabCatIAff(p).Count - 1
                tamp_string = "     " + dicCategorie(tabCatIAff(p)(C)) + " = "
                For s = 0 To NbSolutions - 1
                    ' Each value is preceded by a space, so the first sits two spaces after '='.
                    ' The GWP2 impact is formatted with the GWP unit settings.
                    tamp_string += " " + GetStringInUnit(tabImp(s)(Enu_TypeImpact.GWP2)(tabPhases(p)) _
                                                          (tabCatIAff(p)(C)), Enu_TypeVariable.GWP, False, False)
                Next
                Lines.Add(tamp_string)
            Next
        Next

        Lines.Add("PEC Impacts =============")


        For p = 0 To tabPhases.Count - 1
            Lines.Add("  Phase : " + dicPhase(tabPhases(p)))
            For C = 0 To tabCatIAff(p).Count - 1
                tamp_string = "     " + dicCategorie(tabCatIAff(p)(C)) + " = "
                For s = 0 To NbSolutions - 1
                    ' Same layout as the GWP block, reading the PEC impact with the PEC unit
                    ' settings.
                    tamp_string += " " + GetStringInUnit(tabImp(s)(Enu_TypeImpact.PEC)(tabPhases(p)) _
                                                          (tabCatIAff(p)(C)), Enu_TypeVariable.PEC, False, False)
                Next
                Lines.Add(tamp_string)
            Next
        Next

    End Sub

End Module
