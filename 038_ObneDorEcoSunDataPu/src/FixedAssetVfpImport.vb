' Imports a JU module's fixed assets, cash journal, VAT and settings from Visual FoxPro DBF tables
' into EcoSun objects through XPO units of work. PoInicializacii must run first, because it builds
' the year-specific folder paths that every DbfImport* method reads from. Import maps a numeric
' selector to a fixed sequence of those table loads. Each load passes ImportDbf the target XPO
' type, and ImportRiadok, which receives single rows with that type, hands them to the base class
' and then to ZapisRiadokPU. ZapisRiadokPU sends each row to a per-type writer such as
' ImportOstatnyMajetok.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Dbf
Imports ObneDor.Fw.Data.Dbf
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Util.Extensions
Imports ObneDor.EcoSun.Dbf.Import
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Map
Imports ObneDor.EcoSun.Import.Base
Imports DevExpress.Data.Filtering
Imports System.Data.SqlTypes
Imports ObneDor.EcoSun.Import.Vzory.Ekonomy
Imports ObneDor.EcoSun.Data.View

Partial Public Class FixedAssetVfpImport
  Inherits ImportVfpEcosun

  ''' <summary>
  ''' The DirectCast throws if Parametre holds some other type; the constructor passes an
  ''' ImportVfpEcosunJUParametre, so that is normally what it holds.
  ''' </summary>
  Public ReadOnly Property JUParametre() As ImportVfpEcosunJUParametre
    Get
      Return DirectCast(Parametre, ImportVfpEcosunJUParametre)
    End Get
  End Property

  Public Sub New(ByVal lAplikaciaData As AplikaciaData, ByVal lParametre As ImportVfpEcosunJUParametre)
    MyBase.New(lAplikaciaData, lParametre)
  End Sub

  ''' <summary>
  ''' The JuCesta* fields stay Nothing until PoInicializacii fills them, and the DbfImport* methods
  ''' build their paths from them.
  ''' </summary>
  Friend JuCesta As String

  Friend JuCestaRoot As String

  Friend JuCestaSubor As String

  Friend JuCestaCisel As String

  Friend JuCestaSuborRoot As String

  Friend JuCestaCiselRoot As String

  Friend JuObneDorCesta As String

  Private Const STR_UZIV_PUU As String = "JUU"

  Public Overrides Sub PoInicializacii()

    MyBase.PoInicializacii()
    ' Cesta is normalised before JuCestaRoot is built from it by plain string concatenation with
    ' "juw\".
    Cesta = Retazce.AddBs(Cesta)

    JuCestaRoot = Cesta & "juw\"
    JuCesta = DataRok(JuCestaRoot, Rok)
    JuCestaSubor = DataRokSubor(JuCestaRoot, Rok)
    JuCestaCisel = DataRokCisel(JuCestaRoot, Rok)
    ' Passing String.Empty instead of Rok gives the yearless variants, which
    ' DbfImportPenaznyDennik and DbfImportPenaznyDennikPol fall back to when the year folder lacks
    ' their file.
    JuCestaSuborRoot = DataRokSubor(JuCestaRoot, String.Empty)
    JuCestaCiselRoot = DataRokCisel(JuCestaRoot, String.Empty)

    ' ju_paruc.dbf is read for the path only while FenrevelObneDorCesta is empty, so a value that is
    ' already set is kept.
    If FenrevelObneDorCesta.IsEmpty() Then
      Dim loHelper As New DbfImportHelper
      ' The ImpNetRozne object acts as an in/out parameter: CoRobim selects what to read, and
      ' after ImportDbf the result is read back from NavratText on the same object.
      Dim loPar As New ImpNetRozne With {.CoRobim = eImpNetRozne.ju_paruc}
      loHelper.Parametre = loPar
      ImportDbf(JuCestaCisel, "ju_paruc.dbf", GetType(ImpNetRozne), String.Empty, loHelper, Nothing, False, False)

      FenrevelObneDorCesta = DirectCast(loHelper.Parametre, ImpNetRozne).NavratText
    End If

    ' Order matters here. JuObneDorCesta keeps the path from before the overwrite on the next
    ' line, and DbfImportDphDbf reads dph.dbf from that saved path, not from FenrevelObneDorCesta.
    JuObneDorCesta = ObneDorCesta
    ObneDorCesta = FenrevelObneDorCesta

  End Sub

  Public Overrides Sub Import(ByVal coImp As Integer, ByVal ImportHelper As DbfImportHelper)

    ' The Integer is converted straight to the enum; a value that matches no Case does nothing.
    Dim eImportCislovnikJU As eImportCislovnikEcoSunJU = coImp

    Select Case eImportCislovnikJU
      ' Users are imported first, then the JU settings from ju_paruc.dbf, then the VAT settings
      ' from par_dph.dbf.
      Case eImportCislovnikEcoSunJU.ParametreOrganizacii
        DbfImportUzivatelov(JuCestaRoot, "uzivatel", STR_UZIV_PUU)
        DbfImportParJU()
        DbfImportParDPH()
      ' NapocetDphPenaznyDennikDok runs only after both the journal headers and their items are
      ' loaded.
      Case eImportCislovnikEcoSunJU.PenaznyDennik
        DbfImportPenaznyDennik()
        DbfImportPenaznyDennikPol()
        NapocetDphPenaznyDennikDok()
      Case eImportCislovnikEcoSunJU.OdberatelDodavatel
      Case eImportCislovnikEcoSunJU.DphImportVat
        DbfImportDphDbf()
        NapocetDphDbf()
      ' These codebooks include the movement kinds and locations that ImportOstatnyMajetok looks
      ' up by Kod and Miesto. Running Majetok before OstatnyMajetok lets those lookups find the
      ' imported rows.
      Case eImportCislovnikEcoSunJU.Majetok
        DbfImportDanovaOdpisSkupinaMajetok()
        DbfImportDruhPohybuMajetok()
        DbfImportDruhMajetok()
        DbfImportParem()
        DbfImportUmiestnenie()
        DbfImportVozidlo()
      Case eImportCislovnikEcoSunJU.OdpisovanyMajetok
        DbfImportOdpisovanyMajetok()
      Case eImportCislovnikEcoSunJU.OstatnyMajetok
        DbfImportOstatnyMajetok()
      Case eImportCislovnikEcoSunJU.AgendaPenaznyDennik
        DbfImportAgendaPenaznyDennik()
      Case eImportCislovnikEcoSunJU.PohybyPenaznyDennik
        DbfImportPohybyPenaznyDennik()
      Case eImportCislovnikEcoSunJU.SocialnyFond
        DbfImportSocialnyFond()
      Case eImportCislovnikEcoSunJU.InePohladavkyZavazky
        DbfImportInePohladavkyZavazky()
    End Select
  End Sub

  ''' <summary>
  ''' Matching is on the exact target type passed to ImportDbf. Types not listed get no handling
  ''' here beyond what the base ImportRiadok does.
  ''' </summary>
  Private Sub ZapisRiadokPU(ByVal row As DataRow, ByVal xpoTabulka As Type, uow As UnitOfWorkEcoSun, ByVal ImportHelper As DbfImportHelper)
    Select Case xpoTabulka
      Case GetType(ImpNetPar)
        If Not ImportHelper Is Nothing Then
          ' Only TypImp 0 fills parameters; any other value, or a missing helper, leaves the row
          ' unhandled.
          Select Case ImportHelper.TypImp
            Case = 0
              ImportPUDotNetParamD(row, uow, ImportHelper)
          End Select
        End If
      Case GetType(tPohybCleneniePenaznyDennik)
        ImportPohybyPenaznyDennik(row, uow)
      Case GetType(tAgendaPenaznyDennik)
        ImportAgendaPenaznyDennik(row, uow)
      Case GetType(tPenaznyDennik)
        ' ju_dennik.dbf, ju_denpol.dbf and ju_soc_fond.dbf all import into tPenaznyDennik, so the
        ' source table name picks the writer. Any other name is treated as a journal header.
        Select Case row.Table.TableName
          Case "ju_dennik.dbf"
            ImportPenaznyDennik(row, uow)
          Case "ju_denpol.dbf"
            ImportPenaznyDennikPolRozuctovanie(row, uow)
          Case "ju_soc_fond.dbf"
            ImportPenaznyDennikSocialnyFond(row, uow)
          Case Else
            ImportPenaznyDennik(row, uow)
        End Select

      Case GetType(tPenaznyDennikRozuctovanie)
        ImportPenaznyDennikPolRozuctovanie(row, uow)
      Case GetType(tUctovnyRok)
        ImportUctovnyRok(row, uow)
      Case GetType(tPripad)
        Return
      Case GetType(tDph)
        ImportDph(row, uow)
      Case GetType(tSaldo)
        ImportInePohladavkyZavazky(row, uow)
      ' ju_paruc.dbf and parem.dbf both target tNastaveniaJuGlobal, so every row from either file
      ' goes through both the JU and the asset settings writers.
      Case GetType(tNastaveniaJuGlobal)
        ImportNastaveniaJU(row, uow)
        ImportNastaveniaMajetok(row, uow)
      Case GetType(tNastaveniaEcoSunGlobalRocna)
        ImportNastaveniaPar_dph(row, uow)
      Case GetType(tOstatnyMajetok)
        ImportOstatnyMajetok(row, uow)
      Case GetType(tOdpisovanyMajetok)
        ImportOdpisovanyMajetok(row, uow)
      Case GetType(tDruhMajetok)
        ImportDruhMajetok(row, uow)
      Case GetType(tUmiestnenie)
        ImportUmiestnenieMajetok(row, uow)
      Case GetType(tMotoroveVozidlo)
        ImportMotoroveVozidlo(row, uow)
      Case GetType(tDruhPohybuMajetok)
        ImportDruhPohybuMajetok(row, uow)
      Case GetType(tDanovaOdpisSkupinaMajetok)
        ImportDanovaOdpisSkupinaMajetok(row, uow)
      Case GetType(tPohybMajetok)
        ' Only the movement and depreciation writers receive the helper.
        ImportPohybMajetok(row, uow, ImportHelper)
      Case GetType(tOdpisRocnyMajetok)
        ImportOdpisMajetok(row, uow, ImportHelper)
    End Select
  End Sub

  ' naplnime parametre aktualnej databazy pre dalsie pouzitie vo funkciach 
  Public Sub ImportPUDotNetParamD(ByVal row As DataRow, ByVal uow As UnitOfWorkEcoSun, ByVal ImportHelper As DbfImportHelper)
    ' ak dat nic, nenaplnat
    If ImportHelper Is Nothing Then Return
    If ImportHelper.Parametre Is Nothing Then Return
    If Not ImportHelper.Parametre Is Nothing AndAlso Not TypeOf (ImportHelper.Parametre) Is ImpNetPar Then
      Return
    End If
    ' The values go into the ImpNetPar held by the helper, so the caller reads them from that
    ' object after the import finishes.
    With DajVfpDbf(Of Dotnetwpu)(row)
      Dim lPar As ImpNetPar = DirectCast(ImportHelper.Parametre, ImpNetPar)
      lPar.Mesiac = .mesiac
      lPar.Rok = .Rok
      lPar.Firma = .Ico
      lPar.Ico = .Firma
      lPar.DiskFirma = .DiskFirma

    End With
  End Sub

  Public Overrides Sub ImportLicenciiPocet()
    ' import poctu licencii zo suboru kluc.lic
    Dim loHelper As New DbfImportHelper
    ' This follows the ju_paruc pattern, but kluc.lic is read from the yearless codebook folder.
    Dim loPar As New ImpNetRozne With {.CoRobim = eImpNetRozne.kluc}
    loHelper.Parametre = loPar
    ImportDbf(JuCestaCiselRoot, "kluc.lic", GetType(ImpNetRozne), String.Empty, loHelper, Nothing, False, False)

  End Sub

  Protected Overrides Sub NastavPocetLicencii(uow As UnitOfWorkEcoSun, Modul As Kluc)
    ' Convert.ToInt32 throws on a non-numeric value.
    uow.AplikaciaDataEcoSun.Licencie.AppJUPocet = Convert.ToInt32(Modul.lan)
  End Sub

  Private Sub DbfImportDruhMajetok()
    zapisLogovyRiadok("Import druhov majetku: " & JuCestaCisel & "\druhim.dbf")
    ImportDbf(JuCestaCisel, "druhim.dbf", GetType(tDruhMajetok), "", Nothing, Nothing, False, False)
  End Sub

  Private Sub DbfImportDruhPohybuMajetok()
    zapisLogovyRiadok("Import druhov pohybu majetku: " & JuCestaCisel & "\priubyt.dbf")
    ImportDbf(JuCestaCisel, "priubyt.dbf", GetType(tDruhPohybuMajetok), "", Nothing, Nothing, False, False)
  End Sub

  Private Sub DbfImportDanovaOdpisSkupinaMajetok()
    zapisLogovyRiadok("Import daňových odpis.skupín: " & JuCestaCisel & "\odpskupd.dbf")
    ImportDbf(JuCestaCisel, "odpskupd.dbf", GetType(tDanovaOdpisSkupinaMajetok), "", Nothing, Nothing, False, False)
  End Sub

  Private Sub DbfImportOdpisovanyMajetok()
    ' Asset registers such as zim.dbf, dim.dbf and dmv_zim.dbf are read from JuCestaSubor, while
    ' codebooks come from JuCestaCisel.
    zapisLogovyRiadok("Import odpisovaného majetku: " & JuCestaSubor & "\zim.dbf")
    ImportDbf(JuCestaSubor, "zim.dbf", GetType(tOdpisovanyMajetok), "", Nothing, Nothing, False, False)
  End Sub

  Private Sub DbfImportOstatnyMajetok()
    zapisLogovyRiadok("Import ostatného majetku: " & JuCestaSubor & "\dim.dbf")
    ImportDbf(JuCestaSubor, "dim.dbf", GetType(tOstatnyMajetok), "", Nothing, Nothing, False, False)
  End Sub

  Private Sub DbfImportPohybyPenaznyDennik()
    zapisLogovyRiadok("Import pohybov peňažného denníka: " & JuCestaCisel & "\ju_pohyby.dbf")
    ImportDbf(JuCestaCisel, "ju_pohyby.dbf", GetType(tPohybCleneniePenaznyDennik), "", Nothing, Nothing, False, False)
  End Sub

  Private Sub DbfImportAgendaPenaznyDennik()
    zapisLogovyRiadok("Import počiatočných stavov peňažného denníka: " & JuCestaCisel & "\ju_partab.dbf")
    ImportDbf(JuCestaCisel, "ju_partab.dbf", GetType(tAgendaPenaznyDennik), "", Nothing, Nothing, False, False)
  End Sub

  Private Sub DbfImportParJU()
    zapisLogovyRiadok("Import nastavení JU: " & JuCestaCisel & "\ju_paruc.dbf")
    ImportDbf(JuCestaCisel, "ju_paruc.dbf", GetType(tNastaveniaJuGlobal), "", Nothing, Nothing, False, False)
  End Sub

  Private Sub DbfImportParDPH()
    zapisLogovyRiadok("Import nastavení PU: " & JuCestaCisel & "\par_dph.dbf")
    ImportDbf(JuCestaCisel, "par_dph.dbf", GetType(tNastaveniaEcoSunGlobalRocna), "", Nothing, Nothing, False, False)
  End Sub

  Private Sub DbfImportParem()
    zapisLogovyRiadok("Import nastavení majetku: " & JuCestaCisel & "\parem.dbf")
    ' This shares the tNastaveniaJuGlobal target with DbfImportParJU, so the dispatch sends
    ' parem.dbf rows to both settings writers.
    ImportDbf(JuCestaCisel, "parem.dbf", GetType(tNastaveniaJuGlobal), "", Nothing, Nothing, False, False)
  End Sub

  Private Sub DbfImportUmiestnenie()
    zapisLogovyRiadok("Import umiestnenie: " & JuCestaCisel & "\umiest.dbf")
    ImportDbf(JuCestaCisel, "umiest.dbf", GetType(tUmiestnenie), "", Nothing, Nothing, False, False)
  End Sub

  Private Sub DbfImportVozidlo()
    zapisLogovyRiadok("Import motorove vozidlo: " & JuCestaSubor & "\dmv_zim.dbf")
    ImportDbf(JuCestaSubor, "dmv_zim.dbf", GetType(tMotoroveVozidlo), "", Nothing, Nothing, False, False)
  End Sub

  Private Sub DbfImportSocialnyFond()
    zapisLogovyRiadok("Import sociálneho fondu: " & JuCestaSubor & "\ju_soc_fond.dbf")
    ImportDbf(JuCestaSubor, "ju_soc_fond.dbf", GetType(tPenaznyDennik), "", Nothing, Nothing, False, False)
  End Sub

  Private Sub DbfImportInePohladavkyZavazky()
    zapisLogovyRiadok("Import iné pohľadávky/záväzky: " & JuCestaSubor & "\ine_pz_e.dbf")
    ImportDbf(JuCestaSubor, "ine_pz_e.dbf", GetType(tSaldo), "", Nothing, Nothing, False, False)
  End Sub

  Public Sub DbfImportPenaznyDennik()
    ' The year folder is preferred, and the yearless folder is used only when the file is missing
    ' there. The FoxPro filter skips rows whose zaznam field is empty.
    If My.Computer.FileSystem.FileExists(Retazce.AddBs(JuCestaSubor) & "ju_dennik.dbf") Then
      ImportDbf(JuCestaSubor, "ju_dennik.dbf", GetType(tPenaznyDennik), "!EMPTY(zaznam)", Nothing, Nothing, False, False)
    Else
      ImportDbf(JuCestaSuborRoot, "ju_dennik.dbf", GetType(tPenaznyDennik), "!EMPTY(zaznam)", Nothing, Nothing, False, False)
    End If
  End Sub

  Public Sub DbfImportPenaznyDennikPol()
    ' Items use the same target type as headers. ZapisRiadokPU tells them apart only by the
    ' ju_denpol.dbf table name.
    If My.Computer.FileSystem.FileExists(Retazce.AddBs(JuCestaSubor) & "ju_denpol.dbf") Then
      ImportDbf(JuCestaSubor, "ju_denpol.dbf", GetType(tPenaznyDennik), "!EMPTY(zaznam)", Nothing, Nothing, False, False)
    Else
      ImportDbf(JuCestaSuborRoot, "ju_denpol.dbf", GetType(tPenaznyDennik), "!EMPTY(zaznam)", Nothing, Nothing, False, False)
    End If
  End Sub

  Private Sub DbfImportDphDbf()
    zapisLogovyRiadok("Import DPH: " & JuObneDorCesta & "\dph.dbf")
    ImportDbf(JuObneDorCesta, "dph.dbf", GetType(tDph), "", Nothing, Nothing, False, False)
  End Sub

  Public Overrides Sub ImportRiadok(ByVal row As DataRow, ByVal xpoTabulka As Type, ByVal uow As UnitOfWorkEcoSun, ByVal ImportHelper As DbfImportHelper)
    ' Base handling runs before the JU-specific dispatch for every row.
    MyBase.ImportRiadok(row, xpoTabulka, uow, ImportHelper)
    ZapisRiadokPU(row, xpoTabulka, uow, ImportHelper)
  End Sub

  Private Sub ImportOstatnyMajetok(ByVal row As DataRow, ByVal uow As UnitOfWorkEcoSun)
    Dim loDbf As Dimm = DajVfpDbf(Of Dimm)(row)
    ' The lookup compares the raw evci value with EvidCislo, but a new record stores it through
    ' Convert.ToInt64. A non-numeric evci therefore finds nothing and then throws.
    Dim loMajetok As tOstatnyMajetok = uow.FindObject(Of tOstatnyMajetok)(CriteriaOperator.Parse(String.Format("{0} =?", "EvidCislo"), loDbf.evci))
    If loMajetok Is Nothing Then
      loMajetok = New tOstatnyMajetok(uow)
      ' Only newly created records get an owner assigned; existing ones keep theirs.
      lOrginalOID.PridelVlastnikaZaznamu(loMajetok)
      loMajetok.EvidCislo = Convert.ToInt64(loDbf.evci)
    End If
    loMajetok.Nazov = loDbf.nazov
    ' Only the exact value "DHIM" gives DrobnyHmotny; any other value, blank included, gives
    ' DrobnyNehmotny.
    If loDbf.typ_dim = "DHIM" Then
      loMajetok.Typ = eMajetokTyp.DrobnyHmotny
    Else
      loMajetok.Typ = eMajetokTyp.DrobnyNehmotny
    End If
    loMajetok.Kusy = loDbf.kusy
    loMajetok.TypPopis = loDbf.typo
    ZapisPoznamku("Poznamka", loMajetok, loDbf.poznamka)
    ' An empty source field leaves the reference as it was, so re-importing an existing asset
    ' never clears a supplier, country, HS code, responsible person or location.
    If Not String.IsNullOrEmpty(loDbf.dodavatel) Then
      loMajetok.Dodavatel = DajObjekt(Of tOrganizacia)("IdOrganizacie", loDbf.dodavatel, uow, True)
    End If
    If Not String.IsNullOrEmpty(loDbf.zeme) Then
      loMajetok.Krajina = DajObjekt(Of tStat)("Stat", loDbf.zeme, uow, True)
    End If
    If Not String.IsNullOrEmpty(loDbf.hs) Then
      loMajetok.HS = DajObjekt(Of tHS)("Cislo", loDbf.hs, uow, True)
    End If
    If Not String.IsNullOrEmpty(loDbf.zodpov) Then
      loMajetok.Zodpovedny = DajObjekt(Of tOsoba)("Priezvisko", loDbf.zodpov, uow, True)
    End If
    If Not String.IsNullOrEmpty(loDbf.znak_u) Then
      ' Locations are looked up only within the own organisation. A newly created one is tied to
      ' that organisation so the next row's lookup can match it.
      loMajetok.Umiestnenie = DajObjekt(Of tUmiestnenie)(uow, CriteriaOperator.Parse("Organizacia.Oid=? and Miesto=?", uow.VlastnaOrganizacia.Oid, loDbf.znak_u), True, "Miesto", loDbf.znak_u)
      If loMajetok.Umiestnenie.NovyZaznam Then
        loMajetok.Umiestnenie.Organizacia = uow.VlastnaOrganizacia
      End If
    End If
    loMajetok.Vyrobca = loDbf.vyrobca
    ' Convert.ToInt32 throws if rokvyr is not numeric.
    loMajetok.RokVyroby = Convert.ToInt32(loDbf.rokvyr)
    loMajetok.VyrobneCislo = loDbf.vyrcis
    loMajetok.DatumZaradenia = loDbf.datzar
    loMajetok.DatumVyradenia = loDbf.datvyr
    ' Values for assets placed in service before 2009 are divided by 30.126 and rounded to two
    ' decimals away from zero. For example, 1000 becomes 33.19; later values are copied unchanged.
    If loDbf.datzar.Year < 2009 Then
      loMajetok.NadobudaciaHodnota = CDec(Math.Round(Convert.ToDouble(loDbf.nad_hodn) / 30.126, 2, MidpointRounding.AwayFromZero))
    Else
      loMajetok.NadobudaciaHodnota = loDbf.nad_hodn
    End If
    If Not String.IsNullOrEmpty(loDbf.sposzar) Then
      loMajetok.KodZaradenia = DajObjekt(Of tDruhPohybuMajetok)("Kod", loDbf.sposzar, uow, True)
    End If
    If Not String.IsNullOrEmpty(loDbf.sposvyr) Then
      loMajetok.KodVyradenia = DajObjekt(Of tDruhPohybuMajetok)("Kod", loDbf.sposvyr, uow, True)
    End If
    ' Each row is committed on its own, so a failure on a later row keeps the rows already
    ' written.
    uow.CommitChanges()
  End Sub

End Class
