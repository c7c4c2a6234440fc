' Builds typed, chainable property references over tPripad for DevExpress XPO criteria queries,
' and declares three small data-holder classes. The nested FieldsClass has one read-only property
' per tPripad member. Each getter passes that member's name to GetNestedName and wraps the result
' in one of two ways. Scalar values and collections get an OperandProperty, which ends the path.
' References get the related type's own FieldsClass, so a criterion can step on into the related
' object. Nothing is cached: every property access builds a new object from whatever GetNestedName
' returns for this instance.
Imports System.ComponentModel.DataAnnotations
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class tPripad
    Inherits XpoEcoSun
    Implements iOpravnenia
    Implements iBilancia
    Implements iSpravy

#Region "FIELDS"
    ''' <summary>
    ''' Pomocna trieda pre Query na databazu.
    ''' </summary>
    Partial Public Shadows Class FieldsClass
        Inherits XPObjectBase.FieldsClass
#Region "PROPERTIES"
        ''' <summary>
        ''' Returns the organization's typed fields instead of a bare operand, so a query can chain
        ''' one level deeper, for example Organizacia followed by any member of
        ''' tOrganizacia.FieldsClass, with the joined path built by GetNestedName.
        ''' </summary>
        Public ReadOnly Property Organizacia As tOrganizacia.FieldsClass
            Get
                ' NameOf turns the member into its simple name at compile time, so renaming or
                ' removing tPripad.Organizacia breaks the build here instead of producing a wrong
                ' path at run time.
                Return New tOrganizacia.FieldsClass(GetNestedName(NameOf(tPripad.Organizacia)))
            End Get
        End Property
        Public ReadOnly Property Kategoria As tKategoriaPripadu.FieldsClass
            Get
                Return New tKategoriaPripadu.FieldsClass(GetNestedName(NameOf(tPripad.Kategoria)))
            End Get
        End Property
        ''' <summary>
        ''' This reference is typed only as the base XPObjectBase.FieldsClass, so chaining from it
        ''' reaches just the members that base class exposes, not those of the referenced object's
        ''' real type.
        ''' </summary>
        Public ReadOnly Property PodKategoria As XPObjectBase.FieldsClass
            Get
                Return New XPObjectBase.FieldsClass(GetNestedName(NameOf(tPripad.PodKategoria)))
            End Get
        End Property
        ''' <summary>
        ''' Same as PodKategoria: base-typed, so only the base members are reachable through it.
        ''' </summary>
        Public ReadOnly Property PodPodKategoria As XPObjectBase.FieldsClass
            Get
                Return New XPObjectBase.FieldsClass(GetNestedName(NameOf(tPripad.PodPodKategoria)))
            End Get
        End Property
        ''' <summary>
        ''' Also base-typed, with the same limited chaining as the two members above.
        ''' </summary>
        Public ReadOnly Property PodPodKategoria2 As XPObjectBase.FieldsClass
            Get
                Return New XPObjectBase.FieldsClass(GetNestedName(NameOf(tPripad.PodPodKategoria2)))
            End Get
        End Property
        ''' <summary>
        ''' Kategoria2 has its own typed fields class, separate from Kategoria, so the two category
        ''' paths lead to different sets of nested members.
        ''' </summary>
        Public ReadOnly Property Kategoria2 As tKategoriaPripadu2.FieldsClass
            Get
                Return New tKategoriaPripadu2.FieldsClass(GetNestedName(NameOf(tPripad.Kategoria2)))
            End Get
        End Property

        ''' <summary>
        ''' Scalar members return a plain OperandProperty, which is a leaf: it can be compared or
        ''' sorted in a criterion but cannot be chained further.
        ''' </summary>
        Public ReadOnly Property Cislo As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tPripad.Cislo)))
            End Get
        End Property
        Public ReadOnly Property CisloFaktury As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tPripad.CisloFaktury)))
            End Get
        End Property

        Public ReadOnly Property Popis As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tPripad.Popis)))
            End Get
        End Property
        Public ReadOnly Property Popis2 As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tPripad.Popis2)))
            End Get
        End Property

        Public ReadOnly Property Miesto As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tPripad.Miesto)))
            End Get
        End Property
        Public ReadOnly Property Datum As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tPripad.Datum)))
            End Get
        End Property
        Public ReadOnly Property Termin As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tPripad.Termin)))
            End Get
        End Property
        ''' <summary>
        ''' Vytvoril and Zodpovedny both return tUzivatel fields, but they use different member
        ''' names, so criteria on the creator and on the responsible user stay distinct paths.
        ''' </summary>
        Public ReadOnly Property Vytvoril As tUzivatel.FieldsClass
            Get
                Return New tUzivatel.FieldsClass(GetNestedName(NameOf(tPripad.Vytvoril)))
            End Get
        End Property
        Public ReadOnly Property Zodpovedny As tUzivatel.FieldsClass
            Get
                Return New tUzivatel.FieldsClass(GetNestedName(NameOf(tPripad.Zodpovedny)))
            End Get
        End Property
        Public ReadOnly Property HotovePercent As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tPripad.HotovePercent)))
            End Get
        End Property
        Public ReadOnly Property Dokoncene As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tPripad.Dokoncene)))
            End Get
        End Property
        Public ReadOnly Property VygenerovanaUloha As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tPripad.VygenerovanaUloha)))
            End Get
        End Property
        ''' <summary>
        ''' Stav is typed to tStavPripadu fields, while StavUctovny just below is base-typed, so
        ''' only Stav allows chaining into state-specific members.
        ''' </summary>
        Public ReadOnly Property Stav As tStavPripadu.FieldsClass
            Get
                Return New tStavPripadu.FieldsClass(GetNestedName(NameOf(tPripad.Stav)))
            End Get
        End Property
        Public ReadOnly Property StavUctovny As XPObjectBase.FieldsClass
            Get
                Return New XPObjectBase.FieldsClass(GetNestedName(NameOf(tPripad.StavUctovny)))
            End Get
        End Property

        ''' <summary>
        ''' Vynosy through Vynosy5 each map one-to-one to a tPripad member through NameOf, so a new
        ''' variant needs both a member on tPripad and a getter here.
        ''' </summary>
        Public ReadOnly Property Vynosy As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tPripad.Vynosy)))
            End Get
        End Property
        Public ReadOnly Property Vynosy2 As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tPripad.Vynosy2)))
            End Get
        End Property
        Public ReadOnly Property Vynosy3 As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tPripad.Vynosy3)))
            End Get
        End Property
        Public ReadOnly Property Vynosy4 As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tPripad.Vynosy4)))
            End Get
        End Property
        Public ReadOnly Property Vynosy5 As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tPripad.Vynosy5)))
            End Get
        End Property

        ''' <summary>
        ''' Naklady has four variants where Vynosy has five, and each getter exists only because
        ''' tPripad declares the matching member.
        ''' </summary>
        Public ReadOnly Property Naklady As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tPripad.Naklady)))
            End Get
        End Property
        Public ReadOnly Property Naklady2 As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tPripad.Naklady2)))
            End Get
        End Property
        Public ReadOnly Property Naklady3 As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tPripad.Naklady3)))
            End Get
        End Property
        Public ReadOnly Property Naklady4 As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tPripad.Naklady4)))
            End Get
        End Property

        Public ReadOnly Property Priorita As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tPripad.Priorita)))
            End Get
        End Property

        Public ReadOnly Property StavSchvalovania As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tPripad.StavSchvalovania)))
            End Get
        End Property
        Public ReadOnly Property SchvalovanieDatum As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tPripad.SchvalovanieDatum)))
            End Get
        End Property
        ''' <summary>
        ''' PoslednySchvalovatel and AktualnySchvalovatel both resolve to tUzivatel fields, letting
        ''' a query filter on either the last or the current approver separately.
        ''' </summary>
        Public ReadOnly Property PoslednySchvalovatel As tUzivatel.FieldsClass
            Get
                Return New tUzivatel.FieldsClass(GetNestedName(NameOf(tPripad.PoslednySchvalovatel)))
            End Get
        End Property
        Public ReadOnly Property AktualnySchvalovatel As tUzivatel.FieldsClass
            Get
                Return New tUzivatel.FieldsClass(GetNestedName(NameOf(tPripad.AktualnySchvalovatel)))
            End Get
        End Property

        Public ReadOnly Property Partner As tOrganizacia.FieldsClass
            Get
                Return New tOrganizacia.FieldsClass(GetNestedName(NameOf(tPripad.Partner)))
            End Get
        End Property
        ''' <summary>
        ''' Self-referencing: it returns another tPripad.FieldsClass, so paths can climb repeatedly
        ''' to the parent case, for example Pripad.Pripad.Cislo, with each step nested by
        ''' GetNestedName.
        ''' </summary>
        Public ReadOnly Property Pripad As tPripad.FieldsClass
            Get
                Return New tPripad.FieldsClass(GetNestedName(NameOf(tPripad.Pripad)))
            End Get
        End Property
        ''' <summary>
        ''' Collection members such as PodPripady are exposed as plain operands, not typed fields,
        ''' so no nested typed path through their elements is offered from here.
        ''' </summary>
        Public ReadOnly Property PodPripady As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tPripad.PodPripady)))
            End Get
        End Property
        Public ReadOnly Property Poznamka As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tPripad.Poznamka)))
            End Get
        End Property
        Public ReadOnly Property DruhVtz As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tPripad.DruhVtz)))
            End Get
        End Property
        Public ReadOnly Property SuvisiaceZariadenia As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tPripad.SuvisiaceZariadenia)))
            End Get
        End Property
        ''' <summary>
        ''' Zariadenie, Prevadzka and Osoba return the typed fields of their classes, so criteria
        ''' can reach members of the linked device, site or person.
        ''' </summary>
        Public ReadOnly Property Zariadenie As tZariadenie.FieldsClass
            Get
                Return New tZariadenie.FieldsClass(GetNestedName(NameOf(tPripad.Zariadenie)))
            End Get
        End Property
        Public ReadOnly Property Prevadzka As tPrevadzka.FieldsClass
            Get
                Return New tPrevadzka.FieldsClass(GetNestedName(NameOf(tPripad.Prevadzka)))
            End Get
        End Property
        Public ReadOnly Property Osoba As tOsoba.FieldsClass
            Get
                Return New tOsoba.FieldsClass(GetNestedName(NameOf(tPripad.Osoba)))
            End Get
        End Property
        Public ReadOnly Property Tag1 As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tPripad.Tag1)))
            End Get
        End Property
        Public ReadOnly Property Omeskanie As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tPripad.Omeskanie)))
            End Get
        End Property
        Public ReadOnly Property SuvisiaceOrganizacie As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tPripad.SuvisiaceOrganizacie)))
            End Get
        End Property
        Public ReadOnly Property Ulohy As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tPripad.Ulohy)))
            End Get
        End Property
        Public ReadOnly Property Aktivity As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tPripad.Aktivity)))
            End Get
        End Property
        Public ReadOnly Property UlohaZadana As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tPripad.UlohaZadana)))
            End Get
        End Property
        Public ReadOnly Property Zasahy As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tPripad.Zasahy)))
            End Get
        End Property
        Public ReadOnly Property Spravy As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tPripad.Spravy)))
            End Get
        End Property
        Public ReadOnly Property Umiestnenie As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tPripad.Umiestnenie)))
            End Get
        End Property
        Public ReadOnly Property Prilohy As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tPripad.Prilohy)))
            End Get
        End Property
        Public ReadOnly Property VsetkyPrilohy As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tPripad.VsetkyPrilohy)))
            End Get
        End Property
        Public ReadOnly Property Prace As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tPripad.Prace)))
            End Get
        End Property
        Public ReadOnly Property LikvidacneListy As OperandProperty
            Get
                ' Unlike every other getter, this one uses a string literal instead of NameOf. The
                ' compiler does not check it, so the text must exactly match the persistent member
                ' name or criteria built from it will point at a missing property.
                Return New OperandProperty(GetNestedName("LikvidacneListy"))
            End Get
        End Property
        ''' <summary>
        ''' LogString and LogText are ordinary scalar operands, usable in criteria like any other
        ''' leaf member.
        ''' </summary>
        Public ReadOnly Property LogString As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tPripad.LogString)))
            End Get
        End Property
        Public ReadOnly Property LogText As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tPripad.LogText)))
            End Get
        End Property
#End Region 'PROPERTIES
    End Class

#End Region 'FIELDS

End Class


''' <summary>
''' A plain holder with three public string fields and no constructor or checks, so every field is
''' Nothing until a caller assigns it.
''' </summary>
Public Class AlsarioRegistraturnyDennikPomocka
    Public obsah As String
    Public RZ As String
    Public LU As String
End Class

''' <summary>
''' The class does not create celeMena, so it stays Nothing until assigned, and a caller must set a
''' new list before adding names to it.
''' </summary>
Public Class AlsarioRegistraturnyDennikPomockaUsek
    Public nazov As String
    Public celeMena As List(Of String)
End Class

''' <summary>
''' Declares no members of its own, so its instances carry only what Object provides.
''' </summary>
Public Class CrmData

End Class
