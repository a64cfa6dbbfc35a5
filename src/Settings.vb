''' <summary>
''' A stored card type, one Setting element of datacards.xml. tags holds its row values.
''' </summary>
Public Class Settings
    Private _namn As String
    Private _columns As Integer
    Private _turn As Integer
    Private _turndir As String
    Private _stopp As Integer
    Private _sortcr As Integer
    ''' <summary>
    ''' Because this field is ReadOnly and created with the object, tags is never Nothing, so
    ''' callers fill it with Add instead of assigning a new list.
    ''' </summary>
    Private ReadOnly _tags As New List(Of String)
    Public Property namn As String
        Get
            Return _namn
        End Get
        Set(ByVal value As String)
            _namn = value
        End Set
    End Property
    Public Property columns As Integer
        Get
            Return _columns
        End Get
        Set(ByVal value As Integer)
            _columns = value
        End Set
    End Property
    Public Property turn As Integer
        Get
            Return _turn
        End Get
        Set(ByVal value As Integer)
            _turn = value
        End Set
    End Property
    Public Property turndir As String
        Get
            Return _turndir
        End Get
        Set(ByVal value As String)
            _turndir = value
        End Set
    End Property
    Public Property stopp As Integer
        Get
            Return _stopp
        End Get
        Set(ByVal value As Integer)
            _stopp = value
        End Set
    End Property
    ''' <summary>
    ''' The main form lists types by this value, lowest first, so a type with sortcr 1 comes before
    ''' one with 2.
    ''' </summary>
    Public Property sortcr As Integer
        Get
            Return _sortcr
        End Get
        Set(ByVal value As Integer)
            _sortcr = value
        End Set
    End Property
    ''' <summary>
    ''' Hands out the field itself, so adding to or clearing the returned list changes what this
    ''' instance holds.
    ''' </summary>
    Public ReadOnly Property tags As List(Of String)
        Get
            Return _tags
        End Get
    End Property
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Sets every stored value except tags, which starts empty, so a caller that needs row values
    ''' adds them afterwards.
    ''' </summary>
    Public Sub New(ByVal namn As String, ByVal columns As Integer, ByVal turn As Integer, ByVal turndir As String, ByVal stopp As Integer, ByVal sortcr As Integer)
        _namn = namn
        _columns = columns
        _turn = turn
        _turndir = turndir
        _stopp = stopp
        _sortcr = sortcr
    End Sub
End Class
