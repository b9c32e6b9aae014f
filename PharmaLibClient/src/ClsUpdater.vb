Imports System
Imports System.IO
''' <summary>
''' アップデート用クラス
''' </summary>
''' <remarks></remarks>
Public Class ClsUpdater
    Private Shared m_clsVerXml As ClsVersionInfo

    'プロパティ
    ''' <summary>
    ''' サーバー上のUpdater本体のバージョンを返します。
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared Property UpdateVersion As String
    ''' <summary>
    ''' サーバー上のUpdater本体の更新日時を返します。
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared Property UpdateDate As String
    ''' <summary>
    ''' サーバー上のUpdater本体の変更内容を返します。
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared Property UpdateDescription As String

    'コンストラクタ
    ''' <summary>
    ''' 静的初期化を行います。
    ''' </summary>
    ''' <remarks></remarks>
    Shared Sub New()
        'バージョン情報の読み込み
        Dim clsVerXml As New ClsVersionInfo(ClientDefines.c_clsSetting.UpdaterVerUrl)
        ' The shared constructor runs once, before the first use of any shared member, so
        ' LoadSetting must already have filled c_clsSetting.UpdaterVerUrl. If the ClsVersionInfo
        ' load throws, the exception surfaces as TypeInitializationException and the type cannot
        ' be used afterwards. Missing nodes give a version of "0.0.0" and an empty date and
        ' description.
        UpdateVersion = clsVerXml.GetVersion
        UpdateDate = clsVerXml.GetDate
        UpdateDescription = clsVerXml.GetDescription
    End Sub

    ''' <summary>
    ''' ファイルをダウンロードします。
    ''' </summary>
    ''' <param name="strUrl">ファイルのURL</param>
    ''' <param name="strSavePath">ダウンロードファイルの保存先ファイルパス</param>
    ''' <remarks></remarks>
    Private Shared Sub DownloadFile(ByVal strUrl As String, ByVal strSavePath As String)
        ' Unlike ClsSetting, a user cancel here raises OperationCanceledException, which
        ' ExecuteUpdate catches to stop the update.
        My.Computer.Network.DownloadFile(strUrl,
                                         strSavePath,
                                         "", "",
                                         True, 1000, True,
                                         Microsoft.VisualBasic.FileIO.UICancelOption.ThrowException)
    End Sub

    ''' <summary>
    ''' Versionオブジェクトのテストを行います。
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared Sub VerTest()
        Dim strVer As String = ""

        Try
            Dim ver As New System.Version
            strVer = "1.0"
            ver = New System.Version(strVer)
            strVer = "0.0.0"
            ver = New System.Version(strVer)
            strVer = "0.0.0.0"
            ver = New System.Version(strVer)
            strVer = "0.0.0a"
            ver = New System.Version(strVer)
        Catch ex As Exception
            MsgBox(String.Format("バージョン文字列({0})", strVer) + vbCrLf + vbCrLf + ex.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' 既存のバージョン文字列とサーバーのバージョン文字列を比較し、既存のバージョンよりも新しいかを判定します。
    ''' </summary>
    ''' <param name="strInstalledVer">既存のバージョン文字列</param>
    ''' <param name="strSrvVer">サーバーのバージョン文字列</param>
    ''' <returns>サーバーのバージョンのほうが新しい場合はtrue、同じかサーバーのほうが古い場合はfalseを返します。</returns>
    ''' <remarks></remarks>
    Public Shared Function CompareVersion(ByVal strInstalledVer As String, ByVal strSrvVer As String) As Boolean
        ' System.Version needs two to four numeric parts; input such as "1" or "1.0a" throws here,
        ' before any comparison.
        Dim verInstalled As New System.Version(strInstalledVer)
        Dim verSrv As New System.Version(strSrvVer)

        ' The comparison is numeric part by part: installed "1.2.3" against server "1.10.0"
        ' compares 10 with 2 and returns True. A missing part counts as lower, so server "1.0.0"
        ' is newer than installed "1.0".
        If (verSrv.CompareTo(verInstalled) > 0) Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' 更新を実行します。
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared Sub ExecuteUpdate()
        Try

            ' Both installers are saved to the user temp folder under fixed names, overwriting any
            ' earlier download.
            Dim strTmpPath As String = PathAddBackslash(Path.GetTempPath) 'Tempフォルダのパス
            Dim strExeSavePath As String = strTmpPath + "Setup.exe" 'Setup.exe保存先パス
            Dim strMsiSavePath As String = strTmpPath + "Setup.msi" 'Setup.msi保存先パス

            Try
                ' The exe is downloaded first. A cancel during either download shows the message
                ' and returns without launching anything, but an exe that already finished stays
                ' on disk.
                DownloadFile(ClientDefines.c_clsSetting.UpdaterExeUrl, strExeSavePath)
                DownloadFile(ClientDefines.c_clsSetting.UpdaterMsiUrl, strMsiSavePath)
            Catch exCanceled As OperationCanceledException
                MsgBox("ダウンロードをキャンセルしました。", MsgBoxStyle.OkOnly, "アップデート")
                Exit Sub
            End Try

            'ダウンロード済みファイルが存在するか確認
            If (Dir(strExeSavePath) = "" OrElse
                Dir(strMsiSavePath) = "") Then
                ' Dir returns "" for a path that does not exist, so a missing installer is
                ' reported as an error.
                Throw New Exception(String.Format(My.Resources.CM_X_ItemNotExist, "ダウンロードしたインストーラ"))
            Else
                ' Shell starts Setup.exe and returns without waiting for it.
                Shell(strExeSavePath, AppWinStyle.NormalFocus)
            End If

        Catch ex As Exception
            ' Every failure, including the missing-file error above, is wrapped once more; the
            ' cancel path leaves through Exit Sub and is not wrapped.
            Throw New Exception(String.Format(My.Resources.CM_X_Exception, "アップデート"), ex)
        End Try
    End Sub

End Class
