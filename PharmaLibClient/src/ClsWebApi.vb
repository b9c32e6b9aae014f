Imports System
Imports Newtonsoft.Json

''' <summary>
''' クライアント用WebApiラッパークラス(Generic)
''' </summary>
''' <typeparam name="T">WEB APIとやり取りするクラス(DataSource)</typeparam>
''' <remarks>DataアクセスレイヤークラスでInstanceを指定して利用する想定</remarks>
Public Class ClsWebApiOfT(Of T)

    'データをLIST(of T)として取得
    Public Shared Function GetLstData(ByVal strUrl As String) As List(Of T)
        ' Errors get two layers of wrapping: the inner layer names the failed step, and the outer
        ' layer is always "GET", with the URL in its exception Data.
        Try
            Dim strJson As String = "" 'サーバから受けたJSONそのまま
            Dim strStatus As String = ""

            Dim objGetByWebApi As New ClsGetByWebApi 'WEB APIにtoken読ませてDownLoadFile
            objGetByWebApi.SetauthInfo(ClientDefines.c_strAccessID, ClientDefines.c_strAccessPass)
            Dim strTokenUrl As String = ClientDefines.c_strApiBaseUrl
            ' Plain string joining, so c_strApiBaseUrl (set by ClsSetting.LoadSetting) must end
            ' with its separator; a base of "api/" gives "api/Token".
            strTokenUrl += "Token"
            Try
                ' The JSON deserialized below comes back through strJson. strStatus is not checked
                ' afterwards, so only an exception counts as failure.
                objGetByWebApi.GetDataFromWebAPI(strUrl, strTokenUrl, strJson, strStatus) 'サーバからstringとしてJSONを取得
            Catch ex As Exception
                Throw New Exception(String.Format(My.Resources.CM_X_Exception, "サーバーからデータ取得"), ex)
            End Try

            Try
                Dim objDLList As List(Of T)
                ' A "null" or empty response makes DeserializeObject return Nothing, which is
                ' replaced by an empty list.
                objDLList = JsonConvert.DeserializeObject(Of List(Of T))(strJson)
                If objDLList Is Nothing Then
                    objDLList = New List(Of T) 'サーバからデータが来なかった場合の対策、これしておけば呼び出し元でもNothingチェック不要
                End If
                Return objDLList
            Catch ex As Exception
                'エラー処理
                ex.Data.Add("JSON", strJson)
                ' The raw JSON is attached to the original exception's Data for diagnosis; this
                ' exception is then wrapped again by the outer Catch.
                Throw New Exception(String.Format(My.Resources.CM_X_BadServerData, "デシリアライズ"), ex)
            End Try

        Catch ex As Exception
            ' The URL is added to whichever exception reached this point, either the retrieval
            ' wrapper or the deserialization wrapper.
            ex.Data.Add("URL", strUrl)
            Throw New Exception(String.Format(My.Resources.CM_X_Exception, "GET"), ex)
        End Try
    End Function

    Public Shared Sub PostLstData(ByVal strUrl As String, ByVal objLstPostData As List(Of T))
        ' The list is passed as an array, so an empty list makes PostArrData throw
        ' ArgumentException, and a Nothing list throws NullReferenceException here.
        ClsWebApi.PostArrData(strUrl, objLstPostData.ToArray)
    End Sub

End Class

''' <summary>
''' クライアント用WebApiラッパークラス
''' </summary>
''' <remarks></remarks>
Public Class ClsWebApi

    ''' <summary>
    ''' 一時トークンを取得します。
    ''' </summary>
    ''' <returns>一時トークン</returns>
    ''' <remarks></remarks>
    Public Shared Function GetProvisionalToken() As String
        ' Uses the same "Token" suffix on the shared base URL as the other requests.
        Dim strTokenUrl As String = ClientDefines.c_strApiBaseUrl + "Token"
        Dim webAPI_P As New PharmaLibGlobal.ClsAuthorizationWebAPI(ClsCheckLogin.cWebAPIP, True)
        Dim tmpToken As String = ""
        Dim strUserName As String = ""
        ' An empty user name and DateTime.MinValue are passed; the method returns whatever the
        ' call leaves in tmpToken, which is "" if it is never written.
        webAPI_P.GetWebAPIAccessToken(strTokenUrl, strUserName, tmpToken, DateTime.MinValue)
        Return tmpToken
    End Function

    ''文字列取得
    Public Shared Function GetStrData(ByVal strUrl As String) As String
        ' Same request flow as GetLstData, but the response is returned as raw text without JSON
        ' parsing.
        Try
            Dim strJson As String = ""
            Dim strStatus As String = ""

            Dim objGetByWebApi As New ClsGetByWebApi 'WEB APIにtoken読ませてDownLoadFile
            objGetByWebApi.SetauthInfo(ClientDefines.c_strAccessID, ClientDefines.c_strAccessPass)
            Dim strTokenUrl As String = ClientDefines.c_strApiBaseUrl
            strTokenUrl += "Token"
            Try
                objGetByWebApi.GetDataFromWebAPI(strUrl, strTokenUrl, strJson, strStatus) 'サーバからstringとしてJSONを取得
                Return strJson
            Catch ex As Exception
                ' strJson may hold a partial response, or "" if the request failed before any data
                ' came back.
                ex.Data.Add("JSON", strJson)
                Throw New Exception(String.Format(My.Resources.CM_X_Exception, "サーバーからデータ取得"), ex)
            End Try

        Catch ex As Exception
            ex.Data.Add("URL", strUrl)
            Throw New Exception(String.Format(My.Resources.CM_X_Exception, "GET"), ex)
        End Try
    End Function

    ''Boolean 取得
    Public Shared Function GetBooleanData(ByVal strUrl As String) As Boolean
        ' CBool accepts "True" or "false" in any case and numeric text; the quotes are not
        ' removed, so a JSON-quoted "true" throws InvalidCastException.
        Return CBool(GetStrData(strUrl))
    End Function

    'Post用ArrayT送信 Genericメソッドは宣言できないためTypeはObjectにする。
    ''' <summary>
    ''' Web Apiにデータをスクリプトで作りAPIのPostテーブル(Array)でポストする。
    ''' </summary>
    ''' <param name="strUrl">WEB APIのURL(To Server)</param>
    ''' <param name="objArrPostData">Post するデータの配列を作っておくこと。String配列をT型に変換の必要アリ!</param>
    ''' <remarks></remarks>
    ''' <example>
    ''' Public Sub PostSrvData_Clear(Byval strURL as String)
    '''           Dim AryStr AS List(Of String) = {StaId="20141020", StaDate="20141001", StaTime="1325"}
    '''           Dim postData As New List(Of string)
    '''     
    '''     '''Post用データ積み込み
    '''           postData.Add("StaId='" & Rtrim(AryStr("StaId")) & "'")
    '''           postData.Add("Date='" & Rtrim(AryStr("StaDate")) & "'")
    '''           postData.Add("Time='" & Rtrim(AryStr("StaTime")) & "'")
    '''           
    ''' 'ポスト実行
    ''' PostArrData(strURL,postData.toarray)
    ''' 
    '''End Function
    '''</example>
    Public Shared Sub PostArrData(ByVal strUrl As String, ByVal objArrPostData As Object())

        ' An empty array is rejected before any network work; a Nothing array throws
        ' NullReferenceException on Length.
        If objArrPostData.Length = 0 Then
            Throw New ArgumentException(My.Resources.CM_X_NoPostData)
        Else
            Dim strResponse As String = ""
            Dim strStatus As String = ""

            Dim objPostByWebApi As New ClsPostByWebApi
            objPostByWebApi.SetauthInfo(ClientDefines.c_strAccessID, ClientDefines.c_strAccessPass)
            Dim strTokenUrl As String = ClientDefines.c_strApiBaseUrl
            strTokenUrl += "Token"
            Try
                ' strResponse and strStatus are not read afterwards; success means only that no
                ' exception was thrown.
                objPostByWebApi.PostDataToWebAPI(strUrl, strTokenUrl, objArrPostData, strResponse, strStatus) 'サーバからstring 未使用
            Catch ex As Exception
                ' Only one layer of wrapping here, with the URL added to the original exception.
                ex.Data.Add("URL", strUrl)
                Throw New Exception(String.Format(My.Resources.CM_X_Exception, "サーバーへデータ送信"), ex)
            End Try

        End If

    End Sub



    'サーバーにデータ削除の要求を送信します。
    Public Shared Sub DeleteData(ByVal strUrl As String)
        Dim strResponse As String = ""
        Dim strStatus As String = ""

        Dim objDeleteByWebApi As New ClsDeleteByWebAPI
        objDeleteByWebApi.SetauthInfo(ClientDefines.c_strAccessID, ClientDefines.c_strAccessPass)
        Dim strTokenUrl As String = ClientDefines.c_strApiBaseUrl
        strTokenUrl += "Token"
        Try
            ' Same pattern as the POST: the response and status are ignored, and any exception is
            ' wrapped with the URL attached.
            objDeleteByWebApi.DeleteDataFromWebAPI(strUrl, strTokenUrl, strResponse, strStatus)
        Catch ex As Exception
            ex.Data.Add("URL", strUrl)
            Throw New Exception(String.Format(My.Resources.CM_X_Exception, "サーバーへデータ削除の要求送信"), ex)
        End Try
    End Sub

End Class
