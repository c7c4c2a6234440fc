Imports ObneDor.Fw.Base
Imports ObneDor.SelneRix.Data

Namespace SelneRix.Win.Pam
''' <summary>
''' Being a structure, every assignment or list read makes a copy, so setting a property on a copy
''' leaves the stored line unchanged. A new line starts with an empty Guid, zero numbers and Nothing
''' strings and references.
''' </summary>
Public Structure PomPrevodPrikaz

    ''' <summary>  
    ''' Help 3332  
    ''' </summary> 
    Property CisloPP As Integer

    ''' <summary>  
    ''' Help 3333  
    ''' </summary> 
    Property Meno As String

    ''' <summary>  
    ''' Help 3335  
    ''' </summary> 
    Property MzdaNaUcet As Decimal

    ''' <summary>  
    ''' Help 3336  
    ''' </summary> 
    Property HlUcet As tBankovyUcet

    ''' <summary>  
    ''' Help 3337  
    ''' </summary> 
    Property Variabilny As enumMaskaSymbolovUhrady

    ''' <summary>  
    ''' Help 3338  
    ''' </summary> 
    Property VariabilnyHodnota As String

    ''' <summary>  
    ''' Help 3339  
    ''' </summary> 
    Property Konstantny As String

    ''' <summary>  
    ''' Help 3340  
    ''' </summary> 
    Property Specificky As enumMaskaSymbolovUhrady

    ''' <summary>  
    ''' Help 3341  
    ''' </summary> 
    Property SpecifickyHodnota As String

    ''' <summary>  
    ''' Help 3342  
    ''' </summary> 
    Property Poznamka As enumPoznamkaPrikazu

    ''' <summary>  
    ''' Help 3343  
    ''' </summary> 
    Property PoznamkaHodnota As String

    ''' <summary>  
    ''' Help 3344  
    ''' </summary> 
    Property Zamestnanec As String

    ''' <summary>  
    ''' Help 3345  
    ''' </summary> 
    Property Mesiac As Integer

    ''' <summary>  
    ''' Help 3346  
    ''' </summary> 
    Property Rok As Integer

    ''' <summary>  
    ''' Help 3347  
    ''' </summary> 
    Property PracPomerOid As Guid

    ''' <summary>  
    ''' Help 3334  
    ''' </summary> 
    Property HS As tHS

    ''' <summary>  
    ''' Help 3354  
    ''' </summary> 
    Property Uhradene As Decimal
    ''' <summary>  
    ''' Help 3348  
    ''' </summary> 
    Property Oid As Guid

    ''' <summary>  
    ''' Help 3349  
    ''' </summary> 
    Property Nazov As String
    ''' <summary>  
    ''' Help 3350  
    ''' </summary> 
    Property Ucel As String
    ''' <summary>  
    ''' Help 3351  
    ''' </summary> 
    Property Ciastka As Decimal
    ''' <summary>  
    ''' Help 3352  
    ''' </summary> 
    Property CisloHS As String
    ''' <summary>  
    ''' Help 3353  
    ''' </summary> 
    Property PoznamkaSF As enumPoznamkaPrikazuSF

    ''' <summary>
    ''' With no access modifier this property is Public, like every other member of the structure.
    ''' </summary>
    Property PamZrazka As tPamZrazky

End Structure
End Namespace
