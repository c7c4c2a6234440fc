' Batch character: new, corrective or additive, valued 1–3 with descriptions.
Imports System.ComponentModel

Namespace EcoSun.Data.Pam
Public Enum enumCharakterDavky
    <Description("Nová")> Nová = 1
    <Description("Opravná")> Opravná = 2
    <Description("Aditívna")> Aditívna = 3
End Enum
End Namespace
