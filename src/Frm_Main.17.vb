' Runs the main form's display toggles, the hover tooltip over the img_Post chart, Enter-key focus
' moves, chart option checkboxes, the stacked collapsible option sections of the results tab, and
' custom-drawn buttons. Chart drawing empties ComRect with InitialiseComRectangles and refills it
' with AddComRectangles. Mouse moves over img_Post search that list with WhereIsTheMouse and store
' the hit in iComment and lComment. ActiveComment then positions img_Comment, whose Paint reads
' the same ComRect entry. Section layout is recomputed by AffichePanOptionsPost from AffShow and
' from lPanExpand, and buttons repaint from the lBtnTouched and lBtnSelected flags; all these flag
' tables are keyed by control Name.
Option Infer On
Imports System.Deployment.Application
Imports System.Drawing.Drawing2D
Imports DRATATIA.Mod_Graphe
Imports DRATATIA.Mod_NouveauCalcul
Imports DRATATIA.Mod_Parametres
Imports DRATATIA.Mod_Menu
Imports System.Drawing.Printing


Partial Public Class Frm_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both menu items share one handler, dispatched on the late-bound sender Name; each toggles
    ''' its own check mark and copies it into the matching display flag, and MAJ_Affichage then runs
    ''' for either item so the new flag takes effect at once.
    ''' </summary>
    Private Sub GestionClickMenuAffichage(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAffichageToolBar.Click, MnuAffichageZoneInfo.Click

        Select Case sender.name
            Case MnuAffichageZoneInfo.Name
                MnuAffichageZoneInfo.Checked = Not MnuAffichageZoneInfo.Checked
                lDisplayZoneInfo = MnuAffichageZoneInfo.Checked
            Case MnuAffichageToolBar.Name
                MnuAffichageToolBar.Checked = Not MnuAffichageToolBar.Checked
                lDisplayToolBar = MnuAffichageToolBar.Checked
        End Select
        MAJ_Affichage()
    End Sub

#Region "Gestion des rectangles d'info-bulle"
    ''' <summary>
    ''' Empties the hit list that AddComRectangles fills, so any iComment index taken from the
    ''' previous list has no matching entry until the mouse moves again and WhereIsTheMouse
    ''' recomputes it.
    ''' </summary>
    Public Sub InitialiseComRectangles()
        ComRect.Clear()
        ' A tooltip left from a chart the mouse has left goes with its rectangles, so its Paint never
        ' reads the emptied list. Under the mouse it stays: each Paint of img_Post clears them.
        If Not img_Post.ClientRectangle.Contains(img_Post.PointToClient(Control.MousePosition)) Then
            img_Comment.Visible = False
            img_Shadow.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Stores rectangles with a non-negative height: when Height is negative the top is moved by
    ''' its magnitude. Example: yTop 100 and Height -30 give y 130 and h 30. The category is stored
    ''' as its strCategorieAff text, which the tooltip shows as its second line.
    ''' </summary>
    Public Sub AddComRectangles(ByVal xLeft As Single, ByVal yTop As Single, ByVal Width As Single, ByVal Height As Single, ByVal ClrCom As Color, ByVal Phase As String, ByVal strValue As String, ByVal TypeVar As Enu_CategorieAffichage)
        Dim y As Single
        Dim h As Single
        If Height < 0 Then
            y = yTop - Height
            h = -Height
        Else
            y = yTop
            h = Height
        End If
        ComRect.Add(New Cls_ComRectangle(xLeft, y, Width, h, ClrCom, Phase, strValue, strCategorieAff(TypeVar)))
    End Sub

    Private Sub img_Post_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles img_Post.MouseMove
        ' In table mode nothing is recomputed, so iComment and lComment keep their last values.
        If AffShow = Enu_ShowResult.Tableau Then
            Exit Sub
        End If

        Dim iComRect As Integer
        Dim lTrouve As Boolean

        ' Each move recomputes the hit from scratch; the result is shared with ActiveComment and
        ' img_Comment_Paint through the form fields iComment and lComment.
        WhereIsTheMouse(e.X, e.Y, lTrouve, iComRect)

        iComment = iComRect
        lComment = lTrouve
        ActiveComment(e.X, e.Y)
    End Sub

    ''' <summary>
    ''' Linear scan in insertion order that returns the first rectangle containing the point. When
    ''' lAffInfoBulles is off nothing is ever found, so ActiveComment hides the tooltip. Example:
    ''' with three rectangles and the mouse inside both the second and the third, iComRect is 1.
    ''' </summary>
    Private Sub WhereIsTheMouse(ByVal xSouris As Single, ByVal ySouris As Single, ByRef lTrouve As Boolean, ByRef iComRect As Integer)
        Dim i As Integer = 0

        lTrouve = False
        If lAffInfoBulles Then
            ' The loop stops on the first hit, so i is left at that index; with no hit it ends at
            ' ComRect.Count, which is never used as an index.
            Do While Not lTrouve = True And i < ComRect.Count
                lTrouve = ComRect(i).SourisDansRectangle(xSouris, ySouris)
                If Not lTrouve Then
                    i = i + 1
                End If
            Loop
        End If
        ' -1 marks "no rectangle under the mouse"; only the lTrouve branch replaces it.
        iComRect = -1
        If lTrouve Then
            iComRect = i
        End If
    End Sub

    ''' <summary>
    ''' Shows or hides the tooltip and its shadow together, following lComment.
    ''' </summary>
    Private Sub ActiveComment(ByVal xComment As Single, ByVal yComment As Single)
        img_Comment.Visible = lComment
        img_Shadow.Visible = lComment
        If lComment Then
            ' The tooltip goes 2 px right of the hovered rectangle's right edge and at the mouse
            ' height; adding img_Post.Left and Top turns chart coordinates into the coordinates of
            ' img_Comment's container. Example: img_Post.Left 10, xLeft 50 and Width 20 give Left
            ' 82.
            img_Comment.Left = (img_Post.Left + ComRect(iComment).xLeft + ComRect(iComment).Width + 2)
            img_Comment.Top = (yComment + img_Post.Top)

            img_Comment.BackColor = ComRect(iComment).BackColor
            ' Forces a repaint so the text of the new entry is drawn, even when position and size
            ' stay the same.
            img_Comment.Invalidate()

            ' The shadow sits 2 px down and right of the tooltip, so it shows as an offset edge
            ' behind it.
            img_Shadow.Left = img_Comment.Left + 2
            img_Shadow.Top = img_Comment.Top + 2
        End If
    End Sub

    ''' <summary>
    ''' Builds three lines (phase, category text, value) from ComRect(iComment), so it depends on
    ''' iComment pointing at a current entry. The box is 1.1 times the widest line by 1.1 times
    ''' three line heights. Example: widths 40, 60 and 55 give a width of 66.
    ''' </summary>
    Private Sub img_Comment_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles img_Comment.Paint
        Dim ComText As New List(Of String)
        ' The font is created on every paint from txt_BuildingFloorSurfaceB's font family at 9
        ' points and disposed once drawing is done.
        Dim MyFont As Font = New Font(txt_BuildingFloorSurfaceB.Font.Name, 9)
        Dim RectangleWidth As Single = 0
        Dim RectangleHeight As Single

        ComText.Add(ComRect(iComment).Phase)
        ComText.Add(ComRect(iComment).TypeV)
        ComText.Add(ComRect(iComment).Valeur)


        For I As Integer = 0 To ComText.Count - 1
            RectangleWidth = Math.Max(RectangleWidth, e.Graphics.MeasureString(ComText(I), MyFont).Width)
        Next
        RectangleWidth = (1.1F * RectangleWidth)

        RectangleHeight = e.Graphics.MeasureString("X", MyFont).Height * ComText.Count * 1.1F

        DrawComment(e.Graphics, ComText, MyFont, RectangleWidth, RectangleHeight)
        MyFont.Dispose()
    End Sub

    ''' <summary>
    ''' Resizes the tooltip and its shadow to the measured size plus 2, then splits the client
    ''' height into one equal band per string and centres each string in its band.
    ''' </summary>
    Private Sub DrawComment(ByVal MyGr As Graphics, ByVal Chaine As List(Of String), ByVal MyFont As Font, ByVal sWI As Single, ByVal sHi As Single)
        Dim ptX As Single
        Dim ptY As Single
        Dim Height As Single
        Dim HauteurTexte As Single

        img_Comment.Width = sWI + 2
        img_Comment.Height = sHi + 2
        img_Shadow.Width = img_Comment.Width
        img_Shadow.Height = img_Comment.Height

        Height = img_Comment.ClientRectangle.Height / Chaine.Count
        HauteurTexte = MyGr.MeasureString("X", MyFont).Height
        ' Starts one band above the top so the first addition in the loop lands in band 0.
        ' Example: client height 45 and three lines give bands of 15; a text height of 13 gives a
        ' start of -14, then lines drawn at 1, 16 and 31.
        ptY = (Height - HauteurTexte) / 2 - Height

        For i As Integer = 0 To Chaine.Count - 1

            ' Centres each string horizontally using its own measured width.
            ptX = ((img_Comment.ClientRectangle.Width / 2) - (MyGr.MeasureString(Chaine(i), MyFont).Width / 2))
            ptY = ptY + Height
            MyGr.DrawString(Chaine(i), MyFont, Brushes.Black, ptX, ptY)

        Next
    End Sub

#End Region

#Region "Gestion du clavier"
    ''' <summary>
    ''' Enter acts like Tab in these five text boxes: SelectNextControl moves forward among tab-stop
    ''' controls of the sender's parent, without entering nested children, and wraps from the last
    ''' control back to the first.
    ''' </summary>
    Private Sub GestionKeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_StructureSteelBeamsA.KeyUp, txt_StructureSteelBoltsA.KeyUp,
          txt_StructureSteelColumnsA.KeyUp, txt_StructureSteelPartsA.KeyUp, txt_StructureSteelStudsA.KeyUp
        If e.KeyCode = Keys.Enter Then
            sender.parent.SelectNextControl(sender, True, True, False, True)
        End If
    End Sub

#End Region

#Region "Gestion Affichage des graphes"
    Private Sub OptionsGrapheChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_Cadre.CheckedChanged, chk_Etiquette.CheckedChanged, chk_Quadrillage.CheckedChanged,
          chk_Exterieur.CheckedChanged, chk_Legende.CheckedChanged, chk_InfoBulle.CheckedChanged, chk_Axe.CheckedChanged

        ' Each chart checkbox writes one OptionsBarChart flag, except chk_InfoBulle, which sets
        ' lAffInfoBulles. With that flag off, WhereIsTheMouse never reports a hit.
        Select Case sender.name
            Case chk_Axe.Name
                OptionsBarChart.lAxe = chk_Axe.Checked
            Case chk_Cadre.Name
                OptionsBarChart.lCadre = chk_Cadre.Checked
            Case chk_Etiquette.Name
                OptionsBarChart.lEtiquette = chk_Etiquette.Checked
            Case chk_Exterieur.Name
                OptionsBarChart.lExterieur = chk_Exterieur.Checked
            Case chk_Quadrillage.Name
                OptionsBarChart.lQuadrillage = chk_Quadrillage.Checked
            Case chk_Legende.Name
                OptionsBarChart.lDrawLegende = chk_Legende.Checked
            Case chk_InfoBulle.Name
                lAffInfoBulles = chk_InfoBulle.Checked
        End Select
        ' Invalidating img_Post redraws the chart with the new options, and that redraw also
        ' rebuilds the tooltip rectangles.
        img_Post.Invalidate()
    End Sub

    Private Sub chk_FondColor_CheckedChanged(sender As Object, e As EventArgs) Handles chk_FondColor.CheckedChanged
        ' Handled apart from the other options, but in the same way: store the flag, then redraw
        ' the chart.
        OptionsBarChart.lBackgroundColor = chk_FondColor.Checked
        img_Post.Invalidate()
    End Sub

#End Region


#Region "Gestion onglet Post"
    ''' <summary>
    ''' Paints every collapsible section header, highlighted while the mouse is over its hot zone.
    ''' All of them are sized from etq_Options's client area, and the collapsed state is passed as
    ''' the negation of lPanExpand.
    ''' </summary>
    Private Sub PostExpand_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles etq_Options.Paint, etq_OptionsT.Paint, etq_ClipBoard.Paint, etq_Affichage.Paint, etq_NDC.Paint, etq_GraphRadial.Paint
        Dim ClrBackGround As Color
        If lMouseOnLab(sender.name) Then
            ClrBackGround = ClrMouseOnBtn
        Else
            ClrBackGround = ClrButtonActif
        End If

        DrawExpandSystem(e.Graphics, etq_Options.ClientRectangle.Width, etq_Options.ClientRectangle.Height, ClrBackGround, Not lPanExpand(sender.name), lMouseOnLab(sender.name), True, True, True)
    End Sub

    Private Sub GestionClickLabels(ByVal sender As Object, ByVal e As System.EventArgs) Handles etq_Options.Click, etq_OptionsT.Click, etq_ClipBoard.Click, etq_Affichage.Click, etq_NDC.Click, etq_GraphRadial.Click
        ' Flips the section's expanded flag and recomputes the whole stack, because every section
        ' below it moves; the header is then repainted to show its new state.
        lPanExpand(sender.name) = Not lPanExpand(sender.name)
        AffichePanOptionsPost()

        sender.Invalidate()
    End Sub

    Private Sub GestionMouseMoveLabels(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles etq_Options.MouseMove, etq_OptionsT.MouseMove, etq_ClipBoard.MouseMove, etq_Affichage.MouseMove, etq_NDC.MouseMove, etq_GraphRadial.MouseMove
        Dim lMouseOn As Boolean = False

        ' The hot zone is a square at the left edge, as wide as the label is high. Example: on a
        ' 20 px high label, x 15 is inside and x 25 is outside.
        lMouseOn = e.X < sender.Height
        If lMouseOn Then
            ' Repaints only when the state changes, so a move inside the same zone causes no
            ' redraw.
            If Not lMouseOnLab(sender.name) Then
                lMouseOnLab(sender.name) = True
                sender.Invalidate()
            End If
        Else
            If lMouseOnLab(sender.name) Then
                lMouseOnLab(sender.name) = False
                sender.Invalidate()
            End If
        End If
    End Sub

    Private Sub GestionMouseLeaveLabels(ByVal sender As Object, ByVal e As System.EventArgs) Handles etq_Options.MouseLeave, etq_OptionsT.MouseLeave, etq_ClipBoard.MouseLeave,
        etq_Affichage.MouseLeave, etq_NDC.MouseLeave, etq_GraphRadial.MouseLeave

        ' Clears the highlight when the mouse leaves from inside the hot zone, since MouseMove is
        ' no longer raised after that.
        If lMouseOnLab(sender.name) Then
            lMouseOnLab(sender.name) = False
            sender.Invalidate()
        End If
    End Sub

    ''' <summary>
    ''' Stacks the sections from top to bottom. An expanded header's successor goes 4 px below its
    ''' panel, a collapsed one's 4 px below the header, and each panel sits 1 px above its header's
    ''' bottom so they overlap. Statements must stay in this order, because each Top reads one set
    ''' above. Example: etq_Affichage at Top 10 with Height 20, collapsed, puts etq_Options at 34.
    ''' </summary>
    Private Sub AffichePanOptionsPost()

        '----------- Options Post------------------------
        Pan_Options.Height = 142

        '----------Visibilite de l''expand afficher -----
        etq_GraphRadial.Visible = False
        Pan_GraphRadial.Visible = False
        etq_Affichage.Visible = True
        ' Graphique and Tableau place the combo box and Pan_Composante the same way; in radial
        ' mode this block may still run, and the radial block below hides them again.
        If lPanExpand(etq_Affichage.Name) Then
            If AffShow = Enu_ShowResult.Graphique Then
                lst_type_ComboBox.Visible = True
                Pan_Composante.Top = lst_type_ComboBox.Top + lst_type_ComboBox.Height - 1
            ElseIf AffShow = Enu_ShowResult.Tableau Then
                lst_type_ComboBox.Visible = True
                Pan_Composante.Top = lst_type_ComboBox.Top + lst_type_ComboBox.Height - 1
            End If

            Pan_Composante.Visible = True
            etq_Options.Top = Pan_Composante.Top + Pan_Composante.Height + 4
        Else
            lst_type_ComboBox.Visible = False
            Pan_Composante.Visible = False
            etq_Options.Top = etq_Affichage.Top + etq_Affichage.Height + 4
        End If


        '-----------Graphique Radial-------------
        If AffShow = Enu_ShowResult.GraphiqueRadial Then
            ' Radial mode puts etq_GraphRadial where etq_Affichage was and hides the Affichage
            ' section.
            etq_Affichage.Visible = False
            lst_type_ComboBox.Visible = False
            Pan_Composante.Visible = False

            etq_GraphRadial.Visible = True
            etq_GraphRadial.Top = etq_Affichage.Top
            Pan_GraphRadial.Top = etq_Affichage.Top + etq_Affichage.Height + 4

            If lPanExpand(etq_GraphRadial.Name) Then
                Pan_GraphRadial.Visible = True
                etq_OptionsGraphRadial.Top = Pan_GraphRadial.Top + Pan_GraphRadial.Height + 4
            Else
                etq_OptionsGraphRadial.Top = etq_Affichage.Top + etq_Affichage.Height + 4
            End If
        End If

        ' ----------Choix affichage Graphique - Tableau--------------
        etq_OptionsT.Top = etq_Options.Top
        ' Chooses which options section follows the display section; each branch sets
        ' etq_ClipBoard.Top. For any other AffShow value, etq_ClipBoard keeps its previous
        ' position.
        If AffShow = Enu_ShowResult.Graphique Then
            etq_Options.Visible = True
            Pan_Options.Visible = True
            etq_OptionsGraphRadial.Visible = False
            Pan_OptionsGraphRadial.Visible = False
            Pan_Options.Top = etq_Options.Top + etq_Options.Height - 1
            If lPanExpand(etq_Options.Name) Then
                Pan_Options.Visible = True
                etq_ClipBoard.Top = Pan_Options.Top + Pan_Options.Height + 4
            Else
                Pan_Options.Visible = False
                etq_ClipBoard.Top = etq_Options.Top + etq_Options.Height + 4
            End If
            etq_OptionsT.Visible = False
            Pan_OptionsT.Visible = False

        ElseIf AffShow = Enu_ShowResult.Tableau Then
            etq_Options.Visible = False
            Pan_Options.Visible = False
            etq_OptionsGraphRadial.Visible = False
            Pan_OptionsGraphRadial.Visible = False

            etq_OptionsT.Visible = True
            ' Table mode uses etq_OptionsT, which copies etq_Options.Top just above, so it takes
            ' the same slot.
            Pan_OptionsT.Top = etq_OptionsT.Top + etq_OptionsT.Height - 1
            If lPanExpand(etq_OptionsT.Name) Then
                Pan_OptionsT.Visible = True
                etq_ClipBoard.Top = Pan_OptionsT.Top + Pan_OptionsT.Height + 4
            Else
                Pan_OptionsT.Visible = False
                etq_ClipBoard.Top = etq_OptionsT.Top + etq_OptionsT.Height + 4
            End If

        ElseIf AffShow = Enu_ShowResult.GraphiqueRadial Then
            etq_Options.Visible = False
            Pan_Options.Visible = False
            ' In radial mode the radial options panel is shown whatever lPanExpand holds for its
            ' header.
            etq_OptionsGraphRadial.Visible = True
            Pan_OptionsGraphRadial.Top = etq_OptionsGraphRadial.Top + etq_OptionsGraphRadial.Height - 1
            Pan_OptionsGraphRadial.Visible = True
            etq_ClipBoard.Top = Pan_OptionsGraphRadial.Top + Pan_OptionsGraphRadial.Height + 4

            etq_OptionsT.Visible = False
            Pan_OptionsT.Visible = False
        End If

        '----------Clipboard----------
        Pan_ClipBoard.Top = etq_ClipBoard.Top + etq_ClipBoard.Height - 1
        ' The clipboard section's expanded flag decides whether the notes header goes below the
        ' panel or below the clipboard header.
        If lPanExpand(etq_ClipBoard.Name) Then
            Pan_ClipBoard.Visible = True
            etq_NDC.Top = Pan_ClipBoard.Top + Pan_ClipBoard.Height + 4
        Else
            Pan_ClipBoard.Visible = False
            etq_NDC.Top = etq_ClipBoard.Top + etq_ClipBoard.Height + 4
        End If

        '----------------Notes de calculs --------------
        Pan_NdC.Top = etq_NDC.Top + etq_NDC.Height - 1
        Pan_NdC.Visible = lPanExpand(etq_NDC.Name)
        ' The notes position is still computed, but the panel and its header both end hidden
        ' whatever lPanExpand holds.
        Pan_NdC.Visible = False
        etq_NDC.Visible = False   'Pas encore fini pour le moment
    End Sub
#End Region

#Region "Design des boutons"

    ''' <summary>
    ''' Both buttons paint from the shared flag tables keyed by their Name; Bounds, Text and Font
    ''' are read late-bound from the sender.
    ''' </summary>
    Private Sub PaintBoutons(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Btn_DeuxSolutions.Paint, Btn_UneSolution.Paint
        DrawBtnExpert(e.Graphics, sender.bounds, lBtnTouched(sender.name), lBtnSelected(sender.name), sender.text, sender.font)
    End Sub

    ''' <summary>
    ''' Hover takes priority over selection when choosing the gradient colours. Bounds are in parent
    ''' coordinates, so they are moved to 0,0 to match the control's own Graphics. Shrinking by 1
    ''' keeps the right and bottom border lines inside the control. Example: a 100x30 button with
    ''' 40x13 text draws text at 29.5, 8.
    ''' </summary>
    Private Sub DrawBtnExpert(ByVal MyGr As Graphics, ByVal Limites As Rectangle, ByVal lTouched As Boolean, ByVal lSelected As Boolean, ByVal Text As String, ByVal MyFont As Font)
        Dim ClrStart As Color
        Dim ClrEnd As Color

        If lTouched Then
            ClrStart = Color.DarkOrange
            ClrEnd = Color.White
        ElseIf lSelected Then
            ClrStart = Color.WhiteSmoke
            ClrEnd = Color.Orange
        Else
            ClrStart = Color.White
            ClrEnd = Color.White
        End If

        ' Define points that define line.
        Limites.Width -= 1
        Limites.Height -= 1
        Limites.X = 0
        Limites.Y = 0

        ' Both points sit on the vertical centre line, so the gradient runs from top to bottom.
        Dim MyPtD As New PointF(Limites.X + Limites.Width / 2, Limites.Y)
        Dim MyPtA As New PointF(Limites.X + Limites.Width / 2, Limites.Y + Limites.Height)

        Dim MyBrushStyle As New Drawing2D.LinearGradientBrush(MyPtD, MyPtA, ClrStart, ClrEnd)
        MyGr.FillRectangle(MyBrushStyle, Limites)
        MyGr.DrawRectangle(Pens.Black, Limites)
        MyBrushStyle.Dispose()

        Dim ptY As Single = MyGr.MeasureString(Text, MyFont).Height
        Dim ptX As Single = MyGr.MeasureString(Text, MyFont).Width

        ptX = (Limites.Width - ptX) / 2
        ptY = (Limites.Height - ptY) / 2
        MyGr.DrawString(Text, MyFont, Brushes.Black, ptX, ptY)
    End Sub

    ''' <summary>
    ''' Marks the button as hovered and repaints it with the hover colours.
    ''' </summary>
    Private Sub BtnExperts_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_DeuxSolutions.MouseEnter, Btn_UneSolution.MouseEnter
        lBtnTouched(sender.name) = True
        sender.invalidate()
    End Sub

    Private Sub BtnExperts_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_DeuxSolutions.MouseLeave, Btn_UneSolution.MouseLeave
        lBtnTouched(sender.name) = False
        sender.invalidate()
    End Sub

    ''' <summary>
    ''' Secondary buttons also pass lBtnDejaActive, which draws an underline beneath the text.
    ''' </summary>
    Private Sub GestionDesignBtnSecondPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles btn_Building.Paint, Btn_Planchers.Paint, Btn_Post.Paint, btn_Projet.Paint, Btn_Structure.Paint, Btn_Transport.Paint, Btn_UsePhaseSys.Paint, Btn_UsePhaseFloor.Paint, Btn_UsePhaseRoof.Paint, Btn_UsePhaseEnv.Paint, Btn_UsePhaseOcc.Paint
        DrawBtnSecondaire(e.Graphics, sender.bounds, lBtnTouched(sender.name), lBtnSelected(sender.name), lBtnDejaActive(sender.name), sender.text, sender.font)
    End Sub

    ''' <summary>
    ''' Same layout as DrawBtnSecondaire, but the idle state is white with black text and the border
    ''' is always drawn. In the selected branch, the last assignment leaves the text red whatever
    ''' lDejaTouche holds.
    ''' </summary>
    Private Sub DrawBtnThird(ByVal MyGr As Graphics, ByVal Limites As Rectangle, ByVal lTouched As Boolean, ByVal lSelected As Boolean, ByVal lDejaTouche As Boolean, ByVal Text As String, ByVal MyFont As Font)
        Dim ClrStart As Color
        Dim ClrEnd As Color
        Dim ClrText As Color
        Dim ptX As Single
        Dim ptY As Single

        If lTouched Then
            ClrStart = Color.DarkOrange
            ClrEnd = Color.White
            ClrText = Color.Black
            ClrText = Color.Black
        ElseIf lSelected Then
            ClrStart = ClrButtonActif
            ClrEnd = Color.LightGray
            If lDejaTouche Then
                ClrText = Color.Red
            Else
                ClrText = Color.Black
            End If
            ClrText = Color.Red
        Else
            ClrStart = Color.White
            ClrEnd = Color.White
            ClrText = Color.Black
            ClrText = Color.Black
        End If

        ' Define points that define line.
        Limites.Width -= 1
        Limites.Height -= 1
        Limites.X = 0
        Limites.Y = 0

        Dim MyPtD As New PointF(Limites.X + Limites.Width / 2, Limites.Y)
        Dim MyPtA As New PointF(Limites.X + Limites.Width / 2, Limites.Y + Limites.Height)

        Dim MyBrushStyle As New Drawing2D.LinearGradientBrush(MyPtD, MyPtA, ClrStart, ClrEnd)
        MyGr.FillRectangle(MyBrushStyle, Limites)
        MyGr.DrawRectangle(Pens.Black, Limites)
        MyBrushStyle.Dispose()

        Dim ptY1 As Single = MyGr.MeasureString(Text, MyFont).Height
        Dim ptX1 As Single = MyGr.MeasureString(Text, MyFont).Width

        ptX = (Limites.Width - ptX1) / 2
        ptY = (Limites.Height - ptY1) / 2
        MyGr.DrawString(Text, MyFont, New System.Drawing.SolidBrush(ClrText), ptX, ptY)

        ' The underline runs under the text, across its measured width, at Limites.Height - ptY.
        ' Example: Height 29 and ptY 8 put it at y 21, from ptX to Width - ptX.
        If lDejaTouche Then
            MyGr.DrawLine(New Pen(ClrText), ptX, Limites.Height - ptY, Limites.Width - ptX, Limites.Height - ptY)
        End If
    End Sub

    ''' <summary>
    ''' Idle buttons are flat ClrBackG with white text and no border. Hovered ones use an
    ''' orange-to-white gradient with black text, and selected ones use a
    ''' ClrButtonActif-to-LightGray gradient with red text. The Using blocks dispose the text brush
    ''' and the underline pen after each paint.
    ''' </summary>
    Private Sub DrawBtnSecondaire(ByVal MyGr As Graphics, ByVal Limites As Rectangle, ByVal lTouched As Boolean, ByVal lSelected As Boolean, ByVal lDejaTouche As Boolean, ByVal Text As String, ByVal MyFont As Font)
        Dim ClrStart As Color
        Dim ClrEnd As Color
        Dim ClrText As Color
        Dim ptX As Single
        Dim ptY As Single

        If lTouched Then
            ClrStart = Color.DarkOrange
            ClrEnd = Color.White
            ClrText = Color.Black
            ClrText = Color.Black
        ElseIf lSelected Then
            ClrStart = ClrButtonActif
            ClrEnd = Color.LightGray
            ClrText = Color.Black
            If lDejaTouche Then
                ClrText = Color.Red
            Else
                ClrText = Color.Black
            End If
            ClrText = Color.Red
        Else
            ClrStart = ClrBackG
            ClrEnd = ClrBackG
            ClrText = Color.White
            ClrText = Color.White
        End If

        ' Define points that define line.
        Limites.Width -= 1
        Limites.Height -= 1
        Limites.X = 0
        Limites.Y = 0

        Dim MyPtD As New PointF(Limites.X + Limites.Width / 2, Limites.Y)
        Dim MyPtA As New PointF(Limites.X + Limites.Width / 2, Limites.Y + Limites.Height)

        Dim MyBrushStyle As New Drawing2D.LinearGradientBrush(MyPtD, MyPtA, ClrStart, ClrEnd)
        MyGr.FillRectangle(MyBrushStyle, Limites)
        ' The border is drawn only when the button is selected or hovered, so idle buttons blend
        ' into the ClrBackG background.
        If lSelected Or lTouched Then
            MyGr.DrawRectangle(Pens.Black, Limites)
        End If
        MyBrushStyle.Dispose()

        Dim ptY1 As Single = MyGr.MeasureString(Text, MyFont).Height
        Dim ptX1 As Single = MyGr.MeasureString(Text, MyFont).Width

        ptX = (Limites.Width - ptX1) / 2
        ptY = (Limites.Height - ptY1) / 2
        Using MyTextBrush As New System.Drawing.SolidBrush(ClrText)
            MyGr.DrawString(Text, MyFont, MyTextBrush, ptX, ptY)
        End Using

        ' Already-activated buttons get an underline in the text colour, placed as in
        ' DrawBtnThird.
        If lDejaTouche Then
            Using MyPen As New Pen(ClrText)
                MyGr.DrawLine(MyPen, ptX, Limites.Height - ptY, Limites.Width - ptX, Limites.Height - ptY)
            End Using
        End If
    End Sub

    Private Sub BtnSecondaire_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Transport.MouseEnter, Btn_Post.MouseEnter,
    Btn_Structure.MouseEnter, Btn_Planchers.MouseEnter, btn_Building.MouseEnter, btn_Projet.MouseEnter,
    Btn_UsePhaseSys.MouseEnter, Btn_UsePhaseFloor.MouseEnter, Btn_UsePhaseRoof.MouseEnter, Btn_UsePhaseEnv.MouseEnter, Btn_UsePhaseOcc.MouseEnter
        ' Shared by all secondary buttons: setting the hover flag and repainting switches to the
        ' hover gradient.
        lBtnTouched(sender.name) = True
        sender.invalidate()
    End Sub

    Private Sub BtnSecondaire_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Transport.MouseLeave, Btn_Post.MouseLeave,
    Btn_Structure.MouseLeave, Btn_Planchers.MouseLeave, btn_Building.MouseLeave, btn_Projet.MouseLeave,
    Btn_UsePhaseSys.MouseLeave, Btn_UsePhaseFloor.MouseLeave, Btn_UsePhaseRoof.MouseLeave, Btn_UsePhaseEnv.MouseLeave, Btn_UsePhaseOcc.MouseLeave
        ' Clearing the hover flag lets the next paint fall back to the selected or idle look.
        lBtnTouched(sender.name) = False
        sender.invalidate()
    End Sub

    Private Sub GestionPaintEtqSolution(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles etq_StructureSolutionB.Paint, etq_StructureSolutionA.Paint,
    etq_ProjetSolutionB.Paint, etq_ProjetSolutionA.Paint, etq_BuildingSolutionB.Paint, etq_BuildingSolutionA.Paint, etq_PlanchersSolutionB.Paint, etq_PlanchersSolutionA.Paint,
    etq_TransportSolutionB.Paint, etq_TransportSolutionA.Paint, etq_StructureBridgeSolutionB.Paint, etq_StructureBridgeSolutionA.Paint

        ' Solution labels delegate entirely to DrawEtqSolution, passing their late-bound Bounds,
        ' Text, Font and BackColor.
        DrawEtqSolution(e.Graphics, sender.bounds, sender.text, sender.font, sender.backcolor)
    End Sub
#End Region

End Class
