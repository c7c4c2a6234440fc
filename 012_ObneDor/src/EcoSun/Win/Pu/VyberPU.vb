' Two toolbar drop-down helpers narrow a grid panel's rows: one by cash register, one by receipt
' versus expenditure. Each helper calls its base first, fills Zoznam with items keyed by Kluc in
' NaplnZoznam, and turns the picked item into CriteriaVyber in NastavCriteria. The register list
' is read from the panel's unit of work. The movement list is fixed, so its keys must match the
' branches in its NastavCriteria.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pu

Public Class VyberPokladneHelper
    Inherits ToolbarComboHelper

    Public Sub New(ByVal lPanel As uPanelGrid, ByVal lBarEditItemVyber As DevExpress.XtraBars.BarEditItem)
        MyBase.New(lPanel, lBarEditItemVyber)
    End Sub

    Overrides Sub NastavCriteria(ByVal lToolbarComboItem As ToolbarComboItem)
        MyBase.NastavCriteria(lToolbarComboItem)
        ' A cash document carries its own Pokladna reference. Any other object type is filtered
        ' through PokladnaDoklad, so it must expose that path.
        If Panel.ObjectType Is GetType(tPokladnicnyDoklad) Then
            CriteriaVyber = DevExpress.Data.Filtering.CriteriaOperator.Parse("Pokladna.Oid=?", lToolbarComboItem.Kluc)
        Else
            CriteriaVyber = DevExpress.Data.Filtering.CriteriaOperator.Parse("PokladnaDoklad.Pokladna.Oid=?", lToolbarComboItem.Kluc)
        End If
    End Sub

    Overrides Sub NaplnZoznam()
        MyBase.NaplnZoznam()

        Dim NacitanePokladne As IList
        Dim LPokladnaItem As PokladnaItem
        Dim lXpqPokladne = New DevExpress.Xpo.XPQuery(Of tPokladna)(CType(Panel.Uow, DevExpress.Xpo.Session))
        ' When a key is already chosen, only that register is loaded. Otherwise every register is
        ' loaded, ordered by Cislo.
        If Not EmptyKey() Then
            NacitanePokladne = (From Pokladne In lXpqPokladne Where Pokladne.Oid = CType(VybranyKluc, Guid)
                Select Pokladne.Oid,
                    Pokladne.Cislo,
                    Pokladne.Nazov,
                    Pokladne.Mena.KodMeny).ToList
        Else
            NacitanePokladne = (From Pokladne In lXpqPokladne Order By Pokladne.Cislo
                Select Pokladne.Oid,
                    Pokladne.Cislo,
                    Pokladne.Nazov,
                    Pokladne.Mena.KodMeny).ToList
        End If

        ' The catch-all entry uses Guid.Empty as its key and is added before the loaded registers,
        ' so it heads the list.
        LPokladnaItem = New PokladnaItem
        LPokladnaItem.Cislo = "Všetky pokladne"
        LPokladnaItem.Kluc = Guid.Empty
        Zoznam.Add(LPokladnaItem.Kluc, LPokladnaItem)
        For Each li In NacitanePokladne
            LPokladnaItem = New PokladnaItem
            LPokladnaItem.Cislo = li.Cislo
            LPokladnaItem.Nazov = li.Nazov
            LPokladnaItem.KodMeny = li.KodMeny
            LPokladnaItem.Kluc = li.Oid
            Zoznam.Add(LPokladnaItem.Kluc, LPokladnaItem)
        Next
    End Sub
End Class


Public Class PokladnaItem
    Inherits ToolbarComboItem

    Public Cislo As String = String.Empty
    Public Nazov As String = String.Empty
    Public KodMeny As String = String.Empty

    ''' <summary>
    ''' The currency code is shown in brackets only when it is present. For example, Cislo "P1",
    ''' Nazov "Main" and KodMeny "EUR" give "P1 Main (EUR)", and with no code they give "P1 Main".
    ''' </summary>
    Public Overrides Function ToString() As String
        If KodMeny.IsEmpty Then
            Return String.Format("{0} {1}", Cislo, Nazov)
        Else
            Return String.Format("{0} {1} ({2})", Cislo, Nazov, KodMeny)
        End If
    End Function
End Class


Public Class VyberPVHelper
    Inherits ToolbarComboHelper

    Public Sub New(ByVal lPanel As uPanelGrid, ByVal lBarEditItemVyber As DevExpress.XtraBars.BarEditItem)
        MyBase.New(lPanel, lBarEditItemVyber)
    End Sub

    Overrides Sub NastavCriteria(ByVal lToolbarComboItem As ToolbarComboItem)
        MyBase.NastavCriteria(lToolbarComboItem)

        Dim lSPoklPohyb As String = "PV=?"
        ' On document line items, the movement direction lives on the parent document, so the path
        ' goes through PokladnaDoklad.
        If Panel.ObjectType Is GetType(tPokladnicnyDokladPol) Then
            lSPoklPohyb = "PokladnaDoklad.PV=?"
        End If

        ' Zrusenie vsetky
        If DirectCast(lToolbarComboItem, PVItem).Kluc = 0 Then
            CriteriaVyber = Nothing
            ' Prijem
        ElseIf DirectCast(lToolbarComboItem, PVItem).Kluc = 1 Then
            CriteriaVyber = DevExpress.Data.Filtering.CriteriaOperator.Parse(lSPoklPohyb, ePoklPohyb.Príjem)
            ' Vydaj
        ElseIf DirectCast(lToolbarComboItem, PVItem).Kluc = 2 Then
            CriteriaVyber = DevExpress.Data.Filtering.CriteriaOperator.Parse(lSPoklPohyb, ePoklPohyb.Výdaj)
        End If
    End Sub

    Overrides Sub NaplnZoznam()
        MyBase.NaplnZoznam()

        Dim lPVItem As PVItem

        ' Keys 0, 1 and 2 are the same values that NastavCriteria checks, so they must be changed
        ' together.
        lPVItem = New PVItem
        lPVItem.Nazov = "Všetky doklady"
        lPVItem.Kluc = 0
        Zoznam.Add(lPVItem.Kluc, lPVItem)

        lPVItem = New PVItem
        lPVItem.Nazov = "Príjmové doklady"
        lPVItem.Kluc = 1
        Zoznam.Add(lPVItem.Kluc, lPVItem)

        lPVItem = New PVItem
        lPVItem.Nazov = "Výdavkové doklady"
        lPVItem.Kluc = 2
        Zoznam.Add(lPVItem.Kluc, lPVItem)
    End Sub

    ''' <summary>
    ''' The item class is private. The DirectCast in NastavCriteria therefore relies on the
    ''' selection always coming from this helper's own list.
    ''' </summary>
    Private Class PVItem
        Inherits ToolbarComboItem

        Public Nazov As String = String.Empty

        Public Overrides Function ToString() As String
            Return Nazov
        End Function
    End Class
End Class
End Namespace
