''' <summary>
''' Plain data holder for one vehicle, with each property backed by a private field and no
''' validation. Miles, Proposed, Actual and Cost are exposed as Single or Decimal but stored in
''' String fields, so every get and set goes through Visual Basic's implicit conversion: setting
''' Miles to 12.5 stores the text form of 12.5, and reading it parses that text back into a Single.
''' CarCollection fills these properties from String parameters, so a value such as "abc" fails when
''' assigned rather than being kept as text.
''' </summary>
Public Class Car
    Private _make As String
    Private _model As String
    Private _year As String
    Private _color As String
    Private _VIN As String
    Private _miles As String
    Private _body As String
    Private _trans As String
    Private _proposed As String
    Private _actual As String
    Private _cost As String
    Private _imagepath As String
    Private _desc As String
    Public Property Make() As String
        Get
            Return _make
        End Get
        Set(value As String)
            _make = value
        End Set
    End Property
    Public Property Model() As String
        Get
            Return _model
        End Get
        Set(value As String)
            _model = value
        End Set
    End Property
    Public Property Year() As String
        Get
            Return _year
        End Get
        Set(value As String)
            _year = value
        End Set
    End Property
    Public Property Color() As String
        Get
            Return _color
        End Get
        Set(value As String)
            _color = value
        End Set
    End Property
    Public Property VIN() As String
        Get
            Return _VIN
        End Get
        Set(value As String)
            _VIN = value
        End Set
    End Property
    Public Property Miles() As Single
        Get
            Return _miles
        End Get
        Set(value As Single)
            _miles = value
        End Set
    End Property
    Public Property Body() As String
        Get
            Return _body
        End Get
        Set(value As String)
            _body = value
        End Set
    End Property
    Public Property Transmission() As String
        Get
            Return _trans
        End Get
        Set(value As String)
            _trans = value
        End Set
    End Property
    Public Property Proposed() As Decimal
        Get
            Return _proposed
        End Get
        Set(value As Decimal)
            _proposed = value
        End Set
    End Property
    Public Property Actual() As Decimal
        Get
            Return _actual
        End Get
        Set(value As Decimal)
            _actual = value
        End Set
    End Property
    Public Property Cost() As Decimal
        Get
            Return _cost
        End Get
        Set(value As Decimal)
            _cost = value
        End Set
    End Property
    Public Property ImagePath() As String
        Get
            Return _imagepath
        End Get
        Set(value As String)
            _imagepath = value
        End Set
    End Property
    Public Property Description() As String
        Get
            Return _desc
        End Get
        Set(value As String)
            _desc = value
        End Set
    End Property
End Class
