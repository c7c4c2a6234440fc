''' <summary>
''' Written from its callers (uctZavTyp.UctovnaJednotka; 012 ExportToXmlUctZav writes "mala"/"velka" into the
''' statement's XML header): the size class of the accounting unit a financial statement is for.
''' </summary>
Public Enum eUctZavJednotka
    <System.ComponentModel.Description("Malá účtovná jednotka")>
    Mala = 0
    <System.ComponentModel.Description("Veľká účtovná jednotka")>
    Velka = 1
End Enum
