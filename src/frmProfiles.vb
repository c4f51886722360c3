''' <summary>
''' Lets the user pick, edit and save named ffmpeg argument profiles, each kept as a text file in
''' the application's Profiles\ffmpeg folder, and lock one as the profile in use. Choosing a name
''' loads its file into txtArgs, and saving writes txtArgs back and refreshes the list. Lock and
''' Unlock switch the editing controls. Lock also makes sure "-y" is in the arguments and stores the
''' profile in My.Settings through SaveSettings. Callers set the public Locked field before the form
''' loads, because the Load handler applies it.
''' </summary>
Public Class frmProfiles

    ''' <summary>
    ''' Shared path holder: PopulateList uses it as its loop variable, and the selection and save
    ''' handlers build the profile path in it.
    ''' </summary>
    Dim File As String
    Dim s As String

    ''' <summary>
    ''' Walks the control tree recursively and applies the fonts and button style from My.Settings.
    ''' Buttons get TextFont and are made flat unless ButtonStyles is exactly "Normal".
    ''' </summary>
    Public Sub setFonts(ByVal Container As Control)
        Dim B As Button

        For Each ctl As Control In Container.Controls
            If TypeOf ctl Is Label Or TypeOf ctl Is TextBox Or TypeOf ctl Is Button Then
                ctl.Font = My.Settings.TextFont
            End If

            If TypeOf ctl Is ComboBox Or TypeOf ctl Is ListView Then
                ctl.Font = My.Settings.ListFont
            End If

            If TypeOf ctl Is Button Then
                B = ctl
                If My.Settings.ButtonStyles = "Normal" Then
                    B.FlatStyle = FlatStyle.Standard
                Else
                    B.FlatStyle = FlatStyle.Flat
                End If
            End If
            If ctl.HasChildren Then setFonts(ctl)
        Next

    End Sub 'Setfonts

    Public Locked As Boolean

    Private Sub cmdLock_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdLock.Click
        ' Only an exactly empty box is refused, so text that is only spaces can still be locked.
        If txtArgs.Text = "" Then
            MsgBox("The profile is empty! You cannot lock an empty profile. " & vbCrLf & _
                   "Select a profile from the drop down list", vbExclamation)
            Exit Sub
        End If
        Call Lock()
    End Sub

    Private Sub cmdUnlock_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdUnlock.Click
        Call Unlock()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        SaveSettings()
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Public Sub Lock()

        ' Padding both ends lets the " -y " test match the flag at the start or end too. For
        ' example, "-i a -y" becomes " -i a -y ", the flag is found, and nothing is appended.
        txtArgs.Text = " " + txtArgs.Text + " "

        If Not txtArgs.Text.Contains(" -y ") Then
            ' Trim removes the padding before appending, so "-b 1M" becomes "-b 1M -y".
            txtArgs.Text = Trim(txtArgs.Text) + " -y"
        End If

        ' Removes the padding when the flag was already present and the line above did not run.
        txtArgs.Text = Trim(txtArgs.Text)

        Locked = True

        txtArgs.ReadOnly = True
        txtArgs.BorderStyle = BorderStyle.FixedSingle
        cmbName.Enabled = False
        cmdNew.Enabled = False
        cmdSave.Enabled = False
        cmdLock.Enabled = False
        cmdUnlock.Enabled = True

        imgLockOpen.Hide()
        imgLockLocked.Show()

        ' Locking saves at once, so the locked profile is stored even if the form is closed
        ' without OK.
        SaveSettings()


    End Sub 'Lock

    ''' <summary>
    ''' Unlocking leaves the "-y" added by Lock in place and saves nothing.
    ''' </summary>
    Public Sub Unlock()

        Locked = False

        txtArgs.ReadOnly = False
        txtArgs.BorderStyle = BorderStyle.Fixed3D
        cmbName.Enabled = True
        cmdNew.Enabled = True
        cmdSave.Enabled = True
        cmdLock.Enabled = True
        cmdUnlock.Enabled = False

        imgLockOpen.Show()
        imgLockLocked.Hide()

    End Sub

    Public Sub SaveSettings()
        My.Settings.LastProfile = txtArgs.Text
        My.Settings.LastProfileName = cmbName.Text
        ' The extension comes from the profile name, matching the help text that says to end the
        ' name with the wanted output extension.
        My.Settings.LastExtension = ProcessFiles(cmbName.Text, False, ReturnWhat.FileExtensionPart, False, "")
        My.Settings.Save()
    End Sub

    Private Sub frmProfiles_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtArgs.Select(0, 0)

        ' Height adds the top and bottom border sizes once each, and width adds the side border
        ' twice.
        Me.Height = pForm.Height + frmMain.WindowBorderTop + frmMain.WindowBorder
        Me.Width = pForm.Width + frmMain.WindowBorder + frmMain.WindowBorder

        ' A locked start also runs SaveSettings through Lock.
        If Locked = True Then
            Call Lock()
        Else
            Call Unlock()
        End If

        Call PopulateList()

    End Sub

    Public Sub PopulateList()
        cmbName.Items.Clear()

        If My.Computer.FileSystem.DirectoryExists(frmMain.AppPath & "\Profiles\ffmpeg") Then
            For Each File In My.Computer.FileSystem.GetFiles(frmMain.AppPath & "\Profiles\ffmpeg")
                ' Names are listed without the .meltedor.txt suffix, and the selection handler adds it
                ' back to build the path. Every file in the folder is listed, whatever its
                ' extension.
                cmbName.Items.Add(My.Computer.FileSystem.GetName(File).Replace(".meltedor.txt", ""))
            Next
        End If
    End Sub

    Private Sub cmbName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbName.SelectedIndexChanged
        ' Adds back the suffix stripped in PopulateList. If the file is missing, txtArgs keeps its
        ' current text.
        File = frmMain.AppPath & "\Profiles\ffmpeg\" & cmbName.Text & ".meltedor.txt"
        If My.Computer.FileSystem.FileExists(File) Then
            txtArgs.Text = My.Computer.FileSystem.ReadAllText(File)
        End If
    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        ' Clearing both fields lets a name typed into the combo box be saved as a new profile.
        cmbName.Text = ""
        txtArgs.Text = ""
        cmbName.Focus()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        ' The name is checked after trimming, but the untrimmed text goes into the path.
        ' WriteAllText with False overwrites a profile of the same name.
        If Trim(cmbName.Text) <> "" Then
            File = frmMain.AppPath & "\Profiles\ffmpeg\" & cmbName.Text & ".meltedor.txt"
            My.Computer.FileSystem.WriteAllText(File, txtArgs.Text, False)
            Call PopulateList()
        Else
            s = "Please give a name to the profile ." & vbCrLf
            s += "If you wish to save the converted" & vbCrLf
            s += "files with a particular extension" & vbCrLf
            s += "then append the extension to the end" & vbCrLf
            s += "of the profile name." & vbCrLf
            MsgBox(s, MsgBoxStyle.Critical)
            Exit Sub
        End If

    End Sub

    Private Sub imgHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgHelp.Click
        ' The help text is shown in the shared frmSummary dialog rather than in a message box.
        s = "If you do not lock this profile, then this profile will not be used for converting the files." + _
            " Instead, the profile generated on the Settings window will be used. So lock a profile if you wish to use it." + vbCrLf
        s += "To save the converted files with a particular extension "
        s += "append the extension to the end of the profile name." + vbCrLf
        s += "All profiles are saved as ordinary text files in the ""Profiles\ffmpeg"" folder "
        s += "with a .meltedor.txt extension" + vbCrLf
        frmSummary.txtSummary.Text = s
        frmSummary.ShowDialog()
    End Sub
End Class
