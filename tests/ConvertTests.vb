''' <summary>
''' Convert: the progress window, the console loop and the crash report.
''' </summary>
Public Class ConvertTests

    ''' <summary>
    ''' Queues the clip and the tone with the tone unchecked, picks the format, and converts into a
    ''' new output folder, answering the folder dialog and then Replies. Gives the folder.
    ''' </summary>
    Private Function Convert(ByVal Container As String, ByVal ProgressWindow As Boolean, ByVal ParamArray Replies() As Action(Of Form)) As String
        ' Each call converts into a new folder, so Made lists only what this run wrote.
        Dim Output As String = NewFolder("output")
        Queue(Clip(), Tone())
        ' With the second row unchecked, only the clip is converted, which is why the converting
        ' tests expect a single output named after it.
        Files.Items(1).Checked = False
        ' Setting the combo's text picks the format whose arguments frmFormat.SetArgumentString
        ' builds for the run.
        MyProject.Forms.frmFormat.cmbFormat.Text = Container
        MySettings.Default.OutputFolder = Output
        ' True runs the jobs through frmProgress.StartEncoding and False through the console loop,
        ' so one helper drives both modes.
        MySettings.Default.ShowProgressWindow = ProgressWindow
        ' The first reply, OK, answers the output folder dialog; the caller's replies follow in
        ' the order their windows open.
        Answer(Sub() Main.Convert(), {OK}.Concat(Replies).ToArray())
        Assert.True(Main.Visible)
        Return Output
    End Function

    ''' <summary>
    ''' Only names are kept, so assertions do not depend on the folder's path.
    ''' </summary>
    Private Function Made(ByVal Output As String) As String()
        Return Directory.GetFiles(Output).Select(Function(F) Path.GetFileName(F)).ToArray()
    End Function

    ''' <summary>
    ''' Each crash row reads as the input name, a space, then the "ffmpeg ..." command that
    ''' CheckForCrash put in its second column.
    ''' </summary>
    Private Function Failed() As String()
        Return MyProject.Forms.frmCrash.lvCrash.Items.Cast(Of ListViewItem).Select(Function(Row) Row.Text & " " & Row.SubItems(1).Text).ToArray()
    End Function

    <Fact>
    Public Sub ConvertWithAnEmptyQueueSaysSo()
        OnUI(Sub()
                 Main.Clear()
                 ' Answer returns the texts of the windows it answered, so element 0 is the
                 ' message shown for the empty queue.
                 Assert.Equal("MELTEDOR: The job list is empty.Please add some files to convert", Answer(Sub() Main.Convert(), OK)(0))
             End Sub)
    End Sub

    <Fact>
    Public Sub ConvertMakesAPlayableFileOfEachCheckedJobOnly()
        OnUI(Sub()
                 Dim Output As String = Convert("Audio Video Interleave ( AVI )", True)
                 Assert.Equal(New String() {"clip.avi"}, Made(Output))
                 Dim Result As New MediaFile
                 ' The output is read back through the same MediaInfo path as queued files, so
                 ' stream counts and duration come from the parsed report.
                 Result.setFileInfo(Path.Combine(Output, "clip.avi"))
                 Result.getMediaInfo()
                 Assert.Equal("1 1 3", Result.MediaInfo.General.VideoStreams & " " & Result.MediaInfo.General.AudioStreams & " " & Result.MediaInfo.General.Duration)
                 Assert.Contains("MPEG Audio Layer 3", Result.MediaInfo.Audio.Codec)
             End Sub)
    End Sub

    <Fact>
    Public Sub ConvertInTheConsoleRunsTheSameJobs()
        OnUI(Sub()
                 Assert.Equal(New String() {"clip.avi"}, Made(Convert("Audio Video Interleave ( AVI )", False)))
             End Sub)
    End Sub

    <Fact>
    Public Sub ALockedProfileGivesTheArgumentsAndTheExtension()
        OnUI(Sub()
                 Dim Profiles As frmProfiles = MyProject.Forms.frmProfiles
                 ' The profile name ends in ".mkv", and that extension, not the AVI format picked
                 ' by Convert, names the output.
                 Profiles.cmbName.Text = "mpeg4 in matroska.mkv"
                 Profiles.txtArgs.Text = "-f matroska -vcodec mpeg4 -acodec mp2"
                 Profiles.Lock()
                 Try
                     For Each Window As Boolean In {True, False}
                         Assert.Equal(New String() {"clip.mkv"}, Made(Convert("Audio Video Interleave ( AVI )", Window)))
                     Next
                 Finally
                     ' Locked lives on the shared form instance, so unlocking in Finally keeps
                     ' later tests on the Settings pages.
                     Profiles.Unlock()
                 End Try
             End Sub)
    End Sub

    <Fact>
    Public Sub AConversionWithNoOutputIsReportedAfterTheRunInBothModes()
        OnUI(Sub()
                 For Each Window As Boolean In {True, False}
                     Dim Report() As String = Nothing
                     ' The extra reply answers the crash window that follows the run, copying its
                     ' rows before closing it.
                     Dim Output As String = Convert("MPEG-4 ( MP4 )", Window, Sub(F)
                                                                                   Report = Failed()
                                                                                   F.DialogResult = DialogResult.OK
                                                                               End Sub)
                     ' The MP4 run leaves no file, so CheckForCrash sees a size of 0.
                     Assert.Empty(Made(Output))
                     Assert.True(Main.Crashed)
                     Assert.Contains("-acodec libfaac", MyProject.Forms.frmFormat.ArgumentString)
                     ' One row per pass: the first pass's row does not carry into the second. The
                     ' command is rebuilt as StartEncoding joins it, with quoted input and output
                     ' paths around the trimmed arguments.
                     Assert.Equal(New String() {"clip.avi ffmpeg -i """ & Clip() & """ " & Trim(MyProject.Forms.frmFormat.ArgumentString) & " """ & Output & "/clip.mp4"""}, Report)
                 Next
                 ' A run that writes its file leaves Crashed False again, so the flag describes
                 ' the latest run only.
                 Convert("Audio Video Interleave ( AVI )", True)
                 Assert.False(Main.Crashed)
             End Sub)
    End Sub

    <Fact>
    Public Sub OutputsAreNamedFromTheTitleAndTheExtension()
        Dim Job As New _Job("/videos/my clip.part1.avi")
        Job.setOutputFileInfo("mkv", "/out")
        ' Only the last extension is replaced; the dot inside the title stays.
        Assert.Equal("/out/my clip.part1.mkv", Job.outputFile.File)
        ' An extension of a single space gives a name with no extension and no trailing dot.
        Job.setOutputFileInfo(" ", "/out")
        Assert.Equal("/out/my clip.part1", Job.outputFile.File)
    End Sub

    <Fact>
    Public Sub PathsWithSpacesReachFFmpegQuoted()
        OnUI(Sub()
                 ' Both the folder and the file name contain spaces; StartEncoding's quotes keep
                 ' each path one ffmpeg argument.
                 Dim Output As String = NewFolder("spaced output")
                 Queue(Clip("my clip.avi"))
                 MyProject.Forms.frmFormat.cmbFormat.Text = "Audio Video Interleave ( AVI )"
                 MySettings.Default.OutputFolder = Output
                 MySettings.Default.ShowProgressWindow = True
                 Answer(Sub() Main.Convert(), OK)
                 Assert.Equal(New String() {"my clip.avi"}, Made(Output))
             End Sub)
    End Sub

    <Fact>
    Public Sub OnlyAnEmptyOutputCountsAsACrashAndTheNextRunStartsAnEmptyReport()
        OnUI(Sub()
                 Dim Progress As frmProgress = MyProject.Forms.frmProgress
                 Dim Job As New _Job("/videos/clip.avi")
                 Main.Crashed = False
                 ' A row left by an earlier run, which the first failure of this run must remove.
                 MyProject.Forms.frmCrash.lvCrash.Items.Add("from an earlier run")
                 Job.outputFile.Size = 10
                 ' A size above 0 is no crash: the flag stays False and the list is untouched.
                 Progress.CheckForCrash(Job, "-i a b")
                 Assert.False(Main.Crashed)
                 Job.outputFile.Size = 0
                 ' Crashed is False here, so this call clears the old row before adding; the next
                 ' call sees True and only appends.
                 Progress.CheckForCrash(Job, "-i a b")
                 Progress.CheckForCrash(Job, "-i c d")
                 Assert.True(Main.Crashed)
                 Assert.Equal(New String() {"clip.avi ffmpeg -i a b", "clip.avi ffmpeg -i c d"}, Failed())
             End Sub)
    End Sub

    <Fact>
    Public Sub ConsoleCapturesComeBackWholeWhenTheOtherStreamFillsItsPipe()
        ' ffmpeg writes its full help, far more than a pipe holds, to standard output.
        Dim Help = Task.Run(Function() ExecuteAndCaptureConsoleOutput("ffmpeg", "-hide_banner -h full"))
        Dim Banner = Task.Run(Function() ExecuteAndCaptureConsoleError("ffmpeg", "-h full"))
        ' Both captures must finish within 30 seconds; a capture that blocks on one stream while
        ' the other's pipe is full would never return.
        Assert.True(Task.WaitAll({Help, Banner}, 30000), "A capture never returned")
        Assert.Contains("always try a mb with mv=<0,0>", Help.Result)
        ' The error capture holds the banner, which -hide_banner keeps out of the other call.
        Assert.StartsWith("ffmpeg version", Banner.Result)
    End Sub

    <Fact>
    Public Sub ProgressIsReadFromFFmpegsTimeAgainstTheDuration()
        Dim Progress As New frmProgress
        ' 00:01:02.50 gives 0×3600 + 1×60 + 2.5 = 62.5 seconds; text after the next space is
        ' ignored.
        Assert.Equal(62.5, Progress.getSeconds("frame=   75 fps=0.0 q=4.0 size=  127kB time=00:01:02.50 bitrate= 346.2kbits/s"))
        ' 01:02:03.00 gives 3600 + 120 + 3 = 3723.
        Assert.Equal(3723.0, Progress.getSeconds("size=N/A time=01:02:03.00 bitrate=N/A"))
        Assert.Equal(-1.0, Progress.getSeconds("Stream mapping:"))
        ' InStr finds nothing in Nothing, so a null line also gives -1.
        Assert.Equal(-1.0, Progress.getSeconds(Nothing))
        Assert.Equal(50, Progress.getProgress(1.5, 3))
        ' 3.04 of 3 seconds gives Int(101.33) = 101, capped at 100.
        Assert.Equal(100, Progress.getProgress(3.04, 3))
        ' A duration of 0 returns 0 before any division.
        Assert.Equal(0, Progress.getProgress(1.5, 0))
    End Sub

    <Fact>
    Public Sub TheProgressWindowFollowsFFmpegToTheEndUnlessTheDurationIsUnknown()
        OnUI(Sub()
                 Dim Output As String = NewFolder("progress")
                 MyProject.Forms.frmFormat.cmbFormat.Text = "Audio Video Interleave ( AVI )"
                 Dim Progress As frmProgress = MyProject.Forms.frmProgress
                 Progress.Show()
                 Assert.True(Progress.lblProgress.Bottom <= Progress.ClientSize.Height)
                 Dim Shown As New List(Of String)
                 For Each Duration As Integer In {3, 0}
                     Queue(Clip())
                     Main.Jobs(0).inputFile.MediaInfo.General.Duration = Duration
                     ' StartEncoding writes to outputFile.File, so the output path is set here
                     ' directly rather than through Convert.
                     Main.Jobs(0).setOutputFileInfo("avi", Output)
                     Progress.StartEncoding()
                     Shown.Add(Progress.lblFile.Text & " " & Progress.pbProgress.Value & " " & Progress.lblProgress.Text)
                 Next
                 Progress.Close()
                 ' With duration 3, the ShowProgress after exit reads ffmpeg's last time and
                 ' reaches 100%. With 0, Encode's reset leaves the bar at 0 and the label empty,
                 ' hence the trailing space.
                 Assert.Equal(New String() {"clip.avi  >>  clip.avi 100 100%", "clip.avi  >>  clip.avi 0 "}, Shown)
             End Sub)
    End Sub
End Class
