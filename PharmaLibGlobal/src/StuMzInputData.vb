''' <summary>
''' Two value-type records each bundle a row of related fields, so the whole row can be passed,
''' stored in a collection or bound as one value. Every property reads or writes its own backing
''' field with no check, conversion or side effect, so a value set is returned exactly as given. The
''' two structures do not reference each other, share no state and need no call order. Because they
''' are Structures, assigning one, passing it ByVal or reading it from a list yields an independent
''' copy, so changes must be written back to be kept.
''' </summary>
Public Structure StuYakujoTokkiIchiranItem

    ''' <summary>
    ''' Dim inside a Structure declares a Public field, so each backing field can be read or written
    ''' directly as well as through its property, and both routes touch the same storage. Integer
    ''' fields start at 0 and String fields at Nothing until assigned.
    ''' </summary>
    Dim _No As Integer
    ''' <summary>
    ''' Kept as a String with no parsing or format check, so whatever text the caller supplies is
    ''' stored as is; any sorting on it is a text comparison, where with the default binary compare
    ''' "10" comes before "9".
    ''' </summary>
    Dim _Nengappi As String
    Dim _SyohouCD As String
    ''' <summary>
    ''' ShisetsuName, YakujoTokkiS, LastUpdateOPCD_S and LastUpdateOPNameS form an S-suffixed group,
    ''' mirrored by YakkyokuName and the three Y-suffixed fields below; the groups are independent,
    ''' so setting one side never fills or clears the other.
    ''' </summary>
    Dim _ShisetsuName As String
    Dim _YakujoTokkiS As String
    ''' <summary>
    ''' The operator code and operator name are separate fields with nothing linking them, so
    ''' updating one without the other leaves them out of step.
    ''' </summary>
    Dim _LastUpdateOPCD_S As String
    Dim _LastUpdateOPNameS As String
    Dim _YakkyokuName As String
    Dim _YakujoTokkiY As String
    Dim _LastUpdateOPCD_Y As String
    Dim _LastUpdateOPNameY As String
    ''' <summary>
    ''' Each property below returns its field and stores the incoming value unchanged, so a property
    ''' and its field always hold the same value.
    ''' </summary>
    Public Property No As Integer
        Get
            Return _No
        End Get
        Set(value As Integer)
            _No = value
        End Set
    End Property
    Public Property Nengappi As String
        Get
            Return _Nengappi
        End Get
        Set(value As String)
            _Nengappi = value
        End Set
    End Property
    Public Property SyohouCD As String
        Get
            Return _SyohouCD
        End Get
        Set(value As String)
            _SyohouCD = value
        End Set
    End Property
    Public Property ShisetsuName As String
        Get
            Return _ShisetsuName
        End Get
        Set(value As String)
            _ShisetsuName = value
        End Set
    End Property
    Public Property YakujoTokkiS As String
        Get
            Return _YakujoTokkiS
        End Get
        Set(value As String)
            _YakujoTokkiS = value
        End Set
    End Property
    Public Property LastUpdateOPCD_S As String
        Get
            Return _LastUpdateOPCD_S
        End Get
        Set(value As String)
            _LastUpdateOPCD_S = value
        End Set
    End Property
    Public Property LastUpdateOPNameS As String
        Get
            Return _LastUpdateOPNameS
        End Get
        Set(value As String)
            _LastUpdateOPNameS = value
        End Set
    End Property
    Public Property YakkyokuName As String
        Get
            Return _YakkyokuName
        End Get
        Set(value As String)
            _YakkyokuName = value
        End Set
    End Property
    Public Property YakujoTokkiY As String
        Get
            Return _YakujoTokkiY
        End Get
        Set(value As String)
            _YakujoTokkiY = value
        End Set
    End Property
    Public Property LastUpdateOPCD_Y As String
        Get
            Return _LastUpdateOPCD_Y
        End Get
        Set(value As String)
            _LastUpdateOPCD_Y = value
        End Set
    End Property
    Public Property LastUpdateOPNameY As String
        Get
            Return _LastUpdateOPNameY
        End Get
        Set(value As String)
            _LastUpdateOPNameY = value
        End Set
    End Property

End Structure

''' <summary>
''' A larger value-type record of 46 fields, each exposed by exactly one property. Every assignment
''' or ByVal pass copies all 46 fields, the numbers by value and the strings as references to the
''' same text, so passing it ByRef avoids repeated copying when a method must change it. Nothing
''' here validates or relates the fields to one another; consistency between them is left to the
''' code that fills the record.
''' </summary>
Public Structure StuSyohoYakuzaiInfoData
    ''' <summary>
    ''' No starts at 0; nothing here assigns or checks it, so any numbering or uniqueness is up to
    ''' the code that fills the structure.
    ''' </summary>
    Dim _No As Integer
    ''' <summary>
    ''' No uniqueness or non-empty rule is applied to Key; two instances may carry the same Key, and
    ''' an unset one reads as Nothing.
    ''' </summary>
    Dim _Key As String
    Dim _RiyouCD As String
    Dim _SistuCD As String
    Dim _RiyouNm As String
    Dim _RiyouKana As String
    Dim _Nengappi As String
    Dim _SyohoCD As String
    Dim _RowCD As String
    Dim _KbnCD As String
    Dim _KuSbtCD As String
    ''' <summary>
    ''' The code fields come in two parallel pairs, YCdSbt1 with YCd1 and YCdSbt2 with YCd2; each
    ''' pair is set independently, so one can be filled while the other stays Nothing.
    ''' </summary>
    Dim _YCdSbt1 As String
    Dim _YCd1 As String
    Dim _YCdSbt2 As String
    Dim _YCd2 As String
    Dim _YakuNm As String
    Dim _YakuSb As String
    Dim _YakuCl As String
    Dim _PictIn As String
    Dim _Pict As String
    ''' <summary>
    ''' Syohoryo and Fukuyoryo are Single, with about seven significant digits; 0.1 is stored as
    ''' roughly 0.100000001, so CDbl of it gives 0.100000001490116 and exact equality against Double
    ''' values can fail.
    ''' </summary>
    Dim _Syohoryo As Single
    Dim _Fukuyoryo As Single
    ''' <summary>
    ''' The six J-prefixed quantities JKisyo through JEtc are independent Singles; no total is kept
    ''' and none is checked against Syohoryo or Fukuyoryo. An unset value reads as 0,
    ''' indistinguishable from an explicit zero.
    ''' </summary>
    Dim _JKisyo As Single
    Dim _JAsa As Single
    Dim _JHiru As Single
    Dim _JYuu As Single
    Dim _JSyushin As Single
    Dim _JEtc As Single
    ''' <summary>
    ''' JKbn and JkbnFuka are text values beside the numeric J fields, with nothing here tying them
    ''' to those numbers.
    ''' </summary>
    Dim _JKbn As String
    Dim _JkbnFuka As String
    ''' <summary>
    ''' HindoSbt/Hindo and KHindoSbt/KHindo follow the same two-field pairing as the YCd fields, and
    ''' are Strings, so any arithmetic on them needs the caller to parse them first.
    ''' </summary>
    Dim _HindoSbt As String
    Dim _Hindo As String
    Dim _KHindoSbt As String
    Dim _KHindo As String
    ''' <summary>
    ''' Knissu, Nissu and Kaisu are Integers with no range check, so negative values are accepted;
    ''' multiplying them in Integer arithmetic throws OverflowException past 2,147,483,647 while
    ''' VB's default overflow checking is on.
    ''' </summary>
    Dim _Knissu As Integer
    Dim _Nissu As Integer
    Dim _Kaisu As Integer
    ''' <summary>
    ''' Gaiyo through Fukusayo are seven free-text fields with no length limit or trimming applied
    ''' here.
    ''' </summary>
    Dim _Gaiyo As String
    Dim _Sayo As String
    Dim _Tokucho As String
    Dim _Chuui As String
    Dim _Kouno As String
    Dim _Yoho As String
    Dim _Fukusayo As String
    ''' <summary>
    ''' CreateOPCD and LastUpdateOPCD are never set automatically; the caller fills both, and
    ''' nothing stops LastUpdateOPCD from being set while CreateOPCD stays Nothing.
    ''' </summary>
    Dim _CreateOPCD As String
    Dim _LastUpdateOPCD As String
    ''' <summary>
    ''' The Me. qualification and the ByVal Value parameter differ in style from the first structure
    ''' but change nothing in behaviour.
    ''' </summary>
    Public Property No() As Integer
        Get
            Return Me._No
        End Get
        Set(ByVal Value As Integer)
            Me._No = Value
        End Set
    End Property
    Public Property Key() As String
        Get
            Return Me._Key
        End Get
        Set(ByVal Value As String)
            Me._Key = Value
        End Set
    End Property
    Public Property RiyouCD() As String
        Get
            Return Me._RiyouCD
        End Get
        Set(ByVal Value As String)
            Me._RiyouCD = Value
        End Set
    End Property
    Public Property SistuCD() As String
        Get
            Return Me._SistuCD
        End Get
        Set(ByVal Value As String)
            Me._SistuCD = Value
        End Set
    End Property
    Public Property RiyouNm() As String
        Get
            Return Me._RiyouNm
        End Get
        Set(ByVal Value As String)
            Me._RiyouNm = Value
        End Set
    End Property
    Public Property RiyouKana() As String
        Get
            Return Me._RiyouKana
        End Get
        Set(ByVal Value As String)
            Me._RiyouKana = Value
        End Set
    End Property
    Public Property Nengappi() As String
        Get
            Return Me._Nengappi
        End Get
        Set(ByVal Value As String)
            Me._Nengappi = Value
        End Set
    End Property
    Public Property SyohoCD() As String
        Get
            Return Me._SyohoCD
        End Get
        Set(ByVal Value As String)
            Me._SyohoCD = Value
        End Set
    End Property
    Public Property RowCD() As String
        Get
            Return Me._RowCD
        End Get
        Set(ByVal Value As String)
            Me._RowCD = Value
        End Set
    End Property
    Public Property KbnCD() As String
        Get
            Return Me._KbnCD
        End Get
        Set(ByVal Value As String)
            Me._KbnCD = Value
        End Set
    End Property
    Public Property KuSbtCD() As String
        Get
            Return Me._KuSbtCD
        End Get
        Set(ByVal Value As String)
            Me._KuSbtCD = Value
        End Set
    End Property
    Public Property YCdSbt1() As String
        Get
            Return Me._YCdSbt1
        End Get
        Set(ByVal Value As String)
            Me._YCdSbt1 = Value
        End Set
    End Property
    Public Property YCd1() As String
        Get
            Return Me._YCd1
        End Get
        Set(ByVal Value As String)
            Me._YCd1 = Value
        End Set
    End Property
    Public Property YCdSbt2() As String
        Get
            Return Me._YCdSbt2
        End Get
        Set(ByVal Value As String)
            Me._YCdSbt2 = Value
        End Set
    End Property
    Public Property YCd2() As String
        Get
            Return Me._YCd2
        End Get
        Set(ByVal Value As String)
            Me._YCd2 = Value
        End Set
    End Property
    Public Property YakuNm() As String
        Get
            Return Me._YakuNm
        End Get
        Set(ByVal Value As String)
            Me._YakuNm = Value
        End Set
    End Property
    Public Property YakuSb() As String
        Get
            Return Me._YakuSb
        End Get
        Set(ByVal Value As String)
            Me._YakuSb = Value
        End Set
    End Property
    Public Property YakuCl() As String
        Get
            Return Me._YakuCl
        End Get
        Set(ByVal Value As String)
            Me._YakuCl = Value
        End Set
    End Property
    Public Property PictIn() As String
        Get
            Return Me._PictIn
        End Get
        Set(ByVal Value As String)
            Me._PictIn = Value
        End Set
    End Property
    Public Property Pict() As String
        Get
            Return Me._Pict
        End Get
        Set(ByVal Value As String)
            Me._Pict = Value
        End Set
    End Property
    ''' <summary>
    ''' Where implicit narrowing is allowed, a Double passed to a Single setter is rounded to Single
    ''' precision, so 1.23456789 is kept as about 1.234568.
    ''' </summary>
    Public Property Syohoryo() As Single
        Get
            Return Me._Syohoryo
        End Get
        Set(ByVal Value As Single)
            Me._Syohoryo = Value
        End Set
    End Property
    Public Property Fukuyoryo() As Single
        Get
            Return Me._Fukuyoryo
        End Get
        Set(ByVal Value As Single)
            Me._Fukuyoryo = Value
        End Set
    End Property
    Public Property JKisyo() As Single
        Get
            Return Me._JKisyo
        End Get
        Set(ByVal Value As Single)
            Me._JKisyo = Value
        End Set
    End Property
    Public Property JAsa() As Single
        Get
            Return Me._JAsa
        End Get
        Set(ByVal Value As Single)
            Me._JAsa = Value
        End Set
    End Property
    Public Property JHiru() As Single
        Get
            Return Me._JHiru
        End Get
        Set(ByVal Value As Single)
            Me._JHiru = Value
        End Set
    End Property
    Public Property JYuu() As Single
        Get
            Return Me._JYuu
        End Get
        Set(ByVal Value As Single)
            Me._JYuu = Value
        End Set
    End Property
    Public Property JSyushin() As Single
        Get
            Return Me._JSyushin
        End Get
        Set(ByVal Value As Single)
            Me._JSyushin = Value
        End Set
    End Property
    Public Property JEtc() As Single
        Get
            Return Me._JEtc
        End Get
        Set(ByVal Value As Single)
            Me._JEtc = Value
        End Set
    End Property
    Public Property JKbn() As String
        Get
            Return Me._JKbn
        End Get
        Set(ByVal Value As String)
            Me._JKbn = Value
        End Set
    End Property
    Public Property JkbnFuka() As String
        Get
            Return Me._JkbnFuka
        End Get
        Set(ByVal Value As String)
            Me._JkbnFuka = Value
        End Set
    End Property
    Public Property HindoSbt() As String
        Get
            Return Me._HindoSbt
        End Get
        Set(ByVal Value As String)
            Me._HindoSbt = Value
        End Set
    End Property
    Public Property Hindo() As String
        Get
            Return Me._Hindo
        End Get
        Set(ByVal Value As String)
            Me._Hindo = Value
        End Set
    End Property
    Public Property KHindoSbt() As String
        Get
            Return Me._KHindoSbt
        End Get
        Set(ByVal Value As String)
            Me._KHindoSbt = Value
        End Set
    End Property
    Public Property KHindo() As String
        Get
            Return Me._KHindo
        End Get
        Set(ByVal Value As String)
            Me._KHindo = Value
        End Set
    End Property
    ''' <summary>
    ''' Where implicit narrowing is allowed, a Double given to these Integer setters is converted
    ''' with banker's rounding, so 2.5 becomes 2 and 3.5 becomes 4.
    ''' </summary>
    Public Property Knissu() As Integer
        Get
            Return Me._Knissu
        End Get
        Set(ByVal Value As Integer)
            Me._Knissu = Value
        End Set
    End Property
    Public Property Nissu() As Integer
        Get
            Return Me._Nissu
        End Get
        Set(ByVal Value As Integer)
            Me._Nissu = Value
        End Set
    End Property
    Public Property Kaisu() As Integer
        Get
            Return Me._Kaisu
        End Get
        Set(ByVal Value As Integer)
            Me._Kaisu = Value
        End Set
    End Property
    Public Property Gaiyo() As String
        Get
            Return Me._Gaiyo
        End Get
        Set(ByVal Value As String)
            Me._Gaiyo = Value
        End Set
    End Property
    Public Property Sayo() As String
        Get
            Return Me._Sayo
        End Get
        Set(ByVal Value As String)
            Me._Sayo = Value
        End Set
    End Property
    Public Property Tokucho() As String
        Get
            Return Me._Tokucho
        End Get
        Set(ByVal Value As String)
            Me._Tokucho = Value
        End Set
    End Property
    Public Property Chuui() As String
        Get
            Return Me._Chuui
        End Get
        Set(ByVal Value As String)
            Me._Chuui = Value
        End Set
    End Property
    Public Property Kouno() As String
        Get
            Return Me._Kouno
        End Get
        Set(ByVal Value As String)
            Me._Kouno = Value
        End Set
    End Property
    Public Property Yoho() As String
        Get
            Return Me._Yoho
        End Get
        Set(ByVal Value As String)
            Me._Yoho = Value
        End Set
    End Property
    Public Property Fukusayo() As String
        Get
            Return Me._Fukusayo
        End Get
        Set(ByVal Value As String)
            Me._Fukusayo = Value
        End Set
    End Property
    Public Property CreateOPCD() As String
        Get
            Return Me._CreateOPCD
        End Get
        Set(ByVal Value As String)
            Me._CreateOPCD = Value
        End Set
    End Property
    Public Property LastUpdateOPCD() As String
        Get
            Return Me._LastUpdateOPCD
        End Get
        Set(ByVal Value As String)
            Me._LastUpdateOPCD = Value
        End Set
    End Property
End Structure
