' Declares plain data holders nested in the partial SocPoist_B2B_API class, each carrying one or
' two string properties and no behaviour. Every class has a type string, and 28 of the 45 also
' have a format string. None has methods, constructors, validation or shared state, so callers set
' and read the properties directly, in any order.
Namespace EcoSun.Data.Pam.spapi
Partial Public Class SocPoist_B2B_API

    ''' <summary>
    ''' Because the class is nested, code outside SocPoist_B2B_API must name it
    ''' SocPoist_B2B_API.Cislouctu2. The compiler supplies a public parameterless constructor, so a
    ''' new instance starts with type set to Nothing.
    ''' </summary>
    Public Class Cislouctu2
        ''' <summary>
        ''' Auto-implemented with no check on its value, so any string, an empty one or Nothing is
        ''' kept exactly as given.
        ''' </summary>
        Public Property type As String
    End Class

    Public Class Typidentifikatora1
        Public Property type As String
    End Class

    Public Class Identifikator1
        Public Property type As String
    End Class

    ''' <summary>
    ''' First of the classes that pair type with format. The two properties are independent, so
    ''' format may be Nothing while type is set, or the reverse.
    ''' </summary>
    Public Class Obdobie3
        Public Property type As String
        Public Property format As String
    End Class

    ''' <summary>
    ''' From here to Poistnespolu1, each class whose name starts with Pocetzam has type and format.
    ''' The classes after it, up to the next Pocetzam, have type only, for example Npzamestnanec1
    ''' and Npzamestnavatel1.
    ''' </summary>
    Public Class Pocetzamnp1
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Npzamestnanec1
        Public Property type As String
    End Class

    Public Class Npzamestnavatel1
        Public Property type As String
    End Class

    Public Class Pocetzamsp1
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Spzamestnanec1
        Public Property type As String
    End Class

    Public Class Spzamestnavatel1
        Public Property type As String
    End Class

    Public Class Pocetzamip1
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Ipzamestnanec1
        Public Property type As String
    End Class

    Public Class Ipzamestnavatel1
        Public Property type As String
    End Class

    Public Class Pocetzampvn1
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Pvnzamestnanec1
        Public Property type As String
    End Class

    Public Class Pvnzamestnavatel1
        Public Property type As String
    End Class

    Public Class Pocetzamup1
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Upzamestnavatel1
        Public Property type As String
    End Class

    Public Class Pocetzamgp1
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Gpzamestnavatel1
        Public Property type As String
    End Class

    Public Class Pocetzamrfs1
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Rfszamestnavatel1
        Public Property type As String
    End Class

    Public Class Pocetzamosp1
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Ospzamestnanec1
        Public Property type As String
    End Class

    Public Class Pocetzampsp1
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Pspzamestnavatel1
        Public Property type As String
    End Class

    ''' <summary>
    ''' Last type-only class; every class after it has both type and format.
    ''' </summary>
    Public Class Poistnespolu1
        Public Property type As String
    End Class

    ''' <summary>
    ''' The next sixteen classes come in four runs of Pocetzam, Pocetdni, Pocetpripadov and Davky,
    ''' one run for each suffix: nemocenske, osetrovne, materske and vyrovnavaciadavka.
    ''' </summary>
    Public Class Pocetzamnemocenske1
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Pocetdninemocenske1
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Pocetpripadovnemocenske1
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Davkynemocenske1
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Pocetzamosetrovne1
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Pocetdniosetrovne1
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Pocetpripadovosetrovne1
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Davkyosetrovne1
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Pocetzammaterske1
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Pocetdnimaterske1
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Pocetpripadovmaterske1
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Davkymaterske1
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Pocetzamvyrovnavaciadavka1
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Pocetdnivyrovnavaciadavka1
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Pocetpripadovvyrovnavaciadavka1
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Davkyvyrovnavaciadavka1
        Public Property type As String
        Public Property format As String
    End Class

    ''' <summary>
    ''' Has the same two-string shape as the runs above, and nothing in these classes ties its
    ''' values to those of any other class.
    ''' </summary>
    Public Class Davkynpspolu1
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Rozdiel1
        Public Property type As String
        ''' <summary>
        ''' Like every property here, format has no default other than Nothing, so readers should
        ''' expect Nothing when it was never set.
        ''' </summary>
        Public Property format As String
    End Class

End Class
End Namespace
