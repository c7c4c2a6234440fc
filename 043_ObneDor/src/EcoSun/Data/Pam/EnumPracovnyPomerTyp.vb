' Kinds of legal relationship for work, valued 1–4, with Description attributes supplying the
' Slovak display text for each.
Imports System.ComponentModel

Namespace EcoSun.Data.Pam
Public Enum EnumPracovnyPomerTyp
    <Description("Pracovný pomer")> Pracovný_pomer = 1
    <Description("Štátnozamestnanecký pomer")> Štátnozamestnanecký_pomer = 2
    <Description("Zmluva o profesionálnom vykonávaní športu")> Profesionálny_športovec = 3
    <Description("Iný právny vzťah")> Iný_Právny_vzťah = 4
End Enum

End Namespace
