' Shows the custom network-system item only when the network-system combo holds the value 90,
' re-checking each time the combo value changes and from the load handler.
Namespace EcoSun.Win.Vtz
Partial Public Class TechParamElektrickeVTZpV3
    Inherits ObneDor.Fw.Win.bPanelData

    Public Sub NastavViditelnostSietovejSustavy()

        Dim hodnotaSietovaSustava = BImageComboBoxEditSietovaSustava.EditValue

        ' Nothing or DBNull counts as not selected, so Convert.ToInt32 only runs on a real value.
        Dim vyberVlastnejSustavy As Boolean = hodnotaSietovaSustava IsNot Nothing AndAlso Not IsDBNull(hodnotaSietovaSustava) AndAlso Convert.ToInt32(hodnotaSietovaSustava) = 90

        ' The item stays in the layout and only its content is toggled, so its space stays
        ' reserved.
        LayoutControlItemSietovaSustavaVlastna.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        LayoutControlItemSietovaSustavaVlastna.ContentVisible = vyberVlastnejSustavy

    End Sub

    Private Sub BImageComboBoxEditSietovaSustava_EditValueChanged(sender As Object, e As EventArgs) Handles BImageComboBoxEditSietovaSustava.EditValueChanged

        NastavViditelnostSietovejSustavy()

    End Sub

    Private Sub TechParamElektrickeVTZpV3_Load(sender As Object, e As EventArgs)

        NastavViditelnostSietovejSustavy()

    End Sub

End Class
End Namespace
