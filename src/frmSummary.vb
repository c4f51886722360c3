''' <summary>
''' Shows the text put in txtSummary until OK is clicked.
''' </summary>
Public Class frmSummary

End Class
