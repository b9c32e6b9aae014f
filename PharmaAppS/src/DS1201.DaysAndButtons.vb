Imports PharmaLibClient
Imports PharmaLibClient.ClientFunctions
Imports PharmaLibClient.ClientModules
Imports GrapeCity.Win.Editors

Partial Public Class DS1201
    Inherits System.Windows.Forms.Form

#Region "列挙"
    ''' <summary>画面の状態（GetDefaultState / ChangeControlPropFromState）</summary>
    Private Enum EnmState
        Empty                   '処方箋なし
        Editing                 '既存の処方箋を編集
        Registering             '新規の処方箋を入力中（一覧は選択不可）
        Warning_EndDateOver     '服薬終了日経過（編集不可）
        Warning_NotNaifuku      '内服指示の無い旧版の薬情書（編集不可）
        Warning_Rinjiyaku       '臨時薬用の旧版の薬情書（編集不可）
    End Enum
#End Region

#Region "カスタムメソッド"
    ''' <summary>処方箋データを読込み、一覧と選択中の処方箋を表示する</summary>
    Private Sub LoadAndDispDgv()
        ' Steps run in order: fetch the list, fill the combo boxes, then rebuild m_dtbDispSyohou
        ' with False, which clears its existing rows first, so the grid can be rebound to the
        ' fresh table.
        LoadIchiranRecAfterMakeDataTable()
        MakeComboboxData()
        MakeIchiranDataFromDataTable(False)

        '選択中の処方コードの行を選んでからコントロールへセットする
        dgvYakujo.AutoGenerateColumns = False
        dgvYakujo.DataSource = m_dtbDispSyohou
        ' The row is selected before SetIchiranControlDataFromDataTable, because that method fills
        ' the controls from the grid's SelectedRows.
        SelectDatagridViewRow()
        SetIchiranControlDataFromDataTable(0)

        ChangeControlPropFromState(GetDefaultState())
        ' Cleared last so the freshly loaded prescription starts out unchanged.
        m_bSyohoInfoChange = False
    End Sub

    ''' <summary>登録・削除の後、サーバーから一覧を読み直す</summary>
    Private Sub ReloadSyohoList()
        ' While True, every ValueChanged and LostFocus handler in this file exits at once, so
        ' refilling the controls does not recompute dates or set the change flag; Finally restores
        ' it even when loading throws.
        m_bSyokika = True
        Try
            LoadAndDispDgv()
        Finally
            m_bSyokika = False
        End Try
    End Sub

    ''' <summary>数値コントロールに範囲（最小～最大）の検証と範囲外のメッセージを設定する</summary>
    Private Sub SetNumberValidateValAndInvalidMsg(gccValidator As GcNumberValidator, gccNum As GcNumber, nMinValue As Integer, nMaxValue As Integer)
        ' For example, 1 and 30 give the message 1～30の値を入力してください。
        Dim objRange As New GcNumberValidator.RangeValue With {
            .MinValue = nMinValue, .MaxValue = nMaxValue,
            .InvalidMessage = String.Format("{0}～{1}の値を入力してください。", nMinValue, nMaxValue)}

        ' Existing items and actions are cleared first, so calling this again replaces the rule
        ' instead of stacking a second one.
        gccValidator.GetValidateItems(gccNum).Clear()
        gccValidator.GetValidateItems(gccNum).Add(objRange)
        gccValidator.GetValidateActions(gccNum).Clear()
        gccValidator.GetValidateActions(gccNum).Add(New GcBalloonTipNotify())
    End Sub

    ''' <summary>日数をスライダーへ（最大30日を超える日数は最大値を広げる）</summary>
    Private Sub SetNissuToTrackBar(nNissu As Integer)
        ' The maximum only grows; for example, 60 days raises it to 60 with ticks every 6. It is
        ' raised before Value is set so the value stays within range.
        If nNissu > GtbNissu.Maximum Then
            GtbNissu.Maximum = nNissu
            GtbNissu.TickFrequency = GtbNissu.Maximum / 10
        End If
        GtbNissu.Value = nNissu
    End Sub

    ''' <summary>服薬開始日と日数から服薬終了日を求める（終了日 = 開始日 + 日数 - 1）</summary>
    Private Sub SetFukuEdFromNissu(nNissu As Integer)
        If GdtFukuSt.Value IsNot Nothing Then
            ' For example, a start on the 1st with 7 days ends on the 7th; with no start date the
            ' end date is left as it is.
            GdtFukuEd.Value = GdtFukuSt.Value.Value.AddDays(nNissu - 1)
        End If
    End Sub
#End Region

#Region "イベント処理"
    Private Sub GdtFukuSt_ValueChanged(sender As Object, e As EventArgs) Handles GdtFukuSt.ValueChanged
        If m_bSyokika OrElse GdtFukuSt.Value Is Nothing Then Exit Sub
        Try
            ' An empty day count counts as 1, making the end date equal to the start date.
            SetFukuEdFromNissu(CInt(gccNumNissu.Value.GetValueOrDefault(1)))
            SetYukoEndDate()
            m_bSyohoInfoChange = True
        Catch ex As Exception
            ' Each handler in this file deals with a failure the same way: record it, report it,
            ' then close the form.
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            Me.Close()
        End Try
    End Sub

    Private Sub GdtFukuEd_ValueChanged(sender As Object, e As EventArgs) Handles GdtFukuEd.ValueChanged
        If m_bSyokika OrElse GdtFukuSt.Value Is Nothing OrElse GdtFukuEd.Value Is Nothing Then Exit Sub
        Try
            '日数 = 終了日 - 開始日 + 1（終了日が開始日より前なら日数はそのまま。保存時のチェックで知らせる）
            Dim nNissu As Integer = CInt(DateDiff(DateInterval.Day, GdtFukuSt.Value.Value, GdtFukuEd.Value.Value)) + 1
            If nNissu >= 1 AndAlso nNissu <= gccNumNissu.MaxValue Then
                gccNumNissu.Value = nNissu
                ' gccNumNissu is set first, so the slider's ValueChanged sees an equal value and
                ' exits instead of recomputing the end date.
                SetNissuToTrackBar(nNissu)
            End If
            SetYukoEndDate()
            m_bSyohoInfoChange = True
        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            Me.Close()
        End Try
    End Sub

    Private Sub gccNumNissu_LostFocus(sender As Object, e As EventArgs) Handles gccNumNissu.LostFocus
        '空・0 は保存時のチェック（処方日数）と範囲の検証に任せる
        If m_bSyokika OrElse gccNumNissu.Value.GetValueOrDefault() < 1 Then Exit Sub
        Try
            ' The slider is moved while the number already holds the same value, so its handler
            ' exits without doing the work twice.
            SetNissuToTrackBar(CInt(gccNumNissu.Value))
            SetFukuEdFromNissu(CInt(gccNumNissu.Value))
            SetYukoEndDate()
            m_bSyohoInfoChange = True
        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            Me.Close()
        End Try
    End Sub

    Private Sub GtbNissu_ValueChanged(sender As Object, e As EventArgs) Handles GtbNissu.ValueChanged
        '日数の入力欄から動かしたとき（同じ日数）は何もしない
        If m_bSyokika OrElse GtbNissu.Value < 1 OrElse GtbNissu.Value = gccNumNissu.Value.GetValueOrDefault() Then Exit Sub
        Try
            gccNumNissu.Value = GtbNissu.Value
            SetFukuEdFromNissu(GtbNissu.Value)
            SetYukoEndDate()
            m_bSyohoInfoChange = True
        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            Me.Close()
        End Try
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            If CheckPostData() = False Then Exit Sub

            If AskMsgBox(My.Resources.Resources.CM_C_Save) = False Then
                CustomMsgBox(My.Resources.Resources.CM_I_Canceled)
                Exit Sub
            End If

            '画面の値が読込み時と違えば処方箋を登録する（新規は時点のチェックが必須なので必ず違う）
            If CheckInputUpdate(Me, m_dctControl) Then m_bSyohoInfoChange = True

            ControlDataToDataTable()
            CommitByWebApi()

            '登録した場合、呼出し元は閉じた後に読み直す
            If m_bSyohoInfoChange Then m_bUpdateFlg = True

            CustomMsgBox(My.Resources.Resources.CM_I_Saved)

            ' The reload runs with handlers suppressed and ends by clearing m_bSyohoInfoChange,
            ' while m_bUpdateFlg stays set for isUpdate.
            ReloadSyohoList()

        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            Me.Close()
        End Try
    End Sub

    Private Sub btnYakujoDelete_Click(sender As Object, e As EventArgs) Handles btnYakujoDelete.Click
        Try
            If btnYakujoAdd.Enabled = False Then
                '新規入力中（未登録）：入力を破棄して読み直す
                If AskMsgBox(My.Resources.Resources.CM_C_BeDisposed) = False Then Exit Sub
            Else
                If AskMsgBox("選択中の処方箋を削除します。よろしいですか？") = False Then Exit Sub
                DeleteSelRec()
                ' A deletion is reported through isUpdate even though nothing is saved afterwards.
                m_bUpdateFlg = True
            End If

            ' With the code cleared, the reload picks the prescription from the selected grid
            ' row's RowNo instead of the deleted or discarded code.
            m_strSyohoCD = ""
            ReloadSyohoList()

        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            Me.Close()
        End Try
    End Sub

    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.Click
        Try
            '編集中（新規入力中を含む）なら破棄の確認
            If CheckInputUpdate(Me, m_dctControl) OrElse btnYakujoAdd.Enabled = False Then
                If AskMsgBox(My.Resources.Resources.CM_C_BeDisposed) = False Then Exit Sub
            End If

            Me.Close()

        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            Me.Close()
        End Try
    End Sub
#End Region

End Class
