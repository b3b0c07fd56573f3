Imports System.ComponentModel
Imports System.Web.Services
Imports System.Xml.Serialization


'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5483"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 WebServiceBindingAttribute(Name:="Service1Soap", [Namespace]:="http://tempuri.org/")>  _
Public Class Service1
    Inherits Protocols.SoapHttpClientProtocol
    
    Public Sub New()
        MyBase.New
        Me.Url = "http://localhost:8080/Service1.asmx"
    End Sub
    
    Public Event HelloWorldCompleted As HelloWorldCompletedEventHandler
    
    <Protocols.SoapDocumentMethodAttribute("http://tempuri.org/HelloWorld")>  _
    Public Function HelloWorld() As String
        Return CType(Me.Invoke("HelloWorld", New Object(-1) {})(0),String)
    End Function
    
    Public Sub HelloWorldAsync(Optional ByVal userState As Object = Nothing)
        Me.InvokeAsync("HelloWorld", New Object(-1) {}, AddressOf Me.OnHelloWorldOperationCompleted, userState)
    End Sub
    
    Private Sub OnHelloWorldOperationCompleted(ByVal arg As Object)
        Dim invokeArgs = CType(arg,Protocols.InvokeCompletedEventArgs)
        RaiseEvent HelloWorldCompleted(Me, New HelloWorldCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
    End Sub
    
    Public Event XMLDataSetCompleted As XMLDataSetCompletedEventHandler
    
    <Protocols.SoapDocumentMethodAttribute("http://tempuri.org/XMLDataSet")>  _
    Public Function XMLDataSet(ByVal xml As String) As System.Data.DataSet
        Return CType(Me.Invoke("XMLDataSet", New Object() {xml})(0),System.Data.DataSet)
    End Function
    
    Public Sub XMLDataSetAsync(ByVal xml As String, Optional ByVal userState As Object = Nothing)
        Me.InvokeAsync("XMLDataSet", New Object() {xml}, AddressOf Me.OnXMLDataSetOperationCompleted, userState)
    End Sub
    
    Private Sub OnXMLDataSetOperationCompleted(ByVal arg As Object)
        Dim invokeArgs = CType(arg,Protocols.InvokeCompletedEventArgs)
        RaiseEvent XMLDataSetCompleted(Me, New XMLDataSetCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
    End Sub
    
    Public Event XMLDataSet2Completed As XMLDataSet2CompletedEventHandler
    
    <Protocols.SoapDocumentMethodAttribute("http://tempuri.org/XMLDataSet2")>  _
    Public Function XMLDataSet2(ByVal xml As String) As System.Data.DataSet
        Return CType(Me.Invoke("XMLDataSet2", New Object() {xml})(0),System.Data.DataSet)
    End Function
    
    Public Sub XMLDataSet2Async(ByVal xml As String, Optional ByVal userState As Object = Nothing)
        Me.InvokeAsync("XMLDataSet2", New Object() {xml}, AddressOf Me.OnXMLDataSet2OperationCompleted, userState)
    End Sub
    
    Private Sub OnXMLDataSet2OperationCompleted(ByVal arg As Object)
        Dim invokeArgs = CType(arg,Protocols.InvokeCompletedEventArgs)
        RaiseEvent XMLDataSet2Completed(Me, New XMLDataSet2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
    End Sub
    
    Public Event XMLDataSet41Completed As XMLDataSet41CompletedEventHandler
    
    <Protocols.SoapDocumentMethodAttribute("http://tempuri.org/XMLDataSet41")>  _
    Public Function XMLDataSet41(ByVal xml As String) As System.Data.DataSet
        Return CType(Me.Invoke("XMLDataSet41", New Object() {xml})(0),System.Data.DataSet)
    End Function
    
    Public Sub XMLDataSet41Async(ByVal xml As String, Optional ByVal userState As Object = Nothing)
        Me.InvokeAsync("XMLDataSet41", New Object() {xml}, AddressOf Me.OnXMLDataSet41OperationCompleted, userState)
    End Sub
    
    Private Sub OnXMLDataSet41OperationCompleted(ByVal arg As Object)
        Dim invokeArgs = CType(arg,Protocols.InvokeCompletedEventArgs)
        RaiseEvent XMLDataSet41Completed(Me, New XMLDataSet41CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
    End Sub
    
    Public Event GetEmplCompleted As GetEmplCompletedEventHandler
    
    <Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetEmpl")>  _
    Public Function GetEmpl() As System.Data.DataSet
        Return CType(Me.Invoke("GetEmpl", New Object(-1) {})(0),System.Data.DataSet)
    End Function
    
    Public Sub GetEmplAsync(Optional ByVal userState As Object = Nothing)
        Me.InvokeAsync("GetEmpl", New Object(-1) {}, AddressOf Me.OnGetEmplOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetEmplOperationCompleted(ByVal arg As Object)
        Dim invokeArgs = CType(arg,Protocols.InvokeCompletedEventArgs)
        RaiseEvent GetEmplCompleted(Me, New GetEmplCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
    End Sub
    
    Public Event GetEmpl2Completed As GetEmpl2CompletedEventHandler
    
    <Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetEmpl2")>  _
    Public Function GetEmpl2(ByVal id As Integer) As System.Data.DataSet
        Return CType(Me.Invoke("GetEmpl2", New Object() {id})(0),System.Data.DataSet)
    End Function
    
    Public Sub GetEmpl2Async(ByVal id As Integer, Optional ByVal userState As Object = Nothing)
        Me.InvokeAsync("GetEmpl2", New Object() {id}, AddressOf Me.OnGetEmpl2OperationCompleted, userState)
    End Sub
    
    Private Sub OnGetEmpl2OperationCompleted(ByVal arg As Object)
        Dim invokeArgs = CType(arg,Protocols.InvokeCompletedEventArgs)
        RaiseEvent GetEmpl2Completed(Me, New GetEmpl2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
    End Sub
    
    Public Event UpdateEmplCompleted As UpdateEmplCompletedEventHandler
    
    <Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateEmpl")>  _
    Public Function UpdateEmpl(ByVal ds As System.Data.DataSet) As System.Data.DataSet
        Return CType(Me.Invoke("UpdateEmpl", New Object() {ds})(0),System.Data.DataSet)
    End Function
    
    Public Sub UpdateEmplAsync(ByVal ds As System.Data.DataSet, Optional ByVal userState As Object = Nothing)
        Me.InvokeAsync("UpdateEmpl", New Object() {ds}, AddressOf Me.OnUpdateEmplOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateEmplOperationCompleted(ByVal arg As Object)
        Dim invokeArgs = CType(arg,Protocols.InvokeCompletedEventArgs)
        RaiseEvent UpdateEmplCompleted(Me, New UpdateEmplCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
    End Sub
    
    Public Event UpdateDACompleted As UpdateDACompletedEventHandler
    
    <Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateDA")>  _
    Public Function UpdateDA(ByVal ds As System.Data.DataSet) As System.Data.DataSet
        Return CType(Me.Invoke("UpdateDA", New Object() {ds})(0),System.Data.DataSet)
    End Function
    
    Public Sub UpdateDAAsync(ByVal ds As System.Data.DataSet, Optional ByVal userState As Object = Nothing)
        Me.InvokeAsync("UpdateDA", New Object() {ds}, AddressOf Me.OnUpdateDAOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateDAOperationCompleted(ByVal arg As Object)
        Dim invokeArgs = CType(arg,Protocols.InvokeCompletedEventArgs)
        RaiseEvent UpdateDACompleted(Me, New UpdateDACompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
    End Sub
    
    Public Event BazaPostojiCompleted As BazaPostojiCompletedEventHandler
    
    <Protocols.SoapDocumentMethodAttribute("http://tempuri.org/BazaPostoji")>  _
    Public Function BazaPostoji(ByVal naziv As String) As Integer
        Return CType(Me.Invoke("BazaPostoji", New Object() {naziv})(0),Integer)
    End Function
    
    Public Sub BazaPostojiAsync(ByVal naziv As String, Optional ByVal userState As Object = Nothing)
        Me.InvokeAsync("BazaPostoji", New Object() {naziv}, AddressOf Me.OnBazaPostojiOperationCompleted, userState)
    End Sub
    
    Private Sub OnBazaPostojiOperationCompleted(ByVal arg As Object)
        Dim invokeArgs = CType(arg,Protocols.InvokeCompletedEventArgs)
        RaiseEvent BazaPostojiCompleted(Me, New BazaPostojiCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
    End Sub
    
    Public Event obaviSQLkomanduCompleted As obaviSQLkomanduCompletedEventHandler
    
    <Protocols.SoapDocumentMethodAttribute("http://tempuri.org/obaviSQLkomandu")>  _
    Public Function obaviSQLkomandu(ByVal sql As String) As Integer
        Return CType(Me.Invoke("obaviSQLkomandu", New Object() {sql})(0),Integer)
    End Function
    
    Public Sub obaviSQLkomanduAsync(ByVal sql As String, Optional ByVal userState As Object = Nothing)
        Me.InvokeAsync("obaviSQLkomandu", New Object() {sql}, AddressOf Me.OnobaviSQLkomanduOperationCompleted, userState)
    End Sub
    
    Private Sub OnobaviSQLkomanduOperationCompleted(ByVal arg As Object)
        Dim invokeArgs = CType(arg,Protocols.InvokeCompletedEventArgs)
        RaiseEvent obaviSQLkomanduCompleted(Me, New obaviSQLkomanduCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
    End Sub
    
    Public Event GetEmpl3Completed As GetEmpl3CompletedEventHandler
    
    <Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetEmpl3")>  _
    Public Function GetEmpl3(ByVal firmaID As Integer) As System.Data.DataSet
        Return CType(Me.Invoke("GetEmpl3", New Object() {firmaID})(0),System.Data.DataSet)
    End Function
    
    Public Sub GetEmpl3Async(ByVal firmaID As Integer, Optional ByVal userState As Object = Nothing)
        Me.InvokeAsync("GetEmpl3", New Object() {firmaID}, AddressOf Me.OnGetEmpl3OperationCompleted, userState)
    End Sub
    
    Private Sub OnGetEmpl3OperationCompleted(ByVal arg As Object)
        Dim invokeArgs = CType(arg,Protocols.InvokeCompletedEventArgs)
        RaiseEvent GetEmpl3Completed(Me, New GetEmpl3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
    End Sub
    
    Public Event GetFirmeCompleted As GetFirmeCompletedEventHandler
    
    <Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFirme")>  _
    Public Function GetFirme() As System.Data.DataSet
        Return CType(Me.Invoke("GetFirme", New Object(-1) {})(0),System.Data.DataSet)
    End Function
    
    Public Sub GetFirmeAsync(Optional ByVal userState As Object = Nothing)
        Me.InvokeAsync("GetFirme", New Object(-1) {}, AddressOf Me.OnGetFirmeOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetFirmeOperationCompleted(ByVal arg As Object)
        Dim invokeArgs = CType(arg,Protocols.InvokeCompletedEventArgs)
        RaiseEvent GetFirmeCompleted(Me, New GetFirmeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
    End Sub
    
    Public Event GetEmpl4Completed As GetEmpl4CompletedEventHandler
    
    <Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetEmpl4")>  _
    Public Function GetEmpl4(ByVal prezime As String) As System.Data.DataSet
        Return CType(Me.Invoke("GetEmpl4", New Object() {prezime})(0),System.Data.DataSet)
    End Function
    
    Public Sub GetEmpl4Async(ByVal prezime As String, Optional ByVal userState As Object = Nothing)
        Me.InvokeAsync("GetEmpl4", New Object() {prezime}, AddressOf Me.OnGetEmpl4OperationCompleted, userState)
    End Sub
    
    Private Sub OnGetEmpl4OperationCompleted(ByVal arg As Object)
        Dim invokeArgs = CType(arg,Protocols.InvokeCompletedEventArgs)
        RaiseEvent GetEmpl4Completed(Me, New GetEmpl4CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
    End Sub
    
    Public Shadows Sub CancelAsync(ByVal userState As Object)
        MyBase.CancelAsync(userState)
    End Sub
End Class

Public Delegate Sub HelloWorldCompletedEventHandler(ByVal sender As Object, ByVal e As HelloWorldCompletedEventArgs)
Public Delegate Sub XMLDataSetCompletedEventHandler(ByVal sender As Object, ByVal e As XMLDataSetCompletedEventArgs)
Public Delegate Sub XMLDataSet2CompletedEventHandler(ByVal sender As Object, ByVal e As XMLDataSet2CompletedEventArgs)
Public Delegate Sub XMLDataSet41CompletedEventHandler(ByVal sender As Object, ByVal e As XMLDataSet41CompletedEventArgs)
Public Delegate Sub GetEmplCompletedEventHandler(ByVal sender As Object, ByVal e As GetEmplCompletedEventArgs)
Public Delegate Sub GetEmpl2CompletedEventHandler(ByVal sender As Object, ByVal e As GetEmpl2CompletedEventArgs)
Public Delegate Sub UpdateEmplCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateEmplCompletedEventArgs)
Public Delegate Sub UpdateDACompletedEventHandler(ByVal sender As Object, ByVal e As UpdateDACompletedEventArgs)
Public Delegate Sub BazaPostojiCompletedEventHandler(ByVal sender As Object, ByVal e As BazaPostojiCompletedEventArgs)
Public Delegate Sub obaviSQLkomanduCompletedEventHandler(ByVal sender As Object, ByVal e As obaviSQLkomanduCompletedEventArgs)
Public Delegate Sub GetEmpl3CompletedEventHandler(ByVal sender As Object, ByVal e As GetEmpl3CompletedEventArgs)
Public Delegate Sub GetFirmeCompletedEventHandler(ByVal sender As Object, ByVal e As GetFirmeCompletedEventArgs)
Public Delegate Sub GetEmpl4CompletedEventHandler(ByVal sender As Object, ByVal e As GetEmpl4CompletedEventArgs)

''' <summary>
''' Carries the outcome of the HelloWorld asynchronous call to its completion handler. The base
''' class keeps the error, the cancel flag and the caller's state, and this class adds the reply
''' text. DebuggerStepThrough makes the debugger step over these members, and DesignerCategory
''' "code" makes Visual Studio open the file in the code editor rather than a designer.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5483"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class HelloWorldCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Holds the values returned by the call. Only index 0 is ever read. The array is kept by
    ''' reference, so any later change to its contents shows up in Result.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' The constructor is Friend, so only code in the same assembly can build these objects,
    ''' and handlers outside it only receive them.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' The base constructor stores exception, cancelled and userState, which Error,
        ' Cancelled and UserState then expose and which RaiseExceptionIfNecessary checks.
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            ' This check must run before results is indexed. If Error is set, it throws a
            ' TargetInvocationException that wraps the error. If Cancelled is true, it throws
            ' an InvalidOperationException. Either way, a failed or cancelled call never
            ' reaches the array.
            Me.RaiseExceptionIfNecessary
            ' CType from Object to String follows Visual Basic conversion rules, so a boxed
            ' Integer 5 comes back as "5" and Nothing stays Nothing. A results array that is
            ' Nothing or empty throws here instead.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5483"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class XMLDataSetCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Follows the same pattern as the class above, but the first returned value is a DataSet,
    ''' read through Result.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As System.Data.DataSet
        Get
            Me.RaiseExceptionIfNecessary
            ' CType to a reference type such as DataSet throws InvalidCastException when the
            ' element is some other type. Nothing passes through unchanged, so handlers should
            ' test the returned DataSet for Nothing before using its tables.
            Return CType(Me.results(0),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5483"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class XMLDataSet2CompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Same shape as XMLDataSetCompletedEventArgs, but it belongs to the XMLDataSet2 call.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As System.Data.DataSet
        Get
            Me.RaiseExceptionIfNecessary
            ' Reading Result on a call that failed or was cancelled throws here rather than
            ' returning Nothing.
            Return CType(Me.results(0),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5483"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class XMLDataSet41CompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Completion arguments for the XMLDataSet41 call, also typed as a DataSet.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As System.Data.DataSet
        Get
            Me.RaiseExceptionIfNecessary
            ' Each access repeats the error check and the cast. Nothing is cached, so a
            ' handler can store the value once in a local instead.
            Return CType(Me.results(0),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5483"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetEmplCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Passes the DataSet from GetEmpl to its completion handler, together with the base
    ''' class's error, cancel and state values.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As System.Data.DataSet
        Get
            Me.RaiseExceptionIfNecessary
            ' Index 0 is the only slot read. Any further elements in results are ignored.
            Return CType(Me.results(0),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5483"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetEmpl2CompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Completion arguments for GetEmpl2, built the same way as GetEmplCompletedEventArgs.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As System.Data.DataSet
        Get
            Me.RaiseExceptionIfNecessary
            ' Throws before casting when Error or Cancelled is set, so code after this read in
            ' a handler only runs for a completed call.
            Return CType(Me.results(0),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5483"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class UpdateEmplCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' The result of UpdateEmpl is a DataSet, not a count or a status flag. Handlers read the
    ''' returned data from it.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As System.Data.DataSet
        Get
            Me.RaiseExceptionIfNecessary
            ' A cast failure here surfaces as an InvalidCastException from Result, not through
            ' Error.
            Return CType(Me.results(0),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5483"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class UpdateDACompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Completion arguments for UpdateDA, which also returns a DataSet.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As System.Data.DataSet
        Get
            Me.RaiseExceptionIfNecessary
            ' The same check-then-cast sequence as the other DataSet results. It throws on
            ' error or cancellation and yields Nothing if the slot holds Nothing.
            Return CType(Me.results(0),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5483"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class BazaPostojiCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Completion arguments for BazaPostoji, whose single result is an Integer rather than a
    ''' DataSet.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' CType from Object to Integer turns Nothing into 0, so a missing value reads the
            ' same as a returned zero. A boxed String "1" converts to 1, while a non-numeric
            ' string throws InvalidCastException.
            Return CType(Me.results(0),Integer)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5483"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class obaviSQLkomanduCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Completion arguments for obaviSQLkomandu, which also hands back one Integer.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' Uses the same conversion as BazaPostoji: Nothing becomes 0, and a boxed Long
            ' that fits in an Integer converts without error.
            Return CType(Me.results(0),Integer)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5483"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetEmpl3CompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Completion arguments for GetEmpl3, returning a DataSet like the other GetEmpl variants.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As System.Data.DataSet
        Get
            Me.RaiseExceptionIfNecessary
            ' UserState from the base class lets a handler tell which of several overlapping
            ' GetEmpl3 calls this result belongs to.
            Return CType(Me.results(0),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5483"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetFirmeCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Completion arguments for GetFirme, whose result is a DataSet.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As System.Data.DataSet
        Get
            Me.RaiseExceptionIfNecessary
            ' Throws on failure or cancellation. Otherwise it returns the DataSet in index 0
            ' without copying it, so changes the handler makes affect that same object.
            Return CType(Me.results(0),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5483"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetEmpl4CompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Completion arguments for GetEmpl4, the last DataSet-returning call in this group.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As System.Data.DataSet
        Get
            Me.RaiseExceptionIfNecessary
            ' Like every Result here, it depends on the results array having at least one
            ' element once the error and cancel checks pass.
            Return CType(Me.results(0),System.Data.DataSet)
        End Get
    End Property
End Class
