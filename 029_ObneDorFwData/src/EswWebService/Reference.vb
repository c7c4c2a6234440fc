' Delegate types for the completion events of asynchronous calls to the EswWebService web service.
' Under the event-based asynchronous pattern of System.Web.Services, a handler of one of these
' shapes runs when its matching call finishes, receiving the sender and an event-args object.
' Calls that hand back a value have their own CompletedEventArgs type, while calls that return
' nothing use the plain AsyncCompletedEventArgs.
Namespace EswWebService

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3190.0")>
    Public Delegate Sub GetLicencnyKlucOverCompletedEventHandler(ByVal sender As Object, ByVal e As GetLicencnyKlucOverCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3190.0")>
    Public Delegate Sub GetLicencnyKlucXDniCompletedEventHandler(ByVal sender As Object, ByVal e As GetLicencnyKlucXDniCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3190.0")>
    Public Delegate Sub VyziadajLicenciuCompletedEventHandler(ByVal sender As Object, ByVal e As VyziadajLicenciuCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3190.0")>
    Public Delegate Sub VyziadajLicenciuNewCompletedEventHandler(ByVal sender As Object, ByVal e As VyziadajLicenciuNewCompletedEventArgs)

    ''' <summary>
    ''' ZapisAktualizaciu, ZapisChybu and ZapisDemo complete with plain AsyncCompletedEventArgs,
    ''' which carries only Error, Cancelled and UserState, so their handlers read no result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3190.0")>
    Public Delegate Sub ZapisAktualizaciuCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3190.0")>
    Public Delegate Sub ZapisChybuCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3190.0")>
    Public Delegate Sub ZapisDemoCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3190.0")>
    Public Delegate Sub ZapisLicenciuCompletedEventHandler(ByVal sender As Object, ByVal e As ZapisLicenciuCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3190.0")>
    Public Delegate Sub ZapisLicenciuNewCompletedEventHandler(ByVal sender As Object, ByVal e As ZapisLicenciuNewCompletedEventArgs)

    ''' <summary>
    ''' The New variants keep args types of their own, so a handler written for ZistiRegistraciu
    ''' does not fit ZistiRegistraciuNew.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3190.0")>
    Public Delegate Sub ZistiRegistraciuCompletedEventHandler(ByVal sender As Object, ByVal e As ZistiRegistraciuCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3190.0")>
    Public Delegate Sub ZistiRegistraciuNewCompletedEventHandler(ByVal sender As Object, ByVal e As ZistiRegistraciuNewCompletedEventArgs)

End Namespace
