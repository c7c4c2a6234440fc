Namespace EcoSun.Win.Fenrevel
    Partial Public Class uPanelGridVe

        ' s15g002n: the Sytemex button that PoInit hides outside Sytemex installations; this version's designer has no
        ' such item, so it is a free item on no bar.
        Friend WithEvents BarButtonItemSytemex As New DevExpress.XtraBars.BarButtonItem()

        ' s15g002n: the EDI line builder (VratTXT_LIN) calls the participant step through this delegate, without arguments.
        Private Delegate Sub DelegateUcastnik()

        ' s17: the step VratTXT_LIN runs when a line's CustomField1 is the delivery-note number. No segment, field or list of
        ' this export holds participants (TXT and REG write fixed texts, SUM leaves its deliveries field empty), so the step
        ' has nothing to record.
        Private Sub pridajUcastnika()
        End Sub

    End Class
End Namespace
