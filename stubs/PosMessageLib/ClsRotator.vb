' Stand-in for PosMessageLib.ClsRotator, the maker's ad and message rotator: an ad service, not
' rebuilt. This machine reaches no ad server, so FaildToGetInternetConnection is True unless a
' test sets it, and there is no ad to rotate to. ShowAutoAdOrMessage shows a plain notice window
' with the title and text it was given. Its parameter names are not in the files: they are named
' after what the one caller, MdlMain.EndProgram, passes.
Namespace PosMessageLib

	Public Class ClsRotator

		Public Property FaildToGetInternetConnection As Boolean = True

		Public ReadOnly Property NextAdId As Integer
			Get
				Return 0
			End Get
		End Property

		Public Sub ShowAutoAdOrMessage(ByVal Title As String, ByVal AdId As Integer, ByVal ShowAd As Boolean, ByVal ShowMessage As Boolean, ByVal MessageText As String, ByVal Seconds As Integer, Optional ByVal Owner As Object = Nothing, Optional ByVal Picture As Object = Nothing, Optional ByVal LinkText As String = "", Optional ByVal LinkAddress As String = "", Optional ByVal WhyAmISeeingThisAddress As String = "")
			MsgBox(MessageText & vbCrLf & WhyAmISeeingThisAddress, MsgBoxStyle.Information, Title)
		End Sub

	End Class

End Namespace
