' Stores one computed bonus for an employment relationship: base monthly wage, overtime pay,
' premiums, two bonus percentages, the resulting amount, an average used for compensations, a
' count of months worked and a flag for an already generated deviation. Each row belongs to one
' tPamObdobiePreOdmeny through an association. The class performs no calculation; callers set
' every value, and the class persists them and reports changes.
Imports System.ComponentModel

Imports DevExpress.Xpo

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

'''<summary><para lang="sk">Vypočítaná odmena pre zamestnanca</para></summary>

<NazovTabulky("Vypočítané odmeny", "Vypočítané odmeny")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Neaplikovatelne)>
<Aplikacia(eAplikaciaTyp.EcoSunMzdy)>
Public Class tPamOdmenyPolozky
    Inherits XpoEcoSun

    <NonPersistent> Public Shared EditForm As Type
    <NonPersistent> Public Shared GridForm As Type
    ''' <summary>
    ''' An untyped shared slot, excluded from persistence and common to all instances, so whatever
    ''' is stored here is seen through every record in the process.
    ''' </summary>
    <NonPersistent> Public Shared Platnost As Object

    ''' <summary>
    ''' Backing fields for the properties below; change them only through the setters so XPO
    ''' registers the change and saves it.
    ''' </summary>
    Private _pracPomer As tPamPracovnyPomer
    Private _zakladnaMzda As Decimal
    Private _mzdaZaNadcas As Decimal
    Private _premie As Decimal
    Private _percentoOdmeny As Decimal
    Private _percentoOdmenyPenenie As Decimal
    Private _ciastkaOdmeny As Decimal
    Private _uzGenerovanaOdch As Boolean
    Private _priemerPPU As Decimal
    Private _pocetOdprMes As Integer
    Private _obdobiePreOdmeny As tPamObdobiePreOdmeny
#Region "   Standard funkcionalita"
    ''' <summary>
    ''' Attaches the record to the given unit of work, which tracks it and commits or discards it
    ''' together with the session.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub
    ''' <summary>
    ''' Returns an empty string, so log entries carry no text specific to this record.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property
#End Region

#Region "   Vlastnosti"
    <ShowInGrid(InGrid.Vzdy)>
    <DXDisplayName(GetType(tPamOdmenyPolozky), "EcoSunDataRes", "PracPomer", "Pracovný pomer")>
    Public Property PracPomer As tPamPracovnyPomer
        Get
            Return _pracPomer
        End Get
        Set(value As tPamPracovnyPomer)
            ' The name given to SetPropertyValue matches the property name, so change notification
            ' and modified tracking point at the right member.
            SetPropertyValue(Of tPamPracovnyPomer)("PracPomer", _pracPomer, value)
        End Set
    End Property
    <ShowInGrid(InGrid.Vzdy)>
    <DXDisplayName(GetType(tPamOdmenyPolozky), "EcoSunDataRes", "ZakladnaMzda", "Základná mes. mzda")>
    Public Property ZakladnaMzda As Decimal
        Get
            Return _zakladnaMzda
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("ZakladnaMzda", _zakladnaMzda, value)
        End Set
    End Property
    <ShowInGrid(InGrid.Vzdy)>
    <DXDisplayName(GetType(tPamOdmenyPolozky), "EcoSunDataRes", "MzdaZaNadcas", "Mzda za nadčas")>
    Public Property MzdaZaNadcas As Decimal
        Get
            Return _mzdaZaNadcas
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("MzdaZaNadcas", _mzdaZaNadcas, value)
        End Set
    End Property
    <ShowInGrid(InGrid.Vzdy)>
    <DXDisplayName(GetType(tPamOdmenyPolozky), "EcoSunDataRes", "Premie", "Prémie")>
    Public Property Premie As Decimal
        Get
            Return _premie
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Premie", _premie, value)
        End Set
    End Property
    ''' <summary>
    ''' Percentages and the amount are separate stored values; nothing here derives CiastkaOdmeny
    ''' from ZakladnaMzda or PercentoOdmeny, so the code that fills them keeps them consistent.
    ''' </summary>
    <ShowInGrid(InGrid.Vzdy)>
    <DXDisplayName(GetType(tPamOdmenyPolozky), "EcoSunDataRes", "PercentoOdmeny", "Percento odmeny")>
    Public Property PercentoOdmeny As Decimal
        Get
            Return _percentoOdmeny
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("PercentoOdmeny", _percentoOdmeny, value)
        End Set
    End Property
    <ShowInGrid(InGrid.Vzdy)>
    <DXDisplayName(GetType(tPamOdmenyPolozky), "EcoSunDataRes", "PercentoOdmenyPenenie", "Percento odmeny k plneniu")>
    Public Property PercentoOdmenyPenenie As Decimal
        Get
            Return _percentoOdmenyPenenie
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("PercentoOdmenyPenenie", _percentoOdmenyPenenie, value)
        End Set
    End Property
    <ShowInGrid(InGrid.Vzdy)>
    <DXDisplayName(GetType(tPamOdmenyPolozky), "EcoSunDataRes", "CiastkaOdmeny", "Ciastka odmeny")>
    Public Property CiastkaOdmeny As Decimal
        Get
            Return _ciastkaOdmeny
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("CiastkaOdmeny", _ciastkaOdmeny, value)
        End Set
    End Property
    ''' <summary>
    ''' Marks a row whose deviation has already been generated; the class only stores the flag and
    ''' never sets it itself.
    ''' </summary>
    <ShowInGrid(InGrid.Vzdy)>
    <DXDisplayName(GetType(tPamOdmenyPolozky), "EcoSunDataRes", "UzGenerovanaOdch", "Generovaná odchýlka")>
    Public Property UzGenerovanaOdch As Boolean
        Get
            Return _uzGenerovanaOdch
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("UzGenerovanaOdch", _uzGenerovanaOdch, value)
        End Set
    End Property
    <ShowInGrid(InGrid.Vzdy)>
    <DXDisplayName(GetType(tPamOdmenyPolozky), "EcoSunDataRes", "PriemerPPU", "Priemer na náhrady")>
    Public Property PriemerPPU As Decimal
        Get
            Return _priemerPPU
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("PriemerPPU", _priemerPPU, value)
        End Set
    End Property
    ''' <summary>
    ''' Whole months, stored as Integer; a new record starts at 0 until a caller assigns a count.
    ''' </summary>
    <ShowInGrid(InGrid.Vzdy)>
    <DXDisplayName(GetType(tPamOdmenyPolozky), "EcoSunDataRes", "PocetOdprMes", "Počet odpr. mesiacov")>
    Public Property PocetOdprMes As Integer
        Get
            Return _pocetOdprMes
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("PocetOdprMes", _pocetOdprMes, value)
        End Set
    End Property

#End Region
#Region "   Asociácie"
    ''' <summary>
    ''' The association pairs this reference with the collection on tPamObdobiePreOdmeny of the same
    ''' name, and Persistent fixes the database column name to ObdobiePreOdmeny.
    ''' </summary>
    <Association("ObdobiePreOdmeny-OdmenyPolozky", GetType(tPamObdobiePreOdmeny))>
    <Persistent("ObdobiePreOdmeny")>
    Public Property ObdobiePreOdmeny As tPamObdobiePreOdmeny
        Get
            Return _obdobiePreOdmeny
        End Get
        Set(value As tPamObdobiePreOdmeny)
            SetPropertyValue(Of tPamObdobiePreOdmeny)("ObdobiePreOdmeny", _obdobiePreOdmeny, value)
        End Set
    End Property
#End Region

End Class
