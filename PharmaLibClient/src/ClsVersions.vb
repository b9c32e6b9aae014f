Imports System
Imports System.Diagnostics
Imports System.IO
Imports System.Reflection
''' <summary>
''' クライアント中のバージョン情報を保持するクラス
''' </summary>
''' <remarks></remarks>
Public Class ClsVersions
    'クライアント中のバージョン情報を保持するクラス

    '定数
    ''' <summary>
    ''' APIのバージョン取得用URL
    ''' </summary>
    ''' <remarks></remarks>
    Const m_strCstApiUrlGetApiVer As String = "AC0010/GetAPIVersion"
    ''' <summary>
    ''' バージョン情報ファイル名
    ''' </summary>
    ''' <remarks></remarks>
    Const m_strCstVerFile As String = "VersionInfo.xml"

    '属性
    ''' <summary>
    ''' Pharmaのexe名(拡張子なし)
    ''' </summary>
    ''' <remarks></remarks>
    Public ReadOnly Property FileNamePharmaApp As String
    ''' <summary>
    ''' Pharmaのバージョン
    ''' </summary>
    ''' <remarks></remarks>
    Public ReadOnly Property VersionPharmaApp As String
    ''' <summary>
    ''' PharmaLibClientのバージョン
    ''' </summary>
    ''' <remarks></remarks>
    Public ReadOnly Property VersionPharmaLibClient As String
    ''' <summary>
    ''' PharmaLibGlobalのバージョン
    ''' </summary>
    ''' <remarks></remarks>
    Public ReadOnly Property VersionPharmaLibGlobal As String
    ''' <summary>
    ''' PharmaLibUtilityのバージョン
    ''' </summary>
    ''' <remarks></remarks>
    Public ReadOnly Property VersionPharmaLibUtility As String
    ''' <summary>
    ''' APIのバージョン
    ''' </summary>
    ''' <remarks></remarks>
    Public ReadOnly Property VersionPharmaWebApi As String
        Get
            ' The value is not cached; each read sends a new request, and any failure shows as
            ' "-".
            Try
                Return LoadAndInitWebApiVer()
            Catch ex As Exception
                Return "-"
            End Try
        End Get
    End Property

    ''' <summary>
    ''' PharmaProductのバージョン
    ''' </summary>
    ''' <remarks></remarks>
    Public ReadOnly Property VersionPharmaProduct As String
        Get
            Try
                '自身のpharmaappをいじるだけなのでローカル
                Dim strVerPath As String = PathAddBackslash(Application.StartupPath()) + m_strCstVerFile
                Dim clsVerXml As New ClsVersionInfo(strVerPath)
                Return clsVerXml.GetVersion
            Catch ex As FileNotFoundException
                ' Only FileNotFoundException becomes "0.0.0"; malformed XML or other load errors
                ' propagate. A file with no Version node also gives "0.0.0", through GetVersion.
                Return "0.0.0"
            End Try
        End Get
    End Property

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="g_strExeName">Pharmaのexe名(拡張子なし)</param>
    ''' <param name="strExeVersion">Pharmaのバージョン</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal g_strExeName As String, ByVal strExeVersion As String)
        ' Read-only auto-properties are set through their backing fields, which only the
        ' constructor can assign.
        _VersionPharmaApp = strExeVersion
        'アセンブリのバージョンを取得する
        _VersionPharmaLibClient = System.Diagnostics.FileVersionInfo.GetVersionInfo(Reflection.Assembly.GetExecutingAssembly().Location).FileVersion
        ' The DLLs are read from the startup folder. GetVersionInfo throws FileNotFoundException
        ' when a file is missing, which makes the constructor fail; FileVersion is Nothing when
        ' the file has no version resource.
        _VersionPharmaLibGlobal = System.Diagnostics.FileVersionInfo.GetVersionInfo(PathAddBackslash(Application.StartupPath()) + "PharmaLibGlobal.dll").FileVersion
        _VersionPharmaLibUtility = System.Diagnostics.FileVersionInfo.GetVersionInfo(PathAddBackslash(Application.StartupPath()) + "PharmaLibUtility.dll").FileVersion

        _FileNamePharmaApp = g_strExeName

    End Sub

    ''' <summary>
    ''' WEB APIのバージョンを読み込み初期化します。
    ''' </summary>
    ''' <remarks></remarks>
    Private Function LoadAndInitWebApiVer() As String
        ' The relative path goes to CreateApiUrl, and the result is fetched through
        ' ClsWebApi.GetStrData, which throws on failure.
        Dim strUrl As String = CreateApiUrl(m_strCstApiUrlGetApiVer)
        ' The API returns the version as a JSON string literal, and removing every double quote
        ' turns "1.2.3" with its quotes into 1.2.3.
        Return Replace(ClsWebApi.GetStrData(strUrl), """", "")
    End Function


End Class
