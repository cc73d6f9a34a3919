Imports System.Drawing.Printing
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_Main
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Friend WithEvents cmb_Country As System.Windows.Forms.ComboBox
    Friend WithEvents etq_Country As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Btn_Location As System.Windows.Forms.Button
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txt_hfloorceilingB As System.Windows.Forms.TextBox
    Friend WithEvents txt_hfloorceilingA As System.Windows.Forms.TextBox
    Friend WithEvents etq_hfloorceiling As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents txt_kminternalwall As System.Windows.Forms.TextBox
    Friend WithEvents txt_kmintermfloor As System.Windows.Forms.TextBox
    Friend WithEvents txt_kmground As System.Windows.Forms.TextBox
    Friend WithEvents etq_kminternalwall As System.Windows.Forms.Label
    Friend WithEvents etq_kmintermfloor As System.Windows.Forms.Label
    Friend WithEvents etq_kmground As System.Windows.Forms.Label
    Friend WithEvents etq_kmextfloor As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txt_kmextfloor As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txt_RatioInternWall As System.Windows.Forms.TextBox
    Friend WithEvents etq_RatioInternWall As System.Windows.Forms.Label

    ''' <summary>
    ''' 0.001 m is 1 mm. A value of 0.0005 lies below this bound.
    ''' </summary>
    Private Const DIMMINI As Double = 0.001 'dimension mini en mètres
    ''' <summary>
    ''' Upper partner of DIMMINI. The span runs from 0.001 to 0.1, so the maximum is 100 times the
    ''' minimum.
    ''' </summary>
    Private Const DIMMAXI As Double = 0.1
    ''' <summary>
    ''' A minimum of 0 tonnes accepts a mass of exactly 0 only if the comparison using it is
    ''' inclusive.
    ''' </summary>
    Private Const MMINI As Double = 0 'masse mini en tonnes
    Private Const RHOCEMENTMINI As Double = 300 'masse volumique ciment mini kg/m3
    ''' <summary>
    ''' Together with RHOCEMENTMINI this gives a range 75 kg/m3 wide, from 300 to 375. For example,
    ''' 350 lies inside and 380 lies outside.
    ''' </summary>
    Private Const RHOCEMENTMAXI As Double = 375 'masse volumique ciment maxi
    ''' <summary>
    ''' RHOMINI, SURFMINI and DISTMINI are all 0. Whether zero itself is accepted is decided by the
    ''' comparison, not by these values.
    ''' </summary>
    Private Const RHOMINI As Double = 0 ' masse volumique mini
    Private Const SURFMINI As Double = 0 'surface minimale
    Private Const DISTMINI As Double = 0 'distance minimale
    ''' <summary>
    ''' Code of a valid entry returned by ValideSaisieTextBoxForm.
    ''' </summary>
    Private Const CODEOK As Integer = 0
    ''' <summary>
    ''' The average steel transport distance row is not in use: its boxes are read-only and
    ''' nothing fills them.
    ''' </summary>
    Private Const UseSteelAverageDistance As Boolean = False

    ''' <summary>
    ''' The four values 20, 400, 500 and 600 differ. Two contexts given the same value could not be
    ''' told apart by it.
    ''' </summary>
    Private Const HLPIDXBRIDGE As Integer = 400
    Private Const HLPIDXBUILDING As Integer = 500
    Private Const HLPIDXGENERAL As Integer = 20
    Private Const HLPIDXRESULT As Integer = 600

    Private strTitreFrm As String
    ''' <summary>
    ''' An enum field starts at 0 until assigned. That is the member whose value is 0, if one is
    ''' defined.
    ''' </summary>
    Private PanelEnCours As Enu_Panel

    'Déclaration des constantes
    Private strBuilding As String
    Private strBridge As String

    Private strPlainSlab As String
    Private strCompositeSlab As String
    Private strPermanentFormwork As String
    Private strPrefabricated As String
    Private strDryfloor As String

    Private strInSitu As String
    Private strPrefab As String

    Private strNoSteelDeck As String
    Private strCustom As String
    Private strDefaut As String
    Private strChangeLanguage As String

    Private strAverageV As String 'distance average moyenne définie par le user
    Private strCustomV As String
    Private SteelAverageRefTop As Single

    Private strYES As String
    Private strNO As String

    Private strETQRBAREA1 As String
    Private strETQRBAREA2 As String

    Private strETQOBAREA1 As String
    Private strETQOBAREA2 As String

    Private strETQCBAREA1 As String
    Private strETQCBAREA2 As String

    Private strETQIBAREA1 As String
    Private strETQIBAREA2 As String

    ''' <summary>
    ''' Public and Nothing until assigned. Reading Count or calling Add before the list exists
    ''' throws NullReferenceException. Because the field is Public, any code holding the form can
    ''' replace or change the list.
    ''' </summary>
    Public ListeFloorType As List(Of String)

    ''' <summary>
    ''' Same rule as ListeFloorType: each of these lists is Nothing until created and can be changed
    ''' from outside the form.
    ''' </summary>
    Public ListeHeat As List(Of String)
    Public ListeInsulation As List(Of String)
    Public ListeEnergyHeatType As List(Of String)
    Public ListeEnergyCoolType As List(Of String)
    Public ListeEnergyDHWType As List(Of String)

    Public ListeHeatSystem As List(Of String)
    Public ListeCoolSystem As List(Of String)
    Public ListeDHWSystem As List(Of String)
    Public ListeShutterType As List(Of String)
    Public ListeShaderType As List(Of String)
    Public ListeShaderColor As List(Of String)
    Public ListeClimat As List(Of String)
    Public ListeSoilType As List(Of String)

    Public ListeOpeningType As List(Of String)
    ''' <summary>
    ''' Nothing until created. Items of type ControlGroupbox can be added from any code that holds
    ''' the form, because the field is Public.
    ''' </summary>
    Public ListeControl As List(Of ControlGroupbox)

    Public ListeBuilding As List(Of String)
    Public ListeFacade As List(Of String)
    Public ListeRoof As List(Of String)

    Private ClrTxtBoxActiv As System.Drawing.Color

    Private Const BORDM As Integer = 8 'marge a gauche et marge général plus bas
    Private Const DECPANUNITS As Integer = 1 'décalage entre la fin du label et le debut des unites

    ''' <summary>
    ''' Single rather than Integer, so arithmetic with it stays in floating point until a result is
    ''' converted back to a whole number.
    ''' </summary>
    Private Const HINFO As Single = 80
    Private Const DROPW As Single = 18 'la position de la liste est identique, seul sa largeur différe (ferme ou dévélopée)
    Private DropLeftDeploy As Single
    Private DropLeftClose As Single
    Private DropLWidthDeploy As Single

    ''' <summary>
    ''' For example, a label panel followed by two variable panels with ESPPANELS between each spans
    ''' 280 + 6 + 140 + 6 + 140 = 572.
    ''' </summary>
    Private Const WPANLABEL As Integer = 280 'largeur pan label
    Private Const WPANVARIABLES As Integer = 140
    ''' <summary>
    ''' This is 60 wider than WPANVARIABLES (200 against 140). Identification fields laid out with
    ''' it take more room than ordinary variable fields.
    ''' </summary>
    Private Const WPANVARIDENT As Integer = 200
    Private Const ESPPANELS As Integer = 6 'epaisseur entre deux panels
    ''' <summary>
    ''' This is 80 narrower than WPANVARIABLES (60 against 140).
    ''' </summary>
    Private Const WPANVARIABLESMONTH As Integer = 60

    ''' <summary>
    ''' For example, a label placed at TOPSOLUTION + TOPDELTAETQ sits at 27 + 2 = 29.
    ''' </summary>
    Private Const TOPSOLUTION As Integer = 27
    Private Const TOPDELTAETQ As Integer = 2


    Private strSaisirVal As String
    Private strSaisirNum As String
    Private strSaisirInt As String

    Private strValSup As String
    Private strValInf As String
    Private strValEntre As String

    ''' <summary>
    ''' All three enum fields start at 0 until assigned, like PanelEnCours.
    ''' </summary>
    Private AffType As Enu_TypeImpact
    Private AffPhase As Enu_Phase
    Private AffShow As Enu_ShowResult 'position
    Private strResProd As String
    Private strResEOL As String
    Private strResTransport As String
    Private strResTTProd As String
    Private strResTTEOL As String
    Private strResTTTransport As String
    Private strResTTBilan As String

    Private strResModA As String
    Private strResModB As String
    Private strResModC As String
    Private strResModD As String
    Private strResTotalAtoC As String
    Private strResTotalAtoD As String

    Private strResSolution As String
    Private strResPhaseProd As String
    Private strResPhaseTransport As String
    Private strResPhaseEOL As String

    ''' <summary>
    ''' Public Const, so code outside this form reads the same 15. Changing it here changes every
    ''' use at once.
    ''' </summary>
    Public Const SQRCLR As Single = 15 'la dimension du carré de couleur

    Private OptionsBarChart As struc_OptionsDessin

    ''' <summary>
    ''' Nothing until created. Adding a Cls_ComRectangle before that throws NullReferenceException.
    ''' </summary>
    Private ComRect As List(Of Cls_ComRectangle)
    Private lComment As Boolean 'true then a comment has been created
    Private iComment As Integer 'Nb comments creating

    Private Const DECSHADOW As Single = 2 'le delat des bords pour l'ombre

    ''' <summary>
    ''' Nothing until created. Reading a key through the indexer throws KeyNotFoundException if that
    ''' key was never added. TryGetValue or ContainsKey avoids the throw.
    ''' </summary>
    Private strCategorieAff As Dictionary(Of Enu_CategorieAffichage, String)
    Private Const lSigneExpandLeft As Boolean = True 'le sens d'expansion

    Private strMsgBoxTitle As String  'titre des message box
    Private strPictureToClipboard As String
    Private strDataToClipboard As String ' pour copier les data dans le clipboard

    Private strBuildingN As String
    Private strBridgeN As String

    Private FontName As String
    ''' <summary>
    ''' Both start at 0 until assigned. A table height taken from yMaxTable - yTopTable is 0 before
    ''' either is set.
    ''' </summary>
    Private yMaxTable As Single
    Private yTopTable As Single
    Private lVis As Boolean 'informe si la grille est visible

    Private ClrExpandTransportSteel As Drawing.Color
End Class
