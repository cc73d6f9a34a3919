' Holds this form's state: border and label colours, string-keyed dictionaries of panels, labels,
' heights, flags and text, an ordering list and a starting state. The constructor builds the
' designer controls, and Dispose releases the component container before the base form cleans up.
Imports System.Drawing.Text
Imports System.ComponentModel

Partial Public Class Frm_OptionsParametres
    Inherits System.Windows.Forms.Form

#Region "VARIABLES LOCALES "
    Private ClrBordPanel As Drawing.Color = AMGreenAM
    Private ClrEtiquette As Color = AMLightBlueAM

    Private lExpandPan As New Dictionary(Of String, Boolean)
    Private lMouseOnLab As New Dictionary(Of String, Boolean)

    Private Panels As New Dictionary(Of String, Panel)
    Private Etiquettes As New Dictionary(Of String, Label)
    ''' <summary>
    ''' Unlike the dictionaries beside it, a List keeps its strings in insertion order.
    ''' </summary>
    Private Ordre As New List(Of String)
    Private hPanels As New Dictionary(Of String, Single)
    Private yZero As Single = 0

    Private BlocInfo As New Dictionary(Of String, String)
    Private BlocMainInfo As New Dictionary(Of String, String)

    Private EtatInfo As Enu_EtatInfo = Enu_EtatInfo.Vide

#End Region

#Region "Variables Controles"
    Private MyLbl As New List(Of Label)

#End Region

#Region "Variables Constantes"
    'Constantes d'applications
    Private MyConstLoc As New Cls_Constantes

#End Region

#Region "Variables Instances"
    Private StructureLocale As New Cls_Structure("Locale")

#End Region

    ''' <summary>
    ''' InitializeComponent must run first so the designer-created controls and the components
    ''' container exist before use.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base Dispose run even if disposing the component container throws.
        Try
            ' components is Nothing when the designer added none, and it is disposed only on an
            ' explicit Dispose call, not during finalization.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer

End Class
