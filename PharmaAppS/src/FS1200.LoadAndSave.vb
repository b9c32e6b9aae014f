Imports PharmaLibGlobal
Imports PharmaLibUtility
Imports PharmaLibClient
Imports PharmaLibClient.ClientDefines
Imports PharmaLibClient.ClientFunctions
Imports PharmaLibClient.ClientModules
Imports PharmaAppS.DSetCommon

Partial Public Class FS1200
    Inherits System.Windows.Forms.Form

    ''' <summary>SetReadDataToDataTable の読込先</summary>
    Private Enum enSQLNum
        ''' <summary>処方箋情報（TT_処方箋情報）</summary>
        Syohousen
        ''' <summary>服薬時点連絡事項（TT_服薬時点連絡事項）</summary>
        Renraku
    End Enum

    ''' <summary>全ての処方（処方箋コードの「全て」）</summary>
    Private Const m_strCstSyohoCDAll As String = "99999999999"

    ''' <summary>服薬時点コード（起床時、朝昼夕×前・後・間・直前・直後・他、寝る前、その他）</summary>
    Private Shared ReadOnly m_strArrCstJitenCD() As String = {"01", "11", "12", "13", "14", "15", "19", "21", "22", "23", "24", "25", "29",
                                                              "31", "32", "33", "34", "35", "39", "41", "99"}

#Region "イベント"
    ''' <summary>
    ''' 画面表示時、対象日のデータを読み込んで表示する
    ''' </summary>
    Private Async Sub FS1200_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Load order is fixed: the calendar range comes first, then the target day's data, then
        ' the resident info is awaited. Loaded is raised only when all of these succeed, because
        ' any exception jumps straight to the Catch.
        Try
            InitGcCalendarRange(gccCalendar)
            LoadTaisyoDateData()
            '対象者情報
            Await UscRiyousyaInfo.LoadRiyousyaInfoAsync(m_strTaisyoDate, m_strRiyousyaCD)
            RaiseEvent Loaded(Me, EventArgs.Empty)

            '例外処理
        Catch ex As Exception
            ' Every load failure is treated as fatal. The exception is annotated and reported,
            ' then the parent closes this form.
            AddExceptionInfo(ex)
            OutputException(Me, ex)

            '致命的例外 フォームを閉じて呼び出し元に戻る
            ClientDefines.c_frmParent.CloseFormForException(Me)
        End Try
    End Sub

    ''' <summary>
    ''' カレンダーの日付変更（日付矢印を含む）、変更を捨てるか確認して選んだ日を読み込む
    ''' </summary>
    Private Sub gccCalendar_SelectedDateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gccCalendar.SelectedDateChanged
        Try
            ' m_bIsSyokika is True while the form moves the calendar itself, during a reload or
            ' the revert below, so those changes do not re-enter this handler.
            If m_bIsSyokika Then Exit Sub

            ' Or, not OrElse, so both change checks always run. The discard prompt appears only
            ' when the bound controls or the DataTables hold edits. Answering no keeps the old
            ' date.
            If (ClientFunctions.CheckInputUpdate(Me, m_dctControl) Or CheckModifyDataTable()) _
                AndAlso AskMsgBox(My.Resources.CM_C_BeDisposed) = False Then
                ' 元の日付に戻す
                m_bIsSyokika = True
                ' Setting SelectedDate raises this event again. The flag around it makes that
                ' nested call exit at once.
                gccCalendar.SelectedDate = ConvertModule.ConvertDate(m_strTaisyoDate)
                m_bIsSyokika = False
                Exit Sub
            End If

            ' The target date is kept as eight-digit yyyyMMdd text, the same form used in every
            ' request URL and DataTable filter in this class.
            m_strTaisyoDate = CType(gccCalendar.SelectedDate, Date).ToString("yyyyMMdd")
            LoadTaisyoDateData()

            '例外処理
        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)

            '致命的例外 フォームを閉じて呼び出し元に戻る
            ClientDefines.c_frmParent.CloseFormForException(Me)
        End Try
    End Sub

    ''' <summary>
    ''' 処方入力ボタン、選んだ処方で処方入力ダイアログを開き、更新されたら読み直す
    ''' </summary>
    Private Sub btnSyohouInput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSyohouInput.Click
        Try
            ' Same unsaved-change guard as the calendar. Declining leaves the screen untouched and
            ' the dialog is never opened.
            If (ClientFunctions.CheckInputUpdate(Me, m_dctControl) Or CheckModifyDataTable()) _
                AndAlso AskMsgBox(My.Resources.CM_C_BeDisposed) = False Then
                Exit Sub
            End If

            ' The dialog receives the selected prescription code, or an empty string when nothing
            ' is selected.
            Using dlg As New DS1201(m_strRiyousyaCD, m_strTaisyoDate, ConvStr(cmbSyohosenNo.SelectedValue, ""))
                ClientDefines.c_frmParent.SetDialog(Me, dlg)

                ' Data is reloaded only when the dialog reports an update.
                If dlg.isUpdate Then
                    LoadTaisyoDateData()
                End If
            End Using

            '例外処理
        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)

            '致命的例外 フォームを閉じて呼び出し元に戻る
            ClientDefines.c_frmParent.CloseFormForException(Me)
        End Try
    End Sub
#End Region

#Region "読込"
    ''' <summary>
    ''' 対象日の処方箋コード、服薬状況、処方箋情報、連絡事項、メモを読み込み、コントロールに表示する
    ''' </summary>
    Private Sub LoadTaisyoDateData()
        ' The flag covers the whole reload and is cleared in Finally even on failure. Setting the
        ' combo and the calendar below would otherwise run the change handlers.
        m_bIsSyokika = True
        Try
            ' Both tables are created on the first load only and then reused. The server loaders
            ' clear their rows on each reload.
            If m_dtbTT_処方箋情報 Is Nothing Then
                m_dtbTT_処方箋情報 = New TT_処方箋情報DataTable
                m_dtbTT_服薬時点連絡事項 = New TT_服薬時点連絡事項DataTable
            End If

            '処方箋コード（先頭は「全て」）、選んでいた処方を続けて選ぶ（無ければ最初の処方）
            m_dtSyohouCodes = GetEnableYakujoSyohoCodes(m_strTaisyoDate, c_strKikanCode, m_strRiyousyaCD, True)
            cmbSyohosenNo.DisplayMember = "Name"
            cmbSyohosenNo.ValueMember = "Code"
            cmbSyohosenNo.DataSource = m_dtSyohouCodes
            ' Index 1, the first real prescription, is the default when one exists, otherwise
            ' index 0, "all". The loop then picks the row whose code equals the remembered
            ' m_strShohoCD. Example: codes [all, A, B] with B remembered gives 2; with C
            ' remembered, which is absent on this date, it gives 1.
            Dim w_nIndex As Integer = If(m_dtSyohouCodes.Count > 1, 1, 0)
            For w_int As Integer = 0 To m_dtSyohouCodes.Count - 1
                If m_dtSyohouCodes(w_int).Code = m_strShohoCD Then w_nIndex = w_int
            Next
            cmbSyohosenNo.SelectedIndex = w_nIndex
            ' Index 0 is all-prescriptions mode. Both direction text boxes become read-only and no
            ' pharmacy code is kept. When a single prescription is chosen, only the
            ' facility-to-pharmacy box is made writable again.
            m_bIsAllMode = (w_nIndex = 0)
            If m_bIsAllMode Then
                tbxRenrakuJikoStoY.ReadOnly = True
                tbxRenrakuJikoYtoS.ReadOnly = True
                m_strYakkyokuCD = ""
            Else
                tbxRenrakuJikoStoY.ReadOnly = False
                '選んだ処方の薬局
                m_strYakkyokuCD = m_dtSyohouCodes(w_nIndex).etc1
            End If

            'サーバーから読込
            SetSyohoDetailInfoFromWebApi()
            ' The prescription and contact loaders iterate m_dtSyohouCodes from index 1, so the
            ' code list must already be loaded, as it is above.
            SetSyohoDtbFromWebApi()
            SetContactDtbFromWebApi()
            SetCommentFromWebApi()

            'コントロールへ表示
            SetDataTableToControlsAll()
            ' The calendar step rebuilds the month table that SetDataTableToFukuyakuControl then
            ' filters for the target day, so these two calls must keep this order.
            SetDetailDataToCalender()
            SetDataTableToFukuyakuControl()
            ' This raises SelectedDateChanged, which returns at once because m_bIsSyokika is still
            ' True.
            gccCalendar.SelectedDate = ConvertModule.ConvertDate(m_strTaisyoDate)
            If m_bIsAllMode Then gccTblSyohosenInfo.Visible = False
            SetDayChangerFromCal()
            DisableInputCtrlAndContact()

            ' The character counters are refreshed after the text boxes receive their loaded
            ' values.
            UpdateLblWordCnt(tbxRenrakuJikoStoY, gccLblRenrakuJikoStoY_Cnt)
            UpdateLblWordCnt(tbxRenrakuJikoYtoS, gccLblRenrakuJikoYtoS_Cnt)
            UpdateLblWordCnt(tbxRenrakuJiko, gccLblRenrakuJikoCnt)
            UpdateLblWordCnt(tbxMemo, gccLblMemoCnt)
            ' The actual combo selection becomes the remembered code for the next reload.
            m_strShohoCD = ConvStr(cmbSyohosenNo.SelectedValue, "")
        Finally
            m_bIsSyokika = False
        End Try
    End Sub

    ''' <summary>メモ（服薬コメント）をサーバーから読込</summary>
    Private Sub SetCommentFromWebApi()
        ' Declared outside Try so that the Catch can attach whatever URL was built.
        Dim strTextUrl As String = ""

        Try
            strTextUrl = CreateApiUrl(m_strCstApiUrlGetComment, {m_strTaisyoDate, c_strKikanCode, m_strRiyousyaCD})
            ' The new list replaces the previous one. Only its first element is shown as the memo.
            m_stuLstComment = PharmaLibClient.ClsWebApiOfT(Of StuFukuyakuCommentData).GetLstData(strTextUrl)
        Catch ex As Exception
            ' The URL is stored in the original exception's Data. That exception becomes the
            ' InnerException of the wrapper, whose message names the failed step.
            ex.Data.Add("URL", strTextUrl)
            Throw New Exception(String.Format(My.Resources.CM_X_Exception, "サーバーから服薬コメントデータ取得"), ex)
        End Try
    End Sub

    ''' <summary>
    ''' サーバーから受けたJSONをDataTableへ追加する。連絡事項は処方コードと年月日ごとに1行にまとめる
    ''' （施設→薬局、薬局→施設は入力機関種別 "1"/"3" の記述、施設内連絡は処方コード空の行）。
    ''' </summary>
    ''' <param name="strJson">サーバーから受けたJSON</param>
    ''' <param name="enmSQLNum">読込先</param>
    Private Sub SetReadDataToDataTable(ByVal strJson As String, ByVal enmSQLNum As enSQLNum)
        ' Prescription JSON is written straight into the typed table. Contact JSON goes through a
        ' temporary table so that its rows can be merged below.
        If enmSQLNum = enSQLNum.Syohousen Then
            SetDatatableDataCommon.SetValuesDt(m_dtbTT_処方箋情報, strJson)
            Exit Sub
        End If

        ' Untyped string columns named like the JSON fields receive the raw records before they
        ' are copied into the typed contact table.
        Dim w_dtbContact As New DataTable
        For Each strCol As String In {"SistuCD", "RiyouCD", "SyohouCD", "Nengappi", "KSbtCD", "InpKCD", "GReJikou", "NReJikou"}
            w_dtbContact.Columns.Add(strCol, GetType(String))
        Next
        SetDatatableDataCommon.SetValuesDt(w_dtbContact, strJson)

        For Each w_rowIn As DataRow In w_dtbContact.Rows
            Dim strSyohouCD As String = ConvStr(w_rowIn("SyohouCD"), "")
            Dim strNengappi As String = ConvStr(w_rowIn("Nengappi"), "")
            ' One typed row is kept per pair of prescription code and date. The first record for a
            ' pair creates the row, and later records update that same row.
            Dim w_rows() As TT_服薬時点連絡事項Row = CType(m_dtbTT_服薬時点連絡事項.Select(
                "処方コード ='" & strSyohouCD & "' AND 年月日 = '" & strNengappi & "'"), TT_服薬時点連絡事項Row())
            Dim w_row As TT_服薬時点連絡事項Row
            ' A new row gets history code "1" and the widest possible start and end dates, plus
            ' the identifying codes of the first record seen.
            If w_rows.Length = 0 Then
                w_row = CType(m_dtbTT_服薬時点連絡事項.Rows.Add(), TT_服薬時点連絡事項Row)
                w_row.履歴コード = "1"
                w_row.利用者コード = ConvStr(w_rowIn("RiyouCD"), "")
                w_row.処方コード = strSyohouCD
                w_row.入力機関種別コード = ConvStr(w_rowIn("KSbtCD"), "")
                w_row.連絡記述機関コード = ConvStr(w_rowIn("InpKCD"), "")
                w_row.施設コード = ConvStr(w_rowIn("SistuCD"), "")
                w_row.年月日 = strNengappi
                w_row.開始年月日 = "00010101"
                w_row.終了年月日 = "99991231"
            Else
                w_row = w_rows(0)
            End If
            ' Text with KSbtCD "3" goes to 薬局連絡情報, and any other value goes to 施設連絡情報. Example:
            ' records "1" and "3" for the same pair fill both columns of one row.
            If ConvStr(w_rowIn("KSbtCD"), "") = "3" Then
                w_row.薬局連絡情報 = ConvStr(w_rowIn("GReJikou"), "")
            Else
                w_row.施設連絡情報 = ConvStr(w_rowIn("GReJikou"), "")
            End If
            ' Only the row with an empty prescription code carries the in-facility note.
            If strSyohouCD = "" Then
                w_row.その他連絡情報 = ConvStr(w_rowIn("NReJikou"), "")
            End If
            ' Each merged row is accepted so that server-loaded values have row state Unchanged
            ' rather than Added or Modified.
            w_row.AcceptChanges()
        Next
    End Sub
#End Region

#Region "DataTableからコントロールへ"
    ''' <summary>選んだ処方の処方箋情報（処方日、交付日、残薬、服用期限、薬局、薬剤師、特記事項）を表示</summary>
    Private Sub SetDataTableToSyohoInfContol()
        Dim strCode As String = ConvStr(cmbSyohosenNo.SelectedValue, "")
        Dim w_rows() As TT_処方箋情報Row = CType(m_dtbTT_処方箋情報.Select("SyohouCD = '" & strCode & "'"), TT_処方箋情報Row())
        ' When no row matches the selected code, a new, unattached row is used instead, so the
        ' label assignments still have a row to read.
        Dim w_row As TT_処方箋情報Row = If(w_rows.Length > 0, w_rows(0), m_dtbTT_処方箋情報.NewTT_処方箋情報Row())

        lblSyohoubi.Text = GetWarekiOrEmpty(w_row.SyohouDate)
        lblSyohouHakkou.Text = GetWarekiOrEmpty(w_row.SHdate)
        lblFukuyoKigen.Text = GetWarekiOrEmpty(w_row.SEdate)
        lblYakkyokuNm.Text = w_row.IryouKNm
        lblYakkyokuTel.Text = w_row.IryouKTel
        lblYakuzaishi.Text = w_row.Yakuzaishi
        lblComment.Text = w_row.TokkiJiko

        '残薬（対象日の残り日数）
        lblZanyaku.Text = ""
        ' Remaining days come from the detail list, not from the prescription table. The last
        ' match for the target date and code wins; with no match the label stays empty. Missing
        ' arrays are treated as empty.
        For Each stuDetail As StuFukuyakuStatusDetailInfo In m_stuLstFukuStatDetailInf
            For Each stuDate As StuSyohoCalIinfo In If(stuDetail.ArrDateInfo, {})
                If stuDate.TDate <> m_strTaisyoDate Then Continue For
                For Each stuSyoho As StuFukuyakuIchiranSyohoInfo In If(stuDate.ArrSyohoData, {})
                    If stuSyoho.SyohouCD = strCode Then lblZanyaku.Text = stuSyoho.ZanNissu & "日分"
                Next
            Next
        Next
    End Sub

    ''' <summary>選んだ処方の連絡事項（全てのときは空）と、その日の施設内連絡を表示</summary>
    Private Sub SetDataTableToRenrakuJikoContol()
        Dim strStoY As String = ""
        Dim strYtoS As String = ""
        Dim strSonota As String = ""

        ' In all mode both direction texts stay empty.
        If Not m_bIsAllMode Then
            For Each w_row As TT_服薬時点連絡事項Row In m_dtbTT_服薬時点連絡事項.Select(
                "処方コード ='" & ConvStr(cmbSyohosenNo.SelectedValue, "") & "' AND 年月日 = '" & m_strTaisyoDate & "'")
                strStoY = w_row.施設連絡情報
                strYtoS = w_row.薬局連絡情報
            Next
        End If
        ' The in-facility note is read from the row with an empty code for the target date, in
        ' either mode.
        For Each w_row As TT_服薬時点連絡事項Row In m_dtbTT_服薬時点連絡事項.Select("処方コード ='' AND 年月日 = '" & m_strTaisyoDate & "'")
            strSonota = w_row.その他連絡情報
        Next

        SetLoadDataToControl(strStoY, tbxRenrakuJikoStoY, m_dctControl)
        SetLoadDataToControl(strYtoS, tbxRenrakuJikoYtoS, m_dctControl)
        SetLoadDataToControl(strSonota, tbxRenrakuJiko, m_dctControl)
    End Sub

    ''' <summary>
    ''' 服薬状況の月のデータを、カレンダーのメモ（選んだ処方が有効な日に「服用済数/服用数」）と月の服薬時点テーブルに格納
    ''' </summary>
    Private Sub SetDetailDataToCalender()
        Dim strCode As String = ConvStr(cmbSyohosenNo.SelectedValue, "")

        ' The notes are cleared and the month table is replaced on every call, so marks from the
        ' previous date or prescription cannot remain.
        gccCalendar.ClearNotes()
        m_dtbTT_服薬時点１情報OfMonth = New TT_服薬時点１情報DataTable

        For Each stuDetail As StuFukuyakuStatusDetailInfo In m_stuLstFukuStatDetailInf
            For Each stuDate As StuSyohoCalIinfo In If(stuDetail.ArrDateInfo, {})
                For Each stuSyoho As StuFukuyakuIchiranSyohoInfo In If(stuDate.ArrSyohoData, {})
                    ' In all mode each listed day shows that day's totals from AllSyohoData.
                    ' Otherwise only days listing the chosen code get a note. The note is
                    ' done/total; 3 of 4 doses gives "3/4".
                    If m_bIsAllMode OrElse stuSyoho.SyohouCD = strCode Then
                        Dim stuNote As StuFukuyakuIchiranSyohoInfo = If(m_bIsAllMode, stuDate.AllSyohoData, stuSyoho)
                        gccCalendar.Notes(ConvertModule.ConvertDate(stuDate.TDate)) = stuNote.SyohoEFukuCnt & "/" & stuNote.SyohoTFukuCnt
                    End If
                Next
            Next

            For Each stuDates As StuDatailFukuyakuDates In If(stuDetail.ArrDetaiFukuyakuDates, {})
                For Each stuInfo As StuDetaiFukuyakuInfo In If(stuDates.ArrDetaiFukuyakuInfo, {})
                    Dim w_row As TT_服薬時点１情報Row = CType(m_dtbTT_服薬時点１情報OfMonth.NewRow(), TT_服薬時点１情報Row)
                    w_row.時点コード = stuInfo.JitenCD
                    ' Val then CInt turns flag text into an integer. Text that is not numeric
                    ' becomes 0.
                    w_row.済フラグ = CInt(Val(stuInfo.Sflg))
                    w_row.中止フラグ = CInt(Val(stuInfo.Cflg))
                    w_row.フラグ = "0"
                    w_row.年月日 = stuInfo.TDate
                    w_row.処方コード = stuInfo.SyohouCD
                    w_row.施設コード = stuDates.SistuCD
                    w_row.利用者コード = stuInfo.RiyouCD
                    w_row.区分 = stuInfo.KbnCD
                    w_row.錠数 = CStr(stuInfo.Josu)
                    w_row.識別コード = stuInfo.SikiCD
                    w_row.薬種別コード = stuInfo.KuSbtCD
                    w_row.頓服記述 = stuInfo.JitenMemo
                    m_dtbTT_服薬時点１情報OfMonth.Rows.Add(w_row)
                Next
            Next
        Next
        ' Every imported row is accepted, so the month table starts with no pending changes.
        m_dtbTT_服薬時点１情報OfMonth.AcceptChanges()
    End Sub

    ''' <summary>
    ''' 対象日の内服の服薬時点（全てのときは時点ごとにまとめ、全処方で済／止のときだけ済／止）を、
    ''' 時点ごとの済・止チェックボックスに結び付ける。対象の無い時点は使えなくする。
    ''' </summary>
    Private Sub SetDataTableToFukuyakuControl()
        Dim strCode As String = ConvStr(cmbSyohosenNo.SelectedValue, "")

        m_dtb服薬時点１情報内服 = New TT_服薬時点１情報DataTable
        ' Keeps only the target day's rows with 区分 '1' and drops rows carrying the
        ' all-prescriptions code.
        For Each w_row As TT_服薬時点１情報Row In m_dtbTT_服薬時点１情報OfMonth.Select(
            "年月日 = '" & m_strTaisyoDate & "' AND 区分 = '1' AND 処方コード <> '" & m_strCstSyohoCDAll & "'")
            ' With a single prescription selected, rows of other prescriptions are skipped.
            If Not m_bIsAllMode AndAlso w_row.処方コード <> strCode Then Continue For
            Dim w_rowsDisp() As TT_服薬時点１情報Row = CType(m_dtb服薬時点１情報内服.Select("時点コード = '" & w_row.時点コード & "'"), TT_服薬時点１情報Row())
            If w_rowsDisp.Length = 0 Then
                m_dtb服薬時点１情報内服.ImportRow(w_row)
            Else
                ' Rows are merged per time slot with Math.Min, so the merged flag is 1 only when
                ' every prescription at that slot has 1. Example: at slot "12", flags 1 and 0 give
                ' 0, and the box is shown unchecked.
                w_rowsDisp(0).済フラグ = Math.Min(w_rowsDisp(0).済フラグ, w_row.済フラグ)
                w_rowsDisp(0).中止フラグ = Math.Min(w_rowsDisp(0).中止フラグ, w_row.中止フラグ)
            End If
        Next
        m_dtb服薬時点１情報内服.AcceptChanges()

        For Each strJitenCD As String In m_strArrCstJitenCD
            ' Each code maps to a named checkbox pair. Controls.Find searches nested containers,
            ' and the first hit is taken.
            Dim w_chk止 As CheckBox = CType(Me.Controls.Find(Get時点CheckBoxName(strJitenCD) & "_止", True)(0), CheckBox)
            Dim w_chk済 As CheckBox = Get済CheckBoxBy止CheckBox(w_chk止)
            ' Old bindings are removed so the boxes do not stay tied to rows of the replaced
            ' table.
            w_chk止.DataBindings.Clear()
            w_chk済.DataBindings.Clear()
            w_chk止.Checked = False
            w_chk済.Checked = False

            Dim w_rows() As TT_服薬時点１情報Row = CType(m_dtb服薬時点１情報内服.Select("時点コード = '" & strJitenCD & "'"), TT_服薬時点１情報Row())
            ' A slot with no row is left unchecked and disabled.
            w_chk止.Enabled = (w_rows.Length > 0)
            w_chk済.Enabled = (w_rows.Length > 0)
            If w_rows.Length > 0 Then
                BindCheckStateToFlag(w_chk済, w_rows(0), "済フラグ")
                BindCheckStateToFlag(w_chk止, w_rows(0), "中止フラグ")
            End If
        Next
        ' Accepting again after the bindings are attached leaves every row Unchanged as the
        ' starting point for user edits.
        m_dtb服薬時点１情報内服.AcceptChanges()
    End Sub

    ''' <summary>チェックボックスのCheckStateを行の整数フラグ（1=チェック）に結び付ける</summary>
    Private Sub BindCheckStateToFlag(ByVal chkTarget As CheckBox, ByVal w_row As TT_服薬時点１情報Row, ByVal strColumn As String)
        ' With formatting enabled, the Format and Parse handlers run. OnPropertyChanged writes
        ' each click to the row immediately.
        Dim w_bind As New Binding("CheckState", w_row, strColumn, True, DataSourceUpdateMode.OnPropertyChanged)
        AddHandler w_bind.Format, Sub(s As Object, e As ConvertEventArgs)
                                      ' Row to box: 1 becomes Checked and any other value
                                      ' Unchecked. Box to row: Checked becomes 1, anything else 0.
                                      e.Value = If(CInt(e.Value) = 1, CheckState.Checked, CheckState.Unchecked)
                                  End Sub
        AddHandler w_bind.Parse, Sub(s As Object, e As ConvertEventArgs)
                                     e.Value = If(CType(e.Value, CheckState) = CheckState.Checked, 1, 0)
                                 End Sub
        chkTarget.DataBindings.Add(w_bind)
    End Sub

    ''' <summary>止チェックボックスと対になる済チェックボックス</summary>
    Private Function Get済CheckBoxBy止CheckBox(ByVal chk止 As CheckBox) As CheckBox
        ' The pair is found by name alone, replacing "_止" with "_済" in the control name.
        Return CType(Me.Controls.Find(chk止.Name.Replace("_止", "_済"), True)(0), CheckBox)
    End Function

    ''' <summary>服薬時点コードのチェックボックス名（"_止"/"_済" の前まで）。例: 12 → chk朝食_後</summary>
    Private Function Get時点CheckBoxName(ByVal strJitenCD As String) As String
        ' Three codes have their own names. The others are decoded from their two digits.
        Select Case strJitenCD
            Case "01" : Return "chk起床時"
            Case "41" : Return "chk寝る前"
            Case "99" : Return "chkその他"
        End Select
        ' The first digit picks the meal and the second the timing. Example: "12" gives 朝食 and 後,
        ' so chk朝食_後; "39" gives chk夕食_他.
        Dim strMeal As String = {"朝食", "昼食", "夕食"}(CInt(strJitenCD.Substring(0, 1)) - 1)
        Dim strTiming As String = {"", "前", "後", "間", "直前", "直後", "", "", "", "他"}(CInt(strJitenCD.Substring(1, 1)))
        Return "chk" & strMeal & "_" & strTiming
    End Function

    ''' <summary>yyyyMMdd を和暦に（空なら空）</summary>
    Private Function GetWarekiOrEmpty(ByVal strDate As String) As String
        ' Empty input returns an empty string without calling the converter.
        If strDate = "" Then Return ""
        Return ConvertModule.GetWarekiFromStr(strDate)
    End Function
#End Region

#Region "保存"
    ''' <summary>
    ''' 画面の内容（服薬時点の済・止、連絡事項、メモ）をサーバーへ送信し、読み直す。
    ''' 全てのときの連絡事項は施設内連絡だけを送る。
    ''' </summary>
    Private Async Function PostDataAsync() As Task
        Try
            ShowLoading(Me)

            '送信データは画面から作る（UIスレッド）
            m_clsArrFukuInf = Nothing
            m_clsArrFukuContact = Nothing
            m_clsArrFukuContFromY = Nothing
            ControldataTodatatable()
            ' The memo is always sent as one comment with sequence number 1, even when its text is
            ' empty.
            Dim w_clsArrComment() As ClsInFukuyakuCommentData = {New ClsInFukuyakuCommentData With {
                .iSecNo = 1, .strSistuCD = c_strKikanCode, .strRiyouCD = m_strRiyousyaCD, .strNengappi = m_strTaisyoDate,
                .strComment = tbxMemo.Text, .strRegisterOPCD = c_stuOperator.strOPCD}}
            ' In all mode the contact data goes to the domestic-only URL.
            Dim strUrlContact As String = If(m_bIsAllMode, m_strCstApiUrlPostContactDomesticOnly, m_strCstApiUrlPostContact)

            ' The posts run off the UI thread in a fixed order: flags, contacts, pharmacy-side
            ' contacts, then the comment. The first failure stops the rest and lands in the Catch.
            Await Task.Run(Sub()
                               If m_clsArrFukuInf IsNot Nothing Then
                                   ClsWebApi.PostArrData(CreateApiUrl(m_strCstApiUrlPostFuku1), m_clsArrFukuInf)
                               End If
                               If m_clsArrFukuContact IsNot Nothing Then
                                   ClsWebApi.PostArrData(CreateApiUrl(strUrlContact), m_clsArrFukuContact)
                               End If
                               If m_clsArrFukuContFromY IsNot Nothing Then
                                   ClsWebApi.PostArrData(CreateApiUrl(m_strCstApiUrlPostContact), m_clsArrFukuContFromY)
                               End If
                               ClsWebApi.PostArrData(CreateApiUrl(m_strCstApiUrlPostComment), w_clsArrComment)
                           End Sub)

            ' The saved message and the reload happen only after every post has succeeded.
            HideLoading(Me)
            CustomMsgBox(My.Resources.CM_I_Saved)

            '保存後の内容で読み直す
            LoadTaisyoDateData()

        Catch objException As Exception
            ' The loading display is removed before the wrapped exception is passed to the caller.
            HideLoading(Me)
            Throw New System.Exception(String.Format(My.Resources.CM_X_Exception, "服薬情報送信"), objException)
        End Try
    End Function
#End Region

End Class
