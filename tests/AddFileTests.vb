''' <summary>
''' Drives the Add window and the main list through a running copy of the program, with each check
''' run on its UI thread, and asserts what AddFileForm's handlers produce. The tests cover filling
''' the lists from support.xml, how format and quality pick each setting, the target name built when
''' a source is accepted, and the row that OK appends to MainForm.ListView1. They also cover removal
''' and clearing, drag and drop, and a missing support.xml. Expected language strings are fetched
''' with RunningProgram.Text by section and key, the same pairs AddFileForm reads.
''' </summary>
Public Class AddFileTests

    <Fact>
    Public Sub AddFillsTheListsFromSupportXmlAndOkAddsARowWithTheChosenSettings()
        Dim Source As String = RunningProgram.MakeVideo("add.avi", 1)
        Using Program As New RunningProgram()
            Program.Ui(Sub()
                           Dim Main As CaldeDex.MainForm = Program.Main
                           Main.MenuAdd.PerformClick()
                           Dim Add As CaldeDex.AddFileForm = Program.Forms.AddFileForm
                           Assert.Contains("Mobile Phone 3GP Mono(.3gp)", Add.cmbConvertTo.Items.Cast(Of String)())
                           ' With no change the codec list shows "ac3", the only codec of the AC3
                           ' format, so that format is expected to be selected first.
                           Assert.Equal("ac3", Add.cmbAudioCodec.SelectedItem)
                           Add.cmbConvertTo.SelectedItem = "MP4 H.264 Video(.mp4)"
                           Add.dlgOpen.FileName = Source
                           ' FileOk is raised without showing the dialog, so its handler reads the
                           ' FileName set on the line before.
                           RunningProgram.Raise(Add.dlgOpen, "OnFileOk", New System.ComponentModel.CancelEventArgs())
                           ' chkMout starts checked, so add.avi with MP4's ".mp4" gives
                           ' add_mout.mp4 beside the source.
                           Assert.Equal(Path.GetDirectoryName(Source) & "\add_mout.mp4", Add.txtSave.Text)
                           Add.btnOk.PerformClick()

                           Dim Row As ListViewItem = Main.ListView1.Items(0)
                           ' The item's own text plus the fifteen values AddRange appends makes
                           ' 16.
                           Assert.Equal(16, Row.SubItems.Count)
                           ' The row is numbered "1" because the list was empty, then come status,
                           ' quality, format and source.
                           Assert.Equal({"1", RunningProgram.Text("Status", "StatusPending"), RunningProgram.Text("AddFile", "QualityLevel5"), "MP4 H.264 Video(.mp4)", Source},
                                        Row.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Take(5).Select(Function(s) s.Text))
                           ' Indices 9 to 15 hold the audio and video settings, and at level 5
                           ' each list's last value is chosen. For example, the three video codecs
                           ' give Math.Round(4 * 2 / 4) = 2, "h264(avc)-hq", and the two
                           ' samplerates give index 1, "48000".
                           Assert.Equal({"256k", "48000", "2 (Stereo)", "aac", "3000k", "30", "h264(avc)-hq"},
                                        Row.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Skip(9).Select(Function(s) s.Text))
                           Assert.True(Main.MenuStart.Enabled)
                       End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub FormatAndQualityChangesReachTheListsAndTheLabelAndCancelCloses()
        Dim Source As String = RunningProgram.MakeVideo("plain.avi", 1)
        Using Program As New RunningProgram()
            Program.Ui(Sub()
                           Program.Main.MenuAdd.PerformClick()
                           Dim Add As CaldeDex.AddFileForm = Program.Forms.AddFileForm
                           ' With no source chosen, dlgOpen.FileName names no file, so OK exits
                           ' early and the form stays open.
                           Add.btnOk.PerformClick()
                           Assert.True(Add.Visible)
                           Add.trkQuality.Value = 1
                           ' Setting Value in code does not raise Scroll, so OnScroll is called to
                           ' run the handler that reapplies the quality.
                           RunningProgram.Raise(Add.trkQuality, "OnScroll", EventArgs.Empty)
                           Assert.Equal(RunningProgram.Text("AddFile", "QualityLevel1"), Add.lblQuality.Text)
                           ' Level 1 picks index 0 of each list, so the still-selected AC3 format
                           ' gives its lowest bitrate, samplerate and channel count.
                           Assert.Equal({"96k", "32000", "1 (Mono)"}, {Add.cmbAudioBitrate.SelectedItem, Add.cmbAudioSamplerate.SelectedItem, Add.cmbAudioChannels.SelectedItem})

                           ' Changing SelectedItem raises SelectedIndexChanged, which refills the
                           ' lists at the current level 1.
                           Add.cmbConvertTo.SelectedItem = "AVI Xvid Video(.avi)"
                           Assert.Equal({"mp3", "500k", "24", "xvid"}, {Add.cmbAudioCodec.SelectedItem, Add.cmbVideoBitrate.SelectedItem, Add.cmbVideoFramerate.SelectedItem, Add.cmbVideoCodec.SelectedItem})

                           Add.chkMout.Checked = False
                           Add.dlgOpen.FileName = Source
                           RunningProgram.Raise(Add.dlgOpen, "OnFileOk", New System.ComponentModel.CancelEventArgs())
                           ' With chkMout cleared no "_mout" is added, and because the AVI
                           ' extension matches the source, the target equals the source path.
                           Assert.Equal(Path.GetDirectoryName(Source) & "\plain.avi", Add.txtSave.Text)

                           Add.btnCancel.PerformClick()
                           ' Cancel is expected to dispose the form and leave the list empty.
                           Assert.True(Add.IsDisposed)
                           Assert.Equal(0, Program.Main.ListView1.Items.Count)
                       End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub RemoveTakesOutTheSelectedRowAndClearEmptiesTheList()
        Dim Source As String = RunningProgram.MakeVideo("remove.avi", 1)
        Using Program As New RunningProgram()
            Program.AddRow("AC3 File(.ac3)", Source)
            Program.AddRow("MP3 File(.mp3)", Source)
            Program.Ui(Sub()
                           Dim Main As CaldeDex.MainForm = Program.Main
                           Main.ListView1.Items(0).Selected = True
                           Main.MenuRemove.PerformClick()
                           ' Removing row 0 leaves the MP3 row, and subitem 3 is the format
                           ' column.
                           Assert.Equal("MP3 File(.mp3)", Main.ListView1.Items.Cast(Of ListViewItem)().Single().SubItems(3).Text)
                           Main.MenuClear.PerformClick()
                           Assert.Equal(0, Main.ListView1.Items.Count)
                           ' Clear is expected to remove only rows, keeping the 16 columns that
                           ' match a row's subitems.
                           Assert.Equal(16, Main.ListView1.Columns.Count)
                       End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub DroppingAFileOnTheListOpensAddWithTheSourceAndTarget()
        Dim Source As String = RunningProgram.MakeVideo("drop.avi", 1)
        Using Program As New RunningProgram()
            Program.Ui(Sub()
                           Dim Drop As New DataObject(DataFormats.FileDrop, New String() {Source})
                           ' Only DragEnter is raised, and the test expects that alone to open Add
                           ' with the dropped file.
                           RunningProgram.Raise(Program.Main.ListView1, "OnDragEnter", New DragEventArgs(Drop, 0, 0, 0, DragDropEffects.All, DragDropEffects.None))
                           Dim Add As CaldeDex.AddFileForm = Program.Forms.AddFileForm
                           Assert.True(Add.Visible)
                           Assert.Equal(Source, Add.txtOpen.Text)
                           ' The first format, AC3, together with the checked chkMout gives
                           ' drop_mout.ac3.
                           Assert.Equal(Path.GetDirectoryName(Source) & "\drop_mout.ac3", Add.txtSave.Text)
                       End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub AddWithoutSupportXmlShowsItsMessageClosesAndTheMainWindowGoesOn()
        Dim Xml As String = Path.Combine(Application.StartupPath, "xml", "support.xml")
        ' Without support.xml, XDocument.Load in Load throws, so the Catch shows its message and
        ' closes the form. Finally moves the file back for later tests.
        File.Move(Xml, Xml & ".away")
        Try
            Using Program As New RunningProgram()
                ' The click is posted with BeginInvoke instead of run through Ui because the
                ' message box blocks until closed, and the test then polls for it from outside.
                Program.Main.BeginInvoke(New Action(Sub() Program.Main.MenuAdd.PerformClick()))
                Dim Message As Form = Nothing
                Assert.True(Program.WaitFor(Function()
                                                ' The message is taken to be any visible open form
                                                ' that is neither the main window nor Add.
                                                Message = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Visible AndAlso Not TypeOf f Is CaldeDex.MainForm AndAlso Not TypeOf f Is CaldeDex.AddFileForm)
                                                Return Message IsNot Nothing
                                            End Function, 30))
                Program.Ui(Sub() Message.Close())
                ' Once the message closes, no Add window may remain visible, and the main window
                ' must still be usable.
                Assert.True(Program.WaitFor(Function() Not Message.Visible AndAlso Not Application.OpenForms.OfType(Of CaldeDex.AddFileForm)().Any(Function(f) f.Visible), 30))
                Program.Ui(Sub()
                               Assert.False(Program.Main.IsDisposed)
                               Assert.True(Program.Main.MenuAdd.Enabled)
                           End Sub)
            End Using
        Finally
            File.Move(Xml & ".away", Xml)
        End Try
    End Sub

End Class
