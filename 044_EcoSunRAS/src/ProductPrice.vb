Imports ObneDor.EcoSun.Data.Pam

''' <summary>
''' Cena zbozi
''' </summary>
Public NotInheritable Class ProductPrice

    ''' <summary>
    ''' Deklarovany typ ceny (katalogova, jina)
    ''' </summary>
    Public Property PriceType As ProductPriceType

    Public Property Price As Decimal

    ''' <summary>
    ''' Price and PriceVAT are stored separately and nothing here computes one from the other,
    ''' so both must be set.
    ''' </summary>
    Public Property PriceVAT As Decimal

    ''' <summary>
    ''' Základní cena (Pokud je použita doplňková jednotka, tak se jinak nastavuje cena za ZakladniJednotku) 
    ''' </summary>
    Public Property BasePrice As Decimal

    ''' <summary>
    ''' Základní cena včetně DPH (Pokud je použita doplňková jednotka, tak se jinak nastavuje cena za ZakladniJednotku) 
    ''' </summary>
    Public Property BasePriceVAT As Decimal

    ''' <summary>
    ''' Mena tohoto zaznamu
    ''' </summary>
    Public Property Currency As String

    ''' <summary>
    ''' Cenova uroven
    ''' </summary>
    Public Property PriceLevel As Integer

    ''' <summary>
    ''' Marze
    ''' </summary>
    Public Property Markup As Decimal

    ''' <summary>
    ''' Friend properties are not visible outside the assembly, and Newtonsoft.Json skips
    ''' non-public members by default, so these are not serialized.
    ''' </summary>
    Friend Property PriceNezaok As Decimal
    Friend Property PriceVATNezaok As Decimal
End Class
