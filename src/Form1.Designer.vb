<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Form1
	Inherits System.Windows.Forms.Form

	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()>
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		Try
			If disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(disposing)
		End Try
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()>
	Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
		Me.txtOut = New System.Windows.Forms.TextBox()
		Me.fraFrame = New System.Windows.Forms.GroupBox()
		Me.fraPINFolder = New System.Windows.Forms.Panel()
		Me.optD = New System.Windows.Forms.RadioButton()
		Me.optC = New System.Windows.Forms.RadioButton()
		Me.lblPINFolder = New System.Windows.Forms.Label()
		Me.cmdCreate = New System.Windows.Forms.Button()
		Me.cmdRESET = New System.Windows.Forms.Button()
		Me.cmdQUIT = New System.Windows.Forms.Button()
		Me.txtPINdecimal = New System.Windows.Forms.TextBox()
		Me.txtPINwhole = New System.Windows.Forms.TextBox()
		Me.txtTown = New System.Windows.Forms.TextBox()
		Me.lblInfo = New System.Windows.Forms.Label()
		Me.lblDOT = New System.Windows.Forms.Label()
		Me.lblPIN = New System.Windows.Forms.Label()
		Me.lblTown = New System.Windows.Forms.Label()
		Me.lblVersion = New System.Windows.Forms.Label()
		Me.fraFrame.SuspendLayout()
		Me.fraPINFolder.SuspendLayout()
		Me.SuspendLayout()
		'
		'txtOut
		'
		Me.txtOut.AcceptsReturn = True
		Me.txtOut.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
			Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.txtOut.BackColor = System.Drawing.SystemColors.Control
		Me.txtOut.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtOut.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtOut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtOut.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtOut.Location = New System.Drawing.Point(13, 243)
		Me.txtOut.MaxLength = 0
		Me.txtOut.Multiline = True
		Me.txtOut.Name = "txtOut"
		Me.txtOut.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtOut.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtOut.Size = New System.Drawing.Size(281, 126)
		Me.txtOut.TabIndex = 22
		Me.txtOut.TabStop = False
		'
		'fraFrame
		'
		Me.fraFrame.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
			Or System.Windows.Forms.AnchorStyles.Left) _
			Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.fraFrame.BackColor = System.Drawing.SystemColors.Control
		Me.fraFrame.Controls.Add(Me.fraPINFolder)
		Me.fraFrame.Controls.Add(Me.cmdCreate)
		Me.fraFrame.Controls.Add(Me.cmdRESET)
		Me.fraFrame.Controls.Add(Me.cmdQUIT)
		Me.fraFrame.Controls.Add(Me.txtPINdecimal)
		Me.fraFrame.Controls.Add(Me.txtPINwhole)
		Me.fraFrame.Controls.Add(Me.txtTown)
		Me.fraFrame.Controls.Add(Me.lblInfo)
		Me.fraFrame.Controls.Add(Me.lblDOT)
		Me.fraFrame.Controls.Add(Me.lblPIN)
		Me.fraFrame.Controls.Add(Me.lblTown)
		Me.fraFrame.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.fraFrame.ForeColor = System.Drawing.SystemColors.Control
		Me.fraFrame.Location = New System.Drawing.Point(13, 6)
		Me.fraFrame.Name = "fraFrame"
		Me.fraFrame.Padding = New System.Windows.Forms.Padding(0)
		Me.fraFrame.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraFrame.Size = New System.Drawing.Size(281, 230)
		Me.fraFrame.TabIndex = 21
		Me.fraFrame.TabStop = False
		'
		'fraPINFolder
		'
		Me.fraPINFolder.BackColor = System.Drawing.SystemColors.Control
		Me.fraPINFolder.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.fraPINFolder.Controls.Add(Me.optD)
		Me.fraPINFolder.Controls.Add(Me.optC)
		Me.fraPINFolder.Controls.Add(Me.lblPINFolder)
		Me.fraPINFolder.Cursor = System.Windows.Forms.Cursors.Default
		Me.fraPINFolder.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.fraPINFolder.ForeColor = System.Drawing.SystemColors.Control
		Me.fraPINFolder.Location = New System.Drawing.Point(16, 116)
		Me.fraPINFolder.Name = "fraPINFolder"
		Me.fraPINFolder.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraPINFolder.Size = New System.Drawing.Size(249, 61)
		Me.fraPINFolder.TabIndex = 17
		'
		'optD
		'
		Me.optD.Anchor = System.Windows.Forms.AnchorStyles.Right
		Me.optD.BackColor = System.Drawing.SystemColors.Control
		Me.optD.Cursor = System.Windows.Forms.Cursors.Default
		Me.optD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optD.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optD.Location = New System.Drawing.Point(148, 26)
		Me.optD.Name = "optD"
		Me.optD.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optD.Size = New System.Drawing.Size(81, 18)
		Me.optD.TabIndex = 4
		Me.optD.Text = "D:\PIN\"
		Me.optD.UseVisualStyleBackColor = False
		'
		'optC
		'
		Me.optC.Anchor = System.Windows.Forms.AnchorStyles.Left
		Me.optC.BackColor = System.Drawing.SystemColors.Control
		Me.optC.Cursor = System.Windows.Forms.Cursors.Default
		Me.optC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optC.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optC.Location = New System.Drawing.Point(48, 26)
		Me.optC.Name = "optC"
		Me.optC.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optC.Size = New System.Drawing.Size(81, 18)
		Me.optC.TabIndex = 5
		Me.optC.Text = "C:\PIN\"
		Me.optC.UseVisualStyleBackColor = False
		'
		'lblPINFolder
		'
		Me.lblPINFolder.BackColor = System.Drawing.SystemColors.Control
		Me.lblPINFolder.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblPINFolder.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblPINFolder.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblPINFolder.Location = New System.Drawing.Point(8, 2)
		Me.lblPINFolder.Name = "lblPINFolder"
		Me.lblPINFolder.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblPINFolder.Size = New System.Drawing.Size(203, 18)
		Me.lblPINFolder.TabIndex = 12
		Me.lblPINFolder.Text = "Select Drive for the Project..."
		'
		'cmdCreate
		'
		Me.cmdCreate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
			Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.cmdCreate.BackColor = System.Drawing.SystemColors.ControlLight
		Me.cmdCreate.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
		Me.cmdCreate.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCreate.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
		Me.cmdCreate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.cmdCreate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdCreate.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCreate.Location = New System.Drawing.Point(104, 186)
		Me.cmdCreate.Name = "cmdCreate"
		Me.cmdCreate.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCreate.Size = New System.Drawing.Size(73, 34)
		Me.cmdCreate.TabIndex = 8
		Me.cmdCreate.Text = "CREATE "
		Me.cmdCreate.UseVisualStyleBackColor = False
		'
		'cmdRESET
		'
		Me.cmdRESET.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
			Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.cmdRESET.BackColor = System.Drawing.SystemColors.ControlLight
		Me.cmdRESET.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
		Me.cmdRESET.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdRESET.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
		Me.cmdRESET.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.cmdRESET.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdRESET.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdRESET.Location = New System.Drawing.Point(16, 186)
		Me.cmdRESET.Name = "cmdRESET"
		Me.cmdRESET.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdRESET.Size = New System.Drawing.Size(73, 34)
		Me.cmdRESET.TabIndex = 9
		Me.cmdRESET.Text = "RESET"
		Me.cmdRESET.UseVisualStyleBackColor = True
		'
		'cmdQUIT
		'
		Me.cmdQUIT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
			Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.cmdQUIT.BackColor = System.Drawing.SystemColors.ControlLight
		Me.cmdQUIT.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
		Me.cmdQUIT.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdQUIT.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
		Me.cmdQUIT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.cmdQUIT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdQUIT.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdQUIT.Location = New System.Drawing.Point(192, 186)
		Me.cmdQUIT.Name = "cmdQUIT"
		Me.cmdQUIT.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdQUIT.Size = New System.Drawing.Size(73, 34)
		Me.cmdQUIT.TabIndex = 10
		Me.cmdQUIT.Text = "QUIT"
		Me.cmdQUIT.UseVisualStyleBackColor = False
		'
		'txtPINdecimal
		'
		Me.txtPINdecimal.AcceptsReturn = True
		Me.txtPINdecimal.BackColor = System.Drawing.SystemColors.Window
		Me.txtPINdecimal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtPINdecimal.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtPINdecimal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtPINdecimal.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtPINdecimal.Location = New System.Drawing.Point(221, 78)
		Me.txtPINdecimal.MaxLength = 0
		Me.txtPINdecimal.Name = "txtPINdecimal"
		Me.txtPINdecimal.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtPINdecimal.Size = New System.Drawing.Size(25, 21)
		Me.txtPINdecimal.TabIndex = 3
		'
		'txtPINwhole
		'
		Me.txtPINwhole.AcceptsReturn = True
		Me.txtPINwhole.BackColor = System.Drawing.SystemColors.Window
		Me.txtPINwhole.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtPINwhole.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtPINwhole.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtPINwhole.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtPINwhole.Location = New System.Drawing.Point(125, 78)
		Me.txtPINwhole.MaxLength = 0
		Me.txtPINwhole.Name = "txtPINwhole"
		Me.txtPINwhole.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtPINwhole.Size = New System.Drawing.Size(81, 21)
		Me.txtPINwhole.TabIndex = 2
		'
		'txtTown
		'
		Me.txtTown.AcceptsReturn = True
		Me.txtTown.BackColor = System.Drawing.SystemColors.Window
		Me.txtTown.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtTown.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtTown.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtTown.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtTown.Location = New System.Drawing.Point(125, 44)
		Me.txtTown.MaxLength = 0
		Me.txtTown.Name = "txtTown"
		Me.txtTown.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtTown.Size = New System.Drawing.Size(121, 21)
		Me.txtTown.TabIndex = 1
		'
		'lblInfo
		'
		Me.lblInfo.BackColor = System.Drawing.SystemColors.Control
		Me.lblInfo.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblInfo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblInfo.Location = New System.Drawing.Point(24, 14)
		Me.lblInfo.Name = "lblInfo"
		Me.lblInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblInfo.Size = New System.Drawing.Size(233, 22)
		Me.lblInfo.TabIndex = 14
		Me.lblInfo.Text = "This will create a local Survey WIN folder"
		Me.lblInfo.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblDOT
		'
		Me.lblDOT.BackColor = System.Drawing.SystemColors.Control
		Me.lblDOT.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblDOT.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblDOT.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDOT.Location = New System.Drawing.Point(203, 74)
		Me.lblDOT.Name = "lblDOT"
		Me.lblDOT.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblDOT.Size = New System.Drawing.Size(25, 27)
		Me.lblDOT.TabIndex = 15
		Me.lblDOT.Text = "."
		Me.lblDOT.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblPIN
		'
		Me.lblPIN.BackColor = System.Drawing.SystemColors.Control
		Me.lblPIN.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblPIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblPIN.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblPIN.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.lblPIN.Location = New System.Drawing.Point(69, 78)
		Me.lblPIN.Name = "lblPIN"
		Me.lblPIN.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblPIN.Size = New System.Drawing.Size(49, 18)
		Me.lblPIN.TabIndex = 13
		Me.lblPIN.Text = "PIN"
		Me.lblPIN.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblTown
		'
		Me.lblTown.BackColor = System.Drawing.SystemColors.Control
		Me.lblTown.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblTown.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTown.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblTown.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.lblTown.Location = New System.Drawing.Point(28, 44)
		Me.lblTown.Name = "lblTown"
		Me.lblTown.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblTown.Size = New System.Drawing.Size(91, 18)
		Me.lblTown.TabIndex = 11
		Me.lblTown.Text = "MUNICIPALITY"
		Me.lblTown.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblVersion
		'
		Me.lblVersion.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.lblVersion.BackColor = System.Drawing.SystemColors.Control
		Me.lblVersion.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblVersion.ForeColor = System.Drawing.SystemColors.Highlight
		Me.lblVersion.Location = New System.Drawing.Point(189, 373)
		Me.lblVersion.Name = "lblVersion"
		Me.lblVersion.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblVersion.Size = New System.Drawing.Size(105, 14)
		Me.lblVersion.TabIndex = 20
		Me.lblVersion.Text = "Version - 2.0.2"
		Me.lblVersion.TextAlign = System.Drawing.ContentAlignment.BottomRight
		'
		'Form1
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(307, 392)
		Me.Controls.Add(Me.txtOut)
		Me.Controls.Add(Me.fraFrame)
		Me.Controls.Add(Me.lblVersion)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "Form1"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Make Survey WIN app MkII"
		Me.fraFrame.ResumeLayout(False)
		Me.fraFrame.PerformLayout()
		Me.fraPINFolder.ResumeLayout(False)
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
    Public WithEvents txtOut As System.Windows.Forms.TextBox
    Public WithEvents fraFrame As System.Windows.Forms.GroupBox
    Public WithEvents fraPINFolder As System.Windows.Forms.Panel
    Public WithEvents optD As System.Windows.Forms.RadioButton
    Public WithEvents optC As System.Windows.Forms.RadioButton
    Public WithEvents lblPINFolder As System.Windows.Forms.Label
    Public WithEvents cmdCreate As System.Windows.Forms.Button
    Public WithEvents cmdRESET As System.Windows.Forms.Button
    Public WithEvents cmdQUIT As System.Windows.Forms.Button
    Public WithEvents txtPINdecimal As System.Windows.Forms.TextBox
    Public WithEvents txtPINwhole As System.Windows.Forms.TextBox
    Public WithEvents txtTown As System.Windows.Forms.TextBox
    Public WithEvents lblInfo As System.Windows.Forms.Label
    Public WithEvents lblDOT As System.Windows.Forms.Label
    Public WithEvents lblPIN As System.Windows.Forms.Label
    Public WithEvents lblTown As System.Windows.Forms.Label
    Public WithEvents lblVersion As System.Windows.Forms.Label
End Class
