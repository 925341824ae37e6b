' The start folder and the current folder are one for the whole process: no test runs beside another.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class Form1Tests
	
	' One start folder for the whole run, since the drive stand-in reads it at its first call.
	Private Shared ReadOnly strStart As String = Path.Combine(Path.GetTempPath(), "Project1.Tests")
	Private Shared ReadOnly strSample As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs/sample-drive"))
	
	' Lays a copy of the sample drive into an empty start folder under each name given, then starts
	' Form1 there as the program does. Form1 is never closed: its FormClosed calls End.
	Private Shared Function StartWith(ByVal ParamArray strDrives() As String) As Project1.Form1
		If Directory.Exists(strStart) Then Directory.Delete(strStart, True)
		Directory.CreateDirectory(strStart)
		For Each strDrive As String In strDrives
			FileIO.FileSystem.CopyDirectory(strSample, Path.Combine(strStart, strDrive))
		Next
		Directory.SetCurrentDirectory(strStart)
		Dim frm As New Project1.Form1
		frm.Show()
		Return frm
	End Function
	
	Private Shared Function Create(ByVal frm As Project1.Form1, ByVal strTown As String, ByVal strWhole As String, ByVal strDecimal As String) As String
		frm.txtTown.Text = strTown
		frm.txtPINwhole.Text = strWhole
		frm.txtPINdecimal.Text = strDecimal
		frm.cmdCreate.PerformClick()
		Return frm.txtOut.Text
	End Function
	
	Private Shared Function OnStart(ByVal strPath As String) As String
		Return Path.Combine(strStart, strPath)
	End Function
	
	<Fact>
	Public Sub StartWithoutDFolderHidesDAndChecksC()
		Dim frm As Project1.Form1 = StartWith("C:")
		Assert.False(frm.optD.Visible)
		Assert.True(frm.optC.Checked)
	End Sub
	
	<Fact>
	Public Sub ResetEmptiesLogAndFields()
		Dim frm As Project1.Form1 = StartWith("C:")
		frm.txtTown.Text = "New_Bath"
		frm.txtPINwhole.Text = "12345"
		frm.txtPINdecimal.Text = "01"
		frm.txtOut.Text = "Creating Project..."
		frm.cmdRESET.PerformClick()
		Assert.Equal({"", "", "", ""}, {frm.txtOut.Text, frm.txtTown.Text, frm.txtPINwhole.Text, frm.txtPINdecimal.Text})
	End Sub
	
	<Fact>
	Public Sub CreateRefusesPinWithDot()
		Dim frm As Project1.Form1 = StartWith("C:")
		Dim strShown As String = Nothing
		' MsgBox waits in its own message loop: a timer there reads the box and answers it.
		Dim tmrAnswer As New Timer With {.Interval = 200}
		AddHandler tmrAnswer.Tick,
			Sub()
				For Each frmOpen As Form In Application.OpenForms
					If frmOpen.GetType().Name = "MessageBoxForm" Then
						strShown = frmOpen.Text & ": " & CStr(frmOpen.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(frmOpen))
						tmrAnswer.Stop()
						frmOpen.Close()
						Exit For
					End If
				Next
			End Sub
		tmrAnswer.Start()
		Dim strLog As String = Create(frm, "New_Bath", "12.3", "")
		Assert.Equal("Invalid PIN: The PIN is invalid! Please correct and try again.", strShown)
		Assert.Equal("", strLog)
		Assert.False(Directory.Exists(OnStart("C:/pin")))
	End Sub
	
	<Fact>
	Public Sub CreateMakesProjectTreePcfAndCopies()
		Dim frm As Project1.Form1 = StartWith("C:")
		Dim strLog As String = Create(frm, "New_Bath", "12345", "")
		Assert.Equal("00", frm.txtPINdecimal.Text)
		Dim strProject As String = OnStart("C:/pin/NEW BATH12345/00/")
		For Each strFolder As String In {"InRoadsSTD", "SURVEY", "SURVEY/MSTA", "SURVEY/MSTA/REPORTS", "SURVEY/MSTA/GIS", "SURVEY/Orig-Data", "SURVEY/Orig-Data/GPS"}
			Assert.True(Directory.Exists(strProject & strFolder), strFolder)
		Next
		For Each strFile As String In {"InRoadsSTD/jalletec_US_V8i-64bit.xin", "SURVEY/MSTA/Survey.DGN", "SURVEY/MSTA/Aerial.DGN", "SURVEY/MSTA/Status Report.docx"}
			Assert.True(File.Exists(strProject & strFile), strFile)
		Next
		Dim strMaster() As String = File.ReadAllLines(OnStart("C:/!msproj/MAST_US_00.txt"))
		Assert.Equal({"#NEW BATH12345_00.pcf", strMaster(1), "PROJPATH=$(PROJDISK1)/PIN/NEW BATH12345/00", "_USTN_PROJECTDESCR = NEW BATH - Route - Scope", "PCF_PINNUMBER = 12345.00", "PCF_TOWNNAME = NEW BATH"},
			File.ReadAllLines(OnStart("C:/!msproj/NEW BATH12345_00.pcf")))
		Assert.EndsWith("Finished project C:\pin\NEW BATH12345\00\" & vbCrLf, strLog)
		
		' An empty master stops the run with the error; the next run can open the PCF files again.
		File.WriteAllText(OnStart("C:/!msproj/MAST_US_00.txt"), "")
		strLog = Create(frm, "New_Bath", "12345", "01")
		Assert.Contains("GPS\" & vbCrLf & "An Error Occured:" & vbCrLf & "Error Number= ", strLog)
		Assert.DoesNotContain("Finished project", strLog)
		File.WriteAllLines(OnStart("C:/!msproj/MAST_US_00.txt"), strMaster)
		Assert.EndsWith("Finished project C:\pin\NEW BATH12345\02\" & vbCrLf, Create(frm, "New_Bath", "12345", "02"))
	End Sub
	
	<Fact>
	Public Sub CreateReusesTownFolderAndStopsAtExistingDecimal()
		Dim frm As Project1.Form1 = StartWith("C:")
		Create(frm, "New_Bath", "12345", "00")
		Dim strLog As String = Create(frm, "New_Bath", "12345", "01")
		Assert.Contains("C:\pin\NEW BATH12345\ Local Folder Already Exists.", strLog)
		Assert.EndsWith("Finished project C:\pin\NEW BATH12345\01\" & vbCrLf, strLog)
		Assert.True(File.Exists(OnStart("C:/pin/NEW BATH12345/01/SURVEY/MSTA/Survey.DGN")))
		
		File.Delete(OnStart("C:/!msproj/NEW BATH12345_01.pcf"))
		strLog = Create(frm, "New_Bath", "12345", "01")
		Assert.EndsWith("C:\pin\NEW BATH12345\01\ Unable to Create Folder" & vbCrLf & "Local Folder Already Exists." & vbCrLf, strLog)
		Assert.False(File.Exists(OnStart("C:/!msproj/NEW BATH12345_01.pcf")))
		
		' A file where the town or the decimal folder should be: the folder is named in the report.
		File.WriteAllText(OnStart("C:/pin/BATH777"), "")
		Assert.Contains("C:\pin\BATH777\ Unable to Create Folder" & vbCrLf & "Error Number= ", Create(frm, "Bath", "777", "02"))
		File.WriteAllText(OnStart("C:/pin/NEW BATH12345/02"), "")
		Assert.Contains("C:\pin\NEW BATH12345\02\ Unable to Create Folder" & vbCrLf & "Error Number= ", Create(frm, "New_Bath", "12345", "02"))
	End Sub
	
	<Fact>
	Public Sub CreateFindsMsprojOnCThenDAndPinFolderOnChosenDrive()
		Dim frm As Project1.Form1 = StartWith("C:", "D:")
		Directory.Delete(OnStart("C:/!msproj"), True)
		Assert.True(frm.optD.Visible)
		frm.optD.Checked = True
		Dim strLog As String = Create(frm, "Bath", "777", "02")
		Assert.EndsWith("Finished project D:\pin\BATH777\02\" & vbCrLf, strLog)
		Assert.True(File.Exists(OnStart("D:/!msproj/BATH777_02.pcf")))
		Assert.True(File.Exists(OnStart("D:/pin/BATH777/02/SURVEY/MSTA/Aerial.DGN")))
		
		frm = StartWith()
		strLog = Create(frm, "Bath", "777", "02")
		Assert.EndsWith("Unable to find !msproj Folder." & vbCrLf, strLog)
		
		' A file where the PIN folder should be: the folder can be neither found nor made.
		frm = StartWith("C:")
		File.WriteAllText(OnStart("C:/pin"), "")
		strLog = Create(frm, "Bath", "777", "02")
		Assert.EndsWith("C:\pin\ The PIN Folder does not exist... and" & vbCrLf & " the program was unable to create it." & vbCrLf, strLog)
	End Sub
End Class
