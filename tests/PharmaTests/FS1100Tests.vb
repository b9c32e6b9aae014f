Imports Xunit
Imports PharmaAppS
Imports PharmaLibClient
Imports PharmaLibClient.ClientDefines
Imports PharmaLibGlobal

''' <summary>002 FS1100：メニュー FS0020 のボタンから開いた服薬時点一覧（スタンドインの種データ：2026年12月、15日より前は服用済み）</summary>
Public Class FS1100Tests
    Implements IClassFixture(Of StandInServer), IDisposable

    ''' <summary>
    ''' Under IClassFixture, one server instance is shared by every test in the class, so data a
    ''' test saves is visible to later tests.
    ''' </summary>
    Private ReadOnly m_srv As StandInServer
    ''' <summary>
    ''' A new answerer is made for each test instance. It answers any modal dialog with OK, so a
    ''' stray error message cannot block a test, and Texts records it for the Assert.Empty checks.
    ''' </summary>
    Private ReadOnly m_dlg As New DialogAnswerer(DialogResult.OK)

    Public Sub New(srv As StandInServer)
        m_srv = srv
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        m_dlg.Dispose()
        ' The parent form is a shared global; disposing it ends the screens this test opened, and
        ' the Nothing check covers a test that never created it.
        If c_frmParent IsNot Nothing Then c_frmParent.Dispose()
    End Sub

    ''' <summary>ログインしてメニューのボタンで FS1100 を開き、前日から次の日の矢印で dteTaisyo の一覧にする</summary>
    Private Function OpenFS1100(dteTaisyo As Date) As FS1100
        LogInAndShowParent(m_srv)
        c_frmParent.SetForm(New FS0020, New FrmParent.ClsFormSetting(False))
        ' btn1 on the menu is expected to replace the active form with FS1100, which the next line
        ' asserts.
        Find(Of Button)(c_frmParent.GetActiveForm(), "btn1").PerformClick()
        Dim frm = Assert.IsType(Of FS1100)(c_frmParent.GetActiveForm())
        Assert.Equal(DockStyle.Fill, frm.Dock)
        ' The date is set one day early and then advanced with the arrow, so loading runs through
        ' the same button a user presses; for example, a target of the 14th is set to the 13th and
        ' the click reaches the 14th.
        Find(Of UscDateChanger)(frm, "uscDateChanger1").CurrentDate = dteTaisyo.AddDays(-1)
        Find(Of Button)(frm, "btnNextDate").PerformClick()
        ' Processes pending messages so the grid is filled before the caller reads it.
        Application.DoEvents()
        Return frm
    End Function


    Private Shared Function Grid(frm As FS1100) As DataGridView
        Return Find(Of DataGridView)(frm, "dgvIchiran")
    End Function

    ''' <summary>表示中の行の列の値（列は DataPropertyName で指定）</summary>
    Private Shared Function Cells(frm As FS1100, strProp As String) As List(Of String)
        Dim dgv = Grid(frm)
        ' Single throws unless exactly one column is bound to the property, so a misspelt property
        ' name fails here instead of yielding empty values.
        Dim col = dgv.Columns.Cast(Of DataGridViewColumn).Single(Function(c) c.DataPropertyName = strProp)
        Return dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(col.Index).Value)).ToList()
    End Function

    <Fact>
    Public Sub List_ShowsEachResidentsMarksForTheDate()
        ' 青木(0001)は朝食後・夕食後、加藤(0003)は朝食前・寝る前。14日は服用済み、16日は未服用
        Dim frm = OpenFS1100(New Date(2026, 12, 14))
        ' The first page holds twelve rows; the pager test below finds the 13th resident on the
        ' next page.
        Assert.Equal(12, Grid(frm).Rows.Count)
        ' Rows 0 and 2 are the two residents named in the comment above, in registration order.
        Assert.Equal({"●", "●", "", "●"}, {Cells(frm, "DispFJiten朝食_後")(0), Cells(frm, "DispFJiten夕食_後")(0), Cells(frm, "DispFJiten昼食_後")(0), Cells(frm, "DispFJiten寝る前")(2)})
        ' 次の日の矢印で次の日（16日）を読み込む
        Find(Of Button)(frm, "btnNextDate").PerformClick()
        ' Two clicks from the 14th reach the 16th (14→15→16), which the next line checks.
        Find(Of Button)(frm, "btnNextDate").PerformClick()
        Assert.Equal(New Date(2026, 12, 16), Find(Of UscDateChanger)(frm, "uscDateChanger1").CurrentDate)
        Assert.Equal({"〇", "〇"}, {Cells(frm, "DispFJiten朝食_後")(0), Cells(frm, "DispFJiten寝る前")(2)})
        Assert.Empty(m_dlg.Texts)   ' エラーのメッセージが出ていない
    End Sub

    <Fact>
    Public Sub SortKanaAndPager_ChangeTheRowsShown()
        Dim frm = OpenFS1100(New Date(2026, 12, 14))
        ' ページャーの次のページに13人目（登録順）
        Find(Of Button)(frm, "btnNext").PerformClick()
        ' The second page holds only the 13th and 14th residents.
        Assert.Equal({"0013", "0014"}, Cells(frm, "RiyouCD"))
        ' 居室名順（同じ居室はカナ順：107号室はモリ、ワタナベ）、1ページ目から
        Dim cmb = Find(Of ComboBox)(frm, "cmbSort")
        cmb.SelectedIndex = cmb.FindStringExact("居室名")
        ' Setting SelectedIndex in code does not raise SelectionChangeCommitted, so the protected
        ' On method is invoked by reflection to reproduce a user's choice.
        GetType(ComboBox).GetMethod("OnSelectionChangeCommitted", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(cmb, {EventArgs.Empty})
        Dim lstRoom = Cells(frm, "RoomNm")
        Assert.Equal(12, lstRoom.Count)
        ' Comparing the list with an ordinal-sorted copy of itself proves the rows are already in
        ' room order.
        Assert.Equal(lstRoom.OrderBy(Function(s) s, StringComparer.Ordinal), lstRoom)
        Find(Of Button)(frm, "btnNext").PerformClick()
        ' Within the shared room the kana order puts 0014 before 0013.
        Assert.Equal({"0014", "0013"}, Cells(frm, "RiyouCD"))
        ' カナ「カ」行：加藤・木村だけ（1ページ目に戻る）
        Find(Of RadioButton)(frm, "rdoKanaKa").Checked = True
        ' Checking the radio button filters to this kana row and returns to the first page.
        Assert.Equal({"0003", "0004"}, Cells(frm, "RiyouCD"))
        Assert.Empty(m_dlg.Texts)
    End Sub

    <Fact>
    Public Sub ViewButton_ShowsTheRowsMemoInItsBalloon()
        Dim frm = OpenFS1100(New Date(2026, 12, 15))
        Dim nCol = Grid(frm).Columns("dgc対応メモ").Index
        ' Invokes the protected OnCellContentClick for row 0 of the memo column, as a click on
        ' that cell's button would.
        GetType(DataGridView).GetMethod("OnCellContentClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Grid(frm), {New DataGridViewCellEventArgs(nCol, 0)})
        Application.DoEvents()
        ' Mono の ToolTip は表示中の吹き出しを内部のウィンドウに持つ
        Dim wnd = CType(GetType(ToolTip).GetField("tooltip_window", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(frm.ttpLongPopDelay), Control)
        ' The balloon window read from the tooltip's private field must be showing.
        Assert.True(wnd.Visible)
        Assert.Equal(CType(Grid(frm).Rows(0).DataBoundItem, ClsRiyousyaFukuyaku).Comment, wnd.Text)
        ' A non-empty check keeps the equality above from passing on two empty strings.
        Assert.NotEqual("", wnd.Text)
        Assert.Empty(m_dlg.Texts)
    End Sub

    <Fact>
    Public Sub InputAndContactList_OpenTheSelectedResidentsScreens()
        Dim frm = OpenFS1100(New Date(2026, 12, 14))
        ' Selecting row 1 picks the resident whose code the asserts below expect (0002).
        Grid(frm).CurrentCell = Grid(frm).Rows(1).Cells(2)
        frm.btnFukuyakuInput.PerformClick()
        Dim frmInput = WaitLoaded(c_frmParent.GetActiveForm())
        Assert.Equal("FS1200", frmInput.Name)
        ' The new screen's private fields must hold the selected resident and the list's date in
        ' yyyyMMdd form.
        Assert.Equal({"0002", "20261214"}, {Field(frmInput, "m_strRiyousyaCD"), Field(frmInput, "m_strTaisyoDate")})
        ' Returning to the list lets the second button be pressed from the same FS1100.
        c_frmParent.BackToPrevious()

        frm.btnContactIchiran.PerformClick()
        Dim frmContact = WaitLoaded(c_frmParent.GetActiveForm())
        Assert.Equal("FS1400", frmContact.Name)
        Assert.Equal({"0002", "20261214"}, {Field(frmContact, "m_strRiyousyaCD"), Field(frmContact, "m_strTaisyoDate")})
        Assert.Empty(m_dlg.Texts)
    End Sub

    Private Shared Function Field(frm As Form, strName As String) As String
        ' GetField returns Nothing for an unknown name, so a misspelt field name fails with a null
        ' reference.
        Return CStr(frm.GetType().GetField(strName, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(frm))
    End Function

    <Fact>
    Public Sub Print_ShowsAReportHoldingTheRows()
        Dim frm = OpenFS1100(New Date(2026, 12, 14))
        ' 開いた帳票ダイアログ（閉じるのは m_dlg）の文書
        Dim strDoc As String = Nothing
        ' The handler reads the viewer's document text when the parent raises DialogSet, before
        ' m_dlg closes the report dialog.
        AddHandler c_frmParent.DialogSet, Sub() strDoc = Find(Of GrapeCity.ActiveReports.Viewer.Win.Viewer)(c_frmParent.GetActiveForm(), "Viewer1").Document.Text
        frm.btnPrint.PerformClick()
        ' Exactly one dialog, the report, opened; any error message would raise the count.
        Assert.Single(m_dlg.Texts)
        ' Splitting on both CRLF and LF accepts either line ending.
        Dim lstLines = strDoc.Split({vbCrLf, vbLf}, StringSplitOptions.None)
        Assert.Contains("12月14日", lstLines(0))
        ' The report holds every resident in residence, not just the twelve rows on the first
        ' page.
        Assert.Equal(15, lstLines.Length)    ' 見出し＋入居中の14人
        Assert.StartsWith("1" & vbTab & "101号室" & vbTab & "青木 一郎" & vbTab, lstLines(1))
        Assert.Contains("渡辺 七郎", lstLines(13))
    End Sub

End Class
