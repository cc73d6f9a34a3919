' Shows the about window. On load, it fills the Bloc dictionary with the captions from the
' #FRMABOUT section of the language file and applies two of them. Each repaint draws a black
' border round the form. On the img_Main surface it draws a two-colour product name, a title with
' an underline bar and two text columns. DrawAbout reads the DEVELOPED and INFORMATION keys from
' Bloc, so Bloc must be filled before img_Main paints, and a missing key throws
' KeyNotFoundException while drawing.
Imports System.Drawing
Public Class Frm_About
    ''' <summary>
    ''' Filled once by GestionLangue and kept for the form's lifetime so DrawAbout can read its
    ''' captions on every repaint.
    ''' </summary>
    Private Bloc As New Dictionary(Of String, String)
    Private lBuild As Boolean = False

#Region "Initialisation fenetres"
    Private Sub Frm_About_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GestionLangue()
        InitialisationFenetre()
    End Sub
#End Region

#Region "GestionLangue"
    Private Sub GestionLangue()
        Dim objFic As New cls_LinesOfFile(FileLogiciel.Langue, "#FRMABOUT")

        objFic.CreationBloc(Bloc)
        ' A key absent from the section makes the indexer throw; the catch reports it, and a
        ' caption already set before the failing key stays applied.
        Try
            Me.Text = Bloc("TITLE")
            cmd_Valider.Text = Bloc("CLOSE")
        Catch ex As Exception
            GestionErreursDRATATIA(Me.Name, "GestionLangue", "Probleme dans la lecture des champs langue")
        End Try
    End Sub
#End Region

    Private Sub InitialisationFenetre()
        etq_Copyright.BackColor = Color.Transparent
        '-----------------------------------------------------------------------------------
        Me.Icon = Frm_Main.Icon
    End Sub

    Private Sub Frm_About_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        DessineFrmAbout(e.Graphics)
    End Sub

    Public Sub DessineFrmAbout(ByVal MyGr As Graphics)
        ' Width - 1 and Height - 1 keep the one-pixel pen's right and bottom edges inside the
        ' drawable area.
        MyGr.DrawRectangle(Pens.Black, 0, 0, Me.Width - 1, Me.Height - 1)
    End Sub

    Private Sub cmd_Valider_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd_Valider.Click
        Me.Close()
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start(LinkLabel1.Text)
    End Sub
    Private Sub img_Main_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles img_Main.Paint
        Me.DrawAbout(e.Graphics, img_Main.ClientRectangle.Width, img_Main.ClientRectangle.Height)
    End Sub

    Sub DrawAbout(ByVal MyGr As Graphics, ByVal sWI As Single, ByVal sHI As Single)
        Dim Ft As Font
        Dim typeFont As New Font("Arial", 36, FontStyle.Bold Or FontStyle.Italic)
        Dim typeFontLabel As New Font("Arial", 16, FontStyle.Bold Or FontStyle.Italic)

        Dim LabelStructure As String
        Dim fLen_LabelStructure As Single
        Dim WLS As Single, HLS As Single
        Dim WBlank As Single
        Dim leftPos As Single
        Dim HTitre As Single
        Dim centerAbscisse As Single
        Dim XRot As Single
        Dim iCpt As Integer
        Dim spaceLabel As Single, leftLabel As Single

        LabelStructure = InfoLogiciel.Racine

        Dim logoMinBrush As New SolidBrush(ClrLogoAM)
        Dim labelGrisFonceAMBrush As New SolidBrush(AMDarkGrayAM)
        Dim labelBleuAMBrush As New SolidBrush(AMBlueAM)
        Dim labelOrangeECOBrush As New SolidBrush(ClrLogoECO)
        Dim clrChoice As Drawing.Color
        Dim mySolidBrush As SolidBrush

        clrChoice = Color.White

        'LabelStructure
        fLen_LabelStructure = MyGr.MeasureString(LabelStructure.Substring(0, 2), typeFont).Width
        HLS = MyGr.MeasureString(LabelStructure, typeFont).Height
        ' The second part starts WBlank (45% of an "x" width) left of the first part's measured
        ' width, closing the padding MeasureString adds so both parts read as one word.
        WBlank = MyGr.MeasureString("x", typeFont).Width * 0.45!
        WLS = MyGr.MeasureString("x", typeFontLabel).Height * 0.25!

        ' Each part is drawn twice, first in light gray one pixel down and right as a shadow, then
        ' at 24,24 in its colour; Racine must have at least two characters or Substring throws.
        MyGr.DrawString(LabelStructure.Substring(0, 2), typeFont, Brushes.LightGray, 25, 25)
        MyGr.DrawString(LabelStructure.Substring(2), typeFont, Brushes.LightGray, 24 + fLen_LabelStructure - WBlank + 1, 25)
        MyGr.DrawString(LabelStructure.Substring(0, 2), typeFont, logoMinBrush, 24, 24)
        MyGr.DrawString(LabelStructure.Substring(2), typeFont, labelOrangeECOBrush, 24 + fLen_LabelStructure - WBlank, 24)
        HTitre = 25 + HLS + WLS
        MyGr.DrawString(VersionLogiciel.Titre, typeFontLabel, Brushes.White, 25, HTitre + 1)
        MyGr.DrawString(VersionLogiciel.Titre, typeFontLabel, labelOrangeECOBrush, 24, HTitre)
        HTitre = HTitre + WLS + MyGr.MeasureString(VersionLogiciel.Titre, typeFontLabel).Height
        ' The bar spans sWI - 48, leaving 24 pixels at each side; a 400-wide surface gets a
        ' 352-pixel bar from x 24.
        MyGr.FillRectangle(Brushes.White, 25, HTitre + 1, sWI - 48, 3)
        MyGr.FillRectangle(labelOrangeECOBrush, 24, HTitre, sWI - 48, 3)
        ' HLS is reused as the top of the left-hand column, two gaps below the bar.
        HLS = HTitre + WLS * 2

        Ft = New Font("Arial", 9, FontStyle.Bold)
        ' With sWI 400 and sHI 300, the right column's heading is drawn at 259,175 and its lines
        ' at x 269.
        centerAbscisse = sWI / 2 + 4 + 55
        fLen_LabelStructure = MyGr.MeasureString(Bloc("DEVELOPED") & " :", Ft).Width
        ' From here WLS is the line step, 1.25 times the 9-point font height, and the last lines
        ' of each block step 1.2 times that.
        WLS = (MyGr.MeasureString("x", Ft).Height * 1.25!)
        XRot = centerAbscisse + 10
        mySolidBrush = New SolidBrush(clrChoice)
        HTitre = sHI / 2 + 25
        MyGr.DrawString(Bloc("DEVELOPED") & " :", Ft, mySolidBrush, centerAbscisse, HTitre)
        HTitre = HTitre + WLS
        MyGr.DrawString("ELNEVIK", Ft, mySolidBrush, XRot, HTitre)
        HTitre = HTitre + WLS
        MyGr.DrawString("Building A", Ft, mySolidBrush, XRot, HTitre)
        HTitre = HTitre + WLS
        MyGr.DrawString("1 Example Street", Ft, mySolidBrush, XRot, HTitre)
        HTitre = HTitre + WLS
        MyGr.DrawString("Suite 100", Ft, mySolidBrush, XRot, HTitre)
        HTitre = HTitre + WLS * 1.2!
        MyGr.DrawString("F-00000 EXAMPLE CITY (FRANCE)", Ft, mySolidBrush, XRot, HTitre)

        ' The left column reuses the font, brush and line step, starting at x 28 with its lines
        ' indented to 38.
        centerAbscisse = 28
        HTitre = HLS
        XRot = centerAbscisse + 10
        MyGr.DrawString(Bloc("INFORMATION") & " :", Ft, mySolidBrush, centerAbscisse, HTitre)
        HTitre = HTitre + WLS
        MyGr.DrawString("PRIRONOR", Ft, mySolidBrush, XRot, HTitre)
        HTitre = HTitre + WLS
        MyGr.DrawString("COMMERCIAL SECTIONS", Ft, mySolidBrush, XRot, HTitre)
        HTitre = HTitre + WLS
        MyGr.DrawString("Département Assitance Technique", Ft, mySolidBrush, XRot, HTitre)
        HTitre = HTitre + WLS
        MyGr.DrawString("10 rue de l'Exemple", Ft, mySolidBrush, XRot, HTitre)
        HTitre = HTitre + WLS * 1.2!
        MyGr.DrawString("L-0000 EXAMPLE CITY (LUXEMBOURG)", Ft, mySolidBrush, XRot, HTitre)
        HTitre = HTitre + WLS * 1.2!
        MyGr.DrawString("Tel. +352 00 00 0000 ", Ft, mySolidBrush, XRot, HTitre)

        ' The fonts and brushes are created on every paint, so they are released before returning.
        typeFont.Dispose()
        typeFontLabel.Dispose()
        Ft.Dispose()
        mySolidBrush.Dispose()
        logoMinBrush.Dispose()
        labelBleuAMBrush.Dispose()
        labelGrisFonceAMBrush.Dispose()
        labelOrangeECOBrush.Dispose()

    End Sub

End Class
