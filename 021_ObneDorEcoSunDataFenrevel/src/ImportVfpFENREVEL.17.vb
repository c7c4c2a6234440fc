' Maps rows from two imported DBF tables onto persistent XPO objects, one row per call, and
' commits each row's changes before returning. ImportCisAuto turns a vehicle row into a
' tZariadenie keyed by its registration code. ImportSZ turns a service-order row into a tPripad of
' type Servis. It creates a missing organization with a phone entry, links the matching equipment
' and parent case, and attaches an issued invoice found through its saldo record. Numeric source
' codes are translated into lookup texts before the related objects are fetched by name or code.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Gui

Partial Public Class ImportVfpFENREVEL
  Inherits ImportVfpEcosun

#Region "Fenrevel"


#Region "Cis_Auto"
  Private Sub ImportCisAuto(row As DataRow, uow As Data.UnitOfWorkEcoSun, ImportHelper As DbfImportHelper)
    Dim daj = DajVfpDbf(Of Dbf.Import.Cis_Auto)(row)
    ' The registration code is the identity key, so importing the same row again updates the
    ' existing equipment instead of adding a duplicate.
    Dim ZariadenieObj As tZariadenie = DajObjekt(Of tZariadenie)("EvidencneCislo", daj.spz_a, uow, False)
    If ZariadenieObj Is Nothing Then ZariadenieObj = New tZariadenie(uow)
    ZariadenieObj.EvidencneCislo = daj.spz_a
    ZariadenieObj.Nazov = daj.typ_a
    ZariadenieObj.CisloZmluvy = daj.cs_sklad
    ZariadenieObj.Kategoria = DajObjekt(Of tKategoriaZariadenia)("Nazov", daj.znacka_s, uow, True)
    ZariadenieObj.HS = DajObjekt(Of CostCenter)("Cislo", daj.hs, uow, False)
    Dim Organizacia As tOrganizacia
    Organizacia = DajObjekt(Of tOrganizacia)(uow, CriteriaOperator.Parse("Nazov=?", daj.firmas), False, "", Nothing)
    If Not Organizacia Is Nothing Then ZariadenieObj.Organizacia = Organizacia
    ZariadenieObj.SerioveCislo = daj.cp
    ZariadenieObj.RokVyroby = Convert.ToInt32(daj.rok_vyr)
    ' A zero volume is stored as empty text rather than "0". Hmotnost below follows the same rule.
    If daj.t_mcm3 = 0 Then
      ZariadenieObj.Objem = ""
    Else
      ZariadenieObj.Objem = daj.t_mcm3
    End If
    If daj.tonaz = 0 Then
      ZariadenieObj.Hmotnost = ""
    Else
      ZariadenieObj.Hmotnost = daj.tonaz
    End If
    ZariadenieObj.Motor = daj.cis_mot
    ZariadenieObj.Vykon = daj.t_motora
    ZariadenieObj.Pneumatiky = daj.t_pneum
    ZariadenieObj.TypVerzia = daj.c_chas
    ' Codes 1 to 3 get fixed descriptions, and every other value, including 0, falls to Case Else.
    Select Case daj.vlastny_s
      Case 1
        ZariadenieObj.Popis = "cudzie"
      Case 2
        ZariadenieObj.Popis = "vlastné"
      Case 3
        ZariadenieObj.Popis = "nepridelené"
      Case Else
        ZariadenieObj.Popis = "bezprízorné"
    End Select
    '1=cudzí, 2=vlastný 
    ZariadenieObj.Stav = DajObjekt(Of tStavZariadenia)("Kod",
     If(daj.vlastny_s = 1, "Cudzí", If(daj.vlastny_s = 2, "Vlastný", "Neurčený")), uow, True)

    ' Each row is committed on its own, so rows already saved stay saved if a later row fails.
    uow.CommitChanges()
  End Sub
#End Region


#Region "SZ"
  Private Sub ImportSZ(row As DataRow, uow As Data.UnitOfWorkEcoSun, ImportHelper As DbfImportHelper)
    Dim daj = DajVfpDbf(Of Dbf.Import.Sz)(row)
    ' Tag1 holds the source record id and works as the upsert key for the case.
    Dim PripadObj As tPripad = DajObjekt(Of tPripad)("Tag1", daj.zaz_sz, uow, False)
    If PripadObj Is Nothing Then PripadObj = New tPripad(uow)
    PripadObj.Tag1 = daj.zaz_sz
    PripadObj.Tag = daj.s_zaz
    PripadObj.Typ = eTypPripadu.Servis
    ' With the Qualatra flag on, the year is prefixed to the number, so datum_pr in 2021 with
    ' cisdok1 = 45 gives "2021_45". With the flag off, the number is just "45".
    If oAplikaciaData.SpolocneAppData.Qualatra Then
      PripadObj.Cislo = daj.datum_pr.Year.ToString() & "_" & daj.cisdok1.ToString()
      PripadObj.SledovatAkoZakazku = True
    Else
      PripadObj.Cislo = daj.cisdok1.ToString()
    End If
    PripadObj.Datum = daj.datum_pr
    PripadObj.Termin = daj.datum_uk
    PripadObj.Organizacia = DajObjekt(Of tOrganizacia)(uow, CriteriaOperator.Parse("z_r1=?", daj.z_r1), False, "", Nothing)
    Dim StavText As String
    Dim KategoriaText As String
    Dim StavUctovnyText As String
    Dim Doklad As tDokladVE
    Dim Saldo As tSaldo
    ' When no organization matches z_r1, one is built from the row's firm name, account and phone.
    If PripadObj.Organizacia Is Nothing Then
      Dim OrganizaciaObj As New tOrganizacia(uow)
      OrganizaciaObj.z_r1 = daj.z_r1
      OrganizaciaObj.Nazov = daj.firma
      OrganizaciaObj.ICO = daj.ucet
      ' The phone is added only if the organization's list has no entry with the same number.
      Dim Telefon As tKomunikacneCislo = OrganizaciaObj.KomunikacnyZoznam.Cast(Of tKomunikacneCislo)().Where(Function(kc) kc.Cislo = daj.telefon_z).FirstOrDefault()
      If Telefon Is Nothing Then
        Telefon = New tKomunikacneCislo(uow)
        Telefon.Organizacia = OrganizaciaObj
        Telefon.TypCisla = uow.FindObject(Of tTypCisla)(CriteriaOperator.Parse("TypID=?", eTypCisla.Telefón))
        Telefon.Cislo = daj.telefon_z
        OrganizaciaObj.KomunikacnyZoznam.Add(Telefon)
        ' The new phone becomes the primary number only when none is set yet.
        If OrganizaciaObj.Telefon Is Nothing Then OrganizaciaObj.Telefon = Telefon
      End If
      PripadObj.Organizacia = OrganizaciaObj
    End If
    PripadObj.HS = DajObjekt(Of CostCenter)("Cislo", daj.hs, uow, False)
    PripadObj.Pripad = DajObjekt(Of tPripad)("Cislo", daj.czak, uow, False)
    ' The parent case takes this organization only if it has none, so an existing link is kept.
    If PripadObj.Pripad IsNot Nothing AndAlso PripadObj.Pripad.Organizacia Is Nothing Then PripadObj.Pripad.Organizacia = PripadObj.Organizacia
    PripadObj.StavTacho = daj.poc_n_km
    PripadObj.Popis2 = daj.palivo_n
    PripadObj.Popis = daj.vyr_aut & " " & daj.vyr_vyro & " " & daj.vyr_typc
    StavText = ""
    ' An unlisted stav_serv leaves StavText empty, and the empty text is still passed to the
    ' status lookup.
    Select Case daj.stav_serv
      Case 1
        StavText = "Nepridelený"
      Case 2
        StavText = "Rozpracovaný"
      Case 3
        StavText = "Externý servis"
      Case 4
        StavText = "Pozastavený"
      Case 5
        StavText = "Ukončený"
      Case 6
        StavText = "Vyfakturovaný"
    End Select
    PripadObj.PocetDni = Convert.ToInt32(daj.cas_trv)
    PripadObj.PrijataZaloha = daj.suma_zaloh
    PripadObj.ZabezpekaPrijata = daj.suma_predp
    ' suma_predp feeds both the received deposit and the planned revenue.
    PripadObj.VynosyPlan = daj.suma_predp
    PripadObj.Stav = DajObjekt(Of tStavPripadu)("Stav", StavText, uow, True)
    ' The status object's type is forced to Servis each time, even when the object already
    ' existed.
    If PripadObj.Stav IsNot Nothing Then PripadObj.Stav.Typ = eTypPripaduStav.Servis
    KategoriaText = ""
    Select Case daj.kat_opr
      Case 1
        KategoriaText = "Záručný"
      Case 2
        KategoriaText = "Pozáručný"
      Case 3
        KategoriaText = "Reklamácia"
      Case 4
        KategoriaText = "Iné"
    End Select
    PripadObj.Kategoria = DajObjekt(Of tKategoriaPripadu)("Nazov", KategoriaText, uow, True)
    If PripadObj.Kategoria IsNot Nothing Then PripadObj.Kategoria.Typ = eTypPripadu.Servis
    StavUctovnyText = ""
    Select Case daj.spos_opr
      Case 1
        StavUctovnyText = "Normálna"
      Case 2
        StavUctovnyText = "Externá"
      Case 3
        StavUctovnyText = "Spolupráca"
      Case 4
        StavUctovnyText = "Iné"
    End Select
    PripadObj.StavUctovny = DajObjekt(Of tStavUctovny)("Nazov", StavUctovnyText, uow, True)
    ' The null-conditional makes a missing vyr_aut compare as Nothing, which counts as False, so
    ' only codes of two or more characters are linked.
    If daj.vyr_aut?.Length > 1 Then
      PripadObj.Zariadenie = DajObjekt(Of tZariadenie)("EvidencneCislo", daj.vyr_aut, uow, True)
      If PripadObj.Zariadenie IsNot Nothing Then
        ' Name, maker and organization are filled only where blank, so existing equipment data is
        ' never overwritten.
        If PripadObj.Zariadenie.Nazov.IsEmpty() Then PripadObj.Zariadenie.Nazov = daj.vyr_typc
        If PripadObj.Zariadenie.Vyrobca.IsEmpty() Then PripadObj.Zariadenie.Vyrobca = daj.vyr_vyro
        If PripadObj.Zariadenie.Organizacia Is Nothing Then PripadObj.Zariadenie.Organizacia = PripadObj.Organizacia
      End If
    End If
    ImportOsoby(daj, PripadObj)
    ImportSzMemo(PripadObj, uow)
    Doklad = Nothing
    ' The invoice is found through its saldo record, matched by document number within the
    ' issued-invoices agenda.
    Saldo = DajObjekt(Of tSaldo)(uow, CriteriaOperator.Parse(String.Format("{0}=? and {1}=?", "CisloDokladu", "Agenda"), daj.cislo_fa, eSaldoAgenda.FaktúryVystavené), False, "", Nothing)
    If Saldo IsNot Nothing Then
      Doklad = DirectCast(Saldo.Zdroj, tDokladVE)
      If Doklad IsNot Nothing Then
        ' Application logic is turned off on the invoice before the case is assigned as its order.
        Doklad.AplikacnaLogikaVypnuta = True
        Doklad.Zakazka = PripadObj
      End If
    End If
    If oAplikaciaData.SpolocneAppData.Qualatra Then
      ' A zero invoice number skips the lookup. Otherwise Tag is replaced with the invoice number,
      ' overriding s_zaz set earlier.
      If daj.cislo_fa <> 0 Then
        Dim Faktura As tDokladVE = DajObjekt(Of tDokladVE)(uow, CriteriaOperator.Parse(String.Format("{0}=? ", "Cislo"), daj.cislo_fa), False, "", Nothing)
        If Faktura IsNot Nothing Then PripadObj.Tag = Faktura.Cislo.ToString()
      End If
    End If
    uow.CommitChanges()
    ' The invoice may belong to a different unit of work, so that one is committed separately,
    ' after this row's own commit.
    If Doklad IsNot Nothing AndAlso Doklad.Uow IsNot uow Then Doklad.Uow.CommitChanges()
  End Sub
#End Region


#End Region

End Class
