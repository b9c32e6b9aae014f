Imports System
Imports System.Xml
''' <summary>
''' Setting.xmlを読み込み、その内容を保持します。
''' </summary>
''' <remarks></remarks>
Public Class ClsSetting
    'Const
    ''' <summary>
    ''' XPath「//Setting/ApiBaseUrl」
    ''' </summary>
    ''' <remarks></remarks>
    Const m_strCstXPathApiBaseUrl As String = "//Setting/ApiBaseUrl"
    ''' <summary>
    ''' XPath「//Setting/Updater/Enable」
    ''' </summary>
    ''' <remarks></remarks>
    Const m_strCstXPathUpdaterEnable As String = "//Setting/Updater/Enable"
    ''' <summary>
    ''' XPath「//Setting/Updater/VerUrl」
    ''' </summary>
    ''' <remarks></remarks>
    Const m_strCstXPathUpdaterVerUrl As String = "//Setting/Updater/VerUrl"
    ''' <summary>
    ''' XPath「//Setting/Updater/ExeUrl」
    ''' </summary>
    ''' <remarks></remarks>
    Const m_strCstXPathUpdaterExeUrl As String = "//Setting/Updater/ExeUrl"
    ''' <summary>
    ''' XPath「//Setting/Updater/MsiUrl」
    ''' </summary>
    ''' <remarks></remarks>
    Const m_strCstXPathUpdaterMsiUrl As String = "//Setting/Updater/MsiUrl"
    ''' <summary>
    ''' Setting.xmlのファイル名
    ''' </summary>
    ''' <remarks></remarks>
    Const m_strCstSettingFileName As String = "Setting.xml"

    '字段
    Dim m_objXmlDocSetting As XmlDocument = New XmlDocument() With {.XmlResolver = Nothing}

    '属性
    ''' <summary>
    ''' ApiBaseUrl
    ''' </summary>
    ''' <remarks></remarks>
    Public Property ApiBaseUrl As String
    ''' <summary>
    ''' UpdaterEnable
    ''' </summary>
    ''' <remarks></remarks>
    Public Property UpdaterEnable As Boolean
    ''' <summary>
    ''' UpdaterVerUrl
    ''' </summary>
    ''' <remarks></remarks>
    Public Property UpdaterVerUrl As String
    ''' <summary>
    ''' UpdaterExeUrl
    ''' </summary>
    ''' <remarks></remarks>
    Public Property UpdaterExeUrl As String
    ''' <summary>
    ''' UpdaterMsiUrl
    ''' </summary>
    ''' <remarks></remarks>
    Public Property UpdaterMsiUrl As String

    ''' <summary>
    ''' Setting.xmlをダウンロードテストを行います。
    ''' </summary>
    ''' <returns>存在している場合はtrue、存在していない場合はfalse</returns>
    ''' <remarks></remarks>
    Public Function LoadTest() As Boolean
        ' Downloads a fixed URL to a fixed local path, with the same options used elsewhere:
        ' progress dialog shown, 1000 ms connection timeout, existing file overwritten, and a user
        ' cancel ignored.
        Dim strUrl As String = "http://www.update-host.example/PharmaBoardS/Develop/Update/存在しないファイル.zip"
        Dim strFileSavePath As String = "C:\temp\test_setup.zip"

        Try
            My.Computer.Network.DownloadFile(strUrl,
                                             strFileSavePath,
                                             "", "",
                                             True, 1000, True,
                                             Microsoft.VisualBasic.FileIO.UICancelOption.DoNothing)

        Catch ex As TimeoutException
            ' Only a TimeoutException turns into False; any other download failure propagates to
            ' the caller.
            Return False
        Catch ex As Exception
            ' A bare Throw rethrows the exception and keeps its original stack trace.
            Throw
        End Try
        ' True means the download finished without an exception.
        Return True
    End Function

    ''' <summary>
    ''' Setting.xml をダウンロードします。
    ''' </summary>
    ''' <param name="strSettingUrl">Setting.xmlのURL</param>
    ''' <param name="strSavePath">Setting.xmlの保存ファイルパス</param>
    ''' <remarks></remarks>
    Private Shared Sub DownloadSetting(ByVal strSettingUrl As String, ByVal strSavePath As String)
        ' The arguments are, in order: address, destination, empty user name and password, show
        ' UI, 1000 ms connection timeout, overwrite, and DoNothing on user cancel, so a cancelled
        ' download returns without raising.
        My.Computer.Network.DownloadFile(strSettingUrl,
                                         strSavePath,
                                         "", "",
                                         True, 1000, True,
                                         Microsoft.VisualBasic.FileIO.UICancelOption.DoNothing)
    End Sub

    ''' <summary>
    ''' Setting.xmlの内容を読み込みます。
    ''' </summary>
    ''' <param name="strSettingPrimaryUrl">Setting.xmlのプライマリサーバーのファイルパス</param>
    ''' <param name="strSettingSecondaryUrl">Setting.xmlのセカンダリサーバーのファイルパス</param>
    ''' <returns>Setting.xml</returns>
    ''' <remarks></remarks>
    Public Function LoadSetting(ByVal strSettingPrimaryUrl As String, ByVal strSettingSecondaryUrl As String) As EnmLoadServer
        ' Records which server supplied the document. Fail is never returned here, because a
        ' failure on both servers throws instead.
        Dim enmServer As EnmLoadServer

        '最初にプライマリサーバーから読み込む
        Try
            ' Set before Load so that the value always names the source being tried.
            enmServer = EnmLoadServer.Primary
            ' XmlDocument.Load takes either a file path or a URL, so the primary source can be
            ' local or remote.
            m_objXmlDocSetting.Load(strSettingPrimaryUrl)

        Catch ex As Exception
            'プライマリサーバーに接続できない場合、セカンダリサーバーから読み込む
            Try

                ' Any exception from the primary falls through to here, including XML that
                ' downloads but does not parse.
                enmServer = EnmLoadServer.Secondary
                m_objXmlDocSetting.Load(strSettingSecondaryUrl)

            Catch eex As Exception
                ' The inner exception is the secondary server's error; the primary's exception is
                ' not kept.
                Throw New Exception(String.Format(My.Resources.CM_X_Exception, "Setting.xmlのLoad"), eex)
            End Try
        End Try

        ' If a node is missing, SelectSingleNode returns Nothing and reading InnerText throws
        ' NullReferenceException, which is wrapped below. Properties assigned before the failing
        ' node keep their new values.
        Try
            ApiBaseUrl = m_objXmlDocSetting.SelectSingleNode(m_strCstXPathApiBaseUrl).InnerText
            ' The text is converted implicitly to Boolean, so "True" or "false" in any case works,
            ' and so does a number such as "1" (nonzero gives True); any other text throws
            ' InvalidCastException and is wrapped below.
            UpdaterEnable = m_objXmlDocSetting.SelectSingleNode(m_strCstXPathUpdaterEnable).InnerText
            UpdaterVerUrl = m_objXmlDocSetting.SelectSingleNode(m_strCstXPathUpdaterVerUrl).InnerText
            UpdaterExeUrl = m_objXmlDocSetting.SelectSingleNode(m_strCstXPathUpdaterExeUrl).InnerText
            UpdaterMsiUrl = m_objXmlDocSetting.SelectSingleNode(m_strCstXPathUpdaterMsiUrl).InnerText
        Catch ex As Exception
            Throw New Exception(String.Format(My.Resources.CM_X_Exception, "Setting.xmlの項目取得"), ex)
        End Try

        ' Publishes the base URL to the shared ClientDefines field that every ClsWebApi request
        ' joins with "Token"; this line runs only when all five nodes were read.
        ClientDefines.c_strApiBaseUrl = ApiBaseUrl

        Return enmServer
    End Function

    ''' <summary>
    ''' Setting.xmlを読み込んだサーバー
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum EnmLoadServer
        '''<summary>読み込みに失敗</summary>
        Fail
        '''<summary>接続元サーバー</summary>
        Primary
        '''<summary>代行サーバー</summary>
        Secondary
    End Enum

End Class
