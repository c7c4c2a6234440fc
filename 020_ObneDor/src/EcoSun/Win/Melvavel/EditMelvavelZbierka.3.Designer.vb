Namespace EcoSun.Win.Melvavel
Partial Class EditMelvavelZbierka
    Inherits ObneDor.Fw.Win._frmEditDetail

    Private WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
End Class
End Namespace
