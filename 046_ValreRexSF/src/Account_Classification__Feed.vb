''' <summary>
''' Models one feed item on an Account_Classification__c record for the
''' urn:sobject.enterprise.soap.sforce.com namespace, as getter and setter pairs over private fields
''' with no logic. XmlSerializer creates the object with the parameterless constructor, fills fields
''' through the setters when reading, and reads them back when writing. Child collections
''' (attachments, comments, likes, signals and tracked changes) are each held as a QueryResult. The
''' parent appears as an Account_Classification__c object plus a separately kept ParentId string.
''' Counts, dates and Boolean flags are Nullable and paired with XmlIgnore'd Specified flags that
''' decide whether each element is emitted.
''' </summary>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class Account_Classification__Feed
	Inherits sObject
	
	''' <summary>
	''' Runs only the sObject base constructor, so QueryResult references, strings and counts all
	''' start as Nothing and every Specified flag as False.
	''' </summary>
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' Body is kept exactly as given. Whether it holds markup is signalled only by IsRichText,
	''' which this class never compares against it.
	''' </summary>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property Body() As String
		Get
			Return Me.bodyField
		End Get
		Set
			Me.bodyField = value
		End Set
	End Property
	
	''' <summary>
	''' CommentCount is a stored number, not one derived from FeedComments, so the two can disagree
	''' once a caller edits either.
	''' </summary>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property CommentCount() As System.Nullable(Of Integer)
		Get
			Return Me.commentCountField
		End Get
		Set
			Me.commentCountField = value
		End Set
	End Property
	
	''' <summary>
	''' Must be True for CommentCount to be written, and XmlSerializer sets it True when it reads a
	''' CommentCount element. Example: CommentCount = 3 with this flag False sends no CommentCount
	''' element.
	''' </summary>
	<System.Xml.Serialization.XmlIgnoreAttribute()>  _
	Public Property CommentCountSpecified() As Boolean
		Get
			Return Me.commentCountFieldSpecified
		End Get
		Set
			Me.commentCountFieldSpecified = value
		End Set
	End Property
	
	''' <summary>
	''' Typed as Name; the CreatedById string below is stored separately and is not synchronised
	''' with it.
	''' </summary>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property CreatedBy() As Name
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
	
	''' <summary>
	''' Each QueryResult property is only a reference: no paging or loading happens here, and a
	''' Nothing value is written as xsi:nil.
	''' </summary>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property FeedAttachments() As QueryResult
		Get
			Return Me.feedAttachmentsField
		End Get
		Set
			Me.feedAttachmentsField = value
		End Set
	End Property
	
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property FeedComments() As QueryResult
		Get
			Return Me.feedCommentsField
		End Get
		Set
			Me.feedCommentsField = value
		End Set
	End Property
	
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property FeedLikes() As QueryResult
		Get
			Return Me.feedLikesField
		End Get
		Set
			Me.feedLikesField = value
		End Set
	End Property
	
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property FeedSignals() As QueryResult
		Get
			Return Me.feedSignalsField
		End Get
		Set
			Me.feedSignalsField = value
		End Set
	End Property
	
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property FeedTrackedChanges() As QueryResult
		Get
			Return Me.feedTrackedChangesField
		End Get
		Set
			Me.feedTrackedChangesField = value
		End Set
	End Property
	
	''' <summary>
	''' InsertedBy and CreatedBy are distinct fields, and nothing here copies one into the other.
	''' </summary>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property InsertedBy() As Name
		Get
			Return Me.insertedByField
		End Get
		Set
			Me.insertedByField = value
		End Set
	End Property
	
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property InsertedById() As String
		Get
			Return Me.insertedByIdField
		End Get
		Set
			Me.insertedByIdField = value
		End Set
	End Property
	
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
	
	''' <summary>
	''' Three states reach the XML. With the flag False the element is omitted; with the flag True
	''' and Nothing, xsi:nil is sent; with the flag True and a value, true or false is sent.
	''' </summary>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property IsRichText() As System.Nullable(Of Boolean)
		Get
			Return Me.isRichTextField
		End Get
		Set
			Me.isRichTextField = value
		End Set
	End Property
	
	<System.Xml.Serialization.XmlIgnoreAttribute()>  _
	Public Property IsRichTextSpecified() As Boolean
		Get
			Return Me.isRichTextFieldSpecified
		End Get
		Set
			Me.isRichTextFieldSpecified = value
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
	
	''' <summary>
	''' Like CommentCount, this is a stored figure and is not computed from FeedLikes.
	''' </summary>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property LikeCount() As System.Nullable(Of Integer)
		Get
			Return Me.likeCountField
		End Get
		Set
			Me.likeCountField = value
		End Set
	End Property
	
	<System.Xml.Serialization.XmlIgnoreAttribute()>  _
	Public Property LikeCountSpecified() As Boolean
		Get
			Return Me.likeCountFieldSpecified
		End Get
		Set
			Me.likeCountFieldSpecified = value
		End Set
	End Property
	
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property LinkUrl() As String
		Get
			Return Me.linkUrlField
		End Get
		Set
			Me.linkUrlField = value
		End Set
	End Property
	
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property NetworkScope() As String
		Get
			Return Me.networkScopeField
		End Get
		Set
			Me.networkScopeField = value
		End Set
	End Property
	
	''' <summary>
	''' The Parent object and the ParentId string are separate fields, so an outgoing message that
	''' needs both must have both assigned.
	''' </summary>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property Parent() As Account_Classification__c
		Get
			Return Me.parentField
		End Get
		Set
			Me.parentField = value
		End Set
	End Property
	
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property ParentId() As String
		Get
			Return Me.parentIdField
		End Get
		Set
			Me.parentIdField = value
		End Set
	End Property
	
	''' <summary>
	''' Only an Id is held for the related record; there is no object property to go with it.
	''' </summary>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property RelatedRecordId() As String
		Get
			Return Me.relatedRecordIdField
		End Get
		Set
			Me.relatedRecordIdField = value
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
	
	<System.Xml.Serialization.XmlIgnoreAttribute()>  _
	Public Property SystemModstampSpecified() As Boolean
		Get
			Return Me.systemModstampFieldSpecified
		End Get
		Set
			Me.systemModstampFieldSpecified = value
		End Set
	End Property
	
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property Title() As String
		Get
			Return Me.titleField
		End Get
		Set
			Me.titleField = value
		End Set
	End Property
	
	''' <summary>
	''' Type, Visibility and NetworkScope are plain strings, so any value, including an empty one,
	''' passes through unchanged.
	''' </summary>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property Type() As String
		Get
			Return Me.typeField
		End Get
		Set
			Me.typeField = value
		End Set
	End Property
	
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property Visibility() As String
		Get
			Return Me.visibilityField
		End Get
		Set
			Me.visibilityField = value
		End Set
	End Property
	
	Private bodyField As String
	
	''' <summary>
	''' Nullable(Of Integer) separates a missing count from zero: Nothing means no value was given,
	''' while 0 means a count of zero.
	''' </summary>
	Private commentCountField As System.Nullable(Of Integer)
	
	Private commentCountFieldSpecified As Boolean
	
	Private createdByField As Name
	
	Private createdByIdField As String
	
	Private createdDateField As System.Nullable(Of Date)
	
	Private createdDateFieldSpecified As Boolean
	
	''' <summary>
	''' QueryResult fields start as Nothing and stay so unless a setter or XmlSerializer assigns
	''' them.
	''' </summary>
	Private feedAttachmentsField As QueryResult
	
	Private feedCommentsField As QueryResult
	
	Private feedLikesField As QueryResult
	
	Private feedSignalsField As QueryResult
	
	Private feedTrackedChangesField As QueryResult
	
	Private insertedByField As Name
	
	Private insertedByIdField As String
	
	Private isDeletedField As System.Nullable(Of Boolean)
	
	Private isDeletedFieldSpecified As Boolean
	
	Private isRichTextField As System.Nullable(Of Boolean)
	
	Private isRichTextFieldSpecified As Boolean
	
	Private lastModifiedDateField As System.Nullable(Of Date)
	
	Private lastModifiedDateFieldSpecified As Boolean
	
	Private likeCountField As System.Nullable(Of Integer)
	
	''' <summary>
	''' Defaults to False, so LikeCount is omitted from the output of a new instance even after
	''' LikeCount is given a value.
	''' </summary>
	Private likeCountFieldSpecified As Boolean
	
	Private linkUrlField As String
	
	Private networkScopeField As String
	
	Private parentField As Account_Classification__c
	
	Private parentIdField As String
	
	Private relatedRecordIdField As String
	
	Private systemModstampField As System.Nullable(Of Date)
	
	Private systemModstampFieldSpecified As Boolean
	
	Private titleField As String
	
	Private typeField As String
	
	''' <summary>
	''' As with the other string fields, a Nothing here is serialized as xsi:nil because its
	''' property sets IsNullable.
	''' </summary>
	Private visibilityField As String
End Class
