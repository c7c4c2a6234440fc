' Persists one record per agreement under an employment relation. Each record holds the opening
' balance of the agreement's working-time account: hours, an amount, and the date the balance
' applies to. It also holds the agreement's period, an order number, a note and a warning flag.
' The class derives from XpoEcoSun and is bound to a UnitOfWorkEcoSun, so every setter goes
' through SetPropertyValue and that unit of work tracks the change. Attributes on each property
' set the table names, grid visibility and caption, and no value is computed or validated here.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>Dohody, ktorym sa dá nastaviť počiatočný stav - na počiatku roka</summary>
<NazovTabulky("Konto PČ - dohoda", "Kontá PČ - dohody")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselniky)>
<Aplikacia(eAplikaciaTyp.EcoSun)>
Public Class tPamKontoPCDohoda
    Inherits XpoEcoSun

    ''' <summary>
    ''' Being Shared, these form types belong to the class rather than to any record, and
    ''' NonPersistent keeps them out of the table. Nothing in this class assigns them, so they stay
    ''' Nothing until set from outside.
    ''' </summary>
    <NonPersistent()>
    Public Shared EditForm As Type
    <NonPersistent()>
    Public Shared GridForm As Type

    ''' <summary>
    ''' Records must be created inside a UnitOfWorkEcoSun, and the session passed here is the one
    ''' that loads, tracks and saves this record.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Dim _pracovnyPomer As tPamPracovnyPomer
    <ShowInGrid(InGrid.IsOn)>
    <DXDisplayName(GetType(tPamKontoPCDohoda), "EcoSunDataRes", "PracovnyPomer", "Pracovný pomer")>
    Public Property PracovnyPomer() As tPamPracovnyPomer
        Get
            Return _pracovnyPomer
        End Get
        Set(ByVal value As tPamPracovnyPomer)
            ' The name string must match the property name exactly because SetPropertyValue uses
            ' it for change notification, so renaming the property without renaming the string
            ' breaks tracking for it.
            SetPropertyValue(Of tPamPracovnyPomer)("PracovnyPomer", _pracovnyPomer, value)
        End Set
    End Property

    ''' <summary>
    ''' Plain Integer with no uniqueness or range check, so two agreements of one employment
    ''' relation can carry the same number, and a new record starts at 0.
    ''' </summary>
    Dim _poradoveCislo As Integer
    <ShowInGrid(InGrid.IsOn)>
    <DXDisplayName(GetType(tPamKontoPCDohoda), "EcoSunDataRes", "PoradoveCislo", "Poradové číslo")>
    Public Property PoradoveCislo() As Integer
        Get
            Return _poradoveCislo
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("PoradoveCislo", _poradoveCislo, value)
        End Set
    End Property

    ''' <summary>
    ''' Date is a value type, so an unset start or end reads as Date.MinValue rather than Nothing,
    ''' and code filtering by period has to treat that value as empty.
    ''' </summary>
    Dim _zaciatok As Date
    <ShowInGrid(InGrid.IsOn)>
    <DXDisplayName(GetType(tPamKontoPCDohoda), "EcoSunDataRes", "Zaciatok", "Začiatok")>
    Public Property Zaciatok() As Date
        Get
            Return _zaciatok
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)("Zaciatok", _zaciatok, value)
        End Set
    End Property

    Dim _koniec As Date
    <ShowInGrid(InGrid.IsOn)>
    <DXDisplayName(GetType(tPamKontoPCDohoda), "EcoSunDataRes", "Koniec", "Koniec")>
    Public Property Koniec() As Date
        Get
            Return _koniec
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)("Koniec", _koniec, value)
        End Set
    End Property

    Dim _poznamka As String
    ''' <summary>
    ''' Size(250) sets the stored length of the note to 250 characters.
    ''' </summary>
    <ShowInGrid(InGrid.IsOn)>
    <DXDisplayName(GetType(tPamKontoPCDohoda), "EcoSunDataRes", "Poznamka", "Poznámka")>
    <Size(250)>
    Public Property Poznamka() As String
        Get
            Return _poznamka
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Poznamka", _poznamka, value)
        End Set
    End Property

    Dim _upozonenie As Boolean
    <ShowInGrid(InGrid.IsOn)>
    <DXDisplayName(GetType(tPamKontoPCDohoda), "EcoSunDataRes", "Upozornenie", "Upozornenie")>
    Public Property Upozornenie() As Boolean
        Get
            Return _upozonenie
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("Upozornenie", _upozonenie, value)
        End Set
    End Property

    ''' <summary>
    ''' Hours, PocStavCiastka and PocStavDatum together form one opening balance. Nothing in this
    ''' class links them, so keeping the three consistent is up to the code that fills them.
    ''' </summary>
    Dim _pocStavHodiny As Decimal
    <ShowInGrid(InGrid.IsOn)>
    <DXDisplayName(GetType(tPamKontoPCDohoda), "EcoSunDataRes", "PocStavHodiny", "Poč. stav čas")>
    Public Property PocStavHodiny() As Decimal
        Get
            Return _pocStavHodiny
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("PocStavHodiny", _pocStavHodiny, value)
        End Set
    End Property

    Dim _pocStavCiastka As Decimal
    <ShowInGrid(InGrid.IsOn)>
    <DXDisplayName(GetType(tPamKontoPCDohoda), "EcoSunDataRes", "PocStavCiastka", "Poč.stav čiastka")>
    Public Property PocStavCiastka() As Decimal
        Get
            Return _pocStavCiastka
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("PocStavCiastka", _pocStavCiastka, value)
        End Set
    End Property

    Dim _pocStavDatum As Date
    <ShowInGrid(InGrid.IsOn)>
    <DXDisplayName(GetType(tPamKontoPCDohoda), "EcoSunDataRes", "PocStavDatum", "Poč.stav k dátumu")>
    Public Property PocStavDatum() As Date
        Get
            Return _pocStavDatum
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)("PocStavDatum", _pocStavDatum, value)
        End Set
    End Property

    ''' <summary> Textový expresný reťazec, ktorý vyjadruje daný objekt. Môže byť využitý pri logovani aktivít.</summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' Returns an empty string, so activity logging that reads LogString gets no text
            ' identifying this record.
            Return String.Empty
        End Get
    End Property

End Class
