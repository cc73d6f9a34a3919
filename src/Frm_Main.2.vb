' Partial part of the main window that declares its state and handles construction and disposal:
' display colours, Boolean display and button flags kept in dictionaries, a remembered-files list
' with matching menu items, and two structure slots.
Partial Public Class Frm_Main
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form

    Private ClrMax As Color = Color.Red
    Private ClrMin As Color = Color.Green

    Private lBuild As Boolean = True
    Private EtatInfo As Enu_EtatInfo = Enu_EtatInfo.Vide
    Private BlocInfo As New Dictionary(Of String, String)
    Private BlocMainInfo As New Dictionary(Of String, String)

    Private ROFOpenFile As New Cls_RememberOpenFile(10)
    ''' <summary>
    ''' The upper bound 9 gives ten menu slots, indexes 0 through 9.
    ''' </summary>
    Private MenuListeROF(9) As ToolStripMenuItem

    Private CALAGEG As Integer = 12
    Private CALAGET As Integer = 24

    Private ClrButtonActif As Color = AMGreenAM
    Private ClrEtiquette As Color = AMLightGreenAM
    Private ClrSolutionA As Color = AMLightBlueAM
    Private ClrSolutionB As Color = AMLightPurpleAM
    Private ClrTotal As Color = Color.Orange
    Private ClrExpandTouch As Color = Color.Goldenrod

    Private lExpTransportSteel As Boolean = True
    Private lTouchTransportSteel As Boolean = False

    Private lDisplayToolBar As Boolean = True
    Private lDisplayZoneInfo As Boolean = True
    Private lDisplayZIPost As Boolean = False

    Public KAVA As Single = 1.2

    Private lAffInfoBulles As Boolean = True
    Private lMouseOnLab As New Dictionary(Of String, Boolean)
    Private lPanExpand As New Dictionary(Of String, Boolean)
    Private lDisplay As New Dictionary(Of Enu_Phase, Boolean)
    Private lBtnTouched As New Dictionary(Of String, Boolean)
    Private lBtnSelected As New Dictionary(Of String, Boolean)
    Private lBtnDejaActive As New Dictionary(Of String, Boolean)

    ''' <summary>
    ''' The upper bound 1 gives two slots, both Nothing until assigned.
    ''' </summary>
    Private MyStructures(1) As Cls_Structure

    ''' <summary>
    ''' InitializeComponent creates the form's controls, so it must run before any code touches
    ''' them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally ensures the base form is still disposed if disposing the components throws.
        Try
            ' Components are released only on explicit disposal, and skipped when none were
            ' created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
