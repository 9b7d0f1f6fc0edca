Imports System.Threading
Imports System.IO
Imports System.Threading.Thread
Imports Microsoft.Win32
Imports System.Drawing.Printing
Imports System.Xml
Imports System.Runtime.InteropServices
Public Class Form2
    Public TempFilePath As String = My.Settings.DefaultBackupPath
    ''' <summary>
    ''' This default is a folder, not a file, so File.Exists checks on it are False.
    ''' </summary>
    Public CurrentFilePath As String = My.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData
    Public DefaultSavePath As String = My.Settings.DefaultSavePath
    Public DefaultOpenPath As String = My.Settings.DefaultOpenPath
    Public FirstRun As Integer = 1 'equals one when file is new but no text has yet been typed in or when is file without text is opened
    Public stringToPrint As String = ""
    Public RestoredFromBackup As Boolean = False
    Public MsgWindowText As String = ""
    Public ShowMsgWindow As Boolean = True
    Public AutoSaveFileCreation As Boolean = False
    Public PrintFont As Font = New Font(My.Settings.ExamFontFamily, My.Settings.PrintFontSize)
    Public ScreenFont As Font = New Font(My.Settings.ExamFontFamily, My.Settings.ScreenFontSize)
    Public ScreenFontSize As Integer = My.Settings.ScreenFontSize
    ''' <summary>
    ''' ColorConverter accepts names or hex strings; an unreadable setting throws while the form is
    ''' being constructed.
    ''' </summary>
    Public ScreenFontColour As Color = New ColorConverter().ConvertFromString(My.Settings.FontColour)
    Public ShowCandidateInfoScreenOnLaunch As Integer = My.Settings.ShowCandidateInfoScreenOnLaunch
    Public HasAppClosedGracefully As Integer = My.Settings.HasAppClosedGracefully
    Public StartupBackColour As Color = New ColorConverter().ConvertFromString(My.Settings.BackColour)
    Public HeaderToPrint As String
    Public PageNum As Integer
    Public CandidateInfo_Name As String = ""
    Public CandidateInfo_CandNum As String = ""
    Public CandidateInfo_Exam As String = ""
    Public DoubleLineSpacePrint As Integer = My.Settings.DoubleLineSpacingPrint
    Public old_footer As String
    Public old_header As String
    Public margin_bottom As String
    Public margin_left As String
    Public margin_right As String
    Public margin_top As String
    Public Print_Background As String
    Public Shrink_To_Fit As String
    Public SavePromptAfterCandidateInfoScreenOnLaunch As Integer = My.Settings.SavePromptAfterCandidateInfoScreenOnLaunch
    Public AutoSave As Integer = My.Settings.AutoSave
    Public PrintDocumentNow As Boolean = False
    Public DisableKeys As Integer = My.Settings.DisableWinKeys

    Public Sub RestorePrintKeys()
        Try
            Dim SubKey As String = "Software\Microsoft\Internet Explorer\PageSetup"
            Using Key As RegistryKey = Registry.CurrentUser.OpenSubKey(SubKey, True)
                Key.SetValue("footer", old_footer)
            End Using
        Catch ex As Exception
        End Try

        Try
            Dim SubKey As String = "Software\Microsoft\Internet Explorer\PageSetup"
            Using Key As RegistryKey = Registry.CurrentUser.OpenSubKey(SubKey, True)
                Key.SetValue("header", old_header)
            End Using
        Catch ex As Exception
        End Try

        Try
            Dim SubKey As String = "Software\Microsoft\Internet Explorer\PageSetup"
            Using Key As RegistryKey = Registry.CurrentUser.OpenSubKey(SubKey, True)
                Key.SetValue("margin_bottom", margin_bottom)
            End Using
        Catch ex As Exception
        End Try

        Try
            Dim SubKey As String = "Software\Microsoft\Internet Explorer\PageSetup"
            Using Key As RegistryKey = Registry.CurrentUser.OpenSubKey(SubKey, True)
                Key.SetValue("margin_left", margin_left)
            End Using
        Catch ex As Exception
        End Try

        Try
            Dim SubKey As String = "Software\Microsoft\Internet Explorer\PageSetup"
            Using Key As RegistryKey = Registry.CurrentUser.OpenSubKey(SubKey, True)
                Key.SetValue("margin_right", margin_right)
            End Using
        Catch ex As Exception
        End Try

        Try
            Dim SubKey As String = "Software\Microsoft\Internet Explorer\PageSetup"
            Using Key As RegistryKey = Registry.CurrentUser.OpenSubKey(SubKey, True)
                Key.SetValue("margin_top", margin_top)
            End Using
        Catch ex As Exception
        End Try

        Try
            Dim SubKey As String = "Software\Microsoft\Internet Explorer\PageSetup"
            Using Key As RegistryKey = Registry.CurrentUser.OpenSubKey(SubKey, True)
                Key.SetValue("Print_Background", Print_Background)
            End Using
        Catch ex As Exception
        End Try

        Try
            Dim SubKey As String = "Software\Microsoft\Internet Explorer\PageSetup"
            Using Key As RegistryKey = Registry.CurrentUser.OpenSubKey(SubKey, True)
                Key.SetValue("Shrink_To_Fit", Shrink_To_Fit)
            End Using
        Catch ex As Exception
        End Try

        Try
            Dim SubKey As String = "Software\Microsoft\Internet Explorer\PageSetup"
            Using Key As RegistryKey = Registry.CurrentUser.OpenSubKey(SubKey, True)
                Key.DeleteValue("font")
            End Using
        Catch ex As Exception
        End Try
    End Sub

    'Displays the current time in a specific format, on the form's own thread
    Private Sub Tick(ByVal state As Object)
        Dim TimeFormat As String = "ddd, d/MM/yyyy   HH:mm:ss"
        BeginInvoke(New MethodInvoker(Sub() ClockTime.Text = Now.ToString(TimeFormat)))
    End Sub
    Private TimerCtrl As System.Threading.Timer

    Private Sub Form2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Start timer for clock in status strip
        ToolStripStatusLabel2.Spring = True
        Dim TimerDelegate As TimerCallback = New TimerCallback(AddressOf Tick)
        ' The first tick fires after 100 ms and then every 1000 ms. The Threading.Timer stays
        ' referenced in TimerCtrl so it is not collected while the form is open.
        TimerCtrl = New Threading.Timer(TimerDelegate, Nothing, 100, 1000)

        'Disable Windows Keys
        If DisableKeys = 1 Then
            ' The hook is only installed when DisableWinKeys is 1. FormClosing unhooks it under
            ' the same condition, so both checks must stay in step.
            _hookID = SetHook(_proc)
        End If

        'Open window to capture some exam details prior to content been opened
        If ShowCandidateInfoScreenOnLaunch = 1 Then
            ' The main menu is disabled and this form drops TopMost so the details screen stays in
            ' front until it closes.
            CandidateInfo.Visible = True
            CandidateInfo.TopMost = True
            MenuStrip1.Enabled = False
            CandidateInfo.btn_ok.Visible = True
            CandidateInfo.btn_ok.Location = New Drawing.Point(244, 300)
            CandidateInfo.btn_print.Visible = False
            Me.TopMost = False
            CandidateInfo.BringToFront()
        Else
            Me.TopMost = True
            Me.Focus()
            Me.BringToFront()
        End If

        'Delete old backup files (greater than 24 hours)
        If TempFilePath = "" Then
            TempFilePath = My.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData
        End If
        DeleteOldVersions()

        'Load other general settings
        If HasAppClosedGracefully = -1 Then
            HasAppClosedGracefully = 0
        End If

        TextBox1.BackColor = StartupBackColour
        TextBox1.ForeColor = ScreenFontColour
        Me.WindowState = FormWindowState.Maximized

        'Modify timer setting and enable this
        Timer1.Interval = My.Settings.RecoveryTimer
        Timer1.Enabled = True

        'Some settings for initial load
        FirstRun = 1
        TextBox1.Font = ScreenFont

        'Set File Save/Open defaults
        If DefaultSavePath = "" Then
            SaveFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
        Else
            SaveFileDialog1.InitialDirectory = DefaultSavePath
        End If

        If DefaultOpenPath = "" Then
            OpenFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
        Else
            OpenFileDialog1.InitialDirectory = DefaultOpenPath
        End If

    End Sub

    'This is the main save sub for saving content
    Private Sub Save()
        ' An error from Save2XML is shown and ends the save, so the file is not reported as saved
        ' and the text stays modified. FirstRun is only cleared when the write succeeds.
        Try
            Save2XML()
            If FirstRun = 1 Then
                FirstRun = 0
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")
            Exit Sub
        End Try
        If ShowMsgWindow = True Then
            MsgWindowText = "Your file has been Saved!"
            MessageWindow.Show()
        End If
        ' Clearing Modified stops the next timer tick from writing a backup until more text
        ' changes.
        TextBox1.Modified = False
    End Sub

    'Saves content once it has been typed into the textbox
    Sub Save2XML()
        ' The file at CurrentFilePath is overwritten. WriteString escapes markup characters in the
        ' answer, and the element names must match those OpenXML reads.
        Dim ExamWriter As XmlTextWriter = New XmlTextWriter(CurrentFilePath, System.Text.Encoding.UTF8)
        ExamWriter.WriteStartDocument(True)
        ExamWriter.Formatting = Formatting.Indented
        ExamWriter.Indentation = 2
        'Write the Root node 
        ExamWriter.WriteStartElement("Candidate")
        'Write the rest of the Elements
        ExamWriter.WriteStartElement("Candidate_Name")
        ExamWriter.WriteString(CandidateInfo_Name)
        ExamWriter.WriteEndElement()
        ExamWriter.WriteStartElement("Candidate_Number")
        ExamWriter.WriteString(CandidateInfo_CandNum)
        ExamWriter.WriteEndElement()
        ExamWriter.WriteStartElement("Candidate_Exam")
        ExamWriter.WriteString(CandidateInfo_Exam)
        ExamWriter.WriteEndElement()
        ExamWriter.WriteStartElement("Answer")
        ExamWriter.WriteString(TextBox1.Text)

        ExamWriter.WriteEndElement()
        ExamWriter.WriteEndElement()
        ExamWriter.WriteEndDocument()
        ExamWriter.Close()
    End Sub

    'Loads saved content from current save path
    Private Sub OpenXML()
        Dim doc = New XmlDocument()
        ' With no resolver, external DTDs and entities referenced by the file are not fetched.
        doc.XmlResolver = Nothing
        doc.Load(CurrentFilePath)

        ' The absolute path only matches a root named Candidate, so the loop runs at most once. A
        ' missing child element throws, which Open shows, and fields assigned before it keep
        ' their new values.
        For Each node As XmlNode In doc.DocumentElement.SelectNodes("/Candidate")
            CandidateInfo_Name = node.SelectSingleNode("Candidate_Name").InnerText
            CandidateInfo_CandNum = node.SelectSingleNode("Candidate_Number").InnerText
            CandidateInfo_Exam = node.SelectSingleNode("Candidate_Exam").InnerText
            TextBox1.Text = node.SelectSingleNode("Answer").InnerText
        Next

        ' For example, name N, centre 123, candidate 45 and exam E give "N | Centre: 123 |
        ' Candidate: 45 | E".
        HeaderToPrint = CandidateInfo_Name & " | Centre: " & My.Settings.ExamCentreNumber & " | Candidate: " & CandidateInfo_CandNum & " | " & CandidateInfo_Exam
    End Sub

    'Prepares the content to be printed by wrapping it in the CSS used by the HTML print control
    Public Function PrintTextSetupCSS(str As String)
        ' Settings are inserted as they stand. For example, family Arial and size 12 give
        ' "font-family:Arial;font-size:12pt". A 200% line height gives double spacing.
        Return "<style>body{font-family:" & My.Settings.ExamFontFamily & ";font-size:" & My.Settings.PrintFontSize & "pt;line-Height:200%;}</style><body>" & str & "</body>"
    End Function

    'Creates backup of what is being currently typed
    Public Sub AutoSaveBackup()
        Dim BackupName As String
        ' Parts are not zero-padded, so names do not sort by time as text. Two backups in the same
        ' second share a name, and the later one overwrites the earlier.
        BackupName = Now.Day.ToString & "-" & Now.Month.ToString & "-" & Now.Year.ToString & "-" & Now.Hour.ToString & "-" & Now.Minute.ToString & "-" & Now.Second.ToString
        Dim BackupFilePath As String = TempFilePath & "\" & BackupName & ".ExamTextBackup"

        Using sw As New StreamWriter(BackupFilePath)
            ' Backups hold only the plain answer text with a trailing newline, not the candidate
            ' details.
            sw.WriteLine(TextBox1.Text)
        End Using
        TextBox1.Modified = False
    End Sub

    'Opens a selected file from system
    Private Sub Open()
        ' InStr returns a position, so any non-zero match counts as True. The test is
        ' case-sensitive and also matches ".ExamTextBackup".
        If (InStr(CurrentFilePath, ".ExamText")) Then
            FirstRun = 0
        End If
        ' The box is cleared first, so a failed load leaves it empty rather than showing the
        ' previous answer. The file is then not kept as the current one, so that no save or
        ' autosave writes over it (the timer goes on while the error is shown).
        TextBox1.Text = ""
        Try
            OpenXML()
        Catch ex As Exception
            CurrentFilePath = Nothing
            MessageBox.Show(ex.Message, "Error")
        End Try
    End Sub

    'Triggers the Open function
    Private Sub OpenToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles OpenToolStripMenuItem.Click
        ' Clearing FileName stops the dialog from pre-filling the last chosen file.
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            CurrentFilePath = OpenFileDialog1.FileName
            Open()
        End If
    End Sub

    'Saves the contents to current save path. If contents are being restored from backup, the save path is set to the default
    'save path (to enable the user to choose a save path)
    Private Sub saveAsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveToolStripMenuItem.Click
        ' The three blocks below run in turn, and each sees the state left by the one before. A
        ' successful Save sets FirstRun to 0, which keeps the last block from opening a second
        ' dialog.
        ShowMsgWindow = True
        'First Run? Only hit save if there is a CurrentFilePath
        If FirstRun = 0 Then
            If RestoredFromBackup = False Then
                If File.Exists(CurrentFilePath) = True Then
                    If RestoredFromBackup = False Then
                        Save()
                    Else
                        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                            CurrentFilePath = SaveFileDialog1.FileName
                            Save()
                        End If
                    End If
                Else
                    If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        CurrentFilePath = SaveFileDialog1.FileName
                        Save()
                    End If
                End If
            End If
        End If

        ' After a restore from backup the user must always pick a path. Cancelling leaves
        ' RestoredFromBackup True, so the next Save asks again.
        If RestoredFromBackup = True Then
            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                CurrentFilePath = SaveFileDialog1.FileName
                Save()
                RestoredFromBackup = False
            Else
                Exit Sub
            End If
        End If

        If FirstRun = 1 Then
            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                CurrentFilePath = SaveFileDialog1.FileName
                Save()
            End If
        End If
    End Sub

    'Causes auto-backup of contents to happen continuously. Backups occur at the interval set in the RecoveryTimer setting. If text has not 
    'changed within a particular time frame, then a new backup is not created. Backup is stored in the temp path.
    Private Sub timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If TextBox1.Modified = True Then
            ' This stays False until the Save menu sets it back to True.
            ShowMsgWindow = False
            AutoSaveBackup()
            ' With AutoSave set to 1, the chosen exam file is also rewritten. The default
            ' CurrentFilePath is a folder, so File.Exists is False until a real file has been
            ' picked.
            If AutoSave = 1 Then
                If File.Exists(CurrentFilePath) = True Then
                    Try
                        Save2XML()
                    Catch ex As Exception
                        MessageBox.Show(ex.Message, "Error")
                    End Try
                End If
            End If
        End If
    End Sub

    Private Sub textBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        ' TextChanged also fires for changes made in code, such as Open, Clear or a restore, so
        ' those are backed up on the next tick.
        TextBox1.Modified = True
    End Sub

    'On exit, asks whether to save the work to the current file path before closing
    Private Sub CloseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        Dim DialogueResult As Integer
        DialogueResult = MessageBox.Show("Do you want to save your work?", "Save before exiting", MessageBoxButtons.YesNo)
        If DialogueResult = System.Windows.Forms.DialogResult.No Then
            Me.Close()
            Return
        End If
        If DialogueResult = System.Windows.Forms.DialogResult.Yes Then
            ShowMsgWindow = False
            ' The save confirmation is suppressed here. The form closes even if the save dialog is
            ' cancelled, and FormClosing still writes a backup.
            If File.Exists(CurrentFilePath) = True Then
                Save()
            Else
                If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    CurrentFilePath = SaveFileDialog1.FileName
                    Save()
                End If
            End If
            Me.Close()
        End If
    End Sub

    'Triggers a backup when the form is about to be closed.
    Private Sub Form2_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If DisableKeys = 1 Then
            UnhookWindowsHookEx(_hookID)
        End If
        TimerCtrl.Dispose()
        ' A backup is written on every close, even when nothing changed since the last one.
        AutoSaveBackup()
        My.Settings.HasAppClosedGracefully = 1
        My.Settings.Save()
        Try
            ' Every process named charmap is killed, including ones not started from this form.
            For Each CharMapProcess As System.Diagnostics.Process In System.Diagnostics.Process.GetProcessesByName("charmap")
                CharMapProcess.Kill()
            Next
        Catch ex As Exception
        End Try
        Try
            ' Each registry value is written in its own Try, so one failure does not stop the
            ' rest. A missing key or a Nothing value throws and is skipped.
            RestorePrintKeys()
        Catch ex As Exception
        End Try
    End Sub

    'Loads previous versions to the combobox on the new form. Only versions from the last hour are made available for 
    'selection by the user
    Private Sub PreviousVersionsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PreviousVersionsToolStripMenuItem.Click
        If PreviousVersionsForm.Visible = False Then
            PreviousVersionsForm.Visible = True
            PreviousVersionsForm.TopMost = True
            MenuStrip1.Enabled = False
            TextBox1.Enabled = False
            Me.TopMost = False
            PreviousVersionsForm.BringToFront()
            For Each backupFile As String In My.Computer.FileSystem.GetFiles(TempFilePath,
               FileIO.SearchOption.SearchTopLevelOnly, "*.ExamTextBackup")
                Dim latest_write As DateTime = File.GetLastWriteTime(backupFile)
                Dim interval As TimeSpan = DateTime.Now - latest_write
                ' Only backups written within the last hour are listed. Timestamps in the future
                ' give negative hours and are excluded.
                If interval.TotalHours >= 0 And interval.TotalHours <= 1 Then
                    If (InStr(backupFile, ".ExamTextBackup")) Then
                        PreviousVersionsForm.ComboBox1.Items.Add(Path.GetFileName(backupFile))
                    End If
                End If
            Next
        Else
            ' Clicking again while the form is visible only empties the list.
            PreviousVersionsForm.ComboBox1.Items.Clear()
        End If

    End Sub

    'Whenever software is launched, older backup versions are deleted
    Private Sub DeleteOldVersions()
        Dim latest_write As DateTime
        Try
            For Each backupFile As String In My.Computer.FileSystem.GetFiles(TempFilePath,
               FileIO.SearchOption.SearchTopLevelOnly, "*.ExamTextBackup")
                latest_write = File.GetLastWriteTime(backupFile)
                Dim interval As TimeSpan = DateTime.Now - latest_write
                ' Backups older than 24 hours are removed. One Try wraps the whole loop, so a
                ' failed delete stops the remaining deletions.
                If interval.TotalHours > 24 Then
                    File.Delete(backupFile)
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub

    '== PREPARES THE PRINT VIA THE CANDIDATE INFO SCREEN ===
    Private Sub PrintToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintToolStripMenuItem.Click
        If DoubleLineSpacePrint = 1 Then
            Dim NewLine As String
            ' The answer's markup characters are escaped, then only CRLF pairs become <br>; a lone LF
            ' is left as it is. When double spacing is off, the HTML control keeps whatever it held
            ' before.
            NewLine = Replace(System.Net.WebUtility.HtmlEncode(TextBox1.Text), Chr(13) & Chr(10), "<br>")
            CandidateInfo.HTMLprintControl.DocumentText = PrintTextSetupCSS(NewLine)
        End If

        CandidateInfo.Visible = True
        CandidateInfo.TopMost = True
        MenuStrip1.Enabled = False
        TextBox1.Enabled = False
        Me.TopMost = False
        CandidateInfo.BringToFront()
    End Sub
    Public Sub Print()
        Dim printDialog = New PrintDialog()
        printDialog.Document = Me.PrintDocument1
        If printDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.PrintDocument1.Print()
        End If
    End Sub
    Private Sub PrintDocument1_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        PageNum += 1
        Dim charsFitted As Integer = 0
        Dim linesFilled As Integer = 0
        ' MeasureString must use the same font, format and rectangle as the DrawString below, so
        ' that charsFitted matches what was actually drawn on this page.
        e.Graphics.MeasureString(stringToPrint, PrintFont, e.MarginBounds.Size, StringFormat.GenericTypographic, charsFitted, _
       linesFilled)
        ' The header sits at a fixed point (95, 50) in page units, and the page number sits 100
        ' from the right edge and 87 from the bottom. Both use PrintFontSize minus 4, so 12
        ' becomes 8, and a size of 4 or less makes the Font constructor throw.
        Using HeaderFont As New Font(My.Settings.ExamFontFamily, (My.Settings.PrintFontSize - 4))
            e.Graphics.DrawString(HeaderToPrint, HeaderFont, Brushes.Black, _
            95, 50)
            e.Graphics.DrawString("Page: " & PageNum, HeaderFont, Brushes.Black, _
                e.PageBounds.Width - 100, e.PageBounds.Height - 87)
        End Using
        e.Graphics.DrawString(stringToPrint, PrintFont, Brushes.Black, e.MarginBounds, StringFormat.GenericTypographic)

        ' The fitted characters are dropped, and whatever is left goes on the next page.
        stringToPrint = stringToPrint.Substring(charsFitted)
        e.HasMorePages = stringToPrint.Length > 0
    End Sub
    Private Sub NewToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewToolStripMenuItem.Click
        Dim DialogueResult As Integer
        ' Only Yes clears the path, which leaves no current file, so later saves go through the
        ' dialog.
        SaveFileDialog1.FileName = "NewFile"
        DialogueResult = MessageBox.Show("Are you sure you want to start again?", "Confirm New", MessageBoxButtons.YesNo)
        If DialogueResult = System.Windows.Forms.DialogResult.No Then
            Return
        End If
        If DialogueResult = System.Windows.Forms.DialogResult.Yes Then
            CurrentFilePath = Nothing
            TextBox1.Clear()
        End If
    End Sub
    ''' <summary>
    ''' Counts only refresh on a key release, so menu pastes, opens and restores show stale counts
    ''' until the next key.
    ''' </summary>
    Private Sub TextBox1_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBox1.KeyUp
        ToolStripStatusLabel_WordCountValue.Text = CountWords(TextBox1.Text)
        ToolStripStatusLabel_CharCountValue.Text = TextBox1.TextLength
    End Sub

    Public Function CountWords(ByVal value As String) As Integer
        ' This counts runs of non-whitespace, so "it's  a test" gives 3, attached punctuation
        ' belongs to its word, and an empty string gives 0.
        Return System.Text.RegularExpressions.Regex.Matches(value, "\S+").Count
    End Function
    Private Sub ChangeBackgroundColourToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ChangeBackgroundColourToolStripMenuItem.Click
        ColourForm.Visible = True
        ColourForm.TopMost = True
        MenuStrip1.Enabled = False
        TextBox1.Enabled = False
        Me.TopMost = False
        ColourForm.BringToFront()
    End Sub
    Private Sub HelpToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HelpToolStripMenuItem.Click
        MessageBox.Show("Version: " & Application.ProductVersion & vbCrLf & vbCrLf & "DISCLAIMER: Please put the software through your own high standards of testing." & vbCrLf & "When you are happy to use it in a live environment, then you will ultimately take responsibility, not me." & vbCrLf & vbCrLf & "Farm Fresh Icons - http://www.fatcow.com/free-icons" & vbCrLf & vbCrLf & "Technical Support: http://support.example", "Help", MessageBoxButtons.OK)
    End Sub
    Private Sub CharacterMapToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CharacterMapToolStripMenuItem.Click
        Dim iPtr As IntPtr
        Dim proc As Process = Diagnostics.Process.Start("charmap.exe")
        ' The handle is read once the new process waits for input, so that its window exists.
        proc.WaitForInputIdle()
        iPtr = proc.MainWindowHandle

        If IsIconic(iPtr) Then
            ShowWindow(iPtr, SW_RESTORE)
        End If
        ' TopMost is turned off so the character map can appear above this form.
        Me.TopMost = False
        SetForegroundWindow(iPtr)
    End Sub

    '---------------------------
    '---Right Click Menu ----
    '---------------------------
    Private Const SW_RESTORE As Integer = 9
    Const KEYEVENTF_EXTENDEDKEY As Long = &H1
    Const KEYEVENTF_KEYUP As Long = &H2
    Const VK_LWIN As Byte = &H5B

    Private Sub Cut()
        If TextBox1.Text.Length > 0 Then
            ' Cut also places the selection on the clipboard. The guard tests the whole text, not
            ' the selection length.
            Clipboard.SetDataObject(TextBox1.SelectedText)
            TextBox1.Cut()
        End If
    End Sub
    Private Sub Copy()
        If TextBox1.Text.Length > 0 Then
            TextBox1.Copy()
        End If
    End Sub
    Private Sub Paste()
        Dim iData As IDataObject
        iData = Clipboard.GetDataObject()
        ' Determines if the Data is available in a Text format 
        If (iData.GetDataPresent(DataFormats.Text)) Then
            TextBox1.Paste()
        End If
    End Sub

    Private Sub UndoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UndoToolStripMenuItem.Click
        If TextBox1.CanUndo Then
            TextBox1.Undo()
        End If
    End Sub
    Private Sub CutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CutToolStripMenuItem.Click
        Call Cut()
    End Sub
    Private Sub CopyToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopyToolStripMenuItem.Click
        Call Copy()
    End Sub

    Private Sub SelectAllToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllToolStripMenuItem.Click
        TextBox1.SelectAll()
    End Sub
    Private Sub PasteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PasteToolStripMenuItem.Click
        Call Paste()
    End Sub
    Private Sub PrintDocument1_BeginPrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        ' The count is reset for each print job so page numbers restart at 1.
        PageNum = 0
        stringToPrint = TextBox1.Text
    End Sub
    '=== Disable Windows Keys ====
    '==============================
    Public Property CloseToolstripbutton As Object
    Public Delegate Function LowLevelKeyboardProc(ByVal nCode As Integer, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As IntPtr
    <DllImport("User32.dll")> _
    Private Shared Function SetForegroundWindow(ByVal handle As IntPtr) As Boolean
    End Function
    <DllImport("User32.dll")> _
    Private Shared Function ShowWindow(ByVal handle As IntPtr, ByVal nCmdShow As Integer) As Boolean
    End Function
    <DllImport("User32.dll")> _
    Private Shared Function IsIconic(ByVal handle As IntPtr) As Boolean
    End Function
    ' Keyboard Event
    Private Declare Sub keybd_event Lib "user32" (ByVal bVk As Byte, ByVal bScan As Byte, ByVal dwFlags As Integer, ByVal dwExtraInfo As IntPtr)

    Public Declare Auto Function SetWindowsHookEx Lib "user32.dll" _
      (ByVal idHook As Integer, _
       ByVal lpfn As LowLevelKeyboardProc, _
       ByVal hMod As IntPtr, _
       ByVal dwThreadId As UInt32) As IntPtr

    Public Declare Auto Function UnhookWindowsHookEx Lib "user32.dll" _
      (ByVal hhk As IntPtr) As IntPtr

    Public Declare Auto Function CallNextHookEx Lib "user32.dll" _
      (ByVal hhk As IntPtr, _
       ByVal nCode As Int32, _
       ByVal wParam As IntPtr, _
       ByVal lParam As IntPtr) As IntPtr

    Public Declare Auto Function GetModuleHandle Lib "kernel32.dll" _
      (ByVal lpModuleName As String) As IntPtr

    Private Const WH_KEYBOARD_LL As Integer = 13         'Sets hook 
    Private Const WM_KEYUP As Integer = &H101            'Sets method
    ''' <summary>
    ''' The delegate is kept in a shared field so the garbage collector cannot reclaim it while
    ''' native code still holds the hook; the same instance must be passed to SetHook.
    ''' </summary>
    Private Shared _proc As LowLevelKeyboardProc = New LowLevelKeyboardProc(AddressOf HookCallback)
    Private Shared _hookID As IntPtr = IntPtr.Zero
    Private Shared Function SetHook(ByVal proc As LowLevelKeyboardProc) As IntPtr ' Sets creates hook
        Dim curModule As ProcessModule = Process.GetCurrentProcess().MainModule
        ' Thread id 0 hooks every thread on the desktop, so this form sees Windows key presses
        ' even when it is not focused. The module handle comes from this process's main module.
        Return SetWindowsHookEx(WH_KEYBOARD_LL, proc, GetModuleHandle(curModule.ModuleName), 0)
    End Function
    Public Shared Function HookCallback(ByVal nCode As Integer, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As IntPtr
        ' Only key-up messages are examined. The first field of the structure at lParam is the
        ' virtual key code, so ReadInt32 yields a value comparable with Keys.LWin and Keys.RWin.
        If nCode >= 0 And wParam = WM_KEYUP Then
            Dim data As Keys = Marshal.ReadInt32(lParam)
            If (data = Keys.LWin Or data = Keys.RWin) Then
                ' When a Windows key is released, a press and release of another virtual key are
                ' injected first. The original message is still passed on below and is not
                ' swallowed.
                keybd_event(&HFB, &H0, KEYEVENTF_EXTENDEDKEY, 0)
                keybd_event(&HFB, &H0, KEYEVENTF_EXTENDEDKEY Or KEYEVENTF_KEYUP, 0)
            End If
        End If
        ' The hook always forwards to the next hook and never returns a blocking value.
        Return CallNextHookEx(_hookID, nCode, wParam, lParam)
    End Function

    Private Sub Form2_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
    End Sub
    Private Sub Form2_KeyUp(sender As Object, e As KeyEventArgs) Handles MyBase.KeyUp
    End Sub
    Private Sub MenuStrip1_KeyUp(sender As Object, e As KeyEventArgs) Handles MenuStrip1.KeyUp
    End Sub
    Private Sub TextBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox1.KeyDown
    End Sub
End Class
