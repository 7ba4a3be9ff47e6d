' Exposes a set of remote SOAP operations as ordinary methods, each callable either blocking or
' event-based. Every operation follows one pattern: a synchronous function passes its arguments to
' Invoke and casts the first returned element; an Async overload without state forwards Nothing as
' userState; the full Async overload lazily creates a completion callback, stores it in a field
' for that operation and starts InvokeAsync; that callback later wraps the framework's
' InvokeCompletedEventArgs in an event for that operation. The string given to Invoke or
' InvokeAsync must equal the name of the proxy method carrying the matching
' SoapDocumentMethodAttribute, because the base class looks up the serialization metadata by that
' name. Most replies come back as a String and one as a DataSet.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.zalmevia.tecnodistribucion
    
    Partial Public Class DistribucionSrv
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CogePasosInstalacionAplicacion", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CogePasosInstalacionAplicacion(ByVal iIdAplicacion As Integer) As String
            ' Invoke serializes the array by position against this method's parameter list, so
            ' element order must match the signature. It blocks the calling thread until the reply
            ' is parsed. A SOAP fault from the service surfaces as a SoapException, not as a
            ' return value.
            Dim results() As Object = Me.Invoke("CogePasosInstalacionAplicacion", New Object() {iIdAplicacion})
            ' With the wrapped parameter style, the operation's return value is element 0 of
            ' results. If the service sends a nil result, CType yields Nothing, so callers must
            ' allow for a missing string.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CogePasosInstalacionAplicacionAsync(ByVal iIdAplicacion As Integer)
            ' Passing Nothing as userState means the UserState seen in the completed event is
            ' Nothing, so completions of concurrent calls cannot be told apart by state.
            Me.CogePasosInstalacionAplicacionAsync(iIdAplicacion, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CogePasosInstalacionAplicacionAsync(ByVal iIdAplicacion As Integer, ByVal userState As Object)
            ' The SendOrPostCallback is built only on the first asynchronous call and reused
            ' afterwards, so repeated calls share one delegate instead of allocating a new one
            ' each time.
            If (Me.CogePasosInstalacionAplicacionOperationCompleted Is Nothing) Then
                Me.CogePasosInstalacionAplicacionOperationCompleted = AddressOf Me.OnCogePasosInstalacionAplicacionOperationCompleted
            End If
            ' InvokeAsync returns at once. When the reply, a fault or a cancellation arrives, the
            ' stored callback is posted through the synchronization context captured at this call.
            ' On a UI thread, the handler therefore runs on that same thread.
            Me.InvokeAsync("CogePasosInstalacionAplicacion", New Object() {iIdAplicacion}, Me.CogePasosInstalacionAplicacionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives its argument as Object because SendOrPostCallback has a single untyped
        ''' parameter. InvokeAsync calls it once for each finished request of this operation.
        ''' </summary>
        Private Sub OnCogePasosInstalacionAplicacionOperationCompleted(ByVal arg As Object)
            ' CogePasosInstalacionAplicacionCompletedEvent is the hidden backing field Visual
            ' Basic creates for the event. Testing it skips building the event arguments when no
            ' handler is attached, which also means a completion with no subscribers is dropped
            ' together with any error it carried.
            If (Not (Me.CogePasosInstalacionAplicacionCompletedEvent) Is Nothing) Then
                ' The object posted by InvokeAsync is an InvokeCompletedEventArgs, which is why
                ' this narrowing cast holds.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are handed to the operation-specific
                ' arguments. When Error is set or Cancelled is true, Results carries no usable
                ' return value, so handlers should inspect those two first.
                RaiseEvent CogePasosInstalacionAplicacionCompleted(Me, New CogePasosInstalacionAplicacionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CogeCambiosVersionBBDD", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CogeCambiosVersionBBDD(ByVal iIdAplicacion As Integer, ByVal iVersionPrincipal As Integer, ByVal iVersionSecundaria As Integer, ByVal iVersionPrincipalPrograma As Integer, ByVal iVersionSecundariaPrograma As Integer) As String
            ' Five integers go out in signature order: iIdAplicacion, iVersionPrincipal,
            ' iVersionSecundaria, iVersionPrincipalPrograma, iVersionSecundariaPrograma. Because
            ' all five are Integer, swapping two of them still compiles but sends different values
            ' to the service.
            Dim results() As Object = Me.Invoke("CogeCambiosVersionBBDD", New Object() {iIdAplicacion, iVersionPrincipal, iVersionSecundaria, iVersionPrincipalPrograma, iVersionSecundariaPrograma})
            ' The reply text is returned exactly as received. Any parsing of it is left to the
            ' caller.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CogeCambiosVersionBBDDAsync(ByVal iIdAplicacion As Integer, ByVal iVersionPrincipal As Integer, ByVal iVersionSecundaria As Integer, ByVal iVersionPrincipalPrograma As Integer, ByVal iVersionSecundariaPrograma As Integer)
            ' Forwards to the six-argument overload with Nothing as state, so both overloads share
            ' one callback field and one completed event.
            Me.CogeCambiosVersionBBDDAsync(iIdAplicacion, iVersionPrincipal, iVersionSecundaria, iVersionPrincipalPrograma, iVersionSecundariaPrograma, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CogeCambiosVersionBBDDAsync(ByVal iIdAplicacion As Integer, ByVal iVersionPrincipal As Integer, ByVal iVersionSecundaria As Integer, ByVal iVersionPrincipalPrograma As Integer, ByVal iVersionSecundariaPrograma As Integer, ByVal userState As Object)
            ' The callback field is kept separately for each operation, so this operation's
            ' completions reach only OnCogeCambiosVersionBBDDOperationCompleted and never another
            ' operation's handler.
            If (Me.CogeCambiosVersionBBDDOperationCompleted Is Nothing) Then
                Me.CogeCambiosVersionBBDDOperationCompleted = AddressOf Me.OnCogeCambiosVersionBBDDOperationCompleted
            End If
            ' The argument array mirrors the synchronous call exactly, so the service receives the
            ' same request from both paths.
            Me.InvokeAsync("CogeCambiosVersionBBDD", New Object() {iIdAplicacion, iVersionPrincipal, iVersionSecundaria, iVersionPrincipalPrograma, iVersionSecundariaPrograma}, Me.CogeCambiosVersionBBDDOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs on the context captured when CogeCambiosVersionBBDDAsync was called, not on the
        ''' network thread.
        ''' </summary>
        Private Sub OnCogeCambiosVersionBBDDOperationCompleted(ByVal arg As Object)
            ' With no subscriber to CogeCambiosVersionBBDDCompleted, the result and any error of
            ' the asynchronous call are discarded here.
            If (Not (Me.CogeCambiosVersionBBDDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CogeCambiosVersionBBDDCompleted(Me, New CogeCambiosVersionBBDDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CogeNumeroCambiosVersionBBDD", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CogeNumeroCambiosVersionBBDD(ByVal iIdAplicacion As Integer, ByVal iVersionPrincipal As Integer, ByVal iVersionSecundaria As Integer, ByVal iVersionPrincipalPrograma As Integer, ByVal iVersionSecundariaPrograma As Integer) As String
            ' Sends the same five arguments in the same order as CogeCambiosVersionBBDD, but under
            ' a different operation name. The two methods therefore reach different service
            ' operations even though their signatures match.
            Dim results() As Object = Me.Invoke("CogeNumeroCambiosVersionBBDD", New Object() {iIdAplicacion, iVersionPrincipal, iVersionSecundaria, iVersionPrincipalPrograma, iVersionSecundariaPrograma})
            ' The reply is typed String, so any numeric use of it needs a conversion by the
            ' caller, which fails on Nothing or non-numeric text.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CogeNumeroCambiosVersionBBDDAsync(ByVal iIdAplicacion As Integer, ByVal iVersionPrincipal As Integer, ByVal iVersionSecundaria As Integer, ByVal iVersionPrincipalPrograma As Integer, ByVal iVersionSecundariaPrograma As Integer)
            ' Supplies Nothing as state and delegates to the overload that owns the callback
            ' setup.
            Me.CogeNumeroCambiosVersionBBDDAsync(iIdAplicacion, iVersionPrincipal, iVersionSecundaria, iVersionPrincipalPrograma, iVersionSecundariaPrograma, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CogeNumeroCambiosVersionBBDDAsync(ByVal iIdAplicacion As Integer, ByVal iVersionPrincipal As Integer, ByVal iVersionSecundaria As Integer, ByVal iVersionPrincipalPrograma As Integer, ByVal iVersionSecundariaPrograma As Integer, ByVal userState As Object)
            ' Lazy creation here is not synchronized, but two threads racing would only assign the
            ' same method delegate twice.
            If (Me.CogeNumeroCambiosVersionBBDDOperationCompleted Is Nothing) Then
                Me.CogeNumeroCambiosVersionBBDDOperationCompleted = AddressOf Me.OnCogeNumeroCambiosVersionBBDDOperationCompleted
            End If
            ' Starts the request and returns without waiting; the outcome arrives only through
            ' CogeNumeroCambiosVersionBBDDCompleted.
            Me.InvokeAsync("CogeNumeroCambiosVersionBBDD", New Object() {iIdAplicacion, iVersionPrincipal, iVersionSecundaria, iVersionPrincipalPrograma, iVersionSecundariaPrograma}, Me.CogeNumeroCambiosVersionBBDDOperationCompleted, userState)
        End Sub
        
        Private Sub OnCogeNumeroCambiosVersionBBDDOperationCompleted(ByVal arg As Object)
            ' Skips all work when CogeNumeroCambiosVersionBBDDCompleted has no handlers.
            If (Not (Me.CogeNumeroCambiosVersionBBDDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' UserState is passed through unchanged, so a caller that supplied a distinct
                ' state object can match this completion to its request.
                RaiseEvent CogeNumeroCambiosVersionBBDDCompleted(Me, New CogeNumeroCambiosVersionBBDDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CogeTablasSincronizacion", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CogeTablasSincronizacion(ByVal iIdAplicacion As Integer) As String
            ' A single integer becomes a one-element array, the smallest non-empty parameter list
            ' Invoke accepts for this operation.
            Dim results() As Object = Me.Invoke("CogeTablasSincronizacion", New Object() {iIdAplicacion})
            ' Returns the first element cast to String; a nil reply gives Nothing.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CogeTablasSincronizacionAsync(ByVal iIdAplicacion As Integer)
            Me.CogeTablasSincronizacionAsync(iIdAplicacion, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CogeTablasSincronizacionAsync(ByVal iIdAplicacion As Integer, ByVal userState As Object)
            ' Created on first use and kept for every later CogeTablasSincronizacionAsync call on
            ' this proxy instance.
            If (Me.CogeTablasSincronizacionOperationCompleted Is Nothing) Then
                Me.CogeTablasSincronizacionOperationCompleted = AddressOf Me.OnCogeTablasSincronizacionOperationCompleted
            End If
            ' The request uses the operation name CogeTablasSincronizacion, which must keep
            ' matching the synchronous method above for the metadata lookup to succeed.
            Me.InvokeAsync("CogeTablasSincronizacion", New Object() {iIdAplicacion}, Me.CogeTablasSincronizacionOperationCompleted, userState)
        End Sub
        
        Private Sub OnCogeTablasSincronizacionOperationCompleted(ByVal arg As Object)
            If (Not (Me.CogeTablasSincronizacionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the event for this operation only; handlers of other operations on this
                ' proxy are not notified.
                RaiseEvent CogeTablasSincronizacionCompleted(Me, New CogeTablasSincronizacionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CogeTablasSincronizacionPorId", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CogeTablasSincronizacionPorId(ByVal iIdSincronizacionBD As Integer) As String
            ' The argument here is iIdSincronizacionBD, not an application id, even though the
            ' shape matches CogeTablasSincronizacion; passing one in place of the other compiles
            ' silently.
            Dim results() As Object = Me.Invoke("CogeTablasSincronizacionPorId", New Object() {iIdSincronizacionBD})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CogeTablasSincronizacionPorIdAsync(ByVal iIdSincronizacionBD As Integer)
            Me.CogeTablasSincronizacionPorIdAsync(iIdSincronizacionBD, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CogeTablasSincronizacionPorIdAsync(ByVal iIdSincronizacionBD As Integer, ByVal userState As Object)
            If (Me.CogeTablasSincronizacionPorIdOperationCompleted Is Nothing) Then
                Me.CogeTablasSincronizacionPorIdOperationCompleted = AddressOf Me.OnCogeTablasSincronizacionPorIdOperationCompleted
            End If
            ' Mirrors the synchronous call's single-element argument array.
            Me.InvokeAsync("CogeTablasSincronizacionPorId", New Object() {iIdSincronizacionBD}, Me.CogeTablasSincronizacionPorIdOperationCompleted, userState)
        End Sub
        
        Private Sub OnCogeTablasSincronizacionPorIdOperationCompleted(ByVal arg As Object)
            If (Not (Me.CogeTablasSincronizacionPorIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled travel with the event, so failures of this asynchronous call
                ' surface only to event handlers, never as a thrown exception to the caller of the
                ' Async method.
                RaiseEvent CogeTablasSincronizacionPorIdCompleted(Me, New CogeTablasSincronizacionPorIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CogeDatosSincronizacionPorId", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CogeDatosSincronizacionPorId(ByVal iIdSincronizacionBD As Integer, ByVal iOrigen As Integer) As System.Data.DataSet
            ' iOrigen is sent after iIdSincronizacionBD. The reply is deserialized into a DataSet,
            ' schema included, rather than into a string.
            Dim results() As Object = Me.Invoke("CogeDatosSincronizacionPorId", New Object() {iIdSincronizacionBD, iOrigen})
            ' If the response carries no data set, the cast returns Nothing, so callers must check
            ' it before reading its Tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CogeDatosSincronizacionPorIdAsync(ByVal iIdSincronizacionBD As Integer, ByVal iOrigen As Integer)
            ' Delegates with Nothing as state; the completed event then reports the DataSet
            ' through the same Results array.
            Me.CogeDatosSincronizacionPorIdAsync(iIdSincronizacionBD, iOrigen, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CogeDatosSincronizacionPorIdAsync(ByVal iIdSincronizacionBD As Integer, ByVal iOrigen As Integer, ByVal userState As Object)
            If (Me.CogeDatosSincronizacionPorIdOperationCompleted Is Nothing) Then
                Me.CogeDatosSincronizacionPorIdOperationCompleted = AddressOf Me.OnCogeDatosSincronizacionPorIdOperationCompleted
            End If
            ' Starts the two-argument request; a large DataSet is read entirely into memory before
            ' the completion callback runs.
            Me.InvokeAsync("CogeDatosSincronizacionPorId", New Object() {iIdSincronizacionBD, iOrigen}, Me.CogeDatosSincronizacionPorIdOperationCompleted, userState)
        End Sub
        
        Private Sub OnCogeDatosSincronizacionPorIdOperationCompleted(ByVal arg As Object)
            If (Not (Me.CogeDatosSincronizacionPorIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Results array handed to the event holds the deserialized DataSet at index 0
                ' when the call succeeded.
                RaiseEvent CogeDatosSincronizacionPorIdCompleted(Me, New CogeDatosSincronizacionPorIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CogeDatosSincronizacionCamposBinarios", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CogeDatosSincronizacionCamposBinarios(ByVal nombreColumna As String, ByVal nombreTabla As String, ByVal campoIdRegistro As String, ByVal idRegistro As Integer) As String
            ' Three strings and an integer are passed on unchanged, with no checks here. Their
            ' meaning and validation are left to the service.
            Dim results() As Object = Me.Invoke("CogeDatosSincronizacionCamposBinarios", New Object() {nombreColumna, nombreTabla, campoIdRegistro, idRegistro})
            ' The reply is typed String, so any binary content must travel in a text encoding that
            ' the caller decodes.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CogeDatosSincronizacionCamposBinariosAsync(ByVal nombreColumna As String, ByVal nombreTabla As String, ByVal campoIdRegistro As String, ByVal idRegistro As Integer)
            ' Forwards all four arguments plus Nothing as state to the five-argument overload.
            Me.CogeDatosSincronizacionCamposBinariosAsync(nombreColumna, nombreTabla, campoIdRegistro, idRegistro, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CogeDatosSincronizacionCamposBinariosAsync(ByVal nombreColumna As String, ByVal nombreTabla As String, ByVal campoIdRegistro As String, ByVal idRegistro As Integer, ByVal userState As Object)
            If (Me.CogeDatosSincronizacionCamposBinariosOperationCompleted Is Nothing) Then
                Me.CogeDatosSincronizacionCamposBinariosOperationCompleted = AddressOf Me.OnCogeDatosSincronizacionCamposBinariosOperationCompleted
            End If
            ' Uses the same four-element argument order as the synchronous call: nombreColumna,
            ' nombreTabla, campoIdRegistro, idRegistro.
            Me.InvokeAsync("CogeDatosSincronizacionCamposBinarios", New Object() {nombreColumna, nombreTabla, campoIdRegistro, idRegistro}, Me.CogeDatosSincronizacionCamposBinariosOperationCompleted, userState)
        End Sub
        
        Private Sub OnCogeDatosSincronizacionCamposBinariosOperationCompleted(ByVal arg As Object)
            If (Not (Me.CogeDatosSincronizacionCamposBinariosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Delivers the completion for CogeDatosSincronizacionCamposBinarios only when a
                ' handler is attached.
                RaiseEvent CogeDatosSincronizacionCamposBinariosCompleted(Me, New CogeDatosSincronizacionCamposBinariosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CogeRutasDescargaPorPrincipal", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CogeRutasDescargaPorPrincipal(ByVal bPrincipal As Boolean, ByVal iIdAplicacion As Integer) As String
            ' bPrincipal goes first and is serialized as the XML Schema boolean true or false.
            Dim results() As Object = Me.Invoke("CogeRutasDescargaPorPrincipal", New Object() {bPrincipal, iIdAplicacion})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CogeRutasDescargaPorPrincipalAsync(ByVal bPrincipal As Boolean, ByVal iIdAplicacion As Integer)
            ' Keeps the boolean-then-integer argument order when forwarding.
            Me.CogeRutasDescargaPorPrincipalAsync(bPrincipal, iIdAplicacion, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CogeRutasDescargaPorPrincipalAsync(ByVal bPrincipal As Boolean, ByVal iIdAplicacion As Integer, ByVal userState As Object)
            If (Me.CogeRutasDescargaPorPrincipalOperationCompleted Is Nothing) Then
                Me.CogeRutasDescargaPorPrincipalOperationCompleted = AddressOf Me.OnCogeRutasDescargaPorPrincipalOperationCompleted
            End If
            ' Argument order must stay bPrincipal, iIdAplicacion to match the synchronous
            ' signature.
            Me.InvokeAsync("CogeRutasDescargaPorPrincipal", New Object() {bPrincipal, iIdAplicacion}, Me.CogeRutasDescargaPorPrincipalOperationCompleted, userState)
        End Sub
        
        Private Sub OnCogeRutasDescargaPorPrincipalOperationCompleted(ByVal arg As Object)
            If (Not (Me.CogeRutasDescargaPorPrincipalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CogeRutasDescargaPorPrincipalCompleted(Me, New CogeRutasDescargaPorPrincipalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CogeRutasDescargaPorIdAplicacion", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CogeRutasDescargaPorIdAplicacion(ByVal iIdAplicacion As Integer) As String
            ' Sends only the application id and returns the reply text unchanged.
            Dim results() As Object = Me.Invoke("CogeRutasDescargaPorIdAplicacion", New Object() {iIdAplicacion})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CogeRutasDescargaPorIdAplicacionAsync(ByVal iIdAplicacion As Integer)
            Me.CogeRutasDescargaPorIdAplicacionAsync(iIdAplicacion, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CogeRutasDescargaPorIdAplicacionAsync(ByVal iIdAplicacion As Integer, ByVal userState As Object)
            ' Same one-time callback setup as the other operations.
            If (Me.CogeRutasDescargaPorIdAplicacionOperationCompleted Is Nothing) Then
                Me.CogeRutasDescargaPorIdAplicacionOperationCompleted = AddressOf Me.OnCogeRutasDescargaPorIdAplicacionOperationCompleted
            End If
            Me.InvokeAsync("CogeRutasDescargaPorIdAplicacion", New Object() {iIdAplicacion}, Me.CogeRutasDescargaPorIdAplicacionOperationCompleted, userState)
        End Sub
        
        Private Sub OnCogeRutasDescargaPorIdAplicacionOperationCompleted(ByVal arg As Object)
            If (Not (Me.CogeRutasDescargaPorIdAplicacionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CogeRutasDescargaPorIdAplicacionCompleted(Me, New CogeRutasDescargaPorIdAplicacionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CogeTodoRutasDescarga", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CogeTodoRutasDescarga() As String
            ' New Object(-1) {} builds an empty array, since an upper bound of -1 gives zero
            ' elements; this is how a parameterless operation is invoked.
            Dim results() As Object = Me.Invoke("CogeTodoRutasDescarga", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CogeTodoRutasDescargaAsync()
            ' The single Async overload with no data arguments still needs a state slot, so
            ' Nothing is passed.
            Me.CogeTodoRutasDescargaAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CogeTodoRutasDescargaAsync(ByVal userState As Object)
            If (Me.CogeTodoRutasDescargaOperationCompleted Is Nothing) Then
                Me.CogeTodoRutasDescargaOperationCompleted = AddressOf Me.OnCogeTodoRutasDescargaOperationCompleted
            End If
            ' Uses the same empty argument array as the synchronous call.
            Me.InvokeAsync("CogeTodoRutasDescarga", New Object(-1) {}, Me.CogeTodoRutasDescargaOperationCompleted, userState)
        End Sub
        
        Private Sub OnCogeTodoRutasDescargaOperationCompleted(ByVal arg As Object)
            If (Not (Me.CogeTodoRutasDescargaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises CogeTodoRutasDescargaCompleted with the framework's results and status.
                RaiseEvent CogeTodoRutasDescargaCompleted(Me, New CogeTodoRutasDescargaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CogeTodoAplicacion", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CogeTodoAplicacion() As String
            ' Another parameterless call: an empty array goes out and element 0 of the reply is
            ' returned as a String.
            Dim results() As Object = Me.Invoke("CogeTodoAplicacion", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CogeTodoAplicacionAsync()
            Me.CogeTodoAplicacionAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CogeTodoAplicacionAsync(ByVal userState As Object)
            ' The delegate is stored once and shared by every later CogeTodoAplicacionAsync call
            ' on this instance.
            If (Me.CogeTodoAplicacionOperationCompleted Is Nothing) Then
                Me.CogeTodoAplicacionOperationCompleted = AddressOf Me.OnCogeTodoAplicacionOperationCompleted
            End If
            ' Returns immediately; the reply arrives later through CogeTodoAplicacionCompleted.
            Me.InvokeAsync("CogeTodoAplicacion", New Object(-1) {}, Me.CogeTodoAplicacionOperationCompleted, userState)
        End Sub
        
        Private Sub OnCogeTodoAplicacionOperationCompleted(ByVal arg As Object)
            If (Not (Me.CogeTodoAplicacionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the completion for CogeTodoAplicacion; an unobserved error is dropped when
                ' nobody subscribes.
                RaiseEvent CogeTodoAplicacionCompleted(Me, New CogeTodoAplicacionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CogeClientesPorIdClienteAplicacion", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CogeClientesPorIdClienteAplicacion(ByVal iIdClienteAplicacion As Integer) As String
            ' The argument is iIdClienteAplicacion, a different identifier from the iIdAplicacion
            ' used by CogeClientesPorIdAplicacion below; both are Integer, so a mix-up is not
            ' caught at compile time.
            Dim results() As Object = Me.Invoke("CogeClientesPorIdClienteAplicacion", New Object() {iIdClienteAplicacion})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CogeClientesPorIdClienteAplicacionAsync(ByVal iIdClienteAplicacion As Integer)
            Me.CogeClientesPorIdClienteAplicacionAsync(iIdClienteAplicacion, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CogeClientesPorIdClienteAplicacionAsync(ByVal iIdClienteAplicacion As Integer, ByVal userState As Object)
            If (Me.CogeClientesPorIdClienteAplicacionOperationCompleted Is Nothing) Then
                Me.CogeClientesPorIdClienteAplicacionOperationCompleted = AddressOf Me.OnCogeClientesPorIdClienteAplicacionOperationCompleted
            End If
            ' Starts the request with the single client-application id.
            Me.InvokeAsync("CogeClientesPorIdClienteAplicacion", New Object() {iIdClienteAplicacion}, Me.CogeClientesPorIdClienteAplicacionOperationCompleted, userState)
        End Sub
        
        Private Sub OnCogeClientesPorIdClienteAplicacionOperationCompleted(ByVal arg As Object)
            If (Not (Me.CogeClientesPorIdClienteAplicacionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes UserState through so concurrent requests with distinct state objects can
                ' be matched to their completions.
                RaiseEvent CogeClientesPorIdClienteAplicacionCompleted(Me, New CogeClientesPorIdClienteAplicacionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CogeClientesPorIdAplicacion", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CogeClientesPorIdAplicacion(ByVal iIdAplicacion As Integer) As String
            ' Sends iIdAplicacion alone and returns the reply as text.
            Dim results() As Object = Me.Invoke("CogeClientesPorIdAplicacion", New Object() {iIdAplicacion})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CogeClientesPorIdAplicacionAsync(ByVal iIdAplicacion As Integer)
            Me.CogeClientesPorIdAplicacionAsync(iIdAplicacion, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CogeClientesPorIdAplicacionAsync(ByVal iIdAplicacion As Integer, ByVal userState As Object)
            ' Sets up the callback for this operation on first use, the same way as the operations
            ' above.
            If (Me.CogeClientesPorIdAplicacionOperationCompleted Is Nothing) Then
                Me.CogeClientesPorIdAplicacionOperationCompleted = AddressOf Me.OnCogeClientesPorIdAplicacionOperationCompleted
            End If
            ' Starts the request and returns at once; its result is delivered only through
            ' OnCogeClientesPorIdAplicacionOperationCompleted.
            Me.InvokeAsync("CogeClientesPorIdAplicacion", New Object() {iIdAplicacion}, Me.CogeClientesPorIdAplicacionOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
