' Carries the outcome of each asynchronous web service call to its completion event handler. Every
' class here receives the raw results array, the error, the cancellation flag and the caller's
' state through a Friend constructor, then exposes element 0 of that array as a typed Result.
' AsyncCompletedEventArgs, the base class, keeps Error, Cancelled and UserState. Result calls
' RaiseExceptionIfNecessary before it casts, so a handler must either check Error and Cancelled
' first or catch the exception that reading Result throws. The classes share no state, and each
' instance holds only its own array reference. Some Result properties return an array of result
' objects, and others return one object.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

''' <summary>
''' Completion data for the asynchronous upsert call. A handler reads an UpsertResult array from
''' Result once the base-class checks have passed.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class upsertCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Raw payload of the finished call, as an object array. Result reads only element 0, so any
    ''' further elements are kept but never exposed.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend, so only code inside this assembly can build an instance. The exception, cancelled
    ''' and userState arguments go straight to the base class, which exposes them as Error,
    ''' Cancelled and UserState.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Keeps the caller's array reference, not a copy, so a later write to element 0 by whoever
        ' built the array would show through Result.
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As UpsertResult()
        Get
            ' Throws before any cast when the call failed or was cancelled: a
            ' TargetInvocationException that wraps Error, or an InvalidOperationException for
            ' cancellation. Result therefore never hands out data from a broken call.
            Me.RaiseExceptionIfNecessary
            ' Element 0 is cast to UpsertResult(). A wrong type raises InvalidCastException, a
            ' Nothing element yields Nothing, and an empty or Nothing array throws on the index.
            Return CType(Me.results(0),UpsertResult())
        End Get
    End Property
End Class

''' <summary>
''' Same shape as the upsert class, but element 0 of the stored array is read as a MergeResult array
''' for handlers of the asynchronous merge call.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class mergeCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As MergeResult()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),MergeResult())
        End Get
    End Property
End Class

''' <summary>
''' Completion data for the asynchronous delete call. Result gives a DeleteResult array only after
''' RaiseExceptionIfNecessary finds neither an error nor a cancellation.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class deleteCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As DeleteResult()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),DeleteResult())
        End Get
    End Property
End Class

''' <summary>
''' Completion data for undelete, with an UndeleteResult array. As with delete, a handler must test
''' Error and Cancelled first or expect the property itself to throw.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class undeleteCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As UndeleteResult()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),UndeleteResult())
        End Get
    End Property
End Class

''' <summary>
''' Completion data for emptyRecycleBin. If the base constructor received cancelled = True, Result
''' throws even when the stored array holds an EmptyRecycleBinResult array.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class emptyRecycleBinCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As EmptyRecycleBinResult()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),EmptyRecycleBinResult())
        End Get
    End Property
End Class

''' <summary>
''' Completion data for retrieve. Result is typed as the base sObject array, so a handler has to
''' cast each element down to the concrete record type it asked for.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class retrieveCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As sObject()
        Get
            Me.RaiseExceptionIfNecessary
            ' This cast only checks that element 0 is an sObject array. Because arrays are
            ' covariant, an array of a derived record type also passes, and any per-element
            ' downcast happens in the handler.
            Return CType(Me.results(0),sObject())
        End Get
    End Property
End Class

''' <summary>
''' Completion data for process, exposing a ProcessResult array from element 0 once the call has
''' finished without error or cancellation.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class processCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As ProcessResult()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),ProcessResult())
        End Get
    End Property
End Class

''' <summary>
''' Completion data for convertLead. Result returns a LeadConvertResult array, read the same way as
''' the upsert class.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class convertLeadCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As LeadConvertResult()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),LeadConvertResult())
        End Get
    End Property
End Class

''' <summary>
''' Completion data for invalidateSessions. Result is an InvalidateSessionsResult array, guarded by
''' the same base-class exception check.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class invalidateSessionsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As InvalidateSessionsResult()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),InvalidateSessionsResult())
        End Get
    End Property
End Class

''' <summary>
''' Completion data for getDeleted. Unlike the classes above it, Result is a single GetDeletedResult
''' rather than an array, and element 0 holds the whole object.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class getDeletedCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As GetDeletedResult
        Get
            Me.RaiseExceptionIfNecessary
            ' A single-object cast: a Nothing element comes back as Nothing, while an element of
            ' any other type raises InvalidCastException here.
            Return CType(Me.results(0),GetDeletedResult)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for getUpdated. Like getDeleted, it exposes a single result object, here a
''' GetUpdatedResult.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class getUpdatedCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As GetUpdatedResult
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),GetUpdatedResult)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for query. Result is one QueryResult object taken from element 0 of the stored
''' array.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class queryCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As QueryResult
        Get
            Me.RaiseExceptionIfNecessary
            ' Returns the same object each time it is read, because it only casts the stored
            ' element and builds nothing new.
            Return CType(Me.results(0),QueryResult)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for queryAll. It exposes the same QueryResult type as query, so one handler
''' routine can serve both.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class queryAllCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As QueryResult
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),QueryResult)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for queryMore, also typed QueryResult. Results of query, queryAll and queryMore
''' can therefore pass through shared handling code.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class queryMoreCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As QueryResult
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),QueryResult)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for search. Result is a single SearchResult and is subject to the same error and
''' cancellation check.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class searchCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As SearchResult
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),SearchResult)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for getServerTimestamp, exposing one GetServerTimestampResult object.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class getServerTimestampCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As GetServerTimestampResult
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),GetServerTimestampResult)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for setPassword. Result is a single SetPasswordResult, and reading it on a
''' failed call rethrows the stored error wrapped by the base class.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class setPasswordCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As SetPasswordResult
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),SetPasswordResult)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for changeOwnPassword, exposing one ChangeOwnPasswordResult object.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class changeOwnPasswordCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As ChangeOwnPasswordResult
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),ChangeOwnPasswordResult)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for resetPassword, exposing one ResetPasswordResult object through the same
''' guarded cast.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class resetPasswordCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As ResetPasswordResult
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),ResetPasswordResult)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for getUserInfo. Result is a single GetUserInfoResult.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class getUserInfoCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As GetUserInfoResult
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),GetUserInfoResult)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for deleteByExample. Result is a DeleteByExampleResult array taken from element
''' 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class deleteByExampleCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As DeleteByExampleResult()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),DeleteByExampleResult())
        End Get
    End Property
End Class

''' <summary>
''' Completion data for sendEmailMessage. Result is a SendEmailResult array.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class sendEmailMessageCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As SendEmailResult()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),SendEmailResult())
        End Get
    End Property
End Class

''' <summary>
''' Completion data for sendEmail. It shares the SendEmailResult array type with sendEmailMessage,
''' so both completions can be handled by the same code.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class sendEmailCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As SendEmailResult()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),SendEmailResult())
        End Get
    End Property
End Class

''' <summary>
''' Completion data for renderEmailTemplate. Result is a RenderEmailTemplateResult array.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class renderEmailTemplateCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As RenderEmailTemplateResult()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),RenderEmailTemplateResult())
        End Get
    End Property
End Class

''' <summary>
''' Completion data for renderStoredEmailTemplate. Unlike renderEmailTemplate, its Result is a
''' single RenderStoredEmailTemplateResult, not an array.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class renderStoredEmailTemplateCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As RenderStoredEmailTemplateResult
        Get
            Me.RaiseExceptionIfNecessary
            ' Cast to a single object. Code that moves between this class and the
            ' renderEmailTemplate one must handle the change from array to single value.
            Return CType(Me.results(0),RenderStoredEmailTemplateResult)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for performQuickActions. Result is a PerformQuickActionResult array.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class performQuickActionsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As PerformQuickActionResult()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),PerformQuickActionResult())
        End Get
    End Property
End Class

''' <summary>
''' Completion data for describeQuickActions. Result is a DescribeQuickActionResult array.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class describeQuickActionsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As DescribeQuickActionResult()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),DescribeQuickActionResult())
        End Get
    End Property
End Class

''' <summary>
''' Completion data for describeAvailableQuickActions. Result is a
''' DescribeAvailableQuickActionResult array, a different type from the describeQuickActions result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class describeAvailableQuickActionsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As DescribeAvailableQuickActionResult()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),DescribeAvailableQuickActionResult())
        End Get
    End Property
End Class

''' <summary>
''' Completion data for retrieveQuickActionTemplates. Result is a QuickActionTemplateResult array.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class retrieveQuickActionTemplatesCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As QuickActionTemplateResult()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),QuickActionTemplateResult())
        End Get
    End Property
End Class

''' <summary>
''' Completion data for retrieveMassQuickActionTemplates. It uses the same QuickActionTemplateResult
''' array type as retrieveQuickActionTemplates.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class retrieveMassQuickActionTemplatesCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As QuickActionTemplateResult()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),QuickActionTemplateResult())
        End Get
    End Property
End Class

''' <summary>
''' Completion data for describeVisualForce. Result is a single DescribeVisualForceResult.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class describeVisualForceCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As DescribeVisualForceResult
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),DescribeVisualForceResult)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for findDuplicates. Result is a FindDuplicatesResult array.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class findDuplicatesCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As FindDuplicatesResult()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),FindDuplicatesResult())
        End Get
    End Property
End Class

''' <summary>
''' Completion data for findDuplicatesByIds. It shares the FindDuplicatesResult array type with
''' findDuplicates.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class findDuplicatesByIdsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As FindDuplicatesResult()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),FindDuplicatesResult())
        End Get
    End Property
End Class

''' <summary>
''' Completion data for describeNouns. Result is a DescribeNounResult array.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class describeNounsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As DescribeNounResult()
        Get
            Me.RaiseExceptionIfNecessary
            ' As in every class here, the cast runs only after RaiseExceptionIfNecessary returns
            ' normally.
            Return CType(Me.results(0),DescribeNounResult())
        End Get
    End Property
End Class
