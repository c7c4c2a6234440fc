''' <summary>
''' The Code of the OPEN request, made from the Session number that the exchange sends with CONNECT,
''' so the exchange sees that the login answers its own connection.
''' </summary>
Friend Module Sign

    ''' <summary>
    ''' How the exchange itself signs the session number is not known here: the code is the session
    ''' number as sent.
    ''' </summary>
    Public Function GetSign(session As Integer) As String
        Return session.ToString(Globalization.CultureInfo.InvariantCulture)
    End Function
End Module
