Option Strict Off
Option Explicit On

''' <summary>
''' 汎用のコード・名称データセット（型指定された DataSet）
''' </summary>
<Global.System.Serializable(),
 Global.System.ComponentModel.DesignerCategory("code"),
 Global.System.ComponentModel.ToolboxItem(True)>
Partial Public Class DsetEtc
    Inherits Global.System.Data.DataSet

    ''' <summary>
    ''' コード・名称・予備2項目（すべて文字列）
    ''' </summary>
    <Global.System.Serializable()>
    Partial Public Class ETC2DataTable
        Inherits Global.System.Data.TypedTableBase(Of ETC2Row)

        ''' <summary>
        ''' These column fields are cached so that the row accessors skip a lookup by name.
        ''' InitClass sets them on a new table, and InitVars sets them again after a clone.
        ''' </summary>
        Private m_colCode As Global.System.Data.DataColumn
        Private m_colName As Global.System.Data.DataColumn
        Private m_coletc1 As Global.System.Data.DataColumn
        Private m_coletc2 As Global.System.Data.DataColumn

        ''' <summary>
        ''' The table name is set first, then the four columns are created.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.TableName = "ETC2"
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' The row accessors read through these getters, so these fields must match the table's
        ''' actual columns.
        ''' </summary>
        Public ReadOnly Property CodeColumn() As Global.System.Data.DataColumn
            Get
                Return m_colCode
            End Get
        End Property

        Public ReadOnly Property NameColumn() As Global.System.Data.DataColumn
            Get
                Return m_colName
            End Get
        End Property

        Public ReadOnly Property etc1Column() As Global.System.Data.DataColumn
            Get
                Return m_coletc1
            End Get
        End Property

        Public ReadOnly Property etc2Column() As Global.System.Data.DataColumn
            Get
                Return m_coletc2
            End Get
        End Property

        ''' <summary>
        ''' Same as Rows.Count.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' An out-of-range index throws from Rows. The cast holds because NewRowFromBuilder creates
        ''' only ETC2Row objects.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As ETC2Row
            Get
                Return CType(Me.Rows(index), ETC2Row)
            End Get
        End Property

        ''' <summary>
        ''' After the base clone, InitVars re-points the cached fields at the clone's own columns by
        ''' name. Without it, rows of the clone would index through the original table's columns.
        ''' </summary>
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ETC2DataTable = CType(MyBase.Clone, ETC2DataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' DataTable calls this when it needs a fresh table of this type, so a clone or copy stays
        ''' an ETC2DataTable.
        ''' </summary>
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ETC2DataTable()
        End Function

        ''' <summary>
        ''' The columns are looked up by name, so a renamed or missing column leaves its field as
        ''' Nothing.
        ''' </summary>
        Friend Sub InitVars()
            m_colCode = MyBase.Columns("Code")
            m_colName = MyBase.Columns("Name")
            m_coletc1 = MyBase.Columns("etc1")
            m_coletc2 = MyBase.Columns("etc2")
        End Sub

        ''' <summary>
        ''' Creates four string columns in the order Code, Name, etc1, etc2. None of them has a key
        ''' or a non-null constraint, so empty rows are allowed.
        ''' </summary>
        Private Sub InitClass()
            m_colCode = New Global.System.Data.DataColumn("Code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_colCode)
            m_colName = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_colName)
            m_coletc1 = New Global.System.Data.DataColumn("etc1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_coletc1)
            m_coletc2 = New Global.System.Data.DataColumn("etc2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_coletc2)
        End Sub

        ''' <summary>
        ''' This is how NewRow and loaded rows come out as ETC2Row instances.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ETC2Row(builder)
        End Function

        ''' <summary>
        ''' Tells the base table which row type it holds.
        ''' </summary>
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ETC2Row)
        End Function
    End Class

    ''' <summary>
    ''' ETC2 の行
    ''' </summary>
    Partial Public Class ETC2Row
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' The owning table is cached so the properties can reach its column fields.
        ''' </summary>
        Private m_tblETC2 As ETC2DataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The cast holds because rows are created only through
            ' ETC2DataTable.NewRowFromBuilder.
            m_tblETC2 = CType(Me.Table, ETC2DataTable)
        End Sub

        Public Property Code() As String
            Get
                ' Each getter goes through GetString, so an unset column throws instead of
                ' returning Nothing.
                Return GetString(m_tblETC2.CodeColumn)
            End Get
            Set(ByVal value As String)
                Me(m_tblETC2.CodeColumn) = value
            End Set
        End Property

        Public Property Name() As String
            Get
                Return GetString(m_tblETC2.NameColumn)
            End Get
            Set(ByVal value As String)
                Me(m_tblETC2.NameColumn) = value
            End Set
        End Property

        Public Property etc1() As String
            Get
                Return GetString(m_tblETC2.etc1Column)
            End Get
            Set(ByVal value As String)
                Me(m_tblETC2.etc1Column) = value
            End Set
        End Property

        Public Property etc2() As String
            Get
                Return GetString(m_tblETC2.etc2Column)
            End Get
            Set(ByVal value As String)
                Me(m_tblETC2.etc2Column) = value
            End Set
        End Property

        ' 生成コードと同じく、値が DBNull の列を読むと StrongTypingException
        Private Function GetString(ByVal col As Global.System.Data.DataColumn) As String
            Try
                ' A DBNull value fails the cast to String, which is how an unset column is
                ' detected. For example, reading Code on a newly added row whose Code was never
                ' set ends in a StrongTypingException.
                Return CType(Me(col), String)
            Catch e As Global.System.InvalidCastException
                Throw New Global.System.Data.StrongTypingException("テーブル 'ETC2' にある列 '" & col.ColumnName & "' の値は DBNull です。", e)
            End Try
        End Function
    End Class

End Class
