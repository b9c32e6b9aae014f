Imports Newtonsoft.Json
Imports System.Runtime.Serialization
''' <summary>
''' 処方薬剤記載レイアウト　制御管理クラス 2014/08/28
''' </summary>
<DataContract()> _
Public Class ClsSyohoYakuzaiInfData


    ''' <summary>集計SEC</summary>
    <JsonProperty(PropertyName:="SecNo")>
    Public Property nSecNo() As Integer

    ''' <summary>部門コード</summary>
    <JsonProperty(PropertyName:="SistuCD")>
    Public Property strSistuCD() As String

    ''' <summary>利用コード</summary>
    <JsonProperty(PropertyName:="RiyouCD")>
    Public Property strRiyouCD() As String

    ''' <summary>処方コード</summary>
    <JsonProperty(PropertyName:="SyohoCD")>
    Public Property strSyohoCD() As String

    ''' <summary>処方名行コード</summary>
    <JsonProperty(PropertyName:="RowCD")>
    Public Property strRowCD() As String

    ''' <summary>区分コード</summary>
    <JsonProperty(PropertyName:="KbnCD")>
    Public Property strKbnCD() As String

    ''' <summary>薬区分（輸区分）</summary>
    <JsonProperty(PropertyName:="KuSbtCD")>
    Public Property strKuSbtCD() As String

    ''' <summary>薬品コード種別1</summary>
    <JsonProperty(PropertyName:="YCdSbt1")>
    Public Property strYCdSbt1() As String

    ''' <summary>薬品コード1</summary>
    <JsonProperty(PropertyName:="YCd1")>
    Public Property strYCd1() As String

    ''' <summary>薬品コード種別2</summary>
    <JsonProperty(PropertyName:="YCdSbt2")>
    Public Property strYCdSbt2() As String

    ''' <summary>薬品コード2</summary>
    <JsonProperty(PropertyName:="YCd2")>
    Public Property strYCd2() As String

    ''' <summary>薬品名称</summary>
    <JsonProperty(PropertyName:="YakuNm")>
    Public Property strYakuNm() As String

    ''' <summary>薬品（剤）情報</summary>
    <JsonProperty(PropertyName:="YakuSb")>
    Public Property strYakuSb() As String

    ''' <summary>薬品(分)情報</summary>
    <JsonProperty(PropertyName:="YakuCl")>
    Public Property strYakuCl() As String

    ''' <summary>表示コード</summary>
    <JsonProperty(PropertyName:="PictIn")>
    Public Property strPictIn() As String

    ''' <summary>表示</summary>
    <JsonProperty(PropertyName:="Pict")>
    Public Property strPict() As String

    ''' <summary>処方量</summary>
    <JsonProperty(PropertyName:="Syohoryo")>
    Public Property dSyohoryo() As Single

    ''' <summary>服用量</summary>
    <JsonProperty(PropertyName:="Fukuyoryo")>
    Public Property dFukuyoryo() As Single

    ''' <summary>回数_起床時</summary>
    <JsonProperty(PropertyName:="JKisyo")>
    Public Property dJKisyo() As Single

    ''' <summary>回数_朝食前</summary>
    <JsonProperty(PropertyName:="JAsa")>
    Public Property dJAsa() As Single

    ''' <summary>回数_昼食前</summary>
    <JsonProperty(PropertyName:="jHiru")>
    Public Property dJHiru() As Single

    ''' <summary>回数_夕食前</summary>
    <JsonProperty(PropertyName:="JYuu")>
    Public Property dJYuu() As Single

    ''' <summary>回数_就寝時</summary>
    <JsonProperty(PropertyName:="JSyushin")>
    Public Property dJSyushin() As Single

    ''' <summary>回数_その他</summary>
    <JsonProperty(PropertyName:="JEtc")>
    Public Property dJEtc() As Single

    '食事区分
    ''' <summary>食事区分</summary>
    <JsonProperty(PropertyName:="JKbn")>
    Public Property strJKbn() As String

    '食事区分不可フラグ
    ''' <summary>食事区分不可フラグ</summary>
    <JsonProperty(PropertyName:="JkbnFuka")>
    Public Property strJkbnFuka() As String

    ''' <summary>服用頻度種別</summary>
    <JsonProperty(PropertyName:="HindoSbt")>
    Public Property strHindoSbt() As String


    ''' <summary>服用頻度</summary>
    <JsonProperty(PropertyName:="Hindo")>
    Public Property strHindo() As String

    ''' <summary>貼付頻度種別</summary>
    <JsonProperty(PropertyName:="KHindoSbt")>
    Public Property KHindoSbt() As String

    ''' <summary>貼付頻度</summary>
    <JsonProperty(PropertyName:="KHindo")>
    Public Property strKHindo() As String

    ''' <summary>予製日数</summary>
    <JsonProperty(PropertyName:="KNissu")>
    Public Property nKNissu() As String

    ''' <summary>日数</summary>
    <JsonProperty(PropertyName:="Nissu")>
    Public Property nNissu() As String

    ''' <summary>回数</summary>
    <JsonProperty(PropertyName:="Kaisu")>
    Public Property nKaisu() As String

    ''' <summary>外用薬概要</summary>
    <JsonProperty(PropertyName:="Gaiyo")>
    Public Property strGaiyo() As String

    ''' <summary>作用</summary>
    <JsonProperty(PropertyName:="Sayo")>
    Public Property strSayo() As String

    ''' <summary>特徴</summary>
    <JsonProperty(PropertyName:="Tokucho")>
    Public Property strTokucho() As String

    ''' <summary>注意</summary>
    <JsonProperty(PropertyName:="Chuui")>
    Public Property strChuui() As String

    ''' <summary>後文</summary>
    <JsonProperty(PropertyName:="Kouno")>
    Public Property strKouno() As String

    ''' <summary>予報</summary>
    <JsonProperty(PropertyName:="Yoho")>
    Public Property strYoho() As String

    ''' <summary>副作用症状</summary>
    <JsonProperty(PropertyName:="Fukusayo")>
    Public Property strFukusayo() As String

    ''' <summary>フラグ</summary>
    <JsonProperty(PropertyName:="Flg")>
    Public Property nFlg() As Integer

    ''' <summary>登録操作者コード</summary>
    <JsonProperty(PropertyName:="RegisterOPCD")>
    Public Property strRegisterOPCD() As String

End Class
