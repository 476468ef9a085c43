Option Explicit On

' The maker's common objects library, of which MdlMain only creates the two objects below and
' calls no member.
Namespace Global.PosCommonObjs

	Public Interface ClsGlobal
	End Interface

	Public Class ClsGlobalClass
		Implements ClsGlobal
	End Class

	Public Interface ClsRecentFiles
	End Interface

	Public Class ClsRecentFilesClass
		Implements ClsRecentFiles
	End Class

End Namespace
