' Defines small mutable holder classes nested inside SocPoist_B2B_API, each keeping one or two
' strings behind public read/write properties. There are two shapes: some classes store only a
' type string, and the others store a type string plus a separate format string. No class inherits
' from or calls another, and none has shared state or input checks. A caller creates an instance
' with the implicit parameterless constructor, assigns the properties in any order, and reads back
' exactly what it stored. Every value is Nothing until it is first assigned.
Imports System.Xml.Serialization

Imports DevExpress.Xpo


Namespace EcoSun.Data.Pam
Partial Public Class SocPoist_B2B_API


''' <summary>
''' Type-only holder. Its one field is Nothing after construction, so a caller that reads type
''' before assigning it gets Nothing, not an empty string.
''' </summary>
Public Class  Cislouctu2
    
    ''' <summary>
    ''' Backing store for type. Only the property below reads or writes it, so a read always returns
    ''' the last value written.
    ''' </summary>
    Private typeField As String
    
    ''' <summary>
    ''' The getter and setter pass the string through with no trimming, case change or length check,
    ''' so "" and Nothing stay distinct values.
    ''' </summary>
    Public Property type() As String
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
End Class

''' <summary>
''' Has the same layout as Cislouctu2 but is a separate type. An instance of one cannot be used
''' where the other is expected, even though both carry only a type string.
''' </summary>
Public Class  Typidentifikatora1
    
    Private typeField As String
    
    Public Property type() As String
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
End Class

''' <summary>
''' Type-only holder. It does not override Equals, so two instances whose type is the same text
''' still compare unequal, because the default comparison is by reference.
''' </summary>
Public Class  Identifikator1
    
    Private typeField As String
    
    Public Property type() As String
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
End Class

''' <summary>
''' First class with two strings. Type and format live in separate fields, so setting type to "a"
''' and then format to "b" still leaves type reading "a".
''' </summary>
Public Class  Obdobie3
    
    Private typeField As String
    
    ''' <summary>
    ''' Independent of typeField. Neither value is derived from the other, and the class does not
    ''' require both to be set.
    ''' </summary>
    Private formatField As String
    
    Public Property type() As String
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Pass-through like type. An unassigned format reads as Nothing even after type has been set.
    ''' </summary>
    Public Property format() As String
        Get
            Return Me.formatField
        End Get
        Set
            Me.formatField = value
        End Set
    End Property
End Class

''' <summary>
''' Same layout as Obdobie3. Nothing links the two classes, so code that moves values between them
''' must copy type and format one at a time.
''' </summary>
Public Class  Pocetzamnp1
    
    Private typeField As String
    
    Private formatField As String
    
    Public Property type() As String
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
    
    Public Property format() As String
        Get
            Return Me.formatField
        End Get
        Set
            Me.formatField = value
        End Set
    End Property
End Class

''' <summary>
''' Type-only holder. Setting its type has no effect on any other holder, because the classes keep
''' only instance fields.
''' </summary>
Public Class  Npzamestnanec1
    
    Private typeField As String
    
    Public Property type() As String
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
End Class

''' <summary>
''' Type-only holder. Assigning type twice keeps only the second value, since the setter overwrites
''' the field and keeps no history.
''' </summary>
Public Class  Npzamestnavatel1
    
    Private typeField As String
    
    Public Property type() As String
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
End Class

''' <summary>
''' Two-string holder. Callers may set format without type; the object accepts that and reports
''' Nothing for type.
''' </summary>
Public Class  Pocetzamsp1
    
    Private typeField As String
    
    Private formatField As String
    
    Public Property type() As String
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Returns format exactly as stored. For example, after format = "x" and then format = Nothing,
    ''' the getter yields Nothing.
    ''' </summary>
    Public Property format() As String
        Get
            Return Me.formatField
        End Get
        Set
            Me.formatField = value
        End Set
    End Property
End Class

''' <summary>
''' Type-only holder with no constructor parameters. A new instance always starts with type Nothing
''' and must be filled through the property.
''' </summary>
Public Class  Spzamestnanec1
    
    Private typeField As String
    
    Public Property type() As String
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
End Class

''' <summary>
''' Type-only holder. Two instances never share a value: changing one object's type leaves the
''' other's unchanged.
''' </summary>
Public Class  Spzamestnavatel1
    
    Private typeField As String
    
    Public Property type() As String
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
End Class

''' <summary>
''' Two-string holder. Like the other two-string classes, its properties can be written in either
''' order and neither write resets the other.
''' </summary>
Public Class  Pocetzamip1
    
    Private typeField As String
    
    Private formatField As String
    
    Public Property type() As String
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
    
    Public Property format() As String
        Get
            Return Me.formatField
        End Get
        Set
            Me.formatField = value
        End Set
    End Property
End Class

''' <summary>
''' Type-only holder. It keeps whatever string it receives, including whitespace-only text, because
''' the setter has no check.
''' </summary>
Public Class  Ipzamestnanec1
    
    Private typeField As String
    
    Public Property type() As String
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
End Class

''' <summary>
''' Type-only holder. Its layout matches Ipzamestnanec1, but the two are distinct types with no
''' conversion between them.
''' </summary>
Public Class  Ipzamestnavatel1
    
    Private typeField As String
    
    Public Property type() As String
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
End Class

''' <summary>
''' Two-string holder. A freshly created instance reports Nothing for both type and format until
''' each is assigned.
''' </summary>
Public Class  Pocetzampvn1
    
    Private typeField As String
    
    Private formatField As String
    
    Public Property type() As String
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Plain getter and setter over formatField. Reading format has no side effects, so it can be
    ''' called any number of times.
    ''' </summary>
    Public Property format() As String
        Get
            Return Me.formatField
        End Get
        Set
            Me.formatField = value
        End Set
    End Property
End Class

''' <summary>
''' Type-only holder. Its type value is independent of any Pocetzampvn1 instance, even when callers
''' fill the two together.
''' </summary>
Public Class  Pvnzamestnanec1
    
    Private typeField As String
    
    Public Property type() As String
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
End Class

''' <summary>
''' Type-only holder. Assigning an empty string stores "" and not Nothing, so callers that test for
''' an unset value must decide which of the two they mean.
''' </summary>
Public Class  Pvnzamestnavatel1
    
    Private typeField As String
    
    Public Property type() As String
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
End Class

''' <summary>
''' Two-string holder. Copying one instance to another needs two assignments, because there is no
''' clone or copy member.
''' </summary>
Public Class  Pocetzamup1
    
    Private typeField As String
    
    Private formatField As String
    
    Public Property type() As String
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
    
    Public Property format() As String
        Get
            Return Me.formatField
        End Get
        Set
            Me.formatField = value
        End Set
    End Property
End Class

''' <summary>
''' Type-only holder. Because the class is reference-typed, two variables that refer to the same
''' instance see each other's writes to type.
''' </summary>
Public Class  Upzamestnavatel1
    
    Private typeField As String
    
    Public Property type() As String
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
End Class

''' <summary>
''' Two-string holder. Its format stays Nothing when only type is assigned, for example type = "t"
''' alone leaves format unset.
''' </summary>
Public Class  Pocetzamgp1
    
    Private typeField As String
    
    Private formatField As String
    
    Public Property type() As String
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
    
    Public Property format() As String
        Get
            Return Me.formatField
        End Get
        Set
            Me.formatField = value
        End Set
    End Property
End Class

''' <summary>
''' Type-only holder. It relies on the implicit default constructor, so New Gpzamestnavatel1() is
''' the only way to create one.
''' </summary>
Public Class  Gpzamestnavatel1
    
    Private typeField As String
    
    Public Property type() As String
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
End Class

''' <summary>
''' Two-string holder. The two fields are private, so type and format can change only through the
''' public setters below.
''' </summary>
Public Class  Pocetzamrfs1
    
    Private typeField As String
    
    Private formatField As String
    
    Public Property type() As String
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
    
    Public Property format() As String
        Get
            Return Me.formatField
        End Get
        Set
            Me.formatField = value
        End Set
    End Property
End Class

''' <summary>
''' Type-only holder. A read after construction returns Nothing, so string operations on the result
''' need a Nothing check first.
''' </summary>
Public Class  Rfszamestnavatel1
    
    Private typeField As String
    
    Public Property type() As String
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
End Class

''' <summary>
''' Two-string holder. Setting format to "f" and then type to "t" gives the same final state as
''' setting them in the opposite order.
''' </summary>
Public Class  Pocetzamosp1
    
    Private typeField As String
    
    Private formatField As String
    
    Public Property type() As String
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
    
    Public Property format() As String
        Get
            Return Me.formatField
        End Get
        Set
            Me.formatField = value
        End Set
    End Property
End Class

''' <summary>
''' Type-only holder. Like the other type-only classes, it offers no format property, so format text
''' cannot be stored on it.
''' </summary>
Public Class  Ospzamestnanec1
    
    Private typeField As String
    
    Public Property type() As String
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
End Class

''' <summary>
''' Two-string holder. Its values stay as they are until a caller overwrites them; nothing clears
''' them automatically.
''' </summary>
Public Class  Pocetzampsp1
    
    Private typeField As String
    
    Private formatField As String
    
    Public Property type() As String
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
    
    Public Property format() As String
        Get
            Return Me.formatField
        End Get
        Set
            Me.formatField = value
        End Set
    End Property
End Class

''' <summary>
''' Type-only holder. The value it stores is the same string reference that was assigned, since the
''' setter keeps the reference as given.
''' </summary>
Public Class  Pspzamestnavatel1
    
    Private typeField As String
    
    Public Property type() As String
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
End Class

''' <summary>
''' Type-only holder. There is no numeric field, so any number has to be turned into text by the
''' caller before it is assigned to type.
''' </summary>
Public Class  Poistnespolu1
    
    Private typeField As String
    
    Public Property type() As String
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
End Class

''' <summary>
''' Two-string holder. Storing type = "a" and format = "b" and then reading both returns "a" and "b"
''' unchanged.
''' </summary>
Public Class  Pocetzamnemocenske1
    
    Private typeField As String
    
    Private formatField As String
    
    Public Property type() As String
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
    
    Public Property format() As String
        Get
            Return Me.formatField
        End Get
        Set
            Me.formatField = value
        End Set
    End Property
End Class

''' <summary>
''' Two-string holder. It keeps no derived or cached value, so each read reflects only the most
''' recent assignment.
''' </summary>
Public Class  Pocetdninemocenske1
    
    Private typeField As String
    
    Private formatField As String
    
    Public Property type() As String
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
    
    Public Property format() As String
        Get
            Return Me.formatField
        End Get
        Set
            Me.formatField = value
        End Set
    End Property
End Class

''' <summary>
''' Two-string holder. A format of Nothing and a format of "" are kept apart, because the setter
''' stores the reference it receives.
''' </summary>
Public Class  Pocetpripadovnemocenske1
    
    Private typeField As String
    
    Private formatField As String
    
    Public Property type() As String
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
    
    Public Property format() As String
        Get
            Return Me.formatField
        End Get
        Set
            Me.formatField = value
        End Set
    End Property
End Class

''' <summary>
''' Two-string holder. Its type and format can be set independently, and either one may remain
''' Nothing for the whole life of the object.
''' </summary>
Public Class  Davkynemocenske1
    
    Private typeField As String
    
    Private formatField As String
    
    Public Property type() As String
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
    
    Public Property format() As String
        Get
            Return Me.formatField
        End Get
        Set
            Me.formatField = value
        End Set
    End Property
End Class

''' <summary>
''' Two-string holder. Instances hold no references to other holders, so each can be created, filled
''' and discarded on its own.
''' </summary>
Public Class  Pocetzamosetrovne1
    
    Private typeField As String
    
    Private formatField As String
    
    Public Property type() As String
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
    
    Public Property format() As String
        Get
            Return Me.formatField
        End Get
        Set
            Me.formatField = value
        End Set
    End Property
End Class

''' <summary>
''' Two-string holder. Its layout matches Pocetzamosetrovne1; values placed in one never show up in
''' the other.
''' </summary>
Public Class  Pocetdniosetrovne1
    
    Private typeField As String
    
    Private formatField As String
    
    Public Property type() As String
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
    
    Public Property format() As String
        Get
            Return Me.formatField
        End Get
        Set
            Me.formatField = value
        End Set
    End Property
End Class

''' <summary>
''' Two-string holder. Repeated writes to format overwrite each other, so only the last value
''' assigned remains readable.
''' </summary>
Public Class  Pocetpripadovosetrovne1
    
    Private typeField As String
    
    Private formatField As String
    
    Public Property type() As String
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
    
    Public Property format() As String
        Get
            Return Me.formatField
        End Get
        Set
            Me.formatField = value
        End Set
    End Property
End Class

''' <summary>
''' Two-string holder. Because Equals is not overridden, putting instances in collections or using
''' them as dictionary keys compares references, not text.
''' </summary>
Public Class  Davkyosetrovne1
    
    Private typeField As String
    
    Private formatField As String
    
    Public Property type() As String
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
    
    Public Property format() As String
        Get
            Return Me.formatField
        End Get
        Set
            Me.formatField = value
        End Set
    End Property
End Class

''' <summary>
''' Two-string holder. A reader that needs both values must check each one for Nothing separately,
''' since the class does not require both to be set.
''' </summary>
Public Class  Pocetzammaterske1
    
    Private typeField As String
    
    Private formatField As String
    
    Public Property type() As String
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
    
    Public Property format() As String
        Get
            Return Me.formatField
        End Get
        Set
            Me.formatField = value
        End Set
    End Property
End Class

''' <summary>
''' Two-string holder. Its setters accept any length of text, so any limit on size has to be
''' enforced by the caller.
''' </summary>
Public Class  Pocetdnimaterske1
    
    Private typeField As String
    
    Private formatField As String
    
    Public Property type() As String
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
    
    Public Property format() As String
        Get
            Return Me.formatField
        End Get
        Set
            Me.formatField = value
        End Set
    End Property
End Class

''' <summary>
''' Two-string holder. Reading type never changes format, and reading format never changes type.
''' </summary>
Public Class  Pocetpripadovmaterske1
    
    Private typeField As String
    
    Private formatField As String
    
    Public Property type() As String
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
    
    Public Property format() As String
        Get
            Return Me.formatField
        End Get
        Set
            Me.formatField = value
        End Set
    End Property
End Class

''' <summary>
''' Two-string holder. For example, after type = "x" and format = "y", format stays "y" until it is
''' assigned again, whatever happens to type.
''' </summary>
Public Class  Davkymaterske1
    
    Private typeField As String
    
    Private formatField As String
    
    Public Property type() As String
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
    
    Public Property format() As String
        Get
            Return Me.formatField
        End Get
        Set
            Me.formatField = value
        End Set
    End Property
End Class

''' <summary>
''' Two-string holder. It starts empty in the sense that both fields are Nothing, not empty strings.
''' </summary>
Public Class  Pocetzamvyrovnavaciadavka1
    
    Private typeField As String
    
    Private formatField As String
    
    Public Property type() As String
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
    
    Public Property format() As String
        Get
            Return Me.formatField
        End Get
        Set
            Me.formatField = value
        End Set
    End Property
End Class

''' <summary>
''' Two-string holder. Values are kept as text, so any parsing according to format is left to the
''' code that reads them.
''' </summary>
Public Class  Pocetdnivyrovnavaciadavka1
    
    Private typeField As String
    
    Private formatField As String
    
    Public Property type() As String
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
    
    Public Property format() As String
        Get
            Return Me.formatField
        End Get
        Set
            Me.formatField = value
        End Set
    End Property
End Class

''' <summary>
''' Two-string holder. Its structure matches the other two-string classes, but each is a separate
''' type and they are not interchangeable.
''' </summary>
Public Class  Pocetpripadovvyrovnavaciadavka1
    
    Private typeField As String
    
    Private formatField As String
    
    Public Property type() As String
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
    
    Public Property format() As String
        Get
            Return Me.formatField
        End Get
        Set
            Me.formatField = value
        End Set
    End Property
End Class

''' <summary>
''' Two-string holder. Setting type to Nothing after it held "t" makes later reads return Nothing,
''' while format keeps its own value.
''' </summary>
Public Class  Davkyvyrovnavaciadavka1
    
    Private typeField As String
    
    Private formatField As String
    
    Public Property type() As String
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
    
    Public Property format() As String
        Get
            Return Me.formatField
        End Get
        Set
            Me.formatField = value
        End Set
    End Property
End Class

''' <summary>
''' Two-string holder. Writes to its fields have no effect on any other holder instance.
''' </summary>
Public Class  Davkynpspolu1
    
    Private typeField As String
    
    Private formatField As String
    
    Public Property type() As String
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
    
    Public Property format() As String
        Get
            Return Me.formatField
        End Get
        Set
            Me.formatField = value
        End Set
    End Property
End Class

''' <summary>
''' The last two-string holder. Like the others, it keeps type and format separately with no
''' validation, and both start as Nothing.
''' </summary>
Public Class  Rozdiel1
    
    Private typeField As String
    
    Private formatField As String
    
    Public Property type() As String
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Plain pass-through accessor. The value read back is exactly the string most recently
    ''' assigned, with Nothing before the first assignment.
    ''' </summary>
    Public Property format() As String
        Get
            Return Me.formatField
        End Get
        Set
            Me.formatField = value
        End Set
    End Property
End Class


End Class
End Namespace
