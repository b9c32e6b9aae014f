Imports PharmaLibClient
Imports PharmaLibClient.ClientDefines
Imports PharmaLibClient.ClientModules
Imports PharmaLibGlobal

Partial Public Class FS1100
    Inherits System.Windows.Forms.Form

#Region "メンバ宣言"

    ''' <summary>
    ''' 並べ替えキー（InitCmbSortの並び順）
    ''' </summary>
    Public Enum EnmSortKey
        登録順
        居室名
        入居者名
        薬情書部数
        内服_起床時
        内服_朝食_前
        内服_朝食_直前
        内服_朝食_間
        内服_朝食_直後
        内服_朝食_後
        内服_朝食_他
        内服_昼食_前
        内服_昼食_直前
        内服_昼食_間
        内服_昼食_直後
        内服_昼食_後
        内服_昼食_他
        内服_夕食_前
        内服_夕食_直前
        内服_夕食_間
        内服_夕食_直後
        内服_夕食_後
        内服_夕食_他
        内服_寝る前
        内服_その他
        対応メモ
        施設内連絡事項
        連絡事項StoY
        連絡事項YtoS
    End Enum

#End Region

#Region "イベント"

    ''' <summary>
    ''' 画面ロード：並べ替えの初期化、一覧の取得と表示
    ''' </summary>
    Private Sub FS1100_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Order matters. The date must be set before LoadIchiranFromWebApi, which reads
        ' CurrentDate to build the request, and the page is drawn only after the list is loaded.
        Try
            uscDateChanger1.CurrentDate = Date.Today

            LoadAndInit()

            LoadIchiranFromWebApi()
            MakeAndDispNowPage()

            ' Loaded is raised only when every step above succeeded; after an exception the form
            ' is closed instead.
            RaiseEvent Loaded(Me, New EventArgs())

        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)

            '致命的例外 フォームを閉じて呼び出し元に戻る
            c_frmParent.CloseFormForException(Me)
        End Try
    End Sub

    ''' <summary>
    ''' 画面クリック：一覧の吹き出しを閉じる
    ''' </summary>
    Private Sub FS1100_Click(sender As Object, e As EventArgs) Handles Me.Click
        ClsDataGridViewLib.HideGcBalloonTip()
    End Sub

    ''' <summary>
    ''' 参照ボタン：その行の対応メモ・連絡事項を吹き出しで表示する（内容のないボタンは無効）
    ''' </summary>
    Private Sub dgvIchiran_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvIchiran.CellContentClick
        Try
            ' Clicks on the header row come with RowIndex -1 and are ignored.
            If e.RowIndex < 0 Then Exit Sub
            Dim obj = TryCast(dgvIchiran.Rows(e.RowIndex).DataBoundItem, ClsRiyousyaFukuyaku)
            If obj Is Nothing Then Exit Sub

            Dim strText As String
            ' Only the three button columns show a balloon; every other column exits. 施設内連絡事項 has
            ' no case here, so it never gets one.
            Select Case e.ColumnIndex
                Case dgc対応メモ.Index : strText = obj.Comment
                Case dgc連絡事項StoY.Index : strText = obj.RenrakuStoY
                Case dgc連絡事項YtoS.Index : strText = obj.RenrakuYtoS
                Case Else : Exit Sub
            End Select
            ' Empty text shows nothing, which matches the buttons that ChangeIchiranCellStyle
            ' disables for empty contents.
            If String.IsNullOrEmpty(strText) Then Exit Sub

            ' Passing False gives the whole cell rectangle rather than only its visible part, and
            ' the balloon is anchored at the cell's bottom-left corner.
            Dim rct As Rectangle = dgvIchiran.GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, False)
            ' The display time is the tooltip's own AutoPopDelay, so long texts stay on screen for
            ' that configured time.
            ttpLongPopDelay.Show(strText, dgvIchiran, rct.Left, rct.Bottom, ttpLongPopDelay.AutoPopDelay)
        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            c_frmParent.CloseFormForException(Me)
        End Try
    End Sub

    ''' <summary>
    ''' 戻る
    ''' </summary>
    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.Click
        Try
            c_frmParent.BackToPrevious()
        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            c_frmParent.CloseFormForException(Me)
        End Try
    End Sub

    ''' <summary>
    ''' カレンダーで日付を選び、その日の一覧を表示する
    ''' </summary>
    Private Sub btnCalender_Click(sender As Object, e As EventArgs) Handles btnCalender.Click
        Try
            ' Using disposes the dialog even on the early Exit Sub. Any result other than OK
            ' leaves the date and the list unchanged.
            Using dlg As New DlgCalendar(uscDateChanger1.CurrentDate)
                c_frmParent.SetDialog(Me, dlg)
                If dlg.DialogResult <> DialogResult.OK Then Exit Sub
                uscDateChanger1.CurrentDate = dlg.SelectedDate
            End Using
            ' The list is fetched again only after the dialog is closed and disposed.
            ReloadAndDispFirstPage()
        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            c_frmParent.CloseFormForException(Me)
        End Try
    End Sub

    ''' <summary>
    ''' 日付変更（前後の矢印、Enter）
    ''' </summary>
    Private Sub uscDateChanger1_DateChangeCommitted(sender As Object, e As EventArgs) Handles uscDateChanger1.DateChangeCommitted
        Try
            ' Each committed date change fetches the list again from the Web API and goes back to
            ' page 1.
            ReloadAndDispFirstPage()
        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            c_frmParent.CloseFormForException(Me)
        End Try
    End Sub

    ''' <summary>
    ''' 並べ替えの変更
    ''' </summary>
    Private Sub cmbSort_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbSort.SelectionChangeCommitted
        ' Changing the sort does not fetch again. It re-sorts the rows already held in
        ' m_ienAllPage and shows page 1.
        DispFirstPage()
    End Sub

    ''' <summary>
    ''' かな絞り込みの変更
    ''' </summary>
    Private Sub uscKanaFilter1_KanaChanged(sender As Object, e As EventArgs) Handles uscKanaFilter1.KanaChanged
        ' Like a sort change, this filters the stored rows again without a fetch and resets to
        ' page 1.
        DispFirstPage()
    End Sub

    ''' <summary>
    ''' ページ移動
    ''' </summary>
    Private Sub uscPager1_NowPageChanged(sender As Object, e As EventArgs) Handles uscPager1.NowPageChanged
        ' While DispFirstPage or MakeNowPageFromAllPage is changing the pager, this event is
        ' ignored, so the page is drawn once by the caller instead of once per pager change.
        If m_bPagerUpdating Then Exit Sub
        Try
            MakeAndDispNowPage()
        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            c_frmParent.CloseFormForException(Me)
        End Try
    End Sub

    ''' <summary>
    ''' 選択中の入居者の服薬入力（FS1200）へ
    ''' </summary>
    Private Sub btnFukuyakuInput_Click(sender As Object, e As EventArgs) Handles btnFukuyakuInput.Click
        Try
            ' When no row is current, the button does nothing.
            Dim obj As ClsRiyousyaFukuyaku = GetSelectedRiyousya()
            If obj Is Nothing Then Exit Sub
            ' m_strTaisyoDate is the date of the last fetch, so FS1200 opens for the date of the
            ' list on screen.
            c_frmParent.SetForm(New FS1200(obj.RiyouCD, m_strTaisyoDate), New FrmParent.ClsFormSetting(True))
        Catch ex As Exception
            AddExceptionInfo(ex)
            ' Unlike the other handlers, a failure here is only reported and this form stays open.
            OutputException(Me, ex)
        End Try
    End Sub

    ''' <summary>
    ''' 選択中の入居者の連絡事項一覧（FS1400）へ
    ''' </summary>
    Private Sub btnContactIchiran_Click(sender As Object, e As EventArgs) Handles btnContactIchiran.Click
        Try
            Dim obj As ClsRiyousyaFukuyaku = GetSelectedRiyousya()
            If obj Is Nothing Then Exit Sub
            c_frmParent.SetForm(New FS1400(obj.RiyouCD, m_strTaisyoDate), New FrmParent.ClsFormSetting(True))
        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
        End Try
    End Sub

    ''' <summary>
    ''' 印刷：絞り込み・並べ替え後の全行を帳票（RS1100）にしてプレビューする
    ''' </summary>
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        Try
            ' The report gets every filtered and sorted row, not only the current page.
            Dim rpt As New RS1100(m_strTaisyoDate, FilterAndSort().ToList())
            Using dlg As New DlgReport(rpt)
                c_frmParent.SetDialog(Me, dlg)
            End Using
        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
        End Try
    End Sub

#End Region

#Region "メソッド"

    ''' <summary>ページャーの件数更新中（ページ移動イベントで再表示しない）</summary>
    Private m_bPagerUpdating As Boolean = False

    ''' <summary>
    ''' 表示中の日付の一覧をWebAPIから取得する
    ''' </summary>
    Private Sub LoadIchiranFromWebApi()
        ' The date string is yyyyMMdd: a four-digit year followed by a two-digit month and a
        ' two-digit day with no separators. It is stored before the request, so it always names
        ' the date of the last fetch.
        m_strTaisyoDate = uscDateChanger1.CurrentDate.ToString("yyyyMMdd")
        Dim strUrl As String = CreateApiUrl(m_strCstApiUrlIchiran, m_strTaisyoDate, c_strKikanCode)
        ' The result is kept in m_stuLstFukuyakuIchiran and replaces any previous list.
        m_stuLstFukuyakuIchiran = ClsWebApiOfT(Of StuFukuyakuStatusIchiran_v2).GetLstData(strUrl)
        ' Each API record is wrapped in a ClsRiyousyaFukuyaku. Filtering, sorting, paging and
        ' binding all work on this list, not on the raw records.
        m_ienAllPage = m_stuLstFukuyakuIchiran.Select(Function(stu) New ClsRiyousyaFukuyaku(stu)).ToList()
    End Sub

    ''' <summary>
    ''' 一覧を取得し直して1ページ目を表示する
    ''' </summary>
    Private Sub ReloadAndDispFirstPage()
        LoadIchiranFromWebApi()
        DispFirstPage()
    End Sub

    ''' <summary>
    ''' 1ページ目に戻して表示する
    ''' </summary>
    Private Sub DispFirstPage()
        ' The flag is set while NowPage is assigned, so NowPageChanged does not draw the page. The
        ' Finally clears it even if the assignment throws, and the page is then drawn exactly once
        ' below.
        m_bPagerUpdating = True
        Try
            uscPager1.NowPage = 1
        Finally
            m_bPagerUpdating = False
        End Try
        MakeAndDispNowPage()
    End Sub

    ''' <summary>
    ''' 全件を絞り込み・並べ替えし、ページャーの件数を更新して現在ページ分を返す
    ''' </summary>
    Private Function MakeNowPageFromAllPage() As List(Of ClsRiyousyaFukuyaku)
        ' Before the first fetch there is nothing to page, so an empty list is returned.
        If m_ienAllPage Is Nothing Then Return New List(Of ClsRiyousyaFukuyaku)

        Dim lstAll As List(Of ClsRiyousyaFukuyaku) = FilterAndSort().ToList()

        ' Changing RecordCount can move the pager's current page and raise NowPageChanged; the
        ' flag stops that from drawing the page again while this method is running.
        m_bPagerUpdating = True
        Try
            uscPager1.RecordCount = lstAll.Count
        Finally
            m_bPagerUpdating = False
        End Try

        ' The pager picks out the current page's slice from the full filtered list.
        Return uscPager1.GetNowPageItems(lstAll)
    End Function

    ''' <summary>
    ''' 一覧にバインドし、バインド前に選択していた入居者の行を選択し直す
    ''' </summary>
    Private Sub BindDgvWithCurrentCellKeep(dgv As DataGridView, lst As List(Of ClsRiyousyaFukuyaku))
        ' The selection is remembered by RiyouCD rather than by row index, because a new sort,
        ' filter or fetch can move that resident to another row or page.
        Dim strCurrentRiyouCD As String = Nothing
        Dim nCurrentColIdx As Integer = -1
        If dgv.CurrentRow IsNot Nothing Then
            Dim objCurrent = TryCast(dgv.CurrentRow.DataBoundItem, ClsRiyousyaFukuyaku)
            If objCurrent IsNot Nothing Then strCurrentRiyouCD = objCurrent.RiyouCD
            ' A non-Nothing CurrentRow comes with a CurrentCell, so the column index can be read
            ' here.
            nCurrentColIdx = dgv.CurrentCell.ColumnIndex
        End If

        ' Only the columns set up in the designer are shown; the bound object's properties do not
        ' add columns.
        dgv.AutoGenerateColumns = False
        dgv.DataSource = lst

        ' If nothing was selected before, the grid's default current cell after binding is kept.
        If strCurrentRiyouCD Is Nothing Then Exit Sub
        ' FindIndex returns the first resident with that RiyouCD. If the resident is not on this
        ' page, the result is -1 and the selection is not restored.
        Dim nRowIdx As Integer = lst.FindIndex(Function(obj) obj.RiyouCD = strCurrentRiyouCD)
        ' The column visibility check is needed because the grid refuses to make a cell in a
        ' hidden column current and throws.
        If nRowIdx < 0 OrElse nCurrentColIdx < 0 OrElse Not dgv.Columns(nCurrentColIdx).Visible Then Exit Sub
        dgv.CurrentCell = dgv.Rows(nRowIdx).Cells(nCurrentColIdx)
    End Sub

    ''' <summary>
    ''' 一覧のセルの表示を行の内容に合わせる（中止×は赤、連絡事項のない参照ボタンは無効）
    ''' </summary>
    Private Sub ChangeIchiranCellStyle()
        For Each row As DataGridViewRow In dgvIchiran.Rows
            Dim obj = TryCast(row.DataBoundItem, ClsRiyousyaFukuyaku)
            If obj Is Nothing Then Continue For

            ' This loop colors every column whose index lies between 内服_起床時 and 内服_その他. Any column
            ' placed between them in the grid gets the same treatment.
            For nColIdx As Integer = dgc内服_起床時.Index To dgc内服_その他.Index
                Dim cell As DataGridViewCell = row.Cells(nColIdx)
                ' Color.Empty clears the color, so a cell that was red from an earlier binding
                ' goes back to the inherited color when its value is no longer "×".
                cell.Style.ForeColor = If(CStr(cell.Value) = "×", Color.Red, Color.Empty)
            Next

            SetButtonCellEnabled(row.Cells(dgc対応メモ.Index), obj.Comment)
            SetButtonCellEnabled(row.Cells(dgc連絡事項StoY.Index), obj.RenrakuStoY)
            SetButtonCellEnabled(row.Cells(dgc連絡事項YtoS.Index), obj.RenrakuYtoS)
        Next
    End Sub

    ''' <summary>
    ''' Cells that are not CtmDataGridViewButtonCellEx are left as they are. A button is enabled
    ''' only when its text is not empty.
    ''' </summary>
    Private Sub SetButtonCellEnabled(cell As DataGridViewCell, strContents As String)
        Dim btnCell = TryCast(cell, CtmDataGridViewButtonCellEx)
        If btnCell IsNot Nothing Then btnCell.EnabledEx = Not String.IsNullOrEmpty(strContents)
    End Sub

    ''' <summary>
    ''' 文字列項目（対応メモ・連絡事項）で並べ替える。空のものは最後、同じものは入居者名順。
    ''' </summary>
    Private Function SortStringEmpty(ien As IEnumerable(Of ClsRiyousyaFukuyaku),
                                     strSortKey As String) As IOrderedEnumerable(Of ClsRiyousyaFukuyaku)
        ' VB converts an enum to String as its number, so the four cases match the keys "25" to
        ' "28". Any other key leaves fncKey as Nothing, and OrderBy then throws
        ' ArgumentNullException, so callers must pass one of these four.
        Dim fncKey As Func(Of ClsRiyousyaFukuyaku, String) = Nothing
        Select Case strSortKey
            Case CType(EnmSortKey.対応メモ, String) : fncKey = Function(obj) obj.Comment
            Case CType(EnmSortKey.施設内連絡事項, String) : fncKey = Function(obj) obj.NReJikou
            Case CType(EnmSortKey.連絡事項StoY, String) : fncKey = Function(obj) obj.RenrakuStoY
            Case CType(EnmSortKey.連絡事項YtoS, String) : fncKey = Function(obj) obj.RenrakuYtoS
        End Select

        ' ClsStringEmptyComparer orders the chosen text, and ThenBy breaks ties by RiyouKana. For
        ' example, two residents with the same memo text appear in kana order.
        Return ien.OrderBy(Of String)(fncKey, New ClsStringEmptyComparer) _
                  .ThenBy(Of String)(Function(obj) obj.RiyouKana)
    End Function

    ''' <summary>
    ''' 一覧で選択中の入居者
    ''' </summary>
    Private Function GetSelectedRiyousya() As ClsRiyousyaFukuyaku
        ' Returns Nothing when no row is current or when the bound item is not a
        ' ClsRiyousyaFukuyaku.
        If dgvIchiran.CurrentRow Is Nothing Then Return Nothing
        Return TryCast(dgvIchiran.CurrentRow.DataBoundItem, ClsRiyousyaFukuyaku)
    End Function

    ''' <summary>
    ''' 例外にログの添付情報を追加する処理
    ''' </summary>
    Private Sub AddExceptionInfo(ByVal ex As Exception)
        ' Exception.Data.Add throws ArgumentException if the key is already present. Each
        ' exception therefore has to pass through here only once, or the handler itself throws.
        ex.Data.Add("対象年月日", m_strTaisyoDate)
    End Sub

#End Region

End Class
