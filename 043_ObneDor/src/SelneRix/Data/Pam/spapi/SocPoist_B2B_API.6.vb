' Declares nested, property-only classes inside SocPoist_B2B_API whose string fields are named
' after schema keywords: type, format, _enum, required, ref and properties. None has methods or
' logic, so each value is whatever a caller or deserializer assigns, and every property starts as
' Nothing. Most classes carry only type, a few add _enum or format, and
' B2bgenericresponseevidlistdochodpoisteniadbdto links in Properties52, whose two members each
' wrap one ref string.
Namespace EcoSun.Data.Pam.spapi

    Partial Public Class SocPoist_B2B_API
        Partial Public Class Gpoprava1
            ''' <summary>
            ''' Like the single-member classes below, this holds just one type string. Classes with
            ''' the same shape are still separate types, so an instance of one cannot be assigned
            ''' where another is expected.
            ''' </summary>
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

        Public Class Plati1
            Public Property type As String
            ''' <summary>
            ''' The leading underscore keeps this name apart from Enum, which is a reserved word in
            ''' Visual Basic. Anything that matches members by name sees it as _enum. It is a single
            ''' String, not a collection.
            ''' </summary>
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
        ''' format sits beside type as a second free-text string, and nothing here checks or parses
        ''' either one.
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

        Public Class B2bgenericresponseevidlistdochodpoisteniadbdto
            ''' <summary>
            ''' required is a single String here, not a list, so this class can hold only one value
            ''' for it.
            ''' </summary>
            Public Property required As String
            Public Property type As String
            ''' <summary>
            ''' The nesting runs from this class to Properties52 and then to Responsedata19 and
            ''' Info30, and each level can be reached only through these properties. A level left as
            ''' Nothing ends the chain.
            ''' </summary>
            Public Property properties As Properties52
        End Class

        Public Class Properties52
            Public Property responseData As Responsedata19
            Public Property info As Info30
        End Class

        Public Class Responsedata19
            ''' <summary>
            ''' The only data is the ref text, and nothing in this class resolves what it points to.
            ''' </summary>
            Public Property ref As String
        End Class

        Public Class Info30
            Public Property ref As String
        End Class

        ''' <summary>
        ''' Unlike its generic response counterpart, this type has no required member, only type and
        ''' properties.
        ''' </summary>
        Public Class Evidlistdochodpoisteniadbdto
            Public Property type As String
            Public Property properties As Properties53
        End Class

    End Class
End Namespace
