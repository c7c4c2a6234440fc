// Written from its callers (round 18, j): the service contract that SinglePackServicesClient.cs implements and
// calls through its channel, one operation (and its Async twin) for each call the client makes; actions named
// as IBulkServices.cs names its own.
namespace ObneDor.NmvsApiClient.SinglePackServices {
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ServiceModel.ServiceContractAttribute(Namespace="urn:services.nmvs.eu:v5.0", ConfigurationName="SinglePackServices.ISinglePackServices")]
    public interface ISinglePackServices {
        
        // CODEGEN: Generating message contract since the operation PingSinglePack is neither RPC nor document wrapped.
        [System.ServiceModel.OperationContractAttribute(Action="ns:PingRequestMessage", ReplyAction="ns:PingResponseMessage")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        PingSinglePackResponse PingSinglePack(PingSinglePackRequest request);
        
        [System.ServiceModel.OperationContractAttribute(Action="ns:PingRequestMessage", ReplyAction="ns:PingResponseMessage")]
        System.Threading.Tasks.Task<PingSinglePackResponse> PingSinglePackAsync(PingSinglePackRequest request);
        
        // CODEGEN: Generating message contract since the operation G110Verify is neither RPC nor document wrapped.
        [System.ServiceModel.OperationContractAttribute(Action="ns:G110RequestMessage", ReplyAction="ns:G110ResponseMessage")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        G110VerifyResponse G110Verify(G110VerifyRequest request);
        
        [System.ServiceModel.OperationContractAttribute(Action="ns:G110RequestMessage", ReplyAction="ns:G110ResponseMessage")]
        System.Threading.Tasks.Task<G110VerifyResponse> G110VerifyAsync(G110VerifyRequest request);
        
        // CODEGEN: Generating message contract since the operation G112ManualVerify is neither RPC nor document wrapped.
        [System.ServiceModel.OperationContractAttribute(Action="ns:G112RequestMessage", ReplyAction="ns:G112ResponseMessage")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        G112ManualVerifyResponse G112ManualVerify(G112ManualVerifyRequest request);
        
        [System.ServiceModel.OperationContractAttribute(Action="ns:G112RequestMessage", ReplyAction="ns:G112ResponseMessage")]
        System.Threading.Tasks.Task<G112ManualVerifyResponse> G112ManualVerifyAsync(G112ManualVerifyRequest request);
        
        // CODEGEN: Generating message contract since the operation G120Dispense is neither RPC nor document wrapped.
        [System.ServiceModel.OperationContractAttribute(Action="ns:G120RequestMessage", ReplyAction="ns:G120ResponseMessage")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        G120DispenseResponse G120Dispense(G120DispenseRequest request);
        
        [System.ServiceModel.OperationContractAttribute(Action="ns:G120RequestMessage", ReplyAction="ns:G120ResponseMessage")]
        System.Threading.Tasks.Task<G120DispenseResponse> G120DispenseAsync(G120DispenseRequest request);
        
        // CODEGEN: Generating message contract since the operation G121UndoDispense is neither RPC nor document wrapped.
        [System.ServiceModel.OperationContractAttribute(Action="ns:G121RequestMessage", ReplyAction="ns:G121ResponseMessage")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        G121UndoDispenseResponse G121UndoDispense(G121UndoDispenseRequest request);
        
        [System.ServiceModel.OperationContractAttribute(Action="ns:G121RequestMessage", ReplyAction="ns:G121ResponseMessage")]
        System.Threading.Tasks.Task<G121UndoDispenseResponse> G121UndoDispenseAsync(G121UndoDispenseRequest request);
        
        // CODEGEN: Generating message contract since the operation G122DispenseManualEntry is neither RPC nor document wrapped.
        [System.ServiceModel.OperationContractAttribute(Action="ns:G122RequestMessage", ReplyAction="ns:G122ResponseMessage")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        G122DispenseManualEntryResponse G122DispenseManualEntry(G122DispenseManualEntryRequest request);
        
        [System.ServiceModel.OperationContractAttribute(Action="ns:G122RequestMessage", ReplyAction="ns:G122ResponseMessage")]
        System.Threading.Tasks.Task<G122DispenseManualEntryResponse> G122DispenseManualEntryAsync(G122DispenseManualEntryRequest request);
        
        // CODEGEN: Generating message contract since the operation G123UndoDispenseManualEntry is neither RPC nor document wrapped.
        [System.ServiceModel.OperationContractAttribute(Action="ns:G123RequestMessage", ReplyAction="ns:G123ResponseMessage")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        G123UndoDispenseManualEntryResponse G123UndoDispenseManualEntry(G123UndoDispenseManualEntryRequest request);
        
        [System.ServiceModel.OperationContractAttribute(Action="ns:G123RequestMessage", ReplyAction="ns:G123ResponseMessage")]
        System.Threading.Tasks.Task<G123UndoDispenseManualEntryResponse> G123UndoDispenseManualEntryAsync(G123UndoDispenseManualEntryRequest request);
        
        // CODEGEN: Generating message contract since the operation G130Destroy is neither RPC nor document wrapped.
        [System.ServiceModel.OperationContractAttribute(Action="ns:G130RequestMessage", ReplyAction="ns:G130ResponseMessage")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        G130DestroyResponse G130Destroy(G130DestroyRequest request);
        
        [System.ServiceModel.OperationContractAttribute(Action="ns:G130RequestMessage", ReplyAction="ns:G130ResponseMessage")]
        System.Threading.Tasks.Task<G130DestroyResponse> G130DestroyAsync(G130DestroyRequest request);
        
        // CODEGEN: Generating message contract since the operation G140Export is neither RPC nor document wrapped.
        [System.ServiceModel.OperationContractAttribute(Action="ns:G140RequestMessage", ReplyAction="ns:G140ResponseMessage")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        G140ExportResponse G140Export(G140ExportRequest request);
        
        [System.ServiceModel.OperationContractAttribute(Action="ns:G140RequestMessage", ReplyAction="ns:G140ResponseMessage")]
        System.Threading.Tasks.Task<G140ExportResponse> G140ExportAsync(G140ExportRequest request);
        
        // CODEGEN: Generating message contract since the operation G141UndoExport is neither RPC nor document wrapped.
        [System.ServiceModel.OperationContractAttribute(Action="ns:G141RequestMessage", ReplyAction="ns:G141ResponseMessage")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        G141UndoExportResponse G141UndoExport(G141UndoExportRequest request);
        
        [System.ServiceModel.OperationContractAttribute(Action="ns:G141RequestMessage", ReplyAction="ns:G141ResponseMessage")]
        System.Threading.Tasks.Task<G141UndoExportResponse> G141UndoExportAsync(G141UndoExportRequest request);
        
        // CODEGEN: Generating message contract since the operation G150Sample is neither RPC nor document wrapped.
        [System.ServiceModel.OperationContractAttribute(Action="ns:G150RequestMessage", ReplyAction="ns:G150ResponseMessage")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        G150SampleResponse G150Sample(G150SampleRequest request);
        
        [System.ServiceModel.OperationContractAttribute(Action="ns:G150RequestMessage", ReplyAction="ns:G150ResponseMessage")]
        System.Threading.Tasks.Task<G150SampleResponse> G150SampleAsync(G150SampleRequest request);
        
        // CODEGEN: Generating message contract since the operation G151UndoSample is neither RPC nor document wrapped.
        [System.ServiceModel.OperationContractAttribute(Action="ns:G151RequestMessage", ReplyAction="ns:G151ResponseMessage")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        G151UndoSampleResponse G151UndoSample(G151UndoSampleRequest request);
        
        [System.ServiceModel.OperationContractAttribute(Action="ns:G151RequestMessage", ReplyAction="ns:G151ResponseMessage")]
        System.Threading.Tasks.Task<G151UndoSampleResponse> G151UndoSampleAsync(G151UndoSampleRequest request);
        
        // CODEGEN: Generating message contract since the operation G160FreeSample is neither RPC nor document wrapped.
        [System.ServiceModel.OperationContractAttribute(Action="ns:G160RequestMessage", ReplyAction="ns:G160ResponseMessage")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        G160FreeSampleResponse G160FreeSample(G160FreeSampleRequest request);
        
        [System.ServiceModel.OperationContractAttribute(Action="ns:G160RequestMessage", ReplyAction="ns:G160ResponseMessage")]
        System.Threading.Tasks.Task<G160FreeSampleResponse> G160FreeSampleAsync(G160FreeSampleRequest request);
        
        // CODEGEN: Generating message contract since the operation G161UndoFreeSample is neither RPC nor document wrapped.
        [System.ServiceModel.OperationContractAttribute(Action="ns:G161RequestMessage", ReplyAction="ns:G161ResponseMessage")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        G161UndoFreeSampleResponse G161UndoFreeSample(G161UndoFreeSampleRequest request);
        
        [System.ServiceModel.OperationContractAttribute(Action="ns:G161RequestMessage", ReplyAction="ns:G161ResponseMessage")]
        System.Threading.Tasks.Task<G161UndoFreeSampleResponse> G161UndoFreeSampleAsync(G161UndoFreeSampleRequest request);
        
        // CODEGEN: Generating message contract since the operation G170Lock is neither RPC nor document wrapped.
        [System.ServiceModel.OperationContractAttribute(Action="ns:G170RequestMessage", ReplyAction="ns:G170ResponseMessage")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        G170LockResponse G170Lock(G170LockRequest request);
        
        [System.ServiceModel.OperationContractAttribute(Action="ns:G170RequestMessage", ReplyAction="ns:G170ResponseMessage")]
        System.Threading.Tasks.Task<G170LockResponse> G170LockAsync(G170LockRequest request);
        
        // CODEGEN: Generating message contract since the operation G171UndoLock is neither RPC nor document wrapped.
        [System.ServiceModel.OperationContractAttribute(Action="ns:G171RequestMessage", ReplyAction="ns:G171ResponseMessage")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        G171UndoLockResponse G171UndoLock(G171UndoLockRequest request);
        
        [System.ServiceModel.OperationContractAttribute(Action="ns:G171RequestMessage", ReplyAction="ns:G171ResponseMessage")]
        System.Threading.Tasks.Task<G171UndoLockResponse> G171UndoLockAsync(G171UndoLockRequest request);
        
        // CODEGEN: Generating message contract since the operation G180Stolen is neither RPC nor document wrapped.
        [System.ServiceModel.OperationContractAttribute(Action="ns:G180RequestMessage", ReplyAction="ns:G180ResponseMessage")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        G180StolenResponse G180Stolen(G180StolenRequest request);
        
        [System.ServiceModel.OperationContractAttribute(Action="ns:G180RequestMessage", ReplyAction="ns:G180ResponseMessage")]
        System.Threading.Tasks.Task<G180StolenResponse> G180StolenAsync(G180StolenRequest request);
        
        // CODEGEN: Generating message contract since the operation G182StolenManualEntry is neither RPC nor document wrapped.
        [System.ServiceModel.OperationContractAttribute(Action="ns:G182RequestMessage", ReplyAction="ns:G182ResponseMessage")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        G182StolenManualEntryResponse G182StolenManualEntry(G182StolenManualEntryRequest request);
        
        [System.ServiceModel.OperationContractAttribute(Action="ns:G182RequestMessage", ReplyAction="ns:G182ResponseMessage")]
        System.Threading.Tasks.Task<G182StolenManualEntryResponse> G182StolenManualEntryAsync(G182StolenManualEntryRequest request);
    }
}
