' Builds a toolbar checked-combo filter that lists every eTypKarty value and turns the checked
' keys into a criterion on the Typ column. The base class methods run first, then each override
' adds its own step.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel

Public Class VyberTypuKartyHelper
    Inherits ToolbarCheckedComboHelper

    Protected Overrides Property PrazdnyText As String

    Public Sub New(lPanel As uPanelGrid, lBarEditItemVyber As DevExpress.XtraBars.BarEditItem)
        MyBase.New(lPanel, lBarEditItemVyber)
        PrazdnyText = "Všetky typy"
    End Sub

    Public Overrides Sub NastavCriteria()
        MyBase.NastavCriteria()
        ' Rows pass the filter when their Typ is one of VybraneKluce. This replaces any criterion
        ' the base call set.
        CriteriaVyber = New InOperator("Typ", VybraneKluce)
    End Sub

    Public Overrides Sub NaplnZoznam()
        Dim lItem As CheckedListBoxItem

        MyBase.NaplnZoznam()

        ' Adds one item per enum member, in declaration order. Value holds the enum value and Tag
        ' holds its name.
        For Each lTyp As eTypKarty In [Enum].GetValues(GetType(eTypKarty))
            lItem = New CheckedListBoxItem
            lItem.Value = lTyp
            lItem.Tag = lTyp.ToString
            Zoznam.Add(lItem)
        Next
    End Sub

End Class
End Namespace
