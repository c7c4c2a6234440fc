''' <summary>
''' Elcom is 0 and the default; FiskalPro is 1.
''' </summary>
Public Enum eVyrobcaRP
    <ComponentModel.Description("Elcom")>
    Elcom
    <ComponentModel.Description("FiskalPRO")>
    FiskalPro
    ' Added in round 18 (helper d): the register window's panels name these makers (only AutodromINT registers
    ' get new departments by hand, IKA registers keep their PLUs, obnedor registers take no VAT rate per department).
    <ComponentModel.Description("AutodromINT")>
    AutodromINT = 2
    <ComponentModel.Description("IKA")>
    IKA = 3
    <ComponentModel.Description("obnedor")>
    obnedor = 4
End Enum
