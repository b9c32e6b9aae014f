'----------------------------------------------------------------------------------------------
' Stand-in for the program's web API server (test and development use only).
' HttpListener on http://127.0.0.1:PORT/ ; usage: WebApiServer.exe PORT [max lifetime in s]
' Protocol: README.md "Web API protocol". Data: seed.json beside the exe, kept in memory.
'----------------------------------------------------------------------------------------------
Imports System.IO
Imports System.Net
Imports System.Text
Imports Newtonsoft.Json

Module Program

    ''' <summary>1リクエスト分の情報</summary>
    Public Class Req
        Public Method As String
        Public Path As String
        Public Query As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        Public Body As String = ""

        ''' <summary>クエリ値(キーは大文字小文字を区別しない、無ければ "")</summary>
        Public Function Q(strKey As String) As String
            Dim strVal As String = Nothing
            Return If(Query.TryGetValue(strKey, strVal), strVal, "")
        End Function

        Public Function IsTrue(strKey As String) As Boolean
            Return String.Equals(Q(strKey), "True", StringComparison.OrdinalIgnoreCase)
        End Function

        ''' <summary>POST本文(001 のクラスの配列)</summary>
        Public Function Items(Of T)() As List(Of T)
            Return If(JsonConvert.DeserializeObject(Of List(Of T))(Body), New List(Of T))
        End Function
    End Class

    Private m_strPort As String
    Private m_strBaseDir As String = AppDomain.CurrentDomain.BaseDirectory
    ' token → True: 本トークン / False: 仮トークン(AC0010/* のみ)
    Private ReadOnly m_dicTokens As New Dictionary(Of String, Boolean)
    Private m_lsn As HttpListener

    Function Main(args As String()) As Integer
        If args.Length < 1 Then
            Console.Error.WriteLine("usage: WebApiServer.exe PORT [max lifetime in seconds]")
            Return 2
        End If
        m_strPort = args(0)
        Store.Load(Path.Combine(m_strBaseDir, "seed.json"))

        m_lsn = New HttpListener()
        m_lsn.Prefixes.Add("http://127.0.0.1:" & m_strPort & "/")
        m_lsn.Start()
        Dim tmr As Threading.Timer = Nothing
        If args.Length > 1 Then
            tmr = New Threading.Timer(Sub(o) m_lsn.Stop(), Nothing, CInt(args(1)) * 1000, Threading.Timeout.Infinite)
        End If
        Console.WriteLine("WebApiServer (stand-in) listening on http://127.0.0.1:" & m_strPort & "/")

        ' 同期の GetContext ループ(1件ずつ処理するのでデータのロックは不要)
        Do While m_lsn.IsListening
            Dim ctx As HttpListenerContext
            Try
                ctx = m_lsn.GetContext()
            Catch ex As Exception
                Exit Do
            End Try
            Try
                Handle(ctx)
            Catch ex As Exception
                Console.Error.WriteLine(ex.ToString())
            End Try
        Loop
        Return 0
    End Function

    Private Sub Handle(ctx As HttpListenerContext)
        Dim req As New Req With {.Method = ctx.Request.HttpMethod.ToUpperInvariant()}
        Dim strRaw As String = ctx.Request.RawUrl
        Dim nQ As Integer = strRaw.IndexOf("?"c)
        req.Path = Uri.UnescapeDataString(If(nQ >= 0, strRaw.Substring(0, nQ), strRaw)).TrimStart("/"c)
        If nQ >= 0 Then
            ' 値は URL エンコードされずに来る('+' はそのまま)
            For Each strPair In strRaw.Substring(nQ + 1).Split("&"c)
                If strPair = "" Then Continue For
                Dim nEq As Integer = strPair.IndexOf("="c)
                Dim strKey = Uri.UnescapeDataString(If(nEq >= 0, strPair.Substring(0, nEq), strPair))
                req.Query(strKey) = If(nEq >= 0, Uri.UnescapeDataString(strPair.Substring(nEq + 1)), "")
            Next
        End If
        If ctx.Request.HasEntityBody Then
            Using sr As New StreamReader(ctx.Request.InputStream, Encoding.UTF8)
                req.Body = sr.ReadToEnd()
            End Using
        End If

        Dim nStatus As Integer = 200
        Dim strOut As String
        Dim strType As String = "application/json; charset=utf-8"
        Try
            If req.Method = "GET" AndAlso req.Path.StartsWith("files/", StringComparison.OrdinalIgnoreCase) Then
                Dim strFile = Path.Combine(m_strBaseDir, "files", Path.GetFileName(req.Path))
                If Not File.Exists(strFile) Then
                    Reply(ctx, 404, "text/plain", "Not Found")
                    Return
                End If
                If strFile.EndsWith(".xml", StringComparison.OrdinalIgnoreCase) Then
                    Reply(ctx, 200, "application/xml; charset=utf-8", File.ReadAllText(strFile).Replace("{PORT}", m_strPort))
                Else
                    ReplyBytes(ctx, 200, "application/octet-stream", File.ReadAllBytes(strFile))
                End If
                Return
            End If
            If req.Method = "GET" AndAlso req.Path.Equals("quit", StringComparison.OrdinalIgnoreCase) Then
                Reply(ctx, 200, "text/plain", "bye")
                m_lsn.Stop()
                Return
            End If
            If req.Method = "POST" AndAlso req.Path.Equals("Token", StringComparison.OrdinalIgnoreCase) Then
                IssueToken(ctx, req)
                Return
            End If

            Dim fnc As Func(Of Req, Object) = Nothing
            If Not Api.Routes.TryGetValue(req.Method & " " & req.Path, fnc) Then
                Reply(ctx, 404, strType, "{""Message"":""No HTTP resource was found that matches the request URI.""}")
                Return
            End If
            If Not Authorized(ctx, req) Then
                Reply(ctx, 401, strType, "{""Message"":""Authorization has been denied for this request.""}")
                Return
            End If
            strOut = JsonConvert.SerializeObject(fnc(req))
        Catch ex As JsonException
            nStatus = 400
            strOut = JsonConvert.SerializeObject(New With {.Message = ex.Message})
        Catch ex As Exception
            nStatus = 500
            strOut = JsonConvert.SerializeObject(New With {.Message = ex.Message})
            Console.Error.WriteLine(ex.ToString())
        End Try
        Console.WriteLine("{0} {1} {2}", req.Method, strRaw, nStatus)
        Reply(ctx, nStatus, strType, strOut)
    End Sub

    ''' <summary>POST Token (grant_type=password): 仮APIキー → 仮トークン、"施設アカウント/担当者コード" + パスワード → 本トークン</summary>
    Private Sub IssueToken(ctx As HttpListenerContext, req As Req)
        Dim dicForm As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        For Each strPair In req.Body.Split("&"c)
            Dim nEq As Integer = strPair.IndexOf("="c)
            If nEq > 0 Then dicForm(strPair.Substring(0, nEq)) = WebUtility.UrlDecode(strPair.Substring(nEq + 1))
        Next
        Dim strUser As String = If(dicForm.ContainsKey("username"), dicForm("username"), "")
        Dim strPass As String = If(dicForm.ContainsKey("password"), dicForm("password"), "")
        Dim bFull As Boolean
        If Not dicForm.ContainsKey("grant_type") OrElse dicForm("grant_type") <> "password" Then
            Reply(ctx, 400, "application/json; charset=utf-8", "{""error"":""unsupported_grant_type""}")
            Return
        End If
        If strUser = Store.ApiKeyID AndAlso strPass = Store.ApiKeyPassword Then
            bFull = False
        ElseIf Store.FindOperator(strUser, strPass).HasValue Then
            bFull = True
        Else
            Reply(ctx, 400, "application/json; charset=utf-8",
                  "{""error"":""invalid_grant"",""error_description"":""The user name or password is incorrect.""}")
            Return
        End If
        Dim strToken As String = Convert.ToBase64String(Guid.NewGuid().ToByteArray()).TrimEnd("="c).Replace("+"c, "-"c).Replace("/"c, "_"c)
        ' Tokens live only in this in-memory dictionary for the life of the process. The
        ' expires_in value of 86399 seconds sent back is never checked here, so Authorized keeps
        ' accepting an issued token until the server stops. A standard OAuth bearer token is
        ' refused once it expires.
        m_dicTokens(strToken) = bFull
        Reply(ctx, 200, "application/json; charset=utf-8", JsonConvert.SerializeObject(New With {
              .access_token = strToken, .token_type = "bearer", .expires_in = 86399, .userName = strUser}))
    End Sub

    Private Function Authorized(ctx As HttpListenerContext, req As Req) As Boolean
        Dim strAuth As String = If(ctx.Request.Headers("Authorization"), "")
        If Not strAuth.StartsWith("Bearer ", StringComparison.OrdinalIgnoreCase) Then Return False
        Dim bFull As Boolean
        If Not m_dicTokens.TryGetValue(strAuth.Substring(7).Trim(), bFull) Then Return False
        Return bFull OrElse req.Path.StartsWith("AC0010/", StringComparison.OrdinalIgnoreCase)
    End Function

    Private Sub Reply(ctx As HttpListenerContext, nStatus As Integer, strType As String, strBody As String)
        ReplyBytes(ctx, nStatus, strType, Encoding.UTF8.GetBytes(strBody))
    End Sub

    Private Sub ReplyBytes(ctx As HttpListenerContext, nStatus As Integer, strType As String, byt As Byte())
        ctx.Response.StatusCode = nStatus
        ctx.Response.ContentType = strType
        ctx.Response.ContentLength64 = byt.Length
        ctx.Response.OutputStream.Write(byt, 0, byt.Length)
        ctx.Response.OutputStream.Close()
    End Sub

End Module
