' Adds document actions to a grid panel of dispatch documents (tDokladVE), started mostly from
' toolbar buttons. Most actions open their own UnitOfWorkEcoSun, reload the document by Oid, and
' check that it suits the action. They then show a dialog or call an outside program, persist the
' changes, and refresh the grid. The GLS path runs from the button to a label builder. The builder
' turns one document into a pipe-delimited argument string, starts the configured GLS Connect
' program with it, and stores a printed flag on the document. Fiscal actions call
' FiscalInicializacia first and stop if it fails.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraBars
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelGridVe
  Inherits uPanelGrid
  Implements iFiscalEcoSunForm

  ''' <summary>
  ''' Changes the payment means of a closed receipt for a receipt-type issue. It checks, in order,
  ''' the document type, that a receipt exists, that the receipt is closed ("U"), and that the
  ''' fiscal device initializes. All changes stay in a local unit of work, which is committed only
  ''' after the dialog is confirmed.
  ''' </summary>
  Private Sub VydajCezParagonZmenaPlatidiel(ByVal pDokladOid As Guid)
    Dim uow As New UnitOfWorkEcoSun(ADE)
    Dim ed As tDokladVE = uow.FindObjectByOid(Of tDokladVE)(pDokladOid, False)
    If ed Is Nothing Then Exit Sub
    If Not ed.JeDesiatka Then
      Info.Vystraha("Zmena platidiel je možná len pre typ ""202 - Výdaj externý na paragón""!")
      Exit Sub
    End If
    If ed.Paragony.Count = 0 Then
      Info.Vystraha("Zmena platidiel nie je možná, doklad nebol prevedený do SHOP!")
      Exit Sub
    End If
    ' Only the first receipt of the document is reworked, even if more are linked.
    Dim bl As tParagon = ed.Paragony.OfType(Of tParagon).FirstOrDefault

    If bl.Stav <> "U"c Then
      Info.Vystraha("Zmena platidiel nie je možná, bloček nie je uzatvorený!")
      Exit Sub
    End If

    If Not FiscalInicializacia() Then Exit Sub

    ' The old payments are removed first so that the dialog records a complete new set. The
    ' deletion is part of the unit of work, so on cancel the early exit skips CommitChanges and
    ' nothing is persisted.
    uow.Delete(bl.Platby)

    Dim potvrdene As Boolean
    ' The fiscal setting for rounding to five cents selects the variant of the shop dialog. Both
    ' variants open in a mode that only edits the receipt data.
    If FiscalEcoSun.JeZaokruhlovanieNaPatCentov Then
      Using formShop As New ShopPredajKVydaniu5c(oAplikaciaWin, bl, ShopPredajKVydaniu5c.eRezimOkna.LenZmenitData)
        potvrdene = formShop.ShowDialog = Windows.Forms.DialogResult.OK
      End Using
    Else
      Using formShop As New ShopPredajKVydaniu(oAplikaciaWin, bl, ShopPredajKVydaniu.eRezimOkna.LenZmenitData)
        potvrdene = formShop.ShowDialog = Windows.Forms.DialogResult.OK
      End Using
    End If
    If Not potvrdene Then Exit Sub

    ' Runs after confirmation and before the commit, so the new payments and this call are
    ' persisted in one commit.
    Fiscal.FakturaSaldoZmenit(ed)

    uow.CommitChanges()

    RefreshGrid()
  End Sub

  ''' <summary>
  ''' Sends the text form of a delivery note straight to the fiscal printer. Any other document type
  ''' is rejected before the fiscal device is initialized.
  ''' </summary>
  Private Sub TlacCezFiscal(ByVal pDokladOid As Guid)
    Dim uow As New UnitOfWorkEcoSun(ADE)
    Dim ed As tDokladVE = uow.FindObjectByOid(Of tDokladVE)(pDokladOid, False)
    If ed Is Nothing Then Exit Sub
    If Not ed.DL Then
      Info.Vystraha("Doklad nie je dodací list!")
      Exit Sub
    End If
    If Not FiscalInicializacia() Then Exit Sub

    Dim tlacObsah As String


    ' The Velneza setting selects which printout layout of the delivery note is sent to the fiscal
    ' printer.
    If Not oAplikaciaData.SpolocneAppData.Velneza Then
      tlacObsah = ed.DokladDlToString(48)
    Else
      tlacObsah = ed.DokladDlToString_Velneza
    End If

    Fiscal.PriamaTlac(tlacObsah)
  End Sub

  ''' <summary>
  ''' When GLSPriamoMDB is set, the import reads "GLS Connect.mdb" from the folder of the configured
  ''' GLS Connect executable. That path is fixed, read-only and not remembered. Otherwise the user
  ''' picks a CSV file. The grid is refreshed after the dialog whatever its result.
  ''' </summary>
  Private Sub GLS_ImportBalikov()
    Dim frmImportStavu As New GLSImportStavu(oAplikaciaWin, Me.FindForm())

    If DirectCast(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.GLSPriamoMDB Then
      Dim gloConnect As New IO.FileInfo(DirectCast(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.GLSConnectExe)

      frmImportStavu.BButtonEditSubor.HodnotaAutomatickyPamatat = False
      frmImportStavu.BButtonEditSubor.EditValue = gloConnect.DirectoryName & "\GLS Connect.mdb"
      frmImportStavu.BLayoutControlItemSubor.Text = "MDB súbor"
      frmImportStavu.BButtonEditSubor.ReadOnly = True

    Else
      frmImportStavu.BLayoutControlItemSubor.Text = "CSV súbor"
      frmImportStavu.BButtonEditSubor.ReadOnly = False
    End If
    frmImportStavu.ShowDialog()
    RefreshGrid()
  End Sub

  ''' <summary>
  ''' Prints GLS labels only after the GLS Connect path is confirmed to be set and to exist. If any
  ''' document is marked with OznacX = "X", every marked document gets a label. Otherwise only the
  ''' current EditDoklad gets one, if there is one. All labels share one unit of work.
  ''' </summary>
  Private Sub GLS_TlacStitkov()

    If Me.ADE.Nastavenia.GlobalOasis.GLSConnectExe.IsEmpty Then
      Info.Vystraha("V parametroch GLS nie je nastavená cesta k programu ""GLS Connect""!")
    Else

      Dim gloConnect As New IO.FileInfo(Me.ADE.Nastavenia.GlobalOasis.GLSConnectExe)

      If Not gloConnect.Exists Then
        Info.Vystraha("V parametroch GLS je chybne nastavená cesta k programu ""GLS Connect""!", $"Nie je možné nájsť súbor: ""{gloConnect.FullName}"".")
      Else
        Dim uow As New UnitOfWorkEcoSun(oAplikaciaData)
        ' The query is deferred, so Count and the For Each each run their own query against the
        ' data.
        Dim oznacenaSkupinaDokladov = From dok In (New XPQuery(Of tDokladVE)(uow)) Where dok.OznacX = "X"

        Dim oznacene As IQueryable(Of Guid) =
              From dok In oznacenaSkupinaDokladov
              Select dok.Oid

        If oznacene.Count = 0 Then
          If EditDoklad IsNot Nothing Then
            GLS_TlacStitku(gloConnect, uow, EditDoklad.Oid)
          End If
        Else
          For Each oid As Guid In oznacene
            GLS_TlacStitku(gloConnect, uow, oid)
          Next
        End If

      End If
    End If
  End Sub

  ''' <summary>
  ''' Builds one GLS Connect "printlabel" command for a document and runs the program. Each failed
  ''' check shows a warning and exits before GLSTlac is set, so the document can be tried again
  ''' after its data is fixed.
  ''' </summary>
  Public Shared Sub GLS_TlacStitku(ByVal pConnectExe As IO.FileInfo, ByVal pUow As UnitOfWorkEcoSun, ByVal pDokladOid As Guid)

    Dim retazec = String.Empty
    Dim pocetBalikov As Integer
    Dim vazeny As Decimal

    Dim adDorucenia As tAdresa = Nothing
    Dim oDorucenia As tOsoba = Nothing
    Dim platbaUdaje As (combantina As String, platbaPriamo32 As String) = (String.Empty, String.Empty) 'Combantina, PlatbaPriamo32
    Dim prijmanuje As String = String.Empty
    Dim adresaUlicaCislo As String = String.Empty
    Dim adresaPSC As String = String.Empty
    Dim adresaMesto As String = String.Empty
    Dim adresaStat As String = String.Empty
    Dim mobil As String = String.Empty
    Dim email As String = String.Empty
    Dim obchodneMeno As String = String.Empty
    Dim sms As String = String.Empty
    Dim platba As String = String.Empty

    Dim vlastnaFakturacnaAdresa As tAdresa = Nothing
    Dim zVs As tOrganizacia = Nothing
    Dim ed As tDokladVE = pUow.FindObjectByOid(Of tDokladVE)(pDokladOid, False)


    If ed Is Nothing Then Exit Sub

    ' A label that was already printed is reprinted only while the Ctrl key is held. Without Ctrl
    ' the warning is followed by an exit.
    If ed.GLSTlac Then
      Info.Vystraha($"Pre doklad už bol GLS štítok vytlačený! (DL: {ed.Cislo})")
      If My.Computer.Keyboard.CtrlKeyDown = False Then
        Exit Sub
      End If
    End If

    zVs = pUow.AplikaciaDataEcoSun.Nastavenia.Global.VlastnaOrganizacia
    ' The sender address is the own organization's postal address when Baz is on and a postal
    ' address exists. Otherwise it is the billing address.
    vlastnaFakturacnaAdresa = If(pUow.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Baz AndAlso zVs?.PostovaAdresa IsNot Nothing, zVs.PostovaAdresa, zVs?.FakturacnaAdresa)

    If String.IsNullOrEmpty(vlastnaFakturacnaAdresa?.Stat?.Skratka2) Then
      Info.Vystraha($"Vlastná organizácia nemá nastavený štát na fakturačnej adrese! (DL: {ed.Cislo})")
      Exit Sub
    End If

    ' Without an explicit delivery address, the document's billing address is used as the
    ' destination.
    adDorucenia = If(ed.AdresaDorucenia, ed.FakturacnaAdresa)

    If adDorucenia Is Nothing Then
      Info.Vystraha($"Doklad nemá adresu doručenia! (DL: {ed.Cislo})")
      Exit Sub
    End If

    ' The recipient name is the premises name, or the organization name when the address has no
    ' premises. The contact person comes from the document person, then the premises main person,
    ' then the organization main person.
    prijmanuje = If(adDorucenia.Prevadzka?.Nazov, ed.Organizacia.Nazov)
    oDorucenia = If(ed.Osoba, If(adDorucenia.Prevadzka?.HlavnaOsoba, ed.Organizacia.HlavnaOsoba))

    obchodneMeno = If(oDorucenia?.CeleMenoBezFunkcie, String.Empty)

    mobil = ed.GetEmailAndPhone.Item2

    email = String.Empty
    ' With Dali the e-mail is taken in this order: the document person's mail, then the premises
    ' mail, then the organization mail. The premises mail counts only when the document has its
    ' own delivery address, different from the billing address and tied to a premises. The same
    ' condition lets the premises mobile replace the mobile found before.
    If ed.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Dali Then
      Rem ziskat email ak nie je osoba - prevadzka
      If ed.Osoba?.Mail?.Cislo.IsNotEmpty Then
        email = ed.Osoba.Mail.Cislo
      ElseIf ed.AdresaDorucenia IsNot Nothing _
         AndAlso ed.AdresaDorucenia Is adDorucenia _
         AndAlso adDorucenia IsNot ed.FakturacnaAdresa _
         AndAlso adDorucenia.Prevadzka IsNot Nothing _
         AndAlso Not String.IsNullOrEmpty(adDorucenia.Prevadzka.Mail?.Cislo) Then
        email = adDorucenia.Prevadzka.Mail.Cislo
      Else
        email = ed.Organizacia?.Mail?.Cislo
      End If

      If ed.AdresaDorucenia IsNot Nothing _
         AndAlso ed.AdresaDorucenia Is adDorucenia _
         AndAlso adDorucenia IsNot ed.FakturacnaAdresa _
         AndAlso adDorucenia.Prevadzka IsNot Nothing Then
        If Not String.IsNullOrEmpty(adDorucenia.Prevadzka?.Mobil?.Cislo) Then mobil = adDorucenia.Prevadzka.Mobil.Cislo
        Rem ziskat mobil
      End If
    End If

    ' A mobile number is required. The warning names the premises or the organization, depending
    ' on whether an explicit delivery address exists.
    If mobil.IsEmpty Then
      If ed.AdresaDorucenia IsNot Nothing Then
        Info.Vystraha($"Prevádzka nemá zadané číslo mobilu! (DL: {ed.Cislo})")
      Else
        Info.Vystraha($"Organizácia nemá zadané číslo mobilu! (DL: {ed.Cislo})")
      End If
      Exit Sub
    End If

    adresaUlicaCislo = adDorucenia.UlicaPlusCislo
    adresaPSC = adDorucenia.PSC
    adresaMesto = adDorucenia.Mesto
    adresaStat = adDorucenia.Stat?.Skratka2

    If adresaStat.IsEmpty Then
      If ed.AdresaDorucenia IsNot Nothing Then
        Info.Vystraha($"Adresa doručenia nemá nastavený štát! (DL: {ed.Cislo})")
      Else
        Info.Vystraha($"Fakturačná adresa nemá nastavený štát! (DL: {ed.Cislo})")
      End If
      Exit Sub
    End If

    Rem VS - * VS plus CisloExternejOBJ
    If ed.VS.IsNotEmpty AndAlso ed.VS <> "0" Then
      platba = ed.VS
    Else
      platba = ed.CisloExternejOBJ
    End If

    Dim sumaPreFakturu As String = String.Empty
    Dim platbaZaDL As String = String.Empty
    Dim odberatelCisloFA As String = String.Empty
    ' For prepayment by transfer the label carries the amount rounded to five cents, taken from
    ' CmCelkom when a currency is set and from Celkom otherwise, plus the payment reference. Other
    ' payment forms carry the invoice number instead and leave the amount empty. With Baz the
    ' reference is always filled.
    If ed.FormaUhrady = eFormaUhrady.cPrevod_vopred Then
      sumaPreFakturu =
        If(ed.Mena Is Nothing,
           Matematicke.RoundNaPatCentov(ed.Celkom).ToString(),
           Matematicke.RoundNaPatCentov(ed.CmCelkom).ToString())
      platbaZaDL = platba
    Else
      odberatelCisloFA = ed.CisloFa.ToString()
    End If
    If pUow.AplikaciaDataEcoSun.SpolocneAppData.Baz Then
      platbaZaDL = platba
    End If

    ' A parcel count of zero or less becomes 1. For example, 0 gives 1 and 3 stays 3.
    pocetBalikov = If(ed.PocetBalikov > 0, ed.PocetBalikov, 1)
    vazeny = ed.Hmotnost

    ' The SMS token is added only for destination countries listed in GLSStatySMS. For example,
    ' "SK" in the list with destination "SK" gives "SM2(<mobile>)".
    If Not pUow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.GLSStatySMS.IsEmpty Then
      If pUow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.GLSStatySMS.Contains(adresaStat) Then
        sms = $"SM2({mobil})"
      End If
    End If

    ' The fields are positional, and the empty ones hold their places. Adding or removing any
    ' field shifts every later field for GLS Connect. Recipient contact and mobile share one
    ' field, separated by a space.
    retazec = $"{retazec}printlabel|"
    retazec = $"{retazec}{pocetBalikov}|"
    retazec = $"{retazec}{zVs.Nazov}|"
    retazec = $"{retazec}{vlastnaFakturacnaAdresa.UlicaPlusCislo}|"
    retazec = $"{retazec}{vlastnaFakturacnaAdresa.PSC}|"
    retazec = $"{retazec}{vlastnaFakturacnaAdresa.Mesto}|"
    retazec = $"{retazec}|"
    retazec = $"{retazec}{vlastnaFakturacnaAdresa.Stat.Skratka2}|"
    retazec = $"{retazec}{prijmanuje}|"
    retazec = $"{retazec}|"
    retazec = $"{retazec}{adresaUlicaCislo}|"
    retazec = $"{retazec}{adresaPSC}|"
    retazec = $"{retazec}{adresaMesto}|"
    retazec = $"{retazec}{obchodneMeno} {mobil}|"
    retazec = $"{retazec}{adresaStat}|"
    retazec = $"{retazec}|"
    retazec = $"{retazec}|"
    retazec = $"{retazec}{vazeny}|"
    retazec = $"{retazec}{sumaPreFakturu}|"
    retazec = $"{retazec}{platbaZaDL}|"
    retazec = $"{retazec}{email}|"
    retazec = $"{retazec}{odberatelCisloFA}|"
    retazec = $"{retazec}|"
    retazec = $"{retazec}{sms}"
    ' With Baz the printed flag follows the success reported when the program is run. Otherwise
    ' the program is only started and the flag is set to True at once.
    If pUow.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Baz Then

      ed.GLSTlac = Systemove.SpustAVratCiPreslo(pConnectExe.FullName, ProcessWindowStyle.Normal, retazec)

    Else
      Systemove.Spust(pConnectExe.FullName, ProcessWindowStyle.Normal, False, False, retazec)
      ed.GLSTlac = True
    End If


    ' Persists GLSTlac through the unit of work passed in by the caller.
    ed.SaveAndCommit()
  End Sub

  ''' <summary>
  ''' Opens the parcel count dialog for the current document. jeDPD is the only argument that
  ''' differs between the courier buttons.
  ''' </summary>
  Private Sub NastavPocetBalikov(Optional jeDPD As Boolean = False)
    If Me.EditDoklad Is Nothing Then Exit Sub

    Dim FormGLSImportStavu As New DokladPocetBalikov(oAplikaciaWin, Me.FindForm(), Me.EditDoklad.Oid, False, jeDPD, False, False)
    FormGLSImportStavu.ShowDialog()

    RefreshGrid()
  End Sub

  Private Sub UPS_Funkcie()

    Dim FormUPSFunkcie As New GridUPSFunkcie(oAplikaciaWin, Me.FindForm())
    FormUPSFunkcie.ShowDialog()

    RefreshGrid()
  End Sub


  Private Sub BarButtonItem1_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemSchvalenie.ItemClick
    PoslatNaSchvalenie()
  End Sub

  Private Sub PoslatNaSchvalenie()
    WfsHelper.PoslatNaSchvalenie(Me, 132, Nothing, False, Nothing, Nothing)
  End Sub

  Private Sub BarButtonItemFinstat_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemFinstat.ItemClick
    SpolFunES.UkazFinstat(Me.EditDoklad?.Organizacia)
  End Sub

  Private Sub BarButtonItemNastavenia_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemNastavenia.ItemClick

  End Sub

  Private Sub BarButtonItemGLSTlacStitkov_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemGLSTlacStitkov.ItemClick
    GLS_TlacStitkov()
  End Sub

  Private Sub BarButtonItemGLSImportStav_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemGLSImportStav.ItemClick
    GLS_ImportBalikov()
  End Sub

  ''' <summary>
  ''' The dialog is shown only when its Test call passes, and the grid is refreshed only after the
  ''' dialog has been shown.
  ''' </summary>
  Private Sub UhradaCezRoFiscal()
    If Me.EditDoklad Is Nothing Then Exit Sub

    Dim FormGLSImportStavu As New RumunskyFM(oAplikaciaWin, Me.FindForm(), Me.EditDoklad.Oid)

    If Not FormGLSImportStavu.Test() Then Exit Sub

    FormGLSImportStavu.ShowDialog()

    RefreshGrid()
  End Sub

  Private Sub HotovostnaUhrada()

    ' Cash payment is handed to the shared routine together with this panel's fiscal object and
    ' form. The grid is refreshed afterwards.
    uPanelGridSaldoPol.HotovostnaUhradaCezSHOP(oAplikaciaWin, Me.EditDoklad, Fiscal, FindForm)
    RefreshGrid()
  End Sub

  Private Sub BarButtonItemOprFD_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemOprFD.ItemClick
    Dim w As New OpravaDuplDokladov(oAplikaciaWin, Me)
    w.ShowDialog()
    RefreshGrid()
  End Sub

  Private Sub BarButtonItemKontrolaNorritec_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemKontrolaNorritec.ItemClick
    SERVIS_KontrolaNorritec()
  End Sub

  Private Sub BarButtonItemVymazOznac_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemVymazOznac.ItemClick
    SERVIS_VymazatOznacenie()
  End Sub

  Private Sub SERVIS_KontrolaNorritec()
    DataSpolfunEcoSun.KontrolaDokladPEVE2Saldo(ADE, GetType(tDokladVE))
    RefreshGrid()
  End Sub

  Private Sub SERVIS_VymazatOznacenie()
    Dim sprava = String.Empty
    If DataSpolfunEcoSun.VymazatStlpecServisnaSprava(ADE, GetType(tDokladVE), sprava) Then
      RefreshGrid()
      Info.Oznam(sprava)
    End If
  End Sub

  ''' <summary>
  ''' Both Unique columns are repaired even when the first repair fails. The two results are folded
  ''' into one message.
  ''' </summary>
  Private Sub BarButtonItemServisOpravaUnique_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemServisOpravaUnique.ItemClick

    Dim chyba As Boolean
    If Not DataSpolfunEcoSun.OpravitUniqueVymazanych(ADE, GetType(tDokladFS), "UniqueCislo") Then
      chyba = True
    End If
    If Not DataSpolfunEcoSun.OpravitUniqueVymazanych(ADE, GetType(tDokladFS), "UniqueCisloFA") Then
      chyba = True
    End If
    If Not chyba Then
      Info.Oznam("UniqueCislo, UniqueCisloFA opravené.")
    Else
      Info.Vystraha("Oprava neúspešná!")
    End If
  End Sub

  ''' <summary>
  ''' Edits transport document data on a fresh copy of the current document in a private unit of
  ''' work. The dialog is told to use that unit of work. The copy is committed only when the dialog
  ''' returns OK and validation passes. Otherwise it is rolled back.
  ''' </summary>
  Private Sub VytlacPrepravnyDoklad()
    ' Invoices qualify. Delivery notes also qualify, but only with LorreRex.
    If Me.EditDoklad Is Nothing OrElse Not (Me.EditDoklad.FA OrElse (Me.ADE.SpolocneAppData.LorreRex AndAlso Me.EditDoklad.DL)) Then
      Info.Vystraha("Doklad nie je faktúra!")
      Exit Sub
    End If

    Dim uow As New UnitOfWorkEcoSun(Me.ADE)
    Dim ed As tDokladVE = uow.FindObject(Of tDokladVE)(CriteriaOperator.Parse("Oid=?", Me.EditDoklad.Oid))
    ' Marks the object as changed before editing, so it counts as modified even if the dialog
    ' leaves every field as it was.
    ed.SetModified()

    Dim edp As New EditDetailParametre With {.EditMod = ObneDor.Fw.Win.EditMod.editovat, .EditObjectType = GetType(tDokladVE), .EditObject = ed, .UseMyUow = True, .AplikaciaWin = oAplikaciaWin, .Uow = uow, .PanelGrid = Me}
    Dim ulozene As Boolean = False
    Dim okno As New EditPrepravne(edp)
    If okno.ShowDialog() = Windows.Forms.DialogResult.OK Then
      ' EditMod is set before Validacia runs, so validation sees the document in edit mode.
      ed.EditMod = True
      ulozene = uow.Validacia(Nothing, Nothing, False)
    End If
    If ulozene Then
      uow.CommitChanges()
    Else
      uow.RollbackTransaction()
    End If
  End Sub

  Private Sub BarButtonItemPrepDoklad_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemPrepDoklad.ItemClick
    VytlacPrepravnyDoklad()
  End Sub

  Private Sub BarButtonItemServisOprava_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemServisOprava.ItemClick
    SpolfunOasis.ServisnaOpravaDokladu(DirectCast(Me.FocusedObject, tDokladFS), Me.oAplikaciaWin, Me)
  End Sub

  Private Sub BarButtonItemPrevodSHOPZmenaPlatidiel_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemPrevodSHOPZmenaPlatidiel.ItemClick
    If Me.EditDoklad Is Nothing Then Exit Sub
    VydajCezParagonZmenaPlatidiel(Me.EditDoklad.Oid)
  End Sub

  Private Sub BarButtonItemUhradaCezRoFiscal_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemUhradaCezRoFiscal.ItemClick
    UhradaCezRoFiscal()
  End Sub

  ''' <summary>
  ''' One handler serves the four parcel-count buttons. All of them open the non-DPD variant.
  ''' </summary>
  Private Sub BarButtonItemPocetBalikov_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemPocetBalikov.ItemClick, BarButtonItemPocetBalikovSPS.ItemClick, BarButtonItemSDSpocetBalikov.ItemClick, BarButtonItem123PocetBalikov.ItemClick
    NastavPocetBalikov()
  End Sub

  Private Sub BarButtonItemPocetBalikovDPD_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemPocetBalikovDPD.ItemClick
    NastavPocetBalikov(True)
  End Sub

  Private Sub BarButtonItemUPSFunkcie_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemUPSFunkcie.ItemClick
    UPS_Funkcie()
  End Sub

  Private Sub BarButtonItemGenerovanieSPS_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemGenerovanieSPS.ItemClick
    SPS_Generovanie()
  End Sub

  Private Sub BarButtonItemGenerovanieDPD_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemGenerovanieDPD.ItemClick
    DPD_API_Generovanie()
  End Sub

  Private Sub BarButtonItemGenerovanie123_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemGenerovanie123.ItemClick
    Kurier123_API_Generovanie(False)
  End Sub


End Class

End Namespace
