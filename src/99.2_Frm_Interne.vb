''' <summary>
''' Form class whose Load handler is empty, so loading it runs no code of its own.
''' </summary>
Public Class Frm_Interne

    Private Sub Frm_Interne_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

End Class
