' Toolbar handlers for the document item grid: merging items with equal inputs, splitting one
' non-stock item into items per customs tariff code, setting the original invoice number on chosen
' rows, and opening import dialogs. Each handler reads the current document through EditDoklad or
' ParentObject and changes its items directly or through the unit of work; none of them commits.
' Option Compare Text makes string comparisons in this file case-insensitive.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.Xpo
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors

Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelGridPol
  Inherits ObneDor.Fw.Win.uPanelGrid

#Region " Funkcie pre ťahanie rozpracovanych vecí "
  Private Sub BarButtonItemKumulovatRovnakePolozky_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemKumulovatRovnakePolozky.ItemClick
    ' Položky s rovnakými vstupmi sa kumulujú do prvej z nich, ostatné sa vymažú
    If Not (CType(EditDoklad, tDokladVE).Objednavky Is Nothing Or CType(EditDoklad, tDokladVE).Objednavky.Count = 0) Then
      Info.Vystraha("Nie je možné kumulovať položky, pokiaľ je na faktúru naviazaná objednávka")
      Exit Sub
    End If

#Region " Zoskupenie podľa karty, ceny, ceny s DPH, MJ, sadzby a plnenia DPH "

    Dim pomDokladList As New List(Of tPol)
    Dim k1 As List(Of tPol) = New List(Of tPol)

    ' The list is a snapshot of the items, so the grouping below does not run over the live
    ' collection.
    For Each objDok As tPol In EditDoklad.PolozkyBase
      pomDokladList.Add(objDok)
    Next

    Dim pom1 = pomDokladList
    ' Each group yields one key of card, both prices, unit, VAT rate and VAT fulfilment; the key's
    ' fields are then used to find the matching items.
    Dim pom2 = pom1.GroupBy(
        Function(p) (p.SkladKarta, p.CenaDph, p.CenaBezDph, p.MjPohybu, p.DphSadzba, p.DphPlnenie)
      ) _
    .Select(Function(g) New With {.Karta = g.Key.SkladKarta, .CenaBezDph = g.Key.CenaBezDph, .CenaDph = g.Key.CenaDph, .DphSadzba = g.Key.DphSadzba, .DphPlnenie = g.Key.DphPlnenie, .MJPohybu = g.Key.MjPohybu})

    For Each objDok As tPol In EditDoklad.PolozkyBase
      k1.Add((CType(objDok, tPol)))
    Next

    Dim lokalDokladActualList_OK As List(Of tPol) = New List(Of tPol)
    Dim dokladExsistujeAleNieJeVKumulovanomZozname As List(Of tPol) = New List(Of tPol)

    For Each obj1 In pom2

      Dim objFunkčnýKľúč = obj1
      ' Cards, VAT rates and units are matched by reference identity (Is), prices by value; VAT
      ' fulfilment is not part of this filter.
      Dim mzdaListVsetkychRovnakychPoloziek As List(Of tPol) = k1.Where(Function(p) p.SkladKarta Is objFunkčnýKľúč.Karta And p.CenaDph = objFunkčnýKľúč.CenaDph And p.CenaBezDph = objFunkčnýKľúč.CenaBezDph And p.DphSadzba Is objFunkčnýKľúč.DphSadzba And p.MjPohybu Is objFunkčnýKľúč.MJPohybu).ToList
      Dim bolPrveKumulovanieVRamciRovnakychVstupov As Boolean = False
      For Each objT1 As tPol In mzdaListVsetkychRovnakychPoloziek
        ' The first matching item becomes the survivor of its group; each later match adds its
        ' Vydaj to that survivor and is queued for removal. For example, three equal items with
        ' Vydaj 2, 3 and 5 leave one item with Vydaj 10.
        If bolPrveKumulovanieVRamciRovnakychVstupov = False Then
          dokladExsistujeAleNieJeVKumulovanomZozname.Add(objT1)
          bolPrveKumulovanieVRamciRovnakychVstupov = True
        Else
          ' Last() is the survivor just added for the current group, because a survivor is
          ' appended before any of its duplicates are processed.
          Dim itemEmployee = dokladExsistujeAleNieJeVKumulovanomZozname.Last()
          itemEmployee.Vydaj += objT1.Vydaj
          lokalDokladActualList_OK.Add(objT1)
        End If
      Next
    Next

#End Region

    ' Only the queued duplicates are passed on; the survivors stay with their summed quantity.
    EditDoklad.PolozkyBase.Remove(lokalDokladActualList_OK)
    EditDoklad.Uow.Delete(lokalDokladActualList_OK)

  End Sub

  Private Sub BarButtonItemImportZostatkov_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemImportZostatkov.ItemClick
    ImportZostatkov152()
  End Sub

  Private Sub ImportZostatkov152()
    ' A missing type and any movement code other than 152 are both rejected before the dialog is
    ' built.
    If CType(ParentObject, tDokladPI).Typ Is Nothing OrElse Not CType(ParentObject, tDokladPI).Typ.TypPohybu.Kod = 152 Then
      Info.Oznam("Funkcia je možná len pre doklad typu 152")
      Exit Sub
    End If
    Dim impst = New ImportZostatkov152(oAplikaciaWin, CType(ParentObject, tDokladFS))
    impst.ShowDialog()
  End Sub

#End Region

#Region " ZmenaCisloPovPDFA "
  Private Sub BarButtonItemHromZmenaCislaPovPDFA_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemHromZmenaCislaPovPDFA.ItemClick
    Dim doklad As tDokladPDFV = CType(ParentObject, tDokladPDFV)

    Dim gSprava As ZmenaCisloPovFA = New ZmenaCisloPovFA(CType(Uow, UnitOfWorkSelneRix), doklad)
    ' Nothing changes unless the dialog ends with OK.
    If gSprava.ShowDialogSun(Me) <> DialogResult.OK Then Exit Sub

    ' Range index 0 means every row: all grid rows are selected so the selection lookup below
    ' returns them all.
    If gSprava.BComboBoxEditRozsah.SelectedIndex = 0 Then GridView.SelectAll()
    Dim selectedRows As Integer() = GetSelectedOrFocusedRows()
    If selectedRows Is Nothing Then Exit Sub

    Dim pomCPF As String = ""
    ' An empty editor writes an empty string, which clears the number on the chosen rows.
    If gSprava.BButtonEditExPovCislo.EditValue IsNot Nothing Then pomCPF = CStr(gSprava.BButtonEditExPovCislo.EditValue)
    For Each rowVal In selectedRows
      Dim gPolozka As tPol = CType(GridView.GetRow(rowVal), tPol)
      gPolozka.CisloPovodnejFA = pomCPF
    Next rowVal

  End Sub
#End Region

#Region " Rozdelenie položky na položky s komoditami "

  Private Sub BarButtonItem5_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemRozdelPodlaKomodit.ItemClick
    Dim idCh As Integer() = GetSelectedOrFocusedRows()

    If idCh Is Nothing Then
      Info.Oznam("Nie je označená žiadna položka")
      Exit Sub
    End If

    ' The split works on exactly one row, because its value is shared out over all tariff groups.
    If idCh.Count() <> 1 Then
      Info.Oznam("Je možné vybrať len jednu položku")
      Exit Sub
    End If

    Dim rowItem As tPol = CType(GridView.GetRow(idCh(0)), tPol)

    If rowItem.SkladKarta.Typ <> eTypKarty.Neskladová Then
      Info.Oznam("Vybraná položka musí byť neskladová")
      Exit Sub
    End If

    Dim dokladTypu90 As tDoklad = rowItem.DokladFenrevel

    ' The commodity total is the divisor for every share below; when it is zero the Decimal
    ' division throws DivideByZeroException.
    Dim sumaDofiltra As Decimal = (From polDok As tPol In dokladTypu90.PolozkyBase Where polDok.SkladKarta.Typ = eTypKarty.Komodita Select polDok.SpoluBezDPH).Sum
    Dim pocetKomodit As Integer = (From polDok As tPol In dokladTypu90.PolozkyBase Where polDok.SkladKarta.Typ = eTypKarty.Komodita).Count
    Dim pocetPoloziekBezKomodit As Integer = dokladTypu90.PolozkyBase.Count - pocetKomodit

    Dim idZoznam As Integer() = New Integer(pocetPoloziekBezKomodit) {}
    Dim cnt As Integer = 0

    Dim sadzbaObjF As tDphSadzba = Uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} =?", NameOf(tDphSadzba.Percento)), "0"))
    Dim projekciaIDNazovZatriedenie As Object
    ' Objektová projekcia
    If TypeOf EditDoklad Is tDokladPE Then
      ' Non-commodity items are grouped by customs tariff code, each group carrying its net total
      ' and the first item's VAT rate; for tPokladPE documents the group also carries VAT
      ' fulfilment and self-assessment.
      projekciaIDNazovZatriedenie = dokladTypu90.PolozkyBase.Cast(Of tPol).Where(Function(polDok) polDok.SkladKarta.Typ <> eTypKarty.Komodita) _
        .GroupBy(Function(polDok) CType(polDok, tPolFS).ColnySadzobnikPolozky.Kod) _
        .Select(Function(g1) New With {.ColnyKod = g1.Key, .ColnySadzobnik = CType(g1.First, tPolFS).ColnySadzobnikPolozky, .SpoluBezDPH = g1.Sum(Function(gGrouping) gGrouping.SpoluBezDPH), .Dphsadzba = g1.First.DphSadzba, .ZoznamPol = g1.Select(Function(p) p).ToList, .DphPercento = g1.First.DphSadzba.Percento, .DphPlnenie = g1.First.DphPlnenie, .Samozdanenie = g1.First.TuzSamozdanenie}).ToList
    Else
      projekciaIDNazovZatriedenie = dokladTypu90.PolozkyBase.Cast(Of tPol).Where(Function(polDok) polDok.SkladKarta.Typ <> eTypKarty.Komodita) _
        .GroupBy(Function(polDok) CType(polDok, tPolFS).ColnySadzobnikPolozky.Kod) _
        .Select(Function(g1) New With {.ColnyKod = g1.Key, .ColnySadzobnik = CType(g1.First, tPolFS).ColnySadzobnikPolozky, .SpoluBezDPH = g1.Sum(Function(gGrouping) gGrouping.SpoluBezDPH), .Dphsadzba = g1.First.DphSadzba, .ZoznamPol = g1.Select(Function(p) p).ToList, .DphPercento = g1.First.DphSadzba.Percento}).ToList
    End If

    If projekciaIDNazovZatriedenie.Count = 0 Then
      Info.Oznam("Nie je možné rozdeliť položky")
      Exit Sub
    End If

    Dim donekonecnaSumaNovychPolozek As Decimal = Decimal.Zero

    For Each item As Object In projekciaIDNazovZatriedenie
      ' Each group gets a copy of the selected item whose net price is its proportional share,
      ' e.g. group 300 of commodity total 1000 on an item of 50 gives 15.
      Dim polNovych As tPolFS = rowItem.Kopia()
      polNovych.Nazov = rowItem.Nazov + " Kom: " + item.ColnyKod + " DPH: " + item.DphPercento.ToString
      polNovych.CenaBezDph = item.SpoluBezDPH / sumaDofiltra * rowItem.SpoluBezDPH
      polNovych.DphSadzba = item.Dphsadzba
      polNovych.ColnySadzobnikPolozky = item.ColnySadzobnik
      If TypeOf EditDoklad Is tDokladVE Then
        polNovych.Vydaj = Decimal.One
        polNovych.Vydaj_mj = Decimal.One
        ' A negative share becomes quantity -1 with a positive price, so price times quantity
        ' keeps the sign in the running total.
        If polNovych.CenaBezDph < Decimal.Zero Then
          polNovych.Vydaj = Decimal.MinusOne
          polNovych.Vydaj_mj = Decimal.MinusOne
          polNovych.CenaBezDph = -polNovych.CenaBezDph
        End If
        donekonecnaSumaNovychPolozek += polNovych.CenaBezDph * polNovych.Vydaj_mj
      End If
      If TypeOf EditDoklad Is tDokladPE Then
        polNovych.Prijem = Decimal.One
        polNovych.Prijem_mj = Decimal.One
        If polNovych.CenaBezDph < Decimal.Zero Then
          polNovych.Prijem = Decimal.MinusOne
          polNovych.Prijem_mj = Decimal.MinusOne
          polNovych.CenaBezDph = -polNovych.CenaBezDph
        End If
        donekonecnaSumaNovychPolozek += polNovych.CenaBezDph * polNovych.Prijem_mj
        polNovych.DphPlnenie = item.DphPlnenie
        polNovych.TuzSamozdanennie = item.Samozdanenie
      End If
    Next

    Dim origVstupOrigObjektu As Decimal = rowItem.SpoluBezDPH

    ' A rounding difference between the original net value and the summed shares is taken off the
    ' price of the last item in the document, e.g. 100 against 100.01 lowers that price by 0.01.
    If origVstupOrigObjektu <> donekonecnaSumaNovychPolozek Then
      Dim rozdielVstupov As Decimal = donekonecnaSumaNovychPolozek - origVstupOrigObjektu
      Dim poslednaPol As tPol = dokladTypu90.PolozkyBase.Cast(Of tPol).LastOrDefault()
      poslednaPol.CenaBezDph -= rozdielVstupov
    End If

    ' The original item is deleted only after its value has been shared out.
    Uow.Delete(rowItem)
  End Sub

#End Region

#Region "Import"

  Private Sub btnIneImportyZalvivelCsv_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnIneImportyZalvivelCsv.ItemClick
    ' The dialog gets the application, ADE and the edited document as tDokladFS.
    Dim ImportIne_ZalvivelCsv1 = New ImportIne_ZalvivelCsv(oAplikaciaWin, ADE, CType(EditDoklad, tDokladFS))
    ImportIne_ZalvivelCsv1.ShowDialog()
  End Sub

#End Region

End Class
End Namespace
