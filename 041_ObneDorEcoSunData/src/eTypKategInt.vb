' Written from its caller (tDokladPEValidator): the order category of a received document. ObjednavkaC and
' ObjednavkaV are the order kinds the report-date rule looks for; a document that is no order has none.
Public Enum eTypKategInt
    Ziadna = 0
    ObjednavkaC = 1
    ObjednavkaV = 2
End Enum
