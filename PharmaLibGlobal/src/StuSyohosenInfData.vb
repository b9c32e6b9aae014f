'prescription insert parameter
Public Structure StuSyohosenInfData
    ''' <summary>
    ''' Every field of this structure starts at its type default in a new instance: _No at 0,
    ''' _TeikiyakuFlg at False, nFlg at 0, strings and ArrNaifukuInf at Nothing, and each GaiyoInf
    ''' field as a zeroed StuSyohosenGaiyoYakuInfData whose own strings are Nothing.
    ''' </summary>
    Private _No As Int32
    Private _Key As String
    Private _RiyouCD As String
    Private _SistuCD As String
    Private _RiyouNm As String
    Private _RiyouKana As String
    Private _RoomNm As String
    ''' <summary>
    ''' _SHdate through _SyunoDate are nine values held as strings; nothing here parses, orders or
    ''' compares them, so any relation between them is stored exactly as the caller supplies it.
    ''' </summary>
    Private _SHdate As String
    Private _SSdate As String
    Private _SEdate As String
    Private _SYEdate As String
    Private _GSdate As String
    Private _GEdate As String
    Private _TSdate As String
    Private _TEdate As String
    Private _SyunoDate As String
    ''' <summary>
    ''' _SyunoNissu and _YakkyokuZansu are strings here, while StuSyunoInfoData holds fields of the
    ''' same names as Int32. Copying from this structure into that one therefore needs a conversion:
    ''' CInt("14") gives 14, but CInt("") throws InvalidCastException.
    ''' </summary>
    Private _SyunoNissu As String
    Private _YakkyokuZansu As String
    Private _SyohouCD As String
    ''' <summary>
    ''' _SyohouDate, _Nisuu, _Kaisu and _FukuHindo are also strings, so the caller must convert them
    ''' before doing any arithmetic or comparison by value.
    ''' </summary>
    Private _SyohouDate As String
    Private _Nisuu As String
    Private _Kaisu As String
    Private _FukuHindo As String
    ''' <summary>
    ''' _IryouKCD, _IryouKNm and _IryouKTel are three separate strings with no link between them, so
    ''' updating one leaves the others as they were.
    ''' </summary>
    Private _IryouKCD As String
    Private _IryouKNm As String
    Private _IryouKTel As String
    Private _Yakuzaishi As String
    Private _TokkiJiko As String
    Private _TokkiJikoY As String
    ''' <summary>
    ''' _TeikiyakuFlg is the only Boolean field and defaults to False when the structure is created
    ''' with New or declared without an initializer.
    ''' </summary>
    Private _TeikiyakuFlg As Boolean
    ''' <summary>
    ''' The six GaiyoInf fields are fixed slots rather than an array, so there is no place for a
    ''' seventh entry. Each slot is itself a structure, stored inline and copied along with this
    ''' one.
    ''' </summary>
    Private _GaiyoInf1 As StuSyohosenGaiyoYakuInfData
    Private _GaiyoInf2 As StuSyohosenGaiyoYakuInfData
    Private _GaiyoInf3 As StuSyohosenGaiyoYakuInfData
    Private _GaiyoInf4 As StuSyohosenGaiyoYakuInfData
    Private _GaiyoInf5 As StuSyohosenGaiyoYakuInfData
    Private _GaiyoInf6 As StuSyohosenGaiyoYakuInfData
    ''' <summary>
    ''' ArrNaifukuInf is a public array field with no property. It is Nothing until a caller assigns
    ''' or ReDims it, so reading ArrNaifukuInf.Length or looping over it before then throws
    ''' NullReferenceException. Because arrays are reference types, copying this structure copies
    ''' only the reference: both copies then share the same elements, and setting
    ''' copy.ArrNaifukuInf(0).dRyo changes what the original sees.
    ''' </summary>
    Public ArrNaifukuInf() As StuSyohosenNaifukuYakuInfData
    ''' <summary>
    ''' nFlg is a public Byte field, so it holds 0 to 255. Assigning an Integer of 256 throws
    ''' OverflowException when integer overflow checks are on, as they are by default.
    ''' </summary>
    Public nFlg As Byte
    ''' <summary>
    ''' _CreateOPCD and _LastUpdateOPCD are set independently; nothing here fills them
    ''' automatically.
    ''' </summary>
    Private _CreateOPCD As String
    Private _LastUpdateOPCD As String

    ''' <summary>
    ''' Like every property in this structure, No stores and returns its backing field with no
    ''' validation or conversion.
    ''' </summary>
    Public Property No() As Int32
        Get
            Return Me._No
        End Get
        Set(value As Int32)
            Me._No = value
        End Set
    End Property

    Public Property Key() As String
        Get
            Return Me._Key
        End Get
        Set(value As String)
            Me._Key = value
        End Set
    End Property

    Public Property RiyouCD() As String
        Get
            Return Me._RiyouCD
        End Get
        Set(value As String)
            Me._RiyouCD = value
        End Set
    End Property

    Public Property SistuCD() As String
        Get
            Return Me._SistuCD
        End Get
        Set(value As String)
            Me._SistuCD = value
        End Set
    End Property

    Public Property RiyouNm() As String
        Get
            Return Me._RiyouNm
        End Get
        Set(value As String)
            Me._RiyouNm = value
        End Set
    End Property

    Public Property RiyouKana() As String
        Get
            Return Me._RiyouKana
        End Get
        Set(value As String)
            Me._RiyouKana = value
        End Set
    End Property

    Public Property RoomNm() As String
        Get
            Return Me._RoomNm
        End Get
        Set(value As String)
            Me._RoomNm = value
        End Set
    End Property

    Public Property SHdate() As String
        Get
            Return Me._SHdate
        End Get
        Set(value As String)
            Me._SHdate = value
        End Set
    End Property

    Public Property SSdate() As String
        Get
            Return Me._SSdate
        End Get
        Set(value As String)
            Me._SSdate = value
        End Set
    End Property

    Public Property SEdate() As String
        Get
            Return Me._SEdate
        End Get
        Set(value As String)
            Me._SEdate = value
        End Set
    End Property

    Public Property SYEdate() As String
        Get
            Return Me._SYEdate
        End Get
        Set(value As String)
            Me._SYEdate = value
        End Set
    End Property

    Public Property GSdate() As String
        Get
            Return Me._GSdate
        End Get
        Set(value As String)
            Me._GSdate = value
        End Set
    End Property

    Public Property GEdate() As String
        Get
            Return Me._GEdate
        End Get
        Set(value As String)
            Me._GEdate = value
        End Set
    End Property

    Public Property TSdate() As String
        Get
            Return Me._TSdate
        End Get
        Set(value As String)
            Me._TSdate = value
        End Set
    End Property

    Public Property TEdate() As String
        Get
            Return Me._TEdate
        End Get
        Set(value As String)
            Me._TEdate = value
        End Set
    End Property

    Public Property SyunoDate() As String
        Get
            Return Me._SyunoDate
        End Get
        Set(value As String)
            Me._SyunoDate = value
        End Set
    End Property

    Public Property SyunoNissu() As String
        Get
            Return Me._SyunoNissu
        End Get
        Set(value As String)
            Me._SyunoNissu = value
        End Set
    End Property

    Public Property YakkyokuZansu() As String
        Get
            Return Me._YakkyokuZansu
        End Get
        Set(value As String)
            Me._YakkyokuZansu = value
        End Set
    End Property

    Public Property SyohouCD() As String
        Get
            Return Me._SyohouCD
        End Get
        Set(value As String)
            Me._SyohouCD = value
        End Set
    End Property

    Public Property SyohouDate() As String
        Get
            Return Me._SyohouDate
        End Get
        Set(value As String)
            Me._SyohouDate = value
        End Set
    End Property

    Public Property Nisuu() As String
        Get
            Return Me._Nisuu
        End Get
        Set(value As String)
            Me._Nisuu = value
        End Set
    End Property

    Public Property Kaisu() As String
        Get
            Return Me._Kaisu
        End Get
        Set(value As String)
            Me._Kaisu = value
        End Set
    End Property

    Public Property FukuHindo() As String
        Get
            Return Me._FukuHindo
        End Get
        Set(value As String)
            Me._FukuHindo = value
        End Set
    End Property

    Public Property IryouKCD() As String
        Get
            Return Me._IryouKCD
        End Get
        Set(value As String)
            Me._IryouKCD = value
        End Set
    End Property

    Public Property IryouKNm() As String
        Get
            Return Me._IryouKNm
        End Get
        Set(value As String)
            Me._IryouKNm = value
        End Set
    End Property

    Public Property IryouKTel() As String
        Get
            Return Me._IryouKTel
        End Get
        Set(value As String)
            Me._IryouKTel = value
        End Set
    End Property

    Public Property Yakuzaishi() As String
        Get
            Return Me._Yakuzaishi
        End Get
        Set(value As String)
            Me._Yakuzaishi = value
        End Set
    End Property

    Public Property TokkiJiko() As String
        Get
            Return Me._TokkiJiko
        End Get
        Set(value As String)
            Me._TokkiJiko = value
        End Set
    End Property

    Public Property TokkiJikoY() As String
        Get
            Return Me._TokkiJikoY
        End Get
        Set(value As String)
            Me._TokkiJikoY = value
        End Set
    End Property

    Public Property TeikiyakuFlg() As Boolean
        Get
            Return Me._TeikiyakuFlg
        End Get
        Set(value As Boolean)
            Me._TeikiyakuFlg = value
        End Set
    End Property

    ''' <summary>
    ''' Reading GaiyoInf1 returns a copy of the nested structure, so the compiler rejects
    ''' x.GaiyoInf1.dRyo = 1. To change a member, copy the slot to a local, edit it and assign it
    ''' back, for example g = x.GaiyoInf1 : g.dRyo = 1 : x.GaiyoInf1 = g. The same holds for
    ''' GaiyoInf2 to GaiyoInf6.
    ''' </summary>
    Public Property GaiyoInf1() As StuSyohosenGaiyoYakuInfData
        Get
            Return Me._GaiyoInf1
        End Get
        Set(value As StuSyohosenGaiyoYakuInfData)
            ' The setter stores a copy of value, so later edits to the caller's variable do not
            ' reach this field.
            Me._GaiyoInf1 = value
        End Set
    End Property

    Public Property GaiyoInf2() As StuSyohosenGaiyoYakuInfData
        Get
            Return Me._GaiyoInf2
        End Get
        Set(value As StuSyohosenGaiyoYakuInfData)
            Me._GaiyoInf2 = value
        End Set
    End Property

    Public Property GaiyoInf3() As StuSyohosenGaiyoYakuInfData
        Get
            Return Me._GaiyoInf3
        End Get
        Set(value As StuSyohosenGaiyoYakuInfData)
            Me._GaiyoInf3 = value
        End Set
    End Property

    Public Property GaiyoInf4() As StuSyohosenGaiyoYakuInfData
        Get
            Return Me._GaiyoInf4
        End Get
        Set(value As StuSyohosenGaiyoYakuInfData)
            Me._GaiyoInf4 = value
        End Set
    End Property

    Public Property GaiyoInf5() As StuSyohosenGaiyoYakuInfData
        Get
            Return Me._GaiyoInf5
        End Get
        Set(value As StuSyohosenGaiyoYakuInfData)
            Me._GaiyoInf5 = value
        End Set
    End Property

    Public Property GaiyoInf6() As StuSyohosenGaiyoYakuInfData
        Get
            Return Me._GaiyoInf6
        End Get
        Set(value As StuSyohosenGaiyoYakuInfData)
            Me._GaiyoInf6 = value
        End Set
    End Property

    Public Property CreateOPCD() As String
        Get
            Return Me._CreateOPCD
        End Get
        Set(value As String)
            Me._CreateOPCD = value
        End Set
    End Property

    Public Property LastUpdateOPCD() As String
        Get
            Return Me._LastUpdateOPCD
        End Get
        Set(value As String)
            Me._LastUpdateOPCD = value
        End Set
    End Property
End Structure

''' <summary>
''' StuSyohosenGaiyoYakuInfData is the element type of the six GaiyoInf slots. Its eleven fields sit
''' behind pass-through properties; nSecNo and nRowNo default to 0, dRyo to 0.0 and every string to
''' Nothing.
''' </summary>
Public Structure StuSyohosenGaiyoYakuInfData
    Private _nSecNo As Int32
    Private _Key As String
    Private _nRowNo As Int32
    Private _strKuSbtCD As String
    ''' <summary>
    ''' _dRyo is a Single, so it keeps only about seven significant digits: 1234567.8 is stored as
    ''' 1234567.75, and values such as 0.1 are held as the nearest binary fraction, so exact
    ''' equality tests on computed amounts can fail.
    ''' </summary>
    Private _dRyo As Single
    Private _strHindoSbt As String
    Private _strHindo As String
    Private _strJitenCD As String
    Private _strKaisu As String
    Private _CreateOPCD As String
    Private _LastUpdateOPCD As String
    ''' <summary>
    ''' nSecNo and nRowNo are plain Int32 values; nothing here keeps them unique or ordered across
    ''' the slots that hold these structures.
    ''' </summary>
    Public Property nSecNo() As Int32
        Get
            Return Me._nSecNo
        End Get
        Set(value As Int32)
            Me._nSecNo = value
        End Set
    End Property

    Public Property Key() As String
        Get
            Return Me._Key
        End Get
        Set(value As String)
            Me._Key = value
        End Set
    End Property

    Public Property nRowNo() As Int32
        Get
            Return Me._nRowNo
        End Get
        Set(value As Int32)
            Me._nRowNo = value
        End Set
    End Property

    Public Property strKuSbtCD() As String
        Get
            Return Me._strKuSbtCD
        End Get
        Set(value As String)
            Me._strKuSbtCD = value
        End Set
    End Property

    Public Property dRyo() As Single
        Get
            Return Me._dRyo
        End Get
        Set(value As Single)
            Me._dRyo = value
        End Set
    End Property

    Public Property strHindoSbt() As String
        Get
            Return Me._strHindoSbt
        End Get
        Set(value As String)
            Me._strHindoSbt = value
        End Set
    End Property

    Public Property strHindo() As String
        Get
            Return Me._strHindo
        End Get
        Set(value As String)
            Me._strHindo = value
        End Set
    End Property

    Public Property strJitenCD() As String
        Get
            Return Me._strJitenCD
        End Get
        Set(value As String)
            Me._strJitenCD = value
        End Set
    End Property

    Public Property strKaisu() As String
        Get
            Return Me._strKaisu
        End Get
        Set(value As String)
            Me._strKaisu = value
        End Set
    End Property

    Public Property CreateOPCD() As String
        Get
            Return Me._CreateOPCD
        End Get
        Set(value As String)
            Me._CreateOPCD = value
        End Set
    End Property

    Public Property LastUpdateOPCD() As String
        Get
            Return Me._LastUpdateOPCD
        End Get
        Set(value As String)
            Me._LastUpdateOPCD = value
        End Set
    End Property
End Structure

''' <summary>
''' StuSyohosenNaifukuYakuInfData is the element type of ArrNaifukuInf. It carries a subset of the
''' fields of StuSyohosenGaiyoYakuInfData, with no strHindoSbt, strHindo or strKaisu, so copying
''' between the two types must be done field by field and those three values have nowhere to go.
''' </summary>
Public Structure StuSyohosenNaifukuYakuInfData
    Private _nSecNo As Int32
    Private _Key As String
    Private _nRowNo As Int32
    Private _strKuSbtCD As String
    ''' <summary>
    ''' _dRyo is a Single here too, so the same limit of about seven significant digits applies when
    ''' values move between the two element types.
    ''' </summary>
    Private _dRyo As Single
    Private _strJitenCD As String
    Private _CreateOPCD As String
    Private _LastUpdateOPCD As String
    ''' <summary>
    ''' After ReDim, each element of ArrNaifukuInf starts with nSecNo and nRowNo at 0, so a caller
    ''' that relies on them must set them for each element.
    ''' </summary>
    Public Property nSecNo() As Int32
        Get
            Return Me._nSecNo
        End Get
        Set(value As Int32)
            Me._nSecNo = value
        End Set
    End Property

    Public Property Key() As String
        Get
            Return Me._Key
        End Get
        Set(value As String)
            Me._Key = value
        End Set
    End Property

    Public Property nRowNo() As Int32
        Get
            Return Me._nRowNo
        End Get
        Set(value As Int32)
            Me._nRowNo = value
        End Set
    End Property

    Public Property strKuSbtCD() As String
        Get
            Return Me._strKuSbtCD
        End Get
        Set(value As String)
            Me._strKuSbtCD = value
        End Set
    End Property

    Public Property dRyo() As Single
        Get
            Return Me._dRyo
        End Get
        Set(value As Single)
            Me._dRyo = value
        End Set
    End Property

    Public Property strJitenCD() As String
        Get
            Return Me._strJitenCD
        End Get
        Set(value As String)
            Me._strJitenCD = value
        End Set
    End Property

    Public Property CreateOPCD() As String
        Get
            Return Me._CreateOPCD
        End Get
        Set(value As String)
            Me._CreateOPCD = value
        End Set
    End Property

    Public Property LastUpdateOPCD() As String
        Get
            Return Me._LastUpdateOPCD
        End Get
        Set(value As String)
            Me._LastUpdateOPCD = value
        End Set
    End Property
End Structure
