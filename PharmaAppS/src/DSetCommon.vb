''' <summary>
''' 共通の型付きDataSet（手書き）。
''' TT_処方箋情報 は AC1000/GetSyohosenInfo の JSON のキー名を列名に持つ（SetDatatableDataCommon.SetValuesDt でそのまま読める）。
''' GetvaluesData は StuGetValuesData の JSON（No, Value1～Value9）を受ける。
''' </summary>
<System.ComponentModel.DesignerCategory("code"), System.ComponentModel.ToolboxItem(True)>
Partial Public Class DSetCommon
    Inherits DataSet

    ''' <summary>処方箋情報（処方ごとの日付、薬局、薬剤師、特記事項）</summary>
    Partial Public Class TT_処方箋情報DataTable
        Inherits TypedTableBase(Of TT_処方箋情報Row)

        ''' <summary>
        ''' Sets the table name and adds twelve String columns. Each row property below reads its
        ''' column by this exact name string, so renaming a column here without changing the
        ''' matching property makes that property throw ArgumentException when it is used. SyohouCD,
        ''' SSdate, SYEdate, YakkyokuZansu and IryouKCD have no typed property and must be read by
        ''' name.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.TableName = "TT_処方箋情報"
            ' Every column is added between BeginInit and EndInit, so the table finishes its
            ' initialization once, after the full column set exists.
            Me.BeginInit()
            Me.Columns.Add("SyohouCD", GetType(String))
            Me.Columns.Add("SyohouDate", GetType(String))
            Me.Columns.Add("SHdate", GetType(String))
            Me.Columns.Add("SSdate", GetType(String))
            Me.Columns.Add("SEdate", GetType(String))
            Me.Columns.Add("SYEdate", GetType(String))
            Me.Columns.Add("YakkyokuZansu", GetType(String))
            Me.Columns.Add("IryouKCD", GetType(String))
            Me.Columns.Add("IryouKNm", GetType(String))
            Me.Columns.Add("IryouKTel", GetType(String))
            Me.Columns.Add("Yakuzaishi", GetType(String))
            Me.Columns.Add("TokkiJiko", GetType(String))
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' NewRow builds the row through NewRowFromBuilder, so this cast always succeeds. The row
        ''' stays detached until the caller adds it to Rows.
        ''' </summary>
        Public Function NewTT_処方箋情報Row() As TT_処方箋情報Row
            Return CType(Me.NewRow(), TT_処方箋情報Row)
        End Function

        ''' <summary>
        ''' DataTable calls this when it clones or copies itself, so a copy of this table is again a
        ''' TT_処方箋情報DataTable with the same columns.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            Return New TT_処方箋情報DataTable()
        End Function

        ''' <summary>
        ''' Every row this table creates, whether through NewRow, Rows.Add with values, or a load,
        ''' comes from here. That is why casting any of its rows to TT_処方箋情報Row succeeds.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New TT_処方箋情報Row(builder)
        End Function

        ''' <summary>
        ''' The table uses this type when it builds row arrays, for example the result of Select, so
        ''' those arrays hold TT_処方箋情報Row.
        ''' </summary>
        Protected Overrides Function GetRowType() As Type
            Return GetType(TT_処方箋情報Row)
        End Function
    End Class

    ''' <summary>TT_処方箋情報 の行。文字列の列は DBNull のとき "" を返す。</summary>
    Partial Public Class TT_処方箋情報Row
        Inherits DataRow

        ''' <summary>
        ''' Friend, so rows are made only by the table's NewRowFromBuilder and not with New by
        ''' outside code.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
        End Sub

        ''' <summary>
        ''' Every string getter in this class maps DBNull to "", so reading an unset column never
        ''' throws, but a DBNull value and a stored empty string look the same to callers. The
        ''' setter stores the value as given, so writing "" keeps an empty string rather than
        ''' DBNull.
        ''' </summary>
        Public Property SyohouDate As String
            Get
                Return If(Me.IsNull("SyohouDate"), "", CStr(Me("SyohouDate")))
            End Get
            Set(ByVal value As String)
                Me("SyohouDate") = value
            End Set
        End Property

        ''' <summary>
        ''' Same DBNull-to-"" read and direct write as SyohouDate, on column SHdate.
        ''' </summary>
        Public Property SHdate As String
            Get
                Return If(Me.IsNull("SHdate"), "", CStr(Me("SHdate")))
            End Get
            Set(ByVal value As String)
                Me("SHdate") = value
            End Set
        End Property

        Public Property SEdate As String
            Get
                Return If(Me.IsNull("SEdate"), "", CStr(Me("SEdate")))
            End Get
            Set(ByVal value As String)
                Me("SEdate") = value
            End Set
        End Property

        ''' <summary>
        ''' The column name string must match the constructor's column exactly; a typo compiles but
        ''' throws when the property is used.
        ''' </summary>
        Public Property IryouKNm As String
            Get
                Return If(Me.IsNull("IryouKNm"), "", CStr(Me("IryouKNm")))
            End Get
            Set(ByVal value As String)
                Me("IryouKNm") = value
            End Set
        End Property

        Public Property IryouKTel As String
            Get
                Return If(Me.IsNull("IryouKTel"), "", CStr(Me("IryouKTel")))
            End Get
            Set(ByVal value As String)
                Me("IryouKTel") = value
            End Set
        End Property

        Public Property Yakuzaishi As String
            Get
                Return If(Me.IsNull("Yakuzaishi"), "", CStr(Me("Yakuzaishi")))
            End Get
            Set(ByVal value As String)
                Me("Yakuzaishi") = value
            End Set
        End Property

        ''' <summary>
        ''' A row with no special notes reads as "", so callers test for emptiness rather than for
        ''' Nothing.
        ''' </summary>
        Public Property TokkiJiko As String
            Get
                Return If(Me.IsNull("TokkiJiko"), "", CStr(Me("TokkiJiko")))
            End Get
            Set(ByVal value As String)
                Me("TokkiJiko") = value
            End Set
        End Property
    End Class

    ''' <summary>服薬時点１情報（日付・処方・時点ごとの済／止）</summary>
    Partial Public Class TT_服薬時点１情報DataTable
        Inherits TypedTableBase(Of TT_服薬時点１情報Row)

        ''' <summary>
        ''' Thirteen columns: eleven String columns and the two Integer flag columns 済フラグ and 中止フラグ.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.TableName = "TT_服薬時点１情報"
            Me.BeginInit()
            Me.Columns.Add("時点コード", GetType(String))
            ' DefaultValue 0 means a fresh row from NewRow already holds 0 in 済フラグ. The getter's
            ' IsNull fallback then matters only when DBNull is written or loaded explicitly.
            Me.Columns.Add(New DataColumn("済フラグ", GetType(Integer)) With {.DefaultValue = 0})
            Me.Columns.Add(New DataColumn("中止フラグ", GetType(Integer)) With {.DefaultValue = 0})
            ' フラグ is a String column, unlike the two flags above, so code must compare it with the
            ' string "2" and not with the number 2.
            Me.Columns.Add("フラグ", GetType(String))
            Me.Columns.Add("年月日", GetType(String))
            Me.Columns.Add("処方コード", GetType(String))
            Me.Columns.Add("施設コード", GetType(String))
            Me.Columns.Add("利用者コード", GetType(String))
            Me.Columns.Add("区分", GetType(String))
            Me.Columns.Add("錠数", GetType(String))
            Me.Columns.Add("識別コード", GetType(String))
            Me.Columns.Add("薬種別コード", GetType(String))
            Me.Columns.Add("頓服記述", GetType(String))
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' Browsable(False) hides this from designers and property grids; the value always equals
        ''' Rows.Count.
        ''' </summary>
        <System.ComponentModel.Browsable(False)>
        Public ReadOnly Property Count As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Default indexer, so table(i) returns a typed row without a cast at the call site. An
        ''' index outside 0 to Count - 1 throws from Rows.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As TT_服薬時点１情報Row
            Get
                Return CType(Me.Rows(index), TT_服薬時点１情報Row)
            End Get
        End Property

        Protected Overrides Function CreateInstance() As DataTable
            Return New TT_服薬時点１情報DataTable()
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New TT_服薬時点１情報Row(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(TT_服薬時点１情報Row)
        End Function
    End Class

    ''' <summary>TT_服薬時点１情報 の行。文字列の列は DBNull のとき ""、数値の列は 0 を返す。</summary>
    Partial Public Class TT_服薬時点１情報Row
        Inherits DataRow

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property 時点コード As String
            Get
                Return If(Me.IsNull("時点コード"), "", CStr(Me("時点コード")))
            End Get
            Set(ByVal value As String)
                Me("時点コード") = value
            End Set
        End Property

        ''' <summary>1: 服薬済</summary>
        Public Property 済フラグ As Integer
            Get
                ' CInt converts the stored Integer. DBNull and an explicit 0 both read as 0, so
                ' "not yet done" and "never set" cannot be told apart here.
                Return If(Me.IsNull("済フラグ"), 0, CInt(Me("済フラグ")))
            End Get
            Set(ByVal value As Integer)
                Me("済フラグ") = value
            End Set
        End Property

        ''' <summary>1: 中止</summary>
        Public Property 中止フラグ As Integer
            Get
                ' Same DBNull-to-0 rule as 済フラグ, so a missing value reads as "not stopped".
                Return If(Me.IsNull("中止フラグ"), 0, CInt(Me("中止フラグ")))
            End Get
            Set(ByVal value As Integer)
                Me("中止フラグ") = value
            End Set
        End Property

        ''' <summary>変更区分（"2": 変更あり）</summary>
        Public Property フラグ As String
            Get
                ' Returns "" when unset, so a check for "2" is simply false for rows that never
                ' got a value.
                Return If(Me.IsNull("フラグ"), "", CStr(Me("フラグ")))
            End Get
            Set(ByVal value As String)
                Me("フラグ") = value
            End Set
        End Property

        ''' <summary>
        ''' The date is stored as text and is not parsed here, so any format written in is returned
        ''' unchanged.
        ''' </summary>
        Public Property 年月日 As String
            Get
                Return If(Me.IsNull("年月日"), "", CStr(Me("年月日")))
            End Get
            Set(ByVal value As String)
                Me("年月日") = value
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

        Public Property 施設コード As String
            Get
                Return If(Me.IsNull("施設コード"), "", CStr(Me("施設コード")))
            End Get
            Set(ByVal value As String)
                Me("施設コード") = value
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

        Public Property 区分 As String
            Get
                Return If(Me.IsNull("区分"), "", CStr(Me("区分")))
            End Get
            Set(ByVal value As String)
                Me("区分") = value
            End Set
        End Property

        ''' <summary>
        ''' 錠数 is held as String, so arithmetic on it needs a conversion that can fail on "" or on
        ''' non-numeric text.
        ''' </summary>
        Public Property 錠数 As String
            Get
                Return If(Me.IsNull("錠数"), "", CStr(Me("錠数")))
            End Get
            Set(ByVal value As String)
                Me("錠数") = value
            End Set
        End Property

        Public Property 識別コード As String
            Get
                Return If(Me.IsNull("識別コード"), "", CStr(Me("識別コード")))
            End Get
            Set(ByVal value As String)
                Me("識別コード") = value
            End Set
        End Property

        Public Property 薬種別コード As String
            Get
                Return If(Me.IsNull("薬種別コード"), "", CStr(Me("薬種別コード")))
            End Get
            Set(ByVal value As String)
                Me("薬種別コード") = value
            End Set
        End Property

        Public Property 頓服記述 As String
            Get
                Return If(Me.IsNull("頓服記述"), "", CStr(Me("頓服記述")))
            End Get
            Set(ByVal value As String)
                Me("頓服記述") = value
            End Set
        End Property
    End Class

    ''' <summary>服薬時点連絡事項（施設→薬局、薬局→施設、施設内）</summary>
    Partial Public Class TT_服薬時点連絡事項DataTable
        Inherits TypedTableBase(Of TT_服薬時点連絡事項Row)

        ''' <summary>
        ''' Twelve String columns; every one of them has a matching typed property on
        ''' TT_服薬時点連絡事項Row.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.TableName = "TT_服薬時点連絡事項"
            Me.BeginInit()
            Me.Columns.Add("履歴コード", GetType(String))
            Me.Columns.Add("利用者コード", GetType(String))
            Me.Columns.Add("処方コード", GetType(String))
            Me.Columns.Add("入力機関種別コード", GetType(String))
            Me.Columns.Add("連絡記述機関コード", GetType(String))
            Me.Columns.Add("施設コード", GetType(String))
            ' 施設連絡情報, 薬局連絡情報 and その他連絡情報 are separate text columns. A row can carry text in any
            ' combination of them, and an unset one reads as "" through its property.
            Me.Columns.Add("施設連絡情報", GetType(String))
            Me.Columns.Add("薬局連絡情報", GetType(String))
            Me.Columns.Add("その他連絡情報", GetType(String))
            Me.Columns.Add("年月日", GetType(String))
            Me.Columns.Add("開始年月日", GetType(String))
            Me.Columns.Add("終了年月日", GetType(String))
            Me.EndInit()
        End Sub

        Protected Overrides Function CreateInstance() As DataTable
            Return New TT_服薬時点連絡事項DataTable()
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New TT_服薬時点連絡事項Row(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(TT_服薬時点連絡事項Row)
        End Function
    End Class

    ''' <summary>TT_服薬時点連絡事項 の行。文字列の列は DBNull のとき "" を返す。</summary>
    Partial Public Class TT_服薬時点連絡事項Row
        Inherits DataRow

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
        End Sub

        ''' <summary>
        ''' Same DBNull-to-"" getter and direct setter pattern as the other row classes.
        ''' </summary>
        Public Property 履歴コード As String
            Get
                Return If(Me.IsNull("履歴コード"), "", CStr(Me("履歴コード")))
            End Get
            Set(ByVal value As String)
                Me("履歴コード") = value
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

        Public Property 処方コード As String
            Get
                Return If(Me.IsNull("処方コード"), "", CStr(Me("処方コード")))
            End Get
            Set(ByVal value As String)
                Me("処方コード") = value
            End Set
        End Property

        Public Property 入力機関種別コード As String
            Get
                Return If(Me.IsNull("入力機関種別コード"), "", CStr(Me("入力機関種別コード")))
            End Get
            Set(ByVal value As String)
                Me("入力機関種別コード") = value
            End Set
        End Property

        Public Property 連絡記述機関コード As String
            Get
                Return If(Me.IsNull("連絡記述機関コード"), "", CStr(Me("連絡記述機関コード")))
            End Get
            Set(ByVal value As String)
                Me("連絡記述機関コード") = value
            End Set
        End Property

        Public Property 施設コード As String
            Get
                Return If(Me.IsNull("施設コード"), "", CStr(Me("施設コード")))
            End Get
            Set(ByVal value As String)
                Me("施設コード") = value
            End Set
        End Property

        Public Property 施設連絡情報 As String
            Get
                Return If(Me.IsNull("施設連絡情報"), "", CStr(Me("施設連絡情報")))
            End Get
            Set(ByVal value As String)
                Me("施設連絡情報") = value
            End Set
        End Property

        Public Property 薬局連絡情報 As String
            Get
                Return If(Me.IsNull("薬局連絡情報"), "", CStr(Me("薬局連絡情報")))
            End Get
            Set(ByVal value As String)
                Me("薬局連絡情報") = value
            End Set
        End Property

        Public Property その他連絡情報 As String
            Get
                Return If(Me.IsNull("その他連絡情報"), "", CStr(Me("その他連絡情報")))
            End Get
            Set(ByVal value As String)
                Me("その他連絡情報") = value
            End Set
        End Property

        Public Property 年月日 As String
            Get
                Return If(Me.IsNull("年月日"), "", CStr(Me("年月日")))
            End Get
            Set(ByVal value As String)
                Me("年月日") = value
            End Set
        End Property

        ''' <summary>
        ''' 開始年月日 and 終了年月日 are plain strings, so no ordering between start and end is enforced by
        ''' this table.
        ''' </summary>
        Public Property 開始年月日 As String
            Get
                Return If(Me.IsNull("開始年月日"), "", CStr(Me("開始年月日")))
            End Get
            Set(ByVal value As String)
                Me("開始年月日") = value
            End Set
        End Property

        Public Property 終了年月日 As String
            Get
                Return If(Me.IsNull("終了年月日"), "", CStr(Me("終了年月日")))
            End Get
            Set(ByVal value As String)
                Me("終了年月日") = value
            End Set
        End Property
    End Class

    ''' <summary>汎用値（StuGetValuesData）</summary>
    Partial Public Class GetvaluesDataDataTable
        Inherits TypedTableBase(Of GetvaluesDataRow)

        ''' <summary>
        ''' No is the only Integer column, with default 0. The nine Value columns are String and
        ''' have no default, so they start as DBNull on a new row.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.TableName = "GetvaluesData"
            Me.BeginInit()
            Me.Columns.Add(New DataColumn("No", GetType(Integer)) With {.DefaultValue = 0})
            Me.Columns.Add("Value1", GetType(String))
            Me.Columns.Add("Value2", GetType(String))
            Me.Columns.Add("Value3", GetType(String))
            Me.Columns.Add("Value4", GetType(String))
            Me.Columns.Add("Value5", GetType(String))
            Me.Columns.Add("Value6", GetType(String))
            Me.Columns.Add("Value7", GetType(String))
            Me.Columns.Add("Value8", GetType(String))
            Me.Columns.Add("Value9", GetType(String))
            Me.EndInit()
        End Sub

        Protected Overrides Function CreateInstance() As DataTable
            Return New GetvaluesDataDataTable()
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New GetvaluesDataRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(GetvaluesDataRow)
        End Function
    End Class

    ''' <summary>GetvaluesData の行（列は名前で読む）</summary>
    Partial Public Class GetvaluesDataRow
        Inherits DataRow

        ''' <summary>
        ''' No typed properties are defined, so callers read row("Value1") and so on directly.
        ''' Unlike the other row classes, DBNull is not turned into "", so they must check IsNull
        ''' before converting.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

End Class
