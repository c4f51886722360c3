''' <summary>
''' Turns the settings on this dialog into one string of encoder command-line switches. The
''' CheckedChanged handlers keep each value box enabled only while its tick is set. getMoreOptions
''' later reads the ticks, combo texts and text boxes to build the string, and asks useFlags and
''' useFlags2 whether the -flags and -flags2 groups appear at all. On load and after every combo
''' pick, RemoveTextSelection clears text selections under Panel1. Load also sizes the window from
''' the inner pForm panel.
''' </summary>
Public Class frmLAME_Advanced

    Private Sub frmLAME_Advanced_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

    End Sub

    Function getMoreOptions() As String
        ' Each switch is added with a leading space, so the result is either empty or starts with
        ' a space and can be appended straight after other arguments. Switches appear in the fixed
        ' order of the checks below, not the order in which the user ticked them.
        Dim Command As String = ""

        If chkDeinterlace.Checked = True Then
            Command = Command + " -deinterlace"

        End If

        If chkMe.Checked = True Then
            ' Combo switches are written whenever their tick is set, taking the combo's Text
            ' exactly as it stands.
            Command = Command + " -me_method " + cmbMe.Text

        End If

        If chkMBD.Checked = True Then
            Command = Command + " -mbd " + cmbMBD.Text

        End If

        If chkFullCMP.Checked = True Then
            Command = Command + " -cmp " + cmbCMP.Text

        End If

        If chkSubCMP.Checked = True Then
            Command = Command + " -subcmp " + cmbSubCMP.Text

        End If

        If chkPreCMP.Checked = True Then
            Command = Command + " -precmp " + cmbPreCMP.Text

        End If

        If chkMacroCMP.Checked = True Then
            Command = Command + " -mbcmp " + cmbMacroCMP.Text

        End If

        If chkIDCTCmp.Checked = True Then
            Command = Command + " -ildctcmp " + cmbIDCTCmp.Text

        End If

        If chkCoder.Checked = True Then
            Command = Command + " -coder " + cmbCoder.Text

        End If

        ' The rate switches need both the tick and non-empty text, and the number gets a k suffix:
        ' 500 in txtMinrate gives " -minrate 500k".
        If chkMinrate.Checked = True And txtMinrate.Text <> "" Then
            Command = Command + " -minrate " + txtMinrate.Text + "k"

        End If

        If chkMaxRate.Checked = True And txtMaxRate.Text <> "" Then
            Command = Command + " -maxrate " + txtMaxRate.Text + "k"

        End If

        If chkBuffsize.Checked = True And txtBuffsize.Text <> "" Then
            ' Unlike the two rates, the buffer size is passed without a suffix, so 1000 in
            ' txtBuffsize gives " -bufsize 1000".
            Command = Command + " -bufsize " + txtBuffsize.Text

        End If

        ' The switch is written once, with each ticked flag joined to its one value. For example,
        ' ticking MV4 and QPEL adds " -flags +mv4+qpel".
        If useFlags() = True Then
            Command += " -flags "
            If chkMV4.Checked = True Then
                Command += "+mv4"

            End If

            If chkOBMC.Checked = True Then
                Command += "+obmc"

            End If

            If chkQPEL.Checked = True Then
                Command += "+qpel"

            End If

            If chkLOOP.Checked = True Then
                Command += "+loop"

            End If

            If chkGMC.Checked = True Then
                Command += "+gmc"

            End If

            If chkMV0.Checked = True Then
                Command += "+mv0"

            End If

            If chkPART.Checked = True Then
                Command += "+part"

            End If

            If chkGRAY.Checked = True Then
                Command += "+gray"

            End If

            If chkPSNR.Checked = True Then
                Command += "+psnr"

            End If

            If chkNAQ.Checked = True Then
                Command += "+naq"

            End If

            If chkILDCT.Checked = True Then
                Command += "+ildct"

            End If

            If chkLOWDELAY.Checked = True Then
                Command += "+low_delay"

            End If

            If chkALT.Checked = True Then
                Command += "+alt"

            End If

            If chkTRELL.Checked = True Then
                Command += "+trell"

            End If

            If chkBITEXACT.Checked = True Then
                Command += "+bitexact"

            End If

            If chkAIC.Checked = True Then
                Command += "+aic"

            End If

            If chkUMV.Checked = True Then
                Command += "+umv"

            End If

            If chkSLICE.Checked = True Then
                Command += "+slice"
            End If

            If chkILME.Checked = True Then
                Command += "+ilme"

            End If

            If chkSCAN_OFFSET.Checked = True Then
                Command += "+scan_offset"

            End If

            If chkCGOP.Checked = True Then
                Command += "+cgop"

            End If
        End If
        ' Same pattern as -flags but gated by the checkboxes in panelFlags2; for example, ticking
        ' FAST and BPYRAMID adds " -flags2 +fast+bpyramid".
        If useFlags2() = True Then
            Command += " -flags2 "

            If chkFAST.Checked = True Then
                Command += "+fast"
            End If

            If chkSGOP.Checked = True Then
                Command += "+sgop"
            End If

            If chkNOOUT.Checked = True Then
                Command += "+noout"
            End If

            If chkLOCAL_HEADER.Checked = True Then
                Command += "+local_header"
            End If

            If chkBPYRAMID.Checked = True Then
                Command += "+bpyramid"
            End If

            If chkWPRED.Checked = True Then
                Command += "+wpred"
            End If

            If chkMIXED_REFS.Checked = True Then
                Command += "+mixed_refs"
            End If

            If chkDCT8x8.Checked = True Then
                Command += "+dct8x8"
            End If

            If chkFASTPSKIP.Checked = True Then
                Command += "+fastpskip"
            End If

            If chkAUD.Checked = True Then
                Command += "+aud"
            End If

            If chkBRDO.Checked = True Then
                Command += "+brdo"
            End If

            If chkSKIPRD.Checked = True Then
                Command += "+skiprd"
            End If

            If chkIVLC.Checked = True Then
                Command += "+ivlc"
            End If

            If chkDROP_FRAME_TIMECODE.Checked = True Then
                Command += "+drop_frame_timecode"
            End If

            If chkNON_LINEAR_Q.Checked = True Then
                Command += "+non_linear_q"
            End If
        End If
        ' With nothing ticked the result is an empty string.
        Return Command
    End Function

    ''' <summary>
    ''' Returns True when any CheckBox directly inside panelFlags_1 or panelFlags_2 is ticked, so
    ''' getMoreOptions writes the -flags switch only when it has at least one value to follow.
    ''' Controls nested deeper and controls of other types are not looked at. The loop keeps going
    ''' after a hit, so the result depends only on whether at least one tick exists.
    ''' </summary>
    Function useFlags() As Boolean
        Dim uf As Boolean = False


        Dim ctl As Control
        For Each ctl In panelFlags_1.Controls

            If TypeOf ctl Is CheckBox Then
                Dim chk As CheckBox = ctl
                If chk.Checked Then
                    uf = True
                End If
            End If

        Next

        For Each ctl In panelFlags_2.Controls

            If TypeOf ctl Is CheckBox Then
                Dim chk As CheckBox = ctl
                If chk.Checked Then
                    uf = True
                End If
            End If

        Next

        Return uf
    End Function

    ''' <summary>
    ''' Same scan as useFlags, but over panelFlags2 alone, deciding whether getMoreOptions writes
    ''' the -flags2 group.
    ''' </summary>
    Function useFlags2() As Boolean
        Dim uf As Boolean = False

        Dim ctl As Control
        For Each ctl In panelFlags2.Controls

            If TypeOf ctl Is CheckBox Then
                Dim chk As CheckBox = ctl
                If chk.Checked Then
                    uf = True
                End If
            End If

        Next

        Return uf
    End Function

    ''' <summary>
    ''' Keeps the MBD combo usable only while its tick is set; the other CheckedChanged handlers
    ''' below do the same for their own combo or text box. getMoreOptions reads the tick, not
    ''' Enabled, so this only affects what the user can edit.
    ''' </summary>
    Private Sub chkMBD_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMBD.CheckedChanged
        If chkMBD.Checked = True Then
            cmbMBD.Enabled = True
        Else
            cmbMBD.Enabled = False
        End If
    End Sub

    Private Sub chkMe_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMe.CheckedChanged
        If chkMe.Checked = True Then
            cmbMe.Enabled = True
        Else
            cmbMe.Enabled = False
        End If
    End Sub

    Private Sub chkFullCMP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFullCMP.CheckedChanged
        If chkFullCMP.Checked = True Then
            cmbCMP.Enabled = True
        Else
            cmbCMP.Enabled = False
        End If
    End Sub

    Private Sub chkSubCMP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSubCMP.CheckedChanged
        If chkSubCMP.Checked = True Then
            cmbSubCMP.Enabled = True
        Else
            cmbSubCMP.Enabled = False
        End If
    End Sub

    Private Sub chkPreCMP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPreCMP.CheckedChanged
        If chkPreCMP.Checked = True Then
            cmbPreCMP.Enabled = True
        Else
            cmbPreCMP.Enabled = False
        End If
    End Sub

    Private Sub chkMacroCMP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMacroCMP.CheckedChanged
        If chkMacroCMP.Checked = True Then
            cmbMacroCMP.Enabled = True
        Else
            cmbMacroCMP.Enabled = False
        End If
    End Sub

    Private Sub chkMaxRate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMaxRate.CheckedChanged
        If chkMaxRate.Checked = True Then
            txtMaxRate.Enabled = True
        Else
            txtMaxRate.Enabled = False
        End If
    End Sub

    Private Sub chkBuffsize_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBuffsize.CheckedChanged
        If chkBuffsize.Checked = True Then
            txtBuffsize.Enabled = True
        Else
            txtBuffsize.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Ending the dialog through its result hides it but keeps this instance and its control states,
    ''' so getMoreOptions can still read them after the dialog is dismissed. With ControlBox off, this
    ''' button is the only way out.
    ''' </summary>
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub chkIDCTCmp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkIDCTCmp.CheckedChanged
        If chkIDCTCmp.Checked = True Then
            cmbIDCTCmp.Enabled = True
        Else
            cmbIDCTCmp.Enabled = False
        End If
    End Sub

    Private Sub chkCoder_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCoder.CheckedChanged
        If chkCoder.Checked = True Then
            cmbCoder.Enabled = True
        Else
            cmbCoder.Enabled = False
        End If
    End Sub

    Private Sub chkMinrate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMinrate.CheckedChanged
        If chkMinrate.Checked = True Then
            txtMinrate.Enabled = True
        Else
            txtMinrate.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' One handler serves all eight option combos: after a pick it clears any highlighted text left
    ''' in the text boxes and combos inside Panel1.
    ''' </summary>
    Private Sub cmb_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbMe.SelectedValueChanged, cmbPreCMP.SelectedValueChanged, cmbMacroCMP.SelectedValueChanged, cmbMBD.SelectedValueChanged, cmbIDCTCmp.SelectedValueChanged, cmbCoder.SelectedValueChanged, cmbCMP.SelectedValueChanged, cmbSubCMP.SelectedValueChanged
        RemoveTextSelection(Panel1)
    End Sub

    ''' <summary>
    ''' Walks the control tree under Container depth first, and in every TextBox and ComboBox it
    ''' finds puts the caret at the start with an empty selection.
    ''' </summary>
    Sub RemoveTextSelection(ByVal Container As Control)
        Dim ctl As Control

        For Each ctl In Container.Controls
            If TypeOf ctl Is TextBox Then
                Dim txt As TextBox
                txt = ctl
                txt.Select(0, 0)
            End If

            If TypeOf ctl Is ComboBox Then
                Dim cmb As ComboBox
                cmb = ctl
                cmb.Select(0, 0)
            End If

            ' The test is on Container, which is true inside this loop, so every child is visited;
            ' a child with no controls of its own returns at once, ending that branch of the
            ' recursion.
            If Container.HasChildren = True Then
                RemoveTextSelection(ctl)
            End If
        Next

    End Sub

    Private Sub frmLAME_Advanced_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Clears selections before the form is shown, so no box starts with its text highlighted.
        RemoveTextSelection(Panel1)

        ' The window's outer size is the inner pForm size plus frame sizes kept on frmMain: with
        ' pForm at 400 by 300, WindowBorderTop at 30 and WindowBorder at 8, Height becomes 338 and
        ' Width becomes 416.
        Me.Height = (Me.pForm.Height + frmMain.WindowBorderTop + frmMain.WindowBorder)
        Me.Width = (Me.pForm.Width + frmMain.WindowBorder + frmMain.WindowBorder)

    End Sub

End Class
