''' <summary>
''' Checks that a call on the wrapper fails before activation, that Init reaches the control after
''' it, and that a handler's change to an event argument returns to the ByRef caller.
''' </summary>
Public Class AxcFileIOTests
	<Fact>
	Public Sub MemberWithoutControlThrowsInvalidActiveXState()
		Dim wrapper As New AxcFileIO
		Assert.Throws(Of AxHost.InvalidActiveXStateException)(Function() wrapper.FileSize("file.txt"))
	End Sub

	<Fact>
	Public Sub InitWithoutKeyReachesControl()
		Dim wrapper As New AxcFileIO
		AxActivator.Activate(wrapper)
		Assert.Equal(0, wrapper.Init())
	End Sub

	<Fact>
	Public Sub ProgressFileJoinHandlerChangeGoesBackToControl()
		Dim wrapper As New AxcFileIO
		AddHandler wrapper.ProgressFileJoin, Sub(sender, e) e.lFile = 7
		Dim sink As FileIOAX.__cFileIO = New AxcFileIOEventMulticaster(wrapper)
		Dim lFile As Integer = 1
		' lFile is passed ByRef, so the 7 the handler sets must come back through the event
		' arguments.
		sink.ProgressFileJoin("a.txt", lFile, 50, 10)
		Assert.Equal(7, lFile)
	End Sub
End Class
