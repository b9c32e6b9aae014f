''' <summary>
''' Holds one row of values as a value type: sixteen private fields, one Int32 and fifteen strings,
''' each exposed through a read-write property that stores and returns the value unchanged with no
''' checks. Because it is a Structure, assigning it to another variable or passing it ByVal copies
''' every field, so a change made through one copy never shows in another. A new instance starts
''' with No at 0 and every string property at Nothing rather than an empty string, so callers that
''' read Length or call string methods must first check for Nothing.
''' </summary>
Public Structure StuFukuyakuIchiranData
    ''' <summary>
    ''' _No is the only numeric field. As an Int32 it holds values from -2147483648 to 2147483647
    ''' and defaults to 0, so an unset row cannot be told apart from one explicitly set to 0.
    ''' </summary>
    Private _No As Int32
    Private _Key As String
    Private _RiyouCD As String
    Private _SistuCD As String
    Private _RiyouNm As String
    Private _RiyouKana As String
    Private _RoomNm As String
    Private _GenCD As String
    Private _pict As String
    ''' <summary>
    ''' _Nengappi is kept as a string, so no date format is checked or parsed here; any text,
    ''' including an empty string or Nothing, is stored exactly as given.
    ''' </summary>
    Private _Nengappi As String
    Private _FukuyakuInf As String
    ''' <summary>
    ''' _Yobi1 to _Yobi3 are plain strings with no logic attached beyond their pass-through
    ''' properties.
    ''' </summary>
    Private _Yobi1 As String
    Private _Yobi2 As String
    Private _Yobi3 As String
    ''' <summary>
    ''' _CreateOPCD and _LastUpdateOPCD are independent fields; setting one never updates the other,
    ''' and nothing here fills either automatically.
    ''' </summary>
    Private _CreateOPCD As String
    Private _LastUpdateOPCD As String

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

    Public Property GenCD() As String
        Get
            Return Me._GenCD
        End Get
        Set(value As String)
            Me._GenCD = value
        End Set
    End Property

    Public Property pict() As String
        Get
            Return Me._pict
        End Get
        Set(value As String)
            Me._pict = value
        End Set
    End Property

    Public Property Nengappi() As String
        Get
            Return Me._Nengappi
        End Get
        Set(value As String)
            Me._Nengappi = value
        End Set
    End Property

    Public Property FukuyakuInf() As String
        Get
            Return Me._FukuyakuInf
        End Get
        Set(value As String)
            Me._FukuyakuInf = value
        End Set
    End Property

    Public Property Yobi1() As String
        Get
            Return Me._Yobi1
        End Get
        Set(value As String)
            Me._Yobi1 = value
        End Set
    End Property

    Public Property Yobi2() As String
        Get
            Return Me._Yobi2
        End Get
        Set(value As String)
            Me._Yobi2 = value
        End Set
    End Property

    Public Property Yobi3() As String
        Get
            Return Me._Yobi3
        End Get
        Set(value As String)
            Me._Yobi3 = value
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
