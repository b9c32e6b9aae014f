''' <summary>
''' Holds one row of values as a mutable value type: private backing fields are read and written
''' through pass-through properties that store and return each value unchanged, while the array
''' members are public fields with no property wrapper. Because it is a Structure, assigning or
''' passing it copies every field, but arrays are reference types, so a copy shares the same array
''' instances as the original and a change to an element shows through both. Integer members start
''' at 0, and String and array members start as Nothing until set.
''' </summary>
Public Structure StuFukuyakuStatusIchiran

    ''' <summary>
    ''' _No and the other Integer fields read 0 until assigned, so a zero cannot be told apart from
    ''' a value that was never set.
    ''' </summary>
    Private _No As Integer
    Private _Key As String
    Private _RekiCD As String

    Private _SistuCD As String
    Private _RiyouCD As String
    Private _RiyouNm As String
    Private _RiyouKana As String
    Private _RoomNm As String
    Private _TeikiYakujoCnt As Integer
    ''' <summary>
    ''' _TeikiFukuStartDate and _TeikiZanNissu are held as String, so any date or number format is
    ''' left to the code that sets and reads them; nothing here parses or validates them.
    ''' </summary>
    Private _TeikiFukuStartDate As String
    Private _TeikiZanNissu As String

    Private _YakujoCnt As Integer
    ''' <summary>
    ''' The FJiten suffixes run 0 through 4 and then jump to 9, the same set used by the ArrFJitenC
    ''' arrays below, so code that maps a number to one of these members must handle the gap between
    ''' 4 and 9.
    ''' </summary>
    Private _FJiten0 As String
    Private _FJiten1 As String
    Private _FJiten2 As String
    Private _FJiten3 As String
    Private _FJiten4 As String
    Private _FJiten9 As String

    ''' <summary>
    ''' The YType suffixes run 1 through 6 and then 9, with no 0, 7 or 8.
    ''' </summary>
    Private _YType1 As String
    Private _YType2 As String
    Private _YType3 As String
    Private _YType4 As String
    Private _YType5 As String
    Private _YType6 As String
    Private _YType9 As String

    Private _Tonpuku As String

    ''' <summary>
    ''' These arrays are Nothing until assigned, so they must be created with a size before any
    ''' element is written, and a caller reading one must check for Nothing first.
    ''' </summary>
    Public ArrSyohoDay As StuFukuyakuIchiranSyohoInfo() '日毎の投薬回数
    Public ArrGaiyoSyohoDay As StuFukuyakuIchiranSyohoInfo()
    Public ArrGReJikouY As StuFukuyakuIchiranContacts()
    Public ArrGReJikouS As StuFukuyakuIchiranContacts()

    Private _NReJikou As String

    ''' <summary>
    ''' ArrFJitenC0 to ArrFJitenC9 line up by suffix with FJiten0 to FJiten9, but nothing in the
    ''' structure keeps a string and its array in step; code that changes one must update the other
    ''' itself.
    ''' </summary>
    Public ArrFJitenC0 As StuFukuyakuIchiranChohyoJiten()
    Public ArrFJitenC1 As StuFukuyakuIchiranChohyoJiten()
    Public ArrFJitenC2 As StuFukuyakuIchiranChohyoJiten()
    Public ArrFJitenC3 As StuFukuyakuIchiranChohyoJiten()
    Public ArrFJitenC4 As StuFukuyakuIchiranChohyoJiten()
    Public ArrFJitenC9 As StuFukuyakuIchiranChohyoJiten()

    Private _CreateOPCD As String
    Private _LastUpdateOPCD As String


#Region "Proparty"
    ''' <summary>
    ''' An instance read from a List(Of T) or returned by another property is a copy, so setting No
    ''' or any other property on that result cannot change the stored element; read it into a
    ''' variable, set it there, and write it back.
    ''' </summary>
    Public Property No As Integer
        Get
            Return _No
        End Get
        Set(value As Integer)
            _No = value
        End Set
    End Property
    Public Property Key As String
        Get
            Return _Key
        End Get
        Set(value As String)
            _Key = value
        End Set
    End Property
    Public Property RekiCD As String
        Get
            Return _RekiCD
        End Get
        Set(value As String)
            _RekiCD = value
        End Set
    End Property
    Public Property SistuCD As String
        Get
            Return _SistuCD
        End Get
        Set(value As String)
            _SistuCD = value
        End Set
    End Property
    Public Property RiyouCD As String
        Get
            Return _RiyouCD
        End Get
        Set(value As String)
            _RiyouCD = value
        End Set
    End Property
    Public Property RiyouNm As String
        Get
            Return _RiyouNm
        End Get
        Set(value As String)
            _RiyouNm = value
        End Set
    End Property
    Public Property RiyouKana As String
        Get
            Return _RiyouKana
        End Get
        Set(value As String)
            _RiyouKana = value
        End Set
    End Property
    Public Property RoomNm As String
        Get
            Return _RoomNm
        End Get
        Set(value As String)
            _RoomNm = value
        End Set
    End Property
    Public Property TeikiYakujoCnt As Integer
        Get
            Return _TeikiYakujoCnt
        End Get
        Set(value As Integer)
            _TeikiYakujoCnt = value
        End Set
    End Property
    Public Property TeikiFukuStartDate As String
        Get
            Return _TeikiFukuStartDate
        End Get
        Set(value As String)
            _TeikiFukuStartDate = value
        End Set
    End Property
    Public Property TeikiZanNissu As String
        Get
            Return _TeikiZanNissu
        End Get
        Set(value As String)
            _TeikiZanNissu = value
        End Set
    End Property

    ''' <summary>
    ''' YakujoCnt and TeikiYakujoCnt are independent Integers; no setter keeps any sum, order or
    ''' bound between them.
    ''' </summary>
    Public Property YakujoCnt As Integer
        Get
            Return _YakujoCnt
        End Get
        Set(value As Integer)
            _YakujoCnt = value
        End Set
    End Property
    Public Property FJiten0 As String
        Get
            Return _FJiten0
        End Get
        Set(value As String)
            _FJiten0 = value
        End Set
    End Property
    Public Property FJiten1 As String
        Get
            Return _FJiten1
        End Get
        Set(value As String)
            _FJiten1 = value
        End Set
    End Property
    Public Property FJiten2 As String
        Get
            Return _FJiten2
        End Get
        Set(value As String)
            _FJiten2 = value
        End Set
    End Property
    Public Property FJiten3 As String
        Get
            Return _FJiten3
        End Get
        Set(value As String)
            _FJiten3 = value
        End Set
    End Property
    Public Property FJiten4 As String
        Get
            Return _FJiten4
        End Get
        Set(value As String)
            _FJiten4 = value
        End Set
    End Property
    Public Property FJiten9 As String
        Get
            Return _FJiten9
        End Get
        Set(value As String)
            _FJiten9 = value
        End Set
    End Property

    Public Property YType1 As String
        Get
            Return _YType1
        End Get
        Set(value As String)
            _YType1 = value
        End Set
    End Property
    Public Property YType2 As String
        Get
            Return _YType2
        End Get
        Set(value As String)
            _YType2 = value
        End Set
    End Property
    Public Property YType3 As String
        Get
            Return _YType3
        End Get
        Set(value As String)
            _YType3 = value
        End Set
    End Property
    Public Property YType4 As String
        Get
            Return _YType4
        End Get
        Set(value As String)
            _YType4 = value
        End Set
    End Property
    Public Property YType5 As String
        Get
            Return _YType5
        End Get
        Set(value As String)
            _YType5 = value
        End Set
    End Property
    Public Property YType6 As String
        Get
            Return _YType6
        End Get
        Set(value As String)
            _YType6 = value
        End Set
    End Property
    Public Property YType9 As String
        Get
            Return _YType9
        End Get
        Set(value As String)
            _YType9 = value
        End Set
    End Property
    Public Property Tonpuku As String
        Get
            Return _Tonpuku
        End Get
        Set(value As String)
            _Tonpuku = value
        End Set
    End Property

    Public Property NReJikou As String
        Get
            Return _NReJikou
        End Get
        Set(value As String)
            _NReJikou = value
        End Set
    End Property

    ''' <summary>
    ''' CreateOPCD and LastUpdateOPCD are plain stored strings; nothing in this structure fills them
    ''' in, so they stay Nothing unless a caller sets them.
    ''' </summary>
    Public Property CreateOPCD As String
        Get
            Return _CreateOPCD
        End Get
        Set(ByVal value As String)
            _CreateOPCD = value
        End Set
    End Property


    Public Property LastUpdateOPCD As String
        Get
            Return _LastUpdateOPCD
        End Get
        Set(ByVal value As String)
            _LastUpdateOPCD = value
        End Set
    End Property

#End Region

End Structure
