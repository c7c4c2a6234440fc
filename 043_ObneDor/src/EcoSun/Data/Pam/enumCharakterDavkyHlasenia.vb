' Report batch character, valued 1–3: report, corrective report or supplementary report, each with
' display text.
Imports System.ComponentModel

Namespace EcoSun.Data.Pam
Public Enum enumCharakterDavkyHlasenia
    <Description("hlásenie")> hlásenie = 1
    <Description("opravné hlásenie")> opravné_hlásenie = 2
    <Description("dodatočné hlásenie")> dodatočné_hlásenie = 3
End Enum
End Namespace
