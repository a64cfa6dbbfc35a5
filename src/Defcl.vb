''' <summary>
''' Two plain data holders: Kortrad2c carries a pair of string lists and kortrad3c carries four
''' separate strings. Each is filled once by its constructor and can then be read or replaced
''' through matching properties. Neither class checks its values, so Nothing passes through
''' unchanged.
''' </summary>
Public Class Kortrad2c
    Private _visa As List(Of String)
    Private _visailist As List(Of String)
    Public Property visa As List(Of String)
        Get
            Return _visa
        End Get
        Set(ByVal value As List(Of String))
            _visa = value
        End Set
    End Property
    Public Property visailist As List(Of String)
        Get
            Return _visailist
        End Get
        Set(ByVal value As List(Of String))
            _visailist = value
        End Set
    End Property
    ''' <summary>
    ''' The lists are stored as references, not copied, so later changes the caller makes to them
    ''' show up through visa and visailist, and changes made through the properties show up for the
    ''' caller.
    ''' </summary>
    Public Sub New(ByVal visa As List(Of String), ByVal visailista As List(Of String))
        _visa = visa
        _visailist = visailista
    End Sub
End Class

Public Class kortrad3c
    Private _visav As String
    Private _visah As String
    Private _visailistv As String
    Private _visailisth As String
    Public Property visav As String
        Get
            Return _visav
        End Get
        Set(ByVal value As String)
            _visav = value
        End Set
    End Property
    Public Property visah As String
        Get
            Return _visah
        End Get
        Set(ByVal value As String)
            _visah = value
        End Set
    End Property

    Public Property visailistv As String
        Get
            Return _visailistv
        End Get
        Set(ByVal value As String)
            _visailistv = value
        End Set
    End Property
    Public Property visailisth As String
        Get
            Return _visailisth
        End Get
        Set(ByVal value As String)
            _visailisth = value
        End Set
    End Property
    ''' <summary>
    ''' Each argument goes to the field with the matching name, and no value is checked or trimmed.
    ''' </summary>
    Public Sub New(ByVal visav As String, ByVal visah As String, ByVal visailistv As String, ByVal visailisth As String)
        _visav = visav
        _visah = visah
        _visailistv = visailistv
        _visailisth = visailisth

    End Sub
End Class
