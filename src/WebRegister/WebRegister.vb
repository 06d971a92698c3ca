' A client for a SOAP web service that handles purchase codes, customer and registration records,
' license counts, expiration and status queries. Each remote operation is reached three ways: a
' blocking function that calls Invoke and casts the first result, an Async overload that starts
' the same call through InvokeAsync with a lazily cached callback, and a private handler that
' repackages the outcome and raises a matching Completed event. The endpoint URL is read from
' application settings at construction. The shadowed Url and UseDefaultCredentials properties
' share one flag that decides whether moving off a localhost endpoint turns default credentials
' back off. Parameters travel as wrapped, literal document-style SOAP, so their names and order
' form the wire contract.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace WebRegister
    
    ''' <summary>
    ''' The binding name and namespace here, together with each method's SOAP action, must agree
    ''' with the service's description. The debugger step-through attribute makes the debugger step
    ''' over these members. The designer category keeps the class opening in the code editor instead
    ''' of a design surface.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="WebRegisterSoap", [Namespace]:="SeltanorWebRegister"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class WebRegister
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each OperationCompleted field caches the delegate handed to InvokeAsync for one
        ''' operation. It starts as Nothing and is filled on the first Async call, so later calls
        ''' reuse the same delegate instead of allocating a new one.
        ''' </summary>
        Private SaveCustomerInfoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveRegistationInfoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private LicensePurchasedOperationCompleted As System.Threading.SendOrPostCallback
        
        Private LicenseRemainingOperationCompleted As System.Threading.SendOrPostCallback
        
        Private isExpiredOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetExpirationOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DaysRemainingOperationCompleted As System.Threading.SendOrPostCallback
        
        Private IsProductValidOperationCompleted As System.Threading.SendOrPostCallback
        
        Private LocateCustomerOperationCompleted As System.Threading.SendOrPostCallback
        
        Private IsFirstTimeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CheckStatusOperationCompleted As System.Threading.SendOrPostCallback
        
        Private HowManyTempDaysOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CustomerNameOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Register and Register_T are separate remote operations, so each keeps its own callback
        ''' field, event and handler.
        ''' </summary>
        Private RegisterOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Register_TOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateStatusInfoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Becomes True once the credential choice counts as deliberate: either the
        ''' UseDefaultCredentials setter ran, or the constructor found a non-local URL. While it is
        ''' False, the Url setter may switch default credentials off on its own.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Takes the endpoint from the application's settings and enables default credentials only
        ''' when IsLocalFileSystemWebService judges that endpoint local.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' Assigning through Me.Url runs the shadowed setter. No earlier URL is set yet, so the
            ' local check on the old value returns False and the setter simply stores the new one.
            ' A settings value that is not an absolute URI makes the Uri constructor throw here.
            Me.Url = My.MySettings.Default.ActiviateWizard_com_seltanorinc_essi_WebRegister
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This goes through the shadowed setter, which marks the choice explicit. The next
                ' line must therefore follow it and reset the flag to False. Without that reset, a
                ' later move to a remote URL would leave default credentials on.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' A non-local starting URL counts as a settled choice, so later Url changes never
                ' touch UseDefaultCredentials on their own.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base Url so that changing endpoints can undo the automatic credential choice
        ''' made for a local one.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three conditions must hold: the current URL is local, credentials were
                ' enabled automatically rather than by a caller, and the new URL is not local.
                ' Example: after construction against localhost on port 8080, pointing the client
                ' at a remote host switches default credentials off. Had the caller set
                ' UseDefaultCredentials itself, they would stay as set. Both URLs are parsed, so a
                ' malformed value throws before anything changes.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly so the flag stays False. Going through
                    ' Me.UseDefaultCredentials would mark the choice explicit.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows the base property only to record that the credential choice was made on purpose.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Outside the constructor's local branch, nothing in this class sets the flag back
                ' to False. From here on, the Url setter stops adjusting credentials for the rest
                ' of the object's life.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' There is one Completed event per operation. Visual Basic backs each event with a hidden
        ''' field named after it plus Event, and the completion handlers test that field for Nothing
        ''' before doing any work. InvokeAsync posts completion through the synchronization context
        ''' captured when the call started, so handlers run there, for example on a UI thread.
        ''' </summary>
        Public Event SaveCustomerInfoCompleted As SaveCustomerInfoCompletedEventHandler
        
        Public Event SaveRegistationInfoCompleted As SaveRegistationInfoCompletedEventHandler
        
        Public Event LicensePurchasedCompleted As LicensePurchasedCompletedEventHandler
        
        Public Event LicenseRemainingCompleted As LicenseRemainingCompletedEventHandler
        
        Public Event isExpiredCompleted As isExpiredCompletedEventHandler
        
        Public Event GetExpirationCompleted As GetExpirationCompletedEventHandler
        
        Public Event DaysRemainingCompleted As DaysRemainingCompletedEventHandler
        
        Public Event IsProductValidCompleted As IsProductValidCompletedEventHandler
        
        Public Event LocateCustomerCompleted As LocateCustomerCompletedEventHandler
        
        Public Event IsFirstTimeCompleted As IsFirstTimeCompletedEventHandler
        
        Public Event CheckStatusCompleted As CheckStatusCompletedEventHandler
        
        Public Event HowManyTempDaysCompleted As HowManyTempDaysCompletedEventHandler
        
        Public Event CustomerNameCompleted As CustomerNameCompletedEventHandler
        
        Public Event RegisterCompleted As RegisterCompletedEventHandler
        
        Public Event Register_TCompleted As Register_TCompletedEventHandler
        
        Public Event UpdateStatusInfoCompleted As UpdateStatusInfoCompletedEventHandler
        
        ''' <summary>
        ''' Sends the purchase code with the address and email fields and returns the service's
        ''' string reply. With the Wrapped style, each argument becomes a child element named after
        ''' its parameter, so renaming a parameter changes the request the service receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("SeltanorWebRegister/SaveCustomerInfo", RequestNamespace:="SeltanorWebRegister", ResponseNamespace:="SeltanorWebRegister", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveCustomerInfo(ByVal PurchaseCode As String, ByVal Address1 As String, ByVal Address2 As String, ByVal City As String, ByVal State As String, ByVal Zip As String, ByVal email As String) As String
            ' Invoke finds this method's SOAP metadata by the name string, so the string must
            ' match the function's own name. The object array must list the arguments in
            ' declaration order. A SOAP fault or transport failure surfaces as an exception from
            ' this call.
            Dim results() As Object = Me.Invoke("SaveCustomerInfo", New Object() {PurchaseCode, Address1, Address2, City, State, Zip, email})
            ' Element zero of the results array holds the operation's return value.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState, which leaves the caller with no token of its own to match
        ''' in the Completed event or to hand to CancelAsync.
        ''' </summary>
        Public Overloads Sub SaveCustomerInfoAsync(ByVal PurchaseCode As String, ByVal Address1 As String, ByVal Address2 As String, ByVal City As String, ByVal State As String, ByVal Zip As String, ByVal email As String)
            Me.SaveCustomerInfoAsync(PurchaseCode, Address1, Address2, City, State, Zip, email, Nothing)
        End Sub
        
        Public Overloads Sub SaveCustomerInfoAsync(ByVal PurchaseCode As String, ByVal Address1 As String, ByVal Address2 As String, ByVal City As String, ByVal State As String, ByVal Zip As String, ByVal email As String, ByVal userState As Object)
            ' The handler delegate is created on first use and kept in the field, so repeated
            ' calls share it.
            If (Me.SaveCustomerInfoOperationCompleted Is Nothing) Then
                Me.SaveCustomerInfoOperationCompleted = AddressOf Me.OnSaveCustomerInfoOperationCompleted
            End If
            ' Returns at once; the reply arrives later through
            ' OnSaveCustomerInfoOperationCompleted. The userState travels through unchanged and
            ' comes back in the event arguments, which lets a caller tell overlapping calls apart.
            Me.InvokeAsync("SaveCustomerInfo", New Object() {PurchaseCode, Address1, Address2, City, State, Zip, email}, Me.SaveCustomerInfoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when InvokeAsync finishes, whether the call succeeded, failed or was cancelled.
        ''' </summary>
        Private Sub OnSaveCustomerInfoOperationCompleted(ByVal arg As Object)
            ' Skips the cast and the allocation of event arguments when nobody has subscribed.
            If (Not (Me.SaveCustomerInfoCompletedEvent) Is Nothing) Then
                ' InvokeAsync hands its completion data over as InvokeCompletedEventArgs. Failures
                ' arrive in its Error and Cancelled properties rather than as a thrown exception.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState pass straight into the
                ' operation-specific argument type, which subscribers then read.
                RaiseEvent SaveCustomerInfoCompleted(Me, New SaveCustomerInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends PurchaseCode, PCName, HDSerial and Status. The operation name keeps the service's
        ''' own spelling. The action string, the Invoke name and the handler and event names all
        ''' follow that spelling and must stay in step with it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("SeltanorWebRegister/SaveRegistationInfo", RequestNamespace:="SeltanorWebRegister", ResponseNamespace:="SeltanorWebRegister", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveRegistationInfo(ByVal PurchaseCode As String, ByVal PCName As String, ByVal HDSerial As String, ByVal Status As String) As String
            ' Invoke maps the array onto the declared parameters by position. Reordering either
            ' the parameters or the array alone would send values under the wrong element names.
            Dim results() As Object = Me.Invoke("SaveRegistationInfo", New Object() {PurchaseCode, PCName, HDSerial, Status})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SaveRegistationInfoAsync(ByVal PurchaseCode As String, ByVal PCName As String, ByVal HDSerial As String, ByVal Status As String)
            Me.SaveRegistationInfoAsync(PurchaseCode, PCName, HDSerial, Status, Nothing)
        End Sub
        
        Public Overloads Sub SaveRegistationInfoAsync(ByVal PurchaseCode As String, ByVal PCName As String, ByVal HDSerial As String, ByVal Status As String, ByVal userState As Object)
            If (Me.SaveRegistationInfoOperationCompleted Is Nothing) Then
                Me.SaveRegistationInfoOperationCompleted = AddressOf Me.OnSaveRegistationInfoOperationCompleted
            End If
            ' Same flow as the other Async overloads: the cached delegate receives the outcome,
            ' and the method itself returns before the service answers.
            Me.InvokeAsync("SaveRegistationInfo", New Object() {PurchaseCode, PCName, HDSerial, Status}, Me.SaveRegistationInfoOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveRegistationInfoOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveRegistationInfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveRegistationInfoCompleted(Me, New SaveRegistationInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A one-argument query keyed by the purchase code. The reply comes back as a String with
        ''' no parsing here, so any conversion is the caller's job.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("SeltanorWebRegister/LicensePurchased", RequestNamespace:="SeltanorWebRegister", ResponseNamespace:="SeltanorWebRegister", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LicensePurchased(ByVal PurchaseCode As String) As String
            Dim results() As Object = Me.Invoke("LicensePurchased", New Object() {PurchaseCode})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub LicensePurchasedAsync(ByVal PurchaseCode As String)
            Me.LicensePurchasedAsync(PurchaseCode, Nothing)
        End Sub
        
        Public Overloads Sub LicensePurchasedAsync(ByVal PurchaseCode As String, ByVal userState As Object)
            If (Me.LicensePurchasedOperationCompleted Is Nothing) Then
                Me.LicensePurchasedOperationCompleted = AddressOf Me.OnLicensePurchasedOperationCompleted
            End If
            Me.InvokeAsync("LicensePurchased", New Object() {PurchaseCode}, Me.LicensePurchasedOperationCompleted, userState)
        End Sub
        
        Private Sub OnLicensePurchasedOperationCompleted(ByVal arg As Object)
            If (Not (Me.LicensePurchasedCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LicensePurchasedCompleted(Me, New LicensePurchasedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Like LicensePurchased, this returns the service's text unchanged. A caller needing a
        ''' number must convert it and handle text that does not parse.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("SeltanorWebRegister/LicenseRemaining", RequestNamespace:="SeltanorWebRegister", ResponseNamespace:="SeltanorWebRegister", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LicenseRemaining(ByVal PurchaseCode As String) As String
            Dim results() As Object = Me.Invoke("LicenseRemaining", New Object() {PurchaseCode})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub LicenseRemainingAsync(ByVal PurchaseCode As String)
            Me.LicenseRemainingAsync(PurchaseCode, Nothing)
        End Sub
        
        Public Overloads Sub LicenseRemainingAsync(ByVal PurchaseCode As String, ByVal userState As Object)
            If (Me.LicenseRemainingOperationCompleted Is Nothing) Then
                Me.LicenseRemainingOperationCompleted = AddressOf Me.OnLicenseRemainingOperationCompleted
            End If
            Me.InvokeAsync("LicenseRemaining", New Object() {PurchaseCode}, Me.LicenseRemainingOperationCompleted, userState)
        End Sub
        
        Private Sub OnLicenseRemainingOperationCompleted(ByVal arg As Object)
            If (Not (Me.LicenseRemainingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LicenseRemainingCompleted(Me, New LicenseRemainingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a String, not a Boolean, so callers compare text rather than test a flag. The
        ''' lowercase name is part of the SOAP action and of the Invoke lookup, so it must stay as
        ''' it is.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("SeltanorWebRegister/isExpired", RequestNamespace:="SeltanorWebRegister", ResponseNamespace:="SeltanorWebRegister", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function isExpired(ByVal PurchaseCode As String) As String
            Dim results() As Object = Me.Invoke("isExpired", New Object() {PurchaseCode})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub isExpiredAsync(ByVal PurchaseCode As String)
            Me.isExpiredAsync(PurchaseCode, Nothing)
        End Sub
        
        Public Overloads Sub isExpiredAsync(ByVal PurchaseCode As String, ByVal userState As Object)
            If (Me.isExpiredOperationCompleted Is Nothing) Then
                Me.isExpiredOperationCompleted = AddressOf Me.OnisExpiredOperationCompleted
            End If
            Me.InvokeAsync("isExpired", New Object() {PurchaseCode}, Me.isExpiredOperationCompleted, userState)
        End Sub
        
        Private Sub OnisExpiredOperationCompleted(ByVal arg As Object)
            If (Not (Me.isExpiredCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent isExpiredCompleted(Me, New isExpiredCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Passes the purchase code and returns the reply as a String. No date parsing happens in
        ''' this class.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("SeltanorWebRegister/GetExpiration", RequestNamespace:="SeltanorWebRegister", ResponseNamespace:="SeltanorWebRegister", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetExpiration(ByVal PurchaseCode As String) As String
            Dim results() As Object = Me.Invoke("GetExpiration", New Object() {PurchaseCode})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetExpirationAsync(ByVal PurchaseCode As String)
            Me.GetExpirationAsync(PurchaseCode, Nothing)
        End Sub
        
        Public Overloads Sub GetExpirationAsync(ByVal PurchaseCode As String, ByVal userState As Object)
            If (Me.GetExpirationOperationCompleted Is Nothing) Then
                Me.GetExpirationOperationCompleted = AddressOf Me.OnGetExpirationOperationCompleted
            End If
            Me.InvokeAsync("GetExpiration", New Object() {PurchaseCode}, Me.GetExpirationOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetExpirationOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetExpirationCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetExpirationCompleted(Me, New GetExpirationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Also returns a String. Arithmetic on the result needs a conversion at the call site.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("SeltanorWebRegister/DaysRemaining", RequestNamespace:="SeltanorWebRegister", ResponseNamespace:="SeltanorWebRegister", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DaysRemaining(ByVal PurchaseCode As String) As String
            Dim results() As Object = Me.Invoke("DaysRemaining", New Object() {PurchaseCode})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub DaysRemainingAsync(ByVal PurchaseCode As String)
            Me.DaysRemainingAsync(PurchaseCode, Nothing)
        End Sub
        
        Public Overloads Sub DaysRemainingAsync(ByVal PurchaseCode As String, ByVal userState As Object)
            If (Me.DaysRemainingOperationCompleted Is Nothing) Then
                Me.DaysRemainingOperationCompleted = AddressOf Me.OnDaysRemainingOperationCompleted
            End If
            Me.InvokeAsync("DaysRemaining", New Object() {PurchaseCode}, Me.DaysRemainingOperationCompleted, userState)
        End Sub
        
        Private Sub OnDaysRemainingOperationCompleted(ByVal arg As Object)
            If (Not (Me.DaysRemainingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DaysRemainingCompleted(Me, New DaysRemainingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' One of only two operations here whose reply is cast to Boolean, the other being
        ''' LocateCustomer. It is also the only purchase-code query that sends a second argument,
        ''' Product, after the code.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("SeltanorWebRegister/IsProductValid", RequestNamespace:="SeltanorWebRegister", ResponseNamespace:="SeltanorWebRegister", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function IsProductValid(ByVal PurchaseCode As String, ByVal Product As String) As Boolean
            Dim results() As Object = Me.Invoke("IsProductValid", New Object() {PurchaseCode, Product})
            ' Under Option Strict Off, this CType converts the deserialized value. A Nothing
            ' result would become False instead of raising an error.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub IsProductValidAsync(ByVal PurchaseCode As String, ByVal Product As String)
            Me.IsProductValidAsync(PurchaseCode, Product, Nothing)
        End Sub
        
        Public Overloads Sub IsProductValidAsync(ByVal PurchaseCode As String, ByVal Product As String, ByVal userState As Object)
            If (Me.IsProductValidOperationCompleted Is Nothing) Then
                Me.IsProductValidOperationCompleted = AddressOf Me.OnIsProductValidOperationCompleted
            End If
            Me.InvokeAsync("IsProductValid", New Object() {PurchaseCode, Product}, Me.IsProductValidOperationCompleted, userState)
        End Sub
        
        Private Sub OnIsProductValidOperationCompleted(ByVal arg As Object)
            If (Not (Me.IsProductValidCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent IsProductValidCompleted(Me, New IsProductValidCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Also answers with a Boolean, so a caller can branch on it directly. A fault still throws
        ''' rather than returning False.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("SeltanorWebRegister/LocateCustomer", RequestNamespace:="SeltanorWebRegister", ResponseNamespace:="SeltanorWebRegister", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LocateCustomer(ByVal PurchaseCode As String) As Boolean
            Dim results() As Object = Me.Invoke("LocateCustomer", New Object() {PurchaseCode})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub LocateCustomerAsync(ByVal PurchaseCode As String)
            Me.LocateCustomerAsync(PurchaseCode, Nothing)
        End Sub
        
        Public Overloads Sub LocateCustomerAsync(ByVal PurchaseCode As String, ByVal userState As Object)
            If (Me.LocateCustomerOperationCompleted Is Nothing) Then
                Me.LocateCustomerOperationCompleted = AddressOf Me.OnLocateCustomerOperationCompleted
            End If
            Me.InvokeAsync("LocateCustomer", New Object() {PurchaseCode}, Me.LocateCustomerOperationCompleted, userState)
        End Sub
        
        Private Sub OnLocateCustomerOperationCompleted(ByVal arg As Object)
            If (Not (Me.LocateCustomerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LocateCustomerCompleted(Me, New LocateCustomerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Despite its question-style name, this returns a String, so callers must compare the text
        ''' the service sends.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("SeltanorWebRegister/IsFirstTime", RequestNamespace:="SeltanorWebRegister", ResponseNamespace:="SeltanorWebRegister", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function IsFirstTime(ByVal PurchaseCode As String) As String
            Dim results() As Object = Me.Invoke("IsFirstTime", New Object() {PurchaseCode})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub IsFirstTimeAsync(ByVal PurchaseCode As String)
            Me.IsFirstTimeAsync(PurchaseCode, Nothing)
        End Sub
        
        Public Overloads Sub IsFirstTimeAsync(ByVal PurchaseCode As String, ByVal userState As Object)
            If (Me.IsFirstTimeOperationCompleted Is Nothing) Then
                Me.IsFirstTimeOperationCompleted = AddressOf Me.OnIsFirstTimeOperationCompleted
            End If
            Me.InvokeAsync("IsFirstTime", New Object() {PurchaseCode}, Me.IsFirstTimeOperationCompleted, userState)
        End Sub
        
        Private Sub OnIsFirstTimeOperationCompleted(ByVal arg As Object)
            If (Not (Me.IsFirstTimeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent IsFirstTimeCompleted(Me, New IsFirstTimeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes only the purchase code and returns the service's status text as is.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("SeltanorWebRegister/CheckStatus", RequestNamespace:="SeltanorWebRegister", ResponseNamespace:="SeltanorWebRegister", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckStatus(ByVal PurchaseCode As String) As String
            Dim results() As Object = Me.Invoke("CheckStatus", New Object() {PurchaseCode})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub CheckStatusAsync(ByVal PurchaseCode As String)
            Me.CheckStatusAsync(PurchaseCode, Nothing)
        End Sub
        
        Public Overloads Sub CheckStatusAsync(ByVal PurchaseCode As String, ByVal userState As Object)
            If (Me.CheckStatusOperationCompleted Is Nothing) Then
                Me.CheckStatusOperationCompleted = AddressOf Me.OnCheckStatusOperationCompleted
            End If
            Me.InvokeAsync("CheckStatus", New Object() {PurchaseCode}, Me.CheckStatusOperationCompleted, userState)
        End Sub
        
        Private Sub OnCheckStatusOperationCompleted(ByVal arg As Object)
            If (Not (Me.CheckStatusCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CheckStatusCompleted(Me, New CheckStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a String even though the name suggests a count. Convert it before doing
        ''' arithmetic.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("SeltanorWebRegister/HowManyTempDays", RequestNamespace:="SeltanorWebRegister", ResponseNamespace:="SeltanorWebRegister", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function HowManyTempDays(ByVal PurchaseCode As String) As String
            Dim results() As Object = Me.Invoke("HowManyTempDays", New Object() {PurchaseCode})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub HowManyTempDaysAsync(ByVal PurchaseCode As String)
            Me.HowManyTempDaysAsync(PurchaseCode, Nothing)
        End Sub
        
        Public Overloads Sub HowManyTempDaysAsync(ByVal PurchaseCode As String, ByVal userState As Object)
            If (Me.HowManyTempDaysOperationCompleted Is Nothing) Then
                Me.HowManyTempDaysOperationCompleted = AddressOf Me.OnHowManyTempDaysOperationCompleted
            End If
            Me.InvokeAsync("HowManyTempDays", New Object() {PurchaseCode}, Me.HowManyTempDaysOperationCompleted, userState)
        End Sub
        
        Private Sub OnHowManyTempDaysOperationCompleted(ByVal arg As Object)
            If (Not (Me.HowManyTempDaysCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent HowManyTempDaysCompleted(Me, New HowManyTempDaysCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Looks up the name the service holds for a purchase code and returns it as text.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("SeltanorWebRegister/CustomerName", RequestNamespace:="SeltanorWebRegister", ResponseNamespace:="SeltanorWebRegister", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CustomerName(ByVal PurchaseCode As String) As String
            Dim results() As Object = Me.Invoke("CustomerName", New Object() {PurchaseCode})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub CustomerNameAsync(ByVal PurchaseCode As String)
            Me.CustomerNameAsync(PurchaseCode, Nothing)
        End Sub
        
        Public Overloads Sub CustomerNameAsync(ByVal PurchaseCode As String, ByVal userState As Object)
            If (Me.CustomerNameOperationCompleted Is Nothing) Then
                Me.CustomerNameOperationCompleted = AddressOf Me.OnCustomerNameOperationCompleted
            End If
            Me.InvokeAsync("CustomerName", New Object() {PurchaseCode}, Me.CustomerNameOperationCompleted, userState)
        End Sub
        
        Private Sub OnCustomerNameOperationCompleted(ByVal arg As Object)
            If (Not (Me.CustomerNameCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CustomerNameCompleted(Me, New CustomerNameCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Keyed by HDSerial and ProgName rather than a purchase code. Those are the element names
        ''' the service receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("SeltanorWebRegister/Register", RequestNamespace:="SeltanorWebRegister", ResponseNamespace:="SeltanorWebRegister", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Register(ByVal HDSerial As String, ByVal ProgName As String) As String
            Dim results() As Object = Me.Invoke("Register", New Object() {HDSerial, ProgName})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub RegisterAsync(ByVal HDSerial As String, ByVal ProgName As String)
            Me.RegisterAsync(HDSerial, ProgName, Nothing)
        End Sub
        
        Public Overloads Sub RegisterAsync(ByVal HDSerial As String, ByVal ProgName As String, ByVal userState As Object)
            If (Me.RegisterOperationCompleted Is Nothing) Then
                Me.RegisterOperationCompleted = AddressOf Me.OnRegisterOperationCompleted
            End If
            Me.InvokeAsync("Register", New Object() {HDSerial, ProgName}, Me.RegisterOperationCompleted, userState)
        End Sub
        
        Private Sub OnRegisterOperationCompleted(ByVal arg As Object)
            If (Not (Me.RegisterCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RegisterCompleted(Me, New RegisterCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same parameters as Register but is a different remote operation with its own
        ''' SOAP action. Swapping one for the other changes which server method runs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("SeltanorWebRegister/Register_T", RequestNamespace:="SeltanorWebRegister", ResponseNamespace:="SeltanorWebRegister", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Register_T(ByVal HDSerial As String, ByVal ProgName As String) As String
            Dim results() As Object = Me.Invoke("Register_T", New Object() {HDSerial, ProgName})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Register_TAsync(ByVal HDSerial As String, ByVal ProgName As String)
            Me.Register_TAsync(HDSerial, ProgName, Nothing)
        End Sub
        
        Public Overloads Sub Register_TAsync(ByVal HDSerial As String, ByVal ProgName As String, ByVal userState As Object)
            If (Me.Register_TOperationCompleted Is Nothing) Then
                Me.Register_TOperationCompleted = AddressOf Me.OnRegister_TOperationCompleted
            End If
            Me.InvokeAsync("Register_T", New Object() {HDSerial, ProgName}, Me.Register_TOperationCompleted, userState)
        End Sub
        
        Private Sub OnRegister_TOperationCompleted(ByVal arg As Object)
            If (Not (Me.Register_TCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Register_TCompleted(Me, New Register_TCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends PurchaseCode, HDSerial and Status in that order and returns the service's string
        ''' reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("SeltanorWebRegister/UpdateStatusInfo", RequestNamespace:="SeltanorWebRegister", ResponseNamespace:="SeltanorWebRegister", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateStatusInfo(ByVal PurchaseCode As String, ByVal HDSerial As String, ByVal Status As String) As String
            Dim results() As Object = Me.Invoke("UpdateStatusInfo", New Object() {PurchaseCode, HDSerial, Status})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub UpdateStatusInfoAsync(ByVal PurchaseCode As String, ByVal HDSerial As String, ByVal Status As String)
            Me.UpdateStatusInfoAsync(PurchaseCode, HDSerial, Status, Nothing)
        End Sub
        
        Public Overloads Sub UpdateStatusInfoAsync(ByVal PurchaseCode As String, ByVal HDSerial As String, ByVal Status As String, ByVal userState As Object)
            If (Me.UpdateStatusInfoOperationCompleted Is Nothing) Then
                Me.UpdateStatusInfoOperationCompleted = AddressOf Me.OnUpdateStatusInfoOperationCompleted
            End If
            ' As with every Async overload here, the arguments are captured now and the reply is
            ' raised later through UpdateStatusInfoCompleted.
            Me.InvokeAsync("UpdateStatusInfo", New Object() {PurchaseCode, HDSerial, Status}, Me.UpdateStatusInfoOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateStatusInfoOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateStatusInfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateStatusInfoCompleted(Me, New UpdateStatusInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Forwards to the base cancellation. Passing the userState given to an Async call cancels
        ''' that pending call, and its completion handler then receives arguments with Cancelled
        ''' set.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Treats an endpoint as local only when its host is localhost and its port is 1024 or
        ''' higher. The result drives the credential defaults in the constructor and the Url setter.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A URL of Nothing returns False before any parsing.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed string makes the Uri constructor throw. The exception
            ' reaches whichever caller asked, the constructor or the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
End Namespace
