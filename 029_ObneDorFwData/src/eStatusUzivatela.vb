''' <summary>
''' No 0 member, so an unset field is neither internal nor external.
''' </summary>
Public Enum eStatusUzivatela
    <DescriptionEN("Internal")>
    Interný = 1
    <DescriptionEN("External")>
    Externý = 2
End Enum
