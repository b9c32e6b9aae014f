Imports PharmaLibGlobal

''' <summary>
''' WEB API からデータを取得する（トークン取得 → GET）
''' </summary>
Public Class ClsGetByWebApi
    Inherits ClsWebApiAccessBase

    ''' <summary>
    ''' トークンを取得してから URL を GET し、応答の本文（JSON）を返す
    ''' </summary>
    ''' <param name="strUrl">データの URL</param>
    ''' <param name="strTokenUrl">トークンの URL</param>
    ''' <param name="r_strJson">応答の本文</param>
    ''' <param name="r_strStatus">HTTP ステータスコード</param>
    Public Sub GetDataFromWebAPI(ByVal strUrl As String, ByVal strTokenUrl As String, ByRef r_strJson As String, ByRef r_strStatus As String)
        r_strJson = GetDataWithToken(strUrl, GetAccessToken(strTokenUrl), r_strStatus)
    End Sub

    ''' <summary>
    ''' 取得済みのトークンで URL を GET する（ログイン前の仮トークン用）
    ''' </summary>
    Friend Function GetDataWithToken(ByVal strUrl As String, ByVal strToken As String, ByRef r_strStatus As String) As String
        Return SendRequest("GET", strUrl, strToken, Nothing, r_strStatus)
    End Function

    Protected Overrides Function CreateServerException(ByVal strMessage As String) As Exception
        Return New ClsServerGetException(strMessage)
    End Function

End Class
