Imports System.Threading

''' <summary>
''' Each test starts the program through App, so settings are the defaults plus the pairs given, and
''' backups go to the test's own folder unless DefaultBackupPath is given.
''' </summary>
Public Class BackupTests
    <Fact>
    Public Sub ChangedTextIsBackedUpAndAutoSavedOnTheTimer()
        ' With the candidate information screen off, no dialog opens at launch; the short
        ' RecoveryTimer is what lets the backup and the auto-save both happen within the 1500 ms
        ' sleeps below.
        Using app As New App("ShowCandidateInfoScreenOnLaunch", "0", "RecoveryTimer", "200")
            Dim examFile = app.File("auto.ExamText")
            File.WriteAllText(examFile, "")
            app.Run(Sub()
                        ' CurrentFilePath is set directly so auto-save has a file to write and no
                        ' save dialog opens, which would fail the step as unexpected.
                        app.Form2.CurrentFilePath = examFile
                        app.Form2.TextBox1.Text = "Draft"
                    End Sub)
            Thread.Sleep(1500)
            ' Single fails on zero or on several backups, so this also proves the timer wrote
            ' exactly one after the text changed.
            Dim backup = Directory.GetFiles(app.Folder, "*.ExamTextBackup").Single()
            ' The name is six number fields joined by hyphens: the third has four digits and the
            ' others have one or two.
            Assert.Matches("^\d{1,2}-\d{1,2}-\d{4}-\d{1,2}-\d{1,2}-\d{1,2}\.ExamTextBackup$", Path.GetFileName(backup))
            ' The backup holds the text plus one new line, which is the ending that btn_restore in
            ' PreviousVersionsForm strips.
            Assert.Equal("Draft" & Environment.NewLine, File.ReadAllText(backup))
            ' The exam file itself is rewritten as XML, with the text in its Answer element.
            Assert.Contains("<Answer>Draft</Answer>", File.ReadAllText(examFile))
            ' Nothing changed since: no other backup is written.
            Thread.Sleep(1500)
            Assert.Single(Directory.GetFiles(app.Folder, "*.ExamTextBackup"))
        End Using
    End Sub

    <Fact>
    Public Sub BackupsOlderThanADayAreDeletedAtTheStart()
        ' With no DefaultBackupPath the backups are in the all-users application-data folder.
        Dim folder = My.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData
        Dim oldBackup = Path.Combine(folder, "old.ExamTextBackup")
        Dim newBackup = Path.Combine(folder, "new.ExamTextBackup")
        File.WriteAllText(oldBackup, "old")
        ' Setting the time 25 hours back puts the old file just past one day, while the new file,
        ' written now, must survive.
        File.SetLastWriteTime(oldBackup, DateTime.Now.AddHours(-25))
        File.WriteAllText(newBackup, "new")
        Try
            ' An empty DefaultBackupPath replaces the folder that App set, so the program uses the
            ' shared folder; the checks run as soon as Form2 is shown, so the deletion must
            ' already be done by then.
            Using app As New App("DefaultBackupPath", "", "ShowCandidateInfoScreenOnLaunch", "0")
                Assert.False(File.Exists(oldBackup))
                Assert.True(File.Exists(newBackup))
            End Using
        Finally
            ' Clean-up removes every backup in the shared folder, including any the program wrote
            ' there during the test.
            For Each backup In Directory.GetFiles(folder, "*.ExamTextBackup")
                File.Delete(backup)
            Next
        End Try
    End Sub

    <Fact>
    Public Sub ARestoredBackupComesBackAndTheNextSaveAsksForAPath()
        Using app As New App("ShowCandidateInfoScreenOnLaunch", "0")
            For Each backup In {"earlier", "later", "old"}
                ' Each backup ends with a new line, as the program writes them; earlier is moved
                ' 20 minutes back, old 90 minutes back, and later stays at now.
                File.WriteAllText(app.File(backup & ".ExamTextBackup"), backup & " text" & Environment.NewLine)
            Next
            File.SetLastWriteTime(app.File("earlier.ExamTextBackup"), DateTime.Now.AddMinutes(-20))
            File.SetLastWriteTime(app.File("old.ExamTextBackup"), DateTime.Now.AddMinutes(-90))
            Dim saved = app.File("saved.ExamText")
            Dim restored = app.File("restored.ExamText")
            app.Run(Sub()
                        app.Form2.TextBox1.Text = "Now"
                        ' This first save asks for a path, which App.Choose answers with saved.
                        app.Form2.SaveToolStripMenuItem.PerformClick()
                    End Sub, App.Choose(saved))
            app.Run(Sub()
                        app.Form2.PreviousVersionsToolStripMenuItem.PerformClick()
                        Dim versions = ExamWritePad.My.MyProject.Forms.PreviousVersionsForm
                        Assert.False(app.Form2.MenuStrip1.Enabled)
                        ' The list is expected to hold the 20-minute and the fresh backup but not
                        ' the 90-minute one; sorting makes the check independent of list order.
                        Assert.Equal({"earlier.ExamTextBackup", "later.ExamTextBackup"}, versions.ComboBox1.Items.Cast(Of String).OrderBy(Function(n) n))
                        versions.ComboBox1.SelectedItem = "earlier.ExamTextBackup"
                        versions.btn_restore.PerformClick()
                        Assert.Equal("earlier text", app.Form2.TextBox1.Text)
                        Assert.True(app.Form2.MenuStrip1.Enabled)
                        Assert.True(app.Form2.TextBox1.Enabled)
                        ' Because RestoredFromBackup is set, this save asks for a path again; the
                        ' check in Run that no answer is left proves the dialog appeared.
                        app.Form2.SaveToolStripMenuItem.PerformClick()
                    End Sub, App.Choose(restored))
            Assert.Contains("<Answer>earlier text</Answer>", File.ReadAllText(restored))
            ' saved still holds Now, so the restored text did not go into the file chosen earlier.
            Assert.Contains("<Answer>Now</Answer>", File.ReadAllText(saved))
        End Using
    End Sub
End Class
