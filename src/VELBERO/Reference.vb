Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace VELBERO
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0")>  _
    Public Delegate Sub GetRaceResultCompletedEventHandler(ByVal sender As Object, ByVal e As GetRaceResultCompletedEventArgs)
    
    '''<summary>
    '''Provides data for the GetRaceResultCompleted event.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class GetRaceResultCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<summary>
        '''Remarks/Comments
        '''</summary>
        Public ReadOnly Property Result() As RaceResult
            Get
                ' Throws first if the call failed or was cancelled, so results are only read after
                ' a completed call; a failure surfaces as a TargetInvocationException wrapping
                ' Error.
                Me.RaiseExceptionIfNecessary
                ' The race result is taken from the first slot of the results array.
                Return CType(Me.results(0),RaceResult)
            End Get
        End Property
    End Class
    
End Namespace
