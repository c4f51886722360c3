' Describes one media file. setFileInfo splits a path into folder, name, title and extension
' fields, and getMediaInfo fills the nested MediaInfo record from objMediaInfo. getMediaInfo reads
' AudioCount and VideoCount through Get_, then walks the text report from Inform line by line.
' While doing so it tracks whether it is inside an audio or video section and stores values with
' their units stripped. KiB, MiB and GiB sizes end up in MiB and the play time in whole seconds.
' InfoAvailable guards the parse, so once it succeeds, later calls reuse the stored values.
Option Strict Off
Option Explicit On
Public Class MediaFile
    Public [File] As String
    Public Name As String
    ''' <summary>
    ''' Folder with a trailing separator, whereas parentFolder has none.
    ''' </summary>
    Public Path As String
    Public parentFolder As String
    ''' <summary>
    ''' Name without its last extension.
    ''' </summary>
    Public Title As String
    Public Extension As String
    Public MediaInfo As New _MediaInfo
    Public objMediaInfo As New MediaInfo
    ''' <summary>
    ''' Not set by this class.
    ''' </summary>
    Public Size As Long
    Public Class _MediaInfo
        ''' <summary>
        ''' Set only after a full parse; getMediaInfo does nothing while it is True.
        ''' </summary>
        Public InfoAvailable As Boolean = False
        Public AllInfo As String = ""
        Structure _Video
            Dim Codec As String
            Dim Bitrate As String
            Dim Framerate As String
            Dim Width As String
            Dim Height As String
            Dim AspectRatio As String
            Dim StreamSize As String
        End Structure
        Structure _Audio
            Dim Codec As String
            Dim Bitrate As String
            Dim SamplingRate As String
            Dim Channels As String
            Dim Resolution As String
            Dim StreamSize As String
        End Structure
        Structure _General
            Dim Format As String
            Dim Filesize As String
            Dim PlayTime As String
            ''' <summary>
            ''' Whole seconds worked out from PlayTime.
            ''' </summary>
            Dim Duration As Integer
            Dim AudioStreams As String
            Dim VideoStreams As String
        End Structure
        Public Video As _Video
        Public Audio As _Audio
        Public General As _General
    End Class
    Public Sub getMediaInfo()

        If Not MediaInfo.InfoAvailable Then

            objMediaInfo.Open([File])
            MediaInfo.General.AudioStreams = Trim(objMediaInfo.Get_(StreamKind.General, 0, "AudioCount", InfoKind.Text, InfoKind.Name))
            MediaInfo.General.VideoStreams = Trim(objMediaInfo.Get_(StreamKind.General, 0, "VideoCount", InfoKind.Text, InfoKind.Name))
            MediaInfo.AllInfo = Trim(objMediaInfo.Inform())
            Dim Info, Type As Object
            Dim SubType As String
            Info = ""
            Type = ""
            SubType = ""
            Dim Lines() As String
            Lines = Split(MediaInfo.AllInfo, vbNewLine)
            Dim Pair() As String
            ' T, A and V mark the current report section (general, audio, video). They start
            ' False, so codec or size lines read before the first section header are stored
            ' nowhere.
            Dim T As Boolean
            Dim A As Boolean
            Dim V As Boolean
            For Each Info In Lines
                Pair = Split(Info, ":")
                ' Type is cleared for each line so that blank and header lines match no case
                ' below; SubType keeps its old value but is read only together with a new Type.
                Type = ""

                If Info = "" Then
                ElseIf Info.Contains("#") Then
                    If Info.Contains("General #") Then
                        T = True
                        A = False
                        V = False
                    ElseIf Info.Contains("Audio #") Then
                        T = False
                        A = True
                        V = False
                    ElseIf Info.Contains("Video #") Then
                        T = False
                        A = False
                        V = True
                    End If
                ElseIf Info.Contains(":\") Then
                    ' A value holding ":\", such as a drive path, splits into three or more pieces
                    ' and the type takes the first two. "Complete name : C:\a.avi" gives type
                    ' "Complete name : C" and subtype "\a.avi", which matches no case.
                    Type = Trim(Pair(0) & ":" & Pair(1))
                    SubType = Trim(Pair(2))
                ElseIf Info.Contains(":") Then
                    ' Pair(1) is only the text between the first and second colon.
                    Type = Trim(Pair(0))
                    SubType = Trim(Pair(1))
                End If

                Select Case Type
                    ' Format and PlayTime are stored whatever the section, so a matching line in a
                    ' later section overwrites the earlier value.
                    Case "Format"
                        MediaInfo.General.Format = SubType
                    Case "PlayTime"
                        MediaInfo.General.PlayTime = SubType
                    Case "Codec"
                        If A = True Then
                            MediaInfo.Audio.Codec = SubType
                        ElseIf V = True Then
                            MediaInfo.Video.Codec = SubType
                        End If
                    Case "Bit rate"
                        If A = True Then
                            ' "128 Kbps" is stored as "128"; other units are kept as written.
                            MediaInfo.Audio.Bitrate = SubType.Replace(" Kbps", "")
                        ElseIf V = True Then
                            MediaInfo.Video.Bitrate = SubType.Replace(" Kbps", "")
                        End If
                    Case "StreamSize"
                        If A = True Then
                            ' Sizes become MiB: "512 KiB" gives 512 / 1024 = "0.5", "700 MiB"
                            ' stays "700", and "2 GiB" gives 2048. Int drops the fraction before
                            ' scaling, so "1.5 GiB" gives 1024 and "1536.7 KiB" gives "1.5".
                            If SubType.Contains(" KiB") Then
                                MediaInfo.Audio.StreamSize = Format(Int(SubType.Replace(" KiB", "")) / 1024, "###,###,##0.##")
                            ElseIf SubType.Contains(" MiB") Then
                                MediaInfo.Audio.StreamSize = SubType.Replace(" MiB", "")
                            ElseIf SubType.Contains(" GiB") Then
                                MediaInfo.Audio.StreamSize = Int(SubType.Replace(" GiB", "")) * 1024
                            End If
                        ElseIf V = True Then
                            If SubType.Contains(" KiB") Then
                                MediaInfo.Video.StreamSize = Format(Int(SubType.Replace(" KiB", "")) / 1024, "###,###,##0.##")
                            ElseIf SubType.Contains(" MiB") Then
                                MediaInfo.Video.StreamSize = SubType.Replace(" MiB", "")
                            ElseIf SubType.Contains(" GiB") Then
                                MediaInfo.Video.StreamSize = Int(SubType.Replace(" GiB", "")) * 1024
                            End If
                        End If
                    ' Same MiB conversion, applied to the whole file.
                    Case "File size"
                        If SubType.Contains(" KiB") Then
                            MediaInfo.General.Filesize = Format(Int(SubType.Replace(" KiB", "")) / 1024, "###,###,##0.##")
                        ElseIf SubType.Contains(" MiB") Then
                            MediaInfo.General.Filesize = SubType.Replace(" MiB", "")
                        ElseIf SubType.Contains(" GiB") Then
                            MediaInfo.General.Filesize = Int(SubType.Replace(" GiB", "")) * 1024
                        End If
                    ' Read in any section, not only audio. The plural is tested first because "
                    ' channel" is also inside " channels"; the other order would turn "2 channels"
                    ' into "2s".
                    Case "Channel(s)"
                        If SubType.Contains(" channels") Then
                            MediaInfo.Audio.Channels = SubType.Replace(" channels", "")
                        ElseIf SubType.Contains(" channel") Then
                            MediaInfo.Audio.Channels = SubType.Replace(" channel", "")
                        End If
                    Case "Sampling rate"
                        MediaInfo.Audio.SamplingRate = SubType.Replace(" KHz", "")
                    Case "Width"
                        ' " pixels" is tested before " pixel" for the same reason as the channel
                        ' count.
                        If SubType.Contains(" pixels") Then
                            MediaInfo.Video.Width = SubType.Replace(" pixels", "")
                        ElseIf SubType.Contains(" pixel") Then
                            MediaInfo.Video.Width = SubType.Replace(" pixel", "")
                        End If
                    Case "Height"
                        If SubType.Contains(" pixels") Then
                            MediaInfo.Video.Height = SubType.Replace(" pixels", "")
                        ElseIf SubType.Contains(" pixel") Then
                            MediaInfo.Video.Height = SubType.Replace(" pixel", "")
                        End If
                    Case "Frame rate"
                        MediaInfo.Video.Framerate = SubType.Replace(" fps", "")
                    Case "Display Aspect ratio"
                        MediaInfo.Video.AspectRatio = SubType
                End Select

            Next

            ' PlayTime such as "1h 2mn" or "3mn 5s 120ms" is summed into seconds, e.g. "1h 2mn"
            ' gives 3600 + 120 = 3720. "ms" is tested before "s" because it contains an s, so
            ' milliseconds are dropped.
            If Not MediaInfo.General.PlayTime = "" Then

                Dim D As Integer = 0
                Dim Parts() As String
                Parts = Split(MediaInfo.General.PlayTime, " ")
                For Each P As String In Parts
                    If P.Contains("ms") Then
                    ElseIf P.Contains("s") Then
                        D = D + Int((Trim(P.Replace("s", ""))))
                    ElseIf P.Contains("mn") Then
                        D = D + (Int((Trim(P.Replace("mn", "")))) * 60)
                    ElseIf P.Contains("h") Then
                        D = D + (Int((Trim(P.Replace("h", "")))) * 60) * 60
                    End If
                Next
                MediaInfo.General.Duration = D
            End If
            ' InfoAvailable is set only after a parse that did not raise, so a failed parse is
            ' tried again on the next call.
            objMediaInfo.Close()
            MediaInfo.InfoAvailable = True

        End If
    End Sub
    ''' <summary>
    ''' Splits on the folder separator and the last dot. "C:\Videos\clip.part1.avi" gives
    ''' parentFolder "C:\Videos", Path "C:\Videos\", Name "clip.part1.avi", Title "clip.part1" and
    ''' Extension "avi". A name without a dot gives an empty Title and the whole name as Extension.
    ''' </summary>
    Public Sub setFileInfo(ByVal theFile As String)
        File = theFile
        Dim FileParts() As String
        FileParts = Split(theFile, IO.Path.DirectorySeparatorChar)
        Dim i As Integer

        Dim NewPath As String = ""
        ' Each segment but the last is appended after a separator, and the first separator is
        ' removed afterwards.
        For i = LBound(FileParts) To UBound(FileParts) - 1
            NewPath = NewPath & IO.Path.DirectorySeparatorChar & FileParts(i)
        Next
        NewPath = Replace(NewPath, IO.Path.DirectorySeparatorChar, "", 1, 1)
        parentFolder = NewPath
        NewPath = NewPath & IO.Path.DirectorySeparatorChar

        Path = NewPath
        Name = FileParts(UBound(FileParts))
        FileParts = Nothing
        FileParts = Split(Name, ".")

        Dim NewName As String = ""

        For i = LBound(FileParts) To UBound(FileParts) - 1
            NewName = NewName & "." & FileParts(i)
        Next
        NewName = Replace(NewName, ".", "", 1, 1)
        Title = NewName
        Extension = FileParts(UBound(FileParts))

    End Sub
End Class
