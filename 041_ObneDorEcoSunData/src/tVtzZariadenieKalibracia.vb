' Defines the persisted calibration device record: a tZariadenie subtype holding five numbered
' value/name parameter pairs, a device type and kind, and aggregated collections of inspections
' and inspection definitions. The overdue, approaching and operable flags and the next planned
' inspection are XPO persistent aliases computed over the Prehliadky collection, so they can also
' be used in database-side criteria. The constructor attaches a validator and sets new records to
' not fit for operation. OnSaving then stamps the record as a calibration VTZ and copies the
' location before the base save runs. The nested FieldsClass builds typed criteria operands for
' these members.
Imports System.ComponentModel
Imports ObneDor.Fw.Base

Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo

<Aplikacia(eAplikaciaTyp.VTZ)>
<NazovTabulky("Kalibrácia", "Kalibrácie")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.NotSelected)>
<Persistent()>
Public Class tVtzZariadenieKalibracia

    Inherits tZariadenie
    Implements IVtzZariadenie

    ''' <summary>
    ''' Shared slots that hold form types for this record; NonPersistent keeps XPO from mapping them
    ''' to columns.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    ''' <summary>
    ''' The session must be a UnitOfWorkEcoSun because its AplikaciaData is needed to build the
    ''' validator. The validator is registered globally through ValidatorGlobal.PridajValidator, and
    ''' the instance it returns is attached with InitValidator.
    ''' </summary>
    Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        InitValidator(ValidatorGlobal.PridajValidator(New tVtzZariadenieKalibraciaValidator(session.AplikaciaData)))

        ' Only freshly created records get this default; loaded records keep their stored value.
        ' Because of it, PrevadzkySchopne stays false for a new device until VyhovujePrevadzke is
        ' set to true.
        If Me.NovyZaznam Then
            Me.VyhovujePrevadzke = False
        End If
    End Sub

    ''' <summary>
    ''' Backing field. Every setter in this class goes through SetPropertyValue so that XPO records
    ''' the change and raises change notifications.
    ''' </summary>
    Private Shadows _PopisStavu As String
    <ShowInGrid(InGrid.Standard)>
    <DXDisplayNameAttribute(GetType(tVtzZariadenieKalibracia), "EcoSunDataRes", "PopisStavu", "Popis stavu")>
    Public Property PopisStavu() As String
        Get
            Return Me._PopisStavu
        End Get
        Set(ByVal Value As String)
            MyBase.SetPropertyValue("PopisStavu", Me._PopisStavu, Value)
        End Set
    End Property

    Private _typCisZariadenia As tTypZariadenia
    <ShowInGrid(InGrid.Standard)>
    <DXDisplayNameAttribute(GetType(tVtzZariadenieKalibracia), "EcoSunDataRes", "TypCisZariadenia", "Typ zariadenia")>
    Public Property TypCisZariadenia() As tTypZariadenia
        Get
            Return Me._typCisZariadenia
        End Get
        Set(ByVal Value As tTypZariadenia)
            MyBase.SetPropertyValue("TypCisZariadenia", Me._typCisZariadenia, Value)
        End Set
    End Property

    ''' <summary>
    ''' The five parameter values and their five names are paired by number, such as PrvyParameter
    ''' with NazovPrvehoParametra. Size(25) limits each of these string columns to 25 characters.
    ''' </summary>
    Private _prvyParameter As String
    <ShowInGrid(InGrid.Standard)>
    <Size(25)>
    <DXDisplayNameAttribute(GetType(tVtzZariadenieKalibracia), "EcoSunDataRes", "PrvyParameter", "Prvý parameter")>
    Public Property PrvyParameter() As String
        Get
            Return Me._prvyParameter
        End Get
        Set(ByVal Value As String)
            MyBase.SetPropertyValue("PrvyParameter", Me._prvyParameter, Value)
        End Set
    End Property

    Private _nazovPrvehoParametra As String
    <ShowInGrid(InGrid.Standard)>
    <Size(25)>
    <DXDisplayNameAttribute(GetType(tVtzZariadenieKalibracia), "EcoSunDataRes", "NazovPrvehoParametra", "Názov 1.parametra")>
    Public Property NazovPrvehoParametra() As String
        Get
            Return Me._nazovPrvehoParametra
        End Get
        Set(ByVal Value As String)
            MyBase.SetPropertyValue("NazovPrvehoParametra", Me._nazovPrvehoParametra, Value)
        End Set
    End Property

    Private _druhyParameter As String
    <ShowInGrid(InGrid.Standard)>
    <Size(25)>
    <DXDisplayNameAttribute(GetType(tVtzZariadenieKalibracia), "EcoSunDataRes", "DruhyParameter", "Druhý parameter")>
    Public Property DruhyParameter() As String
        Get
            Return Me._druhyParameter
        End Get
        Set(ByVal Value As String)
            MyBase.SetPropertyValue("DruhyParameter", Me._druhyParameter, Value)
        End Set
    End Property

    Private _nazovDruhehoParametra As String
    <ShowInGrid(InGrid.Standard)>
    <Size(25)>
    <DXDisplayNameAttribute(GetType(tVtzZariadenieKalibracia), "EcoSunDataRes", "NazovDruhehoParametra", "Názov 2.parametra")>
    Public Property NazovDruhehoParametra() As String
        Get
            Return Me._nazovDruhehoParametra
        End Get
        Set(ByVal Value As String)
            MyBase.SetPropertyValue("NazovDruhehoParametra", Me._nazovDruhehoParametra, Value)
        End Set
    End Property

    Private _tretiParameter As String
    <ShowInGrid(InGrid.Standard)>
    <Size(25)>
    <DXDisplayNameAttribute(GetType(tVtzZariadenieKalibracia), "EcoSunDataRes", "TretiParameter", "Tretí parameter")>
    Public Property TretiParameter() As String
        Get
            Return Me._tretiParameter
        End Get
        Set(ByVal Value As String)
            MyBase.SetPropertyValue("TretiParameter", Me._tretiParameter, Value)
        End Set
    End Property

    Private _nazovTretiehoParametra As String
    <ShowInGrid(InGrid.Standard)>
    <Size(25)>
    <DXDisplayNameAttribute(GetType(tVtzZariadenieKalibracia), "EcoSunDataRes", "NazovTretiehoParametra", "Názov 3.parametra")>
    Public Property NazovTretiehoParametra() As String
        Get
            Return Me._nazovTretiehoParametra
        End Get
        Set(ByVal Value As String)
            MyBase.SetPropertyValue("NazovTretiehoParametra", Me._nazovTretiehoParametra, Value)
        End Set
    End Property

    Private _stvrtyParameter As String
    <ShowInGrid(InGrid.Standard)>
    <Size(25)>
    <DXDisplayNameAttribute(GetType(tVtzZariadenieKalibracia), "EcoSunDataRes", "StvrtyParameter", "Štvrtý parameter")>
    Public Property StvrtyParameter() As String
        Get
            Return Me._stvrtyParameter
        End Get
        Set(ByVal Value As String)
            MyBase.SetPropertyValue("StvrtyParameter", Me._stvrtyParameter, Value)
        End Set
    End Property

    Private _nazovStvrtehoParametra As String
    <ShowInGrid(InGrid.Standard)>
    <Size(25)>
    <DXDisplayNameAttribute(GetType(tVtzZariadenieKalibracia), "EcoSunDataRes", "NazovStvrtehoParametra", "Názov 4.parametra")>
    Public Property NazovStvrtehoParametra() As String
        Get
            Return Me._nazovStvrtehoParametra
        End Get
        Set(ByVal Value As String)
            MyBase.SetPropertyValue("NazovStvrtehoParametra", Me._nazovStvrtehoParametra, Value)
        End Set
    End Property

    Private _piatyParameter As String
    <ShowInGrid(InGrid.Standard)>
    <Size(25)>
    <DXDisplayNameAttribute(GetType(tVtzZariadenieKalibracia), "EcoSunDataRes", "PiatyParameter", "Piaty parameter")>
    Public Property PiatyParameter() As String
        Get
            Return Me._piatyParameter
        End Get
        Set(ByVal Value As String)
            MyBase.SetPropertyValue("PiatyParameter", Me._piatyParameter, Value)
        End Set
    End Property

    Private _nazovPiatehoParametra As String
    <ShowInGrid(InGrid.Standard)>
    <Size(25)>
    <DXDisplayNameAttribute(GetType(tVtzZariadenieKalibracia), "EcoSunDataRes", "NazovPiatehoParametra", "Názov 5.parametra")>
    Public Property NazovPiatehoParametra() As String
        Get
            Return Me._nazovPiatehoParametra
        End Get
        Set(ByVal Value As String)
            MyBase.SetPropertyValue("NazovPiatehoParametra", Me._nazovPiatehoParametra, Value)
        End Set
    End Property

    ''' <summary>
    ''' True when at least one inspection has a Termin earlier than now and an empty Datum. XPO
    ''' evaluates this from the alias, so the flag can also be used as a filter in queries.
    ''' </summary>
    <ShowInGrid(InGrid.Standard)>
    <PersistentAlias("Prehliadky[Termin<Now() and Isnull(Datum)].Exists()")>
    <DXDisplayNameAttribute(GetType(tVtzZariadenieKalibracia), "EcoSunDataRes", "TrebaPrehliadku", "Treba prehliadku")>
    Public ReadOnly Property TrebaPrehliadku As Boolean
        Get
            Return DirectCast(EvaluateAlias("TrebaPrehliadku"), Boolean)
        End Get
    End Property
    ''' <summary>
    ''' Operable requires VyhovujePrevadzke to be true and no inspection to be past its Termin with
    ''' an empty Datum. For example, VyhovujePrevadzke = True with one inspection due yesterday and
    ''' Datum empty gives false. Filling that inspection's Datum turns the result to true.
    ''' </summary>
    <ShowInGrid(InGrid.Standard)>
    <PersistentAlias("iif(not Prehliadky[Termin<Now() and Isnull(Datum)].Exists() and VyhovujePrevadzke ,true,false)")>
    <DXDisplayNameAttribute(GetType(tVtzZariadenieKalibracia), "EcoSunDataRes", "PrevadzkySchopne", "Prevádzky schopné")>
    Public ReadOnly Property PrevadzkySchopne As Boolean
        Get
            Return DirectCast(EvaluateAlias("PrevadzkySchopne"), Boolean)
        End Get
    End Property
    ''' <summary>
    ''' Warning window of UpozornovatDni days. With UpozornovatDni = 14, an inspection with no Datum
    ''' due in 10 days gives true, while one due in 20 days gives false. Overdue inspections with no
    ''' Datum also satisfy Termin &lt; Now + 14, so this flag is true whenever TrebaPrehliadku is.
    ''' </summary>
    <PersistentAlias("Prehliadky[Termin<AddDays(Now(),UpozornovatDni) and Isnull(Datum)].Exists()")>
    <ShowInGrid(InGrid.OptionalRO)>
    <DXDisplayNameAttribute(GetType(tVtzZariadenieKalibracia), "EcoSunDataRes", "BliziSaPrehliadka", "Blíži sa prehliadka")>
    Public ReadOnly Property BliziSaPrehliadka As Boolean
        Get
            Return DirectCast(EvaluateAlias("BliziSaPrehliadka"), Boolean)
        End Get
    End Property

    Private _druhZariadeniaKalibracia As tDruhZariadeniaKalibracia
    <Persistent()>
    <ShowInGrid(InGrid.Standard)>
    <DXDisplayNameAttribute(GetType(tVtzZariadenieKalibracia), "EcoSunDataRes", "DruhZariadeniaKalibracia", "Druh zariadenia")>
    Public Property DruhZariadeniaKalibracia() As tDruhZariadeniaKalibracia
        Get
            Return Me._druhZariadeniaKalibracia
        End Get
        Set(ByVal Value As tDruhZariadeniaKalibracia)
            MyBase.SetPropertyValue("DruhZariadeniaKalibracia", Me._druhZariadeniaKalibracia, Value)
        End Set
    End Property
    ''' <summary>
    ''' Vráti najbližiu plánovanú prehliadku
    ''' </summary>
    ''' <returns>Najbližšou plánovanou je posledná plánovaná a nedokončená (podľa termínu, najväčší termín)</returns>
    <PersistentAlias("Iif(Prehliadky[Dokoncene=False].Count()>0,Prehliadky[Termin = ^.Prehliadky.Max(Termin) and Dokoncene=False].Single(),[<tPrehliadka>][Zadanie = 'Prázdna prehliadka'].Single())")>
    Public ReadOnly Property NajblizsiaPlanovanaPrehliadka As tPrehliadka
        Get
            ' If any inspection has Dokoncene=False, the alias takes the maximum Termin over the
            ' whole Prehliadky collection and returns the single unfinished inspection with
            ' exactly that Termin. For example, unfinished inspections due on day 10 and day 20
            ' give the day-20 one. If no inspection is unfinished, it falls back to the
            ' tPrehliadka anywhere in the data whose Zadanie is 'Prázdna prehliadka'.
            ' EvaluateAlias returns Object, which is converted implicitly to tPrehliadka.
            Return EvaluateAlias("NajblizsiaPlanovanaPrehliadka")
        End Get
    End Property

    Private _vyhovujePrevadzke As Boolean
    ''' <summary>
    ''' The display name is looked up against tZariadenie's resources, while the other members of
    ''' this class use tVtzZariadenieKalibracia.
    ''' </summary>
    <ShowInGrid(InGrid.Standard)>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "VyhovujePrevadzke", "Vyhovuje prevádzke")>
    <Persistent>
    Public Property VyhovujePrevadzke As Boolean
        Get
            Return _vyhovujePrevadzke
        End Get
        Set(value As Boolean)
            SetPropertyValue("VyhovujePrevadzke", _vyhovujePrevadzke, value)
        End Set
    End Property

    ''' <summary>
    ''' Aggregated makes the inspections part of this device in XPO, so they are saved and deleted
    ''' together with it. The association name has to match the one on the
    ''' tPrehliadkaZariadenieKalibracia side. This collection also serves IVtzZariadenie.Prehliadky
    ''' and is the source for every inspection alias above.
    ''' </summary>
    <Association("ZariadenieKalibracia-Prehliadka", GetType(tPrehliadkaZariadenieKalibracia)), Aggregated>
    Public ReadOnly Property Prehliadky() As XPCollectionSun Implements IVtzZariadenie.Prehliadky
        Get
            Return GetCollection("Prehliadky")
        End Get
    End Property

    ''' <summary>
    ''' Inspection definitions owned by the device, also aggregated. GetCollection returns the
    ''' XPO-managed collection for this association.
    ''' </summary>
    <Association("ZariadenieKalibracia-Periodicita", GetType(tDefiniciaPrehliadky)), Aggregated>
    Public ReadOnly Property DefiniciePrehliadok As XPCollectionSun
        Get
            Return GetCollection("DefiniciePrehliadok")
        End Get
    End Property

    ''' <summary>
    ''' Location kept apart from the inherited Umiestnenie and copied into it in OnSaving.
    ''' </summary>
    Public Property UmiestnenieObjekt As tUmiestnenie

    ''' <summary>
    ''' Created on the first access of Fields and reused on every later call.
    ''' </summary>
    Private Shared _Fields As FieldsClass
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property

    ''' <summary>
    ''' When AplikacnaLogikaVypnuta is true, the record is saved as it is, without any of the
    ''' stamping below.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        If AplikacnaLogikaVypnuta = True Then
            MyBase.OnSaving()
            Exit Sub
        End If
        ' These values are set before MyBase.OnSaving so that the base save logic and the stored
        ' row see the record as a calibration VTZ. Umiestnenie is overwritten even when
        ' UmiestnenieObjekt is Nothing, which clears it.
        Me.Vtz = True
        Me.DruhVtz = EnumDruhVTZ.Kalibrácia
        Me.Umiestnenie = Me.UmiestnenieObjekt
        MyBase.OnSaving()
    End Sub

    ''' <summary>
    ''' Typed criteria builder. Each property returns an OperandProperty, or a nested FieldsClass
    ''' for reference members, whose name GetNestedName composes with the path given to the
    ''' constructor. This lets Fields.TypCisZariadenia continue into the members of tTypZariadenia.
    ''' </summary>
    Public Class FieldsClass
        Inherits tZariadenie.FieldsClass

        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Used when this class is reached through a reference from another FieldsClass;
        ''' propertyName is the path prefix added to every member name.
        ''' </summary>
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub


        ''' <summary>
        ''' The FieldName constants give the same member names as plain strings, for code that needs
        ''' a literal rather than an operand.
        ''' </summary>
        Public Const PopisStavuFieldName As String = "PopisStavu"
        Public ReadOnly Property PopisStavu As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PopisStavuFieldName))
            End Get
        End Property

        Public ReadOnly Property VyhovujePrevadzke As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("VyhovujePrevadzke"))
            End Get
        End Property

        Public ReadOnly Property TypCisZariadenia As tTypZariadenia.FieldsClass
            Get
                Return New tTypZariadenia.FieldsClass(GetNestedName("TypCisZariadenia"))
            End Get
        End Property

        Public Const PrvyParameterFieldName As String = "PrvyParameter"
        Public ReadOnly Property PrvyParameter As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PrvyParameterFieldName))
            End Get
        End Property

        Public Const NazovPrvehoParametraFieldName As String = "NazovPrvehoParametra"
        Public ReadOnly Property NazovPrvehoParametra As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NazovPrvehoParametraFieldName))
            End Get
        End Property

        Public Const DruhyParameterFieldName As String = "DruhyParameter"
        Public ReadOnly Property DruhyParameter As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(DruhyParameterFieldName))
            End Get
        End Property

        Public Const NazovDruhehoParametraFieldName As String = "NazovDruhehoParametra"
        Public ReadOnly Property NazovDruhehoParametra As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NazovDruhehoParametraFieldName))
            End Get
        End Property

        Public Const TretiParameterFieldName As String = "TretiParameter"
        Public ReadOnly Property TretiParameter As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(TretiParameterFieldName))
            End Get
        End Property

        Public Const NazovTretiehoParametraFieldName As String = "NazovTretiehoParametra"
        Public ReadOnly Property NazovTretiehoParametra As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NazovTretiehoParametraFieldName))
            End Get
        End Property

        Public Const StvrtyParameterFieldName As String = "StvrtyParameter"
        Public ReadOnly Property StvrtyParameter As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(StvrtyParameterFieldName))
            End Get
        End Property

        Public Const NazovStvrtehoParametraFieldName As String = "NazovStvrtehoParametra"
        Public ReadOnly Property NazovStvrtehoParametra As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NazovStvrtehoParametraFieldName))
            End Get
        End Property

        Public Const PiatyParameterFieldName As String = "PiatyParameter"
        Public ReadOnly Property PiatyParameter As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PiatyParameterFieldName))
            End Get
        End Property

        Public Const NazovPiatehoParametraFieldName As String = "NazovPiatehoParametra"
        Public ReadOnly Property NazovPiatehoParametra As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NazovPiatehoParametraFieldName))
            End Get
        End Property

        ''' <summary>
        ''' Operands for the alias-backed flags. Criteria that use them are expanded by XPO from the
        ''' PersistentAlias expressions.
        ''' </summary>
        Public ReadOnly Property TrebaPrehliadku As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("TrebaPrehliadku"))
            End Get
        End Property

        Public ReadOnly Property PrevadzkySchopne As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("PrevadzkySchopne"))
            End Get
        End Property

        Public ReadOnly Property BliziSaPrehliadka As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("BliziSaPrehliadka"))
            End Get
        End Property


        ''' <summary>
        ''' Reference member: returns the related class's FieldsClass with this path as its prefix,
        ''' so criteria can reach the kind's own members.
        ''' </summary>
        Public ReadOnly Property DruhZariadeniaKalibracia As tDruhZariadeniaKalibracia.FieldsClass
            Get
                Return New tDruhZariadeniaKalibracia.FieldsClass(GetNestedName("DruhZariadeniaKalibracia"))
            End Get
        End Property

        ''' <summary>
        ''' Collection operands, usable with aggregates such as Exists or Count inside criteria.
        ''' </summary>
        Public Const PrehliadkyFieldName As String = "Prehliadky"
        Public ReadOnly Property Prehliadky As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PrehliadkyFieldName))
            End Get
        End Property

        Public Const ObrazkyFieldName As String = "Obrazky"

        Public ReadOnly Property Obrazky As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(ObrazkyFieldName))
            End Get
        End Property

        Public Const DefiniciePrehliadokFieldName As String = "DefiniciePrehliadok"

        Public ReadOnly Property DefiniciePrehliadok As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(DefiniciePrehliadokFieldName))
            End Get
        End Property

        Public ReadOnly Property PolozkyZariadenia As tVtzPolozkaZariadenia.FieldsClass
            Get
                Return New tVtzPolozkaZariadenia.FieldsClass(GetNestedName("PolozkyZariadenia"))
            End Get
        End Property
    End Class
End Class
