''' <summary>
''' Converts the checked jobs one at a time, showing each file and the progress that ffmpeg
''' reports on its error output.
''' </summary>
Public Class frmProgress

    ''' <summary>
    ''' The last "time=" value that ffmpeg wrote, in seconds.
    ''' </summary>
    Private Elapsed As Double

    ''' <summary>
    ''' The same work as the console loop in frmMain.Start, but ffmpeg runs without a window.
    ''' </summary>
    Public Sub StartEncoding()
        Dim Job As _Job
        Dim argumentstring As String
        Dim K As Integer

        frmMain.setCheckedJobs()
        For K = 0 To frmMain.addedFiles - 1
            Job = frmMain.Jobs(K)
            If Job.Checked Then
                If frmProfiles.Locked Then
                    argumentstring = Trim(My.Settings.LastProfile)
                Else
                    frmFormat.SetArgumentString()
                    argumentstring = Trim(frmFormat.ArgumentString)
                End If
                argumentstring = "-i """ & Job.inputFile.File & """ " & argumentstring & " """ & Job.outputFile.File & """"
                lblFile.Text = Job.inputFile.Name & "  >>  " & Job.outputFile.Name

                Encode(argumentstring, Job.inputFile.MediaInfo.General.Duration)

                If My.Computer.FileSystem.FileExists(Job.outputFile.File) Then
                    Job.outputFile.Size = My.Computer.FileSystem.GetFileInfo(Job.outputFile.File).Length
                Else
                    Job.outputFile.Size = 0
                End If
                CheckForCrash(Job, argumentstring)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Runs ffmpeg and keeps the window responsive until it exits. Without a duration no
    ''' progress is shown, as the queue's warning says.
    ''' </summary>
    Private Sub Encode(ByVal Arguments As String, ByVal Duration As Integer)
        Dim Proc As New Process
        With Proc.StartInfo
            .FileName = "ffmpeg.exe"
            .Arguments = Arguments
            .UseShellExecute = False
            .CreateNoWindow = True
            .RedirectStandardError = True
        End With
        AddHandler Proc.ErrorDataReceived, AddressOf ReadProgress
        Elapsed = 0
        pbProgress.Value = 0
        lblProgress.Text = ""
        Proc.Start()
        Proc.BeginErrorReadLine()
        Do
            Application.DoEvents()
            ShowProgress(Duration)
            Threading.Thread.Sleep(100)
        Loop While Not Proc.HasExited
        Proc.WaitForExit()
        ShowProgress(Duration)
    End Sub

    Private Sub ShowProgress(ByVal Duration As Integer)
        If Duration > 0 Then
            pbProgress.Value = getProgress(Elapsed, Duration)
            lblProgress.Text = pbProgress.Value & "%"
        End If
    End Sub

    Private Sub ReadProgress(ByVal sender As Object, ByVal e As DataReceivedEventArgs)
        Dim Seconds As Double = getSeconds(e.Data)
        If Seconds >= 0 Then Elapsed = Seconds
    End Sub

    ''' <summary>
    ''' Reads the "time=00:01:02.50" part of an ffmpeg status line as seconds (62.5), or -1 when
    ''' the line has none.
    ''' </summary>
    Public Function getSeconds(ByVal Line As String) As Double
        Dim Start As Integer = InStr(Line, "time=")
        If Start = 0 Then Return -1
        Dim Parts() As String = Split(Split(Mid(Line, Start + 5), " ")(0), ":")
        If UBound(Parts) <> 2 Then Return -1
        Return Val(Parts(0)) * 3600 + Val(Parts(1)) * 60 + Val(Parts(2))
    End Function

    ''' <summary>
    ''' The share of Duration seconds done, from 0 to 100.
    ''' </summary>
    Public Function getProgress(ByVal Seconds As Double, ByVal Duration As Integer) As Integer
        If Duration <= 0 Then Return 0
        Return Math.Min(100, CInt(Int(Seconds * 100 / Duration)))
    End Function

    ''' <summary>
    ''' An output of size 0 marks the run as crashed and lists the file with its command line. The
    ''' first failure of a run empties the list that the last run left.
    ''' </summary>
    Public Sub CheckForCrash(ByVal Job As _Job, ByVal Arguments As String)
        If Job.outputFile.Size = 0 Then
            If Not frmMain.Crashed Then frmCrash.lvCrash.Items.Clear()
            frmMain.Crashed = True
            frmCrash.lvCrash.Items.Add(Job.inputFile.Name).SubItems.Add("ffmpeg " & Arguments)
        End If
    End Sub
End Class
