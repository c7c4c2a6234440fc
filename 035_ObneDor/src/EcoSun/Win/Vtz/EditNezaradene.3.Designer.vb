Namespace EcoSun.Win.Vtz
Partial Class EditNezaradene
    Inherits EditZariadenieBase

    Private WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
End Class
End Namespace
