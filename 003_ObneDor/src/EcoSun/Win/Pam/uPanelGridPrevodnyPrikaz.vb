Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Win.Pam
Imports ObneDor.EcoSun.Data.EcoSun
Imports ObneDor.Fw.Win
Imports System.Windows.Forms

Namespace EcoSun.Win.Pam

    'OBSOLETE TRIEDA
    ''' <summary>
    '''  Rozhranie pre detail prevodného príkazu
    ''' </summary>
    Public Class uPanelGridPrevodnyPrikaz
        Inherits uPanelGrid


    End Class


End Namespace
