''' <summary>
''' Shows an always-on-top notice near the bottom-right screen corner with Form2.MsgWindowText,
''' fading in on load; after 5 seconds the timer closes it, and FormClosing fades it out.
''' </summary>
Public Class MessageWindow
    Private Sub MessageWindow_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Move to bottom right
        Dim screenWidth = My.Computer.Screen.Bounds.Size.Width
        Dim screenHeight = My.Computer.Screen.Bounds.Size.Height
        ' A 300x100 window on a 1920x1080 screen lands at (1590, 950), 30 pixels in from each
        ' edge.
        Me.Location = New Point(screenWidth - Me.Width - 30, screenHeight - Me.Height - 30)
        Me.TopMost = True

        ' Start timer to close window after 5s
        Timer1.Interval = 5000
        Timer1.Enabled = True

        Label1.Text = Form2.MsgWindowText

        ' Fade-in
        fade_in()

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Me.Close()
    End Sub

    Sub fade_out()
        Dim fade As Integer
        ' Nine 50 ms steps block the UI thread for about 0.45 s before the form closes.
        For fade = 90 To 10 Step -10
            Opacity = fade / 100
            Me.Refresh()
            Threading.Thread.Sleep(50)
        Next fade
    End Sub

    Sub fade_in()
        Dim fade As Double
        For fade = 0 To 1.1 Step 0.1
            Opacity = fade
            Me.Refresh()
            Threading.Thread.Sleep(100)
        Next fade
    End Sub

    Private Sub MessageWindow_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        fade_out()
    End Sub


End Class
