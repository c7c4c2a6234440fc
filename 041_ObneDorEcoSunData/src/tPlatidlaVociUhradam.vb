' Describes one pairing of a payment (tPlatba) with a settlement entry (tSaldoPol), tagged with
' the kind of pairing from eTyp. The class is marked NonPersistent, so instances live only in
' memory and get no table of their own. Each property writes through SetPropertyValue, and
' LogString gives no text.
Imports DevExpress.Xpo

<ObneDor.Fw.Data.Aplikacia(ObneDor.Fw.Base.eAplikaciaTyp.tSL_ECO_SUN)>
<ObneDor.Fw.Data.NazovTabulky("Kontrola platidiel voči úhradám", "Kontroly platidiel voči úhradám")>
<ObneDor.Fw.Data.TypTabulky(ObneDor.Fw.Data.TypTabulkyAttribute.Ciselnik.NIE)>
<NonPersistent()>
Public Class tPlatidlaVociUhradam
    Inherits XpoEcoSun

    ''' <summary>
    ''' Nedefinovane through SaldoPol take the implicit values 0 to 5, so the explicit 6 on
    ''' Paragon_Uhrada_cia_Faktura_PU continues the sequence without a gap and the kinds run 0 to
    ''' 10.
    ''' </summary>
    Public Enum eTyp
        <ComponentModel.Description("Nedefinovaný")>
        Nedefinovane
        <ComponentModel.Description("Úhrada Fa cez SHOP")>
        UhradaFaShop
        <ComponentModel.Description("Úhrada Fa cez OASIS")>
        UhradaFaOasis
        <ComponentModel.Description("Predaj cez SHOP")>
        PredajShop
        <ComponentModel.Description("Predaj cez OASIS")>
        PredajOasis
        <ComponentModel.Description("SaldoPol")>
        SaldoPol
        ' Pairing kinds 014's uPanelGridSaldo.4 (check of payments against settlements) writes (r5d).
        <ComponentModel.Description("Paragón - úhrada cez faktúru PU")>
        Paragon_Uhrada_cia_Faktura_PU = 6
        <ComponentModel.Description("Paragón - pohľadávka ZK")>
        Paragon_Pohladavka_ZK = 7
        <ComponentModel.Description("Paragón - úhrada cez faktúru UC")>
        Paragon_Uhrada_cia_Faktura_UC = 8
        <ComponentModel.Description("Faktúra - pohľadávka")>
        Faktura_Pohladavka = 9
        <ComponentModel.Description("Úhrada hotovostná - faktúra - paragón")>
        Uhrada_Hotovostna_Faktura_Paragon = 10
    End Enum

    ''' <summary>
    ''' The session must be a UnitOfWorkEcoSun; any other Session type fails the CType cast and the
    ''' constructor throws.
    ''' </summary>
    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(CType(session, UnitOfWorkEcoSun))
    End Sub

    <ComponentModel.DXDisplayName(GetType(tPlatidlaVociUhradam), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    Private _typ As eTyp
    Public Property Typ() As eTyp
        Get
            Return _typ
        End Get
        Set(ByVal value As eTyp)
            ' SetPropertyValue stores the value and raises XPO's change notification only when it
            ' differs from the current one.
            SetPropertyValue(NameOf(Typ), _typ, value)
        End Set
    End Property

    Private _platba As tPlatba
    Public Property Platba As tPlatba
        Get
            Return _platba
        End Get
        Set(value As tPlatba)
            SetPropertyValue(NameOf(Platba), _platba, value)
        End Set
    End Property

    Private _uhrada As tSaldoPol
    Public Property Uhrada As tSaldoPol
        Get
            Return _uhrada
        End Get
        Set(value As tSaldoPol)
            SetPropertyValue(NameOf(Uhrada), _uhrada, value)
        End Set
    End Property

End Class
