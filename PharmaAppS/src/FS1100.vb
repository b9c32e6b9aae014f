' Declares the fields and disposal logic of a Windows Forms window that shows a paged, filterable
' list. Its controls include a sort combo box, a pager, a kana filter, a date changer and a
' merged-header grid, whose columns split 内服 entries by meal and timing. It also holds a status
' API query template and fields for the target date and the returned rows. Every control is a
' WithEvents field, so Handles clauses in this partial class can bind to it. The constructor
' builds the form, and Dispose releases the component container before the base form.
Imports GrapeCity.Win.Editors
Imports GrapeCity.Win.Editors.Events
Imports GrapeCity.Win.Editors.Fields
Imports GrapeCity.Win.PlusPak.Calendar.Events
Imports GrapeCity.Win.PlusPak.Calendar
Imports PharmaLibClient
Imports System.IO.File
Imports PharmaLibClient.UtilForm
Imports PharmaLibClient.UtilClient
Imports PharmaLibClient.UtilPm
Imports PharmaLibGlobal.Util
Imports PharmaLibUtility.Util
Imports PharmaLibGlobal

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FS1100
    Inherits System.Windows.Forms.Form

    '福薬サマリー一覧（非同期通信版）
    '2015.10.14 PC共通化対応

    'API(ベース部)-------------------------------------
    ': API(処方薬状況取得)
    '           AC1000/GetFukuyakuStatusForIchiran_v2?Tdate={0}&SCode={1}

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblMonth As System.Windows.Forms.Label
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblSort As System.Windows.Forms.Label
    Friend WithEvents cmbSort As System.Windows.Forms.ComboBox
    Friend WithEvents lblHanrei As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents uscPager1 As PharmaLibClient.UscPager
    Friend WithEvents uscKanaFilter1 As PharmaLibClient.UscKanaFilter
    Friend WithEvents ttpLongPopDelay As System.Windows.Forms.ToolTip
    Friend WithEvents uscDateChanger1 As PharmaLibClient.UscDateChanger
    ''' <summary>
    ''' Its columns are declared below as separate WithEvents fields, so code can reach a column
    ''' directly instead of looking it up by name or index.
    ''' </summary>
    Friend WithEvents dgvIchiran As PharmaLibClient.CtmMergeHeaderDataGridView
    Friend WithEvents pnlButtonsForSelected As System.Windows.Forms.Panel
    Friend WithEvents dgc利用者コード As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcNumber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgc居室名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgc入居者名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgc薬情書部数 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgc内服_起床時 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgc内服_朝食_前 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgc内服_朝食_直前 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgc内服_朝食_間 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgc内服_朝食_直後 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgc内服_朝食_後 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgc内服_朝食_他 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgc内服_昼食_前 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgc内服_昼食_直前 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgc内服_昼食_間 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgc内服_昼食_直後 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgc内服_昼食_後 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgc内服_昼食_他 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgc内服_夕食_前 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgc内服_夕食_直前 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgc内服_夕食_間 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgc内服_夕食_直後 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgc内服_夕食_後 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgc内服_夕食_他 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgc内服_寝る前 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgc内服_その他 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' 対応メモ and the two 連絡事項 direction columns use the custom button column type, unlike the plain
    ''' text columns around them.
    ''' </summary>
    Friend WithEvents dgc対応メモ As PharmaLibClient.CtmDataGridViewButtonColumnEx
    Friend WithEvents dgc施設内連絡事項 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgc連絡事項StoY As PharmaLibClient.CtmDataGridViewButtonColumnEx
    Friend WithEvents dgc連絡事項YtoS As PharmaLibClient.CtmDataGridViewButtonColumnEx
    Friend WithEvents dgc処方薬局数 As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' {0} takes the target date and {1} the SCode value when the template is formatted. bIsOld is
    ''' fixed to False in the query string itself, so callers cannot change it.
    ''' </summary>
    Private Const m_strCstApiUrlIchiran As String = "AC1000/GetFukuyakuStatusForIchiran_v2" _
                                             & "?Tdate={0}&SCode={1}&bIsOld=False" '一覧表示用API
    '-----------------------------------------------------

    Public Event Loaded As System.EventHandler

    ''' <summary>
    ''' Kept as a string rather than a Date, so it can be placed straight into the {0} slot of the
    ''' API template.
    ''' </summary>
    Private m_strTaisyoDate As String '処理対象日付

    ''' <summary>
    ''' Holds the typed rows of the status response, one StuFukuyakuStatusIchiran_v2 per entry.
    ''' </summary>
    Private m_stuLstFukuyakuIchiran As List(Of StuFukuyakuStatusIchiran_v2)
    ''' <summary>
    ''' Because it is typed as IEnumerable, it may hold a deferred query, and enumerating it again
    ''' would rerun that query.
    ''' </summary>
    Private m_ienAllPage As IEnumerable(Of ClsRiyousyaFukuyaku)   ' 全件データ保持変数（一覧用)

    ''' <summary>
    ''' The WithEvents control fields stay Nothing until InitializeComponent runs, so no control may
    ''' be touched before this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally ensures MyBase.Dispose still runs if releasing the container throws, so the
        ' form's own window resources are not leaked.
        Try
            ' components is Nothing when no container-owned components were created. When
            ' disposing is False, the call comes from finalization, and managed objects must not
            ' be touched.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The disposing flag is passed through unchanged, so the base form takes the same
            ' managed or finalizer path.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
