' Writes the structure's calculation parameters to a UTF-8 text file with one labelled,
' separator-delimited row per parameter. SaveFileParameter builds every row in an in-memory list
' first, and only then writes the list line by line, closing the stream in a Finally block. The
' first 38 rows form a table. Each starts with a label and then holds one value per impact
' category, read from that category's parametre in ListImpact and skipping GWP and PEC. The
' categories are walked in enum order, so columns line up across rows. The remaining rows are
' single key/value pairs taken from this object's end-of-life and reuse fields and from
' UsePhase.Data.
Partial Public Class Cls_Structure

#Region "Methods - Write static file"

    ''' <summary>
    ''' Writes the full parameter set to NomFichier in a fixed row order. The row labels and their
    ''' positions are the file layout, so adding, removing or reordering a row changes what appears
    ''' at each position in the written file. Errors from opening or writing the file reach the
    ''' caller.
    ''' </summary>
    Public Sub SaveFileParameter(ByVal NomFichier As String)
        ' Append is False, so an existing file at NomFichier is truncated as soon as the writer is
        ' created, before any row is built. Passing Encoding.UTF8 makes the writer emit a byte
        ' order mark at the start of the file.
        Dim Objstream As New System.IO.StreamWriter(NomFichier, False, System.Text.Encoding.UTF8)
        Dim TheImpact As Class_Impact = ListImpact.Item(Type)
        ' x holds the index of the table row being filled. Each table row is appended with Add and
        ' then extended in place through contribFile.Item(x), so x must equal the index of the
        ' last added row, which is the number noted after each Add (0 to 37).
        Dim x As Integer
        ' Rows are collected in file order, and a row's list index is its row number. That is what
        ' lets Item(x) address the row that was just added.
        Dim contribFile As New List(Of String)
        contribFile.Clear()
        x = 0

        ' Header row: after its label come the impact categories' abbreviations, which are the
        ' column titles for the table rows that follow.
        contribFile.Add("LabelAbbreviation") '0
        ' [Enum].GetValues returns the members sorted by their underlying values, and every table
        ' row walks them the same way, so a given column refers to the same impact category in
        ' every row.
        For Each typeImp As Enu_TypeImpact In [Enum].GetValues(GetType(Enu_TypeImpact))
            ' GWP and PEC get no column in any table row. The same test is repeated in all 38
            ' loops and must stay identical in each, or the columns would shift from one row to
            ' the next.
            If typeImp <> Enu_TypeImpact.GWP And typeImp <> Enu_TypeImpact.PEC Then
                ' Each cell is appended as the separator from My.Settings.Separateur followed by
                ' the value's ToString text. Numeric values are formatted with the current
                ' culture, so the decimal mark written to the file follows the machine's regional
                ' settings.
                contribFile.Item(x) = contribFile.Item(x) + My.Settings.Separateur + "" & ListImpact.Item(typeImp).parametre.LabelAbbreviation.ToString
            End If
        Next
        ' Advancing x after the loop makes it equal the index the next Add will produce. Leaving
        ' out one increment would make every later loop append its values onto an earlier row.
        x = x + 1

        ' Second label row with the full category names, aligned column for column with the
        ' abbreviations in row 0.
        contribFile.Add("LabelComplet") '1
        For Each typeImp As Enu_TypeImpact In [Enum].GetValues(GetType(Enu_TypeImpact))
            If typeImp <> Enu_TypeImpact.GWP And typeImp <> Enu_TypeImpact.PEC Then
                contribFile.Item(x) = contribFile.Item(x) + My.Settings.Separateur + "" & ListImpact.Item(typeImp).parametre.LabelComplet.ToString
            End If
        Next
        x = x + 1

        ' Worked example: if the separator were ";" and two categories remained with RERSteelPlate
        ' values 1.5 and 2, this row would read kRERStPl;1.5;2.
        contribFile.Add("kRERStPl") '2
        For Each typeImp As Enu_TypeImpact In [Enum].GetValues(GetType(Enu_TypeImpact))
            If typeImp <> Enu_TypeImpact.GWP And typeImp <> Enu_TypeImpact.PEC Then
                contribFile.Item(x) = contribFile.Item(x) + My.Settings.Separateur + "" & ListImpact.Item(typeImp).parametre.RERSteelPlate.ToString
            End If
        Next
        x = x + 1

        contribFile.Add("kRERStSec") '3
        For Each typeImp As Enu_TypeImpact In [Enum].GetValues(GetType(Enu_TypeImpact))
            If typeImp <> Enu_TypeImpact.GWP And typeImp <> Enu_TypeImpact.PEC Then
                contribFile.Item(x) = contribFile.Item(x) + My.Settings.Separateur + "" & ListImpact.Item(typeImp).parametre.RERSteelSections.ToString
            End If
        Next
        x = x + 1

        contribFile.Add("kGLOSt") '4
        For Each typeImp As Enu_TypeImpact In [Enum].GetValues(GetType(Enu_TypeImpact))
            If typeImp <> Enu_TypeImpact.GWP And typeImp <> Enu_TypeImpact.PEC Then
                contribFile.Item(x) = contribFile.Item(x) + My.Settings.Separateur + "" & ListImpact.Item(typeImp).parametre.GLOSteelRebar.ToString
            End If
        Next
        x = x + 1

        contribFile.Add("kRERStHDG") '5
        For Each typeImp As Enu_TypeImpact In [Enum].GetValues(GetType(Enu_TypeImpact))
            If typeImp <> Enu_TypeImpact.GWP And typeImp <> Enu_TypeImpact.PEC Then
                contribFile.Item(x) = contribFile.Item(x) + My.Settings.Separateur + "" & ListImpact.Item(typeImp).parametre.RERSteelHotDipGalvanizedWorldsteel.ToString
            End If
        Next
        x = x + 1

        ' Keys written to the file are short codes such as kDEConC20 that differ from the property
        ' names. Only the key text and the column order reach the file, so renaming a property
        ' here leaves the output unchanged.
        contribFile.Add("kDEConC20") '6
        For Each typeImp As Enu_TypeImpact In [Enum].GetValues(GetType(Enu_TypeImpact))
            If typeImp <> Enu_TypeImpact.GWP And typeImp <> Enu_TypeImpact.PEC Then
                contribFile.Item(x) = contribFile.Item(x) + My.Settings.Separateur + "" & ListImpact.Item(typeImp).parametre.DEConcreteC20_25PE.ToString
            End If
        Next
        x = x + 1

        contribFile.Add("kDEConC30") '7
        For Each typeImp As Enu_TypeImpact In [Enum].GetValues(GetType(Enu_TypeImpact))
            If typeImp <> Enu_TypeImpact.GWP And typeImp <> Enu_TypeImpact.PEC Then
                contribFile.Item(x) = contribFile.Item(x) + My.Settings.Separateur + "" & ListImpact.Item(typeImp).parametre.DEConcreteC30_37PE.ToString
            End If
        Next
        x = x + 1

        contribFile.Add("kDEW") '8
        For Each typeImp As Enu_TypeImpact In [Enum].GetValues(GetType(Enu_TypeImpact))
            If typeImp <> Enu_TypeImpact.GWP And typeImp <> Enu_TypeImpact.PEC Then
                contribFile.Item(x) = contribFile.Item(x) + My.Settings.Separateur + "" & ListImpact.Item(typeImp).parametre.DEGluedLaminatedTimberPE.ToString
            End If
        Next
        x = x + 1

        contribFile.Add("kGLO") '9
        For Each typeImp As Enu_TypeImpact In [Enum].GetValues(GetType(Enu_TypeImpact))
            If typeImp <> Enu_TypeImpact.GWP And typeImp <> Enu_TypeImpact.PEC Then
                contribFile.Item(x) = contribFile.Item(x) + My.Settings.Separateur + "" & ListImpact.Item(typeImp).parametre.GLOValueScrapWorldsteel.ToString
            End If
        Next
        x = x + 1

        contribFile.Add("kStBldgDem") '10
        For Each typeImp As Enu_TypeImpact In [Enum].GetValues(GetType(Enu_TypeImpact))
            If typeImp <> Enu_TypeImpact.GWP And typeImp <> Enu_TypeImpact.PEC Then
                contribFile.Item(x) = contribFile.Item(x) + My.Settings.Separateur + "" & ListImpact.Item(typeImp).parametre.SteelBuildingDemolitionImpact.ToString
            End If
        Next
        x = x + 1

        contribFile.Add("kCHCon") '11
        For Each typeImp As Enu_TypeImpact In [Enum].GetValues(GetType(Enu_TypeImpact))
            If typeImp <> Enu_TypeImpact.GWP And typeImp <> Enu_TypeImpact.PEC Then
                contribFile.Item(x) = contribFile.Item(x) + My.Settings.Separateur + "" & ListImpact.Item(typeImp).parametre.CHDisposalBuildingConcrete.ToString
            End If
        Next
        x = x + 1

        contribFile.Add("kCHSt") '12
        For Each typeImp As Enu_TypeImpact In [Enum].GetValues(GetType(Enu_TypeImpact))
            If typeImp <> Enu_TypeImpact.GWP And typeImp <> Enu_TypeImpact.PEC Then
                contribFile.Item(x) = contribFile.Item(x) + My.Settings.Separateur + "" & ListImpact.Item(typeImp).parametre.CHDisposalBuildingReinforcementSteelDisposal.ToString
            End If
        Next
        x = x + 1

        contribFile.Add("kCHConPlt") '13
        For Each typeImp As Enu_TypeImpact In [Enum].GetValues(GetType(Enu_TypeImpact))
            If typeImp <> Enu_TypeImpact.GWP And typeImp <> Enu_TypeImpact.PEC Then
                contribFile.Item(x) = contribFile.Item(x) + My.Settings.Separateur + "" & ListImpact.Item(typeImp).parametre.CHDisposalBuildingConcretePlant.ToString
            End If
        Next
        x = x + 1

        contribFile.Add("kCHStPlt") '14
        For Each typeImp As Enu_TypeImpact In [Enum].GetValues(GetType(Enu_TypeImpact))
            If typeImp <> Enu_TypeImpact.GWP And typeImp <> Enu_TypeImpact.PEC Then
                contribFile.Item(x) = contribFile.Item(x) + My.Settings.Separateur + "" & ListImpact.Item(typeImp).parametre.CHDisposalBuildingReinforcementSteelPlant.ToString
            End If
        Next
        x = x + 1

        contribFile.Add("kCHConLdf") '15
        For Each typeImp As Enu_TypeImpact In [Enum].GetValues(GetType(Enu_TypeImpact))
            If typeImp <> Enu_TypeImpact.GWP And typeImp <> Enu_TypeImpact.PEC Then
                contribFile.Item(x) = contribFile.Item(x) + My.Settings.Separateur + "" & ListImpact.Item(typeImp).parametre.CHDisposalConcrete.ToString
            End If
        Next
        x = x + 1

        contribFile.Add("kCHGr") '16
        For Each typeImp As Enu_TypeImpact In [Enum].GetValues(GetType(Enu_TypeImpact))
            If typeImp <> Enu_TypeImpact.GWP And typeImp <> Enu_TypeImpact.PEC Then
                contribFile.Item(x) = contribFile.Item(x) + My.Settings.Separateur + "" & ListImpact.Item(typeImp).parametre.CHGravelUnspecified.ToString
            End If
        Next
        x = x + 1

        contribFile.Add("kRERStLdf") '17
        For Each typeImp As Enu_TypeImpact In [Enum].GetValues(GetType(Enu_TypeImpact))
            If typeImp <> Enu_TypeImpact.GWP And typeImp <> Enu_TypeImpact.PEC Then
                contribFile.Item(x) = contribFile.Item(x) + My.Settings.Separateur + "" & ListImpact.Item(typeImp).parametre.RERLandfillInertMatter.ToString
            End If
        Next
        x = x + 1

        contribFile.Add("kEUWWa") '18
        For Each typeImp As Enu_TypeImpact In [Enum].GetValues(GetType(Enu_TypeImpact))
            If typeImp <> Enu_TypeImpact.GWP And typeImp <> Enu_TypeImpact.PEC Then
                contribFile.Item(x) = contribFile.Item(x) + My.Settings.Separateur + "" & ListImpact.Item(typeImp).parametre.EU_27WasteIncinerationWood.ToString
            End If
        Next
        x = x + 1

        contribFile.Add("kWa") '19
        For Each typeImp As Enu_TypeImpact In [Enum].GetValues(GetType(Enu_TypeImpact))
            If typeImp <> Enu_TypeImpact.GWP And typeImp <> Enu_TypeImpact.PEC Then
                contribFile.Item(x) = contribFile.Item(x) + My.Settings.Separateur + "" & ListImpact.Item(typeImp).parametre.CreditWasteIncineration.ToString
            End If
        Next
        x = x + 1

        contribFile.Add("kEUWLdf") '20
        For Each typeImp As Enu_TypeImpact In [Enum].GetValues(GetType(Enu_TypeImpact))
            If typeImp <> Enu_TypeImpact.GWP And typeImp <> Enu_TypeImpact.PEC Then
                contribFile.Item(x) = contribFile.Item(x) + My.Settings.Separateur + "" & ListImpact.Item(typeImp).parametre.EU_27LandfillWoodProducts.ToString
            End If
        Next
        x = x + 1

        contribFile.Add("kCHLdf") '21
        For Each typeImp As Enu_TypeImpact In [Enum].GetValues(GetType(Enu_TypeImpact))
            If typeImp <> Enu_TypeImpact.GWP And typeImp <> Enu_TypeImpact.PEC Then
                contribFile.Item(x) = contribFile.Item(x) + My.Settings.Separateur + "" & ListImpact.Item(typeImp).parametre.CHDisposalInertMaterial.ToString
            End If
        Next
        x = x + 1

        contribFile.Add("kCorr") '22
        For Each typeImp As Enu_TypeImpact In [Enum].GetValues(GetType(Enu_TypeImpact))
            If typeImp <> Enu_TypeImpact.GWP And typeImp <> Enu_TypeImpact.PEC Then
                contribFile.Item(x) = contribFile.Item(x) + My.Settings.Separateur + "" & ListImpact.Item(typeImp).parametre.CorrLCIA.ToString
            End If
        Next
        x = x + 1

        contribFile.Add("kRERALT") '23
        For Each typeImp As Enu_TypeImpact In [Enum].GetValues(GetType(Enu_TypeImpact))
            If typeImp <> Enu_TypeImpact.GWP And typeImp <> Enu_TypeImpact.PEC Then
                contribFile.Item(x) = contribFile.Item(x) + My.Settings.Separateur + "" & ListImpact.Item(typeImp).parametre.RERArticulatedLorryTransport.ToString
            End If
        Next
        x = x + 1

        contribFile.Add("kTr") '24
        For Each typeImp As Enu_TypeImpact In [Enum].GetValues(GetType(Enu_TypeImpact))
            If typeImp <> Enu_TypeImpact.GWP And typeImp <> Enu_TypeImpact.PEC Then
                contribFile.Item(x) = contribFile.Item(x) + My.Settings.Separateur + "" & ListImpact.Item(typeImp).parametre.TransportTrain.ToString
            End If
        Next
        x = x + 1

        contribFile.Add("kCont") '25
        For Each typeImp As Enu_TypeImpact In [Enum].GetValues(GetType(Enu_TypeImpact))
            If typeImp <> Enu_TypeImpact.GWP And typeImp <> Enu_TypeImpact.PEC Then
                contribFile.Item(x) = contribFile.Item(x) + My.Settings.Separateur + "" & ListImpact.Item(typeImp).parametre.TransportConcreteTruck.ToString
            End If
        Next
        x = x + 1

        contribFile.Add("kStAvg") '26
        For Each typeImp As Enu_TypeImpact In [Enum].GetValues(GetType(Enu_TypeImpact))
            If typeImp <> Enu_TypeImpact.GWP And typeImp <> Enu_TypeImpact.PEC Then
                contribFile.Item(x) = contribFile.Item(x) + My.Settings.Separateur + "" & ListImpact.Item(typeImp).parametre.AverageEuropeanTransportationSteel.ToString
            End If
        Next
        x = x + 1

        contribFile.Add("kEUElec") '27
        For Each typeImp As Enu_TypeImpact In [Enum].GetValues(GetType(Enu_TypeImpact))
            If typeImp <> Enu_TypeImpact.GWP And typeImp <> Enu_TypeImpact.PEC Then
                contribFile.Item(x) = contribFile.Item(x) + My.Settings.Separateur + "" & ListImpact.Item(typeImp).parametre.EU_27ElectricityGridMix.ToString
            End If
        Next
        x = x + 1

        contribFile.Add("kEOR") '28
        For Each typeImp As Enu_TypeImpact In [Enum].GetValues(GetType(Enu_TypeImpact))
            If typeImp <> Enu_TypeImpact.GWP And typeImp <> Enu_TypeImpact.PEC Then
                contribFile.Item(x) = contribFile.Item(x) + My.Settings.Separateur + "" & ListImpact.Item(typeImp).parametre.ElectricityOutputRecovery.ToString
            End If
        Next
        x = x + 1

        ' Rows 29 to 32 hold the ScrapInput counterparts of the steel fields in rows 2, 3, 5 and
        ' 4, written under the same keys with a trailing 0.
        contribFile.Add("kRERStPl0") '29
        For Each typeImp As Enu_TypeImpact In [Enum].GetValues(GetType(Enu_TypeImpact))
            If typeImp <> Enu_TypeImpact.GWP And typeImp <> Enu_TypeImpact.PEC Then
                contribFile.Item(x) = contribFile.Item(x) + My.Settings.Separateur + "" & ListImpact.Item(typeImp).parametre.RERSteelPlateScrapInput.ToString
            End If
        Next
        x = x + 1

        contribFile.Add("kRERStSec0") '30
        For Each typeImp As Enu_TypeImpact In [Enum].GetValues(GetType(Enu_TypeImpact))
            If typeImp <> Enu_TypeImpact.GWP And typeImp <> Enu_TypeImpact.PEC Then
                contribFile.Item(x) = contribFile.Item(x) + My.Settings.Separateur + "" & ListImpact.Item(typeImp).parametre.RERSteelSectionsScrapInput.ToString
            End If
        Next
        x = x + 1

        contribFile.Add("kRERStHDG0") '31
        For Each typeImp As Enu_TypeImpact In [Enum].GetValues(GetType(Enu_TypeImpact))
            If typeImp <> Enu_TypeImpact.GWP And typeImp <> Enu_TypeImpact.PEC Then
                contribFile.Item(x) = contribFile.Item(x) + My.Settings.Separateur + "" & ListImpact.Item(typeImp).parametre.RERSteelHotDipGalvanizedWorldsteelScrapInput.ToString
            End If
        Next
        x = x + 1

        contribFile.Add("kGLOSt0") '32
        For Each typeImp As Enu_TypeImpact In [Enum].GetValues(GetType(Enu_TypeImpact))
            If typeImp <> Enu_TypeImpact.GWP And typeImp <> Enu_TypeImpact.PEC Then
                contribFile.Item(x) = contribFile.Item(x) + My.Settings.Separateur + "" & ListImpact.Item(typeImp).parametre.GLOSteelRebarScrapInput.ToString
            End If
        Next
        x = x + 1

        ' Rows 33 to 37 repeat the table pattern for the Electricity, Solid, Liquid, Gas and
        ' NoEnergy fields of each category's parametre.
        contribFile.Add("Electricity") '33
        For Each typeImp As Enu_TypeImpact In [Enum].GetValues(GetType(Enu_TypeImpact))
            If typeImp <> Enu_TypeImpact.GWP And typeImp <> Enu_TypeImpact.PEC Then
                contribFile.Item(x) = contribFile.Item(x) + My.Settings.Separateur + "" & ListImpact.Item(typeImp).parametre.Electricity.ToString
            End If
        Next
        x = x + 1

        contribFile.Add("Solid") '34
        For Each typeImp As Enu_TypeImpact In [Enum].GetValues(GetType(Enu_TypeImpact))
            If typeImp <> Enu_TypeImpact.GWP And typeImp <> Enu_TypeImpact.PEC Then
                contribFile.Item(x) = contribFile.Item(x) + My.Settings.Separateur + "" & ListImpact.Item(typeImp).parametre.Solid.ToString
            End If
        Next
        x = x + 1

        contribFile.Add("Liquid") '35
        For Each typeImp As Enu_TypeImpact In [Enum].GetValues(GetType(Enu_TypeImpact))
            If typeImp <> Enu_TypeImpact.GWP And typeImp <> Enu_TypeImpact.PEC Then
                contribFile.Item(x) = contribFile.Item(x) + My.Settings.Separateur + "" & ListImpact.Item(typeImp).parametre.Liquid.ToString
            End If
        Next
        x = x + 1

        contribFile.Add("Gas") '36
        For Each typeImp As Enu_TypeImpact In [Enum].GetValues(GetType(Enu_TypeImpact))
            If typeImp <> Enu_TypeImpact.GWP And typeImp <> Enu_TypeImpact.PEC Then
                contribFile.Item(x) = contribFile.Item(x) + My.Settings.Separateur + "" & ListImpact.Item(typeImp).parametre.Gas.ToString
            End If
        Next
        x = x + 1


        contribFile.Add("NoEnergy") '37
        For Each typeImp As Enu_TypeImpact In [Enum].GetValues(GetType(Enu_TypeImpact))
            If typeImp <> Enu_TypeImpact.GWP And typeImp <> Enu_TypeImpact.PEC Then
                contribFile.Item(x) = contribFile.Item(x) + My.Settings.Separateur + "" & ListImpact.Item(typeImp).parametre.NoEnergy.ToString
            End If
        Next
        ' After this increment x equals contribFile.Count and is not used again. Each row below is
        ' complete when it is added, so none of them goes through Item(x).
        x = x + 1

        ' From here each row is a single pair: label, separator, one value. The value is taken
        ' from this object's own fields rather than from the impact categories, so these rows have
        ' two cells whatever the number of categories.
        contribFile.Add("Splos" + My.Settings.Separateur + ratioSteelLosses.ToString)
        contribFile.Add("EOLsrs" + My.Settings.Separateur + EolSteelArmatures.ToString)
        contribFile.Add("EOLsd" + My.Settings.Separateur + EolSteelDecking.ToString)
        contribFile.Add("EOLsbc" + My.Settings.Separateur + EolSteelBeamsColumns.ToString)
        ' The RE rows sit among the EOL rows of the same element group. The written order is
        ' exactly the Add order, so it is part of the file layout.
        contribFile.Add("REsbc" + My.Settings.Separateur + ReuseSteelBeamsColumns.ToString)
        contribFile.Add("EOLsstbo" + My.Settings.Separateur + EolSteelStudsBolts.ToString)
        contribFile.Add("EOLspl" + My.Settings.Separateur + EolSteelPlates.ToString)
        ' VALconfl and VALconst carry the concrete end-of-life fields and INCw the wood one. The
        ' key text, not the field name, is what ends up in the file.
        contribFile.Add("VALconfl" + My.Settings.Separateur + EolConcreteFloor.ToString)
        contribFile.Add("VALconst" + My.Settings.Separateur + EolConcreteStructure.ToString)
        contribFile.Add("INCw" + My.Settings.Separateur + EolWood.ToString)
        contribFile.Add("EOLspbr" + My.Settings.Separateur + EolSteelBrProfiles.ToString)
        contribFile.Add("REspbr" + My.Settings.Separateur + ReuseSteelBrProfiles.ToString)
        contribFile.Add("EOLstbr" + My.Settings.Separateur + EolSteelBrStuds.ToString)
        contribFile.Add("EOLsepbr" + My.Settings.Separateur + EolSteelBrPlates.ToString)
        contribFile.Add("EOLsotbr" + My.Settings.Separateur + EolSteelBrOSections.ToString)
        contribFile.Add("REsotbr" + My.Settings.Separateur + ReuseSteelBrOSections.ToString)
        contribFile.Add("EOLsorbr" + My.Settings.Separateur + EolSteelBrORebars.ToString)
        contribFile.Add("EOLsrsbr" + My.Settings.Separateur + EolConcreteBrStructure.ToString)
        contribFile.Add("VALconbr" + My.Settings.Separateur + EolConcreteBrArmatures.ToString)
        ' From Fw onward the values come from UsePhase.Data, and each label literal ends in a
        ' space. The written key is therefore, for example, "Fw " followed by the separator, and
        ' splitting a line on the separator yields the label with that trailing space.
        contribFile.Add("Fw " + My.Settings.Separateur + UsePhase.Data.Fw.ToString)
        contribFile.Add("fwSuspendedFloor " + My.Settings.Separateur + UsePhase.Data.fwSuspendedFloor.ToString)
        contribFile.Add("btr_U " + My.Settings.Separateur + UsePhase.Data.btr_U.ToString)
        contribFile.Add("Fr_v " + My.Settings.Separateur + UsePhase.Data.Fr_v.ToString)
        contribFile.Add("Fr_h " + My.Settings.Separateur + UsePhase.Data.Fr_h.ToString)
        contribFile.Add("kD_cor_H " + My.Settings.Separateur + UsePhase.Data.kD_cor_H.ToString)
        contribFile.Add("kcor_ve_H " + My.Settings.Separateur + UsePhase.Data.kcor_ve_H.ToString)
        contribFile.Add("kcor_int_H " + My.Settings.Separateur + UsePhase.Data.kcor_int_H.ToString)
        contribFile.Add("kcor_H " + My.Settings.Separateur + UsePhase.Data.kcor_H.ToString)
        contribFile.Add("aH0 " + My.Settings.Separateur + UsePhase.Data.aH0.ToString)
        contribFile.Add("TauH0 " + My.Settings.Separateur + UsePhase.Data.TauH0.ToString)
        contribFile.Add("bH_red " + My.Settings.Separateur + UsePhase.Data.bH_red.ToString)
        ' This group of seven rows mirrors the seven rows starting at kD_cor_H, with C in place of
        ' H in each key and field, written in the same order.
        contribFile.Add("kD_cor_C " + My.Settings.Separateur + UsePhase.Data.kD_cor_C.ToString)
        contribFile.Add("kcor_ve_C " + My.Settings.Separateur + UsePhase.Data.kcor_ve_C.ToString)
        contribFile.Add("kcor_int_C " + My.Settings.Separateur + UsePhase.Data.kcor_int_C.ToString)
        contribFile.Add("kcor_C " + My.Settings.Separateur + UsePhase.Data.kcor_C.ToString)
        contribFile.Add("aC0 " + My.Settings.Separateur + UsePhase.Data.aC0.ToString)
        contribFile.Add("TauC0 " + My.Settings.Separateur + UsePhase.Data.TauC0.ToString)
        contribFile.Add("bC_red " + My.Settings.Separateur + UsePhase.Data.bC_red.ToString)

        ' The file is written only after the whole list is built, so any exception raised while
        ' building the rows reaches the caller before any line is written.
        Try
            For Each strinLine As String In contribFile
                Objstream.WriteLine(strinLine)
            Next
        Finally
            ' Closing in Finally flushes the buffered lines and releases the file even when
            ' WriteLine throws. Without it the file could stay open and the last rows could remain
            ' unwritten.
            Objstream.Close()
        End Try

    End Sub

#End Region

End Class
