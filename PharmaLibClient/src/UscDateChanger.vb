' A user control that shows a date in a GrapeCity date editor (gccDteDisp), with buttons that step
' it back or forward by one day, month or year according to FormatMode. FormatMode rebuilds the
' editor's display and input fields and picks the step unit. Every write goes through CurrentDate,
' whose setter swallows out-of-range errors, so a rejected step leaves the old value.
' DateChangeCommitted fires after a button step that changed the value, on Enter, and on focus
' loss with an empty editor, which is first filled with Now.
Imports GrapeCity.Win.Editors.Fields

''' <summary>前後の「日」・「月」・「年」へ移動する日付制御</summary>
Public Class UscDateChanger

    ''' <summary>日付の書式モード</summary>
    Public Enum EnmFormatMode As Integer

        ''' <summary>(例)yyyy年MM月dd日</summary>
        YearMonthDay

        ''' <summary>(例)yyyy年MM月</summary>
        YearMonth

        ''' <summary>(例)yyyy年</summary>
        Year

        ''' <summary>既定：年月日モードと同じ</summary>
        [Default] = YearMonthDay

        ''' <summary>和暦の年月日：年月日モードと同じ元号付き表示</summary>
        Wareki = YearMonthDay
    End Enum

#Region "Public Event"

    ''' <summary>日付の変更確定時に発生します。</summary>
    <System.ComponentModel.Description("←日付の変更確定時に発生します。")>
    <System.ComponentModel.Category("UscDateChanger")>
    Public Event DateChangeCommitted As EventHandler

#End Region

#Region "Public Property"

    ''' <summary>年月日：初期値は、必ずMinDateとMaxDateの範囲内の値をセットすること</summary>
    <System.ComponentModel.Description("年月日：初期値は、必ずMinDateとMaxDateの範囲内の値をセットすること")>
    <System.ComponentModel.Category("UscDateChanger")>
    <System.ComponentModel.Browsable(True)>
    Public Property CurrentDate As Date
        Get
            ' Value is nullable, so reading while the editor is empty fails; the Enter and
            ' focus-loss handlers refill an empty editor with Now.
            Return gccDteDisp.Value.Value
        End Get
        Set
            Try
                ' The editor rejects out-of-range values with ArgumentOutOfRangeException;
                ' swallowing it keeps the previous value, which the button handlers rely on to
                ' detect no change.
                gccDteDisp.Value = Value
            Catch ex As ArgumentOutOfRangeException
            End Try
        End Set
    End Property

    ''' <summary>書式モード：初期値は、年月日モード</summary>
    <System.ComponentModel.Description("書式モード")>
    <System.ComponentModel.Category("UscDateChanger")>
    <System.ComponentModel.Browsable(True)>
    Public Property FormatMode As EnmFormatMode
        Get
            Return m_enmFormatMode
        End Get
        Set
            m_enmFormatMode = Value

            ' Both collections are cleared first so AddRange replaces the old pattern instead of
            ' appending to it.
            gccDteDisp.DisplayFields.Clear()
            gccDteDisp.Fields.Clear()

            ' Default and Wareki share YearMonthDay's value, so they take the first branch; any
            ' other integer leaves the fields empty.
            Select Case Value
                Case EnmFormatMode.YearMonthDay
                    gccDteDisp.DisplayFields.AddRange("ggg ee年MM月dd日") '元号付き"ggg ee年MM月dd日"
                    gccDteDisp.Fields.AddRange("ggg ee年MM月dd日")
                Case EnmFormatMode.YearMonth
                    gccDteDisp.DisplayFields.AddRange("ggg ee年MM月") '元号付き"ggg ee年MM月"
                    gccDteDisp.Fields.AddRange("ggg ee年MM月")
                Case EnmFormatMode.Year
                    gccDteDisp.DisplayFields.AddRange("ggg ee年") '元号付き"ggg ee年"
                    gccDteDisp.Fields.AddRange("ggg ee年")
            End Select
        End Set
    End Property

#End Region

#Region "Private variable"

    ''' <summary>書式モード</summary>
    Private m_enmFormatMode As EnmFormatMode = EnmFormatMode.YearMonthDay

#End Region

#Region "Public Method"

    ''' <summary>コンストラクタ：デフォルトコントロール設定</summary>
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        '日付表示形式をカスタマイズ
        ClientModules.InitGcDateRange(gccDteDisp)

    End Sub

#End Region

#Region "Private method"

    ''' <summary>(←移動)ボタン押下時のイベント</summary>
    Private Sub btnPrevDate_Click(sender As Object, e As EventArgs) Handles btnPrevDate.Click

        ' Snapshot taken so the event fires only on a real change; a step past the range is
        ' swallowed and no event is raised.
        Dim dteCommitDate As Date = Me.CurrentDate

        Select Case m_enmFormatMode
            Case EnmFormatMode.YearMonthDay
                Me.CurrentDate = Me.CurrentDate.AddDays(-1)
            ' AddMonths clamps the day: stepping back one month from a 31 March gives the last day
            ' of February.
            Case EnmFormatMode.YearMonth
                Me.CurrentDate = Me.CurrentDate.AddMonths(-1)
            Case EnmFormatMode.Year
                Me.CurrentDate = Me.CurrentDate.AddYears(-1)
        End Select

        If (dteCommitDate <> Me.CurrentDate) Then
            RaiseEvent DateChangeCommitted(Me, New EventArgs())
        End If

    End Sub

    ''' <summary>(→移動)ボタン押下時のイベント</summary>
    Private Sub btnNextDate_Click(sender As Object, e As EventArgs) Handles btnNextDate.Click

        ' Same as the back button but forward; in Year mode, AddYears(1) from a 29 February lands
        ' on 28 February.
        Dim dteCommitDate As Date = Me.CurrentDate

        Select Case m_enmFormatMode
            Case EnmFormatMode.YearMonthDay
                Me.CurrentDate = Me.CurrentDate.AddDays(1)
            Case EnmFormatMode.YearMonth
                Me.CurrentDate = Me.CurrentDate.AddMonths(1)
            Case EnmFormatMode.Year
                Me.CurrentDate = Me.CurrentDate.AddYears(1)
        End Select

        If (dteCommitDate <> Me.CurrentDate) Then
            RaiseEvent DateChangeCommitted(Me, New EventArgs())
        End If

    End Sub

    ''' <summary>Enterキーでの決定処理</summary>
    Private Sub gccDteDisp_KeyPress(sender As Object, e As KeyPressEventArgs) Handles gccDteDisp.KeyPress
        ' The event fires on every Enter, even if the value is unchanged; a typed value is
        ' reassigned through CurrentDate so the range rule applies.
        If (e.KeyChar = Chr(Keys.Enter)) Then
            If (gccDteDisp.Value.HasValue) Then
                Me.CurrentDate = gccDteDisp.Value.Value
            Else
                gccDteDisp.Value = Now
            End If
            RaiseEvent DateChangeCommitted(Me, New EventArgs())
        End If
    End Sub

    ''' <summary>フォーカス喪失時の完了タイミング</summary>
    Private Sub gccDteDisp_LostFocus(sender As Object, e As EventArgs) Handles gccDteDisp.LostFocus
        ' Only an empty editor raises the event here; a non-empty edited value commits on focus
        ' loss without it.
        If Not gccDteDisp.Value.HasValue Then
            gccDteDisp.Value = Now
            RaiseEvent DateChangeCommitted(Me, New EventArgs())
        End If
    End Sub
#End Region
End Class
