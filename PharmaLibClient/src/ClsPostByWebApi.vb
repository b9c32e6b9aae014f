Imports Newtonsoft.Json
Imports PharmaLibGlobal

''' <summary>
''' WEB API へデータを送信する（トークン取得 → 配列を JSON で POST）
''' </summary>
Public Class ClsPostByWebApi
    Inherits ClsWebApiAccessBase

    ''' <summary>
    ''' トークンを取得してから、データの配列を JSON にして URL へ POST する
    ''' </summary>
    ''' <param name="objArrPostData">送信するデータの配列</param>
    ''' <param name="r_strResponse">応答の本文</param>
    ''' <param name="r_strStatus">HTTP ステータスコード</param>
    Public Sub PostDataToWebAPI(ByVal strUrl As String, ByVal strTokenUrl As String, ByVal objArrPostData As Object(),
                                ByRef r_strResponse As String, ByRef r_strStatus As String)
        Dim strJson As String = JsonConvert.SerializeObject(objArrPostData)
        r_strResponse = SendRequest("POST", strUrl, GetAccessToken(strTokenUrl), strJson, r_strStatus)
    End Sub

    Protected Overrides Function CreateServerException(ByVal strMessage As String) As Exception
        Return New ClsServerPostException(strMessage)
    End Function

End Class
