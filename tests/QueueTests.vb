''' <summary>
''' The queue: Add, the info panel, Remove, Clear and Play, and the MediaInfo report they read.
''' </summary>
Public Class QueueTests

    ''' <summary>
    ''' Queue clears the list first, so only these two rows exist, even though the forms outlive
    ''' each test.
    ''' </summary>
    <Fact>
    Public Sub AddShowsEachFileInItsOwnCheckedStripedRow()
        OnUI(Sub()
                 Queue(Clip(), Tone())
                 Assert.Equal(2, Files.Items.Count)
                 ' The clip's cells run name, extension, MiB size, length, then audio codec,
                 ' bitrate, channels and rate, then video codec, bitrate, size and frame rate.
                 ' Encoder output varies, so the sizes and bitrates are matched only by their
                 ' shape.
                 Assert.Matches("^clip\|avi\|[\d.]+ MiB\|3s\|MPEG Audio Layer 2\|\d+ Kbps\|2 Channels\|48 KHz\|MPEG-4 Visual.*\|\d+ Kbps\|320x240\|25\.000 fps$", Cells(Files.Items(0)))
                 ' 44100 samples a second times 2 channels times 16 bits is 1,411,200 bits a
                 ' second, shown as 1411 Kbps. Three seconds of that is 529,200 bytes, about 0.505
                 ' MiB, shown as 0.5. The four video cells stay empty.
                 Assert.Equal("tone|wav|0.5 MiB|3s|PCM|1411 Kbps|2 Channels|44.1 KHz||||", Cells(Files.Items(1)))
                 Assert.True(Files.Items(0).Checked And Files.Items(1).Checked)
                 Assert.Equal(Color.White, Files.Items(0).BackColor)
                 ' Rows alternate White and WhiteSmoke, starting with White.
                 Assert.Equal(Color.WhiteSmoke, Files.Items(1).BackColor)
                 Assert.Equal(2, Main.addedFiles)
             End Sub)
    End Sub

    <Fact>
    Public Sub FilesMediaInfoCannotReadOrWithManyChannelsGetRedRowsWithTheirWarnings()
        OnUI(Sub()
                 Dim Text As String = Path.Combine(MediaFolder, "notes.txt")
                 File.WriteAllText(Text, "no media here")
                 ' A text file MediaInfo cannot read and a six-channel WAV each get red text and a
                 ' warning; the stereo tone gets neither.
                 Queue(Tone(), Text, Media("six.wav", "-f lavfi -i sine -ac 6 -t 1"))
                 Assert.Null(Main.Jobs(0).Warnings.Message)
                 Assert.NotEqual(Color.Red, Files.Items(0).ForeColor)
                 Assert.Equal(Color.Red, Files.Items(1).ForeColor)
                 Assert.Contains("MediaInfo could not detect the file format", Main.Jobs(1).Warnings.Message)
                 Assert.Equal(Color.Red, Files.Items(2).ForeColor)
                 ' The warning is matched whole, trailing spaces and line break included.
                 Assert.Equal("This file contains 6 channel audio     " & vbCrLf, Main.Jobs(2).Warnings.Message)
             End Sub)
    End Sub

    <Fact>
    Public Sub AddingAQueuedFileAgainAddsNoRow()
        OnUI(Sub()
                 Queue(Clip())
                 ' Media makes each file once a run, so Clip() gives the same path again; only the
                 ' tone is new, and it takes the second slot.
                 Main.AddFiles(New String() {Clip(), Tone()})
                 Assert.Equal(2, Files.Items.Count)
                 Assert.Equal(Tone(), Main.Jobs(1).inputFile.File)
             End Sub)
    End Sub

    <Fact>
    Public Sub NextAddOpensInTheFolderOfTheLastFiles()
        OnUI(Sub()
                 Queue(Clip())
                 ' Cancel closes the file dialog that Add opens, and then the dialog's start
                 ' folder and multiselect setting are checked.
                 Dim Seen = Answer(Sub() Main.Add(), Cancel)
                 Assert.Equal(MediaFolder, Main.dlgFileOpen.InitialDirectory)
                 Assert.True(Main.dlgFileOpen.Multiselect)
             End Sub)
    End Sub

    <Fact>
    Public Sub InfoPanelShowsTheSelectedFilesReportAndWarnings()
        OnUI(Sub()
                 Dim Text As String = Path.Combine(MediaFolder, "notes.txt")
                 File.WriteAllText(Text, "no media here")
                 Queue(Clip(), Tone(), Text)
                 Dim MainSub As frmMainSub = MyProject.Forms.frmMainSub
                 ' With nothing selected yet, the panel shows the first job's whole report.
                 Assert.Equal(Main.Jobs(0).inputFile.MediaInfo.AllInfo, MainSub.txtInfo.Text)
                 Files.Items(1).Selected = True
                 Assert.Contains("Format                          : Wave", MainSub.txtInfo.Text)
                 Assert.Equal(MySettings.Default.MonoFont, MainSub.txtInfo.Font)

                 ' Each click toggles the panel and moves the list between the split's first panel
                 ' and pSingle, where the list is 10 pixels narrower than pSingle.
                 MainSub.mnuInfoPanel.PerformClick()
                 Assert.Same(MainSub.pDouble.Panel1, Files.Parent)
                 Assert.True(MainSub.pDouble.Visible)
                 MainSub.mnuInfoPanel.PerformClick()
                 Assert.Same(Main.pSingle, Files.Parent)
                 Assert.False(MainSub.pDouble.Visible)
                 Assert.Equal(Main.pSingle.Width - 10, Files.Width)

                 ' OnItemMouseHover is protected, so Raise calls it by reflection; a row with a
                 ' warning puts that warning in the tooltip, and a row without one clears it.
                 Raise(Files, "OnItemMouseHover", New ListViewItemMouseHoverEventArgs(Files.Items(2)))
                 Assert.Equal(Main.Jobs(2).Warnings.Message, Main.ttInfo.GetToolTip(Files))
                 Raise(Files, "OnItemMouseHover", New ListViewItemMouseHoverEventArgs(Files.Items(0)))
                 Assert.Equal("", Main.ttInfo.GetToolTip(Files))
             End Sub)
    End Sub

    <Fact>
    Public Sub RemoveKeepsEveryRowWithItsOwnFile()
        OnUI(Sub()
                 Queue(Clip(), Tone(), Clip("second.avi"), Media("third.wav", "-f lavfi -i sine -t 1"))
                 ' Two rows that are not next to each other are removed at once; the remaining
                 ' rows must shift down, each keeping its own job.
                 Files.Items(0).Selected = True
                 Files.Items(2).Selected = True
                 Main.Remove()
                 Assert.Equal(2, Main.addedFiles)
                 Assert.Equal("tone third", Files.Items(0).Text & " " & Files.Items(1).Text)
                 Assert.Equal(Tone(), Main.Jobs(0).inputFile.File)
                 Assert.Equal("third", Main.Jobs(1).inputFile.Title)
                 ' The Jobs slot past the last row is emptied.
                 Assert.Null(Main.Jobs(2))
                 Files.Items(1).Selected = True
                 Assert.Equal(Main.Jobs(1).inputFile.MediaInfo.AllInfo, MyProject.Forms.frmMainSub.txtInfo.Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub ClearEmptiesTheListAndTheReport()
        OnUI(Sub()
                 Queue(Clip())
                 Main.Clear()
                 Assert.Equal(0, Files.Items.Count)
                 Assert.Equal("", MyProject.Forms.frmMainSub.txtInfo.Text)
                 Assert.Equal(0, Main.addedFiles)
                 Assert.Null(Main.Jobs(0))
             End Sub)
    End Sub

    <Fact>
    Public Sub PlayOpensTheSelectedFileInFFplay()
        OnUI(Sub()
                 Dim Second As String = Clip("played.avi")
                 Queue(Clip(), Second)
                 Files.Items(1).Selected = True
                 Main.Play()
                 Dim Player As Integer = 0
                 ' Polls /proc up to 50 times, 100 ms apart, for a process whose NUL-separated
                 ' arguments end in ffplay and the selected path.
                 For Try_ As Integer = 1 To 50
                     For Each Candidate As String In Directory.GetDirectories("/proc")
                         Try
                             ' Entries with no readable cmdline throw, and the empty Catch skips
                             ' them.
                             If File.ReadAllText(Candidate & "/cmdline").Replace(ChrW(0), " ").Trim().EndsWith("ffplay " & Second) Then Player = CInt(Path.GetFileName(Candidate))
                         Catch ex As Exception
                         End Try
                     Next
                     If Player <> 0 Then Exit For
                     Threading.Thread.Sleep(100)
                 Next
                 Assert.NotEqual(0, Player)
                 Process.GetProcessById(Player).Kill()
             End Sub)
    End Sub

    <Fact>
    Public Sub PlayWithAnEmptyQueueOpensNothing()
        OnUI(Sub()
                 ' No Answer runs here, so the test expects Play on an empty queue to open no
                 ' window.
                 Main.Clear()
                 Main.Play()
             End Sub)
    End Sub

    <Fact>
    Public Sub PlayWithoutFFplaySaysItIsMissing()
        OnUI(Sub()
                 Queue(Clip())
                 ' Finally moves ffplay.exe back even if the assertion fails, because later tests
                 ' use the same folder.
                 File.Move(Path.Combine(Folder, "ffplay.exe"), Path.Combine(Folder, "ffplay.away"))
                 Try
                     Dim Seen = Answer(Sub() Main.Play(), OK)
                     ' Seen(0) is the caption, then ": ", then the message text.
                     Assert.Equal("File missing!: File not found !" & vbCrLf & "The following file is missing from the MELTEDOR program folder" & vbCrLf & ">> FFplay.exe", Seen(0))
                 Finally
                     File.Move(Path.Combine(Folder, "ffplay.away"), Path.Combine(Folder, "ffplay.exe"))
                 End Try
             End Sub)
    End Sub

    ''' <summary>
    ''' A WAV whose header leaves its size open is read to the end of the file, so a sparse file
    ''' gives any length cheaply.
    ''' </summary>
    Private Function Sparse(ByVal Name As String, ByVal Arguments As String, ByVal Bytes As Long) As String
        ' Writing through a pipe keeps ffmpeg from seeking back to fill in the sizes; only one
        ' second is written, and SetLength then pads the file with zeros up to Bytes.
        Dim Made As String = Path.Combine(MediaFolder, Name)
        Dim Maker As Process = Process.Start(New ProcessStartInfo("bash", "-c ""ffmpeg -v error -y " & Arguments & " -t 1 -f wav pipe:1 > '" & Made & "'""") With {.UseShellExecute = False})
        Maker.WaitForExit()
        Using Stream As New FileStream(Made, FileMode.Open)
            Stream.SetLength(Bytes)
        End Using
        Return Made
    End Function

    <Fact>
    Public Sub TheReportIsReadIntoSecondsMebibytesChannelsAndPixels()
        OnUI(Sub()
                 ' 8000 Hz mono 8-bit audio takes 8000 bytes a second, so 5025 s plus 78 bytes is
                 ' 40,200,078 bytes, about 38.34 MiB, and 5025 s reads as 1h 23mn 45s.
                 Dim Hour As String = Sparse("hour.wav", "-f lavfi -i anullsrc=r=8000:cl=mono -c:a pcm_u8", 78 + 5025L * 8000)
                 ' 96000 Hz stereo 16-bit audio takes 384,000 bytes a second, so 3000 s passes 1.1
                 ' GB; the size reads as 1024 and two channels are still found.
                 Dim Huge As String = Sparse("huge.wav", "-f lavfi -i anullsrc=r=96000:cl=stereo", 78 + 3000L * 384000)
                 Queue(Hour, Huge, Clip())
                 With Main.Jobs(0).inputFile.MediaInfo
                     Assert.Equal("1h 23mn 45s", .General.PlayTime)
                     Assert.Equal(5025, .General.Duration)
                     Assert.Equal("38.34", .General.Filesize)
                     Assert.Equal("1", .Audio.Channels)
                     ' Rates are read in kHz, so 8000 Hz reads as 8.
                     Assert.Equal("8", .Audio.SamplingRate)
                 End With
                 Assert.Equal("1024", Main.Jobs(1).inputFile.MediaInfo.General.Filesize)
                 Assert.Equal("2", Main.Jobs(1).inputFile.MediaInfo.Audio.Channels)
                 With Main.Jobs(2).inputFile.MediaInfo
                     Assert.Equal("0.27", .General.Filesize)
                     Assert.Equal(3, .General.Duration)
                     Assert.Equal("320", .Video.Width)
                     Assert.Equal("240", .Video.Height)
                     Assert.Equal("1", .General.VideoStreams)
                     Assert.Equal("AVI", .General.Format)
                 End With
             End Sub)
    End Sub

    <Fact>
    Public Sub FilePathsSplitIntoFolderNameTitleAndExtension()
        ' Path splitting uses no form, so this runs on the test thread without OnUI.
        Dim Parts As New MediaFile
        Parts.setFileInfo("/videos/a.b.avi")
        ' The title keeps every dot but the last, and Path ends with the separator.
        Assert.Equal("/videos|/videos/|a.b.avi|a.b|avi", String.Join("|", Parts.parentFolder, Parts.Path, Parts.Name, Parts.Title, Parts.Extension))
        Parts.setFileInfo("/videos/clip")
        Assert.Equal("|clip", Parts.Title & "|" & Parts.Extension)

        Assert.Equal("/videos", ProcessFiles("/videos/clip.part1.avi", False, ReturnWhat.ParentFolderPath))
        Assert.Equal("clip.part1", ProcessFiles("/videos/clip.part1.avi", False, ReturnWhat.FileNamePart))
        Assert.Equal("avi", ProcessFiles("/videos/clip.part1.avi", False, ReturnWhat.FileExtensionPart))
        ' NewFile puts in the given extension only when the fifth argument is True; without it the
        ' result is empty, as the next check shows.
        Assert.Equal("/videos/clip.part1.mp4", ProcessFiles("/videos/clip.part1.avi", False, ReturnWhat.NewFile, True, "mp4"))
        Assert.Equal("", ProcessFiles("/videos/clip.part1.avi", False, ReturnWhat.NewFile))
        ' With the folder flag set, the trailing separator is dropped and the last folder's name
        ' is returned.
        Assert.Equal("videos", ProcessFiles("/media/videos/", True, ReturnWhat.FileOrFolderName))
        Assert.Equal("clip", ProcessFiles("clip", False, ReturnWhat.FileExtensionPart))
    End Sub
End Class
