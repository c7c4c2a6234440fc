' Persistent item of a one-sided offset that links one saldo record to its tJednostrannyZapocet
' header and stores the amount offset against that saldo. Its computed properties read the saldo,
' and the saldo's document when there is one, to give the document total, the amount already paid
' and the amount still due, with sign handling for credit notes. When the header is Generovane,
' payment rows sourced from this header are taken out of the paid amount before the amount due
' adds Zapocet. Two alias properties list the document numbers and kinds of the matching saldo
' payment rows.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports System.ComponentModel
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

<Aplikacia(eAplikaciaTyp.Robot Or eAplikaciaTyp.Client)>
<NazovTabulky("Položka jednostranného zápočtu", "Položky jednostranného zápočtu")>
Public Class tJednostrannyZapocetPolozky
    Inherits XpoEcoSun

    ''' <summary>
    ''' Form types shared by all items; marked non-persistent.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    Public Sub New(session As UnitOfWorkSun)
        MyBase.New(session)
    End Sub

    Private _typPolozky As eTypPolozkyJednostrannehoZapoctu
    <Indexed>
    Public Property TypPolozky As eTypPolozkyJednostrannehoZapoctu
        Get
            Return _typPolozky
        End Get
        Set(aValue As eTypPolozkyJednostrannehoZapoctu)
            SetPropertyValue(NameOf(TypPolozky), _typPolozky, aValue)
        End Set
    End Property

    Private _saldo As tSaldo
    <ShowInGrid(InGrid.Áno)>
    <DXDisplayName(GetType(tJednostrannyZapocetPolozky), "EcoSunDataRes", "Saldo", "Saldo")>
    Public Property Saldo As tSaldo
        Get
            Return _saldo
        End Get
        Set(aValue As tSaldo)
            SetPropertyValue(NameOf(Saldo), _saldo, aValue)
        End Set
    End Property

    Private _zapocet As Decimal
    <ShowInGrid(InGrid.Áno)>
    <DXDisplayName(GetType(tJednostrannyZapocetPolozky), "EcoSunDataRes", "Zapocet", "Zápočet")>
    Public Property Zapocet As Decimal
        Get
            Return _zapocet
        End Get
        Set(aValue As Decimal)
            SetPropertyValue(NameOf(Zapocet), _zapocet, aValue)
        End Set
    End Property

    ''' <summary>
    ''' Zapocet as it was before the current unsaved change, with 0 passed to GetOldValue as the
    ''' default. The header subtracts this value from the saldo before it adds the current Zapocet.
    ''' </summary>
    Public ReadOnly Property ZapocetPred As Decimal
        Get
            Return CDec(GetOldValue("Zapocet", 0D))
        End Get
    End Property

    Private _jednostrannyZapocet As tJednostrannyZapocet
    <Association("JednostrannyZapocet-Polozky")>
    <DXDisplayName(GetType(tJednostrannyZapocetPolozky), "EcoSunDataRes", "JednostrannyZapocet", "Jednostranný zápočet")>
    Public Property JednostrannyZapocet As tJednostrannyZapocet
        Get
            Return _jednostrannyZapocet
        End Get
        Set(aValue As tJednostrannyZapocet)
            SetPropertyValue(NameOf(JednostrannyZapocet), _jednostrannyZapocet, aValue)
        End Set
    End Property

    ''' <summary>
    ''' Uses the total of the saldo's document when there is one, otherwise the saldo's Predpis. The
    ''' sign is flipped only for credit-note saldos whose Predpis is negative: a Dobropis saldo with
    ''' Predpis -500 and no document gives 500.
    ''' </summary>
    <NonPersistent>
    Public ReadOnly Property SaldoDokladCelkom As Decimal
        Get
            Dim vHodnota As Decimal
            If Me.Saldo?.Doklad IsNot Nothing Then vHodnota = Me.Saldo.Doklad.Celkom Else vHodnota = Me.Saldo.Predpis
            vHodnota *= If(Me.Saldo.Dobropis AndAlso Me.Saldo.Predpis < 0, -1, 1)

            Return vHodnota
        End Get
    End Property

    ''' <summary>
    ''' Same source choice with the Cm fields, but here the sign is flipped for every credit-note
    ''' saldo, whatever the sign of CmPredpis.
    ''' </summary>
    <NonPersistent>
    Public ReadOnly Property SaldoDokladCmCelkom As Decimal
        Get
            Dim vHodnota As Decimal
            If Me.Saldo?.Doklad IsNot Nothing Then vHodnota = Me.Saldo.Doklad.CmCelkom Else vHodnota = Me.Saldo.CmPredpis
            vHodnota *= If(Me.Saldo.Dobropis, -1, 1)

            Return vHodnota
        End Get
    End Property

    ''' <summary>
    ''' For a Generovane header, this offset's own payment rows are subtracted from the saldo's
    ''' Uhrada, so SaldoKUhrade does not count them again alongside Zapocet. Uhrada 800, of which
    ''' 500 came from this offset, gives 300. The result is negated for credit-note saldos.
    ''' </summary>
    <NonPersistent>
    Public ReadOnly Property SaldoUhrada As Decimal
        Get
            Dim vUhrada = Me.Saldo.Uhrada

            If Me.JednostrannyZapocet.Generovane Then vUhrada -= Me.SaldoUhradeneTymtoZapoctom

            Return vUhrada * If(Saldo.Dobropis, -1, 1)
        End Get
    End Property

    <NonPersistent>
    Public ReadOnly Property SaldoCmUhrada As Decimal
        Get
            Dim vCmUhrada = Me.Saldo.CmUhrada

            If Me.JednostrannyZapocet.Generovane Then vCmUhrada -= Me.SaldoCmUhradeneTymtoZapoctom

            Return vCmUhrada * If(Saldo.Dobropis, -1, 1)
        End Get
    End Property

    ''' <summary>
    ''' Sums Uhrada over the saldo's Uhrady rows whose OidZdroj is the header's Oid, whose Typ is
    ''' Úhrada and whose FormaUhrady is ZAP; the sum is 0 when no row matches.
    ''' </summary>
    <NonPersistent>
    Public ReadOnly Property SaldoUhradeneTymtoZapoctom As Decimal
        Get
            Return (
                From pol As tSaldoPol In Saldo.Uhrady
                Where pol.OidZdroj = Me.JednostrannyZapocet.Oid And pol.Typ = eSaldoPolTyp.Úhrada And pol.FormaUhrady = eFormaUhrady.ZAP
                Select pol.Uhrada).Sum
        End Get
    End Property

    <NonPersistent>
    Public ReadOnly Property SaldoCmUhradeneTymtoZapoctom As Decimal
        Get
            Return (
                From pol As tSaldoPol In Saldo.Uhrady
                Where pol.OidZdroj = Me.JednostrannyZapocet.Oid And pol.Typ = eSaldoPolTyp.Úhrada And pol.FormaUhrady = eFormaUhrady.ZAP
                Select pol.CmUhrada).Sum
        End Get
    End Property

    ''' <summary>
    ''' Amount still open after this offset. For ordinary rows, total 1000, paid 300 and Zapocet 500
    ''' give 200. Preuhradene rows measure the remaining overpayment instead: paid 1200, Zapocet 150
    ''' and total 1000 give 50.
    ''' </summary>
    <NonPersistent>
    Public ReadOnly Property SaldoKUhrade As Decimal
        Get
            If Me.TypPolozky <> eTypPolozkyJednostrannehoZapoctu.Preuhradene Then
                Return Me.SaldoDokladCelkom - (Me.SaldoUhrada + Me.Zapocet)
            Else
                Return (Me.SaldoUhrada - Me.Zapocet) - Me.SaldoDokladCelkom
            End If
        End Get
    End Property

    ''' <summary>
    ''' Counterpart of SaldoKUhrade built on the Cm totals, with the same two formulas.
    ''' </summary>
    <NonPersistent>
    Public ReadOnly Property SaldoCmKUhrade As Decimal
        Get
            If Me.TypPolozky <> eTypPolozkyJednostrannehoZapoctu.Preuhradene Then
                Return Me.SaldoDokladCmCelkom - (Me.SaldoCmUhrada + Me.Zapocet)
            Else
                Return (Me.SaldoCmUhrada - Me.Zapocet) - Me.SaldoDokladCmCelkom
            End If
        End Get
    End Property

    ''' <summary>
    ''' Evaluated from the alias expression. It selects tSaldoPol rows whose source is this item's
    ''' header, that carry the Typ and FormaUhrady values written in the expression, that belong to
    ''' the same saldo, and whose absolute Uhrada equals the absolute Zapocet. Their CisloDokladu
    ''' values are joined with a comma and a space. Rows are matched by amount, so every such row
    ''' with the same amount is listed.
    ''' </summary>
    <PersistentAlias("[<tSaldoPol>][(OidZdroj = ^.JednostrannyZapocet) And (Typ = 1) And (FormaUhrady = 40) And (Saldo = ^.Saldo) And (Abs(Uhrada) = Abs(^.Zapocet))].LISTAGG(CisloDokladu,', ')")>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "CisloZapoctu", "Číslo zápočtu")>
    Public ReadOnly Property CisloZapoctu As String
        Get
            Return EvaluateAlias(NameOf(CisloZapoctu))
        End Get
    End Property

    ''' <summary>
    ''' Same filter as CisloZapoctu, listing each matching row's DruhDokladu.Druh instead of its
    ''' number.
    ''' </summary>
    <PersistentAlias("[<tSaldoPol>][(OidZdroj = ^.JednostrannyZapocet) And (Typ = 1) And (FormaUhrady = 40) And (Saldo = ^.Saldo) And (Abs(Uhrada) = Abs(^.Zapocet))].LISTAGG(DruhDokladu.Druh,', ')")>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "DruhDokladu", "Druh dokladu")>
    Public ReadOnly Property DruhDokladu As String
        Get
            Return EvaluateAlias(NameOf(DruhDokladu))
        End Get
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property
End Class
