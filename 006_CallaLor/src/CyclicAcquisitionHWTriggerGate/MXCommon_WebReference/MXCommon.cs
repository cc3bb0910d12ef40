/*
 * SOAP client for the module's common service. The constructor takes the endpoint URL from the
 * application settings. GetModuleType sends an RPC-style call with no arguments and splits the
 * reply into its integer return value and the byte array that comes back as an out parameter.
 */
namespace CyclicAcquisitionHWTriggerGate.MXCommon_WebReference {
    using System;
    using System.Web.Services;
    using System.Diagnostics;
    using System.Web.Services.Protocols;
    using System.Xml.Serialization;
    using System.ComponentModel;
    
    
    /// <summary>
    /// The module's common services, beside MSXE17xx on the same address. Only the call this
    /// program makes is here.
    /// </summary>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Web.Services.WebServiceBindingAttribute(Name="MXCommon", Namespace="http://tempuri.org/MXCommon.xsd")]
    public class MXCommon : System.Web.Services.Protocols.SoapHttpClientProtocol {
        
        public MXCommon() {
            this.Url = global::CyclicAcquisitionHWTriggerGate.Properties.Settings.Default.CyclicAcquisition_MXCommon_WebReference_MXCommon;
        }
        
        /// <summary>
        /// RPC-style SOAP with an empty action; the request and response elements use the same
        /// namespace as the binding.
        /// </summary>
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://tempuri.org/MXCommon.xsd", ResponseNamespace="http://tempuri.org/MXCommon.xsd")]
        [return: System.Xml.Serialization.SoapElementAttribute("iReturnValue")]
        public int GetModuleType(out byte[] pbyModuleType) {
            // Invoke returns the return value first, then the out parameters in order, so index 0
            // holds the int and index 1 holds pbyModuleType.
            object[] results = this.Invoke("GetModuleType", new object[0]);
            pbyModuleType = ((byte[])(results[1]));
            return ((int)(results[0]));
        }
    }
}
