' Lets the user queue one conversion job: a source file, a target format listed in support.xml and
' a quality level, added as a row to MainForm's list. On load, the current language's strings are
' read into the Dil fields and put on the controls, then the format list is filled. Each format
' change or slider move rebuilds the seven audio and video lists and their selections. The
' extension in the chosen format's text is kept in TemizUzanti, which the open and save dialogs
' use for the output path and filter. OK reads the current selections, adds the row and closes the
' form.
Imports System.Xml
Imports System.Xml.Linq
Partial Public Class AddFileForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Order matters here: the Dil fields must be read before DilDegistirme puts them on controls
    ''' and before the quality label is picked from DilQualityLevel1 to 5.
    ''' </summary>
    Private Sub AddFileForm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        DilSecenekleri()
        DilDegistirme()

        ' Any failure while reading support.xml shows the message and closes the form. This
        ' includes a node under servers that is not an element, an element without a data
        ' attribute, or an empty list that makes SelectedIndex = 0 throw.
        Try
            Dim DokumanXml As XDocument
            DokumanXml = XDocument.Load(Application.StartupPath + "\xml\support.xml")

            cmbConvertTo.Items.Clear()
            For Each n In DokumanXml.Root.Descendants("servers").Nodes
                Dim eleman As XElement = n
                cmbConvertTo.Items.Add(eleman.Attribute("data").Value)
            Next
            ' Setting index 0 on the freshly cleared and filled list raises SelectedIndexChanged,
            ' so the value lists are built here already.
            cmbConvertTo.SelectedIndex = 0
        Catch ex As Exception

            MessageBox.Show("XML işlenirken hata oluştu")
            Me.Close()
        End Try
        ' The handler is also run directly; it returns at once when no format is selected.
        cmbConvertTo_SelectedIndexChanged(Nothing, Nothing)
    End Sub

    Public Sub DilSecenekleri()

        ' Language.ini names the active language under [Menu] MevcutDil, and that name picks the
        ' file: a value of Xyz reads Language\Xyz.ini.
        Dim MenuIni As New IniFiles(Application.StartupPath & "\Language\Language.ini")
        Dim DilAdi As String = MenuIni.Getir("Menu", "MevcutDil", "")
        Dim Mevcut As New IniFiles(Application.StartupPath & "\Language\" & DilAdi & ".ini")

        ' Each string lands in a Dil field shared with DilDegistirme, btnOk_Click and the quality
        ' label logic, so they must be loaded before any of those run.
        DilStatusPending = Mevcut.Getir("Status", "StatusPending", "")
        DilQualityLevel5 = Mevcut.Getir("AddFile", "QualityLevel5", "")
        DilQualityLevel4 = Mevcut.Getir("AddFile", "QualityLevel4", "")
        DilQualityLevel3 = Mevcut.Getir("AddFile", "QualityLevel3", "")
        DilQualityLevel2 = Mevcut.Getir("AddFile", "QualityLevel2", "")
        DilQualityLevel1 = Mevcut.Getir("AddFile", "QualityLevel1", "")
        DilPropertiesTitle = Mevcut.Getir("AddFile", "PropertiesTitle", "")
        DilAudioTitle = Mevcut.Getir("AddFile", "AudioTitle", "")
        DilVideoTitle = Mevcut.Getir("AddFile", "VideoTitle", "")
        DilQualityLowTitle = Mevcut.Getir("AddFile", "QualityLowTitle", "")
        DilQualityHighTitle = Mevcut.Getir("AddFile", "QualityHighTitle", "")
        DilQualityTitle = Mevcut.Getir("AddFile", "QualityTitle", "")
        DilQualityHighTitle = Mevcut.Getir("AddFile", "QualityHighTitle", "")
        DilQualityTitle = Mevcut.Getir("AddFile", "QualityTitle", "")
        DilListViewSource = Mevcut.Getir("ListView", "ListViewSource", "")
        DilListViewTarget = Mevcut.Getir("ListView", "ListViewTarget", "")
        DilConvertTitle = Mevcut.Getir("AddFile", "ConvertTitle", "")
        DilMoutTitle = Mevcut.Getir("AddFile", "MoutTitle", "")
        DilOpenButton = Mevcut.Getir("AddFile", "OpenButton", "")
        DilSaveButton = Mevcut.Getir("AddFile", "SaveButton", "")
        DilOkButton = Mevcut.Getir("AddFile", "OkButton", "")
        DilCancelButton = Mevcut.Getir("AddFile", "CancelButton", "")
        DilAudioBitrate = Mevcut.Getir("AddFile", "AudioBitrate", "")
        DilAudioSamplerate = Mevcut.Getir("AddFile", "AudioSamplerate", "")
        DilAudioChannels = Mevcut.Getir("AddFile", "AudioChannels", "")
        DilAudioCodec = Mevcut.Getir("AddFile", "AudioCodec", "")
        DilVideoBitrate = Mevcut.Getir("AddFile", "VideoBitrate", "")
        DilVideoFramerate = Mevcut.Getir("AddFile", "VideoFramerate", "")
        DilVideoCodec = Mevcut.Getir("AddFile", "VideoCodec", "")
        DilStatusBarAdd = Mevcut.Getir("StatusBar", "StatusBarAdd", "")

    End Sub
    Public Sub DilDegistirme()
        ' This caption is only a placeholder; cmbConvertTo_SelectedIndexChanged replaces it with
        ' the level matching the slider.
        lblQuality.Text = DilQualityLevel5
        grpProperties.Text = DilPropertiesTitle
        lblLow.Text = DilQualityLowTitle
        lblHigh.Text = DilQualityHighTitle
        GroupBox2.Text = DilQualityTitle
        ' The colon is appended here, so the language file holds these captions without it.
        lblSourceFile.Text = DilListViewSource & ":"
        lblOutputFile.Text = DilListViewTarget & ":"
        lblConvert.Text = DilConvertTitle & ":"
        chkMout.Text = DilMoutTitle
        btnOpen.Text = DilOpenButton
        btnSave.Text = DilSaveButton
        btnOk.Text = DilOkButton
        btnCancel.Text = DilCancelButton
        lblAudioBitrate.Text = DilAudioBitrate
        lblAudioSamplerate.Text = DilAudioSamplerate
        lblAudioChannels.Text = DilAudioChannels
        lblAudioCodec.Text = DilAudioCodec
        lblVideoBitrate.Text = DilVideoBitrate
        lblVideoFramerate.Text = DilVideoFramerate
        lblVideoCodec.Text = DilVideoCodec
        Me.Text = DilStatusBarAdd
    End Sub
    Private Sub btnOpen_Click(sender As System.Object, e As System.EventArgs) Handles btnOpen.Click
        dlgOpen.ShowDialog()

    End Sub
    ''' <summary>
    ''' The output path is proposed from the source location and the format chosen at this moment;
    ''' changing the format afterwards leaves txtSave as it is. Example: C:\a\song.wav with "MP3
    ''' File(.mp3)" gives C:\a\song.mp3, or C:\a\song_mout.mp3 when chkMout is checked.
    ''' </summary>
    Private Sub dlgOpen_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles dlgOpen.FileOk
        ' The file has already been accepted when this runs, so the setting applies to later
        ' showings of the dialog.
        dlgOpen.CheckFileExists = True
        txtOpen.Text = dlgOpen.FileName

        Dim Kaynak As System.IO.FileInfo = My.Computer.FileSystem.GetFileInfo(dlgOpen.FileName)
        Dim Uzanti As String = cmbConvertTo.SelectedItem.ToString
        Dim Bolunmus() As String = Uzanti.Split("(")
        ' This is the same parsing as in cmbConvertTo_SelectedIndexChanged. A format text without
        ' "(" makes Bolunmus(1) throw.
        TemizUzanti = Bolunmus(1).Replace(")", "")

        Dim isim As String = Kaynak.Name
        Dim dosya As String = IO.Path.GetFileNameWithoutExtension(isim)

        If chkMout.Checked = True Then txtSave.Text = Kaynak.DirectoryName & "\" & dosya & "_mout" & TemizUzanti Else txtSave.Text = Kaynak.DirectoryName & "\" & dosya & TemizUzanti

    End Sub

    Private Sub btnOk_Click(sender As System.Object, e As System.EventArgs) Handles btnOk.Click

        Dim QualityLevel As String = lblQuality.Text
        Dim AudioBitrate As String
        Dim AudioSamplerate As String
        Dim AudioChannels As String
        Dim AudioCodec As String
        Dim ConvertTo As String = cmbConvertTo.SelectedItem.ToString
        Dim VideoBitrate As String
        Dim VideoFramerate As String
        Dim VideoCodec As String
        Dim SourceFile As String = txtOpen.Text
        Dim OutputFile As String = txtSave.Text
        ' The new row is numbered one past the current count, so rows added to an empty list read
        ' 1, 2, 3.
        Dim Total As Integer = MainForm.ListView1.Items.Count
        Dim TimeRemaining As String = "00:00:00"
        Dim TimeTaken As String = "00:00:00"
        Dim ProcessStatus As String = DilStatusPending

        Dim CalculateTimeTaken As Boolean

        If CalculateTimeTaken = True Then
            Dim dtObtainTime As DateTime = DateTime.Now
            Dim dtTimeBefore As Date = Now()
            Dim dtTimeTaken As TimeSpan = dtObtainTime.Subtract(dtTimeBefore.ToString("h:mm:ss tt"))
            TimeTaken = String.Format("{0}hr : {1}min : {2}sec", dtTimeTaken.Hours, dtTimeTaken.Minutes, dtTimeTaken.Seconds)
        End If

        ' Reads the dialog's file name, which FileOk also copied into txtOpen. Until a source is
        ' chosen, OK adds no row and the window stays open.
        If Not IO.File.Exists(dlgOpen.FileName) Then Exit Sub
        Dim Kaynak As System.IO.FileInfo = My.Computer.FileSystem.GetFileInfo(dlgOpen.FileName)
        ' Length / 1024 is a floating division, and the conversion to Integer rounds halves to
        ' even. So 1536 bytes gives 2 KB, and 2560 bytes also gives 2 KB.
        Dim file_size As Integer = Kaynak.Length / 1024
        Dim item As ListViewItem = MainForm.ListView1.Items.Add(Total + 1)

        AudioBitrate = cmbAudioBitrate.SelectedItem
        AudioSamplerate = cmbAudioSamplerate.SelectedItem
        AudioChannels = cmbAudioChannels.SelectedItem
        AudioCodec = cmbAudioCodec.SelectedItem
        VideoBitrate = cmbVideoBitrate.SelectedItem
        VideoFramerate = cmbVideoFramerate.SelectedItem
        VideoCodec = cmbVideoCodec.SelectedItem

        ' The array's order fixes each value's sub-item index in the row: status, quality, format,
        ' source, output, size, progress "% 0", time taken, then the seven audio and video values
        ' in the order of the lists. Whatever reads these rows must use the same indexes.
        item.SubItems.AddRange(New String() {ProcessStatus, QualityLevel, ConvertTo, SourceFile, OutputFile, file_size & " KB", "% 0", TimeTaken, AudioBitrate, AudioSamplerate, AudioChannels, AudioCodec, VideoBitrate, VideoFramerate, VideoCodec})
        ' Once a job is queued, both start commands are enabled.
        MainForm.MenuStart.Enabled = True
        MainForm.SolMenuStart.Enabled = True

        Me.Close()

    End Sub

    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnSave_Click(sender As System.Object, e As System.EventArgs) Handles btnSave.Click
        ' Example: "MP3 File(.mp3)" with TemizUzanti ".mp3" gives the filter MP3 File(.mp3)|*.mp3,
        ' a single entry that shows only that format.
        dlgSave.Filter = cmbConvertTo.SelectedItem.ToString & "|" & "*" & TemizUzanti
        dlgSave.ShowDialog()
    End Sub

    Private Sub dlgSave_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles dlgSave.FileOk
        ' The name has already been accepted when these are set, so they take effect from the next
        ' showing; only the chosen path is used right away.
        dlgSave.OverwritePrompt = True
        dlgSave.DereferenceLinks = True
        dlgSave.CreatePrompt = True
        dlgSave.DefaultExt = TemizUzanti
        txtSave.Text = dlgSave.FileName
    End Sub

    Private Sub trkQuality_Scroll(sender As System.Object, e As System.EventArgs) Handles trkQuality.Scroll

        ' Moving the slider rebuilds every value list, so any value picked by hand in those lists
        ' is replaced by the level's defaults.
        cmbConvertTo_SelectedIndexChanged(Nothing, Nothing)
    End Sub

    Private Sub cmbConvertTo_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbConvertTo.SelectedIndexChanged
        If cmbConvertTo.SelectedItem Is Nothing Then Exit Sub
        ' The label array is indexed by Value - 1, so this relies on the slider running from 1 to
        ' 5; level 1 shows DilQualityLevel1.
        lblQuality.Text = {DilQualityLevel1, DilQualityLevel2, DilQualityLevel3, DilQualityLevel4, DilQualityLevel5}(trkQuality.Value - 1)

        ' The extension is taken as startConversion takes it: "AC3 File(.ac3)" gives ".ac3", which
        ' Save's filter and default extension use.
        Dim Secilen As String = cmbConvertTo.SelectedItem.ToString
        TemizUzanti = Secilen.Split("(")(1).Replace(")", "")

        ' Each format's values, lowest first: audio bitrate, samplerate, channels and codec, then
        ' video bitrate, framerate and codec. A codec equal to the extension, such as "ac3" for
        ' .ac3, adds no -acodec or -vcodec, and an audio format keeps no video.
        Dim Degerler() As String = Nothing
        ' A format text from support.xml that matches no Case leaves Degerler as Nothing, and the
        ' loop below then throws.
        Select Case Secilen
            Case "AC3 File(.ac3)" : Degerler = {"96k|128k|192k|256k|384k", "32000|44100|48000", "1 (Mono)|2 (Stereo)", "ac3", "0", "25", "ac3"}
            Case "MP3 File(.mp3)" : Degerler = {"64k|96k|128k|192k|320k", "22050|32000|44100|48000", "1 (Mono)|2 (Stereo)", "mp3", "0", "25", "mp3"}
            Case "Mobile Phone 3GP Mono(.3gp)" : Degerler = {"24k|32k|48k|64k|96k", "16000|22050|32000", "1 (Mono)", "aac", "96k|128k|192k|256k|384k", "12|15|20|25", "h264(avc)-base"}
            Case "MP4 H.264 Video(.mp4)" : Degerler = {"96k|128k|160k|192k|256k", "44100|48000", "1 (Mono)|2 (Stereo)", "aac", "500k|800k|1200k|2000k|3000k", "24|25|30", "h264(avc)-base|h264(avc)|h264(avc)-hq"}
            Case "AVI Xvid Video(.avi)" : Degerler = {"96k|128k|160k|192k|256k", "44100|48000", "1 (Mono)|2 (Stereo)", "mp3", "500k|800k|1200k|1600k|2400k", "24|25|30", "xvid"}
            Case "MPEG-1 Video(.mpg)" : Degerler = {"96k|128k|160k|192k|224k", "32000|44100|48000", "1 (Mono)|2 (Stereo)", "mp3", "500k|800k|1150k|1500k|2000k", "24|25|30", "MPEG-I"}
            Case "DVD MPEG-2 Video(.vob)" : Degerler = {"192k|224k|256k|384k|448k", "48000", "1 (Mono)|2 (Stereo)", "ac3", "2000k|3000k|4000k|6000k|8000k", "25|30", "MPEG-II"}
            Case "PSP Video(.mp4)" : Degerler = {"64k|96k|128k", "24000|48000", "2 (Stereo)", "aac", "300k|500k|768k", "25|30", "psp"}
        End Select

        ' Level 5 selects each list's last (highest) value and level 1 its first.
        Dim Listeler() As ComboBox = {cmbAudioBitrate, cmbAudioSamplerate, cmbAudioChannels, cmbAudioCodec, cmbVideoBitrate, cmbVideoFramerate, cmbVideoCodec}
        For k As Integer = 0 To Listeler.Length - 1
            Listeler(k).Items.Clear()
            Listeler(k).Items.AddRange(Degerler(k).Split("|"))
            ' The slider's 1 to 5 is spread over each list's length, with halves rounded to even.
            ' With five values, level 3 picks index 2. With three values, level 2 gives 0.5 and
            ' picks index 0, while level 4 gives 1.5 and picks index 2. A one-value list always
            ' gets index 0.
            Listeler(k).SelectedIndex = Math.Round((trkQuality.Value - 1) * (Listeler(k).Items.Count - 1) / 4)
        Next
    End Sub

End Class
