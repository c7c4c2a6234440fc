' Edit form for splitting a work-time share onto an HS record. It binds validity dates, hours,
' percentage and an HS lookup to the edited object. When the hours are set, it derives the
' percentage from the parent employment relation's standard hours. On load, it closes unless the
' parent matches the row focused in the grandparent panel's grid.
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Pam
Public Class EditRozdelenyUvazokNaHs
    Public Sub New(EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        InitProperties()
    End Sub

    Private Sub InitProperties()
        BindXpoDateEdit(BDateEditPlatiOD, "PlatnostOd")
        BindXpoDateEdit(BDateEditPlatiDO, "PlatnostDo")

        BindXpoTextEdit(BCalcEditHodin, "PocetHodinNaHS")
        BindXpoTextEdit(BCalcEditPercent, "PercentoUvazkuNaHS")

        ' The lookup lists tHS records loaded through the form's EditUnitOfWork and shows the
        ' Cislo and Nazov columns.
        BindXpoLookup(BLookUpEditXnoHS, "CisloNazov", New XPCollectionSun(EditUnitOfWork, GetType(tHS)), "HsUvazok!", {"Cislo", "Nazov"})


    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

    Private Sub BCalcEditHodin_Validated(sender As Object, e As EventArgs) Handles BCalcEditHodin.Validated
        ' Zero hours leave the percentage untouched. ParentObject must be a tPamPracovnyPomer, or
        ' the cast fails.
        If ParentObject IsNot Nothing AndAlso CType(BCalcEditHodin.EditValue, Decimal) <> 0 Then
            Dim TypoveHodinyUvazkuHodinovyTyzden = CType(ParentObject, tPamPracovnyPomer).Parametre.UvazokHodin

            ' The percentage is hours over the standard hours, times 100, kept to 3 decimals: 10
            ' hours of 30 gives 33.333.
            Dim UvazokPercent As Decimal = Math.Round(CType(BCalcEditHodin.EditValue, Decimal) / TypoveHodinyUvazkuHodinovyTyzden * 100, 3, MidpointRounding.AwayFromZero)
            BCalcEditPercent.EditValue = UvazokPercent
            BCalcEditPercent.Refresh()
        End If
    End Sub

    Private Sub EditRozdelenyUvazokNaHs_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If ParentPanel?.ParentPanel?.GridView IsNot Nothing AndAlso ParentObject IsNot Nothing Then
            Dim MainPP As tPamPracovnyPomer = ParentPanel.ParentPanel.GridView.GetFocusedRow
            Dim PP As tPamPracovnyPomer = ParentObject
            ' Oid comparison ensures the form edits the relation currently focused in the main
            ' grid, not some other one.
            If MainPP.Oid <> PP.Oid Then
                Info.Vystraha("Nie je vybratý pracovný pomer")
                Close()
            Else
                Text = $"Priradenie HS k pracovnému pomeru {CType(ParentObject, tPamPracovnyPomer).CelyNazovPP}"
            End If
        Else
            ' Without a grid context, the form stays open only when there is an object to edit.
            If EditObject Is Nothing Then Close()
        End If
    End Sub

End Class
End Namespace
