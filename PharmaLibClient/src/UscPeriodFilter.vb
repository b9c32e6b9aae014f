' Lets the user pick a day, week or month period and turns a target date string into the start and
' end of that period. GetPeriodStruct reads whichever radio item is checked and builds the bounds.
' Filter, GetPeriodString and the shared Compare all work from those bounds. The constructor must
' run first, because it looks up the radio items that every other method reads.
Option Strict On

Imports PharmaLibUtility.ConvertModule

Public Class UscPeriodFilter

    ''' <summary>対象期間</summary>
    Public Event ItemClick As EventHandler

    ''' <summary>
    ''' These are filled by key from the radio group in the constructor, after InitializeComponent
    ''' has built the group.
    ''' </summary>
    Public gccRdoPeriodDay As GrapeCity.Win.Containers.RadioButtonItem
    Public gccRdoPeriodWeek As GrapeCity.Win.Containers.RadioButtonItem
    Public gccRdoPeriodMonth As GrapeCity.Win.Containers.RadioButtonItem

#Region " 構造体／列挙体"
    ''' <summary>対象期間</summary>
    Public Enum EnmPeriod
        Day
        Week
        Month
    End Enum

    ''' <summary>対象期間</summary>
    Public Structure StuPeriod
        Dim dteStart As DateTime
        Dim dteEnd As DateTime
    End Structure

#End Region

#Region " メソッド"

    ''' <summary>期間</summary>
    Sub New()
        InitializeComponent()

        'コントロールをインスタンス化
        gccRdoPeriodDay = gccRgpPeriod.Items.Item("gccRdoPeriodDay")
        gccRdoPeriodWeek = gccRgpPeriod.Items.Item("gccRdoPeriodWeek")
        gccRdoPeriodMonth = gccRgpPeriod.Items.Item("gccRdoPeriodMonth")

    End Sub

    ''' <summary>期間比較</summary>
    Public Shared Function Compare(ByVal strDate As String, ByVal dteStart As DateTime, ByVal dteEnd As DateTime) As Boolean
        Dim dteDate As DateTime = ConvertDate(strDate)

        ' The start is inclusive and the end is exclusive.
        If dteDate >= dteStart AndAlso dteDate < dteEnd Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>期間フィルタ</summary>
    Public Function Filter(Of T)(ienItems As IEnumerable(Of T), ByVal strDate As String, fncCompare As Func(Of T, DateTime, DateTime, Boolean)) As IEnumerable(Of T)
        ' The bounds are computed once, when Filter is called. Where is deferred, so fncCompare
        ' runs only when the result is enumerated, but it still sees these fixed bounds.
        Dim stuTarget As StuPeriod = GetPeriodStruct(strDate)

        Return ienItems.Where(Function(obj) fncCompare.Invoke(obj, stuTarget.dteStart, stuTarget.dteEnd))
    End Function

    ''' <summary>対象期間</summary>
    Public Function GetPeriod() As EnmPeriod
        ' The first checked item wins. If none is checked, Month is returned.
        Select Case True
            Case gccRdoPeriodDay.Checked : Return EnmPeriod.Day
            Case gccRdoPeriodWeek.Checked : Return EnmPeriod.Week
            Case gccRdoPeriodMonth.Checked : Return EnmPeriod.Month
        End Select
        Return EnmPeriod.Month
    End Function

    ''' <summary>対象期間</summary>
    Public Sub SetPeriod(ByVal enmPeriod As EnmPeriod)
        Select Case enmPeriod
            Case EnmPeriod.Day : gccRdoPeriodDay.Checked = True
            Case EnmPeriod.Week : gccRdoPeriodWeek.Checked = True
            Case EnmPeriod.Month : gccRdoPeriodMonth.Checked = True
        End Select
    End Sub

    ''' <summary>期間を取得</summary>
    Public Function GetPeriodStruct(ByVal strTaisyoDate As String) As StuPeriod
        ' If no item is checked, no case runs and both fields keep their default DateTime value.
        Dim stuTarget As StuPeriod

        Select Case True
            Case gccRdoPeriodDay.Checked
                stuTarget.dteStart = ConvertDateTime(strTaisyoDate, "000000")
                stuTarget.dteEnd = ConvertDateTime(strTaisyoDate, "235959")

            Case gccRdoPeriodWeek.Checked
                '直近1週間の取得
                Dim dteTaisyo As DateTime = ConvertDateTime(strTaisyoDate, "000000")
                ' The week spans the target day and the six days before it, so a target on the
                ' 10th starts on the 4th.
                stuTarget.dteStart = dteTaisyo.AddDays(-6)
                stuTarget.dteEnd = ConvertDateTime(strTaisyoDate, "235959")

            Case gccRdoPeriodMonth.Checked
                '月初を取得 000000
                Dim dteTaisyo As DateTime = ConvertDateTime(strTaisyoDate, "000000")
                ' This keeps the year and month of the target but moves to day 1, with the
                ' start-of-day time.
                Dim dteTmp As New DateTime(dteTaisyo.Year, dteTaisyo.Month, 1, dteTaisyo.Hour, dteTaisyo.Minute, dteTaisyo.Second)
                stuTarget.dteStart = dteTmp

                '月末を取得 235959
                dteTaisyo = ConvertDateTime(strTaisyoDate, "235959")
                ' This goes to day 1 at the end-of-day time, adds a month, then steps back one day
                ' to reach the last day of the target month. For a target on the 10th of a 30-day
                ' month, the end is the 30th.
                dteTmp = New DateTime(dteTaisyo.Year, dteTaisyo.Month, 1, dteTaisyo.Hour, dteTaisyo.Minute, dteTaisyo.Second)
                dteTmp = dteTmp.AddMonths(1)
                stuTarget.dteEnd = dteTmp.AddDays(-1)
        End Select

        Return stuTarget
    End Function

    ''' <summary>期間文字列を取得</summary>
    Public Function GetPeriodString(ByVal strTaisyoDate As String) As String
        Dim stuTarget = GetPeriodStruct(strTaisyoDate)
        Dim strStart As String = GetWarekiFromDate(stuTarget.dteStart)
        Dim strEnd As String = GetWarekiFromDate(stuTarget.dteEnd)

        ' A day period has the same date at both ends, so only the start is shown.
        If GetPeriod() = EnmPeriod.Day Then
            Return strStart
        Else
            Return strStart & " ～ " & strEnd
        End If

    End Function

#End Region

    Private Sub gccRgpPeriod_ItemClick(sender As Object, e As GrapeCity.Win.Containers.RadioButtonItemEventArgs) Handles gccRgpPeriod.ItemClick

        ' The event is raised again with the group box as sender and empty event args, so handlers
        ' do not get the clicked item.
        Dim rgpPeriod As GrapeCity.Win.Containers.GcRadioGroupBox = DirectCast(sender, GrapeCity.Win.Containers.GcRadioGroupBox)
        RaiseEvent ItemClick(rgpPeriod, New System.EventArgs)

    End Sub
End Class
