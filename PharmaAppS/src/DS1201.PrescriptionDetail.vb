' Moves the selected prescription of the DS1201 form between its in-memory data, the detail
' controls and the web API. SetIchiranControlDataFromDataTable binds the grid to m_dtbDispSyohou
' and finds the prescription in m_stuLstSyohosenInfData by prescription code. It loads the
' prescription's dates, department, notes, pharmacist, dosing period and time-point checkboxes
' into the controls. GetFukuyaku1RecordDataFromDatabase fills m_stuLstFukuyakuInfoData from the
' API. ControlDataToDataTable then writes the control values back and builds one dosing record per
' day and checked time point, each marked new, changed or unchanged, into m_clsArrSyohoInf and
' m_clsArrFukuyakuInf. CommitByWebApi posts those arrays, so ControlDataToDataTable must run
' before it, and the dosing list should be loaded first so that existing entries are matched
' rather than added twice.
Option Explicit On

Imports PharmaLibClient
Imports PharmaLibGlobal
Imports PharmaLibClient.ClientFunctions
Imports PharmaLibClient.ClientModules
Imports PharmaLibClient.ClientDefines
Imports GrapeCity.Win.Editors
Imports GrapeCity.Win.Editors.Fields

Imports PharmaLibUtility.ConvertFunctions
Imports PharmaLibUtility.StringFunctions

Partial Public Class DS1201
    Inherits Form

#Region "「DS1201_処方箋調剤WF'」:詳細としての処方入力のメソッド群(1)"

    '-------------------------------------------------------------------------------
    '処理概要：　一覧エリアへデータセット
    '機能説明：　データテーブルからコントロールへセット
    '-------------------------------------------------------------------------------
    Friend Sub SetIchiranControlDataFromDataTable(ByVal v_nStartRowNo As Integer)
        Try
            'Datagridview設定
            dgvYakujo.AutoGenerateColumns = False
            ' With AutoGenerateColumns off, the grid shows only the columns defined on the form,
            ' bound to m_dtbDispSyohou by their property names.
            dgvYakujo.DataSource = m_dtbDispSyohou

            ClearDataForGcNumber(0)

            '経過日数変数クリア
            m_nKeikaDays = 0

            Dim rows() As DataRow
            Dim strIdxKey As String = ""
            Dim strYukoEd As String = ""
            Dim strJikouKey As String = ""
            Dim chk As CheckBox

            ' On a reload, the row at m_nSelDgvNo is reselected so the loop below loads it again.
            ' The count check skips rows that no longer exist, and clearing the flag limits this
            ' to one pass.
            If m_ReloadFlg Then
                '再表示処理(段落ちした薬用を選択状態にする)
                If dgvYakujo.Rows.Count > m_nSelDgvNo Then
                    dgvYakujo.Rows(m_nSelDgvNo).Selected = True
                End If
                m_ReloadFlg = False
            End If
            ' A missing or empty table disables the grid; the selection loop below then normally
            ' finds nothing to load.
            If m_dtbDispSyohou Is Nothing OrElse m_dtbDispSyohou.Count = 0 Then

                dgvYakujo.Enabled = False

            Else
                '処方が存在する場合
                dgvYakujo.Enabled = True

            End If

            For Each SelectedRow As DataGridViewRow In dgvYakujo.SelectedRows

                ' Once m_strSyohoCD holds a code, that code wins over the grid selection. Only
                ' when it is empty is the prescription looked up by the hidden row number of the
                ' selected row.
                If (m_strSyohoCD = "") Then
                    rows = m_dtbDispSyohou.Select("RowNo='" & SelectedRow.Cells("colRowNo").Value & "'")
                Else
                    rows = m_dtbDispSyohou.Select("処方コード='" & m_strSyohoCD & "'")
                End If

                If (rows.Length > 0) Then

                    If (m_strSyohoCD = "") Then
                        ' The first match's code becomes the current prescription. The query
                        ' below, the API call in GetFukuyaku1RecordDataFromDatabase and
                        ' ControlDataToDataTable all rely on it.
                        m_strSyohoCD = rows(0)("処方コード")
                    End If

                    '選択されている処方情報をセット;
                    Dim stuQuery = From m_stuLstSyohosenInfData In Me.m_stuLstSyohosenInfData
                                   Where m_stuLstSyohosenInfData.SyohouCD = m_strSyohoCD

                    ' The first prescription with this code is kept in m_stuSyohosenInfData. Later
                    ' fields are read from the same first element.
                    If (stuQuery.Count > 0) Then

                        m_stuSyohosenInfData = stuQuery.ElementAtOrDefault(0)

                        '終了日
                        With stuQuery.ElementAtOrDefault(0)
                            strYukoEd = ConvStr(.SYEdate)
                            ' Only an 8-character yyyyMMdd value is loaded; a shorter or empty
                            ' expiry leaves the control as it was.
                            If strYukoEd <> "" And strYukoEd.Length = 8 Then
                                SetLoadDataToControl(ConvdateStringToDate(strYukoEd), GdtSyohouYukoEd, m_dctControl)
                            End If
                        End With

                        strIdxKey = ConvStr(stuQuery.ElementAtOrDefault(0).SyohouDate)
                        ' Issue date, department, notes, pharmacist and the dosing period are
                        ' loaded only when the prescription date is present.
                        If strIdxKey <> "" Then
                            '処方日
                            GdtSyohou.Value = ConvdateStringToDate(strIdxKey)
                            '発行年月日
                            strYukoEd = ConvStr(stuQuery.ElementAtOrDefault(0).SHdate)
                            SetLoadDataToControl(ConvdateStringToDate(strYukoEd), GdtSyohouHakko, m_dctControl)
                            '診療科
                            strJikouKey = ConvStr(stuQuery.ElementAtOrDefault(0).IryouKCD)
                            SetLoadDataToControl(strJikouKey, cbxSyohoYak, m_dctControl)
                            '特記事項
                            strJikouKey = ConvStr(stuQuery.ElementAtOrDefault(0).TokkiJiko)
                            SetLoadDataToControl(strJikouKey, tbxTokkijiko, m_dctControl)
                            '薬剤師
                            strJikouKey = ConvStr(stuQuery.ElementAtOrDefault(0).Yakuzaishi)
                            SetLoadDataToControl(strJikouKey, tbxYakuzaishi, m_dctControl)

                            '日数がセットされなかったら、経過分の副用情報も入らないようにする
                            If CInt(ConvStr(stuQuery.ElementAtOrDefault(0).Nisuu, "0")) <> 0 Then

                                '副用開始日(月曜日に補正されたもの)
                                strIdxKey = ConvStr(stuQuery.ElementAtOrDefault(0).SSdate)
                                ' The start date is loaded only if present. The elapsed days
                                ' computed next count from the start date to the target date; a
                                ' start on day 1 and a target on day 10 give 9.
                                If strIdxKey <> "" Then
                                    SetLoadDataToControl(ConvdateStringToDate(strIdxKey), GdtFukuSt, m_dctControl)
                                End If

                                '経過日数
                                m_nKeikaDays = CInt(DateDiff(DateInterval.Day, ConvdateStringToDate(stuQuery.ElementAtOrDefault(0).SSdate), ConvdateStringToDate(m_strTaisyoDate)))

                                ' The end date is loaded before the day count, because the slider
                                ' and panel checks below compare it with the target date.
                                strIdxKey = ConvStr(stuQuery.ElementAtOrDefault(0).SEdate)
                                '副用終了日
                                If strIdxKey <> "" Then
                                    SetLoadDataToControl(ConvdateStringToDate(strIdxKey), GdtFukuEd, m_dctControl)
                                End If
                                '副用日数
                                SetLoadDataToControl(CInt(ConvStr(stuQuery.ElementAtOrDefault(0).Nisuu, "0")), gccNumNissu, m_dctControl)
                                ' Above 30 days the slider's maximum is widened to the day count,
                                ' with a tick every tenth. For example, 60 days give a maximum of
                                ' 60 and ticks every 6. For 30 days or fewer the slider keeps its
                                ' existing range.
                                If CInt(ConvStr(stuQuery.ElementAtOrDefault(0).Nisuu, "0")) > 30 Then
                                    GtbNissu.Maximum = ConvStr(stuQuery.ElementAtOrDefault(0).Nisuu, "0")
                                    GtbNissu.TickFrequency = GtbNissu.Maximum / 10
                                End If

                                ' The slider and numeric field take the day count unless the end
                                ' date is before the target date. If either date is empty, the
                                ' comparison yields no value and GetValueOrDefault gives False, so
                                ' the values are still loaded.
                                If Not (GdtFukuEd.Value < GdtTaisyoDate.Value).GetValueOrDefault() Then
                                    SetLoadDataToControl(CInt(ConvStr(stuQuery.ElementAtOrDefault(0).Nisuu, "0")), GtbNissu, m_dctControl)
                                    SetLoadDataToControl(GtbNissu.Value, gccNumNissu, m_dctControl)
                                End If

                                ' The start date stays locked while the day count can be edited
                                ' through both the numeric field and the slider.
                                GdtFukuSt.Enabled = False
                                gccNumNissu.Enabled = True

                                GtbNissu.Enabled = True
                                gccNumNissu.Enabled = True

                                ' A period that ended before the target date disables the dosing
                                ' panel and shows the warning. If a date is empty, the comparison
                                ' is not True, so the panel stays enabled.
                                If GdtFukuEd.Value < GdtTaisyoDate.Value Then
                                    PnlSub1.Enabled = False
                                    lblWrnSub1.Visible = True
                                Else
                                    PnlSub1.Enabled = True
                                    lblWrnSub1.Visible = False
                                End If

                                ' Each time-point key in m_dctJiten ticks its checkbox when its
                                ' value is above zero and clears it otherwise.
                                ' m_dicChkTeikiNaifuku must hold a checkbox for every key, or the
                                ' lookup throws.
                                For nKey As Integer = 0 To m_dctJiten.Count - 1
                                    Dim skey As String = m_dctJiten.Keys(nKey)
                                    Dim fval As Single = m_dctJiten(skey)

                                    chk = m_dicChkTeikiNaifuku(skey)
                                    If fval > 0 Then
                                        SetLoadDataToControl(True, chk, m_dctControl)
                                    Else
                                        SetLoadDataToControl(False, chk, m_dctControl)
                                    End If
                                Next
                            End If
                        End If

                        '処方有効期限
                        strIdxKey = ConvStr(stuQuery.ElementAtOrDefault(0).SYEdate)
                        ' The expiry is loaded here again, so it is filled even when the
                        ' prescription date was empty.
                        If strIdxKey <> "" And strIdxKey.Length = 8 Then
                            SetLoadDataToControl(ConvdateStringToDate(strIdxKey), GdtSyohouYukoEd, m_dctControl)
                        End If
                    End If
                End If
            Next

        Catch ex As Exception
            ' Any failure is rethrown with a resource-formatted message naming this step, keeping
            ' the original as the inner exception.
            Throw New Exception(String.Format(My.Resources.Resources.CM_X_Exception, "一覧用データテーブルをコントロールへセット"), ex)
        End Try
    End Sub
    '■服薬情報データDB検索
    Private Sub GetFukuyaku1RecordDataFromDatabase()
        'API URL
        Dim strUrl As String = ""

        Try

            ' The URL is built from the target date, the institution code, the user code and the
            ' current prescription code, so m_strSyohoCD must already be set.
            strUrl = CreateApiUrl(m_strCstApiUrlGetFukuyaku, m_strTaisyoDate, c_strKikanCode, m_strRiyousyaCD, m_strSyohoCD)
            ' The whole dosing list is replaced by the API result; ControlDataToDataTable matches
            ' against this list and appends to it.
            m_stuLstFukuyakuInfoData = ClsWebApiOfT(Of StuFukuyakuInfoData).GetLstData(strUrl)

        Catch ex As Exception
            Throw New Exception(String.Format(My.Resources.Resources.CM_X_Exception, "服薬時点１情報"), ex)
        End Try
    End Sub
    'コントロールデータをインメモリ内のデータテーブルへセットする'
    Private Function ControlDataToDataTable() As Boolean
        Dim dataKey As String = ""


        ' Exactly one prescription record is prepared. A prescription matching m_strSyohoCD must
        ' exist, because the start date is later read from element 0.
        ReDim m_clsArrSyohoInf(0)

        Dim sspFukuyakuDay As Date

        '処方情報をm_stuSyohosenInfoDataへ設定
        Dim stuQuery = From m_stuLstSyohosenInfData In Me.m_stuLstSyohosenInfData
                       Where m_stuLstSyohosenInfData.SyohouCD = m_strSyohoCD

        If (stuQuery.Count > 0) Then

            ' The write-back below uses No - 1 as the list index, so No is taken to be the
            ' record's 1-based position in m_stuLstSyohosenInfData.
            Dim m_stuSyohosenInfData As StuSyohosenInfData = stuQuery.ElementAtOrDefault(0)

            Dim iNo As Integer = stuQuery.ElementAtOrDefault(0).No - 1

            ' Date controls are stored as their first 8 characters of the numeric value, matching
            ' the 8-character form checked when loading.
            m_stuSyohosenInfData.SyohouDate = LeftTrim(GdtSyohou.Number, 8)
            m_stuSyohosenInfData.SHdate = LeftTrim(GdtSyohouHakko.Number, 8)
            m_stuSyohosenInfData.SSdate = LeftTrim(GdtFukuSt.Number, 8)

            '副用開始日(月曜日に補正されたもの)
            Dim dtmChk As DateTime = ConvdateStringToDate(m_stuSyohosenInfData.SSdate)

            ' End date = start date + days - 1. For example, a start on day 1 with 7 days ends on
            ' day 7. Empty day text counts as 0, which puts the end date on the day before the
            ' start.
            m_stuSyohosenInfData.SEdate = RemvdateStringSep(DateAdd(DateInterval.Day, CDbl(ConvStr(gccNumNissu.Text, "0")) - 1, dtmChk))
            m_stuSyohosenInfData.Nisuu = gccNumNissu.Text

            m_stuSyohosenInfData.SYEdate = LeftTrim(GdtSyohouYukoEd.Number, 8)
            m_stuSyohosenInfData.SyohouCD = m_strSyohoCD
            m_stuSyohosenInfData.IryouKCD = CStr(cbxSyohoYak.SelectedValue)
            m_stuSyohosenInfData.TokkiJiko = tbxTokkijiko.Text
            m_stuSyohosenInfData.Yakuzaishi = tbxYakuzaishi.Text

            ' The edited record replaces the list entry, so a later call to
            ' SetIchiranControlDataFromDataTable shows the saved values.
            Me.m_stuLstSyohosenInfData(iNo) = m_stuSyohosenInfData

            '■Insert用拡張レイアウトへセット
            m_clsArrSyohoInf(0) = New ClsSyohosenInfData()

            ' The record is sent with sequence 1 and a fixed value of 1 in strNkikanSCD. The
            ' remaining date fields are copied unchanged from the loaded prescription.
            m_clsArrSyohoInf(0).nSecNo = 1
            m_clsArrSyohoInf(0).strSistuCD = c_strKikanCode
            m_clsArrSyohoInf(0).strRiyouCD = m_strRiyousyaCD
            m_clsArrSyohoInf(0).strSyohouCD = m_strSyohoCD
            m_clsArrSyohoInf(0).strSyohouDate = m_stuSyohosenInfData.SyohouDate
            m_clsArrSyohoInf(0).strSHdate = m_stuSyohosenInfData.SHdate
            m_clsArrSyohoInf(0).strSSdate = m_stuSyohosenInfData.SSdate
            m_clsArrSyohoInf(0).strSEdate = m_stuSyohosenInfData.SEdate
            m_clsArrSyohoInf(0).strGSdate = m_stuSyohosenInfData.GSdate
            m_clsArrSyohoInf(0).strGEdate = m_stuSyohosenInfData.GEdate
            m_clsArrSyohoInf(0).strTSdate = m_stuSyohosenInfData.TSdate
            m_clsArrSyohoInf(0).strTEdate = m_stuSyohosenInfData.TEdate
            m_clsArrSyohoInf(0).strNkikanSCD = 1
            m_clsArrSyohoInf(0).strIryouKCD = m_stuSyohosenInfData.IryouKCD
            m_clsArrSyohoInf(0).strSYEdate = m_stuSyohosenInfData.SYEdate
            m_clsArrSyohoInf(0).strNisuu = m_stuSyohosenInfData.Nisuu
            m_clsArrSyohoInf(0).strKaisu = m_stuSyohosenInfData.Kaisu
            m_clsArrSyohoInf(0).strFukuHindo = m_stuSyohosenInfData.FukuHindo
            m_clsArrSyohoInf(0).strTokkiJiko = m_stuSyohosenInfData.TokkiJiko
            m_clsArrSyohoInf(0).strYakuzaishi = m_stuSyohosenInfData.Yakuzaishi
            m_clsArrSyohoInf(0).bTeikiyakuFlg = m_stuSyohosenInfData.TeikiyakuFlg
            m_clsArrSyohoInf(0).strRegisterOPCD = c_stuOperator.strOPCD
        End If

        '処方日～副用日分の服薬情報作成
        Dim stuFukuyakuInfo As StuFukuyakuInfoData = New StuFukuyakuInfoData
        Dim addDatDay As Integer
        Dim addDat As DateTime
        Dim stuFukuyakuSys As StuFukuyakuInfoData

        ' The dosing records span the day count from the numeric field, starting from the start
        ' date just stored.
        addDatDay = ConvStr(gccNumNissu.Text, "0")
        addDat = ConvdateStringToDate(m_clsArrSyohoInf(0).strSSdate)


        ' Holds one entry per checked time-point checkbox, keyed like m_dicChkTeikiNaifuku, with a
        ' dose count of 1.
        Dim dicPreDatKeyValue As New Dictionary(Of String, Single)


        For Each dic As KeyValuePair(Of String, CheckBox) In Me.m_dicChkTeikiNaifuku

            If dic.Value.Checked Then
                SaveValueToDictionaly(dic.Key, "1", dicPreDatKeyValue)
            End If
        Next
        ' Day 0 is the start date itself; each day's key is the date as yyyyMMdd, matching
        ' Nengappi in the loaded list.
        For ldays As Integer = 0 To addDatDay - 1
            sspFukuyakuDay = DateAdd(DateInterval.Day, ldays, addDat)
            dataKey = RemvdateStringSep(Format(sspFukuyakuDay, "yyyyMMdd"))

            '時点内の情報を作成する（１日なので１データセット)
            For nKey As Integer = 0 To dicPreDatKeyValue.Count - 1
                Dim skey As String = dicPreDatKeyValue.Keys(nKey)

                '（指示）既存データ確認
                Dim fukuQuery = From secInfo In m_stuLstFukuyakuInfoData
                                Where secInfo.Nengappi = dataKey AndAlso secInfo.SyohouCD = m_strSyohoCD AndAlso secInfo.JitenCD = skey


                ' An existing record for the same date, prescription and time point is updated in
                ' place. If its dose count differs, the new count is set and it is flagged 5;
                ' otherwise it is flagged 1. A missing record is added and flagged 3. Records for
                ' unchecked time points, or for days outside the period, keep whatever flag they
                ' were loaded with.
                If (fukuQuery.Count > 0) Then

                    ' As with prescriptions, No - 1 is used as the list index, so No must equal
                    ' the record's 1-based position.
                    Dim iNo As Integer = fukuQuery.ElementAtOrDefault(0).No - 1
                    stuFukuyakuSys = m_stuLstFukuyakuInfoData.Item(iNo)

                    If (fukuQuery.ElementAtOrDefault(0).Josu) <> dicPreDatKeyValue(skey) Then
                        ' The order code is the time point's position among the checked keys plus
                        ' one. For example, the second checked time point gets 2.
                        stuFukuyakuSys.sikiCD = nKey + 1
                        stuFukuyakuSys.Kbn = "1"
                        stuFukuyakuSys.Josu = dicPreDatKeyValue(skey)
                        stuFukuyakuSys.nFlg = 5
                    Else
                        stuFukuyakuSys.nFlg = 1
                    End If

                    m_stuLstFukuyakuInfoData.Item(iNo) = stuFukuyakuSys

                Else
                    stuFukuyakuSys = New StuFukuyakuInfoData
                    ' New records continue the numbering after the current count, which keeps No
                    ' equal to the 1-based position for later lookups.
                    stuFukuyakuSys.No = Me.m_stuLstFukuyakuInfoData.Count + 1
                    stuFukuyakuSys.SistuCD = c_strKikanCode
                    stuFukuyakuSys.RiyouCD = m_strRiyousyaCD
                    stuFukuyakuSys.SyohouCD = m_strSyohoCD
                    stuFukuyakuSys.Nengappi = dataKey
                    stuFukuyakuSys.sikiCD = nKey + 1
                    stuFukuyakuSys.Kbn = "1"
                    stuFukuyakuSys.Josu = dicPreDatKeyValue(skey)
                    stuFukuyakuSys.JitenCD = skey
                    stuFukuyakuSys.Sflg = "0"
                    stuFukuyakuSys.Cflg = "0"
                    stuFukuyakuSys.KsyubtCD = "0"
                    stuFukuyakuSys.nFlg = 3

                    Me.m_stuLstFukuyakuInfoData.Add(stuFukuyakuSys)

                End If
            Next
        Next

        ' Every record in the list is copied, unchanged ones included, with its flag. The array
        ' grows by one element per record, and sequence numbers run from 1.
        Dim iCount As Integer = 0
        For Each stuFukuyakuInfo In m_stuLstFukuyakuInfoData
            ReDim Preserve m_clsArrFukuyakuInf(iCount)
            m_clsArrFukuyakuInf(iCount) = New ClsInFukuyakuInfoData

            '■Insert用拡張レイアウトへセット
            m_clsArrFukuyakuInf(iCount).iSecNo = iCount + 1
            m_clsArrFukuyakuInf(iCount).strSistuCD = stuFukuyakuInfo.SistuCD
            m_clsArrFukuyakuInf(iCount).strRiyouCD = stuFukuyakuInfo.RiyouCD
            m_clsArrFukuyakuInf(iCount).strSyohouCD = stuFukuyakuInfo.SyohouCD
            m_clsArrFukuyakuInf(iCount).strNengappi = stuFukuyakuInfo.Nengappi
            m_clsArrFukuyakuInf(iCount).strJitenCD = stuFukuyakuInfo.JitenCD
            m_clsArrFukuyakuInf(iCount).strSflg = stuFukuyakuInfo.Sflg
            m_clsArrFukuyakuInf(iCount).strCflg = stuFukuyakuInfo.Cflg
            m_clsArrFukuyakuInf(iCount).strYKubun = stuFukuyakuInfo.Kbn
            m_clsArrFukuyakuInf(iCount).strJosu = stuFukuyakuInfo.Josu
            m_clsArrFukuyakuInf(iCount).strShikiCD = stuFukuyakuInfo.sikiCD
            m_clsArrFukuyakuInf(iCount).strKSbtCD = stuFukuyakuInfo.KsyubtCD
            m_clsArrFukuyakuInf(iCount).nFlg = stuFukuyakuInfo.nFlg
            m_clsArrFukuyakuInf(iCount).strRegisterOPCD = c_stuOperator.strOPCD
            iCount += 1
        Next

        ' The result is always True; failures surface only as exceptions.
        Return True
    End Function

    '■WEB-API関連（処方・服用・フォーカス位置）のコミット処理
    Private Sub CommitByWebApi()
        '処方・服用・フォーカス位置データのコミット
        If m_bSyohoInfoChange Then
            '処方情報
            ClsWebApi.PostArrData(CreateApiUrl(m_strCstApiUrlPostSyohosen), m_clsArrSyohoInf)
            '服薬一情報(変更があった時のみ登録)
            If m_clsArrFukuyakuInf Is Nothing OrElse m_clsArrFukuyakuInf.Length = 0 Then
            Else
                'すでにあるテーブルデータに対してUPDATE、１レコード削除で該当薬用のデータが抜ける段烙ち、
                'データがない場合－＞処理なし
                ClsWebApi.PostArrData(CreateApiUrl(m_strCstApiUrlPostFuku1Info), m_clsArrFukuyakuInf)
            End If
        End If
    End Sub

#End Region


    End Class
