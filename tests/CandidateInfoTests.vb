Imports System.Drawing.Printing
Imports System.Xml

Public Class CandidateInfoTests
    ' Fills the three boxes with details that pass, and clicks Ok.
    Private Shared Sub OkWithDetails()
        ' The centre number box is left at its prefilled value, so all four boxes pass.
        Dim info = ExamWritePad.My.MyProject.Forms.CandidateInfo
        info.tb_Name.Text = "Ann Smith"
        info.tb_CandNum.Text = "0042"
        info.tb_Exam.Text = "History Paper 2"
        info.btn_ok.PerformClick()
    End Sub

    <Fact>
    Public Sub OkKeepsTheDetailsAndSavesWhereTheCandidateChooses()
        Using app As New App()
            Dim examFile = app.File("answer.ExamText")
            ' With default settings the information screen is up at launch; answers are used in
            ' the order the dialogs open: first the save dialog gets the exam file, then OK for
            ' the message that follows.
            app.Run(AddressOf OkWithDetails, App.Choose(examFile), App.Click("OK"))
            app.Run(Sub()
                        Assert.Equal("Ann Smith", app.Form2.CandidateInfo_Name)
                        Assert.Equal("0042", app.Form2.CandidateInfo_CandNum)
                        Assert.Equal("History Paper 2", app.Form2.CandidateInfo_Exam)
                        ' After Ok, the test expects the details copied into Form2's fields, the
                        ' menu enabled again and the pad back on top.
                        Assert.True(app.Form2.MenuStrip1.Enabled)
                        Assert.True(app.Form2.TopMost)
                        app.Form2.TextBox1.Text = "My answer"
                        ' The launch save chose the file, so Save writes it without asking.
                        app.Form2.SaveToolStripMenuItem.PerformClick()
                    End Sub)
            Dim doc As New XmlDocument()
            doc.Load(examFile)
            ' The file is XML with a Candidate root whose children hold the details and the
            ' Answer.
            Assert.Equal("Ann Smith", doc.SelectSingleNode("/Candidate/Candidate_Name").InnerText)
            Assert.Equal("My answer", doc.SelectSingleNode("/Candidate/Answer").InnerText)
        End Using
    End Sub

    <Fact>
    Public Sub ALaunchSaveUnderAnotherExtensionIsNotReportedAsSaved()
        Using app As New App()
            Dim otherFile = app.File("answer.txt")
            ' Only the file dialog is answered, so any confirmation after it would be an
            ' unexpected dialog and fail the step; the file with the other extension must not be
            ' created either.
            app.Run(AddressOf OkWithDetails, App.Choose(otherFile))
            Assert.False(File.Exists(otherFile))
        End Using
    End Sub

    <Fact>
    Public Sub EveryBoxNeedsMoreThanOneCharacterAndTheNumbersOnlyDigits()
        Using app As New App()
            app.Run(Sub()
                        Dim info = ExamWritePad.My.MyProject.Forms.CandidateInfo
                        ' A one-character name and an empty exam box fail, while the two-digit
                        ' candidate number and the prefilled centre number pass, as the four error
                        ' labels below show.
                        info.tb_Name.Text = "A"
                        info.tb_CandNum.Text = "12"
                        info.btn_ok.PerformClick()
                        Assert.True(info.Visible)
                        Assert.True(info.lbl_Name.Visible)
                        Assert.False(info.lbl_CandNum.Visible)
                        Assert.True(info.lbl_Exam.Visible)
                        Assert.False(info.lbl_CentreNum.Visible)
                        info.tb_Name.Text = "Al"
                        info.tb_Exam.Text = "Art"
                        ' Two characters for the name and three for the exam are enough for
                        ' VerifyInfoBoxes to return True.
                        Assert.True(info.VerifyInfoBoxes())

                        For Each box In {info.tb_CandNum, info.tb_CentreNum}
                            ' Handled set to True means the box rejects the key; App.Key calls
                            ' OnKeyPress directly, so the form's handler runs as it would for a
                            ' real key.
                            Dim letter As New KeyPressEventArgs("a"c)
                            App.Key(box, "KeyPress", letter)
                            Assert.True(letter.Handled)
                            Dim digit As New KeyPressEventArgs("7"c)
                            App.Key(box, "KeyPress", digit)
                            Assert.False(digit.Handled)
                        Next
                        ' The bar is refused in the name box; it is the character that separates
                        ' the fields of the print header checked below.
                        Dim separator As New KeyPressEventArgs("|"c)
                        App.Key(info.tb_Name, "KeyPress", separator)
                        Assert.True(separator.Handled)
                    End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub PrintPrintsALongAnswerOverPagesWithTheHeader()
        ' Both launch screens are off, so the window opened below comes from Print alone.
        Using app As New App("ShowCandidateInfoScreenOnLaunch", "0", "SavePromptAfterCandidateInfoScreenOnLaunch", "0")
            Dim remaining As New List(Of Integer)
            app.Run(Sub()
                        app.Form2.CandidateInfo_Name = "Ann Smith"
                        app.Form2.CandidateInfo_CandNum = "0042"
                        app.Form2.CandidateInfo_Exam = "History"
                        ' 200 lines of text are enough to need more than one page.
                        app.Form2.TextBox1.Text = String.Join(vbCrLf, Enumerable.Repeat("A line of the answer.", 200))
                        ' The preview controller renders pages in memory, so nothing goes to a
                        ' printer.
                        app.Form2.PrintDocument1.PrintController = New PreviewPrintController()
                        ' This handler is added after the form's own, so on each page it sees the
                        ' PageNum and stringToPrint that page left behind.
                        AddHandler app.Form2.PrintDocument1.PrintPage, Sub(s, e)
                                                                           Assert.Equal(remaining.Count + 1, app.Form2.PageNum)
                                                                           remaining.Add(app.Form2.stringToPrint.Length)
                                                                       End Sub
                        app.Form2.PrintToolStripMenuItem.PerformClick()
                        Dim info = ExamWritePad.My.MyProject.Forms.CandidateInfo
                        Assert.True(info.Visible)
                        Assert.True(info.btn_print.Visible)
                        ' In print mode the window shows Print instead of Ok and is filled from
                        ' Form2's fields, with the centre number at its prefilled value.
                        Assert.False(info.btn_ok.Visible)
                        Assert.Equal("Ann Smith", info.tb_Name.Text)
                        Assert.Equal("99999", info.tb_CentreNum.Text)
                        info.btn_print.PerformClick()
                    End Sub, App.Click("OK"))
            app.Run(Sub()
                        Assert.Equal("Name: Ann Smith | Centre: 99999 | Candidate: 0042 | Exam: History", app.Form2.HeaderToPrint)
                        ' More than one recorded length means several pages, and a final 0 means
                        ' the whole text was printed.
                        Assert.True(remaining.Count > 1)
                        Assert.Equal(0, remaining.Last())
                        Assert.True(app.Form2.MenuStrip1.Enabled)
                    End Sub)
        End Using
    End Sub
End Class
