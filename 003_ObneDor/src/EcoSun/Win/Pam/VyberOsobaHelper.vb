' Builds a toolbar combo for picking a person and filters the grid to records belonging to that
' person. NaplnZoznam queries tKmenParametre through the panel's unit of work and keeps only
' records that have a Rodic. It produces one entry per parent, with the parent's Oid as key and
' PriezviskoMenoTitul as text. These entries follow an all-persons entry keyed Guid.Empty.
' NastavCriteria turns the chosen key into a Rodic.Oid filter stored in CriteriaVyber.
Imports DevExpress.XtraBars
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo

Namespace EcoSun.Win.Pam
Public Class VyberOsobaHelper
    Inherits ToolbarComboHelper


    Public Sub New(ByVal lPanel As uPanelGrid, ByVal lBarEditItemVyber As BarEditItem)
        MyBase.New(lPanel, lBarEditItemVyber)
    End Sub


    Public Overrides Sub NastavCriteria(ByVal lToolbarComboItem As ToolbarComboItem)
        MyBase.NastavCriteria(lToolbarComboItem)

        ' The chosen entry's key, a parent Oid, becomes the single parameter of the criterion.
        CriteriaVyber = CriteriaOperator.Parse("Rodic.Oid=?", lToolbarComboItem.Kluc)
    End Sub


    Public Overrides Sub NaplnZoznam()
        MyBase.NaplnZoznam()

        Dim lXPQueryKmenParametre As New XPQuery(Of tKmenParametre)(Panel.Uow)

        ' Grouping by Rodic together with its display name collapses all records of one person
        ' into one entry.
        Dim lZoznamZ = From zkpr In lXPQueryKmenParametre
                       Where zkpr.Rodic IsNot Nothing
                       Group By zkpr.Rodic, zkpr.Rodic.PriezviskoMenoTitul
                       Into pzn = Group
                       Select New ZamestnanecItem With {.Kluc = Rodic.Oid, .Nazov = Rodic.PriezviskoMenoTitul}

        If EmptyKey() = False Then
            lZoznamZ.Where(Function(x) CType(x.Kluc, Guid) = CType(VybranyKluc, Guid))
        End If

        Dim lZmestnanecItem As New ZamestnanecItem
        lZmestnanecItem.Nazov = "Všetky osoby"
        ' Guid.Empty is the key for the all-persons entry, which is added before the per-person
        ' entries.
        lZmestnanecItem.Kluc = Guid.Empty

        Zoznam.Add(lZmestnanecItem.Kluc, lZmestnanecItem)

        ' Entries are ordered by display name, and each one is copied into a fresh item before
        ' being added under its Oid key.
        For Each lZamestnanecItem In lZoznamZ.OrderBy(Function(x) x.Nazov).ToList()
            lZmestnanecItem = New ZamestnanecItem
            lZmestnanecItem.Nazov = lZamestnanecItem.Nazov
            lZmestnanecItem.Kluc = lZamestnanecItem.Kluc

            Zoznam.Add(lZmestnanecItem.Kluc, lZmestnanecItem)
        Next
    End Sub


    Private Class ZamestnanecItem
        Inherits ToolbarComboItem
        Public Nazov As String

        Public Sub New()
            Nazov = String.Empty
        End Sub


        Public Overrides Function ToString() As String
            Return Nazov
        End Function
    End Class
End Class
End Namespace
