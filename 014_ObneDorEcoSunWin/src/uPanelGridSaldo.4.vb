Imports ObneDor.Fw.Win
Imports DevExpress.XtraBars
Imports ObneDor.Fw.Base
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data

Partial Public Class uPanelGridSaldo
  Inherits uPanelGrid

  Implements iFiscalEcoSunForm

  Private Sub SERVIS_KontrolaPlatidielVociUhradam()

    '-------------------------
    ' nie je dostatok platidiel voci uhradam v saldach
    ' alebo
    ' je ich [moe viac
    ' v takomto pripade je potrebne prebudovat platidla a uhrady podla povodov v paragonoch resp FA
    '
    ' nastavenia sa robia dvoma sposobmi:
    '     a) nastavenia zo suboru _platidlo paragonu je platidlo
    '     b) platidla sa ziskaju z povodov
    ' !!! v suvahe sa nastavenia nevykonavaju, tam staci jednoduchy update
    ' !!! v generovani_oprav_poloziek sa nastavenia nevykonavaju, tam iba pozrieme ak je stav platenia jednoznacny tj iba platba nie su ziadne uhrady a povodom je fa alebo je paragonov
    ' na paragon sa da kliknut v dokladovníku pod FS, v ucetnictve povodom dokladu, v pokladniach uzavierky
    '    - paragonom sa moze stat ak na nom nie je ziadny doklad VXX a je v nom pomocou partnera xxa povod paragonu   xxp
    '    - tu je postup priradovania nastaveni:
    '-------------------------

    Dim uowPlatidla As New UnitOfWorkEcoSun(ADE)

    ' platidla klon, je mozne vymazat vsetky a nanovo priradit. Pokial sa budu da ulozit nedojde k chybe unique moze 2 krat existovat rovnake platidlo
    Dim xkPlatidla As New XPCollectionSun(Of tPlatidlaVociUhradam)(uowPlatidla, False)

    ' ////////////////////////////////////////////////////////////////
    '  1. ideme cez paragony plativo, ak ma v povode FA tak cez uhrady
    ' ////////////////////////////////////////////////////////////////

    SpolFun.WaitForStartApp(True, "Nahráva sa zoznam platidiel", "ČP", Nothing, Nothing, False)

    ' Only payments linked to a paragon are checked; the rest never enter the list.
    Dim colParagony As List(Of tPlatba) = (From pl In (New DevExpress.Xpo.XPQuery(Of tPlatba)(uowPlatidla))
                                           Where pl.Paragon IsNot Nothing
                                           Select pl).ToList

    ' The count sets the splash maximum, so poc runs from 1 to cpa.
    Dim cpa As Integer = colParagony.Count
    Dim poc As Integer = 0

    SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)

    AplikaciaWin.SplashInit(cpa, "Kontrola platidiel voči úhradám", String.Empty, String.Empty, True, False)

    '--------------
    For Each cpg In colParagony

      'tPlatba
      ' Platba
      '     Paragon
      ' Saldo

      'tParagon
      '      - TypHlavicky                  tParagon.eTypHlavicky.ParagonPokladna + .ParagonPohladavka
      '      - Povod                        tParagon.ePovod.Pokladna                      'tParagon.ePovod.Ucetnictvo+.ePovod.Zakazka
      '   if tParagon.ePovod.Ucetnictvo
      '      - DokladUZavierky as tDoklad          to je pridruzeny VXX para doklad Typ.typpohybu = 202
      '          if as tDoklad je pridruzeny doklad VXX paragonu na FAutz paragonu!
      '            to sa da najst preto ze VXX pre paragon je generovane s pouzitim platRada paragonu! (tDoklad.c_PlatRada = CislovRady.PlatbaRad.oPlatRada.oid

      poc += 1
      AplikaciaWin.SplashUpdate($"{poc} z {cpa} - Platidlá -> úhrady", String.Empty, poc, False)

      Select Case cpg.Paragon.TypHlavicky

        Case tParagon.eTypHlavicky.ParagonPokladna

          '---------------
          ' pre paragony “prenesene do pokladnice” je vzdy platidlo pohladavky(to potom uhrada) a platidlo v povode FA
          '---------------

          Select Case cpg.Paragon.Povod

            Case tParagon.ePovod.Uctovnictvo

              ' Only cash settlements of this paragon are paired, one row per settlement.
              Dim colUhrady = (From uh In (New DevExpress.Xpo.XPQuery(Of tSaldoPol)(uowPlatidla))
                               Where uh.ParagonOid = cpg.Paragon.Oid And uh.DruhPlatidla = eDruhPlatidla.Hotovost
                               Select uh).ToList

              For Each uh In colUhrady
                xkPlatidla.Add(New tPlatidlaVociUhradam(uowPlatidla) With {
                               .Typ = tPlatidlaVociUhradam.eTyp.Paragon_Uhrada_cia_Faktura_PU,
                               .Platba = cpg,
                               .Uhrada = uh})
              Next
            ' Any other origin gets a single receivable row with no settlement attached.
            Case Else

              '-------
              'Hlavicka = Paragon
              '   Paragon                                                                                  platidlo pohladavka

              xkPlatidla.Add(New tPlatidlaVociUhradam(uowPlatidla) With {
                             .Typ = tPlatidlaVociUhradam.eTyp.Paragon_Pohladavka_ZK,
                             .Platba = cpg})
          End Select
        Case Else

          '--------------
          ' je to fa, je ju doklad FS, predpokladame ze moze mat viac paragonov a v uhradach tiez vice uhrad
          ' ku pochopeniu vysvetluje pouzite objekty:

          'Hlavicka - fa nema
          'Saldo
          '   Uhrady
          '      Uhrada

          'tDoklad > tDokladFS > tParagon > tPlatba
          '                       List
          'tPlatba
          '      - Platba.Saldo As .eTypSaldo - musi byt pohladavka
          '      - Platba.Paragon As Xpo - nemoze byt nothing, to generovanie to zaruci. Paragon musi byt prijaty v pokladni
          '      - uhrada - doklad FS cez Paragony, Platby uhrady

          'tDoklad
          '     - nemam objekt Hlavicka,. Mam objekty
          '     - Sladlo
          '     - Paragony

          'tDokladFS
          '     - Paragony

          'tParagon.eTypHlavicky = ParagonPohladavka nema, iba Pokladna a Uctovnictvo - je to vidieť podľa (cpg.Paragon.Povod = tParagon.ePovod.Ucetnictvo)

          Select Case cpg.Paragon.Povod

            Case tParagon.ePovod.Uctovnictvo

              '---------
              '   Povod = Ucetnictvo
              '   DokladUzavierky.Typ 202 - Povod FA                                            platidlo cia Uhrada

              If (cpg.Paragon.DokladUzavierky?.Typ?.TypPohybu IsNot Nothing) AndAlso (cpg.Paragon.DokladUzavierky.Typ.TypPohybu.Kod = 202) Then

                ' Zero settlement rows are skipped, so only settlements that carry an amount get a
                ' pairing.
                For Each uh In cpg.Paragon.DokladUzavierky.Saldo.Uhrady.Where(Function(x) x.Uhrada <> 0)
                  xkPlatidla.Add(New tPlatidlaVociUhradam(uowPlatidla) With {
                                 .Typ = tPlatidlaVociUhradam.eTyp.Paragon_Uhrada_cia_Faktura_UC,
                                 .Platba = cpg,
                                 .Uhrada = uh})
                Next
              End If
            ' Any other origin is treated as an invoice receivable, one row per payment.
            Case Else

              xkPlatidla.Add(New tPlatidlaVociUhradam(uowPlatidla) With {
                             .Typ = tPlatidlaVociUhradam.eTyp.Faktura_Pohladavka,
                             .Platba = cpg})
          End Select

      End Select

    Next

    ' Second pass works from the other side: settlements to payments, over invoices whose movement
    ' type is 202, the same code tested on DokladUzavierky above.
    Dim colFakturyStorno = (From dok As tDokladVE In (New XPQuery(Of tDokladVE)(uowPlatidla))
                            Where dok.Typ.TypPohybu.Kod = 202
                            Select dok).ToList

    ' Counters are reset because the splash is started again for the second pass.
    cpa = colFakturyStorno.Count
    poc = 0

    AplikaciaWin.SplashInit(cpa, "Kontrola platidiel voči úhradám", String.Empty, String.Empty, True, False)

    For Each dok In colFakturyStorno

      poc += 1
      AplikaciaWin.SplashUpdate($"{poc} z {cpa} - Úhrady -> platidlá", String.Empty, poc, False)

      ' Every cash settlement is paired with every payment of every paragon on the invoice, so 2
      ' cash settlements and 3 payments give 6 rows.
      For Each uh In dok.Uhrady.Where(Function(x) x.DruhPlatidla = eDruhPlatidla.Hotovost)

        ' Every type-202 tDokladVE must also be a tDokladFS, or DirectCast throws
        ' InvalidCastException.
        For Each p As tParagon In DirectCast(dok, tDokladFS).Paragony
          Dim colPlatby = (From pl As tPlatba In p.Platby.OfType(Of tPlatba) Select pl).ToList
          For Each cpg In colPlatby

            xkPlatidla.Add(New tPlatidlaVociUhradam(uowPlatidla) With {
                           .Typ = tPlatidlaVociUhradam.eTyp.Uhrada_Hotovostna_Faktura_Paragon,
                           .Uhrada = uh,
                           .Platba = cpg})
          Next
        Next
      Next
    Next

    AplikaciaWin.SplashClose(False)

    ' The pairings stay in uowPlatidla and are not committed here; the form receives the
    ' collection as it is.
    Dim fPlatidla As New PlatidlaVociUhradam(oAplikaciaWin, xkPlatidla)
    fPlatidla.Show()

  End Sub

  Private Sub BarButtonItemKDatumu_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemKDatumu.ItemClick

    Dim args As New XtraInputBoxArgs

    args.Caption = "Dátum norritec"
    args.Prompt = "Saldo (stĺpec ""Rozdiel k dátumu"") bude počítaný k dátumu"
    args.DefaultButtonIndex = 0
    Dim dateEdit As New DevExpress.XtraEditors.DateEdit

    dateEdit.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Default
    args.Editor = dateEdit
    args.DefaultResponse = AplikaciaData.DatumSaldo

    ' For a Date, Nothing is its default value, so the grid refresh and the date update run only
    ' when a different date comes back.
    Dim datum = CDate(XtraInputBox.Show(args))
    If datum <> Nothing Then
      AplikaciaData.DatumSaldo = datum
      RefreshGrid()
      NastavKDatumu()
    End If

  End Sub

  ''' <summary>
  ''' Interest compounds once per day: pocetDni = 2, pohladavka = 100, percentoUroku = 1 gives 101,
  ''' then 102.01. Recursion depth equals pocetDni and stops only at zero, where the amount comes
  ''' back unchanged.
  ''' </summary>
  Private Function DajPenale(ByVal pocetDni As Integer, ByVal pohladavka As Decimal, ByVal percentoUroku As Decimal) As Decimal

    If pocetDni = 0 Then
      Return pohladavka
    Else
      Dim navysenie As Decimal = pohladavka + ((pohladavka / 100) * percentoUroku)
      Return DajPenale(pocetDni - 1, navysenie, percentoUroku)
    End If

  End Function

  Private Sub BarButtonPenalizacnaFaktura_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonPenalizacnaFaktura.ItemClick

    Dim fFromGenerovaniePenalizacnychFA As New FromGenerovaniePenalizacnychFA(oAplikaciaWin)
    fFromGenerovaniePenalizacnychFA.ShowDialog()

    ' When the panel sits inside a parent, the parent refreshes and this panel follows with it.
    If ParentPanel Is Nothing Then
      RefreshGrid()
    Else
      ParentPanel.RefreshGrid()
    End If

  End Sub

  Private Sub BarButtonItemUhradaHotovostna_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemUhradaHotovostna.ItemClick

    '--------------------------------------------------------
    ' naplnia do gridu rychlo z panelu grudsaldo uhradu hotovostnu 
    '--------------------------------------------------------

    HotovostnaUhrada()

  End Sub

  ''' <summary>
  ''' Set to Nothing after Dispose so a repeated Disposed event does not dispose the helper twice.
  ''' </summary>
  Private Sub uPanelGridSaldo_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed

    If SaldoHelper IsNot Nothing Then
      SaldoHelper.Dispose()
      SaldoHelper = Nothing
    End If

  End Sub

  Private Sub BarButtonItem1_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem1.ItemClick

    Dim fForm As New FormGenOprPol(oAplikaciaWin, Uow)
    Dim oldFilter As CriteriaOperator = Nothing

    ' The user's active grid filter is kept before generation and put back afterwards, so the grid
    ' ends with the filter it had.
    oldFilter = DirectCast(GridView, DevExpress.XtraGrid.Views.Base.ColumnView).ActiveFilterCriteria

    If fForm.ShowDialog() = DialogResult.OK Then

      Dim druhDokladu = Uow.GetObjectByKey(Of tDruhUctDokladu)(fForm.BLookUpEditUctovnyDoklad.EditValue)
      Dim ucetMd = Uow.GetObjectByKey(Of tUcetAnalytika)(fForm.BLookUpEditUcetMD.EditValue)
      Dim ucetDal = Uow.GetObjectByKey(Of tUcetAnalytika)(fForm.BLookUpEditUcetDL.EditValue)

      Dim filter As CriteriaOperator

      If fForm.RadioButtonDatumSplat.Checked Then
        filter = GenerujPodlaSplatnosti(fForm.BDateEditDatum1.DateTime, fForm.BDateEditDatum2.DateTime)
      ElseIf fForm.RadioButtonOznaceneX.Checked Then
        filter = GenerujPodlaOznaceneX()
      ElseIf fForm.RadioButtonFaktura.Checked Then
        filter = GenerujPodlaCislaFaktury(fForm.BTextEditCisloFa1.Text, fForm.BTextEditCisloFa2.Text)
      ElseIf fForm.RadioButtonFirma.Checked Then
        ' EditValue must hold a Guid, or DirectCast throws.
        filter = GenerujPodlaFirmy(DirectCast(fForm.BLookUpEditFirma.EditValue, System.Guid))
      End If

      ' Generujem z hladiska platnosti od - do  + cez TypPohybu

      ' Generujem z hladiska " oznacene x "

      ' Generujem posielam iba filter

      GenerujOprPolSaldo(filter, druhDokladu, ucetMd, ucetDal, fForm)

      ' Put back only on OK; on cancel the filter was never touched.
      DirectCast(GridView, DevExpress.XtraGrid.Views.Base.ColumnView).ActiveFilterCriteria = oldFilter

    End If

  End Sub

  Private Function GenerujPodlaSplatnosti(ByVal datum1 As Date, ByVal datum2 As Date) As CriteriaOperator

    ' Both bounds are inclusive, and DateTime values compare with their time part.
    Return New BetweenOperator("DatumSplatnosti", datum1, datum2)

  End Function

  Private Function GenerujPodlaRozsahu(ByVal datum1 As Date, ByVal datum2 As Date) As CriteriaOperator

    Return New BetweenOperator("Datum", datum1, datum2)

  End Function

  Private Function GenerujPodlaOznaceneX() As CriteriaOperator

    ' Marked rows carry the text "X" in OznacX.
    Return New BinaryOperator("OznacX", "X", BinaryOperatorType.Equal)

  End Function

  Private Function GenerujPodlaCislaFaktury(ByVal cisloFA1 As String, ByVal cisloFA2 As String) As CriteriaOperator

    ' Both bounds are inclusive. Invoice number text that is not a number makes CInt throw.
    Return CriteriaOperator.And(New BinaryOperator("CisloDokladu", CInt(cisloFA1), BinaryOperatorType.GreaterOrEqual),
                                New BinaryOperator("CisloDokladu", CInt(cisloFA2), BinaryOperatorType.LessOrEqual))

  End Function

  Private Function GenerujPodlaFirmy(ByVal firmaOid As System.Guid) As CriteriaOperator

    Return New BinaryOperator("Organizacia.Oid", firmaOid, BinaryOperatorType.Equal)

  End Function

  Private Function GenerujPodlaObdobia(ByVal obdobie As String) As CriteriaOperator

    ' Only the month number is compared, so that month matches in every year.
    Return New BinaryOperator("Datum.Month", CInt(obdobie), BinaryOperatorType.Equal)

  End Function

End Class
