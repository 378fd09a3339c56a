''' <summary>
''' Opens frmMain as Sub Main does and clicks its buttons, answering the message boxes they show.
''' </summary>
Friend Class FormDriver
	Implements IDisposable

	Public ReadOnly Form As frmMain
	Private ReadOnly folder As String
	Private ReadOnly previousFolder As String

	' Works in a new temporary folder, where C:\textfile.txt is a plain file name.
	Public Sub New()
		previousFolder = Environment.CurrentDirectory
		folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
		Directory.CreateDirectory(folder)
		Environment.CurrentDirectory = folder
		Form = New frmMain
		AxActivator.Activate(Form.cFileIO1)
		Form.Show()
	End Sub

	' Clicks button and returns the texts of the message boxes shown meanwhile, each closed as it
	' comes.
	Public Function Click(button As Button) As List(Of String)
		Dim shown As New List(Of String)
		Dim timer As New Timer With {.Interval = 20}
		AddHandler timer.Tick,
			Sub()
				For Each open As Form In Application.OpenForms
					Dim text As FieldInfo = open.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
					If text IsNot Nothing Then
						shown.Add(CStr(text.GetValue(open)))
						open.Close()
						Return
					End If
				Next
			End Sub
		timer.Start()
		Try
			button.PerformClick()
		Finally
			timer.Dispose()
		End Try
		Return shown
	End Function

	Public Sub Dispose() Implements IDisposable.Dispose
		Form.Dispose()
		Environment.CurrentDirectory = previousFolder
		Directory.Delete(folder, True)
	End Sub
End Class
