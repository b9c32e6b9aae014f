' Plain data holders exchanged with a server API as JSON through Newtonsoft.Json. They cover an
' exception report (machine, user and error details), two account-creation requests, an OAuth
' registration request, a facility master record and a contact-list row. Each property wraps one
' private backing field and adds no logic, so callers fill the properties and pass the object to a
' serializer, or get one back filled by deserialization. For the classes marked DataContract,
' Json.NET switches to opt-in mode, so only members carrying JsonProperty are written, under the
' PropertyName key rather than the member name. No property checks or converts what it is given.
Imports System.Runtime.Serialization     '// データコントラクト属性をインポート

Imports Newtonsoft.Json

''' <summary>
''' Exception送信用データクラス
''' </summary>
<DataContract()>
Public Class ClsExceptionData

    '★ Jsonシリアライズされる場合はPropertyNameでシリアライズされる。Nothingの場合はメンバー名でシリアライズされる。

    ''' <summary>
    ''' 通し番号（Postgresのシリアル型カラムに登録される番号）
    ''' </summary>
    <JsonProperty(PropertyName:="SecNo")>
    Public Property nSecNo() As Integer
        Get
            ' The getter returns the backing field unchanged; an Integer that no setter ever
            ' touched reads as 0, so an unnumbered report goes out with SecNo 0.
            Return _nSecNo
        End Get
        Set(ByVal value As Integer)
            _nSecNo = value
        End Set
    End Property
    Private _nSecNo As Integer

    ''' <summary>
    ''' バージョン
    ''' </summary>
    <JsonProperty(PropertyName:="Versions")>
    Public Property strVersions() As String
        Get
            Return _strVersions
        End Get
        Set(ByVal value As String)
            _strVersions = value
        End Set
    End Property
    ''' <summary>
    ''' Serialized under "Versions"; the separate strVersion further down goes out under "Version",
    ''' so these are two distinct keys and setting one does not fill the other.
    ''' </summary>
    Private _strVersions As String

    ''' <summary>
    ''' アプリケーション種別
    ''' </summary>
    <JsonProperty(PropertyName:="AppType")>
    Public Property enmAppType() As GlobalDefines.EnmAppType
        Get
            Return _enmAppType
        End Get
        Set(ByVal value As GlobalDefines.EnmAppType)
            _enmAppType = value
        End Set
    End Property
    ''' <summary>
    ''' Json.NET writes an enum as its underlying integer unless a string enum converter is
    ''' configured, so reordering or renumbering EnmAppType members changes the number the receiver
    ''' gets; an unset value sends the enum's zero member.
    ''' </summary>
    Private _enmAppType As GlobalDefines.EnmAppType

    ''' <summary>
    ''' MACアドレス
    ''' </summary>
    <JsonProperty(PropertyName:="MacAddress")>
    Public Property strMacAddress() As String
        Get
            Return _strMacAddress
        End Get
        Set(ByVal value As String)
            _strMacAddress = value
        End Set
    End Property
    ''' <summary>
    ''' The setter accepts any string, including Nothing, which Json.NET writes as JSON null under
    ''' its default settings; no address format is enforced here.
    ''' </summary>
    Private _strMacAddress As String

    ''' <summary>
    ''' ローカルIpアドレス
    ''' </summary>
    <JsonProperty(PropertyName:="LocalIpAddress")>
    Public Property strLocalIpAddress() As String
        Get
            Return _strLocalIpAddress
        End Get
        Set(ByVal value As String)
            _strLocalIpAddress = value
        End Set
    End Property
    Private _strLocalIpAddress As String

    ''' <summary>
    ''' OSバージョン
    ''' </summary>
    <JsonProperty(PropertyName:="OsVersion")>
    Public Property strOsVersion() As String
        Get
            Return _strOsVersion
        End Get
        Set(ByVal value As String)
            _strOsVersion = value
        End Set
    End Property
    ''' <summary>
    ''' OS version and OS name are held as two independent strings; nothing here derives one from
    ''' the other or checks that they agree.
    ''' </summary>
    Private _strOsVersion As String

    ''' <summary>
    ''' OS名
    ''' </summary>
    <JsonProperty(PropertyName:="OsName")>
    Public Property strOsName() As String
        Get
            Return _strOsName
        End Get
        Set(ByVal value As String)
            _strOsName = value
        End Set
    End Property
    Private _strOsName As String

    ''' <summary>
    ''' OSが64bitか？
    ''' </summary>
    <JsonProperty(PropertyName:="Is64BitOs")>
    Public Property bIs64BitOs() As Boolean
        Get
            Return _bIs64BitOs
        End Get
        Set(ByVal value As Boolean)
            _bIs64BitOs = value
        End Set
    End Property
    ''' <summary>
    ''' Together with the process flag below, this lets a 32-bit process on a 64-bit OS (Is64BitOs
    ''' True, Is64BitProcess False) be told apart from a native 64-bit one; both flags default to
    ''' False when unset.
    ''' </summary>
    Private _bIs64BitOs As Boolean

    ''' <summary>
    ''' EXEプロセスが64bitか？
    ''' </summary>
    <JsonProperty(PropertyName:="Is64BitProcess")>
    Public Property bIs64BitProcess() As Boolean
        Get
            Return _bIs64BitProcess
        End Get
        Set(ByVal value As Boolean)
            _bIs64BitProcess = value
        End Set
    End Property
    Private _bIs64BitProcess As Boolean

    ''' <summary>
    ''' OS,EXE間で共通のカルチャー
    ''' </summary>
    <JsonProperty(PropertyName:="Culture")>
    Public Property strCulture() As String
        Get
            Return _strCulture
        End Get
        Set(ByVal value As String)
            _strCulture = value
        End Set
    End Property
    ''' <summary>
    ''' Held as a culture name string rather than a CultureInfo object, so it travels as plain text
    ''' and has to be parsed again by whoever needs a culture.
    ''' </summary>
    Private _strCulture As String

    ''' <summary>
    ''' The four memory figures are ULong, so they cannot be negative and can reach 2^64−1; Json.NET
    ''' writes them as JSON numbers, and this code fixes no unit, so their scale is whatever the
    ''' filling code stores.
    ''' </summary>
    <JsonProperty(PropertyName:="AvailPhysicalMemory")>
    Public Property nAvailPhysicalMemory() As ULong
        Get
            Return _nAvailPhysicalMemory
        End Get
        Set(ByVal value As ULong)
            _nAvailPhysicalMemory = value
        End Set
    End Property
    Private _nAvailPhysicalMemory As ULong

    ''' <summary>
    ''' Memory in use comes from total minus available, e.g. total 8,000 and available 3,000 give
    ''' 5,000; because ULong is unsigned, VB's checked arithmetic throws OverflowException if
    ''' available exceeds total.
    ''' </summary>
    <JsonProperty(PropertyName:="AvailVirtualMemory")>
    Public Property nAvailVirtualMemory() As ULong
        Get
            Return _nAvailVirtualMemory
        End Get
        Set(ByVal value As ULong)
            _nAvailVirtualMemory = value
        End Set
    End Property
    Private _nAvailVirtualMemory As ULong

    <JsonProperty(PropertyName:="TotalPhysicalMemory")>
    Public Property nTotalPhysicalMemory() As ULong
        Get
            Return _nTotalPhysicalMemory
        End Get
        Set(ByVal value As ULong)
            _nTotalPhysicalMemory = value
        End Set
    End Property
    Private _nTotalPhysicalMemory As ULong

    ''' <summary>
    ''' Total virtual memory pairs with AvailVirtualMemory in the same way as the physical pair; an
    ''' unset figure stays 0, which a receiver cannot tell apart from a real zero.
    ''' </summary>
    <JsonProperty(PropertyName:="TotalVirtualMemory")>
    Public Property nTotalVirtualMemory() As ULong
        Get
            Return _nTotalVirtualMemory
        End Get
        Set(ByVal value As ULong)
            _nTotalVirtualMemory = value
        End Set
    End Property
    Private _nTotalVirtualMemory As ULong

    ''' <summary>
    ''' 例外発生日時
    ''' </summary>
    <JsonProperty(PropertyName:="ErrOccurDateTime")>
    Public Property dteErrOccurDateTime() As DateTime
        Get
            Return _dteErrOccurDateTime
        End Get
        Set(ByVal value As DateTime)
            _dteErrOccurDateTime = value
        End Set
    End Property
    ''' <summary>
    ''' A DateTime that was never set is DateTime.MinValue. Json.NET writes DateTime as ISO 8601
    ''' text, and whether a zone suffix appears depends on the value's Kind, so Local, Utc and
    ''' Unspecified values look different on the wire.
    ''' </summary>
    Private _dteErrOccurDateTime As DateTime

    ''' <summary>
    ''' 例外送信日時
    ''' </summary>
    <JsonProperty(PropertyName:="ErrSendDateTime")>
    Public Property dteErrSendDateTime() As DateTime
        Get
            Return _dteErrSendDateTime
        End Get
        Set(ByVal value As DateTime)
            _dteErrSendDateTime = value
        End Set
    End Property
    ''' <summary>
    ''' Occurrence and send times are separate fields, so the gap between an error and its delivery
    ''' can be measured; for example, 10:00 and 10:05 give five minutes.
    ''' </summary>
    Private _dteErrSendDateTime As DateTime

    ''' <summary>
    ''' .Netフレームワークバージョン
    ''' </summary>
    <JsonProperty(PropertyName:="DotNetFrameworkVer")>
    Public Property strDotNetFrameworkVer() As String
        Get
            Return _strDotNetFrameworkVer
        End Get
        Set(ByVal value As String)
            _strDotNetFrameworkVer = value
        End Set
    End Property
    Private _strDotNetFrameworkVer As String

    ''' <summary>
    ''' APIのHostへのURL
    ''' </summary>
    <JsonProperty(PropertyName:="ApiHostUrl")>
    Public Property strApiHostUrl() As String
        Get
            Return _strApiHostUrl
        End Get
        Set(ByVal value As String)
            _strApiHostUrl = value
        End Set
    End Property
    ''' <summary>
    ''' Only recorded as data in the report; nothing in this class uses it to make a call.
    ''' </summary>
    Private _strApiHostUrl As String

    ''' <summary>
    ''' 施設コード
    ''' </summary>
    <JsonProperty(PropertyName:="SistuCD")>
    Public Property strSistuCD() As String
        Get
            Return _strSistuCD
        End Get
        Set(ByVal value As String)
            _strSistuCD = value
        End Set
    End Property
    ''' <summary>
    ''' The key "SistuCD" is also used by ClsCreateAccountInfo and ClsInISKanrenMstData, so the
    ''' facility code keeps one JSON name across these payloads.
    ''' </summary>
    Private _strSistuCD As String

    ''' <summary>
    ''' ユーザーID
    ''' </summary>
    <JsonProperty(PropertyName:="OPCD")>
    Public Property strOPCD() As String
        Get
            Return _strOPCD
        End Get
        Set(ByVal value As String)
            _strOPCD = value
        End Set
    End Property
    Private _strOPCD As String

    ''' <summary>
    ''' エラーメッセージ
    ''' </summary>
    <JsonProperty(PropertyName:="ErrMessages")>
    Public Property strErrMessages() As String
        Get
            Return _strErrMessages
        End Get
        Set(ByVal value As String)
            _strErrMessages = value
        End Set
    End Property
    ''' <summary>
    ''' All error messages travel in one string; how several messages are joined is decided by
    ''' whoever sets it.
    ''' </summary>
    Private _strErrMessages As String

    ''' <summary>
    ''' スクリーンショット（Base64文字列）
    ''' </summary>
    <JsonProperty(PropertyName:="Screenshot")>
    Public Property strScreenshot() As String
        Get
            Return _strScreenshot
        End Get
        Set(ByVal value As String)
            _strScreenshot = value
        End Set
    End Property
    ''' <summary>
    ''' Base64 turns every 3 bytes into 4 characters, so a 30,000-byte image becomes 40,000
    ''' characters, and this one property can outweigh the rest of the report.
    ''' </summary>
    Private _strScreenshot As String

    ''' <summary>
    ''' フォーム名
    ''' </summary>
    <JsonProperty(PropertyName:="FormName")>
    Public Property strFormName() As String
        Get
            Return _strFormName
        End Get
        Set(ByVal value As String)
            _strFormName = value
        End Set
    End Property
    Private _strFormName As String

    ''' <summary>
    ''' 追加情報
    ''' </summary>
    <JsonProperty(PropertyName:="AddInfo")>
    Public Property strAddInfo() As String
        Get
            Return _strAddInfo
        End Get
        Set(ByVal value As String)
            _strAddInfo = value
        End Set
    End Property
    Private _strAddInfo As String

    ''' <summary>
    ''' フォーム遷移履歴
    ''' </summary>
    <JsonProperty(PropertyName:="FormHistory")>
    Public Property strFormHistory() As String
        Get
            Return _strFormHistory
        End Get
        Set(ByVal value As String)
            _strFormHistory = value
        End Set
    End Property
    ''' <summary>
    ''' Form history is also flattened into a single string, so its order and separators are set by
    ''' the code that builds it, not here.
    ''' </summary>
    Private _strFormHistory As String

    ''' <summary>
    ''' スタックトレース
    ''' </summary>
    <JsonProperty(PropertyName:="StackTrace")>
    Public Property strStackTrace() As String
        Get
            Return _strStackTrace
        End Get
        Set(ByVal value As String)
            _strStackTrace = value
        End Set
    End Property
    Private _strStackTrace As String

    ''' <summary>
    ''' 備考
    ''' </summary>
    <JsonProperty(PropertyName:="Biko")>
    Public Property strBiko() As String
        Get
            Return _strBiko
        End Get
        Set(ByVal value As String)
            _strBiko = value
        End Set
    End Property
    Private _strBiko As String

    '//202003--------------------------------------------------
    ''' <summary>
    ''' 発生日時YYYYMMDDHHMM
    ''' </summary>
    <JsonProperty(PropertyName:="ErrDateTime")>
    Public Property strErrDateTime() As String
        Get
            Return _strErrDateTime
        End Get
        Set(ByVal value As String)
            _strErrDateTime = value
        End Set
    End Property
    ''' <summary>
    ''' Unlike the DateTime fields, this is preformatted text. The YYYYMMDDHHMM pattern is 4+2+2+2+2
    ''' = 12 characters with no seconds, so two errors in the same minute share one value.
    ''' </summary>
    Private _strErrDateTime As String
    '//202003--------------------------------------------------

    ''' <summary>
    ''' バージョン
    ''' </summary>
    <JsonProperty(PropertyName:="Version")>
    Public Property strVersion() As String
        Get
            Return _strVersion
        End Get
        Set(ByVal value As String)
            _strVersion = value
        End Set
    End Property
    Private _strVersion As String

    ''' <summary>
    ''' 施設用(運用開始後)か
    ''' </summary>
    <JsonProperty(PropertyName:="IsShisetsuOnly")>
    Public Property bIsShistuOnly() As Boolean
        Get
            Return _bIsShistuOnly
        End Get
        Set(ByVal value As Boolean)
            _bIsShistuOnly = value
        End Set
    End Property
    ''' <summary>
    ''' The JSON key is "IsShisetsuOnly" while the member is bIsShistuOnly; renaming the property
    ''' leaves the wire key untouched, but editing PropertyName changes the key the server must
    ''' match.
    ''' </summary>
    Private _bIsShistuOnly As Boolean

End Class


''' <summary>
''' アカウント作成、薬マスタ登録
''' </summary>
<DataContract()>
Public Class ClsCreateAccountInfo

    ''' <summary>
    ''' 通し番号（Postgresのシリアル型カラムに登録される番号）
    ''' </summary>
    <JsonProperty(PropertyName:="SecNo")>
    Public Property nSecNo() As Integer
        Get
            ' An account-creation request with facility details. As with the other DataContract
            ' classes, only its JsonProperty members are serialized; with no constructor, every
            ' string starts as Nothing and SecNo as 0.
            Return _nSecNo
        End Get
        Set(ByVal value As Integer)
            _nSecNo = value
        End Set
    End Property
    Private _nSecNo As Integer

    ''' <summary>
    ''' 地域課題管理部署コード
    ''' </summary>
    <JsonProperty(PropertyName:="TodofukenCD")>
    Public Property strTodofukenCD() As String
        Get
            Return _strTodofukenCD
        End Get
        Set(ByVal value As String)
            _strTodofukenCD = value
        End Set
    End Property
    Private _strTodofukenCD As String

    ''' <summary>
    ''' サーバ種別
    ''' </summary>
    <JsonProperty(PropertyName:="SvsTypeCD")>
    Public Property strSvsTypeCD() As String
        Get
            Return _strSvsTypeCD
        End Get
        Set(ByVal value As String)
            _strSvsTypeCD = value
        End Set
    End Property
    Private _strSvsTypeCD As String

    ''' <summary>
    ''' Carries the facility code under the same "SistuCD" key as the exception report.
    ''' </summary>
    <JsonProperty(PropertyName:="SistuCD")>
    Public Property strSistuCD() As String
        Get
            Return _strSistuCD
        End Get
        Set(ByVal value As String)
            _strSistuCD = value
        End Set
    End Property
    Private _strSistuCD As String

    ''' <summary>
    ''' Sent under "CheckD" exactly as the caller set it; nothing here computes or checks the value.
    ''' </summary>
    <JsonProperty(PropertyName:="CheckD")>
    Public Property strCheckD() As String
        Get
            Return _strCheckD
        End Get
        Set(ByVal value As String)
            _strCheckD = value
        End Set
    End Property
    Private _strCheckD As String

    <JsonProperty(PropertyName:="SistuNm")>
    Public Property strSistuNm() As String
        Get
            Return _strSistuNm
        End Get
        Set(ByVal value As String)
            _strSistuNm = value
        End Set
    End Property
    Private _strSistuNm As String

    ''' <summary>
    ''' サーバ郵便番号
    ''' </summary>
    <JsonProperty(PropertyName:="PostalCD")>
    Public Property strPostalCD() As String
        Get
            Return _strPostalCD
        End Get
        Set(ByVal value As String)
            _strPostalCD = value
        End Set
    End Property
    Private _strPostalCD As String

    ''' <summary>
    ''' サーバ住所
    ''' </summary>
    <JsonProperty(PropertyName:="Address")>
    Public Property strAddress() As String
        Get
            Return _strAddress
        End Get
        Set(ByVal value As String)
            _strAddress = value
        End Set
    End Property
    Private _strAddress As String

    ''' <summary>
    ''' TEL番号
    ''' </summary>
    <JsonProperty(PropertyName:="TelNo")>
    Public Property strTelNo() As String
        Get
            Return _strTelNo
        End Get
        Set(ByVal value As String)
            _strTelNo = value
        End Set
    End Property
    Private _strTelNo As String

    ''' <summary>
    ''' FAX番号
    ''' </summary>
    <JsonProperty(PropertyName:="FaxNo")>
    Public Property strFaxNo() As String
        Get
            Return _strFaxNo
        End Get
        Set(ByVal value As String)
            _strFaxNo = value
        End Set
    End Property
    Private _strFaxNo As String

    ''' <summary>
    ''' 作成者氏名
    ''' </summary>
    <JsonProperty(PropertyName:="CreatorName")>
    Public Property strCreatorName() As String
        Get
            Return _strCreatorName
        End Get
        Set(ByVal value As String)
            _strCreatorName = value
        End Set
    End Property
    Private _strCreatorName As String

    ''' <summary>
    ''' 管理者氏名
    ''' </summary>
    <JsonProperty(PropertyName:="AdminName")>
    Public Property strAdminName() As String
        Get
            Return _strAdminName
        End Get
        Set(ByVal value As String)
            _strAdminName = value
        End Set
    End Property
    Private _strAdminName As String

    ''' <summary>
    ''' The keys "AcountID" and "AcountPASS" are taken verbatim from PropertyName, so the receiving
    ''' side must read exactly these strings; altering them here alone changes the wire format.
    ''' </summary>
    <JsonProperty(PropertyName:="AcountID")>
    Public Property strAcountID() As String
        Get
            Return _strAcountID
        End Get
        Set(ByVal value As String)
            _strAcountID = value
        End Set
    End Property
    Private _strAcountID As String

    ''' <summary>
    ''' Account and administrator passwords are ordinary strings, serialized as JSON strings without
    ''' any transformation in this class.
    ''' </summary>
    <JsonProperty(PropertyName:="AcountPASS")>
    Public Property strAcountPASS() As String
        Get
            Return _strAcountPASS
        End Get
        Set(ByVal value As String)
            _strAcountPASS = value
        End Set
    End Property
    Private _strAcountPASS As String

    <JsonProperty(PropertyName:="AdminPASS")>
    Public Property strAdminPASS() As String
        Get
            Return _strAdminPASS
        End Get
        Set(ByVal value As String)
            _strAdminPASS = value
        End Set
    End Property
    Private _strAdminPASS As String

    ''' <summary>
    ''' Kana and short names travel under "SistsuKana" and "SistsuRyaku" here; the next class reuses
    ''' these member names with different keys.
    ''' </summary>
    <JsonProperty(PropertyName:="SistsuKana")>
    Public Property strSistsuKana() As String
        Get
            Return _strSistsuKana
        End Get
        Set(ByVal value As String)
            _strSistsuKana = value
        End Set
    End Property
    Private _strSistsuKana As String

    <JsonProperty(PropertyName:="SistsuRyaku")>
    Public Property strSistsuRyaku() As String
        Get
            Return _strSistsuRyaku
        End Get
        Set(ByVal value As String)
            _strSistsuRyaku = value
        End Set
    End Property
    Private _strSistsuRyaku As String

End Class


''' <summary>
''' アカウント作成、薬マスタ登録
''' </summary>
<DataContract()>
Public Class ClsCreatePramaAccountInfo

    ''' <summary>
    ''' 通し番号（Postgresのシリアル型カラムに登録される番号）
    ''' </summary>
    <JsonProperty(PropertyName:="SecNo")>
    Public Property nSecNo() As Integer
        Get
            ' A smaller account request keyed by a medical institution code instead of the
            ' facility block; it shares the SecNo, AcountID, AcountPASS and AdminPASS keys with
            ' ClsCreateAccountInfo, so code handling both sees the same names for those fields.
            Return _nSecNo
        End Get
        Set(ByVal value As Integer)
            _nSecNo = value
        End Set
    End Property
    Private _nSecNo As Integer

    ''' <summary>
    ''' The key "IryoKCD" differs from "IryouKCD" in ClsInISKanrenMstData, so the two are separate
    ''' JSON fields, and a value serialized by one class is not read into the other's property.
    ''' </summary>
    <JsonProperty(PropertyName:="IryoKCD")>
    Public Property strIryoKCD() As String
        Get
            Return _strIryoKCD
        End Get
        Set(ByVal value As String)
            _strIryoKCD = value
        End Set
    End Property
    Private _strIryoKCD As String

    <JsonProperty(PropertyName:="AcountID")>
    Public Property strAcountID() As String
        Get
            Return _strAcountID
        End Get
        Set(ByVal value As String)
            _strAcountID = value
        End Set
    End Property
    Private _strAcountID As String

    <JsonProperty(PropertyName:="AcountPASS")>
    Public Property strAcountPASS() As String
        Get
            Return _strAcountPASS
        End Get
        Set(ByVal value As String)
            _strAcountPASS = value
        End Set
    End Property
    Private _strAcountPASS As String

    <JsonProperty(PropertyName:="AdminPASS")>
    Public Property strAdminPASS() As String
        Get
            Return _strAdminPASS
        End Get
        Set(ByVal value As String)
            _strAdminPASS = value
        End Set
    End Property
    Private _strAdminPASS As String

    ''' <summary>
    ''' The member name strSistsuKana is reused from ClsCreateAccountInfo but serialized as
    ''' "PramaKana", so copying between the classes by member name compiles cleanly while the JSON
    ''' keys differ.
    ''' </summary>
    <JsonProperty(PropertyName:="PramaKana")>
    Public Property strSistsuKana() As String
        Get
            Return _strSistsuKana
        End Get
        Set(ByVal value As String)
            _strSistsuKana = value
        End Set
    End Property
    Private _strSistsuKana As String

    <JsonProperty(PropertyName:="PramaRyaku")>
    Public Property strSistsuRyaku() As String
        Get
            Return _strSistsuRyaku
        End Get
        Set(ByVal value As String)
            _strSistsuRyaku = value
        End Set
    End Property
    Private _strSistsuRyaku As String

End Class

''' <summary>
''' OAuthアカウント作成
''' </summary>
Public Class ClsRegistOAuthAccount

    ''' <summary>
    ''' Without a DataContract attribute, Json.NET serializes every public property by default;
    ''' JsonProperty here only renames keys, and a property added later without it is still sent
    ''' under its member name.
    ''' </summary>
    <JsonProperty(PropertyName:="Email")>
    Public Property strEmail() As String
        Get
            Return _strEmail
        End Get
        Set(ByVal value As String)
            _strEmail = value
        End Set
    End Property
    Private _strEmail As String

    <JsonProperty(PropertyName:="Password")>
    Public Property strPassword() As String
        Get
            Return _strPassword
        End Get
        Set(ByVal value As String)
            _strPassword = value
        End Set
    End Property
    Private _strPassword As String

    ''' <summary>
    ''' ConfirmPassword is a separate field, and nothing in this class compares it with Password.
    ''' </summary>
    <JsonProperty(PropertyName:="ConfirmPassword")>
    Public Property strConfirmPassword() As String
        Get
            Return _strConfirmPassword
        End Get
        Set(ByVal value As String)
            _strConfirmPassword = value
        End Set
    End Property
    Private _strConfirmPassword As String

End Class


''' <summary>
''' 施設用の感受性マスタレコードに対応するクラス
''' </summary>
<DataContract()>
Public Class ClsInISKanrenMstData

    ''' <summary>
    ''' 通し番号（Postgresのシリアル型カラムに登録される番号）
    ''' </summary>
    <JsonProperty(PropertyName:="SecNo")>
    Public Property nSecNo() As Integer
        Get
            ' A facility master record; SecNo reads 0 until set, like the other classes' SecNo.
            Return _nSecNo
        End Get
        Set(ByVal value As Integer)
            _nSecNo = value
        End Set
    End Property
    Private _nSecNo As Integer

    ''' <summary>
    ''' 施設コード
    ''' </summary>
    <JsonProperty(PropertyName:="SistuCD")>
    Public Property strSistuCD() As String
        Get
            Return _strSistuCD
        End Get
        Set(ByVal value As String)
            _strSistuCD = value
        End Set
    End Property
    Private _strSistuCD As String

    ''' <summary>
    ''' 医療機関コード
    ''' </summary>
    <JsonProperty(PropertyName:="IryouKCD")>
    Public Property strIryouKCD() As String
        Get
            Return _strIryouKCD
        End Get
        Set(ByVal value As String)
            _strIryouKCD = value
        End Set
    End Property
    Private _strIryouKCD As String

    ''' <summary>
    ''' 備考
    ''' </summary>
    <JsonProperty(PropertyName:="Biko")>
    Public Property strBiko() As String
        Get
            Return _strBiko
        End Get
        Set(ByVal value As String)
            _strBiko = value
        End Set
    End Property
    Private _strBiko As String

    ''' <summary>
    ''' 薬-更新時の選択項目配列
    ''' </summary>
    <JsonProperty(PropertyName:="ArrRiyouCD")>
    Public Property strArrRiyouCD() As String
        Get
            Return _strArrRiyouCD
        End Get
        Set(ByVal value As String)
            _strArrRiyouCD = value
        End Set
    End Property
    ''' <summary>
    ''' Despite its summary, the type is a single String, so several selected codes must be packed
    ''' into one value by the sender and split by the reader; no separator is defined here.
    ''' </summary>
    Private _strArrRiyouCD As String

    ''' <summary>
    ''' 操作者コード
    ''' </summary>
    <JsonProperty(PropertyName:="RegisterOPCD")>
    Public Property strRegisterOPCD() As String
        Get
            Return _strRegisterOPCD
        End Get
        Set(ByVal value As String)
            _strRegisterOPCD = value
        End Set
    End Property
    ''' <summary>
    ''' Sent under "RegisterOPCD", a different key from the exception report's plain "OPCD", so the
    ''' two are not interchangeable on the wire.
    ''' </summary>
    Private _strRegisterOPCD As String

End Class

''' <summary>
''' 【患者】連絡先情報一覧
''' </summary>
Public Structure StuContactIchiranItem

    ''' <summary>
    ''' Being a Structure, each assignment copies every field, so changing a copy taken from a list
    ''' or array leaves the stored item unchanged until the whole item is written back. It has no
    ''' JSON attributes, so serializers use member names such as Key, No and Nengappi.
    ''' </summary>
    Public Property Key() As String
        Get
            Return _Key
        End Get
        Set(ByVal value As String)
            _Key = value
        End Set
    End Property
    Private _Key As String

    ''' <summary>
    ''' No
    ''' </summary>
    Public Property No() As Integer
        Get
            Return _No
        End Get
        Set(ByVal value As Integer)
            _No = value
        End Set
    End Property
    ''' <summary>
    ''' A default item has No 0 and every string property Nothing; nothing here assigns row numbers.
    ''' </summary>
    Private _No As Integer

    ''' <summary>
    ''' 年月日
    ''' </summary>
    Public Property Nengappi() As String
        Get
            Return _Nengappi
        End Get
        Set(ByVal value As String)
            _Nengappi = value
        End Set
    End Property
    ''' <summary>
    ''' The date is kept as text, so sorting by Nengappi uses character order; this matches date
    ''' order only if every value uses the same fixed-width pattern.
    ''' </summary>
    Private _Nengappi As String

    ''' <summary>
    ''' 連絡先
    ''' </summary>
    Public Property ContactText() As String
        Get
            Return _ContactText
        End Get
        Set(ByVal value As String)
            _ContactText = value
        End Set
    End Property
    Private _ContactText As String

    ''' <summary>
    ''' 最終更新者：操作者コード
    ''' </summary>
    Public Property LastUpdateOPCD() As String
        Get
            Return _LastUpdateOPCD
        End Get
        Set(ByVal value As String)
            _LastUpdateOPCD = value
        End Set
    End Property
    Private _LastUpdateOPCD As String

    ''' <summary>
    ''' 最終更新者：操作者名
    ''' </summary>
    Public Property LastUpdateOPName() As String
        Get
            Return _LastUpdateOPName
        End Get
        Set(ByVal value As String)
            _LastUpdateOPName = value
        End Set
    End Property
    ''' <summary>
    ''' The operator code and name are stored side by side with no link between them, so updating
    ''' one does not refresh the other.
    ''' </summary>
    Private _LastUpdateOPName As String
End Structure
