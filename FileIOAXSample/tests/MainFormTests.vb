''' <summary>
''' Runs the form end to end through FormDriver, inside a fresh temporary folder. Each test fills
''' the form's text boxes and clicks one button. It then checks the message box texts collected
''' during that click, along with the files, labels or progress bar the action leaves behind.
''' </summary>
Public Class MainFormTests
	<Fact>
	Public Sub FormShowsAndLoads()
		Using driver As New FormDriver
			Assert.True(driver.Form.Visible)
			Assert.DoesNotContain(driver.Form.cFileIO1, driver.Form.Controls.Cast(Of Control)())
		End Using
	End Sub

	<Fact>
	Public Sub CopyOfWholeFile()
		Using driver As New FormDriver
			' New Byte(9999) gives the upper bound, so the file holds 10000 zero bytes.
			File.WriteAllBytes("source.bin", New Byte(9999) {})
			driver.Form.txtSource.Text = "source.bin"
			driver.Form.txtDest.Text = "copy.bin"
			Assert.Equal({"Done."}, driver.Click(driver.Form.cmdCopy))
			Assert.Equal(10000, New FileInfo("copy.bin").Length)
			' A full copy leaves the bar at 100 and the position label at the byte count.
			Assert.Equal(100, driver.Form.ProgressBar1.Value)
			Assert.Equal("10000", driver.Form.lblPos.Text)
		End Using
	End Sub

	<Fact>
	Public Sub CopyOfRange()
		Using driver As New FormDriver
			' Each byte equals its own index, 0 to 99, so the copied range can be checked byte by
			' byte.
			File.WriteAllBytes("source.bin", Enumerable.Range(0, 100).Select(Function(i) CByte(i)).ToArray())
			driver.Form.txtSource.Text = "source.bin"
			driver.Form.txtDest.Text = "range.bin"
			driver.Form.txtFrom.Text = "10"
			driver.Form.txtLength.Text = "20"
			Assert.Equal({"Done."}, driver.Click(driver.Form.cmdCopy))
			' From 10 with length 20 must copy exactly the bytes 10 to 29.
			Assert.Equal(Enumerable.Range(10, 20).Select(Function(i) CByte(i)), File.ReadAllBytes("range.bin"))
			' The end position is 10 + 20 = 30.
			Assert.Equal("30", driver.Form.lblPos.Text)
		End Using
	End Sub

	<Fact>
	Public Sub CopyRefusesFromOrLengthThatIsNoInteger()
		Using driver As New FormDriver
			File.WriteAllText("source.txt", "text")
			driver.Form.txtSource.Text = "source.txt"
			driver.Form.txtDest.Text = "copy.txt"
			For Each box As TextBox In {driver.Form.txtFrom, driver.Form.txtLength}
				' 3000000000 is above Integer.MaxValue (2147483647), so it is refused just like an
				' empty or non-numeric entry.
				For Each text As String In {"", "abc", "3000000000"}
					box.Text = text
					Assert.StartsWith("Error - From and Length", Assert.Single(driver.Click(driver.Form.cmdCopy)))
					' A refused copy must not create the destination.
					Assert.False(File.Exists("copy.txt"))
				Next
				' Before the next box is tried, this one is set to -1, so the next pass varies
				' only the other box.
				box.Text = "-1"
			Next
		End Using
	End Sub

	<Fact>
	Public Sub CopyOntoExistingFileFollowsOverwrite()
		Using driver As New FormDriver
			File.WriteAllText("source.txt", "new")
			File.WriteAllText("dest.txt", "old")
			driver.Form.txtSource.Text = "source.txt"
			driver.Form.txtDest.Text = "dest.txt"
			' Without Overwrite the click must fail, name dest.txt and leave "old" in place;
			' checking the box lets the same click replace it.
			Dim shown As List(Of String) = driver.Click(driver.Form.cmdCopy)
			Assert.StartsWith("Error - ", Assert.Single(shown))
			Assert.Contains("dest.txt", shown(0))
			Assert.Equal("old", File.ReadAllText("dest.txt"))
			driver.Form.chkOverWrite.Checked = True
			Assert.Equal({"Done."}, driver.Click(driver.Form.cmdCopy))
			Assert.Equal("new", File.ReadAllText("dest.txt"))
		End Using
	End Sub

	<Fact>
	Public Sub GetFileSize()
		Using driver As New FormDriver
			' An upper bound of 1233 gives 1234 bytes.
			File.WriteAllBytes("source.bin", New Byte(1233) {})
			driver.Form.txtSource.Text = "source.bin"
			Assert.Equal({"1234"}, driver.Click(driver.Form.cmdFileSize))
		End Using
	End Sub

	<Fact>
	Public Sub GetFileNameExtensionAndPath()
		Using driver As New FormDriver
			' The path mixes \ and /. The name is taken after the last separator of either kind,
			' the extension after the last dot only, and the path keeps its trailing separator.
			driver.Form.txtSource.Text = "C:\data/archive.tar.gz"
			Assert.Equal({"archive.tar.gz"}, driver.Click(driver.Form.cmdGetName))
			Assert.Equal({"gz"}, driver.Click(driver.Form.cmdGetExt))
			Assert.Equal({"C:\data/"}, driver.Click(driver.Form.cmdGetPath))
		End Using
	End Sub

	<Fact>
	Public Sub AddTextTwiceThenRead()
		Using driver As New FormDriver
			' Adding text shows no message box; the two clicks append the line twice.
			Assert.Empty(driver.Click(driver.Form.cmdAddTextFile))
			Assert.Empty(driver.Click(driver.Form.cmdAddTextFile))
			Dim line As String = "Add this text to file." & Environment.NewLine
			Assert.Equal({line & line}, driver.Click(driver.Form.cmdReadFile))
		End Using
	End Sub

	<Fact>
	Public Sub DeleteFile()
		Using driver As New FormDriver
			File.WriteAllText("source.txt", "text")
			driver.Form.txtSource.Text = "source.txt"
			Assert.Empty(driver.Click(driver.Form.cmdDeleteFile))
			Assert.False(File.Exists("source.txt"))
		End Using
	End Sub

	<Fact>
	Public Sub JoinSourceAndTextFile()
		Using driver As New FormDriver
			File.WriteAllText("source.txt", "first ")
			File.WriteAllText("C:\textfile.txt", "second")
			driver.Form.txtSource.Text = "source.txt"
			driver.Form.txtDest.Text = "joined.txt"
			' The join puts the source first, then C:\textfile.txt.
			Assert.Equal({"Done."}, driver.Click(driver.Form.cmdJoinFiles))
			Assert.Equal("first second", File.ReadAllText("joined.txt"))
		End Using
	End Sub

	<Fact>
	Public Sub CancelStopsCopy()
		Using driver As New FormDriver
			' 100000 bytes with a 1000-byte buffer make 100 chunks, so the cancel is processed
			' before the copy finishes.
			File.WriteAllBytes("large.bin", New Byte(99999) {})
			driver.Form.cFileIO1.BufferSize = 1000
			driver.Form.txtSource.Text = "large.bin"
			driver.Form.txtDest.Text = "copy.bin"
			' The first chunk's progress queues a Cancel click, which the copy's message loop then runs.
			AddHandler driver.Form.cFileIO1.ProgressFileCopy, Sub() driver.Form.BeginInvoke(New Action(AddressOf driver.Form.cmdCanel.PerformClick))
			Assert.Equal({"Aborted."}, driver.Click(driver.Form.cmdCopy))
			' An aborted copy may leave a partial file, shorter than the source.
			Assert.InRange(New FileInfo("copy.bin").Length, 0, 99999)
		End Using
	End Sub
End Class
