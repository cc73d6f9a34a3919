' Serialises the structure into a list of plain-text lines, grouped into named blocks that each
' start with a "BLOCK ..." header followed by indented "key = value" pairs. SaveInLines only
' appends to the caller's list, so the caller decides whether the list starts empty and where the
' lines end up. An identification block is written for every structure. What follows depends on
' Type: a Bridge writes material masses and transport blocks, and a Building adds geometry, floor,
' wood and a large use-phase section. Numbers go through the VB Format function, so the decimal
' separator follows the current culture.
Partial Public Class Cls_Structure

#Region "Save and load"

    ''' <summary>
    ''' Appends lines to Lines and never removes or reorders existing ones, so Lines must already be
    ''' a list. Lines is passed ByRef but is never reassigned here. When Type is neither Bridge nor
    ''' Building, the output stops after the identification block and one blank line.
    ''' </summary>
    Public Sub SaveInLines(ByRef Lines As List(Of String))
        ' DFmt gives three decimals for masses, distances and most use-phase values; for example,
        ' 1234.5678 is written as 1234.568. DFmt5 keeps five decimals for small lengths such as
        ' floor depth and sheet thickness; for example, 0.12 is written as 0.12000.
        Dim DFmt As String = "0.000"
        Dim DFmt5 As String = "0.00000"

        ' The identification block is written before the type switch, so every structure gets it.
        ' Its values are concatenated as they stand, with no formatting.
        Lines.Add("BLOCK IDENTIFICATION")
        Lines.Add("   User      = " & IDUtilisateur)
        Lines.Add("   Company   = " & IDSociete)
        Lines.Add("   Projet    = " & IDProjet)
        Lines.Add("   StrucID   = " & IDLabel)
        Lines.Add("   Comment   = " & IDCommentaire)

        ' A blank line precedes each block after the first, which keeps the block headers visually
        ' separated.
        Lines.Add("")
        ' Only these two cases produce further output. Any other Type value leaves the file with
        ' the identification block alone.
        Select Case Type
            Case Enu_TypeStructure.Bridge
                Lines.Add("BLOCK GENERAL")
                Lines.Add("   Type      = Bridge")

                ' For a bridge, GENERAL carries only the type and no geometry. The steel masses
                ' come straight from the m-prefixed fields.
                Lines.Add("BLOCK BSTEELSTRUCTURE")
                Lines.Add("   Profiles  = " & Format(mBrSteelProfiles, DFmt))
                Lines.Add("   OSections = " & Format(mBrSteelOSections, DFmt))
                Lines.Add("   EndPlates = " & Format(mBrSteelEndPlates, DFmt))
                Lines.Add("   ORebar    = " & Format(mBrSteelORebar, DFmt))
                Lines.Add("   Studs     = " & Format(mBrSteelStuds, DFmt))

                Lines.Add("")
                ' Unlike the building's concrete block, this one has no Density line. A single
                ' Mass value stands in place of separate beam and column masses.
                Lines.Add("BLOCK BCONCRETESTRUCTURE")
                Lines.Add("   Cement    = " & Format(BetonStructure.RhoCement, DFmt))
                ' DefautD stores the default-density flag as YES or NO rather than as a Boolean
                ' string.
                If BetonStructure.lDensityDefaut Then
                    Lines.Add("   DefautD   = YES")
                Else
                    Lines.Add("   DefautD   = NO")
                End If
                Lines.Add("   Mass      = " & Format(mBrConcrete, DFmt))
                Lines.Add("   Reinf     = " & Format(mConcreteArmatures, DFmt))

                Lines.Add("")
                Lines.Add("BLOCK STTRANPORT")
                ' The single-line If writes exactly one Method line: Average when
                ' lSteelTransportAverage is set, otherwise User.
                If lSteelTransportAverage Then Lines.Add("   Method    = Average") Else Lines.Add("   Method    = User")
                ' The train ratio uses a literal five-decimal format, the same pattern as DFmt5,
                ' so a ratio of 0.123456 is written as 0.12346.
                Lines.Add("   RatTrain  = " & Format(RatioSteelTrain, "0.00000"))
                Lines.Add("   dTrain    = " & Format(dSteelTrain, DFmt))
                Lines.Add("   dTruck    = " & Format(dSteelTruck, DFmt))

                Lines.Add("")
                Lines.Add("BLOCK CONTRANPORT")
                Lines.Add("   RatioMix  = " & Format(RatioConcreteMixer, "0.00000"))
                Lines.Add("   dMixer    = " & Format(dConcreteMixer, DFmt))
                Lines.Add("   dRegular  = " & Format(dConcreteRegular, DFmt))

                Lines.Add("")
                ' The bridge DIVERS block holds only the structural concrete grade and type,
                ' followed by the data file version.
                Lines.Add("BLOCK DIVERS")
                Lines.Add("   BetonStructureConcreteGrade = " & BetonStructure.ConcreteGrade.ToString)
                Lines.Add("   BetonStructureConcreteType = " & BetonStructure.ConcreteType.ToString)
                ' DataFileVersion is the last line of DIVERS in both branches, so every bridge or
                ' building output records it.
                Lines.Add("   DataFileVersion = " & VersionLogiciel.DataFileVersion)

            Case Enu_TypeStructure.Building
                Lines.Add("BLOCK GENERAL")
                Lines.Add("   Type      = Building")
                ' Length and width are written with three decimals, whereas the floor count and
                ' floor area below are written as whole numbers.
                Lines.Add("   Length    = " & Format(Longueur, DFmt))
                Lines.Add("   Width     = " & Format(Largeur, DFmt))
                ' The "0" format rounds to an integer, so an area of 152.6 is stored as "153" and
                ' its fraction is lost in the saved text.
                Lines.Add("   NbFloors  = " & Format(NbFloor, "0"))
                ' CalArea records whether the area comes from lAreaDefaut's automatic mode or from
                ' the user. The Area value is written in both cases.
                If lAreaDefaut Then
                    Lines.Add("   CalArea   = Automatic")
                Else
                    Lines.Add("   CalArea   = UserDefined")
                End If
                Lines.Add("   Area      = " & Format(AreaFloor, "0"))


                Lines.Add("")
                Lines.Add("BLOCK FLOOR")
                ' Each of the five floor types maps to a fixed word; note that PreFabricated is
                ' written as "Prefabricated". A Floor.Type matching none of these cases produces
                ' no Type line at all.
                Select Case Floor.Type
                    Case Enu_TypeFloor.Composite
                        Lines.Add("   Type      = Composite")
                    Case Enu_TypeFloor.DryFloor
                        Lines.Add("   Type      = DryFloor")
                    Case Enu_TypeFloor.PermanentFormwork
                        Lines.Add("   Type      = PermanentFormwork")
                    Case Enu_TypeFloor.PlainSlab
                        Lines.Add("   Type      = PlainSlab")
                    Case Enu_TypeFloor.PreFabricated
                        Lines.Add("   Type      = Prefabricated")
                End Select
                ' The floor concrete block writes cement, the default flag and Density, the same
                ' fields as the structural concrete block further down.
                Lines.Add("   Cement    = " & Format(BetonPlancher.RhoCement, DFmt))
                If BetonPlancher.lDensityDefaut Then
                    Lines.Add("   DefautD   = YES")
                Else
                    Lines.Add("   DefautD   = NO")
                End If
                Lines.Add("   Density   = " & Format(BetonPlancher.Density, DFmt))
                Lines.Add("   Depth     = " & Format(Floor.Depth, DFmt5))
                Lines.Add("   Reinf     = " & Format(Floor.MasseArmatures, DFmt))

                ' The SHEET block exists only for floors other than PlainSlab, so a plain slab
                ' output goes straight from FLOOR to STEELSTRUCTURE.
                If Floor.Type <> Enu_TypeFloor.PlainSlab Then
                    Lines.Add("")
                    Lines.Add("BLOCK SHEET")
                    Lines.Add("   Label     = " & Bac.Label)
                    ' Only the first element of Epaisseur is saved, and it is written with five
                    ' decimals.
                    Lines.Add("   Thickness = " & Format(Bac.Epaisseur(0), DFmt5))
                End If

                Lines.Add("")
                ' Building steel is split into five masses, unlike the bridge's profile-based
                ' split.
                Lines.Add("BLOCK STEELSTRUCTURE")
                Lines.Add("   Beams     = " & Format(mSteelBeam, DFmt))
                Lines.Add("   Columns   = " & Format(mSteelColumns, DFmt))
                Lines.Add("   Studs     = " & Format(mSteelStuds, DFmt))
                Lines.Add("   Parts     = " & Format(mSteelParts, DFmt))
                Lines.Add("   Bolts     = " & Format(mSteelBolts, DFmt))

                Lines.Add("")
                ' This block carries Density plus separate beam and column masses, where the
                ' bridge block has a single Mass line.
                Lines.Add("BLOCK CONCRETESTRUCTURE")
                Lines.Add("   Cement    = " & Format(BetonStructure.RhoCement, DFmt))
                If BetonStructure.lDensityDefaut Then
                    Lines.Add("   DefautD   = YES")
                Else
                    Lines.Add("   DefautD   = NO")
                End If
                Lines.Add("   Density   = " & Format(BetonStructure.Density, DFmt))
                Lines.Add("   Beams     = " & Format(mConcreteBeams, DFmt))
                Lines.Add("   Columns   = " & Format(mConcreteColumns, DFmt))
                Lines.Add("   Reinf     = " & Format(mConcreteArmatures, DFmt))

                Lines.Add("")
                ' Both transport blocks repeat the bridge branch exactly, including the
                ' five-decimal ratios.
                Lines.Add("BLOCK STTRANPORT")
                If lSteelTransportAverage Then Lines.Add("   Method    = Average") Else Lines.Add("   Method    = User")
                Lines.Add("   RatTrain  = " & Format(RatioSteelTrain, "0.00000"))
                Lines.Add("   dTrain    = " & Format(dSteelTrain, DFmt))
                Lines.Add("   dTruck    = " & Format(dSteelTruck, DFmt))

                Lines.Add("")
                Lines.Add("BLOCK CONTRANPORT")
                Lines.Add("   RatioMix  = " & Format(RatioConcreteMixer, "0.00000"))
                Lines.Add("   dMixer    = " & Format(dConcreteMixer, DFmt))
                Lines.Add("   dRegular  = " & Format(dConcreteRegular, DFmt))

                Lines.Add("")
                ' RatioWoodTrain uses DFmt (three decimals), whereas the steel and concrete ratios
                ' use five, so 0.12345 is saved as 0.123. Both concrete mixes have their grade and
                ' type written here.
                Lines.Add("BLOCK DIVERS")
                Lines.Add("   mWoodBeams = " & Format(mWoodBeams, DFmt))
                Lines.Add("   mWoodColumns = " & Format(mWoodColumns, DFmt))
                Lines.Add("   RatioWoodTrain = " & Format(RatioWoodTrain, DFmt))
                Lines.Add("   dWoodTrain = " & Format(dWoodTrain, DFmt))
                Lines.Add("   dWoodTruck = " & Format(dWoodTruck, DFmt))
                Lines.Add("   BetonPlancherConcreteGrade = " & BetonPlancher.ConcreteGrade.ToString)
                Lines.Add("   BetonPlancherConcreteType = " & BetonPlancher.ConcreteType.ToString)
                Lines.Add("   BetonStructureConcreteGrade = " & BetonStructure.ConcreteGrade.ToString)
                Lines.Add("   BetonStructureConcreteType = " & BetonStructure.ConcreteType.ToString)
                Lines.Add("   DataFileVersion = " & VersionLogiciel.DataFileVersion)


                ' USEPHASE is the last block and appears only for buildings. Its keys are indented
                ' by two spaces rather than three, and every value is read from UsePhase.Data
                ' whatever UsePhaseON holds.
                Lines.Add("")
                Lines.Add("BLOCK USEPHASE")
                Lines.Add("  lb0 = " & Format(UsePhase.Data.lb0, DFmt))
                Lines.Add("  wb0 = " & Format(UsePhase.Data.wb0, DFmt))
                Lines.Add("  Hfloor = " & Format(UsePhase.Data.hfloor, DFmt))
                Lines.Add("  Hfloorceiling = " & Format(UsePhase.Data.hfloorceiling, DFmt))
                Lines.Add("  UsePhaseON = " & UsePhaseON.ToString)
                Lines.Add("  Location = " & UsePhase.Data.Location.Location)
                Lines.Add("  BuildingType =" & UsePhase.Data.Building.ToString)
                Lines.Add("  Aext_floor = " & Format(UsePhase.Data.Aext_floor, DFmt))
                Lines.Add("  Aroof = " & Format(UsePhase.Data.Aroof, DFmt))
                Lines.Add("  Aslopedroof = " & Format(UsePhase.Data.Aslopedroof, DFmt))
                Lines.Add("  Aconditionedarea = " & Format(UsePhase.Data.Aconditionedarea, DFmt))
                Lines.Add("  AkitchenPercentage = " & Format(UsePhase.Data.AkitchenPercentage, DFmt))
                Lines.Add("  AotherconditionedareaPercentage = " & Format(UsePhase.Data.AotherconditionedareaPercentage, DFmt))
                ' Indices 1 to 4 are joined with single spaces and element 0 is never written. For
                ' example, 10, 12, 10 and 12 produce "10.000 12.000 10.000 12.000". Each of these
                ' arrays needs an upper bound of at least 4.
                Lines.Add("  Alat(4) = " & Format(UsePhase.Data.Alat(1), DFmt) & " " & Format(UsePhase.Data.Alat(2), DFmt) & " " & Format(UsePhase.Data.Alat(3), DFmt) & " " & Format(UsePhase.Data.Alat(4), DFmt))
                Lines.Add("  AlatPercentage_opening(4) = " & Format(UsePhase.Data.AlatPercentage_opening(1), DFmt) & " " & Format(UsePhase.Data.AlatPercentage_opening(2), DFmt) & " " & Format(UsePhase.Data.AlatPercentage_opening(3), DFmt) & " " & Format(UsePhase.Data.AlatPercentage_opening(4), DFmt))
                Lines.Add("  Aroof_opening = " & Format(UsePhase.Data.Aroof_opening, DFmt))
                Lines.Add("  Fglazing_sh(4) = " & Format(UsePhase.Data.Fglazing_sh(1), DFmt) & " " & Format(UsePhase.Data.Fglazing_sh(2), DFmt) & " " & Format(UsePhase.Data.Fglazing_sh(3), DFmt) & " " & Format(UsePhase.Data.Fglazing_sh(4), DFmt))
                Lines.Add("  Fglazing_sh_roof = " & Format(UsePhase.Data.Fglazing_sh_roof, DFmt))
                Lines.Add("  Fwall_sh(4) = " & Format(UsePhase.Data.Fwall_sh(1), DFmt) & " " & Format(UsePhase.Data.Fwall_sh(2), DFmt) & " " & Format(UsePhase.Data.Fwall_sh(3), DFmt) & " " & Format(UsePhase.Data.Fwall_sh(4), DFmt) & " ")
                Lines.Add("  Facade = " & UsePhase.Data.Facade.Name)
                Lines.Add("  Roof = " & UsePhase.Data.Roof.Name)
                Lines.Add("  Uext_floor = " & Format(UsePhase.Data.Uext_floor, DFmt))
                Lines.Add("  Uslopedroof = " & Format(UsePhase.Data.Uslopedroof, DFmt))
                Lines.Add("  Ufloorunconditionedspace = " & Format(UsePhase.Data.Ufloorunconditionedspace, DFmt))
                Lines.Add("  Uf = " & Format(UsePhase.Data.Uf, DFmt))
                Lines.Add("  OpeningType = " & UsePhase.Data.OpeningType.Name)
                Lines.Add("  NightHeatingActivation = " & UsePhase.Data.NightHeatingActivation)
                Lines.Add("  DayCoolingActivation = " & UsePhase.Data.DayCoolingActivation)
                Lines.Add("  FrameAreaFraction = " & Format(UsePhase.Data.FrameAreaFraction, DFmt))
                Lines.Add("  ShadingType = " & UsePhase.Data.ShadingType.ToString)
                Lines.Add("  ShadingColor = " & UsePhase.Data.ShadingColor.ToString)
                ' Several keys end in "()", yet each is written as a single Format call on the
                ' value, the same way as the scalars around it.
                Lines.Add("  ff() = " & Format(UsePhase.Data.ff, DFmt))
                Lines.Add("  Shutter = " & UsePhase.Data.Shutter.ToString)

                Lines.Add("  Soil = " & UsePhase.Data.Soil.ToString)
                Lines.Add("  RhoC() = " & Format(UsePhase.Data.RhoC, DFmt))
                Lines.Add("  Lambda() = " & Format(UsePhase.Data.Lambda, DFmt))
                Lines.Add("  ConcreteThickness = " & Format(UsePhase.Data.ConcreteFloorThickness, DFmt))
                Lines.Add("  ConcreteSteel = " & Format(UsePhase.Data.ConcreteFloorSteel, DFmt))

                Lines.Add("  DefaultPeri = " & UsePhase.Data.DefaultPeri.ToString)
                Lines.Add("  PeriCustom = " & Format(UsePhase.Data.PeriCustom, DFmt))
                Lines.Add("  AgroundCustom = " & Format(UsePhase.Data.AgroundCustom, DFmt))

                Lines.Add("  wground = " & Format(UsePhase.Data.wground, DFmt))
                Lines.Add("  GroundFloorType = " & UsePhase.Data.GroundFloorType.ToString)
                Lines.Add("  EdgeInsulation = " & UsePhase.Data.EdgeInsulation.ToString)
                Lines.Add("  dn_hor = " & Format(UsePhase.Data.dn_hor, DFmt))
                Lines.Add("  Lambdahor = " & Format(UsePhase.Data.Lambdahor, DFmt))
                Lines.Add("  whor = " & Format(UsePhase.Data.whor, DFmt))
                Lines.Add("  dn_vert = " & Format(UsePhase.Data.dn_vert, DFmt))
                Lines.Add("  Lambdavert = " & Format(UsePhase.Data.Lambdavert, DFmt))
                Lines.Add("  wvert = " & Format(UsePhase.Data.wvert, DFmt))
                Lines.Add("  BasementType = " & UsePhase.Data.BasementType.ToString)
                Lines.Add("  h = " & Format(UsePhase.Data.h, DFmt))
                Lines.Add("  hz = " & Format(UsePhase.Data.hz, DFmt))
                Lines.Add("  Airflow = " & Format(UsePhase.Data.Airflow, DFmt))
                ' DefaultRse, RseCustom and Rse are all written, whichever one the default flag
                ' selects.
                Lines.Add("  DefaultRse = " & UsePhase.Data.DefaultRse.ToString)
                Lines.Add("  RseCustom = " & Format(UsePhase.Data.RseCustom, DFmt))
                Lines.Add("  Rse() = " & Format(UsePhase.Data.Rse, DFmt))

                Lines.Add("  Color = " & UsePhase.Data.Color.ToString)
                Lines.Add("  KmExtFloor = " & Format(UsePhase.Data.KmExtFloor, DFmt))
                Lines.Add("  KmIntermFloor = " & Format(UsePhase.Data.KmIntermFloor, DFmt))
                Lines.Add("  KmInternalWall = " & Format(UsePhase.Data.KmInternalWall, DFmt))
                Lines.Add("  RatioInternWall = " & Format(UsePhase.Data.Ratio_intern_walls, DFmt))
                Lines.Add("  KmGround = " & Format(UsePhase.Data.KmGround, DFmt))
                Lines.Add("  hr = " & Format(UsePhase.Data.hr, DFmt))

                ' The scenario section has a header line followed by eight groups. Together they
                ' cover every combination of Occupancy or Light, Kitchen or Other, and MtoF or
                ' StoS, in the order function, then place, then day group.
                Lines.Add("   Scenario")
                ' These three variables serve as cursors that are reassigned before each group.
                ' Each group then repeats the same header and loop using the current combination.
                Dim Fonction As Class_Data.Fonction = Class_Data.Fonction.Occupancy
                Dim Place As Class_Data.Place = Class_Data.Place.Kitchen
                Dim Dates As Class_Data.Dates = Class_Data.Dates.MtoF
                Lines.Add("  " + Fonction.ToString + " " + Place.ToString + " " + Dates.ToString)
                ' The division / is floating-point, so 24 / 8 - 1 evaluates to 2.0 and the loop
                ' runs for i = 0, 1 and 2. Each group therefore writes one header plus 3 × 3 = 9
                ' value lines, which gives 80 lines across the eight groups.
                For i As Integer = 0 To ((24 / 8) - 1)
                    ' The three schedules are indexed by function, then place, then day group,
                    ' then slot. Each combination must exist and hold at least three slots, or
                    ' this indexing fails. The suffix i yields keys such as
                    ' hfunction_beg_place_date0.
                    Lines.Add("  hfunction_beg_place_date" + i.ToString + " = " + Format(UsePhase.Data.hfunction_beg_place_date(Fonction)(Place)(Dates)(i), DFmt))
                    Lines.Add("  hfunction_end_place_date" + i.ToString + " = " + Format(UsePhase.Data.hfunction_end_place_date(Fonction)(Place)(Dates)(i), DFmt))
                    Lines.Add("  Gainfunction_place_date" + i.ToString + " = " + Format(UsePhase.Data.Gainfunction_place_date(Fonction)(Place)(Dates)(i), DFmt))
                Next
                ' The second group keeps Occupancy and Kitchen but switches the day group to StoS.
                Fonction = Class_Data.Fonction.Occupancy
                Place = Class_Data.Place.Kitchen
                Dates = Class_Data.Dates.StoS
                Lines.Add("  " + Fonction.ToString + " " + Place.ToString + " " + Dates.ToString)
                For i As Integer = 0 To ((24 / 8) - 1)
                    Lines.Add("  hfunction_beg_place_date" + i.ToString + " = " + Format(UsePhase.Data.hfunction_beg_place_date(Fonction)(Place)(Dates)(i), DFmt))
                    Lines.Add("  hfunction_end_place_date" + i.ToString + " = " + Format(UsePhase.Data.hfunction_end_place_date(Fonction)(Place)(Dates)(i), DFmt))
                    Lines.Add("  Gainfunction_place_date" + i.ToString + " = " + Format(UsePhase.Data.Gainfunction_place_date(Fonction)(Place)(Dates)(i), DFmt))
                Next
                ' The next two groups move to Place Other, first for MtoF and then for StoS.
                Fonction = Class_Data.Fonction.Occupancy
                Place = Class_Data.Place.Other
                Dates = Class_Data.Dates.MtoF
                Lines.Add("  " + Fonction.ToString + " " + Place.ToString + " " + Dates.ToString)
                For i As Integer = 0 To ((24 / 8) - 1)
                    Lines.Add("  hfunction_beg_place_date" + i.ToString + " = " + Format(UsePhase.Data.hfunction_beg_place_date(Fonction)(Place)(Dates)(i), DFmt))
                    Lines.Add("  hfunction_end_place_date" + i.ToString + " = " + Format(UsePhase.Data.hfunction_end_place_date(Fonction)(Place)(Dates)(i), DFmt))
                    Lines.Add("  Gainfunction_place_date" + i.ToString + " = " + Format(UsePhase.Data.Gainfunction_place_date(Fonction)(Place)(Dates)(i), DFmt))
                Next
                Fonction = Class_Data.Fonction.Occupancy
                Place = Class_Data.Place.Other
                Dates = Class_Data.Dates.StoS
                Lines.Add("  " + Fonction.ToString + " " + Place.ToString + " " + Dates.ToString)
                For i As Integer = 0 To ((24 / 8) - 1)
                    Lines.Add("  hfunction_beg_place_date" + i.ToString + " = " + Format(UsePhase.Data.hfunction_beg_place_date(Fonction)(Place)(Dates)(i), DFmt))
                    Lines.Add("  hfunction_end_place_date" + i.ToString + " = " + Format(UsePhase.Data.hfunction_end_place_date(Fonction)(Place)(Dates)(i), DFmt))
                    Lines.Add("  Gainfunction_place_date" + i.ToString + " = " + Format(UsePhase.Data.Gainfunction_place_date(Fonction)(Place)(Dates)(i), DFmt))
                Next
                ' The Light groups mirror the four Occupancy groups in the same place and
                ' day-group order.
                Fonction = Class_Data.Fonction.Light
                Place = Class_Data.Place.Kitchen
                Dates = Class_Data.Dates.MtoF
                Lines.Add("  " + Fonction.ToString + " " + Place.ToString + " " + Dates.ToString)
                For i As Integer = 0 To ((24 / 8) - 1)
                    Lines.Add("  hfunction_beg_place_date" + i.ToString + " = " + Format(UsePhase.Data.hfunction_beg_place_date(Fonction)(Place)(Dates)(i), DFmt))
                    Lines.Add("  hfunction_end_place_date" + i.ToString + " = " + Format(UsePhase.Data.hfunction_end_place_date(Fonction)(Place)(Dates)(i), DFmt))
                    Lines.Add("  Gainfunction_place_date" + i.ToString + " = " + Format(UsePhase.Data.Gainfunction_place_date(Fonction)(Place)(Dates)(i), DFmt))
                Next
                Fonction = Class_Data.Fonction.Light
                Place = Class_Data.Place.Kitchen
                Dates = Class_Data.Dates.StoS
                Lines.Add("  " + Fonction.ToString + " " + Place.ToString + " " + Dates.ToString)
                For i As Integer = 0 To ((24 / 8) - 1)
                    Lines.Add("  hfunction_beg_place_date" + i.ToString + " = " + Format(UsePhase.Data.hfunction_beg_place_date(Fonction)(Place)(Dates)(i), DFmt))
                    Lines.Add("  hfunction_end_place_date" + i.ToString + " = " + Format(UsePhase.Data.hfunction_end_place_date(Fonction)(Place)(Dates)(i), DFmt))
                    Lines.Add("  Gainfunction_place_date" + i.ToString + " = " + Format(UsePhase.Data.Gainfunction_place_date(Fonction)(Place)(Dates)(i), DFmt))
                Next
                Fonction = Class_Data.Fonction.Light
                Place = Class_Data.Place.Other
                Dates = Class_Data.Dates.MtoF
                Lines.Add("  " + Fonction.ToString + " " + Place.ToString + " " + Dates.ToString)
                For i As Integer = 0 To ((24 / 8) - 1)
                    Lines.Add("  hfunction_beg_place_date" + i.ToString + " = " + Format(UsePhase.Data.hfunction_beg_place_date(Fonction)(Place)(Dates)(i), DFmt))
                    Lines.Add("  hfunction_end_place_date" + i.ToString + " = " + Format(UsePhase.Data.hfunction_end_place_date(Fonction)(Place)(Dates)(i), DFmt))
                    Lines.Add("  Gainfunction_place_date" + i.ToString + " = " + Format(UsePhase.Data.Gainfunction_place_date(Fonction)(Place)(Dates)(i), DFmt))
                Next
                ' The last group, Light, Other and StoS, completes the eight combinations before
                ' the heating and cooling settings follow.
                Fonction = Class_Data.Fonction.Light
                Place = Class_Data.Place.Other
                Dates = Class_Data.Dates.StoS
                Lines.Add("  " + Fonction.ToString + " " + Place.ToString + " " + Dates.ToString)
                For i As Integer = 0 To ((24 / 8) - 1)
                    Lines.Add("  hfunction_beg_place_date" + i.ToString + " = " + Format(UsePhase.Data.hfunction_beg_place_date(Fonction)(Place)(Dates)(i), DFmt))
                    Lines.Add("  hfunction_end_place_date" + i.ToString + " = " + Format(UsePhase.Data.hfunction_end_place_date(Fonction)(Place)(Dates)(i), DFmt))
                    Lines.Add("  Gainfunction_place_date" + i.ToString + " = " + Format(UsePhase.Data.Gainfunction_place_date(Fonction)(Place)(Dates)(i), DFmt))
                Next

                ' After the scenarios come the heating and cooling setpoints, system choices and
                ' DHW values. Choices are written through ToString and numbers through DFmt.
                Lines.Add("  thetaint_sec_H = " + Format(UsePhase.Data.thetaint_sec_H, DFmt))
                Lines.Add("  thetaint_sec_C = " + Format(UsePhase.Data.thetaint_sec_C, DFmt))
                Lines.Add("  nH = " + Format(UsePhase.Data.nH, DFmt))
                Lines.Add("  nC = " + Format(UsePhase.Data.nC, DFmt))
                Lines.Add("  hbeg_heating = " + Format(UsePhase.Data.hbeg_heating, DFmt))
                Lines.Add("  hend_heating = " + Format(UsePhase.Data.hend_heating, DFmt))
                Lines.Add("  NbDayworking_heating = " + Format(UsePhase.Data.NbDayworking_heating, DFmt))
                Lines.Add("  etaheatingType_system = " + UsePhase.Data.etaheatingType_system.ToString)
                Lines.Add("  kenergytype_heating = " + UsePhase.Data.kenergytype_heating.ToString)
                Lines.Add("  kenergyHeatingValue() = " + Format(UsePhase.Data.kenergyHeatingValue, DFmt))
                Lines.Add("  NbDayworking_cooling = " + Format(UsePhase.Data.NbDayworking_cooling, DFmt))
                Lines.Add("  etacoolingType_system = " + UsePhase.Data.etacoolingType_system.ToString)
                Lines.Add("  kenergytype_cooling = " + UsePhase.Data.kenergytype_cooling.ToString)
                Lines.Add("  kenergyCoolingValue() = " + Format(UsePhase.Data.kenergyCoolingValue, DFmt))
                ' The heat-recovery flag, its percentage and etahru are all written, even when
                ' recovery is off.
                Lines.Add("  HeatRecovery = " + UsePhase.Data.HeatRecovery.ToString)
                Lines.Add("  HeatRecoveryPercentage = " + Format(UsePhase.Data.HeatRecoveryPercentage, DFmt))
                Lines.Add("  etahru = " + Format(UsePhase.Data.etahru, DFmt))
                Lines.Add("  thetaw_t = " + Format(UsePhase.Data.thetaw_t, DFmt))
                Lines.Add("  thetaw_outside = " + Format(UsePhase.Data.thetaw_outside, DFmt))
                Lines.Add("  DHWenergyreduction = " + Format(UsePhase.Data.DHWenergyreduction, DFmt))
                Lines.Add("  etaTypeDHW = " + UsePhase.Data.etaTypeDHW.ToString)
                Lines.Add("  etaDHWefficiency() = " + Format(UsePhase.Data.etaDHWefficiency, DFmt))
                Lines.Add("  kenergytype_DHW = " + UsePhase.Data.kenergytype_DHW.ToString)
                ' This is the last line for a building. Nothing closes the USEPHASE block, so the
                ' end of the list marks its end.
                Lines.Add("  kenergyDHWValue() = " + Format(UsePhase.Data.kenergyDHWValue, DFmt))
        End Select

    End Sub


#End Region

End Class
