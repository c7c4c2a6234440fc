Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

' s16 g003i: members of another version's payroll line that 003's ExportToXMLPam (ISCP/October data, the yearly
' statistics) reads. Keys are this record's own links; the line's marks are persistent in this record's style.
Partial Public Class tPamMzdyVypocetPolozky

    ''' <summary>The line's system account: its wage item definition (Nazov, EvidenciaPamMzdyVypocet).</summary>
    <NonPersistent>
    Public ReadOnly Property SystemovyUcet As tDefiniciaMzdovaPolozka
        Get
            Return MzdovaPolozka
        End Get
    End Property

    ''' <summary>Key of the line's employment (another version's foreign-key column).</summary>
    <NonPersistent>
    Public ReadOnly Property FK_PracovnyPomer As Guid
        Get
            Return If(PracovnyPomer Is Nothing, Guid.Empty, PracovnyPomer.Oid)
        End Get
    End Property

    ''' <summary>Key of the line's wage item (another version's foreign-key column).</summary>
    <NonPersistent>
    Public ReadOnly Property FK_MzdovaPolozka As Guid
        Get
            Return If(MzdovaPolozka Is Nothing, Guid.Empty, MzdovaPolozka.Oid)
        End Get
    End Property

    Private _mzdovaVeta As tPamMzdyVypocetPolozky
    ''' <summary>The line this line's amount is derived from (a supplement of a base line); Nothing for a base line.</summary>
    <DXDisplayName(GetType(tPamMzdyVypocetPolozky), "EcoSunDataRes", "MzdovaVeta", "Mzdová veta")>
    Public Property MzdovaVeta As tPamMzdyVypocetPolozky
        Get
            Return _mzdovaVeta
        End Get
        Set(value As tPamMzdyVypocetPolozky)
            SetPropertyValue(Of tPamMzdyVypocetPolozky)(NameOf(MzdovaVeta), _mzdovaVeta, value)
        End Set
    End Property

    Private _mzdovaVeta2 As tPamMzdyVypocetPolozky
    ''' <summary>A second line the amount is derived from.</summary>
    <DXDisplayName(GetType(tPamMzdyVypocetPolozky), "EcoSunDataRes", "MzdovaVeta2", "Mzdová veta 2")>
    Public Property MzdovaVeta2 As tPamMzdyVypocetPolozky
        Get
            Return _mzdovaVeta2
        End Get
        Set(value As tPamMzdyVypocetPolozky)
            SetPropertyValue(Of tPamMzdyVypocetPolozky)(NameOf(MzdovaVeta2), _mzdovaVeta2, value)
        End Set
    End Property

    Private _obdobieVypoctu As ObdobieVypoctu
    ''' <summary>Whether the line pays the computed month (Aktualne) or an earlier one (Minule).</summary>
    <DXDisplayName(GetType(tPamMzdyVypocetPolozky), "EcoSunDataRes", "ObdobieVypoctu", "Obdobie výpočtu")>
    Public Property ObdobieVypoctu As ObdobieVypoctu
        Get
            Return _obdobieVypoctu
        End Get
        Set(value As ObdobieVypoctu)
            SetPropertyValue(Of ObdobieVypoctu)(NameOf(ObdobieVypoctu), _obdobieVypoctu, value)
        End Set
    End Property

    Private _vyrovnavaciaPolozka As Integer
    ''' <summary>Balancing line kind: 0 none, 1 and 2 the two balancing kinds the October data sums apart.</summary>
    <DXDisplayName(GetType(tPamMzdyVypocetPolozky), "EcoSunDataRes", "VyrovnavaciaPolozka", "Vyrovnávacia položka")>
    Public Property VyrovnavaciaPolozka As Integer
        Get
            Return _vyrovnavaciaPolozka
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)(NameOf(VyrovnavaciaPolozka), _vyrovnavaciaPolozka, value)
        End Set
    End Property

    ''' <summary>The sick-pay rows (tPamNemocVypocet) of the line's employment in the line's month and year.</summary>
    <NonPersistent>
    Public ReadOnly Property PamNemocPracDen As List(Of tPamNemocVypocet)
        Get
            If PracovnyPomer Is Nothing Then Return New List(Of tPamNemocVypocet)
            Return New XPCollection(Of tPamNemocVypocet)(Session, CriteriaOperator.Parse(
                $"{NameOf(tPamNemocVypocet.PracovnyPomer)}.Oid=? And {NameOf(tPamNemocVypocet.iMesiac)}=? And {NameOf(tPamNemocVypocet.iRok)}=?",
                PracovnyPomer.Oid, iMesiac, iRok)).ToList()
        End Get
    End Property
End Class

''' <summary>s16 g003i: period a payroll line pays (another version's enum, tPamMzdyVypocetPolozky.ObdobieVypoctu).</summary>
Public Enum ObdobieVypoctu
    Aktualne = 0
    Minule = 1
End Enum
