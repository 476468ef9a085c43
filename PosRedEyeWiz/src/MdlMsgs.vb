' Text for save-failure, overwrite, auto-update and print prompts. MsgAutoUpdate1 is a field, not
' a constant, because it embeds the application title at run time.
Option Explicit On

Module MdlMsgs
	Public Const MsgReadOnly1 As String = "The saveing of the file has failed. It may be that the file you are trying to save is a Read Only File or a System File"
	Public Const MsgSave5 As String = "already exists, Do you want to replace it ?"
	Public MsgAutoUpdate1 As String = "Auto Update - To continue using the Auto Update Wizard, " & My.Application.Info.Title & " must close. Do you wish to close " & My.Application.Info.Title & " and continue with the update now ?"

	Public Const MsgPrint1 As String = "Print"
End Module
