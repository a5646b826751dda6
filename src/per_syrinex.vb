''' <summary>
''' Holds one row of values: a group name, three amounts (periode1, periode2, saldo) that each have
''' a matching "c" amount, and four more strings. Values are only stored and returned. No property
''' computes, checks or rounds anything. An object is filled either through the full constructor or
''' by creating it empty and setting the properties one by one.
''' </summary>
Public Class per_syrinex
    ''' <summary>
    ''' The string fields stay Nothing until something sets them.
    ''' </summary>
    Private _groep As String
    ''' <summary>
    ''' The Double fields start at 0 when the parameterless constructor is used.
    ''' </summary>
    Private _periode1 As Double
    Private _periode1c As Double
    Private _periode2 As Double
    Private _periode2c As Double
    Private _saldo As Double
    Private _saldoc As Double
    Private _vw As String
    Private _vwoms As String
    Private _bal As String
    Private _baloms As String

    ''' <summary>
    ''' Leaves every amount at 0 and every string at Nothing, so the caller has to set the
    ''' properties afterwards.
    ''' </summary>
    Public Sub New()


    End Sub

    Public Property groep() As String
        Get
            Return _groep
        End Get
        Set(ByVal value As String)
            _groep = value
        End Set
    End Property

    ''' <summary>
    ''' The setter stores the value exactly as given, so negative values, NaN and infinity are kept
    ''' unchanged.
    ''' </summary>
    Public Property periode1() As Double
        Get
            Return _periode1
        End Get
        Set(ByVal value As Double)
            _periode1 = value
        End Set
    End Property


    Public Property periode2() As Double
        Get
            Return _periode2
        End Get
        Set(ByVal value As Double)
            _periode2 = value
        End Set
    End Property


    ''' <summary>
    ''' saldo is stored independently. It is not derived from periode1 or periode2, so the caller
    ''' must keep it consistent.
    ''' </summary>
    Public Property saldo() As Double
        Get
            Return _saldo
        End Get
        Set(ByVal value As Double)
            _saldo = value
        End Set
    End Property

    ''' <summary>
    ''' The "c" amounts are plain stored values that never depend on their unsuffixed counterparts.
    ''' </summary>
    Public Property periode1c() As Double
        Get
            Return _periode1c
        End Get
        Set(ByVal value As Double)
            _periode1c = value
        End Set
    End Property


    Public Property periode2c() As Double
        Get
            Return _periode2c
        End Get
        Set(ByVal value As Double)
            _periode2c = value
        End Set
    End Property


    Public Property saldoc() As Double
        Get
            Return _saldoc
        End Get
        Set(ByVal value As Double)
            _saldoc = value
        End Set
    End Property
    ''' <summary>
    ''' Like the other string properties, this accepts Nothing or an empty string with no check.
    ''' </summary>
    Public Property vw() As String
        Get
            Return _vw
        End Get
        Set(ByVal value As String)
            _vw = value
        End Set
    End Property

    Public Property vwoms() As String
        Get
            Return _vwoms
        End Get
        Set(ByVal value As String)
            _vwoms = value
        End Set
    End Property

    Public Property bal() As String
        Get
            Return _bal
        End Get
        Set(ByVal value As String)
            _bal = value
        End Set
    End Property

    Public Property baloms() As String
        Get
            Return _baloms
        End Get
        Set(ByVal value As String)
            _baloms = value
        End Set
    End Property

    ''' <summary>
    ''' Argument order differs from field order: the three plain amounts come first, then the three
    ''' "c" amounts. For example, New("A", 1, 2, 3, 4, 5, 6, ...) gives periode1=1, periode2=2,
    ''' saldo=3, periode1c=4, periode2c=5 and saldoc=6, so positional callers must keep this order.
    ''' </summary>
    Public Sub New(ByVal groep As String, ByVal periode1 As Double, ByVal periode2 As Double, ByVal saldo As Double, ByVal periode1c As Double, ByVal periode2c As Double, ByVal saldoc As Double, ByVal vw As String, ByVal vwoms As String, ByVal bal As String, ByVal baloms As String)
        _groep = groep
        _periode1 = periode1
        _periode2 = periode2
        _saldo = saldo
        _periode1c = periode1c
        _periode2c = periode2c
        _saldoc = saldoc
        _vw = vw
        _vwoms = vwoms
        _bal = bal
        _baloms = baloms
    End Sub

End Class
