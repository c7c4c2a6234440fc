' Persists the working-time account of an employment relation month by month. Each row names its
' period by Mesiac, Rok and Datum. It stores hours and amounts worked, paid out, their difference
' and a cumulative total. It also stores the rates and funds for that month: hourly rate, monthly
' hour fund, daily fund, monthly wage and monthly working-day fund. It derives from XpoEcoSun,
' lives in a UnitOfWorkEcoSun and routes every setter through SetPropertyValue so changes are
' tracked. Every value is stored as assigned, and none is computed, validated or cross-checked
' inside the class.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<NazovTabulky("Konto pracovného času", "Kontá pracovného času")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselniky)>
<Aplikacia(eAplikaciaTyp.EcoSun)>
Public Class tPamKontoPracCasu
    Inherits XpoEcoSun

    ''' <summary>
    ''' Shared per class, not per record; NonPersistent keeps them out of the table, and nothing
    ''' here assigns them.
    ''' </summary>
    <NonPersistent()>
    Public Shared EditForm As Type
    <NonPersistent()>
    Public Shared GridForm As Type


    ''' <summary>
    ''' The UnitOfWorkEcoSun passed in owns this row: it loads it, tracks its changes and saves it
    ''' on commit.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub


    ''' <summary>
    ''' Nothing here prevents two rows with the same employment relation, Mesiac and Rok, so any
    ''' one-row-per-month rule has to be kept by the code that creates rows.
    ''' </summary>
    Dim _pracovnyPomer As tPamPracovnyPomer
    <ShowInGrid(InGrid.IsOn)>
    <DXDisplayName(GetType(tPamKontoPracCasu), "EcoSunDataRes", "PracovnyPomer", "Pracovný pomer")>
    Public Property PracovnyPomer() As tPamPracovnyPomer
        Get
            Return _pracovnyPomer
        End Get
        Set(ByVal value As tPamPracovnyPomer)
            ' The string "PracovnyPomer" must stay equal to the property name, because
            ' SetPropertyValue reports the change under it.
            SetPropertyValue(Of tPamPracovnyPomer)("PracovnyPomer", _pracovnyPomer, value)
        End Set
    End Property

    ''' <summary>
    ''' No range check is made, so values outside 1 to 12 are stored as given, and a new row starts
    ''' at 0.
    ''' </summary>
    Dim _mesiac As Integer
    <ShowInGrid(InGrid.IsOn)>
    <DXDisplayName(GetType(tPamKontoPracCasu), "EcoSunDataRes", "Mesiac", "Mesiac")>
    Public Property Mesiac() As Integer
        Get
            Return _mesiac
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("Mesiac", _mesiac, value)
        End Set
    End Property

    Dim _rok As Integer
    <ShowInGrid(InGrid.IsOn)>
    <DXDisplayName(GetType(tPamKontoPracCasu), "EcoSunDataRes", "Rok", "Rok")>
    Public Property Rok() As Integer
        Get
            Return _rok
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("Rok", _rok, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored separately from Mesiac and Rok and never synchronized with them, so a new row holds
    ''' Date.MinValue until it is set.
    ''' </summary>
    Dim _datum As Date
    <ShowInGrid(InGrid.IsOn)>
    <DXDisplayName(GetType(tPamKontoPracCasu), "EcoSunDataRes", "Datum", "Dátum")>
    Public Property Datum() As Date
        Get
            Return _datum
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)("Datum", _datum, value)
        End Set
    End Property

    ''' <summary>
    ''' Worked hours and the worked amount are independent Decimals, and the amount is not derived
    ''' here from HodinovaSadzba.
    ''' </summary>
    Dim _odpracovaneHodiny As Decimal
    <ShowInGrid(InGrid.IsOn)>
    <DXDisplayName(GetType(tPamKontoPracCasu), "EcoSunDataRes", "OdpracovaneHodiny", "Odpracované hodiny")>
    Public Property OdpracovaneHodiny() As Decimal
        Get
            Return _odpracovaneHodiny
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("OdpracovaneHodiny", _odpracovaneHodiny, value)
        End Set
    End Property

    Dim _odpracovaneCiastka As Decimal
    <ShowInGrid(InGrid.IsOn)>
    <DXDisplayName(GetType(tPamKontoPracCasu), "EcoSunDataRes", "OdpracovaneCiastka", "Odpracované čiastka")>
    Public Property OdpracovaneCiastka() As Decimal
        Get
            Return _odpracovaneCiastka
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("OdpracovaneCiastka", _odpracovaneCiastka, value)
        End Set
    End Property

    ''' <summary>
    ''' Paid hours and amount are stored alongside the worked figures, and neither pair is checked
    ''' against the other.
    ''' </summary>
    Dim _vyplateneHodiny As Decimal
    <ShowInGrid(InGrid.IsOn)>
    <DXDisplayName(GetType(tPamKontoPracCasu), "EcoSunDataRes", "VyplateneHodiny", "Vyplatené hodiny")>
    Public Property VyplateneHodiny() As Decimal
        Get
            Return _vyplateneHodiny
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("VyplateneHodiny", _vyplateneHodiny, value)
        End Set
    End Property

    Dim _vyplateneCiastka As Decimal
    <ShowInGrid(InGrid.IsOn)>
    <DXDisplayName(GetType(tPamKontoPracCasu), "EcoSunDataRes", "VyplateneCiastka", "Vyplatené čiastka")>
    Public Property VyplateneCiastka() As Decimal
        Get
            Return _vyplateneCiastka
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("VyplateneCiastka", _vyplateneCiastka, value)
        End Set
    End Property

    ''' <summary>
    ''' The difference and cumulative values are stored, not derived. Changing worked or paid
    ''' figures leaves RozdielHodiny, RozdielCiastka, KumulativneHodiny and KumulativneCiastka
    ''' untouched, so the code that edits a month must keep them in step itself.
    ''' </summary>
    Dim _rozdielHodiny As Decimal
    <ShowInGrid(InGrid.IsOn)>
    <DXDisplayName(GetType(tPamKontoPracCasu), "EcoSunDataRes", "RozdielHodiny", "Rozdiel hodiny")>
    Public Property RozdielHodiny() As Decimal
        Get
            Return _rozdielHodiny
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("RozdielHodiny", _rozdielHodiny, value)
        End Set
    End Property

    Dim _rozdielCiastka As Decimal
    <ShowInGrid(InGrid.IsOn)>
    <DXDisplayName(GetType(tPamKontoPracCasu), "EcoSunDataRes", "RozdielCiastka", "Rozdiel čiastka")>
    Public Property RozdielCiastka() As Decimal
        Get
            Return _rozdielCiastka
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("RozdielCiastka", _rozdielCiastka, value)
        End Set
    End Property

    ''' <summary>
    ''' Holds whatever running total was assigned, since this class reads no other month's row to
    ''' build it.
    ''' </summary>
    Dim _kumulativneHodiny As Decimal
    <ShowInGrid(InGrid.IsOn)>
    <DXDisplayName(GetType(tPamKontoPracCasu), "EcoSunDataRes", "KumulativneHodiny", "Kumulatívne hodiny")>
    Public Property KumulativneHodiny() As Decimal
        Get
            Return _kumulativneHodiny
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("KumulativneHodiny", _kumulativneHodiny, value)
        End Set
    End Property

    Dim _kumulativneCiastka As Decimal
    <ShowInGrid(InGrid.IsOn)>
    <DXDisplayName(GetType(tPamKontoPracCasu), "EcoSunDataRes", "KumulativneCiastka", "Kumulatívne čiastka")>
    Public Property KumulativneCiastka() As Decimal
        Get
            Return _kumulativneCiastka
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("KumulativneCiastka", _kumulativneCiastka, value)
        End Set
    End Property

    ''' <summary>
    ''' Rate and fund values default to 0 on a new row, so a row created without them carries a zero
    ''' rate and zero funds.
    ''' </summary>
    Dim _hodinovaSadzba As Decimal
    <ShowInGrid(InGrid.IsOn)>
    <DXDisplayName(GetType(tPamKontoPracCasu), "EcoSunDataRes", "HodinovaSadzba", "Hodinová sadzba")>
    Public Property HodinovaSadzba() As Decimal
        Get
            Return _hodinovaSadzba
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("HodinovaSadzba", _hodinovaSadzba, value)
        End Set
    End Property

    Dim _mesacnyHodinovyFond As Decimal
    <ShowInGrid(InGrid.IsOn)>
    <DXDisplayName(GetType(tPamKontoPracCasu), "EcoSunDataRes", "MesacnyHodinovyFond", "Mes. hod. fond")>
    Public Property MesacnyHodinovyFond() As Decimal
        Get
            Return _mesacnyHodinovyFond
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("MesacnyHodinovyFond", _mesacnyHodinovyFond, value)
        End Set
    End Property

    Dim _dennyPracovnyFond As Decimal
    <ShowInGrid(InGrid.IsOn)>
    <DXDisplayName(GetType(tPamKontoPracCasu), "EcoSunDataRes", "DennyPracovnyFond", "Denný fond")>
    Public Property DennyPracovnyFond() As Decimal
        Get
            Return _dennyPracovnyFond
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("DennyPracovnyFond", _dennyPracovnyFond, value)
        End Set
    End Property

    ''' <summary>
    ''' Kept per monthly row as a plain Decimal, so each month holds the wage value assigned to that
    ''' row.
    ''' </summary>
    Dim _mesacnaMzda As Decimal
    <ShowInGrid(InGrid.IsOn)>
    <DXDisplayName(GetType(tPamKontoPracCasu), "EcoSunDataRes", "MesacnaMzda", "Mesačná mzda")>
    Public Property MesacnaMzda() As Decimal
        Get
            Return _mesacnaMzda
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("MesacnaMzda", _mesacnaMzda, value)
        End Set
    End Property

    ''' <summary>
    ''' A working-day fund, held apart from the hour funds above and not derived from
    ''' DennyPracovnyFond or MesacnyHodinovyFond.
    ''' </summary>
    Dim _mesacnyDnovyFond As Decimal
    <ShowInGrid(InGrid.IsOn)>
    <DXDisplayName(GetType(tPamKontoPracCasu), "EcoSunDataRes", "MesacnyDnovyFond", "Mes. fond prac. dní")>
    Public Property MesacnyDnovyFond() As Decimal
        Get
            Return _mesacnyDnovyFond
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("MesacnyDnovyFond", _mesacnyDnovyFond, value)
        End Set
    End Property

    ''' <summary> Textový expresný reťazec, ktorý vyjadruje daný objekt. Môže byť využitý pri logovani aktivít.</summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' Always empty, so activity logging that uses LogString has no text for these rows.
            Return String.Empty
        End Get
    End Property
End Class
