''' <summary>
''' A test form that sits a text box over a combo box so that only the combo's 18-pixel arrow shows,
''' widens the combo while its list is open, and mirrors a vertical scroll bar's settings in text
''' boxes. Load lays out the controls and fills the boxes from the scroll bar. The TextChanged
''' handlers then parse edits back into the scroll bar, and Scroll refreshes the value box.
''' </summary>
Public Class Frm_Test2

    Private Sub Frm_Test2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtTest.Top = cmbTest.Top
        txtTest.Left = cmbTest.Left
        cmbTest.Items.Clear()
        cmbTest.Items.Add("Defaut")
        cmbTest.Items.Add("User")
        cmbTest.SelectedIndex = 0

        txtTest.Text = "1400"
        txtTest.Height = 21
        txtTest.Width = cmbTest.Width - 18
        txtTest.BringToFront()
        cmbTest.Width = 18
        cmbTest.Left = txtTest.Width + txtTest.Left
        cmbTest.DropDownWidth = 143

        'VScrollBar1.Minimum  Allowed integers range from -2,147,483,648 through 2,147,483,647 and ensure that the Maximum property value takes into account the LargeChange property value. For example, an exception is thrown if the Maximum property is set to 10, the LargeChange property is set to 20, and you attempt to set the Maximum property to 0.
        txt_Min.Text = VScrollBar1.Minimum.ToString
        ' Each assignment raises that box's TextChanged handler, which writes the same value back
        ' to the scroll bar.
        txt_Maximum.Text = VScrollBar1.Maximum.ToString
        txt_Value.Text = VScrollBar1.Value.ToString
        txt_SmallChange.Text = VScrollBar1.SmallChange.ToString
        txt_LargeChange.Text = VScrollBar1.LargeChange.ToString
    End Sub

    Private Sub cmbTest_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTest.DropDown
        cmbTest.BringToFront()
        ' While the list is open, the combo covers the text box at its full DropDownWidth.
        cmbTest.Left = txtTest.Left
        cmbTest.Width = cmbTest.DropDownWidth
    End Sub

    Private Sub cmbTest_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTest.DropDownClosed
        ' Restores the same 18-pixel arrow layout that Load sets up.
        txtTest.BringToFront()
        cmbTest.Width = 18
        cmbTest.Left = txtTest.Width + txtTest.Left
        cmbTest.DropDownWidth = 143
    End Sub


    Private Sub VScrollBar1_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles VScrollBar1.Scroll
        txt_Value.Text = VScrollBar1.Value.ToString
    End Sub

    Private Sub txt_Min_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_Min.TextChanged
        Dim value As Integer
        ' TryParse rejects partial input such as "-" while typing, so the previous Minimum stays.
        If Integer.TryParse(txt_Min.Text, value) Then
            VScrollBar1.Minimum = value
        End If
    End Sub
    Private Sub txt_LargeChange_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_LargeChange.TextChanged
        Dim value As Integer
        ' Negative values are skipped, because LargeChange throws on them.
        If Integer.TryParse(txt_LargeChange.Text, value) AndAlso value >= 0 Then
            VScrollBar1.LargeChange = value
        End If
    End Sub
    Private Sub txt_Maximum_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_Maximum.TextChanged
        Dim value As Integer
        If Integer.TryParse(txt_Maximum.Text, value) Then
            VScrollBar1.Maximum = value
        End If
    End Sub
    Private Sub txt_SmallChange_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_SmallChange.TextChanged
        Dim value As Integer
        If Integer.TryParse(txt_SmallChange.Text, value) AndAlso value >= 0 Then
            VScrollBar1.SmallChange = value
        End If
    End Sub
End Class
