''' <summary>
''' Holds the program-wide shared state: display colours, the report object, settings structures for
''' files, folders, software info and version, the current structures and solution count, and the
''' unit tables used to format values. Each unit family is a set of parallel one-entry arrays
''' (label, factor, scale, digits) plus a selected index set to 0. Entries added to one array of a
''' family therefore need matching entries in the others. Mod_Batch reads tabStructures,
''' NbSolutions, MyNote and VersionLogiciel.Titre from here.
''' </summary>
Module Mod_Declarations

    'Set AMColors
    Public AMOrangeAM As System.Drawing.Color = Color.FromArgb(255, 65, 10)
    Public AMDarkGrayAM As System.Drawing.Color = Color.FromArgb(105, 105, 105)
    Public AMGrayAM As System.Drawing.Color = Color.FromArgb(197, 188, 164)
    Public AMPaleGrayAM As System.Drawing.Color = Color.FromArgb(220, 212, 194)
    Public AMPurpleAM As System.Drawing.Color = Color.FromArgb(134, 95, 127)
    Public AMBlueAM As System.Drawing.Color = Color.FromArgb(92, 127, 146)
    Public AMLightBlueAM As System.Drawing.Color = Color.FromArgb(157, 177, 201)
    Public AMLightGreenAM As System.Drawing.Color = Color.FromArgb(186, 196, 140)
    Public AMLightPurpleAM As System.Drawing.Color = Color.FromArgb(139, 129, 158)
    Public AMGreenAM As System.Drawing.Color = Color.FromArgb(112, 164, 137)
    Public AMTamAM As System.Drawing.Color = Color.FromArgb(200, 143, 66)

    Public ColorError As System.Drawing.Color = Color.Red
    Public ColorOK As System.Drawing.Color = Color.Black

    ''' <summary>
    ''' Shared calculation-sheet report; SaveResult disposes it after writing it out, so it does not
    ''' survive a batch save.
    ''' </summary>
    Public MyNote As Cls_Rapport

    Public Structure strucFilesLogiciel
        Public INI As String
        Public Bacs As String
        Public BacsPerso As String
        Public Bim As String 'ANCIEN
        Public Help As String
        Public Langue As String

        Public Note As String
        Public MemFile As String
        Public MemFileParameters As String
        Public Parameters As String

    End Structure

    Public Structure strucInfoLogiciel
        Public Langue As String
        Public lExpert As Boolean
        Public lSmartBeam As Boolean
        Public Racine As String
        Public Titre As String
        Public User As String
        Public Societe As String
        Public LangueNote As String
        Public SectionWeb As Boolean
        Public DetailNDC As Enum_NiveauDetailNDC
        Public lDemarreChoix As Boolean
        Public Mode As EnuModeLogiciel
        Public lDefaultParam As Boolean
    End Structure

    ''' <summary>
    ''' Titre becomes the first line of every batch result file.
    ''' </summary>
    Public Structure strucVersionLogiciel
        Public DataBase As Integer
        Public FormatBase As Integer
        Public Principal As Integer
        Public Secondaire As Integer
        Public Revision As Integer
        Public Beta As Integer
        Public Titre As String
        Public Copyright As String
        Public DataFileVersion As Integer
    End Structure

    Public Structure strucRepLogiciel
        Public Config As String
        Public Installation As String
        Public WorkData As String
        Public WorkDataDefault As String
        Public BimTemp As String
        Public DataBase As String
    End Structure

    Public Enum Enum_NiveauDetailNDC

        UltraSynthese = 0
        Synthese = 1
        Complete = 2
        Detaillee = 3
        DessinPoutre = 4

    End Enum

    ''' <summary>
    ''' Equals 297/210, the height-to-width ratio of an A4 sheet, about 1.414.
    ''' </summary>
    Public Const RAPPORTA4 As Single = 99 / 70

    ''' <summary>
    ''' Alignment codes written in the report's CELL/CELF lines and read back by Cls_Rapport.
    ''' </summary>
    Public ClePos As New Dictionary(Of PositionTexteInCell, String) From {
        {PositionTexteInCell.Centre, "C"}, {PositionTexteInCell.Gauche, "G"},
        {PositionTexteInCell.Droite, "D"}, {PositionTexteInCell.CentreBas, "CB"}}

    ''' <summary>
    ''' Single global instances of the settings structures. Being structures, they are copied when
    ''' assigned to a local variable, so changes must be made on these fields directly.
    ''' </summary>
    Public RepLogiciel As strucRepLogiciel
    Public FileLogiciel As strucFilesLogiciel
    Public InfoLogiciel As strucInfoLogiciel
    Public VersionLogiciel As strucVersionLogiciel

    '------------------------------------------------------------------------

    ' Variables Globales

    Public Enum Enu_Fenetre

        'DOIT ETRE IDENTIQUE MODULES FRMPRINCIPALE + ADDINS
        Annuler = 0
        Nulle = 1
        Precedent = 2
        Suivant = 3
        Initialisation = 4
        Cellules = 5
        NouvelleVersion = 6

    End Enum

    Public Const AbbrEnglish As String = "EN"

    '---------------------------------------------------------------
    Public LangueJuridique As String = "" 'FRA, ENG
    Public lAskModifLangue As Boolean = True


    ''' <summary>
    ''' With this extension, SaveResult turns 'proj.ame' into 'proj.res'.
    ''' </summary>
    Public Const RACINE = "DRATATIA"
    Public Const EXTENSION = "ame"
    Public Const EXTPARAM = "cst"

    ''' <summary>
    ''' Starts at Nulle, value 1 of Enu_Fenetre, not at Annuler (0).
    ''' </summary>
    Public iComWnd As Enu_Fenetre = Enu_Fenetre.Nulle

    Public Const SUPOUEGAL = "≥"
    Public Const INFOUEGAL = "≤"

    '----------------------------------------------------------------------

    Public tabStructures As List(Of Cls_Structure) = New List(Of Cls_Structure)

    Public iEnCours As Integer = 0
    ''' <summary>
    ''' Sets how many values per category ResultSynthesis writes. Its impact array has two slots and
    ''' two radial charts are declared below, so values above 2 go past that array.
    ''' </summary>
    Public NbSolutions As Integer = 1

    '-----REGISTRE-----
    Public lControlWebVersion As Boolean = True
    Public lControlWebFichier As Boolean = False

    Public varACBFirm As String = ""
    Public varACBUserName As String = ""

    Public BlocMessage As New Dictionary(Of String, String)
    Public BlocCourant As New Dictionary(Of String, String)

    Public Const DELTASAISIE As Double = 0.0001

    '------------------------------------------------------------------------------------------
    Public BacsAcier As Dictionary(Of String, Cls_Bac)

    '----------------------------------------------------------------------
    Public DefaultTypeStructure As Enu_TypeStructure = Enu_TypeStructure.Building

    ''' <summary>
    ''' Two 450 by 450 charts placed side by side: A spans x 10 to 460 and B starts at x 460, so
    ''' they touch without overlapping.
    ''' </summary>
    Public GraphiqueSolA As New Class_GraphiqueRadial(New Size(450, 450), New Point(10, 10))
    Public GraphiqueSolB As New Class_GraphiqueRadial(New Size(450, 450), New Point(460, 10))

    '-----------------------------------------------------------------------
    ' Unités
    Public tabUnitDimensions() As String =
    {
        "mm"
    }

    ''' <summary>
    ''' The dimension factor is kConvKGT, 0.001, while every other family's factor is 1.
    ''' </summary>
    Public kUnitDimensions() As Double =
    {
        kConvKGT   ' 0.001
    }
    ''' <summary>
    ''' Index into the one-entry dimension arrays, so 0 is its only valid value; the same holds for
    ''' every other ind field below.
    ''' </summary>
    Public indUnitDimensions As Integer = 0

    Public ScalUnitDimensions() As Integer =
    {
        3
    }
    Public DigitUnitDimensions() As Integer =
    {
        1
    }

    Public tabUnitLongueur() As String =
       {
           "m"
       }

    Public kUnitLongueur() As Double =
    {
        1
    }
    Public indUnitLongueur As Integer = 0

    Public ScalUnitLongueur() As Integer =
    {
        3
    }
    Public DigitUnitLongueur() As Integer =
    {
        1
    }


    Public tabUnitMasse() As String =
    {
        "t"
    }

    Public kUnitMasse() As Double =
    {
        1
    }
    Public indUnitMasse As Integer = 0

    Public ScalUnitMasse() As Integer =
    {
        4
    }
    Public DigitUnitMasse() As Integer =
    {
        3
    }

    Public tabUnitDensite() As String =
    {
        "kg/m3"
    }

    Public kUnitDensite() As Double =
    {
        1
    }
    Public indUnitDensite As Integer = 0

    Public ScalUnitDensite() As Integer =
    {
        3
    }

    Public DigitUnitDensite() As Integer =
    {
        1
    }

    Public tabUnitDistance() As String =
        {
         "km"
     }

    Public kUnitDistance() As Double =
        {
         1
     }

    Public indUnitDistance As Integer = 0

    Public ScalUnitDistance() As Integer =
        {
         3
     }
    Public DigitUnitDistance() As Integer =
        {
         1
     }

    Public tabUnitConsommation() As String =
    {
        "l/100km"
    }

    Public kUnitConsommation() As Double =
    {
        1
    }

    Public indUnitConsommation As Integer = 0

    Public ScalUnitConsommation() As Integer =
    {
        3
    }
    Public DigitUnitConsommation() As Integer =
    {
        1
    }

    ''' <summary>
    ''' GWP values are labelled tCO2eq; ResultSynthesis formats the GWP2 impact with the GWP
    ''' variable type, and the PEC impact with the GJ family below.
    ''' </summary>
    Public tabUnitGWP() As String =
    {
        "tCO2eq"
    }

    Public kUnitGWP() As Double =
    {
        1
    }

    Public indUnitGWP As Integer = 0

    Public ScalUnitGWP() As Integer =
    {
        4
    }
    Public DigitUnitGWP() As Integer =
    {
        2
    }

    Public tabUnitPEC() As String =
    {
          "GJ"
    }

    Public kUnitPEC() As Double =
    {
        1
    }

    Public indUnitPEC As Integer = 0

    Public ScalUnitPEC() As Integer =
        {
            4
        }

    Public DigitUnitPEC() As Integer =
      {
        2
    }

    '----

    Public tabUnit() As String =
    {
        "tCO2eq",
        "tCFCeq",
        "tSO2eq",
        "tPO4eq",
        "tEtheneeq",
        "tSbeq",
        "GJ NCV", '6
        "GJ NCV",
        "GJ NCV",
        "GJ NCV",
        "GJ NCV",
        "GJ NCV",
        "GJ NCV", '12
        "t",
        "GJ NCV", '14
        "GJ NCV",
        "1000 m3",
         "t",
        "t",
        "t",
        "t",
        "t",
        "t",
        "t"
        }
    ''' <summary>
    ''' tabUnit holds 24 labels, with the markers '6, '12 and '14 giving those entries' positions.
    ''' kUnit, ScalUnit and DigitUnit each hold a single entry, and indUnit is 0.
    ''' </summary>
    Public kUnit() As Double =
    {
        1
    }

    Public indUnit As Integer = 0

    Public ScalUnit() As Integer =
        {
        4
    }

    Public DigitUnit() As Integer =
        {
        2
    }

    '--------- CONVERSION CHAMP par défaut
    ' kgToTon = 0.001
    ' Ton to kg = 1000
    Public Const kConvKGT As Double = 0.001
    Public Const kConvTKG As Integer = 1000

    '----------------------------------------------------------------------

    Public lOpenGroups As New List(Of Boolean)

    ''' <summary>
    ''' Groups constants and shared separator arrays. SEPDECIMAL formats 1.1 with the current
    ''' culture and takes its second character: '.' when the culture writes '1.1', ',' when it
    ''' writes '1,1'. It is computed once, when MyConst is first used.
    ''' </summary>
    Public Class MyConst

        Public Const NFACCES = 10
        Public Const NFBINFI = 11
        Public Const NFBIM = 12

        Public Shared SEPARATEURS_1() As String = {" ", "=", ";"}

        ' Choisir le séparateur décimal
        Public Shared SEPDECIMAL As String = Mid(Format(1.1, "0.0"), 2, 1)

        Public Shared SEPARATEURS_NDC() As String = {" "}


    End Class

    Public Enum EnuModeLogiciel
        Normal = 0
        Edit = 1
        Batch = 2
        DoubleClick = 3
    End Enum


    '*********************************************************
    '   Permet de retrouver les paramètres pour la fonction gcGet des cellules
    '
#Region "ENUMERANT"
    ''' <summary>
    ''' The four values map to the codes C, G, D and CB in ClePos; a value added here has no ClePos
    ''' code until one is added there.
    ''' </summary>
    Public Enum PositionTexteInCell
        Centre
        Gauche
        Droite
        CentreBas
    End Enum

    ''' <summary>
    ''' Report text colours: the markup \0, \1, \2 selects them by value (see Cls_Rapport).
    ''' </summary>
    Public Enum enumCouleur
        Noir = 0
        Orange = 1
        Bleu = 2
    End Enum
#End Region

    '-------------------------------------------------------------------------------
    ' Définition des couleurs des zones (voir mod_Cadres pour utilisation)
    '-------------------------------------------------------------------------------
    Public ClrAffBetonFloors As System.Drawing.Color = Color.Bisque
    Public ClrAffBetonStructure As System.Drawing.Color = Color.Orange
    Public ClrAffAcierSheets As System.Drawing.Color = Color.LightGreen
    Public ClrAffAcierReinforcement As System.Drawing.Color = Color.LightSeaGreen
    Public ClrAffAcierBeams As System.Drawing.Color = Color.LightSteelBlue
    Public ClrAffAcierColumns As System.Drawing.Color = Color.LightBlue
    Public ClrAffAcierStudsAndBolts As System.Drawing.Color = Color.BlueViolet
    ''' <summary>
    ''' Has no initializer, so it holds the default Color, Color.Empty, until something assigns it.
    ''' </summary>
    Public ClrAffAcierOthers As System.Drawing.Color
    Public ClrAffWoodBeams As System.Drawing.Color = Color.Brown
    Public ClrAffWoodColumns As System.Drawing.Color = Color.Magenta
    Public ClrAffTransport As System.Drawing.Color = Color.Yellow
    ''' <summary>
    ''' Bridge colours reuse building ones: profiles match beams (LightSteelBlue), studs match studs
    ''' and bolts (BlueViolet), other sections match columns (LightBlue), and other rebars match
    ''' sheets (LightGreen).
    ''' </summary>
    Public ClrAffAcierProfiles As System.Drawing.Color = Color.LightSteelBlue
    Public ClrAffAcierStuds As System.Drawing.Color = Color.BlueViolet
    Public ClrAffAcierOSections As System.Drawing.Color = Color.LightBlue
    Public ClrAffAcierPlates As System.Drawing.Color = Color.LightCoral
    Public ClrAffAcierORebar As System.Drawing.Color = Color.LightGreen
    Public ClrAffMacrocomponent As System.Drawing.Color = Color.DarkSeaGreen
    Public ClrAffUsePhaseHeating As System.Drawing.Color = Color.Crimson
    Public ClrAffUsePhaseCooling As System.Drawing.Color = Color.Gainsboro
    Public ClrAffUsePhaseDHW As System.Drawing.Color = Color.OldLace

    Public Constantes As Cls_Constantes

End Module
