''' <summary>
''' Settings dialog: it shows translated captions, lists the available interface and note languages,
''' and presents the current settings for editing. When it loads it gets the language, loads the
''' captions and then fills the controls. The lBuild flag stops the language list handler from
''' reloading captions while the controls are being filled. The chosen working folder stays in
''' RepTravail until OK is clicked. On OK, each edited value is compared with the global setting,
''' then written back, and the INI file is regenerated once if anything differed. Holding Ctrl while
''' clicking OK opens the expert mode dialog instead.
''' </summary>
Public Class Frm_Configuration
    '=======================================================================================
    'Variables Locales
    Private Bloc As Dictionary(Of String, String) = New Dictionary(Of String, String)
    ''' <summary>
    ''' Display names of interface languages found by RechercheLangue. The code treats it as
    ''' parallel to tabAbbrege: the position of a name in lst_Langue picks the abbreviation at the
    ''' same position.
    ''' </summary>
    Private tabLangue As List(Of String) = New List(Of String)
    Private tabAbbrege As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Same parallel pair as tabLangue/tabAbbrege, but for note languages, which are found from
    ''' files whose root name ends in "_NDC".
    ''' </summary>
    Private tabLangueNDC As List(Of String) = New List(Of String)
    Private tabAbbregeNDC As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Source handed to cls_LinesOfFile when captions load. It starts as FileLogiciel.Langue and is
    ''' replaced by a built .LNG path when the user picks another interface language.
    ''' </summary>
    Private MyLangue As String
    ''' <summary>
    ''' True while InitialiseFenetre fills the lists, so that setting SelectedIndex does not trigger
    ''' a caption reload through lst_Langue_SelectedIndexChanged.
    ''' </summary>
    Private lBuild As Boolean
    ''' <summary>
    ''' Description text for the folder dialog. It is built from the FOLDER caption with " :"
    ''' appended.
    ''' </summary>
    Private strFolder As String
    ''' <summary>
    ''' Working folder the user has picked but not yet committed. The global working folder settings
    ''' only change when OK is clicked.
    ''' </summary>
    Private RepTravail As String
    ''' <summary>
    ''' Expert flag as it was when the window opened. OK compares against it so that a change made
    ''' through the Ctrl+OK expert dialog still causes the INI file to be rewritten.
    ''' </summary>
    Private OldlExpert As Boolean
    ''' <summary>
    ''' Gray pen for the border of the three folder display boxes. It is created once in
    ''' InitialiseFenetre and reused on every paint.
    ''' </summary>
    Private MyPenBord As Pen
    '=======================================================================================
    'Sub principale
    Private Sub Frm_Configuration_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '---------------------------------------------------------------------------------------------
        InitialiseLocalLangue()
        '---------------------------------------------------------------------------------------------
        GestionLangue()
        '---------------------------------------------------------------------------------------------
        InitialiseFenetre()
        '---------------------------------------------------------------------------------------------
    End Sub
    ''' <summary>
    ''' Takes the language source from the global file settings before the first caption load.
    ''' </summary>
    Private Sub InitialiseLocalLangue()
        '---------------------------------------------------------------------------------------------
        MyLangue = FileLogiciel.Langue
    End Sub
    ''' <summary>
    ''' Reads the #FRMCONFIGURATION block of the current language source into Bloc, then copies each
    ''' keyed caption onto its control. It is called at load time and again each time the interface
    ''' language list changes, which gives a live preview.
    ''' </summary>
    Private Sub GestionLangue()
        '---------------------------------------------------------------------------------------------
        Dim MyFileLang As cls_LinesOfFile = New cls_LinesOfFile(MyLangue, "#FRMCONFIGURATION")
        '---------------------------------------------------------------------------------------------
        MyFileLang.CreationBloc(Bloc)
        '---------------------------------------------------------------------------------------------
        Try
            ' Captions are assigned in order. If a key is missing, the lookup throws and every
            ' caption after it keeps its previous text.
            Me.Text = Bloc("TITLE")
            cmd_Valider.Text = Bloc("OK")
            cmd_Annuler.Text = Bloc("CANCEL")
            TabGeneral.Text = Bloc("TABGENERAL")
            TabLangage.Text = Bloc("TABLANGUE")
            grp_LangueGUI.Text = Bloc("LANGUEGUI")
            grp_LangueNdC.Text = Bloc("LANGUENDC")
            grp_Identification.Text = Bloc("GRPIDENT")
            etq_Firm.Text = Bloc("FIRM")
            etq_UserName.Text = Bloc("USERNAME")
            grp_MAJInternet.Text = Bloc("GRPWEB")
            chk_ControlVersion.Text = Bloc("WEBVERSION")
            chk_ControlFichier.Text = Bloc("WEBFICHIER")
            cmd_CheckUpdates.Text = Bloc("WEBUPDATE")
            etq_Expert.Text = Bloc("MODEEXPERT")
            TabOther.Text = Bloc("TABOTHER")
            grp_DefaultStructure.Text = Bloc("DEFSTRUC")
            opt_Bridge.Text = Bloc("BRIDGE")
            opt_Building.Text = Bloc("BUILDING")
            TabEnvironnement.Text = Bloc("TABDIR")
            grp_RepTravail.Text = Bloc("WREP")
            etq_Configuration.Text = Bloc("REPCONFIG")
            etq_Travail.Text = Bloc("REPWORK")
            etq_Install.Text = Bloc("REPINSTALL")
            ToolTip_etq_Travail.SetToolTip(img_Travail, Bloc("TOOLTIPWDIR"))
            grp_Demarrage.Text = Bloc("AMECORUN")
            chk_AlwaysOpenDemarrage.Text = Bloc("OPENLW")
            strFolder = Bloc("FOLDER") & " :"
        Catch ex As Exception
            ' A failed lookup is reported with the form name and method name rather than stopping
            ' the load.
            GestionErreursDRATATIA(Me.Name, "GestionLangue", "Probleme dans la lecture des champs langue")
        End Try
    End Sub
    ''' <summary>
    ''' Copies the global settings into the controls. Everything between setting lBuild to True and
    ''' back to False runs with the selection handler muted.
    ''' </summary>
    Private Sub InitialiseFenetre()
        '---------------------------------------------------------------------------------------------
        lBuild = True
        '---------------------------------------------------------------------------------------------
        Me.Icon = Frm_Main.Icon
        '---------------------------------------------------------------------------------------------
        chk_ControlFichier.Visible = False
        '---------------------------------------------------------------------------------------------
        MyPenBord = New Pen(Color.Gray)
        '---------------------------------------------------------------------------------------------
        cmd_Annuler.Enabled = iComWnd <> Enu_Fenetre.Initialisation
        '---------------------------------------------------------------------------------------------
        RepTravail = RepLogiciel.WorkDataDefault
        '---------------------------------------------------------------------------------------------
        OldlExpert = InfoLogiciel.lExpert
        '---------------------------------------------------------------------------------------------
        img_Expert.Visible = InfoLogiciel.lExpert
        ' The expert indicator image and label are shown only while expert mode is on.
        etq_Expert.Visible = InfoLogiciel.lExpert
        '---------------------------------------------------------------------------------------------
        RechercheLangue(RepLogiciel.Config, InfoLogiciel.Racine, tabLangue, tabAbbrege)
        '---------------------------------------------------------------------------------------------
        lst_Langue.Items.Clear()
        '---------------------------------------------------------------------------------------------
        Dim i As Integer
        ' Holds the index in tabAbbrege that matches the current language. It stays -1 when
        ' nothing matches, and SelectedIndex -1 then leaves the list with no selection.
        Dim scanAbre As Integer
        '---------------------------------------------------------------------------------------------
        For i = 0 To tabLangue.Count - 1
            lst_Langue.Items.Add(tabLangue(i))
        Next
        ' The search below ends at the first match or at the end of the list.
        scanAbre = -1
        i = 0
        '---------------------------------------------------------------------------------------------
        While (scanAbre = -1) And (i < tabAbbrege.Count)
            ' i is incremented before the test, so i - 1 is the index being examined. For example,
            ' with abbreviations {"FR","EN"} and language "EN", the loop reaches i = 2, sets
            ' scanAbre = 1 and stops.
            i = i + 1
            If InfoLogiciel.Langue = tabAbbrege(i - 1) Then scanAbre = i - 1
        End While
        '---------------------------------------------------------------------------------------------
        lst_Langue.SelectedIndex = scanAbre
        ' Selection is set while lBuild is still True, so captions are not reloaded here.
        lst_Langue.Refresh()
        '---------------------------------------------------------------------------------------------
        RechercheLangue(RepLogiciel.Config, InfoLogiciel.Racine & "_NDC", tabLangueNDC, tabAbbregeNDC)
        '---------------------------------------------------------------------------------------------
        lst_LangueNDC.Items.Clear()
        '---------------------------------------------------------------------------------------------
        For i = 0 To tabLangueNDC.Count - 1
            ' Note language names go into their own list in the order RechercheLangue returned
            ' them, which keeps them aligned with tabAbbregeNDC.
            lst_LangueNDC.Items.Add(tabLangueNDC(i))
        Next
        '---------------------------------------------------------------------------------------------
        i = 0
        scanAbre = -1
        '---------------------------------------------------------------------------------------------
        While (scanAbre = -1) And (i < tabAbbregeNDC.Count)
            i = i + 1
            ' Same first-match search as for the interface language, here matched against the note
            ' language setting.
            If InfoLogiciel.LangueNote = tabAbbregeNDC(i - 1) Then scanAbre = i - 1
        End While
        '---------------------------------------------------------------------------------------------
        lst_LangueNDC.SelectedIndex = scanAbre
        lst_LangueNDC.Refresh()
        '---------------------------------------------------------------------------------------------
        chk_ControlFichier.Checked = lControlWebFichier
        '---------------------------------------------------------------------------------------------
        chk_ControlVersion.Checked = lControlWebVersion
        '---------------------------------------------------------------------------------------------
        txt_Firm.Text = InfoLogiciel.Societe
        txt_UserName.Text = InfoLogiciel.User
        '---------------------------------------------------------------------------------------------
        Select Case DefaultTypeStructure
            ' If DefaultTypeStructure is neither Bridge nor Building, neither option is checked.
            Case Enu_TypeStructure.Bridge
                opt_Bridge.Checked = True
            Case Enu_TypeStructure.Building
                opt_Building.Checked = True
        End Select
        '---------------------------------------------------------------------------------------------
        chk_AlwaysOpenDemarrage.Checked = InfoLogiciel.lDemarreChoix
        ' From here on, user changes to lst_Langue reload the captions.
        lBuild = False
        '---------------------------------------------------------------------------------------------
    End Sub
    ''' <summary>
    ''' With Ctrl held, this opens the expert mode dialog, refreshes the expert indicators here and
    ''' in the main window, and leaves this window open. Otherwise it commits every field and closes
    ''' the window.
    ''' </summary>
    Private Sub cmd_Valider_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_Valider.Click
        '---------------------------------------------------------------------------------------------
        If My.Computer.Keyboard.CtrlKeyDown Then
            '-----------------------------------------------------------------------------------------
            Frm_ModeExpert.ShowDialog()
            '-----------------------------------------------------------------------------------------
            Frm_ModeExpert.Dispose()
            '-----------------------------------------------------------------------------------------
            img_Expert.Visible = InfoLogiciel.lExpert
            etq_Expert.Visible = InfoLogiciel.lExpert
            '-----------------------------------------------------------------------------------------
            Frm_Main.InitialiseModeExpert()
            Frm_Main.Invalidate()
            '-----------------------------------------------------------------------------------------
        Else
            '-----------------------------------------------------------------------------------------
            Dim lb As Boolean
            ' Set to True as soon as any committed value differs from the global value before it,
            ' so the INI file is regenerated at most once.
            Dim l As Boolean
            Dim lChoixLangueGUI As Boolean
            Dim sNewLangue As String
            Dim TypeStruc As Enu_TypeStructure
            '-----------------------------------------------------------------------------------------
            l = False
            lChoixLangueGUI = False
            '-----------------------------------------------------------------------------------------
            If InfoLogiciel.lExpert <> OldlExpert Then l = True
            '-----------------------------------------------------------------------------------------
            lb = chk_ControlVersion.Checked
            If lb <> lControlWebVersion Then l = True
            lControlWebVersion = lb
            '-----------------------------------------------------------------------------------------
            lb = chk_ControlFichier.Checked
            If lb <> lControlWebFichier Then l = True
            lControlWebFichier = lb
            '-----------------------------------------------------------------------------------------
            lb = chk_AlwaysOpenDemarrage.Checked
            If lb <> InfoLogiciel.lDemarreChoix Then l = True
            InfoLogiciel.lDemarreChoix = lb
            '-----------------------------------------------------------------------------------------
            sNewLangue = txt_UserName.Text
            If InfoLogiciel.User <> sNewLangue Then l = True
            InfoLogiciel.User = sNewLangue
            '-----------------------------------------------------------------------------------------
            sNewLangue = txt_Firm.Text
            If InfoLogiciel.Societe <> sNewLangue Then l = True
            InfoLogiciel.Societe = sNewLangue
            '-----------------------------------------------------------------------------------------
            If lst_Langue.Items.IndexOf(lst_Langue.Text) < 0 Then sNewLangue = InfoLogiciel.Langue Else sNewLangue = tabAbbrege(lst_Langue.Items.IndexOf(lst_Langue.Text))
            If InfoLogiciel.Langue <> sNewLangue Then
                '-------------------------------------------------------------------------------------
                lChoixLangueGUI = True
                l = True
                ' The main window's Tag is also given the new language code.
                InfoLogiciel.Langue = sNewLangue
                '-------------------------------------------------------------------------------------
                Frm_Main.Tag = InfoLogiciel.Langue
            End If
            '-----------------------------------------------------------------------------------------
            If lst_LangueNDC.Items.IndexOf(lst_LangueNDC.Text) < 0 Then sNewLangue = InfoLogiciel.LangueNote Else sNewLangue = tabAbbregeNDC(lst_LangueNDC.Items.IndexOf(lst_LangueNDC.Text))
            If InfoLogiciel.LangueNote <> sNewLangue Then
                l = True
                InfoLogiciel.LangueNote = sNewLangue
            End If
            '-----------------------------------------------------------------------------------------
            If RepTravail <> RepLogiciel.WorkData Then l = True
            RepLogiciel.WorkDataDefault = RepTravail
            RepLogiciel.WorkData = RepTravail
            '-----------------------------------------------------------------------------------------
            TypeStruc = DefaultTypeStructure
            ' Any state other than Building checked, including neither option checked, stores
            ' Bridge.
            If opt_Building.Checked Then
                DefaultTypeStructure = Enu_TypeStructure.Building
            Else
                DefaultTypeStructure = Enu_TypeStructure.Bridge
            End If
            '-----------------------------------------------------------------------------------------
            If TypeStruc <> DefaultTypeStructure Then l = True
            '-----------------------------------------------------------------------------------------
            If l Then GenereFichierINI(FileLogiciel.INI)
            '-----------------------------------------------------------------------------------------
            Me.Close()
            '-----------------------------------------------------------------------------------------
        End If
        '-------------------------------------------------------------------------------------
    End Sub
    ''' <summary>
    ''' Previews the selected interface language on this window only. It rebuilds the source as
    ''' config folder, "\", root name, "_", abbreviation and ".LNG". For example, folder "Cfg", root
    ''' "APP" and abbreviation "EN" give "Cfg\APP_EN.LNG". The global language changes only on OK.
    ''' </summary>
    Private Sub lst_Langue_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lst_Langue.SelectedIndexChanged
        '---------------------------------------------------------------------------------------------
        If lBuild Then Exit Sub
        '---------------------------------------------------------------------------------------------
        MyLangue = RepLogiciel.Config & "\" & InfoLogiciel.Racine & "_" & tabAbbrege(lst_Langue.Items.IndexOf(lst_Langue.Text)) & ".LNG"
        GestionLangue()
        '---------------------------------------------------------------------------------------------
    End Sub
    ''' <summary>
    ''' Sets the shared window mode to Nulle before opening the update dialog modally, then disposes
    ''' the dialog.
    ''' </summary>
    Private Sub cmd_CheckUpdates_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_CheckUpdates.Click
        '---------------------------------------------------------------------------------------------
        iComWnd = Enu_Fenetre.Nulle
        Frm_UpDate.ShowDialog()
        Frm_UpDate.Dispose()
        '---------------------------------------------------------------------------------------------
    End Sub
    ''' <summary>
    ''' Draws a folder path into a box: a background, a one-pixel gray border and then the path
    ''' text. If the path is too wide, the folders after the first separator are replaced by "..."
    ''' one at a time until the text fits or no separator is left.
    ''' </summary>
    Private Sub AfficheRepertoire(ByVal Repertoire As String, ByVal MyGr As Graphics, ByVal sWI As Single, ByVal sHI As Single, ByVal lModifiable As Boolean)
        '---------------------------------------------------------------------------------------------
        Dim Scan As Integer
        Dim NewScan As Integer
        Dim Longueur As Single
        Dim Sep As String
        Dim mybrush As SolidBrush
        Dim myNewRep As String
        '---------------------------------------------------------------------------------------------
        Dim MyFont As Font = New Font(txt_UserName.Font, FontStyle.Regular)
        '---------------------------------------------------------------------------------------------
        Sep = "\"
        '---------------------------------------------------------------------------------------------
        If Not lModifiable Then
            ' Boxes that cannot be edited get the ClrReadOnly background. The editable box is
            ' white.
            mybrush = New SolidBrush(ClrReadOnly)
        Else
            mybrush = New SolidBrush(Color.White)
        End If
        '---------------------------------------------------------------------------------------------
        MyGr.FillRectangle(mybrush, 0.0!, 0.0!, sWI, sHI)
        mybrush.Dispose()
        '---------------------------------------------------------------------------------------------
        MyGr.DrawLine(MyPenBord, 0.0!, 0.0!, 0.0!, sHI)
        MyGr.DrawLine(MyPenBord, 0.0!, sHI - 1.0!, sWI, sHI - 1.0!)
        MyGr.DrawLine(MyPenBord, 0.0!, 0.0!, sWI, 0.0!)
        MyGr.DrawLine(MyPenBord, sWI - 1.0!, 0.0!, sWI - 1.0!, sHI - 1.0!)
        '---------------------------------------------------------------------------------------------
        myNewRep = Repertoire
        ' The text starts 2 pixels in, and the usable width leaves 2 pixels on each side.
        Dim x As Single = 2.0!
        Dim L As Single = sWI - 4.0!
        ' The text is centred vertically using the height of the separator glyph in this font.
        Dim y As Single = (sHI - MyGr.MeasureString(Sep, MyFont).Height) / 2.0!
        '---------------------------------------------------------------------------------------------
        Scan = myNewRep.IndexOf(Sep)
        NewScan = Scan
        Longueur = MyGr.MeasureString(myNewRep, MyFont).Width
        '---------------------------------------------------------------------------------------------
        While Longueur > L
            '-----------------------------------------------------------------------------------------
            NewScan = Repertoire.IndexOf(Sep, NewScan + 1)
            ' When no further separator exists, the last shortened form is drawn even if it is
            ' still wider than the box.
            If NewScan < 0 Then Exit While
            ' For "C:\A\B\C\D": Scan = 2, and NewScan takes the values 4, 6 and 8. This gives
            ' "C:\...\B\C\D", then "C:\...\C\D", then "C:\...\D". The loop stops once the text
            ' fits or no separator is left.
            myNewRep = Repertoire.Substring(0, Scan) & Sep & "..." & Sep & Repertoire.Substring(NewScan + 1)
            Longueur = MyGr.MeasureString(myNewRep, MyFont).Width
            '-----------------------------------------------------------------------------------------
        End While
        '---------------------------------------------------------------------------------------------
        MyGr.DrawString(myNewRep, MyFont, Brushes.Black, x, y)
        '---------------------------------------------------------------------------------------------
        MyFont.Dispose()
        '---------------------------------------------------------------------------------------------
    End Sub
    ''' <summary>
    ''' The configuration folder is shown with the read-only background.
    ''' </summary>
    Private Sub img_Configuration_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles img_Configuration.Paint
        '---------------------------------------------------------------------------------------------
        AfficheRepertoire(RepLogiciel.Config, e.Graphics, img_Configuration.ClientRectangle.Width, img_Configuration.ClientRectangle.Height, False)
        '---------------------------------------------------------------------------------------------
    End Sub
    ''' <summary>
    ''' The pending working folder is shown with the editable background and is repainted after each
    ''' pick.
    ''' </summary>
    Private Sub img_Travail_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles img_Travail.Paint
        '---------------------------------------------------------------------------------------------
        AfficheRepertoire(RepTravail, e.Graphics, img_Configuration.ClientRectangle.Width, img_Configuration.ClientRectangle.Height, True)
        '---------------------------------------------------------------------------------------------
    End Sub
    ''' <summary>
    ''' The installation folder is shown with the read-only background.
    ''' </summary>
    Private Sub img_Install_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles img_Install.Paint
        '---------------------------------------------------------------------------------------------
        AfficheRepertoire(RepLogiciel.Installation, e.Graphics, img_Configuration.ClientRectangle.Width, img_Configuration.ClientRectangle.Height, False)
        '---------------------------------------------------------------------------------------------
    End Sub
    ''' <summary>
    ''' Opens the folder picker at the committed working folder, not the pending one. The folder is
    ''' created if it is missing, then kept in RepTravail and shown; it is saved globally only by
    ''' OK.
    ''' </summary>
    Private Sub img_Travail_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles img_Travail.Click
        '---------------------------------------------------------------------------------------------
        FolderDialog.SelectedPath = RepLogiciel.WorkData
        FolderDialog.ShowNewFolderButton = True
        FolderDialog.Description = strFolder
        FolderDialog.ShowDialog()
        '---------------------------------------------------------------------------------------------
        If FolderDialog.SelectedPath <> "" Then
            '-----------------------------------------------------------------------------------------
            If Not System.IO.Directory.Exists(FolderDialog.SelectedPath) Then
                System.IO.Directory.CreateDirectory(FolderDialog.SelectedPath)
            End If
            '-----------------------------------------------------------------------------------------
            RepTravail = FolderDialog.SelectedPath
            img_Travail.Invalidate()
            '-----------------------------------------------------------------------------------------
        End If
        '---------------------------------------------------------------------------------------------
    End Sub
End Class
