''' <summary>
''' Stores one presence record for XmlSerializer in the enterprise SOAP namespace, as private fields
''' behind pass-through properties with no computation between them. Its integer, double, Boolean
''' and date columns are Nullable and each has an XxxSpecified flag: the serializer writes the
''' element only while the flag is True and sets the flag when it reads the element, so outgoing
''' code must set value and flag together. Related records are kept twice, as an object reference
''' and as an id string, with nothing keeping the pair in agreement. Strings and references left
''' Nothing are written as xsi:nil elements.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")> _
Public Class UserServicePresence
    Inherits sObject

    ''' <summary>
    ''' Nullable(Of Integer) is serialized with the standard XML integer form; for example 300 is
    ''' written as &lt;AtCapacityDuration&gt;300&lt;/AtCapacityDuration&gt; once the flag is True.
    ''' </summary>
    Private atCapacityDurationField As System.Nullable(Of Integer)

    ''' <summary>
    ''' Defaults to False, which keeps AtCapacityDuration out of the XML even when it holds a
    ''' number.
    ''' </summary>
    Private atCapacityDurationFieldSpecified As Boolean

    ''' <summary>
    ''' Double values are written with invariant formatting, so 2.5 becomes the text 2.5 regardless
    ''' of the machine's culture.
    ''' </summary>
    Private averageCapacityField As System.Nullable(Of Double)

    Private averageCapacityFieldSpecified As Boolean

    ''' <summary>
    ''' Worked case: ConfiguredCapacity = 5 with its flag False sends nothing; with the flag True it
    ''' sends the element with 5; with the flag True and the value Nothing it sends a nil element.
    ''' </summary>
    Private configuredCapacityField As System.Nullable(Of Integer)

    Private configuredCapacityFieldSpecified As Boolean

    ''' <summary>
    ''' CreatedBy holds an object of the class User while CreatedById holds a string, and neither
    ''' setter updates the other.
    ''' </summary>
    Private createdByField As User

    Private createdByIdField As String

    Private createdDateField As System.Nullable(Of Date)

    Private createdDateFieldSpecified As Boolean

    ''' <summary>
    ''' A plain string with no Specified flag, so it is always written, as a nil element when
    ''' Nothing.
    ''' </summary>
    Private currencyIsoCodeField As String

    Private idleDurationField As System.Nullable(Of Integer)

    Private idleDurationFieldSpecified As Boolean

    ''' <summary>
    ''' IsAway and IsCurrentState follow the same three-state Nullable plus flag pattern as
    ''' IsDeleted.
    ''' </summary>
    Private isAwayField As System.Nullable(Of Boolean)

    Private isAwayFieldSpecified As Boolean

    Private isCurrentStateField As System.Nullable(Of Boolean)

    Private isCurrentStateFieldSpecified As Boolean

    Private isDeletedField As System.Nullable(Of Boolean)

    Private isDeletedFieldSpecified As Boolean

    Private lastModifiedByField As User

    Private lastModifiedByIdField As String

    Private lastModifiedDateField As System.Nullable(Of Date)

    Private lastModifiedDateFieldSpecified As Boolean

    ''' <summary>
    ''' The Name property below is a string and is unrelated to the Name type used by Owner.
    ''' </summary>
    Private nameField As String

    ''' <summary>
    ''' The reference is typed as Name, unlike CreatedBy and User, which use User; OwnerId holds the
    ''' matching id as text.
    ''' </summary>
    Private ownerField As Name

    Private ownerIdField As String

    ''' <summary>
    ''' ProcessInstances and ProcessSteps each hold one nested QueryResult by reference, with no
    ''' copy taken.
    ''' </summary>
    Private processInstancesField As QueryResult

    Private processStepsField As QueryResult

    ''' <summary>
    ''' The field's type is the ServicePresenceStatus class from this program, so a nested element
    ''' is read into that class's properties.
    ''' </summary>
    Private servicePresenceStatusField As ServicePresenceStatus

    Private servicePresenceStatusIdField As String

    ''' <summary>
    ''' Each of StatusDuration, StatusEndDate and StatusStartDate has its own flag; none is computed
    ''' from the others.
    ''' </summary>
    Private statusDurationField As System.Nullable(Of Integer)

    Private statusDurationFieldSpecified As Boolean

    ''' <summary>
    ''' Nothing in this class checks that StatusEndDate comes after StatusStartDate; both are stored
    ''' as given.
    ''' </summary>
    Private statusEndDateField As System.Nullable(Of Date)

    Private statusEndDateFieldSpecified As Boolean

    Private statusStartDateField As System.Nullable(Of Date)

    Private statusStartDateFieldSpecified As Boolean

    Private systemModstampField As System.Nullable(Of Date)

    Private systemModstampFieldSpecified As Boolean

    Private userField As User

    Private userIdField As String

    ''' <summary>
    ''' The only related-object reference here with no id string beside it.
    ''' </summary>
    Private userRecordAccessField As UserRecordAccess

    ''' <summary>
    ''' The getter returns the stored Nullable unchanged, so callers must test HasValue before
    ''' reading .Value, or a Nothing raises an exception.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property AtCapacityDuration() As System.Nullable(Of Integer)
        Get
            Return Me.atCapacityDurationField
        End Get
        Set
            Me.atCapacityDurationField = Value
        End Set
    End Property

    ''' <summary>
    ''' Recognised by the serializer through the AtCapacityDuration plus Specified name; renaming
    ''' either side silently breaks the pairing.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property AtCapacityDurationSpecified() As Boolean
        Get
            Return Me.atCapacityDurationFieldSpecified
        End Get
        Set
            Me.atCapacityDurationFieldSpecified = Value
        End Set
    End Property

    ''' <summary>
    ''' A Nothing value with the flag True writes a nil element, not 0.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property AverageCapacity() As System.Nullable(Of Double)
        Get
            Return Me.averageCapacityField
        End Get
        Set
            Me.averageCapacityField = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property AverageCapacitySpecified() As Boolean
        Get
            Return Me.averageCapacityFieldSpecified
        End Get
        Set
            Me.averageCapacityFieldSpecified = Value
        End Set
    End Property

    ''' <summary>
    ''' Holds whatever integer is assigned, including 0 or negatives; no range is enforced here.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property ConfiguredCapacity() As System.Nullable(Of Integer)
        Get
            Return Me.configuredCapacityField
        End Get
        Set
            Me.configuredCapacityField = Value
        End Set
    End Property

    ''' <summary>
    ''' After deserialization, True means a ConfiguredCapacity element was present, which tells an
    ''' absent value apart from an explicit nil.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property ConfiguredCapacitySpecified() As Boolean
        Get
            Return Me.configuredCapacityFieldSpecified
        End Get
        Set
            Me.configuredCapacityFieldSpecified = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property CreatedBy() As User
        Get
            Return Me.createdByField
        End Get
        Set
            Me.createdByField = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property CreatedById() As String
        Get
            Return Me.createdByIdField
        End Get
        Set
            Me.createdByIdField = Value
        End Set
    End Property

    ''' <summary>
    ''' Setting the date without CreatedDateSpecified sends no element, as with every dated column
    ''' in this class.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set
            Me.createdDateField = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set
            Me.createdDateFieldSpecified = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property CurrencyIsoCode() As String
        Get
            Return Me.currencyIsoCodeField
        End Get
        Set
            Me.currencyIsoCodeField = Value
        End Set
    End Property

    ''' <summary>
    ''' A present element sets IdleDurationSpecified on read; a missing one leaves the value Nothing
    ''' and the flag False.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property IdleDuration() As System.Nullable(Of Integer)
        Get
            Return Me.idleDurationField
        End Get
        Set
            Me.idleDurationField = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property IdleDurationSpecified() As Boolean
        Get
            Return Me.idleDurationFieldSpecified
        End Get
        Set
            Me.idleDurationFieldSpecified = Value
        End Set
    End Property

    ''' <summary>
    ''' Three states on the object; XML output additionally needs IsAwaySpecified set to True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property IsAway() As System.Nullable(Of Boolean)
        Get
            Return Me.isAwayField
        End Get
        Set
            Me.isAwayField = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property IsAwaySpecified() As Boolean
        Get
            Return Me.isAwayFieldSpecified
        End Get
        Set
            Me.isAwayFieldSpecified = Value
        End Set
    End Property

    ''' <summary>
    ''' Stored independently of IsAway and IsDeleted; the class does not relate the three flags.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property IsCurrentState() As System.Nullable(Of Boolean)
        Get
            Return Me.isCurrentStateField
        End Get
        Set
            Me.isCurrentStateField = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property IsCurrentStateSpecified() As Boolean
        Get
            Return Me.isCurrentStateFieldSpecified
        End Get
        Set
            Me.isCurrentStateFieldSpecified = Value
        End Set
    End Property

    ''' <summary>
    ''' Same pattern as the other Nullable Booleans: the value alone is not enough to put IsDeleted
    ''' in the XML.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set
            Me.isDeletedField = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property IsDeletedSpecified() As Boolean
        Get
            Return Me.isDeletedFieldSpecified
        End Get
        Set
            Me.isDeletedFieldSpecified = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property LastModifiedBy() As User
        Get
            Return Me.lastModifiedByField
        End Get
        Set
            Me.lastModifiedByField = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property LastModifiedById() As String
        Get
            Return Me.lastModifiedByIdField
        End Get
        Set
            Me.lastModifiedByIdField = Value
        End Set
    End Property

    ''' <summary>
    ''' Written only while LastModifiedDateSpecified is True; the date setter leaves that flag
    ''' untouched.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property LastModifiedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set
            Me.lastModifiedDateField = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property LastModifiedDateSpecified() As Boolean
        Get
            Return Me.lastModifiedDateFieldSpecified
        End Get
        Set
            Me.lastModifiedDateFieldSpecified = Value
        End Set
    End Property

    ''' <summary>
    ''' The element name comes from the property name, so this is read and written as a Name element
    ''' holding text.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = Value
        End Set
    End Property

    ''' <summary>
    ''' Typed as Name, so it holds an object of that type, not a string; OwnerId carries the id
    ''' string.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Owner() As Name
        Get
            Return Me.ownerField
        End Get
        Set
            Me.ownerField = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property OwnerId() As String
        Get
            Return Me.ownerIdField
        End Get
        Set
            Me.ownerIdField = Value
        End Set
    End Property

    ''' <summary>
    ''' Stores the QueryResult as given; Nothing is written as a nil ProcessInstances element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property ProcessInstances() As QueryResult
        Get
            Return Me.processInstancesField
        End Get
        Set
            Me.processInstancesField = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property ProcessSteps() As QueryResult
        Get
            Return Me.processStepsField
        End Get
        Set
            Me.processStepsField = Value
        End Set
    End Property

    ''' <summary>
    ''' Property and type share the name ServicePresenceStatus; the element is written under the
    ''' property name.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property ServicePresenceStatus() As ServicePresenceStatus
        Get
            Return Me.servicePresenceStatusField
        End Get
        Set
            Me.servicePresenceStatusField = Value
        End Set
    End Property

    ''' <summary>
    ''' Kept apart from the ServicePresenceStatus object, so updating one does not refresh the
    ''' other.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property ServicePresenceStatusId() As String
        Get
            Return Me.servicePresenceStatusIdField
        End Get
        Set
            Me.servicePresenceStatusIdField = Value
        End Set
    End Property

    ''' <summary>
    ''' An integer held as given, with nothing here limiting its range.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property StatusDuration() As System.Nullable(Of Integer)
        Get
            Return Me.statusDurationField
        End Get
        Set
            Me.statusDurationField = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property StatusDurationSpecified() As Boolean
        Get
            Return Me.statusDurationFieldSpecified
        End Get
        Set
            Me.statusDurationFieldSpecified = Value
        End Set
    End Property

    ''' <summary>
    ''' StatusEndDate and StatusStartDate are written only while their own flags are True, so one
    ''' can be sent without the other.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property StatusEndDate() As System.Nullable(Of Date)
        Get
            Return Me.statusEndDateField
        End Get
        Set
            Me.statusEndDateField = Value
        End Set
    End Property

    ''' <summary>
    ''' Set by the serializer on read, letting callers tell a missing end date from one sent as nil.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property StatusEndDateSpecified() As Boolean
        Get
            Return Me.statusEndDateFieldSpecified
        End Get
        Set
            Me.statusEndDateFieldSpecified = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property StatusStartDate() As System.Nullable(Of Date)
        Get
            Return Me.statusStartDateField
        End Get
        Set
            Me.statusStartDateField = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property StatusStartDateSpecified() As Boolean
        Get
            Return Me.statusStartDateFieldSpecified
        End Get
        Set
            Me.statusStartDateFieldSpecified = Value
        End Set
    End Property

    ''' <summary>
    ''' Follows the same rule as the other dates: the value reaches the XML only when
    ''' SystemModstampSpecified is also True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set
            Me.systemModstampField = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property SystemModstampSpecified() As Boolean
        Get
            Return Me.systemModstampFieldSpecified
        End Get
        Set
            Me.systemModstampFieldSpecified = Value
        End Set
    End Property

    ''' <summary>
    ''' User holds a User object and UserId holds a string; neither setter changes the other.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property User() As User
        Get
            Return Me.userField
        End Get
        Set
            Me.userField = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property UserId() As String
        Get
            Return Me.userIdField
        End Get
        Set
            Me.userIdField = Value
        End Set
    End Property

    ''' <summary>
    ''' A Nothing UserRecordAccess is written as a nil element, as with the other reference-typed
    ''' properties.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property UserRecordAccess() As UserRecordAccess
        Get
            Return Me.userRecordAccessField
        End Get
        Set
            Me.userRecordAccessField = Value
        End Set
    End Property
End Class
