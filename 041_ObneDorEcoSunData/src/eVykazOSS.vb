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
