Public Class FrmMain

	Private Sub FrmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
		ImageEnRemoveFileFormats(AxImageEnX1)
	End Sub

	Private Sub FrmMain_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
		FrmUpgradeToPro.ShowUpgradeMessage()
	End Sub

	''' <summary>
	''' The update runs when the program has closed, so Yes closes the window and EndProgram
	''' starts the updater.
	''' </summary>
	Private Sub AutoUpdateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutoUpdateToolStripMenuItem.Click
		If MsgBox(MsgAutoUpdate1, MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then
			PreformAutoUpdateWhenExit = True
			MessageRotator = New PosMessageLib.ClsRotator
			Me.Close()
		End If
	End Sub

	Private Sub FrmMain_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		EndProgram()
	End Sub

End Class
