' Wires each button of the form to a method of the cFileIO1 control, taking paths from the Source
' and Destination boxes and showing returned values in message boxes. Add Text, Read File and Join
' Files all use the fixed path C:\textfile.txt. The control's Done, Aborted and Error events
' become message boxes, and ProgressFileCopy updates the progress bar and position label.
Imports AxFileIOAX

Friend Class frmMain
	
	Private Sub cmdAddTextFile_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAddTextFile.Click
		' The same fixed path is read by Read File and queued second by Join Files.
		cFileIO1.FileTextAdd("Add this text to file.", "C:\textfile.txt")
	End Sub
	
	Private Sub cmdCopy_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCopy.Click
		' Starts False, so an unchecked or indeterminate box means no overwrite.
		Dim overWrite As Boolean
		
		If chkOverWrite.CheckState = System.Windows.Forms.CheckState.Checked Then
			overWrite = True
		End If
		
		' CInt rounds fractions, so 2.5 becomes 2. Both boxes start at "-1". Empty, non-numeric
		' or out-of-range text, on which CInt throws, is shown as an error and copies nothing.
		Dim copyFrom, copyLength As Integer
		Try
			copyFrom = CInt(txtFrom.Text)
			copyLength = CInt(txtLength.Text)
		Catch ex As Exception When TypeOf ex Is InvalidCastException OrElse TypeOf ex Is OverflowException
			MsgBox("Error - From and Length must be numbers from -2147483648 to 2147483647.")
			Exit Sub
		End Try
		
		cFileIO1.CopyFile(txtSource.Text, txtDest.Text, copyFrom, copyLength, overWrite)
	End Sub
	
	Private Sub cmdDeleteFile_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDeleteFile.Click
		cFileIO1.FileDelete(txtSource.Text)
	End Sub
	
	Private Sub cmdFileSize_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdFileSize.Click
		' The File Size, Get Extension, Get Name and Get Path buttons all read the path from the
		' Source box.
		MsgBox(cFileIO1.FileSize(txtSource.Text))
	End Sub
	
	Private Sub cmdGetExt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdGetExt.Click
		MsgBox(cFileIO1.FileNameGetExtention(txtSource.Text))
	End Sub
	
	Private Sub cmdGetName_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdGetName.Click
		MsgBox(cFileIO1.FileNameGetName(txtSource.Text))
	End Sub
	
	Private Sub cmdGetPath_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdGetPath.Click
		MsgBox(cFileIO1.FileNameGetPath(txtSource.Text))
	End Sub
	
	Private Sub cmdJoinFiles_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdJoinFiles.Click
		' Queues the Source File, then the text file of Add Text to File, and joins them into the
		' Destination File, overwriting it as for Copy.
		Dim overWrite As Boolean
		
		If chkOverWrite.CheckState = System.Windows.Forms.CheckState.Checked Then
			overWrite = True
		End If
		
		cFileIO1.FilesAdd(txtSource.Text)
		cFileIO1.FilesAdd("C:\textfile.txt")
		' JoinFiles takes only the overwrite flag, so the destination is set through this property
		' before the call.
		cFileIO1.DestinationFile = txtDest.Text
		cFileIO1.JoinFiles(overWrite)
	End Sub
	
	Private Sub cmdCanel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCanel.Click
		' The Aborted handler below is where a stop is reported to the user.
		cFileIO1.Abort()
	End Sub
	
	Private Sub cmdReadFile_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdReadFile.Click
		MsgBox(cFileIO1.FileTextRead("C:\textfile.txt"))
	End Sub
	
	
	Private Sub frmMain_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' Runs at form load, before any button can call the control.
		cFileIO1.Init("Trial Mode.")
	End Sub
	
	Private Sub cFileIO1_Aborted(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cFileIO1.Aborted
		MsgBox("Aborted.")
	End Sub
	
	Private Sub cFileIO1_Done(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cFileIO1.Done
		MsgBox("Done.")
	End Sub
	
	Private Sub cFileIO1_Error(ByVal eventSender As System.Object, ByVal eventArgs As AxFileIOAX.__cFileIO_ErrorEvent) Handles cFileIO1.Error
		' Shows, for example, "Error - <description> (<number>)."
		MsgBox("Error - " & eventArgs.sErrDescription & " (" & eventArgs.lErrNum & ").")
	End Sub
	
	
	Private Sub cFileIO1_ProgressFileCopy(ByVal eventSender As System.Object, ByVal eventArgs As AxFileIOAX.__cFileIO_ProgressFileCopyEvent) Handles cFileIO1.ProgressFileCopy
		' A percent outside the bar's Minimum to Maximum range makes this assignment throw
		' ArgumentOutOfRangeException.
		ProgressBar1.Value = eventArgs.lPercent
		lblPos.Text = eventArgs.lPosition
	End Sub
End Class
