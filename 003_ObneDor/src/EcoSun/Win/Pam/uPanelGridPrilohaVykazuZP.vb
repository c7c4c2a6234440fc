' Grid panel that hides the new, copy and print items when it loads and also disables print.
' Before init it turns on word-wrapped columns.
Imports ObneDor.EcoSun
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data.EcoSun
Namespace EcoSun.Win.Pam
    Public Class uPanelGridPrilohaVykazuZP
        Inherits uPanelGrid


        ''' <summary>
        ''' The name copies the SP panel's handler, but Handles MyBase.Load binds it to this panel's
        ''' own Load.
        ''' </summary>
        Private Sub uPanelGridPrilohaVykazuSP_Load(sender As Object, e As EventArgs) Handles MyBase.Load
            BarButtonItemNovy.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            BarSubItemTlac.Enabled = False
            BarSubItemTlac.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            BarButtonItemIkonaKopia.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End Sub

        Public Overrides Sub PredInit()
            MyBase.PredInit()

            WordWrapStlpce = True
        End Sub
    End Class
End Namespace
