' Written from its caller (VypocetMzdy.8.vb PocetDniMinulyVZ): the codes of
' PamMzdyVypocet.OdvodyNepravidelnyPrijem (an Integer). Uprava is the code under which a back month
' with no stored insured days counts as insured in full (VypocetMzdy.9.vb: "With no stored insured
' days and OdvodyNepravidelnyPrijem = 3, the whole back month counts as insured").

''' <summary>
''' Spôsob odvodov z nepravidelného príjmu (PamMzdyVypocet.OdvodyNepravidelnyPrijem)
''' </summary>
Public Enum enumNepravidelnyPrijem
    <Description("Úprava vymeriavacieho základu")> Uprava = 3
End Enum
