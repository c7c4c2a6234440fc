' Persists yearly summary rows keyed by accounting year, warehouse, stock card and order
' (Zakazka). Each row holds received and issued quantities and four pairs of receipt/issue sums.
' Rozdiel is not stored but derived by XPO from Prijem and Vydaj. Karta and Katalog are resolved
' from Guid keys on every read, using a unit of work chosen by the year in RokInfo. RokInfo must
' therefore be assigned before either of them is read.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Aplikacia ties the class to the EcoSunUctovnictvo application type, and NazovTabulky supplies
''' the singular and plural table captions.
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSunUctovnictvo), NazovTabulky("Sumár Karta-Zakázka-Rok", "Sumáre Karta-Zakázka-Rok")>
Public Class tSumarKartaZakazkaRok
    Inherits XpoEcoSun

    Private _rokInfo As tUctovnyRok
    Private _cisloSkladu As String
    Private _nazovSkladu As String
    Private _cisloKarty As String
    Private _nazovKarty As String
    Private _Charakter As eCharakterKarty
    Private _hS As tHS
    Private _zakazka As tPripad
    Private _prijem As Decimal
    Private _vydaj As Decimal
    Private _rozdiel As Decimal
    Private _sumaPrijemBezDPH As Decimal
    Private _sumaVydajBezDPH As Decimal
    Private _sumaPrijemBezDphCm As Decimal
    Private _sumaVydajBezDphCm As Decimal
    Private _sumaPrijemSC As Decimal
    Private _sumaVydajSC As Decimal
    Private _sumaPrijemCm As Decimal
    Private _sumaVydajCm As Decimal
    ''' <summary>
    ''' Cards and catalog items are kept as plain Guid keys rather than XPO references, because the
    ''' Karta and Katalog getters may load them through a different year's unit of work than the one
    ''' holding this row.
    ''' </summary>
    Private _kartaOid As Guid
    Private _katalogOid As Guid

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Public Property RokInfo As tUctovnyRok
        Get
            Return _rokInfo
        End Get
        Set(value As tUctovnyRok)
            SetPropertyValue(Of tUctovnyRok)("RokInfo", _rokInfo, value)
        End Set
    End Property

    ''' <summary>
    ''' Size fixes the database column length for this string at 20 characters; NazovSkladu below
    ''' gets 100.
    ''' </summary>
    <Size(20)>
    Public Property CisloSkladu As String
        Get
            Return _cisloSkladu
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("CisloSkladu", _cisloSkladu, value)
        End Set
    End Property

    <Size(100)>
    Public Property NazovSkladu As String
        Get
            Return _nazovSkladu
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("NazovSkladu", _nazovSkladu, value)
        End Set
    End Property

    Public Property CisloKarty As String
        Get
            Return _cisloKarty
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("CisloKarty", _cisloKarty, value)
        End Set
    End Property

    Public Property NazovKarty As String
        Get
            Return _nazovKarty
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("NazovKarty", _nazovKarty, value)
        End Set
    End Property

    Public Property Charakter As eCharakterKarty
        Get
            Return _Charakter
        End Get
        Set(value As eCharakterKarty)
            SetPropertyValue(Of eCharakterKarty)("Charakter", _Charakter, value)
        End Set
    End Property

    Public Property HS As tHS
        Get
            Return _hS
        End Get
        Set(value As tHS)
            SetPropertyValue(Of tHS)("HS", _hS, value)
        End Set
    End Property

    Public Property Zakazka As tPripad
        Get
            Return _zakazka
        End Get
        Set(value As tPripad)
            SetPropertyValue(Of tPripad)("Zakazka", _zakazka, value)
        End Set
    End Property

    Public Property Prijem As Decimal
        Get
            Return _prijem
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Prijem", _prijem, value)
        End Set
    End Property

    Public Property Vydaj As Decimal
        Get
            Return _vydaj
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Vydaj", _vydaj, value)
        End Set
    End Property

    ''' <summary>
    ''' PersistentAlias lets XPO evaluate Rozdiel from the expression, both in criteria and on the
    ''' loaded object. For example, Prijem 10 and Vydaj 4 give 6, and a negative result means more
    ''' was issued than received.
    ''' </summary>
    <PersistentAlias("Prijem - Vydaj")>
    Public ReadOnly Property Rozdiel As Decimal
        Get
            ' EvaluateAlias computes the alias expression against this object's current values,
            ' and CDec converts the boxed result to Decimal.
            Return CDec(EvaluateAlias("Rozdiel"))
        End Get
    End Property

    Public Property SumaPrijemBezDPH As Decimal
        Get
            Return _sumaPrijemBezDPH
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("SumaPrijemBezDPH", _sumaPrijemBezDPH, value)
        End Set
    End Property

    Public Property SumaVydajBezDPH As Decimal
        Get
            Return _sumaVydajBezDPH
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("SumaVydajBezDPH", _sumaVydajBezDPH, value)
        End Set
    End Property

    Public Property SumaPrijemBezDphCm As Decimal
        Get
            Return _sumaPrijemBezDphCm
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("SumaPrijemBezDphCm", _sumaPrijemBezDphCm, value)
        End Set
    End Property

    Public Property SumaVydajBezDphCm As Decimal
        Get
            Return _sumaVydajBezDphCm
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("SumaVydajBezDphCm", _sumaVydajBezDphCm, value)
        End Set
    End Property

    Public Property SumaPrijemSC As Decimal
        Get
            Return _sumaPrijemSC
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("SumaPrijemSC", _sumaPrijemSC, value)
        End Set
    End Property

    Public Property SumaVydajSC As Decimal
        Get
            Return _sumaVydajSC
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("SumaVydajSC", _sumaVydajSC, value)
        End Set
    End Property

    Public Property SumaPrijemCm As Decimal
        Get
            Return _sumaPrijemCm
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("SumaPrijemCm", _sumaPrijemCm, value)
        End Set
    End Property

    Public Property SumaVydajCm As Decimal
        Get
            Return _sumaVydajCm
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("SumaVydajCm", _sumaVydajCm, value)
        End Set
    End Property

    Public ReadOnly Property Karta As tKarta
        Get
            Dim u As UnitOfWorkEcoSun = Nothing
            ' The row's year (RokInfo.Nazov) is compared with the year the running application has
            ' open. On a match, the row's own unit of work already sees that year's data.
            ' Uow.AplikaciaData must be an AplikaciaBase here, or CType throws.
            If RokInfo.Nazov = CType(Uow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok Then
                u = Uow
            Else
                ' For any other year a unit of work for RokInfo.Nazov is created. This happens on
                ' every read, so repeated reads on an older-year row each open a fresh unit of
                ' work.
                u = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, RokInfo.Nazov, eAplikaciaTyp.EcoSunUctovnictvo, "1")
            End If

            ' GetObjectByKey returns Nothing when the chosen year has no tKarta with this key.
            Return u.GetObjectByKey(Of tKarta)(KartaOid)
        End Get
    End Property

    Public Property KartaOid As Guid
        Get
            Return _kartaOid
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("KartaOid", _kartaOid, value)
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

    ''' <summary>
    ''' Uses the same year-based choice of unit of work as Karta, applied to KatalogOid and
    ''' tKatalog.
    ''' </summary>
    Public ReadOnly Property Katalog As tKatalog
        Get
            Dim u As UnitOfWorkEcoSun = Nothing
            If RokInfo.Nazov = CType(Uow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok Then
                u = Uow
            Else
                u = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, RokInfo.Nazov, eAplikaciaTyp.EcoSunUctovnictvo, "1")
            End If

            Return u.GetObjectByKey(Of tKatalog)(KatalogOid)
        End Get
    End Property

    ''' <summary>
    ''' Returns an empty string, so summary rows contribute no log text.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property
End Class
