' Defines three record shapes, BusinessHours, BrandTemplate and BackgroundOperation, that an
' XmlSerializer reads and writes as SOAP message bodies in the
' urn:sobject.enterprise.soap.sforce.com namespace, each deriving from sObject. Each class is a
' flat set of private backing fields behind pass-through properties, and no property checks or
' changes its value. Each Nullable value member is paired with a Boolean XxxSpecified property
' marked XmlIgnore; the serializer reads that flag to decide whether to write the element, and
' sets it when it reads one. Setting a value property never sets its flag, so code building a
' record to send must set both. Related records appear as nested objects (User, QueryResult,
' UserRecordAccess) next to their string Id fields, and each pair is stored independently.
Imports System.ComponentModel

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class BusinessHours
    Inherits sObject
    
    ''' <summary>
    ''' Holds related records as a nested QueryResult. It is a reference type, so it has no
    ''' Specified partner. Because the property is IsNullable, Nothing is written as an empty
    ''' element marked xsi:nil rather than left out.
    ''' </summary>
    Private casesField As QueryResult
    
    ''' <summary>
    ''' The nested User here and the string Id in the next field are separate slots, and assigning
    ''' one never fills the other. A record read from the wire can carry the Id with this object
    ''' left Nothing, or the reverse, so code should not assume the two agree.
    ''' </summary>
    Private createdByField As User
    
    Private createdByIdField As String
    
    ''' <summary>
    ''' Nothing in this field and a False flag in the next one are different states. If the flag is
    ''' True and the value is Nothing, the element is written with xsi:nil. If the flag is False,
    ''' the element is dropped whatever this field holds.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)
    
    ''' <summary>
    ''' The serializer sets this flag to True when it reads a CreatedDate element. Records built in
    ''' code start with it False, so all of their optional value members are omitted until someone
    ''' sets the flags.
    ''' </summary>
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Each weekday start and end pair is stored as a full Date, but its property is serialized
    ''' with DataType time. Only the time of day crosses the wire. Comparisons between these values
    ''' should therefore use TimeOfDay, not the whole Date: two values at 09:00 on different
    ''' calendar days serialize identically.
    ''' </summary>
    Private fridayEndTimeField As System.Nullable(Of Date)
    
    ''' <summary>
    ''' Start and end flags for a day are independent. Specifying FridayEndTime without
    ''' FridayStartTime sends only one side of the day's range, and nothing in this class stops
    ''' that.
    ''' </summary>
    Private fridayEndTimeFieldSpecified As Boolean
    
    Private fridayStartTimeField As System.Nullable(Of Date)
    
    Private fridayStartTimeFieldSpecified As Boolean
    
    ''' <summary>
    ''' A tri-state Boolean: True, False, or Nothing. Together with its flag it gives four send
    ''' states: omitted, nil, true and false.
    ''' </summary>
    Private isActiveField As System.Nullable(Of Boolean)
    
    Private isActiveFieldSpecified As Boolean
    
    ''' <summary>
    ''' Same tri-state pattern as IsActive. Nothing here ties the two together, so a record can be
    ''' marked default while IsActive is False or unspecified.
    ''' </summary>
    Private isDefaultField As System.Nullable(Of Boolean)
    
    Private isDefaultFieldSpecified As Boolean
    
    ''' <summary>
    ''' Separate from LastModifiedById in the same way CreatedBy is separate from CreatedById;
    ''' neither slot fills the other.
    ''' </summary>
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Kept as a full Date and time, unlike the weekday fields, because its property has no time
    ''' DataType.
    ''' </summary>
    Private lastViewedDateField As System.Nullable(Of Date)
    
    Private lastViewedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Monday through Sunday each use this same end-and-start pair of fields. A day whose two flags
    ''' are both False sends neither time.
    ''' </summary>
    Private mondayEndTimeField As System.Nullable(Of Date)
    
    Private mondayEndTimeFieldSpecified As Boolean
    
    Private mondayStartTimeField As System.Nullable(Of Date)
    
    Private mondayStartTimeFieldSpecified As Boolean
    
    ''' <summary>
    ''' A String with no Specified partner. Because its property is IsNullable, a Nothing name is
    ''' always written as an xsi:nil element and is never simply left out of the message.
    ''' </summary>
    Private nameField As String
    
    Private saturdayEndTimeField As System.Nullable(Of Date)
    
    Private saturdayEndTimeFieldSpecified As Boolean
    
    Private saturdayStartTimeField As System.Nullable(Of Date)
    
    Private saturdayStartTimeFieldSpecified As Boolean
    
    Private sundayEndTimeField As System.Nullable(Of Date)
    
    Private sundayEndTimeFieldSpecified As Boolean
    
    Private sundayStartTimeField As System.Nullable(Of Date)
    
    Private sundayStartTimeFieldSpecified As Boolean
    
    ''' <summary>
    ''' A server-side change stamp stored like the other dates. It is sent only if its flag below is
    ''' set, so records built in code do not send it by default.
    ''' </summary>
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    Private thursdayEndTimeField As System.Nullable(Of Date)
    
    Private thursdayEndTimeFieldSpecified As Boolean
    
    Private thursdayStartTimeField As System.Nullable(Of Date)
    
    Private thursdayStartTimeFieldSpecified As Boolean
    
    ''' <summary>
    ''' Free text. Nothing in this class checks it against any list of valid keys, and the weekday
    ''' times carry no offset of their own.
    ''' </summary>
    Private timeZoneSidKeyField As String
    
    Private tuesdayEndTimeField As System.Nullable(Of Date)
    
    Private tuesdayEndTimeFieldSpecified As Boolean
    
    Private tuesdayStartTimeField As System.Nullable(Of Date)
    
    Private tuesdayStartTimeFieldSpecified As Boolean
    
    Private wednesdayEndTimeField As System.Nullable(Of Date)
    
    Private wednesdayEndTimeFieldSpecified As Boolean
    
    Private wednesdayStartTimeField As System.Nullable(Of Date)
    
    Private wednesdayStartTimeFieldSpecified As Boolean
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Cases() As QueryResult
        Get
            ' Returns the stored QueryResult reference itself, so changes made through the
            ' returned object show up in this record.
            Return Me.casesField
        End Get
        Set
            ' Replaces the reference without copying it. Two records given the same QueryResult
            ' share one object.
            Me.casesField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedBy() As User
        Get
            Return Me.createdByField
        End Get
        Set
            Me.createdByField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedById() As String
        Get
            Return Me.createdByIdField
        End Get
        Set
            Me.createdByIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            ' Returns the Nullable as stored. Callers must test HasValue before reading Value, or
            ' they get an InvalidOperationException for an empty field.
            Return Me.createdDateField
        End Get
        Set
            ' Assigning here leaves CreatedDateSpecified as it was. Setting a non-Nothing date
            ' while the flag is still False produces no CreatedDate element at all.
            Me.createdDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set
            ' XmlIgnore keeps this flag out of the XML itself. It steers only whether the paired
            ' CreatedDate element is written.
            Me.createdDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="time", IsNullable:=true)>  _
    Public Property FridayEndTime() As System.Nullable(Of Date)
        Get
            ' Returns the stored Date including whatever calendar date it holds. Only the time
            ' part is meaningful after a round trip.
            Return Me.fridayEndTimeField
        End Get
        Set
            ' Any Date can be stored here. Giving a value with a date part, such as today at
            ' 17:30, still serializes as just the time 17:30.
            Me.fridayEndTimeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property FridayEndTimeSpecified() As Boolean
        Get
            Return Me.fridayEndTimeFieldSpecified
        End Get
        Set
            ' Must be True for FridayEndTime to be sent. If it is True while the value is Nothing,
            ' the element goes out as nil instead of being omitted.
            Me.fridayEndTimeFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="time", IsNullable:=true)>  _
    Public Property FridayStartTime() As System.Nullable(Of Date)
        Get
            Return Me.fridayStartTimeField
        End Get
        Set
            Me.fridayStartTimeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property FridayStartTimeSpecified() As Boolean
        Get
            Return Me.fridayStartTimeFieldSpecified
        End Get
        Set
            Me.fridayStartTimeFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsActive() As System.Nullable(Of Boolean)
        Get
            Return Me.isActiveField
        End Get
        Set
            ' Stores True, False or Nothing as given. Whether it is sent still depends only on
            ' IsActiveSpecified.
            Me.isActiveField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsActiveSpecified() As Boolean
        Get
            Return Me.isActiveFieldSpecified
        End Get
        Set
            ' Set this together with IsActive when building a record to send. The serializer sets
            ' it by itself only on read.
            Me.isActiveFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsDefault() As System.Nullable(Of Boolean)
        Get
            Return Me.isDefaultField
        End Get
        Set
            Me.isDefaultField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsDefaultSpecified() As Boolean
        Get
            Return Me.isDefaultFieldSpecified
        End Get
        Set
            Me.isDefaultFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedBy() As User
        Get
            Return Me.lastModifiedByField
        End Get
        Set
            ' Stores the User reference without copying it and without touching LastModifiedById.
            Me.lastModifiedByField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedById() As String
        Get
            Return Me.lastModifiedByIdField
        End Get
        Set
            Me.lastModifiedByIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set
            Me.lastModifiedDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastModifiedDateSpecified() As Boolean
        Get
            Return Me.lastModifiedDateFieldSpecified
        End Get
        Set
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastViewedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastViewedDateField
        End Get
        Set
            Me.lastViewedDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastViewedDateSpecified() As Boolean
        Get
            Return Me.lastViewedDateFieldSpecified
        End Get
        Set
            Me.lastViewedDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="time", IsNullable:=true)>  _
    Public Property MondayEndTime() As System.Nullable(Of Date)
        Get
            Return Me.mondayEndTimeField
        End Get
        Set
            Me.mondayEndTimeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MondayEndTimeSpecified() As Boolean
        Get
            Return Me.mondayEndTimeFieldSpecified
        End Get
        Set
            Me.mondayEndTimeFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="time", IsNullable:=true)>  _
    Public Property MondayStartTime() As System.Nullable(Of Date)
        Get
            Return Me.mondayStartTimeField
        End Get
        Set
            ' The start of Monday's range. Nothing compares it with MondayEndTime, so an end
            ' earlier than the start is accepted and sent as given.
            Me.mondayStartTimeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MondayStartTimeSpecified() As Boolean
        Get
            Return Me.mondayStartTimeFieldSpecified
        End Get
        Set
            Me.mondayStartTimeFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            ' Accepts any string, including empty or Nothing. An empty string is written as an
            ' empty element, while Nothing is written as xsi:nil.
            Me.nameField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="time", IsNullable:=true)>  _
    Public Property SaturdayEndTime() As System.Nullable(Of Date)
        Get
            Return Me.saturdayEndTimeField
        End Get
        Set
            Me.saturdayEndTimeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property SaturdayEndTimeSpecified() As Boolean
        Get
            Return Me.saturdayEndTimeFieldSpecified
        End Get
        Set
            Me.saturdayEndTimeFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="time", IsNullable:=true)>  _
    Public Property SaturdayStartTime() As System.Nullable(Of Date)
        Get
            Return Me.saturdayStartTimeField
        End Get
        Set
            Me.saturdayStartTimeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property SaturdayStartTimeSpecified() As Boolean
        Get
            Return Me.saturdayStartTimeFieldSpecified
        End Get
        Set
            Me.saturdayStartTimeFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="time", IsNullable:=true)>  _
    Public Property SundayEndTime() As System.Nullable(Of Date)
        Get
            Return Me.sundayEndTimeField
        End Get
        Set
            Me.sundayEndTimeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property SundayEndTimeSpecified() As Boolean
        Get
            Return Me.sundayEndTimeFieldSpecified
        End Get
        Set
            Me.sundayEndTimeFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="time", IsNullable:=true)>  _
    Public Property SundayStartTime() As System.Nullable(Of Date)
        Get
            Return Me.sundayStartTimeField
        End Get
        Set
            Me.sundayStartTimeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property SundayStartTimeSpecified() As Boolean
        Get
            Return Me.sundayStartTimeFieldSpecified
        End Get
        Set
            Me.sundayStartTimeFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set
            ' Stores the value only. SystemModstampSpecified has to be set separately for the
            ' stamp to appear in output.
            Me.systemModstampField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property SystemModstampSpecified() As Boolean
        Get
            Return Me.systemModstampFieldSpecified
        End Get
        Set
            Me.systemModstampFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="time", IsNullable:=true)>  _
    Public Property ThursdayEndTime() As System.Nullable(Of Date)
        Get
            Return Me.thursdayEndTimeField
        End Get
        Set
            Me.thursdayEndTimeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ThursdayEndTimeSpecified() As Boolean
        Get
            Return Me.thursdayEndTimeFieldSpecified
        End Get
        Set
            Me.thursdayEndTimeFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="time", IsNullable:=true)>  _
    Public Property ThursdayStartTime() As System.Nullable(Of Date)
        Get
            Return Me.thursdayStartTimeField
        End Get
        Set
            Me.thursdayStartTimeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ThursdayStartTimeSpecified() As Boolean
        Get
            Return Me.thursdayStartTimeFieldSpecified
        End Get
        Set
            Me.thursdayStartTimeFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TimeZoneSidKey() As String
        Get
            Return Me.timeZoneSidKeyField
        End Get
        Set
            ' Accepts any string with no validation.
            Me.timeZoneSidKeyField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="time", IsNullable:=true)>  _
    Public Property TuesdayEndTime() As System.Nullable(Of Date)
        Get
            Return Me.tuesdayEndTimeField
        End Get
        Set
            Me.tuesdayEndTimeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TuesdayEndTimeSpecified() As Boolean
        Get
            Return Me.tuesdayEndTimeFieldSpecified
        End Get
        Set
            Me.tuesdayEndTimeFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="time", IsNullable:=true)>  _
    Public Property TuesdayStartTime() As System.Nullable(Of Date)
        Get
            Return Me.tuesdayStartTimeField
        End Get
        Set
            Me.tuesdayStartTimeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TuesdayStartTimeSpecified() As Boolean
        Get
            Return Me.tuesdayStartTimeFieldSpecified
        End Get
        Set
            Me.tuesdayStartTimeFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="time", IsNullable:=true)>  _
    Public Property WednesdayEndTime() As System.Nullable(Of Date)
        Get
            Return Me.wednesdayEndTimeField
        End Get
        Set
            Me.wednesdayEndTimeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property WednesdayEndTimeSpecified() As Boolean
        Get
            Return Me.wednesdayEndTimeFieldSpecified
        End Get
        Set
            Me.wednesdayEndTimeFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="time", IsNullable:=true)>  _
    Public Property WednesdayStartTime() As System.Nullable(Of Date)
        Get
            Return Me.wednesdayStartTimeField
        End Get
        Set
            Me.wednesdayStartTimeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property WednesdayStartTimeSpecified() As Boolean
        Get
            Return Me.wednesdayStartTimeFieldSpecified
        End Get
        Set
            Me.wednesdayStartTimeFieldSpecified = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class BrandTemplate
    Inherits sObject
    
    ''' <summary>
    ''' BrandTemplate follows the same pattern as BusinessHours: nested User next to a string Id,
    ''' and Nullable values with Specified flags. It has no time-only fields, so every Date here
    ''' keeps both date and time on the wire.
    ''' </summary>
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Description, DeveloperName, Name, NamespacePrefix and Value are all strings without flags.
    ''' Each is written on every serialization, either with text or as xsi:nil.
    ''' </summary>
    Private descriptionField As String
    
    Private developerNameField As String
    
    ''' <summary>
    ''' IsActive is the only Boolean in BrandTemplate and is governed by its flag on the next line.
    ''' </summary>
    Private isActiveField As System.Nullable(Of Boolean)
    
    Private isActiveFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private nameField As String
    
    Private namespacePrefixField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    ''' <summary>
    ''' Holds the template body as one string. It is stored and returned unchanged, with no escaping
    ''' or trimming by this class; the serializer handles XML escaping when writing.
    ''' </summary>
    Private valueField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedBy() As User
        Get
            Return Me.createdByField
        End Get
        Set
            Me.createdByField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedById() As String
        Get
            Return Me.createdByIdField
        End Get
        Set
            Me.createdByIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set
            ' Same rule as in BusinessHours: assigning a date does not set CreatedDateSpecified.
            Me.createdDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set
            Me.createdDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Description() As String
        Get
            Return Me.descriptionField
        End Get
        Set
            Me.descriptionField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DeveloperName() As String
        Get
            Return Me.developerNameField
        End Get
        Set
            Me.developerNameField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsActive() As System.Nullable(Of Boolean)
        Get
            Return Me.isActiveField
        End Get
        Set
            Me.isActiveField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsActiveSpecified() As Boolean
        Get
            Return Me.isActiveFieldSpecified
        End Get
        Set
            Me.isActiveFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedBy() As User
        Get
            Return Me.lastModifiedByField
        End Get
        Set
            Me.lastModifiedByField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedById() As String
        Get
            Return Me.lastModifiedByIdField
        End Get
        Set
            Me.lastModifiedByIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set
            Me.lastModifiedDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastModifiedDateSpecified() As Boolean
        Get
            Return Me.lastModifiedDateFieldSpecified
        End Get
        Set
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NamespacePrefix() As String
        Get
            Return Me.namespacePrefixField
        End Get
        Set
            Me.namespacePrefixField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set
            Me.systemModstampField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property SystemModstampSpecified() As Boolean
        Get
            Return Me.systemModstampFieldSpecified
        End Get
        Set
            Me.systemModstampFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Value() As String
        Get
            ' Returns the stored string reference. Strings are immutable, so callers cannot change
            ' this record through it.
            Return Me.valueField
        End Get
        Set
            ' Inside this setter, value is the implicit setter argument, not the Value property or
            ' the valueField field. Visual Basic names are case-insensitive, and the parameter
            ' hides the property within this block.
            Me.valueField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class BackgroundOperation
    Inherits sObject
    
    ''' <summary>
    ''' BackgroundOperation carries the most members of the three and includes integer counters as
    ''' well as dates. All of them use the same Nullable-plus-flag rule for value types.
    ''' </summary>
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Stored as a plain string with no check on its format.
    ''' </summary>
    Private currencyIsoCodeField As String
    
    ''' <summary>
    ''' Plain text with no structure imposed here. Nothing is set when the record is read without an
    ''' Error element, and nil when the element carried xsi:nil.
    ''' </summary>
    Private errorField As String
    
    Private executionGroupField As String
    
    ''' <summary>
    ''' ExpiresAt, FinishedAt, ProcessAfter, StartedAt and SubmittedAt are independent Dates. This
    ''' class does not enforce any order among them, such as StartedAt before FinishedAt.
    ''' </summary>
    Private expiresAtField As System.Nullable(Of Date)
    
    Private expiresAtFieldSpecified As Boolean
    
    Private finishedAtField As System.Nullable(Of Date)
    
    Private finishedAtFieldSpecified As Boolean
    
    ''' <summary>
    ''' The type refers back to BackgroundOperation, so records can nest. If an operation is set as
    ''' its own leader, or a chain of leaders loops back, XmlSerializer detects the circular
    ''' reference and throws during serialization.
    ''' </summary>
    Private groupLeaderField As BackgroundOperation
    
    ''' <summary>
    ''' The leader's Id is stored separately from the nested leader object above. Setting
    ''' GroupLeader does not fill this Id, and the reverse is also true.
    ''' </summary>
    Private groupLeaderIdField As String
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Nested QueryResult of other operations. It has no flag and is written as nil whenever it is
    ''' Nothing.
    ''' </summary>
    Private mergedOperationsField As QueryResult
    
    Private nameField As String
    
    ''' <summary>
    ''' A Nullable Integer sent only when its flag is True. A value of 0 with the flag True is sent
    ''' as 0, which is different from omitting it.
    ''' </summary>
    Private numFollowersField As System.Nullable(Of Integer)
    
    Private numFollowersFieldSpecified As Boolean
    
    Private parentKeyField As String
    
    Private processAfterField As System.Nullable(Of Date)
    
    Private processAfterFieldSpecified As Boolean
    
    ''' <summary>
    ''' RetryBackoff, RetryCount and RetryLimit are three unrelated slots. Nothing here keeps
    ''' RetryCount at or below RetryLimit or rejects negative numbers; a count of 5 with a limit of
    ''' 3 is stored and sent as given.
    ''' </summary>
    Private retryBackoffField As System.Nullable(Of Integer)
    
    Private retryBackoffFieldSpecified As Boolean
    
    Private retryCountField As System.Nullable(Of Integer)
    
    Private retryCountFieldSpecified As Boolean
    
    Private retryLimitField As System.Nullable(Of Integer)
    
    Private retryLimitFieldSpecified As Boolean
    
    Private sequenceGroupField As String
    
    ''' <summary>
    ''' Stored and sent independently of SequenceGroup. A number can be specified while
    ''' SequenceGroup is Nothing, and nothing checks that numbers in a group are unique.
    ''' </summary>
    Private sequenceNumberField As System.Nullable(Of Integer)
    
    Private sequenceNumberFieldSpecified As Boolean
    
    Private startedAtField As System.Nullable(Of Date)
    
    Private startedAtFieldSpecified As Boolean
    
    ''' <summary>
    ''' Status is free text. This class defines no set of allowed values and does not relate Status
    ''' to the timestamp fields.
    ''' </summary>
    Private statusField As String
    
    Private submittedAtField As System.Nullable(Of Date)
    
    Private submittedAtFieldSpecified As Boolean
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    ''' <summary>
    ''' A Nullable Integer whose unit this class does not define; it is passed through unchanged
    ''' when its flag is set.
    ''' </summary>
    Private timeoutField As System.Nullable(Of Integer)
    
    Private timeoutFieldSpecified As Boolean
    
    ''' <summary>
    ''' A nested record of the UserRecordAccess type. Like the other reference members, it has no
    ''' flag and becomes an xsi:nil element when Nothing.
    ''' </summary>
    Private userRecordAccessField As UserRecordAccess
    
    ''' <summary>
    ''' A string passed through unchanged; nothing here parses it or checks its form.
    ''' </summary>
    Private workerUriField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedBy() As User
        Get
            Return Me.createdByField
        End Get
        Set
            Me.createdByField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedById() As String
        Get
            Return Me.createdByIdField
        End Get
        Set
            Me.createdByIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set
            Me.createdDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set
            Me.createdDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CurrencyIsoCode() As String
        Get
            Return Me.currencyIsoCodeField
        End Get
        Set
            Me.currencyIsoCodeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [Error]() As String
        Get
            ' The brackets only escape the Visual Basic keyword Error, so the element name on the
            ' wire is still Error.
            Return Me.errorField
        End Get
        Set
            Me.errorField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ExecutionGroup() As String
        Get
            Return Me.executionGroupField
        End Get
        Set
            Me.executionGroupField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ExpiresAt() As System.Nullable(Of Date)
        Get
            Return Me.expiresAtField
        End Get
        Set
            Me.expiresAtField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ExpiresAtSpecified() As Boolean
        Get
            Return Me.expiresAtFieldSpecified
        End Get
        Set
            Me.expiresAtFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FinishedAt() As System.Nullable(Of Date)
        Get
            Return Me.finishedAtField
        End Get
        Set
            Me.finishedAtField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property FinishedAtSpecified() As Boolean
        Get
            Return Me.finishedAtFieldSpecified
        End Get
        Set
            Me.finishedAtFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property GroupLeader() As BackgroundOperation
        Get
            Return Me.groupLeaderField
        End Get
        Set
            ' Stores the reference without copying it. The same BackgroundOperation object
            ' assigned to several records is shared, and it is written out once for each record
            ' that holds it.
            Me.groupLeaderField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property GroupLeaderId() As String
        Get
            Return Me.groupLeaderIdField
        End Get
        Set
            ' Accepts any string. It is not checked against GroupLeader.Id.
            Me.groupLeaderIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set
            Me.isDeletedField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsDeletedSpecified() As Boolean
        Get
            Return Me.isDeletedFieldSpecified
        End Get
        Set
            Me.isDeletedFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedBy() As User
        Get
            Return Me.lastModifiedByField
        End Get
        Set
            Me.lastModifiedByField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedById() As String
        Get
            Return Me.lastModifiedByIdField
        End Get
        Set
            Me.lastModifiedByIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set
            Me.lastModifiedDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastModifiedDateSpecified() As Boolean
        Get
            Return Me.lastModifiedDateFieldSpecified
        End Get
        Set
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MergedOperations() As QueryResult
        Get
            Return Me.mergedOperationsField
        End Get
        Set
            Me.mergedOperationsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NumFollowers() As System.Nullable(Of Integer)
        Get
            Return Me.numFollowersField
        End Get
        Set
            Me.numFollowersField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property NumFollowersSpecified() As Boolean
        Get
            Return Me.numFollowersFieldSpecified
        End Get
        Set
            Me.numFollowersFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ParentKey() As String
        Get
            Return Me.parentKeyField
        End Get
        Set
            Me.parentKeyField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ProcessAfter() As System.Nullable(Of Date)
        Get
            Return Me.processAfterField
        End Get
        Set
            ' Assigning a time here does not set ProcessAfterSpecified, so the value is not sent
            ' until the flag is also set.
            Me.processAfterField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ProcessAfterSpecified() As Boolean
        Get
            Return Me.processAfterFieldSpecified
        End Get
        Set
            Me.processAfterFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RetryBackoff() As System.Nullable(Of Integer)
        Get
            Return Me.retryBackoffField
        End Get
        Set
            Me.retryBackoffField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property RetryBackoffSpecified() As Boolean
        Get
            Return Me.retryBackoffFieldSpecified
        End Get
        Set
            Me.retryBackoffFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RetryCount() As System.Nullable(Of Integer)
        Get
            Return Me.retryCountField
        End Get
        Set
            ' Stored as given, with no increment or bounds logic. Any retry counting has to happen
            ' in the code that uses this record.
            Me.retryCountField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property RetryCountSpecified() As Boolean
        Get
            Return Me.retryCountFieldSpecified
        End Get
        Set
            Me.retryCountFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RetryLimit() As System.Nullable(Of Integer)
        Get
            Return Me.retryLimitField
        End Get
        Set
            Me.retryLimitField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property RetryLimitSpecified() As Boolean
        Get
            Return Me.retryLimitFieldSpecified
        End Get
        Set
            Me.retryLimitFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SequenceGroup() As String
        Get
            Return Me.sequenceGroupField
        End Get
        Set
            Me.sequenceGroupField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SequenceNumber() As System.Nullable(Of Integer)
        Get
            Return Me.sequenceNumberField
        End Get
        Set
            ' Stores the Nullable as given. SequenceNumberSpecified controls whether it is sent.
            Me.sequenceNumberField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property SequenceNumberSpecified() As Boolean
        Get
            Return Me.sequenceNumberFieldSpecified
        End Get
        Set
            Me.sequenceNumberFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property StartedAt() As System.Nullable(Of Date)
        Get
            Return Me.startedAtField
        End Get
        Set
            Me.startedAtField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property StartedAtSpecified() As Boolean
        Get
            Return Me.startedAtFieldSpecified
        End Get
        Set
            Me.startedAtFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Status() As String
        Get
            Return Me.statusField
        End Get
        Set
            ' Accepts any string unchanged, including Nothing, which is written as xsi:nil.
            Me.statusField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SubmittedAt() As System.Nullable(Of Date)
        Get
            Return Me.submittedAtField
        End Get
        Set
            Me.submittedAtField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property SubmittedAtSpecified() As Boolean
        Get
            Return Me.submittedAtFieldSpecified
        End Get
        Set
            Me.submittedAtFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set
            Me.systemModstampField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property SystemModstampSpecified() As Boolean
        Get
            Return Me.systemModstampFieldSpecified
        End Get
        Set
            Me.systemModstampFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Timeout() As System.Nullable(Of Integer)
        Get
            Return Me.timeoutField
        End Get
        Set
            ' Stored as given. Neither negative nor zero values are rejected, and either is sent
            ' if TimeoutSpecified is True.
            Me.timeoutField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TimeoutSpecified() As Boolean
        Get
            Return Me.timeoutFieldSpecified
        End Get
        Set
            ' The serializer sets this flag on read. For outbound records, set it alongside
            ' Timeout.
            Me.timeoutFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserRecordAccess() As UserRecordAccess
        Get
            ' Returns the nested object by reference, so edits through it change this record.
            Return Me.userRecordAccessField
        End Get
        Set
            ' Replaces the nested record without copying it.
            Me.userRecordAccessField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property WorkerUri() As String
        Get
            ' Returns the stored string as read or assigned, with no normalization.
            Return Me.workerUriField
        End Get
        Set
            ' Stored unchanged. Because the property is IsNullable, a Nothing value is still
            ' written, as an xsi:nil element.
            Me.workerUriField = value
        End Set
    End Property
End Class
