Public Class ColourForm
    'Changes the background colour of the writing area
    Private Sub btn_background_Click(sender As Object, e As EventArgs) Handles btn_background.Click
        ColorDialog1.Color = Form2.TextBox1.BackColor
        If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Form2.TextBox1.BackColor = ColorDialog1.Color
        End If
    End Sub

    Private Sub btn_close_Click(sender As Object, e As EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub

    'Gives the writing pad back what the Screen Options menu took from it
    Private Sub ColourForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Form2.MenuStrip1.Enabled = True
        Form2.TextBox1.Enabled = True
        Form2.TopMost = True
    End Sub
End Class
