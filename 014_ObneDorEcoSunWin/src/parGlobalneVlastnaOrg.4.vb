' Copies the state of the BCheckEditNeplatca check box into the ZadavatCenuBezDPH flag of the
' PocitacShop settings, reached through the parent form.
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraBars.Helpers
Imports DevExpress.XtraSpreadsheet.Commands
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base.Helper

Partial Public Class parGlobalneVlastnaOrg
	Inherits _parEcoSun

    ''' <summary>
    ''' Both CheckedChanged and EditValueChanged run this handler, so one edit may write the same
    ''' value to the flag twice.
    ''' </summary>
    Private Sub BCheckEditNeplatca_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditNeplatca.CheckedChanged, BCheckEditNeplatca.EditValueChanged
        If BCheckEditNeplatca.Checked Then
            ParentFormEcoSun.AplikaciaDataEcoSun.Nastavenia.PocitacShop.ZadavatCenuBezDPH = True
        Else
            ParentFormEcoSun.AplikaciaDataEcoSun.Nastavenia.PocitacShop.ZadavatCenuBezDPH = False
        End If
    End Sub

End Class
