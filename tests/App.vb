Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Starts the program on a thread of its own, as its start does (My.Application with Form2 as the
' main form), and runs each step of a test on that thread, where its default instances live.
' The dialogs that a step opens are answered in turn with the answers that the step was given;
' a dialog that no answer is left for is cancelled and fails the test.
Public Class App
    Implements IDisposable

    Public Form2 As ExamWritePad.Form2
    Public ReadOnly Folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    Private ReadOnly UiThread As Thread
    Private ReadOnly Started As New ManualResetEvent(False)
    Private ReadOnly Answers As New Queue(Of Action(Of Form))
    Private ReadOnly Answered As New HashSet(Of Form)
    Private Failure As Exception

    ' Settings are the defaults of My.Settings, but for those given as name/value pairs; backups
    ' go to a folder of this test's own unless DefaultBackupPath is given.
    Public Sub New(ParamArray settings As String())
        Dim config = ExamWritePad.My.MySettings.Default
        For Each p As System.Configuration.SettingsProperty In config.Properties
            config(p.Name) = Convert.ChangeType(p.DefaultValue, p.PropertyType)
        Next
        config.DefaultBackupPath = Folder
        For i = 0 To settings.Length - 1 Step 2
            config(settings(i)) = Convert.ChangeType(settings(i + 1), config.Properties(settings(i)).PropertyType)
        Next
        UiThread = New Thread(Sub()
                                  Try
                                      Form2 = ExamWritePad.My.MyProject.Forms.Form2
                                      AddHandler Form2.Shown, Sub() Started.Set()
                                      ExamWritePad.My.MyApplication.Main(New String() {})
                                  Catch ex As Exception
                                      Failure = ex
                                      Started.Set()
                                  End Try
                              End Sub)
        UiThread.SetApartmentState(ApartmentState.STA)
        UiThread.Start()
        Assert.True(Started.WaitOne(60000), "Form2 was not shown")
        Assert.Null(Failure)
    End Sub

    Public Function File(name As String) As String
        Return Path.Combine(Folder, name)
    End Function

    ' Runs a step on the program's thread and gives back its result.
    Public Function Run(Of T)(stepToRun As Func(Of T), ParamArray dialogAnswers As Action(Of Form)()) As T
        Return DirectCast(Form2.Invoke(Function()
                                           For Each a In dialogAnswers
                                               Answers.Enqueue(a)
                                           Next
                                           Answered.Clear()
                                           Dim timer As New System.Windows.Forms.Timer With {.Interval = 100}
                                           AddHandler timer.Tick, AddressOf AnswerDialog
                                           timer.Start()
                                           Try
                                               Return stepToRun()
                                           Finally
                                               timer.Dispose()
                                           End Try
                                       End Function), T)
    End Function

    Public Sub Run(stepToRun As Action, ParamArray dialogAnswers As Action(Of Form)())
        Run(Function()
                stepToRun()
                Return True
            End Function, dialogAnswers)
        Assert.Empty(Answers)
        Assert.Null(Failure)
    End Sub

    Private Sub AnswerDialog(sender As Object, e As EventArgs)
        Dim dialogs = Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal AndAlso f.Visible AndAlso Not f.InvokeRequired).ToList()
        Answered.RemoveWhere(Function(f) Not dialogs.Contains(f))
        Dim dialog = dialogs.LastOrDefault(Function(f) Not Answered.Contains(f))
        If Failure IsNot Nothing Then
            dialogs.ForEach(Sub(f) f.DialogResult = DialogResult.Cancel)
        ElseIf dialog IsNot Nothing AndAlso Answers.Count = 0 Then
            Failure = New Exception("Unexpected dialog: " & dialog.Text)
        ElseIf dialog IsNot Nothing Then
            ' Answered once this tick is over, so that the timer goes on ticking meanwhile.
            Answered.Add(dialog)
            dialog.BeginInvoke(Answers.Dequeue(), dialog)
        End If
    End Sub

    ' Answers a dialog by clicking its button of that text.
    Public Shared Function Click(buttonText As String) As Action(Of Form)
        Return Sub(dialog) Controls(dialog).OfType(Of Button).First(Function(b) b.Text = buttonText).PerformClick()
    End Function

    ' Answers a file dialog with that path.
    Public Shared Function Choose(filePath As String) As Action(Of Form)
        Return Sub(dialog)
                   Controls(dialog).OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = filePath
                   Controls(dialog).OfType(Of Button).First(Function(b) b.Text = "Save" OrElse b.Text = "Open").PerformClick()
               End Sub
    End Function

    Public Shared Function Controls(parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(Controls(c)))
    End Function

    ' Raises a key event on a control, as a key press there does.
    Public Shared Sub Key(target As Control, eventName As String, args As EventArgs)
        GetType(Control).GetMethod("On" & eventName, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, {args})
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not Form2.IsDisposed Then
            Form2.BeginInvoke(Sub() Form2.Close())
        End If
        Assert.True(UiThread.Join(30000), "the program did not end")
        Directory.Delete(Folder, True)
    End Sub
End Class
