' Nested data classes mirror pieces of a schema description, each holding only string fields such
' as type, format, an enum value, required names or a reference, with no logic of their own. Most
' classes stand alone; links between them appear only near the end, where a response descriptor
' points to a Properties48 object whose two members each carry one reference string. All members
' are auto-implemented properties, so outside code fills and reads them, and any property it never
' sets stays Nothing.
Namespace EcoSun.Data.Pam
Partial Public Class SocPoist_B2B_API

    Partial Public Class Gpoprava1
        Public Property type As String
    End Class

    Public Class Upoprava1
        Public Property type As String
    End Class

    Public Class Gpneplati1
        Public Property type As String
    End Class

    Public Class Rfsoprava1
        Public Property type As String
    End Class

    Public Class Ipoprava1
        Public Property type As String
    End Class

    Public Class Rfsneplati1
        Public Property type As String
    End Class

    Public Class Pvnoprava1
        Public Property type As String
    End Class

    Public Class Spoprava1
        Public Property type As String
    End Class

    Public Class Dohoda3
        Public Property type As String
    End Class

    Public Class Spneplati1
        Public Property type As String
    End Class

    Public Class Npneplati1
        Public Property type As String
    End Class

    Public Class Pvnneplati1
        Public Property type As String
    End Class

    Public Class Ipneplati1
        Public Property type As String
    End Class

    Public Class Vzzecospview1
        Public Property type As String
    End Class

    Public Class Ospzecview1
        Public Property type As String
    End Class

    Public Class Vylucdobydoview1
        Public Property type As String
    End Class

    Public Class Vylucdobyodview1
        Public Property type As String
    End Class

    Public Class Podporaskrpracview1
        Public Property type As String
    End Class

    Public Class Vzpodporaskrpracview1
        Public Property type As String
    End Class

    Public Class Poradovecisloview1
        Public Property type As String
    End Class

    Public Class Rozsahspview1
        Public Property type As String
    End Class

    Public Class Spippvnsubeh1
        Public Property type As String
    End Class

    ''' <summary>
    ''' Adds _enum beside type, and the same pair recurs in Oprava1, Neplati1, Subehano1 and
    ''' Subehnie1; _enum is one String, not a collection, so several allowed values would have to
    ''' share that single string.
    ''' </summary>
    Public Class Plati1
        Public Property type As String
        Public Property _enum As String
    End Class

    Public Class Npsubeh1
        Public Property type As String
    End Class

    Public Class Oprava1
        Public Property type As String
        Public Property _enum As String
    End Class

    Public Class Neplati1
        Public Property type As String
        Public Property _enum As String
    End Class

    Public Class Subehano1
        Public Property type As String
        Public Property _enum As String
    End Class

    Public Class Subehnie1
        Public Property type As String
        Public Property _enum As String
    End Class

    ''' <summary>
    ''' Pairs format with type, as Rfszel1 and Gpzelround1 below also do; both are kept as raw
    ''' strings with no parsing or checking here.
    ''' </summary>
    Public Class Rfszelround1
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Rfszel1
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Gpzelround1
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Key5
        Public Property type As String
    End Class

    ''' <summary>
    ''' Unlike the one-field classes above, this descriptor has a typed properties member; required
    ''' is a plain String rather than a list of names.
    ''' </summary>
    Public Class B2bgenericresponseevidlistdochodpoisteniadbdto
        Public Property required As String
        Public Property type As String
        Public Property properties As Properties48
    End Class

    Public Class Properties48
        ''' <summary>
        ''' Both members hold nothing but a ref string; no code in these classes follows or resolves
        ''' that reference, so readers must look it up themselves.
        ''' </summary>
        Public Property responseData As Responsedata13
        Public Property info As Info29
    End Class

    Public Class Responsedata13
        Public Property ref As String
    End Class

    Public Class Info29
        Public Property ref As String
    End Class

    ''' <summary>
    ''' Shares the type-plus-properties shape of the descriptor above, but its properties member is
    ''' typed as Properties49 instead of Properties48.
    ''' </summary>
    Public Class Evidlistdochodpoisteniadbdto
        Public Property type As String
        Public Property properties As Properties49
    End Class


End Class
End Namespace
