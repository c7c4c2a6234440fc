Namespace EcoSun.Win.Vtz
Partial Class EditPoziarnyUzaver
    Inherits ObneDor.EcoSun.Win.Vtz.EditZariadenieBase

    Private WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
End Class
End Namespace
