''' <summary>
''' The start: the main window, the check for ffmpeg.exe and MediaInfo.dll, and the close. The
''' last two end the program, so they run it in a program folder of their own and close its
''' windows through the window manager, as a user would.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub MainWindowOpensWithItsToolbarAndAnEmptyQueue()
        OnUI(Sub()
                 ' Clear comes first, because the shared main window may still hold rows from an
                 ' earlier test.
                 Main.Clear()
                 Assert.Equal("MELTEDOR 2008.5", Main.Text)
                 ' Every toolbar panel but pSingle holds exactly one Label, or Single throws; the
                 ' labels are read in the panels' control order.
                 Dim Buttons = Main.pForm.Controls.OfType(Of Panel)().Where(Function(P) P IsNot Main.pSingle).Select(Function(P) P.Controls.OfType(Of Label)().Single().Text)
                 Assert.Equal(New String() {"Add", "Remove", "Clear", "Play", "Profiles", "Settings", "Options", "Convert", "About"}, Buttons)
                 Assert.Same(Main.pSingle, Files.Parent)
                 Assert.Empty(Files.Items)
                 Assert.True(Directory.Exists(Path.Combine(Folder, "Profiles", "ffmpeg")))
             End Sub)
    End Sub

    ''' <summary>
    ''' Lays a program folder of the built program and the links, less Missing.
    ''' </summary>
    Private Function Lay(ByVal Name As String, Optional ByVal Missing As String = "") As String
        Dim Laid As String = NewFolder(Name)
        ' cp runs in the test folder, which Run sets as the working directory, and -P copies
        ' symbolic links as links instead of copying the files they point at.
        Run("cp", "-P MELTEDOR.exe MELTEDOR.exe.config System.Buffers.dll System.Memory.dll System.Numerics.Vectors.dll System.Resources.Extensions.dll System.Runtime.CompilerServices.Unsafe.dll ffmpeg.exe ffplay.exe MediaInfo.dll """ & Laid & """")
        If Missing <> "" Then File.Delete(Path.Combine(Laid, Missing))
        Return Laid
    End Function

    Private Function Run(ByVal Program As String, ByVal Arguments As String) As String
        Dim Info As New ProcessStartInfo(Program, Arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True, .WorkingDirectory = Folder}
        Dim Started As Process = Process.Start(Info)
        ' Output is read to the end before WaitForExit, so a full pipe cannot stall the child
        ' while this waits.
        Dim Output As String = Started.StandardOutput.ReadToEnd()
        Started.WaitForExit()
        Return Output
    End Function

    Private Function WindowIds() As IEnumerable(Of String)
        ' The first space-separated field of each wmctrl -l line is the window id.
        Return Run("wmctrl", "-l").Split(ChrW(10)).Where(Function(L) L <> "").Select(Function(L) L.Split(" "c)(0))
    End Function

    ''' <summary>
    ''' Waits for a window titled Title that is not among Before, and closes it.
    ''' </summary>
    Private Sub CloseNewWindow(ByVal Title As String, ByVal Before As IEnumerable(Of String))
        ' Polls up to 600 times, 100 ms apart (about a minute), for a window whose line ends with
        ' the title and whose id was not there before; wmctrl -i -c then closes it by id, as the
        ' window manager would.
        For Wait As Integer = 1 To 600
            For Each Line As String In Run("wmctrl", "-l").Split(ChrW(10))
                If Line.EndsWith(" " & Title) And Not Before.Contains(Line.Split(" "c)(0)) Then
                    Run("wmctrl", "-i -c " & Line.Split(" "c)(0))
                    Exit Sub
                End If
            Next
            Threading.Thread.Sleep(100)
        Next
        Throw New Xunit.Sdk.XunitException("No window " & Title)
    End Sub

    Private Function Start(ByVal Laid As String) As Process
        Return Process.Start(New ProcessStartInfo("mono", "MELTEDOR.exe") With {.UseShellExecute = False, .WorkingDirectory = Laid})
    End Function

    <Fact>
    Public Sub AMissingFFmpegOrMediaInfoIsNamedAndEndsTheProgram()
        For Each Missing As String In {"ffmpeg.exe", "MediaInfo.dll"}
            Dim Laid As String = Lay("missing", Missing)
            Dim Before = WindowIds().ToList()
            Dim Program As Process = Start(Laid)
            CloseNewWindow("File missing!", Before)
            ' Once the message is closed, the program must exit with code 0 within 30 s, and it
            ' must stop before making its Profiles folder.
            Assert.True(Program.WaitForExit(30000))
            Assert.Equal(0, Program.ExitCode)
            Assert.False(Directory.Exists(Path.Combine(Laid, "Profiles")))
        Next
    End Sub

    <Fact>
    Public Sub ClosingTheWindowSavesTheSettingsAndEndsTheProgram()
        Dim Laid As String = Lay("closed")
        Dim Before = WindowIds().ToList()
        Dim Program As Process = Start(Laid)
        For Wait As Integer = 1 To 600
            ' The Profiles folder appearing is taken as the sign that startup went far enough; the
            ' extra second gives the window time to appear.
            If Directory.Exists(Path.Combine(Laid, "Profiles", "ffmpeg")) Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Threading.Thread.Sleep(1000)
        ' The mark is set a second back, so a file written at closing time still counts even if
        ' file times are coarse.
        Dim Closing As Date = Now.AddSeconds(-1)
        CloseNewWindow("MELTEDOR 2008.5", Before)
        Assert.True(Program.WaitForExit(30000))
        Assert.Equal(0, Program.ExitCode)
        ' user.config is searched for in any folder under the program's folder in local
        ' application data.
        Dim Saved = Directory.GetFiles(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "MELTEDOR"), "user.config", SearchOption.AllDirectories)
        Assert.Contains(Saved, Function(F) File.GetLastWriteTime(F) >= Closing)
    End Sub
End Class
