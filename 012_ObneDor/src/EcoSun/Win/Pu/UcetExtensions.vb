' Fills checked combo boxes with the accounts used by tPokladnicnyDokladPol or tSaldoPol rows, and
' reports whether any are checked. Each Daj function queries one row type through the unit of
' work, skips rows without an account, applies Distinct and orders by the Ucet text. It then turns
' each result into an item whose value is the account Oid and whose caption is Ucet. The Nastav
' subs add those items to a control.
Namespace EcoSun.Win.Pu
Module UcetExtensions

    <System.Runtime.CompilerServices.Extension>
    Function DajUnikatneUctyPokladna(uow As Data.UnitOfWorkEcoSun) As DevExpress.XtraEditors.Controls.CheckedListBoxItem()
        Dim q As New DevExpress.Xpo.XPQuery(Of Data.tPokladnicnyDokladPol)(uow)
        Dim l = (From pokladnicnyDokladPol In q
                 Let ucet = pokladnicnyDokladPol.Ucet
                 Where ucet IsNot Nothing
                 Select New With {.Oid = ucet.Oid, .Ucet = ucet.Ucet} Distinct).OrderBy(Function(x) x.Ucet)

        Return (From x In l Select New DevExpress.XtraEditors.Controls.CheckedListBoxItem(x.Oid, x.Ucet)).ToArray
    End Function

    <System.Runtime.CompilerServices.Extension>
    Function DajUnikatneUctySaldo(uow As Data.UnitOfWorkEcoSun) As DevExpress.XtraEditors.Controls.CheckedListBoxItem()
        Dim q As New DevExpress.Xpo.XPQuery(Of Data.tSaldoPol)(uow)
        Dim l = (From saldoPol In q
                 Let ucet = saldoPol.Ucet
                 Where ucet IsNot Nothing
                 Select New With {.Oid = ucet.Oid, .Ucet = ucet.Ucet} Distinct).OrderBy(Function(x) x.Ucet)

        Return (From x In l Select New DevExpress.XtraEditors.Controls.CheckedListBoxItem(x.Oid, x.Ucet)).ToArray
    End Function

    <System.Runtime.CompilerServices.Extension>
    Function MamNiecoVybrane(control As Fw.Win.bCheckedComboBoxEdit) As Boolean
        ' GetCheckedValues returns the values of the checked items, here the account Oids, so an
        ' empty list means nothing is checked.
        Dim list As List(Of Object) = control.Properties.Items.GetCheckedValues
        Return list.Count > 0
    End Function

    <System.Runtime.CompilerServices.Extension>
    Sub NastavUnikatneUctyPokladna(control As Fw.Win.bCheckedComboBoxEdit, uow As Data.UnitOfWorkEcoSun)
        ' AddRange appends to the existing items without clearing them, so a second call adds the
        ' same accounts again.
        control.Properties.Items.AddRange(DajUnikatneUctyPokladna(uow))
    End Sub

    <System.Runtime.CompilerServices.Extension>
    Sub NastavUnikatneUctySaldo(control As Fw.Win.bCheckedComboBoxEdit, uow As Data.UnitOfWorkEcoSun)
        control.Properties.Items.AddRange(DajUnikatneUctySaldo(uow))
    End Sub

End Module
End Namespace
