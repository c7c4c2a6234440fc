' Builds in-memory result collections for the saldo and general-ledger check, and defines the rows
' they hold. VytvorKolekciu checks the requested row type and works out the columns to display
' from that type's writable properties. When a DataTable is passed, it also fills the collection
' with one row per DataRow. Each column label is translated to a property name through
' ZdrojovePolia, and the column's type is checked against the member's type.
' tKontrolaSaldoHkRiadok holds the account and period fields shared by the two concrete row types,
' which add amounts per account and per partner. The collection's Reload does nothing, so rows
' added from the table stay in it.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Holds the label-to-property map and the collection factory. The map uses an ordinal comparer, so
''' a column label must match exactly in case and diacritics. It turns a label such as "Saldo PS"
''' into the XPO member name "SaldoPS". The label "Oid" maps to "PolozkaOid", so a source column
''' named Oid never reaches the row's own Oid. Some labels map to members that neither row type here
''' declares; these pass the lookup but fail the member check in VytvorKolekciu.
''' </summary>
Public Class KontrolaSaldoHkPrehlad

    '// Možnosti zdrojového poľa
    '
    Private Shared ReadOnly ZdrojovePolia As New Dictionary(Of String, String)(StringComparer.Ordinal) From {
        {"Účet", "Ucet"},
        {"Obdobie", "Obdobie"},
        {"UcetOid", "UcetOid"},
        {"Stav", "Stav"},
        {"Názov", "Nazov"},
        {"Saldo PS", "SaldoPS"},
        {"Denník PS", "DennikPS"},
        {"Saldo predpis", "SaldoPredpis"},
        {"Saldo úhrada", "SaldoUhrada"},
        {"Saldo MD", "SaldoMD"},
        {"Saldo Dal", "SaldoDal"},
        {"Denník MD", "DennikMD"},
        {"Denník Dal", "DennikDal"},
        {"Rozdiel MD", "RozdielMD"},
        {"Rozdiel Dal", "RozdielDal"},
        {"Rozdiel netto", "RozdielNetto"},
        {"Saldo KS", "SaldoKS"},
        {"Denník KS", "DennikKS"},
        {"Rozdiel KS", "RozdielKS"},
        {"HK MD", "HkMD"},
        {"HK Dal", "HkDal"},
        {"HK rozdiel MD", "HkRozdielMD"},
        {"HK rozdiel Dal", "HkRozdielDal"},
        {"Posun obdobia", "PosunObdobia"},
        {"Prvý rozdiel", "PrvyRozdiel"},
        {"Rozdiel", "Rozdiel"},
        {"OrganizaciaOid", "OrganizaciaOid"},
        {"Partner", "Partner"},
        {"Skupina", "Skupina"},
        {"VS", "VS"},
        {"Doklad", "Doklad"},
        {"Poznámka", "Poznamka"},
        {"OrganizaciaKluce", "OrganizaciaKluce"},
        {"Evidencia", "Evidencia"},
        {"Obdobie podľa dátumu", "ObdobiePodlaDatumu"},
        {"Dátum", "Datum"},
        {"MD", "MD"},
        {"Dal", "Dal"},
        {"Predpis", "Predpis"},
        {"Úhrada", "Uhrada"},
        {"Mena", "Mena"},
        {"MD CM", "MdCM"},
        {"Dal CM", "DalCM"},
        {"Oid", "PolozkaOid"},
        {"SaldoOid", "SaldoOid"},
        {"DennikOid", "DennikOid"},
        {"ZdrojOid", "ZdrojOid"},
        {"ZdrojTabulka", "ZdrojTabulka"},
        {"RokZdroja", "RokZdroja"},
        {"Kód", "Kod"},
        {"Závažnosť", "Zavaznost"},
        {"Popis", "Popis"},
        {"Suma", "Suma"},
        {"PohybOid", "PohybOid"}}

    ''' <summary>
    ''' Returns a collection of rows of type typ. It is empty when tabulka is Nothing; otherwise it
    ''' holds one new row per DataRow. In both cases DisplayablePropertiesSun is set first. A bad
    ''' type raises ArgumentException before any collection exists. An unknown or mistyped column
    ''' raises InvalidOperationException after the partly built collection has been disposed.
    ''' </summary>
    Public Shared Function VytvorKolekciu(
        ByVal uow As UnitOfWorkEcoSun, ByVal typ As Type, Optional ByVal tabulka As DataTable = Nothing) As XPCollectionSun

        ' Both conditions are needed. The base row class itself passes IsAssignableFrom, but it is
        ' MustInherit, and Activator.CreateInstance further down could not create it.
        If Not GetType(tKontrolaSaldoHkRiadok).IsAssignableFrom(typ) OrElse
            typ.IsAbstract Then Throw New ArgumentException("Neplatný typ riadka kontroly.", NameOf(typ))

        '// Výsledky majú neperzistentný typ
        '
        Dim classInfo As DevExpress.Xpo.Metadata.XPClassInfo
        classInfo = uow.GetClassInfo(typ)
        ' This check is based on XPO's own metadata for the type, not on the attribute on the
        ' class. Any type that XPO treats as persistent is refused, because these rows are never
        ' stored.
        If classInfo.IsPersistent Then Throw New ArgumentException("Riadok kontroly musí byť neperzistentný.", NameOf(typ))

        '// Zoznam viditeľných polí vo výsledkoch
        '
        Dim viditelnePolia() As String = (From pi In typ.GetProperties()
                                          Where pi.CanWrite AndAlso GetType(tKontrolaSaldoHkRiadok).IsAssignableFrom(pi.DeclaringType)
                                          Select pi.Name).ToArray()

        ' viditelnePolia keeps only writable properties declared on tKontrolaSaldoHkRiadok or a
        ' subclass. Members inherited from XpoEcoSun and the read-only LogString therefore drop
        ' out. afpp then keeps the XPO members whose names appear in that list, in the order
        ' classInfo.Members yields them.
        Dim afpp As IList(Of DevExpress.Xpo.Metadata.XPMemberInfo)
        afpp = _
            (From memberInfo As DevExpress.Xpo.Metadata.XPMemberInfo In classInfo.Members
             Where viditelnePolia.Contains(memberInfo.Name)).ToList()

        ' The displayable names are joined with semicolons. For example, three members Ucet,
        ' Obdobie and UcetOid give "Ucet;Obdobie;UcetOid".
        Dim kolekcia As New KolekciaVysledku(uow, typ)

        '// Zoznam viditeľných polí pre tabuľku
        kolekcia.DisplayablePropertiesSun =
                String.Join(";", afpp.Select(Function(x) x.Name))

        ' Without a table the caller gets an empty collection that already has its display list
        ' set.
        If tabulka Is Nothing Then Return kolekcia

        ' The Try wraps both passes, so any failure while mapping columns or filling rows reaches
        ' the Catch. There the collection is disposed and a plain Throw rethrows the original
        ' exception.
        Try
            ' The first pass resolves every column before any row object is created. An unusable
            ' column therefore stops the fill before a single row is built.
            Dim cielovePolia As New Dictionary(Of String, Metadata.XPMemberInfo)
            For Each stlpec As DataColumn In tabulka.Columns
                Dim cielovePole As String = Nothing
                ' The lookup is ordinal. "Ucet" written without the accent, or "účet" in lower
                ' case, counts as unknown and aborts the whole fill.
                If Not ZdrojovePolia.TryGetValue(stlpec.ColumnName, cielovePole) Then
                    Throw New InvalidOperationException("Neznáme pole výsledku: " & stlpec.ColumnName)
                End If
                Dim pole As Metadata.XPMemberInfo
                pole = classInfo.FindMember(cielovePole)
                ' Types are compared by identity, not by convertibility. An Obdobie column typed
                ' Int64 is rejected against the Integer member, and a Double column is rejected
                ' against any Decimal amount. A label whose mapped member the row type lacks, such
                ' as "Dátum" for either row type here, makes FindMember return Nothing and is
                ' rejected too.
                If pole Is Nothing OrElse Not pole.MemberType Is stlpec.DataType Then
                    Throw New InvalidOperationException("Nekompatibilné pole výsledku: " & stlpec.ColumnName)
                End If
                ' The member is cached under the column name, so the row loop needs only a
                ' dictionary lookup instead of calling FindMember for every cell.
                cielovePolia.Add(stlpec.ColumnName, pole)
            Next

            For Each riadok As DataRow In tabulka.Rows
                Dim riadkovaKontrola As tKontrolaSaldoHkRiadok
                ' Activator looks for a constructor that accepts uow as its only argument. Every
                ' concrete row type must keep such a constructor, or creation fails here and the
                ' collection is disposed.
                riadkovaKontrola = Activator.CreateInstance(typ, uow)
                ' Each row gets a fresh Guid as its key, because it has no stored record. Table
                ' values cannot replace it, since the "Oid" label maps to PolozkaOid.
                riadkovaKontrola.Oid = Guid.NewGuid()
                For Each stlpec As DataColumn In tabulka.Columns
                    ' DBNull in a cell is turned into Nothing, so the member receives Nothing and
                    ' never a DBNull object.
                    Dim hodnota As Object = If(riadok.IsNull(stlpec), Nothing, riadok(stlpec))
                    cielovePolia(stlpec.ColumnName).SetValue(riadkovaKontrola, hodnota)
                Next
                ' The row is only added to the in-memory collection. Nothing here saves it, and
                ' the type was already required to be non-persistent.
                kolekcia.Add(riadkovaKontrola)
            Next

            ' The column checks have already run, so a table with columns but zero rows also
            ' returns an empty collection with its display list set.
            Return kolekcia
        Catch
            ' The collection is never handed out on failure, so it is disposed here before the
            ' exception propagates.
            kolekcia.Dispose()
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Private collection type returned by VytvorKolekciu. It differs from XPCollectionSun only in
    ''' its Reload.
    ''' </summary>
    Private Class KolekciaVysledku
        Inherits XPCollectionSun

        Public Sub New(uow As UnitOfWorkEcoSun, typ As Type)
            MyBase.New(uow, typ, False)
        End Sub

        ''' <summary>
        ''' Does nothing, so a call to Reload leaves in place the rows that VytvorKolekciu added by
        ''' hand.
        ''' </summary>
        Public Overrides Sub Reload()
            '// Prázdna implementacia
        End Sub
    End Class

End Class

''' <summary>
''' Abstract base row with the account, period and account Oid that both concrete rows share. Its
''' properties count as displayable in VytvorKolekciu because their declaring type is this class.
''' </summary>
<NonPersistent>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Nie)>
<Aplikacia(eAplikaciaTyp.Kontroly)>
Public MustInherit Class tKontrolaSaldoHkRiadok
    Inherits XpoEcoSun

    ''' <summary>
    ''' VytvorKolekciu creates rows with the unit of work as the only constructor argument.
    ''' Subclasses must keep a constructor of this shape.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkSun)
        MyBase.New(session)
    End Sub

    Private _ucet As String
    <DXDisplayName(GetType(tKontrolaSaldoHkRiadok), "EcoSunDataRes", "Ucet", "Účet")>
    <ShowInGrid(InGrid.AISort)>
    Public Property Ucet() As String
        Get
            Return _ucet
        End Get
        Set(ByVal value As String)
            ' SetPropertyValue stores the value into the backing field and raises XPO's change
            ' notification. Every property in this file follows the same pattern.
            SetPropertyValue(Of String)(NameOf(Ucet), _ucet, value)
        End Set
    End Property

    Private _obdobie As Integer
    <DXDisplayName(GetType(tKontrolaSaldoHkRiadok), "EcoSunDataRes", "Obdobie", "Obdobie")>
    <ShowInGrid(InGrid.AISort)>
    Public Property Obdobie() As Integer
        Get
            Return _obdobie
        End Get
        Set(ByVal value As Integer)
            ' Obdobie is Integer, so a source column for "Obdobie" must have DataType Int32 to
            ' pass the exact type check.
            SetPropertyValue(Of Integer)(NameOf(Obdobie), _obdobie, value)
        End Set
    End Property

    Private _ucetOid As Guid
    <DXDisplayName(GetType(tKontrolaSaldoHkRiadok), "EcoSunDataRes", "UcetOid", "ID účtu")>
    <ShowInGrid(InGrid.Skryt)>
    Public Property UcetOid() As Guid
        Get
            Return _ucetOid
        End Get
        Set(ByVal value As Guid)
            ' The source column for UcetOid must be typed Guid. A string column holding Guid text
            ' fails the type check.
            SetPropertyValue(Of Guid)(NameOf(UcetOid), _ucetOid, value)
        End Set
    End Property

    <DXDisplayName(GetType(tKontrolaSaldoHkRiadok), "EcoSunDataRes", "LogString", "Identifikácia riadka")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' Example: Ucet "311" and Obdobie 3 give "311/3". An unset Ucet gives "/3", because &
            ' treats Nothing as an empty string.
            Return Ucet & "/" & Obdobie.ToString()
        End Get
    End Property

    ''' <summary>
    ''' Resource name used by the subclasses' DXDisplayName attributes. The base class's own
    ''' attributes spell out the same text instead of using it.
    ''' </summary>
    Protected Const DxdRes As String = "EcoSunDataRes"
End Class

''' <summary>
''' Result row per account and period. It adds a state and name, Saldo, Denník and HK amounts with
''' their differences, and two Boolean flags. All of these are filled only from the source table,
''' and nothing in this class computes them.
''' </summary>
<NonPersistent>
<NazovTabulky("Kontrola saldokonta a HK – účty a obdobia",
              "Kontrola saldokonta a HK – účty a obdobia")>
<VisibleForReport>
Public Class tKontrolaSaldoHkSuhrn
    Inherits tKontrolaSaldoHkRiadok

    Public Sub New(ByVal session As UnitOfWorkSun)
        MyBase.New(session)
    End Sub

    Private _stav As String
    ''' <summary>
    ''' Stav is declared separately in tKontrolaSaldoHkPartner. Each copy is still displayable,
    ''' because its declaring type is a subclass of the base row.
    ''' </summary>
    <DXDisplayName(GetType(tKontrolaSaldoHkSuhrn), DxdRes, "Stav", "Stav")>
    <ShowInGrid(InGrid.AISort)>
    Public Property Stav() As String
        Get
            Return _stav
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(Stav), _stav, value)
        End Set
    End Property

    Private _nazov As String
    <DXDisplayName(GetType(tKontrolaSaldoHkSuhrn), DxdRes, "Nazov", "Názov")>
    <ShowInGrid(InGrid.AISort)>
    Public Property Nazov() As String
        Get
            Return _nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(Nazov), _nazov, value)
        End Set
    End Property

    ''' <summary>
    ''' Every amount in this class is Decimal. Because of the exact type check in VytvorKolekciu,
    ''' the matching DataTable columns must be Decimal as well.
    ''' </summary>
    Private _saldoPS As Decimal
    <DXDisplayName(GetType(tKontrolaSaldoHkSuhrn), DxdRes, "SaldoPS", "Saldo PS")>
    <ShowInGrid(InGrid.AISort)>
    Public Property SaldoPS() As Decimal
        Get
            Return _saldoPS
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(SaldoPS), _saldoPS, value)
        End Set
    End Property

    Private _dennikPS As Decimal
    <DXDisplayName(GetType(tKontrolaSaldoHkSuhrn), DxdRes, "DennikPS", "Denník PS")>
    <ShowInGrid(InGrid.AISort)>
    Public Property DennikPS() As Decimal
        Get
            Return _dennikPS
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(DennikPS), _dennikPS, value)
        End Set
    End Property

    Private _saldoPredpis As Decimal
    <DXDisplayName(GetType(tKontrolaSaldoHkSuhrn), DxdRes, "SaldoPredpis", "Saldo predpis")>
    <ShowInGrid(InGrid.AISort)>
    Public Property SaldoPredpis() As Decimal
        Get
            Return _saldoPredpis
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(SaldoPredpis), _saldoPredpis, value)
        End Set
    End Property

    Private _saldoUhrada As Decimal
    <DXDisplayName(GetType(tKontrolaSaldoHkSuhrn), DxdRes, "SaldoUhrada", "Saldo úhrada")>
    <ShowInGrid(InGrid.AISort)>
    Public Property SaldoUhrada() As Decimal
        Get
            Return _saldoUhrada
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(SaldoUhrada), _saldoUhrada, value)
        End Set
    End Property

    Private _saldoMD As Decimal
    <DXDisplayName(GetType(tKontrolaSaldoHkSuhrn), DxdRes, "SaldoMD", "Saldo MD")>
    <ShowInGrid(InGrid.AISort)>
    Public Property SaldoMD() As Decimal
        Get
            Return _saldoMD
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(SaldoMD), _saldoMD, value)
        End Set
    End Property

    Private _saldoDal As Decimal
    <DXDisplayName(GetType(tKontrolaSaldoHkSuhrn), DxdRes, "SaldoDal", "Saldo Dal")>
    <ShowInGrid(InGrid.AISort)>
    Public Property SaldoDal() As Decimal
        Get
            Return _saldoDal
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(SaldoDal), _saldoDal, value)
        End Set
    End Property

    Private _dennikMD As Decimal
    <DXDisplayName(GetType(tKontrolaSaldoHkSuhrn), DxdRes, "DennikMD", "Denník MD")>
    <ShowInGrid(InGrid.AISort)>
    Public Property DennikMD() As Decimal
        Get
            Return _dennikMD
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(DennikMD), _dennikMD, value)
        End Set
    End Property

    Private _dennikDal As Decimal
    <DXDisplayName(GetType(tKontrolaSaldoHkSuhrn), DxdRes, "DennikDal", "Denník Dal")>
    <ShowInGrid(InGrid.AISort)>
    Public Property DennikDal() As Decimal
        Get
            Return _dennikDal
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(DennikDal), _dennikDal, value)
        End Set
    End Property

    Private _rozdielMD As Decimal
    <DXDisplayName(GetType(tKontrolaSaldoHkSuhrn), DxdRes, "RozdielMD", "Rozdiel MD")>
    <ShowInGrid(InGrid.AISort)>
    Public Property RozdielMD() As Decimal
        Get
            Return _rozdielMD
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(RozdielMD), _rozdielMD, value)
        End Set
    End Property

    Private _rozdielDal As Decimal
    <DXDisplayName(GetType(tKontrolaSaldoHkSuhrn), DxdRes, "RozdielDal", "Rozdiel Dal")>
    <ShowInGrid(InGrid.AISort)>
    Public Property RozdielDal() As Decimal
        Get
            Return _rozdielDal
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(RozdielDal), _rozdielDal, value)
        End Set
    End Property

    ''' <summary>
    ''' RozdielNetto shares its label "Rozdiel netto" with the partner row. One column name can
    ''' therefore fill either row type, as long as that type declares the member.
    ''' </summary>
    Private _rozdielNetto As Decimal
    <DXDisplayName(GetType(tKontrolaSaldoHkSuhrn), DxdRes, "RozdielNetto", "Rozdiel netto")>
    <ShowInGrid(InGrid.AISort)>
    Public Property RozdielNetto() As Decimal
        Get
            Return _rozdielNetto
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(RozdielNetto), _rozdielNetto, value)
        End Set
    End Property

    Private _saldoKS As Decimal
    <DXDisplayName(GetType(tKontrolaSaldoHkSuhrn), DxdRes, "SaldoKS", "Saldo KS")>
    <ShowInGrid(InGrid.AISort)>
    Public Property SaldoKS() As Decimal
        Get
            Return _saldoKS
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(SaldoKS), _saldoKS, value)
        End Set
    End Property

    Private _dennikKS As Decimal
    <DXDisplayName(GetType(tKontrolaSaldoHkSuhrn), DxdRes, "DennikKS", "Denník KS")>
    <ShowInGrid(InGrid.AISort)>
    Public Property DennikKS() As Decimal
        Get
            Return _dennikKS
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(DennikKS), _dennikKS, value)
        End Set
    End Property

    Private _rozdielKS As Decimal
    <DXDisplayName(GetType(tKontrolaSaldoHkSuhrn), DxdRes, "RozdielKS", "Rozdiel KS")>
    <ShowInGrid(InGrid.AISort)>
    Public Property RozdielKS() As Decimal
        Get
            Return _rozdielKS
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(RozdielKS), _rozdielKS, value)
        End Set
    End Property

    Private _hkMD As Decimal
    <DXDisplayName(GetType(tKontrolaSaldoHkSuhrn), DxdRes, "HkMD", "HK MD")>
    <ShowInGrid(InGrid.AISort)>
    Public Property HkMD() As Decimal
        Get
            Return _hkMD
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(HkMD), _hkMD, value)
        End Set
    End Property

    Private _hkDal As Decimal
    <DXDisplayName(GetType(tKontrolaSaldoHkSuhrn), DxdRes, "HkDal", "HK Dal")>
    <ShowInGrid(InGrid.AISort)>
    Public Property HkDal() As Decimal
        Get
            Return _hkDal
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(HkDal), _hkDal, value)
        End Set
    End Property

    Private _hkRozdielMD As Decimal
    <DXDisplayName(GetType(tKontrolaSaldoHkSuhrn), DxdRes, "HkRozdielMD", "HK rozdiel MD")>
    <ShowInGrid(InGrid.AISort)>
    Public Property HkRozdielMD() As Decimal
        Get
            Return _hkRozdielMD
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(HkRozdielMD), _hkRozdielMD, value)
        End Set
    End Property

    Private _hkRozdielDal As Decimal
    <DXDisplayName(GetType(tKontrolaSaldoHkSuhrn), DxdRes, "HkRozdielDal", "HK rozdiel Dal")>
    <ShowInGrid(InGrid.AISort)>
    Public Property HkRozdielDal() As Decimal
        Get
            Return _hkRozdielDal
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(HkRozdielDal), _hkRozdielDal, value)
        End Set
    End Property

    ''' <summary>
    ''' PosunObdobia is Decimal, unlike the Integer Obdobie, so its source column must be Decimal
    ''' too.
    ''' </summary>
    Private _posunObdobia As Decimal
    <DXDisplayName(GetType(tKontrolaSaldoHkSuhrn), DxdRes, "PosunObdobia", "Posun obdobia")>
    <ShowInGrid(InGrid.AISort)>
    Public Property PosunObdobia() As Decimal
        Get
            Return _posunObdobia
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(PosunObdobia), _posunObdobia, value)
        End Set
    End Property

    ''' <summary>
    ''' The two flags need Boolean columns in the source table. Like UcetOid, they carry
    ''' InGrid.Skryt instead of InGrid.AISort.
    ''' </summary>
    Private _prvyRozdiel As Boolean
    <DXDisplayName(GetType(tKontrolaSaldoHkSuhrn), DxdRes, "PrvyRozdiel", "Prvý rozdiel")>
    <ShowInGrid(InGrid.Skryt)>
    Public Property PrvyRozdiel() As Boolean
        Get
            Return _prvyRozdiel
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(PrvyRozdiel), _prvyRozdiel, value)
        End Set
    End Property

    Private _rozdiel As Boolean
    <DXDisplayName(GetType(tKontrolaSaldoHkSuhrn), DxdRes, "Rozdiel", "Rozdiel")>
    <ShowInGrid(InGrid.Skryt)>
    Public Property Rozdiel() As Boolean
        Get
            Return _rozdiel
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(Rozdiel), _rozdiel, value)
        End Set
    End Property

End Class

''' <summary>
''' Result row per partner. Beside the base fields, it carries a subset of the summary amounts
''' together with the organization's Oid and name.
''' </summary>
<NonPersistent>
<NazovTabulky("Kontrola saldokonta a HK – partneri",
              "Kontrola saldokonta a HK – partneri")>
<VisibleForReport>
Public Class tKontrolaSaldoHkPartner
    Inherits tKontrolaSaldoHkRiadok

    Public Sub New(ByVal session As UnitOfWorkSun)
        MyBase.New(session)
    End Sub

    Private _stav As String
    <DXDisplayName(GetType(tKontrolaSaldoHkPartner), DxdRes, "Stav", "Stav")>
    <ShowInGrid(InGrid.AISort)>
    Public Property Stav() As String
        Get
            Return _stav
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(Stav), _stav, value)
        End Set
    End Property

    ''' <summary>
    ''' OrganizaciaOid must come from a Guid-typed column. Its label "OrganizaciaOid" maps to the
    ''' member of the same name.
    ''' </summary>
    Private _organizaciaOid As Guid
    <DXDisplayName(GetType(tKontrolaSaldoHkPartner), DxdRes, "OrganizaciaOid", "ID organizácie")>
    <ShowInGrid(InGrid.Skryt)>
    Public Property OrganizaciaOid() As Guid
        Get
            Return _organizaciaOid
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue(Of Guid)(NameOf(OrganizaciaOid), _organizaciaOid, value)
        End Set
    End Property

    Private _partner As String
    <DXDisplayName(GetType(tKontrolaSaldoHkPartner), DxdRes, "Partner", "Partner")>
    <ShowInGrid(InGrid.AISort)>
    Public Property Partner() As String
        Get
            Return _partner
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(Partner), _partner, value)
        End Set
    End Property

    ''' <summary>
    ''' This SaldoMD is declared on this class rather than shared with tKontrolaSaldoHkSuhrn. Each
    ''' row type resolves "Saldo MD" to its own member through FindMember.
    ''' </summary>
    Private _saldoMD As Decimal
    <DXDisplayName(GetType(tKontrolaSaldoHkPartner), DxdRes, "SaldoMD", "Saldo MD")>
    <ShowInGrid(InGrid.AISort)>
    Public Property SaldoMD() As Decimal
        Get
            Return _saldoMD
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(SaldoMD), _saldoMD, value)
        End Set
    End Property

    Private _saldoDal As Decimal
    <DXDisplayName(GetType(tKontrolaSaldoHkPartner), DxdRes, "SaldoDal", "Saldo Dal")>
    <ShowInGrid(InGrid.AISort)>
    Public Property SaldoDal() As Decimal
        Get
            Return _saldoDal
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(SaldoDal), _saldoDal, value)
        End Set
    End Property

    Private _dennikMD As Decimal
    <DXDisplayName(GetType(tKontrolaSaldoHkPartner), DxdRes, "DennikMD", "Denník MD")>
    <ShowInGrid(InGrid.AISort)>
    Public Property DennikMD() As Decimal
        Get
            Return _dennikMD
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(DennikMD), _dennikMD, value)
        End Set
    End Property

    Private _dennikDal As Decimal
    <DXDisplayName(GetType(tKontrolaSaldoHkPartner), DxdRes, "DennikDal", "Denník Dal")>
    <ShowInGrid(InGrid.AISort)>
    Public Property DennikDal() As Decimal
        Get
            Return _dennikDal
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(DennikDal), _dennikDal, value)
        End Set
    End Property

    Private _rozdielNetto As Decimal
    <DXDisplayName(GetType(tKontrolaSaldoHkPartner), DxdRes, "RozdielNetto", "Rozdiel netto")>
    <ShowInGrid(InGrid.AISort)>
    Public Property RozdielNetto() As Decimal
        Get
            Return _rozdielNetto
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(RozdielNetto), _rozdielNetto, value)
        End Set
    End Property

    ''' <summary>
    ''' Like the summary row's flag, Rozdiel is filled from a Boolean source column and carries
    ''' InGrid.Skryt.
    ''' </summary>
    Private _rozdiel As Boolean
    <DXDisplayName(GetType(tKontrolaSaldoHkPartner), DxdRes, "Rozdiel", "Rozdiel")>
    <ShowInGrid(InGrid.Skryt)>
    Public Property Rozdiel() As Boolean
        Get
            Return _rozdiel
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(Rozdiel), _rozdiel, value)
        End Set
    End Property

End Class
