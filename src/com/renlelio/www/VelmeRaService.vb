' Wraps the VelmeRa SOAP endpoint in a client class, so the program can call its sixteen
' operations either as blocking functions or as event-based asynchronous calls. Every operation
' has the same three parts. A synchronous function passes its arguments to Invoke and casts the
' first result. A pair of Async overloads creates a cached completion callback on first use and
' passes it to InvokeAsync. A private On...OperationCompleted handler turns the framework's
' completion data into a typed event. The endpoint address comes from application settings at
' construction. A flag shared by the constructor, Url and UseDefaultCredentials decides whether
' Windows default credentials stay on when the address changes.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols

Namespace com.renlelio.www
    
    ''' <summary>
    ''' Proxy for the VelmeRa SOAP binding. The binding name and namespace must match the service
    ''' description, or calls fail at the server. DebuggerStepThrough makes the debugger step over
    ''' these members.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="VelmeRaServiceSoap", [Namespace]:="http://www.renlelio.com/VelmeRa")>  _
    Public Class VelmeRaService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion callback for CountAccessAsync. It stays Nothing until the first asynchronous
        ''' CountAccess call, which creates it; every later call reuses the same delegate. Each of
        ''' the other SendOrPostCallback fields below works the same way for its own operation.
        ''' </summary>
        Private CountAccessOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached callback that ShippingAccessAsync hands to InvokeAsync; it routes completion to
        ''' OnShippingAccessOperationCompleted.
        ''' </summary>
        Private ShippingAccessOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached callback that ReceivingAccessAsync hands to InvokeAsync; it routes completion to
        ''' OnReceivingAccessOperationCompleted.
        ''' </summary>
        Private ReceivingAccessOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached callback for ItemTransferAccessAsync. It is a separate field from the
        ''' ItemTransfer callback further down, because the two operations raise different events.
        ''' </summary>
        Private ItemTransferAccessOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached callback for ItemToProjectAccessAsync. It is kept apart from the ItemToProject
        ''' callback for the same reason as the one above.
        ''' </summary>
        Private ItemToProjectAccessOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached callback for GetItemAsync; it points at OnGetItemOperationCompleted once created.
        ''' </summary>
        Private GetItemOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached callback for GetProjectAsync; it points at OnGetProjectOperationCompleted once
        ''' created.
        ''' </summary>
        Private GetProjectOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached callback for UpdateCountAsync; it points at OnUpdateCountOperationCompleted once
        ''' created.
        ''' </summary>
        Private UpdateCountOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached callback for ReceivingValidatePOAsync; it points at
        ''' OnReceivingValidatePOOperationCompleted once created.
        ''' </summary>
        Private ReceivingValidatePOOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached callback for ReceivingValidateItemAsync; it points at
        ''' OnReceivingValidateItemOperationCompleted once created.
        ''' </summary>
        Private ReceivingValidateItemOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached callback for ReceivingPostReceiptAsync; it points at
        ''' OnReceivingPostReceiptOperationCompleted once created.
        ''' </summary>
        Private ReceivingPostReceiptOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached callback for ShippingValidateSOAsync; it points at
        ''' OnShippingValidateSOOperationCompleted once created.
        ''' </summary>
        Private ShippingValidateSOOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached callback for ShippingValidateItemAsync; it points at
        ''' OnShippingValidateItemOperationCompleted once created.
        ''' </summary>
        Private ShippingValidateItemOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached callback for ShippingPostShipmentAsync, the only operation here whose request
        ''' carries two arguments.
        ''' </summary>
        Private ShippingPostShipmentOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached callback for ItemTransferAsync; it points at OnItemTransferOperationCompleted
        ''' once created.
        ''' </summary>
        Private ItemTransferOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached callback for ItemToProjectAsync; it points at OnItemToProjectOperationCompleted
        ''' once created.
        ''' </summary>
        Private ItemToProjectOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Records whether the caller, rather than the constructor's localhost check, chose
        ''' UseDefaultCredentials. False means the current value was set automatically for a local
        ''' address, so the Url setter may switch it off when the address moves away from localhost.
        ''' True means the value must be left alone.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            ' The endpoint comes from application settings. The assignment runs through the
            ' shadowed Url setter below, which looks at the previous base URL and may change
            ' credentials. If that previous value is Nothing, the local check returns false and
            ' credentials stay untouched.
            Me.Url = My.MySettings.Default.TelteFen_com_renlelio_www_VelmeRaService
            ' A localhost endpoint on port 1024 or higher is treated as a local test service and
            ' gets the current Windows identity. Any other endpoint keeps the base class default,
            ' and the flag is marked as if the caller had chosen it.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This assignment goes through the shadowed UseDefaultCredentials property, which
                ' sets the flag to true as a side effect. That is why the next line must come
                ' after it.
                Me.UseDefaultCredentials = true
                ' Resets the flag that the previous line just set. Default credentials are now on,
                ' but they count as automatic, so a later move to a non-local Url can turn them
                ' off. Swapping these two lines would leave the flag true, and default credentials
                ' would then follow the client to remote servers.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a non-local start address the credential setting is frozen: later Url
                ' changes never alter it, even if they point to localhost.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows rather than Overrides, so this logic runs only when the object is used through a
        ''' VelmeRaService reference. Code holding it as a SoapHttpClientProtocol sets the base Url
        ''' directly and skips the credential check.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three conditions must hold: the old address is local, the credentials were
                ' switched on automatically, and the new address is not local. Example: old host
                ' localhost on port 8080 with the flag false, new host a named server on port 80,
                ' so default credentials are turned off. If the new address is also localhost on
                ' port 8080, or the caller had set UseDefaultCredentials, nothing changes.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes to MyBase instead of Me so that the flag stays false; the change is
                    ' still automatic and does not count as the caller's choice.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The address is stored after the credential decision, because the check above
                ' must compare the old value in MyBase.Url with the incoming one.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows the base property so that any explicit assignment is recorded. Assignments made
        ''' through a base-typed reference are not recorded.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Once set here, the flag stays true for the life of the object; nothing else in
                ' the class clears it after the constructor.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event CountAccessCompleted As CountAccessCompletedEventHandler
        
        '''<remarks/>
        Public Event ShippingAccessCompleted As ShippingAccessCompletedEventHandler
        
        '''<remarks/>
        Public Event ReceivingAccessCompleted As ReceivingAccessCompletedEventHandler
        
        '''<remarks/>
        Public Event ItemTransferAccessCompleted As ItemTransferAccessCompletedEventHandler
        
        '''<remarks/>
        Public Event ItemToProjectAccessCompleted As ItemToProjectAccessCompletedEventHandler
        
        '''<remarks/>
        Public Event GetItemCompleted As GetItemCompletedEventHandler
        
        '''<remarks/>
        Public Event GetProjectCompleted As GetProjectCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateCountCompleted As UpdateCountCompletedEventHandler
        
        '''<remarks/>
        Public Event ReceivingValidatePOCompleted As ReceivingValidatePOCompletedEventHandler
        
        '''<remarks/>
        Public Event ReceivingValidateItemCompleted As ReceivingValidateItemCompletedEventHandler
        
        '''<remarks/>
        Public Event ReceivingPostReceiptCompleted As ReceivingPostReceiptCompletedEventHandler
        
        '''<remarks/>
        Public Event ShippingValidateSOCompleted As ShippingValidateSOCompletedEventHandler
        
        '''<remarks/>
        Public Event ShippingValidateItemCompleted As ShippingValidateItemCompletedEventHandler
        
        '''<remarks/>
        Public Event ShippingPostShipmentCompleted As ShippingPostShipmentCompletedEventHandler
        
        '''<remarks/>
        Public Event ItemTransferCompleted As ItemTransferCompletedEventHandler
        
        '''<remarks/>
        Public Event ItemToProjectCompleted As ItemToProjectCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.renlelio.com/VelmeRa/CountAccess", RequestNamespace:="http://www.renlelio.com/VelmeRa", ResponseNamespace:="http://www.renlelio.com/VelmeRa", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CountAccess(ByVal aRequest As AccessRequest) As AccessResponse
            ' Invoke looks up this method's SOAP attributes by the name "CountAccess", so the
            ' string must match the method name exactly. With the wrapped literal style, the
            ' parameter name aRequest becomes the element name inside the request wrapper, so
            ' renaming the parameter changes the message sent. A SOAP fault from the server comes
            ' back as a SoapException thrown from this call.
            Dim results() As Object = Me.Invoke("CountAccess", New Object() {aRequest})
            ' Element 0 holds the operation's return value. CType throws InvalidCastException if
            ' the deserialized object is not an AccessResponse.
            Return CType(results(0),AccessResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CountAccessAsync(ByVal aRequest As AccessRequest)
            ' Passing Nothing as userState means the caller cannot tell this call apart from
            ' others, or cancel it, by state.
            Me.CountAccessAsync(aRequest, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CountAccessAsync(ByVal aRequest As AccessRequest, ByVal userState As Object)
            ' The delegate is created once and cached in the field, so repeated async calls do not
            ' allocate a new callback each time.
            If (Me.CountAccessOperationCompleted Is Nothing) Then
                Me.CountAccessOperationCompleted = AddressOf Me.OnCountAccessOperationCompleted
            End If
            ' Returns at once; the framework later calls the cached callback with an
            ' InvokeCompletedEventArgs. userState travels unchanged to the completed event, and
            ' CancelAsync also uses it to identify this call.
            Me.InvokeAsync("CountAccess", New Object() {aRequest}, Me.CountAccessOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the async CountAccess call finishes, with success, a fault or a cancellation.
        ''' Errors are not thrown here; they travel in invokeArgs.Error to the event handlers.
        ''' </summary>
        Private Sub OnCountAccessOperationCompleted(ByVal arg As Object)
            ' CountAccessCompletedEvent is the hidden backing field that Visual Basic creates for
            ' the CountAccessCompleted event. When nobody has subscribed, the result is dropped
            ' without building event args.
            If (Not (Me.CountAccessCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event args wrap the raw Results array together with the error, cancelled
                ' flag and user state, so a handler can find out how the call ended before it
                ' reads the response.
                RaiseEvent CountAccessCompleted(Me, New CountAccessCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.renlelio.com/VelmeRa/ShippingAccess", RequestNamespace:="http://www.renlelio.com/VelmeRa", ResponseNamespace:="http://www.renlelio.com/VelmeRa", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ShippingAccess(ByVal aRequest As AccessRequest) As AccessResponse
            ' Same pattern as CountAccess. The action name differs, but the request and response
            ' types are the same AccessRequest and AccessResponse.
            Dim results() As Object = Me.Invoke("ShippingAccess", New Object() {aRequest})
            Return CType(results(0),AccessResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ShippingAccessAsync(ByVal aRequest As AccessRequest)
            ' Convenience overload with no user state; it forwards to the two-argument form.
            Me.ShippingAccessAsync(aRequest, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ShippingAccessAsync(ByVal aRequest As AccessRequest, ByVal userState As Object)
            If (Me.ShippingAccessOperationCompleted Is Nothing) Then
                Me.ShippingAccessOperationCompleted = AddressOf Me.OnShippingAccessOperationCompleted
            End If
            ' The completion callback created above is what raises ShippingAccessCompleted;
            ' without it, results of this call would never reach subscribers.
            Me.InvokeAsync("ShippingAccess", New Object() {aRequest}, Me.ShippingAccessOperationCompleted, userState)
        End Sub
        
        Private Sub OnShippingAccessOperationCompleted(ByVal arg As Object)
            ' Skips the work when no handler is attached to ShippingAccessCompleted.
            If (Not (Me.ShippingAccessCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ShippingAccessCompleted(Me, New ShippingAccessCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.renlelio.com/VelmeRa/ReceivingAccess", RequestNamespace:="http://www.renlelio.com/VelmeRa", ResponseNamespace:="http://www.renlelio.com/VelmeRa", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReceivingAccess(ByVal aRequest As AccessRequest) As AccessResponse
            ' Shares AccessRequest and AccessResponse with the other access checks; only the SOAP
            ' action name "ReceivingAccess" selects the server-side operation.
            Dim results() As Object = Me.Invoke("ReceivingAccess", New Object() {aRequest})
            Return CType(results(0),AccessResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ReceivingAccessAsync(ByVal aRequest As AccessRequest)
            Me.ReceivingAccessAsync(aRequest, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ReceivingAccessAsync(ByVal aRequest As AccessRequest, ByVal userState As Object)
            ' Lazy creation; after the first call the field holds the delegate for the lifetime of
            ' this client.
            If (Me.ReceivingAccessOperationCompleted Is Nothing) Then
                Me.ReceivingAccessOperationCompleted = AddressOf Me.OnReceivingAccessOperationCompleted
            End If
            Me.InvokeAsync("ReceivingAccess", New Object() {aRequest}, Me.ReceivingAccessOperationCompleted, userState)
        End Sub
        
        Private Sub OnReceivingAccessOperationCompleted(ByVal arg As Object)
            ' A completed call with no subscribers to ReceivingAccessCompleted leaves no trace,
            ' including any error it carried.
            If (Not (Me.ReceivingAccessCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ReceivingAccessCompleted(Me, New ReceivingAccessCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.renlelio.com/VelmeRa/ItemTransferAccess", RequestNamespace:="http://www.renlelio.com/VelmeRa", ResponseNamespace:="http://www.renlelio.com/VelmeRa", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ItemTransferAccess(ByVal aRequest As AccessRequest) As AccessResponse
            ' Sends the request to the ItemTransferAccess action. This is a separate operation
            ' from ItemTransfer, with its own callback field and event.
            Dim results() As Object = Me.Invoke("ItemTransferAccess", New Object() {aRequest})
            Return CType(results(0),AccessResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ItemTransferAccessAsync(ByVal aRequest As AccessRequest)
            Me.ItemTransferAccessAsync(aRequest, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ItemTransferAccessAsync(ByVal aRequest As AccessRequest, ByVal userState As Object)
            If (Me.ItemTransferAccessOperationCompleted Is Nothing) Then
                Me.ItemTransferAccessOperationCompleted = AddressOf Me.OnItemTransferAccessOperationCompleted
            End If
            ' The string "ItemTransferAccess" must match the synchronous method's name so that
            ' InvokeAsync can find its SOAP attributes.
            Me.InvokeAsync("ItemTransferAccess", New Object() {aRequest}, Me.ItemTransferAccessOperationCompleted, userState)
        End Sub
        
        Private Sub OnItemTransferAccessOperationCompleted(ByVal arg As Object)
            If (Not (Me.ItemTransferAccessCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised on the context in which InvokeAsync was called, as the event-based async
                ' pattern prescribes, so a UI handler can update controls directly.
                RaiseEvent ItemTransferAccessCompleted(Me, New ItemTransferAccessCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.renlelio.com/VelmeRa/ItemToProjectAccess", RequestNamespace:="http://www.renlelio.com/VelmeRa", ResponseNamespace:="http://www.renlelio.com/VelmeRa", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ItemToProjectAccess(ByVal aRequest As AccessRequest) As AccessResponse
            ' Same access-check pattern under the action name ItemToProjectAccess.
            Dim results() As Object = Me.Invoke("ItemToProjectAccess", New Object() {aRequest})
            Return CType(results(0),AccessResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ItemToProjectAccessAsync(ByVal aRequest As AccessRequest)
            Me.ItemToProjectAccessAsync(aRequest, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ItemToProjectAccessAsync(ByVal aRequest As AccessRequest, ByVal userState As Object)
            ' Lazy creation, as with the other callback fields.
            If (Me.ItemToProjectAccessOperationCompleted Is Nothing) Then
                Me.ItemToProjectAccessOperationCompleted = AddressOf Me.OnItemToProjectAccessOperationCompleted
            End If
            Me.InvokeAsync("ItemToProjectAccess", New Object() {aRequest}, Me.ItemToProjectAccessOperationCompleted, userState)
        End Sub
        
        Private Sub OnItemToProjectAccessOperationCompleted(ByVal arg As Object)
            If (Not (Me.ItemToProjectAccessCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Event args are built from the framework's completion data; invokeArgs.Results is
                ' Nothing when the call failed or was cancelled.
                RaiseEvent ItemToProjectAccessCompleted(Me, New ItemToProjectAccessCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.renlelio.com/VelmeRa/GetItem", RequestNamespace:="http://www.renlelio.com/VelmeRa", ResponseNamespace:="http://www.renlelio.com/VelmeRa", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetItem(ByVal aRequest As ItemRequest) As ItemResponse
            ' Looks up an item. Unlike the access operations, it takes an ItemRequest and returns
            ' an ItemResponse.
            Dim results() As Object = Me.Invoke("GetItem", New Object() {aRequest})
            Return CType(results(0),ItemResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetItemAsync(ByVal aRequest As ItemRequest)
            ' Forwards with a Nothing user state.
            Me.GetItemAsync(aRequest, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetItemAsync(ByVal aRequest As ItemRequest, ByVal userState As Object)
            If (Me.GetItemOperationCompleted Is Nothing) Then
                Me.GetItemOperationCompleted = AddressOf Me.OnGetItemOperationCompleted
            End If
            ' Packs the single ItemRequest into the argument array; its position must match the
            ' method's parameter order.
            Me.InvokeAsync("GetItem", New Object() {aRequest}, Me.GetItemOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetItemOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetItemCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises GetItemCompleted only on the path where at least one handler exists.
                RaiseEvent GetItemCompleted(Me, New GetItemCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.renlelio.com/VelmeRa/GetProject", RequestNamespace:="http://www.renlelio.com/VelmeRa", ResponseNamespace:="http://www.renlelio.com/VelmeRa", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetProject(ByVal aRequest As ProjectRequest) As ProjectResponse
            ' Looks up a project using a ProjectRequest. A fault surfaces as an exception here,
            ' whereas GetProjectAsync reports it through the event.
            Dim results() As Object = Me.Invoke("GetProject", New Object() {aRequest})
            Return CType(results(0),ProjectResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetProjectAsync(ByVal aRequest As ProjectRequest)
            Me.GetProjectAsync(aRequest, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetProjectAsync(ByVal aRequest As ProjectRequest, ByVal userState As Object)
            ' Lazy creation, as with the other callback fields.
            If (Me.GetProjectOperationCompleted Is Nothing) Then
                Me.GetProjectOperationCompleted = AddressOf Me.OnGetProjectOperationCompleted
            End If
            Me.InvokeAsync("GetProject", New Object() {aRequest}, Me.GetProjectOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetProjectOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetProjectCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed GetProjectCompletedEventArgs wraps the same four values that every
                ' other completion handler in the class passes on.
                RaiseEvent GetProjectCompleted(Me, New GetProjectCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.renlelio.com/VelmeRa/UpdateCount", RequestNamespace:="http://www.renlelio.com/VelmeRa", ResponseNamespace:="http://www.renlelio.com/VelmeRa", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateCount(ByVal aRequest As UpdateCountRequest) As UpdateCountResponse
            ' Sends an UpdateCountRequest; the returned UpdateCountResponse is element 0 of the
            ' results.
            Dim results() As Object = Me.Invoke("UpdateCount", New Object() {aRequest})
            Return CType(results(0),UpdateCountResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateCountAsync(ByVal aRequest As UpdateCountRequest)
            Me.UpdateCountAsync(aRequest, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateCountAsync(ByVal aRequest As UpdateCountRequest, ByVal userState As Object)
            ' Lazy creation, as with the other callback fields.
            If (Me.UpdateCountOperationCompleted Is Nothing) Then
                Me.UpdateCountOperationCompleted = AddressOf Me.OnUpdateCountOperationCompleted
            End If
            Me.InvokeAsync("UpdateCount", New Object() {aRequest}, Me.UpdateCountOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateCountOperationCompleted(ByVal arg As Object)
            ' Checks the hidden UpdateCountCompletedEvent field before doing any work.
            If (Not (Me.UpdateCountCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateCountCompleted(Me, New UpdateCountCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.renlelio.com/VelmeRa/ReceivingValidatePO", RequestNamespace:="http://www.renlelio.com/VelmeRa", ResponseNamespace:="http://www.renlelio.com/VelmeRa", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReceivingValidatePO(ByVal aRequest As ReceivingValidatePORequest) As ReceivingValidatePOResponse
            ' Validates a purchase-order request before receiving. The call blocks the calling
            ' thread until the server replies or the timeout inherited from the base class
            ' expires.
            Dim results() As Object = Me.Invoke("ReceivingValidatePO", New Object() {aRequest})
            Return CType(results(0),ReceivingValidatePOResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ReceivingValidatePOAsync(ByVal aRequest As ReceivingValidatePORequest)
            ' Forwards with a Nothing user state.
            Me.ReceivingValidatePOAsync(aRequest, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ReceivingValidatePOAsync(ByVal aRequest As ReceivingValidatePORequest, ByVal userState As Object)
            If (Me.ReceivingValidatePOOperationCompleted Is Nothing) Then
                Me.ReceivingValidatePOOperationCompleted = AddressOf Me.OnReceivingValidatePOOperationCompleted
            End If
            ' Starts the validation asynchronously; the result arrives through
            ' ReceivingValidatePOCompleted.
            Me.InvokeAsync("ReceivingValidatePO", New Object() {aRequest}, Me.ReceivingValidatePOOperationCompleted, userState)
        End Sub
        
        Private Sub OnReceivingValidatePOOperationCompleted(ByVal arg As Object)
            If (Not (Me.ReceivingValidatePOCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Casting arg to InvokeCompletedEventArgs is valid because InvokeAsync always
                ' passes that type to the callback.
                RaiseEvent ReceivingValidatePOCompleted(Me, New ReceivingValidatePOCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.renlelio.com/VelmeRa/ReceivingValidateItem", RequestNamespace:="http://www.renlelio.com/VelmeRa", ResponseNamespace:="http://www.renlelio.com/VelmeRa", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReceivingValidateItem(ByVal aRequest As ReceivingValidateItemRequest) As ReceivingValidateItemResponse
            ' Validates one item within receiving, using its own request and response types.
            Dim results() As Object = Me.Invoke("ReceivingValidateItem", New Object() {aRequest})
            Return CType(results(0),ReceivingValidateItemResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ReceivingValidateItemAsync(ByVal aRequest As ReceivingValidateItemRequest)
            Me.ReceivingValidateItemAsync(aRequest, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ReceivingValidateItemAsync(ByVal aRequest As ReceivingValidateItemRequest, ByVal userState As Object)
            ' Lazy creation, as with the other callback fields.
            If (Me.ReceivingValidateItemOperationCompleted Is Nothing) Then
                Me.ReceivingValidateItemOperationCompleted = AddressOf Me.OnReceivingValidateItemOperationCompleted
            End If
            Me.InvokeAsync("ReceivingValidateItem", New Object() {aRequest}, Me.ReceivingValidateItemOperationCompleted, userState)
        End Sub
        
        Private Sub OnReceivingValidateItemOperationCompleted(ByVal arg As Object)
            If (Not (Me.ReceivingValidateItemCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The user state given to ReceivingValidateItemAsync comes back unchanged, so a
                ' caller with several validations in flight can match each result to its item.
                RaiseEvent ReceivingValidateItemCompleted(Me, New ReceivingValidateItemCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.renlelio.com/VelmeRa/ReceivingPostReceipt", RequestNamespace:="http://www.renlelio.com/VelmeRa", ResponseNamespace:="http://www.renlelio.com/VelmeRa", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReceivingPostReceipt(ByVal aRequest As ReceivingPostReceiptRequest) As ReceivingPostReceiptResponse
            ' Posts a receipt. A timeout or transport failure throws from this call, and the
            ' caller cannot tell from the client side whether the server applied the receipt.
            Dim results() As Object = Me.Invoke("ReceivingPostReceipt", New Object() {aRequest})
            Return CType(results(0),ReceivingPostReceiptResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ReceivingPostReceiptAsync(ByVal aRequest As ReceivingPostReceiptRequest)
            Me.ReceivingPostReceiptAsync(aRequest, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ReceivingPostReceiptAsync(ByVal aRequest As ReceivingPostReceiptRequest, ByVal userState As Object)
            ' Lazy creation, as with the other callback fields.
            If (Me.ReceivingPostReceiptOperationCompleted Is Nothing) Then
                Me.ReceivingPostReceiptOperationCompleted = AddressOf Me.OnReceivingPostReceiptOperationCompleted
            End If
            Me.InvokeAsync("ReceivingPostReceipt", New Object() {aRequest}, Me.ReceivingPostReceiptOperationCompleted, userState)
        End Sub
        
        Private Sub OnReceivingPostReceiptOperationCompleted(ByVal arg As Object)
            If (Not (Me.ReceivingPostReceiptCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' On cancellation or failure the event still fires, with Cancelled or Error set
                ' instead of a usable result.
                RaiseEvent ReceivingPostReceiptCompleted(Me, New ReceivingPostReceiptCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.renlelio.com/VelmeRa/ShippingValidateSO", RequestNamespace:="http://www.renlelio.com/VelmeRa", ResponseNamespace:="http://www.renlelio.com/VelmeRa", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ShippingValidateSO(ByVal aRequest As ShippingValidateSORequest) As ShippingValidateSOResponse
            ' Validates a sales-order request for shipping, mirroring ReceivingValidatePO on the
            ' shipping side.
            Dim results() As Object = Me.Invoke("ShippingValidateSO", New Object() {aRequest})
            Return CType(results(0),ShippingValidateSOResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ShippingValidateSOAsync(ByVal aRequest As ShippingValidateSORequest)
            Me.ShippingValidateSOAsync(aRequest, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ShippingValidateSOAsync(ByVal aRequest As ShippingValidateSORequest, ByVal userState As Object)
            ' Lazy creation, as with the other callback fields.
            If (Me.ShippingValidateSOOperationCompleted Is Nothing) Then
                Me.ShippingValidateSOOperationCompleted = AddressOf Me.OnShippingValidateSOOperationCompleted
            End If
            Me.InvokeAsync("ShippingValidateSO", New Object() {aRequest}, Me.ShippingValidateSOOperationCompleted, userState)
        End Sub
        
        Private Sub OnShippingValidateSOOperationCompleted(ByVal arg As Object)
            If (Not (Me.ShippingValidateSOCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises ShippingValidateSOCompleted with the typed args built from the completion
                ' data.
                RaiseEvent ShippingValidateSOCompleted(Me, New ShippingValidateSOCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.renlelio.com/VelmeRa/ShippingValidateItem", RequestNamespace:="http://www.renlelio.com/VelmeRa", ResponseNamespace:="http://www.renlelio.com/VelmeRa", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ShippingValidateItem(ByVal aRequest As ShippingValidateItemRequest) As ShippingValidateItemResponse
            ' Validates one item within shipping, using its own request and response types.
            Dim results() As Object = Me.Invoke("ShippingValidateItem", New Object() {aRequest})
            Return CType(results(0),ShippingValidateItemResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ShippingValidateItemAsync(ByVal aRequest As ShippingValidateItemRequest)
            Me.ShippingValidateItemAsync(aRequest, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ShippingValidateItemAsync(ByVal aRequest As ShippingValidateItemRequest, ByVal userState As Object)
            ' Lazy creation, as with the other callback fields.
            If (Me.ShippingValidateItemOperationCompleted Is Nothing) Then
                Me.ShippingValidateItemOperationCompleted = AddressOf Me.OnShippingValidateItemOperationCompleted
            End If
            Me.InvokeAsync("ShippingValidateItem", New Object() {aRequest}, Me.ShippingValidateItemOperationCompleted, userState)
        End Sub
        
        Private Sub OnShippingValidateItemOperationCompleted(ByVal arg As Object)
            If (Not (Me.ShippingValidateItemCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises ShippingValidateItemCompleted with the typed args built from the
                ' completion data.
                RaiseEvent ShippingValidateItemCompleted(Me, New ShippingValidateItemCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.renlelio.com/VelmeRa/ShippingPostShipment", RequestNamespace:="http://www.renlelio.com/VelmeRa", ResponseNamespace:="http://www.renlelio.com/VelmeRa", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ShippingPostShipment(ByVal aRequest As ShippingPostShipmentRequest, ByVal SODetailLines As String) As ShippingPostShipmentResponse
            ' The only two-argument operation. Invoke maps array elements to parameters by
            ' position, so aRequest must stay first and SODetailLines second. SODetailLines
            ' travels as a plain string element named after the parameter, beside the request
            ' rather than inside it.
            Dim results() As Object = Me.Invoke("ShippingPostShipment", New Object() {aRequest, SODetailLines})
            Return CType(results(0),ShippingPostShipmentResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ShippingPostShipmentAsync(ByVal aRequest As ShippingPostShipmentRequest, ByVal SODetailLines As String)
            ' Forwards both arguments and a Nothing user state; the argument order matches the
            ' synchronous method.
            Me.ShippingPostShipmentAsync(aRequest, SODetailLines, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ShippingPostShipmentAsync(ByVal aRequest As ShippingPostShipmentRequest, ByVal SODetailLines As String, ByVal userState As Object)
            If (Me.ShippingPostShipmentOperationCompleted Is Nothing) Then
                Me.ShippingPostShipmentOperationCompleted = AddressOf Me.OnShippingPostShipmentOperationCompleted
            End If
            ' Uses the same two-element array order as the synchronous call, so the message sent
            ' is the same either way.
            Me.InvokeAsync("ShippingPostShipment", New Object() {aRequest, SODetailLines}, Me.ShippingPostShipmentOperationCompleted, userState)
        End Sub
        
        Private Sub OnShippingPostShipmentOperationCompleted(ByVal arg As Object)
            If (Not (Me.ShippingPostShipmentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises ShippingPostShipmentCompleted with the typed args built from the
                ' completion data.
                RaiseEvent ShippingPostShipmentCompleted(Me, New ShippingPostShipmentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.renlelio.com/VelmeRa/ItemTransfer", RequestNamespace:="http://www.renlelio.com/VelmeRa", ResponseNamespace:="http://www.renlelio.com/VelmeRa", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ItemTransfer(ByVal aRequest As ItemTransferRequest) As ItemTransferResponse
            ' Performs the transfer itself, as opposed to ItemTransferAccess, which uses
            ' AccessRequest and AccessResponse.
            Dim results() As Object = Me.Invoke("ItemTransfer", New Object() {aRequest})
            Return CType(results(0),ItemTransferResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ItemTransferAsync(ByVal aRequest As ItemTransferRequest)
            Me.ItemTransferAsync(aRequest, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ItemTransferAsync(ByVal aRequest As ItemTransferRequest, ByVal userState As Object)
            ' Lazy creation, as with the other callback fields.
            If (Me.ItemTransferOperationCompleted Is Nothing) Then
                Me.ItemTransferOperationCompleted = AddressOf Me.OnItemTransferOperationCompleted
            End If
            Me.InvokeAsync("ItemTransfer", New Object() {aRequest}, Me.ItemTransferOperationCompleted, userState)
        End Sub
        
        Private Sub OnItemTransferOperationCompleted(ByVal arg As Object)
            If (Not (Me.ItemTransferCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises ItemTransferCompleted with the typed args built from the completion data.
                RaiseEvent ItemTransferCompleted(Me, New ItemTransferCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.renlelio.com/VelmeRa/ItemToProject", RequestNamespace:="http://www.renlelio.com/VelmeRa", ResponseNamespace:="http://www.renlelio.com/VelmeRa", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ItemToProject(ByVal aRequest As ItemToProjectRequest) As ItemToProjectResponse
            ' Performs the item-to-project operation itself, as opposed to ItemToProjectAccess.
            Dim results() As Object = Me.Invoke("ItemToProject", New Object() {aRequest})
            Return CType(results(0),ItemToProjectResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ItemToProjectAsync(ByVal aRequest As ItemToProjectRequest)
            Me.ItemToProjectAsync(aRequest, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ItemToProjectAsync(ByVal aRequest As ItemToProjectRequest, ByVal userState As Object)
            ' Lazy creation, as with the other callback fields.
            If (Me.ItemToProjectOperationCompleted Is Nothing) Then
                Me.ItemToProjectOperationCompleted = AddressOf Me.OnItemToProjectOperationCompleted
            End If
            Me.InvokeAsync("ItemToProject", New Object() {aRequest}, Me.ItemToProjectOperationCompleted, userState)
        End Sub
        
        Private Sub OnItemToProjectOperationCompleted(ByVal arg As Object)
            If (Not (Me.ItemToProjectCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises ItemToProjectCompleted with the typed args built from the completion
                ' data.
                RaiseEvent ItemToProjectCompleted(Me, New ItemToProjectCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Cancels the pending async call started with this user state; its completed event
            ' then reports Cancelled. Calls started with a Nothing user state are matched by that
            ' same Nothing value.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Decides whether an address counts as a local test service. The constructor and the Url
        ''' setter use the answer to switch default credentials on or off automatically.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Checks for a missing address before building a Uri.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                ' No address means not local, so neither caller changes credentials because of it.
                Return false
            End If
            ' The Uri constructor throws UriFormatException for a relative or malformed string, so
            ' a bad settings value fails during construction or in the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Both parts must match. The host is compared ordinally and ignoring case, so
            ' LOCALHOST and localhost both pass, but a numeric loopback address does not. The port
            ' must be 1024 or higher. Example: localhost on port 8080 gives true, while localhost
            ' with no port given gives false because http defaults to port 80.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            ' Every other address, including remote hosts and localhost on ports below 1024,
            ' counts as not local.
            Return false
        End Function
    End Class
    
End Namespace
