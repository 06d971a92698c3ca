' Defines, for sixteen operations, a completion delegate and a matching event-arguments class that
' carry the outcome of an asynchronous call back to whoever handles the event. Each arguments
' class keeps the result array handed to its Friend constructor and passes error, cancellation and
' user state to AsyncCompletedEventArgs. It then exposes the first array element as a typed
' Result. Reading Result first calls RaiseExceptionIfNecessary, so a handler must check Error and
' Cancelled, or be ready to catch, before using the value. Fourteen classes convert that element
' to String; IsProductValid and LocateCustomer convert it to Boolean.
Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace WebRegister

    ''' <summary>
    ''' Handler shape for the SaveCustomerInfo completion: sender is the object raising the event
    ''' and e carries the result, error and cancellation state. Any method attached must take
    ''' exactly these two parameters.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")> _
    Public Delegate Sub SaveCustomerInfoCompletedEventHandler(ByVal sender As Object, ByVal e As SaveCustomerInfoCompletedEventArgs)

    ''' <summary>
    ''' Holds the outcome of one SaveCustomerInfo call. DebuggerStepThrough makes the debugger step
    ''' over its members, and DesignerCategory("code") opens the class in the code view rather than
    ''' a visual designer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class SaveCustomerInfoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Stores the array reference as given rather than a copy, so later changes to its elements
        ''' by the creator show through Result.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Friend, so only code in this assembly can build these arguments. Nothing here reads
        ''' results until Result is asked for, so it may be Nothing or empty when exception is set
        ''' or cancelled is True.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class keeps these values and exposes them as Error, Cancelled and
            ' UserState; RaiseExceptionIfNecessary consults the first two.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Typed view of result slot 0. When the call failed or was cancelled, reading it throws
        ''' instead of returning a value.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' If Error is set, this throws a TargetInvocationException with the original error
                ' as its inner exception. If only Cancelled is True, it throws
                ' InvalidOperationException. The array is touched only after both checks pass.
                Me.RaiseExceptionIfNecessary
                ' Only index 0 is read, and any further elements are ignored. Option Strict On
                ' forces the explicit CType from Object. A Nothing element yields Nothing, while a
                ' boxed Integer 42 is converted by the VB runtime to "42".
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler shape for the SaveRegistationInfo completion. The spelling here must match the
    ''' arguments class name, so renaming one means renaming both.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")> _
    Public Delegate Sub SaveRegistationInfoCompletedEventHandler(ByVal sender As Object, ByVal e As SaveRegistationInfoCompletedEventArgs)

    ''' <summary>
    ''' Outcome holder for SaveRegistationInfo, built and read exactly like the SaveCustomerInfo
    ''' arguments above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class SaveRegistationInfoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        ''' <summary>
        ''' Same contract as the other constructors: the base keeps error, cancellation and state,
        ''' and the array is kept unread.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                ' Throws on a failed or cancelled call before slot 0 is read, so an empty array is
                ' never indexed in those cases.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler shape for the LicensePurchased completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")> _
    Public Delegate Sub LicensePurchasedCompletedEventHandler(ByVal sender As Object, ByVal e As LicensePurchasedCompletedEventArgs)

    ''' <summary>
    ''' Outcome holder for LicensePurchased; its Result is text, not a flag or number.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class LicensePurchasedCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                ' The error check runs before the cancellation check, so a call that both failed
                ' and was cancelled surfaces the TargetInvocationException.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler shape for the LicenseRemaining completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")> _
    Public Delegate Sub LicenseRemainingCompletedEventHandler(ByVal sender As Object, ByVal e As LicenseRemainingCompletedEventArgs)

    ''' <summary>
    ''' Outcome holder for LicenseRemaining. Result is a String, so any numeric use needs parsing by
    ''' the caller.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class LicenseRemainingCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                ' Guards the read of slot 0 against a failed or cancelled call.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler shape for the isExpired completion, whose lowercase first letter must be kept
    ''' wherever the name is referenced.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")> _
    Public Delegate Sub isExpiredCompletedEventHandler(ByVal sender As Object, ByVal e As isExpiredCompletedEventArgs)

    ''' <summary>
    ''' Outcome holder for isExpired. Result is a String rather than a Boolean, so callers compare
    ''' text instead of testing a flag.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class isExpiredCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                ' Throws first when Error or Cancelled is set, as in every class here.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler shape for the GetExpiration completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")> _
    Public Delegate Sub GetExpirationCompletedEventHandler(ByVal sender As Object, ByVal e As GetExpirationCompletedEventArgs)

    ''' <summary>
    ''' Outcome holder for GetExpiration. Result comes back as a String, so any conversion to
    ''' another type is left to the caller.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class GetExpirationCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler shape for the DaysRemaining completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")> _
    Public Delegate Sub DaysRemainingCompletedEventHandler(ByVal sender As Object, ByVal e As DaysRemainingCompletedEventArgs)

    ''' <summary>
    ''' Outcome holder for DaysRemaining. Result is text, so a value such as "30" must be parsed
    ''' before arithmetic.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class DaysRemainingCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler shape for the IsProductValid completion, one of the two whose arguments expose a
    ''' Boolean.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")> _
    Public Delegate Sub IsProductValidCompletedEventHandler(ByVal sender As Object, ByVal e As IsProductValidCompletedEventArgs)

    ''' <summary>
    ''' Outcome holder for IsProductValid; unlike most classes here, Result is typed Boolean.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class IsProductValidCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Boolean view of slot 0, guarded by the same error and cancellation checks.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' CType from Object to Boolean passes a boxed True or False through unchanged. A
                ' Nothing element gives False, so a missing value reads the same as a negative
                ' answer. A string "True" is parsed by the VB runtime, while text such as "yes"
                ' throws InvalidCastException.
                Return CType(Me.results(0), Boolean)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler shape for the LocateCustomer completion, the other Boolean-result case.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")> _
    Public Delegate Sub LocateCustomerCompletedEventHandler(ByVal sender As Object, ByVal e As LocateCustomerCompletedEventArgs)

    ''' <summary>
    ''' Outcome holder for LocateCustomer, typed Boolean like IsProductValid.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class LocateCustomerCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Same conversion rules as IsProductValid: Nothing becomes False, and a
                ' non-Boolean text value throws InvalidCastException.
                Return CType(Me.results(0), Boolean)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler shape for the IsFirstTime completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")> _
    Public Delegate Sub IsFirstTimeCompletedEventHandler(ByVal sender As Object, ByVal e As IsFirstTimeCompletedEventArgs)

    ''' <summary>
    ''' Outcome holder for IsFirstTime. Despite the question-like name, Result is a String, so
    ''' callers compare text rather than test a flag.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class IsFirstTimeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler shape for the CheckStatus completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")> _
    Public Delegate Sub CheckStatusCompletedEventHandler(ByVal sender As Object, ByVal e As CheckStatusCompletedEventArgs)

    ''' <summary>
    ''' Outcome holder for CheckStatus; Result is returned as a plain String.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class CheckStatusCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler shape for the HowManyTempDays completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")> _
    Public Delegate Sub HowManyTempDaysCompletedEventHandler(ByVal sender As Object, ByVal e As HowManyTempDaysCompletedEventArgs)

    ''' <summary>
    ''' Outcome holder for HowManyTempDays. Result is a String, so any count must be parsed by the
    ''' caller.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class HowManyTempDaysCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler shape for the CustomerName completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")> _
    Public Delegate Sub CustomerNameCompletedEventHandler(ByVal sender As Object, ByVal e As CustomerNameCompletedEventArgs)

    ''' <summary>
    ''' Outcome holder for CustomerName; Result is slot 0 converted to String.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class CustomerNameCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler shape for the Register completion. It is kept distinct from Register_T, so handlers
    ''' for one cannot be attached to the other.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")> _
    Public Delegate Sub RegisterCompletedEventHandler(ByVal sender As Object, ByVal e As RegisterCompletedEventArgs)

    ''' <summary>
    ''' Outcome holder for Register, with a String Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class RegisterCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler shape for the Register_T completion; its arguments type differs from Register's even
    ''' though both expose a String.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")> _
    Public Delegate Sub Register_TCompletedEventHandler(ByVal sender As Object, ByVal e As Register_TCompletedEventArgs)

    ''' <summary>
    ''' Outcome holder for Register_T, built and read like every other String-result class here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class Register_TCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler shape for the UpdateStatusInfo completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")> _
    Public Delegate Sub UpdateStatusInfoCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateStatusInfoCompletedEventArgs)

    ''' <summary>
    ''' Outcome holder for UpdateStatusInfo; Result is slot 0 as a String.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class UpdateStatusInfoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                ' As in every class here, a failed or cancelled call throws at this point, so slot
                ' 0 is read only for completed calls.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

End Namespace
