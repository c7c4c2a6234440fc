' Defines two persisted XPO classes for accounting: a header that points at one document by Guid
' and type text and records who activated and who last changed it, with reasons, and a row class
' holding posting lines. They are joined one-to-many through the association
' "ManualnaKontacia-Polozky", so setting a row's Kontacia adds that row to the header's Polozky.
Imports ObneDor.Fw.Data
Imports System.ComponentModel
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Win

<Aplikacia(eAplikaciaTyp.Uctovnictvo),
    NazovTabulky("Manuálna kontácia FA", "Manuálna kontácia FA")>
Public Class tManualnaKontacia
    Inherits XpoEcoSunRocna

    Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Indexed so headers can be looked up by document Guid; the document is kept as a plain Guid,
    ''' not an object reference.
    ''' </summary>
    <Indexed()>
    Property DokladOid As Guid
    <Size(200)>
    Property DokladTyp As String
    <Size(100)>
    Property DokladOznacenie As String
    <Size(100)>
    Property Aktivoval As String
    Property Aktivovane As Date
    <Size(500)>
    Property DovodAktivacie As String
    <Size(100)>
    Property Upravil As String
    ''' <summary>
    ''' Nullable, so it stays Nothing until a change is recorded, whereas Aktivovane always holds a
    ''' date.
    ''' </summary>
    Property Upravene As Date?
    <Size(500)>
    Property DovodZmeny As String

    <Association("ManualnaKontacia-Polozky")>
    Public ReadOnly Property Polozky As XPCollection(Of tManualnaKontaciaPol)
        Get
            ' The string must equal the property name, and the association name must match the one
            ' on Kontacia, or XPO cannot pair the two ends.
            Return GetCollection(Of tManualnaKontaciaPol)("Polozky")
        End Get
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            Return Oid.ToString
        End Get
    End Property

End Class

<Aplikacia(eAplikaciaTyp.Uctovnictvo),
    NazovTabulky("Riadok manuálnej kontácie FA", "Riadok manuálnej kontácie FA")>
Public Class tManualnaKontaciaPol
    Inherits XpoEcoSunRocna

    Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    <Indexed(), Association("ManualnaKontacia-Polozky")>
    Property Kontacia As tManualnaKontacia
    Property RiadokId As Guid
    Property Poradie As Integer
    Property TypKontacie As Integer
    Property Datum As Date
    Property ObdobieMesiac As Integer
    Property DruhDokladu As tDruhUctDokladu
    Property CisloDokladu As Long
    Property Ucet As tUcetAnalytika
    Property HS As tHS
    Property Zakazka As tPripad
    Property MaDat As Decimal
    Property Dal As Decimal
    Property MaDatCM As Decimal
    Property DalCM As Decimal
    Property Mena As tMena
    Property Kurz As Decimal
    Property Organizacia As tOrganizacia
    <Size(25)>
    Property VS As String
    <Size(100)>
    Property Poznamka As String

    Public Overrides ReadOnly Property LogString As String
        Get
            Return Oid.ToString
        End Get
    End Property

End Class
