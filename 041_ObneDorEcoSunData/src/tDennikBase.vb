' Holds the persistent fields shared by journal entries and exposes them through iPolSaldo.
' Concrete subclasses supply IDruhDokladu and one of CisloDokladu or ICisloDokladu, and everything
' else the interface needs is derived here. TypNorritec classifies the entry from its linked Saldo
' and Uhrada. When those do not decide it, the account type of Ucet and which of MaDat/MaDatCM is
' non-zero decide instead, and TypPlatby builds on that result. The amount views Ciastka,
' CiastkaAbs, CiastkaCM and CiastkaCMAbs are computed from MaDat/Dal and MaDatCM/DalCM, and any
' value written to them is discarded.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.XtraMap
Imports ObneDor.Fw.Win

''' <summary>
''' NonPersistent on this abstract class means XPO creates no table for it. The mapped properties
''' declared here are stored in the tables of the persistent subclasses instead.
''' </summary>
<System.Diagnostics.CodeAnalysis.SuppressMessage("Potenciálne chyby výkonu", "Chyby výkonu XPO 01", Justification:="<Čaká na vyjadrenie>")>
<NonPersistent>
Public MustInherit Class tDennikBase
    Inherits XpoEcoSunRocna
    Implements iPolSaldo

    ''' <summary>
    ''' Norritec validation starts off. The validator returned by PridajValidator is the one bound to
    ''' this entry.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        Me.ValidujSaldo = False

        Dim pomValidator = ValidatorGlobal.PridajValidator(New tDennikBaseValidator)
        Me.InitValidator(pomValidator)
    End Sub

    ''' <summary>
    ''' Public fields marked NonPersistent live only on the in-memory object: XPO neither loads nor
    ''' saves them, so their values are gone once the object is reloaded.
    ''' </summary>
    <NonPersistent>
    Public MaDatPresne As Decimal
    <NonPersistent>
    Public DalPresne As Decimal

    Private _typKontacie As eTypKontacie
    ''' <summary>
    ''' Although the value is not stored, the setter still goes through SetPropertyValue, so a
    ''' change raises the usual XPO change notification.
    ''' </summary>
    <NonPersistent>
    Public Property TypKontacie As eTypKontacie
        Get
            Return _typKontacie
        End Get
        Set(value As eTypKontacie)
            SetPropertyValue(Of eTypKontacie)(NameOf(TypKontacie), _typKontacie, value)
        End Set
    End Property

    '-----------
    Private _obdobieMesiac As Integer
    ''' <summary>
    ''' Indexed makes XPO create a database index on this column when it builds the schema.
    ''' </summary>
    <System.ComponentModel.DXDisplayName(GetType(XpoEcoSunObdobie), "EcoSunDataRes", "ObdobieMesiac", "ObdobieMesiac"), Indexed>
    Public Property ObdobieMesiac As Integer
        Get
            Return _obdobieMesiac
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)(NameOf(ObdobieMesiac), _obdobieMesiac, value)
        End Set
    End Property

    Private _datum As Date
    Public Property Datum As Date Implements iPolSaldo.Datum
        Get
            Return _datum
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)(NameOf(Datum), _datum, value)
        End Set
    End Property

    Private _polozka As Integer
    Public Property Polozka() As Integer
        Get
            Return _polozka
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)(NameOf(Polozka), _polozka, value)
        End Set
    End Property
    <NonPersistent>
    Public PolozkaNova As Integer

    Private _pC As Integer
    Public Property PC() As Integer
        Get
            Return _pC
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)(NameOf(PC), _pC, value)
        End Set
    End Property

    Private _ucet As tUcetAnalytika
    <HromadnaZmenaPovolena(NameOf(tDennikBase.Ucet))>
    Public Property Ucet() As tUcetAnalytika Implements iPolSaldo.Ucet
        Get
            Return _ucet
        End Get
        Set(value As tUcetAnalytika)
            SetPropertyValue(Of tUcetAnalytika)(NameOf(Ucet), _ucet, value)
        End Set
    End Property

    ''' <summary>
    ''' The same account serves as the payment account, so iPolSaldo consumers reading UcetUhrada
    ''' always get Ucet.
    ''' </summary>
    Public ReadOnly Property UcetUhrada() As tUcetAnalytika Implements iPolSaldo.UcetUhrada
        Get
            Return Ucet
        End Get
    End Property

    Private _hS As tHS
    <HromadnaZmenaPovolena("Cislo")>
    Public Property HS() As tHS Implements iPolSaldo.HS
        Get
            Return _hS
        End Get
        Set(value As tHS)
            SetPropertyValue(Of tHS)(NameOf(HS), _hS, value)
        End Set
    End Property

    Private _zakazka As tPripad
    Public Property Zakazka() As tPripad Implements iPolSaldo.Zakazka
        Get
            Return _zakazka
        End Get
        Set(value As tPripad)
            SetPropertyValue(Of tPripad)(NameOf(Zakazka), _zakazka, value)
        End Set
    End Property

    Private _maDat As Decimal
    Public Property MaDat() As Decimal
        Get
            Return _maDat
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(MaDat), _maDat, value)
        End Set
    End Property

    Private _dal As Decimal
    Public Property Dal() As Decimal
        Get
            Return _dal
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(Dal), _dal, value)
        End Set
    End Property

    ''' <summary>
    ''' Returns MaDat when it is non-zero and otherwise Dal, so the entry is treated as carrying its
    ''' amount on one side only: MaDat 0 and Dal 250 give 250. The value comes back as stored, with
    ''' no sign change. The setter exits at once, so writes through iPolSaldo leave the amounts
    ''' untouched.
    ''' </summary>
    Public Property CiastkaAbs As Decimal Implements iPolSaldo.CiastkaAbs
        Get
            If MaDat <> 0 Then
                Return MaDat
            Else
                Return Dal
            End If
        End Get
        Set(value As Decimal)
            Exit Property
        End Set
    End Property

    ''' <summary>
    ''' Uses the same selection as CiastkaAbs and also ignores writes; the two differ only in the
    ''' interface member they implement.
    ''' </summary>
    Public Property Ciastka As Decimal Implements iPolSaldo.Ciastka
        Get
            If MaDat <> 0 Then
                Return MaDat
            Else
                Return Dal
            End If
        End Get
        Set(value As Decimal)
            Exit Property
        End Set
    End Property

    Private _mena As tMena
    Public Property Mena() As tMena Implements iPolSaldo.Mena
        Get
            Return _mena
        End Get
        Set(value As tMena)
            SetPropertyValue(Of tMena)(NameOf(Mena), _mena, value)
        End Set
    End Property

    Private _kurz As Decimal
    Public Property Kurz() As Decimal Implements iPolSaldo.Kurz
        Get
            Return _kurz
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(Kurz), _kurz, value)
        End Set
    End Property

    Private _pocetMeny As Integer
    Public Property PocetMeny() As Integer
        Get
            Return _pocetMeny
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)(NameOf(PocetMeny), _pocetMeny, value)
        End Set
    End Property

    Private _maDatCM As Decimal
    Public Property MaDatCM() As Decimal
        Get
            Return _maDatCM
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(MaDatCM), _maDatCM, value)
        End Set
    End Property

    Private _dalCM As Decimal
    Public Property DalCM() As Decimal
        Get
            Return _dalCM
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(DalCM), _dalCM, value)
        End Set
    End Property

    ''' <summary>
    ''' The side is chosen by the MaDat test, not by MaDatCM. With MaDat 0, MaDatCM 40 and DalCM 0
    ''' the result is DalCM, that is 0.
    ''' </summary>
    Public Property CiastkaCMAbs As Decimal Implements iPolSaldo.CiastkaCMAbs
        Get
            If MaDat <> 0 Then
                Return MaDatCM
            Else
                Return DalCM
            End If
        End Get
        Set(value As Decimal)
            Exit Property
        End Set
    End Property

    ''' <summary>
    ''' Mirrors CiastkaCMAbs, including the choice keyed on MaDat, and ignores writes.
    ''' </summary>
    Public Property CiastkaCM As Decimal Implements iPolSaldo.CiastkaCM
        Get
            If MaDat <> 0 Then
                Return MaDatCM
            Else
                Return DalCM
            End If
        End Get
        Set(value As Decimal)
            Exit Property
        End Set
    End Property

    Private _poznamka As String
    Public Property Poznamka() As String Implements iPolSaldo.Poznamka
        Get
            Return _poznamka
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(Poznamka), _poznamka, value)
        End Set
    End Property

    Private _poznamka2 As String
    Public Property Poznamka2() As String
        Get
            Return _poznamka2
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(Poznamka2), _poznamka2, value)
        End Set
    End Property

    ''' <summary>
    ''' XPO evaluates this from the criteria expression, so it can also appear in filters and
    ''' sorting. The organization name is appended in parentheses unless Organizacia is missing or
    ''' Poznamka already contains the name. Poznamka 'Faktúra 12' with Nazov 'Alfa' gives 'Faktúra
    ''' 12 (Alfa)', while Poznamka 'Alfa záloha' stays as it is.
    ''' </summary>
    <PersistentAlias("Concat(Poznamka, iif(isnull(Organizacia),'',iif(Contains(Poznamka, Organizacia.Nazov), '', Concat(' (',Organizacia.Nazov,')'))))")>
    Public ReadOnly Property PoznamkaOrganizacia() As String
        Get
            Return EvaluateAlias(NameOf(PoznamkaOrganizacia))
        End Get
    End Property

    <NekopirovatAttribute()>
    Public Property Saldo() As tSaldo Implements iPolSaldo.Saldo
        Get
            Return _saldo
        End Get
        Set(Value As tSaldo)
            SetPropertyValue(Of tSaldo)(NameOf(Saldo), _saldo, Value)
        End Set
    End Property
    Private _saldo As tSaldo

    ''' <summary>
    ''' Aggregated makes the referenced tSaldoPol part of this entry in XPO, so deleting the entry
    ''' deletes that tSaldoPol with it.
    ''' </summary>
    <Aggregated(), ClearReference, Nekopirovat>
    Public Property Uhrada() As tSaldoPol Implements iPolSaldo.Uhrada
        Get
            Return _saldoPol
        End Get
        Set(Value As tSaldoPol)
            SetPropertyValue(Of tSaldoPol)(NameOf(Uhrada), _saldoPol, Value)
        End Set
    End Property
    Private _saldoPol As tSaldoPol

    ''' <summary>
    ''' Shadows the base member so that iPolSaldo can be implemented with the UnitOfWorkEcoSun type.
    ''' It hands back the unit of work held by the base.
    ''' </summary>
    Public Shadows ReadOnly Property Uow() As UnitOfWorkEcoSun Implements iPolSaldo.Uow
        Get
            Return MyBase.Uow
        End Get
    End Property

    Public Property Organizacia As tOrganizacia Implements iPolSaldo.Organizacia
        Get
            Return _organizacia
        End Get
        Set(Value As tOrganizacia)
            SetPropertyValue(Of tOrganizacia)(NameOf(Organizacia), _organizacia, Value)
        End Set
    End Property
    Private _organizacia As tOrganizacia

    Private _VS As String
    ''' <summary>
    ''' Size(25) limits the mapped column to 25 characters.
    ''' </summary>
    <Size(25)>
    Public Property VS() As String Implements iPolSaldo.VS
        Get
            Return _VS
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(VS), _VS, value)
        End Set
    End Property

    Private _groupOid As Guid
    Public Property GroupOid As Guid
        Get
            Return _groupOid
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue(Of Guid)(NameOf(GroupOid), _groupOid, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' Every entry reports eFormaUhrady.ID, whatever its data.
    ''' </summary>
    Public ReadOnly Property FormaUhrady() As eFormaUhrady Implements iPolSaldo.FormaUhrady
        Get
            Return eFormaUhrady.ID
        End Get
    End Property

    ''' <summary>
    ''' Without an account the result is Žiadna before TypNorritec is consulted. Otherwise a
    ''' direction is set only when TypNorritec is Úhrada: Príjem on an Aktívny account and Výdaj on
    ''' any other account type. Example: no Saldo, an Aktívny Ucet, Dal 100 and MaDat 0 give
    ''' TypNorritec Úhrada and so Príjem.
    ''' </summary>
    Public ReadOnly Property TypPlatby() As eTypPlatbySaldo Implements iPolSaldo.TypPlatby
        Get
            If Ucet Is Nothing Then Return eTypPlatbySaldo.Žiadna
            '-----------------------------------------------
            If TypNorritec = eSaldoPolTyp.Úhrada Then
                If Ucet.Typ = eTypUctu.Aktívny Then
                    Return eTypPlatbySaldo.Príjem
                Else
                    Return eTypPlatbySaldo.Výdaj
                End If
            Else
                Return eTypPlatbySaldo.Žiadna
            End If
            '-----------------------------------------------
        End Get
    End Property

    Public ReadOnly Property DruhDokladu() As tDruhUctDokladu Implements iPolSaldo.DruhDokladu
        Get
            Return IDruhDokladu
        End Get
    End Property
    ''' <summary>
    ''' CisloDokladu and ICisloDokladu read each other, so a subclass must override at least one of
    ''' them. If neither is overridden, reading either one recurses until the stack overflows.
    ''' </summary>
    Public Overridable ReadOnly Property CisloDokladu() As Long Implements iPolSaldo.CisloDokladu
        Get
            Return ICisloDokladu
        End Get
    End Property
    ''' <summary>The subclass's own DruhDokladu/CisloDokladu, read through the base (a subclass overrides CisloDokladu or ICisloDokladu).</summary>
    Public MustOverride ReadOnly Property IDruhDokladu() As tDruhUctDokladu
    Public Overridable ReadOnly Property ICisloDokladu() As Long
        Get
            Return CisloDokladu
        End Get
    End Property

    ''' <summary>
    ''' These auto properties are not stored, so they start at their type defaults on every new or
    ''' reloaded object.
    ''' </summary>
    <NonPersistent>
    Public Property PredkontaciaPU() As tPredkontaciaPU Implements iPolSaldo.PredkontaciaPU
    <NonPersistent>
    Public Property CiastkaPredRozdel() As Decimal Implements iPolSaldo.CiastkaPredRozdel
    <NonPersistent>
    Public Property ValidujSaldo() As Boolean Implements iPolSaldo.ValidujSaldo

    Public ReadOnly Property PovolenyRozdel As Boolean Implements iPolSaldo.PovolenyRozdel
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' The checks run in order. A Saldo whose OidZdroj equals this entry's Oid, with no Uhrada,
    ''' gives Predpis, and a Saldo with an Uhrada gives Úhrada. Otherwise the account decides: no
    ''' Ucet gives Predpis; on an Aktívny account a non-zero MaDat or MaDatCM gives Predpis and
    ''' anything else gives Úhrada; on other types the test is reversed. Example: Saldo set, no
    ''' Uhrada, OidZdroj pointing elsewhere, a non-Aktívny Ucet and MaDat 80 fall through to the
    ''' account rule and give Úhrada.
    ''' </summary>
    Public ReadOnly Property TypNorritec As eSaldoPolTyp Implements iPolSaldo.TypNorritec
        Get
            ' And and AndAlso share one precedence level and group left to right. When Saldo is
            ' Nothing the And part is False, so AndAlso skips Saldo.OidZdroj and it is never read
            ' on a null Saldo.
            If Saldo IsNot Nothing And Uhrada Is Nothing AndAlso Saldo.OidZdroj = Oid Then
                Return eSaldoPolTyp.Predpis
            ElseIf Saldo IsNot Nothing And Uhrada IsNot Nothing Then
                Return eSaldoPolTyp.Úhrada
            Else
                If Ucet Is Nothing Then Return eSaldoPolTyp.Predpis
                '---------------------------------------------------
                If Ucet.Typ = eTypUctu.Aktívny Then
                    If MaDat <> 0 Or MaDatCM <> 0 Then
                        Return eSaldoPolTyp.Predpis
                    Else
                        Return eSaldoPolTyp.Úhrada
                    End If
                Else
                    If MaDat <> 0 Or MaDatCM <> 0 Then
                        Return eSaldoPolTyp.Úhrada
                    Else
                        Return eSaldoPolTyp.Predpis
                    End If
                End If
                '---------------------------------------------------
            End If
        End Get
    End Property

    Public ReadOnly Property S As String Implements iPolSaldo.S
        Get
            Return String.Empty
        End Get
    End Property

    Public ReadOnly Property Devizova As Boolean Implements iPolSaldo.Devizova
        Get
            Return False
        End Get
    End Property
End Class
