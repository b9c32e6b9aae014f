''' <summary>
''' システム共通定義
''' </summary>
Public Class GlobalDefines

    ''' <summary>
    ''' アプリケーション種別（ClsExceptionData.AppType に数値で送られる）
    ''' </summary>
    Public Enum EnmAppType
        mtAuApp
    End Enum

End Class
