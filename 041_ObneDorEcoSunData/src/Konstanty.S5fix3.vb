' Written from its callers (tDoklad.10.vb): the fixed roundings of prices converted from a foreign
' currency or discounted: to hundredths (cents), or not at all (999, as eZaokruhlenie.Nezaokrúhlovať).
Imports ObneDor.Fw.Data

Partial Public Module Konstanty
    Public Enum ZaokruhleniaCien
        SToby = eZaokruhlenie.Stotiny
        StotinyCent = eZaokruhlenie.Nezaokrúhlovať
    End Enum
End Module
