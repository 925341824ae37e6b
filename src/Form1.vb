' Builds a new survey project from a town name and a two-part PIN. The Create button checks the
' PIN and calls CreateFolders, which finds the !msproj folder on C: or D:, makes or finds the PIN
' folder and builds the project folder tree under it, then calls CopyFiles. CopyFiles writes a
' project PCF from the master text file, putting in this project's values, and copies the
' standards and seed files into the new folders. Both routines share the form-level path strings,
' so CopyFiles relies on CreateFolders having set them first. One On Error handler uses the stage
' number in intErrCheck to decide whether a failure is tolerated, retried or ends the run, and
' every step reports to txtOut.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Set by the handler at stages 1 and 3 so the next line can tell that the ChDir before it
	''' failed; the code resets it before reuse.
	''' </summary>
	Dim blnError As Boolean
	''' <summary>
	''' intErrCheck holds the current stage, and the handler picks its branch from it, so it must be
	''' set before each step that can fail.
	''' </summary>
	Dim intI, intErrCheck As Short
	Dim strMetImp As String
	Dim strMsg As String
	Dim strDrive, strTownName, strProjTownPin As String
	Dim strPINwhole, strPINdecimal As String
	Dim strMSProj As String
	Dim strInRConfPath As String
	Dim strMastPCF, strProjPCF, strPCF As String
	Dim strSeedSurveyDGN, strProjSurveyDGN As String
	Dim strSeedAerialDGN, strProjAerialDGN As String
	Dim strSeedReportDOC, strProjReportDOC As String
	Dim strProjPath, strProjPathPIN, strProjPathSUR, strProjPathSTD, strProjPathMSTA As String
	Dim strProjPathMSTAReports, strProjPathORIG, strProjPathORIGGPS, strProjPathMSTAGIS As String
	Dim strMastXIN, strErrPath As String
	''' <summary>
	''' Declared Object because it holds the trimmed text, then the array from Split, then a single
	''' element.
	''' </summary>
	Dim strTown As Object
	
	Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		
		' change location when welcome is done
		If Not My.Computer.FileSystem.DirectoryExists("D:") Then
			optD.Visible = False
			optC.Checked = True
		End If
		
	End Sub
	
	Public Sub CreateFolders()
		
		On Error GoTo errHandler
		
		'get name of town and check to see if under score was used
		strTown = Trim(txtTown.Text)
		' Underscores become spaces before the split, so Split returns one element and the town
		' name is the whole trimmed text in upper case: "new_haven" gives "NEW HAVEN".
		strTown = Replace(strTown, "_", " ")
		strTown = Split(strTown, "_")
		strTownName = ""
		For intI = 0 To UBound(strTown)
			If intI = 0 Then
				strTown = strTown(intI)
				strTownName = UCase(strTown)
			Else
				strTown = strTown(intI)
				strTownName = strTownName & "_" & UCase(strTown)
			End If
		Next intI
		
		
		'trim off any extra spaces the user may have entered
		strPINwhole = Trim(txtPINwhole.Text)
		' A blank decimal part becomes "00" and is written back to the box, so the user sees the
		' value used.
		If txtPINdecimal.Text = "" Then
			txtPINdecimal.Text = "00"
		End If
		strPINdecimal = Trim(txtPINdecimal.Text)
		
		' These are still relative. Example: town "Bath", whole PIN "12345", blank decimal gives
		' "BATH12345\", "BATH12345" and "BATH12345\00\".
		strProjTownPin = strTownName & strPINwhole & "\"
		strProjPCF = strTownName & strPINwhole
		strProjPath = strProjTownPin & strPINdecimal & "\"
		
		'set default drive first
		intErrCheck = 1
		blnError = False
		strDrive = "C:\"
		strMSProj = strDrive & "!msproj\"
		' If C:\!msproj\ is missing, the stage 1 handler sets blnError and resumes at the next
		' line, so D: is tried; a failure there is stage 2, which reports and ends the run.
		ChDir(strMSProj)
		
		'if the folder is not on the C:\, it must be on the D:\
		intErrCheck = 2
		If blnError Then
			blnError = False
			strDrive = "D:\"
			strMSProj = strDrive & "!msproj\"
			ChDir(strMSProj)
		End If
		
		' check drive and reset if necessary
		strInRConfPath = strDrive & "!msv8iconf\standards\InRoadsSTD\"
		strSeedSurveyDGN = strDrive & "!msv8iconf\standards\seed\usmdot_seed3D-noRef.dgn"
		strSeedAerialDGN = strDrive & "!msv8iconf\standards\seed\usmdot_seed2D-noRef.dgn"
		strSeedReportDOC = strDrive & "!msv8iconf\standards\InRoadsSTD\Status Report.docx"
		
		' check drive and reset if necessary
		'These files must be on the current drive for this program to work
		strMastPCF = strMSProj & "MAST_US_00.txt"
		strProjSurveyDGN = "Survey.DGN"
		strProjAerialDGN = "Aerial.DGN"
		strProjReportDOC = "Status Report.docx"
		strMastXIN = "jalletec_US_V8i-64bit.xin"
		
		
		intErrCheck = 3
		
		' The PIN folder's drive follows the option buttons, not the drive where !msproj was
		' found.
		If Not optD.Checked Then
			strProjPathPIN = "C:\pin\"
			' ChDir serves as the existence test: a stage 3 failure sets blnError, and the folder
			' is then created under stage 4.
			ChDir(strProjPathPIN)
			If blnError Then
				blnError = False
				intErrCheck = 4
				MkDir(strProjPathPIN)
				strMsg = "Creating PIN Folder - " & strProjPathPIN
				txtOut.Text = txtOut.Text & strMsg & vbCrLf
				txtOut.Refresh()
			Else
				strMsg = "Found PIN Folder - " & strProjPathPIN
				txtOut.Text = txtOut.Text & strMsg & vbCrLf
				txtOut.Refresh()
			End If
		Else
			strProjPathPIN = "D:\pin\"
			ChDir(strProjPathPIN)
			If blnError Then
				blnError = False
				intErrCheck = 4
				MkDir(strProjPathPIN)
				strMsg = "Creating PIN Folder - " & strProjPathPIN
				txtOut.Text = txtOut.Text & strMsg & vbCrLf
				txtOut.Refresh()
			Else
				strMsg = "Found PIN Folder - " & strProjPathPIN
				txtOut.Text = txtOut.Text & strMsg & vbCrLf
				txtOut.Refresh()
			End If
		End If
		
		
		
		' Now absolute: the example becomes C:\pin\BATH12345\00\ and the PCF name BATH12345_00.
		strProjTownPin = strProjPathPIN & strProjTownPin
		intErrCheck = 5
		strErrPath = strProjTownPin
		' At stage 5 an existing town-and-PIN folder is reported and the run goes on, so a new
		' decimal PIN can be added under it.
		MkDir(strProjTownPin)
		strProjPath = strProjTownPin & strPINdecimal & "\"
		strProjPCF = strProjPCF & "_" & strPINdecimal
		
		intErrCheck = 6
		strErrPath = strProjPath
		' At stage 6 an existing decimal folder ends the run before CopyFiles, so nothing is
		' written into an existing project.
		MkDir(strProjPath)
		strMsg = "Creating Folder - " & strProjPath
		txtOut.Text = txtOut.Text & strMsg & vbCrLf
		txtOut.Refresh()
		
		' Stages 7 to 13, and errors other than 75 at stages 5 and 6, end in the report after the
		' Select, which names strErrPath. Set it before each MkDir.
		intErrCheck = intErrCheck + 1
		strProjPathSTD = strProjPath & "InRoadsSTD\"
		strErrPath = strProjPathSTD
		MkDir(strProjPathSTD)
		strMsg = "Creating Folder - " & strProjPathSTD
		txtOut.Text = txtOut.Text & strMsg & vbCrLf
		txtOut.Refresh()
		
		intErrCheck = intErrCheck + 1
		strProjPathSUR = strProjPath & "SURVEY\"
		strErrPath = strProjPathSUR
		MkDir(strProjPathSUR)
		strMsg = "Creating Folder - " & strProjPathSUR
		txtOut.Text = txtOut.Text & strMsg & vbCrLf
		txtOut.Refresh()
		
		intErrCheck = intErrCheck + 1
		strProjPathMSTA = strProjPathSUR & "MSTA\"
		strErrPath = strProjPathMSTA
		MkDir(strProjPathMSTA)
		strMsg = "Creating Folder - " & strProjPathMSTA
		txtOut.Text = txtOut.Text & strMsg & vbCrLf
		txtOut.Refresh()
		
		intErrCheck = intErrCheck + 1
		strProjPathMSTAReports = strProjPathSUR & "MSTA\REPORTS\"
		strErrPath = strProjPathMSTAReports
		MkDir(strProjPathMSTAReports)
		strMsg = "Creating Folder - " & strProjPathMSTAReports
		txtOut.Text = txtOut.Text & strMsg & vbCrLf
		txtOut.Refresh()
		
		intErrCheck = intErrCheck + 1
		strProjPathMSTAGIS = strProjPathSUR & "MSTA\GIS\"
		strErrPath = strProjPathMSTAGIS
		MkDir(strProjPathMSTAGIS)
		strMsg = "Creating Folder - " & strProjPathMSTAGIS
		txtOut.Text = txtOut.Text & strMsg & vbCrLf
		txtOut.Refresh()
		
		intErrCheck = intErrCheck + 1
		strProjPathORIG = strProjPathSUR & "Orig-Data\"
		strErrPath = strProjPathORIG
		MkDir(strProjPathORIG)
		strMsg = "Creating Folder - " & strProjPathORIG
		txtOut.Text = txtOut.Text & strMsg & vbCrLf
		txtOut.Refresh()
		
		intErrCheck = intErrCheck + 1
		strProjPathORIGGPS = strProjPathSUR & "Orig-Data\GPS\"
		strErrPath = strProjPathORIGGPS
		MkDir(strProjPathORIGGPS)
		strMsg = "Creating Folder - " & strProjPathORIGGPS
		txtOut.Text = txtOut.Text & strMsg & vbCrLf
		txtOut.Refresh()
		
		'move to Files functions subs
		intErrCheck = 50
		' CopyFiles has no handler of its own: its failures are reported through stage 50.
		CopyFiles()
		
		strMsg = "Finished project " & strProjPath
		txtOut.Text = txtOut.Text & strMsg & vbCrLf
		txtOut.Refresh()
		
		Exit Sub
errHandler: 
		' Resume Next continues at the line after the one that failed. Cases 5 and 6 only handle
		' error 75; any other number leaves the Select and reaches the generic report below.
		Select Case intErrCheck
			Case 1 'set default drive first
				blnError = True
				' Resume clears Err, so the next stage starts with no pending error.
				Resume Next
				
			Case 2
				strMsg = strProjPath & " Unable to Create Folder..."
				strMsg = strMsg & vbCrLf & "Unable to find !msproj Folder."
				txtOut.Text = txtOut.Text & strMsg & vbCrLf
				txtOut.Refresh()
				Err.Clear()
				Exit Sub
				
			Case 3
				blnError = True
				Err.Clear()
				Resume Next
				
			Case 4
				strMsg = strProjPathPIN & " The PIN Folder does not exist... and"
				strMsg = strMsg & vbCrLf & " the program was unable to create it."
				txtOut.Text = txtOut.Text & strMsg & vbCrLf
				txtOut.Refresh()
				Err.Clear()
				Exit Sub
				
			Case 5
				If Err.Number = 75 Then
					strMsg = strProjTownPin & " Local Folder Already Exists."
					txtOut.Text = txtOut.Text & strMsg & vbCrLf
					txtOut.Refresh()
					Resume Next
				End If
				
			Case 6
				If Err.Number = 75 Then
					strMsg = strProjPath & " Unable to Create Folder"
					strMsg = strMsg & vbCrLf & "Local Folder Already Exists."
					txtOut.Text = txtOut.Text & strMsg & vbCrLf
					txtOut.Refresh()
					Err.Clear()
					Exit Sub
				End If
				
			Case 50 'move to Files functions subs
				' Closes the PCF files that an error left open, so the next run can open them again.
				FileClose()
				strMsg = "An Error Occured:" & vbCrLf
				strMsg = strMsg & "Error Number= " & Err.Number & vbCrLf
				strMsg = strMsg & "Error Description= " & Err.Description & vbCrLf
				txtOut.Text = txtOut.Text & strMsg & vbCrLf
				txtOut.Refresh()
				Err.Clear()
				Exit Sub
				
		End Select
		' Generic report for stages 7 to 13 and for stage 5 and 6 errors other than 75; it names
		' the folder last put in strErrPath.
		strMsg = strErrPath & " Unable to Create Folder" & vbCrLf
		strMsg = strMsg & "Error Number= " & Err.Number & vbCrLf
		strMsg = strMsg & "Error Description= " & Err.Description
		txtOut.Text = txtOut.Text & strMsg & vbCrLf
		txtOut.Refresh()
		Err.Clear()
		Exit Sub
	End Sub
	
	
	''' <summary>
	''' Uses the drive and folder paths and PCF name that CreateFolders set, so it must run only
	''' after them.
	''' </summary>
	Sub CopyFiles()
		' A missing master, seed or template file raises an error that ends the run at stage 50 in
		' CreateFolders, so no progress message follows it.
		
		Dim xPCF As String
		Dim localPCF As String
		Dim xLine As String
		Dim blnLocal As Boolean
		
		xPCF = strMastPCF
		' The local PCF goes into the !msproj folder, for example C:\!msproj\BATH12345_00.pcf;
		' Output mode replaces any file of that name.
		localPCF = strMSProj & strProjPCF & ".pcf"
		FileOpen(1, xPCF, OpenMode.Input)
		FileOpen(2, localPCF, OpenMode.Output)
		
		' Each master line is either replaced or copied. blnLocal records that a replacement was
		' written so the original line is not also copied, and a line that matches several markers
		' gets one replacement per marker.
		Do 
			xLine = LineInput(1)
			
			'alter project setting(s) in the PCF File
			If InStr(1, xLine, "#MAST_US_00") <> 0 Then
				PrintLine(2, "#" & strProjPCF & ".pcf")
				blnLocal = True
			End If
			
			'alter project setting(s) in the Local PCF File
			If InStr(1, xLine, "PROJPATH=$(PROJDISK1)") <> 0 Then
				' Uses forward slashes, as in PROJPATH=$(PROJDISK1)/PIN/BATH12345/00.
				PrintLine(2, "PROJPATH=$(PROJDISK1)/PIN/" & strTownName & strPINwhole & "/" & strPINdecimal)
				blnLocal = True
			End If
			
			'alter project setting(s) in the Local PCF File
			If InStr(1, xLine, "_USTN_PROJECTDESCR") <> 0 Then
				' With an empty town name blnLocal stays False and the master line is kept.
				If strTownName <> "" Then
					PrintLine(2, "_USTN_PROJECTDESCR = " & strTownName & " - Route - Scope")
					blnLocal = True
				End If
			End If
			
			'alter project setting(s) in the Local PCF File
			If InStr(1, xLine, "PCF_PINNUMBER =") <> 0 Then
				PrintLine(2, "PCF_PINNUMBER = " & strPINwhole & "." & strPINdecimal)
				blnLocal = True
			End If
			
			'alter project setting(s) in the Local PCF File
			If InStr(1, xLine, "PCF_TOWNNAME =") <> 0 Then
				' The master line is kept when the name is empty or "Town".
				If strTownName <> "Town" And strTownName <> "" Then
					PrintLine(2, "PCF_TOWNNAME = " & strTownName)
					blnLocal = True
				End If
			End If
			
			If blnLocal = False Then
				PrintLine(2, xLine)
			End If
			blnLocal = False
		Loop Until EOF(1)
		' With no argument FileClose closes both file numbers 1 and 2.
		FileClose()
		
		strMsg = "Creating PCF File..."
		txtOut.Text = txtOut.Text & strMsg & vbCrLf
		txtOut.Refresh()
		
		'copy standards
		xPCF = strInRConfPath & strMastXIN
		' xPCF and localPCF are reused here as general source and destination paths.
		localPCF = strProjPathSTD & strMastXIN
		FileCopy(xPCF, localPCF)
		
		strMsg = "Copying " & strMastXIN
		txtOut.Text = txtOut.Text & strMsg & vbCrLf
		txtOut.Refresh()
		
		'copy DGN files
		xPCF = strSeedSurveyDGN
		localPCF = strProjPathMSTA & strProjSurveyDGN
		FileCopy(xPCF, localPCF)
		
		xPCF = strSeedAerialDGN
		localPCF = strProjPathMSTA & strProjAerialDGN
		FileCopy(xPCF, localPCF)
		
		xPCF = strSeedReportDOC
		localPCF = strProjPathMSTA & strProjReportDOC
		' The report template goes into the MSTA folder next to the two DGN files.
		FileCopy(xPCF, localPCF)
		
		strMsg = "Copying Survey.DGN File..."
		txtOut.Text = txtOut.Text & strMsg & vbCrLf
		txtOut.Refresh()
		
	End Sub
	
	Private Sub cmdRESET_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRESET.Click
		txtOut.Text = ""
		' The C and D option buttons keep their state.
		txtTown.Text = ""
		txtPINwhole.Text = ""
		txtPINdecimal.Text = ""
	End Sub
	
	Private Sub cmdCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCreate.Click
		
		txtOut.Text = ""
		
		' The decimal part has its own box, so a dot in the whole part is rejected before anything
		' is created or changed.
		If InStr(1, txtPINwhole.Text, ".") <> 0 Then
			MsgBox("The PIN is invalid! Please correct and try again.", MsgBoxStyle.Exclamation, "Invalid PIN")
			Exit Sub
		End If
		
		strMsg = "Creating Project..."
		txtOut.Text = txtOut.Text & strMsg & vbCrLf
		txtOut.Refresh()
		
		CreateFolders()
		
	End Sub
	
	Private Sub cmdQUIT_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdQUIT.Click
		Me.Close()
	End Sub
	
	''' <summary>
	''' End stops the whole process as soon as the form has closed.
	''' </summary>
	Private Sub Form1_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		End
	End Sub
End Class
