' Declares persistent XPO records that store per-form settings as a tree. NastavenieFormulara is
' indexed by its Formular string and keeps position, size and window state as plain integers. It
' owns a chain of aggregated one-to-many collections: Pohlad, then Rozlozenie, then Panel, then
' NastavenieGridu, which carries a byte payload and two extra Guids. Each child points to its
' parent through a reference whose Association name matches the parent's collection. Aggregated
' makes XPO delete children along with their parent, so deleting one NastavenieFormulara removes
' the whole subtree. OtvoreneOkna stands apart, with no associations.
Imports DevExpress.Xpo

Namespace System
Public Class NastavenieFormulara
    Inherits XPCustomObjectExt

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    Public Sub New()
        MyBase.New()
    End Sub

    Private _Oid As Guid
    ''' <summary>
    ''' Key(True) has XPO generate the Guid on first save. Every class in this file keys its rows
    ''' the same way.
    ''' </summary>
    <Key(True)> _
    Public Property Oid As Guid
        Get
            Return Me._Oid
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("Oid", Me._Oid, value)
        End Set
    End Property

    Private _Formular As String
    ''' <summary>
    ''' Indexed adds a database index on Formular to speed up lookups by that string. It does not
    ''' make the value unique, so more than one row can share the same Formular.
    ''' </summary>
    <Indexed()> _
    Public Property Formular As String
        Get
            Return Me._Formular
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Formular", Me._Formular, value)
        End Set
    End Property

    Private _PoziciaX As Integer
    ''' <summary>
    ''' Position, size and window state are raw integers with no range check. Any value, including
    ''' negatives or zero sizes, is stored exactly as assigned.
    ''' </summary>
    Public Property PoziciaX As Integer
        Get
            Return Me._PoziciaX
        End Get

        Set(value As Integer)
            SetPropertyValue("PoziciaX", Me._PoziciaX, value)
        End Set
    End Property

    Private _PoziciaY As Integer
    Public Property PoziciaY As Integer
        Get
            Return Me._PoziciaY
        End Get

        Set(value As Integer)
            SetPropertyValue("PoziciaY", Me._PoziciaY, value)
        End Set
    End Property

    Private _VelkostX As Integer
    Public Property VelkostX As Integer
        Get
            Return Me._VelkostX
        End Get

        Set(value As Integer)
            SetPropertyValue("VelkostX", Me._VelkostX, value)
        End Set
    End Property

    Private _VelkostY As Integer
    Public Property VelkostY As Integer
        Get
            Return Me._VelkostY
        End Get

        Set(value As Integer)
            SetPropertyValue("VelkostY", Me._VelkostY, value)
        End Set
    End Property


    Private _WindowState As Integer
    Public Property WindowState As Integer
        Get
            Return Me._WindowState
        End Get

        Set(value As Integer)
            SetPropertyValue("WindowState", Me._WindowState, value)
        End Set
    End Property

    ''' <summary>
    ''' Aggregated makes the Pohlad rows part of this record, so XPO deletes them when it is
    ''' deleted. The element type has to be passed to Association because the property is typed as
    ''' XPCollectionSun rather than as a typed collection.
    ''' </summary>
    <Aggregated()> _
    <Association("Formular-Pohlad", GetType(Pohlad))> _
    Public ReadOnly Property Pohlady As XPCollectionSun
        Get
            ' GetCollection looks the collection up by property name. Renaming Pohlady means
            ' changing this string as well.
            Return Me.GetCollection("Pohlady")
        End Get
    End Property

End Class

Public Class Pohlad
    Inherits XPCustomObjectExt

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    Public Sub New()
        MyBase.New()
    End Sub

    Private _Oid As Guid
    <Key(True)> _
    Public Property Oid As Guid
        Get
            Return Me._Oid
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("Oid", Me._Oid, value)
        End Set
    End Property

    Private _Formular As NastavenieFormulara
    ''' <summary>
    ''' This reference is the many side of "Formular-Pohlad". Assigning it attaches this Pohlad to
    ''' that parent's Pohlady collection.
    ''' </summary>
    <Association("Formular-Pohlad")> _
    Public Property Formular As NastavenieFormulara
        Get
            Return Me._Formular
        End Get
        Set(value As NastavenieFormulara)
            SetPropertyValue(Of NastavenieFormulara)("Formular", Me._Formular, value)
        End Set
    End Property

    Private _Nazov As String
    Public Property Nazov As String
        Get
            Return Me._Nazov
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Nazov", Me._Nazov, value)
        End Set
    End Property

    ''' <summary>
    ''' Applies the same aggregated pattern one level down. Deleting a Pohlad deletes its Rozlozenie
    ''' rows, and through them their Panel and NastavenieGridu rows.
    ''' </summary>
    <Aggregated()> _
    <Association("Pohlad-Layout", GetType(Rozlozenie))> _
    Public ReadOnly Property Rozlozenia As XPCollectionSun
        Get
            Return Me.GetCollection("Rozlozenia")
        End Get
    End Property

End Class

Public Class Rozlozenie
    Inherits XPCustomObjectExt

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Sub New()
        MyBase.New()
    End Sub

    Private _Oid As Guid
    <Key(True)> _
    Public Property Oid As Guid
        Get
            Return Me._Oid
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("Oid", Me._Oid, value)
        End Set
    End Property

    Private _Pohlad As Pohlad
    ''' <summary>
    ''' "Pohlad-Layout" must equal the name on Pohlad.Rozlozenia exactly, even though it does not
    ''' follow the class names.
    ''' </summary>
    <Association("Pohlad-Layout")> _
    Public Property Pohlad As Pohlad
        Get
            Return Me._Pohlad
        End Get
        Set(value As Pohlad)
            SetPropertyValue(Of Pohlad)("Pohlad", Me._Pohlad, value)
        End Set
    End Property

    Private _Nazov As String
    Public Property Nazov As String
        Get
            Return Me._Nazov
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Nazov", Me._Nazov, value)
        End Set
    End Property

    ''' <summary>
    ''' Data is a public field, not a property. Assignments to it do not pass through
    ''' SetPropertyValue, so they raise no property-change notification.
    ''' </summary>
    Public Data() As Byte
    ''' <summary>
    ''' Panel rows are owned by this Rozlozenie and are deleted with it. Their own NastaveniaGridov
    ''' collections go with them.
    ''' </summary>
    <Association("Layout-Panel", GetType(Panel))> _
    <Aggregated()> _
    Public ReadOnly Property Panely As XPCollectionSun
        Get
            Return Me.GetCollection("Panely")
        End Get
    End Property


End Class

Public Class Panel
    Inherits XPCustomObjectExt

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    Public Sub New()
        MyBase.New()
    End Sub

    Private _Oid As Guid
    <Key(True)> _
    Public Property Oid As Guid
        Get
            Return Me._Oid
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("Oid", Me._Oid, value)
        End Set
    End Property

    Private _Rozlozenie As Rozlozenie
    <Association("Layout-Panel")> _
    Public Property Rozlozenie As Rozlozenie
        Get
            Return Me._Rozlozenie
        End Get
        Set(value As Rozlozenie)
            SetPropertyValue(Of Rozlozenie)("Rozlozenie", Me._Rozlozenie, value)
        End Set
    End Property

    Private _Nazov As String
    Public Property Nazov As String
        Get
            Return Me._Nazov
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Nazov", Me._Nazov, value)
        End Set
    End Property

    ''' <summary>
    ''' NastavenieGridu rows sit at the bottom of the tree and are removed whenever their Panel, or
    ''' any ancestor, is deleted.
    ''' </summary>
    <Aggregated()> _
    <Association("Panel-GridView", GetType(NastavenieGridu))> _
    Public ReadOnly Property NastaveniaGridov As XPCollectionSun
        Get
            Return Me.GetCollection("NastaveniaGridov")
        End Get
    End Property

End Class

Public Class NastavenieGridu
    Inherits XPCustomObjectExt

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    Public Sub New()
        MyBase.New()
    End Sub

    Private _Oid As Guid
    <Key(True)> _
    Public Property Oid As Guid
        Get
            Return Me._Oid
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("Oid", Me._Oid, value)
        End Set
    End Property

    Private _Panel As Panel
    ''' <summary>
    ''' "Panel-GridView" pairs this reference with Panel.NastaveniaGridov. Leaving it Nothing keeps
    ''' the row outside any Panel, so no parent deletion will reach it.
    ''' </summary>
    <Association("Panel-GridView")> _
    Public Property Panel As Panel
        Get
            Return Me._Panel
        End Get
        Set(value As Panel)
            SetPropertyValue(Of Panel)("Panel", Me._Panel, value)
        End Set
    End Property

    Private _Nazov As String
    Public Property Nazov As String
        Get
            Return Me._Nazov
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Nazov", Me._Nazov, value)
        End Set
    End Property

    Private _Pozicia As Guid
    Public Property Pozicia As Guid
        Get
            Return Me._Pozicia
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("Pozicia", Me._Pozicia, value)
        End Set
    End Property

    Private _Data() As Byte
    ''' <summary>
    ''' The byte array has no Size attribute and nothing in this class reads its content. It is
    ''' stored and returned as given, and may be Nothing.
    ''' </summary>
    Public Property Data As Byte()
        Get
            Return Me._Data
        End Get
        Set(value As Byte())
            SetPropertyValue(Of Byte())("Data", Me._Data, value)
        End Set
    End Property

    Private _resourceId As Guid
    Public Property ResourceId As Guid
        Get
            Return Me._resourceId
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("ResourceId", Me._resourceId, value)
        End Set
    End Property

End Class

''' <summary>
''' A flat record with no associations. No NastavenieFormulara owns it or deletes it, and it relates
''' to other rows only through its string and integer values.
''' </summary>
Public Class OtvoreneOkna
    Inherits XPCustomObjectExt

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    Public Sub New()
        MyBase.New()
    End Sub

    Private _Oid As Guid
    <Key(True)> _
    Public Property Oid As Guid
        Get
            Return Me._Oid
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("Oid", Me._Oid, value)
        End Set
    End Property

    Private _Trieda As String
    Public Property Trieda As String
        Get
            Return Me._Trieda
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Trieda", Me._Trieda, value)
        End Set
    End Property

    Private _Nazov As String
    Public Property Nazov As String
        Get
            Return Me._Nazov
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Nazov", Me._Nazov, value)
        End Set
    End Property

    Private _NazovPohladu As String
    Public Property NazovPohladu As String
        Get
            Return Me._NazovPohladu
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("NazovPohladu", Me._NazovPohladu, value)
        End Set
    End Property

    Private _ParamTypPohladu As Integer
    ''' <summary>
    ''' ParamTypPohladu and Poradie accept any integer. A new row starts at 0 until set.
    ''' </summary>
    Public Property ParamTypPohladu As Integer
        Get
            Return Me._ParamTypPohladu
        End Get
        Set(value As Integer)
            SetPropertyValue("ParamTypPohladu", Me._ParamTypPohladu, value)
        End Set
    End Property

    Private _Poradie As Integer
    Public Property Poradie As Integer
        Get
            Return Me._Poradie
        End Get
        Set(value As Integer)
            SetPropertyValue("Poradie", Me._Poradie, value)
        End Set
    End Property

    Private _Aktivne As Boolean
    ''' <summary>
    ''' Aktivne is False on a new record until it is explicitly assigned.
    ''' </summary>
    Public Property Aktivne As Boolean
        Get
            Return Me._Aktivne
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("Aktivne", Me._Aktivne, value)
        End Set
    End Property

End Class

End Namespace
