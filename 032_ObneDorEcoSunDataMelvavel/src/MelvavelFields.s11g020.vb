' The Fields sets (property paths for bindings and criteria) of the Melvavel records that the 020 windows bind by
' them (tMelvavelKrst.Fields.DatumKrstu.PropertyName, tMelvavelSobas.Fields.Zenich.CeleMeno, ...): the members they name,
' each the path of the record's property of that name. AdrseaTrvalPobytu/AdrseaPrechPobytu are the address paths of
' tMelvavelInfoOsoba, which the windows name after OsobaInfo.
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data

Partial Public Class tMelvavelKazualia
    ''' <summary>
    ''' Built once per type, when the type is first used; with no prefix its members give plain
    ''' names, so tMelvavelKazualia.Fields.Rok addresses Rok. Shadows makes this the set reached
    ''' through the type's name.
    ''' </summary>
    Public Shared Shadows ReadOnly Property Fields As New FieldsClass()
    ''' <summary>
    ''' Inherits the base set, so the common members of every record sit next to the ones declared
    ''' here; the sets of the record types below inherit this one in turn.
    ''' </summary>
    Public Shadows Class FieldsClass
        Inherits XPObjectBase.FieldsClass
        ''' <summary>
        ''' Root form with no prefix, used by the shared Fields.
        ''' </summary>
        Public Sub New()
        End Sub
        ''' <summary>
        ''' Prefixed form: a parent set passes GetNestedName of its own reference property, so every
        ''' member built here carries that path in front.
        ''' </summary>
        Public Sub New(propertyName As String)
            MyBase.New(propertyName)
        End Sub
        ''' <summary>
        ''' Each member is built when the set itself is built, from GetNestedName of a literal
        ''' property name; nothing checks that literal against the persistent property at compile
        ''' time, so it must match the property's name exactly.
        ''' </summary>
        Public ReadOnly Property ChramKazualie As OperandProperty = New OperandProperty(GetNestedName("ChramKazualie"))
        Public ReadOnly Property Rok As OperandProperty = New OperandProperty(GetNestedName("Rok"))
        Public ReadOnly Property EvidencneCislo As OperandProperty = New OperandProperty(GetNestedName("EvidencneCislo"))
        Public ReadOnly Property Poznamka As OperandProperty = New OperandProperty(GetNestedName("Poznamka"))
        Public ReadOnly Property Poznamka2 As OperandProperty = New OperandProperty(GetNestedName("Poznamka2"))
        Public ReadOnly Property DatumZapisu As OperandProperty = New OperandProperty(GetNestedName("DatumZapisu"))
        ''' <summary>
        ''' A reference member is itself a set, so its members extend the path:
        ''' tMelvavelKazualia.Fields.CirkZbor.Nazov addresses CirkZbor.Nazov. Because nested sets
        ''' are built eagerly in their initialisers, a chain of set types leading back to a type
        ''' already on the chain would recurse while the set is constructed.
        ''' </summary>
        Public ReadOnly Property CirkZbor As tCirkevnyZbor.FieldsClass = New tCirkevnyZbor.FieldsClass(GetNestedName("CirkZbor"))
        Public ReadOnly Property Zapisal As tMelvavelOsoba.FieldsClass = New tMelvavelOsoba.FieldsClass(GetNestedName("Zapisal"))
        Public ReadOnly Property Knaz As tMelvavelOsoba.FieldsClass = New tMelvavelOsoba.FieldsClass(GetNestedName("Knaz"))
        ''' <summary>
        ''' Prilohy is a plain operand, so it ends the path; nothing inside it can be addressed from
        ''' here.
        ''' </summary>
        Public ReadOnly Property Prilohy As OperandProperty = New OperandProperty(GetNestedName("Prilohy"))
    End Class
End Class

Partial Public Class tMelvavelKrst
    ''' <summary>
    ''' Shadows the inherited shared Fields, so tMelvavelKrst.Fields returns this set, which still
    ''' carries the common members such as Rok and CirkZbor through inheritance.
    ''' </summary>
    Public Shared Shadows ReadOnly Property Fields As New FieldsClass()
    Public Shadows Class FieldsClass
        Inherits tMelvavelKazualia.FieldsClass
        Public Sub New()
        End Sub
        Public Sub New(propertyName As String)
            MyBase.New(propertyName)
        End Sub
        ''' <summary>
        ''' Each person appears twice: the reference as a nested person set, and its Info companion
        ''' as a plain operand addressing that property as a whole.
        ''' </summary>
        Public ReadOnly Property Osoba As tMelvavelOsoba.FieldsClass = New tMelvavelOsoba.FieldsClass(GetNestedName("Osoba"))
        Public ReadOnly Property OsobaInfo As OperandProperty = New OperandProperty(GetNestedName("OsobaInfo"))
        Public ReadOnly Property Otec As tMelvavelOsoba.FieldsClass = New tMelvavelOsoba.FieldsClass(GetNestedName("Otec"))
        Public ReadOnly Property OtecInfo As OperandProperty = New OperandProperty(GetNestedName("OtecInfo"))
        Public ReadOnly Property Matka As tMelvavelOsoba.FieldsClass = New tMelvavelOsoba.FieldsClass(GetNestedName("Matka"))
        Public ReadOnly Property MatkaInfo As OperandProperty = New OperandProperty(GetNestedName("MatkaInfo"))
        Public ReadOnly Property KrstnyRodic1 As tMelvavelOsoba.FieldsClass = New tMelvavelOsoba.FieldsClass(GetNestedName("KrstnyRodic1"))
        Public ReadOnly Property KrstnyRodic1Info As OperandProperty = New OperandProperty(GetNestedName("KrstnyRodic1Info"))
        Public ReadOnly Property KrstnyRodic2 As tMelvavelOsoba.FieldsClass = New tMelvavelOsoba.FieldsClass(GetNestedName("KrstnyRodic2"))
        Public ReadOnly Property KrstnyRodic2Info As OperandProperty = New OperandProperty(GetNestedName("KrstnyRodic2Info"))
        Public ReadOnly Property KrstnyRodic3 As tMelvavelOsoba.FieldsClass = New tMelvavelOsoba.FieldsClass(GetNestedName("KrstnyRodic3"))
        Public ReadOnly Property KrstnyRodic3Info As OperandProperty = New OperandProperty(GetNestedName("KrstnyRodic3Info"))
        ''' <summary>
        ''' Dates are plain operands; places such as MiestoKrstu are tObce sets, so a place's own
        ''' members can follow in the path.
        ''' </summary>
        Public ReadOnly Property DatumKrstu As OperandProperty = New OperandProperty(GetNestedName("DatumKrstu"))
        Public ReadOnly Property MiestoKrstu As tObce.FieldsClass = New tObce.FieldsClass(GetNestedName("MiestoKrstu"))
        Public ReadOnly Property DomKrstu As OperandProperty = New OperandProperty(GetNestedName("DomKrstu"))
        Public ReadOnly Property NarodenyAko As OperandProperty = New OperandProperty(GetNestedName("NarodenyAko"))
    End Class
End Class

Partial Public Class tMelvavelSobas
    ''' <summary>
    ''' Adds the two people of the record, their parents and two witnesses, each a nested person
    ''' set, on top of the common members.
    ''' </summary>
    Public Shared Shadows ReadOnly Property Fields As New FieldsClass()
    Public Shadows Class FieldsClass
        Inherits tMelvavelKazualia.FieldsClass
        Public Sub New()
        End Sub
        Public Sub New(propertyName As String)
            MyBase.New(propertyName)
        End Sub
        ''' <summary>
        ''' tMelvavelSobas.Fields.Zenich.CeleMeno yields Zenich.CeleMeno: CeleMeno is one of the
        ''' person members that tMelvavelOsoba.FieldsClass inherits, and the Zenich prefix comes
        ''' from the constructor with a property name.
        ''' </summary>
        Public ReadOnly Property Zenich As tMelvavelOsoba.FieldsClass = New tMelvavelOsoba.FieldsClass(GetNestedName("Zenich"))
        Public ReadOnly Property Nevesta As tMelvavelOsoba.FieldsClass = New tMelvavelOsoba.FieldsClass(GetNestedName("Nevesta"))
        Public ReadOnly Property OtecZenicha As tMelvavelOsoba.FieldsClass = New tMelvavelOsoba.FieldsClass(GetNestedName("OtecZenicha"))
        Public ReadOnly Property MatkaZenicha As tMelvavelOsoba.FieldsClass = New tMelvavelOsoba.FieldsClass(GetNestedName("MatkaZenicha"))
        Public ReadOnly Property OtecNevesty As tMelvavelOsoba.FieldsClass = New tMelvavelOsoba.FieldsClass(GetNestedName("OtecNevesty"))
        Public ReadOnly Property MatkaNevesty As tMelvavelOsoba.FieldsClass = New tMelvavelOsoba.FieldsClass(GetNestedName("MatkaNevesty"))
        Public ReadOnly Property Svedok1 As tMelvavelOsoba.FieldsClass = New tMelvavelOsoba.FieldsClass(GetNestedName("Svedok1"))
        Public ReadOnly Property Svedok2 As tMelvavelOsoba.FieldsClass = New tMelvavelOsoba.FieldsClass(GetNestedName("Svedok2"))
        Public ReadOnly Property PoznamkaZenich As OperandProperty = New OperandProperty(GetNestedName("PoznamkaZenich"))
        Public ReadOnly Property PoznamkaNevesta As OperandProperty = New OperandProperty(GetNestedName("PoznamkaNevesta"))
        Public ReadOnly Property NovePriezviskoZenicha As OperandProperty = New OperandProperty(GetNestedName("NovePriezviskoZenicha"))
        Public ReadOnly Property NovePriezviskoNevesty As OperandProperty = New OperandProperty(GetNestedName("NovePriezviskoNevesty"))
        Public ReadOnly Property DatumKrstuZenicha As OperandProperty = New OperandProperty(GetNestedName("DatumKrstuZenicha"))
        Public ReadOnly Property MiestoKrstuZenicha As tObce.FieldsClass = New tObce.FieldsClass(GetNestedName("MiestoKrstuZenicha"))
        Public ReadOnly Property DatumKonfirmacieZenicha As OperandProperty = New OperandProperty(GetNestedName("DatumKonfirmacieZenicha"))
        Public ReadOnly Property MiestoKonfirmacieZenicha As tObce.FieldsClass = New tObce.FieldsClass(GetNestedName("MiestoKonfirmacieZenicha"))
        Public ReadOnly Property DatumStatnehoSobasa As OperandProperty = New OperandProperty(GetNestedName("DatumStatnehoSobasa"))
        Public ReadOnly Property MiestoStatnehoSobasa As tObce.FieldsClass = New tObce.FieldsClass(GetNestedName("MiestoStatnehoSobasa"))
        Public ReadOnly Property DatumUdeleniaDispezuNevesty As OperandProperty = New OperandProperty(GetNestedName("DatumUdeleniaDispezuNevesty"))
        Public ReadOnly Property DatumUdeleniaDispezuZenicha As OperandProperty = New OperandProperty(GetNestedName("DatumUdeleniaDispezuZenicha"))
        Public ReadOnly Property DatumKrstuNevesty As OperandProperty = New OperandProperty(GetNestedName("DatumKrstuNevesty"))
        Public ReadOnly Property MiestoKrstuNevesty As tObce.FieldsClass = New tObce.FieldsClass(GetNestedName("MiestoKrstuNevesty"))
        Public ReadOnly Property DatumKonfirmacieNevesty As OperandProperty = New OperandProperty(GetNestedName("DatumKonfirmacieNevesty"))
        Public ReadOnly Property MiestoKonfirmacieNevesty As tObce.FieldsClass = New tObce.FieldsClass(GetNestedName("MiestoKonfirmacieNevesty"))
        Public ReadOnly Property DatumSobasu As OperandProperty = New OperandProperty(GetNestedName("DatumSobasu"))
        Public ReadOnly Property MiestoSobasa As tObce.FieldsClass = New tObce.FieldsClass(GetNestedName("MiestoSobasa"))
        Public ReadOnly Property DomSobasa As OperandProperty = New OperandProperty(GetNestedName("DomSobasa"))
        ''' <summary>
        ''' Both agreement members are plain operands, so they address the stored property itself;
        ''' tDohodaOVierovyzDeti.Fields and tDohodaOPriezviskachDeti.Fields below are separate root
        ''' sets and are not joined to this path.
        ''' </summary>
        Public ReadOnly Property DohodaOVierovyzDet As OperandProperty = New OperandProperty(GetNestedName("DohodaOVierovyzDet"))
        Public ReadOnly Property DohodaOPriezviskachDeti As OperandProperty = New OperandProperty(GetNestedName("DohodaOPriezviskachDeti"))
    End Class
End Class

Partial Public Class tMelvavelOdhlaseny
    ''' <summary>
    ''' Adds the person pair and a second congregation set, CirkZborNova, next to the inherited
    ''' CirkZbor; both reach the same congregation members, each under its own prefix.
    ''' </summary>
    Public Shared Shadows ReadOnly Property Fields As New FieldsClass()
    Public Shadows Class FieldsClass
        Inherits tMelvavelKazualia.FieldsClass
        Public Sub New()
        End Sub
        Public Sub New(propertyName As String)
            MyBase.New(propertyName)
        End Sub
        Public ReadOnly Property Osoba As tMelvavelOsoba.FieldsClass = New tMelvavelOsoba.FieldsClass(GetNestedName("Osoba"))
        Public ReadOnly Property OsobaInfo As OperandProperty = New OperandProperty(GetNestedName("OsobaInfo"))
        Public ReadOnly Property CirkZborNova As tCirkevnyZbor.FieldsClass = New tCirkevnyZbor.FieldsClass(GetNestedName("CirkZborNova"))
    End Class
End Class

Partial Public Class tMelvavelPrihlaseny
    ''' <summary>
    ''' Adds the person pair, a further congregation set CirkZborPovodna, and date and place pairs,
    ''' with the dates as operands and the places as tObce sets.
    ''' </summary>
    Public Shared Shadows ReadOnly Property Fields As New FieldsClass()
    Public Shadows Class FieldsClass
        Inherits tMelvavelKazualia.FieldsClass
        Public Sub New()
        End Sub
        Public Sub New(propertyName As String)
            MyBase.New(propertyName)
        End Sub
        Public ReadOnly Property Osoba As tMelvavelOsoba.FieldsClass = New tMelvavelOsoba.FieldsClass(GetNestedName("Osoba"))
        Public ReadOnly Property OsobaInfo As OperandProperty = New OperandProperty(GetNestedName("OsobaInfo"))
        Public ReadOnly Property DatumPrihlasenia As OperandProperty = New OperandProperty(GetNestedName("DatumPrihlasenia"))
        Public ReadOnly Property StavOsoby As OperandProperty = New OperandProperty(GetNestedName("StavOsoby"))
        Public ReadOnly Property CirkZborPovodna As tCirkevnyZbor.FieldsClass = New tCirkevnyZbor.FieldsClass(GetNestedName("CirkZborPovodna"))
        Public ReadOnly Property DatumKonfirmacie As OperandProperty = New OperandProperty(GetNestedName("DatumKonfirmacie"))
        Public ReadOnly Property MiestoKonfirmacie As tObce.FieldsClass = New tObce.FieldsClass(GetNestedName("MiestoKonfirmacie"))
        Public ReadOnly Property DatumKrstu As OperandProperty = New OperandProperty(GetNestedName("DatumKrstu"))
        Public ReadOnly Property MiestoKrstu As tObce.FieldsClass = New tObce.FieldsClass(GetNestedName("MiestoKrstu"))
    End Class
End Class

Partial Public Class tMelvavelOsoba
    ''' <summary>
    ''' Inherits tOsoba.FieldsClass, so the person members used through Zenich, Osoba, Knaz and the
    ''' other person references come from that base set, and this set adds only the two addresses.
    ''' </summary>
    Public Shared Shadows ReadOnly Property Fields As New FieldsClass()
    Public Shadows Class FieldsClass
        Inherits tOsoba.FieldsClass
        Public Sub New()
        End Sub
        Public Sub New(propertyName As String)
            MyBase.New(propertyName)
        End Sub
        Public ReadOnly Property AdrseaTrvalPobytu As OperandProperty = New OperandProperty(GetNestedName("AdrseaTrvalPobytu"))
        Public ReadOnly Property AdrseaPrechPobytu As OperandProperty = New OperandProperty(GetNestedName("AdrseaPrechPobytu"))
    End Class
End Class

Partial Public Class tCirkevnyZbor
    ''' <summary>
    ''' Built as a root set here and also nested under CirkZbor, CirkZborNova and CirkZborPovodna;
    ''' each copy builds its own MestoCirkZborbu and SpravcaCirkZboru sets, so
    ''' tMelvavelKazualia.Fields.CirkZbor.SpravcaCirkZboru addresses CirkZbor.SpravcaCirkZboru.
    ''' </summary>
    Public Shared Shadows ReadOnly Property Fields As New FieldsClass()
    Public Shadows Class FieldsClass
        Inherits XPObjectBase.FieldsClass
        Public Sub New()
        End Sub
        Public Sub New(propertyName As String)
            MyBase.New(propertyName)
        End Sub
        Public ReadOnly Property Nazov As OperandProperty = New OperandProperty(GetNestedName("Nazov"))
        Public ReadOnly Property Popis As OperandProperty = New OperandProperty(GetNestedName("Popis"))
        Public ReadOnly Property TypCirkZboru As OperandProperty = New OperandProperty(GetNestedName("TypCirkZboru"))
        Public ReadOnly Property MestoCirkZborbu As tObce.FieldsClass = New tObce.FieldsClass(GetNestedName("MestoCirkZborbu"))
        Public ReadOnly Property SpravcaCirkZboru As tMelvavelOsoba.FieldsClass = New tMelvavelOsoba.FieldsClass(GetNestedName("SpravcaCirkZboru"))
    End Class
End Class
Partial Public Class tDohodaOVierovyzDeti
    ''' <summary>
    ''' Root set with only Nazov besides the inherited base members; it is reached through
    ''' tDohodaOVierovyzDeti.Fields and not through the marriage set.
    ''' </summary>
    Public Shared Shadows ReadOnly Property Fields As New FieldsClass()
    Public Shadows Class FieldsClass
        Inherits XPObjectBase.FieldsClass
        Public Sub New()
        End Sub
        Public Sub New(propertyName As String)
            MyBase.New(propertyName)
        End Sub
        Public ReadOnly Property Nazov As OperandProperty = New OperandProperty(GetNestedName("Nazov"))
    End Class
End Class

Partial Public Class tDohodaOPriezviskachDeti
    ''' <summary>
    ''' Same shape as the set above, for tDohodaOPriezviskachDeti.
    ''' </summary>
    Public Shared Shadows ReadOnly Property Fields As New FieldsClass()
    Public Shadows Class FieldsClass
        Inherits XPObjectBase.FieldsClass
        Public Sub New()
        End Sub
        Public Sub New(propertyName As String)
            MyBase.New(propertyName)
        End Sub
        Public ReadOnly Property Nazov As OperandProperty = New OperandProperty(GetNestedName("Nazov"))
    End Class
End Class

