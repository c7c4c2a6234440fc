' Defines three XML-serializable record classes, ContentVersion, StaticResource and
' OutgoingEmailRelation, plus an empty ContentBody, each deriving from sObject and bound to the
' urn:sobject.enterprise.soap.sforce.com namespace for XmlSerializer. Every public property is a
' plain get/set over one private field with no validation, so data enters only through
' XmlSerializer or by a caller assigning properties. Value-typed members are Nullable and paired
' with an XmlIgnore'd Specified Boolean, which XmlSerializer reads to decide whether to write the
' element and sets when it reads one. Reference-typed members carry IsNullable:=True, so Nothing
' is written as an xsi:nil element. No setter updates any other field, so related values such as
' an object and its Id stay independent.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml
Imports System.Xml.Serialization



'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class ContentVersion
       Inherits sObject

       ''' <summary>
       ''' Each private field backs exactly one public property below; a new instance holds Nothing
       ''' in every reference and Nullable field and False in every Specified flag, so nothing
       ''' value-typed is emitted until a caller opts in.
       ''' </summary>
       Private auditableEntitiesField As QueryResult
	
	Private checksumField As String
	
	Private contentBodyField As ContentBody
	
	Private contentBodyIdField As String
	
	Private contentDocumentField As ContentDocument
	
	Private contentDocumentIdField As String
	
	Private contentLocationField As String
	
	Private contentModifiedByField As User
	
	Private contentModifiedByIdField As String
	
	''' <summary>
	''' Nullable plus a separate Specified flag gives three states on the wire: element omitted
	''' (flag False), element present with xsi:nil (flag True, value Nothing), or element with a
	''' value (flag True, value set).
	''' </summary>
	Private contentModifiedDateField As System.Nullable(Of Date)
	
	''' <summary>
	''' Read by XmlSerializer through the ContentModifiedDateSpecified naming pattern; it is not
	''' derived from whether contentModifiedDateField has a value.
	''' </summary>
	Private contentModifiedDateFieldSpecified As Boolean
	
	Private contentSizeField As System.Nullable(Of Integer)
	
	Private contentSizeFieldSpecified As Boolean
	
	Private contentUrlField As String
	
	Private createdByField As User
	
	Private createdByIdField As String
	
	Private createdDateField As System.Nullable(Of Date)
	
	Private createdDateFieldSpecified As Boolean
	
	Private currencyIsoCodeField As String
	
	Private descriptionField As String
	
	Private externalDataSourceField As ExternalDataSource
	
	Private externalDataSourceIdField As String
	
	Private externalDocumentInfo1Field As String
	
	Private externalDocumentInfo2Field As String
	
	Private featuredContentBoostField As System.Nullable(Of Integer)
	
	Private featuredContentBoostFieldSpecified As Boolean
	
	Private featuredContentDateField As System.Nullable(Of Date)
	
	Private featuredContentDateFieldSpecified As Boolean
	
	Private fileExtensionField As String
	
	Private fileTypeField As String
	
	Private firstPublishLocationField As Name
	
	Private firstPublishLocationIdField As String
	
	Private historiesField As QueryResult
	
	Private isAssetEnabledField As System.Nullable(Of Boolean)
	
	Private isAssetEnabledFieldSpecified As Boolean
	
	Private isDeletedField As System.Nullable(Of Boolean)
	
	Private isDeletedFieldSpecified As Boolean
	
	Private isLatestField As System.Nullable(Of Boolean)
	
	Private isLatestFieldSpecified As Boolean
	
	Private isMajorVersionField As System.Nullable(Of Boolean)
	
	Private isMajorVersionFieldSpecified As Boolean
	
	Private lastModifiedByField As User
	
	Private lastModifiedByIdField As String
	
	Private lastModifiedDateField As System.Nullable(Of Date)
	
	Private lastModifiedDateFieldSpecified As Boolean
	
	Private negativeRatingCountField As System.Nullable(Of Integer)
	
	Private negativeRatingCountFieldSpecified As Boolean
	
	Private networkIdField As String
	
	Private originField As String
	
	Private ownerField As User
	
	Private ownerIdField As String
	
	Private pathOnClientField As String
	
	Private positiveRatingCountField As System.Nullable(Of Integer)
	
	Private positiveRatingCountFieldSpecified As Boolean
	
	Private publishStatusField As String
	
	Private ratingCountField As System.Nullable(Of Integer)
	
	Private ratingCountFieldSpecified As Boolean
	
	Private reasonForChangeField As String
	
	Private sharingOptionField As String
	
	Private sharingPrivacyField As String
	
	Private systemModstampField As System.Nullable(Of Date)
	
	Private systemModstampFieldSpecified As Boolean
	
	Private tagCsvField As String
	
	Private textPreviewField As String
	
	Private titleField As String
	
	''' <summary>
	''' Holds the raw file bytes; the property hands out and accepts this same array instance, so
	''' changing the array's contents changes this object's data.
	''' </summary>
	Private versionDataField() As Byte
	
	Private versionNumberField As String
	
	'''<remarks/>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property AuditableEntities() As QueryResult
		Get
			' Returns the stored QueryResult as-is; when the element was read with xsi:nil or was
			' absent, this is Nothing, so callers must check before reading records from it.
			Return Me.auditableEntitiesField
		End Get
		Set
			Me.auditableEntitiesField = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property Checksum() As String
		Get
			Return Me.checksumField
		End Get
		Set
			Me.checksumField = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property ContentBody() As ContentBody
		Get
			' ContentBody declares no members of its own, so anything deserialized into it comes
			' only from what sObject defines.
			Return Me.contentBodyField
		End Get
		Set
			Me.contentBodyField = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property ContentBodyId() As String
		Get
			Return Me.contentBodyIdField
		End Get
		Set
			Me.contentBodyIdField = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property ContentDocument() As ContentDocument
		Get
			Return Me.contentDocumentField
		End Get
		Set
			' Setting the related ContentDocument object does not fill in ContentDocumentId, and
			' the reverse holds too; a caller who needs both must assign both.
			Me.contentDocumentField = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property ContentDocumentId() As String
		Get
			Return Me.contentDocumentIdField
		End Get
		Set
			Me.contentDocumentIdField = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property ContentLocation() As String
		Get
			Return Me.contentLocationField
		End Get
		Set
			Me.contentLocationField = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property ContentModifiedBy() As User
		Get
			Return Me.contentModifiedByField
		End Get
		Set
			Me.contentModifiedByField = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property ContentModifiedById() As String
		Get
			Return Me.contentModifiedByIdField
		End Get
		Set
			Me.contentModifiedByIdField = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property ContentModifiedDate() As System.Nullable(Of Date)
		Get
			Return Me.contentModifiedDateField
		End Get
		Set
			' Assigning a value here leaves ContentModifiedDateSpecified unchanged; for example,
			' after setting a value on a fresh instance the flag is still False and XmlSerializer
			' writes no ContentModifiedDate element.
			Me.contentModifiedDateField = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlIgnoreAttribute()>  _
	Public Property ContentModifiedDateSpecified() As Boolean
		Get
			Return Me.contentModifiedDateFieldSpecified
		End Get
		Set
			' Set True to make XmlSerializer write the element; with the flag True and the date
			' Nothing, the IsNullable setting produces an element marked xsi:nil instead.
			Me.contentModifiedDateFieldSpecified = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property ContentSize() As System.Nullable(Of Integer)
		Get
			Return Me.contentSizeField
		End Get
		Set
			' Same pairing as the date fields: ContentSize = 42 with ContentSizeSpecified False
			' sends nothing, and only both together send 42.
			Me.contentSizeField = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlIgnoreAttribute()>  _
	Public Property ContentSizeSpecified() As Boolean
		Get
			Return Me.contentSizeFieldSpecified
		End Get
		Set
			' After deserialization this is True exactly when a ContentSize element appeared in
			' the XML, even if that element carried xsi:nil and ContentSize is Nothing.
			Me.contentSizeFieldSpecified = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property ContentUrl() As String
		Get
			Return Me.contentUrlField
		End Get
		Set
			Me.contentUrlField = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property CreatedBy() As User
		Get
			Return Me.createdByField
		End Get
		Set
			' The User object and CreatedById string are separate fields; assigning a User here
			' leaves CreatedById as it was, so the two can disagree.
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
			' Serialized with the default dateTime schema type, so both the date and time-of-day
			' parts are written, unlike FeaturedContentDate.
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
			' Defaults to False, so a CreatedDate read from one response and sent back is only
			' emitted again if this flag survived or is set anew.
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
	Public Property ExternalDataSource() As ExternalDataSource
		Get
			Return Me.externalDataSourceField
		End Get
		Set
			Me.externalDataSourceField = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property ExternalDataSourceId() As String
		Get
			Return Me.externalDataSourceIdField
		End Get
		Set
			Me.externalDataSourceIdField = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property ExternalDocumentInfo1() As String
		Get
			Return Me.externalDocumentInfo1Field
		End Get
		Set
			Me.externalDocumentInfo1Field = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property ExternalDocumentInfo2() As String
		Get
			Return Me.externalDocumentInfo2Field
		End Get
		Set
			Me.externalDocumentInfo2Field = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property FeaturedContentBoost() As System.Nullable(Of Integer)
		Get
			' The integer boost is kept as given; the code applies no range or sign check.
			Return Me.featuredContentBoostField
		End Get
		Set
			Me.featuredContentBoostField = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlIgnoreAttribute()>  _
	Public Property FeaturedContentBoostSpecified() As Boolean
		Get
			Return Me.featuredContentBoostFieldSpecified
		End Get
		Set
			Me.featuredContentBoostFieldSpecified = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
	Public Property FeaturedContentDate() As System.Nullable(Of Date)
		Get
			' DataType "date" makes XmlSerializer write only the calendar date, so any time-of-day
			' in the stored value is dropped on output and absent after a round trip.
			Return Me.featuredContentDateField
		End Get
		Set
			' Storing a value with a time component is allowed, but only the date part reaches the
			' XML.
			Me.featuredContentDateField = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlIgnoreAttribute()>  _
	Public Property FeaturedContentDateSpecified() As Boolean
		Get
			Return Me.featuredContentDateFieldSpecified
		End Get
		Set
			' Must be True for FeaturedContentDate to be written at all, regardless of its value.
			Me.featuredContentDateFieldSpecified = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property FileExtension() As String
		Get
			Return Me.fileExtensionField
		End Get
		Set
			Me.fileExtensionField = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property FileType() As String
		Get
			Return Me.fileTypeField
		End Get
		Set
			Me.fileTypeField = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property FirstPublishLocation() As Name
		Get
			' Typed as Name rather than User or String; the value is stored and returned without
			' conversion.
			Return Me.firstPublishLocationField
		End Get
		Set
			Me.firstPublishLocationField = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property FirstPublishLocationId() As String
		Get
			Return Me.firstPublishLocationIdField
		End Get
		Set
			Me.firstPublishLocationIdField = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property Histories() As QueryResult
		Get
			' Like AuditableEntities, this nested QueryResult is carried whole; the property
			' neither loads nor pages its records.
			Return Me.historiesField
		End Get
		Set
			Me.historiesField = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property IsAssetEnabled() As System.Nullable(Of Boolean)
		Get
			Return Me.isAssetEnabledField
		End Get
		Set
			' A Nullable(Of Boolean) here distinguishes False from unknown; Nothing with
			' IsAssetEnabledSpecified True is written as xsi:nil, not as false.
			Me.isAssetEnabledField = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlIgnoreAttribute()>  _
	Public Property IsAssetEnabledSpecified() As Boolean
		Get
			Return Me.isAssetEnabledFieldSpecified
		End Get
		Set
			Me.isAssetEnabledFieldSpecified = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property IsDeleted() As System.Nullable(Of Boolean)
		Get
			Return Me.isDeletedField
		End Get
		Set
			' Setting IsDeleted to True changes no other state in this object; it is just another
			' serialized value.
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
	Public Property IsLatest() As System.Nullable(Of Boolean)
		Get
			Return Me.isLatestField
		End Get
		Set
			' IsLatest is not computed from VersionNumber or any other field; it is whatever was
			' read or assigned.
			Me.isLatestField = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlIgnoreAttribute()>  _
	Public Property IsLatestSpecified() As Boolean
		Get
			Return Me.isLatestFieldSpecified
		End Get
		Set
			Me.isLatestFieldSpecified = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property IsMajorVersion() As System.Nullable(Of Boolean)
		Get
			Return Me.isMajorVersionField
		End Get
		Set
			' Holds only the flag value; no version numbering logic is tied to it in this class.
			Me.isMajorVersionField = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlIgnoreAttribute()>  _
	Public Property IsMajorVersionSpecified() As Boolean
		Get
			Return Me.isMajorVersionFieldSpecified
		End Get
		Set
			Me.isMajorVersionFieldSpecified = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property LastModifiedBy() As User
		Get
			Return Me.lastModifiedByField
		End Get
		Set
			' As with CreatedBy, LastModifiedBy and LastModifiedById are assigned independently.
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
			' Like the other dateTime members, nothing is written for this unless
			' LastModifiedDateSpecified is True.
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
	Public Property NegativeRatingCount() As System.Nullable(Of Integer)
		Get
			Return Me.negativeRatingCountField
		End Get
		Set
			' Stored independently of RatingCount and PositiveRatingCount; no sum or difference is
			' maintained.
			Me.negativeRatingCountField = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlIgnoreAttribute()>  _
	Public Property NegativeRatingCountSpecified() As Boolean
		Get
			Return Me.negativeRatingCountFieldSpecified
		End Get
		Set
			Me.negativeRatingCountFieldSpecified = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property NetworkId() As String
		Get
			Return Me.networkIdField
		End Get
		Set
			Me.networkIdField = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property Origin() As String
		Get
			Return Me.originField
		End Get
		Set
			Me.originField = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property Owner() As User
		Get
			Return Me.ownerField
		End Get
		Set
			' Owner and OwnerId are separate fields; replacing the User object leaves OwnerId
			' pointing at whatever it held before.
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
	Public Property PathOnClient() As String
		Get
			Return Me.pathOnClientField
		End Get
		Set
			' The path string is stored verbatim; no normalization or separator handling happens
			' here.
			Me.pathOnClientField = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property PositiveRatingCount() As System.Nullable(Of Integer)
		Get
			Return Me.positiveRatingCountField
		End Get
		Set
			' Each rating count has its own Specified flag, so sending one count does not send the
			' others.
			Me.positiveRatingCountField = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlIgnoreAttribute()>  _
	Public Property PositiveRatingCountSpecified() As Boolean
		Get
			Return Me.positiveRatingCountFieldSpecified
		End Get
		Set
			Me.positiveRatingCountFieldSpecified = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property PublishStatus() As String
		Get
			Return Me.publishStatusField
		End Get
		Set
			Me.publishStatusField = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property RatingCount() As System.Nullable(Of Integer)
		Get
			' Not derived from the positive and negative counts: with PositiveRatingCount 3 and
			' NegativeRatingCount 1, this stays Nothing unless set, rather than becoming 4.
			Return Me.ratingCountField
		End Get
		Set
			Me.ratingCountField = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlIgnoreAttribute()>  _
	Public Property RatingCountSpecified() As Boolean
		Get
			Return Me.ratingCountFieldSpecified
		End Get
		Set
			Me.ratingCountFieldSpecified = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property ReasonForChange() As String
		Get
			Return Me.reasonForChangeField
		End Get
		Set
			Me.reasonForChangeField = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property SharingOption() As String
		Get
			Return Me.sharingOptionField
		End Get
		Set
			Me.sharingOptionField = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property SharingPrivacy() As String
		Get
			Return Me.sharingPrivacyField
		End Get
		Set
			Me.sharingPrivacyField = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property SystemModstamp() As System.Nullable(Of Date)
		Get
			Return Me.systemModstampField
		End Get
		Set
			' Carried like any other dateTime; this class never stamps it when other fields
			' change.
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
	Public Property TagCsv() As String
		Get
			Return Me.tagCsvField
		End Get
		Set
			Me.tagCsvField = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property TextPreview() As String
		Get
			Return Me.textPreviewField
		End Get
		Set
			Me.textPreviewField = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property Title() As String
		Get
			Return Me.titleField
		End Get
		Set
			Me.titleField = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary", IsNullable:=true)>  _
	Public Property VersionData() As Byte()
		Get
			' DataType "base64Binary" makes XmlSerializer write the bytes as base64 text, four
			' characters per three bytes rounded up; a 10-byte array becomes 16 characters.
			Return Me.versionDataField
		End Get
		Set
			' The array is stored by reference, not copied; a caller that keeps and later edits
			' the array alters what will be serialized.
			Me.versionDataField = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property VersionNumber() As String
		Get
			Return Me.versionNumberField
		End Get
		Set
			Me.versionNumberField = value
		End Set
	End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class ContentBody
       Inherits sObject

   End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class StaticResource
       Inherits sObject

       ''' <summary>
       ''' Same handling as ContentVersion's byte data: one array instance, written as base64 text
       ''' on output.
       ''' </summary>
       Private bodyField() As Byte
	
	''' <summary>
	''' Not kept in step with bodyField's length; the two are set separately by the serializer or
	''' caller.
	''' </summary>
	Private bodyLengthField As System.Nullable(Of Integer)
	
	Private bodyLengthFieldSpecified As Boolean
	
	Private cacheControlField As String
	
	Private contentTypeField As String
	
	Private createdByField As User
	
	Private createdByIdField As String
	
	Private createdDateField As System.Nullable(Of Date)
	
	Private createdDateFieldSpecified As Boolean
	
	Private descriptionField As String
	
	Private lastModifiedByField As User
	
	Private lastModifiedByIdField As String
	
	Private lastModifiedDateField As System.Nullable(Of Date)
	
	Private lastModifiedDateFieldSpecified As Boolean
	
	Private nameField As String
	
	Private namespacePrefixField As String
	
	Private systemModstampField As System.Nullable(Of Date)
	
	Private systemModstampFieldSpecified As Boolean
	
	'''<remarks/>
	<System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary", IsNullable:=true)>  _
	Public Property Body() As Byte()
		Get
			' Returns the stored array itself; Nothing when the element was absent or xsi:nil.
			Return Me.bodyField
		End Get
		Set
			' Assigning a 10-byte array leaves BodyLength as it was, for example still Nothing
			' with BodyLengthSpecified False, so the length must be set separately if it is to be
			' sent.
			Me.bodyField = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property BodyLength() As System.Nullable(Of Integer)
		Get
			Return Me.bodyLengthField
		End Get
		Set
			' Holds the length exactly as given; the code does not check it against the actual
			' size of Body.
			Me.bodyLengthField = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlIgnoreAttribute()>  _
	Public Property BodyLengthSpecified() As Boolean
		Get
			Return Me.bodyLengthFieldSpecified
		End Get
		Set
			' Needed for BodyLength to be written; a value of 0 with this flag True is sent as 0,
			' while the flag False sends nothing.
			Me.bodyLengthFieldSpecified = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property CacheControl() As String
		Get
			Return Me.cacheControlField
		End Get
		Set
			' The cache-control text is stored verbatim with no check against a set of allowed
			' values.
			Me.cacheControlField = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property ContentType() As String
		Get
			Return Me.contentTypeField
		End Get
		Set
			' A plain string; nothing here ties it to the bytes in Body.
			Me.contentTypeField = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property CreatedBy() As User
		Get
			Return Me.createdByField
		End Get
		Set
			' As in ContentVersion, the User object and CreatedById are not linked.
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
			' Written only when CreatedDateSpecified is True; the flag here is this class's own
			' field, unrelated to ContentVersion's.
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
			' After reading XML, True only if a CreatedDate element appeared for this record.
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
	Public Property LastModifiedBy() As User
		Get
			Return Me.lastModifiedByField
		End Get
		Set
			' Assigning a User here leaves LastModifiedById unchanged.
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
			' Controls output of LastModifiedDate in the same way as the other Specified flags.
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
			' This Name property is a String, distinct from the Name type used by ContentVersion
			' and OutgoingEmailRelation.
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
			' Stored and returned without parsing or validation.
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
			' Stored as given; no code in this class updates it.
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
			' Last member of StaticResource, so its element, when written, follows the base-class
			' elements and all properties above in declaration order.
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
Public Class OutgoingEmailRelation
       Inherits sObject

       ''' <summary>
       ''' All six fields are reference types, so this class has no Specified flags and every unset
       ''' member is written as an xsi:nil element when serialized.
       ''' </summary>
       Private externalIdField As String
	
	Private outgoingEmailField As OutgoingEmail
	
	Private outgoingEmailIdField As String
	
	''' <summary>
	''' Typed as Name, paired with relationIdField and relationAddressField, all three set
	''' independently.
	''' </summary>
	Private relationField As Name
	
	Private relationAddressField As String
	
	Private relationIdField As String
	
	'''<remarks/>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property ExternalId() As String
		Get
			' Returned exactly as stored; the code imposes no uniqueness or format.
			Return Me.externalIdField
		End Get
		Set
			Me.externalIdField = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property OutgoingEmail() As OutgoingEmail
		Get
			Return Me.outgoingEmailField
		End Get
		Set
			' Assigning the OutgoingEmail object does not fill in OutgoingEmailId.
			Me.outgoingEmailField = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property OutgoingEmailId() As String
		Get
			Return Me.outgoingEmailIdField
		End Get
		Set
			' Kept separately from the OutgoingEmail object; the two may disagree if only one is
			' set.
			Me.outgoingEmailIdField = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property Relation() As Name
		Get
			Return Me.relationField
		End Get
		Set
			' Setting Relation updates neither RelationId nor RelationAddress.
			Me.relationField = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property RelationAddress() As String
		Get
			Return Me.relationAddressField
		End Get
		Set
			' The address text is stored verbatim; no parsing or format check is done here.
			Me.relationAddressField = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property RelationId() As String
		Get
			Return Me.relationIdField
		End Get
		Set
			' Last member of OutgoingEmailRelation; because XmlSerializer writes elements in
			' declaration order after base-class members, reordering these properties changes the
			' element order on the wire.
			Me.relationIdField = value
		End Set
	End Property
End Class
