' Persistent XPO business object for equipment of the unclassified kind. It holds five free-text
' parameters, each paired with a caption, plus links to type, kind, pictures, inspections and
' inspection definitions. Three read-only flags are computed from the Prehliadky collection
' through persistent aliases, so they can also be used in database criteria. OnSaving stamps the
' equipment category and copies the location before base saving runs, unless application logic is
' switched off. The nested FieldsClass supplies typed criteria operands for these members, and the
' shared Fields property caches one root instance.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcoSun), NazovTabulky("Nezaradené zariadenie", "Nezaradené zariadenia"), TypTabulky(),
 Persistent>
Public Class tVtzZariadenieNezaradene
    Inherits tZariadenie
    Implements IVtzZariadenie

    <NonPersistent> Public Shared EditForm As System.Type
    <NonPersistent> Public Shared GridForm As System.Type


    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)


        ' Only a brand-new record defaults to operational; records loaded from the database keep
        ' their stored value.
        If NovyZaznam Then
            VyhovujePrevadzke = True
        End If

    End Sub


    ''' <summary>
    ''' Aggregated makes the picture part of this object, so XPO deletes it together with the owning
    ''' equipment.
    ''' </summary>
    <Aggregated, ShowInGrid(InGrid.NoGrid),
     DXDisplayName(GetType(tVtzZariadenieNezaradene), "EcoSunDataRes", "ObrazokZariadenia", "Obrázok zariadenia")>
    Public Property ObrazokZariadenia As tObrazok


    <ShowInGrid, DXDisplayName(GetType(tVtzZariadenieNezaradene), "EcoSunDataRes", "PopisStavu", "Popis stavu")>
    Public Property PopisStavu As String


    <ShowInGrid, DXDisplayName(GetType(tVtzZariadenieNezaradene), "EcoSunDataRes", "TypCisZariadenia", "Typ zariadenia")>
    Public Property TypCisZariadenia As tTypZariadenia

    ''' <summary>
    ''' Size(25) limits this and each of the parameter and caption columns below to 25 characters.
    ''' </summary>
    <ShowInGrid, DXDisplayName(GetType(tVtzZariadenieNezaradene), "EcoSunDataRes", "PrvyParameter", "Prvý parameter"), Size(25)>
    Public Property PrvyParameter As String

    <ShowInGrid, DXDisplayName(GetType(tVtzZariadenieNezaradene), "EcoSunDataRes", "NazovPrvehoParametra", "Názov 1.parametra"), Size(25)>
    Public Property NazovPrvehoParametra As String

    <ShowInGrid, DXDisplayName(GetType(tVtzZariadenieNezaradene), "EcoSunDataRes", "DruhyParameter", "Druhý parameter"), Size(25)>
    Public Property DruhyParameter As String


    <ShowInGrid, DXDisplayName(GetType(tVtzZariadenieNezaradene), "EcoSunDataRes", "NazovDruhehoParametra", "Názov 2.parametra"), Size(25)>
    Public Property NazovDruhehoParametra As String

    <ShowInGrid, DXDisplayName(GetType(tVtzZariadenieNezaradene), "EcoSunDataRes", "TretiParameter", "Tretí parameter"), Size(25)>
    Public Property TretiParameter As String


    <ShowInGrid, DXDisplayName(GetType(tVtzZariadenieNezaradene), "EcoSunDataRes", "NazovTretiehoParametra", "Názov 3.parametra"), Size(25)>
    Public Property NazovTretiehoParametra As String

    <ShowInGrid, DXDisplayName(GetType(tVtzZariadenieNezaradene), "EcoSunDataRes", "StvrtyParameter", "Štvrtý parameter"), Size(25)>
    Public Property StvrtyParameter As String

    <ShowInGrid, DXDisplayName(GetType(tVtzZariadenieNezaradene), "EcoSunDataRes", "NazovStvrtehoParametra", "Názov 4.parametra"), Size(25)>
    Public Property NazovStvrtehoParametra As String

    <ShowInGrid, DXDisplayName(GetType(tVtzZariadenieNezaradene), "EcoSunDataRes", "PiatyParameter", "Piaty parameter"), Size(25)>
    Public Property PiatyParameter As String

    <ShowInGrid, DXDisplayName(GetType(tVtzZariadenieNezaradene), "EcoSunDataRes", "NazovPiatehoParametra", "Názov 5.parametra"), Size(25)>
    Public Property NazovPiatehoParametra As String

    ''' <summary>
    ''' True when at least one inspection is past its due date (Termin before now) and still has no
    ''' completion date (Datum). An inspection due yesterday but already done does not count.
    ''' </summary>
    <ShowInGrid, DXDisplayName(GetType(tVtzZariadenieNezaradene), "EcoSunDataRes", "TrebaPrehliadku", "Treba prehliadku"),
     PersistentAlias("Prehliadky[Termin<Now() and Isnull(Datum)].Exists()")>
    Public ReadOnly Property TrebaPrehliadku As Boolean
        Get
            ' The alias expression is evaluated through XPO, so the result follows the same rule
            ' as queries that filter on TrebaPrehliadku.
            Return CType(EvaluateAlias("TrebaPrehliadku"), Boolean)
        End Get
    End Property


    ''' <summary>
    ''' True only when no overdue, unfinished inspection exists and VyhovujePrevadzke is set. An
    ''' overdue inspection makes it false even if the record is marked operational.
    ''' </summary>
    <ShowInGrid, DXDisplayName(GetType(tVtzZariadenieNezaradene), "EcoSunDataRes", "PrevadzkySchopne", "Prevádzky schopné"),
     PersistentAlias("iif(not Prehliadky[Termin<Now() and Isnull(Datum)].Exists() and VyhovujePrevadzke ,true,false)")>
    Public ReadOnly Property PrevadzkySchopne As Boolean
        Get
            Return CType(EvaluateAlias("PrevadzkySchopne"), Boolean)
        End Get
    End Property


    ''' <summary>
    ''' Looks ahead UpozornovatDni days. Example: UpozornovatDni = 14 and an open inspection due in
    ''' 10 days gives true, while TrebaPrehliadku stays false until that date passes. With a
    ''' non-negative UpozornovatDni, an overdue open inspection also makes this true.
    ''' </summary>
    <ShowInGrid(InGrid.NoGrid), DXDisplayName(GetType(tVtzZariadenieNezaradene), "EcoSunDataRes", "BliziSaPrehliadka", "Blíži sa prehliadka"),
     PersistentAlias("Prehliadky[Termin<AddDays(Now(),UpozornovatDni) and Isnull(Datum)].Exists()")>
    Public ReadOnly Property BliziSaPrehliadka As Boolean
        Get
            Return CType(EvaluateAlias("BliziSaPrehliadka"), Boolean)
        End Get
    End Property

    <Persistent(), ShowInGrid, DXDisplayName(GetType(tVtzZariadenieNezaradene), "EcoSunDataRes", "DruhZariadeniaNezaradene", "Druh zariadenia")>
    Public Property DruhZariadeniaNezaradene As tDruhZariadeniaNezaradene

    <ShowInGrid, DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "VyhovujePrevadzke", "Vyhovuje prevádzke"), Persistent()>
    Public Property VyhovujePrevadzke As Boolean



    ''' <summary>
    ''' The association name must match the one on tPrehliadka for XPO to link both ends. Aggregated
    ''' makes XPO delete the inspections with the equipment. The collection is also exposed through
    ''' IVtzZariadenie.
    ''' </summary>
    <Association("ZariadenieNezaradene-Prehliadka", GetType(tPrehliadka)), Aggregated>
    Public ReadOnly Property Prehliadky As XPCollectionSun Implements IVtzZariadenie.Prehliadky
        Get
            ' The name passed to GetCollection must equal the property name, or XPO cannot resolve
            ' the association.
            Return CType(GetCollection("Prehliadky"), XPCollectionSun)
        End Get
    End Property

    <Association("ZariadenieNezaradene-Obrazky", GetType(tObrazok)), Aggregated>
    Public ReadOnly Property Obrazky As XPCollectionSun
        Get
            Return CType(GetCollection("Obrazky"), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' The association is named for periodicity but holds tDefiniciaPrehliadky records; the name
    ''' must stay as is to match the other end.
    ''' </summary>
    <Association("ZariadenieNezaradene-Periodicita", GetType(tDefiniciaPrehliadky)), Aggregated>
    Public ReadOnly Property DefiniciePrehliadok As XPCollectionSun
        Get
            Return CType(GetCollection("DefiniciePrehliadok"), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' Plain auto-property; OnSaving copies it into Umiestnenie only when it is set.
    ''' </summary>
    Public Property UmiestnenieObjekt As tUmiestnenie


    Protected Overrides Sub OnSaving()

        'Heke sú vypnuté aplikačné logiky, tak nepridávam žiadne defaulty
        If Me.AplikacnaLogikaVypnuta = True Then
            MyBase.OnSaving()
            Exit Sub
        End If

        ' Every save with logic on forces the equipment category, overwriting whatever a caller
        ' put there.
        Me.Vtz = True
        Me.DruhVtz = EnumDruhVTZ.Nezaradené
        ' A null UmiestnenieObjekt leaves the existing Umiestnenie untouched rather than clearing
        ' it.
        If Not UmiestnenieObjekt Is Nothing Then
            Me.Umiestnenie = UmiestnenieObjekt
        End If

        ' The base save runs last, so any base logic already sees the values set above.
        MyBase.OnSaving()
    End Sub


    Private Shared _Fields As FieldsClass

    ''' <summary>
    ''' Created on first access and then reused for all later calls.
    ''' </summary>
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property

    ''' <summary>
    ''' Extends the base field set, so inherited operands stay available alongside the ones added
    ''' here.
    ''' </summary>
    Public Class FieldsClass
        Inherits tZariadenie.FieldsClass


        ''' <summary>
        ''' Name constants let criteria code refer to members without literal strings; they must
        ''' match the property names exactly.
        ''' </summary>
        Public Const PopisStavuFieldName As String = "PopisStavu"
        Public Const PrvyParameterFieldName As String = "PrvyParameter"
        Public Const NazovPrvehoParametraFieldName As String = "NazovPrvehoParametra"
        Public Const DruhyParameterFieldName As String = "DruhyParameter"
        Public Const NazovDruhehoParametraFieldName As String = "NazovDruhehoParametra"
        Public Const TretiParameterFieldName As String = "TretiParameter"
        Public Const NazovTretiehoParametraFieldName As String = "NazovTretiehoParametra"
        Public Const StvrtyParameterFieldName As String = "StvrtyParameter"
        Public Const NazovStvrtehoParametraFieldName As String = "NazovStvrtehoParametra"
        Public Const PiatyParameterFieldName As String = "PiatyParameter"
        Public Const NazovPiatehoParametraFieldName As String = "NazovPiatehoParametra"
        Public Const PrehliadkyFieldName As String = "Prehliadky"
        Public Const ObrazkyFieldName As String = "Obrazky"
        Public Const DefiniciePrehliadokFieldName As String = "DefiniciePrehliadok"

        Public Sub New()

        End Sub

        ''' <summary>
        ''' The propertyName becomes the prefix that GetNestedName puts before every member name, so
        ''' this class can describe a path from a referencing object.
        ''' </summary>
        Public Sub New(propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property PopisStavu() As OperandProperty
            Get
                ' Each access returns a new operand, so instances are never shared between
                ' criteria.
                Return New OperandProperty(GetNestedName(PopisStavuFieldName))
            End Get
        End Property

        Public ReadOnly Property VyhovujePrevadzke() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("VyhovujePrevadzke"))
            End Get
        End Property

        ''' <summary>
        ''' Returns the referenced type's own FieldsClass rooted at TypCisZariadenia, so its members
        ''' can be reached through this reference in criteria.
        ''' </summary>
        Public ReadOnly Property TypCisZariadenia() As tTypZariadenia.FieldsClass
            Get
                Return New tTypZariadenia.FieldsClass(GetNestedName("TypCisZariadenia"))
            End Get
        End Property
        Public ReadOnly Property PrvyParameter() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PrvyParameterFieldName))
            End Get
        End Property
        Public ReadOnly Property NazovPrvehoParametra() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NazovPrvehoParametraFieldName))
            End Get
        End Property
        Public ReadOnly Property DruhyParameter() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(DruhyParameterFieldName))
            End Get
        End Property
        Public ReadOnly Property NazovDruhehoParametra() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NazovDruhehoParametraFieldName))
            End Get
        End Property
        Public ReadOnly Property TretiParameter() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(TretiParameterFieldName))
            End Get
        End Property
        Public ReadOnly Property NazovTretiehoParametra() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NazovTretiehoParametraFieldName))
            End Get
        End Property
        Public ReadOnly Property StvrtyParameter() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(StvrtyParameterFieldName))
            End Get
        End Property
        Public ReadOnly Property NazovStvrtehoParametra() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NazovStvrtehoParametraFieldName))
            End Get
        End Property

        Public ReadOnly Property PiatyParameter() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PiatyParameterFieldName))
            End Get
        End Property
        Public ReadOnly Property NazovPiatehoParametra() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NazovPiatehoParametraFieldName))
            End Get
        End Property
        ''' <summary>
        ''' Operands for the alias flags, so they can be filtered on like stored columns.
        ''' </summary>
        Public ReadOnly Property TrebaPrehliadku() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("TrebaPrehliadku"))
            End Get
        End Property
        Public ReadOnly Property PrevadzkySchopne() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("PrevadzkySchopne"))
            End Get
        End Property
        Public ReadOnly Property BliziSaPrehliadka() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("BliziSaPrehliadka"))
            End Get
        End Property

        Public ReadOnly Property DruhZariadeniaNezaradene() As tDruhZariadeniaNezaradene.FieldsClass
            Get
                Return New tDruhZariadeniaNezaradene.FieldsClass(GetNestedName("DruhZariadeniaNezaradene"))
            End Get
        End Property

        Public ReadOnly Property Prehliadky() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PrehliadkyFieldName))
            End Get
        End Property

        Public ReadOnly Property Obrazky() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(ObrazkyFieldName))
            End Get
        End Property

        Public ReadOnly Property DefiniciePrehliadok() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(DefiniciePrehliadokFieldName))
            End Get
        End Property

        ''' <summary>
        ''' Operand path for PolozkyZariadenia, built on tVtzPolozkaZariadenia's fields.
        ''' </summary>
        Public ReadOnly Property PolozkyZariadenia() As tVtzPolozkaZariadenia.FieldsClass
            Get
                Return New tVtzPolozkaZariadenia.FieldsClass(GetNestedName("PolozkyZariadenia"))
            End Get
        End Property

    End Class

End Class
