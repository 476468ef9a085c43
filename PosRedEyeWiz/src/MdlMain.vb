' Application-wide state: registry key names, the open-file filter, web links built from the
' application title and version, shared helper objects and the exit-update flag. InitGlobals must
' run before the links or helper objects are used, because until then they are empty or Nothing.
' ImageEnRemoveFileFormats trims the formats an image control handles. EndProgram may start the
' auto-updater before ending the process.
Option Explicit On
Imports Microsoft.VisualBasic
Imports VB = Microsoft.VisualBasic
Imports System.Windows.Forms
Imports System
Imports PosCommonObjs
Imports PosMessageLib

Module MdlMain

	Public MainForm As FrmMain

	Public SoftwareRegKey As String
	Public AppRegKey As String
	Public MainPattrenExt1 As String
	Public RegKeyBrandUseras As String
	''' <summary>
	''' Format codes passed to the image control's FileFormatRemove.
	''' </summary>
	Public Enum ImgX_FileType
		TIFF_ImgX = 1
		GIF_ImgX = 2
		JPEG_ImgX = 3
		PCX_ImgX = 4
		BMP_ImgX = 5
		ICO_ImgX = 6
		CUR_ImgX = 7
		PNG_ImgX = 8
		WMF_ImgX = 9
		EMF_ImgX = 10
		TGA_ImgX = 11
		PXM_ImgX = 12
		JP2_ImgX = 13 ' JPEG-2000
		J2K_ImgX = 14 ' JPEG-2000 codestream
		AVI_ImgX = 15
		WBMP_ImgX = 16
		PS_ImgX = 17
		PDF_ImgX = 18
		DCX_ImgX = 19
		RAW_ImgX = 20
		BMPRAW_ImgX = 21
		WMV_ImgX = 22
		MPEG_ImgX = 23
		PSD_ImgX = 24
		fpos_ImgX = 25
		DLLPLUGINS_ImgX = &H1000
    End Enum

    Public RegKeyBrandUser As String
 
	Public SupportEmail As String
	Public AppHomePage As String
	Public LinkUpgradeToProFree As String
	Public LinkDonateUs As String
	Public UrlRefName As String
	Public LinkDownloadFreeTrial As String
	Public LinkPurchase As String
	Public LinkFreeStuffArea As String
	Public cComGlblFunctions As PosCommonObjs.ClsGlobal
	Public cComRecFiles As ClsRecentFiles
	''' <summary>
	''' Read only by EndProgram; when True, the updater is started on exit.
	''' </summary>
	Public PreformAutoUpdateWhenExit As Boolean = False
	Public MessageRotator As PosMessageLib.ClsRotator

	Public Sub InitGlobals()

		SoftwareRegKey = My.Application.Info.Title & "_" & My.Application.Info.Version.Major.ToString
		AppRegKey = SoftwareRegKey
		' File dialog filter made of description|pattern pairs joined by pipes. The first entry
		' lists all extensions together. The last entry has no trailing pipe.
		MainPattrenExt1 = "Graphics formats|*.jpg;*.jpeg;*.gif;*.png;*.bmp;*.dib;*.rle;*.pcx;*.tif;*.tiff;*.fax;*.wmf;*.emf;*.ico;*.cur;*.avi;|"
		MainPattrenExt1 &= "JPEG Image|*.jpg;*.jpeg;|"
		MainPattrenExt1 &= "GIF Image|*.gif|"
		MainPattrenExt1 &= "Portable Network Graphics (PNG)|*.png|"
		MainPattrenExt1 &= "TIFF Image|*.tif;*.tiff;*.fax;|"
		MainPattrenExt1 &= "Windows Bitmap (BMP/DIB/RLE)|*.bmp;*.dib;*.rle;|"
		MainPattrenExt1 &= "PaintBrush (PCX)|*.pcx"
		' Full version string, appended as RefName to several links below.
		UrlRefName = My.Application.Info.Title & "_" & My.Application.Info.Version.ToString
		RegKeyBrandUser = "PosRedEyeWiz1.00"
		SupportEmail = "mailto:support@raltevel.com"
		AppHomePage = "http://www.raltevel.com"
		LinkUpgradeToProFree = "http://www.raltevel.com/raltevelfreeTrail.asp"
		LinkDonateUs = "http://www.raltevel.com/DonateUs.asp?RefName=" & UrlRefName
		LinkDownloadFreeTrial = "http://www.raltevel.com/DownloadFreeTrialUpgradeToRalteVelPro.asp?RefName=" & UrlRefName
		LinkPurchase = "http://www.raltevel.com/purchase2.asp?CountinueToOrderPage=Yes"
		LinkFreeStuffArea = "http://www.raltevel.com/freestuff.asp?RefName=" & UrlRefName
		cComGlblFunctions = New PosCommonObjs.ClsGlobalClass
		cComRecFiles = New ClsRecentFilesClass
	End Sub

	''' <summary>
	''' Twelve formats are removed. JPEG, GIF, PNG, TIFF, BMP, PCX, WMF and EMF stay available.
	''' </summary>
	Public Sub ImageEnRemoveFileFormats(ByRef TImgEnX As AxImageEnXLibrary.AxImageEnX)

		With TImgEnX
			.FileFormatRemove(ImgX_FileType.ICO_ImgX)
			.FileFormatRemove(ImgX_FileType.CUR_ImgX)
			.FileFormatRemove(ImgX_FileType.TGA_ImgX)
			.FileFormatRemove(ImgX_FileType.PXM_ImgX)
			.FileFormatRemove(ImgX_FileType.WBMP_ImgX)
			.FileFormatRemove(ImgX_FileType.JP2_ImgX)
			.FileFormatRemove(ImgX_FileType.J2K_ImgX)
			.FileFormatRemove(ImgX_FileType.PS_ImgX)
			.FileFormatRemove(ImgX_FileType.PDF_ImgX)
			.FileFormatRemove(ImgX_FileType.DCX_ImgX)
			.FileFormatRemove(ImgX_FileType.AVI_ImgX)
			.FileFormatRemove(ImgX_FileType.PSD_ImgX)
		End With

	End Sub

	

	Public Sub EndProgram()

		MainForm = Nothing
		If PreformAutoUpdateWhenExit = True Then
			' If the rotator failed to reach the internet, it shows an ad or message before the
			' updater starts.
			If MessageRotator.FaildToGetInternetConnection = True Then
				MessageRotator.ShowAutoAdOrMessage(My.Application.Info.Title, MessageRotator.NextAdId, True, True, "", 0, , Nothing, , , "http://www.raltevel.com/WhyAmISeenThis.asp")
			End If
			' Launches the updater as a separate process. End then stops this process at once,
			' without running form closing events.
			Shell(My.Settings.AutoUpdatorPath, vbNormalFocus)
		End If
		End
	End Sub

End Module
