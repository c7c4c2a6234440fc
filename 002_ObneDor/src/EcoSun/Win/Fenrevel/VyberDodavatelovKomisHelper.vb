' Builds a checked-combo filter that limits a grid to cards whose catalog's main supplier belongs
' to chosen organizations. The organizations offered come from consignment cards that have a main
' supplier. Each organization appears once, labelled by its name and keyed by its Oid. The checked
' keys become an In criterion on the organization Oid path.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
    Public Class VyberDodavatelovKomisHelper
        Inherits ToolbarCheckedComboHelper

        Protected Overrides Property PrazdnyText As String

        Private ReadOnly Property OrganizaciaColumnName As String
            Get
                Return "Katalog.HlavnyDodavatel.Organizacia.Oid"
            End Get
        End Property

        Public Sub New(lPanel As uPanelGrid, lBarEditItemVyber As DevExpress.XtraBars.BarEditItem)
            MyBase.New(lPanel, lBarEditItemVyber)
            PrazdnyText = "Všetci dodávatelia"
        End Sub

        Public Overrides Sub NastavCriteria()
            MyBase.NastavCriteria()
            ' The criterion compares organization Oids with VybraneKluce, matching the Oid placed
            ' in each item's Tag.
            CriteriaVyber = New InOperator(OrganizaciaColumnName, VybraneKluce)

            ' The cast requires a uPanelGridKarta panel. Panel criteria are reapplied only when
            ' the second warehouse selector has a value.
            If CType(Panel, uPanelGridKarta).BarEditItemSklad2.EditValue IsNot Nothing Then
                CType(Panel, uPanelGridKarta).NastavCriteriaPanelu()
            End If
        End Sub

        Public Overrides Sub NaplnZoznam()
            MyBase.NaplnZoznam()
            For Each lPolozka In DajZoznamKomisDodavatelov(Panel.Uow)
                Zoznam.Add(lPolozka)
            Next
        End Sub

        Public Shared Function DajZoznamKomisDodavatelov(uow As UnitOfWorkSun) As List(Of CheckedListBoxItem)
            Dim lListItems = New List(Of CheckedListBoxItem)
            Dim lPolozka As CheckedListBoxItem

            ' Distinct keeps one entry per organization even when many consignment cards share a
            ' supplier.
            Dim lLookup = (From k In New XPQuery(Of tKarta)(uow) Where k.Typ = eTypKarty.Komis And k.Katalog.HlavnyDodavatel IsNot Nothing Order By k.Katalog.HlavnyDodavatel.Organizacia.Nazov Select k.Katalog.HlavnyDodavatel.Organizacia).Distinct.ToList
            ' The order is set again in memory after Distinct, and a missing name sorts as empty.
            For Each lPolozka1 In lLookup.OrderBy(Function(x) If(x?.Nazov, String.Empty))
                If lPolozka1 Is Nothing Then Continue For

                lPolozka = New CheckedListBoxItem With {
                                        .Value = lPolozka1.Nazov,
                                        .Tag = lPolozka1.Oid}
                lListItems.Add(lPolozka)
            Next

            Return lListItems
        End Function
    End Class
End Namespace
