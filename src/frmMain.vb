' Main window of a batch media converter. It keeps the fixed Jobs array in step with the list view
' on frmMainSub, so that row i and Jobs(i) always describe the same file, and it drives adding,
' removing, playing and converting those files. AddFiles probes each new file with MediaInfo,
' fills that row's columns and marks problem files in red. Start asks for an output folder and
' gives every job its output path, then either hands off to frmProgress or runs ffmpeg.exe itself
' for each checked job in turn. addedFiles says how many leading Jobs slots are live, and all list
' maintenance shifts or clears slots to keep that true.
Imports System.IO
Public Class frmMain
#Region "VARIABLE DEFINITIONS"
    ''' <summary>
    ''' Set in Load to the program's own folder; ffmpeg.exe, ffplay.exe, MediaInfo.dll and the
    ''' Profiles folder are all looked for under it.
    ''' </summary>
    Public AppPath As String
    ''' <summary>
    ''' Filled by AddFiles from the first path of the last added batch, then saved as the
    ''' InputFolder setting so the next open dialog starts there.
    ''' </summary>
    Public VideoPath As String

    ''' <summary>
    ''' Border sizes measured once in Load, used to size the window so its client area exactly fits
    ''' pForm.
    ''' </summary>
    Public WindowBorderTop As Integer
    Public WindowBorder As Integer
    ''' <summary>
    ''' Shared loop counter used by setCheckedJobs, Start, Colourize, Clear and the debug handler,
    ''' so none of these may be called from inside another one's K loop; AddFiles declares its own
    ''' local K instead.
    ''' </summary>
    Public K As Integer
    ''' <summary>
    ''' Number of live jobs: slots 0 to addedFiles - 1 hold jobs, and Remove and Clear set freed
    ''' slots to Nothing.
    ''' </summary>
    Public addedFiles As Integer
    ''' <summary>
    ''' Count of ticked rows, refreshed by setCheckedJobs and reset by Clear.
    ''' </summary>
    Public checkedFiles As Integer
    ''' <summary>
    ''' Declared with an upper bound of 500, so it holds at most 501 jobs, at indices 0 to 500.
    ''' </summary>
    Public Jobs(500) As _Job
    ''' <summary>
    ''' The job being encoded during Start's inline loop, handed to frmProgress.CheckForCrash
    ''' together with its command line.
    ''' </summary>
    Dim Job As _Job
    Dim Proc As System.Diagnostics.Process
    ''' <summary>
    ''' Cleared at the start of every Start run and read after the batch to decide whether the crash
    ''' dialog is shown.
    ''' </summary>
    Public Crashed As Boolean
    ''' <summary>
    ''' Reset to False in Load; when True after a batch, Start calls the shutdown helper instead of
    ''' simply returning to the window.
    ''' </summary>
    Public TurnOffPC As Boolean
    ''' <summary>
    ''' Starts True, but Load immediately calls ToggleInfoPanel, so the window opens with the info
    ''' panel hidden.
    ''' </summary>
    Public ShowPanel As Boolean = True

#End Region
#Region "API and CONSTANTS"
    ''' <summary>
    ''' Win32 imports: ExitWindowsEx for logging off or shutting down, and Sleep for a blocking
    ''' pause in milliseconds.
    ''' </summary>
    Private Declare Function ExitWindows Lib "User32" Alias "ExitWindowsEx" (ByVal dwOptions As Long, ByVal dwReserved As Long) As Long
    Private Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer)

    ''' <summary>
    ''' Option flags for ExitWindowsEx; EWX_FORCE can be added to any of the others to skip the save
    ''' prompts.
    ''' </summary>
    Const EWX_LogOff As Long = 0 'Logs off current user
    Const EWX_SHUTDOWN As Long = 1 'Shuts down Windows and powers off system
    Const EWX_REBOOT As Long = 2 'Shuts down and restarts Windows
    Const EWX_FORCE As Long = 4 'Forces processes to Terminate; system will not prompt to save unsaved data
#End Region
#Region "Functions"
    ''' <summary>
    ''' Shows the MediaInfo report for one job in txtInfo. Passing -1 means "use the first selected
    ''' row", which requires at least one row to be selected; any other value is used directly as
    ''' the row and job index.
    ''' </summary>
    Public Sub showFileInfo(ByVal FileIndex As Integer)
        Dim index As Integer
        If FileIndex = -1 Then
            index = frmMainSub.lvFiles.SelectedIndices(0)
        Else
            index = FileIndex
        End If

        ' The box is emptied first so a file without available info never shows the previous
        ' file's report.
        frmMainSub.txtInfo.Text = ""

        If addedFiles <> 0 And Jobs(index).inputFile.MediaInfo.InfoAvailable = True Then
            frmMainSub.txtInfo.Text = Jobs(index).inputFile.MediaInfo.AllInfo
        End If
    End Sub
    ''' <summary>
    ''' Copies each row's tick state onto the job at the same index, so it relies on list rows and
    ''' Jobs slots being in step; Start calls it before the inline loop so only ticked files are
    ''' encoded.
    ''' </summary>
    Public Sub setCheckedJobs()
        For K = 0 To frmMainSub.lvFiles.Items.Count - 1
            If frmMainSub.lvFiles.Items(K).Checked = True Then
                Jobs(K).Checked = True
            Else
                Jobs(K).Checked = False
            End If
        Next
        checkedFiles = frmMainSub.lvFiles.CheckedItems.Count
    End Sub
    ''' <summary>
    ''' Runs a conversion batch. Nothing happens unless the user confirms a folder. Every added job
    ''' then gets an output path, whether ticked or not, and only checked jobs are encoded. The
    ''' crash and shutdown checks run after either encoding path, and the window is shown again at
    ''' the end.
    ''' </summary>
    Public Sub Start()
        Dim argumentstring As String
        Crashed = False

        ' Start the folder dialog at the last used output folder if it still exists, otherwise at
        ' the root of drive C.
        If My.Computer.FileSystem.DirectoryExists(My.Settings.OutputFolder) Then
            dlgFolder.SelectedPath = My.Settings.OutputFolder
        Else
            dlgFolder.SelectedPath = "C:\"
        End If

        dlgFolder.Description = "Select a folder for saving the converted files"
        If dlgFolder.ShowDialog = Windows.Forms.DialogResult.OK Then
            My.Settings.OutputFolder = dlgFolder.SelectedPath
            My.Settings.Save()

            ' A locked profile takes priority: the saved extension and profile arguments are used
            ' instead of whatever the format page currently shows.
            If frmProfiles.Locked Then
                For K = 0 To addedFiles - 1
                    Jobs(K).setOutputFileInfo(My.Settings.LastExtension, dlgFolder.SelectedPath)
                Next
            Else
                For K = 0 To addedFiles - 1
                    Jobs(K).setOutputFileInfo(frmFormat.cmbExtension.Text, dlgFolder.SelectedPath)
                Next
            End If
            ' The main window stays hidden for the whole batch and is shown again only after the
            ' crash and shutdown checks.
            Me.Hide()
            ' With the progress window, encoding is delegated to frmProgress.StartEncoding and the
            ' window is closed as soon as that call returns.
            If My.Settings.ShowProgressWindow Then
                frmProgress.Show()
                frmProgress.StartEncoding()
                frmProgress.Close()
            Else
                setCheckedJobs()
                For K = 0 To addedFiles - 1
                    If Jobs(K).Checked = True Then

                        Job = Jobs(K)
                        ' Re-read for each job, so a change made to the format page cannot mix
                        ' into a running batch only if the profile is locked.
                        If frmProfiles.Locked Then
                            argumentstring = Trim(My.Settings.LastProfile)
                        Else
                            frmFormat.SetArgumentString()
                            argumentstring = Trim(frmFormat.ArgumentString)
                        End If
                        ' Builds the full ffmpeg command line; for input C:\a.avi, arguments
                        ' "-vcodec x" and output D:\a.mp4 it becomes -i "C:\a.avi" -vcodec x
                        ' "D:\a.mp4". The quotes keep paths with spaces intact.
                        argumentstring = "-i """ & Job.inputFile.File & """ " & Trim(argumentstring) & " """ & Job.outputFile.File & """"
                        Proc = New System.Diagnostics.Process
                        With Proc.StartInfo
                            ' The program is named without a folder, so the shell finds ffmpeg.exe
                            ' by its usual search, and the encoder runs in its own window.
                            .FileName = "ffmpeg.exe"
                            .Arguments = argumentstring
                            .UseShellExecute = True
                        End With
                        Proc.Start()

                        ' Waits for the encoder by pumping window messages so the UI keeps
                        ' repainting; this spins the CPU until ffmpeg exits, and jobs run strictly
                        ' one after another.
                        Do
                            Application.DoEvents()
                        Loop While Not Proc.HasExited
                        Proc.Close()

                        ' An output size of 0 stands for "no output file was written", which
                        ' CheckForCrash receives along with the command line.
                        If My.Computer.FileSystem.FileExists(Job.outputFile.File) Then
                            Job.outputFile.Size = My.Computer.FileSystem.GetFileInfo(Job.outputFile.File).Length
                        Else
                            Job.outputFile.Size = 0
                        End If

                        frmProgress.CheckForCrash(Job, argumentstring)
                    End If
                Next
            End If


            ' Shown once after the whole batch rather than after each failed job.
            If Crashed Then frmCrash.ShowDialog()
            If TurnOffPC Then GetOutOfWindows.ExitViaShutdown()

            Me.Show()
        End If
    End Sub
    ''' <summary>
    ''' Opens the file dialog at the last input folder, or the root of drive C if that folder no
    ''' longer exists, and passes every chosen path to AddFiles.
    ''' </summary>
    Public Sub Add()
        If My.Computer.FileSystem.DirectoryExists(My.Settings.InputFolder) Then
            dlgFileOpen.InitialDirectory = My.Settings.InputFolder
        Else
            dlgFileOpen.InitialDirectory = "C:\"
        End If
        If dlgFileOpen.ShowDialog = Windows.Forms.DialogResult.OK Then
            AddFiles(dlgFileOpen.FileNames)
        End If
    End Sub
    ''' <summary>
    ''' Stripes the list: even rows white, odd rows WhiteSmoke, so row 0 is white. It is rerun after
    ''' adds and removals because removing a row shifts every later row's parity.
    ''' </summary>
    Public Sub Colourize()
        Dim useWhite As Boolean = True
        For K = 0 To frmMainSub.lvFiles.Items.Count - 1
            If useWhite Then
                frmMainSub.lvFiles.Items(K).BackColor = Color.White
            Else
                frmMainSub.lvFiles.Items(K).BackColor = Color.WhiteSmoke
            End If
            useWhite = Not useWhite
        Next
    End Sub
    ''' <summary>
    ''' Adds each path not already present as a new job and list row. i is the next free slot and
    ''' the index of the row being added, because new rows are appended at the end of a list that
    ''' already holds addedFiles rows.
    ''' </summary>
    Public Sub AddFiles(ByVal Array() As String)
        Dim i As Integer
        Dim File As String
        Dim J As Integer
        Dim K As Integer
        Dim useWhite As Boolean = True
        i = addedFiles

        For K = 0 To UBound(Array)
            File = Array(K)
            Dim canAdd As Boolean = True
            ' A path is skipped when it equals an existing job's input path by plain string
            ' comparison, so the same file spelled with different letter case counts as new.
            If addedFiles > 0 Then
                For J = 0 To addedFiles - 1
                    If File = Jobs(J).inputFile.File Then
                        canAdd = False
                    End If
                Next
            End If

            If canAdd Then
                ' MediaInfo must be read before the row is built, since every column after the
                ' title comes from it.
                Jobs(i) = New _Job(File)
                With Jobs(i)
                    .inputFile.getMediaInfo()
                    ' Column order is title, extension, size, play time, audio codec, audio
                    ' bitrate, channels, sampling rate, video codec, video bitrate, frame size and
                    ' frame rate; each missing value still adds an empty cell so later columns
                    ' stay aligned.
                    frmMainSub.lvFiles.Items.Add(.inputFile.Title)
                    frmMainSub.lvFiles.Items(i).SubItems.Add(.inputFile.Extension)
                    ' Units are appended only when a value exists, so an unknown size shows an
                    ' empty cell rather than a bare " MiB".
                    If .inputFile.MediaInfo.General.Filesize <> "" Then
                        frmMainSub.lvFiles.Items(i).SubItems.Add(.inputFile.MediaInfo.General.Filesize & " MiB")
                    Else
                        frmMainSub.lvFiles.Items(i).SubItems.Add("")
                    End If
                    frmMainSub.lvFiles.Items(i).SubItems.Add(.inputFile.MediaInfo.General.PlayTime)

                    frmMainSub.lvFiles.Items(i).SubItems.Add(.inputFile.MediaInfo.Audio.Codec)
                    If .inputFile.MediaInfo.Audio.Bitrate <> "" Then
                        frmMainSub.lvFiles.Items(i).SubItems.Add(.inputFile.MediaInfo.Audio.Bitrate & " Kbps")
                    Else
                        frmMainSub.lvFiles.Items(i).SubItems.Add("")
                    End If
                    If .inputFile.MediaInfo.Audio.Channels <> "" Then
                        frmMainSub.lvFiles.Items(i).SubItems.Add(.inputFile.MediaInfo.Audio.Channels & " Channels")
                    Else
                        frmMainSub.lvFiles.Items(i).SubItems.Add("")
                    End If
                    If .inputFile.MediaInfo.Audio.SamplingRate <> "" Then
                        frmMainSub.lvFiles.Items(i).SubItems.Add(.inputFile.MediaInfo.Audio.SamplingRate & " KHz")
                    Else
                        frmMainSub.lvFiles.Items(i).SubItems.Add("")
                    End If

                    frmMainSub.lvFiles.Items(i).SubItems.Add(.inputFile.MediaInfo.Video.Codec)
                    If .inputFile.MediaInfo.Video.Bitrate <> "" Then
                        frmMainSub.lvFiles.Items(i).SubItems.Add(.inputFile.MediaInfo.Video.Bitrate & " Kbps")
                    Else
                        frmMainSub.lvFiles.Items(i).SubItems.Add("")
                    End If
                    ' Frame size is shown only when both dimensions are known, for example
                    ' "720x576"; if either is empty the cell is left blank.
                    If .inputFile.MediaInfo.Video.Width = "" Or .inputFile.MediaInfo.Video.Height = "" Then
                        frmMainSub.lvFiles.Items(i).SubItems.Add("")
                    Else
                        frmMainSub.lvFiles.Items(i).SubItems.Add(.inputFile.MediaInfo.Video.Width & "x" & .inputFile.MediaInfo.Video.Height)
                    End If
                    If .inputFile.MediaInfo.Video.Framerate <> "" Then
                        frmMainSub.lvFiles.Items(i).SubItems.Add(.inputFile.MediaInfo.Video.Framerate & " fps")
                    Else
                        frmMainSub.lvFiles.Items(i).SubItems.Add("")
                    End If

                    If useWhite Then
                        frmMainSub.lvFiles.Items(K).BackColor = Color.White
                    Else
                        frmMainSub.lvFiles.Items(K).BackColor = Color.WhiteSmoke
                    End If
                    useWhite = Not useWhite

                    With .inputFile.MediaInfo
                        ' Val turns an empty stream count into 0, so a file where MediaInfo
                        ' reported neither audio nor video streams gets the "format not detected"
                        ' warning.
                        If Val(.General.AudioStreams) = 0 And Val(.General.VideoStreams) = 0 Then
                            Jobs(i).Warnings.Enabled = True
                            Jobs(i).Warnings.Message += "MediaInfo could not detect the file format     " & vbCrLf
                            Jobs(i).Warnings.Message += "MediaInfo could not find any audio or video streams     " & vbCrLf
                            frmMainSub.lvFiles.Items(i).ForeColor = Color.Red
                        End If
                        ' Each further check only runs when its field is non-empty, so Int is
                        ' applied only to values MediaInfo actually reported.
                        If .General.AudioStreams <> "" Then
                            If Int(.General.Duration) = 0 Then
                                Jobs(i).Warnings.Enabled = True
                                Jobs(i).Warnings.Message += "MediaInfo could not detect the playback time     " & vbCrLf
                                Jobs(i).Warnings.Message += "Progress information will not be shown for this file during encoding     " & vbCrLf

                                frmMainSub.lvFiles.Items(i).ForeColor = Color.Red
                            End If
                        End If
                        ' More than two channels is flagged, for example 6 channel audio gives
                        ' "This file contains 6 channel audio".
                        If .Audio.Channels <> "" Then
                            If Int(.Audio.Channels) > 2 Then
                                Jobs(i).Warnings.Enabled = True
                                Jobs(i).Warnings.Message += "This file contains " & .Audio.Channels & " channel audio     " & vbCrLf
                                frmMainSub.lvFiles.Items(i).ForeColor = Color.Red
                            End If
                        End If
                        If .General.AudioStreams <> "" Then
                            If Int(.General.AudioStreams) > 1 Then
                                Jobs(i).Warnings.Enabled = True
                                Jobs(i).Warnings.Message += "This file contains multiple audio streams     " & vbCrLf
                                Jobs(i).Warnings.Message += "Only the first audio stream will be encoded     " & vbCrLf
                                Jobs(i).Warnings.Message += "Remaining audio streams will be ignored     " & vbCrLf
                                frmMainSub.lvFiles.Items(i).ForeColor = Color.Red
                            End If
                        End If

                        If .General.VideoStreams <> "" Then
                            If Int(.General.VideoStreams) > 1 Then
                                Jobs(i).Warnings.Enabled = True
                                Jobs(i).Warnings.Message += "This file contains multiple video streams     " & vbCrLf
                                Jobs(i).Warnings.Message += "Only the first video stream will be encoded     " & vbCrLf
                                Jobs(i).Warnings.Message += "Remaining video streams will be ignored     " & vbCrLf
                                frmMainSub.lvFiles.Items(i).ForeColor = Color.Red
                            End If
                        End If
                    End With

                    ' New jobs start ticked both in the list and in the job, keeping the two in
                    ' agreement until setCheckedJobs runs.
                    frmMainSub.lvFiles.Items(i).Checked = True
                    .Checked = True
                End With
                i += 1
                ' Lets the window repaint between files, since MediaInfo probing of a long batch
                ' otherwise freezes the list.
                Application.DoEvents()

            End If

        Next
        ' Uses the first path of the batch, even if it was skipped as a duplicate, so the saved
        ' input folder follows the last dialog choice.
        VideoPath = ProcessFiles(Array(0), False, ReturnWhat.ParentFolderPath, False, "")
        ' addedFiles is only updated after the loop, and i has counted exactly the paths that were
        ' added.
        addedFiles = i

        ' Shows the first file's report whenever the list has rows, which need not be a file from
        ' this batch.
        If frmMainSub.lvFiles.Items.Count > 0 Then
            showFileInfo(0)
        End If

        My.Settings.InputFolder = VideoPath
        My.Settings.Save()

        ' Restripes the whole list so colours stay alternating over old and new rows alike.
        Colourize()
    End Sub
    ''' <summary>
    ''' Removes every selected row and its job, one at a time, by always taking the first remaining
    ''' selected index. Later jobs shift down one slot so Jobs stays aligned with the list, whose
    ''' rows shift the same way on RemoveAt.
    ''' </summary>
    Public Sub Remove()
        Dim I As Integer
        Dim J As Integer
        While frmMainSub.lvFiles.SelectedIndices.Count > 0
            I = frmMainSub.lvFiles.SelectedIndices.Item(0)

            For J = I To addedFiles - 2
                Jobs(J) = Jobs(J + 1)
            Next
            Jobs(J) = Nothing
            frmMainSub.lvFiles.Items.RemoveAt(I)
            addedFiles -= 1
        End While
        Colourize()
    End Sub
    ''' <summary>
    ''' Empties the job slots, the list and the info box, and resets both counters to zero.
    ''' </summary>
    Public Sub Clear()
        For K = 0 To addedFiles - 1
            Jobs(K) = Nothing
        Next
        frmMainSub.lvFiles.Items.Clear()
        frmMainSub.txtInfo.Clear()
        addedFiles = 0
        checkedFiles = 0
    End Sub
    ''' <summary>
    ''' Opens one file in ffplay and waits until the player closes. It only runs when ffplay.exe
    ''' exists in the program folder; otherwise it shows an error box.
    ''' </summary>
    Public Sub Play()
        Dim fileNumber As Integer
        Dim shellPrompt As String

        If My.Computer.FileSystem.FileExists(AppPath & "\ffplay.exe") Then
            ' Plays the first selected file, or the first file in the list when nothing is
            ' selected. An empty list plays nothing.
            If frmMainSub.lvFiles.SelectedItems.Count > 0 Then
                fileNumber = frmMainSub.lvFiles.SelectedIndices(0)
            ElseIf frmMainSub.lvFiles.Items.Count > 0 Then
                fileNumber = 0
            Else
                Exit Sub
            End If
            ' The input path is wrapped in Chr(34) quotes so paths with spaces reach the player as
            ' one argument.
            shellPrompt = "ffplay " & Chr(34) & Jobs(fileNumber).inputFile.File & Chr(34)
            Call ShellAndWaitForTermination(shellPrompt, AppWinStyle.NormalFocus, "", 2000000000)

        Else
            shellPrompt = "File not found !" & vbCrLf
            shellPrompt = shellPrompt & _
                "The following file is missing from the MELTEDOR program folder"
            shellPrompt = shellPrompt & _
                vbCrLf & ">> FFplay.exe"
            MsgBox(shellPrompt, MsgBoxStyle.Critical, "File missing!")
        End If
    End Sub
    ''' <summary>
    ''' Preloads the last used profile name and arguments before opening the Profiles window
    ''' modally.
    ''' </summary>
    Public Sub Profiles()
        frmProfiles.cmbName.Text = My.Settings.LastProfileName
        frmProfiles.txtArgs.Text = My.Settings.LastProfile
        frmProfiles.ShowDialog()
    End Sub
    ''' <summary>
    ''' While a profile is locked the settings window is refused and the Profiles window opens
    ''' instead, so the user can unlock there.
    ''' </summary>
    Public Sub Settings()
        If frmProfiles.Locked Then
            MsgBox("A profile has been locked on the Profiles window. Unlock it before clicking Settings", MsgBoxStyle.Exclamation)
            frmProfiles.ShowDialog()
        Else
            frmSettings.ShowDialog()
        End If
    End Sub
    Public Sub Options()
        frmPreferences.ShowDialog()
    End Sub
    ''' <summary>
    ''' Guards Start against an empty job list.
    ''' </summary>
    Public Sub Convert()
        If addedFiles = 0 Then
            MsgBox("The job list is empty.Please add some files to convert", MsgBoxStyle.Exclamation)
        Else
            Start()
        End If
    End Sub
    Public Sub About()
        frmAbout.ShowDialog()
    End Sub

#End Region
#Region "Event Handlers"
    ''' <summary>
    ''' Hides the tray icon so it doesn't linger in the notification area, saves settings, and then
    ''' ends the whole process.
    ''' </summary>
    Private Sub frmMain_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        TrayIcon.Visible = False
        My.Settings.Save()
        End
    End Sub
    ''' <summary>
    ''' Debug listing: the two counters, then one line per job with its Checked value written
    ''' directly before its name, for example "TrueC:\clip.avi".
    ''' </summary>
    Private Sub cmdDebugList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDebugList.Click
        Dim tempstring As String

        tempstring = "addedfiles=" & addedFiles & "  checkedfiles=" & checkedFiles
        For K = 0 To addedFiles - 1
            tempstring = tempstring & vbCrLf & Jobs(K).Checked & "" & Jobs(K).inputFile.Name
        Next
        MsgBox(tempstring)
    End Sub
    ''' <summary>
    ''' Startup. Settings pages are moved into the settings window, the window is sized, and format
    ''' defaults are applied. Then the program exits if ffmpeg.exe or MediaInfo.dll is missing, and
    ''' the profile folders are created if needed.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim shellPrompt As String

        ' Every run starts with no locked profile and no pending shutdown.
        frmProfiles.Locked = False
        TurnOffPC = False
        AppPath = My.Application.Info.DirectoryPath

        frmPreferences.setPreferences()

        ' Each settings page lives as a panel that is reparented into frmSettings.pPage; all are
        ' hidden and then the format page alone is shown, so it is the page visible when Settings
        ' first opens.
        frmFormat.pForm.Parent = frmSettings.pPage
        frmVideo.pForm.Parent = frmSettings.pPage
        frmAudio.pForm.Parent = frmSettings.pPage
        frmAdvancedOptions.pForm.Parent = frmSettings.pPage
        frmTime.pForm.Parent = frmSettings.pPage
        frmSettingsArgs.pForm.Parent = frmSettings.pPage

        frmFormat.pForm.Hide()
        frmVideo.pForm.Hide()
        frmAudio.pForm.Hide()
        frmAdvancedOptions.pForm.Hide()
        frmTime.pForm.Hide()
        frmSettingsArgs.pForm.Hide()
        frmFormat.pForm.Show()

        ' Navigation entries are rebuilt from scratch so repeated loads never duplicate them.
        frmSettings.lstNav.Items.Clear()
        frmSettings.lstNav.Items.Add(" Format and codecs")
        frmSettings.lstNav.Items.Add(" Video quality")
        frmSettings.lstNav.Items.Add(" Video options")
        frmSettings.lstNav.Items.Add(" Audio options")
        frmSettings.lstNav.Items.Add(" Advanced")

        ' Every secondary window takes this form's icon so the program looks the same in each
        ' window and in the tray.
        frmProfiles.Icon = Icon
        frmSettings.Icon = Icon
        frmLAME_Advanced.Icon = Icon
        frmAbout.Icon = Icon
        frmSummary.Icon = Icon
        frmCrash.Icon = Icon
        frmPreferences.Icon = Icon
        frmProgress.Icon = Icon

        TrayIcon.Icon = Icon

        ' With Width 816 and client width 800 the side border is 8; with Height 639 and client
        ' height 600 the top border is 639 - 600 - 8 = 31.
        WindowBorder = (Me.Width - Me.ClientRectangle.Width) / 2
        WindowBorderTop = Me.Height - Me.ClientRectangle.Height - WindowBorder

        ' Sizes the window so its client area exactly fits pForm, before maximizing.
        Me.Height = pForm.Height + WindowBorderTop + WindowBorder
        Me.Width = pForm.Width + WindowBorder + WindowBorder

        Me.WindowState = FormWindowState.Maximized

        ' Set True and then toggled, so the list starts directly in pSingle and the split panel
        ' starts hidden.
        ShowPanel = True
        ' The split panel is placed inside pSingle here, before ToggleInfoPanel and resizeForm
        ' size it.
        frmMainSub.pDouble.Parent = Me.pSingle

        ToggleInfoPanel()
        resizeForm()

        ' Picks the default format, then sets codecs and their defaults, and builds the argument
        ' string last from those choices.
        frmFormat.cmbFormat.SelectedIndex = 5
        frmFormat.SetFormat()

        frmFormat.SetAudioCodec()
        frmFormat.SetAudioCodecDefaults()
        frmFormat.SetVideoCodec()
        frmFormat.SetVideoCodecDefaults()
        frmFormat.SetArgumentString()

        ' Without the encoder nothing can be converted, so the program shows an error and
        ' terminates at once.
        If Not My.Computer.FileSystem.FileExists(AppPath & "\ffmpeg.exe") Then
            shellPrompt = "File not found !" & vbCrLf
            shellPrompt = shellPrompt & _
                "The following files are missing:"
            shellPrompt = shellPrompt & _
                vbCrLf & ">> FFmpeg.exe" & vbCrLf
            shellPrompt = shellPrompt & _
                vbCrLf & "Please place a copy of ffmpeg.exe in the MELTEDOR prgram folder"
            shellPrompt = shellPrompt & _
                vbCrLf & "This program cannot continue and will now exit"

            MsgBox(shellPrompt, MsgBoxStyle.Critical, "File missing!")

            End

        End If

        ' The same check for the MediaInfo library, which AddFiles needs to probe every file.
        If Not My.Computer.FileSystem.FileExists(AppPath & "\MediaInfo.dll") Then
            shellPrompt = "File not found !" & vbCrLf
            shellPrompt = shellPrompt & _
                "The following files are missing:"
            shellPrompt = shellPrompt & _
                vbCrLf & ">> MediaInfo.dll" & vbCrLf
            shellPrompt = shellPrompt & _
                vbCrLf & "Please place a copy of mediainfo.dll in the MELTEDOR program folder"
            shellPrompt = shellPrompt & _
                vbCrLf & "This program cannot continue and will now exit"

            MsgBox(shellPrompt, MsgBoxStyle.Critical, "File missing!")

            End
        End If

        ' Creates Profiles and then Profiles\ffmpeg under the program folder; the parent has to
        ' exist first.
        If Not My.Computer.FileSystem.DirectoryExists(AppPath & "\Profiles") Then
            My.Computer.FileSystem.CreateDirectory(AppPath & "\Profiles")
        End If
        If Not My.Computer.FileSystem.DirectoryExists(AppPath & "\Profiles\ffmpeg") Then
            My.Computer.FileSystem.CreateDirectory(AppPath & "\Profiles\ffmpeg")
        End If
    End Sub
    ''' <summary>
    ''' Each toolbar button is a panel, a label and an image, and all three are wired to one handler
    ''' so a click anywhere on the button works.
    ''' </summary>
    Private Sub Add_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        lblAdd.Click, panelAdd.Click, imgAdd.Click
        Add()
    End Sub
    ''' <summary>
    ''' Hover highlight: entering any part of a button paints its panel with lblColor's colour, and
    ''' leaving restores lblColor2's.
    ''' </summary>
    Private Sub Add_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        lblAdd.MouseEnter, panelAdd.MouseEnter, imgAdd.MouseEnter
        panelAdd.BackColor = lblColor.BackColor
    End Sub
    Private Sub Add_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        lblAdd.MouseLeave, panelAdd.MouseLeave, imgAdd.MouseLeave
        panelAdd.BackColor = lblColor2.BackColor
    End Sub
    Private Sub Remove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        lblRemove.Click, panelRemove.Click, imgRemove.Click
        Remove()
    End Sub
    Private Sub Remove_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    lblRemove.MouseEnter, panelRemove.MouseEnter, imgRemove.MouseEnter
        panelRemove.BackColor = lblColor.BackColor
    End Sub
    Private Sub Remove_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        lblRemove.MouseLeave, panelRemove.MouseLeave, imgRemove.MouseLeave
        panelRemove.BackColor = lblColor2.BackColor
    End Sub
    Private Sub Clear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        lblClear.Click, panelClear.Click, imgClear.Click
        Clear()
    End Sub
    Private Sub Clear_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    lblClear.MouseEnter, panelClear.MouseEnter, imgClear.MouseEnter
        panelClear.BackColor = lblColor.BackColor
    End Sub
    Private Sub Clear_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        lblClear.MouseLeave, panelClear.MouseLeave, imgClear.MouseLeave
        panelClear.BackColor = lblColor2.BackColor
    End Sub
    Private Sub Play_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        lblPlay.Click, panelPlay.Click, imgPlay.Click
        Play()
    End Sub
    Private Sub Play_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    lblPlay.MouseEnter, panelPlay.MouseEnter, imgPlay.MouseEnter
        panelPlay.BackColor = lblColor.BackColor
    End Sub
    Private Sub Play_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        lblPlay.MouseLeave, panelPlay.MouseLeave, imgPlay.MouseLeave
        panelPlay.BackColor = lblColor2.BackColor
    End Sub
    Private Sub Settings_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        lblSettings.Click, panelSettings.Click, imgSettings.Click
        Settings()
    End Sub
    Private Sub Settings_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    lblSettings.MouseEnter, panelSettings.MouseEnter, imgSettings.MouseEnter
        panelSettings.BackColor = lblColor.BackColor
    End Sub
    Private Sub Settings_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        lblSettings.MouseLeave, panelSettings.MouseLeave, imgSettings.MouseLeave
        panelSettings.BackColor = lblColor2.BackColor
    End Sub
    Private Sub Convert_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        lblConvert.Click, panelConvert.Click, imgConvert.Click
        Convert()
    End Sub
    Private Sub Convert_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    lblConvert.MouseEnter, panelConvert.MouseEnter, imgConvert.MouseEnter
        panelConvert.BackColor = lblColor.BackColor
    End Sub
    Private Sub Convert_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        lblConvert.MouseLeave, panelConvert.MouseLeave, imgConvert.MouseLeave
        panelConvert.BackColor = lblColor2.BackColor
    End Sub
    Private Sub About_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        lblAbout.Click, panelAbout.Click, imgAbout.Click
        About()
    End Sub
    Private Sub About_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    lblAbout.MouseEnter, panelAbout.MouseEnter, imgAbout.MouseEnter
        panelAbout.BackColor = lblColor.BackColor
    End Sub
    Private Sub About_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        lblAbout.MouseLeave, panelAbout.MouseLeave, imgAbout.MouseLeave
        panelAbout.BackColor = lblColor2.BackColor
    End Sub
    Private Sub Profiles_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        lblProfiles.Click, panelProfiles.Click, imgProfiles.Click
        Profiles()
    End Sub
    Private Sub Profiles_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    lblProfiles.MouseEnter, panelProfiles.MouseEnter, imgProfiles.MouseEnter
        panelProfiles.BackColor = lblColor.BackColor
    End Sub
    Private Sub Profiles_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        lblProfiles.MouseLeave, panelProfiles.MouseLeave, imgProfiles.MouseLeave
        panelProfiles.BackColor = lblColor2.BackColor
    End Sub
    Private Sub Options_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        lblOptions.Click, panelOptions.Click, imgOptions.Click
        Options()
    End Sub
    Private Sub Options_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    lblOptions.MouseEnter, panelOptions.MouseEnter, imgOptions.MouseEnter
        panelOptions.BackColor = lblColor.BackColor
    End Sub
    Private Sub Options_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        lblOptions.MouseLeave, panelOptions.MouseLeave, imgOptions.MouseLeave
        panelOptions.BackColor = lblColor2.BackColor
    End Sub
    ''' <summary>
    ''' Stretches pForm over the client area and gives pSingle a 20 pixel margin. With a 1000 by 700
    ''' client and pSingle at Y = 60, pSingle becomes 980 by 620.
    ''' </summary>
    Public Sub resizeForm()
        pForm.Width = Me.ClientRectangle.Width
        pForm.Height = Me.ClientRectangle.Height

        pSingle.Width = pForm.Width - 20
        pSingle.Height = pForm.Height - pSingle.Location.Y - 20

        ' The split panel always matches pSingle, even while it is hidden, so showing it later
        ' needs no extra sizing step.
        frmMainSub.pDouble.Size = pSingle.Size

        ' When the info panel is hidden the list sits directly in pSingle and is widened to 10
        ' pixels less than it.
        If Not ShowPanel Then frmMainSub.lvFiles.Width = pSingle.Width - 10
    End Sub
    ''' <summary>
    ''' Keeps the layout in step with every change of window size, including the maximize done in
    ''' Load.
    ''' </summary>
    Private Sub frmMain_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        resizeForm()
    End Sub
    ''' <summary>
    ''' Flips ShowPanel and moves the list between the left half of the split panel and pSingle.
    ''' ResizePanels runs only on the showing path, after the split panel has been sized.
    ''' </summary>
    Public Sub ToggleInfoPanel()
        ShowPanel = Not ShowPanel
        If ShowPanel Then
            frmMainSub.lvFiles.Parent = frmMainSub.pDouble.Panel1
            frmMainSub.pDouble.Size = pSingle.Size
            frmMainSub.pDouble.Show()
            frmMainSub.ResizePanels()
        Else
            frmMainSub.lvFiles.Parent = pSingle
            frmMainSub.pDouble.Hide()
        End If

    End Sub

#End Region

End Class
