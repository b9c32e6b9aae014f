'----------------------------------------------------------------------------------------------
' Stand-in for the program's web API server: the routing table (verb + path → handler) and the
' handlers. GETs filter and compute from Store; POSTs add or replace; DELETE removes.
'----------------------------------------------------------------------------------------------
Imports Newtonsoft.Json.Linq
Imports PharmaLibGlobal
Imports WebApiServer.Program

Module Api

    Public ReadOnly Routes As New Dictionary(Of String, Func(Of Req, Object))(StringComparer.OrdinalIgnoreCase) From {
        {"GET AC0010/GetAPIVersion", Function(r) "1.0.0"},
        {"GET AC0010/CheckLogin", AddressOf CheckLogin},
        {"POST AC0010/PostException", AddressOf PostException},
        {"GET AC0100/GetRiyousyaIchiran", Function(r) ResidentRows(r, Function(x) r.Q("RCode") = "" OrElse x.RiyouCD = r.Q("RCode"))},
        {"GET ACY0100/GetKanjaIchiran", Function(r) ResidentRows(r, Function(x) (r.Q("RCode") = "" OrElse x.RiyouCD = r.Q("RCode")) AndAlso Uses(x, r.Q("ICode")))},
        {"GET AC9050/GetYakkyokuRiyousyaIchiran", Function(r) ResidentRows(r, Function(x) Uses(x, r.Q("ICode")))},
        {"GET AC9010/GetRiyousyaDaichoInfo", AddressOf GetRiyousyaDaichoInfo},
        {"GET AC9010/GetRiyousyaDaichoMaxCode", AddressOf GetRiyousyaDaichoMaxCode},
        {"POST AC9010/PostRiyousyaDaichoInfo", AddressOf PostRiyousyaDaichoInfo},
        {"GET AC9010/GetSyohouYakkyokuIchiran", Function(r) PharmacyRows(r, ResidentPharmacies.Where(Function(l) l.SistuCD = r.Q("SCode") AndAlso l.RiyouCD = r.Q("RCode")).Select(Function(l) l.IryouKCD))},
        {"GET AC9050/GetYakkyokuInfo", Function(r) PharmacyRows(r, FacilityPharmacies.Where(Function(l) l.SistuCD = r.Q("SCode")).Select(Function(l) l.IryouKCD))},
        {"GET AC9050/GetSelYakkyokuIchiran", AddressOf GetSelYakkyokuIchiran},
        {"POST AC9050/PostKanrenYakkyokuInf", AddressOf PostKanrenYakkyokuInf},
        {"GET AC9030/GetKyoshitsuInfo", Function(r) Numbered(Rooms.Where(Function(x) x.SistuCD = r.Q("SCode")).OrderBy(Function(x) x.RoomCD))},
        {"GET AC9040/GetVitalKomoku", Function(r) Numbered(VitalItems.Where(Function(x) r.Q("SCode") = Facility.SistuCD).OrderBy(Function(x) x.Etc).ThenBy(Function(x) x.Key))},
        {"POST AC9040/PostVitalTsujoKomoku", Function(r) PostVital(r, "1")},
        {"POST AC9040/PostVitalJiyuKomoku", Function(r) PostVital(r, "2")},
        {"GET AC1000/GetEnableSyohoCodeData", AddressOf GetEnableSyohoCodeData},
        {"GET AC1000/GetSyohosenInfo", AddressOf GetSyohosenInfo},
        {"GET AC1000/GetSyohouCodeMaxNo", AddressOf GetSyohouCodeMaxNo},
        {"GET AC1000/GetSyohoIryoukikanIchiranInfData", AddressOf GetSyohoIryoukikanIchiranInfData},
        {"POST AC1000/PostSyohosenInfo", AddressOf PostSyohosenInfo},
        {"DELETE AC1000/DeleteSyohosenInfo", AddressOf DeleteSyohosenInfo},
        {"GET AC1000/CheckTranFromSyohouCode", AddressOf CheckTranFromSyohouCode},
        {"GET AC1000/GetFukuyakuInfo", AddressOf GetFukuyakuInfo},
        {"POST AC1000/PostFukuyaku1InfData", AddressOf PostFukuyaku1InfData},
        {"GET AC1000/GetFukuyakuStatusForDetailInfo", AddressOf GetFukuyakuStatusForDetailInfo},
        {"GET AC1000/GetFukuyakuStatusForIchiran_v2", AddressOf GetFukuyakuStatusForIchiran_v2},
        {"GET AC1000/GetFukuyakuContact", AddressOf GetFukuyakuContact},
        {"POST AC1000/PostFukuyakuContact", Function(r) PostContact(r, False)},
        {"POST AC1000/PostFukuyakuContactDomesticOnly", Function(r) PostContact(r, True)},
        {"GET AC1000/GetFukuyakuComment", Function(r) Numbered(Comments.Where(Function(x) x.SistuCD = r.Q("SCode") AndAlso x.RiyouCD = r.Q("RCode") AndAlso x.Nengappi = r.Q("Tdate")))},
        {"POST AC1000/PostFukuyakuComment", AddressOf PostFukuyakuComment},
        {"GET AC1000/GetMonthlyFukuyakuContact", AddressOf GetMonthlyFukuyakuContact},
        {"GET AC1000/GetMonthlyFukuyakuCollaboContact", AddressOf GetMonthlyFukuyakuCollaboContact},
        {"GET AC1000/GetMonthlyYakujoTokki", AddressOf GetMonthlyYakujoTokki}
    }

    Private ReadOnly m_objOk As Object = True

#Region "ログイン・例外"
    ''' <summary>施設アカウント・担当者コード・パスワードが一致すれば担当者1行(パスワードは空)</summary>
    Private Function CheckLogin(r As Req) As Object
        Dim lst As New List(Of StuLoginUserInfData)
        Dim op = Store.CheckLogin(r.Q("AuId"), r.Q("OpeId"), r.Q("OpePass"))
        If op.HasValue Then
            Dim o = op.Value
            o.Password = "" : o.UserID = Facility.Account
            lst.Add(o)
        End If
        Return Numbered(lst)
    End Function

    Private Function PostException(r As Req) As Object
        For Each e In r.Items(Of ClsExceptionData)()
            Exceptions.Add(e)
            Console.WriteLine("PostException: {0} {1}", e.strFormName, e.strErrMessages)
        Next
        Return m_objOk
    End Function
#End Region

#Region "利用者"
    Private Function Uses(x As StuRiyousyaDaichoInfoData, strICode As String) As Boolean
        Return ResidentPharmacies.Any(Function(l) l.SistuCD = x.SistuCD AndAlso l.RiyouCD = x.RiyouCD AndAlso l.IryouKCD = strICode)
    End Function

    ''' <summary>施設の入居中の利用者 → StuRiyousyaIchiranData[](Bpict=True のときだけ写真付き)</summary>
    Private Function ResidentRows(r As Req, fnc As Func(Of StuRiyousyaDaichoInfoData, Boolean)) As Object
        Return Numbered(Residents.Where(Function(x) x.SistuCD = r.Q("SCode") AndAlso x.Taikyo <> "1" AndAlso fnc(x)).
            OrderBy(Function(x) x.RiyouCD).
            Select(Function(x) New StuRiyousyaIchiranData With {
                .Key = x.SistuCD & "_" & x.RiyouCD, .SistuCD = x.SistuCD, .SistuNm = Facility.SistuNm, .RiyouCD = x.RiyouCD,
                .RiyouNm = FullName(x), .RiyouKana = x.RiyouKana, .RoomCD = x.RoomCD, .RoomNm = RoomNm(x.SistuCD, x.RoomCD),
                .GenCD = x.GenCD, .BirthDate = x.BirthDate, .BloodType = x.BloodType,
                .pict = If(r.IsTrue("Bpict"), x.Pict, Nothing), .CreateOPCD = x.CreateOPCD, .LastUpdateOPCD = x.LastUpdateOPCD}))
    End Function

    Private Function FullName(x As StuRiyousyaDaichoInfoData) As String
        Return Nz(x.RiyouMyj) & " " & Nz(x.RiyouNme)
    End Function

    ''' <summary>利用者台帳(退去者を含む全員)</summary>
    Private Function GetRiyousyaDaichoInfo(r As Req) As Object
        Return Numbered(Residents.Where(Function(x) x.SistuCD = r.Q("SCode")).OrderBy(Function(x) x.RiyouCD).
            Select(Function(x)
                       x.Key = x.SistuCD & "_" & x.RiyouCD
                       x.RiyouNm = FullName(x)
                       x.RoomNm = RoomNm(x.SistuCD, x.RoomCD)
                       If Not r.IsTrue("BPict") Then x.Pict = Nothing
                       Return x
                   End Function))
    End Function

    Private Function NextResidentCode(strSCode As String) As String
        Dim nMax = Residents.Where(Function(x) x.SistuCD = strSCode).Select(Function(x) Val(x.RiyouCD)).DefaultIfEmpty(0).Max()
        Return CInt(nMax + 1).ToString("0000")
    End Function

    ''' <summary>Value1 = 現在の最大コード、Value2 = 新しい利用者コード</summary>
    Private Function GetRiyousyaDaichoMaxCode(r As Req) As Object
        Dim strNext = NextResidentCode(r.Q("SCode"))
        Return {New StuGetValuesData With {.No = 1, .Value1 = CInt(strNext - 1).ToString("0000"), .Value2 = strNext}}
    End Function

    Private Function PostRiyousyaDaichoInfo(r As Req) As Object
        For Each c In r.Items(Of ClsRiyousyaDaichoInfoData)()
            Dim strCD = Nz(c.strRiyouCD)
            If strCD = "" Then strCD = NextResidentCode(c.strSistuCD)
            Dim old = Resident(c.strSistuCD, strCD)
            Upsert(Residents, Function(x) x.SistuCD = c.strSistuCD AndAlso x.RiyouCD = strCD, New StuRiyousyaDaichoInfoData With {
                .RekiCD = If(c.strRekiCD, "1"), .SistuCD = c.strSistuCD, .RiyouCD = strCD, .RiyouMyj = c.strRiyouMyj, .RiyouNme = c.strRiyouNme,
                .RiyouKana = c.strRiyouKana, .RoomCD = c.strRoomCD, .Taikyo = If(c.strTaikyo, "0"), .GenCD = c.strGenCD,
                .BirthDate = c.strBirthDate, .BloodType = c.strBloodType, .Pict = c.strPict, .StDate = c.strStDate, .EdDate = c.strEdDate,
                .Biko = c.strBiko, .CreateOPCD = If(old.RiyouCD Is Nothing, c.strRegisterOPCD, old.CreateOPCD), .LastUpdateOPCD = c.strRegisterOPCD})
            ' 処方薬局は "A|B" で送られる
            ResidentPharmacies.RemoveAll(Function(l) l.SistuCD = c.strSistuCD AndAlso l.RiyouCD = strCD)
            For Each strP In Nz(c.strArrIryouKCD).Split({"|"c, ","c}, StringSplitOptions.RemoveEmptyEntries)
                ResidentPharmacies.Add(New Link With {.SistuCD = c.strSistuCD, .RiyouCD = strCD, .IryouKCD = strP})
            Next
        Next
        Return m_objOk
    End Function
#End Region

#Region "薬局"
    Private Function PharmacyRows(r As Req, ienCodes As IEnumerable(Of String)) As Object
        Return Numbered(ienCodes.Distinct().Select(Function(c) Pharmacy(c)).Where(Function(p) p.IryouKCD IsNot Nothing).
            Select(Function(p) ToYakkyoku(p, r.Q("SCode"))))
    End Function

    ''' <summary>施設との関連(SistuCD, Biko, Flg)を付けた薬局</summary>
    Private Function ToYakkyoku(p As StuYakkyokuInfData, strSCode As String) As StuYakkyokuInfData
        Dim lnk = FacilityPharmacies.FirstOrDefault(Function(l) l.SistuCD = strSCode AndAlso l.IryouKCD = p.IryouKCD)
        p.SistuCD = strSCode
        p.Biko = lnk.Biko
        p.Flg = lnk.IryouKCD IsNot Nothing
        Return p
    End Function

    ''' <summary>薬局検索: TCode = 都道府県コード(医療機関コードの先頭2桁)、YName = 名称・略称・カナの一部</summary>
    Private Function GetSelYakkyokuIchiran(r As Req) As Object
        Dim strT = r.Q("TCode").Trim()
        Dim strN = r.Q("YName").Trim()
        Return Numbered(Pharmacies.Where(Function(p) p.IryouKCD.Length >= 3 AndAlso p.IryouKCD(2) = "4"c AndAlso
                                             (strT = "" OrElse Val(strT) = 0 OrElse p.IryouKCD.StartsWith(strT.PadLeft(2, "0"c))) AndAlso
                                             (strN = "" OrElse Nz(p.IryouKNm).Contains(strN) OrElse Nz(p.IryouKRyk).Contains(strN) OrElse Nz(p.IryouKKana).Contains(strN))).
                                   OrderBy(Function(p) p.IryouKKana).Select(Function(p) ToYakkyoku(p, r.Q("SCode"))))
    End Function

    ''' <summary>施設と薬局を関連付け、その薬局を使う利用者を ArrRiyouCD("A|B")に置き換える</summary>
    Private Function PostKanrenYakkyokuInf(r As Req) As Object
        For Each c In r.Items(Of ClsInISKanrenMstData)()
            If Pharmacy(c.strIryouKCD).IryouKCD Is Nothing Then Throw New ArgumentException("unknown pharmacy " & c.strIryouKCD)
            Upsert(FacilityPharmacies, Function(l) l.SistuCD = c.strSistuCD AndAlso l.IryouKCD = c.strIryouKCD,
                   New StuYakkyokuInfData With {.SistuCD = c.strSistuCD, .IryouKCD = c.strIryouKCD, .Biko = c.strBiko})
            ResidentPharmacies.RemoveAll(Function(l) l.SistuCD = c.strSistuCD AndAlso l.IryouKCD = c.strIryouKCD)
            For Each strR In Nz(c.strArrRiyouCD).Split({"|"c}, StringSplitOptions.RemoveEmptyEntries)
                ResidentPharmacies.Add(New Link With {.SistuCD = c.strSistuCD, .RiyouCD = strR, .IryouKCD = c.strIryouKCD})
            Next
        Next
        Return m_objOk
    End Function
#End Region

#Region "バイタル項目"
    ''' <summary>Key = 項目コード、Etc = "1" 通常項目 / "2" 自由項目</summary>
    Private Function PostVital(r As Req, strKind As String) As Object
        Dim ci = Globalization.CultureInfo.InvariantCulture
        For Each c In r.Items(Of ClsVitaiJiyuKmkData)()
            Dim strCD = Nz(c.strKomokuCD)
            If strCD = "" Then
                strCD = If(strKind = "1", "T", "J") & (VitalItems.Where(Function(v) v.Etc = strKind).Count() + 1).ToString("00")
            End If
            Dim old = VitalItems.FirstOrDefault(Function(v) v.Key = strCD)
            Upsert(VitalItems, Function(v) v.Key = strCD, New StuVitaiJiyuKmk With {
                .Key = strCD, .Name = c.strName, .Unit = c.strUnit, .Syosuten = CInt(Val(c.strSyosuten)),
                .MinVal = CSng(Val(c.strMinVal)), .MaxVal = CSng(Val(c.strMaxVal)),
                .NormalMinVal = CSng(Val(c.strNormalMinVal)), .NormalMaxVal = CSng(Val(c.strNormalMaxVal)),
                .RequiredFlg = c.bRequired, .Etc = strKind, .Biko = c.strBiko,
                .CreateOPCD = If(old.Key Is Nothing, c.strRegisterOPCD, old.CreateOPCD), .LastUpdateOPCD = c.strRegisterOPCD})
        Next
        Return m_objOk
    End Function
#End Region

#Region "処方箋"
    Private Function SheetsOf(r As Req) As IEnumerable(Of StuSyohosenInfData)
        Return Sheets.Where(Function(s) s.SistuCD = r.Q("SCode") AndAlso s.RiyouCD = r.Q("RCode"))
    End Function

    Private Function RecordsOf(s As StuSyohosenInfData) As IEnumerable(Of StuFukuyakuInfoData)
        Return Records.Where(Function(x) x.SistuCD = s.SistuCD AndAlso x.RiyouCD = s.RiyouCD AndAlso x.SyohouCD = s.SyohouCD)
    End Function

    Private Function MonthOf(strDate As String) As String
        Return Left(strDate, 6)
    End Function

    ''' <summary>服薬期間が日付を含む / 期間が月に掛かる</summary>
    Private Function ValidOn(s As StuSyohosenInfData, strDate As String, bMonth As Boolean) As Boolean
        If bMonth Then Return MonthOf(s.SSdate) <= MonthOf(strDate) AndAlso MonthOf(s.SEdate) >= MonthOf(strDate)
        Return s.SSdate <= strDate AndAlso s.SEdate >= strDate
    End Function

    ''' <summary>Value1 = 処方コード、Value2 = 薬局名、Value3 = 薬局コード、Value4 = 処方日、Value5 = "区分|区分"</summary>
    Private Function GetEnableSyohoCodeData(r As Req) As Object
        Return Numbered(SheetsOf(r).Where(Function(s) ValidOn(s, r.Q("TDate"), r.IsTrue("bMonth"))).OrderBy(Function(s) s.SyohouCD).
            Select(Function(s) New StuGetValuesData With {.Value1 = s.SyohouCD, .Value2 = Nz(Pharmacy(s.IryouKCD).IryouKNm),
                        .Value3 = Nz(s.IryouKCD), .Value4 = s.SyohouDate, .Value5 = If(s.TeikiyakuFlg, "1|1", "9|9")}))
    End Function

    ''' <summary>
    ''' ShCode あり: その処方箋。無し: 交付日が対象日以前で、服薬終了日が対象月以降の処方箋
    ''' (bMonth=True なら服薬期間が対象月に掛かるもの)。内服の時点(ArrNaifukuInf)は服薬レコードから作る。
    ''' </summary>
    Private Function GetSyohosenInfo(r As Req) As Object
        Dim strT = r.Q("Tdate")
        Dim strSh = r.Q("ShCode")
        Dim ien = SheetsOf(r)
        If strSh <> "" AndAlso strSh <> "99999999999" Then
            ien = ien.Where(Function(s) s.SyohouCD = strSh)
        ElseIf r.IsTrue("bMonth") Then
            ien = ien.Where(Function(s) ValidOn(s, strT, True))
        Else
            ien = ien.Where(Function(s) s.SHdate <= strT AndAlso MonthOf(s.SEdate) >= MonthOf(strT))
        End If
        Return Numbered(ien.OrderBy(Function(s) s.SyohouCD).Select(Function(s) SheetOut(s)))
    End Function

    Private Function SheetOut(s As StuSyohosenInfData) As StuSyohosenInfData
        Dim rd = Resident(s.SistuCD, s.RiyouCD)
        Dim ph = Pharmacy(s.IryouKCD)
        s.Key = s.SistuCD & "_" & s.RiyouCD & "_" & s.SyohouCD
        s.RiyouNm = FullName(rd) : s.RiyouKana = rd.RiyouKana : s.RoomNm = RoomNm(rd.SistuCD, rd.RoomCD)
        s.IryouKNm = ph.IryouKNm : s.IryouKTel = ph.IryouKTel
        Dim n = 0
        s.ArrNaifukuInf = RecordsOf(s).OrderBy(Function(x) x.Nengappi).GroupBy(Function(x) x.JitenCD).OrderBy(Function(g) g.Key).
            Select(Function(g)
                       n += 1
                       Return New StuSyohosenNaifukuYakuInfData With {.nSecNo = n, .nRowNo = n, .strJitenCD = g.Key,
                           .dRyo = CSng(Val(g.First().Josu)), .strKuSbtCD = "01", .Key = s.SyohouCD & "_" & g.Key}
                   End Function).ToArray()
        Return s
    End Function

    ''' <summary>対象日で始まるその利用者の最大処方コード(無ければ空配列)</summary>
    Private Function GetSyohouCodeMaxNo(r As Req) As Object
        Dim strMax = SheetsOf(r).Select(Function(s) s.SyohouCD).Where(Function(c) c.StartsWith(r.Q("Tdate"))).DefaultIfEmpty(Nothing).Max()
        If strMax Is Nothing Then Return New Object() {}
        Return {New StuGetValuesData With {.No = 1, .Value1 = strMax}}
    End Function

    ''' <summary>利用者の処方薬局、続いて施設の関連薬局</summary>
    Private Function GetSyohoIryoukikanIchiranInfData(r As Req) As Object
        Dim ienCodes = ResidentPharmacies.Where(Function(l) l.SistuCD = r.Q("SCode") AndAlso l.RiyouCD = r.Q("RCode")).Select(Function(l) l.IryouKCD).
            Concat(FacilityPharmacies.Where(Function(l) l.SistuCD = r.Q("SCode")).Select(Function(l) l.IryouKCD)).Distinct()
        Return Numbered(ienCodes.Select(Function(c) Pharmacy(c)).Where(Function(p) p.IryouKCD IsNot Nothing).
            Select(Function(p) New StuIryoukikanInfData With {.Key = p.IryouKCD, .IryouKCD = p.IryouKCD, .IryouKNm = p.IryouKNm,
                       .IryouKKana = p.IryouKKana, .Syozai = p.IryouKAdd, .TelNo = p.IryouKTel}))
    End Function

    Private Function PostSyohosenInfo(r As Req) As Object
        For Each c In r.Items(Of ClsSyohosenInfData)()
            Dim old = Sheets.FirstOrDefault(Function(s) s.SistuCD = c.strSistuCD AndAlso s.RiyouCD = c.strRiyouCD AndAlso s.SyohouCD = c.strSyohouCD)
            Dim sh As New StuSyohosenInfData With {
                .SistuCD = c.strSistuCD, .RiyouCD = c.strRiyouCD, .SyohouCD = c.strSyohouCD, .SyohouDate = c.strSyohouDate,
                .SHdate = c.strSHdate, .SSdate = c.strSSdate, .SEdate = c.strSEdate, .SYEdate = c.strSYEdate,
                .GSdate = c.strGSdate, .GEdate = c.strGEdate, .TSdate = c.strTSdate, .TEdate = c.strTEdate,
                .TeikiyakuFlg = c.bTeikiyakuFlg, .TokkiJiko = c.strTokkiJiko, .TokkiJikoY = old.TokkiJikoY, .Yakuzaishi = c.strYakuzaishi,
                .Nisuu = c.strNisuu, .Kaisu = c.strKaisu, .FukuHindo = c.strFukuHindo, .IryouKCD = c.strIryouKCD,
                .CreateOPCD = If(old.SyohouCD Is Nothing, c.strRegisterOPCD, old.CreateOPCD), .LastUpdateOPCD = c.strRegisterOPCD}
            Upsert(Sheets, Function(s) s.SistuCD = sh.SistuCD AndAlso s.RiyouCD = sh.RiyouCD AndAlso s.SyohouCD = sh.SyohouCD, sh)
            ' 服薬期間から外れた日の服薬レコードは消す
            Records.RemoveAll(Function(x) x.SistuCD = sh.SistuCD AndAlso x.RiyouCD = sh.RiyouCD AndAlso x.SyohouCD = sh.SyohouCD AndAlso
                                  (x.Nengappi < sh.SSdate OrElse x.Nengappi > sh.SEdate))
        Next
        Return m_objOk
    End Function

    ''' <summary>処方箋とその服薬レコード・連絡事項を消す</summary>
    Private Function DeleteSyohosenInfo(r As Req) As Object
        Dim strS = r.Q("SCode"), strR = r.Q("RCode"), strSh = r.Q("ShCode")
        Dim n = Sheets.RemoveAll(Function(s) s.SistuCD = strS AndAlso s.RiyouCD = strR AndAlso s.SyohouCD = strSh)
        Records.RemoveAll(Function(x) x.SistuCD = strS AndAlso x.RiyouCD = strR AndAlso x.SyohouCD = strSh)
        Contacts.RemoveAll(Function(x) x.SistuCD = strS AndAlso x.RiyouCD = strR AndAlso x.SyohouCD = strSh)
        Return n
    End Function

    ''' <summary>SDate～EDate(省略時は全期間)に服用済・中止の記録がある処方箋なら true</summary>
    Private Function CheckTranFromSyohouCode(r As Req) As Object
        Dim strSD = r.Q("SDate"), strED = r.Q("EDate")
        Return Records.Any(Function(x) x.SistuCD = r.Q("SCode") AndAlso x.RiyouCD = r.Q("RCode") AndAlso x.SyohouCD = r.Q("ShCode") AndAlso
                               (strSD = "" OrElse x.Nengappi >= strSD) AndAlso (strED = "" OrElse x.Nengappi <= strED) AndAlso
                               (x.Sflg = "1" OrElse x.Cflg = "1"))
    End Function
#End Region

#Region "服薬"
    ''' <summary>処方箋の全日分の服薬レコード(日付・時点順)</summary>
    Private Function GetFukuyakuInfo(r As Req) As Object
        Return Numbered(Records.Where(Function(x) x.SistuCD = r.Q("SCode") AndAlso x.RiyouCD = r.Q("RCode") AndAlso x.SyohouCD = r.Q("ShCode")).
            OrderBy(Function(x) x.Nengappi).ThenBy(Function(x) x.JitenCD).Select(Function(x) RecordOut(x)))
    End Function

    Private Function RecordOut(x As StuFukuyakuInfoData) As StuFukuyakuInfoData
        Dim rd = Resident(x.SistuCD, x.RiyouCD)
        x.Key = x.SistuCD & "_" & x.RiyouCD & "_" & x.SyohouCD & "_" & x.Nengappi & "_" & x.JitenCD
        x.RiyouNm = FullName(rd) : x.RiyouKana = rd.RiyouKana : x.RoomNm = RoomNm(rd.SistuCD, rd.RoomCD)
        x.KbnNm = If(x.Kbn = "1", "定期薬", "その他") : x.JitenNm = JitenNm(x.JitenCD)
        Return x
    End Function

    ''' <summary>bBefDelete=True ならその処方箋の服薬レコードを先に消す。服薬期間外の日は登録しない。</summary>
    Private Function PostFukuyaku1InfData(r As Req) As Object
        Dim lst = r.Items(Of ClsInFukuyakuInfoData)()
        If r.IsTrue("bBefDelete") Then
            For Each c In lst
                Records.RemoveAll(Function(x) x.SistuCD = c.strSistuCD AndAlso x.RiyouCD = c.strRiyouCD AndAlso x.SyohouCD = c.strSyohouCD)
            Next
        End If
        For Each c In lst
            Dim sh = Sheets.FirstOrDefault(Function(s) s.SistuCD = c.strSistuCD AndAlso s.RiyouCD = c.strRiyouCD AndAlso s.SyohouCD = c.strSyohouCD)
            If sh.SyohouCD IsNot Nothing AndAlso (c.strNengappi < sh.SSdate OrElse c.strNengappi > sh.SEdate) Then Continue For
            Dim fnc As Predicate(Of StuFukuyakuInfoData) = Function(x) x.SistuCD = c.strSistuCD AndAlso x.RiyouCD = c.strRiyouCD AndAlso
                x.SyohouCD = c.strSyohouCD AndAlso x.Nengappi = c.strNengappi AndAlso x.JitenCD = c.strJitenCD
            Dim n = Records.FindIndex(fnc)
            Dim rec = If(n >= 0, Records(n), New StuFukuyakuInfoData With {.SistuCD = c.strSistuCD, .RiyouCD = c.strRiyouCD,
                .SyohouCD = c.strSyohouCD, .Nengappi = c.strNengappi, .JitenCD = c.strJitenCD, .KSbtCD = "1", .CreateOPCD = c.strRegisterOPCD})
            rec.Sflg = If(c.strSflg, "0") : rec.Cflg = If(c.strCflg, "0") : rec.Kbn = If(c.strYKubun, rec.Kbn)
            rec.Josu = If(c.strJosu, rec.Josu) : rec.sikiCD = If(c.strShikiCD, rec.sikiCD) : rec.KsyubtCD = If(c.strKSbtCD, rec.KsyubtCD)
            rec.JitenMemo = If(c.strJitenMemo, rec.JitenMemo) : rec.IryouKCD = If(c.strIryouKCD, If(rec.IryouKCD, sh.IryouKCD))
            rec.LastUpdateOPCD = c.strRegisterOPCD
            Upsert(Records, fnc, rec)
        Next
        Return m_objOk
    End Function

    ''' <summary>時点の状態: "" 予定なし / "0" 未服用(○) / "1" 服用済(●) / "2" 一部服用済(▲) / "9" 中止(×)</summary>
    Private Function JitenStatus(recs As IEnumerable(Of StuFukuyakuInfoData)) As String
        If Not recs.Any() Then Return ""
        Dim act = recs.Where(Function(x) x.Cflg <> "1").ToList()
        If act.Count = 0 Then Return "9"
        Dim nDone = act.Where(Function(x) x.Sflg = "1").Count()
        Return If(nDone = 0, "0", If(nDone = act.Count, "1", "2"))
    End Function

    ''' <summary>時点コード → StuFukuyakuStatusIchiran_v2 の FJiten* 名</summary>
    Private Function JitenProp(strCD As String) As String
        If strCD = "01" Then Return "FJitenKisyou"
        If strCD = "41" Then Return "FJitenNeru"
        Dim nT = "123".IndexOf(Left(strCD, 1))
        If strCD.Length = 2 AndAlso nT >= 0 AndAlso "123459".Contains(strCD(1)) Then Return "FJiten" & {"Asa", "Hiru", "Yuu"}(nT) & strCD(1)
        Return "FJitenSonota"
    End Function

    Private Function SyohoInfo(s As StuSyohosenInfData, strDate As String) As StuFukuyakuIchiranSyohoInfo
        Dim recs = RecordsOf(s).Where(Function(x) x.Nengappi = strDate AndAlso x.Cflg <> "1").ToList()
        Return New StuFukuyakuIchiranSyohoInfo With {
            .RiyouCD = s.RiyouCD, .SyohouCD = s.SyohouCD, .SyohouHakkouDate = s.SHdate, .SyohouDate = s.SyohouDate,
            .ZanNissu = Math.Max(0, CInt((ToDate(s.SEdate) - ToDate(strDate)).TotalDays) + 1), .TeikiyakuFlg = s.TeikiyakuFlg,
            .SyohoTFukuCnt = recs.Count, .SyohoEFukuCnt = recs.Where(Function(x) x.Sflg = "1").Count(),
            .SSdate = s.SSdate, .SEdate = s.SEdate, .SYEdate = s.SYEdate, .GSdate = s.GSdate, .GEdate = s.GEdate, .TSdate = s.TSdate, .TEdate = s.TEdate}
    End Function

    ''' <summary>対象月の日毎: 有効な処方箋と服用件数(ArrDateInfo)、服薬レコード(ArrDetaiFukuyakuDates)</summary>
    Private Function GetFukuyakuStatusForDetailInfo(r As Req) As Object
        Dim strS = r.Q("SCode"), strR = r.Q("RCode")
        Dim dteFirst = ToDate(MonthOf(r.Q("Tdate")) & "01")
        Dim lstDate As New List(Of StuSyohoCalIinfo)
        Dim lstDetail As New List(Of StuDatailFukuyakuDates)
        Dim dte = dteFirst
        Do While dte.Month = dteFirst.Month
            Dim strD = dte.ToString("yyyyMMdd")
            Dim arr = SheetsOf(r).Where(Function(s) ValidOn(s, strD, False)).OrderBy(Function(s) s.SyohouCD).Select(Function(s) SyohoInfo(s, strD)).ToArray()
            lstDate.Add(New StuSyohoCalIinfo With {.TDate = strD, .SistuCD = strS, .RiyouCD = strR, .ArrSyohoData = arr, .ArrSyohoGaiyoData = {},
                .AllSyohoData = New StuFukuyakuIchiranSyohoInfo With {.RiyouCD = strR, .SyohouCD = "99999999999",
                    .ZanNissu = arr.Select(Function(a) a.ZanNissu).DefaultIfEmpty(0).Max(), .SyohoTFukuCnt = arr.Sum(Function(a) a.SyohoTFukuCnt),
                    .SyohoEFukuCnt = arr.Sum(Function(a) a.SyohoEFukuCnt), .TeikiyakuFlg = arr.Any(Function(a) a.TeikiyakuFlg)}})
            Dim n = 0
            Dim det = Records.Where(Function(x) x.SistuCD = strS AndAlso x.RiyouCD = strR AndAlso x.Nengappi = strD).
                OrderBy(Function(x) x.SyohouCD).ThenBy(Function(x) x.JitenCD).
                Select(Function(x)
                           n += 1
                           Return New StuDetaiFukuyakuInfo With {.No = n, .RiyouCD = x.RiyouCD, .TDate = strD, .SyohouCD = x.SyohouCD,
                               .KbnCD = x.Kbn, .KuSbtCD = x.KsyubtCD, .JitenCD = x.JitenCD, .JitenNm = JitenNm(x.JitenCD),
                               .JitenMemo = x.JitenMemo, .SikiCD = x.sikiCD, .Josu = CDec(Val(x.Josu)), .Sflg = x.Sflg, .Cflg = x.Cflg}
                       End Function).ToArray()
            If det.Length > 0 Then lstDetail.Add(New StuDatailFukuyakuDates With {.TDate = strD, .SistuCD = strS, .RiyouCD = strR, .ArrDetaiFukuyakuInfo = det})
            dte = dte.AddDays(1)
        Loop
        Return {New StuFukuyakuStatusDetailInfo With {.ArrDateInfo = lstDate.ToArray(), .ArrDetaiFukuyakuDates = lstDetail.ToArray()}}
    End Function

    ''' <summary>入居中の利用者毎の、対象日の時点毎の状態・処方箋数・メモ・連絡事項</summary>
    Private Function GetFukuyakuStatusForIchiran_v2(r As Req) As Object
        Dim strS = r.Q("SCode"), strD = r.Q("Tdate")
        Dim arrOut As New JArray
        For Each rd In Residents.Where(Function(x) x.SistuCD = strS AndAlso x.Taikyo <> "1").OrderBy(Function(x) x.RiyouCD)
            Dim strR = rd.RiyouCD
            Dim arrSyoho = Sheets.Where(Function(s) s.SistuCD = strS AndAlso s.RiyouCD = strR AndAlso ValidOn(s, strD, False)).
                OrderBy(Function(s) s.SyohouCD).Select(Function(s) SyohoInfo(s, strD)).ToArray()
            Dim lstCt = Contacts.Where(Function(x) x.SistuCD = strS AndAlso x.RiyouCD = strR AndAlso x.Nengappi = strD).ToList()
            Dim fncCt = Function(strK As String) lstCt.Where(Function(x) x.KSbtCD = strK AndAlso Nz(x.SyohouCD) <> "" AndAlso Nz(x.GReJikou) <> "").
                OrderBy(Function(x) x.SyohouCD).Select(Function(x) New StuFukuyakuIchiranContacts With {.SyohouCD = x.SyohouCD, .Contacts = x.GReJikou}).ToArray()
            Dim stu As New StuFukuyakuStatusIchiran_v2 With {
                .Key = strR & "_" & strD, .RekiCD = Nz(rd.RekiCD), .SistuCD = strS, .RiyouCD = strR, .RiyouNm = FullName(rd), .RiyouKana = rd.RiyouKana,
                .RoomNm = RoomNm(strS, rd.RoomCD), .YakujoCnt = arrSyoho.Length,
                .YakkyokuNum = ResidentPharmacies.Where(Function(l) l.SistuCD = strS AndAlso l.RiyouCD = strR).Count().ToString(),
                .NReJikou = Nz(lstCt.Where(Function(x) Nz(x.SyohouCD) = "" AndAlso Nz(x.NReJikou) <> "").Select(Function(x) x.NReJikou).FirstOrDefault()),
                .CreateOPCD = rd.CreateOPCD, .LastUpdateOPCD = rd.LastUpdateOPCD}
            stu.ArrSyohoDay = arrSyoho
            stu.Comment = Nz(Comments.Where(Function(x) x.SistuCD = strS AndAlso x.RiyouCD = strR AndAlso x.Nengappi = strD).Select(Function(x) x.Comment).FirstOrDefault())
            stu.ArrGReJikouS = fncCt("1")
            stu.ArrGReJikouY = fncCt("3")
            Dim jo = JObject.FromObject(stu)
            For Each strP In {"FJitenKisyou", "FJitenNeru", "FJitenSonota"}.Concat(
                    From t In {"Asa", "Hiru", "Yuu"}, j In {"1", "2", "3", "4", "5", "9"} Select "FJiten" & t & j)
                jo(strP) = ""
            Next
            For Each grp In Records.Where(Function(x) x.SistuCD = strS AndAlso x.RiyouCD = strR AndAlso x.Nengappi = strD).GroupBy(Function(x) JitenProp(x.JitenCD))
                jo(grp.Key) = JitenStatus(grp)
            Next
            jo("No") = arrOut.Count + 1
            arrOut.Add(jo)
        Next
        Return arrOut
    End Function
#End Region

#Region "連絡事項・メモ"
    ''' <summary>
    ''' 対象日のその処方箋の連絡事項(KSbtCD "1" 施設→薬局 GReJikou、"3" 薬局→施設 GReJikou)と、
    ''' 処方コード空の施設内連絡(NReJikou)。ShCode=99999999999 なら後者のみ。
    ''' </summary>
    Private Function GetFukuyakuContact(r As Req) As Object
        Dim strSh = r.Q("ShCode")
        Return Numbered(Contacts.Where(Function(x) x.SistuCD = r.Q("SCode") AndAlso x.RiyouCD = r.Q("RCode") AndAlso x.Nengappi = r.Q("Tdate") AndAlso
                                           (Nz(x.SyohouCD) = "" OrElse x.SyohouCD = strSh)).
            OrderBy(Function(x) Nz(x.SyohouCD)).ThenBy(Function(x) x.KSbtCD).
            Select(Function(x)
                       Dim rd = Resident(x.SistuCD, x.RiyouCD)
                       x.Key = x.SistuCD & "_" & x.RiyouCD & "_" & Nz(x.SyohouCD) & "_" & x.Nengappi & "_" & x.KSbtCD
                       x.SyohouCD = Nz(x.SyohouCD)
                       x.RiyouNm = FullName(rd) : x.RiyouKana = rd.RiyouKana : x.RoomNm = RoomNm(rd.SistuCD, rd.RoomCD)
                       Return x
                   End Function))
    End Function

    ''' <summary>DomesticOnly: 施設内連絡(NReJikou)だけを更新する</summary>
    Private Function PostContact(r As Req, bDomesticOnly As Boolean) As Object
        For Each c In r.Items(Of ClsInFukuyakuContactData)()
            Dim strSh = Nz(c.strSyohouCD)
            Dim fnc As Predicate(Of StuFukuyakuContactData) = Function(x) x.SistuCD = c.strSistuCD AndAlso x.RiyouCD = c.strRiyouCD AndAlso
                Nz(x.SyohouCD) = strSh AndAlso x.Nengappi = c.strNengappi AndAlso x.KSbtCD = c.strKSbtCD
            Dim n = Contacts.FindIndex(fnc)
            Dim ct = If(n >= 0, Contacts(n), New StuFukuyakuContactData With {.SistuCD = c.strSistuCD, .RiyouCD = c.strRiyouCD, .SyohouCD = strSh,
                .Nengappi = c.strNengappi, .KSbtCD = c.strKSbtCD, .CreateOPCD = c.strRegisterOPCD})
            If Not bDomesticOnly Then ct.GReJikou = c.strGReJikou : ct.InpKCD = c.strInpKCD
            ct.NReJikou = c.strNReJikou
            ct.LastUpdateOPCD = c.strRegisterOPCD
            Upsert(Contacts, fnc, ct)
        Next
        Return m_objOk
    End Function

    Private Function PostFukuyakuComment(r As Req) As Object
        For Each c In r.Items(Of ClsInFukuyakuCommentData)()
            Dim fnc As Predicate(Of StuFukuyakuCommentData) = Function(x) x.SistuCD = c.strSistuCD AndAlso x.RiyouCD = c.strRiyouCD AndAlso x.Nengappi = c.strNengappi
            Dim old = Comments.Find(fnc)
            Upsert(Comments, fnc, New StuFukuyakuCommentData With {.Key = c.strRiyouCD & "_" & c.strNengappi, .SistuCD = c.strSistuCD,
                   .RiyouCD = c.strRiyouCD, .Nengappi = c.strNengappi, .Comment = c.strComment,
                   .CreateOPCD = If(old.RiyouCD Is Nothing, c.strRegisterOPCD, old.CreateOPCD), .LastUpdateOPCD = c.strRegisterOPCD})
        Next
        Return m_objOk
    End Function

    Private Function MonthContacts(r As Req) As IEnumerable(Of StuFukuyakuContactData)
        Return Contacts.Where(Function(x) x.SistuCD = r.Q("SCode") AndAlso x.RiyouCD = r.Q("RCode") AndAlso MonthOf(x.Nengappi) = MonthOf(r.Q("Tdate")))
    End Function

    ''' <summary>対象月の施設内連絡</summary>
    Private Function GetMonthlyFukuyakuContact(r As Req) As Object
        Return Numbered(MonthContacts(r).Where(Function(x) Nz(x.SyohouCD) = "" AndAlso Nz(x.NReJikou) <> "").OrderBy(Function(x) x.Nengappi).
            Select(Function(x) New StuContactIchiranItem With {.Key = x.RiyouCD & "_" & x.Nengappi, .Nengappi = x.Nengappi, .ContactText = x.NReJikou,
                       .LastUpdateOPCD = x.LastUpdateOPCD, .LastUpdateOPName = OpName(x.LastUpdateOPCD)}))
    End Function

    ''' <summary>対象月の施設⇔薬局の連絡(日付・処方箋毎に施設側 "1" と薬局側 "3" を1行に)</summary>
    Private Function GetMonthlyFukuyakuCollaboContact(r As Req) As Object
        Dim lst As New List(Of StuCollaboContactIchiranItem)
        For Each grp In MonthContacts(r).Where(Function(x) Nz(x.SyohouCD) <> "" AndAlso Nz(x.GReJikou) <> "").
                GroupBy(Function(x) x.Nengappi & "|" & x.SyohouCD).OrderBy(Function(g) g.Key)
            Dim s = grp.FirstOrDefault(Function(x) x.KSbtCD = "1")
            Dim y = grp.FirstOrDefault(Function(x) x.KSbtCD = "3")
            Dim sh = Sheets.FirstOrDefault(Function(t) t.SistuCD = r.Q("SCode") AndAlso t.RiyouCD = r.Q("RCode") AndAlso t.SyohouCD = grp.First().SyohouCD)
            lst.Add(New StuCollaboContactIchiranItem With {.Nengappi = grp.First().Nengappi, .SyohouCD = grp.First().SyohouCD,
                .ShisetsuName = Facility.SistuNm, .ContactTextS = Nz(s.GReJikou), .LastUpdateOPCD_S = Nz(s.LastUpdateOPCD), .LastUpdateOPNameS = OpName(s.LastUpdateOPCD),
                .YakkyokuName = Nz(Pharmacy(If(y.InpKCD, sh.IryouKCD)).IryouKNm), .ContactTextY = Nz(y.GReJikou),
                .LastUpdateOPCD_Y = Nz(y.LastUpdateOPCD), .LastUpdateOPNameY = OpName(y.LastUpdateOPCD)})
        Next
        Return Numbered(lst)
    End Function

    ''' <summary>処方日が対象月の処方箋の特記事項(施設側 TokkiJiko、薬局側 TokkiJikoY)</summary>
    Private Function GetMonthlyYakujoTokki(r As Req) As Object
        Return Numbered(SheetsOf(r).Where(Function(s) MonthOf(s.SyohouDate) = MonthOf(r.Q("Tdate")) AndAlso (Nz(s.TokkiJiko) <> "" OrElse Nz(s.TokkiJikoY) <> "")).
            OrderBy(Function(s) s.SyohouDate).ThenBy(Function(s) s.SyohouCD).
            Select(Function(s) New StuYakujoTokkiIchiranItem With {.Nengappi = s.SyohouDate, .SyohouCD = s.SyohouCD, .ShisetsuName = Facility.SistuNm,
                       .YakujoTokkiS = Nz(s.TokkiJiko), .LastUpdateOPCD_S = Nz(s.LastUpdateOPCD), .LastUpdateOPNameS = OpName(s.LastUpdateOPCD),
                       .YakkyokuName = Nz(Pharmacy(s.IryouKCD).IryouKNm), .YakujoTokkiY = Nz(s.TokkiJikoY), .LastUpdateOPCD_Y = "", .LastUpdateOPNameY = ""}))
    End Function
#End Region

End Module
