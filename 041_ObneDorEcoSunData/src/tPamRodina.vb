' Defines the persisted record for an employee's family member and its monthly tax-bonus
' calculation rows, both mapped by XPO. Each tPamRodina belongs to one tPamKmen through the
' PamKmen association and owns its tPamRodinaVypocet rows through the aggregated RodinaMesacne
' collection. Each of those rows also points to a tPamPracovnyPomer and carries its month and year
' through iObdobie. Every setter goes through SetPropertyValue, so the session tracks edits and
' raises change notifications, and tPamRodina attaches its validator when it is constructed. The
' nested FieldsClass gives typed property paths that criteria and the validator rules use instead
' of literal strings.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Runtime.Caching
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Data.Com
Imports ObneDor.Fw.Data.MSTools
Imports ObneDor.Fw.Data.Import
Imports ObneDor.Fw.Win


''' <summary>
''' The attributes give the table's singular and plural display names, its table category and the
''' EcoSun application it belongs to.
''' </summary>
<NazovTabulky("Rodinný príslušník", "Rodinní príslušníci")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.VoBuducnosti)>
<Aplikacia(eAplikaciaTyp.EcoSun)> Public Class tPamRodina : Inherits XpoEcoSun

    ''' <summary>
    ''' Backing fields for the persisted properties below; they are written only through
    ''' SetPropertyValue, so XPO sees every change.
    ''' </summary>
    Private _typOsoby As enumTypOsoby
    Private _titulPred As tTitul
    Private _meno As String
    Private _priezvisko As String
    Private _rodnePriezvisko As String
    Private _titulZa As tTitulZa
    Private _rodneCislo As String
    ''' <summary>
    ''' A Date field starts at DateTime.MinValue until set, and tPamRodinaValidator treats that
    ''' value as "birth date not entered".
    ''' </summary>
    Private _datumNarodenia As Date
    Private _danovyBonus As Boolean
    Private _poberaObedyZadarmo As Boolean
    Private _datumZvyseniaDovolenky As Date
    Private _vyzivovanaOsoba As Boolean
    Private _ZdravotnePostihnutie As Boolean
    Private _bonusOd As Date
    Private _bonusDo As Date
    ''' <summary>
    ''' Owning tPamKmen; XPO stores it in the column named PamKmenKmen (see the Persistent attribute
    ''' on PamKmen).
    ''' </summary>
    Private _pamKmen As tPamKmen

    ''' <summary>
    ''' Runs for both new and loaded objects; it registers a fresh tPamRodinaValidator through
    ''' ValidatorGlobal.PridajValidator and hands the result to InitValidator, so the four rules
    ''' apply to this instance.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        InitValidator(ValidatorGlobal.PridajValidator(New tPamRodinaValidator))
    End Sub

    ''' <summary>
    ''' DXDisplayName takes the resource class, the resource key and a fallback caption, and
    ''' ShowInGrid puts the column in grids; the properties below repeat this pattern.
    ''' </summary>
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamRodina), "EcoSunDataRes", "TypOsoby", "Typ osoby")>
    Public Property TypOsoby As enumTypOsoby
        Get
            Return _typOsoby
        End Get
        Set(ByVal value As enumTypOsoby)
            ' The name passed to SetPropertyValue must equal the property name, because XPO uses
            ' it to raise the change notification and mark the member as modified.
            SetPropertyValue("TypOsoby", _typOsoby, value)
        End Set
    End Property

    <ShowInGrid()>
    <DXDisplayName(GetType(tPamRodina), "EcoSunDataRes", "TitulPred", "Titul")>
    Public Property TitulPred As tTitul
        Get
            Return _titulPred
        End Get
        Set(ByVal value As tTitul)
            SetPropertyValue("TitulPred", _titulPred, value)
        End Set
    End Property

    <ShowInGrid()>
    <DXDisplayName(GetType(tPamRodina), "EcoSunDataRes", "Meno", "Meno")>
    Public Property Meno As String
        Get
            Return _meno
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Meno", _meno, value)
        End Set
    End Property

    <ShowInGrid()>
    <DXDisplayName(GetType(tPamRodina), "EcoSunDataRes", "Priezvisko", "Priezvisko")>
    Public Property Priezvisko As String
        Get
            Return _priezvisko
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Priezvisko", _priezvisko, value)
        End Set
    End Property

    <ShowInGrid()>
    <DXDisplayName(GetType(tPamRodina), "EcoSunDataRes", "RodnePriezvisko", "Rodné priezvisko")>
    Public Property RodnePriezvisko As String
        Get
            Return _rodnePriezvisko
        End Get
        Set(ByVal value As String)
            SetPropertyValue("RodnePriezvisko", _rodnePriezvisko, value)
        End Set
    End Property

    <ShowInGrid()>
    <DXDisplayName(GetType(tPamRodina), "EcoSunDataRes", "TitulZa", "Titul za priezviskom")>
    Public Property TitulZa As tTitulZa
        Get
            Return _titulZa
        End Get
        Set(ByVal value As tTitulZa)
            SetPropertyValue("TitulZa", _titulZa, value)
        End Set
    End Property

    <ShowInGrid()>
    <DXDisplayName(GetType(tPamRodina), "EcoSunDataRes", "RodneCislo", "Rodné číslo")>
    Public Property RodneCislo As String
        Get
            Return _rodneCislo
        End Get
        Set(ByVal value As String)
            SetPropertyValue("RodneCislo", _rodneCislo, value)
        End Set
    End Property

    <ShowInGrid()>
    <DXDisplayName(GetType(tPamRodina), "EcoSunDataRes", "DatumNarodenia", "Dátum narodenia")>
    Public Property DatumNarodenia As Date
        Get
            Return _datumNarodenia
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("DatumNarodenia", _datumNarodenia, value)
        End Set
    End Property

    ''' <summary>
    ''' Indexed makes XPO create a database index on this column, which helps queries that filter
    ''' family members by the bonus flag.
    ''' </summary>
    <Indexed>
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamRodina), "EcoSunDataRes", "DanovyBonus", "Daňový bonus")>
    Public Property DanovyBonus As Boolean
        Get
            Return _danovyBonus
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("DanovyBonus", _danovyBonus, value)
        End Set
    End Property

    <ShowInGrid()>
    <DXDisplayName(GetType(tPamRodina), "EcoSunDataRes", "PoberaObedyZadarmo", "Poberá obedy zadarmo")>
    Public Property PoberaObedyZadarmo As Boolean
        Get
            Return _poberaObedyZadarmo
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("PoberaObedyZadarmo", _poberaObedyZadarmo, value)
        End Set
    End Property

    <ShowInGrid()>
    <DXDisplayName(GetType(tPamRodina), "EcoSunDataRes", "DatumZvyseniaDovolenky", "Dátum nároku zvýšenia dov.")>
    Public Property DatumZvyseniaDovolenky As Date
        Get
            Return _datumZvyseniaDovolenky
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("DatumZvyseniaDovolenky", _datumZvyseniaDovolenky, value)
        End Set
    End Property

    <ShowInGrid()>
    <DXDisplayName(GetType(tPamRodina), "EcoSunDataRes", "VyzivovanaOsoba", "Vyživovaná osoba")>
    Public Property VyzivovanaOsoba As Boolean
        Get
            Return _vyzivovanaOsoba
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("VyzivovanaOsoba", _vyzivovanaOsoba, value)
        End Set
    End Property

    <ShowInGrid()>
    <DXDisplayName(GetType(tPamRodina), "EcoSunDataRes", "ZdravotnePostihnutie", "Osoba so zdrav.postihnutím")>
    Public Property ZdravotnePostihnutie As Boolean
        Get
            Return _ZdravotnePostihnutie
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("ZdravotnePostihnutie", _ZdravotnePostihnutie, value)
        End Set
    End Property

    ''' <summary>
    ''' BonusOd and BonusDo are stored exactly as given; neither this class nor its validator
    ''' compares them with each other.
    ''' </summary>
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamRodina), "EcoSunDataRes", "BonusOd", "Bonus od")>
    Public Property BonusOd As Date
        Get
            Return _bonusOd
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("BonusOd", _bonusOd, value)
        End Set
    End Property

    <ShowInGrid()>
    <DXDisplayName(GetType(tPamRodina), "EcoSunDataRes", "BonusDo", "Bonus do")>
    Public Property BonusDo As Date
        Get
            Return _bonusDo
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("BonusDo", _bonusDo, value)
        End Set
    End Property

    ''' <summary>
    ''' The alias joins the trimmed TitulPred.Titul, Meno and Priezvisko, and adds a space after the
    ''' title and after the first name only when they are non-empty; TitulZa is not part of it. For
    ''' example, title " Ing. ", first name "Jan" and surname "Novak" give "Ing. Jan Novak", and an
    ''' empty first name gives "Ing. Novak".
    ''' </summary>
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", "CeleMeno", "Celé meno")>
    <PersistentAlias("Concat(iif(IsNullOrEmpty(TitulPred.Titul),'',trim(TitulPred.Titul)), iif(IsNullOrEmpty(TitulPred.Titul),'',' '), iif(IsNullOrEmpty(Meno),'',trim(Meno)), iif(IsNullOrEmpty(Meno),'',' '),  iif(IsNullOrEmpty(Priezvisko),'',trim(Priezvisko)), '')")>
    <ShowInGrid(InGrid.Vzdy)>
    Public ReadOnly Property CeleMeno As String
        Get
            ' EvaluateAlias computes the PersistentAlias expression on this object; because
            ' CeleMeno is an alias, criteria and sorting can also use it in queries.
            Return EvaluateAlias("CeleMeno")
        End Get
    End Property
    ''' <summary>
    ''' Returns an empty string, so this record adds no text wherever the base class uses LogString.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' Many-to-one side of "PamKmen-Rodina"; XPO keeps the owner's collection with the same
    ''' association name in step with this reference.
    ''' </summary>
    <Association("PamKmen-Rodina", GetType(tPamKmen)), Persistent("PamKmenKmen")>
    Public Property PamKmen As tPamKmen
        Get
            Return _pamKmen
        End Get
        Set(ByVal value As tPamKmen)
            SetPropertyValue("PamKmen", _pamKmen, value)
        End Set
    End Property

    ''' <summary>
    ''' Aggregated makes the monthly rows part of this family member, so XPO deletes them together
    ''' with it.
    ''' </summary>
    <Association("Rodina-RodinaMesacne", GetType(tPamRodinaVypocet)), Aggregated>
    Public ReadOnly Property RodinaMesacne As XPCollectionSun
        Get
            ' GetCollection loads the rows whose Rodina reference points here, and XPO syncs the
            ' collection when a row's Rodina changes.
            Return GetCollection("RodinaMesacne")
        End Get
    End Property

    ''' <summary>
    ''' Shared across all instances and marked NonPersistent, so it is not mapped to a column; it
    ''' holds a form type, not record data.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As System.Type

    <NonPersistent>
    Public Shared GridForm As System.Type

    ''' <summary>
    ''' Created lazily on first access to Fields and then reused for every later call.
    ''' </summary>
    Private Shared _Fields As FieldsClass
    Public Shared ReadOnly Property Fields() As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property

    ''' <summary>
    ''' Each property returns a new path object built with GetNestedName, so chained access such as
    ''' Fields.PamKmen followed by a tPamKmen member produces a dotted path for criteria.
    ''' </summary>
    Public Class FieldsClass : Inherits XPObjectBase.FieldsClass
        Public Sub New()
        End Sub
        ''' <summary>
        ''' Takes the path of the parent member when this class is reached through another object's
        ''' fields.
        ''' </summary>
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public Const TypOsobyFieldName As String = "TypOsoby"
        ''' <summary>
        ''' The FieldName constants are the bare names, and the properties give the full path
        ''' prefixed by any parent path.
        ''' </summary>
        Public ReadOnly Property TypOsoby As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(TypOsobyFieldName))
            End Get
        End Property

        Public Const TitulPredFieldName As String = "TitulPred"
        Public ReadOnly Property TitulPred As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(TitulPredFieldName))
            End Get
        End Property

        Public Const TitulZaFieldName As String = "TitulZa"
        Public ReadOnly Property TitulZa As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(TitulZaFieldName))
            End Get
        End Property

        Public Const MenoFieldName As String = "Meno"
        Public ReadOnly Property Meno As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(MenoFieldName))
            End Get
        End Property

        Public Const PriezviskoFieldName As String = "Priezvisko"
        Public ReadOnly Property Priezvisko As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(PriezviskoFieldName))
            End Get
        End Property

        Public Const RodnePriezviskoFieldName As String = "RodnePriezvisko"
        ''' <summary>
        ''' Returns a plain OperandProperty rather than FieldsClass, unlike its neighbours, so it
        ''' ends the path and is used directly as a criteria operand.
        ''' </summary>
        Public ReadOnly Property RodnePriezvisko As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(RodnePriezviskoFieldName))
            End Get
        End Property

        Public Const RodneCisloFieldName As String = "RodneCislo"
        Public ReadOnly Property RodneCislo As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(RodneCisloFieldName))
            End Get
        End Property

        Public Const DatumNarodeniaFieldName As String = "DatumNarodenia"
        Public ReadOnly Property DatumNarodenia As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(DatumNarodeniaFieldName))
            End Get
        End Property

        Public Const DanovyBonusFieldName As String = "DanovyBonus"
        Public ReadOnly Property DanovyBonus As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(DanovyBonusFieldName))
            End Get
        End Property

        Public Const VyzivovanaOsobaFieldName As String = "VyzivovanaOsoba"
        Public ReadOnly Property VyzivovanaOsoba As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(VyzivovanaOsobaFieldName))
            End Get
        End Property

        Public Const BonusOdFieldName As String = "BonusOd"
        Public ReadOnly Property BonusOd As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(BonusOdFieldName))
            End Get
        End Property
        Public Const BonusDoFieldName As String = "BonusDo"
        Public ReadOnly Property BonusDo As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(BonusDoFieldName))
            End Get
        End Property
        Public Const ZdravotnePostihnutieFieldName As String = "ZdravotnePostihnutie"
        Public ReadOnly Property ZdravotnePostihnutie As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(ZdravotnePostihnutieFieldName))
            End Get
        End Property


        Public Const PamKmenFieldName As String = "PamKmen"
        ''' <summary>
        ''' Returns tPamKmen's own FieldsClass so that callers can keep navigating into the owner's
        ''' members.
        ''' </summary>
        Public ReadOnly Property PamKmen() As tPamKmen.FieldsClass
            Get
                Return New tPamKmen.FieldsClass(GetNestedName(PamKmenFieldName))
            End Get
        End Property


    End Class

End Class

''' <summary>
''' Monthly calculation row for one family member: it stores the bonus flag, the bonus interval, the
''' amount and the child's age for a given month and year.
''' </summary>
<NazovTabulky("Výpočet daň. bonus", "Výpočty daň. bonusov")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.VoBuducnosti)>
<Aplikacia(eAplikaciaTyp.EcoSun)>
Public Class tPamRodinaVypocet : Inherits XpoEcoSunRocna
    Implements iObdobie

    ''' <summary>
    ''' Month and year of the row, exposed through iObdobie so that code working by period can read
    ''' and set them.
    ''' </summary>
    Private _mesiac As Integer
    Private _rok As Integer
    Private _danovyBonus As Boolean
    Private _bonusOd As Date
    Private _bonusDo As Date
    Private _bonusCiastka As Decimal
    Private _vekDietata As Integer
    Private _rodina As tPamRodina
    Private _pracovnyPomer As tPamPracovnyPomer

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Indexed, together with the indexed iRok, supports lookups of rows by period.
    ''' </summary>
    <ShowInGrid()>
    <Indexed()>
    <DXDisplayName(GetType(tPamRodinaVypocet), "EcoSunDataRes", "Mesiac", "Mesiac")>
    Public Property iMesiac As Integer Implements iObdobie.iMesiac
        Get
            Return _mesiac
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("Mesiac", _mesiac, value)
        End Set
    End Property

    ''' <summary>
    ''' Unlike the month, the year is not marked for grid display.
    ''' </summary>
    <Indexed()>
    <DXDisplayName(GetType(tPamRodinaVypocet), "EcoSunDataRes", "Rok", "Rok")>
    Public Property iRok As Integer Implements iObdobie.iRok
        Get
            Return _rok
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("Rok", _rok, value)
        End Set
    End Property

    <ShowInGrid()>
    <DXDisplayName(GetType(tPamRodinaVypocet), "EcoSunDataRes", "DanovyBonus", "Daňový bonus")>
    Public Property DanovyBonus As Boolean
        Get
            Return _danovyBonus
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("DanovyBonus", _danovyBonus, value)
        End Set
    End Property

    <ShowInGrid()>
    <DXDisplayName(GetType(tPamRodinaVypocet), "EcoSunDataRes", "BonusOd", "Bonus od")>
    Public Property BonusOd As Date
        Get
            Return _bonusOd
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("BonusOd", _bonusOd, value)
        End Set
    End Property

    <ShowInGrid()>
    <DXDisplayName(GetType(tPamRodinaVypocet), "EcoSunDataRes", "BonusDo", "Bonus do")>
    Public Property BonusDo As Date
        Get
            Return _bonusDo
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("BonusDo", _bonusDo, value)
        End Set
    End Property

    ''' <summary>
    ''' Decimal keeps the bonus amount free of binary floating-point rounding.
    ''' </summary>
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamRodinaVypocet), "EcoSunDataRes", "BonusCiastka", "Bonus čiastka")>
    Public Property BonusCiastka As Decimal
        Get
            Return _bonusCiastka
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("BonusCiastka", _bonusCiastka, value)
        End Set
    End Property

    <ShowInGrid()>
    <DXDisplayName(GetType(tPamRodinaVypocet), "EcoSunDataRes", "VekDietata", "Vek dieťaťa")>
    Public Property VekDietata As Integer
        Get
            Return _vekDietata
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("VekDietata", _vekDietata, value)
        End Set
    End Property
    ''' <summary>
    ''' Returns an empty string, as tPamRodina does.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property


    ''' <summary>
    ''' Other end of RodinaMesacne; setting it adds this row to that family member's aggregated
    ''' collection and removes it from the previous one.
    ''' </summary>
    <Association("Rodina-RodinaMesacne", GetType(tPamRodina))>
    Public Property Rodina As tPamRodina
        Get
            Return _rodina
        End Get
        Set(ByVal value As tPamRodina)
            SetPropertyValue("Rodina", _rodina, value)
        End Set
    End Property

    ''' <summary>
    ''' Second parent of the row: the employment relation the bonus calculation is tied to, linked
    ''' through "PracovnyPomer-RodinaVypocet".
    ''' </summary>
    <Association("PracovnyPomer-RodinaVypocet", GetType(tPamPracovnyPomer))>
    Public Property PracovnyPomer As tPamPracovnyPomer
        Get
            Return _pracovnyPomer
        End Get
        Set(ByVal value As tPamPracovnyPomer)
            SetPropertyValue("PracovnyPomer", _pracovnyPomer, value)
        End Set
    End Property


    ''' <summary>
    ''' Per-class form types that are not mapped to columns, the same pattern as in tPamRodina.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As System.Type

    <NonPersistent>
    Public Shared GridForm As System.Type

End Class
