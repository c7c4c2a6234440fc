''' <summary>
''' Check result: OK 0, error 1, skipped 2.
''' </summary>
Public Enum eKontrolaStav
    OK = 0
    Chyba = 1
    Preskočené = 2
End Enum
