''' <summary>
''' Turns the choices made on a conversion settings form into ffmpeg command-line options. Picking
''' an output format fills the codec and extension lists and decides which disable, copy and convert
''' options can be used. Picking a codec turns its display name into an encoder name and resets the
''' dependent controls on frmAudio and frmVideo. Format, Codec_Audio and Codec_Video are the shared
''' state: the selection handlers write them, and ShowNavOptions, the two defaults routines and
''' SetArgumentString read them. SetArgumentString then builds ArgumentString from that state and
''' from the controls on the other forms, using the get functions to turn control states into option
''' values.
''' </summary>
Public Class frmFormat
    ''' <summary>
    ''' Holds the bitrate text while getAudioBitrate strips its unit.
    ''' </summary>
    Dim s As String
    ''' <summary>
    ''' Container name that SetArgumentString writes after -f. SetFormat resets it on every format
    ''' or audio codec change. It also picks the branch in ShowNavOptions, ChangeCodecList and both
    ''' defaults routines.
    ''' </summary>
    Public Format As String = "mp4"
    ''' <summary>
    ''' Encoder name passed to -acodec. SetAudioCodec sets it from the audio codec combo, and it is
    ''' "" when the display name has no mapping.
    ''' </summary>
    Public Codec_Audio As String = "libfaac"
    ''' <summary>
    ''' Encoder name passed to -vcodec. SetVideoCodec sets it from the video codec combo, and it
    ''' also chooses the QScale range and whether threads are added.
    ''' </summary>
    Public Codec_Video As String = "libx264"
    ''' <summary>
    ''' Starting value used until SetArgumentString rebuilds it. Its -f, -vcodec and -acodec values
    ''' match the three defaults above.
    ''' </summary>
    Public ArgumentString As String = "-f mp4 -vcodec libx264 -vb 768k -qmin 2 -qmax 31 -r pal -acodec libfaac -ab 128k -ac 2 -y -me_method umh -mbd rd"

    ''' <summary>
    ''' Rebuilds the page list on frmSettings from the current Format, Codec_Video and convert
    ''' options. The list is cleared first, so each call gives a fresh list and entries never pile
    ''' up. " Format and codecs" always comes first.
    ''' </summary>
    Public Sub ShowNavOptions()
        frmSettings.lstNav.Items.Clear()
        frmSettings.lstNav.Items.Add(" Format and codecs")

        ' The video page is listed whenever video is converted, whatever the format.
        If optVideo_Convert.Checked Then frmSettings.lstNav.Items.Add(" Video options")

        If optAudio_Convert.Checked Then
            Select Case Format
                ' This empty case lists the fixed targets, whose audio settings are not offered.
                ' Every other format gets the audio page when audio is converted.
                Case "vcd", "svcd", "dvd", "dv"
                Case Else
                    frmSettings.lstNav.Items.Add(" Audio options")
            End Select
        End If

        If optVideo_Convert.Checked Then
            ' For the fixed targets and raw video the routine ends here. Because this is the last
            ' block, the only effect is that " Advanced" is left out.
            Select Case Format
                Case "vcd", "svcd", "dvd", "dv", "rawvideo"
                    Exit Sub
            End Select
            Select Case Codec_Video
                ' These codecs get no Advanced page. For example, Format "avi" with "libxvid" ends
                ' the list with " Advanced", but with "huffyuv" the list stops at the audio entry.
                Case "asv1", "asv2", "jpegls", "ffvhuff", "huffyuv", "ffv1"
                Case Else : frmSettings.lstNav.Items.Add(" Advanced")
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Turns the text in cmbFormat into a muxer name. Several entries share a name: the WMV, ASF
    ''' and WMA entries all give "asf"; both MPEG-4 entries give "mp4"; both Ogg entries give "ogg";
    ''' and RM and RA both give "rm".
    ''' </summary>
    Public Sub SetFormat()
        Format = ""
        Select Case cmbFormat.Text
            Case "3GPP ( 3GP )" : Format = "3gp"
            Case "3GPP2 ( 3G2 )" : Format = "3g2"
            Case "Audio Video Interleave ( AVI )" : Format = "avi"
            Case "MPEG-4 ( MP4 )" : Format = "mp4"
            Case "Quicktime ( MOV )" : Format = "mov"
            Case "MPEG-1 PS ( MPG )" : Format = "mpeg"
            Case "MPEG-2 TS ( MPG )" : Format = "mpegts"
            ' The MPEG-2 program stream entry uses the "vob" muxer, while the transport stream
            ' entry above uses "mpegts".
            Case "MPEG-2 PS ( MPG )" : Format = "vob"
            Case "Flash Video ( FLV )" : Format = "flv"
            Case "Shockwave Flash ( SWF )" : Format = "swf"
            Case "Advanced Systems Format ( ASF )" : Format = "asf"
            Case "Windows Media Format ( WMV )" : Format = "asf"
            Case "Matroska ( MKV )" : Format = "matroska"
            Case "Ogg Format ( OGG )" : Format = "ogg"
            Case "Real Media Format ( RM )" : Format = "rm"
            Case "Digital Video Format ( DV )" : Format = "dv"
            Case "Video CD Format" : Format = "vcd"
            Case "Super Video CD Format" : Format = "svcd"
            Case "DVD Format" : Format = "dvd"
            Case "Raw Video Format" : Format = "rawvideo"
            Case "Dolby Digital Audio ( AC3 )" : Format = "ac3"
            Case "MPEG Layer 2 Audio ( MP2 )" : Format = "mp2"
            Case "MPEG Layer 3 Audio ( MP3 )" : Format = "mp3"
            Case "MPEG-4 Audio ( MP4 )" : Format = "mp4"
            ' Plain AAC output uses the "adts" muxer, so the AAC stream is written without an MP4
            ' wrapper.
            Case "Advanced Audio Coding ( AAC )" : Format = "adts"
            Case "Audio Interchange File Format ( AIFF )" : Format = "aiff"
            Case "Free Lossless Audio Codec Format ( FLAC )" : Format = "flac"
            Case "Ogg Vorbis Audio ( OGG )" : Format = "ogg"
            Case "Real Media Audio ( RA )" : Format = "rm"
            Case "Windows Media Audio ( WMA )" : Format = "asf"
            Case "Waveform Audio ( WAV )" : Format = "wav"
            Case "Adaptive Multi-Rate Audio ( AMR )" : Format = "amr"
            ' For raw PCM the container name comes from the audio codec, so picking a codec calls
            ' this again. If Codec_Audio holds none of the six PCM names, Format stays as the empty
            ' string set above.
            Case "PCM Audio ( PCM )"
                Select Case Codec_Audio
                    Case "pcm_s16le" : Format = "s16le"
                    Case "pcm_s16be" : Format = "s16be"
                    Case "pcm_s8" : Format = "s8"
                    Case "pcm_u8" : Format = "u8"
                    Case "pcm_u16le" : Format = "u16le"
                    Case "pcm_u16be" : Format = "u16be"
                End Select
            ' Text that matches no entry, including an empty combo, falls back to "avi".
            Case Else : Format = "avi"
        End Select

    End Sub

    ''' <summary>
    ''' Resets the codec and extension combos and the stream option buttons, then fills them for the
    ''' chosen format and picks a default in each list. Setting the codec combo text fires their
    ''' selection handlers, which update Codec_Video, Codec_Audio and the other forms. The caller
    ''' must set Format before this runs.
    ''' </summary>
    Public Sub ChangeCodecList()

        Dim tmp_Video_All As String
        Dim tmp_Audio_All As String
        Dim tmp_Audio_Wmv As String
        Dim tmp_Video_Mkv As String
        Dim tmp_Audio_Mkv As String
        Dim tmp_Ext_RawVideo As String

        ' All three lists are emptied first, so entries from the previous format never carry over
        ' into the next one.
        cmbVideo_Codec.Items.Clear()
        cmbVideo_Codec.Text = ""
        cmbAudio_Codec.Items.Clear()
        cmbAudio_Codec.Text = ""
        cmbExtension.Items.Clear()
        cmbExtension.Text = ""

        ' These lines undo whatever the previous format's branch changed, so every branch starts
        ' with both groups shown, all options enabled and convert checked. Checking convert also
        ' fires the CheckedChanged handlers below, which re-enable the codec combos.
        grpAudio.Show() : grpVideo.Show()
        optAudio_Disable.Enabled = True : optAudio_Copy.Enabled = True : optAudio_Convert.Enabled = True
        optVideo_Disable.Enabled = True : optVideo_Copy.Enabled = True : optVideo_Convert.Enabled = True
        ' These are set before the branch below because the audio-only and raw video branches then
        ' change them again, through the button group's mutual exclusion.
        optAudio_Convert.Checked = True : optVideo_Convert.Checked = True

        Select Case cmbFormat.Text
            Case "3GPP ( 3GP )"
                cmbVideo_Codec.Items.Add("H263")
                cmbVideo_Codec.Items.Add("H264")
                cmbVideo_Codec.Items.Add("MPEG-4")
                cmbVideo_Codec.Text = "H263"

                cmbAudio_Codec.Items.Add("AAC ( FAAC )")
                cmbAudio_Codec.Items.Add("AMR Narrowband")
                cmbAudio_Codec.Items.Add("AMR Wideband")
                cmbAudio_Codec.Text = "AAC ( FAAC )"

                cmbExtension.Items.Add("3gp")
                cmbExtension.Text = "3gp"

            Case "3GPP2 ( 3G2 )"
                cmbVideo_Codec.Items.Add("H263")
                cmbVideo_Codec.Items.Add("H264")
                cmbVideo_Codec.Items.Add("MPEG-4")
                cmbVideo_Codec.Text = "H263"

                cmbAudio_Codec.Items.Add("AAC ( FAAC )")
                cmbAudio_Codec.Items.Add("AMR Narrowband")
                cmbAudio_Codec.Items.Add("AMR Wideband")
                cmbAudio_Codec.Text = "AAC ( FAAC )"

                cmbExtension.Items.Add("3g2")
                cmbExtension.Text = "3g2"

            Case "Audio Video Interleave ( AVI )"
                ' AVI copies every entry of the master lists cmbVideoAll and cmbAudioAll. Matroska
                ' does the same further down.
                For Each tmp_Video_All In cmbVideoAll.Items
                    cmbVideo_Codec.Items.Add(tmp_Video_All)
                Next

                For Each tmp_Audio_All In cmbAudioAll.Items
                    cmbAudio_Codec.Items.Add(tmp_Audio_All)
                Next

                ' These defaults, XVID and MP3 ( LAME ), are picked from the copied lists by their
                ' text.
                cmbVideo_Codec.Text = "XVID"
                cmbAudio_Codec.Text = "MP3 ( LAME )"

                cmbExtension.Items.Add("avi")
                cmbExtension.Text = "avi"

            Case "MPEG-4 ( MP4 )"
                cmbVideo_Codec.Items.Add("H264")
                cmbVideo_Codec.Items.Add("MPEG-4")
                cmbVideo_Codec.Items.Add("MSMPEG-4")
                cmbVideo_Codec.Items.Add("MSMPEG-4 V1")
                cmbVideo_Codec.Items.Add("MSMPEG-4 V2")
                cmbVideo_Codec.Items.Add("XVID")
                cmbVideo_Codec.Text = "H264"

                cmbAudio_Codec.Items.Add("MP3 ( LAME )")
                cmbAudio_Codec.Items.Add("AAC ( FAAC )")
                cmbAudio_Codec.Text = "AAC ( FAAC )"

                cmbExtension.Items.Add("mp4")
                cmbExtension.Text = "mp4"

            Case "Quicktime ( MOV )"
                cmbVideo_Codec.Items.Add("H264")
                cmbVideo_Codec.Items.Add("MPEG-4")
                cmbVideo_Codec.Items.Add("MSMPEG-4")
                cmbVideo_Codec.Items.Add("MSMPEG-4 V1")
                cmbVideo_Codec.Items.Add("MSMPEG-4 V2")
                cmbVideo_Codec.Items.Add("XVID")
                cmbVideo_Codec.Items.Add("Sorenson 1")
                cmbVideo_Codec.Text = "H264"

                cmbAudio_Codec.Items.Add("MP3 ( LAME )")
                cmbAudio_Codec.Items.Add("AAC ( FAAC )")
                cmbAudio_Codec.Text = "AAC ( FAAC )"

                cmbExtension.Items.Add("mov")
                cmbExtension.Text = "mov"

            Case "MPEG-1 PS ( MPG )"
                cmbVideo_Codec.Items.Add("MPEG-1")
                cmbVideo_Codec.Items.Add("MPEG-2")
                cmbVideo_Codec.Text = "MPEG-1"

                cmbAudio_Codec.Items.Add("MP2")
                cmbAudio_Codec.Items.Add("MP3 ( LAME )")
                cmbAudio_Codec.Text = "MP2"

                cmbExtension.Items.Add("mpg")
                cmbExtension.Text = "mpg"

            Case "MPEG-2 TS ( MPG )"
                cmbVideo_Codec.Items.Add("MPEG-1")
                cmbVideo_Codec.Items.Add("MPEG-2")
                cmbVideo_Codec.Text = "MPEG-2"

                cmbAudio_Codec.Items.Add("MP2")
                cmbAudio_Codec.Items.Add("MP3 ( LAME )")
                cmbAudio_Codec.Text = "MP3 ( LAME )"

                cmbExtension.Items.Add("mpg")
                cmbExtension.Text = "mpg"

            Case "MPEG-2 PS ( MPG )"
                cmbVideo_Codec.Items.Add("MPEG-1")
                cmbVideo_Codec.Items.Add("MPEG-2")
                cmbVideo_Codec.Text = "MPEG-2"

                cmbAudio_Codec.Items.Add("MP2")
                cmbAudio_Codec.Items.Add("MP3 ( LAME )")
                cmbAudio_Codec.Text = "MP3 ( LAME )"

                cmbExtension.Items.Add("mpg")
                cmbExtension.Text = "mpg"

            Case "Flash Video ( FLV )"
                cmbVideo_Codec.Items.Add("FLV ( Flash Video )")
                cmbAudio_Codec.Items.Add("MP3 ( LAME )")
                cmbVideo_Codec.Text = "FLV ( Flash Video )"
                cmbAudio_Codec.Text = "MP3 ( LAME )"

                cmbExtension.Items.Add("flv")
                cmbExtension.Text = "flv"

            Case "Shockwave Flash ( SWF )"
                cmbVideo_Codec.Items.Add("FLV ( Flash Video )")
                cmbAudio_Codec.Items.Add("MP3 ( LAME )")
                cmbVideo_Codec.Text = "FLV ( Flash Video )"
                cmbAudio_Codec.Text = "MP3 ( LAME )"

                cmbExtension.Items.Add("swf")
                cmbExtension.Text = "swf"

            ' WMV offers both asf and wmv extensions and defaults to wmv. ASF below offers the
            ' same pair but defaults to asf.
            Case "Windows Media Format ( WMV )"
                cmbVideo_Codec.Items.Add("WMV 7 ( WMV1 )")
                cmbVideo_Codec.Items.Add("WMV 8 ( WMV2 )")
                cmbVideo_Codec.Text = "WMV 8 ( WMV2 )"

                cmbAudio_Codec.Items.Add("WMA 7 ( WMAV1 )")
                cmbAudio_Codec.Items.Add("WMA 8 ( WMAV2 )")
                cmbAudio_Codec.Text = "WMA 8 ( WMAV2 )"

                cmbExtension.Items.Add("asf")
                cmbExtension.Items.Add("wmv")
                cmbExtension.Text = "wmv"

            Case "Advanced Systems Format ( ASF )"
                cmbVideo_Codec.Items.Add("MPEG-1")
                cmbVideo_Codec.Items.Add("MPEG-2")
                cmbVideo_Codec.Items.Add("MPEG-4")
                cmbVideo_Codec.Items.Add("XVID")
                cmbVideo_Codec.Items.Add("H264")
                cmbVideo_Codec.Items.Add("MSMPEG-4")
                cmbVideo_Codec.Items.Add("MSMPEG-4 V1")
                cmbVideo_Codec.Items.Add("MSMPEG-4 V2")
                cmbVideo_Codec.Items.Add("H261")
                cmbVideo_Codec.Items.Add("H263")
                cmbVideo_Codec.Items.Add("H263+")
                cmbVideo_Codec.Items.Add("WMV 7 ( WMV1 )")
                cmbVideo_Codec.Items.Add("WMV 8 ( WMV2 )")
                cmbVideo_Codec.Items.Add("ASV1 ( Asus Video 1 )")
                cmbVideo_Codec.Items.Add("ASV2 ( Asus Video 2 )")
                cmbVideo_Codec.Items.Add("FLV ( Flash Video )")
                cmbVideo_Codec.Items.Add("JPEGLS")
                cmbVideo_Codec.Items.Add("MJPEG")
                cmbVideo_Codec.Items.Add("Sorenson 1")
                cmbVideo_Codec.Items.Add("HuffYUV")
                cmbVideo_Codec.Items.Add("FFHuff")
                cmbVideo_Codec.Items.Add("FFV1")
                cmbVideo_Codec.Text = "XVID"

                ' ASF writes out its video list by hand but takes every audio codec from
                ' cmbAudioAll.
                For Each tmp_Audio_Wmv In cmbAudioAll.Items
                    cmbAudio_Codec.Items.Add(tmp_Audio_Wmv)
                Next

                cmbAudio_Codec.Text = "MP3 ( LAME )"

                cmbExtension.Items.Add("asf")
                cmbExtension.Items.Add("wmv")
                cmbExtension.Text = "asf"

            Case "Matroska ( MKV )"

                For Each tmp_Video_Mkv In cmbVideoAll.Items
                    cmbVideo_Codec.Items.Add(tmp_Video_Mkv)
                Next

                cmbVideo_Codec.Text = "XVID"

                For Each tmp_Audio_Mkv In cmbAudioAll.Items
                    cmbAudio_Codec.Items.Add(tmp_Audio_Mkv)
                Next

                cmbAudio_Codec.Text = "MP3 ( LAME )"

                cmbExtension.Items.Add("mkv")
                cmbExtension.Text = "mkv"

            Case "Ogg Format ( OGG )"
                cmbVideo_Codec.Items.Add("Theora")
                cmbVideo_Codec.Text = "Theora"
                cmbAudio_Codec.Items.Add("OGG Vorbis")
                cmbAudio_Codec.Text = "OGG Vorbis"

                cmbExtension.Items.Add("ogg")
                cmbExtension.Text = "ogg"

            Case "Real Media Format ( RM )"
                cmbVideo_Codec.Items.Add("RV10 ( Real Video 1.0 )")
                cmbVideo_Codec.Items.Add("RV20 ( Real Video 2.0 )")
                cmbVideo_Codec.Text = "RV20 ( Real Video 2.0 )"
                cmbAudio_Codec.Items.Add("AC3")
                cmbAudio_Codec.Text = "AC3"

                cmbExtension.Items.Add("rm")
                cmbExtension.Text = "rm"

            ' The fixed targets (DV, VCD, SVCD, DVD) disable the Disable and Copy options, so
            ' converting is the only choice. Each offers exactly one video codec and one audio
            ' codec.
            Case "Digital Video Format ( DV )"
                optAudio_Disable.Enabled = False
                optAudio_Copy.Enabled = False
                optVideo_Disable.Enabled = False
                optVideo_Copy.Enabled = False
                cmbVideo_Codec.Items.Add("DV Video")
                cmbVideo_Codec.Text = "DV Video"

                cmbAudio_Codec.Items.Add("PCM_s16le")
                cmbAudio_Codec.Text = "PCM_s16le"

                cmbExtension.Items.Add("dv")
                cmbExtension.Text = "dv"

            Case "Video CD Format"
                optAudio_Disable.Enabled = False
                optAudio_Copy.Enabled = False
                optVideo_Disable.Enabled = False
                optVideo_Copy.Enabled = False

                cmbVideo_Codec.Items.Add("MPEG-1")
                cmbVideo_Codec.Text = "MPEG-1"
                cmbAudio_Codec.Items.Add("MP2")
                cmbAudio_Codec.Text = "MP2"

                ' VCD offers both dat and mpg extensions and picks mpg.
                cmbExtension.Items.Add("dat")
                cmbExtension.Items.Add("mpg")
                cmbExtension.Text = "mpg"

            Case "Super Video CD Format"
                optAudio_Disable.Enabled = False
                optAudio_Copy.Enabled = False
                optVideo_Disable.Enabled = False
                optVideo_Copy.Enabled = False

                cmbVideo_Codec.Items.Add("MPEG-2")
                cmbVideo_Codec.Text = "MPEG-2"
                cmbAudio_Codec.Items.Add("MP2")
                cmbAudio_Codec.Text = "MP2"

                cmbExtension.Items.Add("mpg")
                cmbExtension.Text = "mpg"

            Case "DVD Format"
                optAudio_Disable.Enabled = False
                optAudio_Copy.Enabled = False
                optVideo_Disable.Enabled = False
                optVideo_Copy.Enabled = False
                cmbVideo_Codec.Items.Add("MPEG-2")
                cmbVideo_Codec.Text = "MPEG-2"
                cmbAudio_Codec.Items.Add("AC3")
                cmbAudio_Codec.Text = "AC3"

                cmbExtension.Items.Add("vob")
                cmbExtension.Items.Add("mpg")
                cmbExtension.Text = "mpg"

            ' For raw video, audio is switched off and video is copied, so no codecs are listed
            ' and both codec combos stay empty. Convert is disabled only after the other button is
            ' checked, so the checked state has already moved away from it.
            Case "Raw Video Format"
                optAudio_Disable.Checked = True
                optAudio_Copy.Enabled = False
                optAudio_Convert.Enabled = False
                optVideo_Disable.Enabled = False
                optVideo_Copy.Checked = True
                optVideo_Convert.Enabled = False

                For Each tmp_Ext_RawVideo In cmbExtVideoAll.Items
                    cmbExtension.Items.Add(tmp_Ext_RawVideo)
                Next

                ' The extension is left blank and given focus, so the user has to pick one of the
                ' cmbExtVideoAll entries.
                cmbExtension.Text = ""
                cmbExtension.Focus()

            ' The audio-only formats below all follow this pattern. Checking video Disable clears
            ' video convert, and its handler then disables the video codec combo. The video group
            ' is hidden, and converting is the only audio choice.
            Case "Dolby Digital Audio ( AC3 )"
                optVideo_Disable.Checked = True
                grpVideo.Hide()
                optAudio_Disable.Enabled = False
                optAudio_Copy.Enabled = False

                cmbAudio_Codec.Items.Add("AC3")
                cmbAudio_Codec.Text = "AC3"

                cmbExtension.Items.Add("ac3")
                cmbExtension.Text = "ac3"

            Case "MPEG Layer 2 Audio ( MP2 )"
                optVideo_Disable.Checked = True
                grpVideo.Hide()
                optAudio_Disable.Enabled = False
                optAudio_Copy.Enabled = False

                cmbAudio_Codec.Items.Add("MP2")
                cmbAudio_Codec.Text = "MP2"

                cmbExtension.Items.Add("mp2")
                cmbExtension.Text = "mp2"

            Case "MPEG Layer 3 Audio ( MP3 )"
                optVideo_Disable.Checked = True
                grpVideo.Hide()
                optAudio_Disable.Enabled = False
                optAudio_Copy.Enabled = False

                cmbAudio_Codec.Items.Add("MP3 ( LAME )")
                cmbAudio_Codec.Text = "MP3 ( LAME )"

                cmbExtension.Items.Add("mp3")
                cmbExtension.Text = "mp3"

            Case "MPEG-4 Audio ( MP4 )"
                optVideo_Disable.Checked = True
                grpVideo.Hide()
                optAudio_Disable.Enabled = False
                optAudio_Copy.Enabled = False

                cmbAudio_Codec.Items.Add("AAC ( FAAC )")
                cmbAudio_Codec.Text = "AAC ( FAAC )"

                cmbExtension.Items.Add("mp4")
                cmbExtension.Text = "mp4"

            Case "Advanced Audio Coding ( AAC )"
                optVideo_Disable.Checked = True
                grpVideo.Hide()
                optAudio_Disable.Enabled = False
                optAudio_Copy.Enabled = False

                cmbAudio_Codec.Items.Add("AAC ( FAAC )")
                cmbAudio_Codec.Text = "AAC ( FAAC )"

                cmbExtension.Items.Add("aac")
                cmbExtension.Text = "aac"

            Case "Audio Interchange File Format ( AIFF )"
                optVideo_Disable.Checked = True
                grpVideo.Hide()
                optAudio_Disable.Enabled = False
                optAudio_Copy.Enabled = False

                ' AIFF lists big-endian 16-bit PCM. WAV below defaults to little-endian.
                cmbAudio_Codec.Items.Add("PCM_s16be")
                cmbAudio_Codec.Text = "PCM_s16be"

                cmbExtension.Items.Add("aiff")
                cmbExtension.Items.Add("aif")
                cmbExtension.Text = "aiff"

            Case "Free Lossless Audio Codec Format ( FLAC )"
                optVideo_Disable.Checked = True
                grpVideo.Hide()
                optAudio_Disable.Enabled = False
                optAudio_Copy.Enabled = False

                cmbAudio_Codec.Items.Add("FLAC")
                cmbAudio_Codec.Text = "FLAC"

                cmbExtension.Items.Add("flac")
                cmbExtension.Text = "flac"

            Case "Ogg Vorbis Audio ( OGG )"
                optVideo_Disable.Checked = True
                grpVideo.Hide()
                optAudio_Disable.Enabled = False
                optAudio_Copy.Enabled = False

                cmbAudio_Codec.Items.Add("OGG Vorbis")
                cmbAudio_Codec.Text = "OGG Vorbis"

                cmbExtension.Items.Add("ogg")
                cmbExtension.Text = "ogg"

            Case "Real Media Audio ( RA )"
                optVideo_Disable.Checked = True
                grpVideo.Hide()
                optAudio_Disable.Enabled = False
                optAudio_Copy.Enabled = False

                cmbAudio_Codec.Items.Add("AC3")
                cmbAudio_Codec.Text = "AC3"

                cmbExtension.Items.Add("ra")
                cmbExtension.Items.Add("ram")
                cmbExtension.Text = "ra"

            Case "Windows Media Audio ( WMA )"
                optVideo_Disable.Checked = True
                grpVideo.Hide()
                optAudio_Disable.Enabled = False
                optAudio_Copy.Enabled = False

                cmbAudio_Codec.Items.Add("WMA 7 ( WMAV1 )")
                cmbAudio_Codec.Items.Add("WMA 8 ( WMAV2 )")
                cmbAudio_Codec.Text = "WMA 8 ( WMAV2 )"

                cmbExtension.Items.Add("wma")
                cmbExtension.Items.Add("asf")
                cmbExtension.Text = "wma"

            Case "Waveform Audio ( WAV )"
                optVideo_Disable.Checked = True
                grpVideo.Hide()
                optAudio_Disable.Enabled = False
                optAudio_Copy.Enabled = False

                cmbAudio_Codec.Items.Add("PCM_s16le")
                cmbAudio_Codec.Items.Add("PCM_u8")
                cmbAudio_Codec.Text = "PCM_s16le"

                cmbExtension.Items.Add("wav")
                cmbExtension.Text = "wav"


            ' AMR offers narrowband and wideband, with wideband as the default. The anb and awb
            ' extensions sit next to the generic amr.
            Case "Adaptive Multi-Rate Audio ( AMR )"
                optVideo_Disable.Checked = True
                grpVideo.Hide()
                optAudio_Disable.Enabled = False
                optAudio_Copy.Enabled = False
                cmbAudio_Codec.Items.Add("AMR Narrowband")
                cmbAudio_Codec.Items.Add("AMR Wideband")
                cmbAudio_Codec.Text = "AMR Wideband"

                cmbExtension.Items.Add("amr")
                cmbExtension.Items.Add("anb")
                cmbExtension.Items.Add("awb")
                cmbExtension.Text = "amr"


            ' PCM is the one format whose muxer depends on the codec. Picking the default
            ' PCM_s16le fires the audio codec handler, which sets Codec_Audio to "pcm_s16le" and
            ' then calls SetFormat, which gives "s16le".
            Case "PCM Audio ( PCM )"
                optVideo_Disable.Checked = True
                grpVideo.Hide()
                optAudio_Disable.Enabled = False
                optAudio_Copy.Enabled = False

                cmbAudio_Codec.Items.Add("PCM_s16le")
                cmbAudio_Codec.Items.Add("PCM_s16be")
                cmbAudio_Codec.Items.Add("PCM_s8")
                cmbAudio_Codec.Items.Add("PCM_u8")
                cmbAudio_Codec.Items.Add("PCM_u16le")
                cmbAudio_Codec.Items.Add("PCM_u16be")
                cmbAudio_Codec.Text = "PCM_s16le"

                cmbExtension.Items.Add("pcm")
                cmbExtension.Text = "pcm"
        End Select


        ' QScale starts disabled. It is enabled only when video is converted, the format is not a
        ' fixed target and the codec is not one of those listed; the Exit Sub leaves it disabled.
        ' Codec_Video here already holds the default set in the branch above, through the
        ' SelectedIndexChanged handler.
        frmVideo.grpVideo_QScale.Enabled = False
        If optVideo_Convert.Checked Then
            Select Case Format
                Case "vcd", "svcd", "dvd", "dv", "rawvideo"
                    Exit Sub
            End Select
            ' For example, with MPEG-4 ( MP4 ) the default H264 has become "libx264", so QScale is
            ' enabled. With ASF the default XVID gives "libxvid", which is enabled too.
            Select Case Codec_Video
                Case "asv1", "asv2", "jpegls", "ffvhuff", "huffyuv", "ffv1"
                Case Else : frmVideo.grpVideo_QScale.Enabled = True
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Turns the audio codec display text into an encoder name. Unlike SetVideoCodec, text that
    ''' matches no entry leaves Codec_Audio as "". That includes any cmbAudioAll entry not listed
    ''' here, and SetArgumentString then leaves out -acodec.
    ''' </summary>
    Public Sub SetAudioCodec()
        Codec_Audio = ""
        Select Case cmbAudio_Codec.Text
            Case "MP2" : Codec_Audio = "mp2"
            Case "MP3 ( LAME )" : Codec_Audio = "libmp3lame"
            Case "AAC ( FAAC )" : Codec_Audio = "libfaac"
            Case "FLAC" : Codec_Audio = "flac"
            ' "aiff" is produced here, but SetArgumentString never passes it as -acodec.
            Case "AIFF" : Codec_Audio = "aiff"
            Case "OGG Vorbis" : Codec_Audio = "libvorbis"
            Case "AC3" : Codec_Audio = "ac3"
            Case "WMA 7 ( WMAV1 )" : Codec_Audio = "wmav1"
            Case "WMA 8 ( WMAV2 )" : Codec_Audio = "wmav2"
            Case "PCM_s16le" : Codec_Audio = "pcm_s16le"
            Case "PCM_s16be" : Codec_Audio = "pcm_s16be"
            Case "PCM_s8" : Codec_Audio = "pcm_s8"
            Case "PCM_u8" : Codec_Audio = "pcm_u8"
            Case "PCM_u16le" : Codec_Audio = "pcm_u16le"
            Case "PCM_u16be" : Codec_Audio = "pcm_u16be"
            Case "AMR Narrowband" : Codec_Audio = "libamr_nb"
            Case "AMR Wideband" : Codec_Audio = "libamr_wb"
         End Select
    End Sub

    ''' <summary>
    ''' Resets the audio controls on frmAudio, then limits the sampling rate choices by Format and
    ''' Codec_Audio, and finally sets the bitrate slider for the codec. The audio codec handler
    ''' calls SetAudioCodec and SetFormat first, so both values are current when this runs.
    ''' </summary>
    Public Sub SetAudioCodecDefaults()
        Dim tmp_Frequency As String
        Dim tmp_Frequency_PCM As String

        ' These lines restore the enabled and checked states that the AMR and Flash branches below
        ' switch off. The rate list is also emptied, so each call starts from the same state.
        frmAudio.optAudio_SamplingRate_NoChange.Enabled = True
        frmAudio.optAudio_SamplingRate_Change.Enabled = True
        frmAudio.cmbAudio_SamplingRate.Items.Clear()
        frmAudio.cmbAudio_SamplingRate.Text = ""

        frmAudio.optAudio_Channels_Mono.Enabled = True
        frmAudio.optAudio_Channels_Stereo.Enabled = True
        frmAudio.grpAudioBitrate.Enabled = True
        frmAudio.optAudio_SamplingRate_NoChange.Checked = True
        frmAudio.optAudio_Channels_Stereo.Checked = True

        ' Rates are offered only when audio is converted. With Disable or Copy the list stays
        ' empty and NoChange stays checked.
        If optAudio_Convert.Checked = True Then
            Select Case Format
                ' The fixed targets keep an empty rate list. SetArgumentString builds no -ar for
                ' them, because their settings come from the -target preset.
                Case "dv"
                Case "dvd", "vcd", "svcd"
                ' Flash output has to change the rate to one of three choices, with 44100 picked.
                ' NoChange is disabled so it can't be selected.
                Case "swf", "flv"
                    frmAudio.optAudio_SamplingRate_NoChange.Enabled = False
                    frmAudio.optAudio_SamplingRate_Change.Checked = True
                    frmAudio.cmbAudio_SamplingRate.Items.Add("44100")
                    frmAudio.cmbAudio_SamplingRate.Items.Add("22050")
                    frmAudio.cmbAudio_SamplingRate.Items.Add("11025")
                    frmAudio.cmbAudio_SamplingRate.Text = "44100"

                Case Else
                    Select Case Codec_Audio
                        ' PCM and FLAC take the full cmbFrequencyAll list, as the general case
                        ' does, with 48000 selected by its text.
                        Case "pcm_s16le", "pcm_s16be", "pcm_s8", "pcm_u8", "pcm_u16le", "pcm_u16be", "flac"
                            For Each tmp_Frequency_PCM In cmbFrequencyAll.Items
                                frmAudio.cmbAudio_SamplingRate.Items.Add(tmp_Frequency_PCM)
                            Next
                            frmAudio.cmbAudio_SamplingRate.Text = "48000"

                        ' AMR narrowband is fixed at 8000 Hz mono. Wideband below is fixed at
                        ' 16000 Hz mono, and stereo is disabled for both.
                        Case "libamr_nb"
                            frmAudio.optAudio_SamplingRate_NoChange.Enabled = False
                            frmAudio.optAudio_SamplingRate_Change.Checked = True
                            frmAudio.cmbAudio_SamplingRate.Items.Add("8000")
                            frmAudio.cmbAudio_SamplingRate.Text = "8000"
                            frmAudio.optAudio_Channels_Mono.Checked = True
                            frmAudio.optAudio_Channels_Stereo.Enabled = False
                        Case "libamr_wb"
                            frmAudio.optAudio_SamplingRate_NoChange.Enabled = False
                            frmAudio.optAudio_SamplingRate_Change.Checked = True
                            frmAudio.cmbAudio_SamplingRate.Items.Add("16000")
                            frmAudio.cmbAudio_SamplingRate.Text = "16000"
                            frmAudio.optAudio_Channels_Mono.Checked = True
                            frmAudio.optAudio_Channels_Stereo.Enabled = False
                        Case Else

                            For Each tmp_Frequency In cmbFrequencyAll.Items
                                frmAudio.cmbAudio_SamplingRate.Items.Add(tmp_Frequency)
                            Next
                            frmAudio.cmbAudio_SamplingRate.Text = "48000"
                    End Select

            End Select
        End If


        ' The bitrate settings follow Codec_Audio even when audio isn't converted. Uncompressed
        ' and lossless codecs disable the bitrate group.
        Select Case Codec_Audio
            Case "pcm_s16le", "pcm_s16be", "pcm_s8", "pcm_u8", "pcm_u16le", "pcm_u16be", "flac", "aiff"
                frmAudio.grpAudioBitrate.Enabled = False
            Case "libamr_nb"
                ' For the stepped codecs the slider position is a step number, not kbps. For
                ' example, AMR narrowband sits at step 5 of 0..8 and shows "7.40 kbps", and ac3
                ' sits at 9 of 0..15 and shows "128 kbps".
                frmAudio.trbAudio_Bitrate.TickStyle = Windows.Forms.TickStyle.BottomRight
                frmAudio.trbAudio_Bitrate.Maximum = 8
                frmAudio.trbAudio_Bitrate.Value = 5
                frmAudio.txtAudio_Bitrate.Text = "7.40 kbps"
            Case "libamr_wb"
                frmAudio.trbAudio_Bitrate.TickStyle = Windows.Forms.TickStyle.BottomRight
                frmAudio.trbAudio_Bitrate.Maximum = 9
                frmAudio.trbAudio_Bitrate.Value = 6
                frmAudio.txtAudio_Bitrate.Text = "18.25 kbps"
            Case "libfaac"
                ' For libfaac the slider position equals the kbps value, 128 of up to 512, so tick
                ' marks are turned off for such a long range.
                frmAudio.trbAudio_Bitrate.TickStyle = Windows.Forms.TickStyle.None
                frmAudio.trbAudio_Bitrate.Maximum = 512
                frmAudio.trbAudio_Bitrate.Value = 128
                frmAudio.txtAudio_Bitrate.Text = "128 kbps"
            Case "ac3"
                frmAudio.trbAudio_Bitrate.TickStyle = Windows.Forms.TickStyle.BottomRight
                frmAudio.trbAudio_Bitrate.Maximum = 15
                frmAudio.trbAudio_Bitrate.Value = 9
                frmAudio.txtAudio_Bitrate.Text = "128 kbps"
            Case Else
                frmAudio.trbAudio_Bitrate.TickStyle = Windows.Forms.TickStyle.BottomRight
                frmAudio.trbAudio_Bitrate.Maximum = 14
                frmAudio.trbAudio_Bitrate.Value = 9
                frmAudio.txtAudio_Bitrate.Text = "128 kbps"
        End Select


    End Sub

    ''' <summary>
    ''' Turns the video codec display text into an encoder name. Text with no entry here is passed
    ''' through unchanged: a cmbVideoAll name missing from this list becomes the -vcodec value as
    ''' written, and an empty combo gives "".
    ''' </summary>
    Public Sub SetVideoCodec()
        Codec_Video = ""
        Select Case cmbVideo_Codec.Text
            Case "MPEG-1" : Codec_Video = "mpeg1video"
            Case "MPEG-2" : Codec_Video = "mpeg2video"
            Case "MPEG-4" : Codec_Video = "mpeg4"
            Case "XVID" : Codec_Video = "libxvid"
            Case "H264" : Codec_Video = "libx264"
            Case "MSMPEG-4" : Codec_Video = "msmpeg4"
            Case "MSMPEG-4 V1" : Codec_Video = "msmpeg4v1"
            Case "MSMPEG-4 V2" : Codec_Video = "msmpeg4v2"
            Case "H261" : Codec_Video = "h261"
            Case "H263" : Codec_Video = "h263"
            Case "H263+" : Codec_Video = "h263p"
            Case "WMV 7 ( WMV1 )" : Codec_Video = "wmv1"
            Case "WMV 8 ( WMV2 )" : Codec_Video = "wmv2"
            Case "ASV1 ( Asus Video 1 )" : Codec_Video = "asv1"
            Case "ASV2 ( Asus Video 2 )" : Codec_Video = "asv2"
            Case "RV10 ( Real Video 1.0 )" : Codec_Video = "rv10"
            Case "RV20 ( Real Video 2.0 )" : Codec_Video = "rv20"
            Case "FLV ( Flash Video )" : Codec_Video = "flv"
            Case "DV Digital Video" : Codec_Video = "dvvideo"
            Case "JPEGLS" : Codec_Video = "jpegls"
            Case "MJPEG" : Codec_Video = "mjpeg"
            Case "Sorenson 1" : Codec_Video = "svq1"
            Case "HuffYUV" : Codec_Video = "huffyuv"
            Case "FFHuff" : Codec_Video = "ffvhuff"
            Case "FFV1" : Codec_Video = "ffv1"
            Case "Theora" : Codec_Video = "libtheora"
            ' An empty combo, as with raw video, gives "", and SetArgumentString then leaves out
            ' -vcodec.
            Case Else : Codec_Video = cmbVideo_Codec.Text
        End Select
    End Sub

    ''' <summary>
    ''' Resets the controls on frmVideo, then sets resolutions by Format or codec, frame rates by
    ''' Format, the QScale range by codec, and the two advanced checkboxes. It reads Codec_Video, so
    ''' SetVideoCodec has to run first, as the video codec handler does.
    ''' </summary>
    Public Sub SetVideoCodecDefaults()

        Dim tmp_Size As String
        Dim tmp_Frequency_FilmDV As String

        ' Every option is re-enabled and NoChange is checked, which undoes what a fixed target
        ' branch disabled on an earlier call.
        frmVideo.optVideo_Resolution_Change.Enabled = True
        frmVideo.optVideo_Resolution_NoChange.Enabled = True

        frmVideo.optVideo_Framerate_PAL.Enabled = True
        frmVideo.optVideo_Framerate_NTSC.Enabled = True
        frmVideo.optVideo_Framerate_Other.Enabled = True

        frmVideo.optVideo_Aspect_NoChange.Enabled = True
        frmVideo.optVideo_Aspect_TV.Enabled = True
        frmVideo.optVideo_Aspect_Widescreen.Enabled = True
        frmVideo.optVideo_Aspect_Other.Enabled = True


        frmVideo.optVideo_Resolution_NoChange.Checked = True
        frmVideo.optVideo_Framerate_PAL.Enabled = True
        frmVideo.optVideo_Aspect_NoChange.Checked = True

        ' Resolutions are cleared here, but the aspect combo only has its text blanked, so its
        ' items are kept between calls.
        frmVideo.cmbVideo_Resolution.Items.Clear()
        frmVideo.cmbVideo_Resolution.Text = ""
        frmVideo.cmbVideo_Aspect.Text = ""

        ' Each fixed target pins PAL, forces a resolution change with a single size, and locks the
        ' aspect to NoChange. For example, "vcd" offers only 352x288.
        Select Case Format
            Case "vcd"
                frmVideo.optVideo_Framerate_Other.Enabled = False
                frmVideo.optVideo_Framerate_PAL.Checked = True

                frmVideo.optVideo_Resolution_NoChange.Enabled = False
                frmVideo.optVideo_Resolution_Change.Checked = True

                frmVideo.cmbVideo_Resolution.Items.Add("352x288")
                frmVideo.cmbVideo_Resolution.Text = "352x288"

                frmVideo.optVideo_Aspect_TV.Enabled = False
                frmVideo.optVideo_Aspect_Widescreen.Enabled = False
                frmVideo.optVideo_Aspect_Other.Enabled = False

            Case "svcd"
                frmVideo.optVideo_Framerate_Other.Enabled = False
                frmVideo.optVideo_Framerate_PAL.Checked = True

                frmVideo.optVideo_Resolution_NoChange.Enabled = False
                frmVideo.optVideo_Resolution_Change.Checked = True

                frmVideo.cmbVideo_Resolution.Items.Add("480x576")
                frmVideo.cmbVideo_Resolution.Text = "480x576"

                frmVideo.optVideo_Aspect_TV.Enabled = False
                frmVideo.optVideo_Aspect_Widescreen.Enabled = False
                frmVideo.optVideo_Aspect_Other.Enabled = False

            Case "dvd"
                frmVideo.optVideo_Framerate_Other.Enabled = False
                frmVideo.optVideo_Framerate_PAL.Checked = True

                frmVideo.optVideo_Resolution_NoChange.Enabled = False
                frmVideo.optVideo_Resolution_Change.Checked = True

                frmVideo.cmbVideo_Resolution.Items.Add("720x480")
                frmVideo.cmbVideo_Resolution.Text = "720x480"

                frmVideo.optVideo_Aspect_TV.Enabled = False
                frmVideo.optVideo_Aspect_Widescreen.Enabled = False
                frmVideo.optVideo_Aspect_Other.Enabled = False

            Case "dv"
                frmVideo.optVideo_Framerate_Other.Enabled = False
                frmVideo.optVideo_Framerate_PAL.Checked = True

                frmVideo.optVideo_Resolution_NoChange.Enabled = False
                frmVideo.optVideo_Resolution_Change.Checked = True

                frmVideo.cmbVideo_Resolution.Items.Add("720x480")
                frmVideo.cmbVideo_Resolution.Text = "720x480"

                frmVideo.optVideo_Aspect_TV.Enabled = False
                frmVideo.optVideo_Aspect_Widescreen.Enabled = False
                frmVideo.optVideo_Aspect_Other.Enabled = False

            Case Else
                Select Case Codec_Video

                    ' H.261 allows only two picture sizes, and 352x288 is preselected.
                    Case "h261"
                        frmVideo.optVideo_Resolution_NoChange.Enabled = False
                        frmVideo.optVideo_Resolution_Change.Checked = True

                        frmVideo.cmbVideo_Resolution.Items.Add("176x144")
                        frmVideo.cmbVideo_Resolution.Items.Add("352x288")
                        frmVideo.cmbVideo_Resolution.Text = "352x288"

                    ' H.263 is limited to five listed sizes, and 352x288 is preselected.
                    Case "h263"
                        frmVideo.optVideo_Resolution_NoChange.Enabled = False
                        frmVideo.optVideo_Resolution_Change.Checked = True

                        frmVideo.cmbVideo_Resolution.Items.Add("128x96")
                        frmVideo.cmbVideo_Resolution.Items.Add("176x144")
                        frmVideo.cmbVideo_Resolution.Items.Add("352x288")
                        frmVideo.cmbVideo_Resolution.Items.Add("704x576")
                        frmVideo.cmbVideo_Resolution.Items.Add("1408x1152")
                        frmVideo.cmbVideo_Resolution.Text = "352x288"

                    Case Else
                        ' Other codecs get the full cmbSizeAll list with nothing selected.
                        ' Resolution NoChange stays checked, so SetArgumentString passes no -s
                        ' until the user changes it.
                        For Each tmp_Size In cmbSizeAll.Items
                            frmVideo.cmbVideo_Resolution.Items.Add(tmp_Size)
                        Next


                End Select

        End Select
        ' The frame rate list is rebuilt separately from the resolution list, after it.
        frmVideo.cmbVideo_Framerate.Items.Clear()
        frmVideo.cmbVideo_Framerate.Text = ""

        Select Case Format
            ' Fixed targets keep the frame rate list empty and Other disabled, so only the PAL,
            ' NTSC or film buttons can choose the -target preset.
            Case "vcd", "svcd", "dvd", "dv"
                frmVideo.optVideo_Framerate_Other.Enabled = False
            Case Else

                Select Case Codec_Video
                    ' The codec values "none" and "copy" leave the frame rate list empty.
                    Case "none", "copy"
                    Case Else
                        For Each tmp_Frequency_FilmDV In cmbFramerateAll.Items
                            frmVideo.cmbVideo_Framerate.Items.Add(tmp_Frequency_FilmDV)
                        Next

                End Select

        End Select


        ' The QScale range depends on the codec. libx264 runs 0 to 51 and starts at 26; every
        ' other codec runs 1 to 31 and starts at 4. The text box value is what SetArgumentString
        ' passes to -qscale.
        Select Case Codec_Video
            Case "libx264"
                frmVideo.trbVideo_QScale.Minimum = 0
                frmVideo.trbVideo_QScale.Maximum = 51
                frmVideo.trbVideo_QScale.Value = 26
                frmVideo.txtVideo_QScale.Text = "26"

            Case Else
                frmVideo.trbVideo_QScale.Minimum = 1
                frmVideo.trbVideo_QScale.Maximum = 31
                frmVideo.trbVideo_QScale.Value = 4
                frmVideo.txtVideo_QScale.Text = "4"
        End Select

        ' show MPEG4 advanced stuff by default
        Select Case Codec_Video
            Case "libtheora" 'disable Theora advanced stuff
                frmLAME_Advanced.chkMe.Checked = False
                frmLAME_Advanced.chkMBD.Checked = False
            ' Every codec except libtheora has both boxes checked. SetArgumentString appends
            ' getMoreOptions from that same form whenever video is converted.
            Case Else
                frmLAME_Advanced.chkMe.Checked = True
                frmLAME_Advanced.chkMBD.Checked = True
        End Select

    End Sub

    ''' <summary>
    ''' Rebuilds ArgumentString from scratch. Fixed targets get one -target preset. Other formats
    ''' get -f plus per-stream options, and all formats then get threads, -y and the advanced text.
    ''' Each piece starts with a space, so the result does too, for example " -f mp4 -vcodec libx264
    ''' -qscale 26 ...".
    ''' </summary>
    Public Sub SetArgumentString()
        ArgumentString = ""

        Select Case Format
            Case "dv"
                ' The preset name joins the frame rate mode with the target. PAL gives " -target
                ' pal-dv". If Other is checked, getFramerate returns the combo text, no case
                ' matches, and no -target is added.
                Select Case getFramerate()
                    Case "pal" : ArgumentString = ArgumentString & " -target pal-dv"
                    Case "ntsc" : ArgumentString = ArgumentString & " -target ntsc-dv"
                    Case "film" : ArgumentString = ArgumentString & " -target film-dv"
                End Select

            Case "vcd"
                Select Case getFramerate()
                    Case "pal" : ArgumentString = ArgumentString & " -target pal-vcd"
                    Case "ntsc" : ArgumentString = ArgumentString & " -target ntsc-vcd"
                    Case "film" : ArgumentString = ArgumentString & " -target film-vcd"
                End Select

            Case "svcd"
                Select Case getFramerate()
                    Case "pal" : ArgumentString = ArgumentString & " -target pal-svcd"
                    Case "ntsc" : ArgumentString = ArgumentString & " -target ntsc-svcd"
                    Case "film" : ArgumentString = ArgumentString & " -target film-svcd"
                End Select

            Case "dvd"
                Select Case getFramerate()
                    Case "pal" : ArgumentString = ArgumentString & " -target pal-dvd"
                    Case "ntsc" : ArgumentString = ArgumentString & " -target ntsc-dvd"
                    Case "film" : ArgumentString = ArgumentString & " -target film-dvd"
                End Select

            Case Else
                ' Raw video and PCM formats go through this branch. For example, Format "rawvideo"
                ' gives " -f rawvideo" followed by " -vcodec copy".
                ArgumentString = ArgumentString & " -f " & Format

                ' The video part is -vn, a stream copy, or the full set of encoding options, in
                ' that order of precedence.
                If optVideo_Disable.Checked Then
                    ArgumentString = ArgumentString & " -vn"
                ElseIf optVideo_Copy.Checked Then
                    ArgumentString = ArgumentString & " -vcodec copy"
                Else
                    ' An empty codec adds no -vcodec, so the encoder's own default applies.
                    If Codec_Video <> "" Then ArgumentString = ArgumentString & " -vcodec " & Codec_Video
                    ' -qscale is added whenever the text box isn't empty, using the text as typed.
                    If frmVideo.txtVideo_QScale.Text <> "" Then ArgumentString = ArgumentString & " -qscale " & frmVideo.txtVideo_QScale.Text

                    ' A size is added only when Change is checked and a size is chosen. For
                    ' example, "352x288" becomes " -s 352x288".
                    If frmVideo.optVideo_Resolution_Change.Checked = True And frmVideo.cmbVideo_Resolution.Text <> "" Then ArgumentString = ArgumentString & " -s " & getVideoSize()

                    ' The rate is a named mode ("pal", "ntsc" or "film") or the typed value from
                    ' the combo. With Other checked and an empty combo, no -r is added.
                    If getFramerate() <> "" Then ArgumentString = ArgumentString & " -r " & getFramerate()


                    ' NoChange, or Other with an empty combo, gives "auto", and no -aspect is
                    ' added. TV gives " -aspect 4:3".
                    If getAspect() <> "auto" Then ArgumentString = ArgumentString & " -aspect " & getAspect()
                End If

                ' The audio part follows the same precedence as video: -an, a stream copy, or the
                ' full encoding options.
                If optAudio_Disable.Checked Then
                    ArgumentString = ArgumentString & " -an"
                ElseIf optAudio_Copy.Checked Then
                    ArgumentString = ArgumentString & " -acodec copy"
                Else
                    ' -acodec is left out for "aiff", "[ Automatic ]" and "", so the muxer's
                    ' default audio codec is used.
                    If Codec_Audio <> "aiff" And Codec_Audio <> "[ Automatic ]" And Codec_Audio <> "" Then ArgumentString = ArgumentString & " -acodec " & Codec_Audio

                    Select Case Codec_Audio
                        ' The six PCM codecs get no -ab. FLAC and AIFF still get one whenever the
                        ' bitrate text box has text.
                        Case "pcm_s16le", "pcm_s16be", "pcm_s8", "pcm_u8", "pcm_u16le", "pcm_u16be"
                        Case Else
                            ' For example, "128 kbps" becomes "128", which is written as " -ab
                            ' 128k".
                            If frmAudio.txtAudio_Bitrate.Text <> "" Then ArgumentString = ArgumentString & " -ab " & getAudioBitrate() & "k"

                    End Select

                    ' getChannels returns either "1" or "2", so -ac is added every time audio is
                    ' converted.
                    If getChannels() <> "" Then ArgumentString = ArgumentString & " -ac " & getChannels()
                    ' The rate text is passed as the number alone: "48000" becomes "-ar 48000".
                    If frmAudio.optAudio_SamplingRate_Change.Checked = True And frmAudio.cmbAudio_SamplingRate.Text <> "" Then ArgumentString = ArgumentString & " -ar " & getFrequency()

                    ' The volume text is passed as typed, with no unit stripped.
                    If frmAudio.chkAudio_Volume.Checked = True Then ArgumentString = ArgumentString & " -vol " & frmAudio.txtAudio_Volume.Text
                End If
        End Select

        ' Threads are added only when the setting is on, video is converted and the codec is one
        ' of these five. For example, with Threads set to 2 and libx264, " -threads 2" is added.
        If My.Settings.Multithread And optVideo_Convert.Checked Then
            Select Case Codec_Video
                Case "libx264", "libxvid", "mpeg4", "mpeg1video", "mpeg2video"
                    ArgumentString = ArgumentString & " -threads " & My.Settings.Threads
            End Select
        End If

        ' -y is added for every format. The advanced text is then joined straight on, with no
        ' space added here.
        ArgumentString = ArgumentString & " -y"
        If optVideo_Convert.Checked Then
            ArgumentString = ArgumentString & frmLAME_Advanced.getMoreOptions
        End If

    End Sub

    ''' <summary>
    ''' Strips the " kbps" unit and trims the rest, so "18.25 kbps" becomes "18.25". Text without
    ''' that unit gives "".
    ''' </summary>
    Public Function getAudioBitrate() As String
        s = frmAudio.txtAudio_Bitrate.Text
        If s.Contains(" kbps") Then
            getAudioBitrate = Trim(s.Replace(" kbps", ""))
        Else
            getAudioBitrate = ""
        End If
    End Function

    ''' <summary>
    ''' The integer is converted to the String return type, giving "1" for mono and "2" in every
    ''' other case.
    ''' </summary>
    Public Function getChannels() As String
        If frmAudio.optAudio_Channels_Mono.Checked Then
            getChannels = 1
        Else : getChannels = 2
        End If
    End Function

    Public Function getFrequency() As String
        getFrequency = frmAudio.cmbAudio_SamplingRate.Text
    End Function

    ''' <summary>
    ''' The buttons are checked in order PAL, NTSC, film, and the first one checked wins. Otherwise
    ''' the combo text is returned, which may be "".
    ''' </summary>
    Public Function getFramerate() As String
        If frmVideo.optVideo_Framerate_PAL.Checked Then
            getFramerate = "pal"
        ElseIf frmVideo.optVideo_Framerate_NTSC.Checked Then
            getFramerate = "ntsc"
        ElseIf frmVideo.optVideo_Framerate_FILM.Checked Then
            getFramerate = "film"
        Else : getFramerate = frmVideo.cmbVideo_Framerate.Text
        End If
    End Function

    Public Function getVideoSize() As String
        getVideoSize = frmVideo.cmbVideo_Resolution.Text
    End Function

    ''' <summary>
    ''' TV and Widescreen give fixed ratios, and Other gives the combo text if it has any. Every
    ''' other case gives "auto", which SetArgumentString treats as "no aspect option".
    ''' </summary>
    Public Function getAspect() As String
        If frmVideo.optVideo_Aspect_TV.Checked Then
            getAspect = "4:3"
        ElseIf frmVideo.optVideo_Aspect_Widescreen.Checked Then
            getAspect = "16:9"

        ElseIf frmVideo.optVideo_Aspect_Other.Checked And frmVideo.cmbVideo_Aspect.Text <> "" Then
            getAspect = frmVideo.cmbVideo_Aspect.Text

        Else : getAspect = "auto"
        End If
    End Function

    ''' <summary>
    ''' Unlike getAspect, this checks NoChange first and returns the combo text for Other even when
    ''' it is empty. Its return type is not declared.
    ''' </summary>
    Public Function getAspectRatio()
        If frmVideo.optVideo_Aspect_NoChange.Checked Then
            getAspectRatio = "auto"
        ElseIf frmVideo.optVideo_Aspect_TV.Checked Then
            getAspectRatio = "4:3"
        ElseIf frmVideo.optVideo_Aspect_Widescreen.Checked Then
            getAspectRatio = "16:9"
        Else : getAspectRatio = frmVideo.cmbVideo_Aspect.Text
        End If
    End Function

    ''' <summary>
    ''' Leaving either stream group refreshes the page list, so changes made to the disable, copy
    ''' and convert options show up there. The option handlers below don't call ShowNavOptions
    ''' themselves.
    ''' </summary>
    Private Sub grpAudio_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles grpAudio.MouseLeave
        ShowNavOptions()
    End Sub

    Private Sub grpVideo_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles grpVideo.MouseLeave
        ShowNavOptions()
    End Sub

    ''' <summary>
    ''' SetVideoCodec has to run before SetVideoCodecDefaults, because the defaults are chosen from
    ''' Codec_Video. The page list is rebuilt last, from the new codec.
    ''' </summary>
    Private Sub cmbVideo_Codec_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbVideo_Codec.SelectedIndexChanged

        SetVideoCodec()
        SetVideoCodecDefaults()
        ShowNavOptions()
    End Sub

    ''' <summary>
    ''' The codec is set before the format because PCM output takes its muxer from the codec. For
    ''' example, PCM_u8 gives "pcm_u8", then SetFormat gives "u8", and the defaults and page list
    ''' then read both values.
    ''' </summary>
    Private Sub cmbAudio_Codec_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbAudio_Codec.SelectedIndexChanged
        SetAudioCodec()
        SetFormat()
        SetAudioCodecDefaults()
        ShowNavOptions()
    End Sub

    Private Sub cmbFormat_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbFormat.SelectedIndexChanged
        SetFormat()
        ' SetFormat must run before ChangeCodecList. Filling the codec lists sets
        ' cmbVideo_Codec.Text and cmbAudio_Codec.Text, which fires their SelectedIndexChanged handlers, and
        ' those handlers and the QScale check at the end of ChangeCodecList all read Format.
        ChangeCodecList()
        ShowNavOptions()
    End Sub

    ''' <summary>
    ''' This also fires when ChangeCodecList or a format branch changes the checked state in code.
    ''' The audio codec combo is usable only while converting.
    ''' </summary>
    Private Sub optAudio_Convert_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optAudio_Convert.CheckedChanged
        If optAudio_Convert.Checked Then
            cmbAudio_Codec.Enabled = True
            lblCodecA.Enabled = True
        Else
            cmbAudio_Codec.Enabled = False
            lblCodecA.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Works the same way for video: the raw video and audio-only branches move the check off
    ''' Convert, and that disables the video codec combo.
    ''' </summary>
    Private Sub optVideo_Convert_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optVideo_Convert.CheckedChanged
        If optVideo_Convert.Checked Then
            cmbVideo_Codec.Enabled = True
            lblCodecV.Enabled = True
        Else
            cmbVideo_Codec.Enabled = False
            lblCodecV.Enabled = False
        End If
    End Sub

End Class
