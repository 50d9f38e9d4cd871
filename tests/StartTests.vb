''' <summary>
''' Starts the program, checks its list columns and menu texts against the current language file,
''' checks the status text shown on hovering over Clear, then closes it through Exit.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub ProgramStartsWithItsColumnsAndLanguageTextsHoverShowsHelpAndExitCloses()
        Dim Program As New RunningProgram()
        ' Dispose clicks Exit only if the program still runs, so a failed assertion still ends the
        ' run before another test starts it.
        Using Program
            ' Steps go through Main.Invoke, so controls are touched on their own thread.
            Program.Ui(Sub()
                           Dim Main As CaldeDex.MainForm = Program.Main
                           Assert.Same(Program.Forms.MainForm, Main)
                           Assert.Equal(16, Main.ListView1.Columns.Count)
                           Assert.Equal(9, Main.ListView1.Columns.Cast(Of ColumnHeader)().Count(Function(c) c.Width > 0))
                           Assert.Equal(RunningProgram.Text("Menu", "MenuAdd"), Main.MenuAdd.Text)
                           Assert.Equal(RunningProgram.Text("Menu", "MenuAdd"), Main.SolMenuAdd.Text)
                           Assert.Equal(RunningProgram.Text("ListView", "ListViewElapsed"), Main.ListView1.Columns(8).Text)
                           RunningProgram.Raise(Main.MenuClear, "OnMouseHover", EventArgs.Empty)
                           Assert.Equal(RunningProgram.Text("StatusBar", "StatusBarClear"), Main.lblDurumCubugu.Text)
                           Main.MenuExit.PerformClick()
                       End Sub)
            ' Ended is true only if the entry point returned within 30 seconds of Exit.
            Assert.True(Program.Ended())
        End Using
    End Sub

End Class
