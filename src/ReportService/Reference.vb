' Calls a remote SOAP web service over HTTP for a set of report, export and logging operations,
' each available as a blocking call and as an event-based asynchronous call. A blocking call packs
' its arguments into an object array, passes them to the base class Invoke, and casts element 0 of
' the reply to String. An asynchronous call lazily creates one completion callback per operation
' and hands it to InvokeAsync. When the call finishes, that callback wraps the outcome in an
' operation-specific event args object and raises the matching Completed event, where the Result
' property rethrows any error or cancellation. The endpoint address comes from application
' settings, and the Url and UseDefaultCredentials properties share a flag that decides whether a
' later address change turns default credentials off.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ReportService
    
    ''' <summary>
    ''' Client proxy for the remote operations; each operation is a triple of a synchronous
    ''' function, a pair of Async overloads, and a private completion callback that raises a public
    ''' event.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="SiloFunctionsSoap", [Namespace]:="http://tempuri.org/")>  _
    Public Class SiloFunctions
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' One cached SendOrPostCallback per operation, created on the first asynchronous call of
        ''' that operation and then reused, so repeated calls never allocate a new delegate.
        ''' </summary>
        Private SyvilinReportOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RenderReportOperationCompleted As System.Threading.SendOrPostCallback
        
        Private PortalExportOperationCompleted As System.Threading.SendOrPostCallback
        
        Private PortalReportOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SiloReportOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SiloClientReportOperationCompleted As System.Threading.SendOrPostCallback
        
        Private LogReportOperationCompleted As System.Threading.SendOrPostCallback
        
        Private PortalReportUATOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only when the constructor itself switched on default credentials for a local
        ''' endpoint; once it is True, the Url setter leaves UseDefaultCredentials alone.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Sets the endpoint from settings and decides whether the proxy, rather than the caller,
        ''' owns the default-credentials choice.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' The address is read from the application settings value, so changing the endpoint
            ' needs no code change; this assignment goes through the shadowed Url setter below.
            Me.Url = My.MySettings.Default.ValroVia_ReportService_SiloFunctions
            ' For a localhost endpoint on a high port, Windows credentials of the current user are
            ' sent automatically, and the flag records that this was an automatic choice that may
            ' be undone.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For any other endpoint the flag is set as if the caller had chosen, so later Url
                ' changes never alter UseDefaultCredentials on their own.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows hides the base property by name instead of overriding it, so this logic runs
        ''' only when the instance is used through a SiloFunctions reference; through a base-class
        ''' reference the plain base property is used and the credential reset below is skipped.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Default credentials are switched off only when all three hold: the current
                ' address is local, credentials were turned on automatically, and the new address
                ' is not local. Example: built against localhost on port 8080, the proxy has
                ' UseDefaultCredentials True and the flag False; assigning a remote host address
                ' sets UseDefaultCredentials to False. If the caller had set UseDefaultCredentials
                ' at any point, the flag is True and the setting is kept. AndAlso short-circuits,
                ' so the new value is parsed only when the first two conditions pass.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' This must happen before the new address is stored, because the check above
                    ' reads the old address from MyBase.Url.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any caller assignment, even of the value already in effect, marks the choice as explicit
        ''' and stops the Url setter from changing it later.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Completion events, one per operation; each is raised only from its matching private
        ''' callback, and only after the asynchronous overload of that operation has been used.
        ''' </summary>
        Public Event SyvilinReportCompleted As SyvilinReportCompletedEventHandler
        
        Public Event RenderReportCompleted As RenderReportCompletedEventHandler
        
        Public Event PortalExportCompleted As PortalExportCompletedEventHandler
        
        Public Event PortalReportCompleted As PortalReportCompletedEventHandler
        
        Public Event SiloReportCompleted As SiloReportCompletedEventHandler
        
        Public Event SiloClientReportCompleted As SiloClientReportCompletedEventHandler
        
        Public Event LogReportCompleted As LogReportCompletedEventHandler
        
        Public Event PortalReportUATCompleted As PortalReportUATCompletedEventHandler
        
        ''' <summary>
        ''' Document/literal with wrapped parameters: the arguments are sent as child elements of
        ''' one element named after the operation. The string passed to Invoke below must equal this
        ''' method's name, because the base class finds this attribute by looking up the method with
        ''' that name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SyvilinReport", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SyvilinReport(ByVal ReportPath As String, ByVal FileName As String, ByVal ParamNames() As String, ByVal ParamValues() As String) As String
            ' Array order must match the parameter order of this method, since the base class
            ' serializes the elements against the method's parameters by position. ParamNames and
            ' ParamValues go as two separate string arrays; nothing here checks that their lengths
            ' match.
            Dim results() As Object = Me.Invoke("SyvilinReport", New Object() {ReportPath, FileName, ParamNames, ParamValues})
            ' Element 0 holds the operation's return value; a Nothing reply stays Nothing, and
            ' Option Strict Off allows the late-bound CType here.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Convenience overload; a call started this way carries Nothing as its user state, so
        ''' CancelAsync cannot pick it out from other calls that also carry Nothing.
        ''' </summary>
        Public Overloads Sub SyvilinReportAsync(ByVal ReportPath As String, ByVal FileName As String, ByVal ParamNames() As String, ByVal ParamValues() As String)
            Me.SyvilinReportAsync(ReportPath, FileName, ParamNames, ParamValues, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState comes back unchanged in the completion event args and is the key that
        ''' CancelAsync uses, so give each call you may want to cancel its own object.
        ''' </summary>
        Public Overloads Sub SyvilinReportAsync(ByVal ReportPath As String, ByVal FileName As String, ByVal ParamNames() As String, ByVal ParamValues() As String, ByVal userState As Object)
            ' Lazy creation of the callback; the delegate targets this instance, so the event
            ' fires on the same proxy that started the call.
            If (Me.SyvilinReportOperationCompleted Is Nothing) Then
                Me.SyvilinReportOperationCompleted = AddressOf Me.OnSyvilinReportOperationCompleted
            End If
            ' Returns at once; the base class later invokes the callback through the
            ' SendOrPostCallback, posting it to the synchronization context that was current when
            ' the call started.
            Me.InvokeAsync("SyvilinReport", New Object() {ReportPath, FileName, ParamNames, ParamValues}, Me.SyvilinReportOperationCompleted, userState)
        End Sub
        
        Private Sub OnSyvilinReportOperationCompleted(ByVal arg As Object)
            ' SyvilinReportCompletedEvent is the backing delegate the language creates for the
            ' event. It is Nothing when no handler is attached, and in that case the result is
            ' discarded silently.
            If (Not (Me.SyvilinReportCompletedEvent) Is Nothing) Then
                ' The base class always delivers InvokeCompletedEventArgs to this callback, so the
                ' cast is the expected path; its Results, Error, Cancelled and UserState are
                ' forwarded unchanged.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Reading Result in the handler throws if Error is set or Cancelled is True, so
                ' handlers should test those first.
                RaiseEvent SyvilinReportCompleted(Me, New SyvilinReportCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same wire shape and argument layout as SyvilinReport, but it targets the RenderReport
        ''' operation, so the remote side decides what differs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RenderReport", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RenderReport(ByVal ReportPath As String, ByVal FileName As String, ByVal ParamNames() As String, ByVal ParamValues() As String) As String
            ' The same four values are sent in the same order as SyvilinReport; only the operation
            ' name passed to Invoke differs.
            Dim results() As Object = Me.Invoke("RenderReport", New Object() {ReportPath, FileName, ParamNames, ParamValues})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub RenderReportAsync(ByVal ReportPath As String, ByVal FileName As String, ByVal ParamNames() As String, ByVal ParamValues() As String)
            Me.RenderReportAsync(ReportPath, FileName, ParamNames, ParamValues, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState is optional correlation data returned in
        ''' RenderReportCompletedEventArgs.UserState.
        ''' </summary>
        Public Overloads Sub RenderReportAsync(ByVal ReportPath As String, ByVal FileName As String, ByVal ParamNames() As String, ByVal ParamValues() As String, ByVal userState As Object)
            If (Me.RenderReportOperationCompleted Is Nothing) Then
                Me.RenderReportOperationCompleted = AddressOf Me.OnRenderReportOperationCompleted
            End If
            Me.InvokeAsync("RenderReport", New Object() {ReportPath, FileName, ParamNames, ParamValues}, Me.RenderReportOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Results from an asynchronous RenderReport are dropped if no handler is attached to
        ''' RenderReportCompleted when the call completes.
        ''' </summary>
        Private Sub OnRenderReportOperationCompleted(ByVal arg As Object)
            If (Not (Me.RenderReportCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RenderReportCompleted(Me, New RenderReportCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes a connection string and an SQL text and sends both as plain strings to the remote
        ''' operation; this client neither validates nor escapes either value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/PortalExport", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PortalExport(ByVal ConnectionString As String, ByVal SQL As String) As String
            ' Only two arguments, so the array has two elements in parameter order: connection
            ' string first, then SQL.
            Dim results() As Object = Me.Invoke("PortalExport", New Object() {ConnectionString, SQL})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub PortalExportAsync(ByVal ConnectionString As String, ByVal SQL As String)
            Me.PortalExportAsync(ConnectionString, SQL, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same lazy-callback pattern as the other operations, with the array holding the two
        ''' strings.
        ''' </summary>
        Public Overloads Sub PortalExportAsync(ByVal ConnectionString As String, ByVal SQL As String, ByVal userState As Object)
            If (Me.PortalExportOperationCompleted Is Nothing) Then
                Me.PortalExportOperationCompleted = AddressOf Me.OnPortalExportOperationCompleted
            End If
            Me.InvokeAsync("PortalExport", New Object() {ConnectionString, SQL}, Me.PortalExportOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises PortalExportCompleted only when a handler is attached; otherwise the outcome,
        ''' including any error, is not observed.
        ''' </summary>
        Private Sub OnPortalExportOperationCompleted(ByVal arg As Object)
            If (Not (Me.PortalExportCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent PortalExportCompleted(Me, New PortalExportCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike SyvilinReport and RenderReport, the parameter names and values travel as one raw
        ''' string each rather than as arrays; this client does no splitting or formatting of them.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/PortalReport", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PortalReport(ByVal ReportPath As String, ByVal FileName As String, ByVal RawParamNames As String, ByVal RawParamValues As String) As String
            ' The raw strings are passed through exactly as given, so any delimiter format is
            ' whatever the remote operation expects.
            Dim results() As Object = Me.Invoke("PortalReport", New Object() {ReportPath, FileName, RawParamNames, RawParamValues})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub PortalReportAsync(ByVal ReportPath As String, ByVal FileName As String, ByVal RawParamNames As String, ByVal RawParamValues As String)
            Me.PortalReportAsync(ReportPath, FileName, RawParamNames, RawParamValues, Nothing)
        End Sub
        
        ''' <summary>
        ''' The array layout matches the synchronous PortalReport call, so both entry points send
        ''' identical requests.
        ''' </summary>
        Public Overloads Sub PortalReportAsync(ByVal ReportPath As String, ByVal FileName As String, ByVal RawParamNames As String, ByVal RawParamValues As String, ByVal userState As Object)
            If (Me.PortalReportOperationCompleted Is Nothing) Then
                Me.PortalReportOperationCompleted = AddressOf Me.OnPortalReportOperationCompleted
            End If
            Me.InvokeAsync("PortalReport", New Object() {ReportPath, FileName, RawParamNames, RawParamValues}, Me.PortalReportOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards the outcome of an asynchronous PortalReport to PortalReportCompleted handlers,
        ''' if any are attached.
        ''' </summary>
        Private Sub OnPortalReportOperationCompleted(ByVal arg As Object)
            If (Not (Me.PortalReportCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent PortalReportCompleted(Me, New PortalReportCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same parameter shape as PortalReport, with raw name and value strings, but it targets
        ''' the SiloReport operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SiloReport", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SiloReport(ByVal ReportPath As String, ByVal FileName As String, ByVal RawParamNames As String, ByVal RawParamValues As String) As String
            ' Four values in parameter order; a Nothing argument is passed through to
            ' serialization unchanged.
            Dim results() As Object = Me.Invoke("SiloReport", New Object() {ReportPath, FileName, RawParamNames, RawParamValues})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SiloReportAsync(ByVal ReportPath As String, ByVal FileName As String, ByVal RawParamNames As String, ByVal RawParamValues As String)
            Me.SiloReportAsync(ReportPath, FileName, RawParamNames, RawParamValues, Nothing)
        End Sub
        
        ''' <summary>
        ''' Uses its own cached callback field, so SiloReport completions never raise another
        ''' operation's event.
        ''' </summary>
        Public Overloads Sub SiloReportAsync(ByVal ReportPath As String, ByVal FileName As String, ByVal RawParamNames As String, ByVal RawParamValues As String, ByVal userState As Object)
            If (Me.SiloReportOperationCompleted Is Nothing) Then
                Me.SiloReportOperationCompleted = AddressOf Me.OnSiloReportOperationCompleted
            End If
            Me.InvokeAsync("SiloReport", New Object() {ReportPath, FileName, RawParamNames, RawParamValues}, Me.SiloReportOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The cast and the event args construction mirror the other callbacks; only the event and
        ''' the args type differ.
        ''' </summary>
        Private Sub OnSiloReportOperationCompleted(ByVal arg As Object)
            If (Not (Me.SiloReportCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SiloReportCompleted(Me, New SiloReportCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes a single raw parameter string instead of separate name and value strings, so the
        ''' three-element array differs from the four-element layout of the report calls above.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SiloClientReport", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SiloClientReport(ByVal ReportPath As String, ByVal FileName As String, ByVal RawParams As String) As String
            ' The array holds ReportPath, FileName and RawParams, in that order.
            Dim results() As Object = Me.Invoke("SiloClientReport", New Object() {ReportPath, FileName, RawParams})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SiloClientReportAsync(ByVal ReportPath As String, ByVal FileName As String, ByVal RawParams As String)
            Me.SiloClientReportAsync(ReportPath, FileName, RawParams, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same pattern as the other async operations, with the three-element argument array.
        ''' </summary>
        Public Overloads Sub SiloClientReportAsync(ByVal ReportPath As String, ByVal FileName As String, ByVal RawParams As String, ByVal userState As Object)
            If (Me.SiloClientReportOperationCompleted Is Nothing) Then
                Me.SiloClientReportOperationCompleted = AddressOf Me.OnSiloClientReportOperationCompleted
            End If
            Me.InvokeAsync("SiloClientReport", New Object() {ReportPath, FileName, RawParams}, Me.SiloClientReportOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises SiloClientReportCompleted for handlers attached at the moment the call completes.
        ''' </summary>
        Private Sub OnSiloClientReportOperationCompleted(ByVal arg As Object)
            If (Not (Me.SiloClientReportCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SiloClientReportCompleted(Me, New SiloClientReportCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends five strings that describe one report run and returns the remote operation's
        ''' string reply; nothing is logged locally.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/LogReport", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LogReport(ByVal Engine As String, ByVal ReportTitle As String, ByVal FileTitle As String, ByVal Recipient As String, ByVal Result As String) As String
            ' Five elements, in the exact order of the method parameters; swapping two here would
            ' silently send values under the wrong element names.
            Dim results() As Object = Me.Invoke("LogReport", New Object() {Engine, ReportTitle, FileTitle, Recipient, Result})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub LogReportAsync(ByVal Engine As String, ByVal ReportTitle As String, ByVal FileTitle As String, ByVal Recipient As String, ByVal Result As String)
            Me.LogReportAsync(Engine, ReportTitle, FileTitle, Recipient, Result, Nothing)
        End Sub
        
        ''' <summary>
        ''' The six-argument overload; the five-argument one above forwards to it with a Nothing
        ''' user state.
        ''' </summary>
        Public Overloads Sub LogReportAsync(ByVal Engine As String, ByVal ReportTitle As String, ByVal FileTitle As String, ByVal Recipient As String, ByVal Result As String, ByVal userState As Object)
            If (Me.LogReportOperationCompleted Is Nothing) Then
                Me.LogReportOperationCompleted = AddressOf Me.OnLogReportOperationCompleted
            End If
            Me.InvokeAsync("LogReport", New Object() {Engine, ReportTitle, FileTitle, Recipient, Result}, Me.LogReportOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Delivers the reply of an asynchronous LogReport to LogReportCompleted handlers, if any
        ''' are attached.
        ''' </summary>
        Private Sub OnLogReportOperationCompleted(ByVal arg As Object)
            If (Not (Me.LogReportCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LogReportCompleted(Me, New LogReportCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same request shape as PortalReport, with four strings, but it addresses the separate
        ''' PortalReportUAT operation on the same endpoint.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/PortalReportUAT", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PortalReportUAT(ByVal ReportPath As String, ByVal FileName As String, ByVal RawParamNames As String, ByVal RawParamValues As String) As String
            ' Same layout as PortalReport; only the operation name differs.
            Dim results() As Object = Me.Invoke("PortalReportUAT", New Object() {ReportPath, FileName, RawParamNames, RawParamValues})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub PortalReportUATAsync(ByVal ReportPath As String, ByVal FileName As String, ByVal RawParamNames As String, ByVal RawParamValues As String)
            Me.PortalReportUATAsync(ReportPath, FileName, RawParamNames, RawParamValues, Nothing)
        End Sub
        
        ''' <summary>
        ''' Uses its own cached callback, so PortalReportUAT completions go only to
        ''' PortalReportUATCompleted.
        ''' </summary>
        Public Overloads Sub PortalReportUATAsync(ByVal ReportPath As String, ByVal FileName As String, ByVal RawParamNames As String, ByVal RawParamValues As String, ByVal userState As Object)
            If (Me.PortalReportUATOperationCompleted Is Nothing) Then
                Me.PortalReportUATOperationCompleted = AddressOf Me.OnPortalReportUATOperationCompleted
            End If
            Me.InvokeAsync("PortalReportUAT", New Object() {ReportPath, FileName, RawParamNames, RawParamValues}, Me.PortalReportUATOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises PortalReportUATCompleted when a handler is attached; if none is attached, the
        ''' result is dropped.
        ''' </summary>
        Private Sub OnPortalReportUATOperationCompleted(ByVal arg As Object)
            If (Not (Me.PortalReportUATCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent PortalReportUATCompleted(Me, New PortalReportUATCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Passes straight to the base class; a cancelled call still completes through its
        ''' callback, with Cancelled True, so reading Result in the handler throws.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A Nothing address returns False before any parsing is attempted.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' New Uri throws UriFormatException for text that is not an absolute URI, so a
            ' malformed address fails here, in the constructor or in the Url setter, rather than
            ' at request time.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Port is the explicit port or the scheme default, so an address with no port uses 80
            ' or 443 and is never treated as local.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    ''' <summary>
    ''' Handler signature for SyvilinReportCompleted; sender is the SiloFunctions instance that
    ''' started the call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0")>  _
    Public Delegate Sub SyvilinReportCompletedEventHandler(ByVal sender As Object, ByVal e As SyvilinReportCompletedEventArgs)
    
    ''' <summary>
    ''' This carries the outcome of an asynchronous SyvilinReport call to the completion event. The
    ''' other CompletedEventArgs classes follow the same pattern.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SyvilinReportCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply array from InvokeCompletedEventArgs.Results; only element 0 is read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly, namely the proxy's completion callback, creates
        ''' these objects.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' RaiseExceptionIfNecessary throws TargetInvocationException wrapping Error when the call
        ''' failed, and InvalidOperationException when it was cancelled; only then is the array
        ''' read.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handler signature for RenderReportCompleted; attach with AddHandler or WithEvents on the
    ''' proxy.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0")>  _
    Public Delegate Sub RenderReportCompletedEventHandler(ByVal sender As Object, ByVal e As RenderReportCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class RenderReportCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the reply array passed in by OnRenderReportOperationCompleted.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Error, cancellation and user state go to the base class; only the reply array is kept
        ''' here.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Check e.Error and e.Cancelled before reading this property, because otherwise it throws.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handler signature for PortalExportCompleted.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0")>  _
    Public Delegate Sub PortalExportCompletedEventHandler(ByVal sender As Object, ByVal e As PortalExportCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PortalExportCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array for one PortalExport call; element 0 is the returned string.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Built only by OnPortalExportOperationCompleted, from the base class's completion data.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Returns the exported text as a string after the error and cancellation check; a Nothing
        ''' reply yields Nothing.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handler signature for PortalReportCompleted.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0")>  _
    Public Delegate Sub PortalReportCompletedEventHandler(ByVal sender As Object, ByVal e As PortalReportCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PortalReportCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array for one PortalReport call.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The userState given to PortalReportAsync is passed through here and is exposed by the
        ''' base class's UserState property.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Throws for a failed or cancelled call; otherwise returns element 0 cast to String.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handler signature for SiloReportCompleted.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0")>  _
    Public Delegate Sub SiloReportCompletedEventHandler(ByVal sender As Object, ByVal e As SiloReportCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SiloReportCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array for one SiloReport call.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Exception and cancelled come straight from InvokeCompletedEventArgs and drive the check
        ''' in Result.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' A reply element that is not a string would fail the CType with InvalidCastException.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handler signature for SiloClientReportCompleted.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0")>  _
    Public Delegate Sub SiloClientReportCompletedEventHandler(ByVal sender As Object, ByVal e As SiloClientReportCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SiloClientReportCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array for one SiloClientReport call.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Called only from OnSiloClientReportOperationCompleted.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Same guarded read as the other Result properties: error or cancellation throws, and
        ''' success returns element 0.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handler signature for LogReportCompleted.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0")>  _
    Public Delegate Sub LogReportCompletedEventHandler(ByVal sender As Object, ByVal e As LogReportCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class LogReportCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array for one LogReport call; element 0 is the remote reply string.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Keeps the array reference as given; the proxy does not reuse it after raising the event.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Throws when the logging call failed or was cancelled; otherwise returns the reply
        ''' string.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handler signature for PortalReportUATCompleted.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0")>  _
    Public Delegate Sub PortalReportUATCompletedEventHandler(ByVal sender As Object, ByVal e As PortalReportUATCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PortalReportUATCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array for one PortalReportUAT call.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Built only by OnPortalReportUATOperationCompleted.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Guarded read of element 0; check Error and Cancelled first to avoid the exception.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
End Namespace
