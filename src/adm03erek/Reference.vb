Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace adm03erek
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class uiMstERekanan_OpenRowMasterCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the values the call produced, in the same order the synchronous OpenRowMaster
        ''' method reads them: slot 0 is the Boolean return value and slot 1 is the DataSet that
        ''' came back for the ByRef parameter. Both properties index into this array without
        ''' checking its length, so an array shorter than two elements makes reading dataset throw
        ''' IndexOutOfRangeException.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend limits construction to this assembly.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class keeps the exception, the cancelled flag and the user state.
            ' RaiseExceptionIfNecessary later checks these values, so they must be set here before
            ' either property is read.
            MyBase.New(exception, cancelled, userState)
            ' This stores the caller's array itself, not a copy, so later changes to it show
            ' through both properties.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' This throws if the call failed or was cancelled, so the result can only be read
                ' from a call that completed. Reading results before this check would return
                ' values from a failed call.
                Me.RaiseExceptionIfNecessary
                ' Slot 0 holds the call's Boolean result. With Option Strict Off, an element of
                ' Nothing converts to False rather than throwing.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property dataset() As System.Data.DataSet
            Get
                ' Each property runs its own check because a handler may read dataset without ever
                ' reading Result, and it must not get slot 1 from a failed or cancelled call.
                Me.RaiseExceptionIfNecessary
                ' Slot 1 holds the returned DataSet. Nothing stays Nothing, and any other type
                ' throws InvalidCastException.
                Return CType(Me.results(1),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub uiMstERekanan_OpenRowMasterCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstERekanan_OpenRowMasterCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub HelloWorldCompletedEventHandler(ByVal sender As Object, ByVal e As HelloWorldCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub uiMstERekanan_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstERekanan_SaveCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub uiMstERekanan_DeleteRowCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstERekanan_DeleteRowCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub DataFillCompletedEventHandler(ByVal sender As Object, ByVal e As DataFillCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub DataFillLimitCompletedEventHandler(ByVal sender As Object, ByVal e As DataFillLimitCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub DataFillPageCompletedEventHandler(ByVal sender As Object, ByVal e As DataFillPageCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="wsADM03EREKSoap", [Namespace]:="http://tempuri.org/")>  _
    Partial Public Class wsADM03EREK
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/uiMstERekanan_Save", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function uiMstERekanan_Save(ByRef id As String, ByRef dataset As System.Data.DataSet, ByVal username As String) As Boolean
            ' Invoke sends the three values in this order, and the order must match the parameters
            ' the service expects. The returned array puts the return value first, followed by the
            ' ByRef parameters id and dataset in the order they are declared. username is ByVal,
            ' so it is not returned. If the server sends back a SOAP fault, Invoke throws before
            ' the next lines run, and the caller's id and dataset stay unchanged.
            Dim results() As Object = Me.Invoke("uiMstERekanan_Save", New Object() {id, dataset, username})
            ' Overwrites the caller's id with the value from the server. For example, a caller who
            ' passes an empty id can read back the id the server assigned. A Nothing element stays
            ' Nothing.
            id = CType(results(1),String)
            ' This replaces the caller's variable with a new DataSet rather than merging into the
            ' old one. Any other reference the caller kept still points to the DataSet that was
            ' sent.
            dataset = CType(results(2),System.Data.DataSet)
            ' Slot 0 is the success flag. Under Option Strict Off, a Nothing element converts to
            ' False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/uiMstERekanan_DeleteRow", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function uiMstERekanan_DeleteRow(ByVal id As String, ByVal username As String) As Boolean
            ' Both parameters are ByVal, so only the return value comes back, and slot 0 is the
            ' only element read.
            Dim results() As Object = Me.Invoke("uiMstERekanan_DeleteRow", New Object() {id, username})
            ' False is returned exactly as the server reported it, and no exception is raised for
            ' it. Callers must check this value to detect that the delete was refused.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/uiMstERekanan_OpenRowMaster", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function uiMstERekanan_OpenRowMaster(ByRef dataset As System.Data.DataSet, ByVal channel_id As String, ByVal rekananevaluation_id As String) As Boolean
            ' The DataSet is sent to the server as a request value and also read back as a ByRef
            ' result. A caller may pass Nothing and receive the filled set in return.
            Dim results() As Object = Me.Invoke("uiMstERekanan_OpenRowMaster", New Object() {dataset, channel_id, rekananevaluation_id})
            ' dataset is the only ByRef parameter, so it sits in slot 1. This is the same layout
            ' the OpenRowMaster completed-event arguments expect.
            dataset = CType(results(1),System.Data.DataSet)
            ' This Boolean is the same value the Result property of the completed-event arguments
            ' returns for this operation.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DataFillPage", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DataFillPage(ByRef dataset As System.Data.DataSet, ByVal storedprocedure As String, ByVal criteria As String, ByVal page As Integer, ByVal pagesize As Integer, ByVal channel_id As String) As Boolean
            ' The storedprocedure name and the criteria text go to the server unchanged. page and
            ' pagesize are not range-checked here, so zero or negative values reach the service
            ' exactly as given.
            Dim results() As Object = Me.Invoke("DataFillPage", New Object() {dataset, storedprocedure, criteria, page, pagesize, channel_id})
            ' As with the other fill calls, the DataSet from the server replaces the caller's
            ' variable. Rows are not appended to the set that was passed in.
            dataset = CType(results(1),System.Data.DataSet)
            ' The caller sees only this flag, so an empty page and a failed fill can only be told
            ' apart by what the server returns here.
            Return CType(results(0),Boolean)
        End Function
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class HelloWorldCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Unlike the OpenRowMaster arguments, this class keeps no results array. A handler can
        ''' read only Error, Cancelled and UserState.
        ''' </summary>
        Friend Sub New(ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base constructor records the outcome. A non-Nothing exception makes Error report
            ' the failure of the call.
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class uiMstERekanan_SaveCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' No result values are stored, so a handler cannot read the Boolean or the id that the
        ''' synchronous Save returns. It can only learn whether the call failed or was cancelled.
        ''' </summary>
        Friend Sub New(ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' userState is passed through unchanged, so a handler can use it to tell concurrent
            ' calls apart.
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class uiMstERekanan_DeleteRowCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The Boolean from the delete is not stored here. From these arguments alone, a refused
        ''' delete looks the same as a successful one.
        ''' </summary>
        Friend Sub New(ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The cancelled flag given here becomes the Cancelled property that handlers check.
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class DataFillCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This class carries no DataSet. A handler must get the filled data some other way than
        ''' from these arguments.
        ''' </summary>
        Friend Sub New(ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base constructor stores the error, the cancellation flag and the user state, and
            ' nothing else.
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class DataFillLimitCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' As with the other fill arguments, only the completion status is kept and no results
        ''' array exists.
        ''' </summary>
        Friend Sub New(ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The exception passed in is kept as Error, and it is not raised at this point.
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class DataFillPageCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' No page data is kept, so the DataSet that the synchronous DataFillPage returns is not
        ''' available from these arguments.
        ''' </summary>
        Friend Sub New(ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Only the error, the cancellation flag and the caller's state object are recorded for
            ' the handler.
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class
    
End Namespace
