Imports System.Windows.Forms
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win.Pam
Namespace EcoSun.Win.Pam

    ''' <summary>
    ''' uPrehlad zobrazuje menu a obsahuje grid na vypisy priloh vykazu
    ''' </summary>

    Public Class uPanelGridPrilohaVykazuSP
        Inherits ObneDor.Fw.Win.uPanelGrid


        ''' <summary>
        ''' Print is disabled as well as hidden, so the submenu is kept off the bar even where its
        ''' visibility is changed elsewhere.
        ''' </summary>
        Private Sub uPanelGridPrilohaVykazuSP_Load(sender As Object, e As EventArgs) Handles MyBase.Load
            'ak ide o priohy vykazu MSP skryjem tlacové menu
            'obsahuju iba zázmam
            BarSubItemTlac.Enabled = False
            BarSubItemTlac.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

        End Sub

        Public Overrides Sub PredInit()
            MyBase.PredInit()

            ' Set after the base call so it applies over whatever base initialisation sets.
            WordWrapStlpce = True
        End Sub

    End Class

End Namespace
