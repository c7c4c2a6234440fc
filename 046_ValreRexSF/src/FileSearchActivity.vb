' Holds one file-search activity record, read from and written to SOAP messages by XmlSerializer.
' It combines search data (the term, its language, a period and a query date) with numeric
' measures held as Nullable Double and Integer. It also carries the usual creator, modifier and
' timestamp members. Every numeric, Boolean and date member has its own Specified flag, and only
' QueryDate is mapped to the XML date type, which drops any time of day. Related users appear both
' as User objects and as Id strings kept in separate fields.
Option Strict Off
Option Explicit On



<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class FileSearchActivity
    Inherits sObject
    
    ''' <summary>
    ''' Typed Double rather than Integer, so a fractional average such as 2.5 is kept as is. With
    ''' AvgNumResultsSpecified False, it is not sent at all.
    ''' </summary>
    Private avgNumResultsField As System.Nullable(Of Double)
    
    Private avgNumResultsFieldSpecified As Boolean
    
    ''' <summary>
    ''' Also a Nullable Double with its own flag. That flag is independent of
    ''' AvgNumResultsSpecified, so each measure must be flagged separately.
    ''' </summary>
    Private clickRankField As System.Nullable(Of Double)
    
    Private clickRankFieldSpecified As Boolean
    
    ''' <summary>
    ''' A CountQueries of 0 is distinct from Nothing and is written as 0 once CountQueriesSpecified
    ''' is True.
    ''' </summary>
    Private countQueriesField As System.Nullable(Of Integer)
    
    Private countQueriesFieldSpecified As Boolean
    
    Private countUsersField As System.Nullable(Of Integer)
    
    Private countUsersFieldSpecified As Boolean
    
    ''' <summary>
    ''' CreatedBy and LastModifiedBy are User objects stored apart from CreatedById and
    ''' LastModifiedById. No setter keeps an object and its Id in step.
    ''' </summary>
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    Private currencyIsoCodeField As String
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Name, Period, QueryLanguage and SearchTerm are strings with no Specified flag. Nothing for
    ''' any of them is written as a nil element.
    ''' </summary>
    Private nameField As String
    
    Private periodField As String
    
    ''' <summary>
    ''' Holds a full Date value, but the DataType on QueryDate makes XmlSerializer write only its
    ''' calendar date, so a time of day set here is lost on the wire.
    ''' </summary>
    Private queryDateField As System.Nullable(Of Date)
    
    Private queryDateFieldSpecified As Boolean
    
    Private queryLanguageField As String
    
    Private searchTermField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    ''' <summary>
    ''' A nested object typed UserRecordAccess. Being a reference, it has no Specified flag, and a
    ''' Nothing value goes out as nil.
    ''' </summary>
    Private userRecordAccessField As UserRecordAccess
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AvgNumResults() As System.Nullable(Of Double)
        Get
            Return Me.avgNumResultsField
        End Get
        Set
            Me.avgNumResultsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property AvgNumResultsSpecified() As Boolean
        Get
            Return Me.avgNumResultsFieldSpecified
        End Get
        Set
            Me.avgNumResultsFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ClickRank() As System.Nullable(Of Double)
        Get
            Return Me.clickRankField
        End Get
        Set
            Me.clickRankField = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlSerializer sets this True when an incoming message has ClickRank, so after a read it
    ''' separates a missing rank from a rank that arrived.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ClickRankSpecified() As Boolean
        Get
            Return Me.clickRankFieldSpecified
        End Get
        Set
            Me.clickRankFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Assigning a count here does not set CountQueriesSpecified; both must be assigned for the
    ''' value to be sent.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CountQueries() As System.Nullable(Of Integer)
        Get
            Return Me.countQueriesField
        End Get
        Set
            Me.countQueriesField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CountQueriesSpecified() As Boolean
        Get
            Return Me.countQueriesFieldSpecified
        End Get
        Set
            Me.countQueriesFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CountUsers() As System.Nullable(Of Integer)
        Get
            Return Me.countUsersField
        End Get
        Set
            Me.countUsersField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CountUsersSpecified() As Boolean
        Get
            Return Me.countUsersFieldSpecified
        End Get
        Set
            Me.countUsersFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedBy() As User
        Get
            Return Me.createdByField
        End Get
        Set
            Me.createdByField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedById() As String
        Get
            Return Me.createdByIdField
        End Get
        Set
            Me.createdByIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' CreatedDate keeps its time of day, unlike QueryDate, because its element has no DataType
    ''' override.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set
            Me.createdDateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set
            Me.createdDateFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CurrencyIsoCode() As String
        Get
            Return Me.currencyIsoCodeField
        End Get
        Set
            Me.currencyIsoCodeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' IsDeleted has three states. Nothing with IsDeletedSpecified True is sent as nil.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set
            Me.isDeletedField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsDeletedSpecified() As Boolean
        Get
            Return Me.isDeletedFieldSpecified
        End Get
        Set
            Me.isDeletedFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedBy() As User
        Get
            Return Me.lastModifiedByField
        End Get
        Set
            Me.lastModifiedByField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedById() As String
        Get
            Return Me.lastModifiedByIdField
        End Get
        Set
            Me.lastModifiedByIdField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set
            Me.lastModifiedDateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastModifiedDateSpecified() As Boolean
        Get
            Return Me.lastModifiedDateFieldSpecified
        End Get
        Set
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Period() As String
        Get
            Return Me.periodField
        End Get
        Set
            Me.periodField = value
        End Set
    End Property
    
    ''' <summary>
    ''' DataType date maps this to xs:date. A value carrying an afternoon time is written with only
    ''' its year, month and day, and a value read back has a midnight time.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
    Public Property QueryDate() As System.Nullable(Of Date)
        Get
            Return Me.queryDateField
        End Get
        Set
            Me.queryDateField = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlSerializer sets this on read when the query date element is present. On write, it emits
    ''' QueryDate only while this is True.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property QueryDateSpecified() As Boolean
        Get
            Return Me.queryDateFieldSpecified
        End Get
        Set
            Me.queryDateFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property QueryLanguage() As String
        Get
            Return Me.queryLanguageField
        End Get
        Set
            Me.queryLanguageField = value
        End Set
    End Property
    
    ''' <summary>
    ''' SearchTerm is stored exactly as given; no trimming or case change happens here.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SearchTerm() As String
        Get
            Return Me.searchTermField
        End Get
        Set
            Me.searchTermField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set
            Me.systemModstampField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Like the other flags, leaving this False keeps SystemModstamp out of the message regardless
    ''' of its value.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property SystemModstampSpecified() As Boolean
        Get
            Return Me.systemModstampFieldSpecified
        End Get
        Set
            Me.systemModstampFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Returns whatever object was last assigned or read, and stays Nothing when a read message did
    ''' not include it.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserRecordAccess() As UserRecordAccess
        Get
            Return Me.userRecordAccessField
        End Get
        Set
            Me.userRecordAccessField = value
        End Set
    End Property
End Class
