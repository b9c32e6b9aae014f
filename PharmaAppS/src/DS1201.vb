' Declares the designer-generated half of a Windows form: its disposal override, the check boxes,
' GrapeCity table layout containers, columns, rows and labels that make up its layout, and the
' constants and private state that the rest of the form's code shares. The constants cap list and
' display sizes and hold relative REST endpoint paths whose numbered placeholders are filled in
' for each request. The fields keep the loaded data lists, display tables, row class arrays,
' lookup dictionaries and mode flags, so every handler of the form reads and writes the same
' state.
Imports GrapeCity.Win.Editors
Imports GrapeCity.Win.Buttons
Imports GrapeCity.Win.Calendar
Imports Newtonsoft.Json
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Export.Pdf
Imports System.Runtime.InteropServices
Imports PharmaLibGlobal


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class DS1201
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes MyBase.Dispose run even when disposing the component container throws,
        ' so the form's own handle and base resources are still released on that path.
        Try
            ' The container is released only on explicit disposal, when disposing is True. On the
            ' finalizer path other managed objects may already be finalized, so only the base call
            ' runs. The Nothing check covers a form where no designer component needed a
            ' container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets handlers in other parts of this partial class attach with Handles
    ''' clauses. Assigning a new control to the field moves the event hookup to that new instance.
    ''' </summary>
    Friend WithEvents chkTeiki夕食_間 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTeiki夕食_後 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTeiki夕食_前 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTeikiその他 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTeiki寝る前 As System.Windows.Forms.CheckBox
    Friend WithEvents gccTbl朝昼夕 As GrapeCity.Win.Containers.GcTableLayoutContainer
    Friend WithEvents TableColumn16 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents TableColumn17 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents TableColumn18 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents TableColumn19 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents TableColumn20 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents TableColumn21 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents TableColumn22 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents TableRow12 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents TableRow10 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents TableRow13 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents TableRow14 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents gccTblその他 As GrapeCity.Win.Containers.GcTableLayoutContainer
    Friend WithEvents TableColumn25 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents TableColumn26 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents TableRow16 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents gccTbl寝る前 As GrapeCity.Win.Containers.GcTableLayoutContainer
    Friend WithEvents TableColumn23 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents TableColumn24 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents TableRow15 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents gccTbl起床時 As GrapeCity.Win.Containers.GcTableLayoutContainer
    Friend WithEvents TableColumn14 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents TableColumn15 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents lbl起床時 As System.Windows.Forms.Label
    Friend WithEvents TableRow11 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents lblWrnSub1 As System.Windows.Forms.Label

#Region "定数"

    '---№が入れられる処方選択リストと薬剤選択リストのMAX行数
    Private Const m_ncstMaxRows As Byte = 9                               'ドロップダウン最大行数
    Private Const m_ncstGaiyoMaxRow As Integer = 6                        '画面「処方概要」DGVの最大表示行数
    Private Const m_ncstMaxGaiyoKikan As Integer = 100                    '「処方概要」期間極端長期(終了日が〇〇年以降の場合)
    Private Const m_nCstYmaxCnt As Byte = 5                               '年号の最大数
    Private Const m_nCstDefMaxDays As Byte = 30                           '初期表示時の連日チェックの最大日数（１回の保存で登録する最大日数）

#Region "APIコントローラー等定数"
    ''' <summary>
    ''' Each path carries a composite-format query whose placeholders are positional. Values must be
    ''' supplied in {0}, {1}, {2} order: three values fill Tdate, SCode and RCode in that sequence.
    ''' </summary>
    Private Const m_strCstApiUrlGetRiyousya As String = "AC0100/GetRiyousyaIchiran?Tdate={0}&SCode={1}&RCode={2}" '利用者台帳情報取得
    Private Const m_strCstApiUrlGetSyohosen As String = "AC1000/GetSyohosenInfo?Tdate={0}&SCode={1}&RCode={2}&bSyousai=true" '処方箋一覧情報取得（詳細含む）
    ''' <summary>
    ''' This template needs a fourth value for ShCode. If it is formatted with String.Format and
    ''' given only three values, a FormatException is thrown.
    ''' </summary>
    Private Const m_strCstApiUrlGetFukuyaku As String = "AC1000/GetFukuyakuInfo?Tdate={0}&SCode={1}&RCode={2}&ShCode={3}" '処方該当メイン情報を読込み後、服薬情報のみ取得する場合用
    Private Const m_strCstApiUrlGetSyohoCodeMax As String = "AC1000/GetSyohouCodeMaxNo?Tdate={0}&SCode={1}&RCode={2}" '処方箋コード、枝番MAX取得
    Private Const m_strCstApiUrlGetIryoukikan As String = "AC1000/GetSyohoIryoukikanIchiranInfData?Tdate={0}&SCode={1}&RCode={2}" '医療機関マスター取得
    ''' <summary>
    ''' There are no placeholders here; the query flag bNewMode=True is fixed into the path, so no
    ''' value needs to be formatted in.
    ''' </summary>
    Private Const m_strCstApiUrlPostSyohosen As String = "AC1000/PostSyohosenInfo?bNewMode=True" '処方箋情報登録
    ''' <summary>
    ''' The flag bBefDelete=False is likewise fixed in the path rather than passed per call.
    ''' </summary>
    Private Const m_strCstApiUrlPostFuku1Info As String = "AC1000/PostFukuyaku1InfData?bBefDelete=False" '服薬情報（処方単位）登録
    ''' <summary>
    ''' This template has six placeholders, with {4} and {5} filling SDate and EDate after the four
    ''' code values.
    ''' </summary>
    Private Const m_strCstApiUrlCheckTrans As String = "AC1000/CheckTranFromSyohouCode?Tdate={0}&SCode={1}&RCode={2}&ShCode={3}&SDate={4}&EDate={5}" '処方箋コードが移薬で使用されているか確認を行う
    Private Const m_strCstApiUrlDeleteTrans As String = "AC1000/DeleteSyohosenInfo?Tdate={0}&SCode={1}&RCode={2}&ShCode={3}" '処方箋０１０削除
#End Region

#End Region

#Region "フィールド"

    Private m_strTaisyoDate As String      '大月
    Private m_strRiyousyaCD As String      '利用者コード
    Private m_strSyohoCD As String         '処方コード
    ''' <summary>
    ''' A two-dimensional array with no bounds given here. It stays Nothing until it is sized with
    ''' ReDim or assigned, so indexing it before then throws.
    ''' </summary>
    Private m_strArrFukuyakuJ(,) As String
    ''' <summary>
    ''' Booleans default to False, so the form is in new-entry mode until this flag is set.
    ''' </summary>
    Private m_bUpdateFlg As Boolean        '更新モードフラグ　True：更新,False：新規     
    Private m_bSyokika As Boolean          '初期化完了フラグ
    Private m_nKeikaDays As Integer        '経過日数最大値

    Private m_stuLstRiyousyaDaicho As List(Of StuRiyousyaIchiranData)         '利用者台帳一覧データ
    Private m_stuLstSyohosenInfData As List(Of StuSyohosenInfData)            '処方箋情報データ
    Private m_stuLstFukuyakuInfoData As List(Of StuFukuyakuInfoData)          '処方箋後段データ
    Private m_stuLsIryoukikanInfData As List(Of StuIryoukikanInfData)         '医療機関マスターデータリスト

    Private m_dtbDispSyohou As DSetIchiran.FS0210_SDataTable '画面表示用データ（処方箋行番号、処方箋コード、施用開始日でソートされていること）
    Private m_dtbYakkyoku As DsetEtc.ETC2DataTable           '薬局マスター情報
    Private m_stulstCodeAndVals As List(Of StuCodeAndVals)   '選択コンボの内容保存用（処方履歴の処方選択用）

    Private m_clsArrSyohoInf() As ClsSyohosenInfData '処方箋情報クラスの配列（１２行）
    Private m_clsArrFukuyakuInf() As ClsInFukuyakuInfoData   '服薬情報クラスの配列（２４行）

    ''' <summary>
    ''' Defaults to False, meaning no drop-down creation is in progress until code raises it.
    ''' </summary>
    Private m_bSelDgvCancel As Boolean                       '処方選択ドロップダウンのCreateControl中フラグ
    ''' <summary>
    ''' The values are typed Object, so code reading an entry must cast it back to the control type
    ''' it expects.
    ''' </summary>
    Private m_dctControl As Dictionary(Of String, Object)    '引き数用の（操作した）コントロール情報
    Private m_ReloadFlg As Boolean
    Private m_nSelDgvNo As Integer
    Private m_bSyohoInfoChange As Boolean

    ''' <summary>
    ''' Keys are unique, so adding the same key twice throws ArgumentException. Lookups with a
    ''' missing key throw KeyNotFoundException unless TryGetValue is used. The dictionary is Nothing
    ''' until it is created.
    ''' </summary>
    Private m_dicChkTeikiNaifuku As Dictionary(Of String, CheckBox)

    Private m_stuSyohosenInfData As StuSyohosenInfData '画面表示用データ
    Private m_nNumNissu As Integer


#End Region

End Class
