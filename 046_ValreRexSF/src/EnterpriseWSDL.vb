' Defines XML-serializable record classes for permission-set assignments, fiscal periods,
' fiscal-year settings, pending service-routing records and their sharing rows, each deriving from
' sObject and typed in the urn:sobject.enterprise.soap.sforce.com namespace. Every public property
' is a pass-through to one private backing field, so these classes do no validation, defaulting or
' cross-field syncing. XmlSerializer drives them: each property maps to an element of the same
' name, and each value-typed property has a companion XxxSpecified flag that decides whether its
' element is written at all. Callers must set a value and its flag together, and should read the
' flag before trusting a value that came back from deserialization. Option Strict Off lets
' assignments to these properties use implicit narrowing conversions.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Partial Public Class PermissionSetAssignment
    Inherits sObject
    
    ''' <summary>
    ''' Expanded related user record, kept separately from assigneeIdField; nothing in this class
    ''' copies one into the other, so setting Assignee leaves AssigneeId unchanged and both travel
    ''' as independent elements.
    ''' </summary>
    Private assigneeField As User
    
    ''' <summary>
    ''' Identifier string with no Specified companion: because its property is IsNullable, a Nothing
    ''' value is still written as an element carrying xsi:nil="true" rather than being left out.
    ''' </summary>
    Private assigneeIdField As String
    
    ''' <summary>
    ''' Expanded permission set, independent of permissionSetIdField; a caller that fills only one
    ''' of the pair sends only that one with a value, the other as a nil element.
    ''' </summary>
    Private permissionSetField As PermissionSet
    
    Private permissionSetIdField As String
    
    ''' <summary>
    ''' Stored as Nullable(Of Date) so "no value" is distinct from a real timestamp; whether the
    ''' element appears at all is decided by systemModstampFieldSpecified, not by HasValue.
    ''' </summary>
    Private systemModstampField As System.Nullable(Of Date)
    
    ''' <summary>
    ''' Backing flag for SystemModstampSpecified; it starts False, so a new instance writes no
    ''' SystemModstamp element until a caller sets it to True.
    ''' </summary>
    Private systemModstampFieldSpecified As Boolean
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Assignee() As User
        Get
            ' Returns the stored reference itself, so changes made through the returned User show
            ' up in this record as well.
            Return Me.assigneeField
        End Get
        Set
            Me.assigneeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AssigneeId() As String
        Get
            Return Me.assigneeIdField
        End Get
        Set
            ' Stores the string as given; empty strings, Nothing and malformed identifiers are all
            ' accepted here.
            Me.assigneeIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PermissionSet() As PermissionSet
        Get
            Return Me.permissionSetField
        End Get
        Set
            ' Replaces the reference only; any earlier PermissionSet object is simply dropped from
            ' this record and PermissionSetId keeps its previous text.
            Me.permissionSetField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PermissionSetId() As String
        Get
            Return Me.permissionSetIdField
        End Get
        Set
            Me.permissionSetIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            ' Getter used by XmlSerializer when writing; it is only consulted once
            ' SystemModstampSpecified has returned True.
            Return Me.systemModstampField
        End Get
        Set
            ' Assigning here does not touch the Specified flag: setting SystemModstamp to a
            ' timestamp while the flag is still False writes no SystemModstamp element, and
            ' setting it to Nothing with the flag True writes an element marked xsi:nil="true".
            Me.systemModstampField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property SystemModstampSpecified() As Boolean
        Get
            ' XmlSerializer reads this before emitting SystemModstamp; the XmlIgnore attribute
            ' keeps the flag itself from appearing as an element.
            Return Me.systemModstampFieldSpecified
        End Get
        Set
            ' During deserialization XmlSerializer sets this to True whenever a SystemModstamp
            ' element is read, including a nil one, so True with a Nothing value means an explicit
            ' nil arrived.
            Me.systemModstampFieldSpecified = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Partial Public Class Period
    Inherits sObject
    
    ''' <summary>
    ''' Date-only end of the period; the property's DataType "date" makes the serializer write just
    ''' the calendar day, so any time of day stored here is lost on the wire.
    ''' </summary>
    Private endDateField As System.Nullable(Of Date)
    
    ''' <summary>
    ''' Must be True for EndDate to be written; it is independent of whether endDateField holds a
    ''' value.
    ''' </summary>
    Private endDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Expanded parent settings record, not synchronized with fiscalYearSettingsIdField.
    ''' </summary>
    Private fiscalYearSettingsField As FiscalYearSettings
    
    ''' <summary>
    ''' Identifier text for the parent settings; no check that it matches FiscalYearSettings when
    ''' both are set.
    ''' </summary>
    Private fiscalYearSettingsIdField As String
    
    ''' <summary>
    ''' Free-form label string stored and written as given.
    ''' </summary>
    Private fullyQualifiedLabelField As String
    
    ''' <summary>
    ''' Tri-state flag: Nothing, False and True are three distinct values, and the element is only
    ''' written when isForecastPeriodFieldSpecified is True.
    ''' </summary>
    Private isForecastPeriodField As System.Nullable(Of Boolean)
    
    ''' <summary>
    ''' Starts False, so a caller who sets IsForecastPeriod to False but forgets this flag sends no
    ''' IsForecastPeriod element at all rather than a false one.
    ''' </summary>
    Private isForecastPeriodFieldSpecified As Boolean
    
    ''' <summary>
    ''' Nullable integer with no range check; negative or zero values pass straight through to the
    ''' serialized element.
    ''' </summary>
    Private numberField As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Worked case: Number = 4 with this flag False writes nothing; flipping the flag to True
    ''' writes a Number element containing 4.
    ''' </summary>
    Private numberFieldSpecified As Boolean
    
    ''' <summary>
    ''' Label string with no Specified companion, so Nothing is sent as a nil element.
    ''' </summary>
    Private periodLabelField As String
    
    Private quarterLabelField As String
    
    ''' <summary>
    ''' Date-only start of the period; nothing here checks that it falls on or before EndDate.
    ''' </summary>
    Private startDateField As System.Nullable(Of Date)
    
    ''' <summary>
    ''' Controls emission of StartDate; False omits the element even when startDateField has a
    ''' value.
    ''' </summary>
    Private startDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Full timestamp rather than a date-only value, because its property has no DataType "date"
    ''' override.
    ''' </summary>
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    ''' <summary>
    ''' Held as an unconstrained string; no list of allowed values is enforced here.
    ''' </summary>
    Private typeField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
    Public Property EndDate() As System.Nullable(Of Date)
        Get
            ' Hands back the stored nullable; callers should test HasValue or EndDateSpecified
            ' before using .Value, which throws when empty.
            Return Me.endDateField
        End Get
        Set
            ' On serialization only the day survives: a stored value at 14:30 is written as its
            ' calendar day and reads back at midnight.
            Me.endDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property EndDateSpecified() As Boolean
        Get
            Return Me.endDateFieldSpecified
        End Get
        Set
            ' Set to True by XmlSerializer when an EndDate element was present in incoming XML,
            ' even if that element was nil.
            Me.endDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FiscalYearSettings() As FiscalYearSettings
        Get
            Return Me.fiscalYearSettingsField
        End Get
        Set
            ' Reference assignment only; FiscalYearSettingsId keeps whatever value it had before.
            Me.fiscalYearSettingsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FiscalYearSettingsId() As String
        Get
            Return Me.fiscalYearSettingsIdField
        End Get
        Set
            Me.fiscalYearSettingsIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FullyQualifiedLabel() As String
        Get
            Return Me.fullyQualifiedLabelField
        End Get
        Set
            Me.fullyQualifiedLabelField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsForecastPeriod() As System.Nullable(Of Boolean)
        Get
            Return Me.isForecastPeriodField
        End Get
        Set
            ' Stores Nothing, False or True as given; IsForecastPeriodSpecified is not changed by
            ' this assignment.
            Me.isForecastPeriodField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsForecastPeriodSpecified() As Boolean
        Get
            Return Me.isForecastPeriodFieldSpecified
        End Get
        Set
            ' Pairs with IsForecastPeriod: both must be set for the flag value to reach the XML.
            Me.isForecastPeriodFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Number() As System.Nullable(Of Integer)
        Get
            Return Me.numberField
        End Get
        Set
            ' Any Integer is accepted, including Nothing; with NumberSpecified True, Nothing
            ' becomes a nil Number element.
            Me.numberField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property NumberSpecified() As Boolean
        Get
            Return Me.numberFieldSpecified
        End Get
        Set
            ' XmlSerializer sets this during reading when a Number element appears, which lets
            ' callers tell an absent element from a zero.
            Me.numberFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PeriodLabel() As String
        Get
            Return Me.periodLabelField
        End Get
        Set
            Me.periodLabelField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property QuarterLabel() As String
        Get
            Return Me.quarterLabelField
        End Get
        Set
            Me.quarterLabelField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
    Public Property StartDate() As System.Nullable(Of Date)
        Get
            Return Me.startDateField
        End Get
        Set
            ' Like EndDate, only the calendar day of the assigned value is serialized because of
            ' the date data type.
            Me.startDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property StartDateSpecified() As Boolean
        Get
            Return Me.startDateFieldSpecified
        End Get
        Set
            ' Leave False to omit StartDate entirely; set True with a Nothing value to send an
            ' explicit nil.
            Me.startDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set
            ' Timestamp written with its time of day, in contrast to the date-only StartDate and
            ' EndDate.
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
            ' Independent of the value: True with no value yields a nil element, False yields no
            ' element.
            Me.systemModstampFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Type() As String
        Get
            Return Me.typeField
        End Get
        Set
            ' Stored verbatim; the property name Type maps to an element literally named Type.
            Me.typeField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Partial Public Class FiscalYearSettings
    Inherits sObject
    
    ''' <summary>
    ''' Description text with no length or content check.
    ''' </summary>
    Private descriptionField As String
    
    ''' <summary>
    ''' Date-only end of the fiscal year; time of day is dropped when serialized.
    ''' </summary>
    Private endDateField As System.Nullable(Of Date)
    
    ''' <summary>
    ''' Must be set True alongside EndDate for the end date to be sent.
    ''' </summary>
    Private endDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Nullable flag; Nothing is distinct from False, and emission depends on
    ''' isStandardYearFieldSpecified.
    ''' </summary>
    Private isStandardYearField As System.Nullable(Of Boolean)
    
    ''' <summary>
    ''' Starts False, so IsStandardYear is omitted from output until this is set.
    ''' </summary>
    Private isStandardYearFieldSpecified As Boolean
    
    Private nameField As String
    
    ''' <summary>
    ''' Identifier string stored without cross-check against Periods.
    ''' </summary>
    Private periodIdField As String
    
    ''' <summary>
    ''' Scheme text is held as a plain string; nothing here restricts it to known values.
    ''' </summary>
    Private periodLabelSchemeField As String
    
    Private periodPrefixField As String
    
    ''' <summary>
    ''' Related period records are carried as a QueryResult object; the property replaces the whole
    ''' reference rather than merging entries.
    ''' </summary>
    Private periodsField As QueryResult
    
    Private quarterLabelSchemeField As String
    
    Private quarterPrefixField As String
    
    ''' <summary>
    ''' Date-only start of the fiscal year; no ordering check against endDateField.
    ''' </summary>
    Private startDateField As System.Nullable(Of Date)
    
    Private startDateFieldSpecified As Boolean
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    ''' <summary>
    ''' Scheme string passed through as given.
    ''' </summary>
    Private weekLabelSchemeField As String
    
    ''' <summary>
    ''' Nullable integer with no range check; any value, including out-of-range day numbers, is
    ''' written as is.
    ''' </summary>
    Private weekStartDayField As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Only when True is WeekStartDay written; a value of zero with this False sends nothing.
    ''' </summary>
    Private weekStartDayFieldSpecified As Boolean
    
    ''' <summary>
    ''' Year-type text stored without validation.
    ''' </summary>
    Private yearTypeField As String
    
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
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
    Public Property EndDate() As System.Nullable(Of Date)
        Get
            Return Me.endDateField
        End Get
        Set
            ' Assignment keeps any time of day in memory, but only the date part reaches the XML.
            Me.endDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property EndDateSpecified() As Boolean
        Get
            Return Me.endDateFieldSpecified
        End Get
        Set
            Me.endDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsStandardYear() As System.Nullable(Of Boolean)
        Get
            Return Me.isStandardYearField
        End Get
        Set
            ' Does not set IsStandardYearSpecified; set both to send the flag.
            Me.isStandardYearField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsStandardYearSpecified() As Boolean
        Get
            Return Me.isStandardYearFieldSpecified
        End Get
        Set
            Me.isStandardYearFieldSpecified = value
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
    Public Property PeriodId() As String
        Get
            Return Me.periodIdField
        End Get
        Set
            Me.periodIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PeriodLabelScheme() As String
        Get
            Return Me.periodLabelSchemeField
        End Get
        Set
            Me.periodLabelSchemeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PeriodPrefix() As String
        Get
            Return Me.periodPrefixField
        End Get
        Set
            Me.periodPrefixField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Periods() As QueryResult
        Get
            Return Me.periodsField
        End Get
        Set
            ' Swaps the whole QueryResult reference; the previous result object is no longer
            ' reachable through this record.
            Me.periodsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property QuarterLabelScheme() As String
        Get
            Return Me.quarterLabelSchemeField
        End Get
        Set
            Me.quarterLabelSchemeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property QuarterPrefix() As String
        Get
            Return Me.quarterPrefixField
        End Get
        Set
            Me.quarterPrefixField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
    Public Property StartDate() As System.Nullable(Of Date)
        Get
            Return Me.startDateField
        End Get
        Set
            ' Date-only like EndDate; a value at 23:59 is written as the same calendar day.
            Me.startDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property StartDateSpecified() As Boolean
        Get
            Return Me.startDateFieldSpecified
        End Get
        Set
            Me.startDateFieldSpecified = value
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
    Public Property WeekLabelScheme() As String
        Get
            Return Me.weekLabelSchemeField
        End Get
        Set
            Me.weekLabelSchemeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property WeekStartDay() As System.Nullable(Of Integer)
        Get
            Return Me.weekStartDayField
        End Get
        Set
            ' Accepts Nothing; with WeekStartDaySpecified True that becomes a nil WeekStartDay
            ' element.
            Me.weekStartDayField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property WeekStartDaySpecified() As Boolean
        Get
            Return Me.weekStartDayFieldSpecified
        End Get
        Set
            ' XmlSerializer sets this True on reading a WeekStartDay element, nil or not.
            Me.weekStartDayFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property YearType() As String
        Get
            Return Me.yearTypeField
        End Get
        Set
            ' Stored unchanged; casing and spacing are preserved in the output element.
            Me.yearTypeField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Partial Public Class PendingServiceRoutingShare
    Inherits sObject
    
    ''' <summary>
    ''' Access level carried as free text; no check against permitted levels is made here.
    ''' </summary>
    Private accessLevelField As String
    
    ''' <summary>
    ''' Nullable flag distinguishing unknown from False; written only when isDeletedFieldSpecified
    ''' is True.
    ''' </summary>
    Private isDeletedField As System.Nullable(Of Boolean)
    
    ''' <summary>
    ''' Starts False, so IsDeleted is not sent by default.
    ''' </summary>
    Private isDeletedFieldSpecified As Boolean
    
    ''' <summary>
    ''' Expanded user record, not kept in step with lastModifiedByIdField.
    ''' </summary>
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    ''' <summary>
    ''' Full timestamp, emitted only when lastModifiedDateFieldSpecified is True.
    ''' </summary>
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Expanded parent routing record; assigning it leaves ParentId untouched.
    ''' </summary>
    Private parentField As PendingServiceRouting
    
    ''' <summary>
    ''' Parent identifier text, independent of parentField.
    ''' </summary>
    Private parentIdField As String
    
    ''' <summary>
    ''' Reason string stored verbatim.
    ''' </summary>
    Private rowCauseField As String
    
    ''' <summary>
    ''' Typed as Name; independent of userOrGroupIdField, so each must be set if both are wanted.
    ''' </summary>
    Private userOrGroupField As Name
    
    Private userOrGroupIdField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AccessLevel() As String
        Get
            ' Returns whatever string was last assigned, or Nothing if none was.
            Return Me.accessLevelField
        End Get
        Set
            Me.accessLevelField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set
            ' Setting IsDeleted does not flip IsDeletedSpecified; both are needed for the element
            ' to appear.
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
            ' Timestamp kept as assigned; only written once LastModifiedDateSpecified is True.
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
    Public Property Parent() As PendingServiceRouting
        Get
            Return Me.parentField
        End Get
        Set
            ' Holds a reference to another PendingServiceRouting instance; changes made through
            ' either reference are visible from both.
            Me.parentField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ParentId() As String
        Get
            Return Me.parentIdField
        End Get
        Set
            Me.parentIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RowCause() As String
        Get
            Return Me.rowCauseField
        End Get
        Set
            Me.rowCauseField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserOrGroup() As Name
        Get
            Return Me.userOrGroupField
        End Get
        Set
            ' Replaces the UserOrGroup reference only; UserOrGroupId is not derived from it.
            Me.userOrGroupField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserOrGroupId() As String
        Get
            Return Me.userOrGroupIdField
        End Get
        Set
            Me.userOrGroupIdField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Partial Public Class PendingServiceRouting
    Inherits sObject
    
    ''' <summary>
    ''' Double with no bounds check; values below zero or above 100 are stored and written
    ''' unchanged.
    ''' </summary>
    Private capacityPercentageField As System.Nullable(Of Double)
    
    ''' <summary>
    ''' Controls whether CapacityPercentage is written; False omits it even if a value is present.
    ''' </summary>
    Private capacityPercentageFieldSpecified As Boolean
    
    ''' <summary>
    ''' Double weight, unchecked; both capacity fields may be set at once since nothing here makes
    ''' them exclusive.
    ''' </summary>
    Private capacityWeightField As System.Nullable(Of Double)
    
    Private capacityWeightFieldSpecified As Boolean
    
    ''' <summary>
    ''' Expanded creator record, separate from createdByIdField.
    ''' </summary>
    Private createdByField As User
    
    Private createdByIdField As String
    
    ''' <summary>
    ''' Creation timestamp; emitted only with createdDateFieldSpecified True.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Currency code kept as free text; no format check.
    ''' </summary>
    Private currencyIsoCodeField As String
    
    ''' <summary>
    ''' Full date and time value, not date-only, because no date data type is declared on its
    ''' property.
    ''' </summary>
    Private customRequestedDateTimeField As System.Nullable(Of Date)
    
    Private customRequestedDateTimeFieldSpecified As Boolean
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    ''' <summary>
    ''' Each of the Boolean flags here is nullable and paired with its own Specified field, so each
    ''' can be omitted, nil, False or True independently.
    ''' </summary>
    Private isPushAttemptedField As System.Nullable(Of Boolean)
    
    Private isPushAttemptedFieldSpecified As Boolean
    
    Private isPushedField As System.Nullable(Of Boolean)
    
    Private isPushedFieldSpecified As Boolean
    
    Private isReadyForRoutingField As System.Nullable(Of Boolean)
    
    Private isReadyForRoutingFieldSpecified As Boolean
    
    Private isTransferField As System.Nullable(Of Boolean)
    
    Private isTransferFieldSpecified As Boolean
    
    ''' <summary>
    ''' Plain string; no Specified companion, so Nothing is sent as a nil element.
    ''' </summary>
    Private lastDeclinedAgentSessionField As String
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private nameField As String
    
    ''' <summary>
    ''' Owner typed as Name and held apart from ownerIdField.
    ''' </summary>
    Private ownerField As Name
    
    Private ownerIdField As String
    
    ''' <summary>
    ''' Related records carried as a QueryResult reference, replaced wholesale on assignment.
    ''' </summary>
    Private processInstancesField As QueryResult
    
    Private processStepsField As QueryResult
    
    ''' <summary>
    ''' Typed as [Group]; the brackets let the type name be used as an identifier in VB.
    ''' </summary>
    Private queueField As [Group]
    
    Private queueIdField As String
    
    Private routingModelField As String
    
    ''' <summary>
    ''' Nullable integer priority with no range check; written only when
    ''' routingPriorityFieldSpecified is True.
    ''' </summary>
    Private routingPriorityField As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Worked case: RoutingPriority = 1 with this False sends nothing; set True to send a
    ''' RoutingPriority element containing 1.
    ''' </summary>
    Private routingPriorityFieldSpecified As Boolean
    
    Private routingTypeField As String
    
    ''' <summary>
    ''' Nullable integer, passed through unchanged and gated by serialFieldSpecified.
    ''' </summary>
    Private serialField As System.Nullable(Of Integer)
    
    Private serialFieldSpecified As Boolean
    
    ''' <summary>
    ''' Expanded channel record, not synchronized with serviceChannelIdField.
    ''' </summary>
    Private serviceChannelField As ServiceChannel
    
    Private serviceChannelIdField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    ''' <summary>
    ''' Reference field with no matching identifier field in this class.
    ''' </summary>
    Private userRecordAccessField As UserRecordAccess
    
    ''' <summary>
    ''' Typed as [Case], bracketed because Case is a VB keyword; independent of workItemIdField.
    ''' </summary>
    Private workItemField As [Case]
    
    Private workItemIdField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CapacityPercentage() As System.Nullable(Of Double)
        Get
            Return Me.capacityPercentageField
        End Get
        Set
            ' Stores the double as given; NaN and infinities are accepted here too.
            Me.capacityPercentageField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CapacityPercentageSpecified() As Boolean
        Get
            Return Me.capacityPercentageFieldSpecified
        End Get
        Set
            Me.capacityPercentageFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CapacityWeight() As System.Nullable(Of Double)
        Get
            Return Me.capacityWeightField
        End Get
        Set
            ' No link to CapacityPercentage; setting one leaves the other and its Specified flag
            ' unchanged.
            Me.capacityWeightField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CapacityWeightSpecified() As Boolean
        Get
            Return Me.capacityWeightFieldSpecified
        End Get
        Set
            Me.capacityWeightFieldSpecified = value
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
            Return Me.createdDateField
        End Get
        Set
            ' Does not change CreatedDateSpecified, which still gates whether CreatedDate is
            ' written.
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
    Public Property CustomRequestedDateTime() As System.Nullable(Of Date)
        Get
            Return Me.customRequestedDateTimeField
        End Get
        Set
            ' Keeps the full date and time; it is written with its time of day when
            ' CustomRequestedDateTimeSpecified is True.
            Me.customRequestedDateTimeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CustomRequestedDateTimeSpecified() As Boolean
        Get
            Return Me.customRequestedDateTimeFieldSpecified
        End Get
        Set
            Me.customRequestedDateTimeFieldSpecified = value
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
    Public Property IsPushAttempted() As System.Nullable(Of Boolean)
        Get
            Return Me.isPushAttemptedField
        End Get
        Set
            ' Stores the tri-state value only; IsPushAttemptedSpecified must be set separately.
            Me.isPushAttemptedField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsPushAttemptedSpecified() As Boolean
        Get
            Return Me.isPushAttemptedFieldSpecified
        End Get
        Set
            Me.isPushAttemptedFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsPushed() As System.Nullable(Of Boolean)
        Get
            Return Me.isPushedField
        End Get
        Set
            ' Independent of IsPushAttempted; nothing here enforces any relation between the two
            ' flags.
            Me.isPushedField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsPushedSpecified() As Boolean
        Get
            Return Me.isPushedFieldSpecified
        End Get
        Set
            Me.isPushedFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsReadyForRouting() As System.Nullable(Of Boolean)
        Get
            Return Me.isReadyForRoutingField
        End Get
        Set
            ' Assignment leaves IsReadyForRoutingSpecified as it was.
            Me.isReadyForRoutingField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsReadyForRoutingSpecified() As Boolean
        Get
            Return Me.isReadyForRoutingFieldSpecified
        End Get
        Set
            Me.isReadyForRoutingFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsTransfer() As System.Nullable(Of Boolean)
        Get
            Return Me.isTransferField
        End Get
        Set
            Me.isTransferField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsTransferSpecified() As Boolean
        Get
            Return Me.isTransferFieldSpecified
        End Get
        Set
            ' Set True by XmlSerializer when an IsTransfer element is read, so it reflects
            ' presence in the incoming XML.
            Me.isTransferFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastDeclinedAgentSession() As String
        Get
            Return Me.lastDeclinedAgentSessionField
        End Get
        Set
            Me.lastDeclinedAgentSessionField = value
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
    Public Property Owner() As Name
        Get
            Return Me.ownerField
        End Get
        Set
            ' Replaces the Owner reference; OwnerId keeps its earlier value.
            Me.ownerField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OwnerId() As String
        Get
            Return Me.ownerIdField
        End Get
        Set
            Me.ownerIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ProcessInstances() As QueryResult
        Get
            Return Me.processInstancesField
        End Get
        Set
            Me.processInstancesField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ProcessSteps() As QueryResult
        Get
            Return Me.processStepsField
        End Get
        Set
            Me.processStepsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Queue() As [Group]
        Get
            Return Me.queueField
        End Get
        Set
            ' Queue reference stored as given; QueueId is not updated from it.
            Me.queueField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property QueueId() As String
        Get
            Return Me.queueIdField
        End Get
        Set
            Me.queueIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RoutingModel() As String
        Get
            Return Me.routingModelField
        End Get
        Set
            Me.routingModelField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RoutingPriority() As System.Nullable(Of Integer)
        Get
            Return Me.routingPriorityField
        End Get
        Set
            ' Accepts Nothing or any Integer; with RoutingPrioritySpecified True, Nothing is
            ' written as a nil element.
            Me.routingPriorityField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property RoutingPrioritySpecified() As Boolean
        Get
            Return Me.routingPriorityFieldSpecified
        End Get
        Set
            Me.routingPriorityFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RoutingType() As String
        Get
            Return Me.routingTypeField
        End Get
        Set
            Me.routingTypeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Serial() As System.Nullable(Of Integer)
        Get
            Return Me.serialField
        End Get
        Set
            ' Stored without checks; negative serials pass through.
            Me.serialField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property SerialSpecified() As Boolean
        Get
            Return Me.serialFieldSpecified
        End Get
        Set
            Me.serialFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ServiceChannel() As ServiceChannel
        Get
            Return Me.serviceChannelField
        End Get
        Set
            ' Assignment is reference-only; ServiceChannelId is left unchanged.
            Me.serviceChannelField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ServiceChannelId() As String
        Get
            Return Me.serviceChannelIdField
        End Get
        Set
            Me.serviceChannelIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set
            ' Timestamp written with its time of day once SystemModstampSpecified is True.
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
    Public Property UserRecordAccess() As UserRecordAccess
        Get
            Return Me.userRecordAccessField
        End Get
        Set
            ' Replaces the access reference; no identifier field accompanies it.
            Me.userRecordAccessField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property WorkItem() As [Case]
        Get
            Return Me.workItemField
        End Get
        Set
            ' Assigning a work item does not update WorkItemId; set both if both should be sent.
            Me.workItemField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property WorkItemId() As String
        Get
            Return Me.workItemIdField
        End Get
        Set
            Me.workItemIdField = value
        End Set
    End Property
End Class
