' Adds to the partial hydrant editor, which derives from EditZariadenieBase, a single combo-box
' editor field whose events the class can handle.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.EcoSun.Kod
Imports ObneDor.EcoSun.Win.Forms
Imports ObneDor.EcoSun.Win.Forms.Zariadenia
Imports ObneDor.EcoSun.Win.Vtz.Revizie
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Win.Combo
Imports ObneDor.Fw.Win.Komponent


Namespace EcoSun.Win.Vtz
    Partial Public Class EditHydrantV3
        Inherits EditZariadenieBase

        ''' <summary>
        ''' WithEvents lets methods in other parts of this class attach to this repository item's
        ''' events through Handles clauses.
        ''' </summary>
        Private WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    End Class


End Namespace
