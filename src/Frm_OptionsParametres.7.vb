' Lays out the collapsible sections of an options panel with a custom vertical scrollbar, and
' checks edited values for concrete factors and truck transport parameters before storing them in
' MyConstLoc. Each section label's Tag string is the key into lExpandPan (expanded or not) and
' lMouseOnLab (cursor on its button zone). Clicking a label, scrolling and resizing all call
' DispositionExpand, which uses yZero, the negative of the scrollbar value. Every TextChanged
' handler returns at once while lBuild is set. Otherwise it validates the text, colours the box,
' and stores the value after multiplying it by the current unit factor. The MAJ_ helpers keep
' empty consumption equal to full consumption times RatioConso.
Imports DRATATIA.Mod_Declarations
Imports DRATATIA.Mod_Outils

Partial Public Class Frm_OptionsParametres
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets the scroll range from how far the content (yLast - yZero) reaches past the visible
    ''' panel height. For example, yLast 900, yZero 0 and height 400 give an overflow of 500 and
    ''' LargeChange 100. Maximum then becomes 600, so the thumb can reach 600 - 100 + 1 = 501, which
    ''' shows the bottom of the content.
    ''' </summary>
    Private Sub MAJ_VerticalScroll()

        VerticalScroll.Minimum = 0
        VerticalScroll.Maximum = CInt(yLast - yZero - Pan_Secondaire.ClientRectangle.Height)

        ' The range is also kept when content fits but yZero is not 0, so a view that is already
        ' scrolled can still return to the top.
        If yLast > Pan_Secondaire.ClientRectangle.Height Or yZero <> 0 Then
            'le plus ..  on se decalle du vscroll.height en value pour se mettre en bas de page
            VerticalScroll.LargeChange = CInt((yLast - yZero - Pan_Secondaire.ClientRectangle.Height) / 5)
            VerticalScroll.Maximum = CInt(yLast - yZero - Pan_Secondaire.ClientRectangle.Height)
            VerticalScroll.Maximum += VerticalScroll.LargeChange
        Else
            ' Nothing to scroll: the range and value are collapsed to 0.
            VerticalScroll.Minimum = 0
            VerticalScroll.Maximum = 0
            VerticalScroll.Value = 0
        End If

        VerticalScroll.Visible = True
        ' The general panel is narrowed by the scrollbar width, a 2-pixel gap and the right edge
        ' of ListBox1, then redrawn so its frame matches the new width.
        Pan_General.Width = Pan_Info.Width - VerticalScroll.Width - 2 - ListBox1.Right
        Pan_General.Invalidate()

        ' Debug readout of the current range and value.
        etq_Test.Text = "vMax " & VerticalScroll.Maximum.ToString & " Value " & VerticalScroll.Value.ToString
    End Sub

    Private Sub GestionClickLabels(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles etq_Scrap.Click, etq_Other.Click, etq_Swiss.Click, etq_German.Click, etq_European.Click, etq_Global.Click, etq_Gen.Click, etq_Recycl.Click, _
                etq_UsePhase.Click
        ' The label's Tag must be a key held in lExpandPan and lMouseOnLab. Toggling the flag and
        ' then calling DispositionExpand re-lays out the sections, and Invalidate redraws the
        ' expand symbol.
        lExpandPan(sender.tag.ToString) = Not lExpandPan(sender.tag.ToString)
        DispositionExpand()
        sender.Invalidate()
    End Sub

    Private Sub GestionMouseMoveLabels(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
        Handles etq_Scrap.MouseMove, etq_Other.MouseMove, etq_Swiss.MouseMove, etq_German.MouseMove, etq_European.MouseMove, etq_Global.MouseMove, etq_Gen.MouseMove, etq_Recycl.MouseMove, etq_UsePhase.MouseMove

        ' Only the square at the right end of the label, as wide as the label is high, acts as the
        ' button zone. A 200x20 label reacts to X above 180.
        If e.X > (sender.Width - sender.Height) Then
            lMouseOnLab(sender.tag.ToString) = True

            Dim strInfo(0) As String
            ' The hint offers closing when the section is expanded and expanding when it is
            ' collapsed, titled with the label text.
            If lExpandPan(sender.tag.ToString) Then
                strInfo(0) = strClose
            Else : strInfo(0) = strExpand
            End If
            Me.AfficheInfo(Enu_TypeInfo.Information, strInfo, sender.text)
        Else
            lMouseOnLab(sender.tag.ToString) = False
            EffaceInfo()
        End If

        ' Redraw so PaintEtiquettes shows or removes the highlight.
        sender.Invalidate()
    End Sub

    Private Sub GestionMouseLeaveLabels(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles etq_Scrap.MouseLeave, etq_Other.MouseLeave, etq_Swiss.MouseLeave, etq_German.MouseLeave, etq_European.MouseLeave, etq_Global.MouseLeave, etq_Gen.MouseLeave, etq_Recycl.MouseLeave, etq_UsePhase.MouseLeave
        ' Leaving the label clears both the highlight and the info text.
        lMouseOnLab(sender.tag.ToString) = False
        sender.Invalidate()
        EffaceInfo()
    End Sub

    Private Sub GestionMouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseWheel

        Dim vNewValue As Integer
        Dim vMaxValue As Integer

        vNewValue = VerticalScroll.Value
        ' A wheel notch has a Delta of 120, so each notch moves by one LargeChange, and wheeling
        ' up (positive Delta) lowers the value. Value 200, LargeChange 100, Delta 120 gives 100.
        vNewValue = CInt(vNewValue - (e.Delta) / 120 * VerticalScroll.LargeChange)

        If vNewValue < 0 Then vNewValue = 0

        ' The highest value the thumb can reach, the same limit worked through in
        ' MAJ_VerticalScroll.
        vMaxValue = VerticalScroll.Maximum - VerticalScroll.LargeChange + 1
        If vNewValue > vMaxValue Then vNewValue = vMaxValue

        VerticalScroll.Value = vNewValue
        ' yZero is the layout offset DispositionExpand reads, so it must be set before the call.
        yZero = -VerticalScroll.Value

        DispositionExpand()
    End Sub

    Private Sub Pan_General_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Pan_General.Paint
        ' The frame is drawn with the panel's Tag as its text and the font of
        ' txt_IF_EOLScrapWorldPEC.
        DrawCadrePanel(e.Graphics, Pan_General.ClientRectangle.Width, Pan_General.ClientRectangle.Height, _
                       ClrBordPanel, Pan_General.Tag.ToString, txt_IF_EOLScrapWorldPEC.Font.Name)
    End Sub

    Private Sub PaintEtiquettes(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles etq_European.Paint, etq_German.Paint, etq_Global.Paint, etq_Swiss.Paint, etq_Other.Paint, etq_Scrap.Paint, etq_Gen.Paint, etq_Recycl.Paint, etq_UsePhase.Paint
        Dim vClrBackLabel As Color

        ' Hover colour applies only while the cursor is on the button zone. DrawExpandSystem
        ' receives the inverse of the expanded flag to choose its symbol.
        If lMouseOnLab(sender.tag.ToString) Then vClrBackLabel = ClrMouseOnBtn Else vClrBackLabel = ClrBackPanel

        DrawExpandSystem(e.Graphics, sender.clientrectangle.width, sender.clientrectangle.height, _
                         vClrBackLabel, Not lExpandPan(sender.tag.ToString), lMouseOnLab(sender.tag.ToString))


    End Sub

    Private Sub Frm_OptionsParametres_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        DispositionExpand()
        Pan_General.Invalidate()
    End Sub

    Private Sub VerticalScroll_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles VerticalScroll.Scroll
        ' Scroll events raised while lBuild is set are ignored so they do not move the layout.
        If lBuild Then Exit Sub ' chargement de l'unite
        yZero = -VerticalScroll.Value
        DispositionExpand()
    End Sub

#Region "Beton"
    ''' <summary>
    ''' A factors are per mass per density and B factors per mass. The Rho A factor is a density
    ''' ratio (factor 1), and the Rho B factor is a density. kConvUnit turns the displayed value
    ''' into the stored one, for example stored A GWP = entered value * kUnitGWP / kUnitMasse /
    ''' kUnitDensite.
    ''' </summary>
    Private Sub ChangedABFactorsConcrete(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles txt_AConcreteGWP.TextChanged, txt_BConcreteGWP.TextChanged, txt_BConcretePEC.TextChanged, txt_AConcretePEC.TextChanged, txt_BConcreteRho.TextChanged, txt_AConcreteRho.TextChanged

        If lBuild Then Exit Sub

        Dim kConvUnit As Double
        Dim strUnit As String

        Dim ValDouble As Double
        Select Case sender.name
            Case txt_AConcreteGWP.Name
                kConvUnit = kUnitGWP(indUnitGWP) / kUnitMasse(indUnitMasse) / kUnitDensite(indUnitDensite)
                strUnit = " " & tabUnitGWP(indUnitGWP) & "/" & tabUnitMasse(indUnitMasse) & "/" & tabUnitDensite(indUnitDensite)
            Case txt_BConcreteGWP.Name
                kConvUnit = kUnitGWP(indUnitGWP) / kUnitMasse(indUnitMasse)
                strUnit = " " & tabUnitGWP(indUnitGWP) & "/" & tabUnitMasse(indUnitMasse)
            Case txt_AConcretePEC.Name
                kConvUnit = kUnitPEC(indUnitPEC) / kUnitMasse(indUnitMasse) / kUnitDensite(indUnitDensite)
                strUnit = " " & tabUnitPEC(indUnitPEC) & "/" & tabUnitMasse(indUnitMasse) & "/" & tabUnitDensite(indUnitDensite)
            Case txt_BConcretePEC.Name
                kConvUnit = kUnitPEC(indUnitPEC) / kUnitMasse(indUnitMasse)
                strUnit = " " & tabUnitPEC(indUnitPEC) & "/" & tabUnitMasse(indUnitMasse)
            Case txt_AConcreteRho.Name
                kConvUnit = 1
                strUnit = " (" & tabUnitDensite(indUnitDensite) & ")/(" & tabUnitDensite(indUnitDensite) & ")"
            Case txt_BConcreteRho.Name
                kConvUnit = kUnitDensite(indUnitDensite)
                strUnit = " " & tabUnitDensite(indUnitDensite)
        End Select

        ' Returns non-zero on invalid input. On success the parsed value in display units is
        ' placed in ValDouble.
        Dim ReError As Integer = ValideSaisieTextBoxForm(sender.name, sender.text, False, True, _
                                                         0 / kConvUnit, False, 0, _
                                                         ScalUnitGWP(indUnitGWP), DigitUnitGWP(indUnitGWP), strUnit, ValDouble, True)

        ' The Integer result is tested as a Boolean. Any error code only turns the text red and
        ' leaves MyConstLoc unchanged.
        If ReError Then
            sender.ForeColor = ColorError
        Else
            sender.forecolor = ColorOK
            Select Case sender.name
                Case txt_AConcreteGWP.Name
                    MyConstLoc.AGWPBeton = ValDouble * kConvUnit
                Case txt_BConcreteGWP.Name
                    MyConstLoc.BGWPBeton = ValDouble * kConvUnit
                Case txt_AConcretePEC.Name
                    MyConstLoc.APECBeton = ValDouble * kConvUnit
                Case txt_BConcretePEC.Name
                    MyConstLoc.BPECBeton = ValDouble * kConvUnit
                Case txt_AConcreteRho.Name
                    MyConstLoc.ARhoBeton = ValDouble * kConvUnit
                Case txt_BConcreteRho.Name
                    MyConstLoc.BRhoBeton = ValDouble * kConvUnit
            End Select

        End If
    End Sub
#End Region

#Region "ParamTransportPavillon"
    ''' <summary>
    ''' Payload is entered in the chosen mass unit and stored after multiplying by kUnitMasse.
    ''' </summary>
    Private Sub txt_RegularStandartPayLoad_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_RegularStandartPayLoad.TextChanged
        If lBuild Then Exit Sub

        Dim ValDouble As Double
        Dim ReError As Integer = ValideSaisieTextBoxForm(sender.name, sender.text, False, True, _
                                       1 / kUnitMasse(indUnitMasse), False, 0, _
                                       ScalUnitMasse(indUnitMasse), DigitUnitMasse(indUnitMasse), _
                                       " " & tabUnitMasse(indUnitMasse), ValDouble, True)

        If ReError Then
            sender.ForeColor = ColorError
        Else
            sender.forecolor = ColorOK
            MyConstLoc.TruckStandartPayLoad = ValDouble * kUnitMasse(indUnitMasse)
        End If

    End Sub

    ''' <summary>
    ''' Full consumption is stored, and then the matching empty-consumption box is rewritten from
    ''' ConsoFull * RatioConso, because the ratio is kept. Full 40 and ratio 0.75 display an empty
    ''' consumption of 30.
    ''' </summary>
    Private Sub txt_FullConso_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles txt_RegularFullConso.TextChanged, txt_MixerFullConso.TextChanged
        If lBuild Then Exit Sub

        Dim ValDouble As Double
        Dim ReError As Integer = ValideSaisieTextBoxForm(sender.name, sender.text, False, True, _
                                       0 / kUnitConsommation(indUnitConsommation), False, 0, _
                                       ScalUnitConsommation(indUnitConsommation), DigitUnitConsommation(indUnitConsommation), _
                                       " " & tabUnitConsommation(indUnitConsommation), ValDouble, True)

        If ReError Then
            sender.ForeColor = ColorError
        Else
            sender.forecolor = ColorOK
            Select Case sender.name
                Case txt_RegularFullConso.Name
                    MyConstLoc.TruckRegular.ConsoFull = ValDouble * kUnitConsommation(indUnitConsommation)
                    MAJ_EmptyConso(MyConstLoc.TruckRegular, txt_RegularEmptyConso)
                Case txt_MixerFullConso.Name
                    MyConstLoc.TruckMixer.ConsoFull = ValDouble * kUnitConsommation(indUnitConsommation)
                    MAJ_EmptyConso(MyConstLoc.TruckMixer, txt_MixerEmptyConso)
            End Select
        End If

    End Sub

    Private Sub ChangedEmptyConso(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_RegularEmptyConso.TextChanged, txt_MixerEmptyConso.TextChanged
        If lBuild Then Exit Sub

        ' The current full consumption is the upper limit, converted to display units, so empty
        ' consumption cannot exceed full.
        Dim MaxValue As Double
        Select Case sender.name
            Case txt_RegularEmptyConso.Name
                MaxValue = MyConstLoc.TruckRegular.ConsoFull
            Case txt_MixerEmptyConso.Name
                MaxValue = MyConstLoc.TruckMixer.ConsoFull
        End Select

        Dim ValDouble, ratio As Double
        Dim ReError As Integer = ValideSaisieTextBoxForm(sender.name, sender.text, False, True, _
                                       0 / kUnitConsommation(indUnitConsommation), True, MaxValue / kUnitConsommation(indUnitConsommation), _
                                       ScalUnitConsommation(indUnitConsommation), DigitUnitConsommation(indUnitConsommation), _
                                       " " & tabUnitConsommation(indUnitConsommation), ValDouble, True)

        If ReError Then
            sender.ForeColor = ColorError
        Else
            sender.forecolor = ColorOK
            ' With full consumption 0 no ratio can be formed, so nothing is stored even though the
            ' text is shown as valid.
            If MaxValue > 0 Then
                ' Ratio is worked out in stored units. Empty 30 over full 40 gives 0.75, which is
                ' then written into the ratio box.
                ratio = ValDouble * kUnitConsommation(indUnitConsommation) / MaxValue
                Select Case sender.name
                    Case txt_RegularEmptyConso.Name
                        MyConstLoc.TruckRegular.RatioConso = ratio
                        MAJ_RatioConso(MyConstLoc.TruckRegular, txt_RegularRatioConsommation)
                    Case txt_MixerEmptyConso.Name
                        MyConstLoc.TruckMixer.RatioConso = ratio
                        MAJ_RatioConso(MyConstLoc.TruckMixer, txt_MixerRatioConso)
                End Select
            End If
        End If

    End Sub

    Private Sub MAJ_RatioConso(ByVal Camion As struc_Camion, ByVal TxtRatioConso As TextBox)

        ' lBuild is saved and restored, not simply cleared. Writing Text then does not fire the
        ' ratio handler, and a caller that already had lBuild set keeps it.
        Dim lBuildLoc As Boolean = lBuild
        lBuild = True

        Dim ratioConso As Double = Camion.RatioConso
        ' The ratio has no dimension and is formatted without unit conversion.
        TxtRatioConso.Text = GetStringInUnit(ratioConso, Enu_TypeVariable.SansDimension, _
                                             3, 2, False, False)

        lBuild = lBuildLoc
    End Sub

    Private Sub MAJ_EmptyConso(ByVal Camion As struc_Camion, ByVal TxtEmptyConso As TextBox)
        ' The same lBuild guard as MAJ_RatioConso stops the empty-consumption handler from
        ' recomputing the ratio from this rounded text.
        Dim lBuildLoc As Boolean = lBuild
        lBuild = True

        ' Empty consumption is never stored. It is always derived from ConsoFull and RatioConso.
        Dim EmptyConso As Double = Camion.ConsoFull * Camion.RatioConso
        TxtEmptyConso.Text = GetStringInUnit(EmptyConso, Enu_TypeVariable.Consommation, _
                                             3, 2, False, False)

        lBuild = lBuildLoc
    End Sub

    Private Sub txt_DieselDensity_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_DieselDensity.TextChanged
        If lBuild Then Exit Sub

        ' Diesel density is always entered in kg/l with factor 1, so no unit conversion happens.
        Dim kUnitDens As Double = 1
        Dim strUnit As String = "kg/l"
        Dim ValDouble As Double
        Dim ReError As Integer = ValideSaisieTextBoxForm(sender.name, sender.text, False, True, 0 / kUnitDens, _
                                                          False, 0, 3, 3, _
                                                          strUnit, ValDouble, True)

        If ReError Then
            sender.ForeColor = ColorError
        Else
            sender.forecolor = ColorOK
            MyConstLoc.DieselDensity = ValDouble * kUnitDens
        End If
    End Sub

    Private Sub txt_Ratio_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles txt_RegularRatioEmptyReturn.TextChanged, txt_RegularRatioConsommation.TextChanged, txt_MixerRatioConso.TextChanged, txt_MixerRatioEmptyReturn.TextChanged
        If lBuild Then Exit Sub

        Dim ValDouble As Double
        ' Ratios are limited to a maximum of 1.
        Dim ReError As Integer = ValideSaisieTextBoxForm(sender.name, sender.text, False, True, _
                                                          0 / 1, True, 1, _
                                                          3, 3, _
                                                          " ", ValDouble, True)

        If ReError Then
            sender.ForeColor = ColorError
        Else
            sender.forecolor = ColorOK
            Select Case sender.name
                ' A consumption ratio change rewrites the empty-consumption box. Empty-return
                ' ratios are only stored.
                Case txt_RegularRatioConsommation.Name
                    MyConstLoc.TruckRegular.RatioConso = ValDouble
                    MAJ_EmptyConso(MyConstLoc.TruckRegular, txt_RegularEmptyConso)
                Case txt_RegularRatioEmptyReturn.Name
                    MyConstLoc.TruckRegular.RatioEmptyReturn = ValDouble
                Case txt_MixerRatioConso.Name
                    MyConstLoc.TruckMixer.RatioConso = ValDouble
                    MAJ_EmptyConso(MyConstLoc.TruckMixer, txt_MixerEmptyConso)
                Case txt_MixerRatioEmptyReturn.Name
                    MyConstLoc.TruckMixer.RatioEmptyReturn = ValDouble
            End Select
        End If
    End Sub
#End Region

End Class
