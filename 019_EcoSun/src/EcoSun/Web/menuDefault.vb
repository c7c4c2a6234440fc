Namespace EcoSun.Web
''' <summary>
'''Menu Kam sa NEBUDE PRIDAVAT!
''' </summary>
''' <remarks></remarks>
Public Enum EnumMenuKam
    All = 0
    LenEditForm = 1
    LenGridForm = 2
End Enum

Public Enum MenuEditMod
    Nic = 0
    Novy = 1
    Oprava = 2
    ''' <summary>
    ''' OpravaNovy = 3 equals Novy (1) Or Oprava (2).
    ''' </summary>
    OpravaNovy = 3
End Enum


''' <summary>
''' Struktura Riadkov Menu.
''' </summary>
''' <remarks></remarks>
Public Structure strucMenu
    Dim Text As String
    Dim Meno As String
    Dim ObrazokUrl As String
    Dim JavaScript As String
    Dim Nechcem As Boolean
    Dim Rodic As String
    Dim Nahradnik As Boolean
    ''' <summary>
    ''' Unset enum fields stay 0, which is All and Nic.
    ''' </summary>
    Dim NieNaEditform As EnumMenuKam
    Dim WebEditModE As MenuEditMod
End Structure




End Namespace
