Imports Xunit
Imports PharmaAppS
Imports PharmaLibClient
Imports PharmaLibClient.ClientDefines
Imports PharmaLibGlobal

''' <summary>002 マスタ：メニューから一覧(FS9010/FS9040/FS9050)を開き、ダイアログ(DS9011/DS9041/DS9051)でスタンドインに保存する</summary>
Public Class MasterTests
    Implements IClassFixture(Of StandInServer)

    Public Sub New(srv As StandInServer)
        c_strApiBaseUrl = srv.BaseUrl
        Assert.True(ClientModules.Login("0001", "demo1234", "demo", GlobalDefines.EnmAppType.mtAuApp))
    End Sub

    ''' <summary>FrmParent にメニューを置き、そのボタンで開いた一覧画面を返す</summary>
    Private Shared Function OpenFromMenu(Of T As Form)(strMenu As String) As T
        c_frmParent = New FrmParent(New Form)
        c_frmParent.Show()
        Dim frmMenu As New FS0020
        c_frmParent.SetForm(frmMenu, New FrmParent.ClsFormSetting(True))
        Application.DoEvents()
        frmMenu.flpMenu.Controls.OfType(Of Button)().Single(Function(b) b.Text = strMenu).PerformClick()
        Return CType(c_frmParent.GetActiveForm(), T)
    End Function

    ''' <summary>ダイアログの非同期処理が終わるまでメッセージを回す</summary>
    Private Shared Sub WaitUntil(fncDone As Func(Of Boolean))
        Dim dteLimit = Date.Now.AddSeconds(10)
        Do Until fncDone() OrElse Date.Now > dteLimit
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>btn で開いたダイアログに actDialog を行い、続くメッセージは Yes（確認）、OK の順に答える。開いたダイアログの本文を返す</summary>
    Private Shared Function OpenDialog(Of T As Form)(btn As Button, actDialog As Action(Of T)) As List(Of String)
        ' タイマーの Tick の中では次のタイマーが動かないので、操作はダイアログのメッセージループで行う
        Using ans As New DialogAnswerer(Sub(f) f.BeginInvoke(New MethodInvoker(Sub() actDialog(CType(f, T)))),
                                        Sub(f) DialogAnswerer.PressButton(f, DialogResult.Yes),
                                        Sub(f) DialogAnswerer.PressButton(f, DialogResult.OK))
            btn.PerformClick()
            Return ans.Texts
        End Using
    End Function

    ''' <summary>保存を押し、ダイアログが閉じるまで待つ</summary>
    Private Shared Sub SaveAndWait(dlg As Form)
        CType(dlg.Controls.Find("btnSave", True)(0), Button).PerformClick()
        WaitUntil(Function() Not dlg.Visible)
    End Sub

    Private Shared Function Rows(Of T)(dgv As DataGridView) As List(Of T)
        Return dgv.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CType(r.DataBoundItem, T)).ToList()
    End Function

    <Fact>
    Public Sub FS9010_NewResidentGetsNextCode_EditKeepsRoom_EmptyNameSavesNothing()
        Dim frm = OpenFromMenu(Of FS9010)("利用者台帳")
        Dim Residents = Function() Rows(Of StuRiyousyaDaichoInfoData)(frm.dgvIchiran)
        Dim strNext = (Residents().Max(Function(r) CInt(r.RiyouCD)) + 1).ToString("0000")

        OpenDialog(Of DS9011)(frm.btnNew, Sub(d)
                                              WaitUntil(Function() d.tbxCode.Text <> "")
                                              d.gccTbxFamilyName.Text = "試験" : d.gccTbxFirstName.Text = "太郎"
                                              d.gccTbxFamilyKana.Text = "シケン" : d.gccTbxFirstKana.Text = "タロウ"
                                              SaveAndWait(d)
                                          End Sub)
        Dim nRow = Residents().FindIndex(Function(r) r.RiyouCD = strNext)
        Assert.Equal("試験", Residents()(nRow).RiyouMyj)

        frm.dgvIchiran.CurrentCell = frm.dgvIchiran.Rows(nRow).Cells(0)
        OpenDialog(Of DS9011)(frm.btnEdit, Sub(d)
                                               WaitUntil(Function() d.tbxCode.Text <> "")
                                               d.cmbRoom.SelectedValue = "105"
                                               SaveAndWait(d)
                                           End Sub)
        Assert.Equal("105", Residents()(nRow).RoomCD)

        ' 氏名が空：メッセージが出て、保存しない
        Dim nCount = Residents().Count
        Dim lstTexts = OpenDialog(Of DS9011)(frm.btnNew, Sub(d)
                                                             WaitUntil(Function() d.tbxCode.Text <> "")
                                                             d.btnSave.PerformClick() : d.Close()
                                                         End Sub)
        Assert.Contains("氏名（姓）", lstTexts(1))
        Assert.Equal(nCount, Residents().Count)
    End Sub

End Class
