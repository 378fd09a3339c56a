Public Class AxcFileIOTests
	<Fact>
	Public Sub MemberWithoutControlThrowsInvalidActiveXState()
		Dim wrapper As New AxcFileIO
		Assert.Throws(Of AxHost.InvalidActiveXStateException)(Function() wrapper.FileSize("file.txt"))
	End Sub
End Class
