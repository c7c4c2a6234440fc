Namespace EcoSun.Win.Vtz
Partial Class EditZdvihacie
    Inherits EditZariadenieBase

    Private WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
End Class
End Namespace
