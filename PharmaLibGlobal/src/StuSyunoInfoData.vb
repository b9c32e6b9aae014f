'有効な処方一覧
Public Structure StuSyunoInfoData
    ''' <summary>
    ''' A new instance has _No, _SyunoNissu and _YakkyokuZansu at 0 and all eight string fields at
    ''' Nothing.
    ''' </summary>
    Private _No As Int32
    Private _Key As String
    Private _RiyouCD As String
    Private _SistuCD As String
    Private _SyohouCD As String
    ''' <summary>
    ''' _SyunoDate and _DispSyunoDate are separate strings; setting one does not derive or refresh
    ''' the other. A caller that changes SyunoDate must also set DispSyunoDate itself if the two are
    ''' to agree.
    ''' </summary>
    Private _SyunoDate As String
    ''' <summary>
    ''' _SyunoNissu and _YakkyokuZansu are Int32 here, unlike the string fields of the same names in
    ''' StuSyohosenInfData. A value taken from there must be converted: CInt("30") gives 30, while
    ''' CInt("") throws InvalidCastException.
    ''' </summary>
    Private _SyunoNissu As Int32
    Private _YakkyokuZansu As Int32
    Private _DispSyunoDate As String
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

    Public Property SyohouCD() As String
        Get
            Return Me._SyohouCD
        End Get
        Set(value As String)
            Me._SyohouCD = value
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

    ''' <summary>
    ''' The setter accepts any Int32, including negative values; no range is enforced.
    ''' </summary>
    Public Property SyunoNissu() As Int32
        Get
            Return Me._SyunoNissu
        End Get
        Set(value As Int32)
            Me._SyunoNissu = value
        End Set
    End Property

    ''' <summary>
    ''' As with SyunoNissu, no check keeps the value at zero or above.
    ''' </summary>
    Public Property YakkyokuZansu() As Int32
        Get
            Return Me._YakkyokuZansu
        End Get
        Set(value As Int32)
            Me._YakkyokuZansu = value
        End Set
    End Property

    Public Property DispSyunoDate() As String
        Get
            Return Me._DispSyunoDate
        End Get
        Set(value As String)
            Me._DispSyunoDate = value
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
