' Holds a code-list record for a tax depreciation group: the group number, the depreciation
' period, a validity date, three straight-line percentages and three accelerated coefficients. The
' percentages and coefficients each cover the first year, later years and an increased price. The
' class only stores these values and computes nothing from them. Every setter routes through
' SetPropertyValue for XPO change tracking. LogString identifies a record as "group/period".
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Class attributes carry framework metadata: two application types, the code-list table type, the
''' retention setting used during cleanup, and the singular and plural captions.
''' </summary>
<Aplikacia(eAplikaciaTyp.BC_EcoSun), Aplikacia(eAplikaciaTyp.SS_EcoSun),
TypTabulky(TypTabulkyAttribute.Ciselnik.Ano), ZachovatPriCisteni(eZachovat.Zachovat),
NazovTabulkyAttribute("Daňová odpisová skupina", "Daňové odpisové skupiny")>
Public Class tDanovaOdpisSkupinaMajetok
    Inherits XpoEcoSun

    <NonPersistent()> Public Shared EditForm As Type
    <NonPersistent()> Public Shared GridForm As Type

    ''' <summary>
    ''' The record is always bound to the UnitOfWorkEcoSun that is passed in. That session saves it.
    ''' </summary>
    Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' The group number is a plain Integer. Nothing here enforces a range or uniqueness, so two
    ''' records may share the same number.
    ''' </summary>
    Private _OdpisovaSkupina As Integer
    <System.ComponentModel.DXDisplayName(GetType(tDanovaOdpisSkupinaMajetok), "EcoSunDataRes", "DanovaSkupina", "Daňová odpisová skupina")>
    Public Property OdpisovaSkupina() As Integer
        Get
            Return _OdpisovaSkupina
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(NameOf(OdpisovaSkupina), _OdpisovaSkupina, value)
        End Set
    End Property

    ''' <summary>
    ''' The period is an Integer with no unit or bound checked in this class. LogString prints it
    ''' after the group number.
    ''' </summary>
    Private _dobaOdpisovania As Integer
    <System.ComponentModel.DXDisplayName(GetType(tDanovaOdpisSkupinaMajetok), "EcoSunDataRes", NameOf(DobaOdpisovania), "Doba daňového odpisovania")>
    Public Property DobaOdpisovania() As Integer
        Get
            Return _dobaOdpisovania
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(NameOf(DobaOdpisovania), _dobaOdpisovania, value)
        End Set
    End Property

    ''' <summary>
    ''' This is the only property in the class flagged to show in a grid with InGrid.Taha.
    ''' </summary>
    Private _DatumPlatnosti As Date
    <System.ComponentModel.DXDisplayName(GetType(tDanovaOdpisSkupinaMajetok), "EcoSunDataRes", NameOf(DatumPlatnosti), "Dátum platnosti"),
     ShowInGrid(InGrid.Taha)>
    Public Property DatumPlatnosti() As Date
        Get
            Return _DatumPlatnosti
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(NameOf(DatumPlatnosti), _DatumPlatnosti, value)
        End Set
    End Property

    ''' <summary>
    ''' The straight-line rates are Decimals with no range check in their setters. Zero, negative or
    ''' values above 100 are all stored as given.
    ''' </summary>
    Private _rovnomernePrvyRok As Decimal
    <System.ComponentModel.DXDisplayName(GetType(tDanovaOdpisSkupinaMajetok), "EcoSunDataRes", "rovnomernePrvyRok", "Percento rovnomerného odpisu v prvom roku")>
    Public Property RovnomernePrvyRok() As Decimal
        Get
            Return _rovnomernePrvyRok
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(RovnomernePrvyRok), _rovnomernePrvyRok, value)
        End Set
    End Property

    Private _rovnomerneDalsieRoky As Decimal
    <System.ComponentModel.DXDisplayName(GetType(tDanovaOdpisSkupinaMajetok), "EcoSunDataRes", "rovnomernePrvyRok", "Percento rovnomerného odpisu v ďalších rokoch")>
    Public Property RovnomerneDalsieRoky() As Decimal
        Get
            Return _rovnomerneDalsieRoky
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(RovnomerneDalsieRoky), _rovnomerneDalsieRoky, value)
        End Set
    End Property

    ''' <summary>
    ''' The increased-price rate is stored independently of the first-year and later-year rates.
    ''' Nothing here derives one from the others.
    ''' </summary>
    Private _rovnomerneZvysenaCena As Decimal
    <System.ComponentModel.DXDisplayName(GetType(tDanovaOdpisSkupinaMajetok), "EcoSunDataRes", "rovnomerneZvysenaCena", "Percento rovnomerného odpisu pre zvýšenú cenu")>
    Public Property RovnomerneZvysenaCena() As Decimal
        Get
            Return _rovnomerneZvysenaCena
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(RovnomerneZvysenaCena), _rovnomerneZvysenaCena, value)
        End Set
    End Property

    ''' <summary>
    ''' The accelerated values are coefficients rather than percentages. They are kept in separate
    ''' Decimal properties and are not validated here.
    ''' </summary>
    Private _zrychlenePrvyRok As Decimal
    <System.ComponentModel.DXDisplayName(GetType(tDanovaOdpisSkupinaMajetok), "EcoSunDataRes", "zrychlenePrvyRok", "Koeficient zrýchleného odpisu v prvom roku")>
    Public Property ZrychlenePrvyRok() As Decimal
        Get
            Return _zrychlenePrvyRok
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(ZrychlenePrvyRok), _zrychlenePrvyRok, value)
        End Set
    End Property

    Private _zrychleneDalsieRoky As Decimal
    <System.ComponentModel.DXDisplayName(GetType(tDanovaOdpisSkupinaMajetok), "EcoSunDataRes", "zrychlenePrvyRok", "Koeficient zrýchleného odpisu v ďalších rokoch")>
    Public Property ZrychleneDalsieRoky() As Decimal
        Get
            Return _zrychleneDalsieRoky
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(ZrychleneDalsieRoky), _zrychleneDalsieRoky, value)
        End Set
    End Property

    ''' <summary>
    ''' The increased-price coefficient is stored as given. It is neither checked against nor
    ''' derived from the other two coefficients.
    ''' </summary>
    Private _zrychleneZvysenaCena As Decimal
    <System.ComponentModel.DXDisplayName(GetType(tDanovaOdpisSkupinaMajetok), "EcoSunDataRes", "zrychleneZvysenaCena", "Koeficient zrýchleného odpisu pre zvýšenú cenu")>
    Public Property ZrychleneZvysenaCena() As Decimal
        Get
            Return _zrychleneZvysenaCena
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(ZrychleneZvysenaCena), _zrychleneZvysenaCena, value)
        End Set
    End Property

    <System.ComponentModel.DXDisplayName(GetType(tDanovaOdpisSkupinaMajetok), "EcoSunDataRes", NameOf(LogString), "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' Both operands are Integer.ToString results, so + concatenates them as text. For
            ' example, group 2 with period 6 gives "2/6".
            Return OdpisovaSkupina.ToString + "/" + DobaOdpisovania.ToString
        End Get
    End Property
End Class
