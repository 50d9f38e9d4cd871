''' <summary>
''' Runs real conversions through MainForm's Start and Stop commands and checks each row's status
''' column (1), progress column (7), back color and the status bar. Rows are added with
''' RunningProgram.AddRow, and Program.WaitFor polls for results because the conversion goes on in
''' the background.
''' </summary>
Public Class ConversionTests

    ''' <summary>
    ''' Reads one subitem's text on the UI thread, by row and column index.
    ''' </summary>
    Private Shared Function Cell(ByVal Program As RunningProgram, ByVal Row As Integer, ByVal Index As Integer) As String
        Return Program.Ui(Function() Program.Main.ListView1.Items(Row).SubItems(Index).Text)
    End Function

    <Fact>
    Public Sub StartConvertsEveryRowInTurnAndTheirTargetsExist()
        Dim Source As String = RunningProgram.MakeVideo("start.avi", 2)
        Using Program As New RunningProgram()
            Program.AddRow("MP4 H.264 Video(.mp4)", Source, 1)
            Program.AddRow("AC3 File(.ac3)", Source)
            Program.Ui(Sub() Program.Main.MenuStart.PerformClick())
            Dim Completed As String = RunningProgram.Text("Status", "StatusCompleted")
            ' The run counts as over once Start is enabled again and the last row, 1, reports
            ' completed.
            Assert.True(Program.WaitFor(Function() Program.Main.MenuStart.Enabled AndAlso Program.Main.ListView1.Items(1).SubItems(1).Text = Completed))
            For Row As Integer = 0 To 1
                Assert.Equal(Completed, Cell(Program, Row, 1))
                Assert.Equal("% 100", Cell(Program, Row, 7))
                Assert.Equal(Color.Green, Program.Ui(Function() Program.Main.ListView1.Items(Row).BackColor))
            Next
            Assert.Equal(Completed, Program.Ui(Function() Program.Main.lblDurumCubugu.Text))
            ' ChangeExtension with Nothing drops ".avi", so start.avi is expected to give
            ' start_mout.mp4 and start_mout.ac3 in the same folder.
            Assert.True(File.Exists(Path.ChangeExtension(Source, Nothing) & "_mout.mp4"))
            Assert.True(File.Exists(Path.ChangeExtension(Source, Nothing) & "_mout.ac3"))
        End Using
    End Sub

    <Fact>
    Public Sub ASourceThatIsNoVideoEndsInError()
        ' A plain text file with a video extension, so its conversion is expected to fail.
        Dim Source As String = Path.Combine(Path.GetTempPath(), "caldedex-tests", "text.avi")
        Directory.CreateDirectory(Path.GetDirectoryName(Source))
        File.WriteAllText(Source, "no video")
        Using Program As New RunningProgram()
            Program.AddRow("AVI Xvid Video(.avi)", Source)
            Program.Ui(Sub() Program.Main.MenuStart.PerformClick())
            Assert.True(Program.WaitFor(Function() Program.Main.MenuStart.Enabled))
            Assert.Equal(RunningProgram.Text("Status", "StatusError"), Cell(Program, 0, 1))
            ' On failure the progress stays at "% 0" and the row turns red.
            Assert.Equal("% 0", Cell(Program, 0, 7))
            Assert.Equal(Color.Red, Program.Ui(Function() Program.Main.ListView1.Items(0).BackColor))
            Assert.Equal(RunningProgram.Text("Status", "StatusErrorLong"), Program.Ui(Function() Program.Main.lblDurumCubugu.Text))
        End Using
    End Sub

    <Fact>
    Public Sub StopDuringARunKillsFfmpegCancelsTheRunningRowAndStartRunsAgain()
        ' The long source keeps the conversion running while Stop is pressed, and the test waits
        ' until progress leaves "% 0".
        Dim LongSource As String = RunningProgram.MakeVideo("long.avi", 300)
        Dim ShortSource As String = RunningProgram.MakeVideo("short.avi", 1)
        Using Program As New RunningProgram()
            Program.AddRow("MP4 H.264 Video(.mp4)", LongSource)
            Program.Ui(Sub() Program.Main.MenuStart.PerformClick())
            Assert.True(Program.WaitFor(Function() Program.Main.ListView1.Items(0).SubItems(7).Text <> "% 0"))
            Assert.Equal(RunningProgram.Text("Status", "StatusContinues"), Cell(Program, 0, 1))

            Program.Ui(Sub() Program.Main.MenuStop.PerformClick())
            Assert.Equal(RunningProgram.Text("Status", "StatusCanceled"), Cell(Program, 0, 1))
            Assert.True(Program.Ui(Function() Program.Main.MenuStart.Enabled AndAlso Not Program.Main.MenuStop.Enabled))
            ' The ffmpeg process is read from MainForm's private field proc by reflection, and it
            ' must exit within 10 seconds, since WaitForExit takes milliseconds.
            Dim Ffmpeg As Process = CType(GetType(CaldeDex.MainForm).GetField("proc", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(Program.Main), Process)
            Assert.True(Ffmpeg.WaitForExit(10000))
            Assert.True(Program.WaitFor(Function() Not Program.Main.BackgroundWorker1.IsBusy))
            ' After the worker has finished, the row must still read canceled.
            Assert.Equal(RunningProgram.Text("Status", "StatusCanceled"), Cell(Program, 0, 1))

            Program.Ui(Sub() Program.Main.MenuClear.PerformClick())
            ' After Clear, a new row and Start must run to completion, so a stop leaves the
            ' program ready to start again.
            Program.AddRow("AC3 File(.ac3)", ShortSource)
            Program.Ui(Sub() Program.Main.MenuStart.PerformClick())
            Assert.True(Program.WaitFor(Function() Program.Main.ListView1.Items(0).SubItems(1).Text = RunningProgram.Text("Status", "StatusCompleted")))
        End Using
    End Sub

End Class
