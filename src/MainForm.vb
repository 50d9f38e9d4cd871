' Main window of a batch media converter. Each ListView row describes one job, and a
' BackgroundWorker walks the rows, running ffmpeg.exe from the startup folder twice per row: once
' to count frames and once to convert. It reads ffmpeg's standard error to update the row's
' percent and elapsed columns. Columns 0 to 8 are visible, and seven zero-width columns after them
' carry the ffmpeg parameters that startConversion reads by index, so the column order in
' MainForm_Load and MenuClear_Click must match those indices. The worker reaches controls through
' Invoke, while the shared proc and IslenenSatir fields let MenuStop_Click kill the running ffmpeg
' and mark its row. Interface text comes from per-language INI files: DilSecenekleri loads the
' strings into the Dil* fields, then DilDegistirme copies them onto menus and column headers.
Imports System.IO
Imports System.ComponentModel

Public Class MainForm

    'ffmpeg.exe sürecini kontrol etmek için Process örneği oluşturuyoruz
    Dim proc As New Process()

    Dim MouseIsDown As Boolean = False

    'Geçen süreyi hesaplamak için gerekli değişkenler
    Private StartTime As Date
    ''' <summary>
    ''' StartTime is reset to Now before each row starts; ElapsedTime is recomputed as Now minus
    ''' StartTime on every standard error line and shown in column 8 as hh:mm:ss.
    ''' </summary>
    Private ElapsedTime As TimeSpan

    'Kullanılacak özellikler
    Private _TotalFrames As Integer

    ' The row that startConversion is converting, which Stop marks canceled.
    Private IslenenSatir As ListViewItem

    'Dış işlemlerde kullanılacak olan olay
    Public Event Progress(ByVal ProgressPercent As Integer, ByVal TimeRemaining As String)

    'Kullanılacak değişkenler genel olarak tanımlanıyor.

    Public TemizUzanti As String
    ''' <summary>
    ''' TemizUzanti holds the target extension with its dot (".ac3") and CodecUzanti the same text
    ''' without it ("ac3"). startConversion recomputes both for each row and compares CodecUzanti
    ''' with the mapped codec names to decide whether -acodec and -vcodec are written.
    ''' </summary>
    Public CodecUzanti As String
    ''' <summary>
    ''' Set by logyaz on every call to the LOG.LOG path in the startup folder.
    ''' </summary>
    Public logfilename As String
    ''' <summary>
    ''' Source duration in whole seconds, set by SlowAnalyze when its time token passes IsNumeric
    ''' and by QuickAnalyze from the Duration line.
    ''' </summary>
    Dim _seconds As Integer
    Public Dilregne As String
    ''' <summary>
    ''' Name of the current language, read from Language.ini by DilSecenekleri. It also becomes the
    ''' file name of the per-language INI, so "German" selects Language\German.ini.
    ''' </summary>
    Public MevcutDil As String

    '------------------ Arayüz Değişkenleri ----------------------
    'Ust Menu Degiskenleri
    Public DilMenuAdd As String
    Public DilMenuRemove As String
    Public DilMenuClear As String
    Public DilMenuStart As String
    Public DilMenuStop As String
    Public DilMenuSettings As String
    Public DilMenuHelp As String
    Public DilMenuExit As String
    Public DilMenuContents As String
    Public DilMenuAbout As String
    Public DilMenuLanguage As String

    ''' <summary>
    ''' These nine header texts are used by MainForm_Load and MenuClear_Click when adding columns 0
    ''' to 8, and DilDegistirme rewrites the same nine headers when the language changes.
    ''' </summary>
    Public DilListViewIndex As String
    Public DilListViewStatus As String
    Public DilListViewQuality As String
    Public DilListViewTo As String
    Public DilListViewSource As String
    Public DilListViewTarget As String
    Public DilListViewSize As String
    Public DilListViewPercent As String
    Public DilListViewElapsed As String

    'Status Bar Degiskenleri
    Public DilStatusBarAdd As String
    ''' <summary>
    ''' Each StatusBar text is shown in lblDurumCubugu by the MouseHover handler of the matching top
    ''' menu item.
    ''' </summary>
    Public DilStatusBarRemove As String
    Public DilStatusBarClear As String
    Public DilStatusBarStart As String
    Public DilStatusBarStop As String
    Public DilStatusBarSettings As String
    Public DilStatusBarHelp As String
    Public DilStatusBarExit As String
    Public DilStatusBarContents As String
    Public DilStatusBarAbout As String
    Public DilStatusBarLanguage As String

    'Status Bar Message Degiskenleri
    Public DilStatusPending As String
    ''' <summary>
    ''' Status texts are written into column 1 of a row and into the status label. The colouring
    ''' pass in startConversion compares column 1 with DilStatusError first and DilStatusCompleted
    ''' second, so the two texts need to differ for completed rows to turn green.
    ''' </summary>
    Public DilStatusContinues As String
    Public DilStatusContinuesLong As String
    Public DilStatusCompleted As String
    Public DilStatusError As String
    Public DilStatusErrorLong As String
    Public DilStatusCanceled As String


    ''' <summary>
    ''' Runs every row from top to bottom in one pass. For each row it reads the parameters, maps
    ''' display codec names to ffmpeg names, counts frames with SlowAnalyze, then builds and starts
    ''' the ffmpeg command. It reads standard error line by line until the stream has ended and the
    ''' process has exited. A row counts as completed when the target file exists afterwards, and as
    ''' an error otherwise. Leaving through the cancellation check skips the remaining rows and the
    ''' final menu reset.
    ''' </summary>
    Public Function startConversion() As Object
        ' startConversion runs on the BackgroundWorker thread, so it reaches ListView1, the menus
        ' and the status label through Invoke, on the thread that owns them.
        Invoke(New MethodInvoker(Sub()
                                     ' Disables the list-editing and start items on both menus for
                                     ' the run. MenuStop_Click treats MenuStart.Enabled = False as
                                     ' the sign that a conversion is in progress.
                                     MenuStart.Enabled = False
                                     MenuRemove.Enabled = False
                                     MenuClear.Enabled = False
                                     MenuStop.Enabled = True
                                     SolMenuStart.Enabled = False
                                     SolMenuRemove.Enabled = False
                                     SolMenuClear.Enabled = False
                                     SolMenuStop.Enabled = True
                                 End Sub))

        ' Rows are handled strictly in list order, and the upper bound is taken once when the loop
        ' starts.
        For i As Integer = 0 To ListView1.Items.Count - 1

            'ListView ögelerini birer birer seçerek ffmpeg exe dosyasına gönderiyoruz.
            IslenenSatir = Invoke(New Func(Of Integer, ListViewItem)(Function(Sira) ListView1.Items(Sira)), i)
            ' Subitem indices follow the column order from MainForm_Load: 3 is the target format
            ' text, 4 the source path, 5 the target path, 7 the percent, 8 the elapsed time, and 9
            ' to 15 the hidden parameter columns.
            Dim outputextension As String = IslenenSatir.SubItems(3).Text
            Dim sourcefile As String = IslenenSatir.SubItems(4).Text
            Dim targetfile As String = IslenenSatir.SubItems(5).Text
            Dim audiobitrate As String = IslenenSatir.SubItems(9).Text  'Ses Bitreyti
            Dim audiosamplerate As String = IslenenSatir.SubItems(10).Text 'Ses Örneklem Oranı
            Dim audiochannels As String = IslenenSatir.SubItems(11).Text 'Ses Kanalı
            Dim audiocodec As String = IslenenSatir.SubItems(12).Text 'Ses Kodlayıcı
            Dim videobitrate As String = IslenenSatir.SubItems(13).Text 'Video Bitreyti
            Dim videoframerate As String = IslenenSatir.SubItems(14).Text 'Video Kare Oranı
            Dim videocodec As String = IslenenSatir.SubItems(15).Text 'Video Kodlayıcı

            ' Channel text such as "2 (Stereo)" or "1 (Mono)" is reduced to the bare number that
            ' follows -ac in the command.
            audiochannels = audiochannels.Replace(" (Mono)", "")
            audiochannels = audiochannels.Replace(" (Stereo)", "")

            ' Replace matches substrings and is case-sensitive, so only these exact spellings are
            ' renamed; any other codec text goes to ffmpeg as it stands.
            audiocodec = audiocodec.Replace("AMR_NB", "libopencore_amrnb")
            audiocodec = audiocodec.Replace("aac", "libvo_aacenc")
            audiocodec = audiocodec.Replace("mp3", "libmp3lame")

            videocodec = videocodec.Replace("xvid", "libxvid")
            ' Order matters here. The "-base" and "-hq" forms must be replaced before plain
            ' "h264(avc)", or "h264(avc)-base" would become "libx264 -profile main-base". The
            ' -profile switch travels inside the codec string, so it lands right after -vcodec in
            ' the command.
            videocodec = videocodec.Replace("h264(avc)-base", "libx264 -profile baseline")
            videocodec = videocodec.Replace("h264(avc)-hq", "libx264 -profile high")
            videocodec = videocodec.Replace("h264(avc)", "libx264 -profile main")
            ' MPEG-II is mapped before MPEG-I because "MPEG-I" is a prefix of "MPEG-II"; in the
            ' other order "MPEG-II" would become "mpeg1videoI". The MPEG-II mapping also adds "-f
            ' dvd" as the output format.
            videocodec = videocodec.Replace("MPEG-II", "mpeg2video -f dvd")
            videocodec = videocodec.Replace("MPEG-I", "mpeg1video")

            'Listedeki yazıları değiştiriyoruz.

            Invoke(New MethodInvoker(Sub() IslenenSatir.SubItems(1).Text = DilStatusContinues))


            'Geçen zamanı almak için kullanılıyor.
            StartTime = Now

            ' The format text must contain "(". For "AC3 File(.ac3)", Split gives "AC3 File" and
            ' ".ac3)", so TemizUzanti becomes ".ac3" and CodecUzanti "ac3". Without "(", reading
            ' index 1 throws on the worker thread and ends DoWork.
            Dim TamUzanti() As String = outputextension.Split("(")
            Me.TemizUzanti = TamUzanti(1).Replace(")", "")

            Me.CodecUzanti = Me.TemizUzanti.Replace(".", "")

            ' SlowAnalyze must finish before the conversion starts, because it sets _TotalFrames,
            ' the denominator GetPercent uses for this row. It makes ffmpeg read the whole source
            ' once, so that pass comes before any progress is shown.
            SlowAnalyze(sourcefile)
            Invoke(New MethodInvoker(Sub() lblDurumCubugu.Text = DilStatusContinuesLong))
            Dim arguments, ffmpegpath As String

            'Ffmpeg.exe nin bulunduğu yol kritik önem taşıyor
            '-------------------------------- Yol ------------------------------------
            ffmpegpath = Application.StartupPath & "\ffmpeg.exe"

            'Hız olayındaki katsayı bu değişkene veriliyor
            Dim upscale As Integer = 2

            ' Example of a finished argument string for row values 44100, 2, 128k, mp3, 800k, 25
            ' and xvid: -i "in.avi" -ar 44100 -ac 2 -ab 128k -acodec libmp3lame -b 800k -r 25
            ' -vcodec libxvid -y "out.avi". The paths are wrapped in Chr(34) quotes so a path with
            ' spaces stays one argument.
            Dim ss As New ProcessStartInfo
            arguments = " -i " & Chr(34) & sourcefile & Chr(34) & " "

            'Hz, mono/stereo ve kbp ses kalitelerinin ifadeye eklenmesi
            arguments = arguments & "-ar " & audiosamplerate & " -ac " & audiochannels & " -ab " & audiobitrate & " "

            'Dönüştürmek için seçilen ses kodlayıcının, zaten var olan kodlayıcıyla aynı olması
            'işlem yapılmadan direk yapıştırma olayını engeller.
            If CodecUzanti = audiocodec Then
            Else
                ' -acodec is written only when the mapped audio codec differs from the target
                ' extension text; when they are equal, ffmpeg picks its default audio codec for
                ' the output format.
                arguments = arguments & "-acodec " & audiocodec & " "
            End If

            ' No space follows the -r value here; each branch below starts its text with a space,
            ' which keeps the next switch separated.
            arguments = arguments & "-b " & videobitrate & " -r " & videoframerate & ""

            'Burada PSP formatının eşsiz durumu mpeg-4-avc profilinin elle yapılandırılması gerekmektedir.

            If (videocodec = "psp") Then
                ' For "psp" the value is passed as the output format (-f psp) instead of a video
                ' codec, so no -vcodec is written for that row.
                arguments = arguments & " -f " & videocodec & " "
            Else
                If CodecUzanti = videocodec Then
                Else
                    arguments = arguments & " -vcodec " & videocodec & " "
                End If
            End If

            ' -y lets ffmpeg overwrite an existing target file, so running the same row again
            ' replaces the earlier output.
            arguments = arguments & " -y " & Chr(34) & targetfile & Chr(34)


            ' UseShellExecute must be False for the standard error and output redirection below to
            ' be allowed; CreateNoWindow keeps a console window from appearing.
            ss.FileName = ffmpegpath
            ss.Arguments = arguments
            ss.UseShellExecute = False
            ss.WindowStyle = ProcessWindowStyle.Hidden
            ss.RedirectStandardError = True
            ss.RedirectStandardOutput = True
            ss.CreateNoWindow = True


            proc.StartInfo = ss
            proc.Start()

            'Sürecin standart hata kanalı okunarak hesaplamaya, kaydetmeye ve bekletmeye uygun hale getiriyoruz.
            ' --------------------------------- Dinliyoruz StandardError : Ffmpeg sürecinin standart hata kanalını. ---
            Dim strOutput As StreamReader = proc.StandardError

            Dim StandartError As String
            ' YuzdeKarsiligi holds the percent computed from the latest line, which is 0 when the
            ' line is not a progress line.
            Dim YuzdeKarsiligi As Integer

            ' -------------------------------------- Error deyimleri --------------------------------------
            Do

                ' Cancellation is checked once per standard error line, so it is noticed only
                ' after the next line arrives. Leaving here skips the completion status, the
                ' colouring pass and the final menu reset; MenuStop_Click resets the menus itself.
                If BackgroundWorker1.CancellationPending Then
                    Exit Function
                End If

                ' -------------------------------------- Okunacak hata dizgisi --------------------------------------
                StandartError = strOutput.ReadLine()

                ' -------------------------------------- Hata dizgisinden hesaplama --------------------
                YuzdeKarsiligi = GetPercent(StandartError)

                ' -------------------------------------- Listviewler'deki yeri belirleniyor --------------------
                ' Index'i degiştirince geçen süre degistiriyordu bu yüzden onu eklemek gerekti bu kodu
                ElapsedTime = Now.Subtract(StartTime)

                ' Each line triggers one synchronous Invoke, so the worker waits for the UI thread
                ' before reading the next line. For example, 1 hour 5 minutes 7 seconds is written
                ' as "01:05:07".
                Invoke(New MethodInvoker(Sub()
                                             IslenenSatir.SubItems(8).Text = String.Format("{0:00}:{1:00}:{2:00}", ElapsedTime.Hours, ElapsedTime.Minutes Mod 60, ElapsedTime.Seconds Mod 60)

                                             Dim YuzdeKarsılastırmak As Integer
                                             ' The stored text, such as "% 40", loses its "% "
                                             ' prefix, and the rest is converted to Integer by
                                             ' VB's implicit conversion. This relies on column 7
                                             ' already holding text in that form.
                                             YuzdeKarsılastırmak = IslenenSatir.SubItems(7).Text.Replace("% ", "")

                                             ' -------------------------------------- Yuzdeye göre yazılsın mı kontrol --------------------------------------
                                             If YuzdeKarsılastırmak < YuzdeKarsiligi And YuzdeKarsiligi <= 100 Then
                                                 ' The percent is written only when it rises and
                                                 ' stays at or below 100. Non-progress lines, which
                                                 ' give 0, and frame counts past the analysed total
                                                 ' therefore never lower or overflow the display.
                                                 ' Example: with "% 40" shown, a new 38 keeps 40 and
                                                 ' a new 45 writes "% 45".
                                                 IslenenSatir.SubItems(7).Text = "% " & YuzdeKarsiligi
                                             End If
                                         End Sub))
                ' -------------------------------------- Okunacak hata dizgisinin biterip bitmediini kontrol --------------------

            Loop Until proc.HasExited And StandartError Is Nothing

            ' The loop above ends only after ReadLine has returned Nothing at end of stream and
            ' the process has exited, since VB's And evaluates both sides. That final Nothing line
            ' also passes through GetPercent, which gives 0, and the rising-only check keeps the
            ' shown percent.
            Try
                ' Success is judged by the target file alone: FileInfo.Length throws when the file
                ' does not exist, which sends the row to the error branch. ffmpeg's exit code is
                ' not consulted.
                Dim fInfo As System.IO.FileInfo = My.Computer.FileSystem.GetFileInfo(targetfile)
                Dim dosyaboyut As Integer = fInfo.Length / 1024
                Invoke(New MethodInvoker(Sub()
                                             IslenenSatir.SubItems(1).Text = DilStatusCompleted
                                             ' A completed row is forced to "% 100", since the
                                             ' last progress line may fall short of the analysed
                                             ' frame total.
                                             IslenenSatir.SubItems(7).Text = "% 100"
                                             lblDurumCubugu.Text = DilStatusCompleted
                                         End Sub))
            Catch ex As Exception
                Invoke(New MethodInvoker(Sub()
                                             ' The error branch resets the percent and elapsed
                                             ' columns to zero, so a failed row shows no partial
                                             ' progress.
                                             IslenenSatir.SubItems(1).Text = DilStatusError
                                             IslenenSatir.SubItems(7).Text = "% 0"
                                             IslenenSatir.SubItems(8).Text = "00:00:00"
                                             lblDurumCubugu.Text = DilStatusErrorLong
                                         End Sub))
            End Try

            Invoke(New MethodInvoker(Sub()
                                         ' Recolours every row after each conversion, not only the
                                         ' current one. Rows whose status is neither the error nor
                                         ' the completed text keep their current colour.
                                         For Each Listitems As ListViewItem In ListView1.Items

                                             If Listitems.SubItems(1).Text = DilStatusError Then
                                                 Listitems.BackColor = Color.Red
                                             ElseIf Listitems.SubItems(1).Text = DilStatusCompleted Then
                                                 Listitems.BackColor = Color.Green
                                             End If

                                         Next
                                     End Sub))

        Next

        ' -------------------------------------- Is Done GUI --------------------

        Invoke(New MethodInvoker(Sub()
                                     ' Restores the idle menu state after the last row. Both start
                                     ' items come back here because both were disabled when the
                                     ' run began.
                                     MenuStart.Enabled = True
                                     MenuRemove.Enabled = True
                                     MenuClear.Enabled = True
                                     SolMenuRemove.Enabled = True
                                     SolMenuClear.Enabled = True

                                     MenuStop.Enabled = False
                                     SolMenuStart.Enabled = True
                                     SolMenuStop.Enabled = False
                                 End Sub))

        Return 0
    End Function

    ''' <summary>
    ''' Counts the source's frames by making ffmpeg read the whole file with audio dropped (-an) and
    ''' the video stream copied to the nul device, so no file is written. ffmpeg reports progress on
    ''' standard error as "frame= ... time= ..." updates. StreamReader.ReadLine also breaks on a
    ''' lone carriage return, so each update arrives as its own line, and the last one holds the
    ''' final count. It returns False, after killing ffmpeg, when a progress line cannot be split
    ''' into the expected parts.
    ''' </summary>
    Private Function SlowAnalyze(ByVal kaynakdosya As String) As Boolean
        Dim ss As New ProcessStartInfo
        ss.Arguments = "-i " & Chr(34) & kaynakdosya & Chr(34) & " -an -vcodec copy -f rawvideo -y nul"
        ss.UseShellExecute = False
        ss.RedirectStandardError = True
        ss.CreateNoWindow = True


        ss.FileName = Application.StartupPath & "\ffmpeg.exe"
        Dim proc3 As Process = System.Diagnostics.Process.Start(ss)

        Dim Output As StreamReader
        Output = proc3.StandardError

        Dim UzunlukArr() As String
        Dim Parcalar() As String
        Dim SaniyeArr() As String
        Dim HizArr() As String
        Dim KaliteArr() As String
        Dim BoyutArr() As String
        Dim BitrateArr() As String

        Dim Uzunluk As String
        Dim Saniye As String

        Uzunluk = ""
        Saniye = ""
        ' A source with no frame count leaves 0, so GetPercent returns 0 rather than measuring
        ' against the previous file's total.
        _TotalFrames = 0

        ' Reading until the end of the stream drains standard error completely, so ffmpeg does not
        ' stall on a full pipe, and WaitForExit afterwards returns once the process ends.
        While Not Output.EndOfStream
            Dim videoStreamText As String = Output.ReadLine

            If videoStreamText.Contains("frame=") Then

                Try

                    ' Example: "frame= 1500 fps=300 q=-1.0 size=N/A time=00:01:00.00 bitrate=N/A"
                    ' splits on "=" into seven parts. Part 1 is " 1500 fps", whose first non-empty
                    ' space-separated token "1500" goes to Uzunluk. Part 5 is "00:01:00.00
                    ' bitrate", whose first token goes to Saniye.
                    Parcalar = videoStreamText.Split("=")

                    UzunlukArr = Parcalar(1).Split(" ")
                    HizArr = Parcalar(2).Split(" ")
                    KaliteArr = Parcalar(3).Split(" ")
                    BoyutArr = Parcalar(4).Split(" ")
                    SaniyeArr = Parcalar(5).Split(" ")
                    BitrateArr = Parcalar(6).Split(" ")

                    Dim UzunlukYapılsınmı As Boolean = False
                    Dim SaniyeYapılsınmı As Boolean = False

                    ' The flags keep the first non-empty token of each line. Both variables are
                    ' overwritten on every progress line, so after the loop they hold the values
                    ' from the last one.
                    For intr1 As Integer = 0 To UzunlukArr.Count - 1 Step 1
                        If UzunlukArr(intr1) <> "" And Not UzunlukYapılsınmı Then
                            Uzunluk = UzunlukArr(intr1)
                            UzunlukYapılsınmı = True
                        End If
                    Next

                    For intr2 As Integer = 0 To SaniyeArr.Count - 1 Step 1
                        If SaniyeArr(intr2) <> "" And Not SaniyeYapılsınmı Then
                            Saniye = SaniyeArr(intr2)
                            SaniyeYapılsınmı = True
                        End If
                    Next

                Catch ex As Exception
                    proc3.Kill()
                    proc3.Close()
                    Return False
                End Try
            End If
        End While
        ' _seconds and _TotalFrames change only when the kept token passes IsNumeric. Otherwise
        ' _seconds keeps its earlier value and _TotalFrames stays at the 0 set above.
        If IsNumeric(Saniye) Then
            _seconds = CInt(Saniye)
        End If

        If IsNumeric(Uzunluk) Then
            _TotalFrames = CInt(Uzunluk)
        End If

        ' WaitForExit after the stream has ended makes sure ffmpeg has finished before Close
        ' releases the process handle.
        proc3.WaitForExit()
        proc3.Close()
        Return True
    End Function

    ''' <summary>
    ''' Reads the header ffmpeg prints for "-i source" with no output file. It takes the duration
    ''' from the "Duration:" line and a frame rate from a " fps," line, and sets _TotalFrames to
    ''' their product. It closes the process and returns False as soon as a line mentions
    ''' max_analyze_duration or a token fails to parse.
    ''' </summary>
    Private Function QuickAnalyze(ByVal kaynakdosya As String) As Boolean
        Dim ss As New ProcessStartInfo
        ss.Arguments = "-i " & Chr(34) & kaynakdosya & Chr(34)
        ss.UseShellExecute = False
        ss.RedirectStandardError = True
        ss.CreateNoWindow = True


        ss.FileName = Application.StartupPath & "\ffmpeg.exe"
        Dim proc2 As Process = System.Diagnostics.Process.Start(ss)

        Dim seconds As Integer
        Dim minutes As Integer
        Dim hours As Integer
        Dim karedeger As String

        Dim Output As StreamReader
        Output = proc2.StandardError

        Do While Not Output.EndOfStream
            Dim videoStreamText As String = Output.ReadLine

            If videoStreamText.Contains("max_analyze_duration") Then
                proc2.Close()
                Return False
            End If

            If videoStreamText.Contains("Duration:") Then

                Dim durationtokens() As String
                ' Example: "  Duration: 00:02:30.50, start: 0.000000" split on spaces and commas
                ' gives "", "", "Duration:", "00:02:30.50", and so on, so token 3 is the clock
                ' text. Its parts convert to hours 0, minutes 2 and seconds 30; VB rounds "30.50"
                ' to the even 30.
                durationtokens = videoStreamText.Split(New Char() {" "c, ","c})

                Dim durationtext As String = durationtokens(3)

                Dim durationparts() As String
                durationparts = durationtext.Split(New Char() {":"c})
                Try
                    hours = durationparts(0)
                    minutes = durationparts(1)
                    seconds = durationparts(2)

                    ' Total minutes are hours times 60 plus minutes, then times 60 plus seconds.
                    ' For 1:05:07 that is (60 + 5) * 60 + 7 = 3907 seconds.
                    hours = hours * 60
                    minutes = minutes + hours
                    minutes = minutes * 60
                    _seconds = seconds + minutes
                Catch ex As Exception
                    proc2.Close()
                    Return False
                End Try
            End If

            If videoStreamText.Contains(" fps,") Then

                Try
                    Dim fpstokens() As String
                    fpstokens = videoStreamText.Split(New Char() {" "c, ","c})
                    ' Token 20 of the stream line, split on spaces and commas, is taken as the
                    ' frame rate. This depends on the layout of ffmpeg's stream line, and a
                    ' shorter line throws and returns False.
                    karedeger = fpstokens(20)
                Catch ex As Exception
                    proc2.Close()
                    Return False
                End Try
            Else
                proc2.Close()
                Return False
            End If

            Try
                ' karedeger is a String, so the product goes through VB's implicit conversion: 150
                ' seconds at "25" gives _TotalFrames 3750, and text that is not numeric throws and
                ' returns False.
                _TotalFrames = seconds * karedeger
            Catch ex As Exception
                proc2.Close()
                Return False
            End Try

        Loop

        proc2.WaitForExit()
        proc2.Close()
        Return True
    End Function

    ''' <summary>
    ''' Appends one line to LOG.LOG in the startup folder, creating the file first when it is
    ''' missing. Every exception, such as a folder that cannot be written, is swallowed, so logging
    ''' never interrupts the caller.
    ''' </summary>
    Sub logyaz(ByVal Neyazilacak As String)
        Try
            logfilename = Application.StartupPath & "\LOG.LOG"

            Dim sw As StreamWriter

            If Not File.Exists(logfilename) Then
                Directory.CreateDirectory(Application.StartupPath & "\")
                Dim createdfile As StreamWriter = File.CreateText(Application.StartupPath & "\LOG.LOG")
                createdfile.Close()
            End If

            sw = File.AppendText(logfilename)
            sw.WriteLine(Neyazilacak)
            sw.Close()
        Catch ex As Exception

        End Try
    End Sub
    Private Function Timeleft(ByVal Cout) As String
        Return 0
    End Function
    ''' <summary>
    ''' Turns one ffmpeg progress line into a percentage of _TotalFrames, using the first non-empty
    ''' token after "frame=" as the current frame. Example: with _TotalFrames 1000, "frame=  333
    ''' fps=..." gives 333 / 1000 * 100 = 33.3, returned as 33. It also gives 0 for lines without
    ''' "frame=", for lines with fewer than seven "="-separated parts, and for a Nothing line, where
    ''' Contains throws.
    ''' </summary>
    Private Function GetPercent(ByVal Cout As String) As Integer
        Dim currentframe As Integer = 0

        Try
            If Cout.Contains("frame=") Then

                Dim Parcalar() As String
                Dim UzunlukArr() As String
                Dim HizArr() As String
                Dim KaliteArr() As String
                Dim BoyutArr() As String
                Dim SaniyeArr() As String
                Dim BitrateArr() As String

                Parcalar = Cout.Split("=")

                UzunlukArr = Parcalar(1).Split(" ")
                HizArr = Parcalar(2).Split(" ")
                KaliteArr = Parcalar(3).Split(" ")
                BoyutArr = Parcalar(4).Split(" ")
                SaniyeArr = Parcalar(5).Split(" ")
                BitrateArr = Parcalar(6).Split(" ")

                Dim OncekiAdim As Boolean = False

                For intssr As Integer = 0 To UzunlukArr.Count - 1 Step 1

                    If UzunlukArr(intssr) <> "" And Not OncekiAdim Then
                        currentframe = CInt(UzunlukArr(intssr))
                        OncekiAdim = True
                    End If
                Next

                ' VB's / works in Double, so a zero _TotalFrames gives infinity, and the Integer
                ' conversion on Return throws. The Catch turns that into 0.
                Return (currentframe / _TotalFrames) * 100

            End If

        Catch ex As Exception
            Return 0
        End Try

        Return 0

    End Function

    ' -------------------------------- Aygıtları birbirine bağlama --------------------------------

    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' Raised by RunWorkerAsync in MenuStart_Click. The value startConversion returns is
        ' discarded, and e.Result is left unset.
        startConversion()
    End Sub

    Private Sub MenuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuExit.Click
        Me.Close()
    End Sub

    Private Sub MenuAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuAdd.Click
        ' Shows VB's default instance of AddFileForm, the same instance the drag handlers fill in,
        ' so repeated clicks bring up one window.
        AddFileForm.Show()
    End Sub

    Private Sub MenuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuAbout.Click
        HakkindaForm.Show()
    End Sub

    ''' <summary>
    ''' Any error jumps to errors, and the normal path falls through to it after Kill. Both paths
    ''' end with the same menu state. The row marked canceled is the one being converted.
    ''' </summary>
    Private Sub MenuStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuStop.Click
        On Error GoTo errors

        ' CancelAsync only sets CancellationPending; the worker notices it at the check inside its
        ' read loop.
        BackgroundWorker1.CancelAsync()
        ' A disabled MenuStart is taken as the sign that a run is active, because both
        ' MenuStart_Click and startConversion disable it.
        If MenuStart.Enabled = False Then
            IslenenSatir.SubItems(1).Text = DilStatusCanceled
            lblDurumCubugu.Text = DilStatusCanceled

            '--------- Okey
            MenuStart.Enabled = True
            SolMenuStart.Enabled = True

            MenuRemove.Enabled = True
            MenuClear.Enabled = True
            SolMenuRemove.Enabled = True
            SolMenuClear.Enabled = True
        Else
            MsgBox("Start conversion first", MsgBoxStyle.Critical)
        End If

        ' Killing ffmpeg closes its standard error, so a worker waiting in ReadLine gets Nothing
        ' instead of waiting for the conversion to finish.
        proc.Kill()

errors:
        MenuStop.Enabled = False
        MenuStart.Enabled = True
        MenuRemove.Enabled = True
        MenuClear.Enabled = True
        SolMenuRemove.Enabled = True
        SolMenuClear.Enabled = True
        SolMenuStart.Enabled = True
        SolMenuStop.Enabled = False
    End Sub

    Private Sub MenuStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuStart.Click
        ' Menus switch to the running state before the list is checked. The worker starts only
        ' when there is at least one row, and it then disables the remaining editing items itself.
        MenuStop.Enabled = True
        MenuStart.Enabled = False
        SolMenuStart.Enabled = False
        SolMenuStop.Enabled = True
        If ListView1.Items.Count > 0 Then
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub

    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Listview'ı ayarlıyoruz
        ListView1.View = View.Details
        ' Columns 0 to 8 are the visible ones. Their header texts are not loaded yet at this
        ' point; DilSecenekleri runs at the end, and DilDegistirme then sets them.
        ListView1.Columns.Add(DilListViewIndex, 50, HorizontalAlignment.Left)
        ListView1.Columns.Add(DilListViewStatus, 100, HorizontalAlignment.Left)
        ListView1.Columns.Add(DilListViewQuality, 120, HorizontalAlignment.Left)
        ListView1.Columns.Add(DilListViewTo, 120, HorizontalAlignment.Left)
        ListView1.Columns.Add(DilListViewSource, 250, HorizontalAlignment.Left)
        ListView1.Columns.Add(DilListViewTarget, 253, HorizontalAlignment.Left)
        ListView1.Columns.Add(DilListViewSize, 80, HorizontalAlignment.Left)
        ListView1.Columns.Add(DilListViewPercent, 60, HorizontalAlignment.Left)
        ListView1.Columns.Add(DilListViewElapsed, 100, HorizontalAlignment.Left)

        'Tabloda gelmemesi gereken sütunlar
        ListView1.Columns.Add("AudioBitrate", 0, HorizontalAlignment.Left) 'Ses Bitreyti
        ' Zero-width columns 9 to 15 keep each row's ffmpeg parameters inside the list, where
        ' startConversion reads them by index.
        ListView1.Columns.Add("AudioSamplerate", 0, HorizontalAlignment.Left) 'Ses Örneklem Oranı
        ListView1.Columns.Add("AudioChannels", 0, HorizontalAlignment.Left) 'Ses Kanalı
        ListView1.Columns.Add("AudioCodec", 0, HorizontalAlignment.Left) 'Ses Kodlayıcı
        ListView1.Columns.Add("VideoBitrate", 0, HorizontalAlignment.Left) 'Video Bitreyti
        ListView1.Columns.Add("VideoFramerate", 0, HorizontalAlignment.Left) 'Video Kare Oranı
        ListView1.Columns.Add("VideoCodec", 0, HorizontalAlignment.Left) 'Video Kodlayıcı
        ' DilSecenekleri must come before DilDegistirme, which copies the loaded texts.
        ' DilDegistirme writes Columns(0) to Columns(8), so it also needs the columns added above.
        DilSecenekleri()
        DilDegistirme()
    End Sub

    Private Sub MenuClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuClear.Click
        ' ListView.Clear removes the columns as well as the rows, so all sixteen columns are added
        ' again in MainForm_Load's order, this time with headers in the current language.
        ListView1.Clear()
        ListView1.View = View.Details
        ListView1.Columns.Add(DilListViewIndex, 50, HorizontalAlignment.Left)
        ListView1.Columns.Add(DilListViewStatus, 100, HorizontalAlignment.Left)
        ListView1.Columns.Add(DilListViewQuality, 120, HorizontalAlignment.Left)
        ListView1.Columns.Add(DilListViewTo, 120, HorizontalAlignment.Left)
        ListView1.Columns.Add(DilListViewSource, 250, HorizontalAlignment.Left)
        ListView1.Columns.Add(DilListViewTarget, 253, HorizontalAlignment.Left)
        ListView1.Columns.Add(DilListViewSize, 80, HorizontalAlignment.Left)
        ListView1.Columns.Add(DilListViewPercent, 60, HorizontalAlignment.Left)
        ListView1.Columns.Add(DilListViewElapsed, 100, HorizontalAlignment.Left)

        'Tabloda gelmemesi gereken sütunlar
        ListView1.Columns.Add("AudioBitrate", 0, HorizontalAlignment.Left) 'Ses Bitreyti
        ListView1.Columns.Add("AudioSamplerate", 0, HorizontalAlignment.Left) 'Ses Örneklem Oranı
        ListView1.Columns.Add("AudioChannels", 0, HorizontalAlignment.Left) 'Ses Kanalı
        ListView1.Columns.Add("AudioCodec", 0, HorizontalAlignment.Left) 'Ses Kodlayıcı
        ListView1.Columns.Add("VideoBitrate", 0, HorizontalAlignment.Left) 'Video Bitreyti
        ListView1.Columns.Add("VideoFramerate", 0, HorizontalAlignment.Left) 'Video Kare Oranı
        ListView1.Columns.Add("VideoCodec", 0, HorizontalAlignment.Left) 'Video Kodlayıcı

        ' With the list empty, the start and stop items on both menus are disabled.
        MenuStart.Enabled = False
        MenuStop.Enabled = False
        SolMenuStart.Enabled = False
        SolMenuStop.Enabled = False
    End Sub

    Private Sub MenuRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuRemove.Click
        Dim index As Integer
        ' Walks the selected indices from last to first, so each removal cannot shift the position
        ' of a selected row still waiting to be removed.
        For index = ListView1.SelectedIndices.Count - 1 To 0 Step -1
            ListView1.Items.RemoveAt(ListView1.SelectedIndices(index))
        Next index

        ' Start and stop are disabled only once no rows remain; removing some rows leaves the
        ' menus as they were.
        If ListView1.Items.Count = 0 Then
            MenuStart.Enabled = False
            MenuStop.Enabled = False
            SolMenuStart.Enabled = False
            SolMenuStop.Enabled = False
        End If
    End Sub
    ' -------------------------------- MouseHover Ayarları --------------------------------

    Private Sub MenuAdd_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuAdd.MouseHover
        ' Each hover handler shows the localized description of its menu item in the status label,
        ' and the label keeps that text until something else writes to it.
        lblDurumCubugu.Text = DilStatusBarAdd
    End Sub

    Private Sub MenuRemove_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuRemove.MouseHover
        lblDurumCubugu.Text = DilStatusBarRemove
    End Sub

    Private Sub MenuClear_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuClear.MouseHover
        lblDurumCubugu.Text = DilStatusBarClear
    End Sub

    Private Sub MenuStart_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuStart.MouseHover
        lblDurumCubugu.Text = DilStatusBarStart
    End Sub

    Private Sub MenuStop_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuStop.MouseHover
        lblDurumCubugu.Text = DilStatusBarStop
    End Sub

    Private Sub MenuSettings_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuSettings.MouseHover
        lblDurumCubugu.Text = DilStatusBarSettings
    End Sub

    Private Sub MenuHelp_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuHelp.MouseHover
        lblDurumCubugu.Text = DilStatusBarHelp
    End Sub

    Private Sub MenuContents_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuContents.MouseHover
        lblDurumCubugu.Text = DilStatusBarContents
    End Sub

    Private Sub MenuAbout_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuAbout.MouseHover
        lblDurumCubugu.Text = DilStatusBarAbout
    End Sub

    Private Sub MenuExit_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuExit.MouseHover
        lblDurumCubugu.Text = DilStatusBarExit
    End Sub

    Private Sub MenuLanguage_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuLanguage.MouseHover
        lblDurumCubugu.Text = DilStatusBarLanguage
    End Sub

    ' -------------------------------- Sürükleyip Bırakma Ayarları --------------------------------
    Private Sub ListView1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ListView1.DragEnter
        ' Dragging files over the list already fills in and shows AddFileForm from the first file,
        ' proposing the source folder and name with "_mout" and an .ac3 extension. Only
        ' DroppedFiles(0) is used.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            'Sürüklenen dosyaları bir String dizisine atıyoruz.
            Dim DroppedFiles() As String = e.Data.GetData(DataFormats.FileDrop)

            AddFileForm.txtOpen.Text = DroppedFiles(0)
            AddFileForm.dlgOpen.FileName = DroppedFiles(0)

            'Dosya hakkında bilgi alıyoruz.
            Dim DosyaBilgileri As System.IO.FileInfo = My.Computer.FileSystem.GetFileInfo(DroppedFiles(0))

            ' Bunu yaptık çünkü txtsave'te dosya ismi sabit dosya adı ve videoyu dönüştürmek 
            ' istediğimiz format eşitleseydi hata mesajı çıkacaktı.
            Dim VarsayilanUzanti As String = "AC3 File(.ac3)"
            ' Example: "AC3 File(.ac3)" gives ".ac3", so "clip.avi" in folder V becomes
            ' V\clip_mout.ac3.
            Dim TamUzanti() As String = VarsayilanUzanti.Split("(")
            AddFileForm.TemizUzanti = TamUzanti(1).Replace(")", "")

            Dim path As String = IO.Path.GetFileNameWithoutExtension(DosyaBilgileri.Name)
            AddFileForm.txtSave.Text = DosyaBilgileri.DirectoryName & "\" & path & "_mout" & AddFileForm.TemizUzanti
            AddFileForm.Show()
        End If
    End Sub

    Private Sub ListView1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ListView1.DragDrop
        ' The drop repeats the DragEnter steps with a .3gp default, replacing the target DragEnter
        ' proposed: "clip.avi" becomes clip_mout.3gp in the same folder.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            'Sürüklenen dosyaları bir String dizisine atıyoruz.
            Dim DroppedFiles() As String = e.Data.GetData(DataFormats.FileDrop)

            AddFileForm.txtOpen.Text = DroppedFiles(0)
            AddFileForm.dlgOpen.FileName = DroppedFiles(0)

            'Dosya hakkında bilgi alıyoruz.
            Dim DosyaBilgileri As System.IO.FileInfo = My.Computer.FileSystem.GetFileInfo(DroppedFiles(0))

            ' Bunu yaptık çünkü txtsave'te dosya ismi sabit dosya adı ve videoyu dönüştürmek 
            ' istediğimiz format eşitleseydi hata mesajı çıkacaktı.
            Dim VarsayilanUzanti As String = "Mobile Phone 3GP Mono(.3gp)"
            Dim TamUzanti() As String = VarsayilanUzanti.Split("(")
            AddFileForm.TemizUzanti = TamUzanti(1).Replace(")", "")

            Dim path As String = IO.Path.GetFileNameWithoutExtension(DosyaBilgileri.Name)
            AddFileForm.txtSave.Text = DosyaBilgileri.DirectoryName & "\" & path & "_mout" & AddFileForm.TemizUzanti
            AddFileForm.Show()
        End If
    End Sub
    ''' <summary>
    ''' Loads every interface text into the Dil* fields without touching any control; DilDegistirme
    ''' applies them afterwards.
    ''' </summary>
    Public Sub DilSecenekleri()
        ' ---------------- İstediğiniz dili değiştirmek için kodla ----------------
        Dim iniDosyasi As New IniFiles(Application.StartupPath & "\Language\Language.ini")
        ' Two-step lookup: the MevcutDil key in Language.ini's Menu section names the language,
        ' and that name plus ".ini" in the Language folder supplies the texts. For example,
        ' "Turkish" reads Language\Turkish.ini.
        MevcutDil = iniDosyasi.Getir("Menu", "MevcutDil", "")

        Dim iniDosyasi2 As New IniFiles(Application.StartupPath & "\Language\" & MevcutDil & ".ini")

        ' Texts are read from the Menu, ListView, StatusBar and Status sections, so each language
        ' file needs the same section and key names.
        DilMenuAdd = iniDosyasi2.Getir("Menu", "MenuAdd", "")
        DilMenuRemove = iniDosyasi2.Getir("Menu", "MenuRemove", "")
        DilMenuClear = iniDosyasi2.Getir("Menu", "MenuClear", "")
        DilMenuStart = iniDosyasi2.Getir("Menu", "MenuStart", "")
        DilMenuStop = iniDosyasi2.Getir("Menu", "MenuStop", "")
        DilMenuSettings = iniDosyasi2.Getir("Menu", "MenuSettings", "")
        DilMenuHelp = iniDosyasi2.Getir("Menu", "MenuHelp", "")
        DilMenuExit = iniDosyasi2.Getir("Menu", "MenuExit", "")
        DilMenuContents = iniDosyasi2.Getir("Menu", "MenuContents", "")
        DilMenuAbout = iniDosyasi2.Getir("Menu", "MenuAbout", "")
        DilMenuLanguage = iniDosyasi2.Getir("Menu", "MenuLanguage", "")

        DilListViewIndex = iniDosyasi2.Getir("ListView", "ListViewIndex", "")
        DilListViewStatus = iniDosyasi2.Getir("ListView", "ListViewStatus", "")
        DilListViewQuality = iniDosyasi2.Getir("ListView", "ListViewQuality", "")
        DilListViewTo = iniDosyasi2.Getir("ListView", "ListViewTo", "")
        DilListViewSource = iniDosyasi2.Getir("ListView", "ListViewSource", "")
        DilListViewTarget = iniDosyasi2.Getir("ListView", "ListViewTarget", "")
        DilListViewSize = iniDosyasi2.Getir("ListView", "ListViewSize", "")
        DilListViewPercent = iniDosyasi2.Getir("ListView", "ListViewPercent", "")
        DilListViewElapsed = iniDosyasi2.Getir("ListView", "ListViewElapsed", "")

        DilStatusBarAdd = iniDosyasi2.Getir("StatusBar", "StatusBarAdd", "")
        DilStatusBarRemove = iniDosyasi2.Getir("StatusBar", "StatusBarRemove", "")
        DilStatusBarClear = iniDosyasi2.Getir("StatusBar", "StatusBarClear", "")
        DilStatusBarStart = iniDosyasi2.Getir("StatusBar", "StatusBarStart", "")
        DilStatusBarStop = iniDosyasi2.Getir("StatusBar", "StatusBarStop", "")
        DilStatusBarSettings = iniDosyasi2.Getir("StatusBar", "StatusBarSettings", "")
        DilStatusBarHelp = iniDosyasi2.Getir("StatusBar", "StatusBarHelp", "")
        DilStatusBarExit = iniDosyasi2.Getir("StatusBar", "StatusBarExit", "")
        DilStatusBarContents = iniDosyasi2.Getir("StatusBar", "StatusBarContents", "")
        DilStatusBarAbout = iniDosyasi2.Getir("StatusBar", "StatusBarAbout", "")
        DilStatusBarLanguage = iniDosyasi2.Getir("StatusBar", "StatusBarLanguage", "")

        DilStatusPending = iniDosyasi2.Getir("Status", "StatusPending", "")
        DilStatusContinues = iniDosyasi2.Getir("Status", "StatusContinues", "")
        DilStatusContinuesLong = iniDosyasi2.Getir("Status", "StatusContinuesLong", "")
        DilStatusCompleted = iniDosyasi2.Getir("Status", "StatusCompleted", "")
        DilStatusError = iniDosyasi2.Getir("Status", "StatusError", "")
        DilStatusErrorLong = iniDosyasi2.Getir("Status", "StatusErrorLong", "")
        DilStatusCanceled = iniDosyasi2.Getir("Status", "StatusCanceled", "")
    End Sub
    ''' <summary>
    ''' Copies the loaded texts onto the right-click menu, the top menu and the nine visible column
    ''' headers; status texts already written into rows keep their old language.
    ''' </summary>
    Public Sub DilDegistirme()
        ' ---------------- Sağ Menü ----------------
        SolMenuAdd.Text = DilMenuAdd
        SolMenuRemove.Text = DilMenuRemove
        SolMenuClear.Text = DilMenuClear
        SolMenuStart.Text = DilMenuStart
        SolMenuStop.Text = DilMenuStop

        ' ---------------- Üst Menü ----------------
        MenuAdd.Text = DilMenuAdd
        MenuRemove.Text = DilMenuRemove
        MenuClear.Text = DilMenuClear
        MenuStart.Text = DilMenuStart
        MenuStop.Text = DilMenuStop
        MenuSettings.Text = DilMenuSettings
        MenuHelp.Text = DilMenuHelp
        MenuExit.Text = DilMenuExit
        MenuContents.Text = DilMenuContents
        MenuAbout.Text = DilMenuAbout
        MenuLanguage.Text = DilMenuLanguage

        ' ---------------- ListView'ın Kısmı ----------------

        ListView1.Columns(0).Text = DilListViewIndex
        ListView1.Columns(1).Text = DilListViewStatus
        ListView1.Columns(2).Text = DilListViewQuality
        ListView1.Columns(3).Text = DilListViewTo
        ListView1.Columns(4).Text = DilListViewSource
        ListView1.Columns(5).Text = DilListViewTarget
        ListView1.Columns(6).Text = DilListViewSize
        ListView1.Columns(7).Text = DilListViewPercent
        ListView1.Columns(8).Text = DilListViewElapsed

    End Sub

    Private Sub EnglishToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnglishToolStripMenuItem.Click
        Dim iniDosyasi3 As New IniFiles(Application.StartupPath & "\Language\Language.ini")
        ' The choice is written to Language.ini first, so DilSecenekleri reads it back and
        ' MainForm_Load picks the same language on the next start. The other language handlers
        ' below follow the same three steps with their own name.
        iniDosyasi3.Yaz("Menu", "MevcutDil", "English")
        DilSecenekleri()
        DilDegistirme()
    End Sub

    Private Sub GermanToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GermanToolStripMenuItem.Click
        Dim iniDosyasi3 As New IniFiles(Application.StartupPath & "\Language\Language.ini")
        iniDosyasi3.Yaz("Menu", "MevcutDil", "German")
        DilSecenekleri()
        DilDegistirme()
    End Sub

    Private Sub TurkishToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TurkishToolStripMenuItem.Click
        Dim iniDosyasi3 As New IniFiles(Application.StartupPath & "\Language\Language.ini")
        iniDosyasi3.Yaz("Menu", "MevcutDil", "Turkish")
        DilSecenekleri()
        DilDegistirme()
    End Sub

    Private Sub MenuHelpContents_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuContents.Click
        ' Passes the Help.html path from the startup folder straight to Process.Start, which opens
        ' it with the associated viewer.
        Process.Start(Application.StartupPath & "\Help.html")
    End Sub

    Private Sub ListView1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseUp
        ' Only a right-button release opens the context menu, placed at the current screen
        ' position of the cursor.
        If e.Button = MouseButtons.Right Then
            SolMenu.Show(Cursor.Position)
        End If
    End Sub

    Private Sub SolMenuAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SolMenuAdd.Click
        ' The context-menu handlers forward to the matching top-menu handlers with Nothing for
        ' sender and e, which those handlers do not read.
        MenuAdd_Click(Nothing, Nothing)
    End Sub

    Private Sub SolMenuRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SolMenuRemove.Click
        MenuRemove_Click(Nothing, Nothing)
    End Sub

    Private Sub SolMenuClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SolMenuClear.Click
        MenuClear_Click(Nothing, Nothing)
    End Sub

    Private Sub SolMenuStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SolMenuStart.Click
        MenuStart_Click(Nothing, Nothing)
    End Sub

    Private Sub SolMenuStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SolMenuStop.Click
        MenuStop_Click(Nothing, Nothing)
    End Sub

    Private Sub SpanishToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpanishToolStripMenuItem.Click
        Dim iniDosyasi3 As New IniFiles(Application.StartupPath & "\Language\Language.ini")
        iniDosyasi3.Yaz("Menu", "MevcutDil", "Spanish")
        DilSecenekleri()
        DilDegistirme()
    End Sub

    Private Sub PortugueseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PortugueseToolStripMenuItem.Click
        Dim iniDosyasi3 As New IniFiles(Application.StartupPath & "\Language\Language.ini")
        iniDosyasi3.Yaz("Menu", "MevcutDil", "Portuguese")
        DilSecenekleri()
        DilDegistirme()
    End Sub

    Private Sub ItalianoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ItalianoToolStripMenuItem.Click
        Dim iniDosyasi3 As New IniFiles(Application.StartupPath & "\Language\Language.ini")
        iniDosyasi3.Yaz("Menu", "MevcutDil", "Italiano")
        DilSecenekleri()
        DilDegistirme()
    End Sub

    Private Sub FrenchToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrenchToolStripMenuItem.Click
        Dim iniDosyasi3 As New IniFiles(Application.StartupPath & "\Language\Language.ini")
        iniDosyasi3.Yaz("Menu", "MevcutDil", "French")
        DilSecenekleri()
        DilDegistirme()
    End Sub
End Class
