''' <summary>
''' Shows a read-only grid of monthly location values from
''' Mod_Declarations.tabStructures(0).UsePhase.Data.Location, with captions taken from the Bloc
''' dictionary. The constructor stores layout sizes, builds twelve columns of twelve TextBoxes in
''' Pan_LocationVariables2 and fills them with formatted numbers, in that order, because the fill
''' step finds each cell by its name. The Load handler lays out the panels, computes the minimum
''' panel width LargeurMini, and writes the captions and month headers. Resize keeps the close
''' button under the panel and rescales the horizontal scroll bar, whose value slides Pan_Location
''' left. Paint draws the panel frame titled with strLocation, which Load sets.
''' </summary>
Public Class Frm_Location

#Region " Dimensions "

#Region " Constantes "
    ''' <summary>
    ''' Vertical gap above the sub-panels and between Pan_Location and the close button; the
    ''' constructor replaces the 27 with its argument.
    ''' </summary>
    Private TOPSOLUTION As Integer = 27
    Private Dim DECPANUNITS As Integer
    Private Dim ESPPANELS As Integer
    Private Dim WPANVARIABLESMONTH As Integer
    Private Dim WPANLABEL As Integer
    ''' <summary>
    ''' Outer margin around Pan_Location and the scroll bar in every layout calculation.
    ''' </summary>
    Private Dim BORDM As Integer
#End Region

    ''' <summary>
    ''' Caption strings looked up by code key; every lookup uses the indexer, so a missing key
    ''' raises KeyNotFoundException.
    ''' </summary>
    Private Bloc As Dictionary(Of String, String)

    ''' <summary>
    ''' Width Pan_Location needs to show all sub-panels; it is set in Load and compared with the
    ''' client width in Resize to decide whether the scroll bar is shown.
    ''' </summary>
    Private LargeurMini As Integer
    ''' <summary>
    ''' Title passed to DrawCadrePanel on each paint; it stays Nothing until Load runs.
    ''' </summary>
    Private strLocation As String


#End Region

#Region " Methodes "

#Region " Btn_close_Click "
    ''' <summary>
    ''' Bound to Btn_close through the Handles clause, whatever the method is called.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_close.Click
        Close()
    End Sub
#End Region

#Region " New "
    Public Sub New(ByVal Val_DECPANUNITS As Integer, _
                   ByVal Val_WPANVARIABLESMONTH As Integer, _
                   ByVal Val_ESPPANELS As Integer, _
                   ByVal Val_WPANLABEL As Integer, _
                   ByVal Val_TOPSOLUTION As Integer, _
                   ByVal Val_BORDM As Integer, _
                   ByVal Val_Bloc As Dictionary(Of String, String))

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        DECPANUNITS = Val_DECPANUNITS
        WPANVARIABLESMONTH = Val_WPANVARIABLESMONTH
        ESPPANELS = Val_ESPPANELS
        ' The label panel width is fixed at 240 and the margin at 0 here, and Load's layout uses
        ' these values, so Pan_Location starts at the client origin.
        WPANLABEL = 240
        TOPSOLUTION = Val_TOPSOLUTION
        BORDM = 0
        ' Bloc is kept for Load; the two calls that follow must stay in this order, since the fill
        ' step locates each value by parsing the names of the TextBoxes the create step adds.
        Bloc = Val_Bloc
        ' Creation
        CreateLocationVariables()
        ' Affichage
        AfficheTableLocationData()
    End Sub
#End Region

#Region " Frm_LocationLoad"
    Private Sub Frm_Location_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Icon = Frm_Main.Icon
        Me.BackColor = Mod_Style.ClrBackG

        Pan_Location.BorderStyle = BorderStyle.Fixed3D
        Pan_Location.BackColor = Mod_Style.ClrBackPanel

        Pan_Location.Left = BORDM
        Pan_Location.Top = BORDM
        ' Panel height leaves room for the gap and the button: client height 400, BORDM 0, button
        ' 23 and TOPSOLUTION 27 give 400 - 0 - 0 - 23 - 27 = 350, and the button top below becomes
        ' 0 + 350 + 27 = 377, so its bottom meets the client edge.
        Pan_Location.Height = Me.ClientRectangle.Height - BORDM - Pan_Location.Top - Btn_close.Height - TOPSOLUTION


        ' Right-aligns the button with an ESPPANELS gap from the client edge.
        Btn_close.Left = Me.ClientRectangle.Right - Btn_close.Width - ESPPANELS
        Btn_close.Top = Pan_Location.Top + Pan_Location.Height + TOPSOLUTION

        Dim posPanLocLabel = 2 * ESPPANELS

        ' Panel Location Label
        Pan_LocationLabel2.Left = posPanLocLabel
        Pan_LocationLabel2.Width = WPANLABEL

        ' Panel location variables
        Pan_LocationVariables2.Left = Pan_LocationLabel2.Left + Pan_LocationLabel2.Width
        ' Fits twelve columns of width WPANVARIABLESMONTH spaced one pixel apart plus an ESPPANELS
        ' gap on each side: with 40 and 5 that is 12 * 41 + 10 = 502, matching the x offsets used
        ' in CreateLocationVariables.
        Pan_LocationVariables2.Width = 12 * (WPANVARIABLESMONTH + 1) + 2 * ESPPANELS

        ' Panel Location unit 
        Pan_LocationUnit.Left = Pan_LocationVariables2.Left + Pan_LocationVariables2.Width

        ' The three sub-panels share this top, so they all start TOPSOLUTION below the top of
        ' Pan_Location.
        Dim panLoc As Double = TOPSOLUTION

        ' Largeur minimale du panel Location
        LargeurMini = Pan_LocationUnit.Right + 2 * ESPPANELS

        ' LargeurMini is the unit panel's right edge plus two ESPPANELS; Pan_Location takes
        ' exactly that width, and the scroll bar appears only when it exceeds the client width
        ' minus both margins.
        Pan_Location.Width = LargeurMini

        HScrollBar1.Left = BORDM
        ' The scroll bar sits directly below Pan_Location and spans the client width between the
        ' margins.
        HScrollBar1.Top = Pan_Location.Bottom
        HScrollBar1.Width = Me.ClientRectangle.Width - 2 * BORDM

        If LargeurMini > Me.ClientRectangle.Width - 2 * BORDM Then
            HScrollBar1.Visible = True
        Else
            HScrollBar1.Visible = False
        End If

        Pan_LocationLabel2.Top = CInt(panLoc)

        Pan_LocationVariables2.Top = CInt(panLoc)

        Pan_LocationUnit.Top = CInt(panLoc)

        ' Table Location Data
        Me.Text = Bloc("ETQLOCATIONDATA")

        ' Panel Location Label
        ' Variables location days of month
        etq_month.Text = Bloc("ETQMONTH")

        ' Variables location month
        Dim ctl As Control
        ' Each child is cast to TextBox, so the loop relies on the panel holding only TextBoxes;
        ' only the twelve header cells named Txt_MonthN match, and the data cells keep the numbers
        ' written in the constructor.
        For Each ctl In Pan_LocationVariables2.Controls
            Dim Ctl_se = CType(ctl, System.Windows.Forms.TextBox)
            Dim CName = Ctl_se.Name.ToString
            Select Case CName
                Case "Txt_Month1"
                    Ctl_se.Text = Bloc("TXTJAN")
                Case "Txt_Month2"
                    Ctl_se.Text = Bloc("TXTFEB")
                Case "Txt_Month3"
                    Ctl_se.Text = Bloc("TXTMAR")
                Case "Txt_Month4"
                    Ctl_se.Text = Bloc("TXTAPR")
                Case "Txt_Month5"
                    Ctl_se.Text = Bloc("TXTMAY")
                Case "Txt_Month6"
                    Ctl_se.Text = Bloc("TXTJUN")
                Case "Txt_Month7"
                    Ctl_se.Text = Bloc("TXTJUL")
                Case "Txt_Month8"
                    Ctl_se.Text = Bloc("TXTAUG")
                Case "Txt_Month9"
                    Ctl_se.Text = Bloc("TXTSEP")
                Case "Txt_Month10"
                    Ctl_se.Text = Bloc("TXTOCT")
                Case "Txt_Month11"
                    Ctl_se.Text = Bloc("TXTNOV")
                Case "Txt_Month12"
                    Ctl_se.Text = Bloc("TXTDEC")
            End Select
        Next

        etq_Theta_ext.Text = Bloc("ETQTHETAEXT")
        etq_IsolkN.Text = Bloc("ETQISOLKN")
        etq_IsolkE.Text = Bloc("ETQISOLKE")
        etq_IsolkS.Text = Bloc("ETQISOLKS")
        etq_IsolkW.Text = Bloc("ETQISOLKW")
        etq_Isolkroof.Text = Bloc("ETQISOLKROOF")
        etq_fH_shut.Text = Bloc("ETQFHSHUT")
        etq_fsh_withN.Text = Bloc("ETQFSHN")
        etq_fsh_withE.Text = Bloc("ETQFSHE")
        etq_fsh_withS.Text = Bloc("ETQFSHS")
        etq_fsh_withW.Text = Bloc("ETQFSHW")
        Btn_close.Text = Bloc("ETQCLOSE")
        ' Stored for the Paint handler, which draws it as the frame title.
        strLocation = Bloc("ETQLOCATIONDATA")
    End Sub
#End Region

#Region " Paint du Contrôle "
    Private Sub Pan_Location_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Pan_Location.Paint
        ' The frame is drawn at the panel's current client size on every paint, which is why
        ' Resize invalidates the panel.
        Mod_Style.DrawCadrePanel(e.Graphics, _
                                 Me.Pan_Location.ClientRectangle.Width, _
                                 Me.Pan_Location.ClientRectangle.Height, _
                                 Mod_Style.ClrBordPanel, _
                                 strLocation, _
                                 Btn_close.Font.Name)
    End Sub
#End Region

#Region "RedimForm"

    Private Sub Frm_Location_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Repeats Load's height and button placement so the button stays TOPSOLUTION below the
        ' panel bottom at any form size.
        Pan_Location.Height = Me.ClientRectangle.Height - BORDM - Pan_Location.Top - Btn_close.Height - TOPSOLUTION
        Btn_close.Left = Me.ClientRectangle.Right - Btn_close.Width - ESPPANELS
        Btn_close.Top = Pan_Location.Top + Pan_Location.Height + TOPSOLUTION

        HScrollBar1.Width = Me.ClientRectangle.Width - 2 * BORDM
        HScrollBar1.Top = Pan_Location.Bottom


        If LargeurMini > Me.ClientRectangle.Width - 2 * BORDM Then
            ' Old scrollable range, read before Maximum changes so the current position can be
            ' rescaled proportionally.
            Dim posi = HScrollBar1.Maximum - HScrollBar1.LargeChange
            HScrollBar1.Visible = True
            ' Sets Maximum so the largest value the user can reach, Maximum - LargeChange + 1, is
            ' about LargeurMini minus the client width, enough to bring the panel's right edge
            ' into view.
            HScrollBar1.Maximum = HScrollBar1.LargeChange - Me.ClientSize.Width + LargeurMini
            ' Keeps the same relative position: old Maximum 110 and LargeChange 10 give posi 100;
            ' with Value 50 and new Maximum 210 the new range is 200, so Value becomes 50 / 100 *
            ' 200 = 100.
            HScrollBar1.Value = CInt(HScrollBar1.Value / posi * (HScrollBar1.Maximum - HScrollBar1.LargeChange))
        Else
            HScrollBar1.Visible = False
            ' Resetting to 0 fires ValueChanged when the value differs, moving the panel back to
            ' Left 0.
            HScrollBar1.Value = 0
        End If

        ' Forces a repaint so the frame is redrawn for the new panel size.
        Pan_Location.Invalidate()

    End Sub

#End Region

#Region " CreateLocationVariable "

    ''' <summary>
    ''' Builds 144 read-only TextBoxes: for month i, a column at x = ESPPANELS + (WPANVARIABLESMONTH
    ''' + 1) * (i - 1), with twelve rows 20 high spaced 23 apart from y = 3, so the last row sits at
    ''' y = 256; with ESPPANELS 5 and width 40, month 12 is at x = 456.
    ''' </summary>
    Private Sub CreateLocationVariables()

        For i As Integer = 1 To 12
            ' Declared inside the loop, so every column restarts at the same y.
            Dim posi As Integer = 3
            Dim LocMonth As New TextBox
            ' The header cell name has no dot, while data cells use prefix.month;
            ' AfficheTableLocationData splits on the dot, so header names match no case and
            ' list(1) is never read for them, and Load matches this exact name to set the month
            ' caption.
            LocMonth.Name = "Txt_Month" & i.ToString
            LocMonth.Text = "Txt_Month" & i.ToString
            LocMonth.BackColor = Mod_Style.ClrReadOnly
            LocMonth.TextAlign = HorizontalAlignment.Center
            LocMonth.Size = New Size(WPANVARIABLESMONTH, 20)
            LocMonth.Location = New System.Drawing.Point(ESPPANELS + (WPANVARIABLESMONTH + 1) * (i - 1), posi)
            LocMonth.ReadOnly = True
            Pan_LocationVariables2.Controls.Add(LocMonth)

            posi += 23
            Dim LocTeta_ext As New TextBox
            ' The text after the dot is the month number that AfficheTableLocationData parses to
            ' index the data arrays, and the prefix must match its Select Case exactly, including
            ' the capital T here.
            LocTeta_ext.Name = "Txt_Theta_ext." & i.ToString
            LocTeta_ext.BackColor = Color.LightGreen
            LocTeta_ext.TextAlign = HorizontalAlignment.Center
            LocTeta_ext.Size = New Size(WPANVARIABLESMONTH, 20)
            LocTeta_ext.Location = New System.Drawing.Point(ESPPANELS + (WPANVARIABLESMONTH + 1) * (i - 1), posi)
            LocTeta_ext.ReadOnly = True
            Pan_LocationVariables2.Controls.Add(LocTeta_ext)

            posi += 23
            Dim LocIsolkN As New TextBox
            ' The N, E, S and W Isolk rows read columns 1 to 4 of Isolk for this month.
            LocIsolkN.Name = "txt_IsolkN." & i.ToString
            LocIsolkN.BackColor = Color.NavajoWhite
            LocIsolkN.TextAlign = HorizontalAlignment.Center
            LocIsolkN.Size = New Size(WPANVARIABLESMONTH, 20)
            LocIsolkN.Location = New System.Drawing.Point(ESPPANELS + (WPANVARIABLESMONTH + 1) * (i - 1), posi)
            LocIsolkN.ReadOnly = True
            Pan_LocationVariables2.Controls.Add(LocIsolkN)

            posi += 23
            Dim LocIsolkE As New TextBox
            LocIsolkE.Name = "txt_IsolkE." & i.ToString
            LocIsolkE.BackColor = Color.NavajoWhite
            LocIsolkE.TextAlign = HorizontalAlignment.Center
            LocIsolkE.Size = New Size(WPANVARIABLESMONTH, 20)
            LocIsolkE.Location = New System.Drawing.Point(ESPPANELS + (WPANVARIABLESMONTH + 1) * (i - 1), posi)
            LocIsolkE.ReadOnly = True
            Pan_LocationVariables2.Controls.Add(LocIsolkE)

            posi += 23
            Dim LocIsolkS As New TextBox
            LocIsolkS.Name = "txt_IsolkS." & i.ToString
            LocIsolkS.BackColor = Color.NavajoWhite
            LocIsolkS.TextAlign = HorizontalAlignment.Center
            LocIsolkS.Size = New Size(WPANVARIABLESMONTH, 20)
            LocIsolkS.Location = New System.Drawing.Point(ESPPANELS + (WPANVARIABLESMONTH + 1) * (i - 1), posi)
            LocIsolkS.ReadOnly = True
            Pan_LocationVariables2.Controls.Add(LocIsolkS)

            posi += 23
            Dim LocIsolkW As New TextBox
            LocIsolkW.Name = "txt_IsolkW." & i.ToString
            LocIsolkW.BackColor = Color.NavajoWhite
            LocIsolkW.TextAlign = HorizontalAlignment.Center
            LocIsolkW.Size = New Size(WPANVARIABLESMONTH, 20)
            LocIsolkW.Location = New System.Drawing.Point(ESPPANELS + (WPANVARIABLESMONTH + 1) * (i - 1), posi)
            LocIsolkW.ReadOnly = True
            Pan_LocationVariables2.Controls.Add(LocIsolkW)

            posi += 23
            Dim LocIsolkroof As New TextBox
            LocIsolkroof.Name = "txt_Isolkroof." & i.ToString
            LocIsolkroof.BackColor = Color.NavajoWhite
            LocIsolkroof.TextAlign = HorizontalAlignment.Center
            LocIsolkroof.Size = New Size(WPANVARIABLESMONTH, 20)
            LocIsolkroof.Location = New System.Drawing.Point(ESPPANELS + (WPANVARIABLESMONTH + 1) * (i - 1), posi)
            LocIsolkroof.ReadOnly = True
            Pan_LocationVariables2.Controls.Add(LocIsolkroof)

            posi += 23
            Dim LocfH_shut As New TextBox
            LocfH_shut.Name = "txt_fH_shut." & i.ToString
            LocfH_shut.BackColor = Mod_Style.ClrReadOnly
            LocfH_shut.TextAlign = HorizontalAlignment.Center
            LocfH_shut.Size = New Size(WPANVARIABLESMONTH, 20)
            LocfH_shut.Location = New System.Drawing.Point(ESPPANELS + (WPANVARIABLESMONTH + 1) * (i - 1), posi)
            LocfH_shut.ReadOnly = True
            Pan_LocationVariables2.Controls.Add(LocfH_shut)

            posi += 23
            Dim Locfsh_withN As New TextBox
            ' Same pattern for fsh_with: N, E, S and W map to second index 1 to 4.
            Locfsh_withN.Name = "txt_fsh_withN." & i.ToString
            Locfsh_withN.BackColor = Color.LightBlue
            Locfsh_withN.TextAlign = HorizontalAlignment.Center
            Locfsh_withN.Size = New Size(WPANVARIABLESMONTH, 20)
            Locfsh_withN.Location = New System.Drawing.Point(ESPPANELS + (WPANVARIABLESMONTH + 1) * (i - 1), posi)
            Locfsh_withN.ReadOnly = True
            Pan_LocationVariables2.Controls.Add(Locfsh_withN)

            posi += 23
            Dim Locfsh_withE As New TextBox
            Locfsh_withE.Name = "txt_fsh_withE." & i.ToString
            Locfsh_withE.BackColor = Color.LightBlue
            Locfsh_withE.TextAlign = HorizontalAlignment.Center
            Locfsh_withE.Size = New Size(WPANVARIABLESMONTH, 20)
            Locfsh_withE.Location = New System.Drawing.Point(ESPPANELS + (WPANVARIABLESMONTH + 1) * (i - 1), posi)
            Locfsh_withE.ReadOnly = True
            Pan_LocationVariables2.Controls.Add(Locfsh_withE)

            posi += 23
            Dim Locfsh_withS As New TextBox
            Locfsh_withS.Name = "txt_fsh_withS." & i.ToString
            Locfsh_withS.BackColor = Color.LightBlue
            Locfsh_withS.TextAlign = HorizontalAlignment.Center
            Locfsh_withS.Size = New Size(WPANVARIABLESMONTH, 20)
            Locfsh_withS.Location = New System.Drawing.Point(ESPPANELS + (WPANVARIABLESMONTH + 1) * (i - 1), posi)
            Locfsh_withS.ReadOnly = True
            Pan_LocationVariables2.Controls.Add(Locfsh_withS)

            posi += 23
            Dim Locfsh_withW As New TextBox
            Locfsh_withW.Name = "txt_fsh_withW." & i.ToString
            Locfsh_withW.BackColor = Color.LightBlue
            Locfsh_withW.TextAlign = HorizontalAlignment.Center
            Locfsh_withW.Size = New Size(WPANVARIABLESMONTH, 20)
            Locfsh_withW.Location = New System.Drawing.Point(ESPPANELS + (WPANVARIABLESMONTH + 1) * (i - 1), posi)
            Locfsh_withW.ReadOnly = True
            Pan_LocationVariables2.Controls.Add(Locfsh_withW)
        Next

    End Sub

#End Region

#Region " AfficheTableLocationData "

    ''' <summary>
    ''' Fills each data cell from tabStructures(0) by parsing its name: "txt_IsolkS.7" splits into
    ''' "txt_IsolkS" and "7", which reads Isolk(7, 3).
    ''' </summary>
    Private Sub AfficheTableLocationData()

        For Each ctlae As Control In Pan_LocationVariables2.Controls
            Dim ctlLoc = CType(ctlae, System.Windows.Forms.TextBox)
            ' CType turns the one-character string into the Char separator that Split takes.
            Dim list() As String = ctlLoc.Name.Split(CType(".", Char))
            Select Case list(0)

                Case "Txt_Theta_ext"
                    ' "#0.0" keeps one decimal and at least one integer digit, so 3.46 shows as
                    ' 3.5 and 0.04 as 0.0.
                    ctlLoc.Text = Format(Mod_Declarations.tabStructures(0).UsePhase.Data.Location.Theta_ext(CInt(list(1))), "#0.0")
                Case "txt_IsolkN"
                    ctlLoc.Text = Format(Mod_Declarations.tabStructures(0).UsePhase.Data.Location.Isolk(CInt(list(1)), 1), "##0.0")
                Case "txt_IsolkE"
                    ctlLoc.Text = Format(Mod_Declarations.tabStructures(0).UsePhase.Data.Location.Isolk(CInt(list(1)), 2), "##0.0")
                Case "txt_IsolkS"
                    ctlLoc.Text = Format(Mod_Declarations.tabStructures(0).UsePhase.Data.Location.Isolk(CInt(list(1)), 3), "##0.0")
                Case "txt_IsolkW"
                    ctlLoc.Text = Format(Mod_Declarations.tabStructures(0).UsePhase.Data.Location.Isolk(CInt(list(1)), 4), "##0.0")
                Case "txt_Isolkroof"
                    ctlLoc.Text = Format(Mod_Declarations.tabStructures(0).UsePhase.Data.Location.Isolkroof(CInt(list(1))), "##0.0")
                Case "txt_fH_shut"
                    ' "0.000" always shows three decimals, so 0.5 becomes 0.500.
                    ctlLoc.Text = Format(Mod_Declarations.tabStructures(0).UsePhase.Data.Location.fH_shut(CInt(list(1))), "0.000")
                Case "txt_fsh_withN"
                    ctlLoc.Text = Format(Mod_Declarations.tabStructures(0).UsePhase.Data.Location.fsh_with(CInt(list(1)), 1), "0.000")
                Case "txt_fsh_withE"
                    ctlLoc.Text = Format(Mod_Declarations.tabStructures(0).UsePhase.Data.Location.fsh_with(CInt(list(1)), 2), "0.000")
                Case "txt_fsh_withS"
                    ctlLoc.Text = Format(Mod_Declarations.tabStructures(0).UsePhase.Data.Location.fsh_with(CInt(list(1)), 3), "0.000")
                Case "txt_fsh_withW"
                    ctlLoc.Text = Format(Mod_Declarations.tabStructures(0).UsePhase.Data.Location.fsh_with(CInt(list(1)), 4), "0.000")
            End Select
        Next

    End Sub

#End Region

#Region " Bare de defilement "
    Private Sub HScrollBar1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles HScrollBar1.ValueChanged
        ' Negating the value slides Pan_Location left, so Value 100 shows the panel from 100
        ' pixels in.
        Pan_Location.Left = -HScrollBar1.Value
    End Sub
#End Region

#End Region


End Class
