' Models a JSON Schema document as nested plain classes, one class per schema node, shaped so the
' schema's keywords can bind to same-named properties. Each leaf class holds the keywords of one
' field, such as type, format, enum, a reference or an items definition. Each PropertiesNN class
' groups the leaf nodes of one object definition by field name. Epndetailextdto,
' Kontrolaliecbydetail and Udajehistory1 are the object-level nodes, and their properties point to
' Properties12, Properties13 and Properties14. The classes have no behaviour or validation, so an
' absent keyword leaves its reference property as Nothing and uniqueItems as False.
Namespace EcoSun.Data.Pam
Partial Public Class SocPoist_B2B_API

#Region "Class Cislobytu  Object:null"
    Public Class Cislobytu
        Public Property type As String
    End Class

#End Region
#Region "Class Poznamka  Object:null"
    Public Class Poznamka
        Public Property type As String
    End Class

#End Region
#Region "Class Epndetailextdto  Object:null"
    ''' <summary>
    ''' Object-level node: type names the schema type, and properties leads to one node per field.
    ''' </summary>
    Public Class Epndetailextdto
        Public Property required As String
        Public Property type As String
        ''' <summary>
        ''' The numeric suffixes on names such as Properties12, Info16 and Items4 only keep class
        ''' names unique inside SocPoist_B2B_API.
        ''' </summary>
        Public Property properties As Properties12
    End Class

#End Region
#Region "Class Properties12  Object:properties"
    Public Class Properties12
        Public Property identifikatorPn As Identifikatorpn1
        Public Property meno As Meno1
        Public Property priezvisko As Priezvisko1
        Public Property rodneCislo As Rodnecislo1
        Public Property icpv As Icpv
        Public Property typRoly As Typroly
        Public Property dovodPn As Dovodpn
        Public Property pozitieAlkoholu As Pozitiealkoholu
        Public Property neschopnyPraceOd As Neschopnypraceod
        Public Property predpokladaneTrvanieDo As Predpokladanetrvaniedo
        Public Property neschopnyPraceDo As Neschopnypracedo
        Public Property datumStorna As Datumstorna
        Public Property stav As Stav
        Public Property pobytNaPn As Pobytnapn
        Public Property kontrolaLiecebnehoRezimu As Kontrolaliecebnehorezimu
        Public Property udajeHistory As Udajehistory
        Public Property info As Info16
    End Class

#End Region
#Region "Class Identifikatorpn1  Object:null"
    Public Class Identifikatorpn1
        Public Property type As String
    End Class

#End Region
#Region "Class Meno1  Object:null"
    Public Class Meno1
        Public Property type As String
    End Class

#End Region
#Region "Class Priezvisko1  Object:null"
    Public Class Priezvisko1
        Public Property type As String
    End Class

#End Region
#Region "Class Rodnecislo1  Object:null"
    Public Class Rodnecislo1
        Public Property type As String
    End Class

#End Region
#Region "Class Icpv  Object:null"
    Public Class Icpv
        Public Property type As String
    End Class

#End Region
#Region "Class Typroly  Object:null"
    Public Class Typroly
        Public Property type As String
    End Class

#End Region
#Region "Class Dovodpn  Object:null"
    Public Class Dovodpn
        Public Property type As String
    End Class

#End Region
#Region "Class Pozitiealkoholu  Object:null"
    Public Class Pozitiealkoholu
        Public Property type As String
    End Class

#End Region
#Region "Class Neschopnypraceod  Object:null"
    ''' <summary>
    ''' Date fields pair format with type. The value stays raw text and is never parsed, so
    ''' Neschopnypraceod, Predpokladanetrvaniedo, Neschopnypracedo and Datumstorna share this shape.
    ''' </summary>
    Public Class Neschopnypraceod
        Public Property type As String
        Public Property format As String
    End Class

#End Region
#Region "Class Predpokladanetrvaniedo  Object:null"
    Public Class Predpokladanetrvaniedo
        Public Property type As String
        Public Property format As String
    End Class

#End Region
#Region "Class Neschopnypracedo  Object:null"
    Public Class Neschopnypracedo
        Public Property type As String
        Public Property format As String
    End Class

#End Region
#Region "Class Datumstorna  Object:null"
    Public Class Datumstorna
        Public Property type As String
        Public Property format As String
    End Class

#End Region
#Region "Class Stav  Object:null"
    Public Class Stav
        Public Property type As String
        ''' <summary>
        ''' Enum is reserved in Visual Basic, hence the underscore. It is a single String here, so a
        ''' list of allowed values must fit in one text value.
        ''' </summary>
        Public Property _enum As String
    End Class

#End Region
#Region "Class Pobytnapn  Object:null"
    ''' <summary>
    ''' Holds only a reference to another definition instead of inline keywords. Nothing in these
    ''' classes resolves it, so callers must look the target up themselves.
    ''' </summary>
    Public Class Pobytnapn
        Public Property ref As String
    End Class

#End Region
#Region "Class Kontrolaliecebnehorezimu  Object:null"
    Public Class Kontrolaliecebnehorezimu
        ''' <summary>
        ''' A Boolean defaults to False, so an absent uniqueItems cannot be told apart from an
        ''' explicit false.
        ''' </summary>
        Public Property uniqueItems As Boolean
        Public Property type As String
        ''' <summary>
        ''' The items node carries only a ref, so the element shape of this array is defined
        ''' elsewhere in the schema.
        ''' </summary>
        Public Property items As Items4
    End Class

#End Region
#Region "Class Items4  Object:null"
    Public Class Items4
        Public Property ref As String
    End Class

#End Region
#Region "Class Udajehistory  Object:null"
    ''' <summary>
    ''' Array node like Kontrolaliecebnehorezimu but without uniqueItems, so only type and items
    ''' bind.
    ''' </summary>
    Public Class Udajehistory
        Public Property type As String
        Public Property items As Items5
    End Class

#End Region
#Region "Class Items5  Object:null"
    Public Class Items5
        Public Property ref As String
    End Class

#End Region
#Region "Class Info16  Object:null"
    ''' <summary>
    ''' Like Pobytnapn, the info field is given only as a reference.
    ''' </summary>
    Public Class Info16
        Public Property ref As String
    End Class

#End Region
#Region "Class Kontrolaliecbydetail  Object:null"
    ''' <summary>
    ''' Object node without required, unlike Epndetailextdto and Udajehistory1, so there is nowhere
    ''' to keep required fields for it.
    ''' </summary>
    Public Class Kontrolaliecbydetail
        Public Property type As String
        Public Property properties As Properties13
    End Class

#End Region
#Region "Class Properties13  Object:properties"
    Public Class Properties13
        Public Property datumPorusenia As Datumporusenia
        Public Property porusenie As Porusenie
    End Class

#End Region
#Region "Class Datumporusenia  Object:null"
    Public Class Datumporusenia
        Public Property type As String
        Public Property format As String
    End Class

#End Region
#Region "Class Porusenie  Object:null"
    Public Class Porusenie
        Public Property type As String
    End Class

#End Region
#Region "Class Udajehistory1  Object:null"
    ''' <summary>
    ''' Distinct from Udajehistory: that class describes an array field inside Properties12, while
    ''' this one is an object definition with its own required and properties.
    ''' </summary>
    Public Class Udajehistory1
        Public Property required As String
        Public Property type As String
        Public Property properties As Properties14
    End Class

#End Region
#Region "Class Properties14  Object:properties"
    ''' <summary>
    ''' Field nodes for one history entry: a name, a change date and the original and new values.
    ''' </summary>
    Public Class Properties14
        Public Property udajNazov As Udajnazov
        Public Property datumZmeny As Datumzmeny
        Public Property povodnaHodnota As Povodnahodnota
        ''' <summary>
        ''' Povodnahodnota exposes type, but Novahodnota declares no properties of its own here, so
        ''' the new-value node binds no keywords through this class.
        ''' </summary>
        Public Property novaHodnota As Novahodnota
    End Class

#End Region
#Region "Class Udajnazov  Object:null"
    Public Class Udajnazov
        Public Property type As String
    End Class

#End Region
#Region "Class Datumzmeny  Object:null"
    Public Class Datumzmeny
        Public Property type As String
        Public Property format As String
    End Class

#End Region
#Region "Class Povodnahodnota  Object:null"
    Public Class Povodnahodnota
        Public Property type As String
    End Class

#End Region
#Region "Class Novahodnota  Object:null"
    Partial Public Class Novahodnota
    End Class

#End Region
End Class
End Namespace
