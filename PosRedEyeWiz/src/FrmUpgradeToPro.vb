''' <summary>
''' Upgrade prompt whose buttons open the trial-download or purchase link held in MdlMain, or close
''' it. ShowUpgradeMessage reads a stored last-shown date to decide whether to show the dialog
''' modally, and stores today's date each time it does.
''' </summary>
Public Class FrmUpgradeToPro

	Private Sub FrmUpgradeToPro_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
		' Escape closes the form, which also ends a pending ShowDialog in ShowUpgradeMessage.
		If e.KeyChar = Chr(Keys.Escape) Then
			Me.Close()
		End If
	End Sub

	Private Sub FrmUpgradeToPro_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

	End Sub


	Private Sub AxPowerButton1_ClickEvent(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxPowerButton1.ClickEvent
		Process.Start(MdlMain.LinkDownloadFreeTrial)
	End Sub

	Private Sub AxPowerButton2_ClickEvent(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxPowerButton2.ClickEvent
		Process.Start(MdlMain.LinkPurchase)
	End Sub

	Private Sub AxPowerButton3_ClickEvent(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxPowerButton3.ClickEvent
		Me.Hide()
		Me.Close()
	End Sub
	Public Function ShowUpgradeMessage() As Boolean
		Dim ShowMessage As Boolean = False
		Dim LastShowMessage As Date
		Dim ShowEvery10Days As New TimeSpan(10, 0, 0, 0)


		' On first run there is no valid stored date, so today is saved and read back; the check
		' below then fails and the dialog waits ten days.
		If IsDate(GetSetting("BelvaNixApps", "Globals", "LastShowRalteVelProUpgradeMessage", "")) Then
			LastShowMessage = GetSetting("BelvaNixApps", "Globals", "LastShowRalteVelProUpgradeMessage")
		Else
			SaveSetting("BelvaNixApps", "Globals", "LastShowRalteVelProUpgradeMessage", Date.Now.Date)
			LastShowMessage = GetSetting("BelvaNixApps", "Globals", "LastShowRalteVelProUpgradeMessage")
		End If
		' Shown once ten days have passed (last shown on the 1st, shown again from the 11th), or
		' when the stored date is later than today, as after a clock change.
		If (Date.Now.Date >= LastShowMessage.Add(ShowEvery10Days) Or (Date.Now.Date < LastShowMessage)) Then
			Me.ShowDialog()
			SaveSetting( "BelvaNixApps", "Globals", "LastShowRalteVelProUpgradeMessage", Date.Now.Date )
			ShowMessage = True
		End If

		Return ShowMessage
	End Function

End Class
