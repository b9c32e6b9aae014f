Imports Newtonsoft.Json
Imports PharmaLibGlobal
Imports PharmaLibUtility

''' <summary>
''' クライアント共通の処理（メッセージ、ログイン、例外出力、ローディング表示など）
''' </summary>
Public Module ClientModules

    ''' <summary>API URL：ログイン確認（仮トークンで呼ぶ）</summary>
    Private Const m_strCstApiUrlCheckLogin As String = "AC0010/CheckLogin?AuId={0}&OpeId={1}&OpePass={2}"
    ''' <summary>API URL：例外情報の送信</summary>
    Private Const m_strCstApiUrlPostException As String = "AC0010/PostException"
    ''' <summary>日付入力の範囲（和暦で表示できる範囲内）</summary>
    Private ReadOnly m_dteCstMinDate As New Date(1900, 1, 1)
    ''' <summary>
    ''' The calendar and date editor setups share these two bounds, so both controls accept the same
    ''' range.
    ''' </summary>
    Private ReadOnly m_dteCstMaxDate As New Date(2099, 12, 31)

    ''' <summary>ログインしたアプリケーションの種別（例外情報に載せる）</summary>
    Private m_enmAppType As GlobalDefines.EnmAppType
    ''' <summary>終了処理中</summary>
    Private m_bExiting As Boolean = False

#Region "URL・パス"

    ''' <summary>
    ''' WEB API の URL を作る（ベースURL + 相対パスの {0}, {1}… に引数を入れたもの）
    ''' </summary>
    Public Function CreateApiUrl(ByVal strUrl As String, ByVal ParamArray strArgs() As String) As String
        ' Typing the arguments as Object() makes String.Format take them as its argument list, so
        ' {0} receives the first element rather than the whole array.
        Dim objArgs As Object() = strArgs
        ' The base URL ends in "/", so a relative path such as "AC9040/GetVitalKomoku?…" is
        ' appended directly. A placeholder with no matching argument makes String.Format throw
        ' FormatException.
        Return c_strApiBaseUrl & String.Format(strUrl, objArgs)
    End Function

    ''' <summary>
    ''' パスの末尾に "\" が無ければ付ける
    ''' </summary>
    Public Function PathAddBackslash(ByVal strPath As String) As String
        ' "C:\App" becomes "C:\App\", and a path that already ends in a backslash is returned
        ' unchanged.
        If strPath.EndsWith("\") Then
            Return strPath
        End If
        Return strPath & "\"
    End Function

#End Region

#Region "メッセージ"

    ''' <summary>
    ''' メッセージを表示する（メッセージの {0}, {1}… に引数を入れる）
    ''' </summary>
    Public Sub CustomMsgBox(ByVal strMsg As String, ByVal ParamArray strArgs() As String)
        ' The same Object() conversion applies here. A message containing {0} with no arguments
        ' makes String.Format throw.
        Dim objArgs As Object() = strArgs
        MessageBox.Show(String.Format(strMsg, objArgs), c_strSystemName, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' 確認メッセージを表示する
    ''' </summary>
    ''' <returns>True：はい</returns>
    Public Function AskMsgBox(ByVal strMsg As String) As Boolean
        ' The second button, No, is the default, so pressing Enter declines. Only an explicit Yes
        ' returns True.
        Return MessageBox.Show(strMsg, c_strSystemName, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes
    End Function

    ''' <summary>
    ''' 終了の確認
    ''' </summary>
    Public Function AskQuit() As Boolean
        Return AskMsgBox(My.Resources.CM_C_Quit)
    End Function

    ''' <summary>
    ''' ログアウトを確認し、「はい」ならログイン画面に戻る
    ''' </summary>
    Public Sub AskAndExecLogout()
        If AskMsgBox(My.Resources.CM_C_Logout) Then
            ' On Yes, the parent form's Restart handles the return to the login screen.
            c_frmParent.Restart()
        End If
    End Sub

    ''' <summary>
    ''' 入力できる残りの文字数をラベルに表示する
    ''' </summary>
    ''' <param name="ctlInput">MaxLength を持つ入力コントロール（TextBox、GcTextBox）</param>
    Public Sub UpdateLblWordCnt(ByVal ctlInput As Control, ByVal lblCnt As GrapeCity.Win.Buttons.GcLabel)
        ' MaxLength is read through a late-bound Object, so TextBox and GcTextBox both work
        ' without a shared type. A control without MaxLength fails at run time.
        Dim objInput As Object = ctlInput
        Dim nMaxLength As Integer = objInput.MaxLength
        ' Len treats an empty text as 0. With MaxLength 100 and 37 characters entered, the label
        ' shows "残り文字数：63".
        lblCnt.Text = "残り文字数：" & (nMaxLength - Len(ctlInput.Text)).ToString()
    End Sub

#End Region

#Region "アプリケーション"

    ''' <summary>
    ''' ログインする（仮トークンで担当者・パスワード・施設アカウントを確認する）
    ''' </summary>
    ''' <param name="strOpeId">担当者コード</param>
    ''' <param name="strOpePass">パスワード</param>
    ''' <param name="strAuId">施設アカウントID</param>
    ''' <param name="enmAppType">アプリケーション種別</param>
    ''' <returns>True：ログインした。False：拒否された（メッセージ表示済み）</returns>
    Public Function Login(ByVal strOpeId As String, ByVal strOpePass As String, ByVal strAuId As String,
                          ByVal enmAppType As GlobalDefines.EnmAppType) As Boolean

        ' The check runs before the user has credentials of their own, so a provisional token is
        ' used.
        Dim strToken As String = ClsWebApi.GetProvisionalToken()

        ' Each value is escaped, so characters such as "&" or "=" in a password cannot split the
        ' query string.
        Dim strUrl As String = CreateApiUrl(m_strCstApiUrlCheckLogin, Uri.EscapeDataString(strAuId),
                                            Uri.EscapeDataString(strOpeId), Uri.EscapeDataString(strOpePass))
        Dim strStatus As String = ""
        Dim strJson As String = New ClsGetByWebApi().GetDataWithToken(strUrl, strToken, strStatus)
        Dim lstUser As List(Of StuLoginUserInfData) = JsonConvert.DeserializeObject(Of List(Of StuLoginUserInfData))(strJson)

        ' An empty or missing result means the server found no matching user. The message is shown
        ' here, so the caller only sees False.
        If lstUser Is Nothing OrElse lstUser.Count = 0 Then
            CustomMsgBox(My.Resources.CM_W_LoginFailed)
            Return False
        End If

        ' Only the first returned user is used.
        Dim stuUser As StuLoginUserInfData = lstUser(0)
        ' The globals are filled only after a successful check. Later API calls use the facility
        ' code from here, as the list screens do with c_strKikanCode.
        c_stuOperator = New StuOperator With {
            .bIslogined = True,
            .strAccountID = strAuId,
            .nAccessLevel = CByte(stuUser.KengenLv),
            .strOPID = stuUser.UserID,
            .strOPCD = stuUser.OPCD,
            .strOPName = stuUser.OpName
        }
        c_strKikanCode = stuUser.KikanCD
        ' The access ID joins the account and operator code with "/". Account "A01" and code "005"
        ' give "A01/005".
        c_strAccessID = strAuId & "/" & stuUser.OPCD
        c_strAccessPass = strOpePass
        ' The application type is kept for MakeExceptionData, which puts it on every exception
        ' report sent after login.
        m_enmAppType = enmAppType

        Return True
    End Function

    ''' <summary>
    ''' アプリケーションを終了する
    ''' </summary>
    Public Sub ExitApplication()
        ' The flag makes later calls return at once, so disposing forms cannot start a second
        ' shutdown.
        If m_bExiting Then Exit Sub
        m_bExiting = True

        ' 親フォームは閉じる操作を取り消して（ログアウトの確認をする）ので、閉じずに破棄する。
        ' ログアウト後に再ログインすると前の親フォームも非表示で残っているので、すべて破棄する
        For Each frmParent In Application.OpenForms.OfType(Of FrmParent)().ToList()
            frmParent.Dispose()
        Next
        Application.Exit()
    End Sub

    ''' <summary>
    ''' ローディング画面を対象フォームの中央に表示する（表示中は FrmLoading.IsLoading が True）
    ''' </summary>
    Public Sub ShowLoading(ByVal frmTarget As Form)
        FrmLoading.ShowLoading(frmTarget)
    End Sub

    ''' <summary>
    ''' ローディング画面を閉じる（表示していなければ何もしない）
    ''' </summary>
    Public Sub HideLoading(ByVal frmTarget As Form)
        FrmLoading.HideLoading()
    End Sub

#End Region

#Region "日付コントロール"

    ''' <summary>
    ''' カレンダーの選択できる範囲を設定する
    ''' </summary>
    Public Sub InitGcCalendarRange(ByVal gccCalendar As GrapeCity.Win.Calendar.GcCalendar)
        ' The calendar and the date editor get the same bounds, so a date picked in one is never
        ' outside the other's range.
        gccCalendar.MinDate = m_dteCstMinDate
        gccCalendar.MaxDate = m_dteCstMaxDate
    End Sub

    ''' <summary>
    ''' 日付入力の範囲を設定する
    ''' </summary>
    Public Sub InitGcDateRange(ByVal gccDate As GrapeCity.Win.Editors.GcDate)
        gccDate.MinDate = m_dteCstMinDate
        gccDate.MaxDate = m_dteCstMaxDate
    End Sub

#End Region

#Region "コンボボックス"

    ''' <summary>
    ''' コンボボックスで選ばれた項目で絞り込む（キーが空の項目・未選択の時は絞り込まない）
    ''' </summary>
    ''' <param name="seqSrc">絞り込む対象</param>
    ''' <param name="cmbFilter">絞り込み項目のコンボボックス（値：キー）</param>
    ''' <param name="funcMatch">(要素, 選ばれたキー) → 残すなら True</param>
    Public Function FilterByComboBox(Of T)(ByVal seqSrc As IEnumerable(Of T), ByVal cmbFilter As ComboBox,
                                           ByVal funcMatch As Func(Of T, String, Boolean)) As IEnumerable(Of T)
        ' No selection gives Nothing, which ConvStr turns into "". That empty key, like a head
        ' item with an empty key, turns the filter off.
        Dim strKey As String = ConvStr(cmbFilter.SelectedValue, "")
        If strKey = "" Then
            ' When no filter applies, the source sequence itself is returned, not a copy.
            Return seqSrc
        End If
        ' ToList runs the filter once, so later changes to the combo box do not alter the result.
        ' A key of "3" keeps the items for which funcMatch(item, "3") is True.
        Return seqSrc.Where(Function(objItem) funcMatch(objItem, strKey)).ToList()
    End Function

    ''' <summary>
    ''' コンボボックスの項目を作り直す（先頭項目 + 対象から作った重複なしの項目）。
    ''' 選ばれていた項目が残っていれば選んだままにし、無ければ先頭を選ぶ。
    ''' </summary>
    ''' <param name="cmbTarget">対象のコンボボックス</param>
    ''' <param name="dicHeadItems">先頭に置く項目（キー → 表示。「指定なし」などはキーを空にする）</param>
    ''' <param name="seqSrc">項目の元になるデータ</param>
    ''' <param name="funcItem">要素 → (キー, 表示)</param>
    Public Sub BindCmbWithCurrentItemKeep(Of T)(ByVal cmbTarget As ComboBox, ByVal dicHeadItems As Dictionary(Of String, String),
                                                ByVal seqSrc As IEnumerable(Of T), ByVal funcItem As Func(Of T, KeyValuePair(Of String, String)))
        ' The selected key is read before rebinding, because setting DataSource resets the
        ' selection.
        Dim objCurrentKey As Object = cmbTarget.SelectedValue

        Dim lstItems As New List(Of KeyValuePair(Of String, String))
        If dicHeadItems IsNot Nothing Then
            ' The head items always come first, for example an empty key shown as "指定なし".
            lstItems.AddRange(dicHeadItems)
        End If
        ' Distinct removes pairs equal in both key and display. The Any check also drops a later
        ' pair that repeats a key with another display. ("1","A") followed by ("1","B") keeps only
        ' ("1","A").
        For Each kvpItem In seqSrc.Select(funcItem).Distinct()
            If Not lstItems.Any(Function(kvp) kvp.Key = kvpItem.Key) Then
                lstItems.Add(kvpItem)
            End If
        Next

        ' Clearing DataSource first lets DisplayMember and ValueMember be set without being
        ' applied to the old list.
        cmbTarget.DataSource = Nothing
        cmbTarget.DisplayMember = "Value"
        cmbTarget.ValueMember = "Key"
        cmbTarget.DataSource = lstItems

        ' The old key is compared as text with the new keys. A match is selected again, so
        ' rebuilding the list keeps the user's filter.
        If objCurrentKey IsNot Nothing AndAlso lstItems.Any(Function(kvp) kvp.Key = CStr(objCurrentKey)) Then
            cmbTarget.SelectedValue = objCurrentKey
        ElseIf lstItems.Count > 0 Then
            cmbTarget.SelectedIndex = 0
        End If
    End Sub

#End Region

#Region "例外"

    ''' <summary>
    ''' コンストラクタで起きた例外に発生元のフォームを付ける
    ''' </summary>
    Public Sub AddCtorExceptionInfo(ByVal ex As Exception, ByVal frm As Form)
        ' The entry is reported by MakeExceptionData in the additional information, for example
        ' "例外発生元=FS9010".
        ex.Data("例外発生元") = frm.GetType().Name
    End Sub

    ''' <summary>
    ''' 例外を出力する（ログに書き、サーバーへ送信し、メッセージを表示する）
    ''' </summary>
    ''' <param name="frm">例外が起きたフォーム</param>
    ''' <param name="ex">例外</param>
    Public Sub OutputException(ByVal frm As Form, ByVal ex As Exception)
        Dim clsData As ClsExceptionData = MakeExceptionData(frm, ex)

        ' The local log is written before anything is sent, so a record exists even when the
        ' network call fails.
        WebApiServerFunctions.WriteLogfile(clsData.strFormName, "OutputException", WebApiServerFunctions.LogLevel.Err,
                                           clsData.strErrMessages & vbTab & clsData.strAddInfo & vbTab & clsData.strStackTrace)

        ' サーバーへの送信はログイン前でも送れるよう仮トークンで行う。送信できなくても続ける
        Try
            Dim objPost As New ClsPostByWebApi
            ' The credentials come from ClsCheckLogin rather than from the logged-in user, so a
            ' report can be sent before login.
            objPost.SetauthInfo(ClsCheckLogin.cWebAPIP.ID, ClsCheckLogin.cWebAPIP.PASSWORD)
            ' The send time is set just before posting, apart from the time of occurrence recorded
            ' in MakeExceptionData.
            clsData.dteErrSendDateTime = Now
            ' The token is requested from the base URL plus "Token", and the report is posted as a
            ' one-element array.
            objPost.PostDataToWebAPI(CreateApiUrl(m_strCstApiUrlPostException), c_strApiBaseUrl & "Token", {clsData}, "", "")
        Catch exPost As Exception
            ' A failed send is only logged as a warning, so the user still sees the error message
            ' below.
            WebApiServerFunctions.WriteLogfile("ClientModules", "OutputException", WebApiServerFunctions.LogLevel.Warn,
                                               "例外情報を送信できませんでした：" & exPost.Message)
        End Try

        ' The message box shows only the joined exception messages. The stack trace goes to the
        ' log and the report.
        MessageBox.Show(clsData.strErrMessages, c_strSystemName, MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    ''' <summary>
    ''' 例外と実行環境から送信用の例外情報を作る
    ''' </summary>
    Private Function MakeExceptionData(ByVal frm As Form, ByVal ex As Exception) As ClsExceptionData
        Dim clsData As New ClsExceptionData
        Dim dteNow As Date = Now

        ' 例外の連鎖のメッセージと追加情報
        Dim lstMsg As New List(Of String)
        Dim lstAddInfo As New List(Of String)
        Dim exWk As Exception = ex
        ' The loop walks from the outer exception inward, so the outermost message is listed
        ' first.
        While exWk IsNot Nothing
            lstMsg.Add(exWk.Message)
            ' Each Data entry becomes "key=value", with ConvStr turning Nothing into "".
            For Each objKey In exWk.Data.Keys
                lstAddInfo.Add(ConvStr(objKey, "") & "=" & ConvStr(exWk.Data(objKey), ""))
            Next
            exWk = exWk.InnerException
        End While

        clsData.enmAppType = m_enmAppType
        clsData.dteErrOccurDateTime = dteNow
        ' This text form is accurate to the minute, while dteErrOccurDateTime keeps the full time.
        clsData.strErrDateTime = Format(dteNow, "yyyyMMddHHmm")
        clsData.strErrMessages = String.Join(vbCrLf, lstMsg)
        clsData.strAddInfo = String.Join(vbCrLf, lstAddInfo)
        ' ToString includes the type, message and stack trace, and those of the inner exceptions
        ' as well.
        clsData.strStackTrace = ex.ToString()
        ' During startup, InitApplication passes Nothing, which gives an empty form name.
        clsData.strFormName = If(frm Is Nothing, "", frm.Name)
        clsData.strApiHostUrl = c_strApiBaseUrl
        clsData.strSistuCD = c_strKikanCode
        clsData.strOPCD = c_stuOperator.strOPCD
        ' The form history and version details are added only when those globals exist, since
        ' either may still be unset when startup fails.
        If c_frmParent IsNot Nothing Then
            clsData.strFormHistory = String.Join("|", c_frmParent.History)
        End If
        If c_clsVersions IsNot Nothing Then
            clsData.strVersion = c_clsVersions.VersionPharmaApp
            clsData.strVersions = String.Format("{0} {1} / PharmaLibClient {2} / PharmaLibGlobal {3} / PharmaLibUtility {4}",
                                                c_clsVersions.FileNamePharmaApp, c_clsVersions.VersionPharmaApp,
                                                c_clsVersions.VersionPharmaLibClient, c_clsVersions.VersionPharmaLibGlobal,
                                                c_clsVersions.VersionPharmaLibUtility)
        End If

        ' 実行環境（取得できない項目は空のまま）
        clsData.strOsVersion = Environment.OSVersion.Version.ToString()
        clsData.bIs64BitOs = Environment.Is64BitOperatingSystem
        clsData.bIs64BitProcess = Environment.Is64BitProcess
        clsData.strCulture = Globalization.CultureInfo.CurrentCulture.Name
        clsData.strDotNetFrameworkVer = String.Join(",", EnvironmentModule.GetDotNetFrameworkVer())
        ' Any field that cannot be read here is left empty, and the rest of the report is still
        ' built.
        Try
            clsData.strOsName = My.Computer.Info.OSFullName
            clsData.nAvailPhysicalMemory = My.Computer.Info.AvailablePhysicalMemory
            clsData.nAvailVirtualMemory = My.Computer.Info.AvailableVirtualMemory
            clsData.nTotalPhysicalMemory = My.Computer.Info.TotalPhysicalMemory
            clsData.nTotalVirtualMemory = My.Computer.Info.TotalVirtualMemory
        Catch exInfo As Exception
        End Try
        Try
            ' The first IPv4 address of the host is used. IPv6 addresses are skipped.
            Dim ipLocal = Net.Dns.GetHostAddresses(Net.Dns.GetHostName()).FirstOrDefault(Function(ip) ip.AddressFamily = Net.Sockets.AddressFamily.InterNetwork)
            If ipLocal IsNot Nothing Then
                clsData.strLocalIpAddress = ipLocal.ToString()
                ' The MAC address is looked up from that same IPv4 address, so it is only filled
                ' when one was found.
                clsData.strMacAddress = New ClsGetMacAdress(clsData.strLocalIpAddress).GetMyMacAdd()
            End If
        Catch exNet As Exception
        End Try

        ' 画面のスクリーンショット（Windows の描画呼び出しが使えない環境では空）
        Try
            ' A screenshot is taken only when the form exists. A Nothing form from startup gives
            ' none.
            If ControlModule.IsExistForm(frm) Then
                clsData.strScreenshot = ConvertModule.ConvBase64FromImg(ImageModule.CaptureControl(frm))
            End If
        Catch exCapture As Exception
            ' A failed capture leaves the screenshot empty rather than stopping the report.
            clsData.strScreenshot = ""
        End Try

        Return clsData
    End Function

#End Region

End Module
