' Holds one in-memory report row for a tKarta, comparing DL and FA quantities and prices. It also
' carries an average-price total and a period margin. The caller fills all the decimal values and
' the Karta reference. The class computes none of them. Three alias properties read the warehouse
' number, catalog number and catalog name through Karta, and return an empty string when Karta is
' Nothing.
Option Strict On
Option Explicit On
Option Infer Off

Imports System.ComponentModel
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo

''' <summary>
''' NonPersistent keeps XPO from creating a table for this class, so rows are built per report and
''' discarded afterwards.
''' </summary>
<VisibleForReport>
<NonPersistent()> _
Public Class tTlacakKartaPohybyDLvsFA : Inherits XPObjectObneDor

	''' <summary>
	''' The session is passed to the base class, which the alias evaluation and the Karta reference
	''' rely on.
	''' </summary>
	Sub New(ByVal session As UnitOfWorkEcoSun)
		MyBase.New(session)
	End Sub

    ''' <summary>
    ''' Quantity and both prices are stored separately for each side. No code checks that a price
    ''' matches quantity times some unit price.
    ''' </summary>
    Private Property _mnozstvo_DL As Decimal
    ''' <summary>
    ''' The display-name lookup uses tTlacakKartaPohybyObdobie as the resource owner type, so labels
    ''' are keyed under that type and not under this one.
    ''' </summary>
    <DXDisplayName(GetType(tTlacakKartaPohybyObdobie), "EcoSunDataRes", "Mnozstvo_DL", "DL množstvo")>
    Public Property Mnozstvo_DL() As Decimal
        Get
            Return _mnozstvo_DL
        End Get
        Set(ByVal value As Decimal)
            _mnozstvo_DL = value
        End Set
    End Property

    Private Property _cenaBezDph_DL As Decimal
    <DXDisplayName(GetType(tTlacakKartaPohybyObdobie), "EcoSunDataRes", "CenaBezDph_DL", "DL bez DPH")> _
    Public Property CenaBezDph_DL() As Decimal
        Get
            Return _cenaBezDph_DL
        End Get
        Set(ByVal value As Decimal)
            _cenaBezDph_DL = value
        End Set
    End Property

    Private Property _cenaDph_DL As Decimal
    <DXDisplayName(GetType(tTlacakKartaPohybyObdobie), "EcoSunDataRes", "CenaDph_DL", "DL s DPH")>
    Public Property CenaDph_DL() As Decimal
        Get
            Return _cenaDph_DL
        End Get
        Set(ByVal value As Decimal)
            _cenaDph_DL = value
        End Set
    End Property

    Private Property _mnozstvo_FA As Decimal
    <DXDisplayName(GetType(tTlacakKartaPohybyObdobie), "EcoSunDataRes", "Mnozstvo_FA", "FA množstvo")>
    Public Property Mnozstvo_FA() As Decimal
        Get
            Return _mnozstvo_FA
        End Get
        Set(ByVal value As Decimal)
            _mnozstvo_FA = value
        End Set
    End Property

    Private Property _cenaBezDph_FA As Decimal
    <DXDisplayName(GetType(tTlacakKartaPohybyObdobie), "EcoSunDataRes", "CenaBezDph_FA", "FA bez DPH")>
    Public Property CenaBezDph_FA() As Decimal
        Get
            Return _cenaBezDph_FA
        End Get
        Set(ByVal value As Decimal)
            _cenaBezDph_FA = value
        End Set
    End Property

    Private Property _cenaDph_FA As Decimal
    <DXDisplayName(GetType(tTlacakKartaPohybyObdobie), "EcoSunDataRes", "CenaDph_FA", "FA s DPH")>
    Public Property CenaDph_FA() As Decimal
        Get
            Return _cenaDph_FA
        End Get
        Set(ByVal value As Decimal)
            _cenaDph_FA = value
        End Set
    End Property

    ''' <summary>
    ''' SpoluPriemCena and MarzaObdobie are plain stored values. Nothing here derives them from the
    ''' DL or FA members.
    ''' </summary>
    Private Property _spoluPriemCena As Decimal
    <DXDisplayName(GetType(tTlacakKartaPohybyObdobie), "EcoSunDataRes", "SpoluPriemCena", "Spolu priem. cena")>
    Public Property SpoluPriemCena() As Decimal
        Get
            Return _spoluPriemCena
        End Get
        Set(ByVal value As Decimal)
            _spoluPriemCena = value
        End Set
    End Property

    Private Property _marzaObdobie As Decimal
    <DXDisplayName(GetType(tTlacakKartaPohybyObdobie), "EcoSunDataRes", "MarzaObdobie", "Marža obdobie")>
    Public Property MarzaObdobie() As Decimal
        Get
            Return _marzaObdobie
        End Get
        Set(ByVal value As Decimal)
            _marzaObdobie = value
        End Set
    End Property

    ''' <summary>
    ''' Karta is the only source for Sklad, Cislo and Nazov. Assign it before reading those
    ''' properties.
    ''' </summary>
    Private Property _karta As tKarta
    <DXDisplayName(GetType(tTlacakKartaPohybyObdobie), "EcoSunDataRes", "Karta", "Karta")>
    Public Property Karta() As tKarta
        Get
            Return _karta
        End Get
        Set(ByVal value As tKarta)
            _karta = value
        End Set
    End Property

    ''' <summary>
    ''' Only Karta itself is checked for Nothing; the expression then follows Karta.Sklad to its
    ''' number.
    ''' </summary>
    <PersistentAlias("iif(isnull(Karta), '', Karta.Sklad.Cislo)")> 'vypocitane pole
    <DXDisplayName(GetType(tTlacakKartaPohybyObdobie), "EcoSunDataRes", "Sklad", "Sklad")>
    Public ReadOnly Property Sklad() As String
        Get
            Return CType(EvaluateAlias("Sklad"), String)
        End Get
    End Property

    ''' <summary>
    ''' Cislo here is a string taken from the catalog, unlike the Long numbers in the DL-versus-FA
    ''' document row.
    ''' </summary>
    <PersistentAlias("iif(isnull(Karta), '', Karta.Katalog.Cislo)")> 'vypocitane pole
    <DXDisplayName(GetType(tTlacakKartaPohybyObdobie), "EcoSunDataRes", "Cislo", "Číslo")>
    Public ReadOnly Property Cislo() As String
        Get
            Return CType(EvaluateAlias("Cislo"), String)
        End Get
    End Property

    <PersistentAlias("iif(isnull(Karta), '', Karta.Katalog.Nazov)")> 'vypocitane pole
    <DXDisplayName(GetType(tTlacakKartaPohybyObdobie), "EcoSunDataRes", "Nazov", "Názov")>
    Public ReadOnly Property Nazov() As String
        Get
            Return CType(EvaluateAlias("Nazov"), String)
        End Get
    End Property

	''' <summary>
	''' Returns an empty string, so these rows add no text to logging.
	''' </summary>
	Public Overrides ReadOnly Property LogString() As String
		Get
			Return String.Empty
		End Get
	End Property

End Class
