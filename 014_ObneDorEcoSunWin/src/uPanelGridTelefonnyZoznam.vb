' Phone list grid panel whose constructor only runs designer initialisation.
Imports ObneDor.Fw.Data
Imports DevExpress.XtraBars
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base

Public Class uPanelGridTelefonnyZoznam

    Public Sub New()

        InitializeComponent()

    End Sub

End Class
