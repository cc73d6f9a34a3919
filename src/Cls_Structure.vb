Partial Public Class Cls_Structure

#Region "Attributes"
    Public FileName As String
    Public DonneesSauvees As Boolean        'Structure sauvée?

    Public IDUtilisateur As String          'nom de l'auteur de la structure

    Public IDSociete As String              'nom de la Societe

    Public IDCommentaire As String          'commentaire sur la structure

    Public IDProjet As String              'nom du projet

    Public IDLabel As String                'type label (pour Generate report)

    Public Type As Enu_TypeStructure                '-Type de la structure-----------------------------

    Public Floor As Cls_Floor                      'Floor data (for building type)

    Public Bac As Cls_Bac                          'Bac data

    Public BetonPlancher As Cls_Beton              'Caractéristiques du béton du plancher

    '------------------------------------------------------------------------------------

    Public mSteelBeam As Double                    'masse (kg/m²) de la structure d'acier (pour un batiment)

    Public mSteelColumns As Double                 'masse des charpentes d'acier

    Public mSteelStuds As Double                   'masse metallique

    Public mSteelParts As Double                   'masse restant a attribuer (platine..)

    Public mSteelBolts As Double                   'masse des boulons

    Public BetonStructure As Cls_Beton             'Caractéristiques du béton de la structure


    Public mConcreteBeams As Double

    Public mConcreteColumns As Double

    Public mConcreteArmatures As Double

    Public mBrSteelProfiles As Double

    Public mBrSteelStuds As Double

    Public mBrSteelEndPlates As Double

    Public mBrSteelOSections As Double

    Public mBrSteelORebar As Double

    Public mBrConcrete As Double

    Public lSteelTransportAverage As Boolean

    Public RatioSteelTrain As Double        'poids en retour d'acier

    Public dSteelTrain As Double            'distance parcourue en train (ferroviaire)

    Public dSteelTruck As Double           'distance parcourrue en camion (steel)

    Private RatioConcreteMixer As Double    'ratio bétonnière en retour de chantier

    Public dConcreteMixer As Double         'distance parcourue en temps normal par une bétonnière

    Public dConcreteRegular As Double       'distance parcourue par normalement

    Public ListImpact As New Dictionary(Of Enu_TypeImpact, Class_Impact) ' Dictionnaire de la liste des impacts

    Public Hauteur As Double                'hauteur du batiment

    ' Input ----------------------------
    Public ratioSteelLosses As Double

    Public mWoodBeams As Double

    Public mWoodColumns As Double

    Public RatioWoodTrain As Double        'poids en retour de bois

    Public dWoodTrain As Double            'distance parcourue en train (ferroviaire)

    Public dWoodTruck As Double           'distance parcourrue en camion (bois)

    Public EolSteelArmatures As Double

    Public EolSteelDecking As Double

    Public EolSteelBeamsColumns As Double
    Public ReuseSteelBeamsColumns As Double

    Public EolSteelStudsBolts As Double

    Public EolSteelPlates As Double

    Public EolConcreteFloor As Double

    Public EolConcreteStructure As Double

    Public EolWood As Double

    Public EolSteelBrProfiles As Double
    Public ReuseSteelBrProfiles As Double

    Public EolSteelBrStuds As Double

    Public EolSteelBrPlates As Double

    Public EolSteelBrOSections As Double
    Public ReuseSteelBrOSections As Double

    Public EolSteelBrORebars As Double

    Public EolConcreteBrStructure As Double

    Public EolConcreteBrArmatures As Double
    'FIN EOL

    Public UsePhaseON As Boolean
    Public UsePhase As Class_LVS3
#End Region

#Region "Properties"
    ''' <summary>
    ''' Longueur, Largeur, NbFloor, lAreaDefaut and AreaFloor store nothing here; they read and
    ''' write UsePhase.Data, so using them while UsePhase is Nothing raises a
    ''' NullReferenceException.
    ''' </summary>
    Public Property Longueur As Double
        Get
            Return UsePhase.Data.lb
        End Get
        Set(value As Double)
            UsePhase.Data.lb = value
        End Set
    End Property

    Public Property Largeur As Double
        Get
            Return UsePhase.Data.wb
        End Get
        Set(value As Double)
            UsePhase.Data.wb = value
        End Set
    End Property

    Public Property NbFloor As Integer
        Get
            Return UsePhase.Data.nbfl
        End Get
        Set(value As Integer)
            UsePhase.Data.nbfl = value
        End Set
    End Property

    Public Property lAreaDefaut As Boolean
        Get
            Return UsePhase.Data.lAreaDefaut
        End Get
        Set(value As Boolean)
            UsePhase.Data.lAreaDefaut = value
        End Set
    End Property

    Public Property AreaFloor As Double
        Get
            Return UsePhase.Data.AreaFloor
        End Get
        Set(value As Double)
            UsePhase.Data.AreaFloor = value
        End Set
    End Property
#End Region

#Region "Constructors"
    ''' <summary>
    ''' Builds a structure with empty project details, the current company and user, fresh floor,
    ''' deck and concrete objects, one impact entry per impact type, and the default end-of-life
    ''' rates.
    ''' </summary>
    Public Sub New(titre As String)
        IDLabel = titre
        IDCommentaire = ""
        IDProjet = ""
        IDSociete = InfoLogiciel.Societe
        IDUtilisateur = InfoLogiciel.User
        Floor = New Cls_Floor           'création de Floor
        Bac = New Cls_Bac               'création du Bac
        DonneesSauvees = False
        BetonPlancher = New Cls_Beton
        BetonStructure = New Cls_Beton
        RatioConcreteMixer = 1.0
        ' varADoper is only used for its type, so that every Enu_TypeImpact value gets its own
        ' entry in ListImpact.
        Dim varADoper As Enu_TypeImpact
        Dim DummyAttribute As Class_Impact
        For Each valeur As Enu_TypeImpact In [Enum].GetValues(varADoper.GetType)
            DummyAttribute = New Class_Impact(valeur)
            ListImpact.Add(valeur, DummyAttribute)
        Next
        UsePhaseON = True
        ' UsePhase must be created before lAreaDefaut is set on the next line, because that
        ' property writes into UsePhase.Data.
        UsePhase = New Class_LVS3
        lAreaDefaut = True
        ' The end-of-life defaults are applied last, once all sub-objects exist.
        InitEOL()
    End Sub
#End Region

#Region "Methods"
    ''' <summary>
    ''' Sets the end-of-life rates as fractions, so 0.85 means 85 %; for beams and columns that is
    ''' 0.85 recycled plus 0.1 reused.
    ''' </summary>
    Public Sub InitEOL()
        ratioSteelLosses = 0.01
        EolSteelArmatures = 0.7
        EolSteelDecking = 0.95
        EolSteelBeamsColumns = 0.85
        ReuseSteelBeamsColumns = 0.1
        EolSteelStudsBolts = 0.95
        EolSteelPlates = 0.95
        EolConcreteFloor = 0.1
        EolConcreteStructure = 0.5
        EolWood = 0.9
        EolSteelBrProfiles = 0.85
        ReuseSteelBrProfiles = 0.1
        EolSteelBrStuds = 0.95
        EolSteelBrPlates = 0.95
        EolSteelBrOSections = 0.85
        ReuseSteelBrOSections = 0.1
        EolSteelBrORebars = 0.7
        EolConcreteBrStructure = 0.5
        EolConcreteBrArmatures = 0.7

        ' The hard-coded values come first, so a parameter file read afterwards can override them;
        ' the file is only read when a path is set and default parameters are not requested.
        If FileLogiciel.Parameters <> "" And Not InfoLogiciel.lDefaultParam Then
            ReadFileParameter(FileLogiciel.Parameters)
        End If
    End Sub

    ''' <summary>
    ''' Applies the default assumptions for the given structure type; any type other than Bridge or
    ''' Building only gets its Type and lSteelTransportAverage set.
    ''' </summary>
    Public Sub Initialise(TypeX As Enu_TypeStructure)
        Type = TypeX
        Select Case TypeX
            Case Enu_TypeStructure.Bridge
                'building construction assumptions
                'structural steel
                BetonStructure.RhoCement = 350.0                 'ciment/m3 de béton
                ' Density follows the default concrete density rather than a fixed number.
                BetonStructure.Density = BetonStructure.RhoBetonDefaut
                RatioConcreteMixer = 1.0
                dConcreteMixer = 30.0
                RatioSteelTrain = 0.0
                dSteelTruck = 30
                mBrConcrete = 860.0                                 'kgconcrete/m2 d'aire de deck
                mBrSteelEndPlates = 4.0                             'steelplate/unité
                mBrSteelProfiles = 140.0                            'kgsteel/m2 d'aire de deck
                mBrSteelStuds = 2.0                                 'nbre/m2 d'aire de deck
                mConcreteArmatures = 50.0                           'kg/m3 de béton
            Case Enu_TypeStructure.Building
                ' A new building starts from a fresh Class_Data's geometry, whatever the former structure left.
                UsePhase.Data.InitGeometry()
                ' Goes through the AreaFloor property, so UsePhase must already exist.
                AreaFloor = AirePlanchersDefaut
                BetonPlancher.RhoCement = 350.0                 'ciment/m3 de béton
                BetonStructure.RhoCement = 350.0                 'ciment/m3 de béton
                BetonPlancher.Density = BetonPlancher.RhoBetonDefaut
                BetonStructure.Density = BetonStructure.RhoBetonDefaut
                IDSociete = InfoLogiciel.Societe
                IDUtilisateur = InfoLogiciel.User
                lSteelTransportAverage = False
                'assumptions for primary structural frame
                Floor.Depth = 0.12
                Floor.Type = Enu_TypeFloor.Composite

                ' The deck data is copied only for floor types that use a steel deck, and the Type
                ' set just above decides that.
                If Floor.Type <> Enu_TypeFloor.PlainSlab Then
                    Bac.TransfertFrom(BacsAcier(GetFirstBacType(Floor.Type)))
                End If

                RatioConcreteMixer = 1.0
                dConcreteMixer = 30.0
                'si output=retour(ratio) sinon output =distance str(dist en train)
                RatioSteelTrain = 0.0
                dSteelTruck = 30
                ' Steel quantities are per m² of floor area; bolts are a count per m².
                mSteelBeam = 60              'gsteel/m2 d'aire de plancher
                mSteelColumns = 120              'gsteel/m2 d'aire de plancher
                mSteelBolts = 0.6              'nombre de boulons par m2 (plancher)
                mConcreteArmatures = 0.0             'kgrebar/m3 de béton
                mConcreteBeams = 0.0             'kg rebar/m2 d'aire de plancher
                mConcreteColumns = 0.0             'kg rebar/m2 d'aire de plancher
        End Select
        ' This runs after the Select and applies to every structure type except Building.
        If TypeX <> Enu_TypeStructure.Building Then lSteelTransportAverage = True
    End Sub
#End Region

End Class
