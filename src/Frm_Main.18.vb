' Draws the gradient heading for a solution, scrolls the results table with the mouse wheel, and
' colours and positions the use-phase input panels. DrawEtqSolution paints a grey-to-colour
' vertical gradient with text centred on it. GestionMouseWheel only moves Vscroll_Post when the
' Post panel shows its table, then copies the negated scroll value into yTopTable and repaints
' img_Post. InitialiseStyleUsePhase gives every section heading the ClrEtiquette background.
' InitialiseObjetsUsePhase lays the sections out as label, variable and unit columns and stacks
' them top to bottom, keeping a 2-pixel gap between blocks.
Partial Public Class Frm_Main
    Inherits System.Windows.Forms.Form

#Region "Constantes"

#End Region

#Region "Variables"

#Region "Variables d'affichage"

#End Region

#Region "Dessine objet UserControl"

#End Region

#End Region

#Region "Contrôles"

#End Region


#Region "Fonctions et Procédures"

#Region "Dessin Label Etiquette Affichage Solution"
    ''' <summary>
    ''' Fills the whole label area with a vertical gradient, from DarkGray at the top to ColorMain
    ''' at the bottom, then writes Text in black, centred both ways.
    ''' </summary>
    Private Sub DrawEtqSolution(ByVal MyGr As Graphics, ByVal Limites As Rectangle, ByVal Text As String, ByVal MyFont As Font, ByVal ColorMain As Color)

        Dim ClrBegin As Color = ColorMain
        Dim ColrMed As Color = Color.DarkGray
        Dim ClrText As Color = Color.Black

        ' Rectangle is a structure passed ByVal, so these changes stay local. Shrinking by one
        ' pixel keeps the right and bottom edges inside the surface. Resetting the origin to 0,0
        ' makes the drawing relative to the Graphics origin, whatever location the caller passed.
        Limites.Width -= 1
        Limites.Height -= 1
        Limites.X = 0
        Limites.Y = 0

        'création du dégradé de la couleur principale vers la couleur de base (couleur du fichier de la solution)
        Dim Degrade_Color As New Drawing2D.LinearGradientBrush(New PointF(Limites.X + (Limites.Width / 2), Limites.Y), New PointF(Limites.X + (Limites.Width / 2), Limites.Y + Limites.Height), ColrMed, ClrBegin)
        ' Both gradient points sit on the horizontal centre line, so the colour changes only with
        ' height. The brush is disposed as soon as the fill is done.
        MyGr.FillRectangle(Degrade_Color, Limites)
        Degrade_Color.Dispose()

        Dim Hauteur As Single
        Dim Largeur As Single

        ' The text is measured in the same font so it can be centred. For example, a 200×30 area
        ' becomes 199×29; a text 80 wide and 15 high then starts at x = 59.5 and y = 7.
        Hauteur = MyGr.MeasureString(Text, MyFont).Height
        Largeur = MyGr.MeasureString(Text, MyFont).Width

        Using Brush_Text As New SolidBrush(ClrText)
            ' The offsets come from the shrunk size, so the centring uses the same area that was
            ' filled.
            MyGr.DrawString(Text, MyFont, Brush_Text, (Limites.Width - Largeur) / 2, ((Limites.Height - Hauteur) / 2))
        End Using
    End Sub


#End Region

    ''' <summary>
    ''' Turns wheel notches into page-sized scroll steps on Vscroll_Post and shifts the drawn table
    ''' by the same amount.
    ''' </summary>
    Private Sub GestionMouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseWheel
        ' The wheel is ignored unless the Post panel is active and results are shown as a table,
        ' so other views keep their own scroll state.
        If PanelEnCours <> Enu_Panel.Post Then Return
        If AffShow <> Enu_ShowResult.Tableau Then Return

        Dim nmvalue As Integer
        Dim nmmax As Integer
        nmvalue = Vscroll_Post.Value
        ' One standard wheel notch is 120, so each notch moves one LargeChange. The sign is
        ' flipped so that rolling forward (positive Delta) scrolls towards the top. A half notch
        ' of 60 with LargeChange 100 moves 50.
        nmvalue = nmvalue + (e.Delta / 120) * (-Vscroll_Post.LargeChange)
        If nmvalue < 0 Then nmvalue = 0
        ' The upper limit is Maximum - LargeChange + 1, the highest value a user can reach with
        ' the scrollbar itself. With Maximum 500 and LargeChange 100 the limit is 401, so 350 plus
        ' one notch back (450) is cut to 401.
        nmmax = Vscroll_Post.Maximum - Vscroll_Post.LargeChange + 1
        If nmvalue > nmmax Then nmvalue = nmmax

        ' The value is clamped before it is assigned, so it stays between 0 and the reachable
        ' maximum.
        Vscroll_Post.Value = nmvalue

        ' yTopTable holds the table's vertical draw offset, the negated scroll value. Invalidate
        ' makes img_Post repaint with the new offset.
        yTopTable = -Vscroll_Post.Value
        img_Post.Invalidate()

    End Sub

#Region "Procédures Mode Occupant au debut du programme"

    ''' <summary>
    ''' Gives the location, building, occupancy and system section headings the same ClrEtiquette
    ''' background.
    ''' </summary>
    Private Sub InitialiseStyleUsePhase()

        etq_LocationMenu.BackColor = ClrEtiquette

        etq_FacadeGeometry.BackColor = ClrEtiquette
        etq_Roof.BackColor = ClrEtiquette
        etq_RoofExpert.BackColor = ClrEtiquette
        etq_GroundFloor.BackColor = ClrEtiquette
        etq_GroundFloorExpert.BackColor = ClrEtiquette

        etq_FacadeProperties.BackColor = ClrEtiquette
        etq_FacadePropertiesExpert.BackColor = ClrEtiquette

        etq_AddInput.BackColor = ClrEtiquette

        etq_Occupancy.BackColor = ClrEtiquette

        etq_IndoorConditions.BackColor = ClrEtiquette
        etq_HeatingSystem.BackColor = ClrEtiquette
        etq_CoolingSystem.BackColor = ClrEtiquette
        etq_VentilationSystem.BackColor = ClrEtiquette
        etq_DHW.BackColor = ClrEtiquette


    End Sub

    ''' <summary>
    ''' Sets widths, left edges and tops of the use-phase panels in a fixed order. Each unit's left
    ''' edge is read from the variable panel's left and width, and each top is read from the height
    ''' of the control above it, so sizes must be set before positions.
    ''' </summary>
    Private Sub InitialiseObjetsUsePhase()

        Dim LeftUnit As Integer        'Positionnement des objets suivant les largeurs prédéfinies
        Dim MargeInter As Integer      'espace laissé entre les différentes groupes
        Dim WPanLabelRoof As Integer
        Dim LeftVariablePosition As Integer  'Positionnement à gauche des variables 
        Dim LeftTxtDir, LeftTxtAlat, LeftTxtAlatOpening, LeftTxtGlazing As Integer
        Dim WTxt As Integer
        Dim TopPos As Double


        'ajustement des paneaux d'affichage
        Pan_BuildingLabels.Height = 310 : Pan_BuildingVariables1.Height = 310
        ' All four building display panels share the same 310-pixel height.
        Pan_BuildingVariables2.Height = 310 : Pan_UnitsBuilding.Height = 310

        'BuildingVariables
        MargeInter = 12

        'positionnement à gauche des labels
        Pan_LocationLabel1.Left = MargeInter
        ' Every label block starts 12 pixels from the left edge.
        Pan_RoofLabel.Left = MargeInter : Pan_RoofExpertLabel.Left = MargeInter
        Pan_FacadeGeometryLabel2.Left = MargeInter
        Pan_GroundFloorLabel.Left = MargeInter : Pan_GroundFloorExpertLabel.Left = MargeInter
        Pan_SlabonGroundFloorLabel.Left = MargeInter : Pan_BasementLabel.Left = MargeInter : Pan_SuspendedLabel.Left = MargeInter
        Pan_FacadePropertiesLabel.Left = MargeInter : Pan_FacadePropertiesExpertLabel.Left = MargeInter
        Pan_AddInputLabel.Left = MargeInter
        Pan_IndorConditionsLabel.Left = MargeInter
        ControlGroupbox_OccKitchMtoF.Left = MargeInter
        ControlGroupbox_OccKitchStoS.Left = MargeInter
        ' The "Other" occupancy groupboxes sit 6 pixels to the right of the matching kitchen
        ' groupboxes.
        ControlGroupbox_OccOtherMtoF.Left = ControlGroupbox_OccKitchMtoF.Left + ControlGroupbox_OccKitchMtoF.Width + 6
        ControlGroupbox_OccOtherStoS.Left = ControlGroupbox_OccKitchStoS.Left + ControlGroupbox_OccKitchStoS.Width + 6
        Pan_HeatingSystemLabel.Left = MargeInter : Pan_CoolingSystemLabel.Left = MargeInter : Pan_VentilationSystemLabel.Left = MargeInter : Pan_DHWLabel.Left = MargeInter

        'positionnement des largeurs Labels et unites
        Pan_LocationLabel1.Width = WPANLABEL
        ' The roof and facade-properties labels are 364 wide instead of WPANLABEL, so their
        ' variables use the separate LeftUnit column.
        WPanLabelRoof = 364
        Pan_RoofLabel.Width = WPanLabelRoof : Pan_RoofExpertLabel.Width = WPanLabelRoof
        Pan_FacadeGeometryLabel2.Width = WPANLABEL
        Pan_GroundFloorLabel.Width = WPANLABEL : Pan_GroundFloorExpertLabel.Width = WPANLABEL
        Pan_SlabonGroundFloorLabel.Width = WPANLABEL : Pan_BasementLabel.Width = WPANLABEL : Pan_SuspendedLabel.Width = WPANLABEL
        Pan_FacadePropertiesLabel.Width = WPanLabelRoof : Pan_FacadePropertiesExpertLabel.Width = WPanLabelRoof
        Pan_AddInputLabel.Width = WPANLABEL
        Pan_IndorConditionsLabel.Width = WPANLABEL
        Pan_HeatingSystemLabel.Width = WPANLABEL : Pan_CoolingSystemLabel.Width = WPANLABEL : Pan_VentilationSystemLabel.Width = WPANLABEL : Pan_DHWLabel.Width = WPANLABEL

        'positionnement des variables
        LeftVariablePosition = Pan_RoofLabel.Left + WPANLABEL + 6   '12 label en x
        ' Variable panels start 6 pixels after their label block. Wide-label sections start at 12
        ' + 364 + 6 = 382; the others start at 12 + WPANLABEL + 6.
        LeftUnit = Pan_RoofLabel.Left + WPanLabelRoof + 6
        Pan_LocationVariables1.Left = LeftVariablePosition
        Pan_RoofVariables.Left = LeftUnit : Pan_RoofExpertVariables.Left = LeftUnit
        Pan_FacadeGeometryVariables2.Left = LeftVariablePosition
        Pan_GroundFloorVariables.Left = LeftVariablePosition : Pan_GroundFloorExpertVariables.Left = LeftVariablePosition
        Pan_SlabonGroundFloorVariables.Left = LeftVariablePosition : Pan_BasementVariables.Left = LeftVariablePosition : Pan_SuspendedVariables.Left = LeftVariablePosition
        Pan_FacadePropertiesVariables.Left = LeftUnit : Pan_FacadePropertiesExpertVariables.Left = LeftUnit
        Pan_AddInputVariable.Left = LeftVariablePosition
        Pan_IndorConditionsVariables.Left = LeftVariablePosition
        Pan_HeatingSystemVariables.Left = LeftVariablePosition : Pan_CoolingSystemVariables.Left = LeftVariablePosition : Pan_VentilationSystemVariables.Left = LeftVariablePosition : Pan_DHWVariables.Left = LeftVariablePosition

        'positionnement des variables
        Pan_LocationVariables1.Width = WPANVARIABLES : Btn_Location.Width = 136
        ' The variable panel widths differ by section. The unit positions below depend on these
        ' widths.
        Pan_RoofVariables.Width = 210 : Pan_RoofExpertVariables.Width = 210
        Pan_FacadeGeometryVariables2.Width = 560  'largeur du mix tableaux ac des fenetres et du schema front
        Pan_GroundFloorVariables.Width = 160 : Pan_GroundFloorExpertVariables.Width = 160
        Pan_SlabonGroundFloorVariables.Width = 160 : Pan_BasementVariables.Width = 160 : Pan_SuspendedVariables.Width = 160
        Pan_FacadePropertiesVariables.Width = 350 : Pan_FacadePropertiesExpertVariables.Width = 350
        Pan_AddInputVariable.Width = 350
        Pan_IndorConditionsVariables.Width = WPANVARIABLES
        Pan_HeatingSystemVariables.Width = WPANLABEL : Pan_CoolingSystemVariables.Width = WPANLABEL : Pan_VentilationSystemVariables.Width = WPANLABEL : Pan_DHWVariables.Width = WPANLABEL
        'positionnement des Units
        Pan_RoofUnit.Left = Pan_RoofVariables.Left + Pan_RoofVariables.Width + 1 : Pan_RoofExpertUnit.Left = Pan_RoofExpertVariables.Left + Pan_RoofExpertVariables.Width + 1
        ' Each unit panel starts 1 pixel after its variable panel. For example, the roof variables
        ' at 382 with width 210 put the roof unit at 593.
        Pan_FacadeGeometryUnit2.Left = Pan_FacadeGeometryVariables2.Left + Pan_FacadeGeometryVariables2.Width + 1
        Pan_GroundFloorUnit.Left = Pan_GroundFloorVariables.Left + Pan_GroundFloorVariables.Width + 1 : Pan_GroundFloorExpertUnit.Left = Pan_GroundFloorExpertVariables.Left + Pan_GroundFloorExpertVariables.Width + 1
        Pan_SlabonGroundFloorUnit.Left = Pan_SlabonGroundFloorVariables.Left + Pan_SlabonGroundFloorVariables.Width + 1 : Pan_BasementUnit.Left = Pan_BasementVariables.Left + Pan_BasementVariables.Width + 1 : Pan_SuspendedUnit.Left = Pan_SuspendedVariables.Left + Pan_SuspendedVariables.Width + 1
        Pan_FacadePropertiessUnit.Left = Pan_FacadePropertiesVariables.Left + Pan_FacadePropertiesVariables.Width + 1 : Pan_FacadePropertiesExpertUnit.Left = Pan_FacadePropertiesExpertVariables.Left + Pan_FacadePropertiesExpertVariables.Width + 1
        Pan_AddInputUnit.Left = Pan_AddInputVariable.Left + Pan_AddInputVariable.Width + 1
        ' PictureBox1 follows the ground-floor unit panel on the same row.
        PictureBox1.Left = Pan_GroundFloorUnit.Left + Pan_GroundFloorUnit.Width + 1
        Pan_IndorConditionsUnit.Left = Pan_IndorConditionsVariables.Left + Pan_IndorConditionsVariables.Width + 1  'non utilisé

        Pan_HeatingSystemUnit.Left = Pan_HeatingSystemVariables.Left + Pan_HeatingSystemVariables.Width + 1 : Pan_CoolingSystemUnit.Left = Pan_CoolingSystemVariables.Left + Pan_CoolingSystemVariables.Width + 1
        Pan_VentilationSystemUnit.Left = Pan_VentilationSystemVariables.Left + Pan_VentilationSystemVariables.Width + 1 : Pan_DHWUnit.Left = Pan_DHWVariables.Left + Pan_DHWVariables.Width + 1

        Pan_FacadePropertiesExpertUnit.Width = WPANVARIABLES
        ' The facade text boxes form four 134-wide columns with 6-pixel gaps, starting at 3, 143,
        ' 283 and 423.
        WTxt = 134
        ' Each column offset is the previous offset plus WTxt plus 6.
        LeftTxtDir = 3 : LeftTxtAlat = LeftTxtDir + WTxt + 6 : LeftTxtAlatOpening = LeftTxtAlat + WTxt + 6 : LeftTxtGlazing = LeftTxtAlatOpening + WTxt + 6
        txt_DirN.Width = WTxt : txt_AlatN.Width = WTxt : txt_AlatopeningN.Width = WTxt : txt_FglazingN.Width = WTxt : txt_FwallN.Width = WTxt
        txt_DirE.Width = WTxt : txt_AlatE.Width = WTxt : txt_AlatopeningE.Width = WTxt : txt_FglazingE.Width = WTxt : txt_FwallE.Width = WTxt
        txt_DirS.Width = WTxt : txt_AlatS.Width = WTxt : txt_AlatopeningS.Width = WTxt : txt_FglazingS.Width = WTxt : txt_FwallS.Width = WTxt
        txt_DirW.Width = WTxt : txt_AlatW.Width = WTxt : txt_AlatopeningW.Width = WTxt : txt_FglazingW.Width = WTxt : txt_FwallW.Width = WTxt

        ' All five boxes of one direction share a column: north at 3, east at 143, south at 283,
        ' west at 423.
        txt_DirN.Left = LeftTxtDir : txt_AlatN.Left = LeftTxtDir : txt_AlatopeningN.Left = LeftTxtDir : txt_FglazingN.Left = LeftTxtDir : txt_FwallN.Left = LeftTxtDir
        txt_DirE.Left = LeftTxtAlat : txt_AlatE.Left = LeftTxtAlat : txt_AlatopeningE.Left = LeftTxtAlat : txt_FglazingE.Left = LeftTxtAlat : txt_FwallE.Left = LeftTxtAlat
        txt_DirS.Left = LeftTxtAlatOpening : txt_AlatS.Left = LeftTxtAlatOpening : txt_AlatopeningS.Left = LeftTxtAlatOpening : txt_FglazingS.Left = LeftTxtAlatOpening : txt_FwallS.Left = LeftTxtAlatOpening
        txt_DirW.Left = LeftTxtGlazing : txt_AlatW.Left = LeftTxtGlazing : txt_AlatopeningW.Left = LeftTxtGlazing : txt_FglazingW.Left = LeftTxtGlazing : txt_FwallW.Left = LeftTxtGlazing

        ' TopPos is a running cursor. Each block is placed at TopPos, then the cursor moves down
        ' by the block's height plus 2.
        PictureBox2.Top = Pan_BuildingLabels.Top
        ' The location heading and its panels stack directly under Pan_BuildingLabels.
        TopPos = Pan_BuildingLabels.Top + Pan_BuildingLabels.Height + 2
        etq_LocationMenu.Top = TopPos
        TopPos = TopPos + etq_LocationMenu.Height + 2
        Pan_LocationLabel1.Top = TopPos : Pan_LocationVariables1.Top = TopPos
        TopPos = TopPos + Pan_LocationLabel1.Height + 2
        ' The facade section restarts at TOPSOLUTION instead of continuing below the location
        ' panels.
        etq_FacadeGeometry.Top = TOPSOLUTION
        TopPos = etq_FacadeGeometry.Top + etq_FacadeGeometry.Height + 2
        Pan_FacadeGeometryLabel2.Top = TopPos : Pan_FacadeGeometryVariables2.Top = TopPos : Pan_FacadeGeometryUnit2.Top = TopPos
        TopPos = TopPos + Pan_FacadeGeometryLabel2.Height + 2
        etq_FacadeProperties.Top = TopPos
        TopPos = TopPos + etq_FacadeProperties.Height + 2
        Pan_FacadePropertiesLabel.Top = TopPos : Pan_FacadePropertiesVariables.Top = TopPos : Pan_FacadePropertiessUnit.Top = TopPos
        TopPos = TopPos + Pan_FacadePropertiesLabel.Height + 2
        etq_FacadePropertiesExpert.Top = TopPos
        TopPos = TopPos + etq_FacadePropertiesExpert.Height + 2
        Pan_FacadePropertiesExpertLabel.Top = TopPos : Pan_FacadePropertiesExpertVariables.Top = TopPos : Pan_FacadePropertiesExpertUnit.Top = TopPos
        TopPos = TopPos + Pan_FacadePropertiesExpertLabel.Height + 2
        etq_AddInput.Top = TopPos
        TopPos = TopPos + etq_AddInput.Height + 2
        Pan_AddInputLabel.Top = TopPos : Pan_AddInputVariable.Top = TopPos : Pan_AddInputUnit.Top = TopPos


        ' The roof section also starts at TOPSOLUTION, level with the facade and ground-floor
        ' sections.
        etq_Roof.Top = TOPSOLUTION
        TopPos = etq_Roof.Top + etq_Roof.Height + 2
        Pan_RoofLabel.Top = TopPos : Pan_RoofVariables.Top = TopPos : Pan_RoofUnit.Top = TopPos
        TopPos = Pan_RoofLabel.Top + Pan_RoofLabel.Height + 2
        etq_RoofExpert.Top = TopPos
        TopPos = etq_RoofExpert.Top + etq_RoofExpert.Height + 2
        Pan_RoofExpertLabel.Top = TopPos : Pan_RoofExpertVariables.Top = TopPos : Pan_RoofExpertUnit.Top = TopPos

        ' The ground-floor section starts at TOPSOLUTION too. PictureBox1 shares the top of its
        ' first row.
        etq_GroundFloor.Top = TOPSOLUTION
        TopPos = etq_GroundFloor.Top + etq_GroundFloor.Height + 2
        Pan_GroundFloorLabel.Top = TopPos : Pan_GroundFloorVariables.Top = TopPos : Pan_GroundFloorUnit.Top = TopPos : PictureBox1.Top = TopPos
        ' There is no 2-pixel gap here: the slab, basement and suspended variants follow the
        ' ground-floor row directly.
        TopPos = TopPos + Pan_GroundFloorLabel.Height
        ' All three variant rows get the same top, so they occupy one shared slot.
        Pan_SlabonGroundFloorLabel.Top = TopPos : Pan_SlabonGroundFloorVariables.Top = TopPos : Pan_SlabonGroundFloorUnit.Top = TopPos
        Pan_BasementLabel.Top = TopPos : Pan_BasementVariables.Top = TopPos : Pan_BasementUnit.Top = TopPos
        Pan_SuspendedLabel.Top = TopPos : Pan_SuspendedVariables.Top = TopPos : Pan_SuspendedUnit.Top = TopPos
        TopPos = TopPos + Pan_SlabonGroundFloorLabel.Height + 2
        etq_GroundFloorExpert.Top = TopPos
        TopPos = etq_GroundFloorExpert.Top + etq_GroundFloorExpert.Height + 2
        Pan_GroundFloorExpertLabel.Top = TopPos : Pan_GroundFloorExpertVariables.Top = TopPos : Pan_GroundFloorExpertUnit.Top = TopPos
        ' Indoor conditions and occupancy are laid out from a fixed top of 29, independent of the
        ' other sections.
        TopPos = 29
        etq_IndoorConditions.Top = TopPos
        TopPos = TopPos + etq_IndoorConditions.Height + 2
        Pan_IndorConditionsLabel.Top = TopPos : Pan_IndorConditionsVariables.Top = TopPos : Pan_IndorConditionsUnit.Top = TopPos
        TopPos = TopPos + Pan_IndorConditionsLabel.Height + 2
        etq_Occupancy.Top = TopPos
        TopPos = TopPos + etq_Occupancy.Height + 2
        ' The occupancy groupbox is placed at x 12, the same left edge as the label blocks.
        GroupBox_Occupancy.Location = New Point(12, TopPos)
        TopPos = TopPos + GroupBox_Occupancy.Height + 2
        ' The kitchen and other groupboxes form two side-by-side rows, each 2 pixels below the row
        ' above.
        ControlGroupbox_OccKitchMtoF.Top = TopPos
        ControlGroupbox_OccOtherMtoF.Top = TopPos
        TopPos = TopPos + ControlGroupbox_OccKitchMtoF.Height + 2
        ControlGroupbox_OccKitchStoS.Top = TopPos
        ControlGroupbox_OccOtherStoS.Top = TopPos

    End Sub


#End Region


#End Region

End Class
