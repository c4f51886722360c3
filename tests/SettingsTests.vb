''' <summary>
''' The Settings dialog and the ffmpeg arguments that its pages make for Convert.
''' </summary>
Public Class SettingsTests

    ''' <summary>
    ''' This is the default frmFormat instance shared by every test, so its choices carry from test
    ''' to test unless they are put back.
    ''' </summary>
    Private ReadOnly Property Format As frmFormat
        Get
            Return MyProject.Forms.frmFormat
        End Get
    End Property

    ''' <summary>
    ''' Picks a format, then the codecs, as the user does in the lists.
    ''' </summary>
    Private Function ArgumentsFor(ByVal Container As String, Optional ByVal Video As String = Nothing, Optional ByVal Audio As String = Nothing) As String
        ' Setting Text picks the list entry as a user would. A codec left as Nothing keeps
        ' whatever the format change selected, and SetArgumentString must run before
        ' ArgumentString is read.
        Format.cmbFormat.Text = Container
        If Video IsNot Nothing Then Format.cmbVideo_Codec.Text = Video
        If Audio IsNot Nothing Then Format.cmbAudio_Codec.Text = Audio
        Format.SetArgumentString()
        Return Format.ArgumentString
    End Function

    ''' <summary>
    ''' Opens Settings and picks each listed page in turn; gives each item with the page it showed.
    ''' </summary>
    Private Function PagesShown() As List(Of String)
        ' Each page is found by its pForm panel; a control in pPage that is missing from this map
        ' throws on lookup and fails the test.
        Dim Names As New Dictionary(Of Control, String) From {
            {Format.pForm, "Format"}, {MyProject.Forms.frmVideo.pForm, "Video"},
            {MyProject.Forms.frmAudio.pForm, "Audio"}, {MyProject.Forms.frmAdvancedOptions.pForm, "Advanced"},
            {MyProject.Forms.frmTime.pForm, "Time"}, {MyProject.Forms.frmSettingsArgs.pForm, "Arguments"}}
        Dim Shown As New List(Of String)
        ' Settings opens modally, so the walk through its pages runs as the only Reply. Clicking
        ' OK closes the dialog, and any second window would fail as unexpected.
        Answer(Sub() Main.Settings(), Sub(F)
                                          Dim Dialog As frmSettings = CType(F, frmSettings)
                                          For Each Item As String In Dialog.lstNav.Items
                                              ' Each item is selected in turn and the visible
                                              ' pages are read straight after, so each entry
                                              ' records what that selection showed.
                                              Dialog.lstNav.SelectedItem = Item
                                              Dim Visible As New List(Of String)
                                              For Each Page As Control In Dialog.pPage.Controls
                                                  If Page.Visible Then Visible.Add(Names(Page))
                                              Next
                                              ' The list items carry padding, which Trim drops.
                                              Shown.Add(Trim(Item) & "=" & String.Join("+", Visible))
                                          Next
                                          Dialog.cmdOK.PerformClick()
                                      End Sub)
        Return Shown
    End Function

    <Fact>
    Public Sub SettingsListsThePagesTheFormatAllowsAndShowsEachAlone()
        OnUI(Sub()
                 Format.cmbFormat.Text = "Audio Video Interleave ( AVI )"
                 ' AVI shows all four pages, MP3 drops Video and Advanced, and DVD keeps only
                 ' Video; each item shows exactly one page.
                 Assert.Equal(New String() {"Format and codecs=Format", "Video options=Video", "Audio options=Audio", "Advanced=Advanced"}, PagesShown())
                 Format.cmbFormat.Text = "MPEG Layer 3 Audio ( MP3 )"
                 Assert.Equal(New String() {"Format and codecs=Format", "Audio options=Audio"}, PagesShown())
                 Format.cmbFormat.Text = "DVD Format"
                 Assert.Equal(New String() {"Format and codecs=Format", "Video options=Video"}, PagesShown())
             End Sub)
    End Sub

    <Fact>
    Public Sub TheChosenFormatAndCodecsMakeTheConvertArguments()
        OnUI(Sub()
                 ' Arguments come in a fixed order: container, video codec, qscale and rate, audio
                 ' codec, bitrate and channels, -y, then the advanced options. Their default is
                 ' the -me_method umh -mbd rd that getMoreOptions gives.
                 Assert.Equal(" -f avi -vcodec libxvid -qscale 4 -r pal -acodec libmp3lame -ab 128k -ac 2 -y -me_method umh -mbd rd", ArgumentsFor("Audio Video Interleave ( AVI )", "XVID", "MP3 ( LAME )"))
                 Assert.Equal(" -f matroska -vcodec mpeg4 -qscale 4 -r pal -acodec ac3 -ab 128k -ac 2 -y -me_method umh -mbd rd", ArgumentsFor("Matroska ( MKV )", "MPEG-4", "AC3"))
                 ' A DVD target sends its preset in place of the codec and stream options.
                 Assert.Equal(" -target pal-dvd -y -me_method umh -mbd rd", ArgumentsFor("DVD Format"))
             End Sub)
    End Sub

    <Fact>
    Public Sub TheVideoAndAudioPagesChangeTheConvertArguments()
        OnUI(Sub()
                 ArgumentsFor("Audio Video Interleave ( AVI )", "MPEG-4", "MP3 ( LAME )")
                 Dim Video As frmVideo = MyProject.Forms.frmVideo
                 Dim Audio As frmAudio = MyProject.Forms.frmAudio
                 Try
                     Video.optVideo_Resolution_Change.Checked = True
                     Video.cmbVideo_Resolution.Text = "352x288"
                     Video.optVideo_Framerate_Other.Checked = True
                     Video.cmbVideo_Framerate.Text = "15"
                     Video.optVideo_Aspect_Widescreen.Checked = True
                     Video.trbVideo_QScale.Value = 10
                     ' A TrackBar raises Scroll only when the user moves it, not when Value is set
                     ' in code, so OnScroll is raised by reflection for each slider change to take
                     ' effect.
                     Raise(Video.trbVideo_QScale, "OnScroll", EventArgs.Empty)
                     Audio.trbAudio_Bitrate.Value = 11
                     Raise(Audio.trbAudio_Bitrate, "OnScroll", EventArgs.Empty)
                     Audio.optAudio_SamplingRate_Change.Checked = True
                     Audio.cmbAudio_SamplingRate.Text = "22050"
                     Audio.optAudio_Channels_Mono.Checked = True
                     Audio.chkAudio_Volume.Checked = True
                     Audio.trbAudio_Volume.Value = 20
                     ' Volume step 20 gives -vol 512, twice the 256 of step 10. Bitrate step 11
                     ' gives 192k, and the quality slider's 10 becomes -qscale 10.
                     Raise(Audio.trbAudio_Volume, "OnScroll", EventArgs.Empty)
                     Format.SetArgumentString()
                     ' The changed options land in order: -s after -qscale, then -r and -aspect;
                     ' -ar and -vol follow the audio channels.
                     Assert.Equal(" -f avi -vcodec mpeg4 -qscale 10 -s 352x288 -r 15 -aspect 16:9 -acodec libmp3lame -ab 192k -ac 1 -ar 22050 -vol 512 -y -me_method umh -mbd rd", Format.ArgumentString)
                 Finally
                     ' Finally puts the radio buttons, the volume tick and the format back, so
                     ' later tests start from the same pages.
                     Video.optVideo_Aspect_NoChange.Checked = True
                     Video.optVideo_Framerate_PAL.Checked = True
                     Video.optVideo_Resolution_NoChange.Checked = True
                     Audio.chkAudio_Volume.Checked = False
                     Format.cmbFormat.Text = "MPEG-4 ( MP4 )"
                 End Try
             End Sub)
    End Sub

    <Fact>
    Public Sub AdvancedPageAddsThreadsAndTheTickedCodecOptions()
        OnUI(Sub()
                 ArgumentsFor("Audio Video Interleave ( AVI )", "XVID", "MP3 ( LAME )")
                 Dim Advanced As frmAdvancedOptions = MyProject.Forms.frmAdvancedOptions
                 Dim Options As frmLAME_Advanced = MyProject.Forms.frmLAME_Advanced
                 Try
                     Advanced.cmbThreads.Text = "3"
                     Advanced.chkMultithreading.Checked = True
                     ' The button opens the codec options window modally; the Reply ticks
                     ' deinterlace there and closes the window.
                     Answer(Sub() Raise(Advanced.cmdAdvanced, "OnClick", EventArgs.Empty), Sub(F)
                                                                          Options.chkDeinterlace.Checked = True
                                                                          Options.cmdClose.PerformClick()
                                                                      End Sub)
                     Format.SetArgumentString()
                     ' -threads 3 comes before -y, and -deinterlace comes after it, ahead of the
                     ' other codec options.
                     Assert.Equal(" -f avi -vcodec libxvid -qscale 4 -r pal -acodec libmp3lame -ab 128k -ac 2 -threads 3 -y -deinterlace -me_method umh -mbd rd", Format.ArgumentString)
                     ' A restart makes the page anew, then brings back the saved count with the tick.
                     Advanced.chkMultithreading.Checked = False
                     MySettings.Default.Multithread = True
                     ' The Using block is empty, so only the constructor and Dispose of a fresh
                     ' page run.
                     Using Restarted As New frmAdvancedOptions
                     End Using
                     Assert.Equal(3, MySettings.Default.Threads)
                     Advanced.cmbThreads.Text = "2"
                     MySettings.Default.Threads = 3
                     ' setPreferences puts the saved count of 3 into the arguments, in place of
                     ' the 2 typed in the page.
                     MyProject.Forms.frmPreferences.setPreferences()
                     Format.SetArgumentString()
                     Assert.Contains(" -threads 3 ", Format.ArgumentString)
                     ' Text typed by hand that is no number saves no count but the tick.
                     Advanced.cmbThreads.Text = "many"
                     Advanced.chkMultithreading.Checked = False
                     Assert.False(MySettings.Default.Multithread)
                 Finally
                     ' Cleanup clears the page's tick, the saved setting and the deinterlace tick,
                     ' since these default forms outlive the test.
                     Advanced.chkMultithreading.Checked = False
                     MySettings.Default.Multithread = False
                     Options.chkDeinterlace.Checked = False
                 End Try
             End Sub)
    End Sub

    <Fact>
    Public Sub SettingsWithALockedProfileSendsTheUserToProfiles()
        OnUI(Sub()
                 Dim Profiles As frmProfiles = MyProject.Forms.frmProfiles
                 Profiles.Locked = True
                 Try
                     ' Two windows come in turn: a message box, answered with OK, then the
                     ' Profiles window, closed by its own OK button.
                     Dim Seen = Answer(Sub() Main.Settings(), OK, Sub(F) Profiles.cmdOK.PerformClick())
                     Assert.Contains("Unlock it before clicking Settings", Seen(0))
                     ' Profiles is not a message box, so MessageOf gives empty text after its
                     ' caption.
                     Assert.Equal("Profiles: ", Seen(1))
                 Finally
                     ' Unlocking in Finally means a failure leaves no locked profile behind for
                     ' later Settings tests.
                     Profiles.Unlock()
                 End Try
             End Sub)
    End Sub

    <Fact>
    Public Sub FormatsMapToFFmpegNamesAndTheirAllowedStreams()
        OnUI(Sub()
                 ' Raw video copies the stream and drops audio with -an; audio-only formats drop
                 ' video with -vn and hide the video group.
                 Assert.Equal(" -f rawvideo -vcodec copy -an -y", ArgumentsFor("Raw Video Format"))
                 Assert.Equal(" -f mp3 -vn -acodec libmp3lame -ab 128k -ac 2 -y", ArgumentsFor("MPEG Layer 3 Audio ( MP3 )"))
                 Assert.False(Format.grpVideo.Visible)
                 ' The names sent to ffmpeg differ from the list entries: WMV is sent as asf and
                 ' AAC as adts.
                 Assert.Equal(" -f asf -vcodec wmv2 -qscale 4 -r pal -acodec wmav2 -ab 128k -ac 2 -y -me_method umh -mbd rd", ArgumentsFor("Windows Media Format ( WMV )"))
                 Assert.Equal(" -f adts -vn -acodec libfaac -ab 128k -ac 2 -y", ArgumentsFor("Advanced Audio Coding ( AAC )"))
                 ' Raw PCM takes its container from the codec picked, and sends no bitrate.
                 Assert.Equal(" -f s16le -vn -acodec pcm_s16le -ac 2 -y", ArgumentsFor("PCM Audio ( PCM )"))
                 Assert.Equal(" -f u8 -vn -acodec pcm_u8 -ac 2 -y", ArgumentsFor("PCM Audio ( PCM )", Audio:="PCM_u8"))
                 ' A fixed target sends only its preset, named after the frame rate.
                 ArgumentsFor("Video CD Format")
                 MyProject.Forms.frmVideo.optVideo_Framerate_NTSC.Checked = True
                 Format.SetArgumentString()
                 Assert.Equal(" -target ntsc-vcd -y -me_method umh -mbd rd", Format.ArgumentString)
                 ' Only the format is reset here, back to MP4, the format the other tests also end
                 ' on.
                 Format.cmbFormat.Text = "MPEG-4 ( MP4 )"
             End Sub)
    End Sub

    <Fact>
    Public Sub VolumeAndBitrateSlidersShowTheirSteps()
        OnUI(Sub()
                 Dim Audio As frmAudio = MyProject.Forms.frmAudio
                 Audio.trbAudio_Volume.Value = 7
                 Raise(Audio.trbAudio_Volume, "OnScroll", EventArgs.Empty)
                 ' The volume text is 25.6 per step, rounded, so step 7 gives 179.2, shown as 179;
                 ' the percent is ten per step.
                 Assert.Equal("179 70%", Audio.txtAudio_Volume.Text & " " & Audio.txtAudio_Volume_Percent.Text)
                 Audio.trbAudio_Volume.Value = 10
                 Raise(Audio.trbAudio_Volume, "OnScroll", EventArgs.Empty)
                 Assert.Equal("256 100%", Audio.txtAudio_Volume.Text & " " & Audio.txtAudio_Volume_Percent.Text)

                 ' AMR narrowband starts its bitrate slider at 7.40 kbps and sends mono at 8000 Hz
                 ' in the arguments.
                 ArgumentsFor("Adaptive Multi-Rate Audio ( AMR )", Audio:="AMR Narrowband")
                 Assert.Equal("7.40 kbps", Audio.txtAudio_Bitrate.Text)
                 Audio.trbAudio_Bitrate.Value = 3
                 Raise(Audio.trbAudio_Bitrate, "OnScroll", EventArgs.Empty)
                 Format.SetArgumentString()
                 ' Bitrate step 3 gives 5.90k, keeping the two decimals that AMR rates are shown
                 ' with.
                 Assert.Equal(" -f amr -vn -acodec libamr_nb -ab 5.90k -ac 1 -ar 8000 -y", Format.ArgumentString)
                 ArgumentsFor("MPEG-4 ( MP4 )")
                 Audio.trbAudio_Bitrate.Value = 200
                 Raise(Audio.trbAudio_Bitrate, "OnScroll", EventArgs.Empty)
                 ' For MP4 the slider's value is the bitrate itself, so 200 shows as 200 kbps.
                 Assert.Equal("200 kbps", Audio.txtAudio_Bitrate.Text)
                 ' Going to AVI and back picks MP4 again, the format the other tests end on.
                 ArgumentsFor("Audio Video Interleave ( AVI )")
                 ArgumentsFor("MPEG-4 ( MP4 )")
             End Sub)
    End Sub

    <Fact>
    Public Sub TickedFlagsAreGroupedUnderFlagsAndFlags2()
        OnUI(Sub()
                 Dim Options As frmLAME_Advanced = MyProject.Forms.frmLAME_Advanced
                 Dim Ticked() As CheckBox = {Options.chkMV4, Options.chkQPEL, Options.chkMV0, Options.chkSLICE, Options.chkFAST, Options.chkLOCAL_HEADER}
                 Try
                     ' With only the default ticks in chkMe and chkMBD, the options are -me_method
                     ' umh -mbd rd.
                     Assert.Equal(" -me_method umh -mbd rd", Options.getMoreOptions())
                     For Each Box As CheckBox In Ticked
                         Box.Checked = True
                     Next
                     ' Ticked flags are joined with +, four under one -flags and two under one
                     ' -flags2.
                     Assert.Equal(" -me_method umh -mbd rd -flags +mv4+qpel+mv0+slice -flags2 +fast+local_header", Options.getMoreOptions())
                     Options.chkMe.Checked = False
                     Options.chkMBD.Checked = False
                     Options.chkFAST.Checked = False
                     Options.chkLOCAL_HEADER.Checked = False
                     ' With both -flags2 boxes off, -flags2 is left out entirely, and with chkMe
                     ' and chkMBD off their options go too.
                     Assert.Equal(" -flags +mv4+qpel+mv0+slice", Options.getMoreOptions())
                 Finally
                     For Each Box As CheckBox In Ticked
                         Box.Checked = False
                     Next
                     Options.chkMe.Checked = True
                     Options.chkMBD.Checked = True
                 End Try
             End Sub)
    End Sub
End Class
