' Fills a toolbar combo with warehouses and turns the chosen one into a filter on catalog rows.
' NaplnZoznam loads the warehouses from uPanelGridKarta.DajZoznamSkladov and keys each item by its
' Oid. NastavCriteria later reads the selected item and writes CriteriaVyber. Choosing the
' all-warehouses entry, or one with an empty key, builds a filter over every concrete warehouse in
' the list. Any other choice keeps only catalog rows that have a card in that warehouse.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class VyberSkladHelper
    Inherits ToolbarComboHelper

    Public Sub New(lPanel As uPanelGrid, lBarEditItemVyber As BarEditItem)
        MyBase.New(lPanel, lBarEditItemVyber)
    End Sub

    Public Overrides Sub NastavCriteria(lToolbarComboItem As ToolbarComboItem)
        MyBase.NastavCriteria(lToolbarComboItem)
        Dim lVyber As SkladItem = TryCast(lToolbarComboItem, SkladItem)
        Me.CriteriaVyber = Nothing
        ' The all-warehouses case applies when the item is flagged Vsetky or its key is
        ' Guid.Empty; a null item or any other key goes to the single-warehouse branch.
        Dim lUplatnitCriteria As Boolean = If(lVyber IsNot Nothing, lVyber.Vsetky OrElse CType(lVyber.Kluc, System.Guid) = Guid.Empty, False)
        If lUplatnitCriteria Then
            Dim lSklady As List(Of ListSklad) = uPanelGridKarta.DajZoznamSkladov(Guid.Empty, Me.Panel.Uow, False, eAplikaciaTyp.Obchod)
            ' Entries flagged Vsetky and the empty Oid are dropped, so only concrete warehouses
            ' enter the IN list; each Guid is quoted, so two warehouses give 'g1', 'g2'.
            Dim lZoznamViazaneSklady As List(Of Guid) = lSklady.Where(Function(s) Not s.Vsetky AndAlso s.Oid <> Guid.Empty).Select(Function(s) s.Oid).ToList()
            If lZoznamViazaneSklady.Any Then
                Dim lStrZoznamSkladov As String = String.Join(", ", lZoznamViazaneSklady.Select(Function(g) $"'{g}'"))
                'Criteria Nie je NULL (karta viazana) a 
                '   pod karty viazane na katalog 
                '   ine karty na konkretnom sklade, ktoreho sa uzivatel prave vzdal (nie je v jeho zozname skladov/prav/udelenych jemu)
                Dim lStr = $"Not [<tKarta>][Katalog.{NameOf(ObneDor.EcoSun.Data.tKatalog.Oid)} = ^.{NameOf(ObneDor.EcoSun.Data.tKarta.Oid)}] Or [<tKarta>][Katalog.{NameOf(ObneDor.EcoSun.Data.tKatalog.Oid)} = ^.{NameOf(ObneDor.EcoSun.Data.tKarta.Oid)} And ({NameOf(tKarta.Sklad)}.{NameOf(ObneDor.EcoSun.Data.tKarta.Oid)} In ({lStrZoznamSkladov}))]"
                Me.CriteriaVyber = CriteriaOperator.Parse(lStr)
            Else
                ' With no concrete warehouse, 1 = 0 matches no row, so the grid shows nothing
                ' rather than everything.
                Me.CriteriaVyber = CriteriaOperator.Parse("1 = 0")
            End If
        Else
            If lVyber IsNot Nothing Then
                ' The warehouse key fills the ? placeholder as a parameter instead of being joined
                ' into the criteria text.
                Me.CriteriaVyber = CriteriaOperator.Parse($"[<tKarta>][^.{NameOf(ObneDor.EcoSun.Data.tKarta.Oid)} = Katalog.{NameOf(ObneDor.EcoSun.Data.tKarta.Oid)} And {NameOf(tKarta.Sklad)} = ?]", lVyber.Kluc)
            End If
        End If
    End Sub

    Public Overrides Sub NaplnZoznam()
        MyBase.NaplnZoznam()
        Dim lSklady As List(Of ListSklad) = uPanelGridKarta.DajZoznamSkladov(Guid.Empty, Me.Panel.Uow, False, eAplikaciaTyp.Obchod)
        For Each lSklad As ListSklad In lSklady
            Dim lSkladItem As SkladItem = New SkladItem()
            lSkladItem.Kluc = lSklad.Oid
            lSkladItem.Oid = lSklad.Oid
            lSkladItem.Cislo = lSklad.Cislo
            lSkladItem.Nazov = lSklad.Nazov
            lSkladItem.Neviazany = lSklad.Neviazany
            lSkladItem.Vsetky = lSklad.Vsetky
            Me.Zoznam.Add(lSkladItem.Kluc, lSkladItem)
        Next
    End Sub

    Public Class SkladItem
        Inherits ToolbarComboItem
        Public Oid As Guid
        Public Cislo As String = String.Empty
        Public Nazov As String = String.Empty
        Public Neviazany As Boolean
        Public Vsetky As Boolean

        Public Overrides Function ToString() As String
            Return $"{Cislo} {Nazov}"
        End Function
    End Class
End Class
End Namespace
