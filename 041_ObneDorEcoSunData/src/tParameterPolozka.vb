' Defines one parameter within a parameter group. It holds a name, a code, a translated name, a
' type, and two lists that tKatalogParameter uses to translate chosen values. Zoznam is a
' semicolon-separated list of allowed values. ZoznamIneJazyky holds "#"-separated entries of the
' form "language:value1;value2", and each of those values must sit at the same position as its
' counterpart in Zoznam. The constructor registers a tParameterPolozkaValidator on every instance.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports System.Drawing.Design
Imports System.ComponentModel


<TypTabulky(TypTabulkyAttribute.Ciselnik.ciCiselnik)>
<Aplikacia(eAplikaciaTyp.EcoSun_Kancel)>
Public Class tParameterPolozka
    Inherits XpoEcoSun

    Private _skupina As tParameterSkupina
    Private _parameter As String
    Private _kodParameter As String
    Private _parameterIneJazyky As String
    Private _zoznam As String
    Private _zoznamIneJazyky As String
    Private _typ As eParameterTyp

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' The validator is registered through ValidatorGlobal.PridajValidator and its result is
        ' passed to InitValidator, so each new instance, including each one loaded from the
        ' database, is set up for validation.
        InitValidator(ValidatorGlobal.PridajValidator(New tParameterPolozkaValidator))
    End Sub

    ''' <summary>
    ''' This association name must match the one on tParameterSkupina.Parametre, because XPO pairs
    ''' the two ends of the relation by that name.
    ''' </summary>
    <Association("ParameterPolozka-ParameterSkupina"), DXDisplayName(GetType(tKatalogParameter), "EcoSunDataRes", "Skupina", "Skupina")>
    Public Property Skupina As tParameterSkupina
        Get
            Return _skupina
        End Get
        Set(value As tParameterSkupina)
            SetPropertyValue(Of tParameterSkupina)("Skupina", _skupina, value)
        End Set
    End Property

    <Size(SizeAttribute.Unlimited), DXDisplayName(GetType(tKatalogParameter), "EcoSunDataRes", "Parameter", "Názov parametra")>
    Public Property Parameter As String
        Get
            Return _parameter
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Parameter", _parameter, value)
        End Set
    End Property

    <Size(SizeAttribute.Unlimited), DXDisplayName(GetType(tKatalogParameter), "EcoSunDataRes", "KodParameter", "Kód parametra")>
    Public Property KodParameter As String
        Get
            Return _kodParameter
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("KodParameter", _kodParameter, value)
        End Set
    End Property

    <Size(SizeAttribute.Unlimited), DXDisplayName(GetType(tKatalogParameter), "EcoSunDataRes", "ParameterIneJazyky", "Názov parametra pre iné jazyky")>
    Public Property ParameterIneJazyky As String
        Get
            Return _parameterIneJazyky
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("ParameterIneJazyky", _parameterIneJazyky, value)
        End Set
    End Property

    <Size(SizeAttribute.Unlimited), DXDisplayName(GetType(tKatalogParameter), "EcoSunDataRes", "Zoznam", "Zoznam")>
    Public Property Zoznam As String
        Get
            Return _zoznam
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Zoznam", _zoznam, value)
        End Set
    End Property

    ''' <summary>
    ''' Items are matched by position, so reordering Zoznam without reordering every language list
    ''' here changes which translation tKatalogParameter picks.
    ''' </summary>
    <Size(SizeAttribute.Unlimited), DXDisplayName(GetType(tKatalogParameter), "EcoSunDataRes", "ZoznamIneJazyky", "Zoznam pre iné jazyky")>
    Public Property ZoznamIneJazyky As String
        Get
            Return _zoznamIneJazyky
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("ZoznamIneJazyky", _zoznamIneJazyky, value)
        End Set
    End Property

    <DXDisplayName(GetType(tKatalogParameter), "EcoSunDataRes", "Typ", "Typ")>
    Public Property Typ As eParameterTyp
        Get
            Return _typ
        End Get
        Set(value As eParameterTyp)
            SetPropertyValue(Of eParameterTyp)("Typ", _typ, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString() As String
        Get
            ' Returns the parameter name, which may be Nothing for a new, unnamed row.
            Return Parameter
        End Get
    End Property
End Class
