' Non-persistent report row pairing one tPolFS item with one tKomponentar, plus a text of
' documents and a total count for the item. The constructor sets both links at creation, and the
' class is marked visible for reports, so it is built in memory and is not stored by XPO.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<NonPersistent()>
<ObneDor.Fw.Data.VisibleForReport()>
<NazovTabulkyAttribute("Polozka komponentu", "Polozka komponentu")>
Public Class tKomponentNaPolozke
    Inherits XpoEcoSun
    Public Sub New(session As UnitOfWorkSun, pol As tPolFS, komp As tKomponentar)
        MyBase.New(session)
        Me.Polozka = pol
        Me.Komponent = komp
    End Sub

    Private _polozka As tPolFS

    Public Property Polozka As tPolFS
        Get
            Return _polozka
        End Get
        Set(value As tPolFS)
            SetPropertyValue(Of tPolFS)(NameOf(Polozka), _polozka, value)
        End Set
    End Property

    Private _komponent As tKomponentar

    Public Property Komponent As tKomponentar
        Get
            Return _komponent
        End Get
        Set(value As tKomponentar)
            SetPropertyValue(Of tKomponentar)(NameOf(Komponent), _komponent, value)
        End Set
    End Property

    Private _doklady As String

    Public Property Doklady As String
        Get
            Return _doklady
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(Doklady), _doklady, value)
        End Set
    End Property

    Private _pocetPolozkyCelkom As Decimal

    Public Property PocetPolozkyCelkom As Decimal
        Get
            Return _pocetPolozkyCelkom
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(PocetPolozkyCelkom), _pocetPolozkyCelkom, value)
        End Set
    End Property

    ''' <summary>
    ''' Follows Komponent, its own Komponent and that one's Katalog with no null checks, so all
    ''' three must be set before logging or a NullReferenceException follows.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Komponent.Komponent.Katalog.Nazov
        End Get
    End Property

End Class
