' Windows Forms partial class holding the form's designer-side disposal, three API URL templates
' and the state fields used by the rest of the class. Each URL template takes three placeholders
' in order: the date, then SCode, then RCode, filled by String.Format-style substitution. The
' fields keep the initially shown date and ID, the previously shown date, three item lists and a
' dictionary of header filter selections, where unset filters use the fixed placeholder constant.
Imports PharmaLibClient
Imports PharmaLibGlobal
Imports PharmaLibUtility
Imports GrapeCity.Win

''' <summary>
''' 月別処方箋・申し送り一覧画面クラス
''' </summary>
''' <remarks></remarks>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FS1400
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally guarantees the base disposal runs even if releasing the component container
        ' throws.
        Try
            ' Managed components are released only on an explicit Dispose call; the finalizer path
            ' passes False and skips them, and the null check covers a form whose designer never
            ' created a container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

#Region "定数定義"
    ''' <summary>API URL：月次施設内連絡事項取得</summary>
    Private Const m_strCstApiUrlGetMonthlyFukuyakuContact As String = "AC1000/GetMonthlyFukuyakuContact?Tdate={0}&SCode={1}&RCode={2}"
    ''' <summary>API URL：月次(施設⇔薬局)連絡事項取得</summary>
    Private Const m_strCstApiUrlGetMonthlyFukuyakuCollaboContact As String = "AC1000/GetMonthlyFukuyakuCollaboContact?Tdate={0}&SCode={1}&RCode={2}"
    ''' <summary>API URL：月次薬情特記事項取得</summary>
    Private Const m_strCstApiUrlGetMonthlyYakujoTokki As String = "AC1000/GetMonthlyYakujoTokki?Tdate={0}&SCode={1}&RCode={2}"
    ''' <summary>未設定時のフィルタ項目</summary>
    Private Const m_strCstFilterUnset As String = "指定なし"
#End Region

#Region "スレッドセーフコントロール呼び出し"
#End Region

#Region "フィールド宣言"
    ''' <summary>初期表示対象年月日</summary>
    Private m_strTaisyoDate As String
    ''' <summary>初期表示対象者ID</summary>
    Private m_strRiyousyaCD As String
    ''' <summary>まえの画面で表示していた対象年月日</summary>
    Private m_strTaisyoDateOld As String
    ''' <summary>
    ''' These three lists have no initializer, so each stays Nothing until assigned and any access
    ''' before then raises NullReferenceException.
    ''' </summary>
    Private m_stuLstContactIchiranItem As List(Of StuContactIchiranItem)
    Private m_stuLstCollaboIchiranItem As List(Of StuCollaboContactIchiranItem)
    Private m_stuLstTokkiIchiranItem As List(Of StuYakujoTokkiIchiranItem)
    ''' <summary>絞り込み項目保持用:一覧ヘッダ</summary>
    Private m_dicFilterHeadItems As Dictionary(Of String, String)
#End Region

End Class
