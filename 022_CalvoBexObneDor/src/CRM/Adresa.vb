' Persists one postal address as an XPO object that can be linked to an Organizacia, a Prevadzka
' and an Osoba through three separate associations. It holds street, city, district, region,
' postal code and a Stat reference. A persistent alias combines these into one display string,
' which also serves as the log text. Each save then hands the linked Kontakt to
' GlobalData.TryExportDodod. The nested FieldsClass builds typed criteria operands, so queries can
' name these properties and chain into related objects without string literals.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Namespace CRM
Public Class Adresa
    Inherits XPObjectObneDor

    Private _Oid As Guid
    ''' <summary>
    ''' Kontakt, Prevadzka and Osoba are independent references; nothing in this class requires
    ''' exactly one of them, so an address may be tied to any combination or to none.
    ''' </summary>
    Private _Kontakt As Organizacia
    Private _Prevadzka As Prevadzka
    Private _Osoba As Osoba
    Private _Ulica As String
    Private _Mesto As String
    Private _Popis As String
    Private _Okres As String
    Private _Kraj As String
    Private _PSC As String
    Private _Stat As Stat
    ''' <summary>
    ''' Shared by all Adresa instances and filled on first access to Fields.
    ''' </summary>
    Private Shared _fields As FieldsClass

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub

#Region "Properties"

    ''' <summary>
    ''' With auto-generation on, XPO assigns a new Guid to the key when a new object is first saved.
    ''' </summary>
    <Key(True)>
    Public Property Oid As Guid
        Get
            Return _Oid
        End Get
        Set(value As Guid)
            ' SetPropertyValue stores the value in the backing field and raises XPO change
            ' notification, so every setter here marks the object as modified.
            SetPropertyValue(Of Guid)("Oid", _Oid, value)
        End Set
    End Property

    ''' <summary>
    ''' The association name must match the one on the collection side in Organizacia, or XPO cannot
    ''' pair the two ends.
    ''' </summary>
    <Association("Kontakt-Adresa")>
    Public Property Kontakt As Organizacia
        Get
            Return _Kontakt
        End Get
        Set(value As Organizacia)
            SetPropertyValue(Of Organizacia)("Kontakt", _Kontakt, value)
        End Set
    End Property


    <Association("Prevadzka-Adresa")>
    Public Property Prevadzka As Prevadzka
        Get
            Return _Prevadzka
        End Get
        Set(value As Prevadzka)
            SetPropertyValue(Of Prevadzka)("Prevadzka", _Prevadzka, value)
        End Set
    End Property

    <Association("Osoba-Adresa")>
    Public Property Osoba As Osoba
        Get
            Return _Osoba
        End Get
        Set(value As Osoba)
            SetPropertyValue(Of Osoba)("Osoba", _Osoba, value)
        End Set
    End Property


    ''' <summary>
    ''' Size sets the maximum column length in the database schema, here 80 characters for the
    ''' street.
    ''' </summary>
    <Size(80), ShowInGrid(GlobalData.InGrid.Visible)>
    Public Property Ulica As String
        Get
            Return _Ulica
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Ulica", _Ulica, value)
        End Set
    End Property
    <Size(50), ShowInGrid(GlobalData.InGrid.Visible)>
    Public Property Mesto As String
        Get
            Return _Mesto
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Mesto", _Mesto, value)
        End Set
    End Property

    <DisplayName("Popis"), Size(50), ShowInGrid(GlobalData.InGrid.Visible)>
    Public Property Popis As String
        Get
            Return _Popis
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Popis", _Popis, value)
        End Set
    End Property

    <Size(50), ShowInGrid(GlobalData.InGrid.Hidden)>
    Public Property Okres As String
        Get
            Return _Okres
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Okres", _Okres, value)
        End Set
    End Property
    <Size(50), ShowInGrid(GlobalData.InGrid.Hidden)>
    Public Property Kraj As String
        Get
            Return _Kraj
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Kraj", _Kraj, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(8) limits the stored postal code to eight characters.
    ''' </summary>
    <DisplayName("PSČ"), Size(8), ShowInGrid(GlobalData.InGrid.Visible)>
    Public Property PSC As String
        Get
            Return _PSC
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("PSC", _PSC, value)
        End Set
    End Property

    <ShowInGrid(GlobalData.InGrid.Visible)>
    Public Property Stat As Stat
        Get
            Return _Stat
        End Get
        Set(value As Stat)
            SetPropertyValue(Of Stat)("Stat", _Stat, value)
        End Set
    End Property

    ''' <summary>
    ''' Each part is added only when non-empty, with its separator attached, e.g. Ulica "Hlavná 5 ",
    ''' PSC "811 01", Mesto "Bratislava", Stat "Slovensko" gives "Hlavná 5, 811 01 Bratislava,
    ''' Slovensko"; with no street it starts at the postal code. Ulica and PSC are trimmed, Mesto is
    ''' not. The string "Stat.Stat" depends on the property name inside Stat.
    ''' </summary>
    <PersistentAlias("Concat(IIf(IsNullOrEmpty(Ulica),'',concat(trim(Ulica),', ')), IIf(IsNullOrEmpty(PSC),'',concat(trim(PSC),' ')), IIf(IsNullOrEmpty(Mesto),'',Mesto), IIf(IsNullOrEmpty(Stat.Stat),'',concat(', ',Stat.Stat)))"), DisplayName("Celá adresa"), ShowInGrid()>
    Public ReadOnly Property CelaAdresa As String
        Get
            ' EvaluateAlias computes the alias expression from the object's current in-memory
            ' values, while queries that use CelaAdresa evaluate the same expression on the
            ' database side.
            Return CStr(EvaluateAlias("CelaAdresa"))
        End Get
    End Property


    Public Overrides ReadOnly Property LogString As String
        Get
            ' Log entries for an address show the combined address text, not any single field.
            Return CelaAdresa
        End Get
    End Property

    ''' <summary>
    ''' The base OnSaved runs first, and the export call only follows after it.
    ''' </summary>
    Protected Overrides Sub OnSaved()
        MyBase.OnSaved()
        ' Kontakt is passed as it stands, even when this address is linked only to a Prevadzka or
        ' an Osoba.
        Call GlobalData.TryExportDodod(Kontakt)
    End Sub


#End Region

    Public Shared Shadows ReadOnly Property Fields As FieldsClass
        Get
            If ReferenceEquals(_fields, Nothing) Then _fields = New FieldsClass()
            Return _fields
        End Get
    End Property

    ''' <summary>
    ''' Shadows hides the base descriptor so that Adresa.Fields exposes the address-specific
    ''' operands as well as the inherited ones.
    ''' </summary>
    Public Shadows Class FieldsClass
        Inherits XPObjectObneDor.FieldsClass

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' The property name given here becomes the prefix used by GetNestedName, which lets a
        ''' parent descriptor chain into this one.
        ''' </summary>
        Public Sub New(propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property Oid As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Oid"))
            End Get
        End Property

        Public ReadOnly Property Kontakt As Organizacia.FieldsClass
            Get
                ' Returning Organizacia's own descriptor lets criteria continue into the
                ' organisation's properties through the "Kontakt" path.
                Return New Organizacia.FieldsClass(GetNestedName("Kontakt"))
            End Get
        End Property

        ''' <summary>
        ''' Prevadzka and Osoba return only the base descriptor, so only fields declared on
        ''' XPObjectObneDor can be chained from them.
        ''' </summary>
        Public ReadOnly Property Prevadzka As XPObjectObneDor.FieldsClass
            Get
                Return New XPObjectObneDor.FieldsClass(GetNestedName("Prevadzka"))
            End Get
        End Property

        Public ReadOnly Property Osoba As XPObjectObneDor.FieldsClass
            Get
                Return New XPObjectObneDor.FieldsClass(GetNestedName("Osoba"))
            End Get
        End Property

        Public ReadOnly Property Ulica As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Ulica"))
            End Get
        End Property

        Public ReadOnly Property Mesto As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Mesto"))
            End Get
        End Property

        Public ReadOnly Property Popis As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Popis"))
            End Get
        End Property

        Public ReadOnly Property Okres As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Okres"))
            End Get
        End Property

        Public ReadOnly Property Kraj As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Kraj"))
            End Get
        End Property

        Public ReadOnly Property PSC As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("PSC"))
            End Get
        End Property

        Public ReadOnly Property Stat As Stat.FieldsClass
            Get
                ' Chaining works through this prefix, e.g. Adresa.Fields.Stat.Stat yields an
                ' operand for the path "Stat.Stat".
                Return New Stat.FieldsClass(GetNestedName("Stat"))
            End Get
        End Property

        Public ReadOnly Property CelaAdresa As OperandProperty
            Get
                ' CelaAdresa can be used in criteria because it is a persistent alias, not a plain
                ' computed property.
                Return New OperandProperty(GetNestedName("CelaAdresa"))
            End Get
        End Property

        Public ReadOnly Property LogString As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("LogString"))
            End Get
        End Property
    End Class

End Class
End Namespace
