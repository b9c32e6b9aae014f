' Defines two independent record classes that the shown code never links. One holds a row of
' dosage fields identified by SecNo and RowNo. The other holds a dated comment identified by
' facility and user code. Both expose SecNo and RegisterOPCD under the same JSON keys as the other
' data classes, and neither has logic or a required call order.
Imports Newtonsoft.Json

''' <summary>
''' DataContract makes Newtonsoft.Json serialize only the JsonProperty-marked properties of this
''' class.
''' </summary>
<Runtime.Serialization.DataContract()>
Public Class ClsSyohosenGaiyoYakuInfData

    Private _nSecNo As Integer                  'セクション番号
    ''' <summary>
    ''' RowNo together with SecNo distinguishes lines. The class enforces no uniqueness or order, so
    ''' duplicate or gapped row numbers pass through unchanged.
    ''' </summary>
    Private _nRowNo As Integer                  '行番号
    Private _strKuSbtCD As String           '薬区分コード
    ''' <summary>
    ''' Single keeps about seven significant digits, so an amount is stored as the nearest binary
    ''' value; for example 123456789 is held as 123456792.
    ''' </summary>
    Private _dRyo As Single                     '使用量[一回量]
    ''' <summary>
    ''' HindoSbt, Hindo, JitenCD and Kaisu are strings, so a count of 3 travels in JSON as the
    ''' quoted text 3 and must be parsed by callers.
    ''' </summary>
    Private _strHindoSbt As String          '頻度区分
    Private _strHindo As String             '頻度
    Private _strJitenCD As String           '時点コード
    Private _strKaisu As String             '回数
    Private _strRegisterOPCD As String      '登録者

    <JsonProperty("SecNo")>
    Public Property nSecNo() As Integer
        Get
            Return _nSecNo
        End Get

        Set(ByVal value As Integer)
            _nSecNo = value
        End Set
    End Property

    <JsonProperty("RowNo")>
    Public Property nRowNo() As Integer
        Get
            Return _nRowNo
        End Get

        Set(ByVal value As Integer)
            _nRowNo = value
        End Set
    End Property

    <JsonProperty("KuSbtCD")>
    Public Property strKuSbtCD() As String
        Get
            Return _strKuSbtCD
        End Get

        Set(ByVal value As String)
            _strKuSbtCD = value
        End Set
    End Property

    <JsonProperty("Ryo")>
    Public Property dRyo() As Single
        Get
            Return _dRyo
        End Get

        Set(ByVal value As Single)
            _dRyo = value
        End Set
    End Property

    <JsonProperty("HindoSbt")>
    Public Property strHindoSbt() As String
        Get
            Return _strHindoSbt
        End Get

        Set(ByVal value As String)
            _strHindoSbt = value
        End Set
    End Property

    <JsonProperty("Hindo")>
    Public Property strHindo() As String
        Get
            Return _strHindo
        End Get

        Set(ByVal value As String)
            _strHindo = value
        End Set
    End Property

    <JsonProperty("JitenCD")>
    Public Property strJitenCD() As String
        Get
            Return _strJitenCD
        End Get

        Set(ByVal value As String)
            _strJitenCD = value
        End Set
    End Property

    <JsonProperty("Kaisu")>
    Public Property strKaisu() As String
        Get
            Return _strKaisu
        End Get

        Set(ByVal value As String)
            _strKaisu = value
        End Set
    End Property

    <JsonProperty("RegisterOPCD")>
    Public Property strRegisterOPCD() As String
        Get
            Return _strRegisterOPCD
        End Get

        Set(ByVal value As String)
            _strRegisterOPCD = value
        End Set
    End Property
End Class

''' <summary>
''' DataContract again limits Newtonsoft.Json to the properties marked with JsonProperty.
''' </summary>
<Runtime.Serialization.DataContract()>
Public Class ClsInFukuyakuCommentData
    Private _iSecNo As Integer                  'セクション番号
    Private _strSistuCD As String           '施設コード
    Private _strRiyouCD As String           '利用者コード
    ''' <summary>
    ''' The date is text with no format check, and whatever string is assigned is serialized
    ''' unchanged under Nengappi.
    ''' </summary>
    Private _strNengappi As String          '年月日
    Private _strComment As String           '入院時コメント
    Private _strRegisterOPCD As String      '登録者ID

    ''' <summary>
    ''' The property is named iSecNo rather than nSecNo, but its JSON key is still SecNo, so the
    ''' JSON matches the other classes.
    ''' </summary>
    <JsonProperty("SecNo")>
    Public Property iSecNo() As Integer
        Get
            Return _iSecNo
        End Get

        Set(ByVal value As Integer)
            _iSecNo = value
        End Set
    End Property

    <JsonProperty("SistuCD")>
    Public Property strSistuCD() As String
        Get
            Return _strSistuCD
        End Get

        Set(ByVal value As String)
            _strSistuCD = value
        End Set
    End Property

    <JsonProperty("RiyouCD")>
    Public Property strRiyouCD() As String
        Get
            Return _strRiyouCD
        End Get

        Set(ByVal value As String)
            _strRiyouCD = value
        End Set
    End Property

    <JsonProperty("Nengappi")>
    Public Property strNengappi() As String
        Get
            Return _strNengappi
        End Get

        Set(ByVal value As String)
            _strNengappi = value
        End Set
    End Property

    <JsonProperty("Comment")>
    Public Property strComment() As String
        Get
            Return _strComment
        End Get

        Set(ByVal value As String)
            _strComment = value
        End Set
    End Property

    ''' <summary>
    ''' As in the other classes, the registering operator code is plain text under RegisterOPCD,
    ''' with no link to any login record checked here.
    ''' </summary>
    <JsonProperty("RegisterOPCD")>
    Public Property strRegisterOPCD() As String
        Get
            Return _strRegisterOPCD
        End Get

        Set(ByVal value As String)
            _strRegisterOPCD = value
        End Set
    End Property
End Class
