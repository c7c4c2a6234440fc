' Holds one printable row for the report of non-moving stock: report and page headings, the card's
' identity, opening and closing quantities and values, movements in the period, current and
' available stock, limits and prices. Because the class is marked NonPersistent, XPO maps no table
' for it, so rows exist only in memory; a caller fills them and hands them to a report. Every
' property stores its value in its own backing field through SetPropertyValue, which raises the
' XPO change notification that bound grids and reports react to. No property computes one value
' from another, so each figure is only as correct as the code that sets it.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Triede pre tlacak kariet. Nepohyblive zasoby
''' </summary>
<NazovTabulky("Pomocná tabuľka pre tlač Nepohyblivých zásob", "Pomocná tabuľka pre tlač Nepohyblivých zásob")>
<Aplikacia(eAplikaciaTyp.EcoSun)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Ziadna)>
<NonPersistent>
Public Class tTlacakNepohyblivaZasoba : Inherits XPObjectObneDor

#Region "CONSTRUCTOR"
    ''' <summary>
    ''' The row belongs to the given session and has no other setup, so every field starts at its
    ''' type default: Nothing for strings, zero for decimals, Guid.Empty for the card key and the
    ''' zero value of ePlatnostKarty.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        'Nepodchyti≈Ě UnitOfWorkFW, inak sa to nesynci s danou appkou
    End Sub
#End Region

#Region "Overridden"
    ''' <summary>
    ''' Title text for the whole report. The setter names the property with a string literal, so a
    ''' rename must change that literal too, or the change notification will carry a name that no
    ''' binding matches.
    ''' </summary>
    Private _nadpisReport As String
    Public Property NadpisReport As String
        Get
            Return _nadpisReport
        End Get
        Set(value As String)
            [SetPropertyValue](Of String)("NadpisReport", _nadpisReport, value)
        End Set
    End Property

    ''' <summary>
    ''' Second heading line of the report. Like NadpisReport, its setter passes a literal property
    ''' name that has to stay equal to the property's name.
    ''' </summary>
    Private _podnadpisReportZaSklady As String
    Public Property PodnadpisReportZaSklady As String
        Get
            Return _podnadpisReportZaSklady
        End Get
        Set(value As String)
            [SetPropertyValue](Of String)("PodnadpisReportZaSklady", _podnadpisReportZaSklady, value)
        End Set
    End Property


    ''' <summary>
    ''' Heading text for each page, set by the caller. The same literal-name rule applies as for the
    ''' two headings above.
    ''' </summary>
    Private _nadpisStrana As String
    Public Property NadpisStrana As String
        Get
            Return _nadpisStrana
        End Get
        Set(value As String)
            [SetPropertyValue](Of String)("NadpisStrana", _nadpisStrana, value)
        End Set
    End Property


    ''' <summary>
    ''' Key of the source card, held as a plain Guid rather than an object reference, so reading it
    ''' loads nothing. It stays Guid.Empty until a caller sets it, and NameOf keeps the notified
    ''' name in step with the property.
    ''' </summary>
    Private _oidKarty As Guid
    Public Property OidKarty As Guid
        Get
            Return (_oidKarty)
        End Get
        Set(value As Guid)
            [SetPropertyValue](Of Guid)(NameOf(OidKarty), _oidKarty, value)
        End Set
    End Property

    ''' <summary>
    ''' DXDisplayName looks up the caption in the EcoSunDataRes resources under the property's name
    ''' and falls back to the last argument, here "Sklad". The same pattern labels every column
    ''' below.
    ''' </summary>
    Private _cisloSkladu As String
    <DXDisplayName(GetType(tTlacakNepohyblivaZasoba), "EcoSunDataRes", NameOf(CisloSkladu), "Sklad")>
    Public Property CisloSkladu As String
        Get
            Return _cisloSkladu
        End Get
        Set(value As String)
            [SetPropertyValue](Of String)(NameOf(CisloSkladu), _cisloSkladu, value)
        End Set
    End Property

    Private _cisloKarty As String
    <DXDisplayName(GetType(tTlacakNepohyblivaZasoba), "EcoSunDataRes", NameOf(CisloKarty), "Číslo karty")>
    Public Property CisloKarty As String
        Get
            Return _cisloKarty
        End Get
        Set(value As String)
            [SetPropertyValue](Of String)(NameOf(CisloKarty), _cisloKarty, value)
        End Set
    End Property

    Private _nazovKarty As String
    <DXDisplayName(GetType(tTlacakNepohyblivaZasoba), "EcoSunDataRes", NameOf(NazovKarty), "Názov karty")>
    Public Property NazovKarty As String
        Get
            Return _nazovKarty
        End Get
        Set(value As String)
            [SetPropertyValue](Of String)(NameOf(NazovKarty), _nazovKarty, value)
        End Set
    End Property

    Private _nazovSkupiny As String
    <DXDisplayName(GetType(tTlacakNepohyblivaZasoba), "EcoSunDataRes", NameOf(NazovSkupiny), "Skup.")>
    Public Property NazovSkupiny As String
        Get
            Return _nazovSkupiny
        End Get
        Set(value As String)
            [SetPropertyValue](Of String)(NameOf(NazovSkupiny), _nazovSkupiny, value)
        End Set
    End Property

    Private _hlavnyDodavatel As String
    <DXDisplayName(GetType(tTlacakNepohyblivaZasoba), "EcoSunDataRes", NameOf(HlavnyDodavatel), "Hlavný dodávateľ")>
    Public Property HlavnyDodavatel As String
        Get
            Return _hlavnyDodavatel
        End Get
        Set(value As String)
            [SetPropertyValue](Of String)(NameOf(HlavnyDodavatel), _hlavnyDodavatel, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(100) is XPO length metadata. Since the class is NonPersistent, no column is created
    ''' from it, and it stays only as an attribute on the member.
    ''' </summary>
    Private _katalogoveCislo As String
    <Size(100)>
    <DXDisplayName(GetType(tTlacakNepohyblivaZasoba), "EcoSunDataRes", NameOf(KatalogoveCislo), "Katalógové číslo")>
    Public Property KatalogoveCislo As String
        Get
            Return _katalogoveCislo
        End Get
        Set(value As String)
            [SetPropertyValue](Of String)(NameOf(KatalogoveCislo), _katalogoveCislo, value)
        End Set
    End Property


    ''' <summary>
    ''' Opening quantity for the period. Together with PocStavVPriemCene it forms the opening pair,
    ''' and KonStavVMJ with KonStavVPriemCene forms the closing pair. The class never checks one
    ''' pair against the other.
    ''' </summary>
    Private _pocStavVMJ As Decimal
    <DXDisplayName(GetType(tTlacakNepohyblivaZasoba), "EcoSunDataRes", NameOf(PocStavVMJ), "Stav k zač. obd.")>
    Public Property PocStavVMJ As Decimal
        Get
            Return _pocStavVMJ
        End Get
        Set(value As Decimal)
            [SetPropertyValue](Of Decimal)(NameOf(PocStavVMJ), _pocStavVMJ, value)
        End Set
    End Property

    Private _pocStavVPriemCene As Decimal
    <DXDisplayName(GetType(tTlacakNepohyblivaZasoba), "EcoSunDataRes", NameOf(PocStavVPriemCene), "Hodnota k zač. obd.")>
    Public Property PocStavVPriemCene As Decimal
        Get
            Return _pocStavVPriemCene
        End Get
        Set(value As Decimal)
            [SetPropertyValue](Of Decimal)(NameOf(PocStavVPriemCene), _pocStavVPriemCene, value)
        End Set
    End Property


    Private _konStavVMJ As Decimal
    <DXDisplayName(GetType(tTlacakNepohyblivaZasoba), "EcoSunDataRes", NameOf(KonStavVMJ), "Stav ku kon. obd.")>
    Public Property KonStavVMJ As Decimal
        Get
            Return _konStavVMJ
        End Get
        Set(value As Decimal)
            [SetPropertyValue](Of Decimal)(NameOf(KonStavVMJ), _konStavVMJ, value)
        End Set
    End Property

    Private _konStavVPriemCene As Decimal
    <DXDisplayName(GetType(tTlacakNepohyblivaZasoba), "EcoSunDataRes", NameOf(KonStavVPriemCene), "Hodnota ku kon. obd.")>
    Public Property KonStavVPriemCene As Decimal
        Get
            Return _konStavVPriemCene
        End Get
        Set(value As Decimal)
            [SetPropertyValue](Of Decimal)(NameOf(KonStavVPriemCene), _konStavVPriemCene, value)
        End Set
    End Property

    ''' <summary>
    ''' The four movement amounts for the period each start at zero. Nothing here sums them or
    ''' relates them to the opening and closing states, so a report that has to balance depends on
    ''' the caller setting them consistently.
    ''' </summary>
    Private _pohybVEvMJ As Decimal
    <DXDisplayName(GetType(tTlacakNepohyblivaZasoba), "EcoSunDataRes", NameOf(PohybVEvMJ), "VE v obd.")>
    Public Property PohybVEvMJ As Decimal
        Get
            Return _pohybVEvMJ
        End Get
        Set(value As Decimal)
            [SetPropertyValue](Of Decimal)(NameOf(PohybVEvMJ), _pohybVEvMJ, value)
        End Set
    End Property

    Private _pohybVIvMJ As Decimal
    <DXDisplayName(GetType(tTlacakNepohyblivaZasoba), "EcoSunDataRes", NameOf(PohybVIvMJ), "VI v obd.")>
    Public Property PohybVIvMJ As Decimal
        Get
            Return _pohybVIvMJ
        End Get
        Set(value As Decimal)
            [SetPropertyValue](Of Decimal)(NameOf(PohybVIvMJ), _pohybVIvMJ, value)
        End Set
    End Property

    Private _pohybPEvMJ As Decimal
    <DXDisplayName(GetType(tTlacakNepohyblivaZasoba), "EcoSunDataRes", NameOf(PohybPEvMJ), "PE v obd.")>
    Public Property PohybPEvMJ As Decimal
        Get
            Return _pohybPEvMJ
        End Get
        Set(value As Decimal)
            [SetPropertyValue](Of Decimal)(NameOf(PohybPEvMJ), _pohybPEvMJ, value)
        End Set
    End Property

    Private _pohybPIvMJ As Decimal
    <DXDisplayName(GetType(tTlacakNepohyblivaZasoba), "EcoSunDataRes", NameOf(PohybPIvMJ), "PI v obd.")>
    Public Property PohybPIvMJ As Decimal
        Get
            Return _pohybPIvMJ
        End Get
        Set(value As Decimal)
            [SetPropertyValue](Of Decimal)(NameOf(PohybPIvMJ), _pohybPIvMJ, value)
        End Set
    End Property

    ''' <summary>
    ''' Current and available stock are independent fields. This class does not derive DispStav from
    ''' OkamStav.
    ''' </summary>
    Private _okamStav As Decimal
    <DXDisplayName(GetType(tTlacakNepohyblivaZasoba), "EcoSunDataRes", NameOf(OkamStav), "Okam. stav")>
    Public Property OkamStav As Decimal
        Get
            Return _okamStav
        End Get
        Set(value As Decimal)
            [SetPropertyValue](Of Decimal)(NameOf(OkamStav), _okamStav, value)
        End Set
    End Property

    Private _dispStav As Decimal
    <DXDisplayName(GetType(tTlacakNepohyblivaZasoba), "EcoSunDataRes", NameOf(DispStav), "Disp. stav")>
    Public Property DispStav As Decimal
        Get
            Return _dispStav
        End Get
        Set(value As Decimal)
            [SetPropertyValue](Of Decimal)(NameOf(DispStav), _dispStav, value)
        End Set
    End Property

    ''' <summary>
    ''' The lower limit and the recommended stock are only carried for printing. No comparison with
    ''' the stock fields happens in this class.
    ''' </summary>
    Private _spodnyLimit As Decimal
    <DXDisplayName(GetType(tTlacakNepohyblivaZasoba), "EcoSunDataRes", NameOf(SpodnyLimit), "Spodný Limit")>
    Public Property SpodnyLimit As Decimal
        Get
            Return _spodnyLimit
        End Get
        Set(value As Decimal)
            [SetPropertyValue](Of Decimal)(NameOf(SpodnyLimit), _spodnyLimit, value)
        End Set
    End Property

    Private _dopZasoba As Decimal
    <DXDisplayName(GetType(tTlacakNepohyblivaZasoba), "EcoSunDataRes", NameOf(DopZasoba), "Doporučená zásoba")>
    Public Property DopZasoba As Decimal
        Get
            Return _dopZasoba
        End Get
        Set(value As Decimal)
            [SetPropertyValue](Of Decimal)(NameOf(DopZasoba), _dopZasoba, value)
        End Set
    End Property

    Private _nakupBezDPH As Decimal
    <DXDisplayName(GetType(tTlacakNepohyblivaZasoba), "EcoSunDataRes", NameOf(NakupBezDPH), "Nákup bez DPH")>
    Public Property NakupBezDPH As Decimal
        Get
            Return _nakupBezDPH
        End Get
        Set(value As Decimal)
            [SetPropertyValue](Of Decimal)(NameOf(NakupBezDPH), _nakupBezDPH, value)
        End Set
    End Property

    ''' <summary>
    ''' The two prices without DPH and the two with DPH below are four separate fields. No
    ''' calculation links Cena1 to Cena1DPH or Cena2 to Cena2DPH, so each one must be filled on its
    ''' own.
    ''' </summary>
    Private _cena1 As Decimal
    <DXDisplayName(GetType(tTlacakNepohyblivaZasoba), "EcoSunDataRes", NameOf(Cena1), "Cena1 bez DPH")>
    Public Property Cena1 As Decimal
        Get
            Return _cena1
        End Get
        Set(value As Decimal)
            [SetPropertyValue](Of Decimal)(NameOf(Cena1), _cena1, value)
        End Set
    End Property

    Private _cena2 As Decimal
    <DXDisplayName(GetType(tTlacakNepohyblivaZasoba), "EcoSunDataRes", NameOf(Cena2), "Cena2 bez DPH")>
    Public Property Cena2 As Decimal
        Get
            Return _cena2
        End Get
        Set(value As Decimal)
            [SetPropertyValue](Of Decimal)(NameOf(Cena2), _cena2, value)
        End Set
    End Property

    Private _cena1DPH As Decimal
    <DXDisplayName(GetType(tTlacakNepohyblivaZasoba), "EcoSunDataRes", NameOf(Cena1DPH), "Cena1 s DPH")>
    Public Property Cena1DPH As Decimal
        Get
            Return _cena1DPH
        End Get
        Set(value As Decimal)
            [SetPropertyValue](Of Decimal)(NameOf(Cena1DPH), _cena1DPH, value)
        End Set
    End Property

    Private _cena2DPH As Decimal
    <DXDisplayName(GetType(tTlacakNepohyblivaZasoba), "EcoSunDataRes", NameOf(Cena2DPH), "Cena2 s DPH")>
    Public Property Cena2DPH As Decimal
        Get
            Return _cena2DPH
        End Get
        Set(value As Decimal)
            [SetPropertyValue](Of Decimal)(NameOf(Cena2DPH), _cena2DPH, value)
        End Set
    End Property

    ''' <summary>
    ''' Card validity as an ePlatnostKarty value. Until it is set, it holds the enum's zero value.
    ''' </summary>
    Private _platnost As ePlatnostKarty
    <DXDisplayName(GetType(tTlacakNepohyblivaZasoba), "EcoSunDataRes", NameOf(Platnost), "Platnosť karty")>
    Public Property Platnost As ePlatnostKarty
        Get
            Return _platnost
        End Get
        Set(value As ePlatnostKarty)
            [SetPropertyValue](Of ePlatnostKarty)(NameOf(Platnost), _platnost, value)
        End Set
    End Property

    ''' <summary>
    ''' Returns an empty string, so this helper row supplies no identifying text wherever the base
    ''' class uses LogString.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

#End Region '/OVERRIDDEN
End Class
'/tTlacakNepohyblivaZasoba
