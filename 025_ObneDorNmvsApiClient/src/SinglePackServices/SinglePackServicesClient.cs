namespace ObneDor.NmvsApiClient.SinglePackServices {
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    public partial class SinglePackServicesClient : System.ServiceModel.ClientBase<ISinglePackServices>, ISinglePackServices {
        
        public SinglePackServicesClient() {
        }
        
        public SinglePackServicesClient(string endpointConfigurationName) : 
                base(endpointConfigurationName) {
        }
        
        public SinglePackServicesClient(string endpointConfigurationName, string remoteAddress) : 
                base(endpointConfigurationName, remoteAddress) {
        }
        
        public SinglePackServicesClient(string endpointConfigurationName, System.ServiceModel.EndpointAddress remoteAddress) : 
                base(endpointConfigurationName, remoteAddress) {
        }
        
        public SinglePackServicesClient(System.ServiceModel.Channels.Binding binding, System.ServiceModel.EndpointAddress remoteAddress) : 
                base(binding, remoteAddress) {
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        SinglePackServices.PingSinglePackResponse SinglePackServices.ISinglePackServices.PingSinglePack(SinglePackServices.PingSinglePackRequest request) {
            return base.Channel.PingSinglePack(request);
        }
        
        public SinglePackServices.SinglePackPingResponse PingSinglePack(SinglePackServices.SinglePackPingRequest SinglePackPingRequest) {
            SinglePackServices.PingSinglePackRequest inValue = new SinglePackServices.PingSinglePackRequest();
            inValue.SinglePackPingRequest = SinglePackPingRequest;
            SinglePackServices.PingSinglePackResponse retVal = ((SinglePackServices.ISinglePackServices)(this)).PingSinglePack(inValue);
            return retVal.SinglePackPingResponse;
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        System.Threading.Tasks.Task<SinglePackServices.PingSinglePackResponse> SinglePackServices.ISinglePackServices.PingSinglePackAsync(SinglePackServices.PingSinglePackRequest request) {
            return base.Channel.PingSinglePackAsync(request);
        }
        
        public System.Threading.Tasks.Task<SinglePackServices.PingSinglePackResponse> PingSinglePackAsync(SinglePackServices.SinglePackPingRequest SinglePackPingRequest) {
            SinglePackServices.PingSinglePackRequest inValue = new SinglePackServices.PingSinglePackRequest();
            inValue.SinglePackPingRequest = SinglePackPingRequest;
            return ((SinglePackServices.ISinglePackServices)(this)).PingSinglePackAsync(inValue);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        SinglePackServices.G110VerifyResponse SinglePackServices.ISinglePackServices.G110Verify(SinglePackServices.G110VerifyRequest request) {
            return base.Channel.G110Verify(request);
        }
        
        public SinglePackServices.G110Response G110Verify(SinglePackServices.G110Request G110Request) {
            SinglePackServices.G110VerifyRequest inValue = new SinglePackServices.G110VerifyRequest();
            inValue.G110Request = G110Request;
            SinglePackServices.G110VerifyResponse retVal = ((SinglePackServices.ISinglePackServices)(this)).G110Verify(inValue);
            return retVal.G110Response;
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        System.Threading.Tasks.Task<SinglePackServices.G110VerifyResponse> SinglePackServices.ISinglePackServices.G110VerifyAsync(SinglePackServices.G110VerifyRequest request) {
            return base.Channel.G110VerifyAsync(request);
        }
        
        public System.Threading.Tasks.Task<SinglePackServices.G110VerifyResponse> G110VerifyAsync(SinglePackServices.G110Request G110Request) {
            SinglePackServices.G110VerifyRequest inValue = new SinglePackServices.G110VerifyRequest();
            inValue.G110Request = G110Request;
            return ((SinglePackServices.ISinglePackServices)(this)).G110VerifyAsync(inValue);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        SinglePackServices.G112ManualVerifyResponse SinglePackServices.ISinglePackServices.G112ManualVerify(SinglePackServices.G112ManualVerifyRequest request) {
            return base.Channel.G112ManualVerify(request);
        }
        
        public SinglePackServices.G112Response G112ManualVerify(SinglePackServices.G112Request G112Request) {
            SinglePackServices.G112ManualVerifyRequest inValue = new SinglePackServices.G112ManualVerifyRequest();
            inValue.G112Request = G112Request;
            SinglePackServices.G112ManualVerifyResponse retVal = ((SinglePackServices.ISinglePackServices)(this)).G112ManualVerify(inValue);
            return retVal.G112Response;
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        System.Threading.Tasks.Task<SinglePackServices.G112ManualVerifyResponse> SinglePackServices.ISinglePackServices.G112ManualVerifyAsync(SinglePackServices.G112ManualVerifyRequest request) {
            return base.Channel.G112ManualVerifyAsync(request);
        }
        
        public System.Threading.Tasks.Task<SinglePackServices.G112ManualVerifyResponse> G112ManualVerifyAsync(SinglePackServices.G112Request G112Request) {
            SinglePackServices.G112ManualVerifyRequest inValue = new SinglePackServices.G112ManualVerifyRequest();
            inValue.G112Request = G112Request;
            return ((SinglePackServices.ISinglePackServices)(this)).G112ManualVerifyAsync(inValue);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        SinglePackServices.G120DispenseResponse SinglePackServices.ISinglePackServices.G120Dispense(SinglePackServices.G120DispenseRequest request) {
            return base.Channel.G120Dispense(request);
        }
        
        public SinglePackServices.G120Response G120Dispense(SinglePackServices.G120Request G120Request) {
            SinglePackServices.G120DispenseRequest inValue = new SinglePackServices.G120DispenseRequest();
            inValue.G120Request = G120Request;
            SinglePackServices.G120DispenseResponse retVal = ((SinglePackServices.ISinglePackServices)(this)).G120Dispense(inValue);
            return retVal.G120Response;
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        System.Threading.Tasks.Task<SinglePackServices.G120DispenseResponse> SinglePackServices.ISinglePackServices.G120DispenseAsync(SinglePackServices.G120DispenseRequest request) {
            return base.Channel.G120DispenseAsync(request);
        }
        
        public System.Threading.Tasks.Task<SinglePackServices.G120DispenseResponse> G120DispenseAsync(SinglePackServices.G120Request G120Request) {
            SinglePackServices.G120DispenseRequest inValue = new SinglePackServices.G120DispenseRequest();
            inValue.G120Request = G120Request;
            return ((SinglePackServices.ISinglePackServices)(this)).G120DispenseAsync(inValue);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        SinglePackServices.G121UndoDispenseResponse SinglePackServices.ISinglePackServices.G121UndoDispense(SinglePackServices.G121UndoDispenseRequest request) {
            return base.Channel.G121UndoDispense(request);
        }
        
        public SinglePackServices.G121Response G121UndoDispense(SinglePackServices.G121Request G121Request) {
            SinglePackServices.G121UndoDispenseRequest inValue = new SinglePackServices.G121UndoDispenseRequest();
            inValue.G121Request = G121Request;
            SinglePackServices.G121UndoDispenseResponse retVal = ((SinglePackServices.ISinglePackServices)(this)).G121UndoDispense(inValue);
            return retVal.G121Response;
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        System.Threading.Tasks.Task<SinglePackServices.G121UndoDispenseResponse> SinglePackServices.ISinglePackServices.G121UndoDispenseAsync(SinglePackServices.G121UndoDispenseRequest request) {
            return base.Channel.G121UndoDispenseAsync(request);
        }
        
        public System.Threading.Tasks.Task<SinglePackServices.G121UndoDispenseResponse> G121UndoDispenseAsync(SinglePackServices.G121Request G121Request) {
            SinglePackServices.G121UndoDispenseRequest inValue = new SinglePackServices.G121UndoDispenseRequest();
            inValue.G121Request = G121Request;
            return ((SinglePackServices.ISinglePackServices)(this)).G121UndoDispenseAsync(inValue);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        SinglePackServices.G122DispenseManualEntryResponse SinglePackServices.ISinglePackServices.G122DispenseManualEntry(SinglePackServices.G122DispenseManualEntryRequest request) {
            return base.Channel.G122DispenseManualEntry(request);
        }
        
        public SinglePackServices.G122Response G122DispenseManualEntry(SinglePackServices.G122Request G122Request) {
            SinglePackServices.G122DispenseManualEntryRequest inValue = new SinglePackServices.G122DispenseManualEntryRequest();
            inValue.G122Request = G122Request;
            SinglePackServices.G122DispenseManualEntryResponse retVal = ((SinglePackServices.ISinglePackServices)(this)).G122DispenseManualEntry(inValue);
            return retVal.G122Response;
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        System.Threading.Tasks.Task<SinglePackServices.G122DispenseManualEntryResponse> SinglePackServices.ISinglePackServices.G122DispenseManualEntryAsync(SinglePackServices.G122DispenseManualEntryRequest request) {
            return base.Channel.G122DispenseManualEntryAsync(request);
        }
        
        public System.Threading.Tasks.Task<SinglePackServices.G122DispenseManualEntryResponse> G122DispenseManualEntryAsync(SinglePackServices.G122Request G122Request) {
            SinglePackServices.G122DispenseManualEntryRequest inValue = new SinglePackServices.G122DispenseManualEntryRequest();
            inValue.G122Request = G122Request;
            return ((SinglePackServices.ISinglePackServices)(this)).G122DispenseManualEntryAsync(inValue);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        SinglePackServices.G123UndoDispenseManualEntryResponse SinglePackServices.ISinglePackServices.G123UndoDispenseManualEntry(SinglePackServices.G123UndoDispenseManualEntryRequest request) {
            return base.Channel.G123UndoDispenseManualEntry(request);
        }
        
        public SinglePackServices.G123Response G123UndoDispenseManualEntry(SinglePackServices.G123Request G123Request) {
            SinglePackServices.G123UndoDispenseManualEntryRequest inValue = new SinglePackServices.G123UndoDispenseManualEntryRequest();
            inValue.G123Request = G123Request;
            SinglePackServices.G123UndoDispenseManualEntryResponse retVal = ((SinglePackServices.ISinglePackServices)(this)).G123UndoDispenseManualEntry(inValue);
            return retVal.G123Response;
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        System.Threading.Tasks.Task<SinglePackServices.G123UndoDispenseManualEntryResponse> SinglePackServices.ISinglePackServices.G123UndoDispenseManualEntryAsync(SinglePackServices.G123UndoDispenseManualEntryRequest request) {
            return base.Channel.G123UndoDispenseManualEntryAsync(request);
        }
        
        public System.Threading.Tasks.Task<SinglePackServices.G123UndoDispenseManualEntryResponse> G123UndoDispenseManualEntryAsync(SinglePackServices.G123Request G123Request) {
            SinglePackServices.G123UndoDispenseManualEntryRequest inValue = new SinglePackServices.G123UndoDispenseManualEntryRequest();
            inValue.G123Request = G123Request;
            return ((SinglePackServices.ISinglePackServices)(this)).G123UndoDispenseManualEntryAsync(inValue);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        SinglePackServices.G130DestroyResponse SinglePackServices.ISinglePackServices.G130Destroy(SinglePackServices.G130DestroyRequest request) {
            return base.Channel.G130Destroy(request);
        }
        
        public SinglePackServices.G130Response G130Destroy(SinglePackServices.G130Request G130Request) {
            SinglePackServices.G130DestroyRequest inValue = new SinglePackServices.G130DestroyRequest();
            inValue.G130Request = G130Request;
            SinglePackServices.G130DestroyResponse retVal = ((SinglePackServices.ISinglePackServices)(this)).G130Destroy(inValue);
            return retVal.G130Response;
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        System.Threading.Tasks.Task<SinglePackServices.G130DestroyResponse> SinglePackServices.ISinglePackServices.G130DestroyAsync(SinglePackServices.G130DestroyRequest request) {
            return base.Channel.G130DestroyAsync(request);
        }
        
        public System.Threading.Tasks.Task<SinglePackServices.G130DestroyResponse> G130DestroyAsync(SinglePackServices.G130Request G130Request) {
            SinglePackServices.G130DestroyRequest inValue = new SinglePackServices.G130DestroyRequest();
            inValue.G130Request = G130Request;
            return ((SinglePackServices.ISinglePackServices)(this)).G130DestroyAsync(inValue);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        SinglePackServices.G140ExportResponse SinglePackServices.ISinglePackServices.G140Export(SinglePackServices.G140ExportRequest request) {
            return base.Channel.G140Export(request);
        }
        
        public SinglePackServices.G140Response G140Export(SinglePackServices.G140Request G140Request) {
            SinglePackServices.G140ExportRequest inValue = new SinglePackServices.G140ExportRequest();
            inValue.G140Request = G140Request;
            SinglePackServices.G140ExportResponse retVal = ((SinglePackServices.ISinglePackServices)(this)).G140Export(inValue);
            return retVal.G140Response;
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        System.Threading.Tasks.Task<SinglePackServices.G140ExportResponse> SinglePackServices.ISinglePackServices.G140ExportAsync(SinglePackServices.G140ExportRequest request) {
            return base.Channel.G140ExportAsync(request);
        }
        
        public System.Threading.Tasks.Task<SinglePackServices.G140ExportResponse> G140ExportAsync(SinglePackServices.G140Request G140Request) {
            SinglePackServices.G140ExportRequest inValue = new SinglePackServices.G140ExportRequest();
            inValue.G140Request = G140Request;
            return ((SinglePackServices.ISinglePackServices)(this)).G140ExportAsync(inValue);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        SinglePackServices.G141UndoExportResponse SinglePackServices.ISinglePackServices.G141UndoExport(SinglePackServices.G141UndoExportRequest request) {
            return base.Channel.G141UndoExport(request);
        }
        
        public SinglePackServices.G141Response G141UndoExport(SinglePackServices.G141Request G141Request) {
            SinglePackServices.G141UndoExportRequest inValue = new SinglePackServices.G141UndoExportRequest();
            inValue.G141Request = G141Request;
            SinglePackServices.G141UndoExportResponse retVal = ((SinglePackServices.ISinglePackServices)(this)).G141UndoExport(inValue);
            return retVal.G141Response;
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        System.Threading.Tasks.Task<SinglePackServices.G141UndoExportResponse> SinglePackServices.ISinglePackServices.G141UndoExportAsync(SinglePackServices.G141UndoExportRequest request) {
            return base.Channel.G141UndoExportAsync(request);
        }
        
        public System.Threading.Tasks.Task<SinglePackServices.G141UndoExportResponse> G141UndoExportAsync(SinglePackServices.G141Request G141Request) {
            SinglePackServices.G141UndoExportRequest inValue = new SinglePackServices.G141UndoExportRequest();
            inValue.G141Request = G141Request;
            return ((SinglePackServices.ISinglePackServices)(this)).G141UndoExportAsync(inValue);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        SinglePackServices.G150SampleResponse SinglePackServices.ISinglePackServices.G150Sample(SinglePackServices.G150SampleRequest request) {
            return base.Channel.G150Sample(request);
        }
        
        public SinglePackServices.G150Response G150Sample(SinglePackServices.G150Request G150Request) {
            SinglePackServices.G150SampleRequest inValue = new SinglePackServices.G150SampleRequest();
            inValue.G150Request = G150Request;
            SinglePackServices.G150SampleResponse retVal = ((SinglePackServices.ISinglePackServices)(this)).G150Sample(inValue);
            return retVal.G150Response;
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        System.Threading.Tasks.Task<SinglePackServices.G150SampleResponse> SinglePackServices.ISinglePackServices.G150SampleAsync(SinglePackServices.G150SampleRequest request) {
            return base.Channel.G150SampleAsync(request);
        }
        
        public System.Threading.Tasks.Task<SinglePackServices.G150SampleResponse> G150SampleAsync(SinglePackServices.G150Request G150Request) {
            SinglePackServices.G150SampleRequest inValue = new SinglePackServices.G150SampleRequest();
            inValue.G150Request = G150Request;
            return ((SinglePackServices.ISinglePackServices)(this)).G150SampleAsync(inValue);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        SinglePackServices.G151UndoSampleResponse SinglePackServices.ISinglePackServices.G151UndoSample(SinglePackServices.G151UndoSampleRequest request) {
            return base.Channel.G151UndoSample(request);
        }
        
        public SinglePackServices.G151Response G151UndoSample(SinglePackServices.G151Request G151Request) {
            SinglePackServices.G151UndoSampleRequest inValue = new SinglePackServices.G151UndoSampleRequest();
            inValue.G151Request = G151Request;
            SinglePackServices.G151UndoSampleResponse retVal = ((SinglePackServices.ISinglePackServices)(this)).G151UndoSample(inValue);
            return retVal.G151Response;
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        System.Threading.Tasks.Task<SinglePackServices.G151UndoSampleResponse> SinglePackServices.ISinglePackServices.G151UndoSampleAsync(SinglePackServices.G151UndoSampleRequest request) {
            return base.Channel.G151UndoSampleAsync(request);
        }
        
        public System.Threading.Tasks.Task<SinglePackServices.G151UndoSampleResponse> G151UndoSampleAsync(SinglePackServices.G151Request G151Request) {
            SinglePackServices.G151UndoSampleRequest inValue = new SinglePackServices.G151UndoSampleRequest();
            inValue.G151Request = G151Request;
            return ((SinglePackServices.ISinglePackServices)(this)).G151UndoSampleAsync(inValue);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        SinglePackServices.G160FreeSampleResponse SinglePackServices.ISinglePackServices.G160FreeSample(SinglePackServices.G160FreeSampleRequest request) {
            return base.Channel.G160FreeSample(request);
        }
        
        public SinglePackServices.G160Response G160FreeSample(SinglePackServices.G160Request G160Request) {
            SinglePackServices.G160FreeSampleRequest inValue = new SinglePackServices.G160FreeSampleRequest();
            inValue.G160Request = G160Request;
            SinglePackServices.G160FreeSampleResponse retVal = ((SinglePackServices.ISinglePackServices)(this)).G160FreeSample(inValue);
            return retVal.G160Response;
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        System.Threading.Tasks.Task<SinglePackServices.G160FreeSampleResponse> SinglePackServices.ISinglePackServices.G160FreeSampleAsync(SinglePackServices.G160FreeSampleRequest request) {
            return base.Channel.G160FreeSampleAsync(request);
        }
        
        public System.Threading.Tasks.Task<SinglePackServices.G160FreeSampleResponse> G160FreeSampleAsync(SinglePackServices.G160Request G160Request) {
            SinglePackServices.G160FreeSampleRequest inValue = new SinglePackServices.G160FreeSampleRequest();
            inValue.G160Request = G160Request;
            return ((SinglePackServices.ISinglePackServices)(this)).G160FreeSampleAsync(inValue);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        SinglePackServices.G161UndoFreeSampleResponse SinglePackServices.ISinglePackServices.G161UndoFreeSample(SinglePackServices.G161UndoFreeSampleRequest request) {
            return base.Channel.G161UndoFreeSample(request);
        }
        
        public SinglePackServices.G161Response G161UndoFreeSample(SinglePackServices.G161Request G161Request) {
            SinglePackServices.G161UndoFreeSampleRequest inValue = new SinglePackServices.G161UndoFreeSampleRequest();
            inValue.G161Request = G161Request;
            SinglePackServices.G161UndoFreeSampleResponse retVal = ((SinglePackServices.ISinglePackServices)(this)).G161UndoFreeSample(inValue);
            return retVal.G161Response;
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        System.Threading.Tasks.Task<SinglePackServices.G161UndoFreeSampleResponse> SinglePackServices.ISinglePackServices.G161UndoFreeSampleAsync(SinglePackServices.G161UndoFreeSampleRequest request) {
            return base.Channel.G161UndoFreeSampleAsync(request);
        }
        
        public System.Threading.Tasks.Task<SinglePackServices.G161UndoFreeSampleResponse> G161UndoFreeSampleAsync(SinglePackServices.G161Request G161Request) {
            SinglePackServices.G161UndoFreeSampleRequest inValue = new SinglePackServices.G161UndoFreeSampleRequest();
            inValue.G161Request = G161Request;
            return ((SinglePackServices.ISinglePackServices)(this)).G161UndoFreeSampleAsync(inValue);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        SinglePackServices.G170LockResponse SinglePackServices.ISinglePackServices.G170Lock(SinglePackServices.G170LockRequest request) {
            return base.Channel.G170Lock(request);
        }
        
        public SinglePackServices.G170Response G170Lock(SinglePackServices.G170Request G170Request) {
            SinglePackServices.G170LockRequest inValue = new SinglePackServices.G170LockRequest();
            inValue.G170Request = G170Request;
            SinglePackServices.G170LockResponse retVal = ((SinglePackServices.ISinglePackServices)(this)).G170Lock(inValue);
            return retVal.G170Response;
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        System.Threading.Tasks.Task<SinglePackServices.G170LockResponse> SinglePackServices.ISinglePackServices.G170LockAsync(SinglePackServices.G170LockRequest request) {
            return base.Channel.G170LockAsync(request);
        }
        
        public System.Threading.Tasks.Task<SinglePackServices.G170LockResponse> G170LockAsync(SinglePackServices.G170Request G170Request) {
            SinglePackServices.G170LockRequest inValue = new SinglePackServices.G170LockRequest();
            inValue.G170Request = G170Request;
            return ((SinglePackServices.ISinglePackServices)(this)).G170LockAsync(inValue);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        SinglePackServices.G171UndoLockResponse SinglePackServices.ISinglePackServices.G171UndoLock(SinglePackServices.G171UndoLockRequest request) {
            return base.Channel.G171UndoLock(request);
        }
        
        public SinglePackServices.G171Response G171UndoLock(SinglePackServices.G171Request G171Request) {
            SinglePackServices.G171UndoLockRequest inValue = new SinglePackServices.G171UndoLockRequest();
            inValue.G171Request = G171Request;
            SinglePackServices.G171UndoLockResponse retVal = ((SinglePackServices.ISinglePackServices)(this)).G171UndoLock(inValue);
            return retVal.G171Response;
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        System.Threading.Tasks.Task<SinglePackServices.G171UndoLockResponse> SinglePackServices.ISinglePackServices.G171UndoLockAsync(SinglePackServices.G171UndoLockRequest request) {
            return base.Channel.G171UndoLockAsync(request);
        }
        
        public System.Threading.Tasks.Task<SinglePackServices.G171UndoLockResponse> G171UndoLockAsync(SinglePackServices.G171Request G171Request) {
            SinglePackServices.G171UndoLockRequest inValue = new SinglePackServices.G171UndoLockRequest();
            inValue.G171Request = G171Request;
            return ((SinglePackServices.ISinglePackServices)(this)).G171UndoLockAsync(inValue);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        SinglePackServices.G180StolenResponse SinglePackServices.ISinglePackServices.G180Stolen(SinglePackServices.G180StolenRequest request) {
            return base.Channel.G180Stolen(request);
        }
        
        public SinglePackServices.G180Response G180Stolen(SinglePackServices.G180Request G180Request) {
            SinglePackServices.G180StolenRequest inValue = new SinglePackServices.G180StolenRequest();
            inValue.G180Request = G180Request;
            SinglePackServices.G180StolenResponse retVal = ((SinglePackServices.ISinglePackServices)(this)).G180Stolen(inValue);
            return retVal.G180Response;
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        System.Threading.Tasks.Task<SinglePackServices.G180StolenResponse> SinglePackServices.ISinglePackServices.G180StolenAsync(SinglePackServices.G180StolenRequest request) {
            return base.Channel.G180StolenAsync(request);
        }
        
        public System.Threading.Tasks.Task<SinglePackServices.G180StolenResponse> G180StolenAsync(SinglePackServices.G180Request G180Request) {
            SinglePackServices.G180StolenRequest inValue = new SinglePackServices.G180StolenRequest();
            inValue.G180Request = G180Request;
            return ((SinglePackServices.ISinglePackServices)(this)).G180StolenAsync(inValue);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        SinglePackServices.G182StolenManualEntryResponse SinglePackServices.ISinglePackServices.G182StolenManualEntry(SinglePackServices.G182StolenManualEntryRequest request) {
            return base.Channel.G182StolenManualEntry(request);
        }
        
        public SinglePackServices.G182Response G182StolenManualEntry(SinglePackServices.G182Request G182Request) {
            SinglePackServices.G182StolenManualEntryRequest inValue = new SinglePackServices.G182StolenManualEntryRequest();
            inValue.G182Request = G182Request;
            SinglePackServices.G182StolenManualEntryResponse retVal = ((SinglePackServices.ISinglePackServices)(this)).G182StolenManualEntry(inValue);
            return retVal.G182Response;
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        System.Threading.Tasks.Task<SinglePackServices.G182StolenManualEntryResponse> SinglePackServices.ISinglePackServices.G182StolenManualEntryAsync(SinglePackServices.G182StolenManualEntryRequest request) {
            return base.Channel.G182StolenManualEntryAsync(request);
        }
        
        public System.Threading.Tasks.Task<SinglePackServices.G182StolenManualEntryResponse> G182StolenManualEntryAsync(SinglePackServices.G182Request G182Request) {
            SinglePackServices.G182StolenManualEntryRequest inValue = new SinglePackServices.G182StolenManualEntryRequest();
            inValue.G182Request = G182Request;
            return ((SinglePackServices.ISinglePackServices)(this)).G182StolenManualEntryAsync(inValue);
        }
    }
}
