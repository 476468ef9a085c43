Public Class FrmMain

	Private Sub FrmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
		ImageEnRemoveFileFormats(AxImageEnX1)
	End Sub

	Private Sub FrmMain_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
		FrmUpgradeToPro.ShowUpgradeMessage()
	End Sub

	Private Sub FrmMain_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		EndProgram()
	End Sub

End Class
