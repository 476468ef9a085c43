' Stand-in for the maker's AutoUpdator program, which EndProgram launches on exit and which
' can't be had here: it records that it was started, in AutoUpdator.started beside itself, and
' exits.
Module AutoUpdator

	Sub Main()
		System.IO.File.AppendAllText(System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory, "AutoUpdator.started"), Date.Now.ToString("o") & vbLf)
	End Sub

End Module
