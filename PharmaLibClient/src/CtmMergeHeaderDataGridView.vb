' Draws grid column headers split into HeaderRowCount equal rows, where blocks listed in
' MergeHeaders span a range of columns on one header row and the column's own header text fills
' the rows left free. The CellPainting handler paints each block once, from the first visible
' column of its range, at the summed visible width of its columns, and then draws the column's own
' text; width changes and horizontal scrolls invalidate headers so blocks are redrawn whole. Grids
' share two static fields: every live grid in m_dgvList, and the most recently constructed one in
' m_dgvSelf. New merge items take their default style from m_dgvSelf and repaint through these
' fields when a property changes. A type converter and a collection editor let the designer edit
' the list and write each item as a five-argument constructor call.
Imports System.ComponentModel

Public Class CtmMergeHeaderDataGridView

    ''' <summary>
    ''' ヘッダ行数
    ''' </summary>
    Private _HeaderRowCount As Integer
    ''' <summary>
    ''' Number of equal-height rows the header area is divided into. It must be at least 1, because
    ''' painting divides the header height by it. Setting it does not repaint the grid by itself.
    ''' </summary>
    <Category("ヘッダ結合"), Description("ヘッダの行数")> _
    Public Property HeaderRowCount() As Integer
        Get
            Return _HeaderRowCount
        End Get
        Set(value As Integer)
            _HeaderRowCount = value
        End Set
    End Property

    ''' <summary>
    ''' ヘッダマージリスト
    ''' </summary>
    ''' <remarks></remarks>
    Private _MergeHeaders As List(Of ClsMergeHeader)
    ''' <summary>
    ''' Content serialization makes the designer fill the existing list instead of assigning a new
    ''' one. Painting and column-width handling query this list directly, so it must not be Nothing
    ''' while the grid is shown.
    ''' </summary>
    <Category("ヘッダ結合"), Description("ヘッダ結合リスト"),
     DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
     Editor(GetType(MergeHeaderCollectionEditor),
            GetType(System.Drawing.Design.UITypeEditor))> _
    Public Property MergeHeaders() As List(Of ClsMergeHeader)
        Get
            Return _MergeHeaders
        End Get
        Set(value As List(Of ClsMergeHeader))
            _MergeHeaders = value
        End Set
    End Property

    ''' <summary>
    ''' 親Gridビューへの参照
    ''' </summary>
    ''' <remarks>本クラス外の変更反映時使用するDataGridViewオブジェクト用</remarks>
    Private Shared m_dgvSelf As CtmMergeHeaderDataGridView

    ''' <summary>
    ''' 生成済みGridビューの一覧
    ''' </summary>
    Private Shared m_dgvList As New List(Of CtmMergeHeaderDataGridView)


    ''' <summary>
    ''' Defaults are set before InitializeComponent. Registering in m_dgvList makes this grid
    ''' reachable from merge items, and m_dgvSelf is overwritten so the newest grid supplies
    ''' defaults and fallback repaints.
    ''' </summary>
    Public Sub New()
        HeaderRowCount = 1
        MergeHeaders = New List(Of ClsMergeHeader)
        ' この呼び出しは、コンポーネント デザイナで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        m_dgvSelf = Me
        m_dgvList.Add(Me)
    End Sub

    Private Sub Me_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Removal keeps the property-change loop in ClsMergeHeader from invalidating a disposed
        ' grid.
        m_dgvList.Remove(Me)
    End Sub

    Private Sub Me_CellPainting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles Me.CellPainting
        ' Only column header cells are handled. Row -1 with column -1 is the top-left corner, and
        ' column -1 alone is a row header.
        If e.RowIndex = -1 AndAlso e.ColumnIndex <> -1 Then

            Dim rctMergCell As Rectangle
            Dim strText As String
            Dim objCellStyle As DataGridViewCellStyle
            Dim nDividerWidth As Integer

            '結合の設定対象セルか？
            Dim mergeHeadVets = MergeHeaders.Where(Function(item) e.ColumnIndex >= item.StartCol AndAlso e.ColumnIndex <= item.EndCol)
            ' Default header painting is turned off for this cell, so everything in the header
            ' rectangle comes from the two DrawCell calls below. Rows that are neither a painted
            ' block nor the free run stay unpainted.
            e.Handled = True
            For Each mergeHeader In mergeHeadVets
                ' A block is drawn only while painting its first displayed column, at the visible
                ' width of all its columns. Other columns in the range skip drawing it but still
                ' lose its row from their own area.
                If GetFirstDisplayedCol(mergeHeader) <> e.ColumnIndex Then
                    Continue For
                End If
                rctMergCell = CalcMergeHeaderCellRect(mergeHeader)
                strText = mergeHeader.Text
                objCellStyle = mergeHeader.CellStyle
                ' The border pen width comes from the column being painted, which is the first
                ' visible column of the block.
                nDividerWidth = Me.Columns(e.ColumnIndex).DividerWidth
                Call DrawCell(e.Graphics, rctMergCell, nDividerWidth, strText, objCellStyle)
            Next

            '非結合セルの描画
            rctMergCell = GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, True)
            ' Row height for the split header. For example, a 48-pixel header with HeaderRowCount
            ' 2 gives 24. With 0 the division gives Infinity and CInt throws.
            Dim cellHiehgt As Integer = CInt(rctMergCell.Height / HeaderRowCount)
            ' Each merge covering this column takes the header row given by its RowIndex. The
            ' column's own header text fills the first run of rows left free by them.
            Dim nFreeRow As Integer = 0
            ' Worked example: with HeaderRowCount 3 and one block on row 0, nFreeRow stops at 1
            ' and nFreeRowEnd at 3, so the text gets rows 1 and 2. With a block only on row 1, the
            ' text gets row 0 and row 2 is left undrawn. If every row is covered, the height comes
            ' out 0.
            Do While nFreeRow < HeaderRowCount AndAlso mergeHeadVets.Any(Function(item) item.RowIndex = nFreeRow)
                nFreeRow += 1
            Loop
            Dim nFreeRowEnd As Integer = nFreeRow
            Do While nFreeRowEnd < HeaderRowCount AndAlso Not mergeHeadVets.Any(Function(item) item.RowIndex = nFreeRowEnd)
                nFreeRowEnd += 1
            Loop
            Dim notMergeCellHeigut As Integer = (nFreeRowEnd - nFreeRow) * cellHiehgt
            Dim notMergeCellTop As Integer = rctMergCell.Top + cellHiehgt * nFreeRow

            Dim rctNoMerg As New Rectangle(rctMergCell.Left, _
                                           notMergeCellTop, _
                                           rctMergCell.Width, _
                                           notMergeCellHeigut)
            strText = Me.Columns(e.ColumnIndex).HeaderText
            objCellStyle = Me.Columns(e.ColumnIndex).HeaderCell.InheritedStyle
            nDividerWidth = Me.Columns(e.ColumnIndex).DividerWidth
            Call DrawCell(e.Graphics, rctNoMerg, nDividerWidth, strText, objCellStyle)
        End If
    End Sub

    Private Sub Me_ColumnWidthChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs) Handles Me.ColumnWidthChanged
        ' A width change with no columns has nothing to repaint.
        If Me.ColumnCount <= 0 Then Exit Sub

        Dim mergeHeadVets = MergeHeaders.Where(Function(item) e.Column.Index >= item.StartCol AndAlso _
                                                                e.Column.Index <= item.EndCol)
        ' A column covered by no block repaints through the grid's normal handling, so nothing
        ' extra is invalidated.
        If Not mergeHeadVets.Any() Then
            Exit Sub
        End If

        ' The block's width depends on every column in it and is painted from its start column, so
        ' all of its headers are invalidated, not just the resized one. Every block covering the
        ' column is handled.
        For Each mergeHeadVet In mergeHeadVets
            For index = mergeHeadVet.StartCol To mergeHeadVet.EndCol
                Me.InvalidateCell(index, -1)
            Next
        Next

    End Sub

    '■グリッド水平スクロール時
    Private Sub Me_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles Me.Scroll
        ' Only horizontal scrolling changes which column of a block is first displayed and how
        ' much of its width is visible.
        If e.ScrollOrientation <> ScrollOrientation.HorizontalScroll Then Exit Sub
        If Me.ColumnCount <= 0 Then Exit Sub

        'ヘッダ全体を再描画
        For nCnt As Integer = 0 To Me.ColumnCount - 1
            ' Every header cell is invalidated, because a block whose start column scrolled out
            ' must now be painted from a different column.
            Me.InvalidateCell(nCnt, -1)
        Next
    End Sub

    ''' <summary>
    ''' ヘッダセル結合状態
    ''' </summary>
    Private Enum EnmHeaderCellMergeState
        ''' <summary>
        ''' 結合していない
        ''' </summary>
        NotMerged = 0
        ''' <summary>
        ''' 結合している（一番左上）
        ''' </summary>
        MergedFirst = 1
        ''' <summary>
        ''' 結合している（一番左上以外）
        ''' </summary>
        MergedNotFirst = 2
    End Enum


    ''' <summary>
    ''' ヘッダの結合セル描画領域を計算する
    ''' </summary>
    ''' <param name="objMergeHeader">結合ヘッダ情報</param>
    ''' <returns>描画領域</returns>
    ''' <remarks></remarks>
    Private Function CalcMergeHeaderCellRect(ByVal objMergeHeader As ClsMergeHeader) As System.Drawing.Rectangle
        ' Each column's clipped display width is summed. A column out of view has an empty
        ' rectangle and adds 0. For example, widths 80, a clipped 60 and 0 give a 140-pixel block.
        Dim rctMerg As New Rectangle
        Dim nMergeCellWidth As Integer = 0
        For nColIndex As Integer = objMergeHeader.StartCol To objMergeHeader.EndCol
            Dim rctWk = Me.GetCellDisplayRectangle(nColIndex, -1, True)
            nMergeCellWidth += rctWk.Width
        Next

        ' When the start column is out of view, the block starts at its first displayed column.
        Dim rctOrg = Me.GetCellDisplayRectangle(GetFirstDisplayedCol(objMergeHeader), -1, True)
        ' The height matches the row height computed in the CellPainting handler. RowIndex picks
        ' the row: with 24-pixel rows, RowIndex 1 puts the block at Top + 24. A RowIndex of
        ' HeaderRowCount or more places it below the header rectangle.
        Dim nCellHeigut As Integer = CInt(rctOrg.Height / HeaderRowCount)

        rctMerg.X = rctOrg.X
        rctMerg.Y = rctOrg.Y + nCellHeigut * objMergeHeader.RowIndex
        rctMerg.Height = nCellHeigut
        rctMerg.Width = nMergeCellWidth
        Return rctMerg

    End Function

    ''' <summary>
    ''' 結合範囲で最初に表示されている列（どれも表示されていなければ先頭列）
    ''' </summary>
    Private Function GetFirstDisplayedCol(ByVal objMergeHeader As ClsMergeHeader) As Integer
        ' A zero width from the clipped display rectangle means the column is not on screen.
        For nColIndex As Integer = objMergeHeader.StartCol To objMergeHeader.EndCol
            If Me.GetCellDisplayRectangle(nColIndex, -1, True).Width <> 0 Then Return nColIndex
        Next
        ' If no column in the range is visible, StartCol's empty rectangle is returned, so callers
        ' get a zero-sized block.
        Return objMergeHeader.StartCol
    End Function

    ''' <summary>
    ''' ヘッダの1つのセルを描画する
    ''' </summary>
    ''' <param name="g"></param>
    ''' <param name="rctCell"></param>
    ''' <param name="nDividerWidth"></param>
    ''' <param name="strText"></param>
    ''' <param name="objCellStyle"></param>
    ''' <remarks></remarks>
    Private Sub DrawCell(ByVal g As Graphics, _
                         ByVal rctCell As Rectangle, _
                         ByVal nDividerWidth As Integer, _
                         ByVal strText As String, _
                         ByVal objCellStyle As DataGridViewCellStyle)


        ' Width and height are not reduced by one. Because DrawRectangle covers one pixel more
        ' than the size, the left and top lines fall on the neighbouring cell's edge and the right
        ' and bottom lines fall on this cell's last pixels.
        Dim rectBorder As New Rectangle(rctCell.X - 1, _
                              rctCell.Y - 1, _
                              rctCell.Width, _
                              rctCell.Height)

        '通常のヘッダとそろえるためX,Yを　-1する

        g.FillRectangle(New SolidBrush(objCellStyle.BackColor), rctCell)

        ' Fill, border and text are drawn in that order, each over the last, so the border and
        ' text stay visible on top of the background.
        g.DrawRectangle( _
            New Pen(Me.GridColor, nDividerWidth), _
            rectBorder)

        'セル内に表示する文字列を描画する
        '描画する文字列
        '描画する文字列のフォント
        '文字列を描画する長方形
        '文字列の色
        'TextFormatFlags.VerticalCenter と EndEllipsis を組み合わせると "..." が表示されない?
        Dim nFlg As TextFormatFlags
        ' If Alignment is NotSet, no case below matches, and the text keeps TextRenderer's default
        ' top-left placement.
        nFlg = TextFormatFlags.Default

        'セルの配置指定
        Select Case objCellStyle.Alignment
            Case DataGridViewContentAlignment.TopLeft
                nFlg = nFlg Or TextFormatFlags.Top Or TextFormatFlags.Left
            Case DataGridViewContentAlignment.TopCenter
                nFlg = nFlg Or TextFormatFlags.Top Or TextFormatFlags.HorizontalCenter
            Case DataGridViewContentAlignment.TopRight
                nFlg = nFlg Or TextFormatFlags.Top Or TextFormatFlags.Right
            Case DataGridViewContentAlignment.MiddleLeft
                nFlg = nFlg Or TextFormatFlags.VerticalCenter Or TextFormatFlags.Left
            Case DataGridViewContentAlignment.MiddleCenter
                nFlg = nFlg Or TextFormatFlags.VerticalCenter Or TextFormatFlags.HorizontalCenter
            Case DataGridViewContentAlignment.MiddleRight
                nFlg = nFlg Or TextFormatFlags.VerticalCenter Or TextFormatFlags.Right
            Case DataGridViewContentAlignment.BottomLeft
                nFlg = nFlg Or TextFormatFlags.Bottom Or TextFormatFlags.Left
            Case DataGridViewContentAlignment.BottomCenter
                nFlg = nFlg Or TextFormatFlags.Bottom Or TextFormatFlags.HorizontalCenter
            Case DataGridViewContentAlignment.BottomRight
                nFlg = nFlg Or TextFormatFlags.Bottom Or TextFormatFlags.Right
        End Select

        '文字列が折り返されているとき、長さを超える分を...で省略する
        '折り返し（""文字列が長いときに折り返して表示できるようにする）
        Select Case objCellStyle.WrapMode
            Case DataGridViewTriState.True
                ' Only an explicit True turns on wrapping with an ellipsis. NotSet and False leave
                ' the text on a single line.
                nFlg = nFlg Or TextFormatFlags.WordBreak Or TextFormatFlags.EndEllipsis
            Case DataGridViewTriState.NotSet

            Case DataGridViewTriState.False

        End Select

        ' The text area is inset by the style's padding plus one pixel on the right and bottom, so
        ' text stays inside the border. For example, a 100x24 cell with padding 2 on every side
        ' gives 95x19.
        Dim rctText As New Rectangle(rctCell.X + objCellStyle.Padding.Left, _
                                     rctCell.Y + objCellStyle.Padding.Top, _
                                     rctCell.Width - objCellStyle.Padding.Left - objCellStyle.Padding.Right - 1, _
                                     rctCell.Height - objCellStyle.Padding.Top - objCellStyle.Padding.Bottom - 1)

        ' The header text is drawn with the style's font and fore colour, using the flags built
        ' above.
        TextRenderer.DrawText(g, strText, objCellStyle.Font, rctText, objCellStyle.ForeColor, nFlg)
    End Sub

    ''' <summary>
    ''' ヘッダマージ情報クラス
    ''' </summary>
    <Serializable, _
     TypeConverterAttribute(GetType(ClsMergeHeaderConverter))> _
    Public Class ClsMergeHeader
        ''' <summary>
        ''' 結合ヘッダプロパティーの変更通知
        ''' </summary>
        ''' <remarks></remarks>
        Public Event MergeHeaderPropChanged As EventHandler

        ''' <summary>
        ''' 対象行番号
        ''' </summary>
        <Category("ヘッダ結合(行)"), Description("結合対象の行（0 or 1 のみ指定可)")> _
        Private nRowIndex As Integer
        ''' <summary>
        ''' Zero-based header row the block occupies. Each setter in this class raises
        ''' MergeHeaderPropChanged, so every edit triggers a repaint.
        ''' </summary>
        Public Property RowIndex() As Integer
            Get
                Return nRowIndex
            End Get
            Set(value As Integer)
                nRowIndex = value
                RaiseEvent MergeHeaderPropChanged(Me, New EventArgs)
            End Set
        End Property

        ''' <summary>
        ''' 先頭列番号
        ''' </summary>
        <Category("ヘッダ結合(列)"), Description("結合を開始する列の番号")> _
        Private nStartCol As Integer
        ''' <summary>
        ''' First column of the span, inclusive. Painting walks from StartCol to EndCol, so a
        ''' StartCol greater than EndCol gives a span with no columns.
        ''' </summary>
        Public Property StartCol() As Integer
            Get
                Return nStartCol
            End Get
            Set(value As Integer)
                nStartCol = value
                RaiseEvent MergeHeaderPropChanged(Me, New EventArgs)
            End Set
        End Property


        ''' <summary>
        ''' 最終列番号
        ''' </summary>
        <Category("ヘッダ結合(列)"), Description("結合を終了する列の番号")> _
        Private nEndCol As Integer
        Public Property EndCol() As Integer
            Get
                Return nEndCol
            End Get
            Set(value As Integer)
                nEndCol = value
                RaiseEvent MergeHeaderPropChanged(Me, New EventArgs)
            End Set
        End Property

        ''' <summary>
        ''' 表示文字列
        ''' </summary>
        <Category("ヘッダテキスト"), Description("ヘッダのテキスト")> _
        Private strText As String
        Public Property Text() As String
            Get
                Return strText
            End Get
            Set(value As String)
                strText = value
                RaiseEvent MergeHeaderPropChanged(Me, New EventArgs)
            End Set
        End Property

        ''' <summary>
        ''' セルスタイル
        ''' </summary>
        <Category("ヘッダスタイル"), Description("ヘッダのセルスタイル")> _
        Private objCellStyle As DataGridViewCellStyle = m_dgvSelf.ColumnHeadersDefaultCellStyle
        ''' <summary>
        ''' Until it is set, this holds the same style object as m_dgvSelf's default header style,
        ''' not a copy. The field initializer also needs at least one grid to have been constructed
        ''' first.
        ''' </summary>
        Public Property [CellStyle]() As DataGridViewCellStyle
            Get
                Return objCellStyle
            End Get
            Set(value As DataGridViewCellStyle)
                objCellStyle = value
                RaiseEvent MergeHeaderPropChanged(Me, New EventArgs)
            End Set
        End Property

        Public Sub New()

        End Sub

        ''' <summary>
        ''' Each value goes through its property, so the event fires five times. Because a new item
        ''' is in no grid's list yet, each of these repaints falls back to m_dgvSelf. The parameter
        ''' types and order must match the lookup in ClsMergeHeaderConverter.
        ''' </summary>
        Public Sub New(ByVal nRowIndex As Integer, ByVal nStartCol As Integer, ByVal nEndCol As Integer, _
                       ByVal strText As String, ByVal objCellStyle As DataGridViewCellStyle)
            Me.RowIndex = nRowIndex
            Me.StartCol = nStartCol
            Me.EndCol = nEndCol
            Me.Text = strText
            Me.CellStyle = objCellStyle
        End Sub

        ''' <summary>
        ''' Every property change repaints each grid whose list holds the item, or else the most
        ''' recently constructed grid.
        ''' </summary>
        Private Sub Me_MergeHeaderPropChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.MergeHeaderPropChanged
            '生成されたデザイナコードからInvalidateが発行されない件の不具合対応
            Dim bOwnerFound As Boolean = False
            ' An item in several grids' lists repaints each of those grids. Lists that are Nothing
            ' are skipped.
            For Each dgv In m_dgvList
                If dgv.MergeHeaders IsNot Nothing AndAlso dgv.MergeHeaders.Contains(Me) Then
                    dgv.Invalidate()
                    bOwnerFound = True
                End If
            Next
            If Not bOwnerFound Then
                ' An item owned by no grid, for example one still being constructed, repaints the
                ' newest grid.
                m_dgvSelf.Invalidate()
            End If
        End Sub

    End Class

    ''' <summary>
    ''' Lets the designer write each merge item as a constructor call. CanConvertTo reports
    ''' InstanceDescriptor support, and ConvertTo builds the descriptor.
    ''' </summary>
    Friend Class ClsMergeHeaderConverter
        Inherits System.ComponentModel.TypeConverter

        Public Overrides Function CanConvertTo(context As System.ComponentModel.ITypeDescriptorContext, destinationType As System.Type) As Boolean
            If destinationType Is GetType(System.ComponentModel.Design.Serialization.InstanceDescriptor) Then
                Return True
            End If
            Return MyBase.CanConvertTo(context, destinationType)
        End Function

        Public Overrides Function ConvertTo(context As System.ComponentModel.ITypeDescriptorContext, culture As System.Globalization.CultureInfo, value As Object, destinationType As System.Type) As Object
            If destinationType Is GetType(System.ComponentModel.Design.Serialization.InstanceDescriptor) AndAlso _
                value IsNot Nothing AndAlso _
                TypeOf value Is ClsMergeHeader Then
                Dim objMergeHeader = DirectCast(value, ClsMergeHeader)

                ' The constructor is looked up by its exact five parameter types, and the argument
                ' array follows the same order: row, start, end, text, style. A changed signature
                ' would make GetConstructor return Nothing.
                Return New ComponentModel.Design.Serialization.InstanceDescriptor( _
                    objMergeHeader.GetType.GetConstructor(New Type() {GetType(Integer), _
                                                                  GetType(Integer), _
                                                                  GetType(Integer), _
                                                                  GetType(String), _
                                                                  GetType(DataGridViewCellStyle)}), _
                    New Object() {objMergeHeader.RowIndex, objMergeHeader.StartCol, objMergeHeader.EndCol, objMergeHeader.Text, objMergeHeader.CellStyle})
            End If
            ' Any other target type or value is passed to the base TypeConverter.
            Return MyBase.ConvertTo(context, culture, value, destinationType)
        End Function

    End Class

    ''' <summary>
    ''' Collection editor for the MergeHeaders list, limited to ClsMergeHeader items, with defaults
    ''' filled in for each new item.
    ''' </summary>
    Friend Class MergeHeaderCollectionEditor
        Inherits System.ComponentModel.Design.CollectionEditor

        ''' <summary>
        ''' The only item type the editor offers for new entries.
        ''' </summary>
        Dim supportTypes() As Type = {GetType(ClsMergeHeader)}

        Public Sub New(ByVal type As Type)
            MyBase.New(type)
        End Sub

        Protected Overrides Function CreateNewItemTypes() As Type()
            Return supportTypes
        End Function

        Protected Overrides Function CreateCollectionItemType() As Type
            Return GetType(ClsMergeHeader)
        End Function

        Protected Overrides Function CreateInstance(ByVal itemType As Type) As Object
            Dim obj As Object = Nothing

            ' Types are matched by Name only. Any other type makes the method return Nothing.
            If itemType.Name = GetType(ClsMergeHeader).Name Then
                Dim objMergeHeader = New ClsMergeHeader
                ' The default header style is cloned, so editing this item's style does not change
                ' the grid's own header style, unlike an item that is built without a style.
                objMergeHeader.CellStyle = m_dgvSelf.ColumnHeadersDefaultCellStyle.Clone()
                ' A new item spans columns 0 to 1 on header row 0 and shows placeholder text until
                ' it is edited.
                objMergeHeader.StartCol = 0
                objMergeHeader.EndCol = 1
                objMergeHeader.RowIndex = 0
                objMergeHeader.Text = "NewText"
                obj = objMergeHeader
            End If
            Return obj
        End Function

    End Class
End Class
