''' <summary>
''' Shows the calculation report MyNote page by page. It only reads MyNote: the caller builds the
''' report and disposes it.
''' </summary>
Public Class Frm_NoteCalcul

    ' Largeur de la page affichée (pixels)
    Private Const LARGEURPAGE As Integer = 850
    Private Bloc As New Dictionary(Of String, String)
    Private strPage As String = "Page"
    ''' <summary>
    ''' Page shown, counted from 1 and passed as is to DessinePage, which draws Pages(NumPage - 1);
    ''' only the Previous and Next buttons change it after loading.
    ''' </summary>
    Private NumPage As Integer

    Private Sub Frm_NoteCalcul_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GestionLangue()
        NumPage = 1
        AffichePage()
    End Sub

#Region "GestionLangue"
    Private Sub GestionLangue()
        Dim objFic As New cls_LinesOfFile(FileLogiciel.Langue, "#FRMNOTECALCUL")

        objFic.CreationBloc(Bloc)
        ' A missing key jumps to the Catch, so the controls after it keep their designer text and
        ' strPage keeps its default.
        Try
            Me.Text = Bloc("TITLE")
            cmd_Precedent.Text = Bloc("PREVIOUS")
            cmd_Suivant.Text = Bloc("NEXT")
            cmd_Fermer.Text = Bloc("CLOSE")
            strPage = Bloc("PAGE")
        Catch ex As Exception
            GestionErreursDRATATIA(Me.Name, "GestionLangue", "Probleme dans la lecture des champs langue")
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Draws page NumPage into a new image; the previous image is released.
    ''' </summary>
    Private Sub AffichePage()
        ' The height uses the same RAPPORTA4 ratio as the page drawn by DessinePage; with Largeur
        ' = 850 it gets u = 8.5 pixels per unit.
        Dim Page As New Bitmap(LARGEURPAGE, CInt(LARGEURPAGE * RAPPORTA4))

        Using MyGr As Graphics = Graphics.FromImage(Page)
            MyNote.DessinePage(MyGr, NumPage, LARGEURPAGE)
        End Using
        ' Releasing the previous bitmap keeps each page turn from leaving one more undisposed
        ' image behind.
        If img_Page.Image IsNot Nothing Then img_Page.Image.Dispose()
        img_Page.Image = Page
        pnl_Page.AutoScrollPosition = New Point(0, 0)
        etq_Page.Text = strPage & " " & NumPage & " / " & MyNote.NombrePages
        ' These two lines keep NumPage between 1 and NombrePages, since the click handlers move it
        ' without checking.
        cmd_Precedent.Enabled = (NumPage > 1)
        cmd_Suivant.Enabled = (NumPage < MyNote.NombrePages)
    End Sub

    Private Sub cmd_Precedent_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd_Precedent.Click
        NumPage -= 1
        AffichePage()
    End Sub

    Private Sub cmd_Suivant_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd_Suivant.Click
        NumPage += 1
        AffichePage()
    End Sub

    Private Sub cmd_Fermer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd_Fermer.Click
        Me.Close()
    End Sub

End Class
