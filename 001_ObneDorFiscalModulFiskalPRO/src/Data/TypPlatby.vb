Namespace Data
    ''' <summary>
    ''' Third party lib (ObneDor.FiscalPro) defines own TypPlatby enum that starts from seq 1. 
    ''' We need it to start with zero so we can avoid off-by-one bugs in our workflows.
    ''' </summary>
    Public Enum TypPlatby
        ''' <summary>
        ''' Prijem: Paragon a faktury
        ''' </summary>
        Prijem = 0

        ''' <summary>
        ''' Vratenie: Kreditne poznamky
        ''' </summary>
        Vratenie = 1
    End Enum
End Namespace
