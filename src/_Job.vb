' Holds one job: the constructor fills inputFile from a path, and setOutputFileInfo builds
' outputFile from a target folder, the input's title and a new extension.
Option Explicit On
Public Class _Job
    Public inputFile As New MediaFile
    Public outputFile As New MediaFile
    Public [Checked] As Boolean

    Public Warnings As _Warnings
    Public Sub New(ByVal theFile As String)
        inputFile.setFileInfo(theFile)
    End Sub
    Public Sub setOutputFileInfo(ByVal Extension As String, ByVal Path As String)
        Dim newOutfilePath As String
        ' A blank extension gives a path without a dot, e.g. title "clip" in "D:\Out" becomes
        ' "D:\Out\clip".
        If Trim(Extension) = "" Then
            newOutfilePath = Path & IO.Path.DirectorySeparatorChar & inputFile.Title
        Else
            newOutfilePath = Path & IO.Path.DirectorySeparatorChar & inputFile.Title & "." & Extension
        End If
        outputFile.setFileInfo(newOutfilePath)
    End Sub
    Structure _Warnings
        Dim Message As String
        Dim Enabled As Boolean
    End Structure
End Class
