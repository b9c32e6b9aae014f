Imports System.ComponentModel

''' <summary>
''' 並び替え可能なBindingList（DataGridViewの列ヘッダクリックで並び替える）
''' </summary>
''' <typeparam name="T">要素の型</typeparam>
Public Class SortableBindingList(Of T)
    Inherits BindingList(Of T)

    ''' <summary>並び替え済みか</summary>
    Private m_bIsSorted As Boolean = False

    ''' <summary>並び替えたプロパティ</summary>
    Private m_pdcSortProperty As PropertyDescriptor = Nothing

    ''' <summary>並び替えた方向</summary>
    Private m_enmSortDirection As ListSortDirection = ListSortDirection.Ascending

    ''' <summary>コンストラクタ：リストをそのまま保持する（並び替えるとリストの順序も変わる）</summary>
    Public Sub New(ByVal lstItems As List(Of T))
        ' BindingList(Of T) wraps the given list rather than copying it, so Items is lstItems and
        ' sorting reorders the caller's list.
        MyBase.New(lstItems)
    End Sub

    Protected Overrides ReadOnly Property SupportsSortingCore As Boolean
        Get
            ' Returning True lets a bound DataGridView sort when a column header is clicked.
            Return True
        End Get
    End Property

    Protected Overrides ReadOnly Property IsSortedCore As Boolean
        Get
            Return m_bIsSorted
        End Get
    End Property

    Protected Overrides ReadOnly Property SortPropertyCore As PropertyDescriptor
        Get
            Return m_pdcSortProperty
        End Get
    End Property

    Protected Overrides ReadOnly Property SortDirectionCore As ListSortDirection
        Get
            Return m_enmSortDirection
        End Get
    End Property

    ''' <summary>プロパティの値で並び替える（Nothingは昇順の先頭、同値は元の順序を保つ）</summary>
    Protected Overrides Sub ApplySortCore(ByVal prop As PropertyDescriptor, ByVal direction As ListSortDirection)
        Dim lstSorted As List(Of T)

        If direction = ListSortDirection.Ascending Then
            ' OrderBy is a stable sort. Comparer(Of Object).Default compares through IComparable
            ' and places Nothing before any value, so in descending order Nothing comes last.
            ' Property values must be IComparable and of mutually comparable types.
            lstSorted = Items.OrderBy(Function(obj) prop.GetValue(obj), Comparer(Of Object).Default).ToList()
        Else
            lstSorted = Items.OrderByDescending(Function(obj) prop.GetValue(obj), Comparer(Of Object).Default).ToList()
        End If

        For i As Integer = 0 To lstSorted.Count - 1
            ' Writing into Items rather than Me(i) raises no per-item change events; one Reset is
            ' raised at the end instead.
            Items(i) = lstSorted(i)
        Next

        ' These back IsSortedCore, SortPropertyCore and SortDirectionCore, which the grid reads to
        ' show the sort direction.
        m_bIsSorted = True
        m_pdcSortProperty = prop
        m_enmSortDirection = direction

        ' Reset tells bound controls to reread every row after the reorder.
        OnListChanged(New ListChangedEventArgs(ListChangedType.Reset, -1))
    End Sub

End Class
