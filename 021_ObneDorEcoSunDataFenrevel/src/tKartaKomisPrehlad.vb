' Builds in-memory report rows that are never stored. Each tKartaKomisPrehladPolozka carries one
' item's supplier, identifying texts, stock figures, sold quantity and purchase prices, and
' tKartaKomisPrehladRow groups a list of such items under one supplier. The two filling
' constructors copy most values straight from their arguments, but they read the stock figures by
' member name from a tKatalog or tKarta object, so the caller chooses which member feeds the
' report. Celkom and CelkomNakupZahranicna are not stored; each read recomputes them from alias
' expressions over PredajMJ and the two price properties.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

''' <summary>
''' NonPersistent keeps XPO from mapping this class to a table, so instances exist only within their
''' session. Every setter goes through SetPropertyValue, so bound controls receive change
''' notifications.
''' </summary>
<DevExpress.Xpo.NonPersistent(), VisibleForReport>
Public Class tKartaKomisPrehladPolozka
    Inherits EcoSunPersistentBase

    ''' <summary>
    ''' Leaves every field at its default: strings are Nothing and numbers 0 until each property is
    ''' set.
    ''' </summary>
    Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Fills an item from a catalog record. lStlpec names the member of lPriemCena whose value
    ''' becomes StavObdobie, and lPriemCena also supplies the fallback foreign price. Sklad and
    ''' PociatocnyStav are not set here and stay Nothing and 0.
    ''' </summary>
    Sub New(ByVal session As UnitOfWorkEcoSun, ByVal lDodavatelOid As Guid, ByVal lCisloTovaru As String, ByVal lEan As String, ByVal lKatCislo As String, ByVal lNazov As String, ByVal lMj As String, ByVal lPriemCena As tKatalog, lStlpec As String, lPredajMj As Decimal, lCena As Decimal, ByVal lCenaNakupZahranicna As Decimal)
        MyBase.New(session)

        ' The supplier object and its key are both kept; the object is resolved through Uow from
        ' the same Guid that is stored in DodavatelOid.
        Dodavatel = Uow.GetObjectByKey(Of tOrganizacia)(lDodavatelOid)
        DodavatelOid = lDodavatelOid
        CisloTovaru = lCisloTovaru
        Barcode = lEan
        KatalogCislo = lKatCislo
        NazovTovaru = lNazov
        UnitOfMeasure = lMj
        ' GetMemberValue returns an Object. CDec converts it, turning Nothing into 0 and throwing
        ' on a non-numeric string, and CDbl then narrows it to the Double this property holds, so
        ' a member value of 12.5 arrives as 12.5.
        StavObdobie = CDbl(CDec(lPriemCena.GetMemberValue(lStlpec)))
        PredajMJ = lPredajMj
        CenaNakup = lCena
        ' A zero foreign price counts as missing and is replaced by the catalog's CenaNakupCm.
        ' Passing 0 when CenaNakupCm is 3.20 stores 3.20, while passing 1.75 stores 1.75, so an
        ' explicit zero can never be kept.
        CenaNakupZahranicna = If(lCenaNakupZahranicna = 0, lPriemCena.CenaNakupCm, lCenaNakupZahranicna)
    End Sub

    ''' <summary>
    ''' Fills an item from a stock card. lStlpecPociatocnyStav and lStlpecStav name the members of
    ''' lKarta that are read into PociatocnyStav and StavObdobie, and lSklad is copied into Sklad.
    ''' </summary>
    Sub New(ByVal session As UnitOfWorkEcoSun, ByVal lDodavatelOid As Guid, ByVal lCisloTovaru As String, ByVal lEan As String, ByVal lKatCislo As String, ByVal lNazov As String, ByVal lMj As String, ByVal lSklad As String, ByVal lKarta As tKarta, lStlpecPociatocnyStav As String, lStlpecStav As String, lPredajMj As Decimal, lCena As Decimal, ByVal lCenaNakupZahranicna As Decimal)
        MyBase.New(session)

        Dodavatel = Uow.GetObjectByKey(Of tOrganizacia)(lDodavatelOid)
        DodavatelOid = lDodavatelOid
        CisloTovaru = lCisloTovaru
        Barcode = lEan
        KatalogCislo = lKatCislo
        NazovTovaru = lNazov
        Sklad = lSklad
        UnitOfMeasure = lMj
        PociatocnyStav = CDbl(CDec(lKarta.GetMemberValue(lStlpecPociatocnyStav)))
        StavObdobie = CDbl(CDec(lKarta.GetMemberValue(lStlpecStav)))
        PredajMJ = lPredajMj
        CenaNakup = lCena
        ' The fallback goes through lKarta.Katalog. When lCenaNakupZahranicna is 0 the card must
        ' have a catalog, or this line throws NullReferenceException; because If short-circuits, a
        ' nonzero price never touches it.
        CenaNakupZahranicna = If(lCenaNakupZahranicna = 0, lKarta.Katalog.CenaNakupCm, lCenaNakupZahranicna)
    End Sub

    Private _dodavatel As tOrganizacia
    <DXDisplayName(GetType(tKartaKomisPrehladPolozka), "EcoSunDataRes", NameOf(Dodavatel), "Dodávateľ")>
    Public Property Dodavatel As tOrganizacia
        Get
            Return _dodavatel
        End Get
        Set(value As tOrganizacia)
            SetPropertyValue(NameOf(Dodavatel), _dodavatel, value)
        End Set
    End Property

    Private _dodavatelOid As Guid
    Public Property DodavatelOid As Guid
        Get
            Return _dodavatelOid
        End Get
        Set(value As Guid)
            SetPropertyValue(NameOf(DodavatelOid), _dodavatelOid, value)
        End Set
    End Property

    Private _cisloTovaru As String
    <DXDisplayName(GetType(tKartaKomisPrehladPolozka), "EcoSunDataRes", NameOf(CisloTovaru), "Číslo tovaru")>
    Public Property CisloTovaru As String
        Get
            Return _cisloTovaru
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(CisloTovaru), _cisloTovaru, value)
        End Set
    End Property

    Private _barcode As String
    <DXDisplayName(GetType(tKartaKomisPrehladPolozka), "EcoSunDataRes", "EAN", "EAN")>
    Public Property Barcode As String
        Get
            Return _barcode
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Barcode), _barcode, value)
        End Set
    End Property

    Private _katalogCislo As String
    <DXDisplayName(GetType(tKartaKomisPrehladPolozka), "EcoSunDataRes", NameOf(KatalogCislo), "Katalógové číslo")>
    Public Property KatalogCislo As String
        Get
            Return _katalogCislo
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(KatalogCislo), _katalogCislo, value)
        End Set
    End Property

    Private _nazovTovaru As String
    <DXDisplayName(GetType(tKartaKomisPrehladPolozka), "EcoSunDataRes", NameOf(NazovTovaru), "Názov tovaru")>
    Public Property NazovTovaru As String
        Get
            Return _nazovTovaru
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(NazovTovaru), _nazovTovaru, value)
        End Set
    End Property

    Private _unitOfMeasure As String
    <DXDisplayName(GetType(tKartaKomisPrehladPolozka), "EcoSunDataRes", "MJ", "MJ")>
    Public Property UnitOfMeasure As String
        Get
            Return _unitOfMeasure
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(UnitOfMeasure), _unitOfMeasure, value)
        End Set
    End Property

    Private _sklad As String
    <DXDisplayName(GetType(tKartaKomisPrehladPolozka), "EcoSunDataRes", NameOf(Sklad), "Sklad")>
    Public Property Sklad As String
        Get
            Return _sklad
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Sklad), _sklad, value)
        End Set
    End Property

    Private _pociatocnyStav As Double
    <DXDisplayName(GetType(tKartaKomisPrehladPolozka), "EcoSunDataRes", NameOf(PociatocnyStav), "Počiatočný stav")>
    Public Property PociatocnyStav As Double
        Get
            Return _pociatocnyStav
        End Get
        Set(value As Double)
            SetPropertyValue(NameOf(PociatocnyStav), _pociatocnyStav, value)
        End Set
    End Property

    Private _stavObdobie As Double
    <DXDisplayName(GetType(tKartaKomisPrehladPolozka), "EcoSunDataRes", NameOf(StavObdobie), "Stav v predch. období")>
    Public Property StavObdobie As Double
        Get
            Return _stavObdobie
        End Get
        Set(value As Double)
            SetPropertyValue(NameOf(StavObdobie), _stavObdobie, value)
        End Set
    End Property

    Private _predajMj As Decimal
    <DXDisplayName(GetType(tKartaKomisPrehladPolozka), "EcoSunDataRes", NameOf(PredajMJ), "Predaj v mj")>
    Public Property PredajMJ As Decimal
        Get
            Return _predajMj
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(PredajMJ), _predajMj, value)
        End Set
    End Property

    Private _cenaNakup As Decimal
    <DXDisplayName(GetType(tKartaKomisPrehladPolozka), "EcoSunDataRes", NameOf(CenaNakup), "Nákupná cena")>
    Public Property CenaNakup As Decimal
        Get
            Return _cenaNakup
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(CenaNakup), _cenaNakup, value)
        End Set
    End Property

    Private _cenaNakupZahranicna As Decimal
    <DXDisplayName(GetType(tKartaKomisPrehladPolozka), "EcoSunDataRes", NameOf(CenaNakupZahranicna), "Nákupná cena zahraničná")>
    Public Property CenaNakupZahranicna As Decimal
        Get
            Return _cenaNakupZahranicna
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(CenaNakupZahranicna), _cenaNakupZahranicna, value)
        End Set
    End Property

    ''' <summary>
    ''' Recomputed from the alias on every read and never stored, so it always follows the current
    ''' PredajMJ and CenaNakup: 4 units at 2.50 give 10.00.
    ''' </summary>
    <DXDisplayName(GetType(tKartaKomisPrehladPolozka), "EcoSunDataRes", NameOf(Celkom), "Celkom")>
    <PersistentAlias("PredajMJ * CenaNakup")>
    Public ReadOnly Property Celkom As Decimal
        Get
            Return CDec(EvaluateAlias(NameOf(Celkom)))
        End Get
    End Property

    ''' <summary>
    ''' Same pattern with the foreign price: 4 units at CenaNakupZahranicna 3.20 give 12.80. Because
    ''' the constructors replace a zero argument with the catalog price, this total includes that
    ''' fallback too.
    ''' </summary>
    <DXDisplayName(GetType(tKartaKomisPrehladPolozka), "EcoSunDataRes", NameOf(CelkomNakupZahranicna), "Hodnota v nákupnej cene zahraničnej")>
    <PersistentAlias("PredajMJ * CenaNakupZahranicna")>
    Public ReadOnly Property CelkomNakupZahranicna As Decimal
        Get
            Return CDec(EvaluateAlias(NameOf(CelkomNakupZahranicna)))
        End Get
    End Property

    ''' <summary>
    ''' Always empty for these report objects.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

End Class

''' <summary>
''' Groups items under one supplier. Only the session constructor exists, so Dodavatel and Polozky
''' start as Nothing, and a list must be assigned to Polozky before items are added to it.
''' </summary>
<DevExpress.Xpo.NonPersistent(), VisibleForReport>
Public Class tKartaKomisPrehladRow
    Inherits EcoSunPersistentBase

    Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Private _dodavatel As tOrganizacia
    <DXDisplayName(GetType(tKartaKomisPrehladRow), "EcoSunDataRes", NameOf(Dodavatel), "Dodávateľ")>
    Public Property Dodavatel As tOrganizacia
        Get
            Return _dodavatel
        End Get
        Set(value As tOrganizacia)
            SetPropertyValue(NameOf(Dodavatel), _dodavatel, value)
        End Set
    End Property

    Private _polozky As List(Of tKartaKomisPrehladPolozka)
    <DXDisplayName(GetType(tKartaKomisPrehladRow), "EcoSunDataRes", NameOf(Polozky), "Položky")>
    Public Property Polozky As List(Of tKartaKomisPrehladPolozka)
        Get
            Return _polozky
        End Get
        Set(value As List(Of tKartaKomisPrehladPolozka))
            ' Assigning replaces the whole list reference. Adding to or removing from the existing
            ' list changes the list directly and raises no notification from this row.
            SetPropertyValue(NameOf(Polozky), _polozky, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property
End Class
