' Extends EditPol with two toolbar commands that prompt for a price, record in
' ZadavanaCenaVrataneSD which kind of price was entered, write it into BCalcEditCena and then run
' SpustValidaciuCeny.
Imports ObneDor.Fw.Data
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Win

Imports ObneDor.SelneRix.Win
Imports ObneDor.SelneRix.Win.Fenrevel

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditPolVE
   Inherits EditPol


   Private Sub btnZadatCenuBezSpotrebnejDane_ItemClick_1(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnZadatCenuBezSpotrebnejDane.ItemClick
      If EditPolozka IsNot Nothing Then
         ' A price needs a selected Katalog, so without one Zakaz is shown and nothing else
         ' changes.
         If EditPolozka.Katalog Is Nothing Then Zakaz("Vyberte kartu") : Exit Sub

         Dim cena As Decimal
         ' ZadajCislo fills cena by reference, starting from 0 and shown with four decimals; when
         ' it returns False the price and flags are left untouched.
         If ZadajCislo("Zadajte cenu bez spotrebnej dane", "Cena", cena, 0D, "n4") Then
            ' Flags are set before SpustValidaciuCeny runs, so validation knows which kind of
            ' price EditValue holds.
            ZadavanaCenaVrataneSD = (True, False)
            BCalcEditCena.EditValue = cena
            SpustValidaciuCeny()
         End If

      End If
   End Sub

   Private Sub btnZadatCenuSoSpotrebnouDanou_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnZadatCenuSoSpotrebnouDanou.ItemClick

      If EditPolozka IsNot Nothing Then
         If EditPolozka.Katalog Is Nothing Then Zakaz("Vyberte kartu") : Exit Sub

         Dim cena As Decimal
         If ZadajCislo("Zadajte cenu vrátane spotrebnej dane", "Cena", cena, 0D, "n4") Then
            ' Identical to the other handler except that the second flag is True.
            ZadavanaCenaVrataneSD = (True, True)
            BCalcEditCena.EditValue = cena
            SpustValidaciuCeny()
         End If
      End If
   End Sub

   Private Sub BCalcEditKusy_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles BCalcEditKusy.Validating

   End Sub


End Class
End Namespace
