''' <summary>
''' Definuje základné rozhranie pre všetky typy loggerov.
''' </summary>
Public Interface ILogger
    Inherits IDisposable

    ''' <summary>
    ''' Nahlási informačnú správu netýkajúcu sa chyby.
    ''' </summary>
    Sub ReportInfo(message As String)

    ''' <summary>
    ''' Nahlási chybu.
    ''' </summary>
    Sub ReportError(message As String)

    ''' <summary>
    ''' Nahlási chybu.
    ''' </summary>
    Sub ReportError(ex As Exception)
End Interface
