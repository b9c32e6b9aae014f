' Copies the day's dose-time flags and contact notes from the screen into the month and contact
' tables, then flattens them into arrays of transfer objects; it also handles the back, save,
' day-change, prescription-selection, stop-checkbox and character-count events. Data moves from
' the controls and the bound rows of m_dtb服薬時点１情報内服, through ControldataTodatatable, into
' m_dtbTT_服薬時点１情報OfMonth and m_dtbTT_服薬時点連絡事項. From those tables it goes into m_clsArrFukuInf,
' m_clsArrFukuContact and m_clsArrFukuContFromY. m_bIsAllMode is set by the selection handler and
' decides whether one prescription code or every code in m_dtSyohouCodes is written. Most handlers
' share one failure path: they attach the user code and target date to the exception, log it, and
' close the form through the parent form.
Imports GrapeCity.Win.Editors
Imports GrapeCity.Win.Calendar
Imports PharmaLibGlobal
Imports PharmaLibGlobal.DsetEtc
Imports PharmaAppS.DSetCommon
Imports PharmaLibUtility
Imports PharmaLibClient
Partial Public Class FS1200
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Request path template with three positional placeholders, which must be filled in order with
    ''' a date value and two codes.
    ''' </summary>
    Private Const m_strCstApiUrlGetComment As String = "AC1000/GetFukuyakuComment?Tdate={0}&SCode={1}&RCode={2}"

#Region "Private変数"
    '一部画面の画面遷移時に利用する引継ぎ変数群

    '更新制御、一括モード制御変数
    Private m_bIsSaved As Boolean
    ''' <summary>
    ''' True while combo index 0, the all-prescriptions entry, is selected; ControldataTodatatable
    ''' then writes across every prescription code, and the prescription info panel stays hidden.
    ''' </summary>
    Private m_bIsAllMode As Boolean

    '処方選択変更時検出変数
    Private m_nSelectedNo As Integer

    '処方コード処理用格納変数
    Private m_strShohoCD As String
    '生成レイアウトコントロール群、データ項目名保持Dict
    Private m_strYakkyokuCD As String

    '処方コードデータテーブル

    '処方箋、服薬時点１情報、服薬時点連絡事項データテーブル
    Private m_dtbTT_服薬時点１情報OfMonth As TT_服薬時点１情報DataTable
    ''' <summary>
    ''' Rows bound to the check boxes; a RowState of Modified marks an unsaved edit, which
    ''' CheckModifyDataTable and ControldataTodatatable both look for.
    ''' </summary>
    Private m_dtb服薬時点１情報内服 As TT_服薬時点１情報DataTable

    'コントロールデータテーブル格納変数
#End Region

#Region "DataTableエンティティ化処理"
    ''' <summary>
    ''' DataSourceを用いたDB連携用変数への値格納処理、自動生成VBコードのコントロール値をすべてデータテーブルへ格納
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ControldataTodatatable() As Boolean
        'バインドによるテーブル未更新分の対応


        For Each w_row As TT_服薬時点１情報Row In m_dtb服薬時点１情報内服
            ' Only bound rows left Modified are pushed into the month table; they are matched by
            ' time code, so one bound row can update several month rows.
            If w_row.RowState = DataRowState.Modified Then
                Dim w_BindFilt As String
                If Not m_bIsAllMode Then
                    ' Single mode limits the match to the selected prescription code; in all mode
                    ' that term is dropped, so every prescription's row for the same date, time
                    ' code and 区分 '1' receives the same flags.
                    w_BindFilt = "処方コード ='" & cmbSyohosenNo.SelectedValue _
                    & "' AND 年月日 = '" & m_strTaisyoDate & "' AND 時点コード ='" & w_row.時点コード & "' AND 区分 = '1'"
                Else
                    w_BindFilt = "年月日 = '" & m_strTaisyoDate & "' AND 時点コード ='" & w_row.時点コード & "' AND 区分 = '1' "
                End If
                Dim w_rowCtchg() As TT_服薬時点１情報Row = _
                    CType(m_dtbTT_服薬時点１情報OfMonth.Select(w_BindFilt), TT_服薬時点１情報Row())
                For w_ict As Integer = 0 To w_rowCtchg.Count - 1
                    w_rowCtchg(w_ict).済フラグ = w_row.済フラグ
                    w_rowCtchg(w_ict).中止フラグ = w_row.中止フラグ
                    ' Each copied row is marked with "2", which later travels to the server side
                    ' as nFlg.
                    w_rowCtchg(w_ict).フラグ = "2"
                    ' AcceptChanges leaves the month rows Unchanged, so the update exists only in
                    ' their values; the bound row itself is not reset here and still counts as
                    ' modified.
                    w_rowCtchg(w_ict).AcceptChanges()
                Next
            End If
        Next

        Dim w_int As Integer
        Dim w_strSyohouCodetmp As String
        Dim w_FileterTmp As String
        ' Single mode runs once (1 To 1). All mode runs from 1 to Count - 1 and skips index 0, the
        ' same slot as the all entry in the combo; with 4 codes it runs for 1, 2 and 3. IIf
        ' evaluates both branches, so Count is read in either mode.
        For w_int = 1 To CType(IIf(m_bIsAllMode, m_dtSyohouCodes.Count - 1, 1), Integer)
            If Not m_bIsAllMode Then
                w_strSyohouCodetmp = CType(cmbSyohosenNo.SelectedValue, String)
            Else
                w_strSyohouCodetmp = m_dtSyohouCodes(w_int).Code
            End If
            w_FileterTmp = "処方コード ='" & w_strSyohouCodetmp & "' AND 年月日 = '" & m_strTaisyoDate & "'"
            Dim w_rows() As TT_服薬時点連絡事項Row = _
                        CType(m_dtbTT_服薬時点連絡事項.Select(w_FileterTmp), TT_服薬時点連絡事項Row())

            ' When no contact row exists for this code and date, one is added only if either box
            ' has text, so empty boxes create nothing; existing rows are overwritten even with
            ' empty text.
            If w_rows.Count = 0 Then
                If (tbxRenrakuJikoStoY.Text <> "") Or (tbxRenrakuJikoYtoS.Text <> "") Then
                    ' Rows.Add() with no arguments appends a row with default values, which is
                    ' then filled field by field and accepted so it is not left as Added.
                    Dim w_insRow As TT_服薬時点連絡事項Row = CType(m_dtbTT_服薬時点連絡事項.Rows.Add(), TT_服薬時点連絡事項Row)

                    w_insRow.履歴コード = "1"
                    w_insRow.利用者コード = m_strRiyousyaCD
                    w_insRow.処方コード = w_strSyohouCodetmp
                    w_insRow.入力機関種別コード = "1"
                    w_insRow.連絡記述機関コード = ClientDefines.c_strKikanCode
                    w_insRow.施設コード = ClientDefines.c_strKikanCode
                    w_insRow.施設連絡情報 = ConvStr(tbxRenrakuJikoStoY.Text, "")
                    w_insRow.薬局連絡情報 = ConvStr(tbxRenrakuJikoYtoS.Text, "")
                    w_insRow.年月日 = m_strTaisyoDate
                    ' Open-ended validity range given as the lowest and highest eight-digit
                    ' values.
                    w_insRow.開始年月日 = "00010101"
                    w_insRow.終了年月日 = "99991231"
                    w_insRow.AcceptChanges()
                End If
            Else
                For w_int2 As Integer = 0 To w_rows.Count - 1
                    w_rows(w_int2).施設連絡情報 = ConvStr(tbxRenrakuJikoStoY.Text, "")
                    w_rows(w_int2).薬局連絡情報 = ConvStr(tbxRenrakuJikoYtoS.Text, "")
                    w_rows(w_int2).AcceptChanges()
                Next
            End If
        Next

        ' Rows with an empty prescription code hold the general note for the date, kept in
        ' その他連絡情報. They follow the same rule: insert only when the box has text, otherwise
        ' overwrite every match.
        w_FileterTmp = "処方コード ='" & "" & "' AND 年月日 = '" & m_strTaisyoDate & "'"
        Dim w_rowsEmpKey() As TT_服薬時点連絡事項Row = _
            CType(m_dtbTT_服薬時点連絡事項.Select(w_FileterTmp), TT_服薬時点連絡事項Row())

        If w_rowsEmpKey.Count = 0 Then
            If (tbxRenrakuJiko.Text <> "") Then
                Dim w_insRowKey As TT_服薬時点連絡事項Row = CType(m_dtbTT_服薬時点連絡事項.Rows.Add(), TT_服薬時点連絡事項Row)

                w_insRowKey.履歴コード = "1"
                w_insRowKey.利用者コード = m_strRiyousyaCD
                w_insRowKey.処方コード = ""
                w_insRowKey.入力機関種別コード = "1"
                w_insRowKey.連絡記述機関コード = ClientDefines.c_strKikanCode
                w_insRowKey.施設コード = ClientDefines.c_strKikanCode

                w_insRowKey.その他連絡情報 = ConvStr(tbxRenrakuJiko.Text, "")
                w_insRowKey.年月日 = m_strTaisyoDate
                w_insRowKey.開始年月日 = "00010101"
                w_insRowKey.終了年月日 = "99991231"
                w_insRowKey.AcceptChanges()
            End If
        Else
            For w_int2 As Integer = 0 To w_rowsEmpKey.Count - 1
                w_rowsEmpKey(w_int2).その他連絡情報 = ConvStr(tbxRenrakuJiko.Text, "")
                w_rowsEmpKey(w_int2).AcceptChanges()
            Next
        End If


        ' Rebuilds m_clsArrFukuInf from month rows of the target date only, leaving out the
        ' all-codes row m_strCstSyohoCDAll. ReDim Preserve grows the array one slot per match, and
        ' iSecNo is 1-based. The array is resized only when a row matches.
        Dim w_int3 As Integer = 0
        For Each w_row1 In m_dtbTT_服薬時点１情報OfMonth
            If w_row1.年月日 = m_strTaisyoDate _
                And w_row1.処方コード <> m_strCstSyohoCDAll Then
                ReDim Preserve m_clsArrFukuInf(w_int3)
                m_clsArrFukuInf(w_int3) = New ClsInFukuyakuInfoData
                m_clsArrFukuInf(w_int3).iSecNo = w_int3 + 1
                m_clsArrFukuInf(w_int3).strSistuCD = w_row1.施設コード
                m_clsArrFukuInf(w_int3).strRiyouCD = w_row1.利用者コード
                m_clsArrFukuInf(w_int3).strSyohouCD = w_row1.処方コード
                m_clsArrFukuInf(w_int3).strNengappi = w_row1.年月日
                m_clsArrFukuInf(w_int3).strJitenCD = w_row1.時点コード
                m_clsArrFukuInf(w_int3).strSflg = CStr(w_row1.済フラグ)
                m_clsArrFukuInf(w_int3).strCflg = CStr(w_row1.中止フラグ)
                m_clsArrFukuInf(w_int3).strYKubun = w_row1.区分
                m_clsArrFukuInf(w_int3).strJosu = w_row1.錠数
                m_clsArrFukuInf(w_int3).strShikiCD = w_row1.識別コード
                m_clsArrFukuInf(w_int3).strKSbtCD = w_row1.薬種別コード
                m_clsArrFukuInf(w_int3).strJitenMemo = w_row1.頓服記述
                m_clsArrFukuInf(w_int3).nFlg = w_row1.フラグ
                m_clsArrFukuInf(w_int3).strRegisterOPCD = PharmaLibClient.ClientDefines.c_stuOperator.strOPCD
                w_int3 += 1
            End If
        Next

        w_int3 = 0
        ' Facility-side contact entries: rows for the selected code plus the empty-code general
        ' row, matched by code only. Kind is "1", the input code is the row's facility code, and
        ' the general text is filled in only for the empty-code row.
        For Each w_row2 In m_dtbTT_服薬時点連絡事項
            If w_row2.処方コード = cmbSyohosenNo.SelectedValue _
                Or w_row2.処方コード = "" Then
                ReDim Preserve m_clsArrFukuContact(w_int3)
                m_clsArrFukuContact(w_int3) = New ClsInFukuyakuContactData
                m_clsArrFukuContact(w_int3).iSecNo = w_int3 + 1
                m_clsArrFukuContact(w_int3).strSistuCD = w_row2.施設コード
                m_clsArrFukuContact(w_int3).strRiyouCD = w_row2.利用者コード
                m_clsArrFukuContact(w_int3).strSyohouCD = w_row2.処方コード
                m_clsArrFukuContact(w_int3).strNengappi = w_row2.年月日
                m_clsArrFukuContact(w_int3).strKSbtCD = "1"
                m_clsArrFukuContact(w_int3).strInpKCD = w_row2.施設コード

                m_clsArrFukuContact(w_int3).strGReJikou = w_row2.施設連絡情報
                If w_row2.処方コード = "" Then
                    m_clsArrFukuContact(w_int3).strNReJikou = w_row2.その他連絡情報
                End If
                m_clsArrFukuContact(w_int3).strRegisterOPCD = PharmaLibClient.ClientDefines.c_stuOperator.strOPCD
                w_int3 += 1
            End If
        Next

        w_int3 = 0
        ' Pharmacy-side entries cover only the selected code. Kind is "3", the input code is
        ' m_strYakkyokuCD, and the text comes from 薬局連絡情報 with an empty second text.
        For Each w_row3 In m_dtbTT_服薬時点連絡事項
            If w_row3.処方コード = cmbSyohosenNo.SelectedValue Then
                ReDim Preserve m_clsArrFukuContFromY(w_int3)
                m_clsArrFukuContFromY(w_int3) = New ClsInFukuyakuContactData
                m_clsArrFukuContFromY(w_int3).iSecNo = w_int3 + 1
                m_clsArrFukuContFromY(w_int3).strSistuCD = w_row3.施設コード
                m_clsArrFukuContFromY(w_int3).strRiyouCD = w_row3.利用者コード
                m_clsArrFukuContFromY(w_int3).strSyohouCD = w_row3.処方コード
                m_clsArrFukuContFromY(w_int3).strNengappi = w_row3.年月日
                m_clsArrFukuContFromY(w_int3).strKSbtCD = "3"
                m_clsArrFukuContFromY(w_int3).strInpKCD = m_strYakkyokuCD
                m_clsArrFukuContFromY(w_int3).strGReJikou = w_row3.薬局連絡情報
                m_clsArrFukuContFromY(w_int3).strNReJikou = ""
                m_clsArrFukuContFromY(w_int3).strRegisterOPCD = PharmaLibClient.ClientDefines.c_stuOperator.strOPCD
                w_int3 += 1
            End If
        Next

        ' Every path ends here with True, so a caller sees failure only as a thrown exception.
        Return True
    End Function

#End Region

#Region "キー変数、DB参照系"

#End Region

#Region "コントロール操作関連メソッド"
    ''' <summary>
    ''' コントロール初期化処理、連絡情報、処方箋情報
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ClearControls()
        '連絡情報初期化
        tbxRenrakuJikoStoY.Text = ""
        tbxRenrakuJikoYtoS.Text = ""
        tbxRenrakuJiko.Text = ""

        '処方箋情報表示初期化
        lblSyohoubi.Text = ""
        ' Clearing lblZanyaku matters to SetDayChangerFromCal, which hides the info panel when
        ' this label is empty and the selected date has no calendar note.
        lblSyohouHakkou.Text = ""
        lblZanyaku.Text = ""
    End Sub
    ''' <summary>
    ''' 日付付きデータ参照時、DayChangerの初期化処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetDayChangerFromCal()

        'DayChangerの印字
        lblDayChangerDisp.Text = ConvertModule.GetWarekiFromDate(gccCalendar.SelectedDate)

        '一括モード切り替えなし
        If m_bIsAllMode = False Then
            'カレンダー更新制御パネル表示する場合の抑制
            If gccCalendar.Notes(gccCalendar.SelectedDate) Is Nothing _
                And lblZanyaku.Text = "" Then
                ' In single mode the panel is shown if the date has a calendar note or a
                ' remaining-medicine text; in all mode its visibility is not changed here.
                gccTblSyohosenInfo.Visible = False
            Else
                gccTblSyohosenInfo.Visible = True
            End If
        End If

    End Sub
    ''' <summary>
    ''' 保存前の入力チェック
    ''' </summary>
    ''' <remarks></remarks>
    Private Function CheckPostData() As Boolean
        ' With this body, btnSave_Click always goes on to the save confirmation.
        Return True
    End Function
    ''' <summary>
    ''' 画面全体の制御処理、連絡事項を更新化
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub DisableInputCtrlAndContact()
        ' The general contact box is locked when the prescription table has no rows, and is
        ' editable otherwise.
        If m_dtbTT_処方箋情報.Rows Is Nothing OrElse m_dtbTT_処方箋情報.Rows.Count = 0 Then
            tbxRenrakuJiko.ReadOnly = True
        Else
            tbxRenrakuJiko.ReadOnly = False
        End If
    End Sub
#End Region

#Region "キー附属処理"

    ''' <summary>
    ''' 処方データテーブルの更新判定処理（データテーブルの行ごとのフラグを見て判断）
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function CheckModifyDataTable() As Boolean
        ' Returns True at the first Modified bound row; a row accepted in the stop-checkbox
        ' handler no longer counts.
        For w_ictCt As Integer = 0 To m_dtb服薬時点１情報内服.Count - 1
            If m_dtb服薬時点１情報内服(w_ictCt).RowState = DataRowState.Modified Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' 例外にログの添付情報を追加する処理
    ''' </summary>
    ''' <param name="ex">ログ添付対象例外</param>
    ''' <remarks></remarks>
    Private Sub AddExceptionInfo(ByVal ex As Exception)
        ' The keys go into Exception.Data so that the logged report carries the user code and
        ' target date.
        ex.Data.Add("利用者コード", m_strRiyousyaCD)
        ex.Data.Add("対象年月日", m_strTaisyoDate)
    End Sub

    ''' <summary>
    ''' 戻るボタンのクリックイベント、変更無視で遷移するかの選択
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        Try
            ' Or evaluates both change checks. The discard prompt appears only when something
            ' changed, and answering no keeps the form open; otherwise the parent form goes back.
            If (ClientFunctions.CheckInputUpdate(Me, m_dctControl) Or CheckModifyDataTable) _
                AndAlso AskMsgBox(My.Resources.CM_C_BeDisposed) = False Then
                Exit Sub
            End If

            '戻る処理
            ClientDefines.c_frmParent.BackToPrevious()

            '例外処理
        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)

            '致命的例外 フォームを閉じて呼び出し元に戻る
            ClientDefines.c_frmParent.CloseFormForException(Me)
        End Try

    End Sub

    ''' <summary>
    ''' 保存ボタンのクリック処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Async Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try

            'チェック処理
            If CheckPostData() = False Then Exit Sub

            '保存確認 キャンセルの場合処理中止
            If AskMsgBox(My.Resources.CM_C_Save) = False Then
                CustomMsgBox(My.Resources.CM_I_Canceled)
                Exit Sub
            End If

            ' Set before the await, so it is already True while the post runs and stays True if
            ' the post throws.
            m_bIsSaved = True

            '保存処理
            Await PostDataAsync()

            '例外処理
        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)

            '致命的例外 フォームを閉じて呼び出し元に戻る
            ClientDefines.c_frmParent.CloseFormForException(Me)
        End Try
    End Sub

#Region "DayChanger等処理"

    ''' <summary>
    ''' 前の日ボタンクリック、データ更新及び存在チェック（再セット）
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub lblPrevDayArrow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblDayChangerArrowL.Click, lblDayChangerPrev.Click
        Try
            ' Moves the calendar back one day; both the arrow and the label are wired here, and
            ' going below the earliest date throws into the catch.
            gccCalendar.SelectedDate = gccCalendar.SelectedDate.AddDays(-1)
        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)

            '致命的例外 フォームを閉じて呼び出し元に戻る
            ClientDefines.c_frmParent.CloseFormForException(Me)
        End Try
    End Sub

    ''' <summary>
    ''' 次の日ボタンクリック、データ更新及び存在チェック（再セット）
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub lblNextDayArrow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblDayChangerArrowR.Click, lblDayChangerNext.Click
        Try


            ' Same as the previous-day handler, but one day forward.
            gccCalendar.SelectedDate = gccCalendar.SelectedDate.AddDays(1)
        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)

            '致命的例外 フォームを閉じて呼び出し元に戻る
            ClientDefines.c_frmParent.CloseFormForException(Me)
        End Try
    End Sub

    ''' <summary>
    ''' ComboBoxドロップダウンの度初期化を行わないように保持
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cbxSyohosenNo_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSyohosenNo.DropDown
        Try
            ' Kept so that a declined change in SelectionChangeCommitted can restore the index
            ' that was shown before.
            m_nSelectedNo = cmbSyohosenNo.SelectedIndex

            '例外処理
        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)

            '致命的例外 フォームを閉じて呼び出し元に戻る
            ClientDefines.c_frmParent.CloseFormForException(Me)
        End Try
    End Sub

    ''' <summary>
    ''' 処方番号の変更検出処理、表示内容の読込制御
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cbxSyohosenNo_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSyohosenNo.SelectionChangeCommitted
        Try

            '処方選択変更時の操作
            '変更検出処理、キャンセルの場合、元に戻して処理中断
            If (ClientFunctions.CheckInputUpdate(Me, m_dctControl) Or CheckModifyDataTable) _
                AndAlso AskMsgBox(My.Resources.CM_C_BeDisposed) = False Then
                ' Setting SelectedIndex from code does not raise SelectionChangeCommitted, so
                ' restoring the index does not re-enter this handler.
                cmbSyohosenNo.SelectedIndex = m_nSelectedNo
                Exit Sub
            End If

            ' Index 0 is the all-prescriptions entry: both contact boxes become read-only and the
            ' pharmacy code is cleared. In single mode only tbxRenrakuJikoStoY is made editable,
            ' tbxRenrakuJikoYtoS keeps its current ReadOnly state, and the pharmacy code is the
            ' chosen prescription's.
            If cmbSyohosenNo.SelectedIndex = 0 Then
                m_bIsAllMode = True
                tbxRenrakuJikoStoY.ReadOnly = True
                tbxRenrakuJikoYtoS.ReadOnly = True
                m_strYakkyokuCD = ""
            Else
                m_bIsAllMode = False
                tbxRenrakuJikoStoY.ReadOnly = False
                ' The combo index and the m_dtSyohouCodes index are assumed to line up, with index
                ' 0 as the all entry.
                m_strYakkyokuCD = m_dtSyohouCodes(cmbSyohosenNo.SelectedIndex).etc1
            End If
            'テーブルからコントロールへの格納
            SetDataTableToControlsAll()

            'カレンダーコントロール及び内部潜在テーブルへのデータ格納
            SetDetailDataToCalender()

            '薬剤コントロールの情報参照テーブルへの格納
            SetDataTableToFukuyakuControl()

            '処方箋存在チェックのための情報部初期化
            If m_bIsAllMode = False Then
                ' Unlike SetDayChangerFromCal, this check looks only at the calendar note and not
                ' at lblZanyaku.
                If gccCalendar.Notes(CType(gccCalendar.SelectedDate, Date)) Is Nothing Then
                    gccTblSyohosenInfo.Visible = False
                Else
                    gccTblSyohosenInfo.Visible = True
                End If
            Else
                gccTblSyohosenInfo.Visible = False
            End If

            ' The counters are refreshed after the reload, since the boxes may now hold different
            ' text.
            UpdateLblWordCnt(tbxRenrakuJikoStoY, gccLblRenrakuJikoStoY_Cnt)
            UpdateLblWordCnt(tbxRenrakuJikoYtoS, gccLblRenrakuJikoYtoS_Cnt)
            UpdateLblWordCnt(tbxRenrakuJiko, gccLblRenrakuJikoCnt)
            m_strShohoCD = ConvStr(cmbSyohosenNo.SelectedValue, "")

            '例外処理
        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)

            '致命的例外 フォームを閉じて呼び出し元に戻る
            ClientDefines.c_frmParent.CloseFormForException(Me)
        End Try
    End Sub
#End Region

#Region "薬情報記述部関連処理群"

    ''' <summary>
    ''' 止チェックボックス制御
    ''' </summary>
    ''' <param name="sender">処方（１つ）チェックボックス</param>
    ''' <param name="e"></param>
    ''' <remarks>処方（１つ）チェックボックス／処方（全てチェックボックス）</remarks>
    Private Sub 時点CheckBox_止_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk起床時_止.CheckedChanged,
                                                                         chk朝食_前_止.CheckedChanged,
                                                                         chk寝る前_止.CheckedChanged,
                                                                         chkその他_止.CheckedChanged,
                                                                         chk昼食_前_止.CheckedChanged,
                                                                         chk夕食_前_止.CheckedChanged,
                                                                         chk朝食_他_止.CheckedChanged,
                                                                         chk朝食_後_止.CheckedChanged,
                                                                         chk朝食_直後_止.CheckedChanged,
                                                                         chk昼食_他_止.CheckedChanged,
                                                                         chk昼食_後_止.CheckedChanged,
                                                                         chk昼食_直後_止.CheckedChanged,
                                                                         chk夕食_他_止.CheckedChanged,
                                                                         chk夕食_後_止.CheckedChanged,
                                                                         chk夕食_直後_止.CheckedChanged,
                                                                         chk夕食_間_止.CheckedChanged,
                                                                         chk昼食_間_止.CheckedChanged,
                                                                         chk朝食_間_止.CheckedChanged,
                                                                         chk夕食_直前_止.CheckedChanged,
                                                                         chk朝食_直前_止.CheckedChanged,
                                                                         chk昼食_直前_止.CheckedChanged

        ' The handler is wired only to 止 check boxes, so the cast is to CheckBox.
        Dim w_chkBox止 As CheckBox = CType(sender, CheckBox)

        ' Each 止 box has a paired 済 box; checking 止 forces 済 off and disables it.
        Dim w_chkBox済 As CheckBox = Get済CheckBoxBy止CheckBox(w_chkBox止)
        If w_chkBox止.CheckState = System.Windows.Forms.CheckState.Checked Then
            w_chkBox済.Enabled = False
            w_chkBox済.CheckState = System.Windows.Forms.CheckState.Unchecked
            Dim w_bind済 As Binding = w_chkBox済.DataBindings.Item("CheckState")
            ' The 済 box's CheckState binding may be missing or unbound, and detached rows are
            ' skipped.
            If w_bind済 IsNot Nothing AndAlso w_bind済.DataSource IsNot Nothing Then
                Dim w_row As TT_服薬時点１情報Row = DirectCast(w_bind済.DataSource, TT_服薬時点１情報Row)
                If w_row.RowState <> DataRowState.Detached Then
                    w_row.済フラグ = 0
                    ' Writes 0 to the bound row and accepts it, so this forced clear leaves the
                    ' row Unchanged and it is not counted as a pending edit.
                    w_row.AcceptChanges()
                End If
            End If
        Else
            ' Unchecking 止 only re-enables 済; its earlier value is not restored.
            w_chkBox済.Enabled = True
        End If

    End Sub

#End Region

#Region "連絡情報記述部"
    ''' <summary>
    ''' 連絡事項入力欄が変更時のLabelカウント制御
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub tbxRenrakuJikoStoY_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbxRenrakuJikoStoY.TextChanged
        Try
            ' Keeps the facility-to-pharmacy counter label in step with every text change.
            UpdateLblWordCnt(tbxRenrakuJikoStoY, gccLblRenrakuJikoStoY_Cnt)
            '例外処理
        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)

            '致命的例外 フォームを閉じて呼び出し元に戻る
            ClientDefines.c_frmParent.CloseFormForException(Me)
        End Try

    End Sub


    ''' <summary>
    ''' 連絡事項入力欄が変更時のLabelカウント制御
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub tbxRenrakuJikoYtoS_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbxRenrakuJikoYtoS.TextChanged
        Try
            ' Same counter refresh for the pharmacy-to-facility box.
            UpdateLblWordCnt(tbxRenrakuJikoYtoS, gccLblRenrakuJikoYtoS_Cnt)
            '例外処理
        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)

            '致命的例外 フォームを閉じて呼び出し元に戻る
            ClientDefines.c_frmParent.CloseFormForException(Me)
        End Try

    End Sub

    ''' <summary>
    ''' 連絡事項入力欄が変更時のLabelカウント制御
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub tbxRenrakuJiko_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbxRenrakuJiko.TextChanged
        Try
            ' Same counter refresh for the general contact box.
            UpdateLblWordCnt(tbxRenrakuJiko, gccLblRenrakuJikoCnt)
            '例外処理
        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)

            '致命的例外 フォームを閉じて呼び出し元に戻る
            ClientDefines.c_frmParent.CloseFormForException(Me)
        End Try

    End Sub
#End Region

#End Region

#Region "削除候補"


    ''' <summary>
    ''' メモ入力欄が変更時のLabelカウント制御
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub tbxMemo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbxMemo.TextChanged
        Try
            ' Same counter refresh pattern applied to the memo box and its label.
            UpdateLblWordCnt(tbxMemo, gccLblMemoCnt)
            '例外処理
        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)

            '致命的例外 フォームを閉じて呼び出し元に戻る
            ClientDefines.c_frmParent.CloseFormForException(Me)
        End Try

    End Sub

#End Region

End Class
