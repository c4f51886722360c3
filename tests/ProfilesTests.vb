''' <summary>
''' Profiles: saved ffmpeg arguments that, once locked, Convert uses instead of the Settings.
''' </summary>
Public Class ProfilesTests

    <Fact>
    Public Sub ProfilesSaveListLoadLockAndKeepTheLastOne()
        OnUI(Sub()
                 Dim Profiles As frmProfiles = MyProject.Forms.frmProfiles
                 Dim Saved As String = Path.Combine(Folder, "Profiles", "ffmpeg", "mpeg4 clip.avi.meltedor.txt")
                 ' Deleting an earlier copy makes the check after Save depend on this run's write.
                 If File.Exists(Saved) Then File.Delete(Saved)
                 MySettings.Default.LastProfileName = "earlier"
                 ' Seeded values the dialog must show when it opens, checked through Shown below.
                 MySettings.Default.LastProfile = "-vcodec copy"
                 Dim Shown As String = ""
                 ' The first reply works the Profiles window; the two OKs answer, in order, the
                 ' messages from saving without a name and locking an empty profile, returned as
                 ' Seen(1) and Seen(2).
                 Dim Seen = Answer(Sub() Main.Profiles(),
                                   Sub(F)
                                       Shown = Profiles.cmbName.Text & "|" & Profiles.txtArgs.Text
                                       Profiles.cmbName.Text = "mpeg4 clip.avi"
                                       Profiles.txtArgs.Text = "-vcodec mpeg4"
                                       Profiles.cmdSave.PerformClick()
                                       ' Save writes the arguments to the file exactly as typed.
                                       Assert.Equal("-vcodec mpeg4", File.ReadAllText(Saved))
                                       Assert.Contains("mpeg4 clip.avi", Profiles.cmbName.Items.Cast(Of String))
                                       Profiles.cmdNew.PerformClick()
                                       Assert.Equal("|", Profiles.cmbName.Text & "|" & Profiles.txtArgs.Text)
                                       ' With the name now empty, Save raises the first message
                                       ' and Lock the second.
                                       Profiles.cmdSave.PerformClick()
                                       Profiles.cmdLock.PerformClick()
                                       Profiles.cmbName.SelectedItem = "mpeg4 clip.avi"
                                       Assert.Equal("-vcodec mpeg4", Profiles.txtArgs.Text)
                                       Profiles.cmdLock.PerformClick()
                                       ' Locking appends -y, ffmpeg's flag to overwrite an
                                       ' existing output.
                                       Assert.Equal("-vcodec mpeg4 -y", Profiles.txtArgs.Text)
                                       ' A locked profile can be neither edited nor switched.
                                       Assert.True(Profiles.Locked And Profiles.txtArgs.ReadOnly And Not Profiles.cmbName.Enabled)
                                       Profiles.cmdUnlock.PerformClick()
                                       Assert.False(Profiles.Locked Or Profiles.txtArgs.ReadOnly)
                                       Profiles.cmdOK.PerformClick()
                                   End Sub, OK, OK)
                 Assert.Equal("earlier|-vcodec copy", Shown)
                 Assert.Contains("Please give a name to the profile", Seen(1))
                 Assert.Contains("You cannot lock an empty profile", Seen(2))
                 ' OK saves the locked arguments, the name, and the extension taken after the
                 ' name's last dot.
                 Assert.Equal("-vcodec mpeg4 -y|mpeg4 clip.avi|avi", MySettings.Default.LastProfile & "|" & MySettings.Default.LastProfileName & "|" & MySettings.Default.LastExtension)
             End Sub)
    End Sub

    <Fact>
    Public Sub LockAddsMinusYOnlyWhenMissing()
        OnUI(Sub()
                 Dim Profiles As frmProfiles = MyProject.Forms.frmProfiles
                 Try
                     ' -y counts as present at either end; only the third text gets it appended.
                     For Each Given As String In {"-y -f avi", "-f avi -y", "-f avi"}
                         Profiles.txtArgs.Text = Given
                         Profiles.Lock()
                         Assert.Equal(If(Given = "-f avi", "-f avi -y", Given), Profiles.txtArgs.Text)
                         Profiles.Unlock()
                     Next
                     Profiles.cmbName.Text = "no extension"
                     Profiles.SaveSettings()
                     ' A name without a dot is kept whole as the extension.
                     Assert.Equal("no extension", MySettings.Default.LastExtension)
                     Profiles.cmbName.Text = "dvd.mpeg.vob"
                     Profiles.SaveSettings()
                     ' With several dots only the text after the last one is used.
                     Assert.Equal("vob", MySettings.Default.LastExtension)
                 Finally
                     ' Unlocking in Finally makes later conversions use the Settings pages instead
                     ' of this test's profile.
                     Profiles.Unlock()
                 End Try
             End Sub)
    End Sub

    <Fact>
    Public Sub ProfilesHelpShowsItsTextInTheSummary()
        OnUI(Sub()
                 Dim Help As String = ""
                 Answer(Sub() Main.Profiles(),
                        Sub(F)
                            ' The help image's click handler is protected, so Raise calls it; its
                            ' text appears in the summary window, which the second reply reads and
                            ' closes.
                            Raise(MyProject.Forms.frmProfiles.imgHelp, "OnClick", EventArgs.Empty)
                            MyProject.Forms.frmProfiles.cmdOK.PerformClick()
                        End Sub,
                        Sub(F)
                            Help = MyProject.Forms.frmSummary.txtSummary.Text
                            F.DialogResult = DialogResult.OK
                        End Sub)
                 Assert.Contains("lock a profile if you wish to use it", Help)
             End Sub)
    End Sub
End Class
