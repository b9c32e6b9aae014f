' Plain data classes carry records as JSON through Newtonsoft.Json. Each property is bound by its
' JsonProperty attribute to a short, fixed key, and that key is the wire format, not the VB
' property name. Renaming a property leaves the JSON unchanged, while editing a key string changes
' what is read and written. ClsInFukuyakuInfoData extends ClsFukuyakuInfoData, so its JSON holds
' the base keys plus its own three. No class has logic, and every value is a String except the
' SecNo integers, the IsNew boolean and the Flg byte.
Imports System.Runtime.Serialization
Imports Newtonsoft.Json

''' <summary>
''' Because the class is marked DataContract, Json.NET serializes only opted-in members, and the
''' JsonProperty attribute on each property is what opts it in. A new property added without one is
''' left out of the JSON.
''' </summary>
<DataContract()>
Public Class ClsFukuyakuInfoData
    ''' <summary>
    ''' SecNo is a plain Integer, so a missing key deserializes to 0 rather than Nothing.
    ''' </summary>
    <JsonProperty("SecNo")>
    Public Property iSecNo As Integer

    '施設CD
    <JsonProperty("SistuCD")>
    Public Property strSistuCD As String
    '利用者CD
    <JsonProperty("RiyouCD")>
    Public Property strRiyouCD As String
    '処方CD
    <JsonProperty("SyohouCD")>
    Public Property strSyohouCD As String
    '年月
    <JsonProperty("Nengappi")>
    Public Property strNengappi As String
    '医療機関CD
    <JsonProperty("IryouKCD")>
    Public Property strIryouKCD As String
    '事業所CD
    <JsonProperty("JitenCD")>
    Public Property strJitenCD As String
    '介護度 
    <JsonProperty("YKbn")>
    Public Property strYKubun As String
    '新規事由
    <JsonProperty("Sflg")>
    Public Property strSflg As String
    '中止事由
    <JsonProperty("Cflg")>
    Public Property strCflg As String
    '自由項目欄
    <JsonProperty("JitenMemo")>
    Public Property strJitenMemo As String
    '記録種別CD
    <JsonProperty("KSbtCD")>
    Public Property strKSbtCD As String
    ''' <summary>
    ''' 入力OPId
    ''' </summary>
    ''' <returns>String</returns>
    ''' <remarks></remarks>
    <JsonProperty("RegisterOPCD")>
    Public Property strRegisterOPCD As String




End Class

''' <summary>
''' Inheriting keeps every base property with its key. The three added keys must not reuse base keys
''' such as "SecNo" or "KSbtCD", or two properties would claim one JSON name.
''' </summary>
<DataContract()>
Public Class ClsInFukuyakuInfoData
    Inherits ClsFukuyakuInfoData
    ''' <summary>
    ''' 剤CD
    ''' </summary>
    ''' <returns>String</returns>
    ''' <remarks></remarks>
    <JsonProperty("ShikiCD")>
    Public Property strShikiCD As String

    ''' <summary>
    ''' 剤量
    ''' </summary>
    ''' <returns>String</returns>
    ''' <remarks></remarks>
    <JsonProperty("Josu")>
    Public Property strJosu As String

    ''' <summary>
    ''' 1:薬 2：剤形（2種目、3種目） 3:コメント
    ''' </summary>
    ''' <returns>Byte</returns>
    ''' <remarks></remarks>
    <JsonProperty("Flg")>
    Public Property nFlg As Byte

End Class

''' <summary>
''' This class stands alone rather than inheriting ClsFukuyakuInfoData. It repeats the SecNo,
''' SistuCD, RiyouCD, SyohouCD and RegisterOPCD keys under the same names, so those values line up
''' with the other classes' JSON.
''' </summary>
<DataContract()>
Public Class ClsInSyunoInfoData
    <JsonProperty("SecNo")>
    Public Property iSecNo As Integer
    ''' <summary>
    ''' 施設CD
    ''' </summary>
    ''' <returns>String</returns>
    ''' <remarks></remarks>
    <JsonProperty("SistuCD")>
    Public Property strSistuCD As String
    ''' <summary>
    ''' 利用者CD
    ''' </summary>
    ''' <returns>String</returns>
    ''' <remarks></remarks>
    <JsonProperty("RiyouCD")>
    Public Property strRiyouCD As String

    ''' <summary>
    ''' 処方CD
    ''' </summary>
    ''' <returns>String</returns>
    ''' <remarks></remarks>
    <JsonProperty("SyohouCD")>
    Public Property strSyohouCD As String

    ''' <summary>
    ''' 収納日
    ''' </summary>
    ''' <returns>String</returns>
    ''' <remarks></remarks>
    <JsonProperty("SyunoDate")>
    Public Property strSyunoDate As String

    ''' <summary>
    ''' 収納日数
    ''' </summary>
    ''' <returns>String</returns>
    ''' <remarks></remarks>
    <JsonProperty("SyunoNissu")>
    Public Property strSyunoNissu As String

    ''' <summary>
    ''' 薬局残数
    ''' </summary>
    ''' <returns>String</returns>
    ''' <remarks></remarks>
    <JsonProperty("YakkyokuZansu")>
    Public Property strYakkyokuZansu As String

    ''' <summary>
    ''' 入力OPId
    ''' </summary>
    ''' <returns>String</returns>
    ''' <remarks></remarks>
    <JsonProperty("RegisterOPCD")>
    Public Property strRegisterOPCD As String

End Class


''' <summary>
''' This class shares the SecNo through Nengappi, KSbtCD and RegisterOPCD keys with
''' ClsFukuyakuInfoData but is a separate type, so a change to one class is not carried into the
''' other.
''' </summary>
<DataContract()>
Public Class ClsInFukuyakuContactData
    <JsonProperty("SecNo")>
    Public Property iSecNo As Integer

    '施設CD
    <JsonProperty("SistuCD")>
    Public Property strSistuCD As String
    '利用者CD
    <JsonProperty("RiyouCD")>
    Public Property strRiyouCD As String
    '処方CD
    <JsonProperty("SyohouCD")>
    Public Property strSyohouCD As String
    '年月
    <JsonProperty("Nengappi")>
    Public Property strNengappi As String
    'KSbtCD
    <JsonProperty("KSbtCD")>
    Public Property strKSbtCD As String
    'InpKCD
    <JsonProperty("InpKCD")>
    Public Property strInpKCD As String
    'GReJikou
    <JsonProperty("GReJikou")>
    Public Property strGReJikou As String
    'NReJikou
    <JsonProperty("NReJikou")>
    Public Property strNReJikou As String
    ''' <summary>
    ''' 入力OPId
    ''' </summary>
    ''' <returns>String</returns>
    ''' <remarks></remarks>
    <JsonProperty("RegisterOPCD")>
    Public Property strRegisterOPCD As String


End Class
''' <summary>
''' Unlike the classes above, this one has no DataContract attribute, so Json.NET serializes every
''' public property by default. Here the JsonProperty attributes only set the key names.
''' </summary>
Public Class ClsKyoshitsuInfData

    <JsonProperty("SecNo")>
    Public Property nSecNo As Integer
    <JsonProperty("IsNew")>
    Public Property bIsNew As Boolean
    <JsonProperty("SistuCD")>
    Public Property strSistuCD As String
    <JsonProperty("RoomCD")>
    Public Property strRoomCD As String
    <JsonProperty("RoomNm")>
    Public Property strRoomNm As String
    <JsonProperty("RoomTpCD")>
    Public Property strRoomTpCD As String
    <JsonProperty("RoomTpNM")>
    Public Property strRoomTpNM As String
    ''' <summary>
    ''' Despite its prefix, nTeiin is declared as a String, so it is written to JSON as text.
    ''' </summary>
    <JsonProperty("Teiin")>
    Public Property nTeiin As String
    <JsonProperty("Biko")>
    Public Property strBiko As String
    ''' <summary>
    ''' 入力OPId
    ''' </summary>
    ''' <returns>String</returns>
    ''' <remarks></remarks>
    <JsonProperty("RegisterOPCD")>
    Public Property strRegisterOPCD As String

End Class
