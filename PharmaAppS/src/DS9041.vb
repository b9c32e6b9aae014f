' A dialog that edits one vital-measurement item's settings (name, unit, decimal digits, minimum
' and maximum, normal range, required flag, remarks) and posts them to a web API. The constructor
' fills the controls through SetLoadDataToControl, passing the shared m_dctControl that
' btnBack_Click later gives to CheckInputUpdate to detect edits. Saving runs CheckPostData, asks
' for confirmation, then PostDataAsync builds a one-element array with MakePostData and posts it
' on a background thread to one of two endpoints, chosen by the mode fixed at construction.
' IsSaved turns True only after the post returns without an exception, so a caller can read it
' once the form closes.
Imports PharmaLibClient.ClientModules
Imports PharmaLibClient.ClientFunctions
Imports PharmaLibClient.ClientDefines
Imports PharmaLibClient


Public Class DS9041

#Region "定数定義"
    ''' <summary>
    ''' Relative paths; CreateApiUrl turns them into full URLs when posting, the normal-item one
    ''' used in Normal mode and the free-item one otherwise.
    ''' </summary>
    Private Const m_strCstApiUrlPostVitalNormalKmk As String = "AC9040/PostVitalTsujoKomoku" '通常項目登録用WebApi
    Private Const m_strCstApiUrlPostVitalJiyuKmk As String = "AC9040/PostVitalJiyuKomoku" '自由項目登録用WebApi
#End Region

#Region "列挙体定義"
    Public Enum EnmKmkMode
        Normal
        Jiyu
    End Enum
#End Region

#Region "メンバ変数定義"
    ''' <summary>
    ''' Set once in the constructor and read only by PostDataAsync to pick the endpoint.
    ''' </summary>
    Private m_enmKmkMode As EnmKmkMode
    Private m_strKomokuCD As String = ""
    ''' <summary>
    ''' Rebuilt on every save as a single-element array; PostArrData receives the whole array.
    ''' </summary>
    Private m_clsArrPostMasterData() As PharmaLibGlobal.ClsVitaiJiyuKmkData = Nothing
    Private m_dctControl As Dictionary(Of String, Object)
#End Region

#Region "プロパティ"
    Private Property IsModified As Boolean = False
    ''' <summary>
    ''' Readable by the caller after the dialog closes to tell whether the post went through.
    ''' </summary>
    Public Property IsSaved As Boolean = False
#End Region

#Region "コンストラクタ"
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="enmKmk">項目モード</param>
    ''' <param name="strNo">No.</param>
    ''' <param name="strKomokuCD">項目コード</param>
    ''' <param name="strName">項目名</param>
    ''' <param name="strUnit">単位</param>
    ''' <param name="nSyosuten">小数桁</param>
    ''' <param name="dMinVal">最小値</param>
    ''' <param name="dMaxVal">最大値</param>
    ''' <param name="dNormalMinVal">正常下限値</param>
    ''' <param name="dNormalMaxVal">正常上限値</param>
    ''' <param name="bRequired">測定必須</param>
    ''' <param name="strBiko">備考</param>
    Public Sub New(ByVal enmKmk As EnmKmkMode,
                   ByVal strNo As String,
                   ByVal strKomokuCD As String,
                   ByVal strName As String,
                   ByVal strUnit As String,
                   ByVal nSyosuten As Integer,
                   ByVal dMinVal As Double,
                   ByVal dMaxVal As Double,
                   ByVal dNormalMinVal As Double,
                   ByVal dNormalMaxVal As Double,
                   ByVal bRequired As Boolean,
                   ByVal strBiko As String)

        Try

            InitializeComponent()

            m_enmKmkMode = enmKmk
            m_strKomokuCD = strKomokuCD

            '画面項目設定
            tbxNo.Text = strNo
            SetLoadDataToControl(strName, gccTbxName, m_dctControl)
            SetLoadDataToControl(strUnit, gccTbxUnit, m_dctControl)
            ' Loaded through the Text property because CheckSyosuten later parses cmbSyosuten.Text
            ' as an integer, so the combo must hold plain integer text.
            SetLoadDataToControl(CStr(nSyosuten), cmbSyosuten, m_dctControl, EnmControlPropetyType.Text)
            SetLoadDataToControl(CStr(dMinVal), gccNumMinVal, m_dctControl)
            SetLoadDataToControl(CStr(dMaxVal), gccNumMaxVal, m_dctControl)
            SetLoadDataToControl(dNormalMinVal, gccNumNMinVal, m_dctControl)
            SetLoadDataToControl(dNormalMaxVal, gccNumNMaxVal, m_dctControl)
            SetLoadDataToControl(bRequired, GccChkRequired, m_dctControl)
            SetLoadDataToControl(strBiko, gccTbxBiko, m_dctControl)

        Catch ex As Exception
            ' Records context and rethrows, so the caller never gets a half-built dialog.
            AddCtorExceptionInfo(ex, Me)
            Throw

        End Try
    End Sub
#End Region

#Region "データ作成・入力チェック"
    Private Sub MakePostData()

        Try

            ' Resizes to exactly one slot; the next line replaces that slot with a new object, so
            ' data from an earlier save is discarded rather than merged.
            ReDim Preserve m_clsArrPostMasterData(0)
            m_clsArrPostMasterData(0) = New PharmaLibGlobal.ClsVitaiJiyuKmkData
            m_clsArrPostMasterData(0).nSecNo = 1
            m_clsArrPostMasterData(0).strRekiCD = "1"
            m_clsArrPostMasterData(0).strSistuCD = c_strKikanCode
            m_clsArrPostMasterData(0).strKomokuCD = m_strKomokuCD
            m_clsArrPostMasterData(0).strName = gccTbxName.Text
            m_clsArrPostMasterData(0).strUnit = gccTbxUnit.Text
            m_clsArrPostMasterData(0).strSyosuten = cmbSyosuten.Text
            m_clsArrPostMasterData(0).strMinVal = gccNumMinVal.Text
            m_clsArrPostMasterData(0).strMaxVal = gccNumMaxVal.Text
            m_clsArrPostMasterData(0).strNormalMinVal = gccNumNMinVal.Text
            m_clsArrPostMasterData(0).strNormalMaxVal = gccNumNMaxVal.Text
            m_clsArrPostMasterData(0).bRequired = GccChkRequired.Checked
            m_clsArrPostMasterData(0).strBiko = gccTbxBiko.Text
            ' The operator code comes from shared global state, not from any control on this form.
            m_clsArrPostMasterData(0).strRegisterOPCD = c_stuOperator.strOPCD

        Catch ex As Exception
            ' Wraps the failure with a label naming this step so the message shown by the caller
            ' says where it happened.
            Throw New Exception(String.Format(My.Resources.Resources.CM_X_Exception, "保存用データ作成"), ex)

        End Try

    End Sub

    ''' <summary>
    ''' Counts the characters after the first "." and compares that with the digit count chosen in
    ''' cmbSyosuten. For example, "12.345" with 2 selected gives 3 &gt; 2, so it warns, focuses and
    ''' selects that field, and returns False, while "12.3" passes. Text without a point always
    ''' passes. Integer.Parse throws if the combo text is not an integer.
    ''' </summary>
    Private Function CheckSyosuten(ByVal gccNum As GrapeCity.Win.Editors.GcNumber, ByVal strCtrlName As String) As Boolean
        If gccNum.Text.IndexOf(".") = -1 Then Return True
        Dim nSyosuten As Integer = Integer.Parse(cmbSyosuten.Text)
        If (gccNum.Text.Split("."c)(1)).Count > nSyosuten Then
            CustomMsgBox(My.Resources.Resources.CM_W_AisEqualToOrLessThanB, {String.Format("{0}の小数の桁数", strCtrlName), "小数桁"})
            gccNum.Focus()
            gccNum.SelectAll()
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Stops at the first failure, so the user sees one warning and the offending field gets focus.
    ''' Decimal digits are checked first, in the order minimum, maximum, normal lower, normal upper;
    ''' the range rules come after.
    ''' </summary>
    Private Function CheckPostData() As Boolean

        If CheckSyosuten(gccNumMinVal, "最小値") = False Then
            Return False
        ElseIf CheckSyosuten(gccNumMaxVal, "最大値") = False Then
            Return False
        ElseIf CheckSyosuten(gccNumNMinVal, "正常下限値") = False Then
            Return False
        ElseIf CheckSyosuten(gccNumNMaxVal, "正常上限値") = False Then
            Return False
        ElseIf gccNumMaxVal.Value <= gccNumMinVal.Value Then
            CustomMsgBox(My.Resources.Resources.CM_W_AisMoreThanB, {"最大値", "最小値"})
            gccNumMaxVal.Focus()
            gccNumMaxVal.SelectAll()
            Return False
        ElseIf gccNumNMaxVal.Value <= gccNumNMinVal.Value Then
            CustomMsgBox(My.Resources.Resources.CM_W_AisMoreThanB, {"正常上限値", "正常下限値"})
            gccNumNMaxVal.Focus()
            gccNumNMaxVal.SelectAll()
            Return False
        ElseIf gccNumNMinVal.Value <> 0 And gccNumNMinVal.Value < gccNumMinVal.Value Then
            CustomMsgBox(My.Resources.Resources.CM_W_AisEqualToOrMoreThanB, {"正常下限値", "最小値"})
            gccNumNMinVal.Focus()
            gccNumNMinVal.SelectAll()
            Return False
        ElseIf gccNumNMaxVal.Value > gccNumMaxVal.Value Then
            CustomMsgBox(My.Resources.Resources.CM_W_AisEqualToOrLessThanB, {"正常上限値", "最大値"})
            gccNumNMaxVal.Focus()
            gccNumNMaxVal.SelectAll()
            Return False
        Else
            Return True
        End If
    End Function
#End Region

#Region "エラー処理"
    Private Sub AddExceptionInfo(ex As Exception)
    End Sub
#End Region

#Region "イベント処理"

    Private Sub DS9041_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Sets the remarks character count once for the text loaded by the constructor; the
            ' TextChanged handler keeps it current after that.
            UpdateLblWordCnt(gccTbxBiko, gccLblBikoCnt)

        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            Me.Close()

        End Try
    End Sub

    Private Sub DS9041_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        Try
            ' Starts input on the decimal-digit combo, whose value the decimal checks on save
            ' depend on.
            cmbSyosuten.Focus()

        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            Me.Close()

        End Try
    End Sub

    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.Click
        Try
            ' Asks for confirmation only when CheckInputUpdate reports edits; declining the prompt
            ' leaves the dialog open.
            If CheckInputUpdate(Me, m_dctControl) = True Then
                If AskMsgBox(My.Resources.Resources.CM_C_BeDisposed) = False Then Exit Sub
            End If

            Me.Close()

        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            Me.Close()

        End Try

    End Sub

    ''' <summary>
    ''' Public so the save can be triggered outside the button handler. MakePostData reads control
    ''' values, so it runs on the UI thread before Task.Run, and only the network call runs in the
    ''' background. The loading indicator is hidden on both the success and the failure path, and
    ''' failures are rethrown wrapped with a label naming this step.
    ''' </summary>
    Public Async Function PostDataAsync() As Task
        Try
            ShowLoading(Me)
            MakePostData()
            If m_enmKmkMode = EnmKmkMode.Normal Then
                Await Task.Run(
                Sub()
                    ClsWebApi.PostArrData(CreateApiUrl(m_strCstApiUrlPostVitalNormalKmk), m_clsArrPostMasterData)
                End Sub)
            Else
                Await Task.Run(
                Sub()
                    ClsWebApi.PostArrData(CreateApiUrl(m_strCstApiUrlPostVitalJiyuKmk), m_clsArrPostMasterData)
                End Sub)

            End If

            HideLoading(Me)
            IsSaved = True

        Catch ex As Exception
            HideLoading(Me)
            Throw New Exception(String.Format(My.Resources.Resources.CM_X_Exception, "バイタル測定項目送信"), ex)

        End Try

    End Function

    ''' <summary>
    ''' An Async Sub has no caller to receive its exceptions, so every failure, including one from
    ''' PostDataAsync, is caught and reported here before the form closes.
    ''' </summary>
    Private Async Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            If CheckPostData() = False Then Exit Sub
            If AskMsgBox(My.Resources.Resources.CM_C_Save) = False Then
                ' Cancelling only shows a notice; the form stays open with the user's edits.
                CustomMsgBox(My.Resources.Resources.CM_I_Canceled)
                Exit Sub
            End If

            Await PostDataAsync()
            CustomMsgBox(My.Resources.Resources.CM_I_Saved)

            Me.Close()

        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            Me.Close()

        End Try

    End Sub

    ''' <summary>
    ''' Keeps the remarks character count label in step with each edit.
    ''' </summary>
    Private Sub gccTbxBiko_TextChanged(sender As Object, e As EventArgs) Handles gccTbxBiko.TextChanged
        Try
            UpdateLblWordCnt(gccTbxBiko, gccLblBikoCnt)

        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            Me.Close()

        End Try
    End Sub
#End Region
End Class
