<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts CaldeDex through its own entry point on an STA thread and runs the tests' steps on that
''' thread, where My.Forms' default instances are the program's own forms.
''' </summary>
Friend Class RunningProgram
    Implements IDisposable

    ' Every run of the program shares one UI thread, since Mono's WinForms posts a
    ' BackgroundWorker's completion to the first thread that ran a message loop.
    Private Shared UiThread As Thread
    Private Shared ReadOnly StartRequested As New AutoResetEvent(False)
    Private Shared ReadOnly RunEnded As New AutoResetEvent(False)
    Private Running As Boolean = True
    Friend ReadOnly Main As CaldeDex.MainForm

    Friend Sub New()
        ' As under a debugger, a control touched from a thread other than its own throws.
        Control.CheckForIllegalCrossThreadCalls = True
        If UiThread Is Nothing Then
            UiThread = New Thread(Sub()
                                      Do
                                          StartRequested.WaitOne()
                                          GetType(CaldeDex.MainForm).Assembly.EntryPoint.Invoke(Nothing, New Object() {New String() {}})
                                          RunEnded.Set()
                                      Loop
                                  End Sub) With {.IsBackground = True}
            UiThread.SetApartmentState(ApartmentState.STA)
            UiThread.Start()
        End If
        StartRequested.Set()
        Dim Deadline As Date = Now.AddSeconds(30)
        Do While Main Is Nothing AndAlso Now < Deadline
            Thread.Sleep(100)
            ' Under Mono a form can be visible before its handle belongs to the UI thread; until
            ' InvokeRequired is True, Invoke would run a step on this thread instead.
            Try
                Main = Application.OpenForms.OfType(Of CaldeDex.MainForm)().FirstOrDefault(Function(f) f.Visible AndAlso Not f.IsDisposed AndAlso f.InvokeRequired)
            Catch ex As InvalidOperationException
            End Try
        Loop
        If Main Is Nothing Then Throw New TimeoutException("MainForm did not open")
    End Sub

    Friend ReadOnly Property Forms As CaldeDex.My.MyProject.MyForms
        Get
            Return CaldeDex.My.MyProject.Forms
        End Get
    End Property

    Friend Function Ui(Of T)(ByVal Work As Func(Of T)) As T
        Return CType(Main.Invoke(Work), T)
    End Function

    Friend Sub Ui(ByVal Work As Action)
        Main.Invoke(Work)
    End Sub

    ''' <summary>Waits on the UI thread's answer until it is true or the seconds run out.</summary>
    Friend Function WaitFor(ByVal Condition As Func(Of Boolean), Optional ByVal Seconds As Integer = 60) As Boolean
        Dim Deadline As Date = Now.AddSeconds(Seconds)
        Do
            If Ui(Condition) Then Return True
            Thread.Sleep(100)
        Loop While Now < Deadline
        Return False
    End Function

    ''' <summary>Raises a control's event as the user's action would, through its On... method.</summary>
    Friend Shared Sub Raise(ByVal Target As Object, ByVal Method As String, ByVal Args As EventArgs)
        Target.GetType().GetMethod(Method, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public, Nothing, New Type() {Args.GetType()}, Nothing).Invoke(Target, New Object() {Args})
    End Sub

    ''' <summary>Adds a row through Add, as a user picks the format, level and source.</summary>
    Friend Sub AddRow(ByVal Format As String, ByVal Source As String, Optional ByVal Level As Integer = 5)
        Ui(Sub()
               Main.MenuAdd.PerformClick()
               Dim Add As CaldeDex.AddFileForm = Forms.AddFileForm
               Add.cmbConvertTo.SelectedItem = Format
               Add.trkQuality.Value = Level
               Raise(Add.trkQuality, "OnScroll", EventArgs.Empty)
               Add.dlgOpen.FileName = Source
               Raise(Add.dlgOpen, "OnFileOk", New System.ComponentModel.CancelEventArgs())
               Add.btnOk.PerformClick()
           End Sub)
    End Sub

    ''' <summary>The value of a key in the current language's file beside the program.</summary>
    Friend Shared Function Text(ByVal Section As String, ByVal Key As String) As String
        Dim Folder As String = Path.Combine(Application.StartupPath, "Language")
        Dim Language As String = New CaldeDex.IniFiles(Path.Combine(Folder, "Language.ini")).Getir("Menu", "MevcutDil", "")
        Return New CaldeDex.IniFiles(Path.Combine(Folder, Language & ".ini")).Getir(Section, Key, Nothing)
    End Function

    ''' <summary>Makes a short test video with Debian's ffmpeg.</summary>
    Friend Shared Function MakeVideo(ByVal Name As String, ByVal Seconds As Integer) As String
        Dim Folder As String = Path.Combine(Path.GetTempPath(), "caldedex-tests")
        Directory.CreateDirectory(Folder)
        Dim Target As String = Path.Combine(Folder, Name)
        Dim Args As String = String.Format("-v error -nostdin -y -f lavfi -i testsrc=size=320x240:rate=25:duration={0} -f lavfi -i sine=duration={0} -c:v mpeg4 -c:a mp3 ""{1}""", Seconds, Target)
        Using Maker As Process = Process.Start(New ProcessStartInfo("ffmpeg", Args) With {.UseShellExecute = False})
            Maker.WaitForExit()
        End Using
        Return Target
    End Function

    ''' <summary>Waits until the program's entry point has returned.</summary>
    Friend Function Ended() As Boolean
        If Running Then Running = Not RunEnded.WaitOne(TimeSpan.FromSeconds(30))
        Return Not Running
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If Running AndAlso Not Main.IsDisposed Then Ui(Sub() Main.MenuExit.PerformClick())
        Ended()
    End Sub
End Class
