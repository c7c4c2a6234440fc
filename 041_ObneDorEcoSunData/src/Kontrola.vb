' Defines three XPO persistent business objects for the EcoSun application and one validator.
' tMeranieRozvadzaca holds a single switchboard measurement row, tied to a tPrehliadka through a
' named association and to a tVtzPolozkaRozvadzaca. tNahradeniaPrehliadok and tNahradeniaSkoleni
' each record a replaced item and its parent through a "Parent-Child" association. The three
' classes share one pattern: private backing fields, setters that go through SetPropertyValue so
' the unit of work sees changes, a constructor taking UnitOfWorkEcoSun, and a lazily created
' shared FieldsClass that builds criteria operands. tNedostatokValidator registers one rule that
' requires a non-empty tNedostatok.Cislo and reports a duplicate number found under the same
' Prehliadka filter.
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils.DirectXPaint.Svg
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.ComponentModel
''' <summary>
'''Meranie rozvädzača
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun)>
<NazovTabulky("Meranie rozvádzača", "Merania rozvádzača")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Nie)>
Public Class tMeranieRozvadzaca
    Inherits XpoEcoSun


#Region "Statické premenné"
    ''' <summary>
    ''' Shared by all instances and marked NonPersistent so XPO maps no column for them. Nothing in
    ''' this class assigns them, so they stay Nothing until a caller sets them.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As System.Type
    <NonPersistent>
    Public Shared GridForm As System.Type


#End Region

#Region "Variables"
    ''' <summary>
    ''' Backing fields for the persistent properties below. Numeric fields start at 0 and the string
    ''' at Nothing on a new object.
    ''' </summary>
    Dim _polozkaRozvadzaca As tVtzPolozkaRozvadzaca
    Dim _poradie As Integer
    Dim _izolacnyOdpor As Decimal
    Dim _impedanciaVypSlucky As Decimal
    Dim _vypinaciPrud As Decimal
    Dim _casVypnutia As Decimal
    Dim _poznamka As String

    ''' <summary>
    ''' Backing field for the many-to-one side of the Prehliadka association.
    ''' </summary>
    Dim _prehliadka As tPrehliadka

#End Region


#Region "Properties"
    ''' <summary>
    ''' Returns an empty string for every instance, so nothing record-specific is supplied through
    ''' LogString.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' XPO pairs this reference with the collection side on tPrehliadka by the association name, so
    ''' both ends must carry exactly "Prehliadka-MeraniaRozvadzaca".
    ''' </summary>
    <Association("Prehliadka-MeraniaRozvadzaca", GetType(tPrehliadka))>
    Public Property Prehliadka() As tPrehliadka
        Get
            Return _prehliadka
        End Get
        Set(ByVal value As tPrehliadka)
            ' SetPropertyValue stores the value and raises change notification, which lets the
            ' session mark the object modified. Assigning the field directly would skip that
            ' tracking and the change would not be saved.
            SetPropertyValue(NameOf(Prehliadka), _prehliadka, value)
        End Set
    End Property

    <Persistent, ShowInGrid(InGrid.Ano)>
    <DXDisplayName(GetType(tMeranieRozvadzaca), "EcoSunDataRes", NameOf(PolozkaRozvadzaca), "Položka rozvádzača")>
    Public Property PolozkaRozvadzaca() As tVtzPolozkaRozvadzaca
        Get
            Return _polozkaRozvadzaca
        End Get
        Set(ByVal value As tVtzPolozkaRozvadzaca)
            SetPropertyValue(NameOf(PolozkaRozvadzaca), _polozkaRozvadzaca, value)
        End Set
    End Property

    ''' <summary>
    ''' Position of the measurement, per its display name in the report. There is no range or
    ''' uniqueness check here, so 0 and repeated values are accepted.
    ''' </summary>
    <Persistent, ShowInGrid(InGrid.Ano)>
    <DXDisplayName(GetType(tMeranieRozvadzaca), "EcoSunDataRes", NameOf(Poradie), "Poradie merania v rev. správe")>
    Public Property Poradie() As Integer
        Get
            Return _poradie
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(NameOf(Poradie), _poradie, value)
        End Set
    End Property

    ''' <summary>
    ''' The four Decimal readings carry their units only in the display names (MOhm, Ohm, mA, ms).
    ''' No validation is applied, so negative or zero values are stored as given.
    ''' </summary>
    <Persistent, ShowInGrid(InGrid.Ano)>
    <DXDisplayName(GetType(tMeranieRozvadzaca), "EcoSunDataRes", NameOf(IzolacnyOdpor), "Izolačný odpor (MOhm)")>
    Public Property IzolacnyOdpor() As Decimal
        Get
            Return _izolacnyOdpor
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(IzolacnyOdpor), _izolacnyOdpor, value)
        End Set
    End Property

    <Persistent, ShowInGrid(InGrid.Ano)>
    <DXDisplayName(GetType(tMeranieRozvadzaca), "EcoSunDataRes", NameOf(ImpedanciaVypSlucky), "Impedancia vypínacej slučky (Ohm)")>
    Public Property ImpedanciaVypSlucky() As Decimal
        Get
            Return _impedanciaVypSlucky
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(ImpedanciaVypSlucky), _impedanciaVypSlucky, value)
        End Set
    End Property

    <Persistent, ShowInGrid(InGrid.Ano)>
    <DXDisplayName(GetType(tMeranieRozvadzaca), "EcoSunDataRes", NameOf(VypinaciPrud), "Vypínací prúd (mA)")>
    Public Property VypinaciPrud() As Decimal
        Get
            Return _vypinaciPrud
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(VypinaciPrud), _vypinaciPrud, value)
        End Set
    End Property

    <Persistent, ShowInGrid(InGrid.Ano)>
    <DXDisplayName(GetType(tMeranieRozvadzaca), "EcoSunDataRes", NameOf(CasVypnutia), "Čas vypnutia (ms)")>
    Public Property CasVypnutia() As Decimal
        Get
            Return _casVypnutia
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(CasVypnutia), _casVypnutia, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(200) sets the mapped column length to 200 characters for the note.
    ''' </summary>
    <Persistent, ShowInGrid(InGrid.Ano)>
    <Size(200)>
    <DXDisplayName(GetType(tMeranieRozvadzaca), "EcoSunDataRes", NameOf(Poznamka), "Poznámka")>
    Public Property Poznamka() As String
        Get
            Return _poznamka
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Poznamka), _poznamka, value)
        End Set
    End Property
#End Region


#Region "Constructor"
    ''' <summary>
    ''' Objects must be created inside the application's unit of work and are written when that
    ''' session commits.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

#End Region

#Region "Shadows"

#End Region

#Region "Fields"
    ''' <summary>
    ''' Cache for the criteria helper, shared by all instances.
    ''' </summary>
    Private Shared _Fields As FieldsClass

    Public Shared Shadows ReadOnly Property Fields() As FieldsClass
        Get
            ' Created on the first read and reused afterwards. Shadows hides the inherited Fields
            ' so callers get this class's typed operands.
            If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property

    ''' <summary>
    ''' Exposes typed operands only for IzolacnyOdpor, ImpedanciaVypSlucky and LogString beyond the
    ''' inherited members. Criteria on the other properties must name them by string.
    ''' </summary>
    Public Shadows Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        Public Const LogStringFieldName As String = "LogString"

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Used for nested paths, where GetNestedName prefixes each operand with this name. For
        ''' example, New FieldsClass("Meranie").IzolacnyOdpor yields the path
        ''' "Meranie.IzolacnyOdpor".
        ''' </summary>
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property IzolacnyOdpor() As OperandProperty
            Get
                ' Returns a new OperandProperty on every read, so callers can combine it freely
                ' into criteria.
                Return New OperandProperty(GetNestedName("IzolacnyOdpor"))
            End Get
        End Property

        Public ReadOnly Property ImpedanciaVypSlucky() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("ImpedanciaVypSlucky"))
            End Get
        End Property

        Public ReadOnly Property LogString() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(LogStringFieldName))
            End Get
        End Property
    End Class
#End Region


End Class

''' <summary>
''' Persistent record linking a replaced tCisDefiniciePrehliadky to its parent definition. It
''' follows the same field, setter and Fields pattern as tMeranieRozvadzaca.
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun)>
<NazovTabulky("Nahradenia prehliadok", "Nahradenia prehliadok")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Nie)>
Public Class tNahradeniaPrehliadok
    Inherits XpoEcoSun


#Region "Statické premenné"
    <NonPersistent>
    Public Shared EditForm As System.Type
    <NonPersistent>
    Public Shared GridForm As System.Type


#End Region

#Region "Variables"
    ''' <summary>
    ''' Two independent references to the same type: the replaced definition and the parent that
    ''' owns this record.
    ''' </summary>
    Dim _NahradenaDefinicia As tCisDefiniciePrehliadky
    Dim _nadradenaDefinicia As tCisDefiniciePrehliadky
#End Region


#Region "Properties"
    ''' <summary>
    ''' NahradenaDefinicia is a plain reference with no association, so no collection on the other
    ''' side tracks it.
    ''' </summary>
    <DevExpress.Xpo.DisplayName("NahradenaDefinicia")>
    <DXDisplayName(GetType(tNahradeniaPrehliadok), "EcoSunDataRes", "NahradenaDefinicia", "Nahradená definícia")>
    Public Property NahradenaDefinicia() As tCisDefiniciePrehliadky
        Get
            Return _NahradenaDefinicia
        End Get
        Set(ByVal value As tCisDefiniciePrehliadky)
            SetPropertyValue(NameOf(NahradenaDefinicia), _NahradenaDefinicia, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' The counterpart collection on tCisDefiniciePrehliadky must use the association name
    ''' "Parent-Child" for XPO to pair the two ends.
    ''' </summary>
    <Association("Parent-Child", GetType(tCisDefiniciePrehliadky))>
    Public Property NadradenaDefinicia() As tCisDefiniciePrehliadky
        Get
            Return _nadradenaDefinicia
        End Get
        Set(ByVal value As tCisDefiniciePrehliadky)
            SetPropertyValue(NameOf(NadradenaDefinicia), _nadradenaDefinicia, value)
        End Set
    End Property

#End Region


#Region "Constructor"

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

#End Region

#Region "Shadows"

#End Region

#Region "Fields"
    Private Shared _Fields As FieldsClass

    Public Shared Shadows ReadOnly Property Fields() As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property

    Public Shadows Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        Public Const LogStringFieldName As String = "LogString"
        ''' <summary>
        ''' Constant used to build the NadradenaDefinicia operand, so the path is spelled in one
        ''' place.
        ''' </summary>
        Public Const NadradenaDefiniciaFieldName As String = "NadradenaDefinicia"

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        ''' <summary>
        ''' Returns the nested FieldsClass of tCisDefiniciePrehliadky, so criteria can reach into
        ''' the replaced definition's own properties through the "NahradenaDefinicia." prefix.
        ''' </summary>
        Public ReadOnly Property NahradenaDefinicia() As tCisDefiniciePrehliadky.FieldsClass
            Get
                Return New tCisDefiniciePrehliadky.FieldsClass(GetNestedName("NahradenaDefinicia"))
            End Get
        End Property

        Public ReadOnly Property LogString() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(LogStringFieldName))
            End Get
        End Property

        ''' <summary>
        ''' Exposed as a plain operand, which compares the whole parent reference rather than its
        ''' members.
        ''' </summary>
        Public ReadOnly Property NadradenaDefinicia() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NadradenaDefiniciaFieldName))
            End Get
        End Property
    End Class
#End Region

End Class

''' <summary>
''' Persistent record linking a replaced tDruhSkolenia to its parent. Two flags control which
''' training dates the replacement stands for.
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun)>
<NazovTabulky("Nahradenia školení", "Nahradenia školení")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Nie)>
Public Class tNahradeniaSkoleni
    Inherits XpoEcoSun


#Region "Statické premenné"
    <NonPersistent>
    Public Shared EditForm As System.Type
    <NonPersistent>
    Public Shared GridForm As System.Type


#End Region

#Region "Variables"
    Dim _NahradeneSkolenie As tDruhSkolenia
    ''' <summary>
    ''' A new object defaults to replacing the last-training date but not the next-training date.
    ''' Loaded objects take their stored values instead.
    ''' </summary>
    Dim _nahradzaDatPoslSkol As Boolean = True
    Dim _nahradzaDatNaslSkol As Boolean
    Dim _nadradeneSkolenie As tDruhSkolenia
#End Region


#Region "Properties"
    <DevExpress.Xpo.DisplayName("NahradeneSkolenie")>
    <DXDisplayName(GetType(tNahradeniaSkoleni), "EcoSunDataRes", "NahradeneSkolenie", "Nahradené školenie")>
    Public Property NahradeneSkolenie() As tDruhSkolenia
        Get
            Return _NahradeneSkolenie
        End Get
        Set(ByVal value As tDruhSkolenia)
            SetPropertyValue(NameOf(NahradeneSkolenie), _NahradeneSkolenie, value)
        End Set
    End Property

    ''' <summary>
    ''' No Persistent attribute is given, but XPO maps public read-write properties by default, so
    ''' these flags are stored.
    ''' </summary>
    <ShowInGrid(InGrid.Ano)>
    <DXDisplayName(GetType(tNahradeniaSkoleni), "EcoSunDataRes", NameOf(NahradzaDatPoslSkol), "Nahrádza dátum posledného školenia")>
    Public Property NahradzaDatPoslSkol() As Boolean
        Get
            Return _nahradzaDatPoslSkol
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(NahradzaDatPoslSkol), _nahradzaDatPoslSkol, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Ano)>
    <DXDisplayName(GetType(tNahradeniaSkoleni), "EcoSunDataRes", NameOf(NahradzaDatNaslSkol), "Nahrádza dátum nasledujúceho školenia")>
    Public Property NahradzaDatNaslSkol() As Boolean
        Get
            Return _nahradzaDatNaslSkol
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(NahradzaDatNaslSkol), _nahradzaDatNaslSkol, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property


    ''' <summary>
    ''' Pairs with a "Parent-Child" collection on tDruhSkolenia, which must carry the same
    ''' association name.
    ''' </summary>
    <Association("Parent-Child", GetType(tDruhSkolenia))>
    Public Property NadradeneSkolenie() As tDruhSkolenia
        Get
            Return _nadradeneSkolenie
        End Get
        Set(ByVal value As tDruhSkolenia)
            SetPropertyValue(NameOf(NadradeneSkolenie), _nadradeneSkolenie, value)
        End Set
    End Property

#End Region


#Region "Constructor"

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

#End Region

#Region "Shadows"

#End Region

#Region "Fields"
    Private Shared _Fields As FieldsClass

    Public Shared Shadows ReadOnly Property Fields() As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property

    Public Shadows Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        Public Const NahradzaDatPoslSkolFieldName As String = "NahradzaDatPoslSkol"
        Public Const NahradzaDatNaslSkolFieldName As String = "NahradzaDatNaslSkol"
        Public Const LogStringFieldName As String = "LogString"
        Public Const NadradeneSkolenieFieldName As String = "NadradeneSkolenie"

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        ''' <summary>
        ''' Returns the nested tDruhSkolenia FieldsClass, so criteria can filter on members of the
        ''' replaced training type.
        ''' </summary>
        Public ReadOnly Property NahradeneSkolenie() As tDruhSkolenia.FieldsClass
            Get
                Return New tDruhSkolenia.FieldsClass(GetNestedName("NahradeneSkolenie"))
            End Get
        End Property

        Public ReadOnly Property NahradzaDatPoslSkol() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NahradzaDatPoslSkolFieldName))
            End Get
        End Property

        Public ReadOnly Property NahradzaDatNaslSkol() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NahradzaDatNaslSkolFieldName))
            End Get
        End Property

        Public ReadOnly Property LogString() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(LogStringFieldName))
            End Get
        End Property

        Public ReadOnly Property NadradeneSkolenie() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NadradeneSkolenieFieldName))
            End Get
        End Property
    End Class
#End Region

End Class

''' <summary>
''' Validator for tNedostatok objects. It adds one rule on Cislo to whatever rules ValidatorBase
''' supplies.
''' </summary>
Public Class tNedostatokValidator
    Inherits ValidatorBase

#Region "Constructor"

    Public Sub New()
        MyBase.New
    End Sub

#End Region

    ''' <summary>
    ''' Base initialization runs first, then the number rule is registered with this validator as
    ''' its owner.
    ''' </summary>
    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaCislo(), Me)

    End Sub

    ''' <summary>
    ''' The cast throws InvalidCastException if the object is not a tNedostatok. Otherwise the
    ''' result comes from the base implementation.
    ''' </summary>
    Public Overrides Function NovyZaznam(BussinessObjekt As XPObjectObneDor) As Boolean
        Dim oHrEvidBr As tNedostatok = CType(BussinessObjekt, tNedostatok)
        Return MyBase.NovyZaznam(BussinessObjekt)
    End Function

    Public Class ValidaciaCislo
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.New

            ' Binds the rule to the Cislo property, so a failure is attached to that field.
            PropertyName = NameOf(tNedostatok.Cislo)
        End Sub

        ''' <summary>
        ''' Sets the default message that the number must be entered, with Critical severity.
        ''' </summary>
        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Číslo nedostatku musí byť zadané"
            TypChyby = DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            ' Resets the message before each run, so a duplicate message from an earlier run does
            ' not carry over.
            NastavDefaultChybu()
            Dim oNedostatok As tNedostatok = CType(BussinessObjekt, tNedostatok)
            ' Nothing and the empty string both fail with the default message.
            If String.IsNullOrEmpty(oNedostatok.Cislo) Then
                Return False
            End If
            Dim filter As CriteriaOperator
            ' The criterion compares Prehliadka against the object's own Prehliadka, bound through
            ' the ? parameter rather than concatenated into the string.
            filter = CriteriaOperator.Parse($"Prehliadka = ?", oNedostatok.Prehliadka)
            ' Passes the Cislo column name and the Prehliadka filter to the base check. A False
            ' result is reported as a duplicate number with Critical severity.
            If Not BussinessObjekt.ValidaciaDuplicityStlpca(tNedostatok.Fields.Cislo.PropertyName, filter, False, Nothing) Then
                Sprava = "Duplicitné číslo nedostatku"
                TypChyby = DXErrorProvider.ErrorType.Critical
                Return False
            End If
            ' Severity None, together with True, signals that the rule passed.
            TypChyby = DXErrorProvider.ErrorType.None
            Return True

        End Function


    End Class

End Class
