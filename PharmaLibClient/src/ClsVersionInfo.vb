Imports System
Imports System.Xml
''' <summary>
''' バージョン情報取得用クラス
''' </summary>
''' <remarks></remarks>
Public Class ClsVersionInfo
    ''' <summary>
    ''' XPath「//VersionInfos/VersionInfo/Version」
    ''' </summary>
    Const m_strCstXPathVersion As String = "//VersionInfos/VersionInfo/Version"

    ''' <summary>
    ''' XPath「//VersionInfos/VersionInfo/Date」
    ''' </summary>
    Const m_strCstXPathDate As String = "//VersionInfos/VersionInfo/Date"

    ''' <summary>
    ''' XPath「//VersionInfos/VersionInfo/Description」
    ''' </summary>
    Const m_strCstXPathDescription As String = "//VersionInfos/VersionInfo/Description"

    ''' <summary>
    ''' With XmlResolver set to Nothing, external resources referenced inside the document, such as
    ''' DTDs, are not fetched.
    ''' </summary>
    Dim m_objXmlDoc As XmlDocument = New XmlDocument() With {.XmlResolver = Nothing}

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="strVerPath">バージョン情報ファイルのパス</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal strVerPath As String)
        ' The document loads in the constructor, so a missing file, an unreachable URL or bad XML
        ' throws here; the getters only query the loaded document.
        m_objXmlDoc.Load(strVerPath)
    End Sub

    ''' <summary>
    ''' VersionInfoファイルからバージョンを取得します
    ''' </summary>
    ''' <returns>バージョン文字列</returns>
    ''' <remarks></remarks>
    Public Function GetVersion() As String
        Dim strVer As String = ""
        Try
            ' XPath returns the first matching VersionInfo element in document order. A missing
            ' node leads to NullReferenceException, which the Catch turns into "0.0.0", a string
            ' System.Version accepts, so CompareVersion still works.
            strVer = m_objXmlDoc.SelectSingleNode(m_strCstXPathVersion).InnerText
        Catch ex As Exception
            strVer = "0.0.0"
        End Try
        Return strVer
    End Function

    ''' <summary>
    ''' VersionInfoファイルから日付を取得します
    ''' </summary>
    ''' <returns>日付</returns>
    ''' <remarks></remarks>
    Public Function GetDate() As String
        Dim strDate As String = ""
        Try
            ' A missing Date node gives "" instead of an exception.
            strDate = m_objXmlDoc.SelectSingleNode(m_strCstXPathDate).InnerText
        Catch ex As Exception
            strDate = ""
        End Try
        Return strDate
    End Function

    ''' <summary>
    ''' VersionInfoファイルから説明を取得します
    ''' </summary>
    ''' <returns>説明</returns>
    ''' <remarks></remarks>
    Public Function GetDescription() As String
        Dim strDescription As String = ""
        Try
            ' A missing Description node gives "" as well, so callers can show the result without
            ' a null check.
            strDescription = m_objXmlDoc.SelectSingleNode(m_strCstXPathDescription).InnerText
        Catch ex As Exception
            strDescription = ""
        End Try
        Return strDescription
    End Function
End Class
