' Describes one report row for slow-moving stock: warehouse, item, stock price, unit and
' quantities. The constructor only passes the session on, so the caller sets every property. The
' free quantity is not stored but computed from the two stored quantities each time it is read.
Imports System.ComponentModel.DataAnnotations
Imports System.Web.UI
Imports System.Xml.Serialization
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<TypTabulky(TypTabulkyAttribute.Ciselnik.PracovnaTabulka)>
<NazovTabulky("Pracovná tabuľka pre tlač nepohyblivých zásob", "Pracovná tabuľka pre tlač nepohyblivých zásob")>
<ComponentModel.DefaultBindingProperty("NazovSkladu")>
<NonPersistent>
<VisibleForReport>
Public Class tTlacakNepohyblveZasoby
    Inherits XPObjectObneDor

#Region "Properties"
#Region "### Konstruktor objektu ###"
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub
#End Region

    <Persistent>
    <VisibleForReportName("Čisloskladu")>
    Public Property CisloSkladu() As String

    <Persistent>
    <VisibleForReportName("Názov skladu")>
    Public Property NazovSkladu() As String

    <Persistent>
    <VisibleForReportName("Číslo položky")>
    Public Property CisloPolozky As String

    <Persistent>
    <VisibleForReportName("Položka")>
    Public Property NazovPolozky() As String


    ''' <summary>
    ''' The numeric columns start at 0, so a row whose caller never sets them reports zero rather
    ''' than nothing.
    ''' </summary>
    <Persistent>
    <VisibleForReportName("Skladová cena")>
    Public Property SkladovaCena() As Decimal = 0

    <Persistent>
    <VisibleForReportName("MJ")>
    Public Property MJ() As String

    <Persistent>
    <VisibleForReportName("Dostupné množstvo")>
    Public Property DostupneMnozstvo() As Decimal = 0

    <Persistent>
    <VisibleForReportName("Množstvo v ¦odberných poukazoch")>
    Public Property MnozstvoVOdberkach() As Decimal = 0


    ''' <summary>
    ''' Adds the two stored quantities, e.g. 10 available and 3 in issue vouchers give 13. It has no
    ''' Persistent attribute, so it always reflects the current values.
    ''' </summary>
    Public ReadOnly Property Volne() As Decimal
        Get
            Return DostupneMnozstvo + MnozstvoVOdberkach
        End Get
    End Property
#End Region

    ''' <summary>
    ''' The log text identifies the row by warehouse and item number only, so two rows for the same
    ''' pair log identically.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return CisloSkladu & " " & CisloPolozky
        End Get
    End Property
End Class
