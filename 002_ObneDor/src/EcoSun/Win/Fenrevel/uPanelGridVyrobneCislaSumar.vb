' Lists per-serial-number summary rows (tVyrobneCisloSumar) for one card, one catalogue entry or
' all cards, rebuilds those summaries from tVyrobneCislo movement rows, and lets the user add or
' delete a serial number. MainCollectionPreKatalogAleboKartu sets the context in Karta, Katalog
' and IbaJednoVC, which the query filter and the caption read later. The recalculation button runs
' MainCollectionPreVsetkyVyrobneCisla: it groups movements, fetches card details from per-year
' units of work, updates or creates summaries, commits, and then deletes summaries that were not
' touched. RezimGriduVyrCis decides which toolbar buttons are shown and whether RefreshGrid
' reloads. Option Compare Text makes the in-memory string comparisons here case-insensitive.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo

Namespace EcoSun.Win.Fenrevel
Public Class uPanelGridVyrobneCislaSumar
  Inherits Fw.Win.uPanelGrid

  Private Karta As EcoSun.Data.tKarta
  Private Katalog As EcoSun.Data.tKatalog
  Private MainCollection As Fw.Data.XPCollectionSun
  ''' <summary>
  ''' Optional single serial code. It is read only when the context is a catalogue entry, both for
  ''' filtering and for the caption.
  ''' </summary>
  Private IbaJednoVC As String

  ''' <summary>
  ''' Small projection of a card loaded from a year's database, so each summary can carry the store
  ''' number and catalogue number and name without keeping whole cards.
  ''' </summary>
  Private Class clsStihlaKarta
    Public Oid As Guid
    Public Sklad As String
    Public Cislo As String
    Public Nazov As String
  End Class

  ''' <summary>
  ''' One distinct serial code, flagged Volne when its total receipts exceed its total issues.
  ''' </summary>
  Public Class OdliseneVyrobneCislo
    Public Property Kod As String
    Public Property Volne As Boolean
  End Class

  Public Property RezimGriduVyrCis As eRezimGriduVyrCis

  ''' <summary>
  ''' All shows the recalculation buttons, Parent shows add and delete, and Child hides all four.
  ''' Nedefinovany matches no case, so the buttons keep their designer visibility and RefreshGrid
  ''' does nothing.
  ''' </summary>
  Public Enum eRezimGriduVyrCis
    Nedefinovany
    All
    Parent
    Child
  End Enum

#Region " Metódy "

  Public Overrides Sub PoInit()
    MyBase.PoInit()
    PridajPolozkyNaHlavnyBar(BarTlacitka, 4)
  End Sub

  ''' <summary>
  ''' Only Parent mode reloads from the base grid. All, Child and Nedefinovany leave the current
  ''' rows as they are.
  ''' </summary>
  Public Overrides Sub RefreshGrid()
    Select Case RezimGriduVyrCis
      Case eRezimGriduVyrCis.All
      Case eRezimGriduVyrCis.Parent
        MyBase.RefreshGrid()
      Case eRezimGriduVyrCis.Child
    End Select
  End Sub

  ''' <summary>
  ''' With an object, the collection is filtered on KartaOid equal to its Oid; with Nothing, it
  ''' holds every summary. The new collection goes back through pMainCollection, and the
  ''' MainCollection field is not assigned here.
  ''' </summary>
  Public Sub MainCollectionPreKatalogAleboKartu(ByRef pMainCollection As Fw.Data.XPCollectionSun, pUow As EcoSun.Data.UnitOfWorkEcoSun, pKatalogAleboKarta As Fw.Data.XPObjectObneDor, pIbaJednoVC As String)
    If pKatalogAleboKarta IsNot Nothing Then
      pMainCollection = New Fw.Data.XPCollectionSun(pUow, GetType(EcoSun.Data.tVyrobneCisloSumar), CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(EcoSun.Data.tVyrobneCislo.KartaOid)), pKatalogAleboKarta.Oid))
    Else
      pMainCollection = New Fw.Data.XPCollectionSun(pUow, GetType(EcoSun.Data.tVyrobneCisloSumar))
    End If
    IbaJednoVC = pIbaJednoVC
    ' Only the field that matches the object's type is assigned; the other keeps any value it had
    ' before.
    If TypeOf pKatalogAleboKarta Is EcoSun.Data.tKarta Then
      Karta = pKatalogAleboKarta
    ElseIf TypeOf pKatalogAleboKarta Is EcoSun.Data.tKatalog Then
      Katalog = pKatalogAleboKarta
    End If
  End Sub

  ''' <summary>
  ''' Recalculation. All data comes from pUow. Progress is shown first with the wait message and
  ''' then with the splash counter, which counts grouped rows.
  ''' </summary>
  Private Sub MainCollectionPreVsetkyVyrobneCisla(ByRef pMainCollection As Fw.Data.XPCollectionSun, pUow As EcoSun.Data.UnitOfWorkEcoSun, pKatalogAleboKarta As Fw.Data.XPObjectObneDor)
    MainCollection = pMainCollection
    If TypeOf pKatalogAleboKarta Is EcoSun.Data.tKarta Then
      Karta = pKatalogAleboKarta
    ElseIf TypeOf pKatalogAleboKarta Is EcoSun.Data.tKatalog Then
      Katalog = pKatalogAleboKarta
    End If
    NastavTextNadpisu()

    Fw.Win.SpolFun.WaitForStartApp(True, "Načítava sa zoznam výrobných čísiel...")
    Dim sumarVyrobniCisla = DajSumarVyrobnychCisel(pUow)

    Dim pocetSpracovanych As Integer

    ' Example: two movements for code "A1" with the same card, catalogue entry and year, one with
    ' Prijem 5 and Vydaj 0 and one with Prijem 0 and Vydaj 2, become one row with Prijem 5, Vydaj
    ' 2 and Stav 3. The same code in another year stays a separate row.
    Dim sumarVyrobniCislaZoskupene = (From vyrobneCislo In sumarVyrobniCisla
               Group vyrobneCislo By Kod = vyrobneCislo.Kod, KartaOid = vyrobneCislo.KartaOid, KatalogOid = vyrobneCislo.KatalogOid,
               RokZdroja = vyrobneCislo.RokZdroja Into g = Group
               Select Kod, Prijem = g.Sum(Function(inv) inv.Prijem), Vydaj = g.Sum(Function(inv) inv.Vydaj),
               Stav = g.Sum(Function(inv) inv.Prijem) - g.Sum(Function(inv) inv.Vydaj), KartaOid, KatalogOid, RokZdroja).ToList

    ' The inner loop below queries each year's database with the card Oids from every card/year
    ' pair, not only the pairs of that year.
    Dim kartyRoky = (From s In sumarVyrobniCislaZoskupene Select s.KartaOid, s.RokZdroja Distinct).ToList
    Dim roky = (From s In sumarVyrobniCislaZoskupene Select s.RokZdroja Distinct).ToList
    ' Every existing summary is loaded into memory once. The loop matches against this list, and
    ' any entry still not marked Spracovane afterwards is deleted.
    Dim existujuceSumare As List(Of EcoSun.Data.tVyrobneCisloSumar) = (From sumar In pUow.Query(Of EcoSun.Data.tVyrobneCisloSumar)() Select sumar).ToList

    ' načítame zoznam KartaOid a vyhľadáme zodpovedajúce karty daného roka
    Dim karty As List(Of clsStihlaKarta) = New List(Of clsStihlaKarta)
    For Each Rok As String In roky
      Dim RokUOW As EcoSun.Data.UnitOfWorkEcoSun
      Dim HlavInfRok As Fw.Base.AppRok = Nothing
      ' A non-calendar year opens its unit of work by the string key. Otherwise the key goes
      ' through CInt, which throws if it is not numeric.
      If MyBase.Uow.AplikaciaData.ROTDict.HlavneRoky.TryGetValue(Rok, HlavInfRok) AndAlso Not HlavInfRok.JeKalendarny Then
        RokUOW = EcoSun.Data.DatoveFunkcieEcosun.VytvorUOWPodlaRoka(MyBase.Uow.AplikaciaData, Rok, Fw.Base.eAplikaciaTyp.AWordTabFenrevel, "1")
      Else
        RokUOW = EcoSun.Data.DatoveFunkcieEcosun.VytvorUOWPodlaRoka(MyBase.Uow.AplikaciaData, CInt(Rok), Fw.Base.eAplikaciaTyp.AWordTabFenrevel, "1")
      End If

      ' Reads the cards in batches of 2000 Oids, which keeps each Contains list and query bounded.
      ' For 4500 pairs the batches are 2000, 2000 and 500, and at v = 4 Skip returns nothing and
      ' the loop exits. The 10000000 is only an upper bound.
      For v As Integer = 1 To 10000000
        Dim kodyKariet As List(Of Guid) = (From s In kartyRoky Select s.KartaOid).Skip((v - 1) * 2000).Take(2000).ToList
        If kodyKariet.Count = 0 Then
          Exit For
        Else
          Dim lokKarty As List(Of clsStihlaKarta) = (From kar In RokUOW.Query(Of EcoSun.Data.tKarta)() Where kodyKariet.Contains(kar.Oid)
                      Select New clsStihlaKarta With {.Oid = kar.Oid, .Sklad = kar.Sklad.Cislo, .Cislo = kar.Katalog.Cislo,
                      .Nazov = kar.Katalog.Nazov}).ToList
          karty.AddRange(lokKarty)
        End If
      Next
    Next

    MainCollection = New Fw.Data.XPCollectionSun(pUow, GetType(EcoSun.Data.tVyrobneCisloSumar), False)
    Fw.Win.SpolFun.WaitForStartApp(False)
    Fw.Win.AplikaciaWin.SplashInit(sumarVyrobniCislaZoskupene.Count, "Prebieha prepočet výrobných čísiel...", String.Empty, String.Empty, True)
    For Each vc In sumarVyrobniCislaZoskupene
      pocetSpracovanych += 1
      Fw.Win.AplikaciaWin.SplashUpdate(vc.Kod, String.Empty, pocetSpracovanych)
      ' The match uses card, catalogue entry and code, not RokZdroja. Existing rows only get new
      ' totals; their keys are left unchanged.
      Dim vcFinDslSumar As EcoSun.Data.tVyrobneCisloSumar = (From c In existujuceSumare Where c.KartaOid = vc.KartaOid And c.KatalogOid = vc.KatalogOid And c.VyrobneCislo = vc.Kod).FirstOrDefault
      Dim lokalnaKarta As clsStihlaKarta = karty.Find(Function(x) x.Oid = vc.KartaOid)
      If vcFinDslSumar Is Nothing Then
        vcFinDslSumar = New EcoSun.Data.tVyrobneCisloSumar(pUow) With {.VyrobneCislo = vc.Kod, .Prijem = vc.Prijem, .Vydaj = vc.Vydaj, .Stav = vc.Stav,
                                                                .KartaOid = vc.KartaOid, .KatalogOid = vc.KatalogOid,
                                                                .RokZdroja = vc.RokZdroja}
      Else
        vcFinDslSumar.Prijem = vc.Prijem
        vcFinDslSumar.Vydaj = vc.Vydaj
        vcFinDslSumar.Stav = vc.Stav
      End If
      ' When no card was found in any year's database, store, number and name are cleared to
      ' Nothing rather than keeping old values.
      vcFinDslSumar.Sklad = If(lokalnaKarta Is Nothing, Nothing, lokalnaKarta.Sklad)
      vcFinDslSumar.CisloKarty = If(lokalnaKarta Is Nothing, Nothing, lokalnaKarta.Cislo)
      vcFinDslSumar.NazovKarty = If(lokalnaKarta Is Nothing, Nothing, lokalnaKarta.Nazov)
      ' Marks the summary as seen in this run so the cleanup below keeps it.
      vcFinDslSumar.Spracovane = True
      MainCollection.Add(vcFinDslSumar)
    Next

    Fw.Win.AplikaciaWin.SplashClose()

    Fw.Win.SpolFun.WaitForStartApp(True, "Ukladajú sa zmeny...")
    ' The first commit saves new and updated summaries. The list of stale rows is taken after the
    ' loop, so every existing summary that matched a group survives, and the rest are deleted in a
    ' second commit.
    pUow.CommitChanges()
    Dim starePolozky As List(Of EcoSun.Data.tVyrobneCisloSumar) = (From n In existujuceSumare Where Not n.Spracovane Select n).ToList
    pUow.Delete(starePolozky)
    pUow.CommitChanges()
    Fw.Win.SpolFun.WaitForStartApp(False)
    pMainCollection = MainCollection
  End Sub

  ''' <summary>
  ''' Works only when a card is the context. The user must confirm when the card's stock is zero,
  ''' and also when the free serial codes already reach the stock. Example: Stav 3 with 3 free codes
  ''' asks before opening the form.
  ''' </summary>
  Private Sub SpustFormVyrobCisel()
    If Karta Is Nothing Then
      Exit Sub
    End If
    If Karta.Stav = 0 Then
      If Not Fw.Win.Info.Yn("Karta má nulový stav, pridať výrobné číslo?") Then
        Exit Sub
      End If
    End If

    Dim pocetVolnychVC = DajPocetVolnychVC(Karta)
    If pocetVolnychVC >= Karta.Stav Then
      If Not Fw.Win.Info.Yn("Počet výrobných čísel sa rovná stavu na karte, pridať výrobné číslo?") Then
        Exit Sub
      End If
    End If
    Dim pForm = New VyrobneCisloNove(oAplikaciaWin, MyBase.Uow, Karta)
    If pForm.ShowDialog = Windows.Forms.DialogResult.OK Then
      RefreshGrid()
    End If
  End Sub

  ''' <summary>
  ''' Counts distinct codes on the card whose receipts minus issues are above zero. Code "B" with
  ''' Prijem 1 and Vydaj 1 gives 0, so it is not counted as free.
  ''' </summary>
  Private Function DajPocetVolnychVC(lkarta As EcoSun.Data.tKarta) As Integer
    Dim querySum As DevExpress.Xpo.XPQuery(Of EcoSun.Data.tVyrobneCislo) = New DevExpress.Xpo.XPQuery(Of EcoSun.Data.tVyrobneCislo)(Uow)

    Dim vycCis As List(Of EcoSun.Data.tVyrobneCislo) = (From vyrCislo In querySum Where vyrCislo.KartaOid = lkarta.Oid Select vyrCislo).ToList

    Dim sumarVyrCisla As List(Of OdliseneVyrobneCislo) = (From v In vycCis Group By v.Kod Into g = Group Select New OdliseneVyrobneCislo With {
                 .Kod = Kod, .Volne = g.Sum(Function(x) x.Prijem) - g.Sum(Function(x) x.Vydaj) > 0
                }).ToList

    Dim pocetVolnychVC As Integer
    For Each oddVC In sumarVyrCisla
      If oddVC.Volne Then
        pocetVolnychVC += 1
      End If
    Next

    Return pocetVolnychVC
  End Function

  ''' <summary>
  ''' Karta takes precedence over Katalog. IbaJednoVC narrows the query only in the catalogue
  ''' branch. With neither set, every movement row is returned.
  ''' </summary>
  Private Function DajSumarVyrobnychCisel(luow As EcoSun.Data.UnitOfWorkEcoSun) As DevExpress.Xpo.XPQuery(Of EcoSun.Data.tVyrobneCislo)
    Dim sumarVyrobniCisla = New DevExpress.Xpo.XPQuery(Of EcoSun.Data.tVyrobneCislo)(luow)

    If Karta IsNot Nothing Or Katalog IsNot Nothing Then
      If Karta IsNot Nothing Then
        sumarVyrobniCisla = CType(sumarVyrobniCisla.Where(Function(x) x.KartaOid = Karta.Oid), DevExpress.Xpo.XPQuery(Of EcoSun.Data.tVyrobneCislo))
      ElseIf Katalog IsNot Nothing Then
        sumarVyrobniCisla = CType(sumarVyrobniCisla.Where(Function(x) x.KatalogOid = Katalog.Oid), DevExpress.Xpo.XPQuery(Of EcoSun.Data.tVyrobneCislo))
        If Not String.IsNullOrEmpty(IbaJednoVC) Then
          sumarVyrobniCisla = CType(sumarVyrobniCisla.Where(Function(x) x.Kod = IbaJednoVC), DevExpress.Xpo.XPQuery(Of EcoSun.Data.tVyrobneCislo))
        End If
      End If
    End If

    Return sumarVyrobniCisla
  End Function

  ''' <summary>
  ''' Appends to the current Text, so each call adds the text again. With IbaJednoVC set, the
  ''' catalogue text appears twice.
  ''' </summary>
  Private Sub NastavTextNadpisu()
    If Karta IsNot Nothing Or Katalog IsNot Nothing Then
      If Karta IsNot Nothing Then
        Me.Text = Me.Text & " karty: " & Karta.KatalogCisloNazov & " sklad: " & Karta.Sklad.Cislo
      ElseIf Katalog IsNot Nothing Then
        Me.Text = Me.Text & " katalogóvej karty: " & Katalog.CisloNazov
        If Not String.IsNullOrEmpty(IbaJednoVC) Then
          Me.Text = Me.Text & " VČ: " & IbaJednoVC & " katalógovej karty: " & Katalog.CisloNazov
        End If
      End If
    Else
      Me.Text = Me.Text & " za všetky karty"
    End If
  End Sub

#End Region

#Region " Udalosti na Views"

  Private Sub BarButtonItemPridatVC_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPridatVC.ItemClick
    SpustFormVyrobCisel()
  End Sub

  ''' <summary>
  ''' Deletes only when the focused code has exactly one movement on the card, with Pohyb 0 and no
  ''' Polozka. Both that movement and the focused summary are deleted in one commit. No movements at
  ''' all is reported as inconsistent data. More movements, or a linked item, lists the document
  ''' numbers instead.
  ''' </summary>
  Private Sub BarButtonItemVymazVC_ItemClick_1(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemVymazVC.ItemClick
    If Karta IsNot Nothing Then
      If Karta.VyrobneCisla.Count > 0 Then
        Dim ocVyrCisla As New DevExpress.Xpo.XPQuery(Of EcoSun.Data.tVyrobneCislo)(MyBase.Uow)
        Dim ocVyrCislaCasti = (From vc In ocVyrCisla Where vc.KartaOid = Karta.Oid AndAlso vc.Kod = CType(FocusedObject, EcoSun.Data.tVyrobneCisloSumar).VyrobneCislo Select vc).ToList
        If ocVyrCislaCasti.Count = 1 AndAlso ocVyrCislaCasti(0).Pohyb = 0 AndAlso ocVyrCislaCasti(0).Polozka Is Nothing Then
          Dim pVC As EcoSun.Data.tVyrobneCislo = ocVyrCislaCasti(0)
          pVC.Delete()
          CType(FocusedObject, EcoSun.Data.tVyrobneCisloSumar).Delete()
          MyBase.Uow.CommitChanges()
          Me.RefreshGrid()
        ElseIf ocVyrCislaCasti.Count = 0 Then
          Fw.Win.Info.Vystraha("Nie je možné vymazať záznam, dáta nie sú konzistentné!")
        Else
          Fw.Win.Info.Vystraha("Nie je možné vymazať záznam.", String.Concat("Výrobné číslo je použité v doklade s číslom: ", String.Format("{0}", VratCislaDokladov(ocVyrCislaCasti)), "."))
        End If
      Else
        Fw.Win.Info.Vystraha("Nie je možné vymazať záznam, karta nemá výrobné čísla.")
      End If
    End If
  End Sub

  ''' <summary>
  ''' Numbers are joined with ", " and the trailing separator is trimmed, so "101, 102, " becomes
  ''' "101, 102". Rows without an item or document are skipped, so the result can be empty.
  ''' </summary>
  Private Function VratCislaDokladov(pZoznam As List(Of EcoSun.Data.tVyrobneCislo)) As String
    Dim vystupString As String = String.Empty
    For Each v As EcoSun.Data.tVyrobneCislo In pZoznam
      If v.Polozka?.DokladFS IsNot Nothing Then
        vystupString = String.Format("{0}{1}, ", vystupString, v.Polozka.DokladFS.Cislo)
      End If
    Next
    Return vystupString.Trim(","c, " "c)
  End Function

  Private Sub uPanelGridVyrobneCislaSumar_PoInitPanelu(ByVal PanelGrid As Fw.Win.uPanelGrid) Handles Me.PoInitPanelu
    Select Case RezimGriduVyrCis
      Case eRezimGriduVyrCis.All
        BarButtonItemPridatVC.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        BarButtonItemVymazVC.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        BarButtonItemPrepocet.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        BarButtonItemAktualizaciaPohyby.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
      Case eRezimGriduVyrCis.Parent
        BarButtonItemPridatVC.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        BarButtonItemVymazVC.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        BarButtonItemPrepocet.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        BarButtonItemAktualizaciaPohyby.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
      Case eRezimGriduVyrCis.Child
        BarButtonItemPridatVC.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        BarButtonItemVymazVC.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        BarButtonItemPrepocet.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        BarButtonItemAktualizaciaPohyby.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    End Select
  End Sub

  ''' <summary>
  ''' The grid update is bracketed so the view does not redraw while the collection is rebuilt and
  ''' swapped. Karta is passed as the context, and Katalog keeps whatever value it already had.
  ''' </summary>
  Private Sub BarButtonItemPrepocet_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPrepocet.ItemClick
    GridView.BeginUpdate()
    GridView.BeginDataUpdate()
    MainCollectionPreVsetkyVyrobneCisla(MainCollection, MyBase.Uow, Karta)
    MyBase.DataSource = MainCollection
    GridControl.DataSource = MyBase.DataSource
    GridView.EndDataUpdate()
    GridView.EndUpdate()
  End Sub


  ''' <summary>
  ''' Refreshes the fields of every movement row from its item in a separate unit of work, so the
  ''' panel's Uow holds none of these changes. After the commit it triggers the recalculation
  ''' button, which rebuilds the summaries from the updated movements.
  ''' </summary>
  Private Sub BarButtonItemAktualizaciaPohyby_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemAktualizaciaPohyby.ItemClick
    Fw.Win.SpolFun.WaitForStartApp(True, "Načítava sa zoznam výrobných čísiel...")

    Dim newUOW = New EcoSun.Data.UnitOfWorkEcoSun(oAplikaciaData)
    Dim vcColl = (From vc In New DevExpress.Xpo.XPQuery(Of EcoSun.Data.tVyrobneCislo)(newUOW) Select vc).ToList
    For Each vc In vcColl
      vc.AktualizujPoliaPodlaPolozky()
    Next

    Fw.Win.SpolFun.WaitForStartApp(True, "Ukladajú sa zmeny...")
    newUOW.CommitChanges()
    Fw.Win.SpolFun.WaitForStartApp(False)

    BarButtonItemPrepocet.PerformClick()
  End Sub

#End Region

End Class
End Namespace
