' Defines an XPO persistent record for a monthly report to a health insurer. It holds the report
' month and year, the insurer, head counts and money amounts, split into a health group (Zdr
' suffix) and a second group (Inv suffix), plus totals. Totals are declared as PersistentAlias
' expressions that the data layer can use in criteria; their getters either repeat the formula or
' evaluate the alias itself. Attachment rows belong to the report through PrilohyVykazu, and
' NacitajHodnotyZPrilohy fills the report's amounts by summing those rows through the session. The
' nested FieldsClass supplies property-name constants and path builders for writing criteria
' against this class.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System.ComponentModel
Imports DevExpress.Xpo.Metadata


''' <summary>
''' Singular and plural display names of the table, then the table type and the application marker
''' for this class.
''' </summary>
<NazovTabulky("Výkaz ZP", "Výkazy ZP")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Ziadna)>
<Aplikacia(eAplikaciaTyp.EcoSunRocna)>
Public Class tVykazZdravotnaPoistovna
    Inherits XpoEcoSunRocna
    Implements iObdobie

    ''' <summary>
    ''' Passes the unit of work to the base constructor and does no other setup, so every count and
    ''' amount starts at zero and the insurer reference starts as Nothing.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub
#Region "Formuláre"
    ''' <summary>
    ''' Shared, non-persisted slots for the form types used to edit and list these records; being
    ''' Shared, one value serves every instance.
    ''' </summary>
    <NonPersistent()>
    Public Shared EditForm As Type
    <NonPersistent()>
    Public Shared GridForm As Type
#End Region

#Region "Property"
    ''' <summary>
    ''' Backing field of iMesiac; no range check is made here, so any integer is stored and flows
    ''' into ObdobieVykazu and the GlobalPam lookup.
    ''' </summary>
    Private _mesiac As Integer
    ''' <summary>
    ''' Display names come from the EcoSunDataRes resource by key, with the last argument as
    ''' fallback text; the same pattern is used on every property below.
    ''' </summary>
    <DXDisplayName(GetType(tVykazZdravotnaPoistovna), "EcoSunDataRes", "Mesiac", "Mesiac")>
    Public Property iMesiac As Integer Implements iObdobie.iMesiac
        Get
            Return _mesiac
        End Get
        Set(value As Integer)
            SetPropertyValue("Mesiac", _mesiac, value)
        End Set
    End Property

    ''' <summary>
    ''' Backing field of iRok; ObdobieVykazu and GlobalPam read it through the Rok alias, while
    ''' NacitajHodnotyZPrilohy uses the application year instead.
    ''' </summary>
    Private _rok As Integer
    <DXDisplayName(GetType(tVykazZdravotnaPoistovna), "EcoSunDataRes", "Rok", "Rok")>
    Public Property iRok As Integer Implements iObdobie.iRok
        Get
            Return _rok
        End Get
        Set(value As Integer)
            SetPropertyValue("Rok", _rok, value)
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

    Private _zdravotnaPoistovna As tZdravPoistovna
    ''' <summary>
    ''' Stored in the column ZdravPoistovnaOrg, but criteria and ZdravPoistovnaFieldName use the
    ''' property name ZdravPoistovna.
    ''' </summary>
    <ShowInGrid()>
    <DXDisplayName(GetType(tVykazZdravotnaPoistovna), "EcoSunDataRes", "ZdravotnaPoistovna", "Zdravotná poisťovňa")>
    <Persistent("ZdravPoistovnaOrg")>
    Public Property ZdravPoistovna As tZdravPoistovna
        Get
            Return _zdravotnaPoistovna
        End Get
        Set(value As tZdravPoistovna)
            SetPropertyValue("ZdravPoistovna", _zdravotnaPoistovna, value)
        End Set
    End Property

    ''' <summary>
    ''' Period key built by the data layer: for Rok 2024 and Mesiac 3, ToStr gives "2024" and "3",
    ''' PadLeft turns "3" into "03", and the result is "202403"; with four-digit years these keys
    ''' sort in date order.
    ''' </summary>
    <ShowInGrid()>
    <DXDisplayName(GetType(tVykazZdravotnaPoistovna), "EcoSunDataRes", "ObdobieVykazu", "Výkaz obdobie")>
    <PersistentAlias("ToStr(Rok) + PadLeft(ToStr(Mesiac),2,'0')")>
    Public ReadOnly Property ObdobieVykazu As String
        Get
            ' Evaluates the alias against this object instead of building the string in code, so
            ' the value read in memory matches the one used for filtering and sorting.
            Return EvaluateAlias("ObdobieVykazu").ToString()
        End Get
    End Property

#Region "Zdravotne poistovne"
    ''' <summary>
    ''' The count fields are plain stored values; NacitajHodnotyZPrilohy does not set them, so they
    ''' keep whatever was last assigned.
    ''' </summary>
    Private _pocetPrihlasenych As Integer
    <ShowInGrid()>
    <DXDisplayName(GetType(tVykazZdravotnaPoistovna), "EcoSunDataRes", "PocetPrihlasenych", "Počet prihlásených")>
    Public Property PocetPrihlasenych As Integer
        Get
            Return _pocetPrihlasenych
        End Get
        Set(value As Integer)
            SetPropertyValue("PocetPrihlasenych", _pocetPrihlasenych, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored independently of PocetPrihlasenych and PocetZamesZdr; nothing in this class checks
    ''' that one count stays within another.
    ''' </summary>
    Private _pocetVsetkych As Integer
    <ShowInGrid()>
    <DXDisplayName(GetType(tVykazZdravotnaPoistovna), "EcoSunDataRes", "PocetVsetkych", "Počet všetkých zamestnancov")>
    Public Property PocetVsetkych As Integer
        Get
            Return _pocetVsetkych
        End Get
        Set(value As Integer)
            SetPropertyValue("PocetVsetkych", _pocetVsetkych, value)
        End Set
    End Property

    Private _pocetZamesZdr As Integer
    <ShowInGrid()>
    <DXDisplayName(GetType(tVykazZdravotnaPoistovna), "EcoSunDataRes", "PocetZamesZdr", "Počet zamestnancov")>
    Public Property PocetZamesZdr As Integer
        Get
            Return _pocetZamesZdr
        End Get
        Set(value As Integer)
            SetPropertyValue("PocetZamesZdr", _pocetZamesZdr, value)
        End Set
    End Property

    Private _pocetDniZdr As Integer
    <ShowInGrid()>
    <DXDisplayName(GetType(tVykazZdravotnaPoistovna), "EcoSunDataRes", "PocetDniZdr", "Počet dní")>
    Public Property PocetDniZdr As Integer
        Get
            Return _pocetDniZdr
        End Get
        Set(value As Integer)
            SetPropertyValue("PocetDniZdr", _pocetDniZdr, value)
        End Set
    End Property

    ''' <summary>
    ''' CelkovyPrijemZdr, VymeriavaciZakladZdr, PoistneZamestnanecZdr and PoistneZamestnavatelZdr
    ''' are overwritten by NacitajHodnotyZPrilohy with attachment sums, so manual edits to them are
    ''' lost on the next call.
    ''' </summary>
    Private _celkovyPrijemZdr As Decimal
    <ShowInGrid()>
    <DXDisplayName(GetType(tVykazZdravotnaPoistovna), "EcoSunDataRes", "CelkovyPrijemZdr", "Celkový príjem")>
    Public Property CelkovyPrijemZdr As Decimal
        Get
            Return _celkovyPrijemZdr
        End Get
        Set(value As Decimal)
            SetPropertyValue("CelkovyPrijemZdr", _celkovyPrijemZdr, value)
        End Set
    End Property

    Private _vymeriavaciZakladZdr As Decimal
    <ShowInGrid()>
    <DXDisplayName(GetType(tVykazZdravotnaPoistovna), "EcoSunDataRes", "VymeriavaciZakladZdr", "Vymeriavací základ")>
    Public Property VymeriavaciZakladZdr As Decimal
        Get
            Return _vymeriavaciZakladZdr
        End Get
        Set(value As Decimal)
            SetPropertyValue("VymeriavaciZakladZdr", _vymeriavaciZakladZdr, value)
        End Set
    End Property

    ''' <summary>
    ''' Rates are stored as entered; no amount in this class is computed from them.
    ''' </summary>
    Private _sadzbaZamestnanecZdr As Decimal
    <ShowInGrid()>
    <DXDisplayName(GetType(tVykazZdravotnaPoistovna), "EcoSunDataRes", "SadzbaZamestnanecZdr", "Sadzba zamestnanec")>
    Public Property SadzbaZamestnanecZdr As Decimal
        Get
            Return _sadzbaZamestnanecZdr
        End Get
        Set(value As Decimal)
            SetPropertyValue("SadzbaZamestnanecZdr", _sadzbaZamestnanecZdr, value)
        End Set
    End Property

    Private _poistneZamestnanecZdr As Decimal
    <ShowInGrid()>
    <DXDisplayName(GetType(tVykazZdravotnaPoistovna), "EcoSunDataRes", "PoistneZamestnanecZdr", "Poistné zamestnanec")>
    Public Property PoistneZamestnanecZdr As Decimal
        Get
            Return _poistneZamestnanecZdr
        End Get
        Set(value As Decimal)
            SetPropertyValue("PoistneZamestnanecZdr", _poistneZamestnanecZdr, value)
        End Set
    End Property

    ''' <summary>
    ''' Added into PoistneCelkom but not into PoistneZdr, and NacitajHodnotyZPrilohy does not set
    ''' it.
    ''' </summary>
    Private _dopocetDoMinPreZPZnec As Decimal
    <ShowInGrid()>
    <DXDisplayName(GetType(tVykazZdravotnaPoistovna), "EcoSunDataRes", "DopocetDoMinPreZPZnec", "Dopočet do sumy min. preddavku")>
    Public Property DopocetDoMinPreZPZnec As Decimal
        Get
            Return _dopocetDoMinPreZPZnec
        End Get
        Set(value As Decimal)
            SetPropertyValue("DopocetDoMinPreZPZnec", _dopocetDoMinPreZPZnec, value)
        End Set
    End Property

    Private _sadzbaZamestnavatelZdr As Decimal
    <ShowInGrid()>
    <DXDisplayName(GetType(tVykazZdravotnaPoistovna), "EcoSunDataRes", "SadzbaZamestnavatelZdr", "Sadzba zamestnávateľ")>
    Public Property SadzbaZamestnavatelZdr As Decimal
        Get
            Return _sadzbaZamestnavatelZdr
        End Get
        Set(value As Decimal)
            SetPropertyValue("SadzbaZamestnavatelZdr", _sadzbaZamestnavatelZdr, value)
        End Set
    End Property

    Private _poistneZamestnavatelZdr As Decimal
    <ShowInGrid()>
    <DXDisplayName(GetType(tVykazZdravotnaPoistovna), "EcoSunDataRes", "PoistneZamestnavatelZdr", "Poistné zamestnávateľ")>
    Public Property PoistneZamestnavatelZdr As Decimal
        Get
            Return _poistneZamestnavatelZdr
        End Get
        Set(value As Decimal)
            SetPropertyValue("PoistneZamestnavatelZdr", _poistneZamestnavatelZdr, value)
        End Set
    End Property

    ''' <summary>
    ''' The alias and the getter add the same two premiums; keep them identical, because queries use
    ''' the alias and in-memory code uses the getter. Example: 120.50 + 361.50 gives 482.00 either
    ''' way.
    ''' </summary>
    <PersistentAlias("PoistneZamestnanecZdr + PoistneZamestnavatelZdr")>
    <ShowInGrid()>
    <DXDisplayName(GetType(tVykazZdravotnaPoistovna), "EcoSunDataRes", "PoistneZdr", "Spolu")>
    Public ReadOnly Property PoistneZdr As Decimal
        Get
            Return PoistneZamestnanecZdr + PoistneZamestnavatelZdr
        End Get
    End Property

#End Region

#Region "Inv. dochodok"

    ''' <summary>
    ''' The Inv fields mirror the Zdr ones; NacitajHodnotyZPrilohy fills their four amounts from
    ''' attachment rows whose SadzbaZamestnavatel differs from the year's value.
    ''' </summary>
    Private _pocetZamesInv As Integer
    <ShowInGrid()>
    <DXDisplayName(GetType(tVykazZdravotnaPoistovna), "EcoSunDataRes", "PocetZamesInv", "Počet zamestnancov")>
    Public Property PocetZamesInv As Integer
        Get
            Return _pocetZamesInv
        End Get
        Set(value As Integer)
            SetPropertyValue("PocetZamesInv", _pocetZamesInv, value)
        End Set
    End Property

    Private _pocetDniInv As Integer
    <ShowInGrid()>
    <DXDisplayName(GetType(tVykazZdravotnaPoistovna), "EcoSunDataRes", "PocetDniInv", "Počet dní")>
    Public Property PocetDniInv As Integer
        Get
            Return _pocetDniInv
        End Get
        Set(value As Integer)
            SetPropertyValue("PocetDniInv", _pocetDniInv, value)
        End Set
    End Property

    Private _celkovyPrijemInv As Decimal
    <ShowInGrid()>
    <DXDisplayName(GetType(tVykazZdravotnaPoistovna), "EcoSunDataRes", "CelkovyPrijemInv", "Celkový príjem")>
    Public Property CelkovyPrijemInv As Decimal
        Get
            Return _celkovyPrijemInv
        End Get
        Set(value As Decimal)
            SetPropertyValue("CelkovyPrijemInv", _celkovyPrijemInv, value)
        End Set
    End Property

    Private _vymeriavaciZakladInv As Decimal
    <ShowInGrid()>
    <DXDisplayName(GetType(tVykazZdravotnaPoistovna), "EcoSunDataRes", "VymeriavaciZakladInv", "Vymeriavací základ")>
    Public Property VymeriavaciZakladInv As Decimal
        Get
            Return _vymeriavaciZakladInv
        End Get
        Set(value As Decimal)
            SetPropertyValue("VymeriavaciZakladInv", _vymeriavaciZakladInv, value)
        End Set
    End Property

    Private _sadzbaZamestnanecInv As Decimal
    <ShowInGrid()>
    <DXDisplayName(GetType(tVykazZdravotnaPoistovna), "EcoSunDataRes", "SadzbaZamestnanecInv", "Sadzba zamestnanec")>
    Public Property SadzbaZamestnanecInv As Decimal
        Get
            Return _sadzbaZamestnanecInv
        End Get
        Set(value As Decimal)
            SetPropertyValue("SadzbaZamestnanecInv", _sadzbaZamestnanecInv, value)
        End Set
    End Property

    Private _poistneZamestnanecInv As Decimal
    <ShowInGrid()>
    <DXDisplayName(GetType(tVykazZdravotnaPoistovna), "EcoSunDataRes", "PoistneZamestnanecInv", "Poistné zamestnanec")>
    Public Property PoistneZamestnanecInv As Decimal
        Get
            Return _poistneZamestnanecInv
        End Get
        Set(value As Decimal)
            SetPropertyValue("PoistneZamestnanecInv", _poistneZamestnanecInv, value)
        End Set
    End Property

    Private _sadzbaZamestnavatelInv As Decimal
    <ShowInGrid()>
    <DXDisplayName(GetType(tVykazZdravotnaPoistovna), "EcoSunDataRes", "SadzbaZamestnavatelInv", "Sadzba zamestnávateľ")>
    Public Property SadzbaZamestnavatelInv As Decimal
        Get
            Return _sadzbaZamestnavatelInv
        End Get
        Set(value As Decimal)
            SetPropertyValue("SadzbaZamestnavatelInv", _sadzbaZamestnavatelInv, value)
        End Set
    End Property

    Private _poistneZamestnavatelInv As Decimal
    <ShowInGrid()>
    <DXDisplayName(GetType(tVykazZdravotnaPoistovna), "EcoSunDataRes", "PoistneZamestnavatelInv", "Poistné zamestnávateľ")>
    Public Property PoistneZamestnavatelInv As Decimal
        Get
            Return _poistneZamestnavatelInv
        End Get
        Set(value As Decimal)
            SetPropertyValue("PoistneZamestnavatelInv", _poistneZamestnavatelInv, value)
        End Set
    End Property

    ''' <summary>
    ''' Same two-part pattern as PoistneZdr for the Inv group, again with no minimum top-up added.
    ''' </summary>
    <PersistentAlias("PoistneZamestnanecInv + PoistneZamestnavatelInv")>
    <ShowInGrid()>
    <DXDisplayName(GetType(tVykazZdravotnaPoistovna), "EcoSunDataRes", "PoistneInv", "Spolu (ZTP)")>
    Public ReadOnly Property PoistneInv As Decimal
        Get
            Return PoistneZamestnanecInv + PoistneZamestnavatelInv
        End Get
    End Property
#End Region

#Region "Povinne a dobrovolne poistne spolu"

    ''' <summary>
    ''' Grand total of both groups plus the minimum top-up, for example 100 + 300 + 20 + 60 + 5 =
    ''' 485. The getter evaluates this alias, so unlike PoistneZdr and PoistneInv there is only one
    ''' formula to keep in step.
    ''' </summary>
    <PersistentAlias("PoistneZamestnanecZdr + PoistneZamestnavatelZdr + PoistneZamestnanecInv + PoistneZamestnavatelInv + DopocetDoMinPreZPZnec")>
    <ShowInGrid()>
    <DXDisplayName(GetType(tVykazZdravotnaPoistovna), "EcoSunDataRes", "PoistneCelkom", "Poistné spolu")>
    Public ReadOnly Property PoistneCelkom As Decimal
        Get
            Return CDec(EvaluateAlias("PoistneCelkom"))
        End Get
    End Property
#End Region

    ''' <summary>
    ''' Free join to tNastaveniaPamGlobal: inside the brackets, Mesiac and Rok belong to the
    ''' settings record and ^.Mesiac and ^.Rok to this report, so the match is on the same month and
    ''' year; Single() returns that one settings object.
    ''' </summary>
    <PersistentAlias("[<tNastaveniaPamGlobal>][^.Mesiac = Mesiac And ^.Rok = Rok].Single()")>
    <ShowInGrid()>
    <DXDisplayName(GetType(tVykazZdravotnaPoistovna), "EcoSunDataRes", "GlobalPam", "Nastavenia PAM")>
    Public ReadOnly Property GlobalPam As tNastaveniaPamGlobal
        Get
            ' Evaluated on each read, so a change to Mesiac or Rok is picked up the next time the
            ' property is read.
            Return CType(EvaluateAlias("GlobalPam"), tNastaveniaPamGlobal)
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Returns an empty string, so this class adds no text through LogString.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' Aggregated makes the attachment rows part of this report, so XPO deletes them along with it;
    ''' the association name must match the one declared on tVykazZdravotnaPoistovnaPriloha.
    ''' </summary>
    <DXDisplayName(GetType(tVykazZdravotnaPoistovna), "EcoSunDataRes", "PrilohyVykazu", "Prílohy výkazu")>
    <Aggregated()>
    <Association("ZPVykaz-ZPVykazPriloha", GetType(tVykazZdravotnaPoistovnaPriloha))>
    Public ReadOnly Property PrilohyVykazu As XPCollectionSun
        Get
            ' GetCollection looks the collection up by property name, so renaming PrilohyVykazu
            ' means changing this string as well.
            Return CType(GetCollection("PrilohyVykazu"), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' Recomputes eight amount fields from this report's attachment rows, split by each row's
    ''' SadzbaZamestnavatel: rows equal to the year's value feed the Zdr group and the remaining
    ''' rows feed the Inv group. Counts, rates and DopocetDoMinPreZPZnec are left untouched.
    ''' </summary>
    Public Sub NacitajHodnotyZPrilohy()
        Dim hodnota As Decimal
        ' The value compared with SadzbaZamestnavatel depends on the application's working year,
        ' not on this record's Rok: in application year 2024 or later it is 11, before that 10.
        If CInt(CType(Uow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok) >= 2024 Then
            hodnota = 11
        Else
            hodnota = 10
        End If

        ' Each line runs its own SUM query on the attachment class, binding Vykaz to this report's
        ' Oid and SadzbaZamestnavatel to hodnota through the ? placeholders; if the sum comes back
        ' as Nothing, CDec turns it into 0.
        CelkovyPrijemZdr = CDec(DirectCast(Uow, Session).Evaluate(GetType(tVykazZdravotnaPoistovnaPriloha), CriteriaOperator.Parse(String.Format("SUM({0})", "PrijemCelkom")), CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", "Vykaz", "SadzbaZamestnavatel"), Oid, hodnota)))
        VymeriavaciZakladZdr = CDec(DirectCast(Uow, Session).Evaluate(GetType(tVykazZdravotnaPoistovnaPriloha), CriteriaOperator.Parse(String.Format("SUM({0})", "VymeriavaciZaklad")), CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", "Vykaz", "SadzbaZamestnavatel"), Oid, hodnota)))
        PoistneZamestnanecZdr = CDec(DirectCast(Uow, Session).Evaluate(GetType(tVykazZdravotnaPoistovnaPriloha), CriteriaOperator.Parse(String.Format("SUM({0})", "PoistneZamestnanec")), CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", "Vykaz", "SadzbaZamestnavatel"), Oid, hodnota)))
        PoistneZamestnavatelZdr = CDec(DirectCast(Uow, Session).Evaluate(GetType(tVykazZdravotnaPoistovnaPriloha), CriteriaOperator.Parse(String.Format("SUM({0})", "PoistneZamestnavatel")), CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", "Vykaz", "SadzbaZamestnavatel"), Oid, hodnota)))

        ' The Inv sums use <> with the same hodnota, so one comparison splits the rows between the
        ' groups. In application year 2023, hodnota is 10: a row with 10 is summed into Zdr, and a
        ' row with 11 or 0 is summed into Inv.
        CelkovyPrijemInv = CDec(DirectCast(Uow, Session).Evaluate(GetType(tVykazZdravotnaPoistovnaPriloha), CriteriaOperator.Parse(String.Format("SUM({0})", "PrijemCelkom")), CriteriaOperator.Parse(String.Format("{0}=? And {1}<>?", "Vykaz", "SadzbaZamestnavatel"), Oid, hodnota)))
        VymeriavaciZakladInv = CDec(DirectCast(Uow, Session).Evaluate(GetType(tVykazZdravotnaPoistovnaPriloha), CriteriaOperator.Parse(String.Format("SUM({0})", "VymeriavaciZaklad")), CriteriaOperator.Parse(String.Format("{0}=? And {1}<>?", "Vykaz", "SadzbaZamestnavatel"), Oid, hodnota)))
        PoistneZamestnanecInv = CDec(DirectCast(Uow, Session).Evaluate(GetType(tVykazZdravotnaPoistovnaPriloha), CriteriaOperator.Parse(String.Format("SUM({0})", "PoistneZamestnanec")), CriteriaOperator.Parse(String.Format("{0}=? And {1}<>?", "Vykaz", "SadzbaZamestnavatel"), Oid, hodnota)))
        PoistneZamestnavatelInv = CDec(DirectCast(Uow, Session).Evaluate(GetType(tVykazZdravotnaPoistovnaPriloha), CriteriaOperator.Parse(String.Format("SUM({0})", "PoistneZamestnavatel")), CriteriaOperator.Parse(String.Format("{0}=? And {1}<>?", "Vykaz", "SadzbaZamestnavatel"), Oid, hodnota)))
    End Sub

#Region "Fields Class"
    ''' <summary>
    ''' Created on first read and reused afterwards; Overloads Shared hides the base class's Fields,
    ''' so callers get this class's FieldsClass.
    ''' </summary>
    Private Shared _Fields As FieldsClass
    Public Overloads Shared ReadOnly Property Fields() As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property


    ''' <summary>
    ''' Builds criteria paths. The constants give property names as strings, and each property wraps
    ''' GetNestedName of a constant in a new FieldsClass, so paths can be chained; for example,
    ''' Fields.ZdravPoistovna continues into the insurer's own fields.
    ''' </summary>
    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        ''' <summary>
        ''' Constants name properties, not columns; MesiacFieldName and RokFieldName point at the
        ''' alias properties Mesiac and Rok rather than iMesiac and iRok.
        ''' </summary>
        Public Const MesiacFieldName As String = "Mesiac"
        Public Const RokFieldName As String = "Rok"
        Public Const ZdravPoistovnaFieldName As String = "ZdravPoistovna"
        Public Const ObdobieVykazuFieldName As String = "ObdobieVykazu"
        Public Const PocetPrihlasenychFieldName As String = "PocetPrihlasenych"
        Public Const PocetVsetkychFieldName As String = "PocetVsetkych"
        Public Const PocetZamesZdrFieldName As String = "PocetZamesZdr"
        Public Const PocetDniZdrFieldName As String = "PocetDniZdr"
        Public Const CelkovyPrijemZdrFieldName As String = "CelkovyPrijemZdr"
        Public Const VymeriavaciZakladZdrFieldName As String = "VymeriavaciZakladZdr"
        Public Const SadzbaZamestnanecZdrFieldName As String = "SadzbaZamestnanecZdr"
        Public Const PoistneZamestnanecZdrFieldName As String = "PoistneZamestnanecZdr"
        Public Const SadzbaZamestnavatelZdrFieldName As String = "SadzbaZamestnavatelZdr"
        Public Const PoistneZamestnavatelZdrFieldName As String = "PoistneZamestnavatelZdr"
        Public Const PoistneZdrFieldName As String = "PoistneZdr"
        Public Const PocetZamesInvFieldName As String = "PocetZamesInv"
        Public Const PocetDniInvFieldName As String = "PocetDniInv"
        Public Const CelkovyPrijemInvFieldName As String = "CelkovyPrijemInv"
        Public Const VymeriavaciZakladInvFieldName As String = "VymeriavaciZakladInv"
        Public Const SadzbaZamestnanecInvFieldName As String = "SadzbaZamestnanecInv"
        Public Const PoistneZamestnanecInvFieldName As String = "PoistneZamestnanecInv"
        Public Const SadzbaZamestnavatelInvFieldName As String = "SadzbaZamestnavatelInv"
        Public Const PoistneZamestnavatelInvFieldName As String = "PoistneZamestnavatelInv"
        Public Const PoistneInvFieldName As String = "PoistneInv"
        Public Const PoistneCelkomFieldName As String = "PoistneCelkom"

        Public Const PrilohaVykazuFieldName As String = "PrilohaVykazu"

        ''' <summary>
        ''' Parameterless form, used for the root instance behind the shared Fields property.
        ''' </summary>
        Public Sub New()

        End Sub
        ''' <summary>
        ''' Passes the path reached so far to the base class, and the nested properties below extend
        ''' that path.
        ''' </summary>
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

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
        ''' <summary>
        ''' Returns the insurer's FieldsClass, so a path can continue into tZdravPoistovna's
        ''' properties.
        ''' </summary>
        Public ReadOnly Property ZdravPoistovna As tZdravPoistovna.FieldsClass
            Get
                Return New tZdravPoistovna.FieldsClass(GetNestedName(ZdravPoistovnaFieldName))
            End Get
        End Property
        Public ReadOnly Property ObdobieVykazu As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(ObdobieVykazuFieldName))
            End Get
        End Property

#Region "Fields"
        ''' <summary>
        ''' A new FieldsClass is built on every read; only the root instance in Fields is kept.
        ''' </summary>
        Public ReadOnly Property PocetPrihlasenych As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(PocetPrihlasenychFieldName))
            End Get
        End Property
        Public ReadOnly Property PocetVsetkych As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(PocetVsetkychFieldName))
            End Get
        End Property
        Public ReadOnly Property PocetZamesZdr As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(PocetZamesZdrFieldName))
            End Get
        End Property
        Public ReadOnly Property PocetDniZdr As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(PocetDniZdrFieldName))
            End Get
        End Property
        Public ReadOnly Property CelkovyPrijemZdr As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(CelkovyPrijemZdrFieldName))
            End Get
        End Property
        Public ReadOnly Property VymeriavaciZakladZdr As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(VymeriavaciZakladZdrFieldName))
            End Get
        End Property
        Public ReadOnly Property SadzbaZamestnanecZdr As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(SadzbaZamestnanecZdrFieldName))
            End Get
        End Property
        Public ReadOnly Property PoistneZamestnanecZdr As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(PoistneZamestnanecZdrFieldName))
            End Get
        End Property
        Public ReadOnly Property SadzbaZamestnavatelZdr As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(SadzbaZamestnavatelZdrFieldName))
            End Get
        End Property
        Public ReadOnly Property PoistneZamestnavatelZdr As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(PoistneZamestnavatelZdrFieldName))
            End Get
        End Property
        Public ReadOnly Property PoistneZdr As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(PoistneZdrFieldName))
            End Get
        End Property
        Public ReadOnly Property PocetZamesInv As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(PocetZamesInvFieldName))
            End Get
        End Property
        Public ReadOnly Property PocetDniInv As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(PocetDniInvFieldName))
            End Get
        End Property
        Public ReadOnly Property CelkovyPrijemInv As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(CelkovyPrijemInvFieldName))
            End Get
        End Property
        Public ReadOnly Property VymeriavaciZakladInv As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(VymeriavaciZakladInvFieldName))
            End Get
        End Property
        Public ReadOnly Property SadzbaZamestnanecInv As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(SadzbaZamestnanecInvFieldName))
            End Get
        End Property
        Public ReadOnly Property PoistneZamestnanecInv As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(PoistneZamestnanecInvFieldName))
            End Get
        End Property
        Public ReadOnly Property SadzbaZamestnavatelInv As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(SadzbaZamestnavatelInvFieldName))
            End Get
        End Property
        Public ReadOnly Property PoistneZamestnavatelInv As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(PoistneZamestnavatelInvFieldName))
            End Get
        End Property
        Public ReadOnly Property PoistneInv As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(PoistneInvFieldName))
            End Get
        End Property
        Public ReadOnly Property PoistneCelkom As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(PoistneCelkomFieldName))
            End Get
        End Property

        ''' <summary>
        ''' Returns the attachment class's FieldsClass, so a path can continue into
        ''' tVykazZdravotnaPoistovnaPriloha's properties.
        ''' </summary>
        Public ReadOnly Property PrilohaVykazu As tVykazZdravotnaPoistovnaPriloha.FieldsClass
            Get
                Return New tVykazZdravotnaPoistovnaPriloha.FieldsClass(GetNestedName(PrilohaVykazuFieldName))
            End Get
        End Property

#End Region

    End Class

#End Region
End Class
