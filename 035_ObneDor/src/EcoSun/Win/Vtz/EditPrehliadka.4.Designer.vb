Namespace EcoSun.Win.Vtz
Partial Class EditPrehliadka
    Inherits ObneDor.Fw.Win._frmEditDetail

    Private WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
End Class
End Namespace
