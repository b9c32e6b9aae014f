Imports System.IO
Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' テスト用: Web API のスタンドイン（stubs/WebApiServer）を別プロセスで空いているポートに起動する。
''' IClassFixture として使うと、テストクラスごとに1つ起動し、終わると止める。
''' </summary>
Public NotInheritable Class StandInServer
    Implements IDisposable

    ''' <summary>
    ''' Handle to the child server process; it is created in the constructor and is killed and
    ''' released in Dispose.
    ''' </summary>
    Private ReadOnly m_proc As Process

    ''' <summary>ポート番号</summary>
    Public ReadOnly Property Port As Integer
    ''' <summary>ClientDefines.c_strApiBaseUrl に入れる URL（"/" で終わる）</summary>
    Public ReadOnly Property BaseUrl As String

    Public Sub New()
        ' Binding to port 0 lets the OS pick a free loopback port. The listener is stopped at once
        ' so that the child process can bind that same port.
        Dim lsn As New TcpListener(IPAddress.Loopback, 0)
        lsn.Start()
        Port = CType(lsn.LocalEndpoint, IPEndPoint).Port
        lsn.Stop()
        BaseUrl = "http://127.0.0.1:" & Port & "/"

        ' exe はテストの出力フォルダにコピーされている（ProjectReference）。寿命は最長10分。
        Dim strExe = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "WebApiServer.exe")
        ' The arguments are the quoted exe path (the quotes keep a folder path with spaces
        ' intact), the port, and 600, the ten-minute lifetime noted above. The exe is run through
        ' mono.
        m_proc = Process.Start(New ProcessStartInfo("mono", $"""{strExe}"" {Port} 600") With {
            .UseShellExecute = False, .WorkingDirectory = AppDomain.CurrentDomain.BaseDirectory})

        ' The loop tries a TCP connect every 100 ms. The When filter lets the SocketException
        ' escape once 20 seconds have passed or the child has exited, so a failed start makes the
        ' constructor throw instead of looping forever.
        Dim dteLimit = Date.Now.AddSeconds(20)
        Do
            Try
                Using tcp As New TcpClient()
                    tcp.Connect(IPAddress.Loopback, Port)
                    Exit Do
                End Using
            Catch ex As SocketException When Date.Now < dteLimit AndAlso Not m_proc.HasExited
                Threading.Thread.Sleep(100)
            End Try
        Loop
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Kill only a process that is still running, and wait at most 5 seconds for it to end
        ' before releasing the handle.
        If Not m_proc.HasExited Then
            m_proc.Kill()
            m_proc.WaitForExit(5000)
        End If
        m_proc.Dispose()
    End Sub
End Class
