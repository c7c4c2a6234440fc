' Defines a persistent XPO record that holds a generated Guid key and a set of Integer, enum,
' Boolean, Date and String settings, with no behaviour beyond storing them. Each setter goes
' through XPO's SetPropertyValue, so changes are reported under the property's name and tracked
' for saving with the session. The nested FieldsClass, reached through the shared Fields property,
' turns property names into OperandProperty objects for building typed criteria, optionally
' prefixed with a reference path. The only non-storage member is LogString, which returns a
' constant.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata

Namespace System
''' <summary>
''' Derives directly from XPObjectObneDor, which is the base type XPCollectionSun requires before it
''' considers permission filters for a collection of this type.
''' </summary>
Public Class VseobecneNastaveniaUser
Inherits XPObjectObneDor


#Region "Default Constructors"
''' <summary>
''' The body is empty; Visual Basic still runs the base parameterless constructor first.
''' </summary>
Public Sub New()
End Sub
''' <summary>
''' Constructor for objects that are loaded or saved through the given session.
''' </summary>
Public Sub New(ByVal session As Session)
    MyBase.New(session)
End Sub
#End Region

#Region "Property Oid"
    Private _Oid As Guid
    ''' <summary>
    ''' AutoGenerate makes XPO assign a new Guid to the key when a new object is saved, so callers
    ''' need not set Oid.
    ''' </summary>
    <Key(AutoGenerate:=True)>
    Public Overloads Property Oid() As Guid
        Get
            Return _Oid
        End Get
        Set(ByVal value As Guid)
            ' SetPropertyValue assigns the ByRef backing field and raises the change notification
            ' under the given name. The name must match the property, or the change is reported
            ' for another member.
            SetPropertyValue(Of Guid)("Oid", _Oid, value)
        End Set
    End Property
#End Region

#Region "Property XapiLine"
    ''' <summary>
    ''' Integer settings like this start at 0 on a new object until they are set or loaded.
    ''' </summary>
    Private _xapiLine As Integer
    Public Property XapiLine() As Integer
        Get
            Return _xapiLine
        End Get
        Set(ByVal value As Integer)
            ' The type argument is inferred from the field here, unlike the explicit Of Guid used
            ' for Oid; both call the same generic method.
            SetPropertyValue("XapiLine", _xapiLine, value)
        End Set
    End Property
#End Region

#Region "Property TypHovoru"
    ''' <summary>
    ''' Enum-typed settings start at the enum's zero value on a new object.
    ''' </summary>
    Private _typHovoru As eTypHovoru
    Public Property TypHovoru() As eTypHovoru
        Get
            Return _typHovoru
        End Get
        Set(ByVal value As eTypHovoru)
            SetPropertyValue("TypHovoru", _typHovoru, value)
        End Set
    End Property
#End Region

#Region "Property ObdobieHovoru"
    Private _obdobieHovoru As Integer
    Public Property ObdobieHovoru() As Integer
        Get
            Return _obdobieHovoru
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("ObdobieHovoru", _obdobieHovoru, value)
        End Set
    End Property
#End Region

#Region "Property TypSms"
    Private _typSms As eTypSms
    Public Property TypSms() As eTypSms
        Get
            Return _typSms
        End Get
        Set(ByVal value As eTypSms)
            SetPropertyValue("TypSms", _typSms, value)
        End Set
    End Property
#End Region

#Region "Property ObdobieSms"
    Private _obdobieSms As Integer
    Public Property ObdobieSms() As Integer
        Get
            Return _obdobieSms
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("ObdobieSms", _obdobieSms, value)
        End Set
    End Property
#End Region

#Region "Property MojaKlapka"
    ''' <summary>
    ''' Boolean switches start False on a new object; EditLayoutSaveRestore is the only Boolean here
    ''' that starts True.
    ''' </summary>
    Private _mojaKlapka As Boolean
    Public Property MojaKlapka() As Boolean
        Get
            Return _mojaKlapka
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("MojaKlapka", _mojaKlapka, value)
        End Set
    End Property
#End Region

#Region "Property Xapi Okno"
    Private _xapiOkno As Boolean
    Public Property XapiOkno() As Boolean
        Get
            Return _xapiOkno
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("XapiOkno", _xapiOkno, value)
        End Set
    End Property
#End Region

#Region "Property XapiOknoPoZlozeni"
    Private _xapiOknoPoZlozeni As Boolean
    Public Property XapiOknoPoZlozeni() As Boolean
        Get
            Return _xapiOknoPoZlozeni
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("XapiOknoPoZlozeni", _xapiOknoPoZlozeni, value)
        End Set
    End Property
#End Region

#Region "Property Xapi Ulohy"
    Private _xapiUlohy As Boolean
    Public Property XapiUlohy() As Boolean
        Get
            Return _xapiUlohy
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("XapiUlohy", _xapiUlohy, value)
        End Set
    End Property
#End Region


#Region "Property NepouzivatSkin"
    Private _NepouzivatSkin As Boolean
    Public Property NepouzivatSkin() As Boolean
        Get
            Return _NepouzivatSkin
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("NepouzivatSkin", _NepouzivatSkin, value)
        End Set
    End Property
#End Region

#Region "Property ImportHistorieMailovPovoleny"
    ''' <summary>
    ''' Each ...Povoleny switch is paired with a Date field of the same prefix by name only; nothing
    ''' in this class reads one to decide the other.
    ''' </summary>
    Private _ImportHistorieMailovPovoleny As Boolean
    Public Property ImportHistorieMailovPovoleny() As Boolean
        Get
            Return _ImportHistorieMailovPovoleny
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("ImportHistorieMailovPovoleny", _ImportHistorieMailovPovoleny, value)
        End Set
    End Property
#End Region

#Region "Property ImportHistorieMailovInterval"
    ''' <summary>
    ''' Date settings start at Date's default value until they are assigned or loaded.
    ''' </summary>
    Private _ImportHistorieMailovInterval As Date
    Public Property ImportHistorieMailovInterval() As Date
        Get
            Return _ImportHistorieMailovInterval
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("ImportHistorieMailovInterval", _ImportHistorieMailovInterval, value)
        End Set
    End Property
#End Region

#Region "Property SyncKalendaraPovoleny"
    Private _syncKalendaraPovoleny As Boolean
    Public Property SyncKalendaraPovoleny() As Boolean
        Get
            Return _syncKalendaraPovoleny
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("SyncKalendaraPovoleny", _syncKalendaraPovoleny, value)
        End Set
    End Property
#End Region

#Region "Property SyncKalendaraInterval"
    Private _syncKalendaraInterval As Date
    Public Property SyncKalendaraInterval() As Date
        Get
            Return _syncKalendaraInterval
        End Get
        Set(value As Date)
            SetPropertyValue("SyncKalendaraInterval", _syncKalendaraInterval, value)
        End Set
    End Property
#End Region

#Region "Property EditLayoutSaveRestore"
    ''' <summary>
    ''' Initialized to True, so new settings objects have it enabled; an object loaded from the
    ''' database takes the stored value instead.
    ''' </summary>
    Private _EditLayoutSaveRestore As Boolean = True
    Public Property EditLayoutSaveRestore() As Boolean
        Get
            Return _EditLayoutSaveRestore
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("EditLayoutSaveRestore", _EditLayoutSaveRestore, value)
        End Set
    End Property
#End Region

#Region "Property MdiNavBarStyle"
    ''' <summary>
    ''' Stored as a plain Integer; this class enforces no range or mapping for it.
    ''' </summary>
    Private _MdiNavBarStyle As Integer
    Public Property MdiNavBarStyle() As Integer
        Get
            Return _MdiNavBarStyle
        End Get
        Set(value As Integer)
            SetPropertyValue("MdiNavBarStyle", _MdiNavBarStyle, value)
        End Set
    End Property
#End Region

#Region "Property FormularNoveUlohyPovoleny"
    Private _FormularNoveUlohyPovoleny As Boolean
    Public Property FormularNoveUlohyPovoleny() As Boolean
        Get
            Return _FormularNoveUlohyPovoleny
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("FormularNoveUlohyPovoleny", _FormularNoveUlohyPovoleny, value)
        End Set
    End Property
#End Region

#Region "Property FormularNoveUlohyInterval"
    Private _FormularNoveUlohyInterval As Date
    Public Property FormularNoveUlohyInterval() As Date
        Get
            Return _FormularNoveUlohyInterval
        End Get
        Set(value As Date)
            SetPropertyValue("FormularNoveUlohyInterval", _FormularNoveUlohyInterval, value)
        End Set
    End Property
#End Region

#Region "Property FormularUlohyPoPovoleny"
    Private _FormularUlohyPoPovoleny As Boolean
    Public Property FormularUlohyPoPovoleny() As Boolean
        Get
            Return _FormularUlohyPoPovoleny
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("FormularUlohyPoPovoleny", _FormularUlohyPoPovoleny, value)
        End Set
    End Property
#End Region

#Region "Property FormularUlohyPoInterval"
    Private _FormularUlohyPoInterval As Date
    Public Property FormularUlohyPoInterval() As Date
        Get
            Return _FormularUlohyPoInterval
        End Get
        Set(value As Date)
            SetPropertyValue("FormularUlohyPoInterval", _FormularUlohyPoInterval, value)
        End Set
    End Property
#End Region

#Region "Property ImportDododPovoleny"
    Private _ImportDododPovoleny As Boolean
    Public Property ImportDododPovoleny() As Boolean
        Get
            Return _ImportDododPovoleny
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("ImportDododPovoleny", _ImportDododPovoleny, value)
        End Set
    End Property
#End Region

#Region "Property ImportDododInterval"
    Private _ImportDododInterval As Date
    Public Property ImportDododInterval() As Date
        Get
            Return _ImportDododInterval
        End Get
        Set(value As Date)
            SetPropertyValue("ImportDododInterval", _ImportDododInterval, value)
        End Set
    End Property
#End Region

#Region "Property OutlookAccess"
    Private _OutlookAccess As Integer
    Public Property OutlookAccess() As Integer
        Get
            Return _OutlookAccess
        End Get
        Set(value As Integer)
            SetPropertyValue("OutlookAccess", _OutlookAccess, value)
        End Set
    End Property
#End Region

#Region "Property TicketProfil"
    ''' <summary>
    ''' Starts as Nothing on a new object, so code reading it must handle a missing value.
    ''' </summary>
    Private _TicketProfil As String
    Public Property TicketProfil() As String
        Get
            Return _TicketProfil
        End Get
        Set(value As String)
            SetPropertyValue("TicketProfil", _TicketProfil, value)
        End Set
    End Property
#End Region

#Region "Property PocetRokovPrehladuVE"
    ''' <summary>
    ''' A count that is 0 on a new object; negative values are not rejected here.
    ''' </summary>
    Private _PocetRokovPrehladuVE As Integer
    Public Property PocetRokovPrehladuVE As Integer
        Get
            Return _PocetRokovPrehladuVE
        End Get
        Set(value As Integer)
            SetPropertyValue("PocetRokovPrehladuVE", _PocetRokovPrehladuVE, value)
        End Set
    End Property
#End Region

#Region "Property ZobrazovatVsetkyPrilohy"
    Private _zobrazovatVsetkyPrilohy As Boolean
    Public Property ZobrazovatVsetkyPrilohy() As Boolean
        Get
            Return _zobrazovatVsetkyPrilohy
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("ZobrazovatVsetkyPrilohy", _zobrazovatVsetkyPrilohy, value)
        End Set
    End Property
#End Region

#Region "Property ZobrazovatPopisPrilohy"
    Private _zobrazovatPopisPrilohy As Boolean
    Public Property ZobrazovatPopisPrilohy() As Boolean
        Get
            Return _zobrazovatPopisPrilohy
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("ZobrazovatPopisPrilohy", _zobrazovatPopisPrilohy, value)
        End Set
    End Property
#End Region

#Region "Property KontrolovatAktualizacie"
    Private _kontrolovatAktualizacie As Boolean
    Public Property KontrolovatAktualizacie() As Boolean
        Get
            Return _kontrolovatAktualizacie
        End Get
        Set(value As Boolean)
            SetPropertyValue("KontrolovatAktualizacie", _kontrolovatAktualizacie, value)
        End Set
    End Property
#End Region

#Region "Property OtvoritLenAktivneOkno"
    Private _otvoritLenAktivneOkno As Boolean
    Public Property OtvoritLenAktivneOkno() As Boolean
        Get
            Return _otvoritLenAktivneOkno
        End Get
        Set(value As Boolean)
            SetPropertyValue("OtvoritLenAktivneOkno", _otvoritLenAktivneOkno, value)
        End Set
    End Property
#End Region

#Region "Property AutoMailStavUlohy"
    Private _autoMailStavUlohy As Boolean
    Public Property AutoMailStavUlohy() As Boolean
        Get
            Return _autoMailStavUlohy
        End Get
        Set(value As Boolean)
            SetPropertyValue("AutoMailStavUlohy", _autoMailStavUlohy, value)
        End Set
    End Property
#End Region

#Region "XPObjectObneDorVyhladavacie Properties"
    ''' <summary>
    ''' Overrides the base member with a constant empty value, independent of the stored settings.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return ""
        End Get
    End Property

#End Region

#Region " Fields Class "
    ''' <summary>
    ''' Shadows the base Fields so that Fields.XapiLine and the other operands here can be reached.
    ''' The instance is created on first read and reused afterwards.
    ''' </summary>
    Public Shared Shadows ReadOnly Property Fields As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
            End If
            ' The CType only restates the field's declared type; no conversion happens.
            Return CType(_Fields, FieldsClass)
        End Get
    End Property
    ''' <summary>
    ''' Shared cache behind the Fields property; one instance serves the whole type.
    ''' </summary>
    Private Shadows Shared _Fields As FieldsClass
    ''' <summary>
    ''' Inherits the base FieldsClass, so the base class's operands stay available alongside these.
    ''' </summary>
    Public Class FieldsClass
        Inherits XPObjectObneDor.FieldsClass

        ''' <summary>
        ''' With no path given, names are used unprefixed.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub
        ''' <summary>
        ''' GetNestedName prefixes each name with this path: New FieldsClass("Owner").XapiLine
        ''' yields the operand Owner.XapiLine, for criteria reached through a reference.
        ''' </summary>
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        ''' <summary>
        ''' Each getter returns a new OperandProperty on every call. The strings must match
        ''' persistent property names, or criteria built from them refer to a member that does not
        ''' exist.
        ''' </summary>
        Public ReadOnly Property Oid() As DevExpress.Data.Filtering.OperandProperty

            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Oid"))
            End Get
        End Property

        Public ReadOnly Property XapiLine() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("XapiLine"))
            End Get
        End Property

        Public ReadOnly Property TypHovoru() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("TypHovoru"))
            End Get
        End Property

        Public ReadOnly Property ObdobieHovoru() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("ObdobieHovoru"))
            End Get
        End Property


        Public ReadOnly Property MojaKlapka() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("MojaKlapka"))
            End Get
        End Property

        Public ReadOnly Property XapiOkno() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("XapiOkno"))
            End Get
        End Property

        Public ReadOnly Property PropertyName() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("PropertyName"))
            End Get
        End Property

        Public ReadOnly Property NepouzivatSkin() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("NepouzivatSkin"))
            End Get
        End Property

        Public ReadOnly Property ImportHistorieMailovPovoleny() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("ImportHistorieMailovPovoleny"))
            End Get
        End Property

        Public ReadOnly Property ImportHistorieMailovInterval() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("ImportHistorieMailovInterval"))
            End Get
        End Property

        Public ReadOnly Property SyncKalendaraPovoleny() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("SyncKalendaraPovoleny"))
            End Get
        End Property

        Public ReadOnly Property SyncKalendaraInterval() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("SyncKalendaraInterval"))
            End Get
        End Property

        Public ReadOnly Property EditLayoutSaveRestore() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("EditLayoutSaveRestore"))
            End Get
        End Property

        Public ReadOnly Property MdiNavBarStyle() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("MdiNavBarStyle"))
            End Get
        End Property

        Public ReadOnly Property FormularNoveUlohyPovoleny() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("FormularNoveUlohyPovoleny"))
            End Get
        End Property

        Public ReadOnly Property FormularNoveUlohyInterval() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("FormularNoveUlohyInterval"))
            End Get
        End Property


        Public ReadOnly Property FormularUlohyPoPovoleny() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("FormularUlohyPoPovoleny"))
            End Get
        End Property

        Public ReadOnly Property FormularUlohyPoInterval() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("FormularUlohyPoInterval"))
            End Get
        End Property

        Public ReadOnly Property ImportDododPovoleny() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("ImportDododPovoleny"))
            End Get
        End Property

        Public ReadOnly Property ImportDododInterval() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("ImportDododInterval"))
            End Get
        End Property

        Public ReadOnly Property OutlookAccess() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("OutlookAccess"))
            End Get
        End Property

        Public ReadOnly Property TicketProfil() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("TicketProfil"))
            End Get
        End Property

        Public ReadOnly Property PocetRokovPrehladuVE() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("PocetRokovPrehladuVE"))
            End Get
        End Property

        Public ReadOnly Property ZobrazovatVsetkyPrilohy() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("ZobrazovatVsetkyPrilohy"))
            End Get
        End Property

        Public ReadOnly Property ZobrazovatPopisPrilohy() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("ZobrazovatPopisPrilohy"))
            End Get
        End Property

        Public ReadOnly Property KontrolovatAktualizacie() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("KontrolovatAktualizacie"))
            End Get
        End Property

        Public ReadOnly Property OtvoritLenAktivneOkno() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("OtvoritLenAktivneOkno"))
            End Get
        End Property

        Public ReadOnly Property AutoMailStavUlohy() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("AutoMailStavUlohy"))
            End Get
        End Property

#Region "XPObjectObneDorVyhladavacie Fields"
        Public ReadOnly Property LogString() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("LogString"))
            End Get
        End Property
#End Region

    End Class

#End Region

End Class
End Namespace
