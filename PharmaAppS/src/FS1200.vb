' Loads medication-time data for one user and one target date from a Web API and shows it in this
' form's checkboxes, labels and memo box. The user code and date come from the constructor and
' fill the placeholders of the URL templates below. The prescription and contact fetches clear
' their typed DataTables and then send one authenticated request per prescription code in
' m_strSyohouCodes, so that table must be filled before they run. SetDataTableToControlsAll then
' copies the loaded tables and the first comment into the controls. Each fetch attaches the URL to
' any failure and rethrows it wrapped in a resource-formatted message.
Imports GrapeCity
Imports GrapeCity.Win.PlusPak
Imports GrapeCity.Win.Editors
Imports PharmaLibClient
Imports PharmaLibClient.ClientDefines
Imports PharmaLibClient.ClientFunctions
Imports PharmaLibClient.ClientModules
Imports PharmaLibUtility

Partial Public Class FS1200
    Inherits System.Windows.Forms.Form

    Friend WithEvents chk夕食_間_止 As System.Windows.Forms.CheckBox
    Friend WithEvents chk昼食_間_止 As System.Windows.Forms.CheckBox
    Friend WithEvents chk朝食_間_止 As System.Windows.Forms.CheckBox
    Friend WithEvents chk昼食_直前_済 As System.Windows.Forms.CheckBox
    Friend WithEvents chk夕食_直前_済 As System.Windows.Forms.CheckBox
    Friend WithEvents chk夕食_直前_止 As System.Windows.Forms.CheckBox
    Friend WithEvents chk朝食_直前_止 As System.Windows.Forms.CheckBox
    Friend WithEvents chk朝食_直前_済 As System.Windows.Forms.CheckBox
    Friend WithEvents chk昼食_直前_止 As System.Windows.Forms.CheckBox
    Friend WithEvents lbl起床時 As System.Windows.Forms.Label
    Friend WithEvents lbl朝食 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl夕食 As System.Windows.Forms.Label
    Friend WithEvents lbl寝る前 As System.Windows.Forms.Label
    Friend WithEvents lblその他 As System.Windows.Forms.Label
    Friend WithEvents lbl起床時_止 As System.Windows.Forms.Label
    Friend WithEvents lbl起床時_済 As System.Windows.Forms.Label
    Friend WithEvents lbl前 As System.Windows.Forms.Label
    Friend WithEvents lbl前_止 As System.Windows.Forms.Label
    Friend WithEvents lbl前_済 As System.Windows.Forms.Label
    Friend WithEvents lbl直前 As System.Windows.Forms.Label
    Friend WithEvents lbl間 As System.Windows.Forms.Label
    Friend WithEvents lbl直後 As System.Windows.Forms.Label
    Friend WithEvents lbl後 As System.Windows.Forms.Label
    Friend WithEvents lbl他 As System.Windows.Forms.Label
    Friend WithEvents lbl直前_止 As System.Windows.Forms.Label
    Friend WithEvents lbl間_止 As System.Windows.Forms.Label
    Friend WithEvents lbl直後_止 As System.Windows.Forms.Label
    Friend WithEvents lbl後_止 As System.Windows.Forms.Label
    Friend WithEvents lbl他_止 As System.Windows.Forms.Label
    Friend WithEvents lbl直前_済 As System.Windows.Forms.Label
    Friend WithEvents lbl間_済 As System.Windows.Forms.Label
    Friend WithEvents lbl直後_済 As System.Windows.Forms.Label
    Friend WithEvents lbl後_済 As System.Windows.Forms.Label
    Friend WithEvents lbl他_済 As System.Windows.Forms.Label
    Friend WithEvents lbl寝る前_止 As System.Windows.Forms.Label
    Friend WithEvents lbl寝る前_済 As System.Windows.Forms.Label
    Friend WithEvents lblその他_止 As System.Windows.Forms.Label
    Friend WithEvents lblその他_済 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents tbxMemo As System.Windows.Forms.TextBox
    Friend WithEvents lblMemoTitle As System.Windows.Forms.Label
    Friend WithEvents gccLblMemoCnt As GrapeCity.Win.Buttons.GcLabel

    ''' <summary>
    ''' The prescription and contact templates are appended to c_strApiBaseUrl, and their {n}
    ''' markers are filled with Replace. The detail-info template goes through CreateApiUrl with the
    ''' date, c_strKikanCode and the user code, in that order.
    ''' </summary>
    Private Const m_strCstApiUrlGetSyoho As String = "AC1000/GetSyohosenInfo?Tdate={0}&SCode={1}&RCode={2}&ShCode={3}"
    Private Const m_strCstApiUrlGetDetailInfo As String = "AC1000/GetFukuyakuStatusForDetailInfo?Tdate={0}&SCode={1}&RCode={2}"
    Private Const m_strCstApiUrlGetContact As String = "AC1000/GetFukuyakuContact?Tdate={0}&SCode={1}&RCode={2}&ShCode={3}"

    ''' <summary>
    ''' Set only by the constructor; fills the {0} placeholder of every request, while
    ''' m_strRiyousyaCD fills {2}.
    ''' </summary>
    Private m_strTaisyoDate As String
    Private m_strRiyousyaCD As String
    Private m_strBefMonth As String = ""
    Private m_dctControl As Dictionary(Of String, Object)
    ''' <summary>
    ''' Both fetch loops read the "Code" column from row index 1 upward, so row 0 never produces a
    ''' request of its own.
    ''' </summary>
    Private m_dtSyohouCodes As PharmaLibGlobal.DsetEtc.ETC2DataTable
    Private m_dtbTT_処方箋情報 As DSetCommon.TT_処方箋情報DataTable
    Private m_dtbTT_服薬時点連絡事項 As DSetCommon.TT_服薬時点連絡事項DataTable
    ''' <summary>
    ''' Starts as an empty list, so the memo stays an empty string until comments are loaded.
    ''' </summary>
    Private m_stuLstComment As List(Of PharmaLibGlobal.StuFukuyakuCommentData) = New List(Of PharmaLibGlobal.StuFukuyakuCommentData)
    Private m_stuLstFukuStatDetailInf As List(Of PharmaLibGlobal.StuFukuyakuStatusDetailInfo) = New List(Of PharmaLibGlobal.StuFukuyakuStatusDetailInfo)
    Private m_clsArrFukuInf() As PharmaLibGlobal.ClsInFukuyakuInfoData = Nothing
    Private m_clsArrFukuContact() As PharmaLibGlobal.ClsInFukuyakuContactData = Nothing
    Private m_clsArrFukuContFromY() As PharmaLibGlobal.ClsInFukuyakuContactData = Nothing

    Public Event Loaded As EventHandler

    Public Sub New(ByVal strRiyousyaCD As String, ByVal strTaisyoDate As String)

        ' この呼び出しはデザイナーで必要です。
        Try
            InitializeComponent()
            ' InitializeComponent() 呼び出しの後で初期化を追加します。
            m_strRiyousyaCD = strRiyousyaCD
            m_strTaisyoDate = strTaisyoDate
        Catch ex As Exception
            ' The exception and this form go to AddCtorExceptionInfo first; the bare Throw then
            ' rethrows the original exception with its stack trace intact.
            AddCtorExceptionInfo(ex, Me)
            Throw
        End Try
    End Sub


#Region "独自Web救急関数"
    ''' -----------------------------------------------------------------------------
    ''' <summary>システムデータDataTableに読込結果設定</summary>
    ''' -----------------------------------------------------------------------------
    Private Sub SetSyohoDetailInfoFromWebApi()
        Dim strTextUrl As String = ""

        Try
            ' URL設定
            strTextUrl = CreateApiUrl(m_strCstApiUrlGetDetailInfo, {m_strTaisyoDate, c_strKikanCode, m_strRiyousyaCD})

            ' データ取得
            m_stuLstFukuStatDetailInf = PharmaLibClient.ClsWebApiOfT(Of PharmaLibGlobal.StuFukuyakuStatusDetailInfo).GetLstData(strTextUrl)
        Catch ex As Exception
            ' If CreateApiUrl itself failed, the recorded URL is still the empty initial value.
            ex.Data.Add("URL", strTextUrl)
            ' The original exception becomes InnerException, so callers see the resource message
            ' plus the URL in the inner Data.
            Throw New Exception(String.Format(My.Resources.Resources.CM_X_Exception, "サーバーから服薬一覧データ取得"), ex)
        End Try

    End Sub

    ''' <summary>全てのコントロールにDataTable内のデータを反映</summary>
    Private Sub SetDataTableToControlsAll()
        ' Stays empty when no comment exists, so the memo box is still written and any earlier
        ' text is overwritten.
        Dim strMemo As String = ""
        ' 処方箋情報
        SetDataTableToSyohoInfContol()
        ' 連絡事項情報
        SetDataTableToRenrakuJikoContol()
        ' メモ
        If m_stuLstComment.Count > 0 Then
            ' Only the first comment entry is shown; any later entries are ignored.
            strMemo = ConvertStr(m_stuLstComment(0).Comment)
        End If
        ' m_dctControl is passed along with the control, so it must already exist when this runs.
        SetLoadDataToControl(strMemo, tbxMemo, m_dctControl)


    End Sub

    ''' <summary>処方箋情報DataTableに読込結果設定</summary>
    Private Sub SetSyohoDtbFromWebApi()
        Dim objClsGetByWebApi As ClsGetByWebApi
        Dim strResultText As String = ""
        Dim strAuthToken As String = ""
        Dim strTextUrl As String = ""

        Try
            'ClsGetByWebApiオブジェクトの生成
            objClsGetByWebApi = New ClsGetByWebApi
            'webAPIの認証アカウントを設定
            objClsGetByWebApi.SetauthInfo(C_strAccessID, c_strAccessPass)

            'URL設定

            Dim strAuthTokenUrl As String = c_strApiBaseUrl

            ' Every data request in the loop below is sent with this same token URL and the same
            ' strAuthToken variable.
            strAuthTokenUrl &= "Token"

            ' Emptying the table first keeps rows from an earlier load from mixing with the
            ' results appended below.
            m_dtbTT_処方箋情報.Rows.Clear() '一度空にする

            ' 一番最初を除く、処方箋コードと一致したデータを取る項目    
            For i As Integer = 1 To (m_dtSyohouCodes.Count - 1)
                ' 処方箋情報一覧取得処理
                strTextUrl = c_strApiBaseUrl & m_strCstApiUrlGetSyoho
                ' The URL is rebuilt from the template on each pass, so the previous code's values
                ' are never reused. With three code rows, indices 1 and 2 give two requests. With
                ' one row or none, the loop body never runs and the table stays empty.
                strTextUrl = Replace(strTextUrl, "{0}", m_strTaisyoDate)
                strTextUrl = Replace(strTextUrl, "{1}", c_strKikanCode)
                strTextUrl = Replace(strTextUrl, "{2}", m_strRiyousyaCD)
                ' 処方箋コード
                strTextUrl = Replace(strTextUrl, "{3}", m_dtSyohouCodes.Rows(i).Item("Code"))
                ' Only prescription requests carry this flag; the contact requests below do not.
                strTextUrl &= "&bMonth=True"

                ''データ取得（認証・データ）
                objClsGetByWebApi.GetDataFromWebAPI(strTextUrl, _
                        strAuthTokenUrl, strResultText, strAuthToken)
                ''データセット
                SetReadDataToDataTable(strResultText, enSQLNum.Syohousen)
            Next

        Catch ex As Exception
            ' strTextUrl holds the URL of the code being fetched when the failure happened, or an
            ' empty string if the failure came before the first URL was built.
            ex.Data.Add("URL", strTextUrl)
            Throw New Exception(String.Format(My.Resources.Resources.CM_X_Exception, "サーバーから処方箋情報データ取得"), ex)
        End Try

    End Sub

    ''' <summary>連絡事項情報DataTableに読込結果設定</summary>
    Private Sub SetContactDtbFromWebApi()
        Dim objClsGetByWebApi As ClsGetByWebApi
        Dim strResultText As String = ""
        Dim strAuthToken As String = ""
        Dim strTextUrl As String = ""

        Try
            'ClsGetByWebApiオブジェクトの生成
            objClsGetByWebApi = New ClsGetByWebApi
            'webAPIの認証アカウントを設定
            objClsGetByWebApi.SetauthInfo(C_strAccessID, C_strAccessPass)

            'URL設定

            Dim strAuthTokenUrl As String = c_strApiBaseUrl

            strAuthTokenUrl &= "Token"

            ' As with the prescription table, the table is cleared once before any of the per-code
            ' results are added.
            m_dtbTT_服薬時点連絡事項.Rows.Clear()

            ' Unlike SetSyohoDtbFromWebApi, this method always sends at least one request. With
            ' three code rows the loop requests indices 1 and 2; with one row or none, the Else
            ' branch sends one request.
            If m_dtSyohouCodes.Count > 1 Then
                '初回を除く、処方箋コードと一致したデータを取る項目 
                For i As Integer = 1 To (m_dtSyohouCodes.Count - 1)
                    '服薬時点連絡データ取得処理
                    strTextUrl = c_strApiBaseUrl & m_strCstApiUrlGetContact
                    ' All occurrences of each marker are replaced, and the template is reset on
                    ' each pass, just as in the prescription loop.
                    strTextUrl = Replace(strTextUrl, "{0}", m_strTaisyoDate)
                    strTextUrl = Replace(strTextUrl, "{1}", c_strKikanCode)
                    strTextUrl = Replace(strTextUrl, "{2}", m_strRiyousyaCD)
                    ' 処方箋コード
                    strTextUrl = Replace(strTextUrl, "{3}", m_dtSyohouCodes.Rows(i).Item("Code"))

                    ''データ取得（認証・データ）
                    objClsGetByWebApi.GetDataFromWebAPI(strTextUrl, _
                            strAuthTokenUrl, strResultText, strAuthToken)

                    ' データセット
                    SetReadDataToDataTable(strResultText, enSQLNum.Renraku)
                Next
            Else
                '服薬時点連絡事項は、初回の処方箋データを取得していない
                '服薬中の場合も処方箋を取得せず、管理番号の登録もない
                '処方Noの紐づかない服薬予定の場合は、処方箋の情報が存在しない。
                '初回の登録時課に取得してしまう「その他」情報を取得するために、必ず取得対象を設定する。
                strTextUrl = c_strApiBaseUrl & m_strCstApiUrlGetContact
                ' Same date, institution and user placeholders as the loop; only the code
                ' placeholder differs.
                strTextUrl = Replace(strTextUrl, "{0}", m_strTaisyoDate)
                strTextUrl = Replace(strTextUrl, "{1}", c_strKikanCode)
                strTextUrl = Replace(strTextUrl, "{2}", m_strRiyousyaCD)
                '処方箋コードは存在しない管理Noを設定(11桁でnull)
                strTextUrl = Replace(strTextUrl, "{3}", "99999999999")

                ''データ取得（認証・データ）
                objClsGetByWebApi.GetDataFromWebAPI(strTextUrl, _
                        strAuthTokenUrl, strResultText, strAuthToken)
                ''データセット
                SetReadDataToDataTable(strResultText, enSQLNum.Renraku)
            End If


        Catch ex As Exception
            ' The URL is attached before wrapping, so the failing request can be found from the
            ' inner exception's Data.
            ex.Data.Add("URL", strTextUrl)
            Throw New Exception(String.Format(My.Resources.Resources.CM_X_Exception, "サーバーから服薬連絡事項データ取得"), ex)
        End Try
    End Sub

#End Region

End Class
