' Holds one list-view chart instance record as a data object that XmlSerializer reads from and
' writes to SOAP messages in the urn:sobject.enterprise.soap.sforce.com namespace. Each public
' property passes straight through to a private backing field, with no validation and no derived
' values. The three Boolean? members each pair with an XmlIgnore'd Specified flag. The serializer
' writes a value only when its flag is True, and it sets the flag when it reads that element.
' Linked records appear twice, as a nested object and as a separate Id string, and nothing keeps
' the two in step.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' The XmlType namespace qualifies this type's elements when it is serialized, so changing it would
''' stop the type from matching messages in that namespace. DebuggerStepThrough makes the debugger
''' step over these accessors.
''' </summary>
<System.Xml.Serialization.XmlType(Namespace:="urn:sobject.enterprise.soap.sforce.com"),  _
 System.Serializable(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThrough(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ListViewChartInstance
    Inherits sObject
    
    ''' <summary>
    ''' String backing fields start as Nothing, and their properties set IsNullable, so an untouched
    ''' one is written as an element marked xsi:nil rather than being left out.
    ''' </summary>
    Private aggregateFieldField As String
    
    Private aggregateTypeField As String
    
    Private chartTypeField As String
    
    Private dataQueryField As String
    
    Private developerNameField As String
    
    Private externalIdField As String
    
    Private groupingFieldField As String
    
    ''' <summary>
    ''' Nothing here means no value, and the value reaches the message only if IsDeletableSpecified
    ''' is also True.
    ''' </summary>
    Private isDeletableField As System.Nullable(Of Boolean)
    
    ''' <summary>
    ''' Follows the XmlSerializer Specified naming convention. XmlIgnore keeps the flag itself out
    ''' of the XML, and its name ties it to IsDeletable. For example, IsDeletable = True with this
    ''' flag False writes no IsDeletable element; with the flag True it writes
    ''' &lt;IsDeletable&gt;true&lt;/IsDeletable&gt;.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsDeletableSpecified() As Boolean
        Get
            Return Me.isDeletableFieldSpecified
        End Get
        Set
            Me.isDeletableFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Defaults to False, so a new instance omits IsDeletable until a caller or the deserializer
    ''' sets this flag.
    ''' </summary>
    Private isDeletableFieldSpecified As Boolean
    
    Private isEditableField As System.Nullable(Of Boolean)
    
    ''' <summary>
    ''' Gates the IsEditable element the same way. Setting IsEditable does not set this flag, so
    ''' callers must set both.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsEditableSpecified() As Boolean
        Get
            Return Me.isEditableFieldSpecified
        End Get
        Set
            Me.isEditableFieldSpecified = value
        End Set
    End Property
    
    Private isEditableFieldSpecified As Boolean
    
    Private isLastViewedField As System.Nullable(Of Boolean)
    
    ''' <summary>
    ''' Gates IsLastViewed. With IsLastViewed = Nothing and this flag True, the element is written
    ''' as xsi:nil because that property sets IsNullable.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsLastViewedSpecified() As Boolean
        Get
            Return Me.isLastViewedFieldSpecified
        End Get
        Set
            Me.isLastViewedFieldSpecified = value
        End Set
    End Property
    
    Private isLastViewedFieldSpecified As Boolean
    
    Private labelField As String
    
    ''' <summary>
    ''' The nested chart object and listViewChartIdField are stored independently. Assigning one
    ''' leaves the other unchanged, so a caller that changes the link must keep both consistent.
    ''' </summary>
    Private listViewChartField As ListViewChart
    
    Private listViewChartIdField As String
    
    ''' <summary>
    ''' Pairs with listViewContextIdField in the same independent way as the chart fields.
    ''' </summary>
    Private listViewContextField As ListView
    
    Private listViewContextIdField As String
    
    Private sourceEntityField As String
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AggregateField() As String
        Get
            Return Me.aggregateFieldField
        End Get
        Set
            Me.aggregateFieldField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AggregateType() As String
        Get
            Return Me.aggregateTypeField
        End Get
        Set
            Me.aggregateTypeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ChartType() As String
        Get
            Return Me.chartTypeField
        End Get
        Set
            Me.chartTypeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DataQuery() As String
        Get
            Return Me.dataQueryField
        End Get
        Set
            Me.dataQueryField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DeveloperName() As String
        Get
            Return Me.developerNameField
        End Get
        Set
            Me.developerNameField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ExternalId() As String
        Get
            Return Me.externalIdField
        End Get
        Set
            Me.externalIdField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property GroupingField() As String
        Get
            Return Me.groupingFieldField
        End Get
        Set
            Me.groupingFieldField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsDeletable() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletableField
        End Get
        Set
            Me.isDeletableField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsEditable() As System.Nullable(Of Boolean)
        Get
            Return Me.isEditableField
        End Get
        Set
            Me.isEditableField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsLastViewed() As System.Nullable(Of Boolean)
        Get
            Return Me.isLastViewedField
        End Get
        Set
            Me.isLastViewedField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Label() As String
        Get
            Return Me.labelField
        End Get
        Set
            Me.labelField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Serialized as a nested ListViewChart element whose own members the serializer writes in
    ''' turn. A Nothing value becomes an xsi:nil element rather than an omitted one.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ListViewChart() As ListViewChart
        Get
            Return Me.listViewChartField
        End Get
        Set
            Me.listViewChartField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ListViewChartId() As String
        Get
            Return Me.listViewChartIdField
        End Get
        Set
            Me.listViewChartIdField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ListViewContext() As ListView
        Get
            Return Me.listViewContextField
        End Get
        Set
            Me.listViewContextField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ListViewContextId() As String
        Get
            Return Me.listViewContextIdField
        End Get
        Set
            Me.listViewContextIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Like the other string properties, stores and returns the value unchanged, with no checks.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SourceEntity() As String
        Get
            Return Me.sourceEntityField
        End Get
        Set
            Me.sourceEntityField = value
        End Set
    End Property
End Class
