Imports Xunit
Imports PharmaAppS
Imports PharmaLibClient
Imports PharmaLibClient.ClientDefines
Imports PharmaLibGlobal

''' <summary>002 マスタ：メニューから一覧(FS9010/FS9040/FS9050)を開き、ダイアログ(DS9011/DS9041/DS9051)でスタンドインに保存する</summary>
Public Class MasterTests
    Implements IClassFixture(Of StandInServer), IDisposable

    Private ReadOnly m_srv As StandInServer

    Public Sub New(srv As StandInServer)
        m_srv = srv
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' No answerer is kept for the whole test; each OpenDialog creates and disposes its own.
        If c_frmParent IsNot Nothing Then c_frmParent.Dispose()
    End Sub

    ''' <summary>FrmParent にメニューを置き、そのボタンで開いた一覧画面を返す</summary>
    Private Function OpenFromMenu(Of T As Form)(strMenu As String) As T
        LogInAndShowParent(m_srv)
        Dim frmMenu As New FS0020
        c_frmParent.SetForm(frmMenu, New FrmParent.ClsFormSetting(True))
        ' Processes pending messages so the menu buttons exist before they are searched.
        Application.DoEvents()
        ' Single requires exactly one button whose caption equals the menu text.
        frmMenu.flpMenu.Controls.OfType(Of Button)().Single(Function(b) b.Text = strMenu).PerformClick()
        ' CType throws if the active form is not the expected list screen.
        Return CType(c_frmParent.GetActiveForm(), T)
    End Function

    ''' <summary>btn で開いたダイアログに actDialog を行い、続くメッセージには enmAnswers（既定は Yes（確認）、OK）の順に答える。開いたダイアログの本文を返す</summary>
    Private Shared Function OpenDialog(Of T As Form)(btn As Button, actDialog As Action(Of T), ParamArray enmAnswers As DialogResult()) As List(Of String)
        ' タイマーの Tick の中では次のタイマーが動かないので、操作はダイアログのメッセージループで行う
        Dim lstActions As New List(Of Action(Of Form)) From {Sub(f) f.BeginInvoke(New MethodInvoker(Sub() actDialog(CType(f, T))))}
        ' Dialog 1 is the edit dialog and gets actDialog posted through BeginInvoke, so Tick
        ' returns at once. By default, dialog 2 (the confirmation) gets Yes and dialog 3 and later
        ' get OK.
        For Each enmAnswer In If(enmAnswers.Length = 0, {DialogResult.Yes, DialogResult.OK}, enmAnswers)
            lstActions.Add(Sub(f) DialogAnswerer.PressButton(f, enmAnswer))
        Next
        ' Texts' first entry is the edit dialog's title; later entries are message bodies.
        Using ans As New DialogAnswerer(lstActions.ToArray())
            btn.PerformClick()
            ' The list is returned as it stands when the timer is stopped by leaving Using.
            Return ans.Texts
        End Using
    End Function

    ''' <summary>保存を押し、ダイアログが閉じるまで待つ</summary>
    Private Shared Sub SaveAndWait(dlg As Form)
        ' Searches all nested controls; index 0 throws if no save button exists.
        CType(dlg.Controls.Find("btnSave", True)(0), Button).PerformClick()
        WaitUntil(Function() Not dlg.Visible)
        ' If saving was refused and the dialog stayed open, it is closed so the caller's
        ' ShowDialog returns.
        If dlg.Visible Then dlg.Close()
    End Sub

    Private Shared Function Rows(Of T)(dgv As DataGridView) As List(Of T)
        ' Unlike the list read in FS1400Tests, this reads each row's bound item in display order.
        Return dgv.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CType(r.DataBoundItem, T)).ToList()
    End Function

    <Fact>
    Public Sub FS9010_NewResidentGetsNextCode_EditKeepsRoom_EmptyNameSavesNothing()
        Dim frm = OpenFromMenu(Of FS9010)("利用者台帳")
        Dim Residents = Function() Rows(Of StuRiyousyaDaichoInfoData)(frm.dgvIchiran)
        ' The next code is the largest numeric code plus one, padded to four digits: 0014 gives
        ' "0015".
        Dim strNext = (Residents().Max(Function(r) CInt(r.RiyouCD)) + 1).ToString("0000")

        OpenDialog(Of DS9011)(frm.btnNew, Sub(d)
                                              ' Waits until the dialog has filled in its code
                                              ' before typing.
                                              WaitUntil(Function() d.tbxCode.Text <> "")
                                              d.gccTbxFamilyName.Text = "試験" : d.gccTbxFirstName.Text = "太郎"
                                              d.gccTbxFamilyKana.Text = "シケン" : d.gccTbxFirstKana.Text = "タロウ"
                                              SaveAndWait(d)
                                          End Sub)
        ' FindIndex gives -1 if nothing was saved, which makes the indexing below throw.
        Dim nRow = Residents().FindIndex(Function(r) r.RiyouCD = strNext)
        Assert.Equal("試験", Residents()(nRow).RiyouMyj)

        ' Selecting the new row makes Edit open that resident.
        frm.dgvIchiran.CurrentCell = frm.dgvIchiran.Rows(nRow).Cells(0)
        OpenDialog(Of DS9011)(frm.btnEdit, Sub(d)
                                               WaitUntil(Function() d.tbxCode.Text <> "")
                                               ' The room is chosen by its code through
                                               ' SelectedValue.
                                               d.cmbRoom.SelectedValue = "105"
                                               SaveAndWait(d)
                                           End Sub)
        Assert.Equal("105", Residents()(nRow).RoomCD)

        ' 氏名が空：メッセージが出て、保存しない
        Dim nCount = Residents().Count
        ' Save with empty names raises a message, which is answered Yes; Close then discards the
        ' dialog.
        Dim lstTexts = OpenDialog(Of DS9011)(frm.btnNew, Sub(d)
                                                             WaitUntil(Function() d.tbxCode.Text <> "")
                                                             d.btnSave.PerformClick() : d.Close()
                                                         End Sub)
        ' Entry 1 is that message, since entry 0 is the dialog title.
        Assert.Contains("氏名（姓）", lstTexts(1))
        ' An unchanged row count shows nothing was saved.
        Assert.Equal(nCount, Residents().Count)
    End Sub

    <Fact>
    Public Sub DS9011_EraBirthDateTypedWithoutLiterals_IsSavedAsYyyyMMdd_AndReopens()
        Dim frm = OpenFromMenu(Of FS9010)("利用者台帳")
        Dim Residents = Function() Rows(Of StuRiyousyaDaichoInfoData)(frm.dgvIchiran)
        Dim nRow = Residents().FindIndex(Function(r) r.RiyouCD = "0003")   ' 1935/11/20 生まれ
        frm.dgvIchiran.CurrentCell = frm.dgvIchiran.Rows(nRow).Cells(0)

        ' 利用者と同じく、年号の略字と数字だけを打って欄を離れる
        OpenDialog(Of DS9011)(frm.btnEdit, Sub(d)
                                               ' The focus moves make the date control parse the
                                               ' typed text when it loses focus.
                                               WaitUntil(Function() d.tbxCode.Text <> "")
                                               d.gccDteBirthDay.Focus()
                                               d.gccDteBirthDay.Text = "S150105"
                                               d.gccTbxBiko.Focus()
                                               ' 日付として受け付けられなければ欄に留まるので、空に戻して閉じる（保存しない）
                                               If d.gccDteBirthDay.Focused Then d.gccDteBirthDay.Text = "" : d.Close() Else SaveAndWait(d)
                                           End Sub)
        ' The parsed date is stored as yyyyMMdd.
        Assert.Equal("19400105", Residents()(nRow).BirthDate)

        Dim dteReopened As Date? = Nothing
        frm.dgvIchiran.CurrentCell = frm.dgvIchiran.Rows(nRow).Cells(0)
        OpenDialog(Of DS9011)(frm.btnEdit, Sub(d)
                                               WaitUntil(Function() d.tbxCode.Text <> "")
                                               ' Reopening shows the stored value read back into
                                               ' the date control.
                                               dteReopened = d.gccDteBirthDay.Value
                                               d.Close()
                                           End Sub)
        Assert.Equal(New Date?(New Date(1940, 1, 5)), dteReopened)
    End Sub

    <Fact>
    Public Sub FS9040_UnchangedEditClosesAtOnce_MaxBelowMinIsRefused_ValidChangeIsSaved()
        Dim frm = OpenFromMenu(Of FS9040)("バイタル測定項目")
        Dim Items = Function() Rows(Of StuVitaiJiyuKmk)(frm.dgvIchiran)
        Dim nRow = Items().FindIndex(Function(v) v.Key = "T01")   ' 体温 34～42
        frm.dgvIchiran.CurrentCell = frm.dgvIchiran.Rows(nRow).Cells(0)
        ' 何も変えずに閉じる：破棄の確認を出さずに閉じる（開いたダイアログの題だけ）
        Assert.Single(OpenDialog(Of DS9041)(frm.btnEdit, Sub(d) d.btnBack.PerformClick()))

        ' The answers map to the dialogs that follow: the refusal message gets OK, the save
        ' confirmation gets Yes, and the completion gets OK. A maximum of 30 is refused and 43 is
        ' then saved.
        Dim lstTexts = OpenDialog(Of DS9041)(frm.btnEdit, Sub(d)
                                                              d.gccNumMaxVal.Value = 30D
                                                              d.btnSave.PerformClick()
                                                              d.gccNumMaxVal.Value = 43D
                                                              SaveAndWait(d)
                                                          End Sub, DialogResult.OK, DialogResult.Yes, DialogResult.OK)
        ' Entry 1 is the refusal message caused by the maximum of 30.
        Assert.StartsWith("最大値は最小値より大きい", lstTexts(1))
        Assert.Equal(43.0F, Items()(nRow).MaxVal)
    End Sub

    <Fact>
    Public Sub FS9050_PharmacyFoundByPartOfName_LinksTwoResidents_IsListed()
        Dim frm = OpenFromMenu(Of FS9050)("関連薬局")
        Dim nFoundByStar As Integer = -1
        OpenDialog(Of DS9051)(frm.btnNew, Sub(d)
                                              ' Focus is set before and moved after the text so
                                              ' LostFocus records the search condition.
                                              d.gccTbxSrcIryouKName.Focus()   ' 薬局名は LostFocus で検索条件になる
                                              d.gccTbxSrcIryouKName.Text = "ひかり"
                                              d.btnSearch.Focus()
                                              d.btnSearch.PerformClick()
                                              ' Waits for search results before selecting the
                                              ' first pharmacy.
                                              WaitUntil(Function() d.lstYakkyoku.Items.Count > 0)
                                              d.lstYakkyoku.SelectedIndex = 0
                                              d.btnSentaku.PerformClick()
                                              d.TabControl1.SelectedIndex = 1   ' 利用者のタブ
                                              For i = 0 To 1
                                                  ' Ticks the first two residents through the Checked
                                                  ' column of their underlying rows.
                                                  CType(d.dgvAllRiyousya.Rows(i).DataBoundItem, DataRowView).Row("Checked") = True
                                              Next
                                              d.btnAddSel.PerformClick()
                                              ' 名前に * を打って検索しても閉じず、当てはまる利用者なしになる
                                              d.gccTbxSrcName.Text = "木*"
                                              ' Searching with the star must leave the dialog open
                                              ' and the grid empty; the count is kept for the
                                              ' assert below.
                                              d.btnSearchRiyo.PerformClick()
                                              nFoundByStar = d.dgvAllRiyousya.Rows.Count
                                              SaveAndWait(d)
                                          End Sub)
        ' Single requires exactly one listed pharmacy whose name contains the searched text.
        Dim stuYakkyoku = Rows(Of StuYakkyokuInfData)(frm.dgvIchiran).Single(Function(y) y.IryouKNm.Contains("ひかり"))
        ' Queries the API directly for residents linked to the saved pharmacy today, checking what
        ' was stored rather than what the screen shows.
        Dim lstLinked = ClsWebApiOfT(Of StuRiyousyaIchiranData).GetLstData(ClientModules.CreateApiUrl(
            "AC9050/GetYakkyokuRiyousyaIchiran?Tdate={0}&SCode={1}&ICode={2}", Date.Now.ToString("yyyyMMdd"), c_strKikanCode, stuYakkyoku.IryouKCD))
        Assert.Equal(0, nFoundByStar)
        ' Both residents ticked in the dialog are linked.
        Assert.Equal(2, lstLinked.Count)
    End Sub

End Class
