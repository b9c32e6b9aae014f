' Carries one record between layers as JSON-mapped properties, each a direct read and write of a
' private field with no checks or conversions. Dates such as BirthDate, StDate and EdDate are held
' as strings. Any date format, and any rule relating start to end, is therefore decided by the
' code that fills or reads the object, not here. Flags, the picture and the comma-joined code list
' are likewise plain strings that Newtonsoft.Json maps to the keys named in the JsonProperty
' attributes.
Imports Newtonsoft.Json

''' <summary>
''' With DataContract on the class, Newtonsoft.Json works in opt-in mode. A property added later
''' without JsonProperty or DataMember would be left out of the JSON with no error raised.
''' </summary>
<Runtime.Serialization.DataContract()>
Public Class ClsRiyousyaDaichoInfoData

    Private _nSecNo As Integer          'セクション番号
    ''' <summary>
    ''' When IsNew is missing from incoming JSON the field stays at its default False, and true must
    ''' be sent explicitly to set it.
    ''' </summary>
    Private _bIsNew As Boolean          '新規フラグ
    Private _strRekiCD As String        '履歴コード
    Private _strSistuCD As String       '施設コード
    Private _strRiyouCD As String       '利用者コード
    Private _strRiyouMyj As String      '利用者名（苗字）
    Private _strRiyouNme As String      '利用者名（名前）
    Private _strRiyouKana As String     '利用者名カナ
    Private _strRoomCD As String        '部屋コード
    ''' <summary>
    ''' Taikyo and GenCD are kept as strings, so the class does not restrict them to particular
    ''' values and accepts any text, including Nothing.
    ''' </summary>
    Private _strTaikyo As String        '退去フラグ
    Private _strGenCD As String         '性別フラグ
    ''' <summary>
    ''' No parsing or range check is done on the date strings. An unparseable BirthDate, or a StDate
    ''' later than EdDate, is stored and serialized exactly as given.
    ''' </summary>
    Private _strBirthDate As String     '生年月日
    Private _strBloodType As String     '血液型
    ''' <summary>
    ''' Held as a single string and serialized under the key Pict, with no length limit or format
    ''' check applied by this class.
    ''' </summary>
    Private _strPict As String          '写真
    Private _strStDate As String        '有効開始日付
    Private _strEdDate As String        '有効終了日付
    Private _strBiko As String          '備考
    ''' <summary>
    ''' Joining and splitting the list are left to callers. For two codes A1 and B2 the stored value
    ''' is the one string A1,B2, and JSON carries it as that single string rather than as an array.
    ''' </summary>
    Private _strArrIryouKCD As String 'カンマ区切り：施設・医療機関コード
    Private _strRegisterOPCD As String  '登録者オペレーターコード

    <JsonProperty("SecNo")>
    Public Property nSecNo() As Integer
        Get
            Return _nSecNo
        End Get

        Set(ByVal value As Integer)
            _nSecNo = value
        End Set
    End Property

    <JsonProperty("IsNew")>
    Public Property bIsNew() As Boolean
        Get
            Return _bIsNew
        End Get

        Set(ByVal value As Boolean)
            _bIsNew = value
        End Set
    End Property

    <JsonProperty("RekiCD")>
    Public Property strRekiCD() As String
        Get
            Return _strRekiCD
        End Get

        Set(ByVal value As String)
            _strRekiCD = value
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

    <JsonProperty("RiyouMyj")>
    Public Property strRiyouMyj() As String
        Get
            Return _strRiyouMyj
        End Get

        Set(ByVal value As String)
            _strRiyouMyj = value
        End Set
    End Property

    <JsonProperty("RiyouNme")>
    Public Property strRiyouNme() As String
        Get
            Return _strRiyouNme
        End Get

        Set(ByVal value As String)
            _strRiyouNme = value
        End Set
    End Property

    <JsonProperty("RiyouKana")>
    Public Property strRiyouKana() As String
        Get
            Return _strRiyouKana
        End Get

        Set(ByVal value As String)
            _strRiyouKana = value
        End Set
    End Property

    <JsonProperty("RoomCD")>
    Public Property strRoomCD() As String
        Get
            Return _strRoomCD
        End Get

        Set(ByVal value As String)
            _strRoomCD = value
        End Set
    End Property

    <JsonProperty("Taikyo")>
    Public Property strTaikyo() As String
        Get
            Return _strTaikyo
        End Get

        Set(ByVal value As String)
            _strTaikyo = value
        End Set
    End Property

    <JsonProperty("GenCD")>
    Public Property strGenCD() As String
        Get
            Return _strGenCD
        End Get

        Set(ByVal value As String)
            _strGenCD = value
        End Set
    End Property

    <JsonProperty("BirthDate")>
    Public Property strBirthDate() As String
        Get
            Return _strBirthDate
        End Get

        Set(ByVal value As String)
            _strBirthDate = value
        End Set
    End Property

    <JsonProperty("BloodType")>
    Public Property strBloodType() As String
        Get
            Return _strBloodType
        End Get

        Set(ByVal value As String)
            _strBloodType = value
        End Set
    End Property

    <JsonProperty("Pict")>
    Public Property strPict() As String
        Get
            Return _strPict
        End Get

        Set(ByVal value As String)
            _strPict = value
        End Set
    End Property

    <JsonProperty("StDate")>
    Public Property strStDate() As String
        Get
            Return _strStDate
        End Get

        Set(ByVal value As String)
            _strStDate = value
        End Set
    End Property

    <JsonProperty("EdDate")>
    Public Property strEdDate() As String
        Get
            Return _strEdDate
        End Get

        Set(ByVal value As String)
            _strEdDate = value
        End Set
    End Property

    <JsonProperty("Biko")>
    Public Property strBiko() As String
        Get
            Return _strBiko
        End Get

        Set(ByVal value As String)
            _strBiko = value
        End Set
    End Property

    ''' <summary>
    ''' The JSON key IryouKCD omits the Arr part of the property name, so anything producing or
    ''' reading this JSON must use IryouKCD, not ArrIryouKCD.
    ''' </summary>
    <JsonProperty("IryouKCD")>
    Public Property strArrIryouKCD() As String
        Get
            Return _strArrIryouKCD
        End Get

        Set(ByVal value As String)
            _strArrIryouKCD = value
        End Set
    End Property

    ''' <summary>
    ''' RegisterOPCD uses the same JSON key as in the other data classes, so one JSON field name
    ''' serves every record type.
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
