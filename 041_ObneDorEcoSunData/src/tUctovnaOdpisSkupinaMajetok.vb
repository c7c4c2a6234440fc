' Defines a persisted code-list entry for an accounting depreciation group. It stores the group
' number, the depreciation period, a validity date, straight-line percentages and
' accelerated-method coefficients, each split into first year, later years and increased price.
' Every setter passes through SetPropertyValue so the XPO session tracks changes, and LogString
' joins the group number and period for the log.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Účtovná odpisová skupina
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun_FS)>
<Aplikacia(eAplikaciaTyp.WebEcoSun)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.POM)>
<ZachovatPriCisteni(eZachovat.Vsetky)>
<NazovTabulky("Účtovná odpisová skupina", "Účtovné odpisové skupiny")>
Public Class tUctovnaOdpisSkupinaMajetok
    Inherits XpoEcoSun

    ''' <summary>
    ''' Shared by all instances and marked NonPersistent, so it is never stored.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Integer column; a new record holds 0 until a value is set.
    ''' </summary>
    Private _OdpisovaSkupina As Integer
    <DXDisplayName(GetType(tUctovnaOdpisSkupinaMajetok), "EcoSunDataRes", "UctovnaSkupina", "Účtovná odpisová skupina")>
    Property OdpisovaSkupina() As Integer
        Get
            Return Me._OdpisovaSkupina
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(NameOf(OdpisovaSkupina), Me._OdpisovaSkupina, value)
        End Set
    End Property

    Private _dobaOdpisovania As Integer
    <DXDisplayName(GetType(tUctovnaOdpisSkupinaMajetok), "EcoSunDataRes", "DobaOdpisovania", "Doba účtovného odpisovania")>
    Property DobaOdpisovania() As Integer
        Get
            Return Me._dobaOdpisovania
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(NameOf(DobaOdpisovania), Me._dobaOdpisovania, value)
        End Set
    End Property

    ''' <summary>
    ''' Shown in the grid; an unset value stays at the default Date, which equals CDate(Nothing).
    ''' </summary>
    Private _DatumPlatnosti As Date
    <DXDisplayName(GetType(tUctovnaOdpisSkupinaMajetok), "EcoSunDataRes", "DatumPlatnosti", "Dátum platnosti")>
    <ShowInGrid>
    Property DatumPlatnosti() As Date
        Get
            Return Me._DatumPlatnosti
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(NameOf(DatumPlatnosti), Me._DatumPlatnosti, value)
        End Set
    End Property

    ''' <summary>
    ''' These Decimal columns hold the rates as entered; nothing in this class checks their range or
    ''' links them to DobaOdpisovania.
    ''' </summary>
    Private _rovnomernePrvyRok As Decimal
    <DXDisplayName(GetType(tUctovnaOdpisSkupinaMajetok), "EcoSunDataRes", "rovnomernePrvyRok", "Percento rovnomerného odpisu v prvom roku")>
    Property RovnomernePrvyRok() As Decimal
        Get
            Return _rovnomernePrvyRok
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(RovnomernePrvyRok), Me._rovnomernePrvyRok, value)
        End Set
    End Property

    Private _rovnomerneDalsieRoky As Decimal
    <DXDisplayName(GetType(tUctovnaOdpisSkupinaMajetok), "EcoSunDataRes", "rovnomernePrvyRok", "Percento rovnomerného odpisu v ďalších rokoch")>
    Property RovnomerneDalsieRoky() As Decimal
        Get
            Return _rovnomerneDalsieRoky
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(RovnomerneDalsieRoky), Me._rovnomerneDalsieRoky, value)
        End Set
    End Property

    ''' <summary>
    ''' The increased-price percentage is stored independently of the first-year and later-year
    ''' rates, so changing one never adjusts the others.
    ''' </summary>
    Private _rovnomerneZvysenaCena As Decimal
    <DXDisplayName(GetType(tUctovnaOdpisSkupinaMajetok), "EcoSunDataRes", "rovnomerneZvysenaCena", "Percento rovnomerného odpisu pre zvýšenú cenu")>
    Property RovnomerneZvysenaCena() As Decimal
        Get
            Return _rovnomerneZvysenaCena
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(RovnomerneZvysenaCena), Me._rovnomerneZvysenaCena, value)
        End Set
    End Property

    ''' <summary>
    ''' Coefficients for the accelerated method are kept apart from the straight-line percentages
    ''' above and, like them, start at 0.
    ''' </summary>
    Private _zrychlenePrvyRok As Decimal
    <DXDisplayName(GetType(tUctovnaOdpisSkupinaMajetok), "EcoSunDataRes", "zrychlenePrvyRok", "Koeficient zrýchleného odpisu v prvom roku")>
    Property ZrychlenePrvyRok() As Decimal
        Get
            Return _zrychlenePrvyRok
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(ZrychlenePrvyRok), Me._zrychlenePrvyRok, value)
        End Set
    End Property

    Private _zrychleneDalsieRoky As Decimal
    <DXDisplayName(GetType(tUctovnaOdpisSkupinaMajetok), "EcoSunDataRes", "zrychlenePrvyRok", "Koeficient zrýchleného odpisu v ďalších rokoch")>
    Property ZrychleneDalsieRoky() As Decimal
        Get
            Return _zrychleneDalsieRoky
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(ZrychleneDalsieRoky), Me._zrychleneDalsieRoky, value)
        End Set
    End Property

    Private _zrychleneZvysenaCena As Decimal
    <DXDisplayName(GetType(tUctovnaOdpisSkupinaMajetok), "EcoSunDataRes", "zrychleneZvysenaCena", "Koeficient zrýchleného odpisu pre zvýšenú cenu")>
    Property ZrychleneZvysenaCena() As Decimal
        Get
            Return _zrychleneZvysenaCena
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(ZrychleneZvysenaCena), Me._zrychleneZvysenaCena, value)
        End Set
    End Property

    ''' <summary>
    ''' Formats the group and the period with ToString and a slash between them: group 2 with period
    ''' 6 gives "2/6", and a new record with neither set gives "0/0".
    ''' </summary>
    <DXDisplayName(GetType(tUctovnaOdpisSkupinaMajetok), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return OdpisovaSkupina.ToString() + "/" + DobaOdpisovania.ToString()
        End Get
    End Property

End Class
