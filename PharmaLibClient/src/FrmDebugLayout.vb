' Declares FrmDebugLayout as a class visible only within its own assembly.
Imports PharmaLibClient.FormModule
Imports PharmaLibGlobal.MessageCode
Imports PharmaLibUtility.MessageUtility
Imports PharmaLibGlobal.StringUtility

Friend Class FrmDebugLayout

End Class
