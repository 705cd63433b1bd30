' Wraps a SOAP web service in a client proxy. Each operation has three parts: a blocking method
' that calls Invoke and casts the first result, a pair of Async overloads that call InvokeAsync,
' and a Completed event that reports back. On the async path, per-operation callback fields are
' filled on first use and then reused. Private handlers turn the base InvokeCompletedEventArgs
' into the event arguments each event expects. The endpoint comes from application settings at
' construction. The shadowed Url and UseDefaultCredentials properties share a flag, so default
' credentials switched on automatically for a local endpoint are dropped when the URL later moves
' to a non-local one.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' The binding attribute ties the operations below to a binding named MRSoap in the service
''' namespace. The SoapDocumentMethod attribute on each operation names its action in that same
''' namespace, so a namespace change must be made in both places. DebuggerStepThrough makes the
''' debugger step over these members instead of into them. The designer category keeps design tools
''' from treating the class as a visual component.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Web.Services.WebServiceBindingAttribute(Name:="MRSoap", [Namespace]:="http://lottoservice.example/")>  _
Public Class MR
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Completion callback for VerificaUserAsync. It stays Nothing until the first async call of
    ''' that operation creates it, and later calls reuse the same delegate. InvokeAsync hands it the
    ''' InvokeCompletedEventArgs when the call ends. Every OperationCompleted field below follows
    ''' this scheme, one per operation.
    ''' </summary>
    Private VerificaUserOperationCompleted As System.Threading.SendOrPostCallback
    
    Private MandaFileOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetUserFileListOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteUserFileOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetUserFileOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetCommunityFileOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetUserFileStatusOperationCompleted As System.Threading.SendOrPostCallback
    
    Private SetUserFileStatusOperationCompleted As System.Threading.SendOrPostCallback
    
    Private EsisteUserFileOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetCommunityFileListOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CheckSoftwareOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetCombinazioniOperationCompleted As System.Threading.SendOrPostCallback
    
    Private AggiungiConcorsoOperationCompleted As System.Threading.SendOrPostCallback
    
    Private VeificaConcorsoOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetCombinazioniIDOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetMRInfoAggOperationCompleted As System.Threading.SendOrPostCallback
    
    Private RemoveMRInfoAggOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetSTNOperationCompleted As System.Threading.SendOrPostCallback
    
    Private RemcodeSTNOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetUXNOperationCompleted As System.Threading.SendOrPostCallback
    
    Private AddSistemoneOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ListaSistemoniOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ListaSchedineOperationCompleted As System.Threading.SendOrPostCallback
    
    Private PrendiSchedinaOperationCompleted As System.Threading.SendOrPostCallback
    
    Private InfoSistemoneOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetLastNewsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private AggiungiPrevisioniOperationCompleted As System.Threading.SendOrPostCallback
    
    Private InfoPrevisioniOperationCompleted As System.Threading.SendOrPostCallback
    
    Private AggNowOperationCompleted As System.Threading.SendOrPostCallback
    
    Private AddSuperEnalottoOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetCombinazioniSEOperationCompleted As System.Threading.SendOrPostCallback
    
    Private Add10eLottoOperationCompleted As System.Threading.SendOrPostCallback
    
    Private AddLottoOperationCompleted As System.Threading.SendOrPostCallback
    
    Private Calcola10eLottoOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Becomes True when a caller assigns UseDefaultCredentials through the shadowed property, or
    ''' when the constructor sees a non-local endpoint. It is False only after the constructor
    ''' switched default credentials on by itself for a local endpoint. The Url setter reads it to
    ''' decide whether it may switch them off again. Nothing but the constructor ever sets it to
    ''' False.
    ''' </summary>
    Private useDefaultCredentialsSetExplicitly As Boolean
    
    ''' <summary>
    ''' Reads the endpoint from the application's settings and chooses the initial credential mode.
    ''' A local endpoint gets default credentials marked as automatic; any other endpoint leaves the
    ''' base default in place and marks the choice as explicit.
    ''' </summary>
    Public Sub New()
        MyBase.New
        ' Assigning through Me.Url runs the shadowed setter, not the base property. A non-empty
        ' setting value that is not an absolute URI makes the Uri constructor in
        ' IsLocalFileSystemWebService throw, so construction fails.
        Me.Url = My.MySettings.Default.MRSimulatoreMondiali2010_MRWinforlife_MR
        If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
            Me.UseDefaultCredentials = true
            ' The UseDefaultCredentials setter just above has already set the flag to True.
            ' Clearing it afterwards records that this choice was automatic, which lets a later
            ' move to a remote URL undo it. If these two steps were swapped, the choice would look
            ' explicit and default credentials would stay on after the endpoint moved away from
            ' the local host.
            Me.useDefaultCredentialsSetExplicitly = false
        Else
            ' Marking a non-local endpoint as explicit means the Url setter will never switch
            ' default credentials off on this instance, because only the branch above ever clears
            ' the flag.
            Me.useDefaultCredentialsSetExplicitly = true
        End If
    End Sub
    
    ''' <summary>
    ''' Shadows the base Url so that changing the endpoint can also withdraw automatically enabled
    ''' default credentials. Because it uses Shadows rather than Overrides, this logic is bypassed
    ''' when the proxy is reached through a variable typed as SoapHttpClientProtocol or another base
    ''' class; such assignments change the URL alone.
    ''' </summary>
    Public Shadows Property Url() As String
        Get
            Return MyBase.Url
        End Get
        Set
            ' All three conditions must hold: the current URL is local, default credentials were
            ' enabled by the constructor rather than by a caller, and the new URL is not local.
            ' Example: a proxy built against localhost on port 8080 and then pointed at a remote
            ' host loses default credentials; pointed at localhost on port 9090 instead, it keeps
            ' them. AndAlso stops at the first False, so the new value is parsed only when the
            ' first two conditions hold, and an unparseable value then throws before anything is
            ' stored.
            If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                        AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                        AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                ' Writes the base property directly so the flag stays False. Going through
                ' Me.UseDefaultCredentials would mark the choice as explicit.
                MyBase.UseDefaultCredentials = false
            End If
            ' The URL is stored whether or not the credential branch ran. Later calls, sync or
            ' async, go to the new address.
            MyBase.Url = value
        End Set
    End Property
    
    ''' <summary>
    ''' Any assignment by a caller, even of the value already in effect, marks the choice as
    ''' explicit and permanently stops the Url setter's automatic switching for this instance.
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
    ''' Raised by OnVerificaUserOperationCompleted when a VerificaUserAsync call ends. Delivery goes
    ''' through the AsyncOperation that InvokeAsync creates, so in a Windows Forms application whose
    ''' call started on the UI thread, the handler runs on that thread. Each event below pairs with
    ''' its Async methods in the same way.
    ''' </summary>
    Public Event VerificaUserCompleted As VerificaUserCompletedEventHandler
    
    Public Event MandaFileCompleted As MandaFileCompletedEventHandler
    
    Public Event GetUserFileListCompleted As GetUserFileListCompletedEventHandler
    
    Public Event DeleteUserFileCompleted As DeleteUserFileCompletedEventHandler
    
    Public Event GetUserFileCompleted As GetUserFileCompletedEventHandler
    
    Public Event GetCommunityFileCompleted As GetCommunityFileCompletedEventHandler
    
    Public Event GetUserFileStatusCompleted As GetUserFileStatusCompletedEventHandler
    
    Public Event SetUserFileStatusCompleted As SetUserFileStatusCompletedEventHandler
    
    Public Event EsisteUserFileCompleted As EsisteUserFileCompletedEventHandler
    
    Public Event GetCommunityFileListCompleted As GetCommunityFileListCompletedEventHandler
    
    Public Event CheckSoftwareCompleted As CheckSoftwareCompletedEventHandler
    
    Public Event GetCombinazioniCompleted As GetCombinazioniCompletedEventHandler
    
    ''' <summary>
    ''' AggiungiConcorso returns nothing, so its handler receives a plain AsyncCompletedEventArgs.
    ''' It carries only error, cancellation and user state.
    ''' </summary>
    Public Event AggiungiConcorsoCompleted As AggiungiConcorsoCompletedEventHandler
    
    Public Event VeificaConcorsoCompleted As VeificaConcorsoCompletedEventHandler
    
    Public Event GetCombinazioniIDCompleted As GetCombinazioniIDCompletedEventHandler
    
    Public Event GetMRInfoAggCompleted As GetMRInfoAggCompletedEventHandler
    
    Public Event RemoveMRInfoAggCompleted As RemoveMRInfoAggCompletedEventHandler
    
    Public Event GetSTNCompleted As GetSTNCompletedEventHandler
    
    ''' <summary>
    ''' Like AggiungiConcorsoCompleted, this reports no result value because RemcodeSTN is a Sub on
    ''' the service.
    ''' </summary>
    Public Event RemcodeSTNCompleted As RemcodeSTNCompletedEventHandler
    
    Public Event GetUXNCompleted As GetUXNCompletedEventHandler
    
    Public Event AddSistemoneCompleted As AddSistemoneCompletedEventHandler
    
    Public Event ListaSistemoniCompleted As ListaSistemoniCompletedEventHandler
    
    Public Event ListaSchedineCompleted As ListaSchedineCompletedEventHandler
    
    Public Event PrendiSchedinaCompleted As PrendiSchedinaCompletedEventHandler
    
    Public Event InfoSistemoneCompleted As InfoSistemoneCompletedEventHandler
    
    Public Event GetLastNewsCompleted As GetLastNewsCompletedEventHandler
    
    Public Event AggiungiPrevisioniCompleted As AggiungiPrevisioniCompletedEventHandler
    
    Public Event InfoPrevisioniCompleted As InfoPrevisioniCompletedEventHandler
    
    ''' <summary>
    ''' AggNow also returns nothing, so handlers learn only whether the call failed or was
    ''' cancelled, plus their own user state.
    ''' </summary>
    Public Event AggNowCompleted As AggNowCompletedEventHandler
    
    Public Event AddSuperEnalottoCompleted As AddSuperEnalottoCompletedEventHandler
    
    Public Event GetCombinazioniSECompleted As GetCombinazioniSECompletedEventHandler
    
    Public Event Add10eLottoCompleted As Add10eLottoCompletedEventHandler
    
    Public Event AddLottoCompleted As AddLottoCompletedEventHandler
    
    ''' <summary>
    ''' Calcola10eLotto returns nothing; its completion carries error, cancellation and user state
    ''' only.
    ''' </summary>
    Public Event Calcola10eLottoCompleted As Calcola10eLottoCompletedEventHandler
    
    ''' <summary>
    ''' Sends user, pwd, code and prog as child elements of a wrapped, literal SOAP request, then
    ''' blocks until the reply arrives and returns its string result. Invoke maps the array to the
    ''' operation's parameters by position, so the array order must match the service's parameter
    ''' order, not merely use the same names. A SOAP fault from the server surfaces as a
    ''' SoapException, and transport failures as a WebException, both thrown from this call.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lottoservice.example/VerificaUser", RequestNamespace:="http://lottoservice.example/", ResponseNamespace:="http://lottoservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function VerificaUser(ByVal user As String, ByVal pwd As String, ByVal code As String, ByVal prog As String) As String
        ' results holds the return value first, followed by any out parameters. This operation has
        ' none, so results(0) is the whole answer.
        Dim results() As Object = Me.Invoke("VerificaUser", New Object() {user, pwd, code, prog})
        ' CType of Nothing to String gives Nothing, so callers should be ready for Nothing as well
        ' as text.
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' Convenience overload that passes Nothing as userState. This leaves no distinct object to
    ''' give CancelAsync later, so use the longer overload when a call may need cancelling.
    ''' </summary>
    Public Overloads Sub VerificaUserAsync(ByVal user As String, ByVal pwd As String, ByVal code As String, ByVal prog As String)
        Me.VerificaUserAsync(user, pwd, code, prog, Nothing)
    End Sub
    
    ''' <summary>
    ''' Starts the call without blocking and returns at once; the outcome arrives only through the
    ''' VerificaUserCompleted event. userState passes untouched to the event arguments, which lets
    ''' one handler tell overlapping calls apart. It is also the key CancelAsync uses to find the
    ''' call.
    ''' </summary>
    Public Overloads Sub VerificaUserAsync(ByVal user As String, ByVal pwd As String, ByVal code As String, ByVal prog As String, ByVal userState As Object)
        ' The delegate is built the first time any VerificaUserAsync call runs, and every later
        ' call reuses it instead of allocating a new one.
        If (Me.VerificaUserOperationCompleted Is Nothing) Then
            Me.VerificaUserOperationCompleted = AddressOf Me.OnVerificaUserOperationCompleted
        End If
        ' The argument array mirrors the one in VerificaUser. A change to the parameter list must
        ' be made in the signatures and arrays of the blocking method and both overloads, or the
        ' sync and async forms will send different requests.
        Me.InvokeAsync("VerificaUser", New Object() {user, pwd, code, prog}, Me.VerificaUserOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Callback that InvokeAsync posts back when the request finishes, whether it succeeded, failed
    ''' or was cancelled. It turns the base completion data into VerificaUserCompletedEventArgs for
    ''' the public event.
    ''' </summary>
    Private Sub OnVerificaUserOperationCompleted(ByVal arg As Object)
        ' VerificaUserCompletedEvent is the hidden field Visual Basic creates behind the event.
        ' Testing it skips all work when nobody has subscribed. In that case the result and any
        ' error are both discarded, so an async failure with no subscriber leaves no trace.
        If (Not (Me.VerificaUserCompletedEvent) Is Nothing) Then
            ' The cast relies on InvokeAsync passing InvokeCompletedEventArgs to this callback.
            ' Any other argument type would raise an InvalidCastException on the posting thread.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results, Error, Cancelled and UserState are passed through unchanged. A handler
            ' should check Error and Cancelled before it uses the returned value.
            RaiseEvent VerificaUserCompleted(Me, New VerificaUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends six strings in the order user, pwd, NomeSistema, filedata, prog, code. Unlike
    ''' VerificaUser, prog comes before code here, so code copied between operations must follow
    ''' each signature's own order. All of filedata travels as text inside the SOAP body, so its
    ''' length sets the request size and how long this call blocks.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lottoservice.example/MandaFile", RequestNamespace:="http://lottoservice.example/", ResponseNamespace:="http://lottoservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function MandaFile(ByVal user As String, ByVal pwd As String, ByVal NomeSistema As String, ByVal filedata As String, ByVal prog As String, ByVal code As String) As String
        Dim results() As Object = Me.Invoke("MandaFile", New Object() {user, pwd, NomeSistema, filedata, prog, code})
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub MandaFileAsync(ByVal user As String, ByVal pwd As String, ByVal NomeSistema As String, ByVal filedata As String, ByVal prog As String, ByVal code As String)
        Me.MandaFileAsync(user, pwd, NomeSistema, filedata, prog, code, Nothing)
    End Sub
    
    ''' <summary>
    ''' Same six values in the same order as MandaFile, sent without blocking. A long filedata no
    ''' longer stalls the caller, but the upload still has to finish before MandaFileCompleted is
    ''' raised.
    ''' </summary>
    Public Overloads Sub MandaFileAsync(ByVal user As String, ByVal pwd As String, ByVal NomeSistema As String, ByVal filedata As String, ByVal prog As String, ByVal code As String, ByVal userState As Object)
        If (Me.MandaFileOperationCompleted Is Nothing) Then
            Me.MandaFileOperationCompleted = AddressOf Me.OnMandaFileOperationCompleted
        End If
        Me.InvokeAsync("MandaFile", New Object() {user, pwd, NomeSistema, filedata, prog, code}, Me.MandaFileOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Each completion gets a new MandaFileCompletedEventArgs. Nothing in this class keeps a
    ''' reference to it after the event returns.
    ''' </summary>
    Private Sub OnMandaFileOperationCompleted(ByVal arg As Object)
        If (Not (Me.MandaFileCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent MandaFileCompleted(Me, New MandaFileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Takes the same four strings as VerificaUser but sends the last two as prog, then code, the
    ''' reverse of VerificaUser's code-then-prog. A mix-up still serializes without error, so the
    ''' order in the array is what matters.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lottoservice.example/GetUserFileList", RequestNamespace:="http://lottoservice.example/", ResponseNamespace:="http://lottoservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetUserFileList(ByVal user As String, ByVal pwd As String, ByVal prog As String, ByVal code As String) As String
        Dim results() As Object = Me.Invoke("GetUserFileList", New Object() {user, pwd, prog, code})
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub GetUserFileListAsync(ByVal user As String, ByVal pwd As String, ByVal prog As String, ByVal code As String)
        Me.GetUserFileListAsync(user, pwd, prog, code, Nothing)
    End Sub
    
    ''' <summary>
    ''' Async form of GetUserFileList with the same prog-then-code order. Its result reaches
    ''' subscribers through GetUserFileListCompletedEventArgs.
    ''' </summary>
    Public Overloads Sub GetUserFileListAsync(ByVal user As String, ByVal pwd As String, ByVal prog As String, ByVal code As String, ByVal userState As Object)
        If (Me.GetUserFileListOperationCompleted Is Nothing) Then
            Me.GetUserFileListOperationCompleted = AddressOf Me.OnGetUserFileListOperationCompleted
        End If
        Me.InvokeAsync("GetUserFileList", New Object() {user, pwd, prog, code}, Me.GetUserFileListOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetUserFileListOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetUserFileListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetUserFileListCompleted(Me, New GetUserFileListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' sistema sits third, before prog and code. The proxy returns the service's string reply
    ''' without interpreting it, so the caller has to read success or failure from that text.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lottoservice.example/DeleteUserFile", RequestNamespace:="http://lottoservice.example/", ResponseNamespace:="http://lottoservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteUserFile(ByVal user As String, ByVal pwd As String, ByVal sistema As String, ByVal prog As String, ByVal code As String) As String
        Dim results() As Object = Me.Invoke("DeleteUserFile", New Object() {user, pwd, sistema, prog, code})
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub DeleteUserFileAsync(ByVal user As String, ByVal pwd As String, ByVal sistema As String, ByVal prog As String, ByVal code As String)
        Me.DeleteUserFileAsync(user, pwd, sistema, prog, code, Nothing)
    End Sub
    
    Public Overloads Sub DeleteUserFileAsync(ByVal user As String, ByVal pwd As String, ByVal sistema As String, ByVal prog As String, ByVal code As String, ByVal userState As Object)
        If (Me.DeleteUserFileOperationCompleted Is Nothing) Then
            Me.DeleteUserFileOperationCompleted = AddressOf Me.OnDeleteUserFileOperationCompleted
        End If
        Me.InvokeAsync("DeleteUserFile", New Object() {user, pwd, sistema, prog, code}, Me.DeleteUserFileOperationCompleted, userState)
    End Sub
    
    Private Sub OnDeleteUserFileOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteUserFileCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent DeleteUserFileCompleted(Me, New DeleteUserFileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Same parameter list and order as DeleteUserFile, GetUserFileStatus and EsisteUserFile; only
    ''' the operation name and SOAP action differ. A call routed to the wrong method of this group
    ''' therefore compiles and serializes without complaint.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lottoservice.example/GetUserFile", RequestNamespace:="http://lottoservice.example/", ResponseNamespace:="http://lottoservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetUserFile(ByVal user As String, ByVal pwd As String, ByVal sistema As String, ByVal prog As String, ByVal code As String) As String
        Dim results() As Object = Me.Invoke("GetUserFile", New Object() {user, pwd, sistema, prog, code})
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub GetUserFileAsync(ByVal user As String, ByVal pwd As String, ByVal sistema As String, ByVal prog As String, ByVal code As String)
        Me.GetUserFileAsync(user, pwd, sistema, prog, code, Nothing)
    End Sub
    
    Public Overloads Sub GetUserFileAsync(ByVal user As String, ByVal pwd As String, ByVal sistema As String, ByVal prog As String, ByVal code As String, ByVal userState As Object)
        If (Me.GetUserFileOperationCompleted Is Nothing) Then
            Me.GetUserFileOperationCompleted = AddressOf Me.OnGetUserFileOperationCompleted
        End If
        Me.InvokeAsync("GetUserFile", New Object() {user, pwd, sistema, prog, code}, Me.GetUserFileOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetUserFileOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetUserFileCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetUserFileCompleted(Me, New GetUserFileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Adds usercom between pwd and sistema, giving the order user, pwd, usercom, sistema, prog,
    ''' code. The first two strings and the usercom string are separate values, all sent as text.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lottoservice.example/GetCommunityFile", RequestNamespace:="http://lottoservice.example/", ResponseNamespace:="http://lottoservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetCommunityFile(ByVal user As String, ByVal pwd As String, ByVal usercom As String, ByVal sistema As String, ByVal prog As String, ByVal code As String) As String
        Dim results() As Object = Me.Invoke("GetCommunityFile", New Object() {user, pwd, usercom, sistema, prog, code})
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub GetCommunityFileAsync(ByVal user As String, ByVal pwd As String, ByVal usercom As String, ByVal sistema As String, ByVal prog As String, ByVal code As String)
        Me.GetCommunityFileAsync(user, pwd, usercom, sistema, prog, code, Nothing)
    End Sub
    
    ''' <summary>
    ''' Async form of GetCommunityFile. The seven-argument overload is the only one that accepts a
    ''' userState for later cancellation.
    ''' </summary>
    Public Overloads Sub GetCommunityFileAsync(ByVal user As String, ByVal pwd As String, ByVal usercom As String, ByVal sistema As String, ByVal prog As String, ByVal code As String, ByVal userState As Object)
        If (Me.GetCommunityFileOperationCompleted Is Nothing) Then
            Me.GetCommunityFileOperationCompleted = AddressOf Me.OnGetCommunityFileOperationCompleted
        End If
        Me.InvokeAsync("GetCommunityFile", New Object() {user, pwd, usercom, sistema, prog, code}, Me.GetCommunityFileOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetCommunityFileOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetCommunityFileCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetCommunityFileCompleted(Me, New GetCommunityFileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Shares the five-string shape user, pwd, sistema, prog, code with GetUserFile. The status
    ''' comes back as a string, not as a typed value.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lottoservice.example/GetUserFileStatus", RequestNamespace:="http://lottoservice.example/", ResponseNamespace:="http://lottoservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetUserFileStatus(ByVal user As String, ByVal pwd As String, ByVal sistema As String, ByVal prog As String, ByVal code As String) As String
        Dim results() As Object = Me.Invoke("GetUserFileStatus", New Object() {user, pwd, sistema, prog, code})
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub GetUserFileStatusAsync(ByVal user As String, ByVal pwd As String, ByVal sistema As String, ByVal prog As String, ByVal code As String)
        Me.GetUserFileStatusAsync(user, pwd, sistema, prog, code, Nothing)
    End Sub
    
    Public Overloads Sub GetUserFileStatusAsync(ByVal user As String, ByVal pwd As String, ByVal sistema As String, ByVal prog As String, ByVal code As String, ByVal userState As Object)
        If (Me.GetUserFileStatusOperationCompleted Is Nothing) Then
            Me.GetUserFileStatusOperationCompleted = AddressOf Me.OnGetUserFileStatusOperationCompleted
        End If
        Me.InvokeAsync("GetUserFileStatus", New Object() {user, pwd, sistema, prog, code}, Me.GetUserFileStatusOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetUserFileStatusOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetUserFileStatusCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetUserFileStatusCompleted(Me, New GetUserFileStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' stato goes right after sistema, so the array reads user, pwd, sistema, stato, prog, code.
    ''' Moving stato next to prog would still be accepted by the proxy and would send the wrong
    ''' value in each position.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lottoservice.example/SetUserFileStatus", RequestNamespace:="http://lottoservice.example/", ResponseNamespace:="http://lottoservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SetUserFileStatus(ByVal user As String, ByVal pwd As String, ByVal sistema As String, ByVal stato As String, ByVal prog As String, ByVal code As String) As String
        Dim results() As Object = Me.Invoke("SetUserFileStatus", New Object() {user, pwd, sistema, stato, prog, code})
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub SetUserFileStatusAsync(ByVal user As String, ByVal pwd As String, ByVal sistema As String, ByVal stato As String, ByVal prog As String, ByVal code As String)
        Me.SetUserFileStatusAsync(user, pwd, sistema, stato, prog, code, Nothing)
    End Sub
    
    Public Overloads Sub SetUserFileStatusAsync(ByVal user As String, ByVal pwd As String, ByVal sistema As String, ByVal stato As String, ByVal prog As String, ByVal code As String, ByVal userState As Object)
        If (Me.SetUserFileStatusOperationCompleted Is Nothing) Then
            Me.SetUserFileStatusOperationCompleted = AddressOf Me.OnSetUserFileStatusOperationCompleted
        End If
        Me.InvokeAsync("SetUserFileStatus", New Object() {user, pwd, sistema, stato, prog, code}, Me.SetUserFileStatusOperationCompleted, userState)
    End Sub
    
    Private Sub OnSetUserFileStatusOperationCompleted(ByVal arg As Object)
        If (Not (Me.SetUserFileStatusCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent SetUserFileStatusCompleted(Me, New SetUserFileStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The answer comes back as a String, not a Boolean, so any yes-or-no test on it is a text
    ''' comparison made by the caller.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lottoservice.example/EsisteUserFile", RequestNamespace:="http://lottoservice.example/", ResponseNamespace:="http://lottoservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function EsisteUserFile(ByVal user As String, ByVal pwd As String, ByVal sistema As String, ByVal prog As String, ByVal code As String) As String
        Dim results() As Object = Me.Invoke("EsisteUserFile", New Object() {user, pwd, sistema, prog, code})
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub EsisteUserFileAsync(ByVal user As String, ByVal pwd As String, ByVal sistema As String, ByVal prog As String, ByVal code As String)
        Me.EsisteUserFileAsync(user, pwd, sistema, prog, code, Nothing)
    End Sub
    
    Public Overloads Sub EsisteUserFileAsync(ByVal user As String, ByVal pwd As String, ByVal sistema As String, ByVal prog As String, ByVal code As String, ByVal userState As Object)
        If (Me.EsisteUserFileOperationCompleted Is Nothing) Then
            Me.EsisteUserFileOperationCompleted = AddressOf Me.OnEsisteUserFileOperationCompleted
        End If
        Me.InvokeAsync("EsisteUserFile", New Object() {user, pwd, sistema, prog, code}, Me.EsisteUserFileOperationCompleted, userState)
    End Sub
    
    Private Sub OnEsisteUserFileOperationCompleted(ByVal arg As Object)
        If (Not (Me.EsisteUserFileCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent EsisteUserFileCompleted(Me, New EsisteUserFileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Same four strings in the same order as GetUserFileList: user, pwd, prog, code.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lottoservice.example/GetCommunityFileList", RequestNamespace:="http://lottoservice.example/", ResponseNamespace:="http://lottoservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetCommunityFileList(ByVal user As String, ByVal pwd As String, ByVal prog As String, ByVal code As String) As String
        Dim results() As Object = Me.Invoke("GetCommunityFileList", New Object() {user, pwd, prog, code})
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub GetCommunityFileListAsync(ByVal user As String, ByVal pwd As String, ByVal prog As String, ByVal code As String)
        Me.GetCommunityFileListAsync(user, pwd, prog, code, Nothing)
    End Sub
    
    Public Overloads Sub GetCommunityFileListAsync(ByVal user As String, ByVal pwd As String, ByVal prog As String, ByVal code As String, ByVal userState As Object)
        If (Me.GetCommunityFileListOperationCompleted Is Nothing) Then
            Me.GetCommunityFileListOperationCompleted = AddressOf Me.OnGetCommunityFileListOperationCompleted
        End If
        Me.InvokeAsync("GetCommunityFileList", New Object() {user, pwd, prog, code}, Me.GetCommunityFileListOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetCommunityFileListOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetCommunityFileListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetCommunityFileListCompleted(Me, New GetCommunityFileListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Needs only prog_id and version, with no user values. Both are strings, so the version is
    ''' sent in whatever text form the caller formats it.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lottoservice.example/CheckSoftware", RequestNamespace:="http://lottoservice.example/", ResponseNamespace:="http://lottoservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CheckSoftware(ByVal prog_id As String, ByVal version As String) As String
        Dim results() As Object = Me.Invoke("CheckSoftware", New Object() {prog_id, version})
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub CheckSoftwareAsync(ByVal prog_id As String, ByVal version As String)
        Me.CheckSoftwareAsync(prog_id, version, Nothing)
    End Sub
    
    Public Overloads Sub CheckSoftwareAsync(ByVal prog_id As String, ByVal version As String, ByVal userState As Object)
        If (Me.CheckSoftwareOperationCompleted Is Nothing) Then
            Me.CheckSoftwareOperationCompleted = AddressOf Me.OnCheckSoftwareOperationCompleted
        End If
        Me.InvokeAsync("CheckSoftware", New Object() {prog_id, version}, Me.CheckSoftwareOperationCompleted, userState)
    End Sub
    
    Private Sub OnCheckSoftwareOperationCompleted(ByVal arg As Object)
        If (Not (Me.CheckSoftwareCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent CheckSoftwareCompleted(Me, New CheckSoftwareCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' daconc and daanno are Integers, serialized as XML integers rather than text. The array keeps
    ''' the order daconc, daanno, which is the reverse of the anno, conc order used by
    ''' AggiungiConcorso and VeificaConcorso.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lottoservice.example/GetCombinazioni", RequestNamespace:="http://lottoservice.example/", ResponseNamespace:="http://lottoservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetCombinazioni(ByVal daconc As Integer, ByVal daanno As Integer) As String
        Dim results() As Object = Me.Invoke("GetCombinazioni", New Object() {daconc, daanno})
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub GetCombinazioniAsync(ByVal daconc As Integer, ByVal daanno As Integer)
        Me.GetCombinazioniAsync(daconc, daanno, Nothing)
    End Sub
    
    ''' <summary>
    ''' The two Integers are boxed into the Object array before InvokeAsync queues the request. The
    ''' values are fixed at this point, so later changes to the caller's variables do not affect the
    ''' call.
    ''' </summary>
    Public Overloads Sub GetCombinazioniAsync(ByVal daconc As Integer, ByVal daanno As Integer, ByVal userState As Object)
        If (Me.GetCombinazioniOperationCompleted Is Nothing) Then
            Me.GetCombinazioniOperationCompleted = AddressOf Me.OnGetCombinazioniOperationCompleted
        End If
        Me.InvokeAsync("GetCombinazioni", New Object() {daconc, daanno}, Me.GetCombinazioniOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetCombinazioniOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetCombinazioniCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetCombinazioniCompleted(Me, New GetCombinazioniCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' A Sub with no return value: the result array from Invoke is ignored, so the only feedback is
    ''' an exception on a fault or transport failure. The 24 positional values are anno, conc, data,
    ''' ora, then n1 to n8, N9, N10 and NUMERONE as Integers, then the Doubles w10, w9, w8, w7, w3,
    ''' w2, w1, w0 and montepremi. They must stay in exactly this order; the w list goes straight
    ''' from w7 to w3.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lottoservice.example/AggiungiConcorso", RequestNamespace:="http://lottoservice.example/", ResponseNamespace:="http://lottoservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub AggiungiConcorso(ByVal anno As Integer, ByVal conc As Integer, ByVal data As String, ByVal ora As Integer, ByVal n1 As Integer, ByVal n2 As Integer, ByVal n3 As Integer, ByVal n4 As Integer, ByVal n5 As Integer, ByVal n6 As Integer, ByVal n7 As Integer, ByVal n8 As Integer, ByVal N9 As Integer, ByVal N10 As Integer, ByVal NUMERONE As Integer, ByVal w10 As Double, ByVal w9 As Double, ByVal w8 As Double, ByVal w7 As Double, ByVal w3 As Double, ByVal w2 As Double, ByVal w1 As Double, ByVal w0 As Double, ByVal montepremi As Double)
        ' Swapping two values of the same type, such as n3 and n4 or w9 and w8, would still
        ' serialize. The proxy itself would not notice, so this array must match the signature
        ' exactly.
        Me.Invoke("AggiungiConcorso", New Object() {anno, conc, data, ora, n1, n2, n3, n4, n5, n6, n7, n8, N9, N10, NUMERONE, w10, w9, w8, w7, w3, w2, w1, w0, montepremi})
    End Sub
    
    Public Overloads Sub AggiungiConcorsoAsync(ByVal anno As Integer, ByVal conc As Integer, ByVal data As String, ByVal ora As Integer, ByVal n1 As Integer, ByVal n2 As Integer, ByVal n3 As Integer, ByVal n4 As Integer, ByVal n5 As Integer, ByVal n6 As Integer, ByVal n7 As Integer, ByVal n8 As Integer, ByVal N9 As Integer, ByVal N10 As Integer, ByVal NUMERONE As Integer, ByVal w10 As Double, ByVal w9 As Double, ByVal w8 As Double, ByVal w7 As Double, ByVal w3 As Double, ByVal w2 As Double, ByVal w1 As Double, ByVal w0 As Double, ByVal montepremi As Double)
        Me.AggiungiConcorsoAsync(anno, conc, data, ora, n1, n2, n3, n4, n5, n6, n7, n8, N9, N10, NUMERONE, w10, w9, w8, w7, w3, w2, w1, w0, montepremi, Nothing)
    End Sub
    
    Public Overloads Sub AggiungiConcorsoAsync(ByVal anno As Integer, ByVal conc As Integer, ByVal data As String, ByVal ora As Integer, ByVal n1 As Integer, ByVal n2 As Integer, ByVal n3 As Integer, ByVal n4 As Integer, ByVal n5 As Integer, ByVal n6 As Integer, ByVal n7 As Integer, ByVal n8 As Integer, ByVal N9 As Integer, ByVal N10 As Integer, ByVal NUMERONE As Integer, ByVal w10 As Double, ByVal w9 As Double, ByVal w8 As Double, ByVal w7 As Double, ByVal w3 As Double, ByVal w2 As Double, ByVal w1 As Double, ByVal w0 As Double, ByVal montepremi As Double, ByVal userState As Object)
        If (Me.AggiungiConcorsoOperationCompleted Is Nothing) Then
            Me.AggiungiConcorsoOperationCompleted = AddressOf Me.OnAggiungiConcorsoOperationCompleted
        End If
        ' The same 24-element array as the blocking form. Any change to the list has to be
        ' repeated here and in the signatures of both async overloads.
        Me.InvokeAsync("AggiungiConcorso", New Object() {anno, conc, data, ora, n1, n2, n3, n4, n5, n6, n7, n8, N9, N10, NUMERONE, w10, w9, w8, w7, w3, w2, w1, w0, montepremi}, Me.AggiungiConcorsoOperationCompleted, userState)
    End Sub
    
    Private Sub OnAggiungiConcorsoOperationCompleted(ByVal arg As Object)
        If (Not (Me.AggiungiConcorsoCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Builds a plain AsyncCompletedEventArgs without Results, because the operation
            ' returns nothing. Error still reports a fault or transport failure.
            RaiseEvent AggiungiConcorsoCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends anno then conc and returns a Boolean. CType of Nothing to Boolean gives False, so a
    ''' missing value in results(0) reads the same as a False reply.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lottoservice.example/VeificaConcorso", RequestNamespace:="http://lottoservice.example/", ResponseNamespace:="http://lottoservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function VeificaConcorso(ByVal anno As Integer, ByVal conc As Integer) As Boolean
        Dim results() As Object = Me.Invoke("VeificaConcorso", New Object() {anno, conc})
        Return CType(results(0),Boolean)
    End Function
    
    Public Overloads Sub VeificaConcorsoAsync(ByVal anno As Integer, ByVal conc As Integer)
        Me.VeificaConcorsoAsync(anno, conc, Nothing)
    End Sub
    
    Public Overloads Sub VeificaConcorsoAsync(ByVal anno As Integer, ByVal conc As Integer, ByVal userState As Object)
        If (Me.VeificaConcorsoOperationCompleted Is Nothing) Then
            Me.VeificaConcorsoOperationCompleted = AddressOf Me.OnVeificaConcorsoOperationCompleted
        End If
        Me.InvokeAsync("VeificaConcorso", New Object() {anno, conc}, Me.VeificaConcorsoOperationCompleted, userState)
    End Sub
    
    Private Sub OnVeificaConcorsoOperationCompleted(ByVal arg As Object)
        If (Not (Me.VeificaConcorsoCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent VeificaConcorsoCompleted(Me, New VeificaConcorsoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Wraps the same daconc, daanno pair as GetCombinazioni between two strings, in the order
    ''' IDConnessione, daconc, daanno, ver_software.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lottoservice.example/GetCombinazioniID", RequestNamespace:="http://lottoservice.example/", ResponseNamespace:="http://lottoservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetCombinazioniID(ByVal IDConnessione As String, ByVal daconc As Integer, ByVal daanno As Integer, ByVal ver_software As String) As String
        Dim results() As Object = Me.Invoke("GetCombinazioniID", New Object() {IDConnessione, daconc, daanno, ver_software})
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub GetCombinazioniIDAsync(ByVal IDConnessione As String, ByVal daconc As Integer, ByVal daanno As Integer, ByVal ver_software As String)
        Me.GetCombinazioniIDAsync(IDConnessione, daconc, daanno, ver_software, Nothing)
    End Sub
    
    Public Overloads Sub GetCombinazioniIDAsync(ByVal IDConnessione As String, ByVal daconc As Integer, ByVal daanno As Integer, ByVal ver_software As String, ByVal userState As Object)
        If (Me.GetCombinazioniIDOperationCompleted Is Nothing) Then
            Me.GetCombinazioniIDOperationCompleted = AddressOf Me.OnGetCombinazioniIDOperationCompleted
        End If
        Me.InvokeAsync("GetCombinazioniID", New Object() {IDConnessione, daconc, daanno, ver_software}, Me.GetCombinazioniIDOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetCombinazioniIDOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetCombinazioniIDCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetCombinazioniIDCompleted(Me, New GetCombinazioniIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' code and day are both strings, so day reaches the service in whatever text format the caller
    ''' builds; no date conversion happens here.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lottoservice.example/GetMRInfoAgg", RequestNamespace:="http://lottoservice.example/", ResponseNamespace:="http://lottoservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetMRInfoAgg(ByVal code As String, ByVal day As String) As String
        Dim results() As Object = Me.Invoke("GetMRInfoAgg", New Object() {code, day})
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub GetMRInfoAggAsync(ByVal code As String, ByVal day As String)
        Me.GetMRInfoAggAsync(code, day, Nothing)
    End Sub
    
    Public Overloads Sub GetMRInfoAggAsync(ByVal code As String, ByVal day As String, ByVal userState As Object)
        If (Me.GetMRInfoAggOperationCompleted Is Nothing) Then
            Me.GetMRInfoAggOperationCompleted = AddressOf Me.OnGetMRInfoAggOperationCompleted
        End If
        Me.InvokeAsync("GetMRInfoAgg", New Object() {code, day}, Me.GetMRInfoAggOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetMRInfoAggOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetMRInfoAggCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetMRInfoAggCompleted(Me, New GetMRInfoAggCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Same two-string shape as GetMRInfoAgg, with only the operation name changed. Calling one in
    ''' place of the other is not caught at compile time.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lottoservice.example/RemoveMRInfoAgg", RequestNamespace:="http://lottoservice.example/", ResponseNamespace:="http://lottoservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function RemoveMRInfoAgg(ByVal code As String, ByVal day As String) As String
        Dim results() As Object = Me.Invoke("RemoveMRInfoAgg", New Object() {code, day})
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub RemoveMRInfoAggAsync(ByVal code As String, ByVal day As String)
        Me.RemoveMRInfoAggAsync(code, day, Nothing)
    End Sub
    
    Public Overloads Sub RemoveMRInfoAggAsync(ByVal code As String, ByVal day As String, ByVal userState As Object)
        If (Me.RemoveMRInfoAggOperationCompleted Is Nothing) Then
            Me.RemoveMRInfoAggOperationCompleted = AddressOf Me.OnRemoveMRInfoAggOperationCompleted
        End If
        Me.InvokeAsync("RemoveMRInfoAgg", New Object() {code, day}, Me.RemoveMRInfoAggOperationCompleted, userState)
    End Sub
    
    Private Sub OnRemoveMRInfoAggOperationCompleted(ByVal arg As Object)
        If (Not (Me.RemoveMRInfoAggCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent RemoveMRInfoAggCompleted(Me, New RemoveMRInfoAggCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Takes a single code string and returns the service's string reply unchanged.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lottoservice.example/GetSTN", RequestNamespace:="http://lottoservice.example/", ResponseNamespace:="http://lottoservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetSTN(ByVal code As String) As String
        Dim results() As Object = Me.Invoke("GetSTN", New Object() {code})
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub GetSTNAsync(ByVal code As String)
        Me.GetSTNAsync(code, Nothing)
    End Sub
    
    Public Overloads Sub GetSTNAsync(ByVal code As String, ByVal userState As Object)
        If (Me.GetSTNOperationCompleted Is Nothing) Then
            Me.GetSTNOperationCompleted = AddressOf Me.OnGetSTNOperationCompleted
        End If
        Me.InvokeAsync("GetSTN", New Object() {code}, Me.GetSTNOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetSTNOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetSTNCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetSTNCompleted(Me, New GetSTNCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' A Sub whose result parameter is an input sent to the service, despite its name; the
    ''' operation itself returns nothing. Problems surface only as exceptions from Invoke.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lottoservice.example/RemcodeSTN", RequestNamespace:="http://lottoservice.example/", ResponseNamespace:="http://lottoservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub RemcodeSTN(ByVal code As String, ByVal result As String)
        Me.Invoke("RemcodeSTN", New Object() {code, result})
    End Sub
    
    Public Overloads Sub RemcodeSTNAsync(ByVal code As String, ByVal result As String)
        Me.RemcodeSTNAsync(code, result, Nothing)
    End Sub
    
    ''' <summary>
    ''' Async form of RemcodeSTN. Its completion handler reports error, cancellation and user state
    ''' but no value.
    ''' </summary>
    Public Overloads Sub RemcodeSTNAsync(ByVal code As String, ByVal result As String, ByVal userState As Object)
        If (Me.RemcodeSTNOperationCompleted Is Nothing) Then
            Me.RemcodeSTNOperationCompleted = AddressOf Me.OnRemcodeSTNOperationCompleted
        End If
        Me.InvokeAsync("RemcodeSTN", New Object() {code, result}, Me.RemcodeSTNOperationCompleted, userState)
    End Sub
    
    Private Sub OnRemcodeSTNOperationCompleted(ByVal arg As Object)
        If (Not (Me.RemcodeSTNCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent RemcodeSTNCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Same single-string shape as GetSTN, returning the reply text as is.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lottoservice.example/GetUXN", RequestNamespace:="http://lottoservice.example/", ResponseNamespace:="http://lottoservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetUXN(ByVal code As String) As String
        Dim results() As Object = Me.Invoke("GetUXN", New Object() {code})
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub GetUXNAsync(ByVal code As String)
        Me.GetUXNAsync(code, Nothing)
    End Sub
    
    Public Overloads Sub GetUXNAsync(ByVal code As String, ByVal userState As Object)
        If (Me.GetUXNOperationCompleted Is Nothing) Then
            Me.GetUXNOperationCompleted = AddressOf Me.OnGetUXNOperationCompleted
        End If
        Me.InvokeAsync("GetUXN", New Object() {code}, Me.GetUXNOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetUXNOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetUXNCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetUXNCompleted(Me, New GetUXNCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends nine strings: user, pwd, code, prog as in VerificaUser, then sis_nome, sis_data,
    ''' Sis_ora, Sis_note and Sistema last. sis_data and Sis_ora are text, so the proxy does no date
    ''' or time formatting.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lottoservice.example/AddSistemone", RequestNamespace:="http://lottoservice.example/", ResponseNamespace:="http://lottoservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function AddSistemone(ByVal user As String, ByVal pwd As String, ByVal code As String, ByVal prog As String, ByVal sis_nome As String, ByVal sis_data As String, ByVal Sis_ora As String, ByVal Sis_note As String, ByVal Sistema As String) As String
        Dim results() As Object = Me.Invoke("AddSistemone", New Object() {user, pwd, code, prog, sis_nome, sis_data, Sis_ora, Sis_note, Sistema})
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub AddSistemoneAsync(ByVal user As String, ByVal pwd As String, ByVal code As String, ByVal prog As String, ByVal sis_nome As String, ByVal sis_data As String, ByVal Sis_ora As String, ByVal Sis_note As String, ByVal Sistema As String)
        Me.AddSistemoneAsync(user, pwd, code, prog, sis_nome, sis_data, Sis_ora, Sis_note, Sistema, Nothing)
    End Sub
    
    Public Overloads Sub AddSistemoneAsync(ByVal user As String, ByVal pwd As String, ByVal code As String, ByVal prog As String, ByVal sis_nome As String, ByVal sis_data As String, ByVal Sis_ora As String, ByVal Sis_note As String, ByVal Sistema As String, ByVal userState As Object)
        If (Me.AddSistemoneOperationCompleted Is Nothing) Then
            Me.AddSistemoneOperationCompleted = AddressOf Me.OnAddSistemoneOperationCompleted
        End If
        Me.InvokeAsync("AddSistemone", New Object() {user, pwd, code, prog, sis_nome, sis_data, Sis_ora, Sis_note, Sistema}, Me.AddSistemoneOperationCompleted, userState)
    End Sub
    
    Private Sub OnAddSistemoneOperationCompleted(ByVal arg As Object)
        If (Not (Me.AddSistemoneCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent AddSistemoneCompleted(Me, New AddSistemoneCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' chiusi is a Boolean and is sent as an XML boolean; dataconfronto is text. The order is user,
    ''' pwd, code, prog, chiusi, dataconfronto.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lottoservice.example/ListaSistemoni", RequestNamespace:="http://lottoservice.example/", ResponseNamespace:="http://lottoservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ListaSistemoni(ByVal user As String, ByVal pwd As String, ByVal code As String, ByVal prog As String, ByVal chiusi As Boolean, ByVal dataconfronto As String) As String
        Dim results() As Object = Me.Invoke("ListaSistemoni", New Object() {user, pwd, code, prog, chiusi, dataconfronto})
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub ListaSistemoniAsync(ByVal user As String, ByVal pwd As String, ByVal code As String, ByVal prog As String, ByVal chiusi As Boolean, ByVal dataconfronto As String)
        Me.ListaSistemoniAsync(user, pwd, code, prog, chiusi, dataconfronto, Nothing)
    End Sub
    
    Public Overloads Sub ListaSistemoniAsync(ByVal user As String, ByVal pwd As String, ByVal code As String, ByVal prog As String, ByVal chiusi As Boolean, ByVal dataconfronto As String, ByVal userState As Object)
        If (Me.ListaSistemoniOperationCompleted Is Nothing) Then
            Me.ListaSistemoniOperationCompleted = AddressOf Me.OnListaSistemoniOperationCompleted
        End If
        Me.InvokeAsync("ListaSistemoni", New Object() {user, pwd, code, prog, chiusi, dataconfronto}, Me.ListaSistemoniOperationCompleted, userState)
    End Sub
    
    Private Sub OnListaSistemoniOperationCompleted(ByVal arg As Object)
        If (Not (Me.ListaSistemoniCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ListaSistemoniCompleted(Me, New ListaSistemoniCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' sis_id is a Double, which represents whole numbers exactly up to 2^53 (9007199254740992). An
    ''' identifier passed from an Integer or Long in that range arrives without loss. coxx follows
    ''' as a string.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lottoservice.example/ListaSchedine", RequestNamespace:="http://lottoservice.example/", ResponseNamespace:="http://lottoservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ListaSchedine(ByVal user As String, ByVal pwd As String, ByVal code As String, ByVal prog As String, ByVal sis_id As Double, ByVal coxx As String) As String
        Dim results() As Object = Me.Invoke("ListaSchedine", New Object() {user, pwd, code, prog, sis_id, coxx})
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub ListaSchedineAsync(ByVal user As String, ByVal pwd As String, ByVal code As String, ByVal prog As String, ByVal sis_id As Double, ByVal coxx As String)
        Me.ListaSchedineAsync(user, pwd, code, prog, sis_id, coxx, Nothing)
    End Sub
    
    Public Overloads Sub ListaSchedineAsync(ByVal user As String, ByVal pwd As String, ByVal code As String, ByVal prog As String, ByVal sis_id As Double, ByVal coxx As String, ByVal userState As Object)
        If (Me.ListaSchedineOperationCompleted Is Nothing) Then
            Me.ListaSchedineOperationCompleted = AddressOf Me.OnListaSchedineOperationCompleted
        End If
        Me.InvokeAsync("ListaSchedine", New Object() {user, pwd, code, prog, sis_id, coxx}, Me.ListaSchedineOperationCompleted, userState)
    End Sub
    
    Private Sub OnListaSchedineOperationCompleted(ByVal arg As Object)
        If (Not (Me.ListaSchedineCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ListaSchedineCompleted(Me, New ListaSchedineCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Same shape as InfoSistemone: four strings, then sis_id as a Double, returning the reply
    ''' text.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lottoservice.example/PrendiSchedina", RequestNamespace:="http://lottoservice.example/", ResponseNamespace:="http://lottoservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function PrendiSchedina(ByVal user As String, ByVal pwd As String, ByVal code As String, ByVal prog As String, ByVal sis_id As Double) As String
        Dim results() As Object = Me.Invoke("PrendiSchedina", New Object() {user, pwd, code, prog, sis_id})
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub PrendiSchedinaAsync(ByVal user As String, ByVal pwd As String, ByVal code As String, ByVal prog As String, ByVal sis_id As Double)
        Me.PrendiSchedinaAsync(user, pwd, code, prog, sis_id, Nothing)
    End Sub
    
    Public Overloads Sub PrendiSchedinaAsync(ByVal user As String, ByVal pwd As String, ByVal code As String, ByVal prog As String, ByVal sis_id As Double, ByVal userState As Object)
        If (Me.PrendiSchedinaOperationCompleted Is Nothing) Then
            Me.PrendiSchedinaOperationCompleted = AddressOf Me.OnPrendiSchedinaOperationCompleted
        End If
        Me.InvokeAsync("PrendiSchedina", New Object() {user, pwd, code, prog, sis_id}, Me.PrendiSchedinaOperationCompleted, userState)
    End Sub
    
    Private Sub OnPrendiSchedinaOperationCompleted(ByVal arg As Object)
        If (Not (Me.PrendiSchedinaCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent PrendiSchedinaCompleted(Me, New PrendiSchedinaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Shares the user, pwd, code, prog, sis_id list with PrendiSchedina; only the operation name
    ''' differs.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lottoservice.example/InfoSistemone", RequestNamespace:="http://lottoservice.example/", ResponseNamespace:="http://lottoservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function InfoSistemone(ByVal user As String, ByVal pwd As String, ByVal code As String, ByVal prog As String, ByVal sis_id As Double) As String
        Dim results() As Object = Me.Invoke("InfoSistemone", New Object() {user, pwd, code, prog, sis_id})
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub InfoSistemoneAsync(ByVal user As String, ByVal pwd As String, ByVal code As String, ByVal prog As String, ByVal sis_id As Double)
        Me.InfoSistemoneAsync(user, pwd, code, prog, sis_id, Nothing)
    End Sub
    
    Public Overloads Sub InfoSistemoneAsync(ByVal user As String, ByVal pwd As String, ByVal code As String, ByVal prog As String, ByVal sis_id As Double, ByVal userState As Object)
        If (Me.InfoSistemoneOperationCompleted Is Nothing) Then
            Me.InfoSistemoneOperationCompleted = AddressOf Me.OnInfoSistemoneOperationCompleted
        End If
        Me.InvokeAsync("InfoSistemone", New Object() {user, pwd, code, prog, sis_id}, Me.InfoSistemoneOperationCompleted, userState)
    End Sub
    
    Private Sub OnInfoSistemoneOperationCompleted(ByVal arg As Object)
        If (Not (Me.InfoSistemoneCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent InfoSistemoneCompleted(Me, New InfoSistemoneCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Takes no parameters. New Object(-1) {} is an array whose upper bound is -1, which means zero
    ''' elements, so the request wrapper has no child elements.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lottoservice.example/GetLastNews", RequestNamespace:="http://lottoservice.example/", ResponseNamespace:="http://lottoservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetLastNews() As String
        Dim results() As Object = Me.Invoke("GetLastNews", New Object(-1) {})
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub GetLastNewsAsync()
        Me.GetLastNewsAsync(Nothing)
    End Sub
    
    Public Overloads Sub GetLastNewsAsync(ByVal userState As Object)
        If (Me.GetLastNewsOperationCompleted Is Nothing) Then
            Me.GetLastNewsOperationCompleted = AddressOf Me.OnGetLastNewsOperationCompleted
        End If
        ' The async form sends the same empty argument array; the reply text arrives through
        ' GetLastNewsCompletedEventArgs.
        Me.InvokeAsync("GetLastNews", New Object(-1) {}, Me.GetLastNewsOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetLastNewsOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetLastNewsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetLastNewsCompleted(Me, New GetLastNewsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Returns a Boolean converted by CType. As with VeificaConcorso, a Nothing in results(0) would
    ''' read as False. DatiSistema is sent as one string after user, pwd, code and prog.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lottoservice.example/AggiungiPrevisioni", RequestNamespace:="http://lottoservice.example/", ResponseNamespace:="http://lottoservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function AggiungiPrevisioni(ByVal user As String, ByVal pwd As String, ByVal code As String, ByVal prog As String, ByVal DatiSistema As String) As Boolean
        Dim results() As Object = Me.Invoke("AggiungiPrevisioni", New Object() {user, pwd, code, prog, DatiSistema})
        Return CType(results(0),Boolean)
    End Function
    
    Public Overloads Sub AggiungiPrevisioniAsync(ByVal user As String, ByVal pwd As String, ByVal code As String, ByVal prog As String, ByVal DatiSistema As String)
        Me.AggiungiPrevisioniAsync(user, pwd, code, prog, DatiSistema, Nothing)
    End Sub
    
    Public Overloads Sub AggiungiPrevisioniAsync(ByVal user As String, ByVal pwd As String, ByVal code As String, ByVal prog As String, ByVal DatiSistema As String, ByVal userState As Object)
        If (Me.AggiungiPrevisioniOperationCompleted Is Nothing) Then
            Me.AggiungiPrevisioniOperationCompleted = AddressOf Me.OnAggiungiPrevisioniOperationCompleted
        End If
        Me.InvokeAsync("AggiungiPrevisioni", New Object() {user, pwd, code, prog, DatiSistema}, Me.AggiungiPrevisioniOperationCompleted, userState)
    End Sub
    
    Private Sub OnAggiungiPrevisioniOperationCompleted(ByVal arg As Object)
        If (Not (Me.AggiungiPrevisioniCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent AggiungiPrevisioniCompleted(Me, New AggiungiPrevisioniCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Four strings in the VerificaUser order user, pwd, code, prog, returning the service's text
    ''' unchanged.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lottoservice.example/InfoPrevisioni", RequestNamespace:="http://lottoservice.example/", ResponseNamespace:="http://lottoservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function InfoPrevisioni(ByVal user As String, ByVal pwd As String, ByVal code As String, ByVal prog As String) As String
        Dim results() As Object = Me.Invoke("InfoPrevisioni", New Object() {user, pwd, code, prog})
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub InfoPrevisioniAsync(ByVal user As String, ByVal pwd As String, ByVal code As String, ByVal prog As String)
        Me.InfoPrevisioniAsync(user, pwd, code, prog, Nothing)
    End Sub
    
    Public Overloads Sub InfoPrevisioniAsync(ByVal user As String, ByVal pwd As String, ByVal code As String, ByVal prog As String, ByVal userState As Object)
        If (Me.InfoPrevisioniOperationCompleted Is Nothing) Then
            Me.InfoPrevisioniOperationCompleted = AddressOf Me.OnInfoPrevisioniOperationCompleted
        End If
        Me.InvokeAsync("InfoPrevisioni", New Object() {user, pwd, code, prog}, Me.InfoPrevisioniOperationCompleted, userState)
    End Sub
    
    Private Sub OnInfoPrevisioniOperationCompleted(ByVal arg As Object)
        If (Not (Me.InfoPrevisioniCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent InfoPrevisioniCompleted(Me, New InfoPrevisioniCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' A Sub taking one string. With no return value, a successful call is known only because no
    ''' exception was thrown.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lottoservice.example/AggNow", RequestNamespace:="http://lottoservice.example/", ResponseNamespace:="http://lottoservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub AggNow(ByVal valore As String)
        Me.Invoke("AggNow", New Object() {valore})
    End Sub
    
    Public Overloads Sub AggNowAsync(ByVal valore As String)
        Me.AggNowAsync(valore, Nothing)
    End Sub
    
    Public Overloads Sub AggNowAsync(ByVal valore As String, ByVal userState As Object)
        If (Me.AggNowOperationCompleted Is Nothing) Then
            Me.AggNowOperationCompleted = AddressOf Me.OnAggNowOperationCompleted
        End If
        Me.InvokeAsync("AggNow", New Object() {valore}, Me.AggNowOperationCompleted, userState)
    End Sub
    
    Private Sub OnAggNowOperationCompleted(ByVal arg As Object)
        If (Not (Me.AggNowCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent AggNowCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' dati is passed as an object and serialized to XML by the proxy's serializer, with code after
    ''' it. The reply is cast to Boolean, where a Nothing result reads as False.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lottoservice.example/AddSuperEnalotto", RequestNamespace:="http://lottoservice.example/", ResponseNamespace:="http://lottoservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function AddSuperEnalotto(ByVal dati As mrsp, ByVal code As String) As Boolean
        Dim results() As Object = Me.Invoke("AddSuperEnalotto", New Object() {dati, code})
        Return CType(results(0),Boolean)
    End Function
    
    Public Overloads Sub AddSuperEnalottoAsync(ByVal dati As mrsp, ByVal code As String)
        Me.AddSuperEnalottoAsync(dati, code, Nothing)
    End Sub
    
    Public Overloads Sub AddSuperEnalottoAsync(ByVal dati As mrsp, ByVal code As String, ByVal userState As Object)
        If (Me.AddSuperEnalottoOperationCompleted Is Nothing) Then
            Me.AddSuperEnalottoOperationCompleted = AddressOf Me.OnAddSuperEnalottoOperationCompleted
        End If
        Me.InvokeAsync("AddSuperEnalotto", New Object() {dati, code}, Me.AddSuperEnalottoOperationCompleted, userState)
    End Sub
    
    Private Sub OnAddSuperEnalottoOperationCompleted(ByVal arg As Object)
        If (Not (Me.AddSuperEnalottoCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent AddSuperEnalottoCompleted(Me, New AddSuperEnalottoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Takes the same daconc, daanno Integers as GetCombinazioni, followed by a code string.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lottoservice.example/GetCombinazioniSE", RequestNamespace:="http://lottoservice.example/", ResponseNamespace:="http://lottoservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetCombinazioniSE(ByVal daconc As Integer, ByVal daanno As Integer, ByVal code As String) As String
        Dim results() As Object = Me.Invoke("GetCombinazioniSE", New Object() {daconc, daanno, code})
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub GetCombinazioniSEAsync(ByVal daconc As Integer, ByVal daanno As Integer, ByVal code As String)
        Me.GetCombinazioniSEAsync(daconc, daanno, code, Nothing)
    End Sub
    
    Public Overloads Sub GetCombinazioniSEAsync(ByVal daconc As Integer, ByVal daanno As Integer, ByVal code As String, ByVal userState As Object)
        If (Me.GetCombinazioniSEOperationCompleted Is Nothing) Then
            Me.GetCombinazioniSEOperationCompleted = AddressOf Me.OnGetCombinazioniSEOperationCompleted
        End If
        Me.InvokeAsync("GetCombinazioniSE", New Object() {daconc, daanno, code}, Me.GetCombinazioniSEOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetCombinazioniSEOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetCombinazioniSECompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetCombinazioniSECompleted(Me, New GetCombinazioniSECompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Same shape as AddSuperEnalotto and AddLotto: one typed object plus code, with a Boolean
    ''' reply. Only the object's type and the operation name differ.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lottoservice.example/Add10eLotto", RequestNamespace:="http://lottoservice.example/", ResponseNamespace:="http://lottoservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function Add10eLotto(ByVal dati As mr10elotto, ByVal code As String) As Boolean
        Dim results() As Object = Me.Invoke("Add10eLotto", New Object() {dati, code})
        Return CType(results(0),Boolean)
    End Function
    
    Public Overloads Sub Add10eLottoAsync(ByVal dati As mr10elotto, ByVal code As String)
        Me.Add10eLottoAsync(dati, code, Nothing)
    End Sub
    
    Public Overloads Sub Add10eLottoAsync(ByVal dati As mr10elotto, ByVal code As String, ByVal userState As Object)
        If (Me.Add10eLottoOperationCompleted Is Nothing) Then
            Me.Add10eLottoOperationCompleted = AddressOf Me.OnAdd10eLottoOperationCompleted
        End If
        Me.InvokeAsync("Add10eLotto", New Object() {dati, code}, Me.Add10eLottoOperationCompleted, userState)
    End Sub
    
    Private Sub OnAdd10eLottoOperationCompleted(ByVal arg As Object)
        If (Not (Me.Add10eLottoCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent Add10eLottoCompleted(Me, New Add10eLottoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends an mrlotto object and code, then casts the first result to Boolean.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lottoservice.example/AddLotto", RequestNamespace:="http://lottoservice.example/", ResponseNamespace:="http://lottoservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function AddLotto(ByVal dati As mrlotto, ByVal code As String) As Boolean
        Dim results() As Object = Me.Invoke("AddLotto", New Object() {dati, code})
        Return CType(results(0),Boolean)
    End Function
    
    Public Overloads Sub AddLottoAsync(ByVal dati As mrlotto, ByVal code As String)
        Me.AddLottoAsync(dati, code, Nothing)
    End Sub
    
    Public Overloads Sub AddLottoAsync(ByVal dati As mrlotto, ByVal code As String, ByVal userState As Object)
        If (Me.AddLottoOperationCompleted Is Nothing) Then
            Me.AddLottoOperationCompleted = AddressOf Me.OnAddLottoOperationCompleted
        End If
        Me.InvokeAsync("AddLotto", New Object() {dati, code}, Me.AddLottoOperationCompleted, userState)
    End Sub
    
    Private Sub OnAddLottoOperationCompleted(ByVal arg As Object)
        If (Not (Me.AddLottoCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent AddLottoCompleted(Me, New AddLottoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' A Sub taking data and code as strings; the proxy does no date conversion on data. Feedback
    ''' comes only from exceptions.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lottoservice.example/Calcola10eLotto", RequestNamespace:="http://lottoservice.example/", ResponseNamespace:="http://lottoservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub Calcola10eLotto(ByVal data As String, ByVal code As String)
        Me.Invoke("Calcola10eLotto", New Object() {data, code})
    End Sub
    
    Public Overloads Sub Calcola10eLottoAsync(ByVal data As String, ByVal code As String)
        Me.Calcola10eLottoAsync(data, code, Nothing)
    End Sub
    
    Public Overloads Sub Calcola10eLottoAsync(ByVal data As String, ByVal code As String, ByVal userState As Object)
        If (Me.Calcola10eLottoOperationCompleted Is Nothing) Then
            Me.Calcola10eLottoOperationCompleted = AddressOf Me.OnCalcola10eLottoOperationCompleted
        End If
        Me.InvokeAsync("Calcola10eLotto", New Object() {data, code}, Me.Calcola10eLottoOperationCompleted, userState)
    End Sub
    
    Private Sub OnCalcola10eLottoOperationCompleted(ByVal arg As Object)
        If (Not (Me.Calcola10eLottoCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Completion without Results, because Calcola10eLotto returns nothing.
            RaiseEvent Calcola10eLottoCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Forwards to the base method, which looks up the outstanding async call by this userState.
    ''' Each concurrent call therefore needs its own state object if it is to be cancelled on its
    ''' own. Calling through a base-typed reference reaches the same base method.
    ''' </summary>
    Public Shadows Sub CancelAsync(ByVal userState As Object)
        MyBase.CancelAsync(userState)
    End Sub
    
    ''' <summary>
    ''' Decides whether an endpoint counts as local. The text must parse as an absolute URI, its
    ''' host must read localhost in any letter case, and its port must be 1024 or higher. Examples:
    ''' localhost on port 8080 gives True. An http URL for localhost with no port uses 80 and gives
    ''' False. A numeric loopback address or the machine's name gives False, because only the host
    ''' text is compared.
    ''' </summary>
    Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
        ' Nothing and String.Empty are reported as not local without any parsing.
        If ((url Is Nothing)  _
                    OrElse (url Is String.Empty)) Then
            Return false
        End If
        ' The Uri constructor throws UriFormatException for relative or malformed text. The
        ' exception reaches the constructor or Url setter that called this method.
        Dim wsUri As System.Uri = New System.Uri(url)
        ' Port is the explicit port, or the scheme's default when none is written (80 for http,
        ' 443 for https). So a default-port localhost URL fails the 1024 test.
        If ((wsUri.Port >= 1024)  _
                    AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
            Return true
        End If
        Return false
    End Function
End Class
