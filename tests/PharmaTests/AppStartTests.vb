Imports Xunit
Imports PharmaAppS
Imports PharmaLibClient

''' <summary>
''' 002 の起動・ログイン・メインウィンドウのメニュー（FS0010、FrmParent、FS0020）。
''' 起動時処理（MyApplication.InitApplication）のあと、API の URL をテスト用に起動したスタンドインに向ける。
''' </summary>
Public Class AppStartTests
    Implements IClassFixture(Of StandInServer), IDisposable

    ' スタンドインの初期データ（stubs/WebApiServer/seed.json）の施設アカウントと担当者
    Const AuId As String = "demo"
    Const OpeId As String = "0001"
    Const OpePass As String = "demo1234"

    Private ReadOnly m_lstLogin As New List(Of FS0010)

    ''' <summary>
    ''' xUnit creates a new instance for each test, so this runs before every test. InitApplication
    ''' must succeed first, and only then is the API base URL pointed at the fixture's server.
    ''' c_frmParent is cleared because the refusal tests assert that it stays Nothing after a failed
    ''' login.
    ''' </summary>
    Public Sub New(srv As StandInServer)
        Assert.True(PharmaAppS.My.MyApplication.InitApplication())
        ClientDefines.c_strApiBaseUrl = srv.BaseUrl
        ClientDefines.c_frmParent = Nothing
    End Sub

    ''' <summary>起動と同じくログイン画面を表示する</summary>
    Private Function StartLogin() As FS0010
        Dim frm As New FS0010
        m_lstLogin.Add(frm)
        frm.Show()
        ' DoEvents lets the new form handle its pending window messages, such as Shown and layout,
        ' before the test reads or clicks its controls.
        Application.DoEvents()
        Return frm
    End Function

    ''' <summary>入力して OK を押す</summary>
    Private Shared Sub Login(frm As FS0010, strAuId As String, strOpeId As String, strOpePass As String, Optional bSave As Boolean = False)
        frm.tbxAuId.Text = strAuId
        frm.tbxOpeId.Text = strOpeId
        frm.tbxOpePass.Text = strOpePass
        frm.chkAcountIDSave.Checked = bSave
        ' PerformClick runs the OK button's Click handler synchronously. The following DoEvents
        ' then drains the window messages that handler queued, before the caller asserts.
        frm.btnCommit.PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Only one level below the menu bar is searched: the DropDownItems of each top-level item,
    ''' matched by Name. Single throws if the name is missing or appears twice, so a renamed or
    ''' duplicated menu item fails the test here. c_frmParent must already be set, which means a
    ''' login has happened.
    ''' </summary>
    Private Shared Function MenuItem(strName As String) As ToolStripMenuItem
        Return ClientDefines.c_frmParent.mspMenuStrip.Items.OfType(Of ToolStripMenuItem)().
            SelectMany(Function(m) m.DropDownItems.OfType(Of ToolStripMenuItem)()).Single(Function(m) m.Name = strName)
    End Function

    <Fact>
    Public Sub Login_WithGoodValues_ShowsMainWindowWithMenuForm()
        Dim frm = StartLogin()
        Login(frm, AuId, OpeId, OpePass)

        ' After a good login the login form is expected to hide rather than close, so the later
        ' tests can log in again on the same instance. The stack should then hold only the menu
        ' form FS0020.
        Assert.False(frm.Visible)
        Assert.True(ClientDefines.c_frmParent.Visible)
        Assert.Equal("FS0020", ClientDefines.c_frmParent.GetFormStack())
        Assert.IsType(Of FS0020)(ClientDefines.c_frmParent.GetActiveForm())
        Assert.Equal("介護 花子", ClientDefines.c_stuOperator.strOPName)
        Assert.Equal(OpeId, ClientDefines.c_stuOperator.strOPCD)
        Assert.Equal("S0001", ClientDefines.c_strKikanCode)
    End Sub

    <Fact>
    Public Sub Login_WithAnEmptyField_ShowsItsMessageAndDoesNotLogIn()
        Dim frm = StartLogin()
        Using dlg As New DialogAnswerer(DialogResult.OK)
            Login(frm, AuId, OpeId, "")
            Assert.Equal({"パスワードが入力されていません。"}, dlg.Texts)
        End Using
        ' A refused login must not create the main window; the constructor's reset makes this
        ' Nothing check meaningful.
        Assert.Null(ClientDefines.c_frmParent)
        Assert.True(frm.Visible)
    End Sub

    <Fact>
    Public Sub Login_WithWrongPassword_IsRefused()
        Dim frm = StartLogin()
        Using dlg As New DialogAnswerer(DialogResult.OK)
            Login(frm, AuId, OpeId, "wrong")
            Assert.Equal({"担当者コード、パスワードまたは施設アカウントＩＤが正しくありません。"}, dlg.Texts)
        End Using
        Assert.Null(ClientDefines.c_frmParent)
        Assert.True(frm.Visible)
    End Sub

    <Fact>
    Public Sub RememberAccount_FillsItInOnTheNextStartOnlyWhenChecked()
        ' The first login uses a throwaway form. The next StartLogin builds a new instance, so the
        ' account ID it shows can only come from the saved setting.
        Login(StartLogin(), AuId, OpeId, OpePass, bSave:=True)
        Dim frmNext = StartLogin()
        Assert.Equal(AuId, frmNext.tbxAuId.Text)
        Assert.True(frmNext.chkAcountIDSave.Checked)

        ' Logging in again with the box unchecked is expected to clear the saved account, so the
        ' third form starts empty.
        Login(frmNext, AuId, OpeId, OpePass, bSave:=False)
        Assert.Equal("", StartLogin().tbxAuId.Text)
    End Sub

    <Fact>
    Public Sub LogOut_AfterConfirming_ReturnsToTheLoginForm()
        Dim frm = StartLogin()
        Login(frm, AuId, OpeId, OpePass)
        Dim frmParent = ClientDefines.c_frmParent

        ' 「いいえ」ならそのまま、「はい」ならログイン画面へ
        Using dlg As New DialogAnswerer(DialogResult.No, DialogResult.Yes)
            MenuItem("tsiMenuItemLogOut").PerformClick()
            Assert.True(frmParent.Visible)
            MenuItem("tsiMenuItemLogOut").PerformClick()
            Assert.Equal({"ログアウトしますか？", "ログアウトしますか？"}, dlg.Texts)
        End Using
        Assert.False(frmParent.Visible)
        Assert.True(frm.Visible)
        ' The parent is hidden, not disposed, and its form stack is emptied. The second half below
        ' reuses the same login form and parent.
        Assert.Equal("", frmParent.GetFormStack())

        ' ウィンドウを閉じる操作も確認のうえログイン画面へ
        Login(frm, AuId, OpeId, OpePass)
        Using dlg As New DialogAnswerer(DialogResult.Yes)
            ' Closing the window goes through the same confirmation. The parent is expected to
            ' hide rather than be destroyed, since its Visible is read afterwards.
            ClientDefines.c_frmParent.Close()
            Assert.Equal({"ログアウトしますか？"}, dlg.Texts)
        End Using
        Assert.False(ClientDefines.c_frmParent.Visible)
        Assert.True(frm.Visible)
    End Sub

    <Fact>
    Public Sub Settings_KeepsTheValueOnOkAndNotOnCancel()
        Login(StartLogin(), AuId, OpeId, OpePass)
        Dim lstSeen As New List(Of Boolean)
        ' Each handler is given the shown dialog as a Form, so this lambda casts it to DlgConfig
        ' to reach the checkbox.
        Dim chk = Function(frm As Form) DirectCast(frm, DlgConfig).chkCsvExport_IncludeShisetsuCd
        ' The handlers answer the three openings in order. The first checks the box and presses
        ' OK. The second records the value it finds (True, saved by the OK), unchecks the box and
        ' cancels. The third records again and expects True, because the cancel must not have
        ' saved the change. The result is {True, True} in lstSeen, and the setting stays True.
        Using dlg As New DialogAnswerer(
                Sub(frm)
                    chk(frm).Checked = True
                    DialogAnswerer.PressButton(frm, DialogResult.OK)
                End Sub,
                Sub(frm)
                    lstSeen.Add(chk(frm).Checked)
                    chk(frm).Checked = False
                    DialogAnswerer.PressButton(frm, DialogResult.Cancel)
                End Sub,
                Sub(frm)
                    lstSeen.Add(chk(frm).Checked)
                    DialogAnswerer.PressButton(frm, DialogResult.Cancel)
                End Sub)
            For i = 1 To 3
                ClientDefines.c_frmParent.tsiMenuItemConfig.PerformClick()
            Next
        End Using
        Assert.Equal({True, True}, lstSeen)
        Assert.True(PharmaAppS.My.Settings.bCsvExport_IncludeShisetsuCd)
    End Sub

    ''' <summary>ログイン画面と親フォームを、終了処理（ExitApplication）を通さずに片付ける</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' ToList copies OpenForms first, because disposing a form removes it from that collection
        ' while it is being enumerated.
        For Each frmParent In Application.OpenForms.OfType(Of FrmParent)().ToList()
            frmParent.Dispose()
        Next
        For Each frm In m_lstLogin
            frm.Dispose()
        Next
        ' Reset so that a disposed parent does not carry over into the next test.
        ClientDefines.c_frmParent = Nothing
    End Sub
End Class
