' Holds one login record as plain get/set properties with no logic. Every value passes unchanged
' between callers and the JSON that Newtonsoft.Json writes or reads. Each property's JsonProperty
' attribute fixes its JSON key, so the n, b and str prefixes of the property names never appear in
' the JSON. There are no checks, defaults or call order to keep, so an object can be filled in any
' order.
Imports Newtonsoft.Json

''' <summary>
''' Because the class carries DataContract, Newtonsoft.Json serializes only members marked with
''' JsonProperty or DataMember. Every public property here has JsonProperty, so each one is written,
''' while the private backing fields are not written separately.
''' </summary>
<Runtime.Serialization.DataContract()>
Public Class ClsLoginInfData

    ''' <summary>
    ''' Integer and Boolean fields start at 0 and False, so incoming JSON that omits SecNo, IsNew or
    ''' KengenLv yields those values rather than an error.
    ''' </summary>
    Private _nSecNo As Integer      'セクション番号
    Private _bIsNew As Boolean      '新規フラグ
    Private _strKiSbtCD As String   '機関種分
    Private _strKikanCD As String   '機関コード
    Private _strOPCD As String      'OPコード
    ''' <summary>
    ''' String fields start as Nothing, and a key absent from the incoming JSON leaves them Nothing,
    ''' so code reading these properties must handle Nothing.
    ''' </summary>
    Private _strUserID As String    'ID
    Private _strPassword As String  'パスワード
    Private _nKengenLv As Integer   '権限レベル
    Private _strOpName As String    'オペレータ名
    Private _strUseFlg As String    '使用区分
    Private _strRootFlg As String   'ルートフラグ
    Private _strBiko As String      '備考
    Private _strRegisterOPCD As String  '登録者OPコード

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

    <JsonProperty("KiSbtCD")>
    Public Property strKiSbtCD() As String
        Get
            Return _strKiSbtCD
        End Get

        Set(ByVal value As String)
            _strKiSbtCD = value
        End Set
    End Property

    <JsonProperty("KikanCD")>
    Public Property strKikanCD() As String
        Get
            Return _strKikanCD
        End Get

        Set(ByVal value As String)
            _strKikanCD = value
        End Set
    End Property

    <JsonProperty("OPCD")>
    Public Property strOPCD() As String
        Get
            Return _strOPCD
        End Get

        Set(ByVal value As String)
            _strOPCD = value
        End Set
    End Property

    <JsonProperty("UserID")>
    Public Property strUserID() As String
        Get
            Return _strUserID
        End Get

        Set(ByVal value As String)
            _strUserID = value
        End Set
    End Property

    ''' <summary>
    ''' The password text is kept and serialized under the key Password exactly as assigned, because
    ''' this class applies no transformation to any property.
    ''' </summary>
    <JsonProperty("Password")>
    Public Property strPassword() As String
        Get
            Return _strPassword
        End Get

        Set(ByVal value As String)
            _strPassword = value
        End Set
    End Property

    <JsonProperty("KengenLv")>
    Public Property nKengenLv() As Integer
        Get
            Return _nKengenLv
        End Get

        Set(ByVal value As Integer)
            _nKengenLv = value
        End Set
    End Property

    <JsonProperty("OpName")>
    Public Property strOpName() As String
        Get
            Return _strOpName
        End Get

        Set(ByVal value As String)
            _strOpName = value
        End Set
    End Property

    <JsonProperty("UseFlg")>
    Public Property strUseFlg() As String
        Get
            Return _strUseFlg
        End Get

        Set(ByVal value As String)
            _strUseFlg = value
        End Set
    End Property

    <JsonProperty("RootFlg")>
    Public Property strRootFlg() As String
        Get
            Return _strRootFlg
        End Get

        Set(ByVal value As String)
            _strRootFlg = value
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
