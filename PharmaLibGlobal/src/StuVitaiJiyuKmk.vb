''' <summary>
''' Holds one row of values as a mutable value type, exposing each private field through a property
''' that stores and returns the value unchanged. The four Single bounds and the Integer _Syosuten
''' start at 0, _RequiredFlg starts at False, and the String members start as Nothing.
''' </summary>
Public Structure StuVitaiJiyuKmk

    Private _No As Integer
    Private _Key As String
    Private _Name As String
    Private _Unit As String
    ''' <summary>
    ''' _Syosuten is stored without a range check, so a negative or very large value is kept exactly
    ''' as given.
    ''' </summary>
    Private _Syosuten As Integer
    ''' <summary>
    ''' MinVal, MaxVal, NormalMinVal and NormalMaxVal are independent; no setter enforces MinVal
    ''' &lt;= MaxVal or that the Normal bounds lie inside them, so code comparing a reading against
    ''' them must not assume that order. With all four left at 0, a test such as value &gt;= MinVal
    ''' And value &lt;= MaxVal passes only for 0.
    ''' </summary>
    Private _MinVal As Single
    Private _MaxVal As Single
    Private _NormalMinVal As Single
    Private _NormalMaxVal As Single
    ''' <summary>
    ''' _RequiredFlg defaults to False, so an instance built without setting it has RequiredFlg
    ''' False.
    ''' </summary>
    Private _RequiredFlg As Boolean
    Private _Etc As String
    Private _Biko As String

    Private _CreateOPCD As String
    Private _LastUpdateOPCD As String

#Region "Properties"
    Public Property No As Integer
        Get
            Return _No
        End Get
        Set(ByVal value As Integer)
            _No = value
        End Set
    End Property

    Public Property Key As String
        Get
            Return _Key
        End Get
        Set(ByVal value As String)
            _Key = value
        End Set
    End Property

    Public Property Name As String
        Get
            Return _Name
        End Get
        Set(ByVal value As String)
            _Name = value
        End Set
    End Property

    Public Property Unit As String
        Get
            Return _Unit
        End Get
        Set(ByVal value As String)
            _Unit = value
        End Set
    End Property

    Public Property Syosuten As Integer
        Get
            Return _Syosuten
        End Get
        Set(ByVal value As Integer)
            _Syosuten = value
        End Set
    End Property

    Public Property MinVal As Single
        Get
            Return _MinVal
        End Get
        Set(ByVal value As Single)
            _MinVal = value
        End Set
    End Property

    Public Property MaxVal As Single
        Get
            Return _MaxVal
        End Get
        Set(ByVal value As Single)
            _MaxVal = value
        End Set
    End Property

    Public Property NormalMinVal As Single
        Get
            Return _NormalMinVal
        End Get
        Set(ByVal value As Single)
            _NormalMinVal = value
        End Set
    End Property

    Public Property NormalMaxVal As Single
        Get
            Return _NormalMaxVal
        End Get
        Set(ByVal value As Single)
            _NormalMaxVal = value
        End Set
    End Property

    Public Property RequiredFlg As Boolean
        Get
            Return _RequiredFlg
        End Get
        Set(ByVal value As Boolean)
            _RequiredFlg = value
        End Set
    End Property

    Public Property Etc As String
        Get
            Return _Etc
        End Get
        Set(ByVal value As String)
            _Etc = value
        End Set
    End Property

    Public Property Biko As String
        Get
            Return _Biko
        End Get
        Set(ByVal value As String)
            _Biko = value
        End Set
    End Property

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
