Imports PharmaLibGlobal

''' <summary>
''' WEB API へデータ削除を要求する（トークン取得 → DELETE、キーは URL のクエリ）
''' </summary>
Public Class ClsDeleteByWebAPI
    Inherits ClsWebApiAccessBase

    ''' <summary>
    ''' トークンを取得してから URL を DELETE する
    ''' </summary>
    ''' <param name="r_strResponse">応答の本文</param>
    ''' <param name="r_strStatus">HTTP ステータスコード</param>
    Public Sub DeleteDataFromWebAPI(ByVal strUrl As String, ByVal strTokenUrl As String, ByRef r_strResponse As String, ByRef r_strStatus As String)
        r_strResponse = SendRequest("DELETE", strUrl, GetAccessToken(strTokenUrl), Nothing, r_strStatus)
    End Sub

    Protected Overrides Function CreateServerException(ByVal strMessage As String) As Exception
        Return New ClsServerDeleteException(strMessage)
    End Function

End Class
