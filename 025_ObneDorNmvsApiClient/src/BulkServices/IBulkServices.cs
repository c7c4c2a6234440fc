namespace ObneDor.NmvsApiClient.BulkServices
{
#pragma warning disable CS1591
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ServiceModel.ServiceContractAttribute(Namespace = "urn:services.nmvs.eu:v5.0", ConfigurationName = "BulkServices.IBulkServices")]
    public interface IBulkServices
    {

        // CODEGEN: Generating message contract since the operation PingBulk is neither RPC nor document wrapped.
        [System.ServiceModel.OperationContractAttribute(Action = "ns:PingRequestMessage", ReplyAction = "ns:PingResponseMessage")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults = true)]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(O4_ResultBulkId_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(ResponsePack_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(ManualRequestData_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(RequestData_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(DownloadMasterdataResponseTransactionData_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(ResponseTransactionData_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(O3_ResultBulk_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(O2_Bulk_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(Header_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(PingResponse))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(PingRequest))]
        PingBulkResponse PingBulk(PingBulkRequest request);

        // CODEGEN: Generating message contract since the operation PingBulk is neither RPC nor document wrapped.
        [System.ServiceModel.OperationContractAttribute(Action = "ns:PingRequestMessage", ReplyAction = "ns:PingResponseMessage")]
        System.Threading.Tasks.Task<PingBulkResponse> PingBulkAsync(PingBulkRequest request);

        // CODEGEN: Generating message contract since the operation G115BulkVerify is neither RPC nor document wrapped.
        [System.ServiceModel.OperationContractAttribute(Action = "ns:G115RequestMessage", ReplyAction = "ns:G115ResponseMessage")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults = true)]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(O4_ResultBulkId_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(ResponsePack_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(ManualRequestData_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(RequestData_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(DownloadMasterdataResponseTransactionData_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(ResponseTransactionData_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(O3_ResultBulk_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(O2_Bulk_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(Header_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(PingResponse))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(PingRequest))]
        G115BulkVerifyResponse G115BulkVerify(G115BulkVerifyRequest request);

        // CODEGEN: Generating message contract since the operation G115BulkVerify is neither RPC nor document wrapped.
        [System.ServiceModel.OperationContractAttribute(Action = "ns:G115RequestMessage", ReplyAction = "ns:G115ResponseMessage")]
        System.Threading.Tasks.Task<G115BulkVerifyResponse> G115BulkVerifyAsync(G115BulkVerifyRequest request);

        // CODEGEN: Generating message contract since the operation G125BulkDispense is neither RPC nor document wrapped.
        [System.ServiceModel.OperationContractAttribute(Action = "ns:G125RequestMessage", ReplyAction = "ns:G125ResponseMessage")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults = true)]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(O4_ResultBulkId_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(ResponsePack_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(ManualRequestData_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(RequestData_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(DownloadMasterdataResponseTransactionData_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(ResponseTransactionData_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(O3_ResultBulk_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(O2_Bulk_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(Header_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(PingResponse))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(PingRequest))]
        G125BulkDispenseResponse G125BulkDispense(G125BulkDispenseRequest request);

        // CODEGEN: Generating message contract since the operation G125BulkDispense is neither RPC nor document wrapped.
        [System.ServiceModel.OperationContractAttribute(Action = "ns:G125RequestMessage", ReplyAction = "ns:G125ResponseMessage")]
        System.Threading.Tasks.Task<G125BulkDispenseResponse> G125BulkDispenseAsync(G125BulkDispenseRequest request);

        // CODEGEN: Generating message contract since the operation G127BulkUndoDispense is neither RPC nor document wrapped.
        [System.ServiceModel.OperationContractAttribute(Action = "ns:G127RequestMessage", ReplyAction = "ns:G127ResponseMessage")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults = true)]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(O4_ResultBulkId_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(ResponsePack_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(ManualRequestData_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(RequestData_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(DownloadMasterdataResponseTransactionData_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(ResponseTransactionData_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(O3_ResultBulk_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(O2_Bulk_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(Header_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(PingResponse))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(PingRequest))]
        G127BulkUndoDispenseResponse G127BulkUndoDispense(G127BulkUndoDispenseRequest request);

        // CODEGEN: Generating message contract since the operation G127BulkUndoDispense is neither RPC nor document wrapped.
        [System.ServiceModel.OperationContractAttribute(Action = "ns:G127RequestMessage", ReplyAction = "ns:G127ResponseMessage")]
        System.Threading.Tasks.Task<G127BulkUndoDispenseResponse> G127BulkUndoDispenseAsync(G127BulkUndoDispenseRequest request);

        // CODEGEN: Generating message contract since the operation G135BulkDestroy is neither RPC nor document wrapped.
        [System.ServiceModel.OperationContractAttribute(Action = "ns:G135RequestMessage", ReplyAction = "ns:G135ResponseMessage")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults = true)]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(O4_ResultBulkId_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(ResponsePack_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(ManualRequestData_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(RequestData_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(DownloadMasterdataResponseTransactionData_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(ResponseTransactionData_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(O3_ResultBulk_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(O2_Bulk_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(Header_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(PingResponse))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(PingRequest))]
        G135BulkDestroyResponse G135BulkDestroy(G135BulkDestroyRequest request);

        // CODEGEN: Generating message contract since the operation G135BulkDestroy is neither RPC nor document wrapped.
        [System.ServiceModel.OperationContractAttribute(Action = "ns:G135RequestMessage", ReplyAction = "ns:G135ResponseMessage")]
        System.Threading.Tasks.Task<G135BulkDestroyResponse> G135BulkDestroyAsync(G135BulkDestroyRequest request);

        // CODEGEN: Generating message contract since the operation G145BulkExport is neither RPC nor document wrapped.
        [System.ServiceModel.OperationContractAttribute(Action = "ns:G145RequestMessage", ReplyAction = "ns:G145ResponseMessage")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults = true)]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(O4_ResultBulkId_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(ResponsePack_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(ManualRequestData_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(RequestData_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(DownloadMasterdataResponseTransactionData_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(ResponseTransactionData_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(O3_ResultBulk_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(O2_Bulk_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(Header_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(PingResponse))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(PingRequest))]
        G145BulkExportResponse G145BulkExport(G145BulkExportRequest request);

        // CODEGEN: Generating message contract since the operation G145BulkExport is neither RPC nor document wrapped.
        [System.ServiceModel.OperationContractAttribute(Action = "ns:G145RequestMessage", ReplyAction = "ns:G145ResponseMessage")]
        System.Threading.Tasks.Task<G145BulkExportResponse> G145BulkExportAsync(G145BulkExportRequest request);

        // CODEGEN: Generating message contract since the operation G147BulkUndoExport is neither RPC nor document wrapped.
        [System.ServiceModel.OperationContractAttribute(Action = "ns:G147RequestMessage", ReplyAction = "ns:G147ResponseMessage")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults = true)]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(O4_ResultBulkId_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(ResponsePack_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(ManualRequestData_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(RequestData_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(DownloadMasterdataResponseTransactionData_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(ResponseTransactionData_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(O3_ResultBulk_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(O2_Bulk_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(Header_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(PingResponse))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(PingRequest))]
        G147BulkUndoExportResponse G147BulkUndoExport(G147BulkUndoExportRequest request);

        // CODEGEN: Generating message contract since the operation G147BulkUndoExport is neither RPC nor document wrapped.
        [System.ServiceModel.OperationContractAttribute(Action = "ns:G147RequestMessage", ReplyAction = "ns:G147ResponseMessage")]
        System.Threading.Tasks.Task<G147BulkUndoExportResponse> G147BulkUndoExportAsync(G147BulkUndoExportRequest request);

        // CODEGEN: Generating message contract since the operation G155BulkSample is neither RPC nor document wrapped.
        [System.ServiceModel.OperationContractAttribute(Action = "ns:G155RequestMessage", ReplyAction = "ns:G155ResponseMessage")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults = true)]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(O4_ResultBulkId_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(ResponsePack_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(ManualRequestData_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(RequestData_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(DownloadMasterdataResponseTransactionData_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(ResponseTransactionData_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(O3_ResultBulk_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(O2_Bulk_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(Header_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(PingResponse))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(PingRequest))]
        G155BulkSampleResponse G155BulkSample(G155BulkSampleRequest request);

        // CODEGEN: Generating message contract since the operation G155BulkSample is neither RPC nor document wrapped.
        [System.ServiceModel.OperationContractAttribute(Action = "ns:G155RequestMessage", ReplyAction = "ns:G155ResponseMessage")]
        System.Threading.Tasks.Task<G155BulkSampleResponse> G155BulkSampleAsync(G155BulkSampleRequest request);

        // CODEGEN: Generating message contract since the operation G157BulkUndoSample is neither RPC nor document wrapped.
        [System.ServiceModel.OperationContractAttribute(Action = "ns:G157RequestMessage", ReplyAction = "ns:G157ResponseMessage")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults = true)]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(O4_ResultBulkId_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(ResponsePack_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(ManualRequestData_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(RequestData_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(DownloadMasterdataResponseTransactionData_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(ResponseTransactionData_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(O3_ResultBulk_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(O2_Bulk_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(Header_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(PingResponse))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(PingRequest))]
        G157BulkUndoSampleResponse G157BulkUndoSample(G157BulkUndoSampleRequest request);

        // CODEGEN: Generating message contract since the operation G157BulkUndoSample is neither RPC nor document wrapped.
        [System.ServiceModel.OperationContractAttribute(Action = "ns:G157RequestMessage", ReplyAction = "ns:G157ResponseMessage")]
        System.Threading.Tasks.Task<G157BulkUndoSampleResponse> G157BulkUndoSampleAsync(G157BulkUndoSampleRequest request);

        // CODEGEN: Generating message contract since the operation G165BulkFreeSample is neither RPC nor document wrapped.
        [System.ServiceModel.OperationContractAttribute(Action = "ns:G165RequestMessage", ReplyAction = "ns:G165ResponseMessage")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults = true)]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(O4_ResultBulkId_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(ResponsePack_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(ManualRequestData_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(RequestData_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(DownloadMasterdataResponseTransactionData_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(ResponseTransactionData_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(O3_ResultBulk_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(O2_Bulk_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(Header_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(PingResponse))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(PingRequest))]
        G165BulkFreeSampleResponse G165BulkFreeSample(G165BulkFreeSampleRequest request);

        // CODEGEN: Generating message contract since the operation G165BulkFreeSample is neither RPC nor document wrapped.
        [System.ServiceModel.OperationContractAttribute(Action = "ns:G165RequestMessage", ReplyAction = "ns:G165ResponseMessage")]
        System.Threading.Tasks.Task<G165BulkFreeSampleResponse> G165BulkFreeSampleAsync(G165BulkFreeSampleRequest request);

        // CODEGEN: Generating message contract since the operation G167BulkUndoFreeSample is neither RPC nor document wrapped.
        [System.ServiceModel.OperationContractAttribute(Action = "ns:G167RequestMessage", ReplyAction = "ns:G167ResponseMessage")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults = true)]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(O4_ResultBulkId_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(ResponsePack_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(ManualRequestData_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(RequestData_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(DownloadMasterdataResponseTransactionData_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(ResponseTransactionData_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(O3_ResultBulk_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(O2_Bulk_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(Header_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(PingResponse))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(PingRequest))]
        G167BulkUndoFreeSampleResponse G167BulkUndoFreeSample(G167BulkUndoFreeSampleRequest request);

        // CODEGEN: Generating message contract since the operation G167BulkUndoFreeSample is neither RPC nor document wrapped.
        [System.ServiceModel.OperationContractAttribute(Action = "ns:G167RequestMessage", ReplyAction = "ns:G167ResponseMessage")]
        System.Threading.Tasks.Task<G167BulkUndoFreeSampleResponse> G167BulkUndoFreeSampleAsync(G167BulkUndoFreeSampleRequest request);

        // CODEGEN: Generating message contract since the operation G175BulkLocks is neither RPC nor document wrapped.
        [System.ServiceModel.OperationContractAttribute(Action = "ns:G175RequestMessage", ReplyAction = "ns:G175ResponseMessage")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults = true)]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(O4_ResultBulkId_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(ResponsePack_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(ManualRequestData_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(RequestData_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(DownloadMasterdataResponseTransactionData_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(ResponseTransactionData_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(O3_ResultBulk_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(O2_Bulk_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(Header_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(PingResponse))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(PingRequest))]
        G175BulkLocksResponse G175BulkLocks(G175BulkLocksRequest request);

        // CODEGEN: Generating message contract since the operation G175BulkLocks is neither RPC nor document wrapped.
        [System.ServiceModel.OperationContractAttribute(Action = "ns:G175RequestMessage", ReplyAction = "ns:G175ResponseMessage")]
        System.Threading.Tasks.Task<G175BulkLocksResponse> G175BulkLocksAsync(G175BulkLocksRequest request);

        // CODEGEN: Generating message contract since the operation G177BulkUndoLock is neither RPC nor document wrapped.
        [System.ServiceModel.OperationContractAttribute(Action = "ns:G177RequestMessage", ReplyAction = "ns:G177ResponseMessage")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults = true)]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(O4_ResultBulkId_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(ResponsePack_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(ManualRequestData_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(RequestData_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(DownloadMasterdataResponseTransactionData_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(ResponseTransactionData_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(O3_ResultBulk_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(O2_Bulk_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(Header_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(PingResponse))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(PingRequest))]
        G177BulkUndoLockResponse G177BulkUndoLock(G177BulkUndoLockRequest request);

        // CODEGEN: Generating message contract since the operation G177BulkUndoLock is neither RPC nor document wrapped.
        [System.ServiceModel.OperationContractAttribute(Action = "ns:G177RequestMessage", ReplyAction = "ns:G177ResponseMessage")]
        System.Threading.Tasks.Task<G177BulkUndoLockResponse> G177BulkUndoLockAsync(G177BulkUndoLockRequest request);

        // CODEGEN: Generating message contract since the operation G185BulkStolen is neither RPC nor document wrapped.
        [System.ServiceModel.OperationContractAttribute(Action = "ns:G185RequestMessage", ReplyAction = "ns:G185ResponseMessage")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults = true)]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(O4_ResultBulkId_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(ResponsePack_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(ManualRequestData_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(RequestData_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(DownloadMasterdataResponseTransactionData_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(ResponseTransactionData_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(O3_ResultBulk_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(O2_Bulk_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(Header_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(PingResponse))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(PingRequest))]
        G185BulkStolenResponse G185BulkStolen(G185BulkStolenRequest request);

        // CODEGEN: Generating message contract since the operation G185BulkStolen is neither RPC nor document wrapped.
        [System.ServiceModel.OperationContractAttribute(Action = "ns:G185RequestMessage", ReplyAction = "ns:G185ResponseMessage")]
        System.Threading.Tasks.Task<G185BulkStolenResponse> G185BulkStolenAsync(G185BulkStolenRequest request);

        // CODEGEN: Generating message contract since the operation G188RequestBulkPackResult is neither RPC nor document wrapped.
        [System.ServiceModel.OperationContractAttribute(Action = "ns:G188RequestMessage", ReplyAction = "ns:G188ResponseMessage")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults = true)]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(O4_ResultBulkId_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(ResponsePack_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(ManualRequestData_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(RequestData_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(DownloadMasterdataResponseTransactionData_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(ResponseTransactionData_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(O3_ResultBulk_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(O2_Bulk_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(Header_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(PingResponse))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(PingRequest))]
        G188RequestBulkPackResultResponse G188RequestBulkPackResult(G188RequestBulkPackResultRequest request);

        // CODEGEN: Generating message contract since the operation G188RequestBulkPackResult is neither RPC nor document wrapped.
        [System.ServiceModel.OperationContractAttribute(Action = "ns:G188RequestMessage", ReplyAction = "ns:G188ResponseMessage")]
        System.Threading.Tasks.Task<G188RequestBulkPackResultResponse> G188RequestBulkPackResultAsync(G188RequestBulkPackResultRequest request);

        // CODEGEN: Generating message contract since the operation G199RequestPickupIdsForBulkTransactionResult is neither RPC nor document wrapped.
        [System.ServiceModel.OperationContractAttribute(Action = "ns:G199RequestMessage", ReplyAction = "ns:G199ResponseMessage")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults = true)]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(O4_ResultBulkId_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(ResponsePack_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(ManualRequestData_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(RequestData_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(DownloadMasterdataResponseTransactionData_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(ResponseTransactionData_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(O3_ResultBulk_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(O2_Bulk_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(Header_Type))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(PingResponse))]
        [System.ServiceModel.ServiceKnownTypeAttribute(typeof(PingRequest))]
        G199RequestPickupIdsForBulkTransactionResultResponse G199RequestPickupIdsForBulkTransactionResult(G199RequestPickupIdsForBulkTransactionResultRequest request);

        // CODEGEN: Generating message contract since the operation G199RequestPickupIdsForBulkTransactionResult is neither RPC nor document wrapped.
        [System.ServiceModel.OperationContractAttribute(Action = "ns:G199RequestMessage", ReplyAction = "ns:G199ResponseMessage")]
        System.Threading.Tasks.Task<G199RequestPickupIdsForBulkTransactionResultResponse> G199RequestPickupIdsForBulkTransactionResultAsync(G199RequestPickupIdsForBulkTransactionResultRequest request);
    }
#pragma warning restore CS1591
}
