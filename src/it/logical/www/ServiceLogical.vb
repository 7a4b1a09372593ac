Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace it.logical.www
    
    ''' <summary>
    ''' SOAP client for the service. Each operation has a blocking method, two XxxAsync overloads
    ''' (with and without a state object) and an XxxCompleted event raised when the async form
    ''' finishes. DebuggerStepThrough makes Step Into pass over these members, so set breakpoints in
    ''' the caller or in event handlers instead.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="ServiceLogicalSoap", [Namespace]:="http://www.softwarehouse.example/Ws/")>  _
    Public Class ServiceLogical
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' There is one completion callback per operation, each filled in by the first async call
        ''' of that operation. These fields are instance state and live as long as the client.
        ''' </summary>
        Private Esiste_Username_REGISTRATIOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Stays Nothing until Esistono_Username_PW_REGISTRATIAsync first runs. The blocking
        ''' Esistono_Username_PW_REGISTRATI goes through Invoke and never reads it.
        ''' </summary>
        Private Esistono_Username_PW_REGISTRATIOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Once set, it points at OnEsiste_Username_E_Programma_ABI_ONLINE_NEWOperationCompleted,
        ''' and every later async call of that operation hands InvokeAsync this same delegate.
        ''' </summary>
        Private Esiste_Username_E_Programma_ABI_ONLINE_NEWOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Only the Nuovo_Utente_REGISTRATIAsync overload that takes userState assigns this. The
        ''' shorter overload reaches it by forwarding to that one.
        ''' </summary>
        Private Nuovo_Utente_REGISTRATIOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached for Nuovo_Utente_ABI_ONLINE_NEWAsync. Its handler wraps the completion in
        ''' Nuovo_Utente_ABI_ONLINE_NEWCompletedEventArgs.
        ''' </summary>
        Private Nuovo_Utente_ABI_ONLINE_NEWOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Reused by every inviaEmail_Dimenticata_PWAsync call after the first, so all of them
        ''' complete through OninviaEmail_Dimenticata_PWOperationCompleted.
        ''' </summary>
        Private inviaEmail_Dimenticata_PWOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Filled in lazily by inviaEmail_AttivazioneProvaAsync. It stays Nothing for a client that
        ''' only uses the blocking form.
        ''' </summary>
        Private inviaEmail_AttivazioneProvaOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Shared by all async calls of inviaEmailAStaff_RegistrazioneNonRiuscita. Those calls are
        ''' told apart only by the userState each one passes.
        ''' </summary>
        Private inviaEmailAStaff_RegistrazioneNonRiuscitaOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached callback for Recupera_ID_ABI_ONLINE_NEWAsync. The Integer result reaches handlers
        ''' through the typed event arguments, not through this field.
        ''' </summary>
        Private Recupera_ID_ABI_ONLINE_NEWOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Set on the first Aggiorna_Seriale_ABI_ONLINE_NEWAsync call and kept for the life of the
        ''' client.
        ''' </summary>
        Private Aggiorna_Seriale_ABI_ONLINE_NEWOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Its handler raises plain AsyncCompletedEventArgs, because the matching operation has no
        ''' return value.
        ''' </summary>
        Private Aggiorna_Dopo_Avvio_ABI_ONLINE_NEWOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' As with the field above, this operation returns nothing, so its handler passes on only
        ''' Error, Cancelled and UserState.
        ''' </summary>
        Private Aggiorna_Avvio_SingoloModulo_EPIX_ABI_ONLINE_NEWOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This is the TITANIUM counterpart of the field above. It is separate so that each
        ''' operation keeps its own handler and event.
        ''' </summary>
        Private Aggiorna_Avvio_SingoloModulo_TITANIUM_ABI_ONLINE_NEWOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached for Controllo_SeHai_Confermato_Email_ABI_ONLINE_NEWAsync. Its handler forwards
        ''' the whole Results array to typed event arguments.
        ''' </summary>
        Private Controllo_SeHai_Confermato_Email_ABI_ONLINE_NEWOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Assigned in Esiste_Seriale_E_Programma_ABI_ONLINE_NEWAsync and never cleared afterwards.
        ''' </summary>
        Private Esiste_Seriale_E_Programma_ABI_ONLINE_NEWOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for Verificato_CodiceHardWareAsync. It is created the first time that overload
        ''' runs.
        ''' </summary>
        Private Verificato_CodiceHardWareOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached for Stato_Programma_ABI_ONLINE_NEWAsync, whose completion carries a String result
        ''' instead of a Boolean.
        ''' </summary>
        Private Stato_Programma_ABI_ONLINE_NEWOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached for GGMancantiAsync. Its handler builds GGMancantiCompletedEventArgs from the
        ''' completion data.
        ''' </summary>
        Private GGMancantiOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached for GGTotaliAsync. It follows the same lazy pattern as the GGMancanti field
        ''' above.
        ''' </summary>
        Private GGTotaliOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Set by Downloader_StartDownloadAsync, the async form of the five-string operation.
        ''' </summary>
        Private Downloader_StartDownloadOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Set by Downloader_EndDownloadAsync. Reusing one delegate means no new delegate is
        ''' allocated per call after the first.
        ''' </summary>
        Private Downloader_EndDownloadOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Set on the first Downloader_EndInstallAsync call.
        ''' </summary>
        Private Downloader_EndInstallOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Set on the first Downloader_NonVedoFilmatoAsync call.
        ''' </summary>
        Private Downloader_NonVedoFilmatoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Set on the first Downloader_RegistratoAsync call.
        ''' </summary>
        Private Downloader_RegistratoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Set on the first Downloader_FilmatoAvviatoAsync call.
        ''' </summary>
        Private Downloader_FilmatoAvviatoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for Downloader_CodiceAsync, whose completion carries an Integer result.
        ''' </summary>
        Private Downloader_CodiceOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for Prove_IndirizzoAsync, whose completion carries a String result.
        ''' </summary>
        Private Prove_IndirizzoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for Prove_NotificaAsync. It is the last of the per-operation completion fields.
        ''' </summary>
        Private Prove_NotificaOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This flag is True once UseDefaultCredentials has been set through this class, or when
        ''' the constructor found a non-local endpoint. While it is False, a move from a local to a
        ''' remote Url clears default credentials.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' There is only one constructor, and it takes no arguments, so every instance starts from
        ''' the same settings value. To use another endpoint, a caller assigns Url afterwards, and
        ''' that assignment runs the credential check in the shadowed setter.
        ''' </summary>
        Public Sub New()
            ' The base SoapHttpClientProtocol setup runs first. The endpoint and credential
            ' choices below both read and write base properties that it prepares.
            MyBase.New
            ' The endpoint comes from application settings and is read only here. Changing the
            ' setting later has no effect on an existing client unless Url is assigned again. This
            ' assignment goes through the shadowed Url setter below.
            Me.Url = My.MySettings.Default.Downloader_it_logical_www_ServiceLogical
            ' For a localhost endpoint on port 1024 or above, calls authenticate with the current
            ' Windows user's credentials by default.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This assignment goes through the shadowed property, not MyBase, so the flag
                ' briefly becomes True. For example, a settings value with host localhost and port
                ' 8080 passes the check and takes this branch, while the same host on port 80, or
                ' any other host, takes the Else branch.
                Me.UseDefaultCredentials = true
                ' This reset must come after the previous line. Assigning through the shadowed
                ' UseDefaultCredentials setter sets the flag to True. Without this reset, the
                ' constructor's own choice for a local endpoint would look like a caller's
                ' explicit choice, and a later switch to a remote Url would keep sending default
                ' credentials.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' Any other endpoint is treated as if credentials had been chosen explicitly. A
                ' later Url change then never alters UseDefaultCredentials on its own.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' This property shadows the base one instead of overriding it. Code that holds this object
        ''' through a SoapHttpClientProtocol or other base-type reference reaches the base property
        ''' directly and skips the credential bookkeeping below.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                ' No copy of the endpoint is kept in this class, so the base property remains the
                ' single place where the address is stored.
                Return MyBase.Url
            End Get
            Set
                ' The old endpoint is read through MyBase.Url before the assignment below, so the
                ' check compares where the client was with where it is going. Default credentials
                ' are cleared only when moving from a local endpoint to a non-local one, and only
                ' if nobody set them by hand. A caller's explicit setting therefore survives any
                ' Url change.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Only the base property is changed here, so
                    ' useDefaultCredentialsSetExplicitly stays False.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The new address is stored only after the credential check. Assigning it does not
                ' contact the server.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows the base property. Setting it through a base-type reference leaves
        ''' useDefaultCredentialsSetExplicitly unchanged, so a later move to a remote Url may clear
        ''' a value that was set on purpose.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                ' Returns the base value. The shadowed Url setter may have cleared it without
                ' touching useDefaultCredentialsSetExplicitly.
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' The base value is written before the flag, so the getter reports the new value
                ' at once.
                MyBase.UseDefaultCredentials = value
                ' The choice counts as explicit even when the new value equals the current one.
                ' From then on, Url changes never alter it.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Raised once for every finished async call of this operation, whether it succeeded,
        ''' failed or was cancelled. No event is raised by the blocking form.
        ''' </summary>
        Public Event Esiste_Username_REGISTRATICompleted As Esiste_Username_REGISTRATICompletedEventHandler
        
        ''' <summary>
        ''' Raised only from OnEsistono_Username_PW_REGISTRATIOperationCompleted. Handlers get
        ''' Esistono_Username_PW_REGISTRATICompletedEventArgs built from the completion's Results,
        ''' Error, Cancelled and UserState.
        ''' </summary>
        Public Event Esistono_Username_PW_REGISTRATICompleted As Esistono_Username_PW_REGISTRATICompletedEventHandler
        
        ''' <summary>
        ''' Reached only through the Esiste_Username_E_Programma_ABI_ONLINE_NEWAsync overloads. Each
        ''' finished call raises it once.
        ''' </summary>
        Public Event Esiste_Username_E_Programma_ABI_ONLINE_NEWCompleted As Esiste_Username_E_Programma_ABI_ONLINE_NEWCompletedEventHandler
        
        ''' <summary>
        ''' For this operation the Results array passed to the event arguments has two entries: the
        ''' Boolean and the message returned by the server.
        ''' </summary>
        Public Event Nuovo_Utente_REGISTRATICompleted As Nuovo_Utente_REGISTRATICompletedEventHandler
        
        ''' <summary>
        ''' Raised by OnNuovo_Utente_ABI_ONLINE_NEWOperationCompleted, and only while at least one
        ''' handler is attached.
        ''' </summary>
        Public Event Nuovo_Utente_ABI_ONLINE_NEWCompleted As Nuovo_Utente_ABI_ONLINE_NEWCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for inviaEmail_Dimenticata_PWAsync. The blocking
        ''' inviaEmail_Dimenticata_PW returns its Boolean directly instead.
        ''' </summary>
        Public Event inviaEmail_Dimenticata_PWCompleted As inviaEmail_Dimenticata_PWCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for inviaEmail_AttivazioneProvaAsync, carrying typed arguments built
        ''' from the completion data.
        ''' </summary>
        Public Event inviaEmail_AttivazioneProvaCompleted As inviaEmail_AttivazioneProvaCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for inviaEmailAStaff_RegistrazioneNonRiuscitaAsync. Its Results has a
        ''' single Boolean entry.
        ''' </summary>
        Public Event inviaEmailAStaff_RegistrazioneNonRiuscitaCompleted As inviaEmailAStaff_RegistrazioneNonRiuscitaCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for Recupera_ID_ABI_ONLINE_NEWAsync. The Integer result travels in the
        ''' typed arguments.
        ''' </summary>
        Public Event Recupera_ID_ABI_ONLINE_NEWCompleted As Recupera_ID_ABI_ONLINE_NEWCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for Aggiorna_Seriale_ABI_ONLINE_NEWAsync.
        ''' </summary>
        Public Event Aggiorna_Seriale_ABI_ONLINE_NEWCompleted As Aggiorna_Seriale_ABI_ONLINE_NEWCompletedEventHandler
        
        ''' <summary>
        ''' Handlers of this event receive AsyncCompletedEventArgs with no result, because the
        ''' operation returns nothing.
        ''' </summary>
        Public Event Aggiorna_Dopo_Avvio_ABI_ONLINE_NEWCompleted As Aggiorna_Dopo_Avvio_ABI_ONLINE_NEWCompletedEventHandler
        
        ''' <summary>
        ''' Like the event above, this one carries only Error, Cancelled and UserState.
        ''' </summary>
        Public Event Aggiorna_Avvio_SingoloModulo_EPIX_ABI_ONLINE_NEWCompleted As Aggiorna_Avvio_SingoloModulo_EPIX_ABI_ONLINE_NEWCompletedEventHandler
        
        ''' <summary>
        ''' This is the TITANIUM twin of the EPIX event above and is also raised with
        ''' AsyncCompletedEventArgs.
        ''' </summary>
        Public Event Aggiorna_Avvio_SingoloModulo_TITANIUM_ABI_ONLINE_NEWCompleted As Aggiorna_Avvio_SingoloModulo_TITANIUM_ABI_ONLINE_NEWCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for Controllo_SeHai_Confermato_Email_ABI_ONLINE_NEWAsync.
        ''' </summary>
        Public Event Controllo_SeHai_Confermato_Email_ABI_ONLINE_NEWCompleted As Controllo_SeHai_Confermato_Email_ABI_ONLINE_NEWCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for Esiste_Seriale_E_Programma_ABI_ONLINE_NEWAsync.
        ''' </summary>
        Public Event Esiste_Seriale_E_Programma_ABI_ONLINE_NEWCompleted As Esiste_Seriale_E_Programma_ABI_ONLINE_NEWCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for Verificato_CodiceHardWareAsync.
        ''' </summary>
        Public Event Verificato_CodiceHardWareCompleted As Verificato_CodiceHardWareCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for Stato_Programma_ABI_ONLINE_NEWAsync. Its typed arguments are built
        ''' from a Results array holding the status string.
        ''' </summary>
        Public Event Stato_Programma_ABI_ONLINE_NEWCompleted As Stato_Programma_ABI_ONLINE_NEWCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for GGMancantiAsync.
        ''' </summary>
        Public Event GGMancantiCompleted As GGMancantiCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for GGTotaliAsync.
        ''' </summary>
        Public Event GGTotaliCompleted As GGTotaliCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for Downloader_StartDownloadAsync.
        ''' </summary>
        Public Event Downloader_StartDownloadCompleted As Downloader_StartDownloadCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for Downloader_EndDownloadAsync.
        ''' </summary>
        Public Event Downloader_EndDownloadCompleted As Downloader_EndDownloadCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for Downloader_EndInstallAsync.
        ''' </summary>
        Public Event Downloader_EndInstallCompleted As Downloader_EndInstallCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for Downloader_NonVedoFilmatoAsync.
        ''' </summary>
        Public Event Downloader_NonVedoFilmatoCompleted As Downloader_NonVedoFilmatoCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for Downloader_RegistratoAsync.
        ''' </summary>
        Public Event Downloader_RegistratoCompleted As Downloader_RegistratoCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for Downloader_FilmatoAvviatoAsync.
        ''' </summary>
        Public Event Downloader_FilmatoAvviatoCompleted As Downloader_FilmatoAvviatoCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for Downloader_CodiceAsync. Results holds the Integer that the server
        ''' returns.
        ''' </summary>
        Public Event Downloader_CodiceCompleted As Downloader_CodiceCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for Prove_IndirizzoAsync.
        ''' </summary>
        Public Event Prove_IndirizzoCompleted As Prove_IndirizzoCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for Prove_NotificaAsync. It is raised through the last handler in the
        ''' class.
        ''' </summary>
        Public Event Prove_NotificaCompleted As Prove_NotificaCompletedEventHandler
        
        ''' <summary>
        ''' The binding is document/literal with wrapped parameters. The request element is named
        ''' after the operation, and each argument becomes a child element named after its VB
        ''' parameter. Renaming a parameter such as _email changes the message the server receives,
        ''' even though callers still compile.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.softwarehouse.example/Ws/Esiste_Username_REGISTRATI", RequestNamespace:="http://www.softwarehouse.example/Ws/", ResponseNamespace:="http://www.softwarehouse.example/Ws/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Esiste_Username_REGISTRATI(ByVal _email As String) As Boolean
            ' The first argument must match the name of the method in this class that carries the
            ' SOAP attribute. Invoke looks up that method's metadata by this name, so renaming the
            ' VB method without changing the string breaks the call. The array must list the
            ' arguments in declared parameter order. A SOAP fault from the server is thrown to the
            ' caller as SoapException, and a transport failure as WebException.
            Dim results() As Object = Me.Invoke("Esiste_Username_REGISTRATI", New Object() {_email})
            ' With Option Strict Off this conversion happens at run time. It throws
            ' InvalidCastException if results(0) cannot be converted to Boolean.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Returns as soon as the request has been started. The Boolean arrives later through
        ''' Esiste_Username_REGISTRATICompleted.
        ''' </summary>
        Public Overloads Sub Esiste_Username_REGISTRATIAsync(ByVal _email As String)
            ' This overload passes Nothing as the state. A second call made through any
            ' Nothing-state overload while this one is still running fails, as described for the
            ' overload below.
            Me.Esiste_Username_REGISTRATIAsync(_email, Nothing)
        End Sub
        
        ''' <summary>
        ''' Called directly, or by the overload above with Nothing as userState. Whatever object is
        ''' passed here comes back unchanged as UserState in the Completed event.
        ''' </summary>
        Public Overloads Sub Esiste_Username_REGISTRATIAsync(ByVal _email As String, ByVal userState As Object)
            ' The completion delegate is created on first use and reused for every later async
            ' call of this operation.
            If (Me.Esiste_Username_REGISTRATIOperationCompleted Is Nothing) Then
                ' AddressOf binds the delegate to this instance, so the stored delegate refers to
                ' this client while it is held in the field.
                Me.Esiste_Username_REGISTRATIOperationCompleted = AddressOf Me.OnEsiste_Username_REGISTRATIOperationCompleted
            End If
            ' Completion is posted back through the synchronization context that is current at
            ' this call. When the call is started from a Windows Forms UI thread, the Completed
            ' handler runs on that thread. While a call is outstanding on this client, starting
            ' another with the same userState throws InvalidOperationException. This applies
            ' across operations, and two calls that both pass Nothing also collide, so overlapping
            ' calls need distinct state objects.
            Me.InvokeAsync("Esiste_Username_REGISTRATI", New Object() {_email}, Me.Esiste_Username_REGISTRATIOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the object that the base class posts on completion. The cast below expects it
        ''' to be an InvokeCompletedEventArgs.
        ''' </summary>
        Private Sub OnEsiste_Username_REGISTRATIOperationCompleted(ByVal arg As Object)
            ' This tests the hidden backing delegate of the event, so event arguments are built
            ' only when a handler is attached. The test runs at completion time, so a handler
            ' added after the call starts but before it ends is still called.
            If (Not (Me.Esiste_Username_REGISTRATICompletedEvent) Is Nothing) Then
                ' Between reference types, CType is a checked cast here. An argument of any other
                ' type would throw InvalidCastException before the event is raised.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A fault or transport failure arrives in invokeArgs.Error instead of being
                ' thrown. When Error is set or Cancelled is True, Results holds no usable return
                ' value.
                RaiseEvent Esiste_Username_REGISTRATICompleted(Me, New Esiste_Username_REGISTRATICompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The SOAP action string and the operation name passed to Invoke both name the same server
        ''' operation. Changing only one of them breaks the call.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.softwarehouse.example/Ws/Esistono_Username_PW_REGISTRATI", RequestNamespace:="http://www.softwarehouse.example/Ws/", ResponseNamespace:="http://www.softwarehouse.example/Ws/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Esistono_Username_PW_REGISTRATI(ByVal _email As String, ByVal _pwd As String) As Boolean
            ' _pwd travels as element text in the request body, after _email. Both are plain
            ' Strings with no encoding added by this method.
            Dim results() As Object = Me.Invoke("Esistono_Username_PW_REGISTRATI", New Object() {_email, _pwd})
            ' results has a single entry because the operation has no ByRef parameter, so index 0
            ' is the return value. Under Option Strict Off, CType of a Nothing entry gives False
            ' instead of throwing.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as the state, so handlers see UserState as Nothing for calls started
        ''' from here.
        ''' </summary>
        Public Overloads Sub Esistono_Username_PW_REGISTRATIAsync(ByVal _email As String, ByVal _pwd As String)
            Me.Esistono_Username_PW_REGISTRATIAsync(_email, _pwd, Nothing)
        End Sub
        
        ''' <summary>
        ''' This overload does the real work for both async forms of the operation.
        ''' </summary>
        Public Overloads Sub Esistono_Username_PW_REGISTRATIAsync(ByVal _email As String, ByVal _pwd As String, ByVal userState As Object)
            ' The check is not synchronized. If two threads race here, both store a delegate to
            ' the same handler, so the result behaves the same either way.
            If (Me.Esistono_Username_PW_REGISTRATIOperationCompleted Is Nothing) Then
                Me.Esistono_Username_PW_REGISTRATIOperationCompleted = AddressOf Me.OnEsistono_Username_PW_REGISTRATIOperationCompleted
            End If
            ' Like every async call here, it is subject to the same-userState rule, so overlapping
            ' calls need distinct state objects.
            Me.InvokeAsync("Esistono_Username_PW_REGISTRATI", New Object() {_email, _pwd}, Me.Esistono_Username_PW_REGISTRATIOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once per finished async call, after the base class has matched the completion to
        ''' the callback passed in at the start.
        ''' </summary>
        Private Sub OnEsistono_Username_PW_REGISTRATIOperationCompleted(ByVal arg As Object)
            ' Is binds more tightly than Not, so this reads as Not (event Is Nothing). The body
            ' runs only when at least one handler is attached.
            If (Not (Me.Esistono_Username_PW_REGISTRATICompletedEvent) Is Nothing) Then
                ' Results, Error, Cancelled and UserState are all taken from this one object.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers run one after another in the order they were added. An exception from
                ' one of them propagates out of this method and the remaining handlers do not run.
                RaiseEvent Esistono_Username_PW_REGISTRATICompleted(Me, New Esistono_Username_PW_REGISTRATICompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Every operation in this class uses the same RequestNamespace and ResponseNamespace. Only
        ''' the action and operation name differ between them.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.softwarehouse.example/Ws/Esiste_Username_E_Programma_ABI_ONLINE_NEW", RequestNamespace:="http://www.softwarehouse.example/Ws/", ResponseNamespace:="http://www.softwarehouse.example/Ws/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Esiste_Username_E_Programma_ABI_ONLINE_NEW(ByVal _email As String, ByVal _programma As String) As Boolean
            ' _email and _programma go out as two string elements in this order. Several
            ' operations below start with the same pair.
            Dim results() As Object = Me.Invoke("Esiste_Username_E_Programma_ABI_ONLINE_NEW", New Object() {_email, _programma})
            ' A result of True or False comes straight from the response, and no further checking
            ' is done here.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Uses Nothing as the state. CancelAsync(Nothing) can target a call started this way.
        ''' </summary>
        Public Overloads Sub Esiste_Username_E_Programma_ABI_ONLINE_NEWAsync(ByVal _email As String, ByVal _programma As String)
            Me.Esiste_Username_E_Programma_ABI_ONLINE_NEWAsync(_email, _programma, Nothing)
        End Sub
        
        ''' <summary>
        ''' Pass a distinct userState when this operation may overlap with another async call on the
        ''' same client.
        ''' </summary>
        Public Overloads Sub Esiste_Username_E_Programma_ABI_ONLINE_NEWAsync(ByVal _email As String, ByVal _programma As String, ByVal userState As Object)
            ' Only the first async call of this operation passes this test.
            If (Me.Esiste_Username_E_Programma_ABI_ONLINE_NEWOperationCompleted Is Nothing) Then
                Me.Esiste_Username_E_Programma_ABI_ONLINE_NEWOperationCompleted = AddressOf Me.OnEsiste_Username_E_Programma_ABI_ONLINE_NEWOperationCompleted
            End If
            ' The completion callback is shared by all calls of this operation. The userState
            ' passed here is how a handler tells the calls apart.
            Me.InvokeAsync("Esiste_Username_E_Programma_ABI_ONLINE_NEW", New Object() {_email, _programma}, Me.Esiste_Username_E_Programma_ABI_ONLINE_NEWOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once per finished Esiste_Username_E_Programma_ABI_ONLINE_NEW async call, whether it
        ''' succeeded or not.
        ''' </summary>
        Private Sub OnEsiste_Username_E_Programma_ABI_ONLINE_NEWOperationCompleted(ByVal arg As Object)
            ' If no handler is attached, the completion is dropped here without building event
            ' arguments.
            If (Not (Me.Esiste_Username_E_Programma_ABI_ONLINE_NEWCompletedEvent) Is Nothing) Then
                ' The posted argument is cast back to the type the base class created.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed arguments receive the raw Results array. With Error set, that array
                ' holds no usable value.
                RaiseEvent Esiste_Username_E_Programma_ABI_ONLINE_NEWCompleted(Me, New Esiste_Username_E_Programma_ABI_ONLINE_NEWCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Because messaggioErrore is ByRef, the response for this operation carries an extra
        ''' element besides the result, and Invoke returns it after the return value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.softwarehouse.example/Ws/Nuovo_Utente_REGISTRATI", RequestNamespace:="http://www.softwarehouse.example/Ws/", ResponseNamespace:="http://www.softwarehouse.example/Ws/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Nuovo_Utente_REGISTRATI(ByVal _email As String, ByVal _pw As String, ByVal _nome As String, ByVal _cognome As String, ByVal _indirizzo As String, ByVal _citta As String, ByVal _cap As String, ByVal _provincia As String, ByVal _telefono As String, ByVal _fax As String, ByVal _professione As String, ByVal _proviene As String, ByVal _RichiedeCd As Boolean, ByRef messaggioErrore As String) As Boolean
            ' messaggioErrore is sent with the other arguments and also read back. The Boolean
            ' return sits at results(0) and the returned message at results(1). The array order
            ' must stay the same as the parameter list, because _RichiedeCd and messaggioErrore
            ' are matched by position.
            Dim results() As Object = Me.Invoke("Nuovo_Utente_REGISTRATI", New Object() {_email, _pw, _nome, _cognome, _indirizzo, _citta, _cap, _provincia, _telefono, _fax, _professione, _proviene, _RichiedeCd, messaggioErrore})
            ' Because this parameter is ByRef, the caller's variable is replaced on every call
            ' that returns normally, whatever the Boolean result. Any text the caller passed in is
            ' not kept.
            messaggioErrore = CType(results(1),String)
            ' Example: a response with result False and a message gives results(0) = False and
            ' results(1) = that text. The message is copied to the caller before False is
            ' returned.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' The async form takes messaggioErrore by value. The message the server returns arrives
        ''' with the completion results, not in this argument.
        ''' </summary>
        Public Overloads Sub Nuovo_Utente_REGISTRATIAsync(ByVal _email As String, ByVal _pw As String, ByVal _nome As String, ByVal _cognome As String, ByVal _indirizzo As String, ByVal _citta As String, ByVal _cap As String, ByVal _provincia As String, ByVal _telefono As String, ByVal _fax As String, ByVal _professione As String, ByVal _proviene As String, ByVal _RichiedeCd As Boolean, ByVal messaggioErrore As String)
            ' messaggioErrore is forwarded by value and sent to the server as given. The caller
            ' sees the server's reply only in Nuovo_Utente_REGISTRATICompleted.
            Me.Nuovo_Utente_REGISTRATIAsync(_email, _pw, _nome, _cognome, _indirizzo, _citta, _cap, _provincia, _telefono, _fax, _professione, _proviene, _RichiedeCd, messaggioErrore, Nothing)
        End Sub
        
        ''' <summary>
        ''' Fourteen request values plus userState are accepted here. The first thirteen are strings
        ''' and one Boolean, and the fourteenth is the message.
        ''' </summary>
        Public Overloads Sub Nuovo_Utente_REGISTRATIAsync(ByVal _email As String, ByVal _pw As String, ByVal _nome As String, ByVal _cognome As String, ByVal _indirizzo As String, ByVal _citta As String, ByVal _cap As String, ByVal _provincia As String, ByVal _telefono As String, ByVal _fax As String, ByVal _professione As String, ByVal _proviene As String, ByVal _RichiedeCd As Boolean, ByVal messaggioErrore As String, ByVal userState As Object)
            ' Lazy creation of the shared callback, the same as for every other operation in the
            ' class.
            If (Me.Nuovo_Utente_REGISTRATIOperationCompleted Is Nothing) Then
                ' Binds the callback to the handler below, which builds
                ' Nuovo_Utente_REGISTRATICompletedEventArgs.
                Me.Nuovo_Utente_REGISTRATIOperationCompleted = AddressOf Me.OnNuovo_Utente_REGISTRATIOperationCompleted
            End If
            ' This uses the same argument order as the blocking call. Completion carries both the
            ' Boolean and the returned message.
            Me.InvokeAsync("Nuovo_Utente_REGISTRATI", New Object() {_email, _pw, _nome, _cognome, _indirizzo, _citta, _cap, _provincia, _telefono, _fax, _professione, _proviene, _RichiedeCd, messaggioErrore}, Me.Nuovo_Utente_REGISTRATIOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The completion of this operation brings two values in Results, matching what the
        ''' blocking form reads at indexes 0 and 1.
        ''' </summary>
        Private Sub OnNuovo_Utente_REGISTRATIOperationCompleted(ByVal arg As Object)
            ' Without a handler, both the Boolean and the returned message of the async call are
            ' discarded.
            If (Not (Me.Nuovo_Utente_REGISTRATICompletedEvent) Is Nothing) Then
                ' The cast gives access to the Results array together with the Error, Cancelled
                ' and UserState fields.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The whole two-entry Results array is handed to the typed event arguments.
                RaiseEvent Nuovo_Utente_REGISTRATICompleted(Me, New Nuovo_Utente_REGISTRATICompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This operation takes four values: three strings and one Integer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.softwarehouse.example/Ws/Nuovo_Utente_ABI_ONLINE_NEW", RequestNamespace:="http://www.softwarehouse.example/Ws/", ResponseNamespace:="http://www.softwarehouse.example/Ws/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Nuovo_Utente_ABI_ONLINE_NEW(ByVal _email As String, ByVal _CodiceHardware As String, ByVal _Programma As String, ByVal _NVersione As Integer) As Boolean
            ' _NVersione is sent as an Integer. The other three values travel as strings in the
            ' order shown.
            Dim results() As Object = Me.Invoke("Nuovo_Utente_ABI_ONLINE_NEW", New Object() {_email, _CodiceHardware, _Programma, _NVersione})
            ' The reply holds one Boolean at index 0. No parameter is ByRef, so nothing else comes
            ' back.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as the state to the overload below.
        ''' </summary>
        Public Overloads Sub Nuovo_Utente_ABI_ONLINE_NEWAsync(ByVal _email As String, ByVal _CodiceHardware As String, ByVal _Programma As String, ByVal _NVersione As Integer)
            ' The Integer _NVersione is passed along unchanged.
            Me.Nuovo_Utente_ABI_ONLINE_NEWAsync(_email, _CodiceHardware, _Programma, _NVersione, Nothing)
        End Sub
        
        ''' <summary>
        ''' Builds the request from the four values and the caller's state.
        ''' </summary>
        Public Overloads Sub Nuovo_Utente_ABI_ONLINE_NEWAsync(ByVal _email As String, ByVal _CodiceHardware As String, ByVal _Programma As String, ByVal _NVersione As Integer, ByVal userState As Object)
            ' Creates the completion delegate on first use.
            If (Me.Nuovo_Utente_ABI_ONLINE_NEWOperationCompleted Is Nothing) Then
                ' Points the callback at OnNuovo_Utente_ABI_ONLINE_NEWOperationCompleted.
                Me.Nuovo_Utente_ABI_ONLINE_NEWOperationCompleted = AddressOf Me.OnNuovo_Utente_ABI_ONLINE_NEWOperationCompleted
            End If
            ' _NVersione is boxed into the Object array when the call starts, so later changes to
            ' the caller's variable do not alter the request.
            Me.InvokeAsync("Nuovo_Utente_ABI_ONLINE_NEW", New Object() {_email, _CodiceHardware, _Programma, _NVersione}, Me.Nuovo_Utente_ABI_ONLINE_NEWOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for Nuovo_Utente_ABI_ONLINE_NEW.
        ''' </summary>
        Private Sub OnNuovo_Utente_ABI_ONLINE_NEWOperationCompleted(ByVal arg As Object)
            ' The event is raised only when a subscriber exists.
            If (Not (Me.Nuovo_Utente_ABI_ONLINE_NEWCompletedEvent) Is Nothing) Then
                ' Casts the posted completion object to InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the completion in Nuovo_Utente_ABI_ONLINE_NEWCompletedEventArgs for
                ' subscribers.
                RaiseEvent Nuovo_Utente_ABI_ONLINE_NEWCompleted(Me, New Nuovo_Utente_ABI_ONLINE_NEWCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This is a single-parameter operation, like Esiste_Username_REGISTRATI, but it has its
        ''' own action.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.softwarehouse.example/Ws/inviaEmail_Dimenticata_PW", RequestNamespace:="http://www.softwarehouse.example/Ws/", ResponseNamespace:="http://www.softwarehouse.example/Ws/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function inviaEmail_Dimenticata_PW(ByVal _email As String) As Boolean
            ' The only request element is _email.
            Dim results() As Object = Me.Invoke("inviaEmail_Dimenticata_PW", New Object() {_email})
            ' The Boolean is taken from index 0. A Nothing entry would convert to False.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as the state.
        ''' </summary>
        Public Overloads Sub inviaEmail_Dimenticata_PWAsync(ByVal _email As String)
            ' Two such Nothing-state calls cannot be outstanding at once on this client.
            Me.inviaEmail_Dimenticata_PWAsync(_email, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the request with the caller's state and returns right away.
        ''' </summary>
        Public Overloads Sub inviaEmail_Dimenticata_PWAsync(ByVal _email As String, ByVal userState As Object)
            ' Delegate creation happens only once per client.
            If (Me.inviaEmail_Dimenticata_PWOperationCompleted Is Nothing) Then
                ' Binds to OninviaEmail_Dimenticata_PWOperationCompleted.
                Me.inviaEmail_Dimenticata_PWOperationCompleted = AddressOf Me.OninviaEmail_Dimenticata_PWOperationCompleted
            End If
            ' The Object array is built fresh on each call, so calls do not share request data.
            Me.InvokeAsync("inviaEmail_Dimenticata_PW", New Object() {_email}, Me.inviaEmail_Dimenticata_PWOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for inviaEmail_Dimenticata_PW.
        ''' </summary>
        Private Sub OninviaEmail_Dimenticata_PWOperationCompleted(ByVal arg As Object)
            ' If no handler is attached, the Boolean outcome of the async call is not observed.
            If (Not (Me.inviaEmail_Dimenticata_PWCompletedEvent) Is Nothing) Then
                ' Casts the posted object back to its completion type.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the event with typed arguments built from the four completion fields.
                RaiseEvent inviaEmail_Dimenticata_PWCompleted(Me, New inviaEmail_Dimenticata_PWCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Three string parameters, sent in the order _email, _Pw, _programma.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.softwarehouse.example/Ws/inviaEmail_AttivazioneProva", RequestNamespace:="http://www.softwarehouse.example/Ws/", ResponseNamespace:="http://www.softwarehouse.example/Ws/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function inviaEmail_AttivazioneProva(ByVal _email As String, ByVal _Pw As String, ByVal _programma As String) As Boolean
            ' _Pw goes second in the array, between _email and _programma.
            Dim results() As Object = Me.Invoke("inviaEmail_AttivazioneProva", New Object() {_email, _Pw, _programma})
            ' The single Boolean result sits at index 0.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as the state.
        ''' </summary>
        Public Overloads Sub inviaEmail_AttivazioneProvaAsync(ByVal _email As String, ByVal _Pw As String, ByVal _programma As String)
            ' Same three values, with Nothing appended as userState.
            Me.inviaEmail_AttivazioneProvaAsync(_email, _Pw, _programma, Nothing)
        End Sub
        
        ''' <summary>
        ''' Carries the caller's userState through to the Completed event.
        ''' </summary>
        Public Overloads Sub inviaEmail_AttivazioneProvaAsync(ByVal _email As String, ByVal _Pw As String, ByVal _programma As String, ByVal userState As Object)
            ' Lazy creation of the completion delegate.
            If (Me.inviaEmail_AttivazioneProvaOperationCompleted Is Nothing) Then
                ' Binds to OninviaEmail_AttivazioneProvaOperationCompleted.
                Me.inviaEmail_AttivazioneProvaOperationCompleted = AddressOf Me.OninviaEmail_AttivazioneProvaOperationCompleted
            End If
            ' Starts the request and returns before any response arrives.
            Me.InvokeAsync("inviaEmail_AttivazioneProva", New Object() {_email, _Pw, _programma}, Me.inviaEmail_AttivazioneProvaOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for inviaEmail_AttivazioneProva.
        ''' </summary>
        Private Sub OninviaEmail_AttivazioneProvaOperationCompleted(ByVal arg As Object)
            ' The event is raised only if something has subscribed.
            If (Not (Me.inviaEmail_AttivazioneProvaCompletedEvent) Is Nothing) Then
                ' Casts the posted object to InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Builds inviaEmail_AttivazioneProvaCompletedEventArgs from the completion fields.
                RaiseEvent inviaEmail_AttivazioneProvaCompleted(Me, New inviaEmail_AttivazioneProvaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The parameter list matches Nuovo_Utente_REGISTRATI exactly, but messaggioErrore is sent
        ''' here and not read back.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.softwarehouse.example/Ws/inviaEmailAStaff_RegistrazioneNonRiuscita", RequestNamespace:="http://www.softwarehouse.example/Ws/", ResponseNamespace:="http://www.softwarehouse.example/Ws/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function inviaEmailAStaff_RegistrazioneNonRiuscita(ByVal _email As String, ByVal _pw As String, ByVal _nome As String, ByVal _cognome As String, ByVal _indirizzo As String, ByVal _citta As String, ByVal _cap As String, ByVal _provincia As String, ByVal _telefono As String, ByVal _fax As String, ByVal _professione As String, ByVal _proviene As String, ByVal _RichiedeCd As Boolean, ByVal messaggioErrore As String) As Boolean
            ' Here messaggioErrore is by value and only the Boolean comes back. The parameter list
            ' is the same as Nuovo_Utente_REGISTRATI, so those values, plus the message returned
            ' from that call, can be passed straight through.
            Dim results() As Object = Me.Invoke("inviaEmailAStaff_RegistrazioneNonRiuscita", New Object() {_email, _pw, _nome, _cognome, _indirizzo, _citta, _cap, _provincia, _telefono, _fax, _professione, _proviene, _RichiedeCd, messaggioErrore})
            ' Only one entry comes back because no parameter is ByRef, unlike
            ' Nuovo_Utente_REGISTRATI, where results has two.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards all fourteen values with Nothing as the state.
        ''' </summary>
        Public Overloads Sub inviaEmailAStaff_RegistrazioneNonRiuscitaAsync(ByVal _email As String, ByVal _pw As String, ByVal _nome As String, ByVal _cognome As String, ByVal _indirizzo As String, ByVal _citta As String, ByVal _cap As String, ByVal _provincia As String, ByVal _telefono As String, ByVal _fax As String, ByVal _professione As String, ByVal _proviene As String, ByVal _RichiedeCd As Boolean, ByVal messaggioErrore As String)
            ' Argument order is preserved exactly into the full overload.
            Me.inviaEmailAStaff_RegistrazioneNonRiuscitaAsync(_email, _pw, _nome, _cognome, _indirizzo, _citta, _cap, _provincia, _telefono, _fax, _professione, _proviene, _RichiedeCd, messaggioErrore, Nothing)
        End Sub
        
        ''' <summary>
        ''' Takes the same fourteen values as the blocking form, plus userState.
        ''' </summary>
        Public Overloads Sub inviaEmailAStaff_RegistrazioneNonRiuscitaAsync(ByVal _email As String, ByVal _pw As String, ByVal _nome As String, ByVal _cognome As String, ByVal _indirizzo As String, ByVal _citta As String, ByVal _cap As String, ByVal _provincia As String, ByVal _telefono As String, ByVal _fax As String, ByVal _professione As String, ByVal _proviene As String, ByVal _RichiedeCd As Boolean, ByVal messaggioErrore As String, ByVal userState As Object)
            ' The delegate is created on the first async call only.
            If (Me.inviaEmailAStaff_RegistrazioneNonRiuscitaOperationCompleted Is Nothing) Then
                ' Binds to OninviaEmailAStaff_RegistrazioneNonRiuscitaOperationCompleted.
                Me.inviaEmailAStaff_RegistrazioneNonRiuscitaOperationCompleted = AddressOf Me.OninviaEmailAStaff_RegistrazioneNonRiuscitaOperationCompleted
            End If
            ' Same array layout as the blocking call, with messaggioErrore in the last request
            ' position.
            Me.InvokeAsync("inviaEmailAStaff_RegistrazioneNonRiuscita", New Object() {_email, _pw, _nome, _cognome, _indirizzo, _citta, _cap, _provincia, _telefono, _fax, _professione, _proviene, _RichiedeCd, messaggioErrore}, Me.inviaEmailAStaff_RegistrazioneNonRiuscitaOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for inviaEmailAStaff_RegistrazioneNonRiuscita.
        ''' </summary>
        Private Sub OninviaEmailAStaff_RegistrazioneNonRiuscitaOperationCompleted(ByVal arg As Object)
            ' No handler means no event arguments are built.
            If (Not (Me.inviaEmailAStaff_RegistrazioneNonRiuscitaCompletedEvent) Is Nothing) Then
                ' Casts the posted completion object.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the event with arguments built from a one-entry Results array.
                RaiseEvent inviaEmailAStaff_RegistrazioneNonRiuscitaCompleted(Me, New inviaEmailAStaff_RegistrazioneNonRiuscitaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Two strings in and an Integer out.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.softwarehouse.example/Ws/Recupera_ID_ABI_ONLINE_NEW", RequestNamespace:="http://www.softwarehouse.example/Ws/", ResponseNamespace:="http://www.softwarehouse.example/Ws/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Recupera_ID_ABI_ONLINE_NEW(ByVal _email As String, ByVal _programma As String) As Integer
            ' _email and _programma are sent in that order.
            Dim results() As Object = Me.Invoke("Recupera_ID_ABI_ONLINE_NEW", New Object() {_email, _programma})
            ' The result is an Integer and, unlike most operations here, not a Boolean. Its range
            ' and meaning come from the server.
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as the state.
        ''' </summary>
        Public Overloads Sub Recupera_ID_ABI_ONLINE_NEWAsync(ByVal _email As String, ByVal _programma As String)
            ' The two request values pass through unchanged.
            Me.Recupera_ID_ABI_ONLINE_NEWAsync(_email, _programma, Nothing)
        End Sub
        
        ''' <summary>
        ''' The caller's userState is returned in the Completed event.
        ''' </summary>
        Public Overloads Sub Recupera_ID_ABI_ONLINE_NEWAsync(ByVal _email As String, ByVal _programma As String, ByVal userState As Object)
            ' Lazy delegate creation.
            If (Me.Recupera_ID_ABI_ONLINE_NEWOperationCompleted Is Nothing) Then
                ' Binds to OnRecupera_ID_ABI_ONLINE_NEWOperationCompleted.
                Me.Recupera_ID_ABI_ONLINE_NEWOperationCompleted = AddressOf Me.OnRecupera_ID_ABI_ONLINE_NEWOperationCompleted
            End If
            ' Starts the request and returns at once.
            Me.InvokeAsync("Recupera_ID_ABI_ONLINE_NEW", New Object() {_email, _programma}, Me.Recupera_ID_ABI_ONLINE_NEWOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for Recupera_ID_ABI_ONLINE_NEW.
        ''' </summary>
        Private Sub OnRecupera_ID_ABI_ONLINE_NEWOperationCompleted(ByVal arg As Object)
            ' Runs the rest only when a subscriber exists.
            If (Not (Me.Recupera_ID_ABI_ONLINE_NEWCompletedEvent) Is Nothing) Then
                ' Casts the posted completion object.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Integer stays boxed inside Results when it is handed to the typed arguments.
                RaiseEvent Recupera_ID_ABI_ONLINE_NEWCompleted(Me, New Recupera_ID_ABI_ONLINE_NEWCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Three strings in and a Boolean out.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.softwarehouse.example/Ws/Aggiorna_Seriale_ABI_ONLINE_NEW", RequestNamespace:="http://www.softwarehouse.example/Ws/", ResponseNamespace:="http://www.softwarehouse.example/Ws/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Aggiorna_Seriale_ABI_ONLINE_NEW(ByVal _email As String, ByVal _programma As String, ByVal _seriale As String) As Boolean
            ' _seriale is sent third, after _email and _programma.
            Dim results() As Object = Me.Invoke("Aggiorna_Seriale_ABI_ONLINE_NEW", New Object() {_email, _programma, _seriale})
            ' Boolean result at index 0.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as the state.
        ''' </summary>
        Public Overloads Sub Aggiorna_Seriale_ABI_ONLINE_NEWAsync(ByVal _email As String, ByVal _programma As String, ByVal _seriale As String)
            ' The three request values pass through unchanged.
            Me.Aggiorna_Seriale_ABI_ONLINE_NEWAsync(_email, _programma, _seriale, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the async form with the caller's state.
        ''' </summary>
        Public Overloads Sub Aggiorna_Seriale_ABI_ONLINE_NEWAsync(ByVal _email As String, ByVal _programma As String, ByVal _seriale As String, ByVal userState As Object)
            ' Lazy delegate creation.
            If (Me.Aggiorna_Seriale_ABI_ONLINE_NEWOperationCompleted Is Nothing) Then
                ' Binds to OnAggiorna_Seriale_ABI_ONLINE_NEWOperationCompleted.
                Me.Aggiorna_Seriale_ABI_ONLINE_NEWOperationCompleted = AddressOf Me.OnAggiorna_Seriale_ABI_ONLINE_NEWOperationCompleted
            End If
            ' The request array is rebuilt per call.
            Me.InvokeAsync("Aggiorna_Seriale_ABI_ONLINE_NEW", New Object() {_email, _programma, _seriale}, Me.Aggiorna_Seriale_ABI_ONLINE_NEWOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for Aggiorna_Seriale_ABI_ONLINE_NEW.
        ''' </summary>
        Private Sub OnAggiorna_Seriale_ABI_ONLINE_NEWOperationCompleted(ByVal arg As Object)
            ' Checks for subscribers before doing any work.
            If (Not (Me.Aggiorna_Seriale_ABI_ONLINE_NEWCompletedEvent) Is Nothing) Then
                ' Casts the posted completion object.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the event with typed arguments built from the completion.
                RaiseEvent Aggiorna_Seriale_ABI_ONLINE_NEWCompleted(Me, New Aggiorna_Seriale_ABI_ONLINE_NEWCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.softwarehouse.example/Ws/Aggiorna_Dopo_Avvio_ABI_ONLINE_NEW", RequestNamespace:="http://www.softwarehouse.example/Ws/", ResponseNamespace:="http://www.softwarehouse.example/Ws/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub Aggiorna_Dopo_Avvio_ABI_ONLINE_NEW(ByVal _email As String, ByVal _programma As String)
            ' This operation returns nothing, and the result array from Invoke is discarded. Only
            ' a thrown SoapException or WebException signals that the call failed.
            Me.Invoke("Aggiorna_Dopo_Avvio_ABI_ONLINE_NEW", New Object() {_email, _programma})
        End Sub
        
        ''' <summary>
        ''' The only outcome a caller can see from this overload is the Completed event's Error and
        ''' Cancelled fields.
        ''' </summary>
        Public Overloads Sub Aggiorna_Dopo_Avvio_ABI_ONLINE_NEWAsync(ByVal _email As String, ByVal _programma As String)
            Me.Aggiorna_Dopo_Avvio_ABI_ONLINE_NEWAsync(_email, _programma, Nothing)
        End Sub
        
        ''' <summary>
        ''' Forwards the two strings and the caller's state to InvokeAsync.
        ''' </summary>
        Public Overloads Sub Aggiorna_Dopo_Avvio_ABI_ONLINE_NEWAsync(ByVal _email As String, ByVal _programma As String, ByVal userState As Object)
            If (Me.Aggiorna_Dopo_Avvio_ABI_ONLINE_NEWOperationCompleted Is Nothing) Then
                Me.Aggiorna_Dopo_Avvio_ABI_ONLINE_NEWOperationCompleted = AddressOf Me.OnAggiorna_Dopo_Avvio_ABI_ONLINE_NEWOperationCompleted
            End If
            ' Starts the request. No value is expected back, only the completion itself.
            Me.InvokeAsync("Aggiorna_Dopo_Avvio_ABI_ONLINE_NEW", New Object() {_email, _programma}, Me.Aggiorna_Dopo_Avvio_ABI_ONLINE_NEWOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for a void operation.
        ''' </summary>
        Private Sub OnAggiorna_Dopo_Avvio_ABI_ONLINE_NEWOperationCompleted(ByVal arg As Object)
            ' With no subscribers, even a failure of the async call goes unobserved.
            If (Not (Me.Aggiorna_Dopo_Avvio_ABI_ONLINE_NEWCompletedEvent) Is Nothing) Then
                ' Results is not read for this operation. Only the three fields below are passed
                ' on.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' With no return value, completion uses plain AsyncCompletedEventArgs. It carries
                ' only Error, Cancelled and UserState.
                RaiseEvent Aggiorna_Dopo_Avvio_ABI_ONLINE_NEWCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Three string parameters and no return value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.softwarehouse.example/Ws/Aggiorna_Avvio_SingoloModulo_EPIX_ABI_ONLINE_NEW", RequestNamespace:="http://www.softwarehouse.example/Ws/", ResponseNamespace:="http://www.softwarehouse.example/Ws/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub Aggiorna_Avvio_SingoloModulo_EPIX_ABI_ONLINE_NEW(ByVal _email As String, ByVal _programma As String, ByVal _Statistiche As String)
            ' Like Aggiorna_Dopo_Avvio_ABI_ONLINE_NEW, this returns nothing. _Statistiche is
            ' passed through as an opaque string.
            Me.Invoke("Aggiorna_Avvio_SingoloModulo_EPIX_ABI_ONLINE_NEW", New Object() {_email, _programma, _Statistiche})
        End Sub
        
        ''' <summary>
        ''' Forwards with Nothing as the state.
        ''' </summary>
        Public Overloads Sub Aggiorna_Avvio_SingoloModulo_EPIX_ABI_ONLINE_NEWAsync(ByVal _email As String, ByVal _programma As String, ByVal _Statistiche As String)
            ' The _Statistiche string is forwarded without change.
            Me.Aggiorna_Avvio_SingoloModulo_EPIX_ABI_ONLINE_NEWAsync(_email, _programma, _Statistiche, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the async form with the caller's state.
        ''' </summary>
        Public Overloads Sub Aggiorna_Avvio_SingoloModulo_EPIX_ABI_ONLINE_NEWAsync(ByVal _email As String, ByVal _programma As String, ByVal _Statistiche As String, ByVal userState As Object)
            ' Lazy delegate creation.
            If (Me.Aggiorna_Avvio_SingoloModulo_EPIX_ABI_ONLINE_NEWOperationCompleted Is Nothing) Then
                ' Binds to OnAggiorna_Avvio_SingoloModulo_EPIX_ABI_ONLINE_NEWOperationCompleted.
                Me.Aggiorna_Avvio_SingoloModulo_EPIX_ABI_ONLINE_NEWOperationCompleted = AddressOf Me.OnAggiorna_Avvio_SingoloModulo_EPIX_ABI_ONLINE_NEWOperationCompleted
            End If
            ' Starts the request and returns before any response arrives.
            Me.InvokeAsync("Aggiorna_Avvio_SingoloModulo_EPIX_ABI_ONLINE_NEW", New Object() {_email, _programma, _Statistiche}, Me.Aggiorna_Avvio_SingoloModulo_EPIX_ABI_ONLINE_NEWOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the EPIX operation.
        ''' </summary>
        Private Sub OnAggiorna_Avvio_SingoloModulo_EPIX_ABI_ONLINE_NEWOperationCompleted(ByVal arg As Object)
            ' No subscriber means no event arguments are built.
            If (Not (Me.Aggiorna_Avvio_SingoloModulo_EPIX_ABI_ONLINE_NEWCompletedEvent) Is Nothing) Then
                ' Casts the posted completion object.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' There is no result to report, so the event carries only Error, Cancelled and
                ' UserState.
                RaiseEvent Aggiorna_Avvio_SingoloModulo_EPIX_ABI_ONLINE_NEWCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same parameters as the EPIX operation, under its own action.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.softwarehouse.example/Ws/Aggiorna_Avvio_SingoloModulo_TITANIUM_ABI_ONLINE_NEW", RequestNamespace:="http://www.softwarehouse.example/Ws/", ResponseNamespace:="http://www.softwarehouse.example/Ws/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub Aggiorna_Avvio_SingoloModulo_TITANIUM_ABI_ONLINE_NEW(ByVal _email As String, ByVal _programma As String, ByVal _Statistiche As String)
            ' Same shape as the EPIX operation above, under its own SOAP action and operation
            ' name.
            Me.Invoke("Aggiorna_Avvio_SingoloModulo_TITANIUM_ABI_ONLINE_NEW", New Object() {_email, _programma, _Statistiche})
        End Sub
        
        ''' <summary>
        ''' Forwards with Nothing as the state.
        ''' </summary>
        Public Overloads Sub Aggiorna_Avvio_SingoloModulo_TITANIUM_ABI_ONLINE_NEWAsync(ByVal _email As String, ByVal _programma As String, ByVal _Statistiche As String)
            ' The three strings pass through unchanged.
            Me.Aggiorna_Avvio_SingoloModulo_TITANIUM_ABI_ONLINE_NEWAsync(_email, _programma, _Statistiche, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the async form with the caller's state.
        ''' </summary>
        Public Overloads Sub Aggiorna_Avvio_SingoloModulo_TITANIUM_ABI_ONLINE_NEWAsync(ByVal _email As String, ByVal _programma As String, ByVal _Statistiche As String, ByVal userState As Object)
            ' Lazy delegate creation.
            If (Me.Aggiorna_Avvio_SingoloModulo_TITANIUM_ABI_ONLINE_NEWOperationCompleted Is Nothing) Then
                ' Binds to
                ' OnAggiorna_Avvio_SingoloModulo_TITANIUM_ABI_ONLINE_NEWOperationCompleted.
                Me.Aggiorna_Avvio_SingoloModulo_TITANIUM_ABI_ONLINE_NEWOperationCompleted = AddressOf Me.OnAggiorna_Avvio_SingoloModulo_TITANIUM_ABI_ONLINE_NEWOperationCompleted
            End If
            ' Kept separate from the EPIX call, so the two complete through different events.
            Me.InvokeAsync("Aggiorna_Avvio_SingoloModulo_TITANIUM_ABI_ONLINE_NEW", New Object() {_email, _programma, _Statistiche}, Me.Aggiorna_Avvio_SingoloModulo_TITANIUM_ABI_ONLINE_NEWOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the TITANIUM operation.
        ''' </summary>
        Private Sub OnAggiorna_Avvio_SingoloModulo_TITANIUM_ABI_ONLINE_NEWOperationCompleted(ByVal arg As Object)
            ' Checks for subscribers first.
            If (Not (Me.Aggiorna_Avvio_SingoloModulo_TITANIUM_ABI_ONLINE_NEWCompletedEvent) Is Nothing) Then
                ' Casts the posted completion object.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' There is no result to report, so the event carries only Error, Cancelled and
                ' UserState.
                RaiseEvent Aggiorna_Avvio_SingoloModulo_TITANIUM_ABI_ONLINE_NEWCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Two strings in and a Boolean out.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.softwarehouse.example/Ws/Controllo_SeHai_Confermato_Email_ABI_ONLINE_NEW", RequestNamespace:="http://www.softwarehouse.example/Ws/", ResponseNamespace:="http://www.softwarehouse.example/Ws/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Controllo_SeHai_Confermato_Email_ABI_ONLINE_NEW(ByVal _email As String, ByVal _programma As String) As Boolean
            ' _email and _programma are sent in that order.
            Dim results() As Object = Me.Invoke("Controllo_SeHai_Confermato_Email_ABI_ONLINE_NEW", New Object() {_email, _programma})
            ' Boolean result at index 0. A Nothing entry would become False.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as the state.
        ''' </summary>
        Public Overloads Sub Controllo_SeHai_Confermato_Email_ABI_ONLINE_NEWAsync(ByVal _email As String, ByVal _programma As String)
            ' The two request values pass through unchanged.
            Me.Controllo_SeHai_Confermato_Email_ABI_ONLINE_NEWAsync(_email, _programma, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the async form with the caller's state.
        ''' </summary>
        Public Overloads Sub Controllo_SeHai_Confermato_Email_ABI_ONLINE_NEWAsync(ByVal _email As String, ByVal _programma As String, ByVal userState As Object)
            ' Lazy delegate creation.
            If (Me.Controllo_SeHai_Confermato_Email_ABI_ONLINE_NEWOperationCompleted Is Nothing) Then
                ' Binds to OnControllo_SeHai_Confermato_Email_ABI_ONLINE_NEWOperationCompleted.
                Me.Controllo_SeHai_Confermato_Email_ABI_ONLINE_NEWOperationCompleted = AddressOf Me.OnControllo_SeHai_Confermato_Email_ABI_ONLINE_NEWOperationCompleted
            End If
            ' Starts the request and returns at once.
            Me.InvokeAsync("Controllo_SeHai_Confermato_Email_ABI_ONLINE_NEW", New Object() {_email, _programma}, Me.Controllo_SeHai_Confermato_Email_ABI_ONLINE_NEWOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for Controllo_SeHai_Confermato_Email_ABI_ONLINE_NEW.
        ''' </summary>
        Private Sub OnControllo_SeHai_Confermato_Email_ABI_ONLINE_NEWOperationCompleted(ByVal arg As Object)
            ' Runs only with a subscriber attached.
            If (Not (Me.Controllo_SeHai_Confermato_Email_ABI_ONLINE_NEWCompletedEvent) Is Nothing) Then
                ' Casts the posted completion object.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the event with typed arguments.
                RaiseEvent Controllo_SeHai_Confermato_Email_ABI_ONLINE_NEWCompleted(Me, New Controllo_SeHai_Confermato_Email_ABI_ONLINE_NEWCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same three-string layout as Verificato_CodiceHardWare further down; only the action and
        ''' operation name differ.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.softwarehouse.example/Ws/Esiste_Seriale_E_Programma_ABI_ONLINE_NEW", RequestNamespace:="http://www.softwarehouse.example/Ws/", ResponseNamespace:="http://www.softwarehouse.example/Ws/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Esiste_Seriale_E_Programma_ABI_ONLINE_NEW(ByVal _email As String, ByVal _programma As String, ByVal _seriale As String) As Boolean
            ' _seriale goes third in the array.
            Dim results() As Object = Me.Invoke("Esiste_Seriale_E_Programma_ABI_ONLINE_NEW", New Object() {_email, _programma, _seriale})
            ' Boolean result at index 0.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as the state.
        ''' </summary>
        Public Overloads Sub Esiste_Seriale_E_Programma_ABI_ONLINE_NEWAsync(ByVal _email As String, ByVal _programma As String, ByVal _seriale As String)
            ' The three request values pass through unchanged.
            Me.Esiste_Seriale_E_Programma_ABI_ONLINE_NEWAsync(_email, _programma, _seriale, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the async form with the caller's state.
        ''' </summary>
        Public Overloads Sub Esiste_Seriale_E_Programma_ABI_ONLINE_NEWAsync(ByVal _email As String, ByVal _programma As String, ByVal _seriale As String, ByVal userState As Object)
            ' Lazy delegate creation.
            If (Me.Esiste_Seriale_E_Programma_ABI_ONLINE_NEWOperationCompleted Is Nothing) Then
                ' Binds to OnEsiste_Seriale_E_Programma_ABI_ONLINE_NEWOperationCompleted.
                Me.Esiste_Seriale_E_Programma_ABI_ONLINE_NEWOperationCompleted = AddressOf Me.OnEsiste_Seriale_E_Programma_ABI_ONLINE_NEWOperationCompleted
            End If
            ' Starts the request and returns at once.
            Me.InvokeAsync("Esiste_Seriale_E_Programma_ABI_ONLINE_NEW", New Object() {_email, _programma, _seriale}, Me.Esiste_Seriale_E_Programma_ABI_ONLINE_NEWOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for Esiste_Seriale_E_Programma_ABI_ONLINE_NEW.
        ''' </summary>
        Private Sub OnEsiste_Seriale_E_Programma_ABI_ONLINE_NEWOperationCompleted(ByVal arg As Object)
            ' Checks for subscribers first.
            If (Not (Me.Esiste_Seriale_E_Programma_ABI_ONLINE_NEWCompletedEvent) Is Nothing) Then
                ' Casts the posted completion object.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the event with typed arguments.
                RaiseEvent Esiste_Seriale_E_Programma_ABI_ONLINE_NEWCompleted(Me, New Esiste_Seriale_E_Programma_ABI_ONLINE_NEWCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The parameters are _email, _programma and _seriale, the same as the operation above.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.softwarehouse.example/Ws/Verificato_CodiceHardWare", RequestNamespace:="http://www.softwarehouse.example/Ws/", ResponseNamespace:="http://www.softwarehouse.example/Ws/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Verificato_CodiceHardWare(ByVal _email As String, ByVal _programma As String, ByVal _seriale As String) As Boolean
            ' The array order matches the parameter list.
            Dim results() As Object = Me.Invoke("Verificato_CodiceHardWare", New Object() {_email, _programma, _seriale})
            ' Boolean result at index 0.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as the state.
        ''' </summary>
        Public Overloads Sub Verificato_CodiceHardWareAsync(ByVal _email As String, ByVal _programma As String, ByVal _seriale As String)
            ' The three request values pass through unchanged.
            Me.Verificato_CodiceHardWareAsync(_email, _programma, _seriale, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the async form with the caller's state.
        ''' </summary>
        Public Overloads Sub Verificato_CodiceHardWareAsync(ByVal _email As String, ByVal _programma As String, ByVal _seriale As String, ByVal userState As Object)
            ' Lazy delegate creation.
            If (Me.Verificato_CodiceHardWareOperationCompleted Is Nothing) Then
                ' Binds to OnVerificato_CodiceHardWareOperationCompleted.
                Me.Verificato_CodiceHardWareOperationCompleted = AddressOf Me.OnVerificato_CodiceHardWareOperationCompleted
            End If
            ' Starts the request and returns at once.
            Me.InvokeAsync("Verificato_CodiceHardWare", New Object() {_email, _programma, _seriale}, Me.Verificato_CodiceHardWareOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for Verificato_CodiceHardWare.
        ''' </summary>
        Private Sub OnVerificato_CodiceHardWareOperationCompleted(ByVal arg As Object)
            ' Runs only with a subscriber attached.
            If (Not (Me.Verificato_CodiceHardWareCompletedEvent) Is Nothing) Then
                ' Casts the posted completion object.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the event with typed arguments.
                RaiseEvent Verificato_CodiceHardWareCompleted(Me, New Verificato_CodiceHardWareCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Two strings in and a String out.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.softwarehouse.example/Ws/Stato_Programma_ABI_ONLINE_NEW", RequestNamespace:="http://www.softwarehouse.example/Ws/", ResponseNamespace:="http://www.softwarehouse.example/Ws/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Stato_Programma_ABI_ONLINE_NEW(ByVal _email As String, ByVal _programma As String) As String
            ' _email and _programma are sent in that order.
            Dim results() As Object = Me.Invoke("Stato_Programma_ABI_ONLINE_NEW", New Object() {_email, _programma})
            ' The status comes back as text chosen by the server. Callers compare it as given.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as the state.
        ''' </summary>
        Public Overloads Sub Stato_Programma_ABI_ONLINE_NEWAsync(ByVal _email As String, ByVal _programma As String)
            ' The two request values pass through unchanged.
            Me.Stato_Programma_ABI_ONLINE_NEWAsync(_email, _programma, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the async form with the caller's state.
        ''' </summary>
        Public Overloads Sub Stato_Programma_ABI_ONLINE_NEWAsync(ByVal _email As String, ByVal _programma As String, ByVal userState As Object)
            ' Lazy delegate creation.
            If (Me.Stato_Programma_ABI_ONLINE_NEWOperationCompleted Is Nothing) Then
                ' Binds to OnStato_Programma_ABI_ONLINE_NEWOperationCompleted.
                Me.Stato_Programma_ABI_ONLINE_NEWOperationCompleted = AddressOf Me.OnStato_Programma_ABI_ONLINE_NEWOperationCompleted
            End If
            ' Starts the request and returns at once.
            Me.InvokeAsync("Stato_Programma_ABI_ONLINE_NEW", New Object() {_email, _programma}, Me.Stato_Programma_ABI_ONLINE_NEWOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for Stato_Programma_ABI_ONLINE_NEW.
        ''' </summary>
        Private Sub OnStato_Programma_ABI_ONLINE_NEWOperationCompleted(ByVal arg As Object)
            ' Checks for subscribers first.
            If (Not (Me.Stato_Programma_ABI_ONLINE_NEWCompletedEvent) Is Nothing) Then
                ' Casts the posted completion object.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The status string stays inside Results when it is handed to the typed arguments.
                RaiseEvent Stato_Programma_ABI_ONLINE_NEWCompleted(Me, New Stato_Programma_ABI_ONLINE_NEWCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Two strings in and an Integer out, the same shape as GGTotali.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.softwarehouse.example/Ws/GGMancanti", RequestNamespace:="http://www.softwarehouse.example/Ws/", ResponseNamespace:="http://www.softwarehouse.example/Ws/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GGMancanti(ByVal _email As String, ByVal _programma As String) As Integer
            ' _email and _programma are sent in that order.
            Dim results() As Object = Me.Invoke("GGMancanti", New Object() {_email, _programma})
            ' The result is converted from the response at run time, and a value that is not an
            ' Integer throws InvalidCastException.
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as the state.
        ''' </summary>
        Public Overloads Sub GGMancantiAsync(ByVal _email As String, ByVal _programma As String)
            ' The two request values pass through unchanged.
            Me.GGMancantiAsync(_email, _programma, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the async form with the caller's state.
        ''' </summary>
        Public Overloads Sub GGMancantiAsync(ByVal _email As String, ByVal _programma As String, ByVal userState As Object)
            ' Lazy delegate creation.
            If (Me.GGMancantiOperationCompleted Is Nothing) Then
                ' Binds to OnGGMancantiOperationCompleted.
                Me.GGMancantiOperationCompleted = AddressOf Me.OnGGMancantiOperationCompleted
            End If
            ' Starts the request and returns at once.
            Me.InvokeAsync("GGMancanti", New Object() {_email, _programma}, Me.GGMancantiOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for GGMancanti.
        ''' </summary>
        Private Sub OnGGMancantiOperationCompleted(ByVal arg As Object)
            ' Runs only with a subscriber attached.
            If (Not (Me.GGMancantiCompletedEvent) Is Nothing) Then
                ' Casts the posted completion object.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the event with GGMancantiCompletedEventArgs.
                RaiseEvent GGMancantiCompleted(Me, New GGMancantiCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Separate action and operation name from GGMancanti, with identical parameters.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.softwarehouse.example/Ws/GGTotali", RequestNamespace:="http://www.softwarehouse.example/Ws/", ResponseNamespace:="http://www.softwarehouse.example/Ws/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GGTotali(ByVal _email As String, ByVal _programma As String) As Integer
            ' _email and _programma are sent in that order.
            Dim results() As Object = Me.Invoke("GGTotali", New Object() {_email, _programma})
            ' Same shape as GGMancanti: two strings in, one Integer out.
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as the state.
        ''' </summary>
        Public Overloads Sub GGTotaliAsync(ByVal _email As String, ByVal _programma As String)
            ' The two request values pass through unchanged.
            Me.GGTotaliAsync(_email, _programma, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the async form with the caller's state.
        ''' </summary>
        Public Overloads Sub GGTotaliAsync(ByVal _email As String, ByVal _programma As String, ByVal userState As Object)
            ' Lazy delegate creation.
            If (Me.GGTotaliOperationCompleted Is Nothing) Then
                ' Binds to OnGGTotaliOperationCompleted.
                Me.GGTotaliOperationCompleted = AddressOf Me.OnGGTotaliOperationCompleted
            End If
            ' If GGMancantiAsync and GGTotaliAsync run together, each needs its own userState.
            Me.InvokeAsync("GGTotali", New Object() {_email, _programma}, Me.GGTotaliOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for GGTotali.
        ''' </summary>
        Private Sub OnGGTotaliOperationCompleted(ByVal arg As Object)
            ' Checks for subscribers first.
            If (Not (Me.GGTotaliCompletedEvent) Is Nothing) Then
                ' Casts the posted completion object.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the event with GGTotaliCompletedEventArgs.
                RaiseEvent GGTotaliCompleted(Me, New GGTotaliCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This operation takes five string parameters in the order guid, email, SO, programma,
        ''' url, and returns a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.softwarehouse.example/Ws/Downloader_StartDownload", RequestNamespace:="http://www.softwarehouse.example/Ws/", ResponseNamespace:="http://www.softwarehouse.example/Ws/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Downloader_StartDownload(ByVal guid As String, ByVal email As String, ByVal SO As String, ByVal programma As String, ByVal url As String) As Boolean
            ' Inside this method, url refers to the parameter, because VB names are not
            ' case-sensitive, and it hides the Url property. It is sent as data in the request and
            ' does not change the endpoint this client calls.
            Dim results() As Object = Me.Invoke("Downloader_StartDownload", New Object() {guid, email, SO, programma, url})
            ' Boolean result at index 0.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' The url argument here is request data. To change where the call goes, assign the Url
        ''' property before starting it.
        ''' </summary>
        Public Overloads Sub Downloader_StartDownloadAsync(ByVal guid As String, ByVal email As String, ByVal SO As String, ByVal programma As String, ByVal url As String)
            ' Forwards all five values with Nothing as the state.
            Me.Downloader_StartDownloadAsync(guid, email, SO, programma, url, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the async form with the caller's state.
        ''' </summary>
        Public Overloads Sub Downloader_StartDownloadAsync(ByVal guid As String, ByVal email As String, ByVal SO As String, ByVal programma As String, ByVal url As String, ByVal userState As Object)
            ' Lazy delegate creation.
            If (Me.Downloader_StartDownloadOperationCompleted Is Nothing) Then
                ' Binds to OnDownloader_StartDownloadOperationCompleted.
                Me.Downloader_StartDownloadOperationCompleted = AddressOf Me.OnDownloader_StartDownloadOperationCompleted
            End If
            ' The url value goes fifth in the array, as in the blocking call.
            Me.InvokeAsync("Downloader_StartDownload", New Object() {guid, email, SO, programma, url}, Me.Downloader_StartDownloadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for Downloader_StartDownload.
        ''' </summary>
        Private Sub OnDownloader_StartDownloadOperationCompleted(ByVal arg As Object)
            ' Runs only with a subscriber attached.
            If (Not (Me.Downloader_StartDownloadCompletedEvent) Is Nothing) Then
                ' Casts the posted completion object.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the event with typed arguments.
                RaiseEvent Downloader_StartDownloadCompleted(Me, New Downloader_StartDownloadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Parameters are two strings, a Double and a string, and the operation returns a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.softwarehouse.example/Ws/Downloader_EndDownload", RequestNamespace:="http://www.softwarehouse.example/Ws/", ResponseNamespace:="http://www.softwarehouse.example/Ws/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Downloader_EndDownload(ByVal guid As String, ByVal email As String, ByVal Secondi As Double, ByVal programma As String) As Boolean
            ' Secondi is a Double, so fractional values reach the server as sent. It goes in third
            ' position, between email and programma, and the array must keep that order.
            Dim results() As Object = Me.Invoke("Downloader_EndDownload", New Object() {guid, email, Secondi, programma})
            ' Boolean result at index 0.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as the state.
        ''' </summary>
        Public Overloads Sub Downloader_EndDownloadAsync(ByVal guid As String, ByVal email As String, ByVal Secondi As Double, ByVal programma As String)
            ' Secondi passes through unchanged as a Double.
            Me.Downloader_EndDownloadAsync(guid, email, Secondi, programma, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the async form with the caller's state.
        ''' </summary>
        Public Overloads Sub Downloader_EndDownloadAsync(ByVal guid As String, ByVal email As String, ByVal Secondi As Double, ByVal programma As String, ByVal userState As Object)
            ' Lazy delegate creation.
            If (Me.Downloader_EndDownloadOperationCompleted Is Nothing) Then
                ' Binds to OnDownloader_EndDownloadOperationCompleted.
                Me.Downloader_EndDownloadOperationCompleted = AddressOf Me.OnDownloader_EndDownloadOperationCompleted
            End If
            ' Secondi is boxed into the array when the call starts, so later changes to the
            ' caller's variable do not reach the request.
            Me.InvokeAsync("Downloader_EndDownload", New Object() {guid, email, Secondi, programma}, Me.Downloader_EndDownloadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for Downloader_EndDownload.
        ''' </summary>
        Private Sub OnDownloader_EndDownloadOperationCompleted(ByVal arg As Object)
            ' Checks for subscribers first.
            If (Not (Me.Downloader_EndDownloadCompletedEvent) Is Nothing) Then
                ' Casts the posted completion object.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the event with typed arguments.
                RaiseEvent Downloader_EndDownloadCompleted(Me, New Downloader_EndDownloadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.softwarehouse.example/Ws/Downloader_EndInstall", RequestNamespace:="http://www.softwarehouse.example/Ws/", ResponseNamespace:="http://www.softwarehouse.example/Ws/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Downloader_EndInstall(ByVal guid As String, ByVal email As String) As Boolean
            ' Four operations from here on share one shape: two strings in and a Boolean back.
            ' Each has its own operation name and SOAP action.
            Dim results() As Object = Me.Invoke("Downloader_EndInstall", New Object() {guid, email})
            ' Boolean result at index 0.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as the state.
        ''' </summary>
        Public Overloads Sub Downloader_EndInstallAsync(ByVal guid As String, ByVal email As String)
            ' The guid and email values pass through unchanged.
            Me.Downloader_EndInstallAsync(guid, email, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the async form with the caller's state.
        ''' </summary>
        Public Overloads Sub Downloader_EndInstallAsync(ByVal guid As String, ByVal email As String, ByVal userState As Object)
            ' Lazy delegate creation.
            If (Me.Downloader_EndInstallOperationCompleted Is Nothing) Then
                ' Binds to OnDownloader_EndInstallOperationCompleted.
                Me.Downloader_EndInstallOperationCompleted = AddressOf Me.OnDownloader_EndInstallOperationCompleted
            End If
            ' Starts the request and returns at once.
            Me.InvokeAsync("Downloader_EndInstall", New Object() {guid, email}, Me.Downloader_EndInstallOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for Downloader_EndInstall.
        ''' </summary>
        Private Sub OnDownloader_EndInstallOperationCompleted(ByVal arg As Object)
            ' Runs only with a subscriber attached.
            If (Not (Me.Downloader_EndInstallCompletedEvent) Is Nothing) Then
                ' Casts the posted completion object.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the event with typed arguments.
                RaiseEvent Downloader_EndInstallCompleted(Me, New Downloader_EndInstallCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' guid and email in, a Boolean out.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.softwarehouse.example/Ws/Downloader_NonVedoFilmato", RequestNamespace:="http://www.softwarehouse.example/Ws/", ResponseNamespace:="http://www.softwarehouse.example/Ws/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Downloader_NonVedoFilmato(ByVal guid As String, ByVal email As String) As Boolean
            ' guid goes first and email second.
            Dim results() As Object = Me.Invoke("Downloader_NonVedoFilmato", New Object() {guid, email})
            ' Boolean result at index 0.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as the state.
        ''' </summary>
        Public Overloads Sub Downloader_NonVedoFilmatoAsync(ByVal guid As String, ByVal email As String)
            ' The two values pass through unchanged.
            Me.Downloader_NonVedoFilmatoAsync(guid, email, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the async form with the caller's state.
        ''' </summary>
        Public Overloads Sub Downloader_NonVedoFilmatoAsync(ByVal guid As String, ByVal email As String, ByVal userState As Object)
            ' Lazy delegate creation.
            If (Me.Downloader_NonVedoFilmatoOperationCompleted Is Nothing) Then
                ' Binds to OnDownloader_NonVedoFilmatoOperationCompleted.
                Me.Downloader_NonVedoFilmatoOperationCompleted = AddressOf Me.OnDownloader_NonVedoFilmatoOperationCompleted
            End If
            ' Starts the request and returns at once.
            Me.InvokeAsync("Downloader_NonVedoFilmato", New Object() {guid, email}, Me.Downloader_NonVedoFilmatoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for Downloader_NonVedoFilmato.
        ''' </summary>
        Private Sub OnDownloader_NonVedoFilmatoOperationCompleted(ByVal arg As Object)
            ' Checks for subscribers first.
            If (Not (Me.Downloader_NonVedoFilmatoCompletedEvent) Is Nothing) Then
                ' Casts the posted completion object.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the event with typed arguments.
                RaiseEvent Downloader_NonVedoFilmatoCompleted(Me, New Downloader_NonVedoFilmatoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' guid and email in, a Boolean out.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.softwarehouse.example/Ws/Downloader_Registrato", RequestNamespace:="http://www.softwarehouse.example/Ws/", ResponseNamespace:="http://www.softwarehouse.example/Ws/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Downloader_Registrato(ByVal guid As String, ByVal email As String) As Boolean
            ' guid goes first and email second.
            Dim results() As Object = Me.Invoke("Downloader_Registrato", New Object() {guid, email})
            ' Boolean result at index 0.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as the state.
        ''' </summary>
        Public Overloads Sub Downloader_RegistratoAsync(ByVal guid As String, ByVal email As String)
            ' The two values pass through unchanged.
            Me.Downloader_RegistratoAsync(guid, email, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the async form with the caller's state.
        ''' </summary>
        Public Overloads Sub Downloader_RegistratoAsync(ByVal guid As String, ByVal email As String, ByVal userState As Object)
            ' Lazy delegate creation.
            If (Me.Downloader_RegistratoOperationCompleted Is Nothing) Then
                ' Binds to OnDownloader_RegistratoOperationCompleted.
                Me.Downloader_RegistratoOperationCompleted = AddressOf Me.OnDownloader_RegistratoOperationCompleted
            End If
            ' Starts the request and returns at once.
            Me.InvokeAsync("Downloader_Registrato", New Object() {guid, email}, Me.Downloader_RegistratoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for Downloader_Registrato.
        ''' </summary>
        Private Sub OnDownloader_RegistratoOperationCompleted(ByVal arg As Object)
            ' Runs only with a subscriber attached.
            If (Not (Me.Downloader_RegistratoCompletedEvent) Is Nothing) Then
                ' Casts the posted completion object.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the event with typed arguments.
                RaiseEvent Downloader_RegistratoCompleted(Me, New Downloader_RegistratoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' guid and email in, a Boolean out.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.softwarehouse.example/Ws/Downloader_FilmatoAvviato", RequestNamespace:="http://www.softwarehouse.example/Ws/", ResponseNamespace:="http://www.softwarehouse.example/Ws/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Downloader_FilmatoAvviato(ByVal guid As String, ByVal email As String) As Boolean
            ' guid goes first and email second.
            Dim results() As Object = Me.Invoke("Downloader_FilmatoAvviato", New Object() {guid, email})
            ' Boolean result at index 0.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as the state.
        ''' </summary>
        Public Overloads Sub Downloader_FilmatoAvviatoAsync(ByVal guid As String, ByVal email As String)
            ' The two values pass through unchanged.
            Me.Downloader_FilmatoAvviatoAsync(guid, email, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the async form with the caller's state.
        ''' </summary>
        Public Overloads Sub Downloader_FilmatoAvviatoAsync(ByVal guid As String, ByVal email As String, ByVal userState As Object)
            ' Lazy delegate creation.
            If (Me.Downloader_FilmatoAvviatoOperationCompleted Is Nothing) Then
                ' Binds to OnDownloader_FilmatoAvviatoOperationCompleted.
                Me.Downloader_FilmatoAvviatoOperationCompleted = AddressOf Me.OnDownloader_FilmatoAvviatoOperationCompleted
            End If
            ' Starts the request and returns at once.
            Me.InvokeAsync("Downloader_FilmatoAvviato", New Object() {guid, email}, Me.Downloader_FilmatoAvviatoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for Downloader_FilmatoAvviato.
        ''' </summary>
        Private Sub OnDownloader_FilmatoAvviatoOperationCompleted(ByVal arg As Object)
            ' Checks for subscribers first.
            If (Not (Me.Downloader_FilmatoAvviatoCompletedEvent) Is Nothing) Then
                ' Casts the posted completion object.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the event with typed arguments.
                RaiseEvent Downloader_FilmatoAvviatoCompleted(Me, New Downloader_FilmatoAvviatoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Two strings and an Integer in, an Integer out.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.softwarehouse.example/Ws/Downloader_Codice", RequestNamespace:="http://www.softwarehouse.example/Ws/", ResponseNamespace:="http://www.softwarehouse.example/Ws/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Downloader_Codice(ByVal guid As String, ByVal email As String, ByVal codiceCliente As Integer) As Integer
            ' codiceCliente goes out as an Integer, and a separate Integer comes back. The
            ' returned value may differ from the one sent.
            Dim results() As Object = Me.Invoke("Downloader_Codice", New Object() {guid, email, codiceCliente})
            ' Under Option Strict Off, CType of a Nothing entry gives 0 instead of throwing.
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as the state.
        ''' </summary>
        Public Overloads Sub Downloader_CodiceAsync(ByVal guid As String, ByVal email As String, ByVal codiceCliente As Integer)
            ' codiceCliente passes through unchanged.
            Me.Downloader_CodiceAsync(guid, email, codiceCliente, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the async form with the caller's state.
        ''' </summary>
        Public Overloads Sub Downloader_CodiceAsync(ByVal guid As String, ByVal email As String, ByVal codiceCliente As Integer, ByVal userState As Object)
            ' Lazy delegate creation.
            If (Me.Downloader_CodiceOperationCompleted Is Nothing) Then
                ' Binds to OnDownloader_CodiceOperationCompleted.
                Me.Downloader_CodiceOperationCompleted = AddressOf Me.OnDownloader_CodiceOperationCompleted
            End If
            ' codiceCliente is boxed into the array when the call starts.
            Me.InvokeAsync("Downloader_Codice", New Object() {guid, email, codiceCliente}, Me.Downloader_CodiceOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for Downloader_Codice.
        ''' </summary>
        Private Sub OnDownloader_CodiceOperationCompleted(ByVal arg As Object)
            ' Runs only with a subscriber attached.
            If (Not (Me.Downloader_CodiceCompletedEvent) Is Nothing) Then
                ' Casts the posted completion object.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the event with typed arguments carrying the Integer result.
                RaiseEvent Downloader_CodiceCompleted(Me, New Downloader_CodiceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' One string in and one string out.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.softwarehouse.example/Ws/Prove_Indirizzo", RequestNamespace:="http://www.softwarehouse.example/Ws/", ResponseNamespace:="http://www.softwarehouse.example/Ws/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Prove_Indirizzo(ByVal programma As String) As String
            ' This operation takes only programma and returns a string from the server.
            Dim results() As Object = Me.Invoke("Prove_Indirizzo", New Object() {programma})
            ' A Nothing entry stays Nothing through CType, so callers should be ready for Nothing
            ' as well as text.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as the state.
        ''' </summary>
        Public Overloads Sub Prove_IndirizzoAsync(ByVal programma As String)
            ' The single value passes through unchanged.
            Me.Prove_IndirizzoAsync(programma, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the async form with the caller's state.
        ''' </summary>
        Public Overloads Sub Prove_IndirizzoAsync(ByVal programma As String, ByVal userState As Object)
            ' Lazy delegate creation.
            If (Me.Prove_IndirizzoOperationCompleted Is Nothing) Then
                ' Binds to OnProve_IndirizzoOperationCompleted.
                Me.Prove_IndirizzoOperationCompleted = AddressOf Me.OnProve_IndirizzoOperationCompleted
            End If
            ' Starts the request and returns at once.
            Me.InvokeAsync("Prove_Indirizzo", New Object() {programma}, Me.Prove_IndirizzoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for Prove_Indirizzo.
        ''' </summary>
        Private Sub OnProve_IndirizzoOperationCompleted(ByVal arg As Object)
            ' Checks for subscribers first.
            If (Not (Me.Prove_IndirizzoCompletedEvent) Is Nothing) Then
                ' Casts the posted completion object.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the event with typed arguments.
                RaiseEvent Prove_IndirizzoCompleted(Me, New Prove_IndirizzoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Two strings and a Double in, a Boolean out.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.softwarehouse.example/Ws/Prove_Notifica", RequestNamespace:="http://www.softwarehouse.example/Ws/", ResponseNamespace:="http://www.softwarehouse.example/Ws/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Prove_Notifica(ByVal programma As String, ByVal indirizzoEmail As String, ByVal tempo As Double) As Boolean
            ' tempo is a Double and goes out after programma and indirizzoEmail. The argument
            ' order must match the parameter list.
            Dim results() As Object = Me.Invoke("Prove_Notifica", New Object() {programma, indirizzoEmail, tempo})
            ' Boolean result at index 0.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as the state.
        ''' </summary>
        Public Overloads Sub Prove_NotificaAsync(ByVal programma As String, ByVal indirizzoEmail As String, ByVal tempo As Double)
            ' tempo passes through unchanged as a Double.
            Me.Prove_NotificaAsync(programma, indirizzoEmail, tempo, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the async form with the caller's state.
        ''' </summary>
        Public Overloads Sub Prove_NotificaAsync(ByVal programma As String, ByVal indirizzoEmail As String, ByVal tempo As Double, ByVal userState As Object)
            ' Lazy delegate creation.
            If (Me.Prove_NotificaOperationCompleted Is Nothing) Then
                ' Binds to OnProve_NotificaOperationCompleted.
                Me.Prove_NotificaOperationCompleted = AddressOf Me.OnProve_NotificaOperationCompleted
            End If
            ' tempo is boxed into the array, third after the two strings.
            Me.InvokeAsync("Prove_Notifica", New Object() {programma, indirizzoEmail, tempo}, Me.Prove_NotificaOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for Prove_Notifica.
        ''' </summary>
        Private Sub OnProve_NotificaOperationCompleted(ByVal arg As Object)
            ' Runs only with a subscriber attached.
            If (Not (Me.Prove_NotificaCompletedEvent) Is Nothing) Then
                ' Casts the posted completion object.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the event with typed arguments.
                RaiseEvent Prove_NotificaCompleted(Me, New Prove_NotificaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The base CancelAsync is not public, and this member exposes it on the client. It targets
        ''' the outstanding call started with the same userState. That call then completes through
        ''' its Completed event with Cancelled set instead of a result.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Passing Nothing targets a call started through one of the overloads without a state
            ' object. If no call with that state is outstanding, nothing is cancelled.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Used both by the constructor and by the Url setter. The setter calls it twice, once on
        ''' the old address and once on the new one.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing counts as not local. When the constructor first assigns Url, MyBase.Url is
            ' still Nothing, so that assignment never touches credentials.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                ' Returning False here stops New Uri from being reached with a Nothing argument.
                Return false
            End If
            ' New Uri throws UriFormatException for a relative or malformed address. A bad
            ' settings value therefore makes the constructor throw at the check that follows the
            ' first Url assignment.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                ' Only this branch makes the endpoint count as local.
                Return true
            End If
            ' Any other host, or a port below 1024, ends here.
            Return false
        End Function
    End Class
    
End Namespace
