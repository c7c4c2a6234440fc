''' <summary>
''' Device permission: allowed 10, blocked 20; 0 is no member.
''' </summary>
Public Enum enumPovolenieMobilZar
    Povolene = 10
    Zablokovane = 20
End Enum
