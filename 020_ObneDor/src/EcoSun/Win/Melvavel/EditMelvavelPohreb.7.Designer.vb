Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Melvavel

Partial Class EditMelvavelPohreb
    Inherits ObneDor.Fw.Win._frmEditDetail

    Private WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
End Class

End Namespace
