' Persistent record for a yearly financial statement form, holding header data (reporting period,
' company identification and address), a page of income and expense rows, and a page of asset and
' liability rows with a previous-period ("p") and a current-period ("b") column. When any of the
' four current period fields changes, OnChanged copies the months into the previous-period fields
' and sets their years one lower. Any Decimal change then recomputes every total through
' PrepocetDP, with BeziPrepocet blocking re-entry. NapocetzHK fills the figures from the books. It
' opens the previous year's unit of work, fills stock, receivables and payables, cash and bank,
' and fixed assets, combines them in Sucty, and finally runs the full recomputation again.
' VyplnFirmuAdresu fills the header from the own-organization record.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports System.ComponentModel
Imports System.ComponentModel.DataAnnotations
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcoSunRocna), TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Ve), NazovTabulky("Účtovná závierka FO", "Účtovná závierka FO")>
Partial Public Class tUctZavVykazJU : Inherits Data.XpoEcoSunRocna


    ''' <summary>
    ''' The unit of work is passed to the base class, which ties the object to that session. Every
    ''' query that uses Me.Uow in the methods below runs against it.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub
    ''' <summary>
    ''' Shared fields are common to every instance of the class, and NonPersistent keeps them out of
    ''' the stored table.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As System.Type
    <NonPersistent>
    Public Shared GridForm As System.Type

#Region "Auto generated code begin"
    '   AUTO_GENERATED_CODE_BEGIN
    Private _popis As String
    ''' <summary>
    ''' Serves as the log text through LogString. VyplnFirmuAdresu gives it a default that names the
    ''' year when it is empty.
    ''' </summary>
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "Popis", "Popis")>
    Public Property Popis As String
        Get
            Return _popis
        End Get
        Set(value As String)
            ' SetPropertyValue stores the value and raises the change notification, which reaches
            ' OnChanged below. Every setter in the class follows the same route.
            SetPropertyValue(Of String)("Popis", _popis, value)
        End Set
    End Property

    Private _zamknute As Boolean
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "Zamknute", "Zamknuté")>
    Public Property Zamknute As Boolean
        Get
            Return _zamknute
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("Zamknute", _zamknute, value)
        End Set
    End Property

    ''' <summary>
    ''' Set only by VyplnFirmuAdresu. For a calendar year it takes the application year; otherwise
    ''' it takes the year of DatumUctZav, or the year in which the fiscal year ends.
    ''' </summary>
    Private _rokUZ As Integer
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "RokUZ", "Účtovná závierka za rok")>
    Public Property RokUZ As Integer
        Get
            Return _rokUZ
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("RokUZ", _rokUZ, value)
        End Set
    End Property

    ''' <summary>
    ''' VyplnFirmuAdresu treats the default Date value as "not entered" and falls back to the fiscal
    ''' year's end.
    ''' </summary>
    Private _datumUctZav As Date
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "DatumUctZav", "Účtovná závierka k dátumu")>
    Public Property DatumUctZav As Date
        Get
            Return _datumUctZav
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)("DatumUctZav", _datumUctZav, value)
        End Set
    End Property

    Private _druhUctovnejZavierky As eUZFOdruh
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "DruhUctovnejZavierky", "Druh účtovnej závierky")>
    Public Property DruhUctovnejZavierky As eUZFOdruh
        Get
            Return _druhUctovnejZavierky
        End Get
        Set(value As eUZFOdruh)
            SetPropertyValue(Of eUZFOdruh)("DruhUctovnejZavierky", _druhUctovnejZavierky, value)
        End Set
    End Property

    ''' <summary>
    ''' Changing RokOD, MesOD, RokDO or MesDO makes OnChanged rewrite all four previous-period
    ''' fields.
    ''' </summary>
    Private _rokOD As Integer
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "RokOD", "Za obdobie OD - rok")>
    Public Property RokOD As Integer
        Get
            Return _rokOD
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("RokOD", _rokOD, value)
        End Set
    End Property

    ''' <summary>
    ''' Months are used to build real dates in the Napocet helpers, so they must be 1 to 12. New
    ''' Date throws ArgumentOutOfRangeException for any other month.
    ''' </summary>
    Private _mesOD As Integer
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "MesOD", "Za obdobie OD - mesiac")>
    Public Property MesOD As Integer
        Get
            Return _mesOD
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("MesOD", _mesOD, value)
        End Set
    End Property

    ''' <summary>
    ''' DajUowPred looks up the previous year through RokDOp, which OnChanged keeps at RokDO − 1.
    ''' </summary>
    Private _rokDO As Integer
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "RokOD", "Za obdobie DO - rok")>
    Public Property RokDO As Integer
        Get
            Return _rokDO
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("RokDO", _rokDO, value)
        End Set
    End Property

    Private _mesDO As Integer
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "MesDO", "Za obdobie DO - mesiac")>
    Public Property MesDO As Integer
        Get
            Return _mesDO
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("MesDO", _mesDO, value)
        End Set
    End Property

    ''' <summary>
    ''' Derived field that OnChanged sets to RokOD − 1 each time a current period field changes. A
    ''' value typed in by hand is replaced on the next period edit.
    ''' </summary>
    Private _rokODp As Integer
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "RokODp", "Predošlé obdobie OD - rok")>
    Public Property RokODp As Integer
        Get
            Return _rokODp
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("RokODp", _rokODp, value)
        End Set
    End Property

    ''' <summary>
    ''' OnChanged copies this from MesOD, so the previous period covers the same months one year
    ''' earlier.
    ''' </summary>
    Private _mesODp As Integer
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "MesODp", "Predošlé obdobie OD - mesiac")>
    Public Property MesODp As Integer
        Get
            Return _mesODp
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("MesODp", _mesODp, value)
        End Set
    End Property

    ''' <summary>
    ''' Used as the year of the previous-column balance dates, with the previous year's unit of
    ''' work.
    ''' </summary>
    Private _rokDOp As Integer
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "RokDOp", "Predošlé obdobie DO - rok")>
    Public Property RokDOp As Integer
        Get
            Return _rokDOp
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("RokDOp", _rokDOp, value)
        End Set
    End Property

    ''' <summary>
    ''' Last month of the previous period. It is used with RokDOp for the previous-column balances
    ''' and for the stock column name.
    ''' </summary>
    Private _mesDOp As Integer
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "MesDOp", "Predošlé obdobie DO - mesiac")>
    Public Property MesDOp As Integer
        Get
            Return _mesDOp
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("MesDOp", _mesDOp, value)
        End Set
    End Property

    ''' <summary>
    ''' The alias joins the four period fields with a slash and a dash into one text. Because it is
    ''' a PersistentAlias, the expression can also be used in criteria and sorting.
    ''' </summary>
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "MesDOp", "Od - do")>
    <PersistentAlias("MesOD + '/' + RokOD+' - ' + MesDO + '/' + RokDO")>
    Public ReadOnly Property OdDo As String
        Get
            ' EvaluateAlias computes the PersistentAlias expression of the named property for this
            ' object.
            Return EvaluateAlias("OdDo")
        End Get
    End Property

    Private _s01DIC As String
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "S01DIC", "Strana01 DIČ")>
    Public Property S01DIC As String
        Get
            Return _s01DIC
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("S01DIC", _s01DIC, value)
        End Set
    End Property

    Private _s01ICO As String
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "S01ICO", "Strana01 IČO")>
    Public Property S01ICO As String
        Get
            Return _s01ICO
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("S01ICO", _s01ICO, value)
        End Set
    End Property

    ''' <summary>
    ''' VyplnFirmuAdresu fills this from the Acronym of the global SkNaceFirmy setting.
    ''' </summary>
    Private _S01SkNaceStr As String
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "S01SkNace", "Strana01 SkNace")>
    Public Property S01SkNaceStr As String
        Get
            Return _S01SkNaceStr
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("S01SkNaceStr", _S01SkNaceStr, value)
        End Set
    End Property

    Private _s01nazov As String
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "S01nazov", "Strana01 Názov účtovnej jednotky")>
    Public Property S01nazov As String
        Get
            Return _s01nazov
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("S01nazov", _s01nazov, value)
        End Set
    End Property

    Private _s01Ulica As String
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "S01Ulica", "Strana01 Ulica")>
    Public Property S01Ulica As String
        Get
            Return _s01Ulica
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("S01Ulica", _s01Ulica, value)
        End Set
    End Property

    ''' <summary>
    ''' VyplnFirmuAdresu builds this from the two house numbers of the billing address.
    ''' </summary>
    Private _s01SupisneCislo As String
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "S01SupisneCislo", "Strana01 Súpisné číslo")>
    Public Property S01SupisneCislo As String
        Get
            Return _s01SupisneCislo
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("S01SupisneCislo", _s01SupisneCislo, value)
        End Set
    End Property

    Private _s01psc As String
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "S01psc", "Strana01 PSČ")>
    Public Property S01psc As String
        Get
            Return _s01psc
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("S01psc", _s01psc, value)
        End Set
    End Property

    Private _s01obec As String
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "S01obec", "Strana01 Obec")>
    Public Property S01obec As String
        Get
            Return _s01obec
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("S01obec", _s01obec, value)
        End Set
    End Property

    Private _s01telefon As String
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "S01telefon", "Strana01 Telefónne číslo")>
    Public Property S01telefon As String
        Get
            Return _s01telefon
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("S01telefon", _s01telefon, value)
        End Set
    End Property

    Private _s01email As String
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "S01email", "Strana01 Emailová adresa, fax")>
    Public Property S01email As String
        Get
            Return _s01email
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("S01email", _s01email, value)
        End Set
    End Property

    Private _datumZostavena As Date
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "DatumZostavena", "Účtovná závierka zostavená dňa")>
    Public Property DatumZostavena As Date
        Get
            Return _datumZostavena
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)("DatumZostavena", _datumZostavena, value)
        End Set
    End Property

    ''' <summary>
    ''' Together with rows 02 and 03, it makes up the income total in row 04.
    ''' </summary>
    Private _s02r01PredajTovaru As Decimal
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "S02r01PredajTovaru", "Strana02 01.predaj tovaru")>
    Public Property S02r01PredajTovaru As Decimal
        Get
            Return _s02r01PredajTovaru
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S02r01PredajTovaru", _s02r01PredajTovaru, value)
        End Set
    End Property

    Private _s02r02PredajVyrobkov As Decimal
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "S02r02PredajVyrobkov", "Strana02 02.predaj vyrobkov a služieb")>
    Public Property S02r02PredajVyrobkov As Decimal
        Get
            Return _s02r02PredajVyrobkov
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S02r02PredajVyrobkov", _s02r02PredajVyrobkov, value)
        End Set
    End Property

    Private _s02r03ostatnePrijmy As Decimal
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "S02r03ostatnePrijmy", "Strana02 03.ostatné príjmy")>
    Public Property S02r03ostatnePrijmy As Decimal
        Get
            Return _s02r03ostatnePrijmy
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S02r03ostatnePrijmy", _s02r03ostatnePrijmy, value)
        End Set
    End Property

    ''' <summary>
    ''' PrepocetTabulky overwrites this with r01 + r02 + r03. For example, 100 + 50 + 10 gives 160.
    ''' A manual entry survives only until the next Decimal change.
    ''' </summary>
    Private _s02r04prijmyCelkom As Decimal
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "S02r04prijmyCelkom", "Strana02 04.príjmy celkom")>
    Public Property S02r04prijmyCelkom As Decimal
        Get
            Return _s02r04prijmyCelkom
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S02r04prijmyCelkom", _s02r04prijmyCelkom, value)
        End Set
    End Property

    ''' <summary>
    ''' This row and rows 06 to 10 are the addends of the expense total in row 11.
    ''' </summary>
    Private _s02r05zasoby As Decimal
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "S02r05zasoby", "Strana02 05.zásoby")>
    Public Property S02r05zasoby As Decimal
        Get
            Return _s02r05zasoby
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S02r05zasoby", _s02r05zasoby, value)
        End Set
    End Property

    Private _s02r06sluzby As Decimal
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "S02r06sluzby", "Strana02 06.služby")>
    Public Property S02r06sluzby As Decimal
        Get
            Return _s02r06sluzby
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S02r06sluzby", _s02r06sluzby, value)
        End Set
    End Property

    Private _s02r07mzdy As Decimal
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "S02r07mzdy", "Strana02 07.mzdy")>
    Public Property S02r07mzdy As Decimal
        Get
            Return _s02r07mzdy
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S02r07mzdy", _s02r07mzdy, value)
        End Set
    End Property

    Private _s02r08poistne As Decimal
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "S02r08poistne", "Strana02 08.poistné")>
    Public Property S02r08poistne As Decimal
        Get
            Return _s02r08poistne
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S02r08poistne", _s02r08poistne, value)
        End Set
    End Property

    Private _s02r09socFond As Decimal
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "S02r09socFond", "Strana02 09.sociálny fond")>
    Public Property S02r09socFond As Decimal
        Get
            Return _s02r09socFond
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S02r09socFond", _s02r09socFond, value)
        End Set
    End Property

    Private _s02r10vydavky As Decimal
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "S02r10vydavky", "Strana02 10.ostatné vydavky")>
    Public Property S02r10vydavky As Decimal
        Get
            Return _s02r10vydavky
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S02r10vydavky", _s02r10vydavky, value)
        End Set
    End Property

    ''' <summary>
    ''' PrepocetTabulky sets this to the sum of rows 05 through 10.
    ''' </summary>
    Private _s02r11vydavkyCelkom As Decimal
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "S02r11vydavkyCelkom", "Strana02 11.vydavky celkom")>
    Public Property S02r11vydavkyCelkom As Decimal
        Get
            Return _s02r11vydavkyCelkom
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S02r11vydavkyCelkom", _s02r11vydavkyCelkom, value)
        End Set
    End Property

    ''' <summary>
    ''' Computed as r04 − r11 and negative when expenses exceed income. For example, 160 − 200 gives
    ''' −40.
    ''' </summary>
    Private _s02r12rozdielPV As Decimal
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "S02r12rozdielPV", "Strana02 12.rozdiel príjmov a vydavkov")>
    Public Property S02r12rozdielPV As Decimal
        Get
            Return _s02r12rozdielPV
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S02r12rozdielPV", _s02r12rozdielPV, value)
        End Set
    End Property

    ''' <summary>
    ''' The "p" fields are the previous-period column. NapocetMajetok fills this one only when a
    ''' previous-year unit of work exists; otherwise it keeps its value.
    ''' </summary>
    Private _s03r01pnehmotnyMajetok As Decimal
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "S03r01pnehmotnyMajetok", "Strana03 01.nehmotny majetok predošlé obdobie")>
    Public Property S03r01pnehmotnyMajetok As Decimal
        Get
            Return _s03r01pnehmotnyMajetok
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S03r01pnehmotnyMajetok", _s03r01pnehmotnyMajetok, value)
        End Set
    End Property

    ''' <summary>
    ''' Filled by DajStavMajetku from tax residual values in the current unit of work, pro-rated to
    ''' the period end and rounded to whole units.
    ''' </summary>
    Private _s03r01bnehmotnyMajetok As Decimal
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "S03r01bnehmotnyMajetok", "Strana03 01.nehmotny majetok bežné obdobie")>
    Public Property S03r01bnehmotnyMajetok As Decimal
        Get
            Return _s03r01bnehmotnyMajetok
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S03r01bnehmotnyMajetok", _s03r01bnehmotnyMajetok, value)
        End Set
    End Property

    Private _s03r02phmotnyMajetok As Decimal
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "S03r02phmotnyMajetok", "Strana03 02.hmotny majetok predošlé obdobie")>
    Public Property S03r02phmotnyMajetok As Decimal
        Get
            Return _s03r02phmotnyMajetok
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S03r02phmotnyMajetok", _s03r02phmotnyMajetok, value)
        End Set
    End Property

    Private _s03r02bhmotnyMajetok As Decimal
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "S03r02bhmotnyMajetok", "Strana03 02.hmotny majetok bežné obdobie")>
    Public Property S03r02bhmotnyMajetok As Decimal
        Get
            Return _s03r02bhmotnyMajetok
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S03r02bhmotnyMajetok", _s03r02bhmotnyMajetok, value)
        End Set
    End Property

    ''' <summary>
    ''' NapocetMajetok sets both row 03 fields to zero on every fill from the books.
    ''' </summary>
    Private _s03r03pfinancnyMajetok As Decimal
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "S03r03pfinancnyMajetok", "Strana03 03.finančny majetok predošlé obdobie")>
    Public Property S03r03pfinancnyMajetok As Decimal
        Get
            Return _s03r03pfinancnyMajetok
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S03r03pfinancnyMajetok", _s03r03pfinancnyMajetok, value)
        End Set
    End Property

    Private _s03r03bfinancnyMajetok As Decimal
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "S03r03bfinancnyMajetok", "Strana03 03.finančny majetok bežné obdobie")>
    Public Property S03r03bfinancnyMajetok As Decimal
        Get
            Return _s03r03bfinancnyMajetok
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S03r03bfinancnyMajetok", _s03r03bfinancnyMajetok, value)
        End Set
    End Property

    ''' <summary>
    ''' Derived as material + goods + products (rows 05 to 07), both in NapocetSklad and in
    ''' PrepocetTabulky.
    ''' </summary>
    Private _s03r04pzasobyCelkom As Decimal
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "S03r04pzasobyCelkom", "Strana03 04.zásoby celkom predošlé obdobie")>
    Public Property S03r04pzasobyCelkom As Decimal
        Get
            Return _s03r04pzasobyCelkom
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S03r04pzasobyCelkom", _s03r04pzasobyCelkom, value)
        End Set
    End Property

    Private _s03r04bzasobyCelkom As Decimal
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "S03r04bzasobyCelkom", "Strana03 04.zásoby celkom bežné obdobie")>
    Public Property S03r04bzasobyCelkom As Decimal
        Get
            Return _s03r04bzasobyCelkom
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S03r04bzasobyCelkom", _s03r04bzasobyCelkom, value)
        End Set
    End Property

    ''' <summary>
    ''' NapocetSklad fills this by summing the monthly value column of stock cards whose type is
    ''' Materiál.
    ''' </summary>
    Private _s03r05pmaterial As Decimal
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "S03r05pmaterial", "Strana03 05.materiál predošlé obdobie")>
    Public Property S03r05pmaterial As Decimal
        Get
            Return _s03r05pmaterial
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S03r05pmaterial", _s03r05pmaterial, value)
        End Set
    End Property

    Private _s03r05bmaterial As Decimal
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "S03r05bmaterial", "Strana03 05.materiál bežné obdobie")>
    Public Property S03r05bmaterial As Decimal
        Get
            Return _s03r05bmaterial
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S03r05bmaterial", _s03r05bmaterial, value)
        End Set
    End Property

    Private _s03r06ptovar As Decimal
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "S03r06ptovar", "Strana03 06.tovar predošlé obdobie")>
    Public Property S03r06ptovar As Decimal
        Get
            Return _s03r06ptovar
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S03r06ptovar", _s03r06ptovar, value)
        End Set
    End Property

    Private _s03r06btovar As Decimal
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "S03r06btovar", "Strana03 06.tovar bežné obdobie")>
    Public Property S03r06btovar As Decimal
        Get
            Return _s03r06btovar
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S03r06btovar", _s03r06btovar, value)
        End Set
    End Property

    Private _s03r07pvyrobky As Decimal
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "S03r07pvyrobky", "Strana03 07.vyrobky predošlé obdobie")>
    Public Property S03r07pvyrobky As Decimal
        Get
            Return _s03r07pvyrobky
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S03r07pvyrobky", _s03r07pvyrobky, value)
        End Set
    End Property

    Private _s03r07bvyrobky As Decimal
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "S03r07bvyrobky", "Strana03 07.vyrobky bežné obdobie")>
    Public Property S03r07bvyrobky As Decimal
        Get
            Return _s03r07bvyrobky
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S03r07bvyrobky", _s03r07bvyrobky, value)
        End Set
    End Property

    ''' <summary>
    ''' Filled by DajStavNorritec as the running total of receivable saldo items up to the period
    ''' end.
    ''' </summary>
    Private _s03r08ppohladavky As Decimal
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "S03r08ppohladavky", "Strana03 08.pohľadávky predošlé obdobie")>
    Public Property S03r08ppohladavky As Decimal
        Get
            Return _s03r08ppohladavky
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S03r08ppohladavky", _s03r08ppohladavky, value)
        End Set
    End Property

    Private _s03r08bpohladavky As Decimal
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "S03r08bpohladavky", "Strana03 08.pohľadávky bežné obdobie")>
    Public Property S03r08bpohladavky As Decimal
        Get
            Return _s03r08bpohladavky
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S03r08bpohladavky", _s03r08bpohladavky, value)
        End Set
    End Property

    ''' <summary>
    ''' Derived as cash + bank accounts + financial assets (rows 10 to 12), in both Sucty and
    ''' PrepocetTabulky.
    ''' </summary>
    Private _s03r09pfinancnyCelkom As Decimal
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "S03r07pvyrobky", "Strana03 09.finančny celkom predošlé obdobie")>
    Public Property S03r09pfinancnyCelkom As Decimal
        Get
            Return _s03r09pfinancnyCelkom
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S03r09pfinancnyCelkom", _s03r09pfinancnyCelkom, value)
        End Set
    End Property

    Private _s03r09bfinancnyCelkom As Decimal
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "S03r07bvyrobky", "Strana03 09.finančny celkom bežné obdobie")>
    Public Property S03r09bfinancnyCelkom As Decimal
        Get
            Return _s03r09bfinancnyCelkom
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S03r09bfinancnyCelkom", _s03r09bfinancnyCelkom, value)
        End Set
    End Property

    ''' <summary>
    ''' Filled from the cash agendas with code 1, counting every balance whatever its sign.
    ''' </summary>
    Private _s03r10ppeniaze As Decimal
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "S03r10ppeniaze", "Strana03 10.peniaze predošlé obdobie")>
    Public Property S03r10ppeniaze As Decimal
        Get
            Return _s03r10ppeniaze
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S03r10ppeniaze", _s03r10ppeniaze, value)
        End Set
    End Property

    Private _s03r10bpeniaze As Decimal
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "S03r10bpeniaze", "Strana03 10.peniaze bežné obdobie")>
    Public Property S03r10bpeniaze As Decimal
        Get
            Return _s03r10bpeniaze
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S03r10bpeniaze", _s03r10bpeniaze, value)
        End Set
    End Property

    ''' <summary>
    ''' Filled from the bank agendas with code 2, counting only those whose closing balance is above
    ''' zero. Negative bank balances go to row 18 instead.
    ''' </summary>
    Private _s03r11pucty As Decimal
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "S03r11pucty", "Strana03 11.účty v bankách predošlé obdobie")>
    Public Property S03r11pucty As Decimal
        Get
            Return _s03r11pucty
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S03r11pucty", _s03r11pucty, value)
        End Set
    End Property

    Private _s03r11bucty As Decimal
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "S03r11bucty", "Strana03 11.účty v bankách bežné obdobie")>
    Public Property S03r11bucty As Decimal
        Get
            Return _s03r11bucty
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S03r11bucty", _s03r11bucty, value)
        End Set
    End Property

    ''' <summary>
    ''' NapocetMajetok sets both row 12 fields to zero, so here only the cash and bank rows feed row
    ''' 09.
    ''' </summary>
    Private _s03r12pfinMaj As Decimal
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "S03r12pfinMaj", "Strana03 12.finančny majetok predošlé obdobie")>
    Public Property S03r12pfinMaj As Decimal
        Get
            Return _s03r12pfinMaj
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S03r12pfinMaj", _s03r12pfinMaj, value)
        End Set
    End Property

    Private _s03r12bfinMaj As Decimal
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "S03r12bfinMaj", "Strana03 12.finančny majetok bežné obdobie")>
    Public Property S03r12bfinMaj As Decimal
        Get
            Return _s03r12bfinMaj
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S03r12bfinMaj", _s03r12bfinMaj, value)
        End Set
    End Property

    ''' <summary>
    ''' NapocetPokladnaBanka fills this from agendas with code 4, counting every balance.
    ''' </summary>
    Private _s03r13ppriebeznePolozky As Decimal
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "S03r13ppriebeznePolozky", "Strana03 13.priebežné položky predošlé obdobie")>
    Public Property S03r13ppriebeznePolozky As Decimal
        Get
            Return _s03r13ppriebeznePolozky
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S03r13ppriebeznePolozky", _s03r13ppriebeznePolozky, value)
        End Set
    End Property

    Private _s03r13bpriebeznePolozky As Decimal
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "S03r13bpriebeznePolozky", "Strana03 13.priebežné položky bežné obdobie")>
    Public Property S03r13bpriebeznePolozky As Decimal
        Get
            Return _s03r13bpriebeznePolozky
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S03r13bpriebeznePolozky", _s03r13bpriebeznePolozky, value)
        End Set
    End Property

    ''' <summary>
    ''' NapocetMajetok sets this to zero on every fill from the books.
    ''' </summary>
    Private _s03r14popravnePolozky As Decimal
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "S03r14popravnePolozky", "Strana03 14.opravné položky predošlé obdobie")>
    Public Property S03r14popravnePolozky As Decimal
        Get
            Return _s03r14popravnePolozky
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S03r14popravnePolozky", _s03r14popravnePolozky, value)
        End Set
    End Property

    Private _s03r14bopravnePolozky As Decimal
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "S03r14bopravnePolozky", "Strana03 14.opravné položky bežné obdobie")>
    Public Property S03r14bopravnePolozky As Decimal
        Get
            Return _s03r14bopravnePolozky
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S03r14bopravnePolozky", _s03r14bopravnePolozky, value)
        End Set
    End Property

    ''' <summary>
    ''' Recomputed both by Sucty and by PrepocetTabulky, each using its own list of addends.
    ''' </summary>
    Private _s03r15pmajetokCelkom As Decimal
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "S03r15pmajetokCelkom", "Strana03 15.majetok celkom predošlé obdobie")>
    Public Property S03r15pmajetokCelkom As Decimal
        Get
            Return _s03r15pmajetokCelkom
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S03r15pmajetokCelkom", _s03r15pmajetokCelkom, value)
        End Set
    End Property

    Private _s03r15bmajetokCelkom As Decimal
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "S03r15bmajetokCelkom", "Strana03 15.majetok celkom bežné obdobie")>
    Public Property S03r15bmajetokCelkom As Decimal
        Get
            Return _s03r15bmajetokCelkom
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S03r15bmajetokCelkom", _s03r15bmajetokCelkom, value)
        End Set
    End Property

    ''' <summary>
    ''' Not filled by any fill method in this class. It enters only the liabilities total in row 20.
    ''' </summary>
    Private _s03r16prezervy As Decimal
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "S03r16prezervy", "Strana03 16.rezervy predošlé obdobie")>
    Public Property S03r16prezervy As Decimal
        Get
            Return _s03r16prezervy
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S03r16prezervy", _s03r16prezervy, value)
        End Set
    End Property

    Private _s03r16brezervy As Decimal
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "S03r16brezervy", "Strana03 16.rezervy bežné obdobie")>
    Public Property S03r16brezervy As Decimal
        Get
            Return _s03r16brezervy
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S03r16brezervy", _s03r16brezervy, value)
        End Set
    End Property

    ''' <summary>
    ''' Filled by DajStavNorritec from saldo items typed as Záväzky, as a running total up to the
    ''' period end.
    ''' </summary>
    Private _s03r17pzavazky As Decimal
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "S03r17pzavazky", "Strana03 17.záväzky predošlé obdobie")>
    Public Property S03r17pzavazky As Decimal
        Get
            Return _s03r17pzavazky
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S03r17pzavazky", _s03r17pzavazky, value)
        End Set
    End Property

    Private _s03r17bzavazky As Decimal
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "S03r17bzavazky", "Strana03 17.záväzky bežné obdobie")>
    Public Property S03r17bzavazky As Decimal
        Get
            Return _s03r17bzavazky
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S03r17bzavazky", _s03r17bzavazky, value)
        End Set
    End Property

    ''' <summary>
    ''' Holds overdrawn bank balances made positive. For example, an agenda closing at −300 yields
    ''' 300 here.
    ''' </summary>
    Private _s03r18puvery As Decimal
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "S03r18puvery", "Strana03 18.úvery predošlé obdobie")>
    Public Property S03r18puvery As Decimal
        Get
            Return _s03r18puvery
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S03r18puvery", _s03r18puvery, value)
        End Set
    End Property

    Private _s03r18buvery As Decimal
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "S03r18buvery", "Strana03 18.úvery bežné obdobie")>
    Public Property S03r18buvery As Decimal
        Get
            Return _s03r18buvery
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S03r18buvery", _s03r18buvery, value)
        End Set
    End Property

    ''' <summary>
    ''' NapocetMajetok sets both row 19 fields to zero.
    ''' </summary>
    Private _s03r19popravnaPolozka As Decimal
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "S03r19popravnaPolozka", "Strana03 19.opravná položka predošlé obdobie")>
    Public Property S03r19popravnaPolozka As Decimal
        Get
            Return _s03r19popravnaPolozka
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S03r19popravnaPolozka", _s03r19popravnaPolozka, value)
        End Set
    End Property

    Private _s03r19bopravnaPolozka As Decimal
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "S03r19bopravnaPolozka", "Strana03 19.opravná položka bežné obdobie")>
    Public Property S03r19bopravnaPolozka As Decimal
        Get
            Return _s03r19bopravnaPolozka
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S03r19bopravnaPolozka", _s03r19bopravnaPolozka, value)
        End Set
    End Property

    ''' <summary>
    ''' Derived as reserves + payables + loans + adjustment (rows 16 to 19).
    ''' </summary>
    Private _s03r20pzavazkyCelkom As Decimal
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "S03r20pzavazkyCelkom", "Strana03 20.záväzky celkom predošlé obdobie")>
    Public Property S03r20pzavazkyCelkom As Decimal
        Get
            Return _s03r20pzavazkyCelkom
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S03r20pzavazkyCelkom", _s03r20pzavazkyCelkom, value)
        End Set
    End Property

    Private _s03r20bzavazkyCelkom As Decimal
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "S03r20bzavazkyCelkom", "Strana03 20.záväzky celkom bežné obdobie")>
    Public Property S03r20bzavazkyCelkom As Decimal
        Get
            Return _s03r20bzavazkyCelkom
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S03r20bzavazkyCelkom", _s03r20bzavazkyCelkom, value)
        End Set
    End Property

    ''' <summary>
    ''' Derived as total assets (row 15) minus total liabilities (row 20). For example, 5000 − 3200
    ''' gives 1800.
    ''' </summary>
    Private _s03r21prozdielMajetokZavazky As Decimal
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "S03r21prozdielMajetokZavazky", "Strana03 21.rozdiel majetku a záväzkov predošlé obdobie")>
    Public Property S03r21prozdielMajetokZavazky As Decimal
        Get
            Return _s03r21prozdielMajetokZavazky
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S03r21prozdielMajetokZavazky", _s03r21prozdielMajetokZavazky, value)
        End Set
    End Property

    Private _s03r21brozdielMajetokZavazky As Decimal
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "S03r21brozdielMajetokZavazky", "Strana03 21.rozdiel majetku a záväzkov bežné obdobie")>
    Public Property S03r21brozdielMajetokZavazky As Decimal
        Get
            Return _s03r21brozdielMajetokZavazky
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S03r21brozdielMajetokZavazky", _s03r21brozdielMajetokZavazky, value)
        End Set
    End Property

    ''' <summary>
    ''' Log entries for this record show its description text.
    ''' </summary>
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Popis
        End Get
    End Property

    Private _CestaNaUlozenieXML As String
    ''' <summary>
    ''' Size(255) sets the stored column length for the path.
    ''' </summary>
    <Size(255), ShowInGrid(InGrid.D)>
    <DXDisplayName(GetType(tUctZavVykazJU), "EcoSunDataRes", "CestaNaUlozenieXML", "Cesta na uloženie XML")>
    Public Property CestaNaUlozenieXML As String
        Get
            Return _CestaNaUlozenieXML
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("CestaNaUlozenieXML", _CestaNaUlozenieXML, value)
        End Set
    End Property

    ''' <summary>
    ''' Public, non-stored flag. It is not read or written by the code in this class.
    ''' </summary>
    <NonPersistent>
    Public TrebaNapocet As Boolean = False


#End Region
    ''' <summary>
    ''' XPO calls this after each property change. The override keeps the previous period in step
    ''' with the current one and recomputes all totals after any Decimal change.
    ''' </summary>
    Protected Overrides Sub OnChanged(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)
        MyBase.OnChanged(propertyName, oldValue, newValue)
        ' Example: setting MesOD = 4 and RokOD = 2024 gives MesODp = 4 and RokODp = 2023. Those
        ' four assignments change Integer properties whose names are not in this test, so they do
        ' not loop back here.
        If propertyName = "MesOD" Or propertyName = "MesDO" Or propertyName = "RokOD" Or propertyName = "RokDO" Then
            MesODp = MesOD
            MesDOp = MesDO
            RokODp = RokOD - 1
            RokDOp = RokDO - 1
            ' EndEdit closes any pending IEditableObject edit on the object after the derived
            ' fields have been written.
            Me.EndEdit()
        End If
        ' Every Decimal property qualifies, including the totals that the recomputation writes
        ' itself. Without the flag, each assignment inside PrepocetTabulky would start another
        ' recomputation from within the first one. During NapocetzHK the flag is False, so each
        ' individual assignment there also triggers a full recomputation.
        If TypeOf newValue Is Decimal Then
            If Not BeziPrepocet Then
                PrepocetDP(False)
            End If
        End If
    End Sub

    ''' <summary>
    ''' True only while PrepocetDP is running. It is checked in OnChanged to stop nested
    ''' recomputations.
    ''' </summary>
    Private BeziPrepocet As Boolean
    ''' <summary>
    ''' Sets the guard, runs the table recomputation and clears the guard, so the totals written
    ''' inside do not trigger it again.
    ''' </summary>
    Private Sub PrepocetDP(PrepisatSucty As Boolean)
        BeziPrepocet = True
        PrepocetTabulky()
        BeziPrepocet = False
        Me.EndEdit()
    End Sub

    ''' <summary>
    ''' The order matters. Rows 04 and 11 must exist before row 12, rows 04 and 09 before row 15,
    ''' and rows 15 and 20 before row 21. A reordered step would read a stale total.
    ''' </summary>
    Private Sub PrepocetTabulky()
        ' Income total for page 2. This and the next two lines use no previous or current column
        ' split.
        Me.S02r04prijmyCelkom = S02r01PredajTovaru + S02r02PredajVyrobkov + S02r03ostatnePrijmy
        Me.S02r11vydavkyCelkom = S02r05zasoby + S02r06sluzby + S02r07mzdy + S02r08poistne + S02r09socFond + S02r10vydavky
        ' Example: income 160 and expenses 200 give −40.
        Me.S02r12rozdielPV = S02r04prijmyCelkom - S02r11vydavkyCelkom
        Me.EndEdit()

        ' Stock total per column is material + goods + products.
        Me.S03r04pzasobyCelkom = Me.S03r05pmaterial + Me.S03r06ptovar + Me.S03r07pvyrobky
        Me.S03r04bzasobyCelkom = Me.S03r05bmaterial + Me.S03r06btovar + Me.S03r07bvyrobky

        ' Financial total per column is cash + bank accounts + financial assets.
        Me.S03r09pfinancnyCelkom = Me.S03r10ppeniaze + Me.S03r11pucty + Me.S03r12pfinMaj
        Me.S03r09bfinancnyCelkom = Me.S03r10bpeniaze + Me.S03r11bucty + Me.S03r12bfinMaj

        ' Asset total in this method adds rows 01, 02, 03, 04, 08, 09, 13 and 14 of the previous
        ' column.
        Me.S03r15pmajetokCelkom = Me.S03r01pnehmotnyMajetok + Me.S03r02phmotnyMajetok + Me.S03r03pfinancnyMajetok +
            Me.S03r04pzasobyCelkom + Me.S03r08ppohladavky + Me.S03r09pfinancnyCelkom + Me.S03r13ppriebeznePolozky +
            Me.S03r14popravnePolozky

        ' Same formula for the current column.
        Me.S03r15bmajetokCelkom = Me.S03r01bnehmotnyMajetok + Me.S03r02bhmotnyMajetok + Me.S03r03bfinancnyMajetok +
            Me.S03r04bzasobyCelkom + Me.S03r08bpohladavky + Me.S03r09bfinancnyCelkom + Me.S03r13bpriebeznePolozky +
            Me.S03r14bopravnePolozky
        Me.EndEdit()
        ' Liabilities per column are reserves + payables + loans + adjustment.
        Me.S03r20pzavazkyCelkom = Me.S03r16prezervy + Me.S03r17pzavazky + Me.S03r18puvery + Me.S03r19popravnaPolozka
        Me.S03r20bzavazkyCelkom = Me.S03r16brezervy + Me.S03r17bzavazky + Me.S03r18buvery + Me.S03r19bopravnaPolozka
        ' Example: total assets 5000 and total liabilities 3200 give a difference of 1800.
        Me.S03r21prozdielMajetokZavazky = Me.S03r15pmajetokCelkom - Me.S03r20pzavazkyCelkom
        Me.S03r21brozdielMajetokZavazky = Me.S03r15bmajetokCelkom - Me.S03r20bzavazkyCelkom

        Me.EndEdit()
    End Sub

    ''' <summary>
    ''' Public entry point for filling the statement from the books. The last step, PrepocetDP,
    ''' reapplies the PrepocetTabulky formulas to every total, so those formulas decide the final
    ''' totals.
    ''' </summary>
    Public Sub NapocetzHK()
        NapocetzPenaznehoDennika()
        PrepocetDP(False)
    End Sub

    Private PocetDeti As Integer = 0
    Private PercZakl As Integer = 0

    Private Sub NapocetzPenaznehoDennika()
        Dim lOd As Date = CDate("01." + Me.MesOD.ToString + "." + Me.RokOD.ToString)
        Dim lDo As Date
        If Me.MesDO = 12 Then
            lDo = CDate("31.12." & Me.RokDO.ToString)
        Else
            lDo = CDate("01." + (Me.MesDO + 1).ToString + "." + Me.RokDO.ToString).AddDays(-1)
        End If

        ' DajUowPred returns Nothing when there is no previous year. Each fill helper then leaves
        ' its previous-column fields unchanged, except NapocetSklad, which sets the previous stock
        ' rows to zero.
        Dim lUowPred = DajUowPred()

        ' NapocetSklad runs before Sucty because Sucty reads the stock totals it writes.
        NapocetPrijmyVydavkyPD()
        NapocetSklad(lUowPred)
        NapocetPohladavkyZavazky(lUowPred)
        NapocetPokladnaBanka(lUowPred)
        NapocetMajetok(lUowPred)
        ' Combines the filled rows into the financial, asset, liability and difference totals
        ' before NapocetzHK runs the final recomputation.
        Sucty()
    End Sub

    ''' <summary>
    ''' Takes the intangible and tangible asset values for both columns from the annual depreciation
    ''' data. It then zeroes the rows for adjustments and financial assets, and rounds the asset
    ''' rows to whole units.
    ''' </summary>
    Private Sub NapocetMajetok(UowPred As UnitOfWorkEcoSun)
        Me.S03r01bnehmotnyMajetok = DajStavMajetku(Me.Uow, Me.RokDO, Me.MesDO, eMajetokTyp.Nehmotný)
        If UowPred IsNot Nothing Then
            ' The previous column is read from the previous year's unit of work at the previous
            ' period end.
            Me.S03r01pnehmotnyMajetok = DajStavMajetku(UowPred, Me.RokDOp, Me.MesDOp, eMajetokTyp.Nehmotný)
        End If

        Me.S03r02bhmotnyMajetok = DajStavMajetku(Me.Uow, Me.RokDO, Me.MesDO, eMajetokTyp.Hmotný)
        If UowPred IsNot Nothing Then
            Me.S03r02phmotnyMajetok = DajStavMajetku(UowPred, Me.RokDOp, Me.MesDOp, eMajetokTyp.Hmotný)
        End If

        ' These pairs receive a fixed zero each time the fill runs, so any value entered before is
        ' overwritten.
        Me.S03r14popravnePolozky = 0
        Me.S03r14bopravnePolozky = 0


        Me.S03r19popravnaPolozka = 0
        Me.S03r19bopravnaPolozka = 0


        Me.S03r03pfinancnyMajetok = 0
        Me.S03r03bfinancnyMajetok = 0

        Me.S03r12pfinMaj = 0
        Me.S03r12bfinMaj = 0

        ' Math.Round with zero digits uses the .NET default of rounding a midpoint to the even
        ' neighbour. For example, 2.5 becomes 2 and 3.5 becomes 4.
        Me.S03r01bnehmotnyMajetok = Math.Round(Me.S03r01bnehmotnyMajetok, 0)
        Me.S03r01pnehmotnyMajetok = Math.Round(Me.S03r01pnehmotnyMajetok, 0)
        Me.S03r02bhmotnyMajetok = Math.Round(Me.S03r02bhmotnyMajetok, 0)
        Me.S03r02phmotnyMajetok = Math.Round(Me.S03r02phmotnyMajetok, 0)
    End Sub

    ''' <summary>
    ''' Sums the tax residual value of the annual depreciation rows for year lrokDO whose asset card
    ''' has the given type. It then pro-rates the sum by the months elapsed, as (sum / 12) × months.
    ''' </summary>
    Private Function DajStavMajetku(uow As UnitOfWorkEcoSun, lrokDO As Integer, lmesDO As Integer, typ As eMajetokTyp) As Decimal
        Dim lMajetok = (From s In uow.Query(Of tOdpisRocnyMajetok)() Where s.Rok = lrokDO And s.Karta.Typ = typ Select s.ZostatokDanovy).Sum
        ' Ak je dano, tak lMajetok prepocitam na pomer 
        Dim lObdobie As Integer
        ' Reads whether the fiscal year of the unit of work passed in is calendar-based. For the
        ' previous column, that is the previous year's setting.
        If uow.AplikaciaData.ROT.AppRok.JeKalendarny Then
            ' Example: a yearly sum of 12000 with lmesDO = 6 gives 6000. If lmesDO is 0, the full
            ' yearly sum is kept.
            If lmesDO > 0 Then lMajetok = (lMajetok / 12) * lmesDO
        Else
            ' For a non-calendar year, the last day of the month is mapped to a period number of
            ' the fiscal year, and that number replaces the month count. If the lookup fails or
            ' yields 0, the full sum is returned.
            Dim lDatumStav As New Date(lrokDO, lmesDO, Date.DaysInMonth(lrokDO, lmesDO))
            If uow.AplikaciaData.ROT.AppRok.TryObdobieZDatumu(lDatumStav, lObdobie) Then
                If lObdobie > 0 Then lMajetok = (lMajetok / 12) * lObdobie
            End If
        End If
        Return lMajetok
    End Function

    ''' <summary>
    ''' Returns a unit of work for the year before the current one, or Nothing when that year cannot
    ''' be found.
    ''' </summary>
    Private Function DajUowPred() As UnitOfWorkEcoSun
        If Uow.AplikaciaData.ROT.AppRok.JeKalendarny Then
            Dim lUow As UnitOfWorkEcoSun = Nothing
            ' In calendar mode, the year is found by the calendar year in which its end date
            ' falls, matched to RokDOp. FirstOrDefault gives Nothing when no such year exists, and
            ' applies no ordering if several match.
            Dim lNazov As String = (From r In New XPQuery(Of tUctovnyRok)(Uow) Where r.Koniec.Year = RokDOp Select r.Nazov).FirstOrDefault
            If lNazov IsNot Nothing Then
                lUow = DatoveFunkcieEcosun.DajUowRoka(lNazov, Uow, False, "1")
            End If
            Return lUow
        Else
            ' In non-calendar mode, the predecessor comes from the application's year list rather
            ' than from a query.
            Dim lRok As AppRok = Uow.AplikaciaData.ROTDict.PredoslyRok(Uow.AplikaciaData.ROT.AppRok)
            If lRok Is Nothing Then
                Return Nothing
            Else
                Return DatoveFunkcieEcosun.DajUowRoka(lRok.Rok, Uow, False, "1")
            End If
        End If
    End Function
    ''' <summary>
    ''' Derives the financial, asset, liability and difference totals after the fill. Its asset
    ''' total adds rows 01, 02, 03, 04, 08, 13 and 14 of each column.
    ''' </summary>
    Private Sub Sucty()
        Me.S03r09pfinancnyCelkom = Me.S03r10ppeniaze + Me.S03r11pucty + Me.S03r12pfinMaj
        Me.S03r09bfinancnyCelkom = Me.S03r10bpeniaze + Me.S03r11bucty + Me.S03r12bfinMaj

        ' Row 04 has already been set by NapocetSklad, and rows 13 and 14 by NapocetPokladnaBanka
        ' and NapocetMajetok.
        Me.S03r15pmajetokCelkom = Me.S03r01pnehmotnyMajetok + Me.S03r02phmotnyMajetok + Me.S03r03pfinancnyMajetok +
                    Me.S03r04pzasobyCelkom + Me.S03r08ppohladavky + Me.S03r13ppriebeznePolozky +
                    Me.S03r14popravnePolozky

        Me.S03r15bmajetokCelkom = Me.S03r01bnehmotnyMajetok + Me.S03r02bhmotnyMajetok + Me.S03r03bfinancnyMajetok +
        Me.S03r04bzasobyCelkom + Me.S03r08bpohladavky + Me.S03r13bpriebeznePolozky +
        Me.S03r14bopravnePolozky

        ' Liabilities add reserves, payables, loans and adjustment, the same formula as
        ' PrepocetTabulky.
        Me.S03r20pzavazkyCelkom = Me.S03r16prezervy + Me.S03r17pzavazky + Me.S03r18puvery + Me.S03r19popravnaPolozka
        Me.S03r20bzavazkyCelkom = Me.S03r16brezervy + Me.S03r17bzavazky + Me.S03r18buvery + Me.S03r19bopravnaPolozka
        Me.S03r21prozdielMajetokZavazky = Me.S03r15pmajetokCelkom - Me.S03r20pzavazkyCelkom
        Me.S03r21brozdielMajetokZavazky = Me.S03r15bmajetokCelkom - Me.S03r20bzavazkyCelkom

    End Sub

    ''' <summary>
    ''' Cash agendas (code 1) and code-4 agendas count every balance. Bank agendas (code 2) are
    ''' split by sign: positive closing balances go to bank accounts and negative ones to loans.
    ''' Each current field uses the current period and unit of work, and each previous field uses
    ''' the "p" period and UowPred.
    ''' </summary>
    Private Sub NapocetPokladnaBanka(UowPred As UnitOfWorkEcoSun)
        Me.S03r10bpeniaze = DajZostatokPokladnaBanka(1, Me.Uow, Me.MesDO, Me.MesOD, Me.RokDO, Me.RokOD, eAkeZostatky.Vsetky)
        If UowPred IsNot Nothing Then
            Me.S03r10ppeniaze = DajZostatokPokladnaBanka(1, UowPred, Me.MesDOp, Me.MesODp, Me.RokDOp, Me.RokODp, eAkeZostatky.Vsetky)
        End If
        Me.S03r11bucty = DajZostatokPokladnaBanka(2, Me.Uow, Me.MesDO, Me.MesOD, Me.RokDO, Me.RokOD, eAkeZostatky.Kladné)
        If UowPred IsNot Nothing Then
            Me.S03r11pucty = DajZostatokPokladnaBanka(2, UowPred, Me.MesDOp, Me.MesODp, Me.RokDOp, Me.RokODp, eAkeZostatky.Kladné)
        End If
        Me.S03r13bpriebeznePolozky = DajZostatokPriebeznaPolozka(4, Me.Uow, Me.MesDO, Me.MesOD, Me.RokDO, Me.RokOD, eAkeZostatky.Vsetky)
        If UowPred IsNot Nothing Then
            Me.S03r13ppriebeznePolozky = DajZostatokPriebeznaPolozka(4, UowPred, Me.MesDOp, Me.MesODp, Me.RokDOp, Me.RokODp, eAkeZostatky.Vsetky)
        End If

        ' Negative balances are summed as negative numbers and then multiplied by −1. For example,
        ' −300 becomes 300 in the loans row.
        Me.S03r18buvery = -1 * DajZostatokPokladnaBanka(2, Me.Uow, Me.MesDO, Me.MesOD, Me.RokDO, Me.RokOD, eAkeZostatky.Záporné)
        If UowPred IsNot Nothing Then
            Me.S03r18puvery = -1 * DajZostatokPokladnaBanka(2, UowPred, Me.MesDOp, Me.MesODp, Me.RokDOp, Me.RokODp, eAkeZostatky.Záporné)
        End If
        ' All eight rows are rounded to whole units after filling, using midpoint-to-even
        ' rounding.
        Me.S03r10bpeniaze = Math.Round(Me.S03r10bpeniaze, 0)
        Me.S03r10ppeniaze = Math.Round(Me.S03r10ppeniaze, 0)
        Me.S03r11bucty = Math.Round(Me.S03r11bucty, 0)
        Me.S03r11pucty = Math.Round(Me.S03r11pucty, 0)
        Me.S03r13bpriebeznePolozky = Math.Round(Me.S03r13bpriebeznePolozky, 0)
        Me.S03r13ppriebeznePolozky = Math.Round(Me.S03r13ppriebeznePolozky, 0)
        Me.S03r18buvery = Math.Round(Me.S03r18buvery, 0)
        Me.S03r18puvery = Math.Round(Me.S03r18puvery, 0)
    End Sub

    ''' <summary>
    ''' Returns the closing balance of the money agendas with Kod = pokladna. For each agenda, the
    ''' balance is its opening state PocStav plus the sum of receipts minus expenditures of the
    ''' documents dated in the period. Agendas without documents in the period contribute their
    ''' PocStav. AkeZostatky chooses whether all balances count, or only positive or only negative
    ''' ones.
    ''' </summary>
    Private Function DajZostatokPokladnaBanka(pokladna As Integer, luow As UnitOfWorkEcoSun, mesDO As Integer, mesOD As Integer, rokDO As Integer, rokOD As Integer, AkeZostatky As eAkeZostatky) As Decimal
        ' Last day of the end month comes from DaysInMonth. For example, February 2024 gives the
        ' 29th.
        Dim lDatumDO As New Date(rokDO, mesDO, Date.DaysInMonth(rokDO, mesDO))
        Dim lDatumOD As New Date(rokOD, mesOD, 1)

        ' Comparing Datum.Date drops the time of day, so documents on the last day count whatever
        ' their time. Documents flagged Nezaradeny are left out. Grouping is by agenda and its
        ' opening state, so each group yields one PocStav and one net movement.
        Dim lSumaVsetky = (From hk In luow.Query(Of tPenaznyDennikDoklad)() Where
                               hk.AgendaDennik.Kod = pokladna And
                               hk.Datum.Date <= lDatumDO And
                               hk.Datum.Date >= lDatumOD And
                               hk.Nezaradeny = False
                           Group By hk.AgendaDennik, AgendaPocStav = hk.AgendaDennik.PocStav
                           Into g = Group
                           Select Agenda = AgendaDennik, PocStav = AgendaPocStav, Suma = g.Sum(Function(x) x.Prijem - x.Vydaj)).ToList

        Dim lVsetkyAgendaDneniky As IQueryable(Of tAgendaPenaznyDennik) = (From hk In luow.Query(Of tAgendaPenaznyDennik)() Where
                                                             hk.Kod = pokladna)
        ' Records the agendas already counted through their documents, so the second loop adds
        ' only the opening state of agendas without documents and counts none twice.
        Dim lCheckagenda As New List(Of tAgendaPenaznyDennik)
        Dim lZostatokDoAgendy As Decimal = 0
        ' Example: agenda A opens at 1000 with net movement −1500, giving −500. Agenda B opens at
        ' 200 with no documents. Kladné gives 200, Záporné gives −500, and Vsetky gives −300.
        For Each lcheck In lSumaVsetky
            If AkeZostatky = eAkeZostatky.Kladné Then
                ' With Kladné, a balance of zero or below adds nothing.
                lZostatokDoAgendy += If(lcheck.PocStav + lcheck.Suma > 0, lcheck.PocStav + lcheck.Suma, 0)
            ElseIf AkeZostatky = eAkeZostatky.Záporné Then
                lZostatokDoAgendy += If(lcheck.PocStav + lcheck.Suma < 0, lcheck.PocStav + lcheck.Suma, 0)
            ElseIf AkeZostatky = eAkeZostatky.Vsetky Then
                lZostatokDoAgendy += lcheck.PocStav + lcheck.Suma
            End If
            lCheckagenda.Add(lcheck.Agenda)
        Next
        ' Second pass over every agenda with the same code, including agendas that had no
        ' documents in the period.
        For Each lagenda In lVsetkyAgendaDneniky
            If Not lCheckagenda.Contains(lagenda) Then
                ' Agendas without documents follow the same sign filter, applied to their opening
                ' state alone.
                If AkeZostatky = eAkeZostatky.Kladné AndAlso lagenda.PocStav > 0 Then
                    lZostatokDoAgendy += lagenda.PocStav
                ElseIf AkeZostatky = eAkeZostatky.Záporné AndAlso lagenda.PocStav < 0 Then
                    lZostatokDoAgendy += lagenda.PocStav
                ElseIf AkeZostatky = eAkeZostatky.Vsetky Then
                    lZostatokDoAgendy += lagenda.PocStav
                End If
            End If
        Next

        Return lZostatokDoAgendy
    End Function

    ''' <summary>
    ''' Current figures are read at the end of MesDO/RokDO from the current unit of work, and
    ''' previous figures at the "p" period end from UowPred. All four are then rounded to whole
    ''' units.
    ''' </summary>
    Private Sub NapocetPohladavkyZavazky(UowPred As UnitOfWorkEcoSun)
        ' Receivables and payables both come from saldo items, split by eTypNorritec.
        Me.S03r08bpohladavky = DajStavNorritec(Me.Uow, Me.RokDO, Me.MesDO, eTypNorritec.Pohľadávky)
        If UowPred IsNot Nothing Then
            Me.S03r08ppohladavky = DajStavNorritec(UowPred, Me.RokDOp, Me.MesDOp, eTypNorritec.Pohľadávky)
        End If
        Me.S03r17bzavazky = DajStavNorritec(Me.Uow, Me.RokDO, Me.MesDO, eTypNorritec.Záväzky)
        If UowPred IsNot Nothing Then
            Me.S03r17pzavazky = DajStavNorritec(UowPred, Me.RokDOp, Me.MesDOp, eTypNorritec.Záväzky)
        End If
        Me.S03r08bpohladavky = Math.Round(Me.S03r08bpohladavky, 0)
        Me.S03r08ppohladavky = Math.Round(Me.S03r08ppohladavky, 0)
        Me.S03r17bzavazky = Math.Round(Me.S03r17bzavazky, 0)
        Me.S03r17pzavazky = Math.Round(Me.S03r17pzavazky, 0)
    End Sub

    ''' <summary>
    ''' Sums the Rozdiel of every saldo item dated on or before the last day of the given month
    ''' whose saldo has the requested type. There is no lower date bound, so the result is a running
    ''' balance, not a movement for the period.
    ''' </summary>
    Private Function DajStavNorritec(lUow As UnitOfWorkEcoSun, lRokDO As Integer, lMesDO As Integer, Typ As eTypNorritec) As Decimal

        Dim lStav As Decimal
        ' Example: lRokDO = 2023 and lMesDO = 6 give 30 June 2023 as the cut-off.
        Dim lDatumDO As New Date(lRokDO, lMesDO, Date.DaysInMonth(lRokDO, lMesDO))
        If lUow.AplikaciaData.ROT.AppRok.JeKalendarny Then
            lStav = (From s In lUow.Query(Of tSaldoPol) Where s.Datum.Date <= lDatumDO And s.Saldo.Typ = Typ Select s.Rozdiel).Sum()
        Else
            lStav = (From s In lUow.Query(Of tSaldoPol) Where s.Datum.Date <= lDatumDO And s.Saldo.Typ = Typ Select s.Rozdiel).Sum()
        End If
        Return lStav

    End Function


    ''' <summary>
    ''' Selects the stock card value column by month number, "A_Hodnota" followed by two digits. For
    ''' example, MesDO = 3 gives "A_Hodnota03". Material, goods and product values are then summed
    ''' for the current column from Me.Uow and for the previous column from UowPred.
    ''' </summary>
    Private Sub NapocetSklad(UowPred As UnitOfWorkEcoSun)

        Dim lMesOD As String = Me.MesOD.ToString("D2")
        Dim lMesDO As String = Me.MesDO.ToString("D2")
        ' For a non-calendar year, the calendar month is replaced by the period number of the
        ' fiscal year that contains the month's last day. If that lookup fails, the column becomes
        ' "A_Hodnota00".
        If Not Me.Uow.AplikaciaData.ROT.AppRok.JeKalendarny Then
            Dim lDatumObdobieDO As New Date(Me.RokDO, Me.MesDO, Date.DaysInMonth(Me.RokDO, Me.MesDO))
            Dim lObdobie As Integer
            If Me.Uow.AplikaciaData.ROT.AppRok.TryObdobieZDatumu(lDatumObdobieDO, lObdobie) Then
                lMesDO = lObdobie.ToString("D2")
            Else
                lMesDO = "00"
            End If
        End If


        Dim lMesODp As String = Me.MesODp.ToString("D2")
        Dim lMesDOp As String = Me.MesDOp.ToString("D2")
        ' The previous column follows the previous unit of work's own fiscal-year setting, using
        ' the "p" end month and year.
        If UowPred IsNot Nothing AndAlso Not UowPred.AplikaciaData.ROT.AppRok.JeKalendarny Then
            Dim lDatumObdobieDO As New Date(Me.RokDOp, Me.MesDOp, Date.DaysInMonth(Me.RokDOp, Me.MesDOp))
            Dim lObdobie As Integer
            If UowPred.AplikaciaData.ROT.AppRok.TryObdobieZDatumu(lDatumObdobieDO, lObdobie) Then
                lMesDOp = lObdobie.ToString("D2")
            Else
                lMesDOp = "00"
            End If
        End If

        Dim lHodnotaDo As String
        lHodnotaDo = "A_Hodnota" & lMesDO
        ' Each call sums the selected column over all stock cards of one type.
        Me.S03r05bmaterial = DajHodnotuSkladu(Me.Uow, lHodnotaDo, eTypKarty.Materiál)
        Me.S03r06btovar = DajHodnotuSkladu(Me.Uow, lHodnotaDo, eTypKarty.Tovar)
        Me.S03r07bvyrobky = DajHodnotuSkladu(Me.Uow, lHodnotaDo, eTypKarty.Výrobok)
        Me.S03r04bzasobyCelkom = Me.S03r05bmaterial + Me.S03r06btovar + Me.S03r07bvyrobky

        If UowPred IsNot Nothing Then
            lHodnotaDo = "A_Hodnota" & lMesDOp
            Me.S03r05pmaterial = DajHodnotuSkladu(UowPred, lHodnotaDo, eTypKarty.Materiál)
            Me.S03r06ptovar = DajHodnotuSkladu(UowPred, lHodnotaDo, eTypKarty.Tovar)
            Me.S03r07pvyrobky = DajHodnotuSkladu(UowPred, lHodnotaDo, eTypKarty.Výrobok)
        Else
            Me.S03r05pmaterial = 0
            Me.S03r06ptovar = 0
            Me.S03r07pvyrobky = 0
        End If
        Me.S03r04pzasobyCelkom = Me.S03r05pmaterial + Me.S03r06ptovar + Me.S03r07pvyrobky
        ' The parts are rounded first and the total is then rebuilt from them, so the total always
        ' equals the sum of the shown rows. For example, 10.4 three times gives a total of 30, not
        ' a rounded 31.
        Me.S03r05bmaterial = Math.Round(Me.S03r05bmaterial, 0)
        Me.S03r06btovar = Math.Round(Me.S03r06btovar, 0)
        Me.S03r07bvyrobky = Math.Round(Me.S03r07bvyrobky, 0)
        Me.S03r04bzasobyCelkom = Me.S03r05bmaterial + Me.S03r06btovar + Me.S03r07bvyrobky

        Me.S03r05pmaterial = Math.Round(Me.S03r05pmaterial, 0)
        Me.S03r06ptovar = Math.Round(Me.S03r06ptovar, 0)
        Me.S03r07pvyrobky = Math.Round(Me.S03r07pvyrobky, 0)
        Me.S03r04pzasobyCelkom = Me.S03r05pmaterial + Me.S03r06ptovar + Me.S03r07pvyrobky
    End Sub

    ''' <summary>
    ''' Evaluates the aggregate Sum over the tKartaSkladova property named by HodnotaDo, restricted
    ''' to cards of the given type. The name is inserted into the criteria text as is, so it must
    ''' match a property of the class. If Evaluate returns Nothing, CDec turns it into 0.
    ''' </summary>
    Private Function DajHodnotuSkladu(uow As UnitOfWorkEcoSun, HodnotaDo As String, typ As eTypKarty) As Decimal
        Dim lSuma As Decimal = CDec(uow.Evaluate(GetType(tKartaSkladova), CriteriaOperator.Parse(String.Format("Sum({0})", HodnotaDo)), CriteriaOperator.Parse("Typ = ?", typ)))
        Return lSuma
    End Function
    ''' <summary>
    ''' Fills the description, statement year, identification, address and NACE code from the
    ''' own-organization record. With nasilu True every field is overwritten; otherwise only empty
    ''' fields are filled.
    ''' </summary>
    Public Sub VyplnFirmuAdresu(nasilu As Boolean)
        If Me.Popis.IsEmpty Then Me.Popis = "Účtovná závierka za rok " & Uow.AplikaciaDataEcoSun.Rok

        If Me.Uow.AplikaciaData.ROT.AppRok.JeKalendarny Then
            Me.RokUZ = Uow.AplikaciaDataEcoSun.Rok
        Else
            ' A DatumUctZav equal to Nothing, the default Date, counts as not entered, and the
            ' year of the fiscal year's end is used. For example, a set date of 30.6.2024 gives
            ' 2024.
            Me.RokUZ = If(Me.DatumUctZav = Nothing, Me.Uow.AplikaciaData.ROT.AppRok.RokuKoniec.Year, Me.DatumUctZav.Year)
        End If
        Dim firma As tOrganizacia = VlastnaOrganizacia
        ' The outer test selects fields to fill, and the inner test skips the assignment when no
        ' own organization exists. Or evaluates both operands, which is harmless here.
        If nasilu Or Me.S01DIC.IsEmpty Then If firma IsNot Nothing Then Me.S01DIC = firma.DIC
        If nasilu Or Me.S01ICO.IsEmpty Then If firma IsNot Nothing Then Me.S01ICO = firma.ICO
        If nasilu Or Me.S01nazov.IsEmpty Then If firma IsNot Nothing Then Me.S01nazov = firma.VlastnaOrganizacia.Nazov

        ' Address fields are touched only when the organization has a billing address. Without
        ' one, they keep their current values even when nasilu is True.
        If firma IsNot Nothing AndAlso firma.FakturacnaAdresa IsNot Nothing Then
            If nasilu Or Me.S01Ulica.IsEmpty Then Me.S01Ulica = firma.FakturacnaAdresa.Ulica
            If nasilu Or Me.S01SupisneCislo.IsEmpty Then
                ' When both house numbers are present they are joined with a slash, for example
                ' "1234/5". Otherwise they are concatenated, which leaves whichever of the two is
                ' filled.
                If firma.FakturacnaAdresa.Supisne.IsNotEmpty And firma.FakturacnaAdresa.Orientacne.IsNotEmpty Then
                    Me.S01SupisneCislo = firma.FakturacnaAdresa.Supisne & "/" & firma.FakturacnaAdresa.Orientacne
                Else
                    Me.S01SupisneCislo = firma.FakturacnaAdresa.Supisne & firma.FakturacnaAdresa.Orientacne
                End If
            End If
            If nasilu Or Me.S01psc.IsEmpty Then Me.S01psc = firma.FakturacnaAdresa.PSC
            If nasilu Or Me.S01obec.IsEmpty Then Me.S01obec = firma.FakturacnaAdresa.Mesto
            ' Phone and e-mail are copied only when those contact objects exist, so a missing
            ' contact leaves the field unchanged.
            If firma.Telefon IsNot Nothing Then
                If nasilu Or Me.S01telefon.IsEmpty Then Me.S01telefon = firma.Telefon.Cislo
            End If
            If firma.Mail IsNot Nothing Then
                If nasilu Or Me.S01email.IsEmpty Then Me.S01email = firma.Mail.Cislo

            End If
        End If
        ' The null-conditional operator yields Nothing when no NACE code is set. With nasilu True,
        ' that clears an existing value.
        If nasilu Or Me.S01SkNaceStr.IsEmpty Then Me.S01SkNaceStr = Uow.AplikaciaDataEcoSun.Nastavenia.Global.SkNaceFirmy?.Acronym

        Me.EndEdit()
    End Sub

    ''' <summary>
    ''' Selects which per-agenda closing balances DajZostatokPokladnaBanka adds: all of them, only
    ''' those above zero, or only those below zero.
    ''' </summary>
    Private Enum eAkeZostatky As Integer
        Vsetky = 0
        Kladné = 1
        Záporné = 2
    End Enum

End Class
