Imports System.Windows.Forms
Imports AxStandIns
Imports PosRedEyeWiz

''' <summary>
''' The child process of EndProgramTests: EndProgram ends its process (VB End), so the program is
''' started here, through its own start, and driven by a timer: "exit" closes the main window;
''' "yes" and "no" answer the Auto Update command's question. What it sees goes to standard output.
''' </summary>
Module ChildProgram

	Private Mode As String
	Private Clicked As Boolean

	<STAThread>
	Sub Main(ByVal Args As String())
		Mode = Args(0)
		SaveSetting("BelvaNixApps", "Globals", "LastShowRalteVelProUpgradeMessage", Date.Now.Date)
		Global.PosRedEyeWiz.My.MySettings.Default("AutoUpdatorPath") = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "AutoUpdator.exe")
		Dim Driver As New Timer With {.Interval = 200}
		AddHandler Driver.Tick, AddressOf Drive
		Driver.Start()
		Global.PosRedEyeWiz.My.MyApplication.Main(Args)
	End Sub

	Private Sub Drive(ByVal sender As Object, ByVal e As EventArgs)
		For Each Window As Form In Application.OpenForms.Cast(Of Form)().ToArray()
			If TypeOf Window Is FrmMain Then
				Continue For
			End If
			Dim Answer As Button = Window.Controls.OfType(Of Button)().FirstOrDefault(Function(Choice) Choice.Text.Replace("&", "") = If(Mode = "yes", "Yes", "No"))
			If Answer IsNot Nothing Then
				Console.WriteLine("question")
				Answer.PerformClick()
			ElseIf Window.Visible Then
				Console.WriteLine("notice " & Window.Text)
				Window.Close()
			End If
		Next
		If Clicked OrElse MdlMain.MainForm Is Nothing OrElse Not MdlMain.MainForm.Visible Then
			Return
		End If
		Clicked = True
		Console.WriteLine("main window " & MdlMain.MainForm.Name)
		Console.WriteLine("formats " & String.Join(",", CType(MdlMain.MainForm.AxImageEnX1.Controls(0), ImageEnXStandIn).SupportedFileFormats.OrderBy(Function(Format) Format)))
		MdlMain.MainForm.BeginInvoke(New MethodInvoker(AddressOf UseMainWindow))
	End Sub

	''' <summary>
	''' Runs outside the timer's tick, so the timer goes on ticking while a window is modal.
	''' </summary>
	Private Sub UseMainWindow()
		If Mode <> "exit" Then
			MdlMain.MainForm.AutoUpdateToolStripMenuItem.PerformClick()
			Console.WriteLine("after answer " & MdlMain.PreformAutoUpdateWhenExit & " " & (MdlMain.MessageRotator Is Nothing))
		End If
		MdlMain.MainForm.Close()
	End Sub

End Module
