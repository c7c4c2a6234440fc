' Defines a persisted XPO record that holds a month and year through the iObdobie interface, a
' link to a tSocPoistovna record, a report type and a period text. It also owns an aggregated
' collection of tVykazSocPoistPrilNepravidelny rows. Every amount property is read-only: its
' PersistentAlias sums one column across those child rows, and the totals near the end add the
' sums together, so amounts come only from the children and are evaluated on each read. Each
' getter passes its own property name to EvaluateAlias. The nested FieldsClass supplies name
' constants and path builders for writing criteria against these properties.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Inherits persistence from XpoEcoSun and implements iObdobie, whose iMesiac and iRok members are
''' the two period properties below; the table-type, caption and application attributes apply to the
''' class as a whole.
''' </summary>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)>
<NazovTabulky("Výkaz SP nepravid.", "Výkazy SP nepravid.")>
<Aplikacia(eAplikaciaTyp.ML_Ziadna)>
Public Class tVykazSocialnaPoistovnaNepravidelny
    Inherits XpoEcoSun
    Implements iObdobie

    ''' <summary>
    ''' Shared, so one Type value is held for the whole class rather than per record; NonPersistent
    ''' keeps XPO from mapping it to a column.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    ''' <summary>
    ''' An XPO object is bound to its unit of work when created, so the session goes straight to
    ''' XpoEcoSun before any property can be set.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Private _mesiac As Integer
    ''' <summary>
    ''' Implements iObdobie.iMesiac, so code working through the interface reads and writes this
    ''' same field; the caption comes from the EcoSunDataRes resources, with the literal as the
    ''' default text.
    ''' </summary>
    <DXDisplayName(GetType(tVykazSocialnaPoistovnaNepravidelny), "EcoSunDataRes", "Mesiac", "Mesiac")>
    Public Property iMesiac As Integer Implements iObdobie.iMesiac
        Get
            Return _mesiac
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("Mesiac", _mesiac, value)
        End Set
    End Property

    Private _rok As Integer
    ''' <summary>
    ''' Same arrangement as the month: the interface member iRok and the alias Rok both read _rok.
    ''' </summary>
    <DXDisplayName(GetType(tVykazSocialnaPoistovnaNepravidelny), "EcoSunDataRes", "Rok", "Rok")>
    Public Property iRok As Integer Implements iObdobie.iRok
        Get
            Return _rok
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("Rok", _rok, value)
        End Set
    End Property

    ''' <summary>
    ''' iMesiac and iRok under the names that criteria, NameOf and SetPropertyValue use.
    ''' </summary>
    <PersistentAlias("iMesiac")>
    Public ReadOnly Property Mesiac As Integer
        Get
            Return iMesiac
        End Get
    End Property
    <PersistentAlias("iRok")>
    Public ReadOnly Property Rok As Integer
        Get
            Return iRok
        End Get
    End Property

    ''' <summary>
    ''' Stored in the column SocialnaPoistovnaOrg instead of a column named after the property,
    ''' while XPO criteria and SetPropertyValue still use the name SocPoistovna.
    ''' </summary>
    Private _socialnaPoistovna As tSocPoistovna
    <DXDisplayName(GetType(tVykazSocialnaPoistovnaNepravidelny), "EcoSunDataRes", "SocialnaPoistovna", "Sociálna poisťovňa")>
    <ShowInGrid(Nothing)>
    <Persistent("SocialnaPoistovnaOrg")>
    Public Property SocPoistovna As tSocPoistovna
        Get
            Return _socialnaPoistovna
        End Get
        Set(value As tSocPoistovna)
            SetPropertyValue(Of tSocPoistovna)("SocPoistovna", _socialnaPoistovna, value)
        End Set
    End Property

    ''' <summary>
    ''' Until set, the field holds the enum's zero value.
    ''' </summary>
    Private _typVykazu As enumTypVykazuSP
    <DXDisplayName(GetType(tVykazSocialnaPoistovnaNepravidelny), "EcoSunDataRes", "TypVykazu", "Typ výkazu")>
    <ShowInGrid(Nothing)>
    Public Property TypVykazu As enumTypVykazuSP
        Get
            Return _typVykazu
        End Get
        Set(value As enumTypVykazuSP)
            SetPropertyValue(Of enumTypVykazuSP)("TypVykazu", _typVykazu, value)
        End Set
    End Property

    ''' <summary>
    ''' Free text, Nothing until assigned; nothing in this class derives it from the month and year.
    ''' </summary>
    Private _obdobieVykazu As String
    <DXDisplayName(GetType(tVykazSocialnaPoistovnaNepravidelny), "EcoSunDataRes", "ObdobieVykazu", "Výkaz obdobie")>
    <ShowInGrid(Nothing)>
    Public Property ObdobieVykazu As String
        Get
            Return _obdobieVykazu
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("ObdobieVykazu", _obdobieVykazu, value)
        End Set
    End Property

#Region "Suhrny prilohy výkazov"
    ''' <summary>
    ''' Sums NPZamestnanec over every row in PrilohyVykazu, with isnull making a missing value count
    ''' as 0; rows holding 12.50, null and 7.50 give 20.00. As a PersistentAlias, the same
    ''' expression can also be used in criteria and sorting.
    ''' </summary>
    <PersistentAlias("[PrilohyVykazu].Sum(isnull(NPZamestnanec,0))")>
    <DXDisplayName(GetType(tVykazSocialnaPoistovnaNepravidelny), "EcoSunDataRes", "NPZamestnanec", "NP zamestnanec")>
    Public ReadOnly Property NPZamestnanec As Decimal
        Get
            ' EvaluateAlias evaluates the alias declared on the property with this name and
            ' returns an Object, which VB converts to Decimal on return; the string must match the
            ' property name exactly.
            Return EvaluateAlias("NPZamestnanec")
        End Get
    End Property

    ''' <summary>
    ''' Sums the child column as it stands, without the isnull wrapping that NPZamestnanec uses.
    ''' </summary>
    <PersistentAlias("[PrilohyVykazu].Sum(NPZamestnavatel)")>
    <DXDisplayName(GetType(tVykazSocialnaPoistovnaNepravidelny), "EcoSunDataRes", "NPZamestnavatel", "NP zamestnávateľ")>
    Public ReadOnly Property NPZamestnavatel As Decimal
        Get
            Return EvaluateAlias("NPZamestnavatel")
        End Get
    End Property

    ''' <summary>
    ''' Reads the child column NPZamestnavatelPrikaz, while the property and the name passed to
    ''' EvaluateAlias are NPZamestnavatelPot; only the property name is used for the lookup, so that
    ''' pair must stay equal.
    ''' </summary>
    <PersistentAlias("[PrilohyVykazu].Sum(NPZamestnavatelPrikaz)")>
    <DXDisplayName(GetType(tVykazSocialnaPoistovnaNepravidelny), "EcoSunDataRes", "NPZamestnavatelPot", "NP zamestnávateľ potr.")>
    Public ReadOnly Property NPZamestnavatelPot As Decimal
        Get
            Return EvaluateAlias("NPZamestnavatelPot")
        End Get
    End Property

    ''' <summary>
    ''' Same isnull pattern as NPZamestnanec, applied to the SP employee column.
    ''' </summary>
    <PersistentAlias("[PrilohyVykazu].Sum(isnull(SPZamestnanec,0))")>
    <DXDisplayName(GetType(tVykazSocialnaPoistovnaNepravidelny), "EcoSunDataRes", "SPZamestnanec", "SP zamestnanec")>
    Public ReadOnly Property SPZamestnanec As Decimal
        Get
            Return EvaluateAlias("SPZamestnanec")
        End Get
    End Property

    <PersistentAlias("[PrilohyVykazu].Sum(SPZamestnavatel)")>
    <DXDisplayName(GetType(tVykazSocialnaPoistovnaNepravidelny), "EcoSunDataRes", "SPZamestnavatel", "SP zamestnávateľ")>
    Public ReadOnly Property SPZamestnavatel As Decimal
        Get
            Return EvaluateAlias("SPZamestnavatel")
        End Get
    End Property

    ''' <summary>
    ''' The Pot sums read the child's ...Prikaz columns; this one keeps them unwrapped, like
    ''' SPZamestnavatel.
    ''' </summary>
    <PersistentAlias("[PrilohyVykazu].Sum(SPZamestnavatelPrikaz)")>
    <DXDisplayName(GetType(tVykazSocialnaPoistovnaNepravidelny), "EcoSunDataRes", "SPZamestnavatelPot", "SP zamestnávateľ potr.")>
    Public ReadOnly Property SPZamestnavatelPot As Decimal
        Get
            Return EvaluateAlias("SPZamestnavatelPot")
        End Get
    End Property

    ''' <summary>
    ''' Enters PoistneZamestnanec and PoistneSpolu, but no employer total.
    ''' </summary>
    <PersistentAlias("[PrilohyVykazu].Sum(isnull(OSPZamestnanec,0))")>
    <DXDisplayName(GetType(tVykazSocialnaPoistovnaNepravidelny), "EcoSunDataRes", "OSPZamestnanec", "OSP zamestnanec")>
    Public ReadOnly Property OSPZamestnanec As Decimal
        Get
            Return EvaluateAlias("OSPZamestnanec")
        End Get
    End Property

    <PersistentAlias("[PrilohyVykazu].Sum(isnull(IPZamestnanec,0))")>
    <DXDisplayName(GetType(tVykazSocialnaPoistovnaNepravidelny), "EcoSunDataRes", "IPZamestnanec", "IP zamestnanec")>
    Public ReadOnly Property IPZamestnanec As Decimal
        Get
            Return EvaluateAlias("IPZamestnanec")
        End Get
    End Property

    <PersistentAlias("[PrilohyVykazu].Sum(isnull(IPZamestnavatel,0))")>
    <DXDisplayName(GetType(tVykazSocialnaPoistovnaNepravidelny), "EcoSunDataRes", "IPZamestnavatel", "IP zamestnávateľ")>
    Public ReadOnly Property IPZamestnavatel As Decimal
        Get
            Return EvaluateAlias("IPZamestnavatel")
        End Get
    End Property

    ''' <summary>
    ''' From here on, each employer and Pot sum wraps its column in isnull.
    ''' </summary>
    <PersistentAlias("[PrilohyVykazu].Sum(isnull(IPZamestnavatelPrikaz,0))")>
    <DXDisplayName(GetType(tVykazSocialnaPoistovnaNepravidelny), "EcoSunDataRes", "IPZamestnavatelPot", "IP zamestnávateľ potr.")>
    Public ReadOnly Property IPZamestnavatelPot As Decimal
        Get
            Return EvaluateAlias("IPZamestnavatelPot")
        End Get
    End Property

    <PersistentAlias("[PrilohyVykazu].Sum(isnull(PvNZamestnanec,0))")>
    <DXDisplayName(GetType(tVykazSocialnaPoistovnaNepravidelny), "EcoSunDataRes", "PvNZamestnanec", "PvN zamestnanec")>
    Public ReadOnly Property PvNZamestnanec As Decimal
        Get
            Return EvaluateAlias("PvNZamestnanec")
        End Get
    End Property

    <PersistentAlias("[PrilohyVykazu].Sum(isnull(PvNZamestnavatel,0))")>
    <DXDisplayName(GetType(tVykazSocialnaPoistovnaNepravidelny), "EcoSunDataRes", "PvNZamestnavatel", "PvN zamestnávateľ")>
    Public ReadOnly Property PvNZamestnavatel As Decimal
        Get
            Return EvaluateAlias("PvNZamestnavatel")
        End Get
    End Property

    <PersistentAlias("[PrilohyVykazu].Sum(isnull(PvNZamestnavatelPrikaz,0))")>
    <DXDisplayName(GetType(tVykazSocialnaPoistovnaNepravidelny), "EcoSunDataRes", "PvNZamestnavatelPot", "PvN zamestnávateľ potr.")>
    Public ReadOnly Property PvNZamestnavatelPot As Decimal
        Get
            Return EvaluateAlias("PvNZamestnavatelPot")
        End Get
    End Property

    ''' <summary>
    ''' Both employer totals wrap this property in isnull once more, on top of the isnull inside the
    ''' Sum.
    ''' </summary>
    <PersistentAlias("[PrilohyVykazu].Sum(isnull(PfpZamestnavatel,0))")>
    <DXDisplayName(GetType(tVykazSocialnaPoistovnaNepravidelny), "EcoSunDataRes", "PfpZamestnavatel", "Pfp zamestnávateľ")>
    Public ReadOnly Property PfpZamestnavatel As Decimal
        Get
            Return EvaluateAlias("PfpZamestnavatel")
        End Get
    End Property

    <PersistentAlias("[PrilohyVykazu].Sum(isnull(PfpZamestnavatelPrikaz,0))")>
    <DXDisplayName(GetType(tVykazSocialnaPoistovnaNepravidelny), "EcoSunDataRes", "PfpZamestnavatelPot", "Pfp zamestnávateľ potr.")>
    Public ReadOnly Property PfpZamestnavatelPot As Decimal
        Get
            Return EvaluateAlias("PfpZamestnavatelPot")
        End Get
    End Property

    ''' <summary>
    ''' No separate Pot sum exists for this column, so PoistneZamestnavatelPot below adds this same
    ''' value.
    ''' </summary>
    <PersistentAlias("[PrilohyVykazu].Sum(isnull(UPZamestnavatel,0))")>
    <DXDisplayName(GetType(tVykazSocialnaPoistovnaNepravidelny), "EcoSunDataRes", "UPZamestnavatel", "UP zamestnávateľ")>
    Public ReadOnly Property UPZamestnavatel As Decimal
        Get
            Return EvaluateAlias("UPZamestnavatel")
        End Get
    End Property

    ''' <summary>
    ''' Like UPZamestnavatel, it has a single sum that enters both employer totals.
    ''' </summary>
    <PersistentAlias("[PrilohyVykazu].Sum(isnull(GPZamestnavatel,0))")>
    <DXDisplayName(GetType(tVykazSocialnaPoistovnaNepravidelny), "EcoSunDataRes", "GPZamestnavatel", "GP zamestnávateľ")>
    Public ReadOnly Property GPZamestnavatel As Decimal
        Get
            Return EvaluateAlias("GPZamestnavatel")
        End Get
    End Property

    ''' <summary>
    ''' RFS sums, like NP and SP, read the child columns without isnull.
    ''' </summary>
    <PersistentAlias("[PrilohyVykazu].Sum(RFSZamestnavatel)")>
    <DXDisplayName(GetType(tVykazSocialnaPoistovnaNepravidelny), "EcoSunDataRes", "RFSZamestnavatel", "RFS zamestnávateľ")>
    Public ReadOnly Property RFSZamestnavatel As Decimal
        Get
            Return EvaluateAlias("RFSZamestnavatel")
        End Get
    End Property

    <PersistentAlias("[PrilohyVykazu].Sum(RFSZamestnavatelPrikaz)")>
    <DXDisplayName(GetType(tVykazSocialnaPoistovnaNepravidelny), "EcoSunDataRes", "RFSZamestnavatelPot", "RFS zamestnávateľ potr.")>
    Public ReadOnly Property RFSZamestnavatelPot As Decimal
        Get
            Return EvaluateAlias("RFSZamestnavatelPot")
        End Get
    End Property

    ''' <summary>
    ''' Adds five of the sums above; XPO expands each referenced alias into its own Sum over
    ''' PrilohyVykazu. Example: NP 10, SP 20, IP 5, PvN 3 and OSP 2 give 40.
    ''' </summary>
    <PersistentAlias("NPZamestnanec + SPZamestnanec + IPZamestnanec + PvNZamestnanec + OSPZamestnanec")>
    <DXDisplayName(GetType(tVykazSocialnaPoistovnaNepravidelny), "EcoSunDataRes", "PoistneZamestnanec", "Poistné zamestnanec")>
    <ShowInGrid(Nothing)>
    Public ReadOnly Property PoistneZamestnanec As Decimal
        Get
            ' Changing any of the five referenced aliases changes this total too, because the
            ' expression names properties, not child columns.
            Return EvaluateAlias("PoistneZamestnanec")
        End Get
    End Property

    <PersistentAlias("NPZamestnavatel + 
                        SPZamestnavatel + 
                        IPZamestnavatel + 
                        PvNZamestnavatel+ 
                        isnull(PfpZamestnavatel,0) + 
                        UPZamestnavatel + 
                        GPZamestnavatel + 
                        RFSZamestnavatel")>
    <DXDisplayName(GetType(tVykazSocialnaPoistovnaNepravidelny), "EcoSunDataRes", "PoistneZamestnavatel", "Poistné zamestnávateľ")>
    <ShowInGrid(Nothing)>
    Public ReadOnly Property PoistneZamestnavatel As Decimal
        Get
            ' The alias evaluated here adds eight employer sums; with NP 4, SP 8, IP 1, PvN 0.5,
            ' Pfp 2, UP 0.3, GP 1.2 and RFS 0.1 the result is 17.1.
            Return EvaluateAlias("PoistneZamestnavatel")
        End Get
    End Property

    <PersistentAlias("NPZamestnavatelPot + 
                        SPZamestnavatelPot + 
                        IPZamestnavatelPot + 
                        PvNZamestnavatelPot+ 
                        isnull(PfpZamestnavatelPot,0) + 
                        UPZamestnavatel + 
                        GPZamestnavatel + 
                        RFSZamestnavatelPot")>
    <DXDisplayName(GetType(tVykazSocialnaPoistovnaNepravidelny), "EcoSunDataRes", "PoistneZamestnavatelPot", "Poistné zamestnávateľ potr.")>
    <ShowInGrid(Nothing)>
    Public ReadOnly Property PoistneZamestnavatelPot As Decimal
        Get
            ' Same shape as PoistneZamestnavatel but built from the Pot sums, except UP and GP,
            ' which enter unchanged; with the Pot values equal to the plain ones the two totals
            ' match.
            Return EvaluateAlias("PoistneZamestnavatelPot")
        End Get
    End Property

    <PersistentAlias("NPZamestnanec + 
                        SPZamestnanec + 
                        IPZamestnanec + 
                        PvNZamestnanec + 
                        OSPZamestnanec + 
                        NPZamestnavatel + 
                        SPZamestnavatel + 
                        IPZamestnavatel + 
                        PvNZamestnavatel + 
                        UPZamestnavatel + 
                        GPZamestnavatel + 
                        RFSZamestnavatel + 
                        isnull(PfpZamestnavatel,0)")>
    <DXDisplayName(GetType(tVykazSocialnaPoistovnaNepravidelny), "EcoSunDataRes", "PoistneSpolu", "Poistné spolu")>
    <ShowInGrid(Nothing)>
    Public ReadOnly Property PoistneSpolu As Decimal
        Get
            ' Lists all thirteen sums of PoistneZamestnanec and PoistneZamestnavatel in one
            ' expression, so with the two examples above it gives 40 + 17.1 = 57.1; no Pot sum
            ' enters it.
            Return EvaluateAlias("PoistneSpolu")
        End Get
    End Property
#End Region

    Public Sub NacitajHodnotyZPrilohy()
    End Sub

    ''' <summary>
    ''' Overrides the base member with an empty string for every record of this type.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' Aggregated makes the child rows part of this record, so XPO saves and deletes them with it;
    ''' the association name pairs this side with the matching declaration on
    ''' tVykazSocPoistPrilNepravidelny, and every Sum alias above reaches the children through the
    ''' name PrilohyVykazu.
    ''' </summary>
    <Aggregated>
    <Association("SPVykazNepravidelny-SpVykazPrilohaNepravidelny", GetType(tVykazSocPoistPrilNepravidelny))>
    <DXDisplayName(GetType(tVykazSocialnaPoistovnaNepravidelny), "EcoSunDataRes", "PrilohyVykazu", "Prílohy výkazu")>
    Public ReadOnly Property PrilohyVykazu As XPCollectionSun
        Get
            ' GetCollection returns the collection XPO keeps for the association; CType throws
            ' InvalidCastException if it is not an XPCollectionSun.
            Return CType(GetCollection("PrilohyVykazu"), XPCollectionSun)
        End Get
    End Property


#Region "Fields Class"
    ''' <summary>
    ''' Created on first read and reused afterwards; built without a prefix, so its getters yield
    ''' plain names such as Mesiac.
    ''' </summary>
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property
    Private Shared _Fields As FieldsClass

    ''' <summary>
    ''' The constants are the property names used in the aliases and SetPropertyValue calls, so
    ''' renaming a property means changing its constant as well, or criteria built from it stop
    ''' matching.
    ''' </summary>
    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        ''' <summary>
        ''' Names the alias properties Mesiac and Rok, not iMesiac and iRok, so criteria built from
        ''' these go through the PersistentAlias to the stored field.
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

        Public Sub New()
        End Sub
        ''' <summary>
        ''' The given propertyName becomes the prefix that GetNestedName puts before each field
        ''' name, which lets paths be chained from a referencing object.
        ''' </summary>
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        ''' <summary>
        ''' Each getter returns a new FieldsClass carrying the longer path, so nothing is cached and
        ''' chained calls keep extending the dotted name.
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

        ''' <summary>
        ''' The amount getters build paths to the alias properties, so a criterion on one of them
        ''' evaluates the Sum over the child rows.
        ''' </summary>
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
        ''' <summary>
        ''' Follows the same pattern; the path is built from the constant's text alone, so nothing
        ''' here ties it to a property of this class.
        ''' </summary>
        Public ReadOnly Property PocetStran As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(PocetStranFieldName))
            End Get
        End Property
    End Class
#End Region

End Class
