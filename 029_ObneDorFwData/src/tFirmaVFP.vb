' Persisted company record for the WindowServices application, holding a code, a name, an
' environment name, an OIDDP string and a created flag. Apart from plain stored properties,
' KodNazov joins code and name through a persistent alias, and LogString identifies the record by
' its name.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base

<NazovTabulky("FirmaVFP", "FirmaVFP")>
<Aplikacia(Base.eAplikaciaTyp.WindowServices)>
Public Class tFirmaVFP
    Inherits XPObjectObneDor

    Private _oIDDP As String
    Private _nazovProstredia As String
    Private _uzSuzavdene As Boolean
    Private _Nazov As String
    Private _Kod As String

    ''' <summary>
    ''' The only constructor takes a UnitOfWorkSun, not a general Session, so callers must create
    ''' the object in that session type.
    ''' </summary>
    Sub New(ByVal session As UnitOfWorkSun)
        MyBase.New(session)
    End Sub

    <Size(100)>
    Public Property OIDDP As String
        Get
            Return _oIDDP
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(OIDDP), _oIDDP, value)
        End Set
    End Property

    <Size(100)>
    Public Property NazovProstredia As String
        Get
            Return _nazovProstredia
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(NazovProstredia), _nazovProstredia, value)
        End Set
    End Property

    <System.ComponentModel.DXDisplayName(GetType(tFirmaVFP), "FwDataRes", "UzSuZavdene", "Vytvorené")>
    Public Property UzSuZavdene As Boolean
        Get
            Return _uzSuzavdene
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(UzSuZavdene), _uzSuzavdene, value)
        End Set
    End Property

    <System.ComponentModel.DXDisplayName(GetType(tFirmaVFP), "FwDataRes", "Nazov", "Názov")>
    Public Property Nazov As String
        Get
            Return _Nazov
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Nazov), _Nazov, value)
        End Set
    End Property

    <System.ComponentModel.DXDisplayName(GetType(tFirmaVFP), "FwDataRes", "Kod", "Kód")>
    Public Property Kod As String
        Get
            Return _Kod
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Kod), _Kod, value)
        End Set
    End Property

    ''' <summary>
    ''' Null or empty parts become empty strings and are joined with two spaces between them. For
    ''' example, Kod "01" and Nazov "Alfa" give "01  Alfa", and a missing Kod gives "  Alfa". As an
    ''' alias, XPO can use it in queries, and the getter evaluates it in memory.
    ''' </summary>
    <PersistentAlias("Concat(iif(IsNullOrEmpty(Kod),'',Kod) ,'  ', iif(IsNullOrEmpty(Nazov),'',Nazov))")>
    <System.ComponentModel.DXDisplayName(GetType(tFirmaVFP), "FwDataRes", "KodNazov", "Kod+Názov")>
    Public ReadOnly Property KodNazov As String
        Get
            Return EvaluateAlias(NameOf(KodNazov))
        End Get
    End Property

    <System.ComponentModel.DXDisplayName(GetType(tFirmaVFP), "FwDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' Returns Nazov directly, so the result is Nothing while no name is set.
            Return Me.Nazov
        End Get
    End Property


End Class
