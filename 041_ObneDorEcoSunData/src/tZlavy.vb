' Defines two discount catalogues and a non-persistent object that describes one computed discount
' band. Each catalogue is a persistent parent that owns an aggregated collection of items, and the
' items carry an upper bound and a percentage. The parent and item classes only store values
' through SetPropertyValue, and the shared association name links the turnover-discount Polozky to
' each item's Zlava property. The shared function on the quantity-discount class sorts its items
' by upper bound and turns the requested item into a band with lower and upper limits. When it is
' given a price source, it also fills in the discounted prices.
Imports System.ComponentModel
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base

<Aplikacia(eAplikaciaTyp.AplikaciaEcoSun)> _
<TypTabulky(TypTabulkyAttribute.Ciselnik.Merna)> _
<NazovTabulky("Množstevná zľava", "Množstevné zľavy")> _
Public Class tZlavaMnozstevna
    Inherits XpoEcoSun

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    <Size(30)> _
    <DXDisplayName(GetType(tZlavaMnozstevna), "EcoSunDataRes", "Nazov", "Názov")> _
    Public Property Nazov As String
        Get
            Return _nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Nazov", _nazov, value)
        End Set
    End Property
    Private _nazov As String

#Region "Polozky"
    ''' <summary>
    ''' Aggregated makes the items part of the parent, so XPO deletes them together with it.
    ''' GetCollection returns the collection for the association, which is cast here to
    ''' XPCollectionSun.
    ''' </summary>
    <Association("Mnozstevna-Polozka", GetType(tZlavaMnozstevnaPol)), Aggregated> _
    Public Overridable ReadOnly Property Polozky As XPCollectionSun
        Get
            Return CType(GetCollection("Polozky"), XPCollectionSun)
        End Get
    End Property
#End Region

    ''' <summary>
    ''' Returns Nothing when mz is Nothing or when elementAtIndex is not below the number of items.
    ''' The bands are contiguous: the first starts at 0, and every later band starts one above the
    ''' previous upper bound. For example, with sorted upper bounds 10, 25 and 50 and index 1, the
    ''' band is 11 - 25 and uses the second item's percentage.
    ''' </summary>
    Public Shared Function DajDetailPolozkyMnozstevnejZlavy(ByVal uow As UnitOfWorkEcoSun, ByVal mz As tZlavaMnozstevna, ByVal elementAtIndex As Integer, ByVal zdrojCeny As XpoEcoSunStav) As MnozstevnaZlava
        Dim res As MnozstevnaZlava = Nothing
        If mz IsNot Nothing Then
            ' Sorting by HornaHranica makes the index refer to bound order rather than storage
            ' order. The query is enumerated again by each Count and ElementAt call.
            Dim listPolozky = mz.Polozky.Cast(Of tZlavaMnozstevnaPol).OrderBy(Function(p) p.HornaHranica)
            If listPolozky IsNot Nothing AndAlso listPolozky.Count > elementAtIndex Then
                Dim polozka = listPolozky.ElementAt(elementAtIndex)
                If elementAtIndex = 0 Then
                    res = New MnozstevnaZlava(uow) With {.SpodnaHranica = 0, .HornaHranica = polozka.HornaHranica, .PercentoZlavy = polozka.Percento}
                Else
                    Dim m = New MnozstevnaZlava(uow)
                    m.SpodnaHranica = listPolozky.ElementAt(elementAtIndex - 1).HornaHranica + 1
                    m.HornaHranica = polozka.HornaHranica
                    m.PercentoZlavy = polozka.Percento
                    res = m
                End If

                If zdrojCeny IsNot Nothing Then
                    Dim cenaBezDph As Decimal = 0
                    Dim cenaDph As Decimal = 0
                    ' The price source is identified by its lower-cased type name. A type whose
                    ' name contains neither text leaves both prices at 0, so the discounted prices
                    ' also come out as 0.
                    Dim nm As String = zdrojCeny.GetType()?.Name?.ToLower()
                    Dim katpom As tKatalog = Nothing
                    If nm?.Contains("karta") Then
                        Dim karta As tKarta = CType(zdrojCeny, tKarta)
                        cenaBezDph = karta.CenaBezDph1
                        cenaDph = karta.CenaDph1
                        katpom = karta.Katalog
                    ElseIf nm?.Contains("katalog") Then
                        Dim katalog As tKatalog = CType(zdrojCeny, tKatalog)
                        cenaBezDph = katalog.CenaBezDph1
                        cenaDph = katalog.CenaDph1
                        katpom = katalog
                    End If

                    ' Both prices are scaled by the remaining percentage. With a price of 20 and
                    ' PercentoZlavy 15, the result is 20 * 85 / 100 = 17.
                    res.Cena = cenaBezDph * ((100 - res.PercentoZlavy) / 100)
                    res.CenaDph = cenaDph * ((100 - res.PercentoZlavy) / 100)
                    ' The per-unit prices are computed only when the catalogue has a non-zero unit
                    ' count, which also rules out division by zero, and a unit for labels;
                    ' otherwise they stay 0. For example, Cena 17, PocetJednPreTlacStitkov 0.5 and
                    ' KoeficientPreTlacStitkov 1 give 17 / 0.5 * 1 = 34.
                    If katpom IsNot Nothing AndAlso katpom.PocetJednPreTlacStitkov <> 0 AndAlso katpom.MJPreTlacStitkov IsNot Nothing Then
                        res.CenaRefMJ = ((res.Cena / katpom.PocetJednPreTlacStitkov) * katpom.MJPreTlacStitkov.KoeficientPreTlacStitkov)
                        res.CenaDphRefMJ = ((res.CenaDph / katpom.PocetJednPreTlacStitkov) * katpom.MJPreTlacStitkov.KoeficientPreTlacStitkov)
                    End If
                End If
            End If
        End If
        Return res
    End Function

#Region "Override"
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property
#End Region
End Class

''' <summary>
''' Not persisted. It holds one band built by DajDetailPolozkyMnozstevnejZlavy, with the band
''' limits, its percentage and the discounted prices.
''' </summary>
<NonPersistent()> _
Public Class MnozstevnaZlava
    Inherits XPObjectBase
    Public Sub New(ByVal session As UnitOfWorkSun)
        MyBase.New(session)
    End Sub

    Public Property SpodnaHranica As Decimal
    Public Property HornaHranica As Decimal
    Public Property PercentoZlavy As Decimal
    ''' <summary>
    ''' Formats the band limits as lower - upper, for example 11 - 25.
    ''' </summary>
    Public ReadOnly Property textOdDo As String
        Get
            Return String.Format("{0} - {1}", SpodnaHranica, HornaHranica)
        End Get
    End Property
    Public Property Cena As Decimal
    Public Property CenaDph As Decimal
    Public Property CenaRefMJ As Decimal
    Public Property CenaDphRefMJ As Decimal
End Class

<Aplikacia(eAplikaciaTyp.AplikaciaEcoSun)> _
<TypTabulky(TypTabulkyAttribute.Ciselnik.Merna)> _
<NazovTabulky("Položka obratovej zľavy", "Položky obratovej zľavy")> _
Public Class tZlavaObratovaPol
    Inherits XpoEcoSun

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Back-reference of the Obratova-Polozka association. Setting it places the item in that
    ''' parent's Polozky collection in XPO.
    ''' </summary>
    <Association("Obratova-Polozka")> _
    <DXDisplayName(GetType(tZlavaObratovaPol), "EcoSunDataRes", "Zlava", "Zľava")> _
    Public Property Zlava As tZlavaObratova
        Get
            Return _zlava
        End Get
        Set(ByVal value As tZlavaObratova)
            SetPropertyValue("Zlava", _zlava, value)
        End Set
    End Property
    Private _zlava As tZlavaObratova

    <DXDisplayName(GetType(tZlavaObratovaPol), "EcoSunDataRes", "Percento", "%")> _
    Public Property Percento As Decimal
        Get
            Return _percento
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Percento", _percento, value)
        End Set
    End Property
    Private _percento As Decimal

    <DXDisplayName(GetType(tZlavaObratovaPol), "EcoSunDataRes", "HornaHranica", "Horná hranica")> _
    Public Property HornaHranica As Decimal
        Get
            Return _hornaHranica
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("HornaHranica", _hornaHranica, value)
        End Set
    End Property
    Private _hornaHranica As Decimal

#Region "Override"
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property
#End Region
End Class

<Aplikacia(eAplikaciaTyp.AplikaciaEcoSun)> _
<TypTabulky(TypTabulkyAttribute.Ciselnik.Merna)> _
<NazovTabulky("Obratová zľava", "Obratové zľavy")> _
Public Class tZlavaObratova
    Inherits XpoEcoSun

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)

    End Sub

    <Size(30)> _
    <DXDisplayName(GetType(tZlavaObratova), "EcoSunDataRes", "Nazov", "Názov zľavy")> _
    Public Property Nazov As String
        Get
            Return _nazov
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("Nazov", _nazov, Value)
        End Set
    End Property
    Private _nazov As String

    <DXDisplayName(GetType(tZlavaObratova), "EcoSunDataRes", "PocetMesiacovSpet", "Počet mesiacov späť")> _
    Public Property PocetMesiacovSpet As Decimal
        Get
            Return _PocetMesiacovSpet
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("PocetMesiacovSpet", _PocetMesiacovSpet, Value)
        End Set
    End Property
    Private _PocetMesiacovSpet As Decimal

    <DXDisplayName(GetType(tZlavaObratova), "EcoSunDataRes", "ZlavuRataZCeny", "Zľavu rátať z ceny")> _
    Public Property ZlavuRataZCeny As enumZCeny
        Get
            Return _ZlavuRataZCeny
        End Get
        Set(ByVal Value As enumZCeny)
            SetPropertyValue("ZlavuRataZCeny", _ZlavuRataZCeny, Value)
        End Set
    End Property
    Private _ZlavuRataZCeny As enumZCeny

#Region "Polozky"
    ''' <summary>
    ''' Uses the same association name as the item's Zlava property, so XPO links both ends of the
    ''' relationship. Aggregated ties the lifetime of the items to the parent.
    ''' </summary>
    <Association("Obratova-Polozka", GetType(tZlavaObratovaPol)), Aggregated> _
    Public Overridable ReadOnly Property Polozky As XPCollectionSun
        Get
            Return CType(GetCollection("Polozky"), XPCollectionSun)
        End Get
    End Property
#End Region
#Region "Override"
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property
#End Region
End Class
