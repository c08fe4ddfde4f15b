''' <summary>
''' Extends PictureBox so each picture control can also carry five string values, each kept in its
''' own private field behind a read/write property with no checks. Nothing in this class reads those
''' values, and no setter changes what the control draws.
''' </summary>
Public Class BelvaNoPictureBox
    Inherits PictureBox
#Region "TAGS"
    ''' <summary>
    ''' A field that is never set stays Nothing, so code reading these properties must allow for
    ''' null.
    ''' </summary>
    Private _rsid As String
    Property rsid() As String
        Get
            Return _rsid
        End Get
        Set(ByVal Value As String)
            _rsid = Value
        End Set
    End Property

    Private _rsname As String
    Property rsname() As String
        Get
            Return _rsname
        End Get
        Set(ByVal Value As String)
            _rsname = Value
        End Set
    End Property

    Private _rsurl As String
    Property rsurl() As String
        Get
            Return _rsurl
        End Get
        Set(ByVal Value As String)
            _rsurl = Value
        End Set
    End Property

    ''' <summary>
    ''' Setting this only stores the string and leaves the control's Image as it is.
    ''' </summary>
    Private _rsphoto_url As String
    Property rsphoto_url() As String
        Get
            Return _rsphoto_url
        End Get
        Set(ByVal Value As String)
            _rsphoto_url = Value
        End Set
    End Property

    Private _rswebsite As String
    Property rswebsite() As String
        Get
            Return _rswebsite
        End Get
        Set(ByVal Value As String)
            _rswebsite = Value
        End Set
    End Property

#End Region

End Class
