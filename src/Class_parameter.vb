Imports System.IO

''' <summary>
''' Classe de stockage des paramètres de la construction de la matrice D
''' </summary>
Public Class Class_parameter

#Region "Declarations des paramètres de la matrice D"


    ''' <summary>
    ''' One instance holds one impact indicator: a factor for each material, transport, end-of-life
    ''' process and energy carrier, plus a short and a full label. Values come from Init, ReadInFile
    ''' or Transfert, and every later use reads these public fields directly.
    ''' </summary>
    Public LabelAbbreviation As String
    ''' <summary>
    ''' LabelComplet is the only label ReadInFile sets. LabelAbbreviation is set only by Init and
    ''' Transfert.
    ''' </summary>
    Public LabelComplet As String

    'Les différents paramètres de la méthode
    Public RERSteelPlate As Double
    ''' <summary>
    ''' RERSteelPlate through GLOSteelRebarScrapInput are declared in the same order that ReadInFile
    ''' reads them from rows 2 to 32 of the file, and that Transfert and each Init method assign
    ''' them. Keeping these four lists in step makes it easy to see when one of them leaves a field
    ''' out.
    ''' </summary>
    Public RERSteelSections As Double
    ''' <summary>
    ''' GLOSteelRebar is row 4 and the galvanized steel is row 5 of a file. The scrap input fields
    ''' further down list these two products the other way round.
    ''' </summary>
    Public GLOSteelRebar As Double
    Public RERSteelHotDipGalvanizedWorldsteel As Double
    Public DEConcreteC20_25PE As Double
    Public DEConcreteC30_37PE As Double
    Public DEGluedLaminatedTimberPE As Double
    ''' <summary>
    ''' The sign of GLOValueScrapWorldsteel changes between indicator sets. It is 1.51207621632799
    ''' in the GWP set, -4.83404704066001E-08 in the ODP set and -0.822632215915648 in both
    ''' renewable primary energy sets. Code that uses it must not assume it is positive.
    ''' </summary>
    Public GLOValueScrapWorldsteel As Double
    Public SteelBuildingDemolitionImpact As Double
    Public CHDisposalBuildingConcrete As Double
    Public CHDisposalBuildingReinforcementSteelDisposal As Double
    ''' <summary>
    ''' The two ...Plant fields are separate factors from the two ...Disposal fields of the same
    ''' material, and each set gives them their own values. In the GWP set, for example, concrete is
    ''' 0.0139752410940903 here against 0.0140104076995751 for CHDisposalBuildingConcrete.
    ''' </summary>
    Public CHDisposalBuildingConcretePlant As Double
    Public CHDisposalBuildingReinforcementSteelPlant As Double
    Public CHDisposalConcrete As Double
    Public CHGravelUnspecified As Double
    Public RERLandfillInertMatter As Double
    Public EU_27WasteIncinerationWood As Double
    Public CreditWasteIncineration As Double
    Public EU_27LandfillWoodProducts As Double
    Public CHDisposalInertMaterial As Double
    ''' <summary>
    ''' CorrLCIA is read from row 22. It is non-zero in the GWP, ODP, AP, EP, POCP, both ADP, net
    ''' water, excluding-raw-materials and total primary energy sets. It is zero in all the others,
    ''' including the non-hazardous and radioactive waste sets.
    ''' </summary>
    Public CorrLCIA As Double
    ''' <summary>
    ''' The four transport factors are read from rows 23 to 26. POCP is the only built-in set where
    ''' any of them is negative: there, every transport except TransportTrain is below zero.
    ''' </summary>
    Public RERArticulatedLorryTransport As Double
    Public TransportTrain As Double
    Public TransportConcreteTruck As Double
    ''' <summary>
    ''' In the sets where AverageEuropeanTransportationSteel is non-zero, it is much larger in
    ''' magnitude than the other transport factors. In the GWP set it is 24.2188097450241 against
    ''' 0.0471399447695802 for the lorry, about 514 times as large.
    ''' </summary>
    Public AverageEuropeanTransportationSteel As Double
    ''' <summary>
    ''' EU_27ElectricityGridMix and Electricity are separate factors, and neither is derived from
    ''' the other. In the non-renewable raw-materials set both are 3.6. In any other set where
    ''' either of them is non-zero, they hold different values, for example 0.488699508790463 and
    ''' 0.481650885 in the GWP set.
    ''' </summary>
    Public EU_27ElectricityGridMix As Double
    ''' <summary>
    ''' ElectricityOutputRecovery is row 28 of a file. A file can give it a different value for each
    ''' indicator column, whereas the Init methods all store one constant.
    ''' </summary>
    Public ElectricityOutputRecovery As Double
    ''' <summary>
    ''' The scrap input fields take rows 29 to 32 in the order plate, sections, galvanized, rebar.
    ''' Rows 2 to 5 put rebar before galvanized instead. A file that copies the product order into
    ''' these rows therefore swaps the last two values, and no error is raised.
    ''' </summary>
    Public RERSteelPlateScrapInput As Double
    Public RERSteelSectionsScrapInput As Double
    Public RERSteelHotDipGalvanizedWorldsteelScrapInput As Double
    Public GLOSteelRebarScrapInput As Double
    ''' <summary>
    ''' These are the factors per energy carrier. NoEnergy is 0 in every built-in set.
    ''' </summary>
    Public Electricity As Double
    ''' <summary>
    ''' Solid, Liquid and Gas are rows 34 to 36. In the non-renewable raw-materials set they are
    ''' 26.6, 42.6 and 45.2, and the total non-renewable set adds these amounts to its base values.
    ''' </summary>
    Public Solid As Double
    Public Liquid As Double
    Public Gas As Double
    ''' <summary>
    ''' NoEnergy is still row 37, so a file must contain that row even when its value is zero. A
    ''' non-zero value read from a file replaces the zero that the built-in sets store.
    ''' </summary>
    Public NoEnergy As Double

#End Region


#Region "Procédure et fonctions associées à la classe"

    ''' <summary>
    ''' Copies every field of Parametre into this instance, labels included. All fields are Double
    ''' or String, so afterwards the two objects share no mutable state. Passing Nothing throws
    ''' NullReferenceException. A new field must be added here, in ReadInFile at its own row index,
    ''' and in every Init method. If it is missing here, copies silently keep their old value.
    ''' </summary>
    Public Sub Transfert(ByVal Parametre As Class_parameter)

        ' Each assignment stands alone, so their order has no effect on the result. Passing Me as
        ' the argument writes each field back onto itself and changes nothing.
        Me.RERSteelPlate = Parametre.RERSteelPlate
        Me.RERSteelSections = Parametre.RERSteelSections
        Me.GLOSteelRebar = Parametre.GLOSteelRebar
        Me.RERSteelHotDipGalvanizedWorldsteel = Parametre.RERSteelHotDipGalvanizedWorldsteel
        Me.DEConcreteC20_25PE = Parametre.DEConcreteC20_25PE
        Me.DEConcreteC30_37PE = Parametre.DEConcreteC30_37PE
        Me.DEGluedLaminatedTimberPE = Parametre.DEGluedLaminatedTimberPE
        Me.GLOValueScrapWorldsteel = Parametre.GLOValueScrapWorldsteel
        Me.SteelBuildingDemolitionImpact = Parametre.SteelBuildingDemolitionImpact
        Me.CHDisposalBuildingConcrete = Parametre.CHDisposalBuildingConcrete
        Me.CHDisposalBuildingReinforcementSteelDisposal = Parametre.CHDisposalBuildingReinforcementSteelDisposal
        Me.CHDisposalBuildingConcretePlant = Parametre.CHDisposalBuildingConcretePlant
        Me.CHDisposalBuildingReinforcementSteelPlant = Parametre.CHDisposalBuildingReinforcementSteelPlant
        Me.CHDisposalConcrete = Parametre.CHDisposalConcrete
        Me.CHGravelUnspecified = Parametre.CHGravelUnspecified
        Me.RERLandfillInertMatter = Parametre.RERLandfillInertMatter
        Me.EU_27WasteIncinerationWood = Parametre.EU_27WasteIncinerationWood
        Me.CreditWasteIncineration = Parametre.CreditWasteIncineration
        Me.EU_27LandfillWoodProducts = Parametre.EU_27LandfillWoodProducts
        Me.CHDisposalInertMaterial = Parametre.CHDisposalInertMaterial
        Me.CorrLCIA = Parametre.CorrLCIA
        Me.RERArticulatedLorryTransport = Parametre.RERArticulatedLorryTransport
        Me.TransportTrain = Parametre.TransportTrain
        Me.TransportConcreteTruck = Parametre.TransportConcreteTruck
        Me.AverageEuropeanTransportationSteel = Parametre.AverageEuropeanTransportationSteel
        Me.EU_27ElectricityGridMix = Parametre.EU_27ElectricityGridMix
        Me.ElectricityOutputRecovery = Parametre.ElectricityOutputRecovery
        Me.RERSteelPlateScrapInput = Parametre.RERSteelPlateScrapInput
        Me.RERSteelSectionsScrapInput = Parametre.RERSteelSectionsScrapInput
        Me.RERSteelHotDipGalvanizedWorldsteelScrapInput = Parametre.RERSteelHotDipGalvanizedWorldsteelScrapInput
        Me.GLOSteelRebarScrapInput = Parametre.GLOSteelRebarScrapInput
        ' LabelAbbreviation is copied even when the source was filled by ReadInFile. In that case
        ' the copy gets whatever short label the source held before the read, which is Nothing if
        ' the source was never initialised through Init or Transfert.
        Me.LabelAbbreviation = Parametre.LabelAbbreviation
        Me.LabelComplet = Parametre.LabelComplet
        Me.Electricity = Parametre.Electricity
        Me.Solid = Parametre.Solid
        Me.Liquid = Parametre.Liquid
        Me.Gas = Parametre.Gas
        ' NoEnergy is copied like the other factors, so a non-zero value loaded from a file
        ' reaches the copy unchanged.
        Me.NoEnergy = Parametre.NoEnergy

    End Sub

    ''' <summary>
    ''' Loads one indicator from a delimited file in which each column is an indicator and each row
    ''' is one factor. Type is matched against the header text, not against Enu_TypeImpact, so the
    ''' header spelling must match exactly.
    ''' </summary>
    Public Sub ReadInFile(ByVal FileName As String, ByVal Type As String)

        ' -1 marks that no column has been found yet. It cannot be 0, because 0 is the index of
        ' the first column, and a match there has to be told apart from no match at all.
        Dim m As Integer = -1
        Dim loop_i As Integer

        ' ReadAllLines loads the whole file at once. It throws if the file is missing or cannot be
        ' opened, and this method catches nothing. Split keeps empty entries, so an empty cell
        ' reaches TraiteReal as an empty string.
        Dim lines As IEnumerable(Of String) = File.ReadAllLines(FileName)
        ' An empty file gives an empty array, so this index throws before any field is touched.
        Dim i As String = lines(0)
        ' Finds the column whose header cell in the first line equals Type. Char.Parse needs the
        ' separator setting to be exactly one character, or it throws FormatException. If several
        ' headers match, the loop keeps overwriting m, so the last match wins. If none matches, an
        ' ArgumentException is thrown before any field is touched.
        For loop_i = 0 To i.Split(Char.Parse(My.Settings.Separateur)).Count - 1
            ' The comparison is on the raw cell text, so surrounding spaces or quotes in the
            ' header prevent a match.
            If i.Split(Char.Parse(My.Settings.Separateur))(loop_i) = Type Then
                ' m takes the zero-based index of the matching cell. For example, with the header
                ' line GWP;ODP;AP, a separator of ; and Type ODP, the second cell matches, so m
                ' becomes 1. Every later row is then read at its second cell.
                m = loop_i

            End If
        Next

        ' Without this check, m = -1 would reach the array indexing below and fail with an index
        ' error that does not name the missing indicator.
        If m < 0 Then
            Throw New ArgumentException("Indicator not found in file header: " & Type, "Type")
        End If

        ' Row 1 holds the full label of each indicator, taken as raw cell text with no trimming.
        ' The label is set before any number is read. If a later row fails, this instance keeps
        ' the new label but holds only some of the new numbers.
        Me.LabelComplet = lines(1).Split(Char.Parse(My.Settings.Separateur))(m)


        ' Each value row is split again, and its cell at column m is passed to TraiteReal, whose
        ' result is stored. A row with fewer than m + 1 cells, or a file too short to reach a row,
        ' makes the read of that row throw. Fields assigned before it keep their new values, and
        ' those after it keep their old ones.
        Me.RERSteelPlate = TraiteReal(lines(2).Split(Char.Parse(My.Settings.Separateur))(m))
        Me.RERSteelSections = TraiteReal(lines(3).Split(Char.Parse(My.Settings.Separateur))(m))
        Me.GLOSteelRebar = TraiteReal(lines(4).Split(Char.Parse(My.Settings.Separateur))(m))
        Me.RERSteelHotDipGalvanizedWorldsteel = TraiteReal(lines(5).Split(Char.Parse(My.Settings.Separateur))(m))
        ' Rows 6 and 7 hold the two concrete grades, with C20/25 before C30/37.
        Me.DEConcreteC20_25PE = TraiteReal(lines(6).Split(Char.Parse(My.Settings.Separateur))(m))
        Me.DEConcreteC30_37PE = TraiteReal(lines(7).Split(Char.Parse(My.Settings.Separateur))(m))
        Me.DEGluedLaminatedTimberPE = TraiteReal(lines(8).Split(Char.Parse(My.Settings.Separateur))(m))
        ' Row 9 is the scrap value, whose sign differs from one indicator to another. TraiteReal
        ' receives the cell text exactly as split, including any minus sign.
        Me.GLOValueScrapWorldsteel = TraiteReal(lines(9).Split(Char.Parse(My.Settings.Separateur))(m))
        Me.SteelBuildingDemolitionImpact = TraiteReal(lines(10).Split(Char.Parse(My.Settings.Separateur))(m))
        Me.CHDisposalBuildingConcrete = TraiteReal(lines(11).Split(Char.Parse(My.Settings.Separateur))(m))
        Me.CHDisposalBuildingReinforcementSteelDisposal = TraiteReal(lines(12).Split(Char.Parse(My.Settings.Separateur))(m))
        Me.CHDisposalBuildingConcretePlant = TraiteReal(lines(13).Split(Char.Parse(My.Settings.Separateur))(m))
        Me.CHDisposalBuildingReinforcementSteelPlant = TraiteReal(lines(14).Split(Char.Parse(My.Settings.Separateur))(m))
        Me.CHDisposalConcrete = TraiteReal(lines(15).Split(Char.Parse(My.Settings.Separateur))(m))
        Me.CHGravelUnspecified = TraiteReal(lines(16).Split(Char.Parse(My.Settings.Separateur))(m))
        Me.RERLandfillInertMatter = TraiteReal(lines(17).Split(Char.Parse(My.Settings.Separateur))(m))
        Me.EU_27WasteIncinerationWood = TraiteReal(lines(18).Split(Char.Parse(My.Settings.Separateur))(m))
        Me.CreditWasteIncineration = TraiteReal(lines(19).Split(Char.Parse(My.Settings.Separateur))(m))
        Me.EU_27LandfillWoodProducts = TraiteReal(lines(20).Split(Char.Parse(My.Settings.Separateur))(m))
        Me.CHDisposalInertMaterial = TraiteReal(lines(21).Split(Char.Parse(My.Settings.Separateur))(m))
        ' Row 22, CorrLCIA, sits between the end-of-life rows 10 to 21 and the transport rows 23
        ' to 26.
        Me.CorrLCIA = TraiteReal(lines(22).Split(Char.Parse(My.Settings.Separateur))(m))
        Me.RERArticulatedLorryTransport = TraiteReal(lines(23).Split(Char.Parse(My.Settings.Separateur))(m))
        Me.TransportTrain = TraiteReal(lines(24).Split(Char.Parse(My.Settings.Separateur))(m))
        Me.TransportConcreteTruck = TraiteReal(lines(25).Split(Char.Parse(My.Settings.Separateur))(m))
        Me.AverageEuropeanTransportationSteel = TraiteReal(lines(26).Split(Char.Parse(My.Settings.Separateur))(m))
        Me.EU_27ElectricityGridMix = TraiteReal(lines(27).Split(Char.Parse(My.Settings.Separateur))(m))
        Me.ElectricityOutputRecovery = TraiteReal(lines(28).Split(Char.Parse(My.Settings.Separateur))(m))
        Me.RERSteelPlateScrapInput = TraiteReal(lines(29).Split(Char.Parse(My.Settings.Separateur))(m))
        Me.RERSteelSectionsScrapInput = TraiteReal(lines(30).Split(Char.Parse(My.Settings.Separateur))(m))
        Me.RERSteelHotDipGalvanizedWorldsteelScrapInput = TraiteReal(lines(31).Split(Char.Parse(My.Settings.Separateur))(m))
        Me.GLOSteelRebarScrapInput = TraiteReal(lines(32).Split(Char.Parse(My.Settings.Separateur))(m))
        ' Rows 33 to 37 must stay in this order: Electricity, Solid, Liquid, Gas, NoEnergy.
        Me.Electricity = TraiteReal(lines(33).Split(Char.Parse(My.Settings.Separateur))(m))
        Me.Solid = TraiteReal(lines(34).Split(Char.Parse(My.Settings.Separateur))(m))
        Me.Liquid = TraiteReal(lines(35).Split(Char.Parse(My.Settings.Separateur))(m))
        Me.Gas = TraiteReal(lines(36).Split(Char.Parse(My.Settings.Separateur))(m))
        ' Row 37 is the last row read. Lines after it are never looked at, so a file may carry
        ' extra rows below it without changing the result.
        Me.NoEnergy = TraiteReal(lines(37).Split(Char.Parse(My.Settings.Separateur))(m))


    End Sub

    ''' <summary>
    ''' Initialise les paramètres de la classe Class_paramettre avec l'ICV choisi
    ''' </summary>
    ''' <param name="Type">Indice le type d'impact choisi par l'utilisateur</param>
    Public Sub Init(ByVal Type As Enu_TypeImpact)
        ' There is no Case Else. A Type value not listed here leaves every field, including both
        ' labels, exactly as it was.
        Select Case Type
            ' Each case calls exactly one private initializer, which overwrites this instance's
            ' fields. The enum member name and the abbreviation it produces do not always match:
            ' GWP2 gives GWP, APD_ELEM gives ADP-e and APD_FOSSIL gives ADP-ff. A lookup by label
            ' must therefore use the abbreviation strings set in the Init methods.
            Case Enu_TypeImpact.GWP2
                InitGWP2()
            Case Enu_TypeImpact.ODP
                InitODP()
            Case Enu_TypeImpact.AP
                InitAP()
            Case Enu_TypeImpact.EP
                InitEP()
            Case Enu_TypeImpact.POCP
                InitPOCP()
            Case Enu_TypeImpact.APD_ELEM
                InitAPD_ELEM()
            Case Enu_TypeImpact.APD_FOSSIL
                InitAPD_FOSSIL()
            ' Choosing REN_PED does not combine the excluding-raw-materials and raw-materials sets
            ' when the program runs. InitREN_PED loads its own stored totals, so these three cases
            ' are independent of one another. The same holds for the three non-renewable cases
            ' below.
            Case Enu_TypeImpact.REN_PED_EXCL_RAW
                InitREN_PED_EXCL_RAW()
            Case Enu_TypeImpact.REN_PED_RAW
                InitREN_PED_RAW()
            Case Enu_TypeImpact.REN_PED
                InitREN_PED()
            Case Enu_TypeImpact.NON_REN_PED_EXCL_RAW
                InitNON_REN_PED_EXCL_RAW()
            Case Enu_TypeImpact.NON_REN_PED_RAW
                InitNON_REN_PED_RAW()
            Case Enu_TypeImpact.NON_REN_PED
                InitNON_REN_PED()
            ' SEC_MAT and the two secondary fuel sets give zero for every end-of-life factor and
            ' for CorrLCIA. Only their material factors are non-zero, plus, in the fuel sets, two
            ' transports and the energy carriers.
            Case Enu_TypeImpact.SEC_MAT
                InitSEC_MAT()
            Case Enu_TypeImpact.REN_SEC_FUELS
                InitREN_SEC_FUELS()
            Case Enu_TypeImpact.NON_REN_SEC_FUELS
                InitNON_REN_SEC_FUELS()
            Case Enu_TypeImpact.NET_WATER
                InitNET_WATER()
            Case Enu_TypeImpact.HAZARD_WASTE
                InitHAZARD_WASTE()
            Case Enu_TypeImpact.NON_HAZARD_WASTE
                InitNON_HAZARD_WASTE()
            Case Enu_TypeImpact.RAD_WASTE
                InitRAD_WASTE()
            ' COMP_REUSE, MAT_RECYCL, MAT_ENRG and EXP_ENERG load sets whose factors are all zero
            ' apart from the shared constants. These four sets therefore differ from each other
            ' only in their two labels.
            Case Enu_TypeImpact.COMP_REUSE
                InitCOMP_REUSE()
            Case Enu_TypeImpact.MAT_RECYCL
                InitMAT_RECYCL()
            Case Enu_TypeImpact.MAT_ENRG
                InitMAT_ENRG()
            Case Enu_TypeImpact.EXP_ENERG
                InitEXP_ENERG()
        End Select
    End Sub

#Region "Initialisation des paramètres avec l'ICV choisi"

    ''' <summary>
    ''' Each Init method assigns all 38 fields, so calling Init replaces any earlier set completely,
    ''' including values read by ReadInFile.
    ''' </summary>
    Private Sub InitGWP2()

        ' In the global warming set, every factor is positive except the timber factor and
        ' CreditWasteIncineration.
        RERSteelPlate = 2.45795248217372
        RERSteelSections = 1.1428328485407
        GLOSteelRebar = 1.24397493731053
        RERSteelHotDipGalvanizedWorldsteel = 2.55647417564
        DEConcreteC20_25PE = 0.0988329771611579
        DEConcreteC30_37PE = 0.111381169385008
        ' The glued laminated timber factor is negative in this set only. In every other set where
        ' it is non-zero, it is positive.
        DEGluedLaminatedTimberPE = -1.18525739345568
        GLOValueScrapWorldsteel = 1.51207621632799
        SteelBuildingDemolitionImpact = 0.000880995814766981
        CHDisposalBuildingConcrete = 0.0140104076995751
        CHDisposalBuildingReinforcementSteelDisposal = 0.0673190683732469
        CHDisposalBuildingConcretePlant = 0.0139752410940903
        CHDisposalBuildingReinforcementSteelPlant = 0.0613851334336045
        CHDisposalConcrete = 0.0071024204406137
        CHGravelUnspecified = 0.00282410723901206
        RERLandfillInertMatter = 0.0139638373025763
        EU_27WasteIncinerationWood = 1.67126238788909
        ' CreditWasteIncineration is negative or zero in every built-in set. The sign is part of
        ' the stored value.
        CreditWasteIncineration = -0.751392546412915
        EU_27LandfillWoodProducts = 1.45487776794657
        CHDisposalInertMaterial = 0.0122779201626641
        CorrLCIA = 0.00906407302902466
        RERArticulatedLorryTransport = 0.0471399447695802
        TransportTrain = 0.0171059657779301
        TransportConcreteTruck = 0.0120052273647692
        AverageEuropeanTransportationSteel = 24.2188097450241
        EU_27ElectricityGridMix = 0.488699508790463
        ' ElectricityOutputRecovery and the four scrap input fields hold the same constants in
        ' every built-in set, whatever the indicator. Changing one of them means changing it in
        ' every Init method.
        ElectricityOutputRecovery = 0.886510132
        RERSteelPlateScrapInput = 0.11251009
        RERSteelSectionsScrapInput = 0.849159347
        RERSteelHotDipGalvanizedWorldsteelScrapInput = 0.091623111
        GLOSteelRebarScrapInput = 0.698281755
        ' These labels are the only text fields. Init sets both of them, while ReadInFile sets
        ' only LabelComplet.
        LabelAbbreviation = "GWP"
        LabelComplet = "Global Warming Potential"
        Electricity = 0.481650885
        Solid = 0.292250313
        Liquid = 0.432913219
        Gas = 0.484180248
        ' NoEnergy is zero in every indicator set, so any quantity assigned to it adds nothing.
        NoEnergy = 0.0#


    End Sub

    ''' <summary>
    ''' In the ozone depletion set, every material, transport and end-of-life factor is below 1E-6
    ''' in absolute value. They range from 1.3277961376225E-07 for steel transport down to
    ''' 3.25145978771183E-12 for demolition.
    ''' </summary>
    Private Sub InitODP()

        RERSteelPlate = 9.11238671896732E-09
        RERSteelSections = 4.94815945899807E-08
        GLOSteelRebar = 1.10958828564469E-08
        RERSteelHotDipGalvanizedWorldsteel = 3.72597101005398E-08
        DEConcreteC20_25PE = 5.63451290981183E-11
        DEConcreteC30_37PE = 6.5624033435459E-11
        DEGluedLaminatedTimberPE = 1.34727882529208E-09
        GLOValueScrapWorldsteel = -4.83404704066001E-08
        SteelBuildingDemolitionImpact = 3.25145978771183E-12
        CHDisposalBuildingConcrete = 3.09774176258517E-09
        CHDisposalBuildingReinforcementSteelDisposal = 9.74107820251089E-09
        CHDisposalBuildingConcretePlant = 2.52696292173138E-09
        CHDisposalBuildingReinforcementSteelPlant = 7.78151408830055E-09
        CHDisposalConcrete = 2.12782506331652E-09
        CHGravelUnspecified = 3.25726155187557E-10
        RERLandfillInertMatter = 1.36834632969097E-11
        EU_27WasteIncinerationWood = 2.91992132551613E-09
        ' CreditWasteIncineration is -7.78571322347545E-08 here, larger in magnitude than any
        ' steel, concrete, timber or scrap factor in this set.
        CreditWasteIncineration = -7.78571322347545E-08
        EU_27LandfillWoodProducts = 2.60624723607179E-10
        CHDisposalInertMaterial = 3.09052830701121E-09
        CorrLCIA = 1.2907515989269E-09
        RERArticulatedLorryTransport = 1.7485344970652E-11
        TransportTrain = 8.84584336824857E-10
        TransportConcreteTruck = 4.4519207851302E-12
        AverageEuropeanTransportationSteel = 1.3277961376225E-07
        EU_27ElectricityGridMix = 3.19167776693022E-08
        ElectricityOutputRecovery = 0.886510132
        RERSteelPlateScrapInput = 0.11251009
        RERSteelSectionsScrapInput = 0.849159347
        RERSteelHotDipGalvanizedWorldsteelScrapInput = 0.091623111
        GLOSteelRebarScrapInput = 0.698281755
        LabelAbbreviation = "ODP"
        LabelComplet = "Ozone Depletion Potential"
        Electricity =    4.32287E-10
        Solid =    3.02121E-11
        Liquid =    3.11432E-11
        Gas =    7.9715E-11
        NoEnergy = 0.0#

    End Sub

    ''' <summary>
    ''' In the acidification set, every factor except CreditWasteIncineration is positive.
    ''' AverageEuropeanTransportationSteel, at 0.154841863944302, is the largest value in the set.
    ''' </summary>
    Private Sub InitAP()


        RERSteelPlate = 0.00622880344917848
        RERSteelSections = 0.00315768897335861
        GLOSteelRebar = 0.0035330371943807
        RERSteelHotDipGalvanizedWorldsteel = 0.00698034131750134
        DEConcreteC20_25PE = 0.00014845187619922
        DEConcreteC30_37PE = 0.000152392804530767
        DEGluedLaminatedTimberPE = 0.00117936350854852
        GLOValueScrapWorldsteel = 0.00360953505728705
        SteelBuildingDemolitionImpact = 9.34459503513048E-06
        CHDisposalBuildingConcrete = 8.90098194110522E-05
        CHDisposalBuildingReinforcementSteelDisposal = 0.000498842701300689
        CHDisposalBuildingConcretePlant = 0.000358118664563124
        CHDisposalBuildingReinforcementSteelPlant = 0.000462936212950082
        CHDisposalConcrete = 4.22643092903022E-05
        CHGravelUnspecified = 1.75964402511867E-05
        RERLandfillInertMatter = 8.49125534994708E-05
        EU_27WasteIncinerationWood = 0.000625244903146998
        CreditWasteIncineration = -0.00494609324345078
        EU_27LandfillWoodProducts = 0.000438648376412519
        CHDisposalInertMaterial = 0.000747985134627702
        CorrLCIA = 5.89246107120432E-05
        RERArticulatedLorryTransport = 0.000308528688316515
        TransportTrain = 8.59283599679446E-05
        TransportConcreteTruck = 7.52677691351821E-05
        AverageEuropeanTransportationSteel = 0.154841863944302
        EU_27ElectricityGridMix = 0.00208275214095646
        ElectricityOutputRecovery = 0.886510132
        RERSteelPlateScrapInput = 0.11251009
        RERSteelSectionsScrapInput = 0.849159347
        RERSteelHotDipGalvanizedWorldsteelScrapInput = 0.091623111
        GLOSteelRebarScrapInput = 0.698281755
        LabelAbbreviation = "AP"
        LabelComplet = "Acidification Potential"
        Electricity =    0.00228011
        Solid =    0.001338597
        Liquid =    0.002953055
        Gas =    0.001609533
        NoEnergy = 0.0#

    End Sub

    ''' <summary>
    ''' In the eutrophication set, EU_27LandfillWoodProducts is 0.00187794044962427, which is larger
    ''' than any of the four steel product factors. Only AverageEuropeanTransportationSteel is
    ''' larger.
    ''' </summary>
    Private Sub InitEP()

        RERSteelPlate = 0.000442429663506292
        RERSteelSections = 0.000270602775005574
        GLOSteelRebar = 0.000280155811583252
        RERSteelHotDipGalvanizedWorldsteel = 0.000448633893606257
        DEConcreteC20_25PE = 2.60979328306513E-05
        DEConcreteC30_37PE = 2.55291004605753E-05
        DEGluedLaminatedTimberPE = 0.000141834462730386
        GLOValueScrapWorldsteel = 9.97403842549756E-05
        SteelBuildingDemolitionImpact = 1.19346708237698E-06
        CHDisposalBuildingConcrete = 2.55069880910523E-05
        CHDisposalBuildingReinforcementSteelDisposal = 0.000138671584408042
        CHDisposalBuildingConcretePlant = 2.83107848447443E-05
        CHDisposalBuildingReinforcementSteelPlant = 0.000129498469692448
        CHDisposalConcrete = 1.22262137117318E-05
        CHGravelUnspecified = 6.3174380590976E-06
        RERLandfillInertMatter = 1.1625379154164E-05
        EU_27WasteIncinerationWood = 0.000142786486178267
        CreditWasteIncineration = -0.000201254223261939
        EU_27LandfillWoodProducts = 0.00187794044962427
        CHDisposalInertMaterial = 2.56451237018352E-05
        CorrLCIA = 1.80527353640102E-05
        RERArticulatedLorryTransport = 7.43219376570842E-05
        TransportTrain = 9.95019259705455E-06
        TransportConcreteTruck = 1.80608436012338E-05
        AverageEuropeanTransportationSteel = 0.0357848827642437
        EU_27ElectricityGridMix = 0.000111808503531198
        ElectricityOutputRecovery = 0.886510132
        RERSteelPlateScrapInput = 0.11251009
        RERSteelSectionsScrapInput = 0.849159347
        RERSteelHotDipGalvanizedWorldsteelScrapInput = 0.091623111
        GLOSteelRebarScrapInput = 0.698281755
        LabelAbbreviation = "EP"
        LabelComplet = "Eutrophication Potential"
        Electricity =    0.000120131
        Solid =    0.000169683
        Liquid =    0.000146016
        Gas =    7.85173E-05
        NoEnergy = 0.0#

    End Sub

    ''' <summary>
    ''' In the photochemical ozone set, Liquid is over three times Electricity (0.000441313 against
    ''' 0.000134341) and Gas is about 2.6 times Electricity. In the GWP set, by contrast,
    ''' Electricity and Gas are nearly equal.
    ''' </summary>
    Private Sub InitPOCP()

        RERSteelPlate = 0.00117017734485761
        RERSteelSections = 0.000505077219777675
        GLOSteelRebar = 0.000549400963279765
        RERSteelHotDipGalvanizedWorldsteel = 0.00124311250177347
        DEConcreteC20_25PE = 1.74007534795901E-05
        DEConcreteC30_37PE = 1.77809867682577E-05
        DEGluedLaminatedTimberPE = 0.00012432092547375
        GLOValueScrapWorldsteel = 0.000807214842508484
        SteelBuildingDemolitionImpact = 8.33622597934617E-07
        CHDisposalBuildingConcrete = 1.59024096944586E-05
        CHDisposalBuildingReinforcementSteelDisposal = 7.72730170914249E-05
        CHDisposalBuildingConcretePlant = 1.45591198152012E-05
        CHDisposalBuildingReinforcementSteelPlant = 6.94478712865168E-05
        CHDisposalConcrete = 8.60229051091027E-06
        CHGravelUnspecified = 2.28398327765626E-06
        RERLandfillInertMatter = 8.97230759858993E-06
        EU_27WasteIncinerationWood = 4.09852018222961E-05
        CreditWasteIncineration = -0.000262150891132306
        EU_27LandfillWoodProducts = 0.00034080374798774
        CHDisposalInertMaterial = 1.38189692165594E-05
        CorrLCIA = 9.03153212857744E-06
        ' RERArticulatedLorryTransport, TransportConcreteTruck and
        ' AverageEuropeanTransportationSteel are negative in this set, while TransportTrain stays
        ' positive at 7.29843147868167E-06.
        RERArticulatedLorryTransport = -0.000126029786168636
        TransportTrain = 7.29843147868167E-06
        TransportConcreteTruck = -3.03508803287253E-05
        AverageEuropeanTransportationSteel = -0.0572742553837778
        EU_27ElectricityGridMix = 0.000126697592138803
        ElectricityOutputRecovery = 0.886510132
        RERSteelPlateScrapInput = 0.11251009
        RERSteelSectionsScrapInput = 0.849159347
        RERSteelHotDipGalvanizedWorldsteelScrapInput = 0.091623111
        GLOSteelRebarScrapInput = 0.698281755
        LabelAbbreviation = "POCP"
        LabelComplet = "Photochemical Ozone Creation Potential"
        Electricity =    0.000134341
        Solid =    0.000143403
        Liquid =    0.000441313
        Gas =    0.000349264
        NoEnergy = 0.0#
    End Sub

    ''' <summary>
    ''' In the elements depletion set, RERSteelSections and GLOSteelRebar are negative while
    ''' RERSteelPlate and the galvanized steel are positive. EU_27WasteIncinerationWood is also
    ''' negative here, and no other set gives it a value below zero.
    ''' </summary>
    Private Sub InitAPD_ELEM()

        RERSteelPlate = 5.39557954915603E-07
        RERSteelSections = -7.00107954611828E-06
        GLOSteelRebar = -2.1031493173768E-06
        RERSteelHotDipGalvanizedWorldsteel = 2.31778242422308E-05
        DEConcreteC20_25PE = 1.55307024333944E-07
        DEConcreteC30_37PE = 1.86727589683718E-07
        DEGluedLaminatedTimberPE = 1.31687112176667E-07
        GLOValueScrapWorldsteel = 7.27189372333347E-06
        SteelBuildingDemolitionImpact = 3.46145709248395E-10
        CHDisposalBuildingConcrete = 1.44757247117156E-08
        CHDisposalBuildingReinforcementSteelDisposal = 2.54447588696396E-08
        CHDisposalBuildingConcretePlant = 1.95635461283589E-08
        CHDisposalBuildingReinforcementSteelPlant = 2.27897263077939E-08
        CHDisposalConcrete = 7.34478097564339E-09
        CHGravelUnspecified = 9.37376603408186E-09
        RERLandfillInertMatter = 4.94878440614722E-09
        EU_27WasteIncinerationWood = -4.2668305711784E-08
        CreditWasteIncineration = -3.16440956580376E-08
        EU_27LandfillWoodProducts = 1.37021754663719E-08
        CHDisposalInertMaterial = 1.49031141031609E-08
        CorrLCIA = 1.36023004870945E-08
        RERArticulatedLorryTransport = 1.86146455176631E-09
        TransportTrain = 1.25023489036989E-09
        TransportConcreteTruck = 4.73945051853474E-10
        AverageEuropeanTransportationSteel = 1.03737064726096E-06
        EU_27ElectricityGridMix = 4.00727515409032E-08
        ElectricityOutputRecovery = 0.886510132
        RERSteelPlateScrapInput = 0.11251009
        RERSteelSectionsScrapInput = 0.849159347
        RERSteelHotDipGalvanizedWorldsteelScrapInput = 0.091623111
        GLOSteelRebarScrapInput = 0.698281755
        LabelAbbreviation = "ADP-e"
        LabelComplet = "Abiotic Depletion Potential - elements"
        Electricity = 6.62978E-08
        Solid = 5.00764E-09
        Liquid = 1.03904E-07
        Gas = 1.18315E-07
        NoEnergy = 0.0#

    End Sub

    ''' <summary>
    ''' The energy carrier values of the fossil depletion set are close to those of the total
    ''' non-renewable set but are not the same: Gas is 50.24703118 here against 50.25058526 there.
    ''' Nothing links the two sets, so editing one leaves the other unchanged.
    ''' </summary>
    Private Sub InitAPD_FOSSIL()

        RERSteelPlate = 25.3791085514181
        RERSteelSections = 12.3869681100668
        GLOSteelRebar = 13.4902280561565
        RERSteelHotDipGalvanizedWorldsteel = 26.2056424186647
        DEConcreteC20_25PE = 0.462550077685781
        DEConcreteC30_37PE = 0.45447059590008
        DEGluedLaminatedTimberPE = 7.6699750414494
        GLOValueScrapWorldsteel = 15.9757084920166
        SteelBuildingDemolitionImpact = 0.121150870465141
        CHDisposalBuildingConcrete = 0.27713543460559
        CHDisposalBuildingReinforcementSteelDisposal = 1.0167631123628
        CHDisposalBuildingConcretePlant = 0.2397702497769
        CHDisposalBuildingReinforcementSteelPlant = 0.8536954460337
        CHDisposalConcrete = 0.17849470996369
        CHGravelUnspecified = 0.03625903310247
        RERLandfillInertMatter = 0.186482820676343
        EU_27WasteIncinerationWood = 0.528873982794967
        CreditWasteIncineration = -8.65078550561559
        EU_27LandfillWoodProducts = 1.08205375197038
        CHDisposalInertMaterial = 0.27814443417872
        CorrLCIA = 0.128512476105412
        RERArticulatedLorryTransport = 0.651511906001007
        TransportTrain = 0.203557297372929
        TransportConcreteTruck = 0.165880593202704
        AverageEuropeanTransportationSteel = 330.091348109819
        EU_27ElectricityGridMix = 5.56890204964537
        ElectricityOutputRecovery = 0.886510132
        RERSteelPlateScrapInput = 0.11251009
        RERSteelSectionsScrapInput = 0.849159347
        RERSteelHotDipGalvanizedWorldsteelScrapInput = 0.091623111
        GLOSteelRebarScrapInput = 0.698281755
        LabelAbbreviation = "ADP-ff"
        LabelComplet = "Abiotic Depletion Potential - fossil fuels"
        Electricity =    8.478487664
        Solid =     27.8801165
        Liquid =    50.6602195
        Gas =    50.24703118
        NoEnergy = 0.0#
    End Sub

    ''' <summary>
    ''' This is the base of the total renewable set. Apart from timber and the two transports, its
    ''' values are repeated there unchanged.
    ''' </summary>
    Private Sub InitREN_PED_EXCL_RAW()


        ' Steel plate has the smallest of the four steel factors in this set (0.298746211488345,
        ' against 2.36179784879984 for rebar). In the GWP set, by contrast, plate is second only
        ' to the galvanized steel.
        RERSteelPlate = 0.298746211488345
        RERSteelSections = 0.610696221983201
        GLOSteelRebar = 2.36179784879984
        RERSteelHotDipGalvanizedWorldsteel = 0.547722149785405
        DEConcreteC20_25PE = 0.0345787963809153
        DEConcreteC30_37PE = 0.0369159900887467
        DEGluedLaminatedTimberPE = 0.948922974867575
        GLOValueScrapWorldsteel = -0.822632215915648
        SteelBuildingDemolitionImpact = 0.00474651266463335
        CHDisposalBuildingConcrete = 0.00225868276083875
        CHDisposalBuildingReinforcementSteelDisposal = 0.0053252222203025
        CHDisposalBuildingConcretePlant = 0.00853110227508
        CHDisposalBuildingReinforcementSteelPlant = 0.00952516328822875
        CHDisposalConcrete = 0.00146401021239275
        CHGravelUnspecified = 0.0062475146795025
        RERLandfillInertMatter = 0.0144978511819588
        EU_27WasteIncinerationWood = 0.0161844710348866
        CreditWasteIncineration = -1.06344235870855
        EU_27LandfillWoodProducts = 0.0491098610673409
        CHDisposalInertMaterial = 0.0047581093926525
        CorrLCIA = 0.006627858518019
        RERArticulatedLorryTransport = 0.0255252768809695
        TransportTrain = 0.0364269800315607
        TransportConcreteTruck = 0.00649777547212796
        AverageEuropeanTransportationSteel = 16.9435552545942
        EU_27ElectricityGridMix = 1.24642617408588
        ElectricityOutputRecovery = 0.886510132
        RERSteelPlateScrapInput = 0.11251009
        RERSteelSectionsScrapInput = 0.849159347
        RERSteelHotDipGalvanizedWorldsteelScrapInput = 0.091623111
        GLOSteelRebarScrapInput = 0.698281755
        LabelAbbreviation = "RPE"
        LabelComplet = "Use of renewable primary energy excluding renewable primary energy resources used as raw materials"
        Electricity =     1.414323944
        Solid =     0.057194531
        Liquid =       0.085267644
        Gas =       0.24061725
        NoEnergy = 0.0#
    End Sub

    ''' <summary>
    ''' Timber is the only non-zero factor in this set. Its 17.6 is the whole gap between the
    ''' excluding-raw-materials timber value and the total renewable timber value.
    ''' </summary>
    Private Sub InitREN_PED_RAW()


        RERSteelPlate = 0
        RERSteelSections = 0
        GLOSteelRebar = 0
        RERSteelHotDipGalvanizedWorldsteel = 0
        ' Written as 0.0 here and as 0 on the other lines, these are the same Double zero, so the
        ' difference in spelling has no effect.
        DEConcreteC20_25PE = 0.0
        DEConcreteC30_37PE = 0
        DEGluedLaminatedTimberPE = 17.6
        GLOValueScrapWorldsteel = 0
        SteelBuildingDemolitionImpact = 0
        CHDisposalBuildingConcrete = 0
        CHDisposalBuildingReinforcementSteelDisposal = 0
        CHDisposalBuildingConcretePlant = 0
        CHDisposalBuildingReinforcementSteelPlant = 0
        CHDisposalConcrete = 0
        CHGravelUnspecified = 0
        RERLandfillInertMatter = 0
        EU_27WasteIncinerationWood = 0
        CreditWasteIncineration = 0
        EU_27LandfillWoodProducts = 0
        CHDisposalInertMaterial = 0
        CorrLCIA = 0
        RERArticulatedLorryTransport = 0
        TransportTrain = 0
        TransportConcreteTruck = 0
        AverageEuropeanTransportationSteel = 0
        EU_27ElectricityGridMix = 0
        ElectricityOutputRecovery = 0.886510132
        RERSteelPlateScrapInput = 0.11251009
        RERSteelSectionsScrapInput = 0.849159347
        RERSteelHotDipGalvanizedWorldsteelScrapInput = 0.091623111
        GLOSteelRebarScrapInput = 0.698281755
        LabelAbbreviation = "RER"
        LabelComplet = "Use of renewable energy resources used as raw materials"
        ' All four energy carriers are zero in this set. That is why the total renewable set's
        ' carrier values equal the excluding-raw-materials ones, for example 1.414323944 for
        ' Electricity.
        Electricity =   0.0
        Solid =      0.0
        Liquid =       0.0
        Gas =       0.0
        NoEnergy = 0.0#

    End Sub

    ''' <summary>
    ''' This total set is built from two others: each factor equals the excluding-raw-materials
    ''' value plus the raw-materials value. For example, timber is 0.948922974867575 + 17.6 =
    ''' 18.5489229748676. TransportTrain and TransportConcreteTruck also add the renewable secondary
    ''' fuels value: 0.0364269800315607 + 3.49749665679739E-06 = 0.0364304775282175. When one of
    ''' those three sets is edited, this one has to be re-derived by hand, because nothing computes
    ''' it.
    ''' </summary>
    Private Sub InitREN_PED()


        RERSteelPlate = 0.298746211488345
        RERSteelSections = 0.610696221983201
        GLOSteelRebar = 2.36179784879984
        RERSteelHotDipGalvanizedWorldsteel = 0.547722149785405
        ' Concrete keeps the excluding-raw-materials value 0.0345787963809153. The renewable
        ' secondary fuels concrete factor, 0.0285728669613725, is not added here, unlike the two
        ' transport factors below.
        DEConcreteC20_25PE = 0.0345787963809153
        DEConcreteC30_37PE = 0.0369159900887467
        DEGluedLaminatedTimberPE = 18.5489229748676
        GLOValueScrapWorldsteel = -0.822632215915648
        SteelBuildingDemolitionImpact = 0.00474651266463335
        CHDisposalBuildingConcrete = 0.00225868276083875
        CHDisposalBuildingReinforcementSteelDisposal = 0.0053252222203025
        CHDisposalBuildingConcretePlant = 0.00853110227508
        CHDisposalBuildingReinforcementSteelPlant = 0.00952516328822875
        CHDisposalConcrete = 0.00146401021239275
        CHGravelUnspecified = 0.0062475146795025
        RERLandfillInertMatter = 0.0144978511819588
        EU_27WasteIncinerationWood = 0.0161844710348866
        CreditWasteIncineration = -1.06344235870855
        EU_27LandfillWoodProducts = 0.0491098610673409
        CHDisposalInertMaterial = 0.0047581093926525
        CorrLCIA = 0.006627858518019
        RERArticulatedLorryTransport = 0.0255252768809695
        TransportTrain = 0.0364304775282175
        ' This value follows the same rule as TransportTrain: 0.00649777547212796 +
        ' 1.18184803490344E-06 = 0.00649895732016286.
        TransportConcreteTruck = 0.00649895732016286
        AverageEuropeanTransportationSteel = 16.9435552545942
        EU_27ElectricityGridMix = 1.24642617408588
        ElectricityOutputRecovery = 0.886510132
        RERSteelPlateScrapInput = 0.11251009
        RERSteelSectionsScrapInput = 0.849159347
        RERSteelHotDipGalvanizedWorldsteelScrapInput = 0.091623111
        GLOSteelRebarScrapInput = 0.698281755
        LabelAbbreviation = "RPE-total"
        LabelComplet = "Total use of renewable primary energy (primary energy and primary energy resources used as raw materials)"
        ' The carrier values match the excluding-raw-materials set exactly, because the renewable
        ' raw-materials set adds zero to each of them.
        Electricity =   1.414323944
        Solid =      0.057194531
        Liquid =       0.085267644
        Gas =        0.24061725
        NoEnergy = 0.0#
    End Sub

    ''' <summary>
    ''' This is the base of the total non-renewable set. Apart from the grid mix and the two
    ''' transports, its values are repeated there unchanged.
    ''' </summary>
    Private Sub InitNON_REN_PED_EXCL_RAW()


        ' The four steel factors here are close to those of the fossil depletion set
        ' (25.7688432700435 against 25.3791085514181 for plate), but they are separate constants.
        RERSteelPlate = 25.7688432700435
        RERSteelSections = 14.1888089018428
        GLOSteelRebar = 14.0593424294702
        RERSteelHotDipGalvanizedWorldsteel = 27.675890917214
        DEConcreteC20_25PE = 0.50837498217694
        DEConcreteC30_37PE = 0.507717750807637
        DEGluedLaminatedTimberPE = 8.76551111111845
        GLOValueScrapWorldsteel = 14.2292166325908
        SteelBuildingDemolitionImpact = 0.121587769350496
        CHDisposalBuildingConcrete = 0.287905094642112
        CHDisposalBuildingReinforcementSteelDisposal = 1.04318544851658
        CHDisposalBuildingConcretePlant = 0.2820824943771
        CHDisposalBuildingReinforcementSteelPlant = 0.901948184976294
        CHDisposalConcrete = 0.185517232824562
        CHGravelUnspecified = 0.0661285127975179
        RERLandfillInertMatter = 0.196046781216346
        EU_27WasteIncinerationWood = 0.657567954035248
        ' CreditWasteIncineration is -11.7157729340966, about 18 times the magnitude of
        ' EU_27WasteIncinerationWood (0.657567954035248) in this set.
        CreditWasteIncineration = -11.7157729340966
        EU_27LandfillWoodProducts = 1.13403129872495
        CHDisposalInertMaterial = 0.300484652311679
        CorrLCIA = 0.161888633452428
        RERArticulatedLorryTransport = 0.653861413061375
        TransportTrain = 0.285747091638934
        TransportConcreteTruck = 0.166466410232836
        AverageEuropeanTransportationSteel = 342.768869213456
        EU_27ElectricityGridMix = 4.93373701952092
        ElectricityOutputRecovery = 0.886510132
        RERSteelPlateScrapInput = 0.11251009
        RERSteelSectionsScrapInput = 0.849159347
        RERSteelHotDipGalvanizedWorldsteelScrapInput = 0.091623111
        GLOSteelRebarScrapInput = 0.698281755
        LabelAbbreviation = "Non-RPE"
        LabelComplet = "Use of non renewable primary energy excluding non renewable primary energy resources used as raw materials"
        Electricity =   4.899958533
        Solid =      1.280279635
        Liquid =       8.061192146
        Gas =        5.050585258
        NoEnergy = 0.0#
    End Sub

    ''' <summary>
    ''' The raw-materials set is non-zero only for the grid mix and the energy carriers. These are
    ''' exactly the amounts by which the total non-renewable set exceeds the excluding-raw-materials
    ''' set, for example 8.499958533 - 4.899958533 = 3.6 for Electricity.
    ''' </summary>
    Private Sub InitNON_REN_PED_RAW()


        RERSteelPlate = 0
        RERSteelSections = 0
        GLOSteelRebar = 0
        RERSteelHotDipGalvanizedWorldsteel = 0
        DEConcreteC20_25PE = 0
        DEConcreteC30_37PE = 0
        ' Timber is zero here, whereas in the renewable raw-materials set it is the only non-zero
        ' material factor. The non-renewable total therefore keeps the excluding-raw-materials
        ' timber value of 8.76551111111845.
        DEGluedLaminatedTimberPE = 0
        GLOValueScrapWorldsteel = 0
        SteelBuildingDemolitionImpact = 0
        CHDisposalBuildingConcrete = 0
        CHDisposalBuildingReinforcementSteelDisposal = 0
        CHDisposalBuildingConcretePlant = 0
        CHDisposalBuildingReinforcementSteelPlant = 0
        CHDisposalConcrete = 0
        CHGravelUnspecified = 0
        RERLandfillInertMatter = 0
        EU_27WasteIncinerationWood = 0
        CreditWasteIncineration = 0
        EU_27LandfillWoodProducts = 0
        CHDisposalInertMaterial = 0
        CorrLCIA = 0
        RERArticulatedLorryTransport = 0
        TransportTrain = 0
        TransportConcreteTruck = 0
        AverageEuropeanTransportationSteel = 0
        EU_27ElectricityGridMix = 3.6
        ElectricityOutputRecovery = 0.886510132
        RERSteelPlateScrapInput = 0.11251009
        RERSteelSectionsScrapInput = 0.849159347
        RERSteelHotDipGalvanizedWorldsteelScrapInput = 0.091623111
        GLOSteelRebarScrapInput = 0.698281755
        LabelAbbreviation = "Non-RER"
        LabelComplet = "Use of non renewable energy resources used as raw materials"
        Electricity =      3.6
        Solid =      26.6
        Liquid =       42.6
        Gas =        45.2
        NoEnergy = 0.0#
    End Sub

    ''' <summary>
    ''' This total set is the excluding-raw-materials set plus the raw-materials set. For example,
    ''' the grid mix is 4.93373701952092 + 3.6 = 8.53373701952092, and Gas is 5.050585258 + 45.2 =
    ''' 50.25058526 after rounding. TransportTrain and TransportConcreteTruck also add the
    ''' non-renewable secondary fuels value: 0.285747091638934 + 3.66549498272545E-05 =
    ''' 0.285783746588761. Editing any of those sets means updating this one to match.
    ''' </summary>
    Private Sub InitNON_REN_PED()


        ' Apart from the transports, the grid mix and the energy carriers, each value repeats the
        ' excluding-raw-materials set unchanged. Concrete, for example, stays 0.50837498217694
        ' without the non-renewable secondary fuels concrete factor.
        RERSteelPlate = 25.7688432700435
        RERSteelSections = 14.1888089018428
        GLOSteelRebar = 14.0593424294702
        RERSteelHotDipGalvanizedWorldsteel = 27.675890917214
        DEConcreteC20_25PE = 0.50837498217694
        DEConcreteC30_37PE = 0.507717750807637
        DEGluedLaminatedTimberPE = 8.76551111111845
        GLOValueScrapWorldsteel = 14.2292166325908
        SteelBuildingDemolitionImpact = 0.121587769350496
        CHDisposalBuildingConcrete = 0.287905094642112
        CHDisposalBuildingReinforcementSteelDisposal = 1.04318544851658
        CHDisposalBuildingConcretePlant = 0.2820824943771
        CHDisposalBuildingReinforcementSteelPlant = 0.901948184976294
        CHDisposalConcrete = 0.185517232824562
        CHGravelUnspecified = 0.0661285127975179
        RERLandfillInertMatter = 0.196046781216346
        EU_27WasteIncinerationWood = 0.657567954035248
        CreditWasteIncineration = -11.7157729340966
        EU_27LandfillWoodProducts = 1.13403129872495
        CHDisposalInertMaterial = 0.300484652311679
        CorrLCIA = 0.161888633452428
        RERArticulatedLorryTransport = 0.653861413061375
        TransportTrain = 0.285783746588761
        ' This value follows the same rule as TransportTrain: 0.166466410232836 +
        ' 1.23878857236093E-05 = 0.166478798118559.
        TransportConcreteTruck = 0.166478798118559
        AverageEuropeanTransportationSteel = 342.768869213456
        EU_27ElectricityGridMix = 8.53373701952092
        ElectricityOutputRecovery = 0.886510132
        RERSteelPlateScrapInput = 0.11251009
        RERSteelSectionsScrapInput = 0.849159347
        RERSteelHotDipGalvanizedWorldsteelScrapInput = 0.091623111
        GLOSteelRebarScrapInput = 0.698281755
        LabelAbbreviation = "Non-RPE-total"
        LabelComplet = "Total use of non renewable primary energy (primary energy and primary energy resources used as raw materials)"
        Electricity =   8.499958533
        ' These are base plus raw-materials values, rounded to about ten significant digits. Solid
        ' is 1.280279635 + 26.6 = 27.880279635, stored as 27.88027964. Liquid is 8.061192146 +
        ' 42.6 = 50.661192146, stored as 50.66119215.
        Solid =     27.88027964
        Liquid =       50.66119215
        Gas =        50.25058526
        NoEnergy = 0.0#
    End Sub

    ''' <summary>
    ''' The four steel factors here equal the scrap input fields before rounding: 0.112510089642962
    ''' against 0.11251009, and 0.849159347019635 against 0.849159347. If one pair changes, the
    ''' other should change with it.
    ''' </summary>
    Private Sub InitSEC_MAT()


        RERSteelPlate = 0.112510089642962
        RERSteelSections = 0.849159347019635
        ' The rebar and galvanized factors follow the same pattern as plate and sections.
        ' 0.698281755202702 rounds to GLOSteelRebarScrapInput's 0.698281755, and
        ' 0.0916231105784948 rounds to the galvanized scrap input 0.091623111.
        GLOSteelRebar = 0.698281755202702
        RERSteelHotDipGalvanizedWorldsteel = 0.0916231105784948
        DEConcreteC20_25PE = 0.0
        ' C30/37 concrete carries exactly 1 in this set, while C20/25 carries 0, so only the
        ' higher grade contributes secondary material here.
        DEConcreteC30_37PE = 1
        DEGluedLaminatedTimberPE = 0
        GLOValueScrapWorldsteel = 0
        SteelBuildingDemolitionImpact = 0
        CHDisposalBuildingConcrete = 0
        CHDisposalBuildingReinforcementSteelDisposal = 0
        CHDisposalBuildingConcretePlant = 0
        CHDisposalBuildingReinforcementSteelPlant = 0
        CHDisposalConcrete = 0
        CHGravelUnspecified = 0
        RERLandfillInertMatter = 0
        EU_27WasteIncinerationWood = 0
        CreditWasteIncineration = 0
        EU_27LandfillWoodProducts = 0
        CHDisposalInertMaterial = 0
        CorrLCIA = 0
        RERArticulatedLorryTransport = 0
        TransportTrain = 0
        TransportConcreteTruck = 0
        AverageEuropeanTransportationSteel = 0
        EU_27ElectricityGridMix = 0
        ElectricityOutputRecovery = 0.886510132
        RERSteelPlateScrapInput = 0.11251009
        RERSteelSectionsScrapInput = 0.849159347
        RERSteelHotDipGalvanizedWorldsteelScrapInput = 0.091623111
        GLOSteelRebarScrapInput = 0.698281755
        LabelAbbreviation = "SM"
        LabelComplet = "Use of secondary material"
        ' All energy carriers are zero in the secondary material set, as are every transport and
        ' end-of-life factor.
        Electricity =  0
        Solid =        0
        Liquid =       0
        Gas =          0
        NoEnergy = 0.0#
    End Sub

    ''' <summary>
    ''' Only concrete, timber and the two transports are non-zero here. The two transport values are
    ''' the amounts added to TransportTrain and TransportConcreteTruck in the total renewable set.
    ''' </summary>
    Private Sub InitREN_SEC_FUELS()

        RERSteelPlate = 0
        RERSteelSections = 0
        GLOSteelRebar = 0
        RERSteelHotDipGalvanizedWorldsteel = 0
        DEConcreteC20_25PE = 0.0285728669613725
        DEConcreteC30_37PE = 0.0343960307234287
        DEGluedLaminatedTimberPE = 0.00012123521876955
        GLOValueScrapWorldsteel = 0
        SteelBuildingDemolitionImpact = 0
        CHDisposalBuildingConcrete = 0
        CHDisposalBuildingReinforcementSteelDisposal = 0
        CHDisposalBuildingConcretePlant = 0
        CHDisposalBuildingReinforcementSteelPlant = 0
        CHDisposalConcrete = 0
        CHGravelUnspecified = 0
        RERLandfillInertMatter = 0
        EU_27WasteIncinerationWood = 0
        CreditWasteIncineration = 0
        EU_27LandfillWoodProducts = 0
        CHDisposalInertMaterial = 0
        CorrLCIA = 0
        RERArticulatedLorryTransport = 0
        TransportTrain = 3.49749665679739E-06
        TransportConcreteTruck = 1.18184803490344E-06
        AverageEuropeanTransportationSteel = 0
        EU_27ElectricityGridMix = 0
        ElectricityOutputRecovery = 0.886510132
        RERSteelPlateScrapInput = 0.11251009
        RERSteelSectionsScrapInput = 0.849159347
        RERSteelHotDipGalvanizedWorldsteelScrapInput = 0.091623111
        GLOSteelRebarScrapInput = 0.698281755
        LabelAbbreviation = "RSF"
        LabelComplet = "Use of renewable secondary fuels"
        ' The four energy carriers carry non-zero values in this set as well. Gas is the largest
        ' at 0.000336785 and Solid the smallest at 1.52666E-05.
        Electricity = 0.000173391
        Solid = 1.52666E-05
        Liquid = 0.000297324
        Gas = 0.000336785
        NoEnergy = 0.0#
    End Sub

    ''' <summary>
    ''' Only concrete, timber and the two transports are non-zero here. The two transport values are
    ''' the amounts added to TransportTrain and TransportConcreteTruck in the total non-renewable
    ''' set.
    ''' </summary>
    Private Sub InitNON_REN_SEC_FUELS()

        RERSteelPlate = 0
        RERSteelSections = 0
        GLOSteelRebar = 0
        RERSteelHotDipGalvanizedWorldsteel = 0
        ' Both concrete factors here are about 10.5 times their renewable secondary fuels
        ' counterparts: 0.300735461871963 against 0.0285728669613725, and 0.362045801901652
        ' against 0.0343960307234287.
        DEConcreteC20_25PE = 0.300735461871963
        DEConcreteC30_37PE = 0.362045801901652
        DEGluedLaminatedTimberPE = 0.00126890022271418
        GLOValueScrapWorldsteel = 0
        SteelBuildingDemolitionImpact = 0
        CHDisposalBuildingConcrete = 0
        CHDisposalBuildingReinforcementSteelDisposal = 0
        CHDisposalBuildingConcretePlant = 0
        CHDisposalBuildingReinforcementSteelPlant = 0
        CHDisposalConcrete = 0
        CHGravelUnspecified = 0
        RERLandfillInertMatter = 0
        EU_27WasteIncinerationWood = 0
        CreditWasteIncineration = 0
        EU_27LandfillWoodProducts = 0
        CHDisposalInertMaterial = 0
        CorrLCIA = 0
        RERArticulatedLorryTransport = 0
        TransportTrain = 3.66549498272545E-05
        TransportConcreteTruck = 1.23878857236093E-05
        AverageEuropeanTransportationSteel = 0
        EU_27ElectricityGridMix = 0
        ElectricityOutputRecovery = 0.886510132
        RERSteelPlateScrapInput = 0.11251009
        RERSteelSectionsScrapInput = 0.849159347
        RERSteelHotDipGalvanizedWorldsteelScrapInput = 0.091623111
        GLOSteelRebarScrapInput = 0.698281755
        LabelAbbreviation = "Non-RSF"
        LabelComplet = "Use of non renewable secondary fuels"
        ' Each energy carrier here is roughly ten times its renewable secondary fuels value, for
        ' example 0.001816324 against 0.000173391 for Electricity.
        Electricity = 0.001816324
        Solid = 0.000160098
        Liquid = 0.003129782
        Gas = 0.003544205
        NoEnergy = 0.0#
    End Sub

    Private Sub InitNET_WATER()


        RERSteelPlate = 0.0135167005366378
        RERSteelSections = 0.00133195641447976
        GLOSteelRebar = 0.0138693966398797
        RERSteelHotDipGalvanizedWorldsteel = 0.0158611460467316
        DEConcreteC20_25PE = 0.0279478543465433
        DEConcreteC30_37PE = 0.0324089504190537
        ' At 0.663570789742324, timber is by far the largest material factor in the net fresh
        ' water set, about twenty times either concrete grade.
        DEGluedLaminatedTimberPE = 0.663570789742324
        GLOValueScrapWorldsteel = 0.0130665737989266
        SteelBuildingDemolitionImpact = 0.000122807932625505
        CHDisposalBuildingConcrete = 0.01263505211
        CHDisposalBuildingReinforcementSteelDisposal = 0.03083099755
        CHDisposalBuildingConcretePlant = 0.0490452373
        CHDisposalBuildingReinforcementSteelPlant = 0.05567592142
        CHDisposalConcrete = 0.00799702285
        CHGravelUnspecified = 0.03753221119
        RERLandfillInertMatter = 0.000278839327829967
        EU_27WasteIncinerationWood = 0.0042693880528716
        CreditWasteIncineration = -0.00104224804886771
        EU_27LandfillWoodProducts = 0.0390118002771043
        CHDisposalInertMaterial = 0.0003551731
        CorrLCIA = 0.04890316806
        RERArticulatedLorryTransport = 0.00066042307372368
        TransportTrain = 0.000156095753618578
        TransportConcreteTruck = 0.000168149453946995
        AverageEuropeanTransportationSteel = 0.327523611015727
        EU_27ElectricityGridMix = 0.00382942648685889
        ElectricityOutputRecovery = 0.886510132
        RERSteelPlateScrapInput = 0.11251009
        RERSteelSectionsScrapInput = 0.849159347
        RERSteelHotDipGalvanizedWorldsteelScrapInput = 0.091623111
        GLOSteelRebarScrapInput = 0.698281755
        LabelAbbreviation = "NFW"
        LabelComplet = "Use of net fresh water"
        ' Electricity, at 1.839800136, is about 480 times EU_27ElectricityGridMix
        ' (0.00382942648685889) in this set, the widest gap between the two in any built-in set.
        Electricity =     1.839800136
        Solid =      0.06882424
        Liquid =       0.135792136
        Gas =        0.311872526
        NoEnergy = 0.0#
    End Sub

    ''' <summary>
    ''' Only the four steel products and the scrap value are non-zero. Every transport, end-of-life
    ''' and energy carrier factor is zero for this indicator.
    ''' </summary>
    Private Sub InitHAZARD_WASTE()

        RERSteelPlate = 0.000304637540307012
        RERSteelSections = 7.862857845734E-05
        GLOSteelRebar = 0.000245952043400982
        RERSteelHotDipGalvanizedWorldsteel = 0.000477130249709332
        DEConcreteC20_25PE = 0
        DEConcreteC30_37PE = 0
        DEGluedLaminatedTimberPE = 0
        GLOValueScrapWorldsteel = 1.53563537768445E-05
        SteelBuildingDemolitionImpact = 0
        CHDisposalBuildingConcrete = 0
        CHDisposalBuildingReinforcementSteelDisposal = 0
        CHDisposalBuildingConcretePlant = 0
        CHDisposalBuildingReinforcementSteelPlant = 0
        CHDisposalConcrete = 0
        CHGravelUnspecified = 0
        RERLandfillInertMatter = 0
        EU_27WasteIncinerationWood = 0
        CreditWasteIncineration = 0
        EU_27LandfillWoodProducts = 0
        CHDisposalInertMaterial = 0
        CorrLCIA = 0
        RERArticulatedLorryTransport = 0
        TransportTrain = 0
        TransportConcreteTruck = 0
        AverageEuropeanTransportationSteel = 0
        EU_27ElectricityGridMix = 0
        ElectricityOutputRecovery = 0.886510132
        RERSteelPlateScrapInput = 0.11251009
        RERSteelSectionsScrapInput = 0.849159347
        RERSteelHotDipGalvanizedWorldsteelScrapInput = 0.091623111
        GLOSteelRebarScrapInput = 0.698281755
        LabelAbbreviation = "HWD"
        LabelComplet = "Hazardous waste disposed"
        Electricity =  0
        Solid = 0
        Liquid = 0
        Gas = 0
        NoEnergy = 0.0#

    End Sub

    ''' <summary>
    ''' In the non-hazardous waste set, demolition, the five building and concrete disposal factors,
    ''' gravel, CHDisposalInertMaterial and CorrLCIA are zero. Landfill, incineration, the credit
    ''' and all transports are non-zero.
    ''' </summary>
    Private Sub InitNON_HAZARD_WASTE()

        RERSteelPlate = 5.11807563855391
        RERSteelSections = 2.55681050827552
        GLOSteelRebar = 2.06165732815884
        RERSteelHotDipGalvanizedWorldsteel = 5.44815741345349
        DEConcreteC20_25PE = 0.387823411820731
        DEConcreteC30_37PE = 0.42428773502887
        DEGluedLaminatedTimberPE = 1.48343859875974
        GLOValueScrapWorldsteel = 4.04514838319602
        SteelBuildingDemolitionImpact = 0
        CHDisposalBuildingConcrete = 0
        CHDisposalBuildingReinforcementSteelDisposal = 0
        CHDisposalBuildingConcretePlant = 0
        CHDisposalBuildingReinforcementSteelPlant = 0
        CHDisposalConcrete = 0
        CHGravelUnspecified = 0
        RERLandfillInertMatter = 2.03001158494063
        EU_27WasteIncinerationWood = 0.0643048591523945
        CreditWasteIncineration = -1.94022479889697
        EU_27LandfillWoodProducts = 1.51870746004847
        CHDisposalInertMaterial = 0
        CorrLCIA = 0
        RERArticulatedLorryTransport = 0.00230229637447362
        TransportTrain = 0.050731147049909
        TransportConcreteTruck = 0.000586184664943838
        AverageEuropeanTransportationSteel = 6.08597005128856
        EU_27ElectricityGridMix = 1.82687192631081
        ElectricityOutputRecovery = 0.886510132
        RERSteelPlateScrapInput = 0.11251009
        RERSteelSectionsScrapInput = 0.849159347
        RERSteelHotDipGalvanizedWorldsteelScrapInput = 0.091623111
        GLOSteelRebarScrapInput = 0.698281755
        LabelAbbreviation = "Non-HWD"
        LabelComplet = "Non hazardous waste disposed"
        Electricity =   1.921559743
        ' Solid, at 4.942068918, is the largest energy carrier in this set, more than twice
        ' Electricity's 1.921559743.
        Solid =      4.942068918
        Liquid =       0.109509668
        Gas =       0.331822801
        NoEnergy = 0.0#
    End Sub

    ''' <summary>
    ''' Demolition, the building disposal processes, CHDisposalConcrete, gravel and
    ''' CHDisposalInertMaterial are zero here, while landfill, incineration and transport are not.
    ''' </summary>
    Private Sub InitRAD_WASTE()

        RERSteelPlate = 0.000117585514816973
        RERSteelSections = 0.000623371829875966
        GLOSteelRebar = 0.000142787971101314
        RERSteelHotDipGalvanizedWorldsteel = 0.00047171831251145
        DEConcreteC20_25PE = 1.85920935846108E-05
        DEConcreteC30_37PE = 2.16387902366762E-05
        DEGluedLaminatedTimberPE = 0.00044608348378852
        GLOValueScrapWorldsteel = 0.000517650138937205
        SteelBuildingDemolitionImpact = 0
        CHDisposalBuildingConcrete = 0
        CHDisposalBuildingReinforcementSteelDisposal = 0
        CHDisposalBuildingConcretePlant = 0
        CHDisposalBuildingReinforcementSteelPlant = 0
        CHDisposalConcrete = 0
        CHGravelUnspecified = 0
        RERLandfillInertMatter = 3.45893431430524E-06
        EU_27WasteIncinerationWood = 3.65897490238415E-05
        CreditWasteIncineration = -0.000976682563811555
        EU_27LandfillWoodProducts = 1.97151985791022E-05
        CHDisposalInertMaterial = 0
        ' CorrLCIA is zero in the radioactive waste set as well, alongside the zero end-of-life
        ' factors listed above.
        CorrLCIA = 0
        RERArticulatedLorryTransport = 9.09934936648836E-07
        TransportTrain = 3.38323042398704E-05
        TransportConcreteTruck = 2.3167734261934E-07
        AverageEuropeanTransportationSteel = 0.00434804050977133
        EU_27ElectricityGridMix = 0.00122004540641981
        ElectricityOutputRecovery = 0.886510132
        RERSteelPlateScrapInput = 0.11251009
        RERSteelSectionsScrapInput = 0.849159347
        RERSteelHotDipGalvanizedWorldsteelScrapInput = 0.091623111
        GLOSteelRebarScrapInput = 0.698281755
        LabelAbbreviation = "RWD"
        LabelComplet = "Radioactive waste disposed"
        ' Electricity, at 0.001248845, is the largest energy carrier here and about fifty times
        ' Solid.
        Electricity =     0.001248845
        Solid =     2.46793E-05
        Liquid =     6.30832E-05
        Gas =     0.000207393
        NoEnergy = 0.0#
    End Sub

    ''' <summary>
    ''' Every material, transport, end-of-life and energy carrier factor is zero. Only the labels
    ''' and the constants shared by all sets carry values.
    ''' </summary>
    Private Sub InitCOMP_REUSE()


        RERSteelPlate = 0
        RERSteelSections = 0
        GLOSteelRebar = 0
        RERSteelHotDipGalvanizedWorldsteel = 0
        DEConcreteC20_25PE = 0
        DEConcreteC30_37PE = 0
        DEGluedLaminatedTimberPE = 0
        GLOValueScrapWorldsteel = 0
        SteelBuildingDemolitionImpact = 0
        CHDisposalBuildingConcrete = 0
        CHDisposalBuildingReinforcementSteelDisposal = 0
        CHDisposalBuildingConcretePlant = 0
        CHDisposalBuildingReinforcementSteelPlant = 0
        CHDisposalConcrete = 0
        CHGravelUnspecified = 0
        RERLandfillInertMatter = 0
        EU_27WasteIncinerationWood = 0
        CreditWasteIncineration = 0
        EU_27LandfillWoodProducts = 0
        CHDisposalInertMaterial = 0
        CorrLCIA = 0
        RERArticulatedLorryTransport = 0
        TransportTrain = 0
        TransportConcreteTruck = 0
        AverageEuropeanTransportationSteel = 0
        EU_27ElectricityGridMix = 0
        ElectricityOutputRecovery = 0.886510132
        RERSteelPlateScrapInput = 0.11251009
        RERSteelSectionsScrapInput = 0.849159347
        RERSteelHotDipGalvanizedWorldsteelScrapInput = 0.091623111
        GLOSteelRebarScrapInput = 0.698281755
        ' These two labels are the only lines that set this set apart from the other three
        ' all-zero sets.
        LabelAbbreviation = "CR"
        LabelComplet = "Components for reuse"
        Electricity =  0
        Solid = 0
        Liquid = 0
        Gas = 0
        NoEnergy = 0.0#
    End Sub

    ''' <summary>
    ''' Every material, transport, end-of-life and energy carrier factor is zero. Only the labels
    ''' and the shared constants carry values.
    ''' </summary>
    Private Sub InitMAT_RECYCL()


        RERSteelPlate = 0
        RERSteelSections = 0
        GLOSteelRebar = 0
        RERSteelHotDipGalvanizedWorldsteel = 0
        DEConcreteC20_25PE = 0
        DEConcreteC30_37PE = 0
        DEGluedLaminatedTimberPE = 0
        GLOValueScrapWorldsteel = 0
        SteelBuildingDemolitionImpact = 0
        CHDisposalBuildingConcrete = 0
        CHDisposalBuildingReinforcementSteelDisposal = 0
        CHDisposalBuildingConcretePlant = 0
        CHDisposalBuildingReinforcementSteelPlant = 0
        CHDisposalConcrete = 0
        CHGravelUnspecified = 0
        RERLandfillInertMatter = 0
        EU_27WasteIncinerationWood = 0
        CreditWasteIncineration = 0
        EU_27LandfillWoodProducts = 0
        CHDisposalInertMaterial = 0
        CorrLCIA = 0
        RERArticulatedLorryTransport = 0
        TransportTrain = 0
        TransportConcreteTruck = 0
        AverageEuropeanTransportationSteel = 0
        EU_27ElectricityGridMix = 0
        ElectricityOutputRecovery = 0.886510132
        RERSteelPlateScrapInput = 0.11251009
        RERSteelSectionsScrapInput = 0.849159347
        RERSteelHotDipGalvanizedWorldsteelScrapInput = 0.091623111
        GLOSteelRebarScrapInput = 0.698281755
        ' Only these labels distinguish the recycling set from the other all-zero sets.
        LabelAbbreviation = "MR"
        LabelComplet = "Materials for recycling"
        Electricity =  0
        Solid = 0
        Liquid = 0
        Gas = 0
        NoEnergy = 0.0#
    End Sub
    ''' <summary>
    ''' Every material, transport, end-of-life and energy carrier factor is zero. Only the labels
    ''' and the shared constants carry values.
    ''' </summary>
    Private Sub InitMAT_ENRG()


        RERSteelPlate = 0
        RERSteelSections = 0
        GLOSteelRebar = 0
        RERSteelHotDipGalvanizedWorldsteel = 0
        DEConcreteC20_25PE = 0
        DEConcreteC30_37PE = 0
        DEGluedLaminatedTimberPE = 0
        GLOValueScrapWorldsteel = 0
        SteelBuildingDemolitionImpact = 0
        CHDisposalBuildingConcrete = 0
        CHDisposalBuildingReinforcementSteelDisposal = 0
        CHDisposalBuildingConcretePlant = 0
        CHDisposalBuildingReinforcementSteelPlant = 0
        CHDisposalConcrete = 0
        CHGravelUnspecified = 0
        RERLandfillInertMatter = 0
        EU_27WasteIncinerationWood = 0
        CreditWasteIncineration = 0
        EU_27LandfillWoodProducts = 0
        CHDisposalInertMaterial = 0
        CorrLCIA = 0
        RERArticulatedLorryTransport = 0
        TransportTrain = 0
        TransportConcreteTruck = 0
        AverageEuropeanTransportationSteel = 0
        EU_27ElectricityGridMix = 0
        ElectricityOutputRecovery = 0.886510132
        RERSteelPlateScrapInput = 0.11251009
        RERSteelSectionsScrapInput = 0.849159347
        RERSteelHotDipGalvanizedWorldsteelScrapInput = 0.091623111
        GLOSteelRebarScrapInput = 0.698281755
        ' Only these labels distinguish the energy recovery set from the other all-zero sets.
        LabelAbbreviation = "MER"
        LabelComplet = "Materials for energy recovery"
        Electricity =  0
        Solid = 0
        Liquid = 0
        Gas = 0
        NoEnergy = 0.0#
    End Sub
    ''' <summary>
    ''' Every material, transport, end-of-life and energy carrier factor is zero. Only the labels
    ''' and the shared constants carry values.
    ''' </summary>
    Private Sub InitEXP_ENERG()


        RERSteelPlate = 0
        RERSteelSections = 0
        GLOSteelRebar = 0
        RERSteelHotDipGalvanizedWorldsteel = 0
        DEConcreteC20_25PE = 0
        DEConcreteC30_37PE = 0
        DEGluedLaminatedTimberPE = 0
        GLOValueScrapWorldsteel = 0
        SteelBuildingDemolitionImpact = 0
        CHDisposalBuildingConcrete = 0
        CHDisposalBuildingReinforcementSteelDisposal = 0
        CHDisposalBuildingConcretePlant = 0
        CHDisposalBuildingReinforcementSteelPlant = 0
        CHDisposalConcrete = 0
        CHGravelUnspecified = 0
        RERLandfillInertMatter = 0
        EU_27WasteIncinerationWood = 0
        CreditWasteIncineration = 0
        EU_27LandfillWoodProducts = 0
        CHDisposalInertMaterial = 0
        CorrLCIA = 0
        RERArticulatedLorryTransport = 0
        TransportTrain = 0
        TransportConcreteTruck = 0
        AverageEuropeanTransportationSteel = 0
        EU_27ElectricityGridMix = 0
        ElectricityOutputRecovery = 0.886510132
        RERSteelPlateScrapInput = 0.11251009
        RERSteelSectionsScrapInput = 0.849159347
        RERSteelHotDipGalvanizedWorldsteelScrapInput = 0.091623111
        GLOSteelRebarScrapInput = 0.698281755
        ' Only these labels distinguish the exported energy set from the other all-zero sets.
        LabelAbbreviation = "EE"
        LabelComplet = "Exported energy"
        Electricity =  0
        Solid = 0
        Liquid = 0
        Gas = 0
        NoEnergy = 0.0#
    End Sub

#End Region


#End Region

End Class
