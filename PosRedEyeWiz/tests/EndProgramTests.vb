Imports Xunit

''' <summary>
''' Each test runs the whole program in its own process, because EndProgram ends the process it runs
''' in and would end the test run with it.
''' </summary>
Public Class EndProgramTests

	''' <summary>
	''' AutoUpdator writes this record into its own base directory, which ChildProgram points at;
	''' since the child runs this same assembly, that is the directory of this assembly.
	''' </summary>
	Private ReadOnly UpdaterRecord As String = IO.Path.Combine(IO.Path.GetDirectoryName(GetType(EndProgramTests).Assembly.Location), "AutoUpdator.started")

	''' <summary>
	''' Runs the program in ChildProgram, in the mode given, and returns what it wrote once it has
	''' ended by itself.
	''' </summary>
	Private Function RunProgram(ByVal Mode As String) As String
		' Deleting first stops a record from an earlier run from making UpdaterStarted true;
		' File.Delete does not throw when the file is missing.
		IO.File.Delete(UpdaterRecord)
		' The child is this test assembly run under mono, with Mode as its only argument, which
		' ChildProgram reads as Args(0).
		Dim Start As New ProcessStartInfo("mono", """" & GetType(EndProgramTests).Assembly.Location & """ " & Mode) With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
		Using Child As Process = Process.Start(Start)
			' A child stuck on a window the driver does not answer is killed after 60 seconds
			' rather than hanging the run.
			If Not Child.WaitForExit(60000) Then
				Child.Kill()
			End If
			Dim Output As String = Child.StandardOutput.ReadToEnd()
			' The failure message carries both streams, so a crash in the child shows its error.
			Assert.True(Child.HasExited AndAlso Child.ExitCode = 0, Output & Child.StandardError.ReadToEnd())
			Return Output
		End Using
	End Function

	''' <summary>
	''' Polls up to 50 times, 100 ms apart, about five seconds, because the updater is started as
	''' the child ends and may write its record after the child has exited.
	''' </summary>
	Private Function UpdaterStarted() As Boolean
		For Attempt As Integer = 1 To 50
			If IO.File.Exists(UpdaterRecord) Then
				Return True
			End If
			Threading.Thread.Sleep(100)
		Next
		Return False
	End Function

	<Fact>
	Public Sub ClosingTheMainWindowEndsTheProcessWithoutTheUpdater()
		Dim Output As String = RunProgram("exit")

		Assert.Contains("main window FrmMain", Output)
		Assert.Contains("formats 1,2,3,4,5,8,9,10,20,21,22,23,25,4096", Output)
		Assert.DoesNotContain("notice", Output)
		Assert.False(UpdaterStarted())
	End Sub

	<Fact>
	Public Sub AutoUpdateYesShowsTheOfflineNoticeStartsTheUpdaterAndEnds()
		Dim Output As String = RunProgram("yes")

		Assert.Contains("question", Output)
		Assert.Contains("notice ", Output)
		' The notice must come before the click returns, so closing on Yes runs EndProgram inside
		' the click and ends the process there.
		Assert.DoesNotContain("after answer", Output.Substring(0, Output.IndexOf("notice ")))
		Assert.True(UpdaterStarted())
	End Sub

	<Fact>
	Public Sub AutoUpdateNoChangesNothing()
		Dim Output As String = RunProgram("no")

		Assert.Contains("question", Output)
		' No leaves PreformAutoUpdateWhenExit False and MessageRotator Nothing, giving "False
		' True".
		Assert.Contains("after answer False True", Output)
		Assert.DoesNotContain("notice", Output)
		Assert.False(UpdaterStarted())
	End Sub

End Class
