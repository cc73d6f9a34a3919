<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_OptionsParametres
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Text_kcor As System.Windows.Forms.TextBox
    Friend WithEvents Text_kcor_int As System.Windows.Forms.TextBox
    Friend WithEvents Text_kcor_ve As System.Windows.Forms.TextBox
    Friend WithEvents Text_kDcor As System.Windows.Forms.TextBox
    Friend WithEvents Text_Frh As System.Windows.Forms.TextBox
    Friend WithEvents Text_Frv As System.Windows.Forms.TextBox
    Friend WithEvents Text_btr_U As System.Windows.Forms.TextBox
    Friend WithEvents etq_mode As System.Windows.Forms.Label
    ''' <summary>
    ''' The use-phase choice is made through this ComboBox rather than typed into a text box. It is
    ''' the only ComboBox declared in this part of the form.
    ''' </summary>
    Friend WithEvents cmb_UsePhase As System.Windows.Forms.ComboBox
    Friend WithEvents Text_biomass As System.Windows.Forms.TextBox
    Friend WithEvents Text_gas As System.Windows.Forms.TextBox
    Friend WithEvents Text_liquid As System.Windows.Forms.TextBox
    Friend WithEvents Text_solid As System.Windows.Forms.TextBox
    Friend WithEvents Text_electricity As System.Windows.Forms.TextBox
    Friend WithEvents etq_biomass As System.Windows.Forms.Label
    Friend WithEvents etq_gas As System.Windows.Forms.Label
    Friend WithEvents etq_liquid As System.Windows.Forms.Label
    Friend WithEvents etq_solid As System.Windows.Forms.Label
    Friend WithEvents etq_electricity As System.Windows.Forms.Label
    Friend WithEvents etq_efficiencyfactor As System.Windows.Forms.Label
    Friend WithEvents etq_dependentparameter As System.Windows.Forms.Label
    Friend WithEvents etq_independentparameter As System.Windows.Forms.Label
    Friend WithEvents MnuConfiguration As System.Windows.Forms.ToolStripMenuItem

#Region "Constantes"

    'Décalage en pixel entre haut de l'écran et les premiers controles
    Private Const TOPSOLUTION As Integer = 27

    'décalage en y entre chaque label
    Private Const TOPDELTAETQ As Integer = 2

    'Hauteur des etiquettes de données
    Private Const HETQREF As Single = 23

    'Marge à gauche et à droite
    Private Const BORDM As Integer = 8

#End Region

#Region "Variables_Locales"

    'Indique que Me est en cours de construction
    Private lBuild As Boolean

    'Couleur du backcolor de la bordure d'un panel

    'Couleur normale des étiquettes

    'Couleur normale de la fenètre
    Private ClrSystemWindow As Color
    'Couleur des etiquettes quand la souris quitte le label
    Private ClrMouseLeave As Color

    ''' <summary>
    ''' These are the section identifiers, and each value must differ from the others. A
    ''' Dictionary(Of String, ...) built without a comparer argument matches keys exactly, including
    ''' case. So always use these constants instead of retyping the text: "Regular" would not find
    ''' an entry stored under "REGULAR".
    ''' </summary>
    Private Const REGULARTRUCK As String = "REGULAR"
    Private Const MIXERTRUCK As String = "MIXER"
    Private Const ELECTRICTRAIN As String = "TRAIN"
    Private Const RECYCLE As String = "RECYCLE"
    Private Const IMPACTF As String = "IMPACTF"
    Private Const CONCRETE As String = "CONCRETE"
    ''' <summary>
    ''' The text of this constant is IFBETON, not its name. Anything that compares or saves the
    ''' literal text sees IFBETON, so search for that value as well as for IFCONCRETE.
    ''' </summary>
    Private Const IFCONCRETE As String = "IFBETON"
    Private Const GLOBALP As String = "GLOBAL"
    Private Const EUROPEAN As String = "EUROPEAN"
    Private Const GERMAN As String = "GERMAN"
    Private Const SWISS As String = "SWISS"
    Private Const OTHER As String = "OTHER"
    Private Const SCRAP As String = "SCRAP"
    Private Const GENERAL As String = "GENERAL"
    Private Const USEPHASE As String = "USEPHASE"

    'Indique l'etat d'un panel -> si il est déplié et donc visible

    'Indique si la souris est ou non sur un label

    'Tableau des controles 

    'Tableau des labels

    'Ordre des controles (panels et labels)
    'Hauteur des panels

    'Valeur de hauteur mini du panel

    'Valeur de hauteur maxi du panel
    Private yLast As Single

    'Chaine de caractère utilisée pour spécifier si le clique déplie ou replie un panel
    Private strExpand As String
    ''' <summary>
    ''' strClose pairs with strExpand above to tell whether a click opens or closes a section. The
    ''' two texts must stay different, or the two requests cannot be told apart.
    ''' </summary>
    Private strClose As String

    'Indique l'etat d'un etiquette de saisie

    'Chaine de caractère informant l'une case qu'elle doit attendre une saisie utilisateur
    Private strSaisirVal As String

    'Chaine de caractère informant l'une case qu'elle doit attendre une saisie utilisateur
    Private strSaisirNum As String

    'Chaine de caractère informant l'une case qu'elle doit attendre une saisie utilisateur
    Private strSaisirInt As String

    'Chaine de caractère utiliisée pour aveertir l'utilisateur que la saisie
    'doit être corrigée car superieure à la valeur max
    Private strValSup As String

    'Chaine de caractère utiliisée pour aveertir l'utilisateur que la saisie
    'doit être corrigée car inférieurer à la valeur min
    Private strValInf As String

    'Chaine de caractère utiliisée pour aveertir l'utilisateur que la saisie
    'doit être corrigée car erreur de format
    Private strValEntre As String

    'Variable contenant les listes des fichiers precedemment ouverts
    Private ROFOpenFile As Cls_RememberOpenFile

    'Tableau contenant les items du menu qui sont actifs avec 
    'le nombre de dernier fichier utilisée
    Private MenuListeROF() As ToolStripMenuItem

    'Nombre mini de fichier dans la liste des fichiers
    Private Const NBMEMFILE As Integer = 5

    'Liste de labels contenant le nom des parametres que l'utilisateur à
    'saisi avec un erreur

#End Region

#Region "Variables_Parametres"

    'Variables des constantes globales
    Private Const MINCONS As Double = 0 '< Valeur Min consommation
    ''' <summary>
    ''' Payload and capacity have a floor of 1, while consumption (MINCONS) may be 0. An entry of 0
    ''' therefore passes as a consumption but falls below the limit as a payload or capacity.
    ''' </summary>
    Private Const MINPAYLOAD As Double = 1 '< Valeur min chargement
    Private Const MINCAPACITY As Double = 1 '< Valeur min capacité
    ''' <summary>
    ''' With these bounds a ratio is a fraction: 0.3 lies between them, but 30 written as a
    ''' percentage lies above MAXRATIO. Every check that uses this pair changes with it, so editing
    ''' either value widens or narrows all those ratios at once.
    ''' </summary>
    Private Const MINRATIO As Double = 0 '< Valeur min de tous ratios globaux
    ''' <summary>
    ''' MAXRATIO and MINRATIO are Const, so their values are fixed when the code is compiled. They
    ''' cannot be changed at run time from this form.
    ''' </summary>
    Private Const MAXRATIO As Double = 1 '< Valeur max de tous ratios globaux
#End Region

#Region "Variables_Code"

    'Variables utilisées pour écrire les fichiers
    'Classe contenant les constatntes globales à l'application

    'Variables utilisée pour passer la structure 


#End Region

End Class
