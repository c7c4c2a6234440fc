' Maps four record types of the enterprise SOAP namespace onto classes that
' System.Xml.Serialization can read and write: an exported dataset part, the export that owns it,
' an event about an export, and an address. Every property only reads or writes its backing field,
' so no value is checked, converted or kept in step with another. Optional numbers, dates and
' flags pair a Nullable value with a Boolean XxxSpecified property that the serializer uses to
' decide whether the element appears at all. A part points to its export both as an object and as
' an Id string, and the export lists its parts through a QueryResult.
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Partial Public Class DatasetExportPart
    Inherits sObject

    ''' <summary>
    ''' Nothing until assigned or read from XML; on its own it does not decide whether the element
    ''' is written, because compressedDataFileLengthFieldSpecified does.
    ''' </summary>
    Private compressedDataFileLengthField As System.Nullable(Of Integer)

    ''' <summary>
    ''' Starts False, so a new object leaves CompressedDataFileLength out of the output even after a
    ''' length is assigned; the serializer sets it True when it reads the element, and a caller
    ''' building a request must set it True itself.
    ''' </summary>
    Private compressedDataFileLengthFieldSpecified As Boolean

    ''' <summary>
    ''' The creator as a nested record, kept apart from createdByIdField, so setting one leaves the
    ''' other unchanged and both may be written with different contents.
    ''' </summary>
    Private createdByField As User

    Private createdByIdField As String

    Private createdDateField As System.Nullable(Of Date)

    Private createdDateFieldSpecified As Boolean

    ''' <summary>
    ''' Raw bytes of this part; nothing here compresses, splits or measures them.
    ''' </summary>
    Private dataFileField() As Byte

    ''' <summary>
    ''' Not derived from dataFileField: replacing the array leaves this length as it was, so a
    ''' caller that changes the bytes must update the length and its Specified flag too.
    ''' </summary>
    Private dataFileLengthField As System.Nullable(Of Integer)

    Private dataFileLengthFieldSpecified As Boolean

    ''' <summary>
    ''' The parent export as a nested object, independent of datasetExportIdField; either, both or
    ''' neither may be filled.
    ''' </summary>
    Private datasetExportField As DatasetExport

    Private datasetExportIdField As String

    Private isDeletedField As System.Nullable(Of Boolean)

    Private isDeletedFieldSpecified As Boolean

    Private lastModifiedByField As User

    Private lastModifiedByIdField As String

    Private lastModifiedDateField As System.Nullable(Of Date)

    Private lastModifiedDateFieldSpecified As Boolean

    Private ownerField As String

    ''' <summary>
    ''' Position of this part within its export as reported or assigned; nothing here checks its
    ''' range or its uniqueness across parts.
    ''' </summary>
    Private partNumberField As System.Nullable(Of Integer)

    Private partNumberFieldSpecified As Boolean

    Private systemModstampField As System.Nullable(Of Date)

    Private systemModstampFieldSpecified As Boolean

    ''' <summary>
    ''' IsNullable:=true writes a Nothing value as an element marked xsi:nil instead of leaving it
    ''' out. Together with the Specified flag this gives three outcomes: flag False omits the
    ''' element, flag True with Nothing writes a nil element, and flag True with 5 writes 5.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property CompressedDataFileLength() As System.Nullable(Of Integer)
        Get
            Return Me.compressedDataFileLengthField
        End Get
        Set
            Me.compressedDataFileLengthField = value
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore keeps the flag itself out of the XML. The serializer links it to
    ''' CompressedDataFileLength only through the name ending in Specified, so renaming either
    ''' property silently breaks the pairing.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property CompressedDataFileLengthSpecified() As Boolean
        Get
            Return Me.compressedDataFileLengthFieldSpecified
        End Get
        Set
            Me.compressedDataFileLengthFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Written as a nested User element with whatever that object holds; Nothing produces a nil
    ''' element rather than an omitted one.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property CreatedBy() As User
        Get
            Return Me.createdByField
        End Get
        Set
            Me.createdByField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property CreatedById() As String
        Get
            Return Me.createdByIdField
        End Get
        Set
            Me.createdByIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set
            Me.createdDateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set
            Me.createdDateFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' DataType base64Binary makes the serializer encode the bytes as base64 text, four characters
    ''' for each started group of three bytes. A 10-byte array becomes 16 characters: three full
    ''' groups plus one padded group. A Nothing array is written as a nil element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary", IsNullable:=true)>
    Public Property DataFile() As Byte()
        Get
            Return Me.dataFileField
        End Get
        Set
            Me.dataFileField = value
        End Set
    End Property

    ''' <summary>
    ''' Returns whatever length was stored and is never compared with DataFile, so after reading XML
    ''' any mismatch between the two passes through unnoticed.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property DataFileLength() As System.Nullable(Of Integer)
        Get
            Return Me.dataFileLengthField
        End Get
        Set
            Me.dataFileLengthField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property DataFileLengthSpecified() As Boolean
        Get
            Return Me.dataFileLengthFieldSpecified
        End Get
        Set
            Me.dataFileLengthFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Serialized inline as a full nested DatasetExport element, so everything reachable from the
    ''' parent, including its DatasetExportParts, is written along with this part.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property DatasetExport() As DatasetExport
        Get
            Return Me.datasetExportField
        End Get
        Set
            Me.datasetExportField = value
        End Set
    End Property

    ''' <summary>
    ''' Plain Id text; the serializer never resolves it to the DatasetExport property, so the two
    ''' can disagree.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property DatasetExportId() As String
        Get
            Return Me.datasetExportIdField
        End Get
        Set
            Me.datasetExportIdField = value
        End Set
    End Property

    ''' <summary>
    ''' Three-state value: Nothing, True or False. Like the other Nullable properties, it is written
    ''' only while IsDeletedSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set
            Me.isDeletedField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property IsDeletedSpecified() As Boolean
        Get
            Return Me.isDeletedFieldSpecified
        End Get
        Set
            Me.isDeletedFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property LastModifiedBy() As User
        Get
            Return Me.lastModifiedByField
        End Get
        Set
            Me.lastModifiedByField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property LastModifiedById() As String
        Get
            Return Me.lastModifiedByIdField
        End Get
        Set
            Me.lastModifiedByIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property LastModifiedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set
            Me.lastModifiedDateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property LastModifiedDateSpecified() As Boolean
        Get
            Return Me.lastModifiedDateFieldSpecified
        End Get
        Set
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Owner is a bare string with no Id pair and no Specified flag, so it is written on every
    ''' serialization, as a nil element when Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property Owner() As String
        Get
            Return Me.ownerField
        End Get
        Set
            Me.ownerField = value
        End Set
    End Property

    ''' <summary>
    ''' Written only with PartNumberSpecified True; a part numbered 1 but left unflagged reaches the
    ''' XML with no number at all.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property PartNumber() As System.Nullable(Of Integer)
        Get
            Return Me.partNumberField
        End Get
        Set
            Me.partNumberField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property PartNumberSpecified() As Boolean
        Get
            Return Me.partNumberFieldSpecified
        End Get
        Set
            Me.partNumberFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Kept separately from LastModifiedDate; nothing here orders or compares the two timestamps.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set
            Me.systemModstampField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property SystemModstampSpecified() As Boolean
        Get
            Return Me.systemModstampFieldSpecified
        End Get
        Set
            Me.systemModstampFieldSpecified = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Partial Public Class DatasetExport
    Inherits sObject

    ''' <summary>
    ''' The parent record shares the part's audit fields but carries Metadata bytes instead of file
    ''' bytes, adds publisher and status text, and holds its parts in datasetExportPartsField. This
    ''' length, like every Nullable field here, is written only when its Specified flag is True.
    ''' </summary>
    Private compressedMetadataLengthField As System.Nullable(Of Integer)

    Private compressedMetadataLengthFieldSpecified As Boolean

    Private createdByField As User

    Private createdByIdField As String

    Private createdDateField As System.Nullable(Of Date)

    Private createdDateFieldSpecified As Boolean

    ''' <summary>
    ''' Holds the parts as a QueryResult rather than a list, so they arrive in whatever shape that
    ''' result type gives them.
    ''' </summary>
    Private datasetExportPartsField As QueryResult

    Private isDeletedField As System.Nullable(Of Boolean)

    Private isDeletedFieldSpecified As Boolean

    Private lastModifiedByField As User

    Private lastModifiedByIdField As String

    Private lastModifiedDateField As System.Nullable(Of Date)

    Private lastModifiedDateFieldSpecified As Boolean

    ''' <summary>
    ''' Metadata bytes, linked to metadataLengthField only by convention; neither updates the other.
    ''' </summary>
    Private metadataField() As Byte

    Private metadataLengthField As System.Nullable(Of Integer)

    Private metadataLengthFieldSpecified As Boolean

    Private ownerField As String

    Private publisherInfoField As String

    Private publisherTypeField As String

    ''' <summary>
    ''' Free text; no set of allowed status values is enforced here.
    ''' </summary>
    Private statusField As String

    Private systemModstampField As System.Nullable(Of Date)

    Private systemModstampFieldSpecified As Boolean

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property CompressedMetadataLength() As System.Nullable(Of Integer)
        Get
            Return Me.compressedMetadataLengthField
        End Get
        Set
            Me.compressedMetadataLengthField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property CompressedMetadataLengthSpecified() As Boolean
        Get
            Return Me.compressedMetadataLengthFieldSpecified
        End Get
        Set
            Me.compressedMetadataLengthFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property CreatedBy() As User
        Get
            Return Me.createdByField
        End Get
        Set
            Me.createdByField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property CreatedById() As String
        Get
            Return Me.createdByIdField
        End Get
        Set
            Me.createdByIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set
            Me.createdDateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set
            Me.createdDateFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Written as a nested element; Nothing yields a nil element, not an empty collection.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property DatasetExportParts() As QueryResult
        Get
            Return Me.datasetExportPartsField
        End Get
        Set
            Me.datasetExportPartsField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set
            Me.isDeletedField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property IsDeletedSpecified() As Boolean
        Get
            Return Me.isDeletedFieldSpecified
        End Get
        Set
            Me.isDeletedFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property LastModifiedBy() As User
        Get
            Return Me.lastModifiedByField
        End Get
        Set
            Me.lastModifiedByField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property LastModifiedById() As String
        Get
            Return Me.lastModifiedByIdField
        End Get
        Set
            Me.lastModifiedByIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property LastModifiedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set
            Me.lastModifiedDateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property LastModifiedDateSpecified() As Boolean
        Get
            Return Me.lastModifiedDateFieldSpecified
        End Get
        Set
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Uses the same base64 encoding as DataFile on a part: 3 metadata bytes become 4 characters,
    ''' and 4 bytes become 8.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary", IsNullable:=true)>
    Public Property Metadata() As Byte()
        Get
            Return Me.metadataField
        End Get
        Set
            Me.metadataField = value
        End Set
    End Property

    ''' <summary>
    ''' Accepts any Integer, negatives included, with no check against the length of the Metadata
    ''' array.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property MetadataLength() As System.Nullable(Of Integer)
        Get
            Return Me.metadataLengthField
        End Get
        Set
            Me.metadataLengthField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property MetadataLengthSpecified() As Boolean
        Get
            Return Me.metadataLengthFieldSpecified
        End Get
        Set
            Me.metadataLengthFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property Owner() As String
        Get
            Return Me.ownerField
        End Get
        Set
            Me.ownerField = value
        End Set
    End Property

    ''' <summary>
    ''' PublisherInfo and PublisherType are independent strings, written on every serialization, as
    ''' nil elements when Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property PublisherInfo() As String
        Get
            Return Me.publisherInfoField
        End Get
        Set
            Me.publisherInfoField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property PublisherType() As String
        Get
            Return Me.publisherTypeField
        End Get
        Set
            Me.publisherTypeField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property Status() As String
        Get
            Return Me.statusField
        End Get
        Set
            Me.statusField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set
            Me.systemModstampField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property SystemModstampSpecified() As Boolean
        Get
            Return Me.systemModstampFieldSpecified
        End Get
        Set
            Me.systemModstampFieldSpecified = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Partial Public Class DatasetExportEvent
    Inherits sObject

    ''' <summary>
    ''' For the event record, only CreatedDate has a Specified flag; every other member is a string
    ''' or a User, so each is written on every serialization and appears as a nil element when
    ''' Nothing.
    ''' </summary>
    Private createdByField As User

    Private createdByIdField As String

    Private createdDateField As System.Nullable(Of Date)

    Private createdDateFieldSpecified As Boolean

    Private dataflowInstanceIdField As String

    ''' <summary>
    ''' Links to an export by Id only; the event has no DatasetExport object property.
    ''' </summary>
    Private datasetExportIdField As String

    Private messageField As String

    Private ownerField As String

    Private publisherInfoField As String

    Private publisherTypeField As String

    ''' <summary>
    ''' Kept as text, so comparing two replay ids compares characters rather than numbers: "10"
    ''' sorts before "9".
    ''' </summary>
    Private replayIdField As String

    Private statusField As String

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property CreatedBy() As User
        Get
            Return Me.createdByField
        End Get
        Set
            Me.createdByField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property CreatedById() As String
        Get
            Return Me.createdByIdField
        End Get
        Set
            Me.createdByIdField = value
        End Set
    End Property

    ''' <summary>
    ''' The event's only Nullable member, and so the only one that can be left out, through
    ''' CreatedDateSpecified.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set
            Me.createdDateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set
            Me.createdDateFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Plain text with no matching object property, so nothing here checks that it names an
    ''' existing instance.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property DataflowInstanceId() As String
        Get
            Return Me.dataflowInstanceIdField
        End Get
        Set
            Me.dataflowInstanceIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property DatasetExportId() As String
        Get
            Return Me.datasetExportIdField
        End Get
        Set
            Me.datasetExportIdField = value
        End Set
    End Property

    ''' <summary>
    ''' Message text is stored as received, with no length limit applied here.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property Message() As String
        Get
            Return Me.messageField
        End Get
        Set
            Me.messageField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property Owner() As String
        Get
            Return Me.ownerField
        End Get
        Set
            Me.ownerField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property PublisherInfo() As String
        Get
            Return Me.publisherInfoField
        End Get
        Set
            Me.publisherInfoField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property PublisherType() As String
        Get
            Return Me.publisherTypeField
        End Get
        Set
            Me.publisherTypeField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property ReplayId() As String
        Get
            Return Me.replayIdField
        End Get
        Set
            Me.replayIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property Status() As String
        Get
            Return Me.statusField
        End Get
        Set
            Me.statusField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Partial Public Class DatacloudAddress
    Inherits sObject

    ''' <summary>
    ''' The address record is built entirely from strings. No field has a Specified flag, so every
    ''' one is written on each serialization, as a nil element when Nothing, and nothing parses or
    ''' validates the values.
    ''' </summary>
    Private addressLine1Field As String

    Private addressLine2Field As String

    Private cityField As String

    Private countryField As String

    ''' <summary>
    ''' Currency code text; nothing checks it against a list of codes.
    ''' </summary>
    Private currencyIsoCodeField As String

    Private externalIdField As String

    Private geoAccuracyCodeField As String

    ''' <summary>
    ''' GeoAccuracyCode and GeoAccuracyNum are separate strings; neither is derived from the other.
    ''' </summary>
    Private geoAccuracyNumField As String

    ''' <summary>
    ''' Latitude and Longitude stay text. A caller needing numbers must parse them itself, using a
    ''' culture whose decimal separator matches the text.
    ''' </summary>
    Private latitudeField As String

    Private longitudeField As String

    Private postalCodeField As String

    Private stateField As String

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property AddressLine1() As String
        Get
            Return Me.addressLine1Field
        End Get
        Set
            Me.addressLine1Field = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property AddressLine2() As String
        Get
            Return Me.addressLine2Field
        End Get
        Set
            Me.addressLine2Field = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property City() As String
        Get
            Return Me.cityField
        End Get
        Set
            Me.cityField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property Country() As String
        Get
            Return Me.countryField
        End Get
        Set
            Me.countryField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property CurrencyIsoCode() As String
        Get
            Return Me.currencyIsoCodeField
        End Get
        Set
            Me.currencyIsoCodeField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property ExternalId() As String
        Get
            Return Me.externalIdField
        End Get
        Set
            Me.externalIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property GeoAccuracyCode() As String
        Get
            Return Me.geoAccuracyCodeField
        End Get
        Set
            Me.geoAccuracyCodeField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property GeoAccuracyNum() As String
        Get
            Return Me.geoAccuracyNumField
        End Get
        Set
            Me.geoAccuracyNumField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property Latitude() As String
        Get
            Return Me.latitudeField
        End Get
        Set
            Me.latitudeField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property Longitude() As String
        Get
            Return Me.longitudeField
        End Get
        Set
            Me.longitudeField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property PostalCode() As String
        Get
            Return Me.postalCodeField
        End Get
        Set
            Me.postalCodeField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property State() As String
        Get
            Return Me.stateField
        End Get
        Set
            Me.stateField = value
        End Set
    End Property
End Class
