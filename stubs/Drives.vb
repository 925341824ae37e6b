' Stand-in for the C: and D: drives, which this machine lacks; compiled into the program off
' Windows only. A drive path such as "C:\!msproj\" becomes the folder C:/!msproj/ under the
' folder where the program was started, and each member hands on to Microsoft.VisualBasic's own.
Module Drives
	
	' Read at the first call, before ChDir moves the current folder.
	Private ReadOnly strStartFolder As String = CurDir()
	
	Private Function OnDisk(ByVal strDrivePath As String) As String
		Return System.IO.Path.Combine(strStartFolder, Replace(strDrivePath, "\", "/"))
	End Function
	
	Public Sub ChDir(ByVal strDrivePath As String)
		Microsoft.VisualBasic.FileSystem.ChDir(OnDisk(strDrivePath))
	End Sub
	
	Public Sub MkDir(ByVal strDrivePath As String)
		' Error 75 where the folder exists, as the Windows run-time library gives.
		Dim strFolder As String = OnDisk(strDrivePath)
		If System.IO.Directory.Exists(strFolder) Then Err.Raise(75)
		Microsoft.VisualBasic.FileSystem.MkDir(strFolder)
	End Sub
	
	Public Sub FileOpen(ByVal intFileNumber As Integer, ByVal strDrivePath As String, ByVal Mode As OpenMode)
		Microsoft.VisualBasic.FileSystem.FileOpen(intFileNumber, OnDisk(strDrivePath), Mode)
	End Sub
	
	Public Sub FileCopy(ByVal strSource As String, ByVal strDestination As String)
		Microsoft.VisualBasic.FileSystem.FileCopy(OnDisk(strSource), OnDisk(strDestination))
	End Sub
End Module
