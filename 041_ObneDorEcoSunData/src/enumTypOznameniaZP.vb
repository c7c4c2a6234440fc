' Written from its callers (tPamPracovnyPomer.vb, VypocetOznameniaZP2.vb set tPamOznamenieZP.Typ with it):
' the values are the ones the same calls store in the older copy of the payroll (043
' tPamPracovnyPomer.vb ".Typ = 1", VypocetOznameniaZP2.vb ".Typ = 3").

''' <summary>
''' Typ oznámenia zdravotnej poisťovni (tPamOznamenieZP.Typ)
''' </summary>
Public Enum enumTypOznameniaZP
    <Description("Žiadne")> Ziadne = 1
    <Description("Vznik")> Vznik = 3
End Enum
