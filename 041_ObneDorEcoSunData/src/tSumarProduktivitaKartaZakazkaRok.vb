' Persists processed piece counts per order (Zakazka), catalog item and card number within an
' accounting year. The catalog item is stored only as a Guid key. Katalog resolves it through the
' unit of work matching RokInfo, the same way tSumarKartaZakazkaRok does, so RokInfo must be set
' before Katalog is read.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<NazovTabulky("Sumár Produktivita-Karta-Zakázka-Rok", "Sumáre Produktivita-Karta-Zakázka-Rok")>
<Aplikacia(eAplikaciaTyp.EcoSunUctovnictvo)>
Public Class tSumarProduktivitaKartaZakazkaRok
    Inherits XpoEcoSun

    Private _zakazka As tPripad
    Private _katalogOid As Guid
    ''' <summary>
    ''' Here the card is identified only by its number text; unlike tSumarKartaZakazkaRok, there is
    ''' no Guid key and no Karta lookup.
    ''' </summary>
    Private _kartaCislo As String
    Private _opracovaneKusy As Decimal
    Private _rokInfo As tUctovnyRok

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Public Property Zakazka As tPripad
        Get
            Return _zakazka
        End Get
        Set(value As tPripad)
            SetPropertyValue(Of tPripad)("Zakazka", _zakazka, value)
        End Set
    End Property

    Public Property KatalogOid As Guid
        Get
            Return _katalogOid
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("KatalogOid", _katalogOid, value)
        End Set
    End Property

    Public Property KartaCislo As String
        Get
            Return _kartaCislo
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("KartaCislo", _kartaCislo, value)
        End Set
    End Property

    Public ReadOnly Property Katalog As tKatalog
        Get
            Dim u As UnitOfWorkEcoSun = Nothing
            ' If RokInfo is Nothing this comparison throws. When the year matches the
            ' application's open year, the row's own Uow is reused.
            If RokInfo.Nazov = CType(Uow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok Then
                u = Uow
            Else
                ' Any other year gets a newly created unit of work on each read.
                u = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, RokInfo.Nazov, eAplikaciaTyp.EcoSunUctovnictvo, "1")
            End If

            ' Returns Nothing when the chosen year holds no tKatalog with KatalogOid.
            Return u.GetObjectByKey(Of tKatalog)(KatalogOid)
        End Get
    End Property

    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "OpracovaneKusy", "Opracované kusy")>
    Public Property OpracovaneKusy As Decimal
        Get
            Return _opracovaneKusy
        End Get
        Set(value As Decimal)
            ' Each assignment replaces the previous count, because nothing here accumulates
            ' pieces; totals must be summed by the code that fills the row.
            SetPropertyValue(Of Decimal)("OpracovaneKusy", _opracovaneKusy, value)
        End Set
    End Property

    Public Property RokInfo As tUctovnyRok
        Get
            Return _rokInfo
        End Get
        Set(value As tUctovnyRok)
            SetPropertyValue(Of tUctovnyRok)("RokInfo", _rokInfo, value)
        End Set
    End Property

    ''' <summary>
    ''' Returns an empty string, so these rows carry no log text.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property
End Class
