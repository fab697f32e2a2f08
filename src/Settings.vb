''' <summary>
''' Holds three configuration values that Form2 saves to FileConfg with XmlSerializer, which
''' requires the public parameterless constructor.
''' </summary>
<Serializable()> _
Public Class Settings
    Public _number As Integer
    Public _MyAddress As String
    Public _Kakutyo As String

    Public Property Number() As Integer
        Get
            Return _number
        End Get
        Set(ByVal value As Integer)
            _number = value
        End Set
    End Property

    Public Property MyAddress() As String
        Get
            Return _MyAddress
        End Get
        Set(ByVal value As String)
            _MyAddress = value
        End Set
    End Property

    Public Property Kakutyo() As String
        Get
            Return _Kakutyo
        End Get
        Set(ByVal value As String)
            _Kakutyo = value
        End Set
    End Property

    ''' <summary>
    ''' These defaults, Number 0, MyAddress a single space and Kakutyo "VMG", are what a first save
    ''' writes.
    ''' </summary>
    Public Sub New()
        _number = 0
        _MyAddress = " "
        _Kakutyo = "VMG"
    End Sub
End Class
