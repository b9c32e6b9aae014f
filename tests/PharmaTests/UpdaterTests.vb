Imports System.IO
Imports System.Net
Imports Xunit
Imports PharmaLibClient

''' <summary>
''' 003 ClsUpdater：スタンドインのサーバーから Setup.exe と Setup.msi を一時フォルダへダウンロードし、
''' インストーラ（stubs/SetupStandIn のスタンドイン）を起動する。
''' </summary>
Public Class UpdaterTests
    Implements IClassFixture(Of StandInServer)

    Private ReadOnly m_srv As StandInServer

    Public Sub New(srv As StandInServer)
        m_srv = srv
    End Sub

    <Fact>
    Public Sub ExecuteUpdate_DownloadsBothFilesAndStartsTheInstaller()
        ' Files left by earlier runs are deleted so that the later checks only see files written
        ' in this run. File.Delete does not throw for a file that is absent.
        Dim strTmp = Path.GetTempPath()
        Dim strExe = Path.Combine(strTmp, "Setup.exe")
        Dim strMsi = Path.Combine(strTmp, "Setup.msi")
        Dim strStarted = Path.Combine(strTmp, "Setup.started")   ' インストーラのスタンドインが起動時に書く（中身はプロセスID）
        For Each strFile In {strExe, strMsi, strStarted}
            File.Delete(strFile)
        Next
        ' The global setting is saved here and restored in Finally, so that other tests still see
        ' the original update URLs.
        Dim clsOld = ClientDefines.c_clsSetting
        ClientDefines.c_clsSetting = New ClsSetting With {
            .UpdaterVerUrl = m_srv.BaseUrl & "files/VersionInfo.xml",
            .UpdaterExeUrl = m_srv.BaseUrl & "files/Setup.exe",
            .UpdaterMsiUrl = m_srv.BaseUrl & "files/Setup.msi"}
        Try
            ' 進捗ウィンドウはダウンロードが終わると自分で閉じる（閉じないときは 30 秒後に閉じて記録する）
            Dim lstLeftOpen As New List(Of String)
            ' A Forms Timer ticks only while the UI thread pumps messages, for example inside the
            ' modal loop of a window shown during ExecuteUpdate. That lets this timer close a
            ' window that stays open.
            Using tmr As New Timer With {.Interval = 30000}
                AddHandler tmr.Tick, Sub()
                                         ' The timer is stopped first so the handler runs only
                                         ' once.
                                         tmr.Stop()
                                         ' ToList takes a snapshot, because closing a form changes
                                         ' Application.OpenForms while it is being iterated.
                                         For Each frm In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                                             lstLeftOpen.Add(frm.Text)
                                             frm.Close()
                                         Next
                                     End Sub
                tmr.Start()
                ClsUpdater.ExecuteUpdate()
            End Using
            ' The list is empty only if no modal window was still open when the 30-second timer
            ' fired, or if the timer never fired.
            Assert.Empty(lstLeftOpen)

            ' サーバーが返すとおりのバイト列
            Using wc As New WebClient
                Assert.Equal(wc.DownloadData(m_srv.BaseUrl & "files/Setup.exe"), File.ReadAllBytes(strExe))
                Assert.Equal(wc.DownloadData(m_srv.BaseUrl & "files/Setup.msi"), File.ReadAllBytes(strMsi))
            End Using

            ' 起動したインストーラのスタンドインが動いていることを確かめ、閉じる
            Dim strPid As String = ""
            Assert.True(WaitUntil(Function()
                                      strPid = If(File.Exists(strStarted), File.ReadAllText(strStarted), "")
                                      Return strPid <> ""
                                  End Function, 20))
            ' The process must still be running. It is then killed so that it does not outlive the
            ' test.
            Using proc = Process.GetProcessById(CInt(strPid))
                Assert.False(proc.HasExited)
                proc.Kill()
                proc.WaitForExit(5000)
            End Using
        Finally
            ClientDefines.c_clsSetting = clsOld
        End Try
    End Sub

End Class
