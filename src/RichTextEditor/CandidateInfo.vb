Imports System.IO

Public Class CandidateInfo
    Private mMain As Form2
    'Keeps a reference to Form2 in mMain so that variables can be passed between these two forms.
    'Creates a new form on start up
    Public Sub New()
        InitializeComponent()
    End Sub
    'Creates the form and stores the Form2 instance passed in as f
    Public Sub New(ByVal f As Form2)
        InitializeComponent()
        mMain = f
    End Sub
    Private Sub CandidateInfo_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.TopMost = True 'Form doesn't appear without this code at opening.
        Me.BringToFront()


        ' The centre number comes from program settings, not Form2, and FormClosing does not
        ' store it back.
        tb_CentreNum.Text = My.Settings.ExamCentreNumber 'loads the program settings into this textbox

        ' A stored value of one character is not preloaded, which matches the rule in
        ' VerifyInfoBoxes.
        If Form2.CandidateInfo_Name > "" And Form2.CandidateInfo_Name.Length > 1 Then
            'Checks there is a name stored, if so this will be preloaded into the textbox
            tb_Name.Text = Form2.CandidateInfo_Name
        End If
        If Form2.CandidateInfo_CandNum > "" And Form2.CandidateInfo_CandNum.Length > 1 Then
            'Checks if there is a candidate number stored, if so this will be preloaded into the textbox
            tb_CandNum.Text = Form2.CandidateInfo_CandNum
        End If
        If Form2.CandidateInfo_Exam > "" And Form2.CandidateInfo_Exam.Length > 1 Then
            'Checks if there is an exambord/unit/subject etc. stored, if so, it will be preloaded into the textbox
            tb_Exam.Text = Form2.CandidateInfo_Exam
        End If

    End Sub

    ''' <summary>
    ''' This runs on every way of closing (Close, Ok, Print or the title bar), so the three values
    ''' are kept even when they failed VerifyInfoBoxes.
    ''' </summary>
    Private Sub CandidateInfo_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Form2.MenuStrip1.Enabled = True
        Form2.TextBox1.Enabled = True

        Form2.CandidateInfo_Name = tb_Name.Text
        Form2.CandidateInfo_CandNum = tb_CandNum.Text
        Form2.CandidateInfo_Exam = tb_Exam.Text
        'Sets the PublicVariable to the textbox inputs, this can then be picked up by other forms/windows to prefill the candidateinfo screen
        'This happens when the form is closing, ready for next call
        If Form2.SavePromptAfterCandidateInfoScreenOnLaunch = 1 Then '1 = yes, 0 = no
            If File.Exists(Form2.CurrentFilePath) = False Then
                ' This form is TopMost, so it is lowered first to keep it from covering the save
                ' dialog.
                Me.TopMost = False
                SaveOnLaunch()
            Else
                Form2.Save2XML()
            End If

        End If
        Form2.TopMost = True
    End Sub


    Private Sub SaveOnLaunch()
        Try
            Dim saveFileDialog1 As New SaveFileDialog()
            saveFileDialog1.Title = "ExamWritePad - Save File"
            saveFileDialog1.DefaultExt = "ExamText"
            saveFileDialog1.Filter = "Exam Text Files|*.ExamText"
            saveFileDialog1.FilterIndex = 1
            saveFileDialog1.InitialDirectory = Form2.DefaultSavePath
            Dim result As DialogResult = saveFileDialog1.ShowDialog() ' Show the dialog
            If (result = DialogResult.OK) Then ' Test if result is OK
                If saveFileDialog1.FileName = "" Then
                    Exit Sub
                End If

                ' Only a name ending in .ExamText, in any letter case, becomes Form2's current file,
                ' is saved and is reported.
                If Path.GetExtension(saveFileDialog1.FileName).ToUpper = ".EXAMTEXT" Then


                    Form2.CurrentFilePath = saveFileDialog1.FileName
                    Form2.Save2XML()
                    Form2.FirstRun = 0
                    Form2.TextBox1.Modified = False
                    MessageBox.Show(Form2.CurrentFilePath & " saved.", "File Save")
                End If
            Else
                MessageBox.Show("Save File request cancelled by user.", "Cancelled")
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")
        End Try
    End Sub
    Function VerifyInfoBoxes() As Boolean
        'On The OK/Print click, this function is called. It checks each textbox has over one character. If it reads less or equal to 1
        'This error is then flagged to the user, and a false result is returned
        ' A length of 0 or 1 is rejected: "A" fails and "AB" passes. This is the same threshold
        ' the KeyUp handlers use to hide the labels again.
        If tb_Name.TextLength <= 1 Or tb_CandNum.TextLength <= 1 Or tb_Exam.TextLength <= 1 Or tb_CentreNum.TextLength <= 1 Then
            ' Each box is checked on its own so every failing field is flagged at once. Labels are
            ' only shown here, never hidden.
            If tb_Name.TextLength <= 1 Then
                lbl_Name.Visible = True
            End If
            If tb_CandNum.TextLength <= 1 Then
                lbl_CandNum.Visible = True
            End If
            If tb_Exam.TextLength <= 1 Then
                lbl_Exam.Visible = True
            End If
            If tb_CentreNum.TextLength <= 1 Then
                lbl_CentreNum.Visible = True
            End If
            Return False
        End If

        Return True

    End Function


    Private Sub btn_print_Click(sender As Object, e As EventArgs) Handles btn_print.Click
        If VerifyInfoBoxes() Then 'if this function returns true, everything is fine and it proceeds, otherwise it errors and returns the reason. 
            'These results flag errors on the screen
            'If everything is ok, the textbox values are placed in public variables and the screen closes
            Form2.HeaderToPrint = "Name: " & tb_Name.Text & " | Centre: " & tb_CentreNum.Text & " | Candidate: " & tb_CandNum.Text & " | Exam: " & tb_Exam.Text
            ' Printing happens before Close, so the FormClosing re-enable and save steps run after
            ' the print.
            Form2.Print()
            Me.Close()
        End If

    End Sub

    Private Sub tb_Name_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tb_Name.KeyPress
        ' Code 8 is backspace, so it is always let through; every other key is tested against the
        ' allowed range.
        If Asc(e.KeyChar) <> 8 Then
            ' Only typed codes 32 to 122 are kept. Control keys and anything above 'z', such as
            ' '|' (124), are dropped, so a typed name cannot add the '|' used as a separator in
            ' the printed header.
            If Asc(e.KeyChar) < 32 Or Asc(e.KeyChar) > 122 Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub tb_CandNum_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tb_CandNum.KeyPress
        If Asc(e.KeyChar) <> 8 Then
            ' Only the digits 0 to 9 (codes 48 to 57) pass, apart from backspace.
            If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub tb_CentreNum_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tb_CentreNum.KeyPress
        If Asc(e.KeyChar) <> 8 Then
            If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    Private Sub btn_ok_Click(sender As Object, e As EventArgs) Handles btn_ok.Click
        If VerifyInfoBoxes() Then 'if this function returns true, everything is fine and it proceeds, otherwise it errors and returns the reason.
            'These results flag errors on the screen
            'If everything is ok, the textbox values are placed in public variables and the screen closes
            Form2.CandidateInfo_Name = tb_Name.Text
            Form2.CandidateInfo_CandNum = tb_CandNum.Text
            Form2.CandidateInfo_Exam = tb_Exam.Text
            btn_ok.Visible = False
            btn_print.Visible = True
            Me.Close()
        End If
    End Sub

    Private Sub tb_CentreNum_KeyUp(sender As Object, e As KeyEventArgs) Handles tb_CentreNum.KeyUp
        ' This clears the error label only once the entry would pass VerifyInfoBoxes.
        If tb_CentreNum.TextLength > 1 Then
            lbl_CentreNum.Visible = False
        End If
    End Sub

    Private Sub tb_Name_KeyUp(sender As Object, e As KeyEventArgs) Handles tb_Name.KeyUp
        If tb_Name.TextLength > 1 Then
            lbl_Name.Visible = False
        End If
    End Sub

    Private Sub tb_CandNum_KeyUp(sender As Object, e As KeyEventArgs) Handles tb_CandNum.KeyUp
        If tb_CandNum.TextLength > 1 Then
            lbl_CandNum.Visible = False
        End If
    End Sub

    Private Sub tb_Exam_KeyUp(sender As Object, e As KeyEventArgs) Handles tb_Exam.KeyUp
        If tb_Exam.TextLength > 1 Then
            lbl_Exam.Visible = False
        End If
    End Sub
End Class
