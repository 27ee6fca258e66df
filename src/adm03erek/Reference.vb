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
        
        Private results() As Object
        
        ''' <summary>
        ''' Friend limits construction to this assembly.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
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
    
End Namespace
