''' <summary>
''' Update dialog: the version published on the update address against the running one. After the
''' start's check (iComWnd = NouvelleVersion) it reads the copy already downloaded, otherwise
''' (Configuration) it downloads it again. iComWnd is left to the callers.
''' </summary>
Public Class Frm_UpDate
    Private Bloc As New Dictionary(Of String, String)
    Private BlocMAJ As New Dictionary(Of String, String)
    Private lAccesOK As Boolean = True

    Private Sub Frm_UpDate_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitialisationFenetre()
        GestionLangue()
    End Sub

    Private Sub InitialisationFenetre()
        Me.Icon = Frm_Main.Icon
        If iComWnd = Enu_Fenetre.NouvelleVersion Then
            LireFichierUpDate(BlocMAJ)
        Else
            RecupereDonneesMAJInternet(BlocMAJ, lAccesOK)
        End If
    End Sub

    Private Sub GestionLangue()
        Dim objFic As New cls_LinesOfFile(FileLogiciel.Langue, "#FRMUPDATE")

        objFic.CreationBloc(Bloc)
        ' The first missing key jumps to the Catch, so later labels keep their designer text.
        Try
            Me.Text = Bloc("TITLE")
            cmd_Valider.Text = Bloc("CLOSE")
            If lAccesOK Then
                etq_Disponible.Text = RemplaceDollar(Bloc("AVAILABLE"), BlocMAJ("VERSION"))
            Else
                etq_Disponible.Text = Bloc("NOACCESS")
            End If
            etq_Actuelle.Text = RemplaceDollar(Bloc("CURRENT"), DRATATIAIndiceVersion().ToString)
        Catch ex As Exception
            GestionErreursDRATATIA(Me.Name, "GestionLangue", "Probleme dans la lecture des champs langue")
        End Try
    End Sub

    Private Sub cmd_Valider_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd_Valider.Click
        Me.Close()
    End Sub

End Class
