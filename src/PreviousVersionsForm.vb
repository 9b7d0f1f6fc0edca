Imports System.IO
Public Class PreviousVersionsForm
    'Puts the text of the chosen backup back into the writing pad. The next Save then asks for a save path
    Private Sub btn_restore_Click(sender As Object, e As EventArgs) Handles btn_restore.Click
        If ComboBox1.SelectedItem Is Nothing Then
            Exit Sub
        End If
        Dim BackupText As String = File.ReadAllText(Path.Combine(Form2.TempFilePath, ComboBox1.SelectedItem.ToString))
        ' AutoSaveBackup writes the answer with WriteLine, so the new line it added is dropped.
        If BackupText.EndsWith(Environment.NewLine) Then
            BackupText = BackupText.Substring(0, BackupText.Length - Environment.NewLine.Length)
        End If
        Form2.TextBox1.Text = BackupText
        Form2.RestoredFromBackup = True
        Me.Close()
    End Sub

    Private Sub btn_close_Click(sender As Object, e As EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub

    'Gives the writing pad back what the Previous Versions menu took from it
    Private Sub PreviousVersionsForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Form2.MenuStrip1.Enabled = True
        Form2.TextBox1.Enabled = True
        Form2.TopMost = True
    End Sub
End Class
