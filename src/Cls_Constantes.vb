''' <summary>
''' Holds the numeric parameters of a transport and end-of-life impact calculation: fuel and truck
''' consumption values, train power, steel recycling and scrap rates, GWP and PEC impact factors,
''' and the linear coefficients for concrete. The constructor fills every field from the private
''' *INI constants, so a new instance always starts from the built-in defaults. SaveInFile writes
''' the values as named lines grouped in BLOCK sections, transforms each character with
''' BinariesLine, and hands the list to EcrireFile. ReadInFile reverses that order: it reads the
''' lines, applies the same transform to restore them, then assigns each recognised key within its
''' current block. The TransfertFrom overloads copy all values between two instances, and
''' BetonImpactFactors turns the concrete coefficients into a factor for a given cement value.
''' </summary>
Public Class Cls_Constantes

#Region "Enumeration"

    ''' <summary>
    ''' Used only inside ReadInFile to remember which BLOCK section the current parameter line
    ''' belongs to; the numeric values matter only because the default value 0 (Regular) is the
    ''' block in force before any BLOCK line is met.
    ''' </summary>
    Private Enum Enu_Bloc As Integer
        Regular = 0
        Mixer = 1
        Train = 2
        Recycle = 3
        ConcreteParameters = 4
        ImpactFactors = 5
    End Enum

    ''' <summary>
    ''' Keys of the RecyclingRate and ScrapRate dictionaries; the constructor adds all four members
    ''' to both, so lookups by any of them succeed on a constructed instance.
    ''' </summary>
    Public Enum Enu_TypElements As Integer
        Sections = 0
        HotDipGalva = 1
        Rebar = 2
        EndPlates = 3
    End Enum

#End Region

#Region "Variables internes"
    ''' <summary>
    ''' Each public value below has a private *INI constant beside it that the constructor copies
    ''' in; changing a default means changing the constant, while values loaded from a file or
    ''' copied by TransfertFrom overwrite the field afterwards.
    ''' </summary>
    Public DieselDensity As Double
    Private Const DIESELDENSITYINI As Double = 0.84

    ''' <summary>
    ''' Stored and read back in the REGULARTRUCK block (key PayLoad) even though it is a field of
    ''' the class and not of TruckRegular.
    ''' </summary>
    Public TruckStandartPayLoad As Double
    Private Const TRUCKSTANDARTPAULOADINI As Double = 24.0#

    ''' <summary>
    ''' Written and read in the MIXERTRUCK block under the key Capacity.
    ''' </summary>
    Public MixerCapacity As Double
    Private Const MIXERCAPACITYINI As Double = 7.0#

    ''' <summary>
    ''' Both trucks carry the same three values (ConsoFull, RatioConso, RatioEmptyReturn), filled
    ''' from the TRUCK* and MIXER* constants respectively and saved in separate blocks that use the
    ''' same key names.
    ''' </summary>
    Public TruckRegular As struc_Camion
    Public TruckMixer As struc_Camion
    'Constantes pour la consommation des camions
    Private Const TRUCKCONSFULLINI As Double = 38.0#
    ''' <summary>
    ''' Defaults for the regular truck; the mixer defaults below differ only in ConsoFull (60
    ''' against 38) and RatioEmptyReturn (1.0 against 0.3), RatioConso being 0.66 for both.
    ''' </summary>
    Private Const TRUCKRATIOCONSINI As Double = 0.66
    Private Const TRUCKRATIOEMPTYRETURNINI As Double = 0.3
    Private Const MIXERCONSFULLINI As Double = 60.0#
    Private Const MIXERRATIOCONSINI As Double = 0.66
    Private Const MIXERRATIOEMPTYRETURNINI As Double = 1.0#

    ''' <summary>
    ''' Single value of the TRAIN block, read back from the key ReqPower.
    ''' </summary>
    Public TrainRequiredPower As Double
    Private Const TRAINREQUIREDPOWERINI As Double = 0.0162

    ''' <summary>
    ''' One rate per Enu_TypElements member; the reader and TransfertFrom assign through the
    ''' indexer, which replaces the value for a key added by the constructor.
    ''' </summary>
    Public RecyclingRate As Dictionary(Of Enu_TypElements, Double)
    'Constantes pour le taux de recyclage des différents éléments Métalique
    Private Const RECYCLINGRATESECTIONSINI As Double = 0.99
    Private Const RECYCLINGRATEHOTDIPGALVAINI As Double = 0.85
    Private Const RECYCLINGRATEREBARINI As Double = 0.65
    Private Const RECYCLINGRATEENDPLATEINI As Double = 0.95

    ''' <summary>
    ''' Filled for the same four element types as RecyclingRate and saved in the same RECYCLE block
    ''' under the SR* keys.
    ''' </summary>
    Public ScrapRate As Dictionary(Of Enu_TypElements, Double)
    'Constantes pour les taux d'épaves
    Private Const SCRAPRATESECTIONSINI As Double = 0.849
    Private Const SCRAPRATEHOTDIPGALVAINI As Double = 0.092
    Private Const SCRAPRATEREBARINI As Double = 0.698
    Private Const SCRAPRATEENDPLATEINI As Double = 0.049

    ''' <summary>
    ''' Saved in the RECYCLE block under LossRate, read back through its four-letter prefix LOSS.
    ''' </summary>
    Public ProfilsLossRate As Double
    Private Const PROFILSLOSSRATEINI As Double = 0.01

    ''' <summary>
    ''' Two-level table: the outer key is GWP or PEC and the inner key names the process; the
    ''' constructor creates both inner dictionaries and adds every entry, so later code only reads
    ''' or overwrites existing keys.
    ''' </summary>
    Public ImpactFactors As Dictionary(Of Enu_TypeImpact, Dictionary(Of Enu_ValueImpact, Double))

#Region "ImpactFactors"
    ''' <summary>
    ''' Constants come in GWP/PEC pairs for the same process, each pair feeding the matching entries
    ''' of the two inner ImpactFactors dictionaries.
    ''' </summary>
    Private Const GWPAVERAGETRANSPORTACIERINI As Double = 0.00301
    Private Const PECAVERAGETRANSPORTACIERINI As Double = 0.445

    Private Const GWPELECTRICPOWERUNITINI As Double = 0.1634
    Private Const PECELECTRICPOWERUNITINI As Double = 3.3217

    Private Const GWPDIESELPRODUCTIONINI As Double = 0.38807
    Private Const PECDIESELPRODUCTIONINI As Double = 50.503
    ''' <summary>
    ''' Diesel combustion has a GWP value only; the PEC table never receives a DieselCombustion
    ''' entry, so looking that key up in it raises KeyNotFoundException.
    ''' </summary>
    Private Const GWPDIESELCOMBUSTIONINI As Double = 3.1828

    Private Const GWPPRODSTEELSECTIONSINI As Double = 1.1428
    Private Const PECPRODSTEELSECTIONSINI As Double = 14.799
    Private Const GWPPRODSTEELHOTDIPINI As Double = 2.5566
    Private Const PECPRODSTEELHOTDIPINI As Double = 28.223
    Private Const GWPPRODSTEELREBARINI As Double = 1.244
    Private Const PECPRODSTEELREBARINI As Double = 16.418
    Private Const GWPPRODSTEELPLATESINI As Double = 2.458
    Private Const PECPRODSTEELPLATESINI As Double = 26.027

    Private Const GWPSCRAPWORLDINI As Double = 1.512
    Private Const PECSCRAPWORLDINI As Double = 13.407
    Private Const GWPSCRAPEUROPEINI As Double = 1.6137
    Private Const PECSCRAPEUROPEINI As Double = 12.653

    Private Const GWPSTEELDEMOLITION As Double = 0.00479
    Private Const PECSTEELDEMOLITION As Double = 0.06767

    Private Const GWPSORTINGINI As Double = 0.06102
    Private Const PECSORTINGINI As Double = 0.90787

    Private Const GWPDISPOSALREBARINI As Double = 0.06696
    Private Const PECDISPOSALREBARINI As Double = 1.04435

    Private Const GWPCONCRETEVALORISATIONINI As Double = 0.00289
    Private Const PECCONCRETEVALORISATIONINI As Double = 0.07452
    Private Const GWPCONCRETESORTINGINI As Double = 0.01388
    Private Const PECCONCRETESORTINGINI As Double = 0.29013
    Private Const GWPCONCRETESANITARYLANDFILLINI As Double = 0.01388
    Private Const PECCONCRETESANITARYLANDFILLINI As Double = 0.2913
    Private Const GWPCONCRETESORTEDDISPOSEDINI As Double = 0.00706
    Private Const PECCONCRETESORTEDDISPOSEDINI As Double = 0.18606
    Private Const GWPCONCRETEDIRECTDISPOSEDINI As Double = 0.01394
    Private Const PECCONCRETEDIRECTDISPOSEDINI As Double = 0.28916
    ''' <summary>
    ''' The additional-landfill pair has no key in the saved format, so its value comes only from
    ''' the constructor or from TransfertFrom.
    ''' </summary>
    Private Const GWPCONCRETEADDITONALLANDFILL As Double = 0.007064
    Private Const PECCONCRETEADDITONALLANDFILL As Double = 0.18606

#End Region

    ''' <summary>
    ''' A and B coefficients of the linear formula in BetonImpactFactors (factor = A * RhoCement +
    ''' B), one pair for GWP and one for PEC; saved with eight decimals in the PCONCRETE block.
    ''' </summary>
    Public AGWPBeton As Double
    Private Const AGWPBETONINI As Double = 0.00031522
    Public BGWPBeton As Double
    Private Const BGWPBETONINI As Double = 0.017637
    Public APECBeton As Double
    Private Const APECBETONINI As Double = 0.0017058
    Public BPECBeton As Double
    Private Const BPECBETONINI As Double = 0.13269
    ''' <summary>
    ''' Defaults for ARhoBeton and BRhoBeton; the B default is an Integer constant that is widened
    ''' to Double on assignment in the constructor.
    ''' </summary>
    Private Const RHOBETON_ADENSDEFAUT As Double = 0.8
    Public ARhoBeton As Double
    Private Const RHOBETON_BDENSDEFAUT As Integer = 2140
    Public BRhoBeton As Double

    ''' <summary>
    ''' Saved in the RECYCLE block under ConValor, not with the concrete parameters, and read back
    ''' through the prefix CONV.
    ''' </summary>
    Public RatioEOLValorisationBeton As Double
    Private Const RATIOEOLVALORISATIONBETONINI As Double = 0.1

#End Region

#Region "Constructeurs - Destructeurs"
    ''' <summary>
    ''' Sets every field to its default, creating the dictionaries and adding all their keys;
    ''' SaveInFile, ReadInFile and TransfertFrom index these keys directly, so they rely on an
    ''' instance built by this constructor.
    ''' </summary>
    Public Sub New()

        'Densité du gasoil
        Me.DieselDensity = DIESELDENSITYINI
        'PayLoad Camion
        Me.TruckStandartPayLoad = TRUCKSTANDARTPAULOADINI
        'Camion Regular
        Me.TruckRegular.ConsoFull = TRUCKCONSFULLINI
        Me.TruckRegular.RatioConso = TRUCKRATIOCONSINI
        Me.TruckRegular.RatioEmptyReturn = TRUCKRATIOEMPTYRETURNINI
        'Capacité toupies beton
        Me.MixerCapacity = MIXERCAPACITYINI
        'Camion toupie
        Me.TruckMixer.ConsoFull = MIXERCONSFULLINI
        Me.TruckMixer.RatioConso = MIXERRATIOCONSINI
        Me.TruckMixer.RatioEmptyReturn = MIXERRATIOEMPTYRETURNINI
        'Puissance consommée par le train
        Me.TrainRequiredPower = TRAINREQUIREDPOWERINI
        'Taux de recyclage des matériaux
        Me.RecyclingRate = New Dictionary(Of Enu_TypElements, Double)
        ' Add raises ArgumentException on a duplicate key, so each element type may be added only
        ' once here; later updates go through the indexer.
        Me.RecyclingRate.Add(Enu_TypElements.Sections, RECYCLINGRATESECTIONSINI)
        Me.RecyclingRate.Add(Enu_TypElements.HotDipGalva, RECYCLINGRATEHOTDIPGALVAINI)
        Me.RecyclingRate.Add(Enu_TypElements.Rebar, RECYCLINGRATEREBARINI)
        Me.RecyclingRate.Add(Enu_TypElements.EndPlates, RECYCLINGRATEENDPLATEINI)
        'Taux d'épaves des différents éléments
        Me.ScrapRate = New Dictionary(Of Enu_TypElements, Double)
        Me.ScrapRate.Add(Enu_TypElements.Sections, SCRAPRATESECTIONSINI)
        Me.ScrapRate.Add(Enu_TypElements.HotDipGalva, SCRAPRATEHOTDIPGALVAINI)
        Me.ScrapRate.Add(Enu_TypElements.Rebar, SCRAPRATEREBARINI)
        Me.ScrapRate.Add(Enu_TypElements.EndPlates, SCRAPRATEENDPLATEINI)
        'Taux de perte de profilés
        Me.ProfilsLossRate = PROFILSLOSSRATEINI
        'Facteurs d'impact
        Me.ImpactFactors = New Dictionary(Of Enu_TypeImpact, Dictionary(Of Enu_ValueImpact, Double))
        ' Both inner dictionaries must exist before the Item(...).Add calls below, which would
        ' otherwise fail on a missing outer key.
        Me.ImpactFactors.Add(Enu_TypeImpact.GWP, New Dictionary(Of Enu_ValueImpact, Double))
        Me.ImpactFactors.Add(Enu_TypeImpact.PEC, New Dictionary(Of Enu_ValueImpact, Double))
        Me.ImpactFactors.Item(Enu_TypeImpact.GWP).Add(Enu_ValueImpact.AverageTransportAcier, GWPAVERAGETRANSPORTACIERINI)
        Me.ImpactFactors.Item(Enu_TypeImpact.PEC).Add(Enu_ValueImpact.AverageTransportAcier, PECAVERAGETRANSPORTACIERINI)
        Me.ImpactFactors.Item(Enu_TypeImpact.GWP).Add(Enu_ValueImpact.ElectricPowerUnit, GWPELECTRICPOWERUNITINI)
        Me.ImpactFactors.Item(Enu_TypeImpact.PEC).Add(Enu_ValueImpact.ElectricPowerUnit, PECELECTRICPOWERUNITINI)
        Me.ImpactFactors.Item(Enu_TypeImpact.GWP).Add(Enu_ValueImpact.DieselProduction, GWPDIESELPRODUCTIONINI)
        Me.ImpactFactors.Item(Enu_TypeImpact.PEC).Add(Enu_ValueImpact.DieselProduction, PECDIESELPRODUCTIONINI)
        ' Only the GWP table receives DieselCombustion, so the GWP table ends up with one more
        ' entry than the PEC table.
        Me.ImpactFactors.Item(Enu_TypeImpact.GWP).Add(Enu_ValueImpact.DieselCombustion, GWPDIESELCOMBUSTIONINI)
        Me.ImpactFactors.Item(Enu_TypeImpact.GWP).Add(Enu_ValueImpact.ProdSteelSections, GWPPRODSTEELSECTIONSINI)
        Me.ImpactFactors.Item(Enu_TypeImpact.PEC).Add(Enu_ValueImpact.ProdSteelSections, PECPRODSTEELSECTIONSINI)
        Me.ImpactFactors.Item(Enu_TypeImpact.GWP).Add(Enu_ValueImpact.ProdSteelHotDip, GWPPRODSTEELHOTDIPINI)
        Me.ImpactFactors.Item(Enu_TypeImpact.PEC).Add(Enu_ValueImpact.ProdSteelHotDip, PECPRODSTEELHOTDIPINI)
        Me.ImpactFactors.Item(Enu_TypeImpact.GWP).Add(Enu_ValueImpact.ProdSteelRebar, GWPPRODSTEELREBARINI)
        Me.ImpactFactors.Item(Enu_TypeImpact.PEC).Add(Enu_ValueImpact.ProdSteelRebar, PECPRODSTEELREBARINI)
        Me.ImpactFactors.Item(Enu_TypeImpact.GWP).Add(Enu_ValueImpact.ProdSteelPlates, GWPPRODSTEELPLATESINI)
        Me.ImpactFactors.Item(Enu_TypeImpact.PEC).Add(Enu_ValueImpact.ProdSteelPlates, PECPRODSTEELPLATESINI)
        Me.ImpactFactors.Item(Enu_TypeImpact.GWP).Add(Enu_ValueImpact.EOLScrapEurope, GWPSCRAPEUROPEINI)
        Me.ImpactFactors.Item(Enu_TypeImpact.PEC).Add(Enu_ValueImpact.EOLScrapEurope, PECSCRAPEUROPEINI)
        Me.ImpactFactors.Item(Enu_TypeImpact.GWP).Add(Enu_ValueImpact.EOLScrapWorld, GWPSCRAPWORLDINI)
        Me.ImpactFactors.Item(Enu_TypeImpact.PEC).Add(Enu_ValueImpact.EOLScrapWorld, PECSCRAPWORLDINI)
        Me.ImpactFactors.Item(Enu_TypeImpact.GWP).Add(Enu_ValueImpact.EOLSteelDemolition, GWPSTEELDEMOLITION)
        Me.ImpactFactors.Item(Enu_TypeImpact.PEC).Add(Enu_ValueImpact.EOLSteelDemolition, PECSTEELDEMOLITION)
        Me.ImpactFactors.Item(Enu_TypeImpact.GWP).Add(Enu_ValueImpact.EOLSortingProcess, GWPSORTINGINI)
        Me.ImpactFactors.Item(Enu_TypeImpact.PEC).Add(Enu_ValueImpact.EOLSortingProcess, PECSORTINGINI)
        Me.ImpactFactors.Item(Enu_TypeImpact.GWP).Add(Enu_ValueImpact.EOLDisposalRebar, GWPDISPOSALREBARINI)
        Me.ImpactFactors.Item(Enu_TypeImpact.PEC).Add(Enu_ValueImpact.EOLDisposalRebar, PECDISPOSALREBARINI)
        Me.ImpactFactors.Item(Enu_TypeImpact.GWP).Add(Enu_ValueImpact.EOLConcreteValorisation, GWPCONCRETEVALORISATIONINI)
        Me.ImpactFactors.Item(Enu_TypeImpact.PEC).Add(Enu_ValueImpact.EOLConcreteValorisation, PECCONCRETEVALORISATIONINI)
        Me.ImpactFactors.Item(Enu_TypeImpact.GWP).Add(Enu_ValueImpact.EOLConcreteSorting, GWPCONCRETESORTINGINI)
        Me.ImpactFactors.Item(Enu_TypeImpact.PEC).Add(Enu_ValueImpact.EOLConcreteSorting, PECCONCRETESORTINGINI)
        Me.ImpactFactors.Item(Enu_TypeImpact.GWP).Add(Enu_ValueImpact.EOLConcreteSortedDisposed, GWPCONCRETESORTEDDISPOSEDINI)
        Me.ImpactFactors.Item(Enu_TypeImpact.PEC).Add(Enu_ValueImpact.EOLConcreteSortedDisposed, CDbl(0.18606))
        Me.ImpactFactors.Item(Enu_TypeImpact.GWP).Add(Enu_ValueImpact.EOLConcreteDirectDisposal, GWPCONCRETEDIRECTDISPOSEDINI)
        Me.ImpactFactors.Item(Enu_TypeImpact.PEC).Add(Enu_ValueImpact.EOLConcreteDirectDisposal, PECCONCRETEDIRECTDISPOSEDINI)
        Me.ImpactFactors.Item(Enu_TypeImpact.GWP).Add(Enu_ValueImpact.EOLConcreteSanitaryLandfill, GWPCONCRETESANITARYLANDFILLINI)
        Me.ImpactFactors.Item(Enu_TypeImpact.PEC).Add(Enu_ValueImpact.EOLConcreteSanitaryLandfill, PECCONCRETESANITARYLANDFILLINI)
        ' Last entries added; the loops in TransfertFrom walk the source's inner dictionaries, so
        ' these keys are copied there even though the file format does not carry them.
        Me.ImpactFactors.Item(Enu_TypeImpact.GWP).Add(Enu_ValueImpact.EOLConcreteAdditionalLandfill, GWPCONCRETEADDITONALLANDFILL)
        Me.ImpactFactors.Item(Enu_TypeImpact.PEC).Add(Enu_ValueImpact.EOLConcreteAdditionalLandfill, CDbl(0.18606))


        'Facteurs d'impact béton
        Me.AGWPBeton = AGWPBETONINI
        ' The concrete coefficients and RatioEOLValorisationBeton are plain scalars, copied from
        ' their constants in any order.
        Me.BGWPBeton = BGWPBETONINI
        Me.APECBeton = APECBETONINI
        Me.BPECBeton = BPECBETONINI
        Me.ARhoBeton = RHOBETON_ADENSDEFAUT
        Me.BRhoBeton = RHOBETON_BDENSDEFAUT
        Me.RatioEOLValorisationBeton = RATIOEOLVALORISATIONBETONINI
    End Sub


#End Region

#Region "Méthodes publiques"

    ''' <summary>
    ''' Builds the whole content as a list of lines, then transforms and writes it in one call; the
    ''' key names used here must keep the same first four letters as the Case labels in ReadInFile,
    ''' since the reader matches only on that prefix.
    ''' </summary>
    Public Sub SaveInFile(ByVal FileName As String)
        Dim TmpList As List(Of String)
        Dim LineParam As String
        Dim LineParamD As String
        TmpList = New List(Of String)
        ' Fixed-decimal patterns: LineParam gives four decimals (0.0162 gives "0.0162", 2140 gives
        ' "2140.0000") and LineParamD gives eight (0.00031522 gives "0.00031522"); digits beyond
        ' those places are rounded away when saved.
        LineParam = "0.0000"
        LineParamD = "0.00000000"

        ' Header lines are read back as ordinary lines; their first tokens match no key of the
        ' block in force at the start (Regular), so the reader ignores them.
        TmpList.Add("DRATATIA software - Version " & VersionLogiciel.Titre)
        TmpList.Add("---CONSTANTES------------------------------------------")
        TmpList.Add("")
        'Block CamionRegular
        TmpList.Add("BLOCK REGULARTRUCK")
        ' The regular-truck block is written with Format and no pattern, so these values keep
        ' their general number format instead of the fixed decimals used in the other blocks.
        TmpList.Add("   PayLoad   = " & Format(Me.TruckStandartPayLoad))
        TmpList.Add("   FullConso = " & Format(Me.TruckRegular.ConsoFull))
        TmpList.Add("   RConso    = " & Format(Me.TruckRegular.RatioConso))
        TmpList.Add("   REmpty    = " & Format(Me.TruckRegular.RatioEmptyReturn))
        TmpList.Add("   DieselD   = " & Format(Me.DieselDensity))
        TmpList.Add("")
        'Block Camion Toupie
        TmpList.Add("BLOCK MIXERTRUCK")
        TmpList.Add("   Capacity  = " & Format(Me.MixerCapacity, LineParam))
        TmpList.Add("   FullConso = " & Format(Me.TruckMixer.ConsoFull, LineParam))
        TmpList.Add("   RConso    = " & Format(Me.TruckMixer.RatioConso, LineParam))
        TmpList.Add("   REmpty    = " & Format(Me.TruckMixer.RatioEmptyReturn, LineParam))
        TmpList.Add("")
        'Block Train
        TmpList.Add("BLOCK TRAIN")
        TmpList.Add("   ReqPower  = " & Format(Me.TrainRequiredPower, LineParam))
        TmpList.Add("")
        'Block Recyclage
        TmpList.Add("BLOCK RECYCLE")
        ' The RECYCLE block also holds ConValor and LossRate, which the reader accepts only while
        ' Recycle is the current block.
        TmpList.Add("   RRSection = " & Format(Me.RecyclingRate(Enu_TypElements.Sections), LineParam))
        TmpList.Add("   RRRebar   = " & Format(Me.RecyclingRate(Enu_TypElements.Rebar), LineParam))
        TmpList.Add("   RRHotDip  = " & Format(Me.RecyclingRate(Enu_TypElements.HotDipGalva), LineParam))
        TmpList.Add("   RREndPlat = " & Format(Me.RecyclingRate(Enu_TypElements.EndPlates), LineParam))
        TmpList.Add("   SRSection = " & Format(Me.ScrapRate(Enu_TypElements.Sections), LineParam))
        TmpList.Add("   SRRebar   = " & Format(Me.ScrapRate(Enu_TypElements.Rebar), LineParam))
        TmpList.Add("   SRHotDip  = " & Format(Me.ScrapRate(Enu_TypElements.HotDipGalva), LineParam))
        TmpList.Add("   SREndPlat = " & Format(Me.ScrapRate(Enu_TypElements.EndPlates), LineParam))
        TmpList.Add("   ConValor  = " & Format(Me.RatioEOLValorisationBeton, LineParam))
        TmpList.Add("   LossRate  = " & Format(Me.ProfilsLossRate, LineParam))
        TmpList.Add("")
        'Block paramètres béton
        TmpList.Add("BLOCK PCONCRETE")
        TmpList.Add("   AGWP      = " & Format(Me.AGWPBeton, LineParamD))
        TmpList.Add("   BGWP      = " & Format(Me.BGWPBeton, LineParamD))
        TmpList.Add("   APEC      = " & Format(Me.APECBeton, LineParamD))
        TmpList.Add("   BPEC      = " & Format(Me.BPECBeton, LineParamD))
        TmpList.Add("   ARHO      = " & Format(Me.ARhoBeton, LineParam))
        ' BRHO uses the four-decimal pattern, so the default 2140 is saved as "2140.0000".
        TmpList.Add("   BRHO      = " & Format(Me.BRhoBeton, LineParam))
        TmpList.Add("")
        'Block facteurs d'impact
        TmpList.Add("BLOCK IMPACTFACTORS")
        ' GWP and PEC keys differ only in their first letter (G or P), and each first four letters
        ' are distinct within the block, such as GCDD, GCSD, GCSO and GCSA for the four concrete
        ' keys starting GCS or GCD.
        TmpList.Add("   GAverage  = " & Format(Me.ImpactFactors.Item(Enu_TypeImpact.GWP).Item(Enu_ValueImpact.AverageTransportAcier), LineParamD))
        TmpList.Add("   PAverage  = " & Format(Me.ImpactFactors.Item(Enu_TypeImpact.PEC).Item(Enu_ValueImpact.AverageTransportAcier), LineParamD))
        TmpList.Add("   GCombust  = " & Format(Me.ImpactFactors.Item(Enu_TypeImpact.GWP).Item(Enu_ValueImpact.DieselCombustion), LineParamD))
        TmpList.Add("   GDProd    = " & Format(Me.ImpactFactors.Item(Enu_TypeImpact.GWP).Item(Enu_ValueImpact.DieselProduction), LineParamD))
        TmpList.Add("   PDProd    = " & Format(Me.ImpactFactors.Item(Enu_TypeImpact.PEC).Item(Enu_ValueImpact.DieselProduction), LineParamD))
        TmpList.Add("   GElectric = " & Format(Me.ImpactFactors.Item(Enu_TypeImpact.GWP).Item(Enu_ValueImpact.ElectricPowerUnit), LineParamD))
        TmpList.Add("   PElectric = " & Format(Me.ImpactFactors.Item(Enu_TypeImpact.PEC).Item(Enu_ValueImpact.ElectricPowerUnit), LineParamD))
        TmpList.Add("   GCDDispos = " & Format(Me.ImpactFactors.Item(Enu_TypeImpact.GWP).Item(Enu_ValueImpact.EOLConcreteDirectDisposal), LineParamD))
        TmpList.Add("   PCDDispos = " & Format(Me.ImpactFactors.Item(Enu_TypeImpact.PEC).Item(Enu_ValueImpact.EOLConcreteDirectDisposal), LineParamD))
        TmpList.Add("   GCSDispos = " & Format(Me.ImpactFactors.Item(Enu_TypeImpact.GWP).Item(Enu_ValueImpact.EOLConcreteSortedDisposed), LineParamD))
        TmpList.Add("   PCSDispos = " & Format(Me.ImpactFactors.Item(Enu_TypeImpact.PEC).Item(Enu_ValueImpact.EOLConcreteSortedDisposed), LineParamD))
        TmpList.Add("   GCSorting = " & Format(Me.ImpactFactors.Item(Enu_TypeImpact.GWP).Item(Enu_ValueImpact.EOLConcreteSorting), LineParamD))
        TmpList.Add("   PCSorting = " & Format(Me.ImpactFactors.Item(Enu_TypeImpact.PEC).Item(Enu_ValueImpact.EOLConcreteSorting), LineParamD))
        TmpList.Add("   GCValoris = " & Format(Me.ImpactFactors.Item(Enu_TypeImpact.GWP).Item(Enu_ValueImpact.EOLConcreteValorisation), LineParamD))
        TmpList.Add("   PCValoris = " & Format(Me.ImpactFactors.Item(Enu_TypeImpact.PEC).Item(Enu_ValueImpact.EOLConcreteValorisation), LineParamD))
        TmpList.Add("   GCSanit   = " & Format(Me.ImpactFactors.Item(Enu_TypeImpact.GWP).Item(Enu_ValueImpact.EOLConcreteSanitaryLandfill), LineParamD))
        TmpList.Add("   PCSanit   = " & Format(Me.ImpactFactors.Item(Enu_TypeImpact.PEC).Item(Enu_ValueImpact.EOLConcreteSanitaryLandfill), LineParamD))
        TmpList.Add("   GRDispose = " & Format(Me.ImpactFactors.Item(Enu_TypeImpact.GWP).Item(Enu_ValueImpact.EOLDisposalRebar), LineParamD))
        TmpList.Add("   PRDispose = " & Format(Me.ImpactFactors.Item(Enu_TypeImpact.PEC).Item(Enu_ValueImpact.EOLDisposalRebar), LineParamD))
        TmpList.Add("   GWScrap   = " & Format(Me.ImpactFactors.Item(Enu_TypeImpact.GWP).Item(Enu_ValueImpact.EOLScrapWorld), LineParamD))
        TmpList.Add("   PWScrap   = " & Format(Me.ImpactFactors.Item(Enu_TypeImpact.PEC).Item(Enu_ValueImpact.EOLScrapWorld), LineParamD))
        TmpList.Add("   GEScrap   = " & Format(Me.ImpactFactors.Item(Enu_TypeImpact.GWP).Item(Enu_ValueImpact.EOLScrapEurope), LineParamD))
        TmpList.Add("   PEScrap   = " & Format(Me.ImpactFactors.Item(Enu_TypeImpact.PEC).Item(Enu_ValueImpact.EOLScrapEurope), LineParamD))
        TmpList.Add("   GSDismant = " & Format(Me.ImpactFactors.Item(Enu_TypeImpact.GWP).Item(Enu_ValueImpact.EOLSteelDemolition), LineParamD))
        TmpList.Add("   PSDismant = " & Format(Me.ImpactFactors.Item(Enu_TypeImpact.PEC).Item(Enu_ValueImpact.EOLSteelDemolition), LineParamD))
        TmpList.Add("   GSorting  = " & Format(Me.ImpactFactors.Item(Enu_TypeImpact.GWP).Item(Enu_ValueImpact.EOLSortingProcess), LineParamD))
        TmpList.Add("   PSorting  = " & Format(Me.ImpactFactors.Item(Enu_TypeImpact.PEC).Item(Enu_ValueImpact.EOLSortingProcess), LineParamD))
        TmpList.Add("   GPHotDip  = " & Format(Me.ImpactFactors.Item(Enu_TypeImpact.GWP).Item(Enu_ValueImpact.ProdSteelHotDip), LineParamD))
        TmpList.Add("   PPHotDip  = " & Format(Me.ImpactFactors.Item(Enu_TypeImpact.PEC).Item(Enu_ValueImpact.ProdSteelHotDip), LineParamD))
        TmpList.Add("   GPPlates  = " & Format(Me.ImpactFactors.Item(Enu_TypeImpact.GWP).Item(Enu_ValueImpact.ProdSteelPlates), LineParamD))
        TmpList.Add("   PPPlates  = " & Format(Me.ImpactFactors.Item(Enu_TypeImpact.PEC).Item(Enu_ValueImpact.ProdSteelPlates), LineParamD))
        TmpList.Add("   GPRebar   = " & Format(Me.ImpactFactors.Item(Enu_TypeImpact.GWP).Item(Enu_ValueImpact.ProdSteelRebar), LineParamD))
        TmpList.Add("   PPRebar   = " & Format(Me.ImpactFactors.Item(Enu_TypeImpact.PEC).Item(Enu_ValueImpact.ProdSteelRebar), LineParamD))
        TmpList.Add("   GPSection = " & Format(Me.ImpactFactors.Item(Enu_TypeImpact.GWP).Item(Enu_ValueImpact.ProdSteelSections), LineParamD))
        TmpList.Add("   PPSection = " & Format(Me.ImpactFactors.Item(Enu_TypeImpact.PEC).Item(Enu_ValueImpact.ProdSteelSections), LineParamD))

        ' The character transform is applied to the finished list just before writing; ReadInFile
        ' applies the same transform right after reading to get the text back.
        Me.BinariesLine(TmpList)

        EcrireFile(FileName, TmpList)
    End Sub

    ''' <summary>
    ''' Loads values over the current ones: only keys found in the file are changed, so any
    ''' parameter missing from the file keeps its existing value.
    ''' </summary>
    Public Sub ReadInFile(ByVal FileName As String)
        'No changelog performed
        Dim MyLines As cls_LinesOfFile

        Dim TmpString As String
        Dim NbrLines As Integer
        Dim P0() As String

        ' Starts at the enum default, Regular, so parameter lines that appear before any BLOCK
        ' line are matched against the regular-truck keys.
        Dim CurrentBlock As Enu_Bloc

        MyLines = New cls_LinesOfFile(FileName)

        ' Restores the plain text, since applying the character mapping twice gives back each
        ' original character (255 - (255 - c) = c).
        Me.BinariesLine(MyLines.Lines)

        NbrLines = 0
        ReDim P0(0)

        Try
            ' Each line is split into tokens; the code reads the key from P0(1) and the value from
            ' P0(2), so the separators in MyConst.SEPARATEURS_1 must leave the number as the
            ' second token, and lines with no token are skipped.
            For iL1 As Integer = 0 To (MyLines.LineNumber - 1)
                DecomposeLine(MyLines.Lines.Item(iL1), MyConst.SEPARATEURS_1, P0, NbrLines)
                If NbrLines > 0 Then
                    'Identification block
                    TmpString = P0(1).Substring(0, Math.Min(4, P0(1).Length)).ToUpper
                    If TmpString = "BLOC" Then
                        'Identification d'un nouveau bloc, et s'il s'agit d'un bloc paramètres, acte du bloc courant
                        If NbrLines > 1 Then
                            ' The second token selects the block by its first four letters, such
                            ' as "REGULARTRUCK" giving "REGU"; a name that matches no Case leaves
                            ' CurrentBlock unchanged, so the following lines are read as part of
                            ' the previous block, and a name shorter than four characters raises
                            ' an exception that ends the read through the Catch.
                            Select Case P0(2).Substring(0, 4).ToUpper
                                Case "REGU"
                                    CurrentBlock = Enu_Bloc.Regular
                                Case "MIXE"
                                    CurrentBlock = Enu_Bloc.Mixer
                                Case "TRAI"
                                    CurrentBlock = Enu_Bloc.Train
                                Case "RECY"
                                    CurrentBlock = Enu_Bloc.Recycle
                                Case "PCON"
                                    CurrentBlock = Enu_Bloc.ConcreteParameters
                                Case "IMPA"
                                    CurrentBlock = Enu_Bloc.ImpactFactors
                            End Select
                        End If
                    Else
                        ' Lines that are not BLOCK headers are dispatched on the current block, so
                        ' the same prefix (FULL, RCON, REMP) sets the regular truck or the mixer
                        ' depending on which block came last.
                        Select Case CurrentBlock

                            'Regular bloc
                            Case Enu_Bloc.Regular
                                Select Case TmpString
                                    Case "PAYL"
                                        ' TraiteReal receives the second token and its result is
                                        ' converted to Double; a line with a key but no value
                                        ' token has no P0(2) to read, and the resulting failure
                                        ' stops the read through the Catch.
                                        Me.TruckStandartPayLoad = CType(TraiteReal((P0(2))), Double)
                                    Case "FULL"
                                        Me.TruckRegular.ConsoFull = CType(TraiteReal((P0(2))), Double)
                                    Case "RCON"
                                        Me.TruckRegular.RatioConso = CType(TraiteReal((P0(2))), Double)
                                    Case "REMP"
                                        Me.TruckRegular.RatioEmptyReturn = CType(TraiteReal((P0(2))), Double)
                                    Case "DIES"
                                        Me.DieselDensity = CType(TraiteReal((P0(2))), Double)
                                End Select

                                'Camion toupie
                            Case Enu_Bloc.Mixer
                                Select Case TmpString
                                    Case "CAPA"
                                        Me.MixerCapacity = CType(TraiteReal((P0(2))), Double)
                                    Case "FULL"
                                        Me.TruckMixer.ConsoFull = CType(TraiteReal((P0(2))), Double)
                                    Case "RCON"
                                        Me.TruckMixer.RatioConso = CType(TraiteReal((P0(2))), Double)
                                    Case "REMP"
                                        Me.TruckMixer.RatioEmptyReturn = CType(TraiteReal((P0(2))), Double)
                                End Select

                                'Train
                            Case Enu_Bloc.Train
                                Select Case TmpString
                                    Case "REQP"
                                        Me.TrainRequiredPower = CType(TraiteReal((P0(2))), Double)
                                End Select

                                'Bloc recyclage
                            Case Enu_Bloc.Recycle
                                Select Case TmpString
                                    Case "RRSE"
                                        Me.RecyclingRate(Enu_TypElements.Sections) = CType(TraiteReal((P0(2))), Double)
                                    Case "RRRE"
                                        Me.RecyclingRate(Enu_TypElements.Rebar) = CType(TraiteReal((P0(2))), Double)
                                    Case "RRHO"
                                        Me.RecyclingRate(Enu_TypElements.HotDipGalva) = CType(TraiteReal((P0(2))), Double)
                                    Case "RREN"
                                        Me.RecyclingRate(Enu_TypElements.EndPlates) = CType(TraiteReal((P0(2))), Double)
                                    Case "SRSE"
                                        Me.ScrapRate(Enu_TypElements.Sections) = CType(TraiteReal((P0(2))), Double)
                                    Case "SRRE"
                                        Me.ScrapRate(Enu_TypElements.Rebar) = CType(TraiteReal((P0(2))), Double)
                                    Case "SRHO"
                                        Me.ScrapRate(Enu_TypElements.HotDipGalva) = CType(TraiteReal((P0(2))), Double)
                                    Case "SREN"
                                        Me.ScrapRate(Enu_TypElements.EndPlates) = CType(TraiteReal((P0(2))), Double)
                                    ' CONV and LOSS fill class fields rather than dictionary
                                    ' entries, but they are accepted only while the current block
                                    ' is Recycle.
                                    Case "CONV"
                                        Me.RatioEOLValorisationBeton = CType(TraiteReal((P0(2))), Double)
                                    Case "LOSS"
                                        Me.ProfilsLossRate = CType(TraiteReal((P0(2))), Double)

                                End Select

                                'Parametres béton
                            Case Enu_Bloc.ConcreteParameters
                                Select Case TmpString
                                    Case "AGWP"
                                        Me.AGWPBeton = CType(TraiteReal((P0(2))), Double)
                                    Case "BGWP"
                                        Me.BGWPBeton = CType(TraiteReal((P0(2))), Double)
                                    Case "APEC"
                                        Me.APECBeton = CType(TraiteReal((P0(2))), Double)
                                    Case "BPEC"
                                        Me.BPECBeton = CType(TraiteReal((P0(2))), Double)
                                    Case "ARHO"
                                        Me.ARhoBeton = CType(TraiteReal((P0(2))), Double)
                                    Case "BRHO"
                                        Me.BRhoBeton = CType(TraiteReal((P0(2))), Double)
                                End Select

                                'Facteurs d'impact
                            Case Enu_Bloc.ImpactFactors
                                ' Each prefix is G or P for GWP or PEC followed by three letters
                                ' of the process; the assignments use the indexer on the inner
                                ' dictionaries created by the constructor, so they replace values
                                ' and never add keys.
                                Select Case TmpString
                                    Case "GAVE"
                                        Me.ImpactFactors.Item(Enu_TypeImpact.GWP).Item(Enu_ValueImpact.AverageTransportAcier) = CType(TraiteReal((P0(2))), Double)
                                    Case "PAVE"
                                        Me.ImpactFactors.Item(Enu_TypeImpact.PEC).Item(Enu_ValueImpact.AverageTransportAcier) = CType(TraiteReal((P0(2))), Double)
                                    Case "GCOM"
                                        Me.ImpactFactors.Item(Enu_TypeImpact.GWP).Item(Enu_ValueImpact.DieselCombustion) = CType(TraiteReal((P0(2))), Double)
                                    Case "GDPR"
                                        Me.ImpactFactors.Item(Enu_TypeImpact.GWP).Item(Enu_ValueImpact.DieselProduction) = CType(TraiteReal((P0(2))), Double)
                                    Case "PDPR"
                                        Me.ImpactFactors.Item(Enu_TypeImpact.PEC).Item(Enu_ValueImpact.DieselProduction) = CType(TraiteReal((P0(2))), Double)
                                    Case "GELE"
                                        Me.ImpactFactors.Item(Enu_TypeImpact.GWP).Item(Enu_ValueImpact.ElectricPowerUnit) = CType(TraiteReal((P0(2))), Double)
                                    Case "PELE"
                                        Me.ImpactFactors.Item(Enu_TypeImpact.PEC).Item(Enu_ValueImpact.ElectricPowerUnit) = CType(TraiteReal((P0(2))), Double)
                                    Case "GCDD"
                                        Me.ImpactFactors.Item(Enu_TypeImpact.GWP).Item(Enu_ValueImpact.EOLConcreteDirectDisposal) = CType(TraiteReal((P0(2))), Double)
                                    Case "PCDD"
                                        Me.ImpactFactors.Item(Enu_TypeImpact.PEC).Item(Enu_ValueImpact.EOLConcreteDirectDisposal) = CType(TraiteReal((P0(2))), Double)
                                    Case "GCSD"
                                        Me.ImpactFactors.Item(Enu_TypeImpact.GWP).Item(Enu_ValueImpact.EOLConcreteSortedDisposed) = CType(TraiteReal((P0(2))), Double)
                                    Case "PCSD"
                                        Me.ImpactFactors.Item(Enu_TypeImpact.PEC).Item(Enu_ValueImpact.EOLConcreteSortedDisposed) = CType(TraiteReal((P0(2))), Double)
                                    Case "GCSO"
                                        Me.ImpactFactors.Item(Enu_TypeImpact.GWP).Item(Enu_ValueImpact.EOLConcreteSorting) = CType(TraiteReal((P0(2))), Double)
                                    Case "PCSO"
                                        Me.ImpactFactors.Item(Enu_TypeImpact.PEC).Item(Enu_ValueImpact.EOLConcreteSorting) = CType(TraiteReal((P0(2))), Double)
                                    Case "GCVA"
                                        Me.ImpactFactors.Item(Enu_TypeImpact.GWP).Item(Enu_ValueImpact.EOLConcreteValorisation) = CType(TraiteReal((P0(2))), Double)
                                    Case "PCVA"
                                        Me.ImpactFactors.Item(Enu_TypeImpact.PEC).Item(Enu_ValueImpact.EOLConcreteValorisation) = CType(TraiteReal((P0(2))), Double)
                                    Case "GCSA"
                                        Me.ImpactFactors.Item(Enu_TypeImpact.GWP).Item(Enu_ValueImpact.EOLConcreteSanitaryLandfill) = CType(TraiteReal((P0(2))), Double)
                                    Case "PCSA"
                                        Me.ImpactFactors.Item(Enu_TypeImpact.PEC).Item(Enu_ValueImpact.EOLConcreteSanitaryLandfill) = CType(TraiteReal((P0(2))), Double)
                                    Case "GRDI"
                                        Me.ImpactFactors.Item(Enu_TypeImpact.GWP).Item(Enu_ValueImpact.EOLDisposalRebar) = CType(TraiteReal((P0(2))), Double)
                                    Case "PRDI"
                                        Me.ImpactFactors.Item(Enu_TypeImpact.PEC).Item(Enu_ValueImpact.EOLDisposalRebar) = CType(TraiteReal((P0(2))), Double)
                                    Case "GWSC"
                                        Me.ImpactFactors.Item(Enu_TypeImpact.GWP).Item(Enu_ValueImpact.EOLScrapWorld) = CType(TraiteReal((P0(2))), Double)
                                    Case "PWSC"
                                        Me.ImpactFactors.Item(Enu_TypeImpact.PEC).Item(Enu_ValueImpact.EOLScrapWorld) = CType(TraiteReal((P0(2))), Double)
                                    Case "GESC"
                                        Me.ImpactFactors.Item(Enu_TypeImpact.GWP).Item(Enu_ValueImpact.EOLScrapEurope) = CType(TraiteReal((P0(2))), Double)
                                    Case "PESC"
                                        Me.ImpactFactors.Item(Enu_TypeImpact.PEC).Item(Enu_ValueImpact.EOLScrapEurope) = CType(TraiteReal((P0(2))), Double)
                                    Case "GSDI"
                                        Me.ImpactFactors.Item(Enu_TypeImpact.GWP).Item(Enu_ValueImpact.EOLSteelDemolition) = CType(TraiteReal((P0(2))), Double)
                                    Case "PSDI"
                                        Me.ImpactFactors.Item(Enu_TypeImpact.PEC).Item(Enu_ValueImpact.EOLSteelDemolition) = CType(TraiteReal((P0(2))), Double)
                                    Case "GSOR"
                                        Me.ImpactFactors.Item(Enu_TypeImpact.GWP).Item(Enu_ValueImpact.EOLSortingProcess) = CType(TraiteReal((P0(2))), Double)
                                    Case "PSOR"
                                        Me.ImpactFactors.Item(Enu_TypeImpact.PEC).Item(Enu_ValueImpact.EOLSortingProcess) = CType(TraiteReal((P0(2))), Double)
                                    Case "GPHO"
                                        Me.ImpactFactors.Item(Enu_TypeImpact.GWP).Item(Enu_ValueImpact.ProdSteelHotDip) = CType(TraiteReal((P0(2))), Double)
                                    Case "PPHO"
                                        Me.ImpactFactors.Item(Enu_TypeImpact.PEC).Item(Enu_ValueImpact.ProdSteelHotDip) = CType(TraiteReal((P0(2))), Double)
                                    Case "GPPL"
                                        Me.ImpactFactors.Item(Enu_TypeImpact.GWP).Item(Enu_ValueImpact.ProdSteelPlates) = CType(TraiteReal((P0(2))), Double)
                                    Case "PPPL"
                                        Me.ImpactFactors.Item(Enu_TypeImpact.PEC).Item(Enu_ValueImpact.ProdSteelPlates) = CType(TraiteReal((P0(2))), Double)
                                    Case "GPRE"
                                        Me.ImpactFactors.Item(Enu_TypeImpact.GWP).Item(Enu_ValueImpact.ProdSteelRebar) = CType(TraiteReal((P0(2))), Double)
                                    Case "PPRE"
                                        Me.ImpactFactors.Item(Enu_TypeImpact.PEC).Item(Enu_ValueImpact.ProdSteelRebar) = CType(TraiteReal((P0(2))), Double)
                                    Case "GPSE"
                                        Me.ImpactFactors.Item(Enu_TypeImpact.GWP).Item(Enu_ValueImpact.ProdSteelSections) = CType(TraiteReal((P0(2))), Double)
                                    Case "PPSE"
                                        Me.ImpactFactors.Item(Enu_TypeImpact.PEC).Item(Enu_ValueImpact.ProdSteelSections) = CType(TraiteReal((P0(2))), Double)
                                End Select
                        End Select
                    End If
                End If
            Next iL1
        Catch ex As Exception
            ' Any exception ends the loop; the values assigned from earlier lines stay in place
            ' and the caller gets no signal that the read stopped early.
            Exit Sub
        End Try

    End Sub


#End Region

#Region "Méthodes privées"

    ''' <summary>
    ''' Replaces every character whose code is c with the character whose code is 255 - c, line by
    ''' line, in the list passed in; for example "A" (code 65) becomes the character with code 190,
    ''' and a second pass turns it back into "A".
    ''' </summary>
    Private Sub BinariesLine(ByRef Lines As List(Of String))
        'No changelog performed
        Dim NewLine As String
        For iL1 As Integer = 0 To (Lines.Count - 1)
            NewLine = ""
            For iC1 As Integer = 0 To (Lines.Item(iL1).Length - 1)
                ' The round trip relies on each character having an Asc code between 0 and 255, so
                ' that 255 - Asc(...) is a valid argument for Chr.
                NewLine = NewLine & Chr(255 - Asc(Lines.Item(iL1).Substring(iC1, 1)))
            Next iC1
            Lines.Item(iL1) = NewLine
        Next iL1
    End Sub

#End Region

#Region "Méthodes publiques outils"

    ''' <summary>
    ''' Copies every value from MyConst into this instance, writing into the existing dictionaries
    ''' through their indexers instead of replacing them, so this instance keeps its own dictionary
    ''' objects afterwards.
    ''' </summary>
    Public Sub TransfertFrom(ByVal MyConst As Cls_Constantes)
        'No ChangeLog Performed
        Me.DieselDensity = MyConst.DieselDensity
        Me.MixerCapacity = MyConst.MixerCapacity
        Me.TruckMixer.ConsoFull = MyConst.TruckMixer.ConsoFull
        Me.TruckMixer.RatioConso = MyConst.TruckMixer.RatioConso
        Me.TruckMixer.RatioEmptyReturn = MyConst.TruckMixer.RatioEmptyReturn
        Me.TrainRequiredPower = MyConst.TrainRequiredPower
        Me.TruckRegular.ConsoFull = MyConst.TruckRegular.ConsoFull
        Me.TruckRegular.RatioConso = MyConst.TruckRegular.RatioConso
        Me.TruckRegular.RatioEmptyReturn = MyConst.TruckRegular.RatioEmptyReturn
        Me.TruckStandartPayLoad = MyConst.TruckStandartPayLoad
        Me.RecyclingRate(Enu_TypElements.EndPlates) = MyConst.RecyclingRate(Enu_TypElements.EndPlates)
        Me.RecyclingRate(Enu_TypElements.HotDipGalva) = MyConst.RecyclingRate(Enu_TypElements.HotDipGalva)
        Me.RecyclingRate(Enu_TypElements.Rebar) = MyConst.RecyclingRate(Enu_TypElements.Rebar)
        Me.RecyclingRate(Enu_TypElements.Sections) = MyConst.RecyclingRate(Enu_TypElements.Sections)
        Me.ScrapRate(Enu_TypElements.EndPlates) = MyConst.ScrapRate(Enu_TypElements.EndPlates)
        Me.ScrapRate(Enu_TypElements.HotDipGalva) = MyConst.ScrapRate(Enu_TypElements.HotDipGalva)
        Me.ScrapRate(Enu_TypElements.Rebar) = MyConst.ScrapRate(Enu_TypElements.Rebar)
        Me.ScrapRate(Enu_TypElements.Sections) = MyConst.ScrapRate(Enu_TypElements.Sections)
        Me.RatioEOLValorisationBeton = MyConst.RatioEOLValorisationBeton
        Me.ProfilsLossRate = MyConst.ProfilsLossRate
        ' Walks the source's GWP and PEC entries and writes each one by key; the Item setter adds
        ' a key that this instance lacks, and keys present only here are left unchanged.
        For Each MyItem As KeyValuePair(Of Enu_ValueImpact, Double) In MyConst.ImpactFactors.Item(Enu_TypeImpact.GWP)
            Me.ImpactFactors.Item(Enu_TypeImpact.GWP).Item(MyItem.Key) = MyConst.ImpactFactors.Item(Enu_TypeImpact.GWP).Item(MyItem.Key)
        Next MyItem
        For Each MyItem As KeyValuePair(Of Enu_ValueImpact, Double) In MyConst.ImpactFactors.Item(Enu_TypeImpact.PEC)
            Me.ImpactFactors.Item(Enu_TypeImpact.PEC).Item(MyItem.Key) = MyConst.ImpactFactors.Item(Enu_TypeImpact.PEC).Item(MyItem.Key)
        Next MyItem
        Me.AGWPBeton = MyConst.AGWPBeton
        Me.APECBeton = MyConst.APECBeton
        Me.ARhoBeton = MyConst.ARhoBeton
        Me.BGWPBeton = MyConst.BGWPBeton
        Me.BPECBeton = MyConst.BPECBeton
        Me.BRhoBeton = MyConst.BRhoBeton
    End Sub

    ''' <summary>
    ''' Same copy as the other overload, but first sets lModif to True when any value differs by
    ''' exact Double comparison; it never sets lModif back to False, so the caller must pass False
    ''' to learn whether this call changed anything.
    ''' </summary>
    Public Sub TransfertFrom(ByVal MyConst As Cls_Constantes, ByRef lModif As Boolean)
        'No ChangeLog Performed
        If Not Me.DieselDensity = MyConst.DieselDensity Then lModif = True
        If Not Me.MixerCapacity = MyConst.MixerCapacity Then lModif = True
        If Not Me.TruckMixer.ConsoFull = MyConst.TruckMixer.ConsoFull Then lModif = True
        If Not Me.TruckMixer.RatioConso = MyConst.TruckMixer.RatioConso Then lModif = True
        If Not Me.TruckMixer.RatioEmptyReturn = MyConst.TruckMixer.RatioEmptyReturn Then lModif = True
        If Not Me.TrainRequiredPower = MyConst.TrainRequiredPower Then lModif = True
        If Not Me.TruckRegular.ConsoFull = MyConst.TruckRegular.ConsoFull Then lModif = True
        If Not Me.TruckRegular.RatioConso = MyConst.TruckRegular.RatioConso Then lModif = True
        If Not Me.TruckRegular.RatioEmptyReturn = MyConst.TruckRegular.RatioEmptyReturn Then lModif = True
        If Not Me.TruckStandartPayLoad = MyConst.TruckStandartPayLoad Then lModif = True
        If Not Me.RecyclingRate(Enu_TypElements.EndPlates) = MyConst.RecyclingRate(Enu_TypElements.EndPlates) Then lModif = True
        If Not Me.RecyclingRate(Enu_TypElements.HotDipGalva) = MyConst.RecyclingRate(Enu_TypElements.HotDipGalva) Then lModif = True
        If Not Me.RecyclingRate(Enu_TypElements.Rebar) = MyConst.RecyclingRate(Enu_TypElements.Rebar) Then lModif = True
        If Not Me.RecyclingRate(Enu_TypElements.Sections) = MyConst.RecyclingRate(Enu_TypElements.Sections) Then lModif = True
        If Not Me.ScrapRate(Enu_TypElements.EndPlates) = MyConst.ScrapRate(Enu_TypElements.EndPlates) Then lModif = True
        If Not Me.ScrapRate(Enu_TypElements.HotDipGalva) = MyConst.ScrapRate(Enu_TypElements.HotDipGalva) Then lModif = True
        If Not Me.ScrapRate(Enu_TypElements.Rebar) = MyConst.ScrapRate(Enu_TypElements.Rebar) Then lModif = True
        If Not Me.ScrapRate(Enu_TypElements.Sections) = MyConst.ScrapRate(Enu_TypElements.Sections) Then lModif = True
        If Not Me.RatioEOLValorisationBeton = MyConst.RatioEOLValorisationBeton Then lModif = True
        If Not Me.ProfilsLossRate = MyConst.ProfilsLossRate Then lModif = True
        If Not Me.AGWPBeton = MyConst.AGWPBeton Then lModif = True
        If Not Me.APECBeton = MyConst.APECBeton Then lModif = True
        If Not Me.ARhoBeton = MyConst.ARhoBeton Then lModif = True
        If Not Me.BGWPBeton = MyConst.BGWPBeton Then lModif = True
        If Not Me.BPECBeton = MyConst.BPECBeton Then lModif = True
        If Not Me.BRhoBeton = MyConst.BRhoBeton Then lModif = True
        ' All scalar comparisons above are done before any assignment, so each compares the old
        ' value of this instance with the source.
        Me.DieselDensity = MyConst.DieselDensity
        Me.MixerCapacity = MyConst.MixerCapacity
        Me.TruckMixer.ConsoFull = MyConst.TruckMixer.ConsoFull
        Me.TruckMixer.RatioConso = MyConst.TruckMixer.RatioConso
        Me.TruckMixer.RatioEmptyReturn = MyConst.TruckMixer.RatioEmptyReturn
        Me.TrainRequiredPower = MyConst.TrainRequiredPower
        Me.TruckRegular.ConsoFull = MyConst.TruckRegular.ConsoFull
        Me.TruckRegular.RatioConso = MyConst.TruckRegular.RatioConso
        Me.TruckRegular.RatioEmptyReturn = MyConst.TruckRegular.RatioEmptyReturn
        Me.TruckStandartPayLoad = MyConst.TruckStandartPayLoad
        Me.RecyclingRate(Enu_TypElements.EndPlates) = MyConst.RecyclingRate(Enu_TypElements.EndPlates)
        Me.RecyclingRate(Enu_TypElements.HotDipGalva) = MyConst.RecyclingRate(Enu_TypElements.HotDipGalva)
        Me.RecyclingRate(Enu_TypElements.Rebar) = MyConst.RecyclingRate(Enu_TypElements.Rebar)
        Me.RecyclingRate(Enu_TypElements.Sections) = MyConst.RecyclingRate(Enu_TypElements.Sections)
        Me.ScrapRate(Enu_TypElements.EndPlates) = MyConst.ScrapRate(Enu_TypElements.EndPlates)
        Me.ScrapRate(Enu_TypElements.HotDipGalva) = MyConst.ScrapRate(Enu_TypElements.HotDipGalva)
        Me.ScrapRate(Enu_TypElements.Rebar) = MyConst.ScrapRate(Enu_TypElements.Rebar)
        Me.ScrapRate(Enu_TypElements.Sections) = MyConst.ScrapRate(Enu_TypElements.Sections)
        Me.RatioEOLValorisationBeton = MyConst.RatioEOLValorisationBeton
        Me.ProfilsLossRate = MyConst.ProfilsLossRate
        For Each MyItem As KeyValuePair(Of Enu_ValueImpact, Double) In MyConst.ImpactFactors.Item(Enu_TypeImpact.GWP)
            ' Each impact factor is compared just before it is copied; reading Me's entry first
            ' means every key in the source's GWP and PEC tables must already exist here,
            ' otherwise the getter raises KeyNotFoundException.
            If Not Me.ImpactFactors.Item(Enu_TypeImpact.GWP).Item(MyItem.Key) = MyConst.ImpactFactors.Item(Enu_TypeImpact.GWP).Item(MyItem.Key) Then lModif = True
            Me.ImpactFactors.Item(Enu_TypeImpact.GWP).Item(MyItem.Key) = MyConst.ImpactFactors.Item(Enu_TypeImpact.GWP).Item(MyItem.Key)
        Next MyItem
        For Each MyItem As KeyValuePair(Of Enu_ValueImpact, Double) In MyConst.ImpactFactors.Item(Enu_TypeImpact.PEC)
            If Not Me.ImpactFactors.Item(Enu_TypeImpact.PEC).Item(MyItem.Key) = MyConst.ImpactFactors.Item(Enu_TypeImpact.PEC).Item(MyItem.Key) Then lModif = True
            Me.ImpactFactors.Item(Enu_TypeImpact.PEC).Item(MyItem.Key) = MyConst.ImpactFactors.Item(Enu_TypeImpact.PEC).Item(MyItem.Key)
        Next MyItem
        Me.AGWPBeton = MyConst.AGWPBeton
        Me.APECBeton = MyConst.APECBeton
        Me.ARhoBeton = MyConst.ARhoBeton
        Me.BGWPBeton = MyConst.BGWPBeton
        Me.BPECBeton = MyConst.BPECBeton
        Me.BRhoBeton = MyConst.BRhoBeton
    End Sub

    ''' <summary>
    ''' Returns A * RhoCement + B with the coefficients of the chosen impact type, so a RhoCement of
    ''' 0 returns B alone.
    ''' </summary>
    Public Function BetonImpactFactors(ByVal Type As Enu_TypeImpact, ByVal RhoCement As Double) As Double
        'No ChangeLog Performed
        'A << B >> = facteur RhoCement * facteur constant, s'il n'y a pas de volume de cement, le facteur est directement le facteur constant
        Select Case Type
            Case Enu_TypeImpact.GWP
                ' With the default coefficients and RhoCement = 300: GWP gives 0.00031522 * 300 +
                ' 0.017637 = 0.112203, and PEC gives 0.0017058 * 300 + 0.13269 = 0.64443.
                Return (Me.AGWPBeton * RhoCement + Me.BGWPBeton)
            Case Enu_TypeImpact.PEC
                Return (Me.APECBeton * RhoCement + Me.BPECBeton)
            ' Any impact type other than GWP or PEC gets 0 instead of an error.
            Case Else
                Return 0
        End Select
    End Function

#End Region


End Class
