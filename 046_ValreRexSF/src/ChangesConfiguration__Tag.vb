' Carries one tag record linking a TagDefinition to a ChangesConfiguration__c item, as a plain
' data object that XmlSerializer writes to and reads from XML elements in the sobject enterprise
' SOAP namespace. Each property only reads or writes its private backing field, with no checks, so
' any value, including Nothing, is kept as given. Each nullable date and Boolean value has a
' Specified flag that decides whether its element appears at all. The string and object values
' have no flag and are written every time, as a nil element when Nothing.
Imports System.Xml.Serialization

''' <summary>
''' XmlSerializer places every element of this type in this namespace, so with a different
''' namespace, elements read in the original one would no longer bind to these properties.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class ChangesConfiguration__Tag
  Inherits sObject
  
  ''' <summary>
  ''' CreatedDate is written only when CreatedDateSpecified is True. The nullable value alone does
  ''' not decide this, so a date that is set but has a False flag is left out.
  ''' </summary>
  Private createdDateField As System.Nullable(Of Date)
  
  Private createdDateFieldSpecified As Boolean
  
  Private isDeletedField As System.Nullable(Of Boolean)
  
  Private isDeletedFieldSpecified As Boolean
  
  ''' <summary>
  ''' Item and ItemId are stored apart. Assigning an object to Item leaves ItemId as it was, so both
  ''' must be set if both are to be sent.
  ''' </summary>
  Private itemField As ChangesConfiguration__c
  
  Private itemIdField As String
  
  Private nameField As String
  
  Private systemModstampField As System.Nullable(Of Date)
  
  Private systemModstampFieldSpecified As Boolean
  
  ''' <summary>
  ''' TagDefinition and TagDefinitionId follow the same rule as Item and ItemId: neither is derived
  ''' from the other.
  ''' </summary>
  Private tagDefinitionField As TagDefinition
  
  Private tagDefinitionIdField As String
  
  Private typeField As String
  
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property CreatedDate As System.Nullable(Of Date)
    Get
      Return Me.createdDateField
    End Get
    Set
      Me.createdDateField = value
    End Set
  End Property
  
  ''' <summary>
  ''' XmlSerializer treats a Boolean named after a property plus Specified as that element's
  ''' presence flag. When it is False, the element is omitted on writing, and reading sets it True
  ''' when the element is present.
  ''' </summary>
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
  Public Property IsDeleted As System.Nullable(Of Boolean)
    Get
      Return Me.isDeletedField
    End Get
    Set
      Me.isDeletedField = value
    End Set
  End Property
  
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
  Public Property Item As ChangesConfiguration__c
    Get
      Return Me.itemField
    End Get
    Set
      Me.itemField = value
    End Set
  End Property
  
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property ItemId As String
    Get
      Return Me.itemIdField
    End Get
    Set
      Me.itemIdField = value
    End Set
  End Property
  
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property Name As String
    Get
      Return Me.nameField
    End Get
    Set
      Me.nameField = value
    End Set
  End Property
  
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property SystemModstamp As System.Nullable(Of Date)
    Get
      Return Me.systemModstampField
    End Get
    Set
      Me.systemModstampField = value
    End Set
  End Property
  
  ''' <summary>
  ''' When this is True and SystemModstamp is Nothing, the element is written with xsi:nil set. When
  ''' it is False, no element is written, whatever the value.
  ''' </summary>
  <System.Xml.Serialization.XmlIgnoreAttribute()>  _
  Public Property SystemModstampSpecified As Boolean
    Get
      Return Me.systemModstampFieldSpecified
    End Get
    Set
      Me.systemModstampFieldSpecified = value
    End Set
  End Property
  
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property TagDefinition As TagDefinition
    Get
      Return Me.tagDefinitionField
    End Get
    Set
      Me.tagDefinitionField = value
    End Set
  End Property
  
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property TagDefinitionId As String
    Get
      Return Me.tagDefinitionIdField
    End Get
    Set
      Me.tagDefinitionIdField = value
    End Set
  End Property
  
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property Type As String
    Get
      Return Me.typeField
    End Get
    Set
      Me.typeField = value
    End Set
  End Property
  
End Class
