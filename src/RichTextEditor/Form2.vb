Imports System.IO
Imports System.Xml
Imports System.Drawing.Printing
Imports System.Text.RegularExpressions
Imports System.Runtime.InteropServices

Namespace RichTextEditor
Public Class Form2
    ''' <summary>
    ''' Clock timer that runs on a thread-pool thread and calls Tick once a second after a 100 ms
    ''' delay. It is created in Form2_Load and disposed at the start of frmMain_FormClosing.
    ''' </summary>
    Dim TimerCtrl As System.Threading.Timer
    ''' <summary>
    ''' Set to 1 only while AutoSaveBackup is running. Save2XML reads it to choose between
    ''' BackupFilePath and PublicVars.currentFile as the file to write, so it must be set before
    ''' Save2XML is called and reset after.
    ''' </summary>
    Dim AutoSaveInProgress As Integer = 0
    ''' <summary>
    ''' Timestamped backup path that AutoSaveBackup builds just before each backup write. Save2XML
    ''' uses it only while AutoSaveInProgress is 1.
    ''' </summary>
    Dim BackupFilePath As String = ""

    ''' <summary>
    ''' Used with ShowWindow and IsIconic to bring the Character Map window to the front after it is
    ''' started.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("User32.dll")>
    Private Shared Function SetForegroundWindow(handle As IntPtr) As Boolean
    End Function

    <System.Runtime.InteropServices.DllImport("User32.dll")>
    Private Shared Function ShowWindow(handle As IntPtr, nCmdShow As Integer) As Boolean
    End Function

    <System.Runtime.InteropServices.DllImport("User32.dll")>
    Private Shared Function IsIconic(handle As IntPtr) As Boolean
    End Function
    ''' <summary>
    ''' Standard ShowWindow command that restores a minimised window to its previous size and
    ''' position.
    ''' </summary>
    Private Const SW_RESTORE As Integer = 9
    ''' <summary>
    ''' Zoom is tracked here as a Double and converted to Single for rtbDoc.ZoomFactor. Zoom in adds
    ''' 0.1 with no upper limit, zoom out stops at 0.1, and reset sets it back to 1.0.
    ''' </summary>
    Public CurrentZoom As Double = 1.0

    ''' <summary>
    ''' Passed as dyLineSpacing to every setLineFormat call. It is only ever assigned at this
    ''' declaration, so it stays 0. With the rule values 0 and 2 that this form uses, the control
    ''' takes the spacing from the rule itself.
    ''' </summary>
    Dim space As Integer = 0
    ''' <summary>
    ''' lParam is declared ByRef so the PARAFORMAT structure is marshalled and passed to the control
    ''' as a pointer.
    ''' </summary>
    Private Declare Auto Function SendMessage Lib "user32" _
             (ByVal hWnd As HandleRef, ByVal msg As Integer, ByVal wParam As Integer, ByRef lParam As PARAFORMAT) As IntPtr
    ''' <summary>
    ''' Of these mask bits, setLineFormat uses only PFM_LINESPACING, so only the spacing fields of
    ''' the structure are applied.
    ''' </summary>
    Private Const PFM_SPACEBEFORE As Int32 = &H40
    Private Const PFM_SPACEAFTER As Int32 = &H80
    Private Const PFM_LINESPACING As Int32 = &H100
    ''' <summary>
    ''' Passed as wParam so the paragraph format applies to the current selection. setLineFormat
    ''' selects all the text first.
    ''' </summary>
    Private Const SCF_SELECTION As Int32 = &H1
    ''' <summary>
    ''' Rich edit message that applies a PARAFORMAT structure to paragraphs.
    ''' </summary>
    Private Const EM_SETPARAFORMAT As Int32 = &H447

    ''' <summary>
    ''' Current page being printed. BeginPrint resets it to 1 and PrintPage increments it each time
    ''' another page follows.
    ''' </summary>
    Dim pageNum As Integer = 1
    ''' <summary>
    ''' These three hold the on-screen appearance while BeginPrint switches rtbDoc to print
    ''' settings. EndPrint restores them.
    ''' </summary>
    Dim CurBackColour As Color
    Dim CurFontColour As Color
    Dim CurFont As Font
    ''' <summary>
    ''' Second print document used only to count pages. It prints through ppc, so no output reaches
    ''' a printer.
    ''' </summary>
    Dim pdoc As New PrintDocument()
    ''' <summary>
    ''' Preview controller that renders pdoc's pages to memory so GetTotalNumberOfPages can count
    ''' them without printing.
    ''' </summary>
    Friend WithEvents ppc As New PreviewPrintController
    ''' <summary>
    ''' Page total shown in the footer. BeginPrint resets it to 1 and pdoc_PrintPage adds one for
    ''' each page after the first.
    ''' </summary>
    Dim TotalPages As Integer = 1

    ''' <summary>
    ''' Managed copy of the native paragraph-format structure. The field order and types must match
    ''' the native layout exactly, because the whole structure is passed through SendMessage with
    ''' its size in cbSize.
    ''' </summary>
    Public Structure PARAFORMAT
        Public cbSize As Integer
        Public dwMask As UInteger
        Public wNumbering As Short
        Public wReserved As Short
        Public dxStartIndent As Integer
        Public dxRightIndent As Integer
        Public dxOffset As Integer
        Public wAlignment As Short
        Public cTabCount As Short
        ''' <summary>
        ''' Marshalled inline as exactly 32 integers. This is what makes Marshal.SizeOf include the
        ''' tab array in cbSize.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=32)>
        Public rgxTabs() As Integer
        Public dySpaceBefore As Integer
        Public dySpaceAfter As Integer
        Public dyLineSpacing As Integer
        Public sStyle As Short
        ''' <summary>
        ''' Line-spacing rule read by the control: setLineFormat passes 0 for single spacing and 2
        ''' for double spacing.
        ''' </summary>
        Public bLineSpacingRule As Byte
        Public bOutlineLevel As Byte
        Public wShadingWeight As Short
        Public wShadingStyle As Short
        Public wNumberingStart As Short
        Public wNumberingStyle As Short
        Public wNumberingTab As Short
        Public wBorderSpace As Short
        Public wBorderWidth As Short
        Public wBorders As Short
    End Structure

    ''' <summary>
    ''' Starts with no current file, so the first Save goes through the Save As dialog.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        PublicVars.currentFile = ""
    End Sub

    ''' <summary>
    ''' Startup sequence. The command-line file is loaded first, then the file association is
    ''' written, the UI is configured from PublicVars, the clock and recovery timers are started,
    ''' and finally the keyboard hook is installed if it is enabled.
    ''' </summary>
    Private Sub Form2_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

        ' Only the first argument is used, and it is treated as a document path. This matches the
        ' open command that CreateFileEXT registers.
        If My.Application.CommandLineArgs.Count >= 1 Then
            Dim filename As String = My.Application.CommandLineArgs.Item(0)
            OpenFileFromCommandLine(filename)
        End If

        CreateFileEXT()

        If PublicVars.AllowMinimise = 1 Then
            Me.ShowInTaskbar = True
            MinimiseToTaskbarToolStripMenuItem.Visible = True
        End If

        ' Sets the renderer process-wide, so every ToolStrip and MenuStrip uses the custom colour
        ' table.
        ToolStripManager.Renderer = New ToolStripProfessionalRenderer(New PublicVars.CustomProfessionalColors)

        PreviewToolStripMenuItem.Visible = False
        '---------Start Timer------------
        TimerCtrl = New System.Threading.Timer(AddressOf Tick, Nothing, 100, 1000)
        '--------------------------------

        If PublicVars.DoubleLineSpacePrint = 1 Then
            ' When double spacing is always on, it is applied to the whole text at once and
            ' recorded in PublicVars.LineSpacing, so the next save stores 2.
            setLineFormat(2, space)
            PublicVars.LineSpacing = 2
        End If
        '---------------END----------------

        If PublicVars.ShowCandidateInfoScreenOnLaunch = 1 Then
            ' The candidate details window opens over the editor. The main menu is disabled while
            ' it is shown, and this form gives up TopMost so the dialog can stay in front.
            Dim F1 As New CandidateInfo(Me)
            F1.Show()
            F1.Visible = True
            F1.TopMost = True
            MenuStrip1.Enabled = False
            F1.btn_ok.Visible = True
            F1.btn_ok.Location = New System.Drawing.Point(244, 300)
            F1.btn_print.Visible = False
            Me.TopMost = False
            F1.BringToFront()
        Else
            ' With no candidate window, the editor itself becomes the topmost window and takes
            ' focus.
            Me.TopMost = True
            Me.Focus()
            Me.BringToFront()
        End If

        '-------SCREEN COLOURS-------
        rtbDoc.BackColor = PublicVars.ScreenBackColour
        ' Screen colours and fonts come from PublicVars. Printing swaps in separate print colours
        ' only for the length of a print job.
        rtbDoc.ForeColor = PublicVars.ScreenFontColour
        Me.WindowState = FormWindowState.Maximized
        ' Sets the interval in milliseconds for the backup timer that drives timer1_Tick.
        Timer1.Interval = My.Settings.RecoveryTimer
        Timer1.Enabled = True
        PublicVars.FirstRun = 1
        rtbDoc.Font = PublicVars.ScreenFont

        ' An empty default save or open folder falls back to the current user's Desktop.
        If PublicVars.DefaultSavePath = String.Empty Then
            PublicVars.DefaultSavePath = My.Computer.FileSystem.SpecialDirectories.Desktop
        End If

        If PublicVars.DefaultOpenPath = String.Empty Then
            PublicVars.DefaultOpenPath = My.Computer.FileSystem.SpecialDirectories.Desktop
        End If

        ' Backups are written to and listed from this folder. When nothing is configured it is the
        ' all-users application data folder.
        If PublicVars.TempFilePath = "" Then
            PublicVars.TempFilePath = My.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData
        End If

        If PublicVars.HideToolStrip = 1 Then
            ToolStrip1.Visible = False
        End If

        ' Each HideFormat flag set to 1 hides its own Formatting menu entry. These checks are
        ' independent.
        If PublicVars.HideFormat_Bold = 1 Then
            BoldToolStripMenuItem.Visible = False
        End If

        If PublicVars.HideFormat_Bullets = 1 Then
            BulletsToolStripMenuItem.Visible = False
        End If

        If PublicVars.HideFormat_Italic = 1 Then
            ItalicToolStripMenuItem.Visible = False
        End If

        If PublicVars.HideFormat_LineSpacing = 1 Then
            LineSpacingToolStripMenuItem.Visible = False
        End If

        If PublicVars.HideFormat_Normal = 1 Then
            NormalToolStripMenuItem.Visible = False
        End If

        If PublicVars.HideFormat_Paragraph = 1 Then
            ParagraphToolStripMenuItem.Visible = False
        End If

        If PublicVars.HideFormat_Underline = 1 Then
            UnderlineToolStripMenuItem.Visible = False
        End If

        If PublicVars.HideFormat_Strikeout = 1 Then
            StrikeoutToolStripMenuItem.Visible = False
        End If

        ' The whole Formatting menu is hidden only when all eight HideFormat flags are 1. Any
        ' single flag left at 0 keeps the menu visible.
        If PublicVars.HideFormat_Bold = 1 And PublicVars.HideFormat_Bullets = 1 And PublicVars.HideFormat_Italic = 1 And PublicVars.HideFormat_LineSpacing = 1 And PublicVars.HideFormat_Normal = 1 And PublicVars.HideFormat_Paragraph = 1 And PublicVars.HideFormat_Underline = 1 And PublicVars.HideFormat_Strikeout = 1 Then
            FormattingToolStripMenuItem.Visible = False
        End If

        If PublicVars.HideCharMap = 1 Then
            CharacterMapToolStripMenuItem.Visible = False
        End If

        ' Cleared after startup so that loading a file or applying line spacing above does not
        ' count as an unsaved edit for the timer or the save prompts.
        rtbDoc.Modified = False

        ' Keyboard hook installed at startup. frmMain_FormClosing removes it using the same
        ' _hookID.
        If PublicVars.DisableKeys = 1 Then
            PublicVars._hookID = PublicVars.SetHook(PublicVars._proc)
        End If

    End Sub

    ''' <summary>
    ''' Loads the file through the same XML path as the Open dialog, makes it the current save
    ''' target, and clears Modified so the freshly loaded text is not treated as unsaved.
    ''' </summary>
    Public Sub OpenFileFromCommandLine(ByVal filename As String)
        OpenXML(filename)
        PublicVars.currentFile = filename
        PublicVars.CurrentFilePath = PublicVars.currentFile
        rtbDoc.Modified = False
        PublicVars.FirstRun = 0
    End Sub
    ''' <summary>
    ''' Writes the per-user file association under HKCU Software\Classes. The extension maps to the
    ''' program id, the icon is index 0 of the running executable, and the open command passes the
    ''' quoted long file path as the first argument. It runs on every launch and overwrites the
    ''' existing values.
    ''' </summary>
    Public Sub CreateFileEXT()
        My.Computer.Registry.CurrentUser.CreateSubKey("Software\Classes\.ExamText").SetValue("", "ExamText", Microsoft.Win32.RegistryValueKind.String)
        My.Computer.Registry.CurrentUser.CreateSubKey("Software\Classes\.ExamText\DefaultIcon").SetValue("", Application.ExecutablePath & ",0", Microsoft.Win32.RegistryValueKind.String)
        My.Computer.Registry.CurrentUser.CreateSubKey("Software\Classes\ExamText\shell\open\command").SetValue("", Application.ExecutablePath & " ""%l"" ", Microsoft.Win32.RegistryValueKind.String)
        My.Computer.Registry.CurrentUser.CreateSubKey("Software\Classes\ExamText\DefaultIcon").SetValue("", Application.ExecutablePath & ",0", Microsoft.Win32.RegistryValueKind.String)
    End Sub
    ''' <summary>
    ''' KeyUp fires for every key release, including navigation keys, so any key press marks the
    ''' document as modified and refreshes the word and character counts in the status bar.
    ''' </summary>
    Private Sub rtbDoc_KeyUp(sender As Object, e As KeyEventArgs) Handles rtbDoc.KeyUp
        rtbDoc.Modified = True
        Dim sContent As String = rtbDoc.Text
        Dim iWords As Integer = CountWords(sContent)
        ToolStripStatusLabel_WordCountValue.Text = iWords.ToString
        ToolStripStatusLabel_CharCountValue.Text = rtbDoc.TextLength.ToString
    End Sub
    ''' <summary>
    ''' Counts maximal runs of non-whitespace characters. For example, "Hello  world" followed by a
    ''' newline and "!" gives 3 matches, while an empty or all-whitespace string gives 0.
    ''' Punctuation attached to a word counts as part of that word.
    ''' </summary>
    Function CountWords(ByVal value As String) As Integer

        ' Count matches.
        Dim collection As MatchCollection = Regex.Matches(value, "\S+")
        Return collection.Count

    End Function
    ''' <summary>
    ''' Runs on a thread-pool thread, so the label update is posted to the UI thread with
    ''' BeginInvoke. The format shows the abbreviated day name, the day without a leading zero, a
    ''' two-digit month, a four-digit year and the 24-hour time.
    ''' </summary>
    Private Sub Tick(ByVal state As Object)
        Dim tmrformat As String = "ddd, d/MM/yyyy   HH:mm:ss"
        BeginInvoke(New MethodInvoker(Sub() ClockTime.Text = Now.ToString(tmrformat)))
    End Sub

    ''' <summary>
    ''' Deletes backup files in the top level of TempFilePath whose last write time is more than 24
    ''' hours ago. Any exception, such as a missing folder or a locked file, ends the sweep
    ''' silently.
    ''' </summary>
    Private Sub DeleteOldVersions()
        Dim LastSaved As DateTime
        Try
            For Each backupFile As String In My.Computer.FileSystem.GetFiles(PublicVars.TempFilePath, FileIO.SearchOption.SearchTopLevelOnly, "*.ExamTextBackup")
                LastSaved = File.GetLastWriteTime(backupFile)
                ' A backup written 25 hours ago gives 25 > 24 and is deleted. One written exactly
                ' 24 hours ago is kept.
                If (System.DateTime.Now - LastSaved).TotalHours > 24 Then
                    File.Delete(backupFile)
                End If
            Next backupFile
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Runs on every recovery-timer tick but acts only when the text has changed. A timestamped
    ''' backup is always written first, and that also clears Modified. The normal save to the user's
    ''' file follows only when AutoSave is 1.
    ''' </summary>
    Private Sub timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        If rtbDoc.Modified = True Then
            '------Auto save each time the timer 'ticks'-------
            AutoSaveBackup()
            '----------Do normal SAVE if auto save is activated------------
            If PublicVars.AutoSave = 1 Then
                ' The user's own file is written only when it already exists on disk. A document
                ' that has never been saved goes to the prompt branch instead.
                If File.Exists(PublicVars.currentFile) = True Then
                    Try
                        ' A document restored from a backup is not written over a file by this
                        ' path. Only the Save As branch applies to it.
                        If PublicVars.RestoredFromBackup = True Then
                            'Force the save through the system save as
                            If PublicVars.currentFile = String.Empty Then
                                Call SaveAsToolStripMenuItem_Click(Me, e)
                            End If
                        Else
                            Save2XML()
                        End If
                    Catch ex As Exception
                        MessageBox.Show(ex.Message.ToString, "AutoSave Error")
                    End Try
                Else
                    ' Because the backup above has already cleared Modified, this prompt returns
                    ' only after further edits are made and another tick fires.
                    If MessageBox.Show("You have 'AutoSave' turned on and haven't yet saved your document, click OK to save your file or CANCEL to hide this message.", "AutoSave Document", MessageBoxButtons.OKCancel, MessageBoxIcon.Information) = Windows.Forms.DialogResult.OK Then
                        If PublicVars.currentFile = String.Empty Then
                            Call SaveAsToolStripMenuItem_Click(Me, e)
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes the whole document to a new file in TempFilePath, named from the current time without
    ''' zero padding. For example, day 5, month 3, hour 9, minute 7 and second 2 give
    ''' "5-3-&lt;year&gt;-9-7-2.ExamTextBackup". Two backups in the same second share a name, so the
    ''' later one replaces the earlier.
    ''' </summary>
    Public Sub AutoSaveBackup()
        ' Must be set before Save2XML so that Save2XML writes to BackupFilePath rather than the
        ' user's file.
        AutoSaveInProgress = 1
        Dim strBackupDate As String
        strBackupDate = Now.Day.ToString & "-" & Now.Month.ToString & "-" & Now.Year.ToString & "-" & Now.Hour.ToString & "-" & Now.Minute.ToString & "-" & Now.Second.ToString
        BackupFilePath = PublicVars.TempFilePath & "\" & strBackupDate & ".ExamTextBackup"
        Save2XML()
        ' Clearing Modified means the next tick writes another backup only after the user makes
        ' further edits.
        rtbDoc.Modified = False
        AutoSaveInProgress = 0

    End Sub

    ''' <summary>
    ''' Starts a new empty document. Answering No discards the text. Answering Yes runs Save first
    ''' and keeps the current text if Modified is still True afterwards, which happens when Save As
    ''' is cancelled or the file is not saved.
    ''' </summary>
    Private Sub NewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click

        Try
            If rtbDoc.Modified = True Then
                'Ask if the user wants to save
                If MessageBox.Show("Save current document before creating new document?", "Unsaved Document", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                    'Reset Path so that Save As DialogBox Actions appropriately"
                    PublicVars.currentFile = ""
                    'Don't save the current document and just create a new one
                    rtbDoc.Modified = False
                    rtbDoc.Clear()
                    Exit Sub

                Else
                    'Ask user to save first, and keep the document if it was not saved
                    SaveToolStripMenuItem_Click(Me, New EventArgs)
                    ' Save leaves Modified set when nothing was written, so this check keeps the
                    ' document rather than clearing unsaved work.
                    If rtbDoc.Modified = True Then Exit Sub
                    rtbDoc.Clear()
                    PublicVars.currentFile = ""
                    Exit Sub
                End If
            Else
                PublicVars.currentFile = "" 'Reset Path so that Save As DialogBox Actions appropriately"
                rtbDoc.Modified = False 'Set the RichTextBox modified property"
                rtbDoc.Clear() 'Clear the contents in the RichTextbox"
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Same save-first pattern as New. The document is replaced only after the user declines to
    ''' save or the save actually clears Modified.
    ''' </summary>
    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        OpenFileDialog1.InitialDirectory = PublicVars.DefaultOpenPath

        Try
            If rtbDoc.Modified = True Then
                'Ask if the user wants to save
                If MessageBox.Show("Save current file before opening another document?", "Unsaved Document", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                    'Don't save the current document and just open another one
                    rtbDoc.Modified = False

                    OpenFile()
                Else
                    'Ask user to save first, and keep the document if it was not saved
                    SaveToolStripMenuItem_Click(Me, New EventArgs)
                    If rtbDoc.Modified = True Then Exit Sub
                    OpenFile()
                End If
            Else
                OpenFile()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "Error")
        End Try
    End Sub
    ''' <summary>
    ''' Shows the open dialog filtered to the document extension. Only a path whose extension
    ''' matches, compared case-insensitively through ToUpper, is loaded. Any other extension is
    ''' ignored without a message, and cancelling the dialog shows a notice.
    ''' </summary>
    Private Sub OpenFile()
        '----------Open File----------.
        Try
            OpenFileDialog1.Title = "ExamWritePad - Open File"
            OpenFileDialog1.DefaultExt = "ExamText"
            OpenFileDialog1.Filter = "ExamWritePad Files|*.ExamText"
            OpenFileDialog1.FilterIndex = 1
            OpenFileDialog1.FileName = String.Empty

            If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                If OpenFileDialog1.FileName = "" Then
                    Exit Sub 'cancels any file not selected
                End If

                ' ToUpper makes the comparison case-insensitive, so ".examtext" and ".ExamText"
                ' are both accepted.
                If Path.GetExtension(OpenFileDialog1.FileName).ToUpper() = ".EXAMTEXT" Then
                    OpenXML(OpenFileDialog1.FileName)

                    PublicVars.currentFile = OpenFileDialog1.FileName
                    PublicVars.CurrentFilePath = PublicVars.currentFile
                    rtbDoc.Modified = False
                    PublicVars.FirstRun = 0
                End If

            Else
                MessageBox.Show("Open File request cancelled", "Cancelled")

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Loads a saved document into the editor and the candidate fields. It rebuilds the print
    ''' header, reapplies line spacing, and puts the caret at the end. Exceptions are not caught
    ''' here and pass up to the caller's handler.
    ''' </summary>
    Private Sub OpenXML(ByVal FilePath As String)
        Dim OpenExamText As New System.Xml.XmlDocument
        ' With no resolver, external resources referenced by the file are not fetched while it
        ' loads.
        OpenExamText.XmlResolver = Nothing
        OpenExamText.Load(FilePath)

        ' The absolute path matches only a root element named Candidate. Any other root makes the
        ' loop run zero times, so the text and fields stay as they were while the header below is
        ' still rebuilt.
        Dim colXM As System.Xml.XmlNodeList = OpenExamText.DocumentElement.SelectNodes("/Candidate")
        For Each objXN As System.Xml.XmlNode In colXM
            ' Each child element must exist, because a missing one makes SelectSingleNode return
            ' Nothing and reading InnerText then throws. A non-numeric LineSpacing makes CInt
            ' throw.
            PublicVars.CandidateInfo_Name = objXN.SelectSingleNode("Candidate_Name").InnerText
            PublicVars.CandidateInfo_CandNum = objXN.SelectSingleNode("Candidate_Number").InnerText
            PublicVars.CandidateInfo_Exam = objXN.SelectSingleNode("Candidate_Exam").InnerText
            PublicVars.LineSpacing = CInt(objXN.SelectSingleNode("LineSpacing").InnerText)
            ' Answer holds the document's RTF stored as escaped XML text. Assigning it to Rtf
            ' replaces the whole editor content.
            rtbDoc.Rtf = objXN.SelectSingleNode("Answer").InnerText
        Next

        ' For example, name "A", candidate 123 and exam "X" produce "A | Centre: " followed by the
        ' centre number from settings, then " | Candidate: 123 | X".
        PublicVars.HeaderToPrint = PublicVars.CandidateInfo_Name & " | Centre: " & My.Settings.ExamCentreNumber & " | Candidate: " & PublicVars.CandidateInfo_CandNum & " | " & PublicVars.CandidateInfo_Exam
        ' Only 1 and 2 change the spacing. Any other stored value leaves whatever spacing the RTF
        ' itself carries.
        Select Case PublicVars.LineSpacing
            Case 1
                setLineFormat(0, space)

            Case 2
                setLineFormat(2, space)

        End Select

        ' The always-double setting overrides the spacing stored in the file.
        If PublicVars.DoubleLineSpacePrint = 1 Then
            setLineFormat(2, space)
        End If

        ' setLineFormat leaves all the text selected, so the selection is collapsed to the end
        ' before the user types.
        SetCursorToEnd()
    End Sub

    ''' <summary>
    ''' Collapses the selection to an empty caret after the last character and focuses the editor,
    ''' so typing continues at the end.
    ''' </summary>
    Public Sub SetCursorToEnd()

        rtbDoc.SelectionStart = rtbDoc.TextLength
        rtbDoc.SelectionLength = 0
        rtbDoc.Focus()

    End Sub

    ''' <summary>
    ''' Routes to Save As when there is no current file. Otherwise it writes the current file.
    ''' Modified is cleared only after a successful write, and the New, Open and Exit handlers rely
    ''' on that.
    ''' </summary>
    Public Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        '--------Save File--------  
        Try
            If PublicVars.currentFile = String.Empty Then
                SaveAsToolStripMenuItem_Click(Me, e)
                Exit Sub
            Else

                Try
                    ' A current file with any other extension is not written, and Modified stays
                    ' True.
                    If Path.GetExtension(PublicVars.currentFile).ToUpper() = ".EXAMTEXT" Then
                        Save2XML()

                        rtbDoc.Modified = False
                    End If
                Catch ex As Exception
                    MessageBox.Show(ex.Message.ToString, "File Save Error")

                End Try
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Serialises the candidate fields, line spacing and the whole document's RTF into the
    ''' Candidate XML layout that OpenXML reads. The target is the backup path during an auto-save
    ''' and the current file otherwise. The user's selection is saved first and restored at the end.
    ''' </summary>
    Public Sub Save2XML()
        Dim SelStart As Integer = rtbDoc.SelectionStart
        Dim SelLength As Integer = rtbDoc.SelectionLength
        ' SelectedRtf is read below, so selecting all makes it return the whole document's RTF.
        rtbDoc.SelectAll()
        If AutoSaveInProgress = 1 Then
            ' This also leaves PublicVars.CurrentFilePath pointing at the backup file after an
            ' auto-save.
            PublicVars.CurrentFilePath = BackupFilePath
        Else
            PublicVars.CurrentFilePath = PublicVars.currentFile
        End If

        ' Creates or overwrites the target file as UTF-8.
        Dim xmlExamText As New System.Xml.XmlTextWriter(PublicVars.CurrentFilePath, System.Text.Encoding.UTF8)

        ' Passing True writes standalone="yes" in the XML declaration.
        xmlExamText.WriteStartDocument(True)
        xmlExamText.Formatting = Formatting.Indented
        xmlExamText.Indentation = 2

        xmlExamText.WriteStartElement("Candidate")

        xmlExamText.WriteStartElement("Candidate_Name")
        xmlExamText.WriteString(PublicVars.CandidateInfo_Name)
        xmlExamText.WriteEndElement()

        xmlExamText.WriteStartElement("Candidate_Number")
        xmlExamText.WriteString(PublicVars.CandidateInfo_CandNum)
        xmlExamText.WriteEndElement()

        xmlExamText.WriteStartElement("Candidate_Exam")
        xmlExamText.WriteString(PublicVars.CandidateInfo_Exam)
        xmlExamText.WriteEndElement()

        xmlExamText.WriteStartElement("LineSpacing")
        xmlExamText.WriteString(PublicVars.LineSpacing.ToString)
        xmlExamText.WriteEndElement()


        xmlExamText.WriteStartElement("Answer")

        Dim strOne As String
        strOne = rtbDoc.SelectedRtf.ToString
        ' WriteString escapes characters such as < and &, so the RTF survives as element text, and
        ' InnerText in OpenXML gives it back unchanged.
        xmlExamText.WriteString(strOne)

        xmlExamText.WriteEndElement()

        xmlExamText.WriteEndElement()

        xmlExamText.WriteEndDocument()

        xmlExamText.Close()

        ' Restores the caret and selection captured at the start, so a timer-driven save does not
        ' move the user's cursor.
        rtbDoc.Select(SelStart, SelLength)
    End Sub

    ''' <summary>
    ''' Replaces only the last match. For example, Source "a-b-c" with Find "-" and Replace "+"
    ''' gives a place of 3, and the result is "a-b+c". When there is no match, Source is returned
    ''' unchanged.
    ''' </summary>
    Public Shared Function ReplaceLastOccurrence(ByVal Source As String, ByVal Find As String, ByVal Replace As String) As String
        Dim place As Integer = Source.LastIndexOf(Find)

        If place = -1 Then Return Source

        Return Source.Remove(place, Find.Length).Insert(place, Replace)
    End Function

    ''' <summary>
    ''' Asks for a path and writes the document there. Only a name with the document extension is
    ''' saved. Cancelling leaves Modified True, which makes the New and Open callers keep the
    ''' current text.
    ''' </summary>
    Public Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
        '------Save As----------
        Try
            Dim SaveFileDialog1 As New SaveFileDialog
            '------Save As Step 1--------
            SaveFileDialog1.Title = "ExamWritePad - Save File"
            ' The dialog appends DefaultExt when the user types a name without an extension, so
            ' the extension check below normally passes.
            SaveFileDialog1.DefaultExt = "ExamText"
            SaveFileDialog1.Filter = "Exam Text Files|*.ExamText"
            SaveFileDialog1.FilterIndex = 1
            SaveFileDialog1.InitialDirectory = PublicVars.DefaultSavePath

            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

                '------Save As Step 2--------
                If SaveFileDialog1.FileName = "" Then Exit Sub

                If Path.GetExtension(SaveFileDialog1.FileName).ToUpper() = ".EXAMTEXT" Then

                    ' Must be assigned before Save2XML, because Save2XML reads currentFile as its
                    ' target when no auto-save is running.
                    PublicVars.currentFile = SaveFileDialog1.FileName
                    Save2XML()

                    rtbDoc.Modified = False
                    MessageBox.Show(PublicVars.currentFile.ToString & " saved.", "File Saved")
                End If

            Else

                MessageBox.Show("Save File request cancelled by user.", "Cancelled")

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Exits the application after offering to save. Application.Exit raises FormClosing, which
    ''' asks again if Modified is still True, for example after a cancelled Save As.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        '------Exit Application------
        Try
            If rtbDoc.Modified = True Then
                'Ask if the user wants to save
                If MessageBox.Show("Do you want to save your work before exiting?", "Unsaved Document", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                    SaveToolStripMenuItem_Click(Me, e)
                    Windows.Forms.Application.Exit()
                Else
                    ' Cleared so that the FormClosing handler does not prompt a second time.
                    rtbDoc.Modified = False
                    Windows.Forms.Application.Exit()
                End If
            Else
                rtbDoc.Modified = False
                Windows.Forms.Application.Exit()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "Error")
        End Try
    End Sub

    Private Sub SelectAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem.Click
        Try
            rtbDoc.SelectAll()
        Catch ex As Exception
            MessageBox.Show("Unable to select content.", "Select Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click

        Try

            rtbDoc.Copy()
        Catch ex As Exception

            MessageBox.Show("Unable to copy content.", "Copy Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub CutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem.Click

        Try
            rtbDoc.Cut()
        Catch
            MessageBox.Show("Unable to cut content.", "Cut Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        Try
            rtbDoc.Paste()
        Catch
            MessageBox.Show("Unable to copy clipboard content.", "Paste Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' SelectionFont is Nothing when the selection mixes fonts. The dialog then opens on its
    ''' default font, and the chosen font is applied to the whole selection.
    ''' </summary>
    Private Sub ChangeScreenFontToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeScreenFontToolStripMenuItem.Click
        Try
            If rtbDoc.SelectionFont IsNot Nothing Then
                FontDialog1.Font = rtbDoc.SelectionFont
            Else
                FontDialog1.Font = Nothing
            End If
            FontDialog1.ShowApply = True
            If FontDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                rtbDoc.SelectionFont = FontDialog1.Font
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "Error")
        End Try
    End Sub
    ''' <summary>
    ''' The dialog starts from the control's default text colour rather than the selection's colour.
    ''' The chosen colour applies only to the selected text.
    ''' </summary>
    Private Sub FontColorToolStripMenuItem_Click_1(sender As System.Object, e As System.EventArgs) Handles FontColorToolStripMenuItem.Click
        Try
            '-----CHANGE THE FONT COLOUR OF THE SELECTED TEXTBOX CONTENT------
            ColorDialog1.Color = rtbDoc.ForeColor
            If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                Me.rtbDoc.SelectionColor = ColorDialog1.Color
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "Error")
        End Try
    End Sub
    ''' <summary>
    ''' Xor toggles only the bold bit and keeps the other styles. For example, Bold|Italic (3) Xor
    ''' Bold (1) gives Italic (2). A mixed-font selection has no SelectionFont, so nothing changes.
    ''' </summary>
    Private Sub BoldToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoldToolStripMenuItem.Click

        Try
            If rtbDoc.SelectionFont IsNot Nothing Then
                Dim currentFont As System.Drawing.Font = rtbDoc.SelectionFont
                Dim newFontStyle As System.Drawing.FontStyle

                newFontStyle = rtbDoc.SelectionFont.Style Xor FontStyle.Bold
                ' The whole selection takes the family and size of SelectionFont together with the
                ' new style.
                rtbDoc.SelectionFont = New Font(currentFont.FontFamily, currentFont.Size, newFontStyle)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "Error")
        End Try

    End Sub

    ''' <summary>
    ''' Same Xor toggle as Bold, applied to the italic bit.
    ''' </summary>
    Private Sub ItalicToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ItalicToolStripMenuItem.Click
        Try
            If rtbDoc.SelectionFont IsNot Nothing Then
                Dim currentFont As System.Drawing.Font = rtbDoc.SelectionFont
                Dim newFontStyle As System.Drawing.FontStyle

                newFontStyle = rtbDoc.SelectionFont.Style Xor FontStyle.Italic
                rtbDoc.SelectionFont = New Font(currentFont.FontFamily, currentFont.Size, newFontStyle)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "Error")
        End Try
    End Sub
    ''' <summary>
    ''' Same Xor toggle as Bold, applied to the underline bit.
    ''' </summary>
    Private Sub UnderlineToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnderlineToolStripMenuItem.Click
        Try
            If rtbDoc.SelectionFont IsNot Nothing Then
                Dim currentFont As System.Drawing.Font = rtbDoc.SelectionFont
                Dim newFontStyle As System.Drawing.FontStyle

                newFontStyle = rtbDoc.SelectionFont.Style Xor FontStyle.Underline
                rtbDoc.SelectionFont = New Font(currentFont.FontFamily, currentFont.Size, newFontStyle)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "Error")
        End Try
    End Sub
    ''' <summary>
    ''' Same Xor toggle as Bold, applied to the strikeout bit.
    ''' </summary>
    Private Sub StrikeoutToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles StrikeoutToolStripMenuItem.Click
        Try
            If rtbDoc.SelectionFont IsNot Nothing Then
                Dim currentFont As System.Drawing.Font = rtbDoc.SelectionFont
                Dim newFontStyle As System.Drawing.FontStyle

                newFontStyle = rtbDoc.SelectionFont.Style Xor FontStyle.Strikeout
                rtbDoc.SelectionFont = New Font(currentFont.FontFamily, currentFont.Size, newFontStyle)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "Error")
        End Try
    End Sub
    ''' <summary>
    ''' Removes every style at once and keeps the selection's font family and size.
    ''' </summary>
    Private Sub NormalToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles NormalToolStripMenuItem.Click
        Try
            If rtbDoc.SelectionFont IsNot Nothing Then
                Dim currentFont As System.Drawing.Font = rtbDoc.SelectionFont
                Dim newFontStyle As System.Drawing.FontStyle

                newFontStyle = FontStyle.Regular
                rtbDoc.SelectionFont = New Font(currentFont.FontFamily, currentFont.Size, newFontStyle)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Changes the background of the whole control, not only the selected text.
    ''' </summary>
    Private Sub BckgroundColourToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BckgroundColourToolStripMenuItem.Click
        Try
            '-----CHANGE THE BACKGROUND COLOUR OF THE SELECTED TEXTBOX------
            ColorDialog1.Color = rtbDoc.BackColor
            If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                rtbDoc.BackColor = ColorDialog1.Color
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Undo runs only when the control reports something to undo.
    ''' </summary>
    Private Sub mnuUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUndo.Click
        Try
            If rtbDoc.CanUndo Then
                rtbDoc.Undo()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "Error")
        End Try
    End Sub

    Private Sub mnuRedo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRedo.Click
        Try
            If rtbDoc.CanRedo Then
                rtbDoc.Redo()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' The alignment handlers apply to the paragraphs touched by the current selection.
    ''' </summary>
    Private Sub ToolStripMenuItem9_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem9.Click
        Try
            rtbDoc.SelectionAlignment = HorizontalAlignment.Left
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "Error")
        End Try
    End Sub
    Private Sub ToolStripMenuItem10_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem10.Click
        Try
            rtbDoc.SelectionAlignment = HorizontalAlignment.Center
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "Error")
        End Try
    End Sub

    Private Sub ToolStripMenuItem11_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem11.Click
        Try
            rtbDoc.SelectionAlignment = HorizontalAlignment.Right
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Sets the bullet indent for the control in pixels, then bullets the selected paragraphs.
    ''' </summary>
    Private Sub ToolStripMenuItem13_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem13.Click
        Try
            rtbDoc.BulletIndent = 10
            rtbDoc.SelectionBullet = True
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "Error")
        End Try
    End Sub

    Private Sub ToolStripMenuItem20_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem20.Click
        Try
            rtbDoc.SelectionBullet = False
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' The indent menu items set the left indent of the selected paragraphs in pixels: 0, 5, 10, 15
    ''' or 20.
    ''' </summary>
    Private Sub ToolStripMenuItem15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem15.Click
        Try
            rtbDoc.SelectionIndent = 0
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "Error")
        End Try
    End Sub

    Private Sub ToolStripMenuItem16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem16.Click
        Try
            rtbDoc.SelectionIndent = 5
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "Error")
        End Try
    End Sub

    Private Sub ToolStripMenuItem17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem17.Click
        Try
            rtbDoc.SelectionIndent = 10
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "Error")
        End Try
    End Sub

    Private Sub ToolStripMenuItem18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem18.Click
        Try
            rtbDoc.SelectionIndent = 15
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "Error")
        End Try
    End Sub

    Private Sub ToolStripMenuItem19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem19.Click
        Try
            rtbDoc.SelectionIndent = 20
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' The preview uses PrintDocument1, so it runs the same BeginPrint, PrintPage and EndPrint
    ''' handlers as a real print.
    ''' </summary>
    Private Sub PreviewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreviewToolStripMenuItem.Click
        Try
            PrintPreviewDialog1.Document = PrintDocument1
            PrintPreviewDialog1.ShowDialog()
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Nothing is printed here. The candidate details window opens first, and the menu, toolbar and
    ''' editor are disabled. EndPrint re-enables the editor.
    ''' </summary>
    Public Sub PrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem.Click

        Dim F1 As New CandidateInfo(Me)
        F1.Show()
        F1.Visible = True
        F1.TopMost = True
        MenuStrip1.Enabled = False
        ToolStrip1.Enabled = False
        rtbDoc.Enabled = False
        Me.TopMost = False
        F1.BringToFront()
    End Sub
    ''' <summary>
    ''' Applies the always-double spacing when it is configured, then prints PrintDocument1 only if
    ''' the user confirms the print dialog.
    ''' </summary>
    Public Sub Print()
        If PublicVars.DoubleLineSpacePrint = 1 Then
            setLineFormat(2, space)
        End If

        Try
            PrintDialog1.Document = PrintDocument1
            If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                PrintDocument1.Print()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "Error")
        End Try
    End Sub
    ''' <summary>
    ''' Keeps the Bold, Italic and Underline toolbar buttons in step with the selection. A
    ''' mixed-font selection leaves them unchanged.
    ''' </summary>
    Private Sub rtbDoc_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtbDoc.SelectionChanged
        If rtbDoc.SelectionFont IsNot Nothing Then
            tbrBold.Checked = rtbDoc.SelectionFont.Bold
            tbrItalic.Checked = rtbDoc.SelectionFont.Italic
            tbrUnderline.Checked = rtbDoc.SelectionFont.Underline
        End If
    End Sub
    ''' <summary>
    ''' Starts Character Map and waits until it is idle so that its main window handle exists. The
    ''' window is restored if it is minimised, and the editor drops TopMost so the new window can
    ''' come to the front.
    ''' </summary>
    Private Sub CharacterMapToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CharacterMapToolStripMenuItem.Click
        Dim program As System.Diagnostics.Process
        program = System.Diagnostics.Process.Start("charmap.exe")
        program.WaitForInputIdle()
        Dim pWnd As IntPtr = program.MainWindowHandle

        If IsIconic(pWnd) Then
            ShowWindow(pWnd, SW_RESTORE)
        End If

        Me.TopMost = False

        SetForegroundWindow(pWnd)
    End Sub

    ''' <summary>
    ''' Each click adds 0.1, so 1.0 becomes 1.1 and then 1.2.
    ''' </summary>
    Private Sub ZoomToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZoomToolStripMenuItem.Click
        CurrentZoom += 0.1
        Dim num As Single = Convert.ToSingle(CurrentZoom)
        rtbDoc.ZoomFactor = num
    End Sub

    Private Sub ZoomToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZoomToolStripMenuItem1.Click
        ' Clamped at 0.1. For example, 0.15 - 0.1 = 0.05 becomes 0.1.
        CurrentZoom = Math.Max(CurrentZoom - 0.1, 0.1)
        Dim num As Single = Convert.ToSingle(CurrentZoom)
        rtbDoc.ZoomFactor = num
    End Sub

    Private Sub ResetZoomToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetZoomToolStripMenuItem.Click
        CurrentZoom = 1.0
        rtbDoc.ZoomFactor = 1
    End Sub

    ''' <summary>
    ''' The toolbar handlers from here on forward to the matching menu handlers, so both paths
    ''' behave the same.
    ''' </summary>
    Private Sub tbrPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbrPrint.Click
        PrintToolStripMenuItem_Click(Me, e)
    End Sub

    Private Sub CutToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem1.Click
        CutToolStripMenuItem_Click(Me, e)
    End Sub

    Private Sub CopyToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem1.Click
        CopyToolStripMenuItem_Click(Me, e)
    End Sub

    Private Sub PasteToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem1.Click
        PasteToolStripMenuItem_Click(Me, e)
    End Sub

    Private Sub SelectAllToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem1.Click
        SelectAllToolStripMenuItem_Click(Me, e)
    End Sub

    Private Sub UndoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UndoToolStripMenuItem.Click
        mnuUndo_Click(Me, e)
    End Sub

    Private Sub RedoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RedoToolStripMenuItem.Click
        mnuRedo_Click(Me, e)
    End Sub

    ''' <summary>
    ''' Applies single spacing to the whole text and records 1 so that the next save stores it. The
    ''' caret then goes to the end because setLineFormat selected everything.
    ''' </summary>
    Private Sub SingleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SingleToolStripMenuItem.Click
        setLineFormat(0, space)
        PublicVars.LineSpacing = 1
        SetCursorToEnd()

    End Sub

    ''' <summary>
    ''' Same as single spacing, but with rule 2 and a stored value of 2.
    ''' </summary>
    Private Sub DoubleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DoubleToolStripMenuItem.Click
        setLineFormat(2, space)
        PublicVars.LineSpacing = 2
        SetCursorToEnd()
    End Sub

    ''' <summary>
    ''' Applies a line-spacing rule to every paragraph through EM_SETPARAFORMAT. Only the spacing
    ''' mask is set, so alignment, indents and bullets are left alone. All the text is left
    ''' selected, so callers move the caret afterwards.
    ''' </summary>
    Private Sub setLineFormat(ByVal rule As Byte, ByVal space As Int32)
        Dim f1 As PARAFORMAT
        f1 = New PARAFORMAT()

        ' The control uses cbSize to recognise the structure. Marshal.SizeOf includes the
        ' 32-integer inline tab array.
        f1.cbSize = Runtime.InteropServices.Marshal.SizeOf(f1)
        f1.dwMask = PFM_LINESPACING
        f1.dyLineSpacing = space
        f1.bLineSpacingRule = rule     '0 for single line spacing
        rtbDoc.SelectAll()
        SendMessage(New HandleRef(rtbDoc, rtbDoc.Handle), EM_SETPARAFORMAT, SCF_SELECTION, f1)

    End Sub

    Private Sub HelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem.Click
        MessageBox.Show("Version: " & Application.ProductVersion & vbNewLine & vbNewLine & "DISCLAIMER: Please put the software through your own high standards of testing." & vbNewLine & "When you are happy to use it in a live environment, then you will ultimately take responsibility, not me." & vbNewLine & vbNewLine & "Farm Fresh Icons - http://www.fatcow.com/free-icons" & vbNewLine & vbNewLine & "Technical Support: http://support.example", "Help", MessageBoxButtons.OK)
    End Sub

    ''' <summary>
    ''' Opens the previous-versions window and fills its list with the file names, without folders,
    ''' of backups in TempFilePath written within the last hour.
    ''' </summary>
    Private Sub PreviousVersionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreviousVersionsToolStripMenuItem.Click
        Dim pvf As New PreviousVersionsForm(Me)
        pvf.Show()
        pvf.Visible = True
        pvf.TopMost = True
        MenuStrip1.Enabled = False
        ToolStrip1.Enabled = False
        Me.TopMost = False
        pvf.BringToFront()
        pvf.ComboBox1.Items.Clear()


        Dim LastSaved As DateTime
        '------AutoSaveBackup File List-----
        For Each backupFile As String In My.Computer.FileSystem.GetFiles(PublicVars.TempFilePath, FileIO.SearchOption.SearchTopLevelOnly, "*.ExamTextBackup")
            LastSaved = File.GetLastWriteTime(backupFile)
            Dim Age As TimeSpan = System.DateTime.Now - LastSaved
            ' For example, a backup written 30 minutes ago has an age of 0.5 and is listed, while
            ' one written 90 minutes ago has 1.5 and is not. A last write time in the future gives
            ' a negative age and is skipped.
            If Age.TotalHours >= 0 And Age.TotalHours <= 1 Then
                If InStr(backupFile, ".ExamTextBackup") > 0 Then
                    pvf.ComboBox1.Items.Add(IO.Path.GetFileName(backupFile))
                End If
            End If
        Next backupFile
    End Sub

    ''' <summary>
    ''' Only reachable when AllowMinimise made this item visible in Form2_Load.
    ''' </summary>
    Private Sub MinimiseToTaskbarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MinimiseToTaskbarToolStripMenuItem.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub tbrSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbrSave.Click
        SaveToolStripMenuItem_Click(Me, e)
    End Sub

    Private Sub tbrOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbrOpen.Click
        OpenToolStripMenuItem_Click(Me, e)
    End Sub

    Private Sub tbrNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbrNew.Click
        NewToolStripMenuItem_Click(Me, e)
    End Sub

    Private Sub tbrBold_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbrBold.Click
        BoldToolStripMenuItem_Click(Me, e)
    End Sub

    Private Sub tbrItalic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbrItalic.Click
        ItalicToolStripMenuItem_Click(Me, e)
    End Sub

    Private Sub tbrUnderline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbrUnderline.Click
        UnderlineToolStripMenuItem_Click(Me, e)
    End Sub

    Private Sub tbrStrikeout_Click(sender As System.Object, e As System.EventArgs) Handles tbrStrikeout.Click
        StrikeoutToolStripMenuItem_Click(Me, e)
    End Sub

    Private Sub tbrFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbrFont.Click
        ChangeScreenFontToolStripMenuItem_Click(Me, e)
    End Sub

    Private Sub tbrLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbrLeft.Click
        rtbDoc.SelectionAlignment = HorizontalAlignment.Left
    End Sub

    Private Sub tbrCenter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbrCenter.Click
        rtbDoc.SelectionAlignment = HorizontalAlignment.Center
    End Sub

    Private Sub tbrRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbrRight.Click
        rtbDoc.SelectionAlignment = HorizontalAlignment.Right
    End Sub

    Private Sub tspColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tspColor.Click
        FontColorToolStripMenuItem_Click_1(Me, New EventArgs)
    End Sub

    ''' <summary>
    ''' Switches the editor to the print font and colours before pagination, so the page count and
    ''' the printed layout use the same font. GetTotalNumberOfPages advances checkPrint, so it is
    ''' reset to 0 afterwards and real printing starts at the first character.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        pageNum = 1
        TotalPages = 1
        PublicVars.checkPrint = 0
        CurFont = rtbDoc.Font
        CurBackColour = rtbDoc.BackColor
        CurFontColour = rtbDoc.ForeColor
        rtbDoc.Font = New Font(My.Settings.PrintFontFamily, My.Settings.PrintFontSize)
        rtbDoc.BackColor = PublicVars.PrintBackColour
        rtbDoc.ForeColor = PublicVars.PrintFontColour
        'Pages are counted in the print font
        GetTotalNumberOfPages()
        PublicVars.checkPrint = 0
    End Sub

    ''' <summary>
    ''' Restores the screen font and colours saved in BeginPrint and re-enables the editor that the
    ''' Print menu disabled.
    ''' </summary>
    Private Sub PrintDocument1_EndPrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.EndPrint
        rtbDoc.Font = CurFont
        rtbDoc.BackColor = CurBackColour
        rtbDoc.ForeColor = CurFontColour
        rtbDoc.Enabled = True
        MessageBox.Show("Your document has been successfully sent to the printer", "Printing", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Draws the optional header and footer in a fixed 10-point print font. It then prints document
    ''' text from checkPrint onwards and asks for another page while characters remain.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        If PublicVars.DisableHeaderOnPrint = 0 Then
            e.Graphics.DrawString(PublicVars.HeaderToPrint, New Font(My.Settings.PrintFontFamily, 10), Brushes.Black, 50, 50)
        End If

        If PublicVars.DisableFooterOnPrint = 0 Then
            e.Graphics.DrawString(DateTime.Now.ToShortDateString, New Font(My.Settings.PrintFontFamily, 10), Brushes.Black, 50, e.PageBounds.Height - 87)

            If PublicVars.DisableSignatureOnPrint = 0 Then
                ' The signature line starts 150 units left of the page centre. For example, a
                ' width of 850 gives a centre of 425 and x = 275.
                Dim WidthPosition As Integer = CInt(Math.Round(e.PageBounds.Width / 2, 0))
                e.Graphics.DrawString("Signature:______________________________", New Font(My.Settings.PrintFontFamily, 10), Brushes.Black, (WidthPosition - 150), e.PageBounds.Height - 87)

            End If

            ' For example, the second page of three shows "Page: 2/3".
            e.Graphics.DrawString("Page: " & pageNum & "/" & TotalPages, New Font(My.Settings.PrintFontFamily, 10), Brushes.Black, e.PageBounds.Width - 130, e.PageBounds.Height - 87)
        End If


        ' The return value is treated as the index of the first character not yet printed. It
        ' becomes the start position for the next page.
        PublicVars.checkPrint = rtbDoc.Print(PublicVars.checkPrint, rtbDoc.TextLength, e)
        If (PublicVars.checkPrint < rtbDoc.TextLength) Then
            e.HasMorePages = True
            pageNum += 1
        Else
            e.HasMorePages = False
        End If
    End Sub
    ''' <summary>
    ''' Counts pages by running pdoc through the preview controller. RemoveHandler before AddHandler
    ''' keeps exactly one PrintPage subscription however many times printing happens.
    ''' </summary>
    Private Sub GetTotalNumberOfPages()
        pdoc.PrintController = ppc
        RemoveHandler pdoc.PrintPage, AddressOf pdoc_PrintPage
        AddHandler pdoc.PrintPage, New PrintPageEventHandler(AddressOf pdoc_PrintPage)
        pdoc.Print()
    End Sub

    ''' <summary>
    ''' Advances through the text in the same way as PrintDocument1_PrintPage, without drawing a
    ''' header or footer. Three pages give two HasMorePages cycles, so TotalPages goes from 1 to 3.
    ''' </summary>
    Private Sub pdoc_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        PublicVars.checkPrint = rtbDoc.Print(PublicVars.checkPrint, rtbDoc.TextLength, e)
        If (PublicVars.checkPrint < rtbDoc.TextLength) Then
            e.HasMorePages = True
            TotalPages += 1
        Else
            e.HasMorePages = False
        End If
    End Sub


    ''' <summary>
    ''' Disposes the clock timer so Tick stops posting to the form. It offers to save, clears the
    ''' current file and writes a final backup of the editor content. It then ends every process
    ''' named charmap and removes the keyboard hook when one was installed.
    ''' </summary>
    Private Sub frmMain_FormClosing(ByVal sender As Object, _
ByVal e As System.Windows.Forms.FormClosingEventArgs) _
Handles Me.FormClosing

        TimerCtrl.Dispose()
        Try
            If rtbDoc.Modified = True Then
                'Ask if the user wants to save
                If MessageBox.Show("Save current document before exiting?", "Unsaved Document", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                    'Close RTB and don't save
                    rtbDoc.Modified = False
                    ' Answering No discards the text and leaves the handler straight away.
                    rtbDoc.Clear()
                    Exit Sub
                Else
                    'Ask user to save first
                    SaveToolStripMenuItem_Click(Me, New EventArgs)
                End If
            Else
                ' An unmodified document is cleared, so the backup written below contains an empty
                ' document.
                rtbDoc.Clear()
            End If

            PublicVars.currentFile = "" 'Reset Path so that Save As DialogBox Actions appropriately"
            ' currentFile is already empty at this point, so this backup is written only to the
            ' timestamped file in TempFilePath.
            AutoSaveBackup()

            Try
                For Each clsProcess As System.Diagnostics.Process In _
                System.Diagnostics.Process.GetProcessesByName("charmap")
                    ' Ends every running Character Map process, including ones that this editor
                    ' did not start. Failures are ignored.
                    clsProcess.Kill()
                Next

            Catch ex As Exception

            End Try

            If PublicVars.DisableKeys = 1 Then
                PublicVars.UnhookWindowsHookEx(PublicVars._hookID)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "Error")

        End Try

    End Sub

    ''' <summary>
    ''' Opens the screen options window over the editor and disables the menu and toolbar while it
    ''' is shown.
    ''' </summary>
    Private Sub BackgroundFontsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackgroundFontsToolStripMenuItem.Click
        Dim ScreenOptionsscreen As New ScreenOptions(Me)
        ScreenOptionsscreen.Show()
        ScreenOptionsscreen.Visible = True
        ScreenOptionsscreen.TopMost = True
        MenuStrip1.Enabled = False
        ToolStrip1.Enabled = False
        Me.TopMost = False
        ScreenOptionsscreen.BringToFront()
    End Sub

End Class
End Namespace
