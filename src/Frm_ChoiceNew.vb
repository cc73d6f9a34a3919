''' <summary>
''' Asks the user to choose between a bridge and a building structure. InitialiseFenetre sets
''' iComWnd to Annuler, so every way of closing except OK leaves it that way. OK sets iComWnd to
''' Nulle and stores the chosen Enu_TypeStructure in Tag. The CheckedChanged events of both options
''' recolour the labels, so the highlight always follows the current choice.
''' </summary>
Public Class Frm_ChoiceNew

    Private Sub Frm_ChoiceNew_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitialiseFenetre()
        GestionLangue()
    End Sub
#Region "GestionLangue"
    Private Sub GestionLangue()
        Dim Bloc As Dictionary(Of String, String)
        Dim ObjFic As New cls_LinesOfFile(FileLogiciel.Langue, "#FRMCHOICENEW")

        Bloc = New Dictionary(Of String, String)
        ObjFic.CreationBloc(Bloc)
        Try
            Me.Text = Bloc("TITLE")
            cmd_Annuler.Text = Bloc("CANCEL")
            cmd_Valider.Text = Bloc("OK")
            opt_Pont.Text = Bloc("BRIDGE")
            opt_Batiment.Text = Bloc("BUILDING")
        Catch ex As Exception
            GestionErreursDRATATIA(Me.Name, "GestionLangue", "Probleme dans la lecture des champs langue")
        End Try
    End Sub
#End Region
    Private Sub InitialiseFenetre()
        '----------------------------------------------------------------
        Me.Icon = Frm_Main.Icon
        '---------------------------------------------------------------- 
        iComWnd = Enu_Fenetre.Annuler
        ' Any DefaultTypeStructure other than Building preselects the bridge option.
        If DefaultTypeStructure = Enu_TypeStructure.Building Then
            opt_Batiment.Checked = True
        Else
            opt_Pont.Checked = True
        End If
        MAJColors()
    End Sub

    Private Sub MAJColors()
        Dim clrChoice As Drawing.Color = Drawing.Color.OrangeRed

        ' The unselected option is LightGray when the building is chosen, White when the bridge
        ' is.
        If opt_Batiment.Checked Then
            opt_Batiment.ForeColor = clrChoice
            opt_Pont.ForeColor = Drawing.Color.LightGray
        Else
            opt_Pont.ForeColor = clrChoice
            opt_Batiment.ForeColor = Drawing.Color.White
        End If
    End Sub

    Private Sub cmd_Valider_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd_Valider.Click
        iComWnd = Enu_Fenetre.Nulle
        If opt_Batiment.Checked Then
            ' Tag is set only on this path, so it holds a choice only when iComWnd has become
            ' Nulle.
            Me.Tag = Enu_TypeStructure.Building
        Else
            Me.Tag = Enu_TypeStructure.Bridge
        End If
        Me.Close()
    End Sub

    Private Sub cmd_Annuler_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd_Annuler.Click
        ' iComWnd keeps the Annuler value from InitialiseFenetre, and Tag is left unset.
        Me.Close()
    End Sub

    Private Sub ChangeOption(ByVal sender As Object, ByVal e As System.EventArgs) Handles opt_Batiment.CheckedChanged, opt_Pont.CheckedChanged
        ' A switch fires both options' events; the last call sees the final state, so the colours
        ' end correct.
        MAJColors()
    End Sub

End Class
