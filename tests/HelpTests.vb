''' <summary>
''' Opens the About box from the main menu, checks the assembly's title and version text, and checks
''' that OK hides it.
''' </summary>
Public Class HelpTests

    <Fact>
    Public Sub AboutShowsTheTitleAndVersionAndItsButtonClosesIt()
        Using Program As New RunningProgram()
            Program.Ui(Sub()
                           Program.Main.MenuAbout.PerformClick()
                           Dim About As CaldeDex.HakkindaForm = Program.Forms.HakkindaForm
                           Assert.True(About.Visible)
                           Assert.Equal("CaldeDex", About.lblTitle.Text)
                           Assert.Equal("Version 1.0.0.0", About.lblVersion.Text)
                           About.btnOk.PerformClick()
                           Assert.False(About.Visible)
                       End Sub)
        End Using
    End Sub

End Class
