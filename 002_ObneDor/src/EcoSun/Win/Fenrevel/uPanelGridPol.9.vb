' Applies a percentage purchase surcharge to the selected stock lines of the edited document. The
' handler reads the percentage from a dialog and finds the non-stock surcharge card by the number
' kept in the application settings. It raises each selected stock line's net price, then sums the
' increases per VAT rate and customs code into surcharge lines that are added to the document at
' the end. Option Compare Text makes the customs code comparison case-insensitive.
Option Compare Text

Imports DevExpress.XtraBars
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelGridPol
    Inherits ObneDor.Fw.Win.uPanelGrid

    Public Delegate Sub RefresujEventHandler()

    Private Sub BarButtonItemNakupnaPrirazka_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemNakupnaPrirazka.ItemClick
        Dim oForm As New NakupnaPrirazka(oAplikaciaWin)
        Dim r = oForm.ShowDialog()

        ' Parsed as (r = OK) = False, so any result other than OK leaves the document untouched.
        If r = System.Windows.Forms.DialogResult.OK = False Then Exit Sub

        Dim nazovSkladovejPrirazky As String = CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.TallatraSklad
        If nazovSkladovejPrirazky.IsEmpty Then
            Info.Vystraha("Nie je nastavené číslo neskladovej karty pre prirážku v nastaveniach aplikácie")
            Exit Sub
        End If
        'Nájdem kartu prirážky
        Dim oKartaNakupnejPrirazky As tKarta = New XPQuery(Of tKarta)(Uow).Where(Function(k) k.Cislo = nazovSkladovejPrirazky).FirstOrDefault
        If oKartaNakupnejPrirazky Is Nothing = True Then
            Info.Vystraha("Neskladová karta pre prirážku sa nenašla")
            Exit Sub
        End If

        Dim pocetPrirazok As Decimal = oForm.Prirazka

        Dim zoznamPripocitanychCien As New List(Of tPol)
        For Each row In GridView.GetSelectedRows
            Dim oPolozkaNaFaktureZapasu As tPolFS = TryCast(GridView.GetRow(row), tPol)

            'Pripočítam fikciu prirážky ku pôvodnej cene
            If oPolozkaNaFaktureZapasu.SkladKarta.Katalog.Charakter = eCharakterKarty.Skladová Then
                Dim povodnaNakupnaCena = oPolozkaNaFaktureZapasu.CenaBezDph
                ' Example: a price of 200 with a surcharge of 10 becomes 200 * 110 / 100 = 220,
                ' and the gained 20 goes to a surcharge line.
                oPolozkaNaFaktureZapasu.CenaBezDph = oPolozkaNaFaktureZapasu.CenaBezDph * (100 + pocetPrirazok) / 100

                Dim jePolozkaVOdpovedi As Boolean = False
                ' At most one collected line can match, because a new one is added only when none
                ' shares this VAT percentage and customs code; a later matching line of 100 would
                ' add its 10 here, giving 30.
                For Each item As tPolFS In zoznamPripocitanychCien
                    If item.DphSadzba.Percento = oPolozkaNaFaktureZapasu.DphSadzba.Percento AndAlso
                            item.ColnySadzobnikPolozky.Kod = oPolozkaNaFaktureZapasu.Katalog.ColnySadzobnik?.Kod Then
                        item.CenaBezDph = item.CenaBezDph + (oPolozkaNaFaktureZapasu.CenaBezDph - povodnaNakupnaCena)
                        jePolozkaVOdpovedi = True
                    End If
                Next
                If jePolozkaVOdpovedi = False Then
                    ' The copy keeps the raised line's other values, while card, quantities and
                    ' price are overwritten so it carries only the price difference.
                    Dim novaNeskladovaPolozka As tPolFS = CType(oPolozkaNaFaktureZapasu.Kopia, tPolFS)
                    novaNeskladovaPolozka.SkladKarta = oKartaNakupnejPrirazky
                    novaNeskladovaPolozka.Prijem = -1
                    novaNeskladovaPolozka.Prijem_mj = -1
                    novaNeskladovaPolozka.CenaBezDph = oPolozkaNaFaktureZapasu.CenaBezDph - povodnaNakupnaCena
                    novaNeskladovaPolozka.DphSadzba = oPolozkaNaFaktureZapasu.DphSadzba
                    novaNeskladovaPolozka.ColnySadzobnikPolozky = oPolozkaNaFaktureZapasu.Katalog.ColnySadzobnik
                    novaNeskladovaPolozka.DphPlnenie = oPolozkaNaFaktureZapasu.DphPlnenie
                    novaNeskladovaPolozka.TuzSamozdanennie = oPolozkaNaFaktureZapasu.TuzSamozdanennie

                    zoznamPripocitanychCien.Add(novaNeskladovaPolozka)
                End If
            End If
        Next


        ' Surcharge lines join the document only after all selected rows are processed, so their
        ' summed prices are final.
        For Each polozka As tPolFS In zoznamPripocitanychCien
            CType(EditDoklad, tDokladFS).PolozkyBase.Add(polozka)
            polozka.DokladFS = CType(EditDoklad, tDokladFS)
        Next

    End Sub

End Class
End Namespace
