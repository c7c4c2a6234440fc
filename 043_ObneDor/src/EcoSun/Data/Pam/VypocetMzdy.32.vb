' Declares a value-type record nested in the partial VypocetMzdy class that bundles a month and
' year, employee and employment Guids, a code, validity text, dates, a type number and an entry
' mode for one PamOznamenieZP item; it has no logic of its own.
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data.Pam.Tabulky.PamMzdy
Imports ObneDor.EcoSun.Data.CisTab.CisLokalit
Imports ObneDor.EcoSun.Data.CisTab.CisBanky
Imports ObneDor.EcoSun.Data.CisTab.TabLekari
Imports ObneDor.EcoSun.Data.CisTab.CisPoistovne
Imports ObneDor.EcoSun.Data.Pam.Tabulky.PamMesMzdy
Imports ObneDor.EcoSun.Data.Pam.Tabulky

Namespace EcoSun.Data.Pam
Partial Public Class VypocetMzdy
    Implements IDisposable

    ''' <summary>
    ''' As a Structure, each assignment or argument pass copies it, so changing a copy's property
    ''' leaves the original unchanged.
    ''' </summary>
    Public Structure PamOznamenieZP
        Public Property Mesiac As Integer
        Public Property Rok As Integer
        Public Property ZamestnanecOid As Guid
        Public Property PracPomerOid As Guid
        Public Property Identifikator As Guid
        Public Property Kod As String
        Public Property Platnost As String
        ''' <summary>
        ''' Unset DateTime properties hold DateTime.MinValue.
        ''' </summary>
        Public Property Datum As DateTime
        Public Property Typ As Integer
        Public Property NepravidSmeny As Boolean
        Public Property DatumVytvoreniaZaznamu As DateTime
        Public Property SposobZadania As enumSposobZadaniaOznameniaZP
    End Structure
End Class
End Namespace
