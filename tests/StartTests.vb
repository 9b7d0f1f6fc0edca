''' <summary>
''' Starts the program with default settings and checks, on its own thread, that the candidate
''' information window opens in launch mode, with Ok shown, Print hidden and the centre number
''' prefilled, while the menu stays disabled.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub StartShowsCandidateInformationOverADisabledMenu()
        Using app As New App()
            app.Run(Sub()
                        Dim info = ExamWritePad.My.MyProject.Forms.CandidateInfo
                        Assert.True(info.Visible)
                        Assert.True(info.btn_ok.Visible)
                        Assert.False(info.btn_print.Visible)
                        Assert.Equal("99999", info.tb_CentreNum.Text)
                        Assert.False(app.Form2.MenuStrip1.Enabled)
                        ' Form2_Load ran to its end, past the keyboard hook.
                        Assert.True(app.Form2.Timer1.Enabled)
                    End Sub)
        End Using
    End Sub
End Class
