Imports PharmaLibClient
Imports PharmaLibClient.ClientDefines
Imports PharmaLibClient.ClientModules
Imports PharmaLibGlobal
Imports PharmaLibUtility

Partial Public Class FS1400
    Inherits System.Windows.Forms.Form

#Region "列挙体"
    ''' <summary>並べ替え項目（3タブ共通）</summary>
    Private Enum EnmSortKey
        年月日_新しい順
        年月日_古い順
    End Enum
#End Region

#Region "コンストラクタ"
    ''' <summary>
    ''' FS1100の連絡事項一覧ボタンから開く：対象者と対象年月日(yyyyMMdd)を受け取る
    ''' </summary>
    Public Sub New(ByVal strRiyousyaCD As String, ByVal strTaisyoDate As String)
        InitializeComponent()

        ' The subject code and target date are kept in fields because the API calls, the period
        ' label, the filters and the exception data all read them later.
        m_strRiyousyaCD = strRiyousyaCD
        m_strTaisyoDate = strTaisyoDate
        ' The previous date starts out equal to the target date, so the first month check in
        ' ChangeTaisyoDateAsync compares against the month the form opened on.
        m_strTaisyoDateOld = strTaisyoDate
        ' 「指定なし」はキーを空にする（絞り込まない）
        m_dicFilterHeadItems = New Dictionary(Of String, String) From {{"", m_strCstFilterUnset}}

        ' 一覧はデザイナの列だけを表示する
        dgvIchiranContact.AutoGenerateColumns = False
        dgvIchiranCollabo.AutoGenerateColumns = False
        dgvIchiranTokki.AutoGenerateColumns = False
    End Sub
#End Region

#Region "メソッド"
    ''' <summary>
    ''' 例外にログの添付情報を追加する処理
    ''' </summary>
    Private Sub AddExceptionInfo(ByVal ex As Exception)
        ' Exception.Data.Add throws if the key is already present, so each exception object should
        ' pass through this method only once.
        ex.Data.Add("利用者コード", m_strRiyousyaCD)
        ex.Data.Add("対象年月日", m_strTaisyoDate)
    End Sub

    ''' <summary>
    ''' 並べ替えコンボボックスの初期化（デザイナの仮項目を置き換える）
    ''' </summary>
    Private Sub InitCmbSort()
        ' Each combo gets its own list from pDic.ToList(). The three sort combos therefore keep
        ' separate selections and do not share one binding position.
        For Each cmb In {cmbSortContact, cmbSortCollabo, cmbSortTokki}
            Dim pDic As New Dictionary(Of EnmSortKey, String) From {
                {EnmSortKey.年月日_新しい順, "年月日（新しい順）"},
                {EnmSortKey.年月日_古い順, "年月日（古い順）"}
                }
            ' DataSource is cleared before Items.Clear because a ComboBox refuses changes to Items
            ' while it is data-bound. This step removes the placeholder items set in the designer.
            cmb.DataSource = Nothing
            cmb.Items.Clear()
            ' DisplayMember and ValueMember are set before binding, so the combo shows the
            ' Japanese label and SelectedValue returns the EnmSortKey that SortIchiran casts.
            cmb.DisplayMember = "Value"
            cmb.ValueMember = "Key"
            cmb.DataSource = pDic.ToList()
            ' Selecting the first item gives SortIchiran a non-null SelectedValue from the start.
            cmb.SelectedIndex = 0
        Next
    End Sub

    ''' <summary>
    ''' 月次の3一覧をWEB APIから取得し、表示し直す
    ''' </summary>
    Private Async Function LoadAndDispIchiranAsync() As Task
        ' The date is copied to a local before the background work. The URLs and the later
        ' m_strTaisyoDateOld assignment then use the same value even if the field changes during
        ' the await.
        Dim strTaisyoDate As String = m_strTaisyoDate
        Try
            ' The three GET calls run one after another on a thread-pool thread, so the UI stays
            ' responsive. Each result is stored in its field before the await returns, and the
            ' continuation then redraws on the UI thread.
            Await Task.Run(
                Sub()
                    m_stuLstContactIchiranItem = ClsWebApiOfT(Of StuContactIchiranItem).GetLstData(
                        CreateApiUrl(m_strCstApiUrlGetMonthlyFukuyakuContact, strTaisyoDate, c_strKikanCode, m_strRiyousyaCD))
                    m_stuLstCollaboIchiranItem = ClsWebApiOfT(Of StuCollaboContactIchiranItem).GetLstData(
                        CreateApiUrl(m_strCstApiUrlGetMonthlyFukuyakuCollaboContact, strTaisyoDate, c_strKikanCode, m_strRiyousyaCD))
                    m_stuLstTokkiIchiranItem = ClsWebApiOfT(Of StuYakujoTokkiIchiranItem).GetLstData(
                        CreateApiUrl(m_strCstApiUrlGetMonthlyYakujoTokki, strTaisyoDate, c_strKikanCode, m_strRiyousyaCD))
                End Sub)
        Catch ex As Exception
            ' The original exception is kept as the inner exception. Rethrowing skips the month
            ' bookkeeping and the redraw below, and the calling handler's catch then closes the
            ' form.
            Throw New Exception(String.Format(My.Resources.Resources.CM_X_Exception, "連絡事項一覧の取得"), ex)
        End Try

        ' 取得した月を保持する
        m_strTaisyoDateOld = strTaisyoDate
        ' This redraw must come after the three fields are assigned, because every candidate list
        ' and grid is rebuilt from them.
        DispAllIchiran()
    End Function

    ''' <summary>
    ''' 対象年月日を変更する。月が変わる時だけ取得し直し、それ以外は絞り込み直す
    ''' </summary>
    Private Async Function ChangeTaisyoDateAsync(ByVal dteTaisyo As Date) As Task
        ' The date is stored as yyyyMMdd, so the first six characters are the year and month. For
        ' example, moving from the 3rd to the 28th of one month compares equal and only
        ' re-filters, while moving to the 1st of the next month differs and fetches again.
        m_strTaisyoDate = dteTaisyo.ToString("yyyyMMdd")
        If m_strTaisyoDate.Substring(0, 6) <> m_strTaisyoDateOld.Substring(0, 6) Then
            Await LoadAndDispIchiranAsync()
        Else
            ' Within the same month the previous date is still advanced, so it always holds the
            ' last date that was displayed.
            m_strTaisyoDateOld = m_strTaisyoDate
            DispAllIchiran()
        End If
    End Function

    ''' <summary>
    ''' 表示期間・絞り込み候補・3つの一覧をすべて表示し直す（1ページ目から）
    ''' </summary>
    Private Sub DispAllIchiran()
        ' The period label is worked out from the target date by the period filter control, which
        ' uses the same date for filtering below.
        gccLblPeriodo.Text = UscPeriodFilter1.GetPeriodString(m_strTaisyoDate)

        '絞り込み候補を期間内のデータで作り直す（選択中の項目は保持）
        UpdateFilterLastUpdateOPNameS_Contact()
        ' Each collaboration rebuild reads the other three selections. Because they run in this
        ' order, a selection kept in an earlier combo already narrows the combos rebuilt after it
        ' in this pass.
        UpdateFilterYakujoNumberCollabo()
        UpdateFilterLastUpdateOPNameS_Collabo()
        UpdateFilterYakkyokuNameCollabo()
        UpdateFilterLastUpdateOPNameY_Collabo()
        UpdateFilterYakujoNumberTokki()
        UpdateFilterLastUpdateOPNameS_Tokki()
        UpdateFilterYakkyokuNameTokki()
        UpdateFilterLastUpdateOPNameY_Tokki()

        ' The grids are built after every candidate list, so they filter by the selection each
        ' combo holds once its items have been replaced.
        MakeAndDispContact()
        MakeAndDispCollabo()
        MakeAndDispTokki()
    End Sub

    ''' <summary>期間で絞り込んだ施設内連絡事項</summary>
    Private Function GetPeriodFilteredDataForContact() As IEnumerable(Of StuContactIchiranItem)
        ' A list that has not been loaded yet, such as when a dropdown opens before the first
        ' fetch, is treated as empty. The filters and counts then work on zero rows instead of
        ' failing.
        Return UscPeriodFilter1.Filter(If(m_stuLstContactIchiranItem, New List(Of StuContactIchiranItem)), m_strTaisyoDate,
                                       Function(stu, dteStart, dteEnd) UscPeriodFilter.Compare(stu.Nengappi, dteStart, dteEnd))
    End Function

    ''' <summary>期間で絞り込んだ(施設⇔薬局)連絡事項</summary>
    Private Function GetPeriodFilteredDataForCollabo() As IEnumerable(Of StuCollaboContactIchiranItem)
        Return UscPeriodFilter1.Filter(If(m_stuLstCollaboIchiranItem, New List(Of StuCollaboContactIchiranItem)), m_strTaisyoDate,
                                       Function(stu, dteStart, dteEnd) UscPeriodFilter.Compare(stu.Nengappi, dteStart, dteEnd))
    End Function

    ''' <summary>期間で絞り込んだ薬情特記事項</summary>
    Private Function GetPeriodFilteredDataForTokki() As IEnumerable(Of StuYakujoTokkiIchiranItem)
        ' As in the other two getters, each row's Nengappi is checked against the start and end
        ' that the period filter control derives from the target date.
        Return UscPeriodFilter1.Filter(If(m_stuLstTokkiIchiranItem, New List(Of StuYakujoTokkiIchiranItem)), m_strTaisyoDate,
                                       Function(stu, dteStart, dteEnd) UscPeriodFilter.Compare(stu.Nengappi, dteStart, dteEnd))
    End Function

    ''' <summary>施設内連絡事項：期間・絞り込み・並べ替え</summary>
    Private Function FilterAndSortContact() As List(Of StuContactIchiranItem)
        Dim ien = GetPeriodFilteredDataForContact()
        ' The contact list has only this one filter combo, so it is the only filter applied before
        ' sorting.
        ien = FilterByComboBox(ien, Me.cmbFilterLastUpdateOPNameS_Contact,
                               Function(stu, strComboItemKey) stu.LastUpdateOPName = strComboItemKey)
        Return SortIchiran(ien, cmbSortContact, Function(stu) stu.Nengappi, Function(stu) stu.No)
    End Function

    ''' <summary>(施設⇔薬局)連絡事項：期間・絞り込み・並べ替え</summary>
    Private Function FilterAndSortCollabo() As List(Of StuCollaboContactIchiranItem)
        Dim ien = GetPeriodFilteredDataForCollabo()
        ' The four filters are applied one after another and a row must pass all of them, so their
        ' order does not change the result.
        ien = FilterByComboBox(ien, Me.cmbFilterYakujoNumberCollabo, Function(stu, strComboItemKey) stu.SyohouCD = strComboItemKey)
        ien = FilterByComboBox(ien, Me.cmbFilterLastUpdateOPNameS_Collabo, Function(stu, strComboItemKey) stu.LastUpdateOPNameS = strComboItemKey)
        ien = FilterByComboBox(ien, Me.cmbFilterYakkyokuNameCollabo, Function(stu, strComboItemKey) stu.YakkyokuName = strComboItemKey)
        ien = FilterByComboBox(ien, Me.cmbFilterLastUpdateOPNameY_Collabo, Function(stu, strComboItemKey) stu.LastUpdateOPNameY = strComboItemKey)
        Return SortIchiran(ien, cmbSortCollabo, Function(stu) stu.Nengappi, Function(stu) stu.No)
    End Function

    ''' <summary>薬情特記事項：期間・絞り込み・並べ替え</summary>
    Private Function FilterAndSortTokki() As List(Of StuYakujoTokkiIchiranItem)
        Dim ien = GetPeriodFilteredDataForTokki()
        ien = FilterByComboBox(ien, Me.cmbFilterYakujoNumberTokki, Function(stu, strComboItemKey) stu.SyohouCD = strComboItemKey)
        ien = FilterByComboBox(ien, Me.cmbFilterLastUpdateOPNameS_Tokki, Function(stu, strComboItemKey) stu.LastUpdateOPNameS = strComboItemKey)
        ien = FilterByComboBox(ien, Me.cmbFilterYakkyokuNameTokki, Function(stu, strComboItemKey) stu.YakkyokuName = strComboItemKey)
        ien = FilterByComboBox(ien, Me.cmbFilterLastUpdateOPNameY_Tokki, Function(stu, strComboItemKey) stu.LastUpdateOPNameY = strComboItemKey)
        Return SortIchiran(ien, cmbSortTokki, Function(stu) stu.Nengappi, Function(stu) stu.No)
    End Function

    ''' <summary>
    ''' 並べ替えコンボの項目で並べ替える（同じ日はNo順）
    ''' </summary>
    Private Function SortIchiran(Of T)(ien As IEnumerable(Of T), cmbSort As ComboBox,
                                       fncNengappi As Func(Of T, String), fncNo As Func(Of T, Integer)) As List(Of T)
        ' SelectedValue is Nothing when the combo has no selection; in that case the list falls
        ' back to newest first. The cast works because ValueMember is the EnmSortKey key.
        If cmbSort.SelectedValue IsNot Nothing AndAlso CType(cmbSort.SelectedValue, EnmSortKey) = EnmSortKey.年月日_古い順 Then
            ' Oldest first: rows are ordered by Nengappi ascending, and rows with the same
            ' Nengappi by No ascending.
            Return ien.OrderBy(fncNengappi).ThenBy(fncNo).ToList()
        End If
        ' Newest first reverses both keys, so same-day rows appear by No descending. This is the
        ' exact reverse of the oldest-first order.
        Return ien.OrderByDescending(fncNengappi).ThenByDescending(fncNo).ToList()
    End Function

    ''' <summary>施設内連絡事項を1ページ目から表示する</summary>
    Private Sub MakeAndDispContact()
        ' The pager gets the count of the full filtered list and is moved back to page 1. A
        ' narrower filter therefore never leaves it on a page past the end.
        uscPagerContact.RecordCount = FilterAndSortContact().Count
        uscPagerContact.NowPage = 1
        DispNowPageContact()
    End Sub

    ''' <summary>(施設⇔薬局)連絡事項を1ページ目から表示する</summary>
    Private Sub MakeAndDispCollabo()
        uscPagerCollabo.RecordCount = FilterAndSortCollabo().Count
        uscPagerCollabo.NowPage = 1
        DispNowPageCollabo()
    End Sub

    ''' <summary>薬情特記事項を1ページ目から表示する</summary>
    Private Sub MakeAndDispTokki()
        uscPagerTokki.RecordCount = FilterAndSortTokki().Count
        uscPagerTokki.NowPage = 1
        DispNowPageTokki()
    End Sub

    ''' <summary>施設内連絡事項の現在ページを表示する</summary>
    Private Sub DispNowPageContact()
        ' The full list is rebuilt from the fields and the current combo selections on every page
        ' display. The grid is bound only to the slice the pager returns for its current page.
        dgvIchiranContact.DataSource = uscPagerContact.GetNowPageItems(FilterAndSortContact())
    End Sub

    ''' <summary>(施設⇔薬局)連絡事項の現在ページを表示する</summary>
    Private Sub DispNowPageCollabo()
        dgvIchiranCollabo.DataSource = uscPagerCollabo.GetNowPageItems(FilterAndSortCollabo())
    End Sub

    ''' <summary>薬情特記事項の現在ページを表示する</summary>
    Private Sub DispNowPageTokki()
        dgvIchiranTokki.DataSource = uscPagerTokki.GetNowPageItems(FilterAndSortTokki())
    End Sub

    ''' <summary>
    ''' 絞り込みを「指定なし」に戻す
    ''' </summary>
    Private Sub ClearFilter(ParamArray cmbArr() As ComboBox)
        For Each cmb In cmbArr
            ' Setting SelectedIndex to 0 on a combo with no items would throw, so empty combos are
            ' skipped.
            If cmb.Items.Count > 0 Then cmb.SelectedIndex = 0
        Next
    End Sub
#End Region

#Region "イベントハンドラ"
    ''' <summary>
    ''' フォームロード：対象者情報と月次の一覧を表示する
    ''' </summary>
    Private Async Sub FS1400_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The date changer starts on the target date, so the calendar and later date commits
            ' begin from the date passed in.
            uscDateChanger1.CurrentDate = ConvertModule.ConvertDate(m_strTaisyoDate)
            ' The sort combos are bound before the first load because SortIchiran reads their
            ' selection while the grids are built.
            InitCmbSort()

            '対象者情報
            Await uscRiyousyaInf.LoadRiyousyaInfoAsync(m_strTaisyoDate, m_strRiyousyaCD)

            ' The month fetch runs only after the subject information has loaded; a failure in
            ' either step jumps to the catch block.
            Await LoadAndDispIchiranAsync()

            ' Loaded is raised only when both loads succeed. After a failure the form is closed
            ' instead, and this event is not raised.
            RaiseEvent Loaded(Me, New EventArgs())
        Catch ex As Exception
            ' Every handler here follows the same pattern: add the subject code and date to the
            ' exception, output it, then have the parent close this form.
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            c_frmParent.CloseFormForException(Me)
        End Try
    End Sub

    ''' <summary>戻るボタン</summary>
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        Try
            c_frmParent.BackToPrevious()
        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            c_frmParent.CloseFormForException(Me)
        End Try
    End Sub

    ''' <summary>カレンダーボタン：選択日へ移動する</summary>
    Private Async Sub btnCalender_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalender.Click
        Try
            Dim bOk As Boolean
            Using dlg As New DlgCalendar(uscDateChanger1.CurrentDate)
                c_frmParent.SetDialog(Me, dlg)
                ' The result is read after SetDialog returns, and the chosen date is copied inside
                ' the Using block before the dialog is disposed.
                bOk = (dlg.DialogResult = DialogResult.OK)
                If bOk Then uscDateChanger1.CurrentDate = dlg.SelectedDate
            End Using
            ' The reload runs after the dialog is disposed and goes through the same month check
            ' as a committed date change.
            If bOk Then Await ChangeTaisyoDateAsync(uscDateChanger1.CurrentDate)
        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            c_frmParent.CloseFormForException(Me)
        End Try
    End Sub

    ''' <summary>日付変更の確定</summary>
    Private Async Sub uscDateChanger1_DateChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles uscDateChanger1.DateChangeCommitted
        Try
            ' The date changer's committed date goes through the month check, so a fetch happens
            ' only when the month changes.
            Await ChangeTaisyoDateAsync(uscDateChanger1.CurrentDate)
        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            c_frmParent.CloseFormForException(Me)
        End Try
    End Sub

    ''' <summary>表示期間（日・週・月）の変更</summary>
    Private Sub UscPeriodFilter1_ItemClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles UscPeriodFilter1.ItemClick
        Try
            ' Changing the period does not fetch again. It only re-filters the rows already loaded
            ' for the current month.
            DispAllIchiran()
        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            c_frmParent.CloseFormForException(Me)
        End Try
    End Sub

    ''' <summary>一覧タブの切替：ページ切替と並べ替えのタブを合わせる</summary>
    Private Sub gccTabDgv_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gccTabDgv.SelectedIndexChanged
        ' The grid, pager and sort tab controls share one index, so their tabs must stay in the
        ' same order.
        gccTabPager.SelectedIndex = gccTabDgv.SelectedIndex
        gccTabSort.SelectedIndex = gccTabDgv.SelectedIndex
    End Sub

    ''' <summary>絞り込み候補の作り直し（ドロップダウン時）</summary>
    Private Sub cmbFilterLastUpdateOPNameS_Contact_DropDown(sender As Object, e As EventArgs) Handles cmbFilterLastUpdateOPNameS_Contact.DropDown
        ' Each dropdown rebuilds its candidates just before it opens, so the list reflects the
        ' current period and the other combos' selections.
        UpdateFilterLastUpdateOPNameS_Contact()
    End Sub
    Private Sub cmbFilterYakujoNumberCollabo_DropDown(sender As Object, e As EventArgs) Handles cmbFilterYakujoNumberCollabo.DropDown
        UpdateFilterYakujoNumberCollabo()
    End Sub
    Private Sub cmbFilterLastUpdateOPNameS_Collabo_DropDown(sender As Object, e As EventArgs) Handles cmbFilterLastUpdateOPNameS_Collabo.DropDown
        UpdateFilterLastUpdateOPNameS_Collabo()
    End Sub
    Private Sub cmbFilterYakkyokuNameCollabo_DropDown(sender As Object, e As EventArgs) Handles cmbFilterYakkyokuNameCollabo.DropDown
        UpdateFilterYakkyokuNameCollabo()
    End Sub
    Private Sub cmbFilterLastUpdateOPNameY_Collabo_DropDown(sender As Object, e As EventArgs) Handles cmbFilterLastUpdateOPNameY_Collabo.DropDown
        UpdateFilterLastUpdateOPNameY_Collabo()
    End Sub
    Private Sub cmbFilterYakujoNumberTokki_DropDown(sender As Object, e As EventArgs) Handles cmbFilterYakujoNumberTokki.DropDown
        UpdateFilterYakujoNumberTokki()
    End Sub
    Private Sub cmbFilterLastUpdateOPNameS_Tokki_DropDown(sender As Object, e As EventArgs) Handles cmbFilterLastUpdateOPNameS_Tokki.DropDown
        UpdateFilterLastUpdateOPNameS_Tokki()
    End Sub
    Private Sub cmbFilterYakkyokuNameTokki_DropDown(sender As Object, e As EventArgs) Handles cmbFilterYakkyokuNameTokki.DropDown
        UpdateFilterYakkyokuNameTokki()
    End Sub
    Private Sub cmbFilterLastUpdateOPNameY_Tokki_DropDown(sender As Object, e As EventArgs) Handles cmbFilterLastUpdateOPNameY_Tokki.DropDown
        UpdateFilterLastUpdateOPNameY_Tokki()
    End Sub

    ''' <summary>施設内連絡事項：絞り込み・並べ替えの確定</summary>
    Private Sub cmbContact_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbFilterLastUpdateOPNameS_Contact.SelectionChangeCommitted, cmbSortContact.SelectionChangeCommitted
        Try
            ' Committing either the filter or the sort rebuilds the contact list from page 1.
            MakeAndDispContact()
        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            c_frmParent.CloseFormForException(Me)
        End Try
    End Sub

    ''' <summary>(施設⇔薬局)連絡事項：絞り込み・並べ替えの確定</summary>
    Private Sub cmbCollabo_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbFilterYakujoNumberCollabo.SelectionChangeCommitted,
        cmbFilterLastUpdateOPNameS_Collabo.SelectionChangeCommitted, cmbFilterYakkyokuNameCollabo.SelectionChangeCommitted,
        cmbFilterLastUpdateOPNameY_Collabo.SelectionChangeCommitted, cmbSortCollabo.SelectionChangeCommitted
        Try
            MakeAndDispCollabo()
        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            c_frmParent.CloseFormForException(Me)
        End Try
    End Sub

    ''' <summary>薬情特記事項：絞り込み・並べ替えの確定</summary>
    Private Sub cmbTokki_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbFilterYakujoNumberTokki.SelectionChangeCommitted,
        cmbFilterLastUpdateOPNameS_Tokki.SelectionChangeCommitted, cmbFilterYakkyokuNameTokki.SelectionChangeCommitted,
        cmbFilterLastUpdateOPNameY_Tokki.SelectionChangeCommitted, cmbSortTokki.SelectionChangeCommitted
        Try
            MakeAndDispTokki()
        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            c_frmParent.CloseFormForException(Me)
        End Try
    End Sub

    ''' <summary>絞り込み解除：施設内連絡事項</summary>
    Private Sub btnFilterOffContact_Click(sender As Object, e As EventArgs) Handles btnFilterOffContact.Click
        Try
            ' SelectionChangeCommitted is raised only by user action, not by setting SelectedIndex
            ' in code. The rebuild and redraw after ClearFilter therefore have to be called
            ' directly.
            ClearFilter(cmbFilterLastUpdateOPNameS_Contact)
            UpdateFilterLastUpdateOPNameS_Contact()
            MakeAndDispContact()
        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            c_frmParent.CloseFormForException(Me)
        End Try
    End Sub

    ''' <summary>絞り込み解除：(施設⇔薬局)連絡事項</summary>
    Private Sub btnFilterOffCollabo_Click(sender As Object, e As EventArgs) Handles btnFilterOffCollabo.Click
        Try
            ' All four combos are cleared before any rebuild. Each rebuild reads the other three
            ' selections, so clearing first gives every combo its full list of period-filtered
            ' candidates.
            ClearFilter(cmbFilterYakujoNumberCollabo, cmbFilterLastUpdateOPNameS_Collabo, cmbFilterYakkyokuNameCollabo, cmbFilterLastUpdateOPNameY_Collabo)
            UpdateFilterYakujoNumberCollabo()
            UpdateFilterLastUpdateOPNameS_Collabo()
            UpdateFilterYakkyokuNameCollabo()
            UpdateFilterLastUpdateOPNameY_Collabo()
            MakeAndDispCollabo()
        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            c_frmParent.CloseFormForException(Me)
        End Try
    End Sub

    ''' <summary>絞り込み解除：薬情特記事項</summary>
    Private Sub btnFilterOffTokki_Click(sender As Object, e As EventArgs) Handles btnFilterOffTokki.Click
        Try
            ClearFilter(cmbFilterYakujoNumberTokki, cmbFilterLastUpdateOPNameS_Tokki, cmbFilterYakkyokuNameTokki, cmbFilterLastUpdateOPNameY_Tokki)
            UpdateFilterYakujoNumberTokki()
            UpdateFilterLastUpdateOPNameS_Tokki()
            UpdateFilterYakkyokuNameTokki()
            UpdateFilterLastUpdateOPNameY_Tokki()
            MakeAndDispTokki()
        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            c_frmParent.CloseFormForException(Me)
        End Try
    End Sub

    ''' <summary>ページ切替</summary>
    Private Sub uscPagerContact_NowPageChanged(sender As Object, e As EventArgs) Handles uscPagerContact.NowPageChanged
        DispNowPageContact()
    End Sub
    Private Sub uscPagerCollabo_NowPageChanged(sender As Object, e As EventArgs) Handles uscPagerCollabo.NowPageChanged
        DispNowPageCollabo()
    End Sub
    Private Sub uscPagerTokki_NowPageChanged(sender As Object, e As EventArgs) Handles uscPagerTokki.NowPageChanged
        DispNowPageTokki()
    End Sub

    ''' <summary>
    ''' 印刷ボタン：表示中のタブの行（絞り込み・並べ替え後の全ページ）を帳票で表示する
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Try
            Dim rpt As RS1400
            Select Case gccTabDgv.SelectedIndex
                ' Tab index 1 prints the collaboration list and 2 the special agreement list; any
                ' other index, including 0, prints the contact list. Each report gets the full
                ' filtered and sorted list, not only the page on screen.
                Case 1 : rpt = New RS1400(dgvIchiranCollabo, FilterAndSortCollabo())
                Case 2 : rpt = New RS1400(dgvIchiranTokki, FilterAndSortTokki())
                Case Else : rpt = New RS1400(dgvIchiranContact, FilterAndSortContact())
            End Select
            ' The report dialog is disposed as soon as SetDialog returns.
            Using dlg As New DlgReport(rpt)
                c_frmParent.SetDialog(Me, dlg)
            End Using
        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            c_frmParent.CloseFormForException(Me)
        End Try
    End Sub
#End Region

End Class
