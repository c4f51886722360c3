''' <summary>
''' Options (fonts, styles, progress window or console) and About.
''' </summary>
Public Class OptionsTests

    <Fact>
    Public Sub OptionsAreSavedAppliedToEveryFormAndResetKeepsTheFolders()
        OnUI(Sub()
                 Dim Options As frmPreferences = MyProject.Forms.frmPreferences
                 ' The reply changes each option on the open dialog and confirms with OK.
                 Answer(Sub() Main.Options(), Sub(F)
                                                  Options.dlgTextFont.Font = New Font("DejaVu Serif", 10)
                                                  Options.dlgListFont.Font = New Font("DejaVu Serif", 11)
                                                  Options.dlgMonoFont.Font = New Font("DejaVu Sans Mono", 12)
                                                  Options.cmbTabStyles.Text = "Buttons"
                                                  Options.cmbButtons.Text = "FlatButtons"
                                                  ' Choosing the console clears ShowProgressWindow,
                                                  ' asserted below as False.
                                                  Options.optProgress_Console.Checked = True
                                                  Options.cmdOK.PerformClick()
                                              End Sub)
                 ' Reload rereads the stored settings, so the checks below see what OK saved
                 ' rather than values held only in memory.
                 MySettings.Default.Reload()
                 With MySettings.Default
                     Assert.Equal("DejaVu Serif 10 DejaVu Serif 11 DejaVu Sans Mono 12", .TextFont.Name & " " & .TextFont.Size & " " & .ListFont.Name & " " & .ListFont.Size & " " & .MonoFont.Name & " " & .MonoFont.Size)
                     Assert.Equal("Buttons FlatButtons False", .TabStyles & " " & .ButtonStyles & " " & .ShowProgressWindow)
                 End With
                 ' The text, list and fixed-width fonts go to different places: a main window
                 ' label, the queue list and the info panel's report.
                 Assert.Equal("DejaVu Serif", Main.lblAdd.Font.Name)
                 Assert.Equal(11, Files.Font.Size)
                 Assert.Equal(12, MyProject.Forms.frmMainSub.txtInfo.Font.Size)
                 Assert.Equal(FlatStyle.Flat, MyProject.Forms.frmProfiles.cmdOK.FlatStyle)
                 Assert.Equal(FlatStyle.Flat, MyProject.Forms.frmSummary.cmdOK.FlatStyle)
                 ' The tab control sits one level inside another control, so the search looks
                 ' through each top-level control's children; First throws if none is found.
                 Assert.Equal(TabAppearance.Buttons, MyProject.Forms.frmLAME_Advanced.Controls.OfType(Of Control).SelectMany(Function(C) C.Controls.OfType(Of TabControl)).First().Appearance)

                 ' Folders set before Reset must survive it while fonts, styles and the progress
                 ' mode return to their defaults.
                 MySettings.Default.InputFolder = "/in"
                 MySettings.Default.OutputFolder = "/out"
                 Answer(Sub() Main.Options(), Sub(F)
                                                  Options.cmdReset.PerformClick()
                                                  Options.cmdOK.PerformClick()
                                              End Sub)
                 With MySettings.Default
                     Assert.Equal("DejaVu Sans Normal Normal True /in /out", .TextFont.Name & " " & .TabStyles & " " & .ButtonStyles & " " & .ShowProgressWindow & " " & .InputFolder & " " & .OutputFolder)
                 End With
                 ' The default text font is applied to the forms again after the reset.
                 Assert.Equal("DejaVu Sans", Main.lblAdd.Font.Name)
             End Sub)
    End Sub

    <Fact>
    Public Sub StylesOutsideTheListsAreSavedAsNormalWithRegularFonts()
        OnUI(Sub()
                 Dim Options As frmPreferences = MyProject.Forms.frmPreferences
                 Try
                     ' Neither style is one the settings accept, so both are saved as Normal, and
                     ' the bold italic font is saved as Regular.
                     Options.cmbTabStyles.Text = "Rounded"
                     Options.cmbButtons.Text = "Buttons"
                     Options.dlgTextFont.Font = New Font("DejaVu Sans", 9, FontStyle.Bold Or FontStyle.Italic)
                     ' savePrefs is called directly, without opening the dialog.
                     Options.savePrefs()
                     Assert.Equal("Normal Normal", MySettings.Default.TabStyles & " " & MySettings.Default.ButtonStyles)
                     Assert.Equal(FontStyle.Regular, MySettings.Default.TextFont.Style)
                 Finally
                     ' Reset and setPreferences put the settings and the dialog back, so later
                     ' tests start from defaults.
                     MySettings.Default.Reset()
                     Options.setPreferences()
                 End Try
             End Sub)
    End Sub

    <Fact>
    Public Sub AboutShowsNameAndVersionAndHandsEachLinkToTheOpener()
        OnUI(Sub()
                 Dim Opener As String = NewFolder("opener")
                 ' A script placed first on PATH takes the place of the desktop's link opener and
                 ' appends each argument it receives to the file "opened".
                 File.WriteAllText(Path.Combine(Opener, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" >> """ & Opener & "/opened""" & vbLf)
                 Process.Start("chmod", "+x """ & Opener & "/xdg-open""").WaitForExit()
                 Dim Before As String = Environment.GetEnvironmentVariable("PATH")
                 Environment.SetEnvironmentVariable("PATH", Opener & ":" & Before)
                 Dim About As frmAbout = MyProject.Forms.frmAbout
                 Dim Shown As String = ""
                 Try
                     Answer(Sub() Main.About(), Sub(F)
                                                    Shown = About.Label18.Text & " " & About.Label16.Text
                                                    For Each Link As LinkLabel In {About.linkBlog, About.linkFFmpeg, About.linkMediaInfo}
                                                        ' OnLinkClicked is protected, so Raise calls it as a
                                                        ' real click would.
                                                        Raise(Link, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(Link.Links(0)))
                                                    Next
                                                    F.Close()
                                                End Sub)
                 Finally
                     ' PATH is restored even when the dialog fails.
                     Environment.SetEnvironmentVariable("PATH", Before)
                 End Try
                 Assert.Equal("MELTEDOR Version 2008.5", Shown)
                 Dim Opened As String = Path.Combine(Opener, "opened")
                 ' The opener runs apart from the test, so it waits up to 50 × 100 ms = 5 seconds
                 ' for all three lines.
                 For Wait As Integer = 1 To 50
                     If File.Exists(Opened) AndAlso File.ReadAllLines(Opened).Length = 3 Then Exit For
                     Threading.Thread.Sleep(100)
                 Next
                 Dim Expected() As String = {About.linkBlog.Tag, About.linkFFmpeg.Tag, About.linkMediaInfo.Tag}
                 ' Lines are sorted before comparing, since the three launches may finish in any
                 ' order; each link hands on its Tag.
                 Assert.Equal(Expected.OrderBy(Function(L) L), File.ReadAllLines(Opened).OrderBy(Function(L) L))
             End Sub)
    End Sub
End Class
