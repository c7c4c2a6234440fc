' Declares, inside the partial class SocPoist_B2B_API, a set of small nested classes whose only
' state is one or two auto-implemented String properties: type alone, type with format, or ref
' alone in Pobocka2. None has methods, constructors or validation, so every property starts as
' Nothing and holds whatever string a caller or deserializer assigns. The classes share no state
' and call nothing, so there is no required order of use; each instance is an independent holder.
' Classes are told apart only by name, so two classes with identical members are still distinct
' types and cannot be assigned to one another.
Namespace EcoSun.Data.Pam.spapi


    Partial Public Class SocPoist_B2B_API


        ''' <summary>
        ''' Pairs type with format, and either may be Nothing on its own because nothing links or
        ''' checks them. Every class below that has format follows this same two-string shape, and
        ''' renaming a property changes the member name that reflection or any name-based serializer
        ''' sees.
        ''' </summary>
        Public Class Pocetzamsp

            '''<remarks/>
            Public Property type As String

            '''<remarks/>
            Public Property format As String
        End Class


        ''' <summary>
        ''' Carries only type and has no format member, so generic code that reads format must treat
        ''' this class as lacking the member rather than as holding Nothing.
        ''' </summary>
        Public Class Spzamestnanec

            '''<remarks/>
            Public Property type As String
        End Class


        Public Class Spzamestnavatel
            '''<remarks/>
            Public Property type As String
        End Class


        ''' <summary>
        ''' Has the same members as Pocetzamsp but is a separate type, so copying between the two
        ''' means assigning type and format one by one.
        ''' </summary>
        Public Class Pocetzamip

            '''<remarks/>
            Public Property type As String

            '''<remarks/>
            Public Property format As String
        End Class


        Public Class Ipzamestnanec

            '''<remarks/>
            Public Property type As String
        End Class


        Public Class Ipzamestnavatel
            '''<remarks/>
            Public Property type As String
        End Class


        Public Class Pocetzampvn

            '''<remarks/>
            Public Property type As String

            '''<remarks/>
            Public Property format As String
        End Class


        Public Class Pvnzamestnanec

            '''<remarks/>
            Public Property type As String
        End Class


        Public Class Pvnzamestnavatel
            '''<remarks/>
            Public Property type As String
        End Class


        Public Class Pocetzamup

            '''<remarks/>
            Public Property type As String

            '''<remarks/>
            Public Property format As String
        End Class


        ''' <summary>
        ''' Has only type, unlike Pocetzamup just above, which also has format.
        ''' </summary>
        Public Class Upzamestnavatel
            '''<remarks/>
            Public Property type As String
        End Class


        Public Class Pocetzamgp

            '''<remarks/>
            Public Property type As String

            '''<remarks/>
            Public Property format As String
        End Class


        Public Class Gpzamestnavatel
            '''<remarks/>
            Public Property type As String
        End Class


        ''' <summary>
        ''' Same two-string shape again; no value here is checked against the matching
        ''' Rfszamestnavatel class that follows.
        ''' </summary>
        Public Class Pocetzamrfs

            '''<remarks/>
            Public Property type As String

            '''<remarks/>
            Public Property format As String
        End Class


        Public Class Rfszamestnavatel
            '''<remarks/>
            Public Property type As String
        End Class


        ''' <summary>
        ''' Ospzamestnanec is declared ahead of Pocetzamosp, but the order of nested declarations
        ''' has no effect on behaviour in VB.
        ''' </summary>
        Public Class Ospzamestnanec
            '''<remarks/>
            Public Property type As String
        End Class


        Public Class Pocetzamosp

            '''<remarks/>
            Public Property type As String

            '''<remarks/>
            Public Property format As String
        End Class


        Public Class Pocetzampsp

            '''<remarks/>
            Public Property type As String

            '''<remarks/>
            Public Property format As String
        End Class


        Public Class Pspzamestnavatel
            '''<remarks/>
            Public Property type As String
        End Class


        ''' <summary>
        ''' Stores only a type string; no member here is computed from the other classes.
        ''' </summary>
        Public Class Poistnespolu
            '''<remarks/>
            Public Property type As String
        End Class


        ''' <summary>
        ''' The Pocetzam, Pocetdni, Pocetpripadov and Davky classes in each group below all share
        ''' the type-plus-format shape, and none holds a numeric value, only the two strings.
        ''' </summary>
        Public Class Pocetzamnemocenske

            '''<remarks/>
            Public Property type As String

            '''<remarks/>
            Public Property format As String
        End Class


        Public Class Pocetdninemocenske

            '''<remarks/>
            Public Property type As String

            '''<remarks/>
            Public Property format As String
        End Class


        Public Class Pocetpripadovnemocenske

            '''<remarks/>
            Public Property type As String

            '''<remarks/>
            Public Property format As String
        End Class


        Public Class Davkynemocenske

            '''<remarks/>
            Public Property type As String

            '''<remarks/>
            Public Property format As String
        End Class


        Public Class Pocetzamosetrovne

            '''<remarks/>
            Public Property type As String

            '''<remarks/>
            Public Property format As String
        End Class


        Public Class Pocetdniosetrovne

            '''<remarks/>
            Public Property type As String

            '''<remarks/>
            Public Property format As String
        End Class


        Public Class Pocetpripadovosetrovne

            '''<remarks/>
            Public Property type As String

            '''<remarks/>
            Public Property format As String
        End Class


        Public Class Davkyosetrovne

            '''<remarks/>
            Public Property type As String

            '''<remarks/>
            Public Property format As String
        End Class


        ''' <summary>
        ''' Apart from the type name, this is identical to Pocetzamnemocenske and Pocetzamosetrovne,
        ''' so changing one class's members leaves the others as they were.
        ''' </summary>
        Public Class Pocetzammaterske

            '''<remarks/>
            Public Property type As String

            '''<remarks/>
            Public Property format As String
        End Class


        Public Class Pocetdnimaterske

            '''<remarks/>
            Public Property type As String

            '''<remarks/>
            Public Property format As String
        End Class


        Public Class Pocetpripadovmaterske

            '''<remarks/>
            Public Property type As String

            '''<remarks/>
            Public Property format As String
        End Class


        Public Class Davkymaterske

            '''<remarks/>
            Public Property type As String

            '''<remarks/>
            Public Property format As String
        End Class


        Public Class Pocetzamvyrovnavaciadavka

            '''<remarks/>
            Public Property type As String

            '''<remarks/>
            Public Property format As String
        End Class


        Public Class Pocetdnivyrovnavaciadavka

            '''<remarks/>
            Public Property type As String

            '''<remarks/>
            Public Property format As String
        End Class


        Public Class Pocetpripadovvyrovnavaciadavka

            '''<remarks/>
            Public Property type As String

            '''<remarks/>
            Public Property format As String
        End Class


        Public Class Davkyvyrovnavaciadavka

            '''<remarks/>
            Public Property type As String

            '''<remarks/>
            Public Property format As String
        End Class


        Public Class Davkynpspolu

            '''<remarks/>
            Public Property type As String

            '''<remarks/>
            Public Property format As String
        End Class


        ''' <summary>
        ''' Holds only strings as well; no arithmetic or comparison is performed in this class or in
        ''' any other class here.
        ''' </summary>
        Public Class Rozdiel

            '''<remarks/>
            Public Property type As String

            '''<remarks/>
            Public Property format As String
        End Class


        ''' <summary>
        ''' The trailing digit belongs to the type name only, and Uuid1 shares no members or
        ''' behaviour with any other class through that suffix.
        ''' </summary>
        Public Class Uuid1

            '''<remarks/>
            Public Property type As String
        End Class


        ''' <summary>
        ''' format is a plain String with no date parsing or checking, so any text, including an
        ''' empty string, is accepted and kept as given.
        ''' </summary>
        Public Class Createddate1

            '''<remarks/>
            Public Property type As String

            '''<remarks/>
            Public Property format As String
        End Class


        Public Class Createdby1

            '''<remarks/>
            Public Property type As String
        End Class


        Public Class Lastupdated1

            '''<remarks/>
            Public Property type As String

            '''<remarks/>
            Public Property format As String
        End Class


        Public Class Lastupdatedby1

            '''<remarks/>
            Public Property type As String
        End Class


        ''' <summary>
        ''' The only class here with ref instead of type; it stores the string as given and does not
        ''' resolve it to anything.
        ''' </summary>
        Public Class Pobocka2

            '''<remarks/>
            Public Property ref As String
        End Class


        ''' <summary>
        ''' Has type only, which is stored as unchecked text like every other property in these
        ''' classes.
        ''' </summary>
        Public Class Zipkod

            '''<remarks/>
            Public Property type As String
        End Class


        Partial Public Class Cislovykazu

            '''<remarks/>
        End Class
    End Class


End Namespace
