''' <summary>
''' 一覧用の型付きDataSet（手書き）。FS0210_S は処方一覧、DS0201 は処方入力の行。
''' </summary>
<System.ComponentModel.DesignerCategory("code"), System.ComponentModel.ToolboxItem(True)>
Partial Public Class DSetIchiran
    Inherits DataSet

    ''' <summary>処方一覧（No: 表示番号、RowNo: 処方箋情報の No）</summary>
    Partial Public Class FS0210_SDataTable
        Inherits TypedTableBase(Of FS0210_SRow)

        ''' <summary>
        ''' Six String columns. No and RowNo hold numbers as text, so sorting by these columns is
        ''' text order: "10" sorts before "9".
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.TableName = "FS0210_S"
            Me.BeginInit()
            Me.Columns.Add("No", GetType(String))
            Me.Columns.Add("RowNo", GetType(String))
            Me.Columns.Add("利用者コード", GetType(String))
            Me.Columns.Add("処方日", GetType(String))
            Me.Columns.Add("日数", GetType(String))
            Me.Columns.Add("処方コード", GetType(String))
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' Hidden from designers; always the same as Rows.Count.
        ''' </summary>
        <System.ComponentModel.Browsable(False)>
        Public ReadOnly Property Count As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' DataTable uses this when cloning or copying, so copies remain FS0210_SDataTable.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            Return New FS0210_SDataTable()
        End Function

        ''' <summary>
        ''' This makes every row of this table an FS0210_SRow, so casting its rows to that type
        ''' succeeds.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New FS0210_SRow(builder)
        End Function

        ''' <summary>
        ''' The table uses this to type the row arrays it returns.
        ''' </summary>
        Protected Overrides Function GetRowType() As Type
            Return GetType(FS0210_SRow)
        End Function
    End Class

    ''' <summary>FS0210_S の行。文字列の列は DBNull のとき "" を返す。</summary>
    Partial Public Class FS0210_SRow
        Inherits DataRow

        ''' <summary>
        ''' Friend, so only this assembly's tables create these rows.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
        End Sub

        ''' <summary>
        ''' An unset value reads as "", the same as an empty display number.
        ''' </summary>
        Public Property No As String
            Get
                Return If(Me.IsNull("No"), "", CStr(Me("No")))
            End Get
            Set(ByVal value As String)
                Me("No") = value
            End Set
        End Property

        Public Property RowNo As String
            Get
                Return If(Me.IsNull("RowNo"), "", CStr(Me("RowNo")))
            End Get
            Set(ByVal value As String)
                Me("RowNo") = value
            End Set
        End Property

        Public Property 利用者コード As String
            Get
                Return If(Me.IsNull("利用者コード"), "", CStr(Me("利用者コード")))
            End Get
            Set(ByVal value As String)
                Me("利用者コード") = value
            End Set
        End Property

        Public Property 処方日 As String
            Get
                Return If(Me.IsNull("処方日"), "", CStr(Me("処方日")))
            End Get
            Set(ByVal value As String)
                Me("処方日") = value
            End Set
        End Property

        Public Property 日数 As String
            Get
                Return If(Me.IsNull("日数"), "", CStr(Me("日数")))
            End Get
            Set(ByVal value As String)
                Me("日数") = value
            End Set
        End Property

        Public Property 処方コード As String
            Get
                Return If(Me.IsNull("処方コード"), "", CStr(Me("処方コード")))
            End Get
            Set(ByVal value As String)
                Me("処方コード") = value
            End Set
        End Property
    End Class

    ''' <summary>DS0201 の行。文字列の列は DBNull のとき "" を返す。</summary>
    Partial Public Class DS0201Row
        Inherits DataRow

        ''' <summary>
        ''' The two properties read the columns 処方日 and 処方開始日 by name. A table holding these rows
        ''' must have columns with exactly these names, or access throws ArgumentException.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
        End Sub

        ''' <summary>
        ''' DBNull reads as ""; the date text is returned unparsed.
        ''' </summary>
        Public Property 処方日 As String
            Get
                Return If(Me.IsNull("処方日"), "", CStr(Me("処方日")))
            End Get
            Set(ByVal value As String)
                Me("処方日") = value
            End Set
        End Property

        Public Property 処方開始日 As String
            Get
                Return If(Me.IsNull("処方開始日"), "", CStr(Me("処方開始日")))
            End Get
            Set(ByVal value As String)
                Me("処方開始日") = value
            End Set
        End Property
    End Class

End Class
