Imports System.Reflection
Imports Xunit
Imports PharmaAppS
Imports PharmaLibClient
Imports PharmaLibClient.ClientDefines
Imports PharmaLibGlobal

''' <summary>002 DS1201：FS1200 と同じく SetDialog で開いた処方箋入力（スタンドインの種データ、対象日 2026/12/15）</summary>
Public Class DS1201Tests
    Implements IClassFixture(Of StandInServer), IDisposable

    ''' <summary>
    ''' Target date used for most openings and for the server reads in Sheets and in the save test.
    ''' </summary>
    Private Const m_strCstTaisyo As String = "20261215"

    ''' <summary>
    ''' Run opens DS1201 through c_frmParent, which this call must set up; Dispose releases it after
    ''' each test.
    ''' </summary>
    Public Sub New(srv As StandInServer)
        LogInAndShowParent(srv)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        c_frmParent.Dispose()
    End Sub

    ''' <summary>DS1201(利用者, 対象日, 処方コード) を開き、表示されたら act を行って閉じる。メッセージボックスには answers の順に答える（以後は Yes/OK）。
    ''' 戻り値は出たメッセージの本文</summary>
    Private Shared Function Run(strRiyouCD As String, strTaisyo As String, strSyohoCD As String, act As Action(Of DS1201), ParamArray answers As DialogResult()) As List(Of String)
        ' An exception thrown by act inside the Shown handler is captured rather than left to
        ' escape the message loop. The dialog is still closed so SetDialog returns, and the
        ' exception is rethrown once the dialog is disposed.
        Dim exAct As Exception = Nothing
        Dim dlg As New DS1201(strRiyouCD, strTaisyo, strSyohoCD)
        AddHandler dlg.Shown, Sub()
                                  Try
                                      act(dlg)
                                  Catch ex As Exception
                                      exAct = ex
                                  End Try
                                  dlg.Close()
                              End Sub
        ' 最初のモーダルは DS1201 自身（何もしない）
        Dim lstActions As New List(Of Action(Of Form)) From {Sub(f)
                                                             End Sub}
        ' For example, answers Yes, OK gives the actions: nothing, Yes, OK, Yes. These serve the
        ' DS1201 form itself and then up to three message boxes.
        lstActions.AddRange(answers.Concat({DialogResult.Yes}).Select(Function(a) New Action(Of Form)(Sub(f) DialogAnswerer.PressButton(f, a))))
        Using ans As New DialogAnswerer(lstActions.ToArray())
            c_frmParent.SetDialog(c_frmParent, dlg)
            dlg.Dispose()
            If exAct IsNot Nothing Then Throw New Exception(exAct.Message, exAct)
            ' Skip(1) drops the entry recorded for DS1201 itself, leaving only the message texts.
            Return ans.Texts.Skip(1).ToList()
        End Using
    End Function

    Private Shared Sub RaiseOn(ctl As Control, strMethod As String)
        ' The protected On methods of Control are called by reflection. This raises Click or
        ' LostFocus as user input would, without real mouse or focus.
        GetType(Control).GetMethod(strMethod, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(ctl, {EventArgs.Empty})
    End Sub

    ''' <summary>一覧の行を選んでクリックする</summary>
    Private Shared Sub ClickRow(dlg As DS1201, nRow As Integer)
        ' Setting CurrentCell moves the grid to the row, so the raised click acts on that row's
        ' sheet.
        dlg.dgvYakujo.CurrentCell = dlg.dgvYakujo.Rows(nRow).Cells("colNo")
        RaiseOn(dlg.dgvYakujo, "OnClick")
    End Sub

    ''' <summary>一覧の処方コード</summary>
    Private Shared Function Codes(dlg As DS1201) As String()
        Return dlg.dgvYakujo.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("colYakujouNo").Value)).ToArray()
    End Function

    ''' <summary>チェックされている時点</summary>
    Private Shared Function Checked(dlg As DS1201) As String()
        ' Names are sorted ordinally so the expected arrays do not depend on control order. For
        ' example, "chkTeiki夕食_後" sorts before "chkTeiki朝食_後" by code point.
        Return DialogAnswerer.AllControls(dlg).OfType(Of CheckBox).Where(Function(c) c.Checked).Select(Function(c) c.Name).OrderBy(Function(s) s, StringComparer.Ordinal).ToArray()
    End Function

    ''' <summary>サーバーにある利用者の処方箋</summary>
    Private Shared Function Sheets(strRiyouCD As String) As List(Of StuSyohosenInfData)
        ' Reads the sheets from the server directly, bypassing the dialog, to check what a save or
        ' delete actually posted.
        Return ClsWebApiOfT(Of StuSyohosenInfData).GetLstData(ClientModules.CreateApiUrl("AC1000/GetSyohosenInfo?Tdate={0}&SCode={1}&RCode={2}&bSyousai=true", m_strCstTaisyo, c_strKikanCode, strRiyouCD))
    End Function

    <Fact>
    Public Sub Open_ListsTheResidentsSheetsAndShowsTheFirst()
        ' 青木(0001)：20261201001（朝食後・夕食後、28日）と 20261210001（寝る前）。11月の処方箋は終わっている
        Assert.Empty(Run("0001", m_strCstTaisyo, "99999999999",
            Sub(dlg)
                ' The code passed to Run matches none of the listed sheets, yet the first listed
                ' sheet is expected to be shown. The empty result of Run means no message box
                ' appeared.
                Assert.Equal({"20261201001", "20261210001"}, Codes(dlg))
                Assert.Equal({"chkTeiki夕食_後", "chkTeiki朝食_後"}, Checked(dlg))
                Assert.Equal(Of Decimal?)(28D, dlg.gccNumNissu.Value)
                ' The end date is the start plus the days minus one: from the 1st over 28 days, it
                ' ends on the 28th.
                Assert.Equal(Of Date?)(New Date(2026, 12, 28), dlg.GdtFukuEd.Value)
                Assert.Equal("1341234561", dlg.cbxSyohoYak.SelectedValue)
                ' 編集していなければ戻るはそのまま閉じる
                dlg.btnBack.PerformClick()
                Assert.False(dlg.Visible)
            End Sub))
    End Sub

    <Fact>
    Public Sub PickAnotherSheet_ShowsItsTimePoints()
        Assert.Empty(Run("0001", m_strCstTaisyo, "",
            Sub(dlg)
                ' Row 1 is the second listed sheet, the one with only the bedtime time point.
                ClickRow(dlg, 1)
                Assert.Equal({"chkTeiki寝る前"}, Checked(dlg))
                Assert.Equal(Of Decimal?)(14D, dlg.gccNumNissu.Value)
            End Sub))
    End Sub

    <Fact>
    Public Sub New_GivesTheNextFreeCode()
        ' 12/1 には 20261201001 があるので次は 002。入力中は一覧を選べない
        Assert.Empty(Run("0001", "20261201", "",
            Sub(dlg)
                ' The code is the date followed by a three-digit sequence. With 001 already taken
                ' on that day, adding gives 002.
                dlg.btnYakujoAdd.PerformClick()
                Assert.Equal({"20261201001", "20261201002"}, Codes(dlg))
                Assert.False(dlg.dgvYakujo.Enabled)
            End Sub))
    End Sub

    <Fact>
    Public Sub Save_PostsTheSheetAndItsRows_AndOpeningAgainShowsThem()
        ' 加藤(0003) 20261201001（朝食前・寝る前）に朝食後と特記事項を足して保存
        Dim bUpdate As Boolean
        ' Yes answers the save confirmation and OK the completion message.
        Dim lstTexts = Run("0003", m_strCstTaisyo, "20261201001",
            Sub(dlg)
                ClickRow(dlg, 0)
                dlg.chkTeiki朝食_後.Checked = True
                dlg.tbxTokkijiko.Text = "朝食後を追加"
                dlg.btnSave.PerformClick()
                bUpdate = dlg.isUpdate
            End Sub, DialogResult.Yes, DialogResult.OK)
        Assert.Equal({"保存します。よろしいですか？", "保存しました。"}, lstTexts)
        Assert.True(bUpdate)
        Dim lstRecs = ClsWebApiOfT(Of StuFukuyakuInfoData).GetLstData(ClientModules.CreateApiUrl("AC1000/GetFukuyakuInfo?Tdate={0}&SCode={1}&RCode={2}&ShCode={3}", m_strCstTaisyo, c_strKikanCode, "0003", "20261201001"))
        ' Adding time point 12 must create one record per day of the 28-day period.
        Assert.Equal(28, lstRecs.Where(Function(x) x.JitenCD = "12").Count())

        Assert.Empty(Run("0003", m_strCstTaisyo, "20261201001",
            Sub(dlg)
                Assert.Equal({"chkTeiki寝る前", "chkTeiki朝食_前", "chkTeiki朝食_後"}, Checked(dlg))
                Assert.Equal("朝食後を追加", dlg.tbxTokkijiko.Text)
            End Sub))
    End Sub

    <Fact>
    Public Sub Save_EndBeforeStart_GivesItsMessageAndPostsNothing()
        Dim lstTexts = Run("0002", m_strCstTaisyo, "20261201001",
            Sub(dlg)
                ClickRow(dlg, 0)
                ' An end date before the start must fail validation before anything is posted. The
                ' server's end date is read back afterwards to prove it is unchanged.
                dlg.GdtFukuEd.Value = New Date(2026, 11, 30)
                dlg.btnSave.PerformClick()
            End Sub)
        Assert.Equal({"内服薬 服薬終了日は服薬開始日以降の日付を入力してください。"}, lstTexts)
        Assert.Equal("20261228", Sheets("0002").Single().SEdate)
    End Sub

    <Fact>
    Public Sub Delete_RemovesTheSheet()
        Dim bUpdate As Boolean
        Dim lstTexts = Run("0004", m_strCstTaisyo, "",
            Sub(dlg)
                ' Opened with an empty code, the dialog shows the first sheet. Delete, with Yes to
                ' its one confirmation, removes it from both the list and the server.
                dlg.btnYakujoDelete.PerformClick()
                Assert.Empty(Codes(dlg))
                bUpdate = dlg.isUpdate
            End Sub, DialogResult.Yes)
        Assert.Single(lstTexts)
        Assert.True(bUpdate)
        Assert.Empty(Sheets("0004"))
    End Sub

    <Fact>
    Public Sub ChangingTheDays_MovesTheEndDate()
        Dim lstTexts = Run("0005", m_strCstTaisyo, "",
            Sub(dlg)
                ' A typed day count only takes effect on LostFocus, so that event is raised by
                ' hand. Ten days from the 1st gives an end on the 10th and moves the slider to 10.
                dlg.gccNumNissu.Value = 10
                RaiseOn(dlg.gccNumNissu, "OnLostFocus")
                Assert.Equal(Of Date?)(New Date(2026, 12, 10), dlg.GdtFukuEd.Value)
                Assert.Equal(10, dlg.GtbNissu.Value)
                ' スライダーを動かすと日数と終了日が変わる
                dlg.GtbNissu.Value = 7
                Assert.Equal(Of Decimal?)(7D, dlg.gccNumNissu.Value)
                Assert.Equal(Of Date?)(New Date(2026, 12, 7), dlg.GdtFukuEd.Value)
                ' 終了日を動かすと日数が変わる（30日を超えるとスライダーの最大も広がる）
                dlg.GdtFukuEd.Value = New Date(2026, 12, 31)
                Assert.Equal(Of Decimal?)(31D, dlg.gccNumNissu.Value)
                Assert.Equal(31, dlg.GtbNissu.Maximum)
                ' After edits, Back asks before discarding. Run's default Yes answers that prompt,
                ' so the dialog closes.
                dlg.btnBack.PerformClick()
            End Sub)
        ' 編集したので戻るは破棄を確かめる
        Assert.Equal({"編集中の内容は破棄されます。よろしいですか？"}, lstTexts)
    End Sub

End Class
