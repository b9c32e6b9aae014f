Imports Xunit
Imports PharmaLibClient
Imports PharmaLibGlobal

''' <summary>テスト用: 画面のテストが共に使うログイン・待ち合わせ・コントロール探し</summary>
Public Module TestUi

    ''' <summary>スタンドインに種データの担当者（施設 demo、0001）でログインする</summary>
    Public Sub LogIn(srv As StandInServer)
        ClientDefines.c_strApiBaseUrl = srv.BaseUrl
        Assert.True(ClientModules.Login("0001", "demo1234", "demo", GlobalDefines.EnmAppType.mtAuApp))
    End Sub

    ''' <summary>ログインして親画面（FrmParent）を作り、表示する</summary>
    Public Sub LogInAndShowParent(srv As StandInServer)
        LogIn(srv)
        ' c_frmParent is shared global state, so each later call here replaces the parent form
        ' that earlier tests set.
        ClientDefines.c_frmParent = New FrmParent(New Form)
        ClientDefines.c_frmParent.Show()
    End Sub

    ''' <summary>fncDone が真になるまで（最長 nSeconds 秒）メッセージを回す。最後の fncDone を返す</summary>
    Public Function WaitUntil(fncDone As Func(Of Boolean), Optional nSeconds As Integer = 10) As Boolean
        Dim dteLimit = Date.Now.AddSeconds(nSeconds)
        ' Application.DoEvents pumps pending messages so that UI-thread handlers and async
        ' continuations can run while the test thread waits.
        Do Until fncDone() OrElse Date.Now > dteLimit
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        ' fncDone is checked once more after the loop, so a condition that turned true on the last
        ' pass still counts. With nSeconds = 10 and a condition that never holds, this returns
        ' False after about 10 seconds.
        Return fncDone()
    End Function

    ''' <summary>開いた画面の読込（Loaded イベント、非同期の続きを含む）を待つ。Loaded は SetForm の前に frm へ付けておく</summary>
    Public Function WaitLoaded(frm As Form, Optional nSeconds As Integer = 10) As Form
        Dim bLoaded As Boolean
        ' The event is looked up by name, so any form type that exposes Loaded works. If the type
        ' has no such event, GetEvent returns Nothing and this line throws.
        frm.GetType().GetEvent("Loaded").AddEventHandler(frm, New EventHandler(Sub(s, e) bLoaded = True))
        Assert.True(WaitUntil(Function() bLoaded, nSeconds))
        Return frm
    End Function

    Public Function Find(Of T As Control)(ctl As Control, strName As String) As T
        ' The search covers all descendants. Single throws if no control, or more than one
        ' control, of type T has that name.
        Return ctl.Controls.Find(strName, True).OfType(Of T).Single()
    End Function

End Module
