' Stand-in for the commercial GrapeCity control suite (PlusPak): calendar control and its style types.
Imports System.ComponentModel

Namespace GrapeCity.Win.Calendar

    Public Enum AlignHorizontal
        Left
        Center
        Right
    End Enum

    Public Enum AlignVertical
        Top
        Center
        Bottom
    End Enum

    Public Enum LineStyle
        None
        [Single]
        ThickLine
        [Double]
        Dotted
    End Enum

    Public Enum ReflectTitle
        None
        [DateTime]
        Both
    End Enum

    Public Enum VerticalFlags
        None
        Left
        Right
        Both
    End Enum

    <Flags>
    Public Enum WeekFlags
        None = 0
        FirstWeek = 1
        SecondWeek = 2
        ThirdWeek = 4
        FourthWeek = 8
        FifthWeek = 16
        LastWeek = 32
        All = 63
    End Enum

    ''' <summary>日付（Date と相互に暗黙変換できる）</summary>
    Public Structure DateTimeEx
        Private ReadOnly m_dte As Date

        Public Sub New(dte As Date)
            m_dte = dte
        End Sub

        Public ReadOnly Property [Date] As Date
            Get
                Return m_dte
            End Get
        End Property

        Public Function AddDays(dValue As Double) As DateTimeEx
            Return New DateTimeEx(m_dte.AddDays(dValue))
        End Function

        Public Shared Widening Operator CType(d As Date) As DateTimeEx
            Return New DateTimeEx(d)
        End Operator

        Public Shared Widening Operator CType(d As DateTimeEx) As Date
            Return d.m_dte
        End Operator

        Public Overrides Function ToString() As String
            Return m_dte.ToString()
        End Function
    End Structure

    ''' <summary>罫線 1 本の設定（見た目のみ）</summary>
    Public Class Line
        Public Property Style As LineStyle
        Public Property Color As Color
        Public Sub New(enmStyle As LineStyle, clr As Color)
            Style = enmStyle : Color = clr
        End Sub
    End Class

    ''' <summary>カレンダーの罫線の組（見た目のみ）</summary>
    Public Class Grid
        Public ReadOnly Property Lines As Line()
        Public Property VerticalFlags As VerticalFlags
        Public Sub New(l1 As Line, l2 As Line, l3 As Line, l4 As Line, l5 As Line, l6 As Line, l7 As Line, enmFlags As VerticalFlags)
            Lines = {l1, l2, l3, l4, l5, l6, l7}
            VerticalFlags = enmFlags
        End Sub
    End Class

    ''' <summary>領域の表示スタイル（見た目のみ）</summary>
    Public Class Style
        Public Property BackColor As Color
        Public Property Bevel As Common.Bevel
        Public Property BorderColor As Color
        Public Property BorderStyle As BorderStyle
        Public Property Font As Font
        Public Property TextEffect As Common.TextEffect
        Public Property ForeColor As Color
        Public Property ShadowColor As Color
        Public Property AlignHorizontal As AlignHorizontal
        Public Property AlignVertical As AlignVertical

        Public Sub New(clrBack As Color, objBevel As Common.Bevel, clrBorder As Color, enmBorder As BorderStyle, fnt As Font,
                       enmEffect As Common.TextEffect, clrFore As Color, clrShadow As Color, enmH As AlignHorizontal, enmV As AlignVertical)
            BackColor = clrBack : Bevel = objBevel : BorderColor = clrBorder : BorderStyle = enmBorder : Font = fnt
            TextEffect = enmEffect : ForeColor = clrFore : ShadowColor = clrShadow : AlignHorizontal = enmH : AlignVertical = enmV
        End Sub
    End Class

    Public Class SubStyle
        Public Property BackColor As Color
        Public Property ForeColor As Color
        Public Property ShadowColor As Color
        Public Property Bold As Boolean
        Public Property Italic As Boolean
        Public Sub New(clrBack As Color, clrFore As Color, clrShadow As Color, bBold As Boolean, bItalic As Boolean)
            BackColor = clrBack : ForeColor = clrFore : ShadowColor = clrShadow : Bold = bBold : Italic = bItalic
        End Sub
    End Class

    Public Class DayOfWeekStyle
        Public Property Title As String
        Public Property ReflectTitle As ReflectTitle
        Public Property SubStyle As SubStyle
        Public Property Holiday As WeekFlags
        Public Sub New(strTitle As String, enmReflect As ReflectTitle, objSub As SubStyle, enmHoliday As WeekFlags)
            Title = strTitle : ReflectTitle = enmReflect : SubStyle = objSub : Holiday = enmHoliday
        End Sub
    End Class

    ''' <summary>日曜～土曜の曜日スタイル</summary>
    Public Class WeekdaysStyle
        Public ReadOnly Property Days As DayOfWeekStyle()
        Public Sub New(sun As DayOfWeekStyle, mon As DayOfWeekStyle, tue As DayOfWeekStyle, wed As DayOfWeekStyle,
                       thu As DayOfWeekStyle, fri As DayOfWeekStyle, sat As DayOfWeekStyle)
            Days = {sun, mon, tue, wed, thu, fri, sat}
        End Sub
    End Class

    Public Class NoteStyle
        Public Property Name As String
    End Class

    ''' <summary>月カレンダー。日を選ぶと SelectedDateChanged が起きる。日付ごとにメモ（Notes）を持ち、メモのある日は太字になる</summary>
    Public Class GcCalendar
        Inherits MonthCalendar
        Implements ISupportInitialize

        Private m_dteSelected As Date = Date.Today
        Private m_dteFocus As Date = Date.Today
        Private ReadOnly m_dicNotes As New Dictionary(Of Date, Object)
        Private m_bSync As Boolean

        Public Event SelectedDateChanged As EventHandler

        Public Sub New()
            MaxSelectionCount = 1
            SetDate(m_dteSelected)
        End Sub

        ''' <summary>
        ''' The header, item, legend and title styles, grid lines, today image, header format and
        ''' weekday styles are only stored in this stub. The base MonthCalendar draws the calendar
        ''' and never reads them, whereas the GrapeCity calendar paints with these settings.
        ''' </summary>
        Public Property HeaderFormat As String = ""
        Public Property HeaderHeight As Integer
        Public Property HeaderStyle As Style
        Public Property ItemStyle As Style
        Public Property LegendStyle As Style
        Public Property TitleStyle As Style
        Public Property Lines As Grid
        Public Property TodayImage As Image
        Public Property UseHeaderFormat As Boolean
        Public Property Weekdays As WeekdaysStyle
        ''' <summary>
        ''' Note styles are only collected here. Dates with notes are shown only through
        ''' MonthCalendar's bolded dates, unlike the GrapeCity calendar, which draws them with these
        ''' styles.
        ''' </summary>
        Public ReadOnly Property NoteStyles As New List(Of NoteStyle)

        Public Property SelectedDate As DateTimeEx
            Get
                Return m_dteSelected
            End Get
            Set(value As DateTimeEx)
                Dim d = value.Date.Date
                If d < MinDate OrElse d > MaxDate Then
                    Throw New ArgumentOutOfRangeException("SelectedDate", d, "MinDate～MaxDate の範囲外です。")
                End If
                m_dteFocus = d
                m_bSync = True
                Try
                    SetDate(d)
                Finally
                    m_bSync = False
                End Try
                SetSelected(d)
            End Set
        End Property

        ''' <summary>カーソルのある日（表示する月を決める）</summary>
        Public Property FocusDate As DateTimeEx
            Get
                Return m_dteFocus
            End Get
            Set(value As DateTimeEx)
                m_dteFocus = value.Date.Date
            End Set
        End Property

        ''' <summary>日付ごとのメモ。無い日は Nothing。Nothing を入れると消える</summary>
        Public Property Notes(d As Date) As Object
            Get
                Dim obj As Object = Nothing
                m_dicNotes.TryGetValue(d.Date, obj)
                Return obj
            End Get
            Set(value As Object)
                If value Is Nothing Then
                    m_dicNotes.Remove(d.Date)
                    RemoveBoldedDate(d.Date)
                Else
                    m_dicNotes(d.Date) = value
                    AddBoldedDate(d.Date)
                End If
                UpdateBoldedDates()
            End Set
        End Property

        ''' <summary>メモを全部消す</summary>
        Public Sub ClearNotes()
            m_dicNotes.Clear()
            RemoveAllBoldedDates()
            UpdateBoldedDates()
        End Sub

        Private Sub SetSelected(d As Date)
            If d = m_dteSelected Then Return
            m_dteSelected = d
            OnSelectedDateChanged(EventArgs.Empty)
        End Sub

        Protected Overridable Sub OnSelectedDateChanged(e As EventArgs)
            RaiseEvent SelectedDateChanged(Me, e)
        End Sub

        Protected Overrides Sub OnDateChanged(e As DateRangeEventArgs)
            MyBase.OnDateChanged(e)
            If m_bSync Then Return
            m_dteFocus = e.Start.Date
            SetSelected(e.Start.Date)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
