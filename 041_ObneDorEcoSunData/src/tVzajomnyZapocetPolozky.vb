' A persisted item of a mutual offset: it links one saldo to the amount offset against it and is
' typed as an issued or received invoice. ZapocetPred exposes the amount before editing, which the
' parent offset reverses on save before applying the current Zapocet. The Saldo* properties derive
' the document total, the amount paid and the amount left to pay, in domestic and foreign
' currency. When the parent's Generovane is set, payments this offset generated are removed from
' the paid sum, so they are not counted twice. CisloZapoctu and DruhDokladu are persistent aliases
' that list the saldo payment rows matching this item.
Imports System.ComponentModel
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.Ucto)>
<NazovTabulky("Položka vzájomného zápočtu", "Položky vzájomného zápočtu")>
Public Class tVzajomnyZapocetPolozky
    Inherits XpoEcoSun

    ''' <summary>
    ''' Shared, so one form type is held per class for all instances.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Private _typPolozky As eTypPolozkyVzajomnehoZapoctu
    ''' <summary>
    ''' Indexed because the parent's views and validators select items by this value.
    ''' </summary>
    <Indexed>
    Public Property TypPolozky As eTypPolozkyVzajomnehoZapoctu
        Get
            Return _typPolozky
        End Get
        Set(value As eTypPolozkyVzajomnehoZapoctu)
            SetPropertyValue("TypPolozky", _typPolozky, value)
        End Set
    End Property

    Private _saldo As tSaldo
    <ShowInGrid()>
    <DXDisplayName(GetType(tVzajomnyZapocetPolozky), "EcoSunDataRes", "Saldo", "Saldo")>
    Public Property Saldo As tSaldo
        Get
            Return _saldo
        End Get
        Set(value As tSaldo)
            SetPropertyValue("Saldo", _saldo, value)
        End Set
    End Property

    Private _zapocet As Decimal
    <ShowInGrid()>
    <DXDisplayName(GetType(tVzajomnyZapocetPolozky), "EcoSunDataRes", "Zapocet", "Zápočet")>
    Public Property Zapocet As Decimal
        Get
            Return _zapocet
        End Get
        Set(value As Decimal)
            SetPropertyValue("Zapocet", _zapocet, value)
        End Set
    End Property

    ''' <summary>
    ''' Asks the object for Zapocet's tracked old value, defaulting to 0. The parent subtracts this
    ''' on save before adding the current amount.
    ''' </summary>
    Public ReadOnly Property ZapocetPred As Decimal
        Get
            Return CDec(GetOldValue(NameOf(Zapocet), CDec(0)))
        End Get
    End Property

    Private _vzajomnyZapocet As tVzajomnyZapocet
    ''' <summary>
    ''' Other end of the parent's aggregated Polozky association, named identically.
    ''' </summary>
    <Association("VzajomnyZapocet-Polozky")>
    <DXDisplayName(GetType(tVzajomnyZapocetPolozky), "EcoSunDataRes", "VzajomnyZapocet", "Vzájomný zápočet")>
    Public Property VzajomnyZapocet As tVzajomnyZapocet
        Get
            Return _vzajomnyZapocet
        End Get
        Set(value As tVzajomnyZapocet)
            SetPropertyValue("VzajomnyZapocet", _vzajomnyZapocet, value)
        End Set
    End Property

    <NonPersistent>
    Public ReadOnly Property SaldoDokladCelkom As Decimal
        Get
            ' Prefers the total of the saldo's document and falls back to the saldo's Predpis when
            ' the saldo has no document.
            If Saldo?.Doklad IsNot Nothing Then
                Return Saldo.Doklad.Celkom
            Else
                Return Saldo.Predpis
            End If
        End Get
    End Property

    <NonPersistent>
    Public ReadOnly Property SaldoDokladCmCelkom As Decimal
        Get
            If Saldo?.Doklad IsNot Nothing Then
                Return Saldo.Doklad.CmCelkom
            Else
                Return Saldo.CmPredpis
            End If
        End Get
    End Property

    <NonPersistent>
    Public ReadOnly Property SaldoUhrada As Decimal
        Get
            ' When the parent's payments are already generated, they sit inside Saldo.Uhrada and
            ' are removed here. For example, 800 paid, of which 300 came from this offset, gives
            ' 500.
            Dim Uhrada As Decimal = Saldo.Uhrada
            If VzajomnyZapocet.Generovane Then
                Uhrada = Uhrada - SaldoUhradeneTymtoZapoctom
            End If
            Return Uhrada
        End Get
    End Property

    <NonPersistent>
    Public ReadOnly Property SaldoCmUhrada As Decimal
        Get
            Dim SaldoUhrada As Decimal = Saldo.CmUhrada
            If VzajomnyZapocet.Generovane Then
                SaldoUhrada = SaldoUhrada - SaldoCmUhradeneTymtoZapoctom
            End If
            Return SaldoUhrada
        End Get
    End Property

    <NonPersistent>
    Public ReadOnly Property SaldoUhradeneTymtoZapoctom As Decimal
        Get
            ' Sums the Uhrada of saldo payment rows whose source Oid is the parent offset and
            ' whose type is Úhrada with payment form ZAP.
            Return Saldo.Uhrady.Where(Function(pol) pol.OidZdroj = VzajomnyZapocet.Oid And
                                                    pol.Typ = eSaldoPolTyp.Úhrada And
                                                    pol.FormaUhrady = eFormaUhrady.ZAP).Select(Function(pol) pol.Uhrada).Sum()
        End Get
    End Property

    <NonPersistent>
    Public ReadOnly Property SaldoCmUhradeneTymtoZapoctom As Decimal
        Get
            ' Same selection as SaldoUhradeneTymtoZapoctom, summing the foreign-currency CmUhrada
            ' instead.
            Return Saldo.Uhrady.Where(Function(pol) pol.OidZdroj = VzajomnyZapocet.Oid And
                                                    pol.Typ = eSaldoPolTyp.Úhrada And
                                                    pol.FormaUhrady = eFormaUhrady.ZAP).Select(Function(pol) pol.CmUhrada).Sum()
        End Get
    End Property

    <NonPersistent>
    Public ReadOnly Property SaldoKUhrade As Decimal
        Get
            ' Remaining after payments and this item's offset. For example, total 1000, paid 500
            ' and offset 300 leave 200.
            Return SaldoDokladCelkom - (SaldoUhrada + Zapocet)
        End Get
    End Property

    <NonPersistent>
    Public ReadOnly Property SaldoCmKUhrade As Decimal
        Get
            ' Foreign-currency counterpart of SaldoKUhrade, built from SaldoDokladCmCelkom and
            ' SaldoCmUhrada.
            Return SaldoDokladCmCelkom - (SaldoCmUhrada + Zapocet)
        End Get
    End Property

    ''' <summary>
    ''' Selects tSaldoPol rows whose source is this item's offset, with fixed Typ and FormaUhrady
    ''' codes, the same saldo, and an absolute Uhrada equal to the absolute Zapocet. Their document
    ''' numbers are joined with ", ". Rows are matched by amount, so several rows with the same
    ''' amount are all listed.
    ''' </summary>
    <PersistentAlias("[<tSaldoPol>][(OidZdroj = ^.VzajomnyZapocet) And (Typ = 1) And (FormaUhrady = 40) And (Saldo = ^.Saldo) And (Abs(Uhrada) = Abs(^.Zapocet))].LISTAGG(CisloDokladu,', ')")>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "CisloZapoctu", "Číslo zápočtu")>
    Public ReadOnly Property CisloZapoctu As String
        Get
            Return EvaluateAlias("CisloZapoctu")
        End Get
    End Property

    ''' <summary>
    ''' Same row selection as CisloZapoctu, but joins each row's DruhDokladu.Druh.
    ''' </summary>
    <PersistentAlias("[<tSaldoPol>][(OidZdroj = ^.VzajomnyZapocet) And (Typ = 1) And (FormaUhrady = 40) And (Saldo = ^.Saldo) And (Abs(Uhrada) = Abs(^.Zapocet))].LISTAGG(DruhDokladu.Druh,', ')")>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "DruhDokladu", "Druh dokladu")>
    Public ReadOnly Property DruhDokladu As String
        Get
            Return EvaluateAlias("DruhDokladu")
        End Get
    End Property

    Public Overrides ReadOnly Property LogString() As String
        Get
            Return String.Empty
        End Get
    End Property

End Class
