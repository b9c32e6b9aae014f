' Calendar dialog that opens on a given date, shows the selection through
' ConvertModule.GetWarekiFromDate in a label, and returns the picked date via SelectedDate.
Imports GrapeCity.Win.Calendar
Imports PharmaLibUtility

Public Class DlgCalendar

    Public ReadOnly Property SelectedDate As DateTime
        Get
            Return gccCalendar.SelectedDate
        End Get
    End Property

    Public Sub New(dteTaisyoDate As DateTime)
        InitializeComponent()

        ClientModules.InitGcCalendarRange(gccCalendar)

        gccCalendar.FocusDate = dteTaisyoDate
        gccCalendar.SelectedDate = dteTaisyoDate
        ' Fills the label directly, even if the assignment above raises no change event.
        SetSelectedDate()
    End Sub
    Private Sub SetSelectedDate()
        lblSelectedDate.Text = "選択日： " + ConvertModule.GetWarekiFromDate(gccCalendar.SelectedDate)
    End Sub
    ''' <summary>
    ''' Keeps the label in step with each later selection.
    ''' </summary>
    Private Sub gccCalendar_SelectedDateChanged(sender As Object, e As EventArgs) Handles gccCalendar.SelectedDateChanged
        SetSelectedDate()
    End Sub
End Class
