' Represents one user record as a plain data object that the XmlSerializer writes to and reads
' from XML in the namespace declared on the class, on top of the sObject base type. Every public
' property is a bare accessor over one private field, so nothing is validated, derived or kept in
' step between members. Each Nullable value member has a Boolean companion named after it plus
' Specified. The serializer checks that companion to decide whether the element is written, and
' sets it when it reads one, so callers must assign both halves. String, object and QueryResult
' members lack such a flag, and when Nothing they are written as elements marked xsi:nil rather
' than left out.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' XmlType places the elements written for this type's properties in the declared namespace, so XML
''' whose elements use any other namespace does not bind to these members when read. Serializable
''' lets field-based runtime serializers work on the private fields below. DebuggerStepThrough makes
''' the debugger step over these accessors instead of into them. DesignerCategory("code") keeps the
''' designer from trying to open the class as a visual component.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com"),  _
 System.Serializable()>  _
Public Class User
    Inherits sObject
    
    ''' <summary>
    ''' Private backing storage. Each field is read and written only through the property of the
    ''' matching name, and nothing else in the class touches it, so a field holds exactly the last
    ''' value assigned or deserialized. No constructor is declared here, so strings and objects
    ''' start as Nothing, Nullable values start empty and every Boolean flag starts False.
    ''' </summary>
    Private aboutMeField As String
    
    ''' <summary>
    ''' Holds a nested QueryResult exactly as assigned or read. It has no Specified companion, so
    ''' leaving it as Nothing still produces an element, marked xsi:nil, whenever the object is
    ''' serialized.
    ''' </summary>
    Private acceptedEventRelationsField As QueryResult
    
    ''' <summary>
    ''' The Account object here and the AccountId string below are separate storage. Assigning one
    ''' never fills, clears or checks the other, so code that sets both must keep them consistent
    ''' itself.
    ''' </summary>
    Private accountField As Account
    
    ''' <summary>
    ''' Plain text identifier with no format or length check; any string, including an empty one, is
    ''' kept and written as given.
    ''' </summary>
    Private accountIdField As String
    
    Private accountTeamsField As QueryResult
    
    ''' <summary>
    ''' Value half of a pair with the Boolean field that follows. Keeping the value and the "was it
    ''' given" flag apart means a True or False stored here is not written out while the flag is
    ''' still False.
    ''' </summary>
    Private accountmanager__cField As System.Nullable(Of Boolean)
    
    ''' <summary>
    ''' Starts False, so a newly created User leaves Accountmanager__c out of serialized output
    ''' until a caller, or the deserializer on reading that element, sets the flag.
    ''' </summary>
    Private accountmanager__cFieldSpecified As Boolean
    
    ''' <summary>
    ''' Typed as address. VB names are case-insensitive, so the property exposing this field is also
    ''' spelled Address; the As clause resolves to the type and member access resolves to the
    ''' property.
    ''' </summary>
    Private addressField As address
    
    ''' <summary>
    ''' Backs the bracketed [Alias] property. Alias is a reserved word in VB, so the brackets are
    ''' needed for the declaration to compile, while the element name on the wire stays plain Alias.
    ''' </summary>
    Private aliasField As String
    
    Private attachedContentDocumentsField As QueryResult
    
    Private attachedContentNotesField As QueryResult
    
    ''' <summary>
    ''' Text members like this one are not trimmed, escaped or limited by the class; the
    ''' XmlSerializer escapes XML special characters itself when it writes the element.
    ''' </summary>
    Private badgeTextField As String
    
    Private badgesField As QueryResult
    
    Private bannerPhotoUrlField As String
    
    Private callCenterIdField As String
    
    Private cityField As String
    
    Private combinedAttachmentsField As QueryResult
    
    Private communityNicknameField As String
    
    Private companyNameField As String
    
    ''' <summary>
    ''' Nested Contact record, kept apart from contactIdField in the same way as the account pair
    ''' above.
    ''' </summary>
    Private contactField As Contact
    
    Private contactIdField As String
    
    Private contentDocumentLinksField As QueryResult
    
    Private contractsSignedField As QueryResult
    
    Private countryField As String
    
    ''' <summary>
    ''' Typed as User itself, so one User can hold further Users through CreatedBy, LastModifiedBy
    ''' and Manager. The serializer walks them recursively, and a graph that loops back, such as a
    ''' user set as their own Manager, makes serialization throw an InvalidOperationException
    ''' reporting a circular reference instead of recursing forever.
    ''' </summary>
    Private createdByField As User
    
    Private createdByIdField As String
    
    ''' <summary>
    ''' Dates are stored as Nullable(Of Date) and written in xs:dateTime text form. The Kind of the
    ''' stored Date decides the zone suffix: Utc gives a trailing Z, Local gives a numeric offset
    ''' and Unspecified gives none.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)
    
    ''' <summary>
    ''' Companion flag for createdDateField; as with every flag here it is a plain Boolean and is
    ''' never raised by assigning the date.
    ''' </summary>
    Private createdDateFieldSpecified As Boolean
    
    Private currencyIsoCodeField As String
    
    ''' <summary>
    ''' Field name starts with a lower-case d while the property is DB_Region__c. The element name
    ''' follows the property, not the field, so only the property name matters for the XML.
    ''' </summary>
    Private dB_Region__cField As String
    
    Private declinedEventRelationsField As QueryResult
    
    Private defaultCurrencyIsoCodeField As String
    
    Private defaultGroupNotificationFrequencyField As String
    
    ''' <summary>
    ''' Doubles are written in the invariant XML number format, so 2.5 goes out as 2.5 whatever the
    ''' current thread culture. Positive infinity, negative infinity and NaN are written as INF,
    ''' -INF and NaN.
    ''' </summary>
    Private defaultNearbyDistanceFilter__cField As System.Nullable(Of Double)
    
    ''' <summary>
    ''' Flag for the Double above; with it False the value is not written even when it holds a
    ''' number.
    ''' </summary>
    Private defaultNearbyDistanceFilter__cFieldSpecified As Boolean
    
    ''' <summary>
    ''' Stored as a Double, so a fractional value such as 2.5 is kept and written as 2.5; nothing in
    ''' the class rounds it to a whole number.
    ''' </summary>
    Private defaultQuantityNearbyAccounts__cField As System.Nullable(Of Double)
    
    Private defaultQuantityNearbyAccounts__cFieldSpecified As Boolean
    
    Private delegatedApproverIdField As String
    
    Private delegatedUsersField As QueryResult
    
    Private departmentField As String
    
    Private digestFrequencyField As String
    
    Private divisionField As String
    
    Private emailField As String
    
    Private emailEncodingKeyField As String
    
    Private emailMessageRelationsField As QueryResult
    
    ''' <summary>
    ''' First of three email preference pairs. Each value has its own flag, so any subset of the
    ''' three can be written; setting one flag says nothing about the others.
    ''' </summary>
    Private emailPreferencesAutoBccField As System.Nullable(Of Boolean)
    
    Private emailPreferencesAutoBccFieldSpecified As Boolean
    
    Private emailPreferencesAutoBccStayInTouchField As System.Nullable(Of Boolean)
    
    Private emailPreferencesAutoBccStayInTouchFieldSpecified As Boolean
    
    Private emailPreferencesStayInTouchReminderField As System.Nullable(Of Boolean)
    
    Private emailPreferencesStayInTouchReminderFieldSpecified As Boolean
    
    ''' <summary>
    ''' Held as text, so a value such as 007 keeps its leading zeros; nothing converts it to a
    ''' number.
    ''' </summary>
    Private employeeNumberField As String
    
    Private entityCreatorsField As QueryResult
    
    Private eventRelationsField As QueryResult
    
    Private extensionField As String
    
    Private externalDataUserAuthsField As QueryResult
    
    Private faxField As String
    
    Private federationIdentifierField As String
    
    Private feedSubscriptionsField As QueryResult
    
    Private feedSubscriptionsForEntityField As QueryResult
    
    Private feedsField As QueryResult
    
    ''' <summary>
    ''' Relationship member named as it stands; like every QueryResult member it is only a holder
    ''' for what was assigned or read.
    ''' </summary>
    Private finanzierungsplaene__rField As QueryResult
    
    Private firstNameField As String
    
    Private forecastEnabledField As System.Nullable(Of Boolean)
    
    Private forecastEnabledFieldSpecified As Boolean
    
    Private fullPhotoUrlField As String
    
    Private geocodeAccuracyField As String
    
    Private givenThanksField As QueryResult
    
    Private groupMembershipRequestsField As QueryResult
    
    Private groupMembershipsField As QueryResult
    
    Private installedMobileAppsField As QueryResult
    
    ''' <summary>
    ''' The value and its flag below together decide whether IsActive is written. With the flag
    ''' False, even an explicit False here is not sent.
    ''' </summary>
    Private isActiveField As System.Nullable(Of Boolean)
    
    Private isActiveFieldSpecified As Boolean
    
    Private isExtIndicatorVisibleField As System.Nullable(Of Boolean)
    
    Private isExtIndicatorVisibleFieldSpecified As Boolean
    
    Private isPortalEnabledField As System.Nullable(Of Boolean)
    
    Private isPortalEnabledFieldSpecified As Boolean
    
    Private isPrmSuperUserField As System.Nullable(Of Boolean)
    
    Private isPrmSuperUserFieldSpecified As Boolean
    
    Private isProfilePhotoActiveField As System.Nullable(Of Boolean)
    
    Private isProfilePhotoActiveFieldSpecified As Boolean
    
    Private languageLocaleKeyField As String
    
    ''' <summary>
    ''' Date with its own flag; holds whatever Kind the caller or the deserializer supplied, which
    ''' changes how the text is written.
    ''' </summary>
    Private lastLoginDateField As System.Nullable(Of Date)
    
    Private lastLoginDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Nested User for the last modifier; subject to the same circular-reference failure as
    ''' createdByField if the graph loops.
    ''' </summary>
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private lastNameField As String
    
    Private lastPasswordChangeDateField As System.Nullable(Of Date)
    
    Private lastPasswordChangeDateFieldSpecified As Boolean
    
    Private lastReferencedDateField As System.Nullable(Of Date)
    
    Private lastReferencedDateFieldSpecified As Boolean
    
    Private lastViewedDateField As System.Nullable(Of Date)
    
    Private lastViewedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Latitude and longitude are independent pairs. Nothing ties them together, so one can be
    ''' written without the other when only one flag is True.
    ''' </summary>
    Private latitudeField As System.Nullable(Of Double)
    
    Private latitudeFieldSpecified As Boolean
    
    Private leads__rField As QueryResult
    
    Private localeSidKeyField As String
    
    ''' <summary>
    ''' Second coordinate, with its own flag; the same invariant number format applies when it is
    ''' written.
    ''' </summary>
    Private longitudeField As System.Nullable(Of Double)
    
    Private longitudeFieldSpecified As Boolean
    
    Private managedUsersField As QueryResult
    
    ''' <summary>
    ''' Nested User for the manager. It is stored apart from managerIdField, and it is the member
    ''' most likely to form a loop when users point at each other.
    ''' </summary>
    Private managerField As User
    
    Private managerIdField As String
    
    Private mediumBannerPhotoUrlField As String
    
    Private mediumPhotoUrlField As String
    
    ''' <summary>
    ''' Relationship member named as it stands, held like the other QueryResult fields.
    ''' </summary>
    Private messeberichte__rField As QueryResult
    
    Private mobilePhoneField As String
    
    Private nameField As String
    
    Private networkMemberUsersField As QueryResult
    
    Private networkUserHistoryRecentToUserField As QueryResult
    
    Private offlinePdaTrialExpirationDateField As System.Nullable(Of Date)
    
    Private offlinePdaTrialExpirationDateFieldSpecified As Boolean
    
    Private offlineTrialExpirationDateField As System.Nullable(Of Date)
    
    Private offlineTrialExpirationDateFieldSpecified As Boolean
    
    Private opportunityTeamsField As QueryResult
    
    Private outOfOfficeMessageField As String
    
    Private outgoingEmailRelationsField As QueryResult
    
    Private outlook_User__cField As System.Nullable(Of Boolean)
    
    Private outlook_User__cFieldSpecified As Boolean
    
    Private ownedContentDocumentsField As QueryResult
    
    Private parentEntitiesField As QueryResult
    
    Private permissionSetAssignmentsField As QueryResult
    
    Private permissionSetLicenseAssignmentsField As QueryResult
    
    Private phoneField As String
    
    Private portalRoleField As String
    
    Private postalCodeField As String
    
    ''' <summary>
    ''' Nested Profile record, stored apart from profileIdField; neither is filled from the other.
    ''' </summary>
    Private profileField As Profile
    
    Private profileIdField As String
    
    Private questionSubscriptionsField As QueryResult
    
    Private receivesAdminInfoEmailsField As System.Nullable(Of Boolean)
    
    Private receivesAdminInfoEmailsFieldSpecified As Boolean
    
    Private receivesInfoEmailsField As System.Nullable(Of Boolean)
    
    Private receivesInfoEmailsFieldSpecified As Boolean
    
    ''' <summary>
    ''' Three similar relationship members follow. SalesRepManager__r and Sales_Rep_Manager__r
    ''' differ only by underscores, yet they are separate fields and separate elements, so data
    ''' placed in one is never visible through the other.
    ''' </summary>
    Private salesRepGroups__rField As QueryResult
    
    Private salesRepManager__rField As QueryResult
    
    Private sales_Rep_Manager__rField As QueryResult
    
    Private sales_manager_number__cField As String
    
    Private senderEmailField As String
    
    Private senderNameField As String
    
    Private sessionPermSetActivationsField As QueryResult
    
    Private sharesField As QueryResult
    
    Private signatureField As String
    
    Private smallBannerPhotoUrlField As String
    
    Private smallPhotoUrlField As String
    
    Private stateField As String
    
    Private stayInTouchNoteField As String
    
    Private stayInTouchSignatureField As String
    
    Private stayInTouchSubjectField As String
    
    Private streetField As String
    
    ''' <summary>
    ''' Date field with a flag, handled like the other timestamps in this class.
    ''' </summary>
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    Private templateVizArt__Template_Parts__rField As QueryResult
    
    Private timeZoneSidKeyField As String
    
    Private titleField As String
    
    Private tochterfirmen_Infos__rField As QueryResult
    
    Private undecidedEventRelationsField As QueryResult
    
    Private userAccountTeamsField As QueryResult
    
    Private userEntityAccessRightsField As QueryResult
    
    Private userFieldAccessRightsField As QueryResult
    
    ''' <summary>
    ''' First of the UserPermissions pairs. Each permission value is written only while its own flag
    ''' is True.
    ''' </summary>
    Private userPermissionsAvantgoUserField As System.Nullable(Of Boolean)
    
    Private userPermissionsAvantgoUserFieldSpecified As Boolean
    
    Private userPermissionsCallCenterAutoLoginField As System.Nullable(Of Boolean)
    
    Private userPermissionsCallCenterAutoLoginFieldSpecified As Boolean
    
    Private userPermissionsChatterAnswersUserField As System.Nullable(Of Boolean)
    
    Private userPermissionsChatterAnswersUserFieldSpecified As Boolean
    
    Private userPermissionsInteractionUserField As System.Nullable(Of Boolean)
    
    Private userPermissionsInteractionUserFieldSpecified As Boolean
    
    Private userPermissionsMarketingUserField As System.Nullable(Of Boolean)
    
    Private userPermissionsMarketingUserFieldSpecified As Boolean
    
    Private userPermissionsMobileUserField As System.Nullable(Of Boolean)
    
    Private userPermissionsMobileUserFieldSpecified As Boolean
    
    Private userPermissionsOfflineUserField As System.Nullable(Of Boolean)
    
    Private userPermissionsOfflineUserFieldSpecified As Boolean
    
    Private userPermissionsSFContentUserField As System.Nullable(Of Boolean)
    
    Private userPermissionsSFContentUserFieldSpecified As Boolean
    
    Private userPermissionsSupportUserField As System.Nullable(Of Boolean)
    
    Private userPermissionsSupportUserFieldSpecified As Boolean
    
    ''' <summary>
    ''' Note that userPreferencesField is a QueryResult, unlike the many userPreferences... Boolean
    ''' pairs after it. They share a name prefix but not a type, and they are serialized as
    ''' unrelated elements.
    ''' </summary>
    Private userPreferencesField As QueryResult
    
    ''' <summary>
    ''' Start of the Boolean preference pairs. Each is an independent value and flag, and the class
    ''' does not enforce any combination between them.
    ''' </summary>
    Private userPreferencesActivityRemindersPopupField As System.Nullable(Of Boolean)
    
    Private userPreferencesActivityRemindersPopupFieldSpecified As Boolean
    
    Private userPreferencesApexPagesDeveloperModeField As System.Nullable(Of Boolean)
    
    Private userPreferencesApexPagesDeveloperModeFieldSpecified As Boolean
    
    Private userPreferencesCacheDiagnosticsField As System.Nullable(Of Boolean)
    
    Private userPreferencesCacheDiagnosticsFieldSpecified As Boolean
    
    Private userPreferencesContentEmailAsAndWhenField As System.Nullable(Of Boolean)
    
    Private userPreferencesContentEmailAsAndWhenFieldSpecified As Boolean
    
    Private userPreferencesContentNoEmailField As System.Nullable(Of Boolean)
    
    Private userPreferencesContentNoEmailFieldSpecified As Boolean
    
    Private userPreferencesCreateLEXAppsWTShownField As System.Nullable(Of Boolean)
    
    Private userPreferencesCreateLEXAppsWTShownFieldSpecified As Boolean
    
    Private userPreferencesDisCommentAfterLikeEmailField As System.Nullable(Of Boolean)
    
    Private userPreferencesDisCommentAfterLikeEmailFieldSpecified As Boolean
    
    Private userPreferencesDisMentionsCommentEmailField As System.Nullable(Of Boolean)
    
    Private userPreferencesDisMentionsCommentEmailFieldSpecified As Boolean
    
    Private userPreferencesDisProfPostCommentEmailField As System.Nullable(Of Boolean)
    
    Private userPreferencesDisProfPostCommentEmailFieldSpecified As Boolean
    
    Private userPreferencesDisableAllFeedsEmailField As System.Nullable(Of Boolean)
    
    Private userPreferencesDisableAllFeedsEmailFieldSpecified As Boolean
    
    Private userPreferencesDisableBookmarkEmailField As System.Nullable(Of Boolean)
    
    Private userPreferencesDisableBookmarkEmailFieldSpecified As Boolean
    
    Private userPreferencesDisableChangeCommentEmailField As System.Nullable(Of Boolean)
    
    Private userPreferencesDisableChangeCommentEmailFieldSpecified As Boolean
    
    Private userPreferencesDisableEndorsementEmailField As System.Nullable(Of Boolean)
    
    Private userPreferencesDisableEndorsementEmailFieldSpecified As Boolean
    
    Private userPreferencesDisableFileShareNotificationsForApiField As System.Nullable(Of Boolean)
    
    Private userPreferencesDisableFileShareNotificationsForApiFieldSpecified As Boolean
    
    Private userPreferencesDisableFollowersEmailField As System.Nullable(Of Boolean)
    
    Private userPreferencesDisableFollowersEmailFieldSpecified As Boolean
    
    Private userPreferencesDisableLaterCommentEmailField As System.Nullable(Of Boolean)
    
    Private userPreferencesDisableLaterCommentEmailFieldSpecified As Boolean
    
    Private userPreferencesDisableLikeEmailField As System.Nullable(Of Boolean)
    
    Private userPreferencesDisableLikeEmailFieldSpecified As Boolean
    
    Private userPreferencesDisableMentionsPostEmailField As System.Nullable(Of Boolean)
    
    Private userPreferencesDisableMentionsPostEmailFieldSpecified As Boolean
    
    Private userPreferencesDisableMessageEmailField As System.Nullable(Of Boolean)
    
    Private userPreferencesDisableMessageEmailFieldSpecified As Boolean
    
    Private userPreferencesDisableProfilePostEmailField As System.Nullable(Of Boolean)
    
    Private userPreferencesDisableProfilePostEmailFieldSpecified As Boolean
    
    Private userPreferencesDisableSharePostEmailField As System.Nullable(Of Boolean)
    
    Private userPreferencesDisableSharePostEmailFieldSpecified As Boolean
    
    Private userPreferencesEnableAutoSubForFeedsField As System.Nullable(Of Boolean)
    
    Private userPreferencesEnableAutoSubForFeedsFieldSpecified As Boolean
    
    Private userPreferencesEventRemindersCheckboxDefaultField As System.Nullable(Of Boolean)
    
    Private userPreferencesEventRemindersCheckboxDefaultFieldSpecified As Boolean
    
    Private userPreferencesExcludeMailAppAttachmentsField As System.Nullable(Of Boolean)
    
    Private userPreferencesExcludeMailAppAttachmentsFieldSpecified As Boolean
    
    Private userPreferencesFavoritesShowTopFavoritesField As System.Nullable(Of Boolean)
    
    Private userPreferencesFavoritesShowTopFavoritesFieldSpecified As Boolean
    
    Private userPreferencesFavoritesWTShownField As System.Nullable(Of Boolean)
    
    Private userPreferencesFavoritesWTShownFieldSpecified As Boolean
    
    Private userPreferencesGlobalNavBarWTShownField As System.Nullable(Of Boolean)
    
    Private userPreferencesGlobalNavBarWTShownFieldSpecified As Boolean
    
    Private userPreferencesGlobalNavGridMenuWTShownField As System.Nullable(Of Boolean)
    
    Private userPreferencesGlobalNavGridMenuWTShownFieldSpecified As Boolean
    
    Private userPreferencesHasCelebrationBadgeField As System.Nullable(Of Boolean)
    
    Private userPreferencesHasCelebrationBadgeFieldSpecified As Boolean
    
    Private userPreferencesHideBiggerPhotoCalloutField As System.Nullable(Of Boolean)
    
    Private userPreferencesHideBiggerPhotoCalloutFieldSpecified As Boolean
    
    Private userPreferencesHideCSNDesktopTaskField As System.Nullable(Of Boolean)
    
    Private userPreferencesHideCSNDesktopTaskFieldSpecified As Boolean
    
    Private userPreferencesHideCSNGetChatterMobileTaskField As System.Nullable(Of Boolean)
    
    Private userPreferencesHideCSNGetChatterMobileTaskFieldSpecified As Boolean
    
    Private userPreferencesHideChatterOnboardingSplashField As System.Nullable(Of Boolean)
    
    Private userPreferencesHideChatterOnboardingSplashFieldSpecified As Boolean
    
    Private userPreferencesHideEndUserOnboardingAssistantModalField As System.Nullable(Of Boolean)
    
    Private userPreferencesHideEndUserOnboardingAssistantModalFieldSpecified As Boolean
    
    Private userPreferencesHideLightningMigrationModalField As System.Nullable(Of Boolean)
    
    Private userPreferencesHideLightningMigrationModalFieldSpecified As Boolean
    
    Private userPreferencesHideS1BrowserUIField As System.Nullable(Of Boolean)
    
    Private userPreferencesHideS1BrowserUIFieldSpecified As Boolean
    
    Private userPreferencesHideSecondChatterOnboardingSplashField As System.Nullable(Of Boolean)
    
    Private userPreferencesHideSecondChatterOnboardingSplashFieldSpecified As Boolean
    
    Private userPreferencesHideSfxWelcomeMatField As System.Nullable(Of Boolean)
    
    Private userPreferencesHideSfxWelcomeMatFieldSpecified As Boolean
    
    Private userPreferencesLightningExperiencePreferredField As System.Nullable(Of Boolean)
    
    Private userPreferencesLightningExperiencePreferredFieldSpecified As Boolean
    
    Private userPreferencesPathAssistantCollapsedField As System.Nullable(Of Boolean)
    
    Private userPreferencesPathAssistantCollapsedFieldSpecified As Boolean
    
    Private userPreferencesPreviewCustomThemeField As System.Nullable(Of Boolean)
    
    Private userPreferencesPreviewCustomThemeFieldSpecified As Boolean
    
    Private userPreferencesPreviewLightningField As System.Nullable(Of Boolean)
    
    Private userPreferencesPreviewLightningFieldSpecified As Boolean
    
    Private userPreferencesRecordHomeReservedWTShownField As System.Nullable(Of Boolean)
    
    Private userPreferencesRecordHomeReservedWTShownFieldSpecified As Boolean
    
    Private userPreferencesRecordHomeSectionCollapseWTShownField As System.Nullable(Of Boolean)
    
    Private userPreferencesRecordHomeSectionCollapseWTShownFieldSpecified As Boolean
    
    Private userPreferencesReminderSoundOffField As System.Nullable(Of Boolean)
    
    Private userPreferencesReminderSoundOffFieldSpecified As Boolean
    
    Private userPreferencesShowCityToExternalUsersField As System.Nullable(Of Boolean)
    
    Private userPreferencesShowCityToExternalUsersFieldSpecified As Boolean
    
    Private userPreferencesShowCityToGuestUsersField As System.Nullable(Of Boolean)
    
    Private userPreferencesShowCityToGuestUsersFieldSpecified As Boolean
    
    Private userPreferencesShowCountryToExternalUsersField As System.Nullable(Of Boolean)
    
    Private userPreferencesShowCountryToExternalUsersFieldSpecified As Boolean
    
    Private userPreferencesShowCountryToGuestUsersField As System.Nullable(Of Boolean)
    
    Private userPreferencesShowCountryToGuestUsersFieldSpecified As Boolean
    
    Private userPreferencesShowEmailToExternalUsersField As System.Nullable(Of Boolean)
    
    Private userPreferencesShowEmailToExternalUsersFieldSpecified As Boolean
    
    Private userPreferencesShowEmailToGuestUsersField As System.Nullable(Of Boolean)
    
    Private userPreferencesShowEmailToGuestUsersFieldSpecified As Boolean
    
    Private userPreferencesShowFaxToExternalUsersField As System.Nullable(Of Boolean)
    
    Private userPreferencesShowFaxToExternalUsersFieldSpecified As Boolean
    
    Private userPreferencesShowFaxToGuestUsersField As System.Nullable(Of Boolean)
    
    Private userPreferencesShowFaxToGuestUsersFieldSpecified As Boolean
    
    Private userPreferencesShowManagerToExternalUsersField As System.Nullable(Of Boolean)
    
    Private userPreferencesShowManagerToExternalUsersFieldSpecified As Boolean
    
    Private userPreferencesShowManagerToGuestUsersField As System.Nullable(Of Boolean)
    
    Private userPreferencesShowManagerToGuestUsersFieldSpecified As Boolean
    
    Private userPreferencesShowMobilePhoneToExternalUsersField As System.Nullable(Of Boolean)
    
    Private userPreferencesShowMobilePhoneToExternalUsersFieldSpecified As Boolean
    
    Private userPreferencesShowMobilePhoneToGuestUsersField As System.Nullable(Of Boolean)
    
    Private userPreferencesShowMobilePhoneToGuestUsersFieldSpecified As Boolean
    
    Private userPreferencesShowPostalCodeToExternalUsersField As System.Nullable(Of Boolean)
    
    Private userPreferencesShowPostalCodeToExternalUsersFieldSpecified As Boolean
    
    Private userPreferencesShowPostalCodeToGuestUsersField As System.Nullable(Of Boolean)
    
    Private userPreferencesShowPostalCodeToGuestUsersFieldSpecified As Boolean
    
    Private userPreferencesShowProfilePicToGuestUsersField As System.Nullable(Of Boolean)
    
    Private userPreferencesShowProfilePicToGuestUsersFieldSpecified As Boolean
    
    Private userPreferencesShowStateToExternalUsersField As System.Nullable(Of Boolean)
    
    Private userPreferencesShowStateToExternalUsersFieldSpecified As Boolean
    
    Private userPreferencesShowStateToGuestUsersField As System.Nullable(Of Boolean)
    
    Private userPreferencesShowStateToGuestUsersFieldSpecified As Boolean
    
    Private userPreferencesShowStreetAddressToExternalUsersField As System.Nullable(Of Boolean)
    
    Private userPreferencesShowStreetAddressToExternalUsersFieldSpecified As Boolean
    
    Private userPreferencesShowStreetAddressToGuestUsersField As System.Nullable(Of Boolean)
    
    Private userPreferencesShowStreetAddressToGuestUsersFieldSpecified As Boolean
    
    Private userPreferencesShowTitleToExternalUsersField As System.Nullable(Of Boolean)
    
    Private userPreferencesShowTitleToExternalUsersFieldSpecified As Boolean
    
    Private userPreferencesShowTitleToGuestUsersField As System.Nullable(Of Boolean)
    
    Private userPreferencesShowTitleToGuestUsersFieldSpecified As Boolean
    
    Private userPreferencesShowWorkPhoneToExternalUsersField As System.Nullable(Of Boolean)
    
    Private userPreferencesShowWorkPhoneToExternalUsersFieldSpecified As Boolean
    
    Private userPreferencesShowWorkPhoneToGuestUsersField As System.Nullable(Of Boolean)
    
    Private userPreferencesShowWorkPhoneToGuestUsersFieldSpecified As Boolean
    
    Private userPreferencesSortFeedByCommentField As System.Nullable(Of Boolean)
    
    Private userPreferencesSortFeedByCommentFieldSpecified As Boolean
    
    Private userPreferencesSuppressEventSFXRemindersField As System.Nullable(Of Boolean)
    
    Private userPreferencesSuppressEventSFXRemindersFieldSpecified As Boolean
    
    Private userPreferencesSuppressTaskSFXRemindersField As System.Nullable(Of Boolean)
    
    Private userPreferencesSuppressTaskSFXRemindersFieldSpecified As Boolean
    
    Private userPreferencesTaskRemindersCheckboxDefaultField As System.Nullable(Of Boolean)
    
    Private userPreferencesTaskRemindersCheckboxDefaultFieldSpecified As Boolean
    
    ''' <summary>
    ''' Nested UserRole record, stored apart from userRoleIdField.
    ''' </summary>
    Private userRoleField As UserRole
    
    Private userRoleIdField As String
    
    Private userSitesField As QueryResult
    
    Private userTeamsField As QueryResult
    
    Private userTypeField As String
    
    ''' <summary>
    ''' usernameField and username__cField are two unrelated strings; assigning Username leaves
    ''' Username__c untouched and the reverse.
    ''' </summary>
    Private usernameField As String
    
    Private username__cField As String
    
    Private verm_genswerte__rField As QueryResult
    
    Private vertriebspartner__rField As QueryResult
    
    ''' <summary>
    ''' Backs a property whose name starts with a lower-case c. The element name matches that
    ''' property name exactly, including the case of that first letter.
    ''' </summary>
    Private companynumber__cField As String
    
    Private dealer_agents__rField As QueryResult
    
    ''' <summary>
    ''' Date field whose property is marked with DataType date, so on the wire only the calendar day
    ''' is kept, unlike the other dates here.
    ''' </summary>
    Private inaktiv_gesetzt_am__cField As System.Nullable(Of Date)
    
    Private inaktiv_gesetzt_am__cFieldSpecified As Boolean
    
    Private installed_products__rField As QueryResult
    
    ''' <summary>
    ''' Nullable Boolean with a flag, handled like the other Boolean pairs.
    ''' </summary>
    Private skip_trigger__cField As System.Nullable(Of Boolean)
    
    Private skip_trigger__cFieldSpecified As Boolean
    
    ''' <summary>
    ''' Plain text, no format applied.
    ''' </summary>
    Private type_offline_version__cField As String
    
    ''' <summary>
    ''' Last relationship member, named as it stands, held like the other QueryResult fields.
    ''' </summary>
    Private zust_ndige_RVM__rField As QueryResult
    
    ''' <summary>
    ''' The element name comes from the property name, AboutMe, because no ElementName is given, so
    ''' renaming the property renames the element on the wire. IsNullable:=true means a Nothing
    ''' value goes out as an AboutMe element carrying xsi:nil="true" rather than being dropped.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AboutMe() As String
        Get
            ' Returns what was last assigned or read. Reading an empty AboutMe element yields an
            ' empty string, while an absent or nil element leaves Nothing, so the two cases can be
            ' told apart.
            Return Me.aboutMeField
        End Get
        Set
            Me.aboutMeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Nested query result with no Specified flag, so it is written on every serialization, as nil
    ''' while Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AcceptedEventRelations() As QueryResult
        Get
            Return Me.acceptedEventRelationsField
        End Get
        Set
            Me.acceptedEventRelationsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Within this class the name Account means the type in the As clause and this property in
    ''' expressions. The property carries a whole nested record, serialized with that record's own
    ''' members inside an Account element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Account() As Account
        Get
            Return Me.accountField
        End Get
        Set
            Me.accountField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Independent of the Account property. Setting AccountId does not load or clear Account, and a
    ''' record read from XML may fill either, both or neither.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AccountId() As String
        Get
            Return Me.accountIdField
        End Get
        Set
            Me.accountIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Stored and returned as is; the class never creates a QueryResult on its own, so this stays
    ''' Nothing unless assigned or read.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AccountTeams() As QueryResult
        Get
            Return Me.accountTeamsField
        End Get
        Set
            Me.accountTeamsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Value half of a pair. For example, Accountmanager__c = True with Accountmanager__cSpecified
    ''' left False writes no element at all; setting the flag True as well writes Accountmanager__c
    ''' with the text true.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Accountmanager__c() As System.Nullable(Of Boolean)
        Get
            Return Me.accountmanager__cField
        End Get
        Set
            ' The setter does not raise the Specified flag. Any code path that assigns here must
            ' also set Accountmanager__cSpecified, or the value is left out of the XML without any
            ' error.
            Me.accountmanager__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlIgnore keeps the flag itself out of the XML. The serializer still links it to
    ''' Accountmanager__c by name, the value property's name plus Specified, so renaming one half
    ''' without the other breaks the link silently.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Accountmanager__cSpecified() As Boolean
        Get
            ' After reading XML this is True when an Accountmanager__c element was present and
            ' False when it was missing, which is how absence is told apart from an explicit
            ' False.
            Return Me.accountmanager__cFieldSpecified
        End Get
        Set
            Me.accountmanager__cFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Nested compound value typed address; its inner members are written inside an Address
    ''' element. There is no flag for it, so Nothing produces a nil Address element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Address() As address
        Get
            Return Me.addressField
        End Get
        Set
            Me.addressField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The brackets only escape the reserved word. Reflection and the serializer see the name
    ''' Alias, so that is the element name.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [Alias]() As String
        Get
            Return Me.aliasField
        End Get
        Set
            Me.aliasField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Assigned and returned as is; no paging or loading happens here.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AttachedContentDocuments() As QueryResult
        Get
            Return Me.attachedContentDocumentsField
        End Get
        Set
            Me.attachedContentDocumentsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AttachedContentNotes() As QueryResult
        Get
            Return Me.attachedContentNotesField
        End Get
        Set
            Me.attachedContentNotesField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property BadgeText() As String
        Get
            Return Me.badgeTextField
        End Get
        Set
            Me.badgeTextField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Badges() As QueryResult
        Get
            Return Me.badgesField
        End Get
        Set
            Me.badgesField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Stored as text; nothing checks that it is a well-formed URL.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property BannerPhotoUrl() As String
        Get
            Return Me.bannerPhotoUrlField
        End Get
        Set
            Me.bannerPhotoUrlField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CallCenterId() As String
        Get
            Return Me.callCenterIdField
        End Get
        Set
            Me.callCenterIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' City is independent of the Address property. The class never copies between the flat address
    ''' strings and the compound address value, so they can disagree.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property City() As String
        Get
            Return Me.cityField
        End Get
        Set
            Me.cityField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CombinedAttachments() As QueryResult
        Get
            Return Me.combinedAttachmentsField
        End Get
        Set
            Me.combinedAttachmentsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' No uniqueness or format checks; duplicates across User objects are not detected here.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CommunityNickname() As String
        Get
            Return Me.communityNicknameField
        End Get
        Set
            Me.communityNicknameField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CompanyName() As String
        Get
            Return Me.companyNameField
        End Get
        Set
            Me.companyNameField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Type and property share the name Contact; this stores the nested record and is kept apart
    ''' from ContactId.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Contact() As Contact
        Get
            Return Me.contactField
        End Get
        Set
            Me.contactField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ContactId() As String
        Get
            ' Returns the id string only; it is not derived from Contact even when Contact is set.
            Return Me.contactIdField
        End Get
        Set
            Me.contactIdField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ContentDocumentLinks() As QueryResult
        Get
            Return Me.contentDocumentLinksField
        End Get
        Set
            Me.contentDocumentLinksField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ContractsSigned() As QueryResult
        Get
            Return Me.contractsSignedField
        End Get
        Set
            Me.contractsSignedField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Country() As String
        Get
            Return Me.countryField
        End Get
        Set
            Me.countryField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Nested User. If a User instance is assigned to its own CreatedBy, or a chain leads back to
    ''' it, serializing it throws instead of producing XML.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedBy() As User
        Get
            Return Me.createdByField
        End Get
        Set
            ' Stores a reference to the same User object, not a copy, because User is a class;
            ' later changes to that object show up when this one is serialized.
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
    ''' Written as xs:dateTime only when CreatedDateSpecified is True. A value with Kind Utc is
    ''' written with a trailing Z, one with Kind Unspecified with no zone at all.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set
            ' Assigning a date here does not set CreatedDateSpecified; without that flag the date
            ' is stored but never serialized.
            Me.createdDateField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Flag for CreatedDate. With it True and CreatedDate left Nothing, the element is written as
    ''' nil because of IsNullable on the value property.
    ''' </summary>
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
    ''' The element name is exactly DB_Region__c, taken from this property rather than from the
    ''' differently cased field.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DB_Region__c() As String
        Get
            Return Me.dB_Region__cField
        End Get
        Set
            Me.dB_Region__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DeclinedEventRelations() As QueryResult
        Get
            Return Me.declinedEventRelationsField
        End Get
        Set
            Me.declinedEventRelationsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DefaultCurrencyIsoCode() As String
        Get
            Return Me.defaultCurrencyIsoCodeField
        End Get
        Set
            Me.defaultCurrencyIsoCodeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DefaultGroupNotificationFrequency() As String
        Get
            Return Me.defaultGroupNotificationFrequencyField
        End Get
        Set
            Me.defaultGroupNotificationFrequencyField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Double value with a flag. For example, assigning 12.75 and setting
    ''' DefaultNearbyDistanceFilter__cSpecified to True writes 12.75; leaving the flag False writes
    ''' nothing, even though the getter returns 12.75.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DefaultNearbyDistanceFilter__c() As System.Nullable(Of Double)
        Get
            Return Me.defaultNearbyDistanceFilter__cField
        End Get
        Set
            Me.defaultNearbyDistanceFilter__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The serializer pairs this flag with DefaultNearbyDistanceFilter__c through the shared name.
    ''' It is raised when that element is read.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property DefaultNearbyDistanceFilter__cSpecified() As Boolean
        Get
            Return Me.defaultNearbyDistanceFilter__cFieldSpecified
        End Get
        Set
            Me.defaultNearbyDistanceFilter__cFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Stored as Double. An assigned value of 3 is written as 3 and a value of 2.5 as 2.5; there is
    ''' no integer conversion.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DefaultQuantityNearbyAccounts__c() As System.Nullable(Of Double)
        Get
            Return Me.defaultQuantityNearbyAccounts__cField
        End Get
        Set
            Me.defaultQuantityNearbyAccounts__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Flag for DefaultQuantityNearbyAccounts__c, separate from the distance filter's flag just
    ''' above.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property DefaultQuantityNearbyAccounts__cSpecified() As Boolean
        Get
            Return Me.defaultQuantityNearbyAccounts__cFieldSpecified
        End Get
        Set
            Me.defaultQuantityNearbyAccounts__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DelegatedApproverId() As String
        Get
            Return Me.delegatedApproverIdField
        End Get
        Set
            Me.delegatedApproverIdField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DelegatedUsers() As QueryResult
        Get
            Return Me.delegatedUsersField
        End Get
        Set
            Me.delegatedUsersField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Department() As String
        Get
            Return Me.departmentField
        End Get
        Set
            Me.departmentField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DigestFrequency() As String
        Get
            Return Me.digestFrequencyField
        End Get
        Set
            Me.digestFrequencyField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Division() As String
        Get
            Return Me.divisionField
        End Get
        Set
            Me.divisionField = value
        End Set
    End Property
    
    ''' <summary>
    ''' No address format check is made; any string, including an empty one, is stored and written.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Email() As String
        Get
            Return Me.emailField
        End Get
        Set
            Me.emailField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property EmailEncodingKey() As String
        Get
            Return Me.emailEncodingKeyField
        End Get
        Set
            Me.emailEncodingKeyField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property EmailMessageRelations() As QueryResult
        Get
            Return Me.emailMessageRelationsField
        End Get
        Set
            Me.emailMessageRelationsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' For example, EmailPreferencesAutoBcc = False with EmailPreferencesAutoBccSpecified = True
    ''' writes the element with false, while the same value with the flag False writes nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property EmailPreferencesAutoBcc() As System.Nullable(Of Boolean)
        Get
            Return Me.emailPreferencesAutoBccField
        End Get
        Set
            Me.emailPreferencesAutoBccField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Companion flag for EmailPreferencesAutoBcc; it does not affect the StayInTouch pairs below.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property EmailPreferencesAutoBccSpecified() As Boolean
        Get
            Return Me.emailPreferencesAutoBccFieldSpecified
        End Get
        Set
            Me.emailPreferencesAutoBccFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Separate value from EmailPreferencesAutoBcc despite the shared prefix; each is written only
    ''' under its own flag.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property EmailPreferencesAutoBccStayInTouch() As System.Nullable(Of Boolean)
        Get
            Return Me.emailPreferencesAutoBccStayInTouchField
        End Get
        Set
            Me.emailPreferencesAutoBccStayInTouchField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property EmailPreferencesAutoBccStayInTouchSpecified() As Boolean
        Get
            Return Me.emailPreferencesAutoBccStayInTouchFieldSpecified
        End Get
        Set
            Me.emailPreferencesAutoBccStayInTouchFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Another independent Boolean pair; nothing in the class relates it to the StayInTouch text
    ''' members further down.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property EmailPreferencesStayInTouchReminder() As System.Nullable(Of Boolean)
        Get
            Return Me.emailPreferencesStayInTouchReminderField
        End Get
        Set
            Me.emailPreferencesStayInTouchReminderField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property EmailPreferencesStayInTouchReminderSpecified() As Boolean
        Get
            Return Me.emailPreferencesStayInTouchReminderFieldSpecified
        End Get
        Set
            Me.emailPreferencesStayInTouchReminderFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property EmployeeNumber() As String
        Get
            Return Me.employeeNumberField
        End Get
        Set
            Me.employeeNumberField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property EntityCreators() As QueryResult
        Get
            Return Me.entityCreatorsField
        End Get
        Set
            Me.entityCreatorsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property EventRelations() As QueryResult
        Get
            Return Me.eventRelationsField
        End Get
        Set
            Me.eventRelationsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Extension() As String
        Get
            Return Me.extensionField
        End Get
        Set
            Me.extensionField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ExternalDataUserAuths() As QueryResult
        Get
            Return Me.externalDataUserAuthsField
        End Get
        Set
            Me.externalDataUserAuthsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Fax() As String
        Get
            Return Me.faxField
        End Get
        Set
            Me.faxField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FederationIdentifier() As String
        Get
            Return Me.federationIdentifierField
        End Get
        Set
            Me.federationIdentifierField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FeedSubscriptions() As QueryResult
        Get
            Return Me.feedSubscriptionsField
        End Get
        Set
            Me.feedSubscriptionsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FeedSubscriptionsForEntity() As QueryResult
        Get
            Return Me.feedSubscriptionsForEntityField
        End Get
        Set
            Me.feedSubscriptionsForEntityField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Feeds() As QueryResult
        Get
            Return Me.feedsField
        End Get
        Set
            Me.feedsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Relationship member named as it stands; serialized as an element of the same name when
    ''' present or nil.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Finanzierungsplaene__r() As QueryResult
        Get
            Return Me.finanzierungsplaene__rField
        End Get
        Set
            Me.finanzierungsplaene__rField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FirstName() As String
        Get
            Return Me.firstNameField
        End Get
        Set
            Me.firstNameField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Value half of the forecast pair; written only while ForecastEnabledSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ForecastEnabled() As System.Nullable(Of Boolean)
        Get
            Return Me.forecastEnabledField
        End Get
        Set
            Me.forecastEnabledField = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlIgnore hides this flag from the XML, and it has no meaning on its own outside the pair.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ForecastEnabledSpecified() As Boolean
        Get
            Return Me.forecastEnabledFieldSpecified
        End Get
        Set
            Me.forecastEnabledFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FullPhotoUrl() As String
        Get
            Return Me.fullPhotoUrlField
        End Get
        Set
            Me.fullPhotoUrlField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Text only. The class does not relate it to Latitude or Longitude or check it against a list
    ''' of allowed values.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property GeocodeAccuracy() As String
        Get
            Return Me.geocodeAccuracyField
        End Get
        Set
            Me.geocodeAccuracyField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property GivenThanks() As QueryResult
        Get
            Return Me.givenThanksField
        End Get
        Set
            Me.givenThanksField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property GroupMembershipRequests() As QueryResult
        Get
            Return Me.groupMembershipRequestsField
        End Get
        Set
            Me.groupMembershipRequestsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property GroupMemberships() As QueryResult
        Get
            Return Me.groupMembershipsField
        End Get
        Set
            Me.groupMembershipsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property InstalledMobileApps() As QueryResult
        Get
            Return Me.installedMobileAppsField
        End Get
        Set
            Me.installedMobileAppsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' For example, IsActive = False with IsActiveSpecified left False sends no IsActive element,
    ''' so the False is never seen by whatever reads the XML; both assignments are needed.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsActive() As System.Nullable(Of Boolean)
        Get
            Return Me.isActiveField
        End Get
        Set
            Me.isActiveField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Set by the deserializer when an IsActive element is read, so on a record read back from XML
    ''' this flag says whether IsActive was included.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsActiveSpecified() As Boolean
        Get
            Return Me.isActiveFieldSpecified
        End Get
        Set
            Me.isActiveFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsExtIndicatorVisible() As System.Nullable(Of Boolean)
        Get
            Return Me.isExtIndicatorVisibleField
        End Get
        Set
            Me.isExtIndicatorVisibleField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsExtIndicatorVisibleSpecified() As Boolean
        Get
            Return Me.isExtIndicatorVisibleFieldSpecified
        End Get
        Set
            Me.isExtIndicatorVisibleFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Same pattern as IsActive: value and flag must both be set for the element to be written.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsPortalEnabled() As System.Nullable(Of Boolean)
        Get
            Return Me.isPortalEnabledField
        End Get
        Set
            Me.isPortalEnabledField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsPortalEnabledSpecified() As Boolean
        Get
            Return Me.isPortalEnabledFieldSpecified
        End Get
        Set
            Me.isPortalEnabledFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsPrmSuperUser() As System.Nullable(Of Boolean)
        Get
            Return Me.isPrmSuperUserField
        End Get
        Set
            Me.isPrmSuperUserField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsPrmSuperUserSpecified() As Boolean
        Get
            Return Me.isPrmSuperUserFieldSpecified
        End Get
        Set
            Me.isPrmSuperUserFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsProfilePhotoActive() As System.Nullable(Of Boolean)
        Get
            Return Me.isProfilePhotoActiveField
        End Get
        Set
            Me.isProfilePhotoActiveField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsProfilePhotoActiveSpecified() As Boolean
        Get
            Return Me.isProfilePhotoActiveFieldSpecified
        End Get
        Set
            Me.isProfilePhotoActiveFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LanguageLocaleKey() As String
        Get
            Return Me.languageLocaleKeyField
        End Get
        Set
            Me.languageLocaleKeyField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Date pair. When both halves are read from XML, the Kind of the resulting Date follows the
    ''' zone text in the element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastLoginDate() As System.Nullable(Of Date)
        Get
            Return Me.lastLoginDateField
        End Get
        Set
            Me.lastLoginDateField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Flag for LastLoginDate; False also on any User that was built in code and never had the flag
    ''' set.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastLoginDateSpecified() As Boolean
        Get
            Return Me.lastLoginDateFieldSpecified
        End Get
        Set
            Me.lastLoginDateFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Nested User for the last modifier; stored by reference and walked recursively on
    ''' serialization.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedBy() As User
        Get
            Return Me.lastModifiedByField
        End Get
        Set
            Me.lastModifiedByField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Plain id string independent of LastModifiedBy; neither is derived from the other.
    ''' </summary>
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
    Public Property LastName() As String
        Get
            Return Me.lastNameField
        End Get
        Set
            Me.lastNameField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Date pair handled like the other timestamps; its flag is needed for it to be written.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastPasswordChangeDate() As System.Nullable(Of Date)
        Get
            Return Me.lastPasswordChangeDateField
        End Get
        Set
            Me.lastPasswordChangeDateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastPasswordChangeDateSpecified() As Boolean
        Get
            Return Me.lastPasswordChangeDateFieldSpecified
        End Get
        Set
            Me.lastPasswordChangeDateFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastReferencedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastReferencedDateField
        End Get
        Set
            Me.lastReferencedDateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastReferencedDateSpecified() As Boolean
        Get
            Return Me.lastReferencedDateFieldSpecified
        End Get
        Set
            Me.lastReferencedDateFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastViewedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastViewedDateField
        End Get
        Set
            Me.lastViewedDateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastViewedDateSpecified() As Boolean
        Get
            Return Me.lastViewedDateFieldSpecified
        End Get
        Set
            Me.lastViewedDateFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' For example, Latitude = 48.5 with LatitudeSpecified = True writes 48.5; LongitudeSpecified
    ''' stays as it was, so the longitude may be omitted in the same output.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Latitude() As System.Nullable(Of Double)
        Get
            Return Me.latitudeField
        End Get
        Set
            Me.latitudeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Flag for Latitude only; the Longitude flag is a different member.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LatitudeSpecified() As Boolean
        Get
            Return Me.latitudeFieldSpecified
        End Get
        Set
            Me.latitudeFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Leads__r() As QueryResult
        Get
            Return Me.leads__rField
        End Get
        Set
            Me.leads__rField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LocaleSidKey() As String
        Get
            Return Me.localeSidKeyField
        End Get
        Set
            Me.localeSidKeyField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Second coordinate; stored and written independently of Latitude, using the same invariant
    ''' number text.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Longitude() As System.Nullable(Of Double)
        Get
            Return Me.longitudeField
        End Get
        Set
            Me.longitudeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Flag for Longitude; without it a stored longitude is kept in memory but not sent.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LongitudeSpecified() As Boolean
        Get
            Return Me.longitudeFieldSpecified
        End Get
        Set
            Me.longitudeFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ManagedUsers() As QueryResult
        Get
            Return Me.managedUsersField
        End Get
        Set
            Me.managedUsersField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Nested User for the manager. Mutual references, such as two users set as each other's
    ''' Manager, make serialization throw a circular-reference error.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Manager() As User
        Get
            Return Me.managerField
        End Get
        Set
            Me.managerField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Id string kept apart from Manager; setting one leaves the other unchanged.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ManagerId() As String
        Get
            Return Me.managerIdField
        End Get
        Set
            Me.managerIdField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MediumBannerPhotoUrl() As String
        Get
            Return Me.mediumBannerPhotoUrlField
        End Get
        Set
            Me.mediumBannerPhotoUrlField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MediumPhotoUrl() As String
        Get
            Return Me.mediumPhotoUrlField
        End Get
        Set
            Me.mediumPhotoUrlField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Messeberichte__r() As QueryResult
        Get
            Return Me.messeberichte__rField
        End Get
        Set
            Me.messeberichte__rField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MobilePhone() As String
        Get
            Return Me.mobilePhoneField
        End Get
        Set
            Me.mobilePhoneField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Name is its own stored value; nothing combines FirstName and LastName into it or splits it
    ''' back.
    ''' </summary>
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
    Public Property NetworkMemberUsers() As QueryResult
        Get
            Return Me.networkMemberUsersField
        End Get
        Set
            Me.networkMemberUsersField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NetworkUserHistoryRecentToUser() As QueryResult
        Get
            Return Me.networkUserHistoryRecentToUserField
        End Get
        Set
            Me.networkUserHistoryRecentToUserField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Date pair like the others; without its flag the date is not written.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OfflinePdaTrialExpirationDate() As System.Nullable(Of Date)
        Get
            Return Me.offlinePdaTrialExpirationDateField
        End Get
        Set
            Me.offlinePdaTrialExpirationDateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property OfflinePdaTrialExpirationDateSpecified() As Boolean
        Get
            Return Me.offlinePdaTrialExpirationDateFieldSpecified
        End Get
        Set
            Me.offlinePdaTrialExpirationDateFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OfflineTrialExpirationDate() As System.Nullable(Of Date)
        Get
            Return Me.offlineTrialExpirationDateField
        End Get
        Set
            Me.offlineTrialExpirationDateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property OfflineTrialExpirationDateSpecified() As Boolean
        Get
            Return Me.offlineTrialExpirationDateFieldSpecified
        End Get
        Set
            Me.offlineTrialExpirationDateFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OpportunityTeams() As QueryResult
        Get
            Return Me.opportunityTeamsField
        End Get
        Set
            Me.opportunityTeamsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OutOfOfficeMessage() As String
        Get
            Return Me.outOfOfficeMessageField
        End Get
        Set
            Me.outOfOfficeMessageField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OutgoingEmailRelations() As QueryResult
        Get
            Return Me.outgoingEmailRelationsField
        End Get
        Set
            Me.outgoingEmailRelationsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Custom Boolean value; the property name keeps the upper-case O, which is also the element
    ''' name.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Outlook_User__c() As System.Nullable(Of Boolean)
        Get
            Return Me.outlook_User__cField
        End Get
        Set
            Me.outlook_User__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Flag for Outlook_User__c, found by the serializer through the name Outlook_User__cSpecified.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Outlook_User__cSpecified() As Boolean
        Get
            Return Me.outlook_User__cFieldSpecified
        End Get
        Set
            Me.outlook_User__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OwnedContentDocuments() As QueryResult
        Get
            Return Me.ownedContentDocumentsField
        End Get
        Set
            Me.ownedContentDocumentsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ParentEntities() As QueryResult
        Get
            Return Me.parentEntitiesField
        End Get
        Set
            Me.parentEntitiesField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PermissionSetAssignments() As QueryResult
        Get
            Return Me.permissionSetAssignmentsField
        End Get
        Set
            Me.permissionSetAssignmentsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PermissionSetLicenseAssignments() As QueryResult
        Get
            Return Me.permissionSetLicenseAssignmentsField
        End Get
        Set
            Me.permissionSetLicenseAssignmentsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Phone() As String
        Get
            Return Me.phoneField
        End Get
        Set
            Me.phoneField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PortalRole() As String
        Get
            Return Me.portalRoleField
        End Get
        Set
            Me.portalRoleField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PostalCode() As String
        Get
            Return Me.postalCodeField
        End Get
        Set
            Me.postalCodeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Type and property share the name Profile; this holds the nested record while ProfileId is
    ''' stored separately.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Profile() As Profile
        Get
            Return Me.profileField
        End Get
        Set
            Me.profileField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Independent id string; not kept in sync with Profile.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ProfileId() As String
        Get
            Return Me.profileIdField
        End Get
        Set
            Me.profileIdField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property QuestionSubscriptions() As QueryResult
        Get
            Return Me.questionSubscriptionsField
        End Get
        Set
            Me.questionSubscriptionsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Boolean pair, written only with its flag; unrelated to ReceivesInfoEmails below.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ReceivesAdminInfoEmails() As System.Nullable(Of Boolean)
        Get
            Return Me.receivesAdminInfoEmailsField
        End Get
        Set
            Me.receivesAdminInfoEmailsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ReceivesAdminInfoEmailsSpecified() As Boolean
        Get
            Return Me.receivesAdminInfoEmailsFieldSpecified
        End Get
        Set
            Me.receivesAdminInfoEmailsFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Separate pair from ReceivesAdminInfoEmails, so the two can be sent with different values or
    ''' one without the other.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ReceivesInfoEmails() As System.Nullable(Of Boolean)
        Get
            Return Me.receivesInfoEmailsField
        End Get
        Set
            Me.receivesInfoEmailsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ReceivesInfoEmailsSpecified() As Boolean
        Get
            Return Me.receivesInfoEmailsFieldSpecified
        End Get
        Set
            Me.receivesInfoEmailsFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Relationship member named as it stands; the class does not fill it.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SalesRepGroups__r() As QueryResult
        Get
            Return Me.salesRepGroups__rField
        End Get
        Set
            Me.salesRepGroups__rField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Distinct from Sales_Rep_Manager__r below even though the names differ only by underscores;
    ''' each maps to its own element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SalesRepManager__r() As QueryResult
        Get
            Return Me.salesRepManager__rField
        End Get
        Set
            Me.salesRepManager__rField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Separate storage from SalesRepManager__r; reading one element fills only its matching
    ''' property.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Sales_Rep_Manager__r() As QueryResult
        Get
            Return Me.sales_Rep_Manager__rField
        End Get
        Set
            Me.sales_Rep_Manager__rField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Held as text, so a value like 0042 keeps its leading zeros; nothing parses it as a number.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Sales_manager_number__c() As String
        Get
            Return Me.sales_manager_number__cField
        End Get
        Set
            Me.sales_manager_number__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SenderEmail() As String
        Get
            Return Me.senderEmailField
        End Get
        Set
            Me.senderEmailField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SenderName() As String
        Get
            Return Me.senderNameField
        End Get
        Set
            Me.senderNameField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SessionPermSetActivations() As QueryResult
        Get
            Return Me.sessionPermSetActivationsField
        End Get
        Set
            Me.sessionPermSetActivationsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Shares() As QueryResult
        Get
            Return Me.sharesField
        End Get
        Set
            Me.sharesField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Multi-line text is stored as given; line breaks are kept in the element text when written.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Signature() As String
        Get
            Return Me.signatureField
        End Get
        Set
            Me.signatureField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SmallBannerPhotoUrl() As String
        Get
            Return Me.smallBannerPhotoUrlField
        End Get
        Set
            Me.smallBannerPhotoUrlField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SmallPhotoUrl() As String
        Get
            Return Me.smallPhotoUrlField
        End Get
        Set
            Me.smallPhotoUrlField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Flat text value, independent of the compound Address property.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property State() As String
        Get
            Return Me.stateField
        End Get
        Set
            Me.stateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property StayInTouchNote() As String
        Get
            Return Me.stayInTouchNoteField
        End Get
        Set
            Me.stayInTouchNoteField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property StayInTouchSignature() As String
        Get
            Return Me.stayInTouchSignatureField
        End Get
        Set
            Me.stayInTouchSignatureField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property StayInTouchSubject() As String
        Get
            Return Me.stayInTouchSubjectField
        End Get
        Set
            Me.stayInTouchSubjectField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Street() As String
        Get
            Return Me.streetField
        End Get
        Set
            Me.streetField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Date pair; its flag decides whether it is written, like the other timestamps.
    ''' </summary>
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
    ''' Flag for SystemModstamp, raised when that element is read.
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
    ''' Name contains a double underscore in the middle; the element name is this property name
    ''' exactly.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TemplateVizArt__Template_Parts__r() As QueryResult
        Get
            Return Me.templateVizArt__Template_Parts__rField
        End Get
        Set
            Me.templateVizArt__Template_Parts__rField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TimeZoneSidKey() As String
        Get
            Return Me.timeZoneSidKeyField
        End Get
        Set
            Me.timeZoneSidKeyField = value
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
    ''' Relationship member named as it stands, stored and returned without change.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Tochterfirmen_Infos__r() As QueryResult
        Get
            Return Me.tochterfirmen_Infos__rField
        End Get
        Set
            Me.tochterfirmen_Infos__rField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UndecidedEventRelations() As QueryResult
        Get
            Return Me.undecidedEventRelationsField
        End Get
        Set
            Me.undecidedEventRelationsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserAccountTeams() As QueryResult
        Get
            Return Me.userAccountTeamsField
        End Get
        Set
            Me.userAccountTeamsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserEntityAccessRights() As QueryResult
        Get
            Return Me.userEntityAccessRightsField
        End Get
        Set
            Me.userEntityAccessRightsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserFieldAccessRights() As QueryResult
        Get
            Return Me.userFieldAccessRightsField
        End Get
        Set
            Me.userFieldAccessRightsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' First UserPermissions value. For example, True with its flag False sends nothing, while its
    ''' flag True sends true.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPermissionsAvantgoUser() As System.Nullable(Of Boolean)
        Get
            Return Me.userPermissionsAvantgoUserField
        End Get
        Set
            Me.userPermissionsAvantgoUserField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Flag for UserPermissionsAvantgoUser only; each permission has its own.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPermissionsAvantgoUserSpecified() As Boolean
        Get
            Return Me.userPermissionsAvantgoUserFieldSpecified
        End Get
        Set
            Me.userPermissionsAvantgoUserFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Independent permission pair; the class does not check any combination with the others.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPermissionsCallCenterAutoLogin() As System.Nullable(Of Boolean)
        Get
            Return Me.userPermissionsCallCenterAutoLoginField
        End Get
        Set
            Me.userPermissionsCallCenterAutoLoginField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPermissionsCallCenterAutoLoginSpecified() As Boolean
        Get
            Return Me.userPermissionsCallCenterAutoLoginFieldSpecified
        End Get
        Set
            Me.userPermissionsCallCenterAutoLoginFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPermissionsChatterAnswersUser() As System.Nullable(Of Boolean)
        Get
            Return Me.userPermissionsChatterAnswersUserField
        End Get
        Set
            Me.userPermissionsChatterAnswersUserField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPermissionsChatterAnswersUserSpecified() As Boolean
        Get
            Return Me.userPermissionsChatterAnswersUserFieldSpecified
        End Get
        Set
            Me.userPermissionsChatterAnswersUserFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPermissionsInteractionUser() As System.Nullable(Of Boolean)
        Get
            Return Me.userPermissionsInteractionUserField
        End Get
        Set
            Me.userPermissionsInteractionUserField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPermissionsInteractionUserSpecified() As Boolean
        Get
            Return Me.userPermissionsInteractionUserFieldSpecified
        End Get
        Set
            Me.userPermissionsInteractionUserFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Independent permission pair; written only while its own flag is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPermissionsMarketingUser() As System.Nullable(Of Boolean)
        Get
            Return Me.userPermissionsMarketingUserField
        End Get
        Set
            Me.userPermissionsMarketingUserField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPermissionsMarketingUserSpecified() As Boolean
        Get
            Return Me.userPermissionsMarketingUserFieldSpecified
        End Get
        Set
            Me.userPermissionsMarketingUserFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Independent permission pair like the ones above.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPermissionsMobileUser() As System.Nullable(Of Boolean)
        Get
            Return Me.userPermissionsMobileUserField
        End Get
        Set
            Me.userPermissionsMobileUserField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPermissionsMobileUserSpecified() As Boolean
        Get
            Return Me.userPermissionsMobileUserFieldSpecified
        End Get
        Set
            Me.userPermissionsMobileUserFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPermissionsOfflineUser() As System.Nullable(Of Boolean)
        Get
            Return Me.userPermissionsOfflineUserField
        End Get
        Set
            Me.userPermissionsOfflineUserField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPermissionsOfflineUserSpecified() As Boolean
        Get
            Return Me.userPermissionsOfflineUserFieldSpecified
        End Get
        Set
            Me.userPermissionsOfflineUserFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPermissionsSFContentUser() As System.Nullable(Of Boolean)
        Get
            Return Me.userPermissionsSFContentUserField
        End Get
        Set
            Me.userPermissionsSFContentUserField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPermissionsSFContentUserSpecified() As Boolean
        Get
            Return Me.userPermissionsSFContentUserFieldSpecified
        End Get
        Set
            Me.userPermissionsSFContentUserFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Last permission pair, handled like the rest.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPermissionsSupportUser() As System.Nullable(Of Boolean)
        Get
            Return Me.userPermissionsSupportUserField
        End Get
        Set
            Me.userPermissionsSupportUserField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPermissionsSupportUserSpecified() As Boolean
        Get
            Return Me.userPermissionsSupportUserFieldSpecified
        End Get
        Set
            Me.userPermissionsSupportUserFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' A QueryResult, unlike the Boolean UserPreferences... members that follow; it serializes as a
    ''' nested element and has no flag.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferences() As QueryResult
        Get
            Return Me.userPreferencesField
        End Get
        Set
            Me.userPreferencesField = value
        End Set
    End Property
    
    ''' <summary>
    ''' First of the Boolean preference pairs. Each is sent only when its own Specified flag is
    ''' True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferencesActivityRemindersPopup() As System.Nullable(Of Boolean)
        Get
            Return Me.userPreferencesActivityRemindersPopupField
        End Get
        Set
            Me.userPreferencesActivityRemindersPopupField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Flag for UserPreferencesActivityRemindersPopup; not shared with any other preference.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPreferencesActivityRemindersPopupSpecified() As Boolean
        Get
            Return Me.userPreferencesActivityRemindersPopupFieldSpecified
        End Get
        Set
            Me.userPreferencesActivityRemindersPopupFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferencesApexPagesDeveloperMode() As System.Nullable(Of Boolean)
        Get
            Return Me.userPreferencesApexPagesDeveloperModeField
        End Get
        Set
            Me.userPreferencesApexPagesDeveloperModeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPreferencesApexPagesDeveloperModeSpecified() As Boolean
        Get
            Return Me.userPreferencesApexPagesDeveloperModeFieldSpecified
        End Get
        Set
            Me.userPreferencesApexPagesDeveloperModeFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferencesCacheDiagnostics() As System.Nullable(Of Boolean)
        Get
            Return Me.userPreferencesCacheDiagnosticsField
        End Get
        Set
            Me.userPreferencesCacheDiagnosticsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPreferencesCacheDiagnosticsSpecified() As Boolean
        Get
            Return Me.userPreferencesCacheDiagnosticsFieldSpecified
        End Get
        Set
            Me.userPreferencesCacheDiagnosticsFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Independent of UserPreferencesContentNoEmail below; the class allows both to be True at
    ''' once.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferencesContentEmailAsAndWhen() As System.Nullable(Of Boolean)
        Get
            Return Me.userPreferencesContentEmailAsAndWhenField
        End Get
        Set
            Me.userPreferencesContentEmailAsAndWhenField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPreferencesContentEmailAsAndWhenSpecified() As Boolean
        Get
            Return Me.userPreferencesContentEmailAsAndWhenFieldSpecified
        End Get
        Set
            Me.userPreferencesContentEmailAsAndWhenFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Separate pair from UserPreferencesContentEmailAsAndWhen; nothing here makes them exclusive.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferencesContentNoEmail() As System.Nullable(Of Boolean)
        Get
            Return Me.userPreferencesContentNoEmailField
        End Get
        Set
            Me.userPreferencesContentNoEmailField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPreferencesContentNoEmailSpecified() As Boolean
        Get
            Return Me.userPreferencesContentNoEmailFieldSpecified
        End Get
        Set
            Me.userPreferencesContentNoEmailFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferencesCreateLEXAppsWTShown() As System.Nullable(Of Boolean)
        Get
            Return Me.userPreferencesCreateLEXAppsWTShownField
        End Get
        Set
            Me.userPreferencesCreateLEXAppsWTShownField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPreferencesCreateLEXAppsWTShownSpecified() As Boolean
        Get
            Return Me.userPreferencesCreateLEXAppsWTShownFieldSpecified
        End Get
        Set
            Me.userPreferencesCreateLEXAppsWTShownFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferencesDisCommentAfterLikeEmail() As System.Nullable(Of Boolean)
        Get
            Return Me.userPreferencesDisCommentAfterLikeEmailField
        End Get
        Set
            Me.userPreferencesDisCommentAfterLikeEmailField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPreferencesDisCommentAfterLikeEmailSpecified() As Boolean
        Get
            Return Me.userPreferencesDisCommentAfterLikeEmailFieldSpecified
        End Get
        Set
            Me.userPreferencesDisCommentAfterLikeEmailFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferencesDisMentionsCommentEmail() As System.Nullable(Of Boolean)
        Get
            Return Me.userPreferencesDisMentionsCommentEmailField
        End Get
        Set
            Me.userPreferencesDisMentionsCommentEmailField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPreferencesDisMentionsCommentEmailSpecified() As Boolean
        Get
            Return Me.userPreferencesDisMentionsCommentEmailFieldSpecified
        End Get
        Set
            Me.userPreferencesDisMentionsCommentEmailFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferencesDisProfPostCommentEmail() As System.Nullable(Of Boolean)
        Get
            Return Me.userPreferencesDisProfPostCommentEmailField
        End Get
        Set
            Me.userPreferencesDisProfPostCommentEmailField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPreferencesDisProfPostCommentEmailSpecified() As Boolean
        Get
            Return Me.userPreferencesDisProfPostCommentEmailFieldSpecified
        End Get
        Set
            Me.userPreferencesDisProfPostCommentEmailFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Stored independently; setting it does not change any of the other Disable... preference
    ''' values in this class.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferencesDisableAllFeedsEmail() As System.Nullable(Of Boolean)
        Get
            Return Me.userPreferencesDisableAllFeedsEmailField
        End Get
        Set
            Me.userPreferencesDisableAllFeedsEmailField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPreferencesDisableAllFeedsEmailSpecified() As Boolean
        Get
            Return Me.userPreferencesDisableAllFeedsEmailFieldSpecified
        End Get
        Set
            Me.userPreferencesDisableAllFeedsEmailFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferencesDisableBookmarkEmail() As System.Nullable(Of Boolean)
        Get
            Return Me.userPreferencesDisableBookmarkEmailField
        End Get
        Set
            Me.userPreferencesDisableBookmarkEmailField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPreferencesDisableBookmarkEmailSpecified() As Boolean
        Get
            Return Me.userPreferencesDisableBookmarkEmailFieldSpecified
        End Get
        Set
            Me.userPreferencesDisableBookmarkEmailFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferencesDisableChangeCommentEmail() As System.Nullable(Of Boolean)
        Get
            Return Me.userPreferencesDisableChangeCommentEmailField
        End Get
        Set
            Me.userPreferencesDisableChangeCommentEmailField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPreferencesDisableChangeCommentEmailSpecified() As Boolean
        Get
            Return Me.userPreferencesDisableChangeCommentEmailFieldSpecified
        End Get
        Set
            Me.userPreferencesDisableChangeCommentEmailFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferencesDisableEndorsementEmail() As System.Nullable(Of Boolean)
        Get
            Return Me.userPreferencesDisableEndorsementEmailField
        End Get
        Set
            Me.userPreferencesDisableEndorsementEmailField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPreferencesDisableEndorsementEmailSpecified() As Boolean
        Get
            Return Me.userPreferencesDisableEndorsementEmailFieldSpecified
        End Get
        Set
            Me.userPreferencesDisableEndorsementEmailFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Longest-named preference pair; its flag name must match it exactly with Specified appended,
    ''' or the serializer ignores the link.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferencesDisableFileShareNotificationsForApi() As System.Nullable(Of Boolean)
        Get
            Return Me.userPreferencesDisableFileShareNotificationsForApiField
        End Get
        Set
            Me.userPreferencesDisableFileShareNotificationsForApiField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPreferencesDisableFileShareNotificationsForApiSpecified() As Boolean
        Get
            Return Me.userPreferencesDisableFileShareNotificationsForApiFieldSpecified
        End Get
        Set
            Me.userPreferencesDisableFileShareNotificationsForApiFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferencesDisableFollowersEmail() As System.Nullable(Of Boolean)
        Get
            Return Me.userPreferencesDisableFollowersEmailField
        End Get
        Set
            Me.userPreferencesDisableFollowersEmailField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPreferencesDisableFollowersEmailSpecified() As Boolean
        Get
            Return Me.userPreferencesDisableFollowersEmailFieldSpecified
        End Get
        Set
            Me.userPreferencesDisableFollowersEmailFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferencesDisableLaterCommentEmail() As System.Nullable(Of Boolean)
        Get
            Return Me.userPreferencesDisableLaterCommentEmailField
        End Get
        Set
            Me.userPreferencesDisableLaterCommentEmailField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPreferencesDisableLaterCommentEmailSpecified() As Boolean
        Get
            Return Me.userPreferencesDisableLaterCommentEmailFieldSpecified
        End Get
        Set
            Me.userPreferencesDisableLaterCommentEmailFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferencesDisableLikeEmail() As System.Nullable(Of Boolean)
        Get
            Return Me.userPreferencesDisableLikeEmailField
        End Get
        Set
            Me.userPreferencesDisableLikeEmailField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPreferencesDisableLikeEmailSpecified() As Boolean
        Get
            Return Me.userPreferencesDisableLikeEmailFieldSpecified
        End Get
        Set
            Me.userPreferencesDisableLikeEmailFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferencesDisableMentionsPostEmail() As System.Nullable(Of Boolean)
        Get
            Return Me.userPreferencesDisableMentionsPostEmailField
        End Get
        Set
            Me.userPreferencesDisableMentionsPostEmailField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPreferencesDisableMentionsPostEmailSpecified() As Boolean
        Get
            Return Me.userPreferencesDisableMentionsPostEmailFieldSpecified
        End Get
        Set
            Me.userPreferencesDisableMentionsPostEmailFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferencesDisableMessageEmail() As System.Nullable(Of Boolean)
        Get
            Return Me.userPreferencesDisableMessageEmailField
        End Get
        Set
            Me.userPreferencesDisableMessageEmailField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPreferencesDisableMessageEmailSpecified() As Boolean
        Get
            Return Me.userPreferencesDisableMessageEmailFieldSpecified
        End Get
        Set
            Me.userPreferencesDisableMessageEmailFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferencesDisableProfilePostEmail() As System.Nullable(Of Boolean)
        Get
            Return Me.userPreferencesDisableProfilePostEmailField
        End Get
        Set
            Me.userPreferencesDisableProfilePostEmailField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPreferencesDisableProfilePostEmailSpecified() As Boolean
        Get
            Return Me.userPreferencesDisableProfilePostEmailFieldSpecified
        End Get
        Set
            Me.userPreferencesDisableProfilePostEmailFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferencesDisableSharePostEmail() As System.Nullable(Of Boolean)
        Get
            Return Me.userPreferencesDisableSharePostEmailField
        End Get
        Set
            Me.userPreferencesDisableSharePostEmailField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPreferencesDisableSharePostEmailSpecified() As Boolean
        Get
            Return Me.userPreferencesDisableSharePostEmailFieldSpecified
        End Get
        Set
            Me.userPreferencesDisableSharePostEmailFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Independent Boolean pair, handled like the other preferences.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferencesEnableAutoSubForFeeds() As System.Nullable(Of Boolean)
        Get
            Return Me.userPreferencesEnableAutoSubForFeedsField
        End Get
        Set
            Me.userPreferencesEnableAutoSubForFeedsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPreferencesEnableAutoSubForFeedsSpecified() As Boolean
        Get
            Return Me.userPreferencesEnableAutoSubForFeedsFieldSpecified
        End Get
        Set
            Me.userPreferencesEnableAutoSubForFeedsFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferencesEventRemindersCheckboxDefault() As System.Nullable(Of Boolean)
        Get
            Return Me.userPreferencesEventRemindersCheckboxDefaultField
        End Get
        Set
            Me.userPreferencesEventRemindersCheckboxDefaultField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPreferencesEventRemindersCheckboxDefaultSpecified() As Boolean
        Get
            Return Me.userPreferencesEventRemindersCheckboxDefaultFieldSpecified
        End Get
        Set
            Me.userPreferencesEventRemindersCheckboxDefaultFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferencesExcludeMailAppAttachments() As System.Nullable(Of Boolean)
        Get
            Return Me.userPreferencesExcludeMailAppAttachmentsField
        End Get
        Set
            Me.userPreferencesExcludeMailAppAttachmentsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPreferencesExcludeMailAppAttachmentsSpecified() As Boolean
        Get
            Return Me.userPreferencesExcludeMailAppAttachmentsFieldSpecified
        End Get
        Set
            Me.userPreferencesExcludeMailAppAttachmentsFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferencesFavoritesShowTopFavorites() As System.Nullable(Of Boolean)
        Get
            Return Me.userPreferencesFavoritesShowTopFavoritesField
        End Get
        Set
            Me.userPreferencesFavoritesShowTopFavoritesField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPreferencesFavoritesShowTopFavoritesSpecified() As Boolean
        Get
            Return Me.userPreferencesFavoritesShowTopFavoritesFieldSpecified
        End Get
        Set
            Me.userPreferencesFavoritesShowTopFavoritesFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferencesFavoritesWTShown() As System.Nullable(Of Boolean)
        Get
            Return Me.userPreferencesFavoritesWTShownField
        End Get
        Set
            Me.userPreferencesFavoritesWTShownField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPreferencesFavoritesWTShownSpecified() As Boolean
        Get
            Return Me.userPreferencesFavoritesWTShownFieldSpecified
        End Get
        Set
            Me.userPreferencesFavoritesWTShownFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferencesGlobalNavBarWTShown() As System.Nullable(Of Boolean)
        Get
            Return Me.userPreferencesGlobalNavBarWTShownField
        End Get
        Set
            Me.userPreferencesGlobalNavBarWTShownField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPreferencesGlobalNavBarWTShownSpecified() As Boolean
        Get
            Return Me.userPreferencesGlobalNavBarWTShownFieldSpecified
        End Get
        Set
            Me.userPreferencesGlobalNavBarWTShownFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferencesGlobalNavGridMenuWTShown() As System.Nullable(Of Boolean)
        Get
            Return Me.userPreferencesGlobalNavGridMenuWTShownField
        End Get
        Set
            Me.userPreferencesGlobalNavGridMenuWTShownField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPreferencesGlobalNavGridMenuWTShownSpecified() As Boolean
        Get
            Return Me.userPreferencesGlobalNavGridMenuWTShownFieldSpecified
        End Get
        Set
            Me.userPreferencesGlobalNavGridMenuWTShownFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Independent Boolean pair; value and flag must both be set for it to be written.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferencesHasCelebrationBadge() As System.Nullable(Of Boolean)
        Get
            Return Me.userPreferencesHasCelebrationBadgeField
        End Get
        Set
            Me.userPreferencesHasCelebrationBadgeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPreferencesHasCelebrationBadgeSpecified() As Boolean
        Get
            Return Me.userPreferencesHasCelebrationBadgeFieldSpecified
        End Get
        Set
            Me.userPreferencesHasCelebrationBadgeFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferencesHideBiggerPhotoCallout() As System.Nullable(Of Boolean)
        Get
            Return Me.userPreferencesHideBiggerPhotoCalloutField
        End Get
        Set
            Me.userPreferencesHideBiggerPhotoCalloutField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPreferencesHideBiggerPhotoCalloutSpecified() As Boolean
        Get
            Return Me.userPreferencesHideBiggerPhotoCalloutFieldSpecified
        End Get
        Set
            Me.userPreferencesHideBiggerPhotoCalloutFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferencesHideCSNDesktopTask() As System.Nullable(Of Boolean)
        Get
            Return Me.userPreferencesHideCSNDesktopTaskField
        End Get
        Set
            Me.userPreferencesHideCSNDesktopTaskField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPreferencesHideCSNDesktopTaskSpecified() As Boolean
        Get
            Return Me.userPreferencesHideCSNDesktopTaskFieldSpecified
        End Get
        Set
            Me.userPreferencesHideCSNDesktopTaskFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferencesHideCSNGetChatterMobileTask() As System.Nullable(Of Boolean)
        Get
            Return Me.userPreferencesHideCSNGetChatterMobileTaskField
        End Get
        Set
            Me.userPreferencesHideCSNGetChatterMobileTaskField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPreferencesHideCSNGetChatterMobileTaskSpecified() As Boolean
        Get
            Return Me.userPreferencesHideCSNGetChatterMobileTaskFieldSpecified
        End Get
        Set
            Me.userPreferencesHideCSNGetChatterMobileTaskFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferencesHideChatterOnboardingSplash() As System.Nullable(Of Boolean)
        Get
            Return Me.userPreferencesHideChatterOnboardingSplashField
        End Get
        Set
            Me.userPreferencesHideChatterOnboardingSplashField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPreferencesHideChatterOnboardingSplashSpecified() As Boolean
        Get
            Return Me.userPreferencesHideChatterOnboardingSplashFieldSpecified
        End Get
        Set
            Me.userPreferencesHideChatterOnboardingSplashFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferencesHideEndUserOnboardingAssistantModal() As System.Nullable(Of Boolean)
        Get
            Return Me.userPreferencesHideEndUserOnboardingAssistantModalField
        End Get
        Set
            Me.userPreferencesHideEndUserOnboardingAssistantModalField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPreferencesHideEndUserOnboardingAssistantModalSpecified() As Boolean
        Get
            Return Me.userPreferencesHideEndUserOnboardingAssistantModalFieldSpecified
        End Get
        Set
            Me.userPreferencesHideEndUserOnboardingAssistantModalFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferencesHideLightningMigrationModal() As System.Nullable(Of Boolean)
        Get
            Return Me.userPreferencesHideLightningMigrationModalField
        End Get
        Set
            Me.userPreferencesHideLightningMigrationModalField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPreferencesHideLightningMigrationModalSpecified() As Boolean
        Get
            Return Me.userPreferencesHideLightningMigrationModalFieldSpecified
        End Get
        Set
            Me.userPreferencesHideLightningMigrationModalFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferencesHideS1BrowserUI() As System.Nullable(Of Boolean)
        Get
            Return Me.userPreferencesHideS1BrowserUIField
        End Get
        Set
            Me.userPreferencesHideS1BrowserUIField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPreferencesHideS1BrowserUISpecified() As Boolean
        Get
            Return Me.userPreferencesHideS1BrowserUIFieldSpecified
        End Get
        Set
            Me.userPreferencesHideS1BrowserUIFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferencesHideSecondChatterOnboardingSplash() As System.Nullable(Of Boolean)
        Get
            Return Me.userPreferencesHideSecondChatterOnboardingSplashField
        End Get
        Set
            Me.userPreferencesHideSecondChatterOnboardingSplashField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPreferencesHideSecondChatterOnboardingSplashSpecified() As Boolean
        Get
            Return Me.userPreferencesHideSecondChatterOnboardingSplashFieldSpecified
        End Get
        Set
            Me.userPreferencesHideSecondChatterOnboardingSplashFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferencesHideSfxWelcomeMat() As System.Nullable(Of Boolean)
        Get
            Return Me.userPreferencesHideSfxWelcomeMatField
        End Get
        Set
            Me.userPreferencesHideSfxWelcomeMatField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPreferencesHideSfxWelcomeMatSpecified() As Boolean
        Get
            Return Me.userPreferencesHideSfxWelcomeMatFieldSpecified
        End Get
        Set
            Me.userPreferencesHideSfxWelcomeMatFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Independent Boolean pair; nothing relates it to the Preview... pairs below.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferencesLightningExperiencePreferred() As System.Nullable(Of Boolean)
        Get
            Return Me.userPreferencesLightningExperiencePreferredField
        End Get
        Set
            Me.userPreferencesLightningExperiencePreferredField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPreferencesLightningExperiencePreferredSpecified() As Boolean
        Get
            Return Me.userPreferencesLightningExperiencePreferredFieldSpecified
        End Get
        Set
            Me.userPreferencesLightningExperiencePreferredFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferencesPathAssistantCollapsed() As System.Nullable(Of Boolean)
        Get
            Return Me.userPreferencesPathAssistantCollapsedField
        End Get
        Set
            Me.userPreferencesPathAssistantCollapsedField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPreferencesPathAssistantCollapsedSpecified() As Boolean
        Get
            Return Me.userPreferencesPathAssistantCollapsedFieldSpecified
        End Get
        Set
            Me.userPreferencesPathAssistantCollapsedFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferencesPreviewCustomTheme() As System.Nullable(Of Boolean)
        Get
            Return Me.userPreferencesPreviewCustomThemeField
        End Get
        Set
            Me.userPreferencesPreviewCustomThemeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPreferencesPreviewCustomThemeSpecified() As Boolean
        Get
            Return Me.userPreferencesPreviewCustomThemeFieldSpecified
        End Get
        Set
            Me.userPreferencesPreviewCustomThemeFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferencesPreviewLightning() As System.Nullable(Of Boolean)
        Get
            Return Me.userPreferencesPreviewLightningField
        End Get
        Set
            Me.userPreferencesPreviewLightningField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPreferencesPreviewLightningSpecified() As Boolean
        Get
            Return Me.userPreferencesPreviewLightningFieldSpecified
        End Get
        Set
            Me.userPreferencesPreviewLightningFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferencesRecordHomeReservedWTShown() As System.Nullable(Of Boolean)
        Get
            Return Me.userPreferencesRecordHomeReservedWTShownField
        End Get
        Set
            Me.userPreferencesRecordHomeReservedWTShownField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPreferencesRecordHomeReservedWTShownSpecified() As Boolean
        Get
            Return Me.userPreferencesRecordHomeReservedWTShownFieldSpecified
        End Get
        Set
            Me.userPreferencesRecordHomeReservedWTShownFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferencesRecordHomeSectionCollapseWTShown() As System.Nullable(Of Boolean)
        Get
            Return Me.userPreferencesRecordHomeSectionCollapseWTShownField
        End Get
        Set
            Me.userPreferencesRecordHomeSectionCollapseWTShownField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPreferencesRecordHomeSectionCollapseWTShownSpecified() As Boolean
        Get
            Return Me.userPreferencesRecordHomeSectionCollapseWTShownFieldSpecified
        End Get
        Set
            Me.userPreferencesRecordHomeSectionCollapseWTShownFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferencesReminderSoundOff() As System.Nullable(Of Boolean)
        Get
            Return Me.userPreferencesReminderSoundOffField
        End Get
        Set
            Me.userPreferencesReminderSoundOffField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPreferencesReminderSoundOffSpecified() As Boolean
        Get
            Return Me.userPreferencesReminderSoundOffFieldSpecified
        End Get
        Set
            Me.userPreferencesReminderSoundOffFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Visibility preferences come in pairs for external and guest users; each of the two is a
    ''' separate value with its own flag.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferencesShowCityToExternalUsers() As System.Nullable(Of Boolean)
        Get
            Return Me.userPreferencesShowCityToExternalUsersField
        End Get
        Set
            Me.userPreferencesShowCityToExternalUsersField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPreferencesShowCityToExternalUsersSpecified() As Boolean
        Get
            Return Me.userPreferencesShowCityToExternalUsersFieldSpecified
        End Get
        Set
            Me.userPreferencesShowCityToExternalUsersFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Guest counterpart of the pair above; setting one does not set the other.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferencesShowCityToGuestUsers() As System.Nullable(Of Boolean)
        Get
            Return Me.userPreferencesShowCityToGuestUsersField
        End Get
        Set
            Me.userPreferencesShowCityToGuestUsersField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPreferencesShowCityToGuestUsersSpecified() As Boolean
        Get
            Return Me.userPreferencesShowCityToGuestUsersFieldSpecified
        End Get
        Set
            Me.userPreferencesShowCityToGuestUsersFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferencesShowCountryToExternalUsers() As System.Nullable(Of Boolean)
        Get
            Return Me.userPreferencesShowCountryToExternalUsersField
        End Get
        Set
            Me.userPreferencesShowCountryToExternalUsersField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPreferencesShowCountryToExternalUsersSpecified() As Boolean
        Get
            Return Me.userPreferencesShowCountryToExternalUsersFieldSpecified
        End Get
        Set
            Me.userPreferencesShowCountryToExternalUsersFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferencesShowCountryToGuestUsers() As System.Nullable(Of Boolean)
        Get
            Return Me.userPreferencesShowCountryToGuestUsersField
        End Get
        Set
            Me.userPreferencesShowCountryToGuestUsersField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPreferencesShowCountryToGuestUsersSpecified() As Boolean
        Get
            Return Me.userPreferencesShowCountryToGuestUsersFieldSpecified
        End Get
        Set
            Me.userPreferencesShowCountryToGuestUsersFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' External and guest email visibility are separate values; one can be sent without the other.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferencesShowEmailToExternalUsers() As System.Nullable(Of Boolean)
        Get
            Return Me.userPreferencesShowEmailToExternalUsersField
        End Get
        Set
            Me.userPreferencesShowEmailToExternalUsersField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPreferencesShowEmailToExternalUsersSpecified() As Boolean
        Get
            Return Me.userPreferencesShowEmailToExternalUsersFieldSpecified
        End Get
        Set
            Me.userPreferencesShowEmailToExternalUsersFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferencesShowEmailToGuestUsers() As System.Nullable(Of Boolean)
        Get
            Return Me.userPreferencesShowEmailToGuestUsersField
        End Get
        Set
            Me.userPreferencesShowEmailToGuestUsersField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPreferencesShowEmailToGuestUsersSpecified() As Boolean
        Get
            Return Me.userPreferencesShowEmailToGuestUsersFieldSpecified
        End Get
        Set
            Me.userPreferencesShowEmailToGuestUsersFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferencesShowFaxToExternalUsers() As System.Nullable(Of Boolean)
        Get
            Return Me.userPreferencesShowFaxToExternalUsersField
        End Get
        Set
            Me.userPreferencesShowFaxToExternalUsersField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPreferencesShowFaxToExternalUsersSpecified() As Boolean
        Get
            Return Me.userPreferencesShowFaxToExternalUsersFieldSpecified
        End Get
        Set
            Me.userPreferencesShowFaxToExternalUsersFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferencesShowFaxToGuestUsers() As System.Nullable(Of Boolean)
        Get
            Return Me.userPreferencesShowFaxToGuestUsersField
        End Get
        Set
            Me.userPreferencesShowFaxToGuestUsersField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPreferencesShowFaxToGuestUsersSpecified() As Boolean
        Get
            Return Me.userPreferencesShowFaxToGuestUsersFieldSpecified
        End Get
        Set
            Me.userPreferencesShowFaxToGuestUsersFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferencesShowManagerToExternalUsers() As System.Nullable(Of Boolean)
        Get
            Return Me.userPreferencesShowManagerToExternalUsersField
        End Get
        Set
            Me.userPreferencesShowManagerToExternalUsersField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPreferencesShowManagerToExternalUsersSpecified() As Boolean
        Get
            Return Me.userPreferencesShowManagerToExternalUsersFieldSpecified
        End Get
        Set
            Me.userPreferencesShowManagerToExternalUsersFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferencesShowManagerToGuestUsers() As System.Nullable(Of Boolean)
        Get
            Return Me.userPreferencesShowManagerToGuestUsersField
        End Get
        Set
            Me.userPreferencesShowManagerToGuestUsersField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPreferencesShowManagerToGuestUsersSpecified() As Boolean
        Get
            Return Me.userPreferencesShowManagerToGuestUsersFieldSpecified
        End Get
        Set
            Me.userPreferencesShowManagerToGuestUsersFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferencesShowMobilePhoneToExternalUsers() As System.Nullable(Of Boolean)
        Get
            Return Me.userPreferencesShowMobilePhoneToExternalUsersField
        End Get
        Set
            Me.userPreferencesShowMobilePhoneToExternalUsersField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPreferencesShowMobilePhoneToExternalUsersSpecified() As Boolean
        Get
            Return Me.userPreferencesShowMobilePhoneToExternalUsersFieldSpecified
        End Get
        Set
            Me.userPreferencesShowMobilePhoneToExternalUsersFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferencesShowMobilePhoneToGuestUsers() As System.Nullable(Of Boolean)
        Get
            Return Me.userPreferencesShowMobilePhoneToGuestUsersField
        End Get
        Set
            Me.userPreferencesShowMobilePhoneToGuestUsersField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPreferencesShowMobilePhoneToGuestUsersSpecified() As Boolean
        Get
            Return Me.userPreferencesShowMobilePhoneToGuestUsersFieldSpecified
        End Get
        Set
            Me.userPreferencesShowMobilePhoneToGuestUsersFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferencesShowPostalCodeToExternalUsers() As System.Nullable(Of Boolean)
        Get
            Return Me.userPreferencesShowPostalCodeToExternalUsersField
        End Get
        Set
            Me.userPreferencesShowPostalCodeToExternalUsersField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPreferencesShowPostalCodeToExternalUsersSpecified() As Boolean
        Get
            Return Me.userPreferencesShowPostalCodeToExternalUsersFieldSpecified
        End Get
        Set
            Me.userPreferencesShowPostalCodeToExternalUsersFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferencesShowPostalCodeToGuestUsers() As System.Nullable(Of Boolean)
        Get
            Return Me.userPreferencesShowPostalCodeToGuestUsersField
        End Get
        Set
            Me.userPreferencesShowPostalCodeToGuestUsersField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPreferencesShowPostalCodeToGuestUsersSpecified() As Boolean
        Get
            Return Me.userPreferencesShowPostalCodeToGuestUsersFieldSpecified
        End Get
        Set
            Me.userPreferencesShowPostalCodeToGuestUsersFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Only a guest-user member exists for profile pictures in this class; there is no
    ''' external-user counterpart here.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferencesShowProfilePicToGuestUsers() As System.Nullable(Of Boolean)
        Get
            Return Me.userPreferencesShowProfilePicToGuestUsersField
        End Get
        Set
            Me.userPreferencesShowProfilePicToGuestUsersField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPreferencesShowProfilePicToGuestUsersSpecified() As Boolean
        Get
            Return Me.userPreferencesShowProfilePicToGuestUsersFieldSpecified
        End Get
        Set
            Me.userPreferencesShowProfilePicToGuestUsersFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferencesShowStateToExternalUsers() As System.Nullable(Of Boolean)
        Get
            Return Me.userPreferencesShowStateToExternalUsersField
        End Get
        Set
            Me.userPreferencesShowStateToExternalUsersField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPreferencesShowStateToExternalUsersSpecified() As Boolean
        Get
            Return Me.userPreferencesShowStateToExternalUsersFieldSpecified
        End Get
        Set
            Me.userPreferencesShowStateToExternalUsersFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferencesShowStateToGuestUsers() As System.Nullable(Of Boolean)
        Get
            Return Me.userPreferencesShowStateToGuestUsersField
        End Get
        Set
            Me.userPreferencesShowStateToGuestUsersField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPreferencesShowStateToGuestUsersSpecified() As Boolean
        Get
            Return Me.userPreferencesShowStateToGuestUsersFieldSpecified
        End Get
        Set
            Me.userPreferencesShowStateToGuestUsersFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferencesShowStreetAddressToExternalUsers() As System.Nullable(Of Boolean)
        Get
            Return Me.userPreferencesShowStreetAddressToExternalUsersField
        End Get
        Set
            Me.userPreferencesShowStreetAddressToExternalUsersField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPreferencesShowStreetAddressToExternalUsersSpecified() As Boolean
        Get
            Return Me.userPreferencesShowStreetAddressToExternalUsersFieldSpecified
        End Get
        Set
            Me.userPreferencesShowStreetAddressToExternalUsersFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferencesShowStreetAddressToGuestUsers() As System.Nullable(Of Boolean)
        Get
            Return Me.userPreferencesShowStreetAddressToGuestUsersField
        End Get
        Set
            Me.userPreferencesShowStreetAddressToGuestUsersField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPreferencesShowStreetAddressToGuestUsersSpecified() As Boolean
        Get
            Return Me.userPreferencesShowStreetAddressToGuestUsersFieldSpecified
        End Get
        Set
            Me.userPreferencesShowStreetAddressToGuestUsersFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferencesShowTitleToExternalUsers() As System.Nullable(Of Boolean)
        Get
            Return Me.userPreferencesShowTitleToExternalUsersField
        End Get
        Set
            Me.userPreferencesShowTitleToExternalUsersField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPreferencesShowTitleToExternalUsersSpecified() As Boolean
        Get
            Return Me.userPreferencesShowTitleToExternalUsersFieldSpecified
        End Get
        Set
            Me.userPreferencesShowTitleToExternalUsersFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferencesShowTitleToGuestUsers() As System.Nullable(Of Boolean)
        Get
            Return Me.userPreferencesShowTitleToGuestUsersField
        End Get
        Set
            Me.userPreferencesShowTitleToGuestUsersField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPreferencesShowTitleToGuestUsersSpecified() As Boolean
        Get
            Return Me.userPreferencesShowTitleToGuestUsersFieldSpecified
        End Get
        Set
            Me.userPreferencesShowTitleToGuestUsersFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferencesShowWorkPhoneToExternalUsers() As System.Nullable(Of Boolean)
        Get
            Return Me.userPreferencesShowWorkPhoneToExternalUsersField
        End Get
        Set
            Me.userPreferencesShowWorkPhoneToExternalUsersField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPreferencesShowWorkPhoneToExternalUsersSpecified() As Boolean
        Get
            Return Me.userPreferencesShowWorkPhoneToExternalUsersFieldSpecified
        End Get
        Set
            Me.userPreferencesShowWorkPhoneToExternalUsersFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferencesShowWorkPhoneToGuestUsers() As System.Nullable(Of Boolean)
        Get
            Return Me.userPreferencesShowWorkPhoneToGuestUsersField
        End Get
        Set
            Me.userPreferencesShowWorkPhoneToGuestUsersField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPreferencesShowWorkPhoneToGuestUsersSpecified() As Boolean
        Get
            Return Me.userPreferencesShowWorkPhoneToGuestUsersFieldSpecified
        End Get
        Set
            Me.userPreferencesShowWorkPhoneToGuestUsersFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Independent Boolean pair, handled like the other preferences.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferencesSortFeedByComment() As System.Nullable(Of Boolean)
        Get
            Return Me.userPreferencesSortFeedByCommentField
        End Get
        Set
            Me.userPreferencesSortFeedByCommentField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPreferencesSortFeedByCommentSpecified() As Boolean
        Get
            Return Me.userPreferencesSortFeedByCommentFieldSpecified
        End Get
        Set
            Me.userPreferencesSortFeedByCommentFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Event and task reminder suppression are two separate pairs; setting this one leaves the task
    ''' one unchanged.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferencesSuppressEventSFXReminders() As System.Nullable(Of Boolean)
        Get
            Return Me.userPreferencesSuppressEventSFXRemindersField
        End Get
        Set
            Me.userPreferencesSuppressEventSFXRemindersField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPreferencesSuppressEventSFXRemindersSpecified() As Boolean
        Get
            Return Me.userPreferencesSuppressEventSFXRemindersFieldSpecified
        End Get
        Set
            Me.userPreferencesSuppressEventSFXRemindersFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Task counterpart of the event pair above, with its own flag.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferencesSuppressTaskSFXReminders() As System.Nullable(Of Boolean)
        Get
            Return Me.userPreferencesSuppressTaskSFXRemindersField
        End Get
        Set
            Me.userPreferencesSuppressTaskSFXRemindersField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPreferencesSuppressTaskSFXRemindersSpecified() As Boolean
        Get
            Return Me.userPreferencesSuppressTaskSFXRemindersFieldSpecified
        End Get
        Set
            Me.userPreferencesSuppressTaskSFXRemindersFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Last preference pair; same value-and-flag rule as the others.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserPreferencesTaskRemindersCheckboxDefault() As System.Nullable(Of Boolean)
        Get
            Return Me.userPreferencesTaskRemindersCheckboxDefaultField
        End Get
        Set
            Me.userPreferencesTaskRemindersCheckboxDefaultField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserPreferencesTaskRemindersCheckboxDefaultSpecified() As Boolean
        Get
            Return Me.userPreferencesTaskRemindersCheckboxDefaultFieldSpecified
        End Get
        Set
            Me.userPreferencesTaskRemindersCheckboxDefaultFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Type and property share the name UserRole; this holds the nested record while UserRoleId is
    ''' stored separately.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserRole() As UserRole
        Get
            Return Me.userRoleField
        End Get
        Set
            Me.userRoleField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Id string independent of UserRole; neither fills the other.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserRoleId() As String
        Get
            Return Me.userRoleIdField
        End Get
        Set
            Me.userRoleIdField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserSites() As QueryResult
        Get
            Return Me.userSitesField
        End Get
        Set
            Me.userSitesField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserTeams() As QueryResult
        Get
            Return Me.userTeamsField
        End Get
        Set
            Me.userTeamsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Free text; the class does not restrict it to any list of values.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserType() As String
        Get
            Return Me.userTypeField
        End Get
        Set
            Me.userTypeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Independent of Username__c below; they are separate elements and separate fields.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Username() As String
        Get
            Return Me.usernameField
        End Get
        Set
            Me.usernameField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Separate from Username; assigning one leaves the other unchanged.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Username__c() As String
        Get
            Return Me.username__cField
        End Get
        Set
            Me.username__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Relationship member named as it stands, held like the other QueryResult members.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Verm_genswerte__r() As QueryResult
        Get
            Return Me.verm_genswerte__rField
        End Get
        Set
            Me.verm_genswerte__rField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Relationship member named as it stands; stored and returned as is.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Vertriebspartner__r() As QueryResult
        Get
            Return Me.vertriebspartner__rField
        End Get
        Set
            Me.vertriebspartner__rField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The element name is companynumber__c with a lower-case first letter, taken from this
    ''' property; renaming it to a capitalized form would change the element name.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property companynumber__c() As String
        Get
            Return Me.companynumber__cField
        End Get
        Set
            Me.companynumber__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Relationship member named as it stands, with the lower-case first letter kept in the element
    ''' name.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property dealer_agents__r() As QueryResult
        Get
            Return Me.dealer_agents__rField
        End Get
        Set
            Me.dealer_agents__rField = value
        End Set
    End Property
    
    ''' <summary>
    ''' DataType date writes only the calendar day in yyyy-MM-dd form. A value carrying a time of
    ''' day loses that time when written, and a value read back has midnight as its time.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
    Public Property inaktiv_gesetzt_am__c() As System.Nullable(Of Date)
        Get
            ' Because only the day was on the wire, a value read from XML may differ from the one
            ' first assigned when that one had a time part.
            Return Me.inaktiv_gesetzt_am__cField
        End Get
        Set
            Me.inaktiv_gesetzt_am__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Flag for inaktiv_gesetzt_am__c; it follows the value property's name exactly, lower-case
    ''' start included.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property inaktiv_gesetzt_am__cSpecified() As Boolean
        Get
            Return Me.inaktiv_gesetzt_am__cFieldSpecified
        End Get
        Set
            Me.inaktiv_gesetzt_am__cFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Relationship member named as it stands, held like the other QueryResult members.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property installed_products__r() As QueryResult
        Get
            Return Me.installed_products__rField
        End Get
        Set
            Me.installed_products__rField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Boolean pair; written only when skip_trigger__cSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property skip_trigger__c() As System.Nullable(Of Boolean)
        Get
            Return Me.skip_trigger__cField
        End Get
        Set
            Me.skip_trigger__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Flag for skip_trigger__c, linked by name and raised when that element is read.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property skip_trigger__cSpecified() As Boolean
        Get
            Return Me.skip_trigger__cFieldSpecified
        End Get
        Set
            Me.skip_trigger__cFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Plain text; nothing parses or restricts it.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property type_offline_version__c() As String
        Get
            Return Me.type_offline_version__cField
        End Get
        Set
            Me.type_offline_version__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Last relationship member, named as it stands; like every QueryResult member here it has no
    ''' flag, so it is written as nil when Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property zust_ndige_RVM__r() As QueryResult
        Get
            Return Me.zust_ndige_RVM__rField
        End Get
        Set
            Me.zust_ndige_RVM__rField = value
        End Set
    End Property
End Class
