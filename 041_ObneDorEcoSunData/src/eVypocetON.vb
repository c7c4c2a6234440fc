''' <summary>
''' Values step by 100; 0 is unassigned, so an unset field names no member.
''' </summary>
Public Enum eVypocetON
    Hodnoty = 100
    Poctu = 200
    Hmotnosti = 300
    Objemu = 400
End Enum
