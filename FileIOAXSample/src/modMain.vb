Module modMain
	' Creates the window, activates its control through the stand-in for the COM activation that
	' AxHost does on Windows, and runs it.
	Public Sub Main()
		Dim frm As New frmMain
		AxActivator.Activate(frm.cFileIO1)
		Application.Run(frm)
	End Sub
End Module
