Imports System.Reflection
Imports System.Windows.Forms
Imports PharmaAppS
Imports PharmaLibClient
Imports PharmaLibClient.ClientDefines
Imports PharmaLibGlobal
Imports Xunit

''' <summary>
''' FS1400（連絡事項一覧）：FS1100 と同じく New FS1400(利用者コード, 対象年月日) を親画面に載せ、スタンドインのデータで確かめる。
''' 対象は入居者 0001 の 2026年12月（対象日 12/15）。
''' </summary>
Public Class FS1400Tests
    Implements IClassFixture(Of StandInServer), IDisposable

    Private ReadOnly m_srv As StandInServer

    Public Sub New(srv As StandInServer)
        m_srv = srv
    End Sub

    ''' <summary>
    ''' No class-level answerer is kept here; tests that open dialogs create their own.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If c_frmParent IsNot Nothing Then c_frmParent.Dispose()
    End Sub

    <Fact>
    Public Sub Open_ShowsTheMonthsNotesOfEachTabForTheResident()
        Dim frm = OpenFS1400()
        ' Rows reads the grid's bound list, so order is the list's order: here, newest first.
        Assert.Equal({"夕食後の薬は家族面会後に服用", "体調良好"}, Rows(Of StuContactIchiranItem)(frm, "dgvIchiranContact").Select(Function(r) r.ContactText))
        Assert.Equal({"20261215", "20261205"}, Rows(Of StuCollaboContactIchiranItem)(frm, "dgvIchiranCollabo").Select(Function(r) r.Nengappi))
        Assert.Equal({"20261210001", "20261201001"}, Rows(Of StuYakujoTokkiIchiranItem)(frm, "dgvIchiranTokki").Select(Function(r) r.SyohouCD))
        ' 年月日列は和暦、ヘッダは入居者
        Assert.Equal("令和08年12月15日", Find(Of DataGridView)(frm, "dgvIchiranContact").Rows(0).Cells(1).FormattedValue)
        Assert.Equal("青木 一郎", Find(Of Label)(frm, "lblRiyouNm").Text)
    End Sub

    <Fact>
    Public Sub WeekPeriod_KeepsOnlyTheLastSevenDays()
        Dim frm = OpenFS1400()
        ' The week option keeps only dates within seven days back from the target date.
        Find(Of RadioButton)(frm, "gccRdoPeriodWeek").PerformClick()
        Assert.Equal({"20261215"}, Rows(Of StuCollaboContactIchiranItem)(frm, "dgvIchiranCollabo").Select(Function(r) r.Nengappi))
        Assert.Equal({"20261210"}, Rows(Of StuYakujoTokkiIchiranItem)(frm, "dgvIchiranTokki").Select(Function(r) r.Nengappi))
    End Sub

    <Fact>
    Public Sub PharmacyFilter_KeepsItsRows_AndOffShowsAllAgain()
        ' 入居者 0011 の連絡は薬局 1 軒だけなので、別の薬局からの連絡を 1 件足す（他のテストの 0001 には触れない）
        LogIn(m_srv)
        ClsWebApi.PostArrData(ClientModules.CreateApiUrl("AC1000/PostFukuyakuContact"), {New ClsInFukuyakuContactData With {
            .strSistuCD = "S0001", .strRiyouCD = "0011", .strSyohouCD = "20261201001", .strNengappi = "20261213", .strKSbtCD = "3",
            .strInpKCD = "1341234561", .strGReJikou = "他薬局からの連絡", .strRegisterOPCD = "0001"}})
        Dim frm = OpenFS1400("0011")
        Dim tab = Find(Of TabControl)(frm, "gccTabDgv")
        ' Tab 1 is the collaboration tab.
        tab.SelectedIndex = 1
        Assert.Equal(2, Rows(Of StuCollaboContactIchiranItem)(frm, "dgvIchiranCollabo").Count)
        ' 絞り込みの行は、タブの見える範囲に高さを持って並ぶ（利用者が届く）
        Dim gbx = Find(Of GroupBox)(frm, "gbxFilterCollabo")
        ' The group box rectangle is mapped to screen coordinates and then into the tab page. Its
        ' height must be positive and fit within the page, with the rectangle as the failure
        ' message.
        Dim rct = tab.SelectedTab.RectangleToClient(gbx.RectangleToScreen(gbx.ClientRectangle))
        Assert.True(rct.Height > 0 AndAlso rct.Top >= 0 AndAlso rct.Bottom <= tab.SelectedTab.ClientSize.Height, rct.ToString())

        Dim cmb = Find(Of ComboBox)(frm, "cmbFilterYakkyokuNameCollabo")
        ' OnDropDown is raised before choosing, as opening the list would be.
        Invoke(cmb, "OnDropDown")
        ' Items are key/value pairs; the single key with the given prefix becomes SelectedValue.
        cmb.SelectedValue = cmb.Items.Cast(Of KeyValuePair(Of String, String)).Single(Function(kvp) kvp.Key.StartsWith("さくら")).Key
        Invoke(cmb, "OnSelectionChangeCommitted")
        ' The filter leaves only the posted contact.
        Assert.Equal({"20261213"}, Rows(Of StuCollaboContactIchiranItem)(frm, "dgvIchiranCollabo").Select(Function(r) r.Nengappi))

        Find(Of Button)(frm, "btnFilterOffCollabo").PerformClick()
        ' The off button clears the selection to an empty value, and both rows return.
        Assert.Equal("", cmb.SelectedValue)
        Assert.Equal({"20261213", "20261212"}, Rows(Of StuCollaboContactIchiranItem)(frm, "dgvIchiranCollabo").Select(Function(r) r.Nengappi))
    End Sub

    <Fact>
    Public Sub SortCombo_DecidesTheOrder()
        Dim frm = OpenFS1400()
        Dim cmb = Find(Of ComboBox)(frm, "cmbSortContact")
        ' Each index change is followed by the committed event, because SelectedIndex alone does
        ' not raise it.
        cmb.SelectedIndex = 1   ' 年月日（古い順）
        Invoke(cmb, "OnSelectionChangeCommitted")
        Assert.Equal({"20261210", "20261215"}, Rows(Of StuContactIchiranItem)(frm, "dgvIchiranContact").Select(Function(r) r.Nengappi))
        cmb.SelectedIndex = 0   ' 年月日（新しい順）
        Invoke(cmb, "OnSelectionChangeCommitted")
        Assert.Equal({"20261215", "20261210"}, Rows(Of StuContactIchiranItem)(frm, "dgvIchiranContact").Select(Function(r) r.Nengappi))
    End Sub

    <Fact>
    Public Sub Print_ShowsAReportHoldingTheTabsRows()
        Dim frm = OpenFS1400()
        ' Tab 2 is the special-notes tab; printing uses the selected tab's rows.
        Find(Of TabControl)(frm, "gccTabDgv").SelectedIndex = 2
        Dim lstLines As List(Of String) = Nothing
        Using New DialogAnswerer(Sub(dlg)
                                     ' Finds the one viewer anywhere in the dialog's nested
                                     ' controls and keeps its lines.
                                     lstLines = DialogAnswerer.AllControls(dlg).OfType(Of GrapeCity.ActiveReports.Viewer.Win.Viewer).Single().Document.Lines
                                     dlg.Close()
                                 End Sub)
            Find(Of Button)(frm, "btnPrint").PerformClick()
        End Using
        ' One line per note row on the selected tab.
        Assert.Equal(2, lstLines.Count)
        Assert.Contains("粉砕で調剤しました", lstLines(1))
        Assert.Contains("眠気に注意", lstLines(0))
    End Sub

    ''' <summary>ログインして親画面を作り、FS1100 と同じ形で FS1400 を開いて読み込みを待つ</summary>
    Private Function OpenFS1400(Optional strRiyousyaCD As String = "0001") As Form
        LogInAndShowParent(m_srv)
        ' The target date is fixed so every test sees the same month of seed data.
        Dim frm As New FS1400(strRiyousyaCD, "20261215")
        Dim bLoaded As Boolean = False
        AddHandler frm.Loaded, Sub() bLoaded = True
        c_frmParent.SetForm(frm, New FrmParent.ClsFormSetting(True))
        Assert.True(WaitUntil(Function() bLoaded, 20))
        Return frm
    End Function

    Private Shared Function Rows(Of T)(frm As Form, strGrid As String) As List(Of T)
        ' Returns the grid's DataSource itself; CType throws if a different list type is bound.
        Return CType(Find(Of DataGridView)(frm, strGrid).DataSource, List(Of T))
    End Function

    ''' <summary>利用者の操作で起きるコンボボックスのイベント（DropDown・SelectionChangeCommitted）を起こす</summary>
    Private Shared Sub Invoke(cmb As ComboBox, strMethod As String)
        ' Looks the method up on ComboBox so subclasses still resolve the base protected method.
        GetType(ComboBox).GetMethod(strMethod, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(cmb, {EventArgs.Empty})
    End Sub
End Class
