' Handles two events of a cash-journal entry editor. After the date field validates, the entered
' date becomes the user's remembered journal date and can be copied to the document's other items;
' F7 cycles the current item's VAT calculation mode.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Partial Public Class EditPenaznyDennik
    Inherits EditPenaznyDennikBase

    Private Sub BDateEditDatum_Validated(sender As System.Object, e As System.EventArgs) Handles BDateEditDatum.Validated

        ' For this agenda the date is neither remembered nor propagated.
        If EditObjectDoklad.AgendaDennik.Kod = eJUagenda.Dilidilektor Then
            'DB nema rad
        Else
            If EditObjectDoklad.Polozky.Count > 1 Then
                ' An unchanged date leaves the remembered value as it is and the user is not asked
                ' again.
                If EditObjectDoklad.AplikaciaDataEcoSun.Nastavenia.Uzivatel.JuPenaznyDennikDatum = EditObjectPol.Datum Then
                    Exit Sub
                Else
                    ' Either answer stores the new date; only Yes also copies it to every item,
                    ' the current one included.
                    If Info.Yn("Zmeniť dátum aj na ostatných položkách?") Then
                        For Each polozka As tPenaznyDennik In EditObjectDoklad.Polozky
                            polozka.Datum = EditObjectPol.Datum
                        Next
                        EditObjectDoklad.AplikaciaDataEcoSun.Nastavenia.Uzivatel.JuPenaznyDennikDatum = EditObjectPol.Datum
                    Else
                        EditObjectDoklad.AplikaciaDataEcoSun.Nastavenia.Uzivatel.JuPenaznyDennikDatum = EditObjectPol.Datum
                    End If
                End If
            Else
                ' With one item there is nothing to copy to, so only the date is remembered.
                EditObjectDoklad.AplikaciaDataEcoSun.Nastavenia.Uzivatel.JuPenaznyDennikDatum = EditObjectPol.Datum
            End If
        End If
    End Sub

    Private Sub EditDoklad_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        'rychla zmena DPH
        If e.KeyCode = Keys.F7 Then
            If EditObjectPol.Prijem = 0 And EditObjectPol.Vydaj = 0 Then Exit Sub 'rychla zmena nema vyznam aby sa prepol z len DPH na nulove
            ' The cycle is Standardny to DopocitatZaklad to Oslobodeny, then back to Standardny;
            ' any other mode also resets to Standardny.
            Select Case EditObjectPol.SposobVypoctuDPH
                Case eJuSposobVypoctuDPH.Standardny
                    EditObjectPol.SposobVypoctuDPH = eJuSposobVypoctuDPH.DopocitatZaklad
                Case eJuSposobVypoctuDPH.DopocitatZaklad
                    EditObjectPol.SposobVypoctuDPH = eJuSposobVypoctuDPH.Oslobodeny
                Case Else
                    EditObjectPol.SposobVypoctuDPH = eJuSposobVypoctuDPH.Standardny
            End Select
        End If
    End Sub

End Class
