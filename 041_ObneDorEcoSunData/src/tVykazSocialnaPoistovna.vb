' Defines a stored report record for one iMesiac and iRok and one tSocPoistovna. Its amounts are
' not stored but are summed from its aggregated child tVykazSocialnaPoistovnaPriloha items. Each
' amount property carries a PersistentAlias, so the same expression can be evaluated in database
' queries and, through EvaluateAlias, in memory on a loaded object. The three Poistne totals then
' combine these per-column sums. The nested FieldsClass, reached through the shared Fields
' property, supplies field-name constants and builds criteria operand paths for queries.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.ComponentModel

<Aplikacia(eAplikaciaTyp.PersonalMzdy)>
<NazovTabulky("Výkaz SP", "Výkazy SP")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)>
Public Class tVykazSocialnaPoistovna
    Inherits XpoEcoSun
    Implements iObdobie

    ''' <summary>
    ''' This field is Shared and marked NonPersistent, so one form type is kept per process for the
    ''' whole class and is never written to the database. It stays Nothing until other code assigns
    ''' it.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type

    ''' <summary>
    ''' Follows the same arrangement as EditForm, but for the grid form type.
    ''' </summary>
    <NonPersistent>
    Public Shared GridForm As Type
    ''' <summary>
    ''' The base constructor attaches the new record to the given unit of work, which then owns its
    ''' saving.
    ''' </summary>
    Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' This property and iRok implement iObdobie, so code typed to that interface reads and writes
    ''' the period of this report through them.
    ''' </summary>
    <DXDisplayName(GetType(tVykazSocialnaPoistovna), "EcoSunDataRes", "Mesiac", "Mesiac")>
    Public Property iMesiac As Integer Implements iObdobie.iMesiac

    <DXDisplayName(GetType(tVykazSocialnaPoistovna), "EcoSunDataRes", "Rok", "Rok")>
    Public Property iRok As Integer Implements iObdobie.iRok

    ''' <summary>
    ''' Persistent keeps the column name SocialnaPoistovnaOrg independent of the property name, so
    ''' renaming SocPoistovna would not change the stored column.
    ''' </summary>
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tVykazSocialnaPoistovna), "EcoSunDataRes", "SocialnaPoistovna", "Sociálna poisťovňa")>
    <Persistent("SocialnaPoistovnaOrg")>
    Public Property SocPoistovna As tSocPoistovna

    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tVykazSocialnaPoistovna), "EcoSunDataRes", "TypVykazu", "Typ výkazu")>
    Public Property TypVykazu As enumTypVykazuSP

    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tVykazSocialnaPoistovna), "EcoSunDataRes", "ObdobieVykazu", "Výkaz obdobie")>
    Public Property ObdobieVykazu As String

    ''' <summary>
    ''' Sums the member of the same name over every item in PrilohyVykazu. The value exists only as
    ''' an expression, so it is recomputed on each read and can also be used in filters and sorting.
    ''' If the evaluation yields Nothing, CDec turns it into 0. Every read-only amount property down
    ''' to RFSZamestnavatelPot follows this same pattern, each summing its own child member.
    ''' </summary>
    <PersistentAlias("[PrilohyVykazu].Sum(NPZamestnanec)")>
    <DXDisplayName(GetType(tVykazSocialnaPoistovna), "EcoSunDataRes", "NPZamestnanec", "NP zamestnanec")>
    Public ReadOnly Property NPZamestnanec As Decimal
        Get
            Return CDec(EvaluateAlias("NPZamestnanec"))
        End Get
    End Property

    <PersistentAlias("[PrilohyVykazu].Sum(NPZamestnavatel)")>
    <DXDisplayName(GetType(tVykazSocialnaPoistovna), "EcoSunDataRes", "NPZamestnavatel", "NP zamestnávateľ")>
    Public ReadOnly Property NPZamestnavatel As Decimal
        Get
            Return CDec(EvaluateAlias("NPZamestnavatel"))
        End Get
    End Property

    <PersistentAlias("[PrilohyVykazu].Sum(NPZamestnavatelPot)")>
    <DXDisplayName(GetType(tVykazSocialnaPoistovna), "EcoSunDataRes", "NPZamestnavatelPot", "NP zamestnávateľ potr.")>
    Public ReadOnly Property NPZamestnavatelPot As Decimal
        Get
            Return CDec(EvaluateAlias("NPZamestnavatelPot"))
        End Get
    End Property

    <PersistentAlias("[PrilohyVykazu].Sum(SPZamestnanec)")>
    <DXDisplayName(GetType(tVykazSocialnaPoistovna), "EcoSunDataRes", "SPZamestnanec", "SP zamestnanec")>
    Public ReadOnly Property SPZamestnanec As Decimal
        Get
            Return CDec(EvaluateAlias("SPZamestnanec"))
        End Get
    End Property

    <PersistentAlias("[PrilohyVykazu].Sum(SPZamestnavatel)")>
    <DXDisplayName(GetType(tVykazSocialnaPoistovna), "EcoSunDataRes", "SPZamestnavatel", "SP zamestnávateľ")>
    Public ReadOnly Property SPZamestnavatel As Decimal
        Get
            Return CDec(EvaluateAlias("SPZamestnavatel"))
        End Get
    End Property

    <PersistentAlias("[PrilohyVykazu].Sum(SPZamestnavatelPot)")>
    <DXDisplayName(GetType(tVykazSocialnaPoistovna), "EcoSunDataRes", "SPZamestnavatelPot", "SP zamestnávateľ potr.")>
    Public ReadOnly Property SPZamestnavatelPot As Decimal
        Get
            Return CDec(EvaluateAlias("SPZamestnavatelPot"))
        End Get
    End Property

    <PersistentAlias("[PrilohyVykazu].Sum(OSPZamestnanec)")>
    <DXDisplayName(GetType(tVykazSocialnaPoistovna), "EcoSunDataRes", "OSPZamestnanec", "OSP zamestnanec")>
    Public ReadOnly Property OSPZamestnanec As Decimal
        Get
            Return CDec(EvaluateAlias("OSPZamestnanec"))
        End Get
    End Property

    <PersistentAlias("[PrilohyVykazu].Sum(IPZamestnanec)")>
    <DXDisplayName(GetType(tVykazSocialnaPoistovna), "EcoSunDataRes", "IPZamestnanec", "IP zamestnanec")>
    Public ReadOnly Property IPZamestnanec As Decimal
        Get
            Return CDec(EvaluateAlias("IPZamestnanec"))
        End Get
    End Property

    <PersistentAlias("[PrilohyVykazu].Sum(IPZamestnavatel)")>
    <DXDisplayName(GetType(tVykazSocialnaPoistovna), "EcoSunDataRes", "IPZamestnavatel", "IP zamestnávateľ")>
    Public ReadOnly Property IPZamestnavatel As Decimal
        Get
            Return CDec(EvaluateAlias("IPZamestnavatel"))
        End Get
    End Property

    <PersistentAlias("[PrilohyVykazu].Sum(IPZamestnavatelPot)")>
    <DXDisplayName(GetType(tVykazSocialnaPoistovna), "EcoSunDataRes", "IPZamestnavatelPot", "IP zamestnávateľ potr.")>
    Public ReadOnly Property IPZamestnavatelPot As Decimal
        Get
            Return CDec(EvaluateAlias("IPZamestnavatelPot"))
        End Get
    End Property

    <PersistentAlias("[PrilohyVykazu].Sum(PvNZamestnanec)")>
    <DXDisplayName(GetType(tVykazSocialnaPoistovna), "EcoSunDataRes", "PvNZamestnanec", "PvN zamestnanec")>
    Public ReadOnly Property PvNZamestnanec As Decimal
        Get
            Return CDec(EvaluateAlias("PvNZamestnanec"))
        End Get
    End Property

    <PersistentAlias("[PrilohyVykazu].Sum(PvNZamestnavatel)")>
    <DXDisplayName(GetType(tVykazSocialnaPoistovna), "EcoSunDataRes", "PvNZamestnavatel", "PvN zamestnávateľ")>
    Public ReadOnly Property PvNZamestnavatel As Decimal
        Get
            Return CDec(EvaluateAlias("PvNZamestnavatel"))
        End Get
    End Property

    <PersistentAlias("[PrilohyVykazu].Sum(PvNZamestnavatelPot)")>
    <DXDisplayName(GetType(tVykazSocialnaPoistovna), "EcoSunDataRes", "PvNZamestnavatelPot", "PvN zamestnávateľ potr.")>
    Public ReadOnly Property PvNZamestnavatelPot As Decimal
        Get
            Return CDec(EvaluateAlias("PvNZamestnavatelPot"))
        End Get
    End Property

    ''' <summary>
    ''' The attribute order differs here from the other sums but has no effect; the alias alone
    ''' defines the value.
    ''' </summary>
    <DXDisplayName(GetType(tVykazSocialnaPoistovna), "EcoSunDataRes", "PfpZamestnavatel", "Pfp zamestnávateľ")>
    <PersistentAlias("[PrilohyVykazu].Sum(PfpZamestnavatel)")>
    Public ReadOnly Property PfpZamestnavatel As Decimal
        Get
            Return CDec(EvaluateAlias("PfpZamestnavatel"))
        End Get
    End Property

    <PersistentAlias("[PrilohyVykazu].Sum(PfpZamestnavatelPot)")>
    <DXDisplayName(GetType(tVykazSocialnaPoistovna), "EcoSunDataRes", "PfpZamestnavatelPot", "Pfp zamestnávateľ potr.")>
    Public ReadOnly Property PfpZamestnavatelPot As Decimal
        Get
            Return CDec(EvaluateAlias("PfpZamestnavatelPot"))
        End Get
    End Property

    <PersistentAlias("[PrilohyVykazu].Sum(UPZamestnavatel)")>
    <DXDisplayName(GetType(tVykazSocialnaPoistovna), "EcoSunDataRes", "UPZamestnavatel", "UP zamestnávateľ")>
    Public ReadOnly Property UPZamestnavatel As Decimal
        Get
            Return CDec(EvaluateAlias("UPZamestnavatel"))
        End Get
    End Property

    <PersistentAlias("[PrilohyVykazu].Sum(GPZamestnavatel)")>
    <DXDisplayName(GetType(tVykazSocialnaPoistovna), "EcoSunDataRes", "GPZamestnavatel", "GP zamestnávateľ")>
    Public ReadOnly Property GPZamestnavatel As Decimal
        Get
            Return CDec(EvaluateAlias("GPZamestnavatel"))
        End Get
    End Property

    <PersistentAlias("[PrilohyVykazu].Sum(RFSZamestnavatel)")>
    <DXDisplayName(GetType(tVykazSocialnaPoistovna), "EcoSunDataRes", "RFSZamestnavatel", "RFS zamestnávateľ")>
    Public ReadOnly Property RFSZamestnavatel As Decimal
        Get
            Return CDec(EvaluateAlias("RFSZamestnavatel"))
        End Get
    End Property

    <PersistentAlias("[PrilohyVykazu].Sum(RFSZamestnavatelPot)")>
    <DXDisplayName(GetType(tVykazSocialnaPoistovna), "EcoSunDataRes", "RFSZamestnavatelPot", "RFS zamestnávateľ potr.")>
    Public ReadOnly Property RFSZamestnavatelPot As Decimal
        Get
            Return CDec(EvaluateAlias("RFSZamestnavatelPot"))
        End Get
    End Property

    ''' <summary>
    ''' Adds five of the summed properties, and XPO expands each referenced alias into its child
    ''' sum. Example: NP 10, SP 20, IP 5, PvN 3 and OSP 2 give 40.
    ''' </summary>
    <PersistentAlias("NPZamestnanec + SPZamestnanec + IPZamestnanec + PvNZamestnanec + OSPZamestnanec")>
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tVykazSocialnaPoistovna), "EcoSunDataRes", "PoistneZamestnanec", "Poistné zamestnanec")>
    Public ReadOnly Property PoistneZamestnanec As Decimal
        Get
            Return CDec(EvaluateAlias("PoistneZamestnanec"))
        End Get
    End Property

    ''' <summary>
    ''' Adds seven summed properties plus PfpZamestnavatel, which isnull turns into 0 when its sum
    ''' is null, so a missing Pfp value does not make the whole total null. Example: NP 30, SP 50,
    ''' IP 10, PvN 5, UP 2, GP 1, RFS 4 and a null Pfp give 102.
    ''' </summary>
    <PersistentAlias("NPZamestnavatel + SPZamestnavatel + IPZamestnavatel + PvNZamestnavatel + UPZamestnavatel + GPZamestnavatel + RFSZamestnavatel + isnull(PfpZamestnavatel,0)")>
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tVykazSocialnaPoistovna), "EcoSunDataRes", "PoistneZamestnavatel", "Poistné zamestnávateľ")>
    Public ReadOnly Property PoistneZamestnavatel As Decimal
        Get
            Return CDec(EvaluateAlias("PoistneZamestnavatel"))
        End Get
    End Property

    ''' <summary>
    ''' Writes out every term of the two totals above in one expression instead of referencing those
    ''' two aliases, so any change to either formula has to be repeated here. Here isnull guards
    ''' both OSPZamestnanec and PfpZamestnavatel. With the two examples above, the result is 40 +
    ''' 102 = 142.
    ''' </summary>
    <PersistentAlias("NPZamestnanec + SPZamestnanec + IPZamestnanec + PvNZamestnanec + isnull(OSPZamestnanec,0) + NPZamestnavatel + SPZamestnavatel + IPZamestnavatel + PvNZamestnavatel + UPZamestnavatel + GPZamestnavatel + RFSZamestnavatel + isnull(PfpZamestnavatel,0)")>
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tVykazSocialnaPoistovna), "EcoSunDataRes", "PoistneSpolu", "Poistné spolu")>
    Public ReadOnly Property PoistneSpolu As Decimal
        Get
            Return CDec(EvaluateAlias("PoistneSpolu"))
        End Get
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' Aggregated makes the items owned by this report, so XPO deletes them together with it. The
    ''' association name must match the one declared on tVykazSocialnaPoistovnaPriloha, and every
    ''' alias sum above reads from this collection.
    ''' </summary>
    <DXDisplayName(GetType(tVykazSocialnaPoistovna), "EcoSunDataRes", "PrilohyVykazu", "Prílohy výkazu")>
    <Aggregated(), Association("SPVykaz-SpVykazPriloha", GetType(tVykazSocialnaPoistovnaPriloha))>
    Public ReadOnly Property PrilohyVykazu As XPCollectionSun
        Get
            ' GetCollection returns the association collection. CType requires its runtime type to
            ' be XPCollectionSun and throws InvalidCastException otherwise.
            Return CType(GetCollection("PrilohyVykazu"), XPCollectionSun)
        End Get
    End Property

    Public Sub NacitajHodnotyZPrilohy()

    End Sub
    ''' <summary>
    ''' Creates the FieldsClass instance on first access and returns that same instance on every
    ''' later read.
    ''' </summary>
    Public Shared ReadOnly Property Fields As FieldsClass
        Get

            If Object.ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass
            End If
            Return _Fields
        End Get
    End Property
    Private Shared _Fields As FieldsClass
    ''' <summary>
    ''' Extends the XPO field helper. Each property returns a new FieldsClass whose name is its
    ''' field constant appended to this instance's path by GetNestedName. From the root, Fields.Rok
    ''' names "Rok"; from an instance built with the path "SocPoistovna", it would name
    ''' "SocPoistovna.Rok".
    ''' </summary>
    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass
        ''' <summary>
        ''' These strings are what the properties below pass to GetNestedName, so a criteria operand
        ''' built through them uses exactly these names.
        ''' </summary>
        Public Const MesiacFieldName As String = "Mesiac"
        Public Const RokFieldName As String = "Rok"
        Public Const TypVykazuFieldName As String = "TypVykazu"
        Public Const ObdobieVykazuFieldName As String = "ObdobieVykazu"
        Public Const NPZamestnanecFieldName As String = "NPZamestnanec"
        Public Const NPZamestnavatelFieldName As String = "NPZamestnavatel"
        Public Const SPZamestnanecFieldName As String = "SPZamestnanec"
        Public Const SPZamestnavatelFieldName As String = "SPZamestnavatel"
        Public Const IPZamestnanecFieldName As String = "IPZamestnanec"
        Public Const IPZamestnavatelFieldName As String = "IPZamestnavatel"
        Public Const PvNZamestnanecFieldName As String = "PvNZamestnanec"
        Public Const PvNZamestnavatelFieldName As String = "PvNZamestnavatel"
        Public Const UPZamestnavatelFieldName As String = "UPZamestnavatel"
        Public Const GPZamestnavatelFieldName As String = "GPZamestnavatel"
        Public Const RFSZamestnavatelFieldName As String = "RFSZamestnavatel"
        Public Const PocetStranFieldName As String = "PocetStran"

        ''' <summary>
        ''' Builds the root instance that Fields hands out, with no path prefix.
        ''' </summary>
        Public Sub New()

        End Sub
        ''' <summary>
        ''' Passes the accumulated path to the base class; every property getter below builds its
        ''' result through this constructor.
        ''' </summary>
        Public Sub New(propertyName As String)
            MyBase.New(propertyName)
        End Sub
        ''' <summary>
        ''' A new object is built on each read, so the returned path holders are never shared
        ''' between callers.
        ''' </summary>
        Public ReadOnly Property Mesiac As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(MesiacFieldName))
            End Get
        End Property
        Public ReadOnly Property Rok As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(RokFieldName))
            End Get
        End Property
        Public ReadOnly Property TypVykazu As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(TypVykazuFieldName))
            End Get
        End Property
        Public ReadOnly Property ObdobieVykazu As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(ObdobieVykazuFieldName))
            End Get
        End Property
        Public ReadOnly Property NPZamestnanec As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(NPZamestnanecFieldName))
            End Get
        End Property
        Public ReadOnly Property NPZamestnavatel As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(NPZamestnavatelFieldName))
            End Get
        End Property
        Public ReadOnly Property SPZamestnanec As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(SPZamestnanecFieldName))
            End Get
        End Property
        Public ReadOnly Property SPZamestnavatel As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(SPZamestnavatelFieldName))
            End Get
        End Property
        Public ReadOnly Property IPZamestnanec As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(IPZamestnanecFieldName))
            End Get
        End Property
        Public ReadOnly Property IPZamestnavatel As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(IPZamestnavatelFieldName))
            End Get
        End Property
        Public ReadOnly Property PvNZamestnanec As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(PvNZamestnanecFieldName))
            End Get
        End Property
        Public ReadOnly Property PvNZamestnavatel As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(PvNZamestnavatelFieldName))
            End Get
        End Property
        Public ReadOnly Property UPZamestnavatel As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(UPZamestnavatelFieldName))
            End Get
        End Property
        Public ReadOnly Property GPZamestnavatel As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(GPZamestnavatelFieldName))
            End Get
        End Property
        Public ReadOnly Property RFSZamestnavatel As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(RFSZamestnavatelFieldName))
            End Get
        End Property
        Public ReadOnly Property PocetStran As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(PocetStranFieldName))
            End Get
        End Property
    End Class

End Class
