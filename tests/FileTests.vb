Imports System.Xml

Public Class FileTests
    ''' <summary>
    ''' InnerText turns escaped characters back, so a round trip through this helper checks that the
    ''' saved Answer was written as XML that loads.
    ''' </summary>
    Private Shared Function Answer(examFile As String) As String
        Dim doc As New XmlDocument()
        doc.Load(examFile)
        Return doc.SelectSingleNode("/Candidate/Answer").InnerText
    End Function

    <Fact>
    Public Sub SaveAsksForAPathOnceThenRewritesTheFileAndSaysSo()
        Using app As New App("ShowCandidateInfoScreenOnLaunch", "0")
            Dim examFile = app.File("mine.ExamText")
            app.Run(Sub()
                        app.Form2.CandidateInfo_Name = "Ann Smith"
                        ' The angle brackets and the ampersand must be escaped in the file for it
                        ' to load as XML.
                        app.Form2.TextBox1.Text = "First <draft> & more"
                        ' No path is set yet, so Save opens a file dialog, which is answered with
                        ' the exam file.
                        app.Form2.SaveToolStripMenuItem.PerformClick()
                    End Sub, App.Choose(examFile))
            Assert.Equal("First <draft> & more", Answer(examFile))
            app.Run(Sub()
                        ' After a save the test expects the MessageWindow toast with its saved
                        ' text rather than a modal dialog, since no answer is queued for one.
                        Dim toast = ExamWritePad.My.MyProject.Forms.MessageWindow
                        Assert.True(toast.Visible)
                        Assert.Equal("Your file has been Saved!", toast.Label1.Text)
                        app.Form2.TextBox1.Text = "Second draft"
                        ' The path is known now, so no dialog is expected.
                        app.Form2.SaveToolStripMenuItem.PerformClick()
                    End Sub)
            Assert.Equal("Second draft", Answer(examFile))
            ' A file that can't be written is reported, and the answer stays unsaved.
            Using lock As New FileStream(examFile, FileMode.Open, FileAccess.Read, FileShare.None)
                app.Run(Sub()
                            app.Form2.TextBox1.Text = "Third draft"
                            app.Form2.SaveToolStripMenuItem.PerformClick()
                            ' Modified stays True, so the failed write did not mark the text as
                            ' saved.
                            Assert.True(app.Form2.TextBox1.Modified)
                        End Sub, Sub(dialog)
                                     Assert.Equal("Error", dialog.Text)
                                     App.Click("OK")(dialog)
                                 End Sub)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub OpenLoadsTheAnswerAndTheDetails()
        ' The short RecoveryTimer lets auto-save tick during the one-second sleep below.
        Using app As New App("ShowCandidateInfoScreenOnLaunch", "0", "RecoveryTimer", "200")
            Dim examFile = app.File("given.ExamText")
            ' The escaped &lt; in the file must come back as < in the pad.
            File.WriteAllText(examFile, "<?xml version=""1.0""?><Candidate><Candidate_Name>N</Candidate_Name>" &
                              "<Candidate_Number>45</Candidate_Number><Candidate_Exam>E</Candidate_Exam>" &
                              "<Answer>a &lt; b</Answer></Candidate>")
            app.Run(Sub()
                        ' Open asks for a file; App.Choose also clicks an Open button, so its
                        ' answer serves this dialog.
                        app.Form2.OpenToolStripMenuItem.PerformClick()
                        Assert.Equal("a < b", app.Form2.TextBox1.Text)
                        Assert.Equal("N", app.Form2.CandidateInfo_Name)
                        Assert.Equal("45", app.Form2.CandidateInfo_CandNum)
                        Assert.Equal("E", app.Form2.CandidateInfo_Exam)
                        Assert.Equal("N | Centre: 99999 | Candidate: 45 | E", app.Form2.HeaderToPrint)
                        ' The opened file is the current one: Save rewrites it without asking.
                        app.Form2.SaveToolStripMenuItem.PerformClick()
                    End Sub, App.Choose(examFile))
            Assert.Equal("a < b", Answer(examFile))
            ' A file that is no exam file is reported, and AutoSave leaves it as it is.
            Dim notes = app.File("notes.ExamText")
            File.WriteAllText(notes, "plain notes")
            ' Only one OK is queued, for the error message about the plain file.
            app.Run(Sub() app.Form2.OpenToolStripMenuItem.PerformClick(), App.Choose(notes), App.Click("OK"))
            Threading.Thread.Sleep(1000)
            ' The sleep gave the timer time to tick, yet the notes file must keep its plain text.
            Assert.Equal("plain notes", File.ReadAllText(notes))
        End Using
    End Sub

    <Fact>
    Public Sub NewClearsTheAnswerOnlyWhenTheCandidateSaysYes()
        Using app As New App("ShowCandidateInfoScreenOnLaunch", "0")
            app.Run(Sub()
                        app.Form2.TextBox1.Text = "Keep me"
                        ' No keeps the text and Yes below empties it; the text is read back
                        ' through Run, so it is read on the program's thread.
                        app.Form2.NewToolStripMenuItem.PerformClick()
                    End Sub, App.Click("No"))
            Assert.Equal("Keep me", app.Run(Function() app.Form2.TextBox1.Text))
            app.Run(Sub() app.Form2.NewToolStripMenuItem.PerformClick(), App.Click("Yes"))
            Assert.Equal("", app.Run(Function() app.Form2.TextBox1.Text))
        End Using
    End Sub

    <Fact>
    Public Sub ExitSavesWhenAskedThenBacksUpAndClosesGracefully()
        Using app As New App("ShowCandidateInfoScreenOnLaunch", "0")
            Dim examFile = app.File("last.ExamText")
            ' The flag is cleared first, so the final 1 shows that the exit path set it.
            ExamWritePad.My.MySettings.Default.HasAppClosedGracefully = 0
            app.Run(Sub()
                        app.Form2.TextBox1.Text = "Final answer"
                        app.Form2.ExitToolStripMenuItem.PerformClick()
                    End Sub, App.Click("Yes"), App.Choose(examFile))
            Assert.Equal("Final answer", Answer(examFile))
            ' Form2 is already disposed, so App.Dispose does not close it again.
            Assert.True(app.Form2.IsDisposed)
            Dim backup = Directory.GetFiles(app.Folder, "*.ExamTextBackup").Single()
            ' The exit also writes one backup holding the final text plus a new line.
            Assert.Equal("Final answer" & Environment.NewLine, File.ReadAllText(backup))
            Assert.Equal(1, ExamWritePad.My.MySettings.Default.HasAppClosedGracefully)
        End Using
    End Sub
End Class
