' Models a monthly invoice for meals, issued by a meal unit and owning its item rows. The item
' rows are aggregated, so they belong to the invoice. Read-only totals add up the items' meal
' counts and amounts, and Rozdiel sets the invoiced sum against that total. A new invoice starts
' as Rozpracovana, which is the only state in which it may be deleted. On save, the invoice fills
' a blank supplier name from the unit's organization. It then warns, without blocking, about
' another invoice with the same unit, year and number. Finally it sets the unit's Pouzita flag,
' which from then on locks that unit's code and organization.
Option Explicit On
Option Strict On

Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<NazovTabulky("Faktúra za stravovanie", "Faktúry za stravovanie"), TypTabulky(TypTabulkyAttribute.Ciselnik.Nie), AplikaciaAttribute(eAplikaciaTyp.Pam)>
Public Class tPamStravovanieFaktura
    Inherits XpoEcoSunRocna
    Implements iObdobie

    ''' <summary>
    ''' Shared type slots excluded from persistence and never assigned in this class.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

#Region "Database"

    ''' <summary>
    ''' Implements iObdobie.iRok; the change notification uses the name Rok.
    ''' </summary>
    Private _rok As Integer
    <DXDisplayName(GetType(tPamStravovanieFaktura), "EcoSunDataRes", "Rok", "Rok"), ShowInGrid(InGrid.InGrid)>
    Public Property iRok As Integer Implements iObdobie.iRok
        Get
            Return _rok
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("Rok", _rok, value)
        End Set
    End Property

    ''' <summary>
    ''' Implements iObdobie.iMesiac; no check keeps it within 1–12.
    ''' </summary>
    Private _mesiac As Integer
    <DXDisplayName(GetType(tPamStravovanieFaktura), "EcoSunDataRes", "Mesiac", "Mesiac"), ShowInGrid(InGrid.InGrid)>
    Public Property iMesiac As Integer Implements iObdobie.iMesiac
        Get
            Return _mesiac
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("Mesiac", _mesiac, value)
        End Set
    End Property

    Private _jednotka As tPamStravovaciaJednotka
    <DXDisplayName(GetType(tPamStravovanieFaktura), "EcoSunDataRes", "Jednotka", "Stravovacia jednotka"), ShowInGrid(InGrid.InGrid)>
    Public Property Jednotka As tPamStravovaciaJednotka
        Get
            Return _jednotka
        End Get
        Set(value As tPamStravovaciaJednotka)
            SetPropertyValue(Of tPamStravovaciaJednotka)("Jednotka", _jednotka, value)
        End Set
    End Property

    Private _nazovDodavatela As String
    <DXDisplayName(GetType(tPamStravovanieFaktura), "EcoSunDataRes", "NazovDodavatela", "Názov dodávateľa na faktúre"), ShowInGrid(InGrid.InGrid)>
    <Size(200)>
    Public Property NazovDodavatela As String
        Get
            Return _nazovDodavatela
        End Get
        Set(value As String)
            ' Nothing becomes an empty string and surrounding spaces are removed. A blank value is
            ' replaced in OnSaving.
            SetPropertyValue(Of String)("NazovDodavatela", _nazovDodavatela, If(value, String.Empty).Trim())
        End Set
    End Property

    Private _cisloFaktury As String
    <DXDisplayName(GetType(tPamStravovanieFaktura), "EcoSunDataRes", "CisloFaktury", "Číslo faktúry"), ShowInGrid(InGrid.InGrid)>
    <Size(80)>
    Public Property CisloFaktury As String
        Get
            Return _cisloFaktury
        End Get
        Set(value As String)
            ' Trimmed like the supplier name. When it ends up empty, ExterneCislo serves as the
            ' invoice number for the duplicate check and the log text.
            SetPropertyValue(Of String)("CisloFaktury", _cisloFaktury, If(value, String.Empty).Trim())
        End Set
    End Property

    Private _externeCislo As String
    <DXDisplayName(GetType(tPamStravovanieFaktura), "EcoSunDataRes", "ExterneCislo", "Externé číslo"), ShowInGrid(InGrid.InGrid)>
    <Size(80)>
    Public Property ExterneCislo As String
        Get
            Return _externeCislo
        End Get
        Set(value As String)
            ' Trimmed; used only as a fallback when CisloFaktury is blank.
            SetPropertyValue(Of String)("ExterneCislo", _externeCislo, If(value, String.Empty).Trim())
        End Set
    End Property

    Private _sumaFaktury As Decimal
    <DXDisplayName(GetType(tPamStravovanieFaktura), "EcoSunDataRes", "SumaFaktury", "Suma faktúry"), ShowInGrid(InGrid.InGrid)>
    Public Property SumaFaktury As Decimal
        Get
            Return _sumaFaktury
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("SumaFaktury", _sumaFaktury, value)
        End Set
    End Property

    ''' <summary>
    ''' Nullable, so an invoice may be saved without a document date.
    ''' </summary>
    Private _datumDokladu As Date?
    <DXDisplayName(GetType(tPamStravovanieFaktura), "EcoSunDataRes", "DatumDokladu", "Dátum dokladu"), ShowInGrid(InGrid.InGrid)>
    Public Property DatumDokladu As Date?
        Get
            Return _datumDokladu
        End Get
        Set(value As Date?)
            SetPropertyValue(Of Date?)("DatumDokladu", _datumDokladu, value)
        End Set
    End Property

    ''' <summary>
    ''' New invoices get Rozpracovana in AfterConstruction; any other value blocks deletion.
    ''' </summary>
    Private _stav As enumPamStavStravovanieFaktura
    <DXDisplayName(GetType(tPamStravovanieFaktura), "EcoSunDataRes", "Stav", "Stav"), ShowInGrid(InGrid.InGrid)>
    Public Property Stav As enumPamStavStravovanieFaktura
        Get
            Return _stav
        End Get
        Set(value As enumPamStavStravovanieFaktura)
            SetPropertyValue(Of enumPamStavStravovanieFaktura)("Stav", _stav, value)
        End Set
    End Property

    Private _poznamka As String
    <DXDisplayName(GetType(tPamStravovanieFaktura), "EcoSunDataRes", "Poznamka", "Poznámka")>
    <Size(500)>
    Public Property Poznamka As String
        Get
            Return _poznamka
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Poznamka", _poznamka, value)
        End Set
    End Property

    ''' <summary>
    ''' Aggregated makes the item rows part of the invoice, so XPO deletes them together with it.
    ''' </summary>
    <Association("PamStravovanieFaktura-Polozky", GetType(tPamStravovaniePolozka)), Aggregated()>
    Public ReadOnly Property Polozky As XPCollectionSun
        Get
            Return DirectCast(Me.GetCollection("Polozky"), XPCollectionSun)
        End Get
    End Property

    <NonPersistent()>
    <DXDisplayName(GetType(tPamStravovanieFaktura), "EcoSunDataRes", "PocetJedal", "Počet jedál"), ShowInGrid(InGrid.InGrid)>
    Public ReadOnly Property PocetJedal As Integer
        Get
            ' Loads the item collection and adds up each row's PocetJedal; with no items the
            ' result is 0, and items of 12 and 8 meals give 20.
            Dim soucet As Integer = 0
            For Each polozka As tPamStravovaniePolozka In Me.Polozky
                soucet += polozka.PocetJedal
            Next
            Return soucet
        End Get
    End Property

    <NonPersistent()>
    <DXDisplayName(GetType(tPamStravovanieFaktura), "EcoSunDataRes", "SumaPoloziek", "Suma položiek"), ShowInGrid(InGrid.InGrid)>
    Public ReadOnly Property SumaPoloziek As Decimal
        Get
            ' Recomputed from the items on every read, not stored; an empty collection yields 0.
            Dim soucet As Decimal = 0
            For Each polozka As tPamStravovaniePolozka In Me.Polozky
                soucet += polozka.SumaJedal
            Next
            Return soucet
        End Get
    End Property

    <NonPersistent()>
    <DXDisplayName(GetType(tPamStravovanieFaktura), "EcoSunDataRes", "Rozdiel", "Rozdiel"), ShowInGrid(InGrid.InGrid)>
    Public ReadOnly Property Rozdiel As Decimal
        Get
            ' Positive when the invoice exceeds its items. Example: SumaFaktury 100.00 with items
            ' of 60.50 and 39.50 gives 0.00, while items totalling 95.00 give 5.00.
            Return Me.SumaFaktury - Me.SumaPoloziek
        End Get
    End Property

#End Region

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' Each new instance passes a fresh validator to ValidatorGlobal.PridajValidator and
        ' installs the result through InitValidator.
        InitValidator(ValidatorGlobal.PridajValidator(New tPamStravovanieFakturaValidator))
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Runs only for newly created invoices, giving them the one state OnDeleting accepts.
        Me.Stav = enumPamStavStravovanieFaktura.Rozpracovana
    End Sub

    Protected Overrides Sub OnSaving()
        ' A blank supplier name is copied from the unit's organization. In that case both Jednotka
        ' and its Organizacia must be set.
        If String.IsNullOrWhiteSpace(Me.NazovDodavatela) Then Me.NazovDodavatela = Me.Jednotka.Organizacia.Nazov
        ' Example: CisloFaktury "" and ExterneCislo "E-17" gives cisloFaktury "E-17" and
        ' nazovPolaCislo "ExterneCislo", so the duplicate query searches that field.
        Dim cisloFaktury As String = If(String.IsNullOrWhiteSpace(Me.CisloFaktury), Me.ExterneCislo, Me.CisloFaktury)
        Dim nazovPolaCislo As String = If(String.IsNullOrWhiteSpace(Me.CisloFaktury), NameOf(Me.ExterneCislo), NameOf(Me.CisloFaktury))

        ' Searches for another invoice with the same unit, year and chosen number; the Oid
        ' condition leaves this invoice out.
        Dim XpoStravovanieFaktura As tPamStravovanieFaktura = Me.Session.FindObject(Of tPamStravovanieFaktura)(CriteriaOperator.Parse($"{NameOf(tPamStravovanieFaktura.Jednotka)}=? And Rok=? And {nazovPolaCislo}=? And {NameOf(Oid)}<>?", Me.Jednotka, Me.iRok, cisloFaktury, Me.Oid))
        If XpoStravovanieFaktura IsNot Nothing Then
            ' A duplicate only produces a pop-up through the callback, and not for deleted objects
            ' or when no callback is set; the save goes on.
            If Not Me.IsDeleted AndAlso FuncZobrazVyskakovacieOknoZDat IsNot Nothing Then FuncZobrazVyskakovacieOknoZDat.Invoke(False, "Faktúra s týmto číslom a dodávateľom už v danom roku existuje.")
        End If

        ' Every save marks the unit as used, which requires Jednotka to be set. After that, the
        ' unit's own OnSaving rejects changes to its code or organization, and its OnDeleting
        ' rejects deletion.
        Me.Jednotka.Pouzita = True

        MyBase.OnSaving()
    End Sub

    Protected Overrides Sub OnDeleting()
        ' Only invoices still in Rozpracovana may be deleted; their aggregated items are removed
        ' with them.
        If Me.Stav <> enumPamStavStravovanieFaktura.Rozpracovana Then
            Throw New ExceptionValidaciaCommit("Potvrdenú alebo uzavretú faktúru nemožno vymazať.")
        End If
        MyBase.OnDeleting()
    End Sub

    Public Overrides ReadOnly Property LogString As String
        Get
            ' Uses the same fallback as the duplicate check: CisloFaktury, or ExterneCislo when it
            ' is blank.
            Return If(String.IsNullOrWhiteSpace(Me.CisloFaktury), Me.ExterneCislo, Me.CisloFaktury)
        End Get
    End Property
End Class
