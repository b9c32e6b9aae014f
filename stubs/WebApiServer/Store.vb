'----------------------------------------------------------------------------------------------
' Stand-in for the program's web API server: the in-memory data, loaded from seed.json.
'----------------------------------------------------------------------------------------------
Imports System.IO
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports PharmaLibGlobal

Public Module Store

    ' 仮APIキー(クライアントの ClsCheckLogin.cWebAPIP と同じ値)
    Public Const ApiKeyID As String = "PharmaClient"
    Public Const ApiKeyPassword As String = "provisional"

    Public Class FacilityInf
        Public SistuCD As String
        Public SistuNm As String
        Public Account As String
    End Class

    ''' <summary>利用者 ↔ 処方薬局</summary>
    Public Class Link
        Public SistuCD As String
        Public RiyouCD As String
        Public IryouKCD As String
    End Class

    ''' <summary>seed.json の形(Sheets の ArrNaifukuInf は日毎の服薬レコードに展開する)</summary>
    Public Class Seed
        Public Facility As FacilityInf
        Public Photo As String
        Public TakenBefore As String
        Public Operators As List(Of StuLoginUserInfData)
        Public Rooms As List(Of StuKyoshitsuInfData)
        Public Residents As List(Of StuRiyousyaDaichoInfoData)
        Public Pharmacies As List(Of StuYakkyokuInfData)
        Public FacilityPharmacies As List(Of StuYakkyokuInfData)
        Public ResidentPharmacies As List(Of Link)
        Public Sheets As List(Of StuSyohosenInfData)
        Public Marks As List(Of StuFukuyakuInfoData)
        Public Contacts As List(Of StuFukuyakuContactData)
        Public Comments As List(Of StuFukuyakuCommentData)
        Public VitalItems As List(Of StuVitaiJiyuKmk)
    End Class

    Public Facility As FacilityInf
    Public Operators As List(Of StuLoginUserInfData)
    Public Rooms As List(Of StuKyoshitsuInfData)
    Public Residents As List(Of StuRiyousyaDaichoInfoData)
    Public Pharmacies As List(Of StuYakkyokuInfData)
    Public FacilityPharmacies As List(Of StuYakkyokuInfData)
    Public ResidentPharmacies As List(Of Link)
    Public Sheets As List(Of StuSyohosenInfData)
    Public Records As New List(Of StuFukuyakuInfoData)
    Public Contacts As List(Of StuFukuyakuContactData)
    Public Comments As List(Of StuFukuyakuCommentData)
    Public VitalItems As List(Of StuVitaiJiyuKmk)
    Public Exceptions As New List(Of ClsExceptionData)

    Public Sub Load(strPath As String)
        ' 省略時: SistuCD = 施設コード、CreateOPCD/LastUpdateOPCD = "0001"(片方だけなら同じ値)、交付日・処方日 = 服薬開始日
        Dim jo = JObject.Parse(File.ReadAllText(strPath))
        For Each o In jo.Properties().Select(Function(p) p.Value).OfType(Of JArray)().SelectMany(Function(a) a.OfType(Of JObject)())
            If o("SistuCD") Is Nothing Then o("SistuCD") = jo("Facility")("SistuCD")
            If o("LastUpdateOPCD") Is Nothing Then o("LastUpdateOPCD") = If(o("CreateOPCD"), "0001")
            If o("CreateOPCD") Is Nothing Then o("CreateOPCD") = o("LastUpdateOPCD")
            If o("SSdate") IsNot Nothing AndAlso o("SHdate") Is Nothing Then o("SHdate") = o("SSdate") : o("SyohouDate") = o("SSdate")
        Next
        Dim sd = jo.ToObject(Of Seed)()
        Facility = sd.Facility : Operators = sd.Operators : Rooms = sd.Rooms
        Pharmacies = sd.Pharmacies : FacilityPharmacies = sd.FacilityPharmacies
        ResidentPharmacies = sd.ResidentPharmacies : Contacts = sd.Contacts
        Comments = sd.Comments : VitalItems = sd.VitalItems
        Residents = sd.Residents.Select(Function(r)
                                            If Nz(r.Pict) = "" Then r.Pict = sd.Photo
                                            Return r
                                        End Function).ToList()
        ' 処方箋の時点 × 服薬期間の日数分の服薬レコードを作る(TakenBefore より前の日は服用済み)
        Sheets = New List(Of StuSyohosenInfData)
        For Each sh In sd.Sheets
            Dim d = sh.SSdate
            Do While d <= sh.SEdate
                For i = 0 To sh.ArrNaifukuInf.Length - 1
                    Records.Add(New StuFukuyakuInfoData With {
                        .SistuCD = sh.SistuCD, .RiyouCD = sh.RiyouCD, .SyohouCD = sh.SyohouCD, .Nengappi = d,
                        .JitenCD = sh.ArrNaifukuInf(i).strJitenCD, .Josu = CStr(sh.ArrNaifukuInf(i).dRyo),
                        .Kbn = "1", .sikiCD = CStr(i + 1), .KSbtCD = "1", .KsyubtCD = "0", .IryouKCD = sh.IryouKCD,
                        .Sflg = If(d < sd.TakenBefore, "1", "0"), .Cflg = "0",
                        .CreateOPCD = sh.CreateOPCD, .LastUpdateOPCD = sh.LastUpdateOPCD})
                Next
                d = AddDays(d, 1)
            Loop
            sh.ArrNaifukuInf = Nothing
            Sheets.Add(sh)
        Next
        For Each mk In sd.Marks
            Dim m = mk
            Dim n = Records.FindIndex(Function(x) x.SistuCD = m.SistuCD AndAlso x.RiyouCD = m.RiyouCD AndAlso
                                          x.SyohouCD = m.SyohouCD AndAlso x.Nengappi = m.Nengappi AndAlso x.JitenCD = m.JitenCD)
            If n < 0 Then Continue For
            Dim rec = Records(n)
            rec.Sflg = m.Sflg : rec.Cflg = m.Cflg : rec.LastUpdateOPCD = m.LastUpdateOPCD
            Records(n) = rec
        Next
    End Sub

#Region "共通処理"
    Public Function Nz(s As String) As String
        Return If(s, "")
    End Function

    Public Function AddDays(strDate As String, n As Integer) As String
        Return ToDate(strDate).AddDays(n).ToString("yyyyMMdd")
    End Function

    Public Function ToDate(strDate As String) As Date
        Return Date.ParseExact(strDate, "yyyyMMdd", Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>No(と _No)に 1 からの連番を振った JSON 配列</summary>
    Public Function Numbered(rows As IEnumerable) As JArray
        Dim arr = JArray.FromObject(rows)
        For i = 0 To arr.Count - 1
            Dim jo = TryCast(arr(i), JObject)
            If jo Is Nothing Then Continue For
            If jo.Property("No") IsNot Nothing Then jo("No") = i + 1
            If jo.Property("_No") IsNot Nothing Then jo("_No") = i + 1
        Next
        Return arr
    End Function

    ''' <summary>一致する要素を置き換え、無ければ追加する</summary>
    Public Sub Upsert(Of T)(lst As List(Of T), match As Predicate(Of T), item As T)
        Dim n = lst.FindIndex(match)
        If n >= 0 Then lst(n) = item Else lst.Add(item)
    End Sub

    ''' <summary>"施設アカウント/担当者コード" とパスワードに一致する施設の担当者</summary>
    Public Function FindOperator(strUser As String, strPass As String) As StuLoginUserInfData?
        Dim arr = strUser.Split("/"c)
        If arr.Length <> 2 Then Return Nothing
        Return CheckLogin(arr(0), arr(1), strPass)
    End Function

    Public Function CheckLogin(strAuId As String, strOpeId As String, strOpePass As String) As StuLoginUserInfData?
        If strAuId <> Facility.Account OrElse strOpePass = "" Then Return Nothing
        For Each op In Operators
            If op.KikanCD = Facility.SistuCD AndAlso op.OPCD = strOpeId AndAlso op.Password = strOpePass AndAlso op.UseFlg = "1" Then Return op
        Next
        Return Nothing
    End Function

    Public Function OpName(strOPCD As String) As String
        Return Nz(Operators.FirstOrDefault(Function(o) o.OPCD = strOPCD).OpName)
    End Function

    Public Function Pharmacy(strCode As String) As StuYakkyokuInfData
        Return Pharmacies.FirstOrDefault(Function(p) p.IryouKCD = strCode)
    End Function

    Public Function Resident(strSCode As String, strRCode As String) As StuRiyousyaDaichoInfoData
        Return Residents.FirstOrDefault(Function(r) r.SistuCD = strSCode AndAlso r.RiyouCD = strRCode)
    End Function

    Public Function RoomNm(strSCode As String, strRoomCD As String) As String
        Return Nz(Rooms.FirstOrDefault(Function(r) r.SistuCD = strSCode AndAlso r.RoomCD = strRoomCD).RoomNm)
    End Function

    ''' <summary>時点コード → 名称("12" → 朝食後)</summary>
    Public Function JitenNm(strCD As String) As String
        Select Case strCD
            Case "01" : Return "起床時"
            Case "41" : Return "就寝前"
            Case "99" : Return "その他"
        End Select
        If Nz(strCD).Length <> 2 Then Return ""
        Dim nT = "123".IndexOf(strCD(0))
        Dim nJ = "123459".IndexOf(strCD(1))
        If nT < 0 OrElse nJ < 0 Then Return ""
        Return {"朝食", "昼食", "夕食"}(nT) & {"前", "後", "間", "直前", "直後", "他"}(nJ)
    End Function
#End Region

End Module
