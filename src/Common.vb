' Helpers for running external programs, waiting without freezing the form, tidying file names,
' cropping images, splitting paths and ending the Windows session. ShellAndWaitForTermination and
' WasteTime both loop on Application.DoEvents and a 100 ms Sleep, so the form keeps painting while
' they wait. The two capture methods and CreateProcess2 build a ProcessStartInfo with
' UseShellExecute off. The capture methods block until the program exits, while CreateProcess2
' returns the running Process at once. ProcessFiles, steered by ReturnWhat, splits a path into
' folder, name, stem and extension, and GetOutOfWindows wraps the Win32 calls that lock, log off,
' reboot or shut down.
Imports System.Runtime.InteropServices

Module Common

	Private Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer)
	Private Declare Function GetExitCodeProcess Lib "kernel32" (ByVal hProcess As Integer, ByRef lpExitCode As Integer) As Integer
	Private Declare Function timeGetTime Lib "winmm.dll" () As Integer
	Private Declare Function OpenProcess Lib "kernel32" (ByVal dwDesiredAccess As Integer, ByVal bInheritHandle As Integer, ByVal dwProcessId As Integer) As Integer
	Private Declare Function CloseHandle Lib "kernel32" (ByVal hObject As Integer) As Integer
	''' <summary>
	''' GetExitCodeProcess reports this value (259) as the exit code while the process is still
	''' running, so the wait loop keeps polling as long as it sees it.
	''' </summary>
	Private Const STILL_ACTIVE As Short = &H103s
	''' <summary>
	''' Query access is enough for GetExitCodeProcess to read the exit code.
	''' </summary>
	Private Const PROCESS_QUERY_INFORMATION As Short = &H400s

	''' <summary>
	''' Starts the command with Shell, which returns a process id, and turns that id into a handle.
	''' It then polls the exit code every 100 ms until it is no longer STILL_ACTIVE. Returns True
	''' when the process has ended, or False with sError filled when there is no handle, when it
	''' times out or when an error is raised. lTimeOut is in milliseconds, measured with
	''' timeGetTime; the default &amp;H77359400 is 2,000,000,000 ms, about 23 days.
	''' </summary>
	Public Function ShellAndWaitForTermination(ByRef sShell As String, Optional ByVal eWindowStyle As AppWinStyle = AppWinStyle.NormalFocus, Optional ByRef sError As String = "", Optional ByVal lTimeOut As Integer = &H77359400) As Boolean

		On Error GoTo Problem

		Dim lRunningStatus As Integer
		Dim lProcessHandle As Integer
		Dim lngStartTime As Integer

		lProcessHandle = OpenProcess(PROCESS_QUERY_INFORMATION, 0, Shell(sShell, eWindowStyle))

		' Shell has already started the program at this point, so False here only means it cannot
		' be watched.
		If lProcessHandle = 0 Then
			sError = "This program could not determine whether the process started." & _
			 "Please watch the program and check it completes."
			Exit Function
		End If

		' Set before the loop so that a normal exit returns True; only the timeout branch or the
		' error handler turns it back to False.
		ShellAndWaitForTermination = True
		lngStartTime = timeGetTime()

		Do
			GetExitCodeProcess(lProcessHandle, lRunningStatus)
			Application.DoEvents()
			Sleep(100)
			' With lTimeOut 5000, the first poll taken more than 5000 ms after the start ends the
			' wait.
			If (timeGetTime() - lngStartTime) > lTimeOut Then
				sError = "The process has timed out."
				' Forcing the status to 0 makes the Loop While test fail, so the loop ends; the
				' started process itself is left running.
				lRunningStatus = 0
				ShellAndWaitForTermination = False
			End If
		Loop While lRunningStatus = STILL_ACTIVE
		CloseHandle(lProcessHandle)
		Exit Function

		'If an error occurs
Problem:
		' Reached when Shell or a later call raises, e.g. when the command names a file that
		' cannot be found.
		sError = Err.Description
		ShellAndWaitForTermination = False
		Exit Function

	End Function
	''' <summary>
	''' Runs the program without a window, reads everything it writes to standard output, waits for
	''' it to exit, then returns that text. Standard error is read and dropped meanwhile, so that
	''' neither pipe fills and blocks the program.
	''' </summary>
	Public Function ExecuteAndCaptureConsoleOutput(ByVal FileName As String, ByVal Arguments As String) As String
		Dim processInfo As New ProcessStartInfo
		With processInfo
			.UseShellExecute = False
			.CreateNoWindow = True
			.FileName = FileName
			.Arguments = Arguments
		End With
		Dim process As New Process
		process.StartInfo.RedirectStandardInput = True
		processInfo.RedirectStandardOutput() = True
		processInfo.RedirectStandardError() = True
		process.StartInfo() = processInfo
		process.Start()
		process.BeginErrorReadLine()
		ExecuteAndCaptureConsoleOutput = process.StandardOutput.ReadToEnd()
		process.WaitForExit()
		process.Close()

	End Function

	''' <summary>
	''' Counterpart of ExecuteAndCaptureConsoleOutput. It returns everything written to standard
	''' error, while standard output is read and dropped asynchronously so that neither pipe fills
	''' and blocks the program. ReadToEnd returns only once the program closes its error stream, so
	''' the call blocks until then.
	''' </summary>
	Public Function ExecuteAndCaptureConsoleError(ByVal FileName As String, ByVal Arguments As String) As String
		Dim processInfo As New ProcessStartInfo
		With processInfo
			.UseShellExecute = False
			.CreateNoWindow = True
			.FileName = FileName
			.Arguments = Arguments
		End With
		Dim process As New Process
		processInfo.RedirectStandardInput = True
		processInfo.RedirectStandardOutput() = True
		processInfo.RedirectStandardError() = True
		process.StartInfo() = processInfo
		process.Start()
		process.BeginOutputReadLine()
		ExecuteAndCaptureConsoleError = process.StandardError.ReadToEnd()
		process.WaitForExit()
		process.Close()
	End Function


	''' <summary>
	''' Starts the program and returns the running Process without waiting; the caller owns it and
	''' has to wait on it or close it. Only Hidden has an effect here, by suppressing the console
	''' window; any other style starts with the default window.
	''' </summary>
	Public Function CreateProcess2(ByVal FileName As String, ByVal Arguments As String, ByVal eWindowStyle As ProcessWindowStyle) As Process
		Dim processInfo As New ProcessStartInfo
		Dim process As New Process

		With processInfo
			.UseShellExecute = False
			If eWindowStyle = ProcessWindowStyle.Hidden Then .CreateNoWindow = True
			.FileName = FileName
			.Arguments = Arguments
		End With

		process.StartInfo() = processInfo
		process.Start()
		CreateProcess2 = process
	End Function

	''' <summary>
	''' X is in seconds, counted on the clock's ticks, which go on past midnight. The check runs every
	''' 100 ms, so the wait lasts at least X seconds.
	''' </summary>
	Public Sub WasteTime(ByVal X As Double)

		Dim TimerStart As Double
		Dim TimerEnd As Double
		TimerStart = Now.Ticks / TimeSpan.TicksPerSecond
		TimerEnd = TimerStart + X
		While Now.Ticks / TimeSpan.TicksPerSecond < TimerEnd
			Application.DoEvents()
			Sleep(100)
		End While
	End Sub
	''' <summary>
	''' Underscores become spaces and the result is trimmed, e.g. "_my_holiday_clip" gives "my
	''' holiday clip", or "My Holiday Clip" with Capitalise. Capitalise is ignored when
	''' ReplaceUnderscores is False, so the name then comes back unchanged.
	''' </summary>
	Public Function FormatFileName(ByVal FileName As String, ByVal ReplaceUnderscores As Boolean, ByVal Capitalise As Boolean) As String
		If ReplaceUnderscores = True Then
			FileName = Trim(Replace(FileName, "_", " "))
			If Capitalise = True Then
				FileName = StrConv(FileName, VbStrConv.ProperCase)
			End If
		End If
		FormatFileName = FileName
	End Function

	''' <summary>
	''' Selects which piece of the path ProcessFiles returns.
	''' </summary>
	Public Enum ReturnWhat
		FileOrFolderName = 0
		FileNamePart = 1
		FileExtensionPart = 2
		ParentFolderPath = 3
		NewFile = 4
	End Enum

	''' <summary>
	''' Scans every pixel, skipping pure black and near-white ones (all channels 250 or more), and
	''' keeps the largest x and y of the rest as right and bottom. It then draws the whole image at
	''' (5, 5) on a white canvas of (right + 10) by (bottom + 10), so anything past right + 5 or
	''' bottom + 5 is cut off. A 200 by 100 image whose coloured pixels reach x 150 and y 60 gives
	''' 160 by 70. p itself is left unchanged, and the caller owns the returned bitmap.
	''' </summary>
	Public Function Crop(ByVal p As Image) As Image

		Dim bmp As New Bitmap(p)
		Dim c As New Color

		Dim x, y As Integer
		Dim top, bottom, left, right As Integer
		For y = 0 To bmp.Height - 1
			For x = 0 To bmp.Width - 1
				c = bmp.GetPixel(x, y)
				'ignore black border
				If c.R <> 0 Or c.G <> 0 Or c.B <> 0 Then
					'check for white
					If Not (c.R >= 250 And c.G >= 250 And c.B >= 250) Then
						If left <= 0 And left < x Then
							left = x
						End If
						If top <= 0 And top < y Then
							top = y
						End If
						If right <= bmp.Width And right < x Then
							right = x
						End If
						If bottom <= bmp.Height And bottom < y Then
							bottom = y
						End If
					End If
				End If
			Next
		Next

		Dim Width = right
		Dim Height = bottom

		Dim b As New Bitmap(Width + 10, Height + 10)
		Dim g As Graphics = Graphics.FromImage(b)
		g.Clear(Color.White) '- this is used to make a background
		'and then we draw the image on that background but without the pesky alpha of .pngs
		Dim OffsetX = 5
		Dim OffsetY = 5
		g.DrawImage(bmp, OffsetY, OffsetX)
		bmp.Dispose()
		g.Dispose()
		Return (b)
	End Function


	''' <summary>
	''' Splits a path on the folder separator ("\" on Windows) and ".", e.g. "C:\Videos\clip.part1.avi" gives "C:\Videos",
	''' "clip.part1.avi", "clip.part1" and "avi". With Change set and Extension "mp4", NewFile is
	''' "C:\Videos\clip.part1.mp4". Without Change it is empty.
	''' </summary>
	Public Function ProcessFiles(ByVal FileOrFolder As String, ByVal IsFolder As Boolean, ByVal What As ReturnWhat, Optional ByVal Change As Boolean = False, Optional ByVal Extension As String = "") As String
		Dim Filename As Object = ""
		Dim dotParts() As String
		Dim fileParts() As String
		Dim FileExtension As Object = ""
		Dim ParentFolder As Object = ""
		Dim FileNameNoExt As Object = ""
		Dim i As Integer
		Dim NewFile As Object = ""
		Dim b As Integer
		' Dropping a trailing separator makes the folder's own name the last segment, so
		' "C:\Videos\" gives the name "Videos" and the parent "C:".
		If IsFolder Then 'ends with \, remove it
			If Microsoft.VisualBasic.Mid(FileOrFolder, Len(FileOrFolder)) = IO.Path.DirectorySeparatorChar Then
				FileOrFolder = Microsoft.VisualBasic.Left(FileOrFolder, Len(FileOrFolder) - 1)
			End If
		End If
		fileParts = Split(FileOrFolder, IO.Path.DirectorySeparatorChar)
		' Joins every segment but the last, each preceded by a separator, and the next line strips
		' the first separator; a path with no separator gives an empty parent.
		For i = LBound(fileParts) To UBound(fileParts) - 1
			ParentFolder = ParentFolder & IO.Path.DirectorySeparatorChar & fileParts(i)
		Next
		ParentFolder = Replace(ParentFolder, IO.Path.DirectorySeparatorChar, "", 1, 1)

		Filename = fileParts(UBound(fileParts))
		dotParts = Split(Filename, ".")
		' For folders the stem and extension stay empty, so a folder named "a.b" keeps its dot. A
		' file name without a dot gives an empty stem and the whole name as extension, e.g.
		' "README" gives stem "" and extension "README".
		If IsFolder = False Then
			For b = LBound(dotParts) To UBound(dotParts) - 1
				FileNameNoExt = FileNameNoExt & "." & dotParts(b)
			Next
			FileNameNoExt = Replace(FileNameNoExt, ".", "", 1, 1)
			FileExtension = dotParts(UBound(dotParts))
		End If

		' Clears the extension whenever it matches the stem; for folders both are already empty.
		If FileNameNoExt = FileExtension Then FileExtension = ""

		If Change = True Then
			NewFile = ParentFolder & IO.Path.DirectorySeparatorChar & FileNameNoExt & "." & Extension
		End If
		Select Case What
			Case ReturnWhat.FileOrFolderName
				ProcessFiles = Filename
			Case ReturnWhat.ParentFolderPath
				ProcessFiles = ParentFolder
			Case ReturnWhat.FileNamePart
				ProcessFiles = FileNameNoExt
			Case ReturnWhat.FileExtensionPart
				ProcessFiles = FileExtension
			Case ReturnWhat.NewFile
				ProcessFiles = NewFile
			' Any other value returns the input path, with a folder's trailing separator already
			' removed.
			Case Else
				ProcessFiles = FileOrFolder
		End Select

	End Function

	''' <summary>
	''' ExitViaLockWorkstation only calls LockWorkStation. The other three go through PerformExit,
	''' which first enables the shutdown privilege on the current process's token and then asks
	''' Windows to end the session with the given ExitWindowsEx flags.
	''' </summary>
	Public Class GetOutOfWindows

		Private Const SE_PRIVILEGE_ENABLED As Integer = &H2
		Private Const TOKEN_ADJUST_PRIVILEGES As Integer = &H20
		Private Const TOKEN_QUERY As Integer = &H8

		Private Const SE_SHUTDOWN_NAME As String = "SeShutdownPrivilege"

		Private Declare Function AdjustTokenPrivileges Lib "advapi32.dll" (ByVal tokenHandle As IntPtr, ByVal disableAllPrivileges As Boolean, ByRef newState As TokenPrivileges, ByVal bufferLength As Integer, ByVal previousState As IntPtr, ByVal returnLength As IntPtr) As Boolean
		Private Declare Function ExitWindowsEx Lib "user32.dll" (ByVal flags As Integer, ByVal reason As Integer) As Boolean
		Private Declare Function GetCurrentProcess Lib "kernel32.dll" () As IntPtr
		Private Declare Sub LockWorkStation Lib "user32.dll" ()
		Private Declare Function LookupPrivilegeValueA Lib "advapi32.dll" (ByVal systemName As String, ByVal privilegeName As String, ByRef lookupID As Long) As Boolean
		Private Declare Function OpenProcessToken Lib "advapi32.dll" (ByVal processHandle As IntPtr, ByVal desiredAccess As Integer, ByRef tokenHandle As IntPtr) As Boolean

		''' <summary>
		''' Pack 1 places the 8-byte Luid straight after the count, giving the 16-byte layout of a
		''' token privilege list with one entry; default alignment would insert padding before Luid.
		''' </summary>
		<StructLayout(LayoutKind.Sequential, Pack:=1)> _
		Private Structure TokenPrivileges
			Public PrivilegeCount As Integer
			Public Luid As Long
			Public Attributes As Integer
		End Structure

		''' <summary>
		''' These are ExitWindowsEx flags; 6 is the reboot flag (2) combined with the force flag
		''' (4), so open programs are closed without asking.
		''' </summary>
		Private Enum ShutdownMethods
			Logoff = 0
			Shutdown = 1
			Reboot = 6
		End Enum

		Private Shared Sub PerformExit(ByVal usingMethod As Integer)
			Dim proc As IntPtr
			Dim privilege As TokenPrivileges
			Dim procToken As IntPtr = IntPtr.Zero
			proc = GetCurrentProcess()
			' Adjust and query rights on the token are what AdjustTokenPrivileges needs.
			OpenProcessToken(proc, TOKEN_ADJUST_PRIVILEGES Or TOKEN_QUERY, procToken)
			privilege.PrivilegeCount = 1
			privilege.Luid = 0
			privilege.Attributes = SE_PRIVILEGE_ENABLED
			' A Nothing system name looks the privilege up on the local machine and writes its id
			' into Luid.
			LookupPrivilegeValueA(Nothing, SE_SHUTDOWN_NAME, privilege.Luid)
			' A buffer length of 0 with null previous-state pointers means the old settings are
			' not returned. Without this step, shutdown and reboot requests from the process fail.
			AdjustTokenPrivileges(procToken, False, privilege, 0, System.IntPtr.Zero, System.IntPtr.Zero)
			ExitWindowsEx(usingMethod, 0)
		End Sub

		Public Shared Sub ExitViaLockWorkstation()
			LockWorkStation()
		End Sub

		Public Shared Sub ExitViaLogoff()
			PerformExit(ShutdownMethods.Logoff)
		End Sub

		Public Shared Sub ExitViaReboot()
			PerformExit(ShutdownMethods.Reboot)
		End Sub

		Public Shared Sub ExitViaShutdown()
			PerformExit(ShutdownMethods.Shutdown)
		End Sub

	End Class
End Module
