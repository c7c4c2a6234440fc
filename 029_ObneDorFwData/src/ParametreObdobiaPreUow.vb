''' <summary>
''' Trieda pre odovzdanie parametrov uow, ktoré môžu byť zmenené
''' </summary>
Public Class ParametreObdobiaPreUow
    ''' <summary>
    ''' Assigning through the properties fills the padded string forms at construction.
    ''' </summary>
    Public Sub New(ByVal lObdobieOd As Integer, ByVal lObdobieDo As Integer)
        ObdobieOd = lObdobieOd
        ObdobieDo = lObdobieDo
    End Sub
    Private _Rok As String
    Public Property Rok As String
        Get
            Return _Rok
        End Get
        Set(ByVal value As String)
            _Rok = value
        End Set
    End Property
    Private _ObdobieOdStr As String
    ''' <summary>
    ''' Has no setter; it changes only when ObdobieOd is set.
    ''' </summary>
    Public ReadOnly Property ObdobieOdStr As String
        Get
            Return _ObdobieOdStr
        End Get
    End Property

    Private _ObdobieOd As Integer
    Public Property ObdobieOd As Integer
        Get
            Return _ObdobieOd
        End Get
        Set(ByVal value As Integer)
            _ObdobieOd = value
            ' Pads to at least two characters: 3 gives "03", while 12 and 123 stay as they are.
            _ObdobieOdStr = CType(_ObdobieOd, String).PadLeft(2, "0")
        End Set
    End Property

    Private _ObdobieDoStr As String
    Public ReadOnly Property ObdobieDoStr As String
        Get
            Return _ObdobieDoStr
        End Get
    End Property

    Private _ObdobieDo As Integer
    Public Property ObdobieDo As Integer
        Get
            Return _ObdobieDo
        End Get
        Set(ByVal value As Integer)
            _ObdobieDo = value
            _ObdobieDoStr = CType(_ObdobieDo, String).PadLeft(2, "0")
        End Set
    End Property
    ''' <summary>
    ''' Untyped, so it returns Object; for example, 3 and 3 give "03", and 3 and 5 give "03-05".
    ''' </summary>
    Public ReadOnly Property dajRozsahObdobi
        Get
            If ObdobieOd = ObdobieDo Then Return ObdobieOdStr
            Return ObdobieOdStr + "-" + ObdobieDoStr
        End Get
    End Property
End Class
