Imports System.Windows.Forms
Imports PosRedEyeWiz
Imports Xunit

Public Class FrmUpgradeToProTests

	''' <summary>
	''' This is the registry value ShowUpgradeMessage reads and writes; ChildProgram sets it to
	''' today so the window stays away there.
	''' </summary>
	Private Const LastShown As String = "LastShowRalteVelProUpgradeMessage"

	''' <summary>
	''' Runs the check with the stored date given (Nothing: none stored), closing the window as soon
	''' as it shows; returns whether it showed.
	''' </summary>
	Private Function RunCheck(ByVal Stored As Object) As Boolean
		' The delete is guarded because DeleteSetting raises an error for a value that does not
		' exist.
		If GetSetting("BelvaNixApps", "Globals", LastShown, "") <> "" Then
			DeleteSetting("BelvaNixApps", "Globals", LastShown)
		End If
		If Stored IsNot Nothing Then
			SaveSetting("BelvaNixApps", "Globals", LastShown, Stored)
		End If
		Dim Shown As Boolean = False
		Using Window As New FrmUpgradeToPro
			' The Shown handler records the show and closes the window at once, so a modal show
			' returns without input.
			AddHandler Window.Shown, Sub()
										 Shown = True
										 Window.Close()
									 End Sub
			Dim Returned As Boolean = Window.ShowUpgradeMessage()
			' The form's own return value must agree with what was actually seen.
			Assert.Equal(Shown, Returned)
		End Using
		Return Shown
	End Function

	Private Function StoredDate() As Date
		' The date is stored as text, so CDate parses it back for comparison with Date.Now.Date.
		Return CDate(GetSetting("BelvaNixApps", "Globals", LastShown))
	End Function

	<Fact>
	Public Sub FirstRunStoresTodayAndShowsNothing()
		Assert.False(RunCheck(Nothing))
		Assert.Equal(Date.Now.Date, StoredDate())
	End Sub

	<Fact>
	Public Sub NineDaysAfterTheStoredDateShowsNothing()
		' Nine days is one short of the threshold: nothing shows and the stored date stays
		' unchanged.
		Assert.False(RunCheck(Date.Now.Date.AddDays(-9)))
		Assert.Equal(Date.Now.Date.AddDays(-9), StoredDate())
	End Sub

	<Fact>
	Public Sub TenDaysAfterTheStoredDateShowsAndStoresToday()
		' Ten days shows the window and moves the stored date to today, so it waits another ten
		' days.
		Assert.True(RunCheck(Date.Now.Date.AddDays(-10)))
		Assert.Equal(Date.Now.Date, StoredDate())
	End Sub

	<Fact>
	Public Sub AStoredDateLaterThanTodayShowsAndResets()
		' A date in the future, three days on, is not waited out; it shows and resets to today.
		Assert.True(RunCheck(Date.Now.Date.AddDays(3)))
		Assert.Equal(Date.Now.Date, StoredDate())
	End Sub

	<Fact>
	Public Sub ButtonThreeAndEscapeCloseTheWindow()
		Dim ByButton As New FrmUpgradeToPro
		ByButton.Show()
		' A form opened with Show is disposed when it closes, so IsDisposed proves that button
		' three closed it.
		ByButton.AxPowerButton3.PerformClick()
		Assert.True(ByButton.IsDisposed)

		Dim ByEscape As New FrmUpgradeToPro
		ByEscape.Show()
		' OnKeyPress is protected, so reflection calls it with the Escape character to simulate
		' the key.
		GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(ByEscape, {New KeyPressEventArgs(ChrW(Keys.Escape))})
		Assert.True(ByEscape.IsDisposed)
	End Sub

End Class
