' These classes hold data for reports plus one saved record. Four of the classes are marked
' NonPersistent and VisibleForReport. Their rows are filled in by callers and handed to reports
' rather than read from the database, and nothing in them computes a value. tUploadMaterialov has
' no NonPersistent attribute, and every setter goes through SetPropertyValue so that XPO change
' tracking sees each edit. The two classes built on XPObjectObneDor take a UnitOfWorkEcoSun and
' DirectCast it to UnitOfWorkSun. The session's runtime type must therefore convert to
' UnitOfWorkSun, or construction throws InvalidCastException.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

''' <summary>
''' tTlacakRozvozPoLinkach
''' </summary>
<TypTabulky(TypTabulkyAttribute.Ciselnik.DokladDef)>
<Aplikacia(eAplikaciaTyp.Vyroba)>
<NazovTabulky("Rozvoz po linkách", "Rozvoz po linkách")>
<NonPersistent>
<VisibleForReport>
Public Class tTlacakRozvozPoLinkach
    Inherits XpoEcoSun
    ''' <summary>
    ''' The session ties the object to a unit of work, but NonPersistent means the row is never
    ''' written to a table.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' The setters below store values directly, with no SetPropertyValue call, so XPO gets no
    ''' change notification. That is enough for a NonPersistent report row. It would not be enough
    ''' if the class were ever made persistent.
    ''' </summary>
    Private _poradie As Decimal
    Public Property Poradie As Decimal
        Get
            Return _poradie
        End Get
        Set(value As Decimal)
            _poradie = value
        End Set
    End Property


    Private _cisloDL As String
    Public Property CisloDL As String
        Get
            Return _cisloDL
        End Get
        Set(value As String)
            _cisloDL = value
        End Set
    End Property


    Private _organizaciaNazov As String
    Public Property OrganizaciaNazov As String
        Get
            Return _organizaciaNazov
        End Get
        Set(value As String)
            _organizaciaNazov = value
        End Set
    End Property


    Private _prevadzkaCislo As String
    Public Property PrevadzkaCislo As String
        Get
            Return _prevadzkaCislo
        End Get
        Set(value As String)
            _prevadzkaCislo = value
        End Set
    End Property


    Private _prevadzkaNazov As String
    Public Property PrevadzkaNazov As String
        Get
            Return _prevadzkaNazov
        End Get
        Set(value As String)
            _prevadzkaNazov = value
        End Set
    End Property


    Private _katalogCislo As String
    Public Property KatalogCislo As String
        Get
            Return _katalogCislo
        End Get
        Set(value As String)
            _katalogCislo = value
        End Set
    End Property


    Private _katalogNazov As String
    Public Property KatalogNazov As String
        Get
            Return _katalogNazov
        End Get
        Set(value As String)
            _katalogNazov = value
        End Set
    End Property


    ''' <summary>
    ''' Mnozstvo is stored exactly as assigned; nothing limits its sign or range.
    ''' </summary>
    Private _mnozstvo As Decimal
    Public Property Mnozstvo As Decimal
        Get
            Return _mnozstvo
        End Get
        Set(value As Decimal)
            _mnozstvo = value
        End Set
    End Property

    ''' <summary>
    ''' Returning an empty string means the row supplies no identifying text wherever the base class
    ''' uses LogString.
    ''' </summary>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return String.Empty
        End Get
    End Property

End Class

''' <summary>
''' tTlacakSumPrehladPredaja
''' </summary>
<NonPersistent>
<VisibleForReport>
Public Class tTlacakSumPrehladPredaja
    Inherits XpoEcoSun
    ''' <summary>
    ''' Same session handling as tTlacakRozvozPoLinkach: the object is tied to the unit of work but
    ''' is not persisted.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Public Overrides ReadOnly Property LogString() As String
        Get
            Return String.Empty
        End Get
    End Property


    ''' <summary>
    ''' The backing members are private auto-implemented properties rather than fields, which works
    ''' the same way. List members start as Nothing, so a report that binds to Paragony or SumarDph
    ''' must cope with a null list until a caller assigns one.
    ''' </summary>
    Private Property _paragony As List(Of tParagon)
    <DXDisplayName(GetType(tTlacakSumPrehladPredaja), "EcoSunDataRes", "Paragony", "Paragóny")>
    Public Property Paragony As List(Of tParagon)
        Get
            Return _paragony
        End Get
        Set(value As List(Of tParagon))
            _paragony = value
        End Set
    End Property

    ''' <summary>
    ''' Each total is stored on its own. If a caller sets Obrat_UhradyPredaj to 100 and Obrat_FA to
    ''' 50, Obrat_Celkom stays 0 until the caller also sets it to 150. Keeping the three totals
    ''' consistent is the caller's job.
    ''' </summary>
    Private Property _obrat_UhradyPredaj As Decimal
    <DXDisplayName(GetType(tTlacakSumPrehladPredaja), "EcoSunDataRes", "Obrat_UhradyPredaj", "Obrat - úhrady predaj")>
    Public Property Obrat_UhradyPredaj As Decimal
        Get
            Return _obrat_UhradyPredaj
        End Get
        Set(value As Decimal)
            _obrat_UhradyPredaj = value
        End Set
    End Property


    Private Property _obrat_FA As Decimal
    <DXDisplayName(GetType(tTlacakSumPrehladPredaja), "EcoSunDataRes", "Obrat_FA", "Obrat - FA")>
    Public Property Obrat_FA As Decimal
        Get
            Return _obrat_FA
        End Get
        Set(value As Decimal)
            _obrat_FA = value
        End Set
    End Property


    Private Property _obrat_Celkom As Decimal
    <DXDisplayName(GetType(tTlacakSumPrehladPredaja), "EcoSunDataRes", "Obrat_Celkom", "Obrat - celkom")>
    Public Property Obrat_Celkom As Decimal
        Get
            Return _obrat_Celkom
        End Get
        Set(value As Decimal)
            _obrat_Celkom = value
        End Set
    End Property


    ''' <summary>
    ''' The DXDisplayName attributes give the resource key and the default caption for each
    ''' property. A property renamed without updating its attribute keeps the old key.
    ''' </summary>
    Private Property _sumarDph As List(Of tDphPreTlac)
    <DXDisplayName(GetType(tTlacakSumPrehladPredaja), "EcoSunDataRes", "SumarDph", "Sumár DPH")>
    Public Property SumarDph As List(Of tDphPreTlac)
        Get
            Return _sumarDph
        End Get
        Set(value As List(Of tDphPreTlac))
            _sumarDph = value
        End Set
    End Property

    ''' <summary>
    ''' Same pattern for the amounts per payment type: ObratPlatidlo_Celkom is not summed from the
    ''' six values below, so whoever fills the row must set it.
    ''' </summary>
    Private Property _obratPlatidlo_Hotovost As Decimal
    <DXDisplayName(GetType(tTlacakSumPrehladPredaja), "EcoSunDataRes", "ObratPlatidlo_Hotovost", "Hotovosť")>
    Public Property ObratPlatidlo_Hotovost As Decimal
        Get
            Return _obratPlatidlo_Hotovost
        End Get
        Set(value As Decimal)
            _obratPlatidlo_Hotovost = value
        End Set
    End Property

    Private Property _obratPlatidlo_PlatobnaKarta As Decimal
    <DXDisplayName(GetType(tTlacakSumPrehladPredaja), "EcoSunDataRes", "ObratPlatidlo_PlatobnaKarta", "Platobná karta")>
    Public Property ObratPlatidlo_PlatobnaKarta As Decimal
        Get
            Return _obratPlatidlo_PlatobnaKarta
        End Get
        Set(value As Decimal)
            _obratPlatidlo_PlatobnaKarta = value
        End Set
    End Property

    Private Property _obratPlatidlo_QrKod As Decimal
    <DXDisplayName(GetType(tTlacakSumPrehladPredaja), "EcoSunDataRes", "ObratPlatidlo_QrKod", "QR kód")>
    Public Property ObratPlatidlo_QrKod As Decimal
        Get
            Return _obratPlatidlo_QrKod
        End Get
        Set(value As Decimal)
            _obratPlatidlo_QrKod = value
        End Set
    End Property

    Private Property _obratPlatidlo_GastroListok As Decimal
    <DXDisplayName(GetType(tTlacakSumPrehladPredaja), "EcoSunDataRes", "ObratPlatidlo_GastroListok", "Gastro lístok")>
    Public Property ObratPlatidlo_GastroListok As Decimal
        Get
            Return _obratPlatidlo_GastroListok
        End Get
        Set(value As Decimal)
            _obratPlatidlo_GastroListok = value
        End Set
    End Property

    Private Property _obratPlatidlo_Kupon As Decimal
    <DXDisplayName(GetType(tTlacakSumPrehladPredaja), "EcoSunDataRes", "ObratPlatidlo_Kupon", "Kupón")>
    Public Property ObratPlatidlo_Kupon As Decimal
        Get
            Return _obratPlatidlo_Kupon
        End Get
        Set(value As Decimal)
            _obratPlatidlo_Kupon = value
        End Set
    End Property

    Private Property _obratPlatidlo_Poukazka As Decimal
    <DXDisplayName(GetType(tTlacakSumPrehladPredaja), "EcoSunDataRes", "ObratPlatidlo_Poukazka", "Poukážka")>
    Public Property ObratPlatidlo_Poukazka As Decimal
        Get
            Return _obratPlatidlo_Poukazka
        End Get
        Set(value As Decimal)
            _obratPlatidlo_Poukazka = value
        End Set
    End Property

    ''' <summary>
    ''' This is stored like any other tender amount. Its sign is whatever the caller assigns, and
    ''' the class adds no rounding.
    ''' </summary>
    Private Property _obratPlatidlo_CentoveVyrovnanie As Decimal
    <DXDisplayName(GetType(tTlacakSumPrehladPredaja), "EcoSunDataRes", "ObratPlatidlo_CentoveVyrovnanie", "Centové vyrovnanie")>
    Public Property ObratPlatidlo_CentoveVyrovnanie As Decimal
        Get
            Return _obratPlatidlo_CentoveVyrovnanie
        End Get
        Set(value As Decimal)
            _obratPlatidlo_CentoveVyrovnanie = value
        End Set
    End Property

    ''' <summary>
    ''' This total is independent of Obrat_Celkom, and the class does not check that the two agree.
    ''' </summary>
    Private Property _obratPlatidlo_Celkom As Decimal
    <DXDisplayName(GetType(tTlacakSumPrehladPredaja), "EcoSunDataRes", "ObratPlatidlo_Celkom", "Celkom")>
    Public Property ObratPlatidlo_Celkom As Decimal
        Get
            Return _obratPlatidlo_Celkom
        End Get
        Set(value As Decimal)
            _obratPlatidlo_Celkom = value
        End Set
    End Property

End Class

''' <summary>
''' tTlacakNedokonceneZaradeneVP
''' </summary>
<NonPersistent>
<VisibleForReport>
Public Class tTlacakNedokonceneZaradeneVP
    Inherits XPObjectObneDor

    ''' <summary>
    ''' DirectCast does no conversion, so the session passed in must already be a UnitOfWorkSun at
    ''' runtime.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(DirectCast(session, UnitOfWorkSun))
    End Sub

    ''' <summary>
    ''' These are plain auto-properties with no change notification, which suits a row that is only
    ''' filled in and printed.
    ''' </summary>
    Public Property HlavickaFilter As String

    Public Property VPCislo As Long

    Public Property VPDatum As Date

    Public Property KatalogCislo As String
    Public Property KatalogNazov As String
    Public Property ObjCislo As Long

    ''' <summary>
    ''' The ordered, delivered, correction and "celkom" quantities are independent values.
    ''' ObjPocetDodaneCelkom and ObjPocetPotrebneDodat are not derived from the others here, so the
    ''' code building the row must compute them.
    ''' </summary>
    Public Property ObjPocetObjednane As Decimal
    Public Property ObjPocetDodane As Decimal
    Public Property ObjPocetKorekcia As Decimal
    Public Property ObjPocetDodaneCelkom As Decimal
    Public Property ObjPocetPotrebneDodat As Decimal

    ''' <summary>
    ''' As with the order quantities, VpPolPocetZostavaVyrobit is only stored. It is not worked out
    ''' from VpPolPocetVyrobit, VpPolPocetVyrobene or VpPolPocetKorekcia.
    ''' </summary>
    Public Property VpPolPocetVyrobit As Decimal
    Public Property VpPolPocetVyrobene As Decimal
    Public Property VpPolPocetKorekcia As Decimal
    Public Property VpPolPocetZostavaVyrobit As Decimal

    Public Property VpPolHodnotaObdobie1ks As Decimal
    Public Property VpPolHodnotaObdobieSpolu As Decimal

    ''' <summary>
    ''' With VPCislo 12, KatalogCislo "A1" and ObjCislo 7, this yields "VP: 12, Karta: A1, OBJ: 7".
    ''' A Nothing KatalogCislo shows as empty text in the interpolation.
    ''' </summary>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return $"VP: {VPCislo}, Karta: {KatalogCislo}, OBJ: {ObjCislo}"
        End Get
    End Property

End Class


''' <summary>
''' tTlacakVpPoTypoch
''' </summary>
<NonPersistent>
<VisibleForReport>
Public Class tTlacakVpPoTypoch
    Inherits XPObjectObneDor

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(DirectCast(session, UnitOfWorkSun))
    End Sub

    ''' <summary>
    ''' Typ is an object reference rather than a key, so it can be Nothing; LogString below allows
    ''' for that.
    ''' </summary>
    Public Property Typ As tDokladTyp
    Public Property Hodnota As Decimal
    ''' <summary>
    ''' VyrobnePrikazy starts as Nothing until a caller assigns a list.
    ''' </summary>
    Public Property VyrobnePrikazy As List(Of tVyrobnyPrikaz)

    ''' <summary>
    ''' The null-conditional operator makes LogString return Nothing, not throw, when Typ is unset.
    ''' </summary>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return Typ?.KodNazov
        End Get
    End Property


End Class


''' <summary>
''' Unlike the classes above, this one has no NonPersistent attribute, so its property changes go
''' through XPO's tracking.
''' </summary>
<Aplikacia(eAplikaciaTyp.Vyroba)>
<NazovTabulky("Upload materiálu", "Upload materiálov")>
Public Class tUploadMaterialov
    Inherits XpoEcoSun
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub


    Private _datum As DateTime
    <DXDisplayName(GetType(tUploadMaterialov), "EcoSunDataRes", "Datum", "Dátum")>
    Public Property Datum As DateTime
        Get
            Return _datum
        End Get
        Set(value As DateTime)
            ' SetPropertyValue updates the backing field and raises XPO's change notification so
            ' the unit of work records the edit. Assigning _datum directly would skip that. The
            ' name string must match the property name exactly.
            SetPropertyValue(Of DateTime)("Datum", _datum, value)
        End Set
    End Property


    ''' <summary>
    ''' The material is held as a bare Guid rather than an object reference, so no association is
    ''' enforced. An unassigned value is Guid.Empty.
    ''' </summary>
    Private _Material As Guid
    <DXDisplayName(GetType(tUploadMaterialov), "EcoSunDataRes", "Material", "Materiál")>
    Public Property Material As Guid
        Get
            Return _Material
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("Material", _Material, value)
        End Set
    End Property

    Private _oddelenie As tStupenPravo
    <DXDisplayName(GetType(tUploadMaterialov), "EcoSunDataRes", "Oddelenie", "Oddelenie")>
    Public Property Oddelenie As tStupenPravo
        Get
            Return _oddelenie
        End Get
        Set(value As tStupenPravo)
            ' This uses the same SetPropertyValue pattern as the other setters, here for a
            ' reference-typed value.
            SetPropertyValue(Of tStupenPravo)("Oddelenie", _oddelenie, value)
        End Set
    End Property


    Private _StavNaLinke As Decimal
    <DXDisplayName(GetType(tUploadMaterialov), "EcoSunDataRes", "StavNaLinke", "Stav na linke")>
    Public Property StavNaLinke As Decimal
        Get
            Return _StavNaLinke
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("StavNaLinke", _StavNaLinke, value)
        End Set
    End Property

    ''' <summary>
    ''' This value is stored separately from StavNaLinke, and nothing here keeps the two in step.
    ''' </summary>
    Private _StavNaLinkePrveho As Decimal
    <DXDisplayName(GetType(tUploadMaterialov), "EcoSunDataRes", "StavNaLinkePrveho", "Stav na linke od 1.")>
    Public Property StavNaLinkePrveho As Decimal
        Get
            Return _StavNaLinkePrveho
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("StavNaLinkePrveho", _StavNaLinkePrveho, value)
        End Set
    End Property

    Private _Resin As Boolean
    <DXDisplayName(GetType(tUploadMaterialov), "EcoSunDataRes", "Resin", "Resin")>
    Public Property Resin As Boolean
        Get
            Return _Resin
        End Get
        Set(value As Boolean)
            ' Resin defaults to False until it is assigned.
            SetPropertyValue(Of Boolean)("Resin", _Resin, value)
        End Set
    End Property


    ''' <summary>
    ''' LogString returns an empty string, so this record supplies no identifying text either.
    ''' </summary>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return ""
        End Get
    End Property

End Class
