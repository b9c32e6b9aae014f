' Replaces My.Computer.Network.DownloadFile (the 8-argument overload) for PharmaLibClient: under Mono its progress window (showUI True, Microsoft.VisualBasic.Devices.MyProgressDialog) throws, so ClsUpdater and ClsSetting could not download.
Imports System.IO
Imports System.Net
Imports System.Threading
Imports Microsoft.VisualBasic.FileIO

Namespace My

    Partial Friend Class MyComputer

        Private ReadOnly m_clsNetwork As New MyNetwork

        ''' <summary>
        ''' ネットワーク（DownloadFile を置き換えたもの）を返します。
        ''' </summary>
        Public Shadows ReadOnly Property Network As MyNetwork
            Get
                Return m_clsNetwork
            End Get
        End Property
    End Class

    ''' <summary>
    ''' DownloadFile を自前で行う Network
    ''' </summary>
    Friend Class MyNetwork
        Inherits Microsoft.VisualBasic.Devices.Network

        ''' <summary>
        ''' ファイルをダウンロードします。一時ファイル（保存先 + ".part"）に受け取り、終わったら保存先へ移します。
        ''' </summary>
        ''' <param name="address">ファイルのURL</param>
        ''' <param name="destinationFileName">保存先ファイルパス</param>
        ''' <param name="userName">ユーザー名（空なら資格情報を送らない）</param>
        ''' <param name="password">パスワード</param>
        ''' <param name="showUI">True：進捗ウィンドウ（ファイル名、進捗バー、キャンセル）を表示する</param>
        ''' <param name="connectionTimeout">タイムアウト（ミリ秒）</param>
        ''' <param name="overwrite">False で保存先が既にある場合は IOException</param>
        ''' <param name="onUserCancel">キャンセルされたとき：ThrowException は OperationCanceledException、DoNothing は何もせず戻る</param>
        Public Overloads Sub DownloadFile(address As String, destinationFileName As String, userName As String, password As String,
                                          showUI As Boolean, connectionTimeout As Integer, overwrite As Boolean, onUserCancel As UICancelOption)
            If Not overwrite AndAlso File.Exists(destinationFileName) Then
                Throw New IOException(String.Format("ファイル '{0}' は既に存在します。", destinationFileName))
            End If
            Dim req As WebRequest = WebRequest.Create(address)
            ' The connectionTimeout goes to WebRequest.Timeout without a check, whereas the
            ' library method throws an ArgumentException for a value of zero or less; in this stub
            ' such a value is handed on to WebRequest instead.
            req.Timeout = connectionTimeout
            If userName <> "" Then req.Credentials = New NetworkCredential(userName, password)

            Dim strPart As String = destinationFileName & ".part"
            Dim bCanceled As Boolean = False
            Dim exError As Exception = Nothing
            Dim frm As FrmDownload = Nothing
            Dim actReceive As Action =
                Sub()
                    Try
                        Using res = req.GetResponse(), stmIn = res.GetResponseStream(), stmOut = File.Create(strPart)
                            Dim bytBuf(8191) As Byte
                            Dim lngDone As Long = 0
                            Dim nRead As Integer = stmIn.Read(bytBuf, 0, bytBuf.Length)
                            Do While nRead > 0
                                stmOut.Write(bytBuf, 0, nRead)
                                lngDone += nRead
                                If frm IsNot Nothing AndAlso res.ContentLength > 0 Then frm.ShowProgress(CInt(lngDone * 100 \ res.ContentLength))
                                nRead = stmIn.Read(bytBuf, 0, bytBuf.Length)
                            Loop
                        End Using
                    Catch ex As Exception
                        exError = ex
                    End Try
                End Sub

            If showUI Then
                frm = New FrmDownload(Path.GetFileName(destinationFileName), actReceive,
                                      Sub()
                                          bCanceled = True
                                          req.Abort()
                                      End Sub)
                Using frm
                    frm.ShowDialog()
                End Using
            Else
                actReceive()
            End If

            If bCanceled OrElse exError IsNot Nothing Then
                File.Delete(strPart)
                If Not bCanceled Then Throw exError
                If onUserCancel = UICancelOption.ThrowException Then Throw New OperationCanceledException()
                Return
            End If
            File.Delete(destinationFileName)
            File.Move(strPart, destinationFileName)
        End Sub
    End Class

    ''' <summary>
    ''' ダウンロードの進捗ウィンドウ。表示されると別スレッドで受信し、終わると自分で閉じる。
    ''' </summary>
    Friend Class FrmDownload
        Inherits Form

        Private ReadOnly m_prgBar As New ProgressBar With {.Location = New Point(12, 36), .Size = New Size(336, 20)}
        Private ReadOnly m_actWork As Action

        ''' <param name="strFileName">表示するファイル名</param>
        ''' <param name="actWork">受信処理（別スレッドで実行）</param>
        ''' <param name="actCancel">キャンセルボタンの処理</param>
        Public Sub New(strFileName As String, actWork As Action, actCancel As Action)
            Text = "ダウンロード"
            FormBorderStyle = FormBorderStyle.FixedDialog
            ControlBox = False
            StartPosition = FormStartPosition.CenterScreen
            ClientSize = New Size(360, 100)
            Dim btnCancel As New Button With {.Text = "キャンセル", .Location = New Point(268, 66), .Size = New Size(80, 24)}
            AddHandler btnCancel.Click, Sub() actCancel()
            Controls.Add(New Label With {.Text = strFileName, .Location = New Point(12, 12), .AutoSize = True})
            Controls.Add(m_prgBar)
            Controls.Add(btnCancel)
            m_actWork = actWork
        End Sub

        Protected Overrides Sub OnShown(e As EventArgs)
            MyBase.OnShown(e)
            Dim thd As New Thread(Sub()
                                      m_actWork()
                                      BeginInvoke(New MethodInvoker(AddressOf Close))
                                  End Sub) With {.IsBackground = True}
            thd.Start()
        End Sub

        ''' <summary>進捗（0～100）を表示します（どのスレッドからでも呼べる）。</summary>
        Public Sub ShowProgress(nPercent As Integer)
            BeginInvoke(New MethodInvoker(Sub() m_prgBar.Value = nPercent))
        End Sub
    End Class

End Namespace
