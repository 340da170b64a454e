Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace WebReference
    
    ''' <summary>
    ''' One SOAP client for the Gozer service binding. Every service operation appears here as a
    ''' blocking method, two Async overloads, a cached completion callback and a Completed event.
    ''' The binding namespace must match the namespace the service expects, because each operation
    ''' attribute repeats it for its request and response elements.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="GozerSoap", [Namespace]:="http://services.example/Services/Gozer")>  _
    Public Class Gozer
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' These callback fields start as Nothing. Each one is filled on the first Async call of
        ''' its operation and then reused for every later call. There is one field per operation, so
        ''' each completion is routed to its own Completed event.
        ''' </summary>
        Private getSecurGKeyOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Holds the completion callback for getFVMSKeyAsync. It stays Nothing until the overload
        ''' that takes userState first runs on this instance.
        ''' </summary>
        Private getFVMSKeyOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion callback for getSCSKeyAsync. It is filled lazily and afterwards always points
        ''' at OngetSCSKeyOperationCompleted.
        ''' </summary>
        Private getSCSKeyOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached delegate for getNDMSKeyAsync. Only that overload ever assigns it.
        ''' </summary>
        Private getNDMSKeyOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached callback for GetKeyByMIDAsync. It keeps GetKeyByMID completions apart from those
        ''' of every other operation.
        ''' </summary>
        Private GetKeyByMIDOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for GetEnglishNameByMIDAsync, created on that operation's first asynchronous
        ''' call.
        ''' </summary>
        Private GetEnglishNameByMIDOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for GetMIDBySerialAsync. Its completions end in GetMIDBySerialCompleted.
        ''' </summary>
        Private GetMIDBySerialOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached delegate for getDVRSerialFromMRIDAsync, built once per client instance.
        ''' </summary>
        Private getDVRSerialFromMRIDOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for checkForRegMasterRecordAsync. It is Nothing until first use.
        ''' </summary>
        Private checkForRegMasterRecordOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for getSWRegMasterRecordIDAsync, reused by every later asynchronous call of
        ''' that operation.
        ''' </summary>
        Private getSWRegMasterRecordIDOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for writeDVRSerialAsync. It routes completions to
        ''' OnwriteDVRSerialOperationCompleted.
        ''' </summary>
        Private writeDVRSerialOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached delegate for getUnlockCodeAsync.
        ''' </summary>
        Private getUnlockCodeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for createSWRegMasterRecordAsync, created on demand.
        ''' </summary>
        Private createSWRegMasterRecordOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for isValidDVRSerialNumberAsync. It is separate from the isValidSerialNumber
        ''' callback below.
        ''' </summary>
        Private isValidDVRSerialNumberOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for isValidSerialNumberAsync.
        ''' </summary>
        Private isValidSerialNumberOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for isDVRSNAsync, set by its first asynchronous call.
        ''' </summary>
        Private isDVRSNOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for fetchDVRSerialAsync. Its completions reach fetchDVRSerialCompleted.
        ''' </summary>
        Private fetchDVRSerialOperationCompleted As System.Threading.SendOrPostCallback
        
        Private IsDVRSerialNeededOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for getRegistrationTypeAsync.
        ''' </summary>
        Private getRegistrationTypeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for isSWRegLimitExceededAsync, built lazily.
        ''' </summary>
        Private isSWRegLimitExceededOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for getSoftwareTypeAsync.
        ''' </summary>
        Private getSoftwareTypeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for getPublicIPAsync, the one operation that sends no arguments.
        ''' </summary>
        Private getPublicIPOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for generatePCOSerialAsync.
        ''' </summary>
        Private generatePCOSerialOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for WriteSerialToDBAsync.
        ''' </summary>
        Private WriteSerialToDBOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for writeCustomerInfoAsync. That is the eleven-argument operation.
        ''' </summary>
        Private writeCustomerInfoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for WriteToTblCompanyUsersAsync.
        ''' </summary>
        Private WriteToTblCompanyUsersOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for ValidateMultipleRegistrationsAsync. It completes with an Integer result.
        ''' </summary>
        Private ValidateMultipleRegistrationsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for WriteCompanyCodeAsync.
        ''' </summary>
        Private WriteCompanyCodeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for logthisDemoRegistrationAsync. That is the twelve-argument operation.
        ''' </summary>
        Private logthisDemoRegistrationOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for getHFVMSRKeyAsync, the six-string key operation.
        ''' </summary>
        Private getHFVMSRKeyOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for getHFVMSRKeyDEMOAsync. The upper-case DEMO in its name matches the
        ''' operation.
        ''' </summary>
        Private getHFVMSRKeyDEMOOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for getHNVR4KeyAsync.
        ''' </summary>
        Private getHNVR4KeyOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for getHNVR4KeyDEMOAsync.
        ''' </summary>
        Private getHNVR4KeyDEMOOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for getHNVR16KeyAsync.
        ''' </summary>
        Private getHNVR16KeyOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for getHNVR16KeyDemoAsync. Here the name uses a mixed-case Demo.
        ''' </summary>
        Private getHNVR16KeyDemoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for getTNVR4KeyAsync.
        ''' </summary>
        Private getTNVR4KeyOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for getTNVR4KeyDemoAsync.
        ''' </summary>
        Private getTNVR4KeyDemoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for getTNVR16KeyAsync.
        ''' </summary>
        Private getTNVR16KeyOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for getTNVR16KeyDemoAsync.
        ''' </summary>
        Private getTNVR16KeyDemoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for getONVR4KeyAsync.
        ''' </summary>
        Private getONVR4KeyOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for getONVR4KeyDemoAsync.
        ''' </summary>
        Private getONVR4KeyDemoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for getONVR16KeyAsync.
        ''' </summary>
        Private getONVR16KeyOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for getONVR16KeyDemoAsync.
        ''' </summary>
        Private getONVR16KeyDemoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for getOPOS1KeyDemoAsync. It is the first of four OPOS demo callbacks.
        ''' </summary>
        Private getOPOS1KeyDemoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for getOPOS2KeyDemoAsync.
        ''' </summary>
        Private getOPOS2KeyDemoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for getOPOS3KeyDemoAsync.
        ''' </summary>
        Private getOPOS3KeyDemoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for getOPOS4KeyDemoAsync. This is the last of the per-operation callback
        ''' fields.
        ''' </summary>
        Private getOPOS4KeyDemoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True when the caller chose UseDefaultCredentials, or when the endpoint was not local at
        ''' construction. False only while the constructor switched default credentials on by itself
        ''' for a local endpoint. Only in that False state may the Url setter switch them off again.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' The Url is set before credentials are decided, so the decision rests on the configured
        ''' address. A localhost endpoint on port 1024 or higher gets the current Windows
        ''' credentials. Any other endpoint leaves the credentials as the base class set them.
        ''' </summary>
        Public Sub New()
            ' The base constructor runs first. Its default Url and credential settings therefore
            ' exist before this constructor reads or replaces them.
            MyBase.New
            ' This assignment goes through the shadowing Url setter below, not straight to the
            ' base property.
            Me.Url = Global.Hydra.My.MySettings.Default.Hydra_WebReference_Gozer
            ' Me.Url now reads back the configured address through MyBase.Url. For example, an
            ' address on localhost port 8080 takes the first branch. The same host on the default
            ' port 80, or any other host, takes the Else branch.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' The shadowing UseDefaultCredentials setter also sets
                ' useDefaultCredentialsSetExplicitly to True, so the next line must come after
                ' this one.
                Me.UseDefaultCredentials = true
                ' Resetting the flag marks these credentials as automatic. A later move to a
                ' non-local Url can then switch them off again.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' A non-local endpoint counts as an explicit choice, so later Url changes never
                ' alter credentials for this instance.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' This property is Shadows, not Overrides. Code that holds the client through a base-class
        ''' reference sets the base Url directly and skips the credential check below.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                ' The getter keeps no value of its own. It always reports the base property, even
                ' after a caller sets the Url through a base-class reference.
                Return MyBase.Url
            End Get
            Set
                ' The old address is read from MyBase.Url before the assignment on the last line
                ' of this setter. Moving that assignment above this test would compare the new
                ' address with itself. For example, going from localhost:8080 to a remote host
                ' with automatic credentials turns default credentials off, and going from one
                ' remote host to another changes nothing.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' This writes the base property directly so that
                    ' useDefaultCredentialsSetExplicitly stays False. Going through
                    ' Me.UseDefaultCredentials would mark the change as the caller's choice.
                    ' Nothing in this class switches default credentials back on when the Url
                    ' later returns to localhost.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The new address is stored only after the credential test, and only if
                ' IsLocalFileSystemWebService did not throw on value. Every later Invoke and
                ' InvokeAsync on this instance sends to this address.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any assignment, even of the current value, marks the credentials as explicitly chosen.
        ''' After that, Url changes never touch them again.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                ' Reading returns the base value, whether the constructor, the Url setter or a
                ' caller last changed it.
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' The caller's choice goes to the base class before the flag changes.
                MyBase.UseDefaultCredentials = value
                ' The flag is set on every assignment, True or False. After that, the second
                ' condition of the Url setter's test is always False, so Url changes leave
                ' credentials alone.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Completed events are raised only for calls started through the Async overloads, never
        ''' for the blocking methods. The event-based pattern runs handlers through the
        ''' synchronization context captured when the Async call started. A call started on the
        ''' Windows Forms UI thread therefore completes on that thread.
        ''' </summary>
        Public Event getSecurGKeyCompleted As getSecurGKeyCompletedEventHandler
        
        ''' <summary>
        ''' Raised by OngetFVMSKeyOperationCompleted when a getFVMSKeyAsync call ends, with this
        ''' client as sender.
        ''' </summary>
        Public Event getFVMSKeyCompleted As getFVMSKeyCompletedEventHandler
        
        ''' <summary>
        ''' Raised from OngetSCSKeyOperationCompleted. It is the only place where a getSCSKeyAsync
        ''' outcome appears.
        ''' </summary>
        Public Event getSCSKeyCompleted As getSCSKeyCompletedEventHandler
        
        ''' <summary>
        ''' Raised after each getNDMSKeyAsync call finishes, fails or is cancelled.
        ''' </summary>
        Public Event getNDMSKeyCompleted As getNDMSKeyCompletedEventHandler
        
        ''' <summary>
        ''' Raised by OnGetKeyByMIDOperationCompleted for calls made through GetKeyByMIDAsync.
        ''' </summary>
        Public Event GetKeyByMIDCompleted As GetKeyByMIDCompletedEventHandler
        
        ''' <summary>
        ''' Raised when a GetEnglishNameByMIDAsync call ends.
        ''' </summary>
        Public Event GetEnglishNameByMIDCompleted As GetEnglishNameByMIDCompletedEventHandler
        
        ''' <summary>
        ''' Raised when a GetMIDBySerialAsync call ends. The Integer result travels inside the
        ''' results array.
        ''' </summary>
        Public Event GetMIDBySerialCompleted As GetMIDBySerialCompletedEventHandler
        
        ''' <summary>
        ''' Raised when a getDVRSerialFromMRIDAsync call ends.
        ''' </summary>
        Public Event getDVRSerialFromMRIDCompleted As getDVRSerialFromMRIDCompletedEventHandler
        
        ''' <summary>
        ''' Raised when a checkForRegMasterRecordAsync call ends. The Boolean answer travels inside
        ''' the results array.
        ''' </summary>
        Public Event checkForRegMasterRecordCompleted As checkForRegMasterRecordCompletedEventHandler
        
        ''' <summary>
        ''' Raised when a getSWRegMasterRecordIDAsync call ends.
        ''' </summary>
        Public Event getSWRegMasterRecordIDCompleted As getSWRegMasterRecordIDCompletedEventHandler
        
        ''' <summary>
        ''' Raised when a writeDVRSerialAsync call ends.
        ''' </summary>
        Public Event writeDVRSerialCompleted As writeDVRSerialCompletedEventHandler
        
        ''' <summary>
        ''' Raised when a getUnlockCodeAsync call ends.
        ''' </summary>
        Public Event getUnlockCodeCompleted As getUnlockCodeCompletedEventHandler
        
        ''' <summary>
        ''' Raised when a createSWRegMasterRecordAsync call ends.
        ''' </summary>
        Public Event createSWRegMasterRecordCompleted As createSWRegMasterRecordCompletedEventHandler
        
        ''' <summary>
        ''' Raised when an isValidDVRSerialNumberAsync call ends.
        ''' </summary>
        Public Event isValidDVRSerialNumberCompleted As isValidDVRSerialNumberCompletedEventHandler
        
        ''' <summary>
        ''' Raised when an isValidSerialNumberAsync call ends. It is a separate event from the DVR
        ''' check above.
        ''' </summary>
        Public Event isValidSerialNumberCompleted As isValidSerialNumberCompletedEventHandler
        
        ''' <summary>
        ''' Raised when an isDVRSNAsync call ends.
        ''' </summary>
        Public Event isDVRSNCompleted As isDVRSNCompletedEventHandler
        
        ''' <summary>
        ''' Raised when a fetchDVRSerialAsync call ends.
        ''' </summary>
        Public Event fetchDVRSerialCompleted As fetchDVRSerialCompletedEventHandler
        
        ''' <summary>
        ''' Raised when an IsDVRSerialNeededAsync call ends.
        ''' </summary>
        Public Event IsDVRSerialNeededCompleted As IsDVRSerialNeededCompletedEventHandler
        
        ''' <summary>
        ''' Raised when a getRegistrationTypeAsync call ends.
        ''' </summary>
        Public Event getRegistrationTypeCompleted As getRegistrationTypeCompletedEventHandler
        
        ''' <summary>
        ''' Raised when an isSWRegLimitExceededAsync call ends.
        ''' </summary>
        Public Event isSWRegLimitExceededCompleted As isSWRegLimitExceededCompletedEventHandler
        
        ''' <summary>
        ''' Raised when a getSoftwareTypeAsync call ends.
        ''' </summary>
        Public Event getSoftwareTypeCompleted As getSoftwareTypeCompletedEventHandler
        
        ''' <summary>
        ''' Raised when a getPublicIPAsync call ends.
        ''' </summary>
        Public Event getPublicIPCompleted As getPublicIPCompletedEventHandler
        
        ''' <summary>
        ''' Raised when a generatePCOSerialAsync call ends.
        ''' </summary>
        Public Event generatePCOSerialCompleted As generatePCOSerialCompletedEventHandler
        
        ''' <summary>
        ''' Raised when a WriteSerialToDBAsync call ends.
        ''' </summary>
        Public Event WriteSerialToDBCompleted As WriteSerialToDBCompletedEventHandler
        
        ''' <summary>
        ''' Raised when a writeCustomerInfoAsync call ends.
        ''' </summary>
        Public Event writeCustomerInfoCompleted As writeCustomerInfoCompletedEventHandler
        
        ''' <summary>
        ''' Raised when a WriteToTblCompanyUsersAsync call ends.
        ''' </summary>
        Public Event WriteToTblCompanyUsersCompleted As WriteToTblCompanyUsersCompletedEventHandler
        
        ''' <summary>
        ''' Raised when a ValidateMultipleRegistrationsAsync call ends.
        ''' </summary>
        Public Event ValidateMultipleRegistrationsCompleted As ValidateMultipleRegistrationsCompletedEventHandler
        
        ''' <summary>
        ''' Raised when a WriteCompanyCodeAsync call ends.
        ''' </summary>
        Public Event WriteCompanyCodeCompleted As WriteCompanyCodeCompletedEventHandler
        
        ''' <summary>
        ''' Raised when a logthisDemoRegistrationAsync call ends.
        ''' </summary>
        Public Event logthisDemoRegistrationCompleted As logthisDemoRegistrationCompletedEventHandler
        
        ''' <summary>
        ''' Raised when a getHFVMSRKeyAsync call ends.
        ''' </summary>
        Public Event getHFVMSRKeyCompleted As getHFVMSRKeyCompletedEventHandler
        
        ''' <summary>
        ''' Raised when a getHFVMSRKeyDEMOAsync call ends.
        ''' </summary>
        Public Event getHFVMSRKeyDEMOCompleted As getHFVMSRKeyDEMOCompletedEventHandler
        
        ''' <summary>
        ''' Raised when a getHNVR4KeyAsync call ends.
        ''' </summary>
        Public Event getHNVR4KeyCompleted As getHNVR4KeyCompletedEventHandler
        
        ''' <summary>
        ''' Raised when a getHNVR4KeyDEMOAsync call ends.
        ''' </summary>
        Public Event getHNVR4KeyDEMOCompleted As getHNVR4KeyDEMOCompletedEventHandler
        
        ''' <summary>
        ''' Raised when a getHNVR16KeyAsync call ends.
        ''' </summary>
        Public Event getHNVR16KeyCompleted As getHNVR16KeyCompletedEventHandler
        
        ''' <summary>
        ''' Raised when a getHNVR16KeyDemoAsync call ends.
        ''' </summary>
        Public Event getHNVR16KeyDemoCompleted As getHNVR16KeyDemoCompletedEventHandler
        
        ''' <summary>
        ''' Raised when a getTNVR4KeyAsync call ends.
        ''' </summary>
        Public Event getTNVR4KeyCompleted As getTNVR4KeyCompletedEventHandler
        
        ''' <summary>
        ''' Raised when a getTNVR4KeyDemoAsync call ends.
        ''' </summary>
        Public Event getTNVR4KeyDemoCompleted As getTNVR4KeyDemoCompletedEventHandler
        
        ''' <summary>
        ''' Raised when a getTNVR16KeyAsync call ends.
        ''' </summary>
        Public Event getTNVR16KeyCompleted As getTNVR16KeyCompletedEventHandler
        
        ''' <summary>
        ''' Raised when a getTNVR16KeyDemoAsync call ends.
        ''' </summary>
        Public Event getTNVR16KeyDemoCompleted As getTNVR16KeyDemoCompletedEventHandler
        
        ''' <summary>
        ''' Raised when a getONVR4KeyAsync call ends.
        ''' </summary>
        Public Event getONVR4KeyCompleted As getONVR4KeyCompletedEventHandler
        
        ''' <summary>
        ''' Raised when a getONVR4KeyDemoAsync call ends.
        ''' </summary>
        Public Event getONVR4KeyDemoCompleted As getONVR4KeyDemoCompletedEventHandler
        
        ''' <summary>
        ''' Raised when a getONVR16KeyAsync call ends.
        ''' </summary>
        Public Event getONVR16KeyCompleted As getONVR16KeyCompletedEventHandler
        
        ''' <summary>
        ''' Raised when a getONVR16KeyDemoAsync call ends.
        ''' </summary>
        Public Event getONVR16KeyDemoCompleted As getONVR16KeyDemoCompletedEventHandler
        
        ''' <summary>
        ''' Raised when a getOPOS1KeyDemoAsync call ends.
        ''' </summary>
        Public Event getOPOS1KeyDemoCompleted As getOPOS1KeyDemoCompletedEventHandler
        
        ''' <summary>
        ''' Raised when a getOPOS2KeyDemoAsync call ends.
        ''' </summary>
        Public Event getOPOS2KeyDemoCompleted As getOPOS2KeyDemoCompletedEventHandler
        
        ''' <summary>
        ''' Raised when a getOPOS3KeyDemoAsync call ends.
        ''' </summary>
        Public Event getOPOS3KeyDemoCompleted As getOPOS3KeyDemoCompletedEventHandler
        
        ''' <summary>
        ''' Raised when a getOPOS4KeyDemoAsync call ends. It is the last Completed event in the
        ''' class.
        ''' </summary>
        Public Event getOPOS4KeyDemoCompleted As getOPOS4KeyDemoCompletedEventHandler
        
        ''' <summary>
        ''' The attribute fixes the SOAPAction and the request and response namespaces. With Literal
        ''' use and Wrapped style, the request element is named after the operation and each
        ''' argument becomes a child element named after its parameter. Renaming a parameter changes
        ''' the message the service receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/Services/Gozer/getSecurGKey", RequestNamespace:="http://services.example/Services/Gozer", ResponseNamespace:="http://services.example/Services/Gozer", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getSecurGKey(ByVal myUserKey As String, ByVal vMID As String, ByVal myIP As String, ByVal mySerialNumber As String, ByVal mySWRegID As String) As String
            ' Invoke looks up this method's metadata by the name string, so the string must equal
            ' the method name exactly. The array must list the arguments in parameter order with
            ' the same count. The call blocks the calling thread until a response or failure. A
            ' SOAP fault surfaces as a SoapException, and a transport failure as a WebException.
            Dim results() As Object = Me.Invoke("getSecurGKey", New Object() {myUserKey, vMID, myIP, mySerialNumber, mySWRegID})
            ' The first element of results holds the operation's return value. This method has no
            ' ByRef parameters, so nothing else is read from the array.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' This overload passes Nothing as userState.
        ''' </summary>
        Public Overloads Sub getSecurGKeyAsync(ByVal myUserKey As String, ByVal vMID As String, ByVal myIP As String, ByVal mySerialNumber As String, ByVal mySWRegID As String)
            ' Every call made through this overload reaches handlers with Nothing as UserState.
            ' Handlers therefore cannot tell two such calls apart by that value.
            Me.getSecurGKeyAsync(myUserKey, vMID, myIP, mySerialNumber, mySWRegID, Nothing)
        End Sub
        
        ''' <summary>
        ''' A non-Nothing userState must differ from that of every call still pending on this
        ''' instance. CancelAsync uses the same value to find the call.
        ''' </summary>
        Public Overloads Sub getSecurGKeyAsync(ByVal myUserKey As String, ByVal vMID As String, ByVal myIP As String, ByVal mySerialNumber As String, ByVal mySWRegID As String, ByVal userState As Object)
            ' The delegate is created once and then reused for every later getSecurGKey call.
            If (Me.getSecurGKeyOperationCompleted Is Nothing) Then
                ' AddressOf binds the delegate to this instance. Completions therefore return to
                ' this object's handler method and its event, not to another client.
                Me.getSecurGKeyOperationCompleted = AddressOf Me.OngetSecurGKeyOperationCompleted
            End If
            ' This returns at once. The outcome arrives only through getSecurGKeyCompleted.
            Me.InvokeAsync("getSecurGKey", New Object() {myUserKey, vMID, myIP, mySerialNumber, mySWRegID}, Me.getSecurGKeyOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This runs when the asynchronous call ends, whether it succeeded, failed or was
        ''' cancelled.
        ''' </summary>
        Private Sub OngetSecurGKeyOperationCompleted(ByVal arg As Object)
            ' getSecurGKeyCompletedEvent is the hidden delegate field Visual Basic creates for the
            ' event. Is binds tighter than Not, so Not negates the whole Is Nothing test. With no
            ' handler attached, the result and any error of the call are dropped without notice.
            If (Not (Me.getSecurGKeyCompletedEvent) Is Nothing) Then
                ' InvokeAsync hands the callback an InvokeCompletedEventArgs, which makes this
                ' cast hold.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results is the same array the blocking call returns. Error is set when the call
                ' failed, and Cancelled is set after CancelAsync.
                RaiseEvent getSecurGKeyCompleted(Me, New getSecurGKeyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends three strings in this order: user key, user name, IP. Unlike getSecurGKey, this
        ''' sends no serial number and no registration ID.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/Services/Gozer/getFVMSKey", RequestNamespace:="http://services.example/Services/Gozer", ResponseNamespace:="http://services.example/Services/Gozer", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getFVMSKey(ByVal myUserKey As String, ByVal myUserName As String, ByVal myIP As String) As String
            ' The call blocks until the reply arrives. The three values are matched to request
            ' elements by their place in the array, so the array must keep the order myUserKey,
            ' myUserName, myIP.
            Dim results() As Object = Me.Invoke("getFVMSKey", New Object() {myUserKey, myUserName, myIP})
            ' The key comes from the first results slot. If that slot is Nothing, CType hands
            ' Nothing to the caller rather than throwing.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub getFVMSKeyAsync(ByVal myUserKey As String, ByVal myUserName As String, ByVal myIP As String)
            ' The short form adds Nothing as a fourth argument and changes nothing else.
            Me.getFVMSKeyAsync(myUserKey, myUserName, myIP, Nothing)
        End Sub
        
        Public Overloads Sub getFVMSKeyAsync(ByVal myUserKey As String, ByVal myUserName As String, ByVal myIP As String, ByVal userState As Object)
            ' The test keeps the delegate to one instance per client, however many getFVMSKeyAsync
            ' calls are made.
            If (Me.getFVMSKeyOperationCompleted Is Nothing) Then
                ' From here on, every getFVMSKey completion runs OngetFVMSKeyOperationCompleted on
                ' this client.
                Me.getFVMSKeyOperationCompleted = AddressOf Me.OngetFVMSKeyOperationCompleted
            End If
            ' Control returns at once. The reply later passes through the cached callback and then
            ' the getFVMSKeyCompleted event.
            Me.InvokeAsync("getFVMSKey", New Object() {myUserKey, myUserName, myIP}, Me.getFVMSKeyOperationCompleted, userState)
        End Sub
        
        Private Sub OngetFVMSKeyOperationCompleted(ByVal arg As Object)
            ' With no handler attached, a finished getFVMSKey call ends here and its outcome is
            ' lost.
            If (Not (Me.getFVMSKeyCompletedEvent) Is Nothing) Then
                ' The callback argument is typed Object. The base class supplies an
                ' InvokeCompletedEventArgs, so the cast holds for calls started by
                ' getFVMSKeyAsync.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event args receive results, error, cancelled flag and userState in that
                ' order, taken straight from invokeArgs.
                RaiseEvent getFVMSKeyCompleted(Me, New getFVMSKeyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same three-string shape and order as getFVMSKey. Only the operation name differs, so the
        ''' two calls are not interchangeable.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/Services/Gozer/getSCSKey", RequestNamespace:="http://services.example/Services/Gozer", ResponseNamespace:="http://services.example/Services/Gozer", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getSCSKey(ByVal myUserKey As String, ByVal myUserName As String, ByVal myIP As String) As String
            ' This blocks like getFVMSKey, with the same three strings in the same positions, but
            ' under the getSCSKey element and action.
            Dim results() As Object = Me.Invoke("getSCSKey", New Object() {myUserKey, myUserName, myIP})
            ' The string answer is the first results entry. A Nothing entry reaches the caller as
            ' Nothing.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub getSCSKeyAsync(ByVal myUserKey As String, ByVal myUserName As String, ByVal myIP As String)
            ' Forwards with Nothing as userState, which handlers then see as UserState.
            Me.getSCSKeyAsync(myUserKey, myUserName, myIP, Nothing)
        End Sub
        
        Public Overloads Sub getSCSKeyAsync(ByVal myUserKey As String, ByVal myUserName As String, ByVal myIP As String, ByVal userState As Object)
            ' The delegate is created only when the field is still Nothing, which is on the first
            ' asynchronous getSCSKey call.
            If (Me.getSCSKeyOperationCompleted Is Nothing) Then
                Me.getSCSKeyOperationCompleted = AddressOf Me.OngetSCSKeyOperationCompleted
            End If
            ' Starts the request and returns. The result reaches callers only through
            ' getSCSKeyCompleted.
            Me.InvokeAsync("getSCSKey", New Object() {myUserKey, myUserName, myIP}, Me.getSCSKeyOperationCompleted, userState)
        End Sub
        
        Private Sub OngetSCSKeyOperationCompleted(ByVal arg As Object)
            ' Skips the event when nobody has subscribed, so an unobserved failure raises nothing.
            If (Not (Me.getSCSKeyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler receives this client as sender and the four values from the finished
                ' call.
                RaiseEvent getSCSKeyCompleted(Me, New getSCSKeyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same three-string shape as getFVMSKey and getSCSKey.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/Services/Gozer/getNDMSKey", RequestNamespace:="http://services.example/Services/Gozer", ResponseNamespace:="http://services.example/Services/Gozer", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getNDMSKey(ByVal myUserKey As String, ByVal myUserName As String, ByVal myIP As String) As String
            ' The request carries three strings in the order user key, user name, IP, and the call
            ' blocks until the reply or a failure.
            Dim results() As Object = Me.Invoke("getNDMSKey", New Object() {myUserKey, myUserName, myIP})
            ' The first results slot holds the returned string.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub getNDMSKeyAsync(ByVal myUserKey As String, ByVal myUserName As String, ByVal myIP As String)
            ' Adds Nothing as userState and forwards.
            Me.getNDMSKeyAsync(myUserKey, myUserName, myIP, Nothing)
        End Sub
        
        Public Overloads Sub getNDMSKeyAsync(ByVal myUserKey As String, ByVal myUserName As String, ByVal myIP As String, ByVal userState As Object)
            ' The callback is created only once per instance.
            If (Me.getNDMSKeyOperationCompleted Is Nothing) Then
                Me.getNDMSKeyOperationCompleted = AddressOf Me.OngetNDMSKeyOperationCompleted
            End If
            ' Non-blocking. The outcome arrives through OngetNDMSKeyOperationCompleted.
            Me.InvokeAsync("getNDMSKey", New Object() {myUserKey, myUserName, myIP}, Me.getNDMSKeyOperationCompleted, userState)
        End Sub
        
        Private Sub OngetNDMSKeyOperationCompleted(ByVal arg As Object)
            ' Nothing happens for a finished call when getNDMSKeyCompleted has no handler.
            If (Not (Me.getNDMSKeyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The arguments are passed in the order the event args constructor takes them:
                ' results, error, cancelled, userState.
                RaiseEvent getNDMSKeyCompleted(Me, New getNDMSKeyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' vMID is sent as an integer here, while getSecurGKey sends vMID as a string. The element
        ''' type in the message differs between the two operations. The DVR serial number is the
        ''' sixth and last argument.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/Services/Gozer/GetKeyByMID", RequestNamespace:="http://services.example/Services/Gozer", ResponseNamespace:="http://services.example/Services/Gozer", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetKeyByMID(ByVal myUserKey As String, ByVal vMID As Integer, ByVal myIP As String, ByVal mySerialNumber As String, ByVal mySWRegID As String, ByVal myDVRSerialNumber As String) As String
            ' All six arguments except vMID are strings. Swapping two of them still compiles but
            ' sends each value under the wrong element.
            Dim results() As Object = Me.Invoke("GetKeyByMID", New Object() {myUserKey, vMID, myIP, mySerialNumber, mySWRegID, myDVRSerialNumber})
            ' Whatever integer vMID held, the answer is read back as a string from the first
            ' results slot.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' This overload takes the same six values as GetKeyByMID but gives no userState.
        ''' </summary>
        Public Overloads Sub GetKeyByMIDAsync(ByVal myUserKey As String, ByVal vMID As Integer, ByVal myIP As String, ByVal mySerialNumber As String, ByVal mySWRegID As String, ByVal myDVRSerialNumber As String)
            ' The six values pass through unchanged, followed by Nothing as userState.
            Me.GetKeyByMIDAsync(myUserKey, vMID, myIP, mySerialNumber, mySWRegID, myDVRSerialNumber, Nothing)
        End Sub
        
        Public Overloads Sub GetKeyByMIDAsync(ByVal myUserKey As String, ByVal vMID As Integer, ByVal myIP As String, ByVal mySerialNumber As String, ByVal mySWRegID As String, ByVal myDVRSerialNumber As String, ByVal userState As Object)
            ' The first GetKeyByMIDAsync call on this instance fills the cache, and later calls
            ' reuse it.
            If (Me.GetKeyByMIDOperationCompleted Is Nothing) Then
                Me.GetKeyByMIDOperationCompleted = AddressOf Me.OnGetKeyByMIDOperationCompleted
            End If
            ' The boxed Integer vMID sits second in the array, between the user key and the IP.
            ' The order must match the blocking call.
            Me.InvokeAsync("GetKeyByMID", New Object() {myUserKey, vMID, myIP, mySerialNumber, mySWRegID, myDVRSerialNumber}, Me.GetKeyByMIDOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetKeyByMIDOperationCompleted(ByVal arg As Object)
            ' Without a handler, the key produced by an asynchronous GetKeyByMID call is never
            ' seen.
            If (Not (Me.GetKeyByMIDCompletedEvent) Is Nothing) Then
                ' The base class always passes InvokeCompletedEventArgs here, so the cast does not
                ' fail.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The results array, error, Cancelled flag and UserState go into a
                ' GetKeyByMIDCompletedEventArgs for the handler.
                RaiseEvent GetKeyByMIDCompleted(Me, New GetKeyByMIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes only the integer vMID, the same type GetKeyByMID sends.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/Services/Gozer/GetEnglishNameByMID", RequestNamespace:="http://services.example/Services/Gozer", ResponseNamespace:="http://services.example/Services/Gozer", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetEnglishNameByMID(ByVal vMID As Integer) As String
            ' One boxed Integer is the whole request. A value such as 0 is still sent as an
            ' element, because Integer cannot be Nothing.
            Dim results() As Object = Me.Invoke("GetEnglishNameByMID", New Object() {vMID})
            ' The name string is the first results entry. If that entry is Nothing, CType passes
            ' Nothing through to the caller.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetEnglishNameByMIDAsync(ByVal vMID As Integer)
            ' Forwards the Integer with Nothing as userState.
            Me.GetEnglishNameByMIDAsync(vMID, Nothing)
        End Sub
        
        Public Overloads Sub GetEnglishNameByMIDAsync(ByVal vMID As Integer, ByVal userState As Object)
            ' The delegate is built on the first call only.
            If (Me.GetEnglishNameByMIDOperationCompleted Is Nothing) Then
                Me.GetEnglishNameByMIDOperationCompleted = AddressOf Me.OnGetEnglishNameByMIDOperationCompleted
            End If
            ' The one-element array matches the blocking call, and the method returns before the
            ' reply.
            Me.InvokeAsync("GetEnglishNameByMID", New Object() {vMID}, Me.GetEnglishNameByMIDOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetEnglishNameByMIDOperationCompleted(ByVal arg As Object)
            ' The event is raised only when at least one handler is attached.
            If (Not (Me.GetEnglishNameByMIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler gets the finished call's four values wrapped in
                ' GetEnglishNameByMIDCompletedEventArgs.
                RaiseEvent GetEnglishNameByMIDCompleted(Me, New GetEnglishNameByMIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The reverse direction of GetEnglishNameByMID's input: a serial string goes in and an
        ''' Integer comes back.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/Services/Gozer/GetMIDBySerial", RequestNamespace:="http://services.example/Services/Gozer", ResponseNamespace:="http://services.example/Services/Gozer", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetMIDBySerial(ByVal vSerial As String) As Integer
            ' A single serial string is sent, and the call blocks for the Integer answer.
            Dim results() As Object = Me.Invoke("GetMIDBySerial", New Object() {vSerial})
            ' The unboxing cast requires the response value to have been read as an Integer.
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetMIDBySerialAsync(ByVal vSerial As String)
            Me.GetMIDBySerialAsync(vSerial, Nothing)
        End Sub
        
        ''' <summary>
        ''' Pass a distinct userState for each call that may overlap another.
        ''' </summary>
        Public Overloads Sub GetMIDBySerialAsync(ByVal vSerial As String, ByVal userState As Object)
            ' Creates the completion delegate on first use.
            If (Me.GetMIDBySerialOperationCompleted Is Nothing) Then
                Me.GetMIDBySerialOperationCompleted = AddressOf Me.OnGetMIDBySerialOperationCompleted
            End If
            ' Returns immediately. The Integer answer reaches handlers inside the results array.
            Me.InvokeAsync("GetMIDBySerial", New Object() {vSerial}, Me.GetMIDBySerialOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetMIDBySerialOperationCompleted(ByVal arg As Object)
            ' A completed call with no subscriber is discarded here.
            If (Not (Me.GetMIDBySerialCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Integer stays boxed in Results. The event args receive it together with
                ' error, cancelled and userState.
                RaiseEvent GetMIDBySerialCompleted(Me, New GetMIDBySerialCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends the MRID string and returns a string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/Services/Gozer/getDVRSerialFromMRID", RequestNamespace:="http://services.example/Services/Gozer", ResponseNamespace:="http://services.example/Services/Gozer", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getDVRSerialFromMRID(ByVal myMRID As String) As String
            ' One MRID string goes out, and the call blocks until the reply.
            Dim results() As Object = Me.Invoke("getDVRSerialFromMRID", New Object() {myMRID})
            ' CType from Object to String turns a Nothing slot into a Nothing return.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub getDVRSerialFromMRIDAsync(ByVal myMRID As String)
            ' Forwards with Nothing as userState.
            Me.getDVRSerialFromMRIDAsync(myMRID, Nothing)
        End Sub
        
        Public Overloads Sub getDVRSerialFromMRIDAsync(ByVal myMRID As String, ByVal userState As Object)
            ' The first asynchronous call of this operation creates the cached delegate.
            If (Me.getDVRSerialFromMRIDOperationCompleted Is Nothing) Then
                Me.getDVRSerialFromMRIDOperationCompleted = AddressOf Me.OngetDVRSerialFromMRIDOperationCompleted
            End If
            ' Sends the MRID without waiting. getDVRSerialFromMRIDCompleted later carries the
            ' outcome.
            Me.InvokeAsync("getDVRSerialFromMRID", New Object() {myMRID}, Me.getDVRSerialFromMRIDOperationCompleted, userState)
        End Sub
        
        Private Sub OngetDVRSerialFromMRIDOperationCompleted(ByVal arg As Object)
            ' The result is dropped when no one listens.
            If (Not (Me.getDVRSerialFromMRIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the event with this client and the four completion values.
                RaiseEvent getDVRSerialFromMRIDCompleted(Me, New getDVRSerialFromMRIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns the service's Boolean answer for the given serial number.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/Services/Gozer/checkForRegMasterRecord", RequestNamespace:="http://services.example/Services/Gozer", ResponseNamespace:="http://services.example/Services/Gozer", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function checkForRegMasterRecord(ByVal mySerialNumber As String) As Boolean
            ' Sends one serial string and waits for the Boolean reply.
            Dim results() As Object = Me.Invoke("checkForRegMasterRecord", New Object() {mySerialNumber})
            ' CType from Object to Boolean uses the Visual Basic conversion, so a Nothing in
            ' results(0) would become False rather than throw.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub checkForRegMasterRecordAsync(ByVal mySerialNumber As String)
            ' Forwards with Nothing as userState.
            Me.checkForRegMasterRecordAsync(mySerialNumber, Nothing)
        End Sub
        
        Public Overloads Sub checkForRegMasterRecordAsync(ByVal mySerialNumber As String, ByVal userState As Object)
            ' The delegate is created on demand.
            If (Me.checkForRegMasterRecordOperationCompleted Is Nothing) Then
                Me.checkForRegMasterRecordOperationCompleted = AddressOf Me.OncheckForRegMasterRecordOperationCompleted
            End If
            ' Starts the check and returns. The Boolean arrives through
            ' checkForRegMasterRecordCompleted.
            Me.InvokeAsync("checkForRegMasterRecord", New Object() {mySerialNumber}, Me.checkForRegMasterRecordOperationCompleted, userState)
        End Sub
        
        Private Sub OncheckForRegMasterRecordOperationCompleted(ByVal arg As Object)
            ' Without a handler, the answer of the asynchronous check is discarded.
            If (Not (Me.checkForRegMasterRecordCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean stays in the results array handed to the event args.
                RaiseEvent checkForRegMasterRecordCompleted(Me, New checkForRegMasterRecordCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The returned ID is a string, matching the string myMasterID that isSWRegLimitExceeded
        ''' takes.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/Services/Gozer/getSWRegMasterRecordID", RequestNamespace:="http://services.example/Services/Gozer", ResponseNamespace:="http://services.example/Services/Gozer", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getSWRegMasterRecordID(ByVal mySerialNumber As String) As String
            ' One serial string goes out, and the call blocks for the ID string.
            Dim results() As Object = Me.Invoke("getSWRegMasterRecordID", New Object() {mySerialNumber})
            ' The ID is read from the first results slot. A Nothing there is returned as Nothing.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub getSWRegMasterRecordIDAsync(ByVal mySerialNumber As String)
            ' Forwards with Nothing as userState.
            Me.getSWRegMasterRecordIDAsync(mySerialNumber, Nothing)
        End Sub
        
        Public Overloads Sub getSWRegMasterRecordIDAsync(ByVal mySerialNumber As String, ByVal userState As Object)
            ' The cached delegate is built only once.
            If (Me.getSWRegMasterRecordIDOperationCompleted Is Nothing) Then
                Me.getSWRegMasterRecordIDOperationCompleted = AddressOf Me.OngetSWRegMasterRecordIDOperationCompleted
            End If
            ' Asynchronous form of the same one-string request.
            Me.InvokeAsync("getSWRegMasterRecordID", New Object() {mySerialNumber}, Me.getSWRegMasterRecordIDOperationCompleted, userState)
        End Sub
        
        Private Sub OngetSWRegMasterRecordIDOperationCompleted(ByVal arg As Object)
            ' The event is skipped when it has no subscribers.
            If (Not (Me.getSWRegMasterRecordIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler receives the ID inside the results array along with error, cancelled
                ' and userState.
                RaiseEvent getSWRegMasterRecordIDCompleted(Me, New getSWRegMasterRecordIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The DVR serial comes first and the serial second. Both are strings, so the compiler
        ''' cannot catch a swap.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/Services/Gozer/writeDVRSerial", RequestNamespace:="http://services.example/Services/Gozer", ResponseNamespace:="http://services.example/Services/Gozer", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function writeDVRSerial(ByVal myDVRSN As String, ByVal mySerial As String) As Boolean
            ' The array order decides the elements: myDVRSN first, mySerial second. The call
            ' blocks until the service answers.
            Dim results() As Object = Me.Invoke("writeDVRSerial", New Object() {myDVRSN, mySerial})
            ' The Boolean answer is the first results entry. A Nothing entry would convert to
            ' False.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub writeDVRSerialAsync(ByVal myDVRSN As String, ByVal mySerial As String)
            ' Forwards both serials in the same order, with Nothing as userState.
            Me.writeDVRSerialAsync(myDVRSN, mySerial, Nothing)
        End Sub
        
        Public Overloads Sub writeDVRSerialAsync(ByVal myDVRSN As String, ByVal mySerial As String, ByVal userState As Object)
            ' Creates the callback on the first writeDVRSerialAsync call.
            If (Me.writeDVRSerialOperationCompleted Is Nothing) Then
                Me.writeDVRSerialOperationCompleted = AddressOf Me.OnwriteDVRSerialOperationCompleted
            End If
            ' The arguments keep the blocking order, DVR serial then serial, and the call returns
            ' at once.
            Me.InvokeAsync("writeDVRSerial", New Object() {myDVRSN, mySerial}, Me.writeDVRSerialOperationCompleted, userState)
        End Sub
        
        Private Sub OnwriteDVRSerialOperationCompleted(ByVal arg As Object)
            ' An unobserved asynchronous write ends here with no notice of success or failure.
            If (Not (Me.writeDVRSerialCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The outcome, including any error from the write, goes to writeDVRSerialCompleted
                ' handlers.
                RaiseEvent writeDVRSerialCompleted(Me, New writeDVRSerialCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Argument order is MRID, then sysID. Both are strings.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/Services/Gozer/getUnlockCode", RequestNamespace:="http://services.example/Services/Gozer", ResponseNamespace:="http://services.example/Services/Gozer", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getUnlockCode(ByVal MRID As String, ByVal sysID As String) As String
            ' MRID is first and sysID second in the array, and the call blocks for the code
            ' string.
            Dim results() As Object = Me.Invoke("getUnlockCode", New Object() {MRID, sysID})
            ' The code is the first results entry, or Nothing if that entry is Nothing.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub getUnlockCodeAsync(ByVal MRID As String, ByVal sysID As String)
            ' Forwards MRID and sysID with Nothing as userState.
            Me.getUnlockCodeAsync(MRID, sysID, Nothing)
        End Sub
        
        Public Overloads Sub getUnlockCodeAsync(ByVal MRID As String, ByVal sysID As String, ByVal userState As Object)
            ' The delegate is built lazily on first use.
            If (Me.getUnlockCodeOperationCompleted Is Nothing) Then
                Me.getUnlockCodeOperationCompleted = AddressOf Me.OngetUnlockCodeOperationCompleted
            End If
            ' Sends the same two strings asynchronously, in the same order.
            Me.InvokeAsync("getUnlockCode", New Object() {MRID, sysID}, Me.getUnlockCodeOperationCompleted, userState)
        End Sub
        
        Private Sub OngetUnlockCodeOperationCompleted(ByVal arg As Object)
            ' Without a handler, the code from the asynchronous call is not delivered anywhere.
            If (Not (Me.getUnlockCodeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler receives the code in the results array, plus error, cancelled and
                ' userState.
                RaiseEvent getUnlockCodeCompleted(Me, New getUnlockCodeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The serial number comes first and the product serial number second. Both are strings, so
        ''' order is not checked at compile time.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/Services/Gozer/createSWRegMasterRecord", RequestNamespace:="http://services.example/Services/Gozer", ResponseNamespace:="http://services.example/Services/Gozer", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function createSWRegMasterRecord(ByVal mySerialNumber As String, ByVal myProdSerialNumber As String) As String
            ' The serial number goes first and the product serial number second, and the call
            ' blocks for the string reply.
            Dim results() As Object = Me.Invoke("createSWRegMasterRecord", New Object() {mySerialNumber, myProdSerialNumber})
            ' The reply string is the first results entry.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub createSWRegMasterRecordAsync(ByVal mySerialNumber As String, ByVal myProdSerialNumber As String)
            ' Forwards both strings with Nothing as userState.
            Me.createSWRegMasterRecordAsync(mySerialNumber, myProdSerialNumber, Nothing)
        End Sub
        
        Public Overloads Sub createSWRegMasterRecordAsync(ByVal mySerialNumber As String, ByVal myProdSerialNumber As String, ByVal userState As Object)
            ' The first asynchronous create fills the cached delegate.
            If (Me.createSWRegMasterRecordOperationCompleted Is Nothing) Then
                Me.createSWRegMasterRecordOperationCompleted = AddressOf Me.OncreateSWRegMasterRecordOperationCompleted
            End If
            ' The same two-element order as the blocking call, sent without waiting.
            Me.InvokeAsync("createSWRegMasterRecord", New Object() {mySerialNumber, myProdSerialNumber}, Me.createSWRegMasterRecordOperationCompleted, userState)
        End Sub
        
        Private Sub OncreateSWRegMasterRecordOperationCompleted(ByVal arg As Object)
            ' The event is raised only if someone subscribed.
            If (Not (Me.createSWRegMasterRecordCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the finished create's results, error, cancelled flag and userState to the
                ' handler.
                RaiseEvent createSWRegMasterRecordCompleted(Me, New createSWRegMasterRecordCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes a DVR serial number. isValidSerialNumber below takes the other serial, so the two
        ''' checks are separate operations.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/Services/Gozer/isValidDVRSerialNumber", RequestNamespace:="http://services.example/Services/Gozer", ResponseNamespace:="http://services.example/Services/Gozer", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function isValidDVRSerialNumber(ByVal dvrSerialNumber As String) As Boolean
            ' Sends one DVR serial string and blocks for the Boolean answer.
            Dim results() As Object = Me.Invoke("isValidDVRSerialNumber", New Object() {dvrSerialNumber})
            ' A Nothing in the first results slot would convert to False through CType.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub isValidDVRSerialNumberAsync(ByVal dvrSerialNumber As String)
            ' Forwards with Nothing as userState.
            Me.isValidDVRSerialNumberAsync(dvrSerialNumber, Nothing)
        End Sub
        
        Public Overloads Sub isValidDVRSerialNumberAsync(ByVal dvrSerialNumber As String, ByVal userState As Object)
            ' Creates the callback on first use.
            If (Me.isValidDVRSerialNumberOperationCompleted Is Nothing) Then
                Me.isValidDVRSerialNumberOperationCompleted = AddressOf Me.OnisValidDVRSerialNumberOperationCompleted
            End If
            ' Starts the DVR serial check and returns.
            Me.InvokeAsync("isValidDVRSerialNumber", New Object() {dvrSerialNumber}, Me.isValidDVRSerialNumberOperationCompleted, userState)
        End Sub
        
        Private Sub OnisValidDVRSerialNumberOperationCompleted(ByVal arg As Object)
            ' No handler means no notice of the check's answer.
            If (Not (Me.isValidDVRSerialNumberCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers receive the Boolean answer inside the results array.
                RaiseEvent isValidDVRSerialNumberCompleted(Me, New isValidDVRSerialNumberCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes one serial string and returns a Boolean. The request element is named
        ''' mySerialNumber, and the operation is separate from the DVR check above.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/Services/Gozer/isValidSerialNumber", RequestNamespace:="http://services.example/Services/Gozer", ResponseNamespace:="http://services.example/Services/Gozer", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function isValidSerialNumber(ByVal mySerialNumber As String) As Boolean
            ' Blocks until the service answers for the one serial string.
            Dim results() As Object = Me.Invoke("isValidSerialNumber", New Object() {mySerialNumber})
            ' The Boolean is read from the first results entry.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub isValidSerialNumberAsync(ByVal mySerialNumber As String)
            ' Forwards with Nothing as userState.
            Me.isValidSerialNumberAsync(mySerialNumber, Nothing)
        End Sub
        
        Public Overloads Sub isValidSerialNumberAsync(ByVal mySerialNumber As String, ByVal userState As Object)
            ' Builds the delegate once per instance.
            If (Me.isValidSerialNumberOperationCompleted Is Nothing) Then
                Me.isValidSerialNumberOperationCompleted = AddressOf Me.OnisValidSerialNumberOperationCompleted
            End If
            ' Asynchronous form of the same one-element request.
            Me.InvokeAsync("isValidSerialNumber", New Object() {mySerialNumber}, Me.isValidSerialNumberOperationCompleted, userState)
        End Sub
        
        Private Sub OnisValidSerialNumberOperationCompleted(ByVal arg As Object)
            ' The outcome is dropped when there is no subscriber.
            If (Not (Me.isValidSerialNumberCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the four completion values on to isValidSerialNumberCompleted.
                RaiseEvent isValidSerialNumberCompleted(Me, New isValidSerialNumberCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Answers for a single serial string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/Services/Gozer/isDVRSN", RequestNamespace:="http://services.example/Services/Gozer", ResponseNamespace:="http://services.example/Services/Gozer", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function isDVRSN(ByVal mySerialNumber As String) As Boolean
            ' One serial string is sent, and the call blocks for the Boolean.
            Dim results() As Object = Me.Invoke("isDVRSN", New Object() {mySerialNumber})
            ' A Nothing results entry would come back as False.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub isDVRSNAsync(ByVal mySerialNumber As String)
            ' Forwards with Nothing as userState.
            Me.isDVRSNAsync(mySerialNumber, Nothing)
        End Sub
        
        Public Overloads Sub isDVRSNAsync(ByVal mySerialNumber As String, ByVal userState As Object)
            ' The cached delegate is created on demand.
            If (Me.isDVRSNOperationCompleted Is Nothing) Then
                Me.isDVRSNOperationCompleted = AddressOf Me.OnisDVRSNOperationCompleted
            End If
            ' Sends the serial without waiting for the answer.
            Me.InvokeAsync("isDVRSN", New Object() {mySerialNumber}, Me.isDVRSNOperationCompleted, userState)
        End Sub
        
        Private Sub OnisDVRSNOperationCompleted(ByVal arg As Object)
            ' Without a handler, the asynchronous result is lost.
            If (Not (Me.isDVRSNCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler receives the Boolean in the results array.
                RaiseEvent isDVRSNCompleted(Me, New isDVRSNCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The single parameter is named serial, and that name becomes the request element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/Services/Gozer/fetchDVRSerial", RequestNamespace:="http://services.example/Services/Gozer", ResponseNamespace:="http://services.example/Services/Gozer", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function fetchDVRSerial(ByVal serial As String) As String
            ' The single string is sent in an element named serial, and the call blocks for the
            ' string reply.
            Dim results() As Object = Me.Invoke("fetchDVRSerial", New Object() {serial})
            ' The first results slot holds the reply, or Nothing.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub fetchDVRSerialAsync(ByVal serial As String)
            ' Forwards with Nothing as userState.
            Me.fetchDVRSerialAsync(serial, Nothing)
        End Sub
        
        Public Overloads Sub fetchDVRSerialAsync(ByVal serial As String, ByVal userState As Object)
            ' The delegate is built on the first asynchronous call.
            If (Me.fetchDVRSerialOperationCompleted Is Nothing) Then
                Me.fetchDVRSerialOperationCompleted = AddressOf Me.OnfetchDVRSerialOperationCompleted
            End If
            ' Starts the request and returns. fetchDVRSerialCompleted carries the reply.
            Me.InvokeAsync("fetchDVRSerial", New Object() {serial}, Me.fetchDVRSerialOperationCompleted, userState)
        End Sub
        
        Private Sub OnfetchDVRSerialOperationCompleted(ByVal arg As Object)
            ' No event is raised without subscribers.
            If (Not (Me.fetchDVRSerialCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler gets the results, error, cancelled flag and userState of the fetch.
                RaiseEvent fetchDVRSerialCompleted(Me, New fetchDVRSerialCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The parameter element is named serial, as in fetchDVRSerial, not mySerialNumber.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/Services/Gozer/IsDVRSerialNeeded", RequestNamespace:="http://services.example/Services/Gozer", ResponseNamespace:="http://services.example/Services/Gozer", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function IsDVRSerialNeeded(ByVal serial As String) As Boolean
            ' Blocks while the service decides, then returns its Boolean answer for the one
            ' serial.
            Dim results() As Object = Me.Invoke("IsDVRSerialNeeded", New Object() {serial})
            ' CType would map a Nothing entry to False.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub IsDVRSerialNeededAsync(ByVal serial As String)
            ' Forwards with Nothing as userState.
            Me.IsDVRSerialNeededAsync(serial, Nothing)
        End Sub
        
        Public Overloads Sub IsDVRSerialNeededAsync(ByVal serial As String, ByVal userState As Object)
            ' The callback is created once.
            If (Me.IsDVRSerialNeededOperationCompleted Is Nothing) Then
                Me.IsDVRSerialNeededOperationCompleted = AddressOf Me.OnIsDVRSerialNeededOperationCompleted
            End If
            ' Asynchronous form, with the same one-element array.
            Me.InvokeAsync("IsDVRSerialNeeded", New Object() {serial}, Me.IsDVRSerialNeededOperationCompleted, userState)
        End Sub
        
        Private Sub OnIsDVRSerialNeededOperationCompleted(ByVal arg As Object)
            ' The answer is discarded when nothing is subscribed.
            If (Not (Me.IsDVRSerialNeededCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean travels to handlers in the results array.
                RaiseEvent IsDVRSerialNeededCompleted(Me, New IsDVRSerialNeededCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The registration ID is sent as an integer, although getSWRegMasterRecordID returns a
        ''' string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/Services/Gozer/getRegistrationType", RequestNamespace:="http://services.example/Services/Gozer", ResponseNamespace:="http://services.example/Services/Gozer", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getRegistrationType(ByVal myRegID As Integer) As String
            ' The boxed Integer is the only request value. The call blocks for the type string.
            Dim results() As Object = Me.Invoke("getRegistrationType", New Object() {myRegID})
            ' The type string is the first results entry, or Nothing.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub getRegistrationTypeAsync(ByVal myRegID As Integer)
            ' Forwards the Integer with Nothing as userState.
            Me.getRegistrationTypeAsync(myRegID, Nothing)
        End Sub
        
        Public Overloads Sub getRegistrationTypeAsync(ByVal myRegID As Integer, ByVal userState As Object)
            ' Builds the delegate on first use.
            If (Me.getRegistrationTypeOperationCompleted Is Nothing) Then
                Me.getRegistrationTypeOperationCompleted = AddressOf Me.OngetRegistrationTypeOperationCompleted
            End If
            ' Sends the ID and returns at once.
            Me.InvokeAsync("getRegistrationType", New Object() {myRegID}, Me.getRegistrationTypeOperationCompleted, userState)
        End Sub
        
        Private Sub OngetRegistrationTypeOperationCompleted(ByVal arg As Object)
            ' Without a handler, the type from the asynchronous call goes nowhere.
            If (Not (Me.getRegistrationTypeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler gets the finished call's four values.
                RaiseEvent getRegistrationTypeCompleted(Me, New getRegistrationTypeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Argument order is serial number, then master ID. Both are strings.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/Services/Gozer/isSWRegLimitExceeded", RequestNamespace:="http://services.example/Services/Gozer", ResponseNamespace:="http://services.example/Services/Gozer", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function isSWRegLimitExceeded(ByVal mySerialNumber As String, ByVal myMasterID As String) As Boolean
            ' Serial number first, master ID second. Both are strings, and the call blocks for the
            ' Boolean.
            Dim results() As Object = Me.Invoke("isSWRegLimitExceeded", New Object() {mySerialNumber, myMasterID})
            ' The Boolean comes from the first results entry. A Nothing entry would convert to
            ' False.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub isSWRegLimitExceededAsync(ByVal mySerialNumber As String, ByVal myMasterID As String)
            ' Forwards both strings in order, with Nothing as userState.
            Me.isSWRegLimitExceededAsync(mySerialNumber, myMasterID, Nothing)
        End Sub
        
        Public Overloads Sub isSWRegLimitExceededAsync(ByVal mySerialNumber As String, ByVal myMasterID As String, ByVal userState As Object)
            ' Creates the callback once per instance.
            If (Me.isSWRegLimitExceededOperationCompleted Is Nothing) Then
                Me.isSWRegLimitExceededOperationCompleted = AddressOf Me.OnisSWRegLimitExceededOperationCompleted
            End If
            ' Same two-element order as the blocking form, sent without waiting.
            Me.InvokeAsync("isSWRegLimitExceeded", New Object() {mySerialNumber, myMasterID}, Me.isSWRegLimitExceededOperationCompleted, userState)
        End Sub
        
        Private Sub OnisSWRegLimitExceededOperationCompleted(ByVal arg As Object)
            ' The event is raised only when a handler is attached.
            If (Not (Me.isSWRegLimitExceededCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers receive the Boolean inside the results array.
                RaiseEvent isSWRegLimitExceededCompleted(Me, New isSWRegLimitExceededCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes one serial string, sent in an element named mySerialNumber, and returns the type
        ''' as a string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/Services/Gozer/getSoftwareType", RequestNamespace:="http://services.example/Services/Gozer", ResponseNamespace:="http://services.example/Services/Gozer", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getSoftwareType(ByVal mySerialNumber As String) As String
            ' Blocks until the service replies for the serial.
            Dim results() As Object = Me.Invoke("getSoftwareType", New Object() {mySerialNumber})
            ' The reply is the first results entry, or Nothing.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub getSoftwareTypeAsync(ByVal mySerialNumber As String)
            ' Forwards with Nothing as userState.
            Me.getSoftwareTypeAsync(mySerialNumber, Nothing)
        End Sub
        
        Public Overloads Sub getSoftwareTypeAsync(ByVal mySerialNumber As String, ByVal userState As Object)
            ' The delegate is built on first use.
            If (Me.getSoftwareTypeOperationCompleted Is Nothing) Then
                Me.getSoftwareTypeOperationCompleted = AddressOf Me.OngetSoftwareTypeOperationCompleted
            End If
            ' Starts the request and returns before the reply.
            Me.InvokeAsync("getSoftwareType", New Object() {mySerialNumber}, Me.getSoftwareTypeOperationCompleted, userState)
        End Sub
        
        Private Sub OngetSoftwareTypeOperationCompleted(ByVal arg As Object)
            ' Nothing is raised without subscribers.
            If (Not (Me.getSoftwareTypeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler receives the type string in the results array.
                RaiseEvent getSoftwareTypeCompleted(Me, New getSoftwareTypeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This operation takes no arguments.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/Services/Gozer/getPublicIP", RequestNamespace:="http://services.example/Services/Gozer", ResponseNamespace:="http://services.example/Services/Gozer", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getPublicIP() As String
            ' New Object(-1) {} has upper bound -1, so it is an empty array. Invoke needs an array
            ' even when there are no parameters.
            Dim results() As Object = Me.Invoke("getPublicIP", New Object(-1) {})
            ' The operation takes nothing in, but the response still holds its string answer in
            ' the first slot.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub getPublicIPAsync()
            ' Only userState is passed, and here it is Nothing.
            Me.getPublicIPAsync(Nothing)
        End Sub
        
        Public Overloads Sub getPublicIPAsync(ByVal userState As Object)
            ' The callback is created on the first getPublicIPAsync call.
            If (Me.getPublicIPOperationCompleted Is Nothing) Then
                Me.getPublicIPOperationCompleted = AddressOf Me.OngetPublicIPOperationCompleted
            End If
            ' The same empty argument array is used as in the blocking call.
            Me.InvokeAsync("getPublicIP", New Object(-1) {}, Me.getPublicIPOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the argument-free request finishes.
        ''' </summary>
        Private Sub OngetPublicIPOperationCompleted(ByVal arg As Object)
            ' Without a handler, the returned address string is lost.
            If (Not (Me.getPublicIPCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler receives this client and the four completion values.
                RaiseEvent getPublicIPCompleted(Me, New getPublicIPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The argument is serialized according to the OEMCompanies type that this client uses for
        ''' the operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/Services/Gozer/generatePCOSerial", RequestNamespace:="http://services.example/Services/Gozer", ResponseNamespace:="http://services.example/Services/Gozer", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function generatePCOSerial(ByVal company As OEMCompanies) As String
            ' The one OEMCompanies value is the whole request, and the call blocks for the serial
            ' string.
            Dim results() As Object = Me.Invoke("generatePCOSerial", New Object() {company})
            ' The serial string is read from the first results slot.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub generatePCOSerialAsync(ByVal company As OEMCompanies)
            ' Forwards the OEMCompanies value with Nothing as userState.
            Me.generatePCOSerialAsync(company, Nothing)
        End Sub
        
        Public Overloads Sub generatePCOSerialAsync(ByVal company As OEMCompanies, ByVal userState As Object)
            ' Builds the delegate on first use.
            If (Me.generatePCOSerialOperationCompleted Is Nothing) Then
                Me.generatePCOSerialOperationCompleted = AddressOf Me.OngeneratePCOSerialOperationCompleted
            End If
            ' Sends the value asynchronously in a one-element array.
            Me.InvokeAsync("generatePCOSerial", New Object() {company}, Me.generatePCOSerialOperationCompleted, userState)
        End Sub
        
        Private Sub OngeneratePCOSerialOperationCompleted(ByVal arg As Object)
            ' The event is skipped when nothing is subscribed.
            If (Not (Me.generatePCOSerialCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The generated serial reaches handlers inside the results array.
                RaiseEvent generatePCOSerialCompleted(Me, New generatePCOSerialCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Argument order is serial, vMID, compID. vMID is a string here, not an integer as in
        ''' GetKeyByMID.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/Services/Gozer/WriteSerialToDB", RequestNamespace:="http://services.example/Services/Gozer", ResponseNamespace:="http://services.example/Services/Gozer", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function WriteSerialToDB(ByVal serial As String, ByVal vMID As String, ByVal compID As String) As Boolean
            ' Three strings in the order serial, vMID, compID. The call blocks for the Boolean.
            Dim results() As Object = Me.Invoke("WriteSerialToDB", New Object() {serial, vMID, compID})
            ' The Boolean is the first results entry. A Nothing entry would become False.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub WriteSerialToDBAsync(ByVal serial As String, ByVal vMID As String, ByVal compID As String)
            ' Forwards all three strings with Nothing as userState.
            Me.WriteSerialToDBAsync(serial, vMID, compID, Nothing)
        End Sub
        
        Public Overloads Sub WriteSerialToDBAsync(ByVal serial As String, ByVal vMID As String, ByVal compID As String, ByVal userState As Object)
            ' Creates the callback once per instance.
            If (Me.WriteSerialToDBOperationCompleted Is Nothing) Then
                Me.WriteSerialToDBOperationCompleted = AddressOf Me.OnWriteSerialToDBOperationCompleted
            End If
            ' Same three-element order as the blocking call, sent without waiting.
            Me.InvokeAsync("WriteSerialToDB", New Object() {serial, vMID, compID}, Me.WriteSerialToDBOperationCompleted, userState)
        End Sub
        
        Private Sub OnWriteSerialToDBOperationCompleted(ByVal arg As Object)
            ' With no handler, the write's outcome and any error are discarded.
            If (Not (Me.WriteSerialToDBCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes results, error, cancelled flag and userState to WriteSerialToDBCompleted.
                RaiseEvent WriteSerialToDBCompleted(Me, New WriteSerialToDBCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Every parameter is typed Object. The XML serializer writes each argument with its
        ''' runtime type, so each value must be of a type the serializer can write, such as String.
        ''' Argument order must follow the eleven parameters exactly: first name through email.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/Services/Gozer/writeCustomerInfo", RequestNamespace:="http://services.example/Services/Gozer", ResponseNamespace:="http://services.example/Services/Gozer", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function writeCustomerInfo(ByVal fName As Object, ByVal lName As Object, ByVal add1 As Object, ByVal add2 As Object, ByVal city As Object, ByVal state As Object, ByVal zip As Object, ByVal country As Object, ByVal phone As Object, ByVal ext As Object, ByVal email As Object) As String
            ' An argument of a type the serializer cannot handle makes Invoke throw before
            ' anything is sent.
            Dim results() As Object = Me.Invoke("writeCustomerInfo", New Object() {fName, lName, add1, add2, city, state, zip, country, phone, ext, email})
            ' The reply string is the first results entry. If it is Nothing, Nothing is returned.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub writeCustomerInfoAsync(ByVal fName As Object, ByVal lName As Object, ByVal add1 As Object, ByVal add2 As Object, ByVal city As Object, ByVal state As Object, ByVal zip As Object, ByVal country As Object, ByVal phone As Object, ByVal ext As Object, ByVal email As Object)
            ' All eleven Object values pass through in order, followed by Nothing as userState.
            Me.writeCustomerInfoAsync(fName, lName, add1, add2, city, state, zip, country, phone, ext, email, Nothing)
        End Sub
        
        Public Overloads Sub writeCustomerInfoAsync(ByVal fName As Object, ByVal lName As Object, ByVal add1 As Object, ByVal add2 As Object, ByVal city As Object, ByVal state As Object, ByVal zip As Object, ByVal country As Object, ByVal phone As Object, ByVal ext As Object, ByVal email As Object, ByVal userState As Object)
            ' The delegate is created only on the first asynchronous call.
            If (Me.writeCustomerInfoOperationCompleted Is Nothing) Then
                Me.writeCustomerInfoOperationCompleted = AddressOf Me.OnwriteCustomerInfoOperationCompleted
            End If
            ' The eleven values are serialized only after this method has returned, so a value the
            ' serializer cannot write fails the call asynchronously instead of throwing here.
            Me.InvokeAsync("writeCustomerInfo", New Object() {fName, lName, add1, add2, city, state, zip, country, phone, ext, email}, Me.writeCustomerInfoOperationCompleted, userState)
        End Sub
        
        Private Sub OnwriteCustomerInfoOperationCompleted(ByVal arg As Object)
            ' Nothing is raised without subscribers.
            If (Not (Me.writeCustomerInfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A serialization or transport failure reaches handlers through the error value
                ' passed here.
                RaiseEvent writeCustomerInfoCompleted(Me, New writeCustomerInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' These parameters are also typed Object, with the same serializer limits as
        ''' writeCustomerInfo. Order is fname, lname, compID, email, phone. This differs from
        ''' writeCustomerInfo, where phone comes before email.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/Services/Gozer/WriteToTblCompanyUsers", RequestNamespace:="http://services.example/Services/Gozer", ResponseNamespace:="http://services.example/Services/Gozer", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function WriteToTblCompanyUsers(ByVal fname As Object, ByVal lname As Object, ByVal compID As Object, ByVal email As Object, ByVal phone As Object) As Boolean
            ' Five Object values in the order fname, lname, compID, email, phone. The call blocks
            ' for the Boolean.
            Dim results() As Object = Me.Invoke("WriteToTblCompanyUsers", New Object() {fname, lname, compID, email, phone})
            ' The Boolean comes from the first results slot. A Nothing slot would become False.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub WriteToTblCompanyUsersAsync(ByVal fname As Object, ByVal lname As Object, ByVal compID As Object, ByVal email As Object, ByVal phone As Object)
            ' Forwards the five values in the same order, with Nothing as userState.
            Me.WriteToTblCompanyUsersAsync(fname, lname, compID, email, phone, Nothing)
        End Sub
        
        Public Overloads Sub WriteToTblCompanyUsersAsync(ByVal fname As Object, ByVal lname As Object, ByVal compID As Object, ByVal email As Object, ByVal phone As Object, ByVal userState As Object)
            ' Builds the delegate on first use.
            If (Me.WriteToTblCompanyUsersOperationCompleted Is Nothing) Then
                Me.WriteToTblCompanyUsersOperationCompleted = AddressOf Me.OnWriteToTblCompanyUsersOperationCompleted
            End If
            ' Sends the five values without waiting. As with writeCustomerInfoAsync, serializer
            ' problems show up later as the completion error.
            Me.InvokeAsync("WriteToTblCompanyUsers", New Object() {fname, lname, compID, email, phone}, Me.WriteToTblCompanyUsersOperationCompleted, userState)
        End Sub
        
        Private Sub OnWriteToTblCompanyUsersOperationCompleted(ByVal arg As Object)
            ' Without a handler, the outcome is lost.
            If (Not (Me.WriteToTblCompanyUsersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers get the results, error, cancelled flag and userState of the write.
                RaiseEvent WriteToTblCompanyUsersCompleted(Me, New WriteToTblCompanyUsersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Argument order is serial, then sysid. Returns an Integer, unlike the Boolean checks
        ''' above.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/Services/Gozer/ValidateMultipleRegistrations", RequestNamespace:="http://services.example/Services/Gozer", ResponseNamespace:="http://services.example/Services/Gozer", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ValidateMultipleRegistrations(ByVal serial As String, ByVal sysid As String) As Integer
            ' serial first, sysid second. The call blocks for the Integer answer.
            Dim results() As Object = Me.Invoke("ValidateMultipleRegistrations", New Object() {serial, sysid})
            ' CType from Object to Integer uses the Visual Basic conversion, so a Nothing entry
            ' would become 0 rather than throw.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub ValidateMultipleRegistrationsAsync(ByVal serial As String, ByVal sysid As String)
            ' Forwards both strings with Nothing as userState.
            Me.ValidateMultipleRegistrationsAsync(serial, sysid, Nothing)
        End Sub
        
        Public Overloads Sub ValidateMultipleRegistrationsAsync(ByVal serial As String, ByVal sysid As String, ByVal userState As Object)
            ' Creates the callback once per instance.
            If (Me.ValidateMultipleRegistrationsOperationCompleted Is Nothing) Then
                Me.ValidateMultipleRegistrationsOperationCompleted = AddressOf Me.OnValidateMultipleRegistrationsOperationCompleted
            End If
            ' Same two-element order as the blocking call, sent without waiting.
            Me.InvokeAsync("ValidateMultipleRegistrations", New Object() {serial, sysid}, Me.ValidateMultipleRegistrationsOperationCompleted, userState)
        End Sub
        
        Private Sub OnValidateMultipleRegistrationsOperationCompleted(ByVal arg As Object)
            ' Nothing is raised without subscribers.
            If (Not (Me.ValidateMultipleRegistrationsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Integer stays boxed in the results array handed to the event args.
                RaiseEvent ValidateMultipleRegistrationsCompleted(Me, New ValidateMultipleRegistrationsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Argument order is serial, then company. Both are strings.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/Services/Gozer/WriteCompanyCode", RequestNamespace:="http://services.example/Services/Gozer", ResponseNamespace:="http://services.example/Services/Gozer", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function WriteCompanyCode(ByVal serial As String, ByVal company As String) As Boolean
            ' serial first, company second. The call blocks until the Boolean reply.
            Dim results() As Object = Me.Invoke("WriteCompanyCode", New Object() {serial, company})
            ' The Boolean is the first results entry, and False if that entry is Nothing.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub WriteCompanyCodeAsync(ByVal serial As String, ByVal company As String)
            ' Forwards both strings with Nothing as userState.
            Me.WriteCompanyCodeAsync(serial, company, Nothing)
        End Sub
        
        Public Overloads Sub WriteCompanyCodeAsync(ByVal serial As String, ByVal company As String, ByVal userState As Object)
            ' Builds the delegate on first use.
            If (Me.WriteCompanyCodeOperationCompleted Is Nothing) Then
                Me.WriteCompanyCodeOperationCompleted = AddressOf Me.OnWriteCompanyCodeOperationCompleted
            End If
            ' Sends the two strings asynchronously in the same order.
            Me.InvokeAsync("WriteCompanyCode", New Object() {serial, company}, Me.WriteCompanyCodeOperationCompleted, userState)
        End Sub
        
        Private Sub OnWriteCompanyCodeOperationCompleted(ByVal arg As Object)
            ' Without a handler, the asynchronous write's result is discarded.
            If (Not (Me.WriteCompanyCodeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the four completion values to WriteCompanyCodeCompleted.
                RaiseEvent WriteCompanyCodeCompleted(Me, New WriteCompanyCodeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends twelve strings in a fixed order, ending with the IP address, the system ID and the
        ''' unlock key. A swap between any two still compiles.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/Services/Gozer/logthisDemoRegistration", RequestNamespace:="http://services.example/Services/Gozer", ResponseNamespace:="http://services.example/Services/Gozer", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function logthisDemoRegistration(ByVal vUserID As String, ByVal vUsername As String, ByVal vOEMCompany As String, ByVal vProductID As String, ByVal vProductName As String, ByVal vRegType As String, ByVal vCompanyName As String, ByVal vContact As String, ByVal vNotes As String, ByVal vIPAddress As String, ByVal vSysID As String, ByVal vUnlockKey As String) As String
            ' The twelve-element array must follow the parameter order from vUserID through
            ' vUnlockKey, and the call blocks for the string reply.
            Dim results() As Object = Me.Invoke("logthisDemoRegistration", New Object() {vUserID, vUsername, vOEMCompany, vProductID, vProductName, vRegType, vCompanyName, vContact, vNotes, vIPAddress, vSysID, vUnlockKey})
            ' The reply string is read from the first results slot.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub logthisDemoRegistrationAsync(ByVal vUserID As String, ByVal vUsername As String, ByVal vOEMCompany As String, ByVal vProductID As String, ByVal vProductName As String, ByVal vRegType As String, ByVal vCompanyName As String, ByVal vContact As String, ByVal vNotes As String, ByVal vIPAddress As String, ByVal vSysID As String, ByVal vUnlockKey As String)
            ' Forwards the twelve strings unchanged, followed by Nothing as the thirteenth
            ' argument.
            Me.logthisDemoRegistrationAsync(vUserID, vUsername, vOEMCompany, vProductID, vProductName, vRegType, vCompanyName, vContact, vNotes, vIPAddress, vSysID, vUnlockKey, Nothing)
        End Sub
        
        Public Overloads Sub logthisDemoRegistrationAsync(ByVal vUserID As String, ByVal vUsername As String, ByVal vOEMCompany As String, ByVal vProductID As String, ByVal vProductName As String, ByVal vRegType As String, ByVal vCompanyName As String, ByVal vContact As String, ByVal vNotes As String, ByVal vIPAddress As String, ByVal vSysID As String, ByVal vUnlockKey As String, ByVal userState As Object)
            ' The delegate is created on the first asynchronous call.
            If (Me.logthisDemoRegistrationOperationCompleted Is Nothing) Then
                Me.logthisDemoRegistrationOperationCompleted = AddressOf Me.OnlogthisDemoRegistrationOperationCompleted
            End If
            ' Same twelve-element order as the blocking call, sent without waiting.
            Me.InvokeAsync("logthisDemoRegistration", New Object() {vUserID, vUsername, vOEMCompany, vProductID, vProductName, vRegType, vCompanyName, vContact, vNotes, vIPAddress, vSysID, vUnlockKey}, Me.logthisDemoRegistrationOperationCompleted, userState)
        End Sub
        
        Private Sub OnlogthisDemoRegistrationOperationCompleted(ByVal arg As Object)
            ' The logging outcome is dropped when nothing is subscribed.
            If (Not (Me.logthisDemoRegistrationCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The reply string travels to handlers in the results array.
                RaiseEvent logthisDemoRegistrationCompleted(Me, New logthisDemoRegistrationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Six strings in this order: user key, user name, IP, serial number, registration ID, DVR
        ''' serial number. The other non-demo NVR key operations use the same shape.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/Services/Gozer/getHFVMSRKey", RequestNamespace:="http://services.example/Services/Gozer", ResponseNamespace:="http://services.example/Services/Gozer", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getHFVMSRKey(ByVal myUserKey As String, ByVal myUserName As String, ByVal myIP As String, ByVal mySerialNumber As String, ByVal mySWRegID As String, ByVal myDVRSerialNumber As String) As String
            ' Blocks with the six strings in the order given in the summary above. Swapping two of
            ' them still compiles.
            Dim results() As Object = Me.Invoke("getHFVMSRKey", New Object() {myUserKey, myUserName, myIP, mySerialNumber, mySWRegID, myDVRSerialNumber})
            ' The key is the first results entry, or Nothing.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub getHFVMSRKeyAsync(ByVal myUserKey As String, ByVal myUserName As String, ByVal myIP As String, ByVal mySerialNumber As String, ByVal mySWRegID As String, ByVal myDVRSerialNumber As String)
            ' Forwards the six strings with Nothing as userState.
            Me.getHFVMSRKeyAsync(myUserKey, myUserName, myIP, mySerialNumber, mySWRegID, myDVRSerialNumber, Nothing)
        End Sub
        
        Public Overloads Sub getHFVMSRKeyAsync(ByVal myUserKey As String, ByVal myUserName As String, ByVal myIP As String, ByVal mySerialNumber As String, ByVal mySWRegID As String, ByVal myDVRSerialNumber As String, ByVal userState As Object)
            ' Builds the cached delegate on first use.
            If (Me.getHFVMSRKeyOperationCompleted Is Nothing) Then
                Me.getHFVMSRKeyOperationCompleted = AddressOf Me.OngetHFVMSRKeyOperationCompleted
            End If
            ' Asynchronous form with the same six-element order.
            Me.InvokeAsync("getHFVMSRKey", New Object() {myUserKey, myUserName, myIP, mySerialNumber, mySWRegID, myDVRSerialNumber}, Me.getHFVMSRKeyOperationCompleted, userState)
        End Sub
        
        Private Sub OngetHFVMSRKeyOperationCompleted(ByVal arg As Object)
            ' The event is raised only if someone listens.
            If (Not (Me.getHFVMSRKeyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler receives the key in the results array, plus error, cancelled flag
                ' and userState.
                RaiseEvent getHFVMSRKeyCompleted(Me, New getHFVMSRKeyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The demo variant sends only the user key. The operation name is spelled with an
        ''' upper-case DEMO. Element names and actions are case-sensitive, so the spelling must stay
        ''' as written.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/Services/Gozer/getHFVMSRKeyDEMO", RequestNamespace:="http://services.example/Services/Gozer", ResponseNamespace:="http://services.example/Services/Gozer", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getHFVMSRKeyDEMO(ByVal myUserKey As String) As String
            ' A one-element request holding only the user key. The call blocks for the key string.
            Dim results() As Object = Me.Invoke("getHFVMSRKeyDEMO", New Object() {myUserKey})
            ' The demo key is the first results entry.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub getHFVMSRKeyDEMOAsync(ByVal myUserKey As String)
            ' Forwards the user key with Nothing as userState.
            Me.getHFVMSRKeyDEMOAsync(myUserKey, Nothing)
        End Sub
        
        Public Overloads Sub getHFVMSRKeyDEMOAsync(ByVal myUserKey As String, ByVal userState As Object)
            ' Creates the callback on first use.
            If (Me.getHFVMSRKeyDEMOOperationCompleted Is Nothing) Then
                Me.getHFVMSRKeyDEMOOperationCompleted = AddressOf Me.OngetHFVMSRKeyDEMOOperationCompleted
            End If
            ' Sends the user key without waiting.
            Me.InvokeAsync("getHFVMSRKeyDEMO", New Object() {myUserKey}, Me.getHFVMSRKeyDEMOOperationCompleted, userState)
        End Sub
        
        Private Sub OngetHFVMSRKeyDEMOOperationCompleted(ByVal arg As Object)
            ' No subscriber means the demo key is never delivered.
            If (Not (Me.getHFVMSRKeyDEMOCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the four completion values to getHFVMSRKeyDEMOCompleted.
                RaiseEvent getHFVMSRKeyDEMOCompleted(Me, New getHFVMSRKeyDEMOCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same six-string shape and order as getHFVMSRKey.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/Services/Gozer/getHNVR4Key", RequestNamespace:="http://services.example/Services/Gozer", ResponseNamespace:="http://services.example/Services/Gozer", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getHNVR4Key(ByVal myUserKey As String, ByVal myUserName As String, ByVal myIP As String, ByVal mySerialNumber As String, ByVal mySWRegID As String, ByVal myDVRSerialNumber As String) As String
            ' Six strings in the same order as getHFVMSRKey, sent under the getHNVR4Key action.
            ' The call blocks for the key.
            Dim results() As Object = Me.Invoke("getHNVR4Key", New Object() {myUserKey, myUserName, myIP, mySerialNumber, mySWRegID, myDVRSerialNumber})
            ' The key string comes from the first results slot.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub getHNVR4KeyAsync(ByVal myUserKey As String, ByVal myUserName As String, ByVal myIP As String, ByVal mySerialNumber As String, ByVal mySWRegID As String, ByVal myDVRSerialNumber As String)
            ' Forwards the six strings with Nothing as userState.
            Me.getHNVR4KeyAsync(myUserKey, myUserName, myIP, mySerialNumber, mySWRegID, myDVRSerialNumber, Nothing)
        End Sub
        
        Public Overloads Sub getHNVR4KeyAsync(ByVal myUserKey As String, ByVal myUserName As String, ByVal myIP As String, ByVal mySerialNumber As String, ByVal mySWRegID As String, ByVal myDVRSerialNumber As String, ByVal userState As Object)
            ' The delegate is built once per instance.
            If (Me.getHNVR4KeyOperationCompleted Is Nothing) Then
                Me.getHNVR4KeyOperationCompleted = AddressOf Me.OngetHNVR4KeyOperationCompleted
            End If
            ' Sends the six strings asynchronously in the same order.
            Me.InvokeAsync("getHNVR4Key", New Object() {myUserKey, myUserName, myIP, mySerialNumber, mySWRegID, myDVRSerialNumber}, Me.getHNVR4KeyOperationCompleted, userState)
        End Sub
        
        Private Sub OngetHNVR4KeyOperationCompleted(ByVal arg As Object)
            ' The event is skipped without subscribers.
            If (Not (Me.getHNVR4KeyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The key reaches handlers inside the results array.
                RaiseEvent getHNVR4KeyCompleted(Me, New getHNVR4KeyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Spelled with an upper-case DEMO, like getHFVMSRKeyDEMO. The 16-channel variants below
        ''' use Demo, so each spelling must be kept as it stands.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/Services/Gozer/getHNVR4KeyDEMO", RequestNamespace:="http://services.example/Services/Gozer", ResponseNamespace:="http://services.example/Services/Gozer", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getHNVR4KeyDEMO(ByVal myUserKey As String) As String
            ' Sends only the user key and blocks for the reply.
            Dim results() As Object = Me.Invoke("getHNVR4KeyDEMO", New Object() {myUserKey})
            ' The reply is read from the first results entry.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub getHNVR4KeyDEMOAsync(ByVal myUserKey As String)
            ' Forwards with Nothing as userState.
            Me.getHNVR4KeyDEMOAsync(myUserKey, Nothing)
        End Sub
        
        Public Overloads Sub getHNVR4KeyDEMOAsync(ByVal myUserKey As String, ByVal userState As Object)
            ' Creates the delegate on first use.
            If (Me.getHNVR4KeyDEMOOperationCompleted Is Nothing) Then
                Me.getHNVR4KeyDEMOOperationCompleted = AddressOf Me.OngetHNVR4KeyDEMOOperationCompleted
            End If
            ' Sends the user key asynchronously.
            Me.InvokeAsync("getHNVR4KeyDEMO", New Object() {myUserKey}, Me.getHNVR4KeyDEMOOperationCompleted, userState)
        End Sub
        
        Private Sub OngetHNVR4KeyDEMOOperationCompleted(ByVal arg As Object)
            ' Without a handler, the outcome is discarded.
            If (Not (Me.getHNVR4KeyDEMOCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes results, error, cancelled flag and userState on.
                RaiseEvent getHNVR4KeyDEMOCompleted(Me, New getHNVR4KeyDEMOCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same six-string shape as getHNVR4Key.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/Services/Gozer/getHNVR16Key", RequestNamespace:="http://services.example/Services/Gozer", ResponseNamespace:="http://services.example/Services/Gozer", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getHNVR16Key(ByVal myUserKey As String, ByVal myUserName As String, ByVal myIP As String, ByVal mySerialNumber As String, ByVal mySWRegID As String, ByVal myDVRSerialNumber As String) As String
            ' The same six strings as getHNVR4Key in the same order, under a different action. The
            ' call blocks for the key.
            Dim results() As Object = Me.Invoke("getHNVR16Key", New Object() {myUserKey, myUserName, myIP, mySerialNumber, mySWRegID, myDVRSerialNumber})
            ' The key is the first results entry, or Nothing.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub getHNVR16KeyAsync(ByVal myUserKey As String, ByVal myUserName As String, ByVal myIP As String, ByVal mySerialNumber As String, ByVal mySWRegID As String, ByVal myDVRSerialNumber As String)
            ' Forwards with Nothing as userState.
            Me.getHNVR16KeyAsync(myUserKey, myUserName, myIP, mySerialNumber, mySWRegID, myDVRSerialNumber, Nothing)
        End Sub
        
        Public Overloads Sub getHNVR16KeyAsync(ByVal myUserKey As String, ByVal myUserName As String, ByVal myIP As String, ByVal mySerialNumber As String, ByVal mySWRegID As String, ByVal myDVRSerialNumber As String, ByVal userState As Object)
            ' Builds the delegate once.
            If (Me.getHNVR16KeyOperationCompleted Is Nothing) Then
                Me.getHNVR16KeyOperationCompleted = AddressOf Me.OngetHNVR16KeyOperationCompleted
            End If
            ' The asynchronous form keeps the six-element order.
            Me.InvokeAsync("getHNVR16Key", New Object() {myUserKey, myUserName, myIP, mySerialNumber, mySWRegID, myDVRSerialNumber}, Me.getHNVR16KeyOperationCompleted, userState)
        End Sub
        
        Private Sub OngetHNVR16KeyOperationCompleted(ByVal arg As Object)
            ' Nothing is raised without subscribers.
            If (Not (Me.getHNVR16KeyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers receive the key in the results array.
                RaiseEvent getHNVR16KeyCompleted(Me, New getHNVR16KeyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Spelled with a mixed-case Demo, unlike getHNVR4KeyDEMO.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/Services/Gozer/getHNVR16KeyDemo", RequestNamespace:="http://services.example/Services/Gozer", ResponseNamespace:="http://services.example/Services/Gozer", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getHNVR16KeyDemo(ByVal myUserKey As String) As String
            ' The user key is the only request value. The call blocks for the reply.
            Dim results() As Object = Me.Invoke("getHNVR16KeyDemo", New Object() {myUserKey})
            ' The demo key comes from the first results slot.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub getHNVR16KeyDemoAsync(ByVal myUserKey As String)
            ' Forwards with Nothing as userState.
            Me.getHNVR16KeyDemoAsync(myUserKey, Nothing)
        End Sub
        
        Public Overloads Sub getHNVR16KeyDemoAsync(ByVal myUserKey As String, ByVal userState As Object)
            ' Creates the callback on first use.
            If (Me.getHNVR16KeyDemoOperationCompleted Is Nothing) Then
                Me.getHNVR16KeyDemoOperationCompleted = AddressOf Me.OngetHNVR16KeyDemoOperationCompleted
            End If
            ' Sends asynchronously under the mixed-case Demo name.
            Me.InvokeAsync("getHNVR16KeyDemo", New Object() {myUserKey}, Me.getHNVR16KeyDemoOperationCompleted, userState)
        End Sub
        
        Private Sub OngetHNVR16KeyDemoOperationCompleted(ByVal arg As Object)
            ' The result is dropped when nobody listens.
            If (Not (Me.getHNVR16KeyDemoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the four completion values to getHNVR16KeyDemoCompleted.
                RaiseEvent getHNVR16KeyDemoCompleted(Me, New getHNVR16KeyDemoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same six-string shape and order as getHNVR4Key. Only the operation name differs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/Services/Gozer/getTNVR4Key", RequestNamespace:="http://services.example/Services/Gozer", ResponseNamespace:="http://services.example/Services/Gozer", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getTNVR4Key(ByVal myUserKey As String, ByVal myUserName As String, ByVal myIP As String, ByVal mySerialNumber As String, ByVal mySWRegID As String, ByVal myDVRSerialNumber As String) As String
            ' Blocks with the six strings. Their order is identical to the other non-demo NVR key
            ' calls.
            Dim results() As Object = Me.Invoke("getTNVR4Key", New Object() {myUserKey, myUserName, myIP, mySerialNumber, mySWRegID, myDVRSerialNumber})
            ' The key is read from the first results entry.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub getTNVR4KeyAsync(ByVal myUserKey As String, ByVal myUserName As String, ByVal myIP As String, ByVal mySerialNumber As String, ByVal mySWRegID As String, ByVal myDVRSerialNumber As String)
            ' Forwards with Nothing as userState.
            Me.getTNVR4KeyAsync(myUserKey, myUserName, myIP, mySerialNumber, mySWRegID, myDVRSerialNumber, Nothing)
        End Sub
        
        Public Overloads Sub getTNVR4KeyAsync(ByVal myUserKey As String, ByVal myUserName As String, ByVal myIP As String, ByVal mySerialNumber As String, ByVal mySWRegID As String, ByVal myDVRSerialNumber As String, ByVal userState As Object)
            ' Builds the delegate on first use.
            If (Me.getTNVR4KeyOperationCompleted Is Nothing) Then
                Me.getTNVR4KeyOperationCompleted = AddressOf Me.OngetTNVR4KeyOperationCompleted
            End If
            ' Asynchronous form with the same six-element order.
            Me.InvokeAsync("getTNVR4Key", New Object() {myUserKey, myUserName, myIP, mySerialNumber, mySWRegID, myDVRSerialNumber}, Me.getTNVR4KeyOperationCompleted, userState)
        End Sub
        
        Private Sub OngetTNVR4KeyOperationCompleted(ByVal arg As Object)
            ' The event is raised only when subscribed.
            If (Not (Me.getTNVR4KeyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The key travels to handlers in the results array.
                RaiseEvent getTNVR4KeyCompleted(Me, New getTNVR4KeyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Demo variant taking only the user key, spelled Demo.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/Services/Gozer/getTNVR4KeyDemo", RequestNamespace:="http://services.example/Services/Gozer", ResponseNamespace:="http://services.example/Services/Gozer", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getTNVR4KeyDemo(ByVal myUserKey As String) As String
            ' One-element request with the user key. The call blocks for the demo key.
            Dim results() As Object = Me.Invoke("getTNVR4KeyDemo", New Object() {myUserKey})
            ' The reply is the first results entry, or Nothing.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub getTNVR4KeyDemoAsync(ByVal myUserKey As String)
            ' Forwards with Nothing as userState.
            Me.getTNVR4KeyDemoAsync(myUserKey, Nothing)
        End Sub
        
        Public Overloads Sub getTNVR4KeyDemoAsync(ByVal myUserKey As String, ByVal userState As Object)
            ' Creates the delegate once per instance.
            If (Me.getTNVR4KeyDemoOperationCompleted Is Nothing) Then
                Me.getTNVR4KeyDemoOperationCompleted = AddressOf Me.OngetTNVR4KeyDemoOperationCompleted
            End If
            ' Sends the user key without waiting.
            Me.InvokeAsync("getTNVR4KeyDemo", New Object() {myUserKey}, Me.getTNVR4KeyDemoOperationCompleted, userState)
        End Sub
        
        Private Sub OngetTNVR4KeyDemoOperationCompleted(ByVal arg As Object)
            ' Without a handler, the demo key is lost.
            If (Not (Me.getTNVR4KeyDemoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the four completion values to getTNVR4KeyDemoCompleted.
                RaiseEvent getTNVR4KeyDemoCompleted(Me, New getTNVR4KeyDemoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same six-string shape as the other non-demo NVR key operations.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/Services/Gozer/getTNVR16Key", RequestNamespace:="http://services.example/Services/Gozer", ResponseNamespace:="http://services.example/Services/Gozer", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getTNVR16Key(ByVal myUserKey As String, ByVal myUserName As String, ByVal myIP As String, ByVal mySerialNumber As String, ByVal mySWRegID As String, ByVal myDVRSerialNumber As String) As String
            ' Six strings in the shared order, under the getTNVR16Key action. The call blocks for
            ' the key.
            Dim results() As Object = Me.Invoke("getTNVR16Key", New Object() {myUserKey, myUserName, myIP, mySerialNumber, mySWRegID, myDVRSerialNumber})
            ' The key is read from the first results slot.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub getTNVR16KeyAsync(ByVal myUserKey As String, ByVal myUserName As String, ByVal myIP As String, ByVal mySerialNumber As String, ByVal mySWRegID As String, ByVal myDVRSerialNumber As String)
            ' Forwards with Nothing as userState.
            Me.getTNVR16KeyAsync(myUserKey, myUserName, myIP, mySerialNumber, mySWRegID, myDVRSerialNumber, Nothing)
        End Sub
        
        Public Overloads Sub getTNVR16KeyAsync(ByVal myUserKey As String, ByVal myUserName As String, ByVal myIP As String, ByVal mySerialNumber As String, ByVal mySWRegID As String, ByVal myDVRSerialNumber As String, ByVal userState As Object)
            ' Builds the callback on first use.
            If (Me.getTNVR16KeyOperationCompleted Is Nothing) Then
                Me.getTNVR16KeyOperationCompleted = AddressOf Me.OngetTNVR16KeyOperationCompleted
            End If
            ' Sends the six strings asynchronously in the same order.
            Me.InvokeAsync("getTNVR16Key", New Object() {myUserKey, myUserName, myIP, mySerialNumber, mySWRegID, myDVRSerialNumber}, Me.getTNVR16KeyOperationCompleted, userState)
        End Sub
        
        Private Sub OngetTNVR16KeyOperationCompleted(ByVal arg As Object)
            ' Nothing is raised without a subscriber.
            If (Not (Me.getTNVR16KeyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The key reaches handlers inside the results array.
                RaiseEvent getTNVR16KeyCompleted(Me, New getTNVR16KeyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Demo variant taking only the user key.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/Services/Gozer/getTNVR16KeyDemo", RequestNamespace:="http://services.example/Services/Gozer", ResponseNamespace:="http://services.example/Services/Gozer", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getTNVR16KeyDemo(ByVal myUserKey As String) As String
            ' Sends only the user key and blocks for the reply.
            Dim results() As Object = Me.Invoke("getTNVR16KeyDemo", New Object() {myUserKey})
            ' The demo key is the first results entry.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub getTNVR16KeyDemoAsync(ByVal myUserKey As String)
            ' Forwards with Nothing as userState.
            Me.getTNVR16KeyDemoAsync(myUserKey, Nothing)
        End Sub
        
        Public Overloads Sub getTNVR16KeyDemoAsync(ByVal myUserKey As String, ByVal userState As Object)
            ' Creates the delegate on first use.
            If (Me.getTNVR16KeyDemoOperationCompleted Is Nothing) Then
                Me.getTNVR16KeyDemoOperationCompleted = AddressOf Me.OngetTNVR16KeyDemoOperationCompleted
            End If
            ' Asynchronous form of the one-element request.
            Me.InvokeAsync("getTNVR16KeyDemo", New Object() {myUserKey}, Me.getTNVR16KeyDemoOperationCompleted, userState)
        End Sub
        
        Private Sub OngetTNVR16KeyDemoOperationCompleted(ByVal arg As Object)
            ' The outcome is discarded without a handler.
            If (Not (Me.getTNVR16KeyDemoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the four completion values on.
                RaiseEvent getTNVR16KeyDemoCompleted(Me, New getTNVR16KeyDemoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same six-string shape and order as getHNVR4Key and getTNVR4Key.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/Services/Gozer/getONVR4Key", RequestNamespace:="http://services.example/Services/Gozer", ResponseNamespace:="http://services.example/Services/Gozer", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getONVR4Key(ByVal myUserKey As String, ByVal myUserName As String, ByVal myIP As String, ByVal mySerialNumber As String, ByVal mySWRegID As String, ByVal myDVRSerialNumber As String) As String
            ' Six strings in the shared order, under the getONVR4Key action. The call blocks until
            ' the key arrives.
            Dim results() As Object = Me.Invoke("getONVR4Key", New Object() {myUserKey, myUserName, myIP, mySerialNumber, mySWRegID, myDVRSerialNumber})
            ' The key is the first results entry, or Nothing.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub getONVR4KeyAsync(ByVal myUserKey As String, ByVal myUserName As String, ByVal myIP As String, ByVal mySerialNumber As String, ByVal mySWRegID As String, ByVal myDVRSerialNumber As String)
            ' Forwards with Nothing as userState.
            Me.getONVR4KeyAsync(myUserKey, myUserName, myIP, mySerialNumber, mySWRegID, myDVRSerialNumber, Nothing)
        End Sub
        
        Public Overloads Sub getONVR4KeyAsync(ByVal myUserKey As String, ByVal myUserName As String, ByVal myIP As String, ByVal mySerialNumber As String, ByVal mySWRegID As String, ByVal myDVRSerialNumber As String, ByVal userState As Object)
            ' Builds the delegate once per instance.
            If (Me.getONVR4KeyOperationCompleted Is Nothing) Then
                Me.getONVR4KeyOperationCompleted = AddressOf Me.OngetONVR4KeyOperationCompleted
            End If
            ' Asynchronous form keeping the six-element order.
            Me.InvokeAsync("getONVR4Key", New Object() {myUserKey, myUserName, myIP, mySerialNumber, mySWRegID, myDVRSerialNumber}, Me.getONVR4KeyOperationCompleted, userState)
        End Sub
        
        Private Sub OngetONVR4KeyOperationCompleted(ByVal arg As Object)
            ' The event is raised only when subscribed.
            If (Not (Me.getONVR4KeyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The key travels to handlers in the results array.
                RaiseEvent getONVR4KeyCompleted(Me, New getONVR4KeyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Demo variant taking only the user key.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/Services/Gozer/getONVR4KeyDemo", RequestNamespace:="http://services.example/Services/Gozer", ResponseNamespace:="http://services.example/Services/Gozer", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getONVR4KeyDemo(ByVal myUserKey As String) As String
            ' One-element request with the user key, blocking for the reply.
            Dim results() As Object = Me.Invoke("getONVR4KeyDemo", New Object() {myUserKey})
            ' The demo key comes from the first results slot.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub getONVR4KeyDemoAsync(ByVal myUserKey As String)
            ' Forwards with Nothing as userState.
            Me.getONVR4KeyDemoAsync(myUserKey, Nothing)
        End Sub
        
        Public Overloads Sub getONVR4KeyDemoAsync(ByVal myUserKey As String, ByVal userState As Object)
            ' Creates the callback on first use.
            If (Me.getONVR4KeyDemoOperationCompleted Is Nothing) Then
                Me.getONVR4KeyDemoOperationCompleted = AddressOf Me.OngetONVR4KeyDemoOperationCompleted
            End If
            ' Sends the user key without waiting.
            Me.InvokeAsync("getONVR4KeyDemo", New Object() {myUserKey}, Me.getONVR4KeyDemoOperationCompleted, userState)
        End Sub
        
        Private Sub OngetONVR4KeyDemoOperationCompleted(ByVal arg As Object)
            ' Without a handler, the result goes nowhere.
            If (Not (Me.getONVR4KeyDemoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes results, error, cancelled flag and userState to getONVR4KeyDemoCompleted.
                RaiseEvent getONVR4KeyDemoCompleted(Me, New getONVR4KeyDemoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same six-string shape as the other non-demo NVR key operations.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/Services/Gozer/getONVR16Key", RequestNamespace:="http://services.example/Services/Gozer", ResponseNamespace:="http://services.example/Services/Gozer", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getONVR16Key(ByVal myUserKey As String, ByVal myUserName As String, ByVal myIP As String, ByVal mySerialNumber As String, ByVal mySWRegID As String, ByVal myDVRSerialNumber As String) As String
            ' Six strings in the shared order, under the getONVR16Key action. The call blocks for
            ' the key.
            Dim results() As Object = Me.Invoke("getONVR16Key", New Object() {myUserKey, myUserName, myIP, mySerialNumber, mySWRegID, myDVRSerialNumber})
            ' The key is read from the first results entry.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub getONVR16KeyAsync(ByVal myUserKey As String, ByVal myUserName As String, ByVal myIP As String, ByVal mySerialNumber As String, ByVal mySWRegID As String, ByVal myDVRSerialNumber As String)
            ' Forwards with Nothing as userState.
            Me.getONVR16KeyAsync(myUserKey, myUserName, myIP, mySerialNumber, mySWRegID, myDVRSerialNumber, Nothing)
        End Sub
        
        Public Overloads Sub getONVR16KeyAsync(ByVal myUserKey As String, ByVal myUserName As String, ByVal myIP As String, ByVal mySerialNumber As String, ByVal mySWRegID As String, ByVal myDVRSerialNumber As String, ByVal userState As Object)
            ' Builds the delegate on first use.
            If (Me.getONVR16KeyOperationCompleted Is Nothing) Then
                Me.getONVR16KeyOperationCompleted = AddressOf Me.OngetONVR16KeyOperationCompleted
            End If
            ' Sends the six strings asynchronously in the same order.
            Me.InvokeAsync("getONVR16Key", New Object() {myUserKey, myUserName, myIP, mySerialNumber, mySWRegID, myDVRSerialNumber}, Me.getONVR16KeyOperationCompleted, userState)
        End Sub
        
        Private Sub OngetONVR16KeyOperationCompleted(ByVal arg As Object)
            ' Nothing is raised without subscribers.
            If (Not (Me.getONVR16KeyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The key reaches handlers inside the results array.
                RaiseEvent getONVR16KeyCompleted(Me, New getONVR16KeyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Demo variant taking only the user key.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/Services/Gozer/getONVR16KeyDemo", RequestNamespace:="http://services.example/Services/Gozer", ResponseNamespace:="http://services.example/Services/Gozer", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getONVR16KeyDemo(ByVal myUserKey As String) As String
            ' Sends only the user key and blocks.
            Dim results() As Object = Me.Invoke("getONVR16KeyDemo", New Object() {myUserKey})
            ' The demo key is the first results entry, or Nothing.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub getONVR16KeyDemoAsync(ByVal myUserKey As String)
            ' Forwards with Nothing as userState.
            Me.getONVR16KeyDemoAsync(myUserKey, Nothing)
        End Sub
        
        Public Overloads Sub getONVR16KeyDemoAsync(ByVal myUserKey As String, ByVal userState As Object)
            ' Creates the delegate once per instance.
            If (Me.getONVR16KeyDemoOperationCompleted Is Nothing) Then
                Me.getONVR16KeyDemoOperationCompleted = AddressOf Me.OngetONVR16KeyDemoOperationCompleted
            End If
            ' Asynchronous form of the one-element request.
            Me.InvokeAsync("getONVR16KeyDemo", New Object() {myUserKey}, Me.getONVR16KeyDemoOperationCompleted, userState)
        End Sub
        
        Private Sub OngetONVR16KeyDemoOperationCompleted(ByVal arg As Object)
            ' The outcome is dropped when no handler is attached.
            If (Not (Me.getONVR16KeyDemoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the four completion values on.
                RaiseEvent getONVR16KeyDemoCompleted(Me, New getONVR16KeyDemoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The OPOS operations come only as demo variants, each taking a single user key. No
        ''' full-key OPOS operation appears in this client.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/Services/Gozer/getOPOS1KeyDemo", RequestNamespace:="http://services.example/Services/Gozer", ResponseNamespace:="http://services.example/Services/Gozer", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getOPOS1KeyDemo(ByVal myUserKey As String) As String
            ' The user key is the whole request. The call blocks until the reply.
            Dim results() As Object = Me.Invoke("getOPOS1KeyDemo", New Object() {myUserKey})
            ' The reply string is read from the first results slot.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub getOPOS1KeyDemoAsync(ByVal myUserKey As String)
            ' Forwards with Nothing as userState.
            Me.getOPOS1KeyDemoAsync(myUserKey, Nothing)
        End Sub
        
        Public Overloads Sub getOPOS1KeyDemoAsync(ByVal myUserKey As String, ByVal userState As Object)
            ' Builds the callback on first use.
            If (Me.getOPOS1KeyDemoOperationCompleted Is Nothing) Then
                Me.getOPOS1KeyDemoOperationCompleted = AddressOf Me.OngetOPOS1KeyDemoOperationCompleted
            End If
            ' Sends the user key without waiting.
            Me.InvokeAsync("getOPOS1KeyDemo", New Object() {myUserKey}, Me.getOPOS1KeyDemoOperationCompleted, userState)
        End Sub
        
        Private Sub OngetOPOS1KeyDemoOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the demo key is lost.
            If (Not (Me.getOPOS1KeyDemoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the four completion values to getOPOS1KeyDemoCompleted.
                RaiseEvent getOPOS1KeyDemoCompleted(Me, New getOPOS1KeyDemoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same one-argument shape as getOPOS1KeyDemo.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/Services/Gozer/getOPOS2KeyDemo", RequestNamespace:="http://services.example/Services/Gozer", ResponseNamespace:="http://services.example/Services/Gozer", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getOPOS2KeyDemo(ByVal myUserKey As String) As String
            ' One-element request, blocking for the reply.
            Dim results() As Object = Me.Invoke("getOPOS2KeyDemo", New Object() {myUserKey})
            ' The reply is the first results entry.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub getOPOS2KeyDemoAsync(ByVal myUserKey As String)
            ' Forwards with Nothing as userState.
            Me.getOPOS2KeyDemoAsync(myUserKey, Nothing)
        End Sub
        
        Public Overloads Sub getOPOS2KeyDemoAsync(ByVal myUserKey As String, ByVal userState As Object)
            ' Creates the delegate on first use.
            If (Me.getOPOS2KeyDemoOperationCompleted Is Nothing) Then
                Me.getOPOS2KeyDemoOperationCompleted = AddressOf Me.OngetOPOS2KeyDemoOperationCompleted
            End If
            ' Sends the user key asynchronously.
            Me.InvokeAsync("getOPOS2KeyDemo", New Object() {myUserKey}, Me.getOPOS2KeyDemoOperationCompleted, userState)
        End Sub
        
        Private Sub OngetOPOS2KeyDemoOperationCompleted(ByVal arg As Object)
            ' The event is raised only when subscribed.
            If (Not (Me.getOPOS2KeyDemoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The demo key reaches handlers in the results array.
                RaiseEvent getOPOS2KeyDemoCompleted(Me, New getOPOS2KeyDemoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same one-argument shape as getOPOS1KeyDemo.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/Services/Gozer/getOPOS3KeyDemo", RequestNamespace:="http://services.example/Services/Gozer", ResponseNamespace:="http://services.example/Services/Gozer", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getOPOS3KeyDemo(ByVal myUserKey As String) As String
            ' Sends the user key and blocks for the reply.
            Dim results() As Object = Me.Invoke("getOPOS3KeyDemo", New Object() {myUserKey})
            ' The reply comes from the first results slot, or is Nothing.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub getOPOS3KeyDemoAsync(ByVal myUserKey As String)
            ' Forwards with Nothing as userState.
            Me.getOPOS3KeyDemoAsync(myUserKey, Nothing)
        End Sub
        
        Public Overloads Sub getOPOS3KeyDemoAsync(ByVal myUserKey As String, ByVal userState As Object)
            ' Builds the delegate once per instance.
            If (Me.getOPOS3KeyDemoOperationCompleted Is Nothing) Then
                Me.getOPOS3KeyDemoOperationCompleted = AddressOf Me.OngetOPOS3KeyDemoOperationCompleted
            End If
            ' Asynchronous form of the same request.
            Me.InvokeAsync("getOPOS3KeyDemo", New Object() {myUserKey}, Me.getOPOS3KeyDemoOperationCompleted, userState)
        End Sub
        
        Private Sub OngetOPOS3KeyDemoOperationCompleted(ByVal arg As Object)
            ' Without a handler, the result is discarded.
            If (Not (Me.getOPOS3KeyDemoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes results, error, cancelled flag and userState on.
                RaiseEvent getOPOS3KeyDemoCompleted(Me, New getOPOS3KeyDemoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same one-argument shape as getOPOS1KeyDemo.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/Services/Gozer/getOPOS4KeyDemo", RequestNamespace:="http://services.example/Services/Gozer", ResponseNamespace:="http://services.example/Services/Gozer", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getOPOS4KeyDemo(ByVal myUserKey As String) As String
            ' The last operation in the class: one user key in, one string out, blocking.
            Dim results() As Object = Me.Invoke("getOPOS4KeyDemo", New Object() {myUserKey})
            ' The reply is read from the first results entry.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub getOPOS4KeyDemoAsync(ByVal myUserKey As String)
            ' Forwards with Nothing as userState.
            Me.getOPOS4KeyDemoAsync(myUserKey, Nothing)
        End Sub
        
        Public Overloads Sub getOPOS4KeyDemoAsync(ByVal myUserKey As String, ByVal userState As Object)
            ' Creates the callback on first use.
            If (Me.getOPOS4KeyDemoOperationCompleted Is Nothing) Then
                Me.getOPOS4KeyDemoOperationCompleted = AddressOf Me.OngetOPOS4KeyDemoOperationCompleted
            End If
            ' Sends the user key without waiting.
            Me.InvokeAsync("getOPOS4KeyDemo", New Object() {myUserKey}, Me.getOPOS4KeyDemoOperationCompleted, userState)
        End Sub
        
        Private Sub OngetOPOS4KeyDemoOperationCompleted(ByVal arg As Object)
            ' Nothing is raised without subscribers.
            If (Not (Me.getOPOS4KeyDemoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the four completion values to getOPOS4KeyDemoCompleted.
                RaiseEvent getOPOS4KeyDemoCompleted(Me, New getOPOS4KeyDemoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Finds the pending call by the userState given to its Async overload. A call started with
        ''' a userState that differs from the one passed here is not affected.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' This only forwards to the base class. Because it is Shadows, a call made through a
            ' base-class reference reaches the same base method, so both paths behave the same.
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Shadows Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A Nothing URL counts as not local, so the Url setter can test an unset address
            ' without parsing it.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                ' An absent address is treated as remote. The Url setter's first test is therefore
                ' False while the old Url is unset.
                Return false
            End If
            ' New Uri throws UriFormatException for a relative or malformed string. When this is
            ' called from the Url setter, that exception leaves the Url unchanged.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Port is the effective port, so an http address without an explicit port reports 80
            ' and an https address reports 443. Both are below 1024. The host comparison ignores
            ' case, so LOCALHOST also matches.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                ' Both conditions must hold: the host name is localhost and the port is 1024 or
                ' higher.
                Return true
            End If
            ' Every other parsed address ends here, including a remote host on a high port such as
            ' 8080.
            Return false
        End Function
    End Class
    
End Namespace
