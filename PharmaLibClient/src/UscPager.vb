''' <summary>一覧のページ切替ボタン（先頭・前・ページ番号・次・最終）</summary>
Public Class UscPager
    Inherits System.Windows.Forms.UserControl

#Region "Public Event"

    ''' <summary>現在ページが変わった時に発生します。</summary>
    <System.ComponentModel.Description("←現在ページが変わった時に発生します。")>
    <System.ComponentModel.Category("UscPager")>
    Public Event NowPageChanged As EventHandler

#End Region

#Region "Private variable"

    ''' <summary>ページ番号ボタンの数</summary>
    Private Const c_nPageButtonCount As Integer = 5

    ''' <summary>
    ''' Holds the 1-based current page, or 0 when there are no records; it is written only by the
    ''' NowPage setter, so it always lies within the page count.
    ''' </summary>
    Private m_nNowPage As Integer = 0
    Private m_nRecordCount As Integer = 0
    ''' <summary>
    ''' Must stay above zero, because PageCount divides by it.
    ''' </summary>
    Private m_nRecordsPerPage As Integer = 12

    Private ReadOnly btnFirst As New Button With {.Name = "btnFirst", .Text = "<<"}
    Private ReadOnly btnPrev As New Button With {.Name = "btnPrev", .Text = "<"}
    Private ReadOnly btnNext As New Button With {.Name = "btnNext", .Text = ">"}
    Private ReadOnly btnLast As New Button With {.Name = "btnLast", .Text = ">>"}
    ''' <summary>
    ''' Holds the numbered buttons. Their captions and Tag page numbers are rewritten by
    ''' UpdateButtons whenever the page or the counts change.
    ''' </summary>
    Private ReadOnly m_btnArrPage(c_nPageButtonCount - 1) As Button

#End Region

#Region "Public Property"

    ''' <summary>現在ページ（1始まり。件数0の時は0）</summary>
    <System.ComponentModel.Category("UscPager")>
    Public Property NowPage As Integer
        Get
            Return m_nNowPage
        End Get
        Set
            ' The page is kept within 1..PageCount, or 0 when there are no records.
            Dim nPage As Integer = Math.Max(Math.Min(Value, PageCount), Math.Min(1, PageCount))
            ' The event fires only when clamping gives a new page, but the buttons are refreshed
            ' either way. For example, with 30 records and 12 per page (3 pages), setting 5 gives
            ' 3, setting 0 gives 1, and with no records any value gives 0.
            Dim bChanged As Boolean = (nPage <> m_nNowPage)
            m_nNowPage = nPage
            UpdateButtons()
            If bChanged Then RaiseEvent NowPageChanged(Me, New EventArgs())
        End Set
    End Property

    ''' <summary>全件数</summary>
    <System.ComponentModel.Category("UscPager")>
    Public Property RecordCount As Integer
        Get
            Return m_nRecordCount
        End Get
        Set
            m_nRecordCount = Value
            ' Reassigning the current page re-clamps it to the new page count and refreshes the
            ' buttons. If records are added while the page is 0, the page becomes 1 and
            ' NowPageChanged is raised; it is also raised when the old page no longer exists.
            Me.NowPage = m_nNowPage
        End Set
    End Property

    ''' <summary>1ページの件数</summary>
    <System.ComponentModel.Category("UscPager")>
    Public Property RecordsPerPage As Integer
        Get
            Return m_nRecordsPerPage
        End Get
        Set
            m_nRecordsPerPage = Value
            ' Changing the page size can shrink the page count, so the page is re-clamped here in
            ' the same way as for RecordCount.
            Me.NowPage = m_nNowPage
        End Set
    End Property

    ''' <summary>ページ数</summary>
    <System.ComponentModel.Browsable(False)>
    Public ReadOnly Property PageCount As Integer
        Get
            ' Ceiling division. With 12 per page, 25 records give (25+11)\12 = 3 pages, 24 records
            ' give 2, and 0 records give 0.
            Return (m_nRecordCount + m_nRecordsPerPage - 1) \ m_nRecordsPerPage
        End Get
    End Property

#End Region

#Region "Public Method"

    ''' <summary>コンストラクタ：ボタンを横一列に並べる</summary>
    Public Sub New()
        Me.SuspendLayout()
        Dim nLeft As Integer = 0
        ' First and previous are 50 px wide, the five numbered buttons 60 px, and next and last 50
        ' px, so the row is 2×50+5×60+2×50 = 500 px wide.
        For Each btn In {btnFirst, btnPrev}
            btn.SetBounds(nLeft, 0, 50, 40) : nLeft += 50
        Next
        For i As Integer = 0 To c_nPageButtonCount - 1
            m_btnArrPage(i) = New Button With {.Name = "btnPage" & (i + 1)}
            m_btnArrPage(i).SetBounds(nLeft, 0, 60, 40) : nLeft += 60
            ' The handler reads the button's Tag instead of capturing i, so a click goes to
            ' whatever page number the button currently shows.
            AddHandler m_btnArrPage(i).Click, Sub(sender, e) Me.NowPage = CInt(CType(sender, Button).Tag)
        Next
        For Each btn In {btnNext, btnLast}
            btn.SetBounds(nLeft, 0, 50, 40) : nLeft += 50
        Next
        AddHandler btnFirst.Click, Sub() Me.NowPage = 1
        ' Prev and next rely on the setter's clamping to stay in range; UpdateButtons also
        ' disables them at either end.
        AddHandler btnPrev.Click, Sub() Me.NowPage = m_nNowPage - 1
        AddHandler btnNext.Click, Sub() Me.NowPage = m_nNowPage + 1
        AddHandler btnLast.Click, Sub() Me.NowPage = PageCount
        Me.Controls.Add(btnFirst)
        Me.Controls.Add(btnPrev)
        Me.Controls.AddRange(m_btnArrPage)
        Me.Controls.Add(btnNext)
        Me.Controls.Add(btnLast)
        ' The control is sized to exactly fit the button row, 500 × 40.
        Me.Size = New Size(nLeft, 40)
        Me.ResumeLayout(False)
        ' With no records yet, this hides every numbered button and disables all four arrows.
        UpdateButtons()
    End Sub

    ''' <summary>現在ページ分の要素を取り出す</summary>
    Public Function GetNowPageItems(Of T)(ienItems As IEnumerable(Of T)) As List(Of T)
        ' RecordCount must match the item count for the page to line up. For example, page 2 at 12
        ' per page skips 12 items and takes 12. When the page is 0, Skip gets a negative count and
        ' skips nothing.
        Return ienItems.Skip((m_nNowPage - 1) * m_nRecordsPerPage).Take(m_nRecordsPerPage).ToList()
    End Function

#End Region

#Region "Private method"

    ''' <summary>ページ番号とボタンの使用可否を現在ページに合わせる</summary>
    Private Sub UpdateButtons()
        Dim nPageCount As Integer = PageCount

        ' The numbered buttons show a window of pages around the current one.
        Dim nStart As Integer = Math.Max(1, Math.Min(m_nNowPage - c_nPageButtonCount \ 2, nPageCount - c_nPageButtonCount + 1))
        ' For example, with 10 pages and page 9 current, the start is max(1, min(7, 6)) = 6, so
        ' the buttons show 6 to 10. With 3 pages and page 3, it is max(1, min(1, −1)) = 1, so the
        ' buttons show 1 to 3.
        For i As Integer = 0 To c_nPageButtonCount - 1
            Dim nPage As Integer = nStart + i
            m_btnArrPage(i).Tag = nPage
            m_btnArrPage(i).Text = nPage.ToString()
            ' Slots past the last page are hidden, so fewer than five pages show fewer buttons.
            m_btnArrPage(i).Visible = (nPage <= nPageCount)
            ' The current page's button is disabled, which both marks it and blocks a no-op click.
            m_btnArrPage(i).Enabled = (nPage <> m_nNowPage)
        Next

        ' With no records the page is 0 and the count is 0, so both tests fail and every arrow is
        ' disabled.
        btnFirst.Enabled = (m_nNowPage > 1)
        btnPrev.Enabled = (m_nNowPage > 1)
        btnNext.Enabled = (m_nNowPage < nPageCount)
        btnLast.Enabled = (m_nNowPage < nPageCount)
    End Sub

#End Region

End Class
