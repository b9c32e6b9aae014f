' Stand-in for the commercial GrapeCity control suite (InputMan / PlusPak): containers (table layout, tabs, radio group, combo frame).
Imports System.Collections.ObjectModel
Imports System.ComponentModel

Namespace GrapeCity.Win.Containers

    Public Enum LayoutStyle
        Normal
        Fixed
    End Enum

    Public Enum LineStyle
        None
        Thin
        Medium
        Thick
        Dotted
        Dashed
        [Double]
    End Enum

    Public Enum TabAppearance
        Normal
        Buttons
        FlatButtons
        ' The code sets 3 only on tab controls whose page follows another tab (FS1400's pager and
        ' sort), so 3 shows no tab headers.
        NoTabs
    End Enum

    Public Class Line
        Public Property Style As LineStyle
        Public Property Color As Color
        Public Sub New(enmStyle As LineStyle, clr As Color)
            Style = enmStyle : Color = clr
        End Sub

        Friend Function CreatePen() As Pen
            Dim w As Single = 1.0F
            Select Case Style
                Case LineStyle.Medium : w = 2.0F
                ' Double is drawn here as one 3-pixel line rather than as two parallel lines.
                Case LineStyle.Thick, LineStyle.Double : w = 3.0F
            End Select
            Dim p As New Pen(Color, w)
            If Style = LineStyle.Dotted Then p.DashStyle = Drawing2D.DashStyle.Dot
            If Style = LineStyle.Dashed Then p.DashStyle = Drawing2D.DashStyle.Dash
            Return p
        End Function
    End Class

    Public Class Border
        Public Property Left As Line
        Public Property Top As Line
        Public Property Right As Line
        Public Property Bottom As Line
    End Class

    Public Structure CellPosition
        Public ReadOnly Property Column As Integer
        Public ReadOnly Property Row As Integer
        Public Sub New(nColumn As Integer, nRow As Integer)
            Column = nColumn : Row = nRow
        End Sub
    End Structure

    ''' <summary>セル 1 つの背景色と罫線</summary>
    Public Class CellInfo
        Public Property Position As CellPosition
        Public Property BackColor As Color
        Public Property Border As Border
        ''' <summary>
        ''' Gradient, BackgroundImage, Pattern, BackgroundImageLayout and Bevel are only stored in
        ''' this stub. OnCellPaint paints just BackColor and Border, whereas the GrapeCity container
        ''' also draws these.
        ''' </summary>
        Public Property Gradient As Object
        Public Property BackgroundImage As Image
        Public Property Pattern As Object
        Public Property BackgroundImageLayout As ImageLayout
        Public Property Bevel As Common.Bevel

        Public Sub New(objPos As CellPosition, clrBack As Color, objBorder As Border, objGradient As Object, img As Image,
                       objPattern As Object, enmLayout As ImageLayout, objBevel As Common.Bevel)
            Position = objPos : BackColor = clrBack : Border = objBorder : Gradient = objGradient
            BackgroundImage = img : Pattern = objPattern : BackgroundImageLayout = enmLayout : Bevel = objBevel
        End Sub
    End Class

    ''' <summary>列の幅設定（TableLayoutPanel の列スタイルとして働く）。設定しない SizeType は Percent</summary>
    Public Class TableColumn
        Inherits ColumnStyle
        Public Sub New()
            MyBase.New(SizeType.Percent)
        End Sub
    End Class

    ''' <summary>行の高さ・背景色の設定。設定しない SizeType は Percent、Height は 50</summary>
    Public Class TableRow
        Inherits RowStyle
        Public Property BackColor As Color = Color.Empty
        Public Sub New()
            MyBase.New(SizeType.Percent, 50)
        End Sub
    End Class

    ''' <summary>列・行の一覧。追加すると表の列数・行数とスタイルが増える</summary>
    Public Class TableStyleCollection(Of T As TableLayoutStyle)
        Inherits Collection(Of T)
        Private ReadOnly m_owner As GcTableLayoutContainer
        Private ReadOnly m_bColumns As Boolean

        Friend Sub New(owner As GcTableLayoutContainer, bColumns As Boolean)
            m_owner = owner : m_bColumns = bColumns
        End Sub

        Public Sub AddRange(arr As IEnumerable(Of T))
            For Each objStyle In arr
                Add(objStyle)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item)
            If m_bColumns Then
                m_owner.ColumnStyles.Insert(index, CType(CObj(item), ColumnStyle))
                m_owner.ColumnCount = Count
            Else
                m_owner.RowStyles.Insert(index, CType(CObj(item), RowStyle))
                m_owner.RowCount = Count
            End If
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            If m_bColumns Then
                m_owner.ColumnStyles.RemoveAt(index) : m_owner.ColumnCount = Count
            Else
                m_owner.RowStyles.RemoveAt(index) : m_owner.RowCount = Count
            End If
        End Sub

        Protected Overrides Sub ClearItems()
            While Count > 0
                RemoveItem(Count - 1)
            End While
        End Sub
    End Class

    ''' <summary>表形式のレイアウト。行の背景色とセルごとの背景色・罫線を描く</summary>
    Public Class GcTableLayoutContainer
        Inherits TableLayoutPanel
        Implements ISupportInitialize

        Private ReadOnly m_objColumns As TableStyleCollection(Of TableColumn)
        Private ReadOnly m_objRows As TableStyleCollection(Of TableRow)

        Public Sub New()
            m_objColumns = New TableStyleCollection(Of TableColumn)(Me, True)
            m_objRows = New TableStyleCollection(Of TableRow)(Me, False)
        End Sub

        Public ReadOnly Property Columns As TableStyleCollection(Of TableColumn)
            Get
                Return m_objColumns
            End Get
        End Property

        Public ReadOnly Property Rows As TableStyleCollection(Of TableRow)
            Get
                Return m_objRows
            End Get
        End Property

        Public ReadOnly Property CellInfos As New List(Of CellInfo)

        Protected Overrides Sub OnCellPaint(e As TableLayoutCellPaintEventArgs)
            If e.Row < m_objRows.Count AndAlso Not m_objRows(e.Row).BackColor.IsEmpty Then
                Using br As New SolidBrush(m_objRows(e.Row).BackColor)
                    e.Graphics.FillRectangle(br, e.CellBounds)
                End Using
            End If
            For Each ci In CellInfos
                If ci.Position.Column <> e.Column OrElse ci.Position.Row <> e.Row Then Continue For
                If Not ci.BackColor.IsEmpty Then
                    Using br As New SolidBrush(ci.BackColor)
                        e.Graphics.FillRectangle(br, e.CellBounds)
                    End Using
                End If
                If ci.Border IsNot Nothing Then
                    Dim r = e.CellBounds
                    DrawEdge(e.Graphics, ci.Border.Left, r.Left, r.Top, r.Left, r.Bottom - 1)
                    DrawEdge(e.Graphics, ci.Border.Top, r.Left, r.Top, r.Right - 1, r.Top)
                    DrawEdge(e.Graphics, ci.Border.Right, r.Right - 1, r.Top, r.Right - 1, r.Bottom - 1)
                    DrawEdge(e.Graphics, ci.Border.Bottom, r.Left, r.Bottom - 1, r.Right - 1, r.Bottom - 1)
                End If
            Next
            MyBase.OnCellPaint(e)
        End Sub

        Private Shared Sub DrawEdge(g As Graphics, ln As Line, x1 As Integer, y1 As Integer, x2 As Integer, y2 As Integer)
            If ln Is Nothing OrElse ln.Style = LineStyle.None Then Return
            Using p = ln.CreatePen()
                g.DrawLine(p, x1, y1, x2, y2)
            End Using
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class GcContainer
        Inherits Panel
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class GcTabControl
        Inherits TabControl
        Implements ISupportInitialize

        Private m_enmAppearance As TabAppearance

        ''' <summary>
        ''' TransparentBackground and LayoutStyle are only stored and have no effect on the base
        ''' TabControl in this stub.
        ''' </summary>
        Public Property TransparentBackground As Boolean
        Public Property LayoutStyle As LayoutStyle

        Public Shadows Property Appearance As TabAppearance
            Get
                Return m_enmAppearance
            End Get
            Set(value As TabAppearance)
                m_enmAppearance = value
                If value = TabAppearance.NoTabs Then
                    MyBase.Appearance = Windows.Forms.TabAppearance.FlatButtons
                    SizeMode = TabSizeMode.Fixed
                    ItemSize = New Size(0, 1)
                Else
                    MyBase.Appearance = CType(value, Windows.Forms.TabAppearance)
                End If
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class GcTabPage
        Inherits TabPage
    End Class

#Region "GcRadioGroupBox"
    ''' <summary>ラジオボタン 1 つ分（グループボックスの中に RadioButton として置かれる）</summary>
    Public Class RadioButtonItem
        Friend ReadOnly m_rdo As New RadioButton With {.Size = New Size(58, 20)}

        Public Property Name As String
            Get
                Return m_rdo.Name
            End Get
            Set(value As String)
                m_rdo.Name = value
            End Set
        End Property

        Public Property Text As String
            Get
                Return m_rdo.Text
            End Get
            Set(value As String)
                m_rdo.Text = value
            End Set
        End Property

        Public Property Location As Point
            Get
                Return m_rdo.Location
            End Get
            Set(value As Point)
                m_rdo.Location = value
            End Set
        End Property

        Public Property Checked As Boolean
            Get
                Return m_rdo.Checked
            End Get
            Set(value As Boolean)
                m_rdo.Checked = value
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return m_rdo.Enabled
            End Get
            Set(value As Boolean)
                m_rdo.Enabled = value
            End Set
        End Property
    End Class

    Public Class RadioButtonItemEventArgs
        Inherits EventArgs
        Public ReadOnly Property Item As RadioButtonItem
        Public Sub New(objItem As RadioButtonItem)
            Item = objItem
        End Sub
    End Class

    Public Class RadioLayoutSettings
        Public Property Orientation As Orientation = Orientation.Vertical
    End Class

    Public Class RadioButtonItemCollection
        Inherits Collection(Of RadioButtonItem)
        Private ReadOnly m_owner As GcRadioGroupBox

        Friend Sub New(owner As GcRadioGroupBox)
            m_owner = owner
        End Sub

        ''' <summary>名前で探す（無ければ Nothing）</summary>
        Default Public Overloads ReadOnly Property Item(strName As String) As RadioButtonItem
            Get
                Return Me.FirstOrDefault(Function(i) i.Name = strName)
            End Get
        End Property

        Public Sub AddRange(arr As IEnumerable(Of RadioButtonItem))
            For Each i In arr
                Add(i)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As RadioButtonItem)
            MyBase.InsertItem(index, item)
            m_owner.AttachItem(item)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            m_owner.DetachItem(Me(index))
            MyBase.RemoveItem(index)
        End Sub
    End Class

    ''' <summary>ラジオボタンのグループ。項目をクリックすると ItemClick が起きる</summary>
    Public Class GcRadioGroupBox
        Inherits GroupBox
        Implements ISupportInitialize

        Private ReadOnly m_objItems As RadioButtonItemCollection

        Public Event ItemClick As EventHandler(Of RadioButtonItemEventArgs)

        Public Sub New()
            m_objItems = New RadioButtonItemCollection(Me)
        End Sub

        Public ReadOnly Property Items As RadioButtonItemCollection
            Get
                Return m_objItems
            End Get
        End Property

        ''' <summary>
        ''' Orientation and DisabledForeColor are never read in this stub. Each radio button stays
        ''' where its item's Location puts it, and disabled items use the base RadioButton's own
        ''' greyed text.
        ''' </summary>
        Public ReadOnly Property LayoutSettings As New RadioLayoutSettings
        Public Property DisabledForeColor As Color = SystemColors.GrayText

        Public Shadows Property FlatStyle As Common.FlatStyleEx
            Get
                Return CType(MyBase.FlatStyle, Common.FlatStyleEx)
            End Get
            Set(value As Common.FlatStyleEx)
                MyBase.FlatStyle = If(value = Common.FlatStyleEx.Gcxp, Windows.Forms.FlatStyle.Standard, CType(value, Windows.Forms.FlatStyle))
            End Set
        End Property

        Public Property CheckedItem As RadioButtonItem
            Get
                Return m_objItems.FirstOrDefault(Function(i) i.Checked)
            End Get
            Set(value As RadioButtonItem)
                For Each i In m_objItems
                    i.Checked = (i Is value)
                Next
            End Set
        End Property

        Friend Sub AttachItem(item As RadioButtonItem)
            ' 項目の位置は枠の内側（見出しの下）から測る
            item.m_rdo.Location = New Point(DisplayRectangle.X + item.m_rdo.Left, DisplayRectangle.Y + item.m_rdo.Top)
            AddHandler item.m_rdo.Click, AddressOf Item_Click
            Controls.Add(item.m_rdo)
        End Sub

        Friend Sub DetachItem(item As RadioButtonItem)
            RemoveHandler item.m_rdo.Click, AddressOf Item_Click
            Controls.Remove(item.m_rdo)
        End Sub

        Private Sub Item_Click(sender As Object, e As EventArgs)
            Dim item = m_objItems.FirstOrDefault(Function(i) i.m_rdo Is sender)
            If item IsNot Nothing Then RaiseEvent ItemClick(Me, New RadioButtonItemEventArgs(item))
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
#End Region

#Region "GcComboFrame"
    Public Class DropDownSettingsInfo
        ''' <summary>
        ''' AllowResize is never read. The drop-down always opens at the fixed Size and cannot be
        ''' resized by the user in this stub.
        ''' </summary>
        Public Property AllowResize As Boolean = True
        Public Property DropDownDirection As Common.DropDownDirection = Common.DropDownDirection.Down
        Public Property Size As Size = New Size(200, 150)
    End Class

    ''' <summary>ボタン一覧。ドロップダウンボタンは枠の右端のボタンになる</summary>
    Public Class ComboFrameSideButtonCollection
        Inherits Collection(Of Common.SideButtonBase)
        Private ReadOnly m_owner As GcComboFrame

        Friend Sub New(owner As GcComboFrame)
            m_owner = owner
        End Sub

        Public Sub AddRange(arr As IEnumerable(Of Common.SideButtonBase))
            For Each b In arr
                Add(b)
            Next
        End Sub

        ''' <summary>
        ''' Only a DropDownButton produces a visible button on the frame. Any other side button is
        ''' kept in the list and given a Parent, but nothing is drawn for it in this stub, unlike
        ''' the GrapeCity frame, which shows its side buttons.
        ''' </summary>
        Protected Overrides Sub InsertItem(index As Integer, item As Common.SideButtonBase)
            MyBase.InsertItem(index, item)
            item.Parent = m_owner
            If TypeOf item Is Common.DropDownButton Then m_owner.AddDropDownButton()
        End Sub
    End Class

    ''' <summary>任意のコントロールを中に置ける枠。右端のボタンで DropDownControl を開く</summary>
    Public Class GcComboFrame
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly m_pnlContent As New Panel With {.Dock = DockStyle.Fill}
        Private ReadOnly m_objSideButtons As ComboFrameSideButtonCollection
        Private m_btnDropDown As Button
        Private m_dd As ToolStripDropDown

        Public Sub New()
            m_objSideButtons = New ComboFrameSideButtonCollection(Me)
            Controls.Add(m_pnlContent)
        End Sub

        Public ReadOnly Property ContentPanel As Panel
            Get
                Return m_pnlContent
            End Get
        End Property

        Public ReadOnly Property SideButtons As ComboFrameSideButtonCollection
            Get
                Return m_objSideButtons
            End Get
        End Property

        Public ReadOnly Property DropDownSettings As New DropDownSettingsInfo
        Public Property DropDownControl As Control

        Friend Sub AddDropDownButton()
            If m_btnDropDown IsNot Nothing Then Return
            m_btnDropDown = New Button With {.Text = "▼", .Dock = DockStyle.Right, .Width = 18, .TabStop = False, .FlatStyle = Windows.Forms.FlatStyle.Flat}
            AddHandler m_btnDropDown.Click, Sub() ShowDropDown()
            Controls.Add(m_btnDropDown)
            m_pnlContent.BringToFront()
        End Sub

        ''' <summary>DropDownControl をドロップダウンとして開く</summary>
        Public Sub ShowDropDown()
            If DropDownControl Is Nothing Then Return
            If m_dd Is Nothing Then
                DropDownControl.Size = DropDownSettings.Size
                Dim host As New ToolStripControlHost(DropDownControl) With {.Margin = Padding.Empty, .Padding = Padding.Empty, .AutoSize = False, .Size = DropDownSettings.Size}
                m_dd = New ToolStripDropDown With {.Padding = Padding.Empty}
                m_dd.Items.Add(host)
            End If
            Select Case DropDownSettings.DropDownDirection
                Case Common.DropDownDirection.Left : m_dd.Show(Me, New Point(-DropDownSettings.Size.Width, 0))
                Case Common.DropDownDirection.Up : m_dd.Show(Me, New Point(0, -DropDownSettings.Size.Height))
                Case Common.DropDownDirection.Right : m_dd.Show(Me, New Point(Width, 0))
                Case Else : m_dd.Show(Me, New Point(0, Height))
            End Select
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
#End Region

End Namespace
