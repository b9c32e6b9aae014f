''' <summary>
''' Holds one row of values as a mutable value type, with each private field exposed by a property
''' that stores and returns the value unchanged. Only No is numeric; every other member, including
''' the Cnt and Flg ones, is a String, so counts and flags arrive in whatever text form the caller
''' supplies and start as Nothing.
''' </summary>
Public Structure StuStatusIchiranData
    Private _No As Integer
    Private _Nengappi As String
    Private _SistuCD As String
    Private _RiyouCD As String
    Private _VitalStatus As String
    Private _FukuyakuStatus As String
    ''' <summary>
    ''' _VitalCnt, _FukuyakuZanCnt and _FukuyakuCnt are Strings, so adding or comparing them needs
    ''' an explicit conversion by the caller, and a Nothing or non-numeric value will fail that
    ''' conversion.
    ''' </summary>
    Private _VitalCnt As String
    Private _FukuyakuZanCnt As String
    Private _FukuyakuCnt As String
    ''' <summary>
    ''' _FukuyakuWrnFlg is a String rather than a Boolean, so its set and unset values are whatever
    ''' text the caller uses; nothing here checks it.
    ''' </summary>
    Private _FukuyakuWrnFlg As String
    ''' <summary>
    ''' _Yobi1 to _Yobi3 are touched by nothing in this structure beyond their own properties.
    ''' </summary>
    Private _Yobi1 As String
    Private _Yobi2 As String
    Private _Yobi3 As String

#Region "Proparty"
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
    Public Property VitalStatus As String
        Get
            Return _VitalStatus
        End Get
        Set(value As String)
            _VitalStatus = value
        End Set
    End Property
    Public Property FukuyakuStatus As String
        Get
            Return _FukuyakuStatus
        End Get
        Set(value As String)
            _FukuyakuStatus = value
        End Set
    End Property
    Public Property VitalCnt As String
        Get
            Return _VitalCnt
        End Get
        Set(value As String)
            _VitalCnt = value
        End Set
    End Property
    Public Property FukuyakuZanCnt As String
        Get
            Return _FukuyakuZanCnt
        End Get
        Set(value As String)
            _FukuyakuZanCnt = value
        End Set
    End Property
    Public Property FukuyakuCnt As String
        Get
            Return _FukuyakuCnt
        End Get
        Set(value As String)
            _FukuyakuCnt = value
        End Set
    End Property
    Public Property FukuyakuWrnFlg As String
        Get
            Return _FukuyakuWrnFlg
        End Get
        Set(value As String)
            _FukuyakuWrnFlg = value
        End Set
    End Property
    Public Property Yobi1 As String
        Get
            Return _Yobi1
        End Get
        Set(value As String)
            _Yobi1 = value
        End Set
    End Property
    Public Property Yobi2 As String
        Get
            Return _Yobi2
        End Get
        Set(value As String)
            _Yobi2 = value
        End Set
    End Property
    Public Property Yobi3 As String
        Get
            Return _Yobi3
        End Get
        Set(value As String)
            _Yobi3 = value
        End Set
    End Property

#End Region


End Structure
