Imports System.ComponentModel

#Region "OSS"

Public Enum eOssPlatca
    Mesačný
    Kvartálny
End Enum

Public Enum eOssVykazStav
    Riadne
    Opravné
    Dodatočné
    ' g012: 012 EditOssVykaz's radio items (another version's payment states, by position 0..2 of the same field)
    Nezaplateny = Riadne
    ZaplatenyCiastocne = Opravné
    Zaplateny = Dodatočné
End Enum

''' <summary>
''' Tovary's code is a blank and its value is -1. The other members' values equal their code
''' digits.
''' </summary>
Public Enum eOssVykazKod
    <Description("' ' Tovary")> Tovary = -1
    <Description("'1' TrojstrannýObchod")> TrojstrannýObchod = 1
    <Description("'2' Služby")> Služby = 2
End Enum

#End Region
