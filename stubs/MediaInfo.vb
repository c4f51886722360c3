' Stand-in for the MediaInfo library's .NET wrapper, written from MELTEDOR's own calls to it. It
' hands on to the MediaInfo library (Debian's libmediainfo.so.0, laid in the program folder as
' MediaInfo.dll) through its UTF-8 entry points, and Inform() writes the library's values in the
' report layout that MediaFile.getMediaInfo reads.
Imports System.Runtime.InteropServices

Public Enum StreamKind
    General = 0
    Video = 1
    Audio = 2
End Enum

Public Enum InfoKind
    Name = 0
    Text = 1
End Enum

Public Class MediaInfo
    Private Declare Function MediaInfoA_New Lib "MediaInfo.dll" () As IntPtr
    Private Declare Sub MediaInfoA_Delete Lib "MediaInfo.dll" (ByVal Handle As IntPtr)
    Private Declare Function MediaInfoA_Open Lib "MediaInfo.dll" (ByVal Handle As IntPtr, ByVal FileName As String) As IntPtr
    Private Declare Sub MediaInfoA_Close Lib "MediaInfo.dll" (ByVal Handle As IntPtr)
    Private Declare Function MediaInfoA_Get Lib "MediaInfo.dll" (ByVal Handle As IntPtr, ByVal Kind As IntPtr, ByVal StreamNumber As IntPtr, ByVal Parameter As String, ByVal KindOfInfo As IntPtr, ByVal KindOfSearch As IntPtr) As IntPtr
    Private Declare Function MediaInfoA_Count_Get Lib "MediaInfo.dll" (ByVal Handle As IntPtr, ByVal Kind As IntPtr, ByVal StreamNumber As IntPtr) As IntPtr

    Private Handle As IntPtr = MediaInfoA_New()

    Protected Overrides Sub Finalize()
        MediaInfoA_Delete(Handle)
        MyBase.Finalize()
    End Sub

    Public Function Open(ByVal FileName As String) As Integer
        Return CInt(MediaInfoA_Open(Handle, FileName))
    End Function

    Public Sub Close()
        MediaInfoA_Close(Handle)
    End Sub

    ''' <summary>
    ''' The stream counts come back as "0" when the file has no such stream.
    ''' </summary>
    Public Function Get_(ByVal Kind As StreamKind, ByVal StreamNumber As Integer, ByVal Parameter As String, Optional ByVal KindOfInfo As InfoKind = InfoKind.Text, Optional ByVal KindOfSearch As InfoKind = InfoKind.Name) As String
        Get_ = Marshal.PtrToStringAnsi(MediaInfoA_Get(Handle, New IntPtr(Kind), New IntPtr(StreamNumber), Parameter, New IntPtr(KindOfInfo), New IntPtr(KindOfSearch)))
        If Get_ = "" And Parameter.EndsWith("Count") Then Get_ = "0"
    End Function

    ''' <summary>
    ''' A header line per stream ("General #0", "Video #0", "Audio #0"), then "Key : Value" lines
    ''' in the units the parser strips: "1h 23mn 45s", "128 Kbps", "277 KiB", "2 channels",
    ''' "48 KHz", "320 pixels", "25.000 fps".
    ''' </summary>
    Public Function Inform() As String
        Dim Report As String = ""
        Dim Kind As StreamKind
        Dim N As Integer
        For Each Kind In New StreamKind() {StreamKind.General, StreamKind.Video, StreamKind.Audio}
            For N = 0 To CInt(MediaInfoA_Count_Get(Handle, New IntPtr(Kind), New IntPtr(-1))) - 1
                Report &= Kind.ToString() & " #" & N & vbCrLf
                If Kind = StreamKind.General Then
                    Report &= Line("Format", Get_(Kind, N, "Format"))
                    Report &= Line("File size", Size(Get_(Kind, N, "FileSize")))
                    Report &= Line("PlayTime", PlayTime(Get_(Kind, N, "Duration")))
                Else
                    Report &= Line("Codec", Trim(Get_(Kind, N, "Format") & " " & Get_(Kind, N, "Format_Profile")))
                    Report &= Line("Bit rate", Number(Get_(Kind, N, "BitRate"), 1000, "0", " Kbps"))
                    Report &= Line("StreamSize", Size(Get_(Kind, N, "StreamSize")))
                End If
                If Kind = StreamKind.Video Then
                    Report &= Line("Width", Number(Get_(Kind, N, "Width"), 1, "0", " pixels"))
                    Report &= Line("Height", Number(Get_(Kind, N, "Height"), 1, "0", " pixels"))
                    Report &= Line("Frame rate", Number(Get_(Kind, N, "FrameRate"), 1, "0.000", " fps"))
                    Report &= Line("Display Aspect ratio", Get_(Kind, N, "DisplayAspectRatio/String"))
                ElseIf Kind = StreamKind.Audio Then
                    Dim Channels As String = Get_(Kind, N, "Channel(s)")
                    If Channels <> "" Then Report &= Line("Channel(s)", Channels & IIf(Channels = "1", " channel", " channels"))
                    Report &= Line("Sampling rate", Number(Get_(Kind, N, "SamplingRate"), 1000, "0.###", " KHz"))
                End If
                Report &= vbCrLf
            Next
        Next
        Return Report
    End Function

    ''' <summary>
    ''' A line is left out when the library gave no value for it.
    ''' </summary>
    Private Function Line(ByVal Key As String, ByVal Value As String) As String
        If Value = "" Then Return ""
        Return Key.PadRight(32) & ": " & Value & vbCrLf
    End Function

    Private Function Number(ByVal Value As String, ByVal Divisor As Double, ByVal Pattern As String, ByVal Units As String) As String
        If Value = "" Then Return ""
        Return (Val(Value) / Divisor).ToString(Pattern, Globalization.CultureInfo.InvariantCulture) & Units
    End Function

    ''' <summary>
    ''' Bytes as whole KiB below one MiB, else as MiB or GiB with two decimals.
    ''' </summary>
    Private Function Size(ByVal Bytes As String) As String
        If Bytes = "" Then Return ""
        If Val(Bytes) < 1048576 Then Return Number(Bytes, 1024, "0", " KiB")
        If Val(Bytes) < 1073741824 Then Return Number(Bytes, 1048576, "0.##", " MiB")
        Return Number(Bytes, 1073741824, "0.##", " GiB")
    End Function

    ''' <summary>
    ''' Milliseconds as "1h 23mn 45s" or "3s 4ms"; a part that is 0 is left out.
    ''' </summary>
    Private Function PlayTime(ByVal Milliseconds As String) As String
        If Milliseconds = "" Then Return ""
        Dim Ms As Long = CLng(Int(Val(Milliseconds)))
        Dim Parts() As String = {Ms \ 3600000 & "h", (Ms \ 60000) Mod 60 & "mn", (Ms \ 1000) Mod 60 & "s", Ms Mod 1000 & "ms"}
        PlayTime = ""
        For Each P As String In Parts
            If Not P.StartsWith("0") Then PlayTime &= " " & P
        Next
        Return Trim(PlayTime)
    End Function
End Class
