' Holds one prescription or prescription-instruction layout record as a flat property bag that
' Newtonsoft.Json reads and writes under the short keys given in each JsonProperty. Because the
' class carries DataContract, Json.NET serializes it in opt-in mode, so only members marked with
' JsonProperty or DataMember are included; every property here has JsonProperty. Dates, day counts
' and times are kept as strings, so no format or range is checked here. Up to six outpatient drug
' rows hang off it as separate nested objects rather than a list.
Imports Newtonsoft.Json
Imports System.Runtime.Serialization
''' <summary>
''' 処方箋記載、処方指示書記載レイアウト　制御管理クラス
''' </summary>
<DataContract()> _
Public Class ClsSyohosenInfData

    ''' <summary>
    ''' Uses the same JSON key as the matching property in ClsSyohoYakuzaiInfData.
    ''' </summary>
    <JsonProperty(PropertyName:="SecNo")>
    Public Property nSecNo() As Integer

    ''' <summary>
    ''' Shares its JSON key with the drug layout class.
    ''' </summary>
    <JsonProperty(PropertyName:="SistuCD")>
    Public Property strSistuCD() As String


    ''' <summary>
    ''' Shares its JSON key with the drug layout class.
    ''' </summary>
    <JsonProperty(PropertyName:="RiyouCD")>
    Public Property strRiyouCD() As String


    ''' <summary>
    ''' The key here is "SyohouCD", while the drug layout class uses "SyohoCD", so the two payloads
    ''' do not share this key.
    ''' </summary>
    <JsonProperty(PropertyName:="SyohouCD")>
    Public Property strSyohouCD() As String

    ''' <summary>処方日付</summary>
    <JsonProperty(PropertyName:="SyohouDate")>
    Public Property strSyohouDate() As String

    ''' <summary>使用期間_開始日</summary>
    <JsonProperty(PropertyName:="SHdate")>
    Public Property strSHdate() As String

    ''' <summary>使用期間_開始時間</summary>
    <JsonProperty(PropertyName:="SSdate")>
    Public Property strSSdate() As String

    ''' <summary>使用期間_終了日</summary>
    <JsonProperty(PropertyName:="SEdate")>
    Public Property strSEdate() As String

    ''' <summary>常用薬最終使用日</summary>
    <JsonProperty(PropertyName:="SYEdate")>
    Public Property strSYEdate() As String

    ''' <summary>使用期間1のみの場合はフラグONにする</summary>
    <JsonProperty(PropertyName:="TeikiyakuFlg")>
    Public Property bTeikiyakuFlg() As Boolean

    ''' <summary>外来使用期間_開始日</summary>
    <JsonProperty(PropertyName:="GSdate")>
    Public Property strGSdate() As String

    ''' <summary>外来使用期間_終了日</summary>
    <JsonProperty(PropertyName:="GEdate")>
    Public Property strGEdate() As String

    ''' <summary>特殊使用期間_開始日</summary>
    <JsonProperty(PropertyName:="TSdate")>
    Public Property strTSdate() As String

    ''' <summary>特殊使用期間_終了日</summary>
    <JsonProperty(PropertyName:="TEdate")>
    Public Property strTEdate() As String


    ''' <summary>外来薬剤_1行目～6行目</summary>
    <JsonProperty(PropertyName:="GaiyoInf1")>
    Public Property clsGaiyoInf1() As ClsSyohosenGaiyoYakuInfData

    ''' <summary>
    ''' Slots 2 to 6 follow the comment on slot 1. Each slot is an independent reference that stays
    ''' Nothing until set, and Json.NET writes it as null by default.
    ''' </summary>
    <JsonProperty(PropertyName:="GaiyoInf2")>
    Public Property clsGaiyoInf2() As ClsSyohosenGaiyoYakuInfData

    ''' <summary>
    ''' Third of the six fixed slots, filled in order after slot 2.
    ''' </summary>
    <JsonProperty(PropertyName:="GaiyoInf3")>
    Public Property clsGaiyoInf3() As ClsSyohosenGaiyoYakuInfData

    ''' <summary>
    ''' Fourth fixed slot.
    ''' </summary>
    <JsonProperty(PropertyName:="GaiyoInf4")>
    Public Property clsGaiyoInf4() As ClsSyohosenGaiyoYakuInfData

    ''' <summary>
    ''' Fifth fixed slot.
    ''' </summary>
    <JsonProperty(PropertyName:="GaiyoInf5")>
    Public Property clsGaiyoInf5() As ClsSyohosenGaiyoYakuInfData

    ''' <summary>
    ''' Sixth and last slot. A seventh row needs a new property and JSON key.
    ''' </summary>
    <JsonProperty(PropertyName:="GaiyoInf6")>
    Public Property clsGaiyoInf6() As ClsSyohosenGaiyoYakuInfData

    ''' <summary>特殊指示</summary>
    <JsonProperty(PropertyName:="TokkiJiko")>
    Public Property strTokkiJiko() As String

    ''' <summary>薬剤師情報</summary>
    <JsonProperty(PropertyName:="Yakuzaishi")>
    Public Property strYakuzaishi() As String

    ''' <summary>日数</summary>
    <JsonProperty(PropertyName:="Nisuu")>
    Public Property strNisuu() As String

    ''' <summary>回数</summary>
    <JsonProperty(PropertyName:="Kaisu")>
    Public Property strKaisu() As String

    ''' <summary>服用頻度</summary>
    <JsonProperty(PropertyName:="FukuHindo")>
    Public Property strFukuHindo() As String

    ''' <summary>医療機関コード</summary>
    <JsonProperty(PropertyName:="IryouKCD")>
    Public Property strIryouKCD() As String

    ''' <summary>入力した院内医薬品の使用期間の開始 2014/11/06</summary>
    <JsonProperty(PropertyName:="NkikanSCD")>
    Public Property strNkikanSCD() As String

    ''' <summary>登録操作者コード</summary>
    <JsonProperty(PropertyName:="RegisterOPCD")>
    Public Property strRegisterOPCD() As String

End Class
