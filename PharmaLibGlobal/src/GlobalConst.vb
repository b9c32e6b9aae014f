''' <summary>
''' Declares plain data structures that carry medication records between parts of the program. Apart
''' from two derived counts, they only store values. Because each one is a Structure, assigning it
''' or passing it ByVal copies every field. Array-typed fields such as ArrSyohoData still point to
''' the same array after such a copy. StuSyohoCalIinfo holds StuFukuyakuIchiranSyohoInfo values, and
''' StuDatailFukuyakuDates holds StuDetaiFukuyakuInfo rows under one TDate, SistuCD and RiyouCD.
''' Setters store whatever they receive, so codes and dates arrive unchecked and as strings, and an
''' unset String reads back as Nothing rather than an empty string.
''' </summary>
Public Structure StuFukuyakuInfoData
    ''' <summary>
    ''' An Integer that starts at 0 in a new structure, so a stored 0 cannot be told apart from a
    ''' number that was never assigned.
    ''' </summary>
    Private _No As Integer
    ''' <summary>
    ''' Kept separately from RiyouCD, SyohouCD and the other codes. Nothing here builds it from them
    ''' or keeps it in step when they change.
    ''' </summary>
    Private _Key As String
    Private _RiyouCD As String
    Private _SistuCD As String
    Private _RiyouNm As String
    Private _RiyouKana As String
    Private _RoomNm As String
    ''' <summary>
    ''' A String rather than a Date, so no format or calendar check happens here. Sorting or
    ''' comparing values as text only orders them by date if every writer uses the same fixed-width
    ''' form.
    ''' </summary>
    Private _Nengappi As String
    Private _SyohouCD As String
    Private _KSbtCD As String
    Private _IryouKCD As String
    Private _Kbn As String
    Private _KbnNm As String
    Private _sikiCD As String
    Private _JitenCD As String
    Private _JitenNm As String
    Private _JitenMemo As String
    Private _KsyubtCD As String
    Private _KsyubtNm As String
    ''' <summary>
    ''' A String here but a Decimal in StuDetaiFukuyakuInfo.Josu. Moving a value between the two
    ''' needs an explicit conversion such as CDec, which throws on text that is not a number.
    ''' </summary>
    Private _Josu As String
    ''' <summary>
    ''' Sflg and Cflg are String flags, not Boolean. No allowed values are defined here, so any
    ''' text, including Nothing, is stored as given.
    ''' </summary>
    Private _Sflg As String
    Private _Cflg As String
    Private _Yobi1 As String
    Private _Yobi2 As String
    Private _Yobi3 As String
    ''' <summary>
    ''' A Byte, so it holds 0 to 255 and starts at 0. Assigning an Integer outside that range raises
    ''' an OverflowException during the conversion, before the setter runs.
    ''' </summary>
    Private _nFlg As Byte
    ''' <summary>
    ''' The two operator codes are independent fields. Nothing here copies CreateOPCD into
    ''' LastUpdateOPCD or fills either one automatically when other properties change.
    ''' </summary>
    Private _CreateOPCD As String
    Private _LastUpdateOPCD As String

    ''' <summary>
    ''' Each property is a plain pass-through to its backing field, with no validation or change
    ''' tracking. Setting a property on a copy of the structure, such as a function result, changes
    ''' only that copy, or the compiler rejects the assignment.
    ''' </summary>
    Public Property No() As Integer
        Get
            Return _No
        End Get
        Set(ByVal Value As Integer)
            _No = Value
        End Set
    End Property
    Public Property Key() As String
        Get
            Return _Key
        End Get
        Set(ByVal Value As String)
            _Key = Value
        End Set
    End Property
    Public Property RiyouCD() As String

        Get
            Return _RiyouCD
        End Get
        Set(ByVal Value As String)
            _RiyouCD = Value
        End Set
    End Property
    Public Property SistuCD() As String

        Get
            Return _SistuCD
        End Get
        Set(ByVal Value As String)
            _SistuCD = Value
        End Set
    End Property
    Public Property RiyouNm() As String

        Get
            Return _RiyouNm
        End Get
        Set(ByVal Value As String)
            _RiyouNm = Value
        End Set
    End Property
    Public Property RiyouKana() As String

        Get
            Return _RiyouKana
        End Get
        Set(ByVal Value As String)
            _RiyouKana = Value
        End Set
    End Property
    Public Property RoomNm() As String

        Get
            Return _RoomNm
        End Get
        Set(ByVal Value As String)
            _RoomNm = Value
        End Set
    End Property
    Public Property Nengappi() As String

        Get
            Return _Nengappi
        End Get
        Set(ByVal Value As String)
            _Nengappi = Value
        End Set
    End Property
    Public Property SyohouCD() As String

        Get
            Return _SyohouCD
        End Get
        Set(ByVal Value As String)
            _SyohouCD = Value
        End Set
    End Property
    Public Property KSbtCD() As String

        Get
            Return _KSbtCD
        End Get
        Set(ByVal Value As String)
            _KSbtCD = Value
        End Set
    End Property
    Public Property IryouKCD() As String

        Get
            Return _IryouKCD
        End Get
        Set(ByVal Value As String)
            _IryouKCD = Value
        End Set
    End Property
    Public Property Kbn() As String

        Get
            Return _Kbn
        End Get
        Set(ByVal Value As String)
            _Kbn = Value
        End Set
    End Property
    Public Property KbnNm() As String

        Get
            Return _KbnNm
        End Get
        Set(ByVal Value As String)
            _KbnNm = Value
        End Set
    End Property
    Public Property sikiCD() As String

        Get
            Return _sikiCD
        End Get
        Set(ByVal Value As String)
            _sikiCD = Value
        End Set
    End Property
    Public Property JitenCD() As String

        Get
            Return _JitenCD
        End Get
        Set(ByVal Value As String)
            _JitenCD = Value
        End Set
    End Property
    Public Property JitenNm() As String

        Get
            Return _JitenNm
        End Get
        Set(ByVal Value As String)
            _JitenNm = Value
        End Set
    End Property
    Public Property JitenMemo() As String

        Get
            Return _JitenMemo
        End Get
        Set(ByVal Value As String)
            _JitenMemo = Value
        End Set
    End Property
    Public Property KsyubtCD() As String

        Get
            Return _KsyubtCD
        End Get
        Set(ByVal Value As String)
            _KsyubtCD = Value
        End Set
    End Property
    Public Property KsyubtNm() As String

        Get
            Return _KsyubtNm
        End Get
        Set(ByVal Value As String)
            _KsyubtNm = Value
        End Set
    End Property
    Public Property Josu() As String

        Get
            Return _Josu
        End Get
        Set(ByVal Value As String)
            _Josu = Value
        End Set
    End Property
    Public Property Sflg() As String

        Get
            Return _Sflg
        End Get
        Set(ByVal Value As String)
            _Sflg = Value
        End Set
    End Property
    Public Property Cflg() As String

        Get
            Return _Cflg
        End Get
        Set(ByVal Value As String)
            _Cflg = Value
        End Set
    End Property
    Public Property Yobi1() As String

        Get
            Return _Yobi1
        End Get
        Set(ByVal Value As String)
            _Yobi1 = Value
        End Set
    End Property
    Public Property Yobi2() As String

        Get
            Return _Yobi2
        End Get
        Set(ByVal Value As String)
            _Yobi2 = Value
        End Set
    End Property
    Public Property Yobi3() As String

        Get
            Return _Yobi3
        End Get
        Set(ByVal Value As String)
            _Yobi3 = Value
        End Set
    End Property
    Public Property nFlg() As Byte

        Get
            Return _nFlg
        End Get
        Set(ByVal Value As Byte)
            _nFlg = Value
        End Set
    End Property
    Public Property CreateOPCD() As String

        Get
            Return _CreateOPCD
        End Get
        Set(ByVal Value As String)
            _CreateOPCD = Value
        End Set
    End Property
    Public Property LastUpdateOPCD() As String

        Get
            Return _LastUpdateOPCD
        End Get
        Set(ByVal Value As String)
            _LastUpdateOPCD = Value
        End Set
    End Property

End Structure


''' <summary>
''' 服薬連絡表
''' </summary>
Public Structure StuFukuyakuContactData
    ''' <summary>
    ''' The first ten fields repeat those of StuFukuyakuInfoData with the same names and types.
    ''' Because the two are separate structures, one cannot be assigned to the other, and values
    ''' must be copied field by field.
    ''' </summary>
    Private _No As Integer
    Private _Key As String
    Private _RiyouCD As String
    Private _SistuCD As String
    Private _RiyouNm As String
    Private _RiyouKana As String
    Private _RoomNm As String
    Private _Nengappi As String
    Private _SyohouCD As String
    Private _KSbtCD As String
    Private _InpKCD As String
    ''' <summary>
    ''' GReJikou and NReJikou are two free-text fields stored side by side, with no length limit or
    ''' content rule enforced here.
    ''' </summary>
    Private _GReJikou As String
    Private _NReJikou As String
    Private _Yobi1 As String
    Private _Yobi2 As String
    Private _Yobi3 As String
    Private _CreateOPCD As String
    Private _LastUpdateOPCD As String

    ''' <summary>
    ''' As in StuFukuyakuInfoData, the getter returns the stored value and the setter overwrites it
    ''' unconditionally. Copying the whole structure duplicates all eighteen fields.
    ''' </summary>
    Public Property No() As Integer
        Get
            Return _No
        End Get
        Set(ByVal Value As Integer)
            _No = Value
        End Set
    End Property
    Public Property Key() As String
        Get
            Return _Key
        End Get
        Set(ByVal Value As String)
            _Key = Value
        End Set
    End Property
    Public Property RiyouCD() As String

        Get
            Return _RiyouCD
        End Get
        Set(ByVal Value As String)
            _RiyouCD = Value
        End Set
    End Property
    Public Property SistuCD() As String

        Get
            Return _SistuCD
        End Get
        Set(ByVal Value As String)
            _SistuCD = Value
        End Set
    End Property
    Public Property RiyouNm() As String

        Get
            Return _RiyouNm
        End Get
        Set(ByVal Value As String)
            _RiyouNm = Value
        End Set
    End Property
    Public Property RiyouKana() As String

        Get
            Return _RiyouKana
        End Get
        Set(ByVal Value As String)
            _RiyouKana = Value
        End Set
    End Property
    Public Property RoomNm() As String

        Get
            Return _RoomNm
        End Get
        Set(ByVal Value As String)
            _RoomNm = Value
        End Set
    End Property
    Public Property Nengappi() As String

        Get
            Return _Nengappi
        End Get
        Set(ByVal Value As String)
            _Nengappi = Value
        End Set
    End Property
    Public Property SyohouCD() As String

        Get
            Return _SyohouCD
        End Get
        Set(ByVal Value As String)
            _SyohouCD = Value
        End Set
    End Property
    Public Property KSbtCD() As String

        Get
            Return _KSbtCD
        End Get
        Set(ByVal Value As String)
            _KSbtCD = Value
        End Set
    End Property
    Public Property InpKCD() As String

        Get
            Return _InpKCD
        End Get
        Set(ByVal Value As String)
            _InpKCD = Value
        End Set
    End Property
    Public Property GReJikou() As String

        Get
            Return _GReJikou
        End Get
        Set(ByVal Value As String)
            _GReJikou = Value
        End Set
    End Property
    Public Property NReJikou() As String

        Get
            Return _NReJikou
        End Get
        Set(ByVal Value As String)
            _NReJikou = Value
        End Set
    End Property
    Public Property Yobi1() As String

        Get
            Return _Yobi1
        End Get
        Set(ByVal Value As String)
            _Yobi1 = Value
        End Set
    End Property
    Public Property Yobi2() As String

        Get
            Return _Yobi2
        End Get
        Set(ByVal Value As String)
            _Yobi2 = Value
        End Set
    End Property
    Public Property Yobi3() As String

        Get
            Return _Yobi3
        End Get
        Set(ByVal Value As String)
            _Yobi3 = Value
        End Set
    End Property
    Public Property CreateOPCD() As String

        Get
            Return _CreateOPCD
        End Get
        Set(ByVal Value As String)
            _CreateOPCD = Value
        End Set
    End Property
    Public Property LastUpdateOPCD() As String

        Get
            Return _LastUpdateOPCD
        End Get
        Set(ByVal Value As String)
            _LastUpdateOPCD = Value
        End Set
    End Property

End Structure

''' <summary>
''' 服薬一覧(照会)
''' </summary>
Public Structure StuSyohoCalIinfo

    ''' <summary>処理日付</summary>
    Public Property TDate As String

    ''' <summary>施設コード</summary>
    Public Property SistuCD As String

    ''' <summary>利用者コード</summary>
    Public Property RiyouCD As String

    ''' <summary>全ての処方情報（※1）</summary>
    Public AllSyohoData As StuFukuyakuIchiranSyohoInfo
    ''' <summary>有効な処方の件数（※2）</summary>
    Public ReadOnly Property YukoTSyohoCnt As Integer
        Get
            ' Counts only ArrSyohoData. AllSyohoData is a single value, not an array, and never
            ' adds to this count. A field that was never assigned is Nothing and yields 0, so
            ' callers can read the count without their own null check.
            If (ArrSyohoData IsNot Nothing) Then

                ' Computed on every read from the array's current length, so it follows any later
                ' reassignment of ArrSyohoData. A VB array declared with upper bound n has n+1
                ' entries, so ReDim ArrSyohoData(2) makes this property return 3, not 2.
                Return ArrSyohoData.Length
            Else
                ' Nothing and a zero-length array both give 0, here and in YukoGSyohoCnt, so a 0
                ' does not tell the caller which case occurred.
                Return 0
            End If
        End Get
    End Property
    ''' <summary>直近の処方情報(※2)</summary>
    Public ArrSyohoData() As StuFukuyakuIchiranSyohoInfo

    ''' <summary>有効な処方の件数（※3）</summary>
    Public ReadOnly Property YukoGSyohoCnt As Integer
        Get
            ' Follows the same pattern as YukoTSyohoCnt, but over ArrSyohoGaiyoData. The two
            ' counts are independent, so one array can be filled while the other stays Nothing.
            If (ArrSyohoGaiyoData IsNot Nothing) Then

                ' Because a structure copy shares this array, filling elements through one copy
                ' changes the count and contents seen through the other. Replacing the whole array
                ' on one copy does not affect the other.
                Return ArrSyohoGaiyoData.Length
            Else
                Return 0
            End If
        End Get
    End Property

    ''' <summary>最終処方の処方情報(※3)</summary>
    Public ArrSyohoGaiyoData() As StuFukuyakuIchiranSyohoInfo
End Structure


''' <summary>
''' 処方情報(1件分)
''' </summary>
Public Structure StuFukuyakuIchiranSyohoInfo

    ''' <summary>利用者CD</summary>
    Public Property RiyouCD As String
    ''' <summary>処方CD</summary>
    Public Property SyohouCD As String
    ''' <summary>処方発行年月日</summary>
    Public Property SyohouHakkouDate As String
    ''' <summary>処方年月日</summary>
    Public Property SyohouDate As String

    ''' <summary>残日数</summary>
    Public Property ZanNissu As Integer

    ''' <summary>定期薬フラグ</summary>
    Public Property TeikiyakuFlg As Boolean

    ''' <summary>有効処方服薬件数</summary>
    Public Property SyohoTFukuCnt As Integer

    ''' <summary>終了処方服薬件数</summary>
    Public Property SyohoEFukuCnt As Integer

    ''' <summary>処方開始日</summary>
    Public Property SSdate As String

    ''' <summary>処方終了日</summary>
    Public Property SEdate As String
    ''' <summary>処方休薬日</summary>
    Public Property SYEdate As String

    ''' <summary>頓服開始日</summary>
    Public Property GSdate As String
    ''' <summary>頓服終了日</summary>
    Public Property GEdate As String

    ''' <summary>頓服＋定期処方の最終開始日</summary>
    Public Property TSdate As String

    ''' <summary>頓服＋定期処方の最終終了日</summary>
    Public Property TEdate As String

End Structure

''' <summary>
''' 服薬詳細
''' </summary>
Public Structure StuDatailFukuyakuDates


    ''' <summary>
    ''' 服薬情報
    ''' </summary>
    Public ArrDetaiFukuyakuInfo As StuDetaiFukuyakuInfo()

    ''' <summary>処理日付</summary>
    Public Property TDate As String
    ''' <summary>施設コード</summary>
    Public Property SistuCD As String
    ''' <summary>利用者コード</summary>
    Public Property RiyouCD As String

End Structure


''' <summary>
''' 服薬情報(1件分)
''' </summary>
Public Structure StuDetaiFukuyakuInfo

    ''' <summary>
    ''' These are auto-implemented properties whose hidden backing fields behave like the explicit
    ''' ones above. Until set, they read as 0, Nothing or 0D.
    ''' </summary>
    Public Property No As Integer
    Public Property RiyouCD As String
    ''' <summary>
    ''' A per-row TDate alongside the TDate on StuDatailFukuyakuDates. Nothing here keeps the row
    ''' value equal to the container's.
    ''' </summary>
    Public Property TDate As String
    Public Property SyohouCD As String
    Public Property SMaisu As String
    Public Property KbnCD As String
    Public Property KuSbtCD As String
    Public Property JitenCD As String
    Public Property JitenNm As String
    Public Property JitenMemo As String
    Public Property SikiCD As String
    ''' <summary>
    ''' A Decimal, so fractional text such as "0.5" converts exactly, without the rounding a Double
    ''' can introduce. A new row reads 0D, which is indistinguishable from an explicit zero.
    ''' </summary>
    Public Property Josu As Decimal
    ''' <summary>
    ''' Sflg and Cflg stay String, as in StuFukuyakuInfoData, so their values copy across between
    ''' the two structures without conversion.
    ''' </summary>
    Public Property Sflg As String
    Public Property Cflg As String

End Structure


''' <summary>
''' 服薬一覧連絡表
''' </summary>
Public Structure StuFukuyakuIchiranContacts
    ''' <summary>処方CD</summary>
    Public Property SyohouCD As String
    ''' <summary>連絡事項</summary>
    Public Property Contacts As String
End Structure

''' <summary>
''' 服薬一覧帳票時点
''' </summary>
Public Structure StuFukuyakuIchiranChohyoJiten
    ''' <summary>時点CD</summary>
    Public Property JitenCD As String
    ''' <summary>状態CD</summary>
    Public Property StatusCD As String
End Structure
