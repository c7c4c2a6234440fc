' Holds the object model that XmlSerializer maps to and from an XML document whose root element is
' dokument, with two branches: hlavicka and potvrdenie. Each class is a plain set of properties
' over private fields, with no validation, defaults or computed values. Whatever the caller
' assigns is written out as is, and whatever is read in is kept verbatim. Nested types are reused
' across branches: rodneCisloType appears under hlavicka, potvrdenieType and each rodicType, and
' adresaType under zamestnavatelType, zamestnanecType and danovnikType. Because every class is
' Partial, members can be added in other files without editing these declarations.
Namespace dvepercenta


<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0")> _
<System.SerializableAttribute()> _
<System.Diagnostics.DebuggerStepThroughAttribute()> _
<System.ComponentModel.DesignerCategoryAttribute("code")> _
<System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
<System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=False)> _
Partial Public Class dokument

    ''' <summary>
    ''' Backing field for the first root child. If it is left as Nothing, XmlSerializer writes no
    ''' hlavicka element at all, because a Nothing reference without IsNullable is omitted.
    ''' </summary>
    Private hlavickaField As hlavicka

    ''' <summary>
    ''' Backing field for the second root child. The element is named potvrdenie after the property
    ''' below, not potvrdenieType after the type, because no XmlElement attribute overrides it.
    ''' </summary>
    Private potvrdenieField As potvrdenieType

    ''' <summary>
    ''' With no XmlElement attribute, the element name is taken from the property name. Renaming
    ''' this property, or any other in these classes, changes the XML it writes and stops existing
    ''' files from reading back into it.
    ''' </summary>
    Public Property hlavicka() As hlavicka
        Get
            Return Me.hlavickaField
        End Get
        Set(value As hlavicka)
            Me.hlavickaField = value
        End Set
    End Property

    ''' <summary>
    ''' Like hlavicka, potvrdenie is an independent reference. Filling one branch does not create or
    ''' fill the other.
    ''' </summary>
    Public Property potvrdenie() As potvrdenieType
        Get
            Return Me.potvrdenieField
        End Get
        Set(value As potvrdenieType)
            Me.potvrdenieField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0")> _
<System.SerializableAttribute()> _
<System.Diagnostics.DebuggerStepThroughAttribute()> _
<System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class hlavicka

    ''' <summary>
    ''' rodneCisloType is a complex element made of two string parts, rcPredLom and rcZaLom. Nothing
    ''' here joins, splits or checks them, so dividing a value between the two parts is left to the
    ''' caller.
    ''' </summary>
    Private rodneCisloField As rodneCisloType

    ''' <summary>
    ''' Dates in this model are plain String fields. XmlSerializer writes exactly the text assigned
    ''' and applies no date format, so the caller decides the textual form.
    ''' </summary>
    Private datumNarodeniaField As String

    ''' <summary>
    ''' Decimal fields are value types with no companion Specified member, so XmlSerializer always
    ''' writes them, even at their default of 0. An unset zaRok therefore produces a zaRok element
    ''' containing 0 rather than no element. Values are written in invariant format, so 1.5 stays
    ''' 1.5 whatever the current culture.
    ''' </summary>
    Private zaRokField As Decimal

    ''' <summary>
    ''' Stored as Decimal, like podpis below, so any value meant for the XML has to be expressed as
    ''' a number. A value of 0 is still emitted.
    ''' </summary>
    Private vyhlasenieZDovoduOpravyField As Decimal

    Private danovnikField As danovnikType

    Private prijimatelField As prijimatelType

    ''' <summary>
    ''' The rodic property is typed udajeRodicaType, not rodicType. The two rodicType records sit
    ''' one level lower, as rodicA and rodicB.
    ''' </summary>
    Private rodicField As udajeRodicaType

    ''' <summary>
    ''' Second date of the header, again free text. Nothing ties it to datumNarodenia or zaRok, so
    ''' keeping them consistent is up to whoever fills the object.
    ''' </summary>
    Private datumVyhlaseniaField As String

    ''' <summary>
    ''' hlavicka and vypracovalType each declare their own podpis Decimal. These are separate fields
    ''' on separate classes, and setting one does not affect the other.
    ''' </summary>
    Private podpisField As Decimal

    Public Property rodneCislo() As rodneCisloType
        Get
            Return Me.rodneCisloField
        End Get
        Set(value As rodneCisloType)
            Me.rodneCisloField = value
        End Set
    End Property

    Public Property datumNarodenia() As String
        Get
            Return Me.datumNarodeniaField
        End Get
        Set(value As String)
            Me.datumNarodeniaField = value
        End Set
    End Property

    Public Property zaRok() As Decimal
        Get
            Return Me.zaRokField
        End Get
        Set(value As Decimal)
            Me.zaRokField = value
        End Set
    End Property

    Public Property vyhlasenieZDovoduOpravy() As Decimal
        Get
            Return Me.vyhlasenieZDovoduOpravyField
        End Get
        Set(value As Decimal)
            Me.vyhlasenieZDovoduOpravyField = value
        End Set
    End Property

    Public Property danovnik() As danovnikType
        Get
            Return Me.danovnikField
        End Get
        Set(value As danovnikType)
            Me.danovnikField = value
        End Set
    End Property

    Public Property prijimatel() As prijimatelType
        Get
            Return Me.prijimatelField
        End Get
        Set(value As prijimatelType)
            Me.prijimatelField = value
        End Set
    End Property

    Public Property rodic() As udajeRodicaType
        Get
            Return Me.rodicField
        End Get
        Set(value As udajeRodicaType)
            Me.rodicField = value
        End Set
    End Property

    Public Property datumVyhlasenia() As String
        Get
            Return Me.datumVyhlaseniaField
        End Get
        Set(value As String)
            Me.datumVyhlaseniaField = value
        End Set
    End Property

    Public Property podpis() As Decimal
        Get
            Return Me.podpisField
        End Get
        Set(value As Decimal)
            Me.podpisField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0")> _
<System.SerializableAttribute()> _
<System.Diagnostics.DebuggerStepThroughAttribute()> _
<System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class rodneCisloType

    ''' <summary>
    ''' Both parts are strings, so leading zeros are kept exactly as given, which a numeric type
    ''' would drop.
    ''' </summary>
    Private rcPredLomField As String

    Private rcZaLomField As String

    Public Property rcPredLom() As String
        Get
            Return Me.rcPredLomField
        End Get
        Set(value As String)
            Me.rcPredLomField = value
        End Set
    End Property

    Public Property rcZaLom() As String
        Get
            Return Me.rcZaLomField
        End Get
        Set(value As String)
            Me.rcZaLomField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0")> _
<System.SerializableAttribute()> _
<System.Diagnostics.DebuggerStepThroughAttribute()> _
<System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class vypracovalType

    ''' <summary>
    ''' vypracovalType is referenced only from potvrdenieType.vypracoval. Its members vypr, dna and
    ''' podpis serialize in the order declared.
    ''' </summary>
    Private vyprField As String

    ''' <summary>
    ''' dna is free text like the other dates. A Nothing value omits the element, while an empty
    ''' string writes an empty dna element.
    ''' </summary>
    Private dnaField As String

    Private podpisField As Decimal

    Public Property vypr() As String
        Get
            Return Me.vyprField
        End Get
        Set(value As String)
            Me.vyprField = value
        End Set
    End Property

    Public Property dna() As String
        Get
            Return Me.dnaField
        End Get
        Set(value As String)
            Me.dnaField = value
        End Set
    End Property

    Public Property podpis() As Decimal
        Get
            Return Me.podpisField
        End Get
        Set(value As Decimal)
            Me.podpisField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0")> _
<System.SerializableAttribute()> _
<System.Diagnostics.DebuggerStepThroughAttribute()> _
<System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class udajeOZaplateniType

    ''' <summary>
    ''' All five members of udajeOZaplateniType, including the amounts, are Strings, so amounts
    ''' appear exactly as the caller formatted them. If they were formatted with a culture that uses
    ''' a comma, 12.50 would be written as 12,50, and nothing here converts it back.
    ''' </summary>
    Private danPar15Field As String

    Private danZnizenaField As String

    Private danNaUhraduField As String

    Private danZaplatenaField As String

    ''' <summary>
    ''' A Nothing string is skipped by XmlSerializer, so an unknown payment date leaves the element
    ''' out entirely. An empty string, by contrast, writes an empty datumZaplatenia element.
    ''' </summary>
    Private datumZaplateniaField As String

    Public Property danPar15() As String
        Get
            Return Me.danPar15Field
        End Get
        Set(value As String)
            Me.danPar15Field = value
        End Set
    End Property

    Public Property danZnizena() As String
        Get
            Return Me.danZnizenaField
        End Get
        Set(value As String)
            Me.danZnizenaField = value
        End Set
    End Property

    Public Property danNaUhradu() As String
        Get
            Return Me.danNaUhraduField
        End Get
        Set(value As String)
            Me.danNaUhraduField = value
        End Set
    End Property

    Public Property danZaplatena() As String
        Get
            Return Me.danZaplatenaField
        End Get
        Set(value As String)
            Me.danZaplatenaField = value
        End Set
    End Property

    Public Property datumZaplatenia() As String
        Get
            Return Me.datumZaplateniaField
        End Get
        Set(value As String)
            Me.datumZaplateniaField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0")> _
<System.SerializableAttribute()> _
<System.Diagnostics.DebuggerStepThroughAttribute()> _
<System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class fyzickaOsobaType

    ''' <summary>
    ''' fyzickaOsobaType carries only name parts and titles, with no address. It is used by
    ''' zamestnavatelType, which keeps its address separately in trvalyPobyt.
    ''' </summary>
    Private priezviskoField As String

    Private menoField As String

    Private titulPredField As String

    Private titulZaField As String

    Public Property priezvisko() As String
        Get
            Return Me.priezviskoField
        End Get
        Set(value As String)
            Me.priezviskoField = value
        End Set
    End Property

    Public Property meno() As String
        Get
            Return Me.menoField
        End Get
        Set(value As String)
            Me.menoField = value
        End Set
    End Property

    Public Property titulPred() As String
        Get
            Return Me.titulPredField
        End Get
        Set(value As String)
            Me.titulPredField = value
        End Set
    End Property

    Public Property titulZa() As String
        Get
            Return Me.titulZaField
        End Get
        Set(value As String)
            Me.titulZaField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0")> _
<System.SerializableAttribute()> _
<System.Diagnostics.DebuggerStepThroughAttribute()> _
<System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class zamestnavatelType

    ''' <summary>
    ''' zamestnavatelType can hold both fyzickaOsoba and obchodneMeno. Nothing here makes them
    ''' mutually exclusive, so if both are set, both are serialized.
    ''' </summary>
    Private dicField As String

    Private fyzickaOsobaField As fyzickaOsobaType

    Private obchodneMenoField As String

    ''' <summary>
    ''' Shares adresaType with zamestnanecType.adresa and danovnikType.adresa. Assigning the same
    ''' adresaType instance to two owners writes its content twice, and a later change to that
    ''' instance shows up in both places.
    ''' </summary>
    Private trvalyPobytField As adresaType

    Public Property dic() As String
        Get
            Return Me.dicField
        End Get
        Set(value As String)
            Me.dicField = value
        End Set
    End Property

    Public Property fyzickaOsoba() As fyzickaOsobaType
        Get
            Return Me.fyzickaOsobaField
        End Get
        Set(value As fyzickaOsobaType)
            Me.fyzickaOsobaField = value
        End Set
    End Property

    Public Property obchodneMeno() As String
        Get
            Return Me.obchodneMenoField
        End Get
        Set(value As String)
            Me.obchodneMenoField = value
        End Set
    End Property

    Public Property trvalyPobyt() As adresaType
        Get
            Return Me.trvalyPobytField
        End Get
        Set(value As adresaType)
            Me.trvalyPobytField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0")> _
<System.SerializableAttribute()> _
<System.Diagnostics.DebuggerStepThroughAttribute()> _
<System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class adresaType

    ''' <summary>
    ''' adresaType keeps every part, including psc and supisneOrientacneCislo, as String. Formatting
    ''' such as a space inside psc or letters in a house number survives unchanged.
    ''' </summary>
    Private ulicaField As String

    Private supisneOrientacneCisloField As String

    Private pscField As String

    Private obecField As String

    Private statField As String

    Public Property ulica() As String
        Get
            Return Me.ulicaField
        End Get
        Set(value As String)
            Me.ulicaField = value
        End Set
    End Property

    Public Property supisneOrientacneCislo() As String
        Get
            Return Me.supisneOrientacneCisloField
        End Get
        Set(value As String)
            Me.supisneOrientacneCisloField = value
        End Set
    End Property

    Public Property psc() As String
        Get
            Return Me.pscField
        End Get
        Set(value As String)
            Me.pscField = value
        End Set
    End Property

    Public Property obec() As String
        Get
            Return Me.obecField
        End Get
        Set(value As String)
            Me.obecField = value
        End Set
    End Property

    Public Property stat() As String
        Get
            Return Me.statField
        End Get
        Set(value As String)
            Me.statField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0")> _
<System.SerializableAttribute()> _
<System.Diagnostics.DebuggerStepThroughAttribute()> _
<System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class zamestnanecType

    ''' <summary>
    ''' zamestnanecType repeats the four name fields of fyzickaOsobaType rather than containing one.
    ''' The classes cannot be assigned to each other, so values must be copied member by member.
    ''' </summary>
    Private priezviskoField As String

    Private menoField As String

    Private titulPredField As String

    Private titulZaField As String

    ''' <summary>
    ''' A non-Nothing adresaType whose parts are all Nothing still writes an empty adresa element.
    ''' Only a Nothing reference drops the element.
    ''' </summary>
    Private adresaField As adresaType

    ''' <summary>
    ''' Like the other Decimal members, postupPodlaPar50aaOds12 and niejePrislusnikSISaMOSR are
    ''' always written. After a round trip, 0 cannot be told apart from a value that was never
    ''' assigned.
    ''' </summary>
    Private postupPodlaPar50aaOds12Field As Decimal

    Private niejePrislusnikSISaMOSRField As Decimal

    Private datumSISaMOSRField As String

    Public Property priezvisko() As String
        Get
            Return Me.priezviskoField
        End Get
        Set(value As String)
            Me.priezviskoField = value
        End Set
    End Property

    Public Property meno() As String
        Get
            Return Me.menoField
        End Get
        Set(value As String)
            Me.menoField = value
        End Set
    End Property

    Public Property titulPred() As String
        Get
            Return Me.titulPredField
        End Get
        Set(value As String)
            Me.titulPredField = value
        End Set
    End Property

    Public Property titulZa() As String
        Get
            Return Me.titulZaField
        End Get
        Set(value As String)
            Me.titulZaField = value
        End Set
    End Property

    Public Property adresa() As adresaType
        Get
            Return Me.adresaField
        End Get
        Set(value As adresaType)
            Me.adresaField = value
        End Set
    End Property

    Public Property postupPodlaPar50aaOds12() As Decimal
        Get
            Return Me.postupPodlaPar50aaOds12Field
        End Get
        Set(value As Decimal)
            Me.postupPodlaPar50aaOds12Field = value
        End Set
    End Property

    Public Property niejePrislusnikSISaMOSR() As Decimal
        Get
            Return Me.niejePrislusnikSISaMOSRField
        End Get
        Set(value As Decimal)
            Me.niejePrislusnikSISaMOSRField = value
        End Set
    End Property

    Public Property datumSISaMOSR() As String
        Get
            Return Me.datumSISaMOSRField
        End Get
        Set(value As String)
            Me.datumSISaMOSRField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0")> _
<System.SerializableAttribute()> _
<System.Diagnostics.DebuggerStepThroughAttribute()> _
<System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class potvrdenieType

    ''' <summary>
    ''' potvrdenieType repeats rodneCislo, datumNarodenia and zaRok from hlavicka as separate
    ''' fields. The two copies are not linked and can differ unless the caller fills both from the
    ''' same source.
    ''' </summary>
    Private rodneCisloField As rodneCisloType

    Private datumNarodeniaField As String

    Private zaRokField As Decimal

    ''' <summary>
    ''' The potvrdenie branch is built from this and the following three references. Each one left
    ''' as Nothing drops its element from the output.
    ''' </summary>
    Private zamestnanecField As zamestnanecType

    Private zamestnavatelField As zamestnavatelType

    Private udajeOZaplateniField As udajeOZaplateniType

    ''' <summary>
    ''' vypracoval is the last member declared, so its element is written after udajeOZaplateni
    ''' within potvrdenie.
    ''' </summary>
    Private vypracovalField As vypracovalType

    Public Property rodneCislo() As rodneCisloType
        Get
            Return Me.rodneCisloField
        End Get
        Set(value As rodneCisloType)
            Me.rodneCisloField = value
        End Set
    End Property

    Public Property datumNarodenia() As String
        Get
            Return Me.datumNarodeniaField
        End Get
        Set(value As String)
            Me.datumNarodeniaField = value
        End Set
    End Property

    Public Property zaRok() As Decimal
        Get
            Return Me.zaRokField
        End Get
        Set(value As Decimal)
            Me.zaRokField = value
        End Set
    End Property

    Public Property zamestnanec() As zamestnanecType
        Get
            Return Me.zamestnanecField
        End Get
        Set(value As zamestnanecType)
            Me.zamestnanecField = value
        End Set
    End Property

    Public Property zamestnavatel() As zamestnavatelType
        Get
            Return Me.zamestnavatelField
        End Get
        Set(value As zamestnavatelType)
            Me.zamestnavatelField = value
        End Set
    End Property

    Public Property udajeOZaplateni() As udajeOZaplateniType
        Get
            Return Me.udajeOZaplateniField
        End Get
        Set(value As udajeOZaplateniType)
            Me.udajeOZaplateniField = value
        End Set
    End Property

    Public Property vypracoval() As vypracovalType
        Get
            Return Me.vypracovalField
        End Get
        Set(value As vypracovalType)
            Me.vypracovalField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0")> _
<System.SerializableAttribute()> _
<System.Diagnostics.DebuggerStepThroughAttribute()> _
<System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class rodicType

    ''' <summary>
    ''' rodicType holds a rodneCisloType plus priezvisko and meno. It is reached only through
    ''' udajeRodicaType.rodicA and rodicB.
    ''' </summary>
    Private rodneCisloField As rodneCisloType

    Private priezviskoField As String

    Private menoField As String

    Public Property rodneCislo() As rodneCisloType
        Get
            Return Me.rodneCisloField
        End Get
        Set(value As rodneCisloType)
            Me.rodneCisloField = value
        End Set
    End Property

    Public Property priezvisko() As String
        Get
            Return Me.priezviskoField
        End Get
        Set(value As String)
            Me.priezviskoField = value
        End Set
    End Property

    Public Property meno() As String
        Get
            Return Me.menoField
        End Get
        Set(value As String)
            Me.menoField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0")> _
<System.SerializableAttribute()> _
<System.Diagnostics.DebuggerStepThroughAttribute()> _
<System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class udajeRodicaType

    ''' <summary>
    ''' neuplatnujemPar50aa and bolZverenyDoStarostlivosti are Decimals and are always written.
    ''' rodicA and rodicB are omitted when Nothing, so one or both rodicType blocks can be absent
    ''' while the Decimal elements remain.
    ''' </summary>
    Private neuplatnujemPar50aaField As Decimal

    ''' <summary>
    ''' rodicA and rodicB are independent references of the same type. Assigning one instance to
    ''' both writes identical content twice.
    ''' </summary>
    Private rodicAField As rodicType

    Private rodicBField As rodicType

    Private bolZverenyDoStarostlivostiField As Decimal

    Public Property neuplatnujemPar50aa() As Decimal
        Get
            Return Me.neuplatnujemPar50aaField
        End Get
        Set(value As Decimal)
            Me.neuplatnujemPar50aaField = value
        End Set
    End Property

    Public Property rodicA() As rodicType
        Get
            Return Me.rodicAField
        End Get
        Set(value As rodicType)
            Me.rodicAField = value
        End Set
    End Property

    Public Property rodicB() As rodicType
        Get
            Return Me.rodicBField
        End Get
        Set(value As rodicType)
            Me.rodicBField = value
        End Set
    End Property

    Public Property bolZverenyDoStarostlivosti() As Decimal
        Get
            Return Me.bolZverenyDoStarostlivostiField
        End Get
        Set(value As Decimal)
            Me.bolZverenyDoStarostlivostiField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0")> _
<System.SerializableAttribute()> _
<System.Diagnostics.DebuggerStepThroughAttribute()> _
<System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class prijimatelType

    ''' <summary>
    ''' prijimatelType mixes Decimal members, which are always serialized, with String members,
    ''' which are left out when Nothing.
    ''' </summary>
    Private neuplatnujemOds50Field As Decimal

    ''' <summary>
    ''' zaplatenaDan and sumaZDane are text rather than numbers, so their number format and
    ''' separators are whatever the caller supplies.
    ''' </summary>
    Private zaplatenaDanField As String

    Private sumaZDaneField As String

    Private datumZaplateniaField As String

    Private splnam3percField As Decimal

    Private suhlasSoZaslanimField As Decimal

    Private icoField As String

    ''' <summary>
    ''' obchodneMeno is an array of strings. How its entries are laid out in XML is set by the
    ''' XmlArrayItem attribute on its property.
    ''' </summary>
    Private obchodneMenoField() As String

    Public Property neuplatnujemOds50() As Decimal
        Get
            Return Me.neuplatnujemOds50Field
        End Get
        Set(value As Decimal)
            Me.neuplatnujemOds50Field = value
        End Set
    End Property

    Public Property zaplatenaDan() As String
        Get
            Return Me.zaplatenaDanField
        End Get
        Set(value As String)
            Me.zaplatenaDanField = value
        End Set
    End Property

    Public Property sumaZDane() As String
        Get
            Return Me.sumaZDaneField
        End Get
        Set(value As String)
            Me.sumaZDaneField = value
        End Set
    End Property

    Public Property datumZaplatenia() As String
        Get
            Return Me.datumZaplateniaField
        End Get
        Set(value As String)
            Me.datumZaplateniaField = value
        End Set
    End Property

    Public Property splnam3perc() As Decimal
        Get
            Return Me.splnam3percField
        End Get
        Set(value As Decimal)
            Me.splnam3percField = value
        End Set
    End Property

    Public Property suhlasSoZaslanim() As Decimal
        Get
            Return Me.suhlasSoZaslanimField
        End Get
        Set(value As Decimal)
            Me.suhlasSoZaslanimField = value
        End Set
    End Property

    Public Property ico() As String
        Get
            Return Me.icoField
        End Get
        Set(value As String)
            Me.icoField = value
        End Set
    End Property

    ''' <summary>
    ''' Written as a wrapper element obchodneMeno with one riadok child per array entry, so an array
    ''' of two strings gives two riadok children. IsNullable False means a Nothing entry produces no
    ''' riadok element, and a Nothing array drops the wrapper. On reading, the array is rebuilt in
    ''' document order.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("riadok", IsNullable:=False)> _
    Public Property obchodneMeno() As String()
        Get
            Return Me.obchodneMenoField
        End Get
        Set(value As String())
            Me.obchodneMenoField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0")> _
<System.SerializableAttribute()> _
<System.Diagnostics.DebuggerStepThroughAttribute()> _
<System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class danovnikType

    ''' <summary>
    ''' danovnikType has the same name fields and adresa as zamestnanecType, plus telefon.
    ''' </summary>
    Private priezviskoField As String

    Private menoField As String

    Private titulPredField As String

    Private titulZaField As String

    Private adresaField As adresaType

    ''' <summary>
    ''' telefon is a string, so a leading plus sign or zero is kept as entered.
    ''' </summary>
    Private telefonField As String

    Public Property priezvisko() As String
        Get
            Return Me.priezviskoField
        End Get
        Set(value As String)
            Me.priezviskoField = value
        End Set
    End Property

    Public Property meno() As String
        Get
            Return Me.menoField
        End Get
        Set(value As String)
            Me.menoField = value
        End Set
    End Property

    Public Property titulPred() As String
        Get
            Return Me.titulPredField
        End Get
        Set(value As String)
            Me.titulPredField = value
        End Set
    End Property

    Public Property titulZa() As String
        Get
            Return Me.titulZaField
        End Get
        Set(value As String)
            Me.titulZaField = value
        End Set
    End Property

    Public Property adresa() As adresaType
        Get
            Return Me.adresaField
        End Get
        Set(value As adresaType)
            Me.adresaField = value
        End Set
    End Property

    Public Property telefon() As String
        Get
            Return Me.telefonField
        End Get
        Set(value As String)
            Me.telefonField = value
        End Set
    End Property
End Class
End Namespace
