' Defines plain data shapes nested inside SocPoist_B2B_API. Almost every member is an
' auto-implemented String property, apart from one object-valued property of type Properties34.
' Most classes carry only a type string, while a few add an _enum string, a format string or a
' properties member, so each reads like a descriptor of a field with its value type and optional
' constraint. No class has methods, constructors or checks, so every property starts as Nothing
' and keeps whatever a caller or deserializer assigns.
Namespace EcoSun.Data.Pam

    Partial Public Class SocPoist_B2B_API

        Partial Public Class Actualnpneplati

            ''' <summary>
            ''' Actualnpneplati is declared Partial, so more of its members may be declared
            ''' elsewhere. In this part it only holds the type string, which stays Nothing until
            ''' set.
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
        ''' The classes from here on drop the Actual prefix but keep the same single-member shape.
        ''' Each is still its own type, so an instance of one cannot be passed where another is
        ''' expected.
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
        ''' Plati, Oprava, Neplati, Subehano and Subehnie add an _enum string beside type. It is a
        ''' single String rather than a collection, and nothing here compares it with type.
        ''' </summary>
        Public Class Plati

            Public Property type As String

            ''' <summary>
            ''' The leading underscore keeps the name a legal identifier, since Enum alone is a
            ''' reserved word in Visual Basic. Code that sets or reads this field must refer to it
            ''' as _enum.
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
        ''' Rfszelround, Rfszel and Gpzelround pair type with a format string. Both are free text,
        ''' and nothing here parses or validates the format.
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

        ''' <summary>
        ''' This is the only class whose member is an object rather than text. The properties member
        ''' is Nothing until assigned, so code reading nested values through it must check it first.
        ''' </summary>
        Public Class Vykazpoistnehoprispevkovdbdto

            Public Property type As String

            Public Property properties As Properties34

        End Class

    End Class

End Namespace
