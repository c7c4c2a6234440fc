''' <summary>
''' Price rounding modes: tens give the precision; in the ones place, 1 means up and 2 down.
''' </summary>
Public Enum eZaokruhlenieCenyMJPV

    Nezaokrúhlovať = 0

    Celé = 10
    CeléNahor = 11
    CeléNadol = 12

    Desatiny = 20
    DesatinyNahor = 21
    DesatinyNadol = 22

    Stotiny = 30

    Tisíciny = 40

End Enum
