''' <summary>
''' Keeps records as a three-level tree of plain holders: an xmlMember owns a list of xmlFloor
''' objects, and each xmlFloor owns a list of xmlRoom objects. Every scalar value is stored as a
''' String with no conversion or checking, so empty or null values pass through unchanged. The lists
''' are created along with their owner and have no setter, so callers build the tree by adding to
''' them in place.
''' </summary>
Public Class xmlFloor


    Private _floor As String
    ''' <summary>
    ''' Created empty here, so rooms never returns Nothing; a new floor has zero rooms until callers
    ''' Add to it.
    ''' </summary>
    Private _rooms As New List(Of xmlRoom)
    Sub New(ByVal floor As String)
        _floor = floor
    End Sub
    Public ReadOnly Property rooms() As List(Of xmlRoom)
        Get
            Return _rooms
        End Get
    End Property
    Property floor() As String
        Get
            Return _floor
        End Get
        Set(ByVal Value As String)
            _floor = Value
        End Set
    End Property
End Class
Public Class xmlMember


    Private _no As String
    Private _addr As String
    Private _imgNo As String
    Private _lat As String
    Private _lng As String
    Private _floors As New List(Of xmlFloor)
    Public Sub New(ByVal no As String, ByVal addr As String, ByVal imgNo As String, ByVal lat As String, ByVal lng As String)
        _no = no
        _addr = addr
        _imgNo = imgNo
        _lat = lat
        _lng = lng
    End Sub
    ''' <summary>
    ''' Read-only, so the same list object lives as long as the member, and anything holding this
    ''' reference sees later additions.
    ''' </summary>
    Public ReadOnly Property floors() As List(Of xmlFloor)
        Get
            Return _floors
        End Get
    End Property
    Public Property no() As String
        Get
            Return _no
        End Get
        Set(ByVal Value As String)
            _no = Value
        End Set
    End Property
    Public Property addr() As String
        Get
            Return _addr
        End Get
        Set(ByVal Value As String)
            _addr = Value
        End Set
    End Property
    Public Property imgNo() As String
        Get
            Return _imgNo
        End Get
        Set(ByVal Value As String)
            _imgNo = Value
        End Set
    End Property
    Public Property lat() As String
        Get
            Return _lat
        End Get
        Set(ByVal Value As String)
            _lat = Value
        End Set
    End Property
    Public Property lng() As String
        Get
            Return _lng
        End Get
        Set(ByVal Value As String)
            _lng = Value
        End Set
    End Property
End Class
Public Class xmlRoom


    Private _userName As String
    Private _roomNumber As String
    ''' <summary>
    ''' Unlike the lists above, this one is not created here; it stays Nothing unless the
    ''' constructor or setter supplies one.
    ''' </summary>
    Private _category As ArrayList
    Private _limit As String
    Public Property userName() As String
        Get
            Return _userName
        End Get
        Set(ByVal Value As String)
            _userName = Value
        End Set
    End Property
    Public Property roomNumber() As String
        Get
            Return _roomNumber
        End Get
        Set(ByVal Value As String)
            _roomNumber = Value
        End Set
    End Property
    Public Property category() As ArrayList
        Get
            Return _category
        End Get
        Set(ByVal Value As ArrayList)
            _category = Value
        End Set
    End Property
    Public Property limit() As String
        Get
            Return _limit
        End Get
        Set(ByVal Value As String)
            _limit = Value
        End Set
    End Property
    Public Sub New(ByVal userName As String, ByVal roomNumber As String, ByVal limit As String, ByVal category As ArrayList)
        _userName = userName
        _roomNumber = roomNumber
        _limit = limit
        ' Keeps the caller's ArrayList itself, not a copy, so later changes the caller makes to it
        ' also show up through category.
        _category = category
    End Sub
End Class
