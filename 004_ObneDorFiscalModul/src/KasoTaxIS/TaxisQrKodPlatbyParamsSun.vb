Namespace KasoTaxIS
''' <summary>
''' Parametre pre prípravu platby - QR kód generovaný taxISom
''' </summary>
Public Class TaxisQrKodPlatbyParamsSun
    ''' <summary>
    ''' Suma v EUR
    ''' </summary>
    Public Property Suma() As Decimal
    ''' <summary>
    ''' IBAN uctu
    ''' </summary>
    Public Property IBAN() As String
    ''' <summary>
    ''' Nazov uctu
    ''' </summary>
    Public Property NazovUctu() As String
    ''' <summary>
    '''  Poznamka k platbe. Pri platbe kartou je to meno obchodnika, ktore sa uzivatelovi zobrazi na displeji terminalu
    ''' </summary>
    Public Property Info() As String
    ''' <summary>
    ''' Datum splatnosti faktury
    ''' </summary>
    Public Property DatumSplatnosti() As Date
    ''' <summary>
    ''' Udava sposob tlace dokladu do pokladnicnej tlaciarne
    ''' </summary>
    Public Property TlacVystup() As TaxisDrvAPI.TlacVystup
    ''' <summary>
    ''' Budeme pouzivat QR kod?
    ''' </summary>
    Public Property Qr() As Boolean
    ''' <summary>
    ''' Verzia spomienanej Payme
    ''' </summary>
    Public Property VerziaPlatby() As TaxisDrvAPI.EPayme = TaxisDrvAPI.EPayme.Payme2
    ''' <summary>
    ''' Kontext aktivnej platby (napr. payMeType="scl:doklad-prijaty")
    ''' </summary>
    ''' <remarks>Samotny retazec obsahujuci kontext je:
    ''' urn:www.scl.sk:scl:release-1.1.2
    ''' Je mozne nastavit lubovolne iny, napr. v novej verzii scl</remarks>
    Public Property KontextPlatby As String

End Class
End Namespace
