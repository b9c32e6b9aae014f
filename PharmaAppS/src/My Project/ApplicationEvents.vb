Imports PharmaLibClient
Imports Microsoft.VisualBasic.ApplicationServices

Namespace My
    ' 次のイベントは MyApplication に対して利用できます:
    ' Startup:アプリケーションが開始されたとき、スタートアップ フォームが作成される前に発生します。
    ' Shutdown:アプリケーション フォームがすべて閉じられた後に発生します。
    ' UnhandledException:ハンドルされない例外がアプリケーションで発生したときに発生します。
    ' StartupNextInstance:単一インスタンス アプリケーションが起動され、それが既にアクティブであるときに発生します。
    ' NetworkAvailabilityChanged:ネットワーク接続が接続されたとき、または切断されたときに発生します。
    Partial Friend Class MyApplication

        ''' <summary>
        ''' システム名
        ''' </summary>
        Const m_strCstSystemName As String = "服薬管理 施設版"
        ''' <summary>
        ''' Setting.xmlのファイル名（exeと同じフォルダに置く）
        ''' </summary>
        Const m_strCstSettingFileName As String = "Setting.xml"
        ''' <summary>
        ''' Setting.xmlのセカンダリ（サーバー上の配布フォルダ）
        ''' </summary>
        Const m_strCstSettingSecondaryUrl As String = "http://127.0.0.1:18080/files/Setting.xml"

        ''' <summary>
        ''' 起動時処理。最初のフォーム（FS0010）が読み込まれる前に、共通の設定を行う。
        ''' </summary>
        Private Sub MyApplication_Startup(sender As Object, e As StartupEventArgs) Handles Me.Startup
            ' When InitApplication returns False, e.Cancel is set, and startup stops before any
            ' form is created.
            e.Cancel = Not InitApplication()
        End Sub

        ''' <summary>
        ''' 起動時の共通設定（システム名、バージョン、Setting.xml、アップデート）
        ''' </summary>
        ''' <returns>False：起動を中止する（アップデートを実行した、または失敗した）</returns>
        Friend Shared Function InitApplication() As Boolean
            Try
                ' The system name is set first because every message box shown later in this
                ' method, including an error from the Catch, uses it as the caption.
                ClientDefines.c_strSystemName = m_strCstSystemName
                'このアプリケーションはCSV出力の「施設コードを含める」設定（My.Settings.bCsvExport_IncludeShisetsuCd）を持つ
                ClientDefines.c_stuFeatures.CsvExport_IncludeShisetsuCd = True
                ' The application's own assembly name and version are recorded, and the update
                ' check below compares against that version.
                ClientDefines.c_clsVersions = New ClsVersions(My.Application.Info.AssemblyName, My.Application.Info.Version.ToString())

                'Setting.xmlの読み込み（exeと同じフォルダのもの、読めない場合はサーバーのもの）
                ClientDefines.c_clsSetting = New ClsSetting()
                ' The local file is found by adding a backslash to the startup path when it lacks
                ' one.
                ClientDefines.c_clsSetting.LoadSetting(ClientModules.PathAddBackslash(System.Windows.Forms.Application.StartupPath) + m_strCstSettingFileName,
                                                       m_strCstSettingSecondaryUrl)

                'アップデートの確認
                If ClientDefines.c_clsSetting.UpdaterEnable AndAlso
                   ClsUpdater.CompareVersion(ClientDefines.c_clsVersions.VersionPharmaProduct, ClsUpdater.UpdateVersion) Then
                    ' Declining the update is not an error. The If falls through and the method
                    ' returns True, so the current version starts normally.
                    If ClientModules.AskMsgBox(String.Format("新しいバージョン（{0}）があります。アップデートしますか？", ClsUpdater.UpdateVersion)) Then
                        ' After the installer is started, the method returns False, which cancels
                        ' startup so this instance does not keep running alongside it.
                        ClsUpdater.ExecuteUpdate()
                        'インストーラを起動したので、このアプリケーションは終了する
                        Return False
                    End If
                End If
            Catch ex As Exception
                ' No form exists yet, so the exception is reported with Nothing as the form. The
                ' report then carries an empty form name and no screenshot.
                ClientModules.OutputException(Nothing, ex)
                ' Any failure, including a settings file that could not be read, cancels startup.
                Return False
            End Try
            Return True
        End Function

    End Class
End Namespace
