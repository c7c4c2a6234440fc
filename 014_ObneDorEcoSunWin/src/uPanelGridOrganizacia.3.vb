' Toolbar actions for the organization grid panel, plus the code that fills in the SK country code
' on organization addresses. Most handlers follow one path. They get tOrganizacia objects from
' DajOznacene, a selection dialog or the focused grid row, then loop over them while
' AplikaciaWin.AktualizujProgress reports progress: a step of -1 opens it and -3 closes it.
' RefreshGrid then reloads the view. DoplnSkratkuSKNaAdresach calls DoplnSkratkuSKAdresy once for
' each address. The nested VyberNeplatniHelper turns a toolbar check item into grid filter
' criteria on the Neplatny field.
Option Compare Text
Imports DevExpress.Spreadsheet
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.ButtonsPanelControl
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.XtraSpreadsheet.API.Native.Implementation
Imports Microsoft.Win32
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.ComponentModel.DataAnnotations
Imports System.IO
Imports System.Text
Imports System.Windows.Forms
Partial Public Class uPanelGridOrganizacia
  Inherits uPanelGrid

  ''' <summary>
  ''' Fills in the SK country code on the organization's own addresses and on its prevádzky
  ''' addresses. The method does nothing when the organization has ZakazanySave set. When
  ''' podlaOrganizacie is True, the billing address decides. If there is no billing address or it
  ''' has no country, the method stops. Only when that country's Skratka2 is SK does statSK hold it,
  ''' so addresses without a country can receive it. When podlaOrganizacie is False, statSK stays
  ''' Nothing and addresses without a country are left as they are.
  ''' </summary>
  Private Shared Sub DoplnSkratkuSKNaAdresach(organizacia As tOrganizacia, podlaOrganizacie As Boolean)
    If organizacia.ZakazanySave Then Return

    ' Ak je primárnou adresou SK pre používanie skratky SK v iných adresách.
    Dim statSK As tStat = Nothing

    ' Najprv doplníme skratky na fakturácií adrese alebo nastavíme SK podľa skratky organizácie.
    If podlaOrganizacie Then
      Dim fakturacnaAdresa = organizacia.FakturacnaAdresa
      Dim fakturacnyStat = fakturacnaAdresa?.Stat

      If fakturacnyStat Is Nothing Then Return ' Nie je definovaná adresa, alebo v adrese nie je štát.

      ' The billing address is handled here only when it belongs to the organization and not to a
      ' prevádzka. It is passed with Nothing, so it never gains a country; only an existing one is
      ' completed.
      If fakturacnaAdresa.Organizacia Is organizacia AndAlso fakturacnaAdresa.Prevadzka Is Nothing Then
        DoplnSkratkuSKAdresy(organizacia, fakturacnaAdresa, Nothing)
      End If

      ' The comparison trims spaces and ignores case, so " sk" counts as SK. A null Skratka2 gives
      ' Nothing, which never equals SK, so the method ends before any other address is touched.
      If Not String.Equals(fakturacnyStat.Skratka2?.Trim, "SK", StringComparison.OrdinalIgnoreCase) Then Return
      statSK = fakturacnyStat
    End If

    ' Skratky na ostatných adresách.

    ' Adresy organizácie.
    For Each adresa As tAdresa In organizacia.Adresy
      If adresa.Prevadzka IsNot Nothing Then Continue For ' Skratka prevádzok je v prevádzkach.
      DoplnSkratkuSKAdresy(organizacia, adresa, statSK)
    Next

    ' Adresy prevádzok.
    For Each prevadzka As tPrevadzka In organizacia.Prevadzky
      ' A prevádzka that cannot be saved is skipped with all its addresses, in line with the
      ' ZakazanySave checks on the organization and on each address.
      If prevadzka.ZakazanySave Then Continue For
      For Each adresa As tAdresa In prevadzka.Adresy
        ' Skratka SK pre adresy prevádzok pripojených do organizácie alebo nepripojených.
        If adresa.Organizacia IsNot Nothing AndAlso adresa.Organizacia IsNot organizacia Then Continue For
        DoplnSkratkuSKAdresy(organizacia, adresa, statSK)
      Next
    Next
  End Sub

  ''' <summary>
  ''' Works on a single address. If the address already has a country, SlovenskoDigital only
  ''' completes its Slovak code. If it has no country, it receives statPreAdresyBezStatu, unless
  ''' that value is Nothing or SlovenskoDigital reports that another organization uses the address.
  ''' An address with ZakazanySave is never changed.
  ''' </summary>
  Private Shared Sub DoplnSkratkuSKAdresy(organizacia As tOrganizacia, adresa As tAdresa, statPreAdresyBezStatu As tStat)
    If adresa.ZakazanySave Then Return

    Dim stat = adresa.Stat
    If stat IsNot Nothing Then
      SlovenskoDigital.DoplnSkratkuSlovenskehoStatu(stat)
    Else
      If statPreAdresyBezStatu Is Nothing Then Return
      If Not SlovenskoDigital.AdresuPouzivaInaOrganizacia(organizacia, adresa) Then
        adresa.Stat = statPreAdresyBezStatu
      End If
    End If
  End Sub

  ''' <summary>
  ''' Recomputes monthly organization revenue from the current year minus two onward. The wait
  ''' cursor and the wait screen stay up for the whole call.
  ''' </summary>
  Private Sub BarButtonItemMesacneTrzbyOrganizacii_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemMesacneTrzbyOrganizacii.ItemClick
    Me.Cursor = Cursors.WaitCursor
    Dim td0 As DateTime = Now
    SpolFun.WaitForStartApp(True, My.Resources.Pro_uPanelGridOrganizacia_NapocitanieTrziebOrganizacii, "ČP", Nothing, Nothing, False)


    ' nástupnícke celé obdobie
    tOrganizaciaOdbytMesiac.NapocitajTrzbyOrganizacie(Now.Year - 2, oAplikaciaData, Nothing)

    ' Closes the wait screen opened with the True call above; without this call the screen would
    ' remain open.
    SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)


    Dim td1 As DateTime = Now
    Me.Cursor = Cursors.Default
  End Sub


  ''' <summary>
  ''' Sends mail for the focused organization through a template chosen in
  ''' GenerovanieMailSablonaWin. Nothing happens when GetRow returns no object for the focused
  ''' handle.
  ''' </summary>
  Private Sub BarButtonItemTrzba90Dni_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemTrzba90Dni.ItemClick
    Dim lOrganizacia As tOrganizacia = GridView.GetRow(GridView.FocusedRowHandle)
    If lOrganizacia Is Nothing Then Return
    Dim gm As New GenerovanieMailSablonaWin(oAplikaciaWin)
    gm.VyberSablonaOrgGenerujPosli(Me, lOrganizacia)
  End Sub

  ''' <summary>
  ''' Each click creates a new GridOrganizaciaN window, with True passed, and stores it in
  ''' GridOrganizaciaDuplicity in place of the earlier reference.
  ''' </summary>
  Private Sub barbtnZobrazenieDuplOrg_ItemClick(sender As Object, e As ItemClickEventArgs) Handles barbtnZobrazenieDuplOrg.ItemClick
    GridOrganizaciaDuplicity = New GridOrganizaciaN(oAplikaciaWin, True)
    GridOrganizaciaDuplicity.Show()
  End Sub

  ''' <summary>
  ''' Exports the chosen organizations to a semicolon-separated CSV file. The starting folder is
  ''' read from the DirVeCsv registry value and falls back to My Documents. The dialog's path is
  ''' written back to that value after the dialog closes, whatever the result. The file name carries
  ''' a timestamp down to the second, so repeated exports get distinct names unless two happen in
  ''' the same second.
  ''' </summary>
  Private Sub BarButtonItemExportXLS_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemExportXLS.ItemClick
    Dim aListOrg = DajOznacene(My.Resources.Pro_uPanelGridOrganizacia_ExportOrganizaciiDoCSVSuboru, My.Resources.Pro_uPanelGridOrganizacia_Exportovat, Nothing, False, False, False, False, eTypVyberu.VyberZOznamu)
    If aListOrg Is Nothing Then Return
    Dim directory As String = CStr(Registry.GetValue(Fw.Data.Konstanty.GetRegKeyObneDor(oAplikaciaData), "DirVeCsv", ""))
    If String.IsNullOrEmpty(directory) Then directory = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)

    Dim fb As New FolderBrowserDialog
    fb.SelectedPath = directory

    If fb.ShowDialog = DialogResult.OK Then
      Me.Cursor = Cursors.WaitCursor

      Dim PocitadloOrg As Integer = 0
      Dim PocetOrg As Integer = aListOrg.Count
      Dim Text As String = ""

      Dim FileNameOrg = "ORGANIZACIE_" & DateTime.Now().ToString("yyyy_MM_dd_HH_mm_ss") & ".csv"
      Dim fiOrg As New FileInfo(Path.Combine(fb.SelectedPath, FileNameOrg))
      ' FileMode.Create replaces any existing file with the same name. Code page 1250 is the
      ' Windows Central European encoding used for the Slovak text.
      Dim sw As New StreamWriter(fiOrg.Open(FileMode.Create), System.Text.Encoding.GetEncoding(1250))

      ' A step of -1 starts the progress display with the total count; each pass of the loop then
      ' reports its own position.
      AplikaciaWin.AktualizujProgress("Export do " & FileNameOrg, String.Empty, aListOrg.Count.ToString, -1, False, False)
      ' The header has twenty-six column names. Each data row below must supply the same number of
      ' fields in the same order, leaving empty strings for the columns this export does not fill.
      sw.WriteLine(
        "T_ICO;T_DIC;T_NAZOV;T_ULICA;T_ADRESA;T_PSC;T_OBEC;T_PNAZOV;T_PULICA;T_PADRESA;T_PPSC;T_POBEC;T_KONTO;T_BIC;T_IBAN;T_TEL;T_FAX;T_OUCET;T_DUCET;T_PRIJ;T_POSK;T_URAD;T_KRAJ;T_PLDPH;T_KSPOT;T_ICDPH")
      Dim Platnik As String = "A"
      Dim Typ As String = "T"
      For Each aOrg As tOrganizacia In aListOrg
        PocitadloOrg += 1
        AplikaciaWin.AktualizujProgress(String.Format(My.Resources.Pro_uPanelGridOrganizacia_Organizacia012, PocitadloOrg, PocetOrg, aOrg.Nazov),
                           String.Empty, String.Empty, PocitadloOrg, False, False)


        ' Typ and Platnik come from the first two characters of IČ DPH. Empty or shorter than two
        ' gives N and T, SK gives A and T, OB or NE gives N and T, and any other prefix sets Typ
        ' to E. Under Option Compare Text these comparisons ignore case, so "sk12" gives A and T
        ' and "CZ12" gives Typ E.
        If aOrg.ICDPH.IsEmpty Then
          Platnik = "N"
          Typ = "T"
        Else
          If (aOrg.ICDPH.Length >= 2) Then
            If aOrg.ICDPH.Substring(0, 2) = "SK" _
              Or aOrg.ICDPH.Substring(0, 2) = "OB" _
              Or aOrg.ICDPH.Substring(0, 2) = "NE" Then
              If aOrg.ICDPH.Substring(0, 2) = "SK" Then
                Platnik = "A"
              Else
                Platnik = "N"
              End If

              Typ = "T"
            Else
              Typ = "E"
            End If
          Else
            Platnik = "N"
            Typ = "T"
          End If
        End If

        ' Fields are joined with semicolons and written as they are. The billing address, main
        ' account, phone and fax columns become empty when that object is missing. Every row
        ' carries the fixed values 311, 321, 0,00, 0,00 and N in their positions.
        sw.WriteLine(aOrg.ICO & ";" &
                      aOrg.DIC & ";" &
                      aOrg.Nazov & ";" &
                      If(aOrg.FakturacnaAdresa Is Nothing, "", aOrg.FakturacnaAdresa.UlicaPlusCislo) & ";" &
                      ";" &
                      If(aOrg.FakturacnaAdresa Is Nothing, "", aOrg.FakturacnaAdresa.PSC) & ";" &
                      If(aOrg.FakturacnaAdresa Is Nothing, "", aOrg.FakturacnaAdresa.Mesto) & ";" &
                      ";" &
                      ";" &
                      ";" &
                      ";" &
                      ";" &
                      If(aOrg.HlavnyUcet Is Nothing, "", aOrg.HlavnyUcet.CelyUcet) & ";" &
                      If(aOrg.HlavnyUcet Is Nothing, "", aOrg.HlavnyUcet.Swift) & ";" &
                      If(aOrg.HlavnyUcet Is Nothing, "", aOrg.HlavnyUcet.IBAN) & ";" &
                      If(aOrg.Telefon Is Nothing, "", aOrg.Telefon.Cislo) & ";" &
                      If(aOrg.Fax Is Nothing, "", aOrg.Fax.Cislo) & ";" & "311" & ";" & "321" & ";" & "0,00" & ";" &
                      "0,00" & ";" & ";" & Typ & ";" & Platnik & ";" & "N" & ";" & aOrg.ICDPH)
      Next


      ' Disposing the writer flushes and closes the file before the completion question offers to
      ' open the folder.
      sw.Dispose()
      sw.Close()
      ' A step of -3 closes the progress display started above.
      AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)


      If Info.Yn(String.Format(My.Resources.Pro_uPanelGridOrganizacia_UkoncenyExportDo0, FileNameOrg),
                 String.Format(My.Resources.Pro_uPanelGridOrganizacia_Priecinok0Organizacii1, fb.SelectedPath, aListOrg.Count),
                 My.Resources.Pro_uPanelGridOrganizacia_OtvoritPriecinok) Then
        Systemove.OtvorPriecinok(fb.SelectedPath, ProcessWindowStyle.Normal)
      End If
    End If
    Registry.SetValue(Fw.Data.Konstanty.GetRegKeyObneDor(oAplikaciaData), "DirVeCsv", fb.SelectedPath)

    RefreshGrid()

    Me.Cursor = Cursors.Default
  End Sub

  ''' <summary>
  ''' Recalculates the turnover discount for each chosen organization and saves each one at once
  ''' with SaveAndCommit. Organizations processed before a cancel therefore stay saved. The cancel
  ''' flag is reset before the loop exits so the next progress run does not start already cancelled.
  ''' </summary>
  Private Sub BarButtonItemPrepocetObratuAZlavy_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPrepocetObratuAZlavy.ItemClick
    Dim popisoperacie = My.Resources.Pro_uPanelGridOrganizacia_PrepocetObratuAZlavy
    Dim oOrganizacie = DajOznacene(popisoperacie, My.Resources.Pro_uPanelGridOrganizacia_Prepocitat, Nothing, False, False, False, False, eTypVyberu.VyberZOznamu)

    If oOrganizacie Is Nothing Then Exit Sub

    ' DoEvents processes pending window messages so the message window and form can repaint before
    ' the long loop occupies the UI thread.
    Info.OknoList.ShowInTaskbar = True
    Application.DoEvents()
    Me.Cursor = Cursors.WaitCursor
    AplikaciaWin.AktualizujProgress(popisoperacie, String.Empty, oOrganizacie.Count.ToString, -1, True, False)

    Dim pocitadlo As Integer = 0
    For Each lOrganizacia As tOrganizacia In oOrganizacie
      pocitadlo += 1
      AplikaciaWin.AktualizujProgress(String.Format(My.Resources.Pro_uPanelGridOrganizacia_Prepocet01, pocitadlo, oOrganizacie.Count), "", "", pocitadlo, True, False)
      UrobPrepocetObratovejZlavy(lOrganizacia, oAplikaciaData, Uow)
      lOrganizacia.SaveAndCommit()
      If PomocneFunkcie.ProgressCancelled Then
        PomocneFunkcie.ProgressCancelled = False
        Exit For
      End If
    Next

    RefreshGrid()
    AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)
    Me.Cursor = Cursors.Default
  End Sub

  ''' <summary>
  ''' Chooses which discount definition applies. The organization's own ObratovaZlavaId wins.
  ''' Otherwise the global one is used, but only when ObratovaZlavaNaDoklad is on and a global
  ''' definition exists. With neither, AktualnaObratovaZlava keeps its previous value.
  ''' </summary>
  Shared Sub UrobPrepocetObratovejZlavy(ByRef lOrganizacia As tOrganizacia, ByVal oAplikaciaData As AplikaciaData, ByVal Uow As UnitOfWorkSun)
    '' prekopírujem ju do organizácie
    '' ak nie je nastavená v organizácií vezmem globálnu podľa nastavení
    Dim oObratovaZlava As tZlavaObratova = Nothing
    Dim lNastavenia = CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia
    If lOrganizacia.ObratovaZlavaId IsNot Nothing Then
      oObratovaZlava = lOrganizacia.ObratovaZlavaId
    ElseIf lNastavenia.GlobalOasis.ObratovaZlavaNaDoklad AndAlso lNastavenia.GlobalOasis.ObratovaZlavaId IsNot Nothing Then
      oObratovaZlava = lNastavenia.GlobalOasis.ObratovaZlavaId
    End If

    ' All 96 bits are set along with the sign bit, which gives Decimal.MinValue; ObratovuZlavu
    ' receives it as CelkovaCenaBezDph.
    Dim CelkovaCenaBezDph As Decimal = New Decimal(-1, -1, -1, True, 0)
    If oObratovaZlava IsNot Nothing Then
      ' The result of ObratovuZlavu, based on AktualnyObratPreZlavu, becomes the organization's
      ' current discount. The caller is responsible for saving it.
      lOrganizacia.AktualnaObratovaZlava = lOrganizacia.ObratovuZlavu(oObratovaZlava, "", CelkovaCenaBezDph, Nothing, Uow, lOrganizacia, lOrganizacia.AktualnyObratPreZlavu)
    End If
  End Sub

  ''' <summary>
  ''' Collects organizations for a bulk IČ DPH check, using the selection type chosen in the dialog.
  ''' Okruh loads every organization whose OznacX is X through Uow. VsetkyVPohlade takes every data
  ''' row of the current view. Any other type takes the selected rows.
  ''' </summary>
  Private Sub BarButtonItem2_ItemClick_1(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick

    Dim f As New FormVyberZGridu(oAplikaciaWin, GridView.GridControl.FindForm(), My.Resources.Pro_uPanelGridOrganizacia_VyberOrganizaciiNaKontroluICDPH, "OK", False, False, False, False, eTypVyberu.VyberZOznamu)
    f.BLookUpEditTypVyberu.EditValue = eTypVyberu.VyberZOznamu

    If f.ShowDialog = DialogResult.Cancel Then Return
    Dim selOrganizacie As New List(Of tOrganizacia)
    Select Case CType(f.BLookUpEditTypVyberu.EditValue, eTypVyberu)
      Case eTypVyberu.Okruh
        selOrganizacie.AddRange(New XPCollectionSun(Of tOrganizacia)(Uow, CriteriaOperator.Parse(String.Format("{0} = ?", "OznacX"), "X")))
      Case eTypVyberu.VsetkyVPohlade
        For iRow = 0 To GridView.DataRowCount - 1
          selOrganizacie.Add(CType(GridView.GetRow(iRow), tOrganizacia))
        Next
      Case Else
        For Each iSelect In GridView.GetSelectedRows
          selOrganizacie.Add(CType(GridView.GetRow(iSelect), tOrganizacia))
        Next
    End Select

    ' With an empty selection the focused row is used, but only when its handle is above zero.
    ' Handle 0 and negative handles add nothing.
    If selOrganizacie.Count = 0 Then
      If GridView.FocusedRowHandle > 0 Then
        selOrganizacie.Add(CType(GridView.GetRow(GridView.FocusedRowHandle), tOrganizacia))
      End If
    End If

    ' Finstat access is checked before the bulk check. When access is not allowed, its message is
    ' shown and no organization is checked. The grid is refreshed only when
    ' HromadnaKontrolaICDPHOrganizacia returns True.
    Dim fsKontrola As FinstatSdKontrola = FinstatSdKontrola.GetKontrola(ADE)
    If Not fsKontrola.FinstatPristupPovoleny Then
      Info.Vystraha(fsKontrola.FinstatPristupPovolenySprava)
      Return
    End If

    If fsKontrola.HromadnaKontrolaICDPHOrganizacia(ADE, selOrganizacie) Then
      RefreshGrid()
    End If
  End Sub

  ''' <summary>
  ''' Writes the chosen organizations to an XML file through OrganizacieXML_Ralvevio. The global
  ''' settings supply the starting folder. If the dialog is cancelled, nothing is written. If
  ''' Spustit returns False, a warning with the file name is shown.
  ''' </summary>
  Private Sub BarButtonItemGenerovatXmlRalvevio_ItemClick(sender As Object, e As ItemClickEventArgs) Handles _
    BarButtonItemGenerovatXmlRalvevio.ItemClick
    Dim sqoOrganizacie = DajOznacene(My.Resources.Pro_uPanelGridOrganizacia_ExportOrganizaciiDoXMLSuboru,
                                     My.Resources.Pro_uPanelGridOrganizacia_Exportovat, Nothing, False, False, False, False, eTypVyberu.VyberZOznamu)

    If sqoOrganizacie Is Nothing Then Return
    Dim xmlOdberatelia As OrganizacieXML_Ralvevio

    Dim OknoNaVyberCesty As Boolean = False
    Dim CestaPresna As String = String.Empty

    Dim setGlobFenrevel As tNastaveniaOasisGlobal = ADE.Nastavenia.GlobalOasis
    OknoNaVyberCesty = setGlobFenrevel.Ralvevio_priExporteImporteZobrazovatOknoNaVyberCesty
    CestaPresna = setGlobFenrevel.Ralvevio_cestaPreExportOdberatel

    Dim saveFile As New System.Windows.Forms.SaveFileDialog()
    ' odberatel.xml is only the suggested name. The full path the user confirms is what
    ' OrganizacieXML_Ralvevio receives.
    saveFile.FileName = "odberatel.xml"
    ' The Ralvevio export folder is only the starting folder. RestoreDirectory brings the process's
    ' current directory back after the dialog closes.
    saveFile.InitialDirectory = CestaPresna
    saveFile.Filter =
      My.Resources.Pro_uPanelGridOrganizacia_SuboryXMLXmlVsetkySubory
    saveFile.RestoreDirectory = True

    If (saveFile.ShowDialog() = DialogResult.OK) Then
      xmlOdberatelia = New OrganizacieXML_Ralvevio(ADE, saveFile.FileName, Nothing)
      If Not xmlOdberatelia.Spustit(sqoOrganizacie) Then
        Info.Vystraha(String.Format(My.Resources.Pro_uPanelGridOrganizacia_Subor0NebolVygenerovany, saveFile.FileName))
      End If
    End If
    saveFile.Dispose()
  End Sub

  ''' <summary>
  ''' Bulk-loads organization data from Finstat when the licence has FinstatVlastny, and from
  ''' SlovenskoDigital otherwise.
  ''' </summary>
  Private Sub BarButtonItemFinstatUdaje_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemFinstatZakladneUdaje.ItemClick
    If ADE.Licencie.FinstatVlastny Then
      HromadneNacitanieFinstat(True)
    Else
      HromadneNacitanieSlovenskoDigital()
    End If
  End Sub

  ''' <summary>
  ''' Links a toolbar check item to a grid filter. When checked, CriteriaVyber is cleared so every
  ''' row passes. When unchecked, only rows with Neplatny equal to False remain. The base
  ''' NastavCriteria runs first, so the value set here replaces any CriteriaVyber the base assigned.
  ''' </summary>
  Public Class VyberNeplatniHelper
    Inherits ToolbarCheckEditHelper

    Public Sub New(lPanel As uPanelGrid, lBarEditItemVyber As BarEditItem)
      MyBase.New(lPanel, lBarEditItemVyber)
    End Sub

    Public Overrides Sub NastavCriteria(check As Boolean)
      MyBase.NastavCriteria(check)
      If check Then
        CriteriaVyber = Nothing
      Else
        ' False is bound to the ? placeholder as a parameter instead of being written into the
        ' criteria string.
        CriteriaVyber = CriteriaOperator.Parse(String.Format("{0}=?", "Neplatny"), False)
      End If
    End Sub
  End Class
End Class
