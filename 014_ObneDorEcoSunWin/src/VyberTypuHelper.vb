' Fills a toolbar combo with one entry per eTypSkolenia value and turns the chosen entry's key
' into a filter on the Vykonane field. NaplnZoznam keys each entry by its enum's integer value,
' and NastavCriteria reads that key back from the selected item.
Option Compare Text

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports DevExpress.XtraBars
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data.Filtering

Public Class VyberTypuHelper
    Inherits ToolbarComboHelper

    Public Sub New(ByVal lPanel As uPanelGrid, ByVal lBarEditItemVyber As DevExpress.XtraBars.BarEditItem)
        MyBase.New(lPanel, lBarEditItemVyber)
    End Sub

    Public Overrides Sub NastavCriteria(ByVal lToolbarComboItem As ToolbarComboItem)
        MyBase.NastavCriteria(lToolbarComboItem)
        ' Key 0 clears the filter, keys 1 and 2 filter on true and false, and any other key leaves
        ' CriteriaVyber unchanged here.
        If CType(lToolbarComboItem, TypSkoleniaItem).Kluc = 0 Then
            CriteriaVyber = Nothing
        ElseIf CType(lToolbarComboItem, TypSkoleniaItem).Kluc = 1 Then 'Vykonané
            CriteriaVyber = CriteriaOperator.Parse("Vykonane=?", True)
        ElseIf CType(lToolbarComboItem, TypSkoleniaItem).Kluc = 2 Then 'Nevykonané
            CriteriaVyber = CriteriaOperator.Parse("Vykonane=?", False)
        End If
    End Sub

    Public Overrides Sub NaplnZoznam()
        MyBase.NaplnZoznam()
        For Each vEnum As eTypSkolenia In System.Enum.GetValues(GetType(eTypSkolenia))
            Dim vItem As New TypSkoleniaItem
            vItem.TypSkolenia = Retazce.GetEnumDescription(vEnum)
            vItem.Kluc = CInt(vEnum)
            ' Two enum members sharing an integer value would clash on the same key.
            Zoznam.Add(vItem.Kluc, vItem)
        Next
    End Sub

    Private Class TypSkoleniaItem
        Inherits ToolbarComboItem

        Public TypSkolenia As String = String.Empty

        Public Overrides Function ToString() As String
            Return TypSkolenia
        End Function
    End Class

End Class
