' Describes one item with a name, unit, decimal setting, an outer pair of bounds, a normal pair of
' bounds and a required flag, as JSON-mapped properties. Each property only reads or writes its
' backing field. Because the bounds are strings, no comparison between them happens in this class.
' Unlike the login and record classes, it has no IsNew property, so its JSON never carries an
' IsNew key.
Imports Newtonsoft.Json

''' <summary>
''' DataContract puts Newtonsoft.Json in opt-in mode, so only the properties carrying JsonProperty
''' below are serialized.
''' </summary>
<Runtime.Serialization.DataContract()>
Public Class ClsVitaiJiyuKmkData
    Private _nSecNo As Integer      'セクションNo
    Private _strRekiCD As String    '履歴コード
    Private _strSistuCD As String   '施設コード
    Private _strKomokuCD As String  '項目コード
    Private _strName As String      '名前
    Private _strUnit As String      '単位
    ''' <summary>
    ''' Kept as a string, so a caller that needs a digit count must parse it first; the class
    ''' accepts any text.
    ''' </summary>
    Private _strSyosuten As String  '小数展開
    ''' <summary>
    ''' All four bounds are text. MinVal 10 with MaxVal 9 is stored without complaint. Compared as
    ''' strings, 9 sorts after 10, so numeric comparison needs parsing first.
    ''' </summary>
    Private _strMinVal As String    '下限値
    Private _strMaxVal As String    '上限値
    ''' <summary>
    ''' Nothing here checks that the normal bounds lie inside MinVal and MaxVal; each of the four
    ''' values is set independently.
    ''' </summary>
    Private _strNormalMinVal As String   'normal下限値
    Private _strNormalMaxVal As String   'normal上限値
    ''' <summary>
    ''' Serialized as JSON true or false under Required. A missing key leaves False, so an item
    ''' counts as required only when true is sent.
    ''' </summary>
    Private _bRequired As Boolean      '必須フラグ
    ''' <summary>
    ''' Etc and Biko are free text passed through unchanged under their own JSON keys.
    ''' </summary>
    Private _strEtc As String          'その他
    Private _strBiko As String          '備考
    Private _strRegisterOPCD As String  '登録者

    <JsonProperty("SecNo")>
    Public Property nSecNo() As Integer
        Get
            Return _nSecNo
        End Get

        Set(ByVal value As Integer)
            _nSecNo = value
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

    <JsonProperty("KomokuCD")>
    Public Property strKomokuCD() As String
        Get
            Return _strKomokuCD
        End Get

        Set(ByVal value As String)
            _strKomokuCD = value
        End Set
    End Property

    <JsonProperty("Name")>
    Public Property strName() As String
        Get
            Return _strName
        End Get

        Set(ByVal value As String)
            _strName = value
        End Set
    End Property

    <JsonProperty("Unit")>
    Public Property strUnit() As String
        Get
            Return _strUnit
        End Get

        Set(ByVal value As String)
            _strUnit = value
        End Set
    End Property

    <JsonProperty("Syosuten")>
    Public Property strSyosuten() As String
        Get
            Return _strSyosuten
        End Get

        Set(ByVal value As String)
            _strSyosuten = value
        End Set
    End Property

    <JsonProperty("MinVal")>
    Public Property strMinVal() As String
        Get
            Return _strMinVal
        End Get

        Set(ByVal value As String)
            _strMinVal = value
        End Set
    End Property

    <JsonProperty("MaxVal")>
    Public Property strMaxVal() As String
        Get
            Return _strMaxVal
        End Get

        Set(ByVal value As String)
            _strMaxVal = value
        End Set
    End Property

    <JsonProperty("NormalMinVal")>
    Public Property strNormalMinVal() As String
        Get
            Return _strNormalMinVal
        End Get

        Set(ByVal value As String)
            _strNormalMinVal = value
        End Set
    End Property

    <JsonProperty("NormalMaxVal")>
    Public Property strNormalMaxVal() As String
        Get
            Return _strNormalMaxVal
        End Get

        Set(ByVal value As String)
            _strNormalMaxVal = value
        End Set
    End Property

    <JsonProperty("Required")>
    Public Property bRequired() As Boolean
        Get
            Return _bRequired
        End Get

        Set(ByVal value As Boolean)
            _bRequired = value
        End Set
    End Property

    <JsonProperty("Etc")>
    Public Property strEtc() As String
        Get
            Return _strEtc
        End Get

        Set(ByVal value As String)
            _strEtc = value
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
