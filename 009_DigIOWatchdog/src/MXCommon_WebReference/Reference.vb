Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace MXCommon_WebReference
    
    ''' <summary>
    ''' The module's common services, beside MSXE170x on the same address: module type, error
    ''' text, synchro timer and hardware trigger filter. Only the calls the programs make are here.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="MXCommon", [Namespace]:="http://tempuri.org/MXCommon.xsd")>  _
    Partial Public Class MXCommon
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        Public Sub New()
            MyBase.New
            Me.Url = "http://localhost:80"
        End Sub
        
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MXCommon.xsd", ResponseNamespace:="http://tempuri.org/MXCommon.xsd")>  _
        Public Function GetModuleType(ByRef pbyModuleType() As Byte) As <System.Xml.Serialization.SoapElementAttribute("iReturnValue")> Integer
            ' The call takes no inputs, so an empty argument array is sent. Invoke returns the
            ' response's values with the return value at index 0 and the ByRef array at index 1,
            ' which is why the casts read those indices.
            Dim results() As Object = Me.Invoke("GetModuleType", New Object(-1) {})
            pbyModuleType = CType(results(1),Byte())
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Only the error number goes out. The error text comes back as raw bytes in results(1) for
        ''' the caller to turn into a string. The status comes back in results(0).
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MXCommon.xsd", ResponseNamespace:="http://tempuri.org/MXCommon.xsd")>  _
        Public Function Strerror(ByVal iErrorNumber As Integer, ByRef pbyErrorText() As Byte) As <System.Xml.Serialization.SoapElementAttribute("iReturnValue")> Integer
            Dim results() As Object = Me.Invoke("Strerror", New Object() {iErrorNumber})
            pbyErrorText = CType(results(1),Byte())
            Return CType(results(0),Integer)
        End Function
        
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MXCommon.xsd", ResponseNamespace:="http://tempuri.org/MXCommon.xsd")>  _
        Public Function InitAndStartSynchroTimer(ByVal ulTimeBase As ULong, ByVal ulTimeValue As ULong, ByVal ulNbrOfSequence As ULong, ByVal ulOption01 As ULong, ByVal ulOption02 As ULong, ByVal ulOption03 As ULong, ByVal ulOption04 As ULong, ByVal ulOption05 As ULong, ByRef syserrno As Integer) As <System.Xml.Serialization.SoapElementAttribute("iReturnValue")> Integer
            ' The eight ULong values are sent in declaration order. syserrno is only received,
            ' never sent. When the acquisition test enters a time value of 0, the form shows
            ' "InitAndStartSynchroTimer Error", so a nonzero status from this call reaches the
            ' user.
            Dim results() As Object = Me.Invoke("InitAndStartSynchroTimer", New Object() {ulTimeBase, ulTimeValue, ulNbrOfSequence, ulOption01, ulOption02, ulOption03, ulOption04, ulOption05})
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' The acquisition test makes this call after the form has already stopped, and it expects
        ''' a nonzero status. A release of a timer that is no longer held is therefore reported, not
        ''' ignored.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MXCommon.xsd", ResponseNamespace:="http://tempuri.org/MXCommon.xsd")>  _
        Public Function StopAndReleaseSynchroTimer(ByVal ulOption01 As ULong, ByRef syserrno As Integer) As <System.Xml.Serialization.SoapElementAttribute("iReturnValue")> Integer
            Dim results() As Object = Me.Invoke("StopAndReleaseSynchroTimer", New Object() {ulOption01})
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' This call follows the same layout as the timer calls: two inputs go out, the status
        ''' comes back in results(0) and syserrno in results(1).
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MXCommon.xsd", ResponseNamespace:="http://tempuri.org/MXCommon.xsd")>  _
        Public Function SetHardwareTriggerFilterTime(ByVal ulFilterTime As ULong, ByVal ulOption01 As ULong, ByRef syserrno As Integer) As <System.Xml.Serialization.SoapElementAttribute("iReturnValue")> Integer
            Dim results() As Object = Me.Invoke("SetHardwareTriggerFilterTime", New Object() {ulFilterTime, ulOption01})
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
    End Class
End Namespace
