' Defines the persistent record for a PHP device and its validator. The constructor attaches a
' validator built from the session's application data, and a new record starts as fit for
' operation. Several read-only flags are criteria over the Prehliadky inspection collection, so
' the database can evaluate them for grids and filters. OnSaving fills derived fields before the
' base save unless application logic is switched off. FieldsClass supplies typed criteria
' operands, and the validator requires a device type on top of the shared device rules.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System.ComponentModel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.KosmetikaDas)>
<NazovTabulky("PHP zariadenie", "PHP zariadenia")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.None)>
<Persistent()>
Public Class tVtzZariadeniePHP
    Inherits tZariadenie
    Implements IVtzZariadenie

    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    ''' <summary>
    ''' The validator is built from the session's AplikaciaData and registered through
    ''' ValidatorGlobal.PridajValidator, and whatever that returns is handed to InitValidator.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
        InitValidator(ValidatorGlobal.PridajValidator(New tVtzZariadeniePHPValidator(session.AplikaciaData)))
        ' Only new records get the True default, so loaded records keep their stored value.
        If NovyZaznam Then VyhovujePrevadzke = True
    End Sub

#Disable Warning IDE1006 ' Naming Styles
    Dim _obrazokZariadenia As tObrazok
    ''' <summary>
    ''' Aggregated makes the image part of this device, so it is saved and deleted with it.
    ''' </summary>
    <Aggregated>
    <ShowInGrid(InGrid.Hide)>
    <DXDisplayName(GetType(tVtzZariadeniePHP), "EcoSunDataRes", "ObrazokZariadenia", "Obrázok zariadenia")>
    Public Property ObrazokZariadenia As tObrazok
        Get
            Return _obrazokZariadenia
        End Get
        Set
            ' SetPropertyValue stores the value and raises XPO change notification, which marks
            ' the object as modified.
            SetPropertyValue(NameOf(ObrazokZariadenia), _obrazokZariadenia, Value)
        End Set
    End Property

    Dim _PopisStavu As String
    <ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tVtzZariadeniePHP), "EcoSunDataRes", "PopisStavu", "Popis stavu")>
    Public Property PopisStavu As String
        Get
            Return _PopisStavu
        End Get
        Set
            SetPropertyValue(NameOf(PopisStavu), _PopisStavu, Value)
        End Set
    End Property

    Dim _druhZariadeniaPhp As tDruhZariadeniaPHP
    <Persistent>
    <ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tVtzZariadeniePHP), "EcoSunDataRes", "DruhZariadeniaPHP", "Druh zariadenia")>
    Public Property DruhZariadeniaPhp As tDruhZariadeniaPHP
        Get
            Return _druhZariadeniaPhp
        End Get
        Set
            SetPropertyValue(NameOf(DruhZariadeniaPhp), _druhZariadeniaPhp, Value)
        End Set
    End Property

    ''' <summary>
    ''' True when any inspection has a Termin already past and no Datum, meaning it is overdue and
    ''' not carried out. For example, a Termin of yesterday with an empty Datum gives True.
    ''' </summary>
    <ShowInGrid(InGrid.Default)>
    <PersistentAlias("Prehliadky[Termin<Now() and Isnull(Datum)].Exists()")>
    <DXDisplayName(GetType(tVtzZariadeniePHP), "EcoSunDataRes", "TrebaPrehliadku", "Treba prehliadku")>
    Public ReadOnly Property TrebaPrehliadku As Boolean
        Get
            Return DirectCast(EvaluateAlias(NameOf(TrebaPrehliadku)), Boolean)
        End Get

    End Property

    ''' <summary>
    ''' Same test as TrebaPrehliadku, but the deadline is pushed UpozornovatDni days ahead. With
    ''' UpozornovatDni = 14, an undone inspection due in 10 days gives True. With a non-negative
    ''' value, every overdue inspection also sets this flag.
    ''' </summary>
    <ShowInGrid(InGrid.Hide)>
    <PersistentAlias("Prehliadky[Termin<AddDays(Now(),UpozornovatDni) and Isnull(Datum)].Exists()")>
    <DXDisplayName(GetType(tVtzZariadeniePHP), "EcoSunDataRes", "BliziSaPrehliadka", "Blíži sa prehliadka")>
    Public ReadOnly Property BliziSaPrehliadka As Boolean
        Get
            Return DirectCast(EvaluateAlias(NameOf(BliziSaPrehliadka)), Boolean)
        End Get

    End Property

    ''' <summary>
    ''' Needs both no overdue undone inspection and VyhovujePrevadzke. For example,
    ''' VyhovujePrevadzke True plus one overdue inspection still gives False.
    ''' </summary>
    <ShowInGrid(InGrid.Default)>
    <PersistentAlias("iif(not Prehliadky[Termin<Now() and Isnull(Datum)].Exists() and VyhovujePrevadzke ,true,false)")>
    <DXDisplayName(GetType(tVtzZariadeniePHP), "EcoSunDataRes", "PrevadzkySchopne", "Prevádzky schopné")>
    Public ReadOnly Property PrevadzkySchopne As Boolean
        Get
            Return DirectCast(EvaluateAlias(NameOf(PrevadzkySchopne)), Boolean)
        End Get

    End Property

    ''' <summary>
    ''' Keeps future inspections with Dokoncene False whose kind has exactly this stored name and
    ''' returns the single match. Renaming that kind in data changes the result.
    ''' </summary>
    <PersistentAlias("Prehliadky[Termin>Now() and Dokoncene=False and DruhPrehliadky.Nazov = 'Pravidelná prehliadka'].Single()")>
    Public ReadOnly Property NajblizsiaPlanovanaPrehliadka As tPrehliadka
        Get
            Return EvaluateAlias(NameOf(NajblizsiaPlanovanaPrehliadka))
        End Get

    End Property

    Dim _poradoveCislo As String
    ''' <summary>
    ''' Size(20) limits the stored column to 20 characters.
    ''' </summary>
    <Size(20)>
    <ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tNedostatok), "EcoSunDataRes", "PoradoveCislo", "Poradové číslo")>
    Public Property PoradoveCislo As String
        Get
            Return _poradoveCislo
        End Get
        Set
            SetPropertyValue(NameOf(PoradoveCislo), _poradoveCislo, Value)
        End Set
    End Property

    Dim _vyhovujePrevadzke As Boolean
    <ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "VyhovujePrevadzke", "Vyhovuje prevádzke")>
    <Persistent>
    Public Property VyhovujePrevadzke As Boolean
        Get
            Return _vyhovujePrevadzke
        End Get
        Set
            SetPropertyValue(NameOf(VyhovujePrevadzke), _vyhovujePrevadzke, Value)
        End Set
    End Property
    ''' <summary>
    ''' The association name pairs this collection with the matching reference on tPrehliadka, and
    ''' the same collection serves IVtzZariadenie.Prehliadky.
    ''' </summary>
    <Association("ZariadeniePHP-Prehliadka", GetType(tPrehliadka))>
    Public ReadOnly Property Prehliadky As XPCollectionSun Implements IVtzZariadenie.Prehliadky
        Get
            Return GetCollection(NameOf(Prehliadky))
        End Get
    End Property

    <Aggregated>
    <Association("ZariadeniePHP-Obrazky", GetType(tObrazok))>
    Public ReadOnly Property Obrazky As XPCollectionSun
        Get
            Return GetCollection(NameOf(Obrazky))
        End Get
    End Property

    ''' <summary>
    ''' Aggregated, so inspection definitions are owned by the device and go with it on delete.
    ''' </summary>
    <Aggregated>
    <Association("ZariadeniePHP-Periodicita", GetType(tDefiniciaPrehliadky))>
    Public ReadOnly Property DefiniciePrehliadok As XPCollectionSun
        Get
            Return GetCollection(NameOf(DefiniciePrehliadok))
        End Get
    End Property

#Enable Warning IDE1006 ' Naming Styles
    ''' <summary>
    ''' A plain auto-property with no change notification. Its only use here is being copied into
    ''' Umiestnenie on save, and only when it is not Nothing, so clearing it leaves Umiestnenie as
    ''' it was.
    ''' </summary>
    Public Property UmiestnenieObjekt As tUmiestnenie

    Protected Overrides Sub OnSaving()
        ' With application logic off, none of the derivations below run and the record saves as
        ' set.
        If AplikacnaLogikaVypnuta Then
            MyBase.OnSaving()
            Return
        End If
        ' Every PHP device is forced to VTZ of kind PHP on each save, overriding any other value.
        VTZ = True
        DruhVtz = EnumDruhVTZ.PHP
        ' Nothing here means the default Date, so RokVyroby is set only when a production date
        ' exists, taking its Year part.
        If DatumVyroby <> Nothing Then
            RokVyroby = DatumVyroby.Year
        End If
        ' The type's manufacturer overwrites VyrobcaZariadeni only when the type defines one;
        ' otherwise the current value stays.
        If DruhZariadeniaPhp IsNot Nothing Then
            If DruhZariadeniaPhp.VyrobcaPhp IsNot Nothing Then
                If DruhZariadeniaPhp IsNot Nothing Then VyrobcaZariadeni = DruhZariadeniaPhp.VyrobcaPhp
            End If
        End If

        ' The type's Popis fills Nazov only when Nazov is empty, so a user-entered name is kept.
        If String.IsNullOrEmpty(Nazov) AndAlso DruhZariadeniaPhp IsNot Nothing Then Nazov = DruhZariadeniaPhp.Popis

        If UmiestnenieObjekt IsNot Nothing Then Umiestnenie = UmiestnenieObjekt

        ' The base save runs last, so it sees the derived values.
        MyBase.OnSaving()
    End Sub

    Private Shared _Fields As FieldsClass
    ''' <summary>
    ''' Created on first access and then reused for the whole type.
    ''' </summary>
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            If IsNothing(_Fields) Then
                _Fields = New FieldsClass
            End If
            Return _Fields
        End Get
    End Property

    ''' <summary>
    ''' Each getter passes a member name through GetNestedName using the path given to the
    ''' constructor. DruhZariadeniaPhp and StavPHP return the related type's FieldsClass, so
    ''' criteria can continue into that type's members.
    ''' </summary>
    Public Class FieldsClass

        Inherits tZariadenie.FieldsClass

        ''' <summary>
        ''' These strings must match the property names above, so renaming a property needs the
        ''' constant changed too.
        ''' </summary>
        Public Const PopisStavuFieldName As String = "PopisStavu"
        Public Const PoradoveCisloFieldName As String = "PoradoveCislo"
        Public Const PrehliadkyFieldName As String = "Prehliadky"
        Public Const ObrazkyFieldName As String = "Obrazky"
        Public Const DefiniciePrehliadokFieldName As String = "DefiniciePrehliadok"

        Public Sub New()
        End Sub

        Public Sub New(propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property PopisStavu() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PopisStavuFieldName))
            End Get
        End Property

        Public ReadOnly Property VyhovujePrevadzke() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("VyhovujePrevadzke"))
            End Get
        End Property


        Public ReadOnly Property DruhZariadeniaPhp() As tDruhZariadeniaPHP.FieldsClass
            Get
                Return New tDruhZariadeniaPHP.FieldsClass(GetNestedName("DruhZariadeniaPhp"))
            End Get
        End Property

        Public ReadOnly Property StavPHP() As tStavZariadenia.FieldsClass
            Get
                Return New tStavZariadenia.FieldsClass(GetNestedName("StavPHP"))
            End Get
        End Property

        Public ReadOnly Property TrebaPrehliadku() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("TrebaPrehliadku"))
            End Get
        End Property

        Public ReadOnly Property BliziSaPrehliadka() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("BliziSaPrehliadka"))
            End Get
        End Property

        Public ReadOnly Property PrevadzkySchopne() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("PrevadzkySchopne"))
            End Get
        End Property

        Public ReadOnly Property PoradoveCislo() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PoradoveCisloFieldName))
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


    End Class

End Class

''' <summary>
''' Holds the rules checked for a PHP device, built from the same AplikaciaData the record's session
''' carries.
''' </summary>
Public Class tVtzZariadeniePHPValidator
    Inherits tZariadenieValidator
    Sub New(lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
        oAplikaciaData = lAplikaciaData
    End Sub

    ''' <summary>
    ''' The base rules are added first, then the type rule and four shared device rules, each
    ''' registered against this validator.
    ''' </summary>
    Public Overrides Sub Init()
        MyBase.Init()

        PridajPravidlo(New ValidaciaTypPHP(), Me)
        PridajPravidlo(New tZariadenieValidator.ValidaciaOrganizacia(), Me)
        PridajPravidlo(New tZariadenieValidator.ValidaciaZodpovedny(), Me)
        PridajPravidlo(New tZariadenieValidator.ValidaciaDatumZaradenia(), Me)
        PridajPravidlo(New tZariadenieValidator.ValidaciaDatumVyroby(), Me)

    End Sub

    Public Overrides Function NovyZaznam(BussinessObjekt As XPObjectObneDor) As Boolean
        Return MyBase.NovyZaznam(BussinessObjekt)
    End Function

    Public Class ValidaciaTypPHP
        Inherits ValidacnePravidlo

        Sub New()
            PropertyName = "DruhZariadeniaPhp!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Typ PHP musí byť zadaný"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        ''' <summary>
        ''' The default Critical message is set before testing, so a failure reports it. A pass
        ''' downgrades TypChyby to None. DirectCast throws if the object is not a tVtzZariadeniePHP.
        ''' </summary>
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim mZariadeniePHP As tVtzZariadeniePHP = DirectCast(BussinessObjekt, tVtzZariadeniePHP)
            ' A missing device type fails validation with the Critical message "Typ PHP musí byť
            ' zadaný".
            If mZariadeniePHP.DruhZariadeniaPhp Is Nothing Then Return False
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            Return True
        End Function

    End Class

End Class
