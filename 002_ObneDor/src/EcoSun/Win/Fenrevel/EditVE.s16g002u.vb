Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
    Partial Public Class EditVE

        ''' <summary>
        ''' s16g002u, from its caller (the DPD pickup-address and bank-account pickers of EditVE.4): fills the combo box with
        ''' the values of a ";"-separated setting (DPDAddressSenderId, DpdBankAccountsIds; GenerovanieDPD splits them the same
        ''' way), each converted to pTyp, and binds it to the document's field pPole when one is given. isFiltrovana = only the
        ''' listed values can be chosen; otherwise another value may be typed.
        ''' </summary>
        Private Sub BindXpoComboBoxEditEnumZbierka(cbe As bComboBoxEdit, pTyp As Type, pPole As String, pZbierka As String, Optional isFiltrovana As Boolean = True)
            cbe.Properties.Items.Clear()
            For Each hodnota As String In If(pZbierka, String.Empty).Split(";"c)
                If hodnota.Trim <> String.Empty Then cbe.Properties.Items.Add(Convert.ChangeType(hodnota.Trim, pTyp))
            Next
            cbe.Properties.TextEditStyle = If(isFiltrovana, DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor, DevExpress.XtraEditors.Controls.TextEditStyles.Standard)
            If Not String.IsNullOrEmpty(pPole) Then BindXpoTextEdit(cbe, pPole)
        End Sub

    End Class
End Namespace
