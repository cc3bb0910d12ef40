namespace CyclicAcquisitionHWTriggerGate.MSXE170x_WebReference {
    using System;
    using System.Web.Services;
    using System.Diagnostics;
    using System.Web.Services.Protocols;
    using System.Xml.Serialization;
    using System.ComponentModel;
    
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Web.Services.WebServiceBindingAttribute(Name="MSXE17xx", Namespace="http://tempuri.org/MSXE17xx.xsd")]
    public class MSXE17xx : System.Web.Services.Protocols.SoapHttpClientProtocol {
        
        private System.Threading.SendOrPostCallback DigitalIOGetNumberOperationCompleted;
        
        private System.Threading.SendOrPostCallback DigitalIOInitPortConfigurationOperationCompleted;
        
        private System.Threading.SendOrPostCallback DigitalIOReadChannelValueOperationCompleted;
        
        private System.Threading.SendOrPostCallback DigitalIOReadAllChannelsValueOperationCompleted;
        
        private System.Threading.SendOrPostCallback DigitalIOWriteChannelValueOperationCompleted;
        
        private System.Threading.SendOrPostCallback DigitalIOWriteAllChannelsValueOperationCompleted;
        
        private System.Threading.SendOrPostCallback DigitalIOReleasePortConfigurationOperationCompleted;
        
        private System.Threading.SendOrPostCallback DigitalIOTestShortCircuitOperationCompleted;
        
        private System.Threading.SendOrPostCallback DigitalIORearmShortCircuitOperationCompleted;
        
        private System.Threading.SendOrPostCallback IOWatchdogInitAndStartOperationCompleted;
        
        private System.Threading.SendOrPostCallback IOWatchdogStopAndReleaseOperationCompleted;
        
        private System.Threading.SendOrPostCallback IOWatchdogGetStatusAndValueOperationCompleted;
        
        private System.Threading.SendOrPostCallback MFCommonGetSubModuleFunctionalityOperationCompleted;
        
        private System.Threading.SendOrPostCallback MFCommonSetInputsFilterOperationCompleted;
        
        private System.Threading.SendOrPostCallback MFCommonReferenceVoltageActivationOperationCompleted;
        
        private System.Threading.SendOrPostCallback MFCommonEnableDisableTriggerGateOperationCompleted;
        
        private System.Threading.SendOrPostCallback MFCommonSetFIFO0LevelOperationCompleted;
        
        private System.Threading.SendOrPostCallback MFPWMGetNumberOperationCompleted;
        
        private System.Threading.SendOrPostCallback MFPWMInitAndEnableOperationCompleted;
        
        private System.Threading.SendOrPostCallback MFPWMSetNewTimingOperationCompleted;
        
        private System.Threading.SendOrPostCallback MFPWMDisableOperationCompleted;
        
        private System.Threading.SendOrPostCallback MFPWMDisableAndReleaseOperationCompleted;
        
        private System.Threading.SendOrPostCallback MFPWMGetConfigurationOperationCompleted;
        
        private System.Threading.SendOrPostCallback MFPWMGetStateOperationCompleted;
        
        private System.Threading.SendOrPostCallback MFIncCounterGetNumberOperationCompleted;
        
        private System.Threading.SendOrPostCallback MFIncCounterInitOperationCompleted;
        
        private System.Threading.SendOrPostCallback MFIncCounterReleaseOperationCompleted;
        
        private System.Threading.SendOrPostCallback MFIncCounterRead32BitValueOperationCompleted;
        
        private System.Threading.SendOrPostCallback MFIncCounterWrite32BitValueOperationCompleted;
        
        private System.Threading.SendOrPostCallback MFIncCounterClearOperationCompleted;
        
        private System.Threading.SendOrPostCallback MFIncCounterInitAndEnableCompareLogicOperationCompleted;
        
        private System.Threading.SendOrPostCallback MFIncCounterDisableAndReleaseCompareLogicOperationCompleted;
        
        private System.Threading.SendOrPostCallback MFIncCounterInitHardwareTriggerOperationCompleted;
        
        private System.Threading.SendOrPostCallback MFIncCounterReleaseHardwareTriggerOperationCompleted;
        
        private System.Threading.SendOrPostCallback MFIncCounterInitIndexOperationCompleted;
        
        private System.Threading.SendOrPostCallback MFIncCounterReleaseIndexOperationCompleted;
        
        private System.Threading.SendOrPostCallback MFIncCounterInitAndEnableLatchOperationCompleted;
        
        private System.Threading.SendOrPostCallback MFIncCounterDisableAndReleaseLatchOperationCompleted;
        
        private System.Threading.SendOrPostCallback MFIncCounterInitAndEnableClearOperationCompleted;
        
        private System.Threading.SendOrPostCallback MFIncCounterDisableAndReleaseClearOperationCompleted;
        
        private System.Threading.SendOrPostCallback MFIncCounterInitAndEnableLatchRegisterOperationCompleted;
        
        private System.Threading.SendOrPostCallback MFIncCounterDisableAndReleaseLatchRegisterOperationCompleted;
        
        private System.Threading.SendOrPostCallback MFIncCounterInitAndEnableFrequencyMeasurementOperationCompleted;
        
        private System.Threading.SendOrPostCallback MFIncCounterDisableAndReleaseFrequencyMeasurementOperationCompleted;
        
        private System.Threading.SendOrPostCallback MFIncCounterInitAndEnableIndexOperationCompleted;
        
        private System.Threading.SendOrPostCallback MFIncCounterDisableAndReleaseIndexOperationCompleted;
        
        private bool useDefaultCredentialsSetExplicitly;
        
        public MSXE17xx() {
            this.Url = global::CyclicAcquisitionHWTriggerGate.Properties.Settings.Default.CyclicAcquisitionHWTriggerGate_WebReference_MSXE170x;
            if ((this.IsLocalFileSystemWebService(this.Url) == true)) {
                this.UseDefaultCredentials = true;
                this.useDefaultCredentialsSetExplicitly = false;
            }
            else {
                this.useDefaultCredentialsSetExplicitly = true;
            }
        }
        
        public new string Url {
            get {
                return base.Url;
            }
            set {
                if ((((this.IsLocalFileSystemWebService(base.Url) == true) 
                            && (this.useDefaultCredentialsSetExplicitly == false)) 
                            && (this.IsLocalFileSystemWebService(value) == false))) {
                    base.UseDefaultCredentials = false;
                }
                base.Url = value;
            }
        }
        
        public new bool UseDefaultCredentials {
            get {
                return base.UseDefaultCredentials;
            }
            set {
                base.UseDefaultCredentials = value;
                this.useDefaultCredentialsSetExplicitly = true;
            }
        }
        
        public event DigitalIOGetNumberCompletedEventHandler DigitalIOGetNumberCompleted;
        
        public event DigitalIOInitPortConfigurationCompletedEventHandler DigitalIOInitPortConfigurationCompleted;
        
        public event DigitalIOReadChannelValueCompletedEventHandler DigitalIOReadChannelValueCompleted;
        
        public event DigitalIOReadAllChannelsValueCompletedEventHandler DigitalIOReadAllChannelsValueCompleted;
        
        public event DigitalIOWriteChannelValueCompletedEventHandler DigitalIOWriteChannelValueCompleted;
        
        public event DigitalIOWriteAllChannelsValueCompletedEventHandler DigitalIOWriteAllChannelsValueCompleted;
        
        public event DigitalIOReleasePortConfigurationCompletedEventHandler DigitalIOReleasePortConfigurationCompleted;
        
        public event DigitalIOTestShortCircuitCompletedEventHandler DigitalIOTestShortCircuitCompleted;
        
        public event DigitalIORearmShortCircuitCompletedEventHandler DigitalIORearmShortCircuitCompleted;
        
        public event IOWatchdogInitAndStartCompletedEventHandler IOWatchdogInitAndStartCompleted;
        
        public event IOWatchdogStopAndReleaseCompletedEventHandler IOWatchdogStopAndReleaseCompleted;
        
        public event IOWatchdogGetStatusAndValueCompletedEventHandler IOWatchdogGetStatusAndValueCompleted;
        
        public event MFCommonGetSubModuleFunctionalityCompletedEventHandler MFCommonGetSubModuleFunctionalityCompleted;
        
        public event MFCommonSetInputsFilterCompletedEventHandler MFCommonSetInputsFilterCompleted;
        
        public event MFCommonReferenceVoltageActivationCompletedEventHandler MFCommonReferenceVoltageActivationCompleted;
        
        public event MFCommonEnableDisableTriggerGateCompletedEventHandler MFCommonEnableDisableTriggerGateCompleted;
        
        public event MFCommonSetFIFO0LevelCompletedEventHandler MFCommonSetFIFO0LevelCompleted;
        
        public event MFPWMGetNumberCompletedEventHandler MFPWMGetNumberCompleted;
        
        public event MFPWMInitAndEnableCompletedEventHandler MFPWMInitAndEnableCompleted;
        
        public event MFPWMSetNewTimingCompletedEventHandler MFPWMSetNewTimingCompleted;
        
        public event MFPWMDisableCompletedEventHandler MFPWMDisableCompleted;
        
        public event MFPWMDisableAndReleaseCompletedEventHandler MFPWMDisableAndReleaseCompleted;
        
        public event MFPWMGetConfigurationCompletedEventHandler MFPWMGetConfigurationCompleted;
        
        public event MFPWMGetStateCompletedEventHandler MFPWMGetStateCompleted;
        
        public event MFIncCounterGetNumberCompletedEventHandler MFIncCounterGetNumberCompleted;
        
        public event MFIncCounterInitCompletedEventHandler MFIncCounterInitCompleted;
        
        public event MFIncCounterReleaseCompletedEventHandler MFIncCounterReleaseCompleted;
        
        public event MFIncCounterRead32BitValueCompletedEventHandler MFIncCounterRead32BitValueCompleted;
        
        public event MFIncCounterWrite32BitValueCompletedEventHandler MFIncCounterWrite32BitValueCompleted;
        
        public event MFIncCounterClearCompletedEventHandler MFIncCounterClearCompleted;
        
        public event MFIncCounterInitAndEnableCompareLogicCompletedEventHandler MFIncCounterInitAndEnableCompareLogicCompleted;
        
        public event MFIncCounterDisableAndReleaseCompareLogicCompletedEventHandler MFIncCounterDisableAndReleaseCompareLogicCompleted;
        
        public event MFIncCounterInitHardwareTriggerCompletedEventHandler MFIncCounterInitHardwareTriggerCompleted;
        
        public event MFIncCounterReleaseHardwareTriggerCompletedEventHandler MFIncCounterReleaseHardwareTriggerCompleted;
        
        public event MFIncCounterInitIndexCompletedEventHandler MFIncCounterInitIndexCompleted;
        
        public event MFIncCounterReleaseIndexCompletedEventHandler MFIncCounterReleaseIndexCompleted;
        
        public event MFIncCounterInitAndEnableLatchCompletedEventHandler MFIncCounterInitAndEnableLatchCompleted;
        
        public event MFIncCounterDisableAndReleaseLatchCompletedEventHandler MFIncCounterDisableAndReleaseLatchCompleted;
        
        public event MFIncCounterInitAndEnableClearCompletedEventHandler MFIncCounterInitAndEnableClearCompleted;
        
        public event MFIncCounterDisableAndReleaseClearCompletedEventHandler MFIncCounterDisableAndReleaseClearCompleted;
        
        public event MFIncCounterInitAndEnableLatchRegisterCompletedEventHandler MFIncCounterInitAndEnableLatchRegisterCompleted;
        
        public event MFIncCounterDisableAndReleaseLatchRegisterCompletedEventHandler MFIncCounterDisableAndReleaseLatchRegisterCompleted;
        
        public event MFIncCounterInitAndEnableFrequencyMeasurementCompletedEventHandler MFIncCounterInitAndEnableFrequencyMeasurementCompleted;
        
        public event MFIncCounterDisableAndReleaseFrequencyMeasurementCompletedEventHandler MFIncCounterDisableAndReleaseFrequencyMeasurementCompleted;
        
        public event MFIncCounterInitAndEnableIndexCompletedEventHandler MFIncCounterInitAndEnableIndexCompleted;
        
        public event MFIncCounterDisableAndReleaseIndexCompletedEventHandler MFIncCounterDisableAndReleaseIndexCompleted;
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://tempuri.org/MSXE17xx.xsd", ResponseNamespace="http://tempuri.org/MSXE17xx.xsd")]
        [return: System.Xml.Serialization.SoapElementAttribute("sResponse")]
        public DefaultResponse DigitalIOGetNumber(out ulong ulNumberOfDigitalIO) {
            object[] results = this.Invoke("DigitalIOGetNumber", new object[0]);
            ulNumberOfDigitalIO = ((ulong)(results[1]));
            return ((DefaultResponse)(results[0]));
        }
        
        public System.IAsyncResult BeginDigitalIOGetNumber(System.AsyncCallback callback, object asyncState) {
            return this.BeginInvoke("DigitalIOGetNumber", new object[0], callback, asyncState);
        }
        
        public DefaultResponse EndDigitalIOGetNumber(System.IAsyncResult asyncResult, out ulong ulNumberOfDigitalIO) {
            object[] results = this.EndInvoke(asyncResult);
            ulNumberOfDigitalIO = ((ulong)(results[1]));
            return ((DefaultResponse)(results[0]));
        }
        
        public void DigitalIOGetNumberAsync() {
            this.DigitalIOGetNumberAsync(null);
        }
        
        public void DigitalIOGetNumberAsync(object userState) {
            if ((this.DigitalIOGetNumberOperationCompleted == null)) {
                this.DigitalIOGetNumberOperationCompleted = new System.Threading.SendOrPostCallback(this.OnDigitalIOGetNumberOperationCompleted);
            }
            this.InvokeAsync("DigitalIOGetNumber", new object[0], this.DigitalIOGetNumberOperationCompleted, userState);
        }
        
        private void OnDigitalIOGetNumberOperationCompleted(object arg) {
            if ((this.DigitalIOGetNumberCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.DigitalIOGetNumberCompleted(this, new DigitalIOGetNumberCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://tempuri.org/MSXE17xx.xsd", ResponseNamespace="http://tempuri.org/MSXE17xx.xsd")]
        [return: System.Xml.Serialization.SoapElementAttribute("iReturnValue")]
        public int DigitalIOInitPortConfiguration(ulong ulPort, ulong ulPortConfiguration, out int syserrno) {
            object[] results = this.Invoke("DigitalIOInitPortConfiguration", new object[] {
                        ulPort,
                        ulPortConfiguration});
            syserrno = ((int)(results[1]));
            return ((int)(results[0]));
        }
        
        public System.IAsyncResult BeginDigitalIOInitPortConfiguration(ulong ulPort, ulong ulPortConfiguration, System.AsyncCallback callback, object asyncState) {
            return this.BeginInvoke("DigitalIOInitPortConfiguration", new object[] {
                        ulPort,
                        ulPortConfiguration}, callback, asyncState);
        }
        
        public int EndDigitalIOInitPortConfiguration(System.IAsyncResult asyncResult, out int syserrno) {
            object[] results = this.EndInvoke(asyncResult);
            syserrno = ((int)(results[1]));
            return ((int)(results[0]));
        }
        
        public void DigitalIOInitPortConfigurationAsync(ulong ulPort, ulong ulPortConfiguration) {
            this.DigitalIOInitPortConfigurationAsync(ulPort, ulPortConfiguration, null);
        }
        
        public void DigitalIOInitPortConfigurationAsync(ulong ulPort, ulong ulPortConfiguration, object userState) {
            if ((this.DigitalIOInitPortConfigurationOperationCompleted == null)) {
                this.DigitalIOInitPortConfigurationOperationCompleted = new System.Threading.SendOrPostCallback(this.OnDigitalIOInitPortConfigurationOperationCompleted);
            }
            this.InvokeAsync("DigitalIOInitPortConfiguration", new object[] {
                        ulPort,
                        ulPortConfiguration}, this.DigitalIOInitPortConfigurationOperationCompleted, userState);
        }
        
        private void OnDigitalIOInitPortConfigurationOperationCompleted(object arg) {
            if ((this.DigitalIOInitPortConfigurationCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.DigitalIOInitPortConfigurationCompleted(this, new DigitalIOInitPortConfigurationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://tempuri.org/MSXE17xx.xsd", ResponseNamespace="http://tempuri.org/MSXE17xx.xsd")]
        [return: System.Xml.Serialization.SoapElementAttribute("sResponse")]
        public DefaultResponse DigitalIOReadChannelValue(ulong ulChannel, out ulong ulValue) {
            object[] results = this.Invoke("DigitalIOReadChannelValue", new object[] {
                        ulChannel});
            ulValue = ((ulong)(results[1]));
            return ((DefaultResponse)(results[0]));
        }
        
        public System.IAsyncResult BeginDigitalIOReadChannelValue(ulong ulChannel, System.AsyncCallback callback, object asyncState) {
            return this.BeginInvoke("DigitalIOReadChannelValue", new object[] {
                        ulChannel}, callback, asyncState);
        }
        
        public DefaultResponse EndDigitalIOReadChannelValue(System.IAsyncResult asyncResult, out ulong ulValue) {
            object[] results = this.EndInvoke(asyncResult);
            ulValue = ((ulong)(results[1]));
            return ((DefaultResponse)(results[0]));
        }
        
        public void DigitalIOReadChannelValueAsync(ulong ulChannel) {
            this.DigitalIOReadChannelValueAsync(ulChannel, null);
        }
        
        public void DigitalIOReadChannelValueAsync(ulong ulChannel, object userState) {
            if ((this.DigitalIOReadChannelValueOperationCompleted == null)) {
                this.DigitalIOReadChannelValueOperationCompleted = new System.Threading.SendOrPostCallback(this.OnDigitalIOReadChannelValueOperationCompleted);
            }
            this.InvokeAsync("DigitalIOReadChannelValue", new object[] {
                        ulChannel}, this.DigitalIOReadChannelValueOperationCompleted, userState);
        }
        
        private void OnDigitalIOReadChannelValueOperationCompleted(object arg) {
            if ((this.DigitalIOReadChannelValueCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.DigitalIOReadChannelValueCompleted(this, new DigitalIOReadChannelValueCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://tempuri.org/MSXE17xx.xsd", ResponseNamespace="http://tempuri.org/MSXE17xx.xsd")]
        [return: System.Xml.Serialization.SoapElementAttribute("sResponse")]
        public DefaultResponse DigitalIOReadAllChannelsValue(out ulong ulValue) {
            object[] results = this.Invoke("DigitalIOReadAllChannelsValue", new object[0]);
            ulValue = ((ulong)(results[1]));
            return ((DefaultResponse)(results[0]));
        }
        
        public System.IAsyncResult BeginDigitalIOReadAllChannelsValue(System.AsyncCallback callback, object asyncState) {
            return this.BeginInvoke("DigitalIOReadAllChannelsValue", new object[0], callback, asyncState);
        }
        
        public DefaultResponse EndDigitalIOReadAllChannelsValue(System.IAsyncResult asyncResult, out ulong ulValue) {
            object[] results = this.EndInvoke(asyncResult);
            ulValue = ((ulong)(results[1]));
            return ((DefaultResponse)(results[0]));
        }
        
        public void DigitalIOReadAllChannelsValueAsync() {
            this.DigitalIOReadAllChannelsValueAsync(null);
        }
        
        public void DigitalIOReadAllChannelsValueAsync(object userState) {
            if ((this.DigitalIOReadAllChannelsValueOperationCompleted == null)) {
                this.DigitalIOReadAllChannelsValueOperationCompleted = new System.Threading.SendOrPostCallback(this.OnDigitalIOReadAllChannelsValueOperationCompleted);
            }
            this.InvokeAsync("DigitalIOReadAllChannelsValue", new object[0], this.DigitalIOReadAllChannelsValueOperationCompleted, userState);
        }
        
        private void OnDigitalIOReadAllChannelsValueOperationCompleted(object arg) {
            if ((this.DigitalIOReadAllChannelsValueCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.DigitalIOReadAllChannelsValueCompleted(this, new DigitalIOReadAllChannelsValueCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://tempuri.org/MSXE17xx.xsd", ResponseNamespace="http://tempuri.org/MSXE17xx.xsd")]
        [return: System.Xml.Serialization.SoapElementAttribute("iReturnValue")]
        public int DigitalIOWriteChannelValue(ulong ulChannel, ulong ulChannelValue, out int syserrno) {
            object[] results = this.Invoke("DigitalIOWriteChannelValue", new object[] {
                        ulChannel,
                        ulChannelValue});
            syserrno = ((int)(results[1]));
            return ((int)(results[0]));
        }
        
        public System.IAsyncResult BeginDigitalIOWriteChannelValue(ulong ulChannel, ulong ulChannelValue, System.AsyncCallback callback, object asyncState) {
            return this.BeginInvoke("DigitalIOWriteChannelValue", new object[] {
                        ulChannel,
                        ulChannelValue}, callback, asyncState);
        }
        
        public int EndDigitalIOWriteChannelValue(System.IAsyncResult asyncResult, out int syserrno) {
            object[] results = this.EndInvoke(asyncResult);
            syserrno = ((int)(results[1]));
            return ((int)(results[0]));
        }
        
        public void DigitalIOWriteChannelValueAsync(ulong ulChannel, ulong ulChannelValue) {
            this.DigitalIOWriteChannelValueAsync(ulChannel, ulChannelValue, null);
        }
        
        public void DigitalIOWriteChannelValueAsync(ulong ulChannel, ulong ulChannelValue, object userState) {
            if ((this.DigitalIOWriteChannelValueOperationCompleted == null)) {
                this.DigitalIOWriteChannelValueOperationCompleted = new System.Threading.SendOrPostCallback(this.OnDigitalIOWriteChannelValueOperationCompleted);
            }
            this.InvokeAsync("DigitalIOWriteChannelValue", new object[] {
                        ulChannel,
                        ulChannelValue}, this.DigitalIOWriteChannelValueOperationCompleted, userState);
        }
        
        private void OnDigitalIOWriteChannelValueOperationCompleted(object arg) {
            if ((this.DigitalIOWriteChannelValueCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.DigitalIOWriteChannelValueCompleted(this, new DigitalIOWriteChannelValueCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://tempuri.org/MSXE17xx.xsd", ResponseNamespace="http://tempuri.org/MSXE17xx.xsd")]
        [return: System.Xml.Serialization.SoapElementAttribute("iReturnValue")]
        public int DigitalIOWriteAllChannelsValue(ulong ulChannelValue, out int syserrno) {
            object[] results = this.Invoke("DigitalIOWriteAllChannelsValue", new object[] {
                        ulChannelValue});
            syserrno = ((int)(results[1]));
            return ((int)(results[0]));
        }
        
        public System.IAsyncResult BeginDigitalIOWriteAllChannelsValue(ulong ulChannelValue, System.AsyncCallback callback, object asyncState) {
            return this.BeginInvoke("DigitalIOWriteAllChannelsValue", new object[] {
                        ulChannelValue}, callback, asyncState);
        }
        
        public int EndDigitalIOWriteAllChannelsValue(System.IAsyncResult asyncResult, out int syserrno) {
            object[] results = this.EndInvoke(asyncResult);
            syserrno = ((int)(results[1]));
            return ((int)(results[0]));
        }
        
        public void DigitalIOWriteAllChannelsValueAsync(ulong ulChannelValue) {
            this.DigitalIOWriteAllChannelsValueAsync(ulChannelValue, null);
        }
        
        public void DigitalIOWriteAllChannelsValueAsync(ulong ulChannelValue, object userState) {
            if ((this.DigitalIOWriteAllChannelsValueOperationCompleted == null)) {
                this.DigitalIOWriteAllChannelsValueOperationCompleted = new System.Threading.SendOrPostCallback(this.OnDigitalIOWriteAllChannelsValueOperationCompleted);
            }
            this.InvokeAsync("DigitalIOWriteAllChannelsValue", new object[] {
                        ulChannelValue}, this.DigitalIOWriteAllChannelsValueOperationCompleted, userState);
        }
        
        private void OnDigitalIOWriteAllChannelsValueOperationCompleted(object arg) {
            if ((this.DigitalIOWriteAllChannelsValueCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.DigitalIOWriteAllChannelsValueCompleted(this, new DigitalIOWriteAllChannelsValueCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://tempuri.org/MSXE17xx.xsd", ResponseNamespace="http://tempuri.org/MSXE17xx.xsd")]
        [return: System.Xml.Serialization.SoapElementAttribute("iReturnValue")]
        public int DigitalIOReleasePortConfiguration(ulong ulPort, out int syserrno) {
            object[] results = this.Invoke("DigitalIOReleasePortConfiguration", new object[] {
                        ulPort});
            syserrno = ((int)(results[1]));
            return ((int)(results[0]));
        }
        
        public System.IAsyncResult BeginDigitalIOReleasePortConfiguration(ulong ulPort, System.AsyncCallback callback, object asyncState) {
            return this.BeginInvoke("DigitalIOReleasePortConfiguration", new object[] {
                        ulPort}, callback, asyncState);
        }
        
        public int EndDigitalIOReleasePortConfiguration(System.IAsyncResult asyncResult, out int syserrno) {
            object[] results = this.EndInvoke(asyncResult);
            syserrno = ((int)(results[1]));
            return ((int)(results[0]));
        }
        
        public void DigitalIOReleasePortConfigurationAsync(ulong ulPort) {
            this.DigitalIOReleasePortConfigurationAsync(ulPort, null);
        }
        
        public void DigitalIOReleasePortConfigurationAsync(ulong ulPort, object userState) {
            if ((this.DigitalIOReleasePortConfigurationOperationCompleted == null)) {
                this.DigitalIOReleasePortConfigurationOperationCompleted = new System.Threading.SendOrPostCallback(this.OnDigitalIOReleasePortConfigurationOperationCompleted);
            }
            this.InvokeAsync("DigitalIOReleasePortConfiguration", new object[] {
                        ulPort}, this.DigitalIOReleasePortConfigurationOperationCompleted, userState);
        }
        
        private void OnDigitalIOReleasePortConfigurationOperationCompleted(object arg) {
            if ((this.DigitalIOReleasePortConfigurationCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.DigitalIOReleasePortConfigurationCompleted(this, new DigitalIOReleasePortConfigurationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://tempuri.org/MSXE17xx.xsd", ResponseNamespace="http://tempuri.org/MSXE17xx.xsd")]
        [return: System.Xml.Serialization.SoapElementAttribute("sResponse")]
        public DefaultResponse DigitalIOTestShortCircuit(ulong ulOption, out ulong ulValue) {
            object[] results = this.Invoke("DigitalIOTestShortCircuit", new object[] {
                        ulOption});
            ulValue = ((ulong)(results[1]));
            return ((DefaultResponse)(results[0]));
        }
        
        public System.IAsyncResult BeginDigitalIOTestShortCircuit(ulong ulOption, System.AsyncCallback callback, object asyncState) {
            return this.BeginInvoke("DigitalIOTestShortCircuit", new object[] {
                        ulOption}, callback, asyncState);
        }
        
        public DefaultResponse EndDigitalIOTestShortCircuit(System.IAsyncResult asyncResult, out ulong ulValue) {
            object[] results = this.EndInvoke(asyncResult);
            ulValue = ((ulong)(results[1]));
            return ((DefaultResponse)(results[0]));
        }
        
        public void DigitalIOTestShortCircuitAsync(ulong ulOption) {
            this.DigitalIOTestShortCircuitAsync(ulOption, null);
        }
        
        public void DigitalIOTestShortCircuitAsync(ulong ulOption, object userState) {
            if ((this.DigitalIOTestShortCircuitOperationCompleted == null)) {
                this.DigitalIOTestShortCircuitOperationCompleted = new System.Threading.SendOrPostCallback(this.OnDigitalIOTestShortCircuitOperationCompleted);
            }
            this.InvokeAsync("DigitalIOTestShortCircuit", new object[] {
                        ulOption}, this.DigitalIOTestShortCircuitOperationCompleted, userState);
        }
        
        private void OnDigitalIOTestShortCircuitOperationCompleted(object arg) {
            if ((this.DigitalIOTestShortCircuitCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.DigitalIOTestShortCircuitCompleted(this, new DigitalIOTestShortCircuitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://tempuri.org/MSXE17xx.xsd", ResponseNamespace="http://tempuri.org/MSXE17xx.xsd")]
        [return: System.Xml.Serialization.SoapElementAttribute("iReturnValue")]
        public int DigitalIORearmShortCircuit(ulong ulOption, out int syserrno) {
            object[] results = this.Invoke("DigitalIORearmShortCircuit", new object[] {
                        ulOption});
            syserrno = ((int)(results[1]));
            return ((int)(results[0]));
        }
        
        public System.IAsyncResult BeginDigitalIORearmShortCircuit(ulong ulOption, System.AsyncCallback callback, object asyncState) {
            return this.BeginInvoke("DigitalIORearmShortCircuit", new object[] {
                        ulOption}, callback, asyncState);
        }
        
        public int EndDigitalIORearmShortCircuit(System.IAsyncResult asyncResult, out int syserrno) {
            object[] results = this.EndInvoke(asyncResult);
            syserrno = ((int)(results[1]));
            return ((int)(results[0]));
        }
        
        public void DigitalIORearmShortCircuitAsync(ulong ulOption) {
            this.DigitalIORearmShortCircuitAsync(ulOption, null);
        }
        
        public void DigitalIORearmShortCircuitAsync(ulong ulOption, object userState) {
            if ((this.DigitalIORearmShortCircuitOperationCompleted == null)) {
                this.DigitalIORearmShortCircuitOperationCompleted = new System.Threading.SendOrPostCallback(this.OnDigitalIORearmShortCircuitOperationCompleted);
            }
            this.InvokeAsync("DigitalIORearmShortCircuit", new object[] {
                        ulOption}, this.DigitalIORearmShortCircuitOperationCompleted, userState);
        }
        
        private void OnDigitalIORearmShortCircuitOperationCompleted(object arg) {
            if ((this.DigitalIORearmShortCircuitCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.DigitalIORearmShortCircuitCompleted(this, new DigitalIORearmShortCircuitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://tempuri.org/MSXE17xx.xsd", ResponseNamespace="http://tempuri.org/MSXE17xx.xsd")]
        [return: System.Xml.Serialization.SoapElementAttribute("iReturnValue")]
        public int IOWatchdogInitAndStart(ulong ulTimeBase, ulong ulTimeValue, ulong ulOption1, ulong ulOption2, out int syserrno) {
            object[] results = this.Invoke("IOWatchdogInitAndStart", new object[] {
                        ulTimeBase,
                        ulTimeValue,
                        ulOption1,
                        ulOption2});
            syserrno = ((int)(results[1]));
            return ((int)(results[0]));
        }
        
        public System.IAsyncResult BeginIOWatchdogInitAndStart(ulong ulTimeBase, ulong ulTimeValue, ulong ulOption1, ulong ulOption2, System.AsyncCallback callback, object asyncState) {
            return this.BeginInvoke("IOWatchdogInitAndStart", new object[] {
                        ulTimeBase,
                        ulTimeValue,
                        ulOption1,
                        ulOption2}, callback, asyncState);
        }
        
        public int EndIOWatchdogInitAndStart(System.IAsyncResult asyncResult, out int syserrno) {
            object[] results = this.EndInvoke(asyncResult);
            syserrno = ((int)(results[1]));
            return ((int)(results[0]));
        }
        
        public void IOWatchdogInitAndStartAsync(ulong ulTimeBase, ulong ulTimeValue, ulong ulOption1, ulong ulOption2) {
            this.IOWatchdogInitAndStartAsync(ulTimeBase, ulTimeValue, ulOption1, ulOption2, null);
        }
        
        public void IOWatchdogInitAndStartAsync(ulong ulTimeBase, ulong ulTimeValue, ulong ulOption1, ulong ulOption2, object userState) {
            if ((this.IOWatchdogInitAndStartOperationCompleted == null)) {
                this.IOWatchdogInitAndStartOperationCompleted = new System.Threading.SendOrPostCallback(this.OnIOWatchdogInitAndStartOperationCompleted);
            }
            this.InvokeAsync("IOWatchdogInitAndStart", new object[] {
                        ulTimeBase,
                        ulTimeValue,
                        ulOption1,
                        ulOption2}, this.IOWatchdogInitAndStartOperationCompleted, userState);
        }
        
        private void OnIOWatchdogInitAndStartOperationCompleted(object arg) {
            if ((this.IOWatchdogInitAndStartCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.IOWatchdogInitAndStartCompleted(this, new IOWatchdogInitAndStartCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://tempuri.org/MSXE17xx.xsd", ResponseNamespace="http://tempuri.org/MSXE17xx.xsd")]
        [return: System.Xml.Serialization.SoapElementAttribute("iReturnValue")]
        public int IOWatchdogStopAndRelease(ulong ulOption, out int syserrno) {
            object[] results = this.Invoke("IOWatchdogStopAndRelease", new object[] {
                        ulOption});
            syserrno = ((int)(results[1]));
            return ((int)(results[0]));
        }
        
        public System.IAsyncResult BeginIOWatchdogStopAndRelease(ulong ulOption, System.AsyncCallback callback, object asyncState) {
            return this.BeginInvoke("IOWatchdogStopAndRelease", new object[] {
                        ulOption}, callback, asyncState);
        }
        
        public int EndIOWatchdogStopAndRelease(System.IAsyncResult asyncResult, out int syserrno) {
            object[] results = this.EndInvoke(asyncResult);
            syserrno = ((int)(results[1]));
            return ((int)(results[0]));
        }
        
        public void IOWatchdogStopAndReleaseAsync(ulong ulOption) {
            this.IOWatchdogStopAndReleaseAsync(ulOption, null);
        }
        
        public void IOWatchdogStopAndReleaseAsync(ulong ulOption, object userState) {
            if ((this.IOWatchdogStopAndReleaseOperationCompleted == null)) {
                this.IOWatchdogStopAndReleaseOperationCompleted = new System.Threading.SendOrPostCallback(this.OnIOWatchdogStopAndReleaseOperationCompleted);
            }
            this.InvokeAsync("IOWatchdogStopAndRelease", new object[] {
                        ulOption}, this.IOWatchdogStopAndReleaseOperationCompleted, userState);
        }
        
        private void OnIOWatchdogStopAndReleaseOperationCompleted(object arg) {
            if ((this.IOWatchdogStopAndReleaseCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.IOWatchdogStopAndReleaseCompleted(this, new IOWatchdogStopAndReleaseCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://tempuri.org/MSXE17xx.xsd", ResponseNamespace="http://tempuri.org/MSXE17xx.xsd")]
        [return: System.Xml.Serialization.SoapElementAttribute("sResponse")]
        public DefaultResponse IOWatchdogGetStatusAndValue(ulong ulOption, out ulong ulStatus, out ulong ulValue, out ulong ulInfo) {
            object[] results = this.Invoke("IOWatchdogGetStatusAndValue", new object[] {
                        ulOption});
            ulStatus = ((ulong)(results[1]));
            ulValue = ((ulong)(results[2]));
            ulInfo = ((ulong)(results[3]));
            return ((DefaultResponse)(results[0]));
        }
        
        public System.IAsyncResult BeginIOWatchdogGetStatusAndValue(ulong ulOption, System.AsyncCallback callback, object asyncState) {
            return this.BeginInvoke("IOWatchdogGetStatusAndValue", new object[] {
                        ulOption}, callback, asyncState);
        }
        
        public DefaultResponse EndIOWatchdogGetStatusAndValue(System.IAsyncResult asyncResult, out ulong ulStatus, out ulong ulValue, out ulong ulInfo) {
            object[] results = this.EndInvoke(asyncResult);
            ulStatus = ((ulong)(results[1]));
            ulValue = ((ulong)(results[2]));
            ulInfo = ((ulong)(results[3]));
            return ((DefaultResponse)(results[0]));
        }
        
        public void IOWatchdogGetStatusAndValueAsync(ulong ulOption) {
            this.IOWatchdogGetStatusAndValueAsync(ulOption, null);
        }
        
        public void IOWatchdogGetStatusAndValueAsync(ulong ulOption, object userState) {
            if ((this.IOWatchdogGetStatusAndValueOperationCompleted == null)) {
                this.IOWatchdogGetStatusAndValueOperationCompleted = new System.Threading.SendOrPostCallback(this.OnIOWatchdogGetStatusAndValueOperationCompleted);
            }
            this.InvokeAsync("IOWatchdogGetStatusAndValue", new object[] {
                        ulOption}, this.IOWatchdogGetStatusAndValueOperationCompleted, userState);
        }
        
        private void OnIOWatchdogGetStatusAndValueOperationCompleted(object arg) {
            if ((this.IOWatchdogGetStatusAndValueCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.IOWatchdogGetStatusAndValueCompleted(this, new IOWatchdogGetStatusAndValueCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://tempuri.org/MSXE17xx.xsd", ResponseNamespace="http://tempuri.org/MSXE17xx.xsd")]
        [return: System.Xml.Serialization.SoapElementAttribute("sResponse")]
        public DefaultResponse MFCommonGetSubModuleFunctionality(ulong ulMFModuleIndex, out ulong ulValue) {
            object[] results = this.Invoke("MFCommonGetSubModuleFunctionality", new object[] {
                        ulMFModuleIndex});
            ulValue = ((ulong)(results[1]));
            return ((DefaultResponse)(results[0]));
        }
        
        public System.IAsyncResult BeginMFCommonGetSubModuleFunctionality(ulong ulMFModuleIndex, System.AsyncCallback callback, object asyncState) {
            return this.BeginInvoke("MFCommonGetSubModuleFunctionality", new object[] {
                        ulMFModuleIndex}, callback, asyncState);
        }
        
        public DefaultResponse EndMFCommonGetSubModuleFunctionality(System.IAsyncResult asyncResult, out ulong ulValue) {
            object[] results = this.EndInvoke(asyncResult);
            ulValue = ((ulong)(results[1]));
            return ((DefaultResponse)(results[0]));
        }
        
        public void MFCommonGetSubModuleFunctionalityAsync(ulong ulMFModuleIndex) {
            this.MFCommonGetSubModuleFunctionalityAsync(ulMFModuleIndex, null);
        }
        
        public void MFCommonGetSubModuleFunctionalityAsync(ulong ulMFModuleIndex, object userState) {
            if ((this.MFCommonGetSubModuleFunctionalityOperationCompleted == null)) {
                this.MFCommonGetSubModuleFunctionalityOperationCompleted = new System.Threading.SendOrPostCallback(this.OnMFCommonGetSubModuleFunctionalityOperationCompleted);
            }
            this.InvokeAsync("MFCommonGetSubModuleFunctionality", new object[] {
                        ulMFModuleIndex}, this.MFCommonGetSubModuleFunctionalityOperationCompleted, userState);
        }
        
        private void OnMFCommonGetSubModuleFunctionalityOperationCompleted(object arg) {
            if ((this.MFCommonGetSubModuleFunctionalityCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.MFCommonGetSubModuleFunctionalityCompleted(this, new MFCommonGetSubModuleFunctionalityCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://tempuri.org/MSXE17xx.xsd", ResponseNamespace="http://tempuri.org/MSXE17xx.xsd")]
        [return: System.Xml.Serialization.SoapElementAttribute("iReturnValue")]
        public int MFCommonSetInputsFilter(ulong ulMFModuleIndex, ulong ulInputAFilterValue, ulong ulInputBFilterValue, ulong ulInputCFilterValue, ulong ulInputDFilterValue, ulong ulOption01, ulong ulOption02, ulong ulOption03, ulong ulOption04, out int syserrno) {
            object[] results = this.Invoke("MFCommonSetInputsFilter", new object[] {
                        ulMFModuleIndex,
                        ulInputAFilterValue,
                        ulInputBFilterValue,
                        ulInputCFilterValue,
                        ulInputDFilterValue,
                        ulOption01,
                        ulOption02,
                        ulOption03,
                        ulOption04});
            syserrno = ((int)(results[1]));
            return ((int)(results[0]));
        }
        
        public System.IAsyncResult BeginMFCommonSetInputsFilter(ulong ulMFModuleIndex, ulong ulInputAFilterValue, ulong ulInputBFilterValue, ulong ulInputCFilterValue, ulong ulInputDFilterValue, ulong ulOption01, ulong ulOption02, ulong ulOption03, ulong ulOption04, System.AsyncCallback callback, object asyncState) {
            return this.BeginInvoke("MFCommonSetInputsFilter", new object[] {
                        ulMFModuleIndex,
                        ulInputAFilterValue,
                        ulInputBFilterValue,
                        ulInputCFilterValue,
                        ulInputDFilterValue,
                        ulOption01,
                        ulOption02,
                        ulOption03,
                        ulOption04}, callback, asyncState);
        }
        
        public int EndMFCommonSetInputsFilter(System.IAsyncResult asyncResult, out int syserrno) {
            object[] results = this.EndInvoke(asyncResult);
            syserrno = ((int)(results[1]));
            return ((int)(results[0]));
        }
        
        public void MFCommonSetInputsFilterAsync(ulong ulMFModuleIndex, ulong ulInputAFilterValue, ulong ulInputBFilterValue, ulong ulInputCFilterValue, ulong ulInputDFilterValue, ulong ulOption01, ulong ulOption02, ulong ulOption03, ulong ulOption04) {
            this.MFCommonSetInputsFilterAsync(ulMFModuleIndex, ulInputAFilterValue, ulInputBFilterValue, ulInputCFilterValue, ulInputDFilterValue, ulOption01, ulOption02, ulOption03, ulOption04, null);
        }
        
        public void MFCommonSetInputsFilterAsync(ulong ulMFModuleIndex, ulong ulInputAFilterValue, ulong ulInputBFilterValue, ulong ulInputCFilterValue, ulong ulInputDFilterValue, ulong ulOption01, ulong ulOption02, ulong ulOption03, ulong ulOption04, object userState) {
            if ((this.MFCommonSetInputsFilterOperationCompleted == null)) {
                this.MFCommonSetInputsFilterOperationCompleted = new System.Threading.SendOrPostCallback(this.OnMFCommonSetInputsFilterOperationCompleted);
            }
            this.InvokeAsync("MFCommonSetInputsFilter", new object[] {
                        ulMFModuleIndex,
                        ulInputAFilterValue,
                        ulInputBFilterValue,
                        ulInputCFilterValue,
                        ulInputDFilterValue,
                        ulOption01,
                        ulOption02,
                        ulOption03,
                        ulOption04}, this.MFCommonSetInputsFilterOperationCompleted, userState);
        }
        
        private void OnMFCommonSetInputsFilterOperationCompleted(object arg) {
            if ((this.MFCommonSetInputsFilterCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.MFCommonSetInputsFilterCompleted(this, new MFCommonSetInputsFilterCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://tempuri.org/MSXE17xx.xsd", ResponseNamespace="http://tempuri.org/MSXE17xx.xsd")]
        [return: System.Xml.Serialization.SoapElementAttribute("iReturnValue")]
        public int MFCommonReferenceVoltageActivation(ulong ulMFModuleIndex, ulong ulActivationFlag, ulong ulOption01, ulong ulOption02, out int syserrno) {
            object[] results = this.Invoke("MFCommonReferenceVoltageActivation", new object[] {
                        ulMFModuleIndex,
                        ulActivationFlag,
                        ulOption01,
                        ulOption02});
            syserrno = ((int)(results[1]));
            return ((int)(results[0]));
        }
        
        public System.IAsyncResult BeginMFCommonReferenceVoltageActivation(ulong ulMFModuleIndex, ulong ulActivationFlag, ulong ulOption01, ulong ulOption02, System.AsyncCallback callback, object asyncState) {
            return this.BeginInvoke("MFCommonReferenceVoltageActivation", new object[] {
                        ulMFModuleIndex,
                        ulActivationFlag,
                        ulOption01,
                        ulOption02}, callback, asyncState);
        }
        
        public int EndMFCommonReferenceVoltageActivation(System.IAsyncResult asyncResult, out int syserrno) {
            object[] results = this.EndInvoke(asyncResult);
            syserrno = ((int)(results[1]));
            return ((int)(results[0]));
        }
        
        public void MFCommonReferenceVoltageActivationAsync(ulong ulMFModuleIndex, ulong ulActivationFlag, ulong ulOption01, ulong ulOption02) {
            this.MFCommonReferenceVoltageActivationAsync(ulMFModuleIndex, ulActivationFlag, ulOption01, ulOption02, null);
        }
        
        public void MFCommonReferenceVoltageActivationAsync(ulong ulMFModuleIndex, ulong ulActivationFlag, ulong ulOption01, ulong ulOption02, object userState) {
            if ((this.MFCommonReferenceVoltageActivationOperationCompleted == null)) {
                this.MFCommonReferenceVoltageActivationOperationCompleted = new System.Threading.SendOrPostCallback(this.OnMFCommonReferenceVoltageActivationOperationCompleted);
            }
            this.InvokeAsync("MFCommonReferenceVoltageActivation", new object[] {
                        ulMFModuleIndex,
                        ulActivationFlag,
                        ulOption01,
                        ulOption02}, this.MFCommonReferenceVoltageActivationOperationCompleted, userState);
        }
        
        private void OnMFCommonReferenceVoltageActivationOperationCompleted(object arg) {
            if ((this.MFCommonReferenceVoltageActivationCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.MFCommonReferenceVoltageActivationCompleted(this, new MFCommonReferenceVoltageActivationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://tempuri.org/MSXE17xx.xsd", ResponseNamespace="http://tempuri.org/MSXE17xx.xsd")]
        [return: System.Xml.Serialization.SoapElementAttribute("iReturnValue")]
        public int MFCommonEnableDisableTriggerGate(ulong ulTriggerConfiguration, ulong ulOption01, ulong ulOption02, out int syserrno) {
            object[] results = this.Invoke("MFCommonEnableDisableTriggerGate", new object[] {
                        ulTriggerConfiguration,
                        ulOption01,
                        ulOption02});
            syserrno = ((int)(results[1]));
            return ((int)(results[0]));
        }
        
        public System.IAsyncResult BeginMFCommonEnableDisableTriggerGate(ulong ulTriggerConfiguration, ulong ulOption01, ulong ulOption02, System.AsyncCallback callback, object asyncState) {
            return this.BeginInvoke("MFCommonEnableDisableTriggerGate", new object[] {
                        ulTriggerConfiguration,
                        ulOption01,
                        ulOption02}, callback, asyncState);
        }
        
        public int EndMFCommonEnableDisableTriggerGate(System.IAsyncResult asyncResult, out int syserrno) {
            object[] results = this.EndInvoke(asyncResult);
            syserrno = ((int)(results[1]));
            return ((int)(results[0]));
        }
        
        public void MFCommonEnableDisableTriggerGateAsync(ulong ulTriggerConfiguration, ulong ulOption01, ulong ulOption02) {
            this.MFCommonEnableDisableTriggerGateAsync(ulTriggerConfiguration, ulOption01, ulOption02, null);
        }
        
        public void MFCommonEnableDisableTriggerGateAsync(ulong ulTriggerConfiguration, ulong ulOption01, ulong ulOption02, object userState) {
            if ((this.MFCommonEnableDisableTriggerGateOperationCompleted == null)) {
                this.MFCommonEnableDisableTriggerGateOperationCompleted = new System.Threading.SendOrPostCallback(this.OnMFCommonEnableDisableTriggerGateOperationCompleted);
            }
            this.InvokeAsync("MFCommonEnableDisableTriggerGate", new object[] {
                        ulTriggerConfiguration,
                        ulOption01,
                        ulOption02}, this.MFCommonEnableDisableTriggerGateOperationCompleted, userState);
        }
        
        private void OnMFCommonEnableDisableTriggerGateOperationCompleted(object arg) {
            if ((this.MFCommonEnableDisableTriggerGateCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.MFCommonEnableDisableTriggerGateCompleted(this, new MFCommonEnableDisableTriggerGateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://tempuri.org/MSXE17xx.xsd", ResponseNamespace="http://tempuri.org/MSXE17xx.xsd")]
        [return: System.Xml.Serialization.SoapElementAttribute("iReturnValue")]
        public int MFCommonSetFIFO0Level(ulong ulMFModuleIndex, ulong ulFIFOLevel, ulong ulTimeOutTimeBase, ulong ulReloadValue, ulong ulOption01, ulong ulOption02, out int syserrno) {
            object[] results = this.Invoke("MFCommonSetFIFO0Level", new object[] {
                        ulMFModuleIndex,
                        ulFIFOLevel,
                        ulTimeOutTimeBase,
                        ulReloadValue,
                        ulOption01,
                        ulOption02});
            syserrno = ((int)(results[1]));
            return ((int)(results[0]));
        }
        
        public System.IAsyncResult BeginMFCommonSetFIFO0Level(ulong ulMFModuleIndex, ulong ulFIFOLevel, ulong ulTimeOutTimeBase, ulong ulReloadValue, ulong ulOption01, ulong ulOption02, System.AsyncCallback callback, object asyncState) {
            return this.BeginInvoke("MFCommonSetFIFO0Level", new object[] {
                        ulMFModuleIndex,
                        ulFIFOLevel,
                        ulTimeOutTimeBase,
                        ulReloadValue,
                        ulOption01,
                        ulOption02}, callback, asyncState);
        }
        
        public int EndMFCommonSetFIFO0Level(System.IAsyncResult asyncResult, out int syserrno) {
            object[] results = this.EndInvoke(asyncResult);
            syserrno = ((int)(results[1]));
            return ((int)(results[0]));
        }
        
        public void MFCommonSetFIFO0LevelAsync(ulong ulMFModuleIndex, ulong ulFIFOLevel, ulong ulTimeOutTimeBase, ulong ulReloadValue, ulong ulOption01, ulong ulOption02) {
            this.MFCommonSetFIFO0LevelAsync(ulMFModuleIndex, ulFIFOLevel, ulTimeOutTimeBase, ulReloadValue, ulOption01, ulOption02, null);
        }
        
        public void MFCommonSetFIFO0LevelAsync(ulong ulMFModuleIndex, ulong ulFIFOLevel, ulong ulTimeOutTimeBase, ulong ulReloadValue, ulong ulOption01, ulong ulOption02, object userState) {
            if ((this.MFCommonSetFIFO0LevelOperationCompleted == null)) {
                this.MFCommonSetFIFO0LevelOperationCompleted = new System.Threading.SendOrPostCallback(this.OnMFCommonSetFIFO0LevelOperationCompleted);
            }
            this.InvokeAsync("MFCommonSetFIFO0Level", new object[] {
                        ulMFModuleIndex,
                        ulFIFOLevel,
                        ulTimeOutTimeBase,
                        ulReloadValue,
                        ulOption01,
                        ulOption02}, this.MFCommonSetFIFO0LevelOperationCompleted, userState);
        }
        
        private void OnMFCommonSetFIFO0LevelOperationCompleted(object arg) {
            if ((this.MFCommonSetFIFO0LevelCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.MFCommonSetFIFO0LevelCompleted(this, new MFCommonSetFIFO0LevelCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://tempuri.org/MSXE17xx.xsd", ResponseNamespace="http://tempuri.org/MSXE17xx.xsd")]
        [return: System.Xml.Serialization.SoapElementAttribute("sResponse")]
        public DefaultResponse MFPWMGetNumber(out ulong ulValue) {
            object[] results = this.Invoke("MFPWMGetNumber", new object[0]);
            ulValue = ((ulong)(results[1]));
            return ((DefaultResponse)(results[0]));
        }
        
        public System.IAsyncResult BeginMFPWMGetNumber(System.AsyncCallback callback, object asyncState) {
            return this.BeginInvoke("MFPWMGetNumber", new object[0], callback, asyncState);
        }
        
        public DefaultResponse EndMFPWMGetNumber(System.IAsyncResult asyncResult, out ulong ulValue) {
            object[] results = this.EndInvoke(asyncResult);
            ulValue = ((ulong)(results[1]));
            return ((DefaultResponse)(results[0]));
        }
        
        public void MFPWMGetNumberAsync() {
            this.MFPWMGetNumberAsync(null);
        }
        
        public void MFPWMGetNumberAsync(object userState) {
            if ((this.MFPWMGetNumberOperationCompleted == null)) {
                this.MFPWMGetNumberOperationCompleted = new System.Threading.SendOrPostCallback(this.OnMFPWMGetNumberOperationCompleted);
            }
            this.InvokeAsync("MFPWMGetNumber", new object[0], this.MFPWMGetNumberOperationCompleted, userState);
        }
        
        private void OnMFPWMGetNumberOperationCompleted(object arg) {
            if ((this.MFPWMGetNumberCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.MFPWMGetNumberCompleted(this, new MFPWMGetNumberCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://tempuri.org/MSXE17xx.xsd", ResponseNamespace="http://tempuri.org/MSXE17xx.xsd")]
        [return: System.Xml.Serialization.SoapElementAttribute("iReturnValue")]
        public int MFPWMInitAndEnable(ulong ulMFModuleIndex, ulong ulPWM, ulong ulTimeBase, ulong ulLowTime, ulong ulHighTime, ulong ulStartLevel, ulong ulExternGate, ulong ulStopMode, ulong ulStopLevel, ulong ulSynchroOut, ulong ulDataFrame, ulong ulOption01, ulong ulOption02, ulong ulOption03, ulong ulOption04, out int syserrno) {
            object[] results = this.Invoke("MFPWMInitAndEnable", new object[] {
                        ulMFModuleIndex,
                        ulPWM,
                        ulTimeBase,
                        ulLowTime,
                        ulHighTime,
                        ulStartLevel,
                        ulExternGate,
                        ulStopMode,
                        ulStopLevel,
                        ulSynchroOut,
                        ulDataFrame,
                        ulOption01,
                        ulOption02,
                        ulOption03,
                        ulOption04});
            syserrno = ((int)(results[1]));
            return ((int)(results[0]));
        }
        
        public System.IAsyncResult BeginMFPWMInitAndEnable(ulong ulMFModuleIndex, ulong ulPWM, ulong ulTimeBase, ulong ulLowTime, ulong ulHighTime, ulong ulStartLevel, ulong ulExternGate, ulong ulStopMode, ulong ulStopLevel, ulong ulSynchroOut, ulong ulDataFrame, ulong ulOption01, ulong ulOption02, ulong ulOption03, ulong ulOption04, System.AsyncCallback callback, object asyncState) {
            return this.BeginInvoke("MFPWMInitAndEnable", new object[] {
                        ulMFModuleIndex,
                        ulPWM,
                        ulTimeBase,
                        ulLowTime,
                        ulHighTime,
                        ulStartLevel,
                        ulExternGate,
                        ulStopMode,
                        ulStopLevel,
                        ulSynchroOut,
                        ulDataFrame,
                        ulOption01,
                        ulOption02,
                        ulOption03,
                        ulOption04}, callback, asyncState);
        }
        
        public int EndMFPWMInitAndEnable(System.IAsyncResult asyncResult, out int syserrno) {
            object[] results = this.EndInvoke(asyncResult);
            syserrno = ((int)(results[1]));
            return ((int)(results[0]));
        }
        
        public void MFPWMInitAndEnableAsync(ulong ulMFModuleIndex, ulong ulPWM, ulong ulTimeBase, ulong ulLowTime, ulong ulHighTime, ulong ulStartLevel, ulong ulExternGate, ulong ulStopMode, ulong ulStopLevel, ulong ulSynchroOut, ulong ulDataFrame, ulong ulOption01, ulong ulOption02, ulong ulOption03, ulong ulOption04) {
            this.MFPWMInitAndEnableAsync(ulMFModuleIndex, ulPWM, ulTimeBase, ulLowTime, ulHighTime, ulStartLevel, ulExternGate, ulStopMode, ulStopLevel, ulSynchroOut, ulDataFrame, ulOption01, ulOption02, ulOption03, ulOption04, null);
        }
        
        public void MFPWMInitAndEnableAsync(ulong ulMFModuleIndex, ulong ulPWM, ulong ulTimeBase, ulong ulLowTime, ulong ulHighTime, ulong ulStartLevel, ulong ulExternGate, ulong ulStopMode, ulong ulStopLevel, ulong ulSynchroOut, ulong ulDataFrame, ulong ulOption01, ulong ulOption02, ulong ulOption03, ulong ulOption04, object userState) {
            if ((this.MFPWMInitAndEnableOperationCompleted == null)) {
                this.MFPWMInitAndEnableOperationCompleted = new System.Threading.SendOrPostCallback(this.OnMFPWMInitAndEnableOperationCompleted);
            }
            this.InvokeAsync("MFPWMInitAndEnable", new object[] {
                        ulMFModuleIndex,
                        ulPWM,
                        ulTimeBase,
                        ulLowTime,
                        ulHighTime,
                        ulStartLevel,
                        ulExternGate,
                        ulStopMode,
                        ulStopLevel,
                        ulSynchroOut,
                        ulDataFrame,
                        ulOption01,
                        ulOption02,
                        ulOption03,
                        ulOption04}, this.MFPWMInitAndEnableOperationCompleted, userState);
        }
        
        private void OnMFPWMInitAndEnableOperationCompleted(object arg) {
            if ((this.MFPWMInitAndEnableCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.MFPWMInitAndEnableCompleted(this, new MFPWMInitAndEnableCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://tempuri.org/MSXE17xx.xsd", ResponseNamespace="http://tempuri.org/MSXE17xx.xsd")]
        [return: System.Xml.Serialization.SoapElementAttribute("iReturnValue")]
        public int MFPWMSetNewTiming(ulong ulMFModuleIndex, ulong ulPWM, ulong ulTimeBase, ulong ulLowTime, ulong ulHighTime, ulong ulOption01, ulong ulOption02, out int syserrno) {
            object[] results = this.Invoke("MFPWMSetNewTiming", new object[] {
                        ulMFModuleIndex,
                        ulPWM,
                        ulTimeBase,
                        ulLowTime,
                        ulHighTime,
                        ulOption01,
                        ulOption02});
            syserrno = ((int)(results[1]));
            return ((int)(results[0]));
        }
        
        public System.IAsyncResult BeginMFPWMSetNewTiming(ulong ulMFModuleIndex, ulong ulPWM, ulong ulTimeBase, ulong ulLowTime, ulong ulHighTime, ulong ulOption01, ulong ulOption02, System.AsyncCallback callback, object asyncState) {
            return this.BeginInvoke("MFPWMSetNewTiming", new object[] {
                        ulMFModuleIndex,
                        ulPWM,
                        ulTimeBase,
                        ulLowTime,
                        ulHighTime,
                        ulOption01,
                        ulOption02}, callback, asyncState);
        }
        
        public int EndMFPWMSetNewTiming(System.IAsyncResult asyncResult, out int syserrno) {
            object[] results = this.EndInvoke(asyncResult);
            syserrno = ((int)(results[1]));
            return ((int)(results[0]));
        }
        
        public void MFPWMSetNewTimingAsync(ulong ulMFModuleIndex, ulong ulPWM, ulong ulTimeBase, ulong ulLowTime, ulong ulHighTime, ulong ulOption01, ulong ulOption02) {
            this.MFPWMSetNewTimingAsync(ulMFModuleIndex, ulPWM, ulTimeBase, ulLowTime, ulHighTime, ulOption01, ulOption02, null);
        }
        
        public void MFPWMSetNewTimingAsync(ulong ulMFModuleIndex, ulong ulPWM, ulong ulTimeBase, ulong ulLowTime, ulong ulHighTime, ulong ulOption01, ulong ulOption02, object userState) {
            if ((this.MFPWMSetNewTimingOperationCompleted == null)) {
                this.MFPWMSetNewTimingOperationCompleted = new System.Threading.SendOrPostCallback(this.OnMFPWMSetNewTimingOperationCompleted);
            }
            this.InvokeAsync("MFPWMSetNewTiming", new object[] {
                        ulMFModuleIndex,
                        ulPWM,
                        ulTimeBase,
                        ulLowTime,
                        ulHighTime,
                        ulOption01,
                        ulOption02}, this.MFPWMSetNewTimingOperationCompleted, userState);
        }
        
        private void OnMFPWMSetNewTimingOperationCompleted(object arg) {
            if ((this.MFPWMSetNewTimingCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.MFPWMSetNewTimingCompleted(this, new MFPWMSetNewTimingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://tempuri.org/MSXE17xx.xsd", ResponseNamespace="http://tempuri.org/MSXE17xx.xsd")]
        [return: System.Xml.Serialization.SoapElementAttribute("iReturnValue")]
        public int MFPWMDisable(ulong ulMFModuleIndex, ulong ulPWM, ulong ulOption01, ulong ulOption02, out int syserrno) {
            object[] results = this.Invoke("MFPWMDisable", new object[] {
                        ulMFModuleIndex,
                        ulPWM,
                        ulOption01,
                        ulOption02});
            syserrno = ((int)(results[1]));
            return ((int)(results[0]));
        }
        
        public System.IAsyncResult BeginMFPWMDisable(ulong ulMFModuleIndex, ulong ulPWM, ulong ulOption01, ulong ulOption02, System.AsyncCallback callback, object asyncState) {
            return this.BeginInvoke("MFPWMDisable", new object[] {
                        ulMFModuleIndex,
                        ulPWM,
                        ulOption01,
                        ulOption02}, callback, asyncState);
        }
        
        public int EndMFPWMDisable(System.IAsyncResult asyncResult, out int syserrno) {
            object[] results = this.EndInvoke(asyncResult);
            syserrno = ((int)(results[1]));
            return ((int)(results[0]));
        }
        
        public void MFPWMDisableAsync(ulong ulMFModuleIndex, ulong ulPWM, ulong ulOption01, ulong ulOption02) {
            this.MFPWMDisableAsync(ulMFModuleIndex, ulPWM, ulOption01, ulOption02, null);
        }
        
        public void MFPWMDisableAsync(ulong ulMFModuleIndex, ulong ulPWM, ulong ulOption01, ulong ulOption02, object userState) {
            if ((this.MFPWMDisableOperationCompleted == null)) {
                this.MFPWMDisableOperationCompleted = new System.Threading.SendOrPostCallback(this.OnMFPWMDisableOperationCompleted);
            }
            this.InvokeAsync("MFPWMDisable", new object[] {
                        ulMFModuleIndex,
                        ulPWM,
                        ulOption01,
                        ulOption02}, this.MFPWMDisableOperationCompleted, userState);
        }
        
        private void OnMFPWMDisableOperationCompleted(object arg) {
            if ((this.MFPWMDisableCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.MFPWMDisableCompleted(this, new MFPWMDisableCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://tempuri.org/MSXE17xx.xsd", ResponseNamespace="http://tempuri.org/MSXE17xx.xsd")]
        [return: System.Xml.Serialization.SoapElementAttribute("iReturnValue")]
        public int MFPWMDisableAndRelease(ulong ulMFModuleIndex, ulong ulPWM, ulong ulOption01, ulong ulOption02, out int syserrno) {
            object[] results = this.Invoke("MFPWMDisableAndRelease", new object[] {
                        ulMFModuleIndex,
                        ulPWM,
                        ulOption01,
                        ulOption02});
            syserrno = ((int)(results[1]));
            return ((int)(results[0]));
        }
        
        public System.IAsyncResult BeginMFPWMDisableAndRelease(ulong ulMFModuleIndex, ulong ulPWM, ulong ulOption01, ulong ulOption02, System.AsyncCallback callback, object asyncState) {
            return this.BeginInvoke("MFPWMDisableAndRelease", new object[] {
                        ulMFModuleIndex,
                        ulPWM,
                        ulOption01,
                        ulOption02}, callback, asyncState);
        }
        
        public int EndMFPWMDisableAndRelease(System.IAsyncResult asyncResult, out int syserrno) {
            object[] results = this.EndInvoke(asyncResult);
            syserrno = ((int)(results[1]));
            return ((int)(results[0]));
        }
        
        public void MFPWMDisableAndReleaseAsync(ulong ulMFModuleIndex, ulong ulPWM, ulong ulOption01, ulong ulOption02) {
            this.MFPWMDisableAndReleaseAsync(ulMFModuleIndex, ulPWM, ulOption01, ulOption02, null);
        }
        
        public void MFPWMDisableAndReleaseAsync(ulong ulMFModuleIndex, ulong ulPWM, ulong ulOption01, ulong ulOption02, object userState) {
            if ((this.MFPWMDisableAndReleaseOperationCompleted == null)) {
                this.MFPWMDisableAndReleaseOperationCompleted = new System.Threading.SendOrPostCallback(this.OnMFPWMDisableAndReleaseOperationCompleted);
            }
            this.InvokeAsync("MFPWMDisableAndRelease", new object[] {
                        ulMFModuleIndex,
                        ulPWM,
                        ulOption01,
                        ulOption02}, this.MFPWMDisableAndReleaseOperationCompleted, userState);
        }
        
        private void OnMFPWMDisableAndReleaseOperationCompleted(object arg) {
            if ((this.MFPWMDisableAndReleaseCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.MFPWMDisableAndReleaseCompleted(this, new MFPWMDisableAndReleaseCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://tempuri.org/MSXE17xx.xsd", ResponseNamespace="http://tempuri.org/MSXE17xx.xsd")]
        [return: System.Xml.Serialization.SoapElementAttribute("sResponse")]
        public DefaultResponse MFPWMGetConfiguration(ulong ulMFModuleIndex, ulong ulPWM, out ulong ulInitialised, out ulong ulTimeBase, out ulong ulLowTime, out ulong ulHighTime, out ulong ulEnabled, out ulong ulStartLevel, out ulong ulExternGate, out ulong ulStopMode, out ulong ulStopLevel, out ulong ulSynchroOut, out ulong ulDataFrame, out ulong ulInfo01, out ulong ulInfo02) {
            object[] results = this.Invoke("MFPWMGetConfiguration", new object[] {
                        ulMFModuleIndex,
                        ulPWM});
            ulInitialised = ((ulong)(results[1]));
            ulTimeBase = ((ulong)(results[2]));
            ulLowTime = ((ulong)(results[3]));
            ulHighTime = ((ulong)(results[4]));
            ulEnabled = ((ulong)(results[5]));
            ulStartLevel = ((ulong)(results[6]));
            ulExternGate = ((ulong)(results[7]));
            ulStopMode = ((ulong)(results[8]));
            ulStopLevel = ((ulong)(results[9]));
            ulSynchroOut = ((ulong)(results[10]));
            ulDataFrame = ((ulong)(results[11]));
            ulInfo01 = ((ulong)(results[12]));
            ulInfo02 = ((ulong)(results[13]));
            return ((DefaultResponse)(results[0]));
        }
        
        public System.IAsyncResult BeginMFPWMGetConfiguration(ulong ulMFModuleIndex, ulong ulPWM, System.AsyncCallback callback, object asyncState) {
            return this.BeginInvoke("MFPWMGetConfiguration", new object[] {
                        ulMFModuleIndex,
                        ulPWM}, callback, asyncState);
        }
        
        public DefaultResponse EndMFPWMGetConfiguration(System.IAsyncResult asyncResult, out ulong ulInitialised, out ulong ulTimeBase, out ulong ulLowTime, out ulong ulHighTime, out ulong ulEnabled, out ulong ulStartLevel, out ulong ulExternGate, out ulong ulStopMode, out ulong ulStopLevel, out ulong ulSynchroOut, out ulong ulDataFrame, out ulong ulInfo01, out ulong ulInfo02) {
            object[] results = this.EndInvoke(asyncResult);
            ulInitialised = ((ulong)(results[1]));
            ulTimeBase = ((ulong)(results[2]));
            ulLowTime = ((ulong)(results[3]));
            ulHighTime = ((ulong)(results[4]));
            ulEnabled = ((ulong)(results[5]));
            ulStartLevel = ((ulong)(results[6]));
            ulExternGate = ((ulong)(results[7]));
            ulStopMode = ((ulong)(results[8]));
            ulStopLevel = ((ulong)(results[9]));
            ulSynchroOut = ((ulong)(results[10]));
            ulDataFrame = ((ulong)(results[11]));
            ulInfo01 = ((ulong)(results[12]));
            ulInfo02 = ((ulong)(results[13]));
            return ((DefaultResponse)(results[0]));
        }
        
        public void MFPWMGetConfigurationAsync(ulong ulMFModuleIndex, ulong ulPWM) {
            this.MFPWMGetConfigurationAsync(ulMFModuleIndex, ulPWM, null);
        }
        
        public void MFPWMGetConfigurationAsync(ulong ulMFModuleIndex, ulong ulPWM, object userState) {
            if ((this.MFPWMGetConfigurationOperationCompleted == null)) {
                this.MFPWMGetConfigurationOperationCompleted = new System.Threading.SendOrPostCallback(this.OnMFPWMGetConfigurationOperationCompleted);
            }
            this.InvokeAsync("MFPWMGetConfiguration", new object[] {
                        ulMFModuleIndex,
                        ulPWM}, this.MFPWMGetConfigurationOperationCompleted, userState);
        }
        
        private void OnMFPWMGetConfigurationOperationCompleted(object arg) {
            if ((this.MFPWMGetConfigurationCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.MFPWMGetConfigurationCompleted(this, new MFPWMGetConfigurationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://tempuri.org/MSXE17xx.xsd", ResponseNamespace="http://tempuri.org/MSXE17xx.xsd")]
        [return: System.Xml.Serialization.SoapElementAttribute("sResponse")]
        public DefaultResponse MFPWMGetState(ulong ulMFModuleIndex, ulong ulPWM, out ulong ulInitialised, out ulong ulEnabled, out ulong ulProgress, out ulong ulOutput, out ulong ulDiffInput, out ulong ulTriggerInput, out ulong ulCounter, out ulong ulInfo01, out ulong ulInfo02) {
            object[] results = this.Invoke("MFPWMGetState", new object[] {
                        ulMFModuleIndex,
                        ulPWM});
            ulInitialised = ((ulong)(results[1]));
            ulEnabled = ((ulong)(results[2]));
            ulProgress = ((ulong)(results[3]));
            ulOutput = ((ulong)(results[4]));
            ulDiffInput = ((ulong)(results[5]));
            ulTriggerInput = ((ulong)(results[6]));
            ulCounter = ((ulong)(results[7]));
            ulInfo01 = ((ulong)(results[8]));
            ulInfo02 = ((ulong)(results[9]));
            return ((DefaultResponse)(results[0]));
        }
        
        public System.IAsyncResult BeginMFPWMGetState(ulong ulMFModuleIndex, ulong ulPWM, System.AsyncCallback callback, object asyncState) {
            return this.BeginInvoke("MFPWMGetState", new object[] {
                        ulMFModuleIndex,
                        ulPWM}, callback, asyncState);
        }
        
        public DefaultResponse EndMFPWMGetState(System.IAsyncResult asyncResult, out ulong ulInitialised, out ulong ulEnabled, out ulong ulProgress, out ulong ulOutput, out ulong ulDiffInput, out ulong ulTriggerInput, out ulong ulCounter, out ulong ulInfo01, out ulong ulInfo02) {
            object[] results = this.EndInvoke(asyncResult);
            ulInitialised = ((ulong)(results[1]));
            ulEnabled = ((ulong)(results[2]));
            ulProgress = ((ulong)(results[3]));
            ulOutput = ((ulong)(results[4]));
            ulDiffInput = ((ulong)(results[5]));
            ulTriggerInput = ((ulong)(results[6]));
            ulCounter = ((ulong)(results[7]));
            ulInfo01 = ((ulong)(results[8]));
            ulInfo02 = ((ulong)(results[9]));
            return ((DefaultResponse)(results[0]));
        }
        
        public void MFPWMGetStateAsync(ulong ulMFModuleIndex, ulong ulPWM) {
            this.MFPWMGetStateAsync(ulMFModuleIndex, ulPWM, null);
        }
        
        public void MFPWMGetStateAsync(ulong ulMFModuleIndex, ulong ulPWM, object userState) {
            if ((this.MFPWMGetStateOperationCompleted == null)) {
                this.MFPWMGetStateOperationCompleted = new System.Threading.SendOrPostCallback(this.OnMFPWMGetStateOperationCompleted);
            }
            this.InvokeAsync("MFPWMGetState", new object[] {
                        ulMFModuleIndex,
                        ulPWM}, this.MFPWMGetStateOperationCompleted, userState);
        }
        
        private void OnMFPWMGetStateOperationCompleted(object arg) {
            if ((this.MFPWMGetStateCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.MFPWMGetStateCompleted(this, new MFPWMGetStateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://tempuri.org/MSXE17xx.xsd", ResponseNamespace="http://tempuri.org/MSXE17xx.xsd")]
        [return: System.Xml.Serialization.SoapElementAttribute("sResponse")]
        public DefaultResponse MFIncCounterGetNumber(out ulong ulNumberOfCounter) {
            object[] results = this.Invoke("MFIncCounterGetNumber", new object[0]);
            ulNumberOfCounter = ((ulong)(results[1]));
            return ((DefaultResponse)(results[0]));
        }
        
        public System.IAsyncResult BeginMFIncCounterGetNumber(System.AsyncCallback callback, object asyncState) {
            return this.BeginInvoke("MFIncCounterGetNumber", new object[0], callback, asyncState);
        }
        
        public DefaultResponse EndMFIncCounterGetNumber(System.IAsyncResult asyncResult, out ulong ulNumberOfCounter) {
            object[] results = this.EndInvoke(asyncResult);
            ulNumberOfCounter = ((ulong)(results[1]));
            return ((DefaultResponse)(results[0]));
        }
        
        public void MFIncCounterGetNumberAsync() {
            this.MFIncCounterGetNumberAsync(null);
        }
        
        public void MFIncCounterGetNumberAsync(object userState) {
            if ((this.MFIncCounterGetNumberOperationCompleted == null)) {
                this.MFIncCounterGetNumberOperationCompleted = new System.Threading.SendOrPostCallback(this.OnMFIncCounterGetNumberOperationCompleted);
            }
            this.InvokeAsync("MFIncCounterGetNumber", new object[0], this.MFIncCounterGetNumberOperationCompleted, userState);
        }
        
        private void OnMFIncCounterGetNumberOperationCompleted(object arg) {
            if ((this.MFIncCounterGetNumberCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.MFIncCounterGetNumberCompleted(this, new MFIncCounterGetNumberCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://tempuri.org/MSXE17xx.xsd", ResponseNamespace="http://tempuri.org/MSXE17xx.xsd")]
        [return: System.Xml.Serialization.SoapElementAttribute("iReturnValue")]
        public int MFIncCounterInit(ulong ulMFModuleIndex, ulong ulCounterMode, ulong ulCounterOption, ulong ulOption01, ulong ulOption02, ulong ulOption03, ulong ulOption04, out int syserrno) {
            object[] results = this.Invoke("MFIncCounterInit", new object[] {
                        ulMFModuleIndex,
                        ulCounterMode,
                        ulCounterOption,
                        ulOption01,
                        ulOption02,
                        ulOption03,
                        ulOption04});
            syserrno = ((int)(results[1]));
            return ((int)(results[0]));
        }
        
        public System.IAsyncResult BeginMFIncCounterInit(ulong ulMFModuleIndex, ulong ulCounterMode, ulong ulCounterOption, ulong ulOption01, ulong ulOption02, ulong ulOption03, ulong ulOption04, System.AsyncCallback callback, object asyncState) {
            return this.BeginInvoke("MFIncCounterInit", new object[] {
                        ulMFModuleIndex,
                        ulCounterMode,
                        ulCounterOption,
                        ulOption01,
                        ulOption02,
                        ulOption03,
                        ulOption04}, callback, asyncState);
        }
        
        public int EndMFIncCounterInit(System.IAsyncResult asyncResult, out int syserrno) {
            object[] results = this.EndInvoke(asyncResult);
            syserrno = ((int)(results[1]));
            return ((int)(results[0]));
        }
        
        public void MFIncCounterInitAsync(ulong ulMFModuleIndex, ulong ulCounterMode, ulong ulCounterOption, ulong ulOption01, ulong ulOption02, ulong ulOption03, ulong ulOption04) {
            this.MFIncCounterInitAsync(ulMFModuleIndex, ulCounterMode, ulCounterOption, ulOption01, ulOption02, ulOption03, ulOption04, null);
        }
        
        public void MFIncCounterInitAsync(ulong ulMFModuleIndex, ulong ulCounterMode, ulong ulCounterOption, ulong ulOption01, ulong ulOption02, ulong ulOption03, ulong ulOption04, object userState) {
            if ((this.MFIncCounterInitOperationCompleted == null)) {
                this.MFIncCounterInitOperationCompleted = new System.Threading.SendOrPostCallback(this.OnMFIncCounterInitOperationCompleted);
            }
            this.InvokeAsync("MFIncCounterInit", new object[] {
                        ulMFModuleIndex,
                        ulCounterMode,
                        ulCounterOption,
                        ulOption01,
                        ulOption02,
                        ulOption03,
                        ulOption04}, this.MFIncCounterInitOperationCompleted, userState);
        }
        
        private void OnMFIncCounterInitOperationCompleted(object arg) {
            if ((this.MFIncCounterInitCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.MFIncCounterInitCompleted(this, new MFIncCounterInitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://tempuri.org/MSXE17xx.xsd", ResponseNamespace="http://tempuri.org/MSXE17xx.xsd")]
        [return: System.Xml.Serialization.SoapElementAttribute("iReturnValue")]
        public int MFIncCounterRelease(ulong ulMFModuleIndex, out int syserrno) {
            object[] results = this.Invoke("MFIncCounterRelease", new object[] {
                        ulMFModuleIndex});
            syserrno = ((int)(results[1]));
            return ((int)(results[0]));
        }
        
        public System.IAsyncResult BeginMFIncCounterRelease(ulong ulMFModuleIndex, System.AsyncCallback callback, object asyncState) {
            return this.BeginInvoke("MFIncCounterRelease", new object[] {
                        ulMFModuleIndex}, callback, asyncState);
        }
        
        public int EndMFIncCounterRelease(System.IAsyncResult asyncResult, out int syserrno) {
            object[] results = this.EndInvoke(asyncResult);
            syserrno = ((int)(results[1]));
            return ((int)(results[0]));
        }
        
        public void MFIncCounterReleaseAsync(ulong ulMFModuleIndex) {
            this.MFIncCounterReleaseAsync(ulMFModuleIndex, null);
        }
        
        public void MFIncCounterReleaseAsync(ulong ulMFModuleIndex, object userState) {
            if ((this.MFIncCounterReleaseOperationCompleted == null)) {
                this.MFIncCounterReleaseOperationCompleted = new System.Threading.SendOrPostCallback(this.OnMFIncCounterReleaseOperationCompleted);
            }
            this.InvokeAsync("MFIncCounterRelease", new object[] {
                        ulMFModuleIndex}, this.MFIncCounterReleaseOperationCompleted, userState);
        }
        
        private void OnMFIncCounterReleaseOperationCompleted(object arg) {
            if ((this.MFIncCounterReleaseCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.MFIncCounterReleaseCompleted(this, new MFIncCounterReleaseCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://tempuri.org/MSXE17xx.xsd", ResponseNamespace="http://tempuri.org/MSXE17xx.xsd")]
        [return: System.Xml.Serialization.SoapElementAttribute("sResponse")]
        public DefaultResponse MFIncCounterRead32BitValue(ulong ulMFModuleIndex, out ulong ulValue, out ulong ulTimeStampLow, out ulong ulTimeStampHigh) {
            object[] results = this.Invoke("MFIncCounterRead32BitValue", new object[] {
                        ulMFModuleIndex});
            ulValue = ((ulong)(results[1]));
            ulTimeStampLow = ((ulong)(results[2]));
            ulTimeStampHigh = ((ulong)(results[3]));
            return ((DefaultResponse)(results[0]));
        }
        
        public System.IAsyncResult BeginMFIncCounterRead32BitValue(ulong ulMFModuleIndex, System.AsyncCallback callback, object asyncState) {
            return this.BeginInvoke("MFIncCounterRead32BitValue", new object[] {
                        ulMFModuleIndex}, callback, asyncState);
        }
        
        public DefaultResponse EndMFIncCounterRead32BitValue(System.IAsyncResult asyncResult, out ulong ulValue, out ulong ulTimeStampLow, out ulong ulTimeStampHigh) {
            object[] results = this.EndInvoke(asyncResult);
            ulValue = ((ulong)(results[1]));
            ulTimeStampLow = ((ulong)(results[2]));
            ulTimeStampHigh = ((ulong)(results[3]));
            return ((DefaultResponse)(results[0]));
        }
        
        public void MFIncCounterRead32BitValueAsync(ulong ulMFModuleIndex) {
            this.MFIncCounterRead32BitValueAsync(ulMFModuleIndex, null);
        }
        
        public void MFIncCounterRead32BitValueAsync(ulong ulMFModuleIndex, object userState) {
            if ((this.MFIncCounterRead32BitValueOperationCompleted == null)) {
                this.MFIncCounterRead32BitValueOperationCompleted = new System.Threading.SendOrPostCallback(this.OnMFIncCounterRead32BitValueOperationCompleted);
            }
            this.InvokeAsync("MFIncCounterRead32BitValue", new object[] {
                        ulMFModuleIndex}, this.MFIncCounterRead32BitValueOperationCompleted, userState);
        }
        
        private void OnMFIncCounterRead32BitValueOperationCompleted(object arg) {
            if ((this.MFIncCounterRead32BitValueCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.MFIncCounterRead32BitValueCompleted(this, new MFIncCounterRead32BitValueCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://tempuri.org/MSXE17xx.xsd", ResponseNamespace="http://tempuri.org/MSXE17xx.xsd")]
        [return: System.Xml.Serialization.SoapElementAttribute("iReturnValue")]
        public int MFIncCounterWrite32BitValue(ulong ulMFModuleIndex, ulong ulCounterValue, out int syserrno) {
            object[] results = this.Invoke("MFIncCounterWrite32BitValue", new object[] {
                        ulMFModuleIndex,
                        ulCounterValue});
            syserrno = ((int)(results[1]));
            return ((int)(results[0]));
        }
        
        public System.IAsyncResult BeginMFIncCounterWrite32BitValue(ulong ulMFModuleIndex, ulong ulCounterValue, System.AsyncCallback callback, object asyncState) {
            return this.BeginInvoke("MFIncCounterWrite32BitValue", new object[] {
                        ulMFModuleIndex,
                        ulCounterValue}, callback, asyncState);
        }
        
        public int EndMFIncCounterWrite32BitValue(System.IAsyncResult asyncResult, out int syserrno) {
            object[] results = this.EndInvoke(asyncResult);
            syserrno = ((int)(results[1]));
            return ((int)(results[0]));
        }
        
        public void MFIncCounterWrite32BitValueAsync(ulong ulMFModuleIndex, ulong ulCounterValue) {
            this.MFIncCounterWrite32BitValueAsync(ulMFModuleIndex, ulCounterValue, null);
        }
        
        public void MFIncCounterWrite32BitValueAsync(ulong ulMFModuleIndex, ulong ulCounterValue, object userState) {
            if ((this.MFIncCounterWrite32BitValueOperationCompleted == null)) {
                this.MFIncCounterWrite32BitValueOperationCompleted = new System.Threading.SendOrPostCallback(this.OnMFIncCounterWrite32BitValueOperationCompleted);
            }
            this.InvokeAsync("MFIncCounterWrite32BitValue", new object[] {
                        ulMFModuleIndex,
                        ulCounterValue}, this.MFIncCounterWrite32BitValueOperationCompleted, userState);
        }
        
        private void OnMFIncCounterWrite32BitValueOperationCompleted(object arg) {
            if ((this.MFIncCounterWrite32BitValueCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.MFIncCounterWrite32BitValueCompleted(this, new MFIncCounterWrite32BitValueCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://tempuri.org/MSXE17xx.xsd", ResponseNamespace="http://tempuri.org/MSXE17xx.xsd")]
        [return: System.Xml.Serialization.SoapElementAttribute("iReturnValue")]
        public int MFIncCounterClear(ulong ulMFModuleIndex, out int syserrno) {
            object[] results = this.Invoke("MFIncCounterClear", new object[] {
                        ulMFModuleIndex});
            syserrno = ((int)(results[1]));
            return ((int)(results[0]));
        }
        
        public System.IAsyncResult BeginMFIncCounterClear(ulong ulMFModuleIndex, System.AsyncCallback callback, object asyncState) {
            return this.BeginInvoke("MFIncCounterClear", new object[] {
                        ulMFModuleIndex}, callback, asyncState);
        }
        
        public int EndMFIncCounterClear(System.IAsyncResult asyncResult, out int syserrno) {
            object[] results = this.EndInvoke(asyncResult);
            syserrno = ((int)(results[1]));
            return ((int)(results[0]));
        }
        
        public void MFIncCounterClearAsync(ulong ulMFModuleIndex) {
            this.MFIncCounterClearAsync(ulMFModuleIndex, null);
        }
        
        public void MFIncCounterClearAsync(ulong ulMFModuleIndex, object userState) {
            if ((this.MFIncCounterClearOperationCompleted == null)) {
                this.MFIncCounterClearOperationCompleted = new System.Threading.SendOrPostCallback(this.OnMFIncCounterClearOperationCompleted);
            }
            this.InvokeAsync("MFIncCounterClear", new object[] {
                        ulMFModuleIndex}, this.MFIncCounterClearOperationCompleted, userState);
        }
        
        private void OnMFIncCounterClearOperationCompleted(object arg) {
            if ((this.MFIncCounterClearCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.MFIncCounterClearCompleted(this, new MFIncCounterClearCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://tempuri.org/MSXE17xx.xsd", ResponseNamespace="http://tempuri.org/MSXE17xx.xsd")]
        [return: System.Xml.Serialization.SoapElementAttribute("iReturnValue")]
        public int MFIncCounterInitAndEnableCompareLogic(ulong ulMFModuleIndex, ulong ulValue, ulong ulMode, ulong ulSynchroTrigger, ulong ulOption01, ulong ulOption02, out int syserrno) {
            object[] results = this.Invoke("MFIncCounterInitAndEnableCompareLogic", new object[] {
                        ulMFModuleIndex,
                        ulValue,
                        ulMode,
                        ulSynchroTrigger,
                        ulOption01,
                        ulOption02});
            syserrno = ((int)(results[1]));
            return ((int)(results[0]));
        }
        
        public System.IAsyncResult BeginMFIncCounterInitAndEnableCompareLogic(ulong ulMFModuleIndex, ulong ulValue, ulong ulMode, ulong ulSynchroTrigger, ulong ulOption01, ulong ulOption02, System.AsyncCallback callback, object asyncState) {
            return this.BeginInvoke("MFIncCounterInitAndEnableCompareLogic", new object[] {
                        ulMFModuleIndex,
                        ulValue,
                        ulMode,
                        ulSynchroTrigger,
                        ulOption01,
                        ulOption02}, callback, asyncState);
        }
        
        public int EndMFIncCounterInitAndEnableCompareLogic(System.IAsyncResult asyncResult, out int syserrno) {
            object[] results = this.EndInvoke(asyncResult);
            syserrno = ((int)(results[1]));
            return ((int)(results[0]));
        }
        
        public void MFIncCounterInitAndEnableCompareLogicAsync(ulong ulMFModuleIndex, ulong ulValue, ulong ulMode, ulong ulSynchroTrigger, ulong ulOption01, ulong ulOption02) {
            this.MFIncCounterInitAndEnableCompareLogicAsync(ulMFModuleIndex, ulValue, ulMode, ulSynchroTrigger, ulOption01, ulOption02, null);
        }
        
        public void MFIncCounterInitAndEnableCompareLogicAsync(ulong ulMFModuleIndex, ulong ulValue, ulong ulMode, ulong ulSynchroTrigger, ulong ulOption01, ulong ulOption02, object userState) {
            if ((this.MFIncCounterInitAndEnableCompareLogicOperationCompleted == null)) {
                this.MFIncCounterInitAndEnableCompareLogicOperationCompleted = new System.Threading.SendOrPostCallback(this.OnMFIncCounterInitAndEnableCompareLogicOperationCompleted);
            }
            this.InvokeAsync("MFIncCounterInitAndEnableCompareLogic", new object[] {
                        ulMFModuleIndex,
                        ulValue,
                        ulMode,
                        ulSynchroTrigger,
                        ulOption01,
                        ulOption02}, this.MFIncCounterInitAndEnableCompareLogicOperationCompleted, userState);
        }
        
        private void OnMFIncCounterInitAndEnableCompareLogicOperationCompleted(object arg) {
            if ((this.MFIncCounterInitAndEnableCompareLogicCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.MFIncCounterInitAndEnableCompareLogicCompleted(this, new MFIncCounterInitAndEnableCompareLogicCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://tempuri.org/MSXE17xx.xsd", ResponseNamespace="http://tempuri.org/MSXE17xx.xsd")]
        [return: System.Xml.Serialization.SoapElementAttribute("iReturnValue")]
        public int MFIncCounterDisableAndReleaseCompareLogic(ulong ulMFModuleIndex, out int syserrno) {
            object[] results = this.Invoke("MFIncCounterDisableAndReleaseCompareLogic", new object[] {
                        ulMFModuleIndex});
            syserrno = ((int)(results[1]));
            return ((int)(results[0]));
        }
        
        public System.IAsyncResult BeginMFIncCounterDisableAndReleaseCompareLogic(ulong ulMFModuleIndex, System.AsyncCallback callback, object asyncState) {
            return this.BeginInvoke("MFIncCounterDisableAndReleaseCompareLogic", new object[] {
                        ulMFModuleIndex}, callback, asyncState);
        }
        
        public int EndMFIncCounterDisableAndReleaseCompareLogic(System.IAsyncResult asyncResult, out int syserrno) {
            object[] results = this.EndInvoke(asyncResult);
            syserrno = ((int)(results[1]));
            return ((int)(results[0]));
        }
        
        public void MFIncCounterDisableAndReleaseCompareLogicAsync(ulong ulMFModuleIndex) {
            this.MFIncCounterDisableAndReleaseCompareLogicAsync(ulMFModuleIndex, null);
        }
        
        public void MFIncCounterDisableAndReleaseCompareLogicAsync(ulong ulMFModuleIndex, object userState) {
            if ((this.MFIncCounterDisableAndReleaseCompareLogicOperationCompleted == null)) {
                this.MFIncCounterDisableAndReleaseCompareLogicOperationCompleted = new System.Threading.SendOrPostCallback(this.OnMFIncCounterDisableAndReleaseCompareLogicOperationCompleted);
            }
            this.InvokeAsync("MFIncCounterDisableAndReleaseCompareLogic", new object[] {
                        ulMFModuleIndex}, this.MFIncCounterDisableAndReleaseCompareLogicOperationCompleted, userState);
        }
        
        private void OnMFIncCounterDisableAndReleaseCompareLogicOperationCompleted(object arg) {
            if ((this.MFIncCounterDisableAndReleaseCompareLogicCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.MFIncCounterDisableAndReleaseCompareLogicCompleted(this, new MFIncCounterDisableAndReleaseCompareLogicCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://tempuri.org/MSXE17xx.xsd", ResponseNamespace="http://tempuri.org/MSXE17xx.xsd")]
        [return: System.Xml.Serialization.SoapElementAttribute("iReturnValue")]
        public int MFIncCounterInitHardwareTrigger(ulong ulMFModuleIndex, ulong ulEdgeSelection, ulong ulCount, ulong ulOption01, ulong ulOption02, out int syserrno) {
            object[] results = this.Invoke("MFIncCounterInitHardwareTrigger", new object[] {
                        ulMFModuleIndex,
                        ulEdgeSelection,
                        ulCount,
                        ulOption01,
                        ulOption02});
            syserrno = ((int)(results[1]));
            return ((int)(results[0]));
        }
        
        public System.IAsyncResult BeginMFIncCounterInitHardwareTrigger(ulong ulMFModuleIndex, ulong ulEdgeSelection, ulong ulCount, ulong ulOption01, ulong ulOption02, System.AsyncCallback callback, object asyncState) {
            return this.BeginInvoke("MFIncCounterInitHardwareTrigger", new object[] {
                        ulMFModuleIndex,
                        ulEdgeSelection,
                        ulCount,
                        ulOption01,
                        ulOption02}, callback, asyncState);
        }
        
        public int EndMFIncCounterInitHardwareTrigger(System.IAsyncResult asyncResult, out int syserrno) {
            object[] results = this.EndInvoke(asyncResult);
            syserrno = ((int)(results[1]));
            return ((int)(results[0]));
        }
        
        public void MFIncCounterInitHardwareTriggerAsync(ulong ulMFModuleIndex, ulong ulEdgeSelection, ulong ulCount, ulong ulOption01, ulong ulOption02) {
            this.MFIncCounterInitHardwareTriggerAsync(ulMFModuleIndex, ulEdgeSelection, ulCount, ulOption01, ulOption02, null);
        }
        
        public void MFIncCounterInitHardwareTriggerAsync(ulong ulMFModuleIndex, ulong ulEdgeSelection, ulong ulCount, ulong ulOption01, ulong ulOption02, object userState) {
            if ((this.MFIncCounterInitHardwareTriggerOperationCompleted == null)) {
                this.MFIncCounterInitHardwareTriggerOperationCompleted = new System.Threading.SendOrPostCallback(this.OnMFIncCounterInitHardwareTriggerOperationCompleted);
            }
            this.InvokeAsync("MFIncCounterInitHardwareTrigger", new object[] {
                        ulMFModuleIndex,
                        ulEdgeSelection,
                        ulCount,
                        ulOption01,
                        ulOption02}, this.MFIncCounterInitHardwareTriggerOperationCompleted, userState);
        }
        
        private void OnMFIncCounterInitHardwareTriggerOperationCompleted(object arg) {
            if ((this.MFIncCounterInitHardwareTriggerCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.MFIncCounterInitHardwareTriggerCompleted(this, new MFIncCounterInitHardwareTriggerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://tempuri.org/MSXE17xx.xsd", ResponseNamespace="http://tempuri.org/MSXE17xx.xsd")]
        [return: System.Xml.Serialization.SoapElementAttribute("iReturnValue")]
        public int MFIncCounterReleaseHardwareTrigger(ulong ulMFModuleIndex, ulong ulOption01, out int syserrno) {
            object[] results = this.Invoke("MFIncCounterReleaseHardwareTrigger", new object[] {
                        ulMFModuleIndex,
                        ulOption01});
            syserrno = ((int)(results[1]));
            return ((int)(results[0]));
        }
        
        public System.IAsyncResult BeginMFIncCounterReleaseHardwareTrigger(ulong ulMFModuleIndex, ulong ulOption01, System.AsyncCallback callback, object asyncState) {
            return this.BeginInvoke("MFIncCounterReleaseHardwareTrigger", new object[] {
                        ulMFModuleIndex,
                        ulOption01}, callback, asyncState);
        }
        
        public int EndMFIncCounterReleaseHardwareTrigger(System.IAsyncResult asyncResult, out int syserrno) {
            object[] results = this.EndInvoke(asyncResult);
            syserrno = ((int)(results[1]));
            return ((int)(results[0]));
        }
        
        public void MFIncCounterReleaseHardwareTriggerAsync(ulong ulMFModuleIndex, ulong ulOption01) {
            this.MFIncCounterReleaseHardwareTriggerAsync(ulMFModuleIndex, ulOption01, null);
        }
        
        public void MFIncCounterReleaseHardwareTriggerAsync(ulong ulMFModuleIndex, ulong ulOption01, object userState) {
            if ((this.MFIncCounterReleaseHardwareTriggerOperationCompleted == null)) {
                this.MFIncCounterReleaseHardwareTriggerOperationCompleted = new System.Threading.SendOrPostCallback(this.OnMFIncCounterReleaseHardwareTriggerOperationCompleted);
            }
            this.InvokeAsync("MFIncCounterReleaseHardwareTrigger", new object[] {
                        ulMFModuleIndex,
                        ulOption01}, this.MFIncCounterReleaseHardwareTriggerOperationCompleted, userState);
        }
        
        private void OnMFIncCounterReleaseHardwareTriggerOperationCompleted(object arg) {
            if ((this.MFIncCounterReleaseHardwareTriggerCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.MFIncCounterReleaseHardwareTriggerCompleted(this, new MFIncCounterReleaseHardwareTriggerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://tempuri.org/MSXE17xx.xsd", ResponseNamespace="http://tempuri.org/MSXE17xx.xsd")]
        [return: System.Xml.Serialization.SoapElementAttribute("iReturnValue")]
        public int MFIncCounterInitIndex(ulong ulMFModuleIndex, ulong ulEdgeSelection, ulong ulOption01, ulong ulOption02, out int syserrno) {
            object[] results = this.Invoke("MFIncCounterInitIndex", new object[] {
                        ulMFModuleIndex,
                        ulEdgeSelection,
                        ulOption01,
                        ulOption02});
            syserrno = ((int)(results[1]));
            return ((int)(results[0]));
        }
        
        public System.IAsyncResult BeginMFIncCounterInitIndex(ulong ulMFModuleIndex, ulong ulEdgeSelection, ulong ulOption01, ulong ulOption02, System.AsyncCallback callback, object asyncState) {
            return this.BeginInvoke("MFIncCounterInitIndex", new object[] {
                        ulMFModuleIndex,
                        ulEdgeSelection,
                        ulOption01,
                        ulOption02}, callback, asyncState);
        }
        
        public int EndMFIncCounterInitIndex(System.IAsyncResult asyncResult, out int syserrno) {
            object[] results = this.EndInvoke(asyncResult);
            syserrno = ((int)(results[1]));
            return ((int)(results[0]));
        }
        
        public void MFIncCounterInitIndexAsync(ulong ulMFModuleIndex, ulong ulEdgeSelection, ulong ulOption01, ulong ulOption02) {
            this.MFIncCounterInitIndexAsync(ulMFModuleIndex, ulEdgeSelection, ulOption01, ulOption02, null);
        }
        
        public void MFIncCounterInitIndexAsync(ulong ulMFModuleIndex, ulong ulEdgeSelection, ulong ulOption01, ulong ulOption02, object userState) {
            if ((this.MFIncCounterInitIndexOperationCompleted == null)) {
                this.MFIncCounterInitIndexOperationCompleted = new System.Threading.SendOrPostCallback(this.OnMFIncCounterInitIndexOperationCompleted);
            }
            this.InvokeAsync("MFIncCounterInitIndex", new object[] {
                        ulMFModuleIndex,
                        ulEdgeSelection,
                        ulOption01,
                        ulOption02}, this.MFIncCounterInitIndexOperationCompleted, userState);
        }
        
        private void OnMFIncCounterInitIndexOperationCompleted(object arg) {
            if ((this.MFIncCounterInitIndexCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.MFIncCounterInitIndexCompleted(this, new MFIncCounterInitIndexCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://tempuri.org/MSXE17xx.xsd", ResponseNamespace="http://tempuri.org/MSXE17xx.xsd")]
        [return: System.Xml.Serialization.SoapElementAttribute("iReturnValue")]
        public int MFIncCounterReleaseIndex(ulong ulMFModuleIndex, ulong ulOption01, out int syserrno) {
            object[] results = this.Invoke("MFIncCounterReleaseIndex", new object[] {
                        ulMFModuleIndex,
                        ulOption01});
            syserrno = ((int)(results[1]));
            return ((int)(results[0]));
        }
        
        public System.IAsyncResult BeginMFIncCounterReleaseIndex(ulong ulMFModuleIndex, ulong ulOption01, System.AsyncCallback callback, object asyncState) {
            return this.BeginInvoke("MFIncCounterReleaseIndex", new object[] {
                        ulMFModuleIndex,
                        ulOption01}, callback, asyncState);
        }
        
        public int EndMFIncCounterReleaseIndex(System.IAsyncResult asyncResult, out int syserrno) {
            object[] results = this.EndInvoke(asyncResult);
            syserrno = ((int)(results[1]));
            return ((int)(results[0]));
        }
        
        public void MFIncCounterReleaseIndexAsync(ulong ulMFModuleIndex, ulong ulOption01) {
            this.MFIncCounterReleaseIndexAsync(ulMFModuleIndex, ulOption01, null);
        }
        
        public void MFIncCounterReleaseIndexAsync(ulong ulMFModuleIndex, ulong ulOption01, object userState) {
            if ((this.MFIncCounterReleaseIndexOperationCompleted == null)) {
                this.MFIncCounterReleaseIndexOperationCompleted = new System.Threading.SendOrPostCallback(this.OnMFIncCounterReleaseIndexOperationCompleted);
            }
            this.InvokeAsync("MFIncCounterReleaseIndex", new object[] {
                        ulMFModuleIndex,
                        ulOption01}, this.MFIncCounterReleaseIndexOperationCompleted, userState);
        }
        
        private void OnMFIncCounterReleaseIndexOperationCompleted(object arg) {
            if ((this.MFIncCounterReleaseIndexCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.MFIncCounterReleaseIndexCompleted(this, new MFIncCounterReleaseIndexCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://tempuri.org/MSXE17xx.xsd", ResponseNamespace="http://tempuri.org/MSXE17xx.xsd")]
        [return: System.Xml.Serialization.SoapElementAttribute("iReturnValue")]
        public int MFIncCounterInitAndEnableLatch(ulong ulMFModuleIndex, ulong ulLatchSource, ulong ulCondition, ulong ulAutoMode, ulong ulOption01, ulong ulOption02, out int syserrno) {
            object[] results = this.Invoke("MFIncCounterInitAndEnableLatch", new object[] {
                        ulMFModuleIndex,
                        ulLatchSource,
                        ulCondition,
                        ulAutoMode,
                        ulOption01,
                        ulOption02});
            syserrno = ((int)(results[1]));
            return ((int)(results[0]));
        }
        
        public System.IAsyncResult BeginMFIncCounterInitAndEnableLatch(ulong ulMFModuleIndex, ulong ulLatchSource, ulong ulCondition, ulong ulAutoMode, ulong ulOption01, ulong ulOption02, System.AsyncCallback callback, object asyncState) {
            return this.BeginInvoke("MFIncCounterInitAndEnableLatch", new object[] {
                        ulMFModuleIndex,
                        ulLatchSource,
                        ulCondition,
                        ulAutoMode,
                        ulOption01,
                        ulOption02}, callback, asyncState);
        }
        
        public int EndMFIncCounterInitAndEnableLatch(System.IAsyncResult asyncResult, out int syserrno) {
            object[] results = this.EndInvoke(asyncResult);
            syserrno = ((int)(results[1]));
            return ((int)(results[0]));
        }
        
        public void MFIncCounterInitAndEnableLatchAsync(ulong ulMFModuleIndex, ulong ulLatchSource, ulong ulCondition, ulong ulAutoMode, ulong ulOption01, ulong ulOption02) {
            this.MFIncCounterInitAndEnableLatchAsync(ulMFModuleIndex, ulLatchSource, ulCondition, ulAutoMode, ulOption01, ulOption02, null);
        }
        
        public void MFIncCounterInitAndEnableLatchAsync(ulong ulMFModuleIndex, ulong ulLatchSource, ulong ulCondition, ulong ulAutoMode, ulong ulOption01, ulong ulOption02, object userState) {
            if ((this.MFIncCounterInitAndEnableLatchOperationCompleted == null)) {
                this.MFIncCounterInitAndEnableLatchOperationCompleted = new System.Threading.SendOrPostCallback(this.OnMFIncCounterInitAndEnableLatchOperationCompleted);
            }
            this.InvokeAsync("MFIncCounterInitAndEnableLatch", new object[] {
                        ulMFModuleIndex,
                        ulLatchSource,
                        ulCondition,
                        ulAutoMode,
                        ulOption01,
                        ulOption02}, this.MFIncCounterInitAndEnableLatchOperationCompleted, userState);
        }
        
        private void OnMFIncCounterInitAndEnableLatchOperationCompleted(object arg) {
            if ((this.MFIncCounterInitAndEnableLatchCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.MFIncCounterInitAndEnableLatchCompleted(this, new MFIncCounterInitAndEnableLatchCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://tempuri.org/MSXE17xx.xsd", ResponseNamespace="http://tempuri.org/MSXE17xx.xsd")]
        [return: System.Xml.Serialization.SoapElementAttribute("iReturnValue")]
        public int MFIncCounterDisableAndReleaseLatch(ulong ulMFModuleIndex, ulong ulLatchSource, ulong ulOption01, out int syserrno) {
            object[] results = this.Invoke("MFIncCounterDisableAndReleaseLatch", new object[] {
                        ulMFModuleIndex,
                        ulLatchSource,
                        ulOption01});
            syserrno = ((int)(results[1]));
            return ((int)(results[0]));
        }
        
        public System.IAsyncResult BeginMFIncCounterDisableAndReleaseLatch(ulong ulMFModuleIndex, ulong ulLatchSource, ulong ulOption01, System.AsyncCallback callback, object asyncState) {
            return this.BeginInvoke("MFIncCounterDisableAndReleaseLatch", new object[] {
                        ulMFModuleIndex,
                        ulLatchSource,
                        ulOption01}, callback, asyncState);
        }
        
        public int EndMFIncCounterDisableAndReleaseLatch(System.IAsyncResult asyncResult, out int syserrno) {
            object[] results = this.EndInvoke(asyncResult);
            syserrno = ((int)(results[1]));
            return ((int)(results[0]));
        }
        
        public void MFIncCounterDisableAndReleaseLatchAsync(ulong ulMFModuleIndex, ulong ulLatchSource, ulong ulOption01) {
            this.MFIncCounterDisableAndReleaseLatchAsync(ulMFModuleIndex, ulLatchSource, ulOption01, null);
        }
        
        public void MFIncCounterDisableAndReleaseLatchAsync(ulong ulMFModuleIndex, ulong ulLatchSource, ulong ulOption01, object userState) {
            if ((this.MFIncCounterDisableAndReleaseLatchOperationCompleted == null)) {
                this.MFIncCounterDisableAndReleaseLatchOperationCompleted = new System.Threading.SendOrPostCallback(this.OnMFIncCounterDisableAndReleaseLatchOperationCompleted);
            }
            this.InvokeAsync("MFIncCounterDisableAndReleaseLatch", new object[] {
                        ulMFModuleIndex,
                        ulLatchSource,
                        ulOption01}, this.MFIncCounterDisableAndReleaseLatchOperationCompleted, userState);
        }
        
        private void OnMFIncCounterDisableAndReleaseLatchOperationCompleted(object arg) {
            if ((this.MFIncCounterDisableAndReleaseLatchCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.MFIncCounterDisableAndReleaseLatchCompleted(this, new MFIncCounterDisableAndReleaseLatchCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://tempuri.org/MSXE17xx.xsd", ResponseNamespace="http://tempuri.org/MSXE17xx.xsd")]
        [return: System.Xml.Serialization.SoapElementAttribute("iReturnValue")]
        public int MFIncCounterInitAndEnableClear(ulong ulMFModuleIndex, ulong ulClearSource, ulong ulCondition, ulong ulAutoMode, ulong ulOption01, ulong ulOption02, out int syserrno) {
            object[] results = this.Invoke("MFIncCounterInitAndEnableClear", new object[] {
                        ulMFModuleIndex,
                        ulClearSource,
                        ulCondition,
                        ulAutoMode,
                        ulOption01,
                        ulOption02});
            syserrno = ((int)(results[1]));
            return ((int)(results[0]));
        }
        
        public System.IAsyncResult BeginMFIncCounterInitAndEnableClear(ulong ulMFModuleIndex, ulong ulClearSource, ulong ulCondition, ulong ulAutoMode, ulong ulOption01, ulong ulOption02, System.AsyncCallback callback, object asyncState) {
            return this.BeginInvoke("MFIncCounterInitAndEnableClear", new object[] {
                        ulMFModuleIndex,
                        ulClearSource,
                        ulCondition,
                        ulAutoMode,
                        ulOption01,
                        ulOption02}, callback, asyncState);
        }
        
        public int EndMFIncCounterInitAndEnableClear(System.IAsyncResult asyncResult, out int syserrno) {
            object[] results = this.EndInvoke(asyncResult);
            syserrno = ((int)(results[1]));
            return ((int)(results[0]));
        }
        
        public void MFIncCounterInitAndEnableClearAsync(ulong ulMFModuleIndex, ulong ulClearSource, ulong ulCondition, ulong ulAutoMode, ulong ulOption01, ulong ulOption02) {
            this.MFIncCounterInitAndEnableClearAsync(ulMFModuleIndex, ulClearSource, ulCondition, ulAutoMode, ulOption01, ulOption02, null);
        }
        
        public void MFIncCounterInitAndEnableClearAsync(ulong ulMFModuleIndex, ulong ulClearSource, ulong ulCondition, ulong ulAutoMode, ulong ulOption01, ulong ulOption02, object userState) {
            if ((this.MFIncCounterInitAndEnableClearOperationCompleted == null)) {
                this.MFIncCounterInitAndEnableClearOperationCompleted = new System.Threading.SendOrPostCallback(this.OnMFIncCounterInitAndEnableClearOperationCompleted);
            }
            this.InvokeAsync("MFIncCounterInitAndEnableClear", new object[] {
                        ulMFModuleIndex,
                        ulClearSource,
                        ulCondition,
                        ulAutoMode,
                        ulOption01,
                        ulOption02}, this.MFIncCounterInitAndEnableClearOperationCompleted, userState);
        }
        
        private void OnMFIncCounterInitAndEnableClearOperationCompleted(object arg) {
            if ((this.MFIncCounterInitAndEnableClearCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.MFIncCounterInitAndEnableClearCompleted(this, new MFIncCounterInitAndEnableClearCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://tempuri.org/MSXE17xx.xsd", ResponseNamespace="http://tempuri.org/MSXE17xx.xsd")]
        [return: System.Xml.Serialization.SoapElementAttribute("iReturnValue")]
        public int MFIncCounterDisableAndReleaseClear(ulong ulMFModuleIndex, ulong ulClearSource, ulong ulOption01, out int syserrno) {
            object[] results = this.Invoke("MFIncCounterDisableAndReleaseClear", new object[] {
                        ulMFModuleIndex,
                        ulClearSource,
                        ulOption01});
            syserrno = ((int)(results[1]));
            return ((int)(results[0]));
        }
        
        public System.IAsyncResult BeginMFIncCounterDisableAndReleaseClear(ulong ulMFModuleIndex, ulong ulClearSource, ulong ulOption01, System.AsyncCallback callback, object asyncState) {
            return this.BeginInvoke("MFIncCounterDisableAndReleaseClear", new object[] {
                        ulMFModuleIndex,
                        ulClearSource,
                        ulOption01}, callback, asyncState);
        }
        
        public int EndMFIncCounterDisableAndReleaseClear(System.IAsyncResult asyncResult, out int syserrno) {
            object[] results = this.EndInvoke(asyncResult);
            syserrno = ((int)(results[1]));
            return ((int)(results[0]));
        }
        
        public void MFIncCounterDisableAndReleaseClearAsync(ulong ulMFModuleIndex, ulong ulClearSource, ulong ulOption01) {
            this.MFIncCounterDisableAndReleaseClearAsync(ulMFModuleIndex, ulClearSource, ulOption01, null);
        }
        
        public void MFIncCounterDisableAndReleaseClearAsync(ulong ulMFModuleIndex, ulong ulClearSource, ulong ulOption01, object userState) {
            if ((this.MFIncCounterDisableAndReleaseClearOperationCompleted == null)) {
                this.MFIncCounterDisableAndReleaseClearOperationCompleted = new System.Threading.SendOrPostCallback(this.OnMFIncCounterDisableAndReleaseClearOperationCompleted);
            }
            this.InvokeAsync("MFIncCounterDisableAndReleaseClear", new object[] {
                        ulMFModuleIndex,
                        ulClearSource,
                        ulOption01}, this.MFIncCounterDisableAndReleaseClearOperationCompleted, userState);
        }
        
        private void OnMFIncCounterDisableAndReleaseClearOperationCompleted(object arg) {
            if ((this.MFIncCounterDisableAndReleaseClearCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.MFIncCounterDisableAndReleaseClearCompleted(this, new MFIncCounterDisableAndReleaseClearCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://tempuri.org/MSXE17xx.xsd", ResponseNamespace="http://tempuri.org/MSXE17xx.xsd")]
        [return: System.Xml.Serialization.SoapElementAttribute("iReturnValue")]
        public int MFIncCounterInitAndEnableLatchRegister(ulong ulMFModuleIndex, ulong ulLatchRegister, ulong ulHardwareTriggerEdgeSelection, ulong ulHardwareTriggerCount, ulong ulOption01, out int syserrno) {
            object[] results = this.Invoke("MFIncCounterInitAndEnableLatchRegister", new object[] {
                        ulMFModuleIndex,
                        ulLatchRegister,
                        ulHardwareTriggerEdgeSelection,
                        ulHardwareTriggerCount,
                        ulOption01});
            syserrno = ((int)(results[1]));
            return ((int)(results[0]));
        }
        
        public System.IAsyncResult BeginMFIncCounterInitAndEnableLatchRegister(ulong ulMFModuleIndex, ulong ulLatchRegister, ulong ulHardwareTriggerEdgeSelection, ulong ulHardwareTriggerCount, ulong ulOption01, System.AsyncCallback callback, object asyncState) {
            return this.BeginInvoke("MFIncCounterInitAndEnableLatchRegister", new object[] {
                        ulMFModuleIndex,
                        ulLatchRegister,
                        ulHardwareTriggerEdgeSelection,
                        ulHardwareTriggerCount,
                        ulOption01}, callback, asyncState);
        }
        
        public int EndMFIncCounterInitAndEnableLatchRegister(System.IAsyncResult asyncResult, out int syserrno) {
            object[] results = this.EndInvoke(asyncResult);
            syserrno = ((int)(results[1]));
            return ((int)(results[0]));
        }
        
        public void MFIncCounterInitAndEnableLatchRegisterAsync(ulong ulMFModuleIndex, ulong ulLatchRegister, ulong ulHardwareTriggerEdgeSelection, ulong ulHardwareTriggerCount, ulong ulOption01) {
            this.MFIncCounterInitAndEnableLatchRegisterAsync(ulMFModuleIndex, ulLatchRegister, ulHardwareTriggerEdgeSelection, ulHardwareTriggerCount, ulOption01, null);
        }
        
        public void MFIncCounterInitAndEnableLatchRegisterAsync(ulong ulMFModuleIndex, ulong ulLatchRegister, ulong ulHardwareTriggerEdgeSelection, ulong ulHardwareTriggerCount, ulong ulOption01, object userState) {
            if ((this.MFIncCounterInitAndEnableLatchRegisterOperationCompleted == null)) {
                this.MFIncCounterInitAndEnableLatchRegisterOperationCompleted = new System.Threading.SendOrPostCallback(this.OnMFIncCounterInitAndEnableLatchRegisterOperationCompleted);
            }
            this.InvokeAsync("MFIncCounterInitAndEnableLatchRegister", new object[] {
                        ulMFModuleIndex,
                        ulLatchRegister,
                        ulHardwareTriggerEdgeSelection,
                        ulHardwareTriggerCount,
                        ulOption01}, this.MFIncCounterInitAndEnableLatchRegisterOperationCompleted, userState);
        }
        
        private void OnMFIncCounterInitAndEnableLatchRegisterOperationCompleted(object arg) {
            if ((this.MFIncCounterInitAndEnableLatchRegisterCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.MFIncCounterInitAndEnableLatchRegisterCompleted(this, new MFIncCounterInitAndEnableLatchRegisterCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://tempuri.org/MSXE17xx.xsd", ResponseNamespace="http://tempuri.org/MSXE17xx.xsd")]
        [return: System.Xml.Serialization.SoapElementAttribute("iReturnValue")]
        public int MFIncCounterDisableAndReleaseLatchRegister(ulong ulMFModuleIndex, ulong ulLatchRegister, ulong ulOption01, out int syserrno) {
            object[] results = this.Invoke("MFIncCounterDisableAndReleaseLatchRegister", new object[] {
                        ulMFModuleIndex,
                        ulLatchRegister,
                        ulOption01});
            syserrno = ((int)(results[1]));
            return ((int)(results[0]));
        }
        
        public System.IAsyncResult BeginMFIncCounterDisableAndReleaseLatchRegister(ulong ulMFModuleIndex, ulong ulLatchRegister, ulong ulOption01, System.AsyncCallback callback, object asyncState) {
            return this.BeginInvoke("MFIncCounterDisableAndReleaseLatchRegister", new object[] {
                        ulMFModuleIndex,
                        ulLatchRegister,
                        ulOption01}, callback, asyncState);
        }
        
        public int EndMFIncCounterDisableAndReleaseLatchRegister(System.IAsyncResult asyncResult, out int syserrno) {
            object[] results = this.EndInvoke(asyncResult);
            syserrno = ((int)(results[1]));
            return ((int)(results[0]));
        }
        
        public void MFIncCounterDisableAndReleaseLatchRegisterAsync(ulong ulMFModuleIndex, ulong ulLatchRegister, ulong ulOption01) {
            this.MFIncCounterDisableAndReleaseLatchRegisterAsync(ulMFModuleIndex, ulLatchRegister, ulOption01, null);
        }
        
        public void MFIncCounterDisableAndReleaseLatchRegisterAsync(ulong ulMFModuleIndex, ulong ulLatchRegister, ulong ulOption01, object userState) {
            if ((this.MFIncCounterDisableAndReleaseLatchRegisterOperationCompleted == null)) {
                this.MFIncCounterDisableAndReleaseLatchRegisterOperationCompleted = new System.Threading.SendOrPostCallback(this.OnMFIncCounterDisableAndReleaseLatchRegisterOperationCompleted);
            }
            this.InvokeAsync("MFIncCounterDisableAndReleaseLatchRegister", new object[] {
                        ulMFModuleIndex,
                        ulLatchRegister,
                        ulOption01}, this.MFIncCounterDisableAndReleaseLatchRegisterOperationCompleted, userState);
        }
        
        private void OnMFIncCounterDisableAndReleaseLatchRegisterOperationCompleted(object arg) {
            if ((this.MFIncCounterDisableAndReleaseLatchRegisterCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.MFIncCounterDisableAndReleaseLatchRegisterCompleted(this, new MFIncCounterDisableAndReleaseLatchRegisterCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://tempuri.org/MSXE17xx.xsd", ResponseNamespace="http://tempuri.org/MSXE17xx.xsd")]
        [return: System.Xml.Serialization.SoapElementAttribute("iReturnValue")]
        public int MFIncCounterInitAndEnableFrequencyMeasurement(ulong ulMFModuleIndex, ulong ulTimingInterval, ulong ulOption01, ulong ulOption02, out int syserrno) {
            object[] results = this.Invoke("MFIncCounterInitAndEnableFrequencyMeasurement", new object[] {
                        ulMFModuleIndex,
                        ulTimingInterval,
                        ulOption01,
                        ulOption02});
            syserrno = ((int)(results[1]));
            return ((int)(results[0]));
        }
        
        public System.IAsyncResult BeginMFIncCounterInitAndEnableFrequencyMeasurement(ulong ulMFModuleIndex, ulong ulTimingInterval, ulong ulOption01, ulong ulOption02, System.AsyncCallback callback, object asyncState) {
            return this.BeginInvoke("MFIncCounterInitAndEnableFrequencyMeasurement", new object[] {
                        ulMFModuleIndex,
                        ulTimingInterval,
                        ulOption01,
                        ulOption02}, callback, asyncState);
        }
        
        public int EndMFIncCounterInitAndEnableFrequencyMeasurement(System.IAsyncResult asyncResult, out int syserrno) {
            object[] results = this.EndInvoke(asyncResult);
            syserrno = ((int)(results[1]));
            return ((int)(results[0]));
        }
        
        public void MFIncCounterInitAndEnableFrequencyMeasurementAsync(ulong ulMFModuleIndex, ulong ulTimingInterval, ulong ulOption01, ulong ulOption02) {
            this.MFIncCounterInitAndEnableFrequencyMeasurementAsync(ulMFModuleIndex, ulTimingInterval, ulOption01, ulOption02, null);
        }
        
        public void MFIncCounterInitAndEnableFrequencyMeasurementAsync(ulong ulMFModuleIndex, ulong ulTimingInterval, ulong ulOption01, ulong ulOption02, object userState) {
            if ((this.MFIncCounterInitAndEnableFrequencyMeasurementOperationCompleted == null)) {
                this.MFIncCounterInitAndEnableFrequencyMeasurementOperationCompleted = new System.Threading.SendOrPostCallback(this.OnMFIncCounterInitAndEnableFrequencyMeasurementOperationCompleted);
            }
            this.InvokeAsync("MFIncCounterInitAndEnableFrequencyMeasurement", new object[] {
                        ulMFModuleIndex,
                        ulTimingInterval,
                        ulOption01,
                        ulOption02}, this.MFIncCounterInitAndEnableFrequencyMeasurementOperationCompleted, userState);
        }
        
        private void OnMFIncCounterInitAndEnableFrequencyMeasurementOperationCompleted(object arg) {
            if ((this.MFIncCounterInitAndEnableFrequencyMeasurementCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.MFIncCounterInitAndEnableFrequencyMeasurementCompleted(this, new MFIncCounterInitAndEnableFrequencyMeasurementCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://tempuri.org/MSXE17xx.xsd", ResponseNamespace="http://tempuri.org/MSXE17xx.xsd")]
        [return: System.Xml.Serialization.SoapElementAttribute("iReturnValue")]
        public int MFIncCounterDisableAndReleaseFrequencyMeasurement(ulong ulMFModuleIndex, out int syserrno) {
            object[] results = this.Invoke("MFIncCounterDisableAndReleaseFrequencyMeasurement", new object[] {
                        ulMFModuleIndex});
            syserrno = ((int)(results[1]));
            return ((int)(results[0]));
        }
        
        public System.IAsyncResult BeginMFIncCounterDisableAndReleaseFrequencyMeasurement(ulong ulMFModuleIndex, System.AsyncCallback callback, object asyncState) {
            return this.BeginInvoke("MFIncCounterDisableAndReleaseFrequencyMeasurement", new object[] {
                        ulMFModuleIndex}, callback, asyncState);
        }
        
        public int EndMFIncCounterDisableAndReleaseFrequencyMeasurement(System.IAsyncResult asyncResult, out int syserrno) {
            object[] results = this.EndInvoke(asyncResult);
            syserrno = ((int)(results[1]));
            return ((int)(results[0]));
        }
        
        public void MFIncCounterDisableAndReleaseFrequencyMeasurementAsync(ulong ulMFModuleIndex) {
            this.MFIncCounterDisableAndReleaseFrequencyMeasurementAsync(ulMFModuleIndex, null);
        }
        
        public void MFIncCounterDisableAndReleaseFrequencyMeasurementAsync(ulong ulMFModuleIndex, object userState) {
            if ((this.MFIncCounterDisableAndReleaseFrequencyMeasurementOperationCompleted == null)) {
                this.MFIncCounterDisableAndReleaseFrequencyMeasurementOperationCompleted = new System.Threading.SendOrPostCallback(this.OnMFIncCounterDisableAndReleaseFrequencyMeasurementOperationCompleted);
            }
            this.InvokeAsync("MFIncCounterDisableAndReleaseFrequencyMeasurement", new object[] {
                        ulMFModuleIndex}, this.MFIncCounterDisableAndReleaseFrequencyMeasurementOperationCompleted, userState);
        }
        
        private void OnMFIncCounterDisableAndReleaseFrequencyMeasurementOperationCompleted(object arg) {
            if ((this.MFIncCounterDisableAndReleaseFrequencyMeasurementCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.MFIncCounterDisableAndReleaseFrequencyMeasurementCompleted(this, new MFIncCounterDisableAndReleaseFrequencyMeasurementCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://tempuri.org/MSXE17xx.xsd", ResponseNamespace="http://tempuri.org/MSXE17xx.xsd")]
        [return: System.Xml.Serialization.SoapElementAttribute("iReturnValue")]
        public int MFIncCounterInitAndEnableIndex(ulong ulMFModuleIndex, ulong ulReferenceAction, ulong ulIndexOperation, ulong ulAutoMode, ulong ulOption01, out int syserrno) {
            object[] results = this.Invoke("MFIncCounterInitAndEnableIndex", new object[] {
                        ulMFModuleIndex,
                        ulReferenceAction,
                        ulIndexOperation,
                        ulAutoMode,
                        ulOption01});
            syserrno = ((int)(results[1]));
            return ((int)(results[0]));
        }
        
        public System.IAsyncResult BeginMFIncCounterInitAndEnableIndex(ulong ulMFModuleIndex, ulong ulReferenceAction, ulong ulIndexOperation, ulong ulAutoMode, ulong ulOption01, System.AsyncCallback callback, object asyncState) {
            return this.BeginInvoke("MFIncCounterInitAndEnableIndex", new object[] {
                        ulMFModuleIndex,
                        ulReferenceAction,
                        ulIndexOperation,
                        ulAutoMode,
                        ulOption01}, callback, asyncState);
        }
        
        public int EndMFIncCounterInitAndEnableIndex(System.IAsyncResult asyncResult, out int syserrno) {
            object[] results = this.EndInvoke(asyncResult);
            syserrno = ((int)(results[1]));
            return ((int)(results[0]));
        }
        
        public void MFIncCounterInitAndEnableIndexAsync(ulong ulMFModuleIndex, ulong ulReferenceAction, ulong ulIndexOperation, ulong ulAutoMode, ulong ulOption01) {
            this.MFIncCounterInitAndEnableIndexAsync(ulMFModuleIndex, ulReferenceAction, ulIndexOperation, ulAutoMode, ulOption01, null);
        }
        
        public void MFIncCounterInitAndEnableIndexAsync(ulong ulMFModuleIndex, ulong ulReferenceAction, ulong ulIndexOperation, ulong ulAutoMode, ulong ulOption01, object userState) {
            if ((this.MFIncCounterInitAndEnableIndexOperationCompleted == null)) {
                this.MFIncCounterInitAndEnableIndexOperationCompleted = new System.Threading.SendOrPostCallback(this.OnMFIncCounterInitAndEnableIndexOperationCompleted);
            }
            this.InvokeAsync("MFIncCounterInitAndEnableIndex", new object[] {
                        ulMFModuleIndex,
                        ulReferenceAction,
                        ulIndexOperation,
                        ulAutoMode,
                        ulOption01}, this.MFIncCounterInitAndEnableIndexOperationCompleted, userState);
        }
        
        private void OnMFIncCounterInitAndEnableIndexOperationCompleted(object arg) {
            if ((this.MFIncCounterInitAndEnableIndexCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.MFIncCounterInitAndEnableIndexCompleted(this, new MFIncCounterInitAndEnableIndexCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://tempuri.org/MSXE17xx.xsd", ResponseNamespace="http://tempuri.org/MSXE17xx.xsd")]
        [return: System.Xml.Serialization.SoapElementAttribute("iReturnValue")]
        public int MFIncCounterDisableAndReleaseIndex(ulong ulMFModuleIndex, out int syserrno) {
            object[] results = this.Invoke("MFIncCounterDisableAndReleaseIndex", new object[] {
                        ulMFModuleIndex});
            syserrno = ((int)(results[1]));
            return ((int)(results[0]));
        }
        
        public System.IAsyncResult BeginMFIncCounterDisableAndReleaseIndex(ulong ulMFModuleIndex, System.AsyncCallback callback, object asyncState) {
            return this.BeginInvoke("MFIncCounterDisableAndReleaseIndex", new object[] {
                        ulMFModuleIndex}, callback, asyncState);
        }
        
        public int EndMFIncCounterDisableAndReleaseIndex(System.IAsyncResult asyncResult, out int syserrno) {
            object[] results = this.EndInvoke(asyncResult);
            syserrno = ((int)(results[1]));
            return ((int)(results[0]));
        }
        
        public void MFIncCounterDisableAndReleaseIndexAsync(ulong ulMFModuleIndex) {
            this.MFIncCounterDisableAndReleaseIndexAsync(ulMFModuleIndex, null);
        }
        
        public void MFIncCounterDisableAndReleaseIndexAsync(ulong ulMFModuleIndex, object userState) {
            if ((this.MFIncCounterDisableAndReleaseIndexOperationCompleted == null)) {
                this.MFIncCounterDisableAndReleaseIndexOperationCompleted = new System.Threading.SendOrPostCallback(this.OnMFIncCounterDisableAndReleaseIndexOperationCompleted);
            }
            this.InvokeAsync("MFIncCounterDisableAndReleaseIndex", new object[] {
                        ulMFModuleIndex}, this.MFIncCounterDisableAndReleaseIndexOperationCompleted, userState);
        }
        
        private void OnMFIncCounterDisableAndReleaseIndexOperationCompleted(object arg) {
            if ((this.MFIncCounterDisableAndReleaseIndexCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.MFIncCounterDisableAndReleaseIndexCompleted(this, new MFIncCounterDisableAndReleaseIndexCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        public new void CancelAsync(object userState) {
            base.CancelAsync(userState);
        }
        
        private bool IsLocalFileSystemWebService(string url) {
            if (((url == null) 
                        || (url == string.Empty))) {
                return false;
            }
            System.Uri wsUri = new System.Uri(url);
            if (((wsUri.Port >= 1024) 
                        && (string.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) == 0))) {
                return true;
            }
            return false;
        }
    }
    
    /// <summary>
    /// The status every call answers with: the function's return code and the module's system
    /// error number.
    /// </summary>
    [System.Xml.Serialization.SoapTypeAttribute(Namespace="http://tempuri.org/MSXE17xx.xsd")]
    public struct DefaultResponse {
        
        public int iReturnValue;
        
        public int syserrno;
    }
    
    public delegate void DigitalIOGetNumberCompletedEventHandler(object sender, DigitalIOGetNumberCompletedEventArgs e);
    
    public partial class DigitalIOGetNumberCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        internal DigitalIOGetNumberCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
        }
    }
    
    public delegate void DigitalIOInitPortConfigurationCompletedEventHandler(object sender, DigitalIOInitPortConfigurationCompletedEventArgs e);
    
    public partial class DigitalIOInitPortConfigurationCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        internal DigitalIOInitPortConfigurationCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
        }
    }
    
    public delegate void DigitalIOReadChannelValueCompletedEventHandler(object sender, DigitalIOReadChannelValueCompletedEventArgs e);
    
    public partial class DigitalIOReadChannelValueCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        internal DigitalIOReadChannelValueCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
        }
    }
    
    public delegate void DigitalIOReadAllChannelsValueCompletedEventHandler(object sender, DigitalIOReadAllChannelsValueCompletedEventArgs e);
    
    public partial class DigitalIOReadAllChannelsValueCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        internal DigitalIOReadAllChannelsValueCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
        }
    }
    
    public delegate void DigitalIOWriteChannelValueCompletedEventHandler(object sender, DigitalIOWriteChannelValueCompletedEventArgs e);
    
    public partial class DigitalIOWriteChannelValueCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        internal DigitalIOWriteChannelValueCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
        }
    }
    
    public delegate void DigitalIOWriteAllChannelsValueCompletedEventHandler(object sender, DigitalIOWriteAllChannelsValueCompletedEventArgs e);
    
    public partial class DigitalIOWriteAllChannelsValueCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        internal DigitalIOWriteAllChannelsValueCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
        }
    }
    
    public delegate void DigitalIOReleasePortConfigurationCompletedEventHandler(object sender, DigitalIOReleasePortConfigurationCompletedEventArgs e);
    
    public partial class DigitalIOReleasePortConfigurationCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        internal DigitalIOReleasePortConfigurationCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
        }
    }
    
    public delegate void DigitalIOTestShortCircuitCompletedEventHandler(object sender, DigitalIOTestShortCircuitCompletedEventArgs e);
    
    public partial class DigitalIOTestShortCircuitCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        internal DigitalIOTestShortCircuitCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
        }
    }
    
    public delegate void DigitalIORearmShortCircuitCompletedEventHandler(object sender, DigitalIORearmShortCircuitCompletedEventArgs e);
    
    public partial class DigitalIORearmShortCircuitCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        internal DigitalIORearmShortCircuitCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
        }
    }
    
    public delegate void IOWatchdogInitAndStartCompletedEventHandler(object sender, IOWatchdogInitAndStartCompletedEventArgs e);
    
    public partial class IOWatchdogInitAndStartCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        internal IOWatchdogInitAndStartCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
        }
    }
    
    public delegate void IOWatchdogStopAndReleaseCompletedEventHandler(object sender, IOWatchdogStopAndReleaseCompletedEventArgs e);
    
    public partial class IOWatchdogStopAndReleaseCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        internal IOWatchdogStopAndReleaseCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
        }
    }
    
    public delegate void IOWatchdogGetStatusAndValueCompletedEventHandler(object sender, IOWatchdogGetStatusAndValueCompletedEventArgs e);
    
    public partial class IOWatchdogGetStatusAndValueCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        internal IOWatchdogGetStatusAndValueCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
        }
    }
    
    public delegate void MFCommonGetSubModuleFunctionalityCompletedEventHandler(object sender, MFCommonGetSubModuleFunctionalityCompletedEventArgs e);
    
    public partial class MFCommonGetSubModuleFunctionalityCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        internal MFCommonGetSubModuleFunctionalityCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
        }
    }
    
    public delegate void MFCommonSetInputsFilterCompletedEventHandler(object sender, MFCommonSetInputsFilterCompletedEventArgs e);
    
    public partial class MFCommonSetInputsFilterCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        internal MFCommonSetInputsFilterCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
        }
    }
    
    public delegate void MFCommonReferenceVoltageActivationCompletedEventHandler(object sender, MFCommonReferenceVoltageActivationCompletedEventArgs e);
    
    public partial class MFCommonReferenceVoltageActivationCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        internal MFCommonReferenceVoltageActivationCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
        }
    }
    
    public delegate void MFCommonEnableDisableTriggerGateCompletedEventHandler(object sender, MFCommonEnableDisableTriggerGateCompletedEventArgs e);
    
    public partial class MFCommonEnableDisableTriggerGateCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        internal MFCommonEnableDisableTriggerGateCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
        }
    }
    
    public delegate void MFCommonSetFIFO0LevelCompletedEventHandler(object sender, MFCommonSetFIFO0LevelCompletedEventArgs e);
    
    public partial class MFCommonSetFIFO0LevelCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        internal MFCommonSetFIFO0LevelCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
        }
    }
    
    public delegate void MFPWMGetNumberCompletedEventHandler(object sender, MFPWMGetNumberCompletedEventArgs e);
    
    public partial class MFPWMGetNumberCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        internal MFPWMGetNumberCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
        }
    }
    
    public delegate void MFPWMInitAndEnableCompletedEventHandler(object sender, MFPWMInitAndEnableCompletedEventArgs e);
    
    public partial class MFPWMInitAndEnableCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        internal MFPWMInitAndEnableCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
        }
    }
    
    public delegate void MFPWMSetNewTimingCompletedEventHandler(object sender, MFPWMSetNewTimingCompletedEventArgs e);
    
    public partial class MFPWMSetNewTimingCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        internal MFPWMSetNewTimingCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
        }
    }
    
    public delegate void MFPWMDisableCompletedEventHandler(object sender, MFPWMDisableCompletedEventArgs e);
    
    public partial class MFPWMDisableCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        internal MFPWMDisableCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
        }
    }
    
    public delegate void MFPWMDisableAndReleaseCompletedEventHandler(object sender, MFPWMDisableAndReleaseCompletedEventArgs e);
    
    public partial class MFPWMDisableAndReleaseCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        internal MFPWMDisableAndReleaseCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
        }
    }
    
    public delegate void MFPWMGetConfigurationCompletedEventHandler(object sender, MFPWMGetConfigurationCompletedEventArgs e);
    
    public partial class MFPWMGetConfigurationCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        internal MFPWMGetConfigurationCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
        }
    }
    
    public delegate void MFPWMGetStateCompletedEventHandler(object sender, MFPWMGetStateCompletedEventArgs e);
    
    public partial class MFPWMGetStateCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        internal MFPWMGetStateCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
        }
    }
    
    public delegate void MFIncCounterGetNumberCompletedEventHandler(object sender, MFIncCounterGetNumberCompletedEventArgs e);
    
    public partial class MFIncCounterGetNumberCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        internal MFIncCounterGetNumberCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
        }
    }
    
    public delegate void MFIncCounterInitCompletedEventHandler(object sender, MFIncCounterInitCompletedEventArgs e);
    
    public partial class MFIncCounterInitCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        internal MFIncCounterInitCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
        }
    }
    
    public delegate void MFIncCounterReleaseCompletedEventHandler(object sender, MFIncCounterReleaseCompletedEventArgs e);
    
    public partial class MFIncCounterReleaseCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        internal MFIncCounterReleaseCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
        }
    }
    
    public delegate void MFIncCounterRead32BitValueCompletedEventHandler(object sender, MFIncCounterRead32BitValueCompletedEventArgs e);
    
    public partial class MFIncCounterRead32BitValueCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        internal MFIncCounterRead32BitValueCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
        }
    }
    
    public delegate void MFIncCounterWrite32BitValueCompletedEventHandler(object sender, MFIncCounterWrite32BitValueCompletedEventArgs e);
    
    public partial class MFIncCounterWrite32BitValueCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        internal MFIncCounterWrite32BitValueCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
        }
    }
    
    public delegate void MFIncCounterClearCompletedEventHandler(object sender, MFIncCounterClearCompletedEventArgs e);
    
    public partial class MFIncCounterClearCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        internal MFIncCounterClearCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
        }
    }
    
    public delegate void MFIncCounterInitAndEnableCompareLogicCompletedEventHandler(object sender, MFIncCounterInitAndEnableCompareLogicCompletedEventArgs e);
    
    public partial class MFIncCounterInitAndEnableCompareLogicCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        internal MFIncCounterInitAndEnableCompareLogicCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
        }
    }
    
    public delegate void MFIncCounterDisableAndReleaseCompareLogicCompletedEventHandler(object sender, MFIncCounterDisableAndReleaseCompareLogicCompletedEventArgs e);
    
    public partial class MFIncCounterDisableAndReleaseCompareLogicCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        internal MFIncCounterDisableAndReleaseCompareLogicCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
        }
    }
    
    public delegate void MFIncCounterInitHardwareTriggerCompletedEventHandler(object sender, MFIncCounterInitHardwareTriggerCompletedEventArgs e);
    
    public partial class MFIncCounterInitHardwareTriggerCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        internal MFIncCounterInitHardwareTriggerCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
        }
    }
    
    public delegate void MFIncCounterReleaseHardwareTriggerCompletedEventHandler(object sender, MFIncCounterReleaseHardwareTriggerCompletedEventArgs e);
    
    public partial class MFIncCounterReleaseHardwareTriggerCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        internal MFIncCounterReleaseHardwareTriggerCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
        }
    }
    
    public delegate void MFIncCounterInitIndexCompletedEventHandler(object sender, MFIncCounterInitIndexCompletedEventArgs e);
    
    public partial class MFIncCounterInitIndexCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        internal MFIncCounterInitIndexCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
        }
    }
    
    public delegate void MFIncCounterReleaseIndexCompletedEventHandler(object sender, MFIncCounterReleaseIndexCompletedEventArgs e);
    
    public partial class MFIncCounterReleaseIndexCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        internal MFIncCounterReleaseIndexCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
        }
    }
    
    public delegate void MFIncCounterInitAndEnableLatchCompletedEventHandler(object sender, MFIncCounterInitAndEnableLatchCompletedEventArgs e);
    
    public partial class MFIncCounterInitAndEnableLatchCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        internal MFIncCounterInitAndEnableLatchCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
        }
    }
    
    public delegate void MFIncCounterDisableAndReleaseLatchCompletedEventHandler(object sender, MFIncCounterDisableAndReleaseLatchCompletedEventArgs e);
    
    public partial class MFIncCounterDisableAndReleaseLatchCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        internal MFIncCounterDisableAndReleaseLatchCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
        }
    }
    
    public delegate void MFIncCounterInitAndEnableClearCompletedEventHandler(object sender, MFIncCounterInitAndEnableClearCompletedEventArgs e);
    
    public partial class MFIncCounterInitAndEnableClearCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        internal MFIncCounterInitAndEnableClearCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
        }
    }
    
    public delegate void MFIncCounterDisableAndReleaseClearCompletedEventHandler(object sender, MFIncCounterDisableAndReleaseClearCompletedEventArgs e);
    
    public partial class MFIncCounterDisableAndReleaseClearCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        internal MFIncCounterDisableAndReleaseClearCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
        }
    }
    
    public delegate void MFIncCounterInitAndEnableLatchRegisterCompletedEventHandler(object sender, MFIncCounterInitAndEnableLatchRegisterCompletedEventArgs e);
    
    public partial class MFIncCounterInitAndEnableLatchRegisterCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        internal MFIncCounterInitAndEnableLatchRegisterCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
        }
    }
    
    public delegate void MFIncCounterDisableAndReleaseLatchRegisterCompletedEventHandler(object sender, MFIncCounterDisableAndReleaseLatchRegisterCompletedEventArgs e);
    
    public partial class MFIncCounterDisableAndReleaseLatchRegisterCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        internal MFIncCounterDisableAndReleaseLatchRegisterCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
        }
    }
    
    public delegate void MFIncCounterInitAndEnableFrequencyMeasurementCompletedEventHandler(object sender, MFIncCounterInitAndEnableFrequencyMeasurementCompletedEventArgs e);
    
    public partial class MFIncCounterInitAndEnableFrequencyMeasurementCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        internal MFIncCounterInitAndEnableFrequencyMeasurementCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
        }
    }
    
    public delegate void MFIncCounterDisableAndReleaseFrequencyMeasurementCompletedEventHandler(object sender, MFIncCounterDisableAndReleaseFrequencyMeasurementCompletedEventArgs e);
    
    public partial class MFIncCounterDisableAndReleaseFrequencyMeasurementCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        internal MFIncCounterDisableAndReleaseFrequencyMeasurementCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
        }
    }
    
    public delegate void MFIncCounterInitAndEnableIndexCompletedEventHandler(object sender, MFIncCounterInitAndEnableIndexCompletedEventArgs e);
    
    public partial class MFIncCounterInitAndEnableIndexCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        internal MFIncCounterInitAndEnableIndexCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
        }
    }
    
    public delegate void MFIncCounterDisableAndReleaseIndexCompletedEventHandler(object sender, MFIncCounterDisableAndReleaseIndexCompletedEventArgs e);
    
    public partial class MFIncCounterDisableAndReleaseIndexCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        internal MFIncCounterDisableAndReleaseIndexCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
        }
    }
}
