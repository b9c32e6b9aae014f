' Login form that checks that three inputs are filled in, passes the operator ID, password and
' facility account ID to ClientModules.Login, and on success builds the shared parent window and
' hides itself. Load restores the account ID from My.Settings when the save checkbox was on.
' Commit writes the checkbox state and the current account ID back before validating, so they are
' updated even when validation or login fails. Closing this form or pressing quit ends the
' application, which is why a successful login hides the form rather than closing it. The config
' dialog handler is wired up only once the parent window exists, through its menu item.
Imports System.Windows.Forms
Imports PharmaLibClient
Imports PharmaLibUtility
Imports PharmaLibGlobal
Imports GrapeCity.Win.PlusPak

Public Class FS0010
    ''' <summary>
    ''' 項目未入力チェック
    ''' </summary>
    ''' <returns></returns>
    Private Function CheckPostData() As Boolean
        ' The fields are checked in screen order: operator ID, then password, then account ID.
        ' Only the first empty one is reported, and returning False stops the login. Len gives 0
        ' for both an empty and a Nothing text.
        If Len(tbxOpeId.Text) = 0 Then
            ClientModules.CustomMsgBox(My.Resources.CM_W_InputEmpty, "担当者コード")
            Return False
        ElseIf Len(tbxOpePass.Text) = 0 Then
            ClientModules.CustomMsgBox(My.Resources.CM_W_InputEmpty, "パスワード")
            Return False
        ElseIf Len(tbxAuId.Text) = 0 Then
            ClientModules.CustomMsgBox(My.Resources.CM_W_InputEmpty, "施設アカウントＩＤ")
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' フォームセット
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub CreateFrmParent()
        ' The new parent is kept in the shared ClientDefines.c_frmParent and receives this form;
        ' ShowDlgConfig later relies on that shared field to show its dialog.
        ClientDefines.c_frmParent = New FrmParent(Me)
        ClientDefines.c_frmParent.Icon = My.Resources.SystemIcon

        'FrmParentのApplicationExitイベント時にExitApplicationを行うイベントハンドラを追加する
        AddHandler ClientDefines.c_frmParent.ApplicationExit, Sub() ClientModules.ExitApplication()

        ClientDefines.c_frmParent.Text = ClientDefines.c_strSystemName
        ClientDefines.c_frmParent.Show()

        'フォームセットのオプションを設定
        'データバインドは、初めから使用しない
        Dim clsFormSetting As New FrmParent.ClsFormSetting(False)
        ClientDefines.c_frmParent.SetForm(New FS0020, clsFormSetting)
        ' AddHandler attaches the config handler again on every call, so running this method twice
        ' would open the dialog twice per click.
        AddHandler ClientDefines.c_frmParent.tsiMenuItemConfig.Click, AddressOf ShowDlgConfig

    End Sub

    ''' <summary>
    ''' エラー時例外処理取得
    ''' </summary>
    ''' <param name="ex">例外</param>
    ''' <remarks></remarks>
    Private Sub AddExceptionInfo(ex As Exception)
        'ユーザーによるSQL実行などで行レベルでの編集を行っていた場合には、例外に変更前の情報を
        'ユーザーデバッグ情報として付加するとよい。
        '例外が発生した処理中で既にコンソールに出力できる以降の場合には、付加する必要はない。
    End Sub

    ''' <summary>
    ''' フォームロード時処理。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub FS0010_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Besides the icon, this block sets the process-wide ServicePointManager certificate
            ' callback. It also sizes the form to the screen width divided by 2.5 while keeping
            ' its aspect ratio: for example, a 1920-pixel screen gives a 768-pixel width.
            Me.Icon = My.Resources.SystemIcon
            'SSL証明書の検証処理を設定
            System.Net.ServicePointManager.ServerCertificateValidationCallback = AddressOf ClientFunctions.OnRemoteCertificateValidationCallback

            'フォーム幅を設定
            ControlModule.ResizeFormByWidthKeepRatio(Me, CInt(Int(System.Windows.Forms.Screen.GetBounds(Me).Width / 2.5)))

            lblTitle.Text = ClientDefines.c_strSystemName
            ' 画面右上にバージョン表示（Lable）
            lblProductVer.Text = ClientDefines.c_clsVersions.VersionPharmaProduct

            ' The account ID is restored only when saving was enabled; the checkbox mirrors the
            ' saved flag either way.
            If My.Settings.bSaveAccountId Then
                tbxAuId.Text = My.Settings.strAccountId
            End If
            chkAcountIDSave.Checked = My.Settings.bSaveAccountId
        Catch ex As Exception
            'ユーザーデバッグ情報を追加
            AddExceptionInfo(ex)
            ' Any load failure is reported through OutputException and then ExitApplication is
            ' called.
            ClientModules.OutputException(Me, ex)
            ClientModules.ExitApplication()
        End Try

    End Sub

    ''' <summary>
    ''' 表示後イベント処理 
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub FS0010_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
    End Sub

    ''' <summary>
    ''' フォームクローズ時処理。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub FS0010_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        ' Closing the login window by any means, including the title bar, calls ExitApplication.
        ClientModules.ExitApplication()

    End Sub

    ''' <summary>
    ''' 終了キー押下時処理。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnQuit_Click(sender As Object, e As EventArgs) Handles btnQuit.Click
        ClientModules.ExitApplication()

    End Sub

    ''' <summary>
    ''' OKボタン押下時処理。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Sub btnCommit_Click(sender As Object, e As EventArgs) Handles btnCommit.Click
        Try
            ' Both values are written to My.Settings before validation, so strAccountId is
            ' overwritten even when saving is turned off.
            My.Settings.bSaveAccountId = chkAcountIDSave.Checked
            My.Settings.strAccountId = tbxAuId.Text
            If Not CheckPostData() Then
                Exit Sub
            End If

            Dim strOpeId As String
            Dim strOpePass As String
            Dim strAuId As String

            strOpeId = ConvertFunctions.ConvStr(tbxOpeId.Text, "") 'ユーザーID
            strOpePass = ConvertFunctions.ConvStr(tbxOpePass.Text, "") 'パスワード
            strAuId = ConvertFunctions.ConvStr(tbxAuId.Text, "") 'ログインアカウント
            ' The wait cursor is reset in Finally, so it reverts after success, login failure and
            ' exceptions alike.
            Cursor = Cursors.WaitCursor 'カーソルを待機状態へ

            ' On False nothing else happens here and the form stays open for another attempt.
            If ClientModules.Login(strOpeId, strOpePass, strAuId, GlobalDefines.EnmAppType.mtAuApp) Then
                'ログインが成功したら親フォームを生成
                CreateFrmParent()
                ' The form is hidden, not closed, because the Closed handler would end the
                ' application.
                Me.Hide()
            Else
                'ログインエラー
                Exit Sub
            End If

        Catch ex As Exception
            'ユーザーデバッグ情報を追加
            AddExceptionInfo(ex)
            ClientModules.OutputException(Me, ex)
            ClientModules.ExitApplication()
        Finally
            Cursor = Cursors.Default 'カーソルを元に戻す
        End Try

    End Sub

    ''' <summary>
    ''' クリアボタン押下時処理。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnClr_Click(sender As Object, e As EventArgs) Handles btnClr.Click
        Try

            ' Clearing leaves the save checkbox and My.Settings unchanged.
            tbxAuId.Text = "" '施設アカウント
            tbxOpeId.Text = "" 'ユーザーＩＤ
            tbxOpePass.Text = "" 'パスワード

        Catch ex As Exception
            'ユーザーデバッグ情報を追加
            AddExceptionInfo(ex)
            ClientModules.OutputException(Me, ex)
            ClientModules.ExitApplication()
        End Try

    End Sub

    ''' <summary>
    ''' 設定ダイアログを開く
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ShowDlgConfig(sender As Object, e As EventArgs)
        'コンフィグダイアログの各項目に設定値を反映
        Using dlgConfig As New DlgConfig
            ' The dialog starts from the stored flag, and the flag changes only when the dialog
            ' ends with OK; Using disposes the dialog on both return paths.
            dlgConfig.chkCsvExport_IncludeShisetsuCd.Checked = My.Settings.bCsvExport_IncludeShisetsuCd

            'コンフィグダイアログを表示
            ClientDefines.c_frmParent.SetDialog(Me, dlgConfig)

            'OKボタン以外の動作で閉じられた場合は何もしない
            If dlgConfig.DialogResult <> System.Windows.Forms.DialogResult.OK Then
                Return
            End If

            'チェック状態を設定に保存
            My.Settings.bCsvExport_IncludeShisetsuCd = dlgConfig.chkCsvExport_IncludeShisetsuCd.Checked
            Return
        End Using

    End Sub
End Class
