' Holds one report row that puts amounts for DL next to amounts for FA for a single tDokladFS. The
' row lives only in memory. The caller fills six decimal amounts and the DokladFS reference. The
' read-only alias properties then pull the document's type code, numbers, organization name and
' date through DokladFS. Each alias checks DokladFS for Nothing before following the path. So a
' row without a document yields fallback values instead of failing.
Option Strict On
Option Explicit On
Option Infer Off

Imports System.ComponentModel
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo

''' <summary>
''' NonPersistent keeps XPO from mapping this class to a table, so instances exist only in memory
''' and are never saved by the session.
''' </summary>
<VisibleForReport>
<NonPersistent()> _
Public Class tTlacakDokladyPohybyDLvsFA : Inherits XPObjectObneDor

	''' <summary>
	''' The unit of work is handed to the base class, so this row belongs to that session like the
	''' persistent objects it points to.
	''' </summary>
	Sub New(ByVal session As UnitOfWorkEcoSun)
		MyBase.New(session)
	End Sub

    ''' <summary>
    ''' Each backing value is a private auto-property, and its public wrapper only adds the
    ''' display-name attribute. No code ties CenaDph_DL to CenaBezDph_DL plus Dph_DL, so the caller
    ''' must keep the three consistent.
    ''' </summary>
    Private Property _cenaBezDph_DL As Decimal
    ''' <summary>
    ''' DXDisplayName looks up the key in the EcoSunDataRes resources and shows the last argument
    ''' when the key is missing.
    ''' </summary>
    <DXDisplayName(GetType(tTlacakDokladyPohybyDLvsFA), "EcoSunDataRes", "CenaBezDph_DL", "DL bez DPH")>
    Public Property CenaBezDph_DL() As Decimal
        Get
            Return _cenaBezDph_DL
        End Get
        Set(ByVal value As Decimal)
            _cenaBezDph_DL = value
        End Set
    End Property

    Private Property _cenaDph_DL As Decimal
    <DXDisplayName(GetType(tTlacakDokladyPohybyDLvsFA), "EcoSunDataRes", "CenaDph_DL", "DL s DPH")>
    Public Property CenaDph_DL() As Decimal
        Get
            Return _cenaDph_DL
        End Get
        Set(ByVal value As Decimal)
            _cenaDph_DL = value
        End Set
    End Property

    Private Property _Dph_DL As Decimal
    <DXDisplayName(GetType(tTlacakDokladyPohybyDLvsFA), "EcoSunDataRes", "Dph_DL", "DL DPH")>
    Public Property Dph_DL() As Decimal
        Get
            Return _Dph_DL
        End Get
        Set(ByVal value As Decimal)
            _Dph_DL = value
        End Set
    End Property

    ''' <summary>
    ''' The FA amounts mirror the DL amounts. The class does not compare or subtract the two sides;
    ''' that is left to the report.
    ''' </summary>
    Private Property _cenaBezDph_FA As Decimal
    <DXDisplayName(GetType(tTlacakDokladyPohybyDLvsFA), "EcoSunDataRes", "CenaBezDph_FA", "FA bez DPH")>
    Public Property CenaBezDph_FA() As Decimal
        Get
            Return _cenaBezDph_FA
        End Get
        Set(ByVal value As Decimal)
            _cenaBezDph_FA = value
        End Set
    End Property

    Private Property _cenaDph_FA As Decimal
    <DXDisplayName(GetType(tTlacakDokladyPohybyDLvsFA), "EcoSunDataRes", "CenaDph_FA", "FA s DPH")>
    Public Property CenaDph_FA() As Decimal
        Get
            Return _cenaDph_FA
        End Get
        Set(ByVal value As Decimal)
            _cenaDph_FA = value
        End Set
    End Property

    Private Property _dph_FA As Decimal
    <DXDisplayName(GetType(tTlacakDokladyPohybyDLvsFA), "EcoSunDataRes", "Dph_FA", "FA DPH")>
    Public Property Dph_FA() As Decimal
        Get
            Return _dph_FA
        End Get
        Set(ByVal value As Decimal)
            _dph_FA = value
        End Set
    End Property

    ''' <summary>
    ''' Every alias property below reads through this reference, so it must be set before those
    ''' properties are read.
    ''' </summary>
    Private Property _dokladFS As tDokladFS
    <DXDisplayName(GetType(tTlacakDokladyPohybyDLvsFA), "EcoSunDataRes", "DokladFS", "DokladFS")>
    Public Property DokladFS() As tDokladFS
        Get
            Return _dokladFS
        End Get
        Set(ByVal value As tDokladFS)
            _dokladFS = value
        End Set
    End Property

    ''' <summary>
    ''' EvaluateAlias evaluates this criteria expression against the current row. The iif/isnull
    ''' guard returns an empty string when DokladFS is Nothing.
    ''' </summary>
    <PersistentAlias("iif(isnull(DokladFS), '', DokladFS.Typ.Kod)")>
    <DXDisplayName(GetType(tTlacakDokladyPohybyDLvsFA), "EcoSunDataRes", "Typ", "Typ")>
    Public ReadOnly Property Typ() As String
        Get
            Return CType(EvaluateAlias("Typ"), String)
        End Get
    End Property

    ''' <summary>
    ''' The fallback is a decimal literal. CType converts the boxed result to Long, so an unset
    ''' DokladFS gives 0.
    ''' </summary>
    <PersistentAlias("iif(isnull(DokladFS), 0m, DokladFS.Cislo)")>
    <DXDisplayName(GetType(tTlacakDokladyPohybyDLvsFA), "EcoSunDataRes", "Cislo", "Číslo DL")>
    Public ReadOnly Property Cislo() As Long
        Get
            Return CType(EvaluateAlias("Cislo"), Long)
        End Get
    End Property

    ''' <summary>
    ''' CisloFA takes the FA number from the same DokladFS, so Cislo and CisloFA always describe one
    ''' document.
    ''' </summary>
    <PersistentAlias("iif(isnull(DokladFS), 0m, DokladFS.CisloFa)")>
    <DXDisplayName(GetType(tTlacakDokladyPohybyDLvsFA), "EcoSunDataRes", "CisloFA", "Číslo FA")>
    Public ReadOnly Property CisloFA() As Long
        Get
            Return CType(EvaluateAlias("CisloFA"), Long)
        End Get
    End Property

    <PersistentAlias("iif(isnull(DokladFS), '', DokladFS.Organizacia.Nazov)")>
    <DXDisplayName(GetType(tTlacakDokladyPohybyDLvsFA), "EcoSunDataRes", "Organizacia", "Organizácia")>
    Public ReadOnly Property Organizacia() As String
        Get
            Return CType(EvaluateAlias("Organizacia"), String)
        End Get
    End Property

    <PersistentAlias("iif(isnull(DokladFS), '', DokladFS.Datum)")>
    <DXDisplayName(GetType(tTlacakDokladyPohybyDLvsFA), "EcoSunDataRes", "Datum", "Dátum")>
    Public ReadOnly Property Datum() As Date
        Get
            Return CType(EvaluateAlias("Datum"), Date)
        End Get
    End Property

	''' <summary>
	''' Returns an empty string, so these report rows add no text to logging.
	''' </summary>
	Public Overrides ReadOnly Property LogString() As String
		Get
			Return String.Empty
		End Get
    End Property

End Class
