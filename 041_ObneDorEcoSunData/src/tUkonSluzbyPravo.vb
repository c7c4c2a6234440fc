' Maps a persisted XPO row with a code, a name, a share text, a share numerator and denominator,
' and an hour count paired with an on/off flag. Setters route through SetPropertyValue for change
' tracking. The constructor attaches the type's own validator. It also overrides ClearReferences.
' When the object being cleared is a tTarifaPravo, that member is emptied and the object's
' KontrolovatReferencie is switched off. Only then does the base handling run.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.ComponentModel


<AplikaciaAttribute(eAplikaciaTyp.tSpravaPoloziek)>
<NazovTabulkyAttribute("Úkony_právnej_služby", "")>
<TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.False)>
Public Class tUkonSluzbyPravo
    Inherits XpoEcoSun
    Implements iPoradie

    ''' <summary>
    ''' Decimal order value that can hold fractions. It is indexed for sorting.
    ''' </summary>
    Dim _PoradieRiadku As Decimal
    <Indexed>
    <DXDisplayName(GetType(tUkonSluzbyPravo), "EcoSunDataRes", "PoradieRiadku", "Poradie riadku")>
    Public Property iPoradieRiadku As Decimal Implements iPoradie.iPoradieRiadku
        Get
            Return _PoradieRiadku
        End Get
        Set(Value As Decimal)
            ' The change is reported as PoradieRiadku, not iPoradieRiadku.
            SetPropertyValue("PoradieRiadku", _PoradieRiadku, Value)
        End Set
    End Property

    Dim _Kod As String
    ''' <summary>
    ''' The code column is three characters long.
    ''' </summary>
    <Size(3)>
    <ShowInGrid(DevExpress.XtraGrid.Columns.FixedStyle.None)>
    <DXDisplayName(GetType(tUkonSluzbyPravo), "EcoSunDataRes", "Kod", "Kód")>
    Public Property Kod As String
        Get
            Return _Kod
        End Get
        Set(Value As String)
            SetPropertyValue("Kod", _Kod, Value)
        End Set
    End Property

    <DXDisplayName(GetType(tUkonSluzbyPravo), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return $"{Kod}"
        End Get
    End Property

    Dim _Nazov As String
    <ShowInGrid(DevExpress.XtraGrid.Columns.FixedStyle.None)>
    <DXDisplayName(GetType(tUkonSluzbyPravo), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov As String
        Get
            Return _Nazov
        End Get
        Set(value As String)
            SetPropertyValue("Nazov", _Nazov, value)
        End Set
    End Property


    ''' <summary>
    ''' Podiel is five-character text kept apart from PNCit and PNMen. The setters allow Podiel
    ''' "1/2" beside PNCit 2 and PNMen 3.
    ''' </summary>
    Dim _Podiel As String
    <Size(5)>
    <ShowInGrid(DevExpress.XtraGrid.Columns.FixedStyle.None)>
    <DXDisplayName(GetType(tUkonSluzbyPravo), "EcoSunDataRes", "Podiel", "Podiel")>
    Public Property Podiel As String
        Get
            Return _Podiel
        End Get
        Set(value As String)
            SetPropertyValue("Podiel", _Podiel, value)
        End Set
    End Property

    Dim _PNCit As Integer
    <ShowInGrid(True)>
    <DXDisplayName(GetType(tUkonSluzbyPravo), "EcoSunDataRes", "PNCit", "Podiel čitateľ")>
    Public Property PNCit As Integer
        Get
            Return _PNCit
        End Get
        Set(Value As Integer)
            SetPropertyValue("PNCit", _PNCit, Value)
        End Set
    End Property

    ''' <summary>
    ''' PNMen starts at 0 on a new row, so callers dividing by it must handle zero.
    ''' </summary>
    Dim _PNMen As Integer
    <ShowInGrid(True)>
    <DXDisplayName(GetType(tUkonSluzbyPravo), "EcoSunDataRes", "PNMen", "Podiel menovateľ")>
    Public Property PNMen As Integer
        Get
            Return _PNMen
        End Get
        Set(Value As Integer)
            SetPropertyValue("PNMen", _PNMen, Value)
        End Set
    End Property

    ''' <summary>
    ''' Turning PocitatCasovyUsek off does not clear CasovyUsek, so readers must test the flag
    ''' before using the hours.
    ''' </summary>
    Dim _PocitatCasovyUsek As Boolean
    <ShowInGrid(DevExpress.XtraGrid.Columns.FixedStyle.None)>
    <DXDisplayName(GetType(tUkonSluzbyPravo), "EcoSunDataRes", "PocitatCasovyUsek", "Počítať časový úsek")>
    Public Property PocitatCasovyUsek As Boolean
        Get
            Return _PocitatCasovyUsek
        End Get
        Set(Value As Boolean)
            SetPropertyValue("PocitatCasovyUsek", _PocitatCasovyUsek, Value)
        End Set
    End Property

    ''' <summary>
    ''' Hours are stored as a whole number, so a span of 1.5 hours cannot be held.
    ''' </summary>
    Dim _CasovyUsek As Integer
    <ShowInGrid(DevExpress.XtraGrid.Columns.FixedStyle.None)>
    <Size(1)>
    <DXDisplayName(GetType(tUkonSluzbyPravo), "EcoSunDataRes", "CasovyUsek", "Časový úsek v hod.")>
    Public Property CasovyUsek As Integer
        Get
            Return _CasovyUsek
        End Get
        Set(Value As Integer)
            SetPropertyValue("CasovyUsek", _CasovyUsek, Value)
        End Set
    End Property

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' A new validator is registered through ValidatorGlobal.PridajValidator, and the returned
        ' instance is bound with InitValidator on every construction.
        Dim v As ValidatorBase = ValidatorGlobal.PridajValidator(New tUkonSluzbyPravoValidator())
        InitValidator(v)
    End Sub

    ''' <summary>
    ''' Override used when this row's references are being cleared from another object through one
    ''' of that object's members.
    ''' </summary>
    Public Overrides Function ClearReferences(theObject As Object, member As DevExpress.Xpo.Metadata.XPMemberInfo) As Object
        ' Only a tTarifaPravo gets the extra steps. For any other type the call goes straight to
        ' the base implementation.
        If TypeOf theObject Is tTarifaPravo Then
            ClearMemberValue(theObject, member)
            ' theObject is typed Object, so this assignment is resolved late-bound at run time and
            ' relies on the tTarifaPravo exposing KontrolovatReferencie.
            theObject.KontrolovatReferencie = False
        End If
        ' The base result is returned in both cases, after the tariff-specific clearing when that
        ' applies.
        Return MyBase.ClearReferences(theObject, member)
    End Function

End Class
