' Shared WinForms client helpers that load values into controls, record what was loaded, detect
' later edits, format codes and text for display, and fetch data from a Web API.
' SetLoadDataToControl writes a value into a control and records it in a dictionary keyed by
' control name. CheckInputUpdate later compares the form against that dictionary, so it only
' checks names that were loaded first. Untyped API calls go through ExecSelectQueryFromWebAPI,
' which GetEnableYakujoSyohoCodes turns into a sorted, numbered code table. The async lookups
' fetch typed records on a worker thread and map the first record into a display structure.
Imports Newtonsoft.Json
Imports PharmaLibGlobal
Imports PharmaLibUtility

Public Module ClientFunctions

    ''' <summary>
    ''' URL template whose placeholders are filled, in order, by the three values
    ''' GetRiyousyaInfoFromJson passes to CreateApiUrl: date, c_strKikanCode and resident code.
    ''' </summary>
    Private Const m_strCstApiUrlRiyousyaInf As String = "AC0100/GetRiyousyaIchiran?Tdate={0}&SCode={1}&RCode={2}&Bpict=True"

    ''' <summary>
    ''' Four-placeholder template filled, in order, by the four values GetKanjaInfoFromJson passes:
    ''' date, institution code, facility code and resident code.
    ''' </summary>
    Private Const m_strCstApiUrKanjaInf As String = "ACY0100/GetKanjaIchiran?Tdate={0}&ICode={1}&SCode={2}&RCode={3}&Bpict=True"

    ''' <summary>
    ''' Maps gender code "1" to 男 and "2" to 女. Any other code, including Nothing (which VB compares
    ''' as an empty string), yields "".
    ''' </summary>
    Public Function ConvGenderCodeToGenderName(ByVal strCode As String) As String

        If strCode = "1" Then
            Return "男"
        ElseIf strCode = "2" Then
            Return "女"
        Else
            Return ""
        End If

    End Function

    ''' <summary>
    ''' Returns True when at least one row's Checked column equals True. The table must have a
    ''' Checked column, or DataTable.Select throws; rows holding DBNull never match.
    ''' </summary>
    Public Function CheckDataGridViewRowChecked(ByVal dtbBind As DataTable) As Boolean

        If dtbBind.Select("Checked=True").Length > 0 Then

            Return True
        Else

            Return False
        End If
    End Function

    ''' <summary>
    ''' Sets the property chosen by the control's runtime type and nOptPram, then records
    ''' objSetValue under the control's Name so CheckInputUpdate can compare against it. nOptPram
    ''' def means Checked or SelectedValue, Index means ComboBox SelectedIndex, and other values
    ''' mean CheckState or Text. Types not listed are left untouched but are still recorded.
    ''' </summary>
    Public Sub SetLoadDataToControl(ByVal objSetValue As Object, ByRef r_objControl As System.Windows.Forms.Control, ByRef r_DictData As Dictionary(Of String, Object), Optional ByVal nOptPram As EnmControlPropetyType = EnmControlPropetyType.def)

        Dim strControleName As String = r_objControl.Name

        ' The dictionary is passed ByRef, so a new one created here is returned to the caller for
        ' later use by CheckInputUpdate.
        If r_DictData Is Nothing Then
            r_DictData = New Dictionary(Of String, Object)
        End If

        ' Matching uses the exact full type name, so a class derived from one of these controls
        ' matches no branch.
        Select Case r_objControl.GetType.ToString
            Case "System.Windows.Forms.TextBox"

                CType(r_objControl, System.Windows.Forms.TextBox).Text = CType(objSetValue, String)

            Case "System.Windows.Forms.MaskedTextBox"

                CType(r_objControl, System.Windows.Forms.MaskedTextBox).Text = CType(objSetValue, String)

            Case "GrapeCity.Win.Editors.GcTextBox"

                CType(r_objControl, GrapeCity.Win.Editors.GcTextBox).Text = CType(objSetValue, String)

            Case "GrapeCity.Win.Editors.GcDate"

                ' Converting Nothing with CDate would give the minimum Date, so Nothing is passed
                ' through to leave the date control empty.
                If objSetValue IsNot Nothing Then
                    CType(r_objControl, GrapeCity.Win.Editors.GcDate).Value = CDate(objSetValue)
                Else
                    CType(r_objControl, GrapeCity.Win.Editors.GcDate).Value = Nothing
                End If

            Case "System.Windows.Forms.CheckBox"

                ' In def mode the value is read as Boolean, otherwise as a CheckState.
                ' CheckInputUpdate tells the two apart by whether the stored value is Boolean.
                If nOptPram = EnmControlPropetyType.def Then

                    CType(r_objControl, System.Windows.Forms.CheckBox).Checked = CType(objSetValue, Boolean)
                Else
                    CType(r_objControl, System.Windows.Forms.CheckBox).CheckState = CType(objSetValue, CheckState)

                End If

            Case "System.Windows.Forms.RadioButton"

                CType(r_objControl, System.Windows.Forms.RadioButton).Checked = CType(objSetValue, Boolean)

            Case "GrapeCity.Win.Buttons.GcCheckBox"

                If nOptPram = EnmControlPropetyType.def Then

                    CType(r_objControl, GrapeCity.Win.Buttons.GcCheckBox).Checked = CType(objSetValue, Boolean)
                Else
                    CType(r_objControl, GrapeCity.Win.Buttons.GcCheckBox).CheckState = CType(objSetValue, CheckState)

                End If

            Case "System.Windows.Forms.ComboBox"

                ' def selects by SelectedValue, Index selects by SelectedIndex (stored as
                ' Integer), and any other mode sets Text.
                If nOptPram = EnmControlPropetyType.def Then

                    CType(r_objControl, System.Windows.Forms.ComboBox).SelectedValue = CType(objSetValue, String)

                ElseIf nOptPram = EnmControlPropetyType.Index Then

                    CType(r_objControl, System.Windows.Forms.ComboBox).SelectedIndex = CType(objSetValue, Integer)
                Else

                    CType(r_objControl, System.Windows.Forms.ComboBox).Text = CType(objSetValue, String)
                End If

            Case "GrapeCity.Win.Bars.GcTrackBar"

                ' The value goes through String first, so a numeric string such as "5" gives 5.
                CType(r_objControl, GrapeCity.Win.Bars.GcTrackBar).Value = CType(CType(objSetValue, String), Integer)

            Case "GrapeCity.Win.Editors.GcNumber"

                ' Nothing leaves the number empty; any other value must convert to Double before
                ' becoming a nullable Decimal.
                If objSetValue Is Nothing Then
                    CType(r_objControl, GrapeCity.Win.Editors.GcNumber).Value = CType(objSetValue, Nullable(Of Decimal))
                Else
                    CType(r_objControl, GrapeCity.Win.Editors.GcNumber).Value = CType(CType(objSetValue, Double), Nullable(Of Decimal))
                End If

            Case "System.Windows.Forms.PictureBox"

                If objSetValue IsNot Nothing Then

                    CType(r_objControl, System.Windows.Forms.PictureBox).Image = CType(objSetValue, Image)
                Else
                    CType(r_objControl, System.Windows.Forms.PictureBox).Image = Nothing

                End If

        End Select

        ' For any control type in Text mode, the stored snapshot becomes the value, a CRLF and the
        ' numeric enum value. For example, "ABC" becomes "ABC" & vbCrLf & the Text member's
        ' number. CheckInputUpdate splits on CRLF to recognise this form.
        If nOptPram = EnmControlPropetyType.Text Then
            objSetValue = objSetValue & vbCrLf & nOptPram

        End If

        ' Keys are control names, so calling again for the same name replaces the earlier
        ' snapshot.
        If r_DictData.ContainsKey(strControleName) = False Then
            r_DictData.Add(strControleName, objSetValue)
        Else
            r_DictData(strControleName) = objSetValue

        End If
    End Sub

    ''' <summary>
    ''' Returns True at the first recorded control whose current value differs from its snapshot,
    ''' and False when none differ or the dictionary is Nothing. Each name is searched through
    ''' nested containers, and only the first match is compared. Names with no matching control are
    ''' skipped.
    ''' </summary>
    Public Function CheckInputUpdate(ByVal v_objForm As Form, ByVal v_dctControl As Dictionary(Of String, Object)) As Boolean

        Dim nCntIdx As Integer
        Dim strControleName As String
        Dim objControleles() As Control

        Try
            If v_dctControl Is Nothing Then
                Return False
            End If

            For nCntIdx = 0 To v_dctControl.Count - 1
                strControleName = v_dctControl.Keys(nCntIdx)

                objControleles = v_objForm.Controls.Find(strControleName, True)
                If objControleles.Length > 0 Then

                    Select Case objControleles(0).GetType.ToString
                        Case "System.Windows.Forms.TextBox"
                            ' Text-like controls compare as strings, with both sides passed
                            ' through ConvStr using an empty default.
                            If ConvStr(CType(objControleles(0), System.Windows.Forms.TextBox).Text, "") <> ConvStr(v_dctControl.Item(strControleName), "") Then
                                Return True
                            End If

                        Case "System.Windows.Forms.MaskedTextBox"
                            If ConvStr(CType(objControleles(0), System.Windows.Forms.MaskedTextBox).Text, "") <> ConvStr(v_dctControl.Item(strControleName), "") Then
                                Return True
                            End If

                        Case "GrapeCity.Win.Editors.GcTextBox"
                            If ConvStr(CType(objControleles(0), GrapeCity.Win.Editors.GcTextBox).Text, "") <> ConvStr(v_dctControl.Item(strControleName), "") Then
                                Return True
                            End If

                        Case "GrapeCity.Win.Editors.GcDate"
                            If CType(objControleles(0), GrapeCity.Win.Editors.GcDate).Value <> v_dctControl.Item(strControleName) Then
                                Return True
                            End If

                        Case "System.Windows.Forms.CheckBox"
                            ' The snapshot's type chooses the comparison: a Boolean (def mode)
                            ' compares Checked, and anything else is cast to CheckState.
                            If TypeOf (v_dctControl.Item(strControleName)) Is Boolean Then
                                If CType(objControleles(0), System.Windows.Forms.CheckBox).Checked <> CType(v_dctControl.Item(strControleName), Boolean) Then
                                    Return True
                                End If

                            Else
                                If CType(objControleles(0), System.Windows.Forms.CheckBox).CheckState <> CType(v_dctControl.Item(strControleName), CheckState) Then
                                    Return True
                                End If
                            End If

                        Case "System.Windows.Forms.RadioButton"
                            If CType(objControleles(0), System.Windows.Forms.RadioButton).Checked <> CType(v_dctControl.Item(strControleName), Boolean) Then
                                Return True
                            End If

                        Case "GrapeCity.Win.Buttons.GcCheckBox"
                            If TypeOf (v_dctControl.Item(strControleName)) Is Boolean Then
                                If CType(objControleles(0), GrapeCity.Win.Buttons.GcCheckBox).Checked <> CType(v_dctControl.Item(strControleName), Boolean) Then
                                    Return True
                                End If

                            Else
                                If CType(objControleles(0), GrapeCity.Win.Buttons.GcCheckBox).CheckState <> CType(v_dctControl.Item(strControleName), CheckState) Then
                                    Return True
                                End If
                            End If

                        Case "System.Windows.Forms.ComboBox"

                            ' An Integer snapshot came from Index mode and compares SelectedIndex.
                            ' Otherwise the snapshot is split on CRLF. One part means it is
                            ' compared with SelectedValue. A second part equal to the Text enum
                            ' value means only the first part is compared with Text, e.g. "ABC",
                            ' then CRLF, then the number gives "ABC". Any other second part is not
                            ' compared.
                            If TypeOf (v_dctControl.Item(strControleName)) Is Integer Then
                                If CType(objControleles(0), System.Windows.Forms.ComboBox).SelectedIndex <> CType(v_dctControl.Item(strControleName), Integer) Then
                                    Return True
                                End If
                            Else
                                Dim strSplt As String()
                                strSplt = Split(ConvStr(v_dctControl.Item(strControleName), ""), vbCrLf)
                                If strSplt.Length = 1 Then
                                    If ConvStr(CType(objControleles(0), System.Windows.Forms.ComboBox).SelectedValue, "") <> ConvStr(v_dctControl.Item(strControleName), "") Then
                                        Return True
                                    End If

                                ElseIf strSplt(1) = EnmControlPropetyType.Text Then
                                    If ConvStr(CType(objControleles(0), System.Windows.Forms.ComboBox).Text, "") <> ConvStr(strSplt(0), "") Then
                                        Return True
                                    End If
                                End If
                            End If

                        Case "GrapeCity.Win.Bars.GcTrackBar"
                            ' The empty Then branch means "equal, keep checking". The snapshot is
                            ' converted to Integer, so numeric strings are accepted.
                            If CType(objControleles(0), GrapeCity.Win.Bars.GcTrackBar).Value = CType(v_dctControl.Item(strControleName), Integer) Then
                            Else
                                Return True
                            End If

                        Case "GrapeCity.Win.Editors.GcNumber"
                            ' Both values Nothing counts as unchanged, and exactly one Nothing
                            ' counts as changed. Otherwise the two numbers are compared.
                            If CType(objControleles(0), GrapeCity.Win.Editors.GcNumber).Value Is Nothing Or v_dctControl.Item(strControleName) Is Nothing Then
                                If v_dctControl.Item(strControleName) IsNot Nothing Then
                                    Return True

                                ElseIf CType(objControleles(0), GrapeCity.Win.Editors.GcNumber).Value Is Nothing Then

                                Else
                                    Return True

                                End If
                            Else
                                If CType(objControleles(0), GrapeCity.Win.Editors.GcNumber).Value <> v_dctControl.Item(strControleName) Then
                                    Return True
                                End If
                            End If

                        Case "System.Windows.Forms.PictureBox"
                            ' Same Nothing rules as the number control. When both images exist,
                            ' Image.Equals is reference equality, so only the identical Image
                            ' object counts as unchanged.
                            If CType(objControleles(0), System.Windows.Forms.PictureBox).Image Is Nothing Or v_dctControl.Item(strControleName) Is Nothing Then
                                If v_dctControl.Item(strControleName) IsNot Nothing Then
                                    Return True

                                ElseIf CType(objControleles(0), System.Windows.Forms.PictureBox).Image Is Nothing Then

                                Else
                                    Return True

                                End If
                            Else
                                If CType(objControleles(0), System.Windows.Forms.PictureBox).Image.Equals(CType(v_dctControl.Item(strControleName), Image)) Then
                                Else
                                    Return True

                                End If
                            End If

                    End Select

                End If
            Next

            Return False

        Catch ex As Exception

            ' Every failure, including a cast error from a mismatched snapshot type, is rethrown
            ' wrapped with MakeExceptionMsg(2).
            Throw New Exception(MakeExceptionMsg(2), ex)
        End Try

    End Function

    ''' <summary>
    ''' The result starts from LeftTrim(strTaisyo, nLen), and the input length picks the suffix.
    ''' With nLen = 5, a 6-character input gets RightTrim(strTaisyo, 1) appended, a
    ''' 7-or-more-character input gets "…", and a shorter input gets nothing. An ellipsis therefore
    ''' never stands in for a single character.
    ''' </summary>
    Public Function CutStringAndRyakuKigou(ByVal strTaisyo As String, ByVal nLen As Integer) As String

        Dim strRtn As String

        strRtn = LeftTrim(strTaisyo, nLen)
        If Len(strTaisyo) = nLen + 1 Then
            strRtn = strRtn & RightTrim(strTaisyo, 1)

        ElseIf Len(strTaisyo) > nLen + 1 Then
            strRtn = strRtn & "…"

        End If
        Return strRtn

    End Function

    ''' <summary>
    ''' Has the RemoteCertificateValidationCallback shape and returns True only when no SSL policy
    ''' error is reported.
    ''' </summary>
    Public Function OnRemoteCertificateValidationCallback(sender As Object, certificate As System.Security.Cryptography.X509Certificates.X509Certificate, chain As System.Security.Cryptography.X509Certificates.X509Chain, sslPolicyErrors As System.Net.Security.SslPolicyErrors) As Boolean
        Return sslPolicyErrors = System.Net.Security.SslPolicyErrors.None
    End Function

    ''' <summary>
    ''' Fetches code data for a date and resident into a working table. Code, etc1 and etc2 come
    ''' from JSON fields Value1, Value3 and Value2. The rows are sorted by Code and numbered into
    ''' the returned table. When bAllEnableFlg is True, a fixed 全て row with code 99999999999 comes
    ''' first, even when the API returns nothing.
    ''' </summary>
    Public Function GetEnableYakujoSyohoCodes(ByVal v_strTaisyoday As String, _
                                              ByVal v_strShisetsuCd As String, _
                                              ByVal v_strRiyousyaCD As String, _
                                              ByVal bAllEnableFlg As Boolean) As PharmaLibGlobal.DsetEtc.ETC2DataTable
        Dim tblWk As PharmaLibGlobal.DsetEtc.ETC2DataTable = New PharmaLibGlobal.DsetEtc.ETC2DataTable

        Dim tblRtn As PharmaLibGlobal.DsetEtc.ETC2DataTable = New PharmaLibGlobal.DsetEtc.ETC2DataTable

        Dim tblrowWk As PharmaLibGlobal.DsetEtc.ETC2Row

        Dim strApiUri As String

        ' Concatenating the Boolean False puts its text form into the query. The placeholders are
        ' replaced later by ExecSelectQueryFromWebAPI from params: {0} becomes the date, {1}
        ' c_strKikanCode and {2} the resident code.
        strApiUri = c_strApiBaseUrl & "AC1000/GetEnableSyohoCodeData?TDate={0}&SCode={1}&RCode={2}&bMonth=" & False
        Dim params(,) As String = {{"{0}", v_strTaisyoday},
                                   {"{1}", c_strKikanCode},
                                   {"{2}", v_strRiyousyaCD}
                                  }


        'WebAPIより取り込む
        Dim strjsonData As String = ""
        Dim objJson As Object = ""

        Dim StrArrRikan() As String
        Dim strRikan As String = ""
        Dim strCode As String = ""

        Dim nCnt As Integer

        ExecSelectQueryFromWebAPI(strApiUri, params, strjsonData, objJson)

        If (objJson Is Nothing = False) Then

            ' objJson is late-bound, so count and item resolve at runtime. The response must be a
            ' JSON array whose elements have these Value fields.
            For nCntIdx As Integer = 0 To objJson.count - 1

                tblrowWk = tblWk.Rows.Add
                tblrowWk.Code = ConvStr(objJson(nCntIdx).item("Value1"), "")
                tblrowWk.etc1 = ConvStr(objJson(nCntIdx).item("Value3"), "")
                tblrowWk.etc2 = ConvStr(objJson(nCntIdx).item("Value2"), "")
                StrArrRikan = Split(ConvStr(objJson(nCntIdx).item("Value5"), ""), "|")
                If StrArrRikan.Length = 2 Then
                    If ConvKbnCDToString(StrArrRikan(0)) <> ConvKbnCDToString(StrArrRikan(1)) Then
                        strRikan = ConvKbnCDToString(StrArrRikan(0)) & ConvKbnCDToString(StrArrRikan(1))
                    Else
                        strRikan = ConvKbnCDToString(StrArrRikan(0))
                    End If
                    If strRikan <> "" Then
                        strRikan = " (" & strRikan & ") "
                    End If
                End If
            Next

            ' Select with a "Code Asc" sort returns rows still owned by tblWk. Name is set on
            ' those rows, and ImportRow then copies them, Name included, into tblRtn.
            Dim tblRows As PharmaLibGlobal.DsetEtc.ETC2Row() = tblWk.Select(Nothing, "Code Asc").Clone()

            ' Clone copies only the schema, so tblRtn starts empty and the 全て row can be added
            ' before any data row.
            tblRtn = tblWk.Clone


            If bAllEnableFlg = True Then
                tblrowWk = tblRtn.Rows.Add
                tblrowWk.Code = "99999999999"
                tblrowWk.Name = "全て"

            End If

            Dim strEtc1 As String

            For Each tblrowWk In tblRows

                ' nCnt starts at 0, so numbering starts at 1. For example, codes B and A become
                ' "1:A(...)" and "2:B(...)", with 処方薬局指定なし used when etc2 is empty.
                nCnt = nCnt + 1
                strEtc1 = tblrowWk.etc2
                If strEtc1 = "" Then
                    strEtc1 = "処方薬局指定なし"
                End If
                tblrowWk.Name = nCnt & ":" & ConvStr(tblrowWk.Code, "") & "(" & strEtc1 & ")"

                tblRtn.ImportRow(tblrowWk)
            Next

        Else
            If bAllEnableFlg = True Then
                tblrowWk = tblRtn.Rows.Add
                tblrowWk.Code = "99999999999"
                tblrowWk.Name = "全て"
            End If

        End If

        Return tblRtn

    End Function

    ''' <summary>
    ''' Maps classification codes 1, 5 and 9 to the single characters 内, 外 and 頓; any other code
    ''' gives "".
    ''' </summary>
    Private Function ConvKbnCDToString(ByVal v_strKbnCD As String) As String
        If v_strKbnCD = "1" Then
            Return "内"
        ElseIf v_strKbnCD = "5" Then
            Return "外"
        ElseIf v_strKbnCD = "9" Then
            Return "頓"
        Else
            Return ""
        End If

    End Function

    ''' <summary>
    ''' Converting an enum to String in VB yields its number. etc gives "99". Kisyo and Syusin
    ''' ignore the timing and append "1". Other values append the timing digits: enum value 2 with
    ''' timing 3 gives "23", and timing 10 gives "210".
    ''' </summary>
    Public Function MakeFukuyakuJitenCD(ByVal enmJiten As EnmFukuJiten, _
                                 ByVal ntimingCD As Byte) As String

        If enmJiten = EnmFukuJiten.etc Then
            Return "99"

        ElseIf enmJiten = EnmFukuJiten.Kisyo Or enmJiten = EnmFukuJiten.Syusin Then
            Return CType(enmJiten, String) & "1"
        Else
            Return CType(enmJiten, String) & CType(ntimingCD, String)
        End If


    End Function

    Public Function GetFukuhouName(ByVal strFukuhouCD As String) As String

        ' Length counts every cell of the two-column array, so half of it is the row count; for
        ' example, 10 cells scan rows 0 to 4.
        For nCntIdx As Byte = 0 To (ClsConvFukuCode.m_strArrFukuhou.Length / 2 - 1)

            ' Column 0 holds the code and column 1 the name. The first match wins, and every 食 is
            ' removed from the returned name.
            If ClsConvFukuCode.m_strArrFukuhou(nCntIdx, 0) = strFukuhouCD Then
                Return Replace(ClsConvFukuCode.m_strArrFukuhou(nCntIdx, 1), "食", "")

            End If
        Next

        Return ""

    End Function

    'ディクショナリにkey,数値でセーブする
    Public Function SaveValueToDictionaly(ByVal v_strKey As String, ByVal v_nValue As String, ByRef r_dctOutput As System.Collections.Generic.SortedDictionary(Of String, String)) As Boolean

        ' The result is always False, so callers cannot use it to tell an add from an accumulate.
        SaveValueToDictionaly = False

        If r_dctOutput.ContainsKey(v_strKey) = False Then
            r_dctOutput.Add(v_strKey, v_nValue)
        Else
            ' String values accumulate by concatenation: "1" then "2" under the same key gives
            ' "12".
            r_dctOutput(v_strKey) += v_nValue
        End If

    End Function

    ''' <summary>
    ''' Single values accumulate by addition: 1.5 then 2 under the same key gives 3.5. The sorted
    ''' dictionary keeps keys ordered.
    ''' </summary>
    Public Function SaveValueToDictionaly(ByVal v_strKey As String, ByVal v_nValue As Single, ByRef r_dctOutput As System.Collections.Generic.SortedDictionary(Of String, Single)) As Boolean

        SaveValueToDictionaly = False

        If r_dctOutput.ContainsKey(v_strKey) = False Then
            r_dctOutput.Add(v_strKey, v_nValue)
        Else
            r_dctOutput(v_strKey) += v_nValue
        End If
    End Function

    ''' <summary>
    ''' Same accumulation as the sorted overload, but on a plain Dictionary, so key order is not
    ''' maintained.
    ''' </summary>
    Public Function SaveValueToDictionaly(ByVal v_strKey As String, ByVal v_nValue As Single, ByRef r_dctOutput As System.Collections.Generic.Dictionary(Of String, Single)) As Boolean

        SaveValueToDictionaly = False

        If r_dctOutput.ContainsKey(v_strKey) = False Then
            r_dctOutput.Add(v_strKey, v_nValue)
        Else
            r_dctOutput(v_strKey) += v_nValue
        End If
    End Function

    ''' <summary>
    ''' Sets credentials and derives the token endpoint from the same base URL as the data call. It
    ''' then fills placeholders and returns both the raw text and its deserialized form through
    ''' ByRef parameters.
    ''' </summary>
    Public Sub ExecSelectQueryFromWebAPI(ByVal v_strAPIUri As String, ByVal v_strArrParams(,) As String, ByRef r_strGetdata As String, ByRef r_objJson As Object)

        Dim strErrInf As String = ""
        Dim objGetByWebApi As ClsGetByWebApi
        Dim strTokenUri As String = ""
        Dim strApiUri As String

        objGetByWebApi = New ClsGetByWebApi
        objGetByWebApi.SetauthInfo(c_strAccessID, c_strAccessPass)

        'トークン取得、データ取得処理を分ける
        strTokenUri = c_strApiBaseUrl
        strTokenUri &= "Token"
        strApiUri = v_strAPIUri

        ' Each row of v_strArrParams is a placeholder and its value. Replace changes every
        ' occurrence, one row at a time in table order.
        For nCnt As Integer = 0 To (v_strArrParams.Length / 2 - 1)
            strApiUri = Replace(strApiUri, v_strArrParams(nCnt, 0), v_strArrParams(nCnt, 1))
        Next

        objGetByWebApi.GetDataFromWebAPI(strApiUri, strTokenUri, r_strGetdata, strErrInf)

        ' Untyped deserialization produces Json.NET token objects, which callers such as
        ' GetEnableYakujoSyohoCodes index late-bound.
        r_objJson = JsonConvert.DeserializeObject(r_strGetdata)

    End Sub

    Private Function GetRiyousyaInfoFromJson(ByVal strTaisyoDate As String,
                                             ByVal strRiyousyaCD As String) As List(Of StuRiyousyaIchiranData)

        Try
            ' The typed list is returned directly, and any failure in URL building or fetching is
            ' wrapped with MakeExceptionMsg(2).
            Return ClsWebApiOfT(Of StuRiyousyaIchiranData).GetLstData(CreateApiUrl(m_strCstApiUrlRiyousyaInf, {strTaisyoDate, c_strKikanCode, strRiyousyaCD}))

        Catch ex As Exception

            Throw New Exception(MakeExceptionMsg(2), ex)
        End Try


    End Function

    Private Function GetKanjaInfoFromJson(ByVal strTaisyoDate As String,
                                          ByVal strIryoukikanCode As String,
                                          ByVal strShisetuCode As String,
                                          ByVal strRiyousyaCD As String) As List(Of StuRiyousyaIchiranData)

        Try
            ' Unlike the resident lookup, the caller supplies the institution and facility codes
            ' instead of c_strKikanCode.
            Return ClsWebApiOfT(Of StuRiyousyaIchiranData).GetLstData(CreateApiUrl(m_strCstApiUrKanjaInf, {strTaisyoDate, strIryoukikanCode, strShisetuCode, strRiyousyaCD}))

        Catch ex As Exception

            Throw New Exception(MakeExceptionMsg(2), ex)
        End Try

    End Function

    ''' <summary>
    ''' 利用者情報を取得する関数
    ''' </summary>
    ''' <returns></returns>
    Public Async Function GetRiyousyaInfoAsync(ByVal strTaisyoDate As String,
                                               ByVal strRiyousyaCD As String) As Task(Of StuDispRiyousyaInfo)

        ' Only the first record is used. With no records, a default StuDispRiyousyaInfo is
        ' returned rather than Nothing.
        Dim lstStuRiyousyaIchiranData As List(Of StuRiyousyaIchiranData) = Nothing
        Dim stuIchiranData As New StuRiyousyaIchiranData
        Dim rtnRiyousyaInfo As New StuDispRiyousyaInfo

        Try
            ' The blocking fetch runs on a thread-pool thread, and the lambda stores its result in
            ' the captured local before the await resumes.
            Await Task.Run(Sub() lstStuRiyousyaIchiranData = GetRiyousyaInfoFromJson(strTaisyoDate, strRiyousyaCD))

            If lstStuRiyousyaIchiranData Is Nothing = False AndAlso lstStuRiyousyaIchiranData.Count > 0 Then

                Dim objimageconverter As New System.Drawing.ImageConverter

                stuIchiranData = lstStuRiyousyaIchiranData.Item(0)

                Dim objpicData As Byte()

                ' An empty birth date leaves the birth date and age at their defaults. Otherwise
                ' the age is computed against the current time and the date is formatted by
                ' ConvWarekiYear.
                If stuIchiranData.BirthDate <> "" Then

                    Dim daBirthDate As Date = ConvdateStringToDate(stuIchiranData.BirthDate)

                    rtnRiyousyaInfo.strBirthDate = ConvWarekiYear(stuIchiranData.BirthDate, False, False)
                    rtnRiyousyaInfo.nAge = GetAge(daBirthDate, Now)

                End If

                rtnRiyousyaInfo.strRiyouNm = stuIchiranData.RiyouNm
                rtnRiyousyaInfo.strRiyouCD = stuIchiranData.RiyouCD
                ' VbStrConv.Narrow turns full-width kana into half-width for display.
                rtnRiyousyaInfo.strRiyouKana = StrConv(stuIchiranData.RiyouKana, VbStrConv.Narrow)

                rtnRiyousyaInfo.strGender = ConvGenderCodeToGenderName(stuIchiranData.GenCD)
                rtnRiyousyaInfo.strRoomNm = stuIchiranData.RoomNm

                If stuIchiranData.pict <> "" Then

                    ' The picture text is Base64. A malformed value throws and reaches the catch,
                    ' and ImageConverter turns the decoded bytes into an Image.
                    objpicData = Convert.FromBase64String(stuIchiranData.pict)
                    rtnRiyousyaInfo.imgFace = objimageconverter.ConvertFrom(objpicData)

                End If

            End If

            Return rtnRiyousyaInfo

        Catch ex As Exception

            Throw New Exception(MakeExceptionMsg(2), ex)
        End Try

    End Function

    ''' <summary>
    ''' 入院中の記録者情報及び、医療機関情報を対象の利用者コードに該当するものを絞り込む関数
    ''' </summary>
    ''' <returns></returns>
    Public Async Function GetKanjaInfoAsync(ByVal strTaisyoDate As String,
                                            ByVal strIryoukikanCode As String,
                                            ByVal strShisetsuCD As String,
                                            ByVal strRiyousyaCD As String) As Task(Of StuDispKanjaInfo)

        ' Mirrors GetRiyousyaInfoAsync, but maps the institution name SistuNm instead of a room
        ' name, and defaults to an empty StuDispKanjaInfo when no record is returned.
        Dim lstStuRiyousyaIchiranData As List(Of StuRiyousyaIchiranData) = Nothing
        Dim stuIchiranData As New StuRiyousyaIchiranData
        Dim rtnKanjahInfo As New StuDispKanjaInfo

        Try
            ' The lookup runs off the calling thread, and its list is written into the captured
            ' local before execution continues.
            Await Task.Run(Sub() lstStuRiyousyaIchiranData = GetKanjaInfoFromJson(strTaisyoDate, strIryoukikanCode, strShisetsuCD, strRiyousyaCD))

            If lstStuRiyousyaIchiranData Is Nothing = False AndAlso lstStuRiyousyaIchiranData.Count > 0 Then

                Dim objimageconverter As New System.Drawing.ImageConverter

                stuIchiranData = lstStuRiyousyaIchiranData.Item(0)
                Dim objpicData As Byte()

                If stuIchiranData.BirthDate <> "" Then

                    Dim daBirthDate As Date = ConvdateStringToDate(stuIchiranData.BirthDate)

                    rtnKanjahInfo.strBirthDate = ConvWarekiYear(stuIchiranData.BirthDate, False, False)
                    rtnKanjahInfo.nAge = GetAge(daBirthDate, Now)

                End If

                rtnKanjahInfo.strRiyouNm = stuIchiranData.RiyouNm
                rtnKanjahInfo.strRiyouCD = stuIchiranData.RiyouCD
                rtnKanjahInfo.strRiyouKana = StrConv(stuIchiranData.RiyouKana, VbStrConv.Narrow)

                rtnKanjahInfo.strGender = ConvGenderCodeToGenderName(stuIchiranData.GenCD)

                rtnKanjahInfo.strSistuNm = stuIchiranData.SistuNm


                If stuIchiranData.pict <> "" Then

                    ' A malformed Base64 picture throws here and is rethrown wrapped with
                    ' MakeExceptionMsg(2).
                    objpicData = Convert.FromBase64String(stuIchiranData.pict)
                    rtnKanjahInfo.imgFace = objimageconverter.ConvertFrom(objpicData)

                End If

            End If

            Return rtnKanjahInfo

        Catch ex As Exception

            Throw New Exception(MakeExceptionMsg(2), ex)
        End Try

    End Function

End Module
