''' <summary>
''' Lists the conversions of the last run that left no output, with their command lines.
''' frmProgress.CheckForCrash fills it and frmMain shows it after the run.
''' </summary>
Public Class frmCrash

    Public Sub setFonts(ByVal Container As Control)
        frmPreferences.setFonts(Container)
    End Sub
End Class
