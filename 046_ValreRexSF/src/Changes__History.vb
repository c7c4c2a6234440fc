' Carries one history entry for a Changes__c parent as a data object that XmlSerializer maps to
' elements in the sobject enterprise SOAP namespace: a field name string, old and new values, the
' creator and the creation time. Properties only store and return their backing fields.
' CreatedDate and IsDeleted reach the XML only when their Specified flags are True. The other
' properties are written on every serialization, as nil elements when Nothing.
Imports System.Xml.Serialization

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class Changes__History
  Inherits sObject
  
  ''' <summary>
  ''' CreatedBy holds the creating record as a Name object and CreatedById holds its id as a string.
  ''' They are set separately, and this class never keeps them in step.
  ''' </summary>
  Private createdByField As Name
  
  Private createdByIdField As String
  
  Private createdDateField As System.Nullable(Of Date)
  
  Private createdDateFieldSpecified As Boolean
  
  ''' <summary>
  ''' Field has no Specified flag, so a Nothing value is still written, as an element marked nil
  ''' rather than left out.
  ''' </summary>
  Private fieldField As String
  
  Private isDeletedField As System.Nullable(Of Boolean)
  
  Private isDeletedFieldSpecified As Boolean
  
  ''' <summary>
  ''' NewValue and OldValue are typed Object, so XmlSerializer writes an xsi:type attribute naming
  ''' the runtime type and, when reading, builds the value from that attribute. A value of a type
  ''' the serializer was not told about makes serialization fail.
  ''' </summary>
  Private newValueField As Object
  
  Private oldValueField As Object
  
  ''' <summary>
  ''' As with CreatedBy and CreatedById, assigning Parent does not change ParentId, or the other way
  ''' round.
  ''' </summary>
  Private parentField As Changes__c
  
  Private parentIdField As String
  
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property CreatedBy As Name
    Get
      Return Me.createdByField
    End Get
    Set
      Me.createdByField = value
    End Set
  End Property
  
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property CreatedById As String
    Get
      Return Me.createdByIdField
    End Get
    Set
      Me.createdByIdField = value
    End Set
  End Property
  
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property CreatedDate As System.Nullable(Of Date)
    Get
      Return Me.createdDateField
    End Get
    Set
      Me.createdDateField = value
    End Set
  End Property
  
  <System.Xml.Serialization.XmlIgnoreAttribute()>  _
  Public Property CreatedDateSpecified As Boolean
    Get
      Return Me.createdDateFieldSpecified
    End Get
    Set
      Me.createdDateFieldSpecified = value
    End Set
  End Property
  
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property Field As String
    Get
      Return Me.fieldField
    End Get
    Set
      Me.fieldField = value
    End Set
  End Property
  
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property IsDeleted As System.Nullable(Of Boolean)
    Get
      Return Me.isDeletedField
    End Get
    Set
      Me.isDeletedField = value
    End Set
  End Property
  
  ''' <summary>
  ''' IsDeleted has no element in the output unless this is True. On reading, the serializer sets it
  ''' True when the element was present.
  ''' </summary>
  <System.Xml.Serialization.XmlIgnoreAttribute()>  _
  Public Property IsDeletedSpecified As Boolean
    Get
      Return Me.isDeletedFieldSpecified
    End Get
    Set
      Me.isDeletedFieldSpecified = value
    End Set
  End Property
  
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property NewValue As Object
    Get
      Return Me.newValueField
    End Get
    Set
      Me.newValueField = value
    End Set
  End Property
  
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property OldValue As Object
    Get
      Return Me.oldValueField
    End Get
    Set
      Me.oldValueField = value
    End Set
  End Property
  
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property Parent As Changes__c
    Get
      Return Me.parentField
    End Get
    Set
      Me.parentField = value
    End Set
  End Property
  
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property ParentId As String
    Get
      Return Me.parentIdField
    End Get
    Set
      Me.parentIdField = value
    End Set
  End Property
  
End Class
