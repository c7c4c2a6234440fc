Partial Class EditZamestnanec
    Inherits ObneDor.Fw.Win._frmEditDetail

    Private WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
End Class
