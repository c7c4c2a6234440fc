Public Enum ePropertySaPouziva
    Neurcene = 0
    Nie = 1
    Ano = 2
    ''' <summary>
    ''' 100 and 101 sit apart from the 0 to 2 range.
    ''' </summary>
    Obrirex = 100
    Alderio = 101
    ' Names other files use for the members above.
    NeurcenePouzivanie = Neurcene
    NEPouziva = Nie
    JePovinna = Ano
    ObrirexOnly = Obrirex
    AlderioOnly = Alderio
End Enum
