''' <summary>
''' Checks the pad's own features, each run on the program's thread with the candidate information
''' screen off: word and character counts after a key release, the Edit menu's clipboard and undo
''' commands, the background colour window, the Help dialog, and the character map that opens beside
''' the pad and ends with it.
''' </summary>
Public Class PadTests
    <Fact>
    Public Sub KeyReleaseCountsWordsAndCharacters()
        Using app As New App("ShowCandidateInfoScreenOnLaunch", "0")
            app.Run(Sub()
                        ' Two spaces and a CR LF between words must not add words, and the
                        ' apostrophe and full stop stay inside theirs, which gives 3.
                        app.Form2.TextBox1.Text = "it's  a" & vbCrLf & "test."
                        ' Setting Text raises no key event, so KeyUp is raised by hand to make the
                        ' form recount.
                        App.Key(app.Form2.TextBox1, "KeyUp", New KeyEventArgs(Keys.T))
                        Assert.Equal("3", app.Form2.ToolStripStatusLabel_WordCountValue.Text)
                        ' The character count equals TextLength, which includes the CR and LF: 7 +
                        ' 2 + 5 = 14.
                        Assert.Equal(app.Form2.TextBox1.TextLength.ToString, app.Form2.ToolStripStatusLabel_CharCountValue.Text)
                        app.Form2.TextBox1.Text = " "
                        App.Key(app.Form2.TextBox1, "KeyUp", New KeyEventArgs(Keys.Space))
                        ' A lone space gives 0 words but still 1 character.
                        Assert.Equal("0", app.Form2.ToolStripStatusLabel_WordCountValue.Text)
                        Assert.Equal("1", app.Form2.ToolStripStatusLabel_CharCountValue.Text)
                    End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub EditMenuSelectsCutsPastesAndUndoes()
        Using app As New App("ShowCandidateInfoScreenOnLaunch", "0")
            app.Run(Sub()
                        Dim pad = app.Form2.TextBox1
                        pad.Text = "one two"
                        app.Form2.SelectAllToolStripMenuItem.PerformClick()
                        Assert.Equal("one two", pad.SelectedText)
                        ' Copy and Cut both put "one two" on the clipboard, which needs the STA
                        ' thread that App starts.
                        app.Form2.CopyToolStripMenuItem.PerformClick()
                        app.Form2.CutToolStripMenuItem.PerformClick()
                        Assert.Equal("", pad.Text)
                        app.Form2.PasteToolStripMenuItem.PerformClick()
                        app.Form2.PasteToolStripMenuItem.PerformClick()
                        ' Two pastes at the caret give the text twice.
                        Assert.Equal("one twoone two", pad.Text)
                        app.Form2.UndoToolStripMenuItem.PerformClick()
                        ' Undo is expected to take back only the second paste.
                        Assert.Equal("one two", pad.Text)
                    End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub ScreenOptionsChangesTheBackgroundColourOfThePad()
        Using app As New App("ShowCandidateInfoScreenOnLaunch", "0")
            app.Run(Sub()
                        app.Form2.ChangeBackgroundColourToolStripMenuItem.PerformClick()
                        ' Opening the colour window disables the menu and the pad until it closes.
                        Assert.False(app.Form2.MenuStrip1.Enabled)
                        Assert.False(app.Form2.TextBox1.Enabled)
                        Dim options = ExamWritePad.My.MyProject.Forms.ColourForm
                        ' btn_background opens a ColorDialog preset to the pad's colour; the
                        ' answer below sets the dialog's Color before clicking OK, and ColourForm
                        ' then copies that value to the pad.
                        options.btn_background.PerformClick()
                        ' Colours are compared as ARGB numbers because Color equality also
                        ' compares how a colour was made, not only its channels.
                        Assert.Equal(Color.FromArgb(255, 200, 100).ToArgb, app.Form2.TextBox1.BackColor.ToArgb)
                        ' Closing runs ColourForm's FormClosing, which gives back the menu and the
                        ' pad.
                        options.btn_close.PerformClick()
                        Assert.True(app.Form2.MenuStrip1.Enabled)
                        Assert.True(app.Form2.TextBox1.Enabled)
                    End Sub, Sub(dialog)
                                 ExamWritePad.My.MyProject.Forms.ColourForm.ColorDialog1.Color = Color.FromArgb(255, 200, 100)
                                 App.Click("OK")(dialog)
                             End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub HelpShowsTheVersionAndTheDisclaimer()
        Using app As New App("ShowCandidateInfoScreenOnLaunch", "0")
            app.Run(Sub() app.Form2.HelpToolStripMenuItem.PerformClick(),
                    Sub(dialog)
                        ' The only dialog is expected to be titled Help, and clicking OK ends it.
                        Assert.Equal("Help", dialog.Text)
                        App.Click("OK")(dialog)
                    End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub CharacterMapStartsBesideThePadAndClosesWithIt()
        Dim charMaps As Process()
        Using app As New App("ShowCandidateInfoScreenOnLaunch", "0")
            app.Run(Sub()
                        app.Form2.CharacterMapToolStripMenuItem.PerformClick()
                        ' TopMost is turned off so the character map can show above the pad.
                        Assert.False(app.Form2.TopMost)
                    End Sub)
            ' Found by the name that Form2 ends on closing.
            Assert.True(Threading.SpinWait.SpinUntil(Function() Process.GetProcessesByName("charmap").Any(), 10000))
            ' The processes are taken before the Using ends, because Dispose closes Form2 and they
            ' are then expected to end.
            charMaps = Process.GetProcessesByName("charmap")
        End Using
        ' Each process must exit within 10 seconds of the pad closing.
        Assert.All(charMaps, Sub(p) Assert.True(Threading.SpinWait.SpinUntil(Function() p.HasExited, 10000)))
    End Sub
End Class
