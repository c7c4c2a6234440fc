' Maps one PermissionSetLicense record in the urn:sobject.enterprise.soap.sforce.com namespace to
' and from XML through XmlSerializer, extending sObject with audit fields, license counts and a
' long run of MaximumPermissions flags. Each member is a private backing field behind a public
' property with no logic, so the attributes alone decide what reaches the wire. Each value-type
' member is Nullable and has a companion XmlIgnore Boolean whose name ends in Specified. The
' serializer reads that flag to decide whether to write the element, and sets it when it reads
' one; nothing in the class keeps a value and its flag in step. Reference-type members have no
' such flag and, being IsNullable, are written as xsi:nil elements when left Nothing.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

''' <summary>
''' Serializable lets the whole field set, Specified flags included, pass through runtime
''' serialization too, and DebuggerStepThrough makes the debugger step over these accessors. XmlType
''' puts the type in the enterprise SOAP namespace. Worked case: a new instance with only
''' MasterLabel assigned serializes with nil elements for CreatedBy, CreatedById, DeveloperName and
''' every other String, User or QueryResult member. It writes no element for any Nullable member,
''' because each Specified flag starts False.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class PermissionSetLicense
    Inherits sObject

    ''' <summary>
    ''' Nested User record; it is separate from createdByIdField, and nothing here keeps the two
    ''' consistent.
    ''' </summary>
    Private createdByField As User

    ''' <summary>
    ''' Plain string id, stored and written independently of createdByField.
    ''' </summary>
    Private createdByIdField As String

    ''' <summary>
    ''' Nothing here, or a date whose createdDateFieldSpecified is False, decides between xsi:nil
    ''' and no element at all.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)

    ''' <summary>
    ''' Defaults to False, so CreatedDate is left out of the XML until this is raised.
    ''' </summary>
    Private createdDateFieldSpecified As Boolean

    ''' <summary>
    ''' String member: no Specified companion, so Nothing is always written as an xsi:nil element.
    ''' </summary>
    Private developerNameField As String

    ''' <summary>
    ''' Holds a full Date, but the property below serializes it as xs:date, so any time of day is
    ''' lost on the wire.
    ''' </summary>
    Private expirationDateField As System.Nullable(Of Date)

    ''' <summary>
    ''' Gate for expirationDateField; False by default.
    ''' </summary>
    Private expirationDateFieldSpecified As Boolean

    ''' <summary>
    ''' Nested QueryResult; Nothing is sent as xsi:nil, never omitted.
    ''' </summary>
    Private grantedByLicensesField As QueryResult

    ''' <summary>
    ''' Tri-state: True, False or Nothing; meaningful in the XML only together with
    ''' isDeletedFieldSpecified.
    ''' </summary>
    Private isDeletedField As System.Nullable(Of Boolean)

    ''' <summary>
    ''' Decides whether IsDeleted is emitted; the serializer sets it True when it reads that
    ''' element.
    ''' </summary>
    Private isDeletedFieldSpecified As Boolean

    ''' <summary>
    ''' String member without a Specified flag; an unset value still produces a nil element.
    ''' </summary>
    Private languageField As String

    ''' <summary>
    ''' Nested User record; it is separate from lastModifiedByIdField, and no code links the two.
    ''' </summary>
    Private lastModifiedByField As User

    ''' <summary>
    ''' Plain string id, kept and serialized apart from lastModifiedByField.
    ''' </summary>
    Private lastModifiedByIdField As String

    ''' <summary>
    ''' Value and lastModifiedDateFieldSpecified together decide between a timestamp, xsi:nil and no
    ''' element.
    ''' </summary>
    Private lastModifiedDateField As System.Nullable(Of Date)

    ''' <summary>
    ''' Starts False, so LastModifiedDate is not written for a freshly built instance.
    ''' </summary>
    Private lastModifiedDateFieldSpecified As Boolean

    ''' <summary>
    ''' String member; Nothing serializes as xsi:nil.
    ''' </summary>
    Private masterLabelField As String

    ''' <summary>
    ''' First of the MaximumPermissions backing fields. Each is a Nullable Boolean followed by its
    ''' own Specified Boolean, and the property pairs below expose them one to one.
    ''' </summary>
    Private maximumPermissionsAccessCMCField As System.Nullable(Of Boolean)

    Private maximumPermissionsAccessCMCFieldSpecified As Boolean

    Private maximumPermissionsActivateContractField As System.Nullable(Of Boolean)

    Private maximumPermissionsActivateContractFieldSpecified As Boolean

    Private maximumPermissionsAddDirectMessageMembersField As System.Nullable(Of Boolean)

    Private maximumPermissionsAddDirectMessageMembersFieldSpecified As Boolean

    Private maximumPermissionsAllowEmailICField As System.Nullable(Of Boolean)

    Private maximumPermissionsAllowEmailICFieldSpecified As Boolean

    Private maximumPermissionsAllowLightningLoginField As System.Nullable(Of Boolean)

    Private maximumPermissionsAllowLightningLoginFieldSpecified As Boolean

    Private maximumPermissionsAllowViewEditConvertedLeadsField As System.Nullable(Of Boolean)

    Private maximumPermissionsAllowViewEditConvertedLeadsFieldSpecified As Boolean

    Private maximumPermissionsApexRestServicesField As System.Nullable(Of Boolean)

    Private maximumPermissionsApexRestServicesFieldSpecified As Boolean

    Private maximumPermissionsApiEnabledField As System.Nullable(Of Boolean)

    Private maximumPermissionsApiEnabledFieldSpecified As Boolean

    Private maximumPermissionsApiUserOnlyField As System.Nullable(Of Boolean)

    Private maximumPermissionsApiUserOnlyFieldSpecified As Boolean

    Private maximumPermissionsAssignPermissionSetsField As System.Nullable(Of Boolean)

    Private maximumPermissionsAssignPermissionSetsFieldSpecified As Boolean

    Private maximumPermissionsAssignTopicsField As System.Nullable(Of Boolean)

    Private maximumPermissionsAssignTopicsFieldSpecified As Boolean

    Private maximumPermissionsAuthorApexField As System.Nullable(Of Boolean)

    Private maximumPermissionsAuthorApexFieldSpecified As Boolean

    Private maximumPermissionsBulkApiHardDeleteField As System.Nullable(Of Boolean)

    Private maximumPermissionsBulkApiHardDeleteFieldSpecified As Boolean

    Private maximumPermissionsBulkMacrosAllowedField As System.Nullable(Of Boolean)

    Private maximumPermissionsBulkMacrosAllowedFieldSpecified As Boolean

    Private maximumPermissionsCampaignInfluence2Field As System.Nullable(Of Boolean)

    Private maximumPermissionsCampaignInfluence2FieldSpecified As Boolean

    Private maximumPermissionsCanApproveFeedPostField As System.Nullable(Of Boolean)

    Private maximumPermissionsCanApproveFeedPostFieldSpecified As Boolean

    Private maximumPermissionsCanEditDataPrepRecipeField As System.Nullable(Of Boolean)

    Private maximumPermissionsCanEditDataPrepRecipeFieldSpecified As Boolean

    Private maximumPermissionsCanInsertFeedSystemFieldsField As System.Nullable(Of Boolean)

    Private maximumPermissionsCanInsertFeedSystemFieldsFieldSpecified As Boolean

    Private maximumPermissionsCanUseNewDashboardBuilderField As System.Nullable(Of Boolean)

    Private maximumPermissionsCanUseNewDashboardBuilderFieldSpecified As Boolean

    Private maximumPermissionsCanVerifyCommentField As System.Nullable(Of Boolean)

    Private maximumPermissionsCanVerifyCommentFieldSpecified As Boolean

    Private maximumPermissionsChangeDashboardColorsField As System.Nullable(Of Boolean)

    Private maximumPermissionsChangeDashboardColorsFieldSpecified As Boolean

    Private maximumPermissionsChatterComposeUiCodesnippetField As System.Nullable(Of Boolean)

    Private maximumPermissionsChatterComposeUiCodesnippetFieldSpecified As Boolean

    Private maximumPermissionsChatterEditOwnPostField As System.Nullable(Of Boolean)

    Private maximumPermissionsChatterEditOwnPostFieldSpecified As Boolean

    Private maximumPermissionsChatterEditOwnRecordPostField As System.Nullable(Of Boolean)

    Private maximumPermissionsChatterEditOwnRecordPostFieldSpecified As Boolean

    Private maximumPermissionsChatterFileLinkField As System.Nullable(Of Boolean)

    Private maximumPermissionsChatterFileLinkFieldSpecified As Boolean

    Private maximumPermissionsChatterForSharePointField As System.Nullable(Of Boolean)

    Private maximumPermissionsChatterForSharePointFieldSpecified As Boolean

    Private maximumPermissionsChatterInternalUserField As System.Nullable(Of Boolean)

    Private maximumPermissionsChatterInternalUserFieldSpecified As Boolean

    Private maximumPermissionsChatterInviteExternalUsersField As System.Nullable(Of Boolean)

    Private maximumPermissionsChatterInviteExternalUsersFieldSpecified As Boolean

    Private maximumPermissionsChatterOwnGroupsField As System.Nullable(Of Boolean)

    Private maximumPermissionsChatterOwnGroupsFieldSpecified As Boolean

    Private maximumPermissionsConfigCustomRecsField As System.Nullable(Of Boolean)

    Private maximumPermissionsConfigCustomRecsFieldSpecified As Boolean

    Private maximumPermissionsConnectOrgToEnvironmentHubField As System.Nullable(Of Boolean)

    Private maximumPermissionsConnectOrgToEnvironmentHubFieldSpecified As Boolean

    Private maximumPermissionsContentAdministratorField As System.Nullable(Of Boolean)

    Private maximumPermissionsContentAdministratorFieldSpecified As Boolean

    Private maximumPermissionsContentHubUserField As System.Nullable(Of Boolean)

    Private maximumPermissionsContentHubUserFieldSpecified As Boolean

    Private maximumPermissionsContentWorkspacesField As System.Nullable(Of Boolean)

    Private maximumPermissionsContentWorkspacesFieldSpecified As Boolean

    Private maximumPermissionsConvertLeadsField As System.Nullable(Of Boolean)

    Private maximumPermissionsConvertLeadsFieldSpecified As Boolean

    Private maximumPermissionsCreateCustomizeDashboardsField As System.Nullable(Of Boolean)

    Private maximumPermissionsCreateCustomizeDashboardsFieldSpecified As Boolean

    Private maximumPermissionsCreateCustomizeFiltersField As System.Nullable(Of Boolean)

    Private maximumPermissionsCreateCustomizeFiltersFieldSpecified As Boolean

    Private maximumPermissionsCreateCustomizeReportsField As System.Nullable(Of Boolean)

    Private maximumPermissionsCreateCustomizeReportsFieldSpecified As Boolean

    Private maximumPermissionsCreateDashboardFoldersField As System.Nullable(Of Boolean)

    Private maximumPermissionsCreateDashboardFoldersFieldSpecified As Boolean

    Private maximumPermissionsCreatePackagingField As System.Nullable(Of Boolean)

    Private maximumPermissionsCreatePackagingFieldSpecified As Boolean

    Private maximumPermissionsCreateReportFoldersField As System.Nullable(Of Boolean)

    Private maximumPermissionsCreateReportFoldersFieldSpecified As Boolean

    Private maximumPermissionsCreateReportInLightningField As System.Nullable(Of Boolean)

    Private maximumPermissionsCreateReportInLightningFieldSpecified As Boolean

    Private maximumPermissionsCreateTopicsField As System.Nullable(Of Boolean)

    Private maximumPermissionsCreateTopicsFieldSpecified As Boolean

    Private maximumPermissionsCreateWorkBadgeDefinitionField As System.Nullable(Of Boolean)

    Private maximumPermissionsCreateWorkBadgeDefinitionFieldSpecified As Boolean

    Private maximumPermissionsCreateWorkspacesField As System.Nullable(Of Boolean)

    Private maximumPermissionsCreateWorkspacesFieldSpecified As Boolean

    Private maximumPermissionsCustomMobileAppsAccessField As System.Nullable(Of Boolean)

    Private maximumPermissionsCustomMobileAppsAccessFieldSpecified As Boolean

    Private maximumPermissionsCustomSidebarOnAllPagesField As System.Nullable(Of Boolean)

    Private maximumPermissionsCustomSidebarOnAllPagesFieldSpecified As Boolean

    Private maximumPermissionsCustomizeApplicationField As System.Nullable(Of Boolean)

    Private maximumPermissionsCustomizeApplicationFieldSpecified As Boolean

    Private maximumPermissionsDataExportField As System.Nullable(Of Boolean)

    Private maximumPermissionsDataExportFieldSpecified As Boolean

    Private maximumPermissionsDelegatedPortalUserAdminField As System.Nullable(Of Boolean)

    Private maximumPermissionsDelegatedPortalUserAdminFieldSpecified As Boolean

    Private maximumPermissionsDelegatedTwoFactorField As System.Nullable(Of Boolean)

    Private maximumPermissionsDelegatedTwoFactorFieldSpecified As Boolean

    Private maximumPermissionsDeleteActivatedContractField As System.Nullable(Of Boolean)

    Private maximumPermissionsDeleteActivatedContractFieldSpecified As Boolean

    Private maximumPermissionsDeleteTopicsField As System.Nullable(Of Boolean)

    Private maximumPermissionsDeleteTopicsFieldSpecified As Boolean

    Private maximumPermissionsDistributeFromPersWkspField As System.Nullable(Of Boolean)

    Private maximumPermissionsDistributeFromPersWkspFieldSpecified As Boolean

    Private maximumPermissionsEditBrandTemplatesField As System.Nullable(Of Boolean)

    Private maximumPermissionsEditBrandTemplatesFieldSpecified As Boolean

    Private maximumPermissionsEditCaseCommentsField As System.Nullable(Of Boolean)

    Private maximumPermissionsEditCaseCommentsFieldSpecified As Boolean

    Private maximumPermissionsEditEventField As System.Nullable(Of Boolean)

    Private maximumPermissionsEditEventFieldSpecified As Boolean

    Private maximumPermissionsEditHtmlTemplatesField As System.Nullable(Of Boolean)

    Private maximumPermissionsEditHtmlTemplatesFieldSpecified As Boolean

    Private maximumPermissionsEditMyDashboardsField As System.Nullable(Of Boolean)

    Private maximumPermissionsEditMyDashboardsFieldSpecified As Boolean

    Private maximumPermissionsEditMyReportsField As System.Nullable(Of Boolean)

    Private maximumPermissionsEditMyReportsFieldSpecified As Boolean

    Private maximumPermissionsEditOppLineItemUnitPriceField As System.Nullable(Of Boolean)

    Private maximumPermissionsEditOppLineItemUnitPriceFieldSpecified As Boolean

    Private maximumPermissionsEditPublicDocumentsField As System.Nullable(Of Boolean)

    Private maximumPermissionsEditPublicDocumentsFieldSpecified As Boolean

    Private maximumPermissionsEditPublicFiltersField As System.Nullable(Of Boolean)

    Private maximumPermissionsEditPublicFiltersFieldSpecified As Boolean

    Private maximumPermissionsEditPublicTemplatesField As System.Nullable(Of Boolean)

    Private maximumPermissionsEditPublicTemplatesFieldSpecified As Boolean

    Private maximumPermissionsEditReadonlyFieldsField As System.Nullable(Of Boolean)

    Private maximumPermissionsEditReadonlyFieldsFieldSpecified As Boolean

    Private maximumPermissionsEditTaskField As System.Nullable(Of Boolean)

    Private maximumPermissionsEditTaskFieldSpecified As Boolean

    Private maximumPermissionsEditTopicsField As System.Nullable(Of Boolean)

    Private maximumPermissionsEditTopicsFieldSpecified As Boolean

    Private maximumPermissionsEmailAdministrationField As System.Nullable(Of Boolean)

    Private maximumPermissionsEmailAdministrationFieldSpecified As Boolean

    Private maximumPermissionsEmailMassField As System.Nullable(Of Boolean)

    Private maximumPermissionsEmailMassFieldSpecified As Boolean

    Private maximumPermissionsEmailSingleField As System.Nullable(Of Boolean)

    Private maximumPermissionsEmailSingleFieldSpecified As Boolean

    Private maximumPermissionsEmailTemplateManagementField As System.Nullable(Of Boolean)

    Private maximumPermissionsEmailTemplateManagementFieldSpecified As Boolean

    Private maximumPermissionsEnableCommunityAppLauncherField As System.Nullable(Of Boolean)

    Private maximumPermissionsEnableCommunityAppLauncherFieldSpecified As Boolean

    Private maximumPermissionsEnableNotificationsField As System.Nullable(Of Boolean)

    Private maximumPermissionsEnableNotificationsFieldSpecified As Boolean

    Private maximumPermissionsExportReportField As System.Nullable(Of Boolean)

    Private maximumPermissionsExportReportFieldSpecified As Boolean

    Private maximumPermissionsFeedPinningField As System.Nullable(Of Boolean)

    Private maximumPermissionsFeedPinningFieldSpecified As Boolean

    Private maximumPermissionsFlowUFLRequiredField As System.Nullable(Of Boolean)

    Private maximumPermissionsFlowUFLRequiredFieldSpecified As Boolean

    Private maximumPermissionsForceTwoFactorField As System.Nullable(Of Boolean)

    Private maximumPermissionsForceTwoFactorFieldSpecified As Boolean

    Private maximumPermissionsGovernNetworksField As System.Nullable(Of Boolean)

    Private maximumPermissionsGovernNetworksFieldSpecified As Boolean

    Private maximumPermissionsHasFileSyncField As System.Nullable(Of Boolean)

    Private maximumPermissionsHasFileSyncFieldSpecified As Boolean

    Private maximumPermissionsHideReadByListField As System.Nullable(Of Boolean)

    Private maximumPermissionsHideReadByListFieldSpecified As Boolean

    Private maximumPermissionsIdentityConnectField As System.Nullable(Of Boolean)

    Private maximumPermissionsIdentityConnectFieldSpecified As Boolean

    Private maximumPermissionsIdentityEnabledField As System.Nullable(Of Boolean)

    Private maximumPermissionsIdentityEnabledFieldSpecified As Boolean

    Private maximumPermissionsImportCustomObjectsField As System.Nullable(Of Boolean)

    Private maximumPermissionsImportCustomObjectsFieldSpecified As Boolean

    Private maximumPermissionsImportLeadsField As System.Nullable(Of Boolean)

    Private maximumPermissionsImportLeadsFieldSpecified As Boolean

    Private maximumPermissionsImportPersonalField As System.Nullable(Of Boolean)

    Private maximumPermissionsImportPersonalFieldSpecified As Boolean

    Private maximumPermissionsInboundMigrationToolsUserField As System.Nullable(Of Boolean)

    Private maximumPermissionsInboundMigrationToolsUserFieldSpecified As Boolean

    Private maximumPermissionsInsightsAppAdminField As System.Nullable(Of Boolean)

    Private maximumPermissionsInsightsAppAdminFieldSpecified As Boolean

    Private maximumPermissionsInsightsAppDashboardEditorField As System.Nullable(Of Boolean)

    Private maximumPermissionsInsightsAppDashboardEditorFieldSpecified As Boolean

    Private maximumPermissionsInsightsAppEltEditorField As System.Nullable(Of Boolean)

    Private maximumPermissionsInsightsAppEltEditorFieldSpecified As Boolean

    Private maximumPermissionsInsightsAppUploadUserField As System.Nullable(Of Boolean)

    Private maximumPermissionsInsightsAppUploadUserFieldSpecified As Boolean

    Private maximumPermissionsInsightsAppUserField As System.Nullable(Of Boolean)

    Private maximumPermissionsInsightsAppUserFieldSpecified As Boolean

    Private maximumPermissionsInsightsCreateApplicationField As System.Nullable(Of Boolean)

    Private maximumPermissionsInsightsCreateApplicationFieldSpecified As Boolean

    Private maximumPermissionsInstallPackagingField As System.Nullable(Of Boolean)

    Private maximumPermissionsInstallPackagingFieldSpecified As Boolean

    Private maximumPermissionsLightningConsoleAllowedForUserField As System.Nullable(Of Boolean)

    Private maximumPermissionsLightningConsoleAllowedForUserFieldSpecified As Boolean

    Private maximumPermissionsLightningExperienceUserField As System.Nullable(Of Boolean)

    Private maximumPermissionsLightningExperienceUserFieldSpecified As Boolean

    Private maximumPermissionsListEmailSendField As System.Nullable(Of Boolean)

    Private maximumPermissionsListEmailSendFieldSpecified As Boolean

    Private maximumPermissionsManageAnalyticSnapshotsField As System.Nullable(Of Boolean)

    Private maximumPermissionsManageAnalyticSnapshotsFieldSpecified As Boolean

    Private maximumPermissionsManageAuthProvidersField As System.Nullable(Of Boolean)

    Private maximumPermissionsManageAuthProvidersFieldSpecified As Boolean

    Private maximumPermissionsManageBusinessHourHolidaysField As System.Nullable(Of Boolean)

    Private maximumPermissionsManageBusinessHourHolidaysFieldSpecified As Boolean

    Private maximumPermissionsManageCallCentersField As System.Nullable(Of Boolean)

    Private maximumPermissionsManageCallCentersFieldSpecified As Boolean

    Private maximumPermissionsManageCasesField As System.Nullable(Of Boolean)

    Private maximumPermissionsManageCasesFieldSpecified As Boolean

    Private maximumPermissionsManageCategoriesField As System.Nullable(Of Boolean)

    Private maximumPermissionsManageCategoriesFieldSpecified As Boolean

    Private maximumPermissionsManageCertificatesField As System.Nullable(Of Boolean)

    Private maximumPermissionsManageCertificatesFieldSpecified As Boolean

    Private maximumPermissionsManageChatterMessagesField As System.Nullable(Of Boolean)

    Private maximumPermissionsManageChatterMessagesFieldSpecified As Boolean

    Private maximumPermissionsManageContentPermissionsField As System.Nullable(Of Boolean)

    Private maximumPermissionsManageContentPermissionsFieldSpecified As Boolean

    Private maximumPermissionsManageContentPropertiesField As System.Nullable(Of Boolean)

    Private maximumPermissionsManageContentPropertiesFieldSpecified As Boolean

    Private maximumPermissionsManageContentTypesField As System.Nullable(Of Boolean)

    Private maximumPermissionsManageContentTypesFieldSpecified As Boolean

    Private maximumPermissionsManageCssUsersField As System.Nullable(Of Boolean)

    Private maximumPermissionsManageCssUsersFieldSpecified As Boolean

    Private maximumPermissionsManageCustomPermissionsField As System.Nullable(Of Boolean)

    Private maximumPermissionsManageCustomPermissionsFieldSpecified As Boolean

    Private maximumPermissionsManageCustomReportTypesField As System.Nullable(Of Boolean)

    Private maximumPermissionsManageCustomReportTypesFieldSpecified As Boolean

    Private maximumPermissionsManageDashbdsInPubFoldersField As System.Nullable(Of Boolean)

    Private maximumPermissionsManageDashbdsInPubFoldersFieldSpecified As Boolean

    Private maximumPermissionsManageDataCategoriesField As System.Nullable(Of Boolean)

    Private maximumPermissionsManageDataCategoriesFieldSpecified As Boolean

    Private maximumPermissionsManageDataIntegrationsField As System.Nullable(Of Boolean)

    Private maximumPermissionsManageDataIntegrationsFieldSpecified As Boolean

    Private maximumPermissionsManageDynamicDashboardsField As System.Nullable(Of Boolean)

    Private maximumPermissionsManageDynamicDashboardsFieldSpecified As Boolean

    Private maximumPermissionsManageEmailClientConfigField As System.Nullable(Of Boolean)

    Private maximumPermissionsManageEmailClientConfigFieldSpecified As Boolean

    Private maximumPermissionsManageExchangeConfigField As System.Nullable(Of Boolean)

    Private maximumPermissionsManageExchangeConfigFieldSpecified As Boolean

    Private maximumPermissionsManageHealthCheckField As System.Nullable(Of Boolean)

    Private maximumPermissionsManageHealthCheckFieldSpecified As Boolean

    Private maximumPermissionsManageInteractionField As System.Nullable(Of Boolean)

    Private maximumPermissionsManageInteractionFieldSpecified As Boolean

    Private maximumPermissionsManageInternalUsersField As System.Nullable(Of Boolean)

    Private maximumPermissionsManageInternalUsersFieldSpecified As Boolean

    Private maximumPermissionsManageIpAddressesField As System.Nullable(Of Boolean)

    Private maximumPermissionsManageIpAddressesFieldSpecified As Boolean

    Private maximumPermissionsManageLeadsField As System.Nullable(Of Boolean)

    Private maximumPermissionsManageLeadsFieldSpecified As Boolean

    Private maximumPermissionsManageLoginAccessPoliciesField As System.Nullable(Of Boolean)

    Private maximumPermissionsManageLoginAccessPoliciesFieldSpecified As Boolean

    Private maximumPermissionsManageMobileField As System.Nullable(Of Boolean)

    Private maximumPermissionsManageMobileFieldSpecified As Boolean

    Private maximumPermissionsManageNetworksField As System.Nullable(Of Boolean)

    Private maximumPermissionsManageNetworksFieldSpecified As Boolean

    Private maximumPermissionsManagePartnersField As System.Nullable(Of Boolean)

    Private maximumPermissionsManagePartnersFieldSpecified As Boolean

    Private maximumPermissionsManagePasswordPoliciesField As System.Nullable(Of Boolean)

    Private maximumPermissionsManagePasswordPoliciesFieldSpecified As Boolean

    Private maximumPermissionsManageProfilesPermissionsetsField As System.Nullable(Of Boolean)

    Private maximumPermissionsManageProfilesPermissionsetsFieldSpecified As Boolean

    Private maximumPermissionsManagePvtRptsAndDashbdsField As System.Nullable(Of Boolean)

    Private maximumPermissionsManagePvtRptsAndDashbdsFieldSpecified As Boolean

    Private maximumPermissionsManageRemoteAccessField As System.Nullable(Of Boolean)

    Private maximumPermissionsManageRemoteAccessFieldSpecified As Boolean

    Private maximumPermissionsManageReportsInPubFoldersField As System.Nullable(Of Boolean)

    Private maximumPermissionsManageReportsInPubFoldersFieldSpecified As Boolean

    Private maximumPermissionsManageRolesField As System.Nullable(Of Boolean)

    Private maximumPermissionsManageRolesFieldSpecified As Boolean

    Private maximumPermissionsManageSandboxesField As System.Nullable(Of Boolean)

    Private maximumPermissionsManageSandboxesFieldSpecified As Boolean

    Private maximumPermissionsManageSessionPermissionSetsField As System.Nullable(Of Boolean)

    Private maximumPermissionsManageSessionPermissionSetsFieldSpecified As Boolean

    Private maximumPermissionsManageSharingField As System.Nullable(Of Boolean)

    Private maximumPermissionsManageSharingFieldSpecified As Boolean

    Private maximumPermissionsManageSolutionsField As System.Nullable(Of Boolean)

    Private maximumPermissionsManageSolutionsFieldSpecified As Boolean

    Private maximumPermissionsManageSurveysField As System.Nullable(Of Boolean)

    Private maximumPermissionsManageSurveysFieldSpecified As Boolean

    Private maximumPermissionsManageSynonymsField As System.Nullable(Of Boolean)

    Private maximumPermissionsManageSynonymsFieldSpecified As Boolean

    Private maximumPermissionsManageTemplatedAppField As System.Nullable(Of Boolean)

    Private maximumPermissionsManageTemplatedAppFieldSpecified As Boolean

    Private maximumPermissionsManageTranslationField As System.Nullable(Of Boolean)

    Private maximumPermissionsManageTranslationFieldSpecified As Boolean

    Private maximumPermissionsManageTwoFactorField As System.Nullable(Of Boolean)

    Private maximumPermissionsManageTwoFactorFieldSpecified As Boolean

    Private maximumPermissionsManageUnlistedGroupsField As System.Nullable(Of Boolean)

    Private maximumPermissionsManageUnlistedGroupsFieldSpecified As Boolean

    Private maximumPermissionsManageUsersField As System.Nullable(Of Boolean)

    Private maximumPermissionsManageUsersFieldSpecified As Boolean

    Private maximumPermissionsMassInlineEditField As System.Nullable(Of Boolean)

    Private maximumPermissionsMassInlineEditFieldSpecified As Boolean

    Private maximumPermissionsMergeTopicsField As System.Nullable(Of Boolean)

    Private maximumPermissionsMergeTopicsFieldSpecified As Boolean

    Private maximumPermissionsModerateChatterField As System.Nullable(Of Boolean)

    Private maximumPermissionsModerateChatterFieldSpecified As Boolean

    Private maximumPermissionsModerateNetworkFeedsField As System.Nullable(Of Boolean)

    Private maximumPermissionsModerateNetworkFeedsFieldSpecified As Boolean

    Private maximumPermissionsModerateNetworkFilesField As System.Nullable(Of Boolean)

    Private maximumPermissionsModerateNetworkFilesFieldSpecified As Boolean

    Private maximumPermissionsModerateNetworkMessagesField As System.Nullable(Of Boolean)

    Private maximumPermissionsModerateNetworkMessagesFieldSpecified As Boolean

    Private maximumPermissionsModerateNetworkUsersField As System.Nullable(Of Boolean)

    Private maximumPermissionsModerateNetworkUsersFieldSpecified As Boolean

    Private maximumPermissionsModifyAllDataField As System.Nullable(Of Boolean)

    Private maximumPermissionsModifyAllDataFieldSpecified As Boolean

    Private maximumPermissionsNewReportBuilderField As System.Nullable(Of Boolean)

    Private maximumPermissionsNewReportBuilderFieldSpecified As Boolean

    Private maximumPermissionsOutboundMigrationToolsUserField As System.Nullable(Of Boolean)

    Private maximumPermissionsOutboundMigrationToolsUserFieldSpecified As Boolean

    Private maximumPermissionsPackaging2Field As System.Nullable(Of Boolean)

    Private maximumPermissionsPackaging2FieldSpecified As Boolean

    Private maximumPermissionsPasswordNeverExpiresField As System.Nullable(Of Boolean)

    Private maximumPermissionsPasswordNeverExpiresFieldSpecified As Boolean

    Private maximumPermissionsPortalSuperUserField As System.Nullable(Of Boolean)

    Private maximumPermissionsPortalSuperUserFieldSpecified As Boolean

    Private maximumPermissionsPreventClassicExperienceField As System.Nullable(Of Boolean)

    Private maximumPermissionsPreventClassicExperienceFieldSpecified As Boolean

    Private maximumPermissionsPublishPackagingField As System.Nullable(Of Boolean)

    Private maximumPermissionsPublishPackagingFieldSpecified As Boolean

    Private maximumPermissionsRemoveDirectMessageMembersField As System.Nullable(Of Boolean)

    Private maximumPermissionsRemoveDirectMessageMembersFieldSpecified As Boolean

    Private maximumPermissionsResetPasswordsField As System.Nullable(Of Boolean)

    Private maximumPermissionsResetPasswordsFieldSpecified As Boolean

    Private maximumPermissionsRunFlowField As System.Nullable(Of Boolean)

    Private maximumPermissionsRunFlowFieldSpecified As Boolean

    Private maximumPermissionsRunReportsField As System.Nullable(Of Boolean)

    Private maximumPermissionsRunReportsFieldSpecified As Boolean

    Private maximumPermissionsSalesAnalyticsUserField As System.Nullable(Of Boolean)

    Private maximumPermissionsSalesAnalyticsUserFieldSpecified As Boolean

    Private maximumPermissionsSalesConsoleField As System.Nullable(Of Boolean)

    Private maximumPermissionsSalesConsoleFieldSpecified As Boolean

    Private maximumPermissionsScheduleJobField As System.Nullable(Of Boolean)

    Private maximumPermissionsScheduleJobFieldSpecified As Boolean

    Private maximumPermissionsScheduleReportsField As System.Nullable(Of Boolean)

    Private maximumPermissionsScheduleReportsFieldSpecified As Boolean

    Private maximumPermissionsSelectFilesFromSalesforceField As System.Nullable(Of Boolean)

    Private maximumPermissionsSelectFilesFromSalesforceFieldSpecified As Boolean

    Private maximumPermissionsSendAnnouncementEmailsField As System.Nullable(Of Boolean)

    Private maximumPermissionsSendAnnouncementEmailsFieldSpecified As Boolean

    Private maximumPermissionsSendSitRequestsField As System.Nullable(Of Boolean)

    Private maximumPermissionsSendSitRequestsFieldSpecified As Boolean

    Private maximumPermissionsServiceAnalyticsUserField As System.Nullable(Of Boolean)

    Private maximumPermissionsServiceAnalyticsUserFieldSpecified As Boolean

    Private maximumPermissionsShowCompanyNameAsUserBadgeField As System.Nullable(Of Boolean)

    Private maximumPermissionsShowCompanyNameAsUserBadgeFieldSpecified As Boolean

    Private maximumPermissionsSolutionImportField As System.Nullable(Of Boolean)

    Private maximumPermissionsSolutionImportFieldSpecified As Boolean

    Private maximumPermissionsSubmitMacrosAllowedField As System.Nullable(Of Boolean)

    Private maximumPermissionsSubmitMacrosAllowedFieldSpecified As Boolean

    Private maximumPermissionsSubscribeReportToOtherUsersField As System.Nullable(Of Boolean)

    Private maximumPermissionsSubscribeReportToOtherUsersFieldSpecified As Boolean

    Private maximumPermissionsSubscribeReportsRunAsUserField As System.Nullable(Of Boolean)

    Private maximumPermissionsSubscribeReportsRunAsUserFieldSpecified As Boolean

    Private maximumPermissionsSubscribeToLightningDashboardsField As System.Nullable(Of Boolean)

    Private maximumPermissionsSubscribeToLightningDashboardsFieldSpecified As Boolean

    Private maximumPermissionsSubscribeToLightningReportsField As System.Nullable(Of Boolean)

    Private maximumPermissionsSubscribeToLightningReportsFieldSpecified As Boolean

    Private maximumPermissionsTagManagerField As System.Nullable(Of Boolean)

    Private maximumPermissionsTagManagerFieldSpecified As Boolean

    Private maximumPermissionsTransferAnyCaseField As System.Nullable(Of Boolean)

    Private maximumPermissionsTransferAnyCaseFieldSpecified As Boolean

    Private maximumPermissionsTransferAnyEntityField As System.Nullable(Of Boolean)

    Private maximumPermissionsTransferAnyEntityFieldSpecified As Boolean

    Private maximumPermissionsTransferAnyLeadField As System.Nullable(Of Boolean)

    Private maximumPermissionsTransferAnyLeadFieldSpecified As Boolean

    Private maximumPermissionsTwoFactorApiField As System.Nullable(Of Boolean)

    Private maximumPermissionsTwoFactorApiFieldSpecified As Boolean

    Private maximumPermissionsUseTeamReassignWizardsField As System.Nullable(Of Boolean)

    Private maximumPermissionsUseTeamReassignWizardsFieldSpecified As Boolean

    Private maximumPermissionsUseTemplatedAppField As System.Nullable(Of Boolean)

    Private maximumPermissionsUseTemplatedAppFieldSpecified As Boolean

    Private maximumPermissionsUseWebLinkField As System.Nullable(Of Boolean)

    Private maximumPermissionsUseWebLinkFieldSpecified As Boolean

    Private maximumPermissionsViewAllActivitiesField As System.Nullable(Of Boolean)

    Private maximumPermissionsViewAllActivitiesFieldSpecified As Boolean

    Private maximumPermissionsViewAllDataField As System.Nullable(Of Boolean)

    Private maximumPermissionsViewAllDataFieldSpecified As Boolean

    Private maximumPermissionsViewAllUsersField As System.Nullable(Of Boolean)

    Private maximumPermissionsViewAllUsersFieldSpecified As Boolean

    Private maximumPermissionsViewContentField As System.Nullable(Of Boolean)

    Private maximumPermissionsViewContentFieldSpecified As Boolean

    Private maximumPermissionsViewCustomerSentimentField As System.Nullable(Of Boolean)

    Private maximumPermissionsViewCustomerSentimentFieldSpecified As Boolean

    Private maximumPermissionsViewDataAssessmentField As System.Nullable(Of Boolean)

    Private maximumPermissionsViewDataAssessmentFieldSpecified As Boolean

    Private maximumPermissionsViewDataCategoriesField As System.Nullable(Of Boolean)

    Private maximumPermissionsViewDataCategoriesFieldSpecified As Boolean

    Private maximumPermissionsViewEncryptedDataField As System.Nullable(Of Boolean)

    Private maximumPermissionsViewEncryptedDataFieldSpecified As Boolean

    Private maximumPermissionsViewEventLogFilesField As System.Nullable(Of Boolean)

    Private maximumPermissionsViewEventLogFilesFieldSpecified As Boolean

    Private maximumPermissionsViewGlobalHeaderField As System.Nullable(Of Boolean)

    Private maximumPermissionsViewGlobalHeaderFieldSpecified As Boolean

    Private maximumPermissionsViewHealthCheckField As System.Nullable(Of Boolean)

    Private maximumPermissionsViewHealthCheckFieldSpecified As Boolean

    Private maximumPermissionsViewHelpLinkField As System.Nullable(Of Boolean)

    Private maximumPermissionsViewHelpLinkFieldSpecified As Boolean

    Private maximumPermissionsViewMyTeamsDashboardsField As System.Nullable(Of Boolean)

    Private maximumPermissionsViewMyTeamsDashboardsFieldSpecified As Boolean

    Private maximumPermissionsViewOnlyEmbeddedAppUserField As System.Nullable(Of Boolean)

    Private maximumPermissionsViewOnlyEmbeddedAppUserFieldSpecified As Boolean

    Private maximumPermissionsViewPublicDashboardsField As System.Nullable(Of Boolean)

    Private maximumPermissionsViewPublicDashboardsFieldSpecified As Boolean

    Private maximumPermissionsViewPublicReportsField As System.Nullable(Of Boolean)

    Private maximumPermissionsViewPublicReportsFieldSpecified As Boolean

    Private maximumPermissionsViewRolesField As System.Nullable(Of Boolean)

    Private maximumPermissionsViewRolesFieldSpecified As Boolean

    Private maximumPermissionsViewSetupField As System.Nullable(Of Boolean)

    Private maximumPermissionsViewSetupFieldSpecified As Boolean

    Private maximumPermissionsWaveTabularDownloadField As System.Nullable(Of Boolean)

    Private maximumPermissionsWaveTabularDownloadFieldSpecified As Boolean

    Private maximumPermissionsWaveTrendReportsField As System.Nullable(Of Boolean)

    Private maximumPermissionsWaveTrendReportsFieldSpecified As Boolean

    ''' <summary>
    ''' Nested QueryResult with no Specified flag; Nothing is sent as xsi:nil.
    ''' </summary>
    Private permissionSetLicenseAssignmentsField As QueryResult

    ''' <summary>
    ''' String member; left Nothing it is still written, as a nil element.
    ''' </summary>
    Private permissionSetLicenseKeyField As String

    ''' <summary>
    ''' Free-form string: no code here restricts it to a set of values.
    ''' </summary>
    Private statusField As String

    ''' <summary>
    ''' Timestamp gated by systemModstampFieldSpecified, like the other Nullable Date members.
    ''' </summary>
    Private systemModstampField As System.Nullable(Of Date)

    Private systemModstampFieldSpecified As Boolean

    ''' <summary>
    ''' Nothing here enforces a range or any relation to usedLicensesField; negative or inconsistent
    ''' counts are stored as given.
    ''' </summary>
    Private totalLicensesField As System.Nullable(Of Integer)

    Private totalLicensesFieldSpecified As Boolean

    ''' <summary>
    ''' Independent of totalLicensesField. VB Nullable arithmetic such as total minus used gives
    ''' Nothing when either side is Nothing, so check HasValue before deriving a remainder.
    ''' </summary>
    Private usedLicensesField As System.Nullable(Of Integer)

    Private usedLicensesFieldSpecified As Boolean

    ''' <summary>
    ''' Serialized as a nested element. With IsNullable and no Specified flag, a Nothing value is
    ''' written as xsi:nil instead of being skipped.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedBy() As User
        Get
            Return Me.createdByField
        End Get
        Set
            Me.createdByField = value
        End Set
    End Property

    ''' <summary>
    ''' Written on every serialization, as xsi:nil when Nothing; assigning it does not touch
    ''' CreatedBy.
    ''' </summary>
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
    ''' Serialized as a full xs:dateTime, unlike ExpirationDate. It is written only while
    ''' CreatedDateSpecified is True, and as xsi:nil if it is then Nothing.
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

    ''' <summary>
    ''' XmlIgnore keeps this flag out of the XML; the serializer finds it by the CreatedDate name
    ''' plus Specified and omits CreatedDate while it is False.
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

    ''' <summary>
    ''' No Specified companion: an unset value still yields a nil element in every payload.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DeveloperName() As String
        Get
            Return Me.developerNameField
        End Get
        Set
            Me.developerNameField = value
        End Set
    End Property

    ''' <summary>
    ''' DataType date makes the serializer write only the calendar date, so a value carrying a time
    ''' comes back at midnight after a round trip. Output also depends on ExpirationDateSpecified.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
    Public Property ExpirationDate() As System.Nullable(Of Date)
        Get
            Return Me.expirationDateField
        End Get
        Set
            Me.expirationDateField = value
        End Set
    End Property

    ''' <summary>
    ''' Must be set True by the caller before writing; assigning ExpirationDate alone does not raise
    ''' it.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ExpirationDateSpecified() As Boolean
        Get
            Return Me.expirationDateFieldSpecified
        End Get
        Set
            Me.expirationDateFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Nested QueryResult written as its own element, or as xsi:nil when Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property GrantedByLicenses() As QueryResult
        Get
            Return Me.grantedByLicensesField
        End Get
        Set
            Me.grantedByLicensesField = value
        End Set
    End Property

    ''' <summary>
    ''' True, False or Nothing; in a VB If test Nothing counts as False, while reading .Value on it
    ''' throws InvalidOperationException.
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

    ''' <summary>
    ''' The reader sets this True when an IsDeleted element is present, so False after a read means
    ''' the element was absent rather than False.
    ''' </summary>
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
    ''' Always serialized; Nothing becomes xsi:nil because there is no Specified flag.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Language() As String
        Get
            Return Me.languageField
        End Get
        Set
            Me.languageField = value
        End Set
    End Property

    ''' <summary>
    ''' Nested element; Nothing is written as nil. It is not synchronized with LastModifiedById.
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
    ''' Independent of LastModifiedBy; either can be set without the other.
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

    ''' <summary>
    ''' Full xs:dateTime value, sent only while LastModifiedDateSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set
            Me.lastModifiedDateField = value
        End Set
    End Property

    ''' <summary>
    ''' Left False, it keeps LastModifiedDate out of the output even when that holds a value.
    ''' </summary>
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
    ''' String member; an unset label is still emitted as a nil element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MasterLabel() As String
        Get
            Return Me.masterLabelField
        End Get
        Set
            Me.masterLabelField = value
        End Set
    End Property

    ''' <summary>
    ''' Tri-state flag: True, False or Nothing. The setter leaves
    ''' MaximumPermissionsAccessCMCSpecified alone, so set both or nothing is sent.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsAccessCMC() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsAccessCMCField
        End Get
        Set
            Me.maximumPermissionsAccessCMCField = value
        End Set
    End Property

    ''' <summary>
    ''' Defaults to False, so a new instance sends no AccessCMC element.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsAccessCMCSpecified() As Boolean
        Get
            Return Me.maximumPermissionsAccessCMCFieldSpecified
        End Get
        Set
            Me.maximumPermissionsAccessCMCFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' With its Specified flag True, a Nothing here is written as xsi:nil rather than left out.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsActivateContract() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsActivateContractField
        End Get
        Set
            Me.maximumPermissionsActivateContractField = value
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore hides this flag from the XML; the serializer pairs it with ActivateContract by
    ''' name.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsActivateContractSpecified() As Boolean
        Get
            Return Me.maximumPermissionsActivateContractFieldSpecified
        End Get
        Set
            Me.maximumPermissionsActivateContractFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' In a VB If test Nothing here counts as False; GetValueOrDefault avoids the exception that
    ''' .Value throws on Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsAddDirectMessageMembers() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsAddDirectMessageMembersField
        End Get
        Set
            Me.maximumPermissionsAddDirectMessageMembersField = value
        End Set
    End Property

    ''' <summary>
    ''' Raised by the serializer when it reads an AddDirectMessageMembers element; callers must
    ''' raise it themselves before writing.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsAddDirectMessageMembersSpecified() As Boolean
        Get
            Return Me.maximumPermissionsAddDirectMessageMembersFieldSpecified
        End Get
        Set
            Me.maximumPermissionsAddDirectMessageMembersFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' After a read, Nothing with Specified True means the element came as xsi:nil, and Specified
    ''' False means it was absent.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsAllowEmailIC() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsAllowEmailICField
        End Get
        Set
            Me.maximumPermissionsAllowEmailICField = value
        End Set
    End Property

    ''' <summary>
    ''' Clearing this drops AllowEmailIC from the output even if it holds True.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsAllowEmailICSpecified() As Boolean
        Get
            Return Me.maximumPermissionsAllowEmailICFieldSpecified
        End Get
        Set
            Me.maximumPermissionsAllowEmailICFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Only reaches the XML while MaximumPermissionsAllowLightningLoginSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsAllowLightningLogin() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsAllowLightningLoginField
        End Get
        Set
            Me.maximumPermissionsAllowLightningLoginField = value
        End Set
    End Property

    ''' <summary>
    ''' False by default, so AllowLightningLogin is omitted until a caller opts in.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsAllowLightningLoginSpecified() As Boolean
        Get
            Return Me.maximumPermissionsAllowLightningLoginFieldSpecified
        End Get
        Set
            Me.maximumPermissionsAllowLightningLoginFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Three states; False and Nothing differ on the wire (false versus xsi:nil) once the flag is
    ''' set.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsAllowViewEditConvertedLeads() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsAllowViewEditConvertedLeadsField
        End Get
        Set
            Me.maximumPermissionsAllowViewEditConvertedLeadsField = value
        End Set
    End Property

    ''' <summary>
    ''' The serializer consults this flag to decide whether AllowViewEditConvertedLeads is written
    ''' at all.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsAllowViewEditConvertedLeadsSpecified() As Boolean
        Get
            Return Me.maximumPermissionsAllowViewEditConvertedLeadsFieldSpecified
        End Get
        Set
            Me.maximumPermissionsAllowViewEditConvertedLeadsFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Assigning here does not mark the value for sending; the Specified flag below must also be
    ''' True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsApexRestServices() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsApexRestServicesField
        End Get
        Set
            Me.maximumPermissionsApexRestServicesField = value
        End Set
    End Property

    ''' <summary>
    ''' Set True by deserialization whenever an ApexRestServices element is read.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsApexRestServicesSpecified() As Boolean
        Get
            Return Me.maximumPermissionsApexRestServicesFieldSpecified
        End Get
        Set
            Me.maximumPermissionsApexRestServicesFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Worked case: setting this to True while ApiEnabledSpecified stays False produces no
    ''' ApiEnabled element. Setting the flag True as well writes true.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsApiEnabled() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsApiEnabledField
        End Get
        Set
            Me.maximumPermissionsApiEnabledField = value
        End Set
    End Property

    ''' <summary>
    ''' Gate for ApiEnabled: False omits the element, True writes the value or xsi:nil.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsApiEnabledSpecified() As Boolean
        Get
            Return Me.maximumPermissionsApiEnabledFieldSpecified
        End Get
        Set
            Me.maximumPermissionsApiEnabledFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Reading .Value when this is Nothing throws, so test HasValue or use GetValueOrDefault.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsApiUserOnly() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsApiUserOnlyField
        End Get
        Set
            Me.maximumPermissionsApiUserOnlyField = value
        End Set
    End Property

    ''' <summary>
    ''' Starts False; the class never raises it on its own.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsApiUserOnlySpecified() As Boolean
        Get
            Return Me.maximumPermissionsApiUserOnlyFieldSpecified
        End Get
        Set
            Me.maximumPermissionsApiUserOnlyFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Value and Specified flag are independent fields; keep them in step when building a request.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsAssignPermissionSets() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsAssignPermissionSetsField
        End Get
        Set
            Me.maximumPermissionsAssignPermissionSetsField = value
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore keeps this flag out of the payload; its only effect is on whether
    ''' AssignPermissionSets is written.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsAssignPermissionSetsSpecified() As Boolean
        Get
            Return Me.maximumPermissionsAssignPermissionSetsFieldSpecified
        End Get
        Set
            Me.maximumPermissionsAssignPermissionSetsFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Once the Specified flag is True, Nothing here is sent as xsi:nil.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsAssignTopics() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsAssignTopicsField
        End Get
        Set
            Me.maximumPermissionsAssignTopicsField = value
        End Set
    End Property

    ''' <summary>
    ''' Left False, AssignTopics is skipped on serialization.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsAssignTopicsSpecified() As Boolean
        Get
            Return Me.maximumPermissionsAssignTopicsFieldSpecified
        End Get
        Set
            Me.maximumPermissionsAssignTopicsFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Tri-state value; VB If treats Nothing as False, which hides the difference from an explicit
    ''' False.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsAuthorApex() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsAuthorApexField
        End Get
        Set
            Me.maximumPermissionsAuthorApexField = value
        End Set
    End Property

    ''' <summary>
    ''' The reader raises this when an AuthorApex element appears, even one marked nil.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsAuthorApexSpecified() As Boolean
        Get
            Return Me.maximumPermissionsAuthorApexFieldSpecified
        End Get
        Set
            Me.maximumPermissionsAuthorApexFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Written only while MaximumPermissionsBulkApiHardDeleteSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsBulkApiHardDelete() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsBulkApiHardDeleteField
        End Get
        Set
            Me.maximumPermissionsBulkApiHardDeleteField = value
        End Set
    End Property

    ''' <summary>
    ''' False by default; set it when BulkApiHardDelete should be sent.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsBulkApiHardDeleteSpecified() As Boolean
        Get
            Return Me.maximumPermissionsBulkApiHardDeleteFieldSpecified
        End Get
        Set
            Me.maximumPermissionsBulkApiHardDeleteFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Nothing and False serialize differently once flagged: xsi:nil versus false.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsBulkMacrosAllowed() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsBulkMacrosAllowedField
        End Get
        Set
            Me.maximumPermissionsBulkMacrosAllowedField = value
        End Set
    End Property

    ''' <summary>
    ''' The serializer looks this flag up by name to decide whether BulkMacrosAllowed is emitted.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsBulkMacrosAllowedSpecified() As Boolean
        Get
            Return Me.maximumPermissionsBulkMacrosAllowedFieldSpecified
        End Get
        Set
            Me.maximumPermissionsBulkMacrosAllowedFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' The setter only stores the value; sending it also requires CampaignInfluence2Specified to be
    ''' True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsCampaignInfluence2() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsCampaignInfluence2Field
        End Get
        Set
            Me.maximumPermissionsCampaignInfluence2Field = value
        End Set
    End Property

    ''' <summary>
    ''' Set by deserialization when a CampaignInfluence2 element is present.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsCampaignInfluence2Specified() As Boolean
        Get
            Return Me.maximumPermissionsCampaignInfluence2FieldSpecified
        End Get
        Set
            Me.maximumPermissionsCampaignInfluence2FieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' GetValueOrDefault returns False for Nothing, whereas .Value would throw.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsCanApproveFeedPost() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsCanApproveFeedPostField
        End Get
        Set
            Me.maximumPermissionsCanApproveFeedPostField = value
        End Set
    End Property

    ''' <summary>
    ''' Clearing it suppresses CanApproveFeedPost regardless of the stored value.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsCanApproveFeedPostSpecified() As Boolean
        Get
            Return Me.maximumPermissionsCanApproveFeedPostFieldSpecified
        End Get
        Set
            Me.maximumPermissionsCanApproveFeedPostFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' After a read, Specified tells an absent element apart from a nil one, and this value then
    ''' holds Nothing either way.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsCanEditDataPrepRecipe() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsCanEditDataPrepRecipeField
        End Get
        Set
            Me.maximumPermissionsCanEditDataPrepRecipeField = value
        End Set
    End Property

    ''' <summary>
    ''' Starts False, so a fresh instance omits CanEditDataPrepRecipe.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsCanEditDataPrepRecipeSpecified() As Boolean
        Get
            Return Me.maximumPermissionsCanEditDataPrepRecipeFieldSpecified
        End Get
        Set
            Me.maximumPermissionsCanEditDataPrepRecipeFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Emitted only while its Specified companion is True; Nothing then becomes xsi:nil.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsCanInsertFeedSystemFields() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsCanInsertFeedSystemFieldsField
        End Get
        Set
            Me.maximumPermissionsCanInsertFeedSystemFieldsField = value
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore keeps this flag itself out of the XML.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsCanInsertFeedSystemFieldsSpecified() As Boolean
        Get
            Return Me.maximumPermissionsCanInsertFeedSystemFieldsFieldSpecified
        End Get
        Set
            Me.maximumPermissionsCanInsertFeedSystemFieldsFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Three states; an If test folds Nothing into False.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsCanUseNewDashboardBuilder() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsCanUseNewDashboardBuilderField
        End Get
        Set
            Me.maximumPermissionsCanUseNewDashboardBuilderField = value
        End Set
    End Property

    ''' <summary>
    ''' Raised by the serializer on reading CanUseNewDashboardBuilder; callers raise it before
    ''' writing.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsCanUseNewDashboardBuilderSpecified() As Boolean
        Get
            Return Me.maximumPermissionsCanUseNewDashboardBuilderFieldSpecified
        End Get
        Set
            Me.maximumPermissionsCanUseNewDashboardBuilderFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Assigning True does not mark the value for sending; the Specified flag below must be raised
    ''' too.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsCanVerifyComment() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsCanVerifyCommentField
        End Get
        Set
            Me.maximumPermissionsCanVerifyCommentField = value
        End Set
    End Property

    ''' <summary>
    ''' False means CanVerifyComment is left out entirely.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsCanVerifyCommentSpecified() As Boolean
        Get
            Return Me.maximumPermissionsCanVerifyCommentFieldSpecified
        End Get
        Set
            Me.maximumPermissionsCanVerifyCommentFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' With the flag raised, False writes false and Nothing writes xsi:nil.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsChangeDashboardColors() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsChangeDashboardColorsField
        End Get
        Set
            Me.maximumPermissionsChangeDashboardColorsField = value
        End Set
    End Property

    ''' <summary>
    ''' Defaults to False; nothing in the class changes it.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsChangeDashboardColorsSpecified() As Boolean
        Get
            Return Me.maximumPermissionsChangeDashboardColorsFieldSpecified
        End Get
        Set
            Me.maximumPermissionsChangeDashboardColorsFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' .Value on Nothing throws InvalidOperationException; check HasValue first.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsChatterComposeUiCodesnippet() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsChatterComposeUiCodesnippetField
        End Get
        Set
            Me.maximumPermissionsChatterComposeUiCodesnippetField = value
        End Set
    End Property

    ''' <summary>
    ''' Controls whether ChatterComposeUiCodesnippet appears in the output.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsChatterComposeUiCodesnippetSpecified() As Boolean
        Get
            Return Me.maximumPermissionsChatterComposeUiCodesnippetFieldSpecified
        End Get
        Set
            Me.maximumPermissionsChatterComposeUiCodesnippetFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Stored and serialized separately from its Specified flag, which must be set as well.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsChatterEditOwnPost() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsChatterEditOwnPostField
        End Get
        Set
            Me.maximumPermissionsChatterEditOwnPostField = value
        End Set
    End Property

    ''' <summary>
    ''' The reader sets it True when ChatterEditOwnPost is present.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsChatterEditOwnPostSpecified() As Boolean
        Get
            Return Me.maximumPermissionsChatterEditOwnPostFieldSpecified
        End Get
        Set
            Me.maximumPermissionsChatterEditOwnPostFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' After deserialization, Nothing plus Specified True means a nil element arrived.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsChatterEditOwnRecordPost() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsChatterEditOwnRecordPostField
        End Get
        Set
            Me.maximumPermissionsChatterEditOwnRecordPostField = value
        End Set
    End Property

    ''' <summary>
    ''' Clearing it omits ChatterEditOwnRecordPost even when the value is True.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsChatterEditOwnRecordPostSpecified() As Boolean
        Get
            Return Me.maximumPermissionsChatterEditOwnRecordPostFieldSpecified
        End Get
        Set
            Me.maximumPermissionsChatterEditOwnRecordPostFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Written only while the matching Specified flag is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsChatterFileLink() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsChatterFileLinkField
        End Get
        Set
            Me.maximumPermissionsChatterFileLinkField = value
        End Set
    End Property

    ''' <summary>
    ''' Starts False, so ChatterFileLink is not sent by default.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsChatterFileLinkSpecified() As Boolean
        Get
            Return Me.maximumPermissionsChatterFileLinkFieldSpecified
        End Get
        Set
            Me.maximumPermissionsChatterFileLinkFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Tri-state; GetValueOrDefault maps Nothing to False without throwing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsChatterForSharePoint() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsChatterForSharePointField
        End Get
        Set
            Me.maximumPermissionsChatterForSharePointField = value
        End Set
    End Property

    ''' <summary>
    ''' The serializer pairs this with ChatterForSharePoint by name; XmlIgnore keeps it out of the
    ''' XML.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsChatterForSharePointSpecified() As Boolean
        Get
            Return Me.maximumPermissionsChatterForSharePointFieldSpecified
        End Get
        Set
            Me.maximumPermissionsChatterForSharePointFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Becomes xsi:nil on the wire if Nothing while its flag is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsChatterInternalUser() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsChatterInternalUserField
        End Get
        Set
            Me.maximumPermissionsChatterInternalUserField = value
        End Set
    End Property

    ''' <summary>
    ''' Raised by the reader whenever ChatterInternalUser is read.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsChatterInternalUserSpecified() As Boolean
        Get
            Return Me.maximumPermissionsChatterInternalUserFieldSpecified
        End Get
        Set
            Me.maximumPermissionsChatterInternalUserFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' The setter leaves the Specified flag untouched; raise it too or nothing is sent.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsChatterInviteExternalUsers() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsChatterInviteExternalUsersField
        End Get
        Set
            Me.maximumPermissionsChatterInviteExternalUsersField = value
        End Set
    End Property

    ''' <summary>
    ''' False by default, so ChatterInviteExternalUsers is omitted.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsChatterInviteExternalUsersSpecified() As Boolean
        Get
            Return Me.maximumPermissionsChatterInviteExternalUsersFieldSpecified
        End Get
        Set
            Me.maximumPermissionsChatterInviteExternalUsersFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' VB If treats Nothing as False here, which masks a missing value.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsChatterOwnGroups() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsChatterOwnGroupsField
        End Get
        Set
            Me.maximumPermissionsChatterOwnGroupsField = value
        End Set
    End Property

    ''' <summary>
    ''' Decides whether ChatterOwnGroups is emitted at all.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsChatterOwnGroupsSpecified() As Boolean
        Get
            Return Me.maximumPermissionsChatterOwnGroupsFieldSpecified
        End Get
        Set
            Me.maximumPermissionsChatterOwnGroupsFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Nothing and False are distinct states and serialize differently once flagged.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsConfigCustomRecs() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsConfigCustomRecsField
        End Get
        Set
            Me.maximumPermissionsConfigCustomRecsField = value
        End Set
    End Property

    ''' <summary>
    ''' Deserialization sets this when ConfigCustomRecs is present; callers set it before writing.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsConfigCustomRecsSpecified() As Boolean
        Get
            Return Me.maximumPermissionsConfigCustomRecsFieldSpecified
        End Get
        Set
            Me.maximumPermissionsConfigCustomRecsFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Reading .Value on Nothing throws; use HasValue or GetValueOrDefault.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsConnectOrgToEnvironmentHub() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsConnectOrgToEnvironmentHubField
        End Get
        Set
            Me.maximumPermissionsConnectOrgToEnvironmentHubField = value
        End Set
    End Property

    ''' <summary>
    ''' Left False, ConnectOrgToEnvironmentHub is skipped.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsConnectOrgToEnvironmentHubSpecified() As Boolean
        Get
            Return Me.maximumPermissionsConnectOrgToEnvironmentHubFieldSpecified
        End Get
        Set
            Me.maximumPermissionsConnectOrgToEnvironmentHubFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Sent only while MaximumPermissionsContentAdministratorSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsContentAdministrator() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsContentAdministratorField
        End Get
        Set
            Me.maximumPermissionsContentAdministratorField = value
        End Set
    End Property

    ''' <summary>
    ''' Starts False and is never raised by the class.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsContentAdministratorSpecified() As Boolean
        Get
            Return Me.maximumPermissionsContentAdministratorFieldSpecified
        End Get
        Set
            Me.maximumPermissionsContentAdministratorFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' With the flag set, Nothing goes out as xsi:nil rather than being dropped.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsContentHubUser() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsContentHubUserField
        End Get
        Set
            Me.maximumPermissionsContentHubUserField = value
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore hides the flag; it only gates ContentHubUser.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsContentHubUserSpecified() As Boolean
        Get
            Return Me.maximumPermissionsContentHubUserFieldSpecified
        End Get
        Set
            Me.maximumPermissionsContentHubUserFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Value and flag are separate fields; assign both when building a request.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsContentWorkspaces() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsContentWorkspacesField
        End Get
        Set
            Me.maximumPermissionsContentWorkspacesField = value
        End Set
    End Property

    ''' <summary>
    ''' The reader raises it on seeing ContentWorkspaces.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsContentWorkspacesSpecified() As Boolean
        Get
            Return Me.maximumPermissionsContentWorkspacesFieldSpecified
        End Get
        Set
            Me.maximumPermissionsContentWorkspacesFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Tri-state; an If test cannot tell Nothing from False.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsConvertLeads() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsConvertLeadsField
        End Get
        Set
            Me.maximumPermissionsConvertLeadsField = value
        End Set
    End Property

    ''' <summary>
    ''' Clearing it drops ConvertLeads from the output.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsConvertLeadsSpecified() As Boolean
        Get
            Return Me.maximumPermissionsConvertLeadsFieldSpecified
        End Get
        Set
            Me.maximumPermissionsConvertLeadsFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' After a read, the Specified flag separates an absent element from an explicit nil.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsCreateCustomizeDashboards() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsCreateCustomizeDashboardsField
        End Get
        Set
            Me.maximumPermissionsCreateCustomizeDashboardsField = value
        End Set
    End Property

    ''' <summary>
    ''' False by default, so CreateCustomizeDashboards is omitted until a caller sets it.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsCreateCustomizeDashboardsSpecified() As Boolean
        Get
            Return Me.maximumPermissionsCreateCustomizeDashboardsFieldSpecified
        End Get
        Set
            Me.maximumPermissionsCreateCustomizeDashboardsFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Written only while its Specified flag is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsCreateCustomizeFilters() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsCreateCustomizeFiltersField
        End Get
        Set
            Me.maximumPermissionsCreateCustomizeFiltersField = value
        End Set
    End Property

    ''' <summary>
    ''' The serializer checks this by name to decide whether CreateCustomizeFilters is written.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsCreateCustomizeFiltersSpecified() As Boolean
        Get
            Return Me.maximumPermissionsCreateCustomizeFiltersFieldSpecified
        End Get
        Set
            Me.maximumPermissionsCreateCustomizeFiltersFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' GetValueOrDefault gives False for Nothing; .Value would throw.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsCreateCustomizeReports() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsCreateCustomizeReportsField
        End Get
        Set
            Me.maximumPermissionsCreateCustomizeReportsField = value
        End Set
    End Property

    ''' <summary>
    ''' Deserialization sets it when CreateCustomizeReports appears.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsCreateCustomizeReportsSpecified() As Boolean
        Get
            Return Me.maximumPermissionsCreateCustomizeReportsFieldSpecified
        End Get
        Set
            Me.maximumPermissionsCreateCustomizeReportsFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Nothing serializes as xsi:nil once the flag is raised.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsCreateDashboardFolders() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsCreateDashboardFoldersField
        End Get
        Set
            Me.maximumPermissionsCreateDashboardFoldersField = value
        End Set
    End Property

    ''' <summary>
    ''' Left False, CreateDashboardFolders never reaches the XML.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsCreateDashboardFoldersSpecified() As Boolean
        Get
            Return Me.maximumPermissionsCreateDashboardFoldersFieldSpecified
        End Get
        Set
            Me.maximumPermissionsCreateDashboardFoldersFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' The setter stores only the value; CreatePackagingSpecified must be set as well.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsCreatePackaging() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsCreatePackagingField
        End Get
        Set
            Me.maximumPermissionsCreatePackagingField = value
        End Set
    End Property

    ''' <summary>
    ''' Starts False; the class does not raise it.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsCreatePackagingSpecified() As Boolean
        Get
            Return Me.maximumPermissionsCreatePackagingFieldSpecified
        End Get
        Set
            Me.maximumPermissionsCreatePackagingFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Three states: True, False and Nothing, each sent differently when flagged.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsCreateReportFolders() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsCreateReportFoldersField
        End Get
        Set
            Me.maximumPermissionsCreateReportFoldersField = value
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore keeps this out of the payload; it gates CreateReportFolders.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsCreateReportFoldersSpecified() As Boolean
        Get
            Return Me.maximumPermissionsCreateReportFoldersFieldSpecified
        End Get
        Set
            Me.maximumPermissionsCreateReportFoldersFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' .Value on Nothing throws InvalidOperationException.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsCreateReportInLightning() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsCreateReportInLightningField
        End Get
        Set
            Me.maximumPermissionsCreateReportInLightningField = value
        End Set
    End Property

    ''' <summary>
    ''' Raised by the reader when CreateReportInLightning is read.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsCreateReportInLightningSpecified() As Boolean
        Get
            Return Me.maximumPermissionsCreateReportInLightningFieldSpecified
        End Get
        Set
            Me.maximumPermissionsCreateReportInLightningFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Sent only while MaximumPermissionsCreateTopicsSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsCreateTopics() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsCreateTopicsField
        End Get
        Set
            Me.maximumPermissionsCreateTopicsField = value
        End Set
    End Property

    ''' <summary>
    ''' Clearing it omits CreateTopics whatever the value.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsCreateTopicsSpecified() As Boolean
        Get
            Return Me.maximumPermissionsCreateTopicsFieldSpecified
        End Get
        Set
            Me.maximumPermissionsCreateTopicsFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' VB If folds Nothing into False, so compare HasValue when the difference matters.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsCreateWorkBadgeDefinition() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsCreateWorkBadgeDefinitionField
        End Get
        Set
            Me.maximumPermissionsCreateWorkBadgeDefinitionField = value
        End Set
    End Property

    ''' <summary>
    ''' False by default, so CreateWorkBadgeDefinition is not written.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsCreateWorkBadgeDefinitionSpecified() As Boolean
        Get
            Return Me.maximumPermissionsCreateWorkBadgeDefinitionFieldSpecified
        End Get
        Set
            Me.maximumPermissionsCreateWorkBadgeDefinitionFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' With the flag raised, False writes false and Nothing writes xsi:nil.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsCreateWorkspaces() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsCreateWorkspacesField
        End Get
        Set
            Me.maximumPermissionsCreateWorkspacesField = value
        End Set
    End Property

    ''' <summary>
    ''' The serializer reads this to decide whether CreateWorkspaces is written.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsCreateWorkspacesSpecified() As Boolean
        Get
            Return Me.maximumPermissionsCreateWorkspacesFieldSpecified
        End Get
        Set
            Me.maximumPermissionsCreateWorkspacesFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Assigning a value does not raise the Specified flag; do both.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsCustomMobileAppsAccess() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsCustomMobileAppsAccessField
        End Get
        Set
            Me.maximumPermissionsCustomMobileAppsAccessField = value
        End Set
    End Property

    ''' <summary>
    ''' Deserialization raises it when CustomMobileAppsAccess is present.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsCustomMobileAppsAccessSpecified() As Boolean
        Get
            Return Me.maximumPermissionsCustomMobileAppsAccessFieldSpecified
        End Get
        Set
            Me.maximumPermissionsCustomMobileAppsAccessFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' After a read, Nothing with the flag False means the element was absent.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsCustomSidebarOnAllPages() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsCustomSidebarOnAllPagesField
        End Get
        Set
            Me.maximumPermissionsCustomSidebarOnAllPagesField = value
        End Set
    End Property

    ''' <summary>
    ''' Left False, CustomSidebarOnAllPages is omitted.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsCustomSidebarOnAllPagesSpecified() As Boolean
        Get
            Return Me.maximumPermissionsCustomSidebarOnAllPagesFieldSpecified
        End Get
        Set
            Me.maximumPermissionsCustomSidebarOnAllPagesFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Written only while its companion flag is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsCustomizeApplication() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsCustomizeApplicationField
        End Get
        Set
            Me.maximumPermissionsCustomizeApplicationField = value
        End Set
    End Property

    ''' <summary>
    ''' Starts False; nothing here sets it.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsCustomizeApplicationSpecified() As Boolean
        Get
            Return Me.maximumPermissionsCustomizeApplicationFieldSpecified
        End Get
        Set
            Me.maximumPermissionsCustomizeApplicationFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' GetValueOrDefault avoids the exception .Value throws on Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsDataExport() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsDataExportField
        End Get
        Set
            Me.maximumPermissionsDataExportField = value
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore hides this flag; its only effect is on DataExport.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsDataExportSpecified() As Boolean
        Get
            Return Me.maximumPermissionsDataExportFieldSpecified
        End Get
        Set
            Me.maximumPermissionsDataExportFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Becomes xsi:nil when Nothing and flagged.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsDelegatedPortalUserAdmin() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsDelegatedPortalUserAdminField
        End Get
        Set
            Me.maximumPermissionsDelegatedPortalUserAdminField = value
        End Set
    End Property

    ''' <summary>
    ''' Raised by the reader on DelegatedPortalUserAdmin.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsDelegatedPortalUserAdminSpecified() As Boolean
        Get
            Return Me.maximumPermissionsDelegatedPortalUserAdminFieldSpecified
        End Get
        Set
            Me.maximumPermissionsDelegatedPortalUserAdminFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Separate from its flag; the setter does not mark it for sending.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsDelegatedTwoFactor() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsDelegatedTwoFactorField
        End Get
        Set
            Me.maximumPermissionsDelegatedTwoFactorField = value
        End Set
    End Property

    ''' <summary>
    ''' Clearing it drops DelegatedTwoFactor from the output.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsDelegatedTwoFactorSpecified() As Boolean
        Get
            Return Me.maximumPermissionsDelegatedTwoFactorFieldSpecified
        End Get
        Set
            Me.maximumPermissionsDelegatedTwoFactorFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Tri-state value; an If test reads Nothing as False.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsDeleteActivatedContract() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsDeleteActivatedContractField
        End Get
        Set
            Me.maximumPermissionsDeleteActivatedContractField = value
        End Set
    End Property

    ''' <summary>
    ''' False by default, so DeleteActivatedContract is not sent.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsDeleteActivatedContractSpecified() As Boolean
        Get
            Return Me.maximumPermissionsDeleteActivatedContractFieldSpecified
        End Get
        Set
            Me.maximumPermissionsDeleteActivatedContractFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Only serialized while MaximumPermissionsDeleteTopicsSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsDeleteTopics() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsDeleteTopicsField
        End Get
        Set
            Me.maximumPermissionsDeleteTopicsField = value
        End Set
    End Property

    ''' <summary>
    ''' Decides whether DeleteTopics is written.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsDeleteTopicsSpecified() As Boolean
        Get
            Return Me.maximumPermissionsDeleteTopicsFieldSpecified
        End Get
        Set
            Me.maximumPermissionsDeleteTopicsFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' .Value throws on Nothing; test HasValue first.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsDistributeFromPersWksp() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsDistributeFromPersWkspField
        End Get
        Set
            Me.maximumPermissionsDistributeFromPersWkspField = value
        End Set
    End Property

    ''' <summary>
    ''' Set by deserialization when DistributeFromPersWksp arrives.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsDistributeFromPersWkspSpecified() As Boolean
        Get
            Return Me.maximumPermissionsDistributeFromPersWkspFieldSpecified
        End Get
        Set
            Me.maximumPermissionsDistributeFromPersWkspFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Nothing and False differ on the wire once the flag is set.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsEditBrandTemplates() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsEditBrandTemplatesField
        End Get
        Set
            Me.maximumPermissionsEditBrandTemplatesField = value
        End Set
    End Property

    ''' <summary>
    ''' Left False, EditBrandTemplates is skipped.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsEditBrandTemplatesSpecified() As Boolean
        Get
            Return Me.maximumPermissionsEditBrandTemplatesFieldSpecified
        End Get
        Set
            Me.maximumPermissionsEditBrandTemplatesFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' The setter leaves EditCaseCommentsSpecified unchanged; raise it for the value to be sent.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsEditCaseComments() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsEditCaseCommentsField
        End Get
        Set
            Me.maximumPermissionsEditCaseCommentsField = value
        End Set
    End Property

    ''' <summary>
    ''' Starts False and stays so until a caller or the reader sets it.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsEditCaseCommentsSpecified() As Boolean
        Get
            Return Me.maximumPermissionsEditCaseCommentsFieldSpecified
        End Get
        Set
            Me.maximumPermissionsEditCaseCommentsFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' After a read, Specified True with Nothing means a nil element came in.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsEditEvent() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsEditEventField
        End Get
        Set
            Me.maximumPermissionsEditEventField = value
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore keeps this out of the XML; it gates EditEvent.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsEditEventSpecified() As Boolean
        Get
            Return Me.maximumPermissionsEditEventFieldSpecified
        End Get
        Set
            Me.maximumPermissionsEditEventFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Written only when its Specified flag is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsEditHtmlTemplates() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsEditHtmlTemplatesField
        End Get
        Set
            Me.maximumPermissionsEditHtmlTemplatesField = value
        End Set
    End Property

    ''' <summary>
    ''' Raised by the reader on EditHtmlTemplates.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsEditHtmlTemplatesSpecified() As Boolean
        Get
            Return Me.maximumPermissionsEditHtmlTemplatesFieldSpecified
        End Get
        Set
            Me.maximumPermissionsEditHtmlTemplatesFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' GetValueOrDefault maps Nothing to False without throwing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsEditMyDashboards() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsEditMyDashboardsField
        End Get
        Set
            Me.maximumPermissionsEditMyDashboardsField = value
        End Set
    End Property

    ''' <summary>
    ''' Clearing it omits EditMyDashboards.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsEditMyDashboardsSpecified() As Boolean
        Get
            Return Me.maximumPermissionsEditMyDashboardsFieldSpecified
        End Get
        Set
            Me.maximumPermissionsEditMyDashboardsFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Flagged and Nothing, this is written as xsi:nil.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsEditMyReports() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsEditMyReportsField
        End Get
        Set
            Me.maximumPermissionsEditMyReportsField = value
        End Set
    End Property

    ''' <summary>
    ''' False by default, so EditMyReports is not emitted.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsEditMyReportsSpecified() As Boolean
        Get
            Return Me.maximumPermissionsEditMyReportsFieldSpecified
        End Get
        Set
            Me.maximumPermissionsEditMyReportsFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Assigning the value alone does not send it; the Specified flag below must be True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsEditOppLineItemUnitPrice() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsEditOppLineItemUnitPriceField
        End Get
        Set
            Me.maximumPermissionsEditOppLineItemUnitPriceField = value
        End Set
    End Property

    ''' <summary>
    ''' The serializer consults this to decide on EditOppLineItemUnitPrice.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsEditOppLineItemUnitPriceSpecified() As Boolean
        Get
            Return Me.maximumPermissionsEditOppLineItemUnitPriceFieldSpecified
        End Get
        Set
            Me.maximumPermissionsEditOppLineItemUnitPriceFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Three states; an If test cannot see the difference between Nothing and False.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsEditPublicDocuments() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsEditPublicDocumentsField
        End Get
        Set
            Me.maximumPermissionsEditPublicDocumentsField = value
        End Set
    End Property

    ''' <summary>
    ''' Deserialization sets it when EditPublicDocuments is read.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsEditPublicDocumentsSpecified() As Boolean
        Get
            Return Me.maximumPermissionsEditPublicDocumentsFieldSpecified
        End Get
        Set
            Me.maximumPermissionsEditPublicDocumentsFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Sent only while its companion flag is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsEditPublicFilters() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsEditPublicFiltersField
        End Get
        Set
            Me.maximumPermissionsEditPublicFiltersField = value
        End Set
    End Property

    ''' <summary>
    ''' Left False, EditPublicFilters is omitted.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsEditPublicFiltersSpecified() As Boolean
        Get
            Return Me.maximumPermissionsEditPublicFiltersFieldSpecified
        End Get
        Set
            Me.maximumPermissionsEditPublicFiltersFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' .Value throws InvalidOperationException on Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsEditPublicTemplates() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsEditPublicTemplatesField
        End Get
        Set
            Me.maximumPermissionsEditPublicTemplatesField = value
        End Set
    End Property

    ''' <summary>
    ''' Starts False; the class never raises it.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsEditPublicTemplatesSpecified() As Boolean
        Get
            Return Me.maximumPermissionsEditPublicTemplatesFieldSpecified
        End Get
        Set
            Me.maximumPermissionsEditPublicTemplatesFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' With the flag raised, False writes false and Nothing writes xsi:nil.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsEditReadonlyFields() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsEditReadonlyFieldsField
        End Get
        Set
            Me.maximumPermissionsEditReadonlyFieldsField = value
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore hides this flag; it only decides whether EditReadonlyFields is written.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsEditReadonlyFieldsSpecified() As Boolean
        Get
            Return Me.maximumPermissionsEditReadonlyFieldsFieldSpecified
        End Get
        Set
            Me.maximumPermissionsEditReadonlyFieldsFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Value and flag are stored separately; keep them consistent.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsEditTask() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsEditTaskField
        End Get
        Set
            Me.maximumPermissionsEditTaskField = value
        End Set
    End Property

    ''' <summary>
    ''' Raised by the reader on EditTask.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsEditTaskSpecified() As Boolean
        Get
            Return Me.maximumPermissionsEditTaskFieldSpecified
        End Get
        Set
            Me.maximumPermissionsEditTaskFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' After a read, a False flag means EditTopics was not in the input.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsEditTopics() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsEditTopicsField
        End Get
        Set
            Me.maximumPermissionsEditTopicsField = value
        End Set
    End Property

    ''' <summary>
    ''' Clearing it drops EditTopics from the output.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsEditTopicsSpecified() As Boolean
        Get
            Return Me.maximumPermissionsEditTopicsFieldSpecified
        End Get
        Set
            Me.maximumPermissionsEditTopicsFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Written only while MaximumPermissionsEmailAdministrationSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsEmailAdministration() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsEmailAdministrationField
        End Get
        Set
            Me.maximumPermissionsEmailAdministrationField = value
        End Set
    End Property

    ''' <summary>
    ''' False by default, so EmailAdministration is omitted.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsEmailAdministrationSpecified() As Boolean
        Get
            Return Me.maximumPermissionsEmailAdministrationFieldSpecified
        End Get
        Set
            Me.maximumPermissionsEmailAdministrationFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' GetValueOrDefault returns False for Nothing; .Value would throw.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsEmailMass() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsEmailMassField
        End Get
        Set
            Me.maximumPermissionsEmailMassField = value
        End Set
    End Property

    ''' <summary>
    ''' Decides whether EmailMass is serialized.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsEmailMassSpecified() As Boolean
        Get
            Return Me.maximumPermissionsEmailMassFieldSpecified
        End Get
        Set
            Me.maximumPermissionsEmailMassFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Becomes xsi:nil when Nothing and flagged.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsEmailSingle() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsEmailSingleField
        End Get
        Set
            Me.maximumPermissionsEmailSingleField = value
        End Set
    End Property

    ''' <summary>
    ''' Set by deserialization when EmailSingle is present.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsEmailSingleSpecified() As Boolean
        Get
            Return Me.maximumPermissionsEmailSingleFieldSpecified
        End Get
        Set
            Me.maximumPermissionsEmailSingleFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' The setter does not raise the Specified flag; set it too.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsEmailTemplateManagement() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsEmailTemplateManagementField
        End Get
        Set
            Me.maximumPermissionsEmailTemplateManagementField = value
        End Set
    End Property

    ''' <summary>
    ''' Left False, EmailTemplateManagement is not written.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsEmailTemplateManagementSpecified() As Boolean
        Get
            Return Me.maximumPermissionsEmailTemplateManagementFieldSpecified
        End Get
        Set
            Me.maximumPermissionsEmailTemplateManagementFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Tri-state; VB If treats Nothing as False.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsEnableCommunityAppLauncher() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsEnableCommunityAppLauncherField
        End Get
        Set
            Me.maximumPermissionsEnableCommunityAppLauncherField = value
        End Set
    End Property

    ''' <summary>
    ''' Starts False and is not raised by the class.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsEnableCommunityAppLauncherSpecified() As Boolean
        Get
            Return Me.maximumPermissionsEnableCommunityAppLauncherFieldSpecified
        End Get
        Set
            Me.maximumPermissionsEnableCommunityAppLauncherFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Only sent while its Specified flag is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsEnableNotifications() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsEnableNotificationsField
        End Get
        Set
            Me.maximumPermissionsEnableNotificationsField = value
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore keeps this out of the XML; it gates EnableNotifications.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsEnableNotificationsSpecified() As Boolean
        Get
            Return Me.maximumPermissionsEnableNotificationsFieldSpecified
        End Get
        Set
            Me.maximumPermissionsEnableNotificationsFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' .Value on Nothing throws; check HasValue.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsExportReport() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsExportReportField
        End Get
        Set
            Me.maximumPermissionsExportReportField = value
        End Set
    End Property

    ''' <summary>
    ''' Raised by the reader when ExportReport is read.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsExportReportSpecified() As Boolean
        Get
            Return Me.maximumPermissionsExportReportFieldSpecified
        End Get
        Set
            Me.maximumPermissionsExportReportFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Nothing and False serialize differently once flagged.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsFeedPinning() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsFeedPinningField
        End Get
        Set
            Me.maximumPermissionsFeedPinningField = value
        End Set
    End Property

    ''' <summary>
    ''' Clearing it omits FeedPinning whatever the value.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsFeedPinningSpecified() As Boolean
        Get
            Return Me.maximumPermissionsFeedPinningFieldSpecified
        End Get
        Set
            Me.maximumPermissionsFeedPinningFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Assigning it leaves FlowUFLRequiredSpecified as it was.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsFlowUFLRequired() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsFlowUFLRequiredField
        End Get
        Set
            Me.maximumPermissionsFlowUFLRequiredField = value
        End Set
    End Property

    ''' <summary>
    ''' False by default, so FlowUFLRequired is not sent.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsFlowUFLRequiredSpecified() As Boolean
        Get
            Return Me.maximumPermissionsFlowUFLRequiredFieldSpecified
        End Get
        Set
            Me.maximumPermissionsFlowUFLRequiredFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' After a read, Nothing with a True flag means an explicit nil.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsForceTwoFactor() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsForceTwoFactorField
        End Get
        Set
            Me.maximumPermissionsForceTwoFactorField = value
        End Set
    End Property

    ''' <summary>
    ''' The serializer reads this to decide whether ForceTwoFactor is written.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsForceTwoFactorSpecified() As Boolean
        Get
            Return Me.maximumPermissionsForceTwoFactorFieldSpecified
        End Get
        Set
            Me.maximumPermissionsForceTwoFactorFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Written only while its companion flag is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsGovernNetworks() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsGovernNetworksField
        End Get
        Set
            Me.maximumPermissionsGovernNetworksField = value
        End Set
    End Property

    ''' <summary>
    ''' Deserialization raises it when GovernNetworks appears.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsGovernNetworksSpecified() As Boolean
        Get
            Return Me.maximumPermissionsGovernNetworksFieldSpecified
        End Get
        Set
            Me.maximumPermissionsGovernNetworksFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' GetValueOrDefault avoids the throw that .Value gives on Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsHasFileSync() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsHasFileSyncField
        End Get
        Set
            Me.maximumPermissionsHasFileSyncField = value
        End Set
    End Property

    ''' <summary>
    ''' Left False, HasFileSync is skipped.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsHasFileSyncSpecified() As Boolean
        Get
            Return Me.maximumPermissionsHasFileSyncFieldSpecified
        End Get
        Set
            Me.maximumPermissionsHasFileSyncFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Flagged and Nothing, this becomes xsi:nil.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsHideReadByList() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsHideReadByListField
        End Get
        Set
            Me.maximumPermissionsHideReadByListField = value
        End Set
    End Property

    ''' <summary>
    ''' Starts False; nothing here changes it.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsHideReadByListSpecified() As Boolean
        Get
            Return Me.maximumPermissionsHideReadByListFieldSpecified
        End Get
        Set
            Me.maximumPermissionsHideReadByListFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Separate from its flag; set both to send a value.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsIdentityConnect() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsIdentityConnectField
        End Get
        Set
            Me.maximumPermissionsIdentityConnectField = value
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore hides this flag; it only gates IdentityConnect.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsIdentityConnectSpecified() As Boolean
        Get
            Return Me.maximumPermissionsIdentityConnectFieldSpecified
        End Get
        Set
            Me.maximumPermissionsIdentityConnectFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Three states; an If test reads Nothing as False.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsIdentityEnabled() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsIdentityEnabledField
        End Get
        Set
            Me.maximumPermissionsIdentityEnabledField = value
        End Set
    End Property

    ''' <summary>
    ''' Raised by the reader on IdentityEnabled.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsIdentityEnabledSpecified() As Boolean
        Get
            Return Me.maximumPermissionsIdentityEnabledFieldSpecified
        End Get
        Set
            Me.maximumPermissionsIdentityEnabledFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Sent only while MaximumPermissionsImportCustomObjectsSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsImportCustomObjects() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsImportCustomObjectsField
        End Get
        Set
            Me.maximumPermissionsImportCustomObjectsField = value
        End Set
    End Property

    ''' <summary>
    ''' Clearing it drops ImportCustomObjects.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsImportCustomObjectsSpecified() As Boolean
        Get
            Return Me.maximumPermissionsImportCustomObjectsFieldSpecified
        End Get
        Set
            Me.maximumPermissionsImportCustomObjectsFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' .Value throws InvalidOperationException on Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsImportLeads() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsImportLeadsField
        End Get
        Set
            Me.maximumPermissionsImportLeadsField = value
        End Set
    End Property

    ''' <summary>
    ''' False by default, so ImportLeads is omitted.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsImportLeadsSpecified() As Boolean
        Get
            Return Me.maximumPermissionsImportLeadsFieldSpecified
        End Get
        Set
            Me.maximumPermissionsImportLeadsFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' With the flag raised, False writes false and Nothing writes xsi:nil.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsImportPersonal() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsImportPersonalField
        End Get
        Set
            Me.maximumPermissionsImportPersonalField = value
        End Set
    End Property

    ''' <summary>
    ''' Decides whether ImportPersonal is written.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsImportPersonalSpecified() As Boolean
        Get
            Return Me.maximumPermissionsImportPersonalFieldSpecified
        End Get
        Set
            Me.maximumPermissionsImportPersonalFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' The setter leaves the Specified flag unchanged.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsInboundMigrationToolsUser() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsInboundMigrationToolsUserField
        End Get
        Set
            Me.maximumPermissionsInboundMigrationToolsUserField = value
        End Set
    End Property

    ''' <summary>
    ''' Set by deserialization when InboundMigrationToolsUser is present.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsInboundMigrationToolsUserSpecified() As Boolean
        Get
            Return Me.maximumPermissionsInboundMigrationToolsUserFieldSpecified
        End Get
        Set
            Me.maximumPermissionsInboundMigrationToolsUserFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' After a read, a False flag means InsightsAppAdmin was absent.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsInsightsAppAdmin() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsInsightsAppAdminField
        End Get
        Set
            Me.maximumPermissionsInsightsAppAdminField = value
        End Set
    End Property

    ''' <summary>
    ''' Left False, InsightsAppAdmin is not emitted.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsInsightsAppAdminSpecified() As Boolean
        Get
            Return Me.maximumPermissionsInsightsAppAdminFieldSpecified
        End Get
        Set
            Me.maximumPermissionsInsightsAppAdminFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Written only while its Specified flag is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsInsightsAppDashboardEditor() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsInsightsAppDashboardEditorField
        End Get
        Set
            Me.maximumPermissionsInsightsAppDashboardEditorField = value
        End Set
    End Property

    ''' <summary>
    ''' Starts False and is never raised by the class.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsInsightsAppDashboardEditorSpecified() As Boolean
        Get
            Return Me.maximumPermissionsInsightsAppDashboardEditorFieldSpecified
        End Get
        Set
            Me.maximumPermissionsInsightsAppDashboardEditorFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' GetValueOrDefault maps Nothing to False safely.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsInsightsAppEltEditor() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsInsightsAppEltEditorField
        End Get
        Set
            Me.maximumPermissionsInsightsAppEltEditorField = value
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore keeps this flag out of the XML; it gates InsightsAppEltEditor.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsInsightsAppEltEditorSpecified() As Boolean
        Get
            Return Me.maximumPermissionsInsightsAppEltEditorFieldSpecified
        End Get
        Set
            Me.maximumPermissionsInsightsAppEltEditorFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Becomes xsi:nil when Nothing and flagged.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsInsightsAppUploadUser() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsInsightsAppUploadUserField
        End Get
        Set
            Me.maximumPermissionsInsightsAppUploadUserField = value
        End Set
    End Property

    ''' <summary>
    ''' Raised by the reader on InsightsAppUploadUser.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsInsightsAppUploadUserSpecified() As Boolean
        Get
            Return Me.maximumPermissionsInsightsAppUploadUserFieldSpecified
        End Get
        Set
            Me.maximumPermissionsInsightsAppUploadUserFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Assigning a value does not mark it for sending.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsInsightsAppUser() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsInsightsAppUserField
        End Get
        Set
            Me.maximumPermissionsInsightsAppUserField = value
        End Set
    End Property

    ''' <summary>
    ''' Clearing it omits InsightsAppUser.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsInsightsAppUserSpecified() As Boolean
        Get
            Return Me.maximumPermissionsInsightsAppUserFieldSpecified
        End Get
        Set
            Me.maximumPermissionsInsightsAppUserFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Tri-state; VB If hides the difference between Nothing and False.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsInsightsCreateApplication() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsInsightsCreateApplicationField
        End Get
        Set
            Me.maximumPermissionsInsightsCreateApplicationField = value
        End Set
    End Property

    ''' <summary>
    ''' False by default, so InsightsCreateApplication is not sent.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsInsightsCreateApplicationSpecified() As Boolean
        Get
            Return Me.maximumPermissionsInsightsCreateApplicationFieldSpecified
        End Get
        Set
            Me.maximumPermissionsInsightsCreateApplicationFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Sent only while MaximumPermissionsInstallPackagingSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsInstallPackaging() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsInstallPackagingField
        End Get
        Set
            Me.maximumPermissionsInstallPackagingField = value
        End Set
    End Property

    ''' <summary>
    ''' The serializer checks this to decide on InstallPackaging.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsInstallPackagingSpecified() As Boolean
        Get
            Return Me.maximumPermissionsInstallPackagingFieldSpecified
        End Get
        Set
            Me.maximumPermissionsInstallPackagingFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' .Value throws on Nothing; test HasValue first.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsLightningConsoleAllowedForUser() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsLightningConsoleAllowedForUserField
        End Get
        Set
            Me.maximumPermissionsLightningConsoleAllowedForUserField = value
        End Set
    End Property

    ''' <summary>
    ''' Deserialization raises it when LightningConsoleAllowedForUser arrives.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsLightningConsoleAllowedForUserSpecified() As Boolean
        Get
            Return Me.maximumPermissionsLightningConsoleAllowedForUserFieldSpecified
        End Get
        Set
            Me.maximumPermissionsLightningConsoleAllowedForUserFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Nothing and False differ on the wire when flagged.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsLightningExperienceUser() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsLightningExperienceUserField
        End Get
        Set
            Me.maximumPermissionsLightningExperienceUserField = value
        End Set
    End Property

    ''' <summary>
    ''' Left False, LightningExperienceUser is skipped.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsLightningExperienceUserSpecified() As Boolean
        Get
            Return Me.maximumPermissionsLightningExperienceUserFieldSpecified
        End Get
        Set
            Me.maximumPermissionsLightningExperienceUserFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Stored apart from its flag; set both.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsListEmailSend() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsListEmailSendField
        End Get
        Set
            Me.maximumPermissionsListEmailSendField = value
        End Set
    End Property

    ''' <summary>
    ''' Starts False; the class does not raise it.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsListEmailSendSpecified() As Boolean
        Get
            Return Me.maximumPermissionsListEmailSendFieldSpecified
        End Get
        Set
            Me.maximumPermissionsListEmailSendFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' After a read, Nothing with a True flag marks a nil element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsManageAnalyticSnapshots() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsManageAnalyticSnapshotsField
        End Get
        Set
            Me.maximumPermissionsManageAnalyticSnapshotsField = value
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore hides this flag; it only controls ManageAnalyticSnapshots.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsManageAnalyticSnapshotsSpecified() As Boolean
        Get
            Return Me.maximumPermissionsManageAnalyticSnapshotsFieldSpecified
        End Get
        Set
            Me.maximumPermissionsManageAnalyticSnapshotsFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Written only while its companion flag is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsManageAuthProviders() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsManageAuthProvidersField
        End Get
        Set
            Me.maximumPermissionsManageAuthProvidersField = value
        End Set
    End Property

    ''' <summary>
    ''' Raised by the reader on ManageAuthProviders.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsManageAuthProvidersSpecified() As Boolean
        Get
            Return Me.maximumPermissionsManageAuthProvidersFieldSpecified
        End Get
        Set
            Me.maximumPermissionsManageAuthProvidersFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' GetValueOrDefault gives False for Nothing without throwing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsManageBusinessHourHolidays() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsManageBusinessHourHolidaysField
        End Get
        Set
            Me.maximumPermissionsManageBusinessHourHolidaysField = value
        End Set
    End Property

    ''' <summary>
    ''' Clearing it drops ManageBusinessHourHolidays.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsManageBusinessHourHolidaysSpecified() As Boolean
        Get
            Return Me.maximumPermissionsManageBusinessHourHolidaysFieldSpecified
        End Get
        Set
            Me.maximumPermissionsManageBusinessHourHolidaysFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Flagged and Nothing, this goes out as xsi:nil.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsManageCallCenters() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsManageCallCentersField
        End Get
        Set
            Me.maximumPermissionsManageCallCentersField = value
        End Set
    End Property

    ''' <summary>
    ''' False by default, so ManageCallCenters is omitted.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsManageCallCentersSpecified() As Boolean
        Get
            Return Me.maximumPermissionsManageCallCentersFieldSpecified
        End Get
        Set
            Me.maximumPermissionsManageCallCentersFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' The setter does not touch ManageCasesSpecified.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsManageCases() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsManageCasesField
        End Get
        Set
            Me.maximumPermissionsManageCasesField = value
        End Set
    End Property

    ''' <summary>
    ''' Decides whether ManageCases is serialized.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsManageCasesSpecified() As Boolean
        Get
            Return Me.maximumPermissionsManageCasesFieldSpecified
        End Get
        Set
            Me.maximumPermissionsManageCasesFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Three states; an If test reads Nothing as False.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsManageCategories() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsManageCategoriesField
        End Get
        Set
            Me.maximumPermissionsManageCategoriesField = value
        End Set
    End Property

    ''' <summary>
    ''' Set by deserialization when ManageCategories is read.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsManageCategoriesSpecified() As Boolean
        Get
            Return Me.maximumPermissionsManageCategoriesFieldSpecified
        End Get
        Set
            Me.maximumPermissionsManageCategoriesFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Sent only while MaximumPermissionsManageCertificatesSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsManageCertificates() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsManageCertificatesField
        End Get
        Set
            Me.maximumPermissionsManageCertificatesField = value
        End Set
    End Property

    ''' <summary>
    ''' Left False, ManageCertificates is not written.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsManageCertificatesSpecified() As Boolean
        Get
            Return Me.maximumPermissionsManageCertificatesFieldSpecified
        End Get
        Set
            Me.maximumPermissionsManageCertificatesFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' .Value throws InvalidOperationException when this is Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsManageChatterMessages() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsManageChatterMessagesField
        End Get
        Set
            Me.maximumPermissionsManageChatterMessagesField = value
        End Set
    End Property

    ''' <summary>
    ''' Starts False and is never raised here.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsManageChatterMessagesSpecified() As Boolean
        Get
            Return Me.maximumPermissionsManageChatterMessagesFieldSpecified
        End Get
        Set
            Me.maximumPermissionsManageChatterMessagesFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' With the flag raised, False writes false and Nothing writes xsi:nil.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsManageContentPermissions() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsManageContentPermissionsField
        End Get
        Set
            Me.maximumPermissionsManageContentPermissionsField = value
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore keeps this out of the XML; it gates ManageContentPermissions.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsManageContentPermissionsSpecified() As Boolean
        Get
            Return Me.maximumPermissionsManageContentPermissionsFieldSpecified
        End Get
        Set
            Me.maximumPermissionsManageContentPermissionsFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Separate from its flag; keep both in step.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsManageContentProperties() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsManageContentPropertiesField
        End Get
        Set
            Me.maximumPermissionsManageContentPropertiesField = value
        End Set
    End Property

    ''' <summary>
    ''' Raised by the reader on ManageContentProperties.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsManageContentPropertiesSpecified() As Boolean
        Get
            Return Me.maximumPermissionsManageContentPropertiesFieldSpecified
        End Get
        Set
            Me.maximumPermissionsManageContentPropertiesFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' After a read, a False flag means ManageContentTypes was absent.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsManageContentTypes() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsManageContentTypesField
        End Get
        Set
            Me.maximumPermissionsManageContentTypesField = value
        End Set
    End Property

    ''' <summary>
    ''' Clearing it omits ManageContentTypes.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsManageContentTypesSpecified() As Boolean
        Get
            Return Me.maximumPermissionsManageContentTypesFieldSpecified
        End Get
        Set
            Me.maximumPermissionsManageContentTypesFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Written only while its Specified flag is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsManageCssUsers() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsManageCssUsersField
        End Get
        Set
            Me.maximumPermissionsManageCssUsersField = value
        End Set
    End Property

    ''' <summary>
    ''' False by default, so ManageCssUsers is not sent.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsManageCssUsersSpecified() As Boolean
        Get
            Return Me.maximumPermissionsManageCssUsersFieldSpecified
        End Get
        Set
            Me.maximumPermissionsManageCssUsersFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' GetValueOrDefault avoids the throw from .Value on Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsManageCustomPermissions() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsManageCustomPermissionsField
        End Get
        Set
            Me.maximumPermissionsManageCustomPermissionsField = value
        End Set
    End Property

    ''' <summary>
    ''' The serializer consults this for ManageCustomPermissions.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsManageCustomPermissionsSpecified() As Boolean
        Get
            Return Me.maximumPermissionsManageCustomPermissionsFieldSpecified
        End Get
        Set
            Me.maximumPermissionsManageCustomPermissionsFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Becomes xsi:nil when Nothing and flagged.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsManageCustomReportTypes() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsManageCustomReportTypesField
        End Get
        Set
            Me.maximumPermissionsManageCustomReportTypesField = value
        End Set
    End Property

    ''' <summary>
    ''' Deserialization raises it when ManageCustomReportTypes is present.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsManageCustomReportTypesSpecified() As Boolean
        Get
            Return Me.maximumPermissionsManageCustomReportTypesFieldSpecified
        End Get
        Set
            Me.maximumPermissionsManageCustomReportTypesFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Assigning a value does not raise the Specified flag.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsManageDashbdsInPubFolders() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsManageDashbdsInPubFoldersField
        End Get
        Set
            Me.maximumPermissionsManageDashbdsInPubFoldersField = value
        End Set
    End Property

    ''' <summary>
    ''' Left False, ManageDashbdsInPubFolders is skipped.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsManageDashbdsInPubFoldersSpecified() As Boolean
        Get
            Return Me.maximumPermissionsManageDashbdsInPubFoldersFieldSpecified
        End Get
        Set
            Me.maximumPermissionsManageDashbdsInPubFoldersFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Tri-state; VB If treats Nothing as False.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsManageDataCategories() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsManageDataCategoriesField
        End Get
        Set
            Me.maximumPermissionsManageDataCategoriesField = value
        End Set
    End Property

    ''' <summary>
    ''' Starts False; nothing in the class sets it.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsManageDataCategoriesSpecified() As Boolean
        Get
            Return Me.maximumPermissionsManageDataCategoriesFieldSpecified
        End Get
        Set
            Me.maximumPermissionsManageDataCategoriesFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Sent only while MaximumPermissionsManageDataIntegrationsSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsManageDataIntegrations() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsManageDataIntegrationsField
        End Get
        Set
            Me.maximumPermissionsManageDataIntegrationsField = value
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore hides the flag; it only gates ManageDataIntegrations.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsManageDataIntegrationsSpecified() As Boolean
        Get
            Return Me.maximumPermissionsManageDataIntegrationsFieldSpecified
        End Get
        Set
            Me.maximumPermissionsManageDataIntegrationsFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' .Value on Nothing throws; check HasValue.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsManageDynamicDashboards() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsManageDynamicDashboardsField
        End Get
        Set
            Me.maximumPermissionsManageDynamicDashboardsField = value
        End Set
    End Property

    ''' <summary>
    ''' Raised by the reader on ManageDynamicDashboards.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsManageDynamicDashboardsSpecified() As Boolean
        Get
            Return Me.maximumPermissionsManageDynamicDashboardsFieldSpecified
        End Get
        Set
            Me.maximumPermissionsManageDynamicDashboardsFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Nothing and False are sent differently once flagged.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsManageEmailClientConfig() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsManageEmailClientConfigField
        End Get
        Set
            Me.maximumPermissionsManageEmailClientConfigField = value
        End Set
    End Property

    ''' <summary>
    ''' Clearing it drops ManageEmailClientConfig.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsManageEmailClientConfigSpecified() As Boolean
        Get
            Return Me.maximumPermissionsManageEmailClientConfigFieldSpecified
        End Get
        Set
            Me.maximumPermissionsManageEmailClientConfigFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' The setter leaves ManageExchangeConfigSpecified alone.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsManageExchangeConfig() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsManageExchangeConfigField
        End Get
        Set
            Me.maximumPermissionsManageExchangeConfigField = value
        End Set
    End Property

    ''' <summary>
    ''' False by default, so ManageExchangeConfig is omitted.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsManageExchangeConfigSpecified() As Boolean
        Get
            Return Me.maximumPermissionsManageExchangeConfigFieldSpecified
        End Get
        Set
            Me.maximumPermissionsManageExchangeConfigFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' After a read, Nothing with a True flag means a nil element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsManageHealthCheck() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsManageHealthCheckField
        End Get
        Set
            Me.maximumPermissionsManageHealthCheckField = value
        End Set
    End Property

    ''' <summary>
    ''' Decides whether ManageHealthCheck is written.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsManageHealthCheckSpecified() As Boolean
        Get
            Return Me.maximumPermissionsManageHealthCheckFieldSpecified
        End Get
        Set
            Me.maximumPermissionsManageHealthCheckFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Written only while its companion flag is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsManageInteraction() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsManageInteractionField
        End Get
        Set
            Me.maximumPermissionsManageInteractionField = value
        End Set
    End Property

    ''' <summary>
    ''' Set by deserialization when ManageInteraction appears.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsManageInteractionSpecified() As Boolean
        Get
            Return Me.maximumPermissionsManageInteractionFieldSpecified
        End Get
        Set
            Me.maximumPermissionsManageInteractionFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' GetValueOrDefault maps Nothing to False without an exception.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsManageInternalUsers() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsManageInternalUsersField
        End Get
        Set
            Me.maximumPermissionsManageInternalUsersField = value
        End Set
    End Property

    ''' <summary>
    ''' Left False, ManageInternalUsers is not emitted.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsManageInternalUsersSpecified() As Boolean
        Get
            Return Me.maximumPermissionsManageInternalUsersFieldSpecified
        End Get
        Set
            Me.maximumPermissionsManageInternalUsersFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Flagged and Nothing, this is written as xsi:nil.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsManageIpAddresses() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsManageIpAddressesField
        End Get
        Set
            Me.maximumPermissionsManageIpAddressesField = value
        End Set
    End Property

    ''' <summary>
    ''' Starts False and is not raised by the class.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsManageIpAddressesSpecified() As Boolean
        Get
            Return Me.maximumPermissionsManageIpAddressesFieldSpecified
        End Get
        Set
            Me.maximumPermissionsManageIpAddressesFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Stored apart from its flag; set both to send.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsManageLeads() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsManageLeadsField
        End Get
        Set
            Me.maximumPermissionsManageLeadsField = value
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore keeps this out of the XML; it gates ManageLeads.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsManageLeadsSpecified() As Boolean
        Get
            Return Me.maximumPermissionsManageLeadsFieldSpecified
        End Get
        Set
            Me.maximumPermissionsManageLeadsFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Three states; an If test cannot tell Nothing from False.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsManageLoginAccessPolicies() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsManageLoginAccessPoliciesField
        End Get
        Set
            Me.maximumPermissionsManageLoginAccessPoliciesField = value
        End Set
    End Property

    ''' <summary>
    ''' Raised by the reader on ManageLoginAccessPolicies.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsManageLoginAccessPoliciesSpecified() As Boolean
        Get
            Return Me.maximumPermissionsManageLoginAccessPoliciesFieldSpecified
        End Get
        Set
            Me.maximumPermissionsManageLoginAccessPoliciesFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Sent only while MaximumPermissionsManageMobileSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsManageMobile() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsManageMobileField
        End Get
        Set
            Me.maximumPermissionsManageMobileField = value
        End Set
    End Property

    ''' <summary>
    ''' Clearing it omits ManageMobile.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsManageMobileSpecified() As Boolean
        Get
            Return Me.maximumPermissionsManageMobileFieldSpecified
        End Get
        Set
            Me.maximumPermissionsManageMobileFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' .Value throws InvalidOperationException on Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsManageNetworks() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsManageNetworksField
        End Get
        Set
            Me.maximumPermissionsManageNetworksField = value
        End Set
    End Property

    ''' <summary>
    ''' False by default, so ManageNetworks is not sent.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsManageNetworksSpecified() As Boolean
        Get
            Return Me.maximumPermissionsManageNetworksFieldSpecified
        End Get
        Set
            Me.maximumPermissionsManageNetworksFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' With the flag raised, False writes false and Nothing writes xsi:nil.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsManagePartners() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsManagePartnersField
        End Get
        Set
            Me.maximumPermissionsManagePartnersField = value
        End Set
    End Property

    ''' <summary>
    ''' The serializer checks this to decide on ManagePartners.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsManagePartnersSpecified() As Boolean
        Get
            Return Me.maximumPermissionsManagePartnersFieldSpecified
        End Get
        Set
            Me.maximumPermissionsManagePartnersFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Assigning a value does not mark it for sending.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsManagePasswordPolicies() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsManagePasswordPoliciesField
        End Get
        Set
            Me.maximumPermissionsManagePasswordPoliciesField = value
        End Set
    End Property

    ''' <summary>
    ''' Deserialization raises it when ManagePasswordPolicies is read.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsManagePasswordPoliciesSpecified() As Boolean
        Get
            Return Me.maximumPermissionsManagePasswordPoliciesFieldSpecified
        End Get
        Set
            Me.maximumPermissionsManagePasswordPoliciesFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' After a read, a False flag means ManageProfilesPermissionsets was absent.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsManageProfilesPermissionsets() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsManageProfilesPermissionsetsField
        End Get
        Set
            Me.maximumPermissionsManageProfilesPermissionsetsField = value
        End Set
    End Property

    ''' <summary>
    ''' Left False, ManageProfilesPermissionsets is skipped.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsManageProfilesPermissionsetsSpecified() As Boolean
        Get
            Return Me.maximumPermissionsManageProfilesPermissionsetsFieldSpecified
        End Get
        Set
            Me.maximumPermissionsManageProfilesPermissionsetsFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Written only while its Specified flag is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsManagePvtRptsAndDashbds() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsManagePvtRptsAndDashbdsField
        End Get
        Set
            Me.maximumPermissionsManagePvtRptsAndDashbdsField = value
        End Set
    End Property

    ''' <summary>
    ''' Starts False; nothing here raises it.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsManagePvtRptsAndDashbdsSpecified() As Boolean
        Get
            Return Me.maximumPermissionsManagePvtRptsAndDashbdsFieldSpecified
        End Get
        Set
            Me.maximumPermissionsManagePvtRptsAndDashbdsFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' GetValueOrDefault gives False for Nothing; .Value would throw.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsManageRemoteAccess() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsManageRemoteAccessField
        End Get
        Set
            Me.maximumPermissionsManageRemoteAccessField = value
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore hides the flag; it only controls ManageRemoteAccess.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsManageRemoteAccessSpecified() As Boolean
        Get
            Return Me.maximumPermissionsManageRemoteAccessFieldSpecified
        End Get
        Set
            Me.maximumPermissionsManageRemoteAccessFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Becomes xsi:nil when Nothing and flagged.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsManageReportsInPubFolders() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsManageReportsInPubFoldersField
        End Get
        Set
            Me.maximumPermissionsManageReportsInPubFoldersField = value
        End Set
    End Property

    ''' <summary>
    ''' Raised by the reader on ManageReportsInPubFolders.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsManageReportsInPubFoldersSpecified() As Boolean
        Get
            Return Me.maximumPermissionsManageReportsInPubFoldersFieldSpecified
        End Get
        Set
            Me.maximumPermissionsManageReportsInPubFoldersFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' The setter does not raise ManageRolesSpecified.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsManageRoles() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsManageRolesField
        End Get
        Set
            Me.maximumPermissionsManageRolesField = value
        End Set
    End Property

    ''' <summary>
    ''' Clearing it drops ManageRoles.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsManageRolesSpecified() As Boolean
        Get
            Return Me.maximumPermissionsManageRolesFieldSpecified
        End Get
        Set
            Me.maximumPermissionsManageRolesFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Tri-state; VB If reads Nothing as False.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsManageSandboxes() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsManageSandboxesField
        End Get
        Set
            Me.maximumPermissionsManageSandboxesField = value
        End Set
    End Property

    ''' <summary>
    ''' False by default, so ManageSandboxes is omitted.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsManageSandboxesSpecified() As Boolean
        Get
            Return Me.maximumPermissionsManageSandboxesFieldSpecified
        End Get
        Set
            Me.maximumPermissionsManageSandboxesFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Sent only while MaximumPermissionsManageSessionPermissionSetsSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsManageSessionPermissionSets() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsManageSessionPermissionSetsField
        End Get
        Set
            Me.maximumPermissionsManageSessionPermissionSetsField = value
        End Set
    End Property

    ''' <summary>
    ''' Decides whether ManageSessionPermissionSets is written.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsManageSessionPermissionSetsSpecified() As Boolean
        Get
            Return Me.maximumPermissionsManageSessionPermissionSetsFieldSpecified
        End Get
        Set
            Me.maximumPermissionsManageSessionPermissionSetsFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' .Value on Nothing throws; test HasValue.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsManageSharing() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsManageSharingField
        End Get
        Set
            Me.maximumPermissionsManageSharingField = value
        End Set
    End Property

    ''' <summary>
    ''' Set by deserialization when ManageSharing is present.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsManageSharingSpecified() As Boolean
        Get
            Return Me.maximumPermissionsManageSharingFieldSpecified
        End Get
        Set
            Me.maximumPermissionsManageSharingFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Nothing and False serialize differently once flagged.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsManageSolutions() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsManageSolutionsField
        End Get
        Set
            Me.maximumPermissionsManageSolutionsField = value
        End Set
    End Property

    ''' <summary>
    ''' Left False, ManageSolutions is not written.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsManageSolutionsSpecified() As Boolean
        Get
            Return Me.maximumPermissionsManageSolutionsFieldSpecified
        End Get
        Set
            Me.maximumPermissionsManageSolutionsFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Stored separately from its flag; assign both.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsManageSurveys() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsManageSurveysField
        End Get
        Set
            Me.maximumPermissionsManageSurveysField = value
        End Set
    End Property

    ''' <summary>
    ''' Starts False; the class never changes it.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsManageSurveysSpecified() As Boolean
        Get
            Return Me.maximumPermissionsManageSurveysFieldSpecified
        End Get
        Set
            Me.maximumPermissionsManageSurveysFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' After a read, Nothing with a True flag means a nil element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsManageSynonyms() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsManageSynonymsField
        End Get
        Set
            Me.maximumPermissionsManageSynonymsField = value
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore keeps this out of the XML; it gates ManageSynonyms.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsManageSynonymsSpecified() As Boolean
        Get
            Return Me.maximumPermissionsManageSynonymsFieldSpecified
        End Get
        Set
            Me.maximumPermissionsManageSynonymsFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Written only while its companion flag is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsManageTemplatedApp() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsManageTemplatedAppField
        End Get
        Set
            Me.maximumPermissionsManageTemplatedAppField = value
        End Set
    End Property

    ''' <summary>
    ''' Raised by the reader on ManageTemplatedApp.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsManageTemplatedAppSpecified() As Boolean
        Get
            Return Me.maximumPermissionsManageTemplatedAppFieldSpecified
        End Get
        Set
            Me.maximumPermissionsManageTemplatedAppFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' GetValueOrDefault avoids the exception on Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsManageTranslation() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsManageTranslationField
        End Get
        Set
            Me.maximumPermissionsManageTranslationField = value
        End Set
    End Property

    ''' <summary>
    ''' Clearing it omits ManageTranslation.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsManageTranslationSpecified() As Boolean
        Get
            Return Me.maximumPermissionsManageTranslationFieldSpecified
        End Get
        Set
            Me.maximumPermissionsManageTranslationFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Flagged and Nothing, this goes out as xsi:nil.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsManageTwoFactor() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsManageTwoFactorField
        End Get
        Set
            Me.maximumPermissionsManageTwoFactorField = value
        End Set
    End Property

    ''' <summary>
    ''' False by default, so ManageTwoFactor is not sent.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsManageTwoFactorSpecified() As Boolean
        Get
            Return Me.maximumPermissionsManageTwoFactorFieldSpecified
        End Get
        Set
            Me.maximumPermissionsManageTwoFactorFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Assigning it leaves ManageUnlistedGroupsSpecified unchanged.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsManageUnlistedGroups() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsManageUnlistedGroupsField
        End Get
        Set
            Me.maximumPermissionsManageUnlistedGroupsField = value
        End Set
    End Property

    ''' <summary>
    ''' The serializer consults this for ManageUnlistedGroups.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsManageUnlistedGroupsSpecified() As Boolean
        Get
            Return Me.maximumPermissionsManageUnlistedGroupsFieldSpecified
        End Get
        Set
            Me.maximumPermissionsManageUnlistedGroupsFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Three states; an If test folds Nothing into False.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsManageUsers() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsManageUsersField
        End Get
        Set
            Me.maximumPermissionsManageUsersField = value
        End Set
    End Property

    ''' <summary>
    ''' Deserialization raises it when ManageUsers is read.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsManageUsersSpecified() As Boolean
        Get
            Return Me.maximumPermissionsManageUsersFieldSpecified
        End Get
        Set
            Me.maximumPermissionsManageUsersFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Sent only while MaximumPermissionsMassInlineEditSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsMassInlineEdit() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsMassInlineEditField
        End Get
        Set
            Me.maximumPermissionsMassInlineEditField = value
        End Set
    End Property

    ''' <summary>
    ''' Left False, MassInlineEdit is skipped.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsMassInlineEditSpecified() As Boolean
        Get
            Return Me.maximumPermissionsMassInlineEditFieldSpecified
        End Get
        Set
            Me.maximumPermissionsMassInlineEditFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' .Value throws InvalidOperationException when Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsMergeTopics() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsMergeTopicsField
        End Get
        Set
            Me.maximumPermissionsMergeTopicsField = value
        End Set
    End Property

    ''' <summary>
    ''' Starts False and is never raised here.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsMergeTopicsSpecified() As Boolean
        Get
            Return Me.maximumPermissionsMergeTopicsFieldSpecified
        End Get
        Set
            Me.maximumPermissionsMergeTopicsFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' With the flag raised, False writes false and Nothing writes xsi:nil.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsModerateChatter() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsModerateChatterField
        End Get
        Set
            Me.maximumPermissionsModerateChatterField = value
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore hides the flag; it only gates ModerateChatter.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsModerateChatterSpecified() As Boolean
        Get
            Return Me.maximumPermissionsModerateChatterFieldSpecified
        End Get
        Set
            Me.maximumPermissionsModerateChatterFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Separate from its flag; keep both consistent.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsModerateNetworkFeeds() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsModerateNetworkFeedsField
        End Get
        Set
            Me.maximumPermissionsModerateNetworkFeedsField = value
        End Set
    End Property

    ''' <summary>
    ''' Raised by the reader on ModerateNetworkFeeds.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsModerateNetworkFeedsSpecified() As Boolean
        Get
            Return Me.maximumPermissionsModerateNetworkFeedsFieldSpecified
        End Get
        Set
            Me.maximumPermissionsModerateNetworkFeedsFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' After a read, a False flag means ModerateNetworkFiles was absent.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsModerateNetworkFiles() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsModerateNetworkFilesField
        End Get
        Set
            Me.maximumPermissionsModerateNetworkFilesField = value
        End Set
    End Property

    ''' <summary>
    ''' Clearing it drops ModerateNetworkFiles.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsModerateNetworkFilesSpecified() As Boolean
        Get
            Return Me.maximumPermissionsModerateNetworkFilesFieldSpecified
        End Get
        Set
            Me.maximumPermissionsModerateNetworkFilesFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Written only while its Specified flag is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsModerateNetworkMessages() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsModerateNetworkMessagesField
        End Get
        Set
            Me.maximumPermissionsModerateNetworkMessagesField = value
        End Set
    End Property

    ''' <summary>
    ''' False by default, so ModerateNetworkMessages is omitted.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsModerateNetworkMessagesSpecified() As Boolean
        Get
            Return Me.maximumPermissionsModerateNetworkMessagesFieldSpecified
        End Get
        Set
            Me.maximumPermissionsModerateNetworkMessagesFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' GetValueOrDefault maps Nothing to False safely.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsModerateNetworkUsers() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsModerateNetworkUsersField
        End Get
        Set
            Me.maximumPermissionsModerateNetworkUsersField = value
        End Set
    End Property

    ''' <summary>
    ''' Decides whether ModerateNetworkUsers is written.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsModerateNetworkUsersSpecified() As Boolean
        Get
            Return Me.maximumPermissionsModerateNetworkUsersFieldSpecified
        End Get
        Set
            Me.maximumPermissionsModerateNetworkUsersFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Becomes xsi:nil when Nothing and flagged. Assigning True here does not by itself send
    ''' ModifyAllData.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsModifyAllData() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsModifyAllDataField
        End Get
        Set
            Me.maximumPermissionsModifyAllDataField = value
        End Set
    End Property

    ''' <summary>
    ''' Set by deserialization when ModifyAllData is present.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsModifyAllDataSpecified() As Boolean
        Get
            Return Me.maximumPermissionsModifyAllDataFieldSpecified
        End Get
        Set
            Me.maximumPermissionsModifyAllDataFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' The setter leaves NewReportBuilderSpecified alone.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsNewReportBuilder() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsNewReportBuilderField
        End Get
        Set
            Me.maximumPermissionsNewReportBuilderField = value
        End Set
    End Property

    ''' <summary>
    ''' Left False, NewReportBuilder is not emitted.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsNewReportBuilderSpecified() As Boolean
        Get
            Return Me.maximumPermissionsNewReportBuilderFieldSpecified
        End Get
        Set
            Me.maximumPermissionsNewReportBuilderFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Tri-state; VB If treats Nothing as False.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsOutboundMigrationToolsUser() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsOutboundMigrationToolsUserField
        End Get
        Set
            Me.maximumPermissionsOutboundMigrationToolsUserField = value
        End Set
    End Property

    ''' <summary>
    ''' Starts False; nothing in the class sets it.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsOutboundMigrationToolsUserSpecified() As Boolean
        Get
            Return Me.maximumPermissionsOutboundMigrationToolsUserFieldSpecified
        End Get
        Set
            Me.maximumPermissionsOutboundMigrationToolsUserFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Sent only while MaximumPermissionsPackaging2Specified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsPackaging2() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsPackaging2Field
        End Get
        Set
            Me.maximumPermissionsPackaging2Field = value
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore keeps this out of the XML; it gates Packaging2.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsPackaging2Specified() As Boolean
        Get
            Return Me.maximumPermissionsPackaging2FieldSpecified
        End Get
        Set
            Me.maximumPermissionsPackaging2FieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' .Value on Nothing throws; check HasValue first.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsPasswordNeverExpires() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsPasswordNeverExpiresField
        End Get
        Set
            Me.maximumPermissionsPasswordNeverExpiresField = value
        End Set
    End Property

    ''' <summary>
    ''' Raised by the reader on PasswordNeverExpires.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsPasswordNeverExpiresSpecified() As Boolean
        Get
            Return Me.maximumPermissionsPasswordNeverExpiresFieldSpecified
        End Get
        Set
            Me.maximumPermissionsPasswordNeverExpiresFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Nothing and False differ on the wire once flagged.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsPortalSuperUser() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsPortalSuperUserField
        End Get
        Set
            Me.maximumPermissionsPortalSuperUserField = value
        End Set
    End Property

    ''' <summary>
    ''' Clearing it omits PortalSuperUser.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsPortalSuperUserSpecified() As Boolean
        Get
            Return Me.maximumPermissionsPortalSuperUserFieldSpecified
        End Get
        Set
            Me.maximumPermissionsPortalSuperUserFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Stored apart from its flag; set both to send.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsPreventClassicExperience() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsPreventClassicExperienceField
        End Get
        Set
            Me.maximumPermissionsPreventClassicExperienceField = value
        End Set
    End Property

    ''' <summary>
    ''' False by default, so PreventClassicExperience is not sent.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsPreventClassicExperienceSpecified() As Boolean
        Get
            Return Me.maximumPermissionsPreventClassicExperienceFieldSpecified
        End Get
        Set
            Me.maximumPermissionsPreventClassicExperienceFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' After a read, Nothing with a True flag marks a nil element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsPublishPackaging() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsPublishPackagingField
        End Get
        Set
            Me.maximumPermissionsPublishPackagingField = value
        End Set
    End Property

    ''' <summary>
    ''' The serializer checks this to decide on PublishPackaging.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsPublishPackagingSpecified() As Boolean
        Get
            Return Me.maximumPermissionsPublishPackagingFieldSpecified
        End Get
        Set
            Me.maximumPermissionsPublishPackagingFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Written only while its companion flag is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsRemoveDirectMessageMembers() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsRemoveDirectMessageMembersField
        End Get
        Set
            Me.maximumPermissionsRemoveDirectMessageMembersField = value
        End Set
    End Property

    ''' <summary>
    ''' Deserialization raises it when RemoveDirectMessageMembers arrives.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsRemoveDirectMessageMembersSpecified() As Boolean
        Get
            Return Me.maximumPermissionsRemoveDirectMessageMembersFieldSpecified
        End Get
        Set
            Me.maximumPermissionsRemoveDirectMessageMembersFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' GetValueOrDefault gives False for Nothing without throwing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsResetPasswords() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsResetPasswordsField
        End Get
        Set
            Me.maximumPermissionsResetPasswordsField = value
        End Set
    End Property

    ''' <summary>
    ''' Left False, ResetPasswords is skipped.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsResetPasswordsSpecified() As Boolean
        Get
            Return Me.maximumPermissionsResetPasswordsFieldSpecified
        End Get
        Set
            Me.maximumPermissionsResetPasswordsFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Flagged and Nothing, this is written as xsi:nil.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsRunFlow() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsRunFlowField
        End Get
        Set
            Me.maximumPermissionsRunFlowField = value
        End Set
    End Property

    ''' <summary>
    ''' Starts False and is not raised by the class.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsRunFlowSpecified() As Boolean
        Get
            Return Me.maximumPermissionsRunFlowFieldSpecified
        End Get
        Set
            Me.maximumPermissionsRunFlowFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Assigning a value does not raise RunReportsSpecified.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsRunReports() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsRunReportsField
        End Get
        Set
            Me.maximumPermissionsRunReportsField = value
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore hides the flag; it only controls RunReports.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsRunReportsSpecified() As Boolean
        Get
            Return Me.maximumPermissionsRunReportsFieldSpecified
        End Get
        Set
            Me.maximumPermissionsRunReportsFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Three states; an If test cannot tell Nothing from False.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsSalesAnalyticsUser() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsSalesAnalyticsUserField
        End Get
        Set
            Me.maximumPermissionsSalesAnalyticsUserField = value
        End Set
    End Property

    ''' <summary>
    ''' Raised by the reader on SalesAnalyticsUser.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsSalesAnalyticsUserSpecified() As Boolean
        Get
            Return Me.maximumPermissionsSalesAnalyticsUserFieldSpecified
        End Get
        Set
            Me.maximumPermissionsSalesAnalyticsUserFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Sent only while MaximumPermissionsSalesConsoleSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsSalesConsole() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsSalesConsoleField
        End Get
        Set
            Me.maximumPermissionsSalesConsoleField = value
        End Set
    End Property

    ''' <summary>
    ''' Clearing it drops SalesConsole.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsSalesConsoleSpecified() As Boolean
        Get
            Return Me.maximumPermissionsSalesConsoleFieldSpecified
        End Get
        Set
            Me.maximumPermissionsSalesConsoleFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' .Value throws InvalidOperationException on Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsScheduleJob() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsScheduleJobField
        End Get
        Set
            Me.maximumPermissionsScheduleJobField = value
        End Set
    End Property

    ''' <summary>
    ''' False by default, so ScheduleJob is omitted.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsScheduleJobSpecified() As Boolean
        Get
            Return Me.maximumPermissionsScheduleJobFieldSpecified
        End Get
        Set
            Me.maximumPermissionsScheduleJobFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' With the flag raised, False writes false and Nothing writes xsi:nil.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsScheduleReports() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsScheduleReportsField
        End Get
        Set
            Me.maximumPermissionsScheduleReportsField = value
        End Set
    End Property

    ''' <summary>
    ''' Decides whether ScheduleReports is serialized.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsScheduleReportsSpecified() As Boolean
        Get
            Return Me.maximumPermissionsScheduleReportsFieldSpecified
        End Get
        Set
            Me.maximumPermissionsScheduleReportsFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Separate from its flag; keep them in step.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsSelectFilesFromSalesforce() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsSelectFilesFromSalesforceField
        End Get
        Set
            Me.maximumPermissionsSelectFilesFromSalesforceField = value
        End Set
    End Property

    ''' <summary>
    ''' Set by deserialization when SelectFilesFromSalesforce is read.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsSelectFilesFromSalesforceSpecified() As Boolean
        Get
            Return Me.maximumPermissionsSelectFilesFromSalesforceFieldSpecified
        End Get
        Set
            Me.maximumPermissionsSelectFilesFromSalesforceFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' After a read, a False flag means SendAnnouncementEmails was absent.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsSendAnnouncementEmails() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsSendAnnouncementEmailsField
        End Get
        Set
            Me.maximumPermissionsSendAnnouncementEmailsField = value
        End Set
    End Property

    ''' <summary>
    ''' Left False, SendAnnouncementEmails is not written.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsSendAnnouncementEmailsSpecified() As Boolean
        Get
            Return Me.maximumPermissionsSendAnnouncementEmailsFieldSpecified
        End Get
        Set
            Me.maximumPermissionsSendAnnouncementEmailsFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Written only while its Specified flag is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsSendSitRequests() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsSendSitRequestsField
        End Get
        Set
            Me.maximumPermissionsSendSitRequestsField = value
        End Set
    End Property

    ''' <summary>
    ''' Starts False; nothing here raises it.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsSendSitRequestsSpecified() As Boolean
        Get
            Return Me.maximumPermissionsSendSitRequestsFieldSpecified
        End Get
        Set
            Me.maximumPermissionsSendSitRequestsFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' GetValueOrDefault avoids the throw from .Value on Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsServiceAnalyticsUser() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsServiceAnalyticsUserField
        End Get
        Set
            Me.maximumPermissionsServiceAnalyticsUserField = value
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore keeps this out of the XML; it gates ServiceAnalyticsUser.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsServiceAnalyticsUserSpecified() As Boolean
        Get
            Return Me.maximumPermissionsServiceAnalyticsUserFieldSpecified
        End Get
        Set
            Me.maximumPermissionsServiceAnalyticsUserFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Becomes xsi:nil when Nothing and flagged.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsShowCompanyNameAsUserBadge() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsShowCompanyNameAsUserBadgeField
        End Get
        Set
            Me.maximumPermissionsShowCompanyNameAsUserBadgeField = value
        End Set
    End Property

    ''' <summary>
    ''' Raised by the reader on ShowCompanyNameAsUserBadge.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsShowCompanyNameAsUserBadgeSpecified() As Boolean
        Get
            Return Me.maximumPermissionsShowCompanyNameAsUserBadgeFieldSpecified
        End Get
        Set
            Me.maximumPermissionsShowCompanyNameAsUserBadgeFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' The setter does not touch SolutionImportSpecified.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsSolutionImport() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsSolutionImportField
        End Get
        Set
            Me.maximumPermissionsSolutionImportField = value
        End Set
    End Property

    ''' <summary>
    ''' Clearing it omits SolutionImport.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsSolutionImportSpecified() As Boolean
        Get
            Return Me.maximumPermissionsSolutionImportFieldSpecified
        End Get
        Set
            Me.maximumPermissionsSolutionImportFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Tri-state; VB If folds Nothing into False.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsSubmitMacrosAllowed() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsSubmitMacrosAllowedField
        End Get
        Set
            Me.maximumPermissionsSubmitMacrosAllowedField = value
        End Set
    End Property

    ''' <summary>
    ''' False by default, so SubmitMacrosAllowed is not sent.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsSubmitMacrosAllowedSpecified() As Boolean
        Get
            Return Me.maximumPermissionsSubmitMacrosAllowedFieldSpecified
        End Get
        Set
            Me.maximumPermissionsSubmitMacrosAllowedFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Sent only while MaximumPermissionsSubscribeReportToOtherUsersSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsSubscribeReportToOtherUsers() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsSubscribeReportToOtherUsersField
        End Get
        Set
            Me.maximumPermissionsSubscribeReportToOtherUsersField = value
        End Set
    End Property

    ''' <summary>
    ''' The serializer consults this for SubscribeReportToOtherUsers.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsSubscribeReportToOtherUsersSpecified() As Boolean
        Get
            Return Me.maximumPermissionsSubscribeReportToOtherUsersFieldSpecified
        End Get
        Set
            Me.maximumPermissionsSubscribeReportToOtherUsersFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' .Value on Nothing throws; test HasValue.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsSubscribeReportsRunAsUser() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsSubscribeReportsRunAsUserField
        End Get
        Set
            Me.maximumPermissionsSubscribeReportsRunAsUserField = value
        End Set
    End Property

    ''' <summary>
    ''' Deserialization raises it when SubscribeReportsRunAsUser is present.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsSubscribeReportsRunAsUserSpecified() As Boolean
        Get
            Return Me.maximumPermissionsSubscribeReportsRunAsUserFieldSpecified
        End Get
        Set
            Me.maximumPermissionsSubscribeReportsRunAsUserFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Nothing and False serialize differently once flagged.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsSubscribeToLightningDashboards() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsSubscribeToLightningDashboardsField
        End Get
        Set
            Me.maximumPermissionsSubscribeToLightningDashboardsField = value
        End Set
    End Property

    ''' <summary>
    ''' Left False, SubscribeToLightningDashboards is skipped.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsSubscribeToLightningDashboardsSpecified() As Boolean
        Get
            Return Me.maximumPermissionsSubscribeToLightningDashboardsFieldSpecified
        End Get
        Set
            Me.maximumPermissionsSubscribeToLightningDashboardsFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Stored separately from its flag; assign both.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsSubscribeToLightningReports() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsSubscribeToLightningReportsField
        End Get
        Set
            Me.maximumPermissionsSubscribeToLightningReportsField = value
        End Set
    End Property

    ''' <summary>
    ''' Starts False; the class never changes it.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsSubscribeToLightningReportsSpecified() As Boolean
        Get
            Return Me.maximumPermissionsSubscribeToLightningReportsFieldSpecified
        End Get
        Set
            Me.maximumPermissionsSubscribeToLightningReportsFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' After a read, Nothing with a True flag means a nil element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsTagManager() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsTagManagerField
        End Get
        Set
            Me.maximumPermissionsTagManagerField = value
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore hides the flag; it only gates TagManager.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsTagManagerSpecified() As Boolean
        Get
            Return Me.maximumPermissionsTagManagerFieldSpecified
        End Get
        Set
            Me.maximumPermissionsTagManagerFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Written only while its companion flag is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsTransferAnyCase() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsTransferAnyCaseField
        End Get
        Set
            Me.maximumPermissionsTransferAnyCaseField = value
        End Set
    End Property

    ''' <summary>
    ''' Raised by the reader on TransferAnyCase.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsTransferAnyCaseSpecified() As Boolean
        Get
            Return Me.maximumPermissionsTransferAnyCaseFieldSpecified
        End Get
        Set
            Me.maximumPermissionsTransferAnyCaseFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' GetValueOrDefault maps Nothing to False without an exception.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsTransferAnyEntity() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsTransferAnyEntityField
        End Get
        Set
            Me.maximumPermissionsTransferAnyEntityField = value
        End Set
    End Property

    ''' <summary>
    ''' Clearing it drops TransferAnyEntity.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsTransferAnyEntitySpecified() As Boolean
        Get
            Return Me.maximumPermissionsTransferAnyEntityFieldSpecified
        End Get
        Set
            Me.maximumPermissionsTransferAnyEntityFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Flagged and Nothing, this goes out as xsi:nil.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsTransferAnyLead() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsTransferAnyLeadField
        End Get
        Set
            Me.maximumPermissionsTransferAnyLeadField = value
        End Set
    End Property

    ''' <summary>
    ''' False by default, so TransferAnyLead is omitted.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsTransferAnyLeadSpecified() As Boolean
        Get
            Return Me.maximumPermissionsTransferAnyLeadFieldSpecified
        End Get
        Set
            Me.maximumPermissionsTransferAnyLeadFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Assigning it leaves TwoFactorApiSpecified unchanged.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsTwoFactorApi() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsTwoFactorApiField
        End Get
        Set
            Me.maximumPermissionsTwoFactorApiField = value
        End Set
    End Property

    ''' <summary>
    ''' Decides whether TwoFactorApi is written.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsTwoFactorApiSpecified() As Boolean
        Get
            Return Me.maximumPermissionsTwoFactorApiFieldSpecified
        End Get
        Set
            Me.maximumPermissionsTwoFactorApiFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Three states; an If test reads Nothing as False.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsUseTeamReassignWizards() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsUseTeamReassignWizardsField
        End Get
        Set
            Me.maximumPermissionsUseTeamReassignWizardsField = value
        End Set
    End Property

    ''' <summary>
    ''' Set by deserialization when UseTeamReassignWizards is read.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsUseTeamReassignWizardsSpecified() As Boolean
        Get
            Return Me.maximumPermissionsUseTeamReassignWizardsFieldSpecified
        End Get
        Set
            Me.maximumPermissionsUseTeamReassignWizardsFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Sent only while MaximumPermissionsUseTemplatedAppSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsUseTemplatedApp() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsUseTemplatedAppField
        End Get
        Set
            Me.maximumPermissionsUseTemplatedAppField = value
        End Set
    End Property

    ''' <summary>
    ''' Left False, UseTemplatedApp is not emitted.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsUseTemplatedAppSpecified() As Boolean
        Get
            Return Me.maximumPermissionsUseTemplatedAppFieldSpecified
        End Get
        Set
            Me.maximumPermissionsUseTemplatedAppFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' .Value throws InvalidOperationException when Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsUseWebLink() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsUseWebLinkField
        End Get
        Set
            Me.maximumPermissionsUseWebLinkField = value
        End Set
    End Property

    ''' <summary>
    ''' Starts False and is never raised here.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsUseWebLinkSpecified() As Boolean
        Get
            Return Me.maximumPermissionsUseWebLinkFieldSpecified
        End Get
        Set
            Me.maximumPermissionsUseWebLinkFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' With the flag raised, False writes false and Nothing writes xsi:nil.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsViewAllActivities() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsViewAllActivitiesField
        End Get
        Set
            Me.maximumPermissionsViewAllActivitiesField = value
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore keeps this out of the XML; it gates ViewAllActivities.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsViewAllActivitiesSpecified() As Boolean
        Get
            Return Me.maximumPermissionsViewAllActivitiesFieldSpecified
        End Get
        Set
            Me.maximumPermissionsViewAllActivitiesFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Separate from its flag. Setting only this to True leaves ViewAllDataSpecified False, so no
    ''' ViewAllData element is produced.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsViewAllData() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsViewAllDataField
        End Get
        Set
            Me.maximumPermissionsViewAllDataField = value
        End Set
    End Property

    ''' <summary>
    ''' Raised by the reader on ViewAllData.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsViewAllDataSpecified() As Boolean
        Get
            Return Me.maximumPermissionsViewAllDataFieldSpecified
        End Get
        Set
            Me.maximumPermissionsViewAllDataFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' After a read, a False flag means ViewAllUsers was absent.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsViewAllUsers() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsViewAllUsersField
        End Get
        Set
            Me.maximumPermissionsViewAllUsersField = value
        End Set
    End Property

    ''' <summary>
    ''' Clearing it omits ViewAllUsers.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsViewAllUsersSpecified() As Boolean
        Get
            Return Me.maximumPermissionsViewAllUsersFieldSpecified
        End Get
        Set
            Me.maximumPermissionsViewAllUsersFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Written only while its Specified flag is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsViewContent() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsViewContentField
        End Get
        Set
            Me.maximumPermissionsViewContentField = value
        End Set
    End Property

    ''' <summary>
    ''' False by default, so ViewContent is not sent.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsViewContentSpecified() As Boolean
        Get
            Return Me.maximumPermissionsViewContentFieldSpecified
        End Get
        Set
            Me.maximumPermissionsViewContentFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' GetValueOrDefault gives False for Nothing; .Value would throw.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsViewCustomerSentiment() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsViewCustomerSentimentField
        End Get
        Set
            Me.maximumPermissionsViewCustomerSentimentField = value
        End Set
    End Property

    ''' <summary>
    ''' The serializer checks this to decide on ViewCustomerSentiment.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsViewCustomerSentimentSpecified() As Boolean
        Get
            Return Me.maximumPermissionsViewCustomerSentimentFieldSpecified
        End Get
        Set
            Me.maximumPermissionsViewCustomerSentimentFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Becomes xsi:nil when Nothing and flagged.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsViewDataAssessment() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsViewDataAssessmentField
        End Get
        Set
            Me.maximumPermissionsViewDataAssessmentField = value
        End Set
    End Property

    ''' <summary>
    ''' Deserialization raises it when ViewDataAssessment appears.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsViewDataAssessmentSpecified() As Boolean
        Get
            Return Me.maximumPermissionsViewDataAssessmentFieldSpecified
        End Get
        Set
            Me.maximumPermissionsViewDataAssessmentFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' The setter does not raise ViewDataCategoriesSpecified.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsViewDataCategories() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsViewDataCategoriesField
        End Get
        Set
            Me.maximumPermissionsViewDataCategoriesField = value
        End Set
    End Property

    ''' <summary>
    ''' Left False, ViewDataCategories is skipped.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsViewDataCategoriesSpecified() As Boolean
        Get
            Return Me.maximumPermissionsViewDataCategoriesFieldSpecified
        End Get
        Set
            Me.maximumPermissionsViewDataCategoriesFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Tri-state; VB If treats Nothing as False.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsViewEncryptedData() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsViewEncryptedDataField
        End Get
        Set
            Me.maximumPermissionsViewEncryptedDataField = value
        End Set
    End Property

    ''' <summary>
    ''' Starts False; nothing in the class sets it.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsViewEncryptedDataSpecified() As Boolean
        Get
            Return Me.maximumPermissionsViewEncryptedDataFieldSpecified
        End Get
        Set
            Me.maximumPermissionsViewEncryptedDataFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Sent only while MaximumPermissionsViewEventLogFilesSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsViewEventLogFiles() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsViewEventLogFilesField
        End Get
        Set
            Me.maximumPermissionsViewEventLogFilesField = value
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore hides the flag; it only controls ViewEventLogFiles.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsViewEventLogFilesSpecified() As Boolean
        Get
            Return Me.maximumPermissionsViewEventLogFilesFieldSpecified
        End Get
        Set
            Me.maximumPermissionsViewEventLogFilesFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' .Value on Nothing throws; check HasValue first.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsViewGlobalHeader() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsViewGlobalHeaderField
        End Get
        Set
            Me.maximumPermissionsViewGlobalHeaderField = value
        End Set
    End Property

    ''' <summary>
    ''' Raised by the reader on ViewGlobalHeader.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsViewGlobalHeaderSpecified() As Boolean
        Get
            Return Me.maximumPermissionsViewGlobalHeaderFieldSpecified
        End Get
        Set
            Me.maximumPermissionsViewGlobalHeaderFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Nothing and False differ on the wire once flagged.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsViewHealthCheck() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsViewHealthCheckField
        End Get
        Set
            Me.maximumPermissionsViewHealthCheckField = value
        End Set
    End Property

    ''' <summary>
    ''' Clearing it drops ViewHealthCheck.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsViewHealthCheckSpecified() As Boolean
        Get
            Return Me.maximumPermissionsViewHealthCheckFieldSpecified
        End Get
        Set
            Me.maximumPermissionsViewHealthCheckFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Stored apart from its flag; set both to send.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsViewHelpLink() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsViewHelpLinkField
        End Get
        Set
            Me.maximumPermissionsViewHelpLinkField = value
        End Set
    End Property

    ''' <summary>
    ''' False by default, so ViewHelpLink is omitted.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsViewHelpLinkSpecified() As Boolean
        Get
            Return Me.maximumPermissionsViewHelpLinkFieldSpecified
        End Get
        Set
            Me.maximumPermissionsViewHelpLinkFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' After a read, Nothing with a True flag marks a nil element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsViewMyTeamsDashboards() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsViewMyTeamsDashboardsField
        End Get
        Set
            Me.maximumPermissionsViewMyTeamsDashboardsField = value
        End Set
    End Property

    ''' <summary>
    ''' Decides whether ViewMyTeamsDashboards is written.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsViewMyTeamsDashboardsSpecified() As Boolean
        Get
            Return Me.maximumPermissionsViewMyTeamsDashboardsFieldSpecified
        End Get
        Set
            Me.maximumPermissionsViewMyTeamsDashboardsFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Written only while its companion flag is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsViewOnlyEmbeddedAppUser() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsViewOnlyEmbeddedAppUserField
        End Get
        Set
            Me.maximumPermissionsViewOnlyEmbeddedAppUserField = value
        End Set
    End Property

    ''' <summary>
    ''' Set by deserialization when ViewOnlyEmbeddedAppUser is read.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsViewOnlyEmbeddedAppUserSpecified() As Boolean
        Get
            Return Me.maximumPermissionsViewOnlyEmbeddedAppUserFieldSpecified
        End Get
        Set
            Me.maximumPermissionsViewOnlyEmbeddedAppUserFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' GetValueOrDefault avoids the exception on Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsViewPublicDashboards() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsViewPublicDashboardsField
        End Get
        Set
            Me.maximumPermissionsViewPublicDashboardsField = value
        End Set
    End Property

    ''' <summary>
    ''' Left False, ViewPublicDashboards is not written.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsViewPublicDashboardsSpecified() As Boolean
        Get
            Return Me.maximumPermissionsViewPublicDashboardsFieldSpecified
        End Get
        Set
            Me.maximumPermissionsViewPublicDashboardsFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Flagged and Nothing, this is written as xsi:nil.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsViewPublicReports() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsViewPublicReportsField
        End Get
        Set
            Me.maximumPermissionsViewPublicReportsField = value
        End Set
    End Property

    ''' <summary>
    ''' Starts False and is not raised by the class.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsViewPublicReportsSpecified() As Boolean
        Get
            Return Me.maximumPermissionsViewPublicReportsFieldSpecified
        End Get
        Set
            Me.maximumPermissionsViewPublicReportsFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Assigning a value does not raise ViewRolesSpecified.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsViewRoles() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsViewRolesField
        End Get
        Set
            Me.maximumPermissionsViewRolesField = value
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore keeps this out of the XML; it gates ViewRoles.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsViewRolesSpecified() As Boolean
        Get
            Return Me.maximumPermissionsViewRolesFieldSpecified
        End Get
        Set
            Me.maximumPermissionsViewRolesFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Three states; an If test cannot tell Nothing from False.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsViewSetup() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsViewSetupField
        End Get
        Set
            Me.maximumPermissionsViewSetupField = value
        End Set
    End Property

    ''' <summary>
    ''' Raised by the reader on ViewSetup.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsViewSetupSpecified() As Boolean
        Get
            Return Me.maximumPermissionsViewSetupFieldSpecified
        End Get
        Set
            Me.maximumPermissionsViewSetupFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Sent only while MaximumPermissionsWaveTabularDownloadSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsWaveTabularDownload() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsWaveTabularDownloadField
        End Get
        Set
            Me.maximumPermissionsWaveTabularDownloadField = value
        End Set
    End Property

    ''' <summary>
    ''' Clearing it omits WaveTabularDownload.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsWaveTabularDownloadSpecified() As Boolean
        Get
            Return Me.maximumPermissionsWaveTabularDownloadFieldSpecified
        End Get
        Set
            Me.maximumPermissionsWaveTabularDownloadFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Last of the MaximumPermissions flags. It follows the same rule: the value and its Specified
    ''' flag must both be set for true or false to be written.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaximumPermissionsWaveTrendReports() As System.Nullable(Of Boolean)
        Get
            Return Me.maximumPermissionsWaveTrendReportsField
        End Get
        Set
            Me.maximumPermissionsWaveTrendReportsField = value
        End Set
    End Property

    ''' <summary>
    ''' False by default, so WaveTrendReports is not sent.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaximumPermissionsWaveTrendReportsSpecified() As Boolean
        Get
            Return Me.maximumPermissionsWaveTrendReportsFieldSpecified
        End Get
        Set
            Me.maximumPermissionsWaveTrendReportsFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Nested QueryResult with no Specified flag; leaving it Nothing still emits an xsi:nil
    ''' element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PermissionSetLicenseAssignments() As QueryResult
        Get
            Return Me.permissionSetLicenseAssignmentsField
        End Get
        Set
            Me.permissionSetLicenseAssignmentsField = value
        End Set
    End Property

    ''' <summary>
    ''' String member; an unset value is written as a nil element on every serialization.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PermissionSetLicenseKey() As String
        Get
            Return Me.permissionSetLicenseKeyField
        End Get
        Set
            Me.permissionSetLicenseKeyField = value
        End Set
    End Property

    ''' <summary>
    ''' Accepts any string; this class applies no validation or fixed set of values.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Status() As String
        Get
            Return Me.statusField
        End Get
        Set
            Me.statusField = value
        End Set
    End Property

    ''' <summary>
    ''' Full xs:dateTime, written only while SystemModstampSpecified is True.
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
    ''' XmlIgnore hides this flag; it starts False, so SystemModstamp is omitted until a caller or
    ''' the reader raises it.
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
    ''' No bounds are checked; zero, negative or Nothing values are stored as given. Nothing is
    ''' written as xsi:nil only when TotalLicensesSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TotalLicenses() As System.Nullable(Of Integer)
        Get
            Return Me.totalLicensesField
        End Get
        Set
            Me.totalLicensesField = value
        End Set
    End Property

    ''' <summary>
    ''' The reader raises this when TotalLicenses is present; False after a read means the count was
    ''' absent, not zero.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TotalLicensesSpecified() As Boolean
        Get
            Return Me.totalLicensesFieldSpecified
        End Get
        Set
            Me.totalLicensesFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Not checked against TotalLicenses. Worked case: with TotalLicenses 10 and UsedLicenses
    ''' Nothing, the VB expression TotalLicenses - UsedLicenses yields Nothing, not 10.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UsedLicenses() As System.Nullable(Of Integer)
        Get
            Return Me.usedLicensesField
        End Get
        Set
            Me.usedLicensesField = value
        End Set
    End Property

    ''' <summary>
    ''' Gate for UsedLicenses; with it False the count is left out even when it holds a number such
    ''' as 0.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UsedLicensesSpecified() As Boolean
        Get
            Return Me.usedLicensesFieldSpecified
        End Get
        Set
            Me.usedLicensesFieldSpecified = value
        End Set
    End Property

End Class
