Imports System.Runtime.ExceptionServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's forms for the tests. Every test body runs on one UI thread, as the
''' program's default form instances belong to the thread that made them; the dialogs that the
''' program opens meanwhile are answered in turn; the media are made with ffmpeg.
''' </summary>
Public Module Program
    Private ReadOnly Work As New Concurrent.BlockingCollection(Of Action)
    Private UiThread As Thread

    ''' <summary>
    ''' The test folder, laid out by tests/run as a program folder.
    ''' </summary>
    Public ReadOnly Folder As String = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c)
    Public ReadOnly MediaFolder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "meltedor-media")).FullName

    Public ReadOnly Property Main As frmMain
        Get
            Return MyProject.Forms.frmMain
        End Get
    End Property

    Public ReadOnly Property Files As ListView
        Get
            Return MyProject.Forms.frmMainSub.lvFiles
        End Get
    End Property

    ''' <summary>
    ''' Runs Body on the UI thread with the main window shown, and throws what it threw.
    ''' </summary>
    Public Sub OnUI(ByVal Body As Action)
        If UiThread Is Nothing Then
            UiThread = New Thread(Sub()
                                      For Each Job As Action In Work.GetConsumingEnumerable()
                                          Job()
                                      Next
                                  End Sub)
            UiThread.SetApartmentState(ApartmentState.STA)
            UiThread.IsBackground = True
            UiThread.Start()
        End If
        Dim Failure As ExceptionDispatchInfo = Nothing
        Dim Done As New ManualResetEventSlim()
        Work.Add(Sub()
                     Try
                         If Not Main.Visible Then Main.Show()
                         Application.DoEvents()
                         Body()
                     Catch ex As Exception
                         Failure = ExceptionDispatchInfo.Capture(ex)
                     End Try
                     Done.Set()
                 End Sub)
        Done.Wait()
        If Failure IsNot Nothing Then Failure.Throw()
    End Sub

    ''' <summary>
    ''' Runs Body while a timer hands each window that opens modally to the next Reply, which
    ''' closes it; a Reply that fails, or a window with no Reply left, is closed and fails the test,
    ''' and so does a main window left disabled. Returns the caption and text of each window answered.
    ''' </summary>
    Public Function Answer(ByVal Body As Action, ByVal ParamArray Replies() As Action(Of Form)) As List(Of String)
        Dim Seen As New List(Of String)
        Dim Handled As New HashSet(Of Form)
        Dim Pending As New Queue(Of Action(Of Form))(Replies)
        Dim Failure As ExceptionDispatchInfo = Nothing
        Dim Tick As New System.Windows.Forms.Timer With {.Interval = 150}
        AddHandler Tick.Tick, Sub()
                                  For Each F As Form In Application.OpenForms
                                      If F.Modal And F.Visible And Not Handled.Contains(F) Then
                                          Handled.Add(F)
                                          Seen.Add(F.Text & ": " & MessageOf(F))
                                          Dim Reply As Action(Of Form) = If(Pending.Count > 0, Pending.Dequeue(), Nothing)
                                          ' Run from the message loop, as the timer does not tick again while its
                                          ' handler runs, and a Reply may open a window of its own.
                                          F.BeginInvoke(New MethodInvoker(Sub()
                                                                              Try
                                                                                  If Reply Is Nothing Then Throw New Xunit.Sdk.XunitException("Unexpected window " & F.Text)
                                                                                  Reply(F)
                                                                              Catch ex As Exception
                                                                                  If Failure Is Nothing Then Failure = ExceptionDispatchInfo.Capture(ex)
                                                                                  F.DialogResult = DialogResult.Cancel
                                                                              End Try
                                                                          End Sub))
                                          Exit For
                                      End If
                                  Next
                              End Sub
        Tick.Start()
        Try
            Body()
        Finally
            Tick.Dispose()
        End Try
        If Failure IsNot Nothing Then Failure.Throw()
        Assert.True(Main.Enabled, "The main window was left disabled")
        Assert.Empty(Pending)
        Return Seen
    End Function

    ''' <summary>
    ''' The text of a message box; empty for any other window.
    ''' </summary>
    Private Function MessageOf(ByVal F As Form) As String
        Dim Field = F.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        If Field Is Nothing Then Return ""
        Return CStr(Field.GetValue(F))
    End Function

    Public ReadOnly OK As Action(Of Form) = Sub(F) F.DialogResult = DialogResult.OK
    Public ReadOnly Cancel As Action(Of Form) = Sub(F) F.DialogResult = DialogResult.Cancel

    ''' <summary>
    ''' Raises a control's event as the user's action would, through its protected On method.
    ''' </summary>
    Public Sub Raise(ByVal Target As Control, ByVal OnEvent As String, ByVal Args As EventArgs)
        Target.GetType().GetMethod(OnEvent, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance, Nothing, New Type() {Args.GetType()}, Nothing).Invoke(Target, New Object() {Args})
    End Sub

    ''' <summary>
    ''' Makes Name in the media folder with "ffmpeg -y [Arguments] Name", once a run.
    ''' </summary>
    Public Function Media(ByVal Name As String, ByVal Arguments As String) As String
        Dim File As String = Path.Combine(MediaFolder, Name)
        If Not IO.File.Exists(File) Then
            Dim Maker As Process = Process.Start(New ProcessStartInfo("ffmpeg", "-v error -y " & Arguments & " """ & File & """") With {.UseShellExecute = False})
            Maker.WaitForExit()
            Assert.Equal(0, Maker.ExitCode)
        End If
        Return File
    End Function

    ''' <summary>
    ''' A 3-second AVI: MPEG-4 video 320x240 at 25 fps with MP2 stereo audio.
    ''' </summary>
    Public Function Clip(Optional ByVal Name As String = "clip.avi") As String
        Return Media(Name, "-f lavfi -i testsrc=size=320x240:rate=25 -f lavfi -i sine=sample_rate=48000 -ac 2 -t 3 -c:v mpeg4 -c:a mp2")
    End Function

    Public Function Tone() As String
        Return Media("tone.wav", "-f lavfi -i sine=sample_rate=44100 -ac 2 -t 3")
    End Function

    ''' <summary>
    ''' Empties the queue, then adds Queued as the file dialog hands them on.
    ''' </summary>
    Public Sub Queue(ByVal ParamArray Queued() As String)
        Main.Clear()
        Main.AddFiles(Queued)
    End Sub

    ''' <summary>
    ''' A row's cells, joined by "|".
    ''' </summary>
    Public Function Cells(ByVal Row As ListViewItem) As String
        Dim Texts As New List(Of String)
        For Each Cell As ListViewItem.ListViewSubItem In Row.SubItems
            Texts.Add(Cell.Text)
        Next
        Return String.Join("|", Texts)
    End Function

    ''' <summary>
    ''' An empty folder of the test run's own.
    ''' </summary>
    Public Function NewFolder(ByVal Name As String) As String
        Dim Made As String = Path.Combine(Path.GetTempPath(), "meltedor-" & Name)
        If Directory.Exists(Made) Then Directory.Delete(Made, True)
        Return Directory.CreateDirectory(Made).FullName
    End Function
End Module
