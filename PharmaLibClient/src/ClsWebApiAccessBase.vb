Imports System.IO
Imports System.Net
Imports System.Text
Imports PharmaLibGlobal

''' <summary>
''' WEB API 呼び出しの共通処理（認証情報、トークン取得、HTTP の送受信）
''' </summary>
Public MustInherit Class ClsWebApiAccessBase

    ''' <summary>トークン取得に使うID（ログイン後は「施設アカウント/担当者コード」）</summary>
    Private m_strAuthID As String
    ''' <summary>トークン取得に使うパスワード</summary>
    Private m_strAuthPass As String

    ''' <summary>
    ''' 認証情報を設定する
    ''' </summary>
    Public Sub SetauthInfo(ByVal strAuthID As String, ByVal strAuthPass As String)
        ' The values are only stored here; GetAccessToken reads them on each request, so this must
        ' be called before a derived class sends anything.
        m_strAuthID = strAuthID
        m_strAuthPass = strAuthPass
    End Sub

    ''' <summary>
    ''' トークンURLから、設定された認証情報でアクセストークンを取得する
    ''' </summary>
    Protected Function GetAccessToken(ByVal strTokenUrl As String) As String
        ' A new authorization object is made on every call, so each request gets its own token;
        ' the returned user name and expiry are discarded and only the token string is used.
        Dim clsAuth As New ClsAuthorizationWebAPI(New StuApiKeyInfo With {.ID = m_strAuthID, .PASSWORD = m_strAuthPass}, False)
        Dim strUserName As String = ""
        Dim strToken As String = ""
        Dim dteExpire As Date
        clsAuth.GetWebAPIAccessToken(strTokenUrl, strUserName, strToken, dteExpire)
        Return strToken
    End Function

    ''' <summary>
    ''' HTTP 要求を送り、応答の本文を返す
    ''' </summary>
    ''' <param name="strMethod">GET / POST / DELETE</param>
    ''' <param name="strToken">アクセストークン（Authorization: Bearer）</param>
    ''' <param name="strJsonBody">送信する JSON（Nothing：本文なし）</param>
    ''' <param name="r_strStatus">HTTP ステータスコード</param>
    ''' <remarks>2xx 以外は CreateServerException の例外、接続できない時は ClsNetUnavailException</remarks>
    Protected Function SendRequest(ByVal strMethod As String, ByVal strUrl As String, ByVal strToken As String,
                                   ByVal strJsonBody As String, ByRef r_strStatus As String) As String
        Try
            Dim req As HttpWebRequest = CType(WebRequest.Create(strUrl), HttpWebRequest)
            req.Method = strMethod
            req.Accept = "application/json"
            req.Headers.Add(HttpRequestHeader.Authorization, "Bearer " & strToken)
            ' Only POST passes a body here; the GET and DELETE callers pass Nothing, so no content
            ' headers or request stream are set for them.
            If strJsonBody IsNot Nothing Then
                Dim bytBody As Byte() = Encoding.UTF8.GetBytes(strJsonBody)
                req.ContentType = "application/json; charset=utf-8"
                ' ContentLength must be the UTF-8 byte count, not the character count; for example
                ' "あ" is 1 character but 3 bytes.
                req.ContentLength = bytBody.Length
                Using stmReq As Stream = req.GetRequestStream()
                    stmReq.Write(bytBody, 0, bytBody.Length)
                End Using
            End If
            ' GetResponse throws a WebException carrying the response for error statuses, which
            ' the first Catch handles. On success the status is kept as a number string, for
            ' example 200 becomes "200".
            Using res As HttpWebResponse = CType(req.GetResponse(), HttpWebResponse)
                r_strStatus = CInt(res.StatusCode).ToString()
                Return ReadBody(res)
            End Using

        Catch ex As WebException When ex.Response IsNot Nothing
            ' The status is set before throwing, so the caller's ByRef variable holds it even
            ' though the exception propagates; the message reads like "POST url → 400 Bad Request
            ' body".
            Using res As HttpWebResponse = CType(ex.Response, HttpWebResponse)
                r_strStatus = CInt(res.StatusCode).ToString()
                Throw CreateServerException(String.Format("{0} {1} → {2} {3} {4}", strMethod, strUrl, r_strStatus, res.StatusDescription, ReadBody(res)))
            End Using

        Catch ex As WebException
            ' 応答なし（接続できない、名前解決できない、タイムアウト）
            Throw New ClsNetUnavailException()
        End Try
    End Function

    ''' <summary>
    ''' サーバーが要求を拒否した時（2xx 以外）の例外を作る
    ''' </summary>
    Protected MustOverride Function CreateServerException(ByVal strMessage As String) As Exception

    ''' <summary>
    ''' The body is always decoded as UTF-8, whatever charset the response declares.
    ''' </summary>
    Private Shared Function ReadBody(ByVal res As HttpWebResponse) As String
        Using sr As New StreamReader(res.GetResponseStream(), Encoding.UTF8)
            Return sr.ReadToEnd()
        End Using
    End Function

End Class
