<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmMain
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents cFileIO1 As AxFileIOAX.AxcFileIO
	Public WithEvents chkOverWrite As System.Windows.Forms.CheckBox
	Public WithEvents cmdGetName As System.Windows.Forms.Button
	Public WithEvents cmdDeleteFile As System.Windows.Forms.Button
	Public WithEvents cmdJoinFiles As System.Windows.Forms.Button
	Public WithEvents cmdAddTextFile As System.Windows.Forms.Button
	Public WithEvents cmdFileSize As System.Windows.Forms.Button
	Public WithEvents cmdGetExt As System.Windows.Forms.Button
	Public WithEvents cmdGetPath As System.Windows.Forms.Button
	Public WithEvents cmdReadFile As System.Windows.Forms.Button
	Public WithEvents lblTitleName As System.Windows.Forms.Label
	Public WithEvents lblTitle As System.Windows.Forms.Label
	Public WithEvents Picture1 As System.Windows.Forms.Panel
	Public WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
	Public WithEvents cmdCanel As System.Windows.Forms.Button
	Public WithEvents cmdCopy As System.Windows.Forms.Button
	Public WithEvents txtLength As System.Windows.Forms.TextBox
	Public WithEvents txtFrom As System.Windows.Forms.TextBox
	Public WithEvents txtDest As System.Windows.Forms.TextBox
	Public WithEvents txtSource As System.Windows.Forms.TextBox
	Public WithEvents lblPos As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMain))
		Me.components = New System.ComponentModel.Container()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.cFileIO1 = New AxFileIOAX.AxcFileIO()
		Me.chkOverWrite = New System.Windows.Forms.CheckBox()
		Me.cmdGetName = New System.Windows.Forms.Button()
		Me.cmdDeleteFile = New System.Windows.Forms.Button()
		Me.cmdJoinFiles = New System.Windows.Forms.Button()
		Me.cmdAddTextFile = New System.Windows.Forms.Button()
		Me.cmdFileSize = New System.Windows.Forms.Button()
		Me.cmdGetExt = New System.Windows.Forms.Button()
		Me.cmdGetPath = New System.Windows.Forms.Button()
		Me.cmdReadFile = New System.Windows.Forms.Button()
		Me.Picture1 = New System.Windows.Forms.Panel()
		Me.lblTitleName = New System.Windows.Forms.Label()
		Me.lblTitle = New System.Windows.Forms.Label()
		Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
		Me.cmdCanel = New System.Windows.Forms.Button()
		Me.cmdCopy = New System.Windows.Forms.Button()
		Me.txtLength = New System.Windows.Forms.TextBox()
		Me.txtFrom = New System.Windows.Forms.TextBox()
		Me.txtDest = New System.Windows.Forms.TextBox()
		Me.txtSource = New System.Windows.Forms.TextBox()
		Me.lblPos = New System.Windows.Forms.Label()
		Me.Label4 = New System.Windows.Forms.Label()
		Me.Label3 = New System.Windows.Forms.Label()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.Picture1.SuspendLayout()
		Me.SuspendLayout()
		Me.ToolTip1.Active = True
		CType(Me.cFileIO1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Text = "File IO ActiveX sample"
		Me.ClientSize = New System.Drawing.Size(685, 430)
		Me.Location = New System.Drawing.Point(3, 29)
		Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ControlBox = True
		Me.Enabled = True
		Me.KeyPreview = False
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = True
		Me.HelpButton = False
		Me.WindowState = System.Windows.Forms.FormWindowState.Normal
		Me.Name = "frmMain"
		Me.cFileIO1.OcxState = CType(resources.GetObject("cFileIO1.OcxState"), System.Windows.Forms.AxHost.State)
		Me.cFileIO1.Location = New System.Drawing.Point(320, 184)
		Me.cFileIO1.Name = "cFileIO1"
		Me.chkOverWrite.Text = "Overwrite existed file"
		Me.chkOverWrite.Size = New System.Drawing.Size(313, 17)
		Me.chkOverWrite.Location = New System.Drawing.Point(16, 320)
		Me.chkOverWrite.TabIndex = 23
		Me.chkOverWrite.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.chkOverWrite.FlatStyle = System.Windows.Forms.FlatStyle.Standard
		Me.chkOverWrite.BackColor = System.Drawing.SystemColors.Control
		Me.chkOverWrite.CausesValidation = True
		Me.chkOverWrite.Enabled = True
		Me.chkOverWrite.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkOverWrite.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkOverWrite.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkOverWrite.Appearance = System.Windows.Forms.Appearance.Normal
		Me.chkOverWrite.TabStop = True
		Me.chkOverWrite.CheckState = System.Windows.Forms.CheckState.Unchecked
		Me.chkOverWrite.Visible = True
		Me.chkOverWrite.Name = "chkOverWrite"
		Me.cmdGetName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.cmdGetName.Text = "Get File Name"
		Me.cmdGetName.Size = New System.Drawing.Size(121, 25)
		Me.cmdGetName.Location = New System.Drawing.Point(288, 115)
		Me.cmdGetName.TabIndex = 22
		Me.cmdGetName.BackColor = System.Drawing.SystemColors.Control
		Me.cmdGetName.CausesValidation = True
		Me.cmdGetName.Enabled = True
		Me.cmdGetName.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdGetName.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdGetName.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdGetName.TabStop = True
		Me.cmdGetName.Name = "cmdGetName"
		Me.cmdDeleteFile.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.cmdDeleteFile.Text = "Delete File"
		Me.cmdDeleteFile.Size = New System.Drawing.Size(121, 25)
		Me.cmdDeleteFile.Location = New System.Drawing.Point(528, 392)
		Me.cmdDeleteFile.TabIndex = 21
		Me.cmdDeleteFile.BackColor = System.Drawing.SystemColors.Control
		Me.cmdDeleteFile.CausesValidation = True
		Me.cmdDeleteFile.Enabled = True
		Me.cmdDeleteFile.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdDeleteFile.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdDeleteFile.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdDeleteFile.TabStop = True
		Me.cmdDeleteFile.Name = "cmdDeleteFile"
		Me.cmdJoinFiles.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.cmdJoinFiles.Text = "Join Files (look in the source code)"
		Me.cmdJoinFiles.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.cmdJoinFiles.Size = New System.Drawing.Size(249, 33)
		Me.cmdJoinFiles.Location = New System.Drawing.Point(16, 384)
		Me.cmdJoinFiles.TabIndex = 20
		Me.cmdJoinFiles.BackColor = System.Drawing.SystemColors.Control
		Me.cmdJoinFiles.CausesValidation = True
		Me.cmdJoinFiles.Enabled = True
		Me.cmdJoinFiles.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdJoinFiles.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdJoinFiles.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdJoinFiles.TabStop = True
		Me.cmdJoinFiles.Name = "cmdJoinFiles"
		Me.cmdAddTextFile.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.cmdAddTextFile.Text = "Add Text to File"
		Me.cmdAddTextFile.Size = New System.Drawing.Size(121, 25)
		Me.cmdAddTextFile.Location = New System.Drawing.Point(528, 328)
		Me.cmdAddTextFile.TabIndex = 19
		Me.cmdAddTextFile.BackColor = System.Drawing.SystemColors.Control
		Me.cmdAddTextFile.CausesValidation = True
		Me.cmdAddTextFile.Enabled = True
		Me.cmdAddTextFile.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdAddTextFile.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdAddTextFile.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdAddTextFile.TabStop = True
		Me.cmdAddTextFile.Name = "cmdAddTextFile"
		Me.cmdFileSize.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.cmdFileSize.Text = "Get File Size"
		Me.cmdFileSize.Size = New System.Drawing.Size(121, 25)
		Me.cmdFileSize.Location = New System.Drawing.Point(160, 115)
		Me.cmdFileSize.TabIndex = 18
		Me.cmdFileSize.BackColor = System.Drawing.SystemColors.Control
		Me.cmdFileSize.CausesValidation = True
		Me.cmdFileSize.Enabled = True
		Me.cmdFileSize.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdFileSize.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdFileSize.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdFileSize.TabStop = True
		Me.cmdFileSize.Name = "cmdFileSize"
		Me.cmdGetExt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.cmdGetExt.Text = "Get Ext"
		Me.cmdGetExt.Size = New System.Drawing.Size(121, 25)
		Me.cmdGetExt.Location = New System.Drawing.Point(416, 115)
		Me.cmdGetExt.TabIndex = 17
		Me.cmdGetExt.BackColor = System.Drawing.SystemColors.Control
		Me.cmdGetExt.CausesValidation = True
		Me.cmdGetExt.Enabled = True
		Me.cmdGetExt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdGetExt.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdGetExt.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdGetExt.TabStop = True
		Me.cmdGetExt.Name = "cmdGetExt"
		Me.cmdGetPath.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.cmdGetPath.Text = "Get Path"
		Me.cmdGetPath.Size = New System.Drawing.Size(121, 25)
		Me.cmdGetPath.Location = New System.Drawing.Point(544, 115)
		Me.cmdGetPath.TabIndex = 16
		Me.cmdGetPath.BackColor = System.Drawing.SystemColors.Control
		Me.cmdGetPath.CausesValidation = True
		Me.cmdGetPath.Enabled = True
		Me.cmdGetPath.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdGetPath.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdGetPath.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdGetPath.TabStop = True
		Me.cmdGetPath.Name = "cmdGetPath"
		Me.cmdReadFile.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.cmdReadFile.Text = "Read Text File"
		Me.cmdReadFile.Size = New System.Drawing.Size(121, 25)
		Me.cmdReadFile.Location = New System.Drawing.Point(528, 360)
		Me.cmdReadFile.TabIndex = 15
		Me.cmdReadFile.BackColor = System.Drawing.SystemColors.Control
		Me.cmdReadFile.CausesValidation = True
		Me.cmdReadFile.Enabled = True
		Me.cmdReadFile.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdReadFile.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdReadFile.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdReadFile.TabStop = True
		Me.cmdReadFile.Name = "cmdReadFile"
		Me.Picture1.BackColor = System.Drawing.Color.FromArgb(63, 63, 63)
		Me.Picture1.ForeColor = System.Drawing.SystemColors.InactiveBorder
		Me.Picture1.Size = New System.Drawing.Size(809, 57)
		Me.Picture1.Location = New System.Drawing.Point(0, 0)
		Me.Picture1.TabIndex = 12
		Me.Picture1.Dock = System.Windows.Forms.DockStyle.None
		Me.Picture1.CausesValidation = True
		Me.Picture1.Enabled = True
		Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture1.TabStop = True
		Me.Picture1.Visible = True
		Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Picture1.Name = "Picture1"
		Me.lblTitleName.Text = "File IO ActiveX"
		Me.lblTitleName.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.lblTitleName.ForeColor = System.Drawing.Color.White
		Me.lblTitleName.Size = New System.Drawing.Size(120, 19)
		Me.lblTitleName.Location = New System.Drawing.Point(8, 8)
		Me.lblTitleName.TabIndex = 14
		Me.lblTitleName.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lblTitleName.BackColor = System.Drawing.Color.Transparent
		Me.lblTitleName.Enabled = True
		Me.lblTitleName.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblTitleName.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblTitleName.UseMnemonic = True
		Me.lblTitleName.Visible = True
		Me.lblTitleName.AutoSize = True
		Me.lblTitleName.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.lblTitleName.Name = "lblTitleName"
		Me.lblTitle.Text = "ActiveX (OCX) component for input and output operations for files."
		Me.lblTitle.ForeColor = System.Drawing.Color.White
		Me.lblTitle.Size = New System.Drawing.Size(321, 13)
		Me.lblTitle.Location = New System.Drawing.Point(8, 32)
		Me.lblTitle.TabIndex = 13
		Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lblTitle.BackColor = System.Drawing.Color.Transparent
		Me.lblTitle.Enabled = True
		Me.lblTitle.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblTitle.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblTitle.UseMnemonic = True
		Me.lblTitle.Visible = True
		Me.lblTitle.AutoSize = True
		Me.lblTitle.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.lblTitle.Name = "lblTitle"
		Me.ProgressBar1.Size = New System.Drawing.Size(649, 33)
		Me.ProgressBar1.Location = New System.Drawing.Point(16, 280)
		Me.ProgressBar1.TabIndex = 10
		Me.ProgressBar1.Name = "ProgressBar1"
		Me.cmdCanel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.cmdCanel.Text = "Cancel"
		Me.cmdCanel.Size = New System.Drawing.Size(121, 33)
		Me.cmdCanel.Location = New System.Drawing.Point(144, 344)
		Me.cmdCanel.TabIndex = 9
		Me.cmdCanel.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCanel.CausesValidation = True
		Me.cmdCanel.Enabled = True
		Me.cmdCanel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCanel.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCanel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCanel.TabStop = True
		Me.cmdCanel.Name = "cmdCanel"
		Me.cmdCopy.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.cmdCopy.Text = "Copy"
		Me.cmdCopy.Size = New System.Drawing.Size(121, 33)
		Me.cmdCopy.Location = New System.Drawing.Point(16, 344)
		Me.cmdCopy.TabIndex = 8
		Me.cmdCopy.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCopy.CausesValidation = True
		Me.cmdCopy.Enabled = True
		Me.cmdCopy.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCopy.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCopy.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCopy.TabStop = True
		Me.cmdCopy.Name = "cmdCopy"
		Me.txtLength.AutoSize = False
		Me.txtLength.Size = New System.Drawing.Size(113, 25)
		Me.txtLength.Location = New System.Drawing.Point(144, 224)
		Me.txtLength.TabIndex = 6
		Me.txtLength.Text = "-1"
		Me.txtLength.AcceptsReturn = True
		Me.txtLength.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		Me.txtLength.BackColor = System.Drawing.SystemColors.Window
		Me.txtLength.CausesValidation = True
		Me.txtLength.Enabled = True
		Me.txtLength.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtLength.HideSelection = True
		Me.txtLength.ReadOnly = False
		Me.txtLength.MaxLength = 0
		Me.txtLength.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtLength.Multiline = False
		Me.txtLength.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtLength.ScrollBars = System.Windows.Forms.ScrollBars.None
		Me.txtLength.TabStop = True
		Me.txtLength.Visible = True
		Me.txtLength.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.txtLength.Name = "txtLength"
		Me.txtFrom.AutoSize = False
		Me.txtFrom.Size = New System.Drawing.Size(113, 25)
		Me.txtFrom.Location = New System.Drawing.Point(16, 224)
		Me.txtFrom.TabIndex = 4
		Me.txtFrom.Text = "-1"
		Me.txtFrom.AcceptsReturn = True
		Me.txtFrom.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		Me.txtFrom.BackColor = System.Drawing.SystemColors.Window
		Me.txtFrom.CausesValidation = True
		Me.txtFrom.Enabled = True
		Me.txtFrom.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtFrom.HideSelection = True
		Me.txtFrom.ReadOnly = False
		Me.txtFrom.MaxLength = 0
		Me.txtFrom.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtFrom.Multiline = False
		Me.txtFrom.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtFrom.ScrollBars = System.Windows.Forms.ScrollBars.None
		Me.txtFrom.TabStop = True
		Me.txtFrom.Visible = True
		Me.txtFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.txtFrom.Name = "txtFrom"
		Me.txtDest.AutoSize = False
		Me.txtDest.Size = New System.Drawing.Size(649, 25)
		Me.txtDest.Location = New System.Drawing.Point(16, 152)
		Me.txtDest.TabIndex = 2
		Me.txtDest.AcceptsReturn = True
		Me.txtDest.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		Me.txtDest.BackColor = System.Drawing.SystemColors.Window
		Me.txtDest.CausesValidation = True
		Me.txtDest.Enabled = True
		Me.txtDest.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtDest.HideSelection = True
		Me.txtDest.ReadOnly = False
		Me.txtDest.MaxLength = 0
		Me.txtDest.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtDest.Multiline = False
		Me.txtDest.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtDest.ScrollBars = System.Windows.Forms.ScrollBars.None
		Me.txtDest.TabStop = True
		Me.txtDest.Visible = True
		Me.txtDest.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.txtDest.Name = "txtDest"
		Me.txtSource.AutoSize = False
		Me.txtSource.Size = New System.Drawing.Size(649, 25)
		Me.txtSource.Location = New System.Drawing.Point(16, 88)
		Me.txtSource.TabIndex = 0
		Me.txtSource.AcceptsReturn = True
		Me.txtSource.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		Me.txtSource.BackColor = System.Drawing.SystemColors.Window
		Me.txtSource.CausesValidation = True
		Me.txtSource.Enabled = True
		Me.txtSource.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtSource.HideSelection = True
		Me.txtSource.ReadOnly = False
		Me.txtSource.MaxLength = 0
		Me.txtSource.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtSource.Multiline = False
		Me.txtSource.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtSource.ScrollBars = System.Windows.Forms.ScrollBars.None
		Me.txtSource.TabStop = True
		Me.txtSource.Visible = True
		Me.txtSource.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.txtSource.Name = "txtSource"
		Me.lblPos.Text = "0"
		Me.lblPos.Size = New System.Drawing.Size(6, 13)
		Me.lblPos.Location = New System.Drawing.Point(16, 264)
		Me.lblPos.TabIndex = 11
		Me.lblPos.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lblPos.BackColor = System.Drawing.SystemColors.Control
		Me.lblPos.Enabled = True
		Me.lblPos.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblPos.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblPos.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblPos.UseMnemonic = True
		Me.lblPos.Visible = True
		Me.lblPos.AutoSize = True
		Me.lblPos.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.lblPos.Name = "lblPos"
		Me.Label4.Text = "Length (bytes):"
		Me.Label4.Size = New System.Drawing.Size(105, 17)
		Me.Label4.Location = New System.Drawing.Point(144, 208)
		Me.Label4.TabIndex = 7
		Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Enabled = True
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.UseMnemonic = True
		Me.Label4.Visible = True
		Me.Label4.AutoSize = False
		Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.Label4.Name = "Label4"
		Me.Label3.Text = "From (bytes):"
		Me.Label3.Size = New System.Drawing.Size(105, 17)
		Me.Label3.Location = New System.Drawing.Point(16, 208)
		Me.Label3.TabIndex = 5
		Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Enabled = True
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.UseMnemonic = True
		Me.Label3.Visible = True
		Me.Label3.AutoSize = False
		Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.Label3.Name = "Label3"
		Me.Label2.Text = "Destination File:"
		Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.Label2.Size = New System.Drawing.Size(105, 17)
		Me.Label2.Location = New System.Drawing.Point(16, 136)
		Me.Label2.TabIndex = 3
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Enabled = True
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.UseMnemonic = True
		Me.Label2.Visible = True
		Me.Label2.AutoSize = False
		Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.Label2.Name = "Label2"
		Me.Label1.Text = "Source File:"
		Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.Label1.Size = New System.Drawing.Size(105, 17)
		Me.Label1.Location = New System.Drawing.Point(16, 72)
		Me.Label1.TabIndex = 1
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Enabled = True
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.UseMnemonic = True
		Me.Label1.Visible = True
		Me.Label1.AutoSize = False
		Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.Label1.Name = "Label1"
		Me.Controls.Add(cFileIO1)
		Me.Controls.Add(chkOverWrite)
		Me.Controls.Add(cmdGetName)
		Me.Controls.Add(cmdDeleteFile)
		Me.Controls.Add(cmdJoinFiles)
		Me.Controls.Add(cmdAddTextFile)
		Me.Controls.Add(cmdFileSize)
		Me.Controls.Add(cmdGetExt)
		Me.Controls.Add(cmdGetPath)
		Me.Controls.Add(cmdReadFile)
		Me.Controls.Add(Picture1)
		Me.Controls.Add(ProgressBar1)
		Me.Controls.Add(cmdCanel)
		Me.Controls.Add(cmdCopy)
		Me.Controls.Add(txtLength)
		Me.Controls.Add(txtFrom)
		Me.Controls.Add(txtDest)
		Me.Controls.Add(txtSource)
		Me.Controls.Add(lblPos)
		Me.Controls.Add(Label4)
		Me.Controls.Add(Label3)
		Me.Controls.Add(Label2)
		Me.Controls.Add(Label1)
		Me.Picture1.Controls.Add(lblTitleName)
		Me.Picture1.Controls.Add(lblTitle)
		CType(Me.cFileIO1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Picture1.ResumeLayout(False)
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region 
End Class
