' Code-behind for the DS1201 form, which lists one user's prescription information sheets for a
' target date and lets the user add, select, check and delete them.
' LoadIchiranRecAfterMakeDataTable fills the m_ lists from the Web API, and the grid click and
' load handlers set m_strSyohoCD to pick the current prescription. GetDefaultState and
' ChangeControlPropFromState turn the loaded data into Enabled and Visible settings.
' ExecAddYakujoBtn builds a new record and appends it to m_stuLstSyohosenInfData and
' m_dtbDispSyohou. m_bSyokika is held True while handlers change controls in code and is reset to
' False afterwards.
Imports System.Data.SqlClient
Imports PharmaLibGlobal.GlobalStatic
Imports PharmaLibGlobal.DbKbn.RecCdKbn
Imports PharmaLibClient.ClientDefines
Imports PharmaLibClient.ClientDefines.EnmControlPropetyType
Imports PharmaLibClient.ClientFunctions
Imports PharmaLibClient.ClientModules
Imports PharmaLibClient
Imports PharmaLibGlobal
Imports PharmaLibGlobal.DsetEtc
Imports PharmaLibUtility
Imports PharmaLibUtility.ConvertFunctions
Imports PharmaLibUtility.ConvertModule
Imports PharmaLibUtility.StringFunctions
Imports GrapeCity.Win.Editors

Partial Public Class DS1201
    Inherits System.Windows.Forms.Form

#Region "プライベート変数"
#End Region

#Region "プライベート定数"
#End Region

#Region "プライベートメソッド"
    'Dgv内容が有ればTrue
    Private Function CheckDataInputed(nowrow As DSetIchiran.DS0201Row) As Boolean
        Dim bRet As Boolean

        ' An empty 処方日 or 処方開始日 ends the check with False before any drug column is looked at.
        If nowrow.処方日 = "" Then
            Return False
        End If

        If nowrow.処方開始日 = "" Then
            Return False
        End If

        '薬剤名
        For yako As Byte = 0 To 8
            '内服1
            If nowrow("定期薬_" & m_strArrFukuyakuJ(yako, 0)) <> "" Then
                Return True
            End If
        Next

        ' After both dates pass, the result is True whether or not the loop found a drug name.
        bRet = True
        Return bRet

    End Function '=====CheckDataInputed

    ''' <summary>時点辞書</summary>
    ''' <param name="strSyohouCD"></param>
    Private Function MakeFukuyakuJitenDict(strSyohouCD As String) As Boolean
        ' The dictionary is rebuilt from scratch, so keys from a previous prescription never
        ' survive; a key is added only when a matching JitenCD record exists.
        m_dctJiten.Clear()

        For iCnt As Integer = 0 To 9
            Select Case iCnt
                ' Keys built here are "01" for iCnt 0, "41" for 4 and "99" for 9; iCnt 5 to 8
                ' match no Case and add nothing.
                Case 0, 4, 9
                    'iCnt 0:起床時 4:昼食（インデックス時間帯を辞書登録 5:19：最大時間帯を辞書登録
                    Dim strIndex As String
                    If iCnt = 9 Then
                        strIndex = CStr(iCnt) & "9"
                    Else
                        strIndex = CStr(iCnt) & "1"
                    End If
                    Dim stuLstFukuyakuInfoDataSub = From m In m_stuLstFukuyakuInfoData Where m.JitenCD = strIndex

                    If stuLstFukuyakuInfoDataSub.Count > 0 Then
                        ' Only the first record with this JitenCD is used; an empty Josu becomes
                        ' "0" before conversion to Single.
                        SaveValueToDictionaly(strIndex, CType(ConvStr(stuLstFukuyakuInfoDataSub(0).Josu, "0"), Single), m_dctJiten)
                    End If
                    Continue For
                Case 1, 2, 3
                    For i As Integer = 1 To 9
                        'iCnt 1-9:午前中各時間帯を辞書登録 10-18：午後各時間帯を辞書登録
                        Dim strIndex As String
                        ' Two-digit keys: iCnt 2 with i 7 gives "27", so this branch covers
                        ' "11"-"19", "21"-"29" and "31"-"39".
                        strIndex = CStr(iCnt) & CStr(i)
                        Dim stuLstFukuyakuInfoDataSub = From m In m_stuLstFukuyakuInfoData Where m.JitenCD = strIndex

                        If stuLstFukuyakuInfoDataSub.Count > 0 Then
                            SaveValueToDictionaly(strIndex, CType(ConvStr(stuLstFukuyakuInfoDataSub(0).Josu, "0"), Single), m_dctJiten)
                        End If

                    Next
            End Select

        Next

        Return True

    End Function

    ''' <summary>データテーブル作成後の一覧レコード読み込み</summary>
    Friend Function LoadIchiranRecAfterMakeDataTable() As Boolean
        Dim strGetApiUrl As String

        ' All three calls use the same target date, facility code and user code, and each replaces
        ' its whole m_ list.
        Try
            '利用者台帳ヘッダデータ取得
            strGetApiUrl = CreateApiUrl(m_strCstApiUrlGetRiyousya, m_strTaisyoDate, c_strKikanCode, m_strRiyousyaCD)
            m_stuLstRiyousyaDaicho = ClsWebApiOfT(Of StuRiyousyaIchiranData).GetLstData(strGetApiUrl)

            'ApiUrl作成し処方箋データ取得
            strGetApiUrl = CreateApiUrl(m_strCstApiUrlGetSyohosen, m_strTaisyoDate, c_strKikanCode, m_strRiyousyaCD)
            m_stuLstSyohosenInfData = ClsWebApiOfT(Of StuSyohosenInfData).GetLstData(strGetApiUrl)

            ' A prescription code chosen earlier is kept; only when none is set does the first
            ' returned prescription become current.
            If m_strSyohoCD = "" AndAlso m_stuLstSyohosenInfData.Count > 0 Then
                m_strSyohoCD = m_stuLstSyohosenInfData(0).SyohouCD
            End If

            '処方元医療機関コード取得
            strGetApiUrl = CreateApiUrl(m_strCstApiUrlGetIryoukikan, m_strTaisyoDate, c_strKikanCode, m_strRiyousyaCD)
            m_stuLsIryoukikanInfData = ClsWebApiOfT(Of StuIryoukikanInfData).GetLstData(strGetApiUrl)

            GetFukuyaku1RecordDataFromDatabase()

            Return True

        Catch ex As Exception
            ' Any failure in the fetches or the record load is rewrapped with MakeExceptionMsg(2),
            ' keeping the original as the inner exception.
            Throw New Exception(MakeExceptionMsg(2), ex)
        End Try

    End Function

    ''' <summary>薬情追加処理</summary>
    Private Sub ExecAddYakujoBtn()
        Dim strSyohoCD As String = ""
        Dim strSyohoCodeMax As String = ""
        Dim stuTempSyohosenInfData = New StuSyohosenInfData

        '内服データハードリセット
        m_stuLstFukuyakuInfoData.Clear()

        '画面クリア
        GdtSyohouHakko.Value = ConvdateStringToDate(m_strTaisyoDate)

        GdtSyohou.Value = ConvdateStringToDate(m_strTaisyoDate)

        GdtFukuSt.Value = ConvdateStringToDate(m_strTaisyoDate)
        GdtFukuEd.Value = ConvdateStringToDate(m_strTaisyoDate)

        '処方箋コード取得
        strSyohoCodeMax = GetSyohoCodeMaxFromWebAPI()

        If strSyohoCodeMax <> "" Then
            ' The next code is the target date plus the numeric suffix from RightTrim(…, 3)
            ' incremented and padded to three digits: a maximum ending "007" gives suffix "008".
            ' PadLeft never truncates, so "999" gives "1000".
            strSyohoCD = m_strTaisyoDate & CInt(RightTrim(ConvStr(strSyohoCodeMax, ""), 3) + 1).ToString.PadLeft(3, "0"c)
        Else
            ' With no existing code for the date, numbering starts at "001".
            strSyohoCD = m_strTaisyoDate & "001"
        End If

        m_strSyohoCD = strSyohoCD

        gccNumNissu.Text = "1"

        GtbNissu.Value = GtbNissu.Minimum

        '処方箋データに処方箋コード追加
        stuTempSyohosenInfData.No = m_stuLstSyohosenInfData.Count + 1
        stuTempSyohosenInfData.SyohouCD = m_strSyohoCD
        stuTempSyohosenInfData.SistuCD = c_strKikanCode
        stuTempSyohosenInfData.RiyouCD = m_strRiyousyaCD
        ' LeftTrim(…, 8) keeps the date part of the control's Number for the yyyymmdd-style
        ' fields.
        stuTempSyohosenInfData.SyohouDate = LeftTrim(Me.GdtSyohouHakko.Number, 8)
        stuTempSyohosenInfData.SHdate = LeftTrim(Me.GdtSyohouHakko.Number, 8)
        stuTempSyohosenInfData.SSdate = LeftTrim(Me.GdtFukuSt.Number, 8)

        '終了日は 開始日 + 処方期間 - 1
        Dim dtm As DateTime = ConvdateStringToDate(stuTempSyohosenInfData.SHdate)
        ' The end date is derived from SHdate (the issue-date control), not from SSdate. With
        ' Nisuu "1" it equals SHdate; with "7" it would be six days later.
        stuTempSyohosenInfData.SEdate = RemvdateStringSep(DateAdd(DateInterval.Day, CType(gccNumNissu.Text, Double) - 1, dtm))

        stuTempSyohosenInfData.SYEdate = LeftTrim(Me.GdtSyohouYukoEd.Number, 8)
        stuTempSyohosenInfData.Nisuu = gccNumNissu.Text
        stuTempSyohosenInfData.FukuHindo = "1"
        stuTempSyohosenInfData.TeikiyakuFlg = True
        m_stuLstSyohosenInfData.Add(stuTempSyohosenInfData)

        ' The display row's No is the row count after the add, so it matches its 1-based position
        ' in m_dtbDispSyohou.
        Dim drwSyohouSen As DSetIchiran.FS0210_SRow = m_dtbDispSyohou.Rows.Add
        drwSyohouSen.No = CType(m_dtbDispSyohou.Rows.Count, String)
        drwSyohouSen.処方日 = Me.GdtSyohouHakko.Text
        drwSyohouSen.処方コード = m_strSyohoCD
        '有効終了日は処方日と同じ
        GdtSyohouYukoEd.Value = GdtSyohou.Value

        ' Adding is blocked until the new record is saved or the state changes; the last grid row
        ' is then selected and made current.
        btnYakujoAdd.Enabled = False
        dgvYakujo.Rows(dgvYakujo.Rows.Count - 1).Selected = True
        dgvYakujo.CurrentCell = dgvYakujo(0, dgvYakujo.Rows.Count - 1)

    End Sub

    ''' <summary>描画先の処方コードを取得する処理</summary>
    Friend Function GetSyohoCodeMaxFromWebAPI() As String
        Dim strGetApiUrl As String = ""
        Try
            Dim lstGetValuesData As List(Of StuGetValuesData)
            Dim strSyohoCodeMax As String = ""

            strGetApiUrl = CreateApiUrl(m_strCstApiUrlGetSyohoCodeMax, m_strTaisyoDate, c_strKikanCode, m_strRiyousyaCD)
            lstGetValuesData = ClsWebApiOfT(Of StuGetValuesData).GetLstData(strGetApiUrl)

            ' An empty result gives "", which ExecAddYakujoBtn treats as "no code yet for this
            ' date".
            If lstGetValuesData.Count > 0 Then
                strSyohoCodeMax = lstGetValuesData(0).Value1
            End If

            Return strSyohoCodeMax
        Catch ex As Exception
            ' The URL is attached to the original exception before wrapping so the logged inner
            ' exception shows which call failed.
            ex.Data.Add("URL", strGetApiUrl)
            Throw New Exception(String.Format(My.Resources.Resources.CM_X_Exception, "サーバーから服薬一覧データ取得"), ex)
        End Try

    End Function

    ''' <summary>コントロールの初期設定</summary>
    Private Sub SetControlPropetys()
        dgvYakujo.MultiSelect = False

        gccNumNissu.Text = "1"

        ' With Maximum 30 the tick frequency below is 30 / 10 = 3.
        GtbNissu.Maximum = 30
        GtbNissu.Minimum = 1
        GtbNissu.Value = 1

        GtbNissu.TickFrequency = CType(GtbNissu.Maximum / 10, Integer)

    End Sub

    ''' <summary>初期表示時点での状態を取得する</summary>
    Private Function GetDefaultState() As EnmState
        ' Checks run in priority order: no rows, then Nisuu "0", then a non-regular flag, then an
        ' end date earlier than the target date. Only the first match is returned, so an old,
        ' non-regular prescription reports Warning_Rinjiyaku, not Warning_EndDateOver.
        If (m_dtbDispSyohou.Rows.Count = 0) Then
            Return EnmState.Empty
        ElseIf (m_stuSyohosenInfData.Nisuu = "0") Then
            Return EnmState.Warning_NotNaifuku
        ElseIf (m_stuSyohosenInfData.TeikiyakuFlg = False) Then
            Return EnmState.Warning_Rinjiyaku
        ElseIf ConvdateStringToDate(m_stuSyohosenInfData.SEdate) < GdtTaisyoDate.Value Then
            Return EnmState.Warning_EndDateOver
        Else
            Return EnmState.Editing
        End If


    End Function

    ''' <summary>処方箋対象の状態に基づいた各コントロールのプロパティを設定する</summary>
    ''' <param name="enmNewState"></param>
    Private Sub ChangeControlPropFromState(enmNewState As EnmState)
        ' The first Select sets the warning text and the second the enabled flags. The warning
        ' label is hidden for Empty, Editing and Registering.
        Select Case enmNewState
            Case EnmState.Warning_NotNaifuku
                lblWrnSub1.Text = "旧バージョンで作成された内服指示が含まれない薬情書の為、編集対象外です。"
                lblWrnSub1.Visible = True
            Case EnmState.Warning_Rinjiyaku
                lblWrnSub1.Text = "旧バージョンで作成された臨時薬用の薬情書の為、編集対象外です。"
                lblWrnSub1.Visible = True
            Case EnmState.Warning_EndDateOver
                lblWrnSub1.Text = "服薬終了日を過ぎている為、編集出来ません。"
                lblWrnSub1.Visible = True
            Case Else
                lblWrnSub1.Visible = False
        End Select

        Select Case enmNewState
            Case EnmState.Empty
                dgvYakujo.Enabled = True
                GdtSyohouHakko.Enabled = False
                cbxSyohoYak.Enabled = False
                tbxYakuzaishi.Enabled = False
                tbxTokkijiko.Enabled = False
                PnlSub1.Enabled = False
                btnYakujoAdd.Enabled = True
                btnYakujoDelete.Enabled = False
                btnSave.Enabled = False
            Case EnmState.Editing
                dgvYakujo.Enabled = True
                GdtSyohouHakko.Enabled = True
                cbxSyohoYak.Enabled = True
                tbxYakuzaishi.Enabled = True
                tbxTokkijiko.Enabled = True
                PnlSub1.Enabled = True
                btnYakujoAdd.Enabled = True
                btnYakujoDelete.Enabled = True
                btnSave.Enabled = True
            ' Registering disables the grid and the add button, so a new record cannot be left for
            ' another one until the state changes.
            Case EnmState.Registering
                dgvYakujo.Enabled = False
                GdtSyohouHakko.Enabled = True
                cbxSyohoYak.Enabled = True
                tbxYakuzaishi.Enabled = True
                tbxTokkijiko.Enabled = True
                PnlSub1.Enabled = True
                btnYakujoAdd.Enabled = False
                btnYakujoDelete.Enabled = True
                btnSave.Enabled = True
            Case EnmState.Warning_EndDateOver, EnmState.Warning_NotNaifuku, EnmState.Warning_Rinjiyaku
                dgvYakujo.Enabled = True
                GdtSyohouHakko.Enabled = False
                cbxSyohoYak.Enabled = False
                tbxYakuzaishi.Enabled = False
                tbxTokkijiko.Enabled = False
                PnlSub1.Enabled = False
                btnYakujoAdd.Enabled = True
                btnYakujoDelete.Enabled = False
                btnSave.Enabled = False

        End Select

        ' Only the not-internal-medicine warning hides the dose panel; every other state shows it,
        ' even when it is disabled.
        If enmNewState = EnmState.Warning_NotNaifuku Then PnlSub1.Visible = False Else PnlSub1.Visible = True

    End Sub

    ''' <summary>○日から○日を１～９９に</summary>
    ''' <param name="r_ccNumVal">マスク設定用数値</param>
    ''' <param name="nNinValue">最小値</param>
    ''' <param name="nNaxValue">最大値</param>
    Private Sub SetCtrlValidate(ByRef r_ccNumVal As GcNumber, Optional nNinValue As Integer = 1, Optional nNaxValue As Integer = 99)
        Dim strFormat As String
        ' The field format is always built for 99 with 0 decimals, while the validator range comes
        ' from the parameters (1 to 99 by default).
        strFormat = GetMaxNumStrFormat(99, 0)
        r_ccNumVal.Fields.SetFields(strFormat & ",,,-,")

        SetNumberValidateValAndInvalidMsg(gccNumValidator, r_ccNumVal, nNinValue, nNaxValue)

    End Sub

    Private Sub GetSelectSyohoCD()

        Dim drYakujo As DataRow()

        ' MultiSelect is False, so at most one row is visited. Its colRowNo value is looked up by
        ' RowNo in m_dtbDispSyohou, and a row with no match leaves m_strSyohoCD unchanged.
        For Each drv As DataGridViewRow In dgvYakujo.SelectedRows
            drYakujo = m_dtbDispSyohou.Select("RowNo='" & drv.Cells("colRowNo").Value & "'")

            If drYakujo.Length > 0 Then
                m_strSyohoCD = CType(drYakujo(0)("処方コード"), String)
            End If
        Next
    End Sub

    Private Sub ClearDataForGcNumber(Optional nCtrlCheckNo As Byte = 0)

        ' nCtrlCheckNo 0 is a full clear. 1 clears only the checkboxes, counters, dates and
        ' elapsed days. Any other value clears just the tooltip.
        If nCtrlCheckNo = 0 Then m_dctControl.Clear()

        ttpMsg.SetToolTip(GtbNissu, "")

        If nCtrlCheckNo = 0 Or nCtrlCheckNo = 1 Then
            For Each ktp As KeyValuePair(Of String, CheckBox) In m_dicChkTeikiNaifuku
                SetLoadDataToControl(False, ktp.Value, m_dctControl)
            Next

            ' SetControlPropetys also resets gccNumNissu to "1" and GtbNissu to 1, and the start
            ' and end dates fall back to the target date.
            SetControlPropetys()
            GdtFukuSt.Value = GdtTaisyoDate.Value
            GdtFukuEd.Value = GdtFukuSt.Value

            '服薬を経過していた場合の処理日数
            m_nKeikaDays = 0
        End If


        If nCtrlCheckNo = 0 Then
            tbxTokkijiko.Text = ""
        End If

        If nCtrlCheckNo = 0 Then
            cbxSyohoYak.SelectedIndex = 0
            tbxYakuzaishi.Text = ""
        End If
    End Sub

    ''' <summary>病院コンボボックスデータ作成（状態遷移初期表示時に内容無し）</summary>
    Private Sub MakeComboboxData()
        Try
            m_stulstCodeAndVals = New List(Of StuCodeAndVals)

            m_dtbYakkyoku = New ETC2DataTable

            Dim drYakkyoku As ETC2Row = m_dtbYakkyoku.Rows.Add()

            ' The placeholder row uses a ten-space code as its "nothing selected" value and is
            ' always index 0, which ClearDataForGcNumber selects.
            drYakkyoku.Code = Space(10)
            drYakkyoku.Name = "－選択してください－"

            For Each stuTemp As StuIryoukikanInfData In m_stuLsIryoukikanInfData
                ' Only institutions whose code has "4" as its third character (Mid is 1-based) are
                ' listed. A missing code becomes "" and is skipped.
                If Mid(ConvStr(stuTemp.IryouKCD, ""), 3, 1) = "4" Then
                    Dim drBuin As ETC2Row = m_dtbYakkyoku.Rows.Add()
                    drBuin.Code = stuTemp.IryouKCD
                    drBuin.Name = stuTemp.IryouKNm
                    drBuin.AcceptChanges()
                End If
            Next

            cbxSyohoYak.DataSource = m_dtbYakkyoku
            cbxSyohoYak.DisplayMember = "name"
            cbxSyohoYak.ValueMember = "Code"

        Catch ex As Exception
            Throw New Exception(MakeExceptionMsg(2), ex)
        End Try

    End Sub

    ''' <summary>実績ポストデータチェック</summary>
    ''' <returns></returns>
    Private Function CheckPostData() As Boolean
        Dim bRto As Boolean

        '処方箋発行日
        If GdtSyohouHakko.Value Is Nothing Then
            CustomMsgBox(My.Resources.Resources.CM_W_InputEmpty, "処方箋発行日")
            GdtSyohouHakko.Focus()
            Return False
        ElseIf GdtSyohouHakko.Value.Value > GdtSyohou.Value.Value Then
            CustomMsgBox(My.Resources.Resources.CM_W_AisBorEarlier, "処方箋発行日", "処方日")
            GdtSyohouHakko.Focus()
            GdtSyohouHakko.SelectAll()
            Return False
        End If

        '内服薬　服薬開始日
        If GdtFukuSt.Value Is Nothing Then
            CustomMsgBox(My.Resources.Resources.CM_W_InputEmpty, "内服薬 服薬開始日")
            GdtFukuSt.Focus()
            Return False
        ElseIf GdtFukuEd.Value Is Nothing Then
            CustomMsgBox(My.Resources.Resources.CM_W_InputEmpty, "内服薬 服薬終了日")
            GdtFukuEd.Focus()
            Return False
        End If

        '開始日 >= 処方日
        If GdtFukuSt.Value.Value < GdtSyohou.Value.Value Then
            CustomMsgBox(My.Resources.Resources.CM_W_AisBorLater, "内服薬 服薬開始日", "処方日")
            GdtFukuSt.Focus()
            GdtFukuSt.SelectAll()
            Return False
        End If

        '開始日 <= 終了日
        If GdtFukuEd.Value.Value < GdtFukuSt.Value.Value Then
            CustomMsgBox(My.Resources.Resources.CM_W_AisBorLater, "内服薬 服薬終了日", "服薬開始日")
            GdtFukuEd.Focus()
            GdtFukuEd.SelectAll()
            Return False
        End If

        '処方日数
        If gccNumNissu.Value Is Nothing Then
            CustomMsgBox(My.Resources.Resources.CM_W_InputEmpty, "処方日数")
            gccNumNissu.Focus()
            Return False
        End If

        '内服
        bRto = False

        ' At least one regular-dose checkbox must be ticked; focus goes to the first one,
        ' chkTeiki起床時.
        For Each ktp As KeyValuePair(Of String, CheckBox) In m_dicChkTeikiNaifuku
            If ktp.Value.Checked Then
                bRto = True
                Exit For
            End If
        Next
        If bRto = False Then
            CustomMsgBox(My.Resources.Resources.CM_W_InputEmpty, "内服薬")
            Me.chkTeiki起床時.Focus()

            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' True means the date control holds a value; a null value is reported as invalid input with
    ''' the given item name.
    ''' </summary>
    Private Function CheckGcDateInvalid(gccDate As GcDate, strItemName As String) As Boolean

        If gccDate.Value Is Nothing Then
            CustomMsgBox(My.Resources.Resources.CM_W_InputInvalid, strItemName)
            gccDate.Focus()
            Return False
        Else
            Return True
        End If

    End Function

    Private Sub DeleteSelRec()
        Dim strDeleteApiUrl As String
        ' The record deleted is the one in m_strSyohoCD, so that field must already name the
        ' current prescription, as GetSelectSyohoCD sets it.
        strDeleteApiUrl = CreateApiUrl(m_strCstApiUrlDeleteTrans, m_strTaisyoDate, c_strKikanCode, m_strRiyousyaCD, m_strSyohoCD)
        ClsWebApi.DeleteData(strDeleteApiUrl)

    End Sub

    ''' <summary>例外時に追加する情報</summary>
    ''' <param name="ex"></param>
    Private Sub AddExceptionInfo(ex As Exception)
        ' Adds the user code and target date to the exception's Data so logged errors identify the
        ' screen context.
        ex.Data.Add("利用者コード", m_strRiyousyaCD)
        ex.Data.Add("対象年月日", m_strTaisyoDate)
    End Sub

    ''' <summary>該当行の選択とスクロール</summary>
    Private Sub SelectDatagridViewRow()

        If Me.dgvYakujo.Rows.Count > 0 Then
            For i As Integer = 0 To Me.dgvYakujo.Rows.Count - 1
                ' Every row whose colYakujouNo equals m_strSyohoCD is selected; with no current
                ' code the first row is selected instead.
                If Me.dgvYakujo.Rows(i).Cells("colYakujouNo").Value = m_strSyohoCD Then
                    Me.dgvYakujo.Rows(i).Selected = True
                End If
            Next
            If m_strSyohoCD = "" Then
                Me.dgvYakujo.Rows(0).Selected = True
            End If
            ' The view is scrolled so the last row is shown, whichever row was selected.
            Me.dgvYakujo.FirstDisplayedScrollingRowIndex = Me.dgvYakujo.Rows.Count - 1
        End If

    End Sub

    Private Sub SetYukoEndDate()
        ' Copies the raw Number, so the validity end date takes the dose end date even when that
        ' is empty.
        Me.GdtSyohouYukoEd.Number = Me.GdtFukuEd.Number
    End Sub
#End Region

#Region "イベント処理"
    Private Sub DS1201_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' m_bSyokika stays True through setup and is cleared only when setup finishes; on an
            ' error the form is logged and closed with it still True.
            m_bSyokika = True

            SetControlPropetys()

            If m_dctControl Is Nothing Then
                m_dctControl = New Dictionary(Of String, Object)
            End If
            m_dctControl.Clear()

            m_dtbDispSyohou = New DSetIchiran.FS0210_SDataTable

            ' The target-date control is set before the grid is loaded, since GetDefaultState
            ' compares end dates against GdtTaisyoDate.Value.
            GdtTaisyoDate.Value = ConvdateStringToDate(m_strTaisyoDate)

            '処方箋データの読込みとDgvへの表示
            LoadAndDispDgv()

            '該当行の選択とスクロール
            SelectDatagridViewRow()

            '１～９９に制限
            SetCtrlValidate(gccNumNissu)

            '保存ボタンは使用不可
            btnSave.Enabled = False

            m_bSyokika = False
        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)

            Me.Close()
        End Try

    End Sub

    Private Sub gccSideBtnClear_Click(sender As Object, e As EventArgs)
        Try
            ' Clears whichever GcNumber owns the clicked side button, so one handler serves every
            ' such button.
            Dim gccSideBtn As GrapeCity.Win.Editors.SideButton = CType(sender, GrapeCity.Win.Editors.SideButton)
            Dim gccNum = CType(gccSideBtn.Parent, GcNumber)
            gccNum.Value = Nothing

        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)

            Me.Close()
        End Try
    End Sub

    Private Sub btnYakujoAdd_Click(sender As Object, e As EventArgs) Handles btnYakujoAdd.Click
        Try
            ' The early Enabled settings are provisional. ChangeControlPropFromState(Registering)
            ' runs last and decides the final values; PnlSub1, disabled here, ends up enabled.
            m_bSyokika = True

            btnSave.Enabled = True

            dgvYakujo.Enabled = False
            GdtFukuSt.Enabled = True
            lblWrnSub1.Visible = False
            tbxYakuzaishi.Enabled = True
            tbxTokkijiko.Enabled = True

            '服薬期間を経過している場合の処理日数
            m_nKeikaDays = 0

            '薬情追加処理
            ExecAddYakujoBtn()

            ' The full clear runs after ExecAddYakujoBtn, so its defaults win: days back to "1"
            ' and dose dates back to the target date.
            ClearDataForGcNumber()

            PnlSub1.Enabled = False

            '有効終了日に処方終了日をセットする
            SetYukoEndDate()

            m_bSyokika = False

            ChangeControlPropFromState(EnmState.Registering)

        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)

            Me.Close()
        End Try
    End Sub

    Private Sub dgvYakujo_Click(sender As Object, e As EventArgs) Handles dgvYakujo.Click
        Try
            If Me.dgvYakujo.SelectedRows Is Nothing Then
                Exit Sub
            End If

            ' The current code is taken from the selected row before reloading, so
            ' ReLoadDgvDatas(True) works on the clicked prescription.
            GetSelectSyohoCD()

            m_bSyokika = True
            ReLoadDgvDatas(True)
            m_bSyokika = False

        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)

            Me.Close()
        End Try
    End Sub

#End Region

End Class '====DS1201
