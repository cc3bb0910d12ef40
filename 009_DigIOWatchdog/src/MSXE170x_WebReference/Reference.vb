Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace MSXE170x_WebReference
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="MSXE170x", [Namespace]:="http://tempuri.org/MSXE170x.xsd")>  _
    Partial Public Class MSXE170x
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each operation has one cached completion delegate. It is created on the first use of the
        ''' matching ...Async method and reused by every later call, and it stays Nothing until
        ''' then.
        ''' </summary>
        Private DigitalIOGetNumberOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Set on the first DigitalIOInitPortConfigurationAsync call to a delegate for
        ''' OnDigitalIOInitPortConfigurationOperationCompleted. A new operation needs its own field
        ''' like this one. Reusing another operation's field would send its completions to the wrong
        ''' handler and raise the wrong event.
        ''' </summary>
        Private DigitalIOInitPortConfigurationOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Used only by DigitalIOReadChannelValueAsync. Overlapping reads of several channels all
        ''' complete through this one delegate, so the user state is the only per-call value that
        ''' separates them.
        ''' </summary>
        Private DigitalIOReadChannelValueOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DigitalIOReadAllChannelsValueOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Paired with DigitalIOWriteChannelValueAsync. It is checked and filled in the same method
        ''' that starts the request, so no other code path has to initialize it first.
        ''' </summary>
        Private DigitalIOWriteChannelValueOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DigitalIOWriteAllChannelsValueOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DigitalIOReleasePortConfigurationOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DigitalIOTestShortCircuitOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DigitalIORearmShortCircuitOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Holds the completion path for IOWatchdogInitAndStartAsync. As an instance field it is
        ''' not shared between two MSXE170x objects, so each client raises only its own events.
        ''' </summary>
        Private IOWatchdogInitAndStartOperationCompleted As System.Threading.SendOrPostCallback
        
        Private IOWatchdogStopAndReleaseOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Backs IOWatchdogGetStatusAndValueAsync. The code assigns it only while it is Nothing and
        ''' never resets it, so the first delegate created is the one used for the rest of the
        ''' object's life.
        ''' </summary>
        Private IOWatchdogGetStatusAndValueOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Serves MFCommonSetInputsFilterAsync, the operation with the longest argument list. Its
        ''' completion path is the same shape as every other operation's, whatever the number of
        ''' inputs.
        ''' </summary>
        Private MFCommonSetInputsFilterOperationCompleted As System.Threading.SendOrPostCallback
        
        Private MFCommonReferenceVoltageActivationOperationCompleted As System.Threading.SendOrPostCallback
        
        Private MFIncCounterGetNumberOperationCompleted As System.Threading.SendOrPostCallback
        
        Private MFIncCounterInitOperationCompleted As System.Threading.SendOrPostCallback
        
        Private MFIncCounterReleaseOperationCompleted As System.Threading.SendOrPostCallback
        
        Private MFIncCounterSetFIFO0LevelOperationCompleted As System.Threading.SendOrPostCallback
        
        Private MFIncCounterRead32BitValueOperationCompleted As System.Threading.SendOrPostCallback
        
        Private MFIncCounterWrite32BitValueOperationCompleted As System.Threading.SendOrPostCallback
        
        Private MFIncCounterClearOperationCompleted As System.Threading.SendOrPostCallback
        
        Private MFIncCounterInitAndEnableCompareLogicOperationCompleted As System.Threading.SendOrPostCallback
        
        Private MFIncCounterDisableAndReleaseCompareLogicOperationCompleted As System.Threading.SendOrPostCallback
        
        Private MFIncCounterInitAndEnableLatchRegisterOperationCompleted As System.Threading.SendOrPostCallback
        
        Private MFIncCounterDisableAndReleaseLatchRegisterOperationCompleted As System.Threading.SendOrPostCallback
        
        Private MFIncCounterInitAndEnableFrequencyMeasurementOperationCompleted As System.Threading.SendOrPostCallback
        
        Private MFIncCounterDisableAndReleaseFrequencyMeasurementOperationCompleted As System.Threading.SendOrPostCallback
        
        Private MFIncCounterInitAndEnableIndexOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Last of one field per operation, 29 in all. Each is matched to one
        ''' On...OperationCompleted handler and one ...Completed event further down.
        ''' </summary>
        Private MFIncCounterDisableAndReleaseIndexOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This flag is False only while default credentials were switched on by the constructor's
        ''' local-address branch. Any direct assignment of UseDefaultCredentials sets it to True,
        ''' and nothing sets it back to False afterwards.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' This assignment goes through the shadowing Url setter. Changing the literal changes
            ' both the target and, through the locality check below, whether default credentials
            ' start on.
            Me.Url = "http://localhost:80"
            ' On the local branch, default Windows credentials are turned on but recorded as not
            ' explicit. A later Url change to a non-local address can then turn them off again.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' Assigning through Me calls the shadowing UseDefaultCredentials setter, which
                ' sets useDefaultCredentialsSetExplicitly to True. The next line must stay after
                ' this one to put the flag back to False; otherwise the Url setter would never
                ' turn these credentials off again.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' Marking the setting explicit here means the Url setter never clears credentials
                ' for an instance that started on a non-local address.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base Url so that every address change made through this type passes through
        ''' the credential rule. Code that holds the object as SoapHttpClientProtocol calls the base
        ''' property and skips that rule.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                ' Reading goes straight to the base, so this getter and a base-class reference
                ' report the same address. Only assignments behave differently.
                Return MyBase.Url
            End Get
            Set
                ' Default credentials are turned off only when all three conditions hold: the
                ' current address is local, nobody set UseDefaultCredentials directly, and the new
                ' address is not local. Moving between two local addresses, or between two
                ' non-local ones, leaves the credentials as they are. Because AndAlso
                ' short-circuits, the new value is only parsed when the first two conditions hold.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' This write goes to MyBase, so the explicit flag stays False. Nothing in this
                    ' setter turns credentials back on when the address later moves to a local one
                    ' again.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The old address is read above, before this assignment. Moving the assignment
                ' earlier would compare the new address with itself, and the credential rule would
                ' never fire.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows the base property so that any direct assignment, True or False, is remembered as
        ''' explicit. After that, the Url setter leaves the value alone. An assignment made through
        ''' a base-class reference bypasses this record.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                ' Reading has no side effect on the explicit flag. Only the setter below marks it.
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' The base value is written first. The flag is then set even when the new value
                ' equals the current one. Assigning the existing value is therefore enough to stop
                ' the Url setter from clearing the credentials afterwards.
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Each event is raised once per ...Async call of its operation, whichever call finished
        ''' first. Handlers shared by overlapping calls must tell them apart by UserState.
        ''' </summary>
        Public Event DigitalIOGetNumberCompleted As DigitalIOGetNumberCompletedEventHandler
        
        ''' <summary>
        ''' Raised only from OnDigitalIOInitPortConfigurationOperationCompleted, so only
        ''' DigitalIOInitPortConfigurationAsync calls lead to it. The blocking and Begin/End forms
        ''' of the same operation never raise it.
        ''' </summary>
        Public Event DigitalIOInitPortConfigurationCompleted As DigitalIOInitPortConfigurationCompletedEventHandler
        
        ''' <summary>
        ''' Handlers for channel reads are reached only through DigitalIOReadChannelValueAsync. A
        ''' caller that uses DigitalIOReadChannelValue or its Begin/End pair gets the result
        ''' directly and sees no event.
        ''' </summary>
        Public Event DigitalIOReadChannelValueCompleted As DigitalIOReadChannelValueCompletedEventHandler
        
        Public Event DigitalIOReadAllChannelsValueCompleted As DigitalIOReadAllChannelsValueCompletedEventHandler
        
        Public Event DigitalIOWriteChannelValueCompleted As DigitalIOWriteChannelValueCompletedEventHandler
        
        Public Event DigitalIOWriteAllChannelsValueCompleted As DigitalIOWriteAllChannelsValueCompletedEventHandler
        
        Public Event DigitalIOReleasePortConfigurationCompleted As DigitalIOReleasePortConfigurationCompletedEventHandler
        
        Public Event DigitalIOTestShortCircuitCompleted As DigitalIOTestShortCircuitCompletedEventHandler
        
        Public Event DigitalIORearmShortCircuitCompleted As DigitalIORearmShortCircuitCompletedEventHandler
        
        ''' <summary>
        ''' The handler test runs at completion time, not when the call starts. A handler attached
        ''' after IOWatchdogInitAndStartAsync was called, but before its completion callback runs,
        ''' still receives the outcome.
        ''' </summary>
        Public Event IOWatchdogInitAndStartCompleted As IOWatchdogInitAndStartCompletedEventHandler
        
        ''' <summary>
        ''' Raised once for each IOWatchdogStopAndReleaseAsync call that reaches its completion
        ''' callback while at least one handler is attached. If no handler is attached at that
        ''' moment, that call's outcome is dropped.
        ''' </summary>
        Public Event IOWatchdogStopAndReleaseCompleted As IOWatchdogStopAndReleaseCompletedEventHandler
        
        Public Event IOWatchdogGetStatusAndValueCompleted As IOWatchdogGetStatusAndValueCompletedEventHandler
        
        Public Event MFCommonSetInputsFilterCompleted As MFCommonSetInputsFilterCompletedEventHandler
        
        Public Event MFCommonReferenceVoltageActivationCompleted As MFCommonReferenceVoltageActivationCompletedEventHandler
        
        Public Event MFIncCounterGetNumberCompleted As MFIncCounterGetNumberCompletedEventHandler
        
        Public Event MFIncCounterInitCompleted As MFIncCounterInitCompletedEventHandler
        
        Public Event MFIncCounterReleaseCompleted As MFIncCounterReleaseCompletedEventHandler
        
        Public Event MFIncCounterSetFIFO0LevelCompleted As MFIncCounterSetFIFO0LevelCompletedEventHandler
        
        ''' <summary>
        ''' Every RaiseEvent in this class passes Me as sender. A handler shared by several MSXE170x
        ''' objects can tell them apart by sender, and calls on one object by the user state.
        ''' </summary>
        Public Event MFIncCounterRead32BitValueCompleted As MFIncCounterRead32BitValueCompletedEventHandler
        
        Public Event MFIncCounterWrite32BitValueCompleted As MFIncCounterWrite32BitValueCompletedEventHandler
        
        Public Event MFIncCounterClearCompleted As MFIncCounterClearCompletedEventHandler
        
        Public Event MFIncCounterInitAndEnableCompareLogicCompleted As MFIncCounterInitAndEnableCompareLogicCompletedEventHandler
        
        Public Event MFIncCounterDisableAndReleaseCompareLogicCompleted As MFIncCounterDisableAndReleaseCompareLogicCompletedEventHandler
        
        Public Event MFIncCounterInitAndEnableLatchRegisterCompleted As MFIncCounterInitAndEnableLatchRegisterCompletedEventHandler
        
        Public Event MFIncCounterDisableAndReleaseLatchRegisterCompleted As MFIncCounterDisableAndReleaseLatchRegisterCompletedEventHandler
        
        ''' <summary>
        ''' Handlers run on whatever the captured synchronization context chooses. With no such
        ''' context, as in a console or service host, they may run on a thread-pool thread and must
        ''' guard any shared state themselves.
        ''' </summary>
        Public Event MFIncCounterInitAndEnableFrequencyMeasurementCompleted As MFIncCounterInitAndEnableFrequencyMeasurementCompletedEventHandler
        
        Public Event MFIncCounterDisableAndReleaseFrequencyMeasurementCompleted As MFIncCounterDisableAndReleaseFrequencyMeasurementCompletedEventHandler
        
        Public Event MFIncCounterInitAndEnableIndexCompleted As MFIncCounterInitAndEnableIndexCompletedEventHandler
        
        Public Event MFIncCounterDisableAndReleaseIndexCompleted As MFIncCounterDisableAndReleaseIndexCompletedEventHandler
        
        ''' <summary>
        ''' Every operation here has the same shape: a blocking call, a Begin/End pair, and an
        ''' event-based ...Async pair. The RPC attribute sets the request and response namespace,
        ''' and both must match the service's WSDL for the messages to line up. This operation takes
        ''' no inputs and returns a DefaultResponse plus the count in ulNumberOfDigitalIO.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MSXE170x.xsd", ResponseNamespace:="http://tempuri.org/MSXE170x.xsd")>  _
        Public Function DigitalIOGetNumber(ByRef ulNumberOfDigitalIO As ULong) As <System.Xml.Serialization.SoapElementAttribute("sResponse")> DefaultResponse
            ' Invoke finds this method's SOAP metadata by the name string, so the string must
            ' equal the method name exactly. New Object(-1) {} is an empty argument array, used
            ' for an operation with no inputs.
            Dim results() As Object = Me.Invoke("DigitalIOGetNumber", New Object(-1) {})
            ' Results come back with the return value at index 0 and the ByRef outputs after it,
            ' in declaration order. The ByRef argument is assigned only after Invoke returns. If
            ' Invoke throws, the caller's variable keeps its prior value.
            ulNumberOfDigitalIO = CType(results(1),ULong)
            ' Index 0 holds the sResponse element named in the return attribute.
            Return CType(results(0),DefaultResponse)
        End Function
        
        ''' <summary>
        ''' Starts the same request without blocking. The returned IAsyncResult must be passed to
        ''' EndDigitalIOGetNumber exactly once to collect the output.
        ''' </summary>
        Public Function BeginDigitalIOGetNumber(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Uses the same operation name and empty argument array as the blocking form. callback
            ' runs once the request finishes, and asyncState is handed back as the AsyncState of
            ' the returned IAsyncResult.
            Return Me.BeginInvoke("DigitalIOGetNumber", New Object(-1) {}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Waits for the request behind asyncResult if it has not finished yet, then unpacks the
        ''' outputs the same way as the blocking call.
        ''' </summary>
        Public Function EndDigitalIOGetNumber(ByVal asyncResult As System.IAsyncResult, ByRef ulNumberOfDigitalIO As ULong) As DefaultResponse
            ' EndInvoke rethrows any failure of the request here, not in the Begin call. The
            ' results array has the same layout as in the blocking call.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' With Option Strict Off, this CType is resolved at run time from the boxed value. A
            ' response element of an unexpected type therefore fails here with an exception rather
            ' than at compile time.
            ulNumberOfDigitalIO = CType(results(1),ULong)
            Return CType(results(0),DefaultResponse)
        End Function
        
        ''' <summary>
        ''' Convenience overload with no user state. Calls made this way cannot be told apart in the
        ''' completion event or targeted one by one through CancelAsync.
        ''' </summary>
        Public Overloads Sub DigitalIOGetNumberAsync()
            ' The Nothing passed here becomes the UserState that handlers see, so every call
            ' started through this overload reports Nothing there.
            Me.DigitalIOGetNumberAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Event-based form: the outcome arrives through DigitalIOGetNumberCompleted, not through a
        ''' return value. userState is handed back in the event arguments and is the key CancelAsync
        ''' uses.
        ''' </summary>
        Public Overloads Sub DigitalIOGetNumberAsync(ByVal userState As Object)
            ' Lazy creation keeps one delegate per instance, and every call of this operation
            ' shares it.
            If (Me.DigitalIOGetNumberOperationCompleted Is Nothing) Then
                ' AddressOf on an instance method binds this object. The delegate calls back into
                ' the client that started the request and raises that client's event.
                Me.DigitalIOGetNumberOperationCompleted = AddressOf Me.OnDigitalIOGetNumberOperationCompleted
            End If
            ' InvokeAsync captures the caller's synchronization context. When called on a Windows
            ' Forms UI thread, the completion handler runs back on that thread.
            Me.InvokeAsync("DigitalIOGetNumber", New Object(-1) {}, Me.DigitalIOGetNumberOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for every DigitalIOGetNumberAsync call. With no handler attached,
        ''' the result, including any error, is discarded without notice.
        ''' </summary>
        Private Sub OnDigitalIOGetNumberOperationCompleted(ByVal arg As Object)
            ' DigitalIOGetNumberCompletedEvent is the hidden field Visual Basic declares for the
            ' event. Checking it skips building the argument object when nobody is listening.
            If (Not (Me.DigitalIOGetNumberCompletedEvent) Is Nothing) Then
                ' The error, cancel flag and user state from the base arguments are passed
                ' unchanged into the typed event arguments, along with the raw results array.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DigitalIOGetNumberCompleted(Me, New DigitalIOGetNumberCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes a port and its configuration. It returns an Integer from the iReturnValue element,
        ''' with a second Integer in syserrno. This client does not interpret either number, so
        ''' callers must check both.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MSXE170x.xsd", ResponseNamespace:="http://tempuri.org/MSXE170x.xsd")>  _
        Public Function DigitalIOInitPortConfiguration(ByVal ulPort As ULong, ByVal ulPortConfiguration As ULong, ByRef syserrno As Integer) As <System.Xml.Serialization.SoapElementAttribute("iReturnValue")> Integer
            ' The argument array must follow the parameter order, port first. Both values are
            ' ULong, so a swap at the call site would still compile and send a different request.
            Dim results() As Object = Me.Invoke("DigitalIOInitPortConfiguration", New Object() {ulPort, ulPortConfiguration})
            ' syserrno is the second result element. It is written only after the call has
            ' returned a SOAP response without a fault.
            syserrno = CType(results(1),Integer)
            ' The iReturnValue element comes back as a plain Integer and is returned without any
            ' check. A failure code from the service is not turned into an exception.
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' The two inputs go into the array in the same order as in the blocking call. There is no
        ''' syserrno parameter, because that output is collected only by
        ''' EndDigitalIOInitPortConfiguration.
        ''' </summary>
        Public Function BeginDigitalIOInitPortConfiguration(ByVal ulPort As ULong, ByVal ulPortConfiguration As ULong, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("DigitalIOInitPortConfiguration", New Object() {ulPort, ulPortConfiguration}, callback, asyncState)
        End Function
        
        Public Function EndDigitalIOInitPortConfiguration(ByVal asyncResult As System.IAsyncResult, ByRef syserrno As Integer) As Integer
            ' A SOAP fault or transport failure from the request is thrown from this line. Nothing
            ' after it runs in that case, so syserrno is left as the caller had it.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Only fills in Nothing for userState and forwards. Any change to how the request is sent
        ''' belongs in the full overload below, so both entry points stay identical on the wire.
        ''' </summary>
        Public Overloads Sub DigitalIOInitPortConfigurationAsync(ByVal ulPort As ULong, ByVal ulPortConfiguration As ULong)
            Me.DigitalIOInitPortConfigurationAsync(ulPort, ulPortConfiguration, Nothing)
        End Sub
        
        ''' <summary>
        ''' The ULong arguments are boxed into the array at call time. Later changes to the caller's
        ''' variables do not affect the request already queued.
        ''' </summary>
        Public Overloads Sub DigitalIOInitPortConfigurationAsync(ByVal ulPort As ULong, ByVal ulPortConfiguration As ULong, ByVal userState As Object)
            If (Me.DigitalIOInitPortConfigurationOperationCompleted Is Nothing) Then
                Me.DigitalIOInitPortConfigurationOperationCompleted = AddressOf Me.OnDigitalIOInitPortConfigurationOperationCompleted
            End If
            ' A fresh argument array is built for every call, so concurrent requests do not share
            ' or overwrite each other's inputs.
            Me.InvokeAsync("DigitalIOInitPortConfiguration", New Object() {ulPort, ulPortConfiguration}, Me.DigitalIOInitPortConfigurationOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The Results array inside arg has the same layout as in the blocking call: the Integer
        ''' return first, then syserrno.
        ''' </summary>
        Private Sub OnDigitalIOInitPortConfigurationOperationCompleted(ByVal arg As Object)
            If (Not (Me.DigitalIOInitPortConfigurationCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event fires for failed and cancelled requests too. Handlers should look at
                ' Error and Cancelled before acting on the outcome of the port configuration.
                RaiseEvent DigitalIOInitPortConfigurationCompleted(Me, New DigitalIOInitPortConfigurationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Reads one channel, addressed by ulChannel. The read value comes back in ulValue, and the
        ''' call status in the DefaultResponse.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MSXE170x.xsd", ResponseNamespace:="http://tempuri.org/MSXE170x.xsd")>  _
        Public Function DigitalIOReadChannelValue(ByVal ulChannel As ULong, ByRef ulValue As ULong) As <System.Xml.Serialization.SoapElementAttribute("sResponse")> DefaultResponse
            ' Only the channel number is sent. ulValue is ByRef only to carry the reply, and
            ' whatever it held before the call is never read.
            Dim results() As Object = Me.Invoke("DigitalIOReadChannelValue", New Object() {ulChannel})
            ulValue = CType(results(1),ULong)
            ' The call status travels inside the DefaultResponse. A normal return here does not by
            ' itself mean the read succeeded, so check iReturnValue and syserrno in it.
            Return CType(results(0),DefaultResponse)
        End Function
        
        Public Function BeginDigitalIOReadChannelValue(ByVal ulChannel As ULong, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Only the request goes out here. The channel's value is collected later by
            ' EndDigitalIOReadChannelValue, which must be given the IAsyncResult returned from
            ' this call.
            Return Me.BeginInvoke("DigitalIOReadChannelValue", New Object() {ulChannel}, callback, asyncState)
        End Function
        
        Public Function EndDigitalIOReadChannelValue(ByVal asyncResult As System.IAsyncResult, ByRef ulValue As ULong) As DefaultResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ulValue = CType(results(1),ULong)
            ' The DefaultResponse is cast from index 0 after ulValue is set, the same order as in
            ' the blocking call. Both outputs describe the same response.
            Return CType(results(0),DefaultResponse)
        End Function
        
        Public Overloads Sub DigitalIOReadChannelValueAsync(ByVal ulChannel As ULong)
            Me.DigitalIOReadChannelValueAsync(ulChannel, Nothing)
        End Sub
        
        ''' <summary>
        ''' Overlapping reads of different channels all raise DigitalIOReadChannelValueCompleted.
        ''' Pass a distinct userState, such as the channel number, to match each result to its
        ''' request.
        ''' </summary>
        Public Overloads Sub DigitalIOReadChannelValueAsync(ByVal ulChannel As ULong, ByVal userState As Object)
            If (Me.DigitalIOReadChannelValueOperationCompleted Is Nothing) Then
                Me.DigitalIOReadChannelValueOperationCompleted = AddressOf Me.OnDigitalIOReadChannelValueOperationCompleted
            End If
            ' Each call boxes ulChannel into its own array. Starting reads of channels 0, 1 and 2
            ' in a row sends three separate requests carrying those numbers.
            Me.InvokeAsync("DigitalIOReadChannelValue", New Object() {ulChannel}, Me.DigitalIOReadChannelValueOperationCompleted, userState)
        End Sub
        
        Private Sub OnDigitalIOReadChannelValueOperationCompleted(ByVal arg As Object)
            If (Not (Me.DigitalIOReadChannelValueCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DigitalIOReadChannelValueCompleted(Me, New DigitalIOReadChannelValueCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Reads every channel at once into the single ULong ulValue. There are no inputs, so the
        ''' argument array is empty.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MSXE170x.xsd", ResponseNamespace:="http://tempuri.org/MSXE170x.xsd")>  _
        Public Function DigitalIOReadAllChannelsValue(ByRef ulValue As ULong) As <System.Xml.Serialization.SoapElementAttribute("sResponse")> DefaultResponse
            ' There are no inputs, so Invoke gets an empty array. Invoke matches the array by
            ' position to this method's ByVal parameters, and there are none.
            Dim results() As Object = Me.Invoke("DigitalIOReadAllChannelsValue", New Object(-1) {})
            ' One ULong holds the state of every channel. This client does not split it into
            ' individual channels; that is left to the caller.
            ulValue = CType(results(1),ULong)
            Return CType(results(0),DefaultResponse)
        End Function
        
        Public Function BeginDigitalIOReadAllChannelsValue(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Same request as the blocking form. The combined value becomes available only through
            ' EndDigitalIOReadAllChannelsValue.
            Return Me.BeginInvoke("DigitalIOReadAllChannelsValue", New Object(-1) {}, callback, asyncState)
        End Function
        
        Public Function EndDigitalIOReadAllChannelsValue(ByVal asyncResult As System.IAsyncResult, ByRef ulValue As ULong) As DefaultResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ulValue = CType(results(1),ULong)
            Return CType(results(0),DefaultResponse)
        End Function
        
        Public Overloads Sub DigitalIOReadAllChannelsValueAsync()
            Me.DigitalIOReadAllChannelsValueAsync(Nothing)
        End Sub
        
        Public Overloads Sub DigitalIOReadAllChannelsValueAsync(ByVal userState As Object)
            If (Me.DigitalIOReadAllChannelsValueOperationCompleted Is Nothing) Then
                Me.DigitalIOReadAllChannelsValueOperationCompleted = AddressOf Me.OnDigitalIOReadAllChannelsValueOperationCompleted
            End If
            ' If this is the first call, the cached delegate was created just above. InvokeAsync
            ' therefore never receives Nothing as its callback.
            Me.InvokeAsync("DigitalIOReadAllChannelsValue", New Object(-1) {}, Me.DigitalIOReadAllChannelsValueOperationCompleted, userState)
        End Sub
        
        Private Sub OnDigitalIOReadAllChannelsValueOperationCompleted(ByVal arg As Object)
            If (Not (Me.DigitalIOReadAllChannelsValueCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers for this event get one notification per request. Polling all channels
                ' repeatedly through the Async form produces one event per poll, each with that
                ' poll's user state.
                RaiseEvent DigitalIOReadAllChannelsValueCompleted(Me, New DigitalIOReadAllChannelsValueCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Writes one channel. ulChannel and ulChannelValue are both ULong, so passing them in
        ''' swapped order compiles and sends a different request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MSXE170x.xsd", ResponseNamespace:="http://tempuri.org/MSXE170x.xsd")>  _
        Public Function DigitalIOWriteChannelValue(ByVal ulChannel As ULong, ByVal ulChannelValue As ULong, ByRef syserrno As Integer) As <System.Xml.Serialization.SoapElementAttribute("iReturnValue")> Integer
            ' The channel number goes first and the value second. This array order decides which
            ' request element each value is written under.
            Dim results() As Object = Me.Invoke("DigitalIOWriteChannelValue", New Object() {ulChannel, ulChannelValue})
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' There is no ByRef syserrno here. The asynchronous form hands it back through
        ''' EndDigitalIOWriteChannelValue, together with the Integer return code.
        ''' </summary>
        Public Function BeginDigitalIOWriteChannelValue(ByVal ulChannel As ULong, ByVal ulChannelValue As ULong, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("DigitalIOWriteChannelValue", New Object() {ulChannel, ulChannelValue}, callback, asyncState)
        End Function
        
        Public Function EndDigitalIOWriteChannelValue(ByVal asyncResult As System.IAsyncResult, ByRef syserrno As Integer) As Integer
            ' The result layout is the same as in the blocking call: the Integer return code at
            ' index 0 and syserrno at index 1.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub DigitalIOWriteChannelValueAsync(ByVal ulChannel As ULong, ByVal ulChannelValue As ULong)
            Me.DigitalIOWriteChannelValueAsync(ulChannel, ulChannelValue, Nothing)
        End Sub
        
        Public Overloads Sub DigitalIOWriteChannelValueAsync(ByVal ulChannel As ULong, ByVal ulChannelValue As ULong, ByVal userState As Object)
            If (Me.DigitalIOWriteChannelValueOperationCompleted Is Nothing) Then
                Me.DigitalIOWriteChannelValueOperationCompleted = AddressOf Me.OnDigitalIOWriteChannelValueOperationCompleted
            End If
            ' ulChannel and ulChannelValue are placed in the same order as in the blocking call,
            ' so a request sent this way is identical on the wire.
            Me.InvokeAsync("DigitalIOWriteChannelValue", New Object() {ulChannel, ulChannelValue}, Me.DigitalIOWriteChannelValueOperationCompleted, userState)
        End Sub
        
        Private Sub OnDigitalIOWriteChannelValueOperationCompleted(ByVal arg As Object)
            If (Not (Me.DigitalIOWriteChannelValueCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DigitalIOWriteChannelValueCompleted(Me, New DigitalIOWriteChannelValueCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Writes all channels from one ULong in a single request. Unlike the read calls, it
        ''' returns an Integer code plus syserrno instead of a DefaultResponse.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MSXE170x.xsd", ResponseNamespace:="http://tempuri.org/MSXE170x.xsd")>  _
        Public Function DigitalIOWriteAllChannelsValue(ByVal ulChannelValue As ULong, ByRef syserrno As Integer) As <System.Xml.Serialization.SoapElementAttribute("iReturnValue")> Integer
            ' A single ULong carries the value for all channels in one request.
            Dim results() As Object = Me.Invoke("DigitalIOWriteAllChannelsValue", New Object() {ulChannelValue})
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        Public Function BeginDigitalIOWriteAllChannelsValue(ByVal ulChannelValue As ULong, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Unlike the ...Async form, this path does not go through a captured synchronization
            ' context, so callback may run on a worker thread.
            Return Me.BeginInvoke("DigitalIOWriteAllChannelsValue", New Object() {ulChannelValue}, callback, asyncState)
        End Function
        
        Public Function EndDigitalIOWriteAllChannelsValue(ByVal asyncResult As System.IAsyncResult, ByRef syserrno As Integer) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub DigitalIOWriteAllChannelsValueAsync(ByVal ulChannelValue As ULong)
            ' A write started through this overload has Nothing as its user state. If several are
            ' in flight, handlers cannot tell which write finished.
            Me.DigitalIOWriteAllChannelsValueAsync(ulChannelValue, Nothing)
        End Sub
        
        Public Overloads Sub DigitalIOWriteAllChannelsValueAsync(ByVal ulChannelValue As ULong, ByVal userState As Object)
            If (Me.DigitalIOWriteAllChannelsValueOperationCompleted Is Nothing) Then
                Me.DigitalIOWriteAllChannelsValueOperationCompleted = AddressOf Me.OnDigitalIOWriteAllChannelsValueOperationCompleted
            End If
            ' The single value is boxed at call time. Changing the caller's variable afterwards
            ' does not alter the value that is sent.
            Me.InvokeAsync("DigitalIOWriteAllChannelsValue", New Object() {ulChannelValue}, Me.DigitalIOWriteAllChannelsValueOperationCompleted, userState)
        End Sub
        
        Private Sub OnDigitalIOWriteAllChannelsValueOperationCompleted(ByVal arg As Object)
            If (Not (Me.DigitalIOWriteAllChannelsValueCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DigitalIOWriteAllChannelsValueCompleted(Me, New DigitalIOWriteAllChannelsValueCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Counterpart by name to DigitalIOInitPortConfiguration. It takes only the port, not the
        ''' configuration value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MSXE170x.xsd", ResponseNamespace:="http://tempuri.org/MSXE170x.xsd")>  _
        Public Function DigitalIOReleasePortConfiguration(ByVal ulPort As ULong, ByRef syserrno As Integer) As <System.Xml.Serialization.SoapElementAttribute("iReturnValue")> Integer
            Dim results() As Object = Me.Invoke("DigitalIOReleasePortConfiguration", New Object() {ulPort})
            syserrno = CType(results(1),Integer)
            ' The Integer code is returned unchecked. Callers must compare it themselves to know
            ' whether the port was released.
            Return CType(results(0),Integer)
        End Function
        
        Public Function BeginDigitalIOReleasePortConfiguration(ByVal ulPort As ULong, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Only the port is sent. The configuration value from the matching init call plays no
            ' part in the release request.
            Return Me.BeginInvoke("DigitalIOReleasePortConfiguration", New Object() {ulPort}, callback, asyncState)
        End Function
        
        Public Function EndDigitalIOReleasePortConfiguration(ByVal asyncResult As System.IAsyncResult, ByRef syserrno As Integer) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub DigitalIOReleasePortConfigurationAsync(ByVal ulPort As ULong)
            Me.DigitalIOReleasePortConfigurationAsync(ulPort, Nothing)
        End Sub
        
        Public Overloads Sub DigitalIOReleasePortConfigurationAsync(ByVal ulPort As ULong, ByVal userState As Object)
            If (Me.DigitalIOReleasePortConfigurationOperationCompleted Is Nothing) Then
                Me.DigitalIOReleasePortConfigurationOperationCompleted = AddressOf Me.OnDigitalIOReleasePortConfigurationOperationCompleted
            End If
            ' Uses the same one-element array as the blocking call, so all three forms send
            ' identical release requests for the same port.
            Me.InvokeAsync("DigitalIOReleasePortConfiguration", New Object() {ulPort}, Me.DigitalIOReleasePortConfigurationOperationCompleted, userState)
        End Sub
        
        Private Sub OnDigitalIOReleasePortConfigurationOperationCompleted(ByVal arg As Object)
            If (Not (Me.DigitalIOReleasePortConfigurationCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DigitalIOReleasePortConfigurationCompleted(Me, New DigitalIOReleasePortConfigurationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends ulOption and returns the test result in ulValue. The DefaultResponse reports the
        ''' call status separately from that value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MSXE170x.xsd", ResponseNamespace:="http://tempuri.org/MSXE170x.xsd")>  _
        Public Function DigitalIOTestShortCircuit(ByVal ulOption As ULong, ByRef ulValue As ULong) As <System.Xml.Serialization.SoapElementAttribute("sResponse")> DefaultResponse
            ' ulOption is the only input. The test result at index 1 is copied into ulValue before
            ' the DefaultResponse is returned.
            Dim results() As Object = Me.Invoke("DigitalIOTestShortCircuit", New Object() {ulOption})
            ulValue = CType(results(1),ULong)
            Return CType(results(0),DefaultResponse)
        End Function
        
        Public Function BeginDigitalIOTestShortCircuit(ByVal ulOption As ULong, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts the test without waiting. ulValue is not a parameter here and is produced
            ' only by EndDigitalIOTestShortCircuit.
            Return Me.BeginInvoke("DigitalIOTestShortCircuit", New Object() {ulOption}, callback, asyncState)
        End Function
        
        Public Function EndDigitalIOTestShortCircuit(ByVal asyncResult As System.IAsyncResult, ByRef ulValue As ULong) As DefaultResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The test result sits at index 1, as in the blocking call. The option sent with the
            ' request does not appear in the results.
            ulValue = CType(results(1),ULong)
            Return CType(results(0),DefaultResponse)
        End Function
        
        Public Overloads Sub DigitalIOTestShortCircuitAsync(ByVal ulOption As ULong)
            Me.DigitalIOTestShortCircuitAsync(ulOption, Nothing)
        End Sub
        
        Public Overloads Sub DigitalIOTestShortCircuitAsync(ByVal ulOption As ULong, ByVal userState As Object)
            If (Me.DigitalIOTestShortCircuitOperationCompleted Is Nothing) Then
                Me.DigitalIOTestShortCircuitOperationCompleted = AddressOf Me.OnDigitalIOTestShortCircuitOperationCompleted
            End If
            ' Each test started this way is a separate request with its own option value. Results
            ' arrive through DigitalIOTestShortCircuitCompleted in completion order, not
            ' necessarily in start order.
            Me.InvokeAsync("DigitalIOTestShortCircuit", New Object() {ulOption}, Me.DigitalIOTestShortCircuitOperationCompleted, userState)
        End Sub
        
        Private Sub OnDigitalIOTestShortCircuitOperationCompleted(ByVal arg As Object)
            If (Not (Me.DigitalIOTestShortCircuitCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DigitalIOTestShortCircuitCompleted(Me, New DigitalIOTestShortCircuitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same kind of option argument as the test call. The result, however, is an
        ''' Integer code with syserrno rather than a value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MSXE170x.xsd", ResponseNamespace:="http://tempuri.org/MSXE170x.xsd")>  _
        Public Function DigitalIORearmShortCircuit(ByVal ulOption As ULong, ByRef syserrno As Integer) As <System.Xml.Serialization.SoapElementAttribute("iReturnValue")> Integer
            ' Sends the option as its only input. Nothing comes back besides the Integer code and
            ' syserrno.
            Dim results() As Object = Me.Invoke("DigitalIORearmShortCircuit", New Object() {ulOption})
            syserrno = CType(results(1),Integer)
            ' The code is returned as received. A caller that rearms and then tests again should
            ' check this value before starting the next test.
            Return CType(results(0),Integer)
        End Function
        
        Public Function BeginDigitalIORearmShortCircuit(ByVal ulOption As ULong, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("DigitalIORearmShortCircuit", New Object() {ulOption}, callback, asyncState)
        End Function
        
        Public Function EndDigitalIORearmShortCircuit(ByVal asyncResult As System.IAsyncResult, ByRef syserrno As Integer) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub DigitalIORearmShortCircuitAsync(ByVal ulOption As ULong)
            Me.DigitalIORearmShortCircuitAsync(ulOption, Nothing)
        End Sub
        
        Public Overloads Sub DigitalIORearmShortCircuitAsync(ByVal ulOption As ULong, ByVal userState As Object)
            If (Me.DigitalIORearmShortCircuitOperationCompleted Is Nothing) Then
                Me.DigitalIORearmShortCircuitOperationCompleted = AddressOf Me.OnDigitalIORearmShortCircuitOperationCompleted
            End If
            ' The option is boxed into a fresh array, so a later rearm with a different option
            ' does not affect a request already queued.
            Me.InvokeAsync("DigitalIORearmShortCircuit", New Object() {ulOption}, Me.DigitalIORearmShortCircuitOperationCompleted, userState)
        End Sub
        
        Private Sub OnDigitalIORearmShortCircuitOperationCompleted(ByVal arg As Object)
            If (Not (Me.DigitalIORearmShortCircuitCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DigitalIORearmShortCircuitCompleted(Me, New DigitalIORearmShortCircuitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Four ULong inputs in the order time base, time value, option 1, option 2. They all share
        ''' one type, so the compiler cannot catch an order mistake at the call site. The order in
        ''' the array below is what goes on the wire.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MSXE170x.xsd", ResponseNamespace:="http://tempuri.org/MSXE170x.xsd")>  _
        Public Function IOWatchdogInitAndStart(ByVal ulTimeBase As ULong, ByVal ulTimeValue As ULong, ByVal ulOption1 As ULong, ByVal ulOption2 As ULong, ByRef syserrno As Integer) As <System.Xml.Serialization.SoapElementAttribute("iReturnValue")> Integer
            ' Four elements for the four ByVal parameters. syserrno is ByRef and absent from the
            ' array, because it only comes back in the response.
            Dim results() As Object = Me.Invoke("IOWatchdogInitAndStart", New Object() {ulTimeBase, ulTimeValue, ulOption1, ulOption2})
            syserrno = CType(results(1),Integer)
            ' The start result is the Integer here, with syserrno already written. Neither value
            ' is examined, so a failed start returns normally and must be checked by the caller.
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' The four inputs keep the blocking call's order and are followed by callback and
        ''' asyncState, which are not sent to the service.
        ''' </summary>
        Public Function BeginIOWatchdogInitAndStart(ByVal ulTimeBase As ULong, ByVal ulTimeValue As ULong, ByVal ulOption1 As ULong, ByVal ulOption2 As ULong, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("IOWatchdogInitAndStart", New Object() {ulTimeBase, ulTimeValue, ulOption1, ulOption2}, callback, asyncState)
        End Function
        
        Public Function EndIOWatchdogInitAndStart(ByVal asyncResult As System.IAsyncResult, ByRef syserrno As Integer) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' syserrno is the only output besides the return code, at index 1 as in the blocking
            ' form.
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' The start result is reported only through IOWatchdogInitAndStartCompleted. A caller
        ''' using this overload with no handler attached never learns whether the start failed.
        ''' </summary>
        Public Overloads Sub IOWatchdogInitAndStartAsync(ByVal ulTimeBase As ULong, ByVal ulTimeValue As ULong, ByVal ulOption1 As ULong, ByVal ulOption2 As ULong)
            Me.IOWatchdogInitAndStartAsync(ulTimeBase, ulTimeValue, ulOption1, ulOption2, Nothing)
        End Sub
        
        ''' <summary>
        ''' The same four values must be given in the same order as in the blocking form. userState
        ''' is appended last and is not sent to the service.
        ''' </summary>
        Public Overloads Sub IOWatchdogInitAndStartAsync(ByVal ulTimeBase As ULong, ByVal ulTimeValue As ULong, ByVal ulOption1 As ULong, ByVal ulOption2 As ULong, ByVal userState As Object)
            If (Me.IOWatchdogInitAndStartOperationCompleted Is Nothing) Then
                Me.IOWatchdogInitAndStartOperationCompleted = AddressOf Me.OnIOWatchdogInitAndStartOperationCompleted
            End If
            ' All four values are boxed at call time. Changing the caller's timing variables after
            ' this line has no effect on the request already started.
            Me.InvokeAsync("IOWatchdogInitAndStart", New Object() {ulTimeBase, ulTimeValue, ulOption1, ulOption2}, Me.IOWatchdogInitAndStartOperationCompleted, userState)
        End Sub
        
        Private Sub OnIOWatchdogInitAndStartOperationCompleted(ByVal arg As Object)
            If (Not (Me.IOWatchdogInitAndStartCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent IOWatchdogInitAndStartCompleted(Me, New IOWatchdogInitAndStartCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes only an option value. The time base and time value given at start are not repeated
        ''' here.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MSXE170x.xsd", ResponseNamespace:="http://tempuri.org/MSXE170x.xsd")>  _
        Public Function IOWatchdogStopAndRelease(ByVal ulOption As ULong, ByRef syserrno As Integer) As <System.Xml.Serialization.SoapElementAttribute("iReturnValue")> Integer
            ' Only ulOption is sent. The outcome of the stop comes back as the Integer code plus
            ' syserrno.
            Dim results() As Object = Me.Invoke("IOWatchdogStopAndRelease", New Object() {ulOption})
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        Public Function BeginIOWatchdogStopAndRelease(ByVal ulOption As ULong, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The stop request leaves immediately. Its result is available only from
            ' EndIOWatchdogStopAndRelease, which rethrows any failure.
            Return Me.BeginInvoke("IOWatchdogStopAndRelease", New Object() {ulOption}, callback, asyncState)
        End Function
        
        Public Function EndIOWatchdogStopAndRelease(ByVal asyncResult As System.IAsyncResult, ByRef syserrno As Integer) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub IOWatchdogStopAndReleaseAsync(ByVal ulOption As ULong)
            Me.IOWatchdogStopAndReleaseAsync(ulOption, Nothing)
        End Sub
        
        Public Overloads Sub IOWatchdogStopAndReleaseAsync(ByVal ulOption As ULong, ByVal userState As Object)
            If (Me.IOWatchdogStopAndReleaseOperationCompleted Is Nothing) Then
                Me.IOWatchdogStopAndReleaseOperationCompleted = AddressOf Me.OnIOWatchdogStopAndReleaseOperationCompleted
            End If
            ' Uses the same single-option array as the blocking form, so stopping through any of
            ' the three forms sends the same request.
            Me.InvokeAsync("IOWatchdogStopAndRelease", New Object() {ulOption}, Me.IOWatchdogStopAndReleaseOperationCompleted, userState)
        End Sub
        
        Private Sub OnIOWatchdogStopAndReleaseOperationCompleted(ByVal arg As Object)
            If (Not (Me.IOWatchdogStopAndReleaseCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent IOWatchdogStopAndReleaseCompleted(Me, New IOWatchdogStopAndReleaseCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Three outputs come back after the response, at indexes 1, 2 and 3, in the order status,
        ''' value, info. Changing the order of the assignments below would give each output another
        ''' field's number.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MSXE170x.xsd", ResponseNamespace:="http://tempuri.org/MSXE170x.xsd")>  _
        Public Function IOWatchdogGetStatusAndValue(ByVal ulOption As ULong, ByRef ulStatus As ULong, ByRef ulValue As ULong, ByRef ulInfo As ULong) As <System.Xml.Serialization.SoapElementAttribute("sResponse")> DefaultResponse
            ' Only ulOption is sent. ulStatus, ulValue and ulInfo are pure outputs; whatever they
            ' held before the call is never read.
            Dim results() As Object = Me.Invoke("IOWatchdogGetStatusAndValue", New Object() {ulOption})
            ulStatus = CType(results(1),ULong)
            ulValue = CType(results(2),ULong)
            ulInfo = CType(results(3),ULong)
            ' The DefaultResponse is returned only after all three outputs have been written. A
            ' caller that gets this return value also has status, value and info from the same
            ' response.
            Return CType(results(0),DefaultResponse)
        End Function
        
        Public Function BeginIOWatchdogGetStatusAndValue(ByVal ulOption As ULong, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The three outputs are collected later with EndIOWatchdogGetStatusAndValue. This
            ' method returns only the IAsyncResult.
            Return Me.BeginInvoke("IOWatchdogGetStatusAndValue", New Object() {ulOption}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Must read the same three indexes in the same order as the blocking call.
        ''' </summary>
        Public Function EndIOWatchdogGetStatusAndValue(ByVal asyncResult As System.IAsyncResult, ByRef ulStatus As ULong, ByRef ulValue As ULong, ByRef ulInfo As ULong) As DefaultResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ulStatus = CType(results(1),ULong)
            ulValue = CType(results(2),ULong)
            ulInfo = CType(results(3),ULong)
            Return CType(results(0),DefaultResponse)
        End Function
        
        ''' <summary>
        ''' A periodic status poll through this overload shares Nothing as its user state with every
        ''' other call of the same kind.
        ''' </summary>
        Public Overloads Sub IOWatchdogGetStatusAndValueAsync(ByVal ulOption As ULong)
            Me.IOWatchdogGetStatusAndValueAsync(ulOption, Nothing)
        End Sub
        
        Public Overloads Sub IOWatchdogGetStatusAndValueAsync(ByVal ulOption As ULong, ByVal userState As Object)
            ' The cached delegate belongs to this operation alone, so calls here do not share or
            ' replace the delegates of other operations.
            If (Me.IOWatchdogGetStatusAndValueOperationCompleted Is Nothing) Then
                Me.IOWatchdogGetStatusAndValueOperationCompleted = AddressOf Me.OnIOWatchdogGetStatusAndValueOperationCompleted
            End If
            ' One option value goes out per call. Calls made in quick succession are separate
            ' requests, each completing through the same cached delegate.
            Me.InvokeAsync("IOWatchdogGetStatusAndValue", New Object() {ulOption}, Me.IOWatchdogGetStatusAndValueOperationCompleted, userState)
        End Sub
        
        Private Sub OnIOWatchdogGetStatusAndValueOperationCompleted(ByVal arg As Object)
            If (Not (Me.IOWatchdogGetStatusAndValueCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent IOWatchdogGetStatusAndValueCompleted(Me, New IOWatchdogGetStatusAndValueCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Nine ULong inputs: the module index, one filter value for each of inputs A to D, then
        ''' four option values. The array below must keep this order exactly.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MSXE170x.xsd", ResponseNamespace:="http://tempuri.org/MSXE170x.xsd")>  _
        Public Function MFCommonSetInputsFilter(ByVal ulMFModuleIndex As ULong, ByVal ulInputAFilterValue As ULong, ByVal ulInputBFilterValue As ULong, ByVal ulInputCFilterValue As ULong, ByVal ulInputDFilterValue As ULong, ByVal ulOption01 As ULong, ByVal ulOption02 As ULong, ByVal ulOption03 As ULong, ByVal ulOption04 As ULong, ByRef syserrno As Integer) As <System.Xml.Serialization.SoapElementAttribute("iReturnValue")> Integer
            ' Nine elements, the largest argument array in this class. The module index is at
            ' position 0, the four filter values at 1 to 4 and the options at 5 to 8.
            Dim results() As Object = Me.Invoke("MFCommonSetInputsFilter", New Object() {ulMFModuleIndex, ulInputAFilterValue, ulInputBFilterValue, ulInputCFilterValue, ulInputDFilterValue, ulOption01, ulOption02, ulOption03, ulOption04})
            syserrno = CType(results(1),Integer)
            ' The Integer code covers the whole nine-value request. This client does not report
            ' which filter value, if any, the service rejected.
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Eleven parameters: the nine inputs in the blocking call's order, then callback and
        ''' asyncState.
        ''' </summary>
        Public Function BeginMFCommonSetInputsFilter(ByVal ulMFModuleIndex As ULong, ByVal ulInputAFilterValue As ULong, ByVal ulInputBFilterValue As ULong, ByVal ulInputCFilterValue As ULong, ByVal ulInputDFilterValue As ULong, ByVal ulOption01 As ULong, ByVal ulOption02 As ULong, ByVal ulOption03 As ULong, ByVal ulOption04 As ULong, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("MFCommonSetInputsFilter", New Object() {ulMFModuleIndex, ulInputAFilterValue, ulInputBFilterValue, ulInputCFilterValue, ulInputDFilterValue, ulOption01, ulOption02, ulOption03, ulOption04}, callback, asyncState)
        End Function
        
        Public Function EndMFCommonSetInputsFilter(ByVal asyncResult As System.IAsyncResult, ByRef syserrno As Integer) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub MFCommonSetInputsFilterAsync(ByVal ulMFModuleIndex As ULong, ByVal ulInputAFilterValue As ULong, ByVal ulInputBFilterValue As ULong, ByVal ulInputCFilterValue As ULong, ByVal ulInputDFilterValue As ULong, ByVal ulOption01 As ULong, ByVal ulOption02 As ULong, ByVal ulOption03 As ULong, ByVal ulOption04 As ULong)
            ' Passes the nine inputs straight through with Nothing appended. Their order must
            ' match the full overload exactly, since all nine share one type.
            Me.MFCommonSetInputsFilterAsync(ulMFModuleIndex, ulInputAFilterValue, ulInputBFilterValue, ulInputCFilterValue, ulInputDFilterValue, ulOption01, ulOption02, ulOption03, ulOption04, Nothing)
        End Sub
        
        Public Overloads Sub MFCommonSetInputsFilterAsync(ByVal ulMFModuleIndex As ULong, ByVal ulInputAFilterValue As ULong, ByVal ulInputBFilterValue As ULong, ByVal ulInputCFilterValue As ULong, ByVal ulInputDFilterValue As ULong, ByVal ulOption01 As ULong, ByVal ulOption02 As ULong, ByVal ulOption03 As ULong, ByVal ulOption04 As ULong, ByVal userState As Object)
            If (Me.MFCommonSetInputsFilterOperationCompleted Is Nothing) Then
                Me.MFCommonSetInputsFilterOperationCompleted = AddressOf Me.OnMFCommonSetInputsFilterOperationCompleted
            End If
            ' The same nine-element array as the blocking call; only the completion path differs.
            Me.InvokeAsync("MFCommonSetInputsFilter", New Object() {ulMFModuleIndex, ulInputAFilterValue, ulInputBFilterValue, ulInputCFilterValue, ulInputDFilterValue, ulOption01, ulOption02, ulOption03, ulOption04}, Me.MFCommonSetInputsFilterOperationCompleted, userState)
        End Sub
        
        Private Sub OnMFCommonSetInputsFilterOperationCompleted(ByVal arg As Object)
            If (Not (Me.MFCommonSetInputsFilterCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent MFCommonSetInputsFilterCompleted(Me, New MFCommonSetInputsFilterCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the module index, an activation flag and two option values. The flag is passed
        ''' through as a number without any checking here.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MSXE170x.xsd", ResponseNamespace:="http://tempuri.org/MSXE170x.xsd")>  _
        Public Function MFCommonReferenceVoltageActivation(ByVal ulMFModuleIndex As ULong, ByVal ulActivationFlag As ULong, ByVal ulOption01 As ULong, ByVal ulOption02 As ULong, ByRef syserrno As Integer) As <System.Xml.Serialization.SoapElementAttribute("iReturnValue")> Integer
            ' Four elements: module index at 0, activation flag at 1, options at 2 and 3.
            Dim results() As Object = Me.Invoke("MFCommonReferenceVoltageActivation", New Object() {ulMFModuleIndex, ulActivationFlag, ulOption01, ulOption02})
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        Public Function BeginMFCommonReferenceVoltageActivation(ByVal ulMFModuleIndex As ULong, ByVal ulActivationFlag As ULong, ByVal ulOption01 As ULong, ByVal ulOption02 As ULong, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Same four-element request as the blocking form. The outcome is collected through
            ' EndMFCommonReferenceVoltageActivation.
            Return Me.BeginInvoke("MFCommonReferenceVoltageActivation", New Object() {ulMFModuleIndex, ulActivationFlag, ulOption01, ulOption02}, callback, asyncState)
        End Function
        
        Public Function EndMFCommonReferenceVoltageActivation(ByVal asyncResult As System.IAsyncResult, ByRef syserrno As Integer) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub MFCommonReferenceVoltageActivationAsync(ByVal ulMFModuleIndex As ULong, ByVal ulActivationFlag As ULong, ByVal ulOption01 As ULong, ByVal ulOption02 As ULong)
            Me.MFCommonReferenceVoltageActivationAsync(ulMFModuleIndex, ulActivationFlag, ulOption01, ulOption02, Nothing)
        End Sub
        
        Public Overloads Sub MFCommonReferenceVoltageActivationAsync(ByVal ulMFModuleIndex As ULong, ByVal ulActivationFlag As ULong, ByVal ulOption01 As ULong, ByVal ulOption02 As ULong, ByVal userState As Object)
            If (Me.MFCommonReferenceVoltageActivationOperationCompleted Is Nothing) Then
                Me.MFCommonReferenceVoltageActivationOperationCompleted = AddressOf Me.OnMFCommonReferenceVoltageActivationOperationCompleted
            End If
            ' The flag is boxed with the other inputs at call time. Activating and deactivating in
            ' quick succession sends two independent requests whose completions may arrive in
            ' either order.
            Me.InvokeAsync("MFCommonReferenceVoltageActivation", New Object() {ulMFModuleIndex, ulActivationFlag, ulOption01, ulOption02}, Me.MFCommonReferenceVoltageActivationOperationCompleted, userState)
        End Sub
        
        Private Sub OnMFCommonReferenceVoltageActivationOperationCompleted(ByVal arg As Object)
            If (Not (Me.MFCommonReferenceVoltageActivationCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent MFCommonReferenceVoltageActivationCompleted(Me, New MFCommonReferenceVoltageActivationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns the number of counters in ulNumberOfCounter. There are no inputs, so an empty
        ''' argument array is sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MSXE170x.xsd", ResponseNamespace:="http://tempuri.org/MSXE170x.xsd")>  _
        Public Function MFIncCounterGetNumber(ByRef ulNumberOfCounter As ULong) As <System.Xml.Serialization.SoapElementAttribute("sResponse")> DefaultResponse
            ' No inputs, so an empty array is passed, the same as in DigitalIOGetNumber.
            Dim results() As Object = Me.Invoke("MFIncCounterGetNumber", New Object(-1) {})
            ' The counter count comes back at index 1 and the call status in the DefaultResponse
            ' at index 0, the same layout as DigitalIOGetNumber.
            ulNumberOfCounter = CType(results(1),ULong)
            Return CType(results(0),DefaultResponse)
        End Function
        
        Public Function BeginMFIncCounterGetNumber(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The request carries no data. The count is read only through
            ' EndMFIncCounterGetNumber.
            Return Me.BeginInvoke("MFIncCounterGetNumber", New Object(-1) {}, callback, asyncState)
        End Function
        
        Public Function EndMFIncCounterGetNumber(ByVal asyncResult As System.IAsyncResult, ByRef ulNumberOfCounter As ULong) As DefaultResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ulNumberOfCounter = CType(results(1),ULong)
            Return CType(results(0),DefaultResponse)
        End Function
        
        Public Overloads Sub MFIncCounterGetNumberAsync()
            Me.MFIncCounterGetNumberAsync(Nothing)
        End Sub
        
        Public Overloads Sub MFIncCounterGetNumberAsync(ByVal userState As Object)
            If (Me.MFIncCounterGetNumberOperationCompleted Is Nothing) Then
                Me.MFIncCounterGetNumberOperationCompleted = AddressOf Me.OnMFIncCounterGetNumberOperationCompleted
            End If
            ' Starts the count query with an empty argument array and the cached completion
            ' delegate.
            Me.InvokeAsync("MFIncCounterGetNumber", New Object(-1) {}, Me.MFIncCounterGetNumberOperationCompleted, userState)
        End Sub
        
        Private Sub OnMFIncCounterGetNumberOperationCompleted(ByVal arg As Object)
            If (Not (Me.MFIncCounterGetNumberCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent MFIncCounterGetNumberCompleted(Me, New MFIncCounterGetNumberCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Seven ULong inputs: module index, counter mode, counter option, then four option values.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MSXE170x.xsd", ResponseNamespace:="http://tempuri.org/MSXE170x.xsd")>  _
        Public Function MFIncCounterInit(ByVal ulMFModuleIndex As ULong, ByVal ulCounterMode As ULong, ByVal ulCounterOption As ULong, ByVal ulOption01 As ULong, ByVal ulOption02 As ULong, ByVal ulOption03 As ULong, ByVal ulOption04 As ULong, ByRef syserrno As Integer) As <System.Xml.Serialization.SoapElementAttribute("iReturnValue")> Integer
            ' Invoke writes each array element under the parameter at the same position.
            ' Reordering these seven values would put them under the wrong names without any
            ' compile-time error.
            Dim results() As Object = Me.Invoke("MFIncCounterInit", New Object() {ulMFModuleIndex, ulCounterMode, ulCounterOption, ulOption01, ulOption02, ulOption03, ulOption04})
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        Public Function BeginMFIncCounterInit(ByVal ulMFModuleIndex As ULong, ByVal ulCounterMode As ULong, ByVal ulCounterOption As ULong, ByVal ulOption01 As ULong, ByVal ulOption02 As ULong, ByVal ulOption03 As ULong, ByVal ulOption04 As ULong, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Nine parameters: the seven inputs in blocking-call order, then callback and
            ' asyncState.
            Return Me.BeginInvoke("MFIncCounterInit", New Object() {ulMFModuleIndex, ulCounterMode, ulCounterOption, ulOption01, ulOption02, ulOption03, ulOption04}, callback, asyncState)
        End Function
        
        Public Function EndMFIncCounterInit(ByVal asyncResult As System.IAsyncResult, ByRef syserrno As Integer) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub MFIncCounterInitAsync(ByVal ulMFModuleIndex As ULong, ByVal ulCounterMode As ULong, ByVal ulCounterOption As ULong, ByVal ulOption01 As ULong, ByVal ulOption02 As ULong, ByVal ulOption03 As ULong, ByVal ulOption04 As ULong)
            Me.MFIncCounterInitAsync(ulMFModuleIndex, ulCounterMode, ulCounterOption, ulOption01, ulOption02, ulOption03, ulOption04, Nothing)
        End Sub
        
        Public Overloads Sub MFIncCounterInitAsync(ByVal ulMFModuleIndex As ULong, ByVal ulCounterMode As ULong, ByVal ulCounterOption As ULong, ByVal ulOption01 As ULong, ByVal ulOption02 As ULong, ByVal ulOption03 As ULong, ByVal ulOption04 As ULong, ByVal userState As Object)
            If (Me.MFIncCounterInitOperationCompleted Is Nothing) Then
                Me.MFIncCounterInitOperationCompleted = AddressOf Me.OnMFIncCounterInitOperationCompleted
            End If
            ' The seven values are boxed in order at call time. The counter is set up from the
            ' values the caller had when this method ran.
            Me.InvokeAsync("MFIncCounterInit", New Object() {ulMFModuleIndex, ulCounterMode, ulCounterOption, ulOption01, ulOption02, ulOption03, ulOption04}, Me.MFIncCounterInitOperationCompleted, userState)
        End Sub
        
        Private Sub OnMFIncCounterInitOperationCompleted(ByVal arg As Object)
            If (Not (Me.MFIncCounterInitCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent MFIncCounterInitCompleted(Me, New MFIncCounterInitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes only the module index. It returns an Integer code and syserrno, like the other
        ''' setup calls.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MSXE170x.xsd", ResponseNamespace:="http://tempuri.org/MSXE170x.xsd")>  _
        Public Function MFIncCounterRelease(ByVal ulMFModuleIndex As ULong, ByRef syserrno As Integer) As <System.Xml.Serialization.SoapElementAttribute("iReturnValue")> Integer
            ' Takes only the module index, like MFIncCounterClear. The requests of the two differ
            ' only in the operation name sent.
            Dim results() As Object = Me.Invoke("MFIncCounterRelease", New Object() {ulMFModuleIndex})
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        Public Function BeginMFIncCounterRelease(ByVal ulMFModuleIndex As ULong, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Sends just the module index. The result comes from EndMFIncCounterRelease.
            Return Me.BeginInvoke("MFIncCounterRelease", New Object() {ulMFModuleIndex}, callback, asyncState)
        End Function
        
        Public Function EndMFIncCounterRelease(ByVal asyncResult As System.IAsyncResult, ByRef syserrno As Integer) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub MFIncCounterReleaseAsync(ByVal ulMFModuleIndex As ULong)
            Me.MFIncCounterReleaseAsync(ulMFModuleIndex, Nothing)
        End Sub
        
        Public Overloads Sub MFIncCounterReleaseAsync(ByVal ulMFModuleIndex As ULong, ByVal userState As Object)
            If (Me.MFIncCounterReleaseOperationCompleted Is Nothing) Then
                Me.MFIncCounterReleaseOperationCompleted = AddressOf Me.OnMFIncCounterReleaseOperationCompleted
            End If
            ' Same one-element array as the blocking form.
            Me.InvokeAsync("MFIncCounterRelease", New Object() {ulMFModuleIndex}, Me.MFIncCounterReleaseOperationCompleted, userState)
        End Sub
        
        Private Sub OnMFIncCounterReleaseOperationCompleted(ByVal arg As Object)
            If (Not (Me.MFIncCounterReleaseCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent MFIncCounterReleaseCompleted(Me, New MFIncCounterReleaseCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Module index, FIFO level and two option values, sent in that order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MSXE170x.xsd", ResponseNamespace:="http://tempuri.org/MSXE170x.xsd")>  _
        Public Function MFIncCounterSetFIFO0Level(ByVal ulMFModuleIndex As ULong, ByVal ulFIFOLevel As ULong, ByVal ulOption01 As ULong, ByVal ulOption02 As ULong, ByRef syserrno As Integer) As <System.Xml.Serialization.SoapElementAttribute("iReturnValue")> Integer
            ' The FIFO level is the second element. It is forwarded as given, with no range check
            ' in this client.
            Dim results() As Object = Me.Invoke("MFIncCounterSetFIFO0Level", New Object() {ulMFModuleIndex, ulFIFOLevel, ulOption01, ulOption02})
            syserrno = CType(results(1),Integer)
            ' The Integer code and syserrno are the only feedback. The client keeps no record of
            ' the level that was set.
            Return CType(results(0),Integer)
        End Function
        
        Public Function BeginMFIncCounterSetFIFO0Level(ByVal ulMFModuleIndex As ULong, ByVal ulFIFOLevel As ULong, ByVal ulOption01 As ULong, ByVal ulOption02 As ULong, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("MFIncCounterSetFIFO0Level", New Object() {ulMFModuleIndex, ulFIFOLevel, ulOption01, ulOption02}, callback, asyncState)
        End Function
        
        Public Function EndMFIncCounterSetFIFO0Level(ByVal asyncResult As System.IAsyncResult, ByRef syserrno As Integer) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub MFIncCounterSetFIFO0LevelAsync(ByVal ulMFModuleIndex As ULong, ByVal ulFIFOLevel As ULong, ByVal ulOption01 As ULong, ByVal ulOption02 As ULong)
            Me.MFIncCounterSetFIFO0LevelAsync(ulMFModuleIndex, ulFIFOLevel, ulOption01, ulOption02, Nothing)
        End Sub
        
        Public Overloads Sub MFIncCounterSetFIFO0LevelAsync(ByVal ulMFModuleIndex As ULong, ByVal ulFIFOLevel As ULong, ByVal ulOption01 As ULong, ByVal ulOption02 As ULong, ByVal userState As Object)
            If (Me.MFIncCounterSetFIFO0LevelOperationCompleted Is Nothing) Then
                Me.MFIncCounterSetFIFO0LevelOperationCompleted = AddressOf Me.OnMFIncCounterSetFIFO0LevelOperationCompleted
            End If
            ' Four values boxed at call time in the same order as the blocking form.
            Me.InvokeAsync("MFIncCounterSetFIFO0Level", New Object() {ulMFModuleIndex, ulFIFOLevel, ulOption01, ulOption02}, Me.MFIncCounterSetFIFO0LevelOperationCompleted, userState)
        End Sub
        
        Private Sub OnMFIncCounterSetFIFO0LevelOperationCompleted(ByVal arg As Object)
            If (Not (Me.MFIncCounterSetFIFO0LevelCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent MFIncCounterSetFIFO0LevelCompleted(Me, New MFIncCounterSetFIFO0LevelCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns three ULong outputs: the counter value, and a timestamp split into low and high
        ''' parts at indexes 2 and 3. The two halves are returned separately, and nothing here joins
        ''' them.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MSXE170x.xsd", ResponseNamespace:="http://tempuri.org/MSXE170x.xsd")>  _
        Public Function MFIncCounterRead32BitValue(ByVal ulMFModuleIndex As ULong, ByRef ulValue As ULong, ByRef ulTimeStampLow As ULong, ByRef ulTimeStampHigh As ULong) As <System.Xml.Serialization.SoapElementAttribute("sResponse")> DefaultResponse
            ' Only the module index goes out. All three outputs come from the response.
            Dim results() As Object = Me.Invoke("MFIncCounterRead32BitValue", New Object() {ulMFModuleIndex})
            ulValue = CType(results(1),ULong)
            ' Index 2 is the low half of the timestamp and index 3 the high half. Swapping these
            ' two lines would swap the halves without any error.
            ulTimeStampLow = CType(results(2),ULong)
            ulTimeStampHigh = CType(results(3),ULong)
            Return CType(results(0),DefaultResponse)
        End Function
        
        Public Function BeginMFIncCounterRead32BitValue(ByVal ulMFModuleIndex As ULong, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Only the module index is sent. The value and both timestamp halves are produced by
            ' EndMFIncCounterRead32BitValue.
            Return Me.BeginInvoke("MFIncCounterRead32BitValue", New Object() {ulMFModuleIndex}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Reads the same indexes as the blocking form, with the DefaultResponse at results(0).
        ''' </summary>
        Public Function EndMFIncCounterRead32BitValue(ByVal asyncResult As System.IAsyncResult, ByRef ulValue As ULong, ByRef ulTimeStampLow As ULong, ByRef ulTimeStampHigh As ULong) As DefaultResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ulValue = CType(results(1),ULong)
            ulTimeStampLow = CType(results(2),ULong)
            ulTimeStampHigh = CType(results(3),ULong)
            Return CType(results(0),DefaultResponse)
        End Function
        
        Public Overloads Sub MFIncCounterRead32BitValueAsync(ByVal ulMFModuleIndex As ULong)
            ' Reads started through this overload all carry Nothing as user state. When several
            ' modules are read at once, use the full overload with the module index as user state.
            Me.MFIncCounterRead32BitValueAsync(ulMFModuleIndex, Nothing)
        End Sub
        
        Public Overloads Sub MFIncCounterRead32BitValueAsync(ByVal ulMFModuleIndex As ULong, ByVal userState As Object)
            If (Me.MFIncCounterRead32BitValueOperationCompleted Is Nothing) Then
                Me.MFIncCounterRead32BitValueOperationCompleted = AddressOf Me.OnMFIncCounterRead32BitValueOperationCompleted
            End If
            ' Each read request carries only the module index. The three outputs of each response
            ' complete through the shared delegate.
            Me.InvokeAsync("MFIncCounterRead32BitValue", New Object() {ulMFModuleIndex}, Me.MFIncCounterRead32BitValueOperationCompleted, userState)
        End Sub
        
        Private Sub OnMFIncCounterRead32BitValueOperationCompleted(ByVal arg As Object)
            If (Not (Me.MFIncCounterRead32BitValueCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent MFIncCounterRead32BitValueCompleted(Me, New MFIncCounterRead32BitValueCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' ulCounterValue is a ULong. This method applies no 32-bit limit and sends the value as
        ''' given.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MSXE170x.xsd", ResponseNamespace:="http://tempuri.org/MSXE170x.xsd")>  _
        Public Function MFIncCounterWrite32BitValue(ByVal ulMFModuleIndex As ULong, ByVal ulCounterValue As ULong, ByRef syserrno As Integer) As <System.Xml.Serialization.SoapElementAttribute("iReturnValue")> Integer
            ' Module index first, counter value second. Both are ULong, so passing them in swapped
            ' order compiles and sends the value as the module index.
            Dim results() As Object = Me.Invoke("MFIncCounterWrite32BitValue", New Object() {ulMFModuleIndex, ulCounterValue})
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        Public Function BeginMFIncCounterWrite32BitValue(ByVal ulMFModuleIndex As ULong, ByVal ulCounterValue As ULong, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Same two-element request as the blocking form. The Integer code and syserrno come
            ' back through EndMFIncCounterWrite32BitValue.
            Return Me.BeginInvoke("MFIncCounterWrite32BitValue", New Object() {ulMFModuleIndex, ulCounterValue}, callback, asyncState)
        End Function
        
        Public Function EndMFIncCounterWrite32BitValue(ByVal asyncResult As System.IAsyncResult, ByRef syserrno As Integer) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub MFIncCounterWrite32BitValueAsync(ByVal ulMFModuleIndex As ULong, ByVal ulCounterValue As ULong)
            Me.MFIncCounterWrite32BitValueAsync(ulMFModuleIndex, ulCounterValue, Nothing)
        End Sub
        
        Public Overloads Sub MFIncCounterWrite32BitValueAsync(ByVal ulMFModuleIndex As ULong, ByVal ulCounterValue As ULong, ByVal userState As Object)
            If (Me.MFIncCounterWrite32BitValueOperationCompleted Is Nothing) Then
                Me.MFIncCounterWrite32BitValueOperationCompleted = AddressOf Me.OnMFIncCounterWrite32BitValueOperationCompleted
            End If
            ' The counter value is boxed at call time. Later changes to the caller's variable do
            ' not affect this write.
            Me.InvokeAsync("MFIncCounterWrite32BitValue", New Object() {ulMFModuleIndex, ulCounterValue}, Me.MFIncCounterWrite32BitValueOperationCompleted, userState)
        End Sub
        
        Private Sub OnMFIncCounterWrite32BitValueOperationCompleted(ByVal arg As Object)
            If (Not (Me.MFIncCounterWrite32BitValueCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent MFIncCounterWrite32BitValueCompleted(Me, New MFIncCounterWrite32BitValueCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes only the module index.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MSXE170x.xsd", ResponseNamespace:="http://tempuri.org/MSXE170x.xsd")>  _
        Public Function MFIncCounterClear(ByVal ulMFModuleIndex As ULong, ByRef syserrno As Integer) As <System.Xml.Serialization.SoapElementAttribute("iReturnValue")> Integer
            ' Sends only the module index. The operation name is the only thing that sets this
            ' request apart from MFIncCounterRelease.
            Dim results() As Object = Me.Invoke("MFIncCounterClear", New Object() {ulMFModuleIndex})
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        Public Function BeginMFIncCounterClear(ByVal ulMFModuleIndex As ULong, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The request is the same as the blocking form's.
            Return Me.BeginInvoke("MFIncCounterClear", New Object() {ulMFModuleIndex}, callback, asyncState)
        End Function
        
        Public Function EndMFIncCounterClear(ByVal asyncResult As System.IAsyncResult, ByRef syserrno As Integer) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub MFIncCounterClearAsync(ByVal ulMFModuleIndex As ULong)
            Me.MFIncCounterClearAsync(ulMFModuleIndex, Nothing)
        End Sub
        
        Public Overloads Sub MFIncCounterClearAsync(ByVal ulMFModuleIndex As ULong, ByVal userState As Object)
            If (Me.MFIncCounterClearOperationCompleted Is Nothing) Then
                Me.MFIncCounterClearOperationCompleted = AddressOf Me.OnMFIncCounterClearOperationCompleted
            End If
            ' One-element array with the module index, completing through the cached clear
            ' delegate.
            Me.InvokeAsync("MFIncCounterClear", New Object() {ulMFModuleIndex}, Me.MFIncCounterClearOperationCompleted, userState)
        End Sub
        
        Private Sub OnMFIncCounterClearOperationCompleted(ByVal arg As Object)
            If (Not (Me.MFIncCounterClearCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent MFIncCounterClearCompleted(Me, New MFIncCounterClearCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Six inputs: module index, compare value, mode, synchro trigger and two options. ulValue
        ''' here is an input, unlike the ByRef ulValue of the read calls.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MSXE170x.xsd", ResponseNamespace:="http://tempuri.org/MSXE170x.xsd")>  _
        Public Function MFIncCounterInitAndEnableCompareLogic(ByVal ulMFModuleIndex As ULong, ByVal ulValue As ULong, ByVal ulMode As ULong, ByVal ulSynchroTrigger As ULong, ByVal ulOption01 As ULong, ByVal ulOption02 As ULong, ByRef syserrno As Integer) As <System.Xml.Serialization.SoapElementAttribute("iReturnValue")> Integer
            ' Six elements: module index at 0, ulValue at 1, ulMode at 2, ulSynchroTrigger at 3,
            ' and the options at 4 and 5.
            Dim results() As Object = Me.Invoke("MFIncCounterInitAndEnableCompareLogic", New Object() {ulMFModuleIndex, ulValue, ulMode, ulSynchroTrigger, ulOption01, ulOption02})
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        Public Function BeginMFIncCounterInitAndEnableCompareLogic(ByVal ulMFModuleIndex As ULong, ByVal ulValue As ULong, ByVal ulMode As ULong, ByVal ulSynchroTrigger As ULong, ByVal ulOption01 As ULong, ByVal ulOption02 As ULong, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Eight parameters: the six inputs in blocking-call order, then callback and
            ' asyncState.
            Return Me.BeginInvoke("MFIncCounterInitAndEnableCompareLogic", New Object() {ulMFModuleIndex, ulValue, ulMode, ulSynchroTrigger, ulOption01, ulOption02}, callback, asyncState)
        End Function
        
        Public Function EndMFIncCounterInitAndEnableCompareLogic(ByVal asyncResult As System.IAsyncResult, ByRef syserrno As Integer) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub MFIncCounterInitAndEnableCompareLogicAsync(ByVal ulMFModuleIndex As ULong, ByVal ulValue As ULong, ByVal ulMode As ULong, ByVal ulSynchroTrigger As ULong, ByVal ulOption01 As ULong, ByVal ulOption02 As ULong)
            Me.MFIncCounterInitAndEnableCompareLogicAsync(ulMFModuleIndex, ulValue, ulMode, ulSynchroTrigger, ulOption01, ulOption02, Nothing)
        End Sub
        
        Public Overloads Sub MFIncCounterInitAndEnableCompareLogicAsync(ByVal ulMFModuleIndex As ULong, ByVal ulValue As ULong, ByVal ulMode As ULong, ByVal ulSynchroTrigger As ULong, ByVal ulOption01 As ULong, ByVal ulOption02 As ULong, ByVal userState As Object)
            If (Me.MFIncCounterInitAndEnableCompareLogicOperationCompleted Is Nothing) Then
                Me.MFIncCounterInitAndEnableCompareLogicOperationCompleted = AddressOf Me.OnMFIncCounterInitAndEnableCompareLogicOperationCompleted
            End If
            ' The six compare settings are boxed at call time, in the same order as the blocking
            ' call.
            Me.InvokeAsync("MFIncCounterInitAndEnableCompareLogic", New Object() {ulMFModuleIndex, ulValue, ulMode, ulSynchroTrigger, ulOption01, ulOption02}, Me.MFIncCounterInitAndEnableCompareLogicOperationCompleted, userState)
        End Sub
        
        Private Sub OnMFIncCounterInitAndEnableCompareLogicOperationCompleted(ByVal arg As Object)
            If (Not (Me.MFIncCounterInitAndEnableCompareLogicCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent MFIncCounterInitAndEnableCompareLogicCompleted(Me, New MFIncCounterInitAndEnableCompareLogicCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes only the module index, not any of the compare settings.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MSXE170x.xsd", ResponseNamespace:="http://tempuri.org/MSXE170x.xsd")>  _
        Public Function MFIncCounterDisableAndReleaseCompareLogic(ByVal ulMFModuleIndex As ULong, ByRef syserrno As Integer) As <System.Xml.Serialization.SoapElementAttribute("iReturnValue")> Integer
            ' Only the module index is sent. The compare value, mode and trigger given at init are
            ' not repeated.
            Dim results() As Object = Me.Invoke("MFIncCounterDisableAndReleaseCompareLogic", New Object() {ulMFModuleIndex})
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        Public Function BeginMFIncCounterDisableAndReleaseCompareLogic(ByVal ulMFModuleIndex As ULong, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Sends just the module index and returns at once. The outcome comes from
            ' EndMFIncCounterDisableAndReleaseCompareLogic.
            Return Me.BeginInvoke("MFIncCounterDisableAndReleaseCompareLogic", New Object() {ulMFModuleIndex}, callback, asyncState)
        End Function
        
        Public Function EndMFIncCounterDisableAndReleaseCompareLogic(ByVal asyncResult As System.IAsyncResult, ByRef syserrno As Integer) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub MFIncCounterDisableAndReleaseCompareLogicAsync(ByVal ulMFModuleIndex As ULong)
            Me.MFIncCounterDisableAndReleaseCompareLogicAsync(ulMFModuleIndex, Nothing)
        End Sub
        
        Public Overloads Sub MFIncCounterDisableAndReleaseCompareLogicAsync(ByVal ulMFModuleIndex As ULong, ByVal userState As Object)
            If (Me.MFIncCounterDisableAndReleaseCompareLogicOperationCompleted Is Nothing) Then
                Me.MFIncCounterDisableAndReleaseCompareLogicOperationCompleted = AddressOf Me.OnMFIncCounterDisableAndReleaseCompareLogicOperationCompleted
            End If
            Me.InvokeAsync("MFIncCounterDisableAndReleaseCompareLogic", New Object() {ulMFModuleIndex}, Me.MFIncCounterDisableAndReleaseCompareLogicOperationCompleted, userState)
        End Sub
        
        Private Sub OnMFIncCounterDisableAndReleaseCompareLogicOperationCompleted(ByVal arg As Object)
            If (Not (Me.MFIncCounterDisableAndReleaseCompareLogicCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent MFIncCounterDisableAndReleaseCompareLogicCompleted(Me, New MFIncCounterDisableAndReleaseCompareLogicCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Five inputs: module index, latch register, trigger edge selection, trigger count and one
        ''' option.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MSXE170x.xsd", ResponseNamespace:="http://tempuri.org/MSXE170x.xsd")>  _
        Public Function MFIncCounterInitAndEnableLatchRegister(ByVal ulMFModuleIndex As ULong, ByVal ulLatchRegister As ULong, ByVal ulHardwareTriggerEdgeSelection As ULong, ByVal ulHardwareTriggerCount As ULong, ByVal ulOption01 As ULong, ByRef syserrno As Integer) As <System.Xml.Serialization.SoapElementAttribute("iReturnValue")> Integer
            ' Five elements. The edge selection and trigger count at indexes 2 and 3 are both
            ' ULong, so swapping them compiles unnoticed.
            Dim results() As Object = Me.Invoke("MFIncCounterInitAndEnableLatchRegister", New Object() {ulMFModuleIndex, ulLatchRegister, ulHardwareTriggerEdgeSelection, ulHardwareTriggerCount, ulOption01})
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        Public Function BeginMFIncCounterInitAndEnableLatchRegister(ByVal ulMFModuleIndex As ULong, ByVal ulLatchRegister As ULong, ByVal ulHardwareTriggerEdgeSelection As ULong, ByVal ulHardwareTriggerCount As ULong, ByVal ulOption01 As ULong, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Seven parameters: the five inputs in blocking-call order, then callback and
            ' asyncState.
            Return Me.BeginInvoke("MFIncCounterInitAndEnableLatchRegister", New Object() {ulMFModuleIndex, ulLatchRegister, ulHardwareTriggerEdgeSelection, ulHardwareTriggerCount, ulOption01}, callback, asyncState)
        End Function
        
        Public Function EndMFIncCounterInitAndEnableLatchRegister(ByVal asyncResult As System.IAsyncResult, ByRef syserrno As Integer) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub MFIncCounterInitAndEnableLatchRegisterAsync(ByVal ulMFModuleIndex As ULong, ByVal ulLatchRegister As ULong, ByVal ulHardwareTriggerEdgeSelection As ULong, ByVal ulHardwareTriggerCount As ULong, ByVal ulOption01 As ULong)
            Me.MFIncCounterInitAndEnableLatchRegisterAsync(ulMFModuleIndex, ulLatchRegister, ulHardwareTriggerEdgeSelection, ulHardwareTriggerCount, ulOption01, Nothing)
        End Sub
        
        Public Overloads Sub MFIncCounterInitAndEnableLatchRegisterAsync(ByVal ulMFModuleIndex As ULong, ByVal ulLatchRegister As ULong, ByVal ulHardwareTriggerEdgeSelection As ULong, ByVal ulHardwareTriggerCount As ULong, ByVal ulOption01 As ULong, ByVal userState As Object)
            If (Me.MFIncCounterInitAndEnableLatchRegisterOperationCompleted Is Nothing) Then
                Me.MFIncCounterInitAndEnableLatchRegisterOperationCompleted = AddressOf Me.OnMFIncCounterInitAndEnableLatchRegisterOperationCompleted
            End If
            ' The five latch settings are boxed at call time and sent in the same order as the
            ' blocking call.
            Me.InvokeAsync("MFIncCounterInitAndEnableLatchRegister", New Object() {ulMFModuleIndex, ulLatchRegister, ulHardwareTriggerEdgeSelection, ulHardwareTriggerCount, ulOption01}, Me.MFIncCounterInitAndEnableLatchRegisterOperationCompleted, userState)
        End Sub
        
        Private Sub OnMFIncCounterInitAndEnableLatchRegisterOperationCompleted(ByVal arg As Object)
            If (Not (Me.MFIncCounterInitAndEnableLatchRegisterCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent MFIncCounterInitAndEnableLatchRegisterCompleted(Me, New MFIncCounterInitAndEnableLatchRegisterCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike the other DisableAndRelease calls, this one takes the latch register and an
        ''' option as well as the module index.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MSXE170x.xsd", ResponseNamespace:="http://tempuri.org/MSXE170x.xsd")>  _
        Public Function MFIncCounterDisableAndReleaseLatchRegister(ByVal ulMFModuleIndex As ULong, ByVal ulLatchRegister As ULong, ByVal ulOption01 As ULong, ByRef syserrno As Integer) As <System.Xml.Serialization.SoapElementAttribute("iReturnValue")> Integer
            ' Three elements: module index, the latch register to release, and one option. These
            ' are more inputs than the other release calls take.
            Dim results() As Object = Me.Invoke("MFIncCounterDisableAndReleaseLatchRegister", New Object() {ulMFModuleIndex, ulLatchRegister, ulOption01})
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        Public Function BeginMFIncCounterDisableAndReleaseLatchRegister(ByVal ulMFModuleIndex As ULong, ByVal ulLatchRegister As ULong, ByVal ulOption01 As ULong, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Same three-element request as the blocking form.
            Return Me.BeginInvoke("MFIncCounterDisableAndReleaseLatchRegister", New Object() {ulMFModuleIndex, ulLatchRegister, ulOption01}, callback, asyncState)
        End Function
        
        Public Function EndMFIncCounterDisableAndReleaseLatchRegister(ByVal asyncResult As System.IAsyncResult, ByRef syserrno As Integer) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub MFIncCounterDisableAndReleaseLatchRegisterAsync(ByVal ulMFModuleIndex As ULong, ByVal ulLatchRegister As ULong, ByVal ulOption01 As ULong)
            Me.MFIncCounterDisableAndReleaseLatchRegisterAsync(ulMFModuleIndex, ulLatchRegister, ulOption01, Nothing)
        End Sub
        
        Public Overloads Sub MFIncCounterDisableAndReleaseLatchRegisterAsync(ByVal ulMFModuleIndex As ULong, ByVal ulLatchRegister As ULong, ByVal ulOption01 As ULong, ByVal userState As Object)
            If (Me.MFIncCounterDisableAndReleaseLatchRegisterOperationCompleted Is Nothing) Then
                Me.MFIncCounterDisableAndReleaseLatchRegisterOperationCompleted = AddressOf Me.OnMFIncCounterDisableAndReleaseLatchRegisterOperationCompleted
            End If
            ' Three values boxed in order at call time. A release for one latch register does not
            ' affect requests for another register that are already queued.
            Me.InvokeAsync("MFIncCounterDisableAndReleaseLatchRegister", New Object() {ulMFModuleIndex, ulLatchRegister, ulOption01}, Me.MFIncCounterDisableAndReleaseLatchRegisterOperationCompleted, userState)
        End Sub
        
        Private Sub OnMFIncCounterDisableAndReleaseLatchRegisterOperationCompleted(ByVal arg As Object)
            If (Not (Me.MFIncCounterDisableAndReleaseLatchRegisterCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent MFIncCounterDisableAndReleaseLatchRegisterCompleted(Me, New MFIncCounterDisableAndReleaseLatchRegisterCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the module index, the timing interval and two options. The interval is sent as a
        ''' raw ULong, with no unit conversion here.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MSXE170x.xsd", ResponseNamespace:="http://tempuri.org/MSXE170x.xsd")>  _
        Public Function MFIncCounterInitAndEnableFrequencyMeasurement(ByVal ulMFModuleIndex As ULong, ByVal ulTimingInterval As ULong, ByVal ulOption01 As ULong, ByVal ulOption02 As ULong, ByRef syserrno As Integer) As <System.Xml.Serialization.SoapElementAttribute("iReturnValue")> Integer
            ' Four elements: module index, timing interval, and two options. The interval is the
            ' second element.
            Dim results() As Object = Me.Invoke("MFIncCounterInitAndEnableFrequencyMeasurement", New Object() {ulMFModuleIndex, ulTimingInterval, ulOption01, ulOption02})
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        Public Function BeginMFIncCounterInitAndEnableFrequencyMeasurement(ByVal ulMFModuleIndex As ULong, ByVal ulTimingInterval As ULong, ByVal ulOption01 As ULong, ByVal ulOption02 As ULong, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Same four-element request as the blocking form, with the outcome collected through
            ' EndMFIncCounterInitAndEnableFrequencyMeasurement.
            Return Me.BeginInvoke("MFIncCounterInitAndEnableFrequencyMeasurement", New Object() {ulMFModuleIndex, ulTimingInterval, ulOption01, ulOption02}, callback, asyncState)
        End Function
        
        Public Function EndMFIncCounterInitAndEnableFrequencyMeasurement(ByVal asyncResult As System.IAsyncResult, ByRef syserrno As Integer) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub MFIncCounterInitAndEnableFrequencyMeasurementAsync(ByVal ulMFModuleIndex As ULong, ByVal ulTimingInterval As ULong, ByVal ulOption01 As ULong, ByVal ulOption02 As ULong)
            Me.MFIncCounterInitAndEnableFrequencyMeasurementAsync(ulMFModuleIndex, ulTimingInterval, ulOption01, ulOption02, Nothing)
        End Sub
        
        Public Overloads Sub MFIncCounterInitAndEnableFrequencyMeasurementAsync(ByVal ulMFModuleIndex As ULong, ByVal ulTimingInterval As ULong, ByVal ulOption01 As ULong, ByVal ulOption02 As ULong, ByVal userState As Object)
            If (Me.MFIncCounterInitAndEnableFrequencyMeasurementOperationCompleted Is Nothing) Then
                Me.MFIncCounterInitAndEnableFrequencyMeasurementOperationCompleted = AddressOf Me.OnMFIncCounterInitAndEnableFrequencyMeasurementOperationCompleted
            End If
            ' The timing interval is boxed at call time. A later change to the caller's variable
            ' does not alter the running request.
            Me.InvokeAsync("MFIncCounterInitAndEnableFrequencyMeasurement", New Object() {ulMFModuleIndex, ulTimingInterval, ulOption01, ulOption02}, Me.MFIncCounterInitAndEnableFrequencyMeasurementOperationCompleted, userState)
        End Sub
        
        Private Sub OnMFIncCounterInitAndEnableFrequencyMeasurementOperationCompleted(ByVal arg As Object)
            If (Not (Me.MFIncCounterInitAndEnableFrequencyMeasurementCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent MFIncCounterInitAndEnableFrequencyMeasurementCompleted(Me, New MFIncCounterInitAndEnableFrequencyMeasurementCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes only the module index.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MSXE170x.xsd", ResponseNamespace:="http://tempuri.org/MSXE170x.xsd")>  _
        Public Function MFIncCounterDisableAndReleaseFrequencyMeasurement(ByVal ulMFModuleIndex As ULong, ByRef syserrno As Integer) As <System.Xml.Serialization.SoapElementAttribute("iReturnValue")> Integer
            ' Only the module index is sent. The timing interval from the init call is not
            ' repeated.
            Dim results() As Object = Me.Invoke("MFIncCounterDisableAndReleaseFrequencyMeasurement", New Object() {ulMFModuleIndex})
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        Public Function BeginMFIncCounterDisableAndReleaseFrequencyMeasurement(ByVal ulMFModuleIndex As ULong, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("MFIncCounterDisableAndReleaseFrequencyMeasurement", New Object() {ulMFModuleIndex}, callback, asyncState)
        End Function
        
        Public Function EndMFIncCounterDisableAndReleaseFrequencyMeasurement(ByVal asyncResult As System.IAsyncResult, ByRef syserrno As Integer) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub MFIncCounterDisableAndReleaseFrequencyMeasurementAsync(ByVal ulMFModuleIndex As ULong)
            Me.MFIncCounterDisableAndReleaseFrequencyMeasurementAsync(ulMFModuleIndex, Nothing)
        End Sub
        
        Public Overloads Sub MFIncCounterDisableAndReleaseFrequencyMeasurementAsync(ByVal ulMFModuleIndex As ULong, ByVal userState As Object)
            If (Me.MFIncCounterDisableAndReleaseFrequencyMeasurementOperationCompleted Is Nothing) Then
                Me.MFIncCounterDisableAndReleaseFrequencyMeasurementOperationCompleted = AddressOf Me.OnMFIncCounterDisableAndReleaseFrequencyMeasurementOperationCompleted
            End If
            ' Same single-element request as the blocking form.
            Me.InvokeAsync("MFIncCounterDisableAndReleaseFrequencyMeasurement", New Object() {ulMFModuleIndex}, Me.MFIncCounterDisableAndReleaseFrequencyMeasurementOperationCompleted, userState)
        End Sub
        
        Private Sub OnMFIncCounterDisableAndReleaseFrequencyMeasurementOperationCompleted(ByVal arg As Object)
            If (Not (Me.MFIncCounterDisableAndReleaseFrequencyMeasurementCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent MFIncCounterDisableAndReleaseFrequencyMeasurementCompleted(Me, New MFIncCounterDisableAndReleaseFrequencyMeasurementCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Module index, reference action, index operation, auto mode and one option, in that
        ''' order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MSXE170x.xsd", ResponseNamespace:="http://tempuri.org/MSXE170x.xsd")>  _
        Public Function MFIncCounterInitAndEnableIndex(ByVal ulMFModuleIndex As ULong, ByVal ulReferenceAction As ULong, ByVal ulIndexOperation As ULong, ByVal ulAutoMode As ULong, ByVal ulOption01 As ULong, ByRef syserrno As Integer) As <System.Xml.Serialization.SoapElementAttribute("iReturnValue")> Integer
            ' Five elements: module index at 0, reference action at 1, index operation at 2, auto
            ' mode at 3 and the option at 4. All are ULong, so order mistakes compile.
            Dim results() As Object = Me.Invoke("MFIncCounterInitAndEnableIndex", New Object() {ulMFModuleIndex, ulReferenceAction, ulIndexOperation, ulAutoMode, ulOption01})
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        Public Function BeginMFIncCounterInitAndEnableIndex(ByVal ulMFModuleIndex As ULong, ByVal ulReferenceAction As ULong, ByVal ulIndexOperation As ULong, ByVal ulAutoMode As ULong, ByVal ulOption01 As ULong, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Seven parameters: the five inputs in blocking-call order, then callback and
            ' asyncState.
            Return Me.BeginInvoke("MFIncCounterInitAndEnableIndex", New Object() {ulMFModuleIndex, ulReferenceAction, ulIndexOperation, ulAutoMode, ulOption01}, callback, asyncState)
        End Function
        
        Public Function EndMFIncCounterInitAndEnableIndex(ByVal asyncResult As System.IAsyncResult, ByRef syserrno As Integer) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub MFIncCounterInitAndEnableIndexAsync(ByVal ulMFModuleIndex As ULong, ByVal ulReferenceAction As ULong, ByVal ulIndexOperation As ULong, ByVal ulAutoMode As ULong, ByVal ulOption01 As ULong)
            Me.MFIncCounterInitAndEnableIndexAsync(ulMFModuleIndex, ulReferenceAction, ulIndexOperation, ulAutoMode, ulOption01, Nothing)
        End Sub
        
        Public Overloads Sub MFIncCounterInitAndEnableIndexAsync(ByVal ulMFModuleIndex As ULong, ByVal ulReferenceAction As ULong, ByVal ulIndexOperation As ULong, ByVal ulAutoMode As ULong, ByVal ulOption01 As ULong, ByVal userState As Object)
            If (Me.MFIncCounterInitAndEnableIndexOperationCompleted Is Nothing) Then
                Me.MFIncCounterInitAndEnableIndexOperationCompleted = AddressOf Me.OnMFIncCounterInitAndEnableIndexOperationCompleted
            End If
            ' The five index settings are boxed at call time, in the same order as the blocking
            ' call.
            Me.InvokeAsync("MFIncCounterInitAndEnableIndex", New Object() {ulMFModuleIndex, ulReferenceAction, ulIndexOperation, ulAutoMode, ulOption01}, Me.MFIncCounterInitAndEnableIndexOperationCompleted, userState)
        End Sub
        
        Private Sub OnMFIncCounterInitAndEnableIndexOperationCompleted(ByVal arg As Object)
            If (Not (Me.MFIncCounterInitAndEnableIndexCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent MFIncCounterInitAndEnableIndexCompleted(Me, New MFIncCounterInitAndEnableIndexCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes only the module index.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MSXE170x.xsd", ResponseNamespace:="http://tempuri.org/MSXE170x.xsd")>  _
        Public Function MFIncCounterDisableAndReleaseIndex(ByVal ulMFModuleIndex As ULong, ByRef syserrno As Integer) As <System.Xml.Serialization.SoapElementAttribute("iReturnValue")> Integer
            ' Only the module index is sent, as for the other single-input release calls.
            Dim results() As Object = Me.Invoke("MFIncCounterDisableAndReleaseIndex", New Object() {ulMFModuleIndex})
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        Public Function BeginMFIncCounterDisableAndReleaseIndex(ByVal ulMFModuleIndex As ULong, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("MFIncCounterDisableAndReleaseIndex", New Object() {ulMFModuleIndex}, callback, asyncState)
        End Function
        
        Public Function EndMFIncCounterDisableAndReleaseIndex(ByVal asyncResult As System.IAsyncResult, ByRef syserrno As Integer) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub MFIncCounterDisableAndReleaseIndexAsync(ByVal ulMFModuleIndex As ULong)
            Me.MFIncCounterDisableAndReleaseIndexAsync(ulMFModuleIndex, Nothing)
        End Sub
        
        Public Overloads Sub MFIncCounterDisableAndReleaseIndexAsync(ByVal ulMFModuleIndex As ULong, ByVal userState As Object)
            If (Me.MFIncCounterDisableAndReleaseIndexOperationCompleted Is Nothing) Then
                Me.MFIncCounterDisableAndReleaseIndexOperationCompleted = AddressOf Me.OnMFIncCounterDisableAndReleaseIndexOperationCompleted
            End If
            ' Last of the release requests. It has the same one-element array and cached-delegate
            ' pattern as its blocking counterpart.
            Me.InvokeAsync("MFIncCounterDisableAndReleaseIndex", New Object() {ulMFModuleIndex}, Me.MFIncCounterDisableAndReleaseIndexOperationCompleted, userState)
        End Sub
        
        Private Sub OnMFIncCounterDisableAndReleaseIndexOperationCompleted(ByVal arg As Object)
            If (Not (Me.MFIncCounterDisableAndReleaseIndexCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event carries the error, cancel flag and user state. Handlers should check
                ' Error before treating the index as released.
                RaiseEvent MFIncCounterDisableAndReleaseIndexCompleted(Me, New MFIncCounterDisableAndReleaseIndexCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels pending ...Async calls that were started with this userState, and their
        ''' completion events then report Cancelled. Blocking calls and Begin/End calls are not
        ''' affected. Shadows only re-exposes the base method.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Forwards unchanged to the base implementation, which finds the pending call by
            ' userState. Because this is Shadows, code that holds the object as
            ' SoapHttpClientProtocol reaches the same base method.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Decides whether an address counts as local for the credential rule in the constructor
        ''' and the Url setter. The host must be localhost, compared without regard to case, and the
        ''' port, explicit or the scheme default, must be 1024 or higher.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' OrElse short-circuits, so Nothing never reaches the Uri constructor below, which
            ' would reject it.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                ' Nothing is treated as not local. When the base address is unset, the Url
                ' setter's first test fails and its clearing branch is skipped.
                Return false
            End If
            ' The Uri constructor throws UriFormatException for a relative or malformed string.
            ' That exception propagates to the caller, so an unparsable address can surface from
            ' the constructor or from the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            ' Every other parsable address ends here as not local, including a remote host on any
            ' port and localhost below port 1024.
            Return false
        End Function
    End Class
    
    ''' <summary>
    ''' The status every call answers with: the function's return code and the module's system
    ''' error number. A value type, so a caller's variable holds one even when the call threw.
    ''' </summary>
    <System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://tempuri.org/MSXE170x.xsd")>  _
    Public Structure DefaultResponse
        
        ''' <summary>
        ''' The serializer matches this field to the element of the same name. Renaming it would
        ''' leave the return code at its default when an sResponse is read.
        ''' </summary>
        Public iReturnValue As Integer
        
        ''' <summary>
        ''' Same name and type as the ByRef syserrno of the Integer-returning operations. Callers
        ''' that handle both call styles read this field where the other style hands back the
        ''' parameter.
        ''' </summary>
        Public syserrno As Integer
    End Structure
    
    ''' <summary>
    ''' Signature every DigitalIOGetNumberCompleted handler must match. sender is the MSXE170x
    ''' instance, because the raising handler passes Me.
    ''' </summary>
    Public Delegate Sub DigitalIOGetNumberCompletedEventHandler(ByVal sender As Object, ByVal e As DigitalIOGetNumberCompletedEventArgs)
    
    Partial Public Class DigitalIOGetNumberCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Friend, so instances are created only by code in this assembly, such as
        ''' OnDigitalIOGetNumberOperationCompleted. Handlers receive them but cannot build their
        ''' own.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' AsyncCompletedEventArgs stores these three values and exposes them as Error,
            ' Cancelled and UserState. A handler should check Error and Cancelled before anything
            ' else.
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class
    
    ''' <summary>
    ''' The e argument derives from AsyncCompletedEventArgs. Generic code can therefore handle every
    ''' operation's completion through that base type.
    ''' </summary>
    Public Delegate Sub DigitalIOInitPortConfigurationCompletedEventHandler(ByVal sender As Object, ByVal e As DigitalIOInitPortConfigurationCompletedEventArgs)
    
    Partial Public Class DigitalIOInitPortConfigurationCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' With the event-based form, a failed request does not throw in the caller. Its
            ' exception reaches handlers through this argument instead.
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class
    
    ''' <summary>
    ''' Handlers of channel-read completions match this signature. The user state given to
    ''' DigitalIOReadChannelValueAsync is the way to learn which channel the completion belongs to.
    ''' </summary>
    Public Delegate Sub DigitalIOReadChannelValueCompletedEventHandler(ByVal sender As Object, ByVal e As DigitalIOReadChannelValueCompletedEventArgs)
    
    Partial Public Class DigitalIOReadChannelValueCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The user state passed on here is the same object the caller gave to the Async
            ' method, so reference comparison identifies the request.
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class
    
    Public Delegate Sub DigitalIOReadAllChannelsValueCompletedEventHandler(ByVal sender As Object, ByVal e As DigitalIOReadAllChannelsValueCompletedEventArgs)
    
    Partial Public Class DigitalIOReadAllChannelsValueCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class
    
    ''' <summary>
    ''' The handler type for write completions, matched by DigitalIOWriteChannelValueCompleted.
    ''' </summary>
    Public Delegate Sub DigitalIOWriteChannelValueCompletedEventHandler(ByVal sender As Object, ByVal e As DigitalIOWriteChannelValueCompletedEventArgs)
    
    Partial Public Class DigitalIOWriteChannelValueCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' A write stopped through CancelAsync arrives here with cancelled set to True, and
            ' handlers see that through Cancelled.
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class
    
    Public Delegate Sub DigitalIOWriteAllChannelsValueCompletedEventHandler(ByVal sender As Object, ByVal e As DigitalIOWriteAllChannelsValueCompletedEventArgs)
    
    Partial Public Class DigitalIOWriteAllChannelsValueCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class
    
    Public Delegate Sub DigitalIOReleasePortConfigurationCompletedEventHandler(ByVal sender As Object, ByVal e As DigitalIOReleasePortConfigurationCompletedEventArgs)
    
    Partial Public Class DigitalIOReleasePortConfigurationCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class
    
    ''' <summary>
    ''' Signature for short-circuit test completions. It has the same two-parameter shape as every
    ''' other completion delegate in this namespace.
    ''' </summary>
    Public Delegate Sub DigitalIOTestShortCircuitCompletedEventHandler(ByVal sender As Object, ByVal e As DigitalIOTestShortCircuitCompletedEventArgs)
    
    Partial Public Class DigitalIOTestShortCircuitCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Only the three base values are stored by this constructor.
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class
    
    Public Delegate Sub DigitalIORearmShortCircuitCompletedEventHandler(ByVal sender As Object, ByVal e As DigitalIORearmShortCircuitCompletedEventArgs)
    
    Partial Public Class DigitalIORearmShortCircuitCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class
    
    ''' <summary>
    ''' Handlers of watchdog start completions must match this signature. Attaching one before
    ''' calling IOWatchdogInitAndStartAsync is the only way to observe a failed start in the
    ''' event-based form.
    ''' </summary>
    Public Delegate Sub IOWatchdogInitAndStartCompletedEventHandler(ByVal sender As Object, ByVal e As IOWatchdogInitAndStartCompletedEventArgs)
    
    Partial Public Class IOWatchdogInitAndStartCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' exception is Nothing when the request completed normally. A non-Nothing value means
            ' the start request itself failed before any return code was received.
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class
    
    Public Delegate Sub IOWatchdogStopAndReleaseCompletedEventHandler(ByVal sender As Object, ByVal e As IOWatchdogStopAndReleaseCompletedEventArgs)
    
    Partial Public Class IOWatchdogStopAndReleaseCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class
    
    ''' <summary>
    ''' Handler type for watchdog status completions.
    ''' </summary>
    Public Delegate Sub IOWatchdogGetStatusAndValueCompletedEventHandler(ByVal sender As Object, ByVal e As IOWatchdogGetStatusAndValueCompletedEventArgs)
    
    Partial Public Class IOWatchdogGetStatusAndValueCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The three values are fixed when the arguments are built and do not change
            ' afterwards.
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class
    
    ''' <summary>
    ''' Handler signature for input filter completions.
    ''' </summary>
    Public Delegate Sub MFCommonSetInputsFilterCompletedEventHandler(ByVal sender As Object, ByVal e As MFCommonSetInputsFilterCompletedEventArgs)
    
    Partial Public Class MFCommonSetInputsFilterCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class
    
    Public Delegate Sub MFCommonReferenceVoltageActivationCompletedEventHandler(ByVal sender As Object, ByVal e As MFCommonReferenceVoltageActivationCompletedEventArgs)
    
    Partial Public Class MFCommonReferenceVoltageActivationCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class
    
    ''' <summary>
    ''' Handler type for counter-count completions. It has the same shape as
    ''' DigitalIOGetNumberCompletedEventHandler, but the two are separate types and cannot be
    ''' swapped.
    ''' </summary>
    Public Delegate Sub MFIncCounterGetNumberCompletedEventHandler(ByVal sender As Object, ByVal e As MFIncCounterGetNumberCompletedEventArgs)
    
    Partial Public Class MFIncCounterGetNumberCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Arguments for counter-count completions carry the same three base values as every
            ' other completion in this namespace.
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class
    
    Public Delegate Sub MFIncCounterInitCompletedEventHandler(ByVal sender As Object, ByVal e As MFIncCounterInitCompletedEventArgs)
    
    Partial Public Class MFIncCounterInitCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class
    
    Public Delegate Sub MFIncCounterReleaseCompletedEventHandler(ByVal sender As Object, ByVal e As MFIncCounterReleaseCompletedEventArgs)
    
    Partial Public Class MFIncCounterReleaseCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class
    
    Public Delegate Sub MFIncCounterSetFIFO0LevelCompletedEventHandler(ByVal sender As Object, ByVal e As MFIncCounterSetFIFO0LevelCompletedEventArgs)
    
    Partial Public Class MFIncCounterSetFIFO0LevelCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class
    
    ''' <summary>
    ''' Handler signature for 32-bit read completions.
    ''' </summary>
    Public Delegate Sub MFIncCounterRead32BitValueCompletedEventHandler(ByVal sender As Object, ByVal e As MFIncCounterRead32BitValueCompletedEventArgs)
    
    Partial Public Class MFIncCounterRead32BitValueCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The user state passed on here lets handlers match a completion to the module read,
            ' when the caller used the module index as user state.
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class
    
    Public Delegate Sub MFIncCounterWrite32BitValueCompletedEventHandler(ByVal sender As Object, ByVal e As MFIncCounterWrite32BitValueCompletedEventArgs)
    
    Partial Public Class MFIncCounterWrite32BitValueCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class
    
    Public Delegate Sub MFIncCounterClearCompletedEventHandler(ByVal sender As Object, ByVal e As MFIncCounterClearCompletedEventArgs)
    
    Partial Public Class MFIncCounterClearCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class
    
    ''' <summary>
    ''' Handler signature for compare-logic setup completions.
    ''' </summary>
    Public Delegate Sub MFIncCounterInitAndEnableCompareLogicCompletedEventHandler(ByVal sender As Object, ByVal e As MFIncCounterInitAndEnableCompareLogicCompletedEventArgs)
    
    Partial Public Class MFIncCounterInitAndEnableCompareLogicCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class
    
    Public Delegate Sub MFIncCounterDisableAndReleaseCompareLogicCompletedEventHandler(ByVal sender As Object, ByVal e As MFIncCounterDisableAndReleaseCompareLogicCompletedEventArgs)
    
    Partial Public Class MFIncCounterDisableAndReleaseCompareLogicCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class
    
    Public Delegate Sub MFIncCounterInitAndEnableLatchRegisterCompletedEventHandler(ByVal sender As Object, ByVal e As MFIncCounterInitAndEnableLatchRegisterCompletedEventArgs)
    
    Partial Public Class MFIncCounterInitAndEnableLatchRegisterCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' A failed latch setup reaches handlers through the exception argument. The Integer
            ' code and syserrno are not involved at this level.
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class
    
    Public Delegate Sub MFIncCounterDisableAndReleaseLatchRegisterCompletedEventHandler(ByVal sender As Object, ByVal e As MFIncCounterDisableAndReleaseLatchRegisterCompletedEventArgs)
    
    Partial Public Class MFIncCounterDisableAndReleaseLatchRegisterCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class
    
    Public Delegate Sub MFIncCounterInitAndEnableFrequencyMeasurementCompletedEventHandler(ByVal sender As Object, ByVal e As MFIncCounterInitAndEnableFrequencyMeasurementCompletedEventArgs)
    
    Partial Public Class MFIncCounterInitAndEnableFrequencyMeasurementCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class
    
    Public Delegate Sub MFIncCounterDisableAndReleaseFrequencyMeasurementCompletedEventHandler(ByVal sender As Object, ByVal e As MFIncCounterDisableAndReleaseFrequencyMeasurementCompletedEventArgs)
    
    Partial Public Class MFIncCounterDisableAndReleaseFrequencyMeasurementCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class
    
    Public Delegate Sub MFIncCounterInitAndEnableIndexCompletedEventHandler(ByVal sender As Object, ByVal e As MFIncCounterInitAndEnableIndexCompletedEventArgs)
    
    Partial Public Class MFIncCounterInitAndEnableIndexCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class
    
    ''' <summary>
    ''' Last handler type, for index release completions. Every operation here has exactly one such
    ''' delegate, and every completion event is declared with it.
    ''' </summary>
    Public Delegate Sub MFIncCounterDisableAndReleaseIndexCompletedEventHandler(ByVal sender As Object, ByVal e As MFIncCounterDisableAndReleaseIndexCompletedEventArgs)
    
    Partial Public Class MFIncCounterDisableAndReleaseIndexCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The same three-value base call closes out every event-arguments class in this
            ' namespace.
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class
    
End Namespace
