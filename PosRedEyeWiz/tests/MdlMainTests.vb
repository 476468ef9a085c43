Imports System.Windows.Forms
Imports AxStandIns
Imports PosRedEyeWiz
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' These tests share MdlMain's module-wide fields and the registry, hence parallel runs are
''' disabled above.
''' </summary>
Public Class MdlMainTests

	<Fact>
	Public Sub InitGlobalsSetsTheKeyLinksAndFilter()
		' InitGlobals fills the module fields read below, so it must run first.
		MdlMain.InitGlobals()

		Dim Info As New ApplicationServices.AssemblyInfo(GetType(MdlMain).Assembly)
		Assert.Equal(Info.Title & "_" & Info.Version.Major, MdlMain.SoftwareRegKey)
		Assert.Equal(Info.Title & "_" & Info.Version.ToString(), MdlMain.UrlRefName)
		For Each Link As String In {MdlMain.LinkDonateUs, MdlMain.LinkDownloadFreeTrial, MdlMain.LinkFreeStuffArea}
			Assert.EndsWith("RefName=" & MdlMain.UrlRefName, Link)
		Next
		' The filter alternates description and pattern list, so the pieces come in pairs; empty
		' patterns from a trailing ";" are skipped.
		Dim Parts As String() = MdlMain.MainPattrenExt1.Split("|"c)
		Assert.Equal(0, Parts.Length Mod 2)
		For Index As Integer = 0 To Parts.Length - 1 Step 2
			Assert.DoesNotContain("*.", Parts(Index))
			Assert.All(Parts(Index + 1).Split(";"c).Where(Function(Pattern) Pattern <> ""), Sub(Pattern) Assert.StartsWith("*.", Pattern))
		Next
	End Sub

	<Fact>
	Public Sub ImageEnRemoveFileFormatsTakesOutTheTwelveListedFormats()
		Using Form As New Form
			Dim ImageEnX As New AxImageEnXLibrary.AxImageEnX
			Form.Controls.Add(ImageEnX)
			' The control sits on a shown form before the call, as it does on the main window.
			Form.Show()

			MdlMain.ImageEnRemoveFileFormats(ImageEnX)

			' Kept is every ImgX_FileType value minus these twelve; both lists are sorted, so the
			' order does not matter.
			Dim Removed As Integer() = {6, 7, 11, 12, 13, 14, 15, 16, 17, 19, 18, 24}
			Dim Kept As IEnumerable(Of Integer) = [Enum].GetValues(GetType(MdlMain.ImgX_FileType)).Cast(Of Integer)().Except(Removed)
			Assert.Equal(Kept.OrderBy(Function(Format) Format), CType(ImageEnX.Controls(0), ImageEnXStandIn).SupportedFileFormats.OrderBy(Function(Format) Format))
		End Using
	End Sub

End Class
