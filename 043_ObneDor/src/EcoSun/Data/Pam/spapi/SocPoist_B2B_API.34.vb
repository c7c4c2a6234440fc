' Declares a set of plain data classes nested in SocPoist_B2B_API that hold only strings. Most
' expose a type, and many also expose a format. Pobocka3 and Items21 expose a single ref instead.
' No class has validation or behaviour, so every property starts as Nothing and keeps whatever a
' caller or serializer assigns. Stats1 is the only class that links to another: its items property
' holds an Items21. Fos adds nothing here but an empty constructor.
Namespace EcoSun.Data.Pam.spapi
    Partial Public Class SocPoist_B2B_API

        Partial Public Class Uuid2

            ''' <summary>
            ''' Backing store for the type property below. It is read and written only through that
            ''' property, so Uuid2 behaves the same as the auto-property classes that follow.
            ''' </summary>
            Private _type As String

            ''' <summary>
            ''' The brackets escape the reserved word Type so it can be used as a property name. The
            ''' member's actual name is type, which is the name reflection and name-based
            ''' serializers see.
            ''' </summary>
            Public Property [type] As String
                Get
                    Return _type
                End Get
                Set(value As String)
                    ' The setter stores the value unchanged, with no trimming or null check, so
                    ' Nothing and empty strings pass through as given.
                    _type = value
                End Set
            End Property
        End Class

        ''' <summary>
        ''' Like the other two-property classes here, this class pairs a type string with a format
        ''' string. The two are independent, and either may be left Nothing.
        ''' </summary>
        Public Class Createddate2

            Public Property [type] As String

            Public Property format As String
        End Class

        ''' <summary>
        ''' Single-property classes such as this one carry only a type string and have no format.
        ''' </summary>
        Public Class Createdby2

            Public Property [type] As String
        End Class

        Public Class Lastupdated2

            Public Property [type] As String

            Public Property format As String
        End Class

        Public Class Lastupdatedby2

            Public Property [type] As String
        End Class

        Public Class Pobocka3

            ''' <summary>
            ''' Holds a ref string in place of a type, the same single member that Items21 carries.
            ''' </summary>
            Public Property ref As String
        End Class

        Public Class Predchadzajucepriezvisko

            Public Property [type] As String
        End Class

        Public Class Typvdivddochodok

            Public Property [type] As String

            Public Property format As String
        End Class

        Public Class Vdivdzaciatok

            Public Property [type] As String

            Public Property format As String
        End Class

        Public Class Datumvznikdp

            Public Property [type] As String

            Public Property format As String
        End Class

        Public Class Datumzanikdp

            Public Property [type] As String

            Public Property format As String
        End Class

        Public Class Dovodzmenydp

            Public Property [type] As String

            Public Property format As String
        End Class

        Public Class Datumvznikpv

            Public Property [type] As String

            Public Property format As String
        End Class

        Public Class Stavspracovania1

            Public Property [type] As String

            Public Property format As String
        End Class

        Public Class Casspracovaniajvp

            Public Property [type] As String

            Public Property format As String
        End Class

        Public Class Datumvznikzanikdp

            Public Property [type] As String

            Public Property format As String
        End Class

        Public Class Zecpomer

            Public Property [type] As String

            Public Property format As String
        End Class

        Public Class Stavakceptovania1

            Public Property [type] As String

            Public Property format As String
        End Class

        Public Class Vystaviltelcislo

            Public Property [type] As String
        End Class

        Public Class Vystavilemail

            Public Property [type] As String
        End Class

        Public Class Zam50ucast

            Public Property [type] As String
        End Class

        Public Class Par7ods2

            Public Property [type] As String
        End Class

        Public Class Obecpolicajt

            Public Property [type] As String
        End Class

        Public Class Idstruktreg

            Public Property [type] As String

            Public Property format As String
        End Class

        Public Class Cisloregistracieezu

            Public Property [type] As String
        End Class

        Public Class Datumpredreg

            Public Property [type] As String

            Public Property format As String
        End Class

        Public Class Typzamestnancaext

            Public Property [type] As String
        End Class

        Public Class Wsrfo

            Public Property [type] As String

            Public Property format As String
        End Class

        Public Class Wsrforetval

            Public Property [type] As String

            Public Property format As String
        End Class

        Public Class Cudzinecfo

            Public Property [type] As String
        End Class

        Public Class Emailfo

            Public Property [type] As String
        End Class

        Public Class Telefonfo

            Public Property [type] As String
        End Class

        Public Class Statnarodenia

            Public Property [type] As String
        End Class

        Public Class Icpv4

            Public Property [type] As String
        End Class

        Public Class Rcdietata

            Public Property [type] As String
        End Class

        Public Class Menodietata

            Public Property [type] As String
        End Class

        Public Class Priezviskodietata

            Public Property [type] As String
        End Class

        Public Class Schema55

            Public Property [type] As String
        End Class

        Public Class Datumoznuplatnoop

            Public Property [type] As String

            Public Property format As String
        End Class

        Public Class Datumoznukoncuplatnoop

            Public Property [type] As String

            Public Property format As String
        End Class

        Public Class Miestovykonuprace

            Public Property [type] As String
        End Class

        Public Class Druhvykonavanejprace

            Public Property [type] As String
        End Class

        Public Class Rozsahpracovnehocasu

            Public Property [type] As String
        End Class

        ''' <summary>
        ''' The int-suffixed classes carry a format besides type, unlike their counterparts
        ''' Zam50ucast, Par7ods2, Obecpolicajt and Cudzinecfo, which hold only a type.
        ''' </summary>
        Public Class Zam50ucastint

            Public Property [type] As String

            Public Property format As String
        End Class

        Public Class Par7ods2int

            Public Property [type] As String

            Public Property format As String
        End Class

        Public Class Obecpolicajtint

            Public Property [type] As String

            Public Property format As String
        End Class

        Public Class Cudzinecfoint

            Public Property [type] As String

            Public Property format As String
        End Class

        ''' <summary>
        ''' Stats1 combines a type string with a nested object rather than a format string.
        ''' </summary>
        Public Class Stats1

            Public Property [type] As String
            ''' <summary>
            ''' Starts as Nothing, so reading items.ref before an Items21 is assigned throws a
            ''' NullReferenceException.
            ''' </summary>
            Public Property items As Items21
        End Class

        Public Class Items21

            ''' <summary>
            ''' The only member of the nested object. Assigning an Items21 with ref unset still
            ''' leaves this value as Nothing.
            ''' </summary>
            Public Property ref As String
        End Class

        Partial Public Class Fos

            ''' <summary>
            ''' Empty public parameterless constructor, so New Fos() creates an instance whose
            ''' members all hold their default values.
            ''' </summary>
            Public Sub New()
            End Sub
        End Class

    End Class
End Namespace
