' Runs the startup dialog that lets the user start a new bridge or building project, browse for an
' .ame file, or reopen one of up to ten recent projects. Load first fills the captions from the
' language file and then builds the recent-project buttons, because later steps use both the
' captions and those buttons. The CheckedChanged handlers uncheck and recolour the other choices
' by hand, and each one exits early when its own choice is off, so that unchecking from another
' handler does not undo the work. The caller reads the result from Me.Tag ("NB", "NP", "O" or "P
' n") and from iComWnd, which stays Annuler unless the user confirms.
Option Strict Off
Option Explicit On

Imports System.Drawing
Imports System.Drawing.Drawing2D

Public Class Frm_ChoixDemarrage

    ''' <summary>
    ''' Upper bound used for both the array and every loop, so there are ten recent-project buttons
    ''' with indexes 0 to 9.
    ''' </summary>
    Const NTAB As Integer = 9 '10 positions dans le tableau

    Private TabOpt_Previous() As System.Windows.Forms.RadioButton
    Private ROFOpenFile As New Cls_RememberOpenFile(10)    'projets récupératifs

    ''' <summary>
    ''' The selected and unselected colours are reapplied by every handler to show which of the
    ''' three groups is active.
    ''' </summary>
    Private ColorSelected As Color = AMOrangeAM
    Private ColorBuildingUnSelected As Color = Color.White
    Private ColorBridgeUnSelected As Color = Color.Black
    Private ColorRecentUnSelected As Color = Color.Black
    Private MyFontSelected As Font
    Private MyFontUnSelected As Font
    ''' <summary>
    ''' Records which group was chosen last; cmd_Valider_Click turns it into the Tag value.
    ''' </summary>
    Private Start As Enu_Start = Enu_Start.NewProject
    ''' <summary>
    ''' Zero-based index of the recent-project button that was picked; it is parsed from the button
    ''' name "Previous-i".
    ''' </summary>
    Private iPrevious As Integer = -1
    Private strOpenFile As String

    Private Sub Frm_ChoixDemarrage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GestionLangue()
        ' Must run after GestionLangue, because InitialiseFenetre uses strOpenFile for the Open
        ' caption.
        InitialiseFenetre()
    End Sub

    Private Sub GestionLangue()
        Dim cls_file As New cls_LinesOfFile(FileLogiciel.Langue, "#FRMCHOICEOPEN")
        Dim MonDico As New Dictionary(Of String, String)
        cls_file.CreationBloc(MonDico)

        ' A missing key throws, and the handler only logs it. Captions set before the failing key
        ' are kept, and strOpenFile stays Nothing, so the Open caption becomes " ...".
        Try
            Me.Text = MonDico("TITLE")
            cmd_Annuler.Text = MonDico("CANCEL")
            cmd_Valider.Text = MonDico("OK")

            opt_Bridge.Text = MonDico("BRIDGE")
            opt_Building.Text = MonDico("BUILDING")
            grp_ProjetsRecents.Text = MonDico("PREVIOUSPRO")

            grp_NouveauProjet.Text = MonDico("NEWPROJECT")
            grp_OuvrirProjet.Text = MonDico("OPENPROJECT")
            strOpenFile = MonDico("OPENFILE")
            chk_AfficherAuDemmarrage.Text = MonDico("ALWAYSOPEN")
        Catch ex As Exception
            GestionErreursDRATATIA(Name, "GestionLangue", "Probleme dans la lecture des champs langue")
        End Try
    End Sub

    Private Sub InitialiseFenetre()
        '--------------------------------------------------------------------------------------------------------------
        '   Initialisation de la Fenetre : Icone identique à celle de la fenetre principale
        '--------------------------------------------------------------------------------------------------------------
        Me.Icon = Frm_Main.Icon
        ' Defaults to cancel, so closing the window any other way than through OK or a recent
        ' button counts as cancelled.
        iComWnd = Enu_Fenetre.Annuler
        cmd_Annuler.Visible = False

        ' The fonts must exist before AfficherVariables, because checking a default type there
        ' runs handlers that apply them.
        MyFontSelected = New Font(grp_ProjetsRecents.Font.Name, grp_ProjetsRecents.Font.Size, FontStyle.Bold)
        MyFontUnSelected = New Font(grp_ProjetsRecents.Font.Name, grp_ProjetsRecents.Font.Size)

        opt_Open.Text = strOpenFile & " ..."

        AfficherVariables()

    End Sub

    Private Sub AfficherVariables()
        '--------------------------------------------------------------------------------------------------------------
        '   On affiche les différentes variables initialisées lors du démarrage du programme
        '--------------------------------------------------------------------------------------------------------------
        Dim LargeurMax As Single, i As Integer
        chk_AfficherAuDemmarrage.Checked = InfoLogiciel.lDemarreChoix

        LargeurMax = grp_ProjetsRecents.ClientRectangle.Width - 12 '12^y compris 2 pour le cadre qui est sur 2 pixels
        ReDim TabOpt_Previous(NTAB) '10 positions 

        ' Buttons are placed 25 pixels apart and are 24 high, leaving a 1-pixel gap; button 9 sits
        ' at top 248.
        For i = 0 To NTAB
            TabOpt_Previous(i) = New RadioButton
            grp_ProjetsRecents.Controls.Add(TabOpt_Previous(i))
            TabOpt_Previous(i).Appearance = Appearance.Button
            TabOpt_Previous(i).Left = 6
            TabOpt_Previous(i).Width = LargeurMax
            TabOpt_Previous(i).Height = 24
            TabOpt_Previous(i).Top = 23 + i * 25
            TabOpt_Previous(i).BringToFront()
            TabOpt_Previous(i).Checked = False
            TabOpt_Previous(i).Name = "Previous-" & CStr(i)

            AddHandler TabOpt_Previous(i).CheckedChanged, AddressOf OptRecentsChanged
            AddHandler TabOpt_Previous(i).Click, AddressOf OptRecents_Click
        Next

        ' Fills the button captions in list order from the remembered-file store; any unused
        ' buttons are hidden below.
        ROFOpenFile.Initialise(FileLogiciel.MemFile)

        'Affichage des éléments 
        For i = 0 To ROFOpenFile.MaListe.NomFichier.Count - 1
            TabOpt_Previous(i).Visible = True
            TabOpt_Previous(i).Text = i + 1 & " - " & NomFichierSeul(ROFOpenFile.MaListe.NomFichier(i))
        Next i

        'Masquage des autres
        For i = ROFOpenFile.MaListe.NomFichier.Count To NTAB
            TabOpt_Previous(i).Visible = False
        Next i

        ' The buttons must already exist here, because checking a radio button runs
        ' opt_Nouveau_CheckedChanged, which loops over TabOpt_Previous.
        Select Case DefaultTypeStructure
            Case Enu_TypeStructure.Bridge
                opt_Bridge.Checked = True
            Case Enu_TypeStructure.Building
                opt_Building.Checked = True
        End Select
    End Sub

    Private Sub cmd_Valider_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_Valider.Click
        iComWnd = Enu_Fenetre.Nulle
        Dim lDemarreChoixOld As Boolean = InfoLogiciel.lDemarreChoix
        InfoLogiciel.lDemarreChoix = chk_AfficherAuDemmarrage.Checked
        ' The INI file is only rewritten when the "show at startup" box has actually changed.
        If Not (lDemarreChoixOld = InfoLogiciel.lDemarreChoix) Then
            GenereFichierINI(FileLogiciel.INI)
        End If

        ' With NewProject and neither type checked, Tag is left unchanged.
        Select Case Start
            Case Enu_Start.NewProject
                If opt_Building.Checked Then
                    Me.Tag = "NB" ' Regle Importante pour ouvrir un building
                ElseIf opt_Bridge.Checked Then
                    Me.Tag = "NP" ' Ouvre un Bridge
                End If
            Case Enu_Start.OpenProject
                Me.Tag = "O"
            Case Enu_Start.PreviousProject
                Me.Tag = "P " & CStr(iPrevious)
        End Select

        Me.Close()

    End Sub

    Private Sub cmd_Annuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_Annuler.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' A click on a recent button confirms straight away, with no need for OK, and sets the same "P
    ''' i" Tag as cmd_Valider_Click.
    ''' </summary>
    Private Sub OptRecents_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        iComWnd = Enu_Fenetre.Nulle

        Dim sender_name As String = sender.name
        Dim Index As Integer = sender_name.IndexOf("-")
        If Index > -1 Then iPrevious = CInt(sender_name.Substring(Index + 1))
        Me.Tag = "P " & CStr(iPrevious)
        Me.Close()
    End Sub

    Private Sub OptRecentsChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' This event fires for the button being unchecked as well. When no recent button is
        ' checked, for example after another handler cleared them, the method exits so that Start
        ' is not overwritten.
        If Not IsPreviousSelected() Then Exit Sub

        Start = Enu_Start.PreviousProject

        Dim sender_name As String = sender.name
        Dim Index As Integer = sender_name.IndexOf("-")
        If Index > -1 Then iPrevious = CInt(sender_name.Substring(Index + 1))

        ' Unchecking these raises opt_Nouveau_CheckedChanged, which exits because both are now
        ' false.
        opt_Bridge.Checked = False
        opt_Building.Checked = False


        For i As Integer = 0 To NTAB
            TabOpt_Previous(i).ForeColor = ColorRecentUnSelected
            TabOpt_Previous(i).Font = MyFontUnSelected
        Next i
        opt_Building.ForeColor = ColorBuildingUnSelected
        opt_Bridge.ForeColor = ColorBridgeUnSelected

        sender.forecolor = ColorSelected
        sender.font = MyFontSelected

        opt_Open.Font = MyFontUnSelected
        opt_Open.ForeColor = ColorRecentUnSelected
        opt_Open.Checked = False


        grp_OuvrirProjet.ForeColor = ColorRecentUnSelected
        grp_NouveauProjet.ForeColor = ColorRecentUnSelected
        grp_ProjetsRecents.ForeColor = ColorSelected

    End Sub

    ''' <summary>
    ''' Scans the buttons in order and stops at the first one that is checked; it returns False when
    ''' none is checked.
    ''' </summary>
    Private Function IsPreviousSelected() As Boolean
        Dim i As Integer
        IsPreviousSelected = False
        i = 0
        While i <= NTAB And Not IsPreviousSelected
            IsPreviousSelected = TabOpt_Previous(i).Checked
            If Not IsPreviousSelected Then i = i + 1
        End While
    End Function

    Private Sub opt_Nouveau_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt_Building.CheckedChanged, opt_Bridge.CheckedChanged
        ' Exits on the uncheck events raised by the other handlers, so they cannot switch Start
        ' back to NewProject.
        If Not (opt_Bridge.Checked Or opt_Building.Checked) Then Exit Sub
        Start = Enu_Start.NewProject

        For i As Integer = 0 To NTAB
            TabOpt_Previous(i).Checked = False
            TabOpt_Previous(i).Font = MyFontUnSelected
            TabOpt_Previous(i).ForeColor = ColorRecentUnSelected
        Next i

        opt_Building.ForeColor = ColorBuildingUnSelected
        opt_Bridge.ForeColor = ColorBridgeUnSelected
        opt_Open.Font = MyFontUnSelected
        opt_Open.ForeColor = ColorRecentUnSelected
        ' Raises opt_Open_CheckedChanged, which returns at once because the option is now
        ' unchecked.
        opt_Open.Checked = False

        sender.forecolor = ColorSelected
        grp_NouveauProjet.ForeColor = ColorSelected

        grp_ProjetsRecents.ForeColor = ColorRecentUnSelected
        grp_OuvrirProjet.ForeColor = ColorRecentUnSelected


    End Sub

    Private Sub opt_Open_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt_Open.CheckedChanged
        If Not (opt_Open.Checked) Then Exit Sub

        OpenFileDialogMain.InitialDirectory = RepLogiciel.WorkData
        OpenFileDialogMain.Filter = "Files (*.ame)|*.ame"
        OpenFileDialogMain.FileName = ""
        ' When the dialog is cancelled, FileName stays empty, so the option is unchecked again;
        ' that raises this handler once more, and it exits at the guard.
        OpenFileDialogMain.ShowDialog()
        If Not (OpenFileDialogMain.FileName = "") Then
            ' Start is set before UnSelectEveryThing. The handlers it triggers all exit on their
            ' guards, so OpenProject is kept.
            Start = Enu_Start.OpenProject
            grp_NouveauProjet.ForeColor = ColorRecentUnSelected
            grp_ProjetsRecents.ForeColor = ColorRecentUnSelected
            grp_OuvrirProjet.ForeColor = ColorSelected

            UnSelectEveryThing()
            opt_Open.Font = MyFontSelected
            opt_Open.ForeColor = ColorSelected
            ' Stores the chosen path in the shared FichierDefaut; the Tag "O" only tells the
            ' caller to use it.
            FichierDefaut = OpenFileDialogMain.FileName

            opt_Open.Text = strOpenFile & " : " & GetFileString(OpenFileDialogMain.FileName, MyFontSelected)
        Else
            opt_Open.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Clears the recent and new-project choices; the CheckedChanged events this raises all end at
    ''' their early exits.
    ''' </summary>
    Private Sub UnSelectEveryThing()
        For i As Integer = 0 To NTAB
            TabOpt_Previous(i).ForeColor = ColorRecentUnSelected
            TabOpt_Previous(i).Font = MyFontUnSelected
            TabOpt_Previous(i).Checked = False
        Next i
        opt_Bridge.Checked = False
        opt_Building.Checked = False
        opt_Building.ForeColor = ColorBuildingUnSelected
        opt_Bridge.ForeColor = ColorBridgeUnSelected
    End Sub

    ''' <summary>
    ''' Shortens the path by collapsing more and more leading folders into "..." until it fits after
    ''' the caption prefix. For example, "C:\a\b\c\f.ame" becomes "C:\...\b\c\f.ame", then
    ''' "C:\...\c\f.ame", then "C:\...\f.ame". When no separator is left, the last form is returned
    ''' even if it is still too wide.
    ''' </summary>
    Private Function GetFileString(ByVal FileName As String, ByVal MyFont As Font) As String
        'Rend une fichier sous la forme C:\...\truc_1.ame en fonction de la taille de la fenetre attribuée
        Dim temp As String
        Dim i1 As Integer
        Dim rslt As Integer
        Dim SzX_Target As Single
        Dim DC As System.Drawing.Graphics = opt_Open.CreateGraphics()

        'Affiche sur une ligne
        Dim SzX_Control As Single = opt_Open.ClientRectangle.Width
        Dim szX_Str As Single = DC.MeasureString(strOpenFile & " : ", MyFont).Width()
        SzX_Target = SzX_Control - szX_Str
        temp = FileName
        Dim defSeparateur As String = "\"
        ' The drive part before the first separator is always kept, and i1 moves forward to each
        ' later separator.
        rslt = temp.IndexOf(defSeparateur)
        i1 = rslt

        SzX_Control = DC.MeasureString(temp, MyFont).Width()

        While SzX_Control > SzX_Target 'cf old codes dans Cls_UCprojet
            Dim iNext As Integer = FileName.IndexOf(defSeparateur, i1 + 1)
            If iNext < 0 Then Exit While
            i1 = iNext
            temp = FileName.Substring(0, rslt) & defSeparateur & "..." & defSeparateur & FileName.Substring(i1 + 1)
            SzX_Control = DC.MeasureString(temp, MyFont).Width()
        End While

        ' The Graphics object from CreateGraphics is disposed here once all measuring is done.
        DC.Dispose()
        Return temp
    End Function

    
End Class
