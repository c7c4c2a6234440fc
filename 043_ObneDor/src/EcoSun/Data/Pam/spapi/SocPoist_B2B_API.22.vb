' Declares small data classes nested inside the partial class SocPoist_B2B_API. Each class holds a
' type string, and some also hold an _enum, format or properties value. None of them has
' behaviour, constructors or shared state, and no call order is needed. Only
' Vykazpoistnehoprispevkovdbdto points to another class, Properties38, so that is the only place
' where the object graph nests.
Namespace EcoSun.Data.Pam.spapi
Partial Public Class SocPoist_B2B_API
    Partial Public Class Actualnpneplati
        ''' <summary>
        ''' This is an auto-implemented property with no validation, so any string, including
        ''' Nothing or empty, is kept as assigned. The same holds for every property in this file.
        ''' </summary>
        Public Property type As String
    End Class

    Public Class Actualnpoprava
        Public Property type As String
    End Class

    Public Class Actualspneplati
        Public Property type As String
    End Class

    Public Class Actualspoprava
        Public Property type As String
    End Class

    Public Class Actualipneplati
        Public Property type As String
    End Class

    Public Class Actualipoprava
        Public Property type As String
    End Class

    Public Class Actualpvnneplati
        Public Property type As String
    End Class

    Public Class Actualpvnoprava
        Public Property type As String
    End Class

    Public Class Actualupneplati
        Public Property type As String
    End Class

    Public Class Actualupoprava
        Public Property type As String
    End Class

    Public Class Actualgpneplati
        Public Property type As String
    End Class

    Public Class Actualgpoprava
        Public Property type As String
    End Class

    Public Class Actualrfsneplati
        Public Property type As String
    End Class

    Public Class Actualrfsoprava
        Public Property type As String
    End Class

    ''' <summary>
    ''' These classes share the one-property shape of the Actual classes above. Classes with
    ''' identical members are still distinct types and cannot be assigned to one another.
    ''' </summary>
    Public Class Npoprava
        Public Property type As String
    End Class

    Public Class Upneplati
        Public Property type As String
    End Class

    Public Class Gpoprava
        Public Property type As String
    End Class

    Public Class Upoprava
        Public Property type As String
    End Class

    Public Class Gpneplati
        Public Property type As String
    End Class

    Public Class Rfsoprava
        Public Property type As String
    End Class

    Public Class Ipoprava
        Public Property type As String
    End Class

    Public Class Rfsneplati
        Public Property type As String
    End Class

    Public Class Pvnoprava
        Public Property type As String
    End Class

    Public Class Spoprava
        Public Property type As String
    End Class


    Public Class Dohoda
        Public Property type As String
    End Class


    Public Class Spneplati
        Public Property type As String
    End Class

    Public Class Npneplati
        Public Property type As String
    End Class

    Public Class Pvnneplati
        Public Property type As String
    End Class

    Public Class Ipneplati
        Public Property type As String
    End Class

    Public Class Vzzecospview
        Public Property type As String
    End Class

    Public Class Ospzecview
        Public Property type As String
    End Class

    Public Class Vylucdobydoview
        Public Property type As String
    End Class

    Public Class Vylucdobyodview
        Public Property type As String
    End Class

    Public Class Podporaskrpracview
        Public Property type As String
    End Class

    Public Class Vzpodporaskrpracview
        Public Property type As String
    End Class

    Public Class Poradovecisloview
        Public Property type As String
    End Class

    Public Class Rozsahspview
        Public Property type As String
    End Class

    Public Class Spippvnsubeh
        Public Property type As String
    End Class

    ''' <summary>
    ''' Plati, Oprava, Neplati, Subehano and Subehnie each pair type with _enum. They share no base
    ''' class, so code that handles them alike must treat each type separately.
    ''' </summary>
    Public Class Plati
        Public Property type As String
        ''' <summary>
        ''' This is a single String, not a collection. The leading underscore keeps the name clear
        ''' of the VB keyword Enum.
        ''' </summary>
        Public Property _enum As String
    End Class

    Public Class Npsubeh
        Public Property type As String
    End Class

    Public Class Oprava
        Public Property type As String
        Public Property _enum As String
    End Class

    Public Class Neplati
        Public Property type As String
        Public Property _enum As String
    End Class

    Public Class Subehano
        Public Property type As String
        Public Property _enum As String
    End Class

    Public Class Subehnie
        Public Property type As String
        Public Property _enum As String
    End Class

    ''' <summary>
    ''' Rfszelround, Rfszel and Gpzelround pair type with a format string, which stays Nothing until
    ''' it is set.
    ''' </summary>
    Public Class Rfszelround
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Rfszel
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Gpzelround
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Key1
        Public Property type As String
    End Class

    Public Class Vykazpoistnehoprispevkovdbdto
        Public Property type As String
        ''' <summary>
        ''' This property starts as Nothing, so code must assign a Properties38 instance before
        ''' reading its members.
        ''' </summary>
        Public Property properties As Properties38
    End Class
End Class
End Namespace
