''' <summary>
''' Stores and applies the program's look-and-feel preferences: three fonts (text, list, monospace),
''' tab and button styles, and where progress is shown. savePrefs copies the dialog's choices into
''' My.Settings, and setPreferences pushes the settings out to every open form through the recursive
''' setFonts and then reloads this dialog's own controls from them. OK runs those two in that order,
''' so the forms pick up the values just saved. Reset restores the defaults but keeps the input and
''' output folders. The progress option is saved as soon as it changes, without waiting for OK.
''' </summary>
Public Class frmPreferences


    Public Sub savePrefs()

        ' Only family and size are kept; rebuilding with Regular drops any bold or italic chosen
        ' in the font dialog.
        My.Settings.TextFont = New Font(dlgTextFont.Font, Drawing.FontStyle.Regular)

        My.Settings.ListFont = New Font(dlgListFont.Font, Drawing.FontStyle.Regular)

        My.Settings.MonoFont = New Font(dlgMonoFont.Font, Drawing.FontStyle.Regular)


        ' Any text other than the listed styles is stored as "Normal", so the setting only ever
        ' holds a known value.
        Select Case cmbTabStyles.Text
            Case "Normal"
                My.Settings.TabStyles = "Normal"
            Case "Buttons"
                My.Settings.TabStyles = "Buttons"
            Case "FlatButtons"
                My.Settings.TabStyles = "FlatButtons"
            Case Else
                My.Settings.TabStyles = "Normal"
        End Select

        Select Case cmbButtons.Text
            Case "Normal"
                My.Settings.ButtonStyles = "Normal"
            Case "FlatButtons"
                My.Settings.ButtonStyles = "FlatButtons"
            Case Else
                My.Settings.ButtonStyles = "Normal"
        End Select

        My.Settings.Save()

    End Sub
    ''' <summary>
    ''' Walks the control tree depth first and styles each control by its type. A Button matches
    ''' both the text-font test and the flat-style test below, so it gets both.
    ''' </summary>
    Public Sub setFonts(ByVal Container As Control)

        For Each ctrl As Control In Container.Controls

            If TypeOf ctrl Is CheckBox Or TypeOf ctrl Is Label Or TypeOf ctrl Is RadioButton Or TypeOf ctrl Is TextBox Or TypeOf ctrl Is Button Or TypeOf ctrl Is ContextMenuStrip Then
                ctrl.Font = My.Settings.TextFont
            End If
            If TypeOf ctrl Is ComboBox Or TypeOf ctrl Is ListView Then
                ctrl.Font = My.Settings.ListFont
            End If
            If TypeOf ctrl Is GroupBox Then
                ctrl.Font = My.Settings.TextFont
            End If

            If TypeOf ctrl Is Button Then
                Dim myButton As Button = CType(ctrl, Button)
                ' Any stored value other than "Normal" gives a flat button, not only
                ' "FlatButtons".
                If My.Settings.ButtonStyles = "Normal" Then
                    myButton.FlatStyle = FlatStyle.Standard
                Else
                    myButton.FlatStyle = FlatStyle.Flat
                End If
            End If

            If TypeOf ctrl Is TabControl Then
                Dim myTabControl As TabControl = CType(ctrl, TabControl)
                Select Case My.Settings.TabStyles
                    Case "Normal"
                        myTabControl.Appearance = TabAppearance.Normal
                    Case "Buttons"
                        myTabControl.Appearance = TabAppearance.Buttons
                    Case "FlatButtons"
                        myTabControl.Appearance = TabAppearance.FlatButtons
                    Case Else
                        myTabControl.Appearance = TabAppearance.Normal
                End Select

            End If
            ' Recursion reaches controls nested in panels, group boxes and tab pages, which the
            ' loop over Container.Controls alone would miss.
            If ctrl.HasChildren Then
                setFonts(ctrl)
            End If
        Next

    End Sub
    ''' <summary>
    ''' Applies the saved settings to the other forms first, then refreshes this dialog's pickers
    ''' and labels from the same settings. Both OK and Reset depend on this to show the values just
    ''' written.
    ''' </summary>
    Public Sub setPreferences()

        Call setFonts(My.Forms.frmMain)
        Call setFonts(My.Forms.frmMainSub)
        Call setFonts(My.Forms.frmProgress)
        Call setFonts(My.Forms.frmSettings)
        Call setFonts(My.Forms.frmLAME_Advanced)
        Call setFonts(My.Forms.frmSummary)
        Call setFonts(Me)
        ' These two forms are styled through their own setFonts method rather than this one.
        Call My.Forms.frmProfiles.setFonts(My.Forms.frmProfiles)
        Call My.Forms.frmCrash.setFonts(My.Forms.frmCrash)
        Call setFonts(My.Forms.frmFormat)
        Call setFonts(My.Forms.frmVideo)
        Call setFonts(My.Forms.frmAudio)
        Call setFonts(My.Forms.frmAdvancedOptions)
        Call setFonts(My.Forms.frmTime)
        ' The MediaInfo report keeps its columns in the mono font.
        My.Forms.frmMainSub.txtInfo.Font = My.Settings.MonoFont



        dlgTextFont.Font = My.Settings.TextFont
        ' The label shows name and size, e.g. a 9.75 pt font reads "<name>, 9.75 points".
        txtTextFont.Text = dlgTextFont.Font.Name & ", " & dlgTextFont.Font.SizeInPoints & " points"

        dlgListFont.Font = My.Settings.ListFont
        txtListFont.Text = dlgListFont.Font.Name & ", " & dlgListFont.Font.SizeInPoints & " points"

        dlgMonoFont.Font = My.Settings.MonoFont
        txtMonoFont.Text = dlgMonoFont.Font.Name & ", " & dlgMonoFont.Font.SizeInPoints & " points"

        Select Case My.Settings.TabStyles
            Case "Normal"
                cmbTabStyles.Text = "Normal"
            Case "Buttons"
                cmbTabStyles.Text = "Buttons"
            Case "FlatButtons"
                cmbTabStyles.Text = "FlatButtons"
            Case Else
                cmbTabStyles.Text = "Normal"
        End Select

        Select Case My.Settings.ButtonStyles
            Case "Normal"
                cmbButtons.Text = "Normal"
            Case "FlatButtons"
                cmbButtons.Text = "FlatButtons"
            Case Else
                cmbButtons.Text = "Normal"
        End Select


        ' Also pushes the saved thread settings into frmAdvancedOptions, the count first: the list
        ' starts empty, and the tick's handler saves any number it shows.
        My.Forms.frmAdvancedOptions.cmbThreads.Text = CStr(My.Settings.Threads)


        My.Forms.frmAdvancedOptions.chkMultithreading.Checked = My.Settings.Multithread
        ' Setting both buttons keeps exactly one checked. A change to optProgress_Console raises
        ' its CheckedChanged handler, which saves the setting again.
        optProgress_Window.Checked = My.Settings.ShowProgressWindow
        optProgress_Console.Checked = Not My.Settings.ShowProgressWindow

    End Sub

    ''' <summary>
    ''' savePrefs must run before setPreferences, or the forms would be restyled with the previous
    ''' settings.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        Call savePrefs()
        Call setPreferences()

        My.Settings.Save()

        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub cmdMonoFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMonoFont.Click

        ' The dialog's result is not checked, and the label is rebuilt from whatever font the
        ' dialog holds afterward. The setting itself changes only when OK runs savePrefs.
        dlgMonoFont.ShowDialog()
        txtMonoFont.Text = dlgMonoFont.Font.Name & ", " & dlgMonoFont.Font.SizeInPoints & " points"
    End Sub

    Private Sub cmdTextFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTextFont.Click

        dlgTextFont.ShowDialog()
        txtTextFont.Text = dlgTextFont.Font.Name & ", " & dlgTextFont.Font.SizeInPoints & " points"
    End Sub

    Private Sub cmdListFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdListFont.Click

        dlgListFont.ShowDialog()
        txtListFont.Text = dlgListFont.Font.Name & ", " & dlgListFont.Font.SizeInPoints & " points"
    End Sub

    Private Sub cmdReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReset.Click

        ' The folders are copied before Reset because Reset returns every setting to its default,
        ' and these two are written back afterward.
        Dim tempInput As String = My.Settings.InputFolder
        Dim tempOutput As String = My.Settings.OutputFolder

        My.Settings.Reset()

        My.Settings.InputFolder = tempInput
        My.Settings.OutputFolder = tempOutput
        My.Settings.Save()

        ' Reloads the defaults into this dialog and restyles the open forms at once.
        Call setPreferences()

    End Sub

    Private Sub cmbButtons_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbButtons.SelectedValueChanged
        ' Moving focus away and clearing the selection removes the highlighted text left in the
        ' combo after a pick.
        cmdOK.Focus()
        cmbButtons.SelectionLength = 0
    End Sub

    Private Sub cmbTabStyles_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTabStyles.SelectedValueChanged
        cmdOK.Focus()
        cmbTabStyles.SelectionLength = 0
    End Sub

    Private Sub frmPreferences_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The window is sized from the pForm panel plus frame allowances read from frmMain: the
        ' top and one border for height, and a border on each side for width.
        Me.Height = pForm.Height + My.Forms.frmMain.WindowBorderTop + My.Forms.frmMain.WindowBorder
        Me.Width = pForm.Width + My.Forms.frmMain.WindowBorder + My.Forms.frmMain.WindowBorder


        Call setPreferences()
    End Sub

    Private Sub optProgress_Console_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optProgress_Console.CheckedChanged
        ' Console progress means no progress window. This setting is saved right away, unlike the
        ' ones applied through OK.
        If optProgress_Console.Checked = True Then
            My.Settings.ShowProgressWindow = False
        Else
            My.Settings.ShowProgressWindow = True
        End If
        My.Settings.Save()
    End Sub
End Class
