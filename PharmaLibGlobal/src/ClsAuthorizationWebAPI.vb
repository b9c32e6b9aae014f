Imports System.IO
Imports System.Net
Imports System.Text
Imports Newtonsoft.Json.Linq

''' <summary>
''' WEB API のアクセストークンを取得するクラス
''' （POST {base}Token に grant_type=password&amp;username=ID&amp;password=PASSWORD を送る）
''' </summary>
Public Class ClsAuthorizationWebAPI

    ''' <summary>認証に使う ID とパスワード</summary>
    Private m_stuApiKey As StuApiKeyInfo

    ''' <summary>True：ログイン前の仮トークン（APIキー）、False：ログイン済みの担当者</summary>
    Private m_bProvisional As Boolean

    ''' <summary>
    ''' bProvisional only changes the wording of the rejection message; the request is the same
    ''' either way.
    ''' </summary>
    Public Sub New(ByVal stuApiKey As StuApiKeyInfo, ByVal bProvisional As Boolean)
        m_stuApiKey = stuApiKey
        m_bProvisional = bProvisional
    End Sub

    ''' <summary>
    ''' アクセストークンを取得する
    ''' </summary>
    ''' <param name="strTokenUrl">トークンのURL（{base}Token）</param>
    ''' <param name="r_strUserName">サーバーが返したユーザー名</param>
    ''' <param name="r_strToken">アクセストークン</param>
    ''' <param name="r_dteExpire">トークンの有効期限</param>
    ''' <remarks>サーバーが拒否した時は ClsServerPostException、接続できない時は ClsNetUnavailException</remarks>
    Public Sub GetWebAPIAccessToken(ByVal strTokenUrl As String, ByRef r_strUserName As String, ByRef r_strToken As String, ByRef r_dteExpire As Date)

        ' The credentials are percent-encoded so that a password such as "a&b" is sent as "a%26b"
        ' and is not split at the ampersand. A Nothing ID or password is sent as empty.
        Dim strBody As String = "grant_type=password&username=" & Uri.EscapeDataString(If(m_stuApiKey.ID, "")) &
                                "&password=" & Uri.EscapeDataString(If(m_stuApiKey.PASSWORD, ""))
        Dim bytBody As Byte() = Encoding.UTF8.GetBytes(strBody)
        Dim strResponse As String

        Try
            Dim req As HttpWebRequest = CType(WebRequest.Create(strTokenUrl), HttpWebRequest)
            req.Method = "POST"
            req.ContentType = "application/x-www-form-urlencoded"
            ' ContentLength is set before GetRequestStream, because the length has to be fixed
            ' before the body is written.
            req.ContentLength = bytBody.Length
            Using stmReq As Stream = req.GetRequestStream()
                stmReq.Write(bytBody, 0, bytBody.Length)
            End Using
            ' GetResponse throws a WebException on a non-success status. When that exception
            ' carries a response, the first Catch handles it.
            Using res As HttpWebResponse = CType(req.GetResponse(), HttpWebResponse)
                Using sr As New StreamReader(res.GetResponseStream(), Encoding.UTF8)
                    strResponse = sr.ReadToEnd()
                End Using
            End Using

        Catch ex As WebException When ex.Response IsNot Nothing
            ' サーバーの拒否（400 invalid_grant など）
            Dim strDescription As String = ""
            ' The status code and the raw body are read from the error response before they are
            ' built into the exception.
            Using res As HttpWebResponse = CType(ex.Response, HttpWebResponse)
                Using sr As New StreamReader(res.GetResponseStream(), Encoding.UTF8)
                    strDescription = sr.ReadToEnd()
                End Using
                Try
                    ' If the body is JSON, only its error_description is kept; a JSON body without
                    ' that key leaves the description empty. A body that is not JSON fails to
                    ' parse and is kept as raw text.
                    strDescription = CStr(JObject.Parse(strDescription)("error_description"))
                Catch exJson As Exception
                End Try
                ' Produces a message such as "トークンを取得できませんでした（400 Bad Request）：…", with 仮トークン used
                ' instead of トークン for the provisional key.
                Throw New ClsServerPostException(String.Format("{0}を取得できませんでした（{1} {2}）：{3}",
                                                               If(m_bProvisional, "仮トークン", "トークン"),
                                                               CInt(res.StatusCode), res.StatusDescription, strDescription))
            End Using

        Catch ex As WebException
            ' 応答なし（接続できない、名前解決できない、タイムアウト）
            Throw New ClsNetUnavailException()
        End Try

        ' Only network errors are caught above. An unparsable success body throws from here to the
        ' caller.
        Dim objToken As JObject = JObject.Parse(strResponse)
        r_strToken = CStr(objToken("access_token"))
        r_strUserName = CStr(objToken("userName"))
        ' The expiry is counted from the local clock when the response arrives; for example, an
        ' expires_in of 3600 gives one hour from now. A response without expires_in gives an
        ' expiry of now.
        r_dteExpire = Now.AddSeconds(If(objToken("expires_in") Is Nothing, 0, CDbl(objToken("expires_in"))))

    End Sub

End Class
