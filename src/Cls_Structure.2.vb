Partial Public Class Cls_Structure

#Region "Methods"

    ''' <summary>
    ''' Reads a parsed data file, one line at a time, into this structure's fields. A line whose
    ''' keyword starts with BLOC switches the current section, and each later line is handled by the
    ''' section last opened. The first token of a line picks the field and the second token supplies
    ''' the value. lOKOpen comes back True unless any step throws; in that case the Catch sets it
    ''' False and warns the user.
    ''' </summary>
    Public Sub ReadInFile(ByVal Lines As List(Of String), ByRef lOKOpen As Boolean)

        ' Holds the section opened by the most recent BLOC line. Before the first BLOC line it
        ' keeps the enum's default value, so header-less lines go to whichever section that value
        ' selects.
        Dim OpenBLoc As Enu_Bloc
        ' These two, together with KL declared below, choose the function, place and day range
        ' that each group of the Scenario table writes into.
        Dim DateData As Class_Data.Dates
        Dim FunctionData As Class_Data.Fonction
        Dim i, j, PosEgal As Integer
        ' Holds the first four characters of the line's keyword, upper-cased. The BLOC test and
        ' the older sections compare against this, while Divers and UsePhase compare against the
        ' full keyword instead.
        Dim chBlancheEnCours As String
        ' Token array for the current line. DecomposeLine refills it for each line, and the
        ' Scenario reader replaces it with the 0-based output of String.Split.
        Dim Valeurs() As String
        Dim OkBloc As Boolean
        ' Set by DecomposeLine to the number of tokens found on the line; zero means there is
        ' nothing to process.
        Dim NbItems As Integer
        Dim curPosition As Integer = 0

        ' Gives Valeurs a valid one-element array before DecomposeLine first uses it.
        ReDim Valeurs(0)
        ' Assumes success up front; only the Catch below sets this back to False.
        lOKOpen = True

        ' Every parse step sits inside this Try, so a bad number, an unknown enum name or a
        ' missing token ends the whole read. Fields already assigned from earlier lines keep their
        ' new values.
        Try
            ' j is also moved forward inside the Scenario case, which lets that case consume its
            ' table lines so this loop does not read them again as keywords.
            For j = 0 To Lines.Count - 1

                ' The code reads the keyword from Valeurs(1) and the value from Valeurs(2), so the
                ' tokens produced here are used as starting at index 1.
                DecomposeLine(Lines(j), MyConst.SEPARATEURS_1, Valeurs, NbItems)
                ' Lines that give no tokens, such as blank ones, are skipped without touching
                ' OpenBLoc.
                If NbItems > 0 Then

                    ' Math.Min keeps keywords shorter than four characters from throwing. For
                    ' example, "h" gives "H" and "Uf" gives "UF".
                    chBlancheEnCours = Valeurs(1).Substring(0, Math.Min(4, Valeurs(1).Length)).ToUpper

                    ' A BLOC line only changes the active section and stores no data.
                    If chBlancheEnCours = "BLOC" Then
                        ' A BLOC line without a name token leaves the previous section active.
                        If NbItems > 1 Then
                            ' The section is chosen from the first four letters of its name,
                            ' ignoring case, so "Floor" and "FLOORING" both open Floor. A name not
                            ' in this list leaves OpenBLoc unchanged, and the lines after it fall
                            ' into the earlier section.
                            Select Case Valeurs(2).Substring(0, 4).ToUpper

                                Case Is = "IDEN" : OpenBLoc = Enu_Bloc.Identification
                                Case Is = "GENE" : OpenBLoc = Enu_Bloc.General
                                Case Is = "FLOO" : OpenBLoc = Enu_Bloc.Floor
                                Case Is = "SHEE" : OpenBLoc = Enu_Bloc.Bac
                                Case Is = "STEE" : OpenBLoc = Enu_Bloc.SteelStructure
                                Case Is = "CONC" : OpenBLoc = Enu_Bloc.ConcreteStructure
                                Case Is = "BSTE" : OpenBLoc = Enu_Bloc.SteelStructureBridge
                                Case Is = "BCON" : OpenBLoc = Enu_Bloc.ConcreteStructureBridge
                                Case Is = "STTR" : OpenBLoc = Enu_Bloc.SteelTransport
                                Case Is = "CONT" : OpenBLoc = Enu_Bloc.ConcreteTransport
                                Case Is = "DIVE" : OpenBLoc = Enu_Bloc.Divers
                                Case Is = "USEP" : OpenBLoc = Enu_Bloc.UsePhase
                            End Select
                        End If
                    Else
                        ' Dispatches a data line to the field set of the section currently open.
                        Select Case OpenBLoc

                            Case Enu_Bloc.Identification

                                ' InStr returns the 1-based position of the first "=", and the
                                ' Substring calls below use it as a 0-based index. This skips both
                                ' the "=" and the character after it. For example, "USER = Ann"
                                ' gives PosEgal 6, and Substring(7) yields "Ann".
                                If NbItems > 1 Then PosEgal = InStr(Lines(j), "=")
                                Select Case chBlancheEnCours

                                    ' Identification values are cut from the raw line rather than
                                    ' from the tokens, so a value containing separators survives
                                    ' whole. A line with only a keyword clears the field to an
                                    ' empty string.
                                    Case Is = "USER" : If NbItems > 1 Then IDUtilisateur = Lines(j).Substring(PosEgal + 1) Else IDUtilisateur = ""
                                    Case Is = "COMP" : If NbItems > 1 Then IDSociete = Lines(j).Substring(PosEgal + 1) Else IDSociete = ""
                                    Case Is = "PROJ" : If NbItems > 1 Then IDProjet = Lines(j).Substring(PosEgal + 1) Else IDProjet = ""
                                    Case Is = "STRU" : If NbItems > 1 Then IDLabel = Lines(j).Substring(PosEgal + 1) Else IDLabel = ""
                                    Case Is = "COMM" : If NbItems > 1 Then IDCommentaire = Lines(j).Substring(PosEgal + 1) Else IDCommentaire = ""

                                End Select

                            Case Enu_Bloc.General
                                Select Case chBlancheEnCours
                                    ' Only the first four letters of the value are tested here,
                                    ' upper-cased. Any other value leaves Me.Type as it was.
                                    Case Is = "TYPE"
                                        Select Case Valeurs(2).Substring(0, 4).ToUpper
                                            Case Is = "BUIL" : Me.Type = Enu_TypeStructure.Building
                                            ' Choosing Bridge zeroes the building dimensions and
                                            ' floor count. A LENG, WIDT or NBFL line is therefore
                                            ' only kept if it comes after the TYPE line.
                                            Case Is = "BRID" : Me.Type = Enu_TypeStructure.Bridge
                                                Longueur = 0.0
                                                Largeur = 0.0
                                                NbFloor = 0
                                        End Select
                                    ' Numeric values go through TraiteReal. A value that cannot be
                                    ' converted throws and ends the read through the Catch.
                                    Case Is = "LENG" : Me.Longueur = TraiteReal(Valeurs(2))
                                    Case Is = "WIDT" : Me.Largeur = TraiteReal(Valeurs(2))
                                    Case Is = "NBFL" : Me.NbFloor = TraiteReal(Valeurs(2))
                                    ' lAreaDefaut is True only when the value begins with "AUTO",
                                    ' in any case. Any other value, including an empty one, gives
                                    ' False.
                                    Case Is = "CALA" : lAreaDefaut = (Valeurs(2).ToUpper.Substring(0, Math.Min(4, Valeurs(2).Length)) = "AUTO")
                                    Case Is = "AREA" : AreaFloor = TraiteReal(Valeurs(2))
                                End Select

                            Case Enu_Bloc.Floor
                                Select Case chBlancheEnCours
                                    Case Is = "TYPE"

                                        ' Floor types are matched on the first four upper-cased
                                        ' letters, with Math.Min protecting short values. An
                                        ' unknown value keeps the previous Floor.Type.
                                        Select Case Valeurs(2).ToUpper.Substring(0, Math.Min(4, Valeurs(2).Length))
                                            Case Is = "PLAI" : Floor.Type = Enu_TypeFloor.PlainSlab
                                            Case Is = "COMP" : Floor.Type = Enu_TypeFloor.Composite
                                            Case Is = "PERM" : Floor.Type = Enu_TypeFloor.PermanentFormwork
                                            Case Is = "PREF" : Floor.Type = Enu_TypeFloor.PreFabricated
                                            Case Is = "DRYF" : Floor.Type = Enu_TypeFloor.DryFloor
                                        End Select

                                    Case Is = "CEME" : BetonPlancher.RhoCement = TraiteReal(Valeurs(2))
                                    ' Only a value equal to "YES" after upper-casing gives True,
                                    ' so "Y" or "TRUE" read as False.
                                    Case Is = "DEFA" : BetonPlancher.lDensityDefaut = (Valeurs(2).ToUpper = "YES")
                                    Case Is = "DENS" : BetonPlancher.Density = TraiteReal(Valeurs(2))
                                    Case Is = "DEPT" : Floor.Depth = TraiteReal(Valeurs(2))
                                    Case Is = "REIN" : Floor.MasseArmatures = TraiteReal(Valeurs(2))

                                End Select

                            Case Enu_Bloc.Bac
                                Select Case chBlancheEnCours
                                    ' Both statements after Then belong to the single-line If.
                                    ' PosEgal is recomputed here because the Bac section does not
                                    ' share the Identification step above, and the same +1 offset
                                    ' drops the character after "=".
                                    Case Is = "LABE" : If NbItems > 1 Then PosEgal = InStr(Lines(j), "=") : Bac.Label = Lines(j).Substring(PosEgal + 1) Else Bac.Label = ""
                                    ' Only the first element of Bac.Epaisseur is loaded from the
                                    ' file.
                                    Case Is = "THIC" : Bac.Epaisseur(0) = TraiteReal(Valeurs(2))
                                End Select

                            Case Enu_Bloc.SteelStructure
                                Select Case chBlancheEnCours
                                    ' Each steel quantity is read as a single real and overwrites
                                    ' any earlier value for the same keyword.
                                    Case Is = "BEAM" : mSteelBeam = TraiteReal(Valeurs(2))
                                    Case Is = "COLU" : mSteelColumns = TraiteReal(Valeurs(2))
                                    Case Is = "STUD" : mSteelStuds = TraiteReal(Valeurs(2))
                                    Case Is = "PART" : mSteelParts = TraiteReal(Valeurs(2))
                                    Case Is = "BOLT" : mSteelBolts = TraiteReal(Valeurs(2))
                                End Select

                            Case Enu_Bloc.ConcreteStructure
                                Select Case chBlancheEnCours
                                    ' The ConcreteStructure section fills BetonStructure, the same
                                    ' object the bridge concrete section also writes to.
                                    Case Is = "CEME" : BetonStructure.RhoCement = TraiteReal(Valeurs(2))
                                    Case Is = "DEFA" : BetonStructure.lDensityDefaut = (Valeurs(2).ToUpper = "YES")
                                    Case Is = "DENS" : BetonStructure.Density = TraiteReal(Valeurs(2))
                                    Case Is = "BEAM" : mConcreteBeams = TraiteReal(Valeurs(2))
                                    Case Is = "COLU" : mConcreteColumns = TraiteReal(Valeurs(2))
                                    Case Is = "REIN" : mConcreteArmatures = TraiteReal(Valeurs(2))
                                End Select

                            Case Enu_Bloc.SteelStructureBridge
                                Select Case chBlancheEnCours
                                    Case Is = "PROF" : mBrSteelProfiles = TraiteReal(Valeurs(2))
                                    Case Is = "OSEC" : mBrSteelOSections = TraiteReal(Valeurs(2))
                                    Case Is = "ENDP" : mBrSteelEndPlates = TraiteReal(Valeurs(2))
                                    Case Is = "OREB" : mBrSteelORebar = TraiteReal(Valeurs(2))
                                    Case Is = "STUD" : mBrSteelStuds = TraiteReal(Valeurs(2))
                                End Select

                            Case Enu_Bloc.ConcreteStructureBridge
                                Select Case chBlancheEnCours
                                    ' The bridge concrete section writes to the same
                                    ' BetonStructure and mConcreteArmatures fields as
                                    ' ConcreteStructure. If both sections appear, the one read
                                    ' later wins.
                                    Case Is = "CEME" : BetonStructure.RhoCement = TraiteReal(Valeurs(2))
                                    Case Is = "DEFA" : BetonStructure.lDensityDefaut = (Valeurs(2).ToUpper = "YES")
                                    Case Is = "MASS" : mBrConcrete = TraiteReal(Valeurs(2))
                                    Case Is = "REIN" : mConcreteArmatures = TraiteReal(Valeurs(2))
                                End Select

                            Case Enu_Bloc.SteelTransport
                                Select Case chBlancheEnCours
                                    Case Is = "METH"
                                        ' "AVER" selects the average transport method and "USER"
                                        ' the user-supplied one. Any other value leaves
                                        ' lSteelTransportAverage unchanged.
                                        Select Case Valeurs(2).ToUpper.Substring(0, Math.Min(4, Valeurs(2).Length))
                                            Case Is = "AVER" : lSteelTransportAverage = True
                                            Case Is = "USER" : lSteelTransportAverage = False
                                        End Select
                                    Case Is = "MTRA"
                                    Case Is = "RATT" : RatioSteelTrain = TraiteReal(Valeurs(2))
                                    Case Is = "DTRA" : dSteelTrain = TraiteReal(Valeurs(2))
                                    Case Is = "DTRU" : dSteelTruck = TraiteReal(Valeurs(2))
                                End Select

                            Case Enu_Bloc.ConcreteTransport
                                Select Case chBlancheEnCours
                                    ' Concrete transport values are plain reals: a ratio and two
                                    ' distances, each converted with TraiteReal.
                                    Case Is = "RATI" : RatioConcreteMixer = TraiteReal(Valeurs(2))
                                    Case Is = "DMIX" : dConcreteMixer = TraiteReal(Valeurs(2))
                                    Case Is = "DREG" : dConcreteRegular = TraiteReal(Valeurs(2))
                                End Select

                            Case Enu_Bloc.Divers
                                ' From here on, keywords are compared whole and case-sensitively
                                ' against Valeurs(1), not against the four-letter prefix.
                                Select Case Valeurs(1)
                                    Case Is = "mWoodBeams" : mWoodBeams = TraiteReal(Valeurs(2))
                                    Case Is = "mWoodColumns" : mWoodColumns = TraiteReal(Valeurs(2))
                                    Case Is = "RatioWoodTrain" : RatioWoodTrain = TraiteReal(Valeurs(2))
                                    Case Is = "dWoodTrain" : dWoodTrain = TraiteReal(Valeurs(2))
                                    Case Is = "dWoodTruck" : dWoodTruck = TraiteReal(Valeurs(2))
                                    ' [Enum].Parse is called without ignoreCase, so the stored
                                    ' name must match an enum member exactly or it throws into the
                                    ' Catch.
                                    Case Is = "BetonPlancherConcreteGrade" : BetonPlancher.ConcreteGrade = [Enum].Parse(GetType(Cls_Beton.Enu_ConcreteGrade), Valeurs(2))
                                    Case Is = "BetonPlancherConcreteType" : BetonPlancher.ConcreteType = [Enum].Parse(GetType(Cls_Beton.Enu_ConcreteType), Valeurs(2))
                                    Case Is = "BetonStructureConcreteGrade" : BetonStructure.ConcreteGrade = [Enum].Parse(GetType(Cls_Beton.Enu_ConcreteGrade), Valeurs(2))
                                    Case Is = "BetonStructureConcreteType" : BetonStructure.ConcreteType = [Enum].Parse(GetType(Cls_Beton.Enu_ConcreteType), Valeurs(2))
                                    ' CInt throws on a non-integer value, which also aborts the
                                    ' read.
                                    Case Is = "DataFileVersion" : VersionLogiciel.DataFileVersion = CInt(Valeurs(2))
                                End Select

                            Case Enu_Bloc.UsePhase
                                ' UsePhase keywords are matched whole and case-sensitively. An
                                ' unlisted keyword is ignored.
                                Select Case Valeurs(1)
                                    Case Is = "lb0" : UsePhase.Data.lb0 = TraiteReal(Valeurs(2))
                                    Case Is = "wb0" : UsePhase.Data.wb0 = TraiteReal(Valeurs(2))
                                    Case Is = "Hfloor" : UsePhase.Data.hfloor = TraiteReal(Valeurs(2))
                                    Case Is = "Hfloorceiling" : UsePhase.Data.hfloorceiling = TraiteReal(Valeurs(2))
                                    ' CBool on a string accepts "True" or "False" in any case, or
                                    ' a numeric string where zero gives False. Anything else
                                    ' throws.
                                    Case Is = "UsePhaseON" : UsePhaseON = CBool(Valeurs(2))
                                    ' The location is looked up by name in ListeLocation.
                                    ' GetConstant then runs immediately with its climate and the
                                    ' ShadingType held at that moment, so a ShadingType line
                                    ' placed after Location is not part of this call.
                                    Case Is = "Location" : UsePhase.Data.Location = Class_Location.Element(UsePhase.Data.ListeLocation, Valeurs(2))
                                        UsePhase.Data.GetConstant(UsePhase.Data.Location.GeigerClimat, UsePhase.Data.ShadingType)
                                    ' The target enum type is taken from the current value of the
                                    ' field itself, so Parse converts the name into the same enum
                                    ' the property already holds.
                                    Case Is = "BuildingType" : UsePhase.Data.Building = [Enum].Parse(UsePhase.Data.Building.GetType, Valeurs(2))
                                    Case Is = "Aext_floor" : UsePhase.Data.Aext_floor = TraiteReal(Valeurs(2))
                                    Case Is = "Aroof" : UsePhase.Data.Aroof = TraiteReal(Valeurs(2))
                                    Case Is = "Aslopedroof" : UsePhase.Data.Aslopedroof = TraiteReal(Valeurs(2))
                                    Case Is = "Aconditionedarea" : UsePhase.Data.Aconditionedarea = TraiteReal(Valeurs(2))
                                    Case Is = "AkitchenPercentage" : UsePhase.Data.AkitchenPercentage = TraiteReal(Valeurs(2))
                                    Case Is = "AotherconditionedareaPercentage" : UsePhase.Data.AotherconditionedareaPercentage = TraiteReal(Valeurs(2))
                                    ' The "(4)" keywords carry four values on one line, in
                                    ' Valeurs(2) to Valeurs(5), which are stored at indices 1 to
                                    ' 4. A line with fewer values throws.
                                    Case Is = "Alat(4)"
                                        UsePhase.Data.Alat(1) = TraiteReal(Valeurs(2))
                                        UsePhase.Data.Alat(2) = TraiteReal(Valeurs(3))
                                        UsePhase.Data.Alat(3) = TraiteReal(Valeurs(4))
                                        UsePhase.Data.Alat(4) = TraiteReal(Valeurs(5))
                                    Case Is = "AlatPercentage_opening(4)"
                                        UsePhase.Data.AlatPercentage_opening(1) = TraiteReal(Valeurs(2))
                                        UsePhase.Data.AlatPercentage_opening(2) = TraiteReal(Valeurs(3))
                                        UsePhase.Data.AlatPercentage_opening(3) = TraiteReal(Valeurs(4))
                                        UsePhase.Data.AlatPercentage_opening(4) = TraiteReal(Valeurs(5))
                                    Case Is = "Aroof_opening" : UsePhase.Data.Aroof_opening = TraiteReal(Valeurs(2))
                                    Case Is = "Fglazing_sh(4)"
                                        UsePhase.Data.Fglazing_sh(1) = TraiteReal(Valeurs(2))
                                        UsePhase.Data.Fglazing_sh(2) = TraiteReal(Valeurs(3))
                                        UsePhase.Data.Fglazing_sh(3) = TraiteReal(Valeurs(4))
                                        UsePhase.Data.Fglazing_sh(4) = TraiteReal(Valeurs(5))
                                    Case Is = "Fglazing_sh_roof" : UsePhase.Data.Fglazing_sh_roof = TraiteReal(Valeurs(2))
                                    Case Is = "Fwall_sh(4)"
                                        UsePhase.Data.Fwall_sh(1) = TraiteReal(Valeurs(2))
                                        UsePhase.Data.Fwall_sh(2) = TraiteReal(Valeurs(3))
                                        UsePhase.Data.Fwall_sh(3) = TraiteReal(Valeurs(4))
                                        UsePhase.Data.Fwall_sh(4) = TraiteReal(Valeurs(5))
                                    ' Facade, Roof and OpeningType are resolved by name from their
                                    ' own macro-component lists rather than stored as text.
                                    Case Is = "Facade" : UsePhase.Data.Facade = Class_MacroComponent.Element(UsePhase.Data.ListeMacroComponentFacade, Valeurs(2))
                                    Case Is = "Roof" : UsePhase.Data.Roof = Class_MacroComponent.Element(UsePhase.Data.ListeMacroComponentRoof, Valeurs(2))
                                    Case Is = "Uext_floor" : UsePhase.Data.Uext_floor = TraiteReal(Valeurs(2))
                                    Case Is = "Uslopedroof" : UsePhase.Data.Uslopedroof = TraiteReal(Valeurs(2))
                                    Case Is = "Ufloorunconditionedspace" : UsePhase.Data.Ufloorunconditionedspace = TraiteReal(Valeurs(2))
                                    Case Is = "Uf" : UsePhase.Data.Uf = TraiteReal(Valeurs(2))
                                    Case Is = "OpeningType" : UsePhase.Data.OpeningType = Class_MacroComponent.Element(UsePhase.Data.ListeMacroComponentOpening, Valeurs(2))
                                    Case Is = "NightHeatingActivation" : UsePhase.Data.NightHeatingActivation = CBool(Valeurs(2))
                                    Case Is = "DayCoolingActivation" : UsePhase.Data.DayCoolingActivation = CBool(Valeurs(2))
                                    Case Is = "FrameAreaFraction" : UsePhase.Data.FrameAreaFraction = TraiteReal(Valeurs(2))
                                    Case Is = "ShadingType" : UsePhase.Data.ShadingType = [Enum].Parse(UsePhase.Data.ShadingType.GetType, Valeurs(2))
                                    Case Is = "ShadingColor" : UsePhase.Data.ShadingColor = [Enum].Parse(UsePhase.Data.ShadingColor.GetType, Valeurs(2))
                                    ' The user-defined shading entry is replaced only if a
                                    ' ShadingType line set User_Defined earlier in the file.
                                    ' Otherwise this line is ignored.
                                    Case Is = "ff()"
                                        If UsePhase.Data.ShadingType = Class_Data.ShaderType.User_Defined Then
                                            ' All three constructor arguments come from the same
                                            ' token, Valeurs(2).
                                            Dim Shader As New Class_Data.ShaderStructure(TraiteReal(Valeurs(2)), TraiteReal(Valeurs(2)), TraiteReal(Valeurs(2)))
                                            UsePhase.Data.ShaderTypeDictionary(Class_Data.ShaderType.User_Defined) = Shader
                                        End If
                                    Case Is = "Shutter" : UsePhase.Data.Shutter = [Enum].Parse(UsePhase.Data.Shutter.GetType, Valeurs(2))
                                    Case Is = "Soil" : UsePhase.Data.Soil = [Enum].Parse(UsePhase.Data.Soil.GetType, Valeurs(2))
                                    ' RhoC() and Lambda() only act once Soil has been read as
                                    ' User_Defined. Each builds a fresh pair that takes the new
                                    ' value from this line and the other value from the current
                                    ' UsePhase.Data property.
                                    Case Is = "RhoC()"
                                        If UsePhase.Data.Soil = Class_Data.SoilType.User_Defined Then
                                            Dim Soil As New Class_Data.CoupleLambdaRho
                                            Soil.Lambda = UsePhase.Data.Lambda
                                            Soil.Rho = TraiteReal(Valeurs(2))
                                            UsePhase.Data.SoilTypeDictionary(Class_Data.SoilType.User_Defined) = Soil
                                        End If
                                    ' Same pattern as RhoC(): the new Lambda is paired with the
                                    ' current UsePhase.Data.RhoC, and the User_Defined soil entry
                                    ' is replaced.
                                    Case Is = "Lambda()"
                                        If UsePhase.Data.Soil = Class_Data.SoilType.User_Defined Then
                                            Dim Soil As New Class_Data.CoupleLambdaRho
                                            Soil.Lambda = TraiteReal(Valeurs(2))
                                            Soil.Rho = UsePhase.Data.RhoC
                                            UsePhase.Data.SoilTypeDictionary(Class_Data.SoilType.User_Defined) = Soil
                                        End If
                                    Case Is = "ConcreteThickness" : UsePhase.Data.ConcreteFloorThickness = TraiteReal(Valeurs(2))
                                    Case Is = "ConcreteSteel" : UsePhase.Data.ConcreteFloorSteel = TraiteReal(Valeurs(2))
                                    Case Is = "DefaultPeri" : UsePhase.Data.DefaultPeri = CBool(Valeurs(2))
                                    Case Is = "PeriCustom" : UsePhase.Data.PeriCustom = TraiteReal(Valeurs(2))
                                    Case Is = "AgroundCustom" : UsePhase.Data.AgroundCustom = TraiteReal(Valeurs(2))
                                    Case Is = "wground" : UsePhase.Data.wground = TraiteReal(Valeurs(2))
                                    ' GroundFloorType, EdgeInsulation and BasementType are parsed
                                    ' by exact enum name, like the other enum fields in this
                                    ' section.
                                    Case Is = "GroundFloorType" : UsePhase.Data.GroundFloorType = [Enum].Parse(UsePhase.Data.GroundFloorType.GetType, Valeurs(2))
                                    Case Is = "EdgeInsulation" : UsePhase.Data.EdgeInsulation = [Enum].Parse(UsePhase.Data.EdgeInsulation.GetType, Valeurs(2))
                                    Case Is = "dn_hor" : UsePhase.Data.dn_hor = TraiteReal(Valeurs(2))
                                    Case Is = "Lambdahor" : UsePhase.Data.Lambdahor = TraiteReal(Valeurs(2))
                                    Case Is = "whor" : UsePhase.Data.whor = TraiteReal(Valeurs(2))
                                    Case Is = "dn_vert" : UsePhase.Data.dn_vert = TraiteReal(Valeurs(2))
                                    Case Is = "Lambdavert" : UsePhase.Data.Lambdavert = TraiteReal(Valeurs(2))
                                    Case Is = "wvert" : UsePhase.Data.wvert = TraiteReal(Valeurs(2))
                                    Case Is = "BasementType" : UsePhase.Data.BasementType = [Enum].Parse(UsePhase.Data.BasementType.GetType, Valeurs(2))
                                    Case Is = "h" : UsePhase.Data.h = TraiteReal(Valeurs(2))
                                    Case Is = "hz" : UsePhase.Data.hz = TraiteReal(Valeurs(2))
                                    Case Is = "Airflow" : UsePhase.Data.Airflow = TraiteReal(Valeurs(2))
                                    Case Is = "DefaultRse" : UsePhase.Data.DefaultRse = CBool(Valeurs(2))
                                    Case Is = "RseCustom" : UsePhase.Data.RseCustom = TraiteReal(Valeurs(2))
                                    Case Is = "Color" : UsePhase.Data.Color = [Enum].Parse(UsePhase.Data.Color.GetType, Valeurs(2))
                                    Case Is = "KmExtFloor" : UsePhase.Data.KmExtFloor = TraiteReal(Valeurs(2))
                                    Case Is = "KmIntermFloor" : UsePhase.Data.KmIntermFloor = TraiteReal(Valeurs(2))
                                    Case Is = "KmInternalWall" : UsePhase.Data.KmInternalWall = TraiteReal(Valeurs(2))
                                    Case Is = "RatioInternWall" : UsePhase.Data.Ratio_intern_walls = TraiteReal(Valeurs(2))
                                    Case Is = "KmGround" : UsePhase.Data.KmGround = TraiteReal(Valeurs(2))
                                    Case Is = "hr" : UsePhase.Data.hr = TraiteReal(Valeurs(2))
                                    ' The Scenario keyword introduces a fixed-layout table of 8
                                    ' groups. Each group has 3 slots, and each slot has beg, end
                                    ' and gain lines, in that order. Starting from Scenario at
                                    ' line s, the groups begin at s+2, s+12, …, s+72, with one
                                    ' skipped line before each group. The last group ends at s+80,
                                    ' and after the final j += 8 the outer loop resumes at s+81.
                                    Case Is = "Scenario"
                                        ' Moves past the Scenario line and the line after it to
                                        ' the first beg line of the first group.
                                        j += 2
                                        FunctionData = Class_Data.Fonction.Occupancy
                                        ' KL, FunctionData and DateData together select the slot
                                        ' set that the loop below fills.
                                        Dim KL As Class_Data.Place = Class_Data.Place.Kitchen
                                        DateData = Class_Data.Dates.MtoF
                                        ' For slot i, the beg, end and gain lines sit at j+3i,
                                        ' j+1+3i and j+2+3i. For example, i = 2 reads j+6, j+7 and
                                        ' j+8.
                                        For i = 0 To 2
                                            'lecture

                                            'beg
                                            Valeurs = Lines((j + 3 * i)).Split(MyConst.SEPARATEURS_1, System.StringSplitOptions.RemoveEmptyEntries)
                                            ' Scenario lines are split directly with empty entries
                                            ' removed, so index 1 is the second token, the value
                                            ' after the label. The target is indexed by function,
                                            ' place, day range and slot.
                                            UsePhase.Data.hfunction_beg_place_date(FunctionData)(KL)(DateData)(i) = TraiteReal(Valeurs(1))
                                            'End 
                                            Valeurs = Lines(j + 1 + 3 * i).Split(MyConst.SEPARATEURS_1, System.StringSplitOptions.RemoveEmptyEntries)
                                            UsePhase.Data.hfunction_end_place_date(FunctionData)(KL)(DateData)(i) = TraiteReal(Valeurs(1))
                                            'gain
                                            Valeurs = Lines(j + 2 + 3 * i).Split(MyConst.SEPARATEURS_1, System.StringSplitOptions.RemoveEmptyEntries)
                                            UsePhase.Data.Gainfunction_place_date(FunctionData)(KL)(DateData)(i) = TraiteReal(Valeurs(1))
                                        Next

                                        ' The previous group used j to j+8, so j += 10 skips one
                                        ' line and starts the next group. This covers Occupancy,
                                        ' Kitchen and the StoS day range.
                                        j += 10
                                        FunctionData = Class_Data.Fonction.Occupancy
                                        KL = Class_Data.Place.Kitchen
                                        DateData = Class_Data.Dates.StoS
                                        For i = 0 To 2

                                            'beg
                                            Valeurs = Lines(j + 3 * i).Split(MyConst.SEPARATEURS_1, System.StringSplitOptions.RemoveEmptyEntries)
                                            UsePhase.Data.hfunction_beg_place_date(FunctionData)(KL)(DateData)(i) = TraiteReal(Valeurs(1))
                                            'End 
                                            Valeurs = Lines(j + 1 + 3 * i).Split(MyConst.SEPARATEURS_1, System.StringSplitOptions.RemoveEmptyEntries)
                                            UsePhase.Data.hfunction_end_place_date(FunctionData)(KL)(DateData)(i) = TraiteReal(Valeurs(1))
                                            'gain
                                            Valeurs = Lines(j + 2 + 3 * i).Split(MyConst.SEPARATEURS_1, System.StringSplitOptions.RemoveEmptyEntries)
                                            UsePhase.Data.Gainfunction_place_date(FunctionData)(KL)(DateData)(i) = TraiteReal(Valeurs(1))
                                        Next

                                        ' Third group: Occupancy in Other places on the MtoF day
                                        ' range, using the same 3 × 3 line layout.
                                        j += 10
                                        FunctionData = Class_Data.Fonction.Occupancy
                                        KL = Class_Data.Place.Other
                                        DateData = Class_Data.Dates.MtoF
                                        For i = 0 To 2

                                            'beg
                                            Valeurs = Lines(j + 3 * i).Split(MyConst.SEPARATEURS_1, System.StringSplitOptions.RemoveEmptyEntries)
                                            UsePhase.Data.hfunction_beg_place_date(FunctionData)(KL)(DateData)(i) = TraiteReal(Valeurs(1))
                                            'End 
                                            Valeurs = Lines(j + 1 + 3 * i).Split(MyConst.SEPARATEURS_1, System.StringSplitOptions.RemoveEmptyEntries)
                                            UsePhase.Data.hfunction_end_place_date(FunctionData)(KL)(DateData)(i) = TraiteReal(Valeurs(1))
                                            'gain
                                            Valeurs = Lines(j + 2 + 3 * i).Split(MyConst.SEPARATEURS_1, System.StringSplitOptions.RemoveEmptyEntries)
                                            UsePhase.Data.Gainfunction_place_date(FunctionData)(KL)(DateData)(i) = TraiteReal(Valeurs(1))
                                        Next

                                        ' Fourth group: Occupancy in Other places on the StoS day
                                        ' range.
                                        j += 10
                                        FunctionData = Class_Data.Fonction.Occupancy
                                        KL = Class_Data.Place.Other
                                        DateData = Class_Data.Dates.StoS
                                        For i = 0 To 2

                                            'beg
                                            Valeurs = Lines(j + 3 * i).Split(MyConst.SEPARATEURS_1, System.StringSplitOptions.RemoveEmptyEntries)
                                            UsePhase.Data.hfunction_beg_place_date(FunctionData)(KL)(DateData)(i) = TraiteReal(Valeurs(1))
                                            'End 
                                            Valeurs = Lines(j + 1 + 3 * i).Split(MyConst.SEPARATEURS_1, System.StringSplitOptions.RemoveEmptyEntries)
                                            UsePhase.Data.hfunction_end_place_date(FunctionData)(KL)(DateData)(i) = TraiteReal(Valeurs(1))
                                            'gain
                                            Valeurs = Lines(j + 2 + 3 * i).Split(MyConst.SEPARATEURS_1, System.StringSplitOptions.RemoveEmptyEntries)
                                            UsePhase.Data.Gainfunction_place_date(FunctionData)(KL)(DateData)(i) = TraiteReal(Valeurs(1))
                                        Next

                                        ' Fifth group: the same layout switches to the Light
                                        ' function, for Kitchen on the MtoF day range.
                                        j += 10
                                        FunctionData = Class_Data.Fonction.Light
                                        KL = Class_Data.Place.Kitchen
                                        DateData = Class_Data.Dates.MtoF
                                        For i = 0 To 2

                                            'beg
                                            Valeurs = Lines(j + 3 * i).Split(MyConst.SEPARATEURS_1, System.StringSplitOptions.RemoveEmptyEntries)
                                            UsePhase.Data.hfunction_beg_place_date(FunctionData)(KL)(DateData)(i) = TraiteReal(Valeurs(1))
                                            'End 
                                            Valeurs = Lines(j + 1 + 3 * i).Split(MyConst.SEPARATEURS_1, System.StringSplitOptions.RemoveEmptyEntries)
                                            UsePhase.Data.hfunction_end_place_date(FunctionData)(KL)(DateData)(i) = TraiteReal(Valeurs(1))
                                            'gain
                                            Valeurs = Lines(j + 2 + 3 * i).Split(MyConst.SEPARATEURS_1, System.StringSplitOptions.RemoveEmptyEntries)
                                            UsePhase.Data.Gainfunction_place_date(FunctionData)(KL)(DateData)(i) = TraiteReal(Valeurs(1))
                                        Next

                                        ' Sixth group: Light, Kitchen, StoS.
                                        j += 10
                                        FunctionData = Class_Data.Fonction.Light
                                        KL = Class_Data.Place.Kitchen
                                        DateData = Class_Data.Dates.StoS
                                        For i = 0 To 2

                                            'beg
                                            Valeurs = Lines(j + 3 * i).Split(MyConst.SEPARATEURS_1, System.StringSplitOptions.RemoveEmptyEntries)
                                            UsePhase.Data.hfunction_beg_place_date(FunctionData)(KL)(DateData)(i) = TraiteReal(Valeurs(1))
                                            'End 
                                            Valeurs = Lines(j + 1 + 3 * i).Split(MyConst.SEPARATEURS_1, System.StringSplitOptions.RemoveEmptyEntries)
                                            UsePhase.Data.hfunction_end_place_date(FunctionData)(KL)(DateData)(i) = TraiteReal(Valeurs(1))
                                            'gain
                                            Valeurs = Lines(j + 2 + 3 * i).Split(MyConst.SEPARATEURS_1, System.StringSplitOptions.RemoveEmptyEntries)
                                            UsePhase.Data.Gainfunction_place_date(FunctionData)(KL)(DateData)(i) = TraiteReal(Valeurs(1))
                                        Next

                                        ' Seventh group: Light, Other, MtoF.
                                        j += 10
                                        FunctionData = Class_Data.Fonction.Light
                                        KL = Class_Data.Place.Other
                                        DateData = Class_Data.Dates.MtoF
                                        For i = 0 To 2

                                            'beg
                                            Valeurs = Lines(j + 3 * i).Split(MyConst.SEPARATEURS_1, System.StringSplitOptions.RemoveEmptyEntries)
                                            UsePhase.Data.hfunction_beg_place_date(FunctionData)(KL)(DateData)(i) = TraiteReal(Valeurs(1))
                                            'End 
                                            Valeurs = Lines(j + 1 + 3 * i).Split(MyConst.SEPARATEURS_1, System.StringSplitOptions.RemoveEmptyEntries)
                                            UsePhase.Data.hfunction_end_place_date(FunctionData)(KL)(DateData)(i) = TraiteReal(Valeurs(1))
                                            'gain
                                            Valeurs = Lines(j + 2 + 3 * i).Split(MyConst.SEPARATEURS_1, System.StringSplitOptions.RemoveEmptyEntries)
                                            UsePhase.Data.Gainfunction_place_date(FunctionData)(KL)(DateData)(i) = TraiteReal(Valeurs(1))
                                        Next

                                        ' Eighth and last group: Light, Other, StoS, read from
                                        ' lines j to j+8.
                                        j += 10
                                        FunctionData = Class_Data.Fonction.Light
                                        KL = Class_Data.Place.Other
                                        DateData = Class_Data.Dates.StoS
                                        For i = 0 To 2

                                            'beg
                                            Valeurs = Lines(j + 3 * i).Split(MyConst.SEPARATEURS_1, System.StringSplitOptions.RemoveEmptyEntries)
                                            UsePhase.Data.hfunction_beg_place_date(FunctionData)(KL)(DateData)(i) = TraiteReal(Valeurs(1))
                                            'End 
                                            Valeurs = Lines(j + 1 + 3 * i).Split(MyConst.SEPARATEURS_1, System.StringSplitOptions.RemoveEmptyEntries)
                                            UsePhase.Data.hfunction_end_place_date(FunctionData)(KL)(DateData)(i) = TraiteReal(Valeurs(1))
                                            'gain
                                            Valeurs = Lines(j + 2 + 3 * i).Split(MyConst.SEPARATEURS_1, System.StringSplitOptions.RemoveEmptyEntries)
                                            UsePhase.Data.Gainfunction_place_date(FunctionData)(KL)(DateData)(i) = TraiteReal(Valeurs(1))
                                        Next

                                        ' Sets j to the last line of the table, j+8. The For
                                        ' loop's own increment then moves to the first line after
                                        ' the Scenario table.
                                        j += 8
                                    Case Is = "thetaint_sec_H" : UsePhase.Data.thetaint_sec_H = TraiteReal(Valeurs(2))
                                    Case Is = "thetaint_sec_C" : UsePhase.Data.thetaint_sec_C = TraiteReal(Valeurs(2))
                                    Case Is = "nH" : UsePhase.Data.nH = TraiteReal(Valeurs(2))
                                    Case Is = "nC" : UsePhase.Data.nC = TraiteReal(Valeurs(2))
                                    Case Is = "hbeg_heating" : UsePhase.Data.hbeg_heating = TraiteReal(Valeurs(2))
                                    Case Is = "hend_heating" : UsePhase.Data.hend_heating = TraiteReal(Valeurs(2))
                                    ' NbDayworking_heating and NbDayworking_cooling go through
                                    ' TraiteReal like the other numeric fields.
                                    Case Is = "NbDayworking_heating" : UsePhase.Data.NbDayworking_heating = TraiteReal(Valeurs(2))
                                    ' The heating and cooling system and energy type fields are
                                    ' enums parsed by exact name. An unknown name aborts the read.
                                    Case Is = "etaheatingType_system" : UsePhase.Data.etaheatingType_system = [Enum].Parse(UsePhase.Data.etaheatingType_system.GetType, Valeurs(2))
                                    Case Is = "kenergytype_heating" : UsePhase.Data.kenergytype_heating = [Enum].Parse(UsePhase.Data.kenergytype_heating.GetType, Valeurs(2))
                                    Case Is = "NbDayworking_cooling" : UsePhase.Data.NbDayworking_cooling = TraiteReal(Valeurs(2))
                                    Case Is = "etacoolingType_system" : UsePhase.Data.etacoolingType_system = [Enum].Parse(UsePhase.Data.etacoolingType_system.GetType, Valeurs(2))
                                    Case Is = "kenergytype_cooling" : UsePhase.Data.kenergytype_cooling = [Enum].Parse(UsePhase.Data.kenergytype_cooling.GetType, Valeurs(2))
                                    Case Is = "HeatRecovery" : UsePhase.Data.HeatRecovery = CBool(Valeurs(2))
                                    Case Is = "HeatRecoveryPercentage" : UsePhase.Data.HeatRecoveryPercentage = TraiteReal(Valeurs(2))
                                    Case Is = "etahru" : UsePhase.Data.etahru = TraiteReal(Valeurs(2))
                                    Case Is = "thetaw_t" : UsePhase.Data.thetaw_t = TraiteReal(Valeurs(2))
                                    Case Is = "thetaw_outside" : UsePhase.Data.thetaw_outside = TraiteReal(Valeurs(2))
                                    Case Is = "DHWenergyreduction" : UsePhase.Data.DHWenergyreduction = TraiteReal(Valeurs(2))
                                    Case Is = "etaTypeDHW" : UsePhase.Data.etaTypeDHW = [Enum].Parse(UsePhase.Data.etaTypeDHW.GetType, Valeurs(2))
                                    ' The user-defined DHW efficiency is stored only if an
                                    ' etaTypeDHW line set User_Defined earlier in the file.
                                    ' Otherwise the value is dropped.
                                    Case Is = "etaDHWefficiency()"
                                        If UsePhase.Data.etaTypeDHW = Class_Data.DHWSystem.User_Defined Then
                                            UsePhase.Data.DHWSystemDictionary(Class_Data.DHWSystem.User_Defined) = TraiteReal(Valeurs(2))
                                        End If
                                    Case Is = "kenergytype_DHW" : UsePhase.Data.kenergytype_DHW = [Enum].Parse(UsePhase.Data.kenergytype_DHW.GetType, Valeurs(2))

                                End Select

                        End Select
                    End If

                End If

            Next

            Dim aa As String = ""

            ' DonneesSauvees is set to True only after every line has been read without an
            ' exception.
            DonneesSauvees = True


            ' Runs after the whole file has been read, so it works from the final values of all
            ' sections.
            MAJ_DonneesBacs()
            If InfoLogiciel.lExpert Then
            End If
        Catch e As Exception
            ' Any exception during the read lands here. The caller sees False, and fields already
            ' assigned keep their loaded values.
            lOKOpen = False
            ' The warning text is the ERRORFILEREAD message from BlocMessage, passed through
            ' RemplaceDollar together with FileName.
            UserWarning(RemplaceDollar(BlocMessage("ERRORFILEREAD"), FileName))
        End Try

    End Sub

#End Region

End Class
