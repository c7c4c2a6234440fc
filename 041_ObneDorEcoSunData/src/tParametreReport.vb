' Persistent record of report print settings: headings, four free text parameters, two filter
' strings, a grid filter with its description, application type, print ID, print and status dates
' and a header flag. ImportPropertyFrom copies every persistent value from another record through
' XPO metadata while keeping this record's own Oid.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<NazovTabulkyAttribute("Parametre zostavy", "Parametre zostavy")>
<AplikaciaAttribute(eAplikaciaTyp.Vseobecne)>
Public Class tParametreReport
    Inherits XPObjectBase

    ''' <summary>
    ''' Several backing fields carry names that differ from their properties, e.g. _unikatneOid
    ''' backs IdTlace and _criteria1 backs Filter1.
    ''' </summary>
    Private _filterGrid As String
    Private _filterGridPopis As String
    Private _parameter4 As String
    Private _parameter3 As String
    Private _parameter2 As String
    Private _parameter1 As String
    Private _popis As String
    Private _typApp As eAplikaciaTyp
    Private _vypnutHlavicku As Boolean
    Private _typPar As Integer
    Private _unikatneOid As String
    Private _criteria2 As String
    Private _criteria1 As String
    Private _nadpis2 As String
    Private _nadpis1 As String
    Private _nadpisHlavny As String
    Private _datumTlace As Date
    Private _datumZistovaniaStavu As Date

    ''' <summary>
    ''' The session is cast to UnitOfWorkSun, so any other Session type throws InvalidCastException.
    ''' </summary>
    Public Sub New(ByVal session As Session)
        MyBase.New(CType(session, UnitOfWorkSun))
    End Sub

    Public Property DatumZistovaniaStavu As Date
        Get
            Return _datumZistovaniaStavu
        End Get
        Set(ByVal Value As Date)
            ' The string passed to SetPropertyValue is the property name, not the field name, and
            ' XPO tracks the change under it.
            SetPropertyValue("DatumZistovaniaStavu", _datumZistovaniaStavu, Value)
        End Set
    End Property

    Public Sub ImportPropertyFrom(ByVal ParamIne As tParametreReport)
        ' A record that has no key yet gets a new Guid first, so it never ends up keyed with an
        ' empty value.
        If Oid = Guid.Empty Then
            Oid = Guid.NewGuid()
        End If

        ' Members are read from the session's metadata, so persistent properties added to this
        ' class are copied without changing this method.
        Dim classInfo As XPClassInfo = Session.Dictionary.GetClassInfo(GetType(tParametreReport))
        ' Only persistent properties are copied; values that are not stored stay as they were.
        For Each memberInfo As XPMemberInfo In classInfo.PersistentProperties
            ' Oid is skipped so the two records keep distinct keys; copying it would give this
            ' object the source's identity.
            If memberInfo.Name = "Oid" Then
                Continue For
            End If
            ' Each value is read from ParamIne and set by member name through SetMemberValue, so
            ' changes are tracked just as with the property setters; a Nothing ParamIne throws on
            ' the first member.
            SetMemberValue(memberInfo.Name, ParamIne.GetMemberValue(memberInfo.Name))
        Next
    End Sub

    ''' <summary>
    ''' Size(-1) maps the column as text of unlimited length instead of the default size.
    ''' </summary>
    <Size(-1)>
    Public Property FilterGridPopis As String
        Get
            Return _filterGridPopis
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("FilterGridPopis", _filterGridPopis, Value)
        End Set
    End Property

    <Size(-1)>
    Public Property FilterGrid As String
        Get
            Return _filterGrid
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("FilterGrid", _filterGrid, Value)
        End Set
    End Property

    <Size(-1)>
    Public Property Parameter1 As String
        Get
            Return _parameter1
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("Parameter1", _parameter1, Value)
        End Set
    End Property

    <Size(-1)>
    Public Property Parameter2 As String
        Get
            Return _parameter2
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("Parameter2", _parameter2, Value)
        End Set
    End Property

    <Size(-1)>
    Public Property Parameter3 As String
        Get
            Return _parameter3
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("Parameter3", _parameter3, Value)
        End Set
    End Property

    <Size(-1)>
    Public Property Parameter4 As String
        Get
            Return _parameter4
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("Parameter4", _parameter4, Value)
        End Set
    End Property

    ''' <summary>
    ''' The typed SetPropertyValue overload is used here, with the enum type as its type argument.
    ''' </summary>
    Public Property TypApp As eAplikaciaTyp
        Get
            Return _typApp
        End Get
        Set(ByVal Value As eAplikaciaTyp)
            SetPropertyValue(Of eAplikaciaTyp)("TypApp", _typApp, Value)
        End Set
    End Property

    <Size(-1)>
    Public Property Popis As String
        Get
            Return _popis
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("Popis", _popis, Value)
        End Set
    End Property

    ''' <summary>
    ''' The backing field is _unikatneOid, but the change is reported as "IdTlace"; renaming either
    ''' side must keep the string equal to the property name.
    ''' </summary>
    <DXDisplayName(GetType(tParametreReport), "EcoSunDataRes", "IdTlace", "ID tlače")>
    Public Property IdTlace As String
        Get
            Return _unikatneOid
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("IdTlace", _unikatneOid, Value)
        End Set
    End Property

    <DXDisplayName(GetType(tParametreReport), "EcoSunDataRes", "DatumTlace", "Dátum tlače")>
    Public Property DatumTlace As Date
        Get
            Return _datumTlace
        End Get
        Set(ByVal Value As Date)
            ' Left unset, DatumTlace keeps the default Date value, as does DatumZistovaniaStavu.
            SetPropertyValue("DatumTlace", _datumTlace, Value)
        End Set
    End Property

    <Size(-1)>
    <DXDisplayName(GetType(tParametreReport), "EcoSunDataRes", "NadpisHlavny", "Nadpis hlavný")>
    Public Property NadpisHlavny As String
        Get
            Return _nadpisHlavny
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("NadpisHlavny", _nadpisHlavny, Value)
        End Set
    End Property

    <Size(-1)>
    Public Property Nadpis1 As String
        Get
            Return _nadpis1
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("Nadpis1", _nadpis1, Value)
        End Set
    End Property

    <Size(-1)>
    Public Property Nadpis2 As String
        Get
            Return _nadpis2
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("Nadpis2", _nadpis2, Value)
        End Set
    End Property

    ''' <summary>
    ''' Filter1 is stored in _criteria1; the name handed to SetPropertyValue is the property's,
    ''' "Filter1".
    ''' </summary>
    <Size(-1)>
    Public Property Filter1 As String
        Get
            Return _criteria1
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("Filter1", _criteria1, Value)
        End Set
    End Property

    ''' <summary>
    ''' Filter2 pairs with _criteria2 in the same way.
    ''' </summary>
    <Size(-1)>
    Public Property Filter2 As String
        Get
            Return _criteria2
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("Filter2", _criteria2, Value)
        End Set
    End Property

    ''' <summary>
    ''' Defaults to False until set.
    ''' </summary>
    Public Property VypnutHlavicku As Boolean
        Get
            Return _vypnutHlavicku
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("VypnutHlavicku", _vypnutHlavicku, Value)
        End Set
    End Property

End Class
