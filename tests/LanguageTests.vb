''' <summary>
''' Switches the language from the main menu and checks three things: the choice is saved to
''' Language.ini, it applies at once to the main window and the Add window, and a fresh start reads
''' it back.
''' </summary>
Public Class LanguageTests

    <Fact>
    Public Sub ALanguageMenuItemChangesEveryTextAtOnceAndAgainAtTheNextStart()
        Dim LanguageIni As String = Path.Combine(Application.StartupPath, "Language", "Language.ini")
        ' Language.ini is saved first and restored in Finally, since the test rewrites it.
        Dim Before As String = File.ReadAllText(LanguageIni)
        Try
            Using Program As New RunningProgram()
                Program.Ui(Sub()
                               Dim Main As CaldeDex.MainForm = Program.Main
                               Main.GermanToolStripMenuItem.PerformClick()
                               Assert.Equal("German", New CaldeDex.IniFiles(LanguageIni).Getir("Menu", "MevcutDil", ""))
                               Assert.Equal(RunningProgram.Text("Menu", "MenuStart"), Main.MenuStart.Text)
                               ' Both start commands take the same MenuStart string.
                               Assert.Equal(RunningProgram.Text("Menu", "MenuStart"), Main.SolMenuStart.Text)
                               Assert.Equal(RunningProgram.Text("ListView", "ListViewStatus"), Main.ListView1.Columns(1).Text)
                               Main.MenuAdd.PerformClick()
                               Assert.Equal(RunningProgram.Text("AddFile", "OkButton"), Program.Forms.AddFileForm.btnOk.Text)
                               Program.Forms.AddFileForm.btnCancel.PerformClick()
                           End Sub)
            End Using
            Using Program As New RunningProgram()
                ' A new instance must come up in German without any click.
                Assert.Equal("&Hinzufügen", Program.Ui(Function() Program.Main.MenuAdd.Text))
            End Using
        Finally
            File.WriteAllText(LanguageIni, Before)
        End Try
    End Sub

End Class
